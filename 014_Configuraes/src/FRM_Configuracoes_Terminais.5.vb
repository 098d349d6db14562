' Handles the toolbar menu items of the terminal settings form. Serial and printer-test actions
' first compare the selected computer name with the local one. Two restore items share one
' sequence: confirm, delete the INI file at ConfigIniPadrao, then call FormLoad. The shortcut item
' clears the shortcut buttons and then refills them letter by letter from the Estoque table,
' passing each product code to CarregaAtalhoTxt through the produtoCodigo field. Other items open
' the IP registration dialog or close the form.
Imports ElroTor
Imports ClassesMisterChefNet
Imports ClassesMisterChefNet.Configuracoes

Partial Public Class FRM_Configuracoes_Terminais
    Inherits System.Windows.Forms.Form

    ''' <summary>
    ''' This fixed INI path is deleted by both restore handlers before FormLoad runs, and it is
    ''' passed to TesteImpressora when a printer test is sent.
    ''' </summary>
    Private Const ConfigIniPadrao As String = "C:\ms\misterchefnet\Terminais.ini"

    Private Sub Btn_PBMenuConfigSerialPadrao_ItemClick(ByVal sender As System.Object, ByVal e As DevExpress.XtraBars.ItemClickEventArgs) Handles btnPMenuConfigSerialPadrao.ItemClick
        Try
            ' Both names go through UCase, so the comparison ignores case: "caixa01" matches
            ' "CAIXA01".
            If UCase(CbNome.Text) <> UCase(Config.ConsultaNomePC()) Then
                MsgBox("Não é possível configurar serial de outro computador !", MsgBoxStyle.Exclamation, Config.paf_nome)
            Else
                If CbPadraoPorta.Text <> "" Then
                    Dim mensagemTeste As String = CbPadraoPorta.Text
                End If
            End If
        Catch ex As Exception

        End Try
    End Sub

    Private Sub Btn_MenuConfigSerialAuxiliar_ItemClick(ByVal sender As System.Object, ByVal e As DevExpress.XtraBars.ItemClickEventArgs) Handles btnMenuConfigSerialAuxiliar.ItemClick
        Try
            ' With DefaultButton2, the "No" button is the default, so pressing Enter keeps the
            ' current file.
            Dim resposta As MsgBoxResult = MsgBox("Deseja eliminar a configuração atual e recriar uma configuração padrão ?", MsgBoxStyle.Question + MsgBoxStyle.YesNo + MsgBoxStyle.DefaultButton2, Config.paf_nome)
            If resposta = vbYes Then
                ' The file is deleted before FormLoad is called, so FormLoad runs with nothing at
                ' that path. If the delete throws, FormLoad is skipped and the Catch shows the
                ' error.
                If System.IO.File.Exists(ConfigIniPadrao) Then
                    System.IO.File.Delete(ConfigIniPadrao)
                End If
                ' The confirmation appears only when FormLoad returns True. A False result ends
                ' the handler with no message.
                If FormLoad() Then
                    MsgBox("Configuração padrão restaurada !", MsgBoxStyle.Information, Config.paf_nome)
                End If
            End If
        Catch ex As Exception
            ' Exceptions from the delete or from FormLoad end up here.
            MsgBox(ex.Message, MsgBoxStyle.Critical, Config.paf_nome)
        End Try
    End Sub

    Private Sub Btn_MenuTestaSelecionada_ItemClick(ByVal sender As System.Object, ByVal e As DevExpress.XtraBars.ItemClickEventArgs) Handles btnMenuTestaSelecionada.ItemClick
        Try
            ' The same case-insensitive local-computer check guards the printer test.
            If UCase(CbNome.Text) <> UCase(Config.ConsultaNomePC()) Then
                MsgBox("Não é possível testar impressora de outro computador !", MsgBoxStyle.Exclamation, Config.paf_nome)
            Else
                ' The typed answer is read from ComCLS.RespostaInputBox only after this call
                ' returns True.
                Dim respondeu As Boolean = ComCLS.TelaInputBoxPadrao("Quantos testes deseja imprimir?", "Teste de impressora", "1", "50")
                If respondeu Then
                    ' The count stays as the string the user typed and is passed to
                    ' TesteImpressora unchanged.
                    Dim qtd As String = ComCLS.RespostaInputBox
                    ' The message shown depends only on TesteImpressora's return value. An
                    ' exception is shown by the Catch with its own message.
                    If ComCLS.TesteImpressora(qtd, CbImpressoraSelecionada.Text, ConfigIniPadrao, cbTerminal.Text, CbPadraoImpressora.Text) Then
                        MsgBox("Teste enviado para a impressora !", MsgBoxStyle.Information, "Mistrer Chef.net")
                    Else
                        MsgBox("Erro no envio de teste para impressora: " & CbImpressoraSelecionada.Text, MsgBoxStyle.Critical, Config.paf_nome)
                    End If
                End If
            End If
        Catch ex As Exception
            MsgBox(ex.Message, MsgBoxStyle.Critical, Config.paf_nome)
        End Try

    End Sub


    Private Sub Btn_MenuCopiaAtalhos_ItemClick(ByVal sender As System.Object, ByVal e As DevExpress.XtraBars.ItemClickEventArgs) Handles btnMenuCopiaAtalhos.ItemClick
        ' CancelaAtalhosTxt runs once before any letter is looked up.
        CancelaAtalhosTxt()
        ' Codes 65 to 90 cover A to Z. The empty Case skips N, T, U, G, M and F. That leaves 20
        ' letters, one for each button in the inner Select.
        For x As Integer = Asc("A") To Asc("Z")
            Select Case x
                Case Asc("N"), Asc("T"), Asc("U"), Asc("G"), Asc("M"), Asc("F")

                Case Else
                    ' This queries for a product whose Tecla Terminal equals the letter, limited
                    ' to the store in ClasseFuncoesGerais.ConfigLoja. Letters with no match are
                    ' left alone. For example, x = 66 gives "B", and a hit loads btnB.
                    If ComCLS.ProcuraCampos1("Código Produto",
                                             Config.ConexaoDados,
                                             "SELECT [Código Produto] FROM Estoque WHERE [Tecla Terminal] = " & Util.Texto.banco(Chr(x)) & " AND Loja = " & ClasseFuncoesGerais.ConfigLoja) = True Then
                        ' produtoCodigo is set just before the CarregaAtalhoTxt call, so it holds
                        ' the code for the letter handled in this iteration.
                        produtoCodigo = ComCLS.Retorno1
                        Select Case Chr(x)
                            Case "A"c
                                CarregaAtalhoTxt(Me.btnA)
                            Case "B"c
                                CarregaAtalhoTxt(Me.btnB)
                            Case "C"c
                                CarregaAtalhoTxt(Me.btnC)
                            Case "D"c
                                CarregaAtalhoTxt(Me.btnD)
                            Case "E"c
                                CarregaAtalhoTxt(Me.btnE)
                            Case "H"c
                                CarregaAtalhoTxt(Me.btnH)
                            Case "I"c
                                CarregaAtalhoTxt(Me.btnI)
                            Case "J"c
                                CarregaAtalhoTxt(Me.btnJ)
                            Case "K"c
                                CarregaAtalhoTxt(Me.btnK)
                            Case "L"c
                                CarregaAtalhoTxt(Me.btnL)
                            Case "O"c
                                CarregaAtalhoTxt(Me.btnO)
                            Case "P"c
                                CarregaAtalhoTxt(Me.btnP)
                            Case "Q"c
                                CarregaAtalhoTxt(Me.btnQ)
                            Case "R"c
                                CarregaAtalhoTxt(Me.btnR)
                            Case "S"c
                                CarregaAtalhoTxt(Me.btnS)
                            Case "V"c
                                CarregaAtalhoTxt(Me.btnV)
                            Case "W"c
                                CarregaAtalhoTxt(Me.btnW)
                            Case "X"c
                                CarregaAtalhoTxt(Me.btnX)
                            Case "Y"c
                                CarregaAtalhoTxt(Me.btnY)
                            Case "Z"c
                                CarregaAtalhoTxt(Me.btnZ)
                        End Select
                    End If
            End Select
        Next
    End Sub

    Private Sub Btn_MenuCadastroIPS_ItemClick(ByVal sender As System.Object, ByVal e As DevExpress.XtraBars.ItemClickEventArgs) Handles btnMenuCadastroIPS.ItemClick
        Try
            ' All three permissions are granted. ShowDialog blocks this handler until the
            ' registration form closes.
            Dim frm As New Configurações.FRM_Cadastro_IPS_Gradual With {.Inserir = True,
                                                                        .Gravar = True,
                                                                        .Excluir = True}
            frm.ShowDialog()
        Catch ex As Exception

        End Try
    End Sub

    Private Sub btnFim_ItemClick(ByVal sender As System.Object, ByVal e As DevExpress.XtraBars.ItemClickEventArgs) Handles btnFim.ItemClick
        Try
            ' CloseFRM runs inside a Try, so an exception during closing is ignored.
            CloseFRM()
        Catch ex As Exception

        End Try
    End Sub


    Private Sub btnMenuConfigPadrao_ItemClick(ByVal sender As System.Object, ByVal e As DevExpress.XtraBars.ItemClickEventArgs) Handles btnMenuConfigPadrao.ItemClick
        Try
            ' This uses the same confirm, delete and FormLoad sequence as
            ' Btn_MenuConfigSerialAuxiliar, with No as the default button.
            Dim resposta As MsgBoxResult = MsgBox("Deseja eliminar a configuração atual e recriar uma configuração padrão ?", MsgBoxStyle.Question + MsgBoxStyle.YesNo + MsgBoxStyle.DefaultButton2, Config.paf_nome)
            If resposta = vbYes Then
                If System.IO.File.Exists(ConfigIniPadrao) Then
                    System.IO.File.Delete(ConfigIniPadrao)
                End If
                If FormLoad() Then
                    MsgBox("Configuração padrão restaurada !", MsgBoxStyle.Information, Config.paf_nome)
                End If
            End If
        Catch ex As Exception
            ' Errors from deleting the file or from FormLoad are shown with their own message.
            MsgBox(ex.Message, MsgBoxStyle.Critical, Config.paf_nome)
        End Try
    End Sub


End Class
