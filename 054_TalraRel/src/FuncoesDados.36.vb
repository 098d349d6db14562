' Holds shared helpers for the point-of-sale program: a check-digit test for typed card or
' transport codes, checks that gate and prepare the dedicated TEF link (a VPN client and a ping to
' the POS), a cash-drawer wait loop, and small launchers for modal forms. Most methods return
' False until their work succeeds and show any exception in a message box instead of raising it.
' TelaEscolheInventario depends on the two module-level selection fields holding a value once its
' dialog closes.
Imports System.Net.Mail
Imports System.Data.SqlClient
Imports System.IO
Imports System.ServiceModel
Imports TalraRel.FuncoesGlobais
Imports ClassesDraveDex.Configuracoes
Imports ClassesDraveDex

Partial Public Module FuncoesDados
    ''' <summary>
    ''' Read by TelaEscolheInventario after the inventory dialog closes; an empty string means
    ''' nothing was chosen.
    ''' </summary>
    Public InventarioSelecionado As String
    Public PeriodicidadeInventarioSelecionado As String
    ''' <summary>
    ''' Must be True, together with ComCLS.UsandoECF and the dedicated-TEF peripheral setting,
    ''' before ValidaExecutavelTEF or ValidaPingIP will run.
    ''' </summary>
    Public Licenca_TEF As Boolean

    ''' <summary>
    ''' Accepts three shapes: 12 characters (Ç first, colon last, nothing else checked), 8
    ''' characters as five year digits, two month digits and a check digit, or 10 characters as the
    ''' same fields split by "." and "-".
    ''' </summary>
    Public Function GaletoTarjetaOk(ByVal Texto As String) As Boolean
        GaletoTarjetaOk = False
        Dim wMesInt As String
        Dim wAnoInt As String
        Dim wValDigInt As String
        Try
            ' Any other length is rejected at once, including an empty string.
            If Len(Texto) <> 8 And Len(Texto) <> 10 And Len(Texto) <> 12 Then
                GaletoTarjetaOk = False
                Exit Function
            ElseIf Len(Texto) = 12 Then
                'transporte de pagamento/Recebimento via punto de venda (Galeto Tarjetas)
                If Mid(UCase(Texto), 1, 1) <> "Ç" Then
                    GaletoTarjetaOk = False
                    Exit Function
                ElseIf Mid(Texto, 12, 1) <> ":" Then
                    GaletoTarjetaOk = False
                    Exit Function
                Else
                    GaletoTarjetaOk = True
                    Exit Function
                End If
            End If
            ' The 8- and 10-character forms differ only in their separators, so both fill the same
            ' year, month and check-digit strings for the shared test below.
            If Len(Texto) = 8 Then
                If IsNumeric(Mid(Texto, 1, 5)) = True Then
                    wAnoInt = Mid(Texto, 1, 5)
                Else
                    GaletoTarjetaOk = False
                    Exit Function
                End If
                If IsNumeric(Mid(Texto, 6, 2)) = True Then
                    wMesInt = Mid(Texto, 6, 2)
                Else
                    GaletoTarjetaOk = False
                    Exit Function
                End If
                If IsNumeric(Mid(Texto, 8, 1)) = True Then
                    wValDigInt = Mid(Texto, 8, 1)
                Else
                    GaletoTarjetaOk = False
                    Exit Function
                End If
            Else
                If IsNumeric(Mid(Texto, 1, 5)) = True Then
                    wAnoInt = Mid(Texto, 1, 5)
                Else
                    GaletoTarjetaOk = False
                    Exit Function
                End If
                If Mid(Texto, 6, 1) <> "." Then
                    GaletoTarjetaOk = False
                    Exit Function
                End If
                If IsNumeric(Mid(Texto, 7, 2)) = True Then
                    wMesInt = Mid(Texto, 7, 2)
                Else
                    GaletoTarjetaOk = False
                    Exit Function
                End If
                If Mid(Texto, 9, 1) <> "-" Then
                    GaletoTarjetaOk = False
                    Exit Function
                End If

                If IsNumeric(Mid(Texto, 10, 1)) = True Then
                    wValDigInt = Mid(Texto, 10, 1)
                Else
                    GaletoTarjetaOk = False
                    Exit Function
                End If
            End If
            ' Check digit is the last digit of Int(year / 27 * 100) + month * 3, for example year
            ' 12345 and month 06 give Int(45722.2) + 18 = 45740, so "12345060" and "12345.06-0"
            ' pass. The strings are converted to numbers implicitly.
            If wValDigInt = Microsoft.VisualBasic.Right(Format((Int(((wAnoInt / 27) * 100)) + (wMesInt * 3)), "####"), 1) Then
                GaletoTarjetaOk = True
            Else
                GaletoTarjetaOk = False
                Exit Function
            End If
        Catch ex As Exception
            ' Returns False after the message, since the result was set to False on entry.
            MsgBox(ex.Message)
        End Try
    End Function

    Public Function ValidaExecutavelTEF() As Boolean
        ValidaExecutavelTEF = False
        Dim ArquivoVPN As String
        Try
            ' The function is refused unless the ECF, the TEF licence and the dedicated-TEF
            ' setting are all enabled.
            If ComCLS.UsandoECF = False Or Licenca_TEF = False Or Config.Config_Perifericos_TEF_Dedicado = False Then
                MsgBox("Função não existente nessa configuração !", MsgBoxStyle.Exclamation, Config.paf_nome)
                Exit Function
            Else
                ' The VPN client path comes from the [TEF Dedicado] VPN key of the ini file, with
                ' a default used when the key is absent.
                ArquivoVPN = Config.LeDadoArquivoIni("TEF Dedicado", "VPN", "C:\Arquivos de programas\DirecaoVPN\DVPNClient.exe", "C:\ms\dravedex\dravedex.ini")
                If Not File.Exists(ArquivoVPN) Then
                    MsgBox("O arquivo " + ArquivoVPN + " não foi encontrado !", MsgBoxStyle.Exclamation, "TEF")
                    Exit Function
                Else
                    'inicia o programa do VPN para tenta manter o IP do POS 
                    Call Shell(ArquivoVPN, vbNormalFocus)
                End If
            End If
            ' Returns True once the client has been launched; Shell does not wait for it to finish
            ' or confirm that it connected.
            Application.DoEvents()
            ValidaExecutavelTEF = True
        Catch ex As Exception
            MsgBox(ex.Message)
        End Try
    End Function

    ''' <summary>
    ''' Runs ping.exe against the POS address to refresh the route. True means the ping process ran
    ''' to the end, not that the host replied, because the exit code is not read.
    ''' </summary>
    Public Function ValidaPingIP(ByVal NumeroIP As String, ByVal Wait As Boolean) As Boolean
        ValidaPingIP = False
        Try
            If ComCLS.UsandoECF = False Or Licenca_TEF = False Or Config.Config_Perifericos_TEF_Dedicado = False Then
                MsgBox("Função não existente nessa configuração !", MsgBoxStyle.Exclamation, Config.paf_nome)
                Exit Function
            End If

            If NumeroIP = "" Then
                ' An empty argument falls back to the [TEF Dedicado] IP key, with a default
                ' address.
                NumeroIP = ComCLS.CampoRetornoINI("TEF Dedicado", "IP", "172.16.128.89", "C:\ms\dravedex\dravedex.ini")
            End If
            Application.DoEvents()

            ' CheckHostName returns Unknown only for text that is not a valid IP or DNS name, so
            ' host names are accepted as well as addresses.
            If Uri.CheckHostName(NumeroIP) = UriHostNameType.Unknown Then
                MsgBox("IP inválido !", MsgBoxStyle.Exclamation, "TEF")
                Exit Function
            End If

            Dim Processo As New System.Diagnostics.Process

            'Atribui o caminho do programa que sera executado
            Processo.StartInfo.FileName = "ping.exe"
            Processo.StartInfo.Arguments = Space(1) & NumeroIP
            'Determina o estilo e a janela 
            Processo.StartInfo.WindowStyle = ProcessWindowStyle.Normal
            'Executa o programa 
            Processo.EnableRaisingEvents = True
            Processo.Start()
            ' Blocks the UI thread until ping exits.
            Processo.WaitForExit()

            If Wait = True Then
                ' Optional extra pause, only when the caller passes Wait = True.
                Sleep(8000)
            End If

            Processo.Close()
            ValidaPingIP = True
        Catch ex As Exception
            MsgBox(ex.Message)
        End Try
    End Function

    ''' <summary>
    ''' Blocks until the drawer reports closed, showing a message on each poll. Returns True both
    ''' after the wait and when drawer control is off; False only after an exception.
    ''' </summary>
    Public Function ControleGaveta() As Boolean
        Dim portaGaveta As String, IPGaveta As String, aPorta As String
        ControleGaveta = False
        Try
            If Trim(Config.Config_Perifericos_Modelo_Gaveta) <> "" And Config.Config_Perifericos_Controle_Abertura_Gaveta Then
                Select Case UCase(Config.Config_Perifericos_Modelo_Gaveta)
                    ' G-ECF needs no check here, so this case falls straight through to True.
                    Case "G-ECF"

                    Case "BEMATECH NAO FISCAL"
                        aPorta = ComCLS.ReadConfig("IMPRESSORA CAIXA", "Porta", "COM1", "C:\ms\dravedex\dravedex.ini")
                        ' When the configured port is "ETH" (any case), the printer IP replaces it
                        ' as the address passed to the Bematech check.
                        If aPorta.Equals("ETH", StringComparison.CurrentCultureIgnoreCase) Then
                            aPorta = ComCLS.ReadConfig("IMPRESSORA CAIXA", "IP", "", "C:\ms\dravedex\dravedex.ini")
                        End If
                        Do While ClassesDraveDex.ImpressoraNaoFiscal.Verifica_Gaveta_Aberta_Bematech(aPorta)
                            MsgBox("Gaveta, feche-a para prosseguir...", MsgBoxStyle.Exclamation, Config.paf_nome)
                        Loop
                    Case "DARUMA DR700"
                        'verifica se a gaveta está aberta
                        portaGaveta = ComCLS.ReadConfig("IMPRESSORA CAIXA", "Porta", "COM1", "C:\ms\dravedex\dravedex.ini")
                        ' The DR700 check receives both the port and the IP, and the IP may be
                        ' empty.
                        IPGaveta = ComCLS.ReadConfig("IMPRESSORA CAIXA", "IP", "", "C:\ms\dravedex\dravedex.ini")
                        Do While ClassesDraveDex.ImpressoraNaoFiscal.VerificaGavetaAbertaDR700(portaGaveta, IPGaveta)
                            MsgBox("Gaveta, feche-a para prosseguir...", MsgBoxStyle.Exclamation, Config.paf_nome)
                        Loop
                    Case Else
                        ' Other models are polled through the ECF model setting, not the drawer
                        ' model.
                        Do While UsarECF.GavetaValidaEstado(Config.Config_Perifericos_Modelo_ECF)
                            MsgBox("Gaveta, feche-a para prosseguir...", MsgBoxStyle.Exclamation, Config.paf_nome)
                        Loop
                End Select
            End If
            ControleGaveta = True
        Catch ex As Exception
            MsgBox(ex.Message)
        End Try
    End Function

    Public Sub TelaInutilizarNotasNFCe()
        Try
            ' Only a user the permission check approves for "INUTILIZAR NOTAS NFC-E" gets the
            ' form.
            If Not ComCLS.ChecaDireitoAcesso("INUTILIZAR NOTAS NFC-E", Config.ConfigUsuarioCodigo, Config.ConfigGuidUsuario, 0, 0, 0, 1) Then
                MsgBox("Acesso negado !", MsgBoxStyle.Exclamation, Config.paf_nome)
                Exit Sub
            Else
                Dim Tela As New FRM_Inutilizacao_Notas_NFCe
                Tela.ShowDialog()
            End If
        Catch ex As Exception
            MsgBox(ex.Message)
        End Try
    End Sub

    Public Sub TelaSobre()
        Try
            Dim TelaAbre As New FRM_Sobre
            TelaAbre.StartPosition = FormStartPosition.CenterScreen
            TelaAbre.ShowDialog()
        Catch ex As Exception
            MsgBox(ex.Message)
        End Try
    End Sub

    Public Sub TelaAtualizaLeiOlhoNoImposto()
        Try
            Dim Tela As New FRM_Importacao_OlhoNoImposto
            Tela.StartPosition = FormStartPosition.CenterScreen
            Tela.ShowDialog()
        Catch ex As Exception
            MsgBox(ex.Message)
        End Try
    End Sub

    ''' <summary>
    ''' Any error opening the licence form is ignored with no message.
    ''' </summary>
    Public Sub TelaLicenca()
        Try
            Dim Tela As New FRM_Licencas
            Tela.ShowDialog()
        Catch ex As Exception

        End Try
    End Sub


    ''' <summary>
    ''' Returns the form's arzEditou flag after the dialog closes, so True means the order was
    ''' edited there.
    ''' </summary>
    Public Function TelaCompraEdita(Pedido As String) As Boolean
        TelaCompraEdita = False
        Try
            Dim Tela As New FRM_Edita_Compra
            Tela.arzPedido = Pedido
            Tela.ShowDialog()
            If Tela.arzEditou Then
                TelaCompraEdita = True
            Else
                TelaCompraEdita = False
            End If
        Catch ex As Exception
            MsgBox(ex.Message)
        End Try
    End Function


    ''' <summary>
    ''' The result comes from the module-level selection fields, which are not cleared here, so a
    ''' value left by an earlier call also counts as a selection.
    ''' </summary>
    Public Function TelaEscolheInventario(arzTela As String, Controle As Object) As Boolean
        TelaEscolheInventario = False
        Try
            Dim Tela As New FRM_Escolhe_Inventario
            Tela.FrmTipo = arzTela
            Tela.ShowDialog()

            Select Case arzTela
                Case "InventarioPendente"
                    If InventarioSelecionado <> "" Then
                        TelaEscolheInventario = True
                    Else
                        TelaEscolheInventario = False
                    End If
                Case "PeriodicidadeInventario"
                    If PeriodicidadeInventarioSelecionado <> "" Then
                        ' Controle is late-bound, so any object with a Text property works; for
                        ' other objects the call throws and the catch shows its message.
                        Controle.Text = PeriodicidadeInventarioSelecionado
                        TelaEscolheInventario = True
                    Else
                        TelaEscolheInventario = False
                    End If
            End Select

        Catch ex As Exception
            MsgBox(ex.Message)
        End Try
    End Function

    Public Function GetDate() As String
        Try
            ' Now() is turned into a string with the current culture's date and time format.
            GetDate = Now()
        Catch ex As Exception

        End Try
    End Function

    Public Function Meio(Target As String, Start As Integer, Length As Integer) As String
        Meio = Nullo
        Try
            ' Mid throws for Start below 1 or a negative Length; the catch then shows the message
            ' and the result stays Nullo.
            Meio = Microsoft.VisualBasic.Mid(Target, Start, Length)
        Catch ex As Exception
            MsgBox(ex.Message)
        End Try
    End Function
End Module
