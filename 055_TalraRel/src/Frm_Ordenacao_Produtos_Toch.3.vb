' Sets up a touch-screen form that lays out product and observation buttons from configuration
' flags and resets its group, product and reorder state. Loading runs FrmLoad, which lays out the
' buttons on the first call and then calls FrmErase. FrmErase clears the button panels, reloads
' the groups and leaves "Troca Ordem" mode. Observation texts are read from the database and shown
' 18 at a time on the PWBtObservacoes buttons, using IndiceObservacoes as a row offset that
' scrolls through pages. CarregaObservacaoMV builds a comma-separated subgroup list from
' best-selling stock items and passes it to CarregaObservacao, so only observations tied to those
' subgroups are shown.
Imports ClassesSelleRioNet
Imports Stimulsoft.Controls
Imports MisterNetECF.Constantes
Imports NITGEN.SDK.NBioBSP
Imports System.Data.SqlClient
Imports System.Drawing.Printing
Imports Microsoft.Win32
Imports System.Runtime.InteropServices


Partial Public Class Frm_Ordenacao_Produtos_Toch
    Inherits System.Windows.Forms.Form

    ''' <summary>
    ''' Returns True only when the primary screen is at most 850 wide and at most 650 tall. For
    ''' example, 800x600 gives True, while 1024x600 gives False because the width is over the limit.
    ''' If reading the screen bounds throws, Retorno keeps its initial False.
    ''' </summary>
    Private Function FrmSize() As Boolean
        Dim Retorno As Boolean = False

        Try
            Dim W As Integer = System.Windows.Forms.Screen.PrimaryScreen.Bounds.Width
            Dim H As Integer = System.Windows.Forms.Screen.PrimaryScreen.Bounds.Height

            If W <= 850 And H <= 650 Then
                Retorno = True
            Else
                Retorno = False
            End If
        Catch ex As Exception

        End Try

        FrmSize = Retorno

    End Function

    ''' <summary>
    ''' Escape hands closing to FrmClose(True) and leaves the handler at once, so no later key logic
    ''' runs for that key. Any other key falls through with no action. Any exception is shown to the
    ''' operator instead of being raised.
    ''' </summary>
    Private Sub Frm_Ordenacao_Produtos_Toch_KeyDown(ByVal sender As Object, ByVal e As KeyEventArgs) Handles Me.KeyDown
        Try

            '#Reg
            If e.KeyCode = Keys.Escape Then
                FrmClose(True)
                e.Handled = False
                Exit Sub
            End If

        Catch ex As Exception
            MsgBox(ex.Message)
        End Try
    End Sub

    ''' <summary>
    ''' FrmLoad(True) returns False only when it caught an exception, because both of its branches
    ''' return True. In that case the shared UsarCLS.FrmVenda reference is cleared and the form
    ''' closes before it is shown. Exceptions raised here are swallowed without a message.
    ''' </summary>
    Private Sub Frm_Balcao_Touch_Load(ByVal sender As Object, ByVal e As System.EventArgs) Handles MyBase.Load
        Try

            If FrmLoad(True) = False Then
                UsarCLS.FrmVenda = Nothing
                Me.Close()
                Exit Sub
            End If

        Catch ex As Exception
        End Try

    End Sub

    ''' <summary>
    ''' First = True is what runs the one-time button layout. Callers that only need a reset should
    ''' pass False so that the layout is not redone.
    ''' </summary>
    Private Function FrmLoad(ByVal First As Boolean) As Boolean
        Dim Retorno As Boolean = False

        Try
            If First = True Then
                ConfigInicioBT()
            End If

            ' Both branches do the same work apart from showing or hiding PbGravarLojas: they run
            ' BackupSeguranca, reset the form with FrmErase(False) and return True.
            If Licenca_Multilojas = True Then
                PbGravarLojas.Visible = True

                'Lojas Simultaneas em Rede por Seguranca somemte com essa configuracao "0 - Ativa"
                BackupSeguranca("FrmLoad ", "")

                FrmErase(False)
                Retorno = True
                Return Retorno
            Else
                PbGravarLojas.Visible = False

                'Lojas Simultaneas em Rede por Seguranca somemte com essa configuracao "0 - Ativa"
                BackupSeguranca("FrmLoad ", "")

                FrmErase(False)
                Retorno = True
                Return Retorno
            End If

        Catch ex As Exception
            MsgBox(ex.Message)
        End Try

        ' This line is reached only after the Catch has run, since both branches return earlier,
        ' so the result here is always False.
        FrmLoad = Retorno
    End Function

    ''' <summary>
    ''' Resets the form to its starting state: product, group and observation buttons are cleared
    ''' first, then the group counts are reloaded. The best-seller groups are reloaded unless the
    ''' caller passes True, which lets a caller skip that query.
    ''' </summary>
    Private Sub FrmErase(Optional ByVal NaoCarregaGrupoMV As Boolean = False)
        Try

            FrmClearProduto()

            FrmClearGrupo()

            FrmClearObserver()

            'Carrega Quantidade de produtos por Grupo -- Grupo pode ser diferente de Familia
            CarregaGrupo()

            If NaoCarregaGrupoMV = False Then
                CarregaGrupoMV()
            End If

            ' The caption and the TrocandoOrdem flag are reset together so that the button text
            ' always matches whether reorder mode is active.
            PbTrocaOrdem.Text = "Troca Ordem"
            TrocandoOrdem = False

            ' All three arrays are cleared together, so any group, product or order picked during
            ' a previous reorder is dropped and cannot carry over into the next one.
            arzGrupo = Nullo
            arzCodProduto = Nullo
            arzOrdemProduto = Nullo

            'INICIA VARIAVEL PARA FECHAR SE A SENHA DEFEITO ESTIVER OK
            AllowClose = True

        Catch ex As Exception
            MsgBox(ex.Message)
        End Try
    End Sub

    ''' <summary>
    ''' Two flags decide the layout. When observations are in use, products 25–36 give way to the 18
    ''' observation buttons, the typed-observation button and the observation scroll buttons. When
    ''' observations are off, the observation buttons are hidden and products 25–36 appear only if
    ''' code typing is off. For example, with both flags False, products 1–24 and observations 1–18
    ''' are visible and products 25–36 are hidden.
    ''' </summary>
    Private Sub ConfigInicioBT()

        Try
            'Desabilita Botoes de Produtos -- Observações
            If UsarCLS.Config_Balcao_Nao_Usar_Observacao_Touch = False Then

                ' Os botões que poderiam ser usados para os códigos dos produtos entram com Observações
                ' a função que identifica o click nesses botões desvia para a função que identifica click em Observações
                PWBTProduto25.Visible = False
                PWBTProduto26.Visible = False
                PWBTProduto27.Visible = False
                PWBTProduto28.Visible = False
                PWBTProduto29.Visible = False
                PWBTProduto30.Visible = False
                PWBTProduto31.Visible = False
                PWBTProduto32.Visible = False
                PWBTProduto33.Visible = False
                PWBTProduto34.Visible = False
                PWBTProduto35.Visible = False
                PWBTProduto36.Visible = False
                PWBtObservacoes1.Visible = True
                PWBtObservacoes2.Visible = True
                PWBtObservacoes3.Visible = True
                PWBtObservacoes4.Visible = True
                PWBtObservacoes5.Visible = True
                PWBtObservacoes6.Visible = True
                PWBtObservacoes7.Visible = True
                PWBtObservacoes8.Visible = True
                PWBtObservacoes9.Visible = True
                PWBtObservacoes10.Visible = True
                PWBtObservacoes11.Visible = True
                PWBtObservacoes12.Visible = True
                PWBtObservacoes13.Visible = True
                PWBtObservacoes14.Visible = True
                PWBtObservacoes15.Visible = True
                PWBtObservacoes16.Visible = True
                PWBtObservacoes17.Visible = True
                PWBtObservacoes18.Visible = True
                PwBtObservacaoDigitada.Visible = True

                PWBtObservacoesSobe.Visible = True
                PWBtObservacoesDesce.Visible = True

                '#Reg 28022023 a 2 colunas de produtos
                PWBTProdutoDesce.Top = PWBTProduto24.Top
            Else
                If UsarCLS.Config_Balcao_Digitacao_Codigo_Touch = False Then
                    PWBTProduto25.Visible = True
                    PWBTProduto26.Visible = True
                    PWBTProduto27.Visible = True
                    PWBTProduto28.Visible = True
                    PWBTProduto29.Visible = True
                    PWBTProduto30.Visible = True
                    PWBTProduto31.Visible = True
                    PWBTProduto32.Visible = True
                    PWBTProduto33.Visible = True
                    PWBTProduto34.Visible = True
                    PWBTProduto35.Visible = True
                    PWBTProduto36.Visible = True
                Else
                    PWBTProduto25.Visible = False
                    PWBTProduto26.Visible = False
                    PWBTProduto27.Visible = False
                    PWBTProduto28.Visible = False
                    PWBTProduto29.Visible = False
                    PWBTProduto30.Visible = False
                    PWBTProduto31.Visible = False
                    PWBTProduto32.Visible = False
                    PWBTProduto33.Visible = False
                    PWBTProduto34.Visible = False
                    PWBTProduto35.Visible = False
                    PWBTProduto36.Visible = False
                End If

                PWBtObservacoes1.Visible = False
                PWBtObservacoes2.Visible = False
                PWBtObservacoes3.Visible = False
                PWBtObservacoes4.Visible = False
                PWBtObservacoes5.Visible = False
                PWBtObservacoes6.Visible = False
                PWBtObservacoes7.Visible = False
                PWBtObservacoes8.Visible = False
                PWBtObservacoes9.Visible = False
                PWBtObservacoes10.Visible = False
                PWBtObservacoes11.Visible = False
                PWBtObservacoes12.Visible = False
                PWBtObservacoes13.Visible = False
                PWBtObservacoes14.Visible = False
                PWBtObservacoes15.Visible = False
                PWBtObservacoes16.Visible = False
                PWBtObservacoes17.Visible = False
                PWBtObservacoes18.Visible = False
                PwBtObservacaoDigitada.Visible = False

                PWBtObservacoesSobe.Visible = False
                PWBtObservacoesDesce.Visible = False

                '#Reg 28022023 a 2 colunas de produtos
                PWBTProdutoDesce.Top = PWBTProduto36.Top
            End If

            ' This block runs after the one above, so products 1–24 and the product scroll buttons
            ' depend only on the code-typing flag. When that flag is True, all 36 product buttons
            ' end up hidden, because products 25–36 were also hidden in whichever branch ran
            ' above.
            If UsarCLS.Config_Balcao_Digitacao_Codigo_Touch = False Then
                PWBTProduto1.Visible = True
                PWBTProduto2.Visible = True
                PWBTProduto3.Visible = True
                PWBTProduto4.Visible = True
                PWBTProduto5.Visible = True
                PWBTProduto6.Visible = True
                PWBTProduto7.Visible = True
                PWBTProduto8.Visible = True
                PWBTProduto9.Visible = True
                PWBTProduto10.Visible = True
                PWBTProduto11.Visible = True
                PWBTProduto12.Visible = True
                PWBTProduto13.Visible = True
                PWBTProduto14.Visible = True
                PWBTProduto15.Visible = True
                PWBTProduto16.Visible = True
                PWBTProduto17.Visible = True
                PWBTProduto18.Visible = True
                PWBTProduto19.Visible = True
                PWBTProduto20.Visible = True
                PWBTProduto21.Visible = True
                PWBTProduto22.Visible = True
                PWBTProduto23.Visible = True
                PWBTProduto24.Visible = True

                'Desce Sobe
                PWBTProdutoDesce.Visible = True
                PWBTProdutoSobe.Visible = True
            Else
                'Desabilita Botoes de Produtos -- Observações
                PWBTProduto1.Visible = False
                PWBTProduto2.Visible = False
                PWBTProduto3.Visible = False
                PWBTProduto4.Visible = False
                PWBTProduto5.Visible = False
                PWBTProduto6.Visible = False
                PWBTProduto7.Visible = False
                PWBTProduto8.Visible = False
                PWBTProduto9.Visible = False
                PWBTProduto10.Visible = False
                PWBTProduto11.Visible = False
                PWBTProduto12.Visible = False
                PWBTProduto13.Visible = False
                PWBTProduto14.Visible = False
                PWBTProduto15.Visible = False
                PWBTProduto16.Visible = False
                PWBTProduto17.Visible = False
                PWBTProduto18.Visible = False
                PWBTProduto19.Visible = False
                PWBTProduto20.Visible = False
                PWBTProduto21.Visible = False
                PWBTProduto22.Visible = False
                PWBTProduto23.Visible = False
                PWBTProduto24.Visible = False

                'Desce Sobe
                PWBTProdutoDesce.Visible = False
                PWBTProdutoSobe.Visible = False
            End If

        Catch ex As Exception
            MsgBox(ex.Message)
        End Try
    End Sub

    ''' <summary>
    ''' Collects the distinct subgroups of stock items for the current store that are marked
    ''' best-seller, have a nonzero best-seller order and are not hidden from the menu. These are
    ''' joined into one comma-separated string for the IN clause in CarregaObservacao. When no
    ''' subgroup is found, CarregaObservacao is not called and the observation buttons keep their
    ''' current texts, yet the result is still True; it is False only when an exception is caught.
    ''' </summary>
    Private Function CarregaObservacaoMV() As Boolean
        Dim Retorno As Boolean
        Dim str As String
        Dim dtsMaisVendidos As DataSet
        Dim Subgrupos As String
        Dim x As Integer

        Try

            '#Reg 11022023
            Subgrupos = ""
            str = "SELECT Distinct([SubGrupo]) as 'SubGrupo' FROM [Estoque] WHERE [Não Exibir no Cardápio] = 0 AND " & _
                  "[Loja] = " & UsarCLS.ConfigLoja & " AND [Ordem Mais Vendidos] <> 0 AND [Mais Vendidos] = 1 ORDER BY [Subgrupo]"
            dtsMaisVendidos = UsarCLS.RetornaDataSet(UsarCLS.ConexaoDados, str, False)

            ' Rows with a null subgroup are skipped, and the first value found starts the list
            ' without a leading comma. For example, rows A, null, B produce the crtTexto form of
            ' A, a comma, then the crtTexto form of B.
            For x = 0 To dtsMaisVendidos.Tables(0).Rows.Count - 1
                If IsDBNull(dtsMaisVendidos.Tables(0).Rows(x).Item("SubGrupo")) = False Then
                    If Subgrupos = "" Then
                        Subgrupos = crtTexto(dtsMaisVendidos.Tables(0).Rows(x).Item("SubGrupo"))
                    Else
                        Subgrupos = Subgrupos & "," & crtTexto(dtsMaisVendidos.Tables(0).Rows(x).Item("SubGrupo"))
                    End If
                End If
            Next 'loop dos registros

            If Not dtsMaisVendidos Is Nothing Then
                dtsMaisVendidos.Dispose()
            End If

            If Subgrupos <> "" Then
                CarregaObservacao(True, Subgrupos)
            End If

            Retorno = True

        Catch ex As Exception
            MsgBox(ex.Message)
        End Try

        CarregaObservacaoMV = Retorno
    End Function

    ''' <summary>
    ''' When the observation buttons are disabled, the function returns True at once without
    ''' touching the buttons. Otherwise it clears them and chooses a query. Without per-subgroup
    ''' observations, every observation is loaded. With them, it uses either the best-seller
    ''' subgroup list passed by CarregaObservacaoMV or the stored procedure for the subgroup shown
    ''' in txtSubgrupoSelect.
    ''' </summary>
    Private Function CarregaObservacao(Optional ByVal MaisVendidos As Boolean = False, Optional ByVal Subgrupos As String = "") As Boolean
        Dim Retorno As Boolean = False
        Dim intI As Integer = 0
        Dim seq As Long
        Dim seq1 As Long
        Dim myObserv As String
        Dim DtsObserv As DataSet


        'CARREGA OBSERVACOES NO GRID
        Try
            If UsarCLS.Config_Balcao_Nao_Usar_Observacao_Touch = False Then
                FrmClearObserver()
            Else
                Retorno = True
                GoTo sair
            End If

' Jump target used to run the query again after the page offset has been moved back.
TentaNovamente:
            If UsarCLS.Config_Vendas_Usar_Observacoes_Por_Subgrupo = False Then
                myObserv = "SELECT [Observação] FROM Observações ORDER BY [Observação]"
            Else
                '#Reg 11022023
                If MaisVendidos = True Then
                    myObserv = "SELECT DISTINCT(Observações.[Observação]) FROM [Observações Subgrupos] " & _
                               "INNER JOIN [Observações] ON [Observações Subgrupos].[Código Observação] = " & _
                               "Observações.[Código Observação] WHERE [Subgrupo]  IN  (" & Subgrupos & ") ORDER BY Observações.[Observação]"
                Else
                    myObserv = "Execute Observacoes_Carrega_Lista_Subgrupo " & crtTexto(txtSubgrupoSelect.Text)
                End If
            End If

            ' seq counts the rows read, starting at 1. seq1 counts how many buttons have been
            ' filled on the current page.
            seq = 1
            seq1 = 0

            DtsObserv = New DataSet
            DtsObserv = UsarCLS.RetornaDataSet(UsarCLS.ConexaoDados, myObserv, UsarCLS.TemWEB)

            For intI = 0 To DtsObserv.Tables(0).Rows.Count - 1
                ' Rows up to IndiceObservacoes are skipped, and the row at IndiceObservacoes + k
                ' goes to button k. For example, with IndiceObservacoes = 18, row 19 fills
                ' PWBtObservacoes1 and row 36 fills PWBtObservacoes18.
                If seq >= IndiceObservacoes + 1 Then
                    seq1 += 1

                    Select Case seq - IndiceObservacoes
                        Case 1
                            ' A null observation leaves its button as FrmClearObserver left it. It
                            ' still uses up a slot, because seq1 was already incremented before
                            ' this check.
                            If IsDBNull(DtsObserv.Tables(0).Rows(intI)(0)) = False Then
                                Me.PWBtObservacoes1.Text = Primeira_Maiscula(CStr(DtsObserv.Tables(0).Rows(intI)(0)))
                            End If
                        Case 2
                            If IsDBNull(DtsObserv.Tables(0).Rows(intI)(0)) = False Then
                                Me.PWBtObservacoes2.Text = Primeira_Maiscula(CStr(DtsObserv.Tables(0).Rows(intI)(0)))
                            End If
                        Case 3
                            If IsDBNull(DtsObserv.Tables(0).Rows(intI)(0)) = False Then
                                Me.PWBtObservacoes3.Text = Primeira_Maiscula(CStr(DtsObserv.Tables(0).Rows(intI)(0)))
                            End If
                        Case 4
                            If IsDBNull(DtsObserv.Tables(0).Rows(intI)(0)) = False Then
                                Me.PWBtObservacoes4.Text = Primeira_Maiscula(CStr(DtsObserv.Tables(0).Rows(intI)(0)))
                            End If
                        Case 5
                            If IsDBNull(DtsObserv.Tables(0).Rows(intI)(0)) = False Then
                                Me.PWBtObservacoes5.Text = Primeira_Maiscula(CStr(DtsObserv.Tables(0).Rows(intI)(0)))
                            End If
                        Case 6
                            If IsDBNull(DtsObserv.Tables(0).Rows(intI)(0)) = False Then
                                Me.PWBtObservacoes6.Text = Primeira_Maiscula(CStr(DtsObserv.Tables(0).Rows(intI)(0)))
                            End If
                        Case 7
                            If IsDBNull(DtsObserv.Tables(0).Rows(intI)(0)) = False Then
                                Me.PWBtObservacoes7.Text = Primeira_Maiscula(CStr(DtsObserv.Tables(0).Rows(intI)(0)))
                            End If
                        Case 8
                            If IsDBNull(DtsObserv.Tables(0).Rows(intI)(0)) = False Then
                                Me.PWBtObservacoes8.Text = Primeira_Maiscula(CStr(DtsObserv.Tables(0).Rows(intI)(0)))
                            End If
                        Case 9
                            If IsDBNull(DtsObserv.Tables(0).Rows(intI)(0)) = False Then
                                Me.PWBtObservacoes9.Text = Primeira_Maiscula(CStr(DtsObserv.Tables(0).Rows(intI)(0)))
                            End If
                        Case 10
                            If IsDBNull(DtsObserv.Tables(0).Rows(intI)(0)) = False Then
                                Me.PWBtObservacoes10.Text = Primeira_Maiscula(CStr(DtsObserv.Tables(0).Rows(intI)(0)))
                            End If
                        Case 11
                            If IsDBNull(DtsObserv.Tables(0).Rows(intI)(0)) = False Then
                                Me.PWBtObservacoes11.Text = Primeira_Maiscula(CStr(DtsObserv.Tables(0).Rows(intI)(0)))
                            End If
                        Case 12
                            If IsDBNull(DtsObserv.Tables(0).Rows(intI)(0)) = False Then
                                Me.PWBtObservacoes12.Text = Primeira_Maiscula(CStr(DtsObserv.Tables(0).Rows(intI)(0)))
                            End If
                        Case 13
                            If IsDBNull(DtsObserv.Tables(0).Rows(intI)(0)) = False Then
                                Me.PWBtObservacoes13.Text = Primeira_Maiscula(CStr(DtsObserv.Tables(0).Rows(intI)(0)))
                            End If
                        Case 14
                            If IsDBNull(DtsObserv.Tables(0).Rows(intI)(0)) = False Then
                                Me.PWBtObservacoes14.Text = Primeira_Maiscula(CStr(DtsObserv.Tables(0).Rows(intI)(0)))
                            End If
                        Case 15
                            If IsDBNull(DtsObserv.Tables(0).Rows(intI)(0)) = False Then
                                Me.PWBtObservacoes15.Text = Primeira_Maiscula(CStr(DtsObserv.Tables(0).Rows(intI)(0)))
                            End If
                        Case 16
                            If IsDBNull(DtsObserv.Tables(0).Rows(intI)(0)) = False Then
                                Me.PWBtObservacoes16.Text = Primeira_Maiscula(CStr(DtsObserv.Tables(0).Rows(intI)(0)))
                            End If
                        Case 17
                            If IsDBNull(DtsObserv.Tables(0).Rows(intI)(0)) = False Then
                                Me.PWBtObservacoes17.Text = Primeira_Maiscula(CStr(DtsObserv.Tables(0).Rows(intI)(0)))
                            End If
                        Case 18
                            If IsDBNull(DtsObserv.Tables(0).Rows(intI)(0)) = False Then
                                Me.PWBtObservacoes18.Text = Primeira_Maiscula(CStr(DtsObserv.Tables(0).Rows(intI)(0)))
                            End If
                        ' This case is reached only when seq - IndiceObservacoes falls outside
                        ' 1..18, and the text then goes to the first button.
                        Case Else
                            If IsDBNull(DtsObserv.Tables(0).Rows(intI)(0)) = False Then
                                Me.PWBtObservacoes1.Text = Primeira_Maiscula(CStr(DtsObserv.Tables(0).Rows(intI)(0)))
                            End If
                    End Select
                End If

                ' One page holds 18 buttons, so reading stops once all of them have been filled.
                ' Any remaining rows wait for the offset to advance.
                If seq1 = 18 Then
                    Exit For
                End If
                seq += 1
            Next 'Observacao

            'quando ele entra na tela pela primeira vez o not tem 0 itens
            If seq1 = 0 And IndiceObservacoes > 0 Then
                IndiceObservacoes = IndiceObservacoes - 18
                DtsObserv.Dispose()
                GoTo TentaNovamente
            End If

            If Not DtsObserv Is Nothing Then
                DtsObserv.Dispose()
            End If

            Retorno = True
        Catch ex As Exception
            MsgBox(ex.Message)
        End Try

' The early exit for disabled observations lands here with Retorno already True, so that case
' counts as success.
sair:
        CarregaObservacao = Retorno

    End Function


End Class
