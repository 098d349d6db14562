Imports System.IO
Imports System.Reflection
Imports Xunit

''' <summary>
''' BDNet's steps on a database of its own with the suite's schema (it changes the schema): the
''' version check and the primary keys, the backup and the standard indexes.
''' </summary>
Public Class AjustaBDTests
    Private Const Banco As String = "AJUSTABDTESTE"
    Private Shared criado As Boolean

    Public Sub New()
        Ambiente.Prepara()
        If criado Then Return
        criado = True
        ' the database the INI names, before Config first reads it
        Dim rede As String() = {"Servidor=localhost", "Banco=" & Banco, "Usuario=sa"}
        File.WriteAllLines(Path.Combine(Ambiente.Pasta, "C:/Ms/MisterChefNet/Misterchefnet.ini"),
            {"[Rede]"}.Concat(rede).Concat({"[Rede Local]"}).Concat(rede).Concat({"[Rede MDB]", "Servidor=localhost", "[Dados do Cliente]", "Loja=1"}))
        Dim raiz As String = Path.GetFullPath(Path.Combine(AppDomain.CurrentDomain.BaseDirectory, "../../../../"))
        Dim script As String = "s=stubs/SqlServer/sqlcmd.sh; $s -S localhost -U sa -d master -Q 'DROP DATABASE [" & Banco & "]' >/dev/null 2>&1; " &
            "$s -S localhost -U sa -d master -Q 'CREATE DATABASE [" & Banco & "]' >/dev/null; " &
            "for f in database/MISTERCHEFNET.sql database/MISTERCHEFNET.*.sql; do [ -f ""$f"" ] && $s -S localhost -U sa -d " & Banco & " -i ""$f"" >/dev/null; done; true"
        Using p As Process = Process.Start(New ProcessStartInfo("bash", "-c """ & script.Replace("""", "\""") & """") With {.UseShellExecute = False, .WorkingDirectory = raiz})
            p.WaitForExit()
        End Using
    End Sub

    Private Shared Function Existe(ByVal sql As String) As Boolean
        Return Ambiente.Consulta("USE [" & Banco & "]; " & sql).Rows.Count > 0
    End Function

    ' The database is at the program's version, and a table that lost its primary key
    ' gets it back
    <Fact>
    Public Sub VersaoDoBancoEChavePrimaria()
        Modulo_ComCls(New ClasseFuncoesGerais)
        Assert.Equal(174, New ClasseFuncoesGerais().VersaoBD())

        Ambiente.Consulta("USE [" & Banco & "]; ALTER TABLE [Lojas] DROP CONSTRAINT [PK_Lojas]")
        Assert.False(Existe("SELECT name FROM sysobjects WHERE id = OBJECT_ID(N'[PK_Lojas]') AND type = 'K'"))
        Dim mensagens = Ambiente.FechandoMensagens(Sub() Modulo.GetMethod("SetPrimaryKeys", BindingFlags.NonPublic Or BindingFlags.Static).Invoke(Nothing, Nothing))

        Assert.Empty(mensagens)
        Assert.True(Existe("SELECT name FROM sysobjects WHERE id = OBJECT_ID(N'[PK_Lojas]') AND type = 'K'"))
    End Sub

    ' The backup before the update runs to its end, with no error shown
    <Fact>
    Public Sub BackupDoBanco()
        Dim versao As New claScriptVersao With {.FormProgresso = New frmProgressoAjustaBD}
        Dim mensagens = Ambiente.FechandoMensagens(Sub() versao.CriarBackupBancoDeDados())

        Assert.Empty(mensagens)
        Assert.Equal(100, versao.FormProgresso.Progresso)
    End Sub

    ' The standard non-clustered indexes are made on the tables that have the columns
    <Fact>
    Public Sub IndicesPadrao()
        Assert.False(Existe("SELECT name FROM sysindexes WHERE id = OBJECT_ID('Clientes') AND name = 'IX_Clientes_Novo'"))

        Dim versao As New claScriptVersao
        Dim mensagens = Ambiente.FechandoMensagens(Sub() versao.CriaIndexes(174))

        Assert.Empty(mensagens)

        Assert.True(Existe("SELECT name FROM sysindexes WHERE id = OBJECT_ID('Clientes') AND name = 'IX_Clientes_Novo'"))
        Assert.True(Existe("SELECT name FROM sysindexes WHERE id = OBJECT_ID('Fechamentos Recebidos') AND name = 'IX_Fechamentos_Recebidos_Loja_Nº_Caixa'"))
    End Sub

    Private Shared ReadOnly Property Modulo As Type
        Get
            Return GetType(claScriptVersao).Assembly.GetType("AjustaBD.Modulo")
        End Get
    End Property

    Private Shared Sub Modulo_ComCls(ByVal valor As ClasseFuncoesGerais)
        Modulo.GetField("ComCls").SetValue(Nothing, valor)
    End Sub
End Class
