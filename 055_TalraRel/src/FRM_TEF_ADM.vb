' Shows the administrative TEF (electronic payment terminal) functions stored in the database and
' runs the one the operator picks. On load the list is filled by GradeADD, and the form closes if
' that fails. F2 on the form, Enter on the list and the operations button all call FinalizaTEF. It
' reads the text of the first selected row and branches on an exact string match. Most branches
' run a TEF transaction and, when it returns 0 and its receipt file exists, print the receipt on
' the fiscal printer through UsarECF.ImprimeTEFADMECF and then confirm or reject the transaction
' through the shared UsarCLS and UsarTEF state.
Imports ClassesSelleRioNet.ClasseTEF
Imports System.Data.SqlClient
Imports System.Runtime.InteropServices

Public Class FRM_TEF_ADM
    Inherits DevExpress.XtraEditors.XtraForm

    ''' <summary>
    ''' Closes the form as soon as LoadFrm reports failure, so an empty or broken function list
    ''' never stays open. Exceptions raised here are swallowed.
    ''' </summary>
    Private Sub FRM_TEF_ADM_Load(ByVal sender As Object, ByVal e As System.EventArgs) _
        Handles MyBase.Load

        Try


            If LoadFrm() = False Then
                Me.Close()
                Exit Sub
            End If

        Catch ex As Exception

        End Try
    End Sub
    ''' <summary>
    ''' Stores the form and program labels in UsarCLS, then returns whatever GradeADD returns. An
    ''' exception shows a message box and leaves the result False.
    ''' </summary>
    Private Function LoadFrm() As Boolean

        LoadFrm = False

        Try

            UsarCLS.FormularioProgramaErro = "Escolha de Funcoes ADM TEF"
            UsarCLS.ExeProgramaErro = "TalraRel"

            If GradeADD() = True Then

                LoadFrm = True
                Exit Function

            Else

                LoadFrm = False

            End If

        Catch ex As Exception
            MsgBox(ex.Message)
        End Try

    End Function

    ''' <summary>
    ''' Clears lstFuncao and adds one entry per table row, in code order, by passing each code and
    ''' name to GradeTicketTEFADD. If that helper returns False for any row, the function returns
    ''' False at once. Adding rows does not stop on an empty table, so zero rows still give True.
    ''' </summary>
    Public Function GradeADD() As Boolean

        GradeADD = False

        Try

            Me.lstFuncao.Items.Clear()

            Using ddConn As New SqlConnection(UsarCLS.ConexaoDados)
            Dim ddComm As New SqlCommand("SELECT * FROM [Tef Funções ADM] ORDER BY [Código Função]", ddConn)
            Dim ddDR As SqlDataReader

            'Abre conexao com DB
            ddConn.Open()

            ddDR = ddComm.ExecuteReader

            'Le Data Reader
            While ddDR.Read
                ' Exit Function inside the Using block still disposes the connection. Rows already
                ' added stay in the list.
                If GradeTicketTEFADD(Me.lstFuncao, ddDR.Item("Código Função"), ddDR.Item("Nome Função")) = False Then
                    GradeADD = False
                    Exit Function
                End If

            End While
            ddDR.Close()
            End Using

            Try

                ' With an empty list, index 0 throws. The inner Try swallows that, so an empty
                ' table still counts as success, with nothing selected.
                Me.lstFuncao.Items.Item(0).Selected = True

            Catch ex As Exception
            End Try

            GradeADD = True

        Catch ex As Exception
            MsgBox(ex.Message)
        End Try

    End Function

    ''' <summary>
    ''' The exit button goes through CloseFrm, the same path as Escape.
    ''' </summary>
    Private Sub PbMenuFim_Click(ByVal sender As Object, ByVal e As System.EventArgs) _
        Handles PbMenuFim.Click

        Try

            CloseFrm()

        Catch ex As Exception

        End Try

    End Sub
    Private Sub CloseFrm()

        Try

            Me.Close()

        Catch ex As Exception

        End Try

    End Sub
    ''' <summary>
    ''' Escape closes the form. F2 runs the selected function just as Enter on the list or the
    ''' operations button does.
    ''' </summary>
    Private Sub FRM_TEF_ADM_KeyDown(ByVal sender As System.Object, ByVal e As System.Windows.Forms.KeyEventArgs) Handles MyBase.KeyDown

        Try

            If e.KeyCode = Keys.Escape Then

                CloseFrm()
                e.Handled = False
                Exit Sub

            ElseIf e.KeyCode = Keys.F2 Then

                FinalizaTEF()
                e.Handled = False
                Exit Sub

            End If

        Catch ex As Exception

        End Try

    End Sub
    ''' <summary>
    ''' Enter runs the highlighted function directly from the list.
    ''' </summary>
    Private Sub lstFuncao_KeyDown(ByVal sender As Object, ByVal e As System.Windows.Forms.KeyEventArgs) Handles lstFuncao.KeyDown

        Try

            If e.KeyCode = Keys.Enter Then

                FinalizaTEF()
                e.Handled = False
                Exit Sub

            End If

        Catch ex As Exception

        End Try

    End Sub
    ''' <summary>
    ''' Returns the text of the first selected item, which is SubItems(0), the item's own column. It
    ''' returns Nullo when the list is empty or nothing is selected, and then no branch in
    ''' FinalizaTEF matches.
    ''' </summary>
    Private Function SelectRow() As String

        SelectRow = Nullo

        Try

            If Me.lstFuncao.Items.Count = 0 Then

                SelectRow = Nullo
                Exit Function

            End If

            Dim I As Integer

            For I = 0 To Me.lstFuncao.Items.Count - 1

                If Me.lstFuncao.Items(I).Selected = True Then

                    SelectRow = Me.lstFuncao.Items(I).SubItems.Item(0).Text.ToString()
                    Exit Function

                End If

            Next

        Catch ex As Exception
            MsgBox(ex.Message)
        End Try

    End Function
    Private Sub PbMenuOperacoes_Click(ByVal sender As Object, ByVal e As System.EventArgs) Handles PbMenuOperacoes.Click

        Try

            FinalizaTEF()

        Catch ex As Exception

        End Try

    End Sub

    ''' <summary>
    ''' UsarTEF.CaminhoTEF("Dedicado") runs before the Try, so an exception there leaves this
    ''' function without a handler and before the wait cursor is set. After that, the Finally
    ''' restores the cursor on every exit, including the early return when NSU entry is cancelled.
    ''' </summary>
    Private Function FinalizaTEF() As Boolean

        FinalizaTEF = False

        UsarTEF.CaminhoTEF("Dedicado")

        Me.Cursor = Cursors.WaitCursor

        Try


            Dim ret As Integer = 0
            ' Starts as "000000" and is passed unchanged to the summary, pre-authorization and
            ' installment transactions. Their receipt file name is built as Config_Caminho_TEF &
            ' NSU & "." & crtNumeroFixo(CaixaNumero, 3, 0).
            Dim NSU As String = "000000"

            Dim selecao As String = SelectRow()

            ' Reprint reads the fixed file ULTIMO.PRN rather than an NSU-based name. It calls
            ' ConfirmaCartaoCredito("000000") whether or not printing succeeds. On a print
            ' failure, Nao_Confirma_TEF is called first.
            If selecao = "REIMPRESSAO" Then ' GRAVA IMPRESSORA TEF

                ret = TransacaoReimpressaoCupom()

                If ret = 0 Then

                    Dim Arquivo_A_Imprimir As String = UsarTEF.Config_Caminho_TEF & "ULTIMO.PRN"

                    If IO.File.Exists(Arquivo_A_Imprimir) = True Then

                        If UsarECF.ImprimeTEFADMECF(UsarCLS.Config_Perifericos_Modelo_ECF, _
                                                    Arquivo_A_Imprimir, _
                                                    UsarTEF.Config_Vias_TEF, _
                                                    UsarCLS.CaixaNumero, _
                                                    UsarCLS.ComPAF, _
                                                    UsarCLS.ConexaoDadosLocal, _
                                                    UsarCLS.Config_Perifericos_Serie_ECF, _
                                                    UsarCLS.Config_Data_Movimento_ECF, _
                                                    UsarCLS.ConfigLoja, _
                                                    UsarCLS.Config_Perifericos_Numero_ECF) = True Then

                            ConfirmaCartaoCredito("000000")

                        Else

                            UsarTEF.Nao_Confirma_TEF("Dedicado", "", "")

                            ConfirmaCartaoCredito("000000")

                        End If

                    End If

                End If

            ElseIf selecao = "ABERTURA DIA" Then

                ' Opening and closing the day only report the transaction result to the operator.
                ' Nothing is printed.
                ret = InicializaDPOS()
                If ret = 0 Then
                    MsgBox("TEF inicializado !", MsgBoxStyle.Information, "TEF")
                Else
                    MsgBox("Não foi possível iniciar o dia !", MsgBoxStyle.Information, "TEF")
                End If

            ElseIf selecao = "FECHAMENTO DIA" Then

                ret = FinalizaDPOS()
                If ret = 0 Then
                    MsgBox("TEF finalizado !", MsgBoxStyle.Information, "TEF")
                Else
                    MsgBox("Não foi possível finalizar o dia !", MsgBoxStyle.Information, "TEF")
                End If

            ElseIf selecao = "CANCELAMENTO VENDA" Then

                ' Cancellation needs an NSU typed by the operator. If the input screen returns
                ' False, the function returns False without calling the TEF.
                If TelaInputDados("NSU", False) = False Then
                    FinalizaTEF = False
                    Exit Function
                End If

                ' The typed value is read from the global VariavelInputPadrao and formatted to 6
                ' positions before being sent. The same NSU then names the receipt file.
                NSU = UsarCLS.crtNumeroFixo(VariavelInputPadrao, 6, 0)
                ret = TransacaoCancelamentoPagamento(NSU)

                If ret = 0 Then

                    Dim Arquivo_A_Imprimir As String = UsarTEF.Config_Caminho_TEF & NSU & "." _
                                                         & UsarCLS.crtNumeroFixo(UsarCLS.CaixaNumero, 3, 0)


                    If IO.File.Exists(Arquivo_A_Imprimir) = True Then


                        If UsarECF.ImprimeTEFADMECF(UsarCLS.Config_Perifericos_Modelo_ECF, _
                                                    Arquivo_A_Imprimir, _
                                                    UsarTEF.Config_Vias_TEF, _
                                                    UsarCLS.CaixaNumero, _
                                                    UsarCLS.ComPAF, _
                                                    UsarCLS.ConexaoDadosLocal, _
                                                    UsarCLS.Config_Perifericos_Serie_ECF, _
                                                    UsarCLS.Config_Data_Movimento_ECF, _
                                                    UsarCLS.ConfigLoja, _
                                                    UsarCLS.Config_Perifericos_Numero_ECF) = True Then

                            ' Only after a successful print is the cancellation confirmed and
                            ' FinalizaTransacao called.
                            ConfirmaCartaoCredito(NSU)

                            FinalizaTransacao() ' retira PAGINACAO

                        Else

                            ' When printing fails, the cancellation is rejected with "CRÉDITO" and
                            ' the NSU, and it is not confirmed. This differs from the reprint and
                            ' summary branches, which confirm anyway.
                            UsarTEF.Nao_Confirma_TEF("Dedicado", "CRÉDITO", NSU)

                        End If

                    End If

                End If

            ElseIf selecao = "RESUMO DE VENDAS" Then

                ' The sales summary follows the same print, reject-on-failure and then confirm
                ' pattern as reprint, but reads the NSU-named file.
                ret = TransacaoResumoVendas(NSU)

                If ret = 0 Then
                    Dim Arquivo_A_Imprimir As String = UsarTEF.Config_Caminho_TEF & NSU & "." _
                                                         & UsarCLS.crtNumeroFixo(UsarCLS.CaixaNumero, 3, 0)

                    If IO.File.Exists(Arquivo_A_Imprimir) = True Then

                        If UsarECF.ImprimeTEFADMECF(UsarCLS.Config_Perifericos_Modelo_ECF, _
                                                    Arquivo_A_Imprimir, _
                                                    UsarTEF.Config_Vias_TEF, _
                                                    UsarCLS.CaixaNumero, _
                                                    UsarCLS.ComPAF, _
                                                    UsarCLS.ConexaoDadosLocal, _
                                                    UsarCLS.Config_Perifericos_Serie_ECF, _
                                                    UsarCLS.Config_Data_Movimento_ECF, _
                                                    UsarCLS.ConfigLoja, _
                                                    UsarCLS.Config_Perifericos_Numero_ECF) = True Then

                            ConfirmaCartaoCredito(NSU)

                        Else

                            UsarTEF.Nao_Confirma_TEF("Dedicado", "", NSU)

                            ConfirmaCartaoCredito(NSU)

                        End If

                    End If

                End If

            ElseIf selecao = "CONSULTA PRE-AUTORIZACAO CARTAO DE CREDITO" Then  ' GRAVA IMPRESSORA TEF

                ret = TransacaoPreAutorizacaoCartaoCredito(NSU)

                If ret = 0 Then
                    Dim Arquivo_A_Imprimir As String = UsarTEF.Config_Caminho_TEF & NSU & "." _
                                                        & UsarCLS.crtNumeroFixo(UsarCLS.CaixaNumero, 3, 0)

                    If IO.File.Exists(Arquivo_A_Imprimir) = True Then

                        ' The pre-authorization query ignores the print result and never confirms
                        ' or finalizes the transaction.
                        UsarECF.ImprimeTEFADMECF(UsarCLS.Config_Perifericos_Modelo_ECF, _
                                                    Arquivo_A_Imprimir, _
                                                    UsarTEF.Config_Vias_TEF, _
                                                    UsarCLS.CaixaNumero, _
                                                    UsarCLS.ComPAF, _
                                                    UsarCLS.ConexaoDadosLocal, _
                                                    UsarCLS.Config_Perifericos_Serie_ECF, _
                                                    UsarCLS.Config_Data_Movimento_ECF, _
                                                    UsarCLS.ConfigLoja, _
                                                    UsarCLS.Config_Perifericos_Numero_ECF)

                    End If

                End If

            ElseIf selecao = "CONSULTA PARCELAS" Then ' GRAVA IMPRESSORA TEF

                ret = TransacaoConsultaParcelas(NSU)

                If ret = 0 Then
                    Dim Arquivo_A_Imprimir As String = UsarTEF.Config_Caminho_TEF & NSU & "." _
                                                        & UsarCLS.crtNumeroFixo(UsarCLS.CaixaNumero, 3, 0)
                    If IO.File.Exists(Arquivo_A_Imprimir) = True Then

                        ' The print result is ignored here too. Confirmation and FinalizaTransacao
                        ' follow only when the receipt file exists.
                        UsarECF.ImprimeTEFADMECF(UsarCLS.Config_Perifericos_Modelo_ECF, _
                                                    Arquivo_A_Imprimir, _
                                                    UsarTEF.Config_Vias_TEF, _
                                                    UsarCLS.CaixaNumero, _
                                                    UsarCLS.ComPAF, _
                                                    UsarCLS.ConexaoDadosLocal, _
                                                    UsarCLS.Config_Perifericos_Serie_ECF, _
                                                    UsarCLS.Config_Data_Movimento_ECF, _
                                                    UsarCLS.ConfigLoja, _
                                                    UsarCLS.Config_Perifericos_Numero_ECF)
                        ConfirmaCartaoCredito(NSU)

                        FinalizaTransacao()
                    End If

                End If


            ElseIf selecao = "8" Then
                ConfiguraDPOS()         ' seleciona modelo DPOS em uso

            End If

            ' True means a branch ran without an exception. It is set even when ret is non-zero or
            ' no branch matched.
            FinalizaTEF = True

        Catch ex As Exception
            MsgBox(ex.Message)
        Finally

            ' Restores the normal cursor whatever path the branches took.
            Me.Cursor = Cursors.Default

        End Try

    End Function

End Class
