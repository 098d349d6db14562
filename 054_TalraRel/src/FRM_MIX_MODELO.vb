' Lets the user pick a store model in a combo and maintain its mix of groups, subgroups and
' products, shown in a grid. Loading fills the combo with a placeholder followed by the rows of
' MODELO_LOJA_SELECT. Changing the selection clears _idmix and reloads the grid through
' MIX_MODELO_LOJA_Listar. The add actions pick an item through a selection screen or a product
' dialog, insert it and reload, while delete builds its command from the focused grid row. The
' shared field _idmix decides whether inserts and deletes address the model or the mix id returned
' by the last insert, and _item carries the chosen code into the SQL.
Imports System.Data
Imports ClassesMisterChefNet
Imports ClassesMisterChefNet.Configuracoes

Public Class FRM_MIX_MODELO
    ''' <summary>
    ''' Code last chosen in SelecionaItem, or read from the grid in ExcluirItem, which InserirItem
    ''' and ExcluirItem then place into their commands.
    ''' </summary>
    Dim _item As String = String.Empty
    Dim _idmix As String = String.Empty
#Region "Declaraçao de Tipos Item"
    'está estrutura para não ter problema em ordenar a lista pois o nome não é o tipo Tipo_Item.
    Protected Structure TipoItem
        Private NomeTipo As String
        Private Id As String
        ''' <summary>
        ''' The id comes first and the display text second, so the placeholder below has an empty id
        ''' and the prompt as its text.
        ''' </summary>
        Sub New(ByVal idIt As String, ByVal tipoIt As String)
            NomeTipo = tipoIt
            Id = idIt
        End Sub
        ''' <summary>
        ''' The combo binds to this property and getId by name through DisplayMember and
        ''' ValueMember, so renaming either one breaks the binding.
        ''' </summary>
        Public ReadOnly Property getTipo() As String
            Get
                Return Me.NomeTipo
            End Get
        End Property
        Public ReadOnly Property getId() As String
            Get
                Return Me.Id
            End Get
        End Property
    End Structure
#End Region


    Private Sub FRM_MIX_MODELO_Load(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles MyBase.Load
        ' When FrmLoad reports failure the form closes; any exception raised here is swallowed.
        Try
            If Not FrmLoad() Then
                Me.Close()
            End If
        Catch ex As Exception
        End Try
    End Sub
    Private Function FrmLoad() As Boolean
        Dim carregou As Boolean = False
        Dim sSQL As String
        Dim aTipo As ArrayList
        Dim dt As DataTable
        Dim dr As DataRow

        Try
            'Modelos de lojas
            sSQL = "EXECUTE [dbo].[MODELO_LOJA_SELECT] "
            dt = ComCLS.CarregaDropGrid(Config.ConexaoDados, sSQL, "", False)

            aTipo = New ArrayList
            ' The placeholder sits at index 0, which HabilitarMenu and
            ' cbModelos_SelectedIndexChanged treat as no model, and Cancel resets the combo to it.
            ' When the query returns nothing, it is the only entry.
            aTipo.Add(New TipoItem("", "Selecione Modelo..."))
            If Not dt Is Nothing AndAlso dt.Rows.Count > 0 Then
                For Each dr In dt.Rows
                    aTipo.Add(New TipoItem(dr("ID_MODELOLOJA"), dr("MODELOLOJA")))
                Next
            End If
            With cbModelos
                .DataSource = aTipo
                .DisplayMember = "getTipo"
                .ValueMember = "getId"
            End With

            HabilitarMenu()

            carregou = True

        Catch ex As Exception
            ComCLS.cErro.GravaLogErro(ex, Me, "Mix Modelo de Loja - frmLoad", False)
        End Try
        ' This is False whenever an exception was logged, which makes the Load handler close the
        ' form.
        Return carregou
    End Function

    Private Sub HabilitarMenu()
        ' Adding is enabled only for a real model (index above 0), and deleting only while the
        ' grid shows at least one row.
        BbMenuAdd.Enabled = cbModelos.SelectedIndex > 0
        BbMenuExcluirSelecao.Enabled = Me.grdMixModelo.RowCount > 0
    End Sub
    ''' <summary>
    ''' Chama a tela de seleção de item do tipo enviado
    ''' </summary>
    Private Function SelecionaItem(ByVal tipoTela As String) As Boolean
        Dim retorno As Boolean = False
        Try

            ' On confirmation the chosen code is read from ComCLS.Retorno1. On cancel _item is
            ' cleared, and the False result keeps the callers from inserting.
            If FuncoesDados.TelaEscolheItem(tipoTela, Nothing, "", True, "", "") Then
                retorno = True
                _item = ComCLS.Retorno1
            Else
                _item = String.Empty
            End If
        Catch ex As Exception
            ComCLS.cErro.GravaLogErro(ex, Me, "Mix Modelo de Loja - SelecionaItem", False)
            ClasseFuncoesGerais.MontaMsgErro(ex.Message, True)
            ClasseFuncoesGerais.MontaInsertErro(ex.Message)
        End Try
        Return retorno
    End Function
    Private Function VerificaSelecao() As Boolean
        Dim ok As Boolean = True
        Dim msg As String = "Selecione um registro!"
        'verifica se está no grid
        If Me.grdMixModelo.FocusedRowHandle < 0 And Me.grdMixModelo.IsGroupRow(Me.grdMixModelo.FocusedRowHandle) = False Then
            ok = False
        End If
        ' On failure a warning is shown and the function ends without a Return, so it yields the
        ' Boolean default False; on success it returns True.
        If Not ok Then
            MsgBox(msg, MsgBoxStyle.Exclamation, Config.paf_nome)
        Else
            Return ok
        End If
    End Function

    Private Sub InserirItem(ByVal tipoItem As String)
        Dim sSQL As String
        Try
            sSQL = "EXECUTE [dbo].[MIX_MODELO_LOJA_Inserir]"
            sSQL += " @COD_CENTRAL = " & ClasseFuncoesGerais.ConfigLoja
            ' The first insert for a model is addressed by model code. Once an insert has returned
            ' an id, later inserts target that mix id until the combo changes.
            If _idmix.Equals(String.Empty) Then
                sSQL += ", @COD_MODELO = " & Me.cbModelos.SelectedValue
            Else
                sSQL += ", @ID_MIX = " & _idmix.ToString
            End If
            ' Any type other than these three appends no item parameter.
            Select Case tipoItem
                Case "Grupo"
                    sSQL += ", @GRUPO = " & Formata_Texto_Dados(_item.ToString)
                Case "Subgrupo"
                    sSQL += ", @SUBGRUPO = " & Formata_Texto_Dados(_item.ToString)
                Case "Produto"
                    sSQL += ", @CODPRODUTO = " & Formata_Texto_Dados(_item.ToString)

            End Select

            Dim idRetorno As Integer
            ' On failure the method exits before _idmix or the grid are touched.
            If Not ComCLS.InserirRegistroIdentity(Config.ConexaoDados, sSQL, idRetorno) Then
                MsgBox("Erro ao inserir dados no Mix!", MsgBoxStyle.Critical, Config.paf_nome)
                Exit Sub
            End If
            ' The identity returned by the insert becomes the mix id for later inserts and
            ' deletes.
            _idmix = idRetorno.ToString
            Call CarregaMix()
        Catch ex As Exception
            ComCLS.cErro.GravaLogErro(ex, Me, "Mix Modelo de Loja - InserirItem", False)
            ClasseFuncoesGerais.MontaMsgErro(ex.Message, True)
            ClasseFuncoesGerais.MontaInsertErro(ex.Message)
        End Try
    End Sub
    Private Sub ExcluirItem()
        Try
            Dim sSQL As String
            sSQL = "EXECUTE [dbo].[MIX_MODELO_LOJA_Excluir]"
            sSQL += " @COD_CENTRAL = " & ClasseFuncoesGerais.ConfigLoja
            If _idmix.Equals(String.Empty) Then
                sSQL += ", @COD_MODELO = " & Me.cbModelos.SelectedValue
            Else
                sSQL += ", @ID_MIX = " & _idmix.ToString
            End If
            Dim iRow As Integer = Me.grdMixModelo.FocusedRowHandle
            ' For a group row, level 0 is a group and any other level a subgroup, and the row's
            ' group value is the code. For a data row, the code is the display text of the "Código
            ' Produto" column.
            If Me.grdMixModelo.IsGroupRow(iRow) Then

                _item = Me.grdMixModelo.GetGroupRowValue(iRow)
                Dim index As Integer = Me.grdMixModelo.GetRowLevel(iRow) 'INDEX E 0 OU 1
                If index = 0 Then
                    sSQL += ", @GRUPO = " & Formata_Texto_Dados(_item.ToString)
                Else
                    sSQL += ", @SUBGRUPO = " & Formata_Texto_Dados(_item.ToString)
                End If
            Else
                _item = Me.grdMixModelo.GetRowCellDisplayText(iRow, "Código Produto")
                sSQL += ", @CODPRODUTO = " & Formata_Texto_Dados(_item.ToString)
            End If

            ' The grid is reloaded below even when the delete fails.
            If Not ClasseFuncoesGerais.InserirAtualizaRegistro(Config.ConexaoDados, sSQL, Config.TemWEB) Then
                MsgBox("Erro ao excluir dado(s) do Mix!", MsgBoxStyle.Critical, Config.paf_nome)
            End If

            Call CarregaMix()
        Catch ex As Exception
            ComCLS.cErro.GravaLogErro(ex, Me, "Mix Modelo de Loja - ExcluirItem", False)
            ClasseFuncoesGerais.MontaMsgErro(ex.Message, True)
            ClasseFuncoesGerais.MontaInsertErro(ex.Message)
        End Try
    End Sub
    Private Sub cbModelos_SelectedIndexChanged(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles cbModelos.SelectedIndexChanged
        Try
            ' The id is reset before reloading so that a newly chosen model never reuses the
            ' previous model's mix id.
            _idmix = String.Empty
            If Me.cbModelos.SelectedIndex > 0 Then
                Call CarregaMix()
            Else
                ' Choosing the placeholder empties the grid instead of querying with an empty
                ' model code.
                Me.GridControlModelo.DataSource = Nothing
            End If
            HabilitarMenu()
        Catch ex As Exception
            ComCLS.cErro.GravaLogErro(ex, Me, "Mix Modelo de Loja - cbModelos_SelectedIndexChanged", False)
            ClasseFuncoesGerais.MontaMsgErro(ex.Message, True)
            ClasseFuncoesGerais.MontaInsertErro(ex.Message)
        End Try
    End Sub

    Private Sub CarregaMix()
        Try
            Dim sSQL As String
            sSQL = "EXECUTE [dbo].[MIX_MODELO_LOJA_Listar]"
            sSQL += " @COD_CENTRAL = " & ClasseFuncoesGerais.ConfigLoja
            ' The list is always filtered by the selected model, never by _idmix.
            sSQL += ", @COD_MODELO = " & Me.cbModelos.SelectedValue 'Modelo
            ' When loading fails the method returns before HabilitarMenu, so the menu keeps its
            ' previous state.
            If Not FuncoesDados.GridLoadModulo(Config.ConexaoDados, Me.GridControlModelo, sSQL, Config.TemWEB) Then
                MsgBox("Erro ao carregar o mix!", MsgBoxStyle.Critical, Config.paf_nome)
                Exit Sub
            End If
            HabilitarMenu()
        Catch ex As Exception
            ComCLS.cErro.GravaLogErro(ex, Me, "Mix Modelo de Loja - CarregaMix", False)
            ClasseFuncoesGerais.MontaMsgErro(ex.Message, True)
            ClasseFuncoesGerais.MontaInsertErro(ex.Message)
        End Try
    End Sub
    Private Sub BbMenuExcluirSelecao_ItemClick(ByVal sender As System.Object, ByVal e As DevExpress.XtraBars.ItemClickEventArgs) Handles BbMenuExcluirSelecao.ItemClick
        Try
            ' Deletion continues only when VerificaSelecao returns True; it has already warned the
            ' user otherwise.
            If VerificaSelecao() Then
                Dim iRow As Integer = Me.grdMixModelo.FocusedRowHandle
                Dim msg As String
                msg = String.Empty
                If Me.grdMixModelo.IsGroupRow(iRow) Then
                    Dim index As Integer = Me.grdMixModelo.GetRowLevel(iRow) 'INDEX E 0 OU 1
                    If index = 0 Then
                        msg = "Confirma exclusão do grupo selecionado?"
                    Else
                        msg = "Confirma exclusão do subgrupo selecionado?"
                    End If

                Else
                    'produto
                    msg = "Confirma exclusão do produto selecionado?"
                End If

                ' Any answer other than No starts the delete.
                If MsgBox(msg, MsgBoxStyle.YesNo, Config.paf_nome) <> MsgBoxResult.No Then
                    Call ExcluirItem()
                End If
            End If
        Catch ex As Exception
            ComCLS.cErro.GravaLogErro(ex, Me, "Mix Modelo de Loja - BbMenuExcluirSelecao_ItemClick", False)
            ClasseFuncoesGerais.MontaMsgErro(ex.Message, True)
            ClasseFuncoesGerais.MontaInsertErro(ex.Message)
        End Try
    End Sub

    Private Sub BbMenuFim_ItemClick(ByVal sender As System.Object, ByVal e As DevExpress.XtraBars.ItemClickEventArgs) Handles BbMenuFim.ItemClick
        If MsgBox("Deseja realmente sair?", MsgBoxStyle.YesNo, Config.paf_nome) <> MsgBoxResult.No Then
            Me.Close()
        End If
    End Sub

    Private Sub BbMenuCancelar_ItemClick(ByVal sender As System.Object, ByVal e As DevExpress.XtraBars.ItemClickEventArgs) Handles BbMenuCancelar.ItemClick
        Me.GridControlModelo.DataSource = Nothing
        ' When the index actually changes, this raises SelectedIndexChanged, which clears _idmix;
        ' when the combo is already at 0, no event is raised.
        Me.cbModelos.SelectedIndex = 0
        Me.cbModelos.Focus()
        HabilitarMenu()
    End Sub

    Private Sub BbMenuAddGrupo_ItemClick(ByVal sender As System.Object, ByVal e As DevExpress.XtraBars.ItemClickEventArgs) Handles BbMenuAddGrupo.ItemClick

        Try
            ' Exceptions are swallowed here, since SelecionaItem and InserirItem log their own
            ' errors.
            If SelecionaItem("Grupo") Then
                'faz o insert
                Call InserirItem("Grupo")
            End If
        Catch ex As Exception
        End Try
    End Sub

    Private Sub BbMenuAddSubgrupo_ItemClick(ByVal sender As System.Object, ByVal e As DevExpress.XtraBars.ItemClickEventArgs) Handles BbMenuAddSubgrupo.ItemClick
        Try
            ' This follows the same flow as the group action, with "Subgrupo" selecting the
            ' @SUBGRUPO parameter in InserirItem.
            If SelecionaItem("Subgrupo") Then
                'faz o insert
                Call InserirItem("Subgrupo")
            End If
        Catch ex As Exception
        End Try
    End Sub

    Private Sub BbMenuAddProduto_ItemClick(ByVal sender As System.Object, ByVal e As DevExpress.XtraBars.ItemClickEventArgs) Handles BbMenuAddProduto.ItemClick
        Try
            ' The product dialog does its own insert. It receives the model code or the mix id
            ' under the same rule as InserirItem, and a MixRetornado above 0 means it saved
            ' something.
            Dim frm As New FRM_Produto_Inserir_Mix
            If _idmix.Equals(String.Empty) Then
                frm.Modelo = Me.cbModelos.SelectedValue
            Else
                frm.Mix = _idmix.ToString
            End If

            frm.ShowDialog()

            If frm.MixRetornado > 0 Then
                _idmix = frm.MixRetornado.ToString
                CarregaMix()
            End If
            ' A form shown with ShowDialog is not disposed when it closes, so it is released here
            ' after its result has been read.
            frm.Dispose()

        Catch ex As Exception
            ComCLS.cErro.GravaLogErro(ex, Me, "Mix Modelo de Loja - BbMenuAddProduto_ItemClick", False)
        End Try
    End Sub

End Class
