' Holds general helper routines that start external helpers, check that Windows services are
' running, and write fiscal records through stored procedures. The process and service starters
' never rethrow: failures go to cErro.GravaLogErro, and since these functions have no declared
' type and no Return, callers always get Nothing back. MapaResumoInsert first checks for an
' existing row, then checks Config and ComCLS state, and only then runs the insert procedure.
' VirgulaColoca turns digit strings with two implied decimals into comma-decimal text. The NFe
' section also clears the shared Aliquota and CalculoBase arrays and inserts referenced-NFe rows.
Imports System.IO
Imports System.Management
Imports System.ServiceProcess
Imports ClassesSelleRioNet.Configuracoes
Imports ClassesSelleRioNet.Entidades
Imports ClassesSelleRioNet.Entidades.Classes
Imports System.ComponentModel
Imports System.Windows.Forms
Imports System.Xml.XPath
Imports EmissorEletronico
Imports System.Transactions
Imports Util
Imports Util.Conversoes.Converters
Imports ClassesSelleRioNet.BancoDados.Util
Imports FTPFlexivel

Namespace ClassesMisterChefNet

Partial Public Class ClasseFuncoesGerais


#Region "Routines"
    ''' <summary>
    ''' Starts the helper executable with a hidden window only if it exists at that fixed path.
    ''' Shell does not wait for it to finish. DoEvents lets the calling form keep handling messages.
    ''' Any exception is logged with the last flag True and is not rethrown.
    ''' </summary>
    Public Function rodandoHorarioVerao()
        Try
            If IO.File.Exists("C:\Ms\Sellerionet\Uteis\HorarioDeVerao.exe") Then
                Dim A As Integer = Shell("C:\Ms\Sellerionet\Uteis\HorarioDeVerao.exe", AppWinStyle.Hide)
                Application.DoEvents()
            End If
        Catch ex As Exception
            cErro.GravaLogErro(ex, Nothing, "", True)
        End Try
    End Function

    ''' <summary>
    ''' Runs two independent steps under one Try. The first resyncs the clock only when w32tm.exe
    ''' exists and the local nfe table enables it. The second launches fiscalManager.exe only when
    ''' it is not already running. An exception in the first step skips the second.
    ''' </summary>
    Public Function rodandoNFCe()
        Try

            If IO.File.Exists(Environment.SystemDirectory + "\w32tm.exe") Then

                ' AndAlso short-circuits, so Retorno1 is converted only after CampoOptional
                ' returns True. A value that Convert.ToBoolean cannot parse throws and goes to the
                ' log.
                If CampoOptional(Config.ConexaoDadosLocal, "SELECT SincronizarRelogio_NFCe FROM nfe", False, False, "SincronizarRelogio_NFCe") AndAlso Convert.ToBoolean(Retorno1) Then

                    Dim startinfoalterpc As ProcessStartInfo = New ProcessStartInfo()
                    startinfoalterpc.WorkingDirectory = Environment.SystemDirectory
                    startinfoalterpc.FileName = "w32tm"
                    ' /resync asks the Windows Time service to resynchronise, and /nowait makes
                    ' w32tm return without waiting for the result. The process is started and not
                    ' awaited.
                    startinfoalterpc.Arguments = "/resync /nowait"
                    startinfoalterpc.UseShellExecute = True
                    startinfoalterpc.CreateNoWindow = False
                    Process.Start(startinfoalterpc)

                End If

            End If

            ' ProcessName has no ".exe" and is lowercased before the prefix test, so
            ' "fiscalManager" matches. Any running process whose name starts with that prefix,
            ' such as "fiscalmanager2", also blocks the launch, so at most one start is attempted
            ' per call.
            If IO.File.Exists("C:\NFCE\app\fiscalManager.exe") AndAlso Not Process.GetProcesses.Any(Function(ProcessR) ProcessR.ProcessName.ToLower.StartsWith("fiscalmanager")) Then
                Dim startinfoalterpc As ProcessStartInfo = New ProcessStartInfo()
                startinfoalterpc.WorkingDirectory = "C:\NFCE\app\"
                startinfoalterpc.FileName = "fiscalManager.exe"

                Process.Start(startinfoalterpc)
                Application.DoEvents()
            End If
        Catch ex As Exception
            cErro.GravaLogErro(ex, Nothing, "", True)
        End Try
    End Function

    ''' <summary>
    ''' Starts the named Windows service unless its status is already Running, so Stopped and
    ''' pending states all lead to Start. Start returns without waiting for the Running state. If
    ''' the service is not installed, reading Status throws, and the error is logged with the flag
    ''' False.
    ''' </summary>
    Public Function rodandoMonitoramentoEnvioNFCe()
        Try
            Using SCs As New ServiceController
            SCs.ServiceName = "Sellerio - Monitoramento de envio das NFC-e"
            If SCs.Status <> ServiceProcess.ServiceControllerStatus.Running Then
                SCs.Start()
            End If
            End Using
        Catch ex As Exception
            cErro.GravaLogErro(ex, Nothing, "", False)
        End Try
    End Function

    ''' <summary>
    ''' Follows the same check-then-start pattern as the NFC-e monitoring service, for a different
    ''' service name. Errors are logged with the flag False.
    ''' </summary>
    Public Function rodandoIntegracaoiRestaurante()
        Try
            Using SCs As New ServiceController
            SCs.ServiceName = "Sellerio - Integração iRestaurante"
            If SCs.Status <> ServiceProcess.ServiceControllerStatus.Running Then
                SCs.Start()
            End If
            End Using
        Catch ex As Exception
            cErro.GravaLogErro(ex, Nothing, "", False)
        End Try
    End Function

    ''' <summary>
    ''' Follows the same check-then-start pattern again, for the online-order receiver service.
    ''' </summary>
    Public Function rodandoPedidosOnline()
        Try
            Using SCs As New ServiceController
            SCs.ServiceName = "Sellerio - Receptor de pedidos online"
            If SCs.Status <> ServiceProcess.ServiceControllerStatus.Running Then
                SCs.Start()
            End If
            End Using
        Catch ex As Exception
            cErro.GravaLogErro(ex, Nothing, "", False)
        End Try
    End Function

    ''' <summary>
    ''' Returns True only when the process's main module path equals fileName, ignoring case under
    ''' the current culture. Reading MainModule throws for processes that have exited or cannot be
    ''' inspected. Both catch blocks turn any such error into a False result.
    ''' </summary>
    Public Function checkProcessFileName(process As Process, fileName As String) As Boolean
        Try
            If [String].Equals(process.MainModule.FileName, fileName, StringComparison.CurrentCultureIgnoreCase) Then
                Return True
            End If
        Catch win32Ex As Win32Exception
        Catch ex As Exception
        End Try

        Return False
    End Function

#End Region

#Region "Mapa resumo Imp Off line"
    ''' <summary>
    ''' Records one fiscal summary per movement date, ECF serial and CRZ. Returns True without
    ''' inserting when that row already exists or the terminal is offline. Otherwise returns the
    ''' result of running Mapa_Resumo_Insert, or False after showing any exception in a message box.
    ''' Callers cannot tell a skipped insert from a real one.
    ''' </summary>
    Public Function MapaResumoInsert(ByVal Conexao As String,
                                      ByVal WEB As Boolean,
                                      ByVal ConfigDiaECF As String,
                                      ByVal SerieECF As String,
                                      ByVal MFAdicional As String,
                                      ByVal TipoECF As String,
                                      ByVal MarcaECF As String,
                                      ByVal ModeloECF As String,
                                      ByVal VersaoSB As String,
                                      ByVal dtHoraSB As String,
                                      ByVal NumeroECF As String,
                                      ByVal NumeroUsuario As String,
                                      ByVal CRZ As String,
                                      ByVal COO As String,
                                      ByVal CRO As String,
                                      ByVal dtHoraEmissao As String,
                                      ByVal ValorBruto As String,
                                      ByVal TotalizadorGeral As String,
                                      ByVal ZAutomatica As Boolean,
                                      ByVal TP_01 As String,
                                      ByVal TP_02 As String,
                                      ByVal TP_03 As String,
                                      ByVal TP_04 As String,
                                      ByVal TP_05 As String,
                                      ByVal TP_06 As String,
                                      ByVal TP_07 As String,
                                      ByVal TP_08 As String,
                                      ByVal TP_09 As String,
                                      ByVal TP_10 As String,
                                      ByVal TP_11 As String,
                                      ByVal TP_12 As String,
                                      ByVal TP_13 As String,
                                      ByVal TP_14 As String,
                                      ByVal TP_15 As String,
                                      ByVal TP_16 As String,
                                      ByVal Tipo_TP_01 As String,
                                      ByVal Tipo_TP_02 As String,
                                      ByVal Tipo_TP_03 As String,
                                      ByVal Tipo_TP_04 As String,
                                      ByVal Tipo_TP_05 As String,
                                      ByVal Tipo_TP_06 As String,
                                      ByVal Tipo_TP_07 As String,
                                      ByVal Tipo_TP_08 As String,
                                      ByVal Tipo_TP_09 As String,
                                      ByVal Tipo_TP_10 As String,
                                      ByVal Tipo_TP_11 As String,
                                      ByVal Tipo_TP_12 As String,
                                      ByVal Tipo_TP_13 As String,
                                      ByVal Tipo_TP_14 As String,
                                      ByVal Tipo_TP_15 As String,
                                      ByVal Tipo_TP_16 As String,
                                      ByVal Base_Calculo_TP_01 As String,
                                      ByVal Base_Calculo_TP_02 As String,
                                      ByVal Base_Calculo_TP_03 As String,
                                      ByVal Base_Calculo_TP_04 As String,
                                      ByVal Base_Calculo_TP_05 As String,
                                      ByVal Base_Calculo_TP_06 As String,
                                      ByVal Base_Calculo_TP_07 As String,
                                      ByVal Base_Calculo_TP_08 As String,
                                      ByVal Base_Calculo_TP_09 As String,
                                      ByVal Base_Calculo_TP_10 As String,
                                      ByVal Base_Calculo_TP_11 As String,
                                      ByVal Base_Calculo_TP_12 As String,
                                      ByVal Base_Calculo_TP_13 As String,
                                      ByVal Base_Calculo_TP_14 As String,
                                      ByVal Base_Calculo_TP_15 As String,
                                      ByVal Base_Calculo_TP_16 As String,
                                      ByVal arzCaixa As String,
                                      ByVal arzLoja As String,
                                      ByVal Totalizador_Insencao_ICMS As String,
                                      ByVal Totalizador_Nao_Incidencia_ICMS As String,
                                      ByVal Totalizador_Substituicao_Tributaria_ICMS As String,
                                      ByVal Totalizador_Insencao_de_ISSQN As String,
                                      ByVal Totalizador_Nao_Incidencia_ISSQN As String,
                                      ByVal Totalizador_Substituicao_Tributaria_ISSQN As String,
                                      ByVal Totalizador_Descontos_ICMS As String,
                                      ByVal Totalizador_Descontos_ISSQN As String,
                                      ByVal Totalizador_Acrescimos_ICMS As String,
                                      ByVal Totalizador_Acrescimos_ISSQN As String,
                                      ByVal Totalizador_Cancelamentos_ICMS As String,
                                      ByVal Totalizador_Cancelamentos_ISSQN As String,
                                      ByVal Totalizadores_Parciais_Nao_Sujeitos_ICMS As String,
                                      ByVal Totalizador_Sangria As String,
                                      ByVal Totalizador_Suprimento As String,
                                      ByVal Totalizador_Cancelamentos_Nao_Fiscais As String,
                                      ByVal Totalizador_Descontos_Nao_Fiscais As String,
                                      ByVal Totalizador_Acrescimos_Nao_Fiscais As String,
                                      ByVal IncidenciaISSQN As String,
                                      ByVal CNPJ As String,
                                      ByVal IE As String,
                                      ByVal ValorLiquido As String,
                                      ByVal GravarEmMoviment As Boolean,
                                      Optional ByVal GravadoOperador As Boolean = False,
                                      Optional ByVal DestinoServidor As Int16 = 0,
                                      Optional ByVal ModoBackGround As Boolean = False,
                                      Optional ByVal ModeloECFConfig As String = "",
                                      Optional ByVal modoManual As Boolean = False) As Boolean

        Dim retorno As Boolean = False

        Try

            Dim SQL As String = ""
            ' The bracketed names let the pieces join without spaces, giving text such as
            ' "...Local]Where [Data Movimento] = ... AND[Nº Serie ECF] = ...". This still parses
            ' because a bracket ends each identifier.
            SQL = SQL & "select * from [Mapa Resumo Local]"
            SQL = SQL & "Where "
            SQL = SQL & "[Data Movimento] = " & crtData(ConfigDiaECF) & " AND"
            SQL = SQL & "[Nº Serie ECF] = " & crtTexto(SerieECF) & " AND"
            SQL = SQL & "[CRZ] = " & crtNumero(CRZ) & " "
            Dim Dados As DataSet
            Dados = RetornaDataSet(Conexao, SQL, WEB, True)

            ' An existing row with the same date, serial and CRZ counts as success, so calling
            ' this again with the same values does not insert a duplicate.
            If Dados.Tables(0).Rows.Count <> 0 Then
                Return True
            End If

            ' On an offline terminal nothing is written here, and True is still returned.
            If ComCLS.TerminalOffLine Then
                Return True
            End If

            ' The flag is cleared before the insert runs, so it stays False even if the insert
            ' then fails or throws.
            Config.Config_Z_EmComando = False

            SQL = ""
            ' The arguments are positional, so every value below must stay in the same order as
            ' the procedure's parameter list. Adding, removing or reordering one shifts all values
            ' after it.
            SQL = SQL & "Execute Mapa_Resumo_Insert "
            SQL = SQL & crtData(ConfigDiaECF)
            SQL = SQL & "," & crtTexto(SerieECF)
            SQL = SQL & "," & crtTexto(MFAdicional)
            SQL = SQL & "," & crtTexto(TipoECF)
            SQL = SQL & "," & crtTexto(MarcaECF)
            SQL = SQL & "," & crtTexto(ModeloECF)
            SQL = SQL & "," & crtTexto(VersaoSB)
            ' Every "V" in dtHoraSB is removed before date-time formatting, not only a leading
            ' one.
            SQL = SQL & "," & crtdtHora(dtHoraSB.Replace("V", ""))
            SQL = SQL & "," & crtNumero(NumeroECF)
            SQL = SQL & "," & crtNumero(NumeroUsuario)
            SQL = SQL & "," & crtNumero(CRZ)
            SQL = SQL & "," & crtNumero(COO)
            SQL = SQL & "," & crtNumero(CRO)
            SQL = SQL & "," & crtdtHora(dtHoraEmissao)
            SQL = SQL & "," & crtNumero(ValorBruto)
            SQL = SQL & "," & crtNumero(TotalizadorGeral)
            SQL = SQL & "," & crtBooleano(ZAutomatica)
            SQL = SQL & "," & crtNumero(TP_01)
            SQL = SQL & "," & crtNumero(TP_02)
            SQL = SQL & "," & crtNumero(TP_03)
            SQL = SQL & "," & crtNumero(TP_04)
            SQL = SQL & "," & crtNumero(TP_05)
            SQL = SQL & "," & crtNumero(TP_06)
            SQL = SQL & "," & crtNumero(TP_07)
            SQL = SQL & "," & crtNumero(TP_08)
            SQL = SQL & "," & crtNumero(TP_09)
            SQL = SQL & "," & crtNumero(TP_10)
            SQL = SQL & "," & crtNumero(TP_11)
            SQL = SQL & "," & crtNumero(TP_12)
            SQL = SQL & "," & crtNumero(TP_13)
            SQL = SQL & "," & crtNumero(TP_14)
            SQL = SQL & "," & crtNumero(TP_15)
            SQL = SQL & "," & crtNumero(TP_16)
            SQL = SQL & "," & crtTexto(Tipo_TP_01)
            SQL = SQL & "," & crtTexto(Tipo_TP_02)
            SQL = SQL & "," & crtTexto(Tipo_TP_03)
            SQL = SQL & "," & crtTexto(Tipo_TP_04)
            SQL = SQL & "," & crtTexto(Tipo_TP_05)
            SQL = SQL & "," & crtTexto(Tipo_TP_06)
            SQL = SQL & "," & crtTexto(Tipo_TP_07)
            SQL = SQL & "," & crtTexto(Tipo_TP_08)
            SQL = SQL & "," & crtTexto(Tipo_TP_09)
            SQL = SQL & "," & crtTexto(Tipo_TP_10)
            SQL = SQL & "," & crtTexto(Tipo_TP_11)
            SQL = SQL & "," & crtTexto(Tipo_TP_12)
            SQL = SQL & "," & crtTexto(Tipo_TP_13)
            SQL = SQL & "," & crtTexto(Tipo_TP_14)
            SQL = SQL & "," & crtTexto(Tipo_TP_15)
            SQL = SQL & "," & crtTexto(Tipo_TP_16)
            SQL = SQL & "," & crtNumero(Base_Calculo_TP_01)
            SQL = SQL & "," & crtNumero(Base_Calculo_TP_02)
            SQL = SQL & "," & crtNumero(Base_Calculo_TP_03)
            SQL = SQL & "," & crtNumero(Base_Calculo_TP_04)
            SQL = SQL & "," & crtNumero(Base_Calculo_TP_05)
            SQL = SQL & "," & crtNumero(Base_Calculo_TP_06)
            SQL = SQL & "," & crtNumero(Base_Calculo_TP_07)
            SQL = SQL & "," & crtNumero(Base_Calculo_TP_08)
            SQL = SQL & "," & crtNumero(Base_Calculo_TP_09)
            SQL = SQL & "," & crtNumero(Base_Calculo_TP_10)
            SQL = SQL & "," & crtNumero(Base_Calculo_TP_11)
            SQL = SQL & "," & crtNumero(Base_Calculo_TP_12)
            SQL = SQL & "," & crtNumero(Base_Calculo_TP_13)
            SQL = SQL & "," & crtNumero(Base_Calculo_TP_14)
            SQL = SQL & "," & crtNumero(Base_Calculo_TP_15)
            SQL = SQL & "," & crtNumero(Base_Calculo_TP_16)
            SQL = SQL & "," & crtNumero(arzCaixa)
            SQL = SQL & "," & crtNumero(arzLoja)
            SQL = SQL & "," & crtNumero(Totalizador_Insencao_ICMS)
            SQL = SQL & "," & crtNumero(Totalizador_Nao_Incidencia_ICMS)
            SQL = SQL & "," & crtNumero(Totalizador_Substituicao_Tributaria_ICMS)
            SQL = SQL & "," & crtNumero(Totalizador_Insencao_de_ISSQN)
            SQL = SQL & "," & crtNumero(Totalizador_Nao_Incidencia_ISSQN)
            SQL = SQL & "," & crtNumero(Totalizador_Substituicao_Tributaria_ISSQN)
            SQL = SQL & "," & crtNumero(Totalizador_Descontos_ICMS)
            SQL = SQL & "," & crtNumero(Totalizador_Descontos_ISSQN)
            SQL = SQL & "," & crtNumero(Totalizador_Acrescimos_ICMS)
            SQL = SQL & "," & crtNumero(Totalizador_Acrescimos_ISSQN)
            SQL = SQL & "," & crtNumero(Totalizador_Cancelamentos_ICMS)
            SQL = SQL & "," & crtNumero(Totalizador_Cancelamentos_ISSQN)
            SQL = SQL & "," & crtNumero(Totalizadores_Parciais_Nao_Sujeitos_ICMS)
            SQL = SQL & "," & crtNumero(Totalizador_Sangria)
            SQL = SQL & "," & crtNumero(Totalizador_Suprimento)
            SQL = SQL & "," & crtNumero(Totalizador_Cancelamentos_Nao_Fiscais)
            ' Every "/" is replaced by "0" before numeric formatting, so "1/50" is sent as 1050.
            SQL = SQL & "," & crtNumero(Replace(Totalizador_Descontos_Nao_Fiscais, "/", "0"))
            SQL = SQL & "," & crtNumero(Totalizador_Acrescimos_Nao_Fiscais)
            SQL = SQL & "," & crtTexto(IncidenciaISSQN)
            SQL = SQL & "," & crtTexto(CNPJ)
            SQL = SQL & "," & crtTexto(IE)
            SQL = SQL & "," & crtNumero(ValorLiquido)
            SQL = SQL & "," & crtBooleano(GravarEmMoviment)
            SQL = SQL & "," & crtBooleano(GravadoOperador)
            SQL = SQL & "," & crtNumero(DestinoServidor)
            ' The last two flags both come from Config.MODO_SISTEMA, so at most one of them is
            ' True: the first for NFCe mode and the second for SAT mode.
            If Config.MODO_SISTEMA = ModoSistema.NFCe Then
                SQL = SQL & "," & crtBooleano(True)
            Else
                SQL = SQL & "," & crtBooleano(False)
            End If
            SQL = SQL & "," & crtBooleano(Config.MODO_SISTEMA = ModoSistema.SAT)
            ' This execution result becomes the return value. It stays False if any step above
            ' throws.
            retorno = DBUtil.QueryExecuteBD(Conexao, SQL, WEB, False, False)

        Catch ex As Exception
            ' The exception is only shown to the user and not logged. retorno is still False when
            ' the function returns.
            MsgBox(ex.Message)
        End Try

        Return retorno

    End Function
#End Region

#Region "Nfe "

    ''' <summary>
    ''' Resets every element of Aliquota to its type's default value. If Aliquota is Nothing,
    ''' Array.Clear throws, the error is ignored, and the call does nothing.
    ''' </summary>
    Public Sub ArrayZeraAliquota()
        Try
            Array.Clear(Aliquota, 0, Aliquota.Length)
        Catch ex As Exception
        End Try
    End Sub

    ''' <summary>
    ''' Does the same for CalculoBase, with the same silent handling when the array is Nothing.
    ''' </summary>
    Public Sub ArrayZeraBase()
        Try
            Array.Clear(CalculoBase, 0, CalculoBase.Length)
        Catch ex As Exception
        End Try
    End Sub

    ''' <summary>
    ''' Treats Texto as a number with two implied decimal places and inserts a comma before the last
    ''' two characters. For example, "12345" becomes "123,45" and "5" becomes "0,05". Texto must not
    ''' be Nothing, because Trim is called on it.
    ''' </summary>
    Public Function VirgulaColoca(ByVal Texto As String) As String
        ' Whitespace-only input becomes empty, and the padding below then turns it into "000",
        ' giving "0,00".
        If Texto.Trim = "" Then
            Texto = String.Empty
        End If

        ' Removes control characters with codes 0 through 5 anywhere in the text before lengths
        ' are measured.
        Texto = Texto.Replace(Chr(0), "").Replace(Chr(1), "").Replace(Chr(2), "").Replace(Chr(3), "").Replace(Chr(4), "").Replace(Chr(5), "")

        ' Left-pads with zeros until there are three characters, so "7" becomes "007". There is
        ' then always at least one digit before the comma.
        If Len(Texto.Trim) < 3 Then
            While Len(Texto) < 3
                Texto = "0" & Texto
            End While
        End If
        Dim Str As String
        ' Splits at the trimmed length minus two. For "007" that is Left 1 = "0", then "," and
        ' Right 2 = "07", giving "0,07".
        Str = Strings.Left(Texto, Len(Texto.Trim) - 2) & "," & Strings.Right(Texto, 2)
        Return Str
    End Function

    ''' <summary>
    ''' Builds and runs NFe_Referenciada_Insert from the values in args, then adds the current cash
    ''' register and the default store. Returns the execution result. Unlike the other routines, it
    ''' has no Try, so exceptions reach the caller.
    ''' </summary>
    Public Function GravarNFeReferenciadaDB(ByVal args As GravarNFeReferenciadaParams, ByVal ConnL As String, ByVal web As Boolean) As Boolean

        Dim SQL As String
        ' SQL starts as Nothing, and VB's & treats Nothing as an empty string, so the first
        ' concatenation yields just the command text.
        SQL = SQL & "Execute NFe_Referenciada_Insert "
        SQL = SQL & Numero.banco(args.NumeroNfe, False)
        SQL = SQL & "," & Data.banco(args.DataNfe, False)
        SQL = SQL & "," & Texto.banco(args.CodigoFornecedor, 0, False)
        SQL = SQL & "," & Numero.banco(args.NumeroNfeOriginal, False)
        SQL = SQL & "," & Data.banco(args.DataNfeOriginal, False)
        SQL = SQL & "," & Booleano.banco(args.TipoOperacaoNfe)
        SQL = SQL & "," & Booleano.banco(args.EmitenteNfe)
        SQL = SQL & "," & Numero.banco(args.CodigoModeloNfe, False)
        SQL = SQL & "," & Texto.banco(args.SerieNfe, 0, False)
        SQL = SQL & "," & Texto.banco(args.SubSerieNfe, 0, False)
        ' CaixaNumero and ConfigLojaPadrao are appended with no banco formatter, so their plain
        ' string form goes straight into the SQL.
        SQL = SQL & "," & Config.CaixaNumero
        SQL = SQL & "," & ConfigLojaPadrao
        ' The final two procedure arguments are always passed as SQL NULL.
        SQL = SQL & ", " & "NULL "

        SQL = SQL & ", " & "NULL"

        If DBUtil.QueryExecuteBD(ConnL, SQL, web, True, False) Then
            Return True
        Else
            Return False
        End If

    End Function

#End Region

End Class
End Namespace
