' Shows cash-desk dialogs, opens the cash drawer and writes text to the customer display, choosing
' the route by the peripheral model names held in UsarCLS configuration. GavetaDinheito and
' EnviaDisplayCliente both take a late-bound serial-port object, open it, write a model-specific
' command string, and close it in a Finally block so the port is released even when a write
' throws. Some models go through UsarECF or dedicated display routines instead. PreparaDisplay2
' builds the two 20-character idle lines and passes them to EnviaDisplayCliente.
Imports TalraRel.Util
Imports parametroPEDIDO
Imports VB = Microsoft.VisualBasic
Imports Biblioteca.FerramentasNet

Imports System.Data.SqlClient
Partial Module FuncoesDados

    Public Function TelaProcuraCartoesPagos() As Boolean

        ' The routine name is appended rather than assigned, so UsarCLS.RotinaErro grows into a
        ' chain of every routine entered until something else resets it.
        UsarCLS.RotinaErro = UsarCLS.RotinaErro & "_TelaProcuraCartoesPagos"

        Try
            Dim Procura_Cartoes As New FRM_Procura_Cartoes_Pagos
            Procura_Cartoes.ShowDialog()
            ' ShowDialog blocks until the form closes, so True means the dialog ran to completion;
            ' after an exception the result keeps its default of False.
            TelaProcuraCartoesPagos = True
        Catch ex As Exception
            UsarCLS.MontaMsgErro(ex.Message, True)
            UsarCLS.MontaInsertErro(ex.Message)
        End Try

    End Function

    Public Function TelaConciliacaoCaixa() As Boolean

        UsarCLS.RotinaErro = UsarCLS.RotinaErro & "_TelaConciliacaoCaixa"
        TelaConciliacaoCaixa = False

        Try
            Dim Tela As New FRM_Conciliacao_Caixa
            Tela.ShowDialog()
            TelaConciliacaoCaixa = True
        Catch ex As Exception
            ' The error is both shown to the user and recorded through MontaInsertErro, and the
            ' function then returns the False set above.
            UsarCLS.MontaMsgErro(ex.Message, True)
            UsarCLS.MontaInsertErro(ex.Message)
        End Try

    End Function

    Public Function Atualiza_Configuracoes()

    End Function

    Public Function GavetaDinheito(ByVal Controle As Object, ByVal Usuario As Boolean) As Boolean

        GavetaDinheito = False
        ' Unlike the dialog routines, this one overwrites RotinaErro instead of appending to it.
        UsarCLS.RotinaErro = "GavetaDinheito"

        Try

            ' A blank drawer model skips everything and still returns True.
            If Trim(UsarCLS.Config_Perifericos_Modelo_Gaveta) <> "" Then

                ' The password check runs only for calls made on a user's behalf, and only when
                ' the configuration asks for it. If TelaPassword returns False, the function exits
                ' with True and the drawer is not opened.
                If Usuario Then
                    If UsarCLS.Config_Perifericos_Senha_Abertura_Gaveta Then
                        If TelaPassword(False, "ABERTURA GAVETA", "Visualizar", True) Then
                            System.Windows.Forms.Application.DoEvents()
                        Else
                            GavetaDinheito = True
                            Exit Function
                        End If
                    End If
                End If

                ' Upper-casing the configured value makes the model match case-insensitive. A
                ' model not listed here opens nothing but still returns True.
                Select Case UCase(UsarCLS.Config_Perifericos_Modelo_Gaveta)
                    Case "G-ECF"
                        ' This is the only case that passes the Usuario flag on to UsarECF; every
                        ' other case passes False.
                        UsarECF.AbreGavetaECF("G-ECF", Usuario)
                    Case "EPSON FISCAL"
                        UsarECF.AbreGavetaECF("EPSON", False)
                    Case "SWEDA MFD"
                        UsarECF.AbreGavetaECF("SWEDA MFD", False)
                    Case "DARUMA FISCAL"
                        UsarECF.AbreGavetaECF("DARUMA 345", False)
                    Case "BEMATECH FISCAL"
                        UsarECF.AbreGavetaECF("BEMATECH MP20", False)

                    Case "BEMATECH NAO FISCAL", "ELGIN WIND", "ELGIN THEA"
                        ' The port name comes from the "Porta" key of the "IMPRESSORA CAIXA"
                        ' section and defaults to "COM1". The 50 ms pauses bracket the writes, and
                        ' the command is sent twice.
                        Controle.Open(UsarCLS.ReadConfig("IMPRESSORA CAIXA", "Porta", "COM1", UsarCLS.arqConfig), "")
                        Try
                            Controle.Sleep(50)
                            Controle.WriteString(Chr(27) & "v" & Chr(140))
                            Controle.WriteString(Chr(27) & "v" & Chr(140))
                            Controle.Sleep(50)
                        Finally
                            Controle.Close()
                        End Try
                        ' The 500 ms wait comes after Close, so the function does not return until
                        ' the port has been released and the pause has elapsed. The serial
                        ' branches below all follow this same sequence.
                        Controle.Sleep(500)

                    Case "DARUMA DS600"
                        Controle.Open(UsarCLS.ReadConfig("IMPRESSORA CAIXA", "Porta", "COM1", UsarCLS.arqConfig), "")
                        Try
                            Controle.Sleep(50)
                            Controle.WriteString(Chr(27) & "p")
                            Controle.WriteString(Chr(27) & "p")
                            Controle.Sleep(50)
                        Finally
                            Controle.Close()
                        End Try
                        Controle.Sleep(500)

                    Case "DARUMA DUAL"
                        Controle.Open(UsarCLS.ReadConfig("IMPRESSORA CAIXA", "Porta", "COM1", UsarCLS.arqConfig), "")
                        Try
                            Controle.Sleep(50)
                            Controle.WriteString(Chr(27) & "p")
                            Controle.WriteString(Chr(27) & "p")
                            Controle.Sleep(50)
                        Finally
                            Controle.Close()
                        End Try
                        Controle.Sleep(500)

                    Case "MECAF 423"
                        Controle.Open(UsarCLS.ReadConfig("IMPRESSORA CAIXA", "Porta", "COM1", UsarCLS.arqConfig), "")
                        Try
                            Controle.Sleep(50)
                            Controle.WriteString(Chr(27) & "&" & Chr(48) & Chr(12) & Chr(48))
                            Controle.WriteString(Chr(27) & "&" & Chr(48) & Chr(12) & Chr(48))
                            Controle.Sleep(50)
                        Finally
                            Controle.Close()
                        End Try
                        Controle.Sleep(500)

                    Case "EPSON", "MECAF MATRICIAL"
                        Controle.Open(UsarCLS.ReadConfig("IMPRESSORA CAIXA", "Porta", "COM1", UsarCLS.arqConfig), "")
                        Try
                            Controle.Sleep(50)
                            Controle.WriteString(Chr(27) & "p" & Chr(48))
                            Controle.WriteString(Chr(27) & "p" & Chr(48))
                            Controle.Sleep(50)
                        Finally
                            Controle.Close()
                        End Try
                        Controle.Sleep(500)

                    Case "ZPM"
                        UsarECF.AbreGavetaECF("ZPM", False)

                    Case "ELGIN FIT"
                        UsarECF.AbreGavetaECF("ELGIN LOGGER", False)

                End Select

            End If

            GavetaDinheito = True
        Catch ex As Exception
            ' Any exception, including one from a failed port open, is only shown in a message
            ' box, and the function returns False.
            MsgBox(ex.Message)
        End Try

    End Function

    Public Function EnviaDisplayCliente(ByVal Ferramenta As Object, ByVal Linha1 As String, ByVal Linha2 As String) As Boolean
        ' Stays False only if an exception is raised. It is swallowed silently, so the caller sees
        ' False with no message.
        EnviaDisplayCliente = False

        Try
            Dim Resp As String

            Select Case UCase(UsarCLS.Config_Perifericos_Display_Torre)

                Case "LOGIC CONTROLS"
                    ' Each serial case opens the port named in
                    ' Config_Perifericos_Display_Torre_Serial, writes, and closes it in Finally.
                    Resp = Ferramenta.Open(UsarCLS.Config_Perifericos_Display_Torre_Serial, "baud=9600 parity=8 data=n stop=1")
                    Try
                        Ferramenta.WriteString(Chr(31) & Chr(20))
                        Ferramenta.WriteString(Chr(17) & Linha1 & Linha2)
                    Finally
                        Ferramenta.Close()
                    End Try


                Case "GRADUAL", "WILBOR"

                    Resp = Ferramenta.Open(UsarCLS.Config_Perifericos_Display_Torre_Serial, "baud=9600 parity=8 data=n stop=1")
                    Try
                        ' A first write of the header plus 40 spaces comes before the write with
                        ' the real text.
                        Ferramenta.WriteString(Chr(27) + "P" + Chr(1) + Chr(1) + Space(40))
                        Ferramenta.WriteString(Chr(27) + "P" + Chr(1) + Chr(1) + Linha1 & Linha2)
                    Finally
                        Ferramenta.Close()
                    End Try

                Case "GERTEC USB"

                    Dim Torre As Byte
                    ' The USB variant uses the *_Torre routines instead of the Ferramenta object.
                    ' Close_Torre is not in a Finally, so an exception from an earlier call leaves
                    ' it unrun.
                    Open_Torre(1, 10, Torre)
                    CursorOff_Torre()
                    Limpa_Torre()
                    EnviaStr_Torre(Linha1 & Linha2)
                    Close_Torre()

                Case "GERTEC"

                    Resp = Ferramenta.Open(UsarCLS.Config_Perifericos_Display_Torre_Serial, "baud=9600 parity=8 data=n stop=1")
                    ' DoEvents before the writes and after the close lets the UI process pending
                    ' messages around the serial exchange.
                    System.Windows.Forms.Application.DoEvents()
                    Try
                        Ferramenta.WriteString(Chr(12) + Chr(9) + Chr(1) + Chr(1) + Linha1)
                        Ferramenta.WriteString(Chr(9) + Chr(1) + Chr(2) + Linha2)
                    Finally
                        Ferramenta.Close()
                    End Try
                    System.Windows.Forms.Application.DoEvents()

                Case "ELO"

                    Resp = Ferramenta.Open(UsarCLS.Config_Perifericos_Display_Torre_Serial, "baud=9600 parity=8 data=n stop=1")

                    Try
                        Ferramenta.WriteString(Chr(31) & Chr(17) & Linha1 & Linha2)
                    Finally
                        Ferramenta.Close()
                    End Try

                Case "BEMATECH VC-10"
                    Bematech_CD_AbrePortaSerial(UsarCLS.Config_Perifericos_Display_Torre_Serial)
                    Bematech_CD_ApagaCursor()
                    Bematech_CD_LimpaDisplay()
                    Bematech_CD_EnviaTexto(Linha1 & Linha2, 1, 1)
                    Bematech_CD_FechaPortaSerial()

                Case "BEMATECH POSTOUCH"
                    Dim L1, L2 As String

                    ' The two lines are rotated by three characters between each other. With
                    ' Linha1 "ABCDEFGHIJKLMNOPQRST" and Linha2 "abcdefghijklmnopqrst", L1 becomes
                    ' "DEFGHIJKLMNOPQRSTabc" and L2 becomes "defghijklmnopqrstABC". Because the
                    ' parameters are ByVal, the caller's strings are not changed.
                    L1 = Right(Linha1, 17) & Left(Linha2, 3)
                    L2 = Right(Linha2, 17) & Left(Linha1, 3)
                    Linha1 = L1
                    Linha2 = L2

                    Bematech_CD_AbrePortaSerial(UsarCLS.Config_Perifericos_Display_Torre_Serial)
                    Bematech_CD_ApagaCursor()
                    Bematech_CD_LimpaDisplay()
                    Bematech_CD_EnviaTexto(Linha1 & Linha2, 1, 1)
                    Bematech_CD_FechaPortaSerial()

            End Select

            EnviaDisplayCliente = True
        Catch ex As Exception

        End Try


    End Function


    Public Sub PreparaDisplay2(ByVal Ferramenta As Object)

        Try

            Dim Linha1 As String
            Dim Linha2 As String

            ' For a model not listed below, both lines keep the value of FuncoesDados.Nullo.
            Linha1 = FuncoesDados.Nullo
            Linha2 = FuncoesDados.Nullo

            Select Case UCase(UsarCLS.Config_Perifericos_Display_Torre)

                Case "GRADUAL", "WILBOR"
                    ' Every listed model gets the same pair: the first 20 characters of
                    ' ConfigNomeFantasia fitted to width 20 with crtTextoFixo mode 1, and a row of
                    ' 20 asterisks fitted with mode 3.
                    Linha1 = UsarCLS.crtTextoFixo(Meio(UsarCLS.ConfigNomeFantasia, 1, 20), 20, 1)
                    Linha2 = UsarCLS.crtTextoFixo("********************", 20, 3)

                Case "GERTEC", "GERTEC USB"
                    Linha1 = UsarCLS.crtTextoFixo(Meio(UsarCLS.ConfigNomeFantasia, 1, 20), 20, 1)
                    Linha2 = UsarCLS.crtTextoFixo("********************", 20, 3)

                Case "ELO", "LOGIC CONTROLS"
                    Linha1 = UsarCLS.crtTextoFixo(Meio(UsarCLS.ConfigNomeFantasia, 1, 20), 20, 1)
                    Linha2 = UsarCLS.crtTextoFixo("********************", 20, 3)

                Case "BEMATECH VC-10", "BEMATECH POSTOUCH"
                    Linha1 = UsarCLS.crtTextoFixo(Meio(UsarCLS.ConfigNomeFantasia, 1, 20), 20, 1)
                    Linha2 = UsarCLS.crtTextoFixo("********************", 20, 3)


            End Select

            ' The lines are sent only if at least one differs from an empty string. The Boolean
            ' result of EnviaDisplayCliente is ignored, and any exception here is swallowed.
            If Not (Linha1 = "") Or Not (Linha2 = "") Then EnviaDisplayCliente(Ferramenta, Linha1, Linha2)

        Catch ex As Exception

        End Try

    End Sub

End Module
