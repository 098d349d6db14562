' Runs the SAT device configuration form: it sends network settings to the device through _sat,
' drives device menu actions through _menuSAT, and keeps dependent inputs consistent. Network
' setup follows a fixed chain: the settings are saved, an XML file is rebuilt on disk from the
' local database, and that file is read back and sent with the session number and the typed
' activation code, after which the device reply is shown. Activation runs only after the field
' checks pass. The serial port is read from, or written to, a driver configuration file chosen by
' the selected device model. Every device menu item calls the helper and shows its message, and on
' failure shows and logs the error.
Imports ElroTor.Exceptions
Imports System.Text
Imports ElroTor.Enumerator
Imports ElroTor.Log
Imports System.IO
Imports DevExpress.XtraBars
Imports ElroTor.MenuSat

Partial Public Class FRM_Configuracoes_SAT
    Inherits System.Windows.Forms.Form


#Region "Configuracoes"

    ''' <summary>
    ''' Reads the XML file that GerarXMLConfiguracaoRede writes, so it depends on that file
    ''' existing. When the generator failed and deleted it, ReadAllText throws, and the outer catch
    ''' logs the error before anything reaches the device.
    ''' </summary>
    Private Sub ConfiguracaoInterfaceRede()
        Try

            Dim retorno As ElroTor.RetornoConfiguracaoInterfaceRede
            Dim retornoCompleto As New StringBuilder

            ' The session number comes from the shared SAT settings for the main data connection.
            ' The activation code is trimmed, so "  abc12345 " is sent as "abc12345".
            Dim configuracao As New ElroTor.ConfiguracaoInterfaceRede With {.NumeroSessao = ClassesMisterChefNet.Configuracoes.Config.ConfiguracoesSat.ObterNumeroSessao(ClassesMisterChefNet.Configuracoes.Config.ConexaoDados), _
                                                                                  .CodigoAtivacao = txtCodigoAtivacao_AtivarSAT.Text.Trim, _
                                                                                  .DadosConfiguracaoXML = IO.File.ReadAllText("C:\Ms\Misterchefnet\SAT\ConfiguracaoRede.xml")}

            retorno = Nothing

            ' A SatException is rethrown as a plain Exception that carries its full text, so the
            ' outer catch logs a device error the same way as any other failure.
            Try
                retorno = _sat.ConfigurarInterfaceDeRede(configuracao)
            Catch exSat As ElroTor.Exceptions.SatException
                Throw New System.Exception(exSat.ToString)
            Catch ex As System.Exception
                Throw ex
            End Try

            retornoCompleto.AppendLine("Código de Retorno: " & retorno.CodigoRetorno)
            retornoCompleto.AppendLine("Mensagem de Retorno: " & retorno.DescricaoMensagem)

            ' In Visual Basic a Nothing string compares equal to "", so both Nothing and empty
            ' skip the SEFAZ lines. They are added only when the reference code has text.
            If retorno.CodigoReferenciaSefaz <> "" Then
                retornoCompleto.AppendLine("Código Mensagem SEFAZ: " & retorno.CodigoReferenciaSefaz)
                retornoCompleto.AppendLine("Mensagem da Sefaz: " & retorno.DescricaoMensagemSefaz)
            End If

            MessageBox.Show(retornoCompleto.ToString, ClassesMisterChefNet.Configuracoes.Config.paf_nome, MessageBoxButtons.OK, MessageBoxIcon.Information)

        Catch ex As System.Exception
            Modulo.cErro.GravaLogErro(ex, Me, "", True)
        End Try
    End Sub

    ''' <summary>
    ''' Builds ConfiguracaoRede.xml from the first row returned by
    ''' ConfiguracoesSatRede_SelecionaXML. With no rows, Rows(0) throws. The error is logged and the
    ''' file on disk is removed, so an older configuration is not sent.
    ''' </summary>
    Private Sub GerarXMLConfiguracaoRede()
        Try

            'Consulta as configurações do SAT da Rede da Loja Principal que vieram do Servidor
            Dim sql As String = "Execute [ConfiguracoesSatRede_SelecionaXML]"
            ' Every step below reads only the first row; any further rows are ignored.
            Dim dt As DataTable = ComCLS.GetDataTable(ClassesMisterChefNet.Configuracoes.Config.ConexaoDadosLocal, sql, True)
            Dim conteudo As New StringBuilder

            ' Network name and password values are escaped. Other column values are inserted as-is
            ' and must not contain XML markup characters such as < or &.
            conteudo.AppendLine("<?xml version=""1.0"" encoding=""UTF-8""?>")
            conteudo.AppendLine("<config>")

            ' tipoInter and tipoLan are always written, even when empty. The other elements are
            ' added only when their column has text.
            conteudo.AppendFormat("    <tipoInter>{0}</tipoInter>", dt.Rows(0)("tipoInter").ToString).AppendLine()

            If Not String.IsNullOrEmpty(dt.Rows(0)("SSID").ToString) Then
                conteudo.AppendFormat("    <SSID>{0}</SSID>", System.Security.SecurityElement.Escape(dt.Rows(0)("SSID").ToString)).AppendLine()
            End If

            ' A security mode of "NONE" is treated like an empty one, so a row with seg = "NONE"
            ' yields no seg element.
            If Not String.IsNullOrEmpty(dt.Rows(0)("seg").ToString) AndAlso dt.Rows(0)("seg").ToString <> "NONE" Then _
                conteudo.AppendFormat("    <seg>{0}</seg>", dt.Rows(0)("seg").ToString).AppendLine()

            ' The stored codigo is trimmed and passed through ComSEG.CriptografaMisterChef with
            ' False. The element is omitted when that result is empty; otherwise the result is
            ' escaped, so a&b is written as a&amp;b.
            If Not String.IsNullOrEmpty(ComSEG.CriptografaMisterChef(Trim((dt.Rows(0)("codigo").ToString())), False)) Then
                conteudo.AppendFormat("    <codigo>{0}</codigo>", System.Security.SecurityElement.Escape(ComSEG.CriptografaMisterChef(Trim((dt.Rows(0)("codigo").ToString())), False))).AppendLine()
            End If

            conteudo.AppendFormat("    <tipoLan>{0}</tipoLan>", dt.Rows(0)("tipoLan").ToString).AppendLine()

            If Not String.IsNullOrEmpty(dt.Rows(0)("lanIP").ToString) Then
                conteudo.AppendFormat("    <lanIP>{0}</lanIP>", dt.Rows(0)("lanIP").ToString).AppendLine()
            End If

            If Not String.IsNullOrEmpty(dt.Rows(0)("lanMask").ToString) Then
                conteudo.AppendFormat("    <lanMask>{0}</lanMask>", dt.Rows(0)("lanMask").ToString).AppendLine()
            End If

            If Not String.IsNullOrEmpty(dt.Rows(0)("lanGW").ToString) Then
                conteudo.AppendFormat("    <lanGW>{0}</lanGW>", dt.Rows(0)("lanGW").ToString).AppendLine()
            End If

            If Not String.IsNullOrEmpty(dt.Rows(0)("lanDNS1").ToString) Then
                conteudo.AppendFormat("    <lanDNS1>{0}</lanDNS1>", dt.Rows(0)("lanDNS1").ToString).AppendLine()
            End If

            If Not String.IsNullOrEmpty(dt.Rows(0)("lanDNS2").ToString) Then
                conteudo.AppendFormat("    <lanDNS2>{0}</lanDNS2>", dt.Rows(0)("lanDNS2").ToString).AppendLine()
            End If

            ' A proxy value of "0" is handled like an empty one, so no proxy element is written.
            ' proxy_ip, proxy_porta and proxy_user are checked on their own and can still appear
            ' without it.
            If Not String.IsNullOrEmpty(dt.Rows(0)("proxy").ToString) AndAlso dt.Rows(0)("proxy").ToString <> "0" Then _
                   conteudo.AppendFormat("    <proxy>{0}</proxy>", dt.Rows(0)("proxy").ToString).AppendLine()

            If Not String.IsNullOrEmpty(dt.Rows(0)("proxy_ip").ToString) Then
                conteudo.AppendFormat("    <proxy_ip>{0}</proxy_ip>", dt.Rows(0)("proxy_ip").ToString).AppendLine()
            End If

            If Not String.IsNullOrEmpty(dt.Rows(0)("proxy_porta").ToString) Then
                conteudo.AppendFormat("    <proxy_porta>{0}</proxy_porta>", dt.Rows(0)("proxy_porta").ToString).AppendLine()
            End If

            If Not String.IsNullOrEmpty(dt.Rows(0)("proxy_user").ToString) Then _
                    conteudo.AppendFormat("    <proxy_user>{0}</proxy_user>", dt.Rows(0)("proxy_user").ToString).AppendLine()

            ' Handled the same way as codigo: trimmed, passed through the ComSEG routine, skipped
            ' when the result is empty, and escaped otherwise.
            If Not String.IsNullOrEmpty(ComSEG.CriptografaMisterChef(Trim(dt.Rows(0)("proxy_senha").ToString), False)) Then
                conteudo.AppendFormat("    <proxy_senha>{0}</proxy_senha>", System.Security.SecurityElement.Escape(ComSEG.CriptografaMisterChef(Trim(dt.Rows(0)("proxy_senha").ToString), False))).AppendLine()
            End If

            conteudo.AppendLine("</config>")

            ' WriteAllText replaces any earlier file completely, so no element from a previous run
            ' survives a successful one.
            IO.File.WriteAllText("C:\Ms\Misterchefnet\SAT\ConfiguracaoRede.xml", conteudo.ToString)
        Catch ex As Exception
            Modulo.cErro.GravaLogErro(ex, Me, "", True)
            ' After this delete, btnConfigurar_Click still calls ConfiguracaoInterfaceRede, whose
            ' file read then fails and is logged there.
            If IO.File.Exists("C:\Ms\Misterchefnet\SAT\ConfiguracaoRede.xml") Then IO.File.Delete("C:\Ms\Misterchefnet\SAT\ConfiguracaoRede.xml")
        End Try
    End Sub
    ''' <summary>
    ''' Runs the checks in a fixed order and stops at the first failure, showing one message and
    ''' moving focus: store CNPJ present, code filled, confirmation filled, trimmed code at least 8
    ''' characters, then code equal to confirmation. Returns True only when all of them pass.
    ''' </summary>
    Private Function validarCodigoAtivacao() As Boolean

        If String.IsNullOrEmpty(txtCNPJLoja.Text) Then
            MessageBox.Show("CNPJ da loja não está cadastrado." & vbNewLine & _
                            "Ajuste o cadastro de lojas para continuar.", ClassesMisterChefNet.Configuracoes.Config.paf_nome, MessageBoxButtons.OK, MessageBoxIcon.Information)
            txtCodigoAtivacao_AtivarSAT.Focus()
            Return False
        ElseIf txtCodigoAtivacao_AtivarSAT.Text = "" Then
            MessageBox.Show("O campo Código de Ativação é obrigatório.", ClassesMisterChefNet.Configuracoes.Config.paf_nome, MessageBoxButtons.OK, MessageBoxIcon.Information)
            txtCodigoAtivacao_AtivarSAT.Text = ""
            txtConfirmacaoCodigoAtivacao_AtivarSAT.Text = ""
            txtCodigoAtivacao_AtivarSAT.Focus()
            Return False
        ElseIf txtConfirmacaoCodigoAtivacao_AtivarSAT.Text = "" Then
            MessageBox.Show("O campo Confirmação do Código de Ativação é obrigatório.", ClassesMisterChefNet.Configuracoes.Config.paf_nome, MessageBoxButtons.OK, MessageBoxIcon.Information)
            txtConfirmacaoCodigoAtivacao_AtivarSAT.Text = ""
            txtConfirmacaoCodigoAtivacao_AtivarSAT.Text = ""
            txtConfirmacaoCodigoAtivacao_AtivarSAT.Focus()
            Return False
        ElseIf txtCodigoAtivacao_AtivarSAT.Text.Trim.Length < 8 Then
            MessageBox.Show("O código de ativação deve possuir entre 8 e 32 caracteres.", ClassesMisterChefNet.Configuracoes.Config.paf_nome, MessageBoxButtons.OK, MessageBoxIcon.Information)
            txtCodigoAtivacao_AtivarSAT.Focus()
            Return False
        ElseIf txtCodigoAtivacao_AtivarSAT.Text <> txtConfirmacaoCodigoAtivacao_AtivarSAT.Text Then
            MessageBox.Show("Códigos de ativação devem ser iguais.", ClassesMisterChefNet.Configuracoes.Config.paf_nome, MessageBoxButtons.OK, MessageBoxIcon.Information)
            txtCodigoAtivacao_AtivarSAT.Text = ""
            txtConfirmacaoCodigoAtivacao_AtivarSAT.Text = ""
            txtCodigoAtivacao_AtivarSAT.Focus()
            Return False
        Else
            Return True
        End If
    End Function
    ''' <summary>
    ''' Opens the proxy settings form modally; this handler waits until that form closes.
    ''' </summary>
    Private Sub btnConfigurarProxy_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles btnConfigurarProxy.Click
        Dim f As New FRM_Configuracoes_SAT_Proxy
        f.ShowDialog()
    End Sub

#End Region

#Region "Botões"

    Private Sub btnOK_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles btnOK.Click
        ' Ativacao and AssociacaoAssinatura run only when validation passes, and always in this
        ' order.
        If validarCodigoAtivacao() Then
            Ativacao()
            AssociacaoAssinatura()
        End If

    End Sub
    Private Sub btnSelecionarImagem_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles btnSelecionarImagem.Click

        Dim open As New OpenFileDialog()
        ' Each entry allows a single extension, so the user picks a file type before files of that
        ' type are listed.
        open.Filter = "Arquivos BMP (*.bmp)|*.bmp|Arquivos JPEG (*.jpeg)|*.jpeg|Arquivos JPG (*.jpg)|*.jpg|Arquivos PNG (*.png)|*.png"
        If open.ShowDialog() = Windows.Forms.DialogResult.OK Then

            Dim x As Image
            ' The image is copied into memory, so the source file is not kept locked by the
            ' picture box.
            Using origem As Image = Image.FromFile(open.FileName)
                x = New Bitmap(origem)
            End Using
            ' The old image is disposed only after the new one is assigned, so the picture box
            ' never shows a disposed image.
            Dim anterior As Image = pbLogomarca.Image
            pbLogomarca.Image = x
            If anterior IsNot Nothing Then anterior.Dispose()
            ' The logo keeps its original file name inside the fixed logo folder, which is created
            ' on first use.
            pathLogo = "C:\Ms\Misterchefnet\SAT\Logotipo\" & open.SafeFileName

            If (Not System.IO.Directory.Exists(System.IO.Path.GetDirectoryName(pathLogo))) Then
                System.IO.Directory.CreateDirectory(System.IO.Path.GetDirectoryName(pathLogo))
            End If

            ' File.Copy throws when the source and target are the same file, so the copy is
            ' skipped when the chosen file already sits in the logo folder. pathLogo is set either
            ' way.
            If Not String.Equals(System.IO.Path.GetFullPath(open.FileName), pathLogo, StringComparison.OrdinalIgnoreCase) Then
                System.IO.File.Copy(open.FileName, pathLogo, True)
            End If

        End If
    End Sub

#End Region

#Region "ComboBoxes"

    ''' <summary>
    ''' Index 0 clears and disables the wireless name and the security choice. Resetting cbSeguranca
    ''' to index 0 also fires its handler when the index actually changes, which clears and disables
    ''' the password too.
    ''' </summary>
    Private Sub cbTipoDeInterfaceDeRede_SelectedIndexChanged(ByVal sender As Object, ByVal e As System.EventArgs) Handles cbTipoDeInterfaceDeRede.SelectedIndexChanged

        If cbTipoDeInterfaceDeRede.SelectedIndex = 0 Then
            txtNomeDaRedeSemFio.Text = ""
            cbSeguranca.SelectedIndex = 0
            txtNomeDaRedeSemFio.Enabled = False
            cbSeguranca.Enabled = False
        Else
            txtNomeDaRedeSemFio.Enabled = True
            cbSeguranca.Enabled = True
        End If

    End Sub
    ''' <summary>
    ''' Index 0 empties and locks the password. Any other index only enables it and keeps its
    ''' current text.
    ''' </summary>
    Private Sub cbSeguranca_SelectedIndexChanged(ByVal sender As Object, ByVal e As System.EventArgs) Handles cbSeguranca.SelectedIndexChanged
        If cbSeguranca.SelectedIndex = 0 Then
            txtSenha.Text = ""
            txtSenha.Enabled = False

        Else
            txtSenha.Enabled = True

        End If
    End Sub
    ''' <summary>
    ''' Index 0 clears and disables all five address fields. Other indices enable them again but do
    ''' not restore earlier values.
    ''' </summary>
    Private Sub cbTipoDaLan_SelectedIndexChanged(ByVal sender As Object, ByVal e As System.EventArgs) Handles cbTipoDaLan.SelectedIndexChanged
        If cbTipoDaLan.SelectedIndex = 0 Then
            txtIP.Text = ""
            txtMascara.Text = ""
            txtGateway.Text = ""
            txtDNS1.Text = ""
            txtDNS2.Text = ""
            txtIP.Enabled = False
            txtMascara.Enabled = False
            txtGateway.Enabled = False
            txtDNS1.Enabled = False
            txtDNS2.Enabled = False
        Else
            txtIP.Enabled = True
            txtMascara.Enabled = True
            txtGateway.Enabled = True
            txtDNS1.Enabled = True
            txtDNS2.Enabled = True

        End If
    End Sub

#End Region

#Region "Menu"

    Private Sub btnMenuGravar_ItemClick(ByVal sender As System.Object, ByVal e As DevExpress.XtraBars.ItemClickEventArgs) Handles btnMenuGravar.ItemClick
        ' Saving is delegated entirely to GravarConfiguracoesSat.
        GravarConfiguracoesSat()
    End Sub
    Private Sub btnFim_ItemClick(ByVal sender As System.Object, ByVal e As DevExpress.XtraBars.ItemClickEventArgs) Handles btnFim.ItemClick
        Me.Close()
    End Sub

#End Region

    Private Sub btnTrocar_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles btnTrocar.Click
        TrocarCodigoAtivacao()
    End Sub
    Private Sub btnConfigurar_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles btnConfigurar.Click
        ' Network setup continues only when GravarConfiguracaoRede returns True. The XML must be
        ' generated before ConfiguracaoInterfaceRede reads it.
        If GravarConfiguracaoRede() Then
            GerarXMLConfiguracaoRede()
            ConfiguracaoInterfaceRede()
        End If
    End Sub

#Region "Configurações de Porta Serial"

    ''' <summary>
    ''' Writes the chosen serial port into the driver file of the selected model, preferring the
    ''' SysWOW64 location over System32. Nothing here catches errors, so a missing file or table
    ''' raises to the caller. Models other than the two cases are left untouched.
    ''' </summary>
    Private Sub GravarPortaSerialSat()
        Dim ds As New DataSet("New DataSet")

        Dim dirFile As String = ""

        Select Case CType(cbModeloSat.SelectedItem, ElroTor.ModeloSat).CodigoModelo
            Case ElroTor.Enumerator.ModeloSatEnum.BemaSat
                If (File.Exists("C:\Windows\SysWOW64\Config\bemasat.xml")) Then
                    dirFile = "C:\Windows\SysWOW64\Config\bemasat.xml"
                Else
                    If (File.Exists("C:\Windows\System32\Config\bemasat.xml")) Then
                        dirFile = "C:\Windows\System32\Config\bemasat.xml"
                    End If
                End If

                ' The XML is loaded as a DataSet so that port_name in the first row of the serial
                ' table can be replaced and the whole document written back.
                ds.ReadXml(dirFile)
                ds.Tables("serial").Rows(0)("port_name") = cbPortaSerialSat.Text()
                ds.WriteXml(dirFile)

            Case ElroTor.Enumerator.ModeloSatEnum.GertecSat
                If (File.Exists("C:\Windows\SysWOW64\GERSAT.conf")) Then
                    dirFile = "C:\Windows\SysWOW64\GERSAT.conf"
                Else
                    If (File.Exists("C:\Windows\System32\GERSAT.conf")) Then
                        dirFile = "C:\Windows\System32\GERSAT.conf"
                    End If
                End If

                ' This driver file holds only the port name, so the whole file is overwritten with
                ' the combo text.
                File.WriteAllText(dirFile, cbPortaSerialSat.Text())

        End Select
    End Sub
    ''' <summary>
    ''' Mirrors GravarPortaSerialSat: it locates the same file and shows the stored port in the
    ''' combo. For any other model the combo text is set to empty.
    ''' </summary>
    Private Sub LerPortaSerialSat()
        Dim ds As New DataSet("New DataSet")

        Dim configSerial As String = ""
        Dim dirFile As String = ""

        Select Case CType(cbModeloSat.SelectedItem, ElroTor.ModeloSat).CodigoModelo
            Case ElroTor.Enumerator.ModeloSatEnum.BemaSat
                If (File.Exists("C:\Windows\SysWOW64\Config\bemasat.xml")) Then
                    dirFile = "C:\Windows\SysWOW64\Config\bemasat.xml"
                Else
                    If (File.Exists("C:\Windows\System32\Config\bemasat.xml")) Then
                        dirFile = "C:\Windows\System32\Config\bemasat.xml"
                    End If
                End If

                ds.ReadXml(dirFile)
                ' Backslashes and dots are stripped, so a stored value of \\.\COM3 becomes .COM3
                ' after the first Replace and COM3 after the second.
                configSerial = ds.Tables("serial").Rows(0)("port_name").ToString.Replace("\", "").Replace(".", "")

            Case ElroTor.Enumerator.ModeloSatEnum.GertecSat
                If (File.Exists("C:\Windows\SysWOW64\GERSAT.conf")) Then
                    dirFile = "C:\Windows\SysWOW64\GERSAT.conf"
                Else
                    If (File.Exists("C:\Windows\System32\GERSAT.conf")) Then
                        dirFile = "C:\Windows\System32\GERSAT.conf"
                    End If
                End If

                ' The whole file content becomes the combo text, including any trailing line break
                ' it holds.
                configSerial = File.ReadAllText(dirFile).ToString

            Case Else
                configSerial = ""
        End Select


        cbPortaSerialSat.Text = configSerial
    End Sub

#End Region

#Region "Menu SAT"

    ''' <summary>
    ''' Each SAT menu handler below follows this pattern: the _menuSAT helper builds the message,
    ''' which is shown owned by this form. Any exception has its message shown and is logged through
    ''' the same helper.
    ''' </summary>
    Private Sub btnMenuSAT_ConsultarSAT_ItemClick(ByVal sender As Object, ByVal e As DevExpress.XtraBars.ItemClickEventArgs) Handles btnMenuSAT_ConsultarSAT.ItemClick
        Try

            Dim mensagem As String = _menuSAT.ConsultarSat

            MessageBox.Show(Me, mensagem, ClassesMisterChefNet.Configuracoes.Config.ConfiguracoesSat.NomeAplicacao, MessageBoxButtons.OK, MessageBoxIcon.Information)


        Catch ex As Exception
            MessageBox.Show(ex.Message, ClassesMisterChefNet.Configuracoes.Config.ConfiguracoesSat.NomeAplicacao, MessageBoxButtons.OK, MessageBoxIcon.Error)
            _menuSAT.GravarLog(ex)
        End Try
    End Sub
    Private Sub btnMenuSAT_TesteFimAFim_ItemClick(ByVal sender As Object, ByVal e As DevExpress.XtraBars.ItemClickEventArgs) Handles btnMenuSAT_TesteFimAFim.ItemClick
        Try

            Dim mensagem As String = _menuSAT.TesteFimAFim

            MessageBox.Show(Me, mensagem, ClassesMisterChefNet.Configuracoes.Config.ConfiguracoesSat.NomeAplicacao, MessageBoxButtons.OK, MessageBoxIcon.Information)


        Catch ex As Exception
            MessageBox.Show(ex.Message, ClassesMisterChefNet.Configuracoes.Config.ConfiguracoesSat.NomeAplicacao, MessageBoxButtons.OK, MessageBoxIcon.Error)
            _menuSAT.GravarLog(ex)
        End Try
    End Sub
    Private Sub btnMenuSAT_ConsultarStatusOperacional_ItemClick(ByVal sender As Object, ByVal e As DevExpress.XtraBars.ItemClickEventArgs) Handles btnMenuSAT_ConsultarStatusOperacional.ItemClick
        Try

            Dim retorno As ElroTor.RetornoConsultaStatusOperacional = Nothing

            ' retorno is handed to ConsultarStatusOperacional and later to
            ' GravarConsultaStatusOperacional. The save step runs only when the user answers Yes
            ' to the status message.
            Dim mensagem As String = _menuSAT.ConsultarStatusOperacional(retorno)

            If (MessageBox.Show(Me, mensagem, ClassesMisterChefNet.Configuracoes.Config.ConfiguracoesSat.NomeAplicacao, MessageBoxButtons.YesNo, MessageBoxIcon.Information) = Windows.Forms.DialogResult.Yes) Then

                Dim arquivo As String = _menuSAT.GravarConsultaStatusOperacional(retorno)

                ' An empty path from the save step is reported as a failure. Otherwise the user
                ' may open the saved file, which Process.Start hands to the program associated
                ' with its type.
                If (Not String.IsNullOrEmpty(arquivo)) Then

                    If (MessageBox.Show("Arquivo salvo em:" & Environment.NewLine & arquivo & Environment.NewLine & "Deseja abrir o arquivo?", ClassesMisterChefNet.Configuracoes.Config.ConfiguracoesSat.NomeAplicacao, MessageBoxButtons.YesNo, MessageBoxIcon.Information) = Windows.Forms.DialogResult.Yes) Then

                        System.Diagnostics.Process.Start(arquivo)

                    End If

                Else
                    MessageBox.Show("Erro ao salvar arquivo de consulta completo.", ClassesMisterChefNet.Configuracoes.Config.ConfiguracoesSat.NomeAplicacao, MessageBoxButtons.OK, MessageBoxIcon.Error)
                End If

            End If


        Catch ex As Exception
            MessageBox.Show(ex.Message, ClassesMisterChefNet.Configuracoes.Config.ConfiguracoesSat.NomeAplicacao, MessageBoxButtons.OK, MessageBoxIcon.Error)
            _menuSAT.GravarLog(ex)
        End Try
    End Sub
    Private Sub btnMenuSAT_AtualizarSoftwareBasico_ItemClick(ByVal sender As Object, ByVal e As DevExpress.XtraBars.ItemClickEventArgs) Handles btnMenuSAT_AtualizarSoftwareBasico.ItemClick
        Try

            ' The update itself runs inside the helper; this handler only shows the message it
            ' returns.
            Dim mensagem As String = _menuSAT.AtualizarSoftwareBasico

            MessageBox.Show(Me, mensagem, ClassesMisterChefNet.Configuracoes.Config.ConfiguracoesSat.NomeAplicacao, MessageBoxButtons.OK, MessageBoxIcon.Information)


        Catch ex As Exception
            MessageBox.Show(ex.Message, ClassesMisterChefNet.Configuracoes.Config.ConfiguracoesSat.NomeAplicacao, MessageBoxButtons.OK, MessageBoxIcon.Error)
            _menuSAT.GravarLog(ex)
        End Try
    End Sub
    Private Sub btnMenuSAT_ExtrairLogs_ItemClick(ByVal sender As Object, ByVal e As DevExpress.XtraBars.ItemClickEventArgs) Handles btnMenuSAT_ExtrairLogs.ItemClick
        Try

            Dim pathCertificado As String = ""
            ' pathCertificado is handed to ExtrairLogs. When it holds a path afterwards, the
            ' dialog adds a question and switches to Yes/No buttons.
            Dim mensagem As String = _menuSAT.ExtrairLogs(pathCertificado)

            Dim mensagemFinal As String = mensagem
            Dim botoes As MessageBoxButtons = MessageBoxButtons.OK

            If (Not String.IsNullOrEmpty(pathCertificado)) Then
                mensagemFinal &= vbNewLine & "Deseja abrir o arquivo?"
                botoes = MessageBoxButtons.YesNo
            End If

            ' An OK-only dialog can never return Yes, so Process.Start is reached only when a path
            ' came back.
            If (MessageBox.Show(Me, mensagemFinal, ClassesMisterChefNet.Configuracoes.Config.ConfiguracoesSat.NomeAplicacao, botoes, MessageBoxIcon.Information) = Windows.Forms.DialogResult.Yes) Then
                System.Diagnostics.Process.Start(pathCertificado)
            End If

        Catch ex As Exception
            MessageBox.Show(ex.Message, ClassesMisterChefNet.Configuracoes.Config.ConfiguracoesSat.NomeAplicacao, MessageBoxButtons.OK, MessageBoxIcon.Error)
            _menuSAT.GravarLog(ex)
        End Try
    End Sub
    Private Sub btnMenuSAT_BloquearSAT_ItemClick(ByVal sender As Object, ByVal e As DevExpress.XtraBars.ItemClickEventArgs) Handles btnMenuSAT_BloquearSAT.ItemClick
        Try

            ' Locking and unlocking differ only in the helper method they call; both show its
            ' message as it comes back.
            Dim mensagem As String = _menuSAT.BloquearSat()

            MessageBox.Show(Me, mensagem, ClassesMisterChefNet.Configuracoes.Config.ConfiguracoesSat.NomeAplicacao, MessageBoxButtons.OK, MessageBoxIcon.Information)


        Catch ex As Exception
            MessageBox.Show(ex.Message, ClassesMisterChefNet.Configuracoes.Config.ConfiguracoesSat.NomeAplicacao, MessageBoxButtons.OK, MessageBoxIcon.Error)
            _menuSAT.GravarLog(ex)
        End Try
    End Sub
    Private Sub btnMenuSAT_DesbloquearSAT_ItemClick(ByVal sender As Object, ByVal e As DevExpress.XtraBars.ItemClickEventArgs) Handles btnMenuSAT_DesbloquearSAT.ItemClick
        Try

            Dim mensagem As String = _menuSAT.DesbloquearSat()

            MessageBox.Show(Me, mensagem, ClassesMisterChefNet.Configuracoes.Config.ConfiguracoesSat.NomeAplicacao, MessageBoxButtons.OK, MessageBoxIcon.Information)


        Catch ex As Exception
            MessageBox.Show(ex.Message, ClassesMisterChefNet.Configuracoes.Config.ConfiguracoesSat.NomeAplicacao, MessageBoxButtons.OK, MessageBoxIcon.Error)
            _menuSAT.GravarLog(ex)
        End Try
    End Sub

#End Region

    Private Sub cbModeloSat_SelectedIndexChanged(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles cbModeloSat.SelectedIndexChanged
        ' The DLL name box follows the selected model, whose item must be a ModeloSat for the cast
        ' to succeed.
        txtNomeDLL.Text = CType(cbModeloSat.SelectedItem, ElroTor.ModeloSat).NomeDLL

    End Sub

    Private Sub chkAmbienteHomologacao_CheckedChanged(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles chkAmbienteHomologacao.CheckedChanged
        ' The four homologation controls are enabled and disabled together with the check box, and
        ' their contents are kept while disabled.
        lblAssinaturaDigitalHomologacao.Enabled = chkAmbienteHomologacao.Checked
        txtAssinaturaDigitalHomologacao.Enabled = chkAmbienteHomologacao.Checked
        lblCnpjEmpresaDesenvolvedoraHomologacao.Enabled = chkAmbienteHomologacao.Checked
        txtCnpjEmpresaDesenvolvedoraHomologacao.Enabled = chkAmbienteHomologacao.Checked
    End Sub


End Class
