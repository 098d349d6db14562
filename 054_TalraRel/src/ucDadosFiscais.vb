' Exposes a fiscal-data entry panel whose child controls are Public WithEvents fields, so a
' hosting screen can read and set them directly. The control does no processing of its own: each
' private Repassa_ handler catches one child-control event through a Handles clause and
' immediately raises a public event of the same name, passing the original sender and event
' arguments unchanged. Calls are synchronous, so a host handler finishes before the child control
' goes on. No state is shared or kept beyond the control fields, and the relays do not depend on
' each other or on any call order.
Partial Public Class ucDadosFiscais
    Inherits System.Windows.Forms.UserControl

    ''' <summary>
    ''' These controls are Public WithEvents so the hosting screen can read and set them directly.
    ''' Assigning a new control to one of these fields moves any Handles-clause handlers from the
    ''' old control to the new one.
    ''' </summary>
    Public WithEvents Label53 As System.Windows.Forms.Label
    ''' <summary>
    ''' The Multiplos combo boxes relay only SelectedIndexChanged; their values are read by the host
    ''' through these public fields.
    ''' </summary>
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
    ''' <summary>
    ''' No Handles clause here targets gcIPI, so the host works with this grid only through the
    ''' public field and not through any relayed event.
    ''' </summary>
    Public WithEvents gcIPI As System.Windows.Forms.DataGridView
    Public WithEvents Label7 As System.Windows.Forms.Label
    ''' <summary>
    ''' The IPI insert and delete buttons only relay their Click events, so the host decides what a
    ''' click does.
    ''' </summary>
    Public WithEvents btExcluirIPI As Stimulsoft.Controls.StiButton
    Public WithEvents btInserirIPI As Stimulsoft.Controls.StiButton
    Public WithEvents txtAliquotaIPIValorMultiplos As Controles.TextoNumerico
    Public WithEvents Label8 As System.Windows.Forms.Label
    Public WithEvents Label9 As System.Windows.Forms.Label
    Public WithEvents cbTipoCalculoIPIMultiplos As Stimulsoft.Controls.StiComboBox
    Public WithEvents txtAliquotaIPIPerMultiplos As Controles.TextoNumerico
    Public WithEvents Label11 As System.Windows.Forms.Label
    Public WithEvents lblNaturezaISSQN As System.Windows.Forms.Label

    ' Each control event below is passed on as the control's Public event of the same name, which
    ' the product screen handles (Handles UcDadosFiscais1.<control>_<event>).

    Private Sub Repassa_txtCstPISMultiplos_KeyDown(ByVal sender As Object, ByVal e As EventArgs) Handles txtCstPISMultiplos.KeyDown
        ' The handler takes e as EventArgs, which Visual Basic's relaxed delegate conversion
        ' allows. The object passed on is still the KeyEventArgs the text box raised, so a
        ' listener can cast it back to read the key or set Handled before the text box continues.
        RaiseEvent txtCstPISMultiplos_KeyDown(sender, e)
    End Sub

    ''' <summary>
    ''' For KeyPress, e is really a KeyPressEventArgs. A listener that casts it and sets Handled
    ''' affects the combo, because the same object is passed on synchronously.
    ''' </summary>
    Private Sub Repassa_cbTributo_KeyPress(ByVal sender As Object, ByVal e As EventArgs) Handles cbTributo.KeyPress
        RaiseEvent cbTributo_KeyPress(sender, e)
    End Sub

    ''' <summary>
    ''' sender stays the inner StiButton, not this user control. A listener that inspects sender
    ''' sees the button, and one comparing it to the user control will not match.
    ''' </summary>
    Private Sub Repassa_btExcluirPIS_Click(ByVal sender As Object, ByVal e As EventArgs) Handles btExcluirPIS.Click
        RaiseEvent btExcluirPIS_Click(sender, e)
    End Sub

    Private Sub Repassa_btInserirPIS_Click(ByVal sender As Object, ByVal e As EventArgs) Handles btInserirPIS.Click
        RaiseEvent btInserirPIS_Click(sender, e)
    End Sub

    Private Sub Repassa_btExcluirIPI_Click(ByVal sender As Object, ByVal e As EventArgs) Handles btExcluirIPI.Click
        RaiseEvent btExcluirIPI_Click(sender, e)
    End Sub

    Private Sub Repassa_btInserirIPI_Click(ByVal sender As Object, ByVal e As EventArgs) Handles btInserirIPI.Click
        RaiseEvent btInserirIPI_Click(sender, e)
    End Sub

    ''' <summary>
    ''' The relay adds no filtering, so every SelectedIndexChanged the combo raises reaches the
    ''' host, whatever caused the index to change.
    ''' </summary>
    Private Sub Repassa_cbTipoCalculoPISMultiplos_SelectedIndexChanged(ByVal sender As Object, ByVal e As EventArgs) Handles cbTipoCalculoPISMultiplos.SelectedIndexChanged
        RaiseEvent cbTipoCalculoPISMultiplos_SelectedIndexChanged(sender, e)
    End Sub

    Private Sub Repassa_btExcluirCofins_Click(ByVal sender As Object, ByVal e As EventArgs) Handles btExcluirCofins.Click
        RaiseEvent btExcluirCofins_Click(sender, e)
    End Sub

    Private Sub Repassa_btInserirCofins_Click(ByVal sender As Object, ByVal e As EventArgs) Handles btInserirCofins.Click
        RaiseEvent btInserirCofins_Click(sender, e)
    End Sub

    Private Sub Repassa_txtCstCOFINSMultiplos_KeyDown(ByVal sender As Object, ByVal e As EventArgs) Handles txtCstCOFINSMultiplos.KeyDown
        RaiseEvent txtCstCOFINSMultiplos_KeyDown(sender, e)
    End Sub

    ''' <summary>
    ''' The KeyDown relays from here on follow the same pattern: the key arguments are passed
    ''' through untouched, so key handling lives entirely in the host.
    ''' </summary>
    Private Sub Repassa_txtExigibilidadeIss_KeyDown(ByVal sender As Object, ByVal e As EventArgs) Handles txtExigibilidadeIss.KeyDown
        RaiseEvent txtExigibilidadeIss_KeyDown(sender, e)
    End Sub

    Private Sub Repassa_txtCodigoServicoAbrasf_KeyDown(ByVal sender As Object, ByVal e As EventArgs) Handles txtCodigoServicoAbrasf.KeyDown
        RaiseEvent txtCodigoServicoAbrasf_KeyDown(sender, e)
    End Sub

    Private Sub Repassa_txtNaturezaReceita_KeyDown(ByVal sender As Object, ByVal e As EventArgs) Handles txtNaturezaReceita.KeyDown
        RaiseEvent txtNaturezaReceita_KeyDown(sender, e)
    End Sub

    ''' <summary>
    ''' The CSOSN and CST combos each get their own relay. A host that changes one combo from inside
    ''' the other's handler receives both events, nested inside each other.
    ''' </summary>
    Private Sub Repassa_cbCSOSN_DadosFiscais_SelectedIndexChanged(ByVal sender As Object, ByVal e As EventArgs) Handles cbCSOSN_DadosFiscais.SelectedIndexChanged
        RaiseEvent cbCSOSN_DadosFiscais_SelectedIndexChanged(sender, e)
    End Sub

    Private Sub Repassa_cbTipoCalculoIPIMultiplos_SelectedIndexChanged(ByVal sender As Object, ByVal e As EventArgs) Handles cbTipoCalculoIPIMultiplos.SelectedIndexChanged
        RaiseEvent cbTipoCalculoIPIMultiplos_SelectedIndexChanged(sender, e)
    End Sub

    Private Sub Repassa_cbCST_DadosFiscais_SelectedIndexChanged(ByVal sender As Object, ByVal e As EventArgs) Handles cbCST_DadosFiscais.SelectedIndexChanged
        RaiseEvent cbCST_DadosFiscais_SelectedIndexChanged(sender, e)
    End Sub

    ''' <summary>
    ''' Only KeyDown is relayed for txtCFOP_Entrada. Any other event on this box stays inside the
    ''' control unless the host subscribes to the field directly.
    ''' </summary>
    Private Sub Repassa_txtCFOP_Entrada_KeyDown(ByVal sender As Object, ByVal e As EventArgs) Handles txtCFOP_Entrada.KeyDown
        RaiseEvent txtCFOP_Entrada_KeyDown(sender, e)
    End Sub

    Private Sub Repassa_cbTipoCalculoCOFINS_SelectedIndexChanged(ByVal sender As Object, ByVal e As EventArgs) Handles cbTipoCalculoCOFINS.SelectedIndexChanged
        RaiseEvent cbTipoCalculoCOFINS_SelectedIndexChanged(sender, e)
    End Sub

    Private Sub Repassa_cbTipoCalculoPIS_SelectedIndexChanged(ByVal sender As Object, ByVal e As EventArgs) Handles cbTipoCalculoPIS.SelectedIndexChanged
        RaiseEvent cbTipoCalculoPIS_SelectedIndexChanged(sender, e)
    End Sub

    Private Sub Repassa_txtCstCOFINS_KeyDown(ByVal sender As Object, ByVal e As EventArgs) Handles txtCstCOFINS.KeyDown
        RaiseEvent txtCstCOFINS_KeyDown(sender, e)
    End Sub

    Private Sub Repassa_txtCstPIS_KeyDown(ByVal sender As Object, ByVal e As EventArgs) Handles txtCstPIS.KeyDown
        RaiseEvent txtCstPIS_KeyDown(sender, e)
    End Sub

    Private Sub Repassa_txtNCM_KeyDown(ByVal sender As Object, ByVal e As EventArgs) Handles txtNCM.KeyDown
        RaiseEvent txtNCM_KeyDown(sender, e)
    End Sub

    ''' <summary>
    ''' cbTributo has two independent relays, KeyPress and SelectedIndexChanged. The order in which
    ''' they arrive is set by the combo, not by this code.
    ''' </summary>
    Private Sub Repassa_cbTributo_SelectedIndexChanged(ByVal sender As Object, ByVal e As EventArgs) Handles cbTributo.SelectedIndexChanged
        RaiseEvent cbTributo_SelectedIndexChanged(sender, e)
    End Sub

    ''' <summary>
    ''' Because the relay is synchronous, a host handler that assigns txtImposto.Text from within
    ''' this event is called again if that assignment raises TextChanged.
    ''' </summary>
    Private Sub Repassa_txtImposto_TextChanged(ByVal sender As Object, ByVal e As EventArgs) Handles txtImposto.TextChanged
        RaiseEvent txtImposto_TextChanged(sender, e)
    End Sub

    ''' <summary>
    ''' txtImposto relays both TextChanged and KeyDown, so the host receives typing as a KeyDown
    ''' followed by any resulting TextChanged. The order is the control's own.
    ''' </summary>
    Private Sub Repassa_txtImposto_KeyDown(ByVal sender As Object, ByVal e As EventArgs) Handles txtImposto.KeyDown
        RaiseEvent txtImposto_KeyDown(sender, e)
    End Sub

    Private Sub Repassa_cbIPPT_KeyPress(ByVal sender As Object, ByVal e As EventArgs) Handles cbIPPT.KeyPress
        RaiseEvent cbIPPT_KeyPress(sender, e)
    End Sub

    Private Sub Repassa_cbIAT_KeyPress(ByVal sender As Object, ByVal e As EventArgs) Handles cbIAT.KeyPress
        RaiseEvent cbIAT_KeyPress(sender, e)
    End Sub

    Private Sub Repassa_cbTipoCalculoCOFINSMultiplos_SelectedIndexChanged(ByVal sender As Object, ByVal e As EventArgs) Handles cbTipoCalculoCOFINSMultiplos.SelectedIndexChanged
        RaiseEvent cbTipoCalculoCOFINSMultiplos_SelectedIndexChanged(sender, e)
    End Sub

    ''' <summary>
    ''' If no host has subscribed, RaiseEvent simply does nothing, so the control works unhosted
    ''' without errors from these relays.
    ''' </summary>
    Private Sub Repassa_txtNaturezaOperacaoISSQN_KeyDown(ByVal sender As Object, ByVal e As EventArgs) Handles txtNaturezaOperacaoISSQN.KeyDown
        RaiseEvent txtNaturezaOperacaoISSQN_KeyDown(sender, e)
    End Sub

End Class
