Imports System.Data.SqlClient
Imports System.Globalization
Imports System.IO
Imports System.Net.Sockets
Imports System.Reflection
Imports System.Threading
Imports Xunit

' Windows Forms of one process are driven from one thread at a time.
<Assembly: CollectionBehavior(DisableTestParallelization:=True)>

''' <summary>
''' The calendar over a table of the SQL Server stand-in (stubs/SqlServer) holding receipts on
''' three days of this month and one of the month before, read as the receipts calendar reads them.
''' </summary>
Public Class ControleCalendarioTests
    Implements IDisposable

    Private Const Conexao As String = "data source=localhost;database=master; UID=sa; pwd=;Pooling = false"
    Private ReadOnly Tabela As String = "[Calendario Teste " & Guid.NewGuid().ToString("N") & "]"
    Private ReadOnly Mes As New Date(Today.Year, Today.Month, 1)

    Public Sub New()
        Thread.CurrentThread.CurrentCulture = New CultureInfo("pt-BR")
        Try
            Using c As New TcpClient("127.0.0.1", 1433)
            End Using
        Catch ex As SocketException
            Dim script As String = Path.GetFullPath(Path.Combine(AppDomain.CurrentDomain.BaseDirectory, "../../../../stubs/SqlServer/service.sh"))
            Using p As Process = Process.Start(New ProcessStartInfo("bash", """" & script & """") With {.UseShellExecute = False})
                p.WaitForExit()
            End Using
        End Try
        Executa("CREATE TABLE " & Tabela & " ([Data Vencimento] datetime, [Valor Líquido] decimal(10,2), [Compensado] bit, [Loja] int)")
        For Each linha As Object() In {New Object() {Mes, 10.5D, False, 1}, New Object() {Mes.AddDays(9), 20D, False, 1}, New Object() {Mes.AddDays(19), 30.25D, True, 1}, New Object() {Mes.AddDays(19), 7D, False, 2}, New Object() {Mes.AddMonths(-1).AddDays(4), 99D, False, 1}}
            Executa("INSERT INTO " & Tabela & " VALUES (@Data, @Valor, @Compensado, @Loja)", linha)
        Next
    End Sub

    Private Sub Executa(ByVal sql As String, ByVal ParamArray valores() As Object)
        Using conn As New SqlConnection(Conexao), cmd As New SqlCommand(sql, conn)
            For i As Integer = 0 To valores.Length - 1
                cmd.Parameters.AddWithValue({"@Data", "@Valor", "@Compensado", "@Loja"}(i), valores(i))
            Next
            conn.Open()
            cmd.ExecuteNonQuery()
        End Using
    End Sub

    Public Sub Dispose() Implements IDisposable.Dispose
        Executa("DROP TABLE " & Tabela)
    End Sub

    Private Function Calendario(ByVal f As Form, ByVal todos As String) As CalendarioSelleRioNet.ControleCalendario
        Dim c As New CalendarioSelleRioNet.ControleCalendario
        f.Controls.Add(c)
        f.Show()
        Assert.True(c.CarregaDados(Conexao, "SELECT Day([Data Vencimento]) 'Data Vencimento', SUM([Valor Líquido]) AS Valor FROM " & Tabela & " ", " AND [Loja] = 1", "Data Vencimento", False, "Compensado", todos, True, True, "", "", ""))
        c.PreencheMes()
        Return c
    End Function

    ''' <summary>The values shown in the month's cells, by day, and the total on the Total button.</summary>
    Private Function Valores(ByVal c As CalendarioSelleRioNet.ControleCalendario) As String
        Dim dias As New List(Of String)
        For i As Short = 1 To 42
            If c.lblValor(i).Text <> "" Then dias.Add(c.lblDia(i).Text & "=" & c.lblValor(i).Text)
        Next
        Return String.Join(" ", dias) & " total=" & c.Controls.Find("btnTotal", True)(0).Text
    End Function

    Private Shared Sub Clica(ByVal c As Control)
        Dim wndProc As MethodInfo = GetType(Control).GetMethod("WndProc", BindingFlags.NonPublic Or BindingFlags.Instance)
        For Each msg As Integer In {&H201, &H202}
            wndProc.Invoke(c, New Object() {Message.Create(c.Handle, msg, New IntPtr(If(msg = &H201, 1, 0)), New IntPtr(5 << 16 Or 5))})
        Next
    End Sub

    ' The days' values shown, and the day clicked given to the host with its value
    <Fact>
    Public Sub ValoresDeTresDiasNosSeusDiasComTotalEDiaEscolhido()
        Using f As New Form
            Dim c = Calendario(f, "Todos")
            Assert.Equal("1=10,50 10=20,00 20=30,25 total=60,75", Valores(c))
            Dim celula As Short = CShort(10 + Mes.DayOfWeek)
            Assert.Equal("10", c.lblDia(celula).Text)
            Clica(c.PainelDia(celula))
            Assert.Equal(Mes.AddDays(9).ToShortDateString, c.ExibeDataSelecionado)
            Assert.Equal("20,00", c.ExibeValorSelecionado)
        End Using
    End Sub

    ''' <summary>"Em Aberto" leaves out what is already paid; Anterior and Próximo page by month.</summary>
    <Fact>
    Public Sub EmAbertoSemPagosEPaginasPorMes()
        Using f As New Form
            Dim c = Calendario(f, "Em Aberto")
            Assert.Equal("1=10,50 10=20,00 total=30,50", Valores(c))
            Dim anterior As Button = CType(c.Controls.Find("btnAnterior", True)(0), Button)
            anterior.PerformClick()
            Assert.Equal("5=99,00 total=99,00", Valores(c))
            Assert.Equal("", c.ExibeDataSelecionado)
            CType(c.Controls.Find("btnProximo", True)(0), Button).PerformClick()
            CType(c.Controls.Find("btnProximo", True)(0), Button).PerformClick()
            Assert.Equal(" total=0,00", Valores(c))
        End Using
    End Sub

End Class
