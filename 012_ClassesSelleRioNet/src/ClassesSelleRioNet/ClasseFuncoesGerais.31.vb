' Helpers for the sales terminal: undoing a stored sale, moving customer loyalty points, storing a
' printer picture, calling a loyalty procedure, handling the fiscal printer security file and
' license, and printing a table or card check. CupomDuplicadoPrevine runs a chain of delete
' helpers, including PontoColocaCliente in subtract mode, and stops at the first one that fails.
' The security file holds three separately encrypted values joined by "||": GeraTextoECFSeguranca
' writes that layout, AtualizaEcfSegVersao converts or refreshes it, and CapturaSerieECF reads it
' into shared Config fields after RetornoLimpo blanks them. EquivaleLicencaECF also calls
' RetornoLimpo, so ECF values loaded earlier are blank after it runs. ConferenciaF1Cartao builds
' the check text from a header, the sections for each grouped table and the totals from
' ConferenciaF1Principal, then sends it to a spool file or to TextoCaixaECF.
Imports System.Data.sqlclient
Imports System.IO
Imports System.Data.Common
Imports System.Transactions
Imports System.Runtime.InteropServices
Imports ClassesSelleRioNet.Configuracoes
Imports ClassesSelleRioNet.BancoDados.Util
Imports Util.FileIO
Imports Util.Conversoes.Converters


Namespace ClassesMisterChefNet
Partial Public Class ClasseFuncoesGerais


    ''' <summary>
    ''' Returns True only when every step that applies succeeds. The first helper that reports
    ''' failure ends the function with False, and this function does not undo the steps already
    ''' done. An exception is logged through cErro and the result stays False.
    ''' </summary>
    Public Function CupomDuplicadoPrevine(ByVal ConnL As String, ByVal ConnR As String, ByVal Cupom As String, ByVal Caixa As String, ByVal DayCaixa As String, ByVal Loja As String, ByVal Explique As String, ByVal PontoCancela As Boolean, ByVal CPFCNPJ As String, ByVal mEsa As String, ByVal NumeroNFD As String, ByVal ComErro As Boolean, ByVal GuidVendaGravar As String) As Boolean

        ' The default is False, so an exception caught below also reports failure.
        CupomDuplicadoPrevine = False

        Try


            If Not DeletaRecebimentos(ConnL, Cupom, Caixa, DayCaixa, Loja, True, GuidVendaGravar) Then
                CupomDuplicadoPrevine = False
                Exit Function
            End If

            ' The account entries are removed using Config.ConfigDataCaixa and ConfigLoja, not the
            ' DayCaixa and Loja parameters that the other steps receive.
            If Not ContaCorrenteDeleta(ConnR, Config.ConfigDataCaixa, Cupom, ConfigLoja, Caixa, True, Config.ConfigUsuarioNome, Now, Explique, GuidVendaGravar, False) Then
                CupomDuplicadoPrevine = False
                Exit Function
            End If

            ' When FrmVenda is "PedidoVenda", only receipts and account entries are removed.
            ' Points, live table, card, CPF/CNPJ and NFD cleanup are all skipped.
            If Me.FrmVenda <> "PedidoVenda" Then

                If PontoCancela Then
                    ' EmBD True and EmSoma False select the query filtered by cupom number and
                    ' make the points negative, so the customer loses the points this cupom
                    ' earned.
                    If Not PontoColocaCliente(ConnL, ConnR, Cupom, Caixa, DayCaixa, Loja, True, False, Config.ServidorDados, False) Then
                        CupomDuplicadoPrevine = False
                        Exit Function
                    End If
                End If

                ' The INI key defaults to "0" when it is absent. The live table insert runs only
                ' when the key reads exactly "1" and the caller passed ComErro.
                If CampoLeINI("Live", "Sim", "0", "C:\ms\sellerionet\sellerionet.ini") = "1" Then
                    If ComErro Then
                        If Not TableLiveInsert(ConnR, Cupom, Config.ConsultaNomePC, True, False, DayCaixa, Caixa, Loja, False, 0, True, Nothing) Then
                            CupomDuplicadoPrevine = False
                            Exit Function
                        End If
                    End If
                End If

                If Not CartaoPagoDelete(ConnR, Cupom, Caixa, DayCaixa, Loja, True, GuidVendaGravar) Then
                    CupomDuplicadoPrevine = False
                    Exit Function
                End If

                ' A blank or whitespace-only document number skips this removal instead of
                ' failing.
                If Trim(CPFCNPJ) <> "" Then
                    If Not CPFCNPJDivideApaga(ConnR, mEsa, CPFCNPJ, False) Then
                        CupomDuplicadoPrevine = False
                        Exit Function
                    End If
                End If

                If Trim(NumeroNFD) <> "" Then
                    If Not NumeroDivideApagaNFD(ConnR, mEsa, NumeroNFD, False) Then
                        CupomDuplicadoPrevine = False
                        Exit Function
                    End If
                End If

            End If


            CupomDuplicadoPrevine = True

        Catch ex As Exception
            cErro.GravaLogErro(ex, Me, "", True)

        End Try

    End Function

	''' <summary>
	''' When loyalty control is off, this does nothing and returns True. Otherwise it sums points
	''' per customer from the local Produto Local rows and calls Cliente_Pontos_Update on the remote
	''' connection once for each customer. The Clientes table is reached by a four-part name built
	''' from NameServer and Config.BancoDados, so the local server must be able to reach that server
	''' by that name.
	''' </summary>
	Public Function PontoColocaCliente(ByVal StringConnL As String, ByVal StringConnR As String, _
                                    ByVal NumeroCupom As String, ByVal NumeroCaixa As String, ByVal DayCaixa As String, ByVal NumeroLoja As String, _
                                    ByVal EmBD As Boolean, ByVal EmSoma As Boolean, ByVal NameServer As String, ByVal EmImport As Boolean, Optional ByVal tratarErro As Boolean = True) As Boolean
        PontoColocaCliente = False
        Try
            Dim Cmd As String
            If Config.Config_Controle_Fidelidade Then
                Dim ContPonto As Integer
                Dim rsX As DataSet
                ContPonto = 0
                ' The filter follows the mode flags. EmImport takes every row, EmBD filters by
                ' cupom only, and the default filters by cupom, cash register, cash date and
                ' store. EmImport is checked first, so it wins when both flags are set.
                If EmImport Then
                    Cmd = ""
                    Cmd = Cmd & "SELECT " & vbCr
                    ' Points are weighted by quantity. For example, rows for customer 15 with
                    ' Pontos 3 and Quantidade 2, and with Pontos 5 and Quantidade 1, sum to 11.
                    Cmd = Cmd & "	SUM(P.[Pontos] * P.[Quantidade]) as [Pontos], " & vbCr
                    Cmd = Cmd & "	P.[Código Cliente], " & vbCr
                    Cmd = Cmd & "	P.[Loja Cliente] " & vbCr
                    Cmd = Cmd & "FROM " & vbCr
                    Cmd = Cmd & "	[Produto Local] P, " & "[" & NameServer & "].[" & Config.BancoDados & "].[dbo].[Clientes] C " & vbCr
                    Cmd = Cmd & "WHERE " & vbCr
                    Cmd = Cmd & "   P.[Código Cliente] = C.[Código Cliente] AND P.[Loja Cliente] = C.[Loja] AND C.[Fidelidade] = 1 " & vbCr
                    Cmd = Cmd & "GROUP BY " & vbCr
                    Cmd = Cmd & "	P.[Código Cliente], " & vbCr
                    Cmd = Cmd & "	P.[Loja Cliente]" & vbCr
                ElseIf EmBD Then
                    Cmd = ""
                    Cmd = Cmd & "SELECT " & vbCr
                    Cmd = Cmd & "	SUM(P.[Pontos] * P.[Quantidade]) as [Pontos], " & vbCr
                    Cmd = Cmd & "	P.[Código Cliente], " & vbCr
                    Cmd = Cmd & "	P.[Loja Cliente] " & vbCr
                    Cmd = Cmd & "FROM " & vbCr
                    Cmd = Cmd & "	[Produto Local] P, " & "[" & NameServer & "].[" & Config.BancoDados & "].[dbo].[Clientes] C " & vbCr
                    Cmd = Cmd & "WHERE " & vbCr
                    Cmd = Cmd & "   P.[Nº Cupom] = " & C_numCampo(NumeroCupom, False) & " AND P.[Código Cliente] = C.[Código Cliente] AND P.[Loja Cliente] = C.[Loja] AND C.[Fidelidade] = 1 " & vbCr
                    Cmd = Cmd & "GROUP BY " & vbCr
                    Cmd = Cmd & "	P.[Código Cliente], " & vbCr
                    Cmd = Cmd & "	P.[Loja Cliente]" & vbCr
                Else
                    Cmd = ""
                    Cmd = Cmd & "SELECT " & vbCr
                    Cmd = Cmd & "	SUM(P.[Pontos] * P.[Quantidade]) as [Pontos], " & vbCr
                    Cmd = Cmd & "	P.[Código Cliente], " & vbCr
                    Cmd = Cmd & "	P.[Loja Cliente] " & vbCr
                    Cmd = Cmd & "FROM " & vbCr
                    Cmd = Cmd & "	[Produto Local] P, " & "[" & NameServer & "].[" & Config.BancoDados & "].[dbo].[Clientes] C " & vbCr
                    Cmd = Cmd & "WHERE " & vbCr
                    Cmd = Cmd & "   P.[Nº Cupom] = " & C_numCampo(NumeroCupom, False) & " AND P.[Nº Caixa] = " & C_numCampo(NumeroCaixa, False) & " AND P.[Data Caixa] = " & C_dateCampo(DayCaixa) & " AND P.[Loja] = " & C_numCampo(NumeroLoja, False) & " AND P.[Código Cliente] = C.[Código Cliente] AND P.[Loja Cliente] = C.[Loja] AND C.[Fidelidade] = 1"
                    Cmd = Cmd & "GROUP BY " & vbCr
                    Cmd = Cmd & "	P.[Código Cliente], " & vbCr
                    Cmd = Cmd & "	P.[Loja Cliente]" & vbCr
                End If

                If Not RetornaConsulta(rsX, StringConnL, Cmd, False, True) Then
                    PontoColocaCliente = False
                    Exit Function
                End If

                For ContPonto = 0 To rsX.Tables(0).Rows.Count - 1
                    ' The three IsDBNull tests are grouped before AndAlso, so the C_dblCampo
                    ' conversions run only on non-null values. Rows with a zero customer code or
                    ' zero points are skipped.
                    If (Not IsDBNull(rsX.Tables(0).Rows(ContPonto).Item("Código Cliente")) And Not IsDBNull(rsX.Tables(0).Rows(ContPonto).Item("Pontos")) And _
                        Not IsDBNull(rsX.Tables(0).Rows(ContPonto).Item("Loja Cliente"))) AndAlso _
                        C_dblCampo(CStr(rsX.Tables(0).Rows(ContPonto)("Código Cliente"))) <> 0 And _
                        C_dblCampo(CStr(rsX.Tables(0).Rows(ContPonto)("Pontos"))) <> 0 Then

                        ' The same procedure both adds and removes points. EmSoma sends the sum as
                        ' it is, and otherwise the sum is negated, so 11 becomes -11.
                        If EmSoma Then
                            Cmd = "Execute Cliente_Pontos_Update "
                            Cmd = Cmd & C_numCampo(CStr(rsX.Tables(0).Rows(ContPonto)("Código Cliente")), False)
                            Cmd = Cmd & "," & C_numCampo(CStr(rsX.Tables(0).Rows(ContPonto)("Loja Cliente")), False)
                            Cmd = Cmd & "," & C_numCampo(CStr(rsX.Tables(0).Rows(ContPonto)("Pontos")), False)
                        Else
                            Cmd = "Execute Cliente_Pontos_Update "
                            Cmd = Cmd & C_numCampo(CStr(rsX.Tables(0).Rows(ContPonto)("Código Cliente")), False)
                            Cmd = Cmd & "," & C_numCampo(CStr(rsX.Tables(0).Rows(ContPonto)("Loja Cliente")), False)
                            Cmd = Cmd & "," & C_numCampo(CStr(-rsX.Tables(0).Rows(ContPonto)("Pontos")), False)
                        End If

                        ' A failure partway through the loop returns False, and the customers
                        ' already updated keep their new totals.
                        If Not DBUtil.QueryExecuteBD(StringConnR, Cmd, Config.TemWEB, True, False) Then
                            PontoColocaCliente = False
                            Exit Function
                        End If

                    End If

                Next

                ' A failure to release the dataset also returns False, even though every update
                ' has already been applied.
                If Not ZeraConsulta(rsX) Then
                    PontoColocaCliente = False
                    Exit Function
                End If
            End If

            PontoColocaCliente = True

        Catch ex As Exception
            ' With the default tratarErro, the error is shown and the result stays False. Passing
            ' False hands the exception to the caller instead.
            If tratarErro Then
                MsgBox(ex.Message)
            Else
                Throw ex
            End If

        End Try
    End Function

    ''' <summary>
    ''' Reads the whole image file into memory and writes it to the Foto column of the
    ''' ImpressorasCodigos rows whose printer model matches CodigoImpressora, using SQL parameters.
    ''' The number of affected rows is not checked, so a model that matches no row still returns
    ''' True.
    ''' </summary>
    Public Function SalvaImagemImpressora(ByVal CaminhoImagem As String, ByVal CodigoImpressora As String) As Boolean
        SalvaImagemImpressora = False
        Try

            Dim fs As System.IO.FileStream
            Dim imgBytes() As Byte
            Dim sr As System.IO.StreamReader
            Dim cmd As System.Data.sqlclient.sqlcommand
            Dim cn As System.Data.sqlclient.sqlconnection

            fs = New System.IO.FileStream(CaminhoImagem, IO.FileMode.Open, IO.FileAccess.Read, IO.FileShare.Read)
            Try
                sr = New System.IO.StreamReader(fs)
                cn = New System.Data.sqlclient.sqlconnection(Config.ConexaoDados)
                cmd = New System.Data.sqlclient.sqlcommand("Update ImpressorasCodigos set Foto=@Foto Where [Modelo Impressora]=@Modelo", cn)
                ' An upper bound of Length - 1 gives exactly Length bytes; a zero-length file
                ' gives an empty array.
                ReDim imgBytes(fs.Length - 1)
                fs.Read(imgBytes, 0, fs.Length)

                cmd.Parameters.Add("@Modelo", System.Data.SqlDbType.VarChar, 255).Value = CodigoImpressora
                ' The binary parameter is sized to the file length so the whole array is sent.
                cmd.Parameters.Add("@Foto", System.Data.SqlDbType.Binary, fs.Length).Value = imgBytes

                cmd.Connection.open()
                cmd.ExecuteNonQuery()
                cmd.Connection.close()
            Finally
                ' Closing the StreamReader also closes the FileStream it wraps. The stream is
                ' closed directly only when the reader was never created.
                If sr IsNot Nothing Then
                    sr.Close()
                Else
                    fs.Close()
                End If
                If cn IsNot Nothing Then
                    cn.Dispose()
                End If
            End Try

            SalvaImagemImpressora = True

        Catch ex As Exception
            MontaMsgErro(ex.Message, True)
            MontaInsertErro(ex.Message)

        End Try

    End Function

    ''' <summary>
    ''' Builds a positional Execute call with the table, customer and customer store, in that order.
    ''' The customer values go through the nullable formatter, while the table goes through the
    ''' plain numeric one.
    ''' </summary>
    Public Function FidelidadeUpdateClienteProduto(ByVal strConn As String, ByVal Mesa As String, _
                                        ByVal Cliente As String, ByVal LojaCliente As String) As Boolean

        FidelidadeUpdateClienteProduto = False

        Try
            Dim Cmd As String
            Cmd = ""
            Cmd = Cmd & "Execute Fidelidade_Update_Cliente_Produto "

            '[@Mesa = ]<número da mesa>
            Cmd = Cmd & Formata_Numerico_Dados(Mesa)

            '[@Cliente = ]<cliente>
            Cmd = Cmd & "," & Formata_Numerico_Nulo_Dados(Cliente)

            '[@LojaCliente = ]<loja cliente>
            Cmd = Cmd & "," & Formata_Numerico_Nulo_Dados(LojaCliente)

            If Not InserirAtualizaRegistro(strConn, Cmd, False) Then
                FidelidadeUpdateClienteProduto = False
                Exit Function
            End If

            FidelidadeUpdateClienteProduto = True

        Catch ex As Exception
            MontaMsgErro(ex.Message, True)
            MontaInsertErro(ex.Message)

        End Try

    End Function

    ''' <summary>
    ''' Each value is encrypted on its own and the results are joined with "||". That is the
    ''' three-part layout that CapturaSerieECF splits. On an exception the function returns
    ''' VazioTxt.
    ''' </summary>
    Public Function GeraTextoECFSeguranca(ByVal NumeroSerie As String, ByVal VendaBruta As String, ByVal MD5 As String) As Object

        GeraTextoECFSeguranca = VazioTxt
        Try
            Dim Mensagem As String
            Mensagem = UsarCPTO.CriptografaSelleRio(NumeroSerie, True)
            Mensagem = Mensagem & "||" & UsarCPTO.CriptografaSelleRio(VendaBruta, True)
            Mensagem = Mensagem & "||" & UsarCPTO.CriptografaSelleRio(MD5, True)
            GeraTextoECFSeguranca = Mensagem

        Catch ex As Exception

        End Try

    End Function

    ''' <summary>
    ''' Blanks the serial and MD5 and sets the grand total to "0". A later read that fails early
    ''' then leaves these defaults instead of values from an earlier call.
    ''' </summary>
    Private Shared Sub RetornoLimpo()
        Try
            Config.ConfigSerieECF = ""
            Config.ConfigGrandeECF = "0"
            Config.ConfigMD5ECF = ""

        Catch ex As Exception

        End Try
    End Sub

    ''' <summary>
    ''' A missing file means nothing to do. A file in the three-part layout is kept unless
    ''' Atualizacao is True, in which case it is rebuilt with a fresh MD5 from GeraMD5AnexoIII. A
    ''' single block without "||" is decrypted as a whole and rewritten in the three-part layout.
    ''' Other part counts and blank files are left as they are.
    ''' </summary>
    Public Sub AtualizaEcfSegVersao(Optional ByVal Atualizacao As Boolean = False)

        Try

            If Not File.Exists(Config.arqECFseg) Then
                Exit Sub
            End If

            Dim Mensagem As String
            Dim Texto As String
            Dim vSerie As String
            Dim vGrande As String
            Dim MD5 As String

            Texto = ReaderFileIO(Config.arqECFseg, False)
            MD5 = GeraMD5AnexoIII()
            If Trim(Texto) <> "" Then

                Dim Teste() As String = Split(Texto, "||")

                If Teste.Length = 3 And Atualizacao = False Then
                    Exit Sub
                ElseIf Teste.Length = 3 And Atualizacao = True Then
                    ' The serial and grand total come from whatever CapturaSerieECF leaves in
                    ' Config. Its return value is not checked before the file is rewritten with
                    ' the new MD5.
                    CapturaSerieECF(False)

                    Mensagem = GeraTextoECFSeguranca(Config.ConfigSerieECF, Config.ConfigGrandeECF, MD5)

                    WriteFileIO(Config.arqECFseg, Mensagem, True)

                    Exit Sub
                Else

                    If Teste.Length = 1 Then
                        Texto = Trim(UsarCPTO.CriptografaSelleRio(Texto, False))

                        ' Mid is 1-based. Characters 1 to 100 of the decrypted block are read as
                        ' the serial and characters 101 to 200 as the grand total, each trimmed of
                        ' padding.
                        vSerie = Trim(Mid(Texto, 1, 100))
                        vGrande = Trim(Mid(Texto, 101, 100))

                        Mensagem = GeraTextoECFSeguranca(vSerie, vGrande, MD5)
                        WriteFileIO(Config.arqECFseg, Mensagem, True)

                    End If


                End If
            End If

        Catch ex As Exception
            cErro.GravaLogErro(ex, Me, "", True)

        End Try

    End Sub

    ''' <summary>
    ''' Shared, so it can be called without an instance. It returns True only when the file splits
    ''' into exactly three parts and all three decrypted values are non-blank. In Terminais mode a
    ''' missing file is not reported and the code goes on to the read.
    ''' </summary>
    Public Shared Function CapturaSerieECF(Optional ByVal MostraErro As Boolean = True) As Boolean

        Dim SerieEmpty As Boolean

        CapturaSerieECF = False

        Call RetornoLimpo()

        Try

            ' The operator And evaluates both conditions. The error box appears only when
            ' MostraErro is True, and False is returned in either case.
            If Not File.Exists(Config.arqECFseg) And Config.MODO_SISTEMA <> ModoSistema.Terminais Then
                If MostraErro Then
                    KeyBloqueado(False)
                    MsgBox("Arquivo auxiliar de configuração do ECF não encontrado !", MsgBoxStyle.Critical, "PAF-ECF")
                End If
                CapturaSerieECF = False
                Exit Function
            End If

            Dim Texto As String
            Dim Teste() As String


            Texto = ReaderFileIO(Config.arqECFseg, False)
            Teste = Split(Texto, "||")

            ' A wrong part count returns False with the fields still blank from RetornoLimpo.
            If Teste.Length <> 3 Then
                CapturaSerieECF = False
                Exit Function
            End If

            Config.ConfigSerieECF = Trim(UsarCPTO.CriptografaSelleRio(Teste(0), False))
            If String.IsNullOrEmpty(Config.ConfigSerieECF.Trim) Then
                SerieEmpty = True
            End If

            Config.ConfigGrandeECF = Trim(UsarCPTO.CriptografaSelleRio(Teste(1), False))
            If String.IsNullOrEmpty(Config.ConfigGrandeECF.Trim) Then
                SerieEmpty = True
            End If

            Config.ConfigMD5ECF = Trim(UsarCPTO.CriptografaSelleRio(Teste(2), False))
            If String.IsNullOrEmpty(Config.ConfigMD5ECF.Trim) Then
                SerieEmpty = True
            End If

            ' The fields are set even when the result is False. For example, if the grand total
            ' decrypts to blank, the serial and MD5 stay loaded in Config but the function returns
            ' False.
            CapturaSerieECF = Not SerieEmpty

        Catch ex As Exception
            ' An exception unlocks the keyboard, logs the error and returns False.
            KeyBloqueado(False)
            FTPFlexivel.ComCLS.cErro.GravaLogErro(ex, Nothing, "", True)


        End Try
    End Function

    ''' <summary>
    ''' Compares the ECF serial stored in the license text with SerieECF. The result is False only
    ''' when both are non-blank and differ, or when the license file is missing, blank or reports an
    ''' error; a blank on either side counts as a match.
    ''' </summary>
    Public Function EquivaleLicencaECF(ByVal comTempECF As Boolean, ByVal SerieECF As String) As Boolean

        Dim Texto As String

        EquivaleLicencaECF = False

        Call RetornoLimpo()

        Try

            If Not File.Exists("C:\ms\sellerionet\Licenca.seg") Then
                MsgBox("Arquivo de licença não encontrado !", MsgBoxStyle.Critical, "PAF-ECF")
                Exit Function
            End If

            Texto = UsarCPTO.VerificaSeguranca()

            ' The serial is read from characters 1950 to 1999, upper-cased and trimmed. Mid
            ' returns an empty string when the text is shorter than 1950 characters, and the
            ' result is then True.
            Config.Licenca_Serie_ECF = UCase(Mid(Texto, 1950, 50)).Trim()

            If Trim(Texto) = "" Then
                EquivaleLicencaECF = False
                Exit Function
            ElseIf Mid(Texto, 1, 4) = "Erro" Then
                MsgBox(Texto, MsgBoxStyle.Critical, "PAF-ECF")
                Exit Function
            End If

            If Trim(Config.Licenca_Serie_ECF) <> "" And Trim(SerieECF) <> "" Then
                ' Only the license side is upper-cased, so a SerieECF that differs only in letter
                ' case does not match.
                If Trim(Config.Licenca_Serie_ECF) <> Trim(SerieECF) Then
                    EquivaleLicencaECF = False
                    Exit Function
                Else
                    EquivaleLicencaECF = True
                End If
            Else
                EquivaleLicencaECF = True

            End If


        Catch ex As Exception
            MsgBox(ex.Message)


        End Try

    End Function

    ''' <summary>
    ''' Builds the bill for a table together with the tables grouped into it. Output goes to a spool
    ''' file, or into TextoCaixaECF when fiscal printing applies with sellerionet.ini.
    ''' </summary>
    Public Function ConferenciaF1Cartao(ByVal Conn As String, ByVal PTProducao As String, ByVal ArquivoINI As String, ByVal Mesa As String, ByVal Consumacao As String, ByVal ECF_OK As Boolean, ByVal ModeloECF As String, Optional ByVal ConferenciaMesaF1 As Boolean = False) As Boolean
        Dim Cabecalho As String
        Dim Rodape As String
        Dim Corte As String
        Dim CorteParcial As String
        Dim Destino As String
        Dim ItensECF As String
        Dim Modelo As String
        Dim Procedimento As String
        Dim Usuario As String
        Dim rsX As DataSet
        Dim Soma As String

        ConferenciaF1Cartao = False

        Try

            ' ModeloECF is used only in the ExpandidoECF call at the end, so this switch affects
            ' fiscal output only.
            If ImprimirRelatoriosNaImpressoraCaixa() Then
                ModeloECF = "CAIXA"
            End If

            Cabecalho = MontaCabecalhoArquivoImpressao(ArquivoINI, PTProducao, Config.TerminalNumero)
            Call CarregaFonteImpressao(Conn, PTProducao, ArquivoINI, Config.TerminalNumero)

            ' Errors are shown only when the INI is sellerionet.ini. For other INI files the
            ' function returns False silently.
            If Cabecalho = "" Then
                If InStr(UCase(ArquivoINI), "SELLERIONET.INI") = 0 Then
                    ConferenciaF1Cartao = False
                Else
                    MontaMsgBox("Erro ao ler arquivo " & ArquivoINI & " de impressão do ponto: " & PTProducao, 3, "Erro de impressora")
                End If
                Exit Function

            End If

            ' The feed sequence from the INI is passed on as the footer of every section.
            Rodape = MontaAvancoArquivoImpressao(ArquivoINI, PTProducao, Config.TerminalNumero)

            ' For fiscal printing through sellerionet.ini, no cut character is used and no "999" is
            ' appended.
            If VerificaImprimirECF(True) And InStr(UCase(ArquivoINI), "SELLERIONET.INI") > 0 Then
                Corte = VazioTxt
            Else
                ' The cut character is looked up only when the partial cut setting is "1".
                ' Otherwise Corte stays Nothing and adds nothing when concatenated.
                CorteParcial = MontaCorteArquivoImpressao(ArquivoINI, PTProducao, Config.TerminalNumero)
                If CorteParcial = "1" Then
                    If ProcuraCampos1("Corte Parcial", Conn, _
                                      "ImpressoraCaracteres " & Formata_Texto_Dados(MontaModeloArquivoImpressao(ArquivoINI, PTProducao, Config.ConfigTelefone)), False) Then
                        Corte = Retorno1
                    Else
                        If InStr(UCase(ArquivoINI), "SELLERIONET.INI") = 0 Then
                            ConferenciaF1Cartao = False
                        Else
                            MontaMsgBox("Erro ao carregar o caracter de corte !", 3, Config.paf_nome)
                        End If
                        Exit Function
                    End If
                End If
            End If

            'fazer um select que traz a mesa que está me fazendo agrupada
            Dim rsX_Coluna As Integer = 1
            Dim Executa_Rodape_Cabecalho As Boolean = False
            rsX = New DataSet
            ' Returns the tables grouped with Mesa, one row per link; the Mesa Agrupada column can
            ' be null.
            rsX = RetornaDataSet(Conn, "Execute Vendas_Seleciona_Mesa_Agrupada " & Formata_Numerico_Dados(Mesa), False, True)


            For i As Integer = 0 To rsX.Tables(0).Rows.Count - 1

                ' The section for Mesa itself is added once, on the first row. If the query
                ' returns no rows, this section is not printed at all.
                If Executa_Rodape_Cabecalho = False Then

                    ItensECF = ItensECF & ConferenciaF1Agrupado(Conn, Normal, Expandido, Mesa, Rodape, Corte, FrmVenda, ArquivoINI)

                    Executa_Rodape_Cabecalho = True

                End If


                'fazer a soma se a mesa não esta vazia, para dizer se ela é agrupada para pode ter permissão de fazer o soma
                If Not IsDBNull(rsX.Tables(0).Rows(i).Item("Mesa Agrupada")) Then
                    ' The count starts at 1 for Mesa and grows by one for each non-null grouped
                    ' table. For example, two rows with one null give 2, which the closing section
                    ' prints as the number of cards.
                    rsX_Coluna = rsX_Coluna + 1
                End If

                If Not IsDBNull(rsX.Tables(0).Rows(i).Item("Mesa Agrupada")) Then
                    Soma += "," & rsX.Tables(0).Rows(i).Item("Mesa Agrupada")
                End If

                If Not IsDBNull(rsX.Tables(0).Rows(i).Item("Mesa Agrupada")) Then
                    'chamando o subprograma Conferencia F1 agrupado, que faz a consulta das enéricas
                    ItensECF = ItensECF & ConferenciaF1Agrupado(Conn, Normal, Expandido, rsX.Tables(0).Rows(i).Item("Mesa Agrupada"), Rodape, Corte, FrmVenda, ArquivoINI)

                End If

            Next i

            ' ConferenciaMesaF1 leaves out the closing totals. It also stops the spool file from
            ' being written further down.
            If Not ConferenciaMesaF1 Then
                ItensECF = ItensECF & _
                          ConferenciaF1Principal(Conn, Normal, Expandido, _
                                                 Mesa, _
                                                 "", rsX_Coluna, Consumacao, _
                                                 Rodape, Corte, _
                                                 FrmVenda, _
                                                 ArquivoINI)

            End If

            If VerificaImprimirECF(True) And InStr(UCase(ArquivoINI), "SELLERIONET.INI") > 0 Then
                ItensECF = ItensECF & VazioTxt
            Else
                ' "999" is appended only to non-fiscal output, after the totals.
                ItensECF = ItensECF & "999"
            End If


            Usuario = Config.ConsultaNomePC

            Destino = MontaDestinoArquivoImpressao(ArquivoINI, PTProducao, Config.TerminalNumero)

            Modelo = ControleImpressaoRetornaNumero(Usuario)         'Retorna o numero de impressão

            ' A destination equal to this machine's name writes to the local spool folder; any
            ' other destination writes to the Spool share on that machine. The file name is the
            ' user name followed by the number from ControleImpressaoRetornaNumero.
            If Trim(UCase(Destino)) = Config.ConsultaNomePC Then
                Procedimento = "C:\Ms\Spool\" & Usuario & Modelo & ".txt"
            Else
                Procedimento = "\\" & Destino & "\Spool\" & Usuario & Modelo & ".txt"
            End If

            'Chamando a rotina para ECF

            If VerificaImprimirECF(True) And InStr(UCase(ArquivoINI), "SELLERIONET.INI") > 0 Then
                ' The fiscal path leaves the text in TextoCaixaECF for the caller and does not
                ' include Cabecalho. No file is written.
                TextoCaixaECF = ExpandidoECF(ModeloECF, ItensECF, Expandido, Normal, "C:\ms\sellerionet\sellerionet.ini", "")
            Else

                ' When ValidaImpressao fails, nothing is written and the function still returns
                ' True.
                If Not ConferenciaMesaF1 AndAlso ValidaImpressao(True) Then

                    If Not GravaArquivoTexto(Procedimento, Cabecalho & ItensECF) Then
                        If InStr(UCase(ArquivoINI), "SELLERIONET.INI") = 0 Then
                            ConferenciaF1Cartao = False
                        Else
                            MontaMsgBox("Erro ao tentar imprimir no computador: " + Destino + vbCr + MENSAGEM_ERRO, 3, Config.paf_nome)
                        End If
                        Exit Function
                    End If
                End If
            End If


            ConferenciaF1Cartao = True


        Catch ex As Exception
            MontaMsgErro(ex.Message, True)
            MontaInsertErro(ex.Message)

        End Try

    End Function


    ''' <summary>
    ''' The closing part of a card check: the number of cards, what the card and the cards grouped
    ''' with it consumed, the complement up to the minimum consumption and the total due, then the
    ''' feed and cut codes.
    ''' </summary>
    Public Function ConferenciaF1Principal(ByVal Conn As String, ByVal Normal As String, ByVal Expandido As String, ByVal Mesa As String, ByVal MesaAgrupada As String,
                                           ByVal QuantidadeCartoes As Integer, ByVal Consumacao As String, ByVal Avanco As String, ByVal CortePcl As String,
                                           ByVal OperacaoFRM As String, ByVal ArquivoINI As String) As String
        ' Starts as Nothing, so an exception returns Nothing after the error has been shown and
        ' recorded.
        Dim Cupom As String = Nothing
        Try
            Dim Total As Double = 0
            ' The list starts with Mesa and adds each non-null grouped table from the same
            ' procedure. A card whose subtotal lookup returns False adds nothing to Total.
            Dim Cartoes As New List(Of String)({Mesa})
            Dim rsX As DataSet = RetornaDataSet(Conn, "Execute Vendas_Seleciona_Mesa_Agrupada " & Formata_Numerico_Dados(Mesa), False, True)
            For Each linha As DataRow In rsX.Tables(0).Rows
                If Not IsDBNull(linha("Mesa Agrupada")) Then Cartoes.Add(linha("Mesa Agrupada").ToString)
            Next
            For Each Cartao As String In Cartoes
                If SubtotalNumeroRetorno(Cartao, Config.Config_Vendas_Cobrar_Fracoes_Pelo_Preco_Maior) Then Total += CDbl2(Retorno1)
            Next

            Cupom = Normal & "========================================" & PulaLinhaImpressao
            ' The card count is printed as the caller passed it, not counted from the list built
            ' above.
            Cupom &= Normal & "Cartoes: " & QuantidadeCartoes & PulaLinhaImpressao
            Cupom &= Normal & "Consumido: " & FormataPreco(Total) & PulaLinhaImpressao
            ' Consumacao is added to TOTAL whether or not its line is printed. Total 80.50 with
            ' Consumacao 19.50 prints a complement of 19.50 and TOTAL 100.00; a negative value
            ' prints no complement line but lowers TOTAL.
            If CDbl2(Consumacao) > 0 Then
                Cupom &= Normal & "Complemento Consumacao: " & FormataPreco(CDbl2(Consumacao)) & PulaLinhaImpressao
            End If
            Cupom &= Expandido & "TOTAL: " & FormataPreco(Total + CDbl2(Consumacao)) & PulaLinhaImpressao
            Cupom &= Normal & "========================================" & PulaLinhaImpressao
            Cupom &= Avanco & CortePcl
        Catch ex As Exception
            MontaMsgErro(ex.Message, True)
            MontaInsertErro(ex.Message)
        End Try
        Return Cupom
    End Function

End Class
End Namespace
