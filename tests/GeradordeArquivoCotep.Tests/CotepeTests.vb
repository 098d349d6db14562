Imports System.IO
Imports System.Reflection
Imports System.Windows.Forms
Imports Xunit

''' <summary>
''' The Bematech screen of the CAT-52 generator (FRM_Bematech), opened as the main form opens it
''' once the licence has passed: for each day of the period the printer writes the day's Cotepe file
''' (the BemaFI32.dll stand-in writes it from its memory into C:/Bematech), and the screen lists the
''' files it finds there.
''' </summary>
Public Class CotepeTests

    Public Sub New()
        Ambiente.Prepara()
    End Sub

    ' A two-day period gives one file a day, listed with its date
    ' Each day's file is the ECF library's CotepeArquivoECF (Bematech CAT-52) on the stand-in
    <Fact>
    Public Sub ArquivosDoPeriodoGeradosEListados()
        Config.Config_Perifericos_Modelo_ECF = "BEMATECH MP2000" ' the ECF model the settings load leaves
        If Directory.Exists("C:/Bematech") Then Directory.Delete("C:/Bematech", True)
        Dim tela As New Gerador_de_Arquivo_Cotep.FRM_Bematech
        Dim tipo = GetType(Gerador_de_Arquivo_Cotep.FRM_Bematech)
        Dim campo = Function(nome As String) tipo.GetField("_" & nome, BindingFlags.Instance Or BindingFlags.NonPublic).GetValue(tela)
        tela.Show()
        CType(campo("txtDataInicio"), DevExpress.XtraEditors.DateEdit).DateTime = New Date(2026, 12, 1)
        CType(campo("txtDataFim"), DevExpress.XtraEditors.DateEdit).DateTime = New Date(2026, 12, 2)

        ' the operator answers Yes to the warning, and OK to the result
        Dim mensagens As New List(Of String)
        Dim relogio As New Timer With {.Interval = 100}
        AddHandler relogio.Tick, Sub()
                                     For Each f In Application.OpenForms.Cast(Of Form)().Where(Function(x) x.GetType().Name = "MessageBoxForm").ToList()
                                         mensagens.Add(String.Join("|", f.GetType().GetFields(BindingFlags.Instance Or BindingFlags.NonPublic).Where(Function(x) x.FieldType Is GetType(String)).Select(Function(x) CStr(x.GetValue(f)))))
                                         f.DialogResult = If(mensagens.Last().Contains("continuar ?"), DialogResult.Yes, DialogResult.OK)
                                     Next
                                 End Sub
        relogio.Start()
        Dim gerou = CBool(tipo.GetMethod("CotepArquivoBematech", BindingFlags.Instance Or BindingFlags.NonPublic).Invoke(tela, Nothing))
        relogio.Dispose()

        Assert.True(gerou, String.Join(" / ", mensagens))
        Dim arquivos = Directory.GetFiles("C:/Bematech", "BEF*").Select(Function(a) Path.GetFileName(a)).OrderBy(Function(a) a).ToList()
        Assert.Equal({"BEF34567.1CQ", "BEF34567.2CQ"}, arquivos)
        Assert.StartsWith("E01BE091010100011234567", File.ReadAllText("C:/Bematech/BEF34567.1CQ"))
        Dim lista = CType(CType(campo("GridControl1"), DevExpress.XtraGrid.GridControl).DataSource, DataTable)
        Assert.Equal(2, lista.Rows.Count)
        Assert.Equal("01/12/2026", CStr(lista.Rows(0)("Data")))
        tela.Close()
    End Sub

    ' The files of the period, marked and sent by e-mail, leave from the account that [ECF] Servidor
    ' SMTP, Usuario SMTP and Senha SMTP of Sellerionet.ini give (here an SMTP server on this machine's
    ' port 25, the port the screen sends to, that keeps what it is sent)
    <Fact>
    Public Sub EmailPelaContaDasConfiguracoes()
        Config.Config_Perifericos_Modelo_ECF = "BEMATECH MP2000"
        If Directory.Exists("C:/Bematech") Then Directory.Delete("C:/Bematech", True)
        Const Ini As String = "C:/Ms/SelleRioNet/Sellerionet.ini"
        File.WriteAllLines(Ini, {"[ECF]", "Servidor SMTP=127.0.0.1", "Usuario SMTP=cotepe@loja.example", "Senha SMTP=x"})
        Dim ouvinte As New Net.Sockets.TcpListener(Net.IPAddress.Loopback, 25)
        ouvinte.Start()
        Dim recebido As New Text.StringBuilder
        Dim servidor = ServidorSmtp(ouvinte, recebido)
        Dim tela As New Gerador_de_Arquivo_Cotep.FRM_Bematech
        Dim tipo = GetType(Gerador_de_Arquivo_Cotep.FRM_Bematech)
        Dim campo = Function(nome As String) tipo.GetField("_" & nome, BindingFlags.Instance Or BindingFlags.NonPublic).GetValue(tela)
        ' the operator confirms the two addresses (the runtime's InputBox), answers Yes to each
        ' question and OK to each message
        Dim mensagens As New List(Of String)
        Dim enderecos As New Queue(Of String)({"loja@loja.example", "contador@contabil.example"})
        Dim relogio As New Timer With {.Interval = 100}
        AddHandler relogio.Tick, Sub()
                                     For Each f In Application.OpenForms.Cast(Of Form)().Where(Function(x) x.Visible).ToList()
                                         If f.GetType().Name = "MessageBoxForm" Then
                                             mensagens.Add(String.Join("|", f.GetType().GetFields(BindingFlags.Instance Or BindingFlags.NonPublic).Where(Function(x) x.FieldType Is GetType(String)).Select(Function(x) CStr(x.GetValue(f)))))
                                             f.DialogResult = If(mensagens.Last().Contains("?"), DialogResult.Yes, DialogResult.OK)
                                         ElseIf f.GetType() Is GetType(Form) AndAlso enderecos.Count > 0 Then
                                             f.Controls.OfType(Of TextBox)().Single().Text = enderecos.Dequeue()
                                             f.Controls.OfType(Of Button)().Single(Function(b) b.DialogResult = DialogResult.OK).PerformClick()
                                         End If
                                     Next
                                 End Sub
        Try
            tela.Show()
            CType(campo("txtDataInicio"), DevExpress.XtraEditors.DateEdit).DateTime = New Date(2026, 12, 1)
            CType(campo("txtDataFim"), DevExpress.XtraEditors.DateEdit).DateTime = New Date(2026, 12, 1)
            relogio.Start()
            Assert.True(CBool(tipo.GetMethod("CotepArquivoBematech", BindingFlags.Instance Or BindingFlags.NonPublic).Invoke(tela, Nothing)), String.Join(" / ", mensagens))
            tipo.GetMethod("MenuMarcar_Click", BindingFlags.Instance Or BindingFlags.NonPublic).Invoke(tela, {Nothing, EventArgs.Empty})
            tipo.GetMethod("pbMenuEnviaEmail_Click", BindingFlags.Instance Or BindingFlags.NonPublic).Invoke(tela, {Nothing, EventArgs.Empty})
            servidor.Join(15000)
            Assert.Contains(mensagens, Function(m) m.Contains("E-mail enviado com sucesso"))
            Assert.Contains("MAIL FROM:<cotepe@loja.example>", recebido.ToString())
            Assert.Contains("RCPT TO:<contador@contabil.example>", recebido.ToString())
        Finally
            relogio.Dispose()
            ouvinte.Stop()
            tela.Close()
            File.Delete(Ini)
        End Try
    End Sub

    ' the start's licence check (AtribuiLicenca) refuses a record whose disk key is not this machine's
    <Fact>
    Public Sub LicencaDeOutraMaquinaRecusada()
        Dim modulo = GetType(Gerador_de_Arquivo_Cotep.FRM_Bematech).Assembly.GetType("Gerador_de_Arquivo_Cotep.Modulo")
        Dim aceita As Boolean = True
        Dim mensagens = Ambiente.FechandoMensagens(Sub() aceita = CBool(modulo.GetMethod("AtribuiLicenca").Invoke(Nothing, {New String("9"c, 3000), Nothing})))
        Assert.False(aceita)
        Assert.Contains(mensagens, Function(m) m.Contains("chave de segurança 1"))
    End Sub
End Class
