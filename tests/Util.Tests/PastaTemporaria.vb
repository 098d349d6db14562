Imports System.Globalization
Imports System.IO
Imports System.Threading
Imports Xunit

' The working folder is the process's own, so the tests that set it run one at a time.
<Assembly: CollectionBehavior(DisableTestParallelization:=True)>


''' <summary>
''' Runs a test as the programs run: in a working folder of its own that holds the C:\Ms\...
''' folders, with the Brazilian regional settings the suite is written for.
''' </summary>
Public Class PastaTemporaria : Implements IDisposable
    Public ReadOnly Pasta As String = Path.Combine(Path.GetTempPath(), Guid.NewGuid().ToString())
    Private ReadOnly anterior As String = Environment.CurrentDirectory

    Public Sub New(ParamArray pastas As String())
        Directory.CreateDirectory(Pasta)
        For Each p As String In pastas
            Directory.CreateDirectory(Path.Combine(Pasta, p))
        Next
        Environment.CurrentDirectory = Pasta
        Thread.CurrentThread.CurrentCulture = New CultureInfo("pt-BR")
    End Sub

    Public Sub Dispose() Implements IDisposable.Dispose
        Environment.CurrentDirectory = anterior
        Directory.Delete(Pasta, True)
    End Sub
End Class
