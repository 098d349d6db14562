''' <summary>
''' Reads a license string from a security class, checks it against this computer, today's date and
''' a run counter, then copies its fixed-position fields into the public module fields and the
''' shared configuration. Verifica_Seguranca_Local is the entry point. It fetches the string, stops
''' the application when the string is empty or reports an error, and passes it to AtribuiLicencas.
''' The Licenca_ fields keep their defaults until that call succeeds, so other code should read them
''' only after the check has run.
''' </summary>
Module FuncoesDadosBackup

    ''' <summary>
    ''' Filled by AtribuiLicencas from single characters or 10-character slices of the key through
    ''' implicit String-to-Boolean conversion; a blank slice leaves the current value, initially
    ''' False.
    ''' </summary>
    Public Licenca_Office, Licenca_BalcaoNFD, Licenca_MesaNFD, Licenca_CartaoNFD, Licenca_EntregaNFD, Licenca_TouchNFD, Licenca_BalcaoECF, Licenca_MesaECF, Licenca_CartaoECF, Licenca_EntregaECF, Licenca_TouchECF, Licenca_TEF As Boolean
    Public Licenca_MT, Licenca_RF, Licenca_Pocket As Integer
    Public Licenca_Multilojas As Boolean
    Public Licenca_Multilojas_Lojas As Integer
    Public Licenca_Monitoramento As Integer
    Public Licenca_DiretorioSite, Licenca_VersaoLiberada As String

    Public ComCLS As New ClassesSelleRioNet.ClasseFuncoesGerais

    ''' <summary>
    ''' Returns True only when a license string was obtained and AtribuiLicencas accepted it; an
    ''' exception is shown and logged, and the result stays False.
    ''' </summary>
    Function Verifica_Seguranca_Local() As Boolean
        Try
            Verifica_Seguranca_Local = False

            Dim CodigoLicenca As String

            Dim ClasseSeguranca As New ClassesSelleRioNet.ClasseSegurancaInterna

            CodigoLicenca = ClasseSeguranca.VerificaSeguranca()

            ' End terminates the process at once, so nothing after this block runs for an empty
            ' license string.
            If CodigoLicenca = "" Then
                MsgBox("Arquivo de Licença não encontrado!", MsgBoxStyle.Critical, "Licença")
                Application.Exit()
                End
            End If

            ' Failures from the security class arrive as text starting with "Erro", which is shown
            ' to the user unchanged.
            If Mid(CodigoLicenca, 1, 4) = "Erro" Then
                MsgBox(CodigoLicenca, MsgBoxStyle.Critical, "Licença")
                Application.Exit()
                End
            End If

            ' AtribuiLicencas has already shown its own message, so a False result simply ends the
            ' process here.
            If AtribuiLicencas(CodigoLicenca) = False Then End

            Verifica_Seguranca_Local = True

        Catch ex As Exception
            ClassesSelleRioNet.ClasseFuncoesGerais.MontaMsgErro(ex.Message, True)
            ClassesSelleRioNet.ClasseFuncoesGerais.MontaInsertErro(ex.Message)
        End Try
    End Function

    ''' <summary>
    ''' ChaveGeral is read with 1-based Mid offsets of fixed width; for example Mid(ChaveGeral,
    ''' 1131, 100) takes characters 1131 to 1230. The four checks run in order, and the first one
    ''' that fails returns False before any field is assigned.
    ''' </summary>
    Function AtribuiLicencas(ByVal ChaveGeral As String) As Boolean
        AtribuiLicencas = False
        Try
            Dim ComClientes As New ClassesSelleRioNet.ClasseFuncoesGerais
            Dim ComCriptografia As New SegurancaMisterChef.ClasseCriptografia
            Dim ComserialHD As String

            ComserialHD = ComCriptografia.RetornaSerialHD

            ' Trimming removes the padding of the 100-character slot, and UCase on both sides
            ' makes the comparison case-insensitive.
            If UCase(ComserialHD) <> UCase(Mid(ChaveGeral, 1131, 100).Trim) Then
                MsgBox("A chave de segurança 1 encontrada no seu computador não confere com a da sua licença, entre em contato com seu revendedor.", MsgBoxStyle.Critical, "Segurança Pririro Sellerio")
                Return False
            End If

            If Not ClassesSelleRioNet.Configuracoes.Config.MACComputador(UCase(Mid(ChaveGeral, 1231, 100).Trim)) Then
                MsgBox("A chave de segurança 2 encontrada no seu computador não confere com a da sua licença, entre em contato com seu revendedor.", MsgBoxStyle.Critical, "Segurança Pririro Sellerio")
                Return False
            End If

            ' The 10-character slice at 1331 is compared with today's date, and execution stops
            ' once today is later.
            If DateValue(Now.ToShortDateString) > UCase(Mid(ChaveGeral, 1331, 10).Trim) Then
                MsgBox("Data de execução expirada.", MsgBoxStyle.Critical, "Segurança Pririro Sellerio")
                Return False
            End If

            ' The count at 1351 must stay below the limit at 1361; for example 5 against 10
            ' passes, while 10 against 10 fails.
            If Util.Conversoes.Converters.CDblMister(Mid(ChaveGeral, 1351, 10).Trim) >= Util.Conversoes.Converters.CDblMister(Mid(ChaveGeral, 1361, 10).Trim) Then
                MsgBox("Numero máximo de execução expirado.", MsgBoxStyle.Critical, "Segurança Pririro Sellerio")
                Return False
            End If

            ' Both the cashier and terminal numbers are derived from the same two characters, 11
            ' and 12.
            ClassesSelleRioNet.Configuracoes.Config.CaixaNumero = CDbl(Mid(ChaveGeral, 11, 2).Trim)
            ClassesSelleRioNet.Configuracoes.Config.TerminalNumero = Mid(ChaveGeral, 11, 2).Trim + 31
            ClassesSelleRioNet.Configuracoes.Config.ConfigProprietarioLicenca = UCase(Mid(ChaveGeral, 31, 100)).Trim
            ClassesSelleRioNet.Configuracoes.Config.ConfigNomeFantasia = UCase(Mid(ChaveGeral, 131, 100)).Trim
            ClassesSelleRioNet.Configuracoes.Config.ConfigTelefone = UCase(Mid(ChaveGeral, 831, 100)).Trim
            ClassesSelleRioNet.Configuracoes.Config.ConfigEstado = UCase(Mid(ChaveGeral, 631, 100)).Trim

            ' Blank slices skip the assignment instead of resetting the flag, so earlier values
            ' persist.
            If Mid(ChaveGeral, 1401, 10).Trim <> "" Then Licenca_Office = Mid(ChaveGeral, 1401, 10).Trim
            If Mid(ChaveGeral, 1411, 1).Trim <> "" Then Licenca_BalcaoNFD = Mid(ChaveGeral, 1411, 1).Trim
            If Mid(ChaveGeral, 1412, 1).Trim <> "" Then Licenca_MesaNFD = Mid(ChaveGeral, 1412, 1).Trim
            If Mid(ChaveGeral, 1413, 1).Trim <> "" Then Licenca_CartaoNFD = Mid(ChaveGeral, 1413, 1).Trim
            If Mid(ChaveGeral, 1414, 1).Trim <> "" Then Licenca_EntregaNFD = Mid(ChaveGeral, 1414, 1).Trim
            If Mid(ChaveGeral, 1415, 1).Trim <> "" Then Licenca_TouchNFD = Mid(ChaveGeral, 1415, 1).Trim

            If Mid(ChaveGeral, 1511, 1).Trim <> "" Then Licenca_BalcaoECF = Mid(ChaveGeral, 1511, 1).Trim
            If Mid(ChaveGeral, 1512, 1).Trim <> "" Then Licenca_MesaECF = Mid(ChaveGeral, 1512, 1).Trim
            If Mid(ChaveGeral, 1513, 1).Trim <> "" Then Licenca_CartaoECF = Mid(ChaveGeral, 1513, 1).Trim
            If Mid(ChaveGeral, 1514, 1).Trim <> "" Then Licenca_EntregaECF = Mid(ChaveGeral, 1514, 1).Trim
            If Mid(ChaveGeral, 1515, 1).Trim <> "" Then Licenca_TouchECF = Mid(ChaveGeral, 1515, 1).Trim

            ' Numeric counts fall back to 0 when their slot is blank.
            If Mid(ChaveGeral, 1611, 10).Trim <> "" Then
                Licenca_MT = Mid(ChaveGeral, 1611, 10).Trim
            Else
                Licenca_MT = 0
            End If

            If Mid(ChaveGeral, 1621, 10).Trim <> "" Then
                Licenca_RF = Mid(ChaveGeral, 1621, 10).Trim
            Else
                Licenca_RF = 0
            End If


            If Mid(ChaveGeral, 1631, 10).Trim <> "" Then
                Licenca_Pocket = Mid(ChaveGeral, 1631, 10).Trim
            Else
                Licenca_Pocket = 0
            End If

            If Mid(ChaveGeral, 1641, 10).Trim <> "" Then Licenca_TEF = Mid(ChaveGeral, 1641, 10).Trim

            ' For example "3" gives three stores and Multilojas True, "0" gives False, and a blank
            ' slot gives False while leaving the store count unchanged.
            If Mid(ChaveGeral, 1651, 10).Trim <> "" Then
                Licenca_Multilojas_Lojas = Mid(ChaveGeral, 1651, 10).Trim
                If Licenca_Multilojas_Lojas > 0 Then
                    Licenca_Multilojas = True
                Else
                    Licenca_Multilojas = False
                End If
            Else
                Licenca_Multilojas = False
            End If

            If Mid(ChaveGeral, 1661, 10).Trim <> "" Then
                Licenca_Monitoramento = Mid(ChaveGeral, 1661, 10).Trim
            Else
                Licenca_Monitoramento = 0
            End If

            ' Text fields fall back to an empty string when their slot is blank.
            If Mid(ChaveGeral, 1671, 100).Trim <> "" Then
                Licenca_DiretorioSite = Mid(ChaveGeral, 1671, 100).Trim
            Else
                Licenca_DiretorioSite = ""
            End If

            If Mid(ChaveGeral, 1771, 10).Trim <> "" Then
                Licenca_VersaoLiberada = Mid(ChaveGeral, 1771, 10).Trim
            Else
                Licenca_VersaoLiberada = ""
            End If

            Return True

        Catch ex As Exception
            ' Conversion failures on any slice land here; the result stays False, which makes
            ' Verifica_Seguranca_Local end the process.
            ClassesSelleRioNet.ClasseFuncoesGerais.MontaMsgErro(ex.Message, True)
            ClassesSelleRioNet.ClasseFuncoesGerais.MontaInsertErro(ex.Message)
        End Try
    End Function

End Module
