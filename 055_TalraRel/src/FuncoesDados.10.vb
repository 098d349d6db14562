' Wraps hardware, screens, licensing and file chores behind Boolean or String results that callers
' can test: a serial scale reading, modal sales, cash-opening and transfer screens, license checks
' and revalidation, update-record handling and file copy or move. Most routines show a form or
' call an external service and then read back shared state in UsarCLS or module variables such as
' CaixaAbriuOk, ArmazenaQuantidadeLocal, webreq and webresp. Errors are mostly caught locally and
' turned into False or an empty string. Some paths show a message, and some retry the screen once.
Imports TalraRel.Eventos
Imports System.Reflection
Imports System.Data.SqlClient
Imports ClassesMisterChefNet.ModMain
Imports System.io
Imports SegurancaMisterChef
Imports ClassesMisterChefNet
Imports CalendarioMisterChef.ModCalendario
Imports System.Security.Cryptography
Imports System.Net
Partial Module FuncoesDados
    ''' <summary>
    ''' Declares the ANSI InternetDialA entry point of wininet. lpdwConnection is ByRef because the
    ''' API writes the connection handle back into it.
    ''' </summary>
    Declare Function InternetDial Lib "wininet.dll" Alias "InternetDialA" (ByVal hwndParent As Integer, ByVal lpszConnectoid As String, ByVal dwFlags As Integer, ByRef lpdwConnection As Integer, ByVal dwReserved As Integer) As Integer
    ''' <summary>
    ''' Ferramenta is late bound, so any object with Open, WriteString, ReadString and Close works
    ''' here. The reading comes back as a numeric string, or as empty when the weight is zero or
    ''' negative or when any step throws.
    ''' </summary>
    Public Function LeituraBalanca(ByVal Ferramenta) As String
        Dim Ln_Retorno As String = ""
        Dim Ln_Leitura As String = ""
        Dim TamanhoLeitura As Integer
        Dim Config As String = ""

        Try
            ' Builds the mode string from the saved scale settings, e.g. "baud=9600 parity=N
            ' data=8 stop=1" when those are the stored values.
            Config = "baud=" & UsarCLS.Config_Balanca_Bits_Segundos & " parity=" & UsarCLS.Config_Balanca_Paridade & " data=" & UsarCLS.Config_Balanca_Bits_Dados & " stop=" & UsarCLS.Config_Balanca_Bits_Parada & ""
            Ln_Leitura = Ferramenta.Open(UsarCLS.Config_Balanca_Porta, Config)
            Ferramenta.WriteString(Chr(5)) ' Solicita a leitura do peso
            Ln_Retorno = Ferramenta.ReadString(50) ' > como a ferramenta possui protocolo, nao necessita apos o Read STR a declaracao PORTA DIFERENTE DO STX.
            Ferramenta.Close()
            ' ----------------- Trata String de Retorno da Balança --------------
            Ln_Retorno = Replace(Ln_Retorno, Chr(2), "")
            Ln_Retorno = Replace(Ln_Retorno, Chr(3), "")
            Ln_Retorno = Replace(Ln_Retorno, Chr(5), "") ' Tira caracteres de controle
            Ln_Leitura = ""
            TamanhoLeitura = Ln_Retorno.Length
            ' Puts a comma before the last three digits, so the string must be parsed with a
            ' culture whose decimal separator is a comma. For example, "012345" has length 6 and
            ' becomes "012,345", which is 12.345. A 5-character "01250" becomes "01,250", which is
            ' 1.25.
            Select Case TamanhoLeitura
                Case 4
                    Ln_Leitura = CDbl(Microsoft.VisualBasic.Left(Ln_Retorno, 1) & "," & Microsoft.VisualBasic.Right(Ln_Retorno, 3))
                Case 5
                    Ln_Leitura = CDbl(Microsoft.VisualBasic.Left(Ln_Retorno, 2) & "," & Microsoft.VisualBasic.Right(Ln_Retorno, 3))
                Case 6
                    Ln_Leitura = CDbl(Microsoft.VisualBasic.Left(Ln_Retorno, 3) & "," & Microsoft.VisualBasic.Right(Ln_Retorno, 3))
                ' For exactly 7 characters, only the first four digits are used, e.g. "1234567"
                ' becomes "1,234".
                Case 7
                    Ln_Leitura = CDbl(Microsoft.VisualBasic.Left(Ln_Retorno, 1) & "," & Mid(Ln_Retorno, 2, 3))
                ' Lengths of 8 or more are cut to the first six characters and then split 3+3 like
                ' the 6-character case.
                Case Is > 6
                    Ln_Retorno = Microsoft.VisualBasic.Left(Ln_Retorno, 6)
                    Ln_Leitura = CDbl(Microsoft.VisualBasic.Left(Ln_Retorno, 3) & "," & Microsoft.VisualBasic.Right(Ln_Retorno, 3))
                ' Lengths of 0 to 3 end up here. An empty reply produces just ",", which CDbl
                ' cannot convert, so the Catch returns "".
                Case Else
                    Ln_Leitura = CDbl(Microsoft.VisualBasic.Left(Ln_Retorno, 2) & "," & Mid(Ln_Retorno, 3, 3))
            End Select
            If Ln_Leitura <> "" Then Ln_Retorno = Ln_Leitura ' Retorna balança em ordem quando possivel
            ' A zero or negative weight is reported as no reading. Only a positive weight is kept
            ' in ArmazenaQuantidadeLocal for later use.
            If CDbl2(Ln_Retorno) <= 0 Then
                Ln_Retorno = ""
            Else
                ArmazenaQuantidadeLocal = Ln_Retorno
            End If
        Catch erro As Exception
            Ln_Retorno = ""
        End Try
        Return Ln_Retorno
    End Function
    ''' <summary>
    ''' Opens the transfer dialog for the origin account and store. It then reads the destination
    ''' that the dialog left in UsarCLS.VarContaDestino and VarLojaDestino.
    ''' </summary>
    Public Function TelaTransferenciaBancaria(ByVal DataLancamento As String, ByVal Controle As Object, ByVal ContaOrigem As Int32, ByVal LojaOrigem As Int32) As Boolean
        Dim Retorno As Boolean = False
        ' Sets the routine name before any step that can fail, so MontaMsgErro and MontaInsertErro
        ' report under this name.
        UsarCLS.RotinaErro = "TelaTransferenciaBancaria"
        Try
            Dim Transferencia As New FRM_Cadastro_Livro_Caixa_Transferencia
            Transferencia.ContaOrigem = ContaOrigem
            Transferencia.LojaOrigem = LojaOrigem
            Transferencia.ShowDialog()
            ' An empty destination account after the dialog closes means no transfer, and the
            ' function returns False.
            If UsarCLS.VarContaDestino = "" Then
                Retorno = False
                Exit Function
            End If
            ' Checks the entry date against the destination account's cash book through
            ' LivroCaixaDataMaxima. On rejection it returns focus to the caller's control so the
            ' date can be corrected.
            If UsarCLS.LivroCaixaDataMaxima(DataLancamento, UsarCLS.VarContaDestino, UsarCLS.VarLojaDestino, " da conta DESTINO") <> True Then
                Retorno = False
                Controle.Focus()
                Exit Function
            End If
            Retorno = True
        Catch erro As Exception
            UsarCLS.MontaMsgErro(erro.Message, True)
            UsarCLS.MontaInsertErro(erro.Message)
        End Try
        Return Retorno
    End Function
    Public Function TrocaLojaPadrao() As Boolean
        Dim Retorno As Boolean = False
        Try
            ' Restores the active store configuration from the saved default store.
            UsarCLS.ConfigLoja = UsarCLS.ConfigLojaPadrao
            Retorno = True
        Catch ex As Exception
            MsgBox(ex.Message)
        End Try
        Return Retorno
    End Function
    Public Function TelaAbreCaixa() As Boolean
        Dim Retorno As Boolean = False
        Dim Tentativas As Integer = 0
        ' Cleared before the dialog so that a True left from an earlier opening cannot be taken as
        ' success. The result depends only on what FRM_Abertura_Caixa sets during this call.
        CaixaAbriuOk = False
TentaNovamente:
        Try
            Dim AbertuaCaixa As New FRM_Abertura_Caixa
            AbertuaCaixa.ShowDialog()
            If CaixaAbriuOk = True Then
                Retorno = True
            Else
                Retorno = False
            End If
        Catch erro As Exception
            ' The first exception re-runs the whole dialog once with a new form. A second failure
            ' falls through and returns False.
            If Tentativas = 0 Then
                Tentativas = 1
                GoTo TentaNovamente
            End If
        End Try
        Return Retorno
    End Function
    Public Function TelaSeletorVenda(ByVal touch As Boolean) As Boolean
        Dim Retorno As Boolean = False
        Try
            ' Returns True whenever the selector closes without an exception, whatever the user
            ' picked. frmScreen receives the touch flag.
            Dim Tela As New FRM_Seletor_Tela_Vendas
            Tela.frmScreen = touch
            Tela.ShowDialog()
            Retorno = True
        Catch ex As Exception
            MsgBox(ex.Message)
        End Try
        Return Retorno
    End Function
    Public Function FrmVendaCartao() As Boolean
        Dim Retorno As Boolean = False
        Try
            ' All three default sales form instances are hidden first, because ShowDialog throws
            ' on a form that is already visible.
            FRM_Vendas_Cartao_Memoria.Visible = False
            FRM_Vendas_Entregas_Memoria.Visible = False
            FRM_Vendas_Balcao_Memoria.Visible = False
            FRM_Vendas_Cartao_Memoria.ShowDialog()
            Retorno = True
        Catch ex As Exception
            ' If the modal show still fails, the form is made visible without being modal, and the
            ' call still counts as success.
            Try
                FRM_Vendas_Cartao_Memoria.Visible = True
                Retorno = True
            Catch erro As Exception
            End Try
        End Try
        Return Retorno
    End Function
    ''' <summary>
    ''' Same hide-then-show pattern as FrmVendaCartao, applied to the delivery form.
    ''' </summary>
    Public Function FrmVendaEntrega() As Boolean
        Dim Retorno As Boolean = False
        Try
            FRM_Vendas_Entregas_Memoria.Visible = False
            FRM_Vendas_Cartao_Memoria.Visible = False
            FRM_Vendas_Balcao_Memoria.Visible = False
            FRM_Vendas_Entregas_Memoria.ShowDialog()
            Retorno = True
        Catch ex As Exception
            Try
                FRM_Vendas_Entregas_Memoria.Visible = True
                Retorno = True
            Catch erro As Exception
            End Try
        End Try
        Return Retorno
    End Function
    ''' <summary>
    ''' Same hide-then-show pattern as FrmVendaCartao, applied to the counter form.
    ''' </summary>
    Public Function FrmVendaBalcao() As Boolean
        Dim Retorno As Boolean = False
        Try
            FRM_Vendas_Balcao_Memoria.Visible = False
            FRM_Vendas_Cartao_Memoria.Visible = False
            FRM_Vendas_Entregas_Memoria.Visible = False
            FRM_Vendas_Balcao_Memoria.ShowDialog()
            Retorno = True
        Catch ex As Exception
            Try
                FRM_Vendas_Balcao_Memoria.Visible = True
                Retorno = True
            Catch erro As Exception
            End Try
        End Try
        Return Retorno
    End Function
    Public Function FrmVendaScreen() As Boolean
        Dim Retorno As Boolean = False
        Dim Tentativas As Integer = 0
' Each attempt creates a new touch counter form. Tentativas allows exactly one retry after an
' exception, and Retorno stays False if both attempts fail.
TentaNovamente:
        Try
            Dim telavendedor As New Frm_Balcao_Touch
            telavendedor.ShowDialog()
            Retorno = True
        Catch ex As Exception
            Tentativas = Tentativas + 1
            If Tentativas = 1 Then
                GoTo TentaNovamente
            End If
        End Try
        Return Retorno
    End Function
    ''' <summary>
    ''' Maps a screen name to its fiscal-printer license flag. The three touch screens all share
    ''' Licenca_TouchECF. An unknown name or a missing license returns False and leaves
    ''' UsarCLS.UsandoECF unchanged. A granted license sets it to True, and this routine never sets
    ''' it back to False.
    ''' </summary>
    Public Function TemLicencaECF(ByVal Tela As String) As Boolean
        Dim Retorno As Boolean = False
        Try
            Select Case Tela
                Case "Mesa"
                    If Licenca_MesaECF = False Then Exit Function
                    UsarCLS.UsandoECF = True
                    Retorno = True
                Case "Cartão"
                    If Licenca_CartaoECF = False Then Exit Function
                    UsarCLS.UsandoECF = True
                    Retorno = True
                Case "Balcão"
                    If Licenca_BalcaoECF = False Then Exit Function
                    UsarCLS.UsandoECF = True
                    Retorno = True
                Case "Balcão Touch"
                    If Licenca_TouchECF = False Then Exit Function
                    UsarCLS.UsandoECF = True
                    Retorno = True
                Case "Entrega"
                    If Licenca_EntregaECF = False Then Exit Function
                    UsarCLS.UsandoECF = True
                    Retorno = True
                Case "Mesa Touch"
                    If Licenca_TouchECF = False Then Exit Function
                    UsarCLS.UsandoECF = True
                    Retorno = True
                Case "Cartão Touch"
                    If Licenca_TouchECF = False Then Exit Function
                    UsarCLS.UsandoECF = True
                    Retorno = True
            End Select
        Catch ex As Exception
            MsgBox(ex.Message)
        End Try
        Return Retorno
    End Function
    ''' <summary>
    ''' Uses the module-level webreq and webresp. StatusCode is read late bound, so the response
    ''' object must expose it. Any exception while creating the request or reading the response
    ''' gives False.
    ''' </summary>
    Public Function checkconnection(ByVal url As String) As Boolean
        Dim MyString As String = url
        Dim RetVal As Boolean = False
        Try
            webreq = WebRequest.Create(MyString)
            webresp = webreq.GetResponse
            If webresp.StatusCode = HttpStatusCode.OK Then
                RetVal = True
            Else
                RetVal = False
                MsgBox("Status: " & webresp.StatusCode)
            End If
            Return RetVal
        Catch ex As Exception
            RetVal = False
            Return RetVal
        Finally
            ' The Finally runs even after the Return inside Try. It closes the response and clears
            ' the shared field so that the next call starts with no response.
            If webresp IsNot Nothing Then webresp.Close()
            webresp = Nothing
        End Try
    End Function
    Public Function RevalidaLicenca(ByVal Formulario As Object, ByVal txtSerie As String, txtComputador As String, ByVal Chave1 As String, ByVal Chave2 As String) As Boolean
        Dim Retorno As Boolean = False
        Try

            Dim ResultadoConeccao As Integer
            ' Keeps checking connectivity until it succeeds. The prompt is a Yes/No box with the
            ' second button as default. Each Yes dials through ClassesInternet.InternetDial with
            ' the form's window handle and then checks again. No leaves the function returning
            ' False.
            While UsarNET.ValidaConexao("www.servidor.example", "usuario", "SENHA_AQUI") = False
                Dim msg As Integer = MsgBox("Não foi encontrada conexão com a internet, deseja abrir uma dial-up ?", 4 + 256 + 32, "Internet")
                If msg = vbNo Then
                    Exit Function
                Else
                    Dim Resposta As Integer = 0
                    Dim lpdwConnection As Integer = 0
                    ResultadoConeccao = ClassesInternet.InternetDial(Formulario.Handle.ToInt32, "Comset", Resposta, lpdwConnection, 0)
                End If
            End While

            Dim VariaveisRetorno As String
            FrmEvento()

            ' Sends the serial, computer, two keys, today's date, version, release and printer
            ' model and serial. The reply text decides the outcome.
            VariaveisRetorno = UsarWEB.AutenticaSistemaMisterChefNovo("autenticador", "misterchefnet", txtSerie, txtComputador, Chave1, Chave2, Now.ToShortDateString, "0", "0", "", UsarCLS.ConfigVersao, UsarCLS.ConfigRelease, UsarCLS.Licenca_Modelo_ECF, UsarCLS.Licenca_Serie_ECF)

            ' "ERRO" is matched without regard to case, but "ACESSO NEGADO" must match exactly.
            ' Either match shows the reply and returns False.
            If InStr(UCase(VariaveisRetorno), UCase("ERRO")) <> 0 Then
                MsgBox("Erro na autenticação:" & vbCr & VariaveisRetorno, 16, "Autenticador")
            ElseIf InStr(VariaveisRetorno, "ACESSO NEGADO") <> 0 Then
                MsgBox("Falha na autenticação:" & vbCr & VariaveisRetorno, 16, "Autenticador")
            Else
                ' Any other reply is saved as the license file, overwriting the old one. Retorno
                ' becomes True even when WriteFileIO reports a failure, after the error message is
                ' shown.
                If UsarCLS.WriteFileIO("C:\Ms\MisterChefNet\Licenca.seg", VariaveisRetorno, True) = False Then
                    MsgBox("Erro ao gerar arquivo de licença !", 16, "Autenticador")
                End If
                Retorno = True
            End If
        Catch ex As Exception
            MsgBox("Erro na autenticação:" & vbCr & ex.Message)
        End Try
        Return Retorno
    End Function
    ''' <summary>
    ''' Reads and decrypts the update record. The first 40 characters hold the request code. The
    ''' text after position 60 holds a 40-character status field that this routine rewrites. A
    ''' missing record file returns False at once.
    ''' </summary>
    Public Function CampoLeUpdater(ByVal EnvioConfirmacao As Boolean, ByVal TextoConfirmacao40Chr As String) As Boolean
        Dim Retorno As Boolean = False
        Try
            Dim Criptografia As New ClasseCriptografia
            Dim Seguranca As New ClasseSegurancaInterna
            If File.Exists("C:\Ms\MisterChefnet\Atualizacao.seg") = True Then
                UsarCLS.AtualizacaoSeg = Seguranca.CriptografaMisterChef(UsarCLS.Le_Arquivo_Texto_Completo("C:\Ms\MisterChefnet\Atualizacao.seg"), False)
                UsarCLS.REQAtualizador = Trim(Mid(UsarCLS.AtualizacaoSeg, 1, 40))
            Else
                Exit Function
            End If
            ' Confirmation mode removes the record. It then writes the first 60 characters plus
            ' the caller's text, padded to 40 characters by crtTextoFixo and encrypted, to the
            ' updater path. This path always returns False.
            If EnvioConfirmacao = True Then
                If File.Exists("C:\Ms\MisterChefnet\Atualizacao.seg") = True Then
                    File.Delete("C:\Ms\MisterChefnet\Atualizacao.seg")
                    UsarCLS.AtualizacaoSeg = Mid(UsarCLS.AtualizacaoSeg, 1, 60) & UsarCLS.crtTextoFixo(TextoConfirmacao40Chr, 40, 1)
                    UsarCLS.GravaArquivoTexto("C:\Ms\Atualizacao\Atualizador.exe", Seguranca.CriptografaMisterChef(UsarCLS.AtualizacaoSeg, True))
                Else
                    Exit Function
                End If
            Else
                ' A record that already says authenticated skips the network step. The result then
                ' depends only on Util.File.trancado for the updater text file. When that is
                ' False, the record is deleted so that the next call finds no record.
                If InStr(UsarCLS.AtualizacaoSeg, "AUTENTICADO COM SUCESSO") > 0 Then
                    If Util.File.trancado("c:\ms\misterchefnet\Atualizador.txt") Then
                        Retorno = True
                        Return Retorno
                    Else
                        File.Delete("C:\Ms\MisterChefnet\Atualizacao.seg")
                        Retorno = False
                        Return Retorno
                    End If
                End If
                ' Only the "LICENCA AUTENTICAR" request does any work. Any other code falls
                ' through and returns False.
                Select Case UsarCLS.REQAtualizador
                    Case "LICENCA AUTENTICAR"
                        UsarCLS.AtualizaVersao(False)
                        UsarCLS.ConfiguracaoMrCHEF(False)
                        ' Refreshes the version and configuration before authenticating, so the
                        ' version and release sent match what is installed. The two hard-disk
                        ' serials identify the machine.
                        Dim Resultado As String = UsarWEB.AutenticaSistemaMisterChefNovo("autenticador", "misterchefnet", UsarCLS.ConfigLicenca, UsarCLS.CaixaNumero, Criptografia.RetornaSerialHD, Criptografia.GetHDSerial2, Now.ToShortDateString, "0", "0", "", UsarCLS.ConfigVersao, UsarCLS.ConfigRelease, UsarCLS.Config_Perifericos_Modelo_ECF, UsarCLS.ConfigSerieECF)
                        Dim ResultadoDesc As String
                        ' Unlike RevalidaLicenca, an error or denied reply here ends the whole
                        ' application with End instead of returning.
                        If InStr(Resultado, "ERRO") <> 0 Then
                            MsgBox("Erro na autenticação:" & vbCr & Resultado, 16, "Autenticador")
                            End
                        ElseIf InStr(Resultado, "ACESSO NEGADO") <> 0 Then
                            MsgBox("Falha na autenticação:" & vbCr & Resultado, 16, "Autenticador")
                            End
                        Else
                            ResultadoDesc = Criptografia.Criptografa(Resultado, False, "CHAVE_AQUI")
                        End If
                        ' Characters 2111 to 2160 of the decrypted reply hold a store code. A
                        ' nonzero code is written to the "Loja" key of the configuration file.
                        ' Blank or zero leaves the current store unchanged.
                        If UsarCLS.CDbl2(Mid(ResultadoDesc, 2111, 50).Trim) <> 0 Then
                            UsarCLS.EscreveDadoArquivoIni("Dados do Cliente", "Loja", Mid(ResultadoDesc, 2111, 50).Trim, UsarCLS.arqConfig)
                        End If
                        If File.Exists(UsarCLS.arqConfig) = True Then
                            ' Writes the separator only when no version is stored yet, then stores
                            ' the version as ConfigVersao.ConfigRelease, e.g. "5.12" for version 5
                            ' and release 12.
                            If Trim(UsarCLS.CampoRetornoINI("Geral", "Versao", "", UsarCLS.arqConfig)) = "" Then
                                UsarCLS.GravaSeparadorTxt(UsarCLS.arqConfig)
                            End If
                            UsarCLS.EscreveDadoArquivoIni("Geral", "Versao", UsarCLS.ConfigVersao & "." & UsarCLS.ConfigRelease, UsarCLS.arqConfig)
                        End If
                        ' A failure to save the license also ends the application.
                        If UsarCLS.WriteFileIO("C:\Ms\MisterChefNet\Licenca.seg", Resultado, True) = False Then
                            MsgBox("Erro ao gerar arquivo de licença !", 16, "Licença")
                            End
                        Else
                            ' Rewrites the record with "AUTENTICADO COM SUCESSO" in the status
                            ' field. Later calls then take the early branch above and do not
                            ' authenticate again.
                            If File.Exists("C:\Ms\MisterChefnet\Atualizacao.seg") = True Then
                                File.Delete("C:\Ms\MisterChefnet\Atualizacao.seg")
                                UsarCLS.REQAtualizador = ""
                                UsarCLS.AtualizacaoSeg = Mid(UsarCLS.AtualizacaoSeg, 1, 60) & UsarCLS.crtTextoFixo("AUTENTICADO COM SUCESSO", 40, 1)
                                UsarCLS.GravaArquivoTexto("C:\Ms\MisterChefnet\Atualizacao.seg", Seguranca.CriptografaMisterChef(UsarCLS.AtualizacaoSeg, True))
                            End If
                            If Util.File.trancado("c:\ms\misterchefnet\Atualizador.txt") Then
                                Retorno = True
                                Return Retorno
                            Else
                                File.Delete("C:\Ms\MisterChefnet\Atualizacao.seg")
                                Retorno = False
                                Return Retorno
                            End If
                        End If

                End Select
            End If
        Catch ex As Exception
            ' Any exception shows a fixed message and returns False, so the caller cannot tell
            ' which step failed.
            MsgBox("Erro ao executar Upgrade Atualizador !", MsgBoxStyle.OkOnly + MsgBoxStyle.Critical, UsarCLS.paf_nome)
        End Try
        Return Retorno
    End Function
    ''' <summary>
    ''' Copies Dir1 to Dir2, or moves it when Mover is True. The paths are compared without regard
    ''' to case, so two spellings of the same file are refused before anything is touched.
    ''' </summary>
    Public Function CopiaArquivo(ByVal Dir1 As String, ByVal Dir2 As String, ByVal Mover As Boolean, ByVal Substituir As Boolean) As Boolean
        Dim Retorno As Boolean = False
        If UCase(Dir1) = UCase(Dir2) Then
            MsgBox("O diretorio2 não pode ser igual ao diretório1." & vbCrLf & "Cópia cancelada !", MsgBoxStyle.Exclamation, "Gerenciador de Backup")
            Exit Function
        End If
        Try
            ' An existing destination is deleted before the copy, either because Substituir is
            ' True or because the user agrees. If the copy then fails, neither the old nor the new
            ' destination file remains.
            If File.Exists(Dir2) = True Then
                If Substituir = True Then
                    FileSystem.Kill(Dir2)
                Else
                    If MsgBox("O Arquivo :" & vbCrLf & Dir2 & vbCrLf & " já existe, Deseja Substituir ?", MsgBoxStyle.YesNo + MsgBoxStyle.Information, "Gerenciador de Backup") = MsgBoxResult.Yes Then
                        FileSystem.Kill(Dir2)
                    Else
                        Exit Function
                    End If
                End If
            End If
            FileSystem.FileCopy(Dir1, Dir2)
            ' The source is deleted only after FileCopy returns, so a failed copy never removes
            ' the original.
            If Mover = True Then
                FileSystem.Kill(Dir1)
            End If
            Retorno = True
        Catch ex As Exception
        End Try
        Return Retorno
    End Function
End Module
