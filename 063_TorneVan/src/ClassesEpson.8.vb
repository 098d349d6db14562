' Wraps calls to Epson fiscal-printer functions for non-fiscal reports, linked receipt text, cash
' drawer, counters and fiscal memory reads, and each returns only a success flag. Most functions
' follow the same pattern: frmClear, one or more printer calls whose status goes into the shared
' iRET, and on a nonzero status the message from EpsonRetornoECF goes into EpsonRetornoErro while
' the shared ErroLeve flag decides whether the failure still counts as success. Any data read from
' the printer is left in the shared EpsonRetornoTexto, so callers must read that field right after
' a True result and before the next call overwrites it.
Imports System.IO.Ports
Imports Microsoft.VisualBasic
Imports System.Runtime.InteropServices
Imports System.IO
Imports System.Drawing.Printing
Imports MisterNetECF.DARUMA32
Imports ClassesMisterChefNet
Imports ClassesMisterChefNet.Configuracoes

Partial Module ClassesEpson
    ''' <summary>
    ''' Writes the text to a work file and prints it back one line at a time inside a management
    ''' report. With a nonzero "Quebra Gerencial" setting, the report is closed and reopened every N
    ''' printed lines. Any exception is logged and yields False, while the Finally still closes the
    ''' reader.
    ''' </summary>
    Public Function EpsonImprimeRelatorioGerencialVelhaECF(ByVal TextoECF As String, ByVal NomeRelatorio As String) As Boolean
        Dim retornoFun As Boolean = False

        frmClear()

        Dim st As StreamReader = Nothing

        Try
            Dim CaminhoFile As String = "C:\Ms\Misterchefnet\Gerencial.txt"

            ' The old file is deleted first, so the reader sees only this call's text.
            If System.IO.File.Exists(CaminhoFile) Then Kill(CaminhoFile)
            If Not ComCLS.WriteFileIO(CaminhoFile, TextoECF, True) Then
                Return False
            End If

            ' Zero turns off the report splitting. CInt throws on a non-numeric setting, and the
            ' Catch then logs it and returns False.
            Dim QuebraGerencial As Integer = CInt(ComCLS.ReadConfig("ECF", "Quebra Gerencial", "0", "C:\ms\misterchefnet\misterchefnet.ini"))

            Dim Rel As String = ""
            st = New StreamReader(CaminhoFile)
            Dim Cabeca As Integer = 0
            Dim LinhaTXT As String

            Dim Delay As Integer = 0

            ' A report must be open before the first line, because the break logic below only
            ' closes and reopens one.
            If Not EpsonAbreRelatorioGerencial(NomeRelatorio) Then
                Return False
            End If
InicioRG:
            ' ReadLine returns Nothing at end of file, and VB string comparison treats that like
            ' "". The last pass therefore prints nothing and only ends the loop.
            LinhaTXT = st.ReadLine()

            ' Blank lines are skipped entirely: they are neither printed nor counted towards the
            ' break.
            If LinhaTXT <> "" Then
                Rel = Rel & LinhaTXT
            End If

            If Rel <> "" Then
                If QuebraGerencial <> 0 Then
                    If QuebraGerencial = Delay Then
                        If Not EpsonFechaRelatorioGerencialECF(True) Then
                            Return False
                        Else
                            If Not EpsonAbreRelatorioGerencial(NomeRelatorio) Then
                                Return False
                            Else
                                Delay = 0
                            End If
                        End If
                    End If
                End If

                If QuebraGerencial <> 0 Then Delay += 1
                iRET = 0
                iRET = EPSON_NaoFiscal_Imprimir_Linha(Rel)

                Rel = ""

                ' A light error lets printing continue with the next line. Any other error returns
                ' False at once and leaves the current report open.
                If iRET <> 0 Then
                    EpsonRetornoErro = EpsonRetornoECF(iRET <> 0)
                    If ErroLeve Then
                        retornoFun = True
                    Else
                        Return False
                    End If
                End If

            End If

            If LinhaTXT IsNot Nothing Then GoTo InicioRG

            If Rel <> "" Then
                iRET = 0
                iRET = EPSON_NaoFiscal_Abrir_Relatorio_Gerencial(Rel)

                Rel = ""

                If iRET <> 0 Then
                    EpsonRetornoErro = EpsonRetornoECF(True)
                    If ErroLeve Then
                        retornoFun = True
                    Else
                        Return False
                    End If
                End If
            End If

            retornoFun = True
        Catch ex As Exception
            ComCLS.cErro.GravaLogErro(ex)
        Finally
            If st IsNot Nothing Then st.Close()
        End Try

        Return retornoFun
    End Function
    ''' <summary>
    ''' Prints a linked-receipt block in a single call from entries 1 to 15 of the shared textoCampo
    ''' array, and entry 0 is not used. Those rows must be filled before this is called.
    ''' </summary>
    Public Function EpsonImprimeTextoVinculadoECF15() As Boolean
        Dim retornoFun As Boolean = False

        frmClear()

        Try
            iRET = 0

            iRET = EPSON_NaoFiscal_Imprimir_15Linhas(textoCampo(1).row, textoCampo(2).row, textoCampo(3).row, textoCampo(4).row, textoCampo(5).row,
                                                     textoCampo(6).row, textoCampo(7).row, textoCampo(8).row, textoCampo(9).row, textoCampo(10).row,
                                                     textoCampo(11).row, textoCampo(12).row, textoCampo(13).row, textoCampo(14).row, textoCampo(15).row)


            ' A light error exits through Fin with True, and any other error with False. The trim
            ' of EpsonRetornoTexto is then skipped.
            If iRET <> 0 Then
                EpsonRetornoErro = EpsonRetornoECF(True)
                If ErroLeve Then
                    retornoFun = True
                    GoTo Fin
                Else
                    retornoFun = False
                    GoTo Fin
                End If
            End If

            EpsonRetornoTexto = Trim(EpsonRetornoTexto)
            retornoFun = True

        Catch ex As Exception
            ComCLS.cErro.GravaLogErro(ex)
        End Try
Fin:
        Return retornoFun
    End Function
    ''' <summary>
    ''' Prints every array element as its own line, using ToString, so a Nothing element throws and
    ''' ends in the Catch. A light error on one line moves on to the next, while any other error
    ''' jumps to Fin. There retornoFun was never set, so it is still False.
    ''' </summary>
    Public Function EpsonImprimeTextoVinculadoECFEX(ByVal texto As Object()) As Boolean
        Dim retornoFun As Boolean

        frmClear()

        Try
            For I = 0 To texto.Length - 1
                iRET = 0
                iRET = EPSON_NaoFiscal_Imprimir_LinhaEX(texto(I).ToString)
                If iRET <> 0 Then
                    EpsonRetornoErro = EpsonRetornoECF(True)
                    If Not ErroLeve Then GoTo Fin
                End If
            Next

            EpsonRetornoTexto = Trim(EpsonRetornoTexto)
            retornoFun = True

        Catch ex As Exception
            ComCLS.cErro.GravaLogErro(ex)
        End Try
Fin:
        Return retornoFun
    End Function
    ''' <summary>
    ''' Prints the lines like the plain variant, but treats any line containing "(SiTef)", or
    ''' "AUTTAR" in any case, as a marker. The first such marker cuts the paper once, and no marker
    ''' line is ever printed.
    ''' </summary>
    Public Function EpsonImprimeTextoVinculadoECFEX_Sitef(ByVal texto As Object(), ByVal numVias As Integer) As Boolean
        Dim retornoFun As Boolean

        frmClear()

        Dim corte As Boolean = False

        Try
            For I = 0 To texto.Length - 1
                iRET = 0

                If texto(I).ToString.Contains("(SiTef)") = True Or texto(I).ToString.ToUpper.Contains("AUTTAR") = True Then
                    If corte = False Then
                        EPSON_Impressora_Cortar_Papel()
                        corte = True
                    End If
                Else
                    iRET = EPSON_NaoFiscal_Imprimir_LinhaEX(texto(I).ToString)
                    If iRET <> 0 Then
                        EpsonRetornoErro = EpsonRetornoECF(True)
                        If Not ErroLeve Then GoTo Fin
                    End If
                    ' When numVias is 1, the loop stops right after the first printed non-marker
                    ' line, so the remaining elements are not printed.
                    If numVias = 1 Then Exit For
                End If

            Next

            EpsonRetornoTexto = Trim(EpsonRetornoTexto)
            retornoFun = True

        Catch ex As Exception
            ComCLS.cErro.GravaLogErro(ex)
        End Try
Fin:
        Return retornoFun
    End Function
    ''' <summary>
    ''' Opens the cash drawer. On any failure the message box appears before the light or hard error
    ''' decision, so the user sees it even when the function returns True.
    ''' </summary>
    Public Function EpsonAbreGavetaECF() As Boolean
        Dim retornoFun As Boolean = False

        frmClear()

        Try
            iRET = 0

            iRET = EPSON_Impressora_Abrir_Gaveta()

            If iRET <> 0 Then
                EpsonRetornoErro = EpsonRetornoECF(False)
                MsgBox("Erro na abertura de gaveta !", MsgBoxStyle.Exclamation, Config.paf_nome)
                If ErroLeve Then
                    retornoFun = True
                    GoTo Fim
                Else
                    retornoFun = False
                    GoTo Fim
                End If
            End If

            EpsonRetornoTexto = Trim(EpsonRetornoTexto)
            retornoFun = True

        Catch ex As Exception
            ComCLS.cErro.GravaLogErro(ex)
        End Try
Fim:
        Return retornoFun
    End Function
    ''' <summary>
    ''' Cancels the linked receipt identified by COO and then closes the cancellation. Both steps
    ''' are needed: a failed cancel never reaches the close.
    ''' </summary>
    Public Function EpsonEstornoVinculado(ByVal COO As String) As Boolean
        Dim retornoFun As Boolean = False

        frmClear()

        Try
            iRET = 0

            iRET = EPSON_NaoFiscal_Cancelar_CCD("", "", 2, "", COO)

            If iRET <> 0 Then
                EpsonRetornoErro = EpsonRetornoECF(True)
                If ErroLeve Then
                    retornoFun = True
                    GoTo Fin
                Else
                    retornoFun = False
                    GoTo Fin
                End If
            End If

            iRET = EPSON_NaoFiscal_Fechar_CCD(True)
            If iRET <> 0 Then
                EpsonRetornoErro = EpsonRetornoECF(True)
                ' A failed close gives True only when the error was light, the same outcome as the
                ' explicit branches above.
                retornoFun = ErroLeve
                GoTo Fin
            End If

            retornoFun = True
        Catch ex As Exception
            ComCLS.cErro.GravaLogErro(ex)
        End Try
Fin:
        Return retornoFun
    End Function
    ''' <summary>
    ''' Reads the counters string and keeps only the six characters Meio returns from position 43 of
    ''' the trimmed text, left in EpsonRetornoTexto. MostraErro is passed to EpsonRetornoECF, so
    ''' callers can run this check without an error prompt.
    ''' </summary>
    Public Function EpsonChecaCCFECF(Optional ByVal MostraErro As Boolean = True) As Boolean
        Dim retornoFun As Boolean = False

        frmClear(100)

        Try
            iRET = 0

            iRET = EPSON_Obter_Contadores(EpsonRetornoTexto)

            If iRET <> 0 Then
                EpsonRetornoErro = EpsonRetornoECF(MostraErro)

                If ErroLeve Then
                    retornoFun = True
                    GoTo fim
                Else
                    retornoFun = False
                    GoTo fim
                End If
            End If

            EpsonRetornoTexto = Meio(Trim(EpsonRetornoTexto), 43, 6)

            retornoFun = True
        Catch ex As Exception
            ' Here and in EpsonUltimoItemVendido, an exception also calls KeyBloqueado(False)
            ' before logging, which the other counter readers do not do.
            ClassesMisterChefNet.ClasseFuncoesGerais.KeyBloqueado(False)
            ComCLS.cErro.GravaLogErro(ex)
        End Try
fim:
        Return retornoFun
    End Function
    ''' <summary>
    ''' Uses the same counters call as EpsonChecaCCFECF but keeps the six characters at position 19.
    ''' The four counter readers differ only in this offset: 19, 25, 37 and 43.
    ''' </summary>
    Public Function EpsonNumeroOperacoesNaoFiscalECF() As Boolean
        Dim retornoFun As Boolean = False

        frmClear(100)

        Try
            iRET = 0

            iRET = EPSON_Obter_Contadores(EpsonRetornoTexto)

            If iRET <> 0 Then
                EpsonRetornoErro = EpsonRetornoECF(True)
                If ErroLeve Then
                    retornoFun = True
                    GoTo fim
                Else
                    retornoFun = False
                    GoTo fim
                End If
            End If

            EpsonRetornoTexto = Meio(Trim(EpsonRetornoTexto), 19, 6)

            retornoFun = True
        Catch ex As Exception
            ComCLS.cErro.GravaLogErro(ex)
        End Try
fim:
        Return retornoFun
    End Function
    ''' <summary>
    ''' Same counters read, keeping the six characters at position 25.
    ''' </summary>
    Public Function EpsonNumeroCreditoDebitoECF() As Boolean
        Dim retornoFun As Boolean = False

        frmClear(100)

        Try
            iRET = 0

            iRET = EPSON_Obter_Contadores(EpsonRetornoTexto)

            If iRET <> 0 Then
                EpsonRetornoErro = EpsonRetornoECF(True)
                If ErroLeve Then
                    retornoFun = True
                    GoTo fim
                Else
                    retornoFun = False
                    GoTo fim
                End If
            End If

            EpsonRetornoTexto = Meio(Trim(EpsonRetornoTexto), 25, 6)

            retornoFun = True
        Catch ex As Exception
            ComCLS.cErro.GravaLogErro(ex)
        End Try
fim:
        Return retornoFun
    End Function
    ''' <summary>
    ''' Same counters read, keeping the six characters at position 37.
    ''' </summary>
    Public Function EpsonNumeroRelatorioGerencialECF() As Boolean
        Dim retornoFun As Boolean = False

        frmClear(100)

        Try
            iRET = 0

            iRET = EPSON_Obter_Contadores(EpsonRetornoTexto)

            If iRET <> 0 Then
                EpsonRetornoErro = EpsonRetornoECF(True)
                If ErroLeve Then
                    retornoFun = True
                    GoTo fim
                Else
                    retornoFun = False
                    GoTo fim
                End If
            End If

            EpsonRetornoTexto = Meio(Trim(EpsonRetornoTexto), 37, 6)

            retornoFun = True
        Catch ex As Exception
            ComCLS.cErro.GravaLogErro(ex)
        End Try
fim:
        Return retornoFun
    End Function

#Region "Coisas Chatas"
    Public Function EpsonUltimoItemVendido() As Boolean
        Dim retornoFun As Boolean = False

        frmClear(10)

        Try
            iRET = 0

            iRET = EPSON_Obter_Numero_Ultimo_Item(EpsonRetornoTexto)

            If iRET <> 0 Then
                EpsonRetornoErro = EpsonRetornoECF(True)
                If ErroLeve Then
                    retornoFun = True
                    GoTo Fim
                Else
                    retornoFun = False
                    GoTo Fim
                End If
            End If

            EpsonRetornoTexto = Trim(EpsonRetornoTexto)
            retornoFun = True
        Catch ex As Exception
            ClassesMisterChefNet.ClasseFuncoesGerais.KeyBloqueado(False)
            ComCLS.cErro.GravaLogErro(ex)
        End Try
Fim:
        Return retornoFun
    End Function
    ''' <summary>
    ''' Reads the open receipt's subtotal into EpsonRetornoTexto.
    ''' </summary>
    Public Function EpsonCupomSubtotal() As Boolean
        Dim retornoFun As Boolean = False

        frmClear(20)

        Try
            iRET = 0
            iRET = EPSON_Fiscal_Obter_SubTotal(EpsonRetornoTexto)

            If iRET <> 0 Then
                EpsonRetornoErro = EpsonRetornoECF(True)
                If ErroLeve Then
                    retornoFun = True
                    GoTo fim
                Else
                    retornoFun = False
                    GoTo fim
                End If
            End If

            ' The returned buffer can carry Chr(0) padding, which is removed before trimming so
            ' that VirgulaColoca gets only the digits.
            EpsonRetornoTexto = ComCLS.VirgulaColoca(Trim(Replace(EpsonRetornoTexto, Chr(0), "")))

            retornoFun = True
        Catch ex As Exception
            ComCLS.cErro.GravaLogErro(ex)
        End Try
fim:
        Return retornoFun
    End Function
    ''' <summary>
    ''' Makes sure every required management report name exists on the printer and records each
    ''' one's index in ECF.ini. A missing name is created, and then the table is read again and
    ''' every check starts over from the first name. The loop ends once a full pass finds every
    ''' name, or when naming fails.
    ''' </summary>
    Public Function EpsonCarregaRelatorioGerencialECF() As Boolean
        Dim retornoFun As Boolean = False


        Try
            frmClear()

            ' A 421-character buffer is pre-sized so the printer call has room to write the report
            ' table.
            Dim Rel As String = Space(421)
            Dim NewCad As Boolean = False
            Dim CodeRetorno As Integer

            Dim RegVenda As claRelGerencial
            Dim RegRegVenda As claRelGerencialProperty

            RegVenda = New claRelGerencial
            RegRegVenda = New claRelGerencialProperty

            RegRegVenda = RegVenda.GetDados
            ' When GetDados returns Nothing, a fresh property object is used, so the flag reads
            ' below never hit a null reference.
            If RegRegVenda Is Nothing Then
                RegRegVenda = New claRelGerencialProperty
            End If

            CodeRetorno = EPSON_Serial_Abrir_PortaEx()

Inicio:
            iRET = 0
            iRET = EPSON_Obter_Tabela_Relatorios_Gerenciais(Rel)

            If iRET <> 0 Then
                EpsonRetornoErro = EpsonRetornoECF(True)
                If ErroLeve Then
                    retornoFun = True
                    GoTo Fim
                Else
                    retornoFun = False
                    GoTo Fim
                End If
            End If

            ' NewCad is reset on every pass, because EpsonVerificaRelatorioGerencialECF only ever
            ' sets it to True.
            NewCad = False


            ' A name is checked when its flag is set or when ConfigEstado is not "AL". Outside
            ' "AL" every listed name is therefore required, whatever the stored flags say.
            If RegRegVenda.RegVenda = True Or Not Config.ConfigEstado = "AL" Then
                If Not EpsonVerificaRelatorioGerencialECF(Rel, "Reg. de Venda", NewCad) Then GoTo Fim
                If NewCad Then GoTo Inicio
            End If

            If RegRegVenda.MesasAberto = True Or Not Config.ConfigEstado = "AL" Then
                If Not EpsonVerificaRelatorioGerencialECF(Rel, "Mesas em Aberto", NewCad) Then GoTo Fim
                If NewCad Then GoTo Inicio
            End If

            If RegRegVenda.TransfMesa = True Or Not Config.ConfigEstado = "AL" Then
                If Not EpsonVerificaRelatorioGerencialECF(Rel, "Transf. de Mesa", NewCad) Then GoTo Fim
                If NewCad Then GoTo Inicio
            End If

            If RegRegVenda.ConfMesa = True Or Not Config.ConfigEstado = "AL" Then
                If Not EpsonVerificaRelatorioGerencialECF(Rel, "Confer. de Mesa", NewCad) Then GoTo Fim
                If NewCad Then GoTo Inicio
            End If

            ' "Ident. PAF-ECF" has no flag and is checked in every state.
            If Not EpsonVerificaRelatorioGerencialECF(Rel, "Ident. PAF-ECF", NewCad) Then GoTo Fim
            If NewCad Then GoTo Inicio

            If RegRegVenda.FechCaixa = True Or Not Config.ConfigEstado = "AL" Then
                If Not EpsonVerificaRelatorioGerencialECF(Rel, "Fech. de Caixa", NewCad) Then GoTo Fim
                If NewCad Then GoTo Inicio
            End If

            If RegRegVenda.ContraVale = True Or Not Config.ConfigEstado = "AL" Then
                If Not EpsonVerificaRelatorioGerencialECF(Rel, "Contra-Vale", NewCad) Then GoTo Fim
                If NewCad Then GoTo Inicio
            End If

            If RegRegVenda.ContaAssinada = True Or Not Config.ConfigEstado = "AL" Then
                If Not EpsonVerificaRelatorioGerencialECF(Rel, "Conta Assinada", NewCad) Then GoTo Fim
                If NewCad Then GoTo Inicio
            End If

            If RegRegVenda.CredAssinada = True Or Not Config.ConfigEstado = "AL" Then
                If Not EpsonVerificaRelatorioGerencialECF(Rel, "Cred. Assinada", NewCad) Then GoTo Fim
                If NewCad Then GoTo Inicio
            End If

            If RegRegVenda.MeiosPagto = True Or Not Config.ConfigEstado = "AL" Then
                If Not EpsonVerificaRelatorioGerencialECF(Rel, "Meios de Pagto", NewCad) Then GoTo Fim
                If NewCad Then GoTo Inicio
            End If

            If RegRegVenda.CompPagto = True Or Not Config.ConfigEstado = "AL" Then
                If Not EpsonVerificaRelatorioGerencialECF(Rel, "Comp. de Pagto", NewCad) Then GoTo Fim
                If NewCad Then GoTo Inicio
            End If

            If RegRegVenda.DocsEmergen = True Or Not Config.ConfigEstado = "AL" Then
                If Not EpsonVerificaRelatorioGerencialECF(Rel, "Docs. Emergen.", NewCad) Then GoTo Fim
                If NewCad Then GoTo Inicio
            End If

            If RegRegVenda.AdmTef = True Or Not Config.ConfigEstado = "AL" Then
                If Not EpsonVerificaRelatorioGerencialECF(Rel, "ADM. TEF", NewCad) Then GoTo Fim
                If NewCad Then GoTo Inicio
            End If

            If RegRegVenda.Cancelamentos = True Or Not Config.ConfigEstado = "AL" Then
                If Not EpsonVerificaRelatorioGerencialECF(Rel, "Cancelamentos", NewCad) Then GoTo Fim
                If NewCad Then GoTo Inicio
            End If

            If RegRegVenda.Gerenciais = True Or Not Config.ConfigEstado = "AL" Then
                If Not EpsonVerificaRelatorioGerencialECF(Rel, "Gerenciais", NewCad) Then GoTo Fim
                If NewCad Then GoTo Inicio
            End If

            If RegRegVenda.Informativos = True Or Not Config.ConfigEstado = "AL" Then
                If Not EpsonVerificaRelatorioGerencialECF(Rel, "Informativos", NewCad) Then GoTo Fim
                If NewCad Then GoTo Inicio
            End If

            If RegRegVenda.Producao = True Or Not Config.ConfigEstado = "AL" Then
                If Not EpsonVerificaRelatorioGerencialECF(Rel, "Producao", NewCad) Then GoTo Fim
                If NewCad Then GoTo Inicio
            End If

            If RegRegVenda.ConfClien = True Or Not Config.ConfigEstado = "AL" Then
                If Not EpsonVerificaRelatorioGerencialECF(Rel, "Conf. Cta Clien", NewCad) Then GoTo Fim
                If NewCad Then GoTo Inicio
            End If

            If RegRegVenda.PedidoVenda = True Or Not Config.ConfigEstado = "AL" Then
                If Not EpsonVerificaRelatorioGerencialECF(Rel, "Ped. de Venda", NewCad) Then GoTo Fim
                If NewCad Then GoTo Inicio
            End If

            retornoFun = True
        Catch ex As Exception
            ComCLS.cErro.GravaLogErro(ex)
        End Try

Fim:
        Return retornoFun
    End Function
    ''' <summary>
    ''' Looks for RG in the printer's report table, ignoring case. If RG is missing, the report is
    ''' created, NewCad is set so the caller reads the table again, and True is returned. If RG is
    ''' present, its index is saved under its uppercase name in section "ECF Gerencial" of ECF.ini.
    ''' </summary>
    Public Function EpsonVerificaRelatorioGerencialECF(ByVal Retorno As String, ByVal RG As String, ByRef NewCad As Boolean) As Boolean
        Dim retornoFun As Boolean = False

        Try
            If InStr(UCase(Retorno), UCase(RG)) = 0 Then
                If EpsonNomeiaRelatorioGerencial(RG) Then
                    ' The half-second pause gives the printer time after creating the name, before
                    ' the caller reads the table again.
                    Sleep(500)
                    NewCad = True
                Else
                    Return False
                End If
            Else

                ' The index is taken from the two characters right before the name. For example,
                ' "05Reg. de Venda" gives "05", Val makes it 5, and "5" is stored. If the name
                ' starts at position 1 or 2, Mid gets a start below 1 and throws, and the Catch
                ' logs it and returns False.
                If Not Util.ConfigFile.Gravar("ECF Gerencial", UCase(RG), CStr(Val(Mid(Retorno, InStr(UCase(Retorno), UCase(RG)) - 2, 2))), "c:\ms\misterchefnet\PDV\ECF.ini") Then
                    retornoFun = False
                    GoTo fim
                End If

            End If

            retornoFun = True

fim:
        Catch ex As Exception
            ComCLS.cErro.GravaLogErro(ex)
        End Try

        Return retornoFun
    End Function

    ''' <summary>
    ''' Creates a management report name on the printer, cut to its first 15 characters. A zero
    ''' status is not enough: the error text is read again without a prompt, and the function
    ''' succeeds only if it does not contain "Comando não executado".
    ''' </summary>
    Public Function EpsonNomeiaRelatorioGerencial(ByVal Descricao As String) As Boolean
        Dim retornoFun As Boolean = False

        frmClear()

        Try
            iRET = 0

            iRET = EPSON_Config_Relatorio_Gerencial(Meio(Descricao, 1, 15))

            If iRET <> 0 Then
                EpsonRetornoErro = EpsonRetornoECF(True)
                retornoFun = False
                GoTo Fim
            End If

            If InStr(EpsonRetornoECF(False), "Comando não executado") = 0 Then
                retornoFun = True
                GoTo Fim
            Else
                retornoFun = False
                GoTo Fim
            End If

        Catch ex As Exception
            ComCLS.cErro.GravaLogErro(ex, , "Adicionando Relatório Gerencial:" & Descricao)
        End Try
Fim:
        Return retornoFun
    End Function
#End Region

    ''' <summary>
    ''' Runs a fiscal memory read between two dates or counters, with the mode built up in dwTipo.
    ''' When output goes to a file (SerialECF True), the file is signed with PAFGeraEAD and copied
    ''' to the program folder.
    ''' </summary>
    Public Function EpsonLeituraMemoriaECF(ByVal Data1ECF As String, ByVal Data2ECF As String, ByVal SerialECF As Boolean, ByVal dwTipo As Integer, ByVal Simples As Boolean) As Boolean
        Dim idECF As Integer
        Dim retornoFun As Boolean = False

        frmClear()

        Try
            ' The previous result file is deleted, so the later existence check reflects only this
            ' run.
            If System.IO.File.Exists("C:\Epson\Retorno.txt") = True Then
                System.IO.File.Delete("C:\Epson\Retorno.txt")
            End If

            ' Type 1 is treated as a date range, so the slashes are stripped, turning dd/mm/yyyy
            ' into ddmmyyyy.
            If dwTipo = 1 Then
                Data1ECF = Replace(Data1ECF, "/", "")
                Data2ECF = Replace(Data2ECF, "/", "")
            End If

            ' Flags are added to the base type. For example, type 1 with Simples and SerialECF
            ' gives 1 + 2 + 16 = 19, while type 1 without either gives 1 + 4 = 5.
            If Simples Then dwTipo = dwTipo + 2
            If Not SerialECF Then
                dwTipo = dwTipo + 4
            Else
                dwTipo = dwTipo + 16
            End If

            iRET = 0

            iRET = EPSON_RelatorioFiscal_Leitura_MF(Data1ECF, Data2ECF, dwTipo, EpsonRetornoTexto, "C:\Epson\Retorno.txt", CStr(idECF), 1024)

            If iRET <> 0 Then
                EpsonRetornoErro = EpsonRetornoECF(True)
                If ErroLeve Then
                    retornoFun = True
                    GoTo fim
                Else
                    retornoFun = False
                    GoTo fim
                End If
            End If

            ' When the output is not a file, the read is complete once the call succeeds.
            If SerialECF = False Then
                retornoFun = True
                GoTo fim
            End If

            ' If no file was produced, the function still returns True and does no signing or
            ' copying.
            If System.IO.File.Exists("C:\Epson\Retorno.txt") = False Then
                retornoFun = True
                GoTo fim
            End If

            Dim msgcancel As String = ComSEG.PAFGeraEAD("C:\Epson\Retorno.txt")
            If msgcancel <> "" Then
                MsgBox(msgcancel)
            End If

            ' Success is set before the copy, so an exception during the copy is logged but the
            ' function still returns True.
            retornoFun = True

            ComCLS.CopyPath("C:\Epson\Retorno.txt", "C:\Ms\MisterChefNet\")
            MsgBox("O arquivo (C:\Ms\MisterChefNet\Retorno.txt) foi gerado !", MsgBoxStyle.Information Or MsgBoxStyle.SystemModal, Config.paf_nome)
        Catch ex As Exception
            ComCLS.cErro.GravaLogErro(ex)
        End Try
fim:

        Return retornoFun
    End Function
End Module
