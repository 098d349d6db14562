' Declares a Windows Forms form built from Stimulsoft combo boxes and buttons, Pelvatra touch
' buttons and menu items, a DevExpress grid with views, columns and repository editors, two date
' editors, a timer and a calendar control. The constructor builds the controls, and Dispose
' releases the component container before letting the base form clean up. Plain fields hold
' per-form state, and an appearance object defines a red-toned highlight.
Partial Public Class FRM_Calendario_Recebimento
    Inherits System.Windows.Forms.Form

    ''' <summary>
    ''' Holds components registered with the form; it can be Nothing, which is why Dispose checks it
    ''' before use.
    ''' </summary>
    Private components As System.ComponentModel.IContainer

    'Form overrides dispose to clean up the component list.
    Protected Overrides Sub Dispose(ByVal disposing As Boolean)
        ' Managed components are released only on an explicit Dispose (disposing True); on the
        ' finalizer path they may already have been collected, so they are left alone.
        If disposing Then
            If Not (components Is Nothing) Then
                components.Dispose()
            End If
        End If
        ' This call runs whether or not disposing is True, so the form's own resources are
        ' released on either path.
        MyBase.Dispose(disposing)
    End Sub

    ''' <summary>
    ''' WithEvents lets Handles clauses bind to these controls' events, and assigning a new instance
    ''' to a field moves those handlers to it.
    ''' </summary>
    Friend WithEvents cBoxPesquisa As Stimulsoft.Controls.StiComboBox
    Friend WithEvents PowerButtonMenuItem11 As Pelvatra.PowerTouch.PowerButtonMenuItem
    Friend WithEvents PbMenuCalendarioGrande As Pelvatra.PowerTouch.PowerButtonMenuItem
    Friend WithEvents panelDataGrid As System.Windows.Forms.Panel
    Friend WithEvents cbTodos As Stimulsoft.Controls.StiComboBox
    Friend WithEvents txtDia As Controles.TextoNumerico
    Friend WithEvents GroupBox1 As System.Windows.Forms.GroupBox
    Friend WithEvents Panel1 As System.Windows.Forms.Panel
    Friend WithEvents ColTipoPgto As DevExpress.XtraGrid.Columns.GridColumn
    Friend WithEvents RepositoryItemLookUpEdit2 As DevExpress.XtraEditors.Repository.RepositoryItemLookUpEdit
    Friend WithEvents PowerButtonMenuItem12 As Pelvatra.PowerTouch.PowerButtonMenuItem
    Friend WithEvents PowerButtonMenuItem13 As Pelvatra.PowerTouch.PowerButtonMenuItem
    Friend WithEvents PowerButtonFim As Pelvatra.PowerTouch.PowerButton
    Friend WithEvents btFiltrar As Stimulsoft.Controls.StiButton
    Friend WithEvents PowerButton1 As Pelvatra.PowerTouch.PowerButton
    Friend WithEvents PowerButtonOperador As Pelvatra.PowerTouch.PowerButton
    Friend WithEvents ColControle As DevExpress.XtraGrid.Columns.GridColumn
    Friend WithEvents GridControl1 As DevExpress.XtraGrid.GridControl
    Friend WithEvents PowerButton7 As Pelvatra.PowerTouch.PowerButton
    Friend WithEvents ControleCalendario1 As CalendarioMisterChefNet.ControleCalendario
    Friend WithEvents RepositoryItemCheckEdit1 As DevExpress.XtraEditors.Repository.RepositoryItemCheckEdit
    Friend WithEvents RepositoryItemCalcEdit2 As DevExpress.XtraEditors.Repository.RepositoryItemCalcEdit
    Friend WithEvents lbla As System.Windows.Forms.Label
    Friend WithEvents PbMenuEditar As Pelvatra.PowerTouch.PowerButtonMenuItem
    Friend WithEvents PictureBox1 As System.Windows.Forms.PictureBox
    Friend WithEvents GridView1 As DevExpress.XtraGrid.Views.Grid.GridView
    Friend WithEvents PbMenuOperacoes As Pelvatra.PowerTouch.PowerButton
    Friend WithEvents PbMenuDescompensar As Pelvatra.PowerTouch.PowerButtonMenuItem
    Friend WithEvents txtDataBusca1 As DevExpress.XtraEditors.DateEdit
    Friend WithEvents PbMenuImprimir As Pelvatra.PowerTouch.PowerButtonMenuItem
    Friend WithEvents txtDataBusca2 As DevExpress.XtraEditors.DateEdit
    Friend WithEvents Timer1 As System.Windows.Forms.Timer
    Friend WithEvents GridView4 As DevExpress.XtraGrid.Views.Grid.GridView
    Friend WithEvents PbMenuCompensar As Pelvatra.PowerTouch.PowerButtonMenuItem
    Friend WithEvents ColCompensado As DevExpress.XtraGrid.Columns.GridColumn

#Region "Variáveis"
    Dim Expandir As Boolean
    Dim PanelOrg As String
    Dim PanelExp As Boolean
    ''' <summary>
    ''' Unlike the other Boolean flags here, which default to False, ClickMarcado starts as True.
    ''' </summary>
    Dim ClickMarcado As Boolean = True

    ''' <summary>
    ''' Until assigned, the String fields in this group are Nothing and the Boolean ones are False.
    ''' </summary>
    Dim ArmazenaCompensado As Boolean
    Dim ArmazenaDtVencimento As String
    Dim ArmazenaTaxa As String
    Dim ArmazenaValorTaxa As String
    Dim ArmazenaContaDeposito As String
    Dim ArmazenaNomeContaDeposito As String
    Dim ArmazenaControle As String
    Dim ArmazenaDtCaixa As String
    Dim ArmazenaCaixa As String
    Dim ArmazenaFechamento As String
    Dim ArmazenaPagamento As String
    Dim ArmazenaValorTotal As String
    Dim ArmazenaValorLiquido As String
    Dim ArmazenaCartao As Boolean
    Dim ArmazenaTicket As Boolean
    Dim ArmazenaDtHoraAbertura As String
    Dim ArmazenaPlano1 As String
    Dim ArmazenaPlano2 As String
    Dim ArmazenaPlano1_CP As String
    Dim ArmazenaPlano2_CP As String
    ''' <summary>
    ''' This is an Integer, unlike the String fields around it, so it starts at 0 rather than
    ''' Nothing.
    ''' </summary>
    Dim ArmazenaDtVencimentoMultiplo As Integer
    Dim ArmazenaControlesGerados As String
#End Region

    ''' <summary>
    ''' White foreground on a LightCoral-to-Red forward-diagonal gradient with no border colour; it
    ''' is created once per form instance, so every use of it shares this single object.
    ''' </summary>
    Private DestaqueAtraso As New DevExpress.Utils.AppearanceDefault(Color.White, Color.LightCoral, Color.Empty, Drawing.Color.Red, System.Drawing.Drawing2D.LinearGradientMode.ForwardDiagonal)

    ''' <summary>
    ''' The control fields stay Nothing until InitializeComponent assigns them, so it must run
    ''' before any member touches a control.
    ''' </summary>
    Public Sub New()
        InitializeComponent()
    End Sub

End Class
