' Lists product tax records for the tax chosen in cboTributo and the subgroup in txtSubgrupo, lets
' the user mark rows, and ends their validity at the date typed in txtFimVigencia. A change to
' either filter calls carregaDados, which runs a selection command and binds the first returned
' table to gcDados with an added boolean "selecionado" column. The menu handlers read and write
' that column directly on the bound DataTable. finalizarVigencia validates the date and the marks,
' sends one update command per marked row keyed by its Guid, then reloads the grid, which clears
' all marks.
Imports ClassesDraveDex
Imports ClassesDraveDex.Configuracoes

Imports DevExpress.Utils
Imports DevExpress.XtraEditors.Repository
Imports DevExpress.XtraBars
Imports ClassesDraveDex.BancoDados.Util

Imports DevExpress.XtraEditors.Controls
Imports DevExpress.XtraGrid.Views.Base
Imports DevExpress.XtraGrid.Views.Grid

Imports RenbeTia.Models
Imports Util

Imports System.Reflection


Public Class FRM_Finalizar_Vigencia_PIS_COFINS_IPI

    Private FrmOpen As Boolean = True
    Private FrmBloked As Boolean = False
    Private FrmQuantidade As String
    Private listaComposicaoNaoEncontrada As List(Of Composicao) = New List(Of Composicao)
    Private produtoComposicao As Composicao = New Composicao

    Sub New()

        ' This call is required by the Windows Form Designer.
        InitializeComponent()

    End Sub

    ''' <summary>
    ''' The skin assembly is registered before FrmLoad runs; a False result from FrmLoad closes the
    ''' form straight away.
    ''' </summary>
    Private Sub FRM_Composicoes_Load(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles MyBase.Load
        Try
            DevExpress.Skins.SkinManager.Default.RegisterAssembly(GetType(DevExpress.UserSkins.TaldaviaSelleRioSkindefault).Assembly)
            If FrmLoad() = False Then
                Me.Close()
            End If
        Catch ex As Exception
        End Try
    End Sub
 

    Private Sub btnFim_ItemClick(ByVal sender As System.Object, ByVal e As DevExpress.XtraBars.ItemClickEventArgs) Handles btnFim.ItemClick
        Me.Close()
    End Sub

    ''' <summary>
    ''' The result starts as False and becomes True only if the Try block finishes; on an exception
    ''' the message is shown and False is returned, so the Load handler closes the form.
    ''' </summary>
    Private Function FrmLoad() As Boolean
        FrmLoad = False

        Try


            FrmLoad = True

        Catch ex As Exception
            MsgBox(ex.Message)
            Exit Function
        End Try

    End Function

    ''' <summary>
    ''' Every change of tax reloads the grid, so marks set before the change are lost.
    ''' </summary>
    Private Sub cboTributo_SelectedIndexChanged(sender As Object, e As EventArgs) Handles cboTributo.SelectedIndexChanged
        carregaDados()
    End Sub

    Private Sub btnMenuOperacoesFinalizarVigencia_ItemClick(sender As Object, e As ItemClickEventArgs) Handles btnMenuOperacoesFinalizarVigencia.ItemClick
        finalizarVigencia()
    End Sub

    ''' <summary>
    ''' Only rows whose TipoCalculo equals "PERCENTUAL" are marked; other rows keep their current
    ''' mark, so this adds to an existing selection rather than replacing it.
    ''' </summary>
    Private Sub btnMenuOperacoesSelecionarPercentual_ItemClick(sender As Object, e As ItemClickEventArgs) Handles btnMenuOperacoesSelecionarPercentual.ItemClick
        If gcDados.DataSource IsNot Nothing Then
            Dim dtSource As DataTable = gcDados.DataSource
            For Each dr As DataRow In dtSource.Rows
                If dr("TipoCalculo") = "PERCENTUAL" Then
                    dr("selecionado") = True
                End If
            Next
        End If
    End Sub

    Private Sub btnMenuOperacoesSelecionarValor_ItemClick(sender As Object, e As ItemClickEventArgs) Handles btnMenuOperacoesSelecionarValor.ItemClick
        If gcDados.DataSource IsNot Nothing Then
            Dim dtSource As DataTable = gcDados.DataSource
            For Each dr As DataRow In dtSource.Rows
                If dr("TipoCalculo") = "VALOR" Then
                    dr("selecionado") = True
                End If
            Next
        End If
    End Sub

    Private Sub btnMenuOperacoesLimparSelecao_ItemClick(sender As Object, e As ItemClickEventArgs) Handles btnMenuOperacoesLimparSelecao.ItemClick
        If gcDados.DataSource IsNot Nothing Then
            Dim dtSource As DataTable = gcDados.DataSource
            For Each dr As DataRow In dtSource.Rows
                dr("selecionado") = False
            Next
        End If
    End Sub

    ''' <summary>
    ''' Convert.ToBoolean reads the Object cell value; rows start at the column default False, so
    ''' flipping works from the first load.
    ''' </summary>
    Private Sub btnMenuOperacoesInverterSelecao_ItemClick(sender As Object, e As ItemClickEventArgs) Handles btnMenuOperacoesInverterSelecao.ItemClick
        If gcDados.DataSource IsNot Nothing Then
            Dim dtSource As DataTable = gcDados.DataSource
            For Each dr As DataRow In dtSource.Rows
                dr("selecionado") = Not Convert.ToBoolean(dr("selecionado"))
            Next
        End If
    End Sub

    Private Sub carregaDados()
        Try
            ' The command text is the procedure name followed by three comma-separated arguments:
            ' tax text, trimmed subgroup text and the store configuration, each formatted by its
            ' banco helper.
            Dim strSQL As String = ""
            strSQL = "Produto_Finaliza_Vigencia_PIS_COFINS_IPI_Seleciona "
            strSQL &= Texto.banco(cboTributo.Text, 0, False)
            strSQL &= "," & Texto.banco(txtSubgrupo.Text.Trim, 0, False)
            strSQL &= "," & [Numero].banco(ClasseFuncoesGerais.ConfigLoja, False)

            Dim dtsLista As DataSet = ComCLS.RetornaDataSet(ConexaoFuncoesDados, strSQL, Config.TemWEB, True)

            'adicona campo "selecionado" no datasource
            Dim col As New DataColumn("selecionado", GetType(System.Boolean))
            col.DefaultValue = False
            dtsLista.Tables(0).Columns.Add(col)

            gcDados.DataSource = dtsLista.Tables(0)
        Catch ex As Exception
            ComCLS.cErro.GravaLogErro(ex, Nothing, "", True)
        End Try
    End Sub

    Private Sub finalizarVigencia()
        Try
            ' The active editor and current row are committed first so that a checkbox just
            ' clicked in the grid counts in the checks below.
            GridView1.PostEditor()
            GridView1.UpdateCurrentRow()
            Dim strSQL As String
            ' Empty or unparsable date text is rejected before it is formatted into any filter or
            ' command.
            If String.IsNullOrWhiteSpace(txtFimVigencia.Text) OrElse IsDate(txtFimVigencia.Text) = False Then
                MsgBox("Data de Fim de Vigência inválida!", MsgBoxStyle.Exclamation + MsgBoxStyle.OkOnly, Config.paf_nome)
                LimpaeFoco(Me.txtFimVigencia, False)
                Exit Sub
            End If
            If gcDados.DataSource Is Nothing Then
                MsgBox("Selecione no mínimo 1 registro para finalizar a vigência", MsgBoxStyle.Exclamation + MsgBoxStyle.OkOnly, Config.paf_nome)
                Exit Sub
            End If
            Dim dtSource As DataTable = gcDados.DataSource
            If dtSource.Select("selecionado = 'true'").Length = 0 Then
                MsgBox("Selecione no mínimo 1 registro para finalizar a vigência", MsgBoxStyle.Exclamation + MsgBoxStyle.OkOnly, Config.paf_nome)
                Exit Sub
            ElseIf dtSource.Select("selecionado = 'true' AND VigenciaDataInicio > " & Util.Data.banco(txtFimVigencia.Text, False)).Length > 0 Then
                MsgBox("Data de Fim de Vigência deve ser maior do que a data Início de Vigência!", MsgBoxStyle.Exclamation + MsgBoxStyle.OkOnly, Config.paf_nome)
                LimpaeFoco(Me.txtFimVigencia, False)
                Exit Sub
            End If
            ' Updates are sent one row at a time; an exception partway through leaves earlier rows
            ' updated and skips the reload.
            For Each dr As DataRow In dtSource.Rows
                If Convert.ToBoolean(dr("selecionado")) Then
                    strSQL = ""
                    strSQL = "Produto_Finaliza_Vigencia_PIS_COFINS_IPI_Update "
                    strSQL &= Texto.banco(cboTributo.Text, 0, False)
                    strSQL &= "," & Numero.banco(ClasseFuncoesGerais.ConfigLoja, False)
                    strSQL &= "," & Texto.banco(dr("Guid").ToString(), 0, False)
                    strSQL &= "," & Util.Data.banco(txtFimVigencia.Text, False)
                    DBUtil.QueryExecuteBD(ConexaoFuncoesDados, strSQL, False, True, False)
                End If
            Next
            ' Reloading shows the new state and clears every mark.
            carregaDados()
        Catch ex As Exception
            ComCLS.cErro.GravaLogErro(ex, Nothing, "", True)
        End Try
    End Sub

    Private Sub txtSubgrupo_KeyDown(ByVal sender As Object, ByVal e As System.Windows.Forms.KeyEventArgs) Handles txtSubgrupo.KeyDown
        Try
            ' Enter on an empty field or F2 opens the subgroup picker, which fills txtSubgrupo.
            If e.KeyCode = Keys.Enter And txtSubgrupo.Text = "" Then
                TelaEscolheItem("Subgrupo", txtSubgrupo, "", True, "", "")
                e.Handled = False
                Exit Sub
            End If
            If e.KeyCode = Keys.F2 Then
                TelaEscolheItem("Subgrupo", txtSubgrupo, "", True, "", "")
                e.Handled = False
                Exit Sub
            End If
            ' Backspace clears the whole field instead of one character, and the resulting text
            ' change reloads the grid with no subgroup filter.
            If e.KeyCode = Keys.Back Then
                txtSubgrupo.Text = ""
                e.Handled = False
                Exit Sub
            End If
        Catch ex As Exception

        End Try
    End Sub

    ''' <summary>
    ''' The grid reloads on each text change, so typing a subgroup runs one selection query per
    ''' keystroke.
    ''' </summary>
    Private Sub txtSubgrupo_TextChanged(sender As System.Object, e As System.EventArgs) Handles txtSubgrupo.TextChanged
        carregaDados()
    End Sub

End Class
