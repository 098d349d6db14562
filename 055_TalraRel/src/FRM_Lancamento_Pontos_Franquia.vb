' Records franchise point entries for one store and lists that store's entries in a grid, filtered
' by date if the user asks. The user resolves a store code and a reason code to their names, and
' the reason lookup also fills the point quantity. Menu clicks and key presses call the Botao
' functions, which check access and fields, write through UsarCLS, clear the entry fields and call
' FinalizaGravacao to refresh the grid. txtCodigoLoja drives both the grid query and deletions,
' and lookups pass their results back through UsarCLS.Retorno1, Retorno2 and Retorno3. Each
' routine sets UsarCLS.RotinaErro first, so the MontaMsgErro and MontaInsertErro calls in its
' Catch report that routine's name.
Option Strict Off
Option Explicit On 

Imports System.Data.SqlClient
Imports DevExpress

Public Class FRM_Lancamento_Pontos_Franquia

#Region " Variaveis de controle de formulario "

    ''' <summary>
    ''' Public permission flags set by whoever opens the form: BotaoInserir refuses with an
    ''' access-denied message unless Inserir is True, and BotaoExcluir does the same with Excluir.
    ''' </summary>
    Public Inserir As Boolean
    Public Gravar As Boolean
    Public Excluir As Boolean
    Dim Row As Integer
    Dim CodigoNovo As String
    Dim GUID As String
    ''' <summary>
    ''' True until the first Paint, so the entry date box gets focus only once, when the form first
    ''' appears.
    ''' </summary>
    Dim AberturaTela As Boolean = True

#End Region

    Public Sub New()
        MyBase.New()

        InitializeComponent()
    End Sub

#Region " Eventos do formulario "


    ''' <summary>
    ''' A False result from PageLoad closes the form before it is used; other exceptions here are
    ''' swallowed.
    ''' </summary>
    Private Sub FRM_Cadastro_Livro_Caixa_Load(ByVal sender As Object, ByVal e As System.EventArgs) Handles MyBase.Load
        Try
            If Not PageLoad() Then
                Me.Close()
            End If

        Catch ex As Exception

        End Try
    End Sub

    ''' <summary>
    ''' Order matters: clear the date filter, fill the operator and entry date, resolve the
    ''' configured store, clear the entry fields, then load the grid when not in web mode. Returns
    ''' False, which makes the Load handler close the form, only if that last grid load fails.
    ''' </summary>
    Private Function PageLoad() As Boolean
        PageLoad = False

        UsarCLS.RotinaErro = "PageLoad1"

        Try
            UsarCLS.FormularioProgramaErro = "Lancamento de Pontos de Franquias"
            UsarCLS.ExeProgramaErro = "SelleRio Principal"

            'Limpar campos de pesquisa
            txtData1.Text = ""
            txtData2.Text = ""
            txtOperador.Text = UsarCLS.ConfigUsuarioNome
            txtDataLancamento.Text = Now.ToShortDateString

            ' SelecionaLoja's result is ignored here: an unknown or empty store code shows its own
            ' message or nothing, and the form still opens.
            txtCodigoLoja.Text = UsarCLS.ConfigLoja
            SelecionaLoja()

            LimpaCampos()

            ' In non-web mode SelecionaLoja has already refreshed the grid through
            ' FinalizaGravacao, so this loads it a second time, and only this result decides
            ' whether the form opens. In web mode the grid stays empty until the user filters.
            If UsarCLS.TemWEB = False Then
                If Not FiltraGrade(False) Then
                    PageLoad = False

                    Exit Function
                End If
            End If

            PageLoad = True
        Catch ex As Exception
            UsarCLS.MontaMsgErro(ex.Message, True)
            UsarCLS.MontaInsertErro(ex.Message)

        End Try

    End Function

#End Region

#Region " Eventos dos Objetos do formulario "

    ''' <summary>
    ''' Mensagem True makes an empty result show the "no records" message, unlike the silent
    ''' refreshes after a write.
    ''' </summary>
    Private Sub btFiltrar_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles btFiltrar.Click
        Try
            Call FiltraGrade(True)

        Catch ex As Exception

        End Try
    End Sub

    ''' <summary>
    ''' Enter in the end-date box runs the same filter as the button.
    ''' </summary>
    Private Sub txtData2_KeyDown(ByVal sender As Object, ByVal e As System.Windows.Forms.KeyEventArgs) Handles txtData2.KeyDown
        Try
            If e.KeyCode = Keys.Enter Then
                Call FiltraGrade(True)

                Exit Sub
            End If

        Catch ex As Exception

        End Try
    End Sub

#End Region

#Region " Funções do formulario "

    ''' <summary>
    ''' Returns True once the grid is loaded, even with zero rows. Zero rows only produce a message
    ''' when Mensagem is True, and False comes back only when CarregaGridTotalLocal fails or an
    ''' exception is caught.
    ''' </summary>
    Private Function FiltraGrade(ByVal Mensagem As Boolean) As Boolean

        FiltraGrade = False

        UsarCLS.RotinaErro = "FiltraGrade"


        Try
            Dim SQLSTR As String
            SQLSTR = "SELECT * FROM [Pontos Franquia] "
            ' Val followed by CLng turns the text into a whole number: "12" gives 12, "12a" gives
            ' 12, and an empty box gives 0, so the query always has a numeric store code.
            SQLSTR = SQLSTR & "WHERE [Código Loja] = " & CLng(Val(txtCodigoLoja.Text))

            ' The range applies only when both boxes hold dates, and both bounds are inclusive.
            ' With a start date and an empty end date, no date condition is added at all.
            If IsDate(txtData1.Text) And IsDate(txtData2.Text) Then
                SQLSTR = SQLSTR & " AND [Data Pontuação] >= " & Formata_Data_Dados_ST(txtData1.Text)
                SQLSTR = SQLSTR & " AND [Data Pontuação] <= " & Formata_Data_Dados_ST(txtData2.Text)
            End If

            If Not CarregaGridTotalLocal(UsarCLS.ConexaoDados, GridControl1, SQLSTR, UsarCLS.TemWEB) Then
                FiltraGrade = False

                Exit Function
            Else
                FiltraGrade = True
            End If

            If GridView2.RowCount = 0 Then
                If Mensagem = True Then
                    MontaMsgBox("Nenhum registro encontrado!", 2, UsarCLS.paf_nome)
                End If

                Exit Function
            End If


        Catch ex As Exception
            UsarCLS.MontaMsgErro(ex.Message, True)
            UsarCLS.MontaInsertErro(ex.Message)

        End Try

    End Function

    ''' <summary>
    ''' Refreshes the grid after a write or a store change. In web mode the grid is emptied rather
    ''' than queried again, so the user has to press Filtrar to see rows. Otherwise FiltraGrade runs
    ''' without the empty-result message.
    ''' </summary>
    Private Function FinalizaGravacao() As Boolean

        FinalizaGravacao = False

        UsarCLS.RotinaErro = "FinalizaGravacao"


        Try
            If UsarCLS.TemWEB Then
                GridControl1.DataSource = Nothing
                FinalizaGravacao = True
            Else
                If Not FiltraGrade(False) Then
                    FinalizaGravacao = False

                    Exit Function
                Else
                    FinalizaGravacao = True
                End If
            End If

        Catch ex As Exception
            UsarCLS.MontaMsgErro(ex.Message, True)
            UsarCLS.MontaInsertErro(ex.Message)

        End Try

    End Function

    ''' <summary>
    ''' Clears only the per-entry fields. The store, operator, entry date and filter dates stay, so
    ''' several entries can be made in a row for the same store.
    ''' </summary>
    Private Sub LimpaCampos()
        Try
            txtData.Text = ""

            txtCodigoMotivo.Text = ""
            txtNomeMotivo.Text = ""
            ' The integer 0 is converted to the text "0" because Option Strict is Off, the same
            ' reset LimpaMotivo uses.
            txtQtdePontos.Text = 0

        Catch ex As Exception

        End Try

    End Sub

    ''' <summary>
    ''' Steps run in order and the first failure stops the rest: access check, required fields,
    ''' insert, clear fields, refresh grid, and focus back on the date for the next entry. If the
    ''' insert fails, the fields keep their values so the user can retry.
    ''' </summary>
    Private Function BotaoInserir() As Boolean

        BotaoInserir = False

        UsarCLS.RotinaErro = "BotaoInserir1"

        Try

            If Not Inserir Then
                MontaMsgBox("Acesso negado!", 3, UsarCLS.paf_nome)

                Exit Function
            End If

            If Not VerificaCamposObrigatorio() Then
                BotaoInserir = False

                Exit Function
            End If


            If Not InserirRegistro() Then
                BotaoInserir = False

                Exit Function
            End If

            ' Lets the form process pending window messages before the fields are cleared and the
            ' grid is reloaded.
            Application.DoEvents()

            Call LimpaCampos()

            If Not FinalizaGravacao() Then
                BotaoInserir = False

                Exit Function
            End If

            txtData.Focus()

            BotaoInserir = True
        Catch ex As Exception
            UsarCLS.MontaMsgErro(ex.Message, True)
            UsarCLS.MontaInsertErro(ex.Message)

        End Try

    End Function


    ''' <summary>
    ''' Returns False and moves focus to the relevant code box for the first missing item. The date
    ''' is only checked for being non-empty, not parsed, and the quantity is not checked.
    ''' </summary>
    Private Function VerificaCamposObrigatorio() As Boolean

        VerificaCamposObrigatorio = False

        'Variavel da rotina principal
        UsarCLS.RotinaErro = "VerificaCamposObrigatorio1"

        Try
            'verifica se o campo obrigatorio foi preenchido
            If txtNomeLoja.Text = "" Then
                MontaMsgBox("Formato inválido: Loja em branco!", 2, UsarCLS.paf_nome)
                txtCodigoLoja.Focus()

                Exit Function
            End If

            If txtData.Text = "" Then
                MontaMsgBox("Formato inválido: Data em branco!", 2, UsarCLS.paf_nome)
                txtData.Focus()

                Exit Function
            End If

            If txtNomeMotivo.Text = "" Then
                MontaMsgBox("Formato inválido: Classificação em branco!", 2, UsarCLS.paf_nome)
                txtCodigoMotivo.Focus()

                Exit Function
            End If


            VerificaCamposObrigatorio = True


        Catch ex As Exception
            UsarCLS.MontaMsgErro(ex.Message, True)
            UsarCLS.MontaInsertErro(ex.Message)

        End Try

    End Function

    ''' <summary>
    ''' Builds one Execute call to Pontos_Franquia_Inserir_Registro with its arguments in a fixed
    ''' order: timestamp, operator, store code, points date, reason code, reason name, quantity.
    ''' That order must match the procedure's parameter list.
    ''' </summary>
    Private Function InserirRegistro() As Boolean

        InserirRegistro = False

        UsarCLS.RotinaErro = "InserirRegistro1"

        Dim InsertBD As String

        Try

            ' InsertBD starts as Nothing, and the & operator treats Nothing as an empty string, so
            ' the command starts cleanly with "Execute".
            InsertBD = InsertBD & "Execute Pontos_Franquia_Inserir_Registro "
            ' The timestamp sent is the moment of insertion, not the date shown in
            ' txtDataLancamento.
            InsertBD = InsertBD & Formata_Data_Dados_ST(Now)
            InsertBD = InsertBD & "," & Formata_Texto_Dados(UsarCLS.ConfigUsuarioNome)
            InsertBD = InsertBD & "," & Formata_Numerico_Dados(txtCodigoLoja.Text)

            InsertBD = InsertBD & "," & Formata_Data_Dados_ST(txtData.Text)
            InsertBD = InsertBD & "," & Formata_Numerico_Dados(txtCodigoMotivo.Text)
            InsertBD = InsertBD & "," & Formata_Texto_Dados(txtNomeMotivo.Text)
            ' The quantity is sent as it stands in txtQtdePontos, which the reason lookup or the
            ' pick list filled.
            InsertBD = InsertBD & "," & Formata_Numerico_Dados(txtQtdePontos.Text)

            'Executar SQL
            If Not UsarCLS.InserirAtualizaRegistro(UsarCLS.ConexaoDados, InsertBD, UsarCLS.TemWEB) Then
                InserirRegistro = False

                Exit Function
            End If

            InserirRegistro = True

        Catch ex As Exception
            UsarCLS.MontaMsgErro(ex.Message, True)
            UsarCLS.MontaInsertErro(ex.Message)

        End Try

    End Function
    ''' <summary>
    ''' Clears only the entry fields. The store and the grid are left as they are.
    ''' </summary>
    Private Sub BotaoCancela()

        Try
            Call LimpaCampos()

            txtCodigoLoja.Focus()
        Catch ex As Exception

        End Try

    End Sub
    ''' <summary>
    ''' Steps: a non-empty grid (otherwise it returns False with no message), the Excluir
    ''' permission, a confirmation, the delete, then the grid refresh. It removes only the focused
    ''' row.
    ''' </summary>
    Private Function BotaoExcluir() As Boolean

        BotaoExcluir = False

        UsarCLS.RotinaErro = "BotaoExcluir1"


        Try
            If GridView2.DataRowCount = 0 Then
                BotaoExcluir = False

                Exit Function
            End If

            If Not Excluir Then
                MontaMsgBox("Acesso negado!", 3, UsarCLS.paf_nome)

                Exit Function
            End If

            ' The delete goes ahead unless the dialog returns vbNo.
            If MontaMsgBox("Excluir registro?", 5, UsarCLS.paf_nome) = vbNo Then
                BotaoExcluir = False

                Exit Function
            End If
            ' Contador is read as the focused row's display text and inserted into the SQL, so a
            ' row with Contador 57 for store 3 gives "DELETE FROM [Pontos Franquia] WHERE Contador
            ' = 57 AND [Código Loja] = 3".
            Dim Codigo As String = GridView2.GetRowCellDisplayText(GridView2.FocusedRowHandle, "Contador")

            Dim Sqlstr As String = "DELETE FROM [Pontos Franquia] WHERE Contador = " & Codigo & " AND [Código Loja] = " & CLng(Val(txtCodigoLoja.Text))

            If Not UsarCLS.DeletaRegistro(UsarCLS.ConexaoDados, Sqlstr, UsarCLS.TemWEB) Then
                BotaoExcluir = False

                Exit Function
            End If

            If Not FinalizaGravacao() Then
                BotaoExcluir = False
                Exit Function
            End If

            BotaoExcluir = True
        Catch ex As Exception
            UsarCLS.MontaMsgErro(ex.Message, True)
            UsarCLS.MontaInsertErro(ex.Message)

        End Try

    End Function

    ''' <summary>
    ''' Closes only when MontaMsgBox returns 6, the value of vbYes. Under Option Strict Off, the
    ''' String msg is converted to a number for the comparison.
    ''' </summary>
    Private Sub FechaTela()
        Dim msg As String

        Try

            msg = MontaMsgBox("Deseja encerrar a tela?", 4, UsarCLS.paf_nome)

            If msg = 6 Then
                Me.Close()

                Exit Sub
            End If

        Catch ex As Exception

        End Try

    End Sub

#End Region

#Region " Eventos do menu principal "

    ''' <summary>
    ''' Menu handlers ignore the Botao results, because those functions already show their own
    ''' messages.
    ''' </summary>
    Private Sub PbMenuNovo_Click(ByVal sender As Object, ByVal e As System.EventArgs) Handles PbMenuNovo.Click
        Try
            Call BotaoInserir()

        Catch ex As Exception

        End Try
    End Sub

    Private Sub PbMenuCancelar_Click(ByVal sender As Object, ByVal e As System.EventArgs) Handles PbMenuCancelar.Click
        Try
            Call BotaoCancela()

        Catch ex As Exception

        End Try
    End Sub

    Private Sub PbMenuExcluir_Click(ByVal sender As Object, ByVal e As System.EventArgs) Handles PbMenuExcluir.Click
        Try
            Call BotaoExcluir()

        Catch ex As Exception

        End Try
    End Sub

    Private Sub PowerButtonFim_Click(ByVal sender As Object, ByVal e As System.EventArgs) Handles PowerButtonFim.Click
        Try
            Call FechaTela()

        Catch ex As Exception

        End Try
    End Sub

    ''' <summary>
    ''' Escape anywhere that reaches this handler asks the same close confirmation as the exit
    ''' button.
    ''' </summary>
    Private Sub FRM_Cadastro_Clientes_KeyDown(ByVal sender As Object, ByVal e As System.Windows.Forms.KeyEventArgs) Handles MyBase.KeyDown
        Try
            If e.KeyCode = Keys.Escape Then
                Call FechaTela()

                e.Handled = False

                Exit Sub
            End If

        Catch ex As Exception

        End Try
    End Sub

    Private Sub PbMenuFocoPesquisa_Click(ByVal sender As Object, ByVal e As System.EventArgs) Handles PbMenuFocoPesquisa.Click
        Try
            txtData1.Focus()

        Catch ex As Exception

        End Try
    End Sub

#End Region

    ''' <summary>
    ''' Sets focus on the entry date only on the first paint, then clears AberturaTela so later
    ''' repaints leave the focus alone.
    ''' </summary>
    Private Sub FRM_Cadastro_Livro_Caixa_Paint(ByVal sender As Object, ByVal e As System.Windows.Forms.PaintEventArgs) Handles MyBase.Paint
        Try
            If AberturaTela Then
                txtData.Focus()
            End If
            AberturaTela = False

        Catch ex As Exception

        End Try
    End Sub

    ''' <summary>
    ''' Any edit to the store code clears its name and the grid, so no rows from another store stay
    ''' visible or deletable. Inserting stays blocked until SelecionaLoja or PesquisaLoja fills the
    ''' name again.
    ''' </summary>
    Private Sub txtCodigoLoja_TextChanged(ByVal sender As Object, ByVal e As System.EventArgs) Handles txtCodigoLoja.TextChanged
        Try
            txtNomeLoja.Text = ""
            GridControl1.DataSource = Nothing


        Catch ex As Exception

        End Try
    End Sub

    ''' <summary>
    ''' Enter resolves the typed store code and F2 opens the store pick list.
    ''' </summary>
    Private Sub txtCodigoLoja_KeyDown(ByVal sender As Object, ByVal e As System.Windows.Forms.KeyEventArgs) Handles txtCodigoLoja.KeyDown
        Try
            If e.KeyCode = Keys.Enter Then
                SelecionaLoja()

                Exit Sub
            End If

            If e.KeyCode = Keys.F2 Then
                PesquisaLoja()

                Exit Sub
            End If
        Catch ex As Exception

        End Try
    End Sub

    ''' <summary>
    ''' An empty code returns False silently. A code with no match shows a message and clears the
    ''' box through LimpaeFoco, while a found store sets the name and refreshes the grid. Exceptions
    ''' are swallowed and the result is False.
    ''' </summary>
    Private Function SelecionaLoja() As Boolean
        SelecionaLoja = False

        Try
            If txtCodigoLoja.Text = "" Then
                SelecionaLoja = False

                Exit Function
            End If

            Dim sqlstr As String = "SELECT [Nome Loja] FROM [dbo].[Lojas] WHERE [Código Loja] = " & Formata_Numerico_Dados(txtCodigoLoja.Text)

            If Not UsarCLS.ProcuraCampoBD("Nome Loja", "", UsarCLS.ConexaoDados, sqlstr, UsarCLS.TemWEB) Then
                SelecionaLoja = False

                Exit Function
            End If


            ' An empty Retorno1 after the query is how a missing store is detected.
            If UsarCLS.Retorno1 = "" Then
                MontaMsgBox("Loja não encontrada!", 2, UsarCLS.paf_nome)

                LimpaeFoco(txtCodigoLoja, True)
                Exit Function
            End If

            txtNomeLoja.Text = UsarCLS.Retorno1

            If Not FinalizaGravacao() Then
                SelecionaLoja = False

                Exit Function
            End If

            SelecionaLoja = True

        Catch ex As Exception

        End Try
    End Function
    ''' <summary>
    ''' The pick list passes the chosen code back in Retorno1 and the name in Retorno2, and an empty
    ''' Retorno1 means nothing was chosen.
    ''' </summary>
    Private Function PesquisaLoja() As Boolean
        PesquisaLoja = False
        Try
            TelaEscolheItem("Loja", txtCodigoLoja, "")

            If UsarCLS.Retorno1 = "" Then
                PesquisaLoja = False
                Exit Function
            End If

            ' The code must be set before the name: setting txtCodigoLoja fires TextChanged, which
            ' clears txtNomeLoja and the grid, so in the reverse order the name would be wiped.
            txtCodigoLoja.Text = UsarCLS.Retorno1
            txtNomeLoja.Text = UsarCLS.Retorno2

            If Not FinalizaGravacao() Then
                PesquisaLoja = False

                Exit Function
            End If

            PesquisaLoja = True
        Catch ex As Exception

        End Try
    End Function

    ''' <summary>
    ''' Editing the reason code drops the old name and quantity, so they cannot be saved under a
    ''' different code.
    ''' </summary>
    Private Sub txtCodigoMotivo_TextChanged(ByVal sender As Object, ByVal e As System.EventArgs) Handles txtCodigoMotivo.TextChanged
        Try
            LimpaMotivo()
        Catch ex As Exception

        End Try
    End Sub
    Private Sub LimpaMotivo()
        Try
            txtNomeMotivo.Text = ""
            txtQtdePontos.Text = 0
        Catch ex As Exception

        End Try

    End Sub
    Private Sub txtCodigoMotivo_KeyDown(ByVal sender As Object, ByVal e As System.Windows.Forms.KeyEventArgs) Handles txtCodigoMotivo.KeyDown
        Try
            If e.KeyCode = Keys.Enter Then
                SelecionaClassificacao()

                Exit Sub
            End If

            If e.KeyCode = Keys.F2 Then
                PesquisaClassificacao()

                Exit Sub
            End If

        Catch ex As Exception

        End Try

    End Sub

    ''' <summary>
    ''' Runs Motivos_Pontos_Franquia_Seleciona_Registro and reads the reason name from Retorno1 and
    ''' its point quantity from Retorno2. Unlike the store lookup, it does not touch the grid. Every
    ''' failure path returns False without a message, except a missing reason.
    ''' </summary>
    Private Function SelecionaClassificacao() As Boolean
        SelecionaClassificacao = False

        Try
            If txtCodigoMotivo.Text = "" Then

                Exit Function
            End If

            Dim sqlstr As String = "Execute Motivos_Pontos_Franquia_Seleciona_Registro " & Formata_Numerico_Dados(txtCodigoMotivo.Text) & "," & 0


            If Not UsarCLS.ProcuraCampoBD("Nome Motivo", "Quantidade Ponto", UsarCLS.ConexaoDados, sqlstr, UsarCLS.TemWEB) Then

                Exit Function
            End If


            If UsarCLS.Retorno1 = "" Then
                MontaMsgBox("Classificação não encontrada!", 2, UsarCLS.paf_nome)

                LimpaeFoco(txtCodigoMotivo, True)
                Exit Function
            End If

            txtNomeMotivo.Text = UsarCLS.Retorno1
            txtQtdePontos.Text = UsarCLS.Retorno2

            SelecionaClassificacao = True

        Catch ex As Exception


        End Try

    End Function
    ''' <summary>
    ''' The reason pick list returns the name in Retorno2 and the quantity in Retorno3. Both are
    ''' assigned after the list closes, so any LimpaMotivo triggered by a change to txtCodigoMotivo
    ''' during the pick has already run.
    ''' </summary>
    Private Function PesquisaClassificacao() As Boolean
        PesquisaClassificacao = False

        Try
            TelaEscolheItem("Pontos Franquia", txtCodigoMotivo, "")

            If UsarCLS.Retorno1 = "" Then

                Exit Function
            End If

            txtNomeMotivo.Text = UsarCLS.Retorno2
            txtQtdePontos.Text = UsarCLS.Retorno3

            PesquisaClassificacao = True

        Catch ex As Exception

        End Try
    End Function

    ''' <summary>
    ''' Enter in the quantity box saves the entry, which gives a keyboard-only flow: date, then
    ''' reason code with Enter, then quantity with Enter.
    ''' </summary>
    Private Sub txtQtdePontos_KeyDown(ByVal sender As Object, ByVal e As System.Windows.Forms.KeyEventArgs) Handles txtQtdePontos.KeyDown
        Try
            If e.KeyCode = Keys.Enter Then
                BotaoInserir()

                Exit Sub
            End If


        Catch ex As Exception

        End Try
    End Sub

    Private Sub PbMenuCadastroPontosFranquias_Click(ByVal sender As Object, ByVal e As System.EventArgs) Handles PbMenuCadastroPontosFranquias.Click
        Try
            TelaCadastroMotivosPontosFranquia(False, UsarCLS.TemWEB)


        Catch ex As Exception

        End Try
    End Sub

    ''' <summary>
    ''' Always opens a preview, since Impresso is False. The title carries the current store code
    ''' and name.
    ''' </summary>
    Private Sub PbMenuImprimirGrade_Click(ByVal sender As Object, ByVal e As System.EventArgs) Handles PbMenuImprimirGrade.Click
        Try
            PrintGridControl(False, "Listagem de Pontos Loja: " & txtCodigoLoja.Text & " - " & txtNomeLoja.Text)

        Catch ex As Exception

        End Try
    End Sub

    ''' <summary>
    ''' Builds a DevExpress link over GridControl1 with a page-number footer and a landscape layout.
    ''' With Impresso True, an empty ImpressoraEscolhida opens the preview and otherwise the print
    ''' dialog opens. Finally restores the cursor and disposes the printing system and the link,
    ''' including after the early exit on an empty grid, where Lnk is still Nothing.
    ''' </summary>
    Private Function PrintGridControl(ByVal Impresso As Boolean, ByVal Titulo As String) As Boolean
        PrintGridControl = False

        UsarCLS.RotinaErro = "PrintGridControl"

        Dim Lnk As DevExpress.XtraPrinting.PrintableComponentLink = Nothing

        Try
            If GridView2.DataRowCount = 0 Then
                MontaMsgBox("Lista sem informações!", 2, UsarCLS.paf_nome)

                Exit Function
            End If

            Cursor.Current = Cursors.WaitCursor

            Lnk = New DevExpress.XtraPrinting.PrintableComponentLink(New DevExpress.XtraPrinting.PrintingSystem())

            GridControl1.DataSource = GridControl1.DataSource
            Lnk.Component = GridControl1

            ' These shared report values are set before CreateDocument, which raises
            ' CreatePageHeaderArea into Link_CreatePageHeaderArea.
            TituloRelatorio = Titulo
            arzDataUmRelatorio = txtData1.Text
            arzDataDoisRelatorio = txtData2.Text
            AddHandler Lnk.CreatePageHeaderArea, AddressOf Link_CreatePageHeaderArea

            Dim footerArea As New DevExpress.XtraPrinting.PageFooterArea()
            ' DevExpress replaces "[Page #]" and "[Pages #]" with the current page number and the
            ' page count when the document is built.
            footerArea.Content.Add("Página [Page #] of [Pages #]")
            footerArea.LineAlignment = DevExpress.XtraPrinting.BrickAlignment.Near

            Dim PageHF As DevExpress.XtraPrinting.PageHeaderFooter = New DevExpress.XtraPrinting.PageHeaderFooter(Nothing, footerArea)


            Figura = PictureBox1.Image

            Lnk.PageHeaderFooter = PageHF
            Lnk.Margins.Bottom = 70
            Lnk.Margins.Top = 110
            Lnk.Margins.Left = 10
            Lnk.Margins.Right = 10
            Lnk.Landscape = True

            Lnk.PrintingSystem.ShowMarginsWarning = False


            Lnk.CreateDocument()

            If Impresso Then
                If ImpressoraEscolhida = "" Then
                    Lnk.ShowPreviewDialog()
                Else
                    Lnk.PrintDlg()
                End If
            Else
                Lnk.ShowPreviewDialog()
            End If
            PrintGridControl = True

            Exit Function

        Catch ex As Exception
            UsarCLS.MontaMsgErro(ex.Message, True)
            UsarCLS.MontaInsertErro(ex.Message)

        Finally
            Cursor.Current = Cursors.Default
            If Lnk IsNot Nothing Then
                If Lnk.PrintingSystem IsNot Nothing Then
                    Lnk.PrintingSystem.Dispose()
                End If
                Lnk.Dispose()
            End If
        End Try
    End Function

    ''' <summary>
    ''' Each export first refuses an empty grid, then writes under a fixed folder and file name. The
    ''' Excel export passes GridControl1, while the HTML and text exports pass GridView2.
    ''' </summary>
    Private Sub PbMenuExportarExel_Click(ByVal sender As Object, ByVal e As System.EventArgs) Handles PbMenuExportarExel.Click
        Try
            If GridView2.DataRowCount = 0 Then
                MontaMsgBox("Lista sem dados!", 2, UsarCLS.paf_nome)
                Exit Sub
            End If

            ExportaRelatoriosExcel(GridControl1, "C:\Ms\SelleRioNet\Relatorios\", "RelatoriosPontosFranquia.xls", "Arquivos xml (*.xml)|*.xml")

        Catch ex As Exception

        End Try
    End Sub

    Private Sub PbMenuExportarHTML_Click(ByVal sender As Object, ByVal e As System.EventArgs) Handles PbMenuExportarHTML.Click
        Try
            If GridView2.DataRowCount = 0 Then
                MontaMsgBox("Lista sem dados!", 2, UsarCLS.paf_nome)
                Exit Sub
            End If


            ExportaRelatoriosHTML(GridView2, "C:\Ms\SelleRioNet\Relatorios\", "RelatoriosPontosFranquia.html", "Arquivos html (*.html)|*.html")

        Catch ex As Exception

        End Try
    End Sub

    Private Sub PbMenuExportarTXT_Click(ByVal sender As Object, ByVal e As System.EventArgs) Handles PbMenuExportarTXT.Click
        Try
            If GridView2.DataRowCount = 0 Then
                MontaMsgBox("Lista sem dados!", 2, UsarCLS.paf_nome)
                Exit Sub
            End If

            ExportaRelatoriosTXT(GridView2, "C:\Ms\SelleRioNet\Relatorios\", "RelatoriosPontosFranquia.txt", "Arquivos Texto (*.txt)|*.txt", "", True)

        Catch ex As Exception

        End Try
    End Sub

    ''' <summary>
    ''' Opening the listing depends on UsarCLS.ChecaDireitoAcesso for "PONTOS DE FRANQUIAS" with the
    ''' current user's code and GUID. The listing opens non-modally, so this form stays usable.
    ''' </summary>
    Private Sub PbMenuListagemPontosPorLoja_Click(ByVal sender As Object, ByVal e As System.EventArgs) Handles PbMenuListagemPontosPorLoja.Click
        Try
            'Verifica autorizacao
            If Not UsarCLS.ChecaDireitoAcesso("PONTOS DE FRANQUIAS", UsarCLS.ConfigUsuarioCodigo, UsarCLS.ConfigGuidUsuario, 0, 0, 0, 1) Then
                MontaMsgBox("Acesso negado!", 2, UsarCLS.paf_nome)
                Exit Sub
            End If


            Dim frm As New FRM_Listagem_Pontos_Franquias
            frm.Show()

        Catch ex As Exception

        End Try
    End Sub
End Class
