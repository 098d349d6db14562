' Runs the fiscal printer (ECF) steps around a Z reduction and the start of a period. Each
' operation is sent, by the model string, to a driver object (DARUMA32, _ecfBema, ClassesSweda,
' ClassesEpson, _ecfElgin, ClasseGECF), and the driver's reply is copied into the shared
' RetornoTexto or its error into RetornoErro. EmiteConjuntoZ drives the Z set. It transfers the
' summary map, closes pending tables and loads management reports. For UF "AL" it calls
' EmiteReabreCupomECF to issue and then cancel coupons for closed, ungenerated tables, and it then
' issues BNF coupons and stamps open items. Each call overwrites RetornoTexto and RetornoErro, so
' they must be read right after it, and each method reports an exception in a message box and
' returns False.
Imports System
Imports System.IO.Ports
Imports System.Runtime.InteropServices
Imports System.Security.Cryptography
Imports System.Windows.Forms
Imports Util
Imports Util.Conversoes
Imports ClassesSelleRioNet.Configuracoes
Imports ClassesSelleRioNet
Imports System.Data
Imports System.Data.SqlClient

Partial Public Class ClassesFiscais


    ''' <summary>
    ''' Issues a fiscal coupon for each closed table whose sale rows are not yet generated, then
    ''' cancels it at once, so the coupon exists on the printer without counting as a sale. It
    ''' returns True without printing when FinishingZConfere returns False, when the ini flag is not
    ''' "1" or when no table number is found. It returns False on any query or printer failure, and
    ''' also when the operator declines, with RetornoErro set to "SEM ERRO" so callers can tell a
    ''' refusal from an error.
    ''' </summary>
    Public Function EmiteReabreCupomECF(ByVal StringConexaoR As String, ByVal CaixaNome As String, ByVal DayECF As String, _
                                       ByVal ModeloECF As String, ByVal itemLoja As String, ByVal UF As String, _
                                       ByVal SerieECF As String, ByVal ComGTL As Boolean, ByVal ImpConferencia As Boolean, _
                                       ByVal RegEspecial As Boolean, ByVal HighCusto As Boolean, ByVal EmComando As Boolean, _
                                       ByVal Terminal As String, ByVal comTempECF As Boolean, ByVal NumeroECF As String, _
                                       ByVal NumeroCaixa As String, ByVal StringConexaoL As String, Optional ByVal ComTef As Boolean = False) As Boolean
        'este método identifica os cupons não emitidos ou cancelados e reemite os mesmos !

        Dim TextoMesa As String = Nothing
        ' Holds the COO read just before each emission; EmiteCupomECF and CancelaUltimoCupomECF
        ' both receive it, so the cancel targets the coupon just issued.
        Dim strRetGuardado As String = Nothing
        ' Holds the CCF read from the printer just before each emission; it is passed on to
        ' EmiteCupomECF.
        Dim ccfguardado As String = Nothing

        ' Default result, so an exception caught below leaves the function returning False.
        EmiteReabreCupomECF = False

        Try

            ' Nothing is reissued unless FinishingZConfere agrees for DayECF; otherwise the code
            ' jumps straight to returning True.
            If Me.ComCLS.FinishingZConfere(StringConexaoR, DayECF) Then

                Dim dSReab As New DataSet

                ' DISTINCT over table and GuidVenda gives one row per table and sale. A table with
                ' two sale guids therefore yields two rows and two coupons.
                If Not ComCLS.RetornaConsulta(dSReab, _
                                                    StringConexaoR, _
                                                    "SELECT DISTINCT [mEsa], GuidVenda FROM [Movimentação] WHERE [mEsa] > 0 AND [Encerrado] = 1 AND [Código Produto] IS NOT NULL AND [Gerado] = 0", _
                                                    False, True) Then
                    EmiteReabreCupomECF = False
                    Exit Function

                End If

                ' monta a string com os números de mesas
                Dim XcInt As Integer = 0
                ' Builds the comma list shown in the prompt and skips null table numbers; for
                ' example, tables 3 and 7 give "3, 7". TextoMesa starts as Nothing, and Trim turns
                ' that into "", so the first value starts the list.
                For XcInt = 0 To dSReab.Tables(0).Rows.Count - 1
                    If Not IsDBNull(dSReab.Tables(0).Rows(XcInt)("mEsa")) Then
                        If Trim(TextoMesa) = "" Then
                            TextoMesa = dSReab.Tables(0).Rows(XcInt)("mEsa")
                        Else
                            TextoMesa += ", " & dSReab.Tables(0).Rows(XcInt)("mEsa")
                        End If
                    End If
                Next

                ' se a leitura da configuração for = 1 emite a pergunta para que as mesas sejam fechadas e emitido os cupons
                If Me.ComCLS.ReadConfig("ECF", "EmiteCancela", "0", "C:\ms\sellerionet\sellerionet.ini") = "1" Then
                    If Trim(TextoMesa) <> "" Then
                        ' With EmComando False the message only informs and reissue goes ahead;
                        ' with True the operator is asked, and a No answer stops before anything
                        ' is printed.
                        If EmComando = False Then
                            MsgBox("As mesas (" & TextoMesa & ") estão abertas, devendo ser emitidos os cupons fiscais após a impressão da redução Z !", MsgBoxStyle.Information, Config.paf_nome)
                        Else
                            If MsgBox("As mesas (" & TextoMesa & ") estão abertas, devendo ser emitidos os cupons fiscais para a impressão da redução Z, continuar ?", MsgBoxStyle.Question + MsgBoxStyle.YesNo, Config.paf_nome) = MsgBoxResult.No Then
                                ' Marks the refusal as not an error, although the function still
                                ' returns False.
                                RetornoErro = "SEM ERRO"
                                Exit Function

                            End If
                        End If

                        ' efetua a reemissão do subtotal, com a indexação do item

                        XcInt = 0
                        ' Each row goes through subtotal, COO, CCF, issue and cancel in that
                        ' order. A failure at any step ends the loop, and tables already handled
                        ' stay issued and cancelled.
                        For XcInt = 0 To dSReab.Tables(0).Rows.Count - 1
                            If Not IsDBNull(dSReab.Tables(0).Rows(XcInt)("Mesa")) Then
                                ' subtotaliza e retorna se usa desconto/acréscimo

                                If Not Me.ComCLS.SubtotalNumeroRetorno(dSReab.Tables(0).Rows(XcInt)("mEsa"), HighCusto) Then
                                    EmiteReabreCupomECF = False
                                    Exit Function
                                End If

                                ' Retorno1 is read right after the subtotal call, before later
                                ' calls can change it.
                                Dim ComDes As String = Trim(Me.ComCLS.Retorno1)

                                ' captura o COO

                                If Not ChecaCOOECF(ModeloECF, False, False, True) Then
                                    EmiteReabreCupomECF = False
                                    Exit Function
                                Else
                                    strRetGuardado = Trim(RetornoTexto)
                                End If

                                ' captura o CCF

                                If Not ChecaCCFECF(ModeloECF, False, False, True) Then
                                    EmiteReabreCupomECF = False
                                    Exit Function
                                Else
                                    ccfguardado = Trim(RetornoTexto)
                                End If

                                ' Stays Nothing when the row's GuidVenda is null, and is then
                                ' passed as Nothing to both the issue and the cancel.
                                Dim dGuidVenda As String = Nothing

                                ' obtém o guid da venda

                                If Not IsDBNull(dSReab.Tables(0).Rows(XcInt)("GuidVenda")) Then
                                    dGuidVenda = dSReab.Tables(0).Rows(XcInt)("GuidVenda").ToString
                                End If

                                ' emite o cupom fiscal

                                If Not EmiteCupomECF(ModeloECF, _
                                                     itemLoja, _
                                                     "", _
                                                     "mEsa", _
                                                     dSReab.Tables(0).Rows(XcInt)("mEsa"), _
                                                     "", _
                                                     0, _
                                                     False, _
                                                     ComDes, _
                                                     0, _
                                                     0, _
                                                     0, _
                                                     0, _
                                                     0, _
                                                     0, _
                                                     UF, _
                                                     SerieECF, _
                                                     "999", _
                                                     ComGTL, _
                                                     ImpConferencia, _
                                                     RegEspecial, _
                                                     False, _
                                                     HighCusto, _
                                                     Terminal, _
                                                     "", _
                                                     "", _
                                                     "", _
                                                     False, _
                                                     "", _
                                                     comTempECF, _
                                                     NumeroCaixa, _
                                                     StringConexaoR, _
                                                     DayECF, _
                                                     NumeroECF, _
                                                     StringConexaoL, _
                                                     strRetGuardado, _
                                                     ccfguardado, _
                                                     ComTef, _
                                                     False, _
                                                     True, _
                                                     0, _
                                                     "0", _
                                                     "0", _
                                                     0, False, _
                                                     0, _
                                                     0, _
                                                     "", _
                                                     False, _
                                                     Nothing, dGuidVenda, 0, False, "Cartao") Then
                                    EmiteReabreCupomECF = False
                                    Exit Function
                                End If

                                ' cancela o cupom para que não acuse como venda cancelada
                                ' apenas o cupom fica reemitido, mas com o status cancelado

                                If Not CancelaUltimoCupomECF(ModeloECF, strRetGuardado, False, comTempECF, _
                                                             StringConexaoL, _
                                                             SerieECF, NumeroECF, UF, NumeroCaixa, itemLoja, DayECF, False, dGuidVenda) Then
                                    EmiteReabreCupomECF = False
                                    Exit Function
                                End If
                            End If
                        Next
                    End If
                End If

                ' Also runs when the flag is off or the list is empty. A failure here returns
                ' False even though coupons may already have been issued and cancelled.
                If Not ComCLS.ZeraConsulta(dSReab) Then
                    EmiteReabreCupomECF = False
                    Exit Function
                End If
            End If

            ' Reached only when every step above succeeded or was skipped.
            EmiteReabreCupomECF = True

        Catch EX As Exception

            ' The exception is only shown; the function returns the False set at its start.
            MsgBox(EX.Message)

        End Try
    End Function

    ''' <summary>
    ''' Opens a fiscal period, mostly by printing a cash supply of ValorECF as money. The AFRAC,
    ''' DARUMA318, EPSON and ZPM cases are empty, so they fall through to Return True without
    ''' printing, as does Exit Select for zero values.
    ''' </summary>
    Public Function PeriodoInicializaECF(ByVal ModeloECF As String, ByVal ValorECF As String, ByVal comTempECF As Boolean) As Boolean
        Dim strGui As String

        Me.RetornoErro = ""

        strGui = ""

        Try
            ' The COO is read only under this version flag; otherwise strGui stays "" when it is
            ' handed to BematechCancelaCupomECF.
            If Config.ValidaVersaoV7_CV0909 Then
                If ChecaCOOECF(ModeloECF, True, False, True) Then
                    strGui = RetornoTexto
                End If
            End If

            Select Case ModeloECF
                Case "AFRAC"
                Case "G-ECF"
                    ' G-ECF hands the raw value to its own period start and returns that result
                    ' without setting RetornoTexto.
                    If ClasseGECF.GECFInicializaPeriodo(ValorECF) Then
                        Return True
                    Else
                        Return False
                    End If
                Case "DARUMA318"
                Case "DARUMA 345"
                    ' A value of 0 or less, such as "0", leaves the Select and ends in Return True
                    ' with no supply printed.
                    If Converters.CDbl2(ValorECF) <= 0 Then Exit Select
                    If Not DARUMA32.DarumaImprimeSuprimentoECF(ValorECF, "DINHEIRO") Then
                        RetornoErro = DARUMA32.ExibeErro
                        Return False

                    Else
                        RetornoTexto = DARUMA32.ExibeRetorno
                        Return True
                    End If
                Case "DARUMA 600"
                    ' This branch has no zero check, so the supply is sent for any value.
                    If Not DARUMA32.DarumaImprimeSuprimentoECF(ValorECF, "DINHEIRO") Then
                        RetornoErro = DARUMA32.ExibeErro
                        Return False

                    Else
                        RetornoTexto = DARUMA32.ExibeRetorno
                        Return True
                    End If
                Case "BEMATECH MP20"
                    If Not _ecfBema.BematechImprimeSuprimentoECF(ValorECF, "DINHEIRO") Then
                        RetornoErro = _ecfBema.ExibeErro
                        Return False

                    Else
                        RetornoTexto = _ecfBema.ExibeRetorno
                        Return True
                    End If
                Case "BEMATECH RESTAURANTE"
                    ' Same call as MP20, but the payment name is passed as "Dinheiro" rather than
                    ' "DINHEIRO".
                    If Not _ecfBema.BematechImprimeSuprimentoECF(ValorECF, "Dinheiro") Then
                        RetornoErro = _ecfBema.ExibeErro
                        Return False

                    Else
                        RetornoTexto = _ecfBema.ExibeRetorno
                        Return True
                    End If
                Case "BEMATECH MP2000", "BEMATECH MP25", "BEMATECH MP4200"
                    ' These models open and cancel an empty coupon before the supply. The zero
                    ' check comes after that, so a value of 0 still opens and cancels a coupon and
                    ' then returns True.
                    If Not _ecfBema.BematechAbreCupomECF("", "", "", 0, comTempECF, False, True, "", "") Then
                        RetornoErro = _ecfBema.ExibeErro
                        Return False
                    Else
                        If Not _ecfBema.BematechCancelaCupomECF(strGui) Then
                            RetornoErro = _ecfBema.ExibeErro
                            Return False
                        Else
                            If Converters.CDbl2(ValorECF) <= 0 Then Exit Select
                            If Not _ecfBema.BematechImprimeSuprimentoECF(ValorECF, "Dinheiro") Then
                                RetornoErro = _ecfBema.ExibeErro
                                Return False
                            Else
                                RetornoTexto = _ecfBema.ExibeRetorno
                                Return True
                            End If
                        End If
                    End If
                Case "EPSON"
                Case "SWEDA MFD"
                    If Not ClassesSweda.SwedaImprimeSuprimentoECF(ValorECF, "DINHEIRO") Then
                        RetornoErro = ClassesSweda.ExibeErro
                        Return False

                    Else
                        RetornoTexto = ClassesSweda.ExibeRetorno
                        Return True
                    End If
                Case "ZPM"
                Case "ELGIN LOGGER"
                    ' Elgin follows the same order: open, cancel, and then print the supply only
                    ' when the value is above zero.
                    If Not _ecfElgin.ElginAbreCupomECF("", "", "", "", "", 0, comTempECF, True) Then
                        RetornoErro = _ecfElgin.ExibeErro
                        Return False
                    Else
                        If Not _ecfElgin.ElginCancelaCupomECF() Then
                            RetornoErro = _ecfElgin.ExibeErro
                            Return False
                        Else
                            If Converters.CDbl2(ValorECF) <= 0 Then Exit Select
                            If Not _ecfElgin.ElginImprimeSuprimentoECF(ValorECF, "Dinheiro") Then
                                RetornoErro = _ecfElgin.ExibeErro
                                Return False
                            Else
                                RetornoTexto = _ecfElgin.ExibeRetorno
                                Return True
                            End If
                        End If
                    End If
                Case Else
                    ' Any model string not listed ends here with an error text and False.
                    Me.RetornoErro = "MODELO NAO EXISTENTE"
                    Return False
            End Select

            ' Reached by the empty cases and by every Exit Select.
            Return True
        Catch EX As Exception

            ' The function result is never assigned on this path, so it returns the default False.
            MsgBox(EX.Message)
        End Try

    End Function

    ''' <summary>
    ''' Reads from the printer the counter of the named report (CER). With Emitido True,
    ''' RetornoTexto keeps the trimmed reply; with False it holds the reply plus one, so a reply of
    ''' 12 gives 13, the number the next report will take. G-ECF and the empty cases return True
    ''' without querying and leave RetornoTexto as the previous call left it.
    ''' </summary>
    Public Function ChecaCERECF(ByVal ModeloECF As String, ByVal NomeRelatorio As String, ByVal Emitido As Boolean) As Boolean
        ' Default result, so the exception path returns False.
        ChecaCERECF = False

        frmClear("")

        Try

            ' The log line is written on entry, before any printer query.
            If logOn = True Then logFile("ChecaCERECF", True, "com SUCESSO")

            Select Case ModeloECF
                Case "AFRAC"
                Case "G-ECF"
                    Return True
                Case "DARUMA 600"
                    If Not DARUMA32.DarumaChecaCERECF(NomeRelatorio) Then
                        RetornoErro = DARUMA32.ExibeErro
                        Return False

                    Else
                        If Emitido = True Then
                            RetornoTexto = Trim(DARUMA32.ExibeRetorno)
                            Return True
                        Else
                            ' The sum is a number, and it is stored into the string RetornoTexto
                            ' by implicit conversion.
                            RetornoTexto = CDbl2(Trim(DARUMA32.ExibeRetorno)) + 1
                            Return True
                        End If
                    End If
                Case "DARUMA 345", "DARUMA318"
                Case "BEMATECH RESTAURANTE"
                Case "BEMATECH MP20", "BEMATECH MP25", "BEMATECH MP2000", "BEMATECH MP4200"
                    If Not _ecfBema.BematechChecaCERECF(NomeRelatorio) Then
                        RetornoErro = _ecfBema.ExibeErro
                        Return False

                    Else
                        If Emitido = True Then
                            RetornoTexto = Trim(_ecfBema.ExibeRetorno)
                            Return True
                        Else
                            RetornoTexto = CDbl2(Trim(_ecfBema.ExibeRetorno)) + 1
                            Return True
                        End If
                    End If
                Case "EPSON"
                    If Not ClassesEpson.EpsonChecaCERECF(NomeRelatorio) Then
                        RetornoErro = ClassesEpson.ExibeErro
                        Return False

                    Else
                        If Emitido = True Then
                            RetornoTexto = Trim(ClassesEpson.ExibeRetorno)
                            Return True
                        Else
                            RetornoTexto = CDbl2(Trim(ClassesEpson.ExibeRetorno)) + 1
                            Return True
                        End If
                    End If
                Case "SWEDA MFD"
                    If Not ClassesSweda.SwedaChecaCERECF(NomeRelatorio) Then
                        RetornoErro = ClassesSweda.ExibeErro
                        Return False

                    Else
                        If Emitido = True Then
                            RetornoTexto = Trim(ClassesSweda.ExibeRetorno)
                            Return True
                        Else
                            RetornoTexto = CDbl2(Trim(ClassesSweda.ExibeRetorno)) + 1
                            Return True
                        End If
                    End If
                Case "ZPM"
                Case "ELGIN LOGGER"
                    If Not _ecfElgin.ElginChecaCERECF(NomeRelatorio) Then
                        RetornoErro = _ecfElgin.ExibeErro
                        Return False

                    Else
                        If Emitido = True Then
                            RetornoTexto = Trim(_ecfElgin.ExibeRetorno)
                            Return True
                        Else
                            RetornoTexto = CDbl2(Trim(_ecfElgin.ExibeRetorno)) + 1
                            Return True
                        End If
                    End If
                Case Else
                    ' Unlisted models get this error text and False.
                    RetornoErro = "MODELO NÃO EXISTENTE"
                    Return False
            End Select

            ' Reached by the empty Case branches.
            Return True

        Catch EX As Exception

            ' The function returns the False set at its start.
            MsgBox(EX.Message)

        End Try

    End Function

    ''' <summary>
    ''' Runs the fixed sequence of steps tied to a Z reduction and stops at the first step that
    ''' fails, so the steps before it stay done. ModoBackGround skips everything, and modoManual
    ''' skips only the first closing of pending tables.
    ''' </summary>
    Public Function EmiteConjuntoZ(ByVal RemotaConexao As String, ByVal ModeloECF As String, ByVal UF As String, _
                                   ByVal comTempECF As Boolean, ByVal SerieECF As String, ByVal L_Conexao As String, _
                                   ByVal NumeroCaixa As String, ByVal itemLoja As String, ByVal NumeroECF As String, _
                                   ByVal DayECF As String, ByVal Computador As String, _
                                   ByVal ComGTL As Boolean, ByVal ImpConferencia As Boolean, _
                                   ByVal RegEspecial As Boolean, ByVal HighCusto As Boolean, _
                                   ByVal Terminal As String, ByVal EmComando As Boolean, _
                                   Optional ByVal ModoBackGround As Boolean = False, Optional ByVal modoManual As Boolean = False) As Boolean

        EmiteConjuntoZ = False

        Try

            ' Background mode returns True at once, so when the ModoBackGround test further down
            ' is reached, ModoBackGround is always False there.
            If ModoBackGround = True Then
                Return True
            End If

            Dim strGui, ccf As String
            strGui = ""
            ccf = ""
            ' strGui and ccf start empty and are handed to RetornaChavesUltimaZ. strGui then goes
            ' to TranfereMapaResumoLocal together with the local connection.
            Me.RetornaChavesUltimaZ(ModeloECF, SerieECF, NumeroECF, strGui, ccf)

            If Not ComCLS.TranfereMapaResumoLocal(L_Conexao, False, NumeroCaixa, SerieECF, strGui) Then
                EmiteConjuntoZ = False
                Exit Function
            End If

            ' se não for feita para mais de uma Z
            If ModoBackGround = False And modoManual = False Then
                ' Pending tables are closed for DayECF only in the automatic run; with modoManual
                ' this step is skipped.
                ComCLS.FechaMesaPendentes(ModeloECF, DayECF, SerieECF)
            End If

            ' Management reports are loaded before any coupon is issued, and this result is not
            ' checked.
            CarregaRelatorioGerencialECF(ModeloECF)

            ' se for uma região que obriga a reimpressão dos cupons abertos
            ' chama o método abaixo, caso contrário não chama

            If UF = "AL" Then
                ' Only for UF "AL" are closed, ungenerated tables issued and cancelled; the
                ' computer name is passed as the caixa name.
                If Not EmiteReabreCupomECF(RemotaConexao, Computador, DayECF, ModeloECF, itemLoja, UF, _
                                            SerieECF, ComGTL, ImpConferencia, RegEspecial, HighCusto, _
                                            EmComando, Terminal, comTempECF, NumeroECF, NumeroCaixa, L_Conexao) Then
                    EmiteConjuntoZ = False
                    Exit Function
                End If
            End If

            ' emite cupons de entrada BNF

            If Not EmiteCupomBNF(RemotaConexao, ModeloECF, UF, comTempECF, SerieECF, False, L_Conexao, _
                                 DayECF, NumeroCaixa, itemLoja, NumeroECF, DayECF) Then
                EmiteConjuntoZ = False
                Exit Function
            End If

            ' Stamps open items after the BNF coupons; a failure here ends the run with False.
            If Not StampEmAbertoECF(RemotaConexao, ModeloECF, UF, SerieECF, _
                                       L_Conexao, DayECF, NumeroCaixa, itemLoja, NumeroECF) Then
                EmiteConjuntoZ = False
                Exit Function
            End If

            ' With EmComando, a second closing pass uses the model detected by ComCLS, today's
            ' date in short format and the configured printer series instead of the parameters.
            If EmComando = True Then
                ComCLS.FechaMesaPendentes(ComCLS.VerificaModeloECF, Now.ToShortDateString, Config.Config_Perifericos_Serie_ECF)
            End If

            Return True

        Catch EX As Exception

            ' The function returns the False set at its start.
            MsgBox(EX.Message)

        End Try
    End Function


End Class
