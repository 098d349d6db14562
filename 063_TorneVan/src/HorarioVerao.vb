' Switches a fiscal printer (ECF) into or out of daylight-saving time and then sets the Windows
' clock from the printer's own date and time. IniciaHorarioVerao is the main entry point: it stops
' and disables the Windows time service, reads the licensed activation window with
' RecuperaInfosHV, resolves the printer model into m_modeloECF, checks that the printer answers,
' and then calls AtivarHorarioVerao or DesativarHorarioVerao depending on today's date versus the
' window and the printer's current daylight-saving flag. Per-model Select Case dispatchers send
' each printer query (on-line, pending Z reduction, serial number, daylight-saving flag, COO
' comparison) to the Bematech or Daruma helpers. Every helper reads the shared m_modeloECF, so it
' must be set before they run, and TipoExecucao decides whether message boxes and confirmations
' appear (standalone tool) or are skipped (PDV).
Imports System.IO
Imports Microsoft.Win32
Imports SegurancaSelleRio
Imports Util


Public Class HorarioVerao

    ''' <summary>
    ''' Shared fiscal helper used here for database lookups through ComCLS, for reading the
    ''' printer's date and time in AjustaHorarioEncerrandoProcessos, and for the validated Z
    ''' emission in ImprimeRZ.
    ''' </summary>
    Private Shared m_usarECF As New ClassesFiscais
    ''' <summary>
    ''' Shared general-functions instance, used for the startup configuration call and for the
    ''' dataset queries that read the convenio settings before a Z reduction or a daylight-saving
    ''' change.
    ''' </summary>
    Private Shared UsarCLS As New ClassesSelleRioNet.ClasseFuncoesGerais

    ''' <summary>
    ''' Written by both VerificaSeHVEstaAtivo and IniciaHorarioVerao. An empty or unknown model
    ''' makes every dispatcher fall into Case Else, which returns False, an empty string, or does
    ''' nothing.
    ''' </summary>
    Private Shared m_modeloECF As String 'Modelo do ECF que vai ser trocado o horário do verão. A declaração é feita aqui para ser global
    ''' <summary>
    ''' Filled together with the model in IniciaHorarioVerao from the same source, either the G-ECF
    ''' table or the configuration.
    ''' </summary>
    Private Shared m_portaECF As String

    ''' <summary>
    ''' Name of a value read from the root of HKEY_CURRENT_USER in DesativarHorarioVerao. When the
    ''' value exists, the "movement in period" block is bypassed and deactivation may proceed.
    ''' </summary>
    Public Const HKEY_HORARIO_VERA0 = "HORARIO_VERAO"

    ''' <summary>
    ''' AplicativoHorarioVerao shows warnings and Yes/No prompts. AplicativoPDV runs without
    ''' prompts, because the dialog results default to Yes, and it only logs its errors.
    ''' </summary>
    Public Enum TipoExecucao
        AplicativoHorarioVerao = 0
        AplicativoPDV = 1
    End Enum


    ''' <summary>
    ''' Each decision ends with Exit Try, so the closing "no action needed" or pending-Z branch is
    ''' reached only when neither the activation test nor the deactivation test matched. Exceptions
    ''' from any step, including those rethrown by AtivarHorarioVerao and DesativarHorarioVerao,
    ''' land in the outer Catch and are logged; a message box appears only in standalone mode.
    ''' </summary>
    Public Shared Sub IniciaHorarioVerao(tipoExec As TipoExecucao)
        Try
            'Tratativa de segurança do Windows 7.
            '(Em diversas Lojas foi identificado que o serviço de horário do Windows buga o sistema após a atualização de horário)
            Call UsarCLS.ConfiguracaoTeltaBex(False, False)
            ' The service is stopped now and then set to start disabled through sc, so it neither
            ' runs nor comes back later. This keeps it from overwriting the clock that TrocaDataPC
            ' later sets from the printer.
            Dim ServiceController1 = New ServiceProcess.ServiceController("w32time")
            If ServiceController1.Status = ServiceProcess.ServiceControllerStatus.Running Then ServiceController1.Stop()

            Dim processStart As New Process()
            Dim processInfo As New ProcessStartInfo()

            processInfo.WindowStyle = ProcessWindowStyle.Hidden
            processInfo.FileName = "cmd.exe"
            processInfo.Arguments = "/c sc config W32Time start= disabled"
            processStart.StartInfo = processInfo
            ' The sc process is started and not waited on, so the rest of the routine runs while
            ' it is still executing.
            processStart.Start()

            'Recupera informações de horário de verão habilitado
            Dim datasHV = RecuperaInfosHV()

            'Verifica se tem o horário de verão liberado
            Dim CamposTela As Boolean = HorarioVerao.VerificaSeHVEstaAtivo(datasHV, TipoExecucao.AplicativoHorarioVerao)
            ' The check is always called with AplicativoHorarioVerao, whatever tipoExec is. Its
            ' "outside both windows" case therefore returns True, and a PDV run still continues to
            ' the pending-Z branch at the end. False here means the license carries no valid dates
            ' or no printer model was found.
            If CamposTela = False Then
                If tipoExec = TipoExecucao.AplicativoHorarioVerao Then
                    MessageBox.Show("Não foi identificada a liberação de horário de verão para sua instalação. Caso seja necessário efetue uma autenticação da licença e tente novamente.", "Horário de Verão", MessageBoxButtons.OK, MessageBoxIcon.Warning)
                    ClassesSelleRioNet.ClasseFuncoesGerais.GravaLog("Não foi identificada a liberação de horário de verão para sua instalação. Caso seja necessário efetue uma autenticação da licença e tente novamente.", True, True)
                End If
                Exit Try
            End If

            ' Errors in this version probe are swallowed, so a missing row or a non-numeric
            ' version never stops the daylight-saving change.
            Try
                'Sempre que alterar a consulta acima, caso a data esteja sendo carregada corretamente 
                'tem que ser alterado a consulta do script abaixo. Estou deixando duas consultas 
                'para vocês comparar em qual versão de sistema deve ser alterado e caso não haja o 
                'campo poderão gerar normalmente (ACHO Q SÓ PODE TER VINDO DE SUPORTE DO SISTEMA ANTERIOR MAS NÃO VAMOS DEIXAR DE UTILIZAR ESSE ESQUEMA NOVO, OK?)
                Dim dtRet As DataTable
                Dim strNumeroVersao As String
                Dim strArray() As String

                dtRet = m_usarECF.ComCLS.GetDataTable(ClassesSelleRioNet.Configuracoes.Config.ConexaoDadosLocal, "SELECT [VERSÃO SISTEMA] FROM [CONFIGURAÇÕES GERAL]", True)
                ' Example: with the configured version and release at 1.60 and the database at
                ' "1.58", the strings differ. The split gives major 1 and minor 58, and since 58
                ' <= 58 the fixed ECF.seg path is applied. When the two strings match, nothing
                ' changes.
                strNumeroVersao = ClassesSelleRioNet.Configuracoes.Config.ConfigVersao & "." & ClassesSelleRioNet.Configuracoes.Config.ConfigRelease

                If strNumeroVersao = dtRet.Rows(0).Item(0).ToString Then
                Else
                    strArray = dtRet.Rows(0).Item(0).ToString.Split(".")
                    If (Convert.ToInt32(strArray(0)) = 1) And (Convert.ToInt32(strArray(1)) <= 58) Then
                        ClassesSelleRioNet.Configuracoes.Config.arqECFseg = "C:\Ms\SelleRioNet\ECF.seg"
                    End If
                End If
            Catch ex As Exception

            End Try

            'Recupera se tem o ECF pelo G-ECF Configurações ou pelas Config's
            Dim ModeloECF As String = String.Empty
            Dim PortaECF As String = String.Empty
            ' "G-ECF" in the configuration means the model and port come from the first row of the
            ' G-ECF table. If that lookup fails, both stay empty, and VerificaEcfLigado("") then
            ' returns False, which ends the run with the "ECF not on" warning.
            If ClassesSelleRioNet.Configuracoes.Config.Config_Perifericos_Modelo_ECF = "G-ECF" Then
                If m_usarECF.ComCLS.ProcuraCampoBD("Modelo ECF", "Porta ECF", ClassesSelleRioNet.Configuracoes.Config.ConexaoDadosLocal, "SELECT TOP 1 [Modelo ECF], [Porta ECF] FROM [G-ECF Configurações]", False) Then
                    ModeloECF = m_usarECF.ComCLS.Retorno1
                    PortaECF = m_usarECF.ComCLS.Retorno2
                End If
            Else
                ModeloECF = ClassesSelleRioNet.Configuracoes.Config.Config_Perifericos_Modelo_ECF
                PortaECF = ClassesSelleRioNet.Configuracoes.Config.Config_Perifericos_PortaECF
            End If
            ' Copied into the shared fields because every private helper below reads m_modeloECF
            ' instead of taking the model from this method.
            m_modeloECF = ModeloECF
            m_portaECF = PortaECF

            'Verifica se Tem ECF Ligado
            Dim CamposECF As Boolean = HorarioVerao.VerificaEcfLigado(m_modeloECF)
            If Not CamposECF Then
                If tipoExec = TipoExecucao.AplicativoHorarioVerao Then
                    MessageBox.Show("Não foi identificado que o ECF está ligado. Por favor verifique a comunicação com o ECF e tente novamente.", "Horário de Verão", MessageBoxButtons.OK, MessageBoxIcon.Warning)
                    ClassesSelleRioNet.ClasseFuncoesGerais.GravaLog("Não foi identificado que o ECF está ligado. Por favor verifique a comunicação com o ECF e tente novamente.", True, True)
                End If
                Exit Try
            Else
                ' The serial number is written into the global peripheral configuration only after
                ' the on-line check passes, so an offline printer leaves the previous value in
                ' place.
                ClassesSelleRioNet.Configuracoes.Config.Config_Perifericos_Serie_ECF = HorarioVerao.GetNumeroSerieEcf(m_modeloECF)
            End If

            'Verifica se o ECF está em horário de verão
            Dim EstaEmHorarioVerao As Boolean = HorarioVerao.VerificaSeEstaEmHorarioDeVerao(m_modeloECF)

            'Verifica se o período é de ativação do H.V.
            If datasHV.DataInicio <= Date.Now.Date And EstaEmHorarioVerao = False And datasHV.DataFim >= Date.Now.Date Then
                HorarioVerao.AtivarHorarioVerao(tipoExec)
                Exit Try
            End If

            'Verifica se o período é de desativação do H.V.
            If datasHV.DataFim < Date.Now.Date And EstaEmHorarioVerao = True Then
                HorarioVerao.DesativarHorarioVerao(tipoExec)
                Exit Try
            End If

            'Caso não se enquadre na obrigatoriedade da execução de Redução Z entra no processo. Alguns ECFs necessitam da Redução Z Programada.
            If tipoExec = TipoExecucao.AplicativoHorarioVerao Then
                MessageBox.Show("Atenção: Não foi identificada a necessidade de ativação / desativação do Horário de Verão neste computador.", "Horário de Verão", MessageBoxButtons.OK, MessageBoxIcon.Information)
                ClassesSelleRioNet.ClasseFuncoesGerais.GravaLog("Atenção: Não foi identificada a necessidade de ativação / desativação do Horário de Verão neste computador.", True, True)
            Else
                'Verifica se a Redução Z para o ECF está pendente
                Dim TemReducaoZPendente As Boolean = HorarioVerao.ChecaReducaoZPendente(m_modeloECF)
                If TemReducaoZPendente Then
                    'Emite Redução Z
                    HorarioVerao.EmiteReducaoZ(m_modeloECF)
                End If
            End If

        Catch ex As Exception
            ' PDV runs get no dialog on failure, only the log entry below.
            If tipoExec = TipoExecucao.AplicativoHorarioVerao Then
                MessageBox.Show("Ocorreu um erro na alteração de Horário de Verão. Erro: " & ex.Message, "Horário de Verão", MessageBoxButtons.OK, MessageBoxIcon.Error)
            End If
            ClassesSelleRioNet.ClasseFuncoesGerais.GravaLog("Ocorreu um erro na alteração de Horário de Verão. Erro: " & ex.Message, True, True)
        End Try
    End Sub

    ''' <summary>
    ''' Blocks when there has been movement since the last Z reduction, asks for confirmation in
    ''' standalone mode, closes the installation's processes, emits any pending Z, and programs the
    ''' printer. The Finally block sets the Windows clock from the printer after any path that did
    ''' not throw, including the blocked path and the user answering No.
    ''' </summary>
    Private Shared Sub AtivarHorarioVerao(tipoExec As TipoExecucao)
        Dim processouErro As Boolean = False
        Try

            Dim TemReducaoZPendente As Boolean = HorarioVerao.ChecaReducaoZPendente(m_modeloECF)

            'Verifica se existe movimento no ECF
            Dim IgualCooReducaoZ As Boolean = HorarioVerao.ChecaDiferencaCOOReducaoZ(m_modeloECF)
            ' ChecaDiferencaCOOReducaoZ returns True when the current COO differs from the COO of
            ' the last Z, or when reading either one failed. With no pending Z, that difference
            ' means documents were issued since the last Z, so activation waits for the next one.
            If TemReducaoZPendente = False And IgualCooReducaoZ = True Then
                If tipoExec = TipoExecucao.AplicativoHorarioVerao Then
                    MessageBox.Show("Existe movimentação no período." & vbNewLine & "Aguarde a próxima Redução Z para ativar o horário de verão.", "Horário de Verão", MessageBoxButtons.OK, MessageBoxIcon.Warning, MessageBoxDefaultButton.Button1)
                End If
                Exit Try
            End If

            ' Starts as Yes, so a PDV run proceeds without any prompt.
            Dim ResultadoAtivacao As DialogResult = DialogResult.Yes
            If tipoExec = TipoExecucao.AplicativoHorarioVerao Then
                ResultadoAtivacao = MessageBox.Show("Deseja ativar o horário de verão no ECF?", "Horário de Verão", MessageBoxButtons.YesNo, MessageBoxIcon.Question, MessageBoxDefaultButton.Button1)
            End If
            If ResultadoAtivacao = DialogResult.Yes Then
                If tipoExec = TipoExecucao.AplicativoHorarioVerao Then
                    'Encerra todos os processos do MC Server
                    HorarioVerao.FechaTodosAplicativosMC("C:\Ms\SelleRioNet")
                End If

                'Verifica se tem Redução Z Pendente e emite a mesma
                If TemReducaoZPendente Then HorarioVerao.EmiteReducaoZ(m_modeloECF)

                'Se estiver ok valida a mudança de horário
                If HorarioVerao.AlteraHoraVeraoECF(m_modeloECF, True) Then
                    ' This confirmation is not limited by tipoExec, so it also appears in PDV mode
                    ' when programming succeeds.
                    MessageBox.Show("Horário de verão ativado com sucesso!", "Horário de Verão", MessageBoxButtons.OK, MessageBoxIcon.Information, MessageBoxDefaultButton.Button1)
                End If
            End If
        Catch ex As Exception
            ' The flag stops the Finally block from changing the Windows clock after a failure.
            ' The exception then reaches IniciaHorarioVerao, which logs it.
            processouErro = True
            Throw ex
        Finally
            If Not processouErro Then
                'Faz o ajuste do horário do windows
                HorarioVerao.AjustaHorarioEncerrandoProcessos()
                If tipoExec = TipoExecucao.AplicativoHorarioVerao Then
                    MessageBox.Show("Horário do Windows ajustado com o do ECF!", "Horário de Verão", MessageBoxButtons.OK, MessageBoxIcon.Information, MessageBoxDefaultButton.Button1)
                End If
            End If
        End Try
    End Sub

    ''' <summary>
    ''' Mirrors AtivarHorarioVerao, with two differences: the registry value can bypass the movement
    ''' check, and a modal countdown runs before the printer is reprogrammed. As there, the Finally
    ''' block sets the Windows clock whenever nothing threw.
    ''' </summary>
    Private Shared Sub DesativarHorarioVerao(tipoExec As TipoExecucao)
        Dim processouErro As Boolean = False
        Try
            Dim valorKey As Object = Registry.CurrentUser.GetValue(HKEY_HORARIO_VERA0)
            Dim TemReducaoZPendente As Boolean = HorarioVerao.ChecaReducaoZPendente(m_modeloECF)

            'Verifica se existe movimento no ECF
            Dim IgualCooReducaoZ As Boolean = HorarioVerao.ChecaDiferencaCOOReducaoZ(m_modeloECF)
            ' All three conditions must hold for the block. If the registry value is present, or a
            ' Z is pending, or the COOs match, the routine goes on to the prompt.
            If valorKey Is Nothing And TemReducaoZPendente = False And IgualCooReducaoZ = True Then
                If tipoExec = TipoExecucao.AplicativoHorarioVerao Then
                    MessageBox.Show("Existe movimentação no período." & vbNewLine & "Aguarde a próxima Redução Z para desativar o horário de verão.", "Horário de Verão", MessageBoxButtons.OK, MessageBoxIcon.Warning, MessageBoxDefaultButton.Button1)
                End If
                Exit Try
            End If

            Dim ResultadoAtivacao As DialogResult = DialogResult.Yes
            If tipoExec = TipoExecucao.AplicativoHorarioVerao Then
                ' The prompt's 65-minute notice matches the countdown form that is shown before
                ' the printer change.
                ResultadoAtivacao = MessageBox.Show("Deseja desativar o horário de verão no ECF?" & vbNewLine & "Será necessário aguardar 65 minutos para retornar a utilização do sistema Bematech Chef.", "Horário de Verão", MessageBoxButtons.YesNo, MessageBoxIcon.Question, MessageBoxDefaultButton.Button1)
            End If
            If ResultadoAtivacao = DialogResult.Yes Then
                If tipoExec = TipoExecucao.AplicativoHorarioVerao Then
                    'Encerra todos os processos do MC Server
                    HorarioVerao.FechaTodosAplicativosMC("C:\Ms\SelleRioNet")
                End If

                'Verifica se tem Redução Z Pendente e emite a mesma
                If TemReducaoZPendente Then HorarioVerao.EmiteReducaoZ(m_modeloECF)


            'Inicia a contagem regressiva.
            Dim frmContagemRegressiva As New FRM_CountDown()
            frmContagemRegressiva.StartPosition = FormStartPosition.CenterScreen
            frmContagemRegressiva.ShowDialog()

            'Se estiver ok valida a mudança de horário
            If HorarioVerao.AlteraHoraVeraoECF(m_modeloECF, False) Then
                MessageBox.Show("Horário de verão desativado com sucesso!", "Horário de Verão", MessageBoxButtons.OK, MessageBoxIcon.Information, MessageBoxDefaultButton.Button1)
            End If
            End If
        Catch ex As Exception
            processouErro = True
            Throw ex
        Finally
            If Not processouErro Then
                'Faz o ajuste do horário do windows
                HorarioVerao.AjustaHorarioEncerrandoProcessos()
                If tipoExec = TipoExecucao.AplicativoHorarioVerao Then
                    MessageBox.Show("Horário do Windows ajustado com o do ECF!", "Horário de Verão", MessageBoxButtons.OK, MessageBoxIcon.Information, MessageBoxDefaultButton.Button1)
                End If
            End If
        End Try
    End Sub

    ''' <summary>
    ''' Reads the printer's date and time, applies them as the Windows clock through TrocaDataPC,
    ''' and then calls SetRegKey(False). Every error is logged and not rethrown, so the Finally
    ''' blocks that call this never fail because of it.
    ''' </summary>
    Private Shared Sub AjustaHorarioEncerrandoProcessos()
        Try
            'Faz o ajuste do horário do windows
            Dim DataECF As String
            Dim HoraECF As String
            'Ajusta a hora do Windows com o ECF
            m_usarECF.BuscaDataHoraECF(m_modeloECF, DataECF, HoraECF)
            ' The string is converted to DateTime with the current culture. If the printer's date
            ' or time text does not parse, the exception is logged and the Windows clock stays
            ' unchanged.
            Dim HoraFinalECF As DateTime = (DataECF & " " & HoraECF)
            HorarioVerao.TrocaDataPC(HoraFinalECF)
            AjustaWindows.SetRegKey(False)
        Catch ex As Exception
            ClassesSelleRioNet.ClasseFuncoesGerais.GravaLog("Erro no processamento do AjustaHorarioEncerrandoProcessos." & vbNewLine & "Erro: " & ex.Message, True, True)
        End Try
    End Sub

    ''' <summary>
    ''' Returns False (the literal 0) when datas is Nothing. As a side effect it sets m_modeloECF
    ''' from the G-ECF table or the configuration. An empty model leaves through Exit Function with
    ''' the default False. Otherwise it returns True when today falls in the activation or the
    ''' deactivation case, and outside both it returns True only for AplicativoHorarioVerao.
    ''' </summary>
    Public Shared Function VerificaSeHVEstaAtivo(datas As DataAtivacao, tipoExec As TipoExecucao) As Boolean
        Dim objCriptografia As New ClassesSelleRioNet.ClasseSegurancaInterna
        Dim retorno As String = objCriptografia.VerificaSeguranca
        If datas Is Nothing Then Return 0
        Dim ModeloECF As String = String.Empty
        If ClassesSelleRioNet.Configuracoes.Config.Config_Perifericos_Modelo_ECF = "G-ECF" Then
            If m_usarECF.ComCLS.ProcuraCampoBD("Modelo ECF", "Porta ECF", ClassesSelleRioNet.Configuracoes.Config.ConexaoDadosLocal, "SELECT TOP 1 [Modelo ECF], [Porta ECF] FROM [G-ECF Configurações]", False) Then
                m_modeloECF = m_usarECF.ComCLS.Retorno1
            End If
        Else
            m_modeloECF = ClassesSelleRioNet.Configuracoes.Config.Config_Perifericos_Modelo_ECF
        End If

        If m_modeloECF = "" Then Exit Function
        Dim EstaEmHorarioVerao As Boolean = HorarioVerao.VerificaSeEstaEmHorarioDeVerao(m_modeloECF)

        If datas.DataInicio.ToString.Length > 0 And datas.DataFim.ToString.Length > 0 Then
            'Verifica se o período é de ativação do H.V.
            If datas.DataInicio <= Date.Now.Date And EstaEmHorarioVerao = False And datas.DataFim >= Date.Now.Date Then
                Return True
                'Verifica se o período é de desativação do H.V.
            ElseIf datas.DataFim < Date.Now.Date And EstaEmHorarioVerao = True Then
                Return True
            Else
                'Retorna allow para execução da rotina fora do PDV
                If tipoExec = TipoExecucao.AplicativoPDV Then
                    Return False
                Else
                    Return True
                End If
            End If
        Else
            Return False
        End If
    End Function

    ''' <summary>
    ''' Reads the same two 10-character fields that RecuperaInfosHV reads from the security string.
    ''' A first field of "0" followed by nine spaces reaches End Function without a Return and
    ''' yields False. Otherwise it returns True from the start day onward, including after the end
    ''' day, and False before the start day.
    ''' </summary>
    Private Shared Function VerificaSeTemHV() As Boolean
        Dim objCriptografia As New ClassesSelleRioNet.ClasseSegurancaInterna
        Dim retorno As String = objCriptografia.VerificaSeguranca
        Dim dtFim As Date, dtIni As Date, dtAtual As Date
        dtAtual = Date.Today

        If retorno.Substring(1860, 10) = "0" & Space(9) Then
        Else
            ' Convert.ToDateTime throws on text that is not a date, and nothing in this function
            ' catches it.
            dtIni = Convert.ToDateTime(retorno.Substring(1860, 10))
            dtFim = Convert.ToDateTime(retorno.Substring(1870, 10))
            If dtAtual >= dtIni And dtAtual <= dtFim Then
                Return True
            ElseIf dtAtual >= dtFim Then
                Return True
            Else
                Return False
            End If
        End If
    End Function

    ''' <summary>
    ''' Returns Nothing unless both 10-character fields, at offsets 1860 and 1870 of the security
    ''' string, pass IsDate. Callers treat Nothing as "no daylight-saving release". Substring throws
    ''' if the string is shorter than 1880 characters.
    ''' </summary>
    Public Shared Function RecuperaInfosHV() As DataAtivacao
        Dim datas As DataAtivacao = Nothing
        Dim objCriptografia As New ClassesSelleRioNet.ClasseSegurancaInterna
        Dim retorno As String = objCriptografia.VerificaSeguranca

        Dim dtIni As String = retorno.Substring(1860, 10)
        Dim dtFim As String = retorno.Substring(1870, 10)

        If IsDate(dtIni) And IsDate(dtFim) Then
            datas = New DataAtivacao
            datas.DataInicio = dtIni
            datas.DataFim = dtFim
        End If
        Return datas
    End Function

    ''' <summary>
    ''' SetSystemTime takes UTC, so the local time is shifted by the absolute value of the
    ''' whole-hour offset. Example: at offset -03:00, a new time of 14:30 becomes 17:30, which is
    ''' passed as UTC. Only offset.Hours is used, so any minutes in the offset are dropped.
    ''' </summary>
    Public Shared Sub TrocaDataPC(ByVal novaData As DateTime)
        Try
            Dim hoje As pInvokes.SYSTEMTIME
            Dim offset As TimeSpan = System.TimeZone.CurrentTimeZone.GetUtcOffset(DateTime.Now())
            Dim dataUtc As DateTime = novaData.AddHours(Math.Abs(offset.Hours))

            hoje.wDay = dataUtc.Day
            hoje.wDayOfWeek = dataUtc.DayOfWeek
            hoje.wHour = dataUtc.Hour
            hoje.wMilliseconds = dataUtc.Millisecond
            hoje.wMinute = dataUtc.Minute
            hoje.wMonth = dataUtc.Month
            hoje.wSecond = dataUtc.Second
            hoje.wYear = dataUtc.Year

            pInvokes.SetSystemTime(hoje)

        Catch ex As Exception
            Throw ex
        End Try
    End Sub

    ''' <summary>
    ''' Walks every subdirectory of sDir recursively. For each .exe found there, it kills all
    ''' running processes with the same name, except the one named HorarioDeVerao. Files placed
    ''' directly in the starting folder are not scanned, because the loop begins with
    ''' GetDirectories. Any exception, such as access being denied, silently stops the rest of the
    ''' walk.
    ''' </summary>
    Private Shared Sub FechaTodosAplicativosMC(ByVal sDir As String)
        Try
            Dim sCurrentDir As String
            Dim sFullFileName As String
            Dim nLenName As Integer
            Dim nIndex As Integer
            Dim sFileName As String
            Dim objProcess As Process

            For Each sCurrentDir In Directory.GetDirectories(sDir)
                For Each sFullFileName In Directory.GetFiles(sCurrentDir, "*.exe")
                    ' Example: for "...\Caixa\PDV.exe", nIndex points just past the last
                    ' backslash, and the length drops the 4 characters of ".exe", leaving "PDV".
                    nIndex = sFullFileName.LastIndexOf("\") + 1
                    nLenName = sFullFileName.Length - 4 - nIndex
                    sFileName = sFullFileName.Substring(nIndex, nLenName)

                    If sFileName <> "HorarioDeVerao" Then
                        For Each objProcess In Process.GetProcessesByName(sFileName)
                            Try
                                objProcess.Kill()
                                ' Waiting for exit ensures each process is gone before the next
                                ' one is handled and before the printer is touched.
                                objProcess.WaitForExit()

                            Catch ex As ComponentModel.Win32Exception
                                '' Process was terminated.
                            Catch ex As InvalidOperationException
                                '' Process has already exited.	
                            End Try
                        Next
                    End If
                Next

                ' Recursion runs after this folder's own executables are handled, so parents are
                ' processed before their children.
                FechaTodosAplicativosMC(sCurrentDir)
            Next
        Catch ex As Exception

        End Try
    End Sub

    Private Shared Function ImprimeRZ(ByVal modeloEcf As String) As Boolean
        Dim ClassesFiscais As New ClassesFiscais

        'Emite redução Z
        Dim n_ecf As String
        ' Its return value is always empty, but the call stores the till number in
        ' Config.CaixaNumero, which EmiteValidaZ below receives. The call must therefore come
        ' before the emission.
        Dim n_ccf As String = ObtemNumeroCaixa()

        Dim bCapturadoNumeroEcf = ClassesFiscais.CapturaNumeroECF(modeloEcf)
        ' Stops before the Z reduction if the printer number cannot be read, and shows a message
        ' whatever the execution mode.
        If Not bCapturadoNumeroEcf Then
            MessageBox.Show("Ocorreu um erro identificar o número do ECF.", "Horário de Verão", MessageBoxButtons.OK, MessageBoxIcon.Exclamation)
            Return False
        Else
            n_ecf = ClassesFiscais.RetornoTexto
        End If

        Return m_usarECF.EmiteValidaZ(modeloEcf, ClassesSelleRioNet.Configuracoes.Config.ConfigEstado, DateAndTime.Now.ToShortTimeString, ClassesSelleRioNet.Configuracoes.Config.ConexaoDados, ClassesSelleRioNet.Configuracoes.Config.ConsultaNomePC, ClassesSelleRioNet.ClasseFuncoesGerais.ConfigLoja _
            , ClassesSelleRioNet.Configuracoes.Config.Config_Perifericos_Serie_ECF, ClassesSelleRioNet.Configuracoes.Config.Config_Perifericos_Checar_Venda_Bruta, ClassesSelleRioNet.Configuracoes.Config.Config_Perifericos_Imprimir_Conferencia_Produtos, ClassesSelleRioNet.Configuracoes.Config.Config_Vendas_Regime_Especial, ClassesSelleRioNet.Configuracoes.Config.Config_Vendas_Cobrar_Fracoes_Pelo_Preco_Maior, ClassesSelleRioNet.Configuracoes.Config.ConexaoDadosLocal, True, ClassesSelleRioNet.Configuracoes.Config.TerminalNumero, ClassesSelleRioNet.Configuracoes.Config.CaixaNumero, False _
            , ClassesSelleRioNet.Configuracoes.Config.Config_Data_Movimento_ECF, ClassesSelleRioNet.Configuracoes.Config.Config_Perifericos_Numero_ECF, ClassesSelleRioNet.Configuracoes.Config.ConfigUsuarioNome, True, False)
    End Function

    ''' <summary>
    ''' Mid is 1-based: this takes the 11th and 12th characters of the security string, trimmed. A
    ''' result of "5 " is stored as "5". Both paths return an empty string, so callers must read the
    ''' result from Config.CaixaNumero.
    ''' </summary>
    Private Shared Function ObtemNumeroCaixa() As String
        Try
            Dim objCriptografia As New ClassesSelleRioNet.ClasseSegurancaInterna
            Dim clsCripto As New ClasseCriptografia
            Dim retorno As String = objCriptografia.VerificaSeguranca

            ClassesSelleRioNet.Configuracoes.Config.CaixaNumero = Mid(retorno, 11, 2).Trim

            Return String.Empty
        Catch ex As Exception
            MessageBox.Show("Ocorreu um erro ao obter o número de caixa." & vbNewLine & "Erro: " & ex.Message, "Horário de Verão", MessageBoxButtons.OK, MessageBoxIcon.Warning)
            Return String.Empty
        End Try
    End Function

    ''' <summary>
    ''' Unknown or empty models, "G-ECF" among them, return False, which IniciaHorarioVerao reports
    ''' as "ECF not on".
    ''' </summary>
    Private Shared Function VerificaEcfLigado(ByVal modeloEcf As String) As Boolean
        Select Case modeloEcf
            Case "DARUMA 345"
                Return DarumaChecaLigadoECF()
            Case "DARUMA 600"
                Return DarumaChecaLigadoECF()
            Case "BEMATECH MP20"
                Return BematechChecaLigadoECF(modeloEcf)
            Case "BEMATECH MP25"
                Return BematechChecaLigadoECF(modeloEcf)
            Case "BEMATECH MP2000"
                Return BematechChecaLigadoECF(modeloEcf)
            Case "BEMATECH MP4000"
                Return BematechChecaLigadoECF(modeloEcf)
            Case "BEMATECH MP4200"
                Return BematechChecaLigadoECF(modeloEcf)
            Case "BEMATECH RESTAURANTE"
                Return BematechChecaLigadoECF(modeloEcf)
            Case Else
                Return False
        End Select
    End Function

    ''' <summary>
    ''' Models outside this list report no pending Z, so neither caller emits one for them.
    ''' </summary>
    Private Shared Function ChecaReducaoZPendente(ByVal modeloEcf As String) As Boolean
        Select Case modeloEcf
            Case "DARUMA 345"
                Return DarumaChecaReducaoZPendente()
            Case "DARUMA 600"
                Return DarumaChecaReducaoZPendente()
            Case "BEMATECH MP20"
                Return BematechChecaReducaoZPendente()
            Case "BEMATECH MP25"
                Return BematechChecaReducaoZPendente()
            Case "BEMATECH MP2000"
                Return BematechChecaReducaoZPendente()
            Case "BEMATECH MP4000"
                Return BematechChecaReducaoZPendente()
            Case "BEMATECH MP4200"
                Return BematechChecaReducaoZPendente()
            Case "BEMATECH RESTAURANTE"
                Return BematechChecaReducaoZPendente()
            Case Else
                Return False
        End Select
    End Function

    ''' <summary>
    ''' Unknown models yield an empty serial. Trim removes the space padding of the fixed-size
    ''' buffers before LimparTexto runs.
    ''' </summary>
    Private Shared Function GetNumeroSerieEcf(ByVal modeloEcf As String) As String
        Select Case modeloEcf
            Case "DARUMA 345"
                Return Texto.LimparTexto(Trim(DarumaGetNumeroSerieEcf(modeloEcf)))
            Case "DARUMA 600"
                Return Texto.LimparTexto(Trim(DarumaGetNumeroSerieEcf(modeloEcf)))
            Case "BEMATECH MP20"
                Return Texto.LimparTexto(Trim(BematechGetNumeroSerieEcf(modeloEcf)))
            Case "BEMATECH MP25"
                Return Texto.LimparTexto(Trim(BematechGetNumeroSerieEcf(modeloEcf)))
            Case "BEMATECH MP2000"
                Return Texto.LimparTexto(Trim(BematechGetNumeroSerieEcf(modeloEcf)))
            Case "BEMATECH MP4000"
                Return Texto.LimparTexto(Trim(BematechGetNumeroSerieEcf(modeloEcf)))
            Case "BEMATECH MP4200"
                Return Texto.LimparTexto(Trim(BematechGetNumeroSerieEcf(modeloEcf)))
            Case "BEMATECH RESTAURANTE"
                Return Texto.LimparTexto(Trim(BematechGetNumeroSerieEcf(modeloEcf)))
            Case Else
                Return ""
        End Select
    End Function

    ''' <summary>
    ''' Unknown models read as "not in daylight-saving time". In IniciaHorarioVerao, that makes only
    ''' the activation test possible.
    ''' </summary>
    Private Shared Function VerificaSeEstaEmHorarioDeVerao(ByVal modeloEcf As String) As Boolean
        Select Case modeloEcf
            Case "DARUMA 345"
                Return DarumaVerificaSeEstaEmHorarioDeVerao()
            Case "DARUMA 600"
                Return DarumaVerificaSeEstaEmHorarioDeVerao()
            Case "BEMATECH MP20"
                Return BematechVerificaSeEstaEmHorarioDeVerao()
            Case "BEMATECH MP25"
                Return BematechVerificaSeEstaEmHorarioDeVerao()
            Case "BEMATECH MP2000"
                Return BematechVerificaSeEstaEmHorarioDeVerao()
            Case "BEMATECH MP4000"
                Return BematechVerificaSeEstaEmHorarioDeVerao()
            Case "BEMATECH MP4200"
                Return BematechVerificaSeEstaEmHorarioDeVerao()
            Case "BEMATECH RESTAURANTE"
                Return BematechVerificaSeEstaEmHorarioDeVerao()
            Case Else
                Return False
        End Select
    End Function

    ''' <summary>
    ''' True only when the printer call returns 1. Any other code, including an error, counts as
    ''' "off".
    ''' </summary>
    Private Shared Function BematechChecaLigadoECF(ByVal modeloEcf As String) As Boolean
        ClassesSelleRioNet.ClasseFuncoesGerais.ValidaProtocoloUnicoBemafIni(modeloEcf)
        Dim iRetorno As Integer = 0
        iRetorno = Bematech_FI_VerificaImpressoraLigada
        Return iRetorno = 1
    End Function

    Private Shared Function BematechGetNumeroSerieEcf(ByVal modeloEcf As String) As String
        Dim iRetorno As Integer
        ' The DLL writes into this preset 21-character buffer. If it writes nothing, the spaces
        ' come back and GetNumeroSerieEcf trims them to an empty string.
        Dim StrSerial As String = New String(" "c, 21)
        iRetorno = ECF.Bematech.BemaFI32.Bematech_FI_NumeroSerieMFD(StrSerial)
        Return StrSerial
    End Function

    Private Shared Function BematechVerificaSeEstaEmHorarioDeVerao() As Boolean
        Dim xStatus As New BematechFlagsFiscais

        Dim st1 As Short
        Dim iRetorno As Integer
        iRetorno = Bematech_FI_FlagsFiscais(st1)

        ' The Short status word is converted to the flags enum, so HasFlag can test the
        ' daylight-saving bit alone, whatever the other bits hold.
        xStatus = st1
        Return xStatus.HasFlag(BematechFlagsFiscais.HorarioDeVeraoHabilitado)
    End Function

    Private Shared Function BematechChecaReducaoZPendente() As Boolean
        Dim iRetorno As Integer
        Dim StrPendente As String = New String(" "c, 1)
        iRetorno = Bematech_FI_VerificaZPendente(StrPendente)

        ' The one-character buffer holds "1" when a Z is pending. Any other content, including an
        ' untouched space, means not pending.
        Return StrPendente = "1"
    End Function

    Private Shared Function DarumaChecaLigadoECF() As Boolean
        Dim iRetorno As Integer = 0
        iRetorno = rVerificarImpressoraLigada_ECF_Daruma()

        Return iRetorno = 1
    End Function

    ''' <summary>
    ''' The buffer is 15 characters for the 345 model and 21 for the others, and the DLL fills it in
    ''' place through information index 78.
    ''' </summary>
    Private Shared Function DarumaGetNumeroSerieEcf(ByVal modeloEcf As String) As String
        Dim iRetorno As Integer
        Dim SerialNumber As String
        If modeloEcf.ToUpper = "DARUMA 345" Then
            SerialNumber = New String(" "c, 15)
        Else
            SerialNumber = New String(" "c, 21)
        End If
        iRetorno = rRetornarInformacao_ECF_Daruma(78, SerialNumber)
        Return SerialNumber
    End Function

    Private Shared Function DarumaVerificaSeEstaEmHorarioDeVerao() As Boolean
        Dim iRetorno As Integer = 0
        ' This local shadows the class name inside this function only. The single-character result
        ' "1" means enabled.
        Dim HorarioVerao As String = " "
        iRetorno = rRetornarInformacao_ECF_Daruma(108, HorarioVerao)

        Return HorarioVerao = "1"
    End Function

    ''' <summary>
    ''' The Boolean comparison is converted to the declared String type, "True" or "False", and
    ''' ChecaReducaoZPendente converts it back to Boolean.
    ''' </summary>
    Private Shared Function DarumaChecaReducaoZPendente() As String
        Dim iRetorno As Integer
        Dim Pendente As String = New String(" "c, 2)
        iRetorno = rVerificarReducaoZ_ECF_Daruma(Pendente)

        Return Pendente.Trim = "1"
    End Function

    ''' <summary>
    ''' True means "different or unknown". Both COO texts go through CDbl, so zero padding does not
    ''' matter: "000123" and "123" both give 123 and the result is False. The "G-ECF" case and
    ''' unknown models leave both strings empty; CDbl("") throws, and the Catch returns True.
    ''' </summary>
    Private Shared Function ChecaDiferencaCOOReducaoZ(ModeloECF As String) As Boolean
        Dim ECFDiferente As Boolean
        Dim COOECF As String = String.Empty
        Dim COOReducaoZ As String = String.Empty
        Try
            Dim iRetorno As Integer = 0
            Dim NumeroCupom As String = ""
            Select Case ModeloECF
                Case "G-ECF"

                Case "BEMATECH MP20", "BEMATECH MP25", "BEMATECH MP2000", "BEMATECH MP4000", "BEMATECH MP4200", "BEMATECH RESTAURANTE"
                    iRetorno = 0
                    ' The COO buffer is 9 characters when the version check passes and 7
                    ' otherwise. The DLL fills it in place.
                    If ClassesSelleRioNet.Configuracoes.Config.ValidaVersaoV7_CV0909() Then
                        NumeroCupom = New String(" "c, 9)
                    Else
                        NumeroCupom = New String(" "c, 7)
                    End If
                    iRetorno = ECF.Bematech.BemaFI32.Bematech_FI_NumeroCupom(NumeroCupom)
                    COOECF = NumeroCupom
                    COOReducaoZ = BematechVerificaCOOUltimaReducaoZ(ModeloECF)
                Case "DARUMA 345", "DARUMA 600"
                    NumeroCupom = New String(" "c, 9)
                    DARUMA32.iRet = 0
                    DARUMA32.iRet = rRetornarInformacao_ECF_Daruma(26, NumeroCupom)
                    COOECF = NumeroCupom
                    Dim MapaRes As String
                    MapaRes = New String(" "c, 1164)
                    DARUMA32.iRet = 0
                    DARUMA32.iRet = rRetornarInformacao_ECF_Daruma(140, MapaRes)

                    If Not DARUMA32.iRet = 1 Then
                        If DARUMA32.ErroLeve Then
                            MapaRes = Mid(MapaRes, 935, 6)
                        Else
                            MapaRes = ""
                        End If
                    Else
                        MapaRes = Mid(MapaRes, 935, 6)
                    End If

                    ' If the Daruma call that reads the last Z's COO fails, the result is
                    ' "different" straight away, without any comparison.
                    If Not DARUMA32.DarumaVerificaCOOUltimaReducaoZ() Then
                        ECFDiferente = True
                        Return ECFDiferente
                    End If

                    COOReducaoZ = DARUMA32.ExibeRetorno

            End Select

            If CDbl(COOECF) <> CDbl(COOReducaoZ) Then
                ECFDiferente = True
            Else
                ECFDiferente = False
            End If
            Return ECFDiferente

        Catch ex As Exception
            ECFDiferente = True
            Return ECFDiferente
        End Try
    End Function

    ''' <summary>
    ''' Returns the COO of the last Z reduction, taken from a comma-separated record. It is field 5
    ''' on the MP4200, read with the CV0909 call, and field 10 on the other models. A failed call or
    ''' any exception returns an empty string, which makes the caller's CDbl throw and so report
    ''' "different".
    ''' </summary>
    Private Shared Function BematechVerificaCOOUltimaReducaoZ(ByVal ModeloECF As String) As String
        Try
            Dim strDadosReducao As String = New String(" "c, 879)
            Dim COOReducaoZ As String = ""

            Dim iRetorno As Integer = 0
            If ModeloECF = "BEMATECH MP4200" Then
                iRetorno = ECF.Bematech.BemaFI32.Bematech_FI_DadosUltimaReducaoCV0909(strDadosReducao)
            Else
                iRetorno = ECF.Bematech.BemaFI32.Bematech_FI_DadosUltimaReducao(strDadosReducao)
            End If

            If iRetorno = 1 Then
                Dim arrDadosReducao As String() = strDadosReducao.Split(",")
                If ModeloECF = "BEMATECH MP4200" Then
                    COOReducaoZ = arrDadosReducao(5)
                Else
                    COOReducaoZ = arrDadosReducao(10)
                End If
            End If

            Return COOReducaoZ
        Catch ex As Exception
            Return ""
        End Try
    End Function

    ''' <summary>
    ''' Emits a Z reduction. Daruma models receive the current date as unpadded day/month/year and
    ''' the time as hour:minute:second. Bematech models use the CV0909 call when the version check
    ''' passes and the plain call otherwise. The sub returns nothing, and unknown models do nothing.
    ''' </summary>
    Private Shared Sub EmiteReducaoZ(ByVal modeloEcf As String)
        Select Case modeloEcf
            Case "DARUMA 345"
                DARUMA32.iRet = 0
                DARUMA32.iRet = iReducaoZ_ECF_Daruma(String.Format("{0}/{1}/{2}", Now.Day, Now.Month, Now.Year), String.Format("{0}:{1}:{2}", Now.Hour, Now.Minute, Now.Second))
            Case "DARUMA 600"
                DARUMA32.iRet = 0
                DARUMA32.iRet = iReducaoZ_ECF_Daruma(String.Format("{0}/{1}/{2}", Now.Day, Now.Month, Now.Year), String.Format("{0}:{1}:{2}", Now.Hour, Now.Minute, Now.Second))
            Case "BEMATECH MP20", "BEMATECH MP25", "BEMATECH MP2000", "BEMATECH MP4000", "BEMATECH MP4200", "BEMATECH RESTAURANTE"
                Dim iRetorno As Integer = 0
                Dim ConfigConvenio As Integer = 0

                ClassesSelleRioNet.ClasseFuncoesGerais.ValidaProtocoloUnicoBemafIni(modeloEcf)

                If ClassesSelleRioNet.Configuracoes.Config.ValidaVersaoV7_CV0909() Then
                    Dim TelaConvenio As DataSet = UsarCLS.RetornaDataSet(ClassesSelleRioNet.Configuracoes.Config.ConexaoDados, "Execute Configuracoes_Convenio09_Select", False, True)
                    If TelaConvenio.Tables(0).Rows.Count > 0 Then
                        ' The SEFAZ transmission flag comes from the first row of the convenio
                        ' settings. An empty result leaves 0.
                        ConfigConvenio = IIf(Util.Booleano.c_boolean(TelaConvenio.Tables(0).Rows(0).Item("TransmitirDadosReducaoZSefaz")), 1, 0)
                    End If

                    Dim ReducaoZ_DataMovimento As String = DateTime.Now.ToShortDateString
                    ' ":00" is appended to the short time, so "14:30" is sent as "14:30:00".
                    Dim ReducaoZ_HoraEmissao As String = DateTime.Now.ToShortTimeString() & ":00"
                    iRetorno = ECF.Bematech.BemaFI32.Bematech_FI_ReducaoZCV0909(ReducaoZ_DataMovimento, ReducaoZ_HoraEmissao, ConfigConvenio)
                Else
                    iRetorno = ECF.Bematech.BemaFI32.Bematech_FI_ReducaoZ("", "")
                End If

                ClassesSelleRioNet.ClasseFuncoesGerais.ValidaProtocoloUnicoBemafIni(modeloEcf)
        End Select

    End Sub

    ''' <summary>
    ''' Returns True only when the printer call returns 1. Unknown models return False. The plain
    ''' "BEMATECH" name is accepted here but appears in no other dispatcher.
    ''' </summary>
    Private Shared Function AlteraHoraVeraoECF(ByVal modeloECF As String, ByVal habilitar As Boolean) As Boolean
        Select Case modeloECF
            Case "BEMATECH", "BEMATECH MP20", "BEMATECH MP25", "BEMATECH MP2000", "BEMATECH MP4000", "BEMATECH RESTAURANTE", "BEMATECH MP4200"
                Dim iRetorno As Integer = 0
                Dim ConfigConvenio As Integer = 0

                If ClassesSelleRioNet.Configuracoes.Config.ValidaVersaoV7_CV0909() Then
                    Dim TelaConvenio As DataSet = UsarCLS.RetornaDataSet(ClassesSelleRioNet.Configuracoes.Config.ConexaoDados, "Execute Configuracoes_Convenio09_Select", False, True)
                    If TelaConvenio.Tables(0).Rows.Count > 0 Then
                        ConfigConvenio = IIf(Util.Booleano.c_boolean(TelaConvenio.Tables(0).Rows(0).Item("ProgramarHorarioVeraoImpressoraFiscal")), 1, 0)
                    End If

                    ' On CV0909 versions the direction is explicit, 1 to enable and 0 to disable.
                    ' The other branch uses the parameterless call for both activation and
                    ' deactivation.
                    iRetorno = Bematech_FI_ProgramaHorarioVeraoCV0909(IIf(habilitar, 1, 0))
                Else
                    iRetorno = Bematech_FI_ProgramaHorarioVerao()
                End If

                Return iRetorno = 1
            Case "DARUMA 345"
                Dim HorarioVerao As String
                Dim iRetorno As Integer
                HorarioVerao = Space(2)
                ' Reads the printer's current daylight-saving state into a 2-character buffer
                ' before the enable or disable command. The result comes from DARUMA32.iRet, not
                ' from this read.
                iRetorno = rRetornarInformacao_ECF_Daruma(108, HorarioVerao)

                If habilitar Then
                    DARUMA32.iRet = confHabilitarHorarioVerao_ECF_Daruma()
                Else
                    DARUMA32.iRet = confDesabilitarHorarioVerao_ECF_Daruma()
                End If

                Return DARUMA32.iRet = 1
            Case "DARUMA 600"
                Dim HorarioVerao As String
                Dim iRetorno As Integer
                HorarioVerao = Space(2)
                iRetorno = rRetornarInformacao_ECF_Daruma(108, HorarioVerao)

                If habilitar Then
                    DARUMA32.iRet = confHabilitarHorarioVerao_ECF_Daruma()
                Else
                    DARUMA32.iRet = confDesabilitarHorarioVerao_ECF_Daruma()
                End If

                Return DARUMA32.iRet = 1
        End Select

        Return False
    End Function


End Class
