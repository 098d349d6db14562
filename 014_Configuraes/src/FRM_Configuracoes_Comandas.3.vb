' Backs a comanda printer configuration screen: it handles Enter-key navigation between fields,
' model and port combo changes, the toolbar buttons, and loading a printer model's photo from the
' database. CarregaImpressora queries through redeConfig, the connection string that
' CbNome_SelectedIndexChanged rebuilds for the chosen computer. The model combos record the user's
' last choice in ModeloPadraoAnterior and ModeloAuxiliarAnterior, and Ajusta_impressora_ETH reads
' these to restore a model when a port leaves ETH. The test and serial buttons refuse to act
' unless CbNome names the local machine, and saving always goes through ConfiguracaoUpdateBD.
Imports System.IO
Imports System.Data.SqlClient
Imports System.Data
Imports ClassesSelleRioNet
Imports Util
Partial Public Class FRM_Configuracoes_Comandas
    Inherits System.Windows.Forms.Form

#Region "Eventos Tela"

#Region "Eventos KeyDown"
    ''' <summary>
    ''' On Enter, returns to the first tab and focuses the printer combo, letting pending messages
    ''' run first through DoEvents; e.Handled stays False so the key still gets default processing.
    ''' </summary>
    Private Sub chkSenha_KeyDown(ByVal sender As Object, ByVal e As System.Windows.Forms.KeyEventArgs)
        Try
            If e.KeyCode = Keys.Enter Then
                System.Windows.Forms.Application.DoEvents()
                ' Foca o primeiro componente
                tbControl.SelectedTabPageIndex = 0
                CbImpressoraSelecionada.Focus()
                e.Handled = False
            End If
        Catch ex As Exception
        End Try
    End Sub

    ''' <summary>
    ''' Part of the Enter-key chain: from the printer combo, focus moves to the main port combo.
    ''' </summary>
    Private Sub CbImpressoraSelecionada_KeyDown(ByVal sender As Object, ByVal e As System.Windows.Forms.KeyEventArgs) Handles CbImpressoraSelecionada.KeyDown
        Try
            If e.KeyCode = Keys.Enter Then
                CbPadraoPorta.Focus()
                e.Handled = False
            End If
        Catch ex As Exception
        End Try
    End Sub

    ''' <summary>
    ''' Enter moves focus on to chkAuxiliar, the next step in the keyboard chain.
    ''' </summary>
    Private Sub cbPadraoChecagem_KeyDown(ByVal sender As Object, ByVal e As System.Windows.Forms.KeyEventArgs) Handles cbPadraoChecagem.KeyDown
        Try
            If e.KeyCode = Keys.Enter Then
                chkAuxiliar.Focus()
                e.Handled = False
            End If
        Catch ex As Exception
        End Try
    End Sub

    ''' <summary>
    ''' Enter on the auxiliary printer model is the end of the chain and saves the configuration;
    ''' any exception from the save is dropped here, while the Gravar button shows it.
    ''' </summary>
    Private Sub CbAuxiliarImpressora_KeyDown(ByVal sender As Object, ByVal e As System.Windows.Forms.KeyEventArgs) Handles CbAuxiliarImpressora.KeyDown
        Try
            If e.KeyCode = Keys.Enter Then
                ConfiguracaoUpdateBD()
                e.Handled = False
            End If
        Catch ex As Exception
        End Try
    End Sub
    ''' <summary>
    ''' Opens sector registration modally with insert, save and delete enabled, then reloads the
    ''' sector list and selects its first entry; if the list comes back empty, setting index 0
    ''' throws and the catch ignores it.
    ''' </summary>
    Private Sub PbMenuCadastroSetores_Click(ByVal sender As Object, ByVal e As System.EventArgs)
        Try
            Dim FRM_Setores As New FRM_Cadastro_Setores
            FRM_Setores.Inserir = True
            FRM_Setores.Gravar = True
            FRM_Setores.Excluir = True
            FRM_Setores.ShowDialog()
            CarregaBoxSTR()
            cbSetor.SelectedIndex = 0
        Catch ex As Exception

        End Try
    End Sub
#End Region

#Region "Eventos Box"
    Private Sub CbPadraoImpressora_SelectedIndexChanged(ByVal sender As Object, ByVal e As System.EventArgs) Handles CbPadraoImpressora.SelectedIndexChanged
        Try
            ' Items whose value is 0 neither load an image nor update the remembered model.
            If CbPadraoImpressora.SelectedValue <> 0 Then
                PictureBox2.Image = CarregaImpressora(Texto.banco(CbPadraoImpressora.Text, 0, False))

                ' Only a selection made while the combo has focus is remembered. When
                ' Ajusta_impressora_ETH sets index 2 while the port combo has focus, the model
                ' combo is not focused, so the earlier choice is kept for later restoring.
                If CbPadraoImpressora.Focused Then
                    ModeloPadraoAnterior = CbPadraoImpressora.SelectedIndex
                End If

            End If

        Catch ex As Exception
        End Try
    End Sub

    Private Sub CbAuxiliarImpressora_SelectedIndexChanged_1(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles CbAuxiliarImpressora.SelectedIndexChanged
        Try
            ' Same flow as the main model combo, but for the auxiliary printer, its picture box
            ' and ModeloAuxiliarAnterior.
            If CbAuxiliarImpressora.SelectedValue <> 0 Then
                PictureBox3.Image = CarregaImpressora(Texto.banco(CbAuxiliarImpressora.Text, 0, False))
                If CbAuxiliarImpressora.Focused Then
                    ModeloAuxiliarAnterior = CbAuxiliarImpressora.SelectedIndex
                End If

            End If

        Catch ex As Exception
        End Try
    End Sub
    Private Sub CbImpressoraSelecionada_SelectedIndexChanged(ByVal sender As Object, ByVal e As System.EventArgs) Handles CbImpressoraSelecionada.SelectedIndexChanged
        Try
            ' Any change of the selected printer refills the printer fields through
            ' ComandoPreencheIMP.
            ComandoPreencheIMP()
        Catch ex As Exception
        End Try
    End Sub

    Private Sub CbNome_SelectedIndexChanged(ByVal sender As Object, ByVal e As System.EventArgs) Handles CbNome.SelectedIndexChanged
        Try
            ' The data source comes from TestarInstancia given the local instance and the chosen
            ' computer name, while database, user and password come from local settings;
            ' Pooling=false makes each connection open fresh rather than reuse a pooled one.
            redeConfig = "data source=" & Configuracoes.Config.TestarInstancia(Configuracoes.Config.InstanciaDadosLocal, CbNome.Text) & _
                    ";database=" & Configuracoes.Config.BancoDadosLocal & _
                    "; UID=" & Configuracoes.Config.UsuarioDadosLocal & _
                    "; pwd=" & Configuracoes.Config.SenhaDadosLocal & _
                    ";Pooling = false;"
        Catch ex As Exception
        End Try
    End Sub

#End Region

    Private Sub tbControl_SelectedPageChanged(ByVal sender As Object, ByVal e As DevExpress.XtraTab.TabPageChangedEventArgs) Handles tbControl.SelectedPageChanged
        Try
            ' The computer selector and its label appear only on the first tab; every other tab
            ' hides the selector and clears the label.
            Select Case tbControl.SelectedTabPageIndex
                Case 0
                    CbNome.Visible = True
                    lblTopo.Text = "Computador:"

                Case Else
                    CbNome.Visible = False
                    lblTopo.Text = Nothing
            End Select
        Catch ex As Exception
        End Try
    End Sub
    Private Sub CbPadraoPorta_SelectedIndexChanged(sender As System.Object, e As System.EventArgs) Handles CbPadraoPorta.SelectedIndexChanged
        Try
            ' Reacts only to a change the user makes, so filling the port combo in code does not
            ' force a model change.
            If CbPadraoPorta.Focused Then
                Ajusta_impressora_ETH(True, True)
            End If

        Catch ex As Exception
            MsgBox(ex.Message)
        End Try
    End Sub

    ''' <summary>
    ''' Same as the main port handler, applied to the auxiliary printer.
    ''' </summary>
    Private Sub CbAuxiliarPorta_SelectedIndexChanged(sender As System.Object, e As System.EventArgs) Handles CbAuxiliarPorta.SelectedIndexChanged
        Try
            If CbAuxiliarPorta.Focused Then
                Ajusta_impressora_ETH(False, True)
            End If

        Catch ex As Exception
            MsgBox(ex.Message)
        End Try
    End Sub

    ''' <summary>
    ''' Padrao picks the main (True) or auxiliary (False) printer. ETH shows the IP box and hides
    ''' the computer combo, and other ports do the reverse; TabStop follows visibility so Tab skips
    ''' the hidden field. With selectedindex True the model is also changed. Example: the user picks
    ''' the model at index 4, so ModeloPadraoAnterior = 4; the port is set to ETH, so the model
    ''' becomes index 2; the port is then set to another port, so index 4 comes back.
    ''' </summary>
    Private Function Ajusta_impressora_ETH(Padrao As Boolean, Optional selectedindex As Boolean = False) As Boolean
        Try
            If Padrao Then
                If CbPadraoPorta.Text = "ETH" Then
                    CbPadraoComputador.Visible = False
                    CbPadraoComputador.TabStop = False
                    txtIP.Visible = True
                    txtIP.TabStop = True
                    LBL_IPouPC.Text = "IP"
                    If selectedindex Then
                        CbPadraoImpressora.SelectedIndex = 2

                    End If

                Else
                    CbPadraoComputador.Visible = True
                    CbPadraoComputador.TabStop = True
                    txtIP.Visible = False
                    txtIP.TabStop = False
                    LBL_IPouPC.Text = "Computador"


                    'Tratando para passar para impressora não iIDCc ou o tipo q era padrao
                    If selectedindex Then
                        ' A remembered index of 2 is not restored, so the combo stays at 2.
                        If ModeloPadraoAnterior <> 2 Then CbPadraoImpressora.SelectedIndex = ModeloPadraoAnterior
                    End If

                End If
            Else
                ' Mirrors the main branch, using the auxiliary controls and
                ' ModeloAuxiliarAnterior.
                If CbAuxiliarPorta.Text = "ETH" Then
                    CbAuxiliarComputador.Visible = False
                    CbAuxiliarComputador.TabStop = False
                    txtIPAux.Visible = True
                    txtIPAux.TabStop = True
                    LBL_IPouPCaUX.Text = "IP"
                    If selectedindex Then
                        CbAuxiliarImpressora.SelectedIndex = 2

                    End If
                Else
                    CbAuxiliarComputador.Visible = True
                    CbAuxiliarComputador.TabStop = True
                    txtIPAux.Visible = False
                    txtIPAux.TabStop = False
                    LBL_IPouPCaUX.Text = "Computador"

                    'Tratando para passar para impressora não iIDCc ou o tipo q era padrao
                    If selectedindex Then
                        If ModeloAuxiliarAnterior <> 2 Then CbAuxiliarImpressora.SelectedIndex = ModeloAuxiliarAnterior
                    End If
                End If
            End If


        Catch ex As Exception
            MsgBox(ex.Message)

        End Try
    End Function

    Private Sub bntMenuGravar_ItemClick(ByVal sender As System.Object, ByVal e As DevExpress.XtraBars.ItemClickEventArgs) Handles btnMenuGravar.ItemClick
        Try
            ' Errors from the save are shown as a critical message titled with
            ' Configuracoes.Config.paf_nome.
            ConfiguracaoUpdateBD()
        Catch ex As Exception
            MsgBox(ex.Message, MsgBoxStyle.Critical, Configuracoes.Config.paf_nome)
        End Try
    End Sub
    Private Sub bntMenuTesteGeral_ItemClick(ByVal sender As System.Object, ByVal e As DevExpress.XtraBars.ItemClickEventArgs) Handles btnMenuTesteGeral.ItemClick
        Try
            ' Case-insensitive comparison of the selected computer against the local machine name,
            ' so a test is only sent from the machine being configured.
            If UCase(CbNome.Text) <> UCase(Configuracoes.Config.ConsultaNomePC()) Then
                MsgBox("Não é possível testar impressora de outro computador !", MsgBoxStyle.Exclamation, Configuracoes.Config.paf_nome)
                Exit Sub
            End If
            ' The input box asks for the number of tests; only when it returns True is the answer
            ' read from ComCLS.RespostaInputBox and passed on as that count.
            If ComCLS.TelaInputBoxPadrao("Quantos testes deseja imprimir?", "Teste de impressora", "1", "50") Then
                'Envio o teste
                If Not ComCLS.TesteImpressora(ComCLS.RespostaInputBox, CbImpressoraSelecionada.Text, "C:\Ms\Comandas\Setores\Setor" & cbSetor.SelectedValue & ".ini", cbSetor.SelectedValue, CbPadraoImpressora.Text) Then
                    MsgBox("Erro no envio de teste para impressora: " & CbImpressoraSelecionada.Text, MsgBoxStyle.Critical, Configuracoes.Config.paf_nome)
                    Exit Sub
                End If

                MsgBox("Teste enviado para a impressora !", MsgBoxStyle.Information, "Comanda Facil")
            End If
        Catch ex As Exception
            MsgBox(ex.Message, MsgBoxStyle.Critical, Configuracoes.Config.paf_nome)
        End Try

    End Sub
    ''' <summary>
    ''' Runs the same steps as the general test button, but an exception here closes no dialog and
    ''' shows no message.
    ''' </summary>
    Private Sub bntMenuTestaSelecionada_ItemClick(ByVal sender As System.Object, ByVal e As DevExpress.XtraBars.ItemClickEventArgs) Handles btnMenuTestaSelecionada.ItemClick
        Try
            If UCase(CbNome.Text) <> UCase(Configuracoes.Config.ConsultaNomePC()) Then
                MsgBox("Não é possível testar impressora de outro computador !", MsgBoxStyle.Exclamation, Configuracoes.Config.paf_nome)
                Exit Sub
            End If
            If ComCLS.TelaInputBoxPadrao("Quantos testes deseja imprimir?", "Teste de impressora", "1", "50") Then
                'Envio o teste
                If Not ComCLS.TesteImpressora(ComCLS.RespostaInputBox, CbImpressoraSelecionada.Text, "C:\Ms\Comandas\Setores\Setor" & cbSetor.SelectedValue & ".ini", cbSetor.SelectedValue, CbPadraoImpressora.Text) Then
                    MsgBox("Erro no envio de teste para impressora: " & CbImpressoraSelecionada.Text, MsgBoxStyle.Critical, Configuracoes.Config.paf_nome)
                    Exit Sub
                End If

                MsgBox("Teste enviado para a impressora !", MsgBoxStyle.Information, "Comanda Facil")
            End If
        Catch ex As Exception
        End Try

    End Sub
    Private Sub btnMenuConfigSerialPadrao_ItemClick(ByVal sender As System.Object, ByVal e As DevExpress.XtraBars.ItemClickEventArgs) Handles btnMenuConfigSerialPadrao.ItemClick
        Try
            ' Same local-machine guard as the test buttons.
            If UCase(CbNome.Text) <> UCase(Configuracoes.Config.ConsultaNomePC()) Then
                MsgBox("Não é possível configurar serial de outro computador !", MsgBoxStyle.Exclamation, Configuracoes.Config.paf_nome)
                Exit Sub
            End If
            If CbAuxiliarPorta.Text <> "" Then
                Dim porta As String = CbPadraoPorta.Text

            End If
        Catch ex As Exception
        End Try
    End Sub
    Private Sub btnMenuConfigSerialAuxiliar_ItemClick(ByVal sender As System.Object, ByVal e As DevExpress.XtraBars.ItemClickEventArgs) Handles btnMenuConfigSerialAuxiliar.ItemClick
        ' This handler has no Try block, so an exception from the name lookup propagates to the
        ' caller.
        If UCase(CbNome.Text) <> UCase(Configuracoes.Config.ConsultaNomePC()) Then
            MsgBox("Não é possível configurar serial de outro computador !", MsgBoxStyle.Exclamation, Configuracoes.Config.paf_nome)
            Exit Sub
        End If
        If CbAuxiliarPorta.Text <> "" Then
            Dim porta As String = CbAuxiliarPorta.Text

        End If
    End Sub
    Private Sub btnMenuCadastroSetores_ItemClick(ByVal sender As System.Object, ByVal e As DevExpress.XtraBars.ItemClickEventArgs) Handles btnMenuCadastroSetores.ItemClick
        Try
            Dim FRM_Setores As New FRM_Cadastro_Setores
            FRM_Setores.Inserir = True
            FRM_Setores.Gravar = True
            FRM_Setores.Excluir = True
            FRM_Setores.ShowDialog()
            CarregaBoxSTR()
            cbSetor.SelectedIndex = 0
        Catch ex As Exception

        End Try
    End Sub

    ''' <summary>
    ''' Closing goes through CloseFRM.
    ''' </summary>
    Private Sub BarButtonItem1_ItemClick(sender As System.Object, e As DevExpress.XtraBars.ItemClickEventArgs) Handles btnFim.ItemClick
        CloseFRM()
    End Sub
#End Region

#Region "CARREGAR IMPRESSORA"
    ''' <summary>
    ''' Runs the stored procedure Impressoras_Select_Nome with the model name passed through
    ''' Texto.banco, and turns the Foto column of the last returned row into an Image; a null Foto
    ''' gives Nothing.
    ''' </summary>
    Private Function CarregaImpressora(ByVal p1 As String) As Image
        Dim imagem As Image
        Dim soma As Integer
        Dim Produtos_select As DataTable


        Produtos_select = ComCLS.GetDataTable(redeConfig, "Execute Impressoras_Select_Nome " & Texto.banco(p1, 0, False), True)
        soma = Produtos_select.Rows.Count
        If soma > 0 Then
            ' When several rows match, the last row's photo is used.
            If Produtos_select.Rows(soma - 1)("Foto") IsNot DBNull.Value Then
                Dim foto() As Byte = CType(Produtos_select.Rows(soma - 1)("Foto"), Byte())
                ' The stream is not closed here; GDI+ needs the source stream to stay open for as
                ' long as an image made by Image.FromStream is in use.
                Dim s As New IO.MemoryStream(foto)
                'Para transformar o bit Stream em imagem. O procedimento "FromStream" do IMAGE
                imagem = Image.FromStream(s)
                Return imagem
            Else
                Return Nothing
            End If
        End If

    End Function
#End Region

End Class
