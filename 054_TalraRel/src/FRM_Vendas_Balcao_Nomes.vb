' Runs a counter-sale dialog that either lists pending counter orders for lookup, selection and
' cancellation, or collects a customer name in the other modes. The caller sets TpTela before
' showing the form, and PageLoad lays the form out for that mode. Results go back mainly through
' ComCLS.NomeTelaBalcao and ComCLS.CupomTelaBalcao, which are cleared on load and on Escape. In
' list mode the upper grid holds the pending orders and the lower grid holds the products of the
' order that SelectRow last captured into arzNumeroCupom. Cancelling an order runs confirmation,
' password and reason prompts, then database, fiscal-printer and grid-refresh steps in a fixed
' order through CancelaPendente and CancelaCupomFiscal.
Imports ClassesDraveDex
Imports ClassesDraveDex.Configuracoes
Imports ClassesDraveDex.ClasseFuncoesGerais
Imports System
Imports System.Windows.Forms
Imports System.Data.OleDb
Imports System.Security.Cryptography
Imports System.Xml.XPath
Imports MrPAF = ProcPAF.ClasseMrPaf
Imports System.Drawing.Printing
Imports RalreTix.Models
Imports System.Web
Imports ElroTor

Public Class FRM_Vendas_Balcao_Nomes
    Inherits DevExpress.XtraEditors.XtraForm
    ''' <summary>
    ''' Mode chosen by the caller before the form loads: "ListaPendentes" gives the pending-order
    ''' list, "SuspenderPedidoBalcao" and "Nome_Recebimento" give the compact name box. Only
    ''' "Nome_Recebimento" enables the touch keyboard paths.
    ''' </summary>
    Public TpTela As String
    ''' <summary>
    ''' Set by SelectRow from the focused pending row; GradePreenche(False) passes it to the product
    ''' query, so SelectRow must run first.
    ''' </summary>
    Public arzNumeroCupom As String
    Public arzNomeCliente As String
    ''' <summary>
    ''' The ini value defaults to "1", which VB's implicit Boolean conversion turns into True. It
    ''' matters only together with touch mode and "Nome_Recebimento" at load.
    ''' </summary>
    Dim TecladoAutomatico As Boolean = FuncoesDados.ReadConfig("Caixa", "Teclado Automatico Nome Balcao", "1", "C:\ms\dravedex\dravedex.ini")
    Dim arzMesa As String
    ''' <summary>
    ''' Running sum of the product grid's "Valor Total", kept as a string. SelectRow(True) fills it,
    ''' and CancelaCupomFiscal sends it as the amount of the non-fiscal receipt.
    ''' </summary>
    Dim arzTotalConta As String

    Private Sub FRM_Lista_Produtos_Load(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles Me.Load
        Try
            DevExpress.Skins.SkinManager.Default.RegisterAssembly(GetType(DevExpress.UserSkins.TaldaviaSelleRioSkindefault).Assembly)
            ' A False from PageLoad, including one caused by a logged exception inside it, closes
            ' the form before it is shown.
            If PageLoad() = False Then
                Me.Close()
                Exit Sub
            End If
        Catch ex As Exception
        End Try
    End Sub
    Private Function PageLoad() As Boolean
        Try
            'INICIO 
            ComCLS.NomeTelaBalcao = ""
            ComCLS.CupomTelaBalcao = ""

            ' Uses the negated terminal number as this terminal's table identifier. For example,
            ' terminal 3 gives "-3". CancelaPendente derives the same value separately as Mesa.
            arzMesa = 0 - CDbl2(Config.TerminalNumero)

            If TpTela = "ListaPendentes" Then

                Muda_Texto(Me, ":: Lista de Balcão Pendentes ::")
                Muda_Texto(GBox1, " Busca")
                ' Setting index 0 raises cboTipoBusca_SelectedIndexChanged, which sets up the
                ' search box for name searches. TpTela is already "ListaPendentes" at this point,
                ' so the handler does not skip.
                cboTipoBusca.SelectedIndex = 0

                MudaVisibilidade(sbtTeclado, True)
                MudaVisibilidade(sbtFinaliza, True)
                MudaVisibilidade(sbtFim, True)

                ' The first load of the pending list. If it fails, the form closes through the
                ' Load handler.
                If Not GradePreenche(True) Then
                    Return False
                End If

            Else

                If TpTela = "SuspenderPedidoBalcao" Then

                    Muda_Texto(Me, ":: Nome Balcão Pendente ::")

                Else

                    Muda_Texto(Me, ":: Recebimento ::")

                End If
                Muda_Texto(GBox1, "")
                ' Non-list modes shrink the form to a single name box by moving and resizing the
                ' search controls into a compact layout.
                MudaLocal(txtBuscaRapida, 16, 40)
                MudaLocal(PanelControl2, 8, 8)
                MudaLocal(PictureBox1, 16, 16)
                MudaLocal(lblEntre_Nome, 24, 15)

                MudaTamanho(txtBuscaRapida, 384, 29)
                MudaTamanho(GBox1, 416, 80)
                MudaTamanho(PanelControl2, 440, 96)
                MudaTamanho(Me, 464, 144)

                BloqueiaMenu(btnMenuOperacoesSeleciona)
                MudaVisibilidade(btnMenuOperacoes, True)
                MudaVisibilidade(btnFim, True)
                MudaVisibilidade(barMenu, True)

                MudaVisibilidade(cboTipoBusca, True)
                MudaVisibilidade(btnFiltrar, True)
                MudaVisibilidade(btnRestaurar, True)
                MudaVisibilidade(GridControl1, True)
                MudaVisibilidade(GridControl2, True)
                MudaVisibilidade(lblEntre_Nome, False)
                MudaVisibilidade(PictureBox1, False)
                MudaVisibilidade(lblRodape, True)

                ' The touch name-entry layout is taller than the plain name box.
                If ComCLS.UsandoTouch And TpTela = "Nome_Recebimento" Then
                    MudaVisibilidade(sbtTeclado, False)
                    MudaVisibilidade(sbtFinaliza, False)
                    MudaVisibilidade(sbtFim, False)
                    MudaTamanho(GBox1, 420, 155)
                    MudaTamanho(PanelControl2, 445, 175)
                    MudaTamanho(Me, 470, 218)
                Else
                    MudaVisibilidade(sbtTeclado, True)
                    MudaVisibilidade(sbtFinaliza, True)
                    MudaVisibilidade(sbtFim, True)
                End If

                MudaFonte(txtBuscaRapida, 14)

            End If

            Application.DoEvents()
            GridControl1.Focus()

            ' With the automatic keyboard on, the on-screen keyboard opens during load. The form
            ' then closes at once, publishing the upper-cased name, or an empty string if nothing
            ' was typed, so the user never interacts with the form itself.
            If ComCLS.UsandoTouch And TpTela = "Nome_Recebimento" AndAlso TecladoAutomatico Then
                AbreTeclado()
                If txtBuscaRapida.Text.Trim = "" Then
                    ComCLS.NomeTelaBalcao = ""
                    Me.Close()
                Else
                    ComCLS.NomeTelaBalcao = UCase(txtBuscaRapida.Text)
                    Me.Close()
                End If
            End If

            Return True
        Catch ex As Exception
            ComCLS.cErro.GravaLogErro(ex, Me)
        End Try
    End Function

    ''' <summary>
    ''' True reloads the pending-order list into GridControl1 and clears the product grid, so no
    ''' products from a previous selection stay visible. False loads only the products of
    ''' arzNumeroCupom into GridControl2 and returns before any focus change.
    ''' </summary>
    Private Function GradePreenche(ByVal GridControlPedido As Boolean) As Boolean

        GradePreenche = False
        Try
            If GridControlPedido = True Then
                GridControl2.DataSource = Nothing
                If Not CarregaGridTotalLocal(Config.ConexaoDados, GridControl1, "Execute Balcao_Pendente_Carrega_Grade") Then
                    Return False
                End If
                GradePreenche = True
            Else
                If Not CarregaGridTotalLocal(Config.ConexaoDados, GridControl2, "Execute Balcao_Pendente_Carrega_Grade_Produtos " & Formata_Numerico_Dados(arzNumeroCupom)) Then
                    Return False
                End If
                GradePreenche = True
                Exit Function
            End If
            ' After a list reload, an empty list sends focus to the search box and a non-empty one
            ' sends it to the grid.
            If GridView1.RowCount = 0 Then
                txtBuscaRapida.Focus()
            Else
                Application.DoEvents()
                GridControl1.Focus()
            End If
        Catch ex As Exception
            ClasseFuncoesGerais.MontaMsgErro(ex.Message)
            ClasseFuncoesGerais.MontaInsertErro(ex.Message)
        End Try
    End Function

    Private Sub FRM_Lista_Produtos_KeyDown(ByVal sender As System.Object, ByVal e As System.Windows.Forms.KeyEventArgs) Handles Me.KeyDown
        Try
            ' Escape goes through CloseFRM so the shared name and order are cleared. F7 and F6
            ' jump to the search box and the search-type box.
            If e.KeyCode = Keys.Escape Then
                CloseFRM()
                e.Handled = False
            ElseIf e.KeyCode = Keys.F7 Then 'F7
                txtBuscaRapida.Focus()
                e.Handled = False
            ElseIf e.KeyCode = Keys.F6 Then 'F6
                cboTipoBusca.Focus()
                e.Handled = False
            End If
        Catch ex As Exception
        End Try
    End Sub
    ''' <summary>
    ''' Clears the shared results before closing, so closing this way reads to the caller as
    ''' "nothing chosen".
    ''' </summary>
    Private Sub CloseFRM()
        Try
            ComCLS.NomeTelaBalcao = ""
            ComCLS.CupomTelaBalcao = ""
            Me.Close()
        Catch ex As Exception
        End Try
    End Sub

    Private Sub btnTodos_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles btnRestaurar.Click
        Try
            GradePreenche(True)
        Catch ex As Exception
        End Try
    End Sub

    ''' <summary>
    ''' Captures the focused pending row into arzNumeroCupom and arzNomeCliente and succeeds only
    ''' when the order number is non-empty. It fails quietly when the list is empty or no data row
    ''' is focused, since a negative handle means no data row. With ChecaGradeProduto, the product
    ''' grid must also have rows, and their totals are summed first.
    ''' </summary>
    Private Function SelectRow(Optional ByVal ChecaGradeProduto As Boolean = False) As Boolean

        SelectRow = False
        Try
            If GridView1.DataRowCount = 0 Then
                Exit Function
            End If

            If GridView1.FocusedRowHandle < 0 Then
                Exit Function
            End If

            If ChecaGradeProduto Then
                If GridView2.DataRowCount = 0 Then
                    MsgBox("Selecione um registro !", MsgBoxStyle.Information + MsgBoxStyle.OkOnly, Config.paf_nome)
                    Exit Function
                End If
                arzTotalConta = "0"
                ' Example: product rows of 10.50 and 4.50 leave arzTotalConta as "15".
                For i As Integer = 0 To GridView2.RowCount - 1
                    arzTotalConta = CDbl2(arzTotalConta) + CDbl2(GridView2.GetRowCellValue(i, "Valor Total"))
                Next
            End If

            arzNumeroCupom = GridView1.GetRowCellDisplayText(GridView1.FocusedRowHandle, "Nº Cupom Balcão")
            arzNomeCliente = GridView1.GetRowCellDisplayText(GridView1.FocusedRowHandle, "Nome Balcão Pendente")

            If arzNumeroCupom <> "" Then
                SelectRow = True
            Else
                SelectRow = False
            End If

        Catch ex As Exception
            MsgBox(ex.Message)
        End Try

    End Function

    ''' <summary>
    ''' Clicking or moving through the pending list reloads the product grid for the newly focused
    ''' order.
    ''' </summary>
    Private Sub GridView1_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles GridView1.Click
        Try
            SelectProduto()
        Catch ex As Exception
        End Try
    End Sub

    Private Function SelectProduto() As Boolean
        SelectProduto = False
        Try

            If SelectRow() = False Then
                Exit Function
            End If

            If GradePreenche(False) Then
                SelectProduto = True
            Else
                SelectProduto = False
            End If

        Catch ex As Exception
            MsgBox(ex.Message)
        End Try
    End Function

    Private Sub btnFiltrar_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles btnFiltrar.Click
        Try
            PesquisaFiltraGrade()
        Catch ex As Exception
        End Try

    End Sub

    ''' <summary>
    ''' An empty search box restores the full list. Otherwise the stored procedure receives the
    ''' search-type text, the search text and a flag that is True only for name searches.
    ''' </summary>
    Private Sub PesquisaFiltraGrade()
        Dim Comando As String
        Dim Tipofiltro As Boolean
        Dim TextoBusca As String
        Try

            If txtBuscaRapida.Text = "" Then
                GradePreenche(True)
                Exit Sub
            End If

            Select Case cboTipoBusca.SelectedIndex
                Case 0 'Nome
                    Tipofiltro = True
                    ' A name search is wrapped in % wildcards, so "ana" becomes "%ana%" and
                    ' matches the fragment anywhere. An order-number search is sent as typed.
                    TextoBusca = "%" & txtBuscaRapida.Text & "%"

                Case 1 'Nº Cupom
                    Tipofiltro = False
                    TextoBusca = txtBuscaRapida.Text
            End Select

            ' The product grid is cleared because the filtered list may no longer contain the
            ' order whose products were shown.
            GridControl2.DataSource = Nothing
            Comando = "Execute Balcao_Pendente_Filtra_Grade " & Formata_Texto_Dados(cboTipoBusca.Text) & _
                "," & Formata_Texto_Dados(TextoBusca) & _
                "," & Formata_Booelano_Dados(Tipofiltro)


            If Not CarregaGridTotalLocal(Config.ConexaoDados, GridControl1, Comando) Then
                MontaMsgBox("Erro ao carregar os dados da lista !", 3, Config.paf_nome)
                Exit Sub
            End If
            If GridView1.RowCount = 0 Then
                MontaMsgBox("Nenhum registro encontrado!", 1, Config.paf_nome)
                txtBuscaRapida.Focus()
            Else
                ' The first result is focused so that Enter or Delete act on a real row straight
                ' away.
                GridView1.FocusedRowHandle = 0
                Application.DoEvents()
                GridControl1.Focus()
            End If


        Catch ex As Exception
            ClasseFuncoesGerais.MontaMsgErro(ex.Message)
            ClasseFuncoesGerais.MontaInsertErro(ex.Message)
        End Try

    End Sub

    Private Sub txtBuscaRapida_KeyDown(ByVal sender As System.Object, ByVal e As System.Windows.Forms.KeyEventArgs) Handles txtBuscaRapida.KeyDown
        Try
            If e.KeyCode = Keys.Return Then
                AnalisaEnter()
                e.Handled = False
            End If

        Catch ex As Exception
        End Try
    End Sub

    ''' <summary>
    ''' Enter in the search box, and the finish button, filter the list in list mode. In name mode
    ''' they try to accept the typed name.
    ''' </summary>
    Private Function AnalisaEnter() As Boolean
        Try
            If TpTela = "ListaPendentes" Then
                PesquisaFiltraGrade()
            Else
                SelectPedido()
            End If
        Catch ex As Exception
        End Try
    End Function

    Private Sub txtBuscaRapida_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles txtBuscaRapida.Click
        Try
            AbreTeclado()
        Catch ex As Exception
        End Try
    End Sub

    ''' <summary>
    ''' In the pending list, Enter selects the focused order and Delete starts its full
    ''' cancellation.
    ''' </summary>
    Private Sub GridView1_KeyDown(ByVal sender As System.Object, ByVal e As System.Windows.Forms.KeyEventArgs) Handles GridView1.KeyDown
        Try
            If e.KeyCode = Keys.Return Then
                SelectPedido()
                e.Handled = False
            ElseIf e.KeyCode = Keys.Delete Then
                CancelaPendente()
                e.Handled = False
            End If
        Catch ex As Exception
            MsgBox(ex.Message)
        End Try
    End Sub

    ''' <summary>
    ''' In list mode, publishes the focused order's number and name. In name modes, publishes the
    ''' upper-cased name and refuses a blank one, keeping the form open. The form closes only on
    ''' success.
    ''' </summary>
    Private Function SelectPedido() As Boolean
        SelectPedido = False
        Try

            If TpTela = "ListaPendentes" Then
                If SelectRow() = False Then
                    Exit Function
                End If

                ComCLS.CupomTelaBalcao = arzNumeroCupom
                ComCLS.NomeTelaBalcao = arzNomeCliente
            Else
                'Nao esta cancelando o cupom e sim mudando o nome do cupom:
                If txtBuscaRapida.Text.Trim <> "" Then

                    ComCLS.NomeTelaBalcao = UCase(txtBuscaRapida.Text)

                Else
                    LimpaeFoco(Me.txtBuscaRapida)
                    MsgBox("O nome não pode ficar em branco !", MsgBoxStyle.Exclamation + MsgBoxStyle.OkOnly, Config.paf_nome)
                    Exit Function
                End If
            End If
            SelectPedido = True
            Me.Close()
        Catch ex As Exception
            MsgBox(ex.Message)
        End Try

    End Function

    Private Sub cboTipoBusca_KeyDown(ByVal sender As Object, ByVal e As System.Windows.Forms.KeyEventArgs) Handles cboTipoBusca.KeyDown
        Try
            If e.KeyCode = Keys.Right Then
                txtBuscaRapida.Focus()
                e.Handled = False
            End If
        Catch ex As Exception
        End Try

    End Sub
    Private Sub cboTipoBusca_KeyPress(ByVal sender As Object, ByVal e As System.Windows.Forms.KeyPressEventArgs) Handles cboTipoBusca.KeyPress
        Try
            ' Enter in the search-type box is turned into Tab to move to the next control. Setting
            ' Handled stops the Enter key being processed further.
            If e.KeyChar = Chr(13) Then
                SendKeys.Send("{Tab}")
                e.Handled = True
            End If
        Catch ex As Exception
        End Try
    End Sub

    Private Sub FRM_Vendas_Balcao_Nomes_Paint(ByVal sender As Object, ByVal e As System.Windows.Forms.PaintEventArgs) Handles MyBase.Paint
        Try
            ' Focus is put back on the pending grid every time the form repaints.
            GridControl1.Focus()
        Catch ex As Exception
        End Try
    End Sub

    ''' <summary>
    ''' KeyUp is used so that the grid has already moved its focused row before the products are
    ''' reloaded for it.
    ''' </summary>
    Private Sub GridView1_KeyUp(ByVal sender As Object, ByVal e As System.Windows.Forms.KeyEventArgs) Handles GridView1.KeyUp
        Try
            If e.KeyCode = Keys.Up Or e.KeyCode = Keys.Down Or e.KeyCode = Keys.PageUp Or e.KeyCode = Keys.PageDown Then
                SelectProduto()
                e.Handled = False
            End If
        Catch ex As Exception
        End Try
    End Sub
    ''' <summary>
    ''' Cancels a pending order end to end. Each failed or declined step exits early, and the
    ''' Finally block restores the cursor on every exit path. The shared name and order are
    ''' published before the confirmation, so they stay set if the user declines or a later step
    ''' fails.
    ''' </summary>
    Private Function CancelaPendente() As Boolean
        CancelaPendente = False
        Try

            ' Passing True also requires the order to have product rows and computes arzTotalConta
            ' for the fiscal receipt.
            If SelectRow(True) = False Then
                Exit Function
            End If

            ComCLS.NomeTelaBalcao = arzNomeCliente
            ComCLS.CupomTelaBalcao = arzNumeroCupom

            If MsgBox("Deletar pedido " & arzNumeroCupom & " ?", MsgBoxStyle.Question + MsgBoxStyle.YesNo, Config.paf_nome) = MsgBoxResult.No Then
                Exit Function
            End If

            If Not TelaPassword(False, "CANCELAMENTO COMPLETO (F9)", "Visualizar") Then
                Exit Function
            End If

            ' The reason entered in this prompt is read from arzExpliquePadrao a few lines below.
            If Not TelaExpliquePadrao("Cancelamentos", "", "") Then
                Exit Function
            End If

            Me.Cursor = Cursors.WaitCursor
            Application.DoEvents()

            ' Timestamp, table, reason and user are captured once, so every cancellation call
            ' below records the same values.
            Dim Data_Hora As String = GetDate()
            Dim Mesa As String = -CDbl(Config.TerminalNumero)
            Dim Expliquepadrao As String = arzExpliquePadrao
            Dim Usuario As String = Config.ConfigUsuarioNomeProvisorio

            If Not ComCLS.CupomBalcaoUpdate(Config.ConexaoDados, ComCLS.CupomTelaBalcao, Mesa) Then
                Exit Function
            End If

            If Not ComCLS.NumeroImprimeCancelamento(Config.ConexaoDados, "CAIXA", "C:\Ms\Dravedex\Dravedex.ini", Mesa, Usuario, Data_Hora, ComCLS.FrmVenda, Expliquepadrao) Then
                Exit Function
            End If

            ' Pending management-report text is discarded in the pre-payment distribution and
            ' debit-store modes. Otherwise it is printed as a "Cancelamentos" report. ECF_OK
            ' records whether printing succeeded or the user chose to continue, and
            ' CancelaCupomFiscal later reads it to pick its path.
            If Not ComCLS.TextoCaixaECF = "" Then
                If Config.MODO_SISTEMA = ModoSistema.Servidor_Distribuicao_Pre_Pagamento Or Config.MODO_SISTEMA = ModoSistema.Loja_Debito Then
                    ComCLS.TextoCaixaECF = ""
                Else
                    If UsarECF.ImprimeRelatorioGerencialECF(Config.Config_Perifericos_Modelo_ECF, ComCLS.TextoCaixaECF, "Cancelamentos", Config.ConfigEstado, _
                                ComCLS.comTempECF, Config.Config_Perifericos_Serie_ECF, Config.ConexaoDadosLocal, Config.Config_Data_Movimento_ECF, Config.CaixaNumero, _
                                ConfigLoja, Config.Config_Perifericos_Numero_ECF, True, ComCLS.Verifica_GECF_Remoto, True) = True Then
                        ComCLS.TextoCaixaECF = ""
                        FrmEvento()
                        ECF_OK = True
                    Else
                        If MsgBox("Ocorreu um erro ao imprimir o Gerencial no ECF, deseja continuar ?", MsgBoxStyle.Question + MsgBoxStyle.YesNo, "ECF") = MsgBoxResult.No Then
                            ECF_OK = False
                            Exit Function
                        Else
                            FrmEvento()
                            ECF_OK = True
                        End If
                    End If
                End If
            End If

            If Not ComCLS.NumeroCancelaConta(Config.ConexaoDadosLocal, Config.ConexaoDados, Mesa, Expliquepadrao, Usuario, ConfigLoja, Data_Hora, Config.ConfigDataCaixa, False, Config.CaixaNumero, "Balcao") Then
                Return False
            End If

            ' The order of steps depends on the printer model. For G-ECF, products are removed and
            ' the shared order number is cleared before CancelaCupomFiscal runs. For other
            ' printers, the fiscal cancellation runs first and the removal comes after it.
            If ComCLS.UsandoECF And Config.Config_Perifericos_Modelo_ECF = "G-ECF" Then

                If Not UsarECF.ValidaGECF(True) Then
                    Return False
                End If

                If Not ComCLS.VendaExcluiProduto(Config.ConexaoDadosLocal, Config.ConexaoDados, Mesa, 0, Expliquepadrao, True, Usuario, ConfigLoja, Data_Hora, Config.ConfigDataCaixa, 2, Config.ConfigEstado, ComCLS.FrmVenda, False, False, True, False, True) Then
                    Return False
                End If

                GridControl2.DataSource = Nothing
                ComCLS.CupomTelaBalcao = ""
                ComCLS.NomeTelaBalcao = ""

                If Not CancelaCupomFiscal() Then
                    Return False
                End If
            Else

                If Not CancelaCupomFiscal() Then
                    Return False
                End If

                If Not ComCLS.VendaExcluiProduto(Config.ConexaoDadosLocal, Config.ConexaoDados, Mesa, 0, Expliquepadrao, True, Usuario, ConfigLoja, Data_Hora, Config.ConfigDataCaixa, 2, Config.ConfigEstado, ComCLS.FrmVenda) Then
                    Return False
                End If

                GridControl2.DataSource = Nothing
                ComCLS.CupomTelaBalcao = ""
                ComCLS.NomeTelaBalcao = ""

                If Not ComCLS.CancelaProdutoCanceladoECF(arzMesa, Config.ConexaoDados, False) Then
                    Return False
                End If

            End If

            ' The list is reloaded so the cancelled order disappears. The method's result then
            ' follows whether that reload succeeded.
            If GradePreenche(True) Then
                CancelaPendente = True
            Else
                CancelaPendente = False
            End If

        Catch ex As Exception
            MsgBox(ex.Message)
        Finally
            Me.Cursor = Cursors.Default
        End Try

    End Function

    ''' <summary>
    ''' Shows the QWERTY keyboard with Texto_Teclado as its prompt. The typed value is copied into
    ''' the control's Text only when the keyboard reports success, so a cancelled keyboard leaves
    ''' the text unchanged.
    ''' </summary>
    Private Function Teclado(ByVal Objeto As Object, ByVal Texto_Teclado As String) As Boolean
        Teclado = False
        Try
            If Not TecladoQwertyFuncao(Texto_Teclado) Then
                Exit Function
            End If
            Objeto.Text = VariavelInputPadrao
            Teclado = True
        Catch ex As Exception
        End Try
    End Function

    ''' <summary>
    ''' Opens the keyboard only for touch name entry. In every other case it does nothing, which
    ''' makes clicking the search box harmless in list mode.
    ''' </summary>
    Private Function AbreTeclado() As Boolean
        Try
            If ComCLS.UsandoTouch And TpTela = "Nome_Recebimento" Then
                Teclado(txtBuscaRapida, "Digite o Nome do Cliente")
            Else
                Exit Function
            End If

        Catch ex As Exception
        Finally

        End Try

    End Function

    Private Sub sbtTeclado_Click_1(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles sbtTeclado.Click
        Try
            If ComCLS.UsandoTouch And TpTela = "Nome_Recebimento" Then
                AbreTeclado()
            End If

        Catch ex As Exception
            MsgBox(ex.Message)
        End Try

    End Sub

    ''' <summary>
    ''' Shares the Enter path, so the finish button filters in list mode and accepts the name in the
    ''' other modes.
    ''' </summary>
    Private Sub sbtFinaliza_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles sbtFinaliza.Click
        AnalisaEnter()
    End Sub
    Private Sub sbtFim_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles sbtFim.Click
        Try
            ' Closes without clearing the shared name and order, so any value already published by
            ' SelectPedido stays visible to the caller.
            Me.Close()
        Catch ex As Exception
        End Try
    End Sub

    ''' <summary>
    ''' Returns True at once when no fiscal printer is used. If the earlier report step did not
    ''' leave ECF_OK set, it issues a non-fiscal receipt for arzTotalConta, asking for a receipt
    ''' number when none is stored. Otherwise it cancels through G-ECF or through the printer's own
    ''' cancel command.
    ''' </summary>
    Private Function CancelaCupomFiscal() As Boolean

        Try

            If Not ComCLS.UsandoECF Then Return True

            If Not ECF_OK Then
                If Trim(ComCLS.NumeroBNF) <> "" Then
                Else
                    If Not TelaNotaFiscalNumero() Then
                        CancelaCupomFiscal = False
                        Exit Function
                    End If
                End If
                ' Exiting here leaves the function at its default False.
                If Not ComCLS.EmiteImpressoBNF(arzMesa, ConfigLoja, Config.ConexaoDados, Config.ConexaoDadosLocal, ComCLS.NumeroBNF, 0, Config.CaixaNumero, _
                                               ClienteEcfNfe.Nome, ClienteEcfNfe.CPF, arzTotalConta, "0", arzTotalConta, "0", "0", "0", "0", "0", "0", "0", "999") Then
                    Exit Function
                End If
            Else
                If Config.Config_Perifericos_Modelo_ECF.Equals("G-ECF") = True Then
                    If Not UsarECF.ValidaGECF(True) Then
                        CancelaCupomFiscal = False
                        Exit Function
                    End If

                    ' Records the cancellation in the G-ECF tables under code "0020" for the order
                    ' currently held in ComCLS.CupomTelaBalcao.
                    If Not ComCLS.GravaBancoGECF(Config.ConexaoDados, False, "0020", Now, "", ComCLS.CupomTelaBalcao, Config.ConexaoDadosLocal, False, False, False, 0, 0, 0, 0, 0, 0, 0, 0, False, arzMesa, "", "", "", "", ComCLS.FrmVenda, "", 0, False, "", "", False, 0, 0, False, "", False, "0", "0", "0", "", _
                                                 0, 0D, Nothing, 0D, False, False, True, Nothing, "0", Nothing, False, "Cartao", False) Then
                        CancelaCupomFiscal = False
                        Exit Function
                    End If

                Else
                    ' A blank printer serial triggers the printer check. The check repeats while
                    ' it returns True, the serial is still blank and the user agrees to retry. If
                    ' the check returns False, the loop ends and cancellation goes ahead with
                    ' whatever serial is stored.
                    If Config.Config_Perifericos_Serie_ECF.Trim = "" Then
                        Do While TelaChecaECF(False)
                            If Config.Config_Perifericos_Serie_ECF.Trim = "" Then
                                If MsgBox("Erro ao verificar o ECF, tentar novamente ?", MsgBoxStyle.Question + MsgBoxStyle.YesNo, Config.paf_nome) <> MsgBoxResult.Yes Then
                                    Exit Do
                                End If
                            Else
                                Exit Do
                            End If
                        Loop
                    End If
                    If Not UsarECF.CupomImprimeCancelaECF(Config.Config_Perifericos_Modelo_ECF, ConfigLoja, arzMesa, Config.ConfigEstado, Config.Config_Perifericos_Serie_ECF, Config.Config_Perifericos_Checar_Venda_Bruta, _
                        Config.TerminalNumero, Config.Config_Perifericos_Imprimir_Conferencia_Produtos, Config.Config_Vendas_Regime_Especial, True, ComCLS.comTempECF, Config.ConexaoDados, Config.Config_Perifericos_Numero_ECF, Config.Config_Data_Movimento_ECF, Config.CaixaNumero, Config.ConexaoDadosLocal, True) Then
                        Return False
                    End If
                End If
            End If

            Return True
        Catch ex As Exception
            MsgBox(ex.Message)
        End Try

    End Function

    Private Sub btnFim_ItemClick(ByVal sender As System.Object, ByVal e As DevExpress.XtraBars.ItemClickEventArgs) Handles btnFim.ItemClick
        Try
            CloseFRM()
        Catch ex As Exception
        End Try
    End Sub

    Private Sub btnMenuOperacoesSeleciona_ItemClick(ByVal sender As System.Object, ByVal e As DevExpress.XtraBars.ItemClickEventArgs) Handles btnMenuOperacoesSeleciona.ItemClick
        Try
            SelectPedido()
        Catch ex As Exception
        End Try
    End Sub

    Private Sub btnMenuDeletarPedido_ItemClick(ByVal sender As System.Object, ByVal e As DevExpress.XtraBars.ItemClickEventArgs) Handles btnMenuDeletarPedido.ItemClick
        Try
            CancelaPendente()
        Catch ex As Exception
        End Try
    End Sub
    Private Sub cboTipoBusca_SelectedIndexChanged(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles cboTipoBusca.SelectedIndexChanged
        Try
            ' Search-type changes only reconfigure the box in list mode. Name searches accept text
            ' up to 100 characters, and order searches accept integers of up to 8 digits. The box
            ' is emptied so text of the old type is not kept.
            If TpTela <> "ListaPendentes" Then Exit Sub
            Select Case cboTipoBusca.SelectedIndex
                Case 0 'Nome
                    txtBuscaRapida.Formatacao = Controles.TextoNumerico.TipoFormatacao.sTexto
                    txtBuscaRapida.MaxLength = 100

                Case 1 'Nº Cupom
                    txtBuscaRapida.Formatacao = Controles.TextoNumerico.TipoFormatacao.sInteiro
                    txtBuscaRapida.MaxLength = 8

            End Select
            txtBuscaRapida.Text = ""
        Catch ex As Exception
        End Try
    End Sub
End Class
