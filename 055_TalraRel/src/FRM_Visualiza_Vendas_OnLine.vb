''' <summary>
''' Shows live sales per terminal. On load the fields are cleared and the list is filled with
''' distinct terminals, and Timer1 then reloads that list on each tick.
''' FuncoesDados.UsarCLS.FrmVenda picks the source throughout: "Balcão" reads open counter sales
''' from Movimentação, any other value reads StatusMesa. Selecting a terminal copies it into
''' txtTerminal, enables Timer2 and loads its products into GridControl2 with a subtotal, which
''' Timer2 repeats while txtTerminal is not empty. Escape or PwBtFim stops both timers and closes
''' the form.
''' </summary>
Public Class FRM_Visualiza_Vendas_OnLine
    Inherits DevExpress.XtraEditors.XtraForm

#Region " Windows Form Designer generated code "
    Public Sub New()
        MyBase.New()
        InitializeComponent()
    End Sub
#End Region

    Private Sub FRM_Visualiza_Vendas_OnLine_Load(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles MyBase.Load
        Try
            ' If the first terminal list cannot be loaded, the form closes instead of showing an
            ' empty screen.
            If PageLoad() = False Then Me.Close() : Return
        Catch ex As Exception
        End Try
    End Sub
    Private Function PageLoad() As Boolean
        Dim facesrv_res As Boolean
        Try
            facesrv_res = False

            LimpaCampos()
            ' Timer1 starts only after a successful first load, so a failed query leaves no
            ' periodic refresh running.
            If CarregaMapaTerminais() = False Then Return facesrv_res
            Timer1.Enabled = True

            facesrv_res = True
        Catch ex As Exception
            FuncoesDados.UsarCLS.MontaMsgErro(ex.Message, True)
            FuncoesDados.UsarCLS.MontaInsertErro(ex.Message)
        End Try
        Return facesrv_res
    End Function
    Private Sub Timer1_Tick(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles Timer1.Tick
        Try
            ' The result is ignored here because CarregaMapaTerminais reports its own errors
            ' through MontaMsgErro and MontaInsertErro.
            CarregaMapaTerminais()
        Catch ex As Exception
        End Try
    End Sub
    Private Sub FRM_Visualiza_Vendas_OnLine_KeyDown(ByVal sender As Object, ByVal e As System.Windows.Forms.KeyEventArgs) Handles MyBase.KeyDown
        Try
            If e.KeyCode = Keys.Escape Then FechaTela() : e.Handled = False : Return
        Catch ex As Exception
        End Try
    End Sub
    Private Sub FechaTela()
        Try
            ' Both timers are stopped before Close so that no further Tick handler queries the
            ' database while the form closes.
            Timer1.Enabled = False
            Timer2.Enabled = False
            Me.Close()

        Catch ex As Exception
        End Try
    End Sub
    Private Sub LimpaCampos()
        Try
            Me.txtMesaCartao.Text = ""
            lblMesaCartao.Text = FuncoesDados.UsarCLS.FrmVenda
            If FuncoesDados.UsarCLS.FrmVenda = "Balcão" Then
                lblMesaCartao.Text = "Balcão"

            End If
            GridControl2.DataSource = Nothing

            ' The shared RetornoMesaMapa value is reset together with the on-screen fields.
            FuncoesDados.RetornoMesaMapa = ""
            ListViewMapaTerminais.Items.Clear()
            Me.txtTerminal.Text = ""
            ' The total restarts at zero with two decimals, shown as 0.00 under the current
            ' culture's format.
            txtTotalProdutos.Text = FormatNumber(0, 2)
        Catch ex As Exception
        End Try
    End Sub

    Private Function CarregaMapaTerminais() As Boolean
        Dim facesrv_res As Boolean
        Try
            facesrv_res = False
            Dim sqlstr As String
            Dim Sql As SqlClient.SqlCommand
            Dim iTerm As Integer

            ' The list is emptied before each reload so repeated Timer1 ticks do not add the same
            ' terminals again.
            ListViewMapaTerminais.Items.Clear()
            Using conexao_sql As New SqlClient.SqlConnection(FuncoesDados.UsarCLS.ConexaoDados)
                If FuncoesDados.UsarCLS.FrmVenda = "Balcão" Then
                    ' Counter sales are kept under negative Mesa values, and this filter keeps
                    ' only -1 through -8879. For example, -5 is listed, while 0 and -8880 are not.
                    sqlstr = "Select distinct(Terminal) from Movimentação where Mesa<0 AND (Mesa > - 8880)"
                Else
                    sqlstr = "Select distinct(Terminal) from StatusMesa"
                End If
                Sql = New SqlClient.SqlCommand(sqlstr, conexao_sql)
                conexao_sql.Open()
                Dim DR As SqlClient.SqlDataReader = Sql.ExecuteReader()
                Dim nIndex As Integer
                Dim objListItem As ListViewItem
                iTerm = 0
                While DR.Read
                    iTerm = iTerm + 1
                    nIndex = 0
                    ' Each terminal value is trimmed and becomes the item text, and every item
                    ' gets image index 0.
                    objListItem = New ListViewItem(Trim(DR.Item(0)), nIndex)
                    ListViewMapaTerminais.Items.Add(objListItem)
                    ' Reading stops after 5000 rows, so the list holds at most 5000 terminals.
                    If iTerm = 5000 Then
                        Exit While
                    End If
                End While
                DR.Close()
            End Using
            ' The result is True only when the query and the filling both completed; any exception
            ' leaves it False.
            facesrv_res = True
        Catch ex As Exception
            FuncoesDados.UsarCLS.MontaMsgErro(ex.Message, True)
            FuncoesDados.UsarCLS.MontaInsertErro(ex.Message)
        End Try

        Return facesrv_res
    End Function

    Private Function SelecionaProdutosTerminal() As Boolean
        Dim facesrv_res As Boolean
        ' The routine name is stored in shared UsarCLS state before any step that can fail.
        FuncoesDados.UsarCLS.RotinaErro = "_SelecionaProdutosTerminal"
        Try
            facesrv_res = False

            Dim sqlstr As String
            Dim sqlstr1 As String
            Dim sqlstr2 As String
            Dim MesaBalcao As String

            ' With an empty list no sale is open, so the screen is cleared and nothing is queried.
            If ListViewMapaTerminais.Items.Count = 0 Then txtTerminal.Text = "" : LimpaCampos() : Return False

            System.Windows.Forms.Cursor.Current = Cursors.WaitCursor

            Me.txtTotalProdutos.Text = ""

            If FuncoesDados.UsarCLS.FrmVenda = "Balcão" Then
                ' In counter mode the Mesa key is the negated terminal number. For example,
                ' terminal "3" gives Retorno1 = -3, which matches the negative Mesa rows listed by
                ' CarregaMapaTerminais.
                FuncoesDados.UsarCLS.Retorno1 = -CDbl(txtTerminal.Text)
            Else
                sqlstr = "Select * from StatusMesa Where Terminal=" & FuncoesDados.Formata_Numerico_Dados(txtTerminal.Text)
                ' On a False lookup result, Timer2 polling stops, the screen is cleared and the
                ' terminal list is reloaded before returning.
                If FuncoesDados.UsarCLS.ProcuraCampos1("Mesa", FuncoesDados.ConexaoFuncoesDados, sqlstr, False) = False Then
                    Timer2.Enabled = False
                    MsgBox("O terminal nao esta mais em atividade", MsgBoxStyle.Critical, FuncoesDados.UsarCLS.paf_nome)
                    txtTerminal.Text = ""
                    LimpaCampos()
                    CarregaMapaTerminais()
                    Return False
                    Exit Function
                End If
            End If

            ' The same reset path runs when Retorno1 holds no value.
            If FuncoesDados.UsarCLS.Retorno1 = "" Then
                Timer2.Enabled = False
                MsgBox("O terminal nao esta mais em atividade", MsgBoxStyle.Critical, FuncoesDados.UsarCLS.paf_nome)
                txtTerminal.Text = ""
                LimpaCampos()
                CarregaMapaTerminais()
                Exit Function
            Else
                MesaBalcao = FuncoesDados.UsarCLS.Retorno1
                txtMesaCartao.Text = FuncoesDados.UsarCLS.Retorno1
                ' A negative key comes from counter mode, so the terminal number is shown instead.
                ' For example, -3 displays as "3".
                If Val(FuncoesDados.UsarCLS.Retorno1) < 0 Then txtMesaCartao.Text = Me.txtTerminal.Text
                ' The product procedure receives the Mesa key, the constant 2 and ConfigLoja, each
                ' passed through Formata_Numerico_Dados.
                sqlstr1 = "Execute MovimentaçãoSelecionaProdutoLista " & FuncoesDados.Formata_Numerico_Dados(MesaBalcao) & "," & FuncoesDados.Formata_Numerico_Dados(2) & "," & FuncoesDados.Formata_Numerico_Dados(FuncoesDados.UsarCLS.ConfigLoja)
            End If

            ' If filling the grid fails, the same reset is used: polling stops, fields clear and
            ' the terminal list reloads.
            If (FuncoesDados.CarregaGridTotalLocal(FuncoesDados.UsarCLS.ConexaoDados, GridControl2, sqlstr1, False) = False) Then
                Timer2.Enabled = False
                MsgBox("O terminal nao esta mais em atividade", MsgBoxStyle.Critical, FuncoesDados.UsarCLS.paf_nome)
                txtTerminal.Text = ""
                LimpaCampos()
                CarregaMapaTerminais()
                Exit Function
            End If

            ' This inner Try sends a subtotal failure through the reset path instead of the outer
            ' error message and log, and the function still goes on to return True.
            Try
                sqlstr2 = "Execute Vendas_Calcula_Subtotal " & FuncoesDados.Formata_Numerico_Dados(MesaBalcao)
                Me.txtTotalProdutos.Text = FormatNumber(FuncoesDados.UsarCLS.CalculaSoma(sqlstr2, FuncoesDados.ConexaoFuncoesDados, False), 2)
            Catch ex As Exception
                Timer2.Enabled = False
                MsgBox("O terminal nao esta mais em atividade", MsgBoxStyle.Critical, FuncoesDados.UsarCLS.paf_nome)
                txtTerminal.Text = ""
                LimpaCampos()
                CarregaMapaTerminais()
            End Try

            facesrv_res = True
        Catch ex As Exception
            FuncoesDados.UsarCLS.MontaMsgErro(ex.Message, True)
            FuncoesDados.UsarCLS.MontaInsertErro(ex.Message)
        Finally
            ' Finally restores the cursor on every exit from the Try, including the early Return
            ' False and the Exit Function branches.
            System.Windows.Forms.Cursor.Current = Cursors.Default
        End Try
        Return facesrv_res
    End Function

    Private Sub ListViewMapaTerminais_DoubleClick(ByVal sender As Object, ByVal e As System.EventArgs)

    End Sub

    Private Sub SelecionaTerminal()
        Try
            Dim i As Integer
            If ListViewMapaTerminais.Items.Count = 0 Then Exit Sub
            ' Only the first selected item is loaded, so at most one terminal is processed per
            ' call.
            For i = 0 To ListViewMapaTerminais.Items.Count - 1
                If ListViewMapaTerminais.Items.Item(i).Selected Then
                    txtTerminal.Text = ListViewMapaTerminais.Items.Item(i).Text.ToString
                    ' Timer2 is enabled before the first load so the view keeps refreshing, and
                    ' each failure path in SelecionaProdutosTerminal disables it again.
                    Timer2.Enabled = True
                    SelecionaProdutosTerminal()

                    Exit Sub
                End If
            Next

        Catch ex As Exception
            MsgBox("Erro: " & ex.Message)
        End Try
    End Sub
    Private Sub ListViewMapaTerminais_KeyDown(ByVal sender As Object, ByVal e As System.Windows.Forms.KeyEventArgs)
        Try
            If e.KeyCode = Keys.Enter Then SelecionaTerminal() : e.Handled = False : Return
        Catch ex As Exception
        End Try
    End Sub

    Private Sub PwBtFim_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles PwBtFim.Click
        Try
            FechaTela()
        Catch ex As Exception
        End Try
    End Sub
    Private Sub FRM_Visualiza_Vendas_OnLine_Paint(ByVal sender As Object, ByVal e As System.Windows.Forms.PaintEventArgs) Handles MyBase.Paint
        Try
            ' The window is maximized again on every paint, so the user cannot keep it at any
            ' other size.
            Me.WindowState = FormWindowState.Maximized
        Catch ex As Exception
        End Try
    End Sub

    Private Sub Timer2_Tick(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles Timer2.Tick
        Try
            ' Reloading happens only while a terminal is chosen, and the reset paths clear
            ' txtTerminal, which stops reloads even if a tick is still pending.
            If Not txtTerminal.Text = "" Then
                SelecionaProdutosTerminal()
            End If
        Catch ex As Exception
        End Try
    End Sub

    Private Sub ListViewMapaTerminais_SelectedIndexChanged_1(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles ListViewMapaTerminais.SelectedIndexChanged
        Try
            ' Any change of selection immediately loads that terminal's products.
            SelecionaTerminal()
        Catch ex As Exception
        End Try
    End Sub
End Class
