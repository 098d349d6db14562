' Shows a set of payment rows in an editable grid so an amount can be split into several rows,
' then accepted or discarded. The grid is bound to the first table of the data set dsMultiploPgto,
' so the rows live there rather than in the form. Leaving any in-grid editor refreshes the
' summaries. Confirming checks the ColValor total against ArmazenaValor when ArmazenaVerifica is
' set, then closes and keeps the rows. Escape, btnfim and a failed load go through frmClose, which
' empties the table first.
Imports ClassesMisterChefNet.Configuracoes

Public Class FRM_Varios_Pagamentos
    ''' <summary>
    ''' Expected total as text; it is compared only when ArmazenaVerifica is True.
    ''' </summary>
    Public ArmazenaValor As String
    Public ArmazenaVerifica As Boolean

#Region "ROTINAS PADRÕES"

    Private Sub FRM_Varios_Pagamentos_Load(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles MyBase.Load
        Try
            If frmLoad() = False Then
                frmClose()
                Exit Sub
            End If
        Catch ex As Exception

        End Try
    End Sub


    Private Function frmLoad() As Boolean
        Dim Ret As Boolean = False
        Try
            GridControl1.DataSource = dsMultiploPgto.Tables(0)
            Ret = True
        Catch exc As Exception
            MsgBox(exc.Message)
        End Try
        Return Ret
    End Function


    Private Sub FRM_Varios_Pagamentos_KeyDown(ByVal sender As Object, ByVal e As System.Windows.Forms.KeyEventArgs) Handles Me.KeyDown
        Try
            If e.KeyCode = Keys.Escape Then
                frmClose()
                e.Handled = False
            End If
        Catch ex As Exception

        End Try
    End Sub


    Private Sub frmClose()
        Try
            ' Clearing before closing discards the entered rows, so these exits act as cancel.
            dsMultiploPgto.Tables(0).Clear()
            Me.Close()
        Catch ex As Exception

        End Try
    End Sub

    Private Function frmConfirma() As Boolean
        Dim Ret As Boolean = False
        Try
            ' Refreshing first makes a value still held in the editor count toward the summary.
            atualizaTotal()
            If ArmazenaVerifica Then
                ' For example, rows of 60 and 30 against an original value of 100 give a total of
                ' 90, so the message shows, the function returns False and the form stays open.
                If C_dblCampo(ColValor.SummaryText) <> C_dblCampo(ArmazenaValor) Then
                    MsgBox("A soma total das parcelas nao pode ser diferente do valor original " + FormataPreco(ArmazenaValor) + "!", MsgBoxStyle.Exclamation, Config.paf_nome)
                    Exit Function
                End If
            End If
            ' This close bypasses frmClose, so the rows remain in the data set.
            Me.Close()
            Ret = True
        Catch exc As Exception
            MsgBox(exc.Message)
        End Try
        Return Ret
    End Function

#End Region

#Region "EVENTOS DO GRID"

    Private Sub EditaTexto_Leave(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles EditaTexto.Leave
        Try
            atualizaTotal()
        Catch ex As Exception

        End Try
    End Sub

    Private Sub EditaCalculadora_Leave(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles EditaCalculadora.Leave
        Try
            atualizaTotal()
        Catch ex As Exception

        End Try
    End Sub

    Private Sub Calendario_Leave(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles Calendario.Leave
        Try
            atualizaTotal()
        Catch ex As Exception

        End Try
    End Sub

    Private Sub atualizaTotal()
        Try
            ' The editor value is posted and the row committed before recalculating; otherwise the
            ' summaries would miss the cell being edited.
            Me.GridView2.PostEditor()
            Me.GridView2.UpdateCurrentRow()
            Me.GridView2.UpdateSummary()
            Me.GridView2.UpdateGroupSummary()
            Me.GridView2.UpdateTotalSummary()
        Catch ex As Exception

        End Try
    End Sub

    Private Sub lastRow()
        Try
            ' Only the last row prompts; Yes runs the same check as the select button.
            If GridView2.FocusedRowHandle = GridView2.RowCount - 1 Then
                If MsgBox("Continuar ?", MsgBoxStyle.YesNo + MsgBoxStyle.Question, Config.paf_nome) = MsgBoxResult.Yes Then
                    frmConfirma()
                End If
            End If
        Catch ex As Exception

        End Try
    End Sub

#End Region

#Region "EVENTOS DO BOTÕES"
    Private Sub btnfim_ItemClick(ByVal sender As System.Object, ByVal e As DevExpress.XtraBars.ItemClickEventArgs) Handles btnfim.ItemClick
        Try
            frmClose()
        Catch ex As Exception

        End Try
    End Sub

    Private Sub btnMenuOperacoesSeleciona_ItemClick(ByVal sender As System.Object, ByVal e As DevExpress.XtraBars.ItemClickEventArgs) Handles btnMenuOperacoesSeleciona.ItemClick
        Try
            frmConfirma()
        Catch ex As Exception

        End Try
    End Sub
#End Region


End Class
