' Groups delivery-central status checks, helpers that turn values into SQL literal text,
' period-based export actions, printing of management reports on the fiscal printer, a wrapper
' around the unit registration screen, and plain string-only structures. Most routines read shared
' state from UsarCLS, such as the connection string, store number, config flags and the Retorno1,
' Retorno2 and Retorno3 fields that receive query results after CampoOptional or acessoConfirma.
' Errors are caught inside each function, shown with MsgBox and turned into the default return
' value (False, "" or Nothing), so callers never see an exception from here. Several routines must
' run their steps in a fixed order because a later step reads values that an earlier call leaves
' in UsarCLS.
Imports ClassesSelleRioNet
Imports TorneVan

Imports System.Windows.Forms.Form
Imports System.Data.SqlClient
Imports System.Windows.Forms
Imports System
Imports System.IO

Partial Module FuncoesDados

#Region "Statuas Central de Entrega"

    ''' <summary>
    ''' Every field is a String, amounts included, so these holders do no numeric checking.
    ''' </summary>
    Public Structure Entrega
        Dim Pagamento As String
        Dim Valor As String
        Dim Codigo As String
    End Structure
    ''' <summary>
    ''' Returns True whenever the status was shown or judged, and False only when the status query
    ''' fails or an exception is caught. itemExibe forces the informational message even when the
    ''' last contact is recent.
    ''' </summary>
    Public Function StatusCapturaCE(ByVal itemExibe As Boolean) As Boolean
        StatusCapturaCE = False
        Try
            ' In central mode the status form handles everything and the query below is skipped.
            If UsarCLS.Config_Entrega_Central_de_Entrega_Central Then
                Dim NovoFrmStatusCe As New Frm_Status_Captura
                NovoFrmStatusCe.FrmLoad()
                NovoFrmStatusCe.ShowDialog()
                StatusCapturaCE = True
            Else
                ' The result column names are positional: "Ultimo Contato" lands in Retorno1 and
                ' "Tempo" in Retorno2, as read just below; the trailing empty strings fill the
                ' unused name slots.
                If Not UsarCLS.CampoOptional(UsarCLS.ConexaoDados, "EXECUTE Status_CE_Select " + UsarCLS.C_numCampo(UsarCLS.ConfigLoja, False) + "," + UsarCLS.C_boolCampo(False).ToString(), False, True, "Ultimo Contato", "Tempo", _
                    "", "", "", "", "", "", "", "", "", "", _
                    "", "", "", "", "", "", "", "", "", "", _
                    "", "", "", "", "", "", "", "", "", "", _
                    "", "", "", "", "", "", "", "", "", "", _
                    "", "", "", "", "", "", "", "", "", "", _
                    "", "", "", "", "", "", "", "") Then Exit Function
                Dim Tempo As String = UsarCLS.Retorno2
                Dim ultimo_contato As String = UsarCLS.Retorno1

                ' An empty last-contact value means the procedure found no contact row, which is
                ' reported as a warning but still counts as a handled check.
                If Trim(ultimo_contato) = "" Then
                    MsgBox("Não foi encontrado nenhum registro de contato com a central !", MsgBoxStyle.Exclamation, UsarCLS.paf_nome)
                    StatusCapturaCE = True
                    FrmEvento()
                    Exit Function
                End If

                If itemExibe Then
                    MsgBox("A última conexão com a central ocorreu em (" + C_Date(ultimo_contato) + ") às (" + Meio(C_Hora(ultimo_contato), 1, 5) + ") há (" + Tempo + ") minutos !", MsgBoxStyle.Information, UsarCLS.paf_nome)
                    StatusCapturaCE = True
                    FrmEvento()
                    Exit Function
                End If

                ' The threshold in minutes comes from the config file, with "5" when the key is
                ' absent. With the default, Tempo "3" returns True silently, while Tempo "12"
                ' falls through to the warning.
                If C_dblCampo(Tempo) < C_dblCampo(ReadConfig("Entregas", "TempoSemCaptura", "5", UsarCLS.arqConfig)) Then
                    StatusCapturaCE = True
                    Exit Function
                End If
                MsgBox("A última conexão com a central ocorreu em (" + C_Date(ultimo_contato) + ") às (" + Meio(C_Hora(ultimo_contato), 1, 5) + ") há (" + Tempo + ") minutos, verifique a conexão de internet em ambas as partes (loja e central) !", MsgBoxStyle.Exclamation, UsarCLS.paf_nome)
                StatusCapturaCE = True
                FrmEvento()
            End If
            Exit Function
        Catch ex As Exception
            MsgBox(ex.Message)
        End Try
    End Function
    ''' <summary>
    ''' Measures how long the oldest uncaptured order for the given store has waited, in minutes,
    ''' and warns when that exceeds the same TempoSemCaptura threshold. It returns True after either
    ''' outcome and False only when the query fails or throws.
    ''' </summary>
    Public Function TempoPedidoCE(ByVal NumeroLoja As String) As Boolean
        TempoPedidoCE = False
        Try

            ' MAX over DATEDIFF in minutes picks the oldest pending row among those matching the
            ' fixed mEsa value, the destination store and Capturado = 0.
            If Not UsarCLS.CampoOptional(UsarCLS.ConexaoDados, "SELECT MAX(DATEDIFF(mi, [Data/Hora], GETDATE())) as [Tempo] FROM [Movimentação] WHERE [mEsa] = -8888 AND [Loja Destino Pedido] = " + UsarCLS.C_numCampo(NumeroLoja, False) + _
                                         " AND [Capturado] = 0", False, True, "Tempo", _
                                         "", "", "", "", "", "", "", "", "", "", _
                                         "", "", "", "", "", "", "", "", "", "", _
                                         "", "", "", "", "", "", "", "", "", "", _
                                         "", "", "", "", "", "", "", "", "", "", _
                                         "", "", "", "", "", "", "", "", "", "", _
                                         "", "", "", "", "", "", "", "", "") Then Exit Function

            ' With the default threshold of 5, a wait of 4 minutes returns True quietly and a wait
            ' of 9 shows the warning.
            If C_dblCampo(UsarCLS.Retorno1) < C_dblCampo(ReadConfig("Entregas", "TempoSemCaptura", "5", UsarCLS.arqConfig)) Then
                TempoPedidoCE = True
                Exit Function
            End If
            MsgBox("Existem pedidos dessa loja não capturados a (" + UsarCLS.Retorno1 + ") minutos, verifique a conexão de internet em ambas as partes (loja e central) !", MsgBoxStyle.Exclamation, UsarCLS.paf_nome)
            TempoPedidoCE = True
        Catch ex As Exception
            MsgBox(ex.Message)
        End Try
    End Function
#End Region

    ''' <summary>
    ''' Returns False only when card sales are selected and either card-related config flag is on,
    ''' otherwise True.
    ''' </summary>
    Public Function GroupSimple() As Boolean
        GroupSimple = True
        Try

            ' Or and And here do not short-circuit, so every flag is read even when an earlier one
            ' already decides the result.
            If (UsarCLS.Config_Cartao_Cadastro_Portaria Or UsarCLS.Config_Cartao_Necessario_Gerar_Cartoes) And UsarCLS.FrmVenda = "Cartão" Then
                GroupSimple = False
                Exit Function
            End If

            GroupSimple = True
            Exit Function
        Catch ex As Exception
            MsgBox(ex.Message)
        End Try
    End Function

    ''' <summary>
    ''' The result is whatever QueryExecuteBD reports for the suspend procedure. mEsa goes in as a
    ''' number and Operador as a quoted string, and TemWEB is passed through unchanged.
    ''' </summary>
    Public Function SuspendeEntrega(ByVal StringConexao As String, ByVal mEsa As String, ByVal TemWEB As Boolean, ByVal Operador As String) As Boolean
        SuspendeEntrega = False
        Try

            If UsarCLS.QueryExecuteBD(StringConexao, "DeliverySuspendePedido " + UsarCLS.C_numCampo(mEsa, False) + "," + UsarCLS.C_strCampo(Operador, False, 1, False), TemWEB) Then
                SuspendeEntrega = True
                Exit Function
            End If
            SuspendeEntrega = False
            Exit Function
        Catch ex As Exception
            MsgBox(ex.Message)
        End Try
    End Function
    ''' <summary>
    ''' Formats to 11 decimals and then cuts the last 9 characters, leaving 2 decimals that are
    ''' truncated rather than rounded at that point. Under a comma-decimal culture, "1234,5678"
    ''' becomes "1.234,56780000000" and then "1.234,56". Blank input gives "0,00".
    ''' </summary>
    Public Function C_moneyCampo(ByVal Valor As String) As String
        C_moneyCampo = ""
        Try
            If Trim(Valor) <> "" Then 'este "Valor = Null" está por ser passado null
                C_moneyCampo = FormatNumber(Valor, 11)
                C_moneyCampo = Mid(C_moneyCampo, 1, C_moneyCampo.Length - 9)
                Exit Function
            End If
            C_moneyCampo = "0,00"
        Catch ex As Exception
            MsgBox(ex.Message)
        End Try
    End Function
    ''' <summary>
    ''' Returns text usable as a SQL number. Blank, Nothing or unparseable input gives "null" when
    ''' ComNull is set, otherwise "0".
    ''' </summary>
    Public Function C_numCampo(ByVal Campo As String, Optional ByVal ComNull As Boolean = False) As String
        C_numCampo = ""
        Try
            ' In VB a String compared with Nothing is treated as "", so this test is also true for
            ' an empty string; the Trim test below then catches whitespace-only input.
            If Campo = Nothing Then 'este "Campo = Null" está por ser passado null
                ' eu passo "" para a funçao e "" = "Null"?????
                If ComNull Then
                    C_numCampo = "null"
                Else
                    C_numCampo = "0"
                End If
                Exit Function
            End If
            If Trim(Campo) = "" Then 'este "Campo = Null" está por ser passado null
                ' eu passo "" para a funçao e "" = "Null"?????
                If ComNull Then
                    C_numCampo = "null"
                Else
                    C_numCampo = "0"
                End If
                Exit Function
            End If
            ' Input is read as comma-decimal with dot thousands. "1.234,56" becomes "1234,56" and
            ' then "1234.56". A dot-decimal input such as "12.5" loses its dot and becomes "125".
            Campo = Replace(Campo, ".", "")   'trocar o ponto por NADA primeiro
            Campo = Replace(Campo, ",", ".")   'depois trocar a virgula pelo ponto
            Dim numero As Decimal
            ' Parsing with the invariant culture only validates the text. The cleaned string is
            ' returned as-is, not the parsed Decimal.
            If Not Decimal.TryParse(Campo, System.Globalization.NumberStyles.Float, System.Globalization.CultureInfo.InvariantCulture, numero) Then
                If ComNull Then
                    C_numCampo = "null"
                Else
                    C_numCampo = "0"
                End If
                Exit Function
            End If
            C_numCampo = Campo
        Catch ex As Exception
            MsgBox(ex.Message)
        End Try
    End Function
    ''' <summary>
    ''' Builds a single-quoted SQL string literal. Nothing or "" gives "null" with ComNull and ''
    ''' otherwise; other text is cleaned and then cased by TipoCase.
    ''' </summary>
    Public Function C_strCampo(ByVal Campo As String, Optional ByVal ComNull As Boolean = False, Optional ByVal TipoCase As Integer = 1, Optional ByVal ComCRH34 As Boolean = False) As String
        C_strCampo = ""
        Try
            'ano passado eu passo null para essa função e ela me retorna ""
            If Campo = Nothing Then 'este "Campo = Null" está por ser passado null 
                If ComNull Then
                    C_strCampo = "null"
                Else
                    C_strCampo = "''"
                End If
                Exit Function
            End If
            If Campo = "" Then 'este "Campo = Null" está por ser passado null 
                If ComNull Then
                    C_strCampo = "null"
                Else
                    C_strCampo = "''"
                End If
                Exit Function
            End If
            ' Quotes are removed rather than doubled, so "O'Neil" with TipoCase 1 becomes 'ONEIL'.
            Campo = Replace(Campo, "'", "")  'assim eu garanto que nao terei nenhum erro com esse caracter especial
            'acho que tambem o (") aspas duplas que pode ser usada exatamente para passar como caracter
            Campo = Replace(Campo, Chr(0), "")  'essa uma variavel que é um caracter que vem como volta de uns campos char (nAo sei o pq)

            ' Double quotes survive only when ComCRH34 is True.
            If Not ComCRH34 Then
                Campo = Replace(Campo, Chr(34), "")  'assim eu garanto que nao terei nenhum erro com esse caracter especial
            End If
            Select Case TipoCase
                Case 1 'tudo de uma string sera mudado para maiusculo, feito para os produtos
                    C_strCampo = CStr("'" & UCase(Campo) & "'")
                Case 2 'todos os caracteres sao passados para minusculo
                    C_strCampo = CStr("'" & LCase(Campo) & "'")
                Case 3 'ele pega a string passada por EXATAMENTE do jeito que sempre estive para as descricao extenderm completa
                    C_strCampo = CStr("'" & Campo & "'")
                Case Else 'para o caso de erro passamos para maiusculo
                    C_strCampo = CStr("'" & UCase(Campo) & "'")
            End Select
        Catch ex As Exception
            MsgBox(ex.Message)
        End Try
    End Function
    ''' <summary>
    ''' Maps False to 0 and True to 1 for use in SQL text.
    ''' </summary>
    Public Function C_boolCampo(ByVal Campo As Boolean) As Integer
        C_boolCampo = Nothing
        Try
            If Not Campo Then
                C_boolCampo = 0
                Exit Function
            End If
            If Campo Then
                C_boolCampo = 1
                Exit Function
            End If
            C_boolCampo = 0
        Catch ex As Exception
            MsgBox(ex.Message)
        End Try
    End Function
    ''' <summary>
    ''' Returns "null" for Nothing, "", text that is not a date, or any date before 1900. Otherwise
    ''' it returns a quoted year-month-day literal without zero padding, so the 5th of March gives
    ''' month 3 and day 5 in the text.
    ''' </summary>
    Public Function C_dateCampo(ByVal Campo As String) As String
        'verifico antes se o campo é nothing
        'verifica se é date antes de formatar a data 
        Try
            'ano passado eu passo null para essa função e ela me retorna ""
            If Campo = Nothing Then 'este "Campo = Null" está por ser passado null 
                'sendo passada a data chamamos essa funçao o valor de Campo = null
                C_dateCampo = "null"
                Exit Function
            End If
            If Not IsDate(Campo) Then
                C_dateCampo = "null"
                Exit Function
            End If
            ' Both CDate and DateValue parse with the current culture. The cutoff is the first day
            ' of 1900 whichever day/month order applies.
            If CDate(Campo) < DateValue("01/01/1900") Then
                C_dateCampo = "null"
                Exit Function
            End If
            C_dateCampo = CStr("'" & CDate(Campo).Year & "-" & CDate(Campo).Month & "-" & CDate(Campo).Day & "'")
        Catch ex As Exception
            MsgBox(ex.Message)
        End Try
    End Function
    ''' <summary>
    ''' Reads one column from a DataRow, with DBNull becoming Nothing. Without C_Sql the raw text is
    ''' returned. With C_Sql the text goes to a crt helper chosen by TipoCampo, and any type not
    ''' listed, including an empty TipoCampo, is treated as numeric.
    ''' </summary>
    Public Function C_dsNullCampo(ByVal Dr As DataRow, ByVal Campo As String, Optional ByVal C_Sql As Boolean = False, Optional ByVal TipoCampo As String = "") As String
        ''essa funçao faz uma coisa muito simples, trata o campo que é retornado pelo DtREader para retornar null a menos que tenha um valor 
        'porempriemtiro verifico se o campo e nothing se ele for NullReferen
        Try
            Dim CampoS As String = Nothing
            ' A column name missing from the row throws here, which is caught below and leaves the
            ' result as Nothing.
            If Not IsDBNull(Dr.Item(Campo)) Then
                CampoS = CStr(Dr.Item(Campo))
            End If

            If Not C_Sql Then
                C_dsNullCampo = CampoS
                Exit Function
            End If
            'agora verifica se vou retornar com "" ou se retorna null

            If UCase(TipoCampo) = "BIT" Then
                ' A NULL bit column is passed on as False instead of as null.
                If Not IsDBNull(Dr.Item(Campo)) Then
                    C_dsNullCampo = CStr(crtBooleano(CBool(CampoS)))
                Else
                    C_dsNullCampo = CStr(crtBooleano(False))
                End If
                Exit Function
            End If
            If UCase(TipoCampo) = "DATETIME" Then
                C_dsNullCampo = crtdtHora(CampoS)
                Exit Function
            End If
            If UCase(TipoCampo) = "SMALLDATETIME" Then
                C_dsNullCampo = crtData(CampoS)
                Exit Function
            End If
            'agora para varchars
            If UCase(TipoCampo) = "NVARCHAR" Or UCase(TipoCampo) = "CHAR" Or UCase(TipoCampo) = "NCHAR" Or UCase(TipoCampo) = "NTEXT" Or UCase(TipoCampo) = "TEXT" Or UCase(TipoCampo) = "VARCHAR" Then
                C_dsNullCampo = crtTextoNullo(CampoS)
                Exit Function
            End If
            C_dsNullCampo = crtNumeroNullo(CampoS)
        Catch ex As Exception
            MsgBox(ex.Message)
        End Try
    End Function

    ''' <summary>
    ''' Asks for a period, confirms it with the user, then runs the export through UsarCLS. It
    ''' returns True only after the export routine reports success, and False when the user cancels
    ''' at either prompt.
    ''' </summary>
    Public Function frmDigitot() As Boolean
        frmDigitot = False
        Try
            If Not TelaEscolhePeriodo() Then
                frmDigitot = False
                Exit Function

            End If

            ' The period dates here are formatted by UsarCLS.CDate2, while the other export below
            ' uses C_Date.
            If MsgBox("Gerar exportação Digitot do período de " + UsarCLS.CDate2(FuncaoPeriodoInicio, False) + " a " + UsarCLS.CDate2(FuncaoPeriodoFinall, False) + " ?", MsgBoxStyle.YesNo Or MsgBoxStyle.Question, UsarCLS.paf_nome) = MsgBoxResult.No Then
                frmDigitot = False
                Exit Function
            End If

            If Not UsarCLS.fileDigitot(UsarCLS.ConexaoDados, FuncaoPeriodoInicio, FuncaoPeriodoFinall, UsarCLS.ConfigLoja, UsarCLS.TemWEB) Then
                frmDigitot = False
                Exit Function
            End If

            MsgBox("Arquivo de exportação gerado com sucesso !", MsgBoxStyle.Information, UsarCLS.paf_nome)
            frmDigitot = True

        Catch ex As Exception
            MsgBox(ex.Message)
        End Try
    End Function
    ''' <summary>
    ''' Same flow as the export above, but the routine receives three "0" values and False as fixed
    ''' arguments between the period and the store.
    ''' </summary>
    Public Function frmMicrosiga() As Boolean
        frmMicrosiga = False
        Try
            If Not TelaEscolhePeriodo() Then
                frmMicrosiga = False
                Exit Function

            End If

            If MsgBox("Gerar exportação Microsiga do período de " + C_Date(FuncaoPeriodoInicio) + " a " + C_Date(FuncaoPeriodoFinall) + " ?", MsgBoxStyle.YesNo Or MsgBoxStyle.Question, UsarCLS.paf_nome) = MsgBoxResult.No Then
                frmMicrosiga = False
                Exit Function
            End If

            If Not UsarCLS.fileMicrosiga(UsarCLS.ConexaoDados, FuncaoPeriodoInicio, FuncaoPeriodoFinall, _
                                     "0", "0", "0", False, UsarCLS.ConfigLoja, UsarCLS.TemWEB) Then
                frmMicrosiga = False
                Exit Function
            End If

            MsgBox("Arquivo de exportação gerado com sucesso !", MsgBoxStyle.Information, UsarCLS.paf_nome)
            frmMicrosiga = True

        Catch ex As Exception
            MsgBox(ex.Message)
        End Try
    End Function

    ''' <summary>
    ''' The config file can override ped only when nosso() is True and PED/Chave is "1"; in that
    ''' case PED/Sim decides the result.
    ''' </summary>
    Public Function getPed() As Boolean
        ' And does not short-circuit, so the PED/Chave read happens even when nosso() is False.
        If nosso() And Util.ConfigFile.Ler("PED", "Chave", "0", Util.ConfigFile.file) = "1" Then
            Return Util.Booleano.c_boolean(Util.ConfigFile.Ler("PED", "Sim", "0", Util.ConfigFile.file))
        End If
        Return ped
    End Function

    ''' <summary>
    ''' Returns True only for one fixed license value. Any other value leaves the function's default
    ''' False.
    ''' </summary>
    Public Function nosso() As Boolean
        If UsarCLS.ConfigLicenca.Equals("96700001") Then
            Return True
        End If
    End Function

    ''' <summary>
    ''' Prints the cash-register text as management reports on the fiscal printer. It returns True
    ''' only if every print call succeeds, and clears TextoCaixaECF in every outcome through the
    ''' Finally block. Empty text has zero lines and returns True without printing.
    ''' </summary>
    Public Function Ticket1a1NoECF() As Boolean
        Try
            Dim linha, mensagem As String
            Dim linhas, maximo_linhas As Integer
            Dim tam_mensagem, contador_mensagens As Integer
            Dim maior, controle As Boolean
            Dim corte As Boolean

            mensagem = ""
            linha = ""
            contador_mensagens = 0
            controle = False
            tam_mensagem = 0
            linhas = Util.Texto.linhas(UsarCLS.TextoCaixaECF)
            ' maximo_linhas is really a count of tickets per batch (default 150). After that many
            ' tickets, an extra print with the last flag True closes the batch.
            maximo_linhas = CInt(Util.ConfigFile.Ler("ECF", "Maximo Tickets Gerencial", "150", Util.ConfigFile.file))
            corte = CBool(Util.ConfigFile.Ler("ECF", "Corte", "1", Util.ConfigFile.file))

            ' These printer models always take the single-report path, whatever the Corte setting
            ' says.
            If corte Then
                Select Case UsarCLS.Config_Perifericos_Modelo_ECF
                    Case "AFRAC", "G-ECF", "DARUMA 345", "DARUMA318", "BEMATECH MP20", "BEMATECH MP25", "BEMATECH RESTAURANTE", _
                                "ZPM"
                        corte = False
                End Select
            End If

            If Not corte Then
                ' Every occurrence of the marker text is turned into a space, and the whole text
                ' is sent once with the last flag True.
                UsarCLS.TextoCaixaECF = Replace(UsarCLS.TextoCaixaECF, "998", Space(1))
                If Not UsarECF.ImprimeRelatorioGerencialECF(UsarCLS.Config_Perifericos_Modelo_ECF, UsarCLS.TextoCaixaECF, "GERAL", UsarCLS.ConfigEstado, UsarCLS.ComPAF, UsarCLS.Config_Perifericos_Serie_ECF, UsarCLS.ConexaoDadosLocal, UsarCLS.Config_Data_Movimento_ECF, UsarCLS.CaixaNumero, UsarCLS.ConfigLoja, UsarCLS.Config_Perifericos_Numero_ECF, True) Then
                    MsgBox("Erro ao imprimir os tickets 1 a 1 no ECF!", MsgBoxStyle.Critical, UsarCLS.paf_nome)
                    Exit Function
                End If
            Else
                For contador_mensagens = 1 To linhas
                    linha = Util.Texto.le_linha(UsarCLS.TextoCaixaECF, contador_mensagens)
                    If contador_mensagens = linhas And Trim(linha) <> "998" Then
                        mensagem = mensagem & linha & Chr(13) & Chr(10)
                    End If
                    ' A line that trims to exactly "998" ends a ticket. The last line also flushes
                    ' pending text, after being added to mensagem when it is not a marker.
                    If Trim(linha) = "998" Or (contador_mensagens = linhas And mensagem <> "") Then
                        ' tam_mensagem counts tickets sent since the last batch close.
                        tam_mensagem += 1
                        Do While True
                            If UsarECF.ImprimeRelatorioGerencialECF(UsarCLS.Config_Perifericos_Modelo_ECF, mensagem, "GERAL", UsarCLS.ConfigEstado, UsarCLS.ComPAF, UsarCLS.Config_Perifericos_Serie_ECF, UsarCLS.ConexaoDadosLocal, UsarCLS.Config_Data_Movimento_ECF, UsarCLS.CaixaNumero, UsarCLS.ConfigLoja, UsarCLS.Config_Perifericos_Numero_ECF, maior) = False Then
                                MsgBox("Erro ao imprimir os tickets 1 a 1 no ECF!", MsgBoxStyle.Critical, UsarCLS.paf_nome)
                                Exit Function
                            End If

                            ECF_OK = True
                            ' mensagem restarts as one space rather than "", so it is never empty
                            ' again. Later tickets therefore begin with that space, and the last
                            ' line always triggers a final flush once any ticket was sent.
                            mensagem = Space(1)
                            ' On the last line the loop runs once more with maior True, sending
                            ' the single-space text as the closing call, and then exits because
                            ' tam_mensagem is 0.
                            If contador_mensagens = linhas And maior = False Then
                                tam_mensagem = 0
                                maior = True
                            Else
                                If tam_mensagem > 0 Then
                                    ' For example, with a maximum of 3 the third ticket is
                                    ' followed by a single-space print with maior True, after
                                    ' which counting restarts. Tickets below the limit go straight
                                    ' to the next line via Continue For.
                                    If tam_mensagem >= maximo_linhas Then
                                        maior = True
                                        tam_mensagem = 0
                                    Else
                                        Continue For
                                    End If
                                Else
                                    Exit Do
                                End If
                            End If
                        Loop

                        ' Resets the flag so the next ticket is printed with False again.
                        maior = False
                    Else
                        mensagem = mensagem & linha & Chr(13) & Chr(10)
                    End If
                Next

            End If
            Ticket1a1NoECF = True

        Catch ex As Exception
            MsgBox(ex.Message)
        Finally
            UsarCLS.TextoCaixaECF = ""
        End Try
    End Function

    ''' <summary>
    ''' Returns True only when the form was shown and both the web mode and the logged user were
    ''' restored.
    ''' </summary>
    Public Function telaCadastroUnidade(ByVal senha As Boolean, ByVal web As Boolean) As Boolean
        telaCadastroUnidade = False
        Try
            ' The logged user is kept first. Exits on a failed password or user swap skip
            ' VoltaUsuarioLogado; later failures restore the user, and store-switch failures
            ' also restore the web mode.
            If Not UsuarioArmazenaLogado() Then
                telaCadastroUnidade = False
                Exit Function
            End If

            If senha Then
                If Not TelaPassword(False, "CADASTRO DE UNIDADES", "Visualizar", True) Then
                    telaCadastroUnidade = False
                    Exit Function
                End If
                If Not UsuarioTrocaLogado() Then
                    telaCadastroUnidade = False
                    Exit Function
                End If
            End If

            ' Checks access for the current user code, which after UsuarioTrocaLogado may differ
            ' from the user stored above.
            If Not UsarCLS.acessoConfirma("CADASTRO DE UNIDADES", UsarCLS.ConfigUsuarioCodigo, "", CStr(0), CStr(0), CStr(0), CStr(1), True) Then
                VoltaUsuarioLogado()
                telaCadastroUnidade = False
                Exit Function
            End If

            ' TemWEB is switched to the requested mode only after ValorTemOriginalWEB succeeds;
            ' VoltaTemOriginalWEB later restores it.
            If ValorTemOriginalWEB() Then
                UsarCLS.TemWEB = web
            Else
                VoltaUsuarioLogado()
                telaCadastroUnidade = False
                Exit Function
            End If

            If Not TrocaLojaPadrao() Then
                VoltaTemOriginalWEB()
                VoltaUsuarioLogado()
                telaCadastroUnidade = False
                Exit Function
            End If

            Dim NovoFrmCadastroUnidade As New FRM_Cadastro_Unidade
            ' Retorno1, Retorno2 and Retorno3, as they stand in UsarCLS at this point, are
            ' converted with CBool into the insert, save and delete permissions of the form.
            NovoFrmCadastroUnidade.setInserir(CBool(UsarCLS.Retorno1))
            NovoFrmCadastroUnidade.setGravar(CBool(UsarCLS.Retorno2))
            NovoFrmCadastroUnidade.setExcluir(CBool(UsarCLS.Retorno3))
            NovoFrmCadastroUnidade.ShowDialog()

            ' TrocaLojaPadrao runs again after the modal form closes, before the web mode and user
            ' are restored.
            If Not TrocaLojaPadrao() Then
                VoltaTemOriginalWEB()
                VoltaUsuarioLogado()
                telaCadastroUnidade = False
                Exit Function
            End If

            If Not VoltaTemOriginalWEB() Then
                telaCadastroUnidade = False
                Exit Function
            End If

            If VoltaUsuarioLogado() Then
                telaCadastroUnidade = True
                Exit Function
            End If
            telaCadastroUnidade = False
        Catch ex As Exception
            MsgBox(ex.Message)
        End Try
    End Function

    ''' <summary>
    ''' Holds control and amount as text; the same layout is repeated in the receivables structure
    ''' below.
    ''' </summary>
    Public Structure ArrayContaPagar
        Dim Controle As String
        Dim Valor As String
    End Structure
    Public Structure ArrayContasReceber
        Dim Controle As String
        Dim Valor As String
    End Structure
    Public Structure CartaoCredito
        Dim CartaoCod As String
        Dim CartaoNome As String
        Dim CartaoValor As String
        Dim CartaoDias As String
        Dim CartaoDesconto As String
        Dim Credito As String
    End Structure
    Public Structure CartaoCreditoDelivery
        Dim Cartao As String
        Dim nCartao As String
        Dim Seguranca As String
        Dim Validade As String
        Dim Valor As String
    End Structure
    Public Structure ChequePre
        Dim ChequeValor As String
        Dim ChequeVcto As String
        Dim ChequeBanco As String
        Dim ChequeNumero As String
        Dim ChequeTel As String
        Dim ChequeNome As String
        Dim ChequeRG As String
    End Structure
    Public Structure Cortesia
        Dim CortesiaCod As String
        Dim CortesiaTel As String
        Dim CortesiaNome As String
        Dim CortesiaVal As String
        Dim CortesiaLjCliente As String
    End Structure
    Public Structure Fiado
        Dim Codigo As String
        Dim Cliente As String
        Dim Saldo As String
        Dim Preco As String
        Dim Loja As String
        Dim Telefone As String
    End Structure
    Public Structure Fracoes
        Dim Codigo As String
        Dim Nome As String
        Dim Qtde As String
        Dim Preco As String
        Dim Observacao As String
    End Structure
    Public Structure Lojas
        Dim CodigoLoja As String
    End Structure
    Public Structure Produto_Impr
        Dim Codigo As String
        Dim Nome As String
        Dim Qtde As String
        Dim Preco As String
        Dim Observacao As String
    End Structure
    Public Structure Ticket
        Dim TicketCod As String
        Dim TicketNome As String
        Dim TicketValor As String
        Dim TicketDias As String
        Dim TicketDesc As String
    End Structure
End Module
