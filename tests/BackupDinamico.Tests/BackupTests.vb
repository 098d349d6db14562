Imports System.IO
Imports System.Windows.Forms
Imports Xunit

''' <summary>
''' On a till, the backup copies the data server's tables ([Rede], MISTERCHEFNET) into
''' the till's own database ([Rede Local], here MISTERCHEFNETCAIXA on the same stand-in) when it
''' opens, one grid row per table.
''' </summary>
Public Class BackupTests
    Private Const Caixa As String = "MISTERCHEFNETCAIXA"

    Public Sub New()
        Ambiente.Prepara()
        ' the till's misterchefnet.ini, before Config first reads it
        Dim rede As String() = {"Servidor=localhost", "Usuario=sa"}
        File.WriteAllLines(Path.Combine(Ambiente.Pasta, "C:/Ms/MisterChefNet/Misterchefnet.ini"),
            {"[Rede]", "Banco=MISTERCHEFNET"}.Concat(rede).Concat({"[Rede Local]", "Banco=" & Caixa}).Concat(rede).Concat({"[Rede MDB]", "Servidor=localhost", "[Dados do Cliente]", "Loja=1"}))
    End Sub

    ' the till's database with the suite's schema, as start makes it
    Private Shared Sub CriaBancoDoCaixa()
        Dim pasta As String = Path.GetFullPath(Path.Combine(AppDomain.CurrentDomain.BaseDirectory, "../../../../"))
        Dim script As String = "s=stubs/SqlServer/sqlcmd.sh; $s -S localhost -U sa -d master -Q 'DROP DATABASE [" & Caixa & "]' >/dev/null 2>&1; " &
            "$s -S localhost -U sa -d master -Q 'CREATE DATABASE [" & Caixa & "]' >/dev/null; " &
            "for f in database/MISTERCHEFNET.sql database/MISTERCHEFNET.*.sql; do [ -f ""$f"" ] && $s -S localhost -U sa -d " & Caixa & " -i ""$f"" >/dev/null; done; true"
        Using p As Process = Process.Start(New ProcessStartInfo("bash", "-c """ & script.Replace("""", "\""") & """") With {.UseShellExecute = False, .WorkingDirectory = pasta})
            p.WaitForExit()
        End Using
    End Sub

    <Fact>
    Public Sub AberturaCopiaAsTabelasDoServidorParaOCaixa()
        CriaBancoDoCaixa()
        Ambiente.Consulta("DELETE FROM [Clientes] WHERE [Código Cliente] = 902401")
        Ambiente.Consulta("INSERT INTO [Clientes] ([Código Cliente], [Loja], [Nome Cliente]) VALUES (902401, 1, 'CLIENTE DO BACKUP')")
        Try
            Dim tela As New Frm_Backup_Dinamico
            Dim grade = tela.Controls.Find("GridControl1", True).OfType(Of DevExpress.XtraGrid.GridControl)().First()
            Ambiente.FechandoMensagens(Sub() tela.Show())

            Dim copia As DataTable = Ambiente.Consulta("SELECT [Nome Cliente] FROM [" & Caixa & "].dbo.[Clientes] WHERE [Código Cliente] = 902401")
            Assert.Equal("CLIENTE DO BACKUP", CStr(copia.Rows(0)(0)))
            Dim registro As DataTable = CType(grade.DataSource, DataTable)
            Dim ocorrencias = registro.Rows.Cast(Of DataRow)().Select(Function(r) CStr(r("Ocorrencia"))).ToList()
            Assert.Equal(15, ocorrencias.Count)
            Assert.Contains("Cópia Clientes OK", ocorrencias)
            tela.Dispose()
        Finally
            Ambiente.Consulta("DELETE FROM [Clientes] WHERE [Código Cliente] = 902401")
            Ambiente.Consulta("DROP DATABASE [" & Caixa & "]")
        End Try
    End Sub
End Class
