Imports System.IO
Imports System.Windows.Forms
Imports Xunit

''' <summary>
''' The PAF-ECF identification screen generates the application's MD5 list (Anexo III),
''' keeps its hash in the PAF-ECF table and the auxiliary file, and shows the laudo, the company,
''' the version, the executable and the MD5 it reads back.
''' </summary>
Public Class InfosTests

    Public Sub New()
        Ambiente.Prepara()
    End Sub

    ' The list is made by ProcPAF's GeraMD5All, as the screen calls it
    <Fact>
    Public Sub TelaMostraOsDadosDoPafEGravaOMD5DaLista()
        ' the laudo file is read when Config is first used, so it is written before
        Directory.CreateDirectory(Path.Combine(Ambiente.Pasta, "C:/Ms/MisterChefNet/pdv"))
        File.WriteAllText(Path.Combine(Ambiente.Pasta, "C:/Ms/MisterChefNet/pdv/PAF-ECF.txt"), "LAUDO0123" & vbCrLf)
        Directory.CreateDirectory(Path.Combine(Ambiente.Pasta, "C:/Ms/SelleRioNet/PDV"))
        Dim antes As DataTable = Ambiente.Consulta("SELECT [NomeComercial], [CNPJ], [MD5PrincipalExe] FROM [CAD_PAFECF]")
        Try
            Dim tela As New frmPrincipal
            Dim mensagens = Ambiente.FechandoMensagens(Sub() tela.Show())

            Assert.Equal("LAUDO0123", Texto(tela, "txt_Laudo"))
            Assert.Equal("11.222.333/0001-81", Texto(tela, "txt_CNPJ"))
            Assert.Equal("Sellerio Sistemas de Automacao Ltda", Texto(tela, "txt_Empresa"))
            Assert.Equal(Config.ConfigTextoVersao, Texto(tela, "txt_Versao"))
            Assert.Equal("MisterChefNet.exe", Texto(tela, "txt_ArquivoExecutavel"))
            ' the list names each file with its MD5 and is kept, as its own hash, in CAD_PAFECF
            Dim anexo As String = Path.Combine(Ambiente.Pasta, "C:/Ms/SelleRioNet/PDV/Anexo_III.txt")
            Assert.StartsWith("N1", File.ReadAllLines(anexo)(0))
            Assert.Contains(File.ReadAllLines(anexo), Function(l) l.StartsWith("N3INFOSAPLICATIVO.DLL") OrElse l.StartsWith("N3PROCPAF.DLL"))
            Dim md5 As String = New Util.MD5().GetMD5HashFile(anexo).ToUpper()
            Assert.Equal(md5, CStr(Ambiente.Consulta("SELECT [MD5PrincipalExe] FROM [CAD_PAFECF]").Rows(0)(0)))
            tela.Close()
        Finally
            Ambiente.Consulta("DELETE FROM [CAD_PAFECF]")
            For Each linha As DataRow In antes.Rows
                Ambiente.Consulta("INSERT INTO [CAD_PAFECF] ([NomeComercial], [CNPJ], [MD5PrincipalExe]) VALUES (N'" & Replace(CStr(linha(0)), "'", "''") & "', '" & CStr(linha(1)) & "', '" & CStr(linha(2)) & "')")
            Next
        End Try
    End Sub

    Private Shared Function Texto(ByVal tela As Form, ByVal nome As String) As String
        Return tela.Controls.Find(nome, True).First().Text
    End Function
End Class
