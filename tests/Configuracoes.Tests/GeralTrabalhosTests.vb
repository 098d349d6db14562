Imports System.IO
Imports System.Net
Imports System.Net.Sockets
Imports System.Threading
Imports System.Windows.Forms
Imports Xunit

''' <summary>
''' The settings window's other jobs: the test e-mail through the store's SMTP server, the
''' Conecta login's checks, a TEF client's settings.
''' </summary>
Public Class GeralTrabalhosTests

    Public Sub New()
        Tela.Prepara()
    End Sub

    Private Function Abre() As FRM_Configuracoes_Geral
        Dim f = Tela.SemConstrutor(Of FRM_Configuracoes_Geral)()
        f.Show()
        Tela.Respondendo("OK", Sub() Tela.Chama(f, "FRM_Configuracoes_Geral_Load", f, EventArgs.Empty))
        Return f
    End Function

    ''' <summary>An SMTP server on this machine that keeps the one message it is sent.</summary>
    Private Function ServidorSmtp(ByVal ouvinte As TcpListener, ByVal recebido As StringWriter) As Thread
        Dim t As New Thread(Sub()
                                Using c = ouvinte.AcceptTcpClient(), s = c.GetStream(), r As New StreamReader(s), w As New StreamWriter(s) With {.AutoFlush = True, .NewLine = vbCrLf}
                                    w.WriteLine("220 localhost")
                                    Dim dados = False
                                    Do
                                        Dim linha = r.ReadLine()
                                        If linha Is Nothing Then Exit Do
                                        If dados Then
                                            If linha = "." Then dados = False : w.WriteLine("250 ok") Else recebido.WriteLine(linha)
                                        ElseIf linha.StartsWith("DATA") Then
                                            dados = True : w.WriteLine("354 go")
                                        ElseIf linha.StartsWith("QUIT") Then
                                            w.WriteLine("221 bye") : Exit Do
                                        Else
                                            w.WriteLine("250 ok")
                                        End If
                                    Loop
                                End Using
                            End Sub) With {.IsBackground = True}
        t.Start()
        Return t
    End Function

    <Fact>
    Public Sub EmailDeTesteEnviado()
        Dim ouvinte As New TcpListener(IPAddress.Loopback, 0)
        ouvinte.Start()
        Dim recebido As New StringWriter
        Dim servidor = ServidorSmtp(ouvinte, recebido)
        Dim f = Abre()
        Try
            CType(Tela.Campo(f, "txtServidorSMTP"), Control).Text = "127.0.0.1"
            CType(Tela.Campo(f, "txtPorta"), Control).Text = CType(ouvinte.LocalEndpoint, IPEndPoint).Port.ToString
            CType(Tela.Campo(f, "txtUsuarioEMail"), Control).Text = "loja@exemplo.com.br"
            CType(Tela.Campo(f, "txtSenhaEMail"), Control).Text = "x"
            CType(Tela.Campo(f, "txtRemetente"), Control).Text = "Loja"
            CType(Tela.Campo(f, "chkSSL"), CheckBox).Checked = False
            CType(Tela.Campo(f, "txtEmailDestinatarioTestes"), Control).Text = "gerente@exemplo.com.br"
            Dim mensagens = Tela.Respondendo("OK", Sub() Tela.Chama(f, "btnTestarEnvioEmail_Click", f, EventArgs.Empty))
            servidor.Join(5000)
            Assert.Contains(mensagens, Function(m) m.Contains("E-mail enviado com sucesso"))
            Assert.Contains("Teste de envio de email - conteudo", recebido.ToString)
            Assert.Contains("gerente@exemplo.com.br", recebido.ToString)
        Finally
            f.Dispose()
            ouvinte.Stop()
        End Try
    End Sub

    ' The login is refused with blanks in it, and without the Conecta program
    <Fact>
    Public Sub LoginConectaVerificado()
        Dim f = Abre()
        Try
            Dim botao = CType(Tela.Campo(f, "btnTestarLoginConecta"), Stimulsoft.Controls.StiButton)
            CType(Tela.Campo(f, "txtUsuarioConecta"), Control).Text = "loja 1"
            CType(Tela.Campo(f, "txtSenhaConecta"), Control).Text = "x"
            Dim mensagens = Tela.Respondendo("OK", Sub() Tela.Chama(f, "btnTestarLoginConecta_Click", botao, EventArgs.Empty))
            Assert.Contains(mensagens, Function(m) m.Contains("não podem conter espaços"))
            CType(Tela.Campo(f, "txtUsuarioConecta"), Control).Text = "loja1"
            mensagens = Tela.Respondendo("OK", Sub() Tela.Chama(f, "btnTestarLoginConecta_Click", botao, EventArgs.Empty))
            Assert.Contains(mensagens, Function(m) m.Contains("MelneLix.exe não foi encontrado"))
        Finally
            f.Dispose()
        End Try
    End Sub

    ' A TEF client (SiTef) and its terminal
    <Fact>
    Public Sub ClienteTefGravado()
        Dim f = Abre()
        Try
            Dim tef = CType(Tela.Campo(f, "cboTipoTef"), ComboBox)
            tef.SelectedIndex = tef.FindStringExact("SITEF")
            CType(Tela.Campo(f, "txtCodigoLojaTef"), Control).Text = "714"
            CType(Tela.Campo(f, "txtServidorTef"), Control).Text = "127.0.0.1"
            CType(Tela.Campo(f, "txtNumeroTerminalTef"), Control).Text = "7"
            CType(Tela.Campo(f, "txtNumeroViasTef"), Control).Text = "2"
            CType(Tela.Campo(f, "txtPortaTef"), Control).Text = "4096"
            CType(Tela.Campo(f, "cboProtocoloTef"), Control).Text = "TCP"
            Dim gravou As Boolean
            Dim mensagens = Tela.Respondendo("OK", Sub() gravou = CBool(Tela.Chama(f, "GravarTefDll")))
            Assert.True(gravou, String.Join(" / ", mensagens))
            Dim linha = Ambiente.Consulta("SELECT [Servidor], [NumeroTerminal], [NumeroVias], [TefSelecionado] FROM [ConfiguracoesTef] WHERE [NomeTef] = 'SITEF'").Rows(0)
            Assert.Equal("127.0.0.1", linha("Servidor"))
            Assert.Equal(7, CInt(linha("NumeroTerminal")))
            Assert.Equal(2, CInt(linha("NumeroVias")))
        Finally
            f.Dispose()
        End Try
    End Sub

End Class
