' Closes a management report on a Bematech fiscal printer (ECF) and turns the printer's status
' answer into Portuguese message text. The close function calls one of two library entry points,
' chosen by a configuration flag, and treats any result other than 1 as a failure to be explained
' by BematechRetornoECF. That method picks one of three status reads (CV0909, standard, or MFD
' when ComTHC is true) and passes the codes to one of two decoders, which append lines to a text
' buffer and may set ErroLeve. Class-level values carry state between these calls: iRet must hold
' the last command's result before BematechRetornoECF runs, and ErroLeve is read by the caller
' after decoding. The display flag decides whether the text is shown in a message box or only
' returned.
Option Strict Off
Option Explicit On

Imports System.Data.SqlClient
Imports System.Data.OleDb
Imports ClassesMisterChefNet.Configuracoes
Imports ClassesMisterChefNet.CodigoCliente
Imports System.IO.Ports
Imports ClassesMisterChefNet

Partial Public Class ClassesBematech

#Region "Variaveis Compartilhadas"
#End Region

#Region "Funções e Métodos"

    ''' <summary>
    ''' Returns True when the printer answers 1, and also when decoding flags only a light error
    ''' through ErroLeve. MsgErro is passed on as arzExibe, so True shows the status in a message
    ''' box and False only stores the text in BematechRetornoErro. Because the function value starts
    ''' as False, an exception caught below also yields False.
    ''' </summary>
    Public Function BematechFechaRelatorioGerencialECF(ByVal MsgErro As Boolean) As Boolean

        BematechFechaRelatorioGerencialECF = False
        frmClear(-1)

        Try
            ' Reset so that iRet reflects only this close; BematechRetornoECF reads it afterward
            ' and treats 0 as a communication failure.
            iRet = 0

            ' The configuration flag selects the CV0909 entry point, which takes an argument; the
            ' other entry point takes none. Either result lands in iRet, the value the status
            ' decoding depends on.
            If ClassesMisterChefNet.Configuracoes.Config.ValidaVersaoV7_CV0909 Then
                iRet = ECF.Bematech.BemaFI32.Bematech_FI_FechaRelatorioGerencialCV0909(1)
            Else
                iRet = ECF.Bematech.BemaFI32.Bematech_FI_FechaRelatorioGerencial()
            End If

            ' Only 1 counts as success; every other value, including 0, goes through status
            ' decoding.
            If iRet = 1 Then
                ' BematechRetornoTexto is not set in this function; it is only trimmed here so
                ' callers read it without padding.
                BematechRetornoTexto = Trim(BematechRetornoTexto)
                Return True
            Else
                ' BematechRetornoECF sets ErroLeve as a side effect. So the order matters:
                ' ErroLeve is only meaningful after this call.
                BematechRetornoErro = BematechRetornoECF(MsgErro)
                ' Only the standard decoder ever sets ErroLeve to True, and only for low paper.
                ' With the CV0909 flag on, ErroLeve stays False from the reset in
                ' BematechRetornoECF, so a failed close returns False.
                If (ErroLeve = True) Then
                    Return True
                Else
                    Return False
                End If

            End If

        Catch Ex As Exception
            ' The exception is logged and the function value keeps the False assigned at the
            ' start.
            ComCLS.cErro.GravaLogErro(Ex, Me, "", True)
        End Try
    End Function

    ''' <summary>
    ''' Builds a status message for the last command in iRet. A value of 0 gives a communication
    ''' error at once; any nonzero value, even 1, reads the printer status and decodes it. With
    ''' arzExibe True the text is shown in a message box after KeyBloqueado(False); with False it is
    ''' only returned.
    ''' </summary>
    Public Function BematechRetornoECF(Optional ByVal arzExibe As Boolean = True) As String

        ' ErroLeve is cleared on entry so a flag left over from an earlier call cannot leak into
        ' this result; only the standard decoder's low-paper branch raises it again.
        BematechRetornoECF = Nullo
        ErroLeve = False

        Try
            ' These locals start at 0, so after the standard read, which fills only ACK, ST1 and
            ' ST2, the decoder receives 0 for ST3 and ST4.
            Dim iACK, iST1, iST2, iST3, iST4 As Integer
            Dim StringRetorno As String = ""
            ' iRet 0 is taken to mean the command never reached the printer, so no status read is
            ' attempted in that case.
            If iRet <> 0 Then

                'Aqui todo o retorno função é feito
                If Not ComTHC() Then
                    If ClassesMisterChefNet.Configuracoes.Config.ValidaVersaoV7_CV0909 Then
                        Call ECF.Bematech.BemaFI32.Bematech_FI_RetornoImpressoraCV0909(iACK, iST1, iST2, iST3, iST4)
                        ' The function's own return variable is passed ByRef, so a decoder that
                        ' cannot parse the answer writes its error text straight into this
                        ' method's result.
                        TratamentoRetornoImpressoraCV0909(BematechRetornoECF, StringRetorno, iACK, iST1, iST2, iST3, iST4, arzExibe)
                    Else
                        Call ECF.Bematech.BemaFI32.Bematech_FI_RetornoImpressora(iACK, iST1, iST2)
                        TratamentoRetornoImpressora(BematechRetornoECF, StringRetorno, iACK, iST1, iST2, iST3, iST4, arzExibe)
                    End If
                Else
                    ' The MFD read is decoded by the standard decoder rather than the CV0909 one,
                    ' whatever the configuration flag says.
                    Call ECF.Bematech.BemaFI32.Bematech_FI_RetornoImpressoraMFD(iACK, iST1, iST2, iST3)
                    Call TratamentoRetornoImpressora(BematechRetornoECF, StringRetorno, iACK, iST1, iST2, iST3, iST4, arzExibe)
                End If
            Else
                ' Both branches leave at once, so a communication failure is never logged through
                ' GravarLogErroEcf.
                If arzExibe = True Then
                    ErroLeve = False
                    ClassesMisterChefNet.ClasseFuncoesGerais.KeyBloqueado(False)
                    MsgBox("Erro de comunicação com a impressora !", MsgBoxStyle.Critical + MsgBoxStyle.SystemModal, "ECF")
                    Exit Function
                Else
                    ErroLeve = False
                    BematechRetornoECF = "Erro de comunicação com a impressora !"
                    Exit Function
                End If
            End If
            ' Decoded text replaces any value the decoder wrote through ByRef and is logged
            ' together with the ECF name and the raw iRet. If nothing was decoded, the return
            ' value keeps its initial value and nothing is logged.
            If Trim(StringRetorno) <> "" Then
                BematechRetornoECF = StringRetorno
                ComCLS.GravarLogErroEcf(_nomeOriginalEcf, iRet, StringRetorno)
            End If
            ' With arzExibe True a decoder that rejects the answer has already shown its own box
            ' and left the return value untouched, so at most one box appears per call.
            If arzExibe = True And Trim(BematechRetornoECF) <> "" Then
                ClassesMisterChefNet.ClasseFuncoesGerais.KeyBloqueado(False)
                MsgBox(BematechRetornoECF, MsgBoxStyle.Exclamation, "ECF")
            End If
        Catch Ex As Exception
            ' The keyboard call is repeated here so an exception does not leave KeyBloqueado in
            ' the state set before a message box; the return value stays whatever was assigned
            ' before the exception.
            ClassesMisterChefNet.ClasseFuncoesGerais.KeyBloqueado(False)
            ComCLS.cErro.GravaLogErro(Ex, Me, "", True)
        End Try
    End Function

    ''' <summary>
    ''' Decodes the answer of the standard and MFD status reads. ACK must equal 6, the ASCII
    ''' acknowledge code, before ST1 and ST2 are read as bit fields. Each field is tested from its
    ''' highest bit down, subtracting each bit it finds, and every set bit appends one line to
    ''' StringRetorno. Results come back only through the ByRef parameters and the class-level
    ''' ErroLeve. Example: ST1 = 66 (64 + 2) first sets ErroLeve True for low paper, then the 2 bit
    ''' sets it back to False and appends "Cupom fiscal aberto.".
    ''' </summary>
    Public Function TratamentoRetornoImpressora(ByRef BematechRetornoECF As String, _
                                      ByRef StringRetorno As String, _
                                      ByVal ACK As Integer, _
                                      ByVal ST1 As Integer, _
                                      ByVal ST2 As Integer, _
                                      ByVal ST3 As Integer, _
                                      ByVal ST4 As Integer, _
                                      ByVal arzExibe As Boolean)

        ' Any other acknowledge value stops here, before any status bit is read, and leaves
        ' StringRetorno empty.
        If ACK <> 6 Then
            ' When shown, the message does not reach BematechRetornoECF's result; when not shown,
            ' it becomes that result through the ByRef parameter.
            If arzExibe = True Then
                ErroLeve = False
                ClassesMisterChefNet.ClasseFuncoesGerais.KeyBloqueado(False)
                MsgBox("Erro ao analisar retorno do ECF !", MsgBoxStyle.Critical, "ECF")
                Return ""
            Else
                ErroLeve = False
                BematechRetornoECF = "Erro ao analisar retorno do ECF !"
                Return ""
            End If
        End If
        ' FimPapel is captured before the 128 bit is subtracted, because the low-paper step below
        ' needs to know whether out-of-paper was also set.
        Dim FimPapel As Boolean = (ST1 >= 128)
        ' This message starts StringRetorno afresh rather than appending, which is harmless here
        ' because it is always the first line written.
        If ST1 >= 128 Then
            ErroLeve = False
            StringRetorno = "Fim de Papel." & vbCr
            ST1 = ST1 - 128
        End If
        ' Low paper is the only flag that sets ErroLeve to True, and every later flag sets it back
        ' to False. So ErroLeve ends True only when not out of paper, no ST1 bit below 64 and no ST2
        ' bit is set. The bit is subtracted even when its message is not shown.
        If ST1 >= 64 Then
            ' Example: ST1 = 64 and ST2 = 0 leaves ErroLeve True. If the ini value is not "1", no
            ' text is added, so BematechRetornoECF returns its initial value and the report close
            ' returns True.
            ErroLeve = Not FimPapel
            ' Reads the "Pouco Papel" key of the ECF section from the fixed ini path, defaulting
            ' to "0"; only the exact string "1" adds the low-paper line.
            If ComCLS.ReadConfig("ECF", "Pouco Papel", "0", "C:\ms\misterchefnet\misterchefnet.ini") = "1" Then
                StringRetorno = StringRetorno & "Pouco Papel." & vbCr
            End If
            ST1 = ST1 - 64
        End If
        ' Each comparison is correct only because every higher bit has already been subtracted.
        ' Example: ST1 = 40 matches 32 here, becomes 8, and then matches only the 8 test.
        If ST1 >= 32 Then
            ErroLeve = False
            StringRetorno = StringRetorno & "Erro no relógio." & vbCr
            ST1 = ST1 - 32
        End If
        If ST1 >= 16 Then
            ErroLeve = False
            StringRetorno = StringRetorno & "Impressora em erro." & vbCr
            ST1 = ST1 - 16
        End If
        If ST1 >= 8 Then
            ErroLeve = False
            StringRetorno = StringRetorno & "Primeiro dado do comando não foi Esc." & vbCr
            ST1 = ST1 - 8
        End If
        If ST1 >= 4 Then
            ErroLeve = False
            StringRetorno = StringRetorno & "Comando inexistente." & vbCr
            ST1 = ST1 - 4
        End If
        If ST1 >= 2 Then
            ErroLeve = False
            StringRetorno = StringRetorno & "Cupom fiscal aberto." & vbCr
            ST1 = ST1 - 2
        End If
        If ST1 >= 1 Then
            ErroLeve = False
            StringRetorno = StringRetorno & "Número de parâmetros inválido no comando." & vbCr
            ST1 = ST1 - 1
        End If
        ' ST2 is decoded in the same highest-bit-first way as ST1. Any bit set here clears
        ' ErroLeve, so a low-paper warning combined with any ST2 error counts as a real failure.
        If ST2 >= 128 Then
            ErroLeve = False
            StringRetorno = StringRetorno & "Tipo de parâmetro de comando inválido." & vbCr
            ST2 = ST2 - 128
        End If
        If ST2 >= 64 Then
            ErroLeve = False
            StringRetorno = StringRetorno & "Memória fiscal lotada." & vbCr
            ST2 = ST2 - 64
        End If
        If ST2 >= 32 Then
            ErroLeve = False
            StringRetorno = StringRetorno & "Erro na CMOS." & vbCr
            ST2 = ST2 - 32
        End If
        If ST2 >= 16 Then
            ErroLeve = False
            StringRetorno = StringRetorno & "Alíquota não programada." & vbCr
            ST2 = ST2 - 16
        End If
        If ST2 >= 8 Then
            ErroLeve = False
            StringRetorno = StringRetorno & "Capacidade de alíquota programáveis lotada." & vbCr
            ST2 = ST2 - 8
        End If
        If ST2 >= 4 Then
            ErroLeve = False
            StringRetorno = StringRetorno & "Cancelamento não permitido." & vbCr
            ST2 = ST2 - 4
        End If
        If ST2 >= 2 Then
            ErroLeve = False
            StringRetorno = StringRetorno & "CGC/IE do proprietário não programados." & vbCr
            ST2 = ST2 - 2
        End If
        If ST2 >= 1 Then
            ErroLeve = False
            StringRetorno = StringRetorno & "Comando não executado." & vbCr
            ST2 = ST2 - 1
        End If

        ' ST3 is only filled by the MFD read used under ComTHC, so it is checked only in that
        ' mode. Its text comes from ConverteErroMsgBematech and is appended after all ST1 and ST2
        ' lines.
        If ComTHC() Then
            If ST3 <> 0 Then
                StringRetorno = StringRetorno & ConverteErroMsgBematech(ST3)
            End If
        End If

    End Function

    ''' <summary>
    ''' Decodes the CV0909 status read. CAT picks an error category and appends its heading, and for
    ''' most categories RET1 then picks one detail line. Only CAT and RET1 are read, and neither
    ''' ErroLeve nor arzExibe is touched, so ErroLeve stays False as BematechRetornoECF left it.
    ''' Example: CAT = 5 with RET1 = 1 appends "Erro em Cupom Fiscal" and then the
    ''' open-fiscal-coupon line.
    ''' </summary>
    Public Function TratamentoRetornoImpressoraCV0909(ByRef BematechRetornoECF As String, _
                                      ByRef StringRetorno As String, _
                                      ByVal CAT As Integer, _
                                      ByVal RET1 As Integer, _
                                      ByVal RET2 As Integer, _
                                      ByVal RET3 As Integer, _
                                      ByVal RET4 As Integer, _
                                      ByVal arzExibe As Boolean)

        ' A CAT outside 0 to 16 matches no case and appends nothing, so it is treated the same as
        ' success.
        Select Case CAT

            ' Category 0 appends nothing, so StringRetorno stays empty and BematechRetornoECF
            ' neither logs nor shows anything.
            Case 0

            ' Categories 1, 12 and 16 have a heading only; RET1 is not consulted for them.
            Case 1
                StringRetorno = StringRetorno & "Comando Inválido (*)" & vbCr

            Case 2
                StringRetorno = StringRetorno & "Erro em Parâmetro do Comando" & vbCr
                ' A RET1 value with no matching case leaves just the category heading; for example
                ' CAT = 2 with RET1 = 9 yields only "Erro em Parâmetro do Comando".
                Select Case RET1

                    Case 1
                        StringRetorno = StringRetorno & "Conteúdo de Parâmetro Inválido no Comando" & vbCr
                    Case 2
                        StringRetorno = StringRetorno & "Falta Parâmetro no Comando" & vbCr
                    Case 3
                        StringRetorno = StringRetorno & "Excesso de Parâmetros no Comando" & vbCr
                    Case 4
                        StringRetorno = StringRetorno & "COO Inicial Maior que COO Final" & vbCr
                    Case 5
                        StringRetorno = StringRetorno & "CRZ Incial maior que CRZ Final" & vbCr
                    Case 6
                        StringRetorno = StringRetorno & "Data Inicial mario que Data Final" & vbCr

                End Select

            Case 3
                StringRetorno = StringRetorno & "Overflow de Capacidade" & vbCr
                Select Case RET1

                    Case 1
                        StringRetorno = StringRetorno & "Excedeu a Capacidade Máxima do Totalizador" & vbCr

                End Select


            Case 4
                StringRetorno = StringRetorno & "Erro de Contexto" & vbCr
                Select Case RET1

                    Case 1
                        StringRetorno = StringRetorno & "Comando só pode ser Executado em Intervenção" & vbCr
                    Case 2
                        StringRetorno = StringRetorno & "Comando não pode ser Executado em Intervenção" & vbCr
                    Case 3
                        StringRetorno = StringRetorno & "Comando não pode ser Executado Localmente" & vbCr
                    Case 4
                        StringRetorno = StringRetorno & "Comando não pode ser Executado Remotamente" & vbCr

                End Select

            Case 5
                StringRetorno = StringRetorno & "Erro em Cupom Fiscal" & vbCr
                Select Case RET1

                    Case 1
                        StringRetorno = StringRetorno & "Comando Enviado não pode ser Executado, pois existe um Cupom Fiscal Aberto" & vbCr
                    Case 2
                        StringRetorno = StringRetorno & "Comando Enviado não pode ser Executado, pois existe um Comprovante Não Fiscal Aberto" & vbCr
                    Case 3
                        StringRetorno = StringRetorno & "Comando Enviado não pode ser Executado, pois existe um Comprovante de Crédito ou Débito Aberto" & vbCr
                    Case 4
                        StringRetorno = StringRetorno & "Comando Enviado não pode ser Executado, pois existe um Estorno de Comprovante de Crédito ou Débito em Aberto" & vbCr
                    Case 5
                        StringRetorno = StringRetorno & "Comando Enviado não pode ser Executado, pois existe um Relatório Gerencial Aberto" & vbCr
                    Case 6
                        StringRetorno = StringRetorno & "Comando Enviado não pode ser Executado, pois o ECF está em Repouso" & vbCr
                    Case 7
                        StringRetorno = StringRetorno & "A Quantidade Máxima de Itens em um Cupom Fiscal foi Ultrapassada" & vbCr
                    Case 8
                        StringRetorno = StringRetorno & "A Quantidade de Parcelas Somente pode ser Específicada para os Pagamentos que Envolvam meios que Aceitem a Emissão de CCD" & vbCr
                    Case 9
                        StringRetorno = StringRetorno & "Limite Máximo de Pagamentos por Documento já foi atingido" & vbCr
                    Case 10
                        StringRetorno = StringRetorno & "Cancelamento de um Cupom Fiscal somente será Permitido após o Estorno de todos os CCDs Emitidos" & vbCr
                    Case 11
                        StringRetorno = StringRetorno & "Comando não pode ser Executado em Documento não Pago" & vbCr
                    Case 12
                        StringRetorno = StringRetorno & "Comando não pode ser Executado após Desconto ou Acréscimo em Subtotal" & vbCr
                    Case 13
                        StringRetorno = StringRetorno & "Comando de Acréscimo / Desconto já Executado" & vbCr
                    Case 14
                        StringRetorno = StringRetorno & "Comando de Consumidor já Executado no Clichê" & vbCr

                End Select

            ' Category 6 repeats most of category 5's detail list, but its numbers are shifted
            ' after 5. For example, RET1 = 6 here means too many items rather than the printer
            ' being in standby.
            Case 6
                StringRetorno = StringRetorno & "Erro em Comprovante Não Fiscal"
                Select Case RET1

                    Case 1
                        StringRetorno = StringRetorno & "Comando Enviado não pode ser Executado, pois existe um Cupom Fiscal Aberto" & vbCr
                    Case 2
                        StringRetorno = StringRetorno & "Comando Enviado não pode ser Executado, pois existe um Comprovante Não Fiscal Aberto" & vbCr
                    Case 3
                        StringRetorno = StringRetorno & "Comando Enviado não pode ser Executado, pois existe um Comprovante de Crédito ou Débito Aberto" & vbCr
                    Case 4
                        StringRetorno = StringRetorno & "Comando Enviado não pode ser Executado, pois existe um Estorno de Comprovante de Crédito ou Débito Aberto" & vbCr
                    Case 5
                        StringRetorno = StringRetorno & "Comando Enviado não pode ser Executado, pois existe um Relatório Gerencial Aberto" & vbCr
                    Case 6
                        StringRetorno = StringRetorno & "A Quantidade Máxima de Itens em um Comprovante Não Fiscal foi Ultrapassada" & vbCr
                    Case 7
                        StringRetorno = StringRetorno & "A Quantidade de Parcelas Somenete pode ser Especificada para os Pagamentos que Envolvam Meios que Aceitem a Emissão de CCD" & vbCr
                    Case 8
                        StringRetorno = StringRetorno & "Limite Máximo de Pagamentos por Documento já foi Atingido" & vbCr
                    Case 9
                        StringRetorno = StringRetorno & "Cancelamento de um Comprovante Não Fiscal Somente será Permitido após o Estorno de Todos os CCDs Emitidos" & vbCr
                    Case 10
                        StringRetorno = StringRetorno & "Comando não pode ser Executado em Documento não Pago" & vbCr
                    Case 11
                        StringRetorno = StringRetorno & "Comando não pode ser Executado após Desconto ou Acréscimo em SubTotal" & vbCr
                    Case 12
                        StringRetorno = StringRetorno & "Comando de Acréscimo / Desconto já Executado" & vbCr
                    Case 13
                        StringRetorno = StringRetorno & "Comando de Consumidor já Executado no Clichê" & vbCr

                End Select

            ' In category 7, RET1 values 1 to 5 name the same open documents as in categories 5
            ' and 6, and values 6 to 11 deal with CCD printing and reversal.
            Case 7
                StringRetorno = StringRetorno & "Erro em Relatório Gerencial ou CCD" & vbCr
                Select Case RET1

                    Case 1
                        StringRetorno = StringRetorno & "Comando Enviado não pode ser Executado, pois Existe um Cupom Fiscal Aberto" & vbCr
                    Case 2
                        StringRetorno = StringRetorno & "Comando Enviado não pode ser Executado, pois Existe um Comprovante Não Fiscal Aberto" & vbCr
                    Case 3
                        StringRetorno = StringRetorno & "Comando Enviado não pode ser Executado, pois Existe um Comprovante de Crédito ou Débito Aberto" & vbCr
                    Case 4
                        StringRetorno = StringRetorno & "Comando Enviado não pode ser Executado, pois Existe um Estorno de Comprovante de Crédito ou Débito Aberto" & vbCr
                    Case 5
                        StringRetorno = StringRetorno & "Comando Enviado não pode ser Executado, pois Existe um Relatório Gerencial Aberto" & vbCr
                    Case 6
                        StringRetorno = StringRetorno & "Não Existe CCD para o Pagamento Especificado" & vbCr
                    Case 7
                        StringRetorno = StringRetorno & "CCD Especificado já foi Impresso" & vbCr
                    Case 8
                        StringRetorno = StringRetorno & "CCD Especificado já foi Re-Impresso" & vbCr
                    Case 9
                        StringRetorno = StringRetorno & "CCD Especificado já foi Estornado" & vbCr
                    Case 10
                        StringRetorno = StringRetorno & "CCD não Especificado no Estorno não foi Impresso" & vbCr
                    Case 11
                        StringRetorno = StringRetorno & "Limite Máximo de CCD's por Cupom foi Excedido" & vbCr
                    Case 12
                        StringRetorno = StringRetorno & "Comando Enviado não pode ser Executado dentro de CCD" & vbCr
                    Case 13
                        StringRetorno = StringRetorno & "Documento Anterior Diferente de Cupom Fiscal e Comprovante Não Fiscal" & vbCr
                    Case 14
                        StringRetorno = StringRetorno & "Envio de Texto Genérico para CCD ou Relatório Gerencial já Fechado" & vbCr

                End Select

            Case 8
                StringRetorno = StringRetorno & "Erro em Redução Z" & vbCr
                Select Case RET1

                    Case 1
                        StringRetorno = StringRetorno & "Redução Z Pendente ou já Relizada na Data" & vbCr

                End Select

            ' Category 9 has the longest detail list, with RET1 from 1 to 17.
            Case 9
                StringRetorno = StringRetorno & "Integridade" & vbCr
                Select Case RET1

                    Case 1
                        StringRetorno = StringRetorno & "Memória Fiscal Inicializada em outro ECF" & vbCr
                    Case 2
                        StringRetorno = StringRetorno & "Memória de Fita Detalhe Inicializada em outro de ECF" & vbCr
                    Case 3
                        StringRetorno = StringRetorno & "Marca do ECF, Tipo ou Modelo Incompátivel com o Gravado na Memória Fiscal" & vbCr
                    Case 4
                        StringRetorno = StringRetorno & "Número de Série da MF diferente do Gravado na MFD" & vbCr
                    Case 5
                        StringRetorno = StringRetorno & "Não foi Localizado o Número de Série na MF" & vbCr
                    Case 6
                        StringRetorno = StringRetorno & "Não foi Localizado na MF o Registro do BR" & vbCr
                    Case 7
                        StringRetorno = StringRetorno & "Não foi Localizado na MF o Símbolo da Moeda" & vbCr
                    Case 8
                        StringRetorno = StringRetorno & "Não foram Localizados na MF os Símbolos de Criptografia do GT" & vbCr
                    Case 9
                        StringRetorno = StringRetorno & "Nâo foi Localizado na MF o CNPJ / IE ou IM do Usuário" & vbCr
                    Case 10
                        StringRetorno = StringRetorno & "Versão do Software Básico Inválida" & vbCr
                    Case 11
                        StringRetorno = StringRetorno & "Memória Fiscal foi Desconectada" & vbCr
                    Case 12
                        StringRetorno = StringRetorno & "MFD foi Desconetada" & vbCr
                    Case 13
                        StringRetorno = StringRetorno & "Erro de Gravação na Memória Fiscal" & vbCr
                    Case 14
                        StringRetorno = StringRetorno & "Erro de Gravação na MFD" & vbCr
                    Case 15
                        StringRetorno = StringRetorno & "Erro na Recuperação de Dados da MF" & vbCr
                    Case 16
                        StringRetorno = StringRetorno & "Erro na Recuperação de Dados da MFD" & vbCr
                    Case 17
                        StringRetorno = StringRetorno & "Checksum Inválido no Comando Recebido pelo ECF" & vbCr

                End Select

            Case 10
                StringRetorno = StringRetorno & "Cheque / CMC - 7" & vbCr
                Select Case RET1

                    Case 1
                        StringRetorno = StringRetorno & "Documento não Inserido" & vbCr

                End Select

            Case 11
                StringRetorno = StringRetorno & "Autenticação" & vbCr
                Select Case RET1

                    Case 1
                        StringRetorno = StringRetorno & "Excedida a Quantidade Permitida" & vbCr
                    Case 2
                        StringRetorno = StringRetorno & "Não Permitida na Condição" & vbCr

                End Select

            Case 12
                StringRetorno = StringRetorno & "Sem Papel" & vbCr

            Case 13
                StringRetorno = StringRetorno & "Relógio" & vbCr
                Select Case RET1

                    Case 1
                        StringRetorno = StringRetorno & "Qualquer Alteração do Relógio não Permitida" & vbCr
                    Case 2
                        StringRetorno = StringRetorno & "Entrada ou Saída de Verão não Permitida" & vbCr
                    Case 3
                        StringRetorno = StringRetorno & "Relógio com Data / Hora Anterior ao Último Documento Gravado na MFD" & vbCr
                    Case 4
                        StringRetorno = StringRetorno & "Data / Hora do Relógio Inválida" & vbCr

                End Select

            Case 14
                StringRetorno = StringRetorno & "Programação" & vbCr
                Select Case RET1

                    Case 1
                        StringRetorno = StringRetorno & "Índice de Alíquota de ICMS já Existente" & vbCr
                    Case 2
                        StringRetorno = StringRetorno & "Índice de Alíquota de ISSQN já Existente" & vbCr
                    Case 3
                        StringRetorno = StringRetorno & "Índice de ISSQN não Permitido" & vbCr
                    Case 4
                        StringRetorno = StringRetorno & "Índice de Meio de Pagamento já Existente" & vbCr
                    Case 5
                        StringRetorno = StringRetorno & "Índice de Não Fiscal já Existente" & vbCr
                    Case 6
                        StringRetorno = StringRetorno & "Índice de Relatório Gerencial já Existente" & vbCr
                    Case 7
                        StringRetorno = StringRetorno & "Excedida a Quantidade Máxima" & vbCr

                End Select

            Case 15
                StringRetorno = StringRetorno & "Protocolo" & vbCr
                Select Case RET1

                    Case 1
                        StringRetorno = StringRetorno & "Caractere de Controle Inválido no Comando Recebido pelo ECF" & vbCr
                    Case 2
                        StringRetorno = StringRetorno & "Checksum Inválido no Comando Recebido pelo ECF" & vbCr

                End Select

            ' Category 16 appends its heading only; the detail codes for this category are not
            ' translated here.
            Case 16
                StringRetorno = StringRetorno & "Específicos de Fabricante" & vbCr
        End Select

    End Function


#End Region

End Class
