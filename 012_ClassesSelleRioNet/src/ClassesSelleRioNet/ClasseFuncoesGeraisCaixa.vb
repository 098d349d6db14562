' General helpers for the cash register screens. They count text lines, build the reprinted-bill
' procedure call, print a card receipt, wrap text into columns, back up SQL Server databases, look
' up inventory and warehouse records, and check folders. Several lookups call ProcuraCampos1 and
' then read the found value from Retorno1, so nothing may run between those two steps.
' ImprimeNumeroCC relies on the Normal, Expandido and PulaLinhaImpressao fields of the class. For
' each base, GerarBackupBD finds the file paths, compacts, detaches, copies and reattaches, in
' that order.
Imports System.Data.SqlClient
Imports System.Resources
Imports System.IO
Imports System.Drawing.Printing
Imports System.Printing
Imports System.Threading.Thread
Imports ClassesSelleRioNet.States
Imports ClassesSelleRioNet.BancoDados
Imports ClassesSelleRioNet.ChangeLog.Classes
Imports ClassesSelleRioNet.ChangeLog
Imports ClassesSelleRioNet.ChangeLog.Constantes
Imports System.IO.Compression
Imports System.Data.Sql

Namespace ClassesMisterChefNet
Partial Public Class ClasseFuncoesGerais



#Region "StFunçoes"
    ''' <summary>
    ''' Turns each LF in the file into CRLF. For example "a" LF "b" becomes "a" CR LF "b". The file
    ''' is rewritten in place, and True comes back only when WriteFileIO reports success. On an
    ''' exception the message is shown and the result stays False.
    ''' </summary>
    Public Function trocaQuebra(ByVal file As String) As Boolean

        trocaQuebra = False
        Try
            Dim arquivo As String = Util.FileIO.ReaderFileIO(file, True)
            arquivo = Replace(arquivo, vbLf, vbCrLf)
            If WriteFileIO(file, arquivo, False) Then
                trocaQuebra = True
            End If
        Catch ex As Exception
            MsgBox(ex.Message)

        End Try

    End Function
    ''' <summary>
    ''' Counts lines from the start of the text up to the first empty line or the end of the text.
    ''' For example "A", "B", "", "C" gives 2, because counting stops at the blank line.
    ''' </summary>
    Public Function QtdeLinhaArquivoTxt(ByVal Texto As String) As Integer
        ' The result is assigned only when the loop stops, so an exception part way through
        ' returns 0.
        QtdeLinhaArquivoTxt = 0
        Try
            Dim I As Short
            Dim vLinha As String
            I = 0
            Dim arquivo As IO.StringReader
            arquivo = New IO.StringReader(Texto)
            Dim loopar As String
            loopar = 0
            Do While loopar = 0
                vLinha = arquivo.ReadLine
                ' ReadLine returns Nothing at the end of the text, and Len(Nothing) is 0, so the
                ' end and a blank line both stop the loop.
                If Len(vLinha) > 0 Then
                    I = I + 1
                Else
                    loopar = 1
                    QtdeLinhaArquivoTxt = I
                End If
            Loop
            arquivo.Close()
        Catch ex As Exception
            MsgBox(ex.Message)
        End Try
    End Function

    ''' <summary>
    ''' Same counting rule as QtdeLinhaArquivoTxt: only non-empty lines before the first empty line
    ''' count, and the count is 0 if an exception occurs.
    ''' </summary>
    Public Function RowsCountFileIO(ByVal arqConteudo As String) As Integer

        RowsCountFileIO = 0
        Try
            Dim I As Short
            Dim vLinha As String
            I = 0
            Dim arquivo As IO.StringReader
            arquivo = New IO.StringReader(arqConteudo)
            Dim loopar As String
            loopar = 0
            Do While loopar = 0
                vLinha = arquivo.ReadLine
                If Len(vLinha) > 0 Then
                    I = I + 1
                Else
                    loopar = 1
                    RowsCountFileIO = I
                End If
            Loop
            arquivo.Close()

        Catch ex As Exception
            MsgBox(ex.Message)
        End Try
    End Function

    ''' <summary>
    ''' Builds one EXECUTE of Contas_Reimpressas_Inserir with twelve positional arguments. They are
    ''' formatted in the order of this method's parameters, so that order must match the procedure's
    ''' parameter list. The result is True only when InserirAtualizaRegistro accepts the statement.
    ''' </summary>
    Public Function ReimpressoMesaInsert(ByVal Conn As String, ByVal Cupom As String, ByVal Mesa As String, ByVal DataHora As String, _
                          ByVal Operador As String, ByVal Periodo As String, ByVal Motivo As String, ByVal Valor As String, _
                          ByVal Cliente As String, ByVal Loja As String, ByVal GravarEmMoviment As Boolean, ByVal DataCaixa As String, ByVal LjCliente As String) As Boolean
        ReimpressoMesaInsert = False
        Try

            Dim vSql As String

            vSql = "Execute Contas_Reimpressas_Inserir "
            vSql = vSql & Util.Conversoes.Converters.Formata_Numerico_Dados(Cupom)
            vSql = vSql & "," & Util.Conversoes.Converters.Formata_Numerico_Dados(Mesa)
            ' DataHora goes through the date-time formatter, while DataCaixa further down uses the
            ' date-only one.
            vSql = vSql & "," & Util.Conversoes.Converters.Formata_DataHora_Dados_ST(DataHora)
            vSql = vSql & "," & Util.Conversoes.Converters.Formata_Texto_Dados(Operador)
            vSql = vSql & "," & Util.Conversoes.Converters.Formata_Numerico_Dados(Periodo)
            vSql = vSql & "," & Util.Conversoes.Converters.Formata_Texto_Dados(Motivo)
            vSql = vSql & "," & Util.Conversoes.Converters.Formata_Numerico_Dados(Valor)
            vSql = vSql & "," & Util.Conversoes.Converters.Formata_Numerico_Dados(Cliente)
            vSql = vSql & "," & Util.Conversoes.Converters.Formata_Numerico_Dados(Loja)
            vSql = vSql & "," & Util.Conversoes.Converters.Formata_Booelano_Dados(GravarEmMoviment)
            vSql = vSql & "," & Util.Conversoes.Converters.Formata_Data_Dados_ST(DataCaixa)
            vSql = vSql & "," & Util.Conversoes.Converters.Formata_Numerico_Dados(LjCliente)

            If InserirAtualizaRegistro(Conn, vSql, False) Then
                ReimpressoMesaInsert = True
            Else
                ReimpressoMesaInsert = False
                Exit Function
            End If

        Catch ex As Exception
            MontaMsgErro(ex.Message, True)
            MontaInsertErro(ex.Message)
        End Try
    End Function
    ''' <summary>
    ''' Builds a credit card receipt for a production point. With ECF printing on, the text is
    ''' handed to the fiscal path. Otherwise it is written as a spool file for the machine named in
    ''' the INI. It returns False when the INI header is empty, when the cut character can't be
    ''' loaded, when the spool write fails, or on an exception.
    ''' </summary>
    Public Function ImprimeNumeroCC(ByVal strConn As String, ByVal PontoProducao As String, ByVal ArquivoINI As String, ByVal Pedido As String, ByVal Telefone As String, _
                               ByVal Cartao As String, ByVal nCartao As String, ByVal Seguranca As String, _
                               ByVal Validade As String, ByVal Valor As String) As Boolean

        ImprimeNumeroCC = False
        Try
            Dim CabecalhoImpressao As String
            Dim Cabecalho1 As String

            ' An empty header is taken to mean the INI section for this point couldn't be read,
            ' and the method stops before building anything.
            CabecalhoImpressao = MontaCabecalhoArquivoImpressao(ArquivoINI, PontoProducao, Configuracoes.Config.TerminalNumero)

            'Carrega tamanho variavel de fonte -------------------------------------
            CarregaFonteImpressao(strConn, PontoProducao, ArquivoINI, Configuracoes.Config.TerminalNumero)
            '-----------------------------------------------------------------------
            If CabecalhoImpressao = "" Then
                MontaMsgBox("Erro ao ler arquivo " & ArquivoINI & " de impressão do ponto: " & PontoProducao, 3, "Erro de impressora")
                Exit Function
            End If

            ' Cabecalho1 starts as Nothing, and concatenation treats it as empty text. Normal and
            ' Expandido are inserted ahead of each line to switch the print width.
            Cabecalho1 = Cabecalho1 & "" & Normal & "========================================" & PulaLinhaImpressao & ""

            Cabecalho1 = Cabecalho1 & "" & Expandido & "  CARTAO DE CREDITO " & PulaLinhaImpressao & ""

            Cabecalho1 = Cabecalho1 & "" & Normal & "========================================" & PulaLinhaImpressao & ""

            Cabecalho1 = Cabecalho1 & "" & Expandido & "Pedido: " & Util.Conversoes.Converters.Formata_Texto_Fixo(Pedido, 10, 1) & PulaLinhaImpressao & ""
            ' Each label is 11 characters and is followed by a value passed with width 28. That
            ' makes 39 columns, within the 40-character rule line above.
            Cabecalho1 = Cabecalho1 & "" & Normal & "Telefone : " & Util.Conversoes.Converters.Formata_Texto_Fixo(Telefone, 28, 1) & PulaLinhaImpressao & ""
            Cabecalho1 = Cabecalho1 & "" & Normal & "Modelo   : " & Util.Conversoes.Converters.Formata_Texto_Fixo(Cartao, 28, 1) & PulaLinhaImpressao & ""
            Cabecalho1 = Cabecalho1 & "" & Normal & "Numero   : " & Util.Conversoes.Converters.Formata_Texto_Fixo(nCartao, 28, 1) & PulaLinhaImpressao & ""
            Cabecalho1 = Cabecalho1 & "" & Normal & "Seguranca: " & Util.Conversoes.Converters.Formata_Texto_Fixo(Seguranca, 28, 1) & PulaLinhaImpressao & ""
            Cabecalho1 = Cabecalho1 & "" & Normal & "Validade : " & Util.Conversoes.Converters.Formata_Texto_Fixo(Validade, 28, 1) & PulaLinhaImpressao & ""
            Cabecalho1 = Cabecalho1 & "" & Normal & "" & PulaLinhaImpressao & ""

            ' Valor is formatted by FormataPreco and not padded like the other fields.
            Cabecalho1 = Cabecalho1 & "" & Expandido & "Valor......" & FormataPreco(Valor) & PulaLinhaImpressao & ""

            Cabecalho1 = Cabecalho1 & "" & Normal & "=============BEMATECH SELLERIO==" & PulaLinhaImpressao & ""

            ' The fiscal printer path is taken only when ECF printing is on and the INI is
            ' sellerionet.ini. The text is left in TextoCaixaECF for the caller, and no spool file
            ' is written.
            If VerificaImprimirECF(False) And (InStr(UCase(ArquivoINI), "SELLERIONET.INI")) > 0 Then
                TextoCaixaECF = ExpandidoECF(Configuracoes.Config.Config_Perifericos_Modelo_ECF, _
                                             Cabecalho1, _
                                             Expandido, _
                                             Normal, _
                                             "C:\ms\sellerionet\sellerionet.ini", _
                                             "")
            Else

                'Avanco da Impressao
                Dim Avanco As String = Configuracoes.Config.LeDadoArquivoIni("IMPRESSORA " & PontoProducao, "Avanco", "8", ArquivoINI)
                ' Adds the 997 marker followed by the Avanco setting. The setting defaults to 8
                ' when the INI lacks it.
                Cabecalho1 = Cabecalho1 & "997" & Avanco & PulaLinhaImpressao & ""
                '----------------------------------------------------------------------

                'Corte de Papel da Impressao-------------------------------------------
                Dim Corte As String = Configuracoes.Config.LeDadoArquivoIni("IMPRESSORA " & PontoProducao, "Corte", "0", ArquivoINI)
                ' The cut is added only when the INI sets Corte to 1. The character is then looked
                ' up in ImpressoraCaracteres for the printer model named in the same INI section.
                If Corte = "1" Then
                    If Not ProcuraCampos1("Corte Parcial", strConn, "ImpressoraCaracteres " & Util.Conversoes.Converters.Formata_Texto_Dados(Configuracoes.Config.LeDadoArquivoIni("IMPRESSORA " & PontoProducao, "Modelo", "MECAF 402", ArquivoINI)), False) Then
                        MontaMsgBox("Erro ao carregar o caracter de corte!", 3, Configuracoes.Config.paf_nome)
                        Exit Function
                    End If
                    ' Retorno1 holds the Corte Parcial value found by the ProcuraCampos1 call just
                    ' above.
                    Dim CorteParcial As String = Retorno1
                    Cabecalho1 = Cabecalho1 & "998" & CorteParcial & PulaLinhaImpressao & ""
                End If
                ' On the spool path the text always ends with 999, after the optional 998 line.
                Cabecalho1 = Cabecalho1 & "999"
                '----------------------------------------------------------------------

                Dim UltimoControle As String

                Dim PathFunction As String

                Dim Maquina As String

                Dim ArquivoImpressao As String

                ' The spool file name is this PC's name followed by the next control number. For
                ' example, PC CAIXA1 with control 15 gives CAIXA115.txt.
                PathFunction = Configuracoes.Config.ConsultaNomePC

                Maquina = Configuracoes.Config.LeDadoArquivoIni("IMPRESSORA " & PontoProducao, "Maquina", Configuracoes.Config.ConsultaNomePC, ArquivoINI)

                UltimoControle = ControleImpressaoRetornaNumero(PathFunction)

                ' When the INI names this same PC, the file goes to the local C:\Ms\Spool folder.
                ' Otherwise it goes to that machine's Spool share, for example
                ' \\COZINHA\Spool\CAIXA115.txt.
                If Trim(UCase(Maquina)) = Configuracoes.Config.ConsultaNomePC Then
                    ArquivoImpressao = "C:\Ms\Spool\" & PathFunction & UltimoControle & ".txt"
                Else
                    ArquivoImpressao = "\\" & Maquina & "\Spool\" & PathFunction & UltimoControle & ".txt"
                End If

                'Verifica se tudo esta correto para imprimir----------------------------
                If ValidaImpressao(True) Then
                    If Not Util.FileIO.GravaArquivoTexto(ArquivoImpressao, CabecalhoImpressao & Cabecalho1) Then
                        MontaMsgBox("Erro ao tentar imprimir no computador: " & Maquina & vbCr & MENSAGEM_ERRO, 3, Configuracoes.Config.paf_nome)
                        Exit Function
                    End If
                End If
                '----------------------------------------------------------------------

            End If
            ' Reached on both the ECF path and the spool path.
            ImprimeNumeroCC = True
        Catch ex As Exception
            MontaMsgErro(ex.Message, True)
            MontaInsertErro(ex.Message)
        End Try
    End Function

    ''' <summary>
    ''' Splits Texto into pieces of Tamanho characters. Each piece is written as Caracter, then the
    ''' piece, then QuebraLinha. When the INI line-break setting for this point is 0, the text is
    ''' returned whole with Caracter in front and QuebraLinha after it.
    ''' </summary>
    Public Function Texto_Coluna_Fixo(ByVal Texto As String, ByVal Tamanho As Integer, ByVal Caracter As String, ByVal QuebraLinha As String, ByVal ArquivoIni As String, ByVal PontoImpressao As String, ByVal Terminal As String) As String
        Texto_Coluna_Fixo = ""
        Try

            'se quebra de linha for zero ------------------------------------------------------------------
            If MontaQuebraLinhaArquivoImpressao(ArquivoIni, PontoImpressao, Terminal) = "0" Then
                Texto_Coluna_Fixo = Caracter & Texto & QuebraLinha
                Exit Function
            End If
            '----------------------------------------------------------------------------------------------


            Dim DivColFixo As Double
            Dim MultiplicaRepeticao As Integer

            If Texto = "" Then
                Texto_Coluna_Fixo = Texto_Coluna_Fixo & Caracter & Texto & QuebraLinha
                Exit Function
            End If

            ' Text that fits in one column, including text exactly Tamanho long, is kept as a
            ' single piece.
            If Texto.Length <= Tamanho Then
                Texto_Coluna_Fixo = Texto_Coluna_Fixo & Caracter & Texto & QuebraLinha
            Else
                MultiplicaRepeticao = 0
                'calcula a divisão para determinar o numero de vezes que o laco ira rodar
                DivColFixo = Texto.Length / Tamanho
                For MultiplicaRepeticao = 0 To (Int(DivColFixo) - 1)
                    Texto_Coluna_Fixo = Texto_Coluna_Fixo & Caracter & Mid(Texto, (1 + (MultiplicaRepeticao * Tamanho)), Tamanho) & QuebraLinha
                Next
                'concatena o resto do texto caso ainda tenha alguma coisa para concatenar com o espaço
                Texto_Coluna_Fixo = Texto_Coluna_Fixo & Caracter & Mid(Texto, (1 + (MultiplicaRepeticao * Tamanho)), Tamanho) & QuebraLinha
            End If
        Catch ex As Exception
            MontaMsgErro(ex.Message, True)
            MontaInsertErro(ex.Message)
        End Try
    End Function

#End Region

    ''' <summary>
    ''' Backs up the local main base and SELLERIONETFOTOS into the same PathFuncao folder name. The
    ''' results of the two GerarBackupBD calls are not checked, so this returns True unless an
    ''' exception is thrown.
    ''' </summary>
    Public Function BackupSelleRioRapido(ByVal PathFuncao As String) As Boolean

        BackupSelleRioRapido = False
        Try

            GerarBackupBD(Configuracoes.Config.ConexaoDadosLocal, PathFuncao, Configuracoes.Config.BancoDadosLocal)
            GerarBackupBD(Configuracoes.Config.ConexaoDadosLocal, PathFuncao, "SELLERIONETFOTOS")
            BackupSelleRioRapido = True
        Catch ex As Exception
            MsgBox(ex.Message)
        End Try
    End Function

    ''' <summary>
    ''' Has no Try block, so an exception in here propagates to the caller. When the base has no
    ''' file rows, nothing is done and the result is False.
    ''' </summary>
    Public Function GerarBackupBD(ByVal StringConnR As String, ByVal PathFuncao As String, ByVal NomeBase As String) As Boolean
        ' The DataSet is disposed when the Using block ends, after both the copy and the reattach
        ' have read its rows.
        Using caminhosDB As Object = GetPathFileNameDB(StringConnR, NomeBase)

            If caminhosDB.Tables(0).Rows.Count > 0 Then

                ' Compacts the bases behind ConexaoDados and ConexaoDadosFotos, whichever base
                ' NomeBase names, before the detach.
                CompactaBasesSQL()

                ' The base is detached first because SQL Server keeps the files of an attached
                ' base open, and they can't be copied while it is attached. If the detach fails,
                ' the method leaves with False before copying anything.
                If Not DBUtil.DesatacharSQL(NomeBase, False) Then
                    MsgBox("Erro ao tentar desatachar banco (" & NomeBase & ") ! ", MsgBoxStyle.Critical + MsgBoxStyle.ApplicationModal, Configuracoes.Config.paf_nome)
                    Exit Function
                End If

                Dim copiado As Boolean = CopyBackupBasesSQL(PathFuncao, caminhosDB)
                If Not copiado Then
                    MsgBox("Erro ao tentar copiar banco (" & NomeBase & ") ! ", MsgBoxStyle.Critical + MsgBoxStyle.ApplicationModal, Configuracoes.Config.paf_nome)
                End If


                ' Rows(0) is the data file and Rows(1) the log, because of the FILEID order in
                ' GetPathFileNameDB. The base is reattached from its original paths, since the
                ' copy leaves the files in place, also when the copy failed.
                If Not DBUtil.AtacharSQL(NomeBase, caminhosDB.Tables(0).Rows(0)("FILENAME").ToString().Trim(), caminhosDB.Tables(0).Rows(1)("FILENAME").ToString().Trim()) Then
                    MsgBox("Erro ao tentar atachar banco !", MsgBoxStyle.Critical + MsgBoxStyle.ApplicationModal, Configuracoes.Config.paf_nome)
                    Exit Function
                End If
                ' The copy result is returned only after a successful reattach. A failed reattach
                ' returns False even when the copy worked.
                GerarBackupBD = copiado
            End If

        End Using
    End Function

    ''' <summary>
    ''' Copies the data file and the log file into a new folder below the Backup PastaDestino folder
    ''' from sellerionet.ini. It returns True only when both copies succeed. On an exception it
    ''' shows the message and returns the default False.
    ''' </summary>
    Public Function CopyBackupBasesSQL(ByVal PathFuncao As String, ByVal caminhosDB As DataSet) As Boolean

        Try
            Dim classeinternet As ClassesInternet
            Dim arquivoConfigBD() As String
            Dim arquivoConfigBD2() As String

            Dim DestinoBD As String

            Dim strArquivo As String
            Dim strArquivo2 As String
            Dim RootSelleRio As String

            RootSelleRio = Util.ConfigFile.Ler("Backup", "PastaDestino", "C:\Ms\Sellerionet\Dados\Backup\", "C:\ms\sellerionet\sellerionet.ini")

            classeinternet = New ClassesInternet

            ' The file name is the last segment after splitting the full path on backslashes, so
            ' the copy keeps the source file's name.
            arquivoConfigBD = caminhosDB.Tables(0).Rows(0)("FILENAME").ToString().Split("\")

            strArquivo = arquivoConfigBD(arquivoConfigBD.Count - 1).Trim

            arquivoConfigBD2 = caminhosDB.Tables(0).Rows(1)("FILENAME").ToString().Split("\")

            strArquivo2 = arquivoConfigBD2(arquivoConfigBD2.Count - 1).Trim

            classeinternet.VerificaCaminho(RootSelleRio)

            ' The folder name is PathFuncao, then day, month, year, hour, minute and second,
            ' separated by spaces and without zero padding. Two backups for the same PathFuncao in
            ' the same second get the same folder.
            DestinoBD = RootSelleRio & "\" & PathFuncao & " " & Now.Day & " " & Now.Month & " " & Now.Year & " " & Now.Hour & " " & Now.Minute & " " & Now.Second

            classeinternet.VerificaCaminho(DestinoBD)

            ' File.Copy does not overwrite, so an existing target file throws, and the method
            ' returns False.
            File.Copy(caminhosDB.Tables(0).Rows(0)("FILENAME").ToString().Trim(), DestinoBD & "\" & strArquivo)

            File.Copy(caminhosDB.Tables(0).Rows(1)("FILENAME").ToString().Trim(), DestinoBD & "\" & strArquivo2)


            Return True

        Catch ex As Exception
            MsgBox(ex.Message)
        End Try

    End Function

    ''' <summary>
    ''' Makes the same two CompactaBaseSQL calls, with arguments 1 and 2, for both the main and the
    ''' photo connections. An exception in any call stops the remaining calls.
    ''' </summary>
    Public Sub CompactaBasesSQL()
        Try

            CompactaBaseSQL(Configuracoes.Config.ConexaoDados, 1, 20)
            CompactaBaseSQL(Configuracoes.Config.ConexaoDados, 2, 20)
            CompactaBaseSQL(Configuracoes.Config.ConexaoDadosFotos, 1, 20)
            CompactaBaseSQL(Configuracoes.Config.ConexaoDadosFotos, 2, 20)
        Catch ex As Exception
            MsgBox(ex.Message)
        End Try
    End Sub

    ''' <summary>
    ''' Reads the physical file paths of a base from the master catalog, sorted by FILEID. Callers
    ''' rely on that order, reading Rows(0) as the data file and Rows(1) as the log. On an exception
    ''' it returns Nothing.
    ''' </summary>
    Public Function GetPathFileNameDB(ByVal StringConnR As String, ByVal NomeBase As String) As DataSet
        Try
            Dim vSql As String
            Dim caminhosDB As New DataSet
            vSql = "SELECT FL.FILENAME FROM MASTER..SYSDATABASES BD INNER JOIN MASTER..SYSALTFILES FL ON (BD.DBID = FL.DBID) WHERE BD.NAME =  " & Util.Conversoes.Converters.Formata_Texto_Dados(NomeBase) & "ORDER BY FILEID "
            caminhosDB = CarregaGridTotal(StringConnR, vSql, False)
            Return caminhosDB
        Catch ex As Exception
            MsgBox(ex.Message)
        End Try
    End Function


    ''' <summary>
    ''' Returns False when the inventory needed before closing the day is missing, and shows a
    ''' message for each gap. It starts as True, so an exception after the checks have passed still
    ''' returns True.
    ''' </summary>
    Public Function PeltebexOperacoesPPD(ByVal StringConnR As String, ByVal arzLoja As String, ByVal PesquisaData As String) As Boolean

        'peltebex pede para não ser possível fechar o caixa do dia sem ter digitado o inventario do PPD, e o inventario geral do dia anterior
        'ISSO PODE SER RETIRADO SE EM ALGUM MOMENTO A PELTEBEX REQUISITAR
        PeltebexOperacoesPPD = True
        Try
            ' Both values are the day before PesquisaData. One is kept as text for the message and
            ' the other is formatted for SQL.
            Dim arzDataInventarioPPD As String = DateAdd(DateInterval.Day, -1, CDate(PesquisaData))
            Dim arzDataInventarioPPD_SQL As String = Util.Conversoes.Converters.crtData(DateAdd(DateInterval.Day, -1, CDate(PesquisaData)))

            'ANTES DE FECHAR O CAIXA PELTEBEX PEDE PARA QUE SEJA FEITO O CONTROLE DE INVENTARIO DO DIA ANTERIOR!!!
            If ProcuraCampos1("Valor", StringConnR, "SELECT SUM(I.[Inventário]) as [Valor] FROM [Inventario] I " & _
                                                     "LEFT OUTER JOIN [Estoque] E ON I.[Código Produto] = E.[Código Produto] AND I.[Loja] = E.[Loja] " & _
                                                     "WHERE E.[Subgrupo] = 'PPD' AND I.[Data] = " & arzDataInventarioPPD_SQL & " AND I.[Loja] = " & Util.Conversoes.Converters.crtNumero(arzLoja), Configuracoes.Config.TemWEB) Then
                ' SUM over no matching rows gives NULL, and that is read here as an empty
                ' Retorno1, meaning the day's PPD count was never entered.
                If Retorno1 = "" Then
                    MsgBox("O inventario de PPD do dia (" & CDate(arzDataInventarioPPD).Date & ") nao foi digitado ainda !", MsgBoxStyle.Exclamation, Configuracoes.Config.paf_nome)
                    PeltebexOperacoesPPD = False
                End If
            End If

            'NA QUARTA-FEIRA VERIFICA SE O INVENTARIO GERAL FOI DIGITADO
            If Weekday(Now, FirstDayOfWeek.Sunday) = 4 Then
                ' Same query as above with the subgroup test reversed, so it covers every product
                ' outside PPD on the same previous day.
                If ProcuraCampos1("Valor", StringConnR, "SELECT SUM(I.[Inventário]) as [Valor] FROM [Inventario] I " & _
                                                         "LEFT OUTER JOIN [Estoque] E ON I.[Código Produto] = E.[Código Produto] AND I.[Loja] = E.[Loja] " & _
                                                         "WHERE E.[Subgrupo] <> 'PPD' AND I.[Data] = " & arzDataInventarioPPD_SQL & " AND I.[Loja] = " & Util.Conversoes.Converters.crtNumero(arzLoja), Configuracoes.Config.TemWEB) Then
                    If Retorno1 = "" Then
                        MsgBox("O inventario GERAL DA SEMANA nao foi digitado ainda !", MsgBoxStyle.Exclamation, Configuracoes.Config.paf_nome)
                        PeltebexOperacoesPPD = False
                    End If
                End If
            End If

        Catch ex As Exception
            MsgBox(ex.Message)
        End Try
    End Function

    ''' <summary>
    ''' True when Inventario holds a row for this product, store and stock code. When Posterior is
    ''' False the row must be on DataProcura exactly. When it is True, any later date counts. For
    ''' example, with Posterior set a count taken one day after DataProcura is found.
    ''' </summary>
    Public Function ProcuraInventarioProduto(ByVal strConn As String, ByVal Produto As String, ByVal Loja As String, ByVal DataProcura As String, ByVal Posterior As Boolean, ByVal CodigoEstoque As String) As Boolean
        ProcuraInventarioProduto = False
        Try
            Dim vSql As String
            vSql = "SELECT * "
            vSql = vSql & "FROM Inventario "
            vSql = vSql & "WHERE [Código Produto] = " & Util.Conversoes.Converters.Formata_Numerico_Dados(Produto)
            vSql = vSql & " AND Loja = " & Util.Conversoes.Converters.Formata_Numerico_Dados(Loja)
            vSql = vSql & " AND [Código Estoque] = " & Util.Conversoes.Converters.Formata_Numerico_Dados(CodigoEstoque)
            If Posterior Then
                vSql = vSql & " AND [Data] > " & Util.Conversoes.Converters.Formata_Data_Dados_ST(DataProcura)
            Else
                vSql = vSql & " AND [Data] = " & Util.Conversoes.Converters.Formata_Data_Dados_ST(DataProcura)
            End If
            If Not ProcuraCampos1("Data", strConn, vSql, Configuracoes.Config.TemWEB) Then
                ProcuraInventarioProduto = False
                Exit Function
            End If
            ProcuraInventarioProduto = True
        Catch ex As Exception
            MontaMsgErro(ex.Message, True)
            MontaInsertErro(ex.Message)
        End Try
    End Function

    ''' <summary>
    ''' Same date rule as ProcuraInventarioProduto, applied to warehouse transfers (Almoxarifado =
    ''' 1) for the product and store. There is no stock code filter.
    ''' </summary>
    Public Function ProcuraAlmoxarifadoProduto(ByVal strConn As String, ByVal Produto As String, ByVal Loja As String, ByVal DataProcura As String, ByVal Posterior As Boolean) As Boolean
        ProcuraAlmoxarifadoProduto = False
        Try
            Dim vSql As String
            vSql = "SELECT * FROM [Transferencia Estoques] "
            vSql = vSql & "WHERE Almoxarifado = 1 "
            vSql = vSql & "AND [Código Produto] = " & Util.Conversoes.Converters.Formata_Numerico_Dados(Produto)
            vSql = vSql & " AND Loja = " & Util.Conversoes.Converters.Formata_Numerico_Dados(Loja)
            If Posterior Then
                vSql = vSql & " AND [Data] > " & Util.Conversoes.Converters.Formata_Data_Dados_ST(DataProcura)
            Else
                vSql = vSql & " AND [Data] = " & Util.Conversoes.Converters.Formata_Data_Dados_ST(DataProcura)
            End If
            If Not ProcuraCampos1("Data", strConn, vSql, Configuracoes.Config.TemWEB) Then
                ProcuraAlmoxarifadoProduto = False
                Exit Function
            End If
            ProcuraAlmoxarifadoProduto = True
        Catch ex As Exception
            MontaMsgErro(ex.Message, True)
            MontaInsertErro(ex.Message)
        End Try
    End Function

    ''' <summary>
    ''' Creates the folder when it is missing and returns True. Any error is logged through cErro
    ''' and gives False, and that includes a Nothing path.
    ''' </summary>
    Public Function VerificaDiretorio(ByVal Caminho As String) As Boolean

        'caminhos que possuirem o sistema operacional não poderao ser criados, deverao apenas ser verificados!
        'por questao de permissao 
        Try
            ' The test is case-insensitive and matches anywhere in the path. Any path containing
            ' the system folder returns True without checking that it exists.
            If Caminho.ToUpper().Contains(ConfigDiretorioSistemaWindows.ToUpper()) Then
                Return True
            End If

            If Not Directory.Exists(Caminho) Then

                ' CreateDirectory also creates any missing parent folders along the path.
                Directory.CreateDirectory(Caminho)
            End If

            Return True
        Catch ex As Exception
            cErro.GravaLogErro(ex, Me, "", True)

        End Try

        Return False

    End Function

End Class
End Namespace
