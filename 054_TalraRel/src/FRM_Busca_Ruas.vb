' A street and postal-code lookup dialog whose caller sets Retaguarda, Rua_Inicial and
' Cidade_Inicial before showing it and reads TextoSelecionado after it closes. On load the layout
' follows Retaguarda, the search mode is set to street name, and the initial texts are assigned.
' Each change to txtBuscaRapida runs FiltraOnLine, which builds a LIKE query on the CEP table and
' reloads GridControl2 through CarregaGridTotalLocal. Enter or double click on a grid row stores
' that row's Contador display text and closes the form. Row is shared by the PageUp/PageDown
' navigation and the focus restore in ModoCarregamentoGrade.
Imports System.Reflection
Imports DevExpress.UserSkins
Imports DevExpress.Skins
Imports ClassesMisterChefNet
Imports System.Data.SqlClient
Imports System.Object
Imports DevExpress.XtraTab
Imports DevExpress.XtraEditors.Repository
Imports ClassesMisterChefNet.Configuracoes.Config


Public Class FRM_Busca_Ruas
    ''' <summary>
    ''' Last row handle read by the navigation methods; declared Double but converted implicitly
    ''' when assigned back to FocusedRowHandle.
    ''' </summary>
    Private Row As Double
    ''' <summary>
    ''' True until the first Paint event, so the initial focus is set only once.
    ''' </summary>
    Private AberturaTela As Boolean = True
    ''' <summary>
    ''' Chooses the layout: True shows the city field and CIDADE column and hides the delivery fee
    ''' column; it also enables the city filter in FiltraOnLine.
    ''' </summary>
    Public Retaguarda As Boolean
    ''' <summary>
    ''' Result for the caller; it stays unassigned when the form closes by Escape or the close
    ''' button instead of a row selection.
    ''' </summary>
    Public TextoSelecionado As String
    Public Rua_Inicial As String
    Public Cidade_Inicial As String


    Private Sub FRM_Cadastro_Plano_Contas_Load(ByVal sender As Object, ByVal e As System.EventArgs) Handles MyBase.Load

        ' Registers the skin assembly before the form paints so its skins can be applied; a failed
        ' PageLoad closes the form immediately.
        DevExpress.Skins.SkinManager.Default.RegisterAssembly(GetType(DevExpress.UserSkins.FcamaraMisterChefSkindefault).Assembly) 'HABILITA SKINS

        Try
            If PageLoad() = False Then
                Me.Close()
                Exit Sub
            End If
        Catch ex As Exception

        End Try
    End Sub

    Private Function PageLoad() As Boolean
        PageLoad = False
        Try
            ' Stores this screen's and program's names in ClasseFuncoesGerais before any step that
            ' might call its error helpers.
            ClassesMisterChefNet.ClasseFuncoesGerais.FormularioProgramaErro = "Busca de Ruas e CEP"
            ClassesMisterChefNet.ClasseFuncoesGerais.ExeProgramaErro = "Mister Chef Principal"

            If MontaTela() = False Then
                MontaMsgBox("Erro ao carregar tela!", 2, paf_nome)
                Exit Function
            End If

            ' Order matters: a change of index runs EscolheCriterio, which clears txtBuscaRapida,
            ' so the initial street is assigned afterwards; the city is set first so the query
            ' fired by the street text already includes it.
            cBoxPesquisa.SelectedIndex = 1
            txtCidade.Text = Cidade_Inicial

            txtBuscaRapida.Text = Rua_Inicial

            PageLoad = True
        Catch ex As Exception
            ClassesMisterChefNet.ClasseFuncoesGerais.MontaMsgErro(ex.Message, True)
            ClassesMisterChefNet.ClasseFuncoesGerais.MontaInsertErro(ex.Message)
        End Try
    End Function

    Private Function MontaTela() As Boolean
        MontaTela = False
        Try
            ' The back-office layout is 40 pixels taller (504 against 464) to fit the city label
            ' and field.
            If Retaguarda = True Then
                Me.Size = New System.Drawing.Size(712, 504)
                GridView2.Columns("CIDADE").Visible = True
                GridView2.Columns("Taxa de Entrega").Visible = False
                lblCidade.Visible = True
                txtCidade.Visible = True
            Else
                Me.Size = New System.Drawing.Size(712, 464)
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

    Private Function ModoCarregamentoGrade() As Boolean
        ModoCarregamentoGrade = False
        Try

            ' With search text present the grid is left to the text filter instead of loading the
            ' full list.
            If txtBuscaRapida.Text <> "" Then
                FiltraGrade()
                ModoCarregamentoGrade = True
                Exit Function
            End If
            ' Loads every street through the stored procedure; zero rows still counts as success
            ' and only moves focus to the search box.
            If CarregaGridTotalLocal(ConexaoDados, GridControl2, "Execute Cadastro_Ruas_Carrega_Grade", TemWEB) = False Then
                ModoCarregamentoGrade = False
                Exit Function
            End If

            ModoCarregamentoGrade = True

            If GridView2.RowCount = 0 Then
                txtBuscaRapida.Focus()
                Exit Function
            End If

            GridControl2.Visible = True
            GridControl2.Focus()

        Catch ex As Exception

            ClassesMisterChefNet.ClasseFuncoesGerais.MontaMsgErro(ex.Message, True)
            ClassesMisterChefNet.ClasseFuncoesGerais.MontaInsertErro(ex.Message)
        End Try

        ' Reached only after the grid was shown or an exception occurred, since every other path
        ' exits earlier; an invalid saved handle is ignored.
        Try
            GridView2.FocusedRowHandle = Row
        Catch ex As Exception
        End Try
    End Function

    Private Sub FechaTela()
        Try
            Me.Close()
        Catch ex As Exception
        End Try
    End Sub


    ''' <summary>
    ''' Moves focus one row down. Example: with 5 rows and row 4 selected, 4 + 1 = 5 equals RowCount
    ''' and nothing happens; with row 2 selected focus moves to 3. With no selected row, indexing
    ''' GetSelectedRows throws and the error helpers report it.
    ''' </summary>
    Private Sub ProximoRegistro()
        Try

            If GridView2.RowCount = 0 Then Exit Sub

            If GridView2.GetSelectedRows()(0) + 1 = GridView2.RowCount Then Exit Sub

            Row = GridView2.GetSelectedRows()(0)

            Dim valor As String
            valor = GridView2.GetRowCellDisplayText(Row + 1, "Contador")

            ' A next row with an empty Contador display text also stops the move.
            If valor = "" Then Exit Sub

            GridView2.FocusedRowHandle = Row + 1

        Catch ex As Exception
            ClassesMisterChefNet.ClasseFuncoesGerais.MontaMsgErro(ex.Message, True)
            ClassesMisterChefNet.ClasseFuncoesGerais.MontaInsertErro(ex.Message)
        End Try
    End Sub

    Private Sub AnteriorRegistro()
        Try

            If GridView2.RowCount = 0 Then Exit Sub

            ' Already at the first row, so there is nothing above to move to.
            If GridView2.GetSelectedRows()(0) = 0 Then Exit Sub

            Row = GridView2.GetSelectedRows()(0)

            GridView2.FocusedRowHandle = Row - 1

        Catch ex As Exception
            ClassesMisterChefNet.ClasseFuncoesGerais.MontaMsgErro(ex.Message, True)
            ClassesMisterChefNet.ClasseFuncoesGerais.MontaInsertErro(ex.Message)
        End Try
    End Sub

    Private Sub txtBuscaRapida_KeyDown(sender As Object, e As System.Windows.Forms.KeyEventArgs) Handles txtBuscaRapida.KeyDown
        Try
            ' Enter in back-office mode goes to the city field; otherwise it goes to the results,
            ' or with no results offers to register a new street.
            If e.KeyCode = Keys.Enter Then
                If Retaguarda = True Then
                    txtCidade.Focus()
                    e.Handled = False
                    Exit Sub
                End If

                If GridView2.RowCount > 0 Then
                    GridControl2.Focus()
                    e.Handled = False
                    Exit Sub
                Else
                    ' 4 equals MsgBoxStyle.YesNo and 7 equals MsgBoxResult.No; any other answer
                    ' opens the registration screen.
                    If MontaMsgBox("Rua não encontrada, deseja cadastrar ?", 4, paf_nome) = 7 Then
                        e.Handled = False
                        Exit Sub
                    End If
                    CadastroNovoInsert()
                    e.Handled = False
                    Exit Sub
                End If
            End If

        Catch ex As Exception
        End Try
    End Sub

    Private Sub btRestaurar_Click(sender As System.Object, e As System.EventArgs) Handles btRestaurar.Click
        Try
            ' Clearing the text fires TextChanged, which empties the grid, and leaves the text
            ' empty so ModoCarregamentoGrade loads the full list.
            txtBuscaRapida.Text = ""

            If ModoCarregamentoGrade() = True Then
                txtBuscaRapida.Focus()
                Exit Sub
            End If

            MsgBox("Erro no carregamento da lista, tente novamente!!!", MsgBoxStyle.Critical, paf_nome)

        Catch ex As Exception
        End Try
    End Sub

    Private Sub FiltraGrade()
        Try

        Catch ex As Exception
            ClassesMisterChefNet.ClasseFuncoesGerais.MontaMsgErro(ex.Message, True)
            ClassesMisterChefNet.ClasseFuncoesGerais.MontaInsertErro(ex.Message)
        End Try
    End Sub

    Private Sub btFiltrar_Click(sender As System.Object, e As System.EventArgs) Handles btFiltrar.Click
        Try
            FiltraGrade()
        Catch ex As Exception
        End Try
    End Sub

    Private Sub cBoxPesquisa_SelectedIndexChanged(sender As System.Object, e As System.EventArgs) Handles cBoxPesquisa.SelectedIndexChanged
        Try
            EscolheCriterio()

        Catch ex As Exception
        End Try
    End Sub

    Private Sub EscolheCriterio()
        Try
            ' Clearing first fires TextChanged, so switching criterion empties the grid before the
            ' new format applies.
            txtBuscaRapida.Text = ""

            Select Case cBoxPesquisa.SelectedIndex
                Case 0
                    lblBuscaRapida.Text = "CEP"
                    txtBuscaRapida.Formatacao = Controles.TextoNumerico.TipoFormatacao.Cep
                    ' Nine characters fit an 8-digit postal code plus its hyphen, such as
                    ' 12345-678.
                    txtBuscaRapida.MaxLength = 9
                Case 1
                    lblBuscaRapida.Text = "Nome Rua"
                    txtBuscaRapida.Formatacao = Controles.TextoNumerico.TipoFormatacao.Letras
                    txtBuscaRapida.MaxLength = 50
            End Select
        Catch ex As Exception
        End Try
    End Sub

    Private Sub cBoxPesquisa_KeyDown(sender As Object, e As System.Windows.Forms.KeyEventArgs) Handles cBoxPesquisa.KeyDown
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
    ''' After every grouping change all groups are expanded, so rows are never hidden under
    ''' collapsed groups.
    ''' </summary>
    Private Sub GridView2_EndGrouping(sender As System.Object, e As System.EventArgs) Handles GridView2.EndGrouping
        Try
            GridView2.ExpandAllGroups()
        Catch ex As Exception
        End Try
    End Sub

    ''' <summary>
    ''' PageDown and PageUp step through the grid rows and Escape closes the form without setting
    ''' TextoSelecionado.
    ''' </summary>
    Private Sub FRM_Cadastro_Bairros_KeyDown(sender As Object, e As System.Windows.Forms.KeyEventArgs) Handles MyBase.KeyDown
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

    Private Sub txtBuscaRapida2_KeyDown(sender As Object, e As System.Windows.Forms.KeyEventArgs)
        Try
            If e.KeyCode = Keys.Enter Then
                FiltraGrade()
                e.Handled = False
                Exit Sub
            End If

        Catch ex As Exception
        End Try
    End Sub

    Private Sub txtBuscaRapida2_SelectedIndexChanged(sender As System.Object, e As System.EventArgs)
        Try
            If cBoxPesquisa.SelectedIndex = 2 Then
                FiltraGrade()
            End If

        Catch ex As Exception
        End Try
    End Sub


    Private Sub PbMenuFocoPesquisa_Click(sender As System.Object, e As System.EventArgs)
        Try
            txtBuscaRapida.Focus()
        Catch ex As Exception
        End Try
    End Sub

    Private Sub FRM_Cadastro_Estoque_Paint(sender As System.Object, e As System.Windows.Forms.PaintEventArgs) Handles Me.Paint
        Try
            ' Focus is set here, after the form is visible and the text box can take it; every
            ' branch focuses the same box.
            If AberturaTela = True Then

                If TemWEB Then
                    txtBuscaRapida.Focus()
                Else
                    If GridView2.DataRowCount > 0 Then
                        txtBuscaRapida.Focus()
                    Else
                        txtBuscaRapida.Focus()
                    End If
                End If
            End If
            ' Cleared on every paint so later repaints never move the focus again.
            AberturaTela = False
        Catch ex As Exception
        End Try
    End Sub

    Private Sub txtBuscaRapida_TextChanged(sender As System.Object, e As System.EventArgs) Handles txtBuscaRapida.TextChanged
        Try
            FiltraOnLine()
        Catch ex As Exception
        End Try
    End Sub

    Private Function FiltraOnLine() As Boolean
        FiltraOnLine = False
        Try

            ' An empty search shows no rows rather than the whole table, and returns False.
            If txtBuscaRapida.Text = "" Then
                GridControl2.DataSource = Nothing
                Exit Function
            End If

            Dim texto_busca As String

            If cBoxPesquisa.SelectedIndex = 0 Then
                ' Postal-code search strips hyphens and matches by prefix: typing 12345-6 searches
                ' for 123456%.
                texto_busca = "SELECT * FROM [CEP] WHERE CEP LIKE " & Formata_Texto_Dados(Replace(txtBuscaRapida.Text, "-", "") & "%")
            Else
                ' Street search matches anywhere in the name: typing Flores searches for %Flores%.
                texto_busca = "SELECT * FROM [CEP] WHERE NOME_RUA LIKE " & Formata_Texto_Dados("%" & txtBuscaRapida.Text & "%")
            End If


            ' The city filter is a prefix match added only in back-office mode and only when a
            ' city is typed.
            If txtCidade.Text <> "" And Retaguarda = True Then
                texto_busca = texto_busca & " AND [CIDADE] LIKE " & Formata_Texto_Dados(txtCidade.Text & "%")
            End If

            If CarregaGridTotalLocal(ConexaoDados, GridControl2, texto_busca, TemWEB) = False Then
                FiltraOnLine = False
                Exit Function
            End If

            FiltraOnLine = True

        Catch ex As Exception
        End Try

    End Function

    ''' <summary>
    ''' Changing the city alone does not rerun the query; the city filter takes effect on the next
    ''' change to the search text.
    ''' </summary>
    Private Sub txtCidade_TextChanged(sender As System.Object, e As System.EventArgs) Handles txtCidade.TextChanged
        Try

        Catch ex As Exception
        End Try
    End Sub


    Private Overloads Sub PbMenuCadastrarNovo_Click(ByVal sender As Object, ByVal e As System.EventArgs)
    End Sub

    Private Sub CadastroNovoInsert()
        Try
            Dim Password As Boolean
            ' Only the exact value 0 turns the password off; a missing key reads as 1, which keeps
            ' it on.
            If LeDadoArquivoIni("Cadastros", "Password", "1", "C:\Ms\Misterchefnet\Misterchefnet.ini") = "0" Then
                Password = False
            Else
                Password = True
            End If
            TelaCadastroRuasCEP(Password, False, True)
            ' Reruns the current search so a newly registered street appears if it matches the
            ' text already typed.
            FiltraOnLine()
        Catch ex As Exception
            ' Errors here go to a plain message box, not to the error log helpers used elsewhere.
            MsgBox(ex.Message)
        End Try
    End Sub

    Private Sub GridView2_DoubleClick(sender As System.Object, e As System.EventArgs) Handles GridView2.DoubleClick
        Try
            SelecionaLinhaGrid()
        Catch ex As Exception
        End Try
    End Sub

    Private Sub GridView2_KeyDown(sender As Object, e As System.Windows.Forms.KeyEventArgs) Handles GridView2.KeyDown
        Try
            If e.KeyCode = Keys.Enter Then
                SelecionaLinhaGrid()
                e.Handled = False
                Exit Sub
            End If
        Catch ex As Exception
        End Try
    End Sub

    Private Function SelecionaLinhaGrid() As Boolean
        SelecionaLinhaGrid = False
        Try

            ' Group rows have negative handles, so only a focused data row can be selected.
            If GridView2.DataRowCount = 0 Then Exit Function
            If GridView2.FocusedRowHandle < 0 Then Exit Function

            ' The caller receives the display text of the Contador cell, not the street name.
            TextoSelecionado = GridView2.GetRowCellDisplayText(GridView2.FocusedRowHandle, "Contador")

            Me.Close()
            SelecionaLinhaGrid = True
        Catch ex As Exception
            ClassesMisterChefNet.ClasseFuncoesGerais.MontaMsgErro(ex.Message, True)
            ClassesMisterChefNet.ClasseFuncoesGerais.MontaInsertErro(ex.Message)
        End Try
    End Function

    Private Sub txtCidade_KeyDown(sender As System.Object, e As System.Windows.Forms.KeyEventArgs) Handles txtCidade.KeyDown
        Try
            If e.KeyCode = Keys.Enter Then
                ' Enter moves to the results only when there are rows; otherwise focus stays in
                ' the city field.
                If GridView2.RowCount > 0 Then
                    GridControl2.Focus()
                End If
                e.Handled = False
                Exit Sub
            End If
        Catch ex As Exception
        End Try
    End Sub

    Private Sub btnFim_ItemClick(sender As Object, e As DevExpress.XtraBars.ItemClickEventArgs) Handles btnFim.ItemClick
        Try
            FechaTela()
        Catch ex As Exception
        End Try
    End Sub

    Private Sub btnProximo_ItemClick(sender As Object, e As DevExpress.XtraBars.ItemClickEventArgs) Handles btnProximo.ItemClick
        Try
            ProximoRegistro()
        Catch ex As Exception
        End Try
    End Sub

    Private Sub btnAnterior_ItemClick(sender As Object, e As DevExpress.XtraBars.ItemClickEventArgs) Handles btnAnterior.ItemClick
        Try
            AnteriorRegistro()
        Catch ex As Exception
        End Try
    End Sub

    ''' <summary>
    ''' Opens the registration screen directly, without the confirmation asked when an Enter search
    ''' finds nothing.
    ''' </summary>
    Private Sub btnMenuCadastrarNovo_ItemClick(sender As Object, e As DevExpress.XtraBars.ItemClickEventArgs) Handles btnMenuCadastrarNovo.ItemClick
        Try
            CadastroNovoInsert()
        Catch ex As Exception
        End Try
    End Sub


End Class
