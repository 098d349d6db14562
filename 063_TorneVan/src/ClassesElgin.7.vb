' Wraps calls into the DeclaracoesElgin fiscal printer library and reports results through shared
' fields instead of return values. Most functions first clear that state with RetornoLimpo, then
' make one or more library calls, leaving results in iRET, ElginRetornoTexto, ElginRetornoErro and
' ErroLeve; the Boolean result only says whether the caller may go on. A library result other than
' 1 is a failure, and usually ElginRetornoECF then builds the error text while ErroLeve decides
' whether the failure still counts as success. Status bytes are turned into concatenated labels by
' ValorStatusEstendidoMFD and ValorFlagFiscalMFD, which the check functions search by substring.
' Management reports are printed in ten-line blocks read back from a text file, and
' ElginCarregaRelatorioGerencialECF matches a fixed list of report names against the device's
' report list.
Imports System.IO

Partial Public Class ClassesElgin

    ''' <summary>
    ''' Registers the application identifier with the printer through Elgin_ProgramaIdAplicativoMFD.
    ''' Erro chooses how a failure is handled: when True, ElginRetornoECF fills ElginRetornoErro and
    ''' ErroLeve picks the result; when False, the function returns False at once with no error
    ''' text, so a caller can probe quietly. An exception shows a message box, and the function then
    ''' ends without a Return, giving the default False.
    ''' </summary>
    Public Function ElginConfiguraAplicativoECF(ByVal aplTexto1 As String, ByVal Erro As Boolean) As Boolean
        Dim retorno As Boolean = False

        RetornoLimpo(-1)
        Try
            iRET = 0
            iRET = DeclaracoesElgin.Elgin_ProgramaIdAplicativoMFD(aplTexto1)
            If iRET <> 1 Then
                '06/02/2013 (esta emitindo mensagem desnecessária na viragem do dia)
                If Erro = True Then
                    ElginRetornoErro = ElginRetornoECF(True, True)
                Else
                    Return False
                End If
                ' ErroLeve, as it stands after ElginRetornoECF, turns a light failure into True so
                ' the caller carries on as if the call had worked; any other failure gives False.
                If ErroLeve = True Then
                    Return True
                Else
                    Return False
                End If
            End If
            Return True
        Catch oErr As Exception
            MsgBox(oErr.Message)
        End Try
    End Function

    ''' <summary>
    ''' Reads the extended status byte and reports through ElginRetornoTexto whether bit value 4 is
    ''' set: "1" when the decoded label text contains "Relatório Gerencial Aberto", "0" otherwise.
    ''' The Boolean result only says whether the status could be read. Example: a status of 5
    ''' decodes to both the report label and the non-fiscal label, giving "1".
    ''' </summary>
    Public Function ElginChecaCupomNaoVinculadoFiscalECF() As Boolean
        Dim Flags As Short
        Dim retorno As Boolean = False

        RetornoLimpo(-1)
        Try
            iRET = 0
            iRET = DeclaracoesElgin.Elgin_StatusEstendidoMFD(Flags)
            If iRET <> 1 Then
                ElginRetornoErro = ElginRetornoECF(True, True)
                If ErroLeve = True Then
                    Return True
                Else
                    Return False
                End If
            Else
                ' InStr returns 0 when the label is absent, so a substring search is needed
                ' because the decoder joins labels with no separator.
                If InStr(ValorStatusEstendidoMFD(Flags), "Relatório Gerencial Aberto") = 0 Then
                    ElginRetornoTexto = "0"
                Else
                    ElginRetornoTexto = "1"
                End If
                Return True
            End If
        Catch oErr As Exception
            MsgBox(oErr.Message)
        End Try
    End Function

    ''' <summary>
    ''' Decodes an extended status byte by testing bit values from 128 down to 1 and subtracting
    ''' each matched value, so each later test sees only the lower bits. Matching labels are
    ''' appended with no separator, which is why callers search with InStr. Bits 128 and 16 are
    ''' removed without a label, and 0 gives an empty string. Example: 36 = 32 + 4 yields "Permite
    ''' cancelamento do CNF" followed directly by "Relatório Gerencial Aberto".
    ''' </summary>
    Public Function ValorStatusEstendidoMFD(ByVal iStatus As Integer) As String
        Dim Flags As String
        ' The Catch block has no Return, so after an exception the function yields this preset
        ' Nullo value rather than any label text.
        ValorStatusEstendidoMFD = Nullo
        Try
            Flags = String.Empty
            If iStatus >= 128 Then
                iStatus = iStatus - 128
            End If
            If iStatus >= 64 Then
                iStatus = iStatus - 64
                Flags = Flags & "Estorno de Comprovante de Débito ou Crédito Permitido"
            End If
            If iStatus >= 32 Then
                iStatus = iStatus - 32
                Flags = Flags & "Permite cancelamento do CNF"
            End If
            If iStatus >= 16 Then
                iStatus = iStatus - 16
            End If
            If iStatus >= 8 Then
                iStatus = iStatus - 8
                Flags = Flags & "Totalizando Cupom"
            End If
            If iStatus >= 4 Then
                iStatus = iStatus - 4
                Flags = Flags & "Relatório Gerencial Aberto"
            End If
            If iStatus >= 2 Then
                iStatus = iStatus - 2
                Flags = Flags & "Comprovante de Débito ou Crédito Aberto"
            End If
            If iStatus >= 1 Then
                iStatus = iStatus - 1
                Flags = Flags & "Comprovante Não-Fiscal Aberto"
            End If
            Return Flags
        Catch oErr As Exception
            MsgBox(oErr.Message)
        End Try
    End Function

    ''' <summary>
    ''' Same check as the one above, but for bit value 1: ElginRetornoTexto is "1" when the
    ''' non-fiscal voucher label is present. MostraErro is passed to ElginRetornoECF, so a caller
    ''' can silence the error display while still getting the ErroLeve outcome.
    ''' </summary>
    Public Function ElginChecaCupomVinculadoFiscalECF(Optional ByVal MostraErro As Boolean = True) As Boolean
        Dim Flags As Short
        Dim retorno As Boolean = False

        RetornoLimpo(-1)
        Try
            iRET = 0
            iRET = DeclaracoesElgin.Elgin_StatusEstendidoMFD(Flags)
            If iRET <> 1 Then
                ElginRetornoErro = ElginRetornoECF(MostraErro, True)
                If ErroLeve = True Then
                    Return True
                Else
                    Return False
                End If
            Else
                If InStr(ValorStatusEstendidoMFD(Flags), "Comprovante Não-Fiscal Aberto") = 0 Then
                    ElginRetornoTexto = "0"
                Else
                    ElginRetornoTexto = "1"
                End If
                Return True
            End If
        Catch oErr As Exception
            MsgBox(oErr.Message)
        End Try
    End Function

    ''' <summary>
    ''' Decodes the fiscal flag byte with the same subtract-from-the-top scheme, 128 down to 1; bits
    ''' 64 and 16 are removed without a label. Flags is never assigned before the tests, so an input
    ''' of 0 returns Nothing rather than an empty string, while concatenation onto Nothing works as
    ''' onto "". Example: 9 = 8 + 1 yields "Já Houve Redução Z no Dia" followed directly by "Cupom
    ''' Fiscal Aberto".
    ''' </summary>
    Public Function ValorFlagFiscalMFD(ByVal Flag As Integer) As String
        Dim Flags As String
        ValorFlagFiscalMFD = Nullo
        Try
            If Flag >= 128 Then
                Flag = Flag - 128
                Flags = Flags & "Memória Fiscal sem Espaço"
            End If
            If Flag >= 64 Then
                Flag = Flag - 64
            End If
            If Flag >= 32 Then
                Flag = Flag - 32
                Flags = Flags & "Permite cancelar cupom fiscal"
            End If
            If Flag >= 16 Then
                Flag = Flag - 16
            End If
            If Flag >= 8 Then
                Flag = Flag - 8
                Flags = Flags & "Já Houve Redução Z no Dia"
            End If
            If Flag >= 4 Then
                Flag = Flag - 4
                Flags = Flags & "Horário de Verão Selecionado"
            End If
            If Flag >= 2 Then
                Flag = Flag - 2
                Flags = Flags & "Fechamento de Formas de Pagamento Iniciado"
            End If
            If Flag >= 1 Then
                Flag = Flag - 1
                Flags = Flags & "Cupom Fiscal Aberto"
            End If
            Return Flags
        Catch oErr As Exception
            MsgBox(oErr.Message)
        End Try
    End Function

    ''' <summary>
    ''' Closes the printer's serial port through Elgin_FechaPortaSerial, with the usual failure
    ''' handling: error text always shown, and ErroLeve decides the result.
    ''' </summary>
    Public Function ElginFechaDriverECF() As Boolean
        Dim retorno As Boolean = False

        RetornoLimpo(-1)
        Try
            iRET = 0
            iRET = DeclaracoesElgin.Elgin_FechaPortaSerial
            If iRET <> 1 Then
                ElginRetornoErro = ElginRetornoECF(True, True)
                If ErroLeve = True Then
                    Return True
                Else
                    Return False
                End If
            End If
            Return True
        Catch oErr As Exception
            MsgBox(oErr.Message)
        End Try
    End Function

    '=======================================
    Public Function ElginImprimeRelatorioGerencialECF(ByVal TextoECF As String, Optional ByVal MostraErro As Boolean = True) As Boolean
        ' Prints text in the currently open management report. An empty TextoECF is sent straight
        ' to Elgin_RelatorioGerencial. Any other text is written to a fixed file, read back and
        ' sent in blocks of up to ten lines. When "Quebra Gerencial" in sellerionet.ini is
        ' nonzero, the report is closed and a new one opened after that many blocks. Example with
        ' Quebra 3: blocks 1 to 3 go to the first report; before block 4 it is closed and a
        ' "GERAL" report is opened for blocks 4 to 6.
        Dim retorno As Boolean = False
        Dim arquivoENTRADA As String

        RetornoLimpo(-1)
        Try
            If TextoECF.Length() = 0 Then
                iRET = 0
                iRET = DeclaracoesElgin.Elgin_RelatorioGerencial(TextoECF)
                If iRET <> 1 Then
                    ElginRetornoErro = ElginRetornoECF(MostraErro, True)
                    If ErroLeve = True Then Return True Else Return False
                End If
                ElginRetornoTexto = Trim(ElginRetornoTexto)
                Return True
            Else
                arquivoENTRADA = "C:\Ms\Sellerionet\Gerencial.txt"  'pasta gerencial
                'Caso  EXISTA  DELETE
                If File.Exists(arquivoENTRADA) = True Then
                    Kill(arquivoENTRADA)
                End If
                'Cria Relatório Gerencial
                If ComCLS.WriteFileIO(arquivoENTRADA, TextoECF, True) = False Then
                    Return False
                End If
                'Imprime Gerencial

                Dim Texto As String
                Dim Controle As String
                Controle = Nullo

                Dim infilein As StreamReader
                Dim count, count2 As Integer
                ' A non-numeric setting makes CInt throw, which the outer handler shows as a
                ' message before returning False. A value of 0 never triggers the close-and-reopen
                ' step below.
                Dim contLinhaECF As Integer = CInt(ComCLS.ReadConfig("ECF", "Quebra Gerencial", "0", "C:\ms\sellerionet\sellerionet.ini"))

                Dim Numero As Integer = 0

                infilein = New StreamReader(arquivoENTRADA)
                ' Controle is not reassigned inside the loop, so the loop ends either through GoTo
                ' Final when a block read collects no lines, or through Return after a failure.
                Do Until Controle Is Nothing

                    count = 1
                    ' count runs from 1 to 10, so a block holds at most ten lines; ReadLine
                    ' returns Nothing at end of file, which ends the block early.
                    Do Until count = 11
                        Dim Texto2 As String = infilein.ReadLine()
                        ' InStr gives a position, and any nonzero position counts as True. Visual
                        ' Basic strings do not interpret backslash sequences, so both the searched
                        ' text and the appended "\x1B!\x1" are plain characters passed on to the
                        ' printer.
                        If InStr(Texto2, "\x1B!") Then
                            Texto2 = Texto2 & "\x1B!\x1"
                        End If
                        If Texto2 Is Nothing Then Exit Do
                        Texto = Texto & Texto2 & vbNewLine
                        count = count + 1
                    Loop
                    ' Texto is reset to Nothing after each send, so it stays Nothing only when the
                    ' first read of a block is already at end of file.
                    If Texto Is Nothing Then GoTo Final
                    ' Comparison binds tighter than And, so this is contLinhaECF And (contLinhaECF
                    ' = Numero). The comparison yields -1 or 0, so the test is nonzero only when
                    ' contLinhaECF is nonzero and equals the number of blocks already sent to the
                    ' current report.
                    If contLinhaECF And contLinhaECF = Numero Then
                        'Finaliza o GERENCIAL
                        If ElginFechaRelatorioGerencialECF(MostraErro) = False Then
                            infilein.Close()
                            Return False
                        End If
                        'Abre novo GERENCIAL
                        If ElginAbreRelatorioGerencialECF("GERAL", True) = True Then
                            ' Resetting to 0 lets the increment below count the current block as
                            ' the first one of the new report.
                            Numero = 0
                        Else
                            Return False
                        End If
                    End If
                    If contLinhaECF Then Numero = Numero + 1
                    ' Double quotes are replaced with spaces before the block is sent.
                    Texto = Replace(Texto, """", " ")
                    iRET = 0
                    iRET = DeclaracoesElgin.Elgin_RelatorioGerencial(Texto)
                    If iRET <> 1 Then
                        ElginRetornoErro = ElginRetornoECF(MostraErro, True)
                        ' A light failure does not stop printing; the loop moves on to the next
                        ' block.
                        If ErroLeve = True Then
                            retorno = True
                        Else
                            infilein.Close()
                            Return False
                        End If
                    End If
                    Texto = Nothing
                Loop
                ' Any text still held in Texto is sent as one last block, with the same failure
                ' handling.
                If Texto <> "" Then
                    iRET = 0
                    iRET = DeclaracoesElgin.Elgin_RelatorioGerencial(Texto)
                    Texto = Nothing
                    If iRET <> 1 Then
                        ElginRetornoErro = ElginRetornoECF(MostraErro, True)
                        If ErroLeve = True Then
                            retorno = True
                        Else
                            Return False
                        End If
                    End If
                End If
Final:
                infilein.Close()
                Return True
            End If
        Catch oErr As Exception
            MsgBox(oErr.Message)
        End Try
    End Function

    ''' <summary>
    ''' Queries the cash drawer state. It does not call RetornoLimpo; it presets ElginRetornoTexto
    ''' to 0 so that a failed query leaves it at 0. On success, ElginRetornoTexto takes whatever
    ''' coint holds after the call.
    ''' </summary>
    Public Function ElginGavetaEstado() As Boolean  'lembrar de usar EstadoGaveta para saber se esta aberta ou fechada
        Dim retorno As Boolean = False

        ElginRetornoTexto = 0  'FECHADO     'Estado
        Try
            Dim coint As Integer
            coint = 0
            iRET = DeclaracoesElgin.Elgin_VerificaEstadoGaveta(coint)
            If iRET <> 1 Then
                ElginRetornoErro = ElginRetornoECF(True, True)
                If ErroLeve = True Then
                    Return True
                Else
                    Return False
                End If
            End If
            ElginRetornoTexto = coint    'Estado
            Return True
        Catch oErr As Exception
            MsgBox(oErr.Message)
        End Try
    End Function

    ''' <summary>
    ''' Reverses the linked non-fiscal voucher, passing three empty arguments. On failure
    ''' ElginRetornoECF is not called, so ErroLeve and ElginRetornoErro keep whatever RetornoLimpo
    ''' or earlier calls left. On success the linked voucher is closed, and the result of that close
    ''' is not checked, so True is returned either way.
    ''' </summary>
    Public Function ElginEstornoVinculado() As Boolean
        Dim retorno As Boolean = False

        RetornoLimpo(-1)
        Try
            iRET = 0
            iRET = DeclaracoesElgin.Elgin_EstornoNaoFiscalVinculadoMFD("", "", "")
            If iRET <> 1 Then
                If ErroLeve = True Then
                    Return True
                Else
                    Return False
                End If
            End If
            '14/02/2013
            DeclaracoesElgin.Elgin_FechaComprovanteNaoFiscalVinculado()
            Return True
        Catch oErr As Exception
            MsgBox(oErr.Message)
        End Try
    End Function

    '======================================================================
    Public Function ElginChecaCCFECF(Optional ByVal MostraErro As Boolean = True) As Boolean
        ' Reads the fiscal coupon counter into a six-character, space-filled buffer, the same
        ' width passed to RetornoLimpo. The buffer is copied to ElginRetornoTexto before iRET is
        ' checked, so after a failure it still holds the untrimmed buffer; it is trimmed only on
        ' success. MostraErro lets the caller silence the error display.
        Dim retorno As Boolean = False

        RetornoLimpo(6)
        Try
            iRET = 0
            Dim Numero As String = Space(6)
            iRET = DeclaracoesElgin.Elgin_ContadorCupomFiscalMFD(Numero)
            ElginRetornoTexto = Numero.ToString
            If iRET <> 1 Then
                ElginRetornoErro = ElginRetornoECF(MostraErro, True)
                If ErroLeve = True Then
                    Return True
                Else
                    Return False
                End If
            End If
            ElginRetornoTexto = Trim(ElginRetornoTexto)
            Return True
        Catch oErr As Exception
            ' This handler also calls ClasseFuncoesGerais.KeyBloqueado(False) before showing the
            ' message.
            Call ClassesSelleRioNet.ClasseFuncoesGerais.KeyBloqueado(False)
            MsgBox(oErr.Message)
        End Try
    End Function

    ''' <summary>
    ''' Same buffer-then-trim pattern as the coupon counter, six characters wide, for the non-fiscal
    ''' operations counter; errors are always shown.
    ''' </summary>
    Public Function ElginNumeroOperacoesNaoFiscalECF() As Boolean
        Dim retorno As Boolean = False

        RetornoLimpo(6)
        Try
            iRET = 0
            Dim Numero As String = Space(6)
            iRET = DeclaracoesElgin.Elgin_NumeroOperacoesNaoFiscais(Numero)
            ElginRetornoTexto = Numero.ToString
            If iRET <> 1 Then
                ElginRetornoErro = ElginRetornoECF(True, True)
                If ErroLeve = True Then
                    Return True
                Else
                    Return False
                End If
            Else
                ElginRetornoTexto = Trim(ElginRetornoTexto)
                Return True
            End If
        Catch oErr As Exception
            MsgBox(oErr.Message)
        End Try
    End Function

    ''' <summary>
    ''' Same pattern with a four-character buffer, for the credit/debit voucher counter.
    ''' </summary>
    Public Function ElginNumeroCreditoDebitoECF() As Boolean
        Dim retorno As Boolean = False

        RetornoLimpo(4)
        Try
            iRET = 0
            Dim Numero As String = Space(4)
            iRET = DeclaracoesElgin.Elgin_ContadorComprovantesCreditoMFD(Numero)
            ElginRetornoTexto = Numero.ToString
            If iRET <> 1 Then
                ElginRetornoErro = ElginRetornoECF(True, True)
                If ErroLeve = True Then
                    Return True
                Else
                    Return False
                End If
            Else
                ElginRetornoTexto = Trim(ElginRetornoTexto)
                Return True
            End If
        Catch oErr As Exception
            MsgBox(oErr.Message)
        End Try
    End Function

    ''' <summary>
    ''' Same pattern with a six-character buffer, for the management report counter.
    ''' </summary>
    Public Function ElginNumeroRelatorioGerencialECF() As Boolean
        Dim retorno As Boolean = False

        RetornoLimpo(6)
        Try
            iRET = 0
            Dim Numero As String = Space(6)
            iRET = DeclaracoesElgin.Elgin_ContadorRelatoriosGerenciaisMFD(Numero)
            ElginRetornoTexto = Numero.ToString
            If iRET <> 1 Then
                ElginRetornoErro = ElginRetornoECF(True, True)
                If ErroLeve = True Then
                    Return True
                Else
                    Return False
                End If
            Else
                ElginRetornoTexto = Trim(ElginRetornoTexto)
                Return True
            End If
        Catch oErr As Exception
            MsgBox(oErr.Message)
        End Try
    End Function

    ''' <summary>
    ''' Same pattern with a four-character buffer, for the last item sold; like the coupon counter,
    ''' its exception handler also calls KeyBloqueado(False).
    ''' </summary>
    Public Function ElginUltimoItemVendido() As Boolean
        Dim retorno As Boolean = False

        RetornoLimpo(4)
        Try
            iRET = 0
            Dim Numero As String = Space(4)
            iRET = DeclaracoesElgin.Elgin_UltimoItemVendido(Numero)
            ElginRetornoTexto = Numero.ToString
            If iRET <> 1 Then
                ElginRetornoErro = ElginRetornoECF(True, True)
                If ErroLeve = True Then
                    Return True
                Else
                    Return False
                End If
            Else
                ElginRetornoTexto = Trim(ElginRetornoTexto)
                Return True
            End If
        Catch oErr As Exception
            Call ClassesSelleRioNet.ClasseFuncoesGerais.KeyBloqueado(False)
            MsgBox(oErr.Message)
        End Try
    End Function

    ''' <summary>
    ''' Reads the coupon subtotal into a fourteen-character buffer. On success it is trimmed and
    ''' passed through ComCLS.VirgulaColoca; the light-failure path returns True with the raw buffer
    ''' and skips that step.
    ''' </summary>
    Public Function ElginCupomSubtotal() As Boolean
        Dim retorno As Boolean = False

        RetornoLimpo(14)
        Try
            iRET = 0
            Dim Valor As String = Space(14)
            iRET = DeclaracoesElgin.Elgin_SubTotal(Valor)
            ElginRetornoTexto = Valor.ToString
            If iRET <> 1 Then
                ElginRetornoErro = ElginRetornoECF(True, True)
                If ErroLeve = True Then
                    Return True
                Else
                    Return False
                End If
            End If
            ElginRetornoTexto = ComCLS.VirgulaColoca(Trim(ElginRetornoTexto))
            Return True
        Catch oErr As Exception
            MsgBox(oErr.Message)
        End Try
    End Function
    '15/03/2013 -  CONFIGURAR 
    Public Function ElginConfiguraSoftHouseECF(ByVal ModeloECF As String, ByVal CNPJ As String, ByVal IE As String, ByVal IM As String, ByVal IdAplicativo As String, ByVal Razao As String, ByVal Versao As String, ByVal UF As String) As Boolean
        ' The result depends only on whether WriteConfig can store Gera_RFD_REDZ = 1 under
        ' [Sistema] in ELGIN.ini inside ComCLS.CaminhoProjeto.
        Dim retorno As Boolean = False

        Try
            If ComCLS.WriteConfig("Sistema", "Gera_RFD_REDZ", "1", ComCLS.CaminhoProjeto & "\ELGIN.ini") = True Then
                Return True
            Else
                Return False
            End If
        Catch oErr As Exception
            MsgBox(oErr.Message)
        End Try
    End Function

    '=======================================
    Public Function ElginCarregaRelatorioGerencialECF() As Boolean
        ' Matches a fixed list of report names against the device's report list. Each pass reads
        ' the list through Elgin_VerificaRelatorioGerencialMFD into a 659-character buffer, then
        ' checks the names in order through ElginVerificaRelatorioGerencialECF. When a check sets
        ' Resp to True, the pass restarts with a freshly read list, so each pass acts on at most
        ' one name. The loop ends after a full pass with no such restart. If the helper returns
        ' False, Exit Function gives the default False.
        Dim retorno As Boolean = False
        Dim oRel As ClassesSelleRioNet.claRelGerencial
        Dim oRelDados As ClassesSelleRioNet.claRelGerencialProperty

        Try
            ElginRetornoErro = ""
            Dim Resp As Boolean
            Dim Numero As String = Space(659)
            Resp = False

            oRel = New ClassesSelleRioNet.claRelGerencial
            oRelDados = New ClassesSelleRioNet.claRelGerencialProperty

            'Pega os Dados
            oRelDados = oRel.GetDados()
            ' When GetDados returns Nothing, a new property object is used so the flag tests below
            ' never read from Nothing.
            If oRelDados Is Nothing Then oRelDados = New ClassesSelleRioNet.claRelGerencialProperty

            While True
                iRET = 0
                Dim ResulSAT As String = Space(659)
                iRET = DeclaracoesElgin.Elgin_VerificaRelatorioGerencialMFD(ResulSAT)
                Numero = ResulSAT.ToString
                If iRET <> 1 Then
                    ElginRetornoErro = ElginRetornoECF(True, True)
                    If ErroLeve = True Then Return True Else Return False
                End If
                '14/02 volta ao inicio para evitar imprimir mais de 1 gerencial no mesmo cupom
                Resp = False
                ''''''
                If oRelDados.RegVenda Or Not (ClassesSelleRioNet.Configuracoes.Config.ConfigEstado = "AL") Then
                    If ElginVerificaRelatorioGerencialECF(Numero, "Reg. de Venda", Resp) = False Then Exit Function
                    If Resp = True Then Continue While
                End If
                ''''''
                If oRelDados.MesasAberto Or Not (ClassesSelleRioNet.Configuracoes.Config.ConfigEstado = "AL") Then
                    If ElginVerificaRelatorioGerencialECF(Numero, "Mesas em Aberto", Resp) = False Then Exit Function
                    If Resp = True Then Continue While
                End If
                ''''''
                If oRelDados.TransfMesa Or Not (ClassesSelleRioNet.Configuracoes.Config.ConfigEstado = "AL") Then
                    If ElginVerificaRelatorioGerencialECF(Numero, "Transf. de Mesa", Resp) = False Then Exit Function
                    If Resp = True Then Continue While
                End If
                ''''''
                If oRelDados.ConfMesa Or Not (ClassesSelleRioNet.Configuracoes.Config.ConfigEstado = "AL") Then
                    If ElginVerificaRelatorioGerencialECF(Numero, "Confer. de Mesa", Resp) = False Then Exit Function
                    If Resp = True Then Continue While
                End If
                ''''''
                If ElginVerificaRelatorioGerencialECF(Numero, "Ident. PAF-ECF", Resp) = False Then Exit Function
                If Resp = True Then Continue While
                ''''''
                If oRelDados.FechCaixa Or Not (ClassesSelleRioNet.Configuracoes.Config.ConfigEstado = "AL") Then
                    If ElginVerificaRelatorioGerencialECF(Numero, "Fech. de Caixa", Resp) = False Then Exit Function
                    If Resp = True Then Continue While
                End If
                ''''''
                If oRelDados.ContraVale Or Not (ClassesSelleRioNet.Configuracoes.Config.ConfigEstado = "AL") Then
                    If ElginVerificaRelatorioGerencialECF(Numero, "Contra-Vale", Resp) = False Then Exit Function
                    If Resp = True Then Continue While
                End If
                ''''''
                If oRelDados.ContaAssinada Or Not (ClassesSelleRioNet.Configuracoes.Config.ConfigEstado = "AL") Then
                    If ElginVerificaRelatorioGerencialECF(Numero, "Conta Assinada", Resp) = False Then Exit Function
                    If Resp = True Then Continue While
                End If
                ''''''
                If oRelDados.CredAssinada Or Not (ClassesSelleRioNet.Configuracoes.Config.ConfigEstado = "AL") Then
                    If ElginVerificaRelatorioGerencialECF(Numero, "Cred. Assinada", Resp) = False Then Exit Function
                    If Resp = True Then Continue While
                End If
                ''''''
                If oRelDados.MeiosPagto Or Not (ClassesSelleRioNet.Configuracoes.Config.ConfigEstado = "AL") Then
                    If ElginVerificaRelatorioGerencialECF(Numero, "Meios de Pagto", Resp) = False Then Exit Function
                    If Resp = True Then Continue While
                End If
                ''''''
                If oRelDados.CompPagto Or Not (ClassesSelleRioNet.Configuracoes.Config.ConfigEstado = "AL") Then
                    If ElginVerificaRelatorioGerencialECF(Numero, "Comp. de Pagto", Resp) = False Then Exit Function
                    If Resp = True Then Continue While
                End If
                ''''''
                If oRelDados.DocsEmergen Or Not (ClassesSelleRioNet.Configuracoes.Config.ConfigEstado = "AL") Then
                    If ElginVerificaRelatorioGerencialECF(Numero, "Docs. Emergen.", Resp) = False Then Exit Function
                    If Resp = True Then Continue While
                End If
                ''''''
                If oRelDados.AdmTef Or Not (ClassesSelleRioNet.Configuracoes.Config.ConfigEstado = "AL") Then
                    If ElginVerificaRelatorioGerencialECF(Numero, "ADM. TEF", Resp) = False Then Exit Function
                    If Resp = True Then Continue While
                End If
                ''''''
                If oRelDados.Cancelamentos Or Not (ClassesSelleRioNet.Configuracoes.Config.ConfigEstado = "AL") Then
                    If ElginVerificaRelatorioGerencialECF(Numero, "Cancelamentos", Resp) = False Then Exit Function
                    If Resp = True Then Continue While
                End If
                ''''''
                If oRelDados.Gerenciais Or Not (ClassesSelleRioNet.Configuracoes.Config.ConfigEstado = "AL") Then
                    If ElginVerificaRelatorioGerencialECF(Numero, "Gerenciais", Resp) = False Then Exit Function
                    If Resp = True Then Continue While
                End If
                ''''''
                If oRelDados.Informativos Or Not (ClassesSelleRioNet.Configuracoes.Config.ConfigEstado = "AL") Then
                    If ElginVerificaRelatorioGerencialECF(Numero, "Informativos", Resp) = False Then Exit Function
                    If Resp = True Then Continue While
                End If
                ''''''
                If oRelDados.Producao Or Not (ClassesSelleRioNet.Configuracoes.Config.ConfigEstado = "AL") Then
                    If ElginVerificaRelatorioGerencialECF(Numero, "Producao", Resp) = False Then Exit Function
                    If Resp = True Then Continue While
                End If
                ''''''
                If oRelDados.ConfClien Or Not (ClassesSelleRioNet.Configuracoes.Config.ConfigEstado = "AL") Then
                    If ElginVerificaRelatorioGerencialECF(Numero, "Conf. Cta Clien", Resp) = False Then Exit Function
                    If Resp = True Then Continue While
                End If
                ''''''
                If oRelDados.PedidoVenda Or Not (ClassesSelleRioNet.Configuracoes.Config.ConfigEstado = "AL") Then
                    If ElginVerificaRelatorioGerencialECF(Numero, "Ped. de Venda", Resp) = False Then Exit Function
                    If Resp = True Then Continue While
                End If
                ''''''
                Exit While
            End While
            Return True
        Catch oErr As Exception
            ' Unlike the other functions, exceptions here are logged through GravaLogErro instead
            ' of shown in a message box, and the function then returns False.
            Call ComCLS.cErro.GravaLogErro(oErr, Nothing, "", True)
        End Try
    End Function

End Class
