' Builds fixed-width export files for a store and period: one stored procedure per record type is
' run, its rows become record objects, and each ECF entry found gets its own text file, which is
' written and then signed. MontarArquivoPafEcf drives the run. It gets the entries from
' RetornaListaECFsUtilizadas and then, for each entry, calls the FormatRegistro functions in
' record order. Each FormatRegistro calls its Montar function and lays out the lines, and
' GeraArquivoPafEcf names, writes and signs the file. Most Montar functions send the same EXEC
' text to the main database and, when its connection string differs, to the local one, merge the
' tables and keep the first copy of each row. Shared state is the ComCLS instance from the
' constructor, the Silencioso flag and the global configuration read on every query.
Imports System.IO
Imports System.Text
Imports Util
Imports Util.Conversoes.Converters

Namespace ClassesMisterChefNet
''' <summary>
''' This reads fiscal data through stored procedures, formats fixed-width records and writes and
''' signs one text file per ECF used in a period.
''' </summary>
Public Class RegistroPafEcf

    ''' <summary>
    ''' Every method of the class uses this instance for error logging, C_decCampo and WriteFileIO.
    ''' The only constructor shown overwrites it, so a new constructor must also assign it or accept
    ''' this default instance.
    ''' </summary>
    Dim ComCLS As New ClasseFuncoesGerais
    ''' <summary>
    ''' Used only by GeraArquivoPafEcf, for the PAFGeraEAD call on each written file. No constructor
    ''' replaces it, so each RegistroPafEcf owns its own instance, separate from the one the caller
    ''' supplies for ComCLS.
    ''' </summary>
    Dim ComSEG As New ClasseSegurancaInterna

    ''' <summary>
    ''' When True, messages from the signing step are not shown, so the export can run without a
    ''' user present.
    ''' </summary>
    Property Silencioso As Boolean

#Region "Metodos Regis"
    ''' <summary>
    ''' This returns the ECFs with movement in the period, read from the main database and, when it
    ''' differs, also from the local one.
    ''' </summary>
    Private Function RetornaListaECFsUtilizadas(ByVal loja As Integer, ByVal dataInicial As Date, ByVal dataFim As Date, ByVal numeroSerieECF As String) As List(Of DadosECFLoja)
        ' strSql is declared before the Try, and the same text is later sent unchanged to the
        ' second database. The local DataSet starts empty so that it stays a valid, unused object
        ' when only one connection is configured.
        Dim strSql As String,
        BancoLoja As Banco,
        BancoLocal As Banco,
        listaDadosECFLoja As New List(Of DadosECFLoja),
        ECFsUtilizadas As DataSet,
        ECFsUtilizadasLocal As DataSet
        ' Both DataSets are created before any query, so neither is Nothing when the catch block
        ' runs, even if the first query fails.
        ECFsUtilizadas = New DataSet
        ECFsUtilizadasLocal = New DataSet
        strSql = String.Empty
        Try
            ' When the ini key equals 1, the _Homologando variant of the procedure is called. Any
            ' other value, including the default 0 when the key is missing, uses the normal
            ' procedure.
            If Configuracoes.Config.LeDadoArquivoIni("Homologando", "PAF2.01", 0, "C:\Ms\Misterchefnet\Misterchefnet.ini") = 1 Then
                ' In this mode the procedure receives the terminal number and the configured
                ' printer serial, not the loja and numeroSerieECF arguments. Only the period is
                ' shared with the normal call.
                strSql = "EXEC [" & "REGISTRO_TIPO_ECFs" & "_Homologando] " & Configuracoes.Config.CaixaNumero & "," & C_dateCampo(dataInicial) & ", " & C_dateCampo(dataFim) & ", " & Texto.banco(Configuracoes.Config.Config_Perifericos_Serie_ECF, 0, False)
            Else
                ' The normal call sends four arguments in order: store number, start date, end
                ' date and serial. An empty numeroSerieECF, the default passed down from
                ' MontarArquivoPafEcf, is still sent as the fourth argument, and what the
                ' procedure returns for it is decided in the database.
                strSql = "EXEC [" & "REGISTRO_TIPO_ECFs" & "] " & loja & ", " & C_dateCampo(dataInicial) & ", " & C_dateCampo(dataFim) & ", " & Texto.banco(numeroSerieECF, 0, False)
            End If
            ' A new Banco is built from the current configuration on every call. A change to
            ' ConexaoDados between exports therefore takes effect on the next run without
            ' recreating this object.
            BancoLoja = New Banco(Configuracoes.Config.ConexaoDados)
            ' Tables(0) must exist. A procedure that returns no result set makes this throw, and
            ' the catch below rethrows it as an ECF read error.
            ECFsUtilizadas = BancoLoja.ds(strSql, False)
            ' When both connection strings are equal, the local database is not queried again, so
            ' no duplicates come from the merge.
            If Configuracoes.Config.ConexaoDados <> Configuracoes.Config.ConexaoDadosLocal Then
                ' The local Banco receives exactly the same EXEC text. Both databases must
                ' therefore expose a procedure with the same name and parameter order, or the
                ' second query fails and the whole list read fails.
                BancoLocal = New Banco(Configuracoes.Config.ConexaoDadosLocal)
                ECFsUtilizadasLocal = BancoLocal.ds(strSql, False)
                ' The result table has no primary key, so Merge appends the local rows after the
                ' server rows instead of matching them. A row stored in both databases therefore
                ' appears twice in the merged table, and the loop below drops those repeats.
                ECFsUtilizadas.Tables(0).Merge(ECFsUtilizadasLocal.Tables(0))
            End If
            ' An empty result gives an empty list, so no file is generated for the period.
            If ECFsUtilizadas.Tables(0).Rows.Count > 0 Then

                ' Rows are visited in table order, which puts server rows before local rows after
                ' the merge. The repeat test below therefore keeps the server copy and drops the
                ' local one.
                For Each drDadosEcf As DataRow In ECFsUtilizadas.Tables(0).Rows
                    ' Declared inside the loop, so each accepted row gets its own object. If one
                    ' instance were reused, the list would hold the same reference several times,
                    ' and every entry would show the last row's values.
                    Dim dadosEcf As DadosECFLoja
                    ' With two databases, a row is added only if no earlier entry matches it on
                    ' all seven fields. If any field differs, for example the same serial with
                    ' another Data Movimento or VersaoSB, the row is kept as a separate entry.
                    ' Each entry later produces its own file.
                    If Configuracoes.Config.ConexaoDados <> Configuracoes.Config.ConexaoDadosLocal And (Not listaDadosECFLoja.Any(Function(item) item.NumeroSerie = ConverterString(RetornarValorCampo(drDadosEcf, "Nº Serie ECF")) And item.UltimaData = ConverterString(RetornarValorCampo(drDadosEcf, "Data Movimento")) And item.CNIEE = ConverterString(RetornarValorCampo(drDadosEcf, "CNIEE")) And item.Tipo = ConverterString(RetornarValorCampo(drDadosEcf, "Tipo")) And item.Marca = ConverterString(RetornarValorCampo(drDadosEcf, "Marca")) And item.Modelo = ConverterString(RetornarValorCampo(drDadosEcf, "Modelo")) And item.VersaoSB = ConverterString(RetornarValorCampo(drDadosEcf, "VersaoSB")))) Then
                        ' The seven fields are read again with the same ConverterString calls used
                        ' in the test above, so the stored values equal exactly what a later row
                        ' is compared against.
                        dadosEcf = New DadosECFLoja
                        dadosEcf.NumeroSerie = ConverterString(RetornarValorCampo(drDadosEcf, "Nº Serie ECF"))
                        dadosEcf.UltimaData = ConverterString(RetornarValorCampo(drDadosEcf, "Data Movimento"))
                        dadosEcf.CNIEE = ConverterString(RetornarValorCampo(drDadosEcf, "CNIEE"))
                        dadosEcf.Tipo = ConverterString(RetornarValorCampo(drDadosEcf, "Tipo"))
                        dadosEcf.Marca = ConverterString(RetornarValorCampo(drDadosEcf, "Marca"))
                        dadosEcf.Modelo = ConverterString(RetornarValorCampo(drDadosEcf, "Modelo"))
                        dadosEcf.VersaoSB = ConverterString(RetornarValorCampo(drDadosEcf, "VersaoSB"))
                        listaDadosECFLoja.Add(dadosEcf)
                    ElseIf Configuracoes.Config.ConexaoDados = Configuracoes.Config.ConexaoDadosLocal Then
                        ' This is the same field mapping as the branch above. A column added here
                        ' must also be added to the other branch and to the repeat test, or the
                        ' two connection modes produce different entries.
                        dadosEcf = New DadosECFLoja
                        dadosEcf.NumeroSerie = ConverterString(RetornarValorCampo(drDadosEcf, "Nº Serie ECF"))
                        dadosEcf.UltimaData = ConverterString(RetornarValorCampo(drDadosEcf, "Data Movimento"))
                        dadosEcf.CNIEE = ConverterString(RetornarValorCampo(drDadosEcf, "CNIEE"))
                        dadosEcf.Tipo = ConverterString(RetornarValorCampo(drDadosEcf, "Tipo"))
                        dadosEcf.Marca = ConverterString(RetornarValorCampo(drDadosEcf, "Marca"))
                        dadosEcf.Modelo = ConverterString(RetornarValorCampo(drDadosEcf, "Modelo"))
                        dadosEcf.VersaoSB = ConverterString(RetornarValorCampo(drDadosEcf, "VersaoSB"))
                        listaDadosECFLoja.Add(dadosEcf)
                    End If

                Next
            End If
        Catch ex As Exception
            ' This logs a timestamped marker and then the full exception. A new exception carrying
            ' only the message is thrown, so callers lose the original type and stack trace, which
            ' stay only in the error log.
            ClasseFuncoesGerais.GravaLog("Tempo:" & Date.Now.ToString & ";ERRO", False, True)
            ComCLS.cErro.GravaLogErro(ex, Me, "", False)
            ' The exception raised here carries "Erro ao gerar ler as Ecfs!", a line break and the
            ' inner message. MontarArquivoPafEcf wraps it again, so the caller sees both prefixes.
            Throw New System.Exception("Erro ao gerar ler as Ecfs!" & vbCrLf & ex.Message)
        End Try
        ' This is reached only when nothing was thrown. On failure the method leaves through the
        ' Throw, so callers never receive a partially filled list.
        Return listaDadosECFLoja
    End Function
    ''' <summary>
    ''' This builds U1 from the main database only. The local database is never consulted for store
    ''' identity.
    ''' </summary>
    Private Function MontarU1(ByVal loja As Integer) As List(Of U1)
        ' registro starts as Nothing and is replaced by a new U1 for every row, so each list entry
        ' is a separate object.
        Dim strSql As String,
            BancoLoja As Banco,
            lista As New List(Of U1),
            registro As U1 = Nothing,
            registroU1 As DataSet
        registroU1 = New DataSet
        strSql = String.Empty
        Try
            ' REGISTRO_TIPO_U1 receives only the store number, so the header does not depend on
            ' the dates or the ECF. Every returned row becomes a U1 line, so a procedure returning
            ' two rows gives each file two headers.
            strSql = "EXEC [" & "REGISTRO_TIPO_U1" & "] "
            strSql += loja.ToString
            BancoLoja = New Banco(Configuracoes.Config.ConexaoDados)
            registroU1 = BancoLoja.ds(strSql, False)
            ' With no rows, the list is empty and FormatRegistroU1 appends nothing, so the file
            ' starts directly with A2 lines.
            If registroU1.Tables(0).Rows.Count > 0 Then
                For Each drRegistro As DataRow In registroU1.Tables(0).Rows
                    registro = New U1
                    ' Here ToString is called directly instead of ConverterString.
                    ' RetornarValorCampo returns an empty string rather than Nothing for a missing
                    ' column, so the result is the same as in the other builders.
                    registro.Cnpj = RetornarValorCampo(drRegistro, "CNPJ").ToString
                    registro.InscricaoEstadual = RetornarValorCampo(drRegistro, "InscricaoEstadual").ToString
                    registro.InscricaoMunicipal = RetornarValorCampo(drRegistro, "InscricaoMunicipal").ToString
                    registro.RazaoSocial = RetornarValorCampo(drRegistro, "RazaoSocial").ToString
                    ' GerarTextoFormatado runs on each record before it is stored.
                    ' FormatRegistroU1 reads only the record's properties, so the layout written
                    ' to the file is decided there, not here.
                    registro.GerarTextoFormatado()
                    lista.Add(registro)
                Next
            End If
        Catch ex As Exception
            ClasseFuncoesGerais.GravaLog("Tempo:" & Date.Now.ToString & ";ERRO", False, True)
            ComCLS.cErro.GravaLogErro(ex, Me, "", False)
            Throw New System.Exception("Erro ao gerar Registro U1!" & vbCrLf & ex.Message)
        End Try
        Return lista
    End Function
    ''' <summary>
    ''' This builds A2 lines for one ECF and period from both databases, dropping rows found in
    ''' both.
    ''' </summary>
    Private Function MontarA2(ByVal loja As Integer, ByVal dataInicial As Date, ByVal dataFim As Date, ByVal numeroSerieECF As String) As List(Of A2)
        Dim lista As New List(Of A2),
        registro As A2 = Nothing,
        registroA2LojaServer As DataSet,
        registroA2LojaLocal As DataSet,
        BancoLoja As Banco,
        BancoLocal As Banco,
        strSql As String
        registroA2LojaServer = New DataSet
        registroA2LojaLocal = New DataSet
        strSql = String.Empty
        Try
            ' This sends the store, start date, end date and serial. There is no _Homologando
            ' variant for A2, so the ini key never changes this query.
            strSql = "EXEC [" & "REGISTRO_TIPO_A2" & "] " & loja & ", " & C_dateCampo(dataInicial) & ", " & C_dateCampo(dataFim) & ", " & Texto.banco(numeroSerieECF, 0, False)
            BancoLoja = New Banco(Configuracoes.Config.ConexaoDados)
            registroA2LojaServer = BancoLoja.ds(strSql, False)
            If Configuracoes.Config.ConexaoDados <> Configuracoes.Config.ConexaoDadosLocal Then
                BancoLocal = New Banco(Configuracoes.Config.ConexaoDadosLocal)
                registroA2LojaLocal = BancoLocal.ds(strSql, False)
                ' Merge with default settings also adds to the server table any column found only
                ' in the local result. Only the four columns read below affect the output.
                registroA2LojaServer.Tables(0).Merge(registroA2LojaLocal.Tables(0))
            End If

            ' An empty merged table leaves the list empty, and FormatRegistroA2 then writes no A2
            ' lines for this ECF.
            If registroA2LojaServer.Tables(0).Rows.Count > 0 Then
                For Each drRegistro As DataRow In registroA2LojaServer.Tables(0).Rows
                    ' An A2 row is a repeat only when type, date, payment method and amount all
                    ' match. Two real payments of equal value on the same day with the same method
                    ' collapse into one line when two databases are used.
                    If Configuracoes.Config.ConexaoDados <> Configuracoes.Config.ConexaoDadosLocal And (Not lista.Any(Function(item) item.CodigoTipoDocumento = ConverterString(RetornarValorCampo(drRegistro, "CodigoTipoDocumento")) And item.Data = C_Date(RetornarValorCampo(drRegistro, "Data"), False) And item.MeioPagamento = ConverterString(RetornarValorCampo(drRegistro, "MeioPagamento")) And item.Valor = ConverterDecimal(RetornarValorCampo(drRegistro, "Valor")))) Then
                        ' A fresh object is created per accepted row, because the repeat test
                        ' compares each new row against the objects already in the list.
                        registro = New A2
                        registro.CodigoTipoDocumento = ConverterString(RetornarValorCampo(drRegistro, "CodigoTipoDocumento"))
                        ' The same C_Date call with False is used in the repeat test above, so a
                        ' stored Data equals a later row's value whenever both rows hold the same
                        ' column text.
                        registro.Data = C_Date(RetornarValorCampo(drRegistro, "Data"), False)
                        registro.MeioPagamento = ConverterString(RetornarValorCampo(drRegistro, "MeioPagamento"))
                        ' Valor goes through ConverterDecimal. An empty or unreadable amount
                        ' becomes zero, so two such rows with the same type, day and method also
                        ' count as one repeat.
                        registro.Valor = ConverterDecimal(RetornarValorCampo(drRegistro, "Valor"))
                        ' The record's own text step runs before it is listed. FormatRegistroA2
                        ' still builds the file line from the properties.
                        registro.GerarTextoFormatado()
                        lista.Add(registro)
                    ElseIf Configuracoes.Config.ConexaoDados = Configuracoes.Config.ConexaoDadosLocal Then
                        registro = New A2
                        registro.CodigoTipoDocumento = ConverterString(RetornarValorCampo(drRegistro, "CodigoTipoDocumento"))
                        registro.Data = C_Date(RetornarValorCampo(drRegistro, "Data"), False)
                        registro.MeioPagamento = ConverterString(RetornarValorCampo(drRegistro, "MeioPagamento"))
                        registro.Valor = ConverterDecimal(RetornarValorCampo(drRegistro, "Valor"))
                        registro.GerarTextoFormatado()
                        lista.Add(registro)
                    End If

                Next
            End If
        Catch ex As Exception
            ClasseFuncoesGerais.GravaLog("Tempo:" & Date.Now.ToString & ";ERRO", False, True)
            ComCLS.cErro.GravaLogErro(ex, Me, "", False)
            Throw New System.Exception("Erro ao gerar Registro A2!" & vbCrLf & ex.Message)
        End Try
        Return lista
    End Function
    ''' <summary>
    ''' This builds P2 lines from the main database by store only.
    ''' </summary>
    Private Function MontarP2(ByVal loja As Integer, ByVal dataInicial As Date, ByVal dataFim As Date) As List(Of P2)
        Dim strSql As String,
            BancoLoja As Banco,
            lista As New List(Of P2),
            registro As P2 = Nothing,
            registroP2 As DataSet
        registroP2 = New DataSet
        strSql = String.Empty
        Try
            ' Only the store is sent and only the main database is read. No repeat check runs, so
            ' each returned row gives exactly one P2 line.
            strSql = "EXEC [" & "REGISTRO_TIPO_P2" & "] " & loja
            BancoLoja = New Banco(Configuracoes.Config.ConexaoDados)
            registroP2 = BancoLoja.ds(strSql, False)
            ' An empty result gives an empty list and no P2 lines. The file then goes straight
            ' from A2 to E2.
            If registroP2.Tables(0).Rows.Count > 0 Then
                For Each drRegistro As DataRow In registroP2.Tables(0).Rows
                    registro = New P2
                    ' Aliquota goes through ConverterDecimal, so an empty rate becomes 0.
                    ' FormatRegistroP2 writes that as "0,00", stripped to "000" and filled to
                    ' "0000".
                    registro.Aliquota = ConverterDecimal(RetornarValorCampo(drRegistro, "Aliquota").ToString())
                    registro.Cnpj = ConverterString(RetornarValorCampo(drRegistro, "Cnpj"))
                    ' Codigo is kept as text. The layout step removes dots, commas, hyphens,
                    ' slashes, backslashes and colons before writing its 14 characters.
                    registro.Codigo = ConverterString(RetornarValorCampo(drRegistro, "Codigo"))
                    registro.Descricao = ConverterString(RetornarValorCampo(drRegistro, "Descricao"))
                    registro.Iat = ConverterString(RetornarValorCampo(drRegistro, "Iat"))
                    registro.Ippt = ConverterString(RetornarValorCampo(drRegistro, "Ippt"))
                    registro.SituacaoTributaria = ConverterString(RetornarValorCampo(drRegistro, "SituacaoTributaria"))
                    registro.Unidade = ConverterString(RetornarValorCampo(drRegistro, "Unidade"))
                    ' An empty or unreadable unit price becomes 0 and is written as twelve zero
                    ' characters.
                    registro.ValorUnitario = ConverterDecimal(RetornarValorCampo(drRegistro, "ValorUnitario"))
                    registro.GerarTextoFormatado()
                    lista.Add(registro)
                Next
            End If
        Catch ex As Exception
            ClasseFuncoesGerais.GravaLog("Tempo:" & Date.Now.ToString & ";ERRO", False, True)
            ComCLS.cErro.GravaLogErro(ex, Me, "", False)
            Throw New System.Exception("Erro ao gerar Registro P2!" & vbCrLf & ex.Message)
        End Try
        Return lista
    End Function
    ''' <summary>
    ''' This builds E2 stock lines for the whole store or, when strItem is given, for one product
    ''' code.
    ''' </summary>
    Private Function MontarE2(ByVal loja As Integer, Optional ByVal strItem As String = "") As List(Of E2)
        Dim strSql As String,
        BancoLoja As Banco,
        lista As New List(Of E2),
        registro As E2 = Nothing,
        registroE2 As DataSet
        registroE2 = New DataSet
        strSql = String.Empty
        Try
            ' The store number is always the first argument. When strItem is given, a second
            ' quoted argument follows. The item code is quoted by hand here, while the serial in
            ' other queries goes through Texto.banco.
            strSql = "EXEC [" & "REGISTRO_TIPO_E2" & "] " & loja
            ' An empty strItem sends only the store, so the procedure returns all products.
            If strItem <> "" Then
                ' Single quotes in the product code are doubled so the code stays one string
                ' literal in the EXEC text. For example, O'X is sent as 'O''X'.
                strSql = strSql & ", " & "'" & strItem.Replace("'", "''") & "'"
            End If
            BancoLoja = New Banco(Configuracoes.Config.ConexaoDados)
            registroE2 = BancoLoja.ds(strSql, False)
            ' An item code with no stock row gives an empty list, so that code adds nothing to the
            ' file and no error is raised.
            If registroE2.Tables(0).Rows.Count > 0 Then
                For Each drRegistro As DataRow In registroE2.Tables(0).Rows
                    registro = New E2
                    registro.Cnpj = ConverterString(RetornarValorCampo(drRegistro, "Cnpj"))
                    registro.Codigo = ConverterString(RetornarValorCampo(drRegistro, "Codigo"))
                    registro.Descricao = ConverterString(RetornarValorCampo(drRegistro, "Descricao"))
                    ' MensuracaoEstoque is stored as raw text and later written into a single
                    ' character.
                    registro.MensuracaoEstoque = ConverterString(RetornarValorCampo(drRegistro, "MensuracaoEstoque"))
                    ' CDec has no local guard. An empty or non-numeric QuantidadeEstoque throws
                    ' here, and the whole E2 block fails instead of writing 0.
                    registro.QuantidadeEstoque = CDec(ConverterString(RetornarValorCampo(drRegistro, "QuantidadeEstoque")))
                    ' Unidade is kept as text. The layout step strips separators and writes it in
                    ' six characters.
                    registro.Unidade = ConverterString(RetornarValorCampo(drRegistro, "Unidade"))
                    registro.GerarTextoFormatado()
                    lista.Add(registro)
                Next
            End If
        Catch ex As Exception
            ClasseFuncoesGerais.GravaLog("Tempo:" & Date.Now.ToString & ";ERRO", False, True)
            ComCLS.cErro.GravaLogErro(ex, Me, "", False)
            Throw New System.Exception("Erro ao gerar Registro E2!" & vbCrLf & ex.Message)
        End Try
        Return lista
    End Function
    ''' <summary>
    ''' This builds E3 lines for one ECF serial from both databases.
    ''' </summary>
    Private Function MontarE3(ByVal loja As Integer, ByVal numeroSerieECF As String) As List(Of E3)
        Dim strSql As String,
        BancoLoja As Banco,
        BancoLocal As Banco,
        lista As New List(Of E3),
        registro As E3 = Nothing,
        registroE3 As DataSet,
        registroE3Local As DataSet
        registroE3 = New DataSet
        registroE3Local = New DataSet
        strSql = String.Empty
        Try
            ' Both databases receive the same two-argument call, store and serial. No _Homologando
            ' variant exists for E3, so the ini key has no effect here.
            strSql = "EXEC [" & "REGISTRO_TIPO_E3" & "] " & loja & ", " & Texto.banco(numeroSerieECF, 0, False)
            BancoLoja = New Banco(Configuracoes.Config.ConexaoDados)
            registroE3 = BancoLoja.ds(strSql, False)
            If Configuracoes.Config.ConexaoDados <> Configuracoes.Config.ConexaoDadosLocal Then
                BancoLocal = New Banco(Configuracoes.Config.ConexaoDadosLocal)
                registroE3Local = BancoLocal.ds(strSql, False)
                ' After the merge, server rows come first, and the repeat test below keeps the
                ' server copy of each row.
                registroE3.Tables(0).Merge(registroE3Local.Tables(0))
            End If
            If registroE3.Tables(0).Rows.Count > 0 Then
                For Each drRegistro As DataRow In registroE3.Tables(0).Rows
                    ' The date and the time of DataHoraEstoque are compared as separate text, each
                    ' formatted in the current culture. Two readings that differ only below the
                    ' seconds shown by ToLongTimeString therefore count as one.
                    If Configuracoes.Config.ConexaoDados <> Configuracoes.Config.ConexaoDadosLocal And (Not lista.Any(Function(item) item.DataEstoque = ConverterDateTime(RetornarValorCampo(drRegistro, "DataHoraEstoque")).ToShortDateString() And item.HoraEstoque = ConverterDateTime(RetornarValorCampo(drRegistro, "DataHoraEstoque")).ToLongTimeString() And item.MarcaEcf = ConverterString(RetornarValorCampo(drRegistro, "MarcaEcf")) And item.MFAdicional = ConverterString(RetornarValorCampo(drRegistro, "MFAdicional")) And item.ModeloEcf = ConverterString(RetornarValorCampo(drRegistro, "ModeloEcf")) And item.NumeroFabricacao = ConverterString(RetornarValorCampo(drRegistro, "NumeroFabricacao")) And item.TipoEcf = ConverterString(RetornarValorCampo(drRegistro, "TipoEcf")))) Then
                        registro = New E3
                        ' Date and time are stored as culture-formatted text from one column. The
                        ' format step parses them back with the same culture.
                        registro.DataEstoque = ConverterDateTime(RetornarValorCampo(drRegistro, "DataHoraEstoque")).ToShortDateString()
                        ' The long time string keeps the seconds, and FormatRegistroE3 later
                        ' rewrites this text as six HHmmss digits.
                        registro.HoraEstoque = ConverterDateTime(RetornarValorCampo(drRegistro, "DataHoraEstoque")).ToLongTimeString()
                        registro.MarcaEcf = ConverterString(RetornarValorCampo(drRegistro, "MarcaEcf"))
                        registro.MFAdicional = ConverterString(RetornarValorCampo(drRegistro, "MFAdicional"))
                        registro.ModeloEcf = ConverterString(RetornarValorCampo(drRegistro, "ModeloEcf"))
                        registro.NumeroFabricacao = ConverterString(RetornarValorCampo(drRegistro, "NumeroFabricacao"))
                        registro.TipoEcf = ConverterString(RetornarValorCampo(drRegistro, "TipoEcf"))
                        registro.GerarTextoFormatado()
                        lista.Add(registro)
                    ElseIf Configuracoes.Config.ConexaoDados = Configuracoes.Config.ConexaoDadosLocal Then
                        registro = New E3
                        ' This is the same mapping as the branch above. Both branches and the
                        ' repeat test must read the same columns in the same way, or the two
                        ' connection modes give different E3 lines.
                        registro.DataEstoque = ConverterDateTime(RetornarValorCampo(drRegistro, "DataHoraEstoque")).ToShortDateString()
                        registro.HoraEstoque = ConverterDateTime(RetornarValorCampo(drRegistro, "DataHoraEstoque")).ToLongTimeString()
                        registro.MarcaEcf = ConverterString(RetornarValorCampo(drRegistro, "MarcaEcf"))
                        registro.MFAdicional = ConverterString(RetornarValorCampo(drRegistro, "MFAdicional"))
                        registro.ModeloEcf = ConverterString(RetornarValorCampo(drRegistro, "ModeloEcf"))
                        registro.NumeroFabricacao = ConverterString(RetornarValorCampo(drRegistro, "NumeroFabricacao"))
                        registro.TipoEcf = ConverterString(RetornarValorCampo(drRegistro, "TipoEcf"))
                        registro.GerarTextoFormatado()
                        lista.Add(registro)
                    End If
                Next
            End If
        Catch ex As Exception
            ClasseFuncoesGerais.GravaLog("Tempo:" & Date.Now.ToString & ";ERRO", False, True)
            ComCLS.cErro.GravaLogErro(ex, Me, "", False)
            Throw New System.Exception("Erro ao gerar Registro E3!" & vbCrLf & ex.Message)
        End Try
        Return lista
    End Function
    ''' <summary>
    ''' This builds S2 lines for one ECF and period. The formatter reads its fields directly, so no
    ''' text is prepared here.
    ''' </summary>
    Private Function MontarS2(ByVal loja As Integer, ByVal dataInicial As Date, ByVal dataFim As Date, ByVal numeroSerieECF As String) As List(Of S2)
        Dim strSql As String,
        BancoLoja As Banco,
        BancoLocal As Banco,
        lista As New List(Of S2),
        registro As S2 = Nothing,
        registroS2LojaServer As DataSet,
        registroS2LojaLocal As DataSet
        registroS2LojaServer = New DataSet
        registroS2LojaLocal = New DataSet
        strSql = String.Empty
        Try
            ' Store, start date, end date and serial are sent, with no _Homologando variant, so
            ' the ini key has no effect on S2.
            strSql = "EXEC [" & "REGISTRO_TIPO_S2" & "] " & loja & ", " & C_dateCampo(dataInicial) & ", " & C_dateCampo(dataFim) & ", " & Texto.banco(numeroSerieECF, 0, False)
            BancoLoja = New Banco(Configuracoes.Config.ConexaoDados)
            registroS2LojaServer = BancoLoja.ds(strSql, False)
            If Configuracoes.Config.ConexaoDados <> Configuracoes.Config.ConexaoDadosLocal Then
                BancoLocal = New Banco(Configuracoes.Config.ConexaoDadosLocal)
                registroS2LojaLocal = BancoLocal.ds(strSql, False)
                registroS2LojaServer.Tables(0).Merge(registroS2LojaLocal.Tables(0))
            End If
            If registroS2LojaServer.Tables(0).Rows.Count > 0 Then
                ' As in the other builders, server rows come first in the merged table, so the
                ' kept copy of a repeated row is the server one.
                For Each drRegistro As DataRow In registroS2LojaServer.Tables(0).Rows
                    ' S2 rows must match on every listed column, including the total, to be
                    ' treated as the same row from both databases.
                    If Configuracoes.Config.ConexaoDados <> Configuracoes.Config.ConexaoDadosLocal And (Not lista.Any(Function(item) item.Cnpj = ConverterString(RetornarValorCampo(drRegistro, "Cnpj")) And item.CooConferenciaMesa = ConverterString(RetornarValorCampo(drRegistro, "CooConferenciaMesa")) And item.CooCupomFiscal = ConverterString(RetornarValorCampo(drRegistro, "CooCupomFiscal")) And item.DataAbertura = ConverterDateTime(RetornarValorCampo(drRegistro, "DATA")).ToShortDateString() And item.HoraAbertura = ConverterDateTime(RetornarValorCampo(drRegistro, "HORA")).ToLongTimeString() And item.NumeroFabricacaoEcfCF = ConverterString(RetornarValorCampo(drRegistro, "NumeroFabricacaoEcfCF")) And item.NumeroFabricacaoEcfRG = ConverterString(RetornarValorCampo(drRegistro, "NumeroFabricacaoEcfRG")) And item.Situacao = ConverterString(RetornarValorCampo(drRegistro, "Situacao")) And item.ValorTotal = ConverterDecimal(RetornarValorCampo(drRegistro, "Valor Total")))) Then
                        registro = New S2
                        registro.Cnpj = ConverterString(RetornarValorCampo(drRegistro, "Cnpj"))
                        registro.CooConferenciaMesa = ConverterString(RetornarValorCampo(drRegistro, "CooConferenciaMesa"))
                        registro.CooCupomFiscal = ConverterString(RetornarValorCampo(drRegistro, "CooCupomFiscal"))
                        ' DATA and HORA come from separate columns. The date keeps only its short
                        ' date text and the time its long time text, and both are parsed again in
                        ' FormatRegistroS2.
                        registro.DataAbertura = ConverterDateTime(RetornarValorCampo(drRegistro, "DATA")).ToShortDateString()
                        registro.HoraAbertura = ConverterDateTime(RetornarValorCampo(drRegistro, "HORA")).ToLongTimeString()
                        registro.NumeroFabricacaoEcfCF = ConverterString(RetornarValorCampo(drRegistro, "NumeroFabricacaoEcfCF"))
                        registro.NumeroFabricacaoEcfRG = ConverterString(RetornarValorCampo(drRegistro, "NumeroFabricacaoEcfRG"))
                        registro.Situacao = ConverterString(RetornarValorCampo(drRegistro, "Situacao"))
                        ' The column name contains a space. If a procedure renames it, every S2
                        ' total becomes zero without an error, because the missing column yields
                        ' empty text and ConverterDecimal turns that into zero.
                        registro.ValorTotal = ConverterDecimal(RetornarValorCampo(drRegistro, "Valor Total"))
                        lista.Add(registro)
                    ElseIf Configuracoes.Config.ConexaoDados = Configuracoes.Config.ConexaoDadosLocal Then
                        registro = New S2
                        registro.Cnpj = ConverterString(RetornarValorCampo(drRegistro, "Cnpj"))
                        registro.CooConferenciaMesa = ConverterString(RetornarValorCampo(drRegistro, "CooConferenciaMesa"))
                        registro.CooCupomFiscal = ConverterString(RetornarValorCampo(drRegistro, "CooCupomFiscal"))
                        registro.DataAbertura = ConverterDateTime(RetornarValorCampo(drRegistro, "DATA")).ToShortDateString()
                        registro.HoraAbertura = ConverterDateTime(RetornarValorCampo(drRegistro, "HORA")).ToLongTimeString()
                        registro.NumeroFabricacaoEcfCF = ConverterString(RetornarValorCampo(drRegistro, "NumeroFabricacaoEcfCF"))
                        registro.NumeroFabricacaoEcfRG = ConverterString(RetornarValorCampo(drRegistro, "NumeroFabricacaoEcfRG"))
                        registro.Situacao = ConverterString(RetornarValorCampo(drRegistro, "Situacao"))
                        registro.ValorTotal = ConverterDecimal(RetornarValorCampo(drRegistro, "Valor Total"))
                        lista.Add(registro)
                    End If
                Next
            End If
        Catch ex As Exception
            ClasseFuncoesGerais.GravaLog("Tempo:" & Date.Now.ToString & ";ERRO", False, True)
            ComCLS.cErro.GravaLogErro(ex, Me, "", False)
            Throw New System.Exception("Erro ao gerar Registro S2!" & vbCrLf & ex.Message)
        End Try
        Return lista
    End Function
    ''' <summary>
    ''' This builds S3 lines for one ECF and period from both databases.
    ''' </summary>
    Private Function MontarS3(ByVal loja As Integer, ByVal dataInicial As Date, ByVal dataFim As Date, ByVal numeroSerieECF As String) As List(Of S3)
        Dim strSql As String,
        BancoLoja As Banco,
        BancoLocal As Banco,
        lista As New List(Of S3),
        registro As S3 = Nothing,
        registroS3LojaServer As DataSet,
        registroS3LojaLocal As DataSet
        registroS3LojaServer = New DataSet
        registroS3LojaLocal = New DataSet
        strSql = String.Empty
        Try
            ' Same four arguments as S2, and no _Homologando variant, so S3 lines depend only on
            ' store, period and serial.
            strSql = "EXEC [" & "REGISTRO_TIPO_S3" & "] " & loja & ", " & C_dateCampo(dataInicial) & ", " & C_dateCampo(dataFim) & ", " & Texto.banco(numeroSerieECF, 0, False)
            BancoLoja = New Banco(Configuracoes.Config.ConexaoDados)
            registroS3LojaServer = BancoLoja.ds(strSql, False)
            If Configuracoes.Config.ConexaoDados <> Configuracoes.Config.ConexaoDadosLocal Then
                BancoLocal = New Banco(Configuracoes.Config.ConexaoDadosLocal)
                registroS3LojaLocal = BancoLocal.ds(strSql, False)
                registroS3LojaServer.Tables(0).Merge(registroS3LojaLocal.Tables(0))
            End If
            If registroS3LojaServer.Tables(0).Rows.Count > 0 Then
                For Each drRegistro As DataRow In registroS3LojaServer.Tables(0).Rows
                    ' Server rows come first after the merge, so when a local row matches an
                    ' earlier server row on all compared fields, the server copy is the one
                    ' written.
                    If Configuracoes.Config.ConexaoDados <> Configuracoes.Config.ConexaoDadosLocal And (Not lista.Any(Function(item) item.Cnpj = ConverterString(RetornarValorCampo(drRegistro, "Cnpj")) And item.CodigoProduto = ConverterString(RetornarValorCampo(drRegistro, "CodigoProduto")) And item.Descricao = ConverterString(RetornarValorCampo(drRegistro, "Descricao")) And item.DataAbertura = ConverterString(RetornarValorCampo(drRegistro, "DataAbertura")) And item.HoraAbertura = ConverterString(RetornarValorCampo(drRegistro, "DataAbertura")) And item.Quantidade = ConverterString(RetornarValorCampo(drRegistro, "Quantidade")) And item.Unidade = ConverterString(RetornarValorCampo(drRegistro, "Unidade")) And item.ValorUnitario = ConverterDecimal(RetornarValorCampo(drRegistro, "ValorUnitario")))) Then
                        registro = New S3
                        registro.Cnpj = ConverterString(RetornarValorCampo(drRegistro, "Cnpj"))
                        registro.CodigoProduto = ConverterString(RetornarValorCampo(drRegistro, "CodigoProduto"))
                        registro.Descricao = ConverterString(RetornarValorCampo(drRegistro, "Descricao"))
                        ' DataAbertura is stored as raw column text, not normalised through
                        ' ConverterDateTime as in S2. FormatRegistroS3 must therefore be able to
                        ' parse whatever text the procedure returns, or the field becomes "0".
                        registro.DataAbertura = ConverterString(RetornarValorCampo(drRegistro, "DataAbertura"))
                        registro.HoraAbertura = ConverterString(RetornarValorCampo(drRegistro, "DataAbertura"))
                        ' As in E2, a Quantidade that CDec cannot read stops the whole S3 block
                        ' with an exception.
                        registro.Quantidade = CDec(ConverterString(RetornarValorCampo(drRegistro, "Quantidade")))
                        registro.Unidade = ConverterString(RetornarValorCampo(drRegistro, "Unidade"))
                        ' ValorUnitario goes through ConverterDecimal, so an empty price becomes
                        ' zero rather than stopping the block as an unreadable Quantidade does.
                        registro.ValorUnitario = ConverterDecimal(RetornarValorCampo(drRegistro, "ValorUnitario"))
                        registro.GerarTextoFormatado()
                        lista.Add(registro)
                    ElseIf Configuracoes.Config.ConexaoDados = Configuracoes.Config.ConexaoDadosLocal Then
                        registro = New S3
                        registro.Cnpj = ConverterString(RetornarValorCampo(drRegistro, "Cnpj"))
                        registro.CodigoProduto = ConverterString(RetornarValorCampo(drRegistro, "CodigoProduto"))
                        registro.Descricao = ConverterString(RetornarValorCampo(drRegistro, "Descricao"))
                        registro.DataAbertura = ConverterString(RetornarValorCampo(drRegistro, "DataAbertura"))
                        registro.HoraAbertura = ConverterString(RetornarValorCampo(drRegistro, "DataAbertura"))
                        registro.Quantidade = CDec(ConverterString(RetornarValorCampo(drRegistro, "Quantidade")))
                        registro.Unidade = ConverterString(RetornarValorCampo(drRegistro, "Unidade"))
                        registro.ValorUnitario = ConverterDecimal(RetornarValorCampo(drRegistro, "ValorUnitario"))
                        registro.GerarTextoFormatado()
                        lista.Add(registro)
                    End If
                Next
            End If
        Catch ex As Exception
            ClasseFuncoesGerais.GravaLog("Tempo:" & Date.Now.ToString & ";ERRO", False, True)
            ComCLS.cErro.GravaLogErro(ex, Me, "", False)
            Throw New System.Exception("Erro ao gerar Registro S3!" & vbCrLf & ex.Message)
        End Try
        Return lista
    End Function
    ''' <summary>
    ''' This builds R01 lines, mixing procedure columns with developer data from constants and
    ''' configuration.
    ''' </summary>
    Private Function MontarR01(ByVal loja As Integer, ByVal dataInicial As Date, ByVal dataFim As Date, ByVal numeroSerieECF As String) As List(Of R01)
        Dim strSql As String,
        BancoLoja As Banco,
        BancoLocal As Banco,
        lista As New List(Of R01),
        registro As R01 = New R01,
        registroR01LojaServer As DataSet,
        registroR01LojaLocal As DataSet
        registroR01LojaServer = New DataSet
        registroR01LojaLocal = New DataSet
        strSql = String.Empty
        Try
            ' When the key equals 1, R01 uses the _Homologando procedure. It still receives store,
            ' dates and serial, unlike the ECF list query, which switches to terminal and printer
            ' values.
            If Configuracoes.Config.LeDadoArquivoIni("Homologando", "PAF2.01", 0, "C:\Ms\Misterchefnet\Misterchefnet.ini") = 1 Then
                strSql = "EXEC [" & "REGISTRO_TIPO_R01" & "_Homologando] " & loja & ", " & C_dateCampo(dataInicial) & ", " & C_dateCampo(dataFim) & ", " & Texto.banco(numeroSerieECF, 0, False)
            Else
                strSql = "EXEC [" & "REGISTRO_TIPO_R01" & "] " & loja & ", " & C_dateCampo(dataInicial) & ", " & C_dateCampo(dataFim) & ", " & Texto.banco(numeroSerieECF, 0, False)
            End If

            BancoLoja = New Banco(Configuracoes.Config.ConexaoDados)
            ' The main database is read first in both modes, so its R01 rows lead the merged
            ' table.
            registroR01LojaServer = BancoLoja.ds(strSql, False)
            If Configuracoes.Config.ConexaoDados <> Configuracoes.Config.ConexaoDadosLocal Then
                BancoLocal = New Banco(Configuracoes.Config.ConexaoDadosLocal)
                registroR01LojaLocal = BancoLocal.ds(strSql, False)
                registroR01LojaServer.Tables(0).Merge(registroR01LojaLocal.Tables(0))
            End If
            If registroR01LojaServer.Tables(0).Rows.Count > 0 Then
                For Each drRegistro As DataRow In registroR01LojaServer.Tables(0).Rows
                    ' Developer identity and configuration values are the same for every row, so
                    ' only the database columns can tell two R01 rows apart.
                    If Configuracoes.Config.ConexaoDados <> Configuracoes.Config.ConexaoDadosLocal And (Not lista.Any(Function(item) item.DataFinal = ConverterDateTime(RetornarValorCampo(drRegistro, "DataFinal")).ToShortDateString() And item.DataInicial = ConverterDateTime(RetornarValorCampo(drRegistro, "DataInicial")).ToShortDateString() And item.DataInstalacaoSB = ConverterDateTime(RetornarValorCampo(drRegistro, "DataHorarioInstalacaoSB")).ToShortDateString() And item.HorarioInstalacaoSB = ConverterDateTime(RetornarValorCampo(drRegistro, "DataHorarioInstalacaoSB")).ToString("HHmmss") And item.InscricaoEstadualUsuario = ConverterString(RetornarValorCampo(drRegistro, "InscricaoEstadualUsuario")) And item.MarcaEcf = ConverterString(RetornarValorCampo(drRegistro, "MarcaEcf")) And item.MFAdicional = ConverterString(RetornarValorCampo(drRegistro, "MFAdicional")) And item.ModeloEcf = ConverterString(RetornarValorCampo(drRegistro, "ModeloEcf")) And item.NumeroFabricacao = ConverterString(RetornarValorCampo(drRegistro, "NumeroFabricacao")) And item.VersaoSB = ConverterString(RetornarValorCampo(drRegistro, "VersaoSB")) And item.NumeroSequencialEcf = ConverterInt(RetornarValorCampo(drRegistro, "NumeroSequencialEcf")) And item.CnpjDesenvolvedora = "12.345.678.0001-90" And item.TipoEcf = ConverterString(RetornarValorCampo(drRegistro, "TipoEcf")) And item.CnpjUsuario = ConverterString(RetornarValorCampo(drRegistro, "CnpjUsuario")) And item.CodigoMD5PafEcf = Configuracoes.Config.paf_md5 And item.DenominacaoEmpresaDesenvolvedora = Configuracoes.Config.paf_empresa And item.InscricaoEstadualDesenvolvedora = "ISENTO" And item.InscricaoMunicipalDesenvolvedora = "1234567-0" And item.NomePafEcf = Configuracoes.Config.paf_nome And item.VersaoERPafEcf = ConverterString(RetornarValorCampo(drRegistro, "VersaoERPafEcf")) And item.VersaoPafEcf = Configuracoes.Config.paf_versao)) Then
                        ' A fresh object replaces the one created at declaration, so each list
                        ' entry is independent.
                        registro = New R01
                        registro.DataFinal = ConverterDateTime(RetornarValorCampo(drRegistro, "DataFinal")).ToShortDateString()
                        registro.DataInicial = ConverterDateTime(RetornarValorCampo(drRegistro, "DataInicial")).ToShortDateString()
                        registro.DataInstalacaoSB = ConverterDateTime(RetornarValorCampo(drRegistro, "DataHorarioInstalacaoSB")).ToShortDateString()
                        ' Date and time of installation come from one column. The date keeps its
                        ' short date text and is parsed again later, while the time is fixed now.
                        ' For 14:05:09 the stored text is "140509".
                        registro.HorarioInstalacaoSB = ConverterDateTime(RetornarValorCampo(drRegistro, "DataHorarioInstalacaoSB")).ToString("HHmmss")
                        registro.InscricaoEstadualUsuario = ConverterString(RetornarValorCampo(drRegistro, "InscricaoEstadualUsuario"))
                        registro.MarcaEcf = ConverterString(RetornarValorCampo(drRegistro, "MarcaEcf"))
                        registro.MFAdicional = ConverterString(RetornarValorCampo(drRegistro, "MFAdicional"))
                        registro.ModeloEcf = ConverterString(RetornarValorCampo(drRegistro, "ModeloEcf"))
                        registro.NumeroFabricacao = ConverterString(RetornarValorCampo(drRegistro, "NumeroFabricacao"))
                        registro.VersaoSB = ConverterString(RetornarValorCampo(drRegistro, "VersaoSB"))
                        ' An empty or non-integer sequence number becomes 0 through ConverterInt,
                        ' and FormatRegistroR01 writes it as "000".
                        registro.NumeroSequencialEcf = ConverterInt(RetornarValorCampo(drRegistro, "NumeroSequencialEcf"))
                        ' These developer identity fields are fixed here or read from
                        ' configuration, never from the procedure. Both branches must set the same
                        ' values or the comparison above stops matching.
                        registro.CnpjDesenvolvedora = "12.345.678.0001-90"
                        registro.TipoEcf = ConverterString(RetornarValorCampo(drRegistro, "TipoEcf"))
                        registro.CnpjUsuario = ConverterString(RetornarValorCampo(drRegistro, "CnpjUsuario"))
                        ' The MD5 code, company name, program name and version are read from
                        ' configuration. Every R01 line written under the same configuration
                        ' carries the same values in these fields.
                        registro.CodigoMD5PafEcf = Configuracoes.Config.paf_md5
                        registro.DenominacaoEmpresaDesenvolvedora = Configuracoes.Config.paf_empresa
                        registro.InscricaoEstadualDesenvolvedora = "ISENTO"
                        registro.InscricaoMunicipalDesenvolvedora = "1234567-0"
                        registro.NomePafEcf = Configuracoes.Config.paf_nome
                        ' VersaoERPafEcf comes from the procedure. FormatRegistroR01 removes its
                        ' dots and writes four characters, so a value of "1.02" is written as
                        ' "102" plus one fill space.
                        registro.VersaoERPafEcf = ConverterString(RetornarValorCampo(drRegistro, "VersaoERPafEcf"))
                        registro.VersaoPafEcf = Configuracoes.Config.paf_versao
                        lista.Add(registro)
                    ElseIf Configuracoes.Config.ConexaoDados = Configuracoes.Config.ConexaoDadosLocal Then
                        registro = New R01
                        registro.DataFinal = ConverterDateTime(RetornarValorCampo(drRegistro, "DataFinal")).ToShortDateString()
                        registro.DataInicial = ConverterDateTime(RetornarValorCampo(drRegistro, "DataInicial")).ToShortDateString()
                        registro.DataInstalacaoSB = ConverterDateTime(RetornarValorCampo(drRegistro, "DataHorarioInstalacaoSB")).ToShortDateString()
                        registro.HorarioInstalacaoSB = ConverterDateTime(RetornarValorCampo(drRegistro, "DataHorarioInstalacaoSB")).ToString("HHmmss")
                        registro.InscricaoEstadualUsuario = ConverterString(RetornarValorCampo(drRegistro, "InscricaoEstadualUsuario"))
                        registro.MarcaEcf = ConverterString(RetornarValorCampo(drRegistro, "MarcaEcf"))
                        registro.MFAdicional = ConverterString(RetornarValorCampo(drRegistro, "MFAdicional"))
                        registro.ModeloEcf = ConverterString(RetornarValorCampo(drRegistro, "ModeloEcf"))
                        registro.NumeroFabricacao = ConverterString(RetornarValorCampo(drRegistro, "NumeroFabricacao"))
                        registro.VersaoSB = ConverterString(RetornarValorCampo(drRegistro, "VersaoSB"))
                        registro.NumeroSequencialEcf = ConverterInt(RetornarValorCampo(drRegistro, "NumeroSequencialEcf"))
                        registro.CnpjDesenvolvedora = "12.345.678.0001-90"
                        registro.TipoEcf = ConverterString(RetornarValorCampo(drRegistro, "TipoEcf"))
                        registro.CnpjUsuario = ConverterString(RetornarValorCampo(drRegistro, "CnpjUsuario"))
                        registro.CodigoMD5PafEcf = Configuracoes.Config.paf_md5
                        registro.DenominacaoEmpresaDesenvolvedora = Configuracoes.Config.paf_empresa
                        registro.InscricaoEstadualDesenvolvedora = "ISENTO"
                        registro.InscricaoMunicipalDesenvolvedora = "1234567-0"
                        registro.NomePafEcf = Configuracoes.Config.paf_nome
                        registro.VersaoERPafEcf = ConverterString(RetornarValorCampo(drRegistro, "VersaoERPafEcf"))
                        registro.VersaoPafEcf = Configuracoes.Config.paf_versao
                        lista.Add(registro)
                    End If
                Next
            End If
        Catch ex As Exception
            ClasseFuncoesGerais.GravaLog("Tempo:" & Date.Now.ToString & ";ERRO", False, True)
            ComCLS.cErro.GravaLogErro(ex, Me, "", False)
            Throw New System.Exception("Erro ao gerar Registro R01!" & vbCrLf & ex.Message)
        End Try
        Return lista
    End Function
    ''' <summary>
    ''' This builds R02 lines for one ECF and period, with counters and emission date and time taken
    ''' from the procedure.
    ''' </summary>
    Private Function MontarR02(ByVal loja As Integer, ByVal dataInicial As Date, ByVal dataFim As Date, ByVal numeroSerieECF As String) As List(Of R02)
        Dim strSql As String,
        BancoLoja As Banco,
        BancoLocal As Banco,
        lista As New List(Of R02),
        registro As R02 = New R02,
        registroR02LojaServer As DataSet,
        registroR02LojaLocal As DataSet
        registroR02LojaServer = New DataSet
        registroR02LojaLocal = New DataSet
        strSql = String.Empty
        Try
            ' R02 has no _Homologando variant. When the ini key switches R01 and R04 to their
            ' variants, R02 still uses the normal procedure.
            strSql = "EXEC [" & "REGISTRO_TIPO_R02" & "] " & loja & ", " & C_dateCampo(dataInicial) & ", " & C_dateCampo(dataFim) & ", " & Texto.banco(numeroSerieECF, 0, False)
            BancoLoja = New Banco(Configuracoes.Config.ConexaoDados)
            registroR02LojaServer = BancoLoja.ds(strSql, False)
            If Configuracoes.Config.ConexaoDados <> Configuracoes.Config.ConexaoDadosLocal Then
                BancoLocal = New Banco(Configuracoes.Config.ConexaoDadosLocal)
                registroR02LojaLocal = BancoLocal.ds(strSql, False)
                registroR02LojaServer.Tables(0).Merge(registroR02LojaLocal.Tables(0))
            End If
            ' An empty result leaves the R02 block empty, and R03 lines follow R01 directly.
            If registroR02LojaServer.Tables(0).Rows.Count > 0 Then
                For Each drRegistro As DataRow In registroR02LojaServer.Tables(0).Rows

                    ' Emission date and time are compared as formatted text. Rows that differ only
                    ' below one second count as the same row.
                    If Configuracoes.Config.ConexaoDados <> Configuracoes.Config.ConexaoDadosLocal And (Not lista.Any(Function(item) item.Coo = ConverterInt(RetornarValorCampo(drRegistro, "Coo").ToString()) And item.Cro = ConverterInt(RetornarValorCampo(drRegistro, "Cro").ToString()) And item.Crz = ConverterInt(RetornarValorCampo(drRegistro, "Crz").ToString()) And item.DataEmissao = ConverterDateTime(RetornarValorCampo(drRegistro, "DataHoraEmissao")).ToShortDateString() And item.HoraEmissao = ConverterDateTime(RetornarValorCampo(drRegistro, "DataHoraEmissao")).ToString("HHmmss") And item.DataMovimento = ConverterString(RetornarValorCampo(drRegistro, "DataMovimento")) And item.MFAdicional = ConverterString(RetornarValorCampo(drRegistro, "MFAdicional")) And item.ModeloEcf = ConverterString(RetornarValorCampo(drRegistro, "ModeloEcf")) And item.NumeroFabricacao = ConverterString(RetornarValorCampo(drRegistro, "NumeroFabricacao")) And item.NumeroUsuario = ConverterString(RetornarValorCampo(drRegistro, "NumeroUsuario")) And item.ParametroEcfParaIncidenciaDescontoISSQN = ConverterString(RetornarValorCampo(drRegistro, "ParametroEcfParaIncidenciaDescontoISSQN")) And item.VendaBrutaDiaria = ConverterDecimal(RetornarValorCampo(drRegistro, "VendaBrutaDiaria").ToString()))) Then
                        registro = New R02
                        ' Coo, Cro and Crz pass through ConverterInt, so an empty counter becomes
                        ' 0 and is written as six zeros.
                        registro.Coo = ConverterInt(RetornarValorCampo(drRegistro, "Coo").ToString())
                        registro.Cro = ConverterInt(RetornarValorCampo(drRegistro, "Cro").ToString())
                        registro.Crz = ConverterInt(RetornarValorCampo(drRegistro, "Crz").ToString())
                        registro.DataEmissao = ConverterDateTime(RetornarValorCampo(drRegistro, "DataHoraEmissao")).ToShortDateString()
                        ' The emission time is fixed as HHmmss here, so only the date part is
                        ' parsed again when the line is laid out.
                        registro.HoraEmissao = ConverterDateTime(RetornarValorCampo(drRegistro, "DataHoraEmissao")).ToString("HHmmss")

                        ' DataMovimento is compared and stored as raw text. The same date written
                        ' in different formats in the two databases therefore does not match, and
                        ' both rows are kept.
                        registro.DataMovimento = ConverterString(RetornarValorCampo(drRegistro, "DataMovimento"))
                        registro.MFAdicional = ConverterString(RetornarValorCampo(drRegistro, "MFAdicional"))
                        registro.ModeloEcf = ConverterString(RetornarValorCampo(drRegistro, "ModeloEcf"))
                        registro.NumeroFabricacao = ConverterString(RetornarValorCampo(drRegistro, "NumeroFabricacao"))
                        registro.NumeroUsuario = ConverterString(RetornarValorCampo(drRegistro, "NumeroUsuario"))
                        registro.ParametroEcfParaIncidenciaDescontoISSQN = ConverterString(RetornarValorCampo(drRegistro, "ParametroEcfParaIncidenciaDescontoISSQN"))
                        ' VendaBrutaDiaria goes through ConverterDecimal, so an empty daily total
                        ' becomes zero and is written as fourteen zeros.
                        registro.VendaBrutaDiaria = ConverterDecimal(RetornarValorCampo(drRegistro, "VendaBrutaDiaria").ToString())
                        registro.GerarTextoFormatado()
                        lista.Add(registro)
                    ElseIf Configuracoes.Config.ConexaoDados = Configuracoes.Config.ConexaoDadosLocal Then
                        ' With a single database, R02 rows are added one for one with no
                        ' comparison.
                        registro = New R02
                        registro.Coo = ConverterInt(RetornarValorCampo(drRegistro, "Coo").ToString())
                        registro.Cro = ConverterInt(RetornarValorCampo(drRegistro, "Cro").ToString())
                        registro.Crz = ConverterInt(RetornarValorCampo(drRegistro, "Crz").ToString())
                        registro.DataEmissao = ConverterDateTime(RetornarValorCampo(drRegistro, "DataHoraEmissao")).ToShortDateString()
                        registro.HoraEmissao = ConverterDateTime(RetornarValorCampo(drRegistro, "DataHoraEmissao")).ToString("HHmmss")

                        registro.DataMovimento = ConverterString(RetornarValorCampo(drRegistro, "DataMovimento"))
                        registro.MFAdicional = ConverterString(RetornarValorCampo(drRegistro, "MFAdicional"))
                        registro.ModeloEcf = ConverterString(RetornarValorCampo(drRegistro, "ModeloEcf"))
                        registro.NumeroFabricacao = ConverterString(RetornarValorCampo(drRegistro, "NumeroFabricacao"))
                        registro.NumeroUsuario = ConverterString(RetornarValorCampo(drRegistro, "NumeroUsuario"))
                        registro.ParametroEcfParaIncidenciaDescontoISSQN = ConverterString(RetornarValorCampo(drRegistro, "ParametroEcfParaIncidenciaDescontoISSQN"))
                        registro.VendaBrutaDiaria = ConverterDecimal(RetornarValorCampo(drRegistro, "VendaBrutaDiaria").ToString())
                        registro.GerarTextoFormatado()
                        lista.Add(registro)
                    End If
                Next
            End If
        Catch ex As Exception
            ClasseFuncoesGerais.GravaLog("Tempo:" & Date.Now.ToString & ";ERRO", False, True)
            ComCLS.cErro.GravaLogErro(ex, Me, "", False)
            Throw New System.Exception("Erro ao gerar Registro R02!" & vbCrLf & ex.Message)
        End Try
        Return lista
    End Function
    ''' <summary>
    ''' This builds R03 lines, one per partial totalizer row returned for the ECF.
    ''' </summary>
    Private Function MontarR03(ByVal loja As Integer, ByVal dataInicial As Date, ByVal dataFim As Date, ByVal numeroSerieECF As String) As List(Of R03)
        Dim strSql As String,
        BancoLoja As Banco,
        BancoLocal As Banco,
        lista As New List(Of R03),
        registro As R03 = New R03,
        registroR03LojaServer As DataSet,
        registroR03LojaLocal As DataSet
        registroR03LojaServer = New DataSet
        registroR03LojaLocal = New DataSet
        strSql = String.Empty
        Try
            ' R03 keeps a single procedure name whatever the ini key says, and it is filtered by
            ' store, period and serial.
            strSql = "EXEC [" & "REGISTRO_TIPO_R03" & "] " & loja & ", " & C_dateCampo(dataInicial) & ", " & C_dateCampo(dataFim) & ", " & Texto.banco(numeroSerieECF, 0, False)
            BancoLoja = New Banco(Configuracoes.Config.ConexaoDados)
            registroR03LojaServer = BancoLoja.ds(strSql, False)
            If Configuracoes.Config.ConexaoDados <> Configuracoes.Config.ConexaoDadosLocal Then
                BancoLocal = New Banco(Configuracoes.Config.ConexaoDadosLocal)
                registroR03LojaLocal = BancoLocal.ds(strSql, False)
                registroR03LojaServer.Tables(0).Merge(registroR03LojaLocal.Tables(0))
            End If
            If registroR03LojaServer.Tables(0).Rows.Count > 0 Then
                For Each drRegistro As DataRow In registroR03LojaServer.Tables(0).Rows
                    ' Crz and the totalizer code appear together with ValorAcumulado in the test.
                    ' The same totalizer with different amounts in the two databases therefore
                    ' yields two lines.
                    If Configuracoes.Config.ConexaoDados <> Configuracoes.Config.ConexaoDadosLocal And (Not lista.Any(Function(item) item.Crz = ConverterInt(RetornarValorCampo(drRegistro, "Crz").ToString()) And item.MFAdicional = ConverterString(RetornarValorCampo(drRegistro, "MFAdicional")) And item.ModeloEcf = ConverterString(RetornarValorCampo(drRegistro, "ModeloEcf")) And item.NumeroFabricacao = ConverterString(RetornarValorCampo(drRegistro, "NumeroFabricacao")) And item.NumeroUsuario = ConverterString(RetornarValorCampo(drRegistro, "NumeroUsuario")) And item.TotalizadorParcial = ConverterString(RetornarValorCampo(drRegistro, "TotalizadorParcial")) And item.ValorAcumulado = ConverterDecimal(RetornarValorCampo(drRegistro, "ValorAcumulado").ToString()))) Then

                        registro = New R03
                        registro.Crz = ConverterInt(RetornarValorCampo(drRegistro, "Crz").ToString())
                        registro.MFAdicional = ConverterString(RetornarValorCampo(drRegistro, "MFAdicional"))
                        registro.ModeloEcf = ConverterString(RetornarValorCampo(drRegistro, "ModeloEcf"))
                        registro.NumeroFabricacao = ConverterString(RetornarValorCampo(drRegistro, "NumeroFabricacao"))
                        registro.NumeroUsuario = ConverterString(RetornarValorCampo(drRegistro, "NumeroUsuario"))
                        registro.TotalizadorParcial = ConverterString(RetornarValorCampo(drRegistro, "TotalizadorParcial"))
                        registro.ValorAcumulado = ConverterDecimal(RetornarValorCampo(drRegistro, "ValorAcumulado").ToString())
                        ' No GerarTextoFormatado call is made for R03, because FormatRegistroR03
                        ' reads the properties directly.
                        lista.Add(registro)
                    ElseIf Configuracoes.Config.ConexaoDados = Configuracoes.Config.ConexaoDadosLocal Then
                        registro = New R03
                        registro.Crz = ConverterInt(RetornarValorCampo(drRegistro, "Crz").ToString())
                        registro.MFAdicional = ConverterString(RetornarValorCampo(drRegistro, "MFAdicional"))
                        registro.ModeloEcf = ConverterString(RetornarValorCampo(drRegistro, "ModeloEcf"))
                        registro.NumeroFabricacao = ConverterString(RetornarValorCampo(drRegistro, "NumeroFabricacao"))
                        registro.NumeroUsuario = ConverterString(RetornarValorCampo(drRegistro, "NumeroUsuario"))
                        registro.TotalizadorParcial = ConverterString(RetornarValorCampo(drRegistro, "TotalizadorParcial"))
                        registro.ValorAcumulado = ConverterDecimal(RetornarValorCampo(drRegistro, "ValorAcumulado").ToString())
                        lista.Add(registro)
                    End If
                Next
            End If
        Catch ex As Exception
            ClasseFuncoesGerais.GravaLog("Tempo:" & Date.Now.ToString & ";ERRO", False, True)
            ComCLS.cErro.GravaLogErro(ex, Me, "", False)
            Throw New System.Exception("Erro ao gerar Registro R03!" & vbCrLf & ex.Message)
        End Try
        Return lista
    End Function
    ''' <summary>
    ''' This builds R04 lines. Duplicate detection compares all eighteen columns.
    ''' </summary>
    Private Function MontarR04(ByVal loja As Integer, ByVal dataInicial As Date, ByVal dataFim As Date, ByVal numeroSerieECF As String) As List(Of R04)
        Dim strSql As String,
        BancoLoja As Banco,
        BancoLocal As Banco,
        lista As New List(Of R04),
        registro As R04 = New R04,
        registroR04LojaServer As DataSet,
        registroR04LojaLocal As DataSet
        registroR04LojaServer = New DataSet
        registroR04LojaLocal = New DataSet
        strSql = String.Empty
        Try
            ' R04 switches to its _Homologando procedure when the ini key equals 1, with the same
            ' four arguments in both cases.
            If Configuracoes.Config.LeDadoArquivoIni("Homologando", "PAF2.01", 0, "C:\Ms\Misterchefnet\Misterchefnet.ini") = 1 Then
                strSql = "EXEC [" & "REGISTRO_TIPO_R04" & "_Homologando] " & loja & ", " & C_dateCampo(dataInicial) & ", " & C_dateCampo(dataFim) & ", " & Texto.banco(numeroSerieECF, 0, False)
            Else
                strSql = "EXEC [" & "REGISTRO_TIPO_R04" & "] " & loja & ", " & C_dateCampo(dataInicial) & ", " & C_dateCampo(dataFim) & ", " & Texto.banco(numeroSerieECF, 0, False)
            End If
            BancoLoja = New Banco(Configuracoes.Config.ConexaoDados)
            registroR04LojaServer = BancoLoja.ds(strSql, False)
            If Configuracoes.Config.ConexaoDados <> Configuracoes.Config.ConexaoDadosLocal Then
                BancoLocal = New Banco(Configuracoes.Config.ConexaoDadosLocal)
                registroR04LojaLocal = BancoLocal.ds(strSql, False)
                registroR04LojaServer.Tables(0).Merge(registroR04LojaLocal.Tables(0))
            End If
            If registroR04LojaServer.Tables(0).Rows.Count > 0 Then
                For Each drRegistro As DataRow In registroR04LojaServer.Tables(0).Rows
                    ' Because every column is compared, a receipt whose buyer name or any amount
                    ' differs between the two databases appears twice in the file.
                    If Configuracoes.Config.ConexaoDados <> Configuracoes.Config.ConexaoDadosLocal And (Not lista.Any(Function(item) item.AcrescimoSobreSubtotal = ConverterDecimal(RetornarValorCampo(drRegistro, "AcrescimoSobreSubtotal").ToString()) And item.CancelamentoAcrescimoSubtotal = ConverterDecimal(RetornarValorCampo(drRegistro, "CancelamentoAcrescimoSubtotal").ToString()) And item.Ccf = ConverterInt(RetornarValorCampo(drRegistro, "Ccf").ToString()) And item.Coo = ConverterInt(RetornarValorCampo(drRegistro, "Coo").ToString()) And item.CpfCnpjAdquirente = ConverterString(RetornarValorCampo(drRegistro, "CpfCnpjAdquirente")) And item.DataInicioEmissao = ConverterString(RetornarValorCampo(drRegistro, "DataInicioEmissao")) And item.DescontoSobreSubtotal = ConverterDecimal(RetornarValorCampo(drRegistro, "DescontoSobreSubtotal").ToString()) And item.IndicadorCancelamento = ConverterString(RetornarValorCampo(drRegistro, "IndicadorCancelamento")) And item.IndicadorTipoAcrescimoSobreSubtotal = ConverterString(RetornarValorCampo(drRegistro, "IndicadorTipoAcrescimoSobreSubtotal")) And item.IndicadorTipoDescontoSobreSubtotal = ConverterString(RetornarValorCampo(drRegistro, "IndicadorTipoDescontoSobreSubtotal")) And item.MFAdicional = ConverterString(RetornarValorCampo(drRegistro, "MFAdicional")) And item.ModeloEcf = ConverterString(RetornarValorCampo(drRegistro, "ModeloEcf")) And item.NomeAdquirente = ConverterString(RetornarValorCampo(drRegistro, "NomeAdquirente")) And item.NumeroFabricacao = ConverterString(RetornarValorCampo(drRegistro, "NumeroFabricacao")) And item.NumeroUsuario = ConverterString(RetornarValorCampo(drRegistro, "NumeroUsuario")) And item.OrdemAplicacaoDescontoAcrescimo = ConverterString(RetornarValorCampo(drRegistro, "OrdemAplicacaoDescontoAcrescimo")) And item.SubtotalDocumento = ConverterDecimal(RetornarValorCampo(drRegistro, "SubtotalDocumento").ToString()) And item.ValorTotalLiquido = ConverterDecimal(RetornarValorCampo(drRegistro, "ValorTotalLiquido").ToString()))) Then
                        registro = New R04
                        registro.AcrescimoSobreSubtotal = ConverterDecimal(RetornarValorCampo(drRegistro, "AcrescimoSobreSubtotal").ToString())
                        registro.CancelamentoAcrescimoSubtotal = ConverterDecimal(RetornarValorCampo(drRegistro, "CancelamentoAcrescimoSubtotal").ToString())
                        ' Ccf and Coo go through ConverterInt, so unreadable counters become 0 and
                        ' are written as six zeros each.
                        registro.Ccf = ConverterInt(RetornarValorCampo(drRegistro, "Ccf").ToString())
                        registro.Coo = ConverterInt(RetornarValorCampo(drRegistro, "Coo").ToString())
                        registro.CpfCnpjAdquirente = ConverterString(RetornarValorCampo(drRegistro, "CpfCnpjAdquirente"))
                        ' DataInicioEmissao is compared and stored as raw text, so it matches
                        ' across databases only when both return identical text.
                        registro.DataInicioEmissao = ConverterString(RetornarValorCampo(drRegistro, "DataInicioEmissao"))
                        registro.DescontoSobreSubtotal = ConverterDecimal(RetornarValorCampo(drRegistro, "DescontoSobreSubtotal").ToString())
                        registro.IndicadorCancelamento = ConverterString(RetornarValorCampo(drRegistro, "IndicadorCancelamento"))
                        registro.IndicadorTipoAcrescimoSobreSubtotal = ConverterString(RetornarValorCampo(drRegistro, "IndicadorTipoAcrescimoSobreSubtotal"))
                        registro.IndicadorTipoDescontoSobreSubtotal = ConverterString(RetornarValorCampo(drRegistro, "IndicadorTipoDescontoSobreSubtotal"))
                        registro.MFAdicional = ConverterString(RetornarValorCampo(drRegistro, "MFAdicional"))
                        registro.ModeloEcf = ConverterString(RetornarValorCampo(drRegistro, "ModeloEcf"))
                        registro.NomeAdquirente = ConverterString(RetornarValorCampo(drRegistro, "NomeAdquirente"))
                        registro.NumeroFabricacao = ConverterString(RetornarValorCampo(drRegistro, "NumeroFabricacao"))
                        registro.NumeroUsuario = ConverterString(RetornarValorCampo(drRegistro, "NumeroUsuario"))
                        registro.OrdemAplicacaoDescontoAcrescimo = ConverterString(RetornarValorCampo(drRegistro, "OrdemAplicacaoDescontoAcrescimo"))
                        ' SubtotalDocumento and the other amounts become zero when empty, through
                        ' ConverterDecimal.
                        registro.SubtotalDocumento = ConverterDecimal(RetornarValorCampo(drRegistro, "SubtotalDocumento").ToString())
                        registro.ValorTotalLiquido = ConverterDecimal(RetornarValorCampo(drRegistro, "ValorTotalLiquido").ToString())
                        registro.GerarTextoFormatado()
                        lista.Add(registro)
                    ElseIf Configuracoes.Config.ConexaoDados = Configuracoes.Config.ConexaoDadosLocal Then
                        registro = New R04
                        registro.AcrescimoSobreSubtotal = ConverterDecimal(RetornarValorCampo(drRegistro, "AcrescimoSobreSubtotal").ToString())
                        registro.CancelamentoAcrescimoSubtotal = ConverterDecimal(RetornarValorCampo(drRegistro, "CancelamentoAcrescimoSubtotal").ToString())
                        registro.Ccf = ConverterInt(RetornarValorCampo(drRegistro, "Ccf").ToString())
                        registro.Coo = ConverterInt(RetornarValorCampo(drRegistro, "Coo").ToString())
                        registro.CpfCnpjAdquirente = ConverterString(RetornarValorCampo(drRegistro, "CpfCnpjAdquirente"))
                        registro.DataInicioEmissao = ConverterString(RetornarValorCampo(drRegistro, "DataInicioEmissao"))
                        registro.DescontoSobreSubtotal = ConverterDecimal(RetornarValorCampo(drRegistro, "DescontoSobreSubtotal").ToString())
                        registro.IndicadorCancelamento = ConverterString(RetornarValorCampo(drRegistro, "IndicadorCancelamento"))
                        registro.IndicadorTipoAcrescimoSobreSubtotal = ConverterString(RetornarValorCampo(drRegistro, "IndicadorTipoAcrescimoSobreSubtotal"))
                        registro.IndicadorTipoDescontoSobreSubtotal = ConverterString(RetornarValorCampo(drRegistro, "IndicadorTipoDescontoSobreSubtotal"))
                        registro.MFAdicional = ConverterString(RetornarValorCampo(drRegistro, "MFAdicional"))
                        registro.ModeloEcf = ConverterString(RetornarValorCampo(drRegistro, "ModeloEcf"))
                        registro.NomeAdquirente = ConverterString(RetornarValorCampo(drRegistro, "NomeAdquirente"))
                        registro.NumeroFabricacao = ConverterString(RetornarValorCampo(drRegistro, "NumeroFabricacao"))
                        registro.NumeroUsuario = ConverterString(RetornarValorCampo(drRegistro, "NumeroUsuario"))
                        registro.OrdemAplicacaoDescontoAcrescimo = ConverterString(RetornarValorCampo(drRegistro, "OrdemAplicacaoDescontoAcrescimo"))
                        registro.SubtotalDocumento = ConverterDecimal(RetornarValorCampo(drRegistro, "SubtotalDocumento").ToString())
                        registro.ValorTotalLiquido = ConverterDecimal(RetornarValorCampo(drRegistro, "ValorTotalLiquido").ToString())
                        registro.GerarTextoFormatado()
                        lista.Add(registro)
                    End If
                Next
            End If
        Catch ex As Exception
            ClasseFuncoesGerais.GravaLog("Tempo:" & Date.Now.ToString & ";ERRO", False, True)
            ComCLS.cErro.GravaLogErro(ex, Me, "", False)
            Throw New System.Exception("Erro ao gerar Registro R04!" & vbCrLf & ex.Message)
        End Try
        Return lista
    End Function
    ''' <summary>
    ''' This builds R05 item lines. Duplicate detection compares every column, including the item
    ''' number.
    ''' </summary>
    Private Function MontarR05(ByVal loja As Integer, ByVal dataInicial As Date, ByVal dataFim As Date, ByVal numeroSerieECF As String) As List(Of R05)
        Dim strSql As String,
        BancoLoja As Banco,
        BancoLocal As Banco,
        lista As New List(Of R05),
        registro As R05 = New R05,
        registroR05LojaServer As DataSet,
        registroR05LojaLocal As DataSet
        registroR05LojaServer = New DataSet
        registroR05LojaLocal = New DataSet
        strSql = String.Empty
        Try
            ' R05 also has a _Homologando variant selected by the same ini key as R01, R04, R06
            ' and R07.
            If Configuracoes.Config.LeDadoArquivoIni("Homologando", "PAF2.01", 0, "C:\Ms\Misterchefnet\Misterchefnet.ini") = 1 Then
                strSql = "EXEC [" & "REGISTRO_TIPO_R05" & "_Homologando] " & loja & ", " & C_dateCampo(dataInicial) & ", " & C_dateCampo(dataFim) & ", " & Texto.banco(numeroSerieECF, 0, False)
            Else
                strSql = "EXEC [" & "REGISTRO_TIPO_R05" & "] " & loja & ", " & C_dateCampo(dataInicial) & ", " & C_dateCampo(dataFim) & ", " & Texto.banco(numeroSerieECF, 0, False)
            End If
            BancoLoja = New Banco(Configuracoes.Config.ConexaoDados)
            registroR05LojaServer = BancoLoja.ds(strSql, False)
            If Configuracoes.Config.ConexaoDados <> Configuracoes.Config.ConexaoDadosLocal Then
                BancoLocal = New Banco(Configuracoes.Config.ConexaoDadosLocal)
                registroR05LojaLocal = BancoLocal.ds(strSql, False)
                registroR05LojaServer.Tables(0).Merge(registroR05LojaLocal.Tables(0))
            End If
            If registroR05LojaServer.Tables(0).Rows.Count > 0 Then
                For Each drRegistro As DataRow In registroR05LojaServer.Tables(0).Rows
                    ' Including NumeroItem means two identical items on the same receipt, with
                    ' different item numbers, stay as separate lines.
                    If Configuracoes.Config.ConexaoDados <> Configuracoes.Config.ConexaoDadosLocal And (Not lista.Any(Function(item) item.AcrescimoSobreItem = ConverterDecimal(RetornarValorCampo(drRegistro, "AcrescimoSobreItem").ToString()) And item.CancelamentoAcrescimoItem = ConverterDecimal(RetornarValorCampo(drRegistro, "CancelamentoAcrescimoItem").ToString()) And item.CasasDecimaisDaQuantidade = ConverterInt(RetornarValorCampo(drRegistro, "CasasDecimaisDaQuantidade").ToString()) And item.CasasDecimaisDoValorUnitario = ConverterInt(RetornarValorCampo(drRegistro, "CasasDecimaisDoValorUnitario").ToString()) And item.Ccf = ConverterInt(RetornarValorCampo(drRegistro, "Ccf").ToString()) And item.CodigoProduto = ConverterString(RetornarValorCampo(drRegistro, "CodigoProduto")) And item.Coo = ConverterInt(RetornarValorCampo(drRegistro, "Coo").ToString()) And item.DescontoSobreItem = ConverterDecimal(RetornarValorCampo(drRegistro, "DescontoSobreItem").ToString()) And item.Descricao = ConverterString(RetornarValorCampo(drRegistro, "Descricao")) And item.Iat = ConverterString(RetornarValorCampo(drRegistro, "Iat")) And item.IndicadorCancelamento = ConverterString(RetornarValorCampo(drRegistro, "IndicadorCancelamento")) And item.Ippt = ConverterString(RetornarValorCampo(drRegistro, "Ippt")) And item.MFAdicional = ConverterString(RetornarValorCampo(drRegistro, "MFAdicional")) And item.ModeloEcf = ConverterString(RetornarValorCampo(drRegistro, "ModeloEcf")) And item.NumeroFabricacao = ConverterString(RetornarValorCampo(drRegistro, "NumeroFabricacao")) And item.NumeroItem = ConverterInt(RetornarValorCampo(drRegistro, "NumeroItem").ToString()) And item.NumeroUsuario = ConverterString(RetornarValorCampo(drRegistro, "NumeroUsuario")) And item.Quantidade = ConverterDecimal(RetornarValorCampo(drRegistro, "Quantidade").ToString()) And item.QuantidadeCancelada = ConverterDecimal(RetornarValorCampo(drRegistro, "QuantidadeCancelada").ToString()) And item.TotalizadorParcial = ConverterString(RetornarValorCampo(drRegistro, "TotalizadorParcial")) And item.Unidade = ConverterString(RetornarValorCampo(drRegistro, "Unidade")) And item.ValorCancelado = ConverterDecimal(RetornarValorCampo(drRegistro, "ValorCancelado").ToString()) And item.ValorTotalLiquido = ConverterDecimal(RetornarValorCampo(drRegistro, "ValorTotalLiquido").ToString()) And item.ValorUnitario = ConverterDecimal(RetornarValorCampo(drRegistro, "ValorUnitario").ToString()))) Then
                        registro = New R05
                        registro.AcrescimoSobreItem = ConverterDecimal(RetornarValorCampo(drRegistro, "AcrescimoSobreItem").ToString())
                        registro.CancelamentoAcrescimoItem = ConverterDecimal(RetornarValorCampo(drRegistro, "CancelamentoAcrescimoItem").ToString())
                        ' The two decimal-place counts pass through ConverterInt and are written
                        ' later as single digits.
                        registro.CasasDecimaisDaQuantidade = ConverterInt(RetornarValorCampo(drRegistro, "CasasDecimaisDaQuantidade").ToString())
                        registro.CasasDecimaisDoValorUnitario = ConverterInt(RetornarValorCampo(drRegistro, "CasasDecimaisDoValorUnitario").ToString())
                        registro.Ccf = ConverterInt(RetornarValorCampo(drRegistro, "Ccf").ToString())
                        registro.CodigoProduto = ConverterString(RetornarValorCampo(drRegistro, "CodigoProduto"))
                        registro.Coo = ConverterInt(RetornarValorCampo(drRegistro, "Coo").ToString())
                        registro.DescontoSobreItem = ConverterDecimal(RetornarValorCampo(drRegistro, "DescontoSobreItem").ToString())
                        registro.Descricao = ConverterString(RetornarValorCampo(drRegistro, "Descricao"))
                        registro.Iat = ConverterString(RetornarValorCampo(drRegistro, "Iat"))
                        registro.IndicadorCancelamento = ConverterString(RetornarValorCampo(drRegistro, "IndicadorCancelamento"))
                        registro.Ippt = ConverterString(RetornarValorCampo(drRegistro, "Ippt"))
                        registro.MFAdicional = ConverterString(RetornarValorCampo(drRegistro, "MFAdicional"))
                        registro.ModeloEcf = ConverterString(RetornarValorCampo(drRegistro, "ModeloEcf"))
                        registro.NumeroFabricacao = ConverterString(RetornarValorCampo(drRegistro, "NumeroFabricacao"))
                        registro.NumeroItem = ConverterInt(RetornarValorCampo(drRegistro, "NumeroItem").ToString())
                        registro.NumeroUsuario = ConverterString(RetornarValorCampo(drRegistro, "NumeroUsuario"))
                        ' Here Quantidade uses ConverterDecimal, so an unreadable quantity becomes
                        ' zero instead of stopping the block as it does in S3 and E2.
                        registro.Quantidade = ConverterDecimal(RetornarValorCampo(drRegistro, "Quantidade").ToString())
                        registro.QuantidadeCancelada = ConverterDecimal(RetornarValorCampo(drRegistro, "QuantidadeCancelada").ToString())
                        registro.TotalizadorParcial = ConverterString(RetornarValorCampo(drRegistro, "TotalizadorParcial"))
                        registro.Unidade = ConverterString(RetornarValorCampo(drRegistro, "Unidade"))
                        registro.ValorCancelado = ConverterDecimal(RetornarValorCampo(drRegistro, "ValorCancelado").ToString())
                        registro.ValorTotalLiquido = ConverterDecimal(RetornarValorCampo(drRegistro, "ValorTotalLiquido").ToString())
                        registro.ValorUnitario = ConverterDecimal(RetornarValorCampo(drRegistro, "ValorUnitario").ToString())
                        registro.GerarTextoFormatado()
                        lista.Add(registro)
                    ElseIf Configuracoes.Config.ConexaoDados = Configuracoes.Config.ConexaoDadosLocal Then
                        registro = New R05
                        registro.AcrescimoSobreItem = ConverterDecimal(RetornarValorCampo(drRegistro, "AcrescimoSobreItem").ToString())
                        registro.CancelamentoAcrescimoItem = ConverterDecimal(RetornarValorCampo(drRegistro, "CancelamentoAcrescimoItem").ToString())
                        registro.CasasDecimaisDaQuantidade = ConverterInt(RetornarValorCampo(drRegistro, "CasasDecimaisDaQuantidade").ToString())
                        registro.CasasDecimaisDoValorUnitario = ConverterInt(RetornarValorCampo(drRegistro, "CasasDecimaisDoValorUnitario").ToString())
                        registro.Ccf = ConverterInt(RetornarValorCampo(drRegistro, "Ccf").ToString())
                        registro.CodigoProduto = ConverterString(RetornarValorCampo(drRegistro, "CodigoProduto"))
                        registro.Coo = ConverterInt(RetornarValorCampo(drRegistro, "Coo").ToString())
                        registro.DescontoSobreItem = ConverterDecimal(RetornarValorCampo(drRegistro, "DescontoSobreItem").ToString())
                        registro.Descricao = ConverterString(RetornarValorCampo(drRegistro, "Descricao"))
                        registro.Iat = ConverterString(RetornarValorCampo(drRegistro, "Iat"))
                        registro.IndicadorCancelamento = ConverterString(RetornarValorCampo(drRegistro, "IndicadorCancelamento"))
                        registro.Ippt = ConverterString(RetornarValorCampo(drRegistro, "Ippt"))
                        registro.MFAdicional = ConverterString(RetornarValorCampo(drRegistro, "MFAdicional"))
                        registro.ModeloEcf = ConverterString(RetornarValorCampo(drRegistro, "ModeloEcf"))
                        registro.NumeroFabricacao = ConverterString(RetornarValorCampo(drRegistro, "NumeroFabricacao"))
                        registro.NumeroItem = ConverterInt(RetornarValorCampo(drRegistro, "NumeroItem").ToString())
                        registro.NumeroUsuario = ConverterString(RetornarValorCampo(drRegistro, "NumeroUsuario"))
                        registro.Quantidade = ConverterDecimal(RetornarValorCampo(drRegistro, "Quantidade").ToString())
                        registro.QuantidadeCancelada = ConverterDecimal(RetornarValorCampo(drRegistro, "QuantidadeCancelada").ToString())
                        registro.TotalizadorParcial = ConverterString(RetornarValorCampo(drRegistro, "TotalizadorParcial"))
                        registro.Unidade = ConverterString(RetornarValorCampo(drRegistro, "Unidade"))
                        registro.ValorCancelado = ConverterDecimal(RetornarValorCampo(drRegistro, "ValorCancelado").ToString())
                        registro.ValorTotalLiquido = ConverterDecimal(RetornarValorCampo(drRegistro, "ValorTotalLiquido").ToString())
                        registro.ValorUnitario = ConverterDecimal(RetornarValorCampo(drRegistro, "ValorUnitario").ToString())
                        registro.GerarTextoFormatado()
                        lista.Add(registro)
                    End If
                Next
            End If
        Catch ex As Exception
            ClasseFuncoesGerais.GravaLog("Tempo:" & Date.Now.ToString & ";ERRO", False, True)
            ComCLS.cErro.GravaLogErro(ex, Me, "", False)
            Throw New System.Exception("Erro ao gerar Registro R05!" & vbCrLf & ex.Message)
        End Try
        Return lista
    End Function
    ''' <summary>
    ''' This builds R06 lines, with the final emission time stored as HHmmss text.
    ''' </summary>
    Private Function MontarR06(ByVal loja As Integer, ByVal dataInicial As Date, ByVal dataFim As Date, ByVal numeroSerieECF As String) As List(Of R06)
        Dim strSql As String,
        BancoLoja As Banco,
        BancoLocal As Banco,
        lista As New List(Of R06),
        registro As R06 = Nothing,
        registroR06LojaServer As DataSet,
        registroR06LojaLocal As DataSet
        registroR06LojaServer = New DataSet
        registroR06LojaLocal = New DataSet

        strSql = String.Empty
        Try
            ' R06 follows the same ini switch as R05, choosing between the normal and _Homologando
            ' procedure.
            If Configuracoes.Config.LeDadoArquivoIni("Homologando", "PAF2.01", 0, "C:\Ms\Misterchefnet\Misterchefnet.ini") = 1 Then
                strSql = "EXEC [" & "REGISTRO_TIPO_R06" & "_Homologando] " & loja & ", " & C_dateCampo(dataInicial) & ", " & C_dateCampo(dataFim) & ", " & Texto.banco(numeroSerieECF, 0, False)
            Else
                strSql = "EXEC [" & "REGISTRO_TIPO_R06" & "] " & loja & ", " & C_dateCampo(dataInicial) & ", " & C_dateCampo(dataFim) & ", " & Texto.banco(numeroSerieECF, 0, False)
            End If
            BancoLoja = New Banco(Configuracoes.Config.ConexaoDados)
            registroR06LojaServer = BancoLoja.ds(strSql, False)
            If Configuracoes.Config.ConexaoDados <> Configuracoes.Config.ConexaoDadosLocal Then
                BancoLocal = New Banco(Configuracoes.Config.ConexaoDadosLocal)
                registroR06LojaLocal = BancoLocal.ds(strSql, False)
                registroR06LojaServer.Tables(0).Merge(registroR06LojaLocal.Tables(0))
            End If
            If registroR06LojaServer.Tables(0).Rows.Count > 0 Then
                For Each drRegistro As DataRow In registroR06LojaServer.Tables(0).Rows
                    ' The final emission date and time are compared as separate formatted text, so
                    ' rows that differ only below one second are treated as the same row.
                    If Configuracoes.Config.ConexaoDados <> Configuracoes.Config.ConexaoDadosLocal And (Not lista.Any(Function(item) item.Cdc = ConverterInt(RetornarValorCampo(drRegistro, "Cdc").ToString()) And item.Coo = ConverterInt(RetornarValorCampo(drRegistro, "Coo").ToString()) And item.DataFinalEmissao = ConverterDateTime(RetornarValorCampo(drRegistro, "DataHoraFinalEmissao")).ToShortDateString() And item.HoraFinalEmisao = ConverterDateTime(RetornarValorCampo(drRegistro, "DataHoraFinalEmissao")).ToString("HHmmss") And item.Denominacao = ConverterString(RetornarValorCampo(drRegistro, "Denominacao")) And item.Gnf = ConverterInt(RetornarValorCampo(drRegistro, "Gnf").ToString()) And item.Grg = ConverterInt(RetornarValorCampo(drRegistro, "Grg").ToString()) And item.MFAdicional = ConverterString(RetornarValorCampo(drRegistro, "MFAdicional")) And item.ModeloEcf = ConverterString(RetornarValorCampo(drRegistro, "ModeloEcf")) And item.NumeroFabricacao = ConverterString(RetornarValorCampo(drRegistro, "NumeroFabricacao")) And item.NumeroUsuario = ConverterString(RetornarValorCampo(drRegistro, "NumeroUsuario")))) Then

                        registro = New R06
                        registro.Cdc = ConverterInt(RetornarValorCampo(drRegistro, "Cdc").ToString())
                        registro.Coo = ConverterInt(RetornarValorCampo(drRegistro, "Coo").ToString())
                        registro.DataFinalEmissao = ConverterDateTime(RetornarValorCampo(drRegistro, "DataHoraFinalEmissao")).ToShortDateString()
                        ' As in R02, the time is fixed to HHmmss here, so FormatRegistroR06 only
                        ' strips separators from it.
                        registro.HoraFinalEmisao = ConverterDateTime(RetornarValorCampo(drRegistro, "DataHoraFinalEmissao")).ToString("HHmmss")
                        registro.Denominacao = ConverterString(RetornarValorCampo(drRegistro, "Denominacao"))
                        ' Gnf and Grg become 0 when empty or not integers, and are written as six
                        ' zeros each.
                        registro.Gnf = ConverterInt(RetornarValorCampo(drRegistro, "Gnf").ToString())
                        registro.Grg = ConverterInt(RetornarValorCampo(drRegistro, "Grg").ToString())
                        registro.MFAdicional = ConverterString(RetornarValorCampo(drRegistro, "MFAdicional"))
                        registro.ModeloEcf = ConverterString(RetornarValorCampo(drRegistro, "ModeloEcf"))
                        registro.NumeroFabricacao = ConverterString(RetornarValorCampo(drRegistro, "NumeroFabricacao"))
                        registro.NumeroUsuario = ConverterString(RetornarValorCampo(drRegistro, "NumeroUsuario"))
                        lista.Add(registro)
                    ElseIf Configuracoes.Config.ConexaoDados = Configuracoes.Config.ConexaoDadosLocal Then
                        registro = New R06
                        registro.Cdc = ConverterInt(RetornarValorCampo(drRegistro, "Cdc").ToString())
                        registro.Coo = ConverterInt(RetornarValorCampo(drRegistro, "Coo").ToString())
                        registro.DataFinalEmissao = ConverterDateTime(RetornarValorCampo(drRegistro, "DataHoraFinalEmissao")).ToShortDateString()
                        registro.HoraFinalEmisao = ConverterDateTime(RetornarValorCampo(drRegistro, "DataHoraFinalEmissao")).ToString("HHmmss")
                        registro.Denominacao = ConverterString(RetornarValorCampo(drRegistro, "Denominacao"))
                        registro.Gnf = ConverterInt(RetornarValorCampo(drRegistro, "Gnf").ToString())
                        registro.Grg = ConverterInt(RetornarValorCampo(drRegistro, "Grg").ToString())
                        registro.MFAdicional = ConverterString(RetornarValorCampo(drRegistro, "MFAdicional"))
                        registro.ModeloEcf = ConverterString(RetornarValorCampo(drRegistro, "ModeloEcf"))
                        registro.NumeroFabricacao = ConverterString(RetornarValorCampo(drRegistro, "NumeroFabricacao"))
                        registro.NumeroUsuario = ConverterString(RetornarValorCampo(drRegistro, "NumeroUsuario"))
                        lista.Add(registro)
                    End If
                Next
            End If
        Catch ex As Exception
            ClasseFuncoesGerais.GravaLog("Tempo:" & Date.Now.ToString & ";ERRO", False, True)
            ComCLS.cErro.GravaLogErro(ex, Me, "", False)
            Throw New System.Exception("Erro ao gerar Registro R06!" & vbCrLf & ex.Message)
        End Try
        Return lista
    End Function
    ''' <summary>
    ''' This builds R07 payment lines for one ECF and period.
    ''' </summary>
    Private Function MontarR07(ByVal loja As Integer, ByVal dataInicial As Date, ByVal dataFim As Date, ByVal numeroSerieECF As String) As List(Of R07)
        Dim strSql As String,
        BancoLoja As Banco,
        BancoLocal As Banco,
        lista As New List(Of R07),
        registro As R07 = Nothing,
        registroR07LojaServer As DataSet,
        registroR07LojaLocal As DataSet
        registroR07LojaServer = New DataSet
        registroR07LojaLocal = New DataSet
        strSql = String.Empty
        Try
            ' R07 uses the same ini switch as R04 to R06, and both procedures receive store,
            ' period and serial.
            If Configuracoes.Config.LeDadoArquivoIni("Homologando", "PAF2.01", 0, "C:\Ms\Misterchefnet\Misterchefnet.ini") = 1 Then
                strSql = "EXEC [" & "REGISTRO_TIPO_R07" & "_Homologando] " & loja & ", " & C_dateCampo(dataInicial) & ", " & C_dateCampo(dataFim) & ", " & Texto.banco(numeroSerieECF, 0, False)
            Else
                strSql = "EXEC [" & "REGISTRO_TIPO_R07" & "] " & loja & ", " & C_dateCampo(dataInicial) & ", " & C_dateCampo(dataFim) & ", " & Texto.banco(numeroSerieECF, 0, False)
            End If
            BancoLoja = New Banco(Configuracoes.Config.ConexaoDados)
            registroR07LojaServer = BancoLoja.ds(strSql, False)
            If Configuracoes.Config.ConexaoDados <> Configuracoes.Config.ConexaoDadosLocal Then
                BancoLocal = New Banco(Configuracoes.Config.ConexaoDadosLocal)
                registroR07LojaLocal = BancoLocal.ds(strSql, False)
                registroR07LojaServer.Tables(0).Merge(registroR07LojaLocal.Tables(0))
            End If
            If registroR07LojaServer.Tables(0).Rows.Count > 0 Then
                For Each drRegistro As DataRow In registroR07LojaServer.Tables(0).Rows
                    ' Both ValorPago and ValorEstornado take part in the test. A payment with a
                    ' different reversal amount in each database therefore gives two lines.
                    If Configuracoes.Config.ConexaoDados <> Configuracoes.Config.ConexaoDadosLocal And (Not lista.Any(Function(item) item.Ccf = ConverterInt(RetornarValorCampo(drRegistro, "Ccf").ToString()) And item.Coo = ConverterInt(RetornarValorCampo(drRegistro, "Coo").ToString()) And item.Gnf = ConverterInt(RetornarValorCampo(drRegistro, "Gnf").ToString()) And item.IndicadorEstorno = ConverterString(RetornarValorCampo(drRegistro, "IndicadorEstorno")) And item.MeioPagamento = ConverterString(RetornarValorCampo(drRegistro, "MeioPagamento")) And item.MFAdicional = ConverterString(RetornarValorCampo(drRegistro, "MFAdicional")) And item.ModeloEcf = ConverterString(RetornarValorCampo(drRegistro, "ModeloEcf")) And item.NumeroFabricacao = ConverterString(RetornarValorCampo(drRegistro, "NumeroFabricacao")) And item.NumeroUsuario = ConverterString(RetornarValorCampo(drRegistro, "NumeroUsuario")) And item.ValorEstornado = ConverterDecimal(RetornarValorCampo(drRegistro, "ValorEstornado").ToString()) And item.ValorPago = ConverterDecimal(RetornarValorCampo(drRegistro, "ValorPago").ToString()))) Then
                        registro = New R07
                        registro.Ccf = ConverterInt(RetornarValorCampo(drRegistro, "Ccf").ToString())
                        registro.Coo = ConverterInt(RetornarValorCampo(drRegistro, "Coo").ToString())
                        registro.Gnf = ConverterInt(RetornarValorCampo(drRegistro, "Gnf").ToString())
                        registro.IndicadorEstorno = ConverterString(RetornarValorCampo(drRegistro, "IndicadorEstorno"))
                        registro.MeioPagamento = ConverterString(RetornarValorCampo(drRegistro, "MeioPagamento"))
                        registro.MFAdicional = ConverterString(RetornarValorCampo(drRegistro, "MFAdicional"))
                        registro.ModeloEcf = ConverterString(RetornarValorCampo(drRegistro, "ModeloEcf"))
                        registro.NumeroFabricacao = ConverterString(RetornarValorCampo(drRegistro, "NumeroFabricacao"))
                        registro.NumeroUsuario = ConverterString(RetornarValorCampo(drRegistro, "NumeroUsuario"))
                        registro.ValorEstornado = ConverterDecimal(RetornarValorCampo(drRegistro, "ValorEstornado").ToString())
                        ' Amounts go through ConverterDecimal, so empty payments become zero.
                        ' Those zero-value lines stay in the file.
                        registro.ValorPago = ConverterDecimal(RetornarValorCampo(drRegistro, "ValorPago").ToString())
                        lista.Add(registro)
                    ElseIf Configuracoes.Config.ConexaoDados = Configuracoes.Config.ConexaoDadosLocal Then
                        registro = New R07
                        registro.Ccf = ConverterInt(RetornarValorCampo(drRegistro, "Ccf").ToString())
                        registro.Coo = ConverterInt(RetornarValorCampo(drRegistro, "Coo").ToString())
                        registro.Gnf = ConverterInt(RetornarValorCampo(drRegistro, "Gnf").ToString())
                        registro.IndicadorEstorno = ConverterString(RetornarValorCampo(drRegistro, "IndicadorEstorno"))
                        registro.MeioPagamento = ConverterString(RetornarValorCampo(drRegistro, "MeioPagamento"))
                        registro.MFAdicional = ConverterString(RetornarValorCampo(drRegistro, "MFAdicional"))
                        registro.ModeloEcf = ConverterString(RetornarValorCampo(drRegistro, "ModeloEcf"))
                        registro.NumeroFabricacao = ConverterString(RetornarValorCampo(drRegistro, "NumeroFabricacao"))
                        registro.NumeroUsuario = ConverterString(RetornarValorCampo(drRegistro, "NumeroUsuario"))
                        registro.ValorEstornado = ConverterDecimal(RetornarValorCampo(drRegistro, "ValorEstornado").ToString())
                        registro.ValorPago = ConverterDecimal(RetornarValorCampo(drRegistro, "ValorPago").ToString())
                        lista.Add(registro)
                    End If
                Next
            End If
        Catch ex As Exception
            ClasseFuncoesGerais.GravaLog("Tempo:" & Date.Now.ToString & ";ERRO", False, True)
            ComCLS.cErro.GravaLogErro(ex, Me, "", False)
            Throw New System.Exception("Erro ao gerar Registro R07!" & vbCrLf & ex.Message)
        End Try
        Return lista
    End Function
#End Region

#Region "Funcoes Auxiliares"
    ''' <summary>
    ''' Records are appended in a fixed order, U1, A2, P2, E2, E3, S2, S3, then R01 to R07. Each
    ''' block is complete before the next starts, and reordering these calls changes the file
    ''' layout.
    ''' </summary>
    Public Function MontarArquivoPafEcf(ByVal loja As Integer, ByVal dataInicial As Date, ByVal dataFim As Date, ByVal ProdutosParcial As String, Optional ByVal numeroSerieECF As String = "") As String
        ' The whole loop is inside one Try. A failure for any ECF stops the run, and later entries
        ' get no file.
        Try
            Dim listaDadosECF As New List(Of DadosECFLoja)
            ' The optional serial is used only here. Each later builder receives ecf.NumeroSerie
            ' from the returned entry instead.
            listaDadosECF = RetornaListaECFsUtilizadas(loja, dataInicial, dataFim, numeroSerieECF)

            ' Every entry from the ECF list yields a separate complete file. The record builders
            ' below filter by serial and period only, so two entries with the same serial produce
            ' files with the same content under different names.
            For Each ecf As DadosECFLoja In listaDadosECF
                'cria o arquivo pafecf
                Dim strRegistro As New StringBuilder
                ' U1, P2 and E2 are queried by store only. Every file in a multi-ECF run repeats
                ' the same header, product and stock lines.
                strRegistro.Append(FormatRegistroU1(loja))
                ' A2 is filtered by the current entry's serial and by the period.
                strRegistro.Append(FormatRegistroA2(loja, dataInicial, dataFim, ecf.NumeroSerie))
                ' The period is passed along but not sent to REGISTRO_TIPO_P2, so the product list
                ' is the store's whole catalogue.
                strRegistro.Append(FormatRegistroP2(loja, dataInicial, dataFim))
                ' VB string comparison treats Nothing as equal to an empty string, so a Nothing
                ' argument takes the full-catalogue branch instead of reaching Split.
                If ProdutosParcial <> String.Empty Then
                    ' Each comma-separated code is queried on its own, and its E2 lines are
                    ' appended in list order. Spaces around codes are not trimmed. An empty entry,
                    ' as in "a,,b", reaches MontarE2 as "", which runs the query without a filter
                    ' and returns every product of the store.
                    For Each Produtos As String In ProdutosParcial.Split(","c)
                        strRegistro.Append(FormatRegistroE2(loja, Produtos))
                    Next
                Else
                    ' Without a product list, a single E2 call covers every product of the store.
                    strRegistro.Append(FormatRegistroE2(loja))
                End If
                ' E3 is keyed by serial, not by period, so its rows do not change with the dates
                ' chosen.
                strRegistro.Append(FormatRegistroE3(loja, ecf.NumeroSerie))
                ' S2 and S3 are filtered by serial and period, like A2.
                strRegistro.Append(FormatRegistroS2(loja, dataInicial, dataFim, ecf.NumeroSerie))
                strRegistro.Append(FormatRegistroS3(loja, dataInicial, dataFim, ecf.NumeroSerie))
                ' The R block starts here. R01 is written before the document records R02 to R07,
                ' each block in its own query.
                strRegistro.Append(FormatRegistroR01(loja, dataInicial, dataFim, ecf.NumeroSerie))
                strRegistro.Append(FormatRegistroR02(loja, dataInicial, dataFim, ecf.NumeroSerie))
                strRegistro.Append(FormatRegistroR03(loja, dataInicial, dataFim, ecf.NumeroSerie))
                strRegistro.Append(FormatRegistroR04(loja, dataInicial, dataFim, ecf.NumeroSerie))
                strRegistro.Append(FormatRegistroR05(loja, dataInicial, dataFim, ecf.NumeroSerie))
                strRegistro.Append(FormatRegistroR06(loja, dataInicial, dataFim, ecf.NumeroSerie))
                strRegistro.Append(FormatRegistroR07(loja, dataInicial, dataFim, ecf.NumeroSerie))
                ' Each pass overwrites the return value, so the caller receives the path of the
                ' last file written. With an empty ECF list the loop never runs and the result is
                ' Nothing.
                MontarArquivoPafEcf = GeraArquivoPafEcf(ecf, strRegistro)
            Next
        Catch ex As Exception
            ' The inner message already carries the record-type prefix from the Montar function
            ' that failed.
            ClasseFuncoesGerais.GravaLog("Tempo:" & Date.Now.ToString & ";ERRO", False, True)
            ComCLS.cErro.GravaLogErro(ex, Me, "", False)
            ' Messages nest. A failure in A2 reaches the caller as this text, a line break, "Erro
            ' ao gerar Registro A2!", another line break, then the original message. Files already
            ' written for earlier ECFs stay on disk.
            Throw New System.Exception("Erro ao gerar o arquivo do PAF ECF!" & vbCrLf & ex.Message)
        End Try
    End Function
    ''' <summary>
    ''' Each record is fixed-width and ends with CR LF. Changing any width shifts every later column
    ''' of that record type.
    ''' </summary>
    Private Function FormatRegistroU1(ByVal loja As Integer) As StringBuilder
        ' Each FormatRegistro function returns a new StringBuilder, which the caller appends into
        ' the file text.
        Dim strRegistro As New StringBuilder
        ' MontarU1 runs again for every ECF entry, so a multi-ECF export repeats the
        ' REGISTRO_TIPO_U1 query once per file.
        Dim lista As List(Of U1) = MontarU1(loja)

        For Each registro As U1 In lista
            ' U1 through S3 use a two-character type field, while the R records below use three.
            strRegistro.Append(FixaStringDireita(registro.TipoRegistro.ToString, 2, Chr(32)))
            ' The CNPJ is fixed with FixaStringEsquerda and the other three fields with
            ' FixaStringDireita, all with space fill. Only the CNPJ and the state registration
            ' have separators removed.
            strRegistro.Append(FixaStringEsquerda(RemoveCaracteresEspeciais(registro.Cnpj.ToString), 14, Chr(32)))
            strRegistro.Append(FixaStringDireita(RemoveCaracteresEspeciais(registro.InscricaoEstadual), 14, Chr(32)))
            ' InscricaoMunicipal keeps any dots or hyphens, and they count toward its 14
            ' characters.
            strRegistro.Append(FixaStringDireita(registro.InscricaoMunicipal, 14, Chr(32)))
            ' The company name is written without accent replacement, unlike descriptions in P2
            ' and E2. Accented letters reach the file as they are.
            strRegistro.Append(FixaStringDireita(registro.RazaoSocial, 50, Chr(32)))
            strRegistro.Append(Chr(13) + Chr(10))
        Next
        Return strRegistro
    End Function
    Private Function FormatRegistroA2(ByVal loja As Integer, ByVal dataInicial As Date, ByVal dataFim As Date, ByVal numeroSerieECF As String) As StringBuilder
        Dim strRegistro As New StringBuilder
        Dim lista As List(Of A2) = MontarA2(loja, dataInicial, dataFim, numeroSerieECF)
        For Each registro As A2 In lista
            ' When every value fits its width, each A2 line is 2+8+25+1+12, that is 48 characters,
            ' before CR LF.
            strRegistro.Append(FixaStringDireita(registro.TipoRegistro, 2, Chr(32)))
            ' A date that ConverterDateTimePadraoEmString cannot read becomes "0", filled with "0"
            ' to eight characters.
            strRegistro.Append(FixaStringEsquerda(RemoveCaracteresEspeciais(ConverterDateTimePadraoEmString(registro.Data, "yyyyMMdd")), 8, "0"))
            ' The padded payment name is cut to 25 characters, so a longer name cannot widen the
            ' record.
            strRegistro.Append(TruncarCampo(FixaStringDireita(RemoveCaracteresEspeciais(GetStringNoAccents(registro.MeioPagamento.ToString)), 25, Chr(32)), 25))
            ' The document type code occupies a single character, with separators removed first.
            strRegistro.Append(FixaStringDireita(RemoveCaracteresEspeciais(registro.CodigoTipoDocumento.ToString), 1, Chr(32)))
            ' Amounts are written as digits with implied cents. With a pt-BR comma separator,
            ' 1234.5 formats as "1234,50" (or "1234.50" with a dot separator), and both separators
            ' are stripped, giving "123450", padded to 12.
            strRegistro.Append(FixaStringEsquerda(RemoveCaracteresEspeciais(registro.Valor.ToString("0.00")), 12, "0"))
            strRegistro.Append(Chr(13) + Chr(10))
        Next
        Return strRegistro
    End Function
    Private Function FormatRegistroP2(ByVal loja As Integer, ByVal dataInicial As Date, ByVal dataFim As Date) As StringBuilder
        Dim strRegistro As New StringBuilder
        Dim lista As List(Of P2) = MontarP2(loja, dataInicial, dataFim)
        For Each registro As P2 In lista
            ' When every value fits its width, a P2 line is 2+14+14+50+6+1+1+1+4+12, that is 105
            ' characters, before CR LF.
            strRegistro.Append(FixaStringDireita(registro.TipoRegistro, 2, Chr(32)))
            strRegistro.Append(FixaStringEsquerda(RemoveCaracteresEspeciais(registro.Cnpj), 14, Chr(32)))
            strRegistro.Append(FixaStringDireita(RemoveCaracteresEspeciais(registro.Codigo), 14, Chr(32)))
            ' The description goes only through GetStringNoAccents. That already turns dots,
            ' commas, hyphens and line breaks into spaces, so a description cannot break the line.
            strRegistro.Append(FixaStringDireita(GetStringNoAccents(registro.Descricao), 50, Chr(32)))
            strRegistro.Append(FixaStringDireita(RemoveCaracteresEspeciais(registro.Unidade), 6, Chr(32)))
            strRegistro.Append(FixaStringDireita(RemoveCaracteresEspeciais(registro.Iat), 1, Chr(32)))
            strRegistro.Append(FixaStringDireita(RemoveCaracteresEspeciais(registro.Ippt), 1, Chr(32)))
            strRegistro.Append(FixaStringDireita(RemoveCaracteresEspeciais(registro.SituacaoTributaria), 1, Chr(32)))
            ' The tax rate uses two implied decimals in four positions. For example, 18 formats as
            ' "18,00" and is written as "1800".
            strRegistro.Append(FixaStringEsquerda(RemoveCaracteresEspeciais(registro.Aliquota.ToString("0.00")), 4, "0"))
            ' Unit price uses two implied decimals. For example, 7.5 formats as "7,50", becomes
            ' "750" and is filled to twelve with zeros.
            strRegistro.Append(FixaStringEsquerda(RemoveCaracteresEspeciais(registro.ValorUnitario.ToString("0.00")), 12, "0"))
            strRegistro.Append(Chr(13) + Chr(10))
        Next
        Return strRegistro
    End Function
    Private Function FormatRegistroE2(ByVal loja As Integer, Optional ByVal strItem As String = "") As StringBuilder
        Dim strRegistro As New StringBuilder
        Dim lista As List(Of E2) = MontarE2(loja, strItem)
        For Each registro As E2 In lista
            ' When every value fits its width, an E2 line is 2+14+14+50+6+1+9, that is 96
            ' characters, before CR LF.
            strRegistro.Append(FixaStringDireita(registro.TipoRegistro, 2, Chr(32)))
            strRegistro.Append(FixaStringEsquerda(RemoveCaracteresEspeciais(registro.Cnpj), 14, Chr(32)))
            strRegistro.Append(FixaStringDireita(RemoveCaracteresEspeciais(registro.Codigo), 14, Chr(32)))
            strRegistro.Append(FixaStringDireita(GetStringNoAccents(registro.Descricao), 50, Chr(32)))
            strRegistro.Append(FixaStringDireita(RemoveCaracteresEspeciais(registro.Unidade), 6, Chr(32)))
            ' MensuracaoEstoque is written raw in one character, without separator removal.
            strRegistro.Append(FixaStringDireita(registro.MensuracaoEstoque, 1, Chr(32)))
            ' Stock quantity keeps three implied decimals. For example, 2.5 formats as "2,500",
            ' becomes "2500" after stripping, and is padded to 9.
            strRegistro.Append(FixaStringEsquerda(RemoveCaracteresEspeciais(registro.QuantidadeEstoque.ToString("0.000")), 9, "0"))
            strRegistro.Append(Chr(13) + Chr(10))
        Next
        Return strRegistro
    End Function
    Private Function FormatRegistroE3(ByVal loja As Integer, ByVal numeroSerieECF As String) As StringBuilder
        Dim strRegistro As New StringBuilder
        Dim lista As List(Of E3) = MontarE3(loja, numeroSerieECF)
        For Each registro As E3 In lista
            ' When every value fits its width, an E3 line is 2+20+1+7+20+20+8+6, that is 84
            ' characters, before CR LF.
            strRegistro.Append(FixaStringDireita(registro.TipoRegistro, 2, Chr(32)))
            strRegistro.Append(FixaStringDireita(registro.NumeroFabricacao, 20, Chr(32)))
            strRegistro.Append(FixaStringDireita(registro.MFAdicional, 1, Chr(32)))
            strRegistro.Append(FixaStringDireita(registro.TipoEcf, 7, Chr(32)))
            ' Brand and model go through GetStringNoAccents, so punctuation in them becomes spaces
            ' before the 20-character field is filled.
            strRegistro.Append(FixaStringDireita(GetStringNoAccents(registro.MarcaEcf), 20, Chr(32)))
            strRegistro.Append(FixaStringDireita(GetStringNoAccents(registro.ModeloEcf), 20, Chr(32)))
            ' The date and time of E3 are written as separate 8- and 6-digit fields.
            strRegistro.Append(FixaStringDireita(RemoveCaracteresEspeciais(ConverterDateTimePadraoEmString(registro.DataEstoque, "yyyyMMdd")), 8, "0"))
            ' HoraEstoque holds only a time, so CDate sees a time-only value, and HHmmss writes
            ' only its hour, minute and second.
            strRegistro.Append(FixaStringDireita(RemoveCaracteresEspeciais(ConverterDateTimePadraoEmString(registro.HoraEstoque, "HHmmss")), 6, "0"))
            strRegistro.Append(Chr(13) + Chr(10))
        Next
        Return strRegistro
    End Function
    Private Function FormatRegistroS2(ByVal loja As Integer, ByVal dataInicial As Date, ByVal dataFim As Date, ByVal numeroSerieECF As String) As StringBuilder
        Dim strRegistro As New StringBuilder
        Dim lista As List(Of S2) = MontarS2(loja, dataInicial, dataFim, numeroSerieECF)
        For Each registro As S2 In lista
            ' When every value fits its width, an S2 line is 2+14+8+6+1+13+9+20+9+20, that is 102
            ' characters, before CR LF.
            strRegistro.Append(FixaStringDireita(registro.TipoRegistro, 2, Chr(32)))
            strRegistro.Append(FixaStringEsquerda(RemoveCaracteresEspeciais(registro.Cnpj), 14, Chr(32)))
            strRegistro.Append(FixaStringDireita(RemoveCaracteresEspeciais(ConverterDateTimePadraoEmString(registro.DataAbertura, "yyyyMMdd")), 8, "0"))
            strRegistro.Append(FixaStringDireita(RemoveCaracteresEspeciais(ConverterDateTimePadraoEmString(registro.HoraAbertura, "HHmmss")), 6, "0"))
            strRegistro.Append(FixaStringDireita(registro.Situacao, 1, Chr(32)))
            ' The total uses two implied decimals in 13 characters. For example, 25.9 formats as
            ' "25,90", becomes "2590" and is filled to "0000000002590".
            strRegistro.Append(FixaStringEsquerda(RemoveCaracteresEspeciais(registro.ValorTotal.ToString("0.00")), 13, "0"))
            ' The two COO fields are written as raw text with space fill, not zero fill, unlike
            ' the numeric counters of the R records.
            strRegistro.Append(FixaStringDireita(registro.CooConferenciaMesa, 9, Chr(32)))
            strRegistro.Append(FixaStringDireita(registro.NumeroFabricacaoEcfRG, 20, Chr(32)))
            strRegistro.Append(FixaStringDireita(registro.CooCupomFiscal, 9, Chr(32)))
            strRegistro.Append(FixaStringDireita(registro.NumeroFabricacaoEcfCF, 20, Chr(32)))
            strRegistro.Append(Chr(13) + Chr(10))
        Next
        Return strRegistro
    End Function
    Private Function FormatRegistroS3(ByVal loja As Integer, ByVal dataInicial As Date, ByVal dataFim As Date, ByVal numeroSerieECF As String) As StringBuilder
        Dim strRegistro As New StringBuilder
        Dim lista As List(Of S3) = MontarS3(loja, dataInicial, dataFim, numeroSerieECF)
        For Each registro As S3 In lista
            ' When every value fits its width, an S3 line is 2+14+8+6+14+100+7+3+8, that is 162
            ' characters, before CR LF.
            strRegistro.Append(FixaStringDireita(registro.TipoRegistro, 2, Chr(32)))
            strRegistro.Append(FixaStringEsquerda(RemoveCaracteresEspeciais(registro.Cnpj), 14, Chr(32)))
            strRegistro.Append(FixaStringDireita(RemoveCaracteresEspeciais(ConverterDateTimePadraoEmString(registro.DataAbertura, "yyyyMMdd")), 8, "0"))
            strRegistro.Append(FixaStringDireita(RemoveCaracteresEspeciais(ConverterDateTimePadraoEmString(registro.HoraAbertura, "HHmmss")), 6, "0"))
            ' The product code is fixed with FixaStringEsquerda and space fill, while the P2 and
            ' E2 code fields use FixaStringDireita.
            strRegistro.Append(FixaStringEsquerda(registro.CodigoProduto, 14, Chr(32)))
            strRegistro.Append(FixaStringDireita(GetStringNoAccents(registro.Descricao), 100, Chr(32)))
            ' Quantity uses three implied decimals in seven characters. For example, 1.5 formats
            ' as "1,500", becomes "1500" and is filled to "0001500".
            strRegistro.Append(FixaStringEsquerda(RemoveCaracteresEspeciais(registro.Quantidade.ToString("0.000")), 7, "0"))
            strRegistro.Append(FixaStringDireita(RemoveCaracteresEspeciais(registro.Unidade), 3, Chr(32)))
            strRegistro.Append(FixaStringEsquerda(RemoveCaracteresEspeciais(registro.ValorUnitario.ToString("0.00")), 8, "0"))
            strRegistro.Append(Chr(13) + Chr(10))
        Next
        Return strRegistro
    End Function
    Private Function FormatRegistroR01(ByVal loja As Integer, ByVal dataInicial As Date, ByVal dataFim As Date, ByVal numeroSerieECF As String) As StringBuilder
        Dim strRegistro As New StringBuilder
        Dim lista As List(Of R01) = MontarR01(loja, dataInicial, dataFim, numeroSerieECF)
        For Each registro As R01 In lista
            ' When every value fits its width, an R01 line is
            ' 3+20+1+7+20+20+10+8+6+3+70+40+40+10+32+8+8+4, that is 310 characters, before CR LF.
            strRegistro.Append(FixaStringDireita(registro.TipoRegistro, 3, Chr(32)))
            strRegistro.Append(FixaStringDireita(registro.NumeroFabricacao, 20, Chr(32)))
            strRegistro.Append(FixaStringDireita(registro.MFAdicional, 1, Chr(32)))
            strRegistro.Append(FixaStringDireita(registro.TipoEcf, 7, Chr(32)))
            strRegistro.Append(FixaStringDireita(GetStringNoAccents(registro.MarcaEcf), 20, Chr(32)))
            strRegistro.Append(FixaStringDireita(GetStringNoAccents(registro.ModeloEcf), 20, Chr(32)))
            strRegistro.Append(FixaStringDireita(registro.VersaoSB, 10, Chr(32)))
            strRegistro.Append(FixaStringDireita(RemoveCaracteresEspeciais(ConverterDateTimePadraoEmString(registro.DataInstalacaoSB, "yyyyMMdd")), 8, "0"))
            ' HorarioInstalacaoSB was already stored as HHmmss, so stripping leaves it unchanged.
            ' It is not reparsed as a date.
            strRegistro.Append(FixaStringDireita(RemoveCaracteresEspeciais(registro.HorarioInstalacaoSB), 6, "0"))
            ' The sequence number is filled to three digits with zeros. For example, 1 is written
            ' as "001".
            strRegistro.Append(FixaStringEsquerda(registro.NumeroSequencialEcf.ToString(), 3, "0"))
            ' Each registration field is padded and then cut to 14, so longer values lose their
            ' rightmost characters instead of shifting later fields.
            strRegistro.Append(TruncarCampo(FixaStringEsquerda(RemoveCaracteresEspeciais(registro.CnpjUsuario), 14, "0"), 14))
            strRegistro.Append(TruncarCampo(FixaStringDireita(RemoveCaracteresEspeciais(registro.InscricaoEstadualUsuario), 14, Chr(32)), 14))
            strRegistro.Append(TruncarCampo(FixaStringEsquerda(RemoveCaracteresEspeciais(registro.CnpjDesenvolvedora), 14, "0"), 14))
            strRegistro.Append(TruncarCampo(FixaStringDireita(RemoveCaracteresEspeciais(registro.InscricaoEstadualDesenvolvedora), 14, Chr(32)), 14))
            strRegistro.Append(TruncarCampo(FixaStringEsquerda(RemoveCaracteresEspeciais(registro.InscricaoMunicipalDesenvolvedora), 14, "0"), 14))
            ' The company and program names come straight from configuration, with no accent or
            ' separator removal, in 40 characters each.
            strRegistro.Append(FixaStringDireita(registro.DenominacaoEmpresaDesenvolvedora, 40, Chr(32)))
            strRegistro.Append(FixaStringDireita(registro.NomePafEcf, 40, Chr(32)))
            strRegistro.Append(FixaStringDireita(registro.VersaoPafEcf, 10, Chr(32)))
            ' The MD5 code is written as configured, in 32 characters.
            strRegistro.Append(FixaStringDireita(registro.CodigoMD5PafEcf, 32, Chr(32)))
            strRegistro.Append(FixaStringDireita(RemoveCaracteresEspeciais(ConverterDateTimePadraoEmString(registro.DataInicial, "yyyyMMdd")), 8, "0"))
            strRegistro.Append(FixaStringDireita(RemoveCaracteresEspeciais(ConverterDateTimePadraoEmString(registro.DataFinal, "yyyyMMdd")), 8, "0"))
            strRegistro.Append(FixaStringDireita(RemoveCaracteresEspeciais(registro.VersaoERPafEcf), 4, Chr(32)))
            strRegistro.Append(Chr(13) + Chr(10))
        Next
        Return strRegistro
    End Function
    Private Function FormatRegistroR02(ByVal loja As Integer, ByVal dataInicial As Date, ByVal dataFim As Date, ByVal numeroSerieECF As String) As StringBuilder
        Dim strRegistro As New StringBuilder
        Dim lista As List(Of R02) = MontarR02(loja, dataInicial, dataFim, numeroSerieECF)
        For Each registro As R02 In lista
            ' When every value fits its width, an R02 line is 3+20+1+20+2+6+6+6+8+8+6+14+1, that
            ' is 101 characters, before CR LF.
            strRegistro.Append(FixaStringDireita(registro.TipoRegistro, 3, Chr(32)))
            strRegistro.Append(FixaStringDireita(registro.NumeroFabricacao, 20, Chr(32)))
            strRegistro.Append(FixaStringDireita(registro.MFAdicional, 1, Chr(32)))
            strRegistro.Append(FixaStringDireita(registro.ModeloEcf, 20, Chr(32)))
            ' The user number is held in two positions.
            strRegistro.Append(FixaStringEsquerda(registro.NumeroUsuario, 2, "0"))
            ' Counters are written in the order Crz, Coo, Cro, each filled with zeros to six
            ' digits. For example, Crz 57 becomes "000057".
            strRegistro.Append(FixaStringEsquerda(registro.Crz.ToString(), 6, "0"))
            strRegistro.Append(FixaStringEsquerda(registro.Coo.ToString(), 6, "0"))
            strRegistro.Append(FixaStringEsquerda(registro.Cro.ToString(), 6, "0"))
            ' DataMovimento is kept as the raw database text. CDate must be able to read it in the
            ' current culture, or the field becomes "0".
            strRegistro.Append(FixaStringDireita(RemoveCaracteresEspeciais(ConverterDateTimePadraoEmString(registro.DataMovimento, "yyyyMMdd")), 8, "0"))
            strRegistro.Append(FixaStringDireita(RemoveCaracteresEspeciais(ConverterDateTimePadraoEmString(registro.DataEmissao, "yyyyMMdd")), 8, "0"))
            strRegistro.Append(FixaStringDireita(RemoveCaracteresEspeciais(registro.HoraEmissao), 6, "0"))
            ' The daily gross sale uses two implied decimals in 14 characters, the same scheme as
            ' the other amounts.
            strRegistro.Append(FixaStringEsquerda(RemoveCaracteresEspeciais(registro.VendaBrutaDiaria.ToString("0.00")), 14, "0"))
            strRegistro.Append(FixaStringDireita(registro.ParametroEcfParaIncidenciaDescontoISSQN, 1, Chr(32)))
            strRegistro.Append(Chr(13) + Chr(10))
        Next
        Return strRegistro
    End Function
    Private Function FormatRegistroR03(ByVal loja As Integer, ByVal dataInicial As Date, ByVal dataFim As Date, ByVal numeroSerieECF As String) As StringBuilder
        Dim strRegistro As New StringBuilder
        Dim lista As List(Of R03) = MontarR03(loja, dataInicial, dataFim, numeroSerieECF)
        For Each registro As R03 In lista
            ' When every value fits its width, an R03 line is 3+20+1+20+2+6+7+13, that is 72
            ' characters, before CR LF.
            strRegistro.Append(FixaStringDireita(registro.TipoRegistro, 3, Chr(32)))
            strRegistro.Append(FixaStringDireita(registro.NumeroFabricacao, 20, Chr(32)))
            strRegistro.Append(FixaStringDireita(registro.MFAdicional, 1, Chr(32)))
            strRegistro.Append(FixaStringDireita(registro.ModeloEcf, 20, Chr(32)))
            strRegistro.Append(FixaStringEsquerda(registro.NumeroUsuario, 2, "0"))
            strRegistro.Append(FixaStringEsquerda(registro.Crz.ToString(), 6, "0"))
            ' The totalizer code is filled with spaces here, while R05 fills its totalizer field
            ' with zeros.
            strRegistro.Append(FixaStringDireita(RemoveCaracteresEspeciais(registro.TotalizadorParcial.ToString()), 7, Chr(32)))
            strRegistro.Append(FixaStringEsquerda(RemoveCaracteresEspeciais(registro.ValorAcumulado.ToString("0.00")), 13, "0"))
            strRegistro.Append(Chr(13) + Chr(10))
        Next
        Return strRegistro
    End Function
    Private Function FormatRegistroR04(ByVal loja As Integer, ByVal dataInicial As Date, ByVal dataFim As Date, ByVal numeroSerieECF As String) As StringBuilder
        Dim strRegistro As New StringBuilder
        Dim lista As List(Of R04) = MontarR04(loja, dataInicial, dataFim, numeroSerieECF)
        For Each registro As R04 In lista
            ' When every value fits its width, an R04 line is
            ' 3+20+1+20+2+6+6+8+14+13+1+13+1+14+1+13+1+40+14, that is 191 characters, before CR
            ' LF.
            strRegistro.Append(FixaStringDireita(registro.TipoRegistro, 3, Chr(32)))
            strRegistro.Append(FixaStringDireita(registro.NumeroFabricacao, 20, Chr(32)))
            strRegistro.Append(FixaStringDireita(registro.MFAdicional, 1, Chr(32)))
            strRegistro.Append(FixaStringDireita(registro.ModeloEcf, 20, Chr(32)))
            strRegistro.Append(FixaStringEsquerda(registro.NumeroUsuario, 2, "0"))
            ' R04 writes Ccf before Coo, while R05 and R07 write Coo before Ccf.
            strRegistro.Append(FixaStringEsquerda(registro.Ccf.ToString(), 6, "0"))
            strRegistro.Append(FixaStringEsquerda(registro.Coo.ToString(), 6, "0"))
            ' DataInicioEmissao is also raw text from the database and goes through the same
            ' parse-and-reformat step.
            strRegistro.Append(FixaStringDireita(RemoveCaracteresEspeciais(ConverterDateTimePadraoEmString(registro.DataInicioEmissao, "yyyyMMdd")), 8, "0"))
            strRegistro.Append(FixaStringEsquerda(RemoveCaracteresEspeciais(registro.SubtotalDocumento.ToString("0.00")), 14, "0"))
            strRegistro.Append(FixaStringEsquerda(RemoveCaracteresEspeciais(registro.DescontoSobreSubtotal.ToString("0.00")), 13, "0"))
            strRegistro.Append(FixaStringDireita(registro.IndicadorTipoDescontoSobreSubtotal, 1, Chr(32)))
            strRegistro.Append(FixaStringEsquerda(RemoveCaracteresEspeciais(registro.AcrescimoSobreSubtotal.ToString("0.00")), 13, "0"))
            strRegistro.Append(FixaStringDireita(registro.IndicadorTipoAcrescimoSobreSubtotal, 1, Chr(32)))
            strRegistro.Append(FixaStringEsquerda(RemoveCaracteresEspeciais(registro.ValorTotalLiquido.ToString("0.00")), 14, "0"))
            strRegistro.Append(FixaStringDireita(registro.IndicadorCancelamento, 1, Chr(32)))
            strRegistro.Append(FixaStringEsquerda(RemoveCaracteresEspeciais(registro.CancelamentoAcrescimoSubtotal.ToString("0.00")), 13, "0"))
            strRegistro.Append(FixaStringDireita(registro.OrdemAplicacaoDescontoAcrescimo, 1, Chr(32)))
            ' The buyer name is written in 40 characters without accent replacement.
            strRegistro.Append(FixaStringDireita(registro.NomeAdquirente, 40, Chr(32)))
            ' The buyer document is stripped of separators and zero-filled to 14, so an 11-digit
            ' value gets three fill zeros.
            strRegistro.Append(FixaStringEsquerda(RemoveCaracteresEspeciais(registro.CpfCnpjAdquirente), 14, "0"))
            strRegistro.Append(Chr(13) + Chr(10))
        Next
        Return strRegistro
    End Function
    Private Function FormatRegistroR05(ByVal loja As Integer, ByVal dataInicial As Date, ByVal dataFim As Date, ByVal numeroSerieECF As String) As StringBuilder
        Dim strRegistro As New StringBuilder
        Dim lista As List(Of R05) = MontarR05(loja, dataInicial, dataFim, numeroSerieECF)
        For Each registro As R05 In lista
            ' When every value fits its width, an R05 line is
            ' 3+20+1+20+2+6+6+3+14+100+7+3+8+8+8+14+7+1+7+13+13+1+1+1+1, that is 268 characters,
            ' before CR LF.
            strRegistro.Append(FixaStringDireita(registro.TipoRegistro, 3, Chr(32)))
            strRegistro.Append(FixaStringDireita(registro.NumeroFabricacao, 20, Chr(32)))
            strRegistro.Append(FixaStringDireita(registro.MFAdicional, 1, Chr(32)))
            strRegistro.Append(FixaStringDireita(registro.ModeloEcf, 20, Chr(32)))
            strRegistro.Append(FixaStringEsquerda(registro.NumeroUsuario, 2, "0"))
            strRegistro.Append(FixaStringEsquerda(registro.Coo.ToString(), 6, "0"))
            strRegistro.Append(FixaStringEsquerda(registro.Ccf.ToString(), 6, "0"))
            ' The item number takes three digits. For example, item 12 is written as "012".
            strRegistro.Append(FixaStringEsquerda(registro.NumeroItem.ToString(), 3, "0"))
            strRegistro.Append(FixaStringDireita(registro.CodigoProduto.ToString(), 14, Chr(32)))
            ' The description goes through GetStringNoAccents, so line breaks and punctuation
            ' become spaces before the 100-character field is filled.
            strRegistro.Append(FixaStringDireita(GetStringNoAccents(registro.Descricao).ToString(), 100, Chr(32)))
            strRegistro.Append(FixaStringEsquerda(RemoveCaracteresEspeciais(registro.Quantidade.ToString("0.000")), 7, "0"))
            strRegistro.Append(FixaStringDireita(registro.Unidade.ToString(), 3, Chr(32)))
            strRegistro.Append(FixaStringEsquerda(RemoveCaracteresEspeciais(registro.ValorUnitario.ToString("0.00")), 8, "0"))
            strRegistro.Append(FixaStringEsquerda(RemoveCaracteresEspeciais(registro.DescontoSobreItem.ToString("0.00")), 8, "0"))
            strRegistro.Append(FixaStringEsquerda(RemoveCaracteresEspeciais(registro.AcrescimoSobreItem.ToString("0.00")), 8, "0"))
            strRegistro.Append(FixaStringEsquerda(RemoveCaracteresEspeciais(registro.ValorTotalLiquido.ToString("0.00")), 14, "0"))
            ' Here the totalizer code is zero-filled, unlike R03, which fills the same kind of
            ' field with spaces.
            strRegistro.Append(FixaStringEsquerda(RemoveCaracteresEspeciais(registro.TotalizadorParcial), 7, "0"))
            ' A missing cancellation indicator is filled with "0", not a space.
            strRegistro.Append(FixaStringEsquerda(registro.IndicadorCancelamento, 1, "0"))
            strRegistro.Append(FixaStringEsquerda(RemoveCaracteresEspeciais(registro.QuantidadeCancelada.ToString("0.000")), 7, "0"))
            strRegistro.Append(FixaStringEsquerda(RemoveCaracteresEspeciais(registro.ValorCancelado.ToString("0.00")), 13, "0"))
            strRegistro.Append(FixaStringEsquerda(RemoveCaracteresEspeciais(registro.CancelamentoAcrescimoItem.ToString("0.00")), 13, "0"))
            strRegistro.Append(FixaStringDireita(RemoveCaracteresEspeciais(registro.Iat), 1, Chr(32)))
            strRegistro.Append(FixaStringDireita(RemoveCaracteresEspeciais(registro.Ippt), 1, Chr(32)))
            ' Each decimal-place count is written as a single digit, filled with "0" when empty.
            strRegistro.Append(FixaStringEsquerda(registro.CasasDecimaisDaQuantidade.ToString(), 1, "0"))
            strRegistro.Append(FixaStringEsquerda(registro.CasasDecimaisDoValorUnitario.ToString(), 1, "0"))
            strRegistro.Append(Chr(13) + Chr(10))
        Next
        Return strRegistro
    End Function
    Private Function FormatRegistroR06(ByVal loja As Integer, ByVal dataInicial As Date, ByVal dataFim As Date, ByVal numeroSerieECF As String) As StringBuilder
        Dim strRegistro As New StringBuilder
        Dim lista As List(Of R06) = MontarR06(loja, dataInicial, dataFim, numeroSerieECF)
        For Each registro As R06 In lista
            ' When every value fits its width, an R06 line is 3+20+1+20+2+6+6+6+4+2+8+6, that is
            ' 90 characters, before CR LF.
            strRegistro.Append(FixaStringDireita(registro.TipoRegistro, 3, Chr(32)))
            strRegistro.Append(FixaStringDireita(registro.NumeroFabricacao, 20, Chr(32)))
            strRegistro.Append(FixaStringDireita(registro.MFAdicional, 1, Chr(32)))
            strRegistro.Append(FixaStringDireita(registro.ModeloEcf, 20, Chr(32)))
            strRegistro.Append(FixaStringEsquerda(registro.NumeroUsuario, 2, "0"))
            strRegistro.Append(FixaStringEsquerda(registro.Coo.ToString(), 6, "0"))
            strRegistro.Append(FixaStringEsquerda(registro.Gnf.ToString(), 6, "0"))
            strRegistro.Append(FixaStringEsquerda(registro.Grg.ToString(), 6, "0"))
            ' Cdc takes four digits, while the other counters of this record take six.
            strRegistro.Append(FixaStringEsquerda(registro.Cdc.ToString(), 4, "0"))
            ' Denominacao is written raw in two characters.
            strRegistro.Append(FixaStringDireita(registro.Denominacao, 2, Chr(32)))
            strRegistro.Append(FixaStringDireita(RemoveCaracteresEspeciais(ConverterDateTimePadraoEmString(registro.DataFinalEmissao, "yyyyMMdd")), 8, "0"))
            strRegistro.Append(FixaStringDireita(RemoveCaracteresEspeciais(registro.HoraFinalEmisao), 6, "0"))
            strRegistro.Append(Chr(13) + Chr(10))
        Next
        Return strRegistro
    End Function
    Private Function FormatRegistroR07(ByVal loja As Integer, ByVal dataInicial As Date, ByVal dataFim As Date, ByVal numeroSerieECF As String) As StringBuilder
        Dim strRegistro As New StringBuilder
        Dim lista As List(Of R07) = MontarR07(loja, dataInicial, dataFim, numeroSerieECF)
        For Each registro As R07 In lista
            ' When every value fits its width, an R07 line is 3+20+1+20+2+6+6+6+15+13+1+13, that
            ' is 106 characters, before CR LF.
            strRegistro.Append(FixaStringDireita(registro.TipoRegistro, 3, Chr(32)))
            strRegistro.Append(FixaStringDireita(registro.NumeroFabricacao, 20, Chr(32)))
            strRegistro.Append(FixaStringDireita(registro.MFAdicional, 1, Chr(32)))
            strRegistro.Append(FixaStringDireita(registro.ModeloEcf, 20, Chr(32)))
            strRegistro.Append(FixaStringEsquerda(registro.NumeroUsuario, 2, "0"))
            strRegistro.Append(FixaStringEsquerda(registro.Coo.ToString(), 6, "0"))
            strRegistro.Append(FixaStringEsquerda(registro.Ccf.ToString(), 6, "0"))
            strRegistro.Append(FixaStringEsquerda(registro.Gnf.ToString(), 6, "0"))
            ' The payment method is cut to exactly 15 characters after padding.
            strRegistro.Append(TruncarCampo(FixaStringDireita(registro.MeioPagamento, 15, Chr(32)), 15))
            ' The paid and reversed amounts both use two implied decimals in 13 characters.
            strRegistro.Append(FixaStringEsquerda(RemoveCaracteresEspeciais(registro.ValorPago.ToString("0.00")), 13, "0"))
            strRegistro.Append(FixaStringDireita(registro.IndicadorEstorno, 1, Chr(32)))
            strRegistro.Append(FixaStringEsquerda(RemoveCaracteresEspeciais(registro.ValorEstornado.ToString("0.00")), 13, "0"))
            strRegistro.Append(Chr(13) + Chr(10))
        Next
        Return strRegistro
    End Function
    Private Function GeraArquivoPafEcf(ByVal ecf As DadosECFLoja, ByVal strPafEcf As StringBuilder) As String
        Dim nomeArquivo As String
        ' All files go to one fixed folder, which is created on first use.
        If Directory.Exists("C:\Ms\Misterchefnet\PAF") = False Then
            Directory.CreateDirectory("C:\Ms\Misterchefnet\PAF")
        End If
        ' Entries that share CNIEE, serial and date get the same path. The content left on disk
        ' then depends on how WriteFileIO treats an existing file.
        nomeArquivo = "C:\Ms\Misterchefnet\PAF\" + GerarNomeArquivo(ecf) + ".txt"
        Try
            ' TrimEnd removes the CR LF after the last record so the file does not end with an
            ' empty line. It also removes any trailing blank padding of the last record's final
            ' field. The file must be written before signing, because PAFGeraEAD receives only the
            ' path.
            If ComCLS.WriteFileIO(nomeArquivo, strPafEcf.ToString.TrimEnd, True) Then
                ' Signing runs only when WriteFileIO reports success. When it reports False,
                ' nothing is signed and the function ends without a Return, so the caller gets
                ' Nothing.
                Dim mensagem As String = ComSEG.PAFGeraEAD(nomeArquivo)
                ' A message from the signing step is shown only in interactive use. The path is
                ' returned whether or not a message came back.
                If mensagem <> "" And Silencioso = False Then
                    ' MsgBox is modal, so the export waits here until the user closes it, and the
                    ' next ECF's file is built only afterwards.
                    MsgBox(mensagem)
                End If
                ' The path returned here is what MontarArquivoPafEcf keeps. In a multi-ECF run,
                ' only the last one reaches the caller.
                Return nomeArquivo
            End If
        Catch ex As Exception
            ' Errors from writing or signing are rethrown with the file path added. The directory
            ' creation above is outside this Try, so a failure there reaches the caller unwrapped.
            Throw New Exception("Erro ao gerar arquivo no " + nomeArquivo + " !" & vbCrLf & ex.Message)
        End Try

    End Function
    Private Function GerarNomeArquivo(ByVal ecf As DadosECFLoja) As String
        ' The name is built from the entry alone, so the dates chosen for the export do not appear
        ' in it beyond the entry's own last movement date.
        Dim nomeArquivo As New StringBuilder
        ' The name is CNIEE in 6 characters, serial in 14 and last movement date as ddMMyyyy in 8,
        ' giving 28 characters before ".txt". Entries that match on these three values share a
        ' file name.
        nomeArquivo.Append(FixaStringEsquerda(ecf.CNIEE, 6, "0"))
        ' The serial is filled with "0" to 14 characters, through the same FixaStringEsquerda used
        ' for numeric fields.
        nomeArquivo.Append(FixaStringEsquerda(ecf.NumeroSerie, 14, "0"))
        ' An unreadable UltimaData puts "0" in place of the eight date digits, so the name becomes
        ' shorter.
        nomeArquivo.Append(ConverterDateTimePadraoEmString(ecf.UltimaData, "ddMMyyyy"))
        ' No extension or folder is added here. GeraArquivoPafEcf adds both.
        GerarNomeArquivo = nomeArquivo.ToString
    End Function
    ''' <summary>
    ''' A column missing from the result set gives an empty string instead of an error, and DBNull
    ''' also becomes an empty string. A renamed column in a stored procedure therefore silently
    ''' turns its field into blank, zero or the minimum date. Nothing fails.
    ''' </summary>
    Public Function RetornarValorCampo(ByVal drLinha As DataRow, ByVal campo As String) As String
        Dim strValor As String = ""
        ' Contains is checked first because indexing a DataRow by an unknown column name throws.
        If drLinha.Table.Columns.Contains(campo) = True Then
            ' Values use their default ToString, so a datetime column comes back as
            ' culture-formatted text, which ConverterDateTime parses again with the same culture,
            ' and a decimal keeps the culture's separator.
            strValor = drLinha(campo).ToString()
        End If
        Return strValor
    End Function
    ''' <summary>
    ''' Both "." and "," are removed, so numeric text loses its decimal separator the same way under
    ''' any culture. For example, "1.234,56" becomes "123456". Hyphens, slashes, backslashes and
    ''' colons go too, which turns formatted registration numbers and times into bare digits.
    ''' </summary>
    Private Function RemoveCaracteresEspeciais(ByVal strCampo As String) As String
        ' Each Replace removes a different character, so their order does not matter. Spaces and
        ' letters are kept, so a unit name passes through unless it contains one of these six
        ' characters.
        strCampo = strCampo.Replace(".", "")
        strCampo = strCampo.Replace("\", "")
        strCampo = strCampo.Replace(",", "")
        strCampo = strCampo.Replace("-", "")
        strCampo = strCampo.Replace("/", "")
        strCampo = strCampo.Replace(":", "")
        Return strCampo
    End Function
    Private Function ConverterInt(ByVal strCampo As String) As Integer
        Try
            ' Empty text, text with a decimal point and values outside Int32 all become 0. A
            ' missing counter is written as zeros, not reported.
            Return Convert.ToInt32(strCampo)
        Catch ex As Exception
            ' Returning 0 instead of throwing means a bad counter cannot stop a record block, and
            ' the problem is not logged.
            Return 0
        End Try
    End Function
    Private Function ConverterString(ByVal strCampo As String) As String
        Try
            ' This returns " " only when given Nothing. RetornarValorCampo never returns Nothing,
            ' so fields read through it come back unchanged.
            Return strCampo.ToString
        Catch ex As Exception
            ' The single space returned here would occupy one character of a fixed-width field, so
            ' such a field is filled from a space rather than from empty text.
            Return " "
        End Try
    End Function
    Private Function ConverterDecimal(ByVal strCampo As String) As Decimal
        Try
            ' Any exception from C_decCampo, such as on empty text, gives zero. A missing amount
            ' is therefore written as a zero amount.
            Return ComCLS.C_decCampo(strCampo)
        Catch ex As Exception
            ' The zero fallback is silent, with no log entry, unlike the failures caught in the
            ' Montar functions.
            Return Decimal.Zero
        End Try
    End Function
    Private Function ConverterDateTime(ByVal strCampo As String) As DateTime
        Try
            ' Convert.ToDateTime uses the current culture. Empty or unreadable text gives
            ' DateTime.MinValue, which ConverterDateTimePadraoEmString later treats as "no date".
            Return Convert.ToDateTime(strCampo)
        Catch ex As Exception
            ' MinValue is the marker that ConverterDateTimePadraoEmString checks for when it
            ' writes "0".
            Return DateTime.MinValue
        End Try
    End Function
    ''' <summary>
    ''' This takes a date or time kept as culture-formatted text and rewrites it in a fixed pattern.
    ''' Its result is always a string of digits or "0".
    ''' </summary>
    Private Function ConverterDateTimePadraoEmString(ByVal strCampo As String, Optional ByVal format As String = "yyyyMMdd") As String
        Try
            ' A failed parse in ConverterDateTime stores DateTime.MinValue, formatted as a full,
            ' short-date or short-time string. Each of those three forms is recognised here and
            ' treated as "no date". The comparison uses the same current culture that produced the
            ' string.
            If strCampo = DateTime.MinValue.ToString() Or strCampo = DateTime.MinValue.ToShortDateString() Or strCampo = DateTime.MinValue.ToShortTimeString() Then
                ' The integer 0 goes back as the string "0". The caller pads it to the field width
                ' with zeros, so a missing date is written as zeros, not blanks.
                Return 0
            Else
                ' CDate parses with the current culture, which is the same culture
                ' ToShortDateString and ToLongTimeString used when the record was filled. A short
                ' date becomes year, month and day digits, and a time such as "14:05:09" with
                ' format HHmmss becomes "140509".
                Return CDate(strCampo).ToString(format)
            End If

        Catch ex As Exception
            ' Any string CDate cannot read, including an empty one, also gives "0", so a bad date
            ' never stops the export.
            Return 0
        End Try
    End Function
    Private Function TruncarCampo(ByVal strCampo As String, ByVal totalWidith As Integer) As String
        Try
            ' Input shorter than the width, or Nothing, makes Substring throw. The field then
            ' becomes a single space, not the input, so callers pad first and truncate after.
            Return strCampo.Substring(0, totalWidith)
        Catch ex As Exception
            Return " "
        End Try
    End Function
    ''' <summary>
    ''' Letters not in the list pass through unchanged. Each listed letter becomes a single letter,
    ''' so the text keeps its length before padding.
    ''' </summary>
    Private Shared Function GetStringNoAccents(ByVal value As String) As String

        ' This array and listaSubstituir are paired by position. An accent added to one must be
        ' added at the same index in the other, or letters shift to the wrong replacement. A
        ' longer first array also raises IndexOutOfRangeException in the loop.
        Dim listaExistente As String() = {"ç", "Ç", "á", "é", "í", "ó", "ú", "ý", "Á", "É", "Í", "Ó", "Ú", "Ý", _
                                          "à", "è", "ì", "ò", "ù", "À", "È", "Ì", "Ò", "Ù", _
                                          "ã", "õ", "ñ", "ä", "ë", "ï", "ö", "ü", "ÿ", "Ä", "Ë", "Ï", "Ö", "Ü", "Ã", "Õ", "Ñ", _
                                          "â", "ê", "î", "ô", "û", "Â", "Ê", "Î", "Ô", "Û"}
        Dim listaSubstituir As String() = {"c", "C", "a", "e", "i", "o", "u", "y", "A", "E", "I", "O", "U", "Y", _
                                           "a", "e", "i", "o", "u", "A", "E", "I", "O", "U", _
                                           "a", "o", "n", "a", "e", "i", "o", "u", "y", "A", "E", "I", "O", "U", "A", "O", "N", _
                                           "a", "e", "i", "o", "u", "A", "E", "I", "O", "U"}
        Dim index As Integer

        ' Each listed letter is replaced across the whole string in one pass, 51 passes in all.
        ' Each replacement targets a different character, so their order does not matter.
        For index = 0 To listaExistente.Length - 1
            value = value.Replace(listaExistente(index), listaSubstituir(index))
        Next
        ' These symbols and line breaks become spaces so a description can never split a record
        ' across lines. vbCrLf is listed before vbCr and vbLf so a CR LF pair becomes one space,
        ' not two.
        Dim simbolos As String() = {".", ",", "-", ":", "(", ")", "ª", "|", "\", "°", vbCrLf, vbCr, vbLf}
        ' The symbol pass runs after the accent pass, so the two lists cannot interfere with each
        ' other.
        For index = 0 To simbolos.Length - 1
            value = value.Replace(simbolos(index), Chr(32))
        Next
        ' The value comes back with the same length it had unless it contained a CR LF pair, which
        ' shrinks by one character.
        Return value
    End Function
#End Region

    ''' <summary>
    ''' The instance passed in replaces the one created at field initialisation. Logging, C_decCampo
    ''' and WriteFileIO all run on the caller's object, while ComSEG keeps its own instance.
    ''' </summary>
    Public Sub New(ByVal pComCls As ClasseFuncoesGerais)
        ' After this assignment, every logging call in the catch blocks writes through the
        ' caller's instance.
        ComCLS = pComCls
        ' Silencioso starts False, so signing messages are shown unless the caller sets the
        ' property after construction and before MontarArquivoPafEcf.
        Silencioso = False
    End Sub
End Class
End Namespace
