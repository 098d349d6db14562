' Drives an ECF fiscal printer through MFD-style calls. It prepares a working folder and INI file,
' prints non-fiscal receipt documents for payments, and turns the printer's status bytes into
' readable messages. SwedaRetornoECF reads the shared field iRET and asks the printer for status
' only when iRET is nonzero, so the caller must store the previous command's result there before
' calling it. It also leaves the ErroLeve flag for the caller to read. ExibeErro and ExibeRetorno
' expose private text through setters that discard their value.
Imports System.Data.SqlClient
Imports System.IO


Partial Module ClassesSweda

    Private SwedaTextoGerencial As String
    Dim ComCLS As New ClassesSelleRioNet.ClasseFuncoesGerais
    Dim ComSEG As New ClassesSelleRioNet.ClasseSegurancaInterna
    Dim ComCLF As New ClassesFiscais


    Public iACK As Integer
    Public iST1, iST2 As Integer
    ''' <summary>
    ''' iRET decides whether SwedaRetornoECF queries the printer: 0 is reported as a communication
    ''' error without any query.
    ''' </summary>
    Public iRET, iValue As Integer
    Public shortValue As Short
    Public sRetorno, sBuffer, sBuffer2 As String

    ''' <summary>
    ''' Set by SwedaRetornoECF; True means the only condition found was the low-paper bit.
    ''' </summary>
    Public ErroLeve As Boolean

    Private Nullo As String = ""

    Private SwedaRetornoErro As String = ""
    ''' <summary>
    ''' A 3000-space string, copied into SwedaRetornoTexto, so ExibeRetorno returns 3000 spaces
    ''' until that field is reassigned.
    ''' </summary>
    Private SwedaRetornoTextoFixo As String = Space$(3000)
    Private SwedaRetornoTexto As String = SwedaRetornoTextoFixo

    ''' <summary>
    ''' Bound 20 gives indices 0 through 20, so each array holds 21 entries.
    ''' </summary>
    Public Aliquotas_Z(20) As Aliquotas_Z1
    Public BASE_ICMS_Z(20) As BASE_ICMS_Z1

    ''' <summary>
    ''' The setter ignores its value, so assigning to this property leaves SwedaRetornoErro
    ''' unchanged; the same holds for ExibeRetorno.
    ''' </summary>
    Public Property ExibeErro() As String
        Get
            ExibeErro = SwedaRetornoErro
        End Get
        Set(ByVal Value As String)
            'não faz nada
        End Set
    End Property

    Public Property ExibeRetorno() As String
        Get
            ExibeRetorno = SwedaRetornoTexto
        End Get
        Set(ByVal Value As String)
            'não faz nada
        End Set
    End Property
    ''' <summary>
    ''' Returns True only when the folder creation and both INI writes finish without throwing; an
    ''' exception is shown in a message box and the result stays False.
    ''' </summary>
    Public Function SwedaAlteraRegistry() As Boolean
        SwedaAlteraRegistry = False

        Try

            ' The folder must exist before CONVERSOR.INI can be written inside it.
            DARUMA32.pathCreate("C:\Sweda\")

            ComCLS.WriteConfig("Sistema", "Path", "C:\Sweda\", "C:\Sweda\CONVERSOR.INI")
            ComCLS.WriteConfig("Sistema", "Zaut", "0", "C:\Sweda\CONVERSOR.INI")


            SwedaAlteraRegistry = True
        Catch ex As Exception
            MsgBox(ex.Message)
        End Try

    End Function

    ''' <summary>
    ''' Returns True only if every printer call returns 1; any other result cancels the open
    ''' non-fiscal document and returns False at once, and the cancel call's own result is ignored.
    ''' For "AL" each payment becomes a complete document of its own, so payments of 10 and 20 give
    ''' two documents of 10 and 20. Any other state gives one document for total, with one payment
    ''' call per entry. With an empty list, "AL" prints nothing and returns True, while other states
    ''' still open, register and close a document with no payment call.
    ''' </summary>
    Public Function SwedaRecebimentoAssinadasNaoFiscal(ByVal total As String, ByVal tiposPagamento As List(Of TipoPagamento), ByVal uf As String) As Boolean

        frmClear(-1)

        Dim resultado As Integer

        If uf = "AL" Then

            ' Per-payment branch: open, register, totalize, pay and close repeat inside the loop.
            ' If a later payment fails, the documents already closed for earlier payments stay
            ' printed.
            For i As Integer = 0 To tiposPagamento.Count - 1
                Dim formaPagamento As TipoPagamento = tiposPagamento(i)
                resultado = 0

                ' Abre o documento Não Fiscal - 0,26
                resultado = ECF_AbreRecebimentoNaoFiscalMFD("", "", "")
                If resultado <> 1 Then
                    resultado = 0
                    ' Em caso de erro - Cancela o documento Não Fiscal
                    resultado = ECF_CancelaRecebimentoNaoFiscalMFD("", "", "")
                    Return False
                End If

                resultado = 0
                ' Efetua um Recebimento Nao Fiscal - 0,27
                resultado = ECF_EfetuaRecebimentoNaoFiscalMFD(ClassesSelleRioNet.Configuracoes.Config.NumOutrosRecebimentos, ComCLS.C_moneyCampo(formaPagamento.Valor).ToString)
                If resultado <> 1 Then
                    resultado = 0
                    ' Em caso de erro - Cancela o documento Não Fiscal
                    resultado = ECF_CancelaRecebimentoNaoFiscalMFD("", "", "")
                    Return False
                End If

                resultado = 0
                resultado = ECF_TotalizaRecebimentoMFD()
                If resultado <> 1 Then
                    resultado = 0
                    ' Em caso de erro - Cancela o documento Não Fiscal
                    resultado = ECF_CancelaRecebimentoNaoFiscalMFD("", "", "")
                    Return False
                End If

                resultado = 0
                ' Efetua o pagamento - 0,28
                resultado = ECF_EfetuaFormaPagamentoMFD(formaPagamento.Descricao, ComCLS.C_moneyCampo(formaPagamento.Valor).ToString, "01", "")
                If resultado <> 1 Then
                    resultado = 0
                    ' Em caso de erro - Cancela o documento Não Fiscal
                    resultado = ECF_CancelaRecebimentoNaoFiscalMFD("", "", "")
                    Return False
                End If


                resultado = 0
                resultado = ECF_FechaRecebimentoNaoFiscalMFD("Valor Creditado.")
                If resultado <> 1 Then
                    resultado = 0
                    ' Em caso de erro - Cancela o documento Não Fiscal
                    resultado = ECF_CancelaRecebimentoNaoFiscalMFD("", "", "")
                    Return False
                End If
            Next
        Else

            resultado = 0

            ' Abre o documento Não Fiscal - 0,26
            resultado = ECF_AbreRecebimentoNaoFiscalMFD("", "", "")
            If resultado <> 1 Then
                resultado = 0
                ' Em caso de erro - Cancela o documento Não Fiscal
                resultado = ECF_CancelaRecebimentoNaoFiscalMFD("", "", "")
                Return False
            End If

            resultado = 0
            ' Efetua um Recebimento Nao Fiscal - 0,27
            resultado = ECF_EfetuaRecebimentoNaoFiscalMFD(ClassesSelleRioNet.Configuracoes.Config.NumOutrosRecebimentos, ComCLS.C_moneyCampo(total).ToString)


            If resultado <> 1 Then
                resultado = 0
                ' Em caso de erro - Cancela o documento Não Fiscal
                resultado = ECF_CancelaRecebimentoNaoFiscalMFD("", "", "")
                Return False
            End If

            resultado = 0
            ' Totalizing must happen before any payment call, so the payment loop comes after this
            ' check.
            resultado = ECF_TotalizaRecebimentoMFD()
            If resultado <> 1 Then
                resultado = 0
                ' Em caso de erro - Cancela o documento Não Fiscal
                resultado = ECF_CancelaRecebimentoNaoFiscalMFD("", "", "")
                Return False
            End If


            For i As Integer = 0 To tiposPagamento.Count - 1
                Dim formaPagamento As TipoPagamento = tiposPagamento(i)
                resultado = 0
                ' Efetua o pagamento - 0,28
                resultado = ECF_EfetuaFormaPagamentoMFD(formaPagamento.Descricao, ComCLS.C_moneyCampo(formaPagamento.Valor).ToString, "01", "")
                If resultado <> 1 Then
                    resultado = 0
                    ' Em caso de erro - Cancela o documento Não Fiscal
                    resultado = ECF_CancelaRecebimentoNaoFiscalMFD("", "", "")
                    Return False
                End If
            Next

            resultado = 0
            ' Closing runs only after every payment in the list succeeded.
            resultado = ECF_FechaRecebimentoNaoFiscalMFD("Valor Creditado.")
            If resultado <> 1 Then
                resultado = 0
                ' Em caso de erro - Cancela o documento Não Fiscal
                resultado = ECF_CancelaRecebimentoNaoFiscalMFD("", "", "")
                Return False
            End If
        End If

        Return True

    End Function

    ''' <summary>
    ''' Builds one line of text per status condition the printer reports and returns it, or an empty
    ''' string when nothing is flagged. When Exibe is True, the text is also shown in a message box.
    ''' The communication and acknowledge errors are shown but not returned in that case, and the
    ''' function returns an empty string for them.
    ''' </summary>
    Public Function SwedaRetornoECF(ByVal Exibe As Boolean) As String
        Dim s As String
        Dim ACK, ST1, ST2 As Integer
        Dim RetErr As Integer
        SwedaRetornoECF = Nullo
        ErroLeve = False

        Try
            s = Nullo
            ' The status query fills ACK, ST1, ST2 and RetErr by reference; when iRET is 0 they
            ' are never read.
            If (iRET <> 0) Then
                DeclaracoesSweda.ECF_RetornoImpressoraMFD(ACK, ST1, ST2, RetErr)
            Else
                If Exibe Then
                    ErroLeve = False
                    MsgBox("Erro de comunicação com a impressora !", vbCritical, "ECF")
                    Return SwedaRetornoECF
                Else
                    ErroLeve = False
                    SwedaRetornoECF = "Erro de comunicação com a impressora !"
                    Return SwedaRetornoECF
                End If
            End If
            ' 6 is the ASCII acknowledge code; any other value means the status bytes cannot be
            ' trusted, so decoding stops.
            If (ACK <> 6) Then
                If Exibe Then
                    ErroLeve = False
                    MsgBox("Erro ao analisar retorno do ECF !", vbCritical, "ECF")
                    Return SwedaRetornoECF
                Else
                    ErroLeve = False
                    SwedaRetornoECF = "Erro ao analisar retorno do ECF !"
                    Return SwedaRetornoECF
                End If
            End If

            ' Each test subtracts the bit it handles, walking from 128 down to 1, so every set bit
            ' of a 0-255 byte is reported once. For example, ST1 = 66 reports low paper (64) and
            ' then an open coupon (2).
            If (ST1 >= 128) Then
                ErroLeve = False
                s = "Fim de Papel." & vbCr
                ST1 = ST1 - 128
            End If
            ' Because every later branch sets ErroLeve back to False, it ends True only when this
            ' bit is set and no lower ST1 bit and no ST2 bit is set. The message is added only if
            ' the INI option is "1", so the bit can set ErroLeve while adding no text.
            If (ST1 >= 64) Then
                ErroLeve = True
                If ComCLS.ReadConfig("ECF", "Pouco Papel", "0", "C:\ms\sellerionet\sellerionet.ini") = "1" Then
                    s = s & "Pouco Papel." & vbCr
                End If

                ST1 = ST1 - 64
            End If
            If (ST1 >= 32) Then
                ErroLeve = False
                s = s & "Erro no relógio." & vbCr
                ST1 = ST1 - 32
            End If
            If (ST1 >= 16) Then
                ErroLeve = False
                s = s & "Impressora em erro." & vbCr
                ST1 = ST1 - 16
            End If
            If (ST1 >= 8) Then
                ErroLeve = False
                s = s & "Primeiro dado do comando não foi Esc." & vbCr
                ST1 = ST1 - 8
            End If
            If (ST1 >= 4) Then
                ErroLeve = False
                s = s & "Comando inexistente." & vbCr
                ST1 = ST1 - 4
            End If
            If (ST1 >= 2) Then
                ErroLeve = False
                s = s & "Cupom fiscal aberto." & vbCr
                ST1 = ST1 - 2
            End If
            If (ST1 >= 1) Then
                ErroLeve = False
                s = s & "Número de parâmetros inválido no comando." & vbCr
                ST1 = ST1 - 1
            End If
            If (ST2 >= 128) Then
                ErroLeve = False
                s = s & "Tipo de Parâmetro de comando inválido." & vbCr
                ST2 = ST2 - 128
            End If
            If (ST2 >= 64) Then
                ErroLeve = False
                s = s & "Memória fiscal lotada." & vbCr
                ST2 = ST2 - 64
            End If
            If (ST2 >= 32) Then
                ErroLeve = False
                s = s & "Erro na CMOS." & vbCr
                ST2 = ST2 - 32
            End If
            If (ST2 >= 16) Then
                'Alíquota não programada
                ErroLeve = False
                s = s & "Alíquota não programada." & vbCr
                ST2 = ST2 - 16
            End If
            If (ST2 >= 8) Then
                ErroLeve = False
                s = s & "Capacidade de alíquota programáveis lotada." & vbCr
                ST2 = ST2 - 8
            End If
            If (ST2 >= 4) Then
                ErroLeve = False
                s = s & "Cancelamento não permitido." & vbCr
                ST2 = ST2 - 4
            End If
            If (ST2 >= 2) Then
                ErroLeve = False
                s = s & "CGC/IE do proprietário não programados." & vbCr
                ST2 = ST2 - 2
            End If
            If (ST2 >= 1) Then
                ErroLeve = False
                s = s & "Comando não executado." & vbCr
                ST2 = ST2 - 1
            End If
            ' A nonzero extended error code is translated and appended after the status-bit
            ' messages; it does not change ErroLeve.
            If (RetErr <> 0) Then
                s = s & ConverteErroMsgSweda(CStr(RetErr))
            End If
            ' All-blank text leaves the result as the empty Nullo value.
            If Trim(s) <> "" Then
                SwedaRetornoECF = s
            End If
            If Exibe And Trim(SwedaRetornoECF) <> "" Then
                ' KeyBloqueado(False) is called before the message box, both here and in the
                ' exception handler.
                ClassesSelleRioNet.ClasseFuncoesGerais.KeyBloqueado(False)
                MsgBox(SwedaRetornoECF, MsgBoxStyle.Exclamation, "ECF")
            End If
        Catch ex As Exception
            ' On an exception, the result is whatever had been assigned before the failure,
            ' usually the empty string.
            ClassesSelleRioNet.ClasseFuncoesGerais.KeyBloqueado(False)
            MsgBox(ex.Message)
        End Try
    End Function

End Module
