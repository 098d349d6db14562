' Lets an operator record franchise point entries for a store, and browse, delete, print or export
' that store's entries in a DevExpress grid. Store and classification codes are turned into names
' by database lookups or picker screens, whose results come back through the shared
' ComCLS.Retorno1 to Retorno3 values. The name boxes double as proof that a lookup succeeded,
' because editing either code box clears its name. Inserting runs a stored procedure with the
' entry fields, then clears them and reloads the grid through FinalizaGravacao, which re-runs
' FiltraGrade only outside web mode. The grid query is always scoped to the current store code,
' and to a date range when both filter boxes hold dates.
Imports DevExpress.XtraPrinting
Imports DevExpress.XtraPrintingLinks
Imports ClassesDraveDex

Public Class FRM_Lancamento_Pontos_Franquia
    ''' <summary>
    ''' Permission flags: Inserir is checked by BotaoInserir and Excluir by BotaoExcluir. Booleans
    ''' default to False, so inserts and deletes are refused unless these are set to True before the
    ''' user acts.
    ''' </summary>
    Public Inserir As Boolean
    Public Gravar As Boolean
    Public Excluir As Boolean
    Dim Row As Integer
    Dim CodigoNovo As String
    Dim GUID As String

    ''' <summary>
    ''' Stays True until the first Paint, so the initial focus on the date box is applied once and
    ''' never again on later repaints.
    ''' </summary>
    Dim AberturaTela As Boolean = True

#Region "Form"
    Public Sub New()
        InitializeComponent()
    End Sub
    ''' <summary>
    ''' If PageLoad reports failure, the form closes right away instead of showing half-initialised
    ''' fields.
    ''' </summary>
    Private Sub FRM_Cadastro_Livro_Caixa_Load(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles MyBase.Load
        Try
            DevExpress.Skins.SkinManager.Default.RegisterAssembly(GetType(DevExpress.UserSkins.TaldaviaSelleRioSkindefault).Assembly)

            If PageLoad() = False Then Me.Close() : Exit Sub

        Catch Ex As Exception

        End Try

    End Sub
    ''' <summary>
    ''' Setup order matters here. Assigning the store code fires txtCodigoLoja_TextChanged, which
    ''' blanks the store name and grid. SelecionaLoja then restores the name and reloads the grid.
    ''' Returns False only when an exception occurs or the final filter fails, and that makes the
    ''' Load handler close the form.
    ''' </summary>
    Private Function PageLoad() As Boolean
        Dim Retorno As Boolean = False

        Try
            '------------------------------------------------------------------
            ClasseFuncoesGerais.FormularioProgramaErro = "Lancamento de Pontos de Franquias"
            ClasseFuncoesGerais.ExeProgramaErro = "SelleRio Principal"
            '-------------------------------------------------
            txtData1.Text = ""
            txtData2.Text = ""
            ' Shows the logged-in user. The insert procedure takes the user name from
            ' configuration, not from this box.
            txtOperador.Text = Configuracoes.Config.ConfigUsuarioNome

            txtDataLancamento.Text = Now.ToShortDateString()

            txtCodigoLoja.Text = ClasseFuncoesGerais.ConfigLoja
            ' Looks up the configured store's name and reloads the grid through FinalizaGravacao.
            ' The grid load is skipped in web mode, where FinalizaGravacao only empties the grid.
            SelecionaLoja()

            LimpaCampos()

            ' Outside web mode the grid is loaded again with silent mode, so an empty store opens
            ' without a "no records" message.
            If Configuracoes.Config.TemWEB = False Then
                '--------------------
                If FiltraGrade(False) = False Then Retorno = False : GoTo Sair
            End If

            Return True
            '-------------------------------------------------------------------------------------
        Catch EX As Exception
            ClasseFuncoesGerais.MontaMsgErro(EX.Message, True)
            ClasseFuncoesGerais.MontaInsertErro(EX.Message)
        End Try
Sair:
        Return Retorno
    End Function
#End Region

#Region "Filtragem/Update Grade"
    Private Sub btnFiltrar_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles btnFiltrar.Click
        Try
            FiltraGrade(True)
        Catch ex As Exception

        End Try
    End Sub
    Private Sub txtData2_KeyDown(ByVal sender As Object, ByVal e As System.Windows.Forms.KeyEventArgs) Handles txtData2.KeyDown
        Try
            If e.KeyCode = System.Windows.Forms.Keys.Enter Then
                FiltraGrade(True)
                Exit Sub
            End If
        Catch ex As Exception

        End Try
    End Sub
    ''' <summary>
    ''' Builds the grid query for the current store. Mensagem controls only the "no records"
    ''' message: True for the user's filter actions, False for reloads after startup, insert and
    ''' delete.
    ''' </summary>
    Private Function FiltraGrade(ByVal Mensagem As Boolean) As Boolean
        Dim Retorno As Boolean = False
        Dim Select_Grid As String
        Try
            Select_Grid = "SELECT * FROM [Pontos Franquia] "
            ' Val reads only the leading digits, so a code such as "12abc" filters store 12, and a
            ' blank or non-numeric code filters store 0.
            Select_Grid = Select_Grid & "WHERE [Código Loja] = " & CLng(Val(txtCodigoLoja.Text))
            ' The date range is applied only when both boxes parse as dates, and both bounds are
            ' inclusive. With one or both boxes empty, every date for the store is listed.
            If IsDate(txtData1.Text) = True And IsDate(txtData2.Text) = True Then
                Select_Grid = Select_Grid & " AND [Data Pontuação] >= " & Formata_Data_Dados_ST(txtData1.Text, "-", False) & " AND [Data Pontuação] <= " & Formata_Data_Dados_ST(txtData2.Text, "-", False)
            End If
            ' CarregaGridTotalLocal binds the result to GridControl1. The row count is checked
            ' afterwards on GridView2, the grid's view.
            If CarregaGridTotalLocal(Configuracoes.Config.ConexaoDados, GridControl1, Select_Grid, Configuracoes.Config.TemWEB) = False Then Retorno = False : GoTo Sair

            '-------------------------------------------------------
            Retorno = True
            If GridView2.RowCount = 0 Then If Mensagem = True Then MontaMsgBox("Nenhum registro encontrado!", 2, Configuracoes.Config.paf_nome)
            '-------------------------------------------------------
        Catch ex As Exception
            ClasseFuncoesGerais.MontaMsgErro(ex.Message, True)
            ClasseFuncoesGerais.MontaInsertErro(ex.Message)
        End Try
Sair:
        Return Retorno
    End Function
    ''' <summary>
    ''' Reloads the grid after a change. In web mode it only clears the grid and returns True.
    ''' </summary>
    Private Function FinalizaGravacao() As Boolean
        Dim Retorno As Boolean = False

        Try
            If Configuracoes.Config.TemWEB Then
                GridControl1.DataSource = Nothing
                Retorno = True
                GoTo Sair
            Else
                ' Reloads silently with the current filter dates, so a delete that empties the
                ' list shows no extra message.
                If FiltraGrade(False) = False Then Retorno = False : GoTo Sair
            End If
            '--------------------------------------------
            Retorno = True
            '--------------------------

        Catch EX As Exception
            ClasseFuncoesGerais.MontaMsgErro(EX.Message, True)
            ClasseFuncoesGerais.MontaInsertErro(EX.Message)
        End Try
Sair:
        Return Retorno
    End Function
#End Region

#Region "Inserir/Cancela/Excluir Ficha"
    ''' <summary>
    ''' Resets only the entry fields. The store code and filter dates stay, so several entries can
    ''' be keyed for the same store in a row.
    ''' </summary>
    Private Sub LimpaCampos()
        Try
            txtData.Text = ""
            txtCodigoMotivo.Text = ""
            txtNomeMotivo.Text = ""
            ' The integer 0 is converted to the text "0", so the points box never starts blank.
            txtQtdePontos.Text = 0

        Catch ex As Exception

        End Try
    End Sub
    ''' <summary>
    ''' Steps run in order: permission, required fields, insert, clear the fields, reload the grid.
    ''' A failure at any step stops the later ones, so the fields are kept for correction when
    ''' validation or the insert fails. A refusal for lack of permission returns False.
    ''' </summary>
    Private Function BotaoInserir() As Boolean
        Dim Retorno As Boolean = False

        Try

            '----------------------------------------
            If Inserir = False Then
                MontaMsgBox("Acesso negado!", 3, Configuracoes.Config.paf_nome)
                GoTo Sair
            End If
            '-----------------------------------------
            If VerificaCamposObrigatorio() = False Then Retorno = False : GoTo Sair

            '-------------------------------------------------------------
            If InserirRegistro() = False Then Retorno = False : GoTo Sair

            '-------------------------------------------------------------
            Application.DoEvents()
            LimpaCampos()
            If FinalizaGravacao() = False Then Retorno = False : GoTo Sair
            '----------------------------------------------------------
            txtData.Focus()

            Retorno = True
        Catch EX As Exception
            ClasseFuncoesGerais.MontaMsgErro(EX.Message, True)
            ClasseFuncoesGerais.MontaInsertErro(EX.Message)
        End Try
Sair:
        Return Retorno
    End Function
    '----------------------
    Private Function VerificaCamposObrigatorio() As Boolean
        Dim Retorno As Boolean = False
        '------------------------------------
        Try
            If txtNomeLoja.Text = "" Then
                MontaMsgBox("Formato inválido: Loja em branco!", 2, Configuracoes.Config.paf_nome)
                txtCodigoLoja.Focus()
                Retorno = False : GoTo Sair
            End If
            If txtData.Text = "" Then
                MontaMsgBox("Formato inválido: Data em branco!", 2, Configuracoes.Config.paf_nome)
                txtData.Focus()
                Retorno = False : GoTo Sair
            End If
            If txtNomeMotivo.Text = "" Then
                MontaMsgBox("Formato inválido: Classificação em branco!", 2, Configuracoes.Config.paf_nome)
                txtCodigoMotivo.Focus()
                Retorno = False : GoTo Sair
            End If
            '---------------------------------------------------
            Retorno = True
        Catch EX As Exception
            ClasseFuncoesGerais.MontaMsgErro(EX.Message, True)
            ClasseFuncoesGerais.MontaInsertErro(EX.Message)
        End Try
Sair:
        Return Retorno
    End Function
    '--------------------------
    Private Function InserirRegistro() As Boolean
        Dim Inserir_Registro As String

        Dim Retorno As Boolean = False
        Try

            '------------------------------------------------------------------
            Inserir_Registro &= "Execute Pontos_Franquia_Inserir_Registro "
            ' First argument: the current timestamp, recorded apart from the entry date the user
            ' typed below.
            Inserir_Registro &= Formata_Data_Dados_ST(Now, "-", False)
            Inserir_Registro &= "," & Formata_Texto_Dados(Configuracoes.Config.ConfigUsuarioNome)
            Inserir_Registro &= "," & Formata_Numerico_Dados(txtCodigoLoja.Text)
            Inserir_Registro &= "," & Formata_Data_Dados_ST(txtData.Text, "-", False)
            Inserir_Registro &= "," & Formata_Numerico_Dados(txtCodigoMotivo.Text)
            Inserir_Registro &= "," & Formata_Texto_Dados(txtNomeMotivo.Text)
            Inserir_Registro &= "," & Formata_Numerico_Dados(txtQtdePontos.Text)

            '----------------------------------------------------
            If ClasseFuncoesGerais.InserirAtualizaRegistro(Configuracoes.Config.ConexaoDados, Inserir_Registro, Configuracoes.Config.TemWEB) = False Then Retorno = False : GoTo Sair
            '----------------------------------------------------
            Retorno = True
        Catch EX As Exception
            ClasseFuncoesGerais.MontaMsgErro(EX.Message, True)
            ClasseFuncoesGerais.MontaInsertErro(EX.Message)
        End Try
Sair:
        Return Retorno
    End Function

    ''' <summary>
    ''' Clears the entry fields and returns focus to the store code. The grid and its filter are
    ''' left unchanged.
    ''' </summary>
    Private Sub BotaoCancela()
        Try

            LimpaCampos()
            txtCodigoLoja.Focus()

        Catch ex As Exception
        End Try
    End Sub
    ''' <summary>
    ''' Deletes the focused grid row after a confirmation. An empty grid returns False with no
    ''' message.
    ''' </summary>
    Private Function BotaoExcluir() As Boolean
        Dim Delete_Registro As String

        Dim Retorno As Boolean = False
        Try
            ' Editing the store code empties the grid, so deletion is only possible while the grid
            ' shows rows loaded for the current store.
            If GridView2.DataRowCount = 0 Then Retorno = False : GoTo Sair
            '------------------------------------
            If Excluir = False Then
                MontaMsgBox("Acesso negado!", 3, Configuracoes.Config.paf_nome)
                GoTo Sair
            End If
            '-------------------------------------------------
            If MontaMsgBox("Excluir registro?", 5, Configuracoes.Config.paf_nome) = vbNo Then
                Retorno = False
                GoTo Sair
            End If
            '-------------------------------------------------
            Dim Codigo As String = GridView2.GetRowCellDisplayText(GridView2.FocusedRowHandle, "Contador")
            ' The store code is part of the WHERE clause, so a matching Contador from a different
            ' store is not deleted.
            Delete_Registro = "DELETE FROM [Pontos Franquia] WHERE Contador = " & CLng(Val(Codigo)) & " AND [Código Loja] = " & CLng(Val(txtCodigoLoja.Text))
            '--------------------------------------------------------
            If ComCLS.DeletaRegistro(Configuracoes.Config.ConexaoDados, Delete_Registro, Configuracoes.Config.TemWEB) = False Then Retorno = False : GoTo Sair
            ' The grid is reloaded silently after a successful delete, so the removed row
            ' disappears.
            If FinalizaGravacao() = False Then Retorno = False : GoTo Sair
            '----------------------------------------------------------------------------
            Retorno = True
        Catch EX As Exception
            ClasseFuncoesGerais.MontaMsgErro(EX.Message, True)
            ClasseFuncoesGerais.MontaInsertErro(EX.Message)
        End Try
Sair:
        Return Retorno
    End Function

#End Region

#Region "Menu"
    ''' <summary>
    ''' Closes only after the user confirms, so Escape or the exit button never drops the form
    ''' without asking.
    ''' </summary>
    Private Sub FechaTela()
        Try
            If MontaMsgBox("Deseja encerrar a tela?", 4, Configuracoes.Config.paf_nome) = vbYes Then
                Me.Close()
            End If
        Catch ex As Exception

        End Try
    End Sub
    Private Sub btnMenuNovo_ItemClick(ByVal sender As System.Object, ByVal e As DevExpress.XtraBars.ItemClickEventArgs) Handles btnMenuNovo.ItemClick
        Try
            BotaoInserir()

        Catch ex As Exception

        End Try
    End Sub
    Private Sub btnMenuCancelar_ItemClick(ByVal sender As System.Object, ByVal e As DevExpress.XtraBars.ItemClickEventArgs) Handles btnMenuCancelar.ItemClick
        Try
            BotaoCancela()

        Catch ex As Exception

        End Try
    End Sub
    Private Sub btnMenuExcluir_ItemClick(ByVal sender As System.Object, ByVal e As DevExpress.XtraBars.ItemClickEventArgs) Handles btnMenuExcluir.ItemClick
        Try
            BotaoExcluir()

        Catch ex As Exception

        End Try
    End Sub
    Private Sub btnFim_ItemClick(ByVal sender As System.Object, ByVal e As DevExpress.XtraBars.ItemClickEventArgs) Handles btnFim.ItemClick
        Try
            FechaTela()

        Catch ex As Exception

        End Try
    End Sub
    ''' <summary>
    ''' Escape asks to close the form. e.Handled stays False, so the key is not marked as consumed.
    ''' </summary>
    Private Sub FRM_Cadastro_Clientes_KeyDown(ByVal sender As Object, ByVal e As System.Windows.Forms.KeyEventArgs) Handles MyBase.KeyDown
        Try
            If e.KeyCode = Keys.Escape Then
                FechaTela()
                e.Handled = False
                Exit Sub
            End If
        Catch ex As Exception

        End Try
    End Sub
    Private Sub btnMenuFocoPesquisa_ItemClick(ByVal sender As System.Object, ByVal e As DevExpress.XtraBars.ItemClickEventArgs) Handles btnMenuFocoPesquisa.ItemClick
        Try
            txtData1.Focus()
        Catch ex As Exception

        End Try

    End Sub

    ''' <summary>
    ''' A control can take focus only once the form is shown, so the initial focus on the entry date
    ''' is applied here on the first paint rather than during Load.
    ''' </summary>
    Private Sub FRM_Cadastro_Livro_Caixa_Paint(ByVal sender As Object, ByVal e As System.Windows.Forms.PaintEventArgs) Handles Me.Paint
        Try
            If AberturaTela Then
                txtData.Focus()
            End If
            AberturaTela = False
        Catch ex As Exception

        End Try

    End Sub
#End Region

#Region "Loja"
    ''' <summary>
    ''' Any edit to the store code blanks the store name and unbinds the grid. This keeps rows of a
    ''' previous store from being deleted, printed or exported, and makes validation fail until the
    ''' new code is confirmed with Enter or F2.
    ''' </summary>
    Private Sub txtCodigoLoja_TextChanged(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles txtCodigoLoja.TextChanged
        Try
            '-----------------------------------------------------------
            txtNomeLoja.Text = ""
            GridControl1.DataSource = Nothing
            '------------------------------------------------------------
        Catch ex As Exception

        End Try
    End Sub
    Private Sub txtCodigoLoja_KeyDown(ByVal sender As Object, ByVal e As System.Windows.Forms.KeyEventArgs) Handles txtCodigoLoja.KeyDown
        Try
            If e.KeyCode = System.Windows.Forms.Keys.Enter Then
                SelecionaLoja()
                Exit Sub
            End If
            If e.KeyCode = System.Windows.Forms.Keys.F2 Then
                PesquisaLoja()
                Exit Sub
            End If
        Catch ex As Exception

        End Try
    End Sub

    ''' <summary>
    ''' Confirms the typed store code. On a match it fills the name and reloads the grid. On no
    ''' match it shows a message and clears the box through LimpaeFoco. An empty box returns False
    ''' with no message, and exceptions here return False without a message.
    ''' </summary>
    Private Function SelecionaLoja() As Boolean
        Dim Retorno As Boolean = False

        Dim SelectLoja As String

        Try
            If txtCodigoLoja.Text = "" Then
                Retorno = False
                GoTo Sair
            End If

            SelectLoja = "SELECT [Nome Loja] FROM [dbo].[Lojas] WHERE [Código Loja] = " & Formata_Numerico_Dados(txtCodigoLoja.Text)
            ' ProcuraCampoBD returns the found column in the shared ComCLS.Retorno1, which is read
            ' right after; an empty value means no store row was found.
            If ComCLS.ProcuraCampoBD("Nome Loja", "", Configuracoes.Config.ConexaoDados, SelectLoja, Configuracoes.Config.TemWEB) = False Then Retorno = False : GoTo Sair

            If ComCLS.Retorno1 = "" Then
                MontaMsgBox("Loja não encontrada!", 2, Configuracoes.Config.paf_nome)
                LimpaeFoco(txtCodigoLoja, True)
                GoTo Sair
            Else
                txtNomeLoja.Text = ComCLS.Retorno1
            End If

            ''--------------------------------------
            If FinalizaGravacao() = False Then Retorno = False : GoTo Sair
            ''--------------------------------------

            Retorno = True

        Catch ex As Exception

        End Try
Sair:
        Return Retorno
    End Function

    ''' <summary>
    ''' Opens the store picker. An empty ComCLS.Retorno1 means nothing was chosen.
    ''' </summary>
    Private Function PesquisaLoja() As Boolean
        Dim Retorno As Boolean = False

        Try
            TelaEscolheItem("Loja", txtCodigoLoja, "", True, "", "")
            If ComCLS.Retorno1 = "" Then
                Retorno = False
                GoTo Sair
            End If

            ' The code is set before the name because setting the code fires TextChanged, which
            ' blanks the name. In the opposite order the name would be wiped.
            txtCodigoLoja.Text = ComCLS.Retorno1
            txtNomeLoja.Text = ComCLS.Retorno2
            If FinalizaGravacao() = False Then Retorno = False : GoTo Sair
            Retorno = True
        Catch ex As Exception

        End Try
Sair:
        Return Retorno
    End Function
#End Region

#Region "Classificação"
    ''' <summary>
    ''' Editing the classification code invalidates the name and points shown for the previous code.
    ''' </summary>
    Private Sub txtCodigoMotivo_TextChanged(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles txtCodigoMotivo.TextChanged
        Try
            LimpaMotivo()
            '-------------------------

        Catch ex As Exception

        End Try

    End Sub
    Private Sub LimpaMotivo()
        Try
            '-----------------------------------------------------------
            txtNomeMotivo.Text = ""
            txtQtdePontos.Text = 0

            '------------------------------------------------------------
        Catch ex As Exception

        End Try
    End Sub

    Private Sub txtCodigoMotivo_KeyDown(ByVal sender As Object, ByVal e As System.Windows.Forms.KeyEventArgs) Handles txtCodigoMotivo.KeyDown
        Try
            If e.KeyCode = System.Windows.Forms.Keys.Enter Then
                SelecionaClassificacao()
                Exit Sub
            End If
            If e.KeyCode = System.Windows.Forms.Keys.F2 Then
                PesquisaClassificacao()
                Exit Sub
            End If
        Catch ex As Exception

        End Try

    End Sub

    ''' <summary>
    ''' Confirms the typed classification code through Motivos_Pontos_Franquia_Seleciona_Registro.
    ''' The name comes back in ComCLS.Retorno1 and the default points in Retorno2. An unknown code
    ''' shows a message and clears the box.
    ''' </summary>
    Private Function SelecionaClassificacao() As Boolean
        Dim Retorno As Boolean = False

        Dim SelectMotivo As String

        Try
            If txtCodigoMotivo.Text = "" Then
                Retorno = False
                GoTo Sair
            End If

            SelectMotivo = "Execute Motivos_Pontos_Franquia_Seleciona_Registro " & Formata_Numerico_Dados(txtCodigoMotivo.Text) & "," & 0
            If ComCLS.ProcuraCampoBD("Nome Motivo", "Quantidade Ponto", Configuracoes.Config.ConexaoDados, SelectMotivo, Configuracoes.Config.TemWEB) = False Then Retorno = False : GoTo Sair

            If ComCLS.Retorno1 = "" Then
                MontaMsgBox("Classificação não encontrada!", 2, Configuracoes.Config.paf_nome)
                LimpaeFoco(txtCodigoMotivo, True)
                GoTo Sair
            Else
                txtNomeMotivo.Text = ComCLS.Retorno1
                ' The points suggested by the classification are only a default. The box stays
                ' editable, and whatever it holds at insert time is what is saved.
                txtQtdePontos.Text = ComCLS.Retorno2
            End If

            Retorno = True

        Catch ex As Exception

        End Try
Sair:
        Return Retorno
    End Function

    ''' <summary>
    ''' Opens the classification picker with the code box passed in. Here the name and points come
    ''' from Retorno2 and Retorno3, not Retorno1 and Retorno2 as in the direct lookup.
    ''' </summary>
    Private Function PesquisaClassificacao() As Boolean
        Dim Retorno As Boolean = False

        Try
            TelaEscolheItem("Pontos Franquia", txtCodigoMotivo, "", True, "", "")
            If ComCLS.Retorno1 = "" Then
                Retorno = False
                GoTo Sair
            End If
            ' Name and points are written after the picker returns, so they come after any clear
            ' that TextChanged triggered on the code box.
            txtNomeMotivo.Text = ComCLS.Retorno2
            txtQtdePontos.Text = ComCLS.Retorno3
            '------------------------------------
            Retorno = True
        Catch ex As Exception

        End Try
Sair:
        Return Retorno
    End Function

    ''' <summary>
    ''' Enter in the points box, the last entry field, submits the entry through the same checks as
    ''' the menu's insert button.
    ''' </summary>
    Private Sub txtQtdePontos_KeyDown(ByVal sender As Object, ByVal e As System.Windows.Forms.KeyEventArgs) Handles txtQtdePontos.KeyDown
        Try
            If e.KeyCode = System.Windows.Forms.Keys.Enter Then
                BotaoInserir()
                Exit Sub
            End If
        Catch ex As Exception

        End Try
    End Sub

    Private Sub btnMenuCadastroPontosFranquias_ItemClick(ByVal sender As System.Object, ByVal e As DevExpress.XtraBars.ItemClickEventArgs) Handles btnMenuCadastroPontosFranquias.ItemClick
        Try
            ' Opens the screen for registering classifications, so new codes can be created and
            ' then looked up here.
            TelaCadastroMotivosPontosFranquia(False, Configuracoes.Config.TemWEB)
        Catch ex As Exception

        End Try

    End Sub

#End Region

#Region "Impressão de Relatórios"

    Private Sub btnMenuImprimirGrade_ItemClick(ByVal sender As System.Object, ByVal e As DevExpress.XtraBars.ItemClickEventArgs) Handles btnMenuImprimirGrade.ItemClick
        Try

            ' The report title includes the store code and name, and the grid is previewed rather
            ' than printed directly.
            PrintGridControl(False, "Listagem de Pontos Loja: " & txtCodigoLoja.Text & " - " & txtNomeLoja.Text)

        Catch ex As Exception

        End Try

    End Sub

    ''' <summary>
    ''' Prints or previews the grid's current contents as a landscape report with a page-number
    ''' footer. Impresso True with a chosen printer opens the print dialog. Impresso True with no
    ''' printer, or Impresso False, opens the preview.
    ''' </summary>
    Private Function PrintGridControl(ByVal Impresso As Boolean, ByVal Titulo As String) As Boolean
        Dim _ReportLink As PrintableComponentLink = Nothing
        Dim Retorno As Boolean = False

        Try
            ' An empty list shows a message and exits before any printing objects are created, so
            ' the Finally block has nothing to dispose.
            If GridView2.DataRowCount = 0 Then MontaMsgBox("Lista sem informações!", 2, Configuracoes.Config.paf_nome) : GoTo Sair

            Cursor.Current = Cursors.WaitCursor
            _ReportLink = New PrintableComponentLink(New PrintingSystem())
            GridControl1.DataSource = GridControl1.DataSource
            _ReportLink.Component = GridControl1
            ' Title, date range and logo are stored in shared variables before CreateDocument,
            ' which is when the inner page header event attached below fires.
            TituloRelatorio = Titulo
            arzDataUmRelatorio = txtData1.Text
            arzDataDoisRelatorio = txtData2.Text
            AddHandler _ReportLink.CreateInnerPageHeaderArea, AddressOf Link_CreateInnerPageHeaderArea
            ''---------
            Dim pageFooter As New PageFooterArea()
            ' [Page #] is the current page number and [Pages #] is the total number of pages.
            pageFooter.Content.Add("Página [Page #] of [Pages #]")
            pageFooter.LineAlignment = BrickAlignment.Near
            Dim pageHF As New PageHeaderFooter(Nothing, pageFooter)

            ''-------------------------------
            Figura = PictureBox1.Image
            _ReportLink.PageHeaderFooter = pageHF
            ' Top and bottom margins leave space for the header area and the footer. The side
            ' margins of 10 can be below the printer's minimum, which is why the margins warning
            ' is turned off below.
            _ReportLink.Margins.Bottom = 70
            _ReportLink.Margins.Top = 110
            _ReportLink.Margins.Left = 10
            _ReportLink.Margins.Right = 10
            _ReportLink.Landscape = True

            _ReportLink.PrintingSystem.ShowMarginsWarning = False
            ' The document must be built before the preview or print dialog, which show the pages
            ' created here.
            _ReportLink.CreateDocument()
            If Impresso Then
                If ImpressoraEscolhida = "" Then
                    _ReportLink.ShowPreviewDialog()
                Else
                    _ReportLink.PrintDlg()
                End If
            Else
                _ReportLink.ShowPreviewDialog()
            End If
            '--------------------------
            Retorno = True
        Catch EX As Exception
            ClasseFuncoesGerais.MontaMsgErro(EX.Message, True)
            ClasseFuncoesGerais.MontaInsertErro(EX.Message)
            ' Jumping to Sair from the Catch block still runs Finally first, so the cursor is
            ' restored and the link disposed on error too.
            GoTo Sair
        Finally
            ' Runs after the modal preview or print dialog closes. It detaches the header handler
            ' and disposes the printing system and the link, so a new pair is built on each print.
            Cursor.Current = Cursors.Default
            If _ReportLink IsNot Nothing Then
                RemoveHandler _ReportLink.CreateInnerPageHeaderArea, AddressOf Link_CreateInnerPageHeaderArea
                If _ReportLink.PrintingSystem IsNot Nothing Then _ReportLink.PrintingSystem.Dispose()
                _ReportLink.Dispose()
            End If
        End Try
Sair:
        Return Retorno
    End Function

    Private Sub btnMenuExportarExcel_ItemClick(ByVal sender As Object, ByVal e As DevExpress.XtraBars.ItemClickEventArgs) Handles btnMenuExportarExcel.ItemClick
        Try
            If GridView2.DataRowCount = 0 Then MontaMsgBox("Lista sem dados!", 2, Configuracoes.Config.paf_nome) : Exit Sub
            ' Each export refuses an empty list, then passes the grid, a default folder, a file
            ' name and a save-dialog filter to the shared export helper.
            ExportaRelatoriosExcel(GridControl1, "C:\Ms\DraveDex\Relatorios\", "RelatoriosPontosFranquia.xls", "Arquivos xml (*.xml)|*.xml")
        Catch EX As Exception

        End Try
    End Sub

    Private Sub btnMenuExportarHtml_ItemClick(ByVal sender As Object, ByVal e As DevExpress.XtraBars.ItemClickEventArgs) Handles btnMenuExportarHtml.ItemClick
        Try
            If GridView2.DataRowCount = 0 Then MontaMsgBox("Lista sem dados!", 2, Configuracoes.Config.paf_nome) : Exit Sub
            ExportaRelatoriosHTML(GridView2, "C:\Ms\DraveDex\Relatorios\", "RelatoriosPontosFranquia.html", "Arquivos html (*.html)|*.html")
        Catch EX As Exception

        End Try
    End Sub

    Private Sub btnMenuExportarTXT_ItemClick(ByVal sender As Object, ByVal e As DevExpress.XtraBars.ItemClickEventArgs) Handles btnMenuExportarTXT.ItemClick
        Try
            If GridView2.DataRowCount = 0 Then MontaMsgBox("Lista sem dados!", 2, Configuracoes.Config.paf_nome) : Exit Sub
            ExportaRelatoriosTXT(GridView2, "C:\Ms\DraveDex\Relatorios\", "RelatoriosPontosFranquia.txt", "Arquivos Texto (*.txt)|*.txt", "", True)
        Catch EX As Exception

        End Try
    End Sub

#End Region

    Private Sub btnMenuListagemPontosPorLoja_ItemClick(ByVal sender As System.Object, ByVal e As DevExpress.XtraBars.ItemClickEventArgs) Handles btnMenuListagemPontosPorLoja.ItemClick
        Try
            ' Opening the per-store listing requires a separate access right on "PONTOS DE
            ' FRANQUIAS". The listing opens modeless, so this screen stays usable.
            If ComCLS.ChecaDireitoAcesso("PONTOS DE FRANQUIAS", Configuracoes.Config.ConfigUsuarioCodigo, Configuracoes.Config.ConfigGuidUsuario, 0, 0, 0, 1) = False Then
                FuncoesDados.MontaMsgBox("Acesso negado!", 2, Configuracoes.Config.paf_nome)
                Exit Sub
            End If

            Dim Frm As New FRM_Listagem_Pontos_Franquias()
            Frm.Show()

        Catch ex As Exception

        End Try
    End Sub
End Class
