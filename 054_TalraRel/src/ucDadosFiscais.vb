Partial Public Class ucDadosFiscais
    Inherits System.Windows.Forms.UserControl

    ''' <summary>
    ''' These controls are Public WithEvents so the hosting screen can read and set them directly.
    ''' Assigning a new control to one of these fields moves any Handles-clause handlers from the
    ''' old control to the new one.
    ''' </summary>
    Public WithEvents Label53 As System.Windows.Forms.Label
    Public WithEvents cbTipoCalculoCOFINSMultiplos As Stimulsoft.Controls.StiComboBox
    Public WithEvents txtAliquotaCOFINSPerMultiplos As Controles.TextoNumerico
    Public WithEvents Label55 As System.Windows.Forms.Label
    Public WithEvents Panel3 As System.Windows.Forms.Panel
    Public WithEvents txtNaturezaReceita As Controles.TextoNumerico
    Public WithEvents lblNaturezaReceita As System.Windows.Forms.Label
    Public WithEvents grpPISMultiplos As System.Windows.Forms.GroupBox
    Public WithEvents Label2 As System.Windows.Forms.Label
    Public WithEvents Label1 As System.Windows.Forms.Label
    Public WithEvents txtInicioVigenciaPISMultiplos As Controles.TextoNumerico
    Public WithEvents txtFimVigenciaPISMultiplos As Controles.TextoNumerico
    Public WithEvents txtFimVigenciaCOFINSMultiplos As Controles.TextoNumerico
    Public WithEvents txtInicioVigenciaCOFINSMultiplos As Controles.TextoNumerico
    Public WithEvents Label4 As System.Windows.Forms.Label
    Public WithEvents Label3 As System.Windows.Forms.Label
    Public WithEvents Label5 As System.Windows.Forms.Label
    Public WithEvents txtNaturezaOperacaoISSQN As Controles.TextoNumerico
    Public WithEvents txtCstCOFINSMultiplos As Controles.TextoNumerico
    Public WithEvents Label54 As System.Windows.Forms.Label
    Public WithEvents grpIPIMultiplos As System.Windows.Forms.GroupBox
    Public WithEvents txtFimVigenciaIPIMultiplos As Controles.TextoNumerico
    Public WithEvents txtInicioVigenciaIPIMultiplos As Controles.TextoNumerico
    Public WithEvents gcIPI As System.Windows.Forms.DataGridView
    Public WithEvents Label7 As System.Windows.Forms.Label
    Public WithEvents btExcluirIPI As Stimulsoft.Controls.StiButton
    Public WithEvents btInserirIPI As Stimulsoft.Controls.StiButton
    Public WithEvents txtAliquotaIPIValorMultiplos As Controles.TextoNumerico
    Public WithEvents Label8 As System.Windows.Forms.Label
    Public WithEvents Label9 As System.Windows.Forms.Label
    Public WithEvents cbTipoCalculoIPIMultiplos As Stimulsoft.Controls.StiComboBox
    Public WithEvents txtAliquotaIPIPerMultiplos As Controles.TextoNumerico
    Public WithEvents Label11 As System.Windows.Forms.Label
    Public WithEvents lblNaturezaISSQN As System.Windows.Forms.Label

End Class
