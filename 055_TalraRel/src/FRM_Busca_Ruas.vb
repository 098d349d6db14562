' Lets the user look up a street or CEP record, narrow it by a typed prefix or fragment, and
' return the chosen row's "Contador" text to the caller through TextoSelecionado. The caller sets
' Retaguarda, Rua_Inicial and Cidade_Inicial before the form loads. Load lays out the screen,
' picks street-name search and fills the text boxes, whose TextChanged runs FiltraOnLine to query
' the [CEP] table into GridControl2. Double-click or Enter on a row stores the value and closes
' the form. PageUp/PageDown and the buttons move the focused row and keep it in Row, which a full
' reload puts back.
Imports DevExpress.XtraGrid.Columns
Imports Pelvatra.PowerTouch

Partial Public Class FRM_Busca_Ruas
    ''' <summary>
    ''' Last row index used by the next/previous navigation; ModoCarregamentoGrade refocuses it
    ''' after a reload, going through CInt because it is held as a Double.
    ''' </summary>
    Dim Row As Double


    ''' <summary>
    ''' True only until the first Paint, so the initial focus is set once and later repaints leave
    ''' focus where the user put it.
    ''' </summary>
    Private AberturaTela As Boolean = True
    ''' <summary>
    ''' Chooses the layout and filtering mode: True shows the city box and CIDADE column and adds
    ''' the city to the query; False hides them and shows "Taxa de Entrega".
    ''' </summary>
    Public Retaguarda As Boolean
    ''' <summary>
    ''' Output for the caller, filled from the "Contador" cell of the chosen row just before the
    ''' form closes; it stays unchanged if the form closes without a selection.
    ''' </summary>
    Public TextoSelecionado As String
    ''' <summary>
    ''' Inputs read once in PageLoad, so they must be assigned before the form is shown.
    ''' </summary>
    Public Rua_Inicial As String
    Public Cidade_Inicial As String

    Public Sub New()
        MyBase.New()

        'This call is required by the Windows Form Designer.
        InitializeComponent()

    End Sub

    ''' <summary>
    ''' Any failure during setup closes the form rather than leaving a half-built search screen
    ''' open.
    ''' </summary>
    Private Sub FRM_Cadastro_Plano_Contas_Load(ByVal sender As Object, ByVal e As System.EventArgs) Handles MyBase.Load

        Try
            If PageLoad() = False Then
                Me.Close()
                Exit Sub
            End If
        Catch ex As Exception

        End Try
    End Sub
#Region "Page Load"
    ''' <summary>
    ''' Returns False when the layout fails or an exception is caught, which makes the Load handler
    ''' close the form.
    ''' </summary>
    Private Function PageLoad() As Boolean
        PageLoad = False

        ' The routine, form and program names are stored in shared UsarCLS fields before the
        ' guarded work, next to the MontaMsgErro/MontaInsertErro calls in the Catch.
        UsarCLS.RotinaErro = "PageLoad1"
        Try

            UsarCLS.FormularioProgramaErro = "Busca de Ruas e CEP"
            UsarCLS.ExeProgramaErro = "SelleRio Principal"

            'Configura a tela inicial
            If MontaTela() = False Then
                FuncoesDados.MontaMsgBox("Erro ao carregar tela!", 2, UsarCLS.paf_nome)
                Exit Function
            End If

            ' Changing the index runs EscolheCriterio, which clears the search box and switches it
            ' to street-name mode (label "Nome Rua", text format, 50 chars) before the values
            ' below are written.
            cBoxPesquisa.SelectedIndex = 1
            ' txtCidade_TextChanged does nothing, so the city is set before the street, whose
            ' TextChanged runs FiltraOnLine: the grid opens filtered by both.
            txtCidade.Text = Cidade_Inicial
            txtBuscaRapida.Text = Rua_Inicial

            PageLoad = True
        Catch ex As Exception
            UsarCLS.MontaMsgErro(ex.Message, True)
            UsarCLS.MontaInsertErro(ex.Message)
        End Try
    End Function
#End Region

#Region "Configura a Tela Inicial"
    ''' <summary>
    ''' The Retaguarda form is 40 pixels taller (504 against 464), enough room for the city label
    ''' and box that only that mode shows.
    ''' </summary>
    Private Function MontaTela() As Boolean
        MontaTela = False

        Try

            If Retaguarda Then
                Me.Size = New Size(712, 504)
                GridView2.Columns("CIDADE").Visible = True
                GridView2.Columns("Taxa de Entrega").Visible = False
                lblCidade.Visible = True
                txtCidade.Visible = True
            Else
                Me.Size = New Size(712, 464)
                GridView2.Columns("CIDADE").Visible = False
                GridView2.Columns("Taxa de Entrega").Visible = True
                lblCidade.Visible = False
                txtCidade.Visible = False
            End If
            Me.StartPosition = FormStartPosition.CenterScreen

            MontaTela = True
        Catch ex As Exception

        End Try
    End Function


#End Region

#Region "Modo de Carregamento do Grid"
    ''' <summary>
    ''' Reloads the whole street list through the stored procedure when the search box is empty,
    ''' then tries to refocus the row remembered in Row.
    ''' </summary>
    Private Function ModoCarregamentoGrade() As Boolean
        ModoCarregamentoGrade = False
        UsarCLS.RotinaErro = "ModoCarregamentoGrade1"
        Try

            ' With search text present the full list is not loaded; control goes to FiltraGrade
            ' and the function reports success.
            If txtBuscaRapida.Text <> "" Then
                FiltraGrade()
                ModoCarregamentoGrade = True


                Exit Function
            End If

            'Carrega o Grid
            If CarregaGridTotalLocal(UsarCLS.ConexaoDados, GridControl2, "Execute Cadastro_Ruas_Carrega_Grade", UsarCLS.TemWEB) = False Then
                ModoCarregamentoGrade = False
                Exit Function
            End If

            ModoCarregamentoGrade = True

            ' An empty result leaves focus in the search box so the user can type, and skips
            ' showing and focusing the grid.
            If GridView2.RowCount = 0 Then
                txtBuscaRapida.Focus()
                Exit Function
            End If

            'Liga o grid novamente
            GridControl2.Visible = True


            GridControl2.Focus()

        Catch ex As Exception
            UsarCLS.MontaMsgErro(ex.Message, True)
            UsarCLS.MontaInsertErro(ex.Message)
        End Try
        'Retorna a Linha anterior
        Try
            ' Kept in its own Try so a Row beyond the new row count cannot turn a successful load
            ' into an error message.
            GridView2.FocusedRowHandle = CInt(Row)
        Catch ex As Exception

        End Try


    End Function
#End Region

#Region "Fecha tela"
    Private Sub FechaTela()
        Try
            Me.Close()
        Catch ex As Exception

        End Try
    End Sub
#End Region

#Region "Próximo Registro"
    ''' <summary>
    ''' Moves focus one row down. Example: with 5 rows and row 4 selected, 4 + 1 = 5 equals
    ''' RowCount, so nothing moves.
    ''' </summary>
    Private Sub ProximoRegistro()
        UsarCLS.RotinaErro = "ProximoRegistro1"
        Try
            If GridView2.RowCount = 0 Then Exit Sub

            'Verifica se o local click é a útlma linha
            If (GridView2.GetSelectedRows(0) + 1) = GridView2.RowCount Then Exit Sub

            'Pega o Numero da Row
            Row = GridView2.GetSelectedRows(0)

            'Verifica se é nulo o proximo local
            Dim strverifica As String = GridView2.GetRowCellDisplayText(CInt(Row + 1), "Contador")
            ' A blank "Contador" in the next row stops the move, so focus never lands on a row
            ' without a value to return.
            If strverifica = "" Then Exit Sub

            GridView2.FocusedRowHandle = CInt(Row + 1)

        Catch ex As Exception
            UsarCLS.MontaMsgErro(ex.Message, True)
            UsarCLS.MontaInsertErro(ex.Message)
        End Try
    End Sub

#End Region

#Region "Registro Anterior"

    ''' <summary>
    ''' Moves focus one row up; the check for index 0 keeps the handle from going negative.
    ''' </summary>
    Private Sub AnteriorRegistro()
        UsarCLS.RotinaErro = "AnteriorRegistro1"
        Try
            If GridView2.RowCount = 0 Then Exit Sub

            'Verifica se o local click é a primeira linha
            If (GridView2.GetSelectedRows(0)) = 0 Then Exit Sub

            'Pega o Numero da Row
            Row = GridView2.GetSelectedRows(0)
            GridView2.FocusedRowHandle = CInt(Row - 1)

        Catch ex As Exception
            UsarCLS.MontaMsgErro(ex.Message, True)
            UsarCLS.MontaInsertErro(ex.Message)
        End Try
    End Sub
#End Region

#Region "Tratamento de Teclas"

    Private Sub PowerButtonFim_Click(ByVal sender As Object, ByVal e As System.EventArgs) Handles PowerButtonFim.Click

        Try
            FechaTela()

        Catch ex As Exception

        End Try
    End Sub

    Private Sub PowerButtonAnterior_Click(ByVal sender As Object, ByVal e As System.EventArgs) Handles PowerButtonAnterior.Click
        Try
            AnteriorRegistro()

        Catch ex As Exception

        End Try
    End Sub

    Private Sub PowerButtonProximo_Click(ByVal sender As Object, ByVal e As System.EventArgs) Handles PowerButtonProximo.Click
        Try
            ProximoRegistro()

        Catch ex As Exception

        End Try
    End Sub
#End Region

#Region "Tratamento de Teclas do Grid de Pesquisa"
    Private Sub txtBuscaRapida_KeyDown(ByVal sender As Object, ByVal e As System.Windows.Forms.KeyEventArgs) Handles txtBuscaRapida.KeyDown
        Try
            If e.KeyCode = Keys.Enter Then


                ' In Retaguarda mode Enter always moves on to the city box, so the register-new
                ' offer below is reached only in the other mode.
                If Retaguarda Then
                    txtCidade.Focus()
                    e.Handled = False
                    Exit Sub
                End If


                ' Results exist, so Enter hands focus to the grid where Enter or double-click
                ' picks a row.
                If GridView2.RowCount > 0 Then
                    GridControl2.Focus()
                    e.Handled = False
                    Exit Sub
                End If

                'Verifica se deseja cadastrar um novo CEP
                If CDbl(MontaMsgBox("Rua não encontrada, deseja cadastrar ?", 4, UsarCLS.paf_nome)) = DialogResult.No Then

                    e.Handled = False
                    Exit Sub
                End If

                'Chama o programa de cadastro de ruas
                CadastroNovoInsert()

                e.Handled = False
                Exit Sub
            End If
        Catch ex As Exception

        End Try
    End Sub
#End Region

    Private Sub btRestaurar_Click(ByVal sender As Object, ByVal e As System.EventArgs) Handles btRestaurar.Click
        Try

            ' Clearing the box first fires TextChanged, which empties the grid through
            ' FiltraOnLine, and makes ModoCarregamentoGrade take its full-reload path.
            txtBuscaRapida.Text = ""
            'Carrega o Grid
            If ModoCarregamentoGrade() Then

                txtBuscaRapida.Focus()
                Exit Sub
            End If

            MsgBox("Erro no carregamento da lista, tente novamente!!!", MsgBoxStyle.Critical + MsgBoxStyle.OkOnly, UsarCLS.paf_nome)
            Exit Sub



        Catch ex As Exception

        End Try
    End Sub

#Region "Filtra Grade"
    Private Sub FiltraGrade()
        UsarCLS.RotinaErro = "FiltraGrade1"
        Try


        Catch ex As Exception
            UsarCLS.MontaMsgErro(ex.Message, True)
            UsarCLS.MontaInsertErro(ex.Message)
        End Try
    End Sub
#End Region

    Private Sub btFiltrar_Click(ByVal sender As Object, ByVal e As System.EventArgs) Handles btFiltrar.Click

        Try
            FiltraGrade()
        Catch ex As Exception

        End Try
    End Sub

    Private Sub cBoxPesquisa_SelectedIndexChanged(ByVal sender As Object, ByVal e As System.EventArgs) Handles cBoxPesquisa.SelectedIndexChanged
        Try
            EscolheCriterio()
        Catch ex As Exception

        End Try
    End Sub

    ''' <summary>
    ''' Each change of criterion clears the search box, which empties the grid, so a value typed for
    ''' one criterion is never run as the other.
    ''' </summary>
    Private Sub EscolheCriterio()
        Try
            Dim int As Integer
            txtBuscaRapida.Text = ""
            int = cBoxPesquisa.SelectedIndex
            Select Case int
                Case 0
                    ' *** Busca por CEP
                    lblBuscaRapida.Text = "CEP"
                    ' CEP mode uses the CEP format and allows 9 characters, room for five digits,
                    ' a hyphen and three digits.
                    txtBuscaRapida.Formatacao = Controles.TextoNumerico.TipoFormatacao.CEP
                    txtBuscaRapida.MaxLength = 9
                Case 1
                    ' *** Busca pelo nome da rua
                    lblBuscaRapida.Text = "Nome Rua"
                    txtBuscaRapida.Formatacao = Controles.TextoNumerico.TipoFormatacao.Texto
                    txtBuscaRapida.MaxLength = 50

            End Select
        Catch ex As Exception

        End Try
    End Sub
    Private Sub cBoxPesquisa_KeyDown(ByVal sender As Object, ByVal e As System.Windows.Forms.KeyEventArgs) Handles cBoxPesquisa.KeyDown
        Try
            If e.KeyCode = Keys.Left Then
                txtBuscaRapida.Focus()
                e.Handled = False
                Exit Sub
            End If

        Catch ex As Exception

        End Try
    End Sub

    ''' <summary>
    ''' Expands every group once grouping ends so the rows stay visible for navigation and
    ''' selection.
    ''' </summary>
    Private Sub GridView2_EndGrouping(ByVal sender As Object, ByVal e As System.EventArgs) Handles GridView2.EndGrouping
        Try
            GridView2.ExpandAllGroups()
        Catch ex As Exception

        End Try
    End Sub

    ''' <summary>
    ''' PageDown/PageUp run the same moves as the next/previous buttons, and Escape closes without a
    ''' selection.
    ''' </summary>
    Private Sub FRM_Cadastro_Bairros_KeyDown(ByVal sender As Object, ByVal e As System.Windows.Forms.KeyEventArgs) Handles MyBase.KeyDown
        Try
            If e.KeyCode = Keys.PageDown Then
                ProximoRegistro()
                e.Handled = False
                Exit Sub
            End If

            If e.KeyCode = Keys.PageUp Then
                AnteriorRegistro()
                e.Handled = False
                Exit Sub
            End If

            If e.KeyCode = Keys.Escape Then
                FechaTela()
                e.Handled = False
                Exit Sub
            End If
        Catch ex As Exception

        End Try
    End Sub

    Private Sub txtBuscaRapida2_KeyDown(ByVal sender As Object, ByVal e As System.Windows.Forms.KeyEventArgs)
        Try
            If e.KeyCode = Keys.Enter Then
                FiltraGrade()
                e.Handled = False
                Exit Sub
            End If
        Catch ex As Exception

        End Try
    End Sub

    Private Sub txtBuscaRapida2_SelectedIndexChanged(ByVal sender As Object, ByVal e As System.EventArgs)
        Try
            If cBoxPesquisa.SelectedIndex = 2 Then
                FiltraGrade()
            End If
        Catch ex As Exception

        End Try
    End Sub

    Private Sub PbMenuFocoPesquisa_Click(ByVal sender As System.Object, ByVal e As System.EventArgs)
        Try
            txtBuscaRapida.Focus()
        Catch ex As Exception

        End Try
    End Sub

    Private Sub FRM_Cadastro_Estoque_Paint(ByVal sender As Object, ByVal e As System.Windows.Forms.PaintEventArgs) Handles MyBase.Paint
        Try
            ' Each branch focuses the search box, so the first paint always leaves the cursor
            ' there whatever the data source or row count.
            If AberturaTela = True Then
                If UsarCLS.TemWEB Then
                    txtBuscaRapida.Focus()
                Else
                    If GridView2.DataRowCount > 0 Then
                        txtBuscaRapida.Focus()
                    Else
                        txtBuscaRapida.Focus()
                    End If
                End If
            End If

            AberturaTela = False
        Catch ex As Exception

        End Try
    End Sub

    Private Sub txtBuscaRapida_TextChanged(ByVal sender As Object, ByVal e As System.EventArgs) Handles txtBuscaRapida.TextChanged
        Try

            FiltraOnLine()

        Catch ex As Exception

        End Try


    End Sub

    ''' <summary>
    ''' Builds a query from the current criterion and text and reloads the grid on every keystroke;
    ''' empty text clears the grid rather than loading everything.
    ''' </summary>
    Private Function FiltraOnLine() As Boolean
        FiltraOnLine = False
        Try
            If txtBuscaRapida.Text = "" Then
                GridControl2.DataSource = Nothing


                Exit Function
            End If

            Dim stringsql As String

            ' Index 0 searches CEP; every other index, including 1 and an unset -1, searches by
            ' street name.
            Select Case cBoxPesquisa.SelectedIndex

                ' CEP
                Case 0
                    ' *** Busca por um CEP através do SQL
                    stringsql = "SELECT * FROM [CEP]" & _
                                " WHERE CEP LIKE " & _
                                Formata_Texto_Dados(Replace(txtBuscaRapida.Text, "-", "") + "%")


                    ' *** Busca pelo nome da rua através do SQL
                Case Else
                    ' The street fragment gets a "%" on both sides, so it matches anywhere in
                    ' NOME_RUA; the CEP case drops the hyphen and matches as a prefix, e.g.
                    ' "12345-6" becomes "123456%".
                    stringsql = "SELECT * FROM [CEP]" & _
                            " WHERE NOME_RUA LIKE " & _
                            Formata_Texto_Dados("%" + txtBuscaRapida.Text + "%")

            End Select
            ' The city is added only in Retaguarda mode and only when filled, as a prefix match
            ' joined with AND to the street or CEP condition.
            If txtCidade.Text <> "" And Retaguarda Then
                stringsql = stringsql + " AND [CIDADE] LIKE " & Formata_Texto_Dados(txtCidade.Text + "%")

            End If
            'Monta e carrega o grid
            If CarregaGridTotalLocal(UsarCLS.ConexaoDados, GridControl2, stringsql, UsarCLS.TemWEB) = False Then
                FiltraOnLine = False
                Exit Function
            End If

            FiltraOnLine = True

        Catch ex As Exception

        End Try


    End Function

    Private Sub txtCidade_TextChanged(ByVal sender As Object, ByVal e As System.EventArgs) Handles txtCidade.TextChanged
        Try


        Catch ex As Exception

        End Try

    End Sub

    Private Sub PbMenuCadastrarNovo_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles PbMenuCadastrarNovo.Click
        Try
            CadastroNovoInsert()
        Catch ex As Exception

        End Try
    End Sub

    ''' <summary>
    ''' Opens the street/CEP registration screen and then reruns FiltraOnLine with the current text
    ''' so a newly saved street can appear in the grid.
    ''' </summary>
    Private Sub CadastroNovoInsert()
        Try

            Dim blnsenha As Boolean

            ' *** Carrega o parâmetro Password
            Dim StrParametro As String
            StrParametro = UsarCLS.LeDadoArquivoIni("Cadastros", "Password", "1", "C:\Ms\Sellerionet\Sellerionet.ini")

            ' Only the value "0" turns the password off; any other value read from the file sets
            ' blnsenha to True.
            If StrParametro = "0" Then
                blnsenha = False
            Else
                blnsenha = True
            End If


            TelaCadastroRuasCEP(blnsenha, False, True)
            FiltraOnLine()
            Exit Sub
        Catch ex As Exception
            MsgBox(ex.Message)
        End Try

    End Sub

    Private Sub GridView2_DoubleClick(ByVal sender As Object, ByVal e As System.EventArgs) Handles GridView2.DoubleClick
        Try
            SelecionaLinhaGrid()

            Exit Sub

        Catch ex As Exception

        End Try

    End Sub

    Private Sub GridView2_KeyDown(ByVal sender As Object, ByVal e As System.Windows.Forms.KeyEventArgs) Handles GridView2.KeyDown
        Try
            If e.KeyCode = Keys.Enter Then
                SelecionaLinhaGrid()
                e.Handled = False

            End If
        Catch ex As Exception

        End Try

    End Sub

    ''' <summary>
    ''' Returns False without closing when the grid has no data rows or no row is focused; otherwise
    ''' stores the selection and closes.
    ''' </summary>
    Private Function SelecionaLinhaGrid() As Boolean
        SelecionaLinhaGrid = False

        UsarCLS.RotinaErro = "SelecionaLinhaGrid1"
        Try
            If GridView2.DataRowCount = 0 Then
                SelecionaLinhaGrid = False
                Exit Function
            End If

            'Verifica se realmente tem algo selecionado
            If GridView2.FocusedRowHandle < 0 Then
                SelecionaLinhaGrid = False
                Exit Function
            End If
            TextoSelecionado = GridView2.GetRowCellDisplayText(GridView2.FocusedRowHandle, "Contador")
            Me.Close()

            SelecionaLinhaGrid = True
            Exit Function

        Catch ex As Exception
            UsarCLS.MontaMsgErro(ex.Message, True)
            UsarCLS.MontaInsertErro(ex.Message)
        End Try


    End Function

    Private Sub txtCidade_KeyDown(ByVal sender As System.Object, ByVal e As System.Windows.Forms.KeyEventArgs) Handles txtCidade.KeyDown
        Try


            ' Enter moves to the grid only when it has rows; the grid keeps the results from the
            ' last street-text change, since typing here runs no filter.
            If e.KeyCode = Keys.Enter Then

                If GridView2.RowCount > 0 Then
                    GridControl2.Focus()

                End If

                e.Handled = False
                Exit Sub
            End If

        Catch ex As Exception

        End Try

    End Sub

End Class
