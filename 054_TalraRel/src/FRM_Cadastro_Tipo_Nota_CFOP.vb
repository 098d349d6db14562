' Declares the fields of a DevExpress XtraForm: three public Boolean flags, two private values and
' the controls the form lays out. A DevExpress bar manager docks a menu bar holding an operations
' submenu and buttons for new, cancel, save and end, while tab pages hold Stimulsoft combo boxes,
' group boxes for PIS and COFINS, WinForms check boxes and radio buttons. Every control field is
' declared WithEvents, so a Handles clause in any part of this partial class binds to whichever
' instance the field holds at that moment.
Imports MisterChefNet.Helpers.Comum.Resources
Imports MisterChefNet.Helpers.Comum
Imports MisterChefNet.Helpers.Estoque
Imports TalraRel.TiposGenericos
Imports RalreTix.BLL

Partial Public Class FRM_Cadastro_Tipo_Nota_CFOP
    Inherits DevExpress.XtraEditors.XtraForm

    ''' <summary>
    ''' Public fields that any caller holding the form can set; as Boolean fields they start False
    ''' until something assigns them.
    ''' </summary>
    Public Inserir As Boolean
    Public Gravar As Boolean
    Public Excluir As Boolean
    ''' <summary>
    ''' Dim at class level makes Row and GUID private to this class. Row starts at 0 and GUID starts
    ''' as Nothing, so code reading GUID before it is assigned gets Nothing.
    ''' </summary>
    Dim Row As Double
    Dim GUID As String

    'Required by the Windows Form Designer
    Private components As System.ComponentModel.IContainer

    ''' <summary>
    ''' Because this field is WithEvents, assigning a new BarManager to it detaches Handles-bound
    ''' handlers from the old instance and attaches them to the new one; the same holds for every
    ''' WithEvents field below.
    ''' </summary>
    Friend WithEvents bmrMenu As DevExpress.XtraBars.BarManager
    Friend WithEvents barMenu As DevExpress.XtraBars.Bar
    Friend WithEvents cboMenuOperacoes As DevExpress.XtraBars.BarSubItem
    Friend WithEvents btnMenuNovo As DevExpress.XtraBars.BarButtonItem
    Friend WithEvents btnMenuCancelar As DevExpress.XtraBars.BarButtonItem
    Friend WithEvents btnMenuGravar As DevExpress.XtraBars.BarButtonItem
    Friend WithEvents btnFim As DevExpress.XtraBars.BarButtonItem
    Friend WithEvents barDockControlTop As DevExpress.XtraBars.BarDockControl
    Friend WithEvents barDockControlBottom As DevExpress.XtraBars.BarDockControl
    Friend WithEvents barDockControlLeft As DevExpress.XtraBars.BarDockControl
    Friend WithEvents barDockControlRight As DevExpress.XtraBars.BarDockControl
    Friend WithEvents imlMenu As System.Windows.Forms.ImageList
    Friend WithEvents dlfMenu As DevExpress.LookAndFeel.DefaultLookAndFeel
    Friend WithEvents gInfAdic As System.Windows.Forms.GroupBox
    Friend WithEvents txtInfAdic As Controles.TextoNumerico
    Friend WithEvents TabControl As System.Windows.Forms.TabControl
    Friend WithEvents TabPage1 As System.Windows.Forms.TabPage
    Friend WithEvents TabPage2 As System.Windows.Forms.TabPage
    Friend WithEvents GroupBox1 As System.Windows.Forms.GroupBox
    Friend WithEvents cBoxTipoDocumento As Stimulsoft.Controls.StiComboBox
    Friend WithEvents lblTipoDocumento As System.Windows.Forms.Label
    Friend WithEvents rBtnPrecoCusto As System.Windows.Forms.RadioButton
    Friend WithEvents rBtnPrecovenda As System.Windows.Forms.RadioButton
    Friend WithEvents TabPage3 As System.Windows.Forms.TabPage
    Friend WithEvents gInfAdicFisco As System.Windows.Forms.GroupBox
    Friend WithEvents txtInfAdicFisco As Controles.TextoNumerico
    ''' <summary>
    ''' Four independent WinForms check boxes; each keeps its own Checked state.
    ''' </summary>
    Friend WithEvents Obj_EfetuarCreditoContaClienteChk As System.Windows.Forms.CheckBox
    Friend WithEvents Obj_CancelarContasAPagarChk As System.Windows.Forms.CheckBox
    Friend WithEvents Obj_RealizarRecebimentoChk As System.Windows.Forms.CheckBox
    Friend WithEvents Obj_MovimentarEstoqueChk As System.Windows.Forms.CheckBox
    Friend WithEvents btnMenuCadastroTipoNota As DevExpress.XtraBars.BarButtonItem
    Friend WithEvents cBoxFinalidadeNFe As Stimulsoft.Controls.StiComboBox
    Friend WithEvents lblFinalidadeNFe As System.Windows.Forms.Label
    Friend WithEvents FlowLayoutPanel1 As System.Windows.Forms.FlowLayoutPanel
    Friend WithEvents lblBarraRodape As DevExpress.XtraEditors.LabelControl
    Friend WithEvents TabPage4 As System.Windows.Forms.TabPage
    Friend WithEvents gTributos As System.Windows.Forms.GroupBox
    Friend WithEvents cBoxCFOPTrib As Stimulsoft.Controls.StiComboBox
    Friend WithEvents lblCFOP_Tributado As System.Windows.Forms.Label
    Friend WithEvents cBoxCFOPServ As Stimulsoft.Controls.StiComboBox
    ''' <summary>
    ''' This check box is a DevExpress CheckEdit, not a WinForms CheckBox like the four above, so
    ''' its state is read through the DevExpress editor's own properties.
    ''' </summary>
    Friend WithEvents chkTributado As DevExpress.XtraEditors.CheckEdit
    Friend WithEvents lblCFOP_Servico As System.Windows.Forms.Label
    Friend WithEvents cbCSOSN As Stimulsoft.Controls.StiComboBox
    Friend WithEvents Label2 As System.Windows.Forms.Label
    Friend WithEvents cBoxCFOPSubs As Stimulsoft.Controls.StiComboBox
    Friend WithEvents cbCST As Stimulsoft.Controls.StiComboBox
    Friend WithEvents lblCFOP_Subst As System.Windows.Forms.Label
    Friend WithEvents Label1 As System.Windows.Forms.Label
    Friend WithEvents gTributosPISCOFINS As System.Windows.Forms.GroupBox
    Friend WithEvents chkTributadoPISCOFINS As DevExpress.XtraEditors.CheckEdit
    Friend WithEvents gCofins As System.Windows.Forms.GroupBox
    Friend WithEvents Label6 As System.Windows.Forms.Label
    Friend WithEvents Label7 As System.Windows.Forms.Label
    Friend WithEvents Label9 As System.Windows.Forms.Label
    Friend WithEvents Label10 As System.Windows.Forms.Label
    Friend WithEvents gPIS As System.Windows.Forms.GroupBox
    Friend WithEvents Label5 As System.Windows.Forms.Label
    Friend WithEvents Label4 As System.Windows.Forms.Label
    Friend WithEvents Label3 As System.Windows.Forms.Label
    Friend WithEvents Label8 As System.Windows.Forms.Label
    Friend WithEvents FlowLayoutPanel2 As System.Windows.Forms.FlowLayoutPanel

    ''' <summary>
    ''' txtOperador and txtDataAtualizacao are Labels despite the txt prefix, so the user can only
    ''' read, not type into, the operator and update-date values.
    ''' </summary>
    Friend WithEvents lblOperador As System.Windows.Forms.Label
    Friend WithEvents panelDataGrid As System.Windows.Forms.Panel
    Friend WithEvents txtOperador As System.Windows.Forms.Label
    Friend WithEvents txtDataAtualizacao As System.Windows.Forms.Label
    Friend WithEvents lblDataAtualizacao As System.Windows.Forms.Label
    Friend WithEvents lblTipoNota As System.Windows.Forms.Label
    ''' <summary>
    ''' The note-type selector is another Stimulsoft StiComboBox, like the other selectors on the
    ''' tab pages.
    ''' </summary>
    Friend WithEvents cBoxTipoNota As Stimulsoft.Controls.StiComboBox
    Friend WithEvents txtNaturezaOp As Controles.TextoNumerico
    Friend WithEvents lblNaturezaOp As System.Windows.Forms.Label
    Friend WithEvents gNotaFiscalEletronica As System.Windows.Forms.GroupBox
End Class
