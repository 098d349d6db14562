Imports System.Globalization
Imports System.IO
Imports System.Threading
Imports System.Windows.Forms
Imports Xunit

' The working folder is the process's own, so the tests that set it run one at a time.
<Assembly: CollectionBehavior(DisableTestParallelization:=True)>

''' <summary>
''' Runs a test as start runs the programs: in a working folder of its own holding
''' C:/Ms/MisterChefNet and C:/Ms/SelleRioNet, with a link for each other spelling the code uses,
''' under the Brazilian regional settings the suite is written for.
''' </summary>
Public Class PastaMs : Implements IDisposable
    Public ReadOnly Pasta As String = Path.Combine(Path.GetTempPath(), Guid.NewGuid().ToString())
    Private ReadOnly anterior As String = Environment.CurrentDirectory

    Private Declare Function symlink Lib "libc" (ByVal alvo As String, ByVal link As String) As Integer

    Public Sub New()
        Directory.CreateDirectory(Path.Combine(Pasta, "C:/Ms/MisterChefNet"))
        Directory.CreateDirectory(Path.Combine(Pasta, "C:/Ms/SelleRioNet"))
        symlink("C:", Path.Combine(Pasta, "c:"))
        symlink("Ms", Path.Combine(Pasta, "C:/ms"))
        symlink("MisterChefNet", Path.Combine(Pasta, "C:/Ms/misterchefnet"))
        symlink("SelleRioNet", Path.Combine(Pasta, "C:/Ms/sellerionet"))
        Environment.CurrentDirectory = Pasta
        Thread.CurrentThread.CurrentCulture = New CultureInfo("pt-BR")
    End Sub

    ''' <summary>
    ''' Writes misterchefnet.ini with the given lines.
    ''' </summary>
    Public Sub Ini(ParamArray linhas As String())
        IO.File.WriteAllLines(Path.Combine(Pasta, "C:/Ms/MisterChefNet/misterchefnet.ini"), linhas)
    End Sub

    ''' <summary>
    ''' Runs acao and closes each message box it shows, as a user pressing OK; returns their texts.
    ''' </summary>
    Public Shared Function FechandoMensagens(ByVal acao As Action) As List(Of String)
        Dim textos As New List(Of String)
        Dim relogio As New Windows.Forms.Timer With {.Interval = 100}
        AddHandler relogio.Tick, Sub()
                                     For Each f As Form In Application.OpenForms.Cast(Of Form).ToList()
                                         textos.Add(String.Join(" ", f.Controls.Cast(Of Control).Select(Function(c) c.Text)) & f.Text)
                                         f.Close()
                                     Next
                                 End Sub
        relogio.Start()
        Try
            acao()
        Finally
            relogio.Dispose()
        End Try
        Return textos
    End Function

    Public Sub Dispose() Implements IDisposable.Dispose
        Environment.CurrentDirectory = anterior
        Directory.Delete(Pasta, True)
    End Sub
End Class
