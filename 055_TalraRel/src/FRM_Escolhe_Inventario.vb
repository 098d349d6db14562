' A selection form that lets the user pick either a pending inventory (name and date) or an
' inventory periodicity for the configured store, depending on FrmTipo set before it is shown. On
' load, ControlePreenche queries the matching table, binds the rows to the grid and clears the
' selection variables. In periodicity mode, FrmLayout first repoints the single name column to the
' periodicity field. Enter, double-click or Continue copy the focused row into the selection
' variables and close the form, while Escape or the exit button clear them and close. In pending
' mode, Delete removes the focused inventory after confirmation and reloads the grid.
Option Explicit On

Imports DevExpress.XtraEditors
Imports DevExpress.XtraGrid.GridControl
Imports DevExpress.XtraGrid.Views.Base
Imports DevExpress.XtraGrid.Views.Grid
Imports DevExpress.XtraGrid.Views.Layout



Public Class FRM_Escolhe_Inventario

    Public WHERE As String
    ''' <summary>
    ''' "InventarioPendente" selects pending mode, and any other value takes the periodicity branch
    ''' in ControlePreenche and EscolhePendente, but FrmLayout reshapes the grid only for exactly
    ''' "PeriodicidadeInventario".
    ''' </summary>
    Public FrmTipo As String

    Private Sub FRM_Exporta_Cadastro_Clientes_Load(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles MyBase.Load
        Try
            ' A False result from FrmLoad, after any error message has been shown, closes the form
            ' before the user can pick anything.
            If Not (FrmLoad()) Then Close()
        Catch ex As Exception
        End Try
    End Sub

    Private Function FrmLoad() As Boolean
        FrmLoad = False
        Try
            If Not (ControlePreenche()) Then Return False
            Return True
        Catch ex As Exception
            MsgBox(ex.Message)
        End Try
    End Function

    Private Function ControlePreenche() As Boolean
        ControlePreenche = False
        Try
            If FrmTipo = "InventarioPendente" Then
                Me.Text = "Seletor de Inventarios"
                Dim dados As New DataSet
                ' DISTINCT covers name, date and operator together, so one inventory name can
                ' appear on several rows when its dates or operators differ.
                dados = UsarCLS.RetornaDataSet(UsarCLS.ConexaoDados, "SELECT DISTINCT([Nome Inventario]),[Data], [Operador] FROM [Inventario Pendente] WHERE [Loja] = " & crtNumero(UsarCLS.ConfigLoja) & " ORDER BY [Data]", UsarCLS.TemWEB)
                gcInventario.DataSource = dados.Tables(0)
                dados.Dispose()
                ' Starting from Nullo means the caller sees no choice unless a row is later
                ' confirmed.
                InventarioSelecionado = Nullo
                DataInventarioSelecionado = Nullo
                Return True
            Else
                Me.Text = "Seletor de Periodicidade"
                ' This repoints the name column at the periodicity field so it matches the single
                ' column the query below returns.
                FrmLayout()
                Dim dados As New DataSet
                ' Null periodicities are excluded, so every row offered has a value to return.
                dados = UsarCLS.RetornaDataSet(UsarCLS.ConexaoDados, "SELECT DISTINCT([Periodicidade Inventario]) FROM [estoque] WHERE [Loja] = " & crtNumero(UsarCLS.ConfigLoja) & " AND [Periodicidade Inventario] IS NOT NULL ORDER BY [Periodicidade Inventario]", UsarCLS.TemWEB)
                gcInventario.DataSource = dados.Tables(0)
                dados.Dispose()
                PeriodicidadeInventarioSelecionado = Nullo

                Return True
            End If
        Catch ex As Exception
            MsgBox(ex.Message)
        End Try
    End Function

    Private Function FrmLayout() As Boolean
        FrmLayout = False
        Try

            If FrmTipo = "PeriodicidadeInventario" Then
                GridView5.ClearGrouping()
                ColOperador.Visible = False
                ColDataInventario.Visible = False
                ColNomeInventario.Caption = "Periodicidade"
                ColNomeInventario.FieldName = "Periodicidade Inventario"
                ' The summary item is moved to the same field so it keeps working once the column
                ' is rebound.
                ColNomeInventario.SummaryItem.FieldName = "Periodicidade Inventario"
                ' Only pending inventories can be deleted, so the delete button is hidden here.
                PbMenuExcluir.Visible = False
                Return True
            Else
                Return True
            End If


        Catch ex As Exception
            MsgBox(ex.Message)
        End Try
    End Function

    Private Sub PbMenuFim_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles PbMenuFim.Click
        Try
            FrmClose()
        Catch ex As Exception
        End Try
    End Sub

    Private Sub FRM_Bloqueio2_KeyDown(ByVal sender As Object, ByVal e As System.Windows.Forms.KeyEventArgs) Handles MyBase.KeyDown
        Try
            If e.KeyCode = Keys.Escape Then
                FrmClose()
                e.Handled = False
                Exit Sub
            End If
        Catch ex As Exception
        End Try
    End Sub

    Private Sub FrmClose()
        Try
            ' Both selections are cleared whatever the mode, so closing this way always reads as
            ' no choice.
            InventarioSelecionado = Nullo
            PeriodicidadeInventarioSelecionado = Nullo
            Close()
        Catch ex As Exception
        End Try
    End Sub

    Private Sub PbMenuexcluir_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles PbMenuExcluir.Click
        Try
            PendenteExcluir()
        Catch ex As Exception
        End Try
    End Sub

    Private Function PendenteExcluir() As Boolean
        PendenteExcluir = False
        Try
            ' An empty name, as when no row is focused, stops before the confirmation prompt.
            If SeVazio(GridView5.GetRowCellDisplayText(GridView5.FocusedRowHandle, "Nome Inventario")) Then Return False

            If MsgBox("Excluir o inventario (" + GridView5.GetRowCellDisplayText(GridView5.FocusedRowHandle, "Nome Inventario") + ") ?", MsgBoxStyle.Question + MsgBoxStyle.YesNo, UsarCLS.paf_nome) = MsgBoxResult.No Then Return False
            ' The filter uses store, name and date but not operator, so every row matching those
            ' three values is deleted. For example, two grid lines with the same name and date but
            ' different operators both disappear.
            If Not (UsarCLS.QueryExecuteBD(UsarCLS.ConexaoDados, "DELETE [Inventario Pendente] WHERE [Loja] = " & crtNumero(UsarCLS.ConfigLoja) & " AND [Nome Inventario] = " & crtTexto(GridView5.GetRowCellDisplayText(GridView5.FocusedRowHandle, "Nome Inventario")) & " AND [Data] = " & crtData(GridView5.GetRowCellDisplayText(GridView5.FocusedRowHandle, "Data")), UsarCLS.TemWEB)) Then Return False

            ' Reloading refreshes the grid after the delete, and if the reload fails the form
            ' closes with both selections cleared.
            If Not (ControlePreenche()) Then
                FrmClose()
                Return False
            End If
            MsgBox("Inventario excluído com sucesso !", MsgBoxStyle.Information, UsarCLS.paf_nome)
            Return True
        Catch ex As Exception
            MsgBox(ex.Message)
        End Try
    End Function

    Private Sub gcInventario_KeyDown(ByVal sender As Object, ByVal e As System.Windows.Forms.KeyEventArgs) Handles gcInventario.KeyDown
        Try
            If e.KeyCode = Keys.Enter Then
                EscolhePendente()
                e.Handled = False
                Exit Sub
            ElseIf e.KeyCode = Keys.Delete Then
                PendenteExcluir()
                e.Handled = False
            End If
        Catch ex As Exception
        End Try
    End Sub

    Private Sub PbMenuContinuar_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles PbMenuContinuar.Click
        Try
            EscolhePendente()
        Catch ex As Exception
        End Try
    End Sub

    Private Function EscolhePendente() As Boolean
        EscolhePendente = False
        Try
            If FrmTipo = "InventarioPendente" Then
                ' Name and date are taken as grid display text, so the date reaches the caller
                ' formatted as shown rather than as a date value.
                InventarioSelecionado = GridView5.GetRowCellDisplayText(GridView5.FocusedRowHandle, "Nome Inventario")
                DataInventarioSelecionado = GridView5.GetRowCellDisplayText(GridView5.FocusedRowHandle, "Data")
                EscolhePendente = True
                Close()
                Exit Function
            Else
                PeriodicidadeInventarioSelecionado = GridView5.GetRowCellDisplayText(GridView5.FocusedRowHandle, "Periodicidade Inventario")
                EscolhePendente = True
                Close()
            End If
        Catch ex As Exception
            MsgBox(ex.Message)
        End Try
    End Function

    Private Sub RepositoryItemCheckEdit1_CheckedChanged(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles RepositoryItemCheckEdit1.CheckedChanged
        Try
            ' PostEditor pushes the check editor's value into the row and UpdateCurrentRow commits
            ' it, so the change is stored at once instead of when focus leaves the row.
            GridView5.PostEditor()
            GridView5.UpdateCurrentRow()
        Catch ex As Exception
        End Try
    End Sub

    Private Sub gcInventario_DoubleClick(ByVal sender As Object, ByVal e As System.EventArgs) Handles gcInventario.DoubleClick
        Try
            EscolhePendente()
        Catch ex As Exception
        End Try
    End Sub

End Class
