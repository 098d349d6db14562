' Handles navigation, quick search and keyboard flow for a record-entry form whose grid
' (GridView2) lists records keyed by the "Código Fornecedor" column. Search handlers build a
' stored-procedure call and load it into GridControl2. Grid clicks, grid keys and PageUp/PageDown
' read a row's code and pass it to SelecionaRegistro, sharing the class-level Row field. The
' VariavelGravacao flag gates most of this: while it is True, navigation and Escape are ignored.
' Other handlers move focus between fields, drive the two plan-of-accounts lookups and fill the
' state and city combos.
Imports ClassesMisterChefNet
Imports ClassesMisterChefNet.Configuracoes

Partial Public Class FRM_Cadastro_Fornecedor
    Inherits DevExpress.XtraEditors.XtraForm

#Region "ATRIBUTOS"

#End Region

#Region "NAVEGAÇÃO BANCO DE DADOS"

  ''' <summary>
  ''' Does nothing while VariavelGravacao is True, the same guard used by grid clicks, grid keys and
  ''' the form-level PageUp/PageDown. Exceptions are swallowed silently.
  ''' </summary>
  Private Sub btnMenuProximo_ItemClick(ByVal sender As System.Object, ByVal e As DevExpress.XtraBars.ItemClickEventArgs) Handles btnMenuProximo.ItemClick
    Try
      If Not VariavelGravacao Then ProximoRegistro()

    Catch ex As Exception

    End Try
  End Sub

#End Region

#Region "PESQUISA"
  ''' <summary>
  ''' Enter runs the same filter as btFiltrar. e.Handled is left False, so the key still reaches
  ''' other handlers.
  ''' </summary>
  Private Sub txtBuscaRapida_KeyDown(ByVal sender As Object, ByVal e As System.Windows.Forms.KeyEventArgs) Handles txtBuscaRapida.KeyDown
    Try
      If e.KeyCode = Keys.Enter Then
        FiltraGrade()
        e.Handled = False
      End If
    Catch ex As Exception

    End Try
  End Sub

  ''' <summary>
  ''' Clears the search criterion and reloads the grid through ModoCarregamentoGrade.
  ''' </summary>
  Private Sub btRestaurar_Click(ByVal sender As Object, ByVal e As System.EventArgs) Handles btRestaurar.Click
    Try
      txtBuscaRapida.Text = ""
      If Not ModoCarregamentoGrade() Then Exit Sub
    Catch ex As Exception

    End Try
  End Sub

  ''' <summary>
  ''' Validates the typed criterion, builds one EXEC statement from the selected search field, and
  ''' loads the result into GridControl2 through CarregaGridTotalLocal. It then reports when nothing
  ''' matched.
  ''' </summary>
  Private Sub FiltraGrade()
    Try
      Dim sSql As String

      ' An empty criterion is rejected before any query is built.
      If txtBuscaRapida.Text = "" Then
        MsgBox("Use algum critério!", MsgBoxStyle.Exclamation, Config.paf_nome)
        txtBuscaRapida.Focus()
        Exit Sub
      End If

      ' In web mode at least three characters are required, so "ab" is rejected and "abc" passes.
      If Config.TemWEB And txtBuscaRapida.Text.Length < 3 Then
        MsgBox("Só serão aceitos acima de 2 caracteres!", MsgBoxStyle.Exclamation, Config.paf_nome)
        txtBuscaRapida.Focus()
        Exit Sub
      End If

      ' The combo text is passed as the first argument. Index 0 sends the input as a number.
      ' Indexes 1, 2 and 5 wrap it in % wildcards, so "ana" becomes "%ana%", a contains-match.
      ' Indexes 3 and 4 send it as text, unchanged.
      Select Case cBoxPesquisa.SelectedIndex

        Case 0
          sSql = "Execute Fornecedores_Filtra_Grade_Codigo " & crtTexto(cBoxPesquisa.Text) & "," & crtNumero(txtBuscaRapida.Text)
        Case 1, 2, 5
          sSql = "Execute Fornecedores_Filtra_Grade_Texto " & crtTexto(cBoxPesquisa.Text) & "," & crtTexto("%" & txtBuscaRapida.Text & "%")
        Case 3, 4
          sSql = "Execute Fornecedores_Filtra_Grade_Numerico " & crtTexto(cBoxPesquisa.Text) & "," & crtTexto(txtBuscaRapida.Text)
      End Select

      ' A load failure shows an error and stops before the row count is checked. TemWEB is
      ' forwarded to the loader.
      If Not CarregaGridTotalLocal(Config.ConexaoDados, GridControl2, sSql, Config.TemWEB) Then
        MontaMsgBox("Erro ao carregar os dados da lista!", 2, Config.paf_nome)
        Exit Sub
      End If

      ' An empty result returns focus to the search box so the user can retype.
      If GridView2.RowCount = 0 Then
        MontaMsgBox("Nenhum registro encontrado!", 1, Config.paf_nome)
        txtBuscaRapida.Focus()
        Exit Sub
      End If

    Catch ex As Exception
      ' The error is first shown to the user and then recorded through MontaInsertErro.
      Call ClasseFuncoesGerais.MontaMsgErro(ex.Message, True)
      Call ClasseFuncoesGerais.MontaInsertErro(ex.Message)
    End Try
  End Sub

  Private Sub btFiltrar_Click(ByVal sender As Object, ByVal e As System.EventArgs) Handles btFiltrar.Click
    Try
      FiltraGrade()
    Catch ex As Exception

    End Try
  End Sub

  ''' <summary>
  ''' Changing the search field clears the old criterion and reshapes the box. Index 0 takes
  ''' four-digit numbers with MaxLength 4; every other index takes letters with MaxLength 50.
  ''' </summary>
  Private Sub cBoxPesquisa_SelectedIndexChanged(ByVal sender As Object, ByVal e As System.EventArgs) Handles cBoxPesquisa.SelectedIndexChanged
    Try
      txtBuscaRapida.Text = ""
      Select Case cBoxPesquisa.SelectedIndex

        Case 0
          txtBuscaRapida.Formatacao = Controles.TextoNumerico.TipoFormatacao.Numero4Digitos
          txtBuscaRapida.MaxLength = 4
        Case Else
          txtBuscaRapida.Formatacao = Controles.TextoNumerico.TipoFormatacao.Letras
          txtBuscaRapida.MaxLength = 50
      End Select

    Catch ex As Exception
    End Try
  End Sub

  ''' <summary>
  ''' Left arrow sends focus back to the search box.
  ''' </summary>
  Private Sub cBoxPesquisa_KeyDown(ByVal sender As Object, ByVal e As System.Windows.Forms.KeyEventArgs) Handles cBoxPesquisa.KeyDown
    Try
      If e.KeyCode = Keys.Left Then
        txtBuscaRapida.Focus()
        e.Handled = False
      End If
    Catch ex As Exception
    End Try
  End Sub

  ''' <summary>
  ''' Steps to the row after the first selected row. It stops on an empty grid or on the last row;
  ''' for example, with 10 rows and row 9 selected, 9 + 1 = 10 and it exits. The next row's
  ''' displayed code is loaded first, and only then does the grid focus move, so form and grid end
  ''' on the same row.
  ''' </summary>
  Private Sub ProximoRegistro()

    Try

      If GridView2.RowCount = 0 Then Exit Sub

      If GridView2.GetSelectedRows(0) + 1 = GridView2.RowCount Then Exit Sub

      Row = GridView2.GetSelectedRows(0)

      ' Display text is used, so the code is read as formatted in the grid. An empty value stops
      ' without moving.
      Dim newFocusCellValue As String = GridView2.GetRowCellDisplayText(Row + 1, "Código Fornecedor")
      If newFocusCellValue = "" Then Exit Sub

      SelecionaRegistro(newFocusCellValue, False)

      ' Assign the cell (indicated by the specified data value) the focus.
      GridView2.FocusedRowHandle = Row + 1

    Catch ex As Exception

      Call ClasseFuncoesGerais.MontaMsgErro(ex.Message, True)
      Call ClasseFuncoesGerais.MontaInsertErro(ex.Message)

    End Try
  End Sub

  ''' <summary>
  ''' Mirror of ProximoRegistro: it exits when row 0 is selected and otherwise loads and focuses the
  ''' row above. It has no empty-code check.
  ''' </summary>
  Private Sub AnteriorRegistro()

    Try

      If GridView2.RowCount = 0 Then Exit Sub

      If GridView2.GetSelectedRows(0) = 0 Then Exit Sub

      Row = GridView2.GetSelectedRows(0)

      Dim newFocusCellValue As String = GridView2.GetRowCellDisplayText(Row - 1, "Código Fornecedor")
      SelecionaRegistro(newFocusCellValue, False)

      ' Assign the cell (indicated by the specified data value) the focus.
      GridView2.FocusedRowHandle = Row - 1

    Catch ex As Exception
      Call ClasseFuncoesGerais.MontaMsgErro(ex.Message, True)
      Call ClasseFuncoesGerais.MontaInsertErro(ex.Message)

    End Try

  End Sub

  ''' <summary>
  ''' Loads the record for the focused row. A negative handle, such as no focused data row, is
  ''' skipped.
  ''' </summary>
  Private Sub SelecionaLinhaGrid()

    Try

      Row = GridView2.FocusedRowHandle
      If Row < 0 Then Exit Sub

      Dim sFocus As String = GridView2.GetRowCellDisplayText(Row, "Código Fornecedor")

      SelecionaRegistro(sFocus, False)

    Catch ex As Exception
      Call ClasseFuncoesGerais.MontaMsgErro(ex.Message, True)
      Call ClasseFuncoesGerais.MontaInsertErro(ex.Message)
    End Try

  End Sub


  ''' <summary>
  ''' A grid click loads the focused row unless VariavelGravacao is True.
  ''' </summary>
  Private Sub GridControl2_Click(sender As Object, e As System.EventArgs) Handles GridControl2.Click
    Try

      If Not VariavelGravacao Then SelecionaLinhaGrid()

    Catch ex As Exception
    End Try
  End Sub

  ''' <summary>
  ''' Runs on key release, after the grid has already moved its focus. In web mode only Enter loads
  ''' the row and jumps to txtNomeFornecedor. Otherwise arrow and page keys also load the newly
  ''' focused row as the user scrolls.
  ''' </summary>
  Private Sub GridView2_KeyUp(ByVal sender As Object, ByVal e As System.Windows.Forms.KeyEventArgs) Handles GridView2.KeyUp
    Try
      If Not VariavelGravacao Then

        If Config.TemWEB Then
          If e.KeyCode = Keys.Enter Then
            SelecionaLinhaGrid()
            txtNomeFornecedor.Focus()
            e.Handled = False
          End If

        Else

          If e.KeyCode = Keys.Enter Then
            SelecionaLinhaGrid()
            txtNomeFornecedor.Focus()
            e.Handled = False

          ElseIf e.KeyCode = Keys.Down Or e.KeyCode = Keys.PageDown Or e.KeyCode = Keys.Up Or e.KeyCode = Keys.PageUp Then
            SelecionaLinhaGrid()
            e.Handled = False
          End If

        End If

      End If

    Catch ex As Exception
    End Try
  End Sub

  ''' <summary>
  ''' Form-wide shortcuts. PageDown and PageUp step through the grid, and Escape closes through
  ''' FechaTela; all three apply only while VariavelGravacao is False.
  ''' </summary>
  Private Sub FRM_Cadastro_Fornecedor_KeyDown(ByVal sender As Object, ByVal e As System.Windows.Forms.KeyEventArgs) Handles Me.KeyDown
    Try

      If Not VariavelGravacao Then

        If e.KeyCode = Keys.PageDown Then
          ProximoRegistro()
          e.Handled = False
        End If

        If e.KeyCode = Keys.PageUp Then
          AnteriorRegistro()
          e.Handled = False
        End If

      End If

      If e.KeyCode = Keys.Escape And Not VariavelGravacao Then
        FechaTela()
        e.Handled = False
      End If

    Catch ex As Exception
    End Try
  End Sub

  ''' <summary>
  ''' Shared by cbEstado, cbCidade and chkMalaDireta. Enter is turned into a Tab, and Handled = True
  ''' keeps the control from processing the Enter itself.
  ''' </summary>
  Private Sub chkMalaDireta_KeyPress(ByVal sender As Object, ByVal e As System.Windows.Forms.KeyPressEventArgs) Handles cbEstado.KeyPress, chkMalaDireta.KeyPress, cbCidade.KeyPress
    Try

      If e.KeyChar = ChrW(Keys.Enter) Then
        Windows.Forms.SendKeys.Send("{Tab}")
        e.Handled = True
      End If

    Catch ex As Exception

    End Try
  End Sub
#End Region

#Region "MONTA TELA"

  ''' <summary>
  ''' Enter or F2 collapses the extra-fields panel. DoEvents lets the collapse be processed before
  ''' focus moves to txtIE.
  ''' </summary>
  Private Sub txtObservacao_KeyDown(ByVal sender As Object, ByVal e As System.Windows.Forms.KeyEventArgs) Handles txtObservacao.KeyDown
    Try
      If e.KeyCode = Keys.Enter Or e.KeyCode = Keys.F2 Then
        OutlookPanelAdicionais.Collapsed = True
        Application.DoEvents()
        LimpaeFoco(txtIE, False)
        e.Handled = False
      End If
    Catch ex As Exception
    End Try
  End Sub

  ''' <summary>
  ''' Enter on the mailing checkbox finishes the entry. It calls BotaoInserir while VariavelGravacao
  ''' is True and BotaoGravar otherwise.
  ''' </summary>
  Private Sub chkMalaDireta_KeyDown(ByVal sender As System.Object, ByVal e As System.Windows.Forms.KeyEventArgs) Handles chkMalaDireta.KeyDown
    Try

      If e.KeyCode = Keys.Enter Then
        If VariavelGravacao Then
          BotaoInserir()
        Else
          BotaoGravar()
        End If

        e.Handled = False
      End If

    Catch ex As Exception
      Call ClasseFuncoesGerais.MontaMsgErro(ex.Message, True)
      Call ClasseFuncoesGerais.MontaInsertErro(ex.Message)
    End Try
  End Sub

  ''' <summary>
  ''' An empty e-mail is accepted. A non-empty value rejected by ComCLS.ValidaEMail sends the user
  ''' back to the e-mail field through LimpaeFoco.
  ''' </summary>
  Private Sub txtEmail_KeyDown(sender As Object, e As System.Windows.Forms.KeyEventArgs) Handles txtEmail.KeyDown
    Try
      If e.KeyCode = Keys.Enter And Not txtEmail.Text = "" Then
        If Not ComCLS.ValidaEMail(txtEmail.Text) Then
          Application.DoEvents()
          LimpaeFoco(txtEmail, False)
          e.Handled = False
          Exit Sub
        End If
      End If
    Catch ex As Exception
    End Try
  End Sub

  Private Sub btnMenuFocoPesquisa_ItemClick(ByVal sender As System.Object, ByVal e As DevExpress.XtraBars.ItemClickEventArgs) Handles btnMenuFocoPesquisa.ItemClick
    Try
      LimpaeFoco(txtBuscaRapida, False)
    Catch ex As Exception
    End Try
  End Sub

  ''' <summary>
  ''' Paint fires repeatedly, so AberturaTela limits the initial focus choice to the first paint.
  ''' Web mode focuses the search box. Otherwise the search box is focused when the grid has data
  ''' rows, and txtNomeFornecedor when it is empty.
  ''' </summary>
  Private Sub FRM_Cadastro_Fornecedor_Paint(ByVal sender As Object, ByVal e As System.Windows.Forms.PaintEventArgs) Handles Me.Paint
    Try

      If AberturaTela Then

        If Config.TemWEB Then
          txtBuscaRapida.Focus()

        Else

          If GridView2.DataRowCount > 0 Then
            txtBuscaRapida.Focus()
          Else
            txtNomeFornecedor.Focus()
          End If

        End If

      End If

      AberturaTela = False
    Catch ex As Exception
    End Try
  End Sub


  ''' <summary>
  ''' Enter in txtIE moves on to txtCNPJ.
  ''' </summary>
  Private Sub txtIE_KeyDown(ByVal sender As Object, ByVal e As System.Windows.Forms.KeyEventArgs) Handles txtIE.KeyDown
    Try
      If e.KeyCode = Keys.Enter Then
        LimpaeFoco(txtCNPJ, False)
        e.Handled = False
      End If
    Catch ex As Exception
    End Try
  End Sub

  ''' <summary>
  ''' Checked sets IE to "PR" and formats the document field as CNPJ. Unchecked sets "ISENTO" and
  ''' formats it as CPF. Both branches clear the document text.
  ''' </summary>
  Private Sub chkPR_CheckedChanged(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles chkPR.CheckedChanged
    Try
      If chkPR.Checked = True Then
        txtIE.Text = "PR"
        txtCNPJ.Text = VazioTxt
        txtCNPJ.Formatacao = Controles.TextoNumerico.TipoFormatacao.CNPJ
      Else
        txtIE.Text = "ISENTO"
        txtCNPJ.Text = VazioTxt
        txtCNPJ.Formatacao = Controles.TextoNumerico.TipoFormatacao.CPF
      End If
    Catch ex As Exception
      MsgBox(ex.Message)
    End Try
  End Sub

  Private Sub chkPR_KeyDown(ByVal sender As Object, ByVal e As System.Windows.Forms.KeyEventArgs) Handles chkPR.KeyDown
    Try
      If e.KeyCode = Keys.Enter Then
        LimpaeFoco(txtCNPJ, False)
        e.Handled = False
      End If
    Catch ex As Exception
    End Try
  End Sub

  ''' <summary>
  ''' Enter on an empty field, or F2 at any time, opens the "PlanoContas1" chooser and then passes
  ''' both plan fields to PlanoUmEdita. Back and Delete blank the field through EmBranco.
  ''' </summary>
  Private Sub txtPlano1_KeyDown(ByVal sender As Object, ByVal e As System.Windows.Forms.KeyEventArgs) Handles txtPlano1.KeyDown
    Try

      If e.KeyCode = Keys.Enter And txtPlano1.Text = "" Then

        TelaEscolheItem("PlanoContas1", txtPlano1, "", True, "", "")
        PlanoUmEdita(txtPlano1.Text, txtPlano2.Text, txtPlano1, txtPlano2)

        e.Handled = False

      ElseIf e.KeyCode = Keys.F2 Then

        TelaEscolheItem("PlanoContas1", txtPlano1, "", True, "", "")
        PlanoUmEdita(txtPlano1.Text, txtPlano2.Text, txtPlano1, txtPlano2)

        e.Handled = False

      ElseIf e.KeyCode = Keys.Back Or e.KeyCode = Keys.Delete Then
        EmBranco(txtPlano1)
        e.Handled = False

      End If

    Catch ex As Exception
      MsgBox(ex.Message)
    End Try
  End Sub

  ''' <summary>
  ''' Second-level lookup through PlanoContasSelect, using both fields' current text. Both outcomes
  ''' leave e.Handled False, so the early exit only skips the second assignment.
  ''' </summary>
  Private Sub txtPlano2_KeyDown(ByVal sender As Object, ByVal e As System.Windows.Forms.KeyEventArgs) Handles txtPlano2.KeyDown
    Try

      If e.KeyCode = Keys.Enter And txtPlano2.Text = "" Then

        If Not PlanoContasSelect(txtPlano1, txtPlano2, txtPlano1.Text, txtPlano2.Text) Then
          e.Handled = False
          Exit Sub
        End If

        e.Handled = False

      ElseIf e.KeyCode = Keys.F2 Then

        If Not PlanoContasSelect(txtPlano1, txtPlano2, txtPlano1.Text, txtPlano2.Text) Then
          e.Handled = False
          Exit Sub
        End If

        e.Handled = False

      ElseIf e.KeyCode = Keys.Back Or e.KeyCode = Keys.Delete Then
        EmBranco(txtPlano2)
        e.Handled = False

      End If

    Catch ex As Exception
      MsgBox(ex.Message)
    End Try
  End Sub

  ''' <summary>
  ''' Any change to txtPlano1 clears txtPlano2 unless LimpaPlano2 is False. The flag is then reset
  ''' to True, so setting it False spares txtPlano2 for exactly one change.
  ''' </summary>
  Private Sub txtPlano1_TextChanged(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles txtPlano1.TextChanged
    Try
      If LimpaPlano2 Then
        txtPlano2.Text = Nullo
      End If
      LimpaPlano2 = True
    Catch ex As Exception
    End Try
  End Sub

#End Region

#Region "ESTADOS E CIDADES"
  ''' <summary>
  ''' Skips the DataRowView placeholder that appears while the combo is being bound, and skips
  ''' negative values. Cities are then loaded whose IBGE code starts with the selected value; for
  ''' example, a value of 41 matches codes beginning "41". Quotes in the value are doubled before it
  ''' is concatenated into the SQL.
  ''' </summary>
  Private Sub cbEstado_SelectedIndexChanged(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles cbEstado.SelectedIndexChanged

    Try

      If cbEstado.SelectedValue.ToString = "System.Data.DataRowView" Then Exit Sub
      If cbEstado.SelectedValue < 0 Then Exit Sub

      Dim sSql As String

      sSql = "SELECT [Codigo IBGE] as 'Codigo', [Municipio] as 'Cidade' FROM [IBGE Municipio] where left(cast([Codigo IBGE] as nvarchar),2) = '" & Replace(CStr(cbEstado.SelectedValue), "'", "''") & "' order by [Municipio] asc"
      PreencheComboBox(cbCidade, sSql, "Cidade", "Codigo")

    Catch ex As Exception
    End Try

  End Sub

  ''' <summary>
  ''' The state must be selected before the city, because selecting it runs
  ''' cbEstado_SelectedIndexChanged, which refills cbCidade. Matching is by exact displayed text
  ''' taken from Config.
  ''' </summary>
  Private Sub PreencheUFCidadeDefault()

    cbEstado.SelectedIndex = cbEstado.FindStringExact(Config.ConfigEstado)
    cbCidade.SelectedIndex = cbCidade.FindStringExact(Config.ConfigCidade)

  End Sub
#End Region

#Region "FOCO NA TELA"

  Private Sub cbCidade_GotFocus(ByVal sender As Object, ByVal e As System.EventArgs) Handles cbCidade.GotFocus
  End Sub

  Private Sub cbEstado_GotFocus(ByVal sender As Object, ByVal e As System.EventArgs) Handles cbEstado.GotFocus
  End Sub

#End Region

End Class
