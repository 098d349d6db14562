' Manages restaurant point-of-sale records: it finds or creates the account number (cupom) for a
' table, card, counter, delivery, order or credit sale, validates numeric input typed or prompted
' from the user, and inserts or updates door-entry (portaria) card registrations through stored
' procedures. Most methods share one shape: they build a SQL command by concatenating formatted
' values, run it through helpers defined elsewhere in the class, and copy the returned columns
' from the Retorno1…Retorno8 members into shared Config fields. Callers read those Config values,
' such as CupomPgto and CupomPeople, after a method returns True. Exceptions are caught inside
' each method and reported by message box or error log, so the caller sees only a False result.
Imports ClassesMisterChefNet.Configuracoes
Imports Util.Conversoes
Imports Util.Conversoes.Converters

Namespace ClassesMisterChefNet
Partial Public Class ClasseFuncoesGerais
    ''' <summary>
    ''' Inside VerificaCupomPeople and NumeroContaLocaliza a parameter with the same name hides this
    ''' field, so those methods pass the caller's argument, not this field, to NumeroContaInsert.
    ''' </summary>
    Public ValorDesconto As String
    ''' <summary>
    ''' Passed as the customer argument of every NumeroContaInsert call in this file, so it must be
    ''' set before an account is created.
    ''' </summary>
    Public ClienteDesconto As String
    ''' <summary>
    ''' Holds the last answer typed into TelaInputBoxPadrao; after a True result it is a non-zero
    ''' number no greater than the allowed limit.
    ''' </summary>
    Public RespostaInputBox As String
    ''' <summary>
    ''' Read by NumeroContaLocaliza in the "Entrega" branch, where its value is copied into
    ''' Config.NumeroConta_ECF.
    ''' </summary>
    Public Retorno8 As String

    Public Function Inserir_Comissoes(ByVal strConn As String, ByVal Mesa As String, ByVal TotalServicoPago As String) As Boolean
        Dim RetornaTrue As Boolean = False
        Try
            ' Runs the per-table service calculation for the given table number; the method
            ' returns True whenever this call completes without throwing.
            Dim ds As DataSet = RetornaDataSet(strConn, "Execute Recebimento_Calcula_Servico_Individual " & Util.Conversoes.Converters.Formata_Numerico_Dados(Mesa), Config.TemWEB, True)
            For x As Int16 = 0 To ds.Tables(0).Rows.Count - 1
            Next

            RetornaTrue = True
        Catch ex As Exception
            ' On failure the error is both shown to the user and logged, and False is returned.
            MontaMsgErro(ex.Message, True)
            MontaInsertErro(ex.Message)
        End Try
        Return RetornaTrue
    End Function

    Public Function Inserir_Pontos_Cliente(ByVal strConn As String) As Boolean
        Dim RetornaTrue As Boolean = False
        Try

            ' The result is True unless an exception is thrown inside the Try block.
            RetornaTrue = True
        Catch ex As Exception
            MontaMsgErro(ex.Message, True)
            MontaInsertErro(ex.Message)
        End Try
        Return RetornaTrue
    End Function

    ''' <summary>
    ''' Repeats the prompt until the answer is numeric, non-zero and no greater than rspPermitida,
    ''' or until the user leaves it empty, which returns False. With rspPermitida = 10: "abc" and
    ''' "12" each show a warning and prompt again, "10" is accepted because only larger values are
    ''' rejected, and an empty answer ends with False.
    ''' </summary>
    Public Function TelaInputBoxPadrao(ByVal Prompt As String, ByVal Title As String, ByVal dfltResponse As String, ByVal rspPermitida As Integer) As Boolean
        Dim RetornaTrue As Boolean = False
        Try
PromptInputBox:
            ' Runs before every prompt, including each repeat reached through the PromptInputBox
            ' label.
            LimpaInputPadrao()
            RespostaInputBox = InputBox(Prompt, Title, dfltResponse)
            ' InputBox returns an empty string when the user cancels, so cancelling and submitting
            ' a blank answer both end the loop with False.
            If RespostaInputBox = "" Then
                RetornaTrue = False
                GoTo Finalizar
            ElseIf Not IsNumeric(RespostaInputBox) Then
                MsgBox("Apenas numeros serão aceitos !", MsgBoxStyle.Exclamation, Config.paf_nome)
                GoTo PromptInputBox
            ElseIf RespostaInputBox = 0 Then
                MsgBox("Valor zero não é permitido !", MsgBoxStyle.Exclamation, Config.paf_nome)
                GoTo PromptInputBox
            ElseIf RespostaInputBox > rspPermitida Then
                MsgBox("Somente serão aceitos valores menores que " & rspPermitida, MsgBoxStyle.Exclamation, Config.paf_nome)
                GoTo PromptInputBox
            End If
            RetornaTrue = True
        Catch ex As Exception
            ' Exceptions are only displayed, not logged, and leave the result False.
            MsgBox(ex.Message)
        End Try

Finalizar:
        Return RetornaTrue
    End Function

#Region "Rotina Nº Cupom"

#Region "Numero Cupom "

    ''' <summary>
    ''' Decides how the account number and number of people are obtained for the screen named in
    ''' FrmTela, leaving them in Config.CupomPgto and Config.CupomPeople. "Mesa" and "Cartão" look
    ''' up the closed account for the table, "Crédito" generates a new sequential number, "Balcão"
    ''' and "Entrega" only set the people count, and any other screen name returns True without
    ''' changing Config.
    ''' </summary>
    Public Function VerificaCupomPeople(ByVal FrmTela As String, ByVal StringConexao As String, ByVal mEsa As String, ByVal peopleCartao As String, ByVal ValorDesconto As String, ByVal SemServico As String, _
                                ByVal Operador As String, ByVal Complemento As String, ByVal Estado As String, ByVal ECF_OK As Boolean, _
                                ByVal CupomSenhaExpandido As Boolean, ByVal ComBNF As Boolean) As Boolean
        Dim RetornaTrue As Boolean = False
        Try

            ' Built before the branch, but only the "Mesa" and "Cartão" branches run it.
            Dim sql As String = "Execute Recebimento_Verifica_Conta_Fechada " & Formata_Numerico_Dados(mEsa)
            If FrmTela = "Mesa" Then
                If Not CampoOptional(StringConexao, sql, False, False, "Nº Cupom", "Nº Pessoas") Then
                    RetornaTrue = False
                    GoTo FINALIZARFUNC
                End If

                ' Retorno1 and Retorno2 hold the columns requested from CampoOptional, in the
                ' order they were named.
                Config.CupomPgto = Retorno1
                Config.CupomPeople = Retorno2

                RetornaTrue = True
            ElseIf FrmTela = "Cartão" Then
                ' When no closed account is found for the card, a new one is created, and that
                ' call's result is returned directly. The Config assignments below are skipped in
                ' that case.
                If Not CampoOptional(StringConexao, sql, False, False, "Nº Cupom") Then
                    If Not NumeroContaInsert(StringConexao, mEsa, peopleCartao, ValorDesconto, SemServico, "", Complemento, "", False, False, "Rot: 2", "c:\ms\misterchefnet\misterchefnet.ini", OperadorDesconto, _
                                             ExpliqueDesconto, Operador, ClienteDesconto, "MESA FECHADA", 0, Config.TerminalNumero, "", Estado, ECF_OK, CupomSenhaExpandido, "", "", "", "", "", "", False, False, ComBNF, ValidadorDesconto, _
                                             "", "", 0D, "", "", 0D, 0D, Nothing, 0D) Then
                        RetornaTrue = False
                        GoTo FINALIZARFUNC
                    Else
                        RetornaTrue = True
                        GoTo FINALIZARFUNC
                    End If

                End If
                Config.CupomPgto = Retorno1
                ' For cards the people count comes from the caller's argument, not from the
                ' lookup.
                Config.CupomPeople = peopleCartao

                RetornaTrue = True
            ElseIf FrmTela = "Balcão" Then
                Config.CupomPeople = 1

                RetornaTrue = True
            ElseIf FrmTela = "Entrega" Then
                Config.CupomPeople = 0

                RetornaTrue = True
            ElseIf FrmTela = "Crédito" Then
                ' Gets a fresh account number from the sequence instead of looking one up by
                ' table.
                If Not CampoOptional(StringConexao, "Execute Numero_Cupom_Gera_Sequencial", False, False, "Nº Cupom Atual") Then
                    RetornaTrue = False
                    GoTo FINALIZARFUNC
                End If
                Config.CupomPgto = Retorno1
                Config.CupomPeople = 0

                RetornaTrue = True
            Else
                RetornaTrue = True
            End If

        Catch ex As Exception
            MsgBox(ex.Message)
        End Try

FINALIZARFUNC:
        Return RetornaTrue

    End Function

    ''' <summary>
    ''' Extends VerificaCupomPeople: besides the account number and people count, it stores the COO,
    ''' CER and ECF values in Config. The counter and contingency screens may also close an
    ''' already-paid order and always go on to create the account record. The method returns False
    ''' as soon as a lookup, order close or insert fails.
    ''' </summary>
    Public Function NumeroContaLocaliza(ByVal TelaTP As String, ByVal SringConexao As String, ByVal mEsa As String, ByVal itemPeople As String, ByVal ValorDesconto As String, ByVal SemServico As Boolean,
                                ByVal Operador As String, ByVal Complemento As String, ByVal Imprimir As Boolean, ByVal ECF As Boolean, ByVal TextoPagamentos As String, ByVal Terminal As String, _
                                        ByVal Estado As String, ByVal ECF_OK As Boolean, ByVal CupomSenhaExpandido As Boolean, ByVal ComBNF As Boolean, ByVal guidVendaGravar As String) As Boolean
        Dim RetornaTrue As Boolean = False
        Try
            ' A fiscal printer (ECF) sale never also prints through NumeroContaInsert.
            If ECF = True Then Imprimir = False

            Dim sql As String = "Execute Recebimento_Verifica_Conta_Fechada " & Converters.crtNumero(mEsa)
            If TelaTP = "Mesa" Then
                If Not CampoOptional(SringConexao, sql, 0, 0, "Nº Cupom", "Nº Pessoas", "COO", "CER", "Nº ECF") Then
                    RetornaTrue = False
                    GoTo FINALIZARFUNC
                End If
                Config.CupomPgto = Retorno1
                Config.CupomPeople = Retorno2
                Config.NumeroConta_COO = Retorno3
                Config.NumeroConta_CER = Retorno4
                Config.NumeroConta_ECF = Retorno5

                RetornaTrue = True
            ElseIf TelaTP = "Cartão" Then
                If Not CampoOptional(SringConexao, sql, 0, 0, "Nº Cupom", "Nº Pessoas", "COO", "CER", "Nº ECF") Then
                    ' As in VerificaCupomPeople, a missing closed account triggers creation of
                    ' one. Here the people count and COO/CER/ECF values are copied into Config
                    ' only when the lookup succeeds.
                    If Not NumeroContaInsert(SringConexao, mEsa, itemPeople, ValorDesconto, SemServico, "", Complemento, TextoPagamentos, Imprimir, False, "Rot: 2", "C:\ms\misterchefnet\misterchefnet.ini", OperadorDesconto, _
                                             ExpliqueDescontoImprimir, Operador, ClienteDesconto, "MESA FECHADA", 0, Terminal, "", Estado, ECF_OK, CupomSenhaExpandido, "", "", "", "", "", "", False, False, ComBNF, ValidadorDesconto, _
                                             "", "", 0D, "", "", 0D, 0D, Nothing, DescontoTrocaFidelidade) Then

                        RetornaTrue = False
                        GoTo FINALIZARFUNC
                    End If
                    RetornaTrue = True
                Else
                    Config.CupomPgto = Retorno1
                    Config.CupomPeople = Retorno2
                    Config.NumeroConta_COO = Retorno3
                    Config.NumeroConta_CER = Retorno4
                    Config.NumeroConta_ECF = Retorno5

                    RetornaTrue = True
                End If
            ElseIf InStr(TelaTP, "Balcão") <> 0 Or InStr(TelaTP, "Contingência") <> 0 Then
                ' Set first because this value is passed as the people argument of
                ' NumeroContaInsert below.
                Config.CupomPeople = 1
                Dim encerrapedido As Boolean = False
                ' When the lookup finds a closed account, the order is already paid. The order is
                ' then closed and encerrapedido is set to True, which is passed to
                ' NumeroContaInsert. When no account is found, the insert runs with encerrapedido
                ' left False.
                If CampoOptional(SringConexao, sql, 0, 0, "Nº Cupom", "Nº Pessoas", "COO", "CER", "Nº ECF") Then
                    Config.CupomPgto = Retorno1
                    encerrapedido = True
                    Config.NumeroConta_COO = Retorno3
                    Config.NumeroConta_CER = Retorno4
                    Config.NumeroConta_ECF = Retorno5

                    'se cair aqui, pedido esta pago, apenas encerra o pedido
                    If Not Pdv.Pdv.EncerrarPedido(SringConexao, mEsa, Config.TerminalNumero) Then
                        RetornaTrue = False
                        ' VB labels are case-insensitive, so this jumps to the same FINALIZARFUNC
                        ' label as the other exits.
                        GoTo finalizarFunc
                    End If
                End If
                ' Runs in both cases of the lookup above, with SemServico forced to True and a
                ' complement of 0 for counter sales.
                If Not NumeroContaInsert(SringConexao, mEsa, Config.CupomPeople, ValorDesconto, True, "", 0, TextoPagamentos, Imprimir, encerrapedido, "Rot: 2", "C:\ms\misterchefnet\misterchefnet.ini", OperadorDesconto, _
                                    ExpliqueDescontoImprimir, Operador, ClienteDesconto, "BALCÃO", 0, Terminal, "", Estado, ECF_OK, CupomSenhaExpandido, "", "", "", "", "", "", False, False, ComBNF, ValidadorDesconto, _
                                    "", "", 0D, "", "", 0D, 0D, Nothing, DescontoTrocaFidelidade) Then
                    RetornaTrue = False
                    GoTo FINALIZARFUNC
                End If

                RetornaTrue = True
            ElseIf TelaTP = "Entrega" Then
                ' Delivery requests eight columns, so the fiscal note number, series and subseries
                ' come back in Retorno5 to Retorno7, and the ECF number in Retorno8.
                If Not CampoOptional(SringConexao, sql, 0, 0, "Nº Cupom", "Nº Pessoas", "COO", "CER", "Ordem Nota Fiscal", "Serie Nota Fiscal", _
                                                        "Subserie Nota Fiscal", "Nº ECF") Then
                    RetornaTrue = False
                    GoTo FINALIZARFUNC
                End If
                Config.CupomPgto = Retorno1
                Config.CupomPeople = 1
                Config.NumeroConta_COO = Retorno3
                Config.NumeroConta_CER = Retorno4
                ' An empty note number is stored as Nothing rather than an empty string.
                NumeroBNF = IIf(Retorno5 <> "", Retorno5, Nothing)
                SerieBNF = Retorno6
                SubserieBNF = Retorno7
                Config.NumeroConta_ECF = Retorno8

                RetornaTrue = True
            ElseIf TelaTP = "PedidoVenda" Then
                ' Order sales read the account number straight from the PEDIDO row that matches
                ' both the order id and the current store code.
                sql = "SELECT [Nº Cupom] FROM PEDIDO WHERE ID_PEDIDO = " & crtNumero(mEsa) & " AND [Código Loja] = " & crtNumero(ConfigLoja)
                If Not CampoOptional(SringConexao, sql, 0, 0, "Nº Cupom") Then
                    RetornaTrue = False
                    GoTo FINALIZARFUNC
                End If
                Config.CupomPgto = Retorno1

                RetornaTrue = True
            ElseIf TelaTP = "Crédito" Then
                If Not CampoOptional(SringConexao, "Execute Numero_Cupom_Gera_Sequencial", False, False, "Nº Cupom Atual") Then
                    RetornaTrue = False
                    GoTo FINALIZARFUNC
                End If
                Config.CupomPgto = Retorno1
                Config.CupomPeople = 0
                Config.NumeroConta_COO = Retorno3
                Config.NumeroConta_CER = Retorno4
                Config.NumeroConta_ECF = Retorno5

                RetornaTrue = True
            Else
                RetornaTrue = True
            End If

        Catch ex As Exception
            MsgBox(ex.Message)
        End Try

FINALIZARFUNC:
        Return RetornaTrue

    End Function

#End Region

    ''' <summary>
    ''' Checks, in order, that texto is non-empty, no longer than Comprimento characters, numeric,
    ''' and either greater than zero or, when AceitaZero is True, zero or more. For example, "005"
    ''' with Comprimento 3 and AceitaZero False passes (5 &gt; 0), "1234" with Comprimento 3 fails
    ''' on length before the numeric test, and "0" passes only when AceitaZero is True.
    ''' </summary>
    Public Function ChecatxtNumerico_Geral(ByVal texto As String, ByVal Comprimento As Integer, ByVal AceitaZero As Boolean) As Boolean
        Dim RetornaTrue As Boolean = False
        Try

            If texto = "" Then
                RetornaTrue = False
                GoTo Finalizar
            ElseIf texto.Length > Comprimento Then
                RetornaTrue = False
                GoTo Finalizar
            ElseIf Not IsNumeric(texto) Then
                RetornaTrue = False
                GoTo Finalizar
            ElseIf AceitaZero = False Then
                ' The string is compared as a number here because IsNumeric has already confirmed
                ' it converts.
                If texto <= 0 Then
                    RetornaTrue = False
                    GoTo Finalizar
                End If
            Else
                If texto < 0 Then
                    RetornaTrue = False
                    GoTo Finalizar
                End If
            End If

            RetornaTrue = True
        Catch ex As Exception
            MontaMsgErro(ex.Message, True)
            MontaInsertErro(ex.Message)
        End Try

Finalizar:
        Return RetornaTrue
    End Function

#Region "PORTARIA"


    ''' <summary>
    ''' Registers a new door-entry card by calling Cadastro_Portaria_Gerar_Cartao. The values are
    ''' appended positionally, so the order of the lines below must match the procedure's parameter
    ''' list. The result is True only when InserirAtualizaRegistro reports success.
    ''' </summary>
    Public Function CadastroPortariaInsert(ByVal Conn As String, ByVal RG As String, ByVal Cartao As String, ByVal Nome As String, _
                                      ByVal Nascimento As String, ByVal Homem As Boolean, ByVal Limite As String, ByVal Cliente As String, _
                                      ByVal VIP As Boolean, ByVal Consumacao As Boolean, ByVal ConsHomem As String, _
                                      ByVal ConsMulher As String, ByVal Telefone As String, ByVal DDD As String, _
                                      ByVal Operador As String, ByVal LjCliente As String, _
                                      ByVal PrePago As Boolean, ByVal Liberado As Boolean) As Boolean
        Dim RetornaTrue As Boolean = False
        Try
            Dim Consumacao1 As String
            Dim Maior18 As Boolean
            ' The consumption amount stored for the card is chosen by gender, while both the male
            ' and female amounts are still sent separately.
            If Homem = True Then
                Consumacao1 = ConsHomem
            Else
                Consumacao1 = ConsMulher
            End If
            ' An invalid or empty birth date sends False for the age flag. Otherwise the flag
            ' takes VerificaMenorIdade's result for the current date.
            If Not IsDate(Nascimento) Then
                Maior18 = False
            Else
                If VerificaMenorIdade(Nascimento, Now) = True Then
                    Maior18 = True
                Else
                    Maior18 = False
                End If
            End If

            Dim SQLInsert As String = "Execute Cadastro_Portaria_Gerar_Cartao "

            SQLInsert &= Formata_Texto_Dados(RG)
            SQLInsert &= "," & Formata_Numerico_Dados(Cartao)
            SQLInsert &= "," & Formata_Texto_Dados(Nome)
            SQLInsert &= "," & Formata_Data_Dados_ST(Nascimento)
            SQLInsert &= "," & Formata_Booelano_Dados(Homem)
            SQLInsert &= "," & Formata_Numerico_Dados(Limite)
            SQLInsert &= "," & Formata_Texto_Dados(Cliente)
            SQLInsert &= "," & Formata_Booelano_Dados(VIP)
            SQLInsert &= "," & Formata_Booelano_Dados(Consumacao)
            SQLInsert &= "," & Formata_Numerico_Dados(ConsHomem)
            SQLInsert &= "," & Formata_Numerico_Dados(ConsMulher)
            SQLInsert &= "," & Formata_Booelano_Dados(Liberado)
            SQLInsert &= "," & Formata_Texto_Dados(Telefone)
            ' A constant True is sent in this position, regardless of the arguments.
            SQLInsert &= "," & Formata_Booelano_Dados(True)
            SQLInsert &= "," & Formata_Texto_Dados(DDD)
            ' The registration timestamp is taken at the moment the command is built, not supplied
            ' by the caller.
            SQLInsert &= "," & Formata_DataHora_Dados_ST(Now)
            SQLInsert &= "," & Formata_Texto_Dados(Operador)
            SQLInsert &= "," & Formata_Texto_Dados(Config.TerminalNumero)
            SQLInsert &= "," & Formata_Numerico_Dados(Consumacao1)
            SQLInsert &= "," & Formata_Numerico_Dados(LjCliente)
            SQLInsert &= "," & Formata_Booelano_Dados(PrePago)
            SQLInsert &= "," & Formata_Booelano_Dados(Maior18)

            If InserirAtualizaRegistro(Conn, SQLInsert, False) Then
                RetornaTrue = True
            Else
                RetornaTrue = False
                GoTo Finalizar
            End If

        Catch ex As Exception
            MontaMsgErro(ex.Message, True)
            MontaInsertErro(ex.Message)
        End Try

Finalizar:
        Return RetornaTrue
    End Function

    ''' <summary>
    ''' Updates an existing door-entry card through Cadastro_Portaria_Update_Cartao_Gerado, with a
    ''' parameter order that differs from the insert, since Cartao comes first. After a successful
    ''' update it can save the customer's photo. A photo failure returns False even though the
    ''' update has already been written.
    ''' </summary>
    Public Function CadastroPortariaUpdate(ByVal Conn As String, ByVal Cartao As String, ByVal RG As String, ByVal Nome As String, _
                                      ByVal Nascimento As String, ByVal Homem As Boolean, ByVal Cliente As String, _
                                      ByVal VIP As Boolean, ByVal DDD As String, ByVal Telefone As String, _
                                      ByVal Operador As String, ByVal ConsHomem As String, _
                                      ByVal ConsMulher As String, ByVal TemFoto As Boolean, ByVal LjCliente As String) As Boolean
        Dim Retorno As Boolean = False
        Try
            Dim Ativado As Boolean
            ' Cards are sent as inactive when micro-terminal card validation is on, and as active
            ' otherwise.
            If Config.Config_Cartao_Validar_Cartao_Micro_Terminal = True Then
                Ativado = False
            Else
                Ativado = True
            End If

            Dim Consumacao1 As String
            Dim Maior18 As Boolean
            If Homem = True Then
                Consumacao1 = ConsHomem
            Else
                Consumacao1 = ConsMulher
            End If

            If Not IsDate(Nascimento) Then
                Maior18 = False
            Else
                If VerificaMenorIdade(Nascimento, Now) = True Then
                    Maior18 = True
                Else
                    Maior18 = False
                End If
            End If

            Dim SQLUpdate As String = "Execute Cadastro_Portaria_Update_Cartao_Gerado "

            SQLUpdate &= Formata_Numerico_Dados(Cartao)
            SQLUpdate &= "," & Formata_Texto_Dados(RG)
            SQLUpdate &= "," & Formata_Texto_Dados(Nome)
            SQLUpdate &= "," & Formata_Data_Dados_ST(Nascimento)
            SQLUpdate &= "," & Formata_Booelano_Dados(Homem)
            SQLUpdate &= "," & Formata_Texto_Dados(Cliente)
            SQLUpdate &= "," & Formata_Booelano_Dados(VIP)
            SQLUpdate &= "," & Formata_Booelano_Dados(Ativado)
            SQLUpdate &= "," & Formata_Texto_Dados(DDD)
            SQLUpdate &= "," & Formata_Texto_Dados(Telefone)
            SQLUpdate &= "," & Formata_Booelano_Dados(True)
            SQLUpdate &= "," & Formata_DataHora_Dados_ST(Now)
            SQLUpdate &= "," & Formata_Texto_Dados(Operador)
            SQLUpdate &= "," & Formata_Texto_Dados(Config.TerminalNumero)
            SQLUpdate &= "," & Formata_Numerico_Dados(Consumacao1)
            SQLUpdate &= "," & Formata_Numerico_Dados(LjCliente)
            SQLUpdate &= "," & Formata_Booelano_Dados(Maior18)

            If Not InserirAtualizaRegistro(Conn, SQLUpdate, False) Then
                Retorno = False
                GoTo Finalizar
            Else
                ' The photo is saved only when the photo option is on, the caller says a photo
                ' exists, the file is present and a customer code was given. If any of these is
                ' missing, the step is skipped and the method still returns True.
                If Config.Config_Cartao_Foto_Portaria = True And TemFoto = True Then
                    If IO.File.Exists("C:\Ms\Misterchefnet\Foto.jpg") = True Then
                        If Cliente <> "" Then
                            If Not SalvaImagem("C:\Ms\Misterchefnet\Foto.jpg", Cliente, LjCliente) Then
                                Retorno = False
                                GoTo Finalizar
                            End If
                        End If
                    End If
                End If
            End If
            Retorno = True
        Catch ex As Exception
            MontaMsgErro(ex.Message, True)
            MontaInsertErro(ex.Message)
        End Try
Finalizar:
        Return Retorno
    End Function

#End Region

#End Region

End Class
End Namespace
