' Records a G-ECF job in the database as a set of rows that share one NSU number. GravaBancoGECF
' drives the sequence. It takes the next NSU from GeraNumeroGECF, writes the payment row, and for
' command "0001" adds item rows through GeraDadosGECF and card rows named by
' RetornaDescricaoFormaPagamentoECF. The command row comes last. Every step returns False and
' stops at the first failure, and rows already written are left in place. ContaUpdateCOOCER is a
' separate single-call update that stores the COO, CER and ECF number for a table. Option Strict
' Off matters here because the card loop reads CartaoValor and CartaoNome late-bound from an
' Object.
Option Strict Off
Option Explicit On

#Region " Imports "

Imports System.Data.SqlClient
Imports System.IO
Imports System.Net.NetworkInformation

Imports ECF.Bematech


Imports System.Text

Imports RalreTix.Integracao
Imports ClassesSelleRioNet.BancoDados.Gerador
Imports ClassesSelleRioNet.BancoDados.Util
Imports ClassesSelleRioNet.Configuracoes
Imports Util.Conversoes.Converters

#End Region

Namespace ClassesMisterChefNet
Partial Public Class ClasseFuncoesGerais

    ''' <summary>
    ''' Returns True only when the final GECF_Comandos_Insert succeeds, so a True result means every
    ''' earlier step also succeeded. nsuUsado is ByRef and hands the generated NSU back to the
    ''' caller even when a later step fails. NumeroCodigo picks the extra work: "0001" adds item and
    ''' card rows, "0016" and any other code write only the payment and command rows. Amounts arrive
    ''' as strings and are formatted by C_numCampo, apart from taxaServico and acrescimoFracionado,
    ''' which arrive as Decimal.
    ''' </summary>
    Public Function GravaBancoGECF(ByVal Conexao As String, ByVal TemWEB As Boolean, ByVal NumeroCodigo As String, ByVal DayHour As String, Optional ByVal Servidor As String = "", _
        Optional ByVal Cupom As String = "", Optional ByVal strConn As String = "", Optional ByVal Finalizado As Boolean = False, Optional ByVal TEF As Boolean = False, Optional ByVal CV As Boolean = False, Optional ByVal vlrDinheiro As String = "0", Optional ByVal vlrCheque As String = "0", _
        Optional ByVal vlrCartao As String = "0", Optional ByVal vlrTicket As String = "0", Optional ByVal vlrCV As String = "0", Optional ByVal vlrAssinada As String = "0", Optional ByVal vlrCortesia As String = "0", Optional ByVal vlrAcresDesc As String = "0", _
        Optional ByVal Acrescimo As Boolean = False, Optional ByVal vlrMesa As String = "0", Optional ByVal TextoGER As String = "", Optional ByVal CPF As String = "", Optional ByVal Cliente As String = "", Optional ByVal Endereco As String = "", _
        Optional ByVal TelaTP As String = "", Optional ByVal TextoROD As String = "", Optional ByVal vlrCvRetorno As String = "0", Optional ByVal Conta As Boolean = False, Optional ByVal arqTEF As String = "", Optional ByVal TipoTEF As String = "", Optional ByVal Vinculado As Boolean = False, _
        Optional ByVal NumeroInicio As String = "", Optional ByVal NumeroFinal As String = "", Optional ByVal Serial As Boolean = False, Optional ByVal NomeGerencial As String = "", Optional ByVal Remoto As Boolean = False, Optional ByVal VlrConsumacao As String = "0", _
        Optional ByVal vlrTaxaEntrega As String = "0", Optional ByVal valorTotalConta As String = "0", Optional ByVal Cidade As String = "", Optional ByRef nsuUsado As Integer = Nothing, _
        Optional ByVal taxaServico As Decimal = 0, Optional ByVal guidVendaGravar As String = Nothing, Optional ByVal acrescimoFracionado As Decimal = CDec(0),  _
        Optional ByVal usarPontosFidelidade As Boolean = False, Optional ByVal recebimentoIniciadoNaComanda As Boolean = False, Optional ByVal mostrarMensagemErro As Boolean = True, Optional ByVal GuidVenda As String = Nothing, _
        Optional ByVal valorSubTotalConta As String = "0", Optional ByVal cartoes As Object = Nothing, Optional ByVal multiplosCupons As Boolean = False, _
        Optional ByVal nomeCartao As String = "Cartao", Optional ByVal tefPorDll As Boolean = False) As Boolean

        Try
            ' Set first so that every early Exit Function, and the Catch block, leave the result
            ' False.
            GravaBancoGECF = False
            Dim strSql As String
            Dim nsu As String

            Dim strDados As DataSet
            Dim iCont As Integer

            Dim sqlGECF_Pagamentos_Insert As String

            ' GeraNumeroGECF leaves the new NSU in the shared Retorno1, so Retorno1 must be read
            ' right after that call, before ProcuraCampos1 runs again and overwrites it further
            ' down.
            If Not GeraNumeroGECF(Conexao, TemWEB) Then
                GravaBancoGECF = False
                Exit Function
            Else
                nsu = Retorno1
            End If

            ' CInt throws if Retorno1 is not numeric, and the Catch turns that into a False
            ' result.
            nsuUsado = CInt(nsu)

            If TEF Then
                If System.IO.File.Exists(arqTEF) Then
                    TextoGER = Util.FileIO.ReaderFileIO(arqTEF, True)
                Else
                    ' A missing TEF file stops the job before anything is written, although the
                    ' NSU has already been reported through nsuUsado.
                    If mostrarMensagemErro Then
                        MsgBox("Arquivo TEF (" & arqTEF & ") não encontrado !", MsgBoxStyle.Critical, "G-ECF")
                    End If
                    GravaBancoGECF = False
                    Exit Function
                End If
            End If

            ' The arguments are positional, so their order must match the parameter list of
            ' GECF_Pagamentos_Insert; inserting or reordering one line shifts every later value
            ' into the wrong column.
            sqlGECF_Pagamentos_Insert = "Execute GECF_Pagamentos_Insert "
            sqlGECF_Pagamentos_Insert = sqlGECF_Pagamentos_Insert & C_numCampo(nsu, False)
            sqlGECF_Pagamentos_Insert = sqlGECF_Pagamentos_Insert & "," & C_numCampo(vlrDinheiro, False)
            sqlGECF_Pagamentos_Insert = sqlGECF_Pagamentos_Insert & "," & C_numCampo(vlrCheque, False)
            sqlGECF_Pagamentos_Insert = sqlGECF_Pagamentos_Insert & "," & C_numCampo(vlrCartao, False)
            sqlGECF_Pagamentos_Insert = sqlGECF_Pagamentos_Insert & "," & C_numCampo(vlrTicket, False)
            sqlGECF_Pagamentos_Insert = sqlGECF_Pagamentos_Insert & "," & C_numCampo(vlrCV, False)
            sqlGECF_Pagamentos_Insert = sqlGECF_Pagamentos_Insert & "," & C_numCampo(vlrAssinada, False)
            sqlGECF_Pagamentos_Insert = sqlGECF_Pagamentos_Insert & "," & C_numCampo(vlrCortesia, False)
            sqlGECF_Pagamentos_Insert = sqlGECF_Pagamentos_Insert & "," & C_numCampo(vlrAcresDesc, False)
            sqlGECF_Pagamentos_Insert = sqlGECF_Pagamentos_Insert & "," & C_boolCampo(Acrescimo, False)
            sqlGECF_Pagamentos_Insert = sqlGECF_Pagamentos_Insert & "," & C_strCampo(CPF, False, 1, False)
            sqlGECF_Pagamentos_Insert = sqlGECF_Pagamentos_Insert & "," & C_strCampo(TelaTP, False, 3, False)
            sqlGECF_Pagamentos_Insert = sqlGECF_Pagamentos_Insert & "," & C_numCampo(vlrMesa, True)
            ' TextoROD is quoted by hand instead of going through C_strCampo. Its apostrophes are
            ' removed so they cannot close the literal early; for example "Rua D'Ávila" is sent as
            ' 'Rua DÁvila'.
            sqlGECF_Pagamentos_Insert = sqlGECF_Pagamentos_Insert & ",'" & (TextoROD.Replace("'", "")) & "'"
            sqlGECF_Pagamentos_Insert = sqlGECF_Pagamentos_Insert & "," & C_strCampo(Cliente, False, 1, False)
            sqlGECF_Pagamentos_Insert = sqlGECF_Pagamentos_Insert & "," & C_strCampo(Endereco, False, 1, False)
            sqlGECF_Pagamentos_Insert = sqlGECF_Pagamentos_Insert & "," & C_numCampo(vlrCvRetorno, False)
            sqlGECF_Pagamentos_Insert = sqlGECF_Pagamentos_Insert & "," & C_strCampo(TextoGER, False, 3, True)
            sqlGECF_Pagamentos_Insert = sqlGECF_Pagamentos_Insert & "," & C_strCampo(NumeroInicio, False, 1, False)
            sqlGECF_Pagamentos_Insert = sqlGECF_Pagamentos_Insert & "," & C_strCampo(NumeroFinal, False, 1, False)
            sqlGECF_Pagamentos_Insert = sqlGECF_Pagamentos_Insert & "," & C_boolCampo(Serial, False)
            sqlGECF_Pagamentos_Insert = sqlGECF_Pagamentos_Insert & "," & C_numCampo(VlrConsumacao, False)
            sqlGECF_Pagamentos_Insert = sqlGECF_Pagamentos_Insert & "," & C_numCampo(vlrTaxaEntrega, False)
            sqlGECF_Pagamentos_Insert = sqlGECF_Pagamentos_Insert & "," & C_numCampo(valorTotalConta, False)
            sqlGECF_Pagamentos_Insert = sqlGECF_Pagamentos_Insert & "," & C_strCampo(Cidade, False, 1, False)
            ' When TextoGER has text, which is always the case after a TEF file was read, an empty
            ' string is sent. Otherwise the value returned by ChecaSetor("") is sent.
            sqlGECF_Pagamentos_Insert = sqlGECF_Pagamentos_Insert & "," & IIf(TextoGER.Length > 0, "''", C_strCampo(ChecaSetor(""), False, 1, False))
            sqlGECF_Pagamentos_Insert = sqlGECF_Pagamentos_Insert & "," & C_numCampo(taxaServico, False)
            sqlGECF_Pagamentos_Insert = sqlGECF_Pagamentos_Insert & "," & crtTextoNullo(guidVendaGravar)
            sqlGECF_Pagamentos_Insert = sqlGECF_Pagamentos_Insert & "," & C_numCampo(acrescimoFracionado, False)
            sqlGECF_Pagamentos_Insert = sqlGECF_Pagamentos_Insert & "," & C_boolCampo(usarPontosFidelidade, False)
            sqlGECF_Pagamentos_Insert = sqlGECF_Pagamentos_Insert & "," & C_numCampo(valorSubTotalConta, False)

            If DBUtil.QueryExecuteBD(Conexao, sqlGECF_Pagamentos_Insert, TemWEB, mostrarMensagemErro, False) Then
                EmBranco(sqlGECF_Pagamentos_Insert)
            Else
                GravaBancoGECF = False
                Exit Function
            End If

            ' The TEF file is deleted only after the payment row is stored. If the insert fails,
            ' the file stays on disk and a retry can read it again.
            If TEF Then
                If System.IO.File.Exists(arqTEF) Then
                    System.IO.File.Delete(arqTEF)
                End If
            End If

            Select Case NumeroCodigo

                ' Command "0001" copies the table's pending order lines into G-ECF item rows, then
                ' its cancelled lines, and then writes the card breakdown.
                Case "0001"
                    strSql = "SELECT "
                    strSql = strSql & "        [Código Produto], "
                    strSql = strSql & "        [Nome Produto], "
                    strSql = strSql & "        [Preço Original] as [Preço Original], "
                    strSql = strSql & "        [Preço], "
                    strSql = strSql & "        [Imposto], "
                    strSql = strSql & "        [Tributo], "
                    strSql = strSql & "        [Quantidade], "
                    strSql = strSql & "        [Contador Inteiros], "
                    strSql = strSql & "        [1/3], "
                    ' The ISNULL wrappers turn missing values into 0, so the Convert and
                    ' C_decCampo calls below never receive DBNull for these columns.
                    strSql = strSql & "        ISNULL([cpfSocioTorcedor], 0) AS cpfSocioTorcedor, "
                    strSql = strSql & "        ISNULL([descontoSocioTorcedor], 0) AS descontoSocioTorcedor, "
                    strSql = strSql & "        ISNULL([Valor Desconto], 0) AS [Valor Desconto], "
                    strSql = strSql & "        ISNULL([CodProdutoPai], 0) AS CodProdutoPai, "
                    strSql = strSql & "        [Data/Hora] AS DataVenda "
                    strSql = strSql & "FROM "
                    strSql = strSql & "        [Movimentação] "
                    strSql = strSql & "WHERE "
                    ' Only lines not yet fiscally printed, with a positive price and a line total
                    ' that is still above zero after rounding, are taken. ROUND with a third
                    ' argument other than zero truncates: for a quantity of 0.001 at a price of
                    ' 3.00, the total is 0.003, which truncates to 0.00, so that line is left out.
                    ' Lines are read in Contador Inteiros order.
                    strSql = strSql & "        [Mesa] = " & C_numCampo(vlrMesa, False) & " AND [Preço] > 0 AND ROUND(CONVERT(DECIMAL(10,5) ,[QUANTIDADE]*[PREÇO]),2,2)>0  AND [Impresso Fiscal] = 0 "
                    strSql = strSql & "ORDER BY "
                    strSql = strSql & "        [Contador Inteiros]"

                    If Not RetornaConsulta(strDados, Conexao, strSql, TemWEB, mostrarMensagemErro) Then
                        GravaBancoGECF = False
                        Exit Function
                    Else
                        ' With no qualifying lines, the job stops here. The payment row written
                        ' above stays in the database under this NSU, and no command row is added.
                        If strDados.Tables(0).Rows.Count = 0 Then
                            ZeraConsulta(strDados)

                            If mostrarMensagemErro Then
                                MsgBox("Erro: não foram encontrados os produtos desse pedido !", MsgBoxStyle.Critical, "G-ECF")
                            End If
                            GravaBancoGECF = False
                            Exit Function
                        End If

                        For iCont = 0 To strDados.Tables(0).Rows.Count - 1
                            ' A row with DBNull in any required column is skipped without a
                            ' message and does not fail the job. The conditions use And rather
                            ' than AndAlso, so every column is tested on every row.
                            If Not IsDBNull(strDados.Tables(0).Rows(iCont)("Código Produto")) And _
                        Not IsDBNull(strDados.Tables(0).Rows(iCont)("Nome Produto")) And _
                        Not IsDBNull(strDados.Tables(0).Rows(iCont)("Tributo")) And _
                        Not IsDBNull(strDados.Tables(0).Rows(iCont)("Imposto")) And _
                        Not IsDBNull(strDados.Tables(0).Rows(iCont)("Preço")) And _
                        Not IsDBNull(strDados.Tables(0).Rows(iCont)("Quantidade")) And _
                        Not IsDBNull(strDados.Tables(0).Rows(iCont)("Contador Inteiros")) And _
                        Not IsDBNull(strDados.Tables(0).Rows(iCont)("1/3")) Then
                                Dim cpfSocio As Int64 = 0
                                Dim desconto As Decimal = 0
                                ' The supporter CPF and discount are passed on only when
                                ' VerificarSocioTorcedor allows it. Otherwise both go to
                                ' GeraDadosGECF as 0, even if the row holds values.
                                If VerificarSocioTorcedor() Then
                                    cpfSocio = Convert.ToInt64(strDados.Tables(0).Rows(iCont)("cpfSocioTorcedor"))
                                    desconto = Convert.ToDecimal(strDados.Tables(0).Rows(iCont)("descontoSocioTorcedor"))
                                End If

                                ' The second argument, vlrValor, is always "0" for sale lines, and
                                ' Cancelado and TEF are False. The discount, parent product, sale
                                ' time and original price come straight from the row.
                                If Not GeraDadosGECF(Conexao, TemWEB, nsu, CStr(0), _
                                 strDados.Tables(0).Rows(iCont)("Código Produto"), _
                                 strDados.Tables(0).Rows(iCont)("Nome Produto"), _
                                 strDados.Tables(0).Rows(iCont)("Tributo"), _
                                 strDados.Tables(0).Rows(iCont)("Imposto"), _
                                 strDados.Tables(0).Rows(iCont)("Preço"), _
                                 strDados.Tables(0).Rows(iCont)("Quantidade"), _
                                 strDados.Tables(0).Rows(iCont)("Contador Inteiros"), _
                                 CBool(strDados.Tables(0).Rows(iCont)("1/3")), _
                                 False, strDados.Tables(0).Rows(iCont)("Valor Desconto"), False, cpfSocio, _
                                 desconto, C_decCampo(strDados.Tables(0).Rows(iCont)("CodProdutoPai")), strDados.Tables(0).Rows(iCont)("DataVenda"), mostrarMensagemErro, strDados.Tables(0).Rows(iCont)("Preço Original")) Then
                                    GravaBancoGECF = False
                                    Exit Function
                                End If
                            End If
                        Next
                    End If

                    ' The result set is released before strDados is reused for the cancelled-items
                    ' query. A failed release also fails the job.
                    If Not ZeraConsulta(strDados) Then
                        GravaBancoGECF = False
                        Exit Function
                    End If

                    ' Cancelled lines for the same table are read oldest first. Unlike sale lines,
                    ' no result at all is allowed and is not an error.
                    strSql = "SELECT "
                    strSql = strSql & "    [Código Produto], "
                    strSql = strSql & "    [Nome Produto], "
                    strSql = strSql & "    [Preço], "
                    strSql = strSql & "    [Quantidade] "
                    strSql = strSql & "FROM "
                    strSql = strSql & "    [Pedidos Cancelados ECF] "
                    strSql = strSql & "WHERE "
                    strSql = strSql & "    [Mesa] = " & C_numCampo(vlrMesa, False) & " AND [Preço] > 0 "
                    strSql = strSql & "ORDER BY "
                    strSql = strSql & "    [Data/Hora]"

                    If Not RetornaConsulta(strDados, Conexao, strSql, TemWEB, mostrarMensagemErro) Then
                        GravaBancoGECF = False
                        Exit Function
                    Else
                        For iCont = 0 To strDados.Tables(0).Rows.Count - 1
                            If Not IsDBNull(strDados.Tables(0).Rows(iCont)("Código Produto")) And _
                        Not IsDBNull(strDados.Tables(0).Rows(iCont)("Nome Produto")) And _
                        Not IsDBNull(strDados.Tables(0).Rows(iCont)("Preço")) And _
                        Not IsDBNull(strDados.Tables(0).Rows(iCont)("Quantidade")) Then
                                ' Cancelled lines are written with Cancelado True. Tributo,
                                ' Imposto and Contador are empty, supporter data and parent
                                ' product are 0, and the sale time is empty. Preço is passed both
                                ' as the price and as the original price.
                                If Not GeraDadosGECF(Conexao, TemWEB, nsu, CStr(0), strDados.Tables(0).Rows(iCont)("Código Produto"), strDados.Tables(0).Rows(iCont)("Nome Produto"), _
                                "", "", strDados.Tables(0).Rows(iCont)("Preço"), strDados.Tables(0).Rows(iCont)("Quantidade"), "", False, True, CStr(0), False, 0, 0, 0, "", mostrarMensagemErro, strDados.Tables(0).Rows(iCont)("Preço")) Then
                                    GravaBancoGECF = False
                                    Exit Function
                                End If
                            End If
                        Next
                    End If

                    If Not ZeraConsulta(strDados) Then
                        GravaBancoGECF = False
                        Exit Function
                    End If

                    Dim serieECFImpressora As String = ""

                    ' The printer serial is read through Config.ConexaoDados, not through the
                    ' Conexao parameter. If the lookup fails, the serial stays empty, and card
                    ' names are then matched against an empty serial.
                    If ProcuraCampos1("Série Ecf", Config.ConexaoDados, "SELECT TOP 1 [Série Ecf] FROM [G-ECF Configurações]", Config.TemWEB) Then
                        serieECFImpressora = Retorno1
                    End If

                    ' A card list used without multiplosCupons produces one GECFCartoes row per
                    ' card. A card is skipped unless its value is numeric and above zero, so cards
                    ' worth 0 leave no row.
                    If cartoes IsNot Nothing AndAlso Not multiplosCupons Then
                        For Each cartao In cartoes
                            If IsNumeric(cartao.CartaoValor) AndAlso cartao.CartaoValor > 0 Then
                                Dim nsuCartao As New StringBuilder()
                                nsuCartao.AppendFormat("INSERT INTO [GECFCartoes]([NSU], [NomeCartao], [ValorCartao]) VALUES({0}, {1}, {2})", crtNumero(nsu), Util.Texto.banco(RetornaDescricaoFormaPagamentoECF(serieECFImpressora, cartao.CartaoNome), 3, False), crtNumero(cartao.CartaoValor))
                                ' These card inserts use Config.TemWEB and always ask for error
                                ' messages, whatever TemWEB and mostrarMensagemErro the caller
                                ' passed.
                                If Not DBUtil.QueryExecuteBD(Conexao, nsuCartao.ToString(), Config.TemWEB, True, False) Then
                                    GravaBancoGECF = False
                                    Exit Function
                                End If
                            End If
                        Next

                    Else

                        ' Without a card list, or with multiplosCupons set, exactly one card row
                        ' is written from nomeCartao and vlrCartao. This happens even when
                        ' vlrCartao is "0".
                        Dim nsuCartao As String = String.Format("INSERT INTO [GECFCartoes]([NSU], [NomeCartao], [ValorCartao]) VALUES({0}, {1}, {2})", crtNumero(nsu), Util.Texto.banco(RetornaDescricaoFormaPagamentoECF(serieECFImpressora, nomeCartao), 3, False), C_numCampo(vlrCartao, False))
                        If Not DBUtil.QueryExecuteBD(Conexao, nsuCartao, Config.TemWEB, True, False) Then
                            GravaBancoGECF = False
                            Exit Function
                        End If

                    End If
                ' Command "0016" writes no item or card rows and goes straight on to the command
                ' row.
                Case "0016"
            End Select

            ' The caller's Servidor is kept only when Remoto is True and Servidor is not empty.
            ' For example, Remoto True with Servidor "" still falls back to this machine's name.
            If Not Remoto Or Servidor = "" Then
                Servidor = Config.ConsultaNomePC()
            End If

            ' The variable is reused for the command insert. This row is written last, so it
            ' exists only after the payment, item and card rows for the NSU are already stored.
            ' GECF_Comandos_Insert is again positional, and its argument order must match the
            ' procedure.
            sqlGECF_Pagamentos_Insert = "Execute GECF_Comandos_Insert "
            sqlGECF_Pagamentos_Insert = sqlGECF_Pagamentos_Insert & C_numCampo(nsu, False)
            sqlGECF_Pagamentos_Insert = sqlGECF_Pagamentos_Insert & "," & C_strCampo(NumeroCodigo, False, 1, False)
            sqlGECF_Pagamentos_Insert = sqlGECF_Pagamentos_Insert & "," & crtdtHora(DayHour)
            sqlGECF_Pagamentos_Insert = sqlGECF_Pagamentos_Insert & "," & C_strCampo(Servidor, False, 1, False)
            ' Cupom goes through C_numCampo with True as the second argument, as vlrMesa does in
            ' the payment row, while the other amounts use False.
            sqlGECF_Pagamentos_Insert = sqlGECF_Pagamentos_Insert & "," & C_numCampo(Cupom, True)
            sqlGECF_Pagamentos_Insert = sqlGECF_Pagamentos_Insert & "," & C_strCampo(strConn, False, 3, False)
            sqlGECF_Pagamentos_Insert = sqlGECF_Pagamentos_Insert & "," & C_boolCampo(Finalizado, False)
            sqlGECF_Pagamentos_Insert = sqlGECF_Pagamentos_Insert & "," & C_boolCampo(TEF, False)
            sqlGECF_Pagamentos_Insert = sqlGECF_Pagamentos_Insert & "," & C_boolCampo(CV, False)
            sqlGECF_Pagamentos_Insert = sqlGECF_Pagamentos_Insert & "," & C_boolCampo(Conta, False)
            sqlGECF_Pagamentos_Insert = sqlGECF_Pagamentos_Insert & "," & C_strCampo(TipoTEF, False, 3, False)
            sqlGECF_Pagamentos_Insert = sqlGECF_Pagamentos_Insert & "," & C_boolCampo(Vinculado, False)
            sqlGECF_Pagamentos_Insert = sqlGECF_Pagamentos_Insert & "," & C_strCampo(NomeGerencial, False, 1, False)
            sqlGECF_Pagamentos_Insert = sqlGECF_Pagamentos_Insert & "," & C_boolCampo(recebimentoIniciadoNaComanda, False)
            sqlGECF_Pagamentos_Insert = sqlGECF_Pagamentos_Insert & "," & crtTextoNullo(guidVendaGravar)
            sqlGECF_Pagamentos_Insert = sqlGECF_Pagamentos_Insert & "," & C_boolCampo(tefPorDll, False)

            ' The only place where the function can become True.
            If DBUtil.QueryExecuteBD(Conexao, sqlGECF_Pagamentos_Insert, TemWEB, mostrarMensagemErro, False) Then
                GravaBancoGECF = True
            Else
                GravaBancoGECF = False
                Exit Function
            End If

        Catch ex As Exception
            ' An exception leaves the result False, since no step after the first assignment sets
            ' it to True before the final insert.
            If mostrarMensagemErro Then
                MsgBox(ex.Message)
            End If
        End Try
    End Function

    ''' <summary>
    ''' Returns "Cartao" unless the configuration asks for the card brand on the fiscal receipt.
    ''' When it does, the brand name is returned only if it is registered in FormasDePagamentoECF
    ''' for that printer serial. For example, "Visa" registered for the serial in use returns the
    ''' stored "Visa"; an unregistered brand returns "Cartao".
    ''' </summary>
    Public Function RetornaDescricaoFormaPagamentoECF(ByVal SerieECF As String, ByVal BandeiraCartao As String) As String
        Try
            'Buscar as formas de pagamentos cadastradas...
            Dim formaPagamentoECf As String = "Cartao"

            If Config.Config_ImprimirBandeiraCartaoNoPagamentoDoCupomFiscal Then

                Dim sqlFromasPagamento As String
                ' The lookup runs against the local database, Config.ConexaoDadosLocal, and not
                ' against the connection used by GravaBancoGECF. Because the filter is on
                ' FormaPagamento itself, the value returned is the registered row's spelling of
                ' the same brand.
                sqlFromasPagamento = String.Format("SELECT * FROM [FormasDePagamentoECF] WHERE [FormaPagamento] = {0} AND NumSerieECF = {1}", crtTexto(BandeiraCartao), crtTexto(SerieECF))
                Dim dt As DataTable = GetDataTable(Config.ConexaoDadosLocal, sqlFromasPagamento, True)
                If dt IsNot Nothing AndAlso dt.Rows.Count > 0 Then
                    formaPagamentoECf = dt.Rows(0)("FormaPagamento")
                End If

            End If

            Return formaPagamentoECf
        Catch ex As Exception
            ' Any error is logged and falls back to the generic "Cartao", so a card row can still
            ' be written under that name.
            cErro.GravaLogErro(ex, Me, "", True)
            Return "Cartao"
        End Try
    End Function

    ''' <summary>
    ''' Writes one G-ECF item row for the NSU through a single GECF_Dados_Insert call and returns
    ''' whether it succeeded. GravaBancoGECF calls it once per sale line and once per cancelled
    ''' line. precoOriginal defaults to Nothing, which for a Decimal is 0.
    ''' </summary>
    Public Function GeraDadosGECF(ByVal Conexao As String, ByVal Web As Boolean, ByVal arzNSU As String, ByVal vlrValor As String, ByVal Codigo As String, ByVal Produto As String, ByVal Tributo As String, ByVal Imposto As String, ByVal Preco As String, ByVal Quantidade As String, ByVal Contador As String, ByVal Um3 As Boolean, ByVal Cancelado As Boolean, _
                                  ByVal Desconto As String, ByVal TEF As Boolean, cpfSocioTorcedor As Long, descontoSocioTorcedor As Decimal, codProdutoPai As Double, dataVenda As String, Optional ByVal mostrarMensagemErro As Boolean = True, Optional ByVal precoOriginal As Decimal = Nothing) As Boolean
        Try
            GeraDadosGECF = False
            Dim sqlGECF_Dados_Insert As String

            ' Appending to the unassigned string starts from "", because VB's & operator treats
            ' Nothing as an empty string.
            sqlGECF_Dados_Insert = sqlGECF_Dados_Insert & "Execute GECF_Dados_Insert "
            ' The values are positional and must keep the parameter order of GECF_Dados_Insert.
            ' The NSU and the original price go through crtNumero, and the other numeric fields go
            ' through crtNumeroNullo.
            sqlGECF_Dados_Insert = sqlGECF_Dados_Insert & crtNumero(arzNSU)
            sqlGECF_Dados_Insert = sqlGECF_Dados_Insert & "," & crtNumeroNullo(vlrValor)
            sqlGECF_Dados_Insert = sqlGECF_Dados_Insert & "," & crtNumeroNullo(Codigo)
            sqlGECF_Dados_Insert = sqlGECF_Dados_Insert & "," & crtTexto(Produto)
            sqlGECF_Dados_Insert = sqlGECF_Dados_Insert & "," & crtTexto(Tributo)
            sqlGECF_Dados_Insert = sqlGECF_Dados_Insert & "," & crtNumeroNullo(Imposto)
            sqlGECF_Dados_Insert = sqlGECF_Dados_Insert & "," & crtNumeroNullo(Preco)
            sqlGECF_Dados_Insert = sqlGECF_Dados_Insert & "," & crtNumeroNullo(Quantidade)
            sqlGECF_Dados_Insert = sqlGECF_Dados_Insert & "," & crtNumeroNullo(Contador)
            sqlGECF_Dados_Insert = sqlGECF_Dados_Insert & "," & crtBooleano(Um3)
            sqlGECF_Dados_Insert = sqlGECF_Dados_Insert & "," & crtBooleano(Cancelado)
            sqlGECF_Dados_Insert = sqlGECF_Dados_Insert & "," & crtNumeroNullo(Desconto)
            sqlGECF_Dados_Insert = sqlGECF_Dados_Insert & "," & crtBooleano(TEF)
            sqlGECF_Dados_Insert = sqlGECF_Dados_Insert & "," & crtNumeroNullo(cpfSocioTorcedor)
            sqlGECF_Dados_Insert = sqlGECF_Dados_Insert & "," & crtNumeroNullo(descontoSocioTorcedor)
            sqlGECF_Dados_Insert = sqlGECF_Dados_Insert & "," & crtNumeroNullo(codProdutoPai)
            ' An empty dataVenda, as sent for cancelled lines, is passed to crtdtHora like any
            ' other value.
            sqlGECF_Dados_Insert = sqlGECF_Dados_Insert & "," & crtdtHora(dataVenda)
            sqlGECF_Dados_Insert = sqlGECF_Dados_Insert & "," & crtNumero(precoOriginal)

            If DBUtil.QueryExecuteBD(Conexao, sqlGECF_Dados_Insert, Web, mostrarMensagemErro, False) Then
                GeraDadosGECF = True
            Else
                GeraDadosGECF = False
                Exit Function
            End If
        Catch ex As Exception
            ' An exception returns False, as set at the start, and shows its message only when
            ' mostrarMensagemErro is on.
            If mostrarMensagemErro Then
                MsgBox(ex.Message)
            End If
        End Try
    End Function

    ''' <summary>
    ''' Stores the COO, CER and ECF number for a table with one call to Conta_Update_COO_CER, and
    ''' returns True only if that call succeeds. Execution errors are always shown to the user.
    ''' Exceptions are logged through cErro without a message box, and the result stays False.
    ''' </summary>
    Public Function ContaUpdateCOOCER(ByVal StringConexao As String, ByVal TemWEB As Boolean, ByVal mEsa As String, ByVal COO As String, ByVal CER As String, ByVal NumeroECF As String) As Boolean
        Try
            ContaUpdateCOOCER = False
            Dim sqlConta_Update_COO_CER As String

            ' The table number is formatted as a number, and COO, CER and NumeroECF as text, in
            ' the order the procedure expects.
            sqlConta_Update_COO_CER = sqlConta_Update_COO_CER & "Execute Conta_Update_COO_CER "
            sqlConta_Update_COO_CER = sqlConta_Update_COO_CER & C_numCampo(mEsa, False)
            sqlConta_Update_COO_CER = sqlConta_Update_COO_CER & "," & C_strCampo(COO, False, 1, False)
            sqlConta_Update_COO_CER = sqlConta_Update_COO_CER & "," & C_strCampo(CER, False, 1, False)
            sqlConta_Update_COO_CER = sqlConta_Update_COO_CER & "," & C_strCampo(NumeroECF, False, 1, False)

            If DBUtil.QueryExecuteBD(StringConexao, sqlConta_Update_COO_CER, TemWEB, True, False) Then
                ContaUpdateCOOCER = True
            Else
                ContaUpdateCOOCER = False
                Exit Function
            End If
        Catch ex As Exception
            cErro.GravaLogErro(ex, Me, "", True)
        End Try
    End Function

    ''' <summary>
    ''' The next G-ECF NSU, one above the highest in [G-ECF Comandos], in Retorno1.
    ''' </summary>
    Public Function GeraNumeroGECF(ByVal Conexao As String, ByVal TemWEB As Boolean) As Boolean
        ' ISNULL covers an empty table, where MAX gives NULL, so the first NSU is 0 + 1 = 1. If
        ' the highest Nsu is 41, the result is 42. The number is taken from [G-ECF Comandos],
        ' which GravaBancoGECF fills only at the end of a job.
        Return ProcuraCampos1("Nsu", Conexao, "SELECT CAST(ISNULL(MAX([Nsu]), 0) + 1 AS int) AS [Nsu] FROM [G-ECF Comandos]", TemWEB)
    End Function

End Class
End Namespace
