' Prints TEF card-payment receipts on the fiscal printer as a linked non-fiscal voucher, taking
' the receipt text from the TEF response file named by arqTEF. The file is parsed once into a
' receipt body plus up to three separate text blocks chosen by line prefix. Then the printer is
' checked, any open linked voucher is closed and a new one is opened, and when comTempECF is set
' the expected next counters are logged through ComCLS.logECF. Short plain bodies are sent whole
' for each copy; everything else is written to a gerencial text file and re-read in chunks, with a
' printer status poll after each send. A printer failure jumps to LinhaBp, which asks the user
' whether to retry and hands the retry to BematechImprimeTEFADMECF, while the Finally block always
' releases the keyboard lock.
Imports ECF
Imports ClassesMisterChefNet
Imports ClassesMisterChefNet.AcessoBancoDados
Imports MisterNetECF.M_ECF
Imports CrossPlatform.Util
Imports ClassesMisterChefNet.Configuracoes
Imports SegurancaMisterChef
Imports ECF.Bematech
Imports ECF.Bematech.BemaFI32

Partial Public Class ClassesBematech

#Region "Variaveis globais na bema"

#End Region

#Region "Funções de Tef"

    ''' <summary>
    ''' Imprime comprovantes nao fiscais simples ou vinculados Tef
    ''' </summary>
    Function BematechImprimeTEFECF(ByVal arqTEF As String, ByVal ViasTEF As Integer,
                                   ByVal TpPagamento As String, ByVal ModeloECF As String, ByVal itemCaixa As String,
                                   ByVal comTempECF As Boolean, ByVal ConnL As String, ByVal SerieECF As String, ByVal ConfigDayECF As String,
                                   ByVal itemLoja As String, ByVal NumeroECF As String,
                                   Optional ByVal CNPJ_CPF As String = "",
                                   Optional ByVal Nome As String = "",
                                   Optional ByVal Endereco As String = ""
                                  ) As Boolean
        ' The only result; it becomes True only right after a successful close of the voucher or
        ' when the retry call at LinhaBp succeeds.
        Dim VinculadoOk As Boolean = False
        Dim ArquivoTEF As System.IO.StreamReader = Nothing 'arquivo de comprovantes do TEF
        Dim DiscadoTXTTEF As String = ""
        Dim GerencialTXTTEF As String = ""
        Dim AdminTXTTEF As String = ""
        ' The program name is compared case-insensitively with tef_dial.exe further down to decide
        ' whether the separate text blocks are printed in block mode.
        Dim NomeProTef As String = ComCLS.CampoRetornoINI("TEF Padrao", "Aplicativo", "tef_dial.exe", "C:\ms\misterchefnet\misterchefnet.ini")
        ' Homolog decides the block grouping: 1 sends each block line on its own, 0 groups lines
        ' and sends them 11 at a time.
        Dim Homolog As Int16 = ComCLS.ReadConfig("TEF Padrao", "Homologando", "0", "C:\ms\misterchefnet\misterchefnet.ini")
        ' CAO is passed to the CV0909 open call.
        Dim CAO As String = "1"
        Dim CampoVinculado1 As String 'campo
        Dim EspaçoAntesCorte As String
        Dim SalvaCampoComprovante As Object
        Dim DadosCartao As String 'armazena os dados do cartão
        Dim Contador3 As Integer
        Dim Contador As Integer
        Dim Contador2 As Integer
        Dim ArrayTXTDiscado As String

        Try
            ' The keyboard is locked unless the file path contains MISTERCHEFNET
            ' (case-insensitive); every exit path unlocks it again.
            If InStr(UCase(arqTEF), "MISTERCHEFNET") = 0 Then
                Call ClasseFuncoesGerais.KeyBloqueado(True)
            End If
            ' Encoding.Default reads the file with the system ANSI code page, so accented receipt
            ' text is not mangled.
            ArquivoTEF = New System.IO.StreamReader(arqTEF, System.Text.Encoding.Default)
            Dim LinhaArqTEF As String = ""
            Dim NomeSitefexe As String = ConfigName()
            Dim SitefPinpad As Boolean = False
            ' SalvaCampoComprovante holds the three-character line prefix whose quoted values make
            ' up the receipt body; each line's first three characters are compared with it.
            SalvaCampoComprovante = CampoComprovante(arqTEF)
            If InStr(UCase(NomeSitefexe), "SITEF") > 0 Or InStr(UCase(NomeSitefexe), "INTEGRADORTEF-IP.EXE") > 0 Then
                SitefPinpad = True
                Do While LinhaArqTEF IsNot Nothing
                    Dim LinhaArqTEFTerminal As String = ArquivoTEF.ReadLine
                    If LinhaArqTEFTerminal Is Nothing Then
                        Exit Do
                    End If
                    ' Position of the first double quote; the value starts right after it, and a
                    ' body-prefix line with no quote adds nothing.
                    Dim LiArqTEF As Int32 = InStr(LinhaArqTEFTerminal, """", CompareMethod.Binary)
                    ' Values of lines starting with 028 are collected with each new one put in
                    ' front, so the list ends up in reverse file order: values A then B give
                    ' "B,A".
                    If Mid(LinhaArqTEFTerminal, 1, 3) = "028" Then
                        If Trim(CampoVinculado1) = "" Then
                            CampoVinculado1 = Trim(Replace(LinhaArqTEFTerminal, Mid(LinhaArqTEFTerminal, 1, 10), ""))
                        Else
                            CampoVinculado1 = Trim(Replace(LinhaArqTEFTerminal, Mid(LinhaArqTEFTerminal, 1, 10), "")) & "," & CampoVinculado1
                        End If
                    End If
                    If Mid(LinhaArqTEFTerminal, 1, 3) = SalvaCampoComprovante AndAlso LiArqTEF > 0 Then
                        ' Mid with length Length-1 takes the rest of the line after the quote,
                        ' then every quote is removed, so a line like XXX-000 = "ABC" adds ABC.
                        LinhaArqTEF &= Replace(Mid(LinhaArqTEFTerminal, LiArqTEF + 1, LinhaArqTEFTerminal.Length - 1), """", "") & vbNewLine
                    End If
                Loop
            Else
                Do While LinhaArqTEF IsNot Nothing
                    Dim LinhaArqDiscado As String = ArquivoTEF.ReadLine
                    If LinhaArqDiscado Is Nothing Then
                        Exit Do
                    End If
                    If ConfigDiscado(arqTEF) = False And 0 = 1 Then
                        LinhaArqTEF &= Replace(Replace(LinhaArqDiscado, "§", "C"), "¥", "A") & Space(1) & vbNewLine
                    Else
                        Dim LiArqTEF As Int32 = InStr(LinhaArqDiscado, """")
                        ' Body lines get a trailing space and line break, the same as in the other
                        ' branch.
                        If Mid(LinhaArqDiscado, 1, 3) = SalvaCampoComprovante AndAlso LiArqTEF > 0 Then
                            LinhaArqTEF &= Replace(Mid(LinhaArqDiscado, LiArqTEF + 1, LinhaArqDiscado.Length - 1), """", "") & Space(1) & vbNewLine
                        End If
                        ' Lines with prefixes 711, 713 and 715 go into three separate buffers; if
                        ' any of them is not blank the direct printing path below is skipped.
                        If Mid(LinhaArqDiscado, 1, 3) = "711" AndAlso LiArqTEF > 0 Then
                            DiscadoTXTTEF &= Replace(Mid(LinhaArqDiscado, LiArqTEF + 1, LinhaArqDiscado.Length - 1), """", "") & Space(1) & vbNewLine
                        End If
                        If Mid(LinhaArqDiscado, 1, 3) = "713" AndAlso LiArqTEF > 0 Then
                            GerencialTXTTEF &= Replace(Mid(LinhaArqDiscado, LiArqTEF + 1, LinhaArqDiscado.Length - 1), """", "") & Space(1) & vbNewLine
                        End If
                        If Mid(LinhaArqDiscado, 1, 3) = "715" AndAlso LiArqTEF > 0 Then
                            AdminTXTTEF &= Replace(Mid(LinhaArqDiscado, LiArqTEF + 1, LinhaArqDiscado.Length - 1), """", "") & Space(1) & vbNewLine
                        End If
                        If Mid(LinhaArqDiscado, 1, 3) = "018" Then
                            CAO = "1"
                        End If
                    End If
                    '***FORMATAÇÃO DAS LINHAS - FIM***
                Loop
            End If

            ' The reader is closed here because the rest of the method no longer reads from it.
            ArquivoTEF.Close()
            ArquivoTEF.Dispose()

            ' Only in the SitefPinpad branch, and only when the body prefix is 029, is the
            ' collected 028 list merged into the body by SeparaVinculado.
            If SalvaCampoComprovante = "029" And SitefPinpad Then
                LinhaArqTEF = SeparaVinculado(CampoVinculado1, LinhaArqTEF)
            End If

            '***separador de espaços para as vias - inicio***
            If ConfigDiscado(arqTEF) = True Then
                ' The loop runs from 0 to SaltoCorte(4), so it adds SaltoCorte(4) + 1 blank lines
                ' after the body to leave room before a cut.
                For i = 0 To SaltoCorte(4) Step +1
                    LinhaArqTEF &= Space(1) & vbNewLine
                Next
            End If
            '***separador de espaços para as vias - fim***

            'VERIFICA SE A IMPRESSORA ESTÁ LIGADA
            If BematechChecaLigadoECF(False, ModeloECF) = False Then
                ' A printer that is off goes straight to the retry prompt without opening a
                ' voucher.
                GoTo LinhaBp
            End If
            'FECHA UM CUPOM ABERTO ANTERIORMENTE
            Call Bematech_FI_FechaComprovanteNaoFiscalVinculado()

            ' Without comTempECF the voucher is opened only with the payment type; the other
            ' branch first reads the counters it must log.
            If comTempECF = False Then ' SE NÂO ESTIVER NO PERÍODO DE PROMOÇÃO VOUCHER, VOU ENTRAR NO PROCESSO NORMAL
                'Abre um cupom fiscal vinculado cartão de crédito '                       
                If Bematech_FI_AbreComprovanteNaoFiscalVinculado(TpPagamento, "", "") <> 1 Then
                    GoTo LinhaBp
                End If
            Else

                ' Each query leaves its result in BematechRetornoTexto, so the value is copied
                ' right after each call, before the next query runs.
                If BematechChecaCOOECF(False, True) = False Then
                    GoTo LinhaBp
                End If
                Dim COOECF As String = BematechRetornoTexto
                If BematechNumeroOperacoesNaoFiscalECF(True) = False Then
                    GoTo LinhaBp
                End If
                Dim ContadorCupomN As String = BematechRetornoTexto

                Dim ContadorCOOTHC As String
                If ComTHC() = True Then
                    If BematechNumeroCreditoDebitoECF() = False Then
                        GoTo LinhaBp
                    End If
                    ContadorCOOTHC = BematechRetornoTexto
                Else
                    ' Without THC no credit/debit counter is read, and "0" makes the logged value
                    ' 1.
                    ContadorCOOTHC = "0"
                End If

                If ClassesMisterChefNet.Configuracoes.Config.ValidaVersaoV7_CV0909() Then

                    ' Names, documents or addresses that are only spaces become empty before they
                    ' are sent to the printer.
                    If Trim(Nome) = "" Then
                        Nome = String.Empty
                    End If

                    If Trim(CNPJ_CPF) = "" Then
                        CNPJ_CPF = String.Empty
                    End If

                    If Trim(Endereco) = "" Then
                        Endereco = String.Empty
                    End If

                    ' Looks up this printer's payment index for the serial and payment name;
                    ' ProcuraCampos1 leaves it in ComCLS.Retorno1, which the open call below uses.
                    Dim SQLComandoComp = String.Format("SELECT IndiceFormaPagamento FROM [FormasDePagamentoECF] WHERE [NumSerieECF] = {0} AND [FormaPagamento] = {1}", Util.Texto.banco(ClassesMisterChefNet.Configuracoes.Config.ConfigSerieECF, 0, False), Util.Texto.banco(TpPagamento, 0, False))
                    ComCLS.ProcuraCampos1("IndiceFormaPagamento", ClassesMisterChefNet.Configuracoes.Config.ConexaoDadosLocal, SQLComandoComp, Config.TemWEB)
                    If Bematech_FI_AbreComprovanteNaoFiscalVinculadoCV0909(1, ComCLS.Retorno1, CAO, 1, CNPJ_CPF, Nome, Endereco) <> 1 Then
                        GoTo LinhaBp
                    End If
                Else
                    'Abre um cupom fiscal vinculado cartão de crédito '
                    If Bematech_FI_AbreComprovanteNaoFiscalVinculado(TpPagamento, "", "") <> 1 Then
                        GoTo LinhaBp
                    End If
                End If

                ' Logs the next COO, next non-fiscal counter and next credit/debit counter, each
                ' read value plus one, with type CC; a COO read as 000123 is logged as 124. A
                ' failed log goes to the retry prompt even though the voucher is already open.
                If ComCLS.logECF(ConnL, False, SerieECF, 0, Util.Conversoes.Converters.C_dblCampo(COOECF) + 1, Now(), 0, 0, "", 0, "", 0, "", 0, "", "", "", False, ConfigDayECF, itemCaixa, itemLoja, NumeroECF, Util.Conversoes.Converters.C_dblCampo(ContadorCupomN) + 1, 0, Util.Conversoes.Converters.C_dblCampo(ContadorCOOTHC) + 1, "CC", False, False, 0, 0, 0, 0, 0, 0, 0, False, False, False, False, "", "", "", "", "", "", "", "", "", "", 0, "", Nothing, 0, Nothing, False, Nothing, Nothing, Nothing, 0) = False Then
                    GoTo LinhaBp
                End If
            End If
            ' Without the cut setting only one copy is printed, whatever ViasTEF was passed.
            If ConfigDiscado(arqTEF) = False Then  'se não imprime CUT
                ViasTEF = 1 'seto para imprimir apenas uma via
            End If

            '***IMPRIME O COMPROVANTE DE TEF VINCULADO - FIM***
            Contador = 0
            Contador3 = 0
            DadosCartao = ""
            Contador2 = 0
            ' Direct path: the body is at most 618 characters, not SitefPinpad, the ini
            ' Homologando value is "0", and all three text blocks are blank.
            If LinhaArqTEF.Length <= 618 And SitefPinpad = False And ComCLS.ReadConfig("TEF Padrao", "Homologando", "0", "C:\ms\misterchefnet\misterchefnet.ini") = "0" And Trim(DiscadoTXTTEF) = "" And Trim(GerencialTXTTEF) = "" And Trim(AdminTXTTEF) = "" Then

                For Contador = 1 To ViasTEF Step +1
                    'IF COMPROVANTE NÃO FISCAL VINCULADO É USADO PARA IMPRIMIR SOMENTE TEFS COM ALGUMAS CONDIÇÕES QUE TRATAMOS NO WHILE ACIMA (PARAMOS O WHILE CASO TENHA NECESSIDADE DO USUARIO EFETUAR ALGUMA AÇÃO COM SENHAS E ETC...), OUTROS CASOS
                    'SÃO IMPRESSOS DIRETAMENTE DO TXT DO TEF, EXEMPLO: RELATÓRIOS...
                    '***IMPRIME O TEF***
                    If Bematech_FI_UsaComprovanteNaoFiscalVinculado(LinhaArqTEF) <> 1 Then
                        GoTo LinhaBp
                    End If
                    '***IMPRIME O TEF - FIM***

                    '***SEPARADOR DO CORTE - INICIO***
                    If Contador <> ViasTEF Then
                        EspaçoAntesCorte = ""
                        For i = 0 To SaltoCorte(4) Step +1
                            EspaçoAntesCorte &= Space(1) & vbNewLine
                        Next
                        If Bematech_FI_UsaComprovanteNaoFiscalVinculado(EspaçoAntesCorte) <> 1 Then
                            GoTo LinhaBp
                        End If

                        If ComTHC() = True AndAlso ComCUT() = True Then
                            Bematech_FI_AcionaGuilhotinaMFD(0)
                        End If
                    End If
                Next
                '***SEPARADOR DO CORTE - FIM***

                If Bematech_FI_FechaComprovanteNaoFiscalVinculado() = 1 Then
                    VinculadoOk = True
                    Exit Try
                Else
                    GoTo LinhaBp
                End If
            Else
                '***CRIA ARQUIVO DE GERENCIAIS***
                Dim NomeArquivoGer As String = "C:\Ms\Misterchefnet\Gerencial.txt"
                ' Homologando "0" gives 0 here and chunks of 10 lines; "1" gives 9 and chunks of
                ' one line.
                Dim LinhasPularPós As Int32 = Int(ComCLS.ReadConfig("TEF Padrao", "Homologando", "0", "C:\ms\misterchefnet\misterchefnet.ini")) * 9

                'GRAVA ARQUIVO TEF DOS TEXTOS QUE NÂO PEDEM SENHAS OU RECEBEM AÇÂO E CONTINUA IMPRIMINDO DIRETO
                If ConfigDiscado(arqTEF) = True Then
                    ' The marker is added to the end of the body so the cut point can be found
                    ' again when the file is re-read below.
                    LinhaArqTEF &= "SITEF CUT=HABILITADO"
                End If
                ' A write failure leaves the method with False and shows no retry prompt.
                If ComCLS.WriteFileIO(NomeArquivoGer, LinhaArqTEF, True) = False Then
                    VinculadoOk = False
                    Exit Try
                End If
                Dim Pareq As Integer = 0
                Dim Contlinhas As Integer = 0

                For Contador = 1 To ViasTEF Step +1

                    ' The gerencial file is reopened for each copy so every copy reads it from the
                    ' start; each exit path below closes it.
                    Dim ArquivoTEFGer As New System.IO.StreamReader(NomeArquivoGer, System.Text.Encoding.Default)
                    Dim LinhaArqDiscadoTXTTEF As String = ""

                    ' Block mode applies only to the tef_dial program, and only for copy 1 when
                    ' the 711 or 713 text is present, or copy 2 when the 715 text is present;
                    ' other copies print the gerencial file.
                    If UCase(NomeProTef) = UCase("tef_dial.exe") And (Contador = 1 And (Trim(DiscadoTXTTEF) <> "" Or Trim(GerencialTXTTEF) <> "") Or Contador = 2 And Trim(AdminTXTTEF) <> "") Then
                        Dim SeparaCounter As String()
                        ' For copy 1 the 711 text is used if present, otherwise the 713 text;
                        ' other copies use the 715 text.
                        SeparaCounter = IIf(Contador = 1, IIf(Trim(DiscadoTXTTEF) <> "", DiscadoTXTTEF.Split(vbNewLine), GerencialTXTTEF.Split(vbNewLine)), AdminTXTTEF.Split(vbNewLine))

                        Contador2 = 0
                        For Each ArrayTXTDiscado In SeparaCounter
                            'Recebe uma string com as linhas do arquivo gerado pela função

                            ArrayTXTDiscado = Replace(ArrayTXTDiscado, vbNewLine, " ")
                            ' Any CR or LF left over from the split becomes a space, so each piece
                            ' stays on one printed line.
                            ArrayTXTDiscado = Replace(ArrayTXTDiscado, vbCr, " ")
                            ArrayTXTDiscado = Replace(ArrayTXTDiscado, vbLf, " ")

                            If Homolog = 1 Then
                                LinhaArqDiscadoTXTTEF = ArrayTXTDiscado
                            Else
                                LinhaArqDiscadoTXTTEF &= ArrayTXTDiscado & vbNewLine
                            End If

                            Contador2 = Contador2 + 1

                            ' With Homolog 0, Contador2 passes 10 after the eleventh piece, so 25
                            ' pieces go out as 11, 11 and then 3 through the flush below.
                            If Homolog = 1 Or (Homolog = 0 And Contador2 > 10) Then
                                'IMPRIME O TEF
                                If Bematech_FI_UsaComprovanteNaoFiscalVinculado(LinhaArqDiscadoTXTTEF) <> 1 Then
                                    ArquivoTEFGer.Close()
                                    GoTo LinhaBp
                                End If
                                Dim X As Integer
                                Dim Status1 As Integer = 0
                                Dim Status2 As Integer
                                Dim Status3 As Integer
                                Bematech_FI_RetornoImpressoraMFD(X, Status1, Status2, Status3)
                                ' A first status value below 128 counts as success and clears the
                                ' buffer; anything else goes to the retry prompt.
                                If Status1 < 128 Then
                                    LinhaArqDiscadoTXTTEF = ""
                                Else
                                    ArquivoTEFGer.Close()
                                    GoTo LinhaBp
                                End If
                                Contador2 = 0
                            End If
                        Next

                        ' Sends whatever pieces are left after the last full group of 11.
                        If Homolog = 0 And Contador2 > 0 And Contador2 < 11 Then
                            'IMPRIME O TEF
                            If Bematech_FI_UsaComprovanteNaoFiscalVinculado(LinhaArqDiscadoTXTTEF) <> 1 Then
                                ArquivoTEFGer.Close()
                                GoTo LinhaBp
                            End If
                            Dim X As Integer
                            Dim Status1 As Integer = 0
                            Dim Status2 As Integer
                            Dim Status3 As Integer
                            Bematech_FI_RetornoImpressoraMFD(X, Status1, Status2, Status3)
                            If Status1 < 128 Then
                                LinhaArqDiscadoTXTTEF = ""
                            Else
                                ArquivoTEFGer.Close()
                                GoTo LinhaBp
                            End If
                            Contador2 = 0
                        End If

                        ' After copy 1 in block mode, six single-space lines (Contador2 from 1 to
                        ' 6) are fed before the cut.
                        If ComTHC() = True And ComCUT() = True And Contador = 1 Then
                            ArrayTXTDiscado = " "
                            Contador2 = 1
                            Do
                                If Bematech_FI_UsaComprovanteNaoFiscalVinculado(ArrayTXTDiscado) <> 1 Then
                                    ArquivoTEFGer.Close()
                                    GoTo LinhaBp
                                End If
                                Contador2 = Contador2 + 1
                            Loop While Contador2 <= 6
                            Bematech_FI_AcionaGuilhotinaMFD(0)
                        End If
                    Else
                        ' The buffer starts as an empty string, never Nothing, so this loop ends
                        ' only through Exit Do or a jump to LinhaBp.
                        Do While LinhaArqDiscadoTXTTEF IsNot Nothing
                            'Recebe uma string com as linhas do arquivo gerado pela função
                            For Contlinhas = 1 To 10 - LinhasPularPós Step +1
                                Dim LinhaArqTEFGer As String = ArquivoTEFGer.ReadLine
                                If LinhaArqTEFGer Is Nothing Then
                                    Exit For
                                End If
                                ' The cut marker adds blank lines and sets Pareq to 1 so a cut
                                ' follows the send, but on the last copy of a non-SitefPinpad
                                ' print the marker is dropped and nothing is cut.
                                If InStr(LinhaArqTEFGer, "SITEF CUT=HABILITADO") <> 0 And (Contador <> ViasTEF Or SitefPinpad = True) Then 'aqui, somente na ultima linha do arquivo saíra cut
                                    For i = 0 To SaltoCorte(4) Step +1
                                        LinhaArqDiscadoTXTTEF &= Space(1) & vbNewLine
                                    Next
                                    Pareq = 1
                                    Exit For
                                Else
                                    If InStr(LinhaArqTEFGer, "SITEF CUT=HABILITADO") = 0 AndAlso LinhaArqTEFGer <> "" Then
                                        ' The last line of a full chunk gets no line break; blank
                                        ' lines and the marker line are left out.
                                        If Contlinhas = 10 - LinhasPularPós Then
                                            LinhaArqDiscadoTXTTEF &= LinhaArqTEFGer
                                        Else
                                            LinhaArqDiscadoTXTTEF &= LinhaArqTEFGer & vbNewLine
                                        End If
                                    End If
                                End If

                                ' A line containing NSU D-TEF, seen while Pareq is 0, pulls in the
                                ' next SaltoCorte(6) lines and ends the chunk; Pareq then becomes
                                ' 1, so a cut also follows this chunk.
                                If (InStr(LinhaArqTEFGer, "NSU D-TEF") <> 0) And (Pareq = 0) Then
                                    For Contador3 = 1 To SaltoCorte(6) Step +1
                                        LinhaArqDiscadoTXTTEF &= ArquivoTEFGer.ReadLine & vbNewLine
                                    Next
                                    Pareq = Pareq + 1
                                    Exit For
                                End If
                            Next
                            ' An empty chunk ends this copy only at the end of the file.
                            If LinhaArqDiscadoTXTTEF = "" Then
                                ' A chunk can be empty in the middle of the file when it held only
                                ' blank lines, so reading goes on; when LinhasPularPós is 10 or
                                ' more no line is read at all, so the loop must exit.
                                If Not ArquivoTEFGer.EndOfStream And LinhasPularPós < 10 Then Continue Do
                                Exit Do
                            End If

                            'IMPRIME O TEF
                            If Bematech_FI_UsaComprovanteNaoFiscalVinculado(LinhaArqDiscadoTXTTEF) <> 1 Then
                                ArquivoTEFGer.Close()
                                GoTo LinhaBp
                            End If
                            Dim X As Integer
                            Dim Status1 As Integer = 0
                            Dim Status2 As Integer
                            Dim Status3 As Integer
                            Bematech_FI_RetornoImpressoraMFD(X, Status1, Status2, Status3)
                            ' Same status rule as in block mode: a first value below 128 clears
                            ' the buffer, any other value goes to the retry prompt.
                            If Status1 < 128 Then
                                LinhaArqDiscadoTXTTEF = ""
                            Else
                                ArquivoTEFGer.Close()
                                GoTo LinhaBp
                            End If

                            ' Pareq goes to 2 after the cut, so one marker gives only one cut.
                            If Pareq = 1 AndAlso ComTHC() = True And ComCUT() = True Then
                                Bematech_FI_AcionaGuilhotinaMFD(0)
                                Pareq = Pareq + 1
                            End If
                        Loop
                    End If
                    ' Sends any text still in the buffer before this copy ends.
                    If LinhaArqDiscadoTXTTEF <> "" Then
                        If Bematech_FI_UsaComprovanteNaoFiscalVinculado(LinhaArqDiscadoTXTTEF) = 1 Then
                            'IMPRIME O TEF
                            LinhaArqDiscadoTXTTEF = ""
                        Else
                            ArquivoTEFGer.Close()
                            GoTo LinhaBp
                        End If
                    End If
                    ArquivoTEFGer.Close()
                Next
                '***CRIA ARQUIVO DE GERENCIAIS - FIM***

                'FECHA O COMPROVANTE
                If Bematech_FI_FechaComprovanteNaoFiscalVinculado() = 1 Then
                    VinculadoOk = True
                    Exit Try
                End If
            End If

LinhaBp:
            ' The keyboard is unlocked while the question is shown and locked again if the user
            ' chooses to retry.
            Call ClasseFuncoesGerais.KeyBloqueado(False)
            ' Answering No closes any open voucher and returns False.
            If MsgBox("A impressora não responde, tentar novamente ?", MsgBoxStyle.Question + vbYesNo, "TEF") = vbNo Then
                'FECHA UM CUPOM ABERTO ANTERIORMENTE
                Call Bematech_FI_FechaComprovanteNaoFiscalVinculado()
                Exit Try
            End If
            Call ClasseFuncoesGerais.KeyBloqueado(True)
            'FECHA UM CUPOM ABERTO ANTERIORMENTE
            Call Bematech_FI_FechaComprovanteNaoFiscalVinculado()
            ' The retry does not run this method again; it hands the same file and settings to
            ' BematechImprimeTEFADMECF, whose result becomes the return value.
            If BematechImprimeTEFADMECF(arqTEF, ViasTEF, comTempECF, ConnL, SerieECF, ConfigDayECF, itemCaixa, itemLoja, NumeroECF, ModeloECF) = True Then
                VinculadoOk = True
            Else
                VinculadoOk = False
            End If
        Catch ex As Exception
            ' Exceptions are logged and not rethrown, so the caller gets whatever VinculadoOk
            ' holds, which is False unless a success was already recorded.
            Call ClasseFuncoesGerais.KeyBloqueado(False)
            ComCLS.cErro.GravaLogErro(ex, Me, "", True)
        Finally
            ' The reader can still be open here when an exception happens during parsing.
            If ArquivoTEF IsNot Nothing Then
                ArquivoTEF.Close()
                ArquivoTEF.Dispose()
            End If
            ' Runs on every exit, including success, No at the prompt and exceptions, so the
            ' keyboard is never left locked.
            Call ClasseFuncoesGerais.KeyBloqueado(False)
        End Try
        Return VinculadoOk
    End Function

#End Region

End Class
