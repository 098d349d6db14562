Partial Class FRM_Relatorio_Transferencia_Estoque_Lojas
    Inherits DevExpress.XtraEditors.XtraForm

#Region " Windows Form Designer generated code "

    Public Sub New()
        MyBase.New()

        'This call is required by the Windows Form Designer.
        InitializeComponent()

        'Add any initialization after the InitializeComponent() call

    End Sub

    'Form overrides dispose to clean up the component list.
    Protected Overloads Overrides Sub Dispose(ByVal disposing As Boolean)
        If disposing Then
            If Not (components Is Nothing) Then
                components.Dispose()
            End If
        End If
        MyBase.Dispose(disposing)
    End Sub

    'Required by the Windows Form Designer
    Private components As System.ComponentModel.IContainer

    Friend WithEvents PbBarraRodape As Pelvatra.PowerTouch.PowerButton
    Friend WithEvents PowerButton1 As Pelvatra.PowerTouch.PowerButton
    Friend WithEvents PowerButton2 As Pelvatra.PowerTouch.PowerButton
    Friend WithEvents PanelControl1 As DevExpress.XtraEditors.PanelControl
    Friend WithEvents PowerButton6 As Pelvatra.PowerTouch.PowerButton
    Friend WithEvents PowerButton7 As Pelvatra.PowerTouch.PowerButton
    Friend WithEvents PbMenuFim As Pelvatra.PowerTouch.PowerButton
    Friend WithEvents PbMenuImprime As Pelvatra.PowerTouch.PowerButtonMenuItem
    Friend WithEvents PbMenuExporta As Pelvatra.PowerTouch.PowerButtonMenuItem
    Friend WithEvents PbMenuExportaExcel As Pelvatra.PowerTouch.PowerButtonMenuItem
    Friend WithEvents PbMenuExportaHTML As Pelvatra.PowerTouch.PowerButtonMenuItem
    Friend WithEvents PbMenuExportaTXT As Pelvatra.PowerTouch.PowerButtonMenuItem
    Friend WithEvents StiOutlookBarInfosProdutos As Stimulsoft.Controls.StiOutlookBar
    Friend WithEvents OutlookPanelLojas As Stimulsoft.Controls.StiOutlookPanel
    Friend WithEvents btMarcarTodos As Stimulsoft.Controls.StiButton
    Friend WithEvents OutlookPanelPeriodo As Stimulsoft.Controls.StiOutlookPanel
    Friend WithEvents Label2 As System.Windows.Forms.Label
    Friend WithEvents btFiltrar As Stimulsoft.Controls.StiButton
    Friend WithEvents Label1 As System.Windows.Forms.Label
    Friend WithEvents GridControlLojas As DevExpress.XtraGrid.GridControl
    Friend WithEvents GridView5 As DevExpress.XtraGrid.Views.Grid.GridView
    Friend WithEvents GridColumn2 As DevExpress.XtraGrid.Columns.GridColumn
    Friend WithEvents GridColumn3 As DevExpress.XtraGrid.Columns.GridColumn
    Friend WithEvents GridColumn4 As DevExpress.XtraGrid.Columns.GridColumn
    Friend WithEvents GridColumn5 As DevExpress.XtraGrid.Columns.GridColumn
    Friend WithEvents GridColumn6 As DevExpress.XtraGrid.Columns.GridColumn
    Friend WithEvents RepositoryItemImageComboBox3 As DevExpress.XtraEditors.Repository.RepositoryItemImageComboBox
    Friend WithEvents GridView6 As DevExpress.XtraGrid.Views.Grid.GridView
    Friend WithEvents PictureBox1 As System.Windows.Forms.PictureBox
    Friend WithEvents txtDataInicio As DevExpress.XtraEditors.DateEdit
    Friend WithEvents txtDataFim As DevExpress.XtraEditors.DateEdit
    Friend WithEvents PbAguarde As Pelvatra.PowerTouch.PowerButton
    Friend WithEvents GroupBox1 As System.Windows.Forms.GroupBox
    Friend WithEvents chkGrupo As DevExpress.XtraEditors.CheckEdit
    Friend WithEvents chkSubgrupo As DevExpress.XtraEditors.CheckEdit
    Friend WithEvents chkOrigem As DevExpress.XtraEditors.CheckEdit
    Friend WithEvents chkDestino As DevExpress.XtraEditors.CheckEdit
    Friend WithEvents chkPrecoUn As DevExpress.XtraEditors.CheckEdit
    Friend WithEvents chkTotalizadorQtde As DevExpress.XtraEditors.CheckEdit
    Friend WithEvents chkTotalizadorValor As DevExpress.XtraEditors.CheckEdit
    Friend WithEvents chkOperador As DevExpress.XtraEditors.CheckEdit
    Friend WithEvents chkTransferencia As DevExpress.XtraEditors.CheckEdit
    Friend WithEvents chkData As DevExpress.XtraEditors.CheckEdit
    Friend WithEvents GridControl1 As DevExpress.XtraGrid.GridControl
    Friend WithEvents GridView2 As DevExpress.XtraGrid.Views.Grid.GridView
    Friend WithEvents GridView3 As DevExpress.XtraGrid.Views.Grid.GridView
    Friend WithEvents ColGrupo As DevExpress.XtraGrid.Columns.GridColumn
    Friend WithEvents ColSubgrupo As DevExpress.XtraGrid.Columns.GridColumn
    Friend WithEvents ColCodigo As DevExpress.XtraGrid.Columns.GridColumn
    Friend WithEvents ColProduto As DevExpress.XtraGrid.Columns.GridColumn
    Friend WithEvents Calculadora As DevExpress.XtraEditors.Repository.RepositoryItemCalcEdit
    Friend WithEvents EditaCalculadora As DevExpress.XtraEditors.Repository.RepositoryItemCalcEdit
    Friend WithEvents EditaTexto As DevExpress.XtraEditors.Repository.RepositoryItemTextEdit
    Friend WithEvents ColPreço As DevExpress.XtraGrid.Columns.GridColumn
    Friend WithEvents ColValor As DevExpress.XtraGrid.Columns.GridColumn
    Friend WithEvents ColUnidade As DevExpress.XtraGrid.Columns.GridColumn
    Friend WithEvents ColDestino As DevExpress.XtraGrid.Columns.GridColumn
    Friend WithEvents ColOrigem As DevExpress.XtraGrid.Columns.GridColumn
    Friend WithEvents ColTransferencia As DevExpress.XtraGrid.Columns.GridColumn
    Friend WithEvents ColData As DevExpress.XtraGrid.Columns.GridColumn
    Friend WithEvents ColQtdeTransferida As DevExpress.XtraGrid.Columns.GridColumn
    Friend WithEvents ColOperador As DevExpress.XtraGrid.Columns.GridColumn
    Friend WithEvents RepositoryItemLookUpEdit1 As DevExpress.XtraEditors.Repository.RepositoryItemLookUpEdit
    Friend WithEvents Calendario As DevExpress.XtraEditors.Repository.RepositoryItemDateEdit

#End Region

    Private ArmazenaMarcado As Boolean = False
    Private ArmazenaExpandeLoja As Boolean = True
    Private SelecaoLojaC As String = ""
    Private SelecaoLoja As String = ""
    Private CarregandoTela As Boolean = True
    Private ArmazenaDataExporta As String
    Private ArmazenaLojaExporta As String
End Class
