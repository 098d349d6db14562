' Gathers database helpers for sales and back-office tasks: checking a cash-book posting date
' against the latest stored one, building and running the commission insert procedure call,
' loading printer character codes chosen by INI settings, recording a fiscal series number, and
' listing an Access table's columns for an insert. Most lookups go through the ProcuraCampo*
' helpers, which fill the Retorno1..RetornoN members that the calling method reads right after, so
' each read must follow its own lookup with no other lookup in between. Failures are reported
' through message boxes or MontaMsgErro/MontaInsertErro and turned into a False or empty result,
' not thrown. Identity-column tables can be cached per connection string in a class-level
' dictionary.
Imports System.Data.SqlClient
Imports System.IO
Imports ClassesMisterChefNet.Configuracoes
Imports ClassesMisterChefNet.BancoDados.Util
Imports Util.Conversoes.Converters

Namespace ClassesMisterChefNet
Partial Public Class ClasseFuncoesGerais
    ''' <summary>
    ''' Holds the latest posting date read by LivroCaixaDataMaxima and keeps it after the call
    ''' returns.
    ''' </summary>
    Public VarDataMaxima As String
    ''' <summary>
    ''' Each function below declares a local Retorno that hides this field, so those functions never
    ''' read or write it.
    ''' </summary>
    Public Retorno() As String
    ''' <summary>
    ''' Cache of Identidade results keyed by lower-cased connection string, created on first use by
    ''' tblIdentidadeTabelasMisterchef.
    ''' </summary>
    Private m_tblIdentidadeMisterchef As Dictionary(Of String, DataTable)

    ''' <summary>
    ''' Returns False if the lookup fails, if the posting date is strictly earlier than the stored
    ''' maximum (after showing a message with Msg inserted after the date), or on an exception;
    ''' otherwise True, including when either value does not parse as a date.
    ''' </summary>
    Public Function LivroCaixaDataMaxima(ByVal DataLancamento As String, _
                                         ByVal CodigoConta As String, _
                                         ByVal NumeroLoja As String, _
                                         ByVal Msg As String) As Boolean
        Dim Retorno As Boolean = False
        Try

            Dim NomeDaColuna As String = "Data Lançamento"
            Dim TextoSQL As String = "Execute Livro_Caixa_Data_Maxima " _
                                    & Formata_Numerico_Dados(CodigoConta) & "," _
                                    & Formata_Numerico_Dados(NumeroLoja)

            ' The stored procedure's "Data Lançamento" column for this account and store lands in
            ' Retorno1.
            Dim bRetornou As Boolean = ProcuraCampoBD1(NomeDaColuna, _
                                            ClassesMisterChefNet.Configuracoes.Config.ConexaoDados, _
                                            TextoSQL, ClassesMisterChefNet.Configuracoes.Config.TemWEB, True)

            If Not bRetornou Then
                Return False
            End If

            VarDataMaxima = Retorno1
            ' DataLancamento is ByVal, so normalising it here does not change the caller's value.
            DataLancamento = Formata_DataHora_Dados_ST(DataLancamento)

            ' If either side is not a valid date the comparison is skipped and the method accepts
            ' the posting.
            If IsDate(VarDataMaxima) And IsDate(DataLancamento) Then
                ' Only strictly earlier dates are rejected: a posting at 10:00 against a maximum
                ' of 11:00 the same day fails, while exactly 11:00 passes.
                If CDate(DataLancamento) < CDate(VarDataMaxima) Then
                    MontaMsgBox("A data de lançamento (" & CDate(DataLancamento).ToShortDateString & " " & CDate(DataLancamento).ToLongTimeString & ")" & Msg & _
                                " não pode ser menor que a data do último lançamento (" & CDate(VarDataMaxima).ToShortDateString & " " & CDate(VarDataMaxima).ToLongTimeString & ")", _
                                2, _
                                ClassesMisterChefNet.Configuracoes.Config.paf_nome)
                    Return False
                End If
            End If

            Retorno = True

        Catch ex As Exception
            ' Retorno is still False here, so an exception makes the method return False.
            MontaMsgErro(ex.Message, True)
            MontaInsertErro(ex.Message)
        End Try

        Return Retorno

    End Function

    ''' <summary>
    ''' Builds one positional call to ComissoesLocal_Insert, or ComissoesCanceladasLocal_Insert when
    ''' cancelamento is set, and returns whether QueryExecuteBD succeeded; the argument order below
    ''' must match the procedure's parameter list, and an exception shows a message box and returns
    ''' False.
    ''' </summary>
    Public Function ComissaoPagamentoInsert(ByVal StringConexao As String, _
                                            ByVal FrmVenda As String, _
                                            ByVal Garcom As String, _
                                            ByVal DayHour As String, _
                                            ByVal Cupom As String, _
                                            ByVal Valor As String, _
                                            ByVal Operador As String, _
                                            ByVal Repique As Boolean, _
                                            ByVal mEsa As String, _
                                            ByVal expLive As Boolean,
                                            Optional guidNFE As String = Nothing,
                                            Optional guidVendaGravar As String = Nothing,
                                            Optional cancelamento As Boolean = False) As Boolean

        Dim Retorno As Boolean = False
        ' CodigoCliente, LojaCliente and the four time values stay Nothing unless the delivery
        ' lookup below fills them, and are still passed to crtNumero in that state.
        Dim CodigoCliente As String
        Dim LojaCliente As String
        Dim TempoPrevisto As String
        Dim TempoSaida As String
        Dim TempoRetirada As String
        Dim TempoEntrega As String
        Try

            Dim SQL As String
            Dim IsRetirada As Boolean = False
            Dim IsEntrega As Boolean = False
            Dim bRetirouNoBalcao As Boolean = False
            Dim IsBarba As Boolean = False
            Dim IsMesa As Boolean = False

            ' Exact, case-sensitive match; any other FrmVenda leaves every flag False. IsBarba
            ' selects the delivery-time lookup and IsMesa feeds the service flag further down.
            Select Case FrmVenda
                Case "Mesa"
                    IsMesa = True
                Case "Cartão"
                    IsMesa = True
                Case "Balcao", "Balcão"
                    IsRetirada = True
                    IsMesa = True
                Case "Entrega"
                    IsEntrega = True
                    IsMesa = False
                    IsBarba = True
                Case "PedidoVenda"
                    IsMesa = False
                    IsBarba = True
            End Select

            If IsBarba Then
                If mEsa <> "" Then

                    Dim TextoSQL As String = "Execute MovimentaçãoSelecionaTudoMesa " & crtTexto(mEsa)

                    ' Fills Retorno1..Retorno7 in column order: counter pickup flag, return time,
                    ' order date/time, departure time, forecast time, customer code, customer
                    ' store.
                    Dim bRetornou As Boolean = ProcuraCampoBD15("Retirada Balcão", "Hora Retorno", "Data/Hora", "Horário Saída", "Horario Previsto", "Código Cliente", "Loja Cliente", _
                                                    "", "", "", "", "", "", "", "", _
                                                    ClassesMisterChefNet.Configuracoes.Config.ConexaoDados, _
                                                    TextoSQL, False, True)

                    If Not bRetornou Then
                        Return False
                    End If

                    CodigoCliente = Retorno6
                    LojaCliente = Retorno7

                    If Retorno3 <> "" And Retorno5 <> "" Then
                        ' Minutes from the order time to the forecast time.
                        TempoPrevisto = DateDiff(DateInterval.Minute, CDate(Retorno3), CDate(Retorno5))
                    End If

                    If Retorno3 <> "" And Retorno4 <> "" Then
                        TempoSaida = DateDiff(DateInterval.Minute, CDate(Retorno3), CDate(Retorno4))
                    End If

                    If Retorno2 <> "" And Retorno3 <> "" And Retorno4 <> "" Then
                        TempoRetirada = DateDiff(DateInterval.Minute, CDate(Retorno3), CDate(Retorno2))
                        ' Delivery time is order-to-return minutes minus half of
                        ' departure-to-return minutes: order 12:00, departure 12:20, return 13:00
                        ' gives 60 − 40/2 = 40, with TempoRetirada = 60. The / produces a Double,
                        ' so an odd gap such as 41 minutes yields a fractional value.
                        TempoEntrega = DateDiff(DateInterval.Minute, CDate(Retorno3), CDate(Retorno2)) - (DateDiff(DateInterval.Minute, CDate(Retorno4), CDate(Retorno2)) / 2)
                    End If

                    ' When the order was picked up at the counter, the departure, pickup and
                    ' forecast times are passed to EmBranco, while TempoEntrega is left as
                    ' computed.
                    If CBool2(Retorno1) Then
                        bRetirouNoBalcao = True

                        EmBranco(TempoSaida)
                        EmBranco(TempoRetirada)
                        EmBranco(TempoPrevisto)

                    End If

                End If
            End If

            If cancelamento = True Then
                SQL = "Execute ComissoesCanceladasLocal_Insert "
            Else
                SQL = "Execute ComissoesLocal_Insert "
            End If


            ' The configured agent code replaces the waiter only when FrmVenda contains "Balcão"
            ' with the accent, agent prompting is on and the code is non-empty.
            If FrmVenda.Contains("Balcão") And Config.Config_Balcao_PedirAtendenteAgente And Not String.IsNullOrEmpty(Config.ConfigAgenteCodigo) Then
                SQL = SQL & crtNumero(Config.ConfigAgenteCodigo)
            Else
                SQL = SQL & crtNumero(Garcom)
            End If

            SQL = SQL & "," & crtdtHora(DayHour)
            SQL = SQL & "," & crtNumero(Cupom)
            SQL = SQL & "," & crtNumero(Valor)

            ' This test uses exact equality and does not check that the agent code is non-empty,
            ' so it can differ from the choice of the first argument.
            If FrmVenda = "Balcão" And Config.Config_Balcao_PedirAtendenteAgente Then
                SQL = SQL & "," & crtTexto(Config.ConfigAgenteNome)
            Else
                SQL = SQL & "," & crtTexto(Operador)
            End If

            SQL = SQL & "," & crtNumero(Config.ConfigPeriodo)
            SQL = SQL & "," & crtBooleano(Repique)
            SQL = SQL & "," & crtNumero(ConfigLoja)
            SQL = SQL & "," & crtBooleano(IsEntrega)
            SQL = SQL & "," & crtBooleano(IsRetirada)
            SQL = SQL & "," & crtNumero(Config.CaixaNumero)
            SQL = SQL & "," & crtData(Config.ConfigDataCaixa)
            SQL = SQL & "," & crtBooleano(True)
            ' Valor is sent a second time in this position.
            SQL = SQL & "," & crtNumero(Valor)
            SQL = SQL & "," & crtBooleano(False)
            SQL = SQL & "," & crtNumero(TempoPrevisto)
            SQL = SQL & "," & crtNumero(TempoEntrega)
            SQL = SQL & "," & crtNumero(TempoRetirada)
            SQL = SQL & "," & crtNumero(TempoSaida)
            SQL = SQL & "," & crtBooleano(bRetirouNoBalcao)
            SQL = SQL & "," & crtNumero(LojaCliente)
            SQL = SQL & "," & crtNumero(CodigoCliente)
            SQL = SQL & "," & crtBooleano(expLive)

            ' A non-blank NFe GUID is quoted through Util.Texto.banco; otherwise a literal NULL is
            ' written, while guidVendaGravar goes through crtTextoNullo.
            If Not String.IsNullOrWhiteSpace(guidNFE) Then
                SQL = SQL & "," & Util.Texto.banco(guidNFE.ToString())
            Else
                SQL = SQL & ", NULL"
            End If
            SQL = SQL & "," & crtTextoNullo(guidVendaGravar)
            ' True when services are not stored as products and the sale is Mesa, Cartão or either
            ' spelling of Balcão, or in the same counter-agent case as the first argument.
            If (Not Config.Config_Vendas_GravarServicoComoProduto And IsMesa) Or (FrmVenda.Contains("Balcão") And Config.Config_Balcao_PedirAtendenteAgente And Not String.IsNullOrEmpty(Config.ConfigAgenteCodigo)) Then
                SQL = SQL & "," & crtBooleano(True)
            Else
                SQL = SQL & "," & crtBooleano(False)
            End If
            ' True only in the counter-agent case.
            If FrmVenda.Contains("Balcão") And Config.Config_Balcao_PedirAtendenteAgente And Not String.IsNullOrEmpty(Config.ConfigAgenteCodigo) Then
                SQL = SQL & "," & crtBooleano(True)
            Else
                SQL = SQL & "," & crtBooleano(False)
            End If

            If DBUtil.QueryExecuteBD(StringConexao, SQL, False, True, False) Then
                Return True
            Else
                Return False
            End If

        Catch ex As Exception
            MsgBox(ex.Message)
        End Try

        Return Retorno

    End Function

    ''' <summary>
    ''' Chooses the INI section by which file is given: the main file and sector files use
    ''' "IMPRESSORA &lt;PtProducao&gt;", the terminals file adds " TERMINAL &lt;Terminal&gt;". The
    ''' printer model (default "MECAF 402") is passed to ImpressoraCaracteres, and the expanded and
    ''' normal codes it returns are stored in Expandido and Normal. Other files load nothing and
    ''' still return True, as does a caught exception.
    ''' </summary>
    Public Function CarregaFonteImpressao(Conn As String, _
                                          PtProducao As String, _
                                          ArquivoINI As String, _
                                          Terminal As String) As Boolean
        Dim Retorno As Boolean = True
        Try

            Dim TextoSQL As String

            ' UCase on both sides makes the path match case-insensitive.
            Select Case UCase(ArquivoINI)

                Case UCase("C:\Ms\Misterchefnet\Misterchefnet.ini")

                    TextoSQL = "ImpressoraCaracteres " _
                             & Formata_Texto_Dados(ClassesMisterChefNet.Configuracoes.Config.LeDadoArquivoIni("IMPRESSORA " & PtProducao, "Modelo", "MECAF 402", ArquivoINI))

                    If Not ProcuraCampos("Expandido", "Normal", "", "", "", "", "", "", "", "", _
                                     Conn, TextoSQL, False) Then

                        Call MsgBox("Erro ao carregar o caracter expandido !", MsgBoxStyle.Critical, ClassesMisterChefNet.Configuracoes.Config.paf_nome)

                        Return False

                    End If

                    ' With the INI "Expandido" key at "1" (also the default) the expanded code is
                    ' used; any other value sets both fields to the normal code, which turns
                    ' expansion off.
                    If ClassesMisterChefNet.Configuracoes.Config.LeDadoArquivoIni("IMPRESSORA " & PtProducao, "Expandido", "1", ArquivoINI) = "1" Then

                        Expandido = Retorno1
                        Normal = Retorno2

                    Else

                        Expandido = Retorno2
                        Normal = Retorno2

                    End If

                Case UCase("C:\Ms\Misterchefnet\Terminais.ini")

                    TextoSQL = "ImpressoraCaracteres " _
                             & Formata_Texto_Dados(ClassesMisterChefNet.Configuracoes.Config.LeDadoArquivoIni("IMPRESSORA " & PtProducao & " TERMINAL " & Terminal, "Modelo", "MECAF 402", ArquivoINI))

                    If Not ProcuraCampos("Expandido", "Normal", "", "", "", "", "", "", "", "", _
                                     Conn, TextoSQL, False) Then

                        Call MsgBox("Erro ao carregar o caracter expandido !", MsgBoxStyle.Critical, ClassesMisterChefNet.Configuracoes.Config.paf_nome)

                        Return False

                    End If

                    If ClassesMisterChefNet.Configuracoes.Config.LeDadoArquivoIni("IMPRESSORA " & PtProducao & " TERMINAL " & Terminal, "Expandido", "1", ArquivoINI) = "1" Then

                        Expandido = Retorno1

                        Normal = Retorno2

                    Else

                        Expandido = Retorno2

                        Normal = Retorno2

                    End If

                Case Else

                    ' InStr gives the match position, and any nonzero position counts as True, so
                    ' the sector prefix may appear anywhere in the path.
                    If InStr(UCase(ArquivoINI), UCase("C:\Ms\Comandas\Setores\Setor")) Then

                        TextoSQL = "ImpressoraCaracteres " _
                                 & Formata_Texto_Dados(ClassesMisterChefNet.Configuracoes.Config.LeDadoArquivoIni("IMPRESSORA " & PtProducao, "Modelo", "MECAF 402", ArquivoINI))

                        If Not ProcuraCampos("Expandido", "Normal", "", "", "", "", "", "", "", "", _
                                         Conn, TextoSQL, False) Then

                            Call MsgBox("Erro ao carregar o caracter expandido !", MsgBoxStyle.Critical, ClassesMisterChefNet.Configuracoes.Config.paf_nome)

                            Return False

                        End If

                        If ClassesMisterChefNet.Configuracoes.Config.LeDadoArquivoIni("IMPRESSORA " & PtProducao, "Expandido", "1", ArquivoINI) = "1" Then

                            Expandido = Retorno1

                            Normal = Retorno2

                        Else

                            Expandido = Retorno2

                            Normal = Retorno2

                        End If

                    End If

            End Select

        Catch ex As Exception
            MsgBox(ex.Message)
        End Try

        Return Retorno

    End Function

    ''' <summary>
    ''' Both branches build the same command, so an empty serial is sent as well. Returns False when
    ''' the insert fails or throws.
    ''' </summary>
    Public Function Inserir_SerieFiscal(ByVal NumeroSerie As String) As Boolean
        Inserir_SerieFiscal = False

        Try

            Dim TextoSQL As String
            If NumeroSerie <> "" Then
                TextoSQL = "Execute Configuracoes_Perifericos_Insert_SerieECF " & _
                        Formata_Texto_Dados(NumeroSerie)
            Else
                TextoSQL = "Execute Configuracoes_Perifericos_Insert_SerieECF " & _
                        Formata_Texto_Dados(NumeroSerie)
            End If

            If Not InserirAtualizaRegistro(ClassesMisterChefNet.Configuracoes.Config.ConexaoDados, TextoSQL, False) Then

                Return False

            End If

            Return True

        Catch ex As Exception

            Call MontaMsgErro(ex.Message, True)

            Call MontaInsertErro(ex.Message)

        End Try

    End Function

    ''' <summary>
    ''' Resolves the Access file for the table's category, checking the received folder first and
    ''' falling back to the default export file, reads the table's schema, and returns a column list
    ''' such as "[A] ,[B] ". The identity column listed for that table is left out. Returns "" on
    ''' other errors and "não encontrou a tabela" when the table is missing.
    ''' </summary>
    Public Function PreparaCamposInsertAccess(ByVal ArquivoCaminho As String, _
                                              ByVal Tabela As String) As String
        PreparaCamposInsertAccess = ""
        Dim StringLista As String = ""
        Dim Selecao As String = ArquivoCaminho
        Dim oOleDBconn As OleDb.OleDbConnection
        Dim oOleDBcmd As OleDb.OleDbCommand

        Try

            Select Case UCase(Tabela)
                Case "CLIENTES"
                    ' Case-sensitive test: names containing "Clientes" come from the registration
                    ' folder, any other name from the closings folder.
                    If InStr(ArquivoCaminho, "Clientes") > 0 Then

                        If File.Exists("C:\Ms\MisterChefNet\Dados\Cadastros\Recebidos\" & ArquivoCaminho) Then
                            ArquivoCaminho = "C:\Ms\MisterChefNet\Dados\Cadastros\Recebidos\" & ArquivoCaminho
                        Else
                            ArquivoCaminho = "c:\ms\misterchefnet\Retaguarda\Dados\Cadastros\EnvioClientes.mdb"
                        End If

                    Else

                        If File.Exists("C:\Ms\MisterChefNet\Dados\Fechamentos\Recebidos\" & ArquivoCaminho) Then
                            ArquivoCaminho = "C:\Ms\MisterChefNet\Dados\Fechamentos\Recebidos\" & ArquivoCaminho
                        Else
                            ArquivoCaminho = Config.arqEnvioCaixaMdb
                        End If
                    End If
                Case "ESTOQUE", "COMPOSIÇÕES"

                    If File.Exists("C:\Ms\MisterChefNet\Dados\Cadastros\Recebidos\" & ArquivoCaminho) Then
                        ArquivoCaminho = "C:\Ms\MisterChefNet\Dados\Cadastros\Recebidos\" & ArquivoCaminho
                    Else
                        ArquivoCaminho = "c:\ms\misterchefnet\Retaguarda\Dados\Cadastros\EnvioProdutos.mdb"
                    End If

                Case "GRUPO SUBGRUPO"

                    If File.Exists("C:\Ms\MisterChefNet\Dados\Cadastros\Recebidos\" & ArquivoCaminho) Then
                        ArquivoCaminho = "C:\Ms\MisterChefNet\Dados\Cadastros\Recebidos\" & ArquivoCaminho
                    Else
                        ArquivoCaminho = "c:\ms\misterchefnet\Retaguarda\Dados\Cadastros\EnvioProdutos.mdb"
                    End If

                ' For CEP the path is used exactly as passed, so the caller must supply the full
                ' file path.
                Case "CEP"

                Case Else

                    If File.Exists("C:\Ms\MisterChefNet\Dados\Fechamentos\Recebidos\" & ArquivoCaminho) Then
                        ArquivoCaminho = "C:\Ms\MisterChefNet\Dados\Fechamentos\Recebidos\" & ArquivoCaminho
                    Else
                        ArquivoCaminho = Config.arqEnvioCaixaMdb
                    End If

            End Select

            oOleDBconn = New OleDb.OleDbConnection("Provider=" & Config.ProviderMDB & ";Data Source=" & ArquivoCaminho & ";Persist Security Info=False")

            Dim strCommand As String
            strCommand = "Select Top 1 * From [" & Tabela & "]"
            oOleDBcmd = New OleDb.OleDbCommand(strCommand, oOleDBconn)
            If oOleDBcmd.Connection.State() = ConnectionState.Closed Then
                oOleDBcmd.Connection.Open()
            End If
            GravaLog(strCommand, True, False)
            Dim inicio As DateTime = Now()
            ' KeyInfo asks the provider for key metadata, and GetSchemaTable returns one row per
            ' column with ColumnName and ProviderType.
            Dim oledbDR2 As OleDb.OleDbDataReader = oOleDBcmd.ExecuteReader(CommandBehavior.KeyInfo)
            GravaLog("Tempo:" + DateTime.Now.Subtract(inicio).ToString + ";OK;ACCESS", False, True)
            Dim dt As DataTable
            dt = oledbDR2.GetSchemaTable

            oledbDR2.Close()
            oledbDR2 = Nothing
            oOleDBcmd.Dispose()

            Dim dv As DataTable
            dv = Identidade(Config.ConexaoDados)

            For iCont As Integer = 0 To dt.Rows.Count - 1

                ' 202 is OleDbType.VarWChar, so text columns are always included without the
                ' identity check.
                Select Case dt.Rows(iCont)("ProviderType")
                    Case 202
                        StringLista &= ",[" & dt.Rows(iCont)("ColumnName") & "] "
                    Case Else
                        ' Rows of the identity table whose Tabela equals this table; the second
                        ' item of the first match holds the identity column name, and a column
                        ' equal to it (case-insensitive) is skipped.
                        Dim Iguais() As DataRow = dv.Select("Tabela = " & C_strCampo(Tabela, False, 1, False))
                        Dim Existe As String = ""
                        If Iguais.Length > 0 Then
                            Existe = Iguais(0).ItemArray(1)
                        End If

                        If Existe <> "" And UCase(dt.Rows(iCont)("ColumnName")) = UCase(Existe) Then

                        Else
                            StringLista &= ",[" & dt.Rows(iCont)("ColumnName") & "] "
                        End If
                End Select

            Next

            oOleDBconn.Close()
            dv.Dispose()

            ' Mid from position 2 drops the leading comma: ",[A] ,[B] " becomes "[A] ,[B] ", and
            ' an empty list stays empty.
            PreparaCamposInsertAccess = Mid(StringLista, 2, Len(StringLista))

        Catch ex As Exception
            cErro.GravaLogErro(ex, Me, "Arquivo: " + ArquivoCaminho + "/" + "Tabela: " + Tabela, False)
            ' Checks the Portuguese and English texts of the table-not-found error, and returns a
            ' marker string that callers can test for instead of showing an error.
            If InStr(ex.Message, "não encontrou a tabela") = 0 And InStr(ex.Message, "cannot find the input table") = 0 Then
                MontaMsgErro(ex.Message, True)
                MontaInsertErro(ex.Message)
            Else
                PreparaCamposInsertAccess = "não encontrou a tabela"
                oOleDBcmd.Connection.Close()
            End If

        Finally
            ' Runs on every exit path, so the connection is disposed whether the schema read
            ' succeeded or failed.
            If oOleDBconn IsNot Nothing Then oOleDBconn.Dispose()
        End Try

    End Function

    ''' <summary>
    ''' Queries Identidade once per distinct connection string, ignoring case, and returns the same
    ''' cached DataTable on later calls.
    ''' </summary>
    Private Function tblIdentidadeTabelasMisterchef(ByVal Conexao As String) As DataTable
        If m_tblIdentidadeMisterchef Is Nothing Then
            m_tblIdentidadeMisterchef = New Dictionary(Of String, DataTable)
        End If

        If Not m_tblIdentidadeMisterchef.ContainsKey(Conexao.ToLower) Then
            m_tblIdentidadeMisterchef.Add(Conexao.ToLower, Identidade(Conexao))
        End If

        Return m_tblIdentidadeMisterchef(Conexao.ToLower)
    End Function

End Class
End Namespace
