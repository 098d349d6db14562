' Declares the fields and controls of a DevExpress XtraForm partial class. The constructor builds
' the controls through InitializeComponent, and Dispose releases the components container before
' the base form runs its own cleanup. Inserir, Gravar and Excluir are public fields, so code
' outside the form can set them before showing it. The private fields are only declared here:
' VariavelGravacao starts as False, AberturaTela starts as True, and Row and GUID keep their
' default values of zero and Nothing.
Partial Public Class FRM_Cadastro_Tickets
    Inherits DevExpress.XtraEditors.XtraForm

    Dim VariavelGravacao As Boolean = False
    Public Inserir As Boolean
    Public Gravar As Boolean
    Public Excluir As Boolean
    Dim Row As Double
    Dim GUID As String
    Dim AberturaTela As Boolean = True

    ''' <summary>
    ''' The WithEvents fields below hold Nothing until something assigns them, so
    ''' InitializeComponent has to run first, before any code touches a control.
    ''' </summary>
    Public Sub New()
        InitializeComponent()
    End Sub

    'Descartar substituições de formulário para limpar a lista de componentes.
    Protected Overrides Sub Dispose(ByVal disposing As Boolean)
        ' When disposing is False the call comes from finalization, and other managed objects must
        ' not be touched then. The Nothing check covers a container that was never created.
        If disposing AndAlso components IsNot Nothing Then
            components.Dispose()
        End If
        ' The base Dispose runs on both paths, so the form's own resources are released even when
        ' the container is skipped.
        MyBase.Dispose(disposing)
    End Sub

    'Exigido pelo Windows Form Designer
    Private components As System.ComponentModel.IContainer

    ''' <summary>
    ''' WithEvents lets methods bind to these controls' events through Handles clauses. Friend makes
    ''' the controls reachable from any code in the same assembly, not only from this form.
    ''' </summary>
    Friend WithEvents PowerButton7 As Pelvatra.PowerTouch.PowerButton
    Friend WithEvents PowerButtonProximo As Pelvatra.PowerTouch.PowerButton
    Friend WithEvents PowerButtonMenuItem5 As Pelvatra.PowerTouch.PowerButtonMenuItem
    Friend WithEvents PowerButtonFim As Pelvatra.PowerTouch.PowerButton
    Friend WithEvents PowerButtonAnterior As Pelvatra.PowerTouch.PowerButton
    Friend WithEvents PowerButtonMenuItem4 As Pelvatra.PowerTouch.PowerButtonMenuItem
    Friend WithEvents txtDataAtualizacao As System.Windows.Forms.Label
    Friend WithEvents lblOperador As System.Windows.Forms.Label
    Friend WithEvents panelDataGrid As System.Windows.Forms.Panel
    Friend WithEvents GridControl2 As DevExpress.XtraGrid.GridControl
    Friend WithEvents btRestaurar As Stimulsoft.Controls.StiButton
    Friend WithEvents cBoxPesquisa As Stimulsoft.Controls.StiComboBox
    Friend WithEvents txtBuscaRapida As Controles.TextoNumerico
    Friend WithEvents btFiltrar As Stimulsoft.Controls.StiButton
    Friend WithEvents GridView2 As DevExpress.XtraGrid.Views.Grid.GridView
    Friend WithEvents RepositoryItemImageComboBox1 As DevExpress.XtraEditors.Repository.RepositoryItemImageComboBox
    Friend WithEvents GridView3 As DevExpress.XtraGrid.Views.Grid.GridView
    Friend WithEvents PowerButtonMenuItem11 As Pelvatra.PowerTouch.PowerButtonMenuItem
    Friend WithEvents PowerButtonMenuItem12 As Pelvatra.PowerTouch.PowerButtonMenuItem
    Friend WithEvents PowerButtonMenuItem13 As Pelvatra.PowerTouch.PowerButtonMenuItem
    Friend WithEvents txtOperador As System.Windows.Forms.Label
    Friend WithEvents lblDataAtualizacao As System.Windows.Forms.Label
    Friend WithEvents PowerButtonOperador As Pelvatra.PowerTouch.PowerButton
    Friend WithEvents lblCodigo As System.Windows.Forms.Label
    Friend WithEvents PowerButtonOperacoes As Pelvatra.PowerTouch.PowerButton
    Friend WithEvents PbMenuNovo As Pelvatra.PowerTouch.PowerButtonMenuItem
    Friend WithEvents PbMenuCancelar As Pelvatra.PowerTouch.PowerButtonMenuItem
    Friend WithEvents PbMenuGravar As Pelvatra.PowerTouch.PowerButtonMenuItem
    Friend WithEvents PbMenuExcluir As Pelvatra.PowerTouch.PowerButtonMenuItem
    Friend WithEvents PowerButton1 As Pelvatra.PowerTouch.PowerButton
    Friend WithEvents txtNDias As Controles.TextoNumerico
    Friend WithEvents txtDescontoOperadora As Controles.TextoNumerico
    Friend WithEvents ColunaNDias As DevExpress.XtraGrid.Columns.GridColumn
    Friend WithEvents ColunaDesconto As DevExpress.XtraGrid.Columns.GridColumn
    Friend WithEvents lblNomeTicket As System.Windows.Forms.Label
    Friend WithEvents lblCodigoTicket As System.Windows.Forms.Label
    Friend WithEvents lblNDias As System.Windows.Forms.Label
    Friend WithEvents txtNomeTicket As Controles.TextoNumerico
    Friend WithEvents lblDesconto As System.Windows.Forms.Label
End Class
