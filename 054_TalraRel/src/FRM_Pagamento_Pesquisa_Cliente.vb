' Lets the user search customers by a chosen criterion and pick one, handing the chosen customer's
' number, store and external code back through three shared Config fields. The constructor sizes
' the form and its grid for touch or normal screens. The Load handler then clears those Config
' fields, restores the default criterion, and lays out the optional store filter. It also runs a
' search at once when a caller has preset a starting code, CPF or CNPJ in the public fields before
' showing the form. Enter, a double-click or the touch OK button confirms the focused row, writes
' the Config fields and closes the form.
Imports ClassesMisterChefNet
Imports ClassesMisterChefNet.Configuracoes
Imports Controles

Partial Public Class FRM_Pagamento_Pesquisa_Cliente
    ''' <summary>
    ''' True only until the first Paint, so initial focus is set once and later repaints leave focus
    ''' where the user put it.
    ''' </summary>
    Dim OpenTela As Boolean = True
    ''' <summary>
    ''' Records which control the touch keyboard button fills: 0 for the store combo, 2 for the
    ''' search text box.
    ''' </summary>
    Dim ObjFoco As String
    ''' <summary>
    ''' Optional starting customer code set by the caller before the form loads; only a numeric
    ''' value above zero triggers an automatic search.
    ''' </summary>
    Public CodigoInicioArz As String
    Public LojaInicioArz As String
    ''' <summary>
    ''' When True the grid shows company, badge and birth date columns instead of phone and address.
    ''' </summary>
    Public ProcuraCartaoArz As Boolean
    Public CPFArz As String
    Public CNPJArz As String

    ''' <summary> 
    ''' Cria uma instancia e especifica o status 
    ''' </summary> 
    Public Sub New()

        ' Esta chamada de método é necessária para o designer. 
        InitializeComponent()

        ' PosicionaObjetos returns False only when one of its steps throws, so a layout failure
        ' stops the form here before Load runs.
        If Not PosicionaObjetos() Then
            MontaMsgBox("Erro ao carregar Tela!", 2, Config.paf_nome)
            Me.Close()
            Exit Sub
        End If

        ' Adicione qualquer inicialização depois da chamada InitializeComponent(). 

    End Sub

    ''' <summary> 
    ''' Manipula o evento Load do formulário. 
    ''' </summary> 
    ''' <param name="sender">Referência para a instância que gerou o evento Load.</param> 
    ''' <param name="e">Classe que contém a informação do evento.</param> 
    Private Sub FRM_Pesquisa_Clientes_Revendas_Load(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles MyBase.Load

        Try
            '---------------------------------------
            ' Carrega os parametros a pagina e liga o formulário.(Classe Funções) 
            '---------------------------------------        
            If PageLoad() = False Then
                ' PageLoad returns False on an exception or when the store list fails to load, and
                ' the form then closes instead of showing half set up.
                Me.Close()
                Exit Sub
            End If

        Catch ex As Exception
            '---------------------------------------
            ' Captura erros 
            '---------------------------------------        
        End Try

    End Sub
    ''' <summary> 
    ''' Carrega os parametros a pagina. 
    ''' </summary> 
    ''' <returns>
    ''' Função boolean retorna true quando correto</returns> 
    Private Function PageLoad() As Boolean
        ' Stays False unless every step below finishes, so the Load handler can close the form on
        ' any early exit.
        PageLoad = False

        Try
            ' Clears the output fields first, so a caller reading them after the form closes sees
            ' VazioTxt unless a row was really selected.
            CancelaTxt()
            'configuração padrão
            Dim strvalor As String = Config.LeDadoArquivoIni("Telas", "Cliente", "3", "C:\Ms\MisterChefNet\Misterchefnet.ini")
            ' The stored default must lie between 0 and 5; for example "7" or "-1" falls back to
            ' index 3, while "2" selects index 2. The CPF and CNPJ criteria (6 and 7) can
            ' therefore never be the default.
            If CDbl2(strvalor) < 0 Or CDbl2(strvalor) > 5 Then ' intervalo permitido
                cBoxPesquisa.SelectedIndex = 3
            Else
                ' Setting SelectedIndex raises SelectedIndexChanged, which clears the search text
                ' and sets its input format for the criterion.
                cBoxPesquisa.SelectedIndex = CInt(strvalor)
            End If
            ' With the store filter off, the combo and its label are hidden, and the criterion
            ' combo and search box move left and widen to fill the space.
            If Not Config.Config_Controle_Usar_Busca_Cliente_Loja Then
                cbLoja.Visible = False
                lblLoja.Visible = False
                MudaLocal(cBoxPesquisa, 16, 24)
                MudaTamanho(cBoxPesquisa, 232, 33)
                MudaLocal(txtBuscaRapida, 272, 24)
                MudaTamanho(txtBuscaRapida, 344, 32)
            Else
                cbLoja.Visible = True
                lblLoja.Visible = True
                MudaLocal(cBoxPesquisa, 184, 24)
                MudaTamanho(cBoxPesquisa, 160, 33)
                MudaLocal(txtBuscaRapida, 368, 24)
                MudaTamanho(txtBuscaRapida, 248, 32)
                ' The store list comes from the distinct stores already present in the customer
                ' table.
                If Not PreencheComboBox(cbLoja, "SELECT DISTINCT(Loja) FROM [Clientes] ORDER BY [Loja]", "Loja", "Loja") Then
                    MsgBox("Erro ao carregar as lojas !", MsgBoxStyle.Critical, Config.paf_nome)
                    Exit Function
                End If
                If cbLoja.Items.Count > 0 Then
                    ' A preset starting store wins; otherwise the combo defaults to the configured
                    ' store.
                    If CDbl2(LojaInicioArz) > 0 Then
                        cbLoja.Text = LojaInicioArz
                    Else
                        cbLoja.Text = ClasseFuncoesGerais.ConfigLoja
                    End If
                End If
            End If

            ' Both branches show code and name and hide store and external code; only the other
            ' columns differ.
            If Not ProcuraCartaoArz Then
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

            ' Criterion is set before the text because the SelectedIndexChanged handler empties
            ' the search box.
            If IsNumeric(CodigoInicioArz) AndAlso CDbl2(CodigoInicioArz) > 0 Then
                If cbLoja.Visible = False Then
                    cBoxPesquisa.SelectedIndex = 4
                    txtBuscaRapida.Text = CodigoInicioArz
                    PesquisaFiltraGrade()
                Else
                    ' When the store filter is visible, a preset code is searched only together
                    ' with a preset store, because the search rejects an empty store.
                    If CDbl2(LojaInicioArz) > 0 Then
                        cBoxPesquisa.SelectedIndex = 4
                        txtBuscaRapida.Text = CodigoInicioArz
                        cbLoja.Text = LojaInicioArz

                        PesquisaFiltraGrade()
                    End If
                End If
            End If

            ' An unset string field compares equal to "" in Visual Basic, so neither branch runs
            ' unless the caller supplied a value. CPF wins when both are set, and either search
            ' replaces any result from the code search above.
            If CPFArz <> "" Then
                cBoxPesquisa.SelectedIndex = 6
                txtBuscaRapida.Text = CPFArz
                PesquisaFiltraGrade()
            ElseIf CNPJArz <> "" Then
                cBoxPesquisa.SelectedIndex = 7
                txtBuscaRapida.Text = CNPJArz
                PesquisaFiltraGrade()
            End If

            ' Points the touch keyboard button at the search box by default.
            ObjFoco = 2

            PageLoad = True

        Catch ex As Exception
            '---------------------------------------
            ' Captura erros 
            '---------------------------------------        
            ClasseFuncoesGerais.MontaMsgErro(ex.Message, True)
            ' On error the message is shown and logged, and PageLoad stays False, which closes the
            ' form.
            ClasseFuncoesGerais.MontaInsertErro(ex.Message)
        End Try

    End Function
    ''' <summary> 
    ''' Posiciona os objetos na forma 
    ''' </summary> 
    ''' <returns>Função boolean retorna true quando correto.</returns> 
    ''' <remarks> 
    ''' Essa rotina é parte descritiva dos objetos na forma a mesma atualiza o tamanho e posição atual do formulário na tela. 
    ''' </remarks> 
    Private Function PosicionaObjetos() As Boolean
        ' Stays False only if an exception interrupts the layout below.
        PosicionaObjetos = False

        Try

            ' Touch mode makes the form taller, enlarges the grid fonts and shows the on-screen
            ' keyboard, OK and close buttons; otherwise small regular fonts are used and those
            ' buttons are hidden.
            If ComCLS.UsandoTouch Then

                Me.Size = New Size(776, 480)

                GridView2.Appearance.Row.Font = New Font("Arial", 24, FontStyle.Bold)
                GridView2.Appearance.FocusedRow.Font = New Font("Arial", 16, FontStyle.Bold)
                GridView2.Appearance.FocusedCell.Font = New Font("Arial", 16, FontStyle.Bold)
                GridView2.Appearance.HeaderPanel.Font = New Font("Arial", 16, FontStyle.Bold)
                GridView2.Appearance.FooterPanel.Font = New Font("Arial", 16, FontStyle.Bold)

                Col_Codigo.AppearanceCell.Font = New Font("Arial", 16, FontStyle.Bold)
                Col_Telefone.AppearanceCell.Font = New Font("Arial", 16, FontStyle.Bold)
                Col_Nome.AppearanceCell.Font = New Font("Arial", 16, FontStyle.Bold)
                Col_Endereco.AppearanceCell.Font = New Font("Arial", 16, FontStyle.Bold)

                Col_Codigo.AppearanceHeader.Font = New Font("Arial", 14, FontStyle.Bold)
                Col_Telefone.AppearanceHeader.Font = New Font("Arial", 14, FontStyle.Bold)
                Col_Nome.AppearanceHeader.Font = New Font("Arial", 14, FontStyle.Bold)
                Col_Endereco.AppearanceHeader.Font = New Font("Arial", 14, FontStyle.Bold)

                btnTeclado_Touch.Visible = True
                btnOK_Touch.Visible = True
                BtnFim_Touch.Visible = True

            Else
                Me.Size = New Size(776, 400)

                GridView2.Appearance.Row.Font = New Font("Arial", 8.25, FontStyle.Regular)
                GridView2.Appearance.FocusedRow.Font = New Font("Arial", 8.25, FontStyle.Regular)
                GridView2.Appearance.FocusedCell.Font = New Font("Arial", 8.25, FontStyle.Regular)
                GridView2.Appearance.HeaderPanel.Font = New Font("Arial", 8.25, FontStyle.Regular)
                GridView2.Appearance.FooterPanel.Font = New Font("Arial", 8.25, FontStyle.Regular)

                Col_Codigo.AppearanceCell.Font = New Font("Arial", 8.25, FontStyle.Regular)
                Col_Telefone.AppearanceCell.Font = New Font("Arial", 8.25, FontStyle.Regular)
                Col_Nome.AppearanceCell.Font = New Font("Arial", 8.25, FontStyle.Regular)
                Col_Endereco.AppearanceCell.Font = New Font("Arial", 8.25, FontStyle.Regular)

                Col_Codigo.AppearanceHeader.Font = New Font("Arial", 8.25, FontStyle.Regular)
                Col_Telefone.AppearanceHeader.Font = New Font("Arial", 8.25, FontStyle.Regular)
                Col_Nome.AppearanceHeader.Font = New Font("Arial", 8.25, FontStyle.Regular)
                Col_Endereco.AppearanceHeader.Font = New Font("Arial", 8.25, FontStyle.Regular)

                btnTeclado_Touch.Visible = False
                btnOK_Touch.Visible = False
                BtnFim_Touch.Visible = False

            End If

            ' Applies to the first display, which is why this layout runs in the constructor
            ' before the form is shown.
            Me.StartPosition = FormStartPosition.CenterScreen

            PosicionaObjetos = True
        Catch ex As Exception
        End Try

    End Function
    ''' <summary>
    ''' Resets the three Config output fields; any error is ignored.
    ''' </summary>
    Private Sub CancelaTxt()
        Try
            Config.ClienteNumeroCFG = VazioTxt
            Config.ClienteLojaCFG = VazioTxt
            Config.CartaoNumeroCFG = VazioTxt
        Catch ex As Exception
        End Try
    End Sub
   
    ''' <summary>
    ''' Checks the input, builds a stored-procedure call from the chosen criterion, search text and
    ''' store, and loads the result into the grid. Each failed check shows a message, focuses the
    ''' control at fault and leaves the grid unchanged.
    ''' </summary>
    Private Sub PesquisaFiltraGrade()

        Try

            Dim SQL As String
            If txtBuscaRapida.Text = "" Then
                MontaMsgBox("Use algum critério !", 2, Config.paf_nome)
                LimpaeFoco(txtBuscaRapida, False)
                Exit Sub
            End If
            ' When Config.TemWEB is set, at least three characters are required, so "ab" is
            ' refused and "abc" is accepted.
            If Config.TemWEB And txtBuscaRapida.Text.Length < 3 Then
                MontaMsgBox("Só serão aceitos acima de 2 caracteres !", 2, Config.paf_nome)
                LimpaeFoco(txtBuscaRapida, False)
                Exit Sub
            End If

            ' The store is checked only when its combo is visible; otherwise the configured store
            ' is sent.
            If cbLoja.Visible And cbLoja.Text = "" Then
                MontaMsgBox("Coloque o nº da loja do cliente !", 2, Config.paf_nome)
                LimpaeFoco(cbLoja, False)
                Exit Sub
            End If

            If cbLoja.Visible And Not IsNumeric(cbLoja.Text) Then
                MontaMsgBox("Apenas números serão aceitos no campo loja !", 2, Config.paf_nome)
                LimpaeFoco(cbLoja, False)
                Exit Sub
            End If
            ' The branch follows the displayed criterion text, not its index, so the item captions
            ' must match these literals.
            Select Case cBoxPesquisa.Text
                Case "Código"
                    SQL = "Execute Pesquisa_Clientes_Numerico "
                    SQL = SQL & Formata_Texto_Dados(cBoxPesquisa.Text)
                    ' Code searches call the numeric procedure; every other criterion calls the
                    ' text procedure with the criterion name as first argument.
                    SQL = SQL & "," & Formata_Numerico_Dados(txtBuscaRapida.Text)
                Case "Telefone"
                    SQL = "Execute Pesquisa_Clientes_Texto "
                    SQL = SQL & Formata_Texto_Dados(cBoxPesquisa.Text)
                    SQL = SQL & "," & Formata_Texto_Dados(txtBuscaRapida.Text)
                Case "CPF"
                    SQL = "Execute Pesquisa_Clientes_Texto "
                    SQL = SQL & Formata_Texto_Dados(cBoxPesquisa.Text)
                    ' Mask punctuation is removed, so "123.456.789-01" is sent as "12345678901".
                    SQL = SQL & "," & Formata_Texto_Dados((txtBuscaRapida.Text).Replace(".", "").Replace("-", ""))
                Case "CNPJ"
                    SQL = "Execute Pesquisa_Clientes_Texto "
                    SQL = SQL & Formata_Texto_Dados(cBoxPesquisa.Text)
                    ' CNPJ also drops the slash, so "12.345.678/0001-90" becomes "12345678000190".
                    SQL = SQL & "," & Formata_Texto_Dados((txtBuscaRapida.Text).Replace(".", "").Replace("-", "").Replace("/", ""))
                Case Else
                    SQL = "Execute Pesquisa_Clientes_Texto "
                    SQL = SQL & Formata_Texto_Dados(cBoxPesquisa.Text)
                    ' Remaining criteria wrap the text in % signs, for example "silva" is sent as
                    ' "%silva%".
                    SQL = SQL & "," & Formata_Texto_Dados("%" & txtBuscaRapida.Text & "%")
            End Select

            ' The store is always the last argument, for example a phone search becomes
            ' Pesquisa_Clientes_Texto with criterion, phone and store.
            If cbLoja.Visible = False Then
                SQL = SQL & "," & Formata_Numerico_Dados(ClasseFuncoesGerais.ConfigLoja)
            Else
                SQL = SQL & "," & Formata_Numerico_Dados(cbLoja.Text)
            End If

            ' The grid is rebound from Config.ConexaoDados; a load failure leaves it as it was.
            If Not CarregaGridTotalLocal(Config.ConexaoDados, GridControl2, SQL, False) Then
                MontaMsgBox("Erro ao carregar a lista, tente novamente!", 3, Config.paf_nome)
                Exit Sub
            End If

            ' With no match, focus returns to the search box so the user can retype at once.
            If GridView2.RowCount = 0 Then
                MontaMsgBox("Nenhum registro encontrado !", 1, Config.paf_nome)
                txtBuscaRapida.Focus()
                Exit Sub
            End If

            ' Lets pending UI messages run before focus moves to the grid, where Enter selects the
            ' focused row.
            Application.DoEvents()
            GridControl2.Focus()

            Exit Sub
        Catch ex As Exception
            '---------------------------------------
            ' captura erro  e grava resumo descritivo do erro. 
            '---------------------------------------        
            ClasseFuncoesGerais.MontaMsgErro(ex.Message, True)
            ClasseFuncoesGerais.MontaInsertErro(ex.Message)
        End Try


    End Sub
    Private Sub txtBuscaRapida_KeyDown(ByVal sender As Object, ByVal e As System.Windows.Forms.KeyEventArgs) Handles txtBuscaRapida.KeyDown
        Try
            If e.KeyCode = Keys.Enter Then
                PesquisaFiltraGrade()
                ' Enter in the search box runs the same search as the filter button.
                e.Handled = False
                Exit Sub
            End If
        Catch ex As Exception

        End Try

    End Sub
    Private Sub chkClientes_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles chkClientes.Click
        Try
            ' Keeps at least one of the two check boxes ticked by re-ticking the other one.
            If chkClientes.Checked = False And chkRevendas.Checked = False Then
                chkRevendas.Checked = True
                Application.DoEvents()
            End If
            txtBuscaRapida.Focus()
        Catch ex As Exception

        End Try

    End Sub
    Private Sub chkRevendas_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles chkRevendas.Click
        Try
            If chkRevendas.Checked = False And chkClientes.Checked = False Then
                chkClientes.Checked = True
                Application.DoEvents()
            End If
            ' Same rule as the customer box, but focus goes through LimpaeFoco.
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
    ''' <summary>
    ''' Confirms the focused row with the user, then copies its customer code, store and external
    ''' code into the shared Config fields and closes the form. Returns True only when the values
    ''' were stored.
    ''' </summary>
    Private Function SelecionaLinhaGrid() As Boolean
        SelecionaLinhaGrid = False

        Try

            ' Nothing is stored when the grid is empty or no data row is focused.
            If GridView2.RowCount = 0 Then Exit Function
            If GridView2.FocusedRowHandle < 0 Then Exit Function
            ' A reply of 7 from the confirmation box leaves the form open and the fields
            ' untouched.
            If CDbl(MontaMsgBox("Selecionar cliente?", 4, Config.paf_nome)) = 7 Then Exit Function

            ' Values are read by column field name as display text, so renaming those grid columns
            ' would break the hand-off to the caller.
            Config.ClienteNumeroCFG = GridView2.GetRowCellDisplayText(GridView2.FocusedRowHandle, "Código Cliente")
            Config.ClienteLojaCFG = GridView2.GetRowCellDisplayText(GridView2.FocusedRowHandle, "Loja")
            Config.CartaoNumeroCFG = GridView2.GetRowCellDisplayText(GridView2.FocusedRowHandle, "Código Externo")

            ' Closing after the fields are set lets the caller read them as soon as the form
            ' returns.
            Me.Close()

            SelecionaLinhaGrid = True
        Catch ex As Exception
            '---------------------------------------
            ' Erro geral 
            '---------------------------------------        
        End Try

    End Function
    Private Sub GridControl2_DoubleClick(ByVal sender As Object, ByVal e As System.EventArgs) Handles GridControl2.DoubleClick
        Try
            SelecionaLinhaGrid()
        Catch ex As Exception
            '---------------------------------------
            ' Erro geral 
            '---------------------------------------        
        End Try

    End Sub
    ''' <summary>
    ''' Clears the search text and sets its input format and length limit for the newly chosen
    ''' criterion.
    ''' </summary>
    Private Sub cBoxPesquisa_SelectedIndexChanged(ByVal sender As Object, ByVal e As System.EventArgs) Handles cBoxPesquisa.SelectedIndexChanged
        Try
            txtBuscaRapida.Text = ""

            ' Code allows up to 8 digits, badge up to 20, and the default free text up to 50
            ' characters.
            Select Case cBoxPesquisa.SelectedIndex
                Case 0 'código
                    txtBuscaRapida.Formatacao = TextoNumerico.TipoFormatacao.NumeroInteiro
                    txtBuscaRapida.MaxLength = 8
                Case 5 'Crachá
                    txtBuscaRapida.Formatacao = TextoNumerico.TipoFormatacao.NumeroInteiro
                    txtBuscaRapida.MaxLength = 20
                ' CPF and CNPJ change only the format and keep whatever MaxLength was last set.
                Case 6 'CPF
                    txtBuscaRapida.Formatacao = TextoNumerico.TipoFormatacao.CPF
                Case 7 'CNPJ
                    txtBuscaRapida.Formatacao = TextoNumerico.TipoFormatacao.CNPJ
                Case Else
                    txtBuscaRapida.Formatacao = TextoNumerico.TipoFormatacao.SemFormatacao
                    txtBuscaRapida.MaxLength = 50
            End Select
        Catch ex As Exception
            ClasseFuncoesGerais.MontaMsgErro(ex.Message, True)
            ClasseFuncoesGerais.MontaInsertErro(ex.Message)
        End Try
    End Sub
    ''' <summary>
    ''' Enter in the criterion or store combo sends a Tab, moving focus to the next control instead
    ''' of searching.
    ''' </summary>
    Private Sub cBoxPesquisa_KeyPress(ByVal sender As Object, ByVal e As System.Windows.Forms.KeyPressEventArgs) Handles cBoxPesquisa.KeyPress, cbLoja.KeyPress
        Try
            If e.KeyChar = Chr(13) Then
                System.Windows.Forms.SendKeys.Send("{Tab}")
                Application.DoEvents()
                e.Handled = True
            End If
            Exit Sub
        Catch ex As Exception
        End Try
    End Sub
    ''' <summary>
    ''' Enter on the grid selects the focused row, just like a double-click.
    ''' </summary>
    Private Sub GridControl2_KeyDown(ByVal sender As Object, ByVal e As System.Windows.Forms.KeyEventArgs) Handles GridControl2.KeyDown
        Try
            If e.KeyCode = Keys.Enter Then
                SelecionaLinhaGrid()
                e.Handled = False
                Exit Sub
            End If
        Catch ex As Exception

        End Try

    End Sub
    ''' <summary>
    ''' Escape closes the form without selecting, so the Config fields keep the empty values set at
    ''' load.
    ''' </summary>
    Private Sub FRM_Pesquisa_Clientes_Revendas_KeyDown(ByVal sender As Object, ByVal e As System.Windows.Forms.KeyEventArgs) Handles Me.KeyDown
        Try
            If e.KeyCode = Keys.Escape Then
                Me.Close()
                e.Handled = False
                Exit Sub
            End If
        Catch ex As Exception

        End Try

    End Sub

    ''' <summary>
    ''' Sets focus on the first paint only: the grid if a preset search already filled it, otherwise
    ''' the search box.
    ''' </summary>
    Private Sub FRM_Pagamento_Pesquisa_Cliente_Paint(ByVal sender As Object, ByVal e As System.Windows.Forms.PaintEventArgs) Handles MyBase.Paint
        Try
            If OpenTela Then
                If GridView2.DataRowCount = 0 Then
                    txtBuscaRapida.Focus()
                Else
                    GridControl2.Focus()
                End If
            End If
            ' Cleared even when the focus call fails, so it runs once.
            OpenTela = False
        Catch ex As Exception

        End Try
    End Sub

    Private Sub cBoxPesquisa_KeyDown(ByVal sender As Object, ByVal e As System.Windows.Forms.KeyEventArgs) Handles cBoxPesquisa.KeyDown
        Try
            If e.KeyCode = Keys.Left Then
                e.Handled = False
                Exit Sub
            End If
        Catch ex As Exception

        End Try
    End Sub

    ''' <summary>
    ''' Touch close button; leaves the output fields empty, as Escape does.
    ''' </summary>
    Private Sub btnFim_Touch_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles BtnFim_Touch.Click
        Try
            Me.Close()
        Catch ex As Exception

        End Try

    End Sub

    Private Sub btnOK_Touch_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles btnOK_Touch.Click
        Try
            SelecionaLinhaGrid()
        Catch ex As Exception

        End Try
    End Sub


    ''' <summary>
    ''' In touch mode, tapping the search box opens the on-screen keyboard and searches once the
    ''' text is accepted.
    ''' </summary>
    Private Sub txtBuscaRapida_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles txtBuscaRapida.Click
        Try
            ObjFoco = 2
            ' The keyboard button is disabled while the on-screen keyboard is open and turned back
            ' on in Finally, whatever the outcome.
            btnTeclado_Touch.Enabled = False
            If ComCLS.UsandoTouch Then
                If TecladoQwerty(txtBuscaRapida) Then
                    PesquisaFiltraGrade()
                End If
            End If

        Catch ex As Exception

        Finally
            btnTeclado_Touch.Enabled = True
        End Try
    End Sub

    ''' <summary>
    ''' Marks the store combo as the target of the touch keyboard button.
    ''' </summary>
    Private Sub cbLoja_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles cbLoja.Click
        Try
            ObjFoco = 0

        Catch ex As Exception

        End Try
    End Sub

    ''' <summary>
    ''' Opens the numeric keypad for the store when it was tapped last, otherwise the text keyboard
    ''' for the search box; no other ObjFoco value does anything.
    ''' </summary>
    Private Sub btnTeclado_Touch_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles btnTeclado_Touch.Click
        Try
            Select Case ObjFoco
                Case 0
                    Teclado(cbLoja, "Loja")
                    Exit Sub
                Case 2
                    If TecladoQwerty(txtBuscaRapida) Then
                        PesquisaFiltraGrade()
                    End If
                    Exit Sub
            End Select
        Catch ex As Exception

        End Try
    End Sub

    ''' <summary>
    ''' Shows the standard input keypad with the given label and copies the entered value into the
    ''' control's Text. Returns False if the keypad was cancelled.
    ''' </summary>
    Private Function Teclado(ByVal Objeto As Object, ByVal TextoLabel As String) As Boolean
        Teclado = False

        Try

            If Not TelaTecladoInputPadrao(TextoLabel, "Valor", False) Then
                Exit Function
            End If

            ' The keypad returns its result through the shared VariavelInputPadrao; Text is set
            ' late-bound, so the object passed in must have a Text property.
            Objeto.Text = VariavelInputPadrao

            Teclado = True
        Catch ex As Exception
            MsgBox(ex.Message)
        End Try
    End Function

    ''' <summary>
    ''' Shows the full text keyboard, rejects non-numeric text for the code criterion, and copies
    ''' the accepted text into the control's Text. True tells callers to run the search.
    ''' </summary>
    Private Function TecladoQwerty(ByVal Objeto As Object) As Boolean
        TecladoQwerty = False

        Try

            If Not TecladoQwertyFuncao("Digite o texto") Then
                Exit Function
            End If
            ' Index 0 is the code criterion, so "12a" is refused here before it reaches the
            ' numeric search.
            If cBoxPesquisa.SelectedIndex = 0 And Not IsNumeric(VariavelInputPadrao) Then
                MontaMsgBox("Texto inválido!" & vbCr & "Para esse critério apenas números serão aceitos!", 2, Config.paf_nome)
                Exit Function
            End If

            Objeto.Text = VariavelInputPadrao

            TecladoQwerty = True
        Catch ex As Exception
            MsgBox(ex.Message)
        End Try
    End Function


End Class
