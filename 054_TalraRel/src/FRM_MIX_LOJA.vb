' Windows form for maintaining the product mix of a single store: which groups, subgroups and
' products it carries. A store code, typed or picked from a lookup, is loaded through CarregaLoja,
' which fills the header fields, stores the store's mix and model ids in the form fields, locks
' the code box and fills the grid through CarregaMix. Each add, delete, replicate and reset action
' builds an EXECUTE string for a stored procedure, runs it and reloads the grid. The enabled state
' of txtLoja marks whether a store is loaded, and HabilitarMenu turns that into which menu buttons
' are available.
Imports DevExpress
Imports System.Data
Imports System.Data.SqlClient
Imports System.Drawing
Imports ClassesMisterChefNet
Imports ClassesMisterChefNet.ClasseFuncoesGerais

Public Class FRM_MIX_LOJA
    ''' <summary>
    ''' Code of the group, subgroup or product last picked in SelecionaItem or read from the grid in
    ''' ExcluirItem; InserirItem and ExcluirItem send it as the item parameter.
    ''' </summary>
    Dim _item As String = String.Empty
    ''' <summary>
    ''' Mix id of the loaded store as text; empty means the store has no mix yet, so insert and
    ''' delete address the store by COD_LOJA instead of ID_MIX.
    ''' </summary>
    Dim _idmix As String = String.Empty
    Dim _idmodelo As String = String.Empty

    Private Sub FRM_MIX_LOJA_Load(ByVal sender As Object, ByVal e As System.EventArgs) Handles MyBase.Load
        'verificar se conseguiu carregar form
        If Not Me.FrmLoad Then
            Me.Close()
            Return
        End If
    End Sub

    ''' <summary>
    ''' Always returns True, so the Load handler never closes the form through this path.
    ''' </summary>
    Private Function FrmLoad() As Boolean
        'limpa a tela
        Me.LimparTela()
        Me.HabilitarMenu()
        Return True
    End Function

    ''' <summary>
    ''' A disabled txtLoja means a store is loaded. Add and replicate are offered only then, lookup
    ''' only while no store is loaded, and delete and reset only when the grid has rows.
    ''' </summary>
    Private Sub HabilitarMenu()
        BbMenuAdd.Enabled = txtLoja.Enabled.Equals(False)
        BbMenuConsultar.Enabled = txtLoja.Enabled.Equals(True)
        BbMenuExcluirSelecao.Enabled = grdMixLoja.RowCount > 0
        BbMenuReplicarMix.Enabled = txtLoja.Enabled.Equals(False)
        BbMenuLimparMix.Enabled = grdMixLoja.RowCount > 0
    End Sub

    ''' <summary>
    ''' Returns the form to the "no store" state. Re-enabling txtLoja and calling HabilitarMenu
    ''' afterwards brings back the lookup button and hides add and replicate. The mix and model id
    ''' fields are not reset here; CarregaLoja overwrites them on the next load.
    ''' </summary>
    Private Sub LimparTela()
        txtArea.Text = String.Empty
        txtLoja.Text = String.Empty
        txtModelo.Text = String.Empty
        txtNmLoja.Text = String.Empty
        GridControlLoja.DataSource = Nothing
        txtLoja.Enabled = True
        txtLoja.Focus()
        Me.HabilitarMenu()
    End Sub

    ''' <summary>
    ''' Opens the store lookup dialog modally and returns the chosen code. It returns 0 when nothing
    ''' was chosen or an error was logged, and callers act only on values above 0.
    ''' </summary>
    Private Function ConsultaLoja() As Integer
        Dim Retorno As Integer = 0
        Try
            Dim TelaConsultaLoja As New FRM_Consulta_Loja
            TelaConsultaLoja.ShowDialog()
            If TelaConsultaLoja.LojaSelecionada > 0 Then Retorno = TelaConsultaLoja.LojaSelecionada
        Catch ex As Exception
            FuncoesDados.ComCLS.cErro.GravaLogErro(ex, Me, "Mix de Loja - ConsultaLoja", False)
            MontaMsgErro(ex.Message, True)
            MontaInsertErro(ex.Message)
        End Try
        Return Retorno
    End Function

    ''' <summary>
    ''' Loads one store by code and returns True only when the store exists and has a model. On
    ''' either failure it shows a message, keeps txtLoja enabled and focused, and returns False
    ''' without touching the grid.
    ''' </summary>
    Private Function CarregaLoja(ByVal codloja As Integer) As Boolean
        Dim Retorno As Boolean = False
        Try
            Dim strsql As String = "EXECUTE [dbo].[LOJAS_Listar] "
            strsql = strsql & "@COD_LOJA = " & codloja.ToString

            Dim dt As DataTable = FuncoesDados.ComCLS.CarregaDropGrid(Configuracoes.Config.ConexaoDados, strsql, "", False)
            If Not dt Is Nothing AndAlso dt.Rows.Count > 0 Then
                Dim dr As DataRow = dt.Rows(0)
                ' A null MODELO rejects the store. CODIGO, NOME and ID_MODELOLOJA are read only
                ' inside this branch.
                If Not IsDBNull(dr("MODELO")) Then
                    txtLoja.Text = dr("CODIGO")
                    txtNmLoja.Text = dr("NOME")
                    txtModelo.Text = dr("MODELO")
                    _idmodelo = CStr(dr("ID_MODELOLOJA"))
                    ' A null AREA leaves whatever txtArea already held.
                    If Not IsDBNull(dr("AREA")) Then
                        txtArea.Text = CStr(dr("AREA"))
                    End If
                    ' A null ID_MIX clears the mix id so the next insert or delete is keyed by
                    ' store code.
                    If Not IsDBNull(dr("ID_MIX")) Then
                        _idmix = CStr(dr("ID_MIX"))
                    Else
                        _idmix = String.Empty
                    End If
                Else
                    MsgBox("Não existe modelo associado à loja informada. Necessário fazer o vínculo!", MsgBoxStyle.Exclamation, Configuracoes.Config.paf_nome)
                    txtLoja.Focus()
                    Exit Function
                End If
                ' Locking the code box here is what HabilitarMenu reads as "store loaded".
                txtLoja.Enabled = False
            Else
                MsgBox("Código não encontrado ou inexistente!", MsgBoxStyle.Exclamation, Configuracoes.Config.paf_nome)
                txtLoja.Focus()
                Exit Function
            End If
            Me.CarregaMix()
            Me.HabilitarMenu()
            Retorno = True
        Catch ex As Exception
            FuncoesDados.ComCLS.cErro.GravaLogErro(ex, Me, "Mix de Loja - CarregaLoja", False)
            MontaMsgErro(ex.Message, True)
            MontaInsertErro(ex.Message)
        End Try
        Return Retorno
    End Function

    ''' <summary>
    ''' Opens the shared item picker for the given type ("Grupo" or "Subgrupo" here) and keeps the
    ''' picked code from ComCLS.Retorno1 in _item. A cancelled picker clears _item and returns
    ''' False.
    ''' </summary>
    Private Function SelecionaItem(ByVal tipoTela As String) As Boolean
        Dim Retorno As Boolean = False
        Try
            If FuncoesDados.TelaEscolheItem(tipoTela, Nothing, "", True, "", "") Then
                Retorno = True
                _item = FuncoesDados.ComCLS.Retorno1
            Else
                _item = String.Empty
            End If
        Catch ex As Exception
            FuncoesDados.ComCLS.cErro.GravaLogErro(ex, Me, "Mix de Loja - SelecionaItem", False)
            MontaMsgErro(ex.Message, True)
            MontaInsertErro(ex.Message)
        End Try
        Return Retorno
    End Function

    Private Sub InserirItem(ByVal tipoItem As String)
        Dim result As Integer
        Try
            Dim strsql As String = "EXECUTE [dbo].[MIX_MODELO_LOJA_Inserir]"
            strsql = strsql & " @COD_CENTRAL = " & ConfigLoja
            If _idmix.Equals(String.Empty) Then
                strsql = strsql & ", @COD_LOJA = " & Convert.ToInt32(txtLoja.Text).ToString
            Else
                strsql = strsql & ", @ID_MIX = " & _idmix.ToString
            End If
            ' A tipoItem outside these three cases adds no item parameter to the call.
            Select Case tipoItem
                Case "Grupo"
                    strsql = strsql & ", @GRUPO = " & FuncoesDados.Formata_Texto_Dados(_item.ToString)
                Case "Subgrupo"
                    strsql = strsql & ", @SUBGRUPO = " & FuncoesDados.Formata_Texto_Dados(_item.ToString)
                Case "Produto"
                    strsql = strsql & ", @CODPRODUTO = " & FuncoesDados.Formata_Texto_Dados(_item.ToString)
            End Select

            If Not FuncoesDados.ComCLS.InserirRegistroIdentity(Configuracoes.Config.ConexaoDados, strsql, result) Then
                MsgBox("Erro ao inserir dados no Mix!", MsgBoxStyle.Critical, Configuracoes.Config.paf_nome)
            Else
                ' Only a successful insert replaces the mix id, then the grid and the menu state
                ' are refreshed.
                _idmix = result.ToString
                Me.CarregaMix()
                Me.HabilitarMenu()
            End If
        Catch ex As Exception
            FuncoesDados.ComCLS.cErro.GravaLogErro(ex, Me, "Mix de Loja - InserirItem", False)
            MontaMsgErro(ex.Message, True)
            MontaInsertErro(ex.Message)
        End Try
    End Sub

    ''' <summary>
    ''' Deletes what is focused in the grid. A group row at level 0 is sent as a group, a group row
    ''' at any deeper level as a subgroup, and a data row as the product read from the "Código
    ''' Produto" column.
    ''' </summary>
    Private Sub ExcluirItem()
        Try
            Dim strsql As String = "EXECUTE [dbo].[MIX_MODELO_LOJA_Excluir]"
            strsql = strsql & " @COD_CENTRAL = " & ConfigLoja
            If _idmix.Equals(String.Empty) Then
                strsql = strsql & ", @COD_LOJA = " & Convert.ToInt32(txtLoja.Text).ToString
            Else
                strsql = strsql & ", @ID_MIX = " & _idmix.ToString
            End If
            Dim linha As Integer = grdMixLoja.FocusedRowHandle
            If grdMixLoja.IsGroupRow(linha) Then
                ' For a group row, the grouped value itself, not a cell, is the code that gets
                ' deleted.
                _item = CStr(grdMixLoja.GetGroupRowValue(linha))
                Dim nivel As Integer = grdMixLoja.GetRowLevel(linha)
                If nivel = 0 Then
                    strsql = strsql & ", @GRUPO = " & FuncoesDados.Formata_Texto_Dados(_item.ToString)
                Else
                    strsql = strsql & ", @SUBGRUPO = " & FuncoesDados.Formata_Texto_Dados(_item.ToString)
                End If
            Else
                _item = grdMixLoja.GetRowCellDisplayText(linha, "Código Produto")
                strsql = strsql & ", @CODPRODUTO = " & FuncoesDados.Formata_Texto_Dados(_item.ToString)
            End If

            If Not InserirAtualizaRegistro(Configuracoes.Config.ConexaoDados, strsql, Configuracoes.Config.TemWEB) Then
                MsgBox("Erro ao excluir dado(s) do Mix!", MsgBoxStyle.Critical, Configuracoes.Config.paf_nome)
            End If
            ' The grid is reloaded whether or not the delete succeeded, so it always shows the
            ' stored state.
            Me.CarregaMix()
            Me.HabilitarMenu()
        Catch ex As Exception
            FuncoesDados.ComCLS.cErro.GravaLogErro(ex, Me, "Mix de Loja - ExcluirItem", False)
            MontaMsgErro(ex.Message, True)
            MontaInsertErro(ex.Message)
        End Try
    End Sub

    ''' <summary>
    ''' Fills GridControlLoja with the mix of the store typed in txtLoja. It always filters by store
    ''' code and never by _idmix, so txtLoja must hold a number, and that is only the case after
    ''' CarregaLoja has run.
    ''' </summary>
    Private Sub CarregaMix()
        Try
            Dim strsql As String = "EXECUTE [dbo].[MIX_MODELO_LOJA_Listar]"
            strsql = strsql & " @COD_CENTRAL = " & ConfigLoja
            strsql = strsql & ", @COD_LOJA = " & Convert.ToInt32(txtLoja.Text).ToString

            If Not FuncoesDados.GridLoadModulo(Configuracoes.Config.ConexaoDados, GridControlLoja, strsql, Configuracoes.Config.TemWEB) Then
                MsgBox("Erro ao carregar o mix!", MsgBoxStyle.Critical, Configuracoes.Config.paf_nome)
                Exit Sub
            End If
        Catch ex As Exception
            FuncoesDados.ComCLS.cErro.GravaLogErro(ex, Me, "Mix de Loja - CarregaMix", False)
            MontaMsgErro(ex.Message, True)
            MontaInsertErro(ex.Message)
        End Try
    End Sub

#Region "Funções de Menu"

    Private Sub txtLoja_KeyDown(ByVal sender As Object, ByVal e As System.Windows.Forms.KeyEventArgs) Handles txtLoja.KeyDown
        'tecla enter
        If e.KeyValue = Keys.Enter Then
            e.Handled = False
            ' An empty box is ignored. Any other text must parse as an integer before
            ' CarregaLoja is called.
            If txtLoja.Text <> "" Then
                Dim codLoja As Integer
                If Integer.TryParse(txtLoja.Text, codLoja) Then
                    Me.CarregaLoja(codLoja)
                Else
                    MsgBox("Código não encontrado ou inexistente!", MsgBoxStyle.Exclamation, Configuracoes.Config.paf_nome)
                    txtLoja.Focus()
                End If
            End If
        End If
    End Sub

    Private Sub BbMenuConsultar_ItemClick(ByVal sender As System.Object, ByVal e As DevExpress.XtraBars.ItemClickEventArgs) Handles BbMenuConsultar.ItemClick
        Dim codLoja As Integer = Me.ConsultaLoja
        If codLoja > 0 Then Me.CarregaLoja(codLoja)
    End Sub

    ''' <summary>
    ''' SelecionaItem and InserirItem log their own errors; anything else that escapes is ignored
    ''' here.
    ''' </summary>
    Private Sub BbMenuAddGrupo_ItemClick(ByVal sender As System.Object, ByVal e As DevExpress.XtraBars.ItemClickEventArgs) Handles BbMenuAddGrupo.ItemClick
        Try
            If Me.SelecionaItem("Grupo") Then Me.InserirItem("Grupo")
        Catch ex As Exception
        End Try
    End Sub

    Private Sub BbMenuAddSubgrupo_ItemClick(ByVal sender As System.Object, ByVal e As DevExpress.XtraBars.ItemClickEventArgs) Handles BbMenuAddSubgrupo.ItemClick
        Try
            If Me.SelecionaItem("Subgrupo") Then Me.InserirItem("Subgrupo")
        Catch ex As Exception
        End Try
    End Sub

    ''' <summary>
    ''' Picks a second store with the lookup and, once confirmed, runs the procedure that adjusts
    ''' the loaded store's mix to match the picked one. The wait label is shown only for the
    ''' duration of the call, and the grid is reloaded even on failure.
    ''' </summary>
    Private Sub BbMenuReplicarMix_ItemClick(ByVal sender As System.Object, ByVal e As DevExpress.XtraBars.ItemClickEventArgs) Handles BbMenuReplicarMix.ItemClick
        Dim codLoja As Integer = Me.ConsultaLoja
        If codLoja > 0 Then
            If MsgBox("O Mix da loja atual será ajustada para manter-se em igualdade com a loja selecionada. Confirma processo?", MsgBoxStyle.YesNo, Configuracoes.Config.paf_nome) = MsgBoxResult.Yes Then
                lblAguarde.Visible = True
                FuncoesDados.FrmEvento()
                Dim strsql As String = "EXECUTE [dbo].[MIX_MODELO_LOJA_Replicar]"
                strsql = strsql & " @COD_CENTRAL = " & ConfigLoja
                strsql = strsql & ", @COD_LOJA = " & Convert.ToInt32(txtLoja.Text).ToString
                strsql = strsql & ", @COD_LOJA_REPLICADA = " & codLoja.ToString
                If Not InserirAtualizaRegistro(Configuracoes.Config.ConexaoDados, strsql, Configuracoes.Config.TemWEB) Then
                    MsgBox("Falha no processo de replicação!", MsgBoxStyle.Critical, Configuracoes.Config.paf_nome)
                End If
                lblAguarde.Visible = False
                Me.CarregaMix()
            End If
        End If
    End Sub

    ''' <summary>
    ''' Returns True when a row is focused. Group rows have negative handles in the grid, so the
    ''' second test keeps a focused group row valid. When the test fails, the message is shown and
    ''' the function ends without an explicit Return, yielding the default False.
    ''' </summary>
    Private Function VerificaSelecao() As Boolean
        Dim Retorno As Boolean = True
        Dim mensagem As String = "Selecione um registro!"
        If grdMixLoja.FocusedRowHandle < 0 And grdMixLoja.IsGroupRow(grdMixLoja.FocusedRowHandle) = False Then
            Retorno = False
        End If
        If Retorno = False Then
            MsgBox(mensagem, MsgBoxStyle.Exclamation, Configuracoes.Config.paf_nome)
        Else
            Return Retorno
        End If
    End Function

    ''' <summary>
    ''' The confirmation text follows the same row-kind rules that ExcluirItem uses to pick the
    ''' parameter: group at level 0, subgroup deeper, product for a data row.
    ''' </summary>
    Private Sub BbMenuExcluirSelecao_ItemClick(ByVal sender As System.Object, ByVal e As DevExpress.XtraBars.ItemClickEventArgs) Handles BbMenuExcluirSelecao.ItemClick
        Try
            If Me.VerificaSelecao() Then
                Dim linha As Integer = grdMixLoja.FocusedRowHandle
                Dim msg As String = String.Empty
                If grdMixLoja.IsGroupRow(linha) Then
                    Dim nivel As Integer = grdMixLoja.GetRowLevel(linha)
                    If nivel = 0 Then
                        msg = "Confirma exclusão do grupo selecionado?"
                    Else
                        msg = "Confirma exclusão do subgrupo selecionado?"
                    End If
                Else
                    msg = "Confirma exclusão do produto selecionado?"
                End If
                ' Any answer other than No proceeds; with a Yes/No box that means Yes.
                If MsgBox(msg, MsgBoxStyle.YesNo, Configuracoes.Config.paf_nome) <> MsgBoxResult.No Then
                    Me.ExcluirItem()
                End If
            End If
        Catch ex As Exception
            FuncoesDados.ComCLS.cErro.GravaLogErro(ex, Me, "Mix de Loja - ItemClick", False)
            MontaMsgErro(ex.Message, True)
            MontaInsertErro(ex.Message)
        End Try
    End Sub

    ''' <summary>
    ''' Cancel unloads the store so another code can be entered.
    ''' </summary>
    Private Sub BbMenuCancelar_ItemClick(ByVal sender As System.Object, ByVal e As DevExpress.XtraBars.ItemClickEventArgs) Handles BbMenuCancelar.ItemClick
        Me.LimparTela()
    End Sub

    Private Sub BbMenuFim_ItemClick(ByVal sender As System.Object, ByVal e As DevExpress.XtraBars.ItemClickEventArgs) Handles BbMenuFim.ItemClick
        If MsgBox("Deseja realmente sair?", MsgBoxStyle.YesNo, Configuracoes.Config.paf_nome) = MsgBoxResult.No Then
            Exit Sub
        End If
        Me.Close()
    End Sub

    ''' <summary>
    ''' The product dialog receives either the store code, when there is no mix yet, or the existing
    ''' mix id. A MixRetornado above 0 is taken as the store's mix id and the grid is reloaded.
    ''' </summary>
    Private Sub BbMenuAddProduto_ItemClick(ByVal sender As System.Object, ByVal e As DevExpress.XtraBars.ItemClickEventArgs) Handles BbMenuAddProduto.ItemClick
        Try
            Dim telaProduto As New FRM_Produto_Inserir_Mix
            If _idmix.Equals(String.Empty) Then
                telaProduto.Loja = Convert.ToInt32(txtLoja.Text)
            Else
                telaProduto.Mix = CInt(_idmix.ToString)
            End If
            telaProduto.ShowDialog()
            If telaProduto.MixRetornado > 0 Then
                _idmix = telaProduto.MixRetornado.ToString
                Me.CarregaMix()
            End If
        Catch ex As Exception
            FuncoesDados.ComCLS.cErro.GravaLogErro(ex, Me, "Mix de Loja - ItemClick", False)
        End Try
    End Sub

    ''' <summary>
    ''' Resets the store's mix to its model's mix, using the model id stored by CarregaLoja. The
    ''' wait label is shown around the call, and the grid is reloaded even when the procedure fails.
    ''' </summary>
    Private Sub BbMenuLimparMix_ItemClick(ByVal sender As System.Object, ByVal e As DevExpress.XtraBars.ItemClickEventArgs) Handles BbMenuLimparMix.ItemClick
        If MsgBox("O Mix da loja será ajustado para adequar-se ao Mix de seu modelo associado. Confirma processo?", MsgBoxStyle.YesNo, Configuracoes.Config.paf_nome) = MsgBoxResult.Yes Then
            lblAguarde.Visible = True
            FuncoesDados.FrmEvento()
            Dim strsql As String = "EXECUTE [dbo].[MIX_MODELO_LOJA_Limpar]"
            strsql = strsql & " @COD_CENTRAL = " & ConfigLoja
            strsql = strsql & ", @COD_LOJA = " & Convert.ToInt32(txtLoja.Text).ToString
            strsql = strsql & ", @COD_MODELO = " & _idmodelo.ToString
            If Not InserirAtualizaRegistro(Configuracoes.Config.ConexaoDados, strsql, Configuracoes.Config.TemWEB) Then
                MsgBox("Falha no processo de ajuste de Mix!", MsgBoxStyle.Critical, Configuracoes.Config.paf_nome)
            End If
            lblAguarde.Visible = False
            Me.CarregaMix()
        End If
    End Sub

#End Region

End Class
