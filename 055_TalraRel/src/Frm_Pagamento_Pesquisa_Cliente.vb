''' <summary>
''' Shows a customer search dialog, or a cardholder/operator search in card mode, that fills a grid
''' from a stored-procedure call and hands the chosen row back through shared fields on UsarCLS. The
''' constructor sizes and styles the form for touch or desktop use. Load then clears the shared
''' result fields, restores the last search criterion from the ini file and lays out the optional
''' store filter. It can also run an initial search from CodigoInicioArz, LojaInicioArz, CPFArz or
''' CNPJArz, which the caller must set before the form loads. Searches go through
''' PesquisaFiltraGrade from Enter, the filter button or the touch keyboard, and selection goes
''' through SelecionaLinhaGrid, which writes the customer number, store and external code to UsarCLS
''' and closes the form.
''' </summary>
Public Class FRM_Pagamento_Pesquisa_Cliente
    ''' <summary>
    ''' Stays True until the first Paint, so the initial focus choice in the Paint handler runs only
    ''' once.
    ''' </summary>
    Dim OpenTela As Boolean = True
    ''' <summary>
    ''' Tells the touch keyboard button which control to fill: 0 is the store combo and 2 is the
    ''' search box; it is held as a string and compared against numbers in PbTeclado_Touch_Click.
    ''' </summary>
    Dim ObjFoco As String
    ''' <summary>
    ''' These public inputs are read only in PageLoad, so they must be assigned between New and
    ''' showing the form; a code whose CDbl2 value is above zero triggers an initial code search.
    ''' </summary>
    Public CodigoInicioArz As String
    Public LojaInicioArz As String
    ''' <summary>
    ''' When True the grid switches to the card/operator column set (company, badge, birth date)
    ''' instead of the customer set (phone, address).
    ''' </summary>
    Public ProcuraCartaoArz As Boolean
    ''' <summary>
    ''' CPFArz takes precedence over CNPJArz; either search runs after any initial code search, so
    ''' its result replaces that grid.
    ''' </summary>
    Public CPFArz As String
    Public CNPJArz As String

    Public Sub New()
        MyBase.New()
        InitializeComponent()

        'posiciona objetos na tela
        If Not PosicionaObjetos() Then
            ' If layout fails the user is warned and Close is called straight from the
            ' constructor.
            MontaMsgBox("Erro ao carregar Tela!", 2, UsarCLS.paf_nome)
            Me.Close()
            Exit Sub
        End If
    End Sub

#Region "Form"
    Private Sub FRM_Pesquisa_Clientes_Revendas_Load(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles MyBase.Load
        Try

            ' A False result closes the form; PageLoad has already reported and logged its own
            ' error.
            If Not PageLoad() Then
                Me.Close()
            End If
        Catch ex As Exception

        End Try
    End Sub
    Private Function PageLoad() As Boolean
        PageLoad = False
        ' RotinaErro records the current routine name for the error reporting done by MontaMsgErro
        ' and MontaInsertErro.
        UsarCLS.RotinaErro = "PageLoad"
        Try
            'limpa variavel
            CancelaTxt()

            'carre valor do ini
            Dim StrIni As String = UsarCLS.LeDadoArquivoIni("Telas", "Cliente", "3", "C:\Ms\MisterChefNet\Misterchefnet.ini")
            ' Clearing the shared fields first means that a dialog closed without a selection
            ' leaves them at VazioTxt. The saved criterion index is range-checked: "9" or "-1"
            ' fall back to index 3, while "2" selects item 2. Setting SelectedIndex raises
            ' SelectedIndexChanged, which clears the search text and sets its formatting.
            If CDbl2(StrIni) < 0 Or CDbl2(StrIni) > 5 Then 'se estiver fora da faixa, zera
                cBoxPesquisa.SelectedIndex = 3
            Else
                cBoxPesquisa.SelectedIndex = StrIni
            End If

            'se não estiver usando busca por loja, so monstro uma unica grade
            If Not UsarCLS.Config_Controle_Usar_Busca_Cliente_Loja Then
                'esconde
                cbLoja.Visible = False
                lblLoja.Visible = False

                ' With no store filter, the criterion combo and search box move left to x=16 and
                ' x=272 and widen to 232 and 344 to take the hidden store combo's space.
                MudaLocal(cBoxPesquisa, 16, 24)
                MudaTamanho(cBoxPesquisa, 232, 33)

                MudaLocal(txtBuscaRapida, 272, 24)
                MudaTamanho(txtBuscaRapida, 344, 32)
            Else
                cbLoja.Visible = True
                lblLoja.Visible = True

                ' With the store filter, the two controls start at 184 and 368 and shrink, leaving
                ' the left side for the store combo.
                MudaLocal(cBoxPesquisa, 184, 24)
                MudaTamanho(cBoxPesquisa, 160, 33)

                MudaLocal(txtBuscaRapida, 368, 24)
                MudaTamanho(txtBuscaRapida, 248, 32)

                ' Lists the distinct Loja values from Clientes; if this fails PageLoad returns
                ' False, so the form closes.
                If Not PreencheComboBox(cbLoja, "SELECT DISTINCT(Loja) FROM [Clientes] ORDER BY [Loja]", "Loja", "Loja") Then
                    MsgBox("Erro ao carregar as lojas !", 16, UsarCLS.paf_nome)
                    Exit Function
                End If
                If cbLoja.Items.Count > 0 Then
                    ' A store is preselected only when the list has items: LojaInicioArz if it is
                    ' above zero, otherwise the configured store.
                    If CDbl2(LojaInicioArz) > 0 Then
                        cbLoja.Text = LojaInicioArz
                    Else
                        cbLoja.Text = UsarCLS.ConfigLoja
                    End If
                End If

            End If

            'Monta gride colunas
            If Not ProcuraCartaoArz Then 'se tiver usando opção cartao, é operadores, se não, cliente
                ' Customer mode: code, phone, name and address columns.
                Col_Empresa.Visible = False
                Col_Codigo.Visible = True
                Col_Telefone.Visible = True
                Col_Nome.Visible = True
                Col_Cracha.Visible = False
                Col_Endereco.Visible = True
                Col_Nascimento.Visible = False
                Col_Loja.Visible = False
                Col_Codigo_Externo.Visible = False
            Else
                ' Card mode: company, code, name, badge and birth date columns.
                Col_Empresa.Visible = True
                Col_Codigo.Visible = True
                Col_Telefone.Visible = False
                Col_Nome.Visible = True
                Col_Cracha.Visible = True
                Col_Endereco.Visible = False
                Col_Nascimento.Visible = True
                Col_Loja.Visible = False
                Col_Codigo_Externo.Visible = False
            End If

            've se existe codigo incial da tela
            If CDbl2(CodigoInicioArz) > 0 Then
                'faz pesquisa
                If Not cbLoja.Visible Then 've se tem controle por loja
                    ' The index is set before the text because the SelectedIndexChanged handler
                    ' clears txtBuscaRapida; the reverse order would search with an empty box.
                    cBoxPesquisa.SelectedIndex = 4
                    txtBuscaRapida.Text = CodigoInicioArz
                    PesquisaFiltraGrade()
                Else
                    ' With the store filter shown, the initial code search runs only when a store
                    ' is also given; otherwise the grid starts empty.
                    If CDbl2(LojaInicioArz) > 0 Then
                        cBoxPesquisa.SelectedIndex = 4
                        txtBuscaRapida.Text = CodigoInicioArz
                        cbLoja.Text = LojaInicioArz
                        PesquisaFiltraGrade()
                    End If
                End If
            End If

            'CPF Inicial
            If CPFArz <> "" Then
                ' Index 6 is used for CPF and 7 for CNPJ, set before the text for the same reason
                ' as above.
                cBoxPesquisa.SelectedIndex = 6
                txtBuscaRapida.Text = CPFArz
                PesquisaFiltraGrade()
            ElseIf CNPJArz <> "" Then
                cBoxPesquisa.SelectedIndex = 7
                txtBuscaRapida.Text = CNPJArz
                PesquisaFiltraGrade()
            End If


            'direcina foco
            ObjFoco = 2

            'retorna
            PageLoad = True
        Catch ex As Exception
            ' Errors are shown and logged, and PageLoad stays False, which makes the Load handler
            ' close the form.
            UsarCLS.MontaMsgErro(ex.Message, True)
            UsarCLS.MontaInsertErro(ex.Message)
        End Try
    End Function

#End Region

#Region "Posiciona objetos"
    'faz posicionamendo dos objetos na tela
    Private Function PosicionaObjetos() As Boolean
        PosicionaObjetos = False
        UsarCLS.RotinaErro = "PosicionaObjetos"
        Try
            'USANDO TELAS TOUCH?
            If (UsarCLS.UsandoTouch) Then

                ' Touch mode makes the form 480 high instead of 400, uses larger bold fonts, and
                ' is the only mode that shows the three touch buttons.
                Me.Size = New Drawing.Size(776, 480)

                GridView2.Appearance.Row.Font = New Font("Arial", 24.0!, FontStyle.Bold)
                GridView2.Appearance.FocusedRow.Font = New Font("Arial", 16.0!, FontStyle.Bold)
                GridView2.Appearance.FocusedCell.Font = New Font("Arial", 16.0!, FontStyle.Bold)
                GridView2.Appearance.HeaderPanel.Font = New Font("Arial", 16.0!, FontStyle.Bold)
                GridView2.Appearance.FooterPanel.Font = New Font("Arial", 16.0!, FontStyle.Bold)
                Col_Codigo.AppearanceCell.Font = New Font("Arial", 16.0!, FontStyle.Bold)
                Col_Telefone.AppearanceCell.Font = New Font("Arial", 16.0!, FontStyle.Bold)
                Col_Nome.AppearanceCell.Font = New Font("Arial", 16.0!, FontStyle.Bold)
                Col_Endereco.AppearanceCell.Font = New Font("Arial", 16.0!, FontStyle.Bold)
                Col_Codigo.AppearanceHeader.Font = New Font("Arial", 14.0!, FontStyle.Bold)
                Col_Telefone.AppearanceHeader.Font = New Font("Arial", 14.0!, FontStyle.Bold)
                Col_Nome.AppearanceHeader.Font = New Font("Arial", 14.0!, FontStyle.Bold)
                Col_Endereco.AppearanceHeader.Font = New Font("Arial", 14.0!, FontStyle.Bold)

                PbTeclado_Touch.Visible = True
                PbOK_Touch.Visible = True
                PbFim_Touch.Visible = True

            Else

                Me.Size = New Drawing.Size(776, 400)

                GridView2.Appearance.Row.Font = New Font("Arial", 8.25!, FontStyle.Regular)
                GridView2.Appearance.FocusedRow.Font = New Font("Arial", 8.25!, FontStyle.Regular)
                GridView2.Appearance.FocusedCell.Font = New Font("Arial", 8.25!, FontStyle.Regular)
                GridView2.Appearance.HeaderPanel.Font = New Font("Arial", 8.25!, FontStyle.Regular)
                GridView2.Appearance.FooterPanel.Font = New Font("Arial", 8.25!, FontStyle.Regular)
                Col_Codigo.AppearanceCell.Font = New Font("Arial", 8.25!, FontStyle.Regular)
                Col_Telefone.AppearanceCell.Font = New Font("Arial", 8.25!, FontStyle.Regular)
                Col_Nome.AppearanceCell.Font = New Font("Arial", 8.25!, FontStyle.Regular)
                Col_Endereco.AppearanceCell.Font = New Font("Arial", 8.25!, FontStyle.Regular)
                Col_Codigo.AppearanceHeader.Font = New Font("Arial", 8.25!, FontStyle.Regular)
                Col_Telefone.AppearanceHeader.Font = New Font("Arial", 8.25!, FontStyle.Regular)
                Col_Nome.AppearanceHeader.Font = New Font("Arial", 8.25!, FontStyle.Regular)
                Col_Endereco.AppearanceHeader.Font = New Font("Arial", 8.25!, FontStyle.Regular)

                PbTeclado_Touch.Visible = False
                PbOK_Touch.Visible = False
                PbFim_Touch.Visible = False

            End If

            Me.StartPosition = FormStartPosition.CenterScreen

            'retorna
            PosicionaObjetos = True
        Catch ex As Exception
        End Try
    End Function
#End Region

#Region "Cancela Txt"
    'Cancela Txt
    Private Sub CancelaTxt()
        Try
            'cliente 
            UsarCLS.ClienteNumeroCFG = VazioTxt
            UsarCLS.ClienteLojaCFG = VazioTxt
            'telas
            UsarCLS.CartaoNumeroCFG = VazioTxt
        Catch ex As Exception
        End Try
    End Sub
#End Region

#Region "Esta pesquisando novamente "
    Private Sub PesquisaFiltraGrade()
        UsarCLS.RotinaErro = "PesquisaFiltraGrade1"
        Try
            've se esta com conteudo
            If txtBuscaRapida.Text = "" Then
                Call MontaMsgBox("Use algum critério !", 2, UsarCLS.paf_nome)
                Call LimpaeFoco(txtBuscaRapida, False)
                Exit Sub
            End If

            've se atende ao minimo do web
            If UsarCLS.TemWEB And txtBuscaRapida.Text.Length < 3 Then
                Call MontaMsgBox("Só serão aceitos acima de 2 caracteres !", 2, UsarCLS.paf_nome)
                Call LimpaeFoco(txtBuscaRapida, False)
                Exit Sub
            End If

            'fazendo pesquisa com loja, então tem q existir loja na pesquisa
            If cbLoja.Visible And cbLoja.Text = "" Then
                Call MontaMsgBox("Coloque o nº da loja do cliente !", 2, UsarCLS.paf_nome)
                Call LimpaeFoco(cbLoja, False)
                Exit Sub
            End If

            'fazendo pesquisa com loja, então tem q existir loja na pesquisa
            If cbLoja.Visible And Not IsNumeric(cbLoja.Text) Then
                Call MontaMsgBox("Apenas números serão aceitos no campo loja !", 2, UsarCLS.paf_nome)
                Call LimpaeFoco(cbLoja, False)
                Exit Sub
            End If

            'inicializa grid2
            Dim Campos As String

            ' The command is chosen by the criterion's text. For example, "Código" with 123 and
            ' store 1 gives Execute Pesquisa_Clientes_Numerico with the formatted "Código", 123
            ' and 1. "Telefone" passes the text as typed, and any other criterion wraps it in %,
            ' so "silva" is sent as "%silva%".
            Select Case cBoxPesquisa.Text
                Case "Código"
                    Campos = "Execute Pesquisa_Clientes_Numerico "
                    Campos &= Formata_Texto_Dados(cBoxPesquisa.Text)
                    Campos &= "," & Formata_Numerico_Dados(txtBuscaRapida.Text)
                Case "Telefone"
                    Campos = "Execute Pesquisa_Clientes_Texto "
                    Campos &= Formata_Texto_Dados(cBoxPesquisa.Text)
                    Campos &= "," & Formata_Texto_Dados(txtBuscaRapida.Text)
                Case Else
                    Campos = "Execute Pesquisa_Clientes_Texto "
                    Campos &= Formata_Texto_Dados(cBoxPesquisa.Text)
                    Campos &= "," & Formata_Texto_Dados("%" & txtBuscaRapida.Text & "%")
            End Select

            've se tem loja, q nao tem loja padrao
            If Not cbLoja.Visible Then
                Campos &= "," & Formata_Numerico_Dados(UsarCLS.ConfigLoja)
            Else
                Campos &= "," & Formata_Numerico_Dados(cbLoja.Text)
            End If

            ' If loading fails, a message is shown and focus is not moved.
            If Not CarregaGridTotalLocal(UsarCLS.ConexaoDados, GridControl2, Campos, False) Then
                Call MontaMsgBox("Erro ao carregar a lista, tente novamente!", 3, UsarCLS.paf_nome)
                Exit Sub
            End If

            ' An empty result sends focus back to the search box so the user can retype.
            If GridView2.RowCount = 0 Then
                Call MontaMsgBox("Nenhum registro encontrado !", 1, UsarCLS.paf_nome)
                txtBuscaRapida.Focus()
                Exit Sub
            End If

            'seta foco
            Application.DoEvents()
            GridControl2.Focus()

        Catch ex As Exception
            UsarCLS.MontaMsgErro(ex.Message, True)
            UsarCLS.MontaInsertErro(ex.Message)
        End Try
    End Sub
#End Region

#Region "pesquisa e enter"
    Private Sub txtBuscaRapida_KeyDown(ByVal sender As System.Object, ByVal e As System.Windows.Forms.KeyEventArgs) Handles txtBuscaRapida.KeyDown
        Try

            ' Enter (13) in the search box runs the search.
            If e.KeyCode = 13 Then
                PesquisaFiltraGrade()
                e.Handled = False
                Exit Sub
            End If


        Catch ex As Exception
        End Try
    End Sub
#End Region

#Region "Click Send Pesquisa"
    Private Sub chkClientes_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles chkClientes.Click
        Try


            ' Keeps at least one of the two check boxes checked: unchecking the last one re-checks
            ' the other.
            If Not chkClientes.Checked And Not chkRevendas.Checked Then
                chkRevendas.Checked = True
                Application.DoEvents()
            End If

            txtBuscaRapida.Focus()
        Catch ex As Exception
        End Try
    End Sub
    Private Sub chkRevendas_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles chkRevendas.Click
        Try


            ' The mirror rule: unchecking resellers while customers is also unchecked re-checks
            ' customers.
            If Not chkRevendas.Checked And Not chkClientes.Checked Then
                chkClientes.Checked = True
                Application.DoEvents()
            End If

            LimpaeFoco(txtBuscaRapida, False)
        Catch ex As Exception
        End Try
    End Sub

    Private Sub btFiltrar_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles btFiltrar.Click
        Try

            PesquisaFiltraGrade()
        Catch ex As Exception
        End Try
    End Sub
#End Region

#Region "Duplo Click Grid Cliente"
    'Selecionar Linha do Grid
    Private Function SelecionaLinhaGrid() As Boolean
        SelecionaLinhaGrid = False
        Try

            've se esta cum linhas
            If GridView2.RowCount = 0 Then
                SelecionaLinhaGrid = False
                Exit Function
            End If
            've se esta em cima da linha
            If GridView2.FocusedRowHandle < 0 Then
                SelecionaLinhaGrid = False
                Exit Function
            End If

            'Confirma seleção?
            If CDbl(MontaMsgBox("Selecionar cliente?", 4, UsarCLS.paf_nome)) = 7 Then
                SelecionaLinhaGrid = False
                Exit Function
            End If
            'informa
            UsarCLS.ClienteNumeroCFG = GridView2.GetRowCellDisplayText(GridView2.FocusedRowHandle, "Código Cliente")
            UsarCLS.ClienteLojaCFG = GridView2.GetRowCellDisplayText(GridView2.FocusedRowHandle, "Loja")
            'tela cartao
            UsarCLS.CartaoNumeroCFG = GridView2.GetRowCellDisplayText(GridView2.FocusedRowHandle, "Código Externo")

            'fecha tela
            Me.Close()

            'retorna
            SelecionaLinhaGrid = True
        Catch ex As Exception
        End Try
    End Function
    Private Sub GridControl2_DoubleClick(ByVal sender As Object, ByVal e As System.EventArgs) Handles GridControl2.DoubleClick
        Try

            'chama selecionar cliente
            SelecionaLinhaGrid()
        Catch ex As Exception
        End Try
    End Sub
#End Region

#Region "Picker Pesquisar por"
    Private Sub cBoxPesquisa_SelectedIndexChanged(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles cBoxPesquisa.SelectedIndexChanged
        Try
            'limpa texto
            txtBuscaRapida.Text = ""

            ' Indexes 0 and 5 use Estoque formatting with maximum lengths 8 and 20; every other
            ' criterion is free text up to 50 characters. The text is cleared on every change.
            Select Case cBoxPesquisa.SelectedIndex
                Case 0
                    txtBuscaRapida.Formatacao = Controles.TextoNumerico.TipoFormatacao.Estoque
                    txtBuscaRapida.MaxLength = 8
                Case 5
                    txtBuscaRapida.Formatacao = Controles.TextoNumerico.TipoFormatacao.Estoque
                    txtBuscaRapida.MaxLength = 20
                Case Else
                    txtBuscaRapida.Formatacao = Controles.TextoNumerico.TipoFormatacao.Nenhum
                    txtBuscaRapida.MaxLength = 50

            End Select

        Catch ex As Exception
            UsarCLS.MontaMsgErro(ex.Message, True)
            UsarCLS.MontaInsertErro(ex.Message)
        End Try
    End Sub
    Private Sub cBoxPesquisa_KeyPress(ByVal sender As Object, ByVal e As System.Windows.Forms.KeyPressEventArgs) Handles cBoxPesquisa.KeyPress, cbLoja.KeyPress
        Try

            ' Enter in the criterion or store combo is turned into Tab to move to the next
            ' control, and Handled keeps the Enter key from going further.
            If e.KeyChar = Chr(13) Then
                SendKeys.Send("{Tab}")
                Application.DoEvents()
                e.Handled = True
            End If
        Catch ex As Exception
        End Try
    End Sub
#End Region

#Region "Selecionar Linha"
    Private Sub GridControl2_KeyDown(ByVal sender As Object, ByVal e As System.Windows.Forms.KeyEventArgs) Handles GridControl2.KeyDown

        Try
            ' Enter on the grid selects the focused row, just as a double click does.
            If e.KeyCode = 13 Then
                SelecionaLinhaGrid()
                e.Handled = False
                Exit Sub
            End If

        Catch ex As Exception
        End Try
    End Sub
#End Region

#Region "Fechar com Esc"
    Private Sub FRM_Pesquisa_Clientes_Revendas_KeyDown(ByVal sender As Object, ByVal e As System.Windows.Forms.KeyEventArgs) Handles MyBase.KeyDown

        Try
            ' Esc (27) closes without selecting, leaving the shared fields as CancelaTxt cleared
            ' them.
            If e.KeyCode = 27 Then
                Me.Close()
                e.Handled = False
                Exit Sub
            End If

        Catch ex As Exception
        End Try

    End Sub
#End Region

#Region "Direciona Foco"
    'Direciona Foco
    Private Sub FRM_Pagamento_Pesquisa_Cliente_Paint(ByVal sender As Object, ByVal e As System.Windows.Forms.PaintEventArgs) Handles MyBase.Paint
        Try

            ' On the first paint only, focus goes to the search box when the grid is empty, or to
            ' the grid when an initial search loaded rows.
            If OpenTela Then

                If GridView2.DataRowCount = 0 Then
                    txtBuscaRapida.Focus()
                Else
                    GridControl2.Focus()
                End If
            End If
            OpenTela = False

        Catch ex As Exception

        End Try
    End Sub
#End Region

#Region "Esc"
    Private Sub cBoxPesquisa_KeyDown(ByVal sender As Object, ByVal e As System.Windows.Forms.KeyEventArgs) Handles cBoxPesquisa.KeyDown

        Try
            ' Left arrow (37) is passed on unhandled.
            If e.KeyCode = 37 Then
                e.Handled = False
                Exit Sub
            End If

        Catch ex As Exception
        End Try

    End Sub
#End Region

#Region "Botoes"
    'bt Fim
    Private Sub PbFim_Touch_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles PbFim_Touch.Click
        Try
            Me.Close()
        Catch ex As Exception

        End Try
    End Sub
    'bt OK
    Private Sub PbOK_Touch_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles PbOK_Touch.Click
        Try

            ' The touch OK button selects the focused row, like a double click.
            SelecionaLinhaGrid()
        Catch ex As Exception

        End Try
    End Sub
#End Region

#Region "Clicks"
    Private Sub txtBuscaRapida_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles txtBuscaRapida.Click
        Try
            ' Clicking the search box makes it the target of the keyboard button.
            ObjFoco = 2
            'desabilita clique botao teclado
            PbTeclado_Touch.Enabled = False

            'se for touch, chama funcao teclado
            If UsarCLS.UsandoTouch Then

                ' When the keyboard returns True the text is already stored, so the search runs at
                ' once.
                If TecladoQwerty(txtBuscaRapida) Then
                    PesquisaFiltraGrade()
                End If

            End If

        Catch ex As Exception

        Finally
            PbTeclado_Touch.Enabled = True
        End Try
    End Sub

    Private Sub cbLoja_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles cbLoja.Click
        Try
            ' Clicking the store combo makes it the keyboard button's target.
            ObjFoco = 0
        Catch ex As Exception
        End Try
    End Sub

#End Region

#Region "Botao Teclado"
    Private Sub PbTeclado_Touch_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles PbTeclado_Touch.Click
        Try

            ' Target 0 opens the plain input keyboard for the store; target 2 opens the qwerty
            ' keyboard and then searches. Any other value does nothing.
            Select Case ObjFoco
                Case 0
                    Call Teclado(cbLoja, "Loja")
                Case 2
                    If TecladoQwerty(txtBuscaRapida) Then
                        PesquisaFiltraGrade()
                    End If
            End Select

        Catch ex As Exception

        End Try
    End Sub
    Private Function Teclado(ByVal Objeto As Object, ByVal TextoLabel As String) As Boolean
        Teclado = False
        Try
            'envia para a tela de teclado
            If Not TelaTecladoInputPadrao(TextoLabel, "Valor", False) Then
                Teclado = False
                Exit Function
            End If
            'salva no objeto
            Objeto.Text = VariavelInputPadrao

            Teclado = True
        Catch ex As Exception
            MsgBox(ex.Message)
        End Try
    End Function
    Private Function TecladoQwerty(ByVal Objeto As Object) As Boolean
        TecladoQwerty = False
        Try
            'estoque
            If Not TecladoQwertyFuncao("Digite o texto") Then
                TecladoQwerty = False
                Exit Function
            End If

            'verifica se esta pesquisando por codigo, e ve se é numero
            If cBoxPesquisa.SelectedIndex = 0 And Not IsNumeric(VariavelInputPadrao) Then
                MontaMsgBox("Texto inválido!" & vbCr & "Para esse critério apenas números serão aceitos!", 2, UsarCLS.paf_nome)
                Exit Function
            End If


            'salva no objeto
            Objeto.Text = VariavelInputPadrao

            TecladoQwerty = True
        Catch ex As Exception
            MsgBox(ex.Message)
        End Try
    End Function
#End Region

End Class
