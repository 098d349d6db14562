' Installs a local SQL Server engine, then attaches an existing database to it. The first button
' runs setup with an administrator password and SQL authentication. The second button logs in with
' that same password, so it only succeeds once setup has finished.
Imports System.Data.SqlClient

Public Class Form1
    Inherits System.Windows.Forms.Form

    <System.STAThread()> _
    Public Shared Sub Main()
        System.Windows.Forms.Application.Run(New Form1)
    End Sub

    Public Sub New()
        MyBase.New()

        'This call is required by the Windows Form Designer.
        InitializeComponent()
    End Sub

    Private Sub StiButton1_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles StiButton1.Click
        Dim pro As System.Diagnostics.Process
        ' Start returns without waiting for setup, so the message below appears while installation
        ' is still running.
        pro = System.Diagnostics.Process.Start _
        ("C:\Ms\DraveDex\sql2ksp3\MSDE\Setup", "SAPWD=SA_PASSWORD_PLACEHOLDER DISABLENETWORKPROTOCOLS=0 SECURITYMODE=SQL")
        MsgBox("Aguarde o final da instalação do MSDE")
    End Sub

    Private Sub StiButton2_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles StiButton2.Click
        Try
            Dim cmd As SqlCommand
            Using CnxExpress As New SqlConnection("data source=(local);Database=master; UID=sa; pwd=SA_PASSWORD_PLACEHOLDER;")
            ' The attach fails if DRAVEDEX already exists or a file is missing; the Catch
            ' shows that error.
            cmd = New SqlCommand("EXEC sp_attach_db 'DRAVEDEX','C:\Ms\DraveDex\Dados\DRAVEDEX.MDF','C:\Ms\DraveDex\Dados\DRAVEDEX.LDF'", CnxExpress)
            ' The Using block still disposes the connection if execution throws before the Close
            ' below.
            cmd.Connection.Open()
            cmd.ExecuteNonQuery()
            cmd.Connection.Close()
            MsgBox("ATACHADO !")
            End Using
        Catch ex As Exception
            MsgBox(ex.Message)
        End Try
    End Sub
End Class
