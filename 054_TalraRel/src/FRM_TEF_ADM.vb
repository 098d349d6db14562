' Shows a keyboard-driven list of TEF administrative functions read from the [Tef Funções ADM]
' table and runs the one the user picks. On load, GradeADD fills the list, and the form closes
' itself if that fails. Enter on the list, F2 on the form and the operations menu button all call
' FinalizaTEF. FinalizaTEF takes the selected row's text from SelectRow and branches on it to call
' a TEF transaction routine. For several branches it then prints the receipt file that the TEF
' leaves in its configured folder through the ECF, and confirms the transaction or reports it as
' not confirmed.
Imports ClassesMisterChefNet.ClasseTEF
Imports ClassesMisterChefNet.ClasseFuncoesGerais
Imports ClassesMisterChefNet.Configuracoes
Imports System.Data.SqlClient
Imports DevExpress
Imports RenbeTia
Imports Util.Conversoes.Converters
Imports System.IO


Public Class FRM_TEF_ADM

    ''' <summary>
    ''' The skin assembly is registered before LoadFrm builds the list so the skinned controls can
    ''' use it. A False result from LoadFrm closes the form at once, and any exception here ends the
    ''' handler with no message.
    ''' </summary>
    Private Sub FRM_TEF_ADM_Load(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles MyBase.Load
        Try
            DevExpress.Skins.SkinManager.Default.RegisterAssembly(GetType(DevExpress.UserSkins.TaldaviaMisterChefSkindefault).Assembly)

            If LoadFrm() = True Then
            Else
                Me.Close()
            End If

        Catch ex As Exception

        End Try
    End Sub

#Region "LOAD FORM"
    ''' <summary>
    ''' Returns True only when GradeADD succeeds. If an exception reaches this level, it shows the
    ''' message and returns False, which makes the Load handler close the form.
    ''' </summary>
    Private Function LoadFrm() As Boolean
        LoadFrm = False

        Try
            ' These shared globals are assigned before GradeADD runs, so they hold this form's
            ' values while the list is being filled.
            FormularioProgramaErro = "Escolha de Funcoes ADM TEF"
            ExeProgramaErro = "TalraRel"


            If GradeADD() = True Then
                LoadFrm = True
            Else
                LoadFrm = False
                Exit Function
            End If
        Catch ex As Exception
            MsgBox(ex.Message)
        End Try
    End Function
#End Region

    ''' <summary>
    ''' Opens its own connection on Config.ConexaoDados and reads every row. Each row's code and
    ''' name go to FuncoesDados.GradeTicketTEFADD, which adds them to lstFuncao. Returns True only
    ''' if every row was added. The first False from the helper returns False and leaves the rows
    ''' added so far in the list.
    ''' </summary>
    Function GradeADD() As Boolean
        GradeADD = False

        Try
            lstFuncao.Items.Clear()

            Dim SqlDados_SELECT As SqlCommand
            Dim rs As SqlDataReader
            Using conexaoDadosSqlComposicao As New SqlClient.SqlConnection(Config.ConexaoDados)

            SqlDados_SELECT = New SqlCommand("SELECT * FROM [Tef Funções ADM] ORDER BY [Código Função]", conexaoDadosSqlComposicao)

            conexaoDadosSqlComposicao.Open()

            rs = SqlDados_SELECT.ExecuteReader

            ' The query orders by [Código Função], so the list shows functions in code order and
            ' not in name order.
            Do While (rs.Read)

                'adicionar itens na grade
                If FuncoesDados.GradeTicketTEFADD(lstFuncao, rs("Código Função"), rs("Nome Função")) = False Then
                    GradeADD = False
                    ' Leaving the function here still passes through the end of the Using block,
                    ' so the connection is disposed on this early exit too.
                    Exit Function
                End If
            Loop
            rs.Close()
            End Using

            'marcar linha inicial 
            Try
                ' Preselecting the first item lets Enter or F2 act without the user moving the
                ' selection. On an empty table this indexer throws, and the inner Catch ignores
                ' it, so GradeADD still returns True with nothing selected.
                lstFuncao.Items.Item(0).Selected = True
            Catch ex As Exception
            End Try

            'retorno
            GradeADD = True
        Catch ex As Exception
            MsgBox(ex.Message)
        End Try
    End Function

#Region "CloseFrm"
    Private Sub CloseFrm()
        Try
            Me.Close()
        Catch ex As Exception
        End Try
    End Sub
#End Region

#Region "KeyDown do form"
    Private Sub FRM_TEF_ADM_KeyDown(ByVal sender As Object, ByVal e As System.Windows.Forms.KeyEventArgs) Handles Me.KeyDown
        Try
            If e.KeyCode = Keys.Escape Then
                CloseFrm()
                e.Handled = False
            ElseIf e.KeyCode = Keys.F2 Then
                FinalizaTEF()
                e.Handled = False
            End If
        Catch ex As Exception

        End Try
    End Sub
#End Region

#Region "Opção Lista FUNCAO"
    Private Sub lstFuncao_KeyDown(ByVal sender As Object, ByVal e As System.Windows.Forms.KeyEventArgs) Handles lstFuncao.KeyDown
        Try
            If e.KeyCode = Keys.Enter Then
                FinalizaTEF()
                e.Handled = False
            End If
        Catch ex As Exception

        End Try
    End Sub
#End Region

    ''' <summary>
    ''' Returns the first subitem text of the first selected row, scanning from the top; with rows 0
    ''' to 3 and row 2 selected, it returns row 2's text. It returns FuncoesDados.Nullo for an empty
    ''' list, and also when no row is selected, because the loop then ends without changing the
    ''' initial value.
    ''' </summary>
    Private Function SelectRow() As String
        SelectRow = FuncoesDados.Nullo

        Try
            If lstFuncao.Items.Count = 0 Then
                SelectRow = FuncoesDados.Nullo
                Exit Function
            End If

            For Row As Integer = 0 To lstFuncao.Items.Count - 1
                If lstFuncao.Items(Row).Selected = True Then
                    SelectRow = lstFuncao.Items(Row).SubItems(0).Text.ToString
                    Exit Function
                End If
            Next
        Catch ex As Exception
            MsgBox(ex.Message)
        End Try
    End Function

    ''' <summary>
    ''' The TEF library path is set and the wait cursor shown before the Try, and the Finally always
    ''' restores the default cursor. Returns True whenever the Select finishes without an exception,
    ''' whatever retorno was. Text that matches no Case does nothing and still returns True.
    ''' </summary>
    Private Function FinalizaTEF() As Boolean
        FinalizaTEF = False

        'indicando a localização da dll que faz a comunicação com o TEF
        FuncoesDados.UsarTEF.CaminhoTEF("Dedicado")
        Me.Cursor = Cursors.WaitCursor

        Try
            Dim NSU As String
            Dim retorno As Integer = 0
            Dim arq_Cancelamento As String
            Dim arq_Reimpressao As String
            Dim arq_Debito As String
            Dim arq_PreAutorizacao As String
            Dim cnf As String

            ' This starting value is passed unchanged to the sales summary, pre-authorization and
            ' installments calls; only the cancellation branch replaces it with user input.
            NSU = "000000"

            Select Case SelectRow()
                Case "REIMPRESSAO"
                    'REIMPRESSAO DO ÚLTIMO CUPOM
                    retorno = TransacaoReimpressaoCupom()

                    If retorno = 0 Then   '0 = SUCESSO
                        ' Reprint always reads the fixed file ULTIMO.PRN in the TEF folder. If
                        ' retorno is not 0 or the file is missing, nothing is printed and nothing
                        ' is confirmed.
                        arq_Reimpressao = FuncoesDados.UsarTEF.Config_Caminho_TEF & "ULTIMO.PRN"

                        'se o arquivo existir...
                        If File.Exists(arq_Reimpressao) = True Then

                            'imprimir cupom de REIMPRESSAO
                            If FuncoesDados.UsarECF.ImprimeTEFADMECF(Config.Config_Perifericos_Modelo_ECF, arq_Reimpressao, FuncoesDados.UsarTEF.Config_Vias_TEF, Config.CaixaNumero, FuncoesDados.ComCLS.comTempECF, Config.ConexaoDadosLocal, Config.Config_Perifericos_Serie_ECF, Config.Config_Data_Movimento_ECF, ConfigLoja, Config.Config_Perifericos_Numero_ECF, True) = True Then
                                ' Reprint confirms with the fixed value "000000" rather than with
                                ' an NSU from the transaction.
                                cnf = "000000"
                                'CONFIRMATRANSACAO
                                ConfirmaCartaoCredito(cnf)
                            Else
                                'IMPRESSAO NAO CONFIRMADO
                                FuncoesDados.UsarTEF.Nao_Confirma_TEF("Dedicado", "", "")

                                ' The transaction is confirmed even when printing fails. The
                                ' failure branch only reports non-confirmation first. The same
                                ' order holds for the sales summary.
                                cnf = "000000"
                                'CONFIRMATRANSACAO
                                ConfirmaCartaoCredito(cnf)
                            End If
                        End If
                    End If

                Case "ABERTURA DIA"
                    'INICIA FUNCAO ADM DPOS
                    retorno = InicializaDPOS()

                    ' Only 0 counts as success; any other return code shows the failure message,
                    ' and the same rule applies to closing the day.
                    If retorno = 0 Then
                        MsgBox("TEF inicializado !", vbInformation, "TEF")
                    Else
                        MsgBox("Não foi possível iniciar o dia !", vbInformation, "TEF")
                    End If

                Case "FECHAMENTO DIA"
                    'FINALIZA FUNCAO ADM DPOS
                    retorno = FinalizaDPOS()

                    If retorno = 0 Then
                        MsgBox("TEF finalizado !", vbInformation, "TEF")
                    Else
                        MsgBox("Não foi possível finalizar o dia !", vbInformation, "TEF")
                    End If

                Case "CANCELAMENTO VENDA"
                    ' If TelaInputDados returns False, the function returns False before any TEF
                    ' call is made.
                    If FuncoesDados.TelaInputDados("NSU", False, "") = False Then
                        FinalizaTEF = False
                        Exit Function
                    End If

                    'CANCELAMENTO TRANSACAO DE CRÉDITO
                    NSU = crtNumeroFixo(FuncoesDados.VariavelInputPadrao, 6, 0)
                    ' The typed value passes through crtNumeroFixo with length 6, and that same
                    ' NSU is then used for the cancellation, the receipt file name and the
                    ' confirmation.
                    retorno = TransacaoCancelamentoPagamento(NSU)

                    ' The receipt file is the TEF folder plus the NSU, a dot and the register
                    ' number formatted by crtNumeroFixo to three positions. For NSU 123456 on
                    ' register 5, the name is 123456, then a dot, then 5 in three positions. If
                    ' printing fails here, the transaction is only reported as not confirmed, and
                    ' neither ConfirmaCartaoCredito nor FinalizaTransacao runs.
                    If retorno = 0 Then   '0 = SUCESSO
                        'ARQUIVO TEF PARA SER IMPRESSO
                        arq_Cancelamento = FuncoesDados.UsarTEF.Config_Caminho_TEF & NSU & "." & crtNumeroFixo(Config.CaixaNumero, 3, 0)

                        'se o arquivo existir...
                        If File.Exists(arq_Cancelamento) = True Then

                            'imprimir cupom de cancelamento
                            If FuncoesDados.UsarECF.ImprimeTEFADMECF(Config.Config_Perifericos_Modelo_ECF, arq_Cancelamento, FuncoesDados.UsarTEF.Config_Vias_TEF, Config.CaixaNumero, FuncoesDados.ComCLS.comTempECF, Config.ConexaoDadosLocal, Config.Config_Perifericos_Serie_ECF, Config.Config_Data_Movimento_ECF, ConfigLoja, Config.Config_Perifericos_Numero_ECF, True) = True Then
                                'CONFIRMATRANSACAO
                                ConfirmaCartaoCredito(NSU)
                                'FINALIZATRANSACAO
                                FinalizaTransacao()
                            Else
                                'IMPRESSAO NAO CONFIRMADO
                                FuncoesDados.UsarTEF.Nao_Confirma_TEF("Dedicado", "CRÉDITO", NSU)
                            End If
                        End If
                    End If

                ' The sales summary uses the same file naming with the initial NSU. It confirms in
                ' both print outcomes and never calls FinalizaTransacao, unlike cancellation.
                Case "RESUMO DE VENDAS"
                    'CONSULTANDO RESUMO DE VENDA
                    retorno = TransacaoResumoVendas(NSU)

                    If retorno = 0 Then   '0 = SUCESSO
                        'ARQUIVO TEF PARA SER IMPRESSO
                        arq_Debito = FuncoesDados.UsarTEF.Config_Caminho_TEF & NSU & "." & crtNumeroFixo(Config.CaixaNumero, 3, 0)

                        'se o arquivo existir...
                        If File.Exists(arq_Debito) = True Then

                            'imprimir cupom de resumo
                            If FuncoesDados.UsarECF.ImprimeTEFADMECF(Config.Config_Perifericos_Modelo_ECF, arq_Debito, FuncoesDados.UsarTEF.Config_Vias_TEF, Config.CaixaNumero, FuncoesDados.ComCLS.comTempECF, Config.ConexaoDadosLocal, Config.Config_Perifericos_Serie_ECF, Config.Config_Data_Movimento_ECF, ConfigLoja, Config.Config_Perifericos_Numero_ECF, True) = True Then
                                'CONFIRMATRANSACAO
                                ConfirmaCartaoCredito(NSU)
                            Else
                                'IMPRESSAO NAO CONFIRMADO
                                FuncoesDados.UsarTEF.Nao_Confirma_TEF("Dedicado", "", NSU)

                                'CONFIRMATRANSACAO
                                ConfirmaCartaoCredito(NSU)
                            End If
                        End If
                    End If

                ' Pre-authorization prints the receipt when the file exists but ignores the print
                ' result, and neither confirms the transaction nor reports it as not confirmed.
                Case "CONSULTA PRE-AUTORIZACAO CARTAO DE CREDITO"
                    'CONSULTANDO PRE-AUTORIZACAO
                    retorno = TransacaoPreAutorizacaoCartaoCredito(NSU)

                    If retorno = 0 Then   '0 = SUCESSO
                        'ARQUIVO TEF PARA SER IMPRESSO
                        arq_PreAutorizacao = FuncoesDados.UsarTEF.Config_Caminho_TEF & NSU & "." & crtNumeroFixo(Config.CaixaNumero, 3, 0)

                        'se o arquivo existir...
                        If File.Exists(arq_PreAutorizacao) = True Then

                            'imprimir cupom de pre-autorizacao
                            FuncoesDados.UsarECF.ImprimeTEFADMECF(Config.Config_Perifericos_Modelo_ECF, arq_PreAutorizacao, FuncoesDados.UsarTEF.Config_Vias_TEF, Config.CaixaNumero, FuncoesDados.ComCLS.comTempECF, Config.ConexaoDadosLocal, Config.Config_Perifericos_Serie_ECF, Config.Config_Data_Movimento_ECF, ConfigLoja, Config.Config_Perifericos_Numero_ECF, True)

                        End If
                    End If

                ' The installments query reuses the pre-authorization path variable. When the file
                ' exists, it confirms and finalizes whether or not printing succeeded.
                Case "CONSULTA PARCELAS"
                    'CONSULTANDO PARCELAS
                    retorno = TransacaoConsultaParcelas(NSU)

                    If retorno = 0 Then   '0 = SUCESSO
                        'ARQUIVO TEF PARA SER IMPRESSO
                        arq_PreAutorizacao = FuncoesDados.UsarTEF.Config_Caminho_TEF & NSU & "." & crtNumeroFixo(Config.CaixaNumero, 3, 0)

                        'se o arquivo existir...
                        If File.Exists(arq_PreAutorizacao) = True Then

                            'imprimir cupom de parcelas
                            FuncoesDados.UsarECF.ImprimeTEFADMECF(Config.Config_Perifericos_Modelo_ECF, arq_PreAutorizacao, FuncoesDados.UsarTEF.Config_Vias_TEF, Config.CaixaNumero, FuncoesDados.ComCLS.comTempECF, Config.ConexaoDadosLocal, Config.Config_Perifericos_Serie_ECF, Config.Config_Data_Movimento_ECF, ConfigLoja, Config.Config_Perifericos_Numero_ECF, True)

                            'CONFIRMATRANSACAO
                            ConfirmaCartaoCredito(NSU)
                            'FINALIZATRANSACAO
                            FinalizaTransacao()
                        End If
                    End If
                ' This branch runs the TEF environment configuration directly, with no return
                ' code, printing or confirmation.
                Case "8"
                    'CONFIGURACOES DO AMBIENTE TEF
                    ClassesMisterChefNet.ClasseTEF.ConfiguraDPOS()
            End Select

            'retorno
            FinalizaTEF = True
        Catch ex As Exception
            ' After the message, the function returns False, and the Finally still restores the
            ' cursor.
            MsgBox(ex.Message)
        Finally
            Me.Cursor = Cursors.Default
        End Try
    End Function

#Region "Opção Fim"
    ''' <summary>
    ''' Closes the form through CloseFrm, the same path Escape takes.
    ''' </summary>
    Private Sub btnFim_ItemClick(ByVal sender As System.Object, ByVal e As DevExpress.XtraBars.ItemClickEventArgs) Handles btnFim.ItemClick
        Try
            CloseFrm()
        Catch ex As Exception

        End Try
    End Sub
#End Region

    ''' <summary>
    ''' Runs the same dispatch as F2 on the form and Enter on the list, and discards its Boolean
    ''' result.
    ''' </summary>
    Private Sub btnMenuOperacoes_ItemClick(ByVal sender As System.Object, ByVal e As DevExpress.XtraBars.ItemClickEventArgs) Handles btnMenuOperacoes.ItemClick
        Try
            FinalizaTEF()
        Catch ex As Exception

        End Try
    End Sub
End Class
