' Collects one text value from the user and hands it back through
' Frm_FuncoesFerramentas.VarRetorno. Loading clears both that value and the text box, so a caller
' reading it after the form closes gets an empty string unless the user confirmed. Enter in the
' text box or the continue button confirms, storing the text and closing. Escape or the end button
' clears the value again and closes.
Imports System
Imports System.Windows.Forms
Imports DevExpress.XtraEditors
Imports System.Data.OleDb

Public Class FRM_Valor
    Inherits XtraForm

    Private Sub FRM_Agrupamento_Load(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles MyBase.Load
        DevExpress.Skins.SkinManager.Default.RegisterAssembly(GetType(DevExpress.UserSkins.TaldaviaMisterChefSkindefault).Assembly)
        Try
            PageLoad()
        Catch ex As Exception

        End Try
    End Sub

    Private Sub PageLoad()
        Try
            Call ClearVarFRM()
        Catch ex As Exception

        End Try
    End Sub

    Private Sub ClearVarFRM()
        Try

            Frm_FuncoesFerramentas.VarRetorno = ""
            Me.txtValor.Text = ""

        Catch ex As Exception

        End Try
    End Sub

    Private Sub FRM_Periodo_KeyDown(ByVal sender As Object, ByVal e As System.Windows.Forms.KeyEventArgs) Handles MyBase.KeyDown
        Try
            If e.KeyCode = Keys.Escape Then
                CloseFRM()
            End If
        Catch ex As Exception

        End Try
    End Sub

    Private Sub CloseFRM()
        Try
            ' Clearing before closing means a cancel always reports an empty value.
            Call ClearVarFRM()
            Me.Close()
        Catch ex As Exception

        End Try
    End Sub

    Private Sub txtValor_KeyDown(sender As Object, e As KeyEventArgs) Handles txtValor.KeyDown
        Try
            If e.KeyCode = Keys.Enter Then
                Call Finaliza()
            End If
        Catch ex As Exception

        End Try
    End Sub

    Private Sub Finaliza()
        Try
            ' With empty input the form stays open and VarRetorno keeps its cleared value.
            ' Whitespace-only text still counts as a value.
            If Me.txtValor.Text <> "" Then
                Frm_FuncoesFerramentas.VarRetorno = Me.txtValor.Text
                Me.Close()
            End If
        Catch ex As Exception

        End Try
    End Sub

    Private Sub PbMenuContinuar_Click(sender As System.Object, e As System.EventArgs)

    End Sub

    Private Sub btnFim_ItemClick(sender As System.Object, e As DevExpress.XtraBars.ItemClickEventArgs) Handles btnFim.ItemClick
        Try
            CloseFRM()
        Catch ex As Exception

        End Try
    End Sub

    Private Sub btnMenuContinuar_ItemClick(sender As System.Object, e As DevExpress.XtraBars.ItemClickEventArgs) Handles btnMenuContinuar.ItemClick
        Try
            Finaliza()
        Catch ex As Exception

        End Try
    End Sub
End Class
