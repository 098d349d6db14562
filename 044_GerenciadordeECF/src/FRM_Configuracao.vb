' Lets the user pick the ECF model, its port, its series and the drawer model, then test each
' device or save the choices. On load, abre binds fixed lists to the combo boxes and fills the
' fields from the configModelo, configPorta, configSerie and configGaveta values in Modulo. The
' test and save handlers wrap their work in frmAtivo(True) and frmAtivo(False). This locks the
' buttons while the device or database is busy. atualiza sends all four fields in one
' stored-procedure call and writes port and MFD keys to INI files for Bematech and Elgin models.
' It sets gravou before closing so the caller can tell whether a save happened.
Imports ClassesMisterChefNet
Imports ClassesMisterChefNet.Configuracoes
Imports Util.Conversoes.Converters
Imports Util.Formulario

Public Class FRM_Configuracao

    ''' <summary>
    ''' Set to True by testaEcf once a model is selected, before the port is opened. It stays True
    ''' even if the port or the reading then fails.
    ''' </summary>
    Public usou As Boolean

    Private Sub FRM_Configuracao_Load(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles MyBase.Load
        ' The skin assembly is registered before abre fills the controls, so the form's DevExpress
        ' controls can use the custom skin.
        DevExpress.Skins.SkinManager.Default.RegisterAssembly(GetType(DevExpress.UserSkins.FcamaraMisterChefSkindefault).Assembly)
        ' abre has already shown any exception in a message box, so a failed load just closes the
        ' form.
        If Not abre() Then
            fecha()
            Exit Sub
        End If
    End Sub

    ''' <summary>
    ''' abre resets this to False on every load. atualiza sets it to True only after the database
    ''' call succeeds, right before it closes the form.
    ''' </summary>
    Public gravou As Boolean = False
    ''' <summary>
    ''' Returns True only when every list is bound and every stored value is copied. Any exception
    ''' is shown and leaves the result False.
    ''' </summary>
    Private Function abre() As Boolean
        Dim retorno As Boolean = False
        gravou = False
        Try
            Dim modeloECF As New ArrayList
            'Modelo ECF
            With modeloECF
                ' The blank first entry lets the combo show no model. testaEcf rejects that state.
                .Add("")
                .Add("BEMATECH MP20")
                .Add("BEMATECH MP25")
                .Add("BEMATECH MP2000")
                .Add("BEMATECH MP4200")
                .Add("DARUMA 345")
                .Add("DARUMA 600")
                .Add("EPSON")
                .Add("ELGIN LOGGER")
                .Add("G-ECF")
                .Add("SWEDA MFD")
            End With
            cbModeloECF.DataSource = modeloECF
            Dim PortaECF As New ArrayList
            'Obtem Portas
            With PortaECF
                ' Builds 36 port entries, COM1 through COM35, plus USB, with no blank entry.
                For X As Integer = 1 To 35
                    .Add("COM" & X.ToString)
                Next
                .Add("USB")
            End With
            cbPortaECF.DataSource = PortaECF
            Dim gaveta As New ArrayList
            With gaveta
                .Add("")
                .Add("BEMATECH")
                .Add("DARUMA")
                .Add("ELGIN")
                .Add("EPSON")
                .Add("SWEDA")
            End With
            cbModeloGaveta.DataSource = gaveta
            ' Both branches of each If give the same result, because an empty stored value sets
            ' Text to the empty string anyway.
            If Modulo.configModelo = "" Then
                cbModeloECF.Text = "" : Else : cbModeloECF.Text = Modulo.configModelo
            End If
            If Modulo.configPorta = "" Then
                cbPortaECF.Text = "" : Else : cbPortaECF.Text = Modulo.configPorta
            End If
            If Modulo.configSerie = "" Then
                txtSerieECF.Text = "" : Else : txtSerieECF.Text = Modulo.configSerie
            End If
            If Modulo.configGaveta = "" Then
                cbModeloGaveta.Text = "" : Else : cbModeloGaveta.Text = Modulo.configGaveta
            End If
            retorno = True
        Catch ex As Exception
            MsgBox(ex.Message)
        End Try
        Return retorno
    End Function

#Region "G-ECF"

    ''' <summary>
    ''' Errors are swallowed by the empty Catch, but the Finally still unlocks the buttons.
    ''' </summary>
    Private Sub btnTestarECF_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles btnTestarECF.Click
        Try
            frmAtivo(True)
            testaEcf()
        Catch ex As Exception
        Finally
            frmAtivo(False)
        End Try
    End Sub

    Private Sub testaEcf()
        Try
            ' With no model chosen, focus returns to the model combo and nothing is sent to the
            ' device.
            If cbModeloECF.Text = "" Then
                MsgBox("Selecione um modelo de ECF !", MsgBoxStyle.Critical, Config.paf_nome) : Modulo.focoApaga(cbModeloECF, False) : Exit Sub : Else : usou = True
            End If
            If cbModeloECF.Text = "DARUMA 600" Then
                ' Only the DARUMA 600 gets its speed set before the port is opened. The speed
                ' comes from the Velocidade key of the ECF section in the ini file and falls back
                ' to 38400.
                If Not Modulo.ComECF.ConfiguraVelocidadeECF(cbModeloECF.Text, Modulo.ComCLS.ReadConfig("ECF", "Velocidade", "38400", "C:\ms\misterchefnet\misterchefnet.ini")) Then
                    MsgBox("Erro ao configurar velocidade do ECF !", MsgBoxStyle.Critical, "ECF") : Exit Sub
                End If
            End If
            ' The port must open before the reading is requested. On failure no message is shown
            ' here; focus simply goes back to the model combo.
            If Not Modulo.ComECF.AbrePortaECF(cbModeloECF.Text, cbPortaECF.Text) Then Modulo.focoApaga(cbModeloECF, False) : Exit Sub
            If Modulo.ComECF.LeituraXECF(cbModeloECF.Text, False, "", False, "") Then
                MsgBox("Leitura x impressa !", MsgBoxStyle.Information, Config.paf_nome)
            Else
                MsgBox("Erro ao testar leitura x !", MsgBoxStyle.Critical, Config.paf_nome)
            End If
        Catch ex As Exception
            MsgBox(ex.Message)
        End Try
    End Sub

#End Region

#Region "Gaveta"

    Private Sub btnTestarGaveta_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles btnTestarGaveta.Click
        Try
            frmAtivo(True)
            testaGaveta()
        Catch ex As Exception
        Finally
            frmAtivo(False)
        End Try
    End Sub

    Private Sub testaGaveta()
        Try
            ' The drawer model name is passed straight to Modulo.gaveta, and no success message
            ' follows.
            If cbModeloGaveta.Text <> "" Then
                Modulo.gaveta(cbModeloGaveta.Text)
            Else
                MsgBox("Selecione um modelo de gaveta !", MsgBoxStyle.Critical, Config.paf_nome) : Modulo.focoApaga(cbModeloGaveta, False) : Exit Sub
            End If
        Catch ex As Exception
            MsgBox(ex.Message)
        End Try
    End Sub

#End Region

#Region "Ativa porta ECF"

    Private Sub cbModeloECF_SelectedIndexChanged(ByVal sender As Object, ByVal e As System.EventArgs) Handles cbModeloECF.SelectedIndexChanged
    End Sub

    ''' <summary>
    ''' The port combo stays enabled only for models whose text contains BEMATECH, ZPM or ELGIN
    ''' LOGGER. For example, DARUMA 345 disables it and returns. A Bematech port is read from
    ''' BemaFI32.ini in the Windows system directory, with COM1 as the default. Other enabled models
    ''' take the Porta ECF column from the local table, or COM1 if that lookup fails.
    ''' </summary>
    Private Sub ativaCom()
        Try
            If InStr(cbModeloECF.Text, "BEMATECH") = 0 And InStr(cbModeloECF.Text, "ZPM") = 0 And InStr(cbModeloECF.Text, "ELGIN LOGGER") = 0 Then
                cbPortaECF.Enabled = False : Exit Sub : Else : cbPortaECF.Enabled = True
            End If
            If InStr(cbModeloECF.Text, "BEMATECH") <> 0 Then
                cbPortaECF.Text = Modulo.ComCLS.ReadConfig("Sistema", "Porta", "COM1", ClasseFuncoesGerais.ConfigDiretorioSistemaWindows & "BemaFI32.ini") : Exit Sub : End If
            If Not Modulo.ComCLS.ProcuraCampos1("Porta ECF", Config.ConexaoDadosLocal, "SELECT [Porta ECF] FROM [Configurações Periféricos]", False) Then
                cbPortaECF.Text = "COM1" : Else : cbPortaECF.Text = Modulo.ComCLS.Retorno1.Trim
            End If
        Catch ex As Exception
            MsgBox(ex.Message)
        End Try
    End Sub

#End Region

    Private Sub PowerButtonFim_Click(ByVal sender As System.Object, ByVal e As System.EventArgs)
    End Sub

    Private Sub fecha()
        Close()
    End Sub

    Private Sub FRM_Configuracao_KeyDown(ByVal sender As Object, ByVal e As System.Windows.Forms.KeyEventArgs) Handles Me.KeyDown
        If e.KeyCode = Keys.Escape Then
            ' Escape closes the form without saving.
            fecha() : e.Handled = False
        End If
    End Sub

    ''' <summary>
    ''' Answering No to the confirmation returns False and nothing is written.
    ''' </summary>
    Private Function atualiza() As Boolean
        Dim retorno As Boolean = False
        Try
            If MsgBox("Gravar as configurações ?", MsgBoxStyle.Question + MsgBoxStyle.YesNo, "G-ECF") = MsgBoxResult.No Then
                retorno = False : Exit Function
            End If
            Dim sSQL As String
            ' sSQL starts as Nothing, and VB string concatenation treats Nothing as empty. The
            ' values then follow in the order model, port, series, drawer, separated by commas.
            sSQL += "Execute GECF_Update_Configuracao "
            'ATUALIZA CONFIGURAÇÃO MODELO
            sSQL += C_strCampo(cbModeloECF.Text, False, 1, False)
            'ATUALIZA CONFIGURAÇÃO PORTA
            sSQL += "," & C_strCampo(cbPortaECF.Text, False, 1, False)
            'ATUALIZA CONFIGURAÇÃO SÉRIE
            sSQL += "," & C_strCampo(txtSerieECF.Text, False, 1, False)
            'ATUALIZA GAVETA
            sSQL += "," & C_strCampo(cbModeloGaveta.Text, False, 1, False)
            'ATUALIZA BEMATECH
            If InStr(cbModeloECF.Text, "BEMATECH") <> 0 Then Modulo.ComCLS.WriteConfig("Sistema", "Porta", cbPortaECF.Text, ClasseFuncoesGerais.ConfigDiretorioSistemaWindows & "BemaFI32.ini")
            'ATUALIZA ELGIN
            If InStr(cbModeloECF.Text, "ELGIN LOGGER") <> 0 Then Modulo.ComCLS.WriteConfig("Sistema", "Porta", cbPortaECF.Text, "C:\Ms\MisterChefNet\Elgin.ini")
            'ATUALIZA BEMATECH MP2000
            If cbModeloECF.Text = "BEMATECH MP2000" Or cbModeloECF.Text = "BEMATECH MP25" Then
                ' BEMATECH MP2000 and MP25 write Impressora=1 in the MFD section. Any other
                ' Bematech model, such as MP4200, writes 0, and non-Bematech models write nothing.
                If InStr(cbModeloECF.Text, "BEMATECH") <> 0 Then Modulo.ComCLS.WriteConfig("MFD", "Impressora", "1", ClasseFuncoesGerais.ConfigDiretorioSistemaWindows & "BemaFI32.ini")
            Else
                If InStr(cbModeloECF.Text, "BEMATECH") <> 0 Then Modulo.ComCLS.WriteConfig("MFD", "Impressora", "0", ClasseFuncoesGerais.ConfigDiretorioSistemaWindows & "BemaFI32.ini")
            End If
            ' The INI files are already written at this point. If the database call fails, those
            ' changes remain, the function returns False and the form stays open.
            If Not ClassesMisterChefNet.BancoDados.Util.DBUtil.QueryExecuteBD(Config.ConexaoDadosLocal, sSQL, False, True, False) Then
                retorno = False : Exit Function
            End If
            evento() : dorme(200)
            ' The message tells the user to restart the application, but this method itself only
            ' closes the form.
            MsgBox("O aplicativo será encerrado, abra-o novamente para que as configurações tenham efeito !", MsgBoxStyle.Information, "G-ECF")
            retorno = True
            gravou = True
            Me.Close()
        Catch ex As Exception
            MsgBox(ex.Message)
        End Try
        Return retorno
    End Function

#Region "botões menu e ativa tela"

    ''' <summary>
    ''' The locked state blocks the save button and disables both test buttons. Unlocking gives the
    ''' save button back its F5 shortcut.
    ''' </summary>
    Private Sub frmAtivo(ByVal bloqueado As Boolean)
        Try
            If bloqueado Then
                Modulo.bloqueia(btnMenuGravar)
                btnTestarECF.Enabled = False
                btnTestarGaveta.Enabled = False
            Else
                Modulo.desbloqueia(btnMenuGravar, Shortcut.F5)
                btnTestarECF.Enabled = True
                btnTestarGaveta.Enabled = True

            End If
        Catch ex As Exception
            MsgBox(ex.Message)
        End Try
    End Sub

#End Region

    Private Sub cbModeloECF_KeyPress(ByVal sender As Object, ByVal e As System.Windows.Forms.KeyPressEventArgs) Handles cbModeloECF.KeyPress
        ' Enter in the model combo moves focus to the port combo. Setting Handled keeps the key
        ' from being processed further.
        If e.KeyChar = ChrW(Keys.Enter) Then
            Modulo.focoApaga(cbPortaECF, False) : e.Handled = True
        End If
    End Sub

    Private Sub cbPortaECF_KeyPress(ByVal sender As Object, ByVal e As System.Windows.Forms.KeyPressEventArgs) Handles cbPortaECF.KeyPress
        If e.KeyChar = ChrW(Keys.Enter) Then
            ' Enter in the port combo is turned into a Tab, moving focus to the next control.
            SendKeys.Send("{Tab}")
            e.Handled = True
        End If
    End Sub

    Private Sub btnFim_ItemClick(ByVal sender As System.Object, ByVal e As DevExpress.XtraBars.ItemClickEventArgs) Handles btnFim.ItemClick
        fecha()
    End Sub

    ''' <summary>
    ''' The buttons stay locked during atualiza. The Finally unlocks them even after a successful
    ''' save has closed the form.
    ''' </summary>
    Private Sub btnMenuGravar_ItemClick(ByVal sender As System.Object, ByVal e As DevExpress.XtraBars.ItemClickEventArgs) Handles btnMenuGravar.ItemClick
        Try
            frmAtivo(True)
            atualiza()
        Catch ex As Exception
            MsgBox(ex.Message)
        Finally
            frmAtivo(False)
        End Try
    End Sub

End Class
