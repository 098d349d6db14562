' Loads, validates and saves the SAT settings shown on this form, and drives activation, signature
' association and activation-code changes through the device object. On load, the model list and
' COM ports are filled first, then the stored settings are copied from Config.ConfiguracoesSat
' into the controls, and last _menuSAT and _sat are built, _sat from the loaded model's DLL name.
' Saving validates the IP fields and the activation code, runs a stored procedure, then writes the
' logo bytes and the model's DLL name on a direct connection, and reruns the load handler so the
' controls and _sat reflect what was stored. Device calls take the current code from
' txtCodigoAtivacao_AtivarSAT, and gravarCodigoAtivacao persists whatever that box holds while
' keeping Config and the other code boxes in step.
Imports System.IO
Imports ElroTor
Imports ElroTor.Exceptions
Imports ElroTor.MenuSat
Imports ClassesMisterChefNet
Imports ClassesMisterChefNet.Configuracoes
Imports ClassesMisterChefNet.BancoDados
Imports ClassesMisterChefNet.BancoDados.Util
Imports Util
Imports Controles

Partial Public Class FRM_Configuracoes_SAT
    Inherits Form

    ''' <summary>
    ''' Also called directly by GravarConfiguracoesSat after a successful save, so each step here
    ''' must be repeatable.
    ''' </summary>
    Private Sub FRM_Configuracoes_SAT_Load(ByVal sender As Object, ByVal e As EventArgs) Handles MyBase.Load
        ' Combos are filled before the settings are read, so the model text assigned in
        ' CarregarConfiguracoesSat refers to an item already in the list.
        CarregarCombos()
        CarregarConfiguracoesSat()
        ' Both objects are built after CarregarConfiguracoesSat, so they use the settings just
        ' loaded; rerunning the load after a save rebuilds _sat with the newly stored DLL name.
        _menuSAT = New ElroTor.MenuSat.MenuSat(Config.ConfiguracoesSat)
        _sat = New SatGenerico(Config.ConfiguracoesSat.Modelo.NomeDLL)
    End Sub

    ''' <summary>
    ''' Carrega as Configurações do SAT
    ''' </summary>
    Private Sub CarregarConfiguracoesSat()

        Try
            ' Fills Config.ConfiguracoesSat from the local database, passing the cashier printer
            ' model read from the ini file; every assignment below reads from that object.
            ComCLS.LerConfiguracoesSat(Config.ConexaoDadosLocal, Config.LeDadoArquivoIni("IMPRESSORA CAIXA", "Modelo", "MECAF 402", "C:\ms\misterchefnet\misterchefnet.ini"))


            cbModeloSat.Text = Config.ConfiguracoesSat.Modelo.Modelo
            ' When no logo bytes are stored, pbLogomarca keeps whatever picture it already had,
            ' which matters when the load reruns after a save.
            If Config.ConfiguracoesSat.ImagemLogomarca IsNot Nothing Then
                ' The MemoryStream is deliberately left open, because Image.FromStream needs its
                ' stream to stay alive for as long as the image is used.
                Dim ms As New MemoryStream(Config.ConfiguracoesSat.ImagemLogomarca)
                Dim returnImage As Image = Image.FromStream(ms)
                pbLogomarca.Image = returnImage

            End If


            chkExibirLogomarca.Checked = Config.ConfiguracoesSat.ExibeLogomarca
            txtCaminhoBackupExtratos.Text = Config.ConfiguracoesSat.CaminhoBackupExtratos
            chkApresentarTextoLeiOlhoNoImposto.Checked = Config.ConfiguracoesSat.ApresentarTextoLeiOlhoNoImposto
            txtCodigoAtivacao.Text = Config.ConfiguracoesSat.CodigoAtivacao
            chkPerguntarImpressoReduzido.Checked = Config.ConfiguracoesSat.PerguntarImpressoReduzido
            txtCaminhoRetorno.Text = Config.ConfiguracoesSat.CaminhoRetorno

            ' The same activation code is mirrored into the boxes on each tab, here and for the
            ' network and code-change tabs below.
            txtCodigoAtivacao_AtivarSAT.Text = Config.ConfiguracoesSat.CodigoAtivacao
            txtAssinaturaDigitalCNPJs.Text = Config.ConfiguracoesSat.AssinaturaDigitalCnpj
            txtCNPJLoja.Text = Config.ConfiguracoesSat.EmitenteCNPJ

            txtCodigoAtivacao_InterfaceDeRede.Text = Config.ConfiguracoesSat.CodigoAtivacao
            cbTipoDeInterfaceDeRede.Text = Config.ConfiguracoesSat.TipoInterfaceRede
            txtNomeDaRedeSemFio.Text = Config.ConfiguracoesSat.NomeRedeSemFio
            cbSeguranca.Text = Config.ConfiguracoesSat.Seguranca
            txtSenha.Text = Config.ConfiguracoesSat.Senha
            cbTipoDaLan.Text = Config.ConfiguracoesSat.TipoLAN
            txtIP.Text = Config.ConfiguracoesSat.IP
            txtMascara.Text = Config.ConfiguracoesSat.Mascara
            txtGateway.Text = Config.ConfiguracoesSat.Gateway
            txtDNS1.Text = Config.ConfiguracoesSat.Dns1
            txtDNS2.Text = Config.ConfiguracoesSat.Dns2


            ' Only the Homologacao value checks the box; any other ambiente value leaves it
            ' unchecked.
            chkAmbienteHomologacao.Checked = (Config.ConfiguracoesSat.Ambiente = TipoAmbienteEnum.Homologacao)
            txtAssinaturaDigitalHomologacao.Text = Config.ConfiguracoesSat.AssinaturaDigitalCnpjHomologacao
            txtCnpjEmpresaDesenvolvedoraHomologacao.Text = Config.ConfiguracoesSat.CnpjEmpresaDesenvolvedoraHomologacao
            txtVersaoLayout.Text = Config.ConfiguracoesSat.VersaoLayout

            ' Assigning Checked its current value does not raise CheckedChanged, so the handler is
            ' called directly to apply its effects for the loaded value.
            chkAmbienteHomologacao_CheckedChanged(Nothing, Nothing)

            txtCodigoAtivacao_TrocarCodigoAtivacao.Text = Config.ConfiguracoesSat.CodigoAtivacao

        Catch ex As Exception
            ' Any failure is logged; controls filled before the failing line keep their new
            ' values.
            cErro.GravaLogErro(ex, Me, "", True)
        End Try
    End Sub

    Private Sub CarregarCombos()
        Try

            cbModeloSat.Items.Clear()

            ' Every row of ModelosSAT becomes one ModeloSat, ordered by CodigoModelo.
            Dim comando = "SELECT * FROM [ModelosSAT] ORDER BY [CodigoModelo]"
            Dim dt = ComCLS.GetDataTable(Config.ConexaoDadosLocal, comando, True)

            Dim l = New List(Of ModeloSat)

            For Each dr As DataRow In dt.Rows

                Dim m As New ModeloSat
                m.CodigoModelo = ComCLS.C_intCampo(dr("CodigoModelo").ToString())
                m.Modelo = dr("Modelo").ToString()
                m.NomeDLL = dr("NomeDLL").ToString()
                m.ArquivoConfig = dr("ArquivoConfig").ToString()
                l.Add(m)
            Next

            For Each objModelo As ModeloSat In l
                ' ModeloSat objects, not strings, are added so that GravarConfiguracoesSat can
                ' cast SelectedItem back to ModeloSat.
                cbModeloSat.Items.Add(objModelo)
            Next

            cbPortaSerialSat.Items.Clear()
            ' Offers a fixed list from COM1 through COM35.
            For i As Integer = 1 To 35
                cbPortaSerialSat.Items.Add("COM" & i.ToString)
            Next

        Catch ex As Exception
            cErro.GravaLogErro(ex, Me, "", False)
        End Try
    End Sub


    ''' <summary>
    ''' Valida os IPs informados na tela de configuração do SAT
    ''' </summary>
    Private Function ValidarIP() As Boolean

        ' With DHCP no address is typed, so all IP checks are skipped and the function returns
        ' True.
        If Not cbTipoDaLan.Text = "DHCP" Then
            'faz a verificacao dos ips somente se nao for DHCP
            Dim ipValido As Boolean
            For Each controle As Control In gbIntefaceRede.Controls
                If controle.IsTypeOf(GetType(TextoNumerico)) Then
                    ' Only TextoNumerico controls in the group whose Tag begins with "IP" are
                    ' checked; the Tag must not be Nothing, since ToString is called on it.
                    If Not controle.Tag.ToString.StartsWith("IP") Then Continue For
                    ' Blank IP fields are accepted; only filled ones must match ValidarMascara.
                    If Not CType(controle, TextoNumerico).Text = "" Then
                        ipValido = ValidarMascara(controle.Text)
                        If ipValido = False Then
                            controle.Focus()
                            ' The field name in the message is the part of the Tag after the first
                            ' dash, e.g. a Tag of "IP-Gateway" gives "Gateway".
                            MessageBox.Show(Me, "O campo " & controle.Tag.ToString.Split("-"c)(1) & " está com formato de IP inválido.", Config.paf_nome, MessageBoxButtons.OK, MessageBoxIcon.Information)
                            ' Stops at the first invalid field, leaving focus on it.
                            Return False
                        End If
                    End If
                End If
            Next
        End If

        Return True
    End Function

    ''' <summary>
    ''' Grava as configurações informadas
    ''' </summary>
    Private Sub GravarConfiguracoesSat()
        Try

            ' Validation runs first, in order: IP fields, an empty code, then code length; any
            ' failure returns before anything is written.
            If Not ValidarIP() Then Exit Sub

            If txtCodigoAtivacao.Text = "" Then
                MessageBox.Show(Me, "O campo Código de Ativação é obrigatório.", Config.paf_nome, MessageBoxButtons.OK, MessageBoxIcon.Information)
                txtCodigoAtivacao.Focus()
                Exit Sub
            End If

            ' Only the minimum is enforced, after trimming: " 1234567 " trims to 7 characters and
            ' is rejected.
            If txtCodigoAtivacao.Text.Trim().Length < 8 Then
                MessageBox.Show(Me, "O código de ativação deve possuir entre 8 e 32 caracteres.", Config.paf_nome, MessageBoxButtons.OK, MessageBoxIcon.Information)
                txtCodigoAtivacao.Focus()
                Exit Sub
            End If

            ' Converted up front; Nothing when no picture is loaded, which later skips the logo
            ' update.
            Dim imagem As Byte() = imageToByteArray(pbLogomarca.Image)

            ' The thirteen values are passed positionally to ConfiguracoesSat_Gravar, so their
            ' order must match the procedure's parameters. The code is trimmed and encrypted. The
            ' CNPJ loses dots, dashes and slashes, e.g. "00.000.000/0000-00" becomes 14 digits.
            ' With no model selected, the cast yields Nothing and reading CodigoModelo throws,
            ' which the catch below logs.
            Dim cmd As String = String.Format("Execute ConfiguracoesSat_Gravar {0}, {1}, {2}, {3}, {4}, {5}, {6}, {7}, {8}, {9}, {10}, {11}, {12} ",
                                                  Numero.banco(CStr(CType(cbModeloSat.SelectedItem, ModeloSat).CodigoModelo), False),
                                                  Texto.banco(cbModeloSat.Text, 3, False),
                                                  Booleano.banco(chkExibirLogomarca.Checked),
                                                  Texto.banco(txtCaminhoBackupExtratos.Text, 3, False),
                                                  Booleano.banco(chkApresentarTextoLeiOlhoNoImposto.Checked),
                                                  Texto.banco(ComSEG.CriptografaMisterChef(Trim(txtCodigoAtivacao.Text), True), 3, False),
                                                  Booleano.banco(chkPerguntarImpressoReduzido.Checked),
                                                  Texto.banco(txtCaminhoRetorno.Text, 3, False),
                                                  Booleano.banco(chkAmbienteHomologacao.Checked),
                                                  Texto.banco(txtCnpjEmpresaDesenvolvedoraHomologacao.Text.Replace(".", "").Replace("-", "").Replace("/", ""), 3, False),
                                                  Texto.banco(txtAssinaturaDigitalHomologacao.Text, 3, False),
                                                  Texto.banco(txtVersaoLayout.Text, 3, False),
                                                  Texto.banco(pathLogo, 3, False))


            ' The logo and the DLL name are written only after the procedure reports success;
            ' otherwise only the error message is shown.
            If DBUtil.QueryExecuteBD(Config.ConexaoDadosLocal, cmd, False, True, False) Then
                Using Conn As New SqlClient.SqlConnection(Config.ConexaoDadosLocal)
                    Conn.Open()

                    If Not IsNothing(imagem) Then
                        ' This UPDATE has no WHERE clause, so it sets the logo on every row of
                        ' ConfiguracoesSat; when imagem is Nothing the stored logo is left as it
                        ' was.
                        Using cmd2 As New SqlClient.SqlCommand("UPDATE [ConfiguracoesSat] SET [ImagemLogomarca] = @imagem", Conn)
                            cmd2.Parameters.AddWithValue("@imagem", imagem)
                            cmd2.ExecuteNonQuery()
                        End Using
                    End If


                    ' objModelo is the same instance held by the combo, so its NomeDLL changes in
                    ' memory as well as in the table.
                    Dim objModelo = CType(cbModeloSat.SelectedItem, ModeloSat)
                    objModelo.NomeDLL = txtNomeDLL.Text

                    ' Named parameters make the order of the AddWithValue calls irrelevant.
                    Using cmd3 As New SqlClient.SqlCommand("UPDATE [ModelosSAT] SET [NomeDLL] = @NomeDLL WHERE [CodigoModelo] = @Id", Conn)
                        cmd3.Parameters.AddWithValue("@Id", CType(cbModeloSat.SelectedItem, ModeloSat).CodigoModelo)
                        cmd3.Parameters.AddWithValue("@NomeDLL", objModelo.NomeDLL)
                        cmd3.ExecuteNonQuery()
                    End Using
                End Using


                ' Rerunning the load handler refreshes both lists and all fields from the database
                ' and rebuilds _menuSAT and _sat.
                FRM_Configuracoes_SAT_Load(Nothing, Nothing)
                MessageBox.Show(Me, "Configurações alteradas com sucesso!", Config.paf_nome, MessageBoxButtons.OK, MessageBoxIcon.Information)
            Else
                MessageBox.Show(Me, "Erro ao gravar Configurações SAT!", Config.paf_nome, MessageBoxButtons.OK, MessageBoxIcon.Error)
            End If

        Catch ex As Exception
            cErro.GravaLogErro(ex, Me, "", True)
        End Try
    End Sub

    ''' <summary>
    ''' Returns True when ConfiguracoesSatRede_Gravar succeeds and False after showing an error when
    ''' it does not; if an exception is logged, the function ends without a Return and yields the
    ''' Boolean default False. The wireless password is encrypted but, unlike the activation code,
    ''' not trimmed.
    ''' </summary>
    Private Function GravarConfiguracaoRede() As Boolean
        Try

            Dim cmd As String = String.Format("Execute ConfiguracoesSatRede_Gravar {0}, {1}, {2}, {3}, {4}, {5}, {6}, {7}, {8}, {9}",
                                    Texto.banco(cbTipoDeInterfaceDeRede.Text, 3, False),
                                    Texto.banco(txtNomeDaRedeSemFio.Text, 3, False),
                                    Texto.banco(cbSeguranca.Text, 3, False),
                                    Texto.banco(ComSEG.CriptografaMisterChef(txtSenha.Text, True), 3, False),
                                    Texto.banco(cbTipoDaLan.Text, 3, False),
                                    Texto.banco(txtIP.Text, 3, False),
                                    Texto.banco(txtMascara.Text, 3, False),
                                    Texto.banco(txtGateway.Text, 3, False),
                                    Texto.banco(txtDNS1.Text, 3, False),
                                    Texto.banco(txtDNS2.Text, 3, False))


            If Not DBUtil.QueryExecuteBD(Config.ConexaoDadosLocal, cmd, False, True, False) Then
                MessageBox.Show("Erro ao gravar Configurações de Rede do SAT!", Config.paf_nome, MessageBoxButtons.OK, MessageBoxIcon.Error)
                Return False
            End If

            Return True

        Catch ex As Exception
            cErro.GravaLogErro(ex, Me, "", True)
        End Try

    End Function

    ''' <summary>
    ''' Always encodes as GIF, whatever the source format; returns Nothing for no image so callers
    ''' can skip the write.
    ''' </summary>
    Public Function imageToByteArray(ByVal Imagem As Image) As Byte()
        Dim mstream As New System.IO.MemoryStream()
        If Not IsNothing(Imagem) Then
            Imagem.Save(mstream, System.Drawing.Imaging.ImageFormat.Gif)
            Return mstream.ToArray()
        End If
        Return Nothing

    End Function


    ''' <summary>
    ''' Verifica se o IP esta no formato correto
    ''' </summary>
    Private Function ValidarMascara(ByVal ipValue As String) As Boolean
        Dim ip As New System.Text.RegularExpressions.Regex("^(?:(?:25[0-5]|2[0-4][0-9]|[01]?[0-9][0-9]?)\.){3}(?:25[0-5]|2[0-4][0-9]|[01]?[0-9][0-9]?)$")
        Return ip.IsMatch(ipValue)

    End Function



    ''' <summary>
    ''' Reads the code from txtCodigoAtivacao_AtivarSAT, so callers must put the desired code there
    ''' first.
    ''' </summary>
    Private Sub gravarCodigoAtivacao()
        ' The database receives the trimmed, encrypted code.
        Dim cmdCodigoAtivacao As String = String.Format("UPDATE [ConfiguracoesSat] SET [CodigoAtivacao] = {0}",
                                  Texto.banco(ComSEG.CriptografaMisterChef(Trim(txtCodigoAtivacao_AtivarSAT.Text), True), 3, False))

        DBUtil.QueryExecuteBD(Config.ConexaoDadosLocal, cmdCodigoAtivacao, Config.TemWEB, True, False)
        ' Config keeps the untrimmed plain text, which is then mirrored into the two other code
        ' boxes.
        Config.ConfiguracoesSat.CodigoAtivacao = txtCodigoAtivacao_AtivarSAT.Text
        txtCodigoAtivacao_InterfaceDeRede.Text = Config.ConfiguracoesSat.CodigoAtivacao
        txtCodigoAtivacao_TrocarCodigoAtivacao.Text = Config.ConfiguracoesSat.CodigoAtivacao
    End Sub


    Private Sub Ativacao()
        Try

            Dim texto As New System.Text.StringBuilder
            Dim dadosAtivacao As ElroTor.Ativacao = New ElroTor.Ativacao
            dadosAtivacao.CnpjContribuinte = Config.ConfiguracoesSat.EmitenteCNPJ
            dadosAtivacao.CodigoAtivacao = txtCodigoAtivacao_AtivarSAT.Text

            ' The session number comes from Config.ConexaoDados, not the local connection used
            ' elsewhere in this form.
            dadosAtivacao.NumeroSessao = Config.ConfiguracoesSat.ObterNumeroSessao(Config.ConexaoDados)
            dadosAtivacao.UF = 35
            ' SubComando is 1 when rbACSat is checked, 2 when rbICPBrasil is checked, and 3
            ' otherwise.
            dadosAtivacao.SubComando = IIf(rbACSat.Checked, 1, IIf(rbICPBrasil.Checked, 2, 3))
            Dim objAtivacao As ElroTor.Ativacao = dadosAtivacao
            Dim r As RetornoAtivacao

            Try

                r = _sat.AtivarSAT(objAtivacao)

            Catch ex As SatException
                ' A SatException is rewrapped with its full ToString text as the message, so its
                ' details reach the log written by the outer catch; other exceptions go straight
                ' to that catch.
                Throw New Exception(ex.ToString)
            Catch ex As Exception
                Throw ex
            End Try

            texto.AppendLine("Código de Retorno: " & r.CodigoRetorno)
            texto.AppendLine("Mensagem de Retorno: " & r.DescricaoMensagem)

            ' The reference code and message lines are added only when a reference code was
            ' returned.
            If Not r.CodigoReferenciaSefaz = "" Then
                texto.AppendLine("Código Mensagem SEFAZ: " & r.CodigoReferenciaSefaz)
                texto.AppendLine("Mensagem da Sefaz: " & r.DescricaoMensagemSefaz)
            End If

            MessageBox.Show(texto.ToString, Config.paf_nome, MessageBoxButtons.OK, MessageBoxIcon.Information)

            ' The code is saved only when none is stored yet and the return code is one of the two
            ' listed; And and Or evaluate both sides, which is harmless here.
            If String.IsNullOrEmpty(Config.ConfiguracoesSat.CodigoAtivacao) And (r.CodigoRetorno = "04000" Or r.CodigoRetorno = "04003") Then
                Call gravarCodigoAtivacao()
            End If

        Catch ex As Exception

            cErro.GravaLogErro(ex, Me, "", True)
        End Try
    End Sub

    Private Sub AssociacaoAssinatura()
        Try

            Dim texto As New System.Text.StringBuilder

            ' The developer CNPJ comes first and the emitter CNPJ second; after stripping, two
            ' 14-digit CNPJs give one 28-digit string.
            Dim CNPJs As String = Config.ConfiguracoesSat.CnpjEmpresaDesenvolvedora & Config.ConfiguracoesSat.EmitenteCNPJ

            Dim dadosAssociacao As ElroTor.AssociacaoAssinatura = New ElroTor.AssociacaoAssinatura

            dadosAssociacao.CodigoAtivacao = txtCodigoAtivacao_AtivarSAT.Text
            dadosAssociacao.NumeroSessao = Config.ConfiguracoesSat.ObterNumeroSessao(Config.ConexaoDados)
            dadosAssociacao.CnpjDesenvolvedoraECliente = CNPJs.Replace("/", "").Replace("-", "").Replace(".", "")
            ' The signature comes from the loaded settings, not from the text box on this tab.
            dadosAssociacao.AssinaturaCnpj = Config.ConfiguracoesSat.AssinaturaDigitalCnpj

            Dim associacao As ElroTor.AssociacaoAssinatura = dadosAssociacao
            Dim r As RetornoAssociacaoAssinatura

            Try

                r = _sat.AssociarAssinatura(associacao)

            Catch ex As SatException
                ' Same rewrapping as in Ativacao, so device errors reach the log with full detail.
                Throw New Exception(ex.ToString)
            Catch ex As Exception
                Throw ex
            End Try

            texto.AppendLine("Código de Retorno: " & r.CodigoRetorno)
            texto.AppendLine("Mensagem de Retorno: " & r.DescricaoMensagem)

            If Not r.CodigoReferenciaSefaz = "" Then
                texto.AppendLine("Código Mensagem SEFAZ: " & r.CodigoReferenciaSefaz)
                texto.AppendLine("Mensagem da Sefaz: " & r.DescricaoMensagemSefaz)
            End If

            MessageBox.Show(texto.ToString, Config.paf_nome, MessageBoxButtons.OK, MessageBoxIcon.Information)

        Catch ex As Exception

            cErro.GravaLogErro(ex, Me, "", True)
        End Try
    End Sub

    Private Sub TrocarCodigoAtivacao()
        Try

            Dim texto As New System.Text.StringBuilder
            Dim altCodigoAtivacao As AlteracaoCodigoAtivacao = New AlteracaoCodigoAtivacao()
            ' The current code is taken from the activation tab's box, trimmed, as are the new
            ' code and its confirmation.
            altCodigoAtivacao.NumeroSessao = Config.ConfiguracoesSat.ObterNumeroSessao(Config.ConexaoDados)
            altCodigoAtivacao.CodigoAtivacao = txtCodigoAtivacao_AtivarSAT.Text.Trim
            altCodigoAtivacao.NovoCodigo = txtNovoCodigoDeAtivacao.Text.Trim
            altCodigoAtivacao.ConfirmacaoCodigo = txtConfirmarNovoCodigoDeAtivacao.Text.Trim
            ' Opcao is 1 when rbCodigoDeAtivacao is checked, otherwise 2.
            altCodigoAtivacao.Opcao = IIf(rbCodigoDeAtivacao.Checked, 1, 2)
            Dim alteracao As AlteracaoCodigoAtivacao = altCodigoAtivacao
            ' Initialised to Nothing so the variable is definitely assigned before use; if the
            ' call throws, the outer catch runs and retorno is never read.
            Dim retorno As RetornoAlteracaoCodigoAtivacao = Nothing

            Try

                retorno = _sat.TrocarCodigoDeAtivacao(alteracao)

            Catch ex As SatException
                Throw New Exception(ex.ToString)
            Catch ex As Exception
                Throw ex
            End Try

            texto.AppendLine("Código de Retorno: " & retorno.CodigoRetorno)
            texto.AppendLine("Mensagem de Retorno: " & retorno.DescricaoMensagem)

            If Not retorno.CodigoReferenciaSefaz = "" Then
                texto.AppendLine("Código Mensagem SEFAZ: " & retorno.CodigoReferenciaSefaz)
                texto.AppendLine("Mensagem da Sefaz: " & retorno.DescricaoMensagemSefaz)
            End If

            MessageBox.Show(texto.ToString, Config.paf_nome, MessageBoxButtons.OK, MessageBoxIcon.Information)

            If retorno.CodigoRetorno = "18000" Then
                'Codigo de Ativacao trocado com sucesso!
                'VAMOS GRAVAR O CODIGO NO BANCO DE DADOS

                txtCodigoAtivacao_AtivarSAT.Text = altCodigoAtivacao.NovoCodigo
                ' The box was just set to the new code, and gravarCodigoAtivacao reads that box,
                ' so the new code is the one stored, kept in Config and mirrored to the other
                ' tabs.
                Call gravarCodigoAtivacao()

            End If


        Catch ex As Exception

            ' Any failure, including a wrapped device error, is logged here, and the stored code
            ' is left unchanged.
            cErro.GravaLogErro(ex, Me, "", True)
        End Try
    End Sub

End Class
