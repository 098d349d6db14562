' Handles the record workflow of a street form: checking required fields, inserting, updating,
' deleting, cancelling, moving through the grid and filtering it. The shared flag
' GravandoRuaCEPArz marks insert mode; while it is True, navigation and grid selection are ignored
' and closing is blocked unless CloseFinalArz is set. The shared field Row holds the grid row
' index last used by selection or navigation, and txtCodigoRua holds the key of the loaded record,
' which must be non-empty before update or delete. After a change, the grid is reloaded with
' ModoCarregamentoGrade, or emptied when UsarCLS.TemWEB is True. Inner routines report exceptions
' through UsarCLS, while the event handlers swallow them.
Partial Public Class FRM_Cadastro_Ruas
    Inherits DevExpress.XtraEditors.XtraForm

#Region " Windows Form Designer generated code "

#End Region

#Region " Declaraçoes "

#End Region

#Region " Rotinas de Gravação "

   ''' <summary>
   ''' Checks run in a fixed order, and the first failure wins: it shows a message, puts focus on
   ''' that control and exits with False. True is returned only when every check passes, and an
   ''' exception also leaves False after it is reported.
   ''' </summary>
   Private Function VerificaCamposObrigatorio() As Boolean
      VerificaCamposObrigatorio = False
      ' Each routine sets this shared name before its Try and never clears it, so it keeps the
      ' name of the last routine entered.
      UsarCLS.RotinaErro = "VerificaCamposObrigatorio1"
      Try
         If txtTipoRua.Text = "" Then
            MontaMsgBox("Formato inválido: Tipo em branco!", 2, UsarCLS.paf_nome)
            LimpaeFoco(txtTipoRua, False)
            Exit Function
         End If
         If txtNomeRua.Text = "" Then
            MontaMsgBox("Formato inválido: Rua em branco!", 2, UsarCLS.paf_nome)
            LimpaeFoco(txtNomeRua, False)
            Exit Function
         End If
         If txtBairro.Text = "" Then
            MontaMsgBox("Formato inválido: Bairro em branco!", 2, UsarCLS.paf_nome)
            LimpaeFoco(txtBairro, False)
            Exit Function
         End If
         ' A selected value of 0 counts as no city chosen.
         If cbCidade.SelectedValue = 0 Then
            MontaMsgBox("Formato inválido: Selecione uma cidade!", 2, UsarCLS.paf_nome)
            LimpaeFoco(cbCidade, False)
            Exit Function
         End If
         If cbEstado.Text = "" Then
            MontaMsgBox("Formato inválido: UF em branco!", 2, UsarCLS.paf_nome)
            LimpaeFoco(cbEstado, False)
            Exit Function
         End If
         If txtTaxaEntrega.Text = "" Then
            MontaMsgBox("Formato inválido: Taxa de entrega em branco!", 2, UsarCLS.paf_nome)
            LimpaeFoco(txtTaxaEntrega, False)
            Exit Function
         End If
         ' With Config_Geral_CIB on, the CEP is optional. An empty value asks whether to go on,
         ' and a filled value must be exactly 9 characters long, such as 8 digits plus the hyphen
         ' added by the CEP mask.
         If UsarCLS.Config_Geral_CIB = True Then
            If txtCEP.Text <> "" Then
               If txtCEP.Text.Length <> 9 Then
                  MontaMsgBox("CEP inválido !", 2, UsarCLS.paf_nome)
                  LimpaeFoco(txtCEP, False)
                  Exit Function
               End If
            Else
               ' Answering Yes lets an empty CEP pass to the remaining checks, and answering No
               ' fails validation.
               If MontaMsgBox("Atenção, o CEP está em branco, deseja continuar ?", 4, UsarCLS.paf_nome) = vbNo Then
                  LimpaeFoco(txtCEP, False)
                  Exit Function
               End If
            End If
         Else
            ' With the setting off, the CEP is required and must be 9 characters long; these
            ' branches focus the box directly instead of calling LimpaeFoco.
            If txtCEP.Text = "" Then
               MontaMsgBox("Formato inválido: CEP em branco!", 2, UsarCLS.paf_nome)
               txtCEP.Focus()
               Exit Function
            End If
            If txtCEP.Text.Length <> 9 Then
               MontaMsgBox("CEP inválido!", 2, UsarCLS.paf_nome)
               txtCEP.Focus()
               Exit Function
            End If
         End If
         ' This line is reached only if none of the checks above exited.
         VerificaCamposObrigatorio = True
      Catch ex As Exception
         UsarCLS.MontaMsgErro(ex.Message, True)
         UsarCLS.MontaInsertErro(ex.Message)
      End Try
   End Function


   ''' <summary>
   ''' Works in two phases. Outside insert mode it fills the default UF and city and starts
   ''' insertion with IniciaInsercaoRuaCEP(False). Called again in insert mode, it validates,
   ''' inserts, and then asks whether to add another record.
   ''' </summary>
   Private Function BotaoInserir() As Boolean
      BotaoInserir = False
      UsarCLS.RotinaErro = "BotaoInserir1"
      Try
         If GravandoRuaCEPArz = True Then
            If VerificaCamposObrigatorio() = False Then
               BotaoInserir = False
               Exit Function
            End If
            If InserirRegistro() = False Then
               BotaoInserir = False
               Exit Function
            End If
            ' Pending window messages are processed before the modal prompt appears.
            Application.DoEvents()
            If MontaMsgBox("Deseja cadastrar mais fichas ?", 4, UsarCLS.paf_nome) = vbYes Then
               ' Answering Yes leaves GravandoRuaCEPArz unchanged, so the form stays in insert
               ' mode with cleared fields, defaults refilled and focus on the first field.
               LimpaTxtTela()
               PreencheUFCidadeDefault()
               ' Without TemWEB the grid is reloaded. With TemWEB it is emptied instead and stays
               ' empty until a filter or restore loads it again.
               If Not UsarCLS.TemWEB Then
                  ModoCarregamentoGrade()
               Else
                  GridControl2.DataSource = Nothing
               End If
               LimpaeFoco(txtTipoRua, False)
            Else
               ' Answering No either closes the form, when CloseFinalArz is set, or ends the
               ' insertion through FinalizaGravacao and returns to the search box.
               If CloseFinalArz Then
                  Me.Close()
               Else
                  FinalizaGravacao()
                  LimpaeFoco(txtBuscaRapida, False)
               End If
            End If
         Else
            PreencheUFCidadeDefault()
            IniciaInsercaoRuaCEP(False)
         End If
      Catch ex As Exception
         UsarCLS.MontaMsgErro(ex.Message, True)
         UsarCLS.MontaInsertErro(ex.Message)
      End Try
   End Function

   ''' <summary>
   ''' Leaves insert mode, restores the toolbar and reloads the fields from the grid's selected row,
   ''' so the form again shows an existing record.
   ''' </summary>
   Private Sub BotaoCancela()
      UsarCLS.RotinaErro = "BotaoCancela1"
      Try
         GravandoRuaCEPArz = False
         HabilitaBotoesToolBar()
         LimpaTxtTela()
         If GridView2.RowCount <> 0 Then
            ' The first selected row gives the index, and its Contador display text is the key
            ' passed to SelecionaRegistro; with no selection the indexing throws and the Catch
            ' reports it.
            Row = GridView2.GetSelectedRows()(0)
            Dim aux As Object = GridView2.GetRowCellDisplayText(CInt(Row), "Contador")
            SelecionaRegistro(CStr(aux), False)
         End If
         txtBuscaRapida.Focus()
      Catch ex As Exception
         UsarCLS.MontaMsgErro(ex.Message, True)
         UsarCLS.MontaInsertErro(ex.Message)
      End Try
   End Sub

   ''' <summary>
   ''' Updates the loaded record only after these guards pass in order: the multi-store block
   ''' setting, the Gravar permission, a loaded record, field validation, and the user's
   ''' confirmation.
   ''' </summary>
   Private Function BotaoGravar() As Boolean
      BotaoGravar = False
      UsarCLS.RotinaErro = "BotaoGravar"
      Try
         If UsarCLS.Config_MultiLojas_Bloquear_Cadastro_Ruas_CEP Then
            MsgBox("Acesso negado !", MsgBoxStyle.Exclamation, UsarCLS.paf_nome)
            Exit Function
         End If
         If Not Gravar Then
            MsgBox("Acesso negado !", MsgBoxStyle.Exclamation, UsarCLS.paf_nome)
            Exit Function
         End If
         If txtCodigoRua.Text = "" Then
            MsgBox("Selecione algum registro!", MsgBoxStyle.Exclamation, UsarCLS.paf_nome)
            Exit Function
         End If
         If VerificaCamposObrigatorio() = False Then
            BotaoGravar = False
            Exit Function
         End If
         If MsgBox("Gravar esta ficha ?", MsgBoxStyle.YesNo Or MsgBoxStyle.Question, UsarCLS.paf_nome) = MsgBoxResult.No Then
            BotaoGravar = False
            Exit Function
         End If
         If UpdateRegistro() = False Then
            BotaoGravar = False
            Exit Function
         End If
         ' Uses the same refresh rule as insertion: reload the grid locally, or clear both the
         ' fields and the grid when TemWEB is True.
         If Not UsarCLS.TemWEB Then
            ModoCarregamentoGrade()
            txtBuscaRapida.Focus()
         Else
            LimpaTxtTela()
            GridControl2.DataSource = Nothing
            txtBuscaRapida.Focus()
         End If
      Catch ex As Exception
         UsarCLS.MontaMsgErro(ex.Message, True)
         UsarCLS.MontaInsertErro(ex.Message)
      End Try
   End Function

   ''' <summary>
   ''' Deletes the loaded record with the same guards as saving, except that the Excluir permission
   ''' is checked instead of Gravar.
   ''' </summary>
   Private Function BotaoExcluir() As Boolean
      BotaoExcluir = False
      UsarCLS.RotinaErro = "BotaoExcluir1"
      Try
         If UsarCLS.Config_MultiLojas_Bloquear_Cadastro_Ruas_CEP Then
            MsgBox("Acesso negado !", MsgBoxStyle.Exclamation, UsarCLS.paf_nome)
            Exit Function
         End If
         If Not Excluir Then
            MsgBox("Acesso negado !", MsgBoxStyle.Exclamation, UsarCLS.paf_nome)
            Exit Function
         End If
         If txtCodigoRua.Text = "" Then
            MsgBox("Selecione algum registro !", MsgBoxStyle.Exclamation, UsarCLS.paf_nome)
            Exit Function
         End If
         If MsgBox("Deseja excluir a rua: " & txtNomeRua.Text & " ?", MsgBoxStyle.YesNo Or MsgBoxStyle.Question, UsarCLS.paf_nome) = MsgBoxResult.No Then
            BotaoExcluir = False
            Exit Function
         End If

         ' The record key is formatted by Formata_Texto_Dados and appended to the stored procedure
         ' call; a False result stops here without refreshing anything.
         If Not UsarCLS.DeletaRegistro(UsarCLS.ConexaoDados, "Execute Cadastro_Ruas_Deleta_Registro " & FuncoesDados.Formata_Texto_Dados(txtCodigoRua.Text), UsarCLS.TemWEB) Then
            BotaoExcluir = False
            Exit Function
         Else
            If Not UsarCLS.TemWEB Then
               'Grade normal
               If Not ModoCarregamentoGrade() Then
                  BotaoExcluir = False
                  Exit Function
               End If
               ' Row still holds the index used before the delete, so after the reload it points
               ' at the row that moved into the deleted one's place.
               If GridView2.RowCount <> 0 Then
                  Dim aux As Object = GridView2.GetRowCellDisplayText(CInt(Row), "Contador")
                  ' Empty text means Row is now past the end. For example, deleting the last of 10
                  ' rows leaves Row at 9 with 9 rows, so Row falls back to RowCount - 1 = 8 and
                  ' that row gets focus.
                  If aux = "" Then
                     Row = GridView2.RowCount - 1
                     aux = GridView2.GetRowCellDisplayText(CInt(Row), "Contador")
                     GridView2.FocusedRowHandle = CInt(Row)
                  End If
                  SelecionaRegistro(CStr(aux), False)
               Else
                  LimpaTxtTela()
               End If
            Else
               'Grade Virtual
               GridControl2.DataSource = Nothing
               LimpaTxtTela()
            End If
         End If
         txtBuscaRapida.Focus()
      Catch ex As Exception
         UsarCLS.MontaMsgErro(ex.Message, True)
         UsarCLS.MontaInsertErro(ex.Message)
      End Try
   End Function

   Private Sub CloseFRM()
      Try
         ' An open insertion blocks closing unless CloseFinalArz is set; otherwise the user
         ' confirms before the form closes.
         If GravandoRuaCEPArz = True And Not CloseFinalArz Then
            MontaMsgBox("Conclua ou cancele a inclusão do novo item antes de encerrar a tela !", 2, UsarCLS.paf_nome) : Exit Sub
         End If
         ' The inner Try keeps a failure in DoEvents from stopping the confirmation prompt.
         Try
            Application.DoEvents()
         Catch ex As Exception
         End Try
         If MontaMsgBox("Deseja encerrar a tela ?", 4, UsarCLS.paf_nome) = vbYes Then
            Me.Close()
         End If
      Catch ex As Exception
         UsarCLS.MontaMsgErro(ex.Message, True)
         UsarCLS.MontaInsertErro(ex.Message)
      End Try
   End Sub

   ''' <summary>
   ''' Stops on an empty grid or when the selection is already the last row; for example, selected
   ''' index 4 with RowCount 5 gives 4 + 1 = 5 and exits.
   ''' </summary>
   Private Sub ProximoRegistro()
      UsarCLS.RotinaErro = "ProximoRegistro1"
      Try
         If GridView2.RowCount = 0 Then Exit Sub
         If GridView2.GetSelectedRows()(0) + 1 = GridView2.RowCount Then
            Exit Sub
         End If
         Row = GridView2.GetSelectedRows()(0)
         Dim aux As String = GridView2.GetRowCellDisplayText(CInt(Row + 1), "Contador")
         ' An empty Contador on the next row, such as a row without data, leaves the current
         ' record loaded.
         If aux = "" Then Exit Sub
         SelecionaRegistro(aux, False)
         ' The record is loaded first and focus moves afterwards, so Row keeps the old index
         ' during SelecionaRegistro.
         GridView2.FocusedRowHandle = CInt(Row + 1)
      Catch ex As Exception
         UsarCLS.MontaMsgErro(ex.Message, True)
         UsarCLS.MontaInsertErro(ex.Message)
      End Try
   End Sub

   ''' <summary>
   ''' Stops at index 0; unlike ProximoRegistro, it passes the previous row's Contador without
   ''' checking whether it is empty.
   ''' </summary>
   Private Sub AnteriorRegistro()
      UsarCLS.RotinaErro = "AnteriorRegistro1"
      Try
         If GridView2.RowCount = 0 Then Exit Sub
         If GridView2.GetSelectedRows()(0) = 0 Then
            Exit Sub
         End If
         Row = GridView2.GetSelectedRows()(0)
         SelecionaRegistro(GridView2.GetRowCellDisplayText(CInt(Row - 1), "Contador"), False)
         GridView2.FocusedRowHandle = CInt(Row - 1)
      Catch ex As Exception
         UsarCLS.MontaMsgErro(ex.Message, True)
         UsarCLS.MontaInsertErro(ex.Message)
      End Try
   End Sub

   Private Sub SelecionaLinhaGrid()
      UsarCLS.RotinaErro = "SelecionaLinhaGrid1"
      Try
         Row = GridView2.FocusedRowHandle
         ' Negative handles, which DevExpress uses for group rows and for no focused row, load
         ' nothing.
         If Row < 0 Then Exit Sub
         Dim aux As String = GridView2.GetRowCellDisplayText(CInt(Row), "Contador")
         SelecionaRegistro(aux, False)
      Catch ex As Exception
         UsarCLS.MontaMsgErro(ex.Message, True)
         UsarCLS.MontaInsertErro(ex.Message)
      End Try
   End Sub

#End Region

#Region " Eventos dos Botoes "

   ''' <summary>
   ''' The previous and next buttons below act only outside insert mode, so an unfinished new record
   ''' is not replaced.
   ''' </summary>
   Private Sub PowerButtonFim_Click(ByVal sender As Object, ByVal e As System.EventArgs) Handles PowerButtonFim.Click
      Try
         CloseFRM()
      Catch ex As Exception
      End Try
   End Sub

   Private Sub PowerButtonAnterior_Click(ByVal sender As Object, ByVal e As System.EventArgs) Handles PowerButtonAnterior.Click
      Try
         If GravandoRuaCEPArz = False Then
            AnteriorRegistro()
         End If
      Catch ex As Exception
      End Try
   End Sub

   Private Sub PowerButtonProximo_Click(ByVal sender As Object, ByVal e As System.EventArgs) Handles PowerButtonProximo.Click
      Try
         If GravandoRuaCEPArz = False Then
            ProximoRegistro()
         End If
      Catch ex As Exception
      End Try
   End Sub

#End Region

#Region " Eventos dos Menus "

   Private Sub txtBuscaRapida_KeyDown(ByVal sender As Object, ByVal e As System.Windows.Forms.KeyEventArgs) Handles txtBuscaRapida.KeyDown
      Try
         If e.KeyCode = Keys.Enter Then
            FiltraGrade()
            e.Handled = False
         End If
      Catch ex As Exception
      End Try
   End Sub

   Private Sub btRestaurar_Click(ByVal sender As Object, ByVal e As System.EventArgs) Handles btRestaurar.Click
      Try
         txtBuscaRapida.Text = ""
         If ModoCarregamentoGrade() = False Then
            MsgBox("Erro no carregamento da lista, tente novamente!!!", MsgBoxStyle.Critical, UsarCLS.paf_nome)
            Exit Sub
         End If
         txtBuscaRapida.Focus()
      Catch ex As Exception
      End Try
   End Sub

   ''' <summary>
   ''' Builds a stored procedure call whose first argument is the chosen criterion's text and whose
   ''' second is the search value. For index 0, hyphens are removed and a prefix match is used, so
   ''' "12345-678" becomes "12345678%". For index 4 the value is sent as a number, and other indexes
   ''' get a contains match such as "%rua%".
   ''' </summary>
   Private Sub FiltraGrade()
      UsarCLS.RotinaErro = "FiltraGrade1"
      Try
         If txtBuscaRapida.Text = "" Then
            MontaMsgBox("Use algum critério!", 2, UsarCLS.paf_nome)
            txtBuscaRapida.Focus()
            Exit Sub
         End If
         Dim sComandoSQL As String
         Select Case cBoxPesquisa.SelectedIndex
            Case 0
               sComandoSQL = "Execute Cadastro_Ruas_Filtra_Grade_Texto " & FuncoesDados.Formata_Texto_Dados(cBoxPesquisa.Text) & "," & FuncoesDados.Formata_Texto_Dados(Replace(txtBuscaRapida.Text, "-", "") & "%")
            Case 4
               sComandoSQL = "Execute Cadastro_Ruas_Filtra_Grade_Numero " & FuncoesDados.Formata_Texto_Dados(cBoxPesquisa.Text) & "," & FuncoesDados.Formata_Numerico_Dados(txtBuscaRapida.Text)
            Case Else
               sComandoSQL = "Execute Cadastro_Ruas_Filtra_Grade_Texto " & FuncoesDados.Formata_Texto_Dados(cBoxPesquisa.Text) & "," & FuncoesDados.Formata_Texto_Dados("%" & txtBuscaRapida.Text & "%")
         End Select
         ' The result replaces the grid's data; if loading fails, the previous contents are not
         ' restored.
         If Not CarregaGridTotalLocal(UsarCLS.ConexaoDados, GridControl2, sComandoSQL, UsarCLS.TemWEB) Then
            MontaMsgBox("Erro ao carregar a lista!", 3, UsarCLS.paf_nome)
            Exit Sub
         End If
         ' An empty result only shows a message and returns focus for a new search.
         If GridView2.RowCount = 0 Then
            MontaMsgBox("Nenhum registro encontrado!", 1, UsarCLS.paf_nome)
            txtBuscaRapida.Focus()
            Exit Sub
         End If
      Catch ex As Exception
         UsarCLS.MontaMsgErro(ex.Message, True)
         UsarCLS.MontaInsertErro(ex.Message)
      End Try
   End Sub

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
   ''' Keeps the search box's mask and length in step with FiltraGrade: index 0 uses the 9-character
   ''' CEP mask behind the prefix search, and index 4 uses an 8-character numeric format behind the
   ''' numeric search. The box is cleared so a value typed for one criterion is not searched under
   ''' another.
   ''' </summary>
   Private Sub EscolheCriterio()
      Try
         txtBuscaRapida.Text = ""
         Select Case cBoxPesquisa.SelectedIndex
            Case 0
               txtBuscaRapida.Formatacao = Controles.TextoNumerico.TipoFormatacao.CEP
               txtBuscaRapida.MaxLength = 9
            Case 4
               txtBuscaRapida.Formatacao = Controles.TextoNumerico.TipoFormatacao.Módulo10
               txtBuscaRapida.MaxLength = 8
            Case 5
               txtBuscaRapida.Formatacao = Controles.TextoNumerico.TipoFormatacao.Texto
               txtBuscaRapida.MaxLength = 3
            Case Else
               txtBuscaRapida.Formatacao = Controles.TextoNumerico.TipoFormatacao.Texto
               txtBuscaRapida.MaxLength = 50
         End Select
      Catch ex As Exception
      End Try
   End Sub

   ''' <summary>
   ''' The Left arrow in the criterion list sends focus back to the search box.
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
   ''' The grid reacts on KeyUp, after the key has moved its focus, so SelecionaLinhaGrid reads the
   ''' new focused row. Enter also moves focus to the record code field.
   ''' </summary>
   Private Sub GridView2_KeyUp(ByVal sender As Object, ByVal e As System.Windows.Forms.KeyEventArgs) Handles GridView2.KeyUp
      Try
         If GravandoRuaCEPArz = False Then
            If e.KeyCode = Keys.Enter Then
               SelecionaLinhaGrid() : txtCodigoRua.Focus()
               e.Handled = False
            ElseIf e.KeyCode = Keys.Down Or e.KeyCode = Keys.PageDown Or e.KeyCode = Keys.Up Or e.KeyCode = Keys.PageUp Then
               SelecionaLinhaGrid()
               e.Handled = False
            End If
         End If
      Catch ex As Exception
      End Try
   End Sub

   Private Sub GridView2_Click(ByVal sender As Object, ByVal e As System.EventArgs) Handles GridView2.Click
      Try
         If GravandoRuaCEPArz = False Then
            SelecionaLinhaGrid()
         End If
      Catch ex As Exception
      End Try
   End Sub

   ''' <summary>
   ''' Groups are expanded after each regrouping so that data rows stay visible and selectable.
   ''' </summary>
   Private Sub GridView2_EndGrouping(ByVal sender As Object, ByVal e As System.EventArgs) Handles GridView2.EndGrouping
      Try
         GridView2.ExpandAllGroups()
      Catch ex As Exception
      End Try
   End Sub

   Private Sub PbMenuNovo_Click(ByVal sender As Object, ByVal e As System.EventArgs) Handles PbMenuNovo.Click
      Try
         BotaoInserir()
      Catch ex As Exception
      End Try
   End Sub

   Private Sub PbMenuGravar_Click(ByVal sender As Object, ByVal e As System.EventArgs) Handles PbMenuGravar.Click
      Try
         BotaoGravar()
      Catch ex As Exception
      End Try
   End Sub

   Private Sub PbMenuExcluir_Click(ByVal sender As Object, ByVal e As System.EventArgs) Handles PbMenuExcluir.Click
      Try
         BotaoExcluir()
      Catch ex As Exception
      End Try
   End Sub

   Private Sub PbMenuCancelar_Click(ByVal sender As Object, ByVal e As System.EventArgs) Handles PbMenuCancelar.Click
      Try
         BotaoCancela()
      Catch ex As Exception
      End Try
   End Sub

#End Region

#Region " Eventos de Teclas "

   ''' <summary>
   ''' PageDown and PageUp move between records only outside insert mode. Escape always goes through
   ''' CloseFRM, which applies its own insert-mode check.
   ''' </summary>
   Private Sub FRM_Cadastro_Bairros_KeyDown(ByVal sender As Object, ByVal e As System.Windows.Forms.KeyEventArgs) Handles MyBase.KeyDown
      Try
         If GravandoRuaCEPArz = False Then
            If e.KeyCode = Keys.PageDown Then
               ProximoRegistro()
               e.Handled = False
            ElseIf e.KeyCode = Keys.PageUp Then
               AnteriorRegistro()
               e.Handled = False
            End If
         End If
         If e.KeyCode = Keys.Escape Then
            CloseFRM()
            e.Handled = False
         End If
      Catch ex As Exception
      End Try
   End Sub

   Private Sub txtBuscaRapida2_KeyDown(ByVal sender As Object, ByVal e As System.Windows.Forms.KeyEventArgs)
      Try
         If e.KeyCode = Keys.Enter Then
            FiltraGrade()
            e.Handled = False
         End If
      Catch ex As Exception
      End Try
   End Sub

#End Region

End Class
