''' <summary>
''' Lists pending cash reconciliations in a grid and opens the reconciliation screen for the row the
''' user picks. The grid is loaded by running a stored procedure for the configured store. A
''' double-click or Enter copies the focused row's date, closing number, till number and store into
''' four shared selection variables. The form then hides, calls TelaConciliacaoCaixa, reloads the
''' grid and shows itself again. Loading and closing both clear those variables, so an empty string
''' means no row is chosen.
''' </summary>
Public Class FRM_Conciliacoes_Pendentes
    Inherits DevExpress.XtraEditors.XtraForm

#Region " Windows Form Designer generated code "

    Public Sub New()
        MyBase.New()

        'This call is required by the Windows Form Designer.
        InitializeComponent()

    End Sub

#End Region

#Region "Declarações"

#End Region

#Region "Startup"

    ''' <summary>
    ''' If PageLoad returns False, the form closes before it is shown; any exception here is
    ''' swallowed.
    ''' </summary>
    Private Sub FRM_Agrupamento_Load(ByVal sender As Object, ByVal e As System.EventArgs) Handles MyBase.Load
        Try
            If PageLoad() = False Then
                Me.Close()
                Exit Sub
            End If
        Catch EX As Exception

        End Try


    End Sub

    Private Function PageLoad() As Boolean
        Dim Retorno As Boolean = False
        ' The routine name is set before the Try, so the error helpers in the Catch always run
        ' after it is set.
        UsarCLS.RotinaErro = "PageLoad1"

        Try
            UsarCLS.FormularioProgramaErro = "Conciliações de Caixa Pendentes"
            UsarCLS.ExeProgramaErro = "SelleRio Office"

            ' Clears any selection left from an earlier use before the grid is filled.
            LimpaCampos()

            ' A failed grid load makes PageLoad return False, which closes the form.
            If ModoCarregamentoGrade() = False Then
                Retorno = False
                Exit Function
            End If

            Retorno = True

        Catch ex As Exception
            UsarCLS.MontaMsgErro(ex.Message, True)
            UsarCLS.MontaInsertErro(ex.Message)
        End Try
        Return Retorno

    End Function

#End Region

#Region "Grades"

    Private Sub LimpaCampos()

        Try
            ConcilicaoDtCaixa = ""
            ConcilicaoFechamento = ""
            ConcilicaoCaixa = ""
            ConcilicaoLoja = ""

        Catch EX As Exception

        End Try

    End Sub

    Private Function ModoCarregamentoGrade() As Boolean

        Dim Retorno As Boolean = False
        UsarCLS.RotinaErro = "ModoCarregamentoGrade1"

        Try

            ' The store code is appended to the command text. A False result from
            ' CarregaGridTotalLocal makes this routine return False.
            If CarregaGridTotalLocal(UsarCLS.ConexaoDados, Me.GridControl2, _
            "Execute Conciliacao_Pendentes_Carrega_Grade " & UsarCLS.ConfigLoja, UsarCLS.TemWEB) = False Then
                Retorno = False
                Exit Function
            End If
            Retorno = True

        Catch ex As Exception
            UsarCLS.MontaMsgErro(ex.Message, True)
            UsarCLS.MontaInsertErro(ex.Message)
        End Try
        Return Retorno

    End Function

#End Region

#Region "Escolhe do REload"

    ''' <summary>
    ''' Double-click and Enter both lead to SelecionaArquivo.
    ''' </summary>
    Private Sub GridView1_DoubleClick(ByVal sender As Object, ByVal e As System.EventArgs) Handles GridView1.DoubleClick
        Try
            SelecionaArquivo()
        Catch EX As Exception
        End Try
    End Sub

    Private Sub GridView1_KeyDown(ByVal sender As Object, ByVal e As System.Windows.Forms.KeyEventArgs) Handles GridView1.KeyDown
        Try
            If e.KeyCode = Keys.Enter Then
                SelecionaArquivo()
                ' Setting Handled to False leaves the Enter key free for further processing.
                e.Handled = False
            End If
        Catch EX As Exception
        End Try
    End Sub

    Private Function SelecionaArquivo() As Boolean


        Dim Retorno As Boolean = False
        UsarCLS.RotinaErro = "SelecionaArquivo"

        Try

            ' An empty grid, or a negative focused handle such as a group row, returns False
            ' without changing the shared variables.
            If GridView1.DataRowCount <= 0 Then
                Retorno = False
                Exit Function
            End If


            If GridView1.FocusedRowHandle < 0 Then
                Retorno = False
                Exit Function
            End If

            ' Display text is read by column name, so these names must match the procedure's
            ' result columns.
            ConcilicaoDtCaixa = GridView1.GetRowCellDisplayText(GridView1.FocusedRowHandle, "Data/Hora Abertura")
            ConcilicaoFechamento = GridView1.GetRowCellDisplayText(GridView1.FocusedRowHandle, "Nº Fechamento")
            ConcilicaoCaixa = GridView1.GetRowCellDisplayText(GridView1.FocusedRowHandle, "Nº Caixa")
            ConcilicaoLoja = GridView1.GetRowCellDisplayText(GridView1.FocusedRowHandle, "Loja")

            ' The form stays hidden while TelaConciliacaoCaixa runs. The grid is then reloaded so
            ' the list reflects what was done there.
            Me.Hide()

            TelaConciliacaoCaixa()

            If ModoCarregamentoGrade() = False Then
                Retorno = False
                Exit Function
            End If

            Me.Show()

            Retorno = True

        Catch ex As Exception
            UsarCLS.MontaMsgErro(ex.Message, True)
            UsarCLS.MontaInsertErro(ex.Message)
        Finally
            ' Every path after Hide, including a failed reload or an exception, shows the form
            ' again.
            If Not Me.Visible Then Me.Show()
        End Try
        Return Retorno

    End Function

#End Region

#Region "Botoes"

    Private Sub PbMenuFim_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles PbMenuFim.Click

        Try
            CloseFRM()
        Catch EX As Exception

        End Try

    End Sub

    Private Sub FRM_Bloqueio2_KeyDown(ByVal sender As Object, ByVal e As System.Windows.Forms.KeyEventArgs) Handles MyBase.KeyDown

        Try

            If e.KeyCode = Keys.Escape Then
                CloseFRM()
                e.Handled = False
            End If

        Catch EX As Exception

        End Try

    End Sub

    ''' <summary>
    ''' Clears the selection first, so no chosen row is left in the shared variables after the form
    ''' closes.
    ''' </summary>
    Private Sub CloseFRM()
        Try
            LimpaCampos()
            Me.Close()
        Catch EX As Exception

        End Try
    End Sub

    Private Sub GridView1_EndGrouping(ByVal sender As Object, ByVal e As System.EventArgs) Handles GridView1.EndGrouping
        Try
            ' Regrouping collapses the groups, so they are expanded again to keep every row
            ' visible.
            GridView1.ExpandAllGroups()
        Catch ex As Exception

        End Try
    End Sub

#End Region


End Class
