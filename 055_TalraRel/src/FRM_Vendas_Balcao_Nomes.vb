' Shows pending counter orders or asks for a customer name, depending on the mode string the
' caller puts in TpTela before the form loads. In "ListaPendentes" mode, GridControl1 lists the
' pending orders and GridControl2 shows the items of the focused one. The user can filter the
' list, pick an order or delete it. Every other mode shrinks the form to a single name box.
' Results reach the caller only through the shared fields UsarCLS.NomeTelaBalcao and
' UsarCLS.CupomTelaBalcao: PageLoad clears them on open, SelectPedido fills them, and CloseFRM
' empties them again on cancel. SelectRow copies the focused row into arzNumeroCupom and
' arzNomeCliente, which the item, select and delete paths then read.
Option Strict Off
Option Explicit On

Imports DevExpress.XtraEditors
Imports System.Data.OleDb

Partial Public Class FRM_Vendas_Balcao_Nomes
    ''' <summary>
    ''' Must be set before Load, since PageLoad branches on it. It is compared with the exact
    ''' strings "ListaPendentes", "SuspenderPedidoBalcao" and "Nome_Recebimento". Any other value
    ''' gets the compact layout with the receiving title.
    ''' </summary>
    Public TpTela As String
    ''' <summary>
    ''' Filled by SelectRow from the focused row's display text. GradePreenche(False) uses it as the
    ''' argument of the item query, and CancelaPendente uses it as the pending coupon to cancel.
    ''' </summary>
    Public arzNumeroCupom As String
    Public arzNomeCliente As String
    ''' <summary>
    ''' Read once, when the form object is built, from the "Caixa" section with "1" as the default.
    ''' The config value is converted to Boolean implicitly, which Option Strict Off allows. It only
    ''' matters in touch mode with TpTela = "Nome_Recebimento".
    ''' </summary>
    Private TecladoAutomatico As Boolean = FuncoesDados.ReadConfig("Caixa", "Teclado Automatico Nome Balcao", "1", UsarCLS.arqConfig)

    Public Sub New()
        MyBase.New()

        'This call is required by the Windows Form Designer.
        InitializeComponent()

    End Sub

    ''' <summary>
    ''' If PageLoad returns False, including after a caught exception, the form closes before the
    ''' user can act. Any exception here is swallowed.
    ''' </summary>
    Private Sub FRM_Lista_Produtos_Load(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles MyBase.Load
        Try
            If Me.PageLoad = False Then
                Me.Close()
            End If
        Catch ex As Exception

        End Try
    End Sub

    ''' <summary>
    ''' The result becomes True only when the end of the Try is reached. Failures are reported
    ''' through MontaMsgErro and MontaInsertErro and leave it False, which makes Load close the
    ''' form.
    ''' </summary>
    Private Function PageLoad() As Boolean
        PageLoad = False

        UsarCLS.RotinaErro = "PageLoad"
        Try
            ' --------------------------------------------------------
            ' error handling code
            ' --------------------------------------------------------
            UsarCLS.FormularioProgramaErro = "Lista de Balcao Pendente"
            UsarCLS.ExeProgramaErro = "SelleRio Principal"
            ' --------------------------------------------------------
            ' Limpa o nome do Frm Balcao
            ' --------------------------------------------------------
            UsarCLS.NomeTelaBalcao = ""
            UsarCLS.CupomTelaBalcao = ""

            ' List mode uses the full-size layout from the designer and fills the pending-order
            ' grid.
            If TpTela = "ListaPendentes" Then
                FuncoesDados.Muda_Texto(Me, ":: Lista de Balcão Pendentes ::")
                FuncoesDados.Muda_Texto(Me.GBox1, " Busca")
                Me.cbTipoBusca.SelectedIndex = 0
                FuncoesDados.MudaVisibilidade(sbtTeclado, True)
                FuncoesDados.MudaVisibilidade(sbtFinaliza, True)
                FuncoesDados.MudaVisibilidade(sbtFim, True)

                '------------------------------------------------------------------------------------------
                ' preenche a grade
                '------------------------------------------------------------------------------------------
                If GradePreenche(True) = False Then
                    Return False
                End If


            Else


                ' Name-entry modes differ only in the title text; the layout below is the same for
                ' all of them.
                If TpTela = "SuspenderPedidoBalcao" Then
                    FuncoesDados.Muda_Texto(Me, ":: Nome Balcão Pendente ::")
                Else
                    FuncoesDados.Muda_Texto(Me, ":: Recebimento ::")
                End If
                FuncoesDados.Muda_Texto(Me.GBox1, "")
                ' Moves and resizes the controls into a small dialog: a 384x29 text box at (16,40)
                ' inside a 416x80 group box, on a 464x144 form.
                FuncoesDados.MudaLocal(txtBuscaRapida, CType(16, Integer), CType(40, Integer))
                FuncoesDados.MudaLocal(PanelControl2, CType(8, Integer), CType(8, Integer))
                FuncoesDados.MudaLocal(PictureBox1, CType(16, Integer), CType(16, Integer))
                FuncoesDados.MudaLocal(lblEntre_Nome, CType(24, Integer), CType(15, Integer))
                FuncoesDados.MudaTamanho(txtBuscaRapida, CType(384, Integer), CType(29, Integer))
                FuncoesDados.MudaTamanho(GBox1, CType(416, Integer), CType(80, Integer))
                FuncoesDados.MudaTamanho(PanelControl2, CType(440, Integer), CType(96, Integer))
                FuncoesDados.MudaTamanho(Me, CType(464, Integer), CType(144, Integer))
                FuncoesDados.BloqueiaMenu(PbMenuOperacoesSeleciona)
                FuncoesDados.MudaVisibilidade(PbMenuOperacoes, True)
                FuncoesDados.MudaVisibilidade(PowerButtonFim, True)
                FuncoesDados.MudaVisibilidade(Menu_Barra_Espaco, True)
                FuncoesDados.MudaVisibilidade(cbTipoBusca, True)
                FuncoesDados.MudaVisibilidade(btFiltrar, True)
                FuncoesDados.MudaVisibilidade(btRestaurar, True)
                FuncoesDados.MudaVisibilidade(Me.GridControl1, True)
                FuncoesDados.MudaVisibilidade(Me.GridControl2, True)
                FuncoesDados.MudaVisibilidade(Me.lblEntre_Nome, False)
                FuncoesDados.MudaVisibilidade(Me.PictureBox1, False)
                FuncoesDados.MudaVisibilidade(Me.PbRodape, True)

                ' On a touch screen in receiving mode, the three side buttons are hidden and the
                ' form grows to 470x218. Every other case keeps the buttons visible.
                If UsarCLS.UsandoTouch And TpTela = "Nome_Recebimento" Then
                    FuncoesDados.MudaVisibilidade(sbtTeclado, False)
                    FuncoesDados.MudaVisibilidade(sbtFinaliza, False)
                    FuncoesDados.MudaVisibilidade(sbtFim, False)

                    FuncoesDados.MudaTamanho(Me.GBox1, CType(420, Integer), CType(155, Integer))
                    FuncoesDados.MudaTamanho(PanelControl2, CType(445, Integer), CType(175, Integer))
                    FuncoesDados.MudaTamanho(Me, CType(470, Integer), CType(218, Integer))
                Else
                    FuncoesDados.MudaVisibilidade(sbtTeclado, True)
                    FuncoesDados.MudaVisibilidade(sbtFinaliza, True)
                    FuncoesDados.MudaVisibilidade(sbtFim, True)
                End If

                FuncoesDados.MudaFonte(Me.txtBuscaRapida, 14)

            End If

            '------------------------------------------------------------------------------------------
            ' posiciona o foco
            '------------------------------------------------------------------------------------------
            System.Windows.Forms.Application.DoEvents()
            Me.GridControl1.Focus()

            ' In touch receiving mode with the automatic keyboard enabled, the form collects the
            ' name through the on-screen keyboard and closes from inside Load. The user never
            ' works with the form itself in this case. A blank entry leaves the shared name empty,
            ' which the caller sees as a cancel.
            If UsarCLS.UsandoTouch = True And TpTela = "Nome_Recebimento" AndAlso Me.TecladoAutomatico Then
                Me.AbreTeclado()
                If Me.txtBuscaRapida.Text.Trim = "" Then
                    UsarCLS.NomeTelaBalcao = ""
                    Me.Close()
                Else
                    ' The name is upper-cased but not trimmed. For example, "  ana " becomes "
                    ' ANA ".
                    UsarCLS.NomeTelaBalcao = UCase(Me.txtBuscaRapida.Text)
                    Me.Close()
                End If
            End If

            PageLoad = True


        Catch ex As System.Exception
            UsarCLS.MontaMsgErro(ex.Message, True)
            UsarCLS.MontaInsertErro(ex.Message)
        End Try

    End Function
    ''' <summary>
    ''' True loads the whole pending list into GridControl1, and False loads the items of
    ''' arzNumeroCupom into GridControl2. Only the True path reaches the focus handling below. An
    ''' exception returns False.
    ''' </summary>
    Private Function GradePreenche(ByVal GridControlPedido As Boolean) As Boolean
        GradePreenche = False

        UsarCLS.RotinaErro = "GradePreenche"
        Try
            '----------------------------------------------------------------------------------------------------------------------
            ' Preenchendo o GridControlPedido
            '----------------------------------------------------------------------------------------------------------------------
            If GridControlPedido = True Then
                If FuncoesDados.CarregaGridTotalLocal(UsarCLS.ConexaoDados, Me.GridControl1, "Execute Balcao_Pendente_Carrega_Grade", False) = False Then
                    Return False
                End If
                GradePreenche = True
            Else
                ' SelectRow must have set arzNumeroCupom first. The value is formatted as a number
                ' before it is appended to the command text.
                If FuncoesDados.CarregaGridTotalLocal(UsarCLS.ConexaoDados, Me.GridControl2, "Execute Balcao_Pendente_Carrega_Grade_Produtos " & FuncoesDados.Formata_Numerico_Dados(Me.arzNumeroCupom), False) = False Then
                    Return False
                Else
                    Return True
                End If
            End If

            ' The result is already True here. An empty list only moves focus to the search box so
            ' the user can type a new search.
            If Me.GridView1.RowCount = 0 Then
                Me.txtBuscaRapida.Focus()
                Exit Function
            End If
            '------------------------------------------------------------------------------------------
            ' posiciona o foco
            '------------------------------------------------------------------------------------------
            System.Windows.Forms.Application.DoEvents()
            Me.GridControl1.Focus()

        Catch ex As System.Exception
            UsarCLS.MontaMsgErro(ex.Message, True)
            UsarCLS.MontaInsertErro(ex.Message)
        End Try
    End Function


    ''' <summary>
    ''' Esc cancels through CloseFRM, which clears the shared results. F7 focuses the search box and
    ''' F6 focuses the search-type combo.
    ''' </summary>
    Private Sub FRM_Lista_Produtos_KeyDown(ByVal sender As Object, ByVal e As System.Windows.Forms.KeyEventArgs) Handles MyBase.KeyDown
        Try
            If e.KeyCode = 27 Then
                CloseFRM()
                e.Handled = False
                Exit Sub
            End If

            If e.KeyCode = System.Windows.Forms.Keys.F7 Then
                txtBuscaRapida.Focus()
                e.Handled = False
                Exit Sub
            End If

            If e.KeyCode = System.Windows.Forms.Keys.F6 Then
                cbTipoBusca.Focus()
                e.Handled = False
                Exit Sub
            End If

        Catch ex As System.Exception
        End Try
    End Sub

    Private Sub PowerButtonFim_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles PowerButtonFim.Click
        Try
            CloseFRM()
        Catch ex As System.Exception
        End Try
    End Sub

    ''' <summary>
    ''' Clears both shared results before closing, so the caller treats the form as cancelled.
    ''' </summary>
    Private Sub CloseFRM()
        Try
            UsarCLS.NomeTelaBalcao = ""
            UsarCLS.CupomTelaBalcao = ""
            Me.Close()
        Catch ex As System.Exception
        End Try
    End Sub

    ''' <summary>
    ''' Reloads the full pending list, which discards any filter that was applied.
    ''' </summary>
    Private Sub btRestaurar_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles btRestaurar.Click
        Try
            GradePreenche(True)
        Catch ex As System.Exception
        End Try
    End Sub

    ''' <summary>
    ''' Returns True only when a real data row is focused and its coupon text is not empty. A
    ''' negative handle means no data row has focus. The column names must match the ones returned
    ''' by the load and filter procedures. The two fields are overwritten even when the coupon turns
    ''' out empty.
    ''' </summary>
    Private Function SelectRow() As Boolean
        SelectRow = False

        Try
            ' --------------------------------------------------------
            ' analisa se a grade esta vazia 
            ' e retorna
            ' --------------------------------------------------------
            If Me.GridView1.DataRowCount = 0 Then
                SelectRow = False
                Exit Function
            End If
            If Me.GridView1.FocusedRowHandle < 0 Then
                SelectRow = False
                Exit Function
            End If
            ' --------------------------------------------------------
            ' seleciona a linha
            ' --------------------------------------------------------
            Me.arzNumeroCupom = Me.GridView1.GetRowCellDisplayText(Me.GridView1.FocusedRowHandle, "Nº Cupom Balcão")
            Me.arzNomeCliente = Me.GridView1.GetRowCellDisplayText(Me.GridView1.FocusedRowHandle, "Nome Balcão Pendente")

            If Me.arzNumeroCupom <> "" Then
                SelectRow = True
                Exit Function
            End If

            SelectRow = False
            Exit Function

        Catch ex As System.Exception
            MsgBox(ex.Message)
        End Try
    End Function

    ''' <summary>
    ''' Clicking a row refreshes the item grid for that order.
    ''' </summary>
    Private Sub GridView1_Click(ByVal sender As Object, ByVal e As System.EventArgs) Handles GridView1.Click
        Try
            SelectProduto()
        Catch ex As System.Exception
        End Try
    End Sub

    ''' <summary>
    ''' Selects the focused row and then loads its items. It returns False if no row is usable or
    ''' the item load fails.
    ''' </summary>
    Private Function SelectProduto() As Boolean
        SelectProduto = False

        Try
            If SelectRow() = False Then
                SelectProduto = False
                Exit Function
            End If

            If Me.GradePreenche(False) Then

                SelectProduto = True
                Exit Function
            Else

                SelectProduto = False
                Exit Function
            End If

        Catch ex As System.Exception
            MsgBox(ex.Message)
        End Try
    End Function

    Private Sub btFiltrar_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles btFiltrar.Click
        Try
            PesquisaFiltraGrade()
        Catch ex As System.Exception
        End Try
    End Sub

    ''' <summary>
    ''' Builds the filter call from the search type, the text and a like-search flag. Empty text
    ''' reloads the full list instead of filtering.
    ''' </summary>
    Private Sub PesquisaFiltraGrade()

        UsarCLS.RotinaErro = "PesquisaFiltraGrade1"
        Try
            Dim MontaConsultaBusca As String
            Dim varTipoBusca As Boolean
            Dim varBuscaInput As String

            If Me.txtBuscaRapida.Text = "" Then
                GradePreenche(True)
                Exit Sub
            End If


            Select Case Me.cbTipoBusca.SelectedIndex
                ' Index 0 is a partial text search: "ana" is sent as "%ana%" with the flag True.
                ' Index 1 sends the numeric text unchanged with the flag False.
                Case 0
                    varTipoBusca = True
                    varBuscaInput = "%" & Me.txtBuscaRapida.Text & "%"
                Case 1
                    varTipoBusca = False
                    varBuscaInput = Me.txtBuscaRapida.Text
            End Select

            ' The item grid is emptied because its rows belonged to an order that may no longer be
            ' in the filtered list.
            Me.GridControl2.DataSource = Nothing
            MontaConsultaBusca = "Execute Balcao_Pendente_Filtra_Grade " & FuncoesDados.Formata_Texto_Dados(Me.cbTipoBusca.Text) & "," & FuncoesDados.Formata_Texto_Dados(varBuscaInput) & "," & FuncoesDados.Formata_Booelano_Dados(varTipoBusca)

            ' --------------------------------------------------------
            ' carrega a lista
            ' --------------------------------------------------------
            If FuncoesDados.CarregaGridTotalLocal(UsarCLS.ConexaoDados, Me.GridControl1, MontaConsultaBusca, False) = False Then
                FuncoesDados.MontaMsgBox("Erro ao carregar os dados da lista !", 3, UsarCLS.paf_nome)
                Exit Sub
            End If

            ' When there are results, focus moves to the first row, but its items are not loaded
            ' until a click or a navigation key runs SelectProduto.
            If Me.GridView1.RowCount = 0 Then
                FuncoesDados.MontaMsgBox("Nenhum registro encontrado!", 1, UsarCLS.paf_nome)
                Me.txtBuscaRapida.Focus()
                Exit Sub
            Else
                Me.GridView1.FocusedRowHandle = 0
                System.Windows.Forms.Application.DoEvents()
                Me.GridControl1.Focus()
            End If

        Catch ex As System.Exception
            UsarCLS.MontaMsgErro(ex.Message, True)
            UsarCLS.MontaInsertErro(ex.Message)
        End Try
    End Sub


    ''' <summary>
    ''' Enter in the search box either filters or confirms the name, depending on the mode.
    ''' </summary>
    Private Sub txtBuscaRapida_KeyDown(ByVal sender As Object, ByVal e As System.Windows.Forms.KeyEventArgs) Handles txtBuscaRapida.KeyDown
        Try
            If e.KeyCode = 13 Then
                AnalisaEnter()
                e.Handled = False
            End If

        Catch ex As System.Exception
        End Try

    End Sub

    ''' <summary>
    ''' List mode filters the grid; name modes validate the typed name and close the form. The
    ''' return value is never assigned, so it is always False.
    ''' </summary>
    Private Function AnalisaEnter() As Boolean

        Try
            If TpTela = "ListaPendentes" Then
                PesquisaFiltraGrade()
            Else
                SelectPedido()
            End If

        Catch ex As System.Exception

        End Try

    End Function

    ''' <summary>
    ''' AbreTeclado does nothing outside touch receiving mode, so clicking the box has no effect
    ''' elsewhere.
    ''' </summary>
    Private Sub txtBuscaRapida_Click(ByVal sender As Object, ByVal e As System.EventArgs) Handles txtBuscaRapida.Click
        Try
            AbreTeclado()
        Catch ex As System.Exception
        End Try
    End Sub
    ''' <summary>
    ''' Enter returns the focused order to the caller. Delete (key code 46) starts the cancellation
    ''' of that pending order.
    ''' </summary>
    Private Sub GridView1_KeyDown(ByVal sender As Object, ByVal e As System.Windows.Forms.KeyEventArgs) Handles GridView1.KeyDown
        Try
            If e.KeyCode = 13 Then
                SelectPedido()
                e.Handled = False
                Exit Sub
            End If

            If e.KeyCode = 46 Then
                CancelaPendente()
                e.Handled = False
                Exit Sub
            End If

        Catch ex As System.Exception
            MsgBox(ex.Message)
        End Try
    End Sub

    Private Sub PbMenuOperacoesSeleciona_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles PbMenuOperacoesSeleciona.Click
        Try
            SelectPedido()
        Catch ex As System.Exception
        End Try
    End Sub

    ''' <summary>
    ''' In list mode, the selected coupon and name are published to the shared fields. In name
    ''' modes, only the name is published and the coupon stays empty from PageLoad. The form closes
    ''' only on success. A blank name clears the box, warns the user and keeps the form open.
    ''' </summary>
    Private Function SelectPedido() As Boolean
        SelectPedido = False

        Try

            If TpTela = "ListaPendentes" Then
                If SelectRow() = False Then
                    SelectPedido = False
                    Exit Function
                End If
                UsarCLS.CupomTelaBalcao = Me.arzNumeroCupom
                UsarCLS.NomeTelaBalcao = Me.arzNomeCliente
            Else
                If Me.txtBuscaRapida.Text.Trim <> "" Then
                    ' The name is upper-cased without trimming, and Trim is used only for the
                    ' blank test.
                    UsarCLS.NomeTelaBalcao = UCase(Me.txtBuscaRapida.Text)
                Else
                    FuncoesDados.LimpaeFoco(txtBuscaRapida, True)
                    MsgBox("O nome não pode ficar em branco !", MsgBoxStyle.Exclamation, UsarCLS.paf_nome)
                    Exit Function
                End If

            End If

            SelectPedido = True
            Me.Close()

        Catch ex As System.Exception
            MsgBox(ex.Message)
        End Try
    End Function

    ''' <summary>
    ''' This applies only in list mode. Free text allows up to 100 characters; the numeric search
    ''' allows up to 8 digits with numeric formatting. The box is cleared so text typed under one
    ''' search type is not reused under the other.
    ''' </summary>
    Private Sub cbTipoBusca_SelectionChangeCommitted(ByVal sender As Object, ByVal e As System.EventArgs) Handles cbTipoBusca.SelectionChangeCommitted
        Try
            If TpTela = "ListaPendentes" Then
                Select Case Me.cbTipoBusca.SelectedIndex
                    Case 0
                        Me.txtBuscaRapida.Formatacao = Controles.TextoNumerico.TipoFormatacao.NENHUMA
                        Me.txtBuscaRapida.MaxLength = 100
                    Case 1
                        Me.txtBuscaRapida.Formatacao = Controles.TextoNumerico.TipoFormatacao.NUMERICO
                        Me.txtBuscaRapida.MaxLength = 8
                End Select
                Me.txtBuscaRapida.Text = ""
            End If
        Catch ex As System.Exception
        End Try
    End Sub

    Private Sub cbTipoBusca_KeyDown(ByVal sender As Object, ByVal e As System.Windows.Forms.KeyEventArgs) Handles cbTipoBusca.KeyDown
        Try
            ' The right arrow (key code 39) moves from the combo to the search box.
            If e.KeyCode = 39 Then
                txtBuscaRapida.Focus()
                e.Handled = False
                Exit Sub
            End If
        Catch ex As System.Exception
        End Try
    End Sub

    Private Sub cbTipoBusca_KeyPress(ByVal sender As Object, ByVal e As System.Windows.Forms.KeyPressEventArgs) Handles cbTipoBusca.KeyPress
        Try
            ' Enter in the combo is turned into a Tab so focus moves on. Marking it handled stops
            ' the Enter from being processed further.
            If e.KeyChar = Chr(13) Then
                SendKeys.Send("{Tab}")
                e.Handled = True
            End If
        Catch ex As System.Exception
        End Try
    End Sub

    ''' <summary>
    ''' Every repaint moves focus back to GridControl1.
    ''' </summary>
    Private Sub FRM_Vendas_Balcao_Nomes_Paint(ByVal sender As Object, ByVal e As System.Windows.Forms.PaintEventArgs) Handles MyBase.Paint
        Try
            Me.GridControl1.Focus()
        Catch ex As System.Exception
        End Try
    End Sub

    Private Sub GridView1_KeyUp(ByVal sender As Object, ByVal e As System.Windows.Forms.KeyEventArgs) Handles GridView1.KeyUp
        Try
            ' Up, Down, PageUp and PageDown are handled on KeyUp, when the grid has already moved
            ' its focused row, so the items shown match the new row.
            If e.KeyCode = 38 Or e.KeyCode = 40 Or e.KeyCode = 33 Or e.KeyCode = 34 Then
                SelectProduto()
                e.Handled = False
                Exit Sub
            End If
        Catch ex As System.Exception

        End Try
    End Sub

    Private Sub PbMenuDeletarPedido_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles PbMenuDeletarPedido.Click
        Try
            CancelaPendente()
        Catch ex As System.Exception
        End Try
    End Sub

    ''' <summary>
    ''' The steps run in a fixed order: pick the row, publish it to the shared fields, ask for
    ''' confirmation, ask for a password, then collect an explanation. Only after all of that do the
    ''' four data steps run, and each one stops the cancellation if it fails. Finally restores the
    ''' cursor on every exit path.
    ''' </summary>
    Private Function CancelaPendente() As Boolean
        CancelaPendente = False
        Try
            If SelectRow() = False Then
                CancelaPendente = False
                Exit Function
            End If

            UsarCLS.NomeTelaBalcao = Me.arzNomeCliente
            UsarCLS.CupomTelaBalcao = Me.arzNumeroCupom

            If MsgBox("Deletar pedido " & CStr(Me.arzNumeroCupom) & " ?", MsgBoxStyle.YesNo + MsgBoxStyle.Question, UsarCLS.paf_nome) = MsgBoxResult.No Then
                CancelaPendente = False
                Exit Function
            End If

            If FuncoesDados.TelaPassword(False, "CANCELAMENTO COMPLETO (F9)", "Visualizar", True) = False Then
                CancelaPendente = False
                Exit Function
            End If

            If FuncoesDados.TelaExpliquePadrao("Cancelamentos", "", "") = False Then
                CancelaPendente = False
                Exit Function
            End If

            Me.Cursor = Cursors.WaitCursor
            System.Windows.Forms.Application.DoEvents()


            Dim varDataAtual As String = FuncoesDados.GetDate
            ' A coupon number is derived from the terminal: terminal "3" gives 3, which is negated
            ' to -3 and stored as "-3". It is passed with the pending coupon to CupomBalcaoUpdate,
            ' and every later step uses it as the coupon number.
            Dim varNumeroCupom As String = CStr(-CDbl(FuncoesDados.UsarCLS.TerminalNumero))
            ' The reason is read only after TelaExpliquePadrao has succeeded above.
            Dim varMotivo As String = FuncoesDados.UsarCLS.arzExpliquePadrao
            Dim varCupomNome As String = FuncoesDados.UsarCLS.ConfigUsuarioNomeProvisorio

            '
            'CUPOM PENDENTE
            '
            If UsarCLS.CupomBalcaoUpdate(UsarCLS.ConexaoDados, CStr(UsarCLS.CupomTelaBalcao), varNumeroCupom) = False Then
                CancelaPendente = False
                Exit Function
            End If
            '
            'GRIF
            '
            If UsarCLS.NumeroImprimeCancelamento(UsarCLS.ConexaoDados, "CAIXA", "C:\Ms\Sellerionet\Sellerionet.ini", varNumeroCupom, varCupomNome, varDataAtual, UsarCLS.FrmVenda, varMotivo, False, "") = False Then
                CancelaPendente = False
                Exit Function
            End If
            '
            'CUPOM 
            '
            If UsarCLS.NumeroCancelaConta(UsarCLS.ConexaoDadosLocal, UsarCLS.ConexaoDados, varNumeroCupom, varMotivo, varCupomNome, UsarCLS.ConfigLoja, varDataAtual, UsarCLS.ConfigDataCaixa, False, UsarCLS.CaixaNumero, "Balcao", False) = False Then
                CancelaPendente = False
                Exit Function
            End If
            '
            'Produtos
            '
            If UsarCLS.VendaExcluiProduto(UsarCLS.ConexaoDadosLocal, UsarCLS.ConexaoDados, varNumeroCupom, 0, varMotivo, True, varCupomNome, UsarCLS.ConfigLoja, varDataAtual, UsarCLS.ConfigDataCaixa, 2, UsarCLS.ConfigEstado, UsarCLS.FrmVenda, False, False, True, False) = False Then
                CancelaPendente = False
                Exit Function
            End If

            ' After a successful delete, the item grid and shared results are cleared so the
            ' caller cannot pick up the deleted order. The list is then reloaded, and the result
            ' follows whether that reload succeeded.
            Me.GridControl2.DataSource = Nothing
            UsarCLS.CupomTelaBalcao = ""
            UsarCLS.NomeTelaBalcao = ""
            If GradePreenche(True) = True Then
                CancelaPendente = True
                Exit Function
            Else
                CancelaPendente = False
                Exit Function
            End If

        Catch ex As System.Exception
            MsgBox(ex.Message)
        Finally
            Me.Cursor = Cursors.Default
        End Try
    End Function

#Region " Teclado "


    ''' <summary>
    ''' Shows the on-screen keyboard with the given prompt. On success, it copies
    ''' FuncoesDados.VariavelInputPadrao into the control's Text through late binding on Object. On
    ''' cancel, the text is left unchanged.
    ''' </summary>
    Private Function Teclado(ByVal Objeto As Object, ByVal Texto_Teclado As String) As Boolean
        Teclado = False
        Try
            If FuncoesDados.TecladoQwertyFuncao(Texto_Teclado) = False Then
                Teclado = False
                Exit Function
            End If

            Objeto.Text = FuncoesDados.VariavelInputPadrao
            Teclado = True
        Catch ex As System.Exception
        End Try

    End Function

    ''' <summary>
    ''' Acts only on a touch screen in "Nome_Recebimento" mode and returns no meaningful value.
    ''' </summary>
    Private Function AbreTeclado() As Boolean
        Try
            ' --------------------------------------------------
            ' Caso esteja usando o TOUCH
            ' --------------------------------------------------
            If UsarCLS.UsandoTouch = True And TpTela = "Nome_Recebimento" Then
                Teclado(Me.txtBuscaRapida, "Digite o Nome do Cliente")
                Exit Function
            End If

        Catch ex As System.Exception
        Finally
        End Try

    End Function

#End Region

    Private Sub sbtTeclado_Click_1(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles sbtTeclado.Click
        Try
            If UsarCLS.UsandoTouch = True And TpTela = "Nome_Recebimento" Then
                AbreTeclado()
            End If
        Catch ex As System.Exception
            MsgBox(ex.Message)
        End Try
    End Sub

    ''' <summary>
    ''' Works like Enter in the search box: it filters in list mode and confirms the name otherwise.
    ''' </summary>
    Private Sub sbtFinaliza_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles sbtFinaliza.Click
        AnalisaEnter()
    End Sub

    ''' <summary>
    ''' Closes without clearing the shared results, unlike CloseFRM, so the caller reads whatever
    ''' values they hold at that moment.
    ''' </summary>
    Private Sub sbtFim_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles sbtFim.Click
        Try
            Me.Close()
        Catch ex As System.Exception
        End Try
    End Sub
End Class
