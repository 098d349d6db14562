' Builds calls to SQL Server stored procedures as text and runs them through
' DBUtil.QueryExecuteBD, and adds two pieces of logic that do not touch the database: a title-case
' formatter and a rule that works out an item's promotional price. The insert, update, delete and
' status methods share one pattern. Each argument goes through a crt* or C_* converter, the values
' are joined in procedure-parameter order after an "Execute <proc> " prefix, and the method
' reports True only if the execute call reports success. Exceptions are caught and shown in a
' message box, so callers see False instead of an error. The promotion and Live-status checks read
' their results from the RetornoN fields that CampoOptional fills.
Imports System.Windows.Forms
Imports System.Data.OleDb
Imports System.Data.SqlClient
Imports ClassesMisterChefNet.Auditoria
Imports System.Drawing.Graphics
Imports System.Net.Mail
Imports ClassesMisterChefNet.BancoDados.Tabelas
Imports ClassesMisterChefNet.Configuracoes
Imports Util.Conversoes.Converters


Namespace ClassesMisterChefNet
Partial Public Class ClasseFuncoesGerais

    ''' <summary>
    ''' Records one stock movement by calling TransferenciaEstoques_Insert. The one call carries
    ''' transfer, loss, composite and processing flags together with source and destination stock
    ''' codes. Most numeric arguments arrive as strings and are converted by the crt* helpers, so a
    ''' caller can pass form text straight in.
    ''' </summary>
    Public Function AlmoxarifadoInsert(ByVal StringConnR As String, ByVal CodigoProduto As String, _
                                       ByVal Quantidade As String, ByVal Preco As String, _
                                       ByVal Valor As String, ByVal Operador As String, _
                                       ByVal arzData As String, ByVal arzLoja As String, _
                                       ByVal CodigoTransferencia As String, ByVal CodigoEstoqueOrigem As String, _
                                       ByVal CodigoEstoqueDestino As String, ByVal Perdas As String, _
                                       ByVal Transferencia As Boolean, ByVal Composto As Boolean, _
                                       ByVal Almoxarifado As Boolean, ByVal Processamento As Boolean, _
                                       ByVal LojaDestino As String, ByVal TransferenciaLoja As Boolean, _
                                       ByVal arzMotivo As String, _
                                       Optional ByVal AlmoxarifadoComposto As Boolean = False,
                                       Optional ByVal AlmoxarifadoParteComposto As Boolean = False, Optional ByVal MotivoDesperdicio As String = "", Optional ByVal OperadorDesperdicio As String = "") As Boolean

        Dim Retorno As Boolean = False

        Try

            ' Arguments are positional, so the order of these appends must match the procedure's
            ' parameter list. The four optional parameters go last and always appear in the text,
            ' with their defaults when the caller omits them.
            Dim qStr As String = "Execute TransferenciaEstoques_Insert "
            qStr = qStr + Util.Conversoes.Converters.crtNumero(CodigoProduto)
            qStr = qStr + "," + Util.Conversoes.Converters.crtNumero(Quantidade)
            qStr = qStr + "," + Util.Conversoes.Converters.crtNumero(Preco)
            qStr = qStr + "," + Util.Conversoes.Converters.crtNumero(Valor)
            qStr = qStr + "," + Util.Conversoes.Converters.crtTexto(Operador)
            qStr = qStr + "," + Util.Conversoes.Converters.crtData(arzData)
            qStr = qStr + "," + Util.Conversoes.Converters.crtNumero(arzLoja)
            qStr = qStr + "," + Util.Conversoes.Converters.crtNumero(CodigoTransferencia)
            qStr = qStr + "," + Util.Conversoes.Converters.crtNumero(CodigoEstoqueOrigem)
            qStr = qStr + "," + Util.Conversoes.Converters.crtNumero(CodigoEstoqueDestino)
            qStr = qStr + "," + Util.Conversoes.Converters.crtNumero(Perdas)
            qStr = qStr + "," & Util.Conversoes.Converters.crtBooleano(Transferencia)
            qStr = qStr + "," & Util.Conversoes.Converters.crtBooleano(Composto)
            qStr = qStr + "," & Util.Conversoes.Converters.crtBooleano(Almoxarifado)
            qStr = qStr + "," & Util.Conversoes.Converters.crtBooleano(Processamento)
            ' LojaDestino alone goes through crtNumeroNullo instead of crtNumero, unlike the other
            ' numeric fields.
            qStr = qStr + "," + Util.Conversoes.Converters.crtNumeroNullo(LojaDestino)
            qStr = qStr + "," & Util.Conversoes.Converters.crtBooleano(TransferenciaLoja)
            qStr = qStr + "," + Util.Conversoes.Converters.crtTexto(arzMotivo)
            qStr = qStr + "," & Util.Conversoes.Converters.crtBooleano(AlmoxarifadoComposto)
            qStr = qStr + "," & Util.Conversoes.Converters.crtBooleano(AlmoxarifadoParteComposto)
            qStr = qStr + "," + Util.Conversoes.Converters.crtTexto(MotivoDesperdicio)
            qStr = qStr + "," + Util.Conversoes.Converters.crtTexto(OperadorDesperdicio)

            ' This uses the shared Config.TemWEB setting, while the Table_Live methods below take
            ' TemWEB as a parameter.
            If (DBUtil.QueryExecuteBD(StringConnR, qStr, Config.TemWEB, True)) Then
                Retorno = True
            Else
                Retorno = False
            End If

        Catch ex As Exception
            ' After an error the dialog is shown and Retorno keeps its initial False.
            MsgBox(ex.Message)
        End Try

        AlmoxarifadoInsert = Retorno

    End Function

    Public Sub FrmNullo()

        Try


        Catch ex As Exception

        End Try

    End Sub

    ''' <summary>
    ''' Title-cases text and, when ToLower is True, turns a fixed set of Portuguese short words back
    ''' to lower case and forces the tax acronyms to upper case.
    ''' </summary>
    Public Function ProperCase(ByVal strValue As String, ByVal ToLower As Boolean) As String

        Dim retorno As String = Nothing
        Try
            ' StrConv with ProperCase raises the first letter of each word and lowers the rest.
            ' For example, "MOLHO DE TOMATE" becomes "Molho De Tomate", and the step below turns
            ' that into "Molho de Tomate".
            retorno = StrConv(strValue, VbStrConv.ProperCase)
            If ToLower Then

                ' Each pattern needs a space on both sides. A word at the very start or end of the
                ' string therefore keeps its capital, so "De Casa" is left unchanged. The "Não-"
                ' and "Nao-" forms match a hyphen instead of a trailing space.
                retorno = Replace(retorno, " A ", " a ")
                retorno = Replace(retorno, " E ", " e ")
                retorno = Replace(retorno, " I ", " i ")
                retorno = Replace(retorno, " O ", " o ")
                retorno = Replace(retorno, " U ", " u ")
                retorno = Replace(retorno, " À ", " à ")
                retorno = Replace(retorno, " Da ", " da ")
                retorno = Replace(retorno, " De ", " de ")
                retorno = Replace(retorno, " Di ", " di ")
                retorno = Replace(retorno, " Do ", " do ")
                retorno = Replace(retorno, " Du ", " du ")
                retorno = Replace(retorno, " Não ", " não ")
                retorno = Replace(retorno, " Nao ", " nao ")
                retorno = Replace(retorno, " Não-", " não-")
                retorno = Replace(retorno, " Nao-", " nao-")
                retorno = Replace(retorno, " Para ", " para ")
                retorno = Replace(retorno, " Por ", " por ")
                retorno = Replace(retorno, " Pôr ", " pôr ")
                retorno = Replace(retorno, " Já ", " já ")
                retorno = Replace(retorno, " Ja ", " ja ")
                retorno = Replace(retorno, " Ser ", " ser ")
                retorno = Replace(retorno, " Faz ", " faz ")
                retorno = Replace(retorno, " Em ", " em ")
                retorno = Replace(retorno, " Pra ", " pra ")
                retorno = Replace(retorno, " Que ", " que ")
                retorno = Replace(retorno, " Com ", " com ")
                retorno = Replace(retorno, " Aos ", " aos ")
                retorno = Replace(retorno, " Se ", " se ")
                retorno = Replace(retorno, " Sob ", " sob ")
                retorno = Replace(retorno, " Até ", " até ")

                ' TKT6808 Tratar expressão chave como tudo maiúsculo
                retorno = Replace(retorno, "Cofins", "COFINS")
                ' These match whole words only, and run only when ToLower is True.
                retorno = System.Text.RegularExpressions.Regex.Replace(retorno, "\bIcms\b", "ICMS")
                retorno = System.Text.RegularExpressions.Regex.Replace(retorno, "\bIss\b", "ISS")
                retorno = System.Text.RegularExpressions.Regex.Replace(retorno, "\bPis\b", "PIS")

            End If

        Catch ex As Exception
            MsgBox(ex.Message)
        End Try


        ' If StrConv itself throws, retorno is still Nothing when it is returned. If a later
        ' Replace throws, the partly converted text is returned.
        Return retorno
    End Function

    ''' <summary>
    ''' Decides the sale price of an item under its store promotion. ItemDesconto comes back as
    ''' either the promotional price or the unchanged ItemCusto. The result is False only when the
    ''' promotion does not apply right now and the stock row's "Vender Apenas em Promo" flag is set.
    ''' Every other normal path returns True.
    ''' </summary>
    Function VendaCalculoDesconto(ByVal StringConnR As String, ByVal ItemCodigo As String, ByVal ItemCusto As String,
                                  ByVal ItemStore As String, ByVal TemLIC As Boolean, ByRef ItemDesconto As String) As Boolean

        Dim strPromo_DTSP As String = ""
        Dim strConnRead As String
        Dim strPromo_DTSD As String = ""
        Dim strPromo_DTED As String = ""
        strPromo_DTED = ""
        ' The default result is the item's own price, so every early Return True means the item
        ' sells without a discount.
        ItemDesconto = ItemCusto

        ' The promotion settings are read from the local database when the terminal is offline and
        ' from the main one otherwise.
        If FTPFlexivel.ComCLS.TerminalOffLine Then
            strConnRead = Config.ConexaoDadosLocal
        Else
            strConnRead = Config.ConexaoDados
        End If

        Try


            ' Without TemLIC no promotion is evaluated at all.
            If Not TemLIC Then
                Return True
            End If

            ' CampoOptional fills Retorno1 onward. The code below reads those fields in the same
            ' order as the column names listed here. If no Estoque row exists for the product and
            ' store, the item is sold at its normal price.
            If CampoOptional(strConnRead, "SELECT * FROM [Estoque] WHERE [Código Produto] = " + Util.Conversoes.Converters.crtNumero(ItemCodigo) + " AND [Loja] = " + Util.Conversoes.Converters.crtNumero(ItemStore), False, True, "Promo Habilitado", "Promo Data Inicio", "Promo Data Fim", "Promo Hora Inicio", "Promo Hora Fim",
                                     "Promo Domingo", "Promo Segunda", "Promo Terça", "Promo Quarta", "Promo Quinta", "Promo Sexta", "Promo Sabado", "Promo Preço", "Promo Percentual", "Vender Apenas em Promo") = False Then
                Return True
            End If

            ' Retorno1 is "Promo Habilitado". A disabled promotion returns True before "Vender
            ' Apenas em Promo" is ever looked at.
            If Not CBool2(Retorno1) Then
                Return True
            End If

            Dim Promo_DTI As String = Retorno2
            Dim Promo_DTF As String = Retorno3
            Dim Promo_HI As String = Retorno4
            Dim Promo_HF As String = Retorno5
            Dim PromoDB As Boolean = CBool2(Retorno6)
            Dim PromoSG As Boolean = CBool2(Retorno7)
            Dim PromoTR As Boolean = CBool2(Retorno8)
            Dim PromoQA As Boolean = CBool2(Retorno9)
            Dim PromoQI As Boolean = CBool2(Retorno10)
            Dim PromoSX As Boolean = CBool2(Retorno11)
            Dim PromoSB As Boolean = CBool2(Retorno12)
            Dim PromoPreco As String = Retorno13
            Dim PromoPercentual As Boolean = CBool2(Retorno14)
            Dim PromoApenasPromo As Boolean = CBool2(Retorno15)
            Dim PromoDTI_D As String = ""
            Dim PromoDTF_D As String = ""

            ' The date range applies only when both dates are filled in and parse as dates.
            ' Otherwise any date passes. Today counts as inside the range when it is on or between
            ' the two dates.
            If Trim(Promo_DTI) <> "" And Trim(Promo_DTF) <> "" Then
                If IsDate(Promo_DTI) And IsDate(Promo_DTF) Then
                    PromoDTI_D = Promo_DTI
                    PromoDTF_D = Promo_DTF

                    If (DateValue(Now.Date) < DateValue(Promo_DTI)) Or (DateValue(Now.Date) > DateValue(Promo_DTF)) Then

                        GoTo PromoApenasPromo

                    End If

                End If
            End If

            ' If any weekday is ticked, today's weekday must be ticked too. If no weekday is
            ' ticked, the promotion never applies and control jumps to the "only in promotion"
            ' decision.
            If PromoDB Or PromoSG Or PromoTR Or PromoQA Or PromoQI Or PromoSX Or PromoSB Then

                Select Case Now.DayOfWeek
                    Case DayOfWeek.Sunday : If PromoDB = False Then GoTo PromoApenasPromo
                    Case DayOfWeek.Monday : If PromoSG = False Then GoTo PromoApenasPromo
                    Case DayOfWeek.Tuesday : If PromoTR = False Then GoTo PromoApenasPromo
                    Case DayOfWeek.Wednesday : If PromoQA = False Then GoTo PromoApenasPromo
                    Case DayOfWeek.Thursday : If PromoQI = False Then GoTo PromoApenasPromo
                    Case DayOfWeek.Friday : If PromoSX = False Then GoTo PromoApenasPromo
                    Case DayOfWeek.Saturday : If PromoSB = False Then GoTo PromoApenasPromo
                End Select

            Else

                GoTo PromoApenasPromo

            End If

            ' The hour window is checked only when both times are filled in and valid. The current
            ' date-time and the window ends are built as formatted strings and converted back to
            ' DateTime before they are compared.
            If Trim(Promo_HI) <> "" And Trim(Promo_HF) <> "" Then
                If IsDate(Promo_HI) And IsDate(Promo_HF) Then
                    strPromo_DTSP = Formata_DataHora_Dados_ST(DateTime.Now.ToString())
                    Dim DHN As String = Now.TimeOfDay.ToString
                    ' A start later than the end means the window crosses midnight. With
                    ' 22:00–02:00 at 23:30, the window runs from today 22:00 to tomorrow 02:00. At
                    ' 01:00 it runs from yesterday 22:00 to today 02:00.
                    If CDate(Promo_HF) < CDate(Promo_HI) Then

                        If CDate(DHN) <= CDate("23:59") And CDate(DHN) > CDate(Promo_HI) Then

                            strPromo_DTSD = Formata_DataHora_Dados_ST(Date.Today & " " & Promo_HI)
                            strPromo_DTED = Formata_DataHora_Dados_ST(DateAdd(DateInterval.Day, 1, Date.Today) & " " & Promo_HF)

                        ElseIf CDate(DHN) >= CDate("00:00") And CDate(DHN) < CDate(Promo_HF) Then

                            strPromo_DTSD = Formata_DataHora_Dados_ST(DateAdd(DateInterval.Day, -1, Date.Today) & " " & Promo_HI)
                            strPromo_DTED = Formata_DataHora_Dados_ST(Date.Today & " " & Promo_HF)
                        Else
                            ' If a window that crosses midnight is checked at a time between its
                            ' end and its start, such as 10:00 for 22:00–02:00, both ends fall on
                            ' today. The start then comes after the end, so the range test below
                            ' fails.
                            strPromo_DTSD = Formata_DataHora_Dados_ST(Date.Today & " " & Promo_HI)
                            strPromo_DTED = Formata_DataHora_Dados_ST(Date.Today & " " & Promo_HF)
                        End If
                    Else
                        strPromo_DTSD = Formata_DataHora_Dados_ST(Date.Today & " " & Promo_HI)
                        strPromo_DTED = Formata_DataHora_Dados_ST(Date.Today & " " & Promo_HF)
                    End If

                    Dim PromoDTI As DateTime = Convert.ToDateTime(Formata_Data_US_To_BR(strPromo_DTSP, True))
                    Dim PromoDTS As DateTime = Convert.ToDateTime(Formata_Data_US_To_BR(strPromo_DTSD, True))
                    Dim PromoDTE As DateTime = Convert.ToDateTime(Formata_Data_US_To_BR(strPromo_DTED, True))

                    ' The ends are inclusive, so the exact start or end time still counts as
                    ' inside the promotion.
                    If PromoDTI < PromoDTS Or PromoDTI > PromoDTE Then
                        GoTo PromoApenasPromo
                    End If

                End If
            End If

            ' In fixed mode, "Promo Preço" is the new price itself. In percentage mode, it is a
            ' percent taken off ItemCusto.
            If PromoPercentual = False Then
                ItemDesconto = FormataPreco(PromoPreco)
                Return True
            Else
                ' Example: ItemCusto 20 with PromoPreco 15 gives 20 - 20 × 0.15 = 17, which is
                ' then passed to FormataPreco.
                ItemDesconto = FormataPreco(CDbl2(ItemCusto) - CDbl2(CDbl2(ItemCusto) * (CDbl2(PromoPreco) / 100)))
                Return True
            End If

' Every failed date, weekday or hour test lands here with ItemDesconto still equal to ItemCusto.
' The item can then be sold only if it is not restricted to promotion time.
PromoApenasPromo:

            If PromoApenasPromo = False Then
                Return True
            Else
                Return False
            End If

        Catch ex As Exception
            ' On an exception, KeyBloqueado(False) runs first and the error is then shown in a
            ' dialog.
            KeyBloqueado(False)
            MsgBox(ex.Message)
        End Try
    End Function

    ' VENDAS ON LINE
    Public Function TableLiveInsert(ByVal StringConnR As String, ByVal NumeroCupom As String,
                                    ByVal NomeComputador As String, ByVal Cancelado As Boolean,
                                    ByVal TemWEB As Boolean, ByVal DayCaixa As String,
                                    ByVal NumeroCaixa As String, ByVal NumeroLoja As String,
                                    ByVal CupomReenvio As Boolean, ByVal CxUnifixado As String, Optional ByVal MostraMsgbox As Boolean = True,
                                    Optional ByVal guidVendaGravar As String = Nothing) As Boolean

        ' Registers a sale (cupom) with Table_Live_Insert. The cupom is identified by number,
        ' machine, cash-register day, register number and store, and carries the cancelled and
        ' resend flags.
        Dim Retorno As Boolean = False

        Try

            Dim qStr As String = "Execute Table_Live_Insert "
            qStr = qStr & C_numCampo(NumeroCupom)
            qStr = qStr + "," & C_strCampo(NomeComputador)
            qStr += "," & C_boolCampo(Cancelado)
            qStr = qStr + "," & C_dateCampo(DayCaixa)
            qStr = qStr + "," & C_numCampo(NumeroCaixa)
            qStr = qStr + "," & C_numCampo(NumeroLoja)
            qStr += "," & C_boolCampo(CupomReenvio)
            qStr = qStr + "," & C_numCampo(CxUnifixado)
            ' guidVendaGravar defaults to Nothing, and crtTextoNullo is the converter used for it.
            qStr = qStr + "," & crtTextoNullo(guidVendaGravar)

            If (DBUtil.QueryExecuteBD(StringConnR, qStr, TemWEB, True)) Then
                Retorno = True
            Else
                Retorno = False
            End If

        Catch ex As Exception

            ' MostraMsgbox only controls whether the error dialog appears. The result is False
            ' either way.
            If MostraMsgbox Then
                MsgBox(ex.Message)
            End If

        End Try

        TableLiveInsert = Retorno

    End Function


    ''' <summary>
    ''' Removes a cupom's Live entry. The signature lists TemWEB before the cash-register fields,
    ''' but the procedure text takes cupom, register, day, store and resend flag in that order.
    ''' </summary>
    Public Function TableLiveDelete(ByVal StringConnR As String, ByVal NumeroCupom As String, ByVal TemWEB As Boolean, ByVal NumeroCaixa As String, ByVal DayCaixa As String, ByVal NumeroLoja As String, ByVal CupomReenvio As Boolean, Optional ByVal MostraMsgbox As Boolean = True) As Boolean

        Dim Retorno As Boolean = False

        Try

            Dim qStr As String = "Execute Table_Live_Delete "
            qStr = qStr & C_numCampo(NumeroCupom)
            qStr = qStr + "," & C_numCampo(NumeroCaixa)
            qStr = qStr + "," & C_dateCampo(DayCaixa)
            qStr = qStr + "," & C_numCampo(NumeroLoja)
            qStr += "," & C_boolCampo(CupomReenvio)


            If (DBUtil.QueryExecuteBD(StringConnR, qStr, TemWEB, True)) Then
                Retorno = True
            Else
                Retorno = False
            End If

        Catch ex As Exception

            If MostraMsgbox Then
                MsgBox(ex.Message)
            End If

        End Try

        TableLiveDelete = Retorno

    End Function

    ''' <summary>
    ''' Reports whether closing the cash register must wait for the Live export. False means it may
    ''' proceed.
    ''' </summary>
    Public Function CampoLiveRuning(ByVal StringConexao As String, ByVal Tempo As String, ByVal TemWEB As Boolean) As Boolean
        ' Retorno starts as True, so an exception before either check completes still reports that
        ' the export is running.
        Dim Retorno As Boolean = True
        Try
            ' DIGITE NO ARQUIVO MISTERCHEFNET >>> [LIVE]SIM = 0
            If (CampoLeINI("Live", "Sim", "0", "C:\ms\misterchefnet\misterchefnet.ini") = "0") Then
                ' When the [Live] Sim setting in the INI file reads "0", the Live feature is off
                ' and nothing blocks the close.
                Retorno = False
                Exit Function
            End If

            ' DATEDIFF in minutes keeps only status rows newer than 1.5 × Tempo minutes. For
            ' example, a Tempo of "10" gives a limit of "< 15". If CampoOptional reports failure,
            ' the method returns True and the close stays blocked.
            If Not CampoOptional(StringConexao, "SELECT [Exportando] FROM [Live Status] WHERE DATEDIFF(mi,[Data/Hora],GETDATE()) < " + C_numCampo(C_dblCampo(Tempo) * 1.5), TemWEB, True, "Exportando") Then
                CampoLiveRuning = True
                Exit Function
            End If

            ' Retorno1 holds the Exportando value of the recent status row. A blank value allows
            ' the close. Any other value warns the user and returns True.
            If Trim(Retorno1) = "" Then
                Retorno = False
            Else
                MsgBox("O Live está exportando registros, aguarde um momento e tente novamente o fechamento do caixa !", MsgBoxStyle.Exclamation, Config.paf_nome)
            End If

        Catch ex As Exception
            MsgBox(ex.Message)
        End Try

CampoLiveRuning:

        CampoLiveRuning = Retorno

    End Function


    ''' <summary>
    ''' Sets the two flags on one cupom's Live entry, which is located by cupom, register, day and
    ''' store like the delete call above.
    ''' </summary>
    Public Function TableLiveUpdate(ByVal StringConexao As String, ByVal NumeroCupom As String, ByVal expLive As Boolean, ByVal TableComp As Boolean,
                                  ByVal TemWEB As Boolean, ByVal NumeroCaixa As String, ByVal DayCaixa As String, ByVal NumeroLoja As String, Optional ByVal MostraMsgbox As Boolean = True) As Boolean
        Dim Retorno As Boolean = False
        Try

            Dim qStr As String = "Execute Table_Live_Update "
            qStr = qStr & C_numCampo(NumeroCupom)
            qStr = qStr + "," & C_boolCampo(expLive)
            qStr = qStr + "," & C_boolCampo(TableComp)
            qStr = qStr + "," & C_numCampo(NumeroCaixa)
            qStr = qStr + "," & C_dateCampo(DayCaixa)
            qStr = qStr + "," & C_numCampo(NumeroLoja)
            If (DBUtil.QueryExecuteBD(StringConexao, qStr, TemWEB, True)) Then
                Retorno = True
            Else
                Retorno = False
            End If

        Catch ex As Exception
            If MostraMsgbox Then
                MsgBox(ex.Message)
            End If
        End Try
        TableLiveUpdate = Retorno

    End Function

    ''' <summary>
    ''' Writes the Live export flag and an optional time to Table_Live_Status. DayHour defaults to
    ''' "" and is formatted by C_hourCampo.
    ''' </summary>
    Public Function TableLiveStatus(ByVal StringConexao As String, ByVal expLive As Boolean, ByVal TemWEB As Boolean, Optional ByVal DayHour As String = "", Optional ByVal MostraMsgbox As Boolean = True) As Boolean


        Dim Retorno As Boolean = False

        Try


            ' The flag and the time are passed as two positional arguments in this order.
            If (DBUtil.QueryExecuteBD(StringConexao, "Execute Table_Live_Status " & C_boolCampo(expLive) & "," & C_hourCampo(DayHour), TemWEB, True)) Then
                Retorno = True
            Else
                Retorno = True
            End If

        Catch ex As Exception
            If MostraMsgbox Then
                MsgBox(ex.Message)
            End If
        End Try

TableLiveStatus:


        TableLiveStatus = Retorno

    End Function

    ''' <summary>
    ''' Sends a register number and the EmPro flag to CaixasemUso_Update. The method returns True
    ''' when the execute succeeds and False otherwise, including after a shown exception.
    ''' </summary>
    Public Function ProcessoCaixasEmUso(ByVal StringConexao As String, ByVal CxNumero As String, ByVal EmPro As Boolean, ByVal TemWEB As Boolean) As Boolean
        Dim Retorno As Boolean = False

        Try
            Dim cmdSql As String = "Execute CaixasemUso_Update "

            ' The comma is appended right after the register number, which gives the procedure its
            ' two arguments: number, then flag.
            cmdSql += C_numCampo(CxNumero) & ","
            cmdSql += C_boolCampo(EmPro)

            If (DBUtil.QueryExecuteBD(StringConexao, cmdSql, TemWEB, True)) Then
                Retorno = True
            Else
                Retorno = False
            End If

        Catch ex As Exception
            MsgBox(ex.Message)
        End Try

        ProcessoCaixasEmUso = Retorno
    End Function

End Class
End Namespace
