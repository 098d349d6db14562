' Keeps the fiscal tab of the product and service form in step with the database. It adds and
' deletes PIS and IPI rows for the product shown, opens lookup pickers from key presses, and
' bulk-imports PIS, COFINS and IPI rates from an Excel workbook. Each add or delete makes one
' database call and then reloads the matching grid through carregarPIS or carregarIPI. An import
' passes through three steps: the toolbar handler checks access and picks the file,
' importarPlanilhaPIS_COFINS_IPI opens Excel inside an AsyncManager call, and each sheet row is
' split into up to six tax entries that are stored one command at a time. The rest of the file
' forwards the user control's EventArgs-typed events to the form's own key handlers.
Imports System.Data.SqlClient
Imports System.Threading
Imports System.Runtime.InteropServices
Imports DevExpress.XtraGrid.Views.Grid
Imports GalreVia
Imports ClassesDraveDex
Imports ClassesDraveDex.ClasseFuncoesGerais
Imports ClassesDraveDex.Configuracoes

Partial Public Class FRM_Cadastro_Produtos_Servicos
    Inherits DevExpress.XtraEditors.XtraForm

    Private Sub btInserirPIS_Click(ByVal sender As Object, ByVal e As System.EventArgs) Handles UcDadosFiscais1.btInserirPIS_Click
        Try
            ' Validation comes first so that an invalid entry leaves the fields as typed; every
            ' later path clears them through limparPIS.
            If Not validarPISMultiplos() Then Exit Sub

            ' While gravando is True the insert and reload are skipped, but the fields are still
            ' cleared and focus still returns to the CST box.
            If gravando Then
            Else
                Dim aliquota As Decimal
                ' The rate is read from the box that matches the calculation type: index 1 reads
                ' the "Per" box and index 2 reads the "Valor" box. Any other index leaves aliquota
                ' at its default of 0.
                If UcDadosFiscais1.cbTipoCalculoPISMultiplos.SelectedIndex = 1 Then
                    aliquota = C_dblCampo(UcDadosFiscais1.txtAliquotaPISPerMultiplos.Text)
                End If
                If UcDadosFiscais1.cbTipoCalculoPISMultiplos.SelectedIndex = 2 Then
                    aliquota = C_dblCampo(UcDadosFiscais1.txtAliquotaPISValorMultiplos.Text)
                End If
                ' The combo's text, not its index, is stored as the calculation type. The same
                ' insert routine serves IPI, and TipoTriburacao tells the two apart.
                ProdutoPISCofinsIPIInsert(txtCodigoProduto.Text, UcDadosFiscais1.txtCstPISMultiplos.Text, UcDadosFiscais1.cbTipoCalculoPISMultiplos.Text, aliquota, ConfigLoja, Config.ConfigUsuarioNome, TipoTriburacao.PIS, UcDadosFiscais1.txtInicioVigenciaPISMultiplos.Text, UcDadosFiscais1.txtFimVigenciaPISMultiplos.Text)
                carregarPIS(txtCodigoProduto.Text)
            End If
            limparPIS()
            UcDadosFiscais1.txtCstPISMultiplos.Focus()
        Catch ex As Exception
            ComCLS.cErro.GravaLogErro(ex, Me, ex.ToString, True)
        End Try
    End Sub

    Private Sub btExcluirPIS_Click(ByVal sender As Object, ByVal e As System.EventArgs) Handles UcDadosFiscais1.btExcluirPIS_Click
        Try
            If UcDadosFiscais1.gcPIS.SelectedRows.Count = 0 Then Exit Sub

            If MessageBox.Show("Deseja excluir o PIS selecionado?", "Atenção", _
                            MessageBoxButtons.YesNo, MessageBoxIcon.Question) = DialogResult.No Then Exit Sub

            ' Only the first selected row is removed, and it is identified by the GUID in its
            ' colPISGuid cell, not by its grid position.
            Dim guidPISCofinsIPIItem As String = UcDadosFiscais1.gcPIS.SelectedRows(0).Cells("colPISGuid").Value.ToString
            ' The command calls the delete procedure with four arguments in a fixed order: product
            ' code, row GUID, store and user name. The C_ helpers format each value for the SQL
            ' text.
            Dim strExcluiItemPIS As String = "Produto_PIS_Delete " & C_numCampo(txtCodigoProduto.Text, False) & "," & C_strCampo(guidPISCofinsIPIItem, False, 1, False) & "," & C_numCampo(ConfigLoja, False) & "," & C_strCampo(Config.ConfigUsuarioNome, False, 1, False)


            ClassesDraveDex.BancoDados.Util.DBUtil.QueryExecuteBD(ConexaoFuncoesDados, strExcluiItemPIS, Config.TemWEB, True, False)

            ' The grid is reloaded from the database, so it shows what the procedure actually
            ' kept.
            carregarPIS(txtCodigoProduto.Text)
        Catch ex As Exception
            ComCLS.cErro.GravaLogErro(ex, Me, ex.ToString, True)
        End Try
    End Sub

    Private Sub btExcluirIPI_Click(ByVal sender As Object, ByVal e As System.EventArgs) Handles UcDadosFiscais1.btExcluirIPI_Click
        Try
            ' The checks mirror the PIS delete. With nothing selected the handler returns before
            ' asking for confirmation.
            If UcDadosFiscais1.gcIPI.SelectedRows.Count = 0 Then Exit Sub

            If MessageBox.Show("Deseja excluir o IPI selecionado?", "Atenção", _
                            MessageBoxButtons.YesNo, MessageBoxIcon.Question) = DialogResult.No Then Exit Sub

            Dim guidPISCofinsIPIItem As String = UcDadosFiscais1.gcIPI.SelectedRows(0).Cells("colIPIGuid").Value.ToString
            Dim strExcluiItemIPI As String = "Produto_IPI_Delete " & C_numCampo(txtCodigoProduto.Text, False) & "," & C_strCampo(guidPISCofinsIPIItem, False, 1, False) & "," & C_numCampo(ConfigLoja, False) & "," & C_strCampo(Config.ConfigUsuarioNome, False, 1, False)


            ClassesDraveDex.BancoDados.Util.DBUtil.QueryExecuteBD(ConexaoFuncoesDados, strExcluiItemIPI, Config.TemWEB, True, False)

            carregarIPI(txtCodigoProduto.Text)
        Catch ex As Exception
            ComCLS.cErro.GravaLogErro(ex, Me, ex.ToString, True)
        End Try
    End Sub

    Private Sub btInserirIPI_Click(ByVal sender As Object, ByVal e As System.EventArgs) Handles UcDadosFiscais1.btInserirIPI_Click
        Try
            ' This follows the PIS insert step for step, except where noted.
            If Not validarIPIMultiplos() Then Exit Sub

            If gravando Then
            Else
                Dim aliquota As Decimal
                If UcDadosFiscais1.cbTipoCalculoIPIMultiplos.SelectedIndex = 1 Then
                    aliquota = C_dblCampo(UcDadosFiscais1.txtAliquotaIPIPerMultiplos.Text)
                End If
                If UcDadosFiscais1.cbTipoCalculoIPIMultiplos.SelectedIndex = 2 Then
                    aliquota = C_dblCampo(UcDadosFiscais1.txtAliquotaIPIValorMultiplos.Text)
                End If

                ' IPI rows carry no CST, so an empty string is passed where the PIS insert passes
                ' txtCstPISMultiplos.
                ProdutoPISCofinsIPIInsert(txtCodigoProduto.Text, "", UcDadosFiscais1.cbTipoCalculoIPIMultiplos.Text, aliquota, ConfigLoja, Config.ConfigUsuarioNome, TipoTriburacao.IPI, UcDadosFiscais1.txtInicioVigenciaIPIMultiplos.Text, UcDadosFiscais1.txtFimVigenciaIPIMultiplos.Text)
                carregarIPI(txtCodigoProduto.Text)
            End If

            limparIPI()
            ' Focus goes to txtCstIPIMultiplos, although the IPI insert itself never reads that
            ' box.
            UcDadosFiscais1.txtCstIPIMultiplos.Focus()
        Catch ex As Exception
            ComCLS.cErro.GravaLogErro(ex, Me, ex.ToString, True)
        End Try
    End Sub

    Private Sub txtNaturezaOperacaoISSQN_KeyDown(ByVal sender As Object, ByVal e As System.Windows.Forms.KeyEventArgs) Handles UcDadosFiscais1.txtNaturezaOperacaoISSQN_KeyDown
        ' F2 always opens the nature-of-operation picker. Enter opens it only while the box is
        ' blank, so Enter on a filled box does nothing here.
        If e.KeyCode = Keys.F2 Then
            Call TelaEscolheItem("NaturezaOperacaoISSQN", UcDadosFiscais1.txtNaturezaOperacaoISSQN, "", True, "", "")
            ' Handled stays False, so the key still reaches the control's other handlers after the
            ' picker closes.
            e.Handled = False
        ElseIf e.KeyCode = Keys.Enter Then
            If (SeVazio(UcDadosFiscais1.txtNaturezaOperacaoISSQN.Text)) Then
                Call TelaEscolheItem("NaturezaOperacaoISSQN", UcDadosFiscais1.txtNaturezaOperacaoISSQN, "", True, "", "")
                e.Handled = False
            End If
        End If
    End Sub

    Private Sub btnFinalizarVigenciaPIS_COFINS_IPI_ItemClick(ByVal sender As Object, ByVal e As DevExpress.XtraBars.ItemClickEventArgs) Handles btnFinalizarVigenciaPIS_COFINS_IPI.ItemClick
        ' Both toolbar actions make the same access check and stop silently when it fails.
        If Not ComCLS.acessoConfirma("CADASTRO DE PRODUTOS", Config.ConfigUsuarioCodigo, "", 0, 1, 0, 0, True) Then Exit Sub

        Dim frmVigencia As New FRM_Finalizar_Vigencia_PIS_COFINS_IPI
        ' The dialog is modal and owned by this form. Nothing on this form is reloaded after it
        ' closes.
        frmVigencia.ShowDialog(Me)
    End Sub

    Private Sub btnImportarPIS_COFINS_IPI_ItemClick(ByVal sender As Object, ByVal e As DevExpress.XtraBars.ItemClickEventArgs) Handles btnImportarPIS_COFINS_IPI.ItemClick
        If Not ComCLS.acessoConfirma("CADASTRO DE PRODUTOS", Config.ConfigUsuarioCodigo, "", 0, 1, 0, 0, True) Then Exit Sub

        Dim dlg = New OpenFileDialog
        dlg.InitialDirectory = _
            Environment.GetFolderPath(Environment.SpecialFolder.Desktop)
        dlg.CheckFileExists = True
        ' Only .xls and .xlsx files can be picked, and CheckFileExists rejects names that do not
        ' exist.
        dlg.Filter = "Arquivos do Excel|*.xls;*.xlsx"

        If dlg.ShowDialog(Me) = DialogResult.OK Then
            Dim arquivo = dlg.FileName
            importarPlanilhaPIS_COFINS_IPI(arquivo)
        End If

    End Sub
    Private Sub importarPlanilhaPIS_COFINS_IPI(fileName As String)
        If String.IsNullOrWhiteSpace(fileName) Then Exit Sub

        ' Cancel aborts before Excel is started. Yes or No only sets the flag that is passed with
        ' every imported entry.
        Dim result As DialogResult = MessageBox.Show("Deseja encerrar as vigências dos registros ativos durante a importação?", Config.paf_nome, MessageBoxButtons.YesNoCancel, MessageBoxIcon.Question)
        If result = DialogResult.Cancel Then Exit Sub
        Dim encerrarVigencia As Boolean = (result = DialogResult.Yes)

        Dim gerenciadorAsync As New Util.AsyncManager
        gerenciadorAsync.MessageProgressBar = "Importando cadastro de PIS/COFINS/IPI, por favor aguarde..."
        ' All the Excel work runs inside the lambda given to AsyncManager.InvokeAsync, while the
        ' progress message set just above is shown.
        gerenciadorAsync.InvokeAsync(Sub()

                                         ' A new Excel instance is started for each import. The
                                         ' Finally block closes the workbook, quits Excel and
                                         ' releases both COM objects even when a row throws, so no
                                         ' Excel process is left running.
                                         Dim App As Microsoft.Office.Interop.Excel.Application = New Microsoft.Office.Interop.Excel.Application
                                         Dim MyBook As Microsoft.Office.Interop.Excel.Workbook = Nothing
                                         Try
                                             MyBook = App.Workbooks.Open(fileName)

                                             For Each sheet In MyBook.Sheets
                                                 Dim MySheet As Microsoft.Office.Interop.Excel.Worksheet = CType(sheet, Microsoft.Office.Interop.Excel.Worksheet)
                                                 ' The row count comes from UsedRange. The range read
                                                 ' is anchored at A1 and spans that many rows and 14
                                                 ' columns, which is the widest column the row parser
                                                 ' uses.
                                                 Dim numRows As Integer = MySheet.UsedRange.Rows.Count
                                                 If numRows <> 0 Then
                                                     Dim MyValues As Microsoft.Office.Interop.Excel.Range = MySheet.Range(MySheet.Cells(1, 1), MySheet.Cells(numRows, 14))

                                                     For row = 1 To numRows
                                                         ' MyValues(row, 1) yields a single cell. Inside
                                                         ' importarItensPIS_COFINS_IPI, indexes such as (1,
                                                         ' 13) are relative to that cell, so they read column
                                                         ' 13 of the same sheet row.
                                                         importarItensPIS_COFINS_IPI(MyValues(row, 1), encerrarVigencia)
                                                     Next
                                                 End If

                                             Next
                                         Finally
                                             If MyBook IsNot Nothing Then
                                                 MyBook.Close()
                                                 If Marshal.IsComObject(MyBook) Then Marshal.ReleaseComObject(MyBook)
                                             End If
                                             App.Quit()
                                             If Marshal.IsComObject(App) Then Marshal.ReleaseComObject(App)
                                         End Try

                                         ' This message is reached only if no row threw. An
                                         ' exception skips it and leaves the rows already sent
                                         ' stored in the database.
                                         ComCLS.Informacao("Importação da Tabela de PIS/COFINS/IPI foi realizada com sucesso!")
                                     End Sub, True)

    End Sub
    Private Sub importarItensPIS_COFINS_IPI(MyValues As Microsoft.Office.Interop.Excel.Range, encerrarVigencia As Boolean)
        ' Column 1 holds the product code. A blank code skips the row with no error, so blank rows
        ' between data rows are ignored.
        Dim codigoProduto = CStr(MyValues(1, 1).Text)
        If String.IsNullOrWhiteSpace(codigoProduto) Then Exit Sub

        'Validação dos campos de vigência inválida
        If String.IsNullOrWhiteSpace(CStr(MyValues(1, 13).Text)) OrElse Not IsDate(MyValues(1, 13).Value) Then
            Throw New ArgumentException(String.Format("Data de Início de Vigência do produto {0} inválida!", codigoProduto))
        End If

        Dim strProduto = "SELECT [Código Produto] FROM ESTOQUE " & _
                   "WHERE [Código Produto] = " & Util.Numero.banco(codigoProduto, False) & _
                   " AND Loja = " & C_numCampo(ConfigLoja, False)

        ' The product must exist in ESTOQUE for the current store. The row fails if the lookup
        ' returns False or if ComCLS.Retorno1 is left blank.
        If Not ComCLS.CampoOptional(ConexaoFuncoesDados, strProduto, Config.TemWEB, False, "Código Produto", "", "", "", "", "", "", "", "", "", "", "", "", "", "", "", "", "", "", "", "", "", "", "", "", "", "", "", "", "", "", "", "", "", "", "", "", "", "", "", "", "", "", "", "", "", "", "", "", "", "", "", "", "", "", "", "", "", "") OrElse String.IsNullOrWhiteSpace(ComCLS.Retorno1) Then
            Throw New ArgumentException(String.Format("Produto código {0} não encontrado", codigoProduto))
        End If

        ' A real date cell is used as is. Otherwise the cell must convert to text in dd.MM.yyyy
        ' form. Passing IsDate is not enough, because ParseExact throws FormatException on any other layout.
        Dim inicioVigencia As Date = If(TypeOf MyValues(1, 13).Value Is Date, CDate(MyValues(1, 13).Value), DateTime.ParseExact(CStr(MyValues(1, 13).Value), "dd.MM.yyyy", System.Threading.Thread.CurrentThread.CurrentCulture))
        Dim fimVigencia As Date? = Nothing
        ' Column 14, the end date, is optional. A blank or non-date value leaves fimVigencia as
        ' Nothing, which importarItemPIS_COFINS_IPI sends as NULL.
        If Not String.IsNullOrWhiteSpace(CStr(MyValues(1, 14).Text)) AndAlso IsDate(MyValues(1, 14).Value) Then
            fimVigencia = If(TypeOf MyValues(1, 14).Value Is Date, CDate(MyValues(1, 14).Value), DateTime.ParseExact(CStr(MyValues(1, 14).Value), "dd.MM.yyyy", System.Threading.Thread.CurrentThread.CurrentCulture))
        End If

        ' Each of the six tax blocks is checked on its own, so one row can yield anywhere from
        ' zero to six entries. This block takes the PIS percentage from column 9 and its CST from
        ' column 10.
        If Not String.IsNullOrWhiteSpace(CStr(MyValues(1, 9).Text)) AndAlso IsNumeric(MyValues(1, 9).Value) Then
            Dim PISCST = CStr(MyValues(1, 10).Text)
            ' Percentage cells hold fractions, so they are scaled by 100. For example, a cell
            ' value of 0.0165 is stored as 1.65 with type PERCENTUAL.
            Dim PISAliquota = CDbl(MyValues(1, 9).Value * 100)
            ' A rate without a CST is skipped, not rejected.
            If Not String.IsNullOrWhiteSpace(PISCST) Then
                importarItemPIS_COFINS_IPI("PIS", codigoProduto, PISCST, PISAliquota, "PERCENTUAL", inicioVigencia, fimVigencia, encerrarVigencia)
            End If
        End If

        ' The PIS fixed amount is taken from column 4 and its CST from column 5. Amount cells are
        ' not scaled, so 0.1 stays 0.1 with type VALOR.
        If Not String.IsNullOrWhiteSpace(CStr(MyValues(1, 4).Text)) AndAlso IsNumeric(MyValues(1, 4).Value) Then
            Dim PISCST = CStr(MyValues(1, 5).Text)
            Dim PISAliquota = CDbl(MyValues(1, 4).Value)
            If Not String.IsNullOrWhiteSpace(PISCST) Then
                importarItemPIS_COFINS_IPI("PIS", codigoProduto, PISCST, PISAliquota, "VALOR", inicioVigencia, fimVigencia, encerrarVigencia)
            End If
        End If

        ' The COFINS percentage is taken from column 11 and its CST from column 12, scaled by 100
        ' like the PIS percentage.
        If Not String.IsNullOrWhiteSpace(CStr(MyValues(1, 11).Text)) AndAlso IsNumeric(MyValues(1, 11).Value) Then
            Dim PISCST = CStr(MyValues(1, 12).Text)
            Dim PISAliquota = CDbl(MyValues(1, 11).Value * 100)
            If Not String.IsNullOrWhiteSpace(PISCST) Then
                importarItemPIS_COFINS_IPI("COFINS", codigoProduto, PISCST, PISAliquota, "PERCENTUAL", inicioVigencia, fimVigencia, encerrarVigencia)
            End If
        End If

        ' The COFINS fixed amount is taken from column 6 and its CST from column 7, unscaled.
        If Not String.IsNullOrWhiteSpace(CStr(MyValues(1, 6).Text)) AndAlso IsNumeric(MyValues(1, 6).Value) Then
            Dim PISCST = CStr(MyValues(1, 7).Text)
            Dim PISAliquota = CDbl(MyValues(1, 6).Value)
            If Not String.IsNullOrWhiteSpace(PISCST) Then
                importarItemPIS_COFINS_IPI("COFINS", codigoProduto, PISCST, PISAliquota, "VALOR", inicioVigencia, fimVigencia, encerrarVigencia)
            End If
        End If

        ' The IPI percentage is taken from column 8 and scaled by 100. IPI has no CST column, so a
        ' zero or negative rate is what causes the entry to be skipped.
        If Not String.IsNullOrWhiteSpace(CStr(MyValues(1, 8).Text)) AndAlso IsNumeric(MyValues(1, 8).Value) Then
            Dim IPIAliquota = CDbl(MyValues(1, 8).Value * 100)
            If IPIAliquota > 0D Then
                importarItemPIS_COFINS_IPI("IPI", codigoProduto, "", IPIAliquota, "PERCENTUAL", inicioVigencia, fimVigencia, encerrarVigencia)
            End If
        End If

        ' The IPI fixed amount is taken from column 3, unscaled, and is likewise skipped unless it
        ' is greater than zero.
        If Not String.IsNullOrWhiteSpace(CStr(MyValues(1, 3).Text)) AndAlso IsNumeric(MyValues(1, 3).Value) Then
            Dim IPIAliquota = CDbl(MyValues(1, 3).Value)
            If IPIAliquota > 0D Then
                importarItemPIS_COFINS_IPI("IPI", codigoProduto, "", IPIAliquota, "VALOR", inicioVigencia, fimVigencia, encerrarVigencia)
            End If
        End If


    End Sub
    Private Sub importarItemPIS_COFINS_IPI(tipoImposto As String, codigoProduto As String, CST As String, valor As Double, tipoCalculo As String, inicioVigencia As DateTime, fimVigencia As Date?, encerrarVigencia As Boolean)
        ' Builds one call to Produto_Importa_PIS_COFINS_IPI with ten positional arguments: tax
        ' type, product, CST, rate, calculation type, start, end or NULL, store, the
        ' vigência-closing flag and user name. Each value passes through the matching C_
        ' formatter. The order must match the procedure's parameters.
        Dim comandoPIS_COFINS_IPI = ""

        comandoPIS_COFINS_IPI = "Produto_Importa_PIS_COFINS_IPI "

        comandoPIS_COFINS_IPI &= C_strCampo(tipoImposto, False, 1, False)
        comandoPIS_COFINS_IPI &= "," & C_numCampo(codigoProduto, False)
        comandoPIS_COFINS_IPI &= "," & C_strCampo(CST, False, 1, False)
        comandoPIS_COFINS_IPI &= "," & C_numCampo(valor, False)
        comandoPIS_COFINS_IPI &= "," & C_strCampo(tipoCalculo, False, 1, False)
        ' The time part is dropped from both dates, so a cell holding a date and time is stored as
        ' the day alone.
        comandoPIS_COFINS_IPI &= "," & C_dateCampo(inicioVigencia.Date)
        If fimVigencia.HasValue Then
            comandoPIS_COFINS_IPI &= "," & C_dateCampo(fimVigencia.Value.Date)
        Else
            comandoPIS_COFINS_IPI &= ",NULL"
        End If
        comandoPIS_COFINS_IPI &= "," & C_numCampo(ConfigLoja, False)
        comandoPIS_COFINS_IPI &= "," & C_boolCampo(encerrarVigencia)
        comandoPIS_COFINS_IPI &= "," & C_strCampo(Config.ConfigUsuarioNome, False, 1, False)

        ' Each entry is executed at once, with no transaction shown, so entries are committed one
        ' by one as the workbook is read.
        ClassesDraveDex.BancoDados.Util.DBUtil.QueryExecuteBD(ConexaoFuncoesDados, comandoPIS_COFINS_IPI, Config.TemWEB, True, False)

    End Sub

    ''' <summary>
    ''' The user control raises these events as EventArgs. The cast to KeyEventArgs throws
    ''' InvalidCastException unless the control passes a KeyEventArgs instance.
    ''' </summary>
    Private Sub UcDadosFiscais1_txtImposto_KeyDown(ByVal sender As Object, ByVal e As System.EventArgs) Handles UcDadosFiscais1.txtImposto_KeyDown
        txtImposto_KeyDown(sender, CType(e, KeyEventArgs))
    End Sub

    ''' <summary>
    ''' cbIPPT, cbIAT and cbTributo all send their key presses to chkAuditoria_KeyPress, cast to
    ''' KeyPressEventArgs the same way.
    ''' </summary>
    Private Sub UcDadosFiscais1_cbIPPT_KeyPress(ByVal sender As Object, ByVal e As System.EventArgs) Handles UcDadosFiscais1.cbIPPT_KeyPress
        chkAuditoria_KeyPress(sender, CType(e, KeyPressEventArgs))
    End Sub

    Private Sub UcDadosFiscais1_cbIAT_KeyPress(ByVal sender As Object, ByVal e As System.EventArgs) Handles UcDadosFiscais1.cbIAT_KeyPress
        chkAuditoria_KeyPress(sender, CType(e, KeyPressEventArgs))
    End Sub

    Private Sub UcDadosFiscais1_cbTributo_KeyPress(ByVal sender As Object, ByVal e As System.EventArgs) Handles UcDadosFiscais1.cbTributo_KeyPress
        chkAuditoria_KeyPress(sender, CType(e, KeyPressEventArgs))
    End Sub

    ''' <summary>
    ''' The next wrappers each forward a KeyDown to the form handler of the same name, so the form's
    ''' existing lookup logic also serves the fields inside UcDadosFiscais1.
    ''' </summary>
    Private Sub UcDadosFiscais1_txtCstPISMultiplos_KeyDown(ByVal sender As Object, ByVal e As System.EventArgs) Handles UcDadosFiscais1.txtCstPISMultiplos_KeyDown
        txtCstPISMultiplos_KeyDown(sender, CType(e, KeyEventArgs))
    End Sub

    Private Sub UcDadosFiscais1_txtCstCOFINSMultiplos_KeyDown(ByVal sender As Object, ByVal e As System.EventArgs) Handles UcDadosFiscais1.txtCstCOFINSMultiplos_KeyDown
        txtCstCOFINSMultiplos_KeyDown(sender, CType(e, KeyEventArgs))
    End Sub

    Private Sub UcDadosFiscais1_txtExigibilidadeIss_KeyDown(ByVal sender As Object, ByVal e As System.EventArgs) Handles UcDadosFiscais1.txtExigibilidadeIss_KeyDown
        txtExigibilidadeIss_KeyDown(sender, CType(e, KeyEventArgs))
    End Sub

    Private Sub UcDadosFiscais1_txtCodigoServicoAbrasf_KeyDown(ByVal sender As Object, ByVal e As System.EventArgs) Handles UcDadosFiscais1.txtCodigoServicoAbrasf_KeyDown
        txtCodigoServicoAbrasf_KeyDown(sender, CType(e, KeyEventArgs))
    End Sub

    Private Sub UcDadosFiscais1_txtNaturezaReceita_KeyDown(ByVal sender As Object, ByVal e As System.EventArgs) Handles UcDadosFiscais1.txtNaturezaReceita_KeyDown
        txtNaturezaReceita_KeyDown(sender, CType(e, KeyEventArgs))
    End Sub

    Private Sub UcDadosFiscais1_txtCFOP_Entrada_KeyDown(ByVal sender As Object, ByVal e As System.EventArgs) Handles UcDadosFiscais1.txtCFOP_Entrada_KeyDown
        txtCFOP_Entrada_KeyDown(sender, CType(e, KeyEventArgs))
    End Sub

    Private Sub UcDadosFiscais1_txtCstCOFINS_KeyDown(ByVal sender As Object, ByVal e As System.EventArgs) Handles UcDadosFiscais1.txtCstCOFINS_KeyDown
        txtCstCOFINS_KeyDown(sender, CType(e, KeyEventArgs))
    End Sub

    Private Sub UcDadosFiscais1_txtCstPIS_KeyDown(ByVal sender As Object, ByVal e As System.EventArgs) Handles UcDadosFiscais1.txtCstPIS_KeyDown
        txtCstPIS_KeyDown(sender, CType(e, KeyEventArgs))
    End Sub

    Private Sub UcDadosFiscais1_txtNCM_KeyDown(ByVal sender As Object, ByVal e As System.EventArgs) Handles UcDadosFiscais1.txtNCM_KeyDown
        txtNCM_KeyDown(sender, CType(e, KeyEventArgs))
    End Sub

End Class
