' Form that blocks its own closing: each close attempt is canceled unless AllowCloseFRM is True at
' that moment.
Imports DevExpress.XtraEditors
Imports DevExpress.XtraBars
Imports DevExpress.XtraBars.Helpers
Imports DevExpress.XtraEditors.DXErrorProvider
Imports DevExpress.XtraEditors.Repository
Imports DevExpress.Data

Public Class FRM_Barra_Proporcao


    ''' <summary>
    ''' Starts as False, so the form stays open until this is set to True before closing.
    ''' </summary>
    Dim AllowCloseFRM As Boolean


    Private Sub FRM_Importacao_Clientes_Load(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles Me.Load

        Try

        Catch ex As Exception

        End Try
    End Sub
    Private Sub FRM_Importacao_Clientes_Closing(ByVal sender As System.Object, ByVal e As System.ComponentModel.CancelEventArgs) Handles Me.Closing
        Try
            If AllowCloseFRM = True Then
                e.Cancel = False
                Exit Sub
            End If

            ' Reached only while the flag is False, so the close is vetoed.
            e.Cancel = True
        Catch ex As Exception

        End Try
    End Sub
End Class
