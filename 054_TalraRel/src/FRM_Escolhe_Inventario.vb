' Shows a pick list of either the current store's pending inventory counts or the distinct
' inventory periodicities in its stock, chosen by FrmTipo, which must be set before the form
' loads. On load, FrmLoad calls ControlePreenche to fill the grid, and the form closes if that
' fails. A pick by Enter, double-click or the continue button writes the focused row's display
' text into the shared selection variables and closes the form. Escape or the end button sets the
' name and periodicity selections to Nullo, so the caller can tell nothing was picked. Delete
' removes a pending count and reloads the list.
Imports ClassesMisterChefNet
Imports ClassesMisterChefNet.BancoDados
Imports ClassesMisterChefNet.Configuracoes
Imports FuncoesDados
Public Class FRM_Escolhe_Inventario
    Public WHERE As String
    Private Sub FRM_Exporta_Cadastro_Clientes_Load(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles Me.Load
        Try
            ' The custom skin assembly is registered before any grid setup, so the skin is
            ' available when the form is drawn.
            DevExpress.Skins.SkinManager.Default.RegisterAssembly(GetType(DevExpress.UserSkins.FcamaraMisterChefSkindefault).Assembly)
            If FrmLoad() = False Then Me.Close() : Exit Sub
        Catch EX As Exception
            ' An exception here is dropped, and the form stays open with whatever state it had
            ' reached.
            Exit Sub
        End Try
    End Sub
    ''' <summary>
    ''' "InventarioPendente" selects the pending-count list. Any other value takes the periodicity
    ''' branch in ControlePreenche, but FrmLayout only changes the columns for exactly
    ''' "PeriodicidadeInventario".
    ''' </summary>
    Public FrmTipo As String
    Private Function FrmLoad() As Boolean
        Dim Rslt As Boolean = False
        Try
            ' The result comes only from ControlePreenche. An exception is shown in a message box
            ' and yields False, which closes the form.
            If ControlePreenche() = False Then Rslt = False : Exit Try
            Rslt = True
        Catch EX As Exception
            MsgBox(EX.Message)
        End Try
        Return Rslt
    End Function
    Private Function ControlePreenche() As Boolean
        Dim Rslt As Boolean = False
        Try
            If FrmTipo = "InventarioPendente" Then
                Text = "Seletor de Inventarios"
                Dim DsInventario As New DataSet
                ' DISTINCT over name, date and operator gives one row per combination. The store
                ' number comes from ConfigLoja through crtNumero.
                DsInventario = ComCLS.RetornaDataSet(Config.ConexaoDados, "SELECT DISTINCT([Nome Inventario]),[Data], [Operador] FROM [Inventario Pendente] WHERE [Loja] = " & crtNumero(ClasseFuncoesGerais.ConfigLoja) & " ORDER BY [Data]", Config.TemWEB, True)
                gcInventario.DataSource = DsInventario.Tables(0)
                DsInventario.Dispose()
                ' Clears the previous choice, so a value left from an earlier use of the form
                ' cannot pass for this one's selection.
                InventarioSelecionado = Nullo
                DataInventarioSelecionado = Nullo
                Rslt = True
            Else
                Text = "Seletor de Periodicidade"
                ' Runs before the binding, so the name column already points at the periodicity
                ' field when the data arrives.
                FrmLayout()
                Dim DsPeriodicidade As New DataSet
                ' Only non-null periodicities of this store's stock are listed, in sorted order.
                DsPeriodicidade = ComCLS.RetornaDataSet(Config.ConexaoDados, "SELECT DISTINCT([Periodicidade Inventario]) FROM [estoque] WHERE [Loja] = " & crtNumero(ClasseFuncoesGerais.ConfigLoja) & " AND [Periodicidade Inventario] IS NOT NULL ORDER BY [Periodicidade Inventario]", Config.TemWEB, True)
                gcInventario.DataSource = DsPeriodicidade.Tables(0)
                DsPeriodicidade.Dispose()
                PeriodicidadeInventarioSelecionado = Nullo

                Rslt = True
            End If
        Catch EX As Exception
            MsgBox(EX.Message)
        End Try
        Return Rslt
    End Function
    ''' <summary>
    ''' Turns the grid into a one-column periodicity list. It removes grouping, hides the operator
    ''' and date columns, points the name column and its summary at "Periodicidade Inventario", and
    ''' hides the delete button.
    ''' </summary>
    Private Function FrmLayout() As Boolean
        Dim Rslt As Boolean = False
        Try
            If FrmTipo = "PeriodicidadeInventario" Then
                GridView5.ClearGrouping()
                ColOperador.Visible = False
                ColDataInventario.Visible = False
                ColNomeInventario.Caption = "Periodicidade"
                ColNomeInventario.FieldName = "Periodicidade Inventario"
                ColNomeInventario.SummaryItem.FieldName = "Periodicidade Inventario"
                btnMenuExcluir.Visibility = DevExpress.XtraBars.BarItemVisibility.Never
                Rslt = True
            Else

                Rslt = True
            End If
        Catch EX As Exception
            MsgBox(EX.Message)
        End Try
        Return Rslt
    End Function
    Private Sub FRM_Bloqueio2_KeyDown(ByVal sender As Object, ByVal e As System.Windows.Forms.KeyEventArgs) Handles Me.KeyDown
        Try
            ' Escape goes through FrmClose, so the selections are cleared rather than left at
            ' their last values.
            If e.KeyCode = Keys.Escape Then FrmClose() : e.Handled = False : Exit Sub
        Catch

        End Try
    End Sub
    Private Sub FrmClose()
        Try
            ' Resetting to Nullo lets the caller tell a cancel from a real pick.
            InventarioSelecionado = Nullo
            PeriodicidadeInventarioSelecionado = Nullo
            Me.Close()
        Catch

        End Try
    End Sub
    Private Function PendenteExcluir() As Boolean
        Dim Rslt As Boolean = False
        Try
            ' A focused row with no name, such as in an empty grid, ends the call with False
            ' before any prompt.
            If SeVazio(GridView5.GetRowCellDisplayText(GridView5.FocusedRowHandle, "Nome Inventario")) Then Rslt = False : Exit Function
            ' Answering No leaves the data untouched.
            If MsgBox("Excluir o inventario (" & GridView5.GetRowCellDisplayText(GridView5.FocusedRowHandle, "Nome Inventario") & ") ?", MsgBoxStyle.Question + MsgBoxStyle.YesNo, Config.paf_nome) = MsgBoxResult.No Then Rslt = False : Exit Function
            ' Matches on store, name and the grid's displayed date text, so every row of that count on
            ' that date in the current store is removed.
            If ClassesMisterChefNet.BancoDados.Util.DBUtil.QueryExecuteBD(Config.ConexaoDados, "DELETE [Inventario Pendente] WHERE [Loja] = " & crtNumero(ClasseFuncoesGerais.ConfigLoja) & " AND [Nome Inventario] = " & crtTexto(GridView5.GetRowCellDisplayText(GridView5.FocusedRowHandle, "Nome Inventario")) & " AND [Data] = " & crtData(GridView5.GetRowCellDisplayText(GridView5.FocusedRowHandle, "Data")), Config.TemWEB, True, False) = False Then Rslt = False : Exit Function

            ' Reloads the list so the deleted count disappears. If the reload fails, the form
            ' closes with the selections cleared.
            If ControlePreenche() = False Then
                Rslt = False
                FrmClose()
                Exit Function
            End If
            MsgBox("Inventario excluído com sucesso !", MsgBoxStyle.Information, Config.paf_nome)
            Rslt = True
        Catch EX As Exception
            MsgBox(EX.Message)
        End Try
        Return Rslt
    End Function


    Private Sub gcInventario_KeyDown(ByVal sender As Object, ByVal e As System.Windows.Forms.KeyEventArgs) Handles gcInventario.KeyDown
        Try
            ' Enter picks the focused row and Delete starts deletion of the focused pending count.
            If e.KeyCode = Keys.Enter Then EscolhePendente() : e.Handled = False : Exit Sub
            If e.KeyCode = Keys.Delete Then PendenteExcluir() : e.Handled = False : Exit Sub
        Catch EX As Exception
        End Try


    End Sub

    Private Sub PbMenuContinuar_Click(ByVal sender As System.Object, ByVal e As System.EventArgs)
        Try
            EscolhePendente()
        Catch EX As Exception
        End Try
    End Sub
    Private Function EscolhePendente() As Boolean
        Dim Rslt As Boolean = False
        Try
            If FrmTipo = "InventarioPendente" Then
                ' Both values are the grid's display text, so the date reaches the caller as the
                ' grid formats it.
                InventarioSelecionado = GridView5.GetRowCellDisplayText(GridView5.FocusedRowHandle, "Nome Inventario")
                DataInventarioSelecionado = GridView5.GetRowCellDisplayText(GridView5.FocusedRowHandle, "Data")
                Rslt = True
                Me.Close()
            Else
                ' In periodicity mode only this selection is set; the inventory name and date keep
                ' the Nullo set during loading.
                PeriodicidadeInventarioSelecionado = GridView5.GetRowCellDisplayText(GridView5.FocusedRowHandle, "Periodicidade Inventario")
                Rslt = True
                Me.Close()
            End If
        Catch EX As Exception
            MsgBox(EX.Message)
        End Try
        Return Rslt
    End Function
    Private Sub RepositoryItemCheckEdit1_CheckedChanged(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles RepositoryItemCheckEdit1.CheckedChanged
        Try
            ' Posting the editor and then updating the row commits the checkbox value at once,
            ' instead of when focus leaves the row.
            GridView5.PostEditor()
            GridView5.UpdateCurrentRow()
        Catch EX As Exception
        End Try
    End Sub

    ''' <summary>
    ''' A double-click picks the focused row, like Enter.
    ''' </summary>
    Private Sub gcInventario_DoubleClick(ByVal sender As Object, ByVal e As System.EventArgs) Handles gcInventario.DoubleClick
        Try
            EscolhePendente()
        Catch EX As Exception
        End Try
    End Sub

    ''' <summary>
    ''' The end button cancels the same way Escape does.
    ''' </summary>
    Private Sub btnFim_ItemClick(ByVal sender As System.Object, ByVal e As DevExpress.XtraBars.ItemClickEventArgs) Handles btnFim.ItemClick
        Try
            FrmClose()
        Catch EX As Exception
        End Try
    End Sub

    Private Sub btnMenuContinuar_ItemClick(ByVal sender As System.Object, ByVal e As DevExpress.XtraBars.ItemClickEventArgs) Handles btnMenuContinuar.ItemClick
        Try
            EscolhePendente()
        Catch EX As Exception

        End Try

    End Sub

    ''' <summary>
    ''' This button is hidden in periodicity mode, but the Delete key still calls PendenteExcluir
    ''' there.
    ''' </summary>
    Private Sub btnMenuExcluir_ItemClick(ByVal sender As System.Object, ByVal e As DevExpress.XtraBars.ItemClickEventArgs) Handles btnMenuExcluir.ItemClick
        Try
            PendenteExcluir()
        Catch EX As Exception
        End Try

    End Sub


End Class
