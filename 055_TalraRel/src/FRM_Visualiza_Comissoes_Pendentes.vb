' A touch-style DevExpress form showing commission data in grids, whose constructor sets the
' window title and column visibility before display. The constructor runs the designer's
' InitializeComponent first, then chooses columns from two inputs: the FrmVenda mode on
' FuncoesDados.UsarCLS and a "Caixa" setting read from the configuration file. The configuration
' check runs second, so it overrides the mode-based choice. Dispose releases the designer's
' component container and then the base form.
Imports DevExpress.Utils
Imports DevExpress.XtraEditors.Repository
Imports DevExpress.XtraGrid.Columns
Imports DevExpress.XtraGrid.Views.Grid.ViewInfo
Imports DevExpress.XtraEditors.Controls
Partial Public Class FRM_Visualiza_Comissoes_Pendentes
    Inherits DevExpress.XtraEditors.XtraForm
#Region " Windows Form Designer generated code "

    Sub New()
        MyBase.New()

        'This call is required by the Windows Form Designer.
        InitializeComponent()

        ' Only the exact string "Entrega" selects delivery mode, which hides the expected and
        ' product-total columns and titles the form for delivery staff; any other value shows both
        ' columns and uses the commissions title.
        If FuncoesDados.UsarCLS.FrmVenda = "Entrega" Then
            ColEsperado.Visible = False
            ColTotalProdutos.Visible = False
            Me.Text = "Controle de Entregadores"
        Else
            ColEsperado.Visible = True
            ColTotalProdutos.Visible = True
            Me.Text = "Controle de Comissões"
        End If

        ' Mostra Colunas Dependendo das Configs
        If FuncoesDados.UsarCLS.CampoRetornoINI("Caixa", "Impresso Comissoes Simples", "0", FuncoesDados.UsarCLS.arqConfig) = "1" Then
            ' Only a returned value of "1" selects the simple layout, which hides these five
            ' columns in either mode and so undoes the visibility set in the block above.
            ColTotalProdutos.Visible = False
            ColRealizado.Visible = False
            ColRepique.Visible = False
            ColTotal.Visible = False
            ColEsperado.Visible = False
        Else
            ' The mode is tested again so the full layout still keeps these two columns hidden in
            ' delivery mode; for example, FrmVenda "Entrega" with the setting "0" shows Realizado,
            ' Repique and Total but not TotalProdutos or Esperado.
            If FuncoesDados.UsarCLS.FrmVenda <> "Entrega" Then ColTotalProdutos.Visible = True
            ColRealizado.Visible = True
            ColRepique.Visible = True
            ColTotal.Visible = True
            If FuncoesDados.UsarCLS.FrmVenda <> "Entrega" Then ColEsperado.Visible = True
        End If

    End Sub

    'Form overrides dispose to clean up the component list.
    Protected Overloads Overrides Sub Dispose(ByVal disposing As Boolean)
        ' Owned components are released only on an explicit dispose; the base form is disposed in
        ' both cases.
        If disposing Then
            If Not (components Is Nothing) Then
                components.Dispose()
            End If
        End If
        MyBase.Dispose(disposing)
    End Sub

    ''' <summary>
    ''' WithEvents lets Handles clauses on this form bind to these controls' events.
    ''' </summary>
    Friend WithEvents PbBarraRodape As Pelvatra.PowerTouch.PowerButton
    Friend WithEvents PowerButton1 As Pelvatra.PowerTouch.PowerButton
    Friend WithEvents PanelControl1 As DevExpress.XtraEditors.PanelControl
    Friend WithEvents PowerButton6 As Pelvatra.PowerTouch.PowerButton
    Friend WithEvents PowerButton7 As Pelvatra.PowerTouch.PowerButton
    Friend WithEvents PbMenuFim As Pelvatra.PowerTouch.PowerButton
    Friend WithEvents GridControl2 As DevExpress.XtraGrid.GridControl
    Friend WithEvents GridView1 As DevExpress.XtraGrid.Views.Grid.GridView
    Friend WithEvents RepositoryItemCalcEdit1 As DevExpress.XtraEditors.Repository.RepositoryItemCalcEdit
    Friend WithEvents RepositoryItemLookUpEdit2 As DevExpress.XtraEditors.Repository.RepositoryItemLookUpEdit
    Friend WithEvents GridView4 As DevExpress.XtraGrid.Views.Grid.GridView
    Friend WithEvents PbMenuOperacoes As Pelvatra.PowerTouch.PowerButton
    Friend WithEvents Timer1 As System.Windows.Forms.Timer
    Friend WithEvents PbAguarde As Pelvatra.PowerTouch.PowerButton
    Friend WithEvents PbMenuImprime As Pelvatra.PowerTouch.PowerButtonMenuItem
    Friend WithEvents ColCod As DevExpress.XtraGrid.Columns.GridColumn
    Friend WithEvents ColAtendente As DevExpress.XtraGrid.Columns.GridColumn
    Friend WithEvents ColEsperado As DevExpress.XtraGrid.Columns.GridColumn
    Friend WithEvents ColRealizado As DevExpress.XtraGrid.Columns.GridColumn
    Friend WithEvents ColRepique As DevExpress.XtraGrid.Columns.GridColumn
    Friend WithEvents ColTotal As DevExpress.XtraGrid.Columns.GridColumn
    Friend WithEvents ColReceber As DevExpress.XtraGrid.Columns.GridColumn
    Friend WithEvents GridControl1 As DevExpress.XtraGrid.GridControl
    Friend WithEvents GridView2 As DevExpress.XtraGrid.Views.Grid.GridView
    Friend WithEvents ColGrupo As DevExpress.XtraGrid.Columns.GridColumn
    Friend WithEvents ColSubgrupo As DevExpress.XtraGrid.Columns.GridColumn
    Friend WithEvents ColCodigo As DevExpress.XtraGrid.Columns.GridColumn
    Friend WithEvents ColProduto As DevExpress.XtraGrid.Columns.GridColumn
    Friend WithEvents RepositoryItemCalcEdit2 As DevExpress.XtraEditors.Repository.RepositoryItemCalcEdit
    Friend WithEvents RepositoryItemLookUpEdit1 As DevExpress.XtraEditors.Repository.RepositoryItemLookUpEdit
    Friend WithEvents GridView3 As DevExpress.XtraGrid.Views.Grid.GridView
    Friend WithEvents ColQtde As DevExpress.XtraGrid.Columns.GridColumn
    Friend WithEvents ColTotalProdutos As DevExpress.XtraGrid.Columns.GridColumn
    Friend WithEvents ColunaServico As DevExpress.XtraGrid.Columns.GridColumn
    Friend WithEvents PbMenuImprimeComissao As Pelvatra.PowerTouch.PowerButtonMenuItem
    Friend WithEvents PbMenuImprimeProduto As Pelvatra.PowerTouch.PowerButtonMenuItem

    ''' <summary>
    ''' A Boolean field that starts as False until code sets it.
    ''' </summary>
    Private PodeFechar As Boolean

    'Required by the Windows Form Designer
    Private components As System.ComponentModel.IContainer

#End Region
End Class
