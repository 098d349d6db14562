' Drives the Bematech ECF through the BemaFI32 library for several jobs: gerencial report
' registration, opening and printing, MFD download and publishing, drawer control, and printer
' setup in BemaFI32.ini. Most wrappers follow one pattern: frmClear(-1), reset the shared iRet,
' call the library, and treat 1 as success. Otherwise they store the text from BematechRetornoECF
' in BematechRetornoErro and return True only when ErroLeve is set after that call. Exceptions are
' logged through ComCLS.cErro.GravaLogErro and leave the result at its last assigned value.
' Gerencial slots live in the ECF's 660-character table (30 entries of 22 characters) and are
' mirrored to the "ECF Gerencial" section of ECF.ini, which BematechCarregaRelatorioGerencialECF
' fills and the open and check methods read, so loading should come before opening by name.
Option Explicit On
Imports Microsoft.VisualBasic
Imports System
Imports System.Runtime.InteropServices
Imports System.IO
Imports ECF.Bematech
Imports ECF.Bematech.BemaFI32
Imports ClassesSelleRioNet
Imports ClassesSelleRioNet.Configuracoes
Imports System.Drawing.Printing


Partial Public Class ClassesBematech

    ''' <summary>
    ''' Reads the ECF's gerencial table and puts the first four characters of the entry for
    ''' NomeRelatorio's slot into BematechRetornoTexto.
    ''' </summary>
    Function BematechChecaCERECF(ByVal NomeRelatorio As String) As Boolean
        BematechChecaCERECF = False
        frmClear(-1)
        Try
            Dim Gerencial As String
            ' 660 spaces equal 30 entries of 22 characters; the buffer is preallocated for the
            ' library call below.
            Dim bTotalizadoresEspeciais As String = Space(660)
            ' Slot number written by BematechVerificaRelatorioGerencialECF; "1" is used when the
            ' name is not in ECF.ini.
            Gerencial = ComCLS.ReadConfig("ECF Gerencial", NomeRelatorio, "1", "c:\ms\sellerionet\PDV\ECF.ini")
            iRet = 0
            iRet = Bematech_FI_VerificaRelatorioGerencialMFD(bTotalizadoresEspeciais)
            If iRet <> 1 Then
                BematechRetornoErro = BematechRetornoECF(True)
                ' ErroLeve is read right after BematechRetornoECF; when it is set, the failure
                ' does not block and the method reports True.
                If ErroLeve Then
                    BematechChecaCERECF = True
                    Exit Try
                Else
                    BematechChecaCERECF = False
                    Exit Try
                End If
            Else
                ' Entry n starts at (n-1)*22+1, so slot 3 gives position 45 and characters 45-48
                ' are taken. Gerencial is a string used in arithmetic, so VB converts it, and a
                ' non-numeric value throws and is logged.
                BematechRetornoTexto = Trim(Mid(bTotalizadoresEspeciais, (Gerencial - 1) * 22 + 1, 4))
                BematechChecaCERECF = True
            End If
        Catch EError As Exception
            ComCLS.cErro.GravaLogErro(EError, Me, "", True)
        End Try
    End Function

 
    ''' <summary>
    ''' Asks the library for CAT52 records for Arquivo and Data1ECF. On success,
    ''' BematechRetornoTexto is loaded from C:\Retorno.txt when SerialECF is True; otherwise its
    ''' current text is only trimmed.
    ''' </summary>
    Function BematechArquivoCotepeECF(ByVal Arquivo As String, ByVal Data1ECF As String, ByVal SerialECF As Boolean) As Boolean
        BematechArquivoCotepeECF = False
        frmClear(-1)
        Try
            iRet = 0
            iRet = Bematech_FI_GeraRegistrosCAT52MFD(Arquivo, Data1ECF)
            If iRet <> 1 Then
                BematechRetornoErro = BematechRetornoECF(True)
                If ErroLeve Then
                    BematechArquivoCotepeECF = True
                    Exit Try
                Else
                    BematechArquivoCotepeECF = False
                    Exit Try
                End If
            Else
                If Not SerialECF Then
                    BematechRetornoTexto = Trim(BematechRetornoTexto)
                    BematechArquivoCotepeECF = True
                    Exit Try
                Else
                    BematechRetornoTexto = Util.FileIO.LeArquivoTexto("C:\Retorno.txt", False)
                    BematechArquivoCotepeECF = True
                End If
            End If
        Catch EError As Exception
            ComCLS.cErro.GravaLogErro(EError, Me, "", True)
        End Try
    End Function

    ''' <summary>
    ''' Downloads the MFD to C:\Bematech\Download.mfd, converts it to Download.txt, signs it with
    ''' PAFGeraEAD and publishes it under C:\Ms\SelleRioNet with a timestamped name. With sair True
    ''' it stops after the download; a non-empty nomeArquivo gets an extra copy.
    ''' </summary>
    Function BematechDownloadMFD(ByVal tipo As String, ByVal dayOne As String, ByVal dayTwo As String, ByRef nomeArquivo As String, ByVal mostrarMensagemConclusao As Boolean, Optional ByVal sair As Boolean = False, Optional ByVal Convenio As String = "") As Boolean
        BematechDownloadMFD = False
        frmClear(-1)
        Try
            Dim iTipo As Integer = 0
            ' Holds five spaces for the owner substitution count. That count is only requested
            ' when Convenio is blank and tipo is not "1"; in every other case Trim turns these
            ' spaces into an empty user argument.
            Dim Usuario As String = Space(5)
            If Trim(Convenio) = "" Then
                If tipo = "1" Then
                    ' For tipo "1" both dates are sent with their slashes removed, digits only.
                    dayOne = Replace(dayOne, "/", "")
                    dayTwo = Replace(dayTwo, "/", "")
                Else
                    iRet = 0
                    iRet = Bematech_FI_NumeroSubstituicoesProprietario(Usuario)
                End If
            ElseIf Convenio = "CV0909" Then
                If tipo = "1" Then
                    dayOne = Replace(dayOne, "/", "")
                    dayTwo = Replace(dayTwo, "/", "")
                End If
            End If

            ' Old outputs are removed first, so the File.Exists checks below reflect this run
            ' only.
            If File.Exists("C:\Bematech\Download.mfd") = True Then File.Delete("C:\Bematech\Download.mfd")
            If File.Exists("C:\Bematech\Download.txt") = True Then File.Delete("C:\Bematech\Download.txt")

            iRet = 0
            ' The CV0909 variant is chosen by configuration, not by the Convenio argument, and it
            ' takes no user argument.
            If ClassesSelleRioNet.Configuracoes.Config.ValidaVersaoV7_CV0909() Then
                iRet = Bematech_FI_DownloadMFDCV0909("C:\Bematech\Download.mfd", tipo, dayOne, dayTwo)
            Else
                iRet = Bematech_FI_DownloadMFD("C:\Bematech\Download.mfd", tipo, dayOne, dayTwo, Trim(Usuario))
            End If
            

            ' When sair is True or no .mfd was produced, iRet still holds the download result,
            ' which the check below then uses.
            If File.Exists("C:\Bematech\Download.mfd") = True And sair = False Then
                iRet = 0
                iRet = Bematech_FI_FormatoDadosMFD("C:\Bematech\Download.mfd", "C:\Bematech\Download.txt", 0, tipo, dayOne, dayTwo, 1)
            End If

            If iRet <> 1 Then
                BematechRetornoErro = BematechRetornoECF(True)
                If ErroLeve Then
                    BematechDownloadMFD = True
                    Exit Try
                Else
                    BematechDownloadMFD = False
                    Exit Try
                End If
            Else
                ' sair returns right after a successful download, leaving Download.mfd unconverted
                ' and nothing published.
                If (sair = True) Then
                    BematechDownloadMFD = True
                    Exit Try
                End If

                ' If conversion reported success but no text file exists, the method still returns
                ' True without publishing anything.
                If File.Exists("C:\Bematech\Download.txt") Then
                    ' PAFGeraEAD returns an error text, empty on success; signing happens before
                    ' the file is copied and renamed.
                    Dim erroEAD As String = ComSEG.PAFGeraEAD("C:\Bematech\Download.txt")
                    If Not String.IsNullOrEmpty(erroEAD) Then
                        BematechRetornoErro = erroEAD
                        MsgBox(erroEAD, MsgBoxStyle.Exclamation, Config.paf_nome)
                        BematechDownloadMFD = False
                        Exit Try
                    End If
                    ' The result is already True here, so an exception in CopyPath, File.Move or
                    ' File.Copy is logged and the method still returns True.
                    BematechDownloadMFD = True
                    ComCLS.CopyPath("C:\Bematech\Download.txt", "C:\Ms\SelleRioNet\")
                    ' Final name is EMFD + ECF serial + _yyyyMMdd_HHmmss.txt, in the folder
                    ' CopyPath just copied Download.txt into.
                    Dim caminhoFinal As String = "C:\Ms\SelleRioNet\" & "EMFD" & Config.ConfigSerieECF & "_" & Date.Now.ToString("yyyyMMdd") & "_" & Date.Now.ToString("HHmmss") & ".txt"
                    File.Move("C:\Ms\SelleRioNet\Download.txt", caminhoFinal)

                    ' File.Copy without overwrite throws when nomeArquivo already exists; that
                    ' goes to the Catch.
                    If Not String.IsNullOrEmpty(nomeArquivo) Then File.Copy(caminhoFinal, nomeArquivo)

                    If mostrarMensagemConclusao Then
                        MsgBox("O arquivo (" & caminhoFinal & ") foi gerado !", MsgBoxStyle.Information, Config.paf_nome)
                    End If
                Else
                    BematechDownloadMFD = True
                    Exit Try
                End If
            End If
        Catch EError As Exception
            ComCLS.cErro.GravaLogErro(EError, Me, "", True)
        End Try
    End Function

    ''' <summary>
    ''' Passes nLinha to Bematech_FI_LinhasEntreCupons and applies the ErroLeve rule on failure.
    ''' </summary>
    Function BematechAvancoLinhaECF(ByVal nLinha As Integer) As Boolean
        BematechAvancoLinhaECF = False
        frmClear(-1)
        Try
            iRet = 0
            iRet = Bematech_FI_LinhasEntreCupons(nLinha)
            If iRet <> 1 Then
                BematechRetornoErro = BematechRetornoECF(True)
                If ErroLeve Then
                    BematechAvancoLinhaECF = True
                    Exit Try
                Else
                    BematechAvancoLinhaECF = False
                    Exit Try
                End If
            Else
                BematechRetornoTexto = Trim(BematechRetornoTexto)
                BematechAvancoLinhaECF = True
            End If
        Catch EError As Exception
            ComCLS.cErro.GravaLogErro(EError, Me, "", True)
        End Try
    End Function

    ''' <summary>
    ''' Sends the application identifier to the ECF, padded with spaces to 84 characters.
    ''' </summary>
    Function BematechConfiguraAplicativoECF(ByVal aplTexto1 As String, ByVal Erro As Boolean) As Boolean
        BematechConfiguraAplicativoECF = False
        frmClear(-1)
        Try
            iRet = 0
            iRet = Bematech_FI_ProgramaIdAplicativoMFD(aplTexto1.PadRight(84, " "c))
            If iRet <> 1 Then
                ' With Erro False a failure returns False at once, without reading the error text
                ' or ErroLeve. With Erro True the usual ErroLeve rule applies.
                If Erro Then
                    BematechRetornoErro = BematechRetornoECF(True)
                Else
                    BematechConfiguraAplicativoECF = False
                    Exit Try
                End If
                If ErroLeve Then
                    BematechConfiguraAplicativoECF = True
                    Exit Try
                Else
                    BematechConfiguraAplicativoECF = False
                    Exit Try
                End If
            End If
            BematechConfiguraAplicativoECF = True
        Catch EError As Exception
            ComCLS.cErro.GravaLogErro(EError, Me, "", True)
        End Try

    End Function

    ''' <summary>
    ''' Writes printer settings to BemaFI32.ini in the Windows system folder. Impressora under MFD
    ''' is 1 for MP25, MP2000 and MP4200 and 0 for MP20 and Restaurante, and only the second group
    ''' also gets the SoftwareHouse keys. Any other model writes nothing and still returns True; no
    ''' library call is made.
    ''' </summary>
    Function BematechConfiguraSoftHouseECF(ByVal ModeloECF As String, ByVal CNPJ As String, ByVal IE As String, ByVal IM As String, ByVal IdAplicativo As String, ByVal Razao As String, ByVal Versao As String, ByVal UF As String) As Boolean
        BematechConfiguraSoftHouseECF = False
        Try
            Select Case ModeloECF
                Case "BEMATECH MP25", "BEMATECH MP2000", "BEMATECH MP4200"
                    ComCLS.WriteConfig("MFD", "Impressora", "1", ClassesSelleRioNet.ClasseFuncoesGerais.ConfigDiretorioSistemaWindows & "BemaFI32.ini")
                    ComCLS.WriteConfig("ECF", "UF", UF, ClassesSelleRioNet.ClasseFuncoesGerais.ConfigDiretorioSistemaWindows & "BemaFI32.ini")
                Case "BEMATECH MP20", "BEMATECH RESTAURANTE"
                    ComCLS.WriteConfig("MFD", "Impressora", "0", ClassesSelleRioNet.ClasseFuncoesGerais.ConfigDiretorioSistemaWindows & "BemaFI32.ini")
                    ComCLS.WriteConfig("ECF", "UF", UF, ClassesSelleRioNet.ClasseFuncoesGerais.ConfigDiretorioSistemaWindows & "BemaFI32.ini")
                    ComCLS.WriteConfig("SoftwareHouse", "CNPJ", CNPJ, ClassesSelleRioNet.ClasseFuncoesGerais.ConfigDiretorioSistemaWindows & "BemaFI32.ini")
                    ComCLS.WriteConfig("SoftwareHouse", "IE", IE, ClassesSelleRioNet.ClasseFuncoesGerais.ConfigDiretorioSistemaWindows & "BemaFI32.ini")
                    ComCLS.WriteConfig("SoftwareHouse", "IM", IM, ClassesSelleRioNet.ClasseFuncoesGerais.ConfigDiretorioSistemaWindows & "BemaFI32.ini")
                    ComCLS.WriteConfig("SoftwareHouse", "RazaoSocial", Razao, ClassesSelleRioNet.ClasseFuncoesGerais.ConfigDiretorioSistemaWindows & "BemaFI32.ini")
                    ComCLS.WriteConfig("SoftwareHouse", "NomeAplicativo", IdAplicativo, ClassesSelleRioNet.ClasseFuncoesGerais.ConfigDiretorioSistemaWindows & "BemaFI32.ini")
                    ComCLS.WriteConfig("SoftwareHouse", "Versao", Versao, ClassesSelleRioNet.ClasseFuncoesGerais.ConfigDiretorioSistemaWindows & "BemaFI32.ini")

            End Select
            BematechConfiguraSoftHouseECF = True
        Catch EError As Exception
            ComCLS.cErro.GravaLogErro(EError, Me, "", True)
        End Try
    End Function

    ''' <summary>
    ''' Fires the drawer; on failure its own message box is shown before the error text is read.
    ''' </summary>
    Function BematechAbreGavetaECF() As Boolean
        BematechAbreGavetaECF = False
        frmClear(-1)
        Try
            iRet = 0
            iRet = Bematech_FI_AcionaGaveta()
            If iRet <> 1 Then
                MsgBox("Erro na abertura de gaveta !", MsgBoxStyle.Exclamation, ClassesSelleRioNet.Configuracoes.Config.paf_nome)
                ' False is the value other wrappers pass when MostraErro is off; a message was
                ' just shown above.
                BematechRetornoErro = BematechRetornoECF(False)
                If ErroLeve Then
                    BematechAbreGavetaECF = True
                    Exit Try
                Else
                    BematechAbreGavetaECF = False
                    Exit Try
                End If
            Else
                BematechRetornoTexto = Trim(BematechRetornoTexto)
                BematechAbreGavetaECF = True
            End If
        Catch EError As Exception
            ComCLS.cErro.GravaLogErro(EError, Me, "", True)
        End Try
    End Function

    ''' <summary>
    ''' Reads the drawer state into BematechRetornoTexto, which starts at 0, so a failed read leaves
    ''' 0 there. Unlike most wrappers it does not call frmClear.
    ''' </summary>
    Function BematechGavetaEstado() As Boolean
        BematechGavetaEstado = False
        BematechRetornoTexto = 0
        Try
            Dim bEstado As Integer = 0
            ' bEstado receives the state from the library and is copied to BematechRetornoTexto
            ' only when iRet is 1.
            iRet = Bematech_FI_VerificaEstadoGaveta(bEstado)
            If iRet <> 1 Then
                BematechRetornoErro = BematechRetornoECF(True)
                If ErroLeve Then
                    BematechGavetaEstado = True
                    Exit Try
                Else
                    BematechGavetaEstado = False
                    Exit Try
                End If
            Else
                BematechRetornoTexto = bEstado
                BematechGavetaEstado = True
            End If
        Catch EError As Exception
            ComCLS.cErro.GravaLogErro(EError, Me, "", True)
        End Try

    End Function

    ''' <summary>
    ''' Reverses the linked non-fiscal receipt with three empty arguments, then closes it.
    ''' </summary>
    Function BematechEstornoVinculado() As Boolean
        BematechEstornoVinculado = False
        frmClear(-1)
        Try
            iRet = 0
            iRet = Bematech_FI_EstornoNaoFiscalVinculadoMFD("", "", "")
            If iRet <> 1 Then
                BematechRetornoErro = BematechRetornoECF(True)
                If ErroLeve Then
                    BematechEstornoVinculado = True
                    Exit Try
                Else
                    BematechEstornoVinculado = False
                    Exit Try
                End If
            Else
                ' The close call's return value is ignored; success depends only on the reversal
                ' call.
                Bematech_FI_FechaComprovanteNaoFiscalVinculado()
                BematechEstornoVinculado = True
            End If
        Catch EError As Exception
            ComCLS.cErro.GravaLogErro(EError, Me, "", True)
        End Try

    End Function

    ''' <summary>
    ''' Makes sure each gerencial report the program uses has a slot in the ECF, with its slot
    ''' number stored in ECF.ini.
    ''' </summary>
    Function BematechCarregaRelatorioGerencialECF() As Boolean
        BematechCarregaRelatorioGerencialECF = False
        ' Clears the previous error text; unlike most wrappers this method does not call frmClear.
        BematechRetornoErro = Nullo
        Try
            Dim bTotalizadoresEspeciais As String = Space(660)
            Dim NewCad As Boolean = False
            Dim claRelGer As New claRelGerencial
            ' Report flags come from GetDados; when it returns Nothing, a new property object with
            ' default flags is used.
            Dim claRelGerProp As claRelGerencialProperty = claRelGer.GetDados
            If claRelGerProp Is Nothing Then
                claRelGerProp = New claRelGerencialProperty
            End If

' Restart point: after a report is registered, the table is read again so later lookups see the
' new name. Names already present are found by InStr, so each pass adds at most one. The loop ends
' when every wanted name is present or no free slot is left.
Refaz:

            iRet = 0
            iRet = Bematech_FI_VerificaRelatorioGerencialMFD(bTotalizadoresEspeciais)
            ' A failed table read returns False; ErroLeve is not consulted here, unlike the other
            ' wrappers.
            If iRet <> 1 Then
                BematechRetornoErro = BematechRetornoECF(True)
                Exit Try
            Else
                ' Reset on each pass, because BematechVerificaRelatorioGerencialECF only ever sets
                ' NewCad to True.
                NewCad = False
                ' Outside state AL every report is registered; in AL only those whose flag is set
                ' are registered.
                If claRelGerProp.RegVenda Or Config.ConfigEstado <> "AL" Then
                    If Not BematechVerificaRelatorioGerencialECF(bTotalizadoresEspeciais, "Reg. de Venda", NewCad) Then Exit Try
                    If NewCad = True Then GoTo Refaz
                End If

                If claRelGerProp.MesasAberto Or Config.ConfigEstado <> "AL" Then
                    If Not BematechVerificaRelatorioGerencialECF(bTotalizadoresEspeciais, "Mesas em Aberto", NewCad) Then Exit Try
                    If NewCad = True Then GoTo Refaz
                End If

                If claRelGerProp.TransfMesa Or Config.ConfigEstado <> "AL" Then
                    If Not BematechVerificaRelatorioGerencialECF(bTotalizadoresEspeciais, "Transf. de Mesa", NewCad) Then Exit Try
                    If NewCad = True Then GoTo Refaz
                End If

                If claRelGerProp.ConfMesa Or Config.ConfigEstado <> "AL" Then
                    If Not BematechVerificaRelatorioGerencialECF(bTotalizadoresEspeciais, "Confer. de Mesa", NewCad) Then Exit Try
                    If NewCad = True Then GoTo Refaz
                End If

                ' Ident. PAF-ECF is registered whatever the state and flags.
                If Not BematechVerificaRelatorioGerencialECF(bTotalizadoresEspeciais, "Ident. PAF-ECF", NewCad) Then Exit Try
                If NewCad = True Then GoTo Refaz

                If claRelGerProp.FechCaixa Or Config.ConfigEstado <> "AL" Then
                    If Not BematechVerificaRelatorioGerencialECF(bTotalizadoresEspeciais, "Fech. de Caixa", NewCad) Then Exit Try
                    If NewCad = True Then GoTo Refaz
                End If

                If claRelGerProp.ContraVale Or Config.ConfigEstado <> "AL" Then
                    If Not BematechVerificaRelatorioGerencialECF(bTotalizadoresEspeciais, "Contra-Vale", NewCad) Then Exit Try
                    If NewCad = True Then GoTo Refaz
                End If

                If claRelGerProp.ContaAssinada Or Config.ConfigEstado <> "AL" Then
                    If Not BematechVerificaRelatorioGerencialECF(bTotalizadoresEspeciais, "Conta Assinada", NewCad) Then Exit Try
                    If NewCad = True Then GoTo Refaz
                End If

                If claRelGerProp.CredAssinada Or Config.ConfigEstado <> "AL" Then
                    If Not BematechVerificaRelatorioGerencialECF(bTotalizadoresEspeciais, "Cred. Assinada", NewCad) Then Exit Try
                    If NewCad = True Then GoTo Refaz
                End If

                If claRelGerProp.MeiosPagto Or Config.ConfigEstado <> "AL" Then
                    If Not BematechVerificaRelatorioGerencialECF(bTotalizadoresEspeciais, "Meios de Pagto", NewCad) Then Exit Try
                    If NewCad = True Then GoTo Refaz
                End If

                If claRelGerProp.CompPagto Or Config.ConfigEstado <> "AL" Then
                    If Not BematechVerificaRelatorioGerencialECF(bTotalizadoresEspeciais, "Comp. de Pagto", NewCad) Then Exit Try
                    If NewCad = True Then GoTo Refaz
                End If

                If claRelGerProp.DocsEmergen Or Config.ConfigEstado <> "AL" Then
                    If Not BematechVerificaRelatorioGerencialECF(bTotalizadoresEspeciais, "Docs. Emergen.", NewCad) Then Exit Try
                    If NewCad = True Then GoTo Refaz
                End If

                If claRelGerProp.AdmTef Or Config.ConfigEstado <> "AL" Then
                    If Not BematechVerificaRelatorioGerencialECF(bTotalizadoresEspeciais, "ADM. TEF", NewCad) Then Exit Try
                    If NewCad = True Then GoTo Refaz
                End If

                If claRelGerProp.Cancelamentos Or Config.ConfigEstado <> "AL" Then
                    If Not BematechVerificaRelatorioGerencialECF(bTotalizadoresEspeciais, "Cancelamentos", NewCad) Then Exit Try
                    If NewCad = True Then GoTo Refaz
                End If

                If claRelGerProp.Gerenciais Or Config.ConfigEstado <> "AL" Then
                    If Not BematechVerificaRelatorioGerencialECF(bTotalizadoresEspeciais, "Gerenciais", NewCad) Then Exit Try
                    If NewCad = True Then GoTo Refaz
                End If

                If claRelGerProp.Informativos Or Config.ConfigEstado <> "AL" Then
                    If Not BematechVerificaRelatorioGerencialECF(bTotalizadoresEspeciais, "Informativos", NewCad) Then Exit Try
                    If NewCad = True Then GoTo Refaz
                End If

                If claRelGerProp.Producao Or Config.ConfigEstado <> "AL" Then
                    If Not BematechVerificaRelatorioGerencialECF(bTotalizadoresEspeciais, "Producao", NewCad) Then Exit Try
                    If NewCad = True Then GoTo Refaz
                End If

                If claRelGerProp.ConfClien Or Config.ConfigEstado <> "AL" Then
                    If Not BematechVerificaRelatorioGerencialECF(bTotalizadoresEspeciais, "Conf. Cta Clien", NewCad) Then Exit Try
                    If NewCad = True Then GoTo Refaz
                End If

                If claRelGerProp.PedidoVenda Or Config.ConfigEstado <> "AL" Then
                    If Not BematechVerificaRelatorioGerencialECF(bTotalizadoresEspeciais, "Ped. de Venda", NewCad) Then Exit Try
                    If NewCad = True Then GoTo Refaz
                End If

            End If
            BematechCarregaRelatorioGerencialECF = True
        Catch EError As Exception
            ' Logs with Nothing instead of Me, unlike the other methods here.
            ComCLS.cErro.GravaLogErro(EError, Nothing, "", True)
        End Try
    End Function

    ''' <summary>
    ''' Looks up RG in the table sRel without regard to case and records its 1-based slot in ECF.ini
    ''' under the uppercased name. If RG is absent, it names the first slot whose name is blank and
    ''' sets NewCad, so the caller rereads the table.
    ''' </summary>
    Function BematechVerificaRelatorioGerencialECF(ByVal sRel As String, ByVal RG As String, ByRef NewCad As Boolean) As Boolean
        BematechVerificaRelatorioGerencialECF = False
        Try
            Dim Inst As Integer = 0
            Inst = InStr(UCase(sRel), UCase(RG))
            If Inst = 0 Then
                Dim x As Integer = 0
                ' Scans at most 30 slots. If none is free, nothing is registered, NewCad stays
                ' False and the method still returns True.
                Do While x < 30
                    ' Slot x keeps its name in characters x*22+5 to x*22+19, so for x=2 that is
                    ' 49-63. A blank name marks a free slot.
                    If Trim(Mid(sRel, (x * 22) + 5, 15)) = "" Then
                        If Not BematechNomeiaRelatorioGerencial(CStr(x + 1), RG, True) Then Exit Try
                        ' The stored value is x+1, so x=2 stores "3"; the return value of Gravar
                        ' is not checked on this path.
                        Util.ConfigFile.Gravar("ECF Gerencial", UCase(RG), CStr(x + 1), "c:\ms\sellerionet\PDV\ECF.ini")
                        NewCad = True
                        Exit Do
                    End If
                    x += 1
                Loop
            Else
                ' Reverses the slot layout: a match at position 49 gives (49-5)/22+1 = 3.
                If Not Util.ConfigFile.Gravar("ECF Gerencial", UCase(RG), CStr((Inst - 5) / 22 + 1), "c:\ms\sellerionet\PDV\ECF.ini") Then
                    BematechVerificaRelatorioGerencialECF = False
                    Exit Try
                End If
            End If
            BematechVerificaRelatorioGerencialECF = True
        Catch EError As Exception
            ComCLS.cErro.GravaLogErro(EError, Me, "", True)
        End Try
    End Function

    ''' <summary>
    ''' Names gerencial slot Indice, keeping at most the first 17 characters of Descricao.
    ''' </summary>
    Function BematechNomeiaRelatorioGerencial(ByVal Indice As String, ByVal Descricao As String, Optional ByVal MostraErro As Boolean = True) As Boolean
        BematechNomeiaRelatorioGerencial = False
        frmClear(-1)
        Try
            iRet = 0
            iRet = Bematech_FI_NomeiaRelatorioGerencialMFD(Indice, Mid(Descricao, 1, 17))
            If iRet <> 1 Then
                BematechRetornoErro = BematechRetornoECF(MostraErro)
                If ErroLeve Then
                    BematechNomeiaRelatorioGerencial = True
                    Exit Try
                Else
                    BematechNomeiaRelatorioGerencial = False
                    Exit Try
                End If
            Else
                ' Even after iRet is 1, the error text is fetched without display, and a text
                ' containing "Comando não executado" turns the result into False.
                If InStr(BematechRetornoECF(False), "Comando não executado") = 0 Then
                    BematechNomeiaRelatorioGerencial = True
                    Exit Try
                Else
                    BematechNomeiaRelatorioGerencial = False
                    Exit Try
                End If
            End If
        Catch EError As Exception
            ComCLS.cErro.GravaLogErro(EError, Me, "", True)
        End Try
    End Function

    ''' <summary>
    ''' Opens the gerencial report whose slot ECF.ini holds for Nome; for the MP25 the extended
    ''' status is not read.
    ''' </summary>
    Function BematechAbreRelatorioGerencialECF(ByVal Nome As String, ByVal ModeloECF As String, Optional ByVal MostraErro As Boolean = True) As Boolean
        BematechAbreRelatorioGerencialECF = False
        frmClear(-1)
        Try
            Dim Matricial As Integer = 0
            Dim iMatricial As Boolean = False
            If ModeloECF <> "BEMATECH MP25" Then
                iRet = 0
                ' Subtracting 128, 64, 32, 16 and 8 in turn leaves the low three bits for values
                ' under 256, so the test against 4 checks bit 2. For example, 236 (128+64+32+8+4)
                ' ends at 4 and sets iMatricial.
                iRet = Bematech_FI_StatusEstendidoMFD(Matricial)
                If Matricial >= 128 Then Matricial = Matricial - 128
                If Matricial >= 64 Then Matricial = Matricial - 64
                If Matricial >= 32 Then Matricial = Matricial - 32
                If Matricial >= 16 Then Matricial = Matricial - 16
                If Matricial >= 8 Then Matricial = Matricial - 8
                If Matricial >= 4 Then iMatricial = True
            End If

            Dim Gerenc As String
            ' When that bit is set no report is opened and iRet is forced to 1, so only the error
            ' text below decides the result.
            If iMatricial = True Then
                iRet = 1
            Else
                Gerenc = ComCLS.ReadConfig("ECF Gerencial", Nome, "", "c:\ms\sellerionet\PDV\ECF.ini")
                If Trim(Gerenc) = "" Then
                    MsgBox("O tipo de Relatório Gerencial informado não foi encontrado no ECF: " & vbNewLine & vbNewLine & Nome & vbNewLine & vbNewLine & "Por favor, verifique!", MsgBoxStyle.Exclamation, ClassesSelleRioNet.Configuracoes.Config.paf_nome)
                    ' A name missing from ECF.ini falls back to slot 1 after the warning.
                    Gerenc = "1"
                End If
                iRet = 0
                ' The slot is sent as two digits, so "3" becomes "03".
                iRet = Bematech_FI_AbreRelatorioGerencialMFD(CDbl2(Gerenc).ToString("00"))
            End If
            ' The error text is read even after success, and a non-empty text alone sends the
            ' method into the ErroLeve branch.
            BematechRetornoErro = BematechRetornoECF(MostraErro)
            If iRet <> 1 Or BematechRetornoErro <> "" Then
                If ErroLeve Then
                    BematechAbreRelatorioGerencialECF = True
                    Exit Try
                Else
                    BematechAbreRelatorioGerencialECF = False
                    Exit Try
                End If
            End If
            BematechAbreRelatorioGerencialECF = True
        Catch EError As Exception
            ComCLS.cErro.GravaLogErro(EError, Me, "", True)
        End Try
    End Function

    ''' <summary>
    ''' Prints TextoECF into the open gerencial report, one piece per library call, as split by
    ''' ComCLS.GetLinhasBuffer with argument 10.
    ''' </summary>
    Function BematechImprimeRelatorioGerencialECF(ByVal TextoECF As String, Optional ByVal MostraErro As Boolean = True) As Boolean
        BematechImprimeRelatorioGerencialECF = False
        frmClear(-1)
        Try
            Dim arrayGerenc() As String = ComCLS.GetLinhasBuffer(10, TextoECF)
            For Each txtLinha As String In arrayGerenc
                iRet = 0
                iRet = Bematech_FI_RelatorioGerencial(txtLinha)
                If iRet <> 1 Then
                    BematechRetornoErro = BematechRetornoECF(MostraErro)
                    ' After a failed piece, printing goes on when ErroLeve is set; otherwise it
                    ' stops at once and returns False.
                    If Not ErroLeve Then
                        BematechImprimeRelatorioGerencialECF = False
                        Exit Try
                    End If
                End If
            Next
            BematechImprimeRelatorioGerencialECF = True
        Catch EError As Exception
            ComCLS.cErro.GravaLogErro(EError, Me, "", True)
        End Try
    End Function
End Class
