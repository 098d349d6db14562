Imports ClassesMisterChefNet
Imports ClassesMisterChefNet.Configuracoes

''' <summary>
''' Os eventos da tela de terminais (menus, atalhos, combos de impressora e porta, teclas), ligados
''' aos métodos da própria tela, como a tela de comandas (FRM_Configuracoes_Comandas) faz.
''' </summary>
Partial Public Class FRM_Configuracoes_Terminais
    Inherits System.Windows.Forms.Form

#Region "Menu"
    Private Sub btnGravar_ItemClick(ByVal sender As System.Object, ByVal e As DevExpress.XtraBars.ItemClickEventArgs) Handles btnGravar.ItemClick
        Try
            ConfiguracaoUpdateBD()
        Catch ex As Exception
            ClasseFuncoesGerais.MontaMsgErro(ex.Message, True)
            ClasseFuncoesGerais.MontaInsertErro(ex.Message)
        End Try
    End Sub

    Private Sub btnMenuTesteGeral_ItemClick(ByVal sender As System.Object, ByVal e As DevExpress.XtraBars.ItemClickEventArgs) Handles btnMenuTesteGeral.ItemClick
        Try
            ' O teste sai desta máquina, por isso não vale para outro computador.
            If UCase(CbNome.Text) <> UCase(Config.ConsultaNomePC()) Then
                MsgBox("Não é possível testar impressora de outro computador !", MsgBoxStyle.Exclamation, Config.paf_nome)
                Exit Sub
            End If
            If ComCLS.TelaInputBoxPadrao("Quantos testes deseja imprimir?", "Teste de impressora", "1", "50") Then
                ' Todas as impressoras do terminal selecionado
                For Each impressora As Object In CbImpressoraSelecionada.Items
                    If Not ComCLS.TesteImpressora(ComCLS.RespostaInputBox, CbImpressoraSelecionada.GetItemText(impressora), ConfigIniPadrao, cbTerminal.Text, CbPadraoImpressora.Text) Then
                        MsgBox("Erro no envio de teste para impressora: " & CbImpressoraSelecionada.GetItemText(impressora), MsgBoxStyle.Critical, Config.paf_nome)
                        Exit Sub
                    End If
                Next
            End If
        Catch ex As Exception
            ClasseFuncoesGerais.MontaMsgErro(ex.Message, True)
            ClasseFuncoesGerais.MontaInsertErro(ex.Message)
        End Try
    End Sub

    Private Sub CloseFRM()
        Try
            If MsgBox("Fechar esta tela ?", MsgBoxStyle.Question + MsgBoxStyle.YesNo, Config.paf_nome) = vbYes Then
                Me.Close()
            End If
        Catch ex As Exception
        End Try
    End Sub
#End Region

#Region "Teclas de atalho"
    ''' <summary>
    ''' Cada botão de letra escolhe, no cardápio, o produto do atalho do terminal; o código vai no
    ''' Tag do botão e é gravado em TerminaisAtalhos.ini por ConfiguracaoUpdateBD.
    ''' </summary>
    Private Sub btnAtalho_Click(ByVal sender As Object, ByVal e As System.EventArgs) Handles btnA.Click, btnB.Click, btnC.Click, btnD.Click, btnE.Click, btnH.Click, btnI.Click, btnJ.Click, btnK.Click, btnL.Click, btnO.Click, btnP.Click, btnQ.Click, btnR.Click, btnS.Click, btnV.Click, btnW.Click, btnX.Click, btnY.Click, btnZ.Click
        Try
            TelaCardapio(0, "Cardápio", False, False)
            ' Fechar o cardápio sem escolher deixa o atalho como estava.
            If produtoCodigo <> "" Then
                CarregaAtalhoTxt(sender)
            End If
        Catch ex As Exception
            MsgBox(ex.Message)
        End Try
    End Sub
#End Region

#Region "Eventos Box"
    Private Sub cbTerminal_SelectedIndexChanged(ByVal sender As Object, ByVal e As System.EventArgs) Handles cbTerminal.SelectedIndexChanged
        Try
            ' Cada terminal tem suas seções no INI
            ComandoPreencheTRM()
            ComandoPreencheIMP()
            MostrarImagemPadrao()
            MostrarImagemAuxiliar()
        Catch ex As Exception
        End Try
    End Sub

    Private Sub CbImpressoraSelecionada_SelectedIndexChanged(ByVal sender As Object, ByVal e As System.EventArgs) Handles CbImpressoraSelecionada.SelectedIndexChanged
        Try
            ComandoPreencheIMP()
            MostrarImagemPadrao()
            MostrarImagemAuxiliar()
        Catch ex As Exception
        End Try
    End Sub

    Private Sub CbPadraoImpressora_SelectedIndexChanged(ByVal sender As Object, ByVal e As System.EventArgs) Handles CbPadraoImpressora.SelectedIndexChanged
        Try
            MostrarImagemPadrao()
            ' Só a escolha do usuário é lembrada (Ajusta_impressora_ETH volta para ela).
            If CbPadraoImpressora.Focused Then
                ModeloPadraoAnterior = CbPadraoImpressora.SelectedIndex
            End If
        Catch ex As Exception
        End Try
    End Sub

    Private Sub CbAuxiliarImpressora_SelectedIndexChanged(ByVal sender As Object, ByVal e As System.EventArgs) Handles CbAuxiliarImpressora.SelectedIndexChanged
        Try
            MostrarImagemAuxiliar()
            If CbAuxiliarImpressora.Focused Then
                ModeloAuxiliarAnterior = CbAuxiliarImpressora.SelectedIndex
            End If
        Catch ex As Exception
        End Try
    End Sub

    Private Sub CbPadraoPorta_SelectedIndexChanged(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles CbPadraoPorta.SelectedIndexChanged
        Try
            If CbPadraoPorta.Focused Then
                Ajusta_impressora_ETH(True, True)
            End If
        Catch ex As Exception
            MsgBox(ex.Message)
        End Try
    End Sub

    Private Sub CbAuxiliarPorta_SelectedIndexChanged(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles CbAuxiliarPorta.SelectedIndexChanged
        Try
            If CbAuxiliarPorta.Focused Then
                Ajusta_impressora_ETH(False, True)
            End If
        Catch ex As Exception
            MsgBox(ex.Message)
        End Try
    End Sub

    Private Sub cbModeloMT_SelectedIndexChanged(ByVal sender As Object, ByVal e As System.EventArgs) Handles cbModeloMT.SelectedIndexChanged
        Try
            ' O modelo GRADUAL usa o endereço da paralela e o tempo de delay; os outros, a serial e
            ' os canais do hub.
            If cbModeloMT.Focused Then
                If cbModeloMT.Text = "GRADUAL" Then
                    txtEnderecoParalela.Text = Config.LeDadoArquivoIni("CONFIGURACOES GRADUAL", "LPT", "", ConfigIniPadrao)
                End If
            End If
        Catch ex As Exception
        End Try
    End Sub

    Private Sub CbNome_SelectedIndexChanged(ByVal sender As Object, ByVal e As System.EventArgs) Handles CbNome.SelectedIndexChanged
        Try
            redeConfig = "data source=" & Config.TestarInstancia(Config.InstanciaDadosLocal, CbNome.Text) & _
                    ";database=" & Config.BancoDadosLocal & _
                    "; UID=" & Config.UsuarioDadosLocal & _
                    "; pwd=" & Config.SenhaDadosLocal & _
                    ";Pooling = false;"
        Catch ex As Exception
        End Try
    End Sub

    Private Sub xtabControl_SelectedPageChanged(ByVal sender As Object, ByVal e As DevExpress.XtraTab.TabPageChangedEventArgs) Handles xtabControl.SelectedPageChanged
        Try
            ' Os atalhos são do terminal selecionado
            If xtabControl.SelectedTabPage Is tpAtalho Then
                CarregaAtalhosTxt()
            End If
        Catch ex As Exception
        End Try
    End Sub

    ''' <summary>
    ''' Porta ETH: a impressora é endereçada por IP, não pelo computador (como na tela de comandas).
    ''' </summary>
    Private Function Ajusta_impressora_ETH(ByVal Padrao As Boolean, Optional ByVal selectedindex As Boolean = False) As Boolean
        Try
            If Padrao Then
                If CbPadraoPorta.Text = "ETH" Then
                    CbPadraoComputador.Visible = False
                    txtIP.Visible = True
                    LBL_IPouPC.Text = "IP"
                    If selectedindex AndAlso CbPadraoImpressora.Items.Count > 2 Then CbPadraoImpressora.SelectedIndex = 2
                Else
                    CbPadraoComputador.Visible = True
                    txtIP.Visible = False
                    LBL_IPouPC.Text = "Computador"
                    If selectedindex AndAlso ModeloPadraoAnterior <> 2 AndAlso ModeloPadraoAnterior < CbPadraoImpressora.Items.Count Then CbPadraoImpressora.SelectedIndex = ModeloPadraoAnterior
                End If
            Else
                If CbAuxiliarPorta.Text = "ETH" Then
                    CbAuxiliarComputador.Visible = False
                    txtIPAux.Visible = True
                    LBL_IPouPCAux.Text = "IP"
                    If selectedindex AndAlso CbAuxiliarImpressora.Items.Count > 2 Then CbAuxiliarImpressora.SelectedIndex = 2
                Else
                    CbAuxiliarComputador.Visible = True
                    txtIPAux.Visible = False
                    LBL_IPouPCAux.Text = "Computador"
                    If selectedindex AndAlso ModeloAuxiliarAnterior <> 2 AndAlso ModeloAuxiliarAnterior < CbAuxiliarImpressora.Items.Count Then CbAuxiliarImpressora.SelectedIndex = ModeloAuxiliarAnterior
                End If
            End If
            Return True
        Catch ex As Exception
            MsgBox(ex.Message)
        End Try
    End Function

    ''' <summary>
    ''' A foto do modelo de impressora (coluna Foto de ImpressorasCodigos, o arquivo da imagem).
    ''' </summary>
    Private Sub MostrarImagemPadrao()
        MostrarImagem(picImagemPadrao, FotoImpressora(CbPadraoImpressora))
    End Sub

    Private Sub MostrarImagemAuxiliar()
        MostrarImagem(picImagemAuxiliar, FotoImpressora(CbAuxiliarImpressora))
    End Sub

    Private Function FotoImpressora(ByVal Controle As Object) As String
        Try
            Dim linha As DataRowView = TryCast(Controle.SelectedItem, DataRowView)
            If linha IsNot Nothing AndAlso linha.Row.Table.Columns.Contains("Foto") AndAlso TypeOf linha("Foto") Is String Then
                Return linha("Foto")
            End If
        Catch ex As Exception
        End Try
        Return ""
    End Function
#End Region

#Region "Teclas"
    ''' <summary>
    ''' Enter age como Tab nos campos da tela.
    ''' </summary>
    Private Sub Campo_KeyPress(ByVal sender As Object, ByVal e As KeyPressEventArgs) Handles CbAuxiliarComputador.KeyPress, CbAuxiliarPorta.KeyPress, CbPadraoComputador.KeyPress, CbPadraoImpressora.KeyPress, CbPadraoPorta.KeyPress, ChkAtendente.KeyPress, ChkPausaQtde.KeyPress, cbModeloMT.KeyPress, cbOperacao.KeyPress, cbPadraoAvanco.KeyPress, cbPadraoCorte.KeyPress, cbPadraoTentativas.KeyPress, cbPortaColleter.KeyPress, cbTerminal.KeyPress, cbVenda.KeyPress, chk14DigitoMesa.KeyPress, chkAberturaTablita.KeyPress, chkAtalhoSemQuantidade.KeyPress, chkAuxiliar.KeyPress, chkConferencia.KeyPress, chkEntregarMesaZero.KeyPress, chkFechaConta.KeyPress, chkSenha.KeyPress, chkTransferir.KeyPress
        Try
            If e.KeyChar = Chr(13) Then
                SendKeys.Send("{Tab}")
                e.Handled = True
            End If
        Catch ex As Exception
        End Try
    End Sub

    Private Sub CbImpressoraSelecionada_KeyDown(ByVal sender As Object, ByVal e As System.Windows.Forms.KeyEventArgs) Handles CbImpressoraSelecionada.KeyDown
        Try
            If e.KeyCode = Keys.Enter Then
                CbPadraoPorta.Focus()
                e.Handled = False
            End If
        Catch ex As Exception
        End Try
    End Sub

    Private Sub cbPadraoChecagem_KeyDown(ByVal sender As Object, ByVal e As System.Windows.Forms.KeyEventArgs) Handles cbPadraoChecagem.KeyDown
        Try
            If e.KeyCode = Keys.Enter Then
                chkAuxiliar.Focus()
                e.Handled = False
            End If
        Catch ex As Exception
        End Try
    End Sub

    Private Sub CbAuxiliarImpressora_KeyDown(ByVal sender As Object, ByVal e As System.Windows.Forms.KeyEventArgs) Handles CbAuxiliarImpressora.KeyDown
        Try
            ' Enter no último campo grava, como o menu Gravar.
            If e.KeyCode = Keys.Enter Then
                ConfiguracaoUpdateBD()
                e.Handled = False
            End If
        Catch ex As Exception
        End Try
    End Sub

    Private Sub Campo_KeyDown(ByVal sender As Object, ByVal e As System.Windows.Forms.KeyEventArgs) Handles cbCanais.KeyDown, chk14DigitoMesa.KeyDown, txtTempoDelay.KeyDown
        Try
            If e.KeyCode = Keys.Enter Then
                SelectNextControl(sender, True, True, True, True)
                e.Handled = False
            End If
        Catch ex As Exception
        End Try
    End Sub
#End Region

    Private Sub FRM_Configuracoes_Terminais_Paint(ByVal sender As Object, ByVal e As System.Windows.Forms.PaintEventArgs) Handles Me.Paint
    End Sub

    Private Sub FRM_Configuracoes_Terminais_Move(ByVal sender As Object, ByVal e As System.EventArgs) Handles Me.Move
    End Sub

End Class
