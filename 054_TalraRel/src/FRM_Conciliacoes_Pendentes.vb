' Lists the pending cash reconciliations for the configured store in a grid and opens the
' reconciliation screen for the row the user picks. On load it clears the four shared FuncoesDados
' reconciliation fields and fills GridControl2 from a stored procedure; if that fails, the form
' closes. Double-click or Enter copies the focused row's opening date/time, closing number,
' register number and store into those shared fields. It then hides this form, calls
' FuncoesDados.TelaConciliacaoCaixa, reloads the grid and shows itself again. Escape or the finish
' button clears the shared fields and closes the form.
Imports RenroNex.Messages
Imports ClassesMisterChefNet.ClasseFuncoesGerais
Imports ClassesMisterChefNet.Configuracoes
Imports ProcPAF.ClasseFiscal
Imports Util.Funcoes

Public Class FRM_Conciliacoes_Pendentes

#Region "Page Load"

    ''' <summary>
    ''' Registers the skin assembly before loading. A False from PageLoad closes the form, and any
    ''' exception raised here is ignored.
    ''' </summary>
    Private Sub FRM_Agrupamento_Load(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles MyBase.Load
        Try
            DevExpress.Skins.SkinManager.Default.RegisterAssembly(GetType(DevExpress.UserSkins.TaldaviaMisterChefSkindefault).Assembly)
            If PageLoad() = False Then
                Me.Close()
                Exit Sub
            End If
        Catch ex As Exception
        End Try
    End Sub

    ''' <summary>
    ''' Returns True only when the grid loaded. The error-context names are set first so the error
    ''' helpers have them if a later step fails.
    ''' </summary>
    Private Function PageLoad() As Boolean
        PageLoad = False
        Try
            FormularioProgramaErro = "Conciliações de Caixa Pendentes"
            ExeProgramaErro = "Mister Chef Office"
            LimpaCampos()
            If ModoCarregamentoGrade() = False Then
                Exit Function
            End If
            PageLoad = True
        Catch ex As Exception
            ClassesMisterChefNet.ClasseFuncoesGerais.MontaMsgErro(ex.Message, True)

            ClassesMisterChefNet.ClasseFuncoesGerais.MontaInsertErro(ex.Message)
        End Try
    End Function

    ''' <summary>
    ''' Resets the shared selection fields to empty strings so that no earlier row's values remain
    ''' in them.
    ''' </summary>
    Private Sub LimpaCampos()
        Try
            FuncoesDados.ConcilicaoDtCaixa = ""
            FuncoesDados.ConcilicaoFechamento = ""
            FuncoesDados.ConcilicaoCaixa = ""
            FuncoesDados.ConcilicaoLoja = ""

        Catch ex As Exception

        End Try
    End Sub

    ''' <summary>
    ''' Appends ConfigLoja as the stored procedure's argument and passes the data connection and the
    ''' TemWEB setting to CarregaGridTotalLocal. Returns False when that helper reports failure or
    ''' an exception is raised.
    ''' </summary>
    Private Function ModoCarregamentoGrade() As Boolean
        ModoCarregamentoGrade = False
        Try

            If FuncoesDados.CarregaGridTotalLocal(ClassesMisterChefNet.Configuracoes.Config.ConexaoDados, Me.GridControl2, "Execute Conciliacao_Pendentes_Carrega_Grade " & ClassesMisterChefNet.ClasseFuncoesGerais.ConfigLoja, ClassesMisterChefNet.Configuracoes.Config.TemWEB) = False Then
                Exit Function
            End If

            ModoCarregamentoGrade = True
        Catch ex As Exception
            ClassesMisterChefNet.ClasseFuncoesGerais.MontaMsgErro(ex.Message, True)

            ClassesMisterChefNet.ClasseFuncoesGerais.MontaInsertErro(ex.Message)

        End Try
    End Function

    Private Sub GridView1_DoubleClick(ByVal sender As Object, ByVal e As System.EventArgs) Handles GridView1.DoubleClick
        Try
            SelecionaArquivo()
        Catch ex As Exception
        End Try
    End Sub

    Private Sub GridView1_KeyDown(ByVal sender As Object, ByVal e As System.Windows.Forms.KeyEventArgs) Handles GridView1.KeyDown
        Try
            If e.KeyCode = Keys.Enter Then
                SelecionaArquivo()
                e.Handled = False
                Exit Sub
            End If
        Catch ex As Exception
        End Try
    End Sub

    ''' <summary>
    ''' Returns False without acting when the grid has no data rows or the focused handle is
    ''' negative, as it is for a group row. Cells are read as display text by column name, so the
    ''' shared fields receive values formatted as the grid shows them.
    ''' </summary>
    Private Function SelecionaArquivo() As Boolean
        SelecionaArquivo = False
        Try
            If Me.GridView1.DataRowCount <= 0 Then
                Exit Function
            End If
            If Me.GridView1.FocusedRowHandle < 0 Then
                Exit Function
            End If
            FuncoesDados.ConcilicaoDtCaixa = Me.GridView1.GetRowCellDisplayText(Me.GridView1.FocusedRowHandle, "Data/Hora Abertura")
            FuncoesDados.ConcilicaoFechamento = Me.GridView1.GetRowCellDisplayText(Me.GridView1.FocusedRowHandle, "Nº Fechamento")
            FuncoesDados.ConcilicaoCaixa = Me.GridView1.GetRowCellDisplayText(Me.GridView1.FocusedRowHandle, "Nº Caixa")
            FuncoesDados.ConcilicaoLoja = Me.GridView1.GetRowCellDisplayText(Me.GridView1.FocusedRowHandle, "Loja")
            Me.Hide()
            FuncoesDados.TelaConciliacaoCaixa()
            ' Reloads the grid after the reconciliation call returns. If the reload fails the
            ' function returns False, and the Finally block still makes the form visible.
            If ModoCarregamentoGrade() = False Then
                Exit Function
            End If
            Me.Show()
            SelecionaArquivo = True
        Catch ex As Exception
            ClassesMisterChefNet.ClasseFuncoesGerais.MontaMsgErro(ex.Message, True)
            ClassesMisterChefNet.ClasseFuncoesGerais.MontaInsertErro(ex.Message)
        Finally
            ' Guarantees the form is shown again after Hide on every exit path, including an
            ' exception or a failed reload.
            If Not Me.Visible Then Me.Show()
        End Try

    End Function

    ''' <summary>
    ''' Escape closes the form through CloseFRM, which clears the shared fields first.
    ''' </summary>
    Private Sub FRM_Bloqueio2_KeyDown(ByVal sender As Object, ByVal e As System.Windows.Forms.KeyEventArgs) Handles MyBase.KeyDown

        Try
            If e.KeyCode = Keys.Escape Then
                CloseFRM()
                e.Handled = False
                Exit Sub
            End If
        Catch ex As Exception

        End Try
    End Sub

    Private Sub CloseFRM()
        Try
            LimpaCampos()
            Me.Close()
        Catch ex As Exception

        End Try
    End Sub


    ''' <summary>
    ''' Expands every group each time the user changes the grouping, so no rows stay collapsed.
    ''' </summary>
    Private Sub GridView1_EndGrouping(ByVal sender As Object, ByVal e As System.EventArgs) Handles GridView1.EndGrouping
        Try
            GridView1.ExpandAllGroups()
        Catch ex As Exception

        End Try

    End Sub

    Private Sub btnFim_ItemClick(ByVal sender As System.Object, ByVal e As DevExpress.XtraBars.ItemClickEventArgs) Handles btnFim.ItemClick
        Try
            CloseFRM()
        Catch ex As Exception

        End Try
    End Sub

#End Region

End Class
