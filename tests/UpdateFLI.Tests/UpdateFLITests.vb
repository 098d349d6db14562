Imports System.IO
Imports System.Reflection
Imports System.Windows.Forms
Imports Xunit

''' <summary>
''' UpdateFLI on the data server rebuilds the day's inventory sheet and copies the lines
''' the tills staged in folha_Inventario_Local into it, when it opens; on a till it refuses with
''' its message and ends.
''' </summary>
Public Class UpdateFLITests
    Private Const Loja As Integer = 9381
    Private Const Produto As Integer = 938101

    Public Sub New()
        Ambiente.Prepara()
    End Sub

    <Fact>
    Public Sub NoServidorRefazAFolhaECopiaAsLinhasDosCaixas()
        ' a store that keeps the sheet, read as the program's library starts
        File.WriteAllLines(Path.Combine(Ambiente.Pasta, "C:/Ms/SelleRioNet/sellerionet.ini"), {"[Inventario]", "Folha Inventario=1"})
        Dim hoje = "'" & Today.ToString("yyyy-MM-dd") & "'"
        Dim inicio = Now.AddSeconds(-1)
        Ambiente.Consulta("INSERT INTO [Lojas] ([Código Loja], [Loja], [NOME LOJA], [usa_fli]) VALUES (" & Loja & ", " & Loja & ", 'LOJA DA FOLHA', 1); " &
                          "INSERT INTO [Estoque] ([Loja], [Código Produto], [Nome Produto]) VALUES (" & Loja & ", " & Produto & ", 'PRODUTO DA FOLHA'); " &
                          "INSERT INTO [Folha_Inventario] ([data], [loja], [Código Produto], [codigo_produto], [saldo_inicial], [entrada], [venda], [preco]) VALUES ('" & Today.AddDays(-1).ToString("yyyy-MM-dd") & "', " & Loja & ", " & Produto & ", " & Produto & ", 10, 5, 3, 2.5); " &
                          "INSERT INTO [folha_Inventario_Local] ([codigo_produto], [data], [loja], [venda], [Entrada], [Custo]) VALUES (" & Produto & ", " & hoje & ", " & Loja & ", 2, 0, 0); " &
                          "INSERT INTO [folha_Inventario_Local] ([codigo_produto], [data], [loja], [venda], [Entrada], [Custo]) VALUES (" & Produto & ", " & hoje & ", " & Loja & ", 0, 7, 3.5)")
        ' the tray icon beside the program, as its build places it (the runner runs a shadow copy)
        File.Copy(Path.Combine(AppDomain.CurrentDomain.BaseDirectory, "Backup.ICO"), Path.Combine(Path.GetDirectoryName(GetType(UpdateFLI.Form1).Assembly.Location), "Backup.ICO"), True)
        Dim tela As UpdateFLI.Form1 = Nothing
        Try
            Dim mensagens As New List(Of String)
            Using Respondendo(AddressOf mensagens.Add)
                tela = New UpdateFLI.Form1
                tela.Show()
            End Using

            Assert.Empty(mensagens)
            ' the day's line opens with yesterday's closing stock and takes the staged sale and receipt
            Dim linha = Ambiente.Consulta("SELECT [saldo_inicial], [venda], [entrada], [preco] FROM [Folha_Inventario] WHERE [loja] = " & Loja & " AND [data] = " & hoje).Rows.Cast(Of DataRow)().Single()
            Assert.Equal({12D, 2D, 7D, 3.5D}, linha.ItemArray.Select(Function(v) CDec(v)).ToArray())
            Assert.Equal(0, Ambiente.Consulta("SELECT * FROM [folha_Inventario_Local] WHERE [loja] = " & Loja).Rows.Count)
        Finally
            If tela IsNot Nothing Then tela.Dispose()
            Ambiente.Consulta("DELETE FROM [Folha_Inventario] WHERE [loja] = " & Loja & " OR ([data] = " & hoje & " AND [data_atualizacao] >= '" & inicio.ToString("yyyy-MM-dd HH:mm:ss") & "'); " &
                              "DELETE FROM [folha_Inventario_Local] WHERE [loja] = " & Loja & "; DELETE FROM [Estoque] WHERE [Loja] = " & Loja & "; DELETE FROM [Lojas] WHERE [Código Loja] = " & Loja)
        End Try
    End Sub

    <Fact>
    Public Sub EntradaDeixadaMarcadaPorOutraPassagemNaoSePerde()
        ' a receipt staged by a till and still flagged deletar=1 by an earlier run that stopped partway
        File.WriteAllLines(Path.Combine(Ambiente.Pasta, "C:/Ms/SelleRioNet/sellerionet.ini"), {"[Inventario]", "Folha Inventario=1"})
        Dim hoje = "'" & Today.ToString("yyyy-MM-dd") & "'"
        Dim inicio = Now.AddSeconds(-1)
        Ambiente.Consulta("INSERT INTO [Lojas] ([Código Loja], [Loja], [NOME LOJA], [usa_fli]) VALUES (" & Loja & ", " & Loja & ", 'LOJA DA FOLHA', 1); " &
                          "INSERT INTO [Estoque] ([Loja], [Código Produto], [Nome Produto]) VALUES (" & Loja & ", " & Produto & ", 'PRODUTO DA FOLHA'); " &
                          "INSERT INTO [folha_Inventario_Local] ([codigo_produto], [data], [loja], [venda], [Entrada], [Custo], [deletar]) VALUES (" & Produto & ", " & hoje & ", " & Loja & ", 0, 7, 3.5, 1)")
        Try
            ' what the program's run does on the data server (one program per process holds its lock file)
            Dim cls As New ClassesMisterChefNet.ClasseFuncoesGerais
            Dim mensagens As New List(Of String)
            Using Respondendo(AddressOf mensagens.Add)
                cls.Folha_Inventario_Update_Geral(ClassesMisterChefNet.Configuracoes.Config.ConexaoDados)
                cls.CopiaFLI()
            End Using

            ' the sales step leaves it alone and the receipts step posts it
            Assert.Empty(mensagens)
            Assert.Equal(7D, CDec(Ambiente.Consulta("SELECT [entrada] FROM [Folha_Inventario] WHERE [loja] = " & Loja & " AND [data] = " & hoje).Rows(0)(0)))
        Finally
            Ambiente.Consulta("DELETE FROM [Folha_Inventario] WHERE [loja] = " & Loja & " OR ([data] = " & hoje & " AND [data_atualizacao] >= '" & inicio.ToString("yyyy-MM-dd HH:mm:ss") & "'); " &
                              "DELETE FROM [folha_Inventario_Local] WHERE [loja] = " & Loja & "; DELETE FROM [Estoque] WHERE [Loja] = " & Loja & "; DELETE FROM [Lojas] WHERE [Código Loja] = " & Loja)
        End Try
    End Sub

    <Fact>
    Public Sub NumCaixaRecusaComSuaMensagem()
        ' a till: its MDB server ([Rede MDB]) is not the data server ([Rede])
        Dim ini = Path.Combine(Ambiente.Pasta, "C:/Ms/MisterChefNet/Misterchefnet.ini")
        Dim servidor = File.ReadAllText(ini)
        Dim arquivo = Path.Combine(Ambiente.Pasta, "mensagens-caixa.txt")
        File.WriteAllText(ini, servidor.Replace("[Rede MDB]" & vbCrLf & "Servidor=localhost", "[Rede MDB]" & vbCrLf & "Servidor=CAIXA01").Replace("[Rede MDB]" & vbLf & "Servidor=localhost", "[Rede MDB]" & vbLf & "Servidor=CAIXA01"))
        Try
            Using processo = Process.Start(New ProcessStartInfo("mono", """" & Path.Combine(AppDomain.CurrentDomain.BaseDirectory, "UpdateFLI.Tests.exe") & """ """ & arquivo & """") With {
                .UseShellExecute = False, .WorkingDirectory = Ambiente.Pasta})
                Dim terminou = processo.WaitForExit(60000)
                If Not terminou Then processo.Kill()
                Assert.True(terminou, "UpdateFLI did not end")
            End Using
            Assert.Equal({"Este aplicativo só pode rodar em SERVIDOR !"}, File.ReadAllLines(arquivo))
        Finally
            File.WriteAllText(ini, servidor)
        End Try
    End Sub

    ' a timer interval from the INI that the timer cannot take stops the setting up, and says so
    <Fact>
    Public Sub IntervaloInvalidoAvisa()
        Dim ini = Path.Combine(Ambiente.Pasta, "C:/Ms/dravedex/dravedex.ini")
        Dim anterior = File.ReadAllBytes(ini)
        Dim arquivo = Path.Combine(Ambiente.Pasta, "mensagens-intervalo.txt")
        File.AppendAllText(ini, vbCrLf & "[UpdateFLI]" & vbCrLf & "Timer=0" & vbCrLf)
        Try
            Using processo = Process.Start(New ProcessStartInfo("mono", """" & Path.Combine(AppDomain.CurrentDomain.BaseDirectory, "UpdateFLI.Tests.exe") & """ """ & arquivo & """") With {
                .UseShellExecute = False, .WorkingDirectory = Ambiente.Pasta})
                Dim limite As Date = Now.AddSeconds(30)
                While Not File.Exists(arquivo) AndAlso Now < limite
                    Threading.Thread.Sleep(200)
                End While
                processo.Kill()
            End Using
            Assert.True(File.Exists(arquivo), "no message")
            Assert.Contains("Interval", File.ReadAllText(arquivo))
        Finally
            File.WriteAllBytes(ini, anterior)
        End Try
    End Sub

    ''' <summary>
    ''' Answers OK to each message box shown while it lives and hands on its text.
    ''' </summary>
    Friend Shared Function Respondendo(ByVal guarda As Action(Of String)) As Timer
        Dim relogio As New Timer With {.Interval = 100}
        AddHandler relogio.Tick, Sub()
                                     For Each f In Application.OpenForms.Cast(Of Form)().Where(Function(x) x.GetType().Name = "MessageBoxForm").ToList()
                                         guarda(CStr(f.GetType().GetField("msgbox_text", BindingFlags.Instance Or BindingFlags.NonPublic).GetValue(f)))
                                         f.Close()
                                     Next
                                 End Sub
        relogio.Start()
        Return relogio
    End Function
End Class

''' <summary>
''' UpdateFLI as its Sub Main starts it, in the working folder, each message's text appended to the
''' file named by the first argument (its End ends this process).
''' </summary>
Public Module Caixa
    Public Sub Main(ByVal args As String())
        UpdateFLITests.Respondendo(Sub(texto) File.AppendAllText(args(0), texto & vbLf))
        UpdateFLI.Form1.Main()
    End Sub
End Module
