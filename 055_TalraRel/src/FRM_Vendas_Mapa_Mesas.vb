''' <summary>
''' Shows the venue's tables, or consumption cards when UsarCLS.FrmVenda is not "Mesa", as a list
''' coloured by status, with headline counts and the products of the selected entry. PageLoad clears
''' the screen, fills the counts and list from stored procedures, and then enables Timer1, whose
''' every tick reruns PageLoad so the map keeps refreshing. Selecting an entry loads its product
''' grid, subtotal and time since its last order. Enter, double-click or PwBtSelecionar stores the
''' chosen entry's text in RetornoMesaMapa and closes the form, while Escape or PwBtFim stop the
''' timer and close without a choice.
''' </summary>
Public Class FRM_Vendas_Mapa_Mesas
    Inherits DevExpress.XtraEditors.XtraForm

#Region " Windows Form Designer generated code "

    Public Sub New()
        MyBase.New()

        'This call is required by the Windows Form Designer.
        InitializeComponent()


        ' If the title and labels cannot be set, the user is warned and End stops the whole
        ' application, not just this form.
        If MontaTela() = False Then
            Call MontaMsgBox("Erro ao montar tela!", 2, UsarCLS.paf_nome)
            End
        End If

        'Add any initialization after the InitializeComponent() call

    End Sub

#End Region

    Private Sub FRM_Vendas_Mapa_Mesas_Load(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles MyBase.Load

        Try

        Catch ex As Exception

        End Try

    End Sub


    ''' <summary>
    ''' Reports any failure through UsarCLS and returns False rather than throwing. Timer1 is
    ''' enabled either way, so a failed refresh is simply retried on the next tick.
    ''' </summary>
    Function PageLoad() As Boolean

        Dim Retorno As Boolean = False

        UsarCLS.RotinaErro = "PageLoad"

        Try

            UsarCLS.FormularioProgramaErro = "Mapa de Mesas/Cartoes"
            UsarCLS.ExeProgramaErro = "TalraRel"

            ' Clearing first also empties lstMapa, so each timer refresh rebuilds the list and
            ' moves the selection back to the first entry.
            Call LimpaCampos()

            ' This counts every row from the same procedure that fills the list, so it can exceed
            ' the listed entries, which stop at 5000.
            txtTotalMesas.Text = UsarCLS.RetornaNumeroRegistros("Execute MapaMesaCarregaMapa", ConexaoFuncoesDados, False)
            txtMesasFechadas.Text = UsarCLS.RetornaNumeroRegistros("Execute MapaMesaSelecionaNumeroMesasFechadas", ConexaoFuncoesDados, False)

            ' When details are hidden, LimpaCampos has already hidden this box, so the open amount
            ' is not even queried.
            If UsarCLS.Config_Vendas_Ocultar_Detalhes_Mapa = False Then
                txtEmAberto.Text = FormatNumber(UsarCLS.CalculaSoma("Execute MapaMesaSelecionaProdutosEmAberto", ConexaoFuncoesDados, False), 2)
            End If

            Call CarregaMapaMesas()

            Retorno = True

        Catch ex As Exception

            UsarCLS.MontaMsgErro((ex.Message), True)

            UsarCLS.MontaInsertErro(ex.Message)

        End Try

        Timer1.Enabled = True

        Return Retorno

    End Function

    ''' <summary>
    ''' Only sets the caption and the total label from UsarCLS.FrmVenda. Any value other than "Mesa"
    ''' is treated as consumption cards.
    ''' </summary>
    Private Function MontaTela() As Boolean

        Dim Retorno As Boolean

        Retorno = False

        Try

            If UsarCLS.FrmVenda = "Mesa" Then

                Me.Text = ":: Mapa de Mesas ::"

                lblTotalMesas.Text = "Total Mesas"

            Else

                Me.Text = ":: Mapa de Cartões de Consumo ::"

                lblTotalMesas.Text = "Total Cartões"

            End If

            Retorno = True

        Catch ex As Exception

        End Try

        Return Retorno

    End Function

    ''' <summary>
    ''' Ticks only occur after PageLoad has enabled the timer, and each one repeats the full
    ''' clear-and-reload.
    ''' </summary>
    Private Sub Timer1_Tick(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles Timer1.Tick

        Try

            Call PageLoad()

        Catch ex As Exception

        End Try

    End Sub

    Private Sub FRM_Vendas_Mapa_Mesas_KeyDown(ByVal sender As Object, ByVal e As System.Windows.Forms.KeyEventArgs) Handles MyBase.KeyDown

        Try

            If e.KeyCode = Keys.Escape Then

                Call FechaTela()

                e.Handled = False

                Exit Sub

            End If

        Catch ex As Exception

        End Try

    End Sub

    Private Sub FechaTela()

        Try

            ' The timer is stopped before closing so no refresh starts while the form is going
            ' away.
            Timer1.Enabled = False

            Me.Close()

        Catch ex As Exception

        End Try

    End Sub

#Region "Rotina para montar o mapa de mesas"


    Private Sub LimpaCampos()

        Try

            ' Resetting the shared result to empty means that closing without a selection leaves
            ' no entry chosen.
            RetornoMesaMapa = ""

            ' These controls are only ever hidden here; nothing in this form makes them visible
            ' again.
            If UsarCLS.Config_Vendas_Ocultar_Detalhes_Mapa = True Then

                lblEmAberto.Visible = False
                txtEmAberto.Visible = False
                lblTotalProdutos.Visible = False
                txtTotalProdutos.Visible = False

            End If

            lstMapa.Items.Clear()

            txtTotalMesas.Text = ""
            txtMesasFechadas.Text = ""
            txtEmAberto.Text = ""

            Call LimpaTotais()

        Catch ex As Exception

        End Try

    End Sub

    ''' <summary>
    ''' Reads column 0 as the entry text and column 1 as its status. Returns False and shows a
    ''' message box on any error, and always closes the reader and connection.
    ''' </summary>
    Private Function CarregaMapaMesas() As Boolean

        Dim Retorno As Boolean = False

        Dim Cn As SqlClient.SqlConnection = Nothing
        Dim Cmder As SqlClient.SqlCommand

        Dim Contador As Integer

        Dim Flag As Integer

        Dim RegistroAuxiliar As SqlClient.SqlDataReader = Nothing

        Dim ItemLista As System.Windows.Forms.ListViewItem

        Try

            Cn = New SqlClient.SqlConnection(UsarCLS.ConexaoDados)
            Cmder = New SqlClient.SqlCommand("Execute MapaMesaCarregaMapa", Cn)

            Cn.Open()

            RegistroAuxiliar = Cmder.ExecuteReader()

            Contador = 0

            While RegistroAuxiliar.Read

                Contador = Contador + 1

                ' The status picks the image index: "MESA ABERTA" gives 0, "MESA FECHADA" gives 1,
                ' and any other text, including a different case, gives 2.
                If RegistroAuxiliar.Item(1) = "MESA ABERTA" Then

                    Flag = 0

                ElseIf RegistroAuxiliar.Item(1) = "MESA FECHADA" Then

                    Flag = 1

                Else

                    Flag = 2

                End If

                ItemLista = New System.Windows.Forms.ListViewItem(Trim(RegistroAuxiliar.Item(0)), Flag)

                lstMapa.Items.Add(ItemLista)

                ' The check runs after the add, so at most 5000 items are listed. The 5001st row
                ' and beyond are ignored.
                If Contador = 5000 Then

                    Exit While

                End If

            End While

            ' Selecting the first item raises SelectedIndexChanged, so its products and totals
            ' load without a click.
            If Contador > 0 Then

                lstMapa.EnsureVisible(0)

                lstMapa.Items(0).Selected = True

            End If

            Retorno = True

        Catch ex As Exception

            Retorno = False

            MsgBox("Erro: " & ex.Message)

        Finally

            If RegistroAuxiliar IsNot Nothing Then RegistroAuxiliar.Close()
            If Cn IsNot Nothing Then Cn.Dispose()

        End Try

        Return Retorno

    End Function


    Private Sub ListViewMapaMesas_SelectedIndexChanged(ByVal sender As Object, ByVal e As System.EventArgs) Handles lstMapa.SelectedIndexChanged

        Try

            Call SelecionaProdutos()

        Catch ex As Exception

        End Try

    End Sub


    ''' <summary>
    ''' Acts on the first selected item only. It resets the totals, then fills the grid, subtotal
    ''' and last-order time. Any failed query returns False, and the outer Finally restores the
    ''' cursor on every exit path.
    ''' </summary>
    Private Function SelecionaProdutos() As Boolean

        Dim Retorno As Boolean = False

        UsarCLS.RotinaErro = "SelecionaProdutos"

        Try

            Dim Indice As Integer

            Dim Quantidade_Itens As Integer

            Dim Dt As DataSet

            Dim StrSQL As String

            Dim Auxiliar As String

            Dim Codigo_Alfabetico As String

            Try

                Quantidade_Itens = lstMapa.Items.Count

                ' This early exit happens before the wait cursor is set, but Finally still resets
                ' the cursor.
                If Quantidade_Itens = 0 Then

                    Retorno = False

                    Exit Function

                End If

                Windows.Forms.Cursor.Current = Windows.Forms.Cursors.WaitCursor

                Dt = New DataSet

                For Indice = 0 To Quantidade_Itens - 1

                    If lstMapa.Items(Indice).Selected = True Then

                        Call LimpaTotais()

                        Auxiliar = lstMapa.Items.Item(Indice).Text.ToString

                        ' A non-empty result replaces the listed text as the code used by every
                        ' query below. An empty result keeps the text as shown.
                        Codigo_Alfabetico = UsarCLS.ValidaNumeroAgrupada(UsarCLS.ConexaoDados, Auxiliar)

                        If Codigo_Alfabetico <> "" Then

                            Auxiliar = Codigo_Alfabetico

                        End If

                        ' The arguments are, in order: the entry code, the constant 1, and
                        ' UsarCLS.ConfigLoja.
                        StrSQL = "Execute MovimentaçãoSelecionaProdutoLista "

                        StrSQL = StrSQL & Formata_Numerico_Dados(Auxiliar)
                        StrSQL = StrSQL & "," & Formata_Numerico_Dados(1)
                        StrSQL = StrSQL & "," & Formata_Numerico_Dados(UsarCLS.ConfigLoja)

                        If CarregaGridTotalLocal(UsarCLS.ConexaoDados, GridControl2, StrSQL, False) = False Then

                            Retorno = False

                            Exit Function

                        End If

                        ' Copies each row's Quantidade display text, converted and reformatted by
                        ' UsarCLS.FormataQTDE, into the Observação column, posting the edit after
                        ' every row.
                        For Item As Integer = 0 To GridView2.DataRowCount - 1 Step 1

                            GridView2.SetRowCellValue(Item, "Observação", UsarCLS.FormataQTDE(CDblMister(GridView2.GetRowCellDisplayText(Item, "Quantidade"))))

                            Call UpdateGrid()

                        Next Item

                        If UsarCLS.Config_Vendas_Ocultar_Detalhes_Mapa = False Then

                            ' On success the subtotal is read back from UsarCLS.Retorno1 on the
                            ' next line.
                            If UsarCLS.ProcuraCampoBD("Subtotal", "", UsarCLS.ConexaoDados, "Execute Vendas_Calcula_Subtotal " & Formata_Numerico_Dados(Auxiliar), False) = False Then

                                Retorno = False

                                Exit Function

                            End If

                            txtTotalProdutos.Text = FormatNumber(UsarCLS.Retorno1, 2)

                        End If

                        ' UsarCLS.Retorno1 now holds the last order's Data/Hora, and TimeDiff
                        ' turns it into the elapsed time shown.
                        If UsarCLS.ProcuraCampoBD("Data/Hora", "", UsarCLS.ConexaoDados, "Execute MapaMesaSelecionaUltimoPedido " & Formata_Numerico_Dados(Auxiliar), False) = False Then

                            Retorno = False

                            Exit Function

                        End If

                        'Data/Hora

                        txtTempoSemPedidos.Text = UsarCLS.TimeDiff(UsarCLS.Retorno1)

                        Exit For

                    End If

                Next Indice

                Retorno = True

            Catch ex As Exception

                UsarCLS.MontaMsgErro((ex.Message), True)

                UsarCLS.MontaInsertErro(ex.Message)

            End Try

        Finally

            Windows.Forms.Cursor.Current = Windows.Forms.Cursors.Default

        End Try

        Return Retorno

    End Function

    ''' <summary>
    ''' Empties the product grid and puts the time and total boxes back to zero before another entry
    ''' is loaded.
    ''' </summary>
    Private Sub LimpaTotais()

        Try

            GridControl2.DataSource = Nothing

            txtTempoSemPedidos.Text = "00:00:00"

            txtTotalProdutos.Text = FormatNumber(0, 2)

        Catch ex As Exception

        End Try

    End Sub

    Private Sub UpdateGrid()

        Try

            'Obtains information from GridView
            GridView2.PostEditor()
            GridView2.UpdateCurrentRow()

        Catch ex As Exception

        End Try

    End Sub

    Private Sub ListViewMapaMesas_DoubleClick(ByVal sender As Object, ByVal e As System.EventArgs) Handles lstMapa.DoubleClick

        Try

            Call SelecionaMesa()

        Catch ex As Exception

        End Try

    End Sub

    Private Sub PwBtSelecionar_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles PwBtSelecionar.Click

        Try

            Call SelecionaMesa()

        Catch ex As Exception

        End Try

    End Sub

    ''' <summary>
    ''' Takes the text of the first selected item, not a re-queried code, as the result. With
    ''' nothing selected it returns without closing.
    ''' </summary>
    Private Sub SelecionaMesa()

        Dim Indice As Integer

        Dim Quantidade_Itens As Integer

        Try

            Quantidade_Itens = lstMapa.Items.Count

            If Quantidade_Itens = 0 Then

                Exit Sub

            End If

            For Indice = 0 To Quantidade_Itens - 1

                If lstMapa.Items(Indice).Selected = True Then

                    RetornoMesaMapa = lstMapa.Items.Item(Indice).Text.ToString
                    Me.Close()

                    Exit For

                End If

            Next Indice

        Catch ex As Exception

            MsgBox("Erro: " & ex.Message)

        End Try

    End Sub

    Private Sub ListViewMapaMesas_KeyDown(ByVal sender As Object, ByVal e As System.Windows.Forms.KeyEventArgs) Handles lstMapa.KeyDown

        Try

            ' Only Enter selects. Other keys fall through to the list's normal navigation.
            If e.KeyCode = Keys.Enter Then

                Call SelecionaMesa()

                e.Handled = False

                Exit Sub

            End If

        Catch ex As Exception

        End Try

    End Sub

#End Region

    Private Sub PwBtFim_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles PwBtFim.Click

        Try

            Call FechaTela()

        Catch ex As Exception

        End Try

    End Sub

    ''' <summary>
    ''' Runs on every repaint, so the form is kept maximized and focus keeps returning to the list.
    ''' </summary>
    Private Sub FRM_Vendas_Mapa_Mesas_Paint(ByVal sender As System.Object, ByVal e As System.Windows.Forms.PaintEventArgs) Handles MyBase.Paint

        Try

            Me.WindowState = FormWindowState.Maximized

            Me.Focus()

            lstMapa.Focus()

        Catch ex As Exception

        End Try

    End Sub

End Class
