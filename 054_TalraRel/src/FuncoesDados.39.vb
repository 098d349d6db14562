' Helpers for a store front end: they check the link between the store and its delivery central,
' suspend a delivery order, turn raw field values into SQL literals, prompt for period exports,
' read a config-file switch, and print queued tickets one by one on the ECF printer. Queries made
' through ComCLS.CampoOptional return their columns in ComCLS.Retorno1 and Retorno2, which the
' caller reads right after the call. The converters build text fragments that are joined into SQL
' statements. Errors are mostly shown with MsgBox inside each routine, so callers only get a
' Boolean, a string or Nothing.
Imports TorneVan
Imports DevExpress.XtraEditors
Imports DevExpress.XtraBars
Imports DevExpress.XtraGrid.Views.Grid

Partial Public Module FuncoesDados

    ''' <summary>
    ''' End of the chosen period, used with FuncaoPeriodoInicio by the export routines once
    ''' TelaEscolhePeriodo returns True.
    ''' </summary>
    Public FuncaoPeriodoFinall As String

    ''' <summary>
    ''' When the central-delivery flag is set, this only shows the status form as a modal dialog.
    ''' Otherwise it reads the last contact time and its age in minutes and reports them. It returns
    ''' False only when the query fails or an exception is caught. Every other path, warning or not,
    ''' returns True.
    ''' </summary>
    Function StatusCapturaCE(ByVal itemExibe As Boolean) As Boolean

        Dim retorno As Boolean = False
        Dim UltimoContato, Tempo As String
        Dim frm As Frm_Status_Captura

        Try

            If ClassesMisterChefNet.Configuracoes.Config.Config_Entrega_Central_de_Entrega_Central Then

                frm = New Frm_Status_Captura
                frm.FrmLoad()
                frm.ShowDialog()
                Return True

            End If

            ' The stored procedure gets the store number and a false bit. Its "Ultimo Contato" and
            ' "Tempo" columns come back in Retorno1 and Retorno2, in that order.
            If Not ComCLS.CampoOptional(ClassesMisterChefNet.Configuracoes.Config.ConexaoDados, "EXECUTE Status_CE_Select " & _
                Util.Conversoes.Converters.C_numCampo(ClassesMisterChefNet.ClasseFuncoesGerais.ConfigLoja, False) & "," & _
                Util.Conversoes.Converters.C_boolCampo(False, False) _
                , False, True, "Ultimo Contato", "Tempo") Then
                Return False
            End If

            Tempo = ComCLS.Retorno2
            UltimoContato = ComCLS.Retorno1

            ' A blank last contact means the central never reached this store. The user is warned
            ' and FrmEvento runs, but the result is still True.
            If Trim(UltimoContato) = "" Then
                MsgBox("Não foi encontrado nenhum registro de contato com a central !", MsgBoxStyle.Exclamation, ClassesMisterChefNet.Configuracoes.Config.paf_nome)
                retorno = True
                FrmEvento()
                Return retorno
            End If

            ' With itemExibe the age is always shown as information, whatever its size, and the
            ' threshold check below is skipped.
            If itemExibe Then
                MsgBox("A última conexão com a central ocorreu em (" & C_Date(UltimoContato) & ") às (" & Meio(C_Hora(UltimoContato), 1, 5) _
                    & ") há (" & Tempo & ") minutos !", MsgBoxStyle.Information, ClassesMisterChefNet.Configuracoes.Config.paf_nome)
                retorno = True
                FrmEvento()
                Return retorno
            End If

            ' The threshold is Entregas/TempoSemCaptura in the ini file, with a default of 5.
            ' Example: Tempo 3 is below 5, so the check passes silently. Tempo 12 falls through to
            ' the warning.
            If (C_dblCampo(Tempo) < C_dblCampo(ReadConfig("Entregas", "TempoSemCaptura", "5", "C:\ms\misterchefnet\misterchefnet.ini"))) Then Return True

            MsgBox("A última conexão com a central ocorreu em (" & C_Date(UltimoContato) & ") às (" & Meio(C_Hora(UltimoContato), 1, 5) _
                & ") há (" & Tempo & ") minutos, verifique a conexão de internet em ambas as partes (loja e central) !", MsgBoxStyle.Exclamation, ClassesMisterChefNet.Configuracoes.Config.paf_nome)
            retorno = True
            FrmEvento()
            Return retorno

        Catch ex As Exception
            MsgBox(ex.Message)
        End Try

        Return retorno

    End Function
    ''' <summary>
    ''' Finds the oldest uncaptured order (Capturado = 0, mEsa -8888) bound for the given store, as
    ''' minutes since its Data/Hora. It returns False only when the query fails or throws. It
    ''' returns True when that age is under the same TempoSemCaptura threshold, and also after the
    ''' warning is shown.
    ''' </summary>
    Function TempoPedidoCE(ByVal NumeroLoja As String) As Boolean

        Dim retorno As Boolean = False

        Try

            If Not ComCLS.CampoOptional(ClassesMisterChefNet.Configuracoes.Config.ConexaoDados, "SELECT MAX(DATEDIFF(mi, [Data/Hora], GETDATE())) as [Tempo] FROM [Movimentação] WHERE [mEsa] = -8888 AND [Loja Destino Pedido] = " & Util.Conversoes.Converters.C_numCampo(NumeroLoja, False) & " AND [Capturado] = 0", False, True, "Tempo") Then Return False

            If C_dblCampo(ComCLS.Retorno1) < C_dblCampo(ReadConfig("Entregas", "TempoSemCaptura", "5", "C:\ms\misterchefnet\misterchefnet.ini")) Then Return True

            MsgBox("Existem pedidos dessa loja não capturados a (" & ComCLS.Retorno1 & ") minutos, verifique a conexão de internet em ambas as partes (loja e central) !", MsgBoxStyle.Exclamation, ClassesMisterChefNet.Configuracoes.Config.paf_nome)
            retorno = True
            Return retorno

        Catch ex As Exception
            MsgBox(ex.Message)
        End Try

        Return retorno

    End Function
    Function GroupSimple() As Boolean

        Dim retorno As Boolean = True

        Try

            ' False only for a card sale (FrmVenda exactly "Cartão") while either card setting is
            ' on. Every other case gives True.
            If (ClassesMisterChefNet.Configuracoes.Config.Config_Cartao_Cadastro_Portaria Or ClassesMisterChefNet.Configuracoes.Config.Config_Cartao_Necessario_Gerar_Cartoes) And ComCLS.FrmVenda = "Cartão" Then Return False

            Return True

        Catch ex As Exception
            MsgBox(ex.Message)
        End Try

        Return retorno

    End Function
    ''' <summary>
    ''' Runs DeliverySuspendePedido with the order number as a number and the operator as quoted
    ''' text. The result is whatever QueryExecuteBD reports, or False after an exception.
    ''' </summary>
    Function SuspendeEntrega(ByVal StringConexao As String, ByVal mEsa As String, ByVal TemWEB As Boolean, ByVal Operador As String) As Boolean

        Dim retorno As Boolean = False

        Try

            If ClassesMisterChefNet.BancoDados.Util.DBUtil.QueryExecuteBD(StringConexao, "DeliverySuspendePedido " & Util.Conversoes.Converters.C_numCampo(mEsa, False) & "," & Util.Conversoes.Converters.C_strCampo(Operador, False, 1, False), TemWEB, True, False) Then
                Return True
            End If

            Return False

        Catch ex As Exception
            MsgBox(ex.Message)
        End Try

        Return retorno

    End Function

#Region "CONVERSORES DE CAMPOS DE DADOS"

    Public Function C_moneyCampo(ByVal Valor As String) As String

        Try

            If Trim(Valor) <> "" Then

                ' Formats to 11 decimals, then Mid cuts the last 9 characters, leaving two. The
                ' value is truncated, not rounded, at the cent. With a comma-decimal culture,
                ' "2,999" gives "2,99900000000" and then "2,99". A thrown error yields Nothing
                ' after the message.
                C_moneyCampo = FormatNumber(Valor, 11)
                C_moneyCampo = Mid(C_moneyCampo, 1, C_moneyCampo.Length - 9)

            Else

                C_moneyCampo = "0,00"

            End If

            Exit Function

        Catch ex As Exception
            MsgBox(ex.Message)
        End Try

    End Function
    Public Function C_numCampo(ByVal Campo As String, Optional ByVal ComNull As Boolean = False) As String

        Try

            ' A VB string compared with Nothing is also equal to "", so empty text is caught here.
            ' The Trim test below catches text made only of spaces.
            If Campo = Nothing Then

                If ComNull Then
                    Return "null"
                End If

                Return "0"

            End If

            If Trim(Campo) = "" Then

                If ComNull Then
                    Return "null"
                End If

                Return "0"

            End If

            ' Input is read as comma-decimal: dots are dropped as group separators and the comma
            ' becomes the SQL decimal point. "1.234,56" becomes "1234.56", but "1.5" becomes "15".
            ' The result is not quoted.
            Campo = Replace(Campo, ".", "")
            Campo = Replace(Campo, ",", ".")

            Return Campo

        Catch ex As Exception
            MsgBox(ex.Message)
        End Try

    End Function
    Public Function C_strCampo(ByVal Campo As String, Optional ByVal ComNull As Boolean = False, Optional ByVal TipoCase As Integer = 1, Optional ByVal ComCRH34 As Boolean = False) As String

        '' Case 1 - MAIUSCULO
        '' Case 2 - MINUSCULO

        Try

            If Campo = Nothing Then

                If ComNull Then
                    Return "null"
                End If

                Return "''"

            ElseIf Campo = "" Then

                If ComNull Then
                    Return "null"
                End If

                Return "''"

            End If

            ' Single quotes, NUL characters and, unless ComCRH34 is set, double quotes are
            ' stripped rather than escaped. So "D'Ávila" in the default upper-case mode becomes
            ' 'DÁVILA'. Text made only of spaces is kept and quoted.
            Campo = Replace(Campo, "'", "")
            Campo = Replace(Campo, Chr(0), "")
            If Not ComCRH34 Then Campo = Replace(Campo, Chr(34), "")

            Select Case TipoCase

                Case 1
                    Return "'" + Convert.ToString(Campo).ToUpper + "'"
                Case 2
                    Return "'" + Convert.ToString(Campo).ToLower + "'"
                Case 3
                    Return "'" + Campo + "'"

                ' Any TipoCase other than 1, 2 or 3 falls back to upper case.
                Case Else
                    Return "'" + Convert.ToString(Campo).ToUpper + "'"

            End Select

        Catch ex As Exception
            MsgBox(ex.Message)
        End Try

    End Function
    ''' <summary>
    ''' The form with the null flag is the shared converter's (a null or blank field gives "0", or
    ''' "null" when ComNull is True).
    ''' </summary>
    Public Function C_boolCampo(ByVal Campo As Object, ByVal ComNull As Boolean) As String
        Return Util.Conversoes.Converters.C_boolCampo(Campo, ComNull)
    End Function

    ''' <summary>
    ''' Integer form for SQL bit values: False gives 0 and True gives 1.
    ''' </summary>
    Public Function C_boolCampo(ByVal Campo As Boolean) As Integer

        Try

            If Campo = False Then

                Return 0

            ElseIf Campo = True Then

                Return 1

            Else
                Return 0
            End If

        Catch ex As Exception
            MsgBox(ex.Message)
        End Try

    End Function
    Public Function C_dateCampo(ByVal Campo As String) As String

        Try

            ' An empty string, text that is not a date, or a date before 1900 all become the
            ' literal null.
            If Campo = Nothing Then
                Return "null"
            ElseIf Not IsDate(Campo) Then
                Return "null"
            ElseIf CDate(Campo) < DateValue("01/01/1900") Then
                Return "null"
            End If

            ' The result is built as year-month-day with no zero padding, so a date in March on
            ' day 5 gives 'yyyy-3-5' with the year in front.
            Return "'" + CStr(CDate(Campo).Year) + "-" + CStr(CDate(Campo).Month) + "-" + CStr(CDate(Campo).Day) + "'"

        Catch ex As Exception
            MsgBox(ex.Message)
        End Try

    End Function
    ''' <summary>
    ''' Reads one column of a row as text. Without C_Sql the raw value is returned, with Nothing for
    ''' DBNull. With C_Sql, TipoCampo chooses the crt formatter, compared without case.
    ''' </summary>
    Public Function C_dsNullCampo(ByVal Dr As DataRow, ByVal Campo As String, Optional ByVal C_Sql As Boolean = False, Optional ByVal TipoCampo As String = "") As String

        Try

            Dim Sequencia As String = Nothing

            If Not IsDBNull(Dr(Campo)) Then
                Sequencia = Dr(Campo)
            End If

            If Not C_Sql Then
                Return Sequencia
            End If

            If UCase(TipoCampo) = "BIT" Then

                ' For BIT a null column is sent as false instead of null.
                If Not IsDBNull(Dr(Campo)) Then
                    Return crtBooleano(Sequencia)
                Else
                    Return crtBooleano(False)
                End If

            ElseIf UCase(TipoCampo) = "DATETIME" Then

                Return crtdtHora(Sequencia)

            ElseIf UCase(TipoCampo) = "SMALLDATETIME" Then

                Return crtData(Sequencia)

            ElseIf UCase(TipoCampo) = "NVARCHAR" Or UCase(TipoCampo) = "CHAR" Or UCase(TipoCampo) = "NCHAR" Or UCase(TipoCampo) = "NTEXT" Or UCase(TipoCampo) = "TEXT" Or UCase(TipoCampo) = "VARCHAR" Then

                Return crtTextoNullo(Sequencia)

            End If

            ' Any unlisted type, including an empty TipoCampo, is formatted as a nullable number.
            Return crtNumeroNullo(Sequencia)

        Catch ex As Exception
            MsgBox(ex.Message)
        End Try

    End Function

#End Region

    ''' <summary>
    ''' Asks for a period, confirms it with the user, then has ComCLS write the export for this
    ''' store. Cancelling either prompt or a failed export returns False without a success message.
    ''' </summary>
    Function frmDigitot() As Boolean

        Dim retorno As Boolean = False

        Try

            If Not TelaEscolhePeriodo("", "") Then Return False

            If MsgBox("Gerar exportação Digitot do período de " & Util.Conversoes.Converters.CDate2(FuncaoPeriodoInicio, False) & " a " & Util.Conversoes.Converters.CDate2(FuncaoPeriodoFinall, False) & " ?", MsgBoxStyle.Question + MsgBoxStyle.YesNo, ClassesMisterChefNet.Configuracoes.Config.paf_nome) = MsgBoxResult.No Then Return False

            If Not ComCLS.fileDigitot(ClassesMisterChefNet.Configuracoes.Config.ConexaoDados, FuncaoPeriodoInicio, FuncaoPeriodoFinall, ClassesMisterChefNet.ClasseFuncoesGerais.ConfigLoja, ClassesMisterChefNet.Configuracoes.Config.TemWEB) Then Return False

            MsgBox("Arquivo de exportação gerado com sucesso !", MsgBoxStyle.Information, ClassesMisterChefNet.Configuracoes.Config.paf_nome)
            Return True

        Catch ex As Exception
            MsgBox(ex.Message)
        End Try

        Return retorno

    End Function
    Function frmMicrosiga() As Boolean

        Dim retorno As Boolean = False

        Try

            If Not TelaEscolhePeriodo("", "") Then Return False

            If MsgBox("Gerar exportação Microsiga do período de " & C_Date(FuncaoPeriodoInicio) & " a " & C_Date(FuncaoPeriodoFinall) & " ?", MsgBoxStyle.Question + MsgBoxStyle.YesNo, ClassesMisterChefNet.Configuracoes.Config.paf_nome) = MsgBoxResult.No Then Return False

            ' The three "0" arguments and the False flag are fixed for this export. The period,
            ' store and web flag match the other export.
            If Not ComCLS.fileMicrosiga(ClassesMisterChefNet.Configuracoes.Config.ConexaoDados, FuncaoPeriodoInicio, FuncaoPeriodoFinall, "0", "0", "0", False, ClassesMisterChefNet.ClasseFuncoesGerais.ConfigLoja, ClassesMisterChefNet.Configuracoes.Config.TemWEB) Then Return False

            MsgBox("Arquivo de exportação gerado com sucesso !", MsgBoxStyle.Information, ClassesMisterChefNet.Configuracoes.Config.paf_nome)
            Return True

        Catch ex As Exception
            MsgBox(ex.Message)
        End Try

        Return retorno

    End Function
    ''' <summary>
    ''' When PED/Chave is "1", the PED/Sim value is used only if nosso() is True. If nosso() is
    ''' False, the function falls off its end and returns False. When Chave is anything else, the
    ''' ped value is returned.
    ''' </summary>
    Function getPed() As Boolean

        If Util.ConfigFile.Ler("PED", "Chave", "0", Util.ConfigFile.file) = "1" Then
            If nosso() Then
                Return Util.Booleano.c_boolean(Util.ConfigFile.Ler("PED", "Sim", "0", Util.ConfigFile.file))
            End If
        Else
            Return ped
        End If

    End Function
    Function nosso() As Boolean

        ' Empty or missing license text makes this load the configuration first. The result is
        ' True only when the license equals the fixed value below. Any other value reaches the end
        ' of the function, which returns False.
        If ClassesMisterChefNet.Configuracoes.Config.ConfigLicenca = Nothing Then
            ComCLS.ConfiguracaoMrCHEF(False, False)
        End If

        If ClassesMisterChefNet.Configuracoes.Config.ConfigLicenca.Equals("96700001") Then
            Return True
        End If

    End Function
    ''' <summary>
    ''' Prints the queued ECF text as gerencial reports. It prints either all at once or ticket by
    ''' ticket, with tickets separated by lines that read 998. The outer Finally clears
    ''' ComCLS.TextoCaixaECF on every exit, including failures and exceptions.
    ''' </summary>
    Function Ticket1a1NoECF() As Boolean

        Try

            Dim ticket_1a1 As String = ""
            Dim ticket_1a1_aux As String = ""
            Dim total_linhas As Integer

            Dim ContTickts As Integer

            Dim maximoTickets As Integer

            Dim maximoTicketsPorVez As Boolean

            Dim corte As Boolean

            Dim wsw As Boolean

            Try

                total_linhas = Util.Texto.linhas(ComCLS.TextoCaixaECF)
                ' A gerencial batch may hold at most 150 tickets by default. Corte also defaults
                ' to 1, meaning on.
                maximoTickets = Util.ConfigFile.Ler("ECF", "Maximo Tickets Gerencial", "150", Util.ConfigFile.file)
                corte = Util.ConfigFile.Ler("ECF", "Corte", "1", Util.ConfigFile.file)

                ContTickts = 0

                ' For the printer models listed here the per-ticket mode is always turned off,
                ' whatever the Corte setting says.
                If corte Then
                    Select Case ClassesMisterChefNet.Configuracoes.Config.Config_Perifericos_Modelo_ECF
                        Case "AFRAC", "G-ECF", "DARUMA 345", "DARUMA318", "BEMATECH MP20", "BEMATECH MP25", "BEMATECH RESTAURANTE", "ZPM"
                            corte = False
                    End Select
                End If

                If Not corte Then

                    ' In multiline mode, each line holding only 998 and spaces becomes one space.
                    ' The lookahead keeps the line ending, so the whole text prints as one report
                    ' with no markers.
                    ComCLS.TextoCaixaECF = System.Text.RegularExpressions.Regex.Replace(ComCLS.TextoCaixaECF, "(?m)^ *998 *(?=\r?$)", Space(1))

                    If Not UsarECF.ImprimeRelatorioGerencialECF(ClassesMisterChefNet.Configuracoes.Config.Config_Perifericos_Modelo_ECF, ComCLS.TextoCaixaECF, "Producao", ClassesMisterChefNet.Configuracoes.Config.ConfigEstado, ComCLS.comTempECF, ClassesMisterChefNet.Configuracoes.Config.Config_Perifericos_Serie_ECF, ClassesMisterChefNet.Configuracoes.Config.ConexaoDadosLocal, ClassesMisterChefNet.Configuracoes.Config.Config_Data_Movimento_ECF, ClassesMisterChefNet.Configuracoes.Config.CaixaNumero, ClassesMisterChefNet.ClasseFuncoesGerais.ConfigLoja, ClassesMisterChefNet.Configuracoes.Config.Config_Perifericos_Numero_ECF, True, ComCLS.Verifica_GECF_Remoto(), True, "") Then
                        MsgBox("Erro ao imprimir os tickets 1 a 1 no ECF!", MsgBoxStyle.Critical, ClassesMisterChefNet.Configuracoes.Config.paf_nome)
                        Return False
                    End If

                    ' A failed print here is shown as a message and returns False.
                    Return True

                End If

                For it = 1 To total_linhas

                    ticket_1a1 = Util.Texto.le_linha(ComCLS.TextoCaixaECF, it)

                    ' A 998 line closes the current ticket. The last line also closes one when
                    ' anything is pending, and that line is first added to the buffer.
                    If Trim(ticket_1a1) = "998" Or (it = total_linhas And ticket_1a1_aux & ticket_1a1 <> "") Then

                        If Trim(ticket_1a1) <> "998" Then ticket_1a1_aux = ticket_1a1_aux + ticket_1a1 + vbCrLf

                        ContTickts = ContTickts + 1

                        ' Only counter sales, in either spelling and any case, check and mark
                        ' tickets. All other sales go straight to printing.
                        If Not (UCase(ComCLS.FrmVenda) = "BALCAO" Or UCase(ComCLS.FrmVenda) = "BALCÃO") Then GoTo imprime

                        'marcar pedido como impresso para nao aparecer mais pra imprimir
                        'o ticket de balcão alem do proprio cliente imprimir um ticket de balcao
                        'ao postergar seu pedido.
                        If ComCLS.Ticket1a1ECF_TicketImpresso(ContTickts, ClassesMisterChefNet.Configuracoes.Config.TerminalNumero) Then
                            ' A ticket already marked as printed for this terminal is dropped and
                            ' not printed again.
                            ticket_1a1_aux = VazioTxt
                            GoTo fim
                        End If

atualiza:
                        If Not ComCLS.TicketECF_Atualiza_Impresso(ContTickts, ClassesMisterChefNet.Configuracoes.Config.TerminalNumero) Then
                            Return False
                        End If

imprime:
                        ' wsw becomes True for models whose name contains the given text. It is
                        ' passed to the print call and also steers the branches below.
                        If ClassesMisterChefNet.Configuracoes.Config.Config_Perifericos_Modelo_ECF.Contains("SWEDA") Then wsw = True

                        If UsarECF.ImprimeRelatorioGerencialECF(ClassesMisterChefNet.Configuracoes.Config.Config_Perifericos_Modelo_ECF, ticket_1a1_aux, "Producao", ClassesMisterChefNet.Configuracoes.Config.ConfigEstado, ComCLS.comTempECF, ClassesMisterChefNet.Configuracoes.Config.Config_Perifericos_Serie_ECF, ClassesMisterChefNet.Configuracoes.Config.ConexaoDadosLocal, ClassesMisterChefNet.Configuracoes.Config.Config_Data_Movimento_ECF, ClassesMisterChefNet.Configuracoes.Config.CaixaNumero, ClassesMisterChefNet.ClasseFuncoesGerais.ConfigLoja, ClassesMisterChefNet.Configuracoes.Config.Config_Perifericos_Numero_ECF, wsw, ComCLS.Verifica_GECF_Remoto(), True, "") Then

                            ECF_OK = True
                            ' The buffer is reset to a single space, not to empty. The extra
                            ' passes through atualiza below therefore print that one space.
                            ticket_1a1_aux = Space(1)

                            ' On the last line with wsw off, the counter is reset and control
                            ' jumps back to atualiza. That marks ticket 0 and prints the blank
                            ' buffer with wsw on. On that pass ContTickts is 0, so wsw is turned
                            ' off and the loop ends.
                            If (it = total_linhas) And Not wsw Then

                                ContTickts = 0
                                wsw = True

                                GoTo atualiza

                            ElseIf ContTickts > 0 Then

                                ' Under the batch limit, printing just goes on. At the limit, for
                                ' example the 150th ticket, the same reset and extra pass run and
                                ' the count starts again at 1.
                                If ContTickts < maximoTickets Then
                                    GoTo melhor
                                End If

                                wsw = True
                                ContTickts = 0

                                GoTo atualiza

                            Else

                                wsw = False

                            End If

melhor:
                            GoTo fim

                        Else

                            ' A failed print inside the loop returns False with no message. The
                            ' Finally still clears the text.
                            Return False

                        End If

                    End If

                    ' Lines inside a ticket pile up in the buffer with CRLF endings until the next
                    ' boundary.
                    ticket_1a1_aux = ticket_1a1_aux + ticket_1a1 + vbCrLf

' Printed and skipped tickets both continue here with the next line.
fim:
                Next

                Return True

            Catch ex As Exception
                MsgBox(ex.Message)
            End Try

            ' Reached only after an exception has been shown.
            Return False

        Finally
            ComCLS.TextoCaixaECF = ""
        End Try

    End Function

End Module
