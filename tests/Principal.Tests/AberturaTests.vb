Imports System.IO
Imports System.Reflection
Imports System.Windows.Forms
Imports MisterChefNetPrincipal
Imports Xunit

''' <summary>
''' The launcher (029, frmAbertura) behind its licence check: what accepting the terms starts (the
''' helpers and the PDV), one copy per workstation, the PAF-ECF hashes, the Menu Fiscal button and
''' the FTP settings it moves into the database. Its licence refusal, and both answers to the terms,
''' end the process (End), so they are seen in ./start Principal, not here.
''' </summary>
Public Class AberturaTests

    Private Declare Function chmod Lib "libc" (ByVal caminho As String, ByVal modo As Integer) As Integer

    Public Sub New()
        Ambiente.Prepara()
        Config.Licenca_NFCe = False
        Config.Licenca_SAT = False
        Config.Licenca_iRestaurante = False
        Config.Licenca_PedidoOnline = False
    End Sub

    ' The library's process starters (rodandoHorarioVerao, rodandoNFCe's check of the running processes)
    ' J-LCH-4, J-LCH-5: accepting starts the print manager (by its path with spaces, unquoted, as
    ' VB's Shell takes it), the daylight-saving helper and the PDV with its mode, with the NFC-e,
    ' iRestaurante and online orders services it is licensed for (Windows services, which this
    ' machine has not: their start fails as the code handles it), then fades out. This is the first
    ' half of J-LCH-1 (the terms accepted, IniciaSistema); its End, and J-LCH-2's refusal without a
    ' licence (the Autenticador started, then End), are seen in ./start Principal.
    <Fact>
    Public Sub AceiteIniciaPdvEAuxiliares()
        Dim pdv As String = Programa("C:/Ms/MisterChefNet/PDV/MisterChefNet.exe")
        Dim horario As String = Programa("C:/Ms/SelleRioNet/Uteis/HorarioDeVerao.exe")
        Dim gerenciador As String = Programa("C:/Ms/SelleRioNet/Uteis/Gerenciador de Impressao.exe")
        Config.Licenca_NFCe = True
        Config.Licenca_iRestaurante = True
        Config.Licenca_PedidoOnline = True
        ' not shown: its Load is the licence check itself
        Dim abertura As New frmAbertura
        Ambiente.FechandoMensagens(Sub() Metodo(abertura, "IniciaSistema"))
        Assert.True(Espera(pdv))
        Assert.Equal("PDV", File.ReadAllText(pdv).Trim())
        Assert.True(Espera(horario))
        Assert.True(Espera(gerenciador))
        Assert.True(abertura.Opacity < 0.05)
        abertura.Dispose()
    End Sub

    ' J-LCH-3: a terminal server (a number at characters 1801 to 1810 of the licence) runs without
    ' the lock of one copy per workstation
    <Fact>
    Public Sub TerminalServerSemTrava()
        Dim abertura As New frmAbertura
        Assert.True(abertura.terminalServer(New String(" "c, 1800) & "0000000002"))
        Assert.False(abertura.terminalServer(New String(" "c, 1800) & "0000000000"))
        abertura.Dispose()
    End Sub

    ' J-LCH-6: the hashes of the PAF-ECF files: the list (Anexo III) and its hash, the auxiliary
    ' file and the row of the program's hash, and ECF.seg with that hash (neither NFC-e nor SAT)
    <Fact>
    Public Sub HashesDoPafEcf()
        Directory.CreateDirectory("C:/Ms/SelleRioNet/PDV")
        Directory.CreateDirectory("C:/Ms/MisterChefNet/PDV")
        File.Delete("C:/Ms/MisterChefNet/PDV/ECF.seg")
        Config.paf_laudo = "LAUDO12345"
        Dim abertura As New frmAbertura
        Ambiente.FechandoMensagens(Sub() Metodo(abertura, "GeraMD5All"))
        Assert.Equal("Lista de arquivos e MD5: c:\ms\sellerionet\PDV\Anexo_III.txt", CType(Membro(abertura, "lblPathMD5"), Label).Text)
        Dim linhas = File.ReadAllLines("C:/Ms/SelleRioNet/PDV/Anexo_III.txt")
        Assert.StartsWith("N1", linhas(0))
        Assert.Contains("LAUDO12345", linhas(1))
        Dim md5 As String = File.ReadAllText("C:/Ms/SelleRioNet/PDV/MD5.txt").Trim()
        Assert.Equal(md5, CStr(Ambiente.Consulta("SELECT [MD5PrincipalExe] FROM [CAD_PAFECF]").Rows(0)(0)))
        Assert.True(File.Exists("C:/Ms/SelleRioNet/MC.seg"))
        Dim ecf = File.ReadAllText("C:/Ms/MisterChefNet/PDV/ECF.seg").Trim().Split({"||"}, StringSplitOptions.None)
        Assert.Equal(md5, New ClasseSegurancaInterna().CriptografaSelleRio(ecf(2), False))
        abertura.Dispose()
    End Sub

    ' J-LCH-7: Menu Fiscal hands the button the library it runs the fiscal menu with, and opens the
    ' menu
    <Fact>
    Public Sub MenuFiscalAbre()
        Dim abertura As New frmAbertura
        Dim botao = CType(Membro(abertura, "btnMenuFiscal"), MenuPAF.SimpleButtonMenuPAF)
        abertura.GetType().GetMethod("btnMenuFiscal_Click", BindingFlags.Instance Or BindingFlags.NonPublic).Invoke(abertura, {botao, EventArgs.Empty})
        Assert.NotNull(botao.ComCLS)
        Assert.False(botao.ExibirItensECF)
        GetType(Control).GetMethod("OnMouseUp", BindingFlags.Instance Or BindingFlags.NonPublic).Invoke(botao, {New MouseEventArgs(MouseButtons.Left, 1, 5, 5, 0)})
        Dim popup = botao.GetType().GetProperty("PopUpTela", BindingFlags.Instance Or BindingFlags.NonPublic).GetValue(botao)
        Dim menu = CType(popup.GetType().GetField("Menu", BindingFlags.Instance Or BindingFlags.NonPublic).GetValue(popup), ContextMenuStrip)
        Assert.True(menu.Visible)
        Assert.NotEmpty(menu.Items)
        menu.Close()
        abertura.Dispose()
    End Sub

    ' J-LCH-8: FTP settings found in the INI move into the database (FTP_Inserir), and the INI's are
    ' cleared, as the licence check's pass leads to
    <Fact>
    Public Sub FtpDoIniVaiParaBanco()
        Dim servidor As String = "ftp" & Guid.NewGuid().ToString("N").Substring(0, 8) & ".localhost"
        Util.ConfigFile.Gravar("FTP", "Site", servidor, Util.ConfigFile.file)
        Util.ConfigFile.Gravar("FTP", "Usuario", "loja", Util.ConfigFile.file)
        Util.ConfigFile.Gravar("FTP", "Senha", "segredo", Util.ConfigFile.file)
        Try
            Dim ftp As New ClassesMisterChefNet.FTP
            ftp.ValidaFTP()
            Assert.Equal("", Util.ConfigFile.Ler("FTP", "Site", "", Util.ConfigFile.file))
            ' as FTP.PesquisaTabelaFTP reads the servers back (the domain is kept in capitals)
            Dim linha = Ambiente.Consulta("Execute [FTP_Filtrar]").Rows.Cast(Of DataRow)().Single(Function(r) r("Servidor").ToString() = servidor.ToUpper())
            Assert.Equal("loja", linha("Usuario"))
            Assert.Equal("segredo", linha("Senha"))
        Finally
            Ambiente.Consulta("DELETE FROM [FTP Servidor] WHERE [Servidor] = '" & servidor.ToUpper() & "'")
        End Try
    End Sub

    ' an executable at a Windows path the launcher starts, recording the arguments it is given
    Private Function Programa(ByVal caminho As String) As String
        Dim registro As String = Path.GetFullPath(caminho & ".iniciado")
        Directory.CreateDirectory(Path.GetDirectoryName(caminho))
        File.Delete(registro)
        File.WriteAllText(caminho, "#!/bin/sh" & vbLf & "echo ""$@"" > '" & registro & "'" & vbLf)
        chmod(Path.GetFullPath(caminho), &O755)
        Return registro
    End Function

    Private Shared Function Espera(ByVal arquivo As String) As Boolean
        For i As Integer = 1 To 50
            If File.Exists(arquivo) AndAlso New FileInfo(arquivo).Length > 0 Then Return True
            Threading.Thread.Sleep(100)
        Next
        Return False
    End Function

    Private Shared Sub Metodo(ByVal o As Object, ByVal nome As String)
        o.GetType().GetMethod(nome, BindingFlags.Instance Or BindingFlags.NonPublic).Invoke(o, Nothing)
    End Sub

    ' a designer field of the form (Friend)
    Private Shared Function Membro(ByVal o As Object, ByVal nome As String) As Object
        Return o.GetType().GetProperty(nome, BindingFlags.Instance Or BindingFlags.NonPublic).GetValue(o)
    End Function

End Class
