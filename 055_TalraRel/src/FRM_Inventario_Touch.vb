' Provides a touch-screen stock count in which each product is picked from a grid and its counted
' quantity is typed on an on-screen keyboard control. On load, the form reads whether to work
' remotely, sets up the keyboard, and fills the grid from the inventory stored procedure for the
' configured store. Timer2 keeps polling the keyboard control, showing its value and handling its
' reset request. Confirming commits the grid edits and writes every row twice: first to the local
' connection, then under a newly generated inventory code to the main connection. It then sets
' InventarioTouchOK and closes the form.
Imports ClassesSelleRioNet.ClasseFuncoesGerais
Imports System.Runtime.InteropServices

Public Class FRM_Inventario_Touch

    Public Sub New()
        MyBase.New()

        'This call is required by the Windows Form Designer.
        InitializeComponent()

        'Add any initialization after the InitializeComponent() call
    End Sub

#Region " Declaracoes "
    Dim dsPgto As New DataSet
    ''' <summary>
    ''' Read once at load from the network configuration table, then passed to the grid load, the
    ''' inventory number generation and the main-connection inserts.
    ''' </summary>
    Private Remoto As Boolean
    ''' <summary>
    ''' Becomes True only after both insert passes in FinalizaInventario succeed, just before the
    ''' form closes, so the caller can read it once the form is gone.
    ''' </summary>
    Public InventarioTouchOK As Boolean = False
#End Region

    Private Sub FRM_Observacao_Produto_Load(ByVal sender As Object, ByVal e As System.EventArgs) Handles MyBase.Load
        Try
            ' A False result, including a failed read of the web service flag that shows no
            ' message, closes the form before it is used.
            If PageLoadFRM() = False Then
                Me.Close()
                Exit Sub
            End If
        Catch ex As Exception
        End Try
    End Sub

#Region " Rotina Principal "
    Private Function PageLoadFRM() As Boolean
        PageLoadFRM = False
        ' The error routine, form and program names are set first, so any error reported through
        ' MontaMsgErro or MontaInsertErro is tagged with them.
        UsarCLS.RotinaErro = "PageLoadFRM"
        Try
            UsarCLS.FormularioProgramaErro = "Fechamento de Caixa"
            UsarCLS.ExeProgramaErro = "TalraRel"
            Me.Cursor = Cursors.WaitCursor
            LimpaTxtTela()
            ' The timer starts polling the keyboard control before it is configured; its Tick
            ' handler swallows any exception, so an early tick does no harm.
            Timer2.Enabled = True
            Application.DoEvents()
            If Me.ControleTeclado1.Configura_Teclado("Quantidade On Line") = False Then
                MontaMsgBox("Erro ao carregar teclado Touch!", 3, UsarCLS.paf_nome)
                Exit Function
            End If
            If UsarCLS.ProcuraCampoBD1("Usar Web Service", UsarCLS.ConexaoDadosLocal, "SELECT [Usar Web Service] FROM [Configurações Rede]", False) Then
                Me.Remoto = CBool2(UsarCLS.Retorno1)
            Else
                PageLoadFRM = False
                Exit Function
            End If
            ' The store code is appended straight to the procedure call, so the grid holds only
            ' that store's products.
            If CarregaGridTotalLocal(UsarCLS.ConexaoDados, GridControl1, "Execute Inventario_Fechamento_Carrega_Grade " & UsarCLS.ConfigLoja, Remoto) = False Then
                MontaMsgBox("Erro ao carregar os produtos do inventario !", 3, UsarCLS.paf_nome)
                Exit Function
            End If
            PageLoadFRM = True
        Catch ex As Exception
            UsarCLS.MontaMsgErro(ex.Message, True)
            UsarCLS.MontaInsertErro(ex.Message)
        Finally
            Me.Cursor = Cursors.Default
        End Try
    End Function
    Private Sub LimpaTxtTela()
        Try
            LimpaTxtProduto()
            Me.lblRetornoTouch.Text = Nothing
        Catch ex As Exception
        End Try
    End Sub
    Private Sub LimpaTxtProduto()
        Try
            Me.txtCodigo.Text = Nothing
            Me.txtProduto.Text = Nothing
        Catch ex As Exception
        End Try
    End Sub
    Private Sub PbMenuFim_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles PbMenuFim.Click
        Try
            CloseFRM()
        Catch ex As Exception
        End Try
    End Sub
    Private Sub PbFim_Touch_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles PbFim_Touch.Click
        Try
            CloseFRM()
        Catch ex As Exception
        End Try
    End Sub
    Private Sub CloseFRM()
        Try
            ' Closing takes two answers: a result of 7 on the first prompt cancels, and only a
            ' result of 6 on the second prompt closes the form.
            If (MontaMsgBox("Encerrar esta tela ?", 5, UsarCLS.paf_nome) = 7) Then Exit Sub
            If (MontaMsgBox("O fechamento de caixa ja foi inicializado, tem certeza que deseja encerrar esta tela ?", 5, UsarCLS.paf_nome) = 6) Then
                Me.Close()
                Exit Sub
            End If
        Catch ex As Exception
        End Try
    End Sub
    Private Sub PbMenuConfirma_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles PbMenuConfirma.Click
        Try
            FinalizaInventario()
        Catch ex As Exception
        End Try
    End Sub
    Private Sub btConfirma_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles btConfirma.Click
        Try
            FinalizaInventario()
        Catch ex As Exception
        End Try
    End Sub
    Private Function FinalizaInventario() As Boolean
        FinalizaInventario = False
        UsarCLS.RotinaErro = "FinalizaInventario"
        Dim CodigoInventario As String
        Dim DataHora As String
        Dim Motivo As String
        Dim x As Integer
        Try
            LimpaTxtProduto()
            ' Moving focus through every row makes the grid commit any pending cell edit before
            ' the values are read and the totals refreshed.
            For x = 0 To (GridView2.RowCount - 1)
                GridView2.FocusedRowHandle = x
            Next x
            GridView2.UpdateCurrentRow()
            GridView2.UpdateSummary()
            If (MontaMsgBox("Confirma este inventario ?", 5, UsarCLS.paf_nome) = 7) Then
                FinalizaInventario = False
                Exit Function
            End If
            Me.Cursor = Cursors.WaitCursor
            Application.DoEvents()
            ' The motive comes from the ini file, with the given text as the default when the key
            ' is absent.
            Motivo = UsarCLS.LeDadoArquivoIni("Inventario", "Motivo", "CONTAGEM DIARIA NO FECHAMENTO DO CAIXA", "C:\Ms\SelleRioNet\Sellerionet.ini")
            ' One timestamp is taken here and shared by every insert in both passes, so all rows
            ' of this inventory carry the same date and time.
            DataHora = CStr(Now)
            ' First pass writes each row to the local connection. It stops at the first row that
            ' fails and returns False, and nothing written before that row is removed here.
            For x = 0 To (GridView2.RowCount - 1)
                'faz ultima rodada de inventarios, marcando como Ok
                If UsarCLS.InventarioInsertProdutoL(UsarCLS.ConexaoDadosLocal, GridView2.GetRowCellDisplayText(x, "Código Produto"), GridView2.GetRowCellDisplayText(x, "Quantidade Contada"), UsarCLS.ConfigUsuarioNome, UsarCLS.ConfigDataCaixa, UsarCLS.ConfigLoja, Motivo, DataHora, False, GridView2.GetRowCellDisplayText(x, "Unidade")) = False Then
                    FinalizaInventario = False
                    Exit Function
                End If
            Next x
            ' A new GUID is sent to the procedure so that each confirmation asks for a fresh
            ' inventory number; without one, the remote pass does not run.
            If UsarCLS.ProcuraCampos1("Código Inventario", UsarCLS.ConexaoDados, "Execute InventarioGeraNumero " & Formata_Texto_Dados(System.Guid.NewGuid.ToString), Remoto) Then
                CodigoInventario = UsarCLS.Retorno1
            Else
                FinalizaInventario = False
                Exit Function
            End If
            ' Second pass writes each row, with its difference, value, purchase price and divisor,
            ' to the main connection under the generated code. A row that fails stops the loop the
            ' same way as in the first pass.
            For x = 0 To (GridView2.RowCount - 1)
                'faz ultima rodada de inventarios
                If UsarCLS.InventarioInsertProduto(UsarCLS.ConexaoDados, GridView2.GetRowCellDisplayText(x, "Código Produto"), GridView2.GetRowCellDisplayText(x, "Nome Produto"), GridView2.GetRowCellDisplayText(x, "Quantidade Contada"), GridView2.GetRowCellDisplayText(x, "Quantidade Atual"), GridView2.GetRowCellDisplayText(x, "Diferença"), GridView2.GetRowCellDisplayText(x, "Valor"), UsarCLS.ConfigUsuarioNome, UsarCLS.ConfigDataCaixa, Nothing, UsarCLS.ConfigLoja, CodigoInventario, Motivo, 0, GridView2.GetRowCellDisplayText(x, "Preço Compra"), GridView2.GetRowCellDisplayText(x, "Dividido Por"), Me.Remoto, DataHora, False, GridView2.GetRowCellDisplayText(x, "Unidade")) = False Then
                    FinalizaInventario = False
                    Exit Function
                End If
            Next x
            Me.InventarioTouchOK = True
            Me.Close()
            FinalizaInventario = True
        Catch ex As Exception
            UsarCLS.MontaMsgErro(ex.Message, True)
            UsarCLS.MontaInsertErro(ex.Message)
        Finally
            Me.Cursor = Cursors.Default
            Me.Enabled = True
        End Try
    End Function
    ''' <summary>
    ''' Performs the same focus-and-commit sweep as the start of FinalizaInventario, and returns
    ''' True when it finishes without an exception.
    ''' </summary>
    Private Function PercorreRowGrade() As Boolean
        PercorreRowGrade = False
        UsarCLS.RotinaErro = "PercorreRowGrade"
        Dim x As Integer = Nothing
        Try
            For x = 0 To (Me.GridView2.RowCount - 1)
                Me.GridView2.FocusedRowHandle = x
            Next x
            Me.GridView2.UpdateCurrentRow()
            Me.GridView2.UpdateSummary()
            PercorreRowGrade = True
        Catch ex As Exception
            UsarCLS.MontaMsgErro(ex.Message, True)
            UsarCLS.MontaInsertErro(ex.Message)
        End Try
    End Function
    Private Sub GridView2_Click(ByVal sender As Object, ByVal e As System.EventArgs) Handles GridView2.Click
        Try
            ' Rows are loaded into the text boxes only while the OK button is visible.
            If Me.PbOK_Touch.Visible = True Then CarregaProdutoTxt()
        Catch ex As Exception
        End Try
    End Sub
    Private Function CarregaProdutoTxt() As Boolean
        CarregaProdutoTxt = False
        UsarCLS.RotinaErro = "CarregaProdutoTxt"
        Try
            ' An empty grid or a negative handle means no data row is focused, so the text boxes
            ' are left unchanged.
            If Me.GridView2.DataRowCount = 0 Then
                Exit Function
            End If
            If Me.GridView2.FocusedRowHandle < 0 Then
                Exit Function
            End If
            Me.txtCodigo.Text = GridView2.GetRowCellDisplayText(GridView2.FocusedRowHandle, "Código Produto")
            Me.txtProduto.Text = CStr(GridView2.GetRowCellValue(GridView2.FocusedRowHandle, "Nome Produto"))

            CarregaProdutoTxt = True
        Catch ex As Exception
        End Try
    End Function

    ''' <summary>
    ''' The timer is switched off during the tick and back on in Finally, so a modal prompt raised
    ''' inside the tick cannot start an overlapping tick.
    ''' </summary>
    Private Sub Timer2_Tick(ByVal sender As Object, ByVal e As System.EventArgs) Handles Timer2.Tick
        Try
            Me.Timer2.Enabled = False
            ' The keyboard control asks for a full reset through its Tag. The Tag is cleared
            ' whatever the answer, so the prompt is not shown again on the next tick.
            If Convert.ToString(Me.ControleTeclado1.Tag) = "Limpa Tudo" Then
                If GridView2.RowCount > 0 Then
                    If MontaMsgBox("Zerar as quantidades contadas ?", 5, UsarCLS.paf_nome) = 6 Then
                        LimpaTxtProduto()
                        ZeraValoresGrid()
                    End If
                End If
                Me.ControleTeclado1.Tag = ""
            End If

            Me.lblRetornoTouch.Text = Me.ControleTeclado1.ExibeValor
        Catch ex As Exception
        Finally
            Me.Timer2.Enabled = True
        End Try
    End Sub
    Private Sub PbOK_Touch_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles PbOK_Touch.Click
        Try
            ColocaValorTouch(Me.txtCodigo.Text)
        Catch ex As Exception
        End Try
    End Sub
    Private Function ColocaValorTouch(ByVal Produto As String) As Boolean
        ColocaValorTouch = False
        UsarCLS.RotinaErro = "ColocaValorTouch"
        Dim x As Integer = Nothing
        Try
            ' Both a selected product code and a typed quantity are needed; if either is blank, a
            ' message is shown and the grid is left unchanged.
            If Me.txtCodigo.Text = "" Then
                MontaMsgBox("Selecione um produto e depois digite a quantidade !", 2, UsarCLS.paf_nome)
                Exit Function
            End If
            If Me.lblRetornoTouch.Text = "" Then
                MontaMsgBox("Digite a quantidade e depois click em Ok !", 2, UsarCLS.paf_nome)
                Exit Function
            End If
            ' Codes are compared after CDbl2 conversion, so each row whose code converts to the
            ' same number is updated, not only the first.
            For x = 0 To (Me.GridView2.RowCount - 1)
                If UsarCLS.CDbl2(Me.GridView2.GetRowCellDisplayText(x, "Código Produto")) = UsarCLS.CDbl2(Produto) Then
                    Me.GridView2.SetRowCellValue(x, "Quantidade Contada", UsarCLS.CDbl2(Me.lblRetornoTouch.Text))
                    ' The difference is read back from the cell just set. For example, counted 12
                    ' against current 10 gives 2, and at a unit price of 3.5 the value becomes 7.
                    Me.GridView2.SetRowCellValue(x, "Diferença", UsarCLS.CDbl2(Me.GridView2.GetRowCellDisplayText(x, "Quantidade Contada")) - UsarCLS.CDbl2(Me.GridView2.GetRowCellDisplayText(x, "Quantidade Atual")))
                    Me.GridView2.SetRowCellValue(x, "Valor", UsarCLS.CDbl2(Me.GridView2.GetRowCellDisplayText(x, "Diferença")) * UsarCLS.CDbl2(Me.GridView2.GetRowCellDisplayText(x, "Preço Unitario")))
                End If
            Next x
            Me.GridView2.UpdateCurrentRow()
            Me.GridView2.UpdateSummary()
            ' Setting the keyboard control's Tag to 2 is how the form signals it once a quantity
            ' has been applied.
            ControleTeclado1.Tag = 2
            LimpaTxtProduto()
            'para ir para a proxima linha do grid
            If Me.GridView2.FocusedRowHandle < (Me.GridView2.RowCount - 1) Then
                Me.GridView2.FocusedRowHandle = Me.GridView2.FocusedRowHandle + 1
                CarregaProdutoTxt()
            End If
            ColocaValorTouch = True
        Catch ex As Exception
            UsarCLS.MontaMsgErro(ex.Message, True)
            UsarCLS.MontaInsertErro(ex.Message)
        End Try
    End Function
    Private Function ZeraValoresGrid() As Boolean
        ZeraValoresGrid = False
        UsarCLS.RotinaErro = "ZeraValoresGrid"
        Dim x As Integer = Nothing
        Try
            For x = 0 To (Me.GridView2.RowCount - 1)
                ' Zeroing makes the difference the negative of the current stock. For example,
                ' current 10 at unit price 2 gives a difference of -10 and a value of -20.
                Me.GridView2.SetRowCellValue(x, "Quantidade Contada", 0)
                Me.GridView2.SetRowCellValue(x, "Diferença", UsarCLS.CDbl2(Me.GridView2.GetRowCellDisplayText(x, "Quantidade Contada")) - UsarCLS.CDbl2(Me.GridView2.GetRowCellDisplayText(x, "Quantidade Atual")))
                Me.GridView2.SetRowCellValue(x, "Valor", UsarCLS.CDbl2(Me.GridView2.GetRowCellDisplayText(x, "Diferença")) * UsarCLS.CDbl2(Me.GridView2.GetRowCellDisplayText(x, "Preço Unitario")))
            Next x
            Me.GridView2.UpdateCurrentRow()
            Me.GridView2.UpdateSummary()
            ZeraValoresGrid = True
        Catch ex As Exception
            UsarCLS.MontaMsgErro(ex.Message, True)
            UsarCLS.MontaInsertErro(ex.Message)
        End Try
    End Function

    Private Sub FRM_Fechamento_de_Caixa_Closing(ByVal sender As Object, ByVal e As System.ComponentModel.CancelEventArgs) Handles Me.Closing
        Try
            ' The timer is stopped while closing so that it does not tick against a form that is
            ' going away.
            Me.Timer2.Enabled = False
        Catch ex As Exception
        End Try
    End Sub

#End Region

End Class
