' Lets the user pick resellers and their employees in two grids, then sends one email to each
' marked employee, one message per address. The caller sets the public Email* fields before the
' form loads. PageLoadFRM builds the in-memory employee table, fills the reseller grid in one of
' three modes and pre-marks rows from those fields. Marking a reseller appends its employees to
' the employee grid through CarregaGradeFuncionario, and unmarking removes them through
' RemoveItemDataSet, so the employee grid follows the reseller check boxes. EnviaEmailColetivo
' checks the sender, subject and body, then sends to each marked employee and unmarks each one
' that succeeded.
Partial Public Class FRM_Envio_Email

    ''' <summary>
    ''' ds holds the one table that GridControl2 is bound to. PreparaDataSet replaces both ds and
    ''' dt, and AdicionaItemDataSet writes into ds.Tables(0), so the table must be prepared before
    ''' any employee row is added.
    ''' </summary>
    Dim ds As New DataSet
    Dim dt As New DataTable
    ''' <summary>
    ''' Scratch row used by AdicionaItemDataSet. It is reassigned on each call and carries nothing
    ''' between calls.
    ''' </summary>
    Dim ItemDataRow As DataRow
    ''' <summary>
    ''' The public fields below are read during Load by PageLoadFRM and ClearTxtFRM, so a caller has
    ''' to set them before the form is first shown for them to affect the initial screen.
    ''' </summary>
    Public EmailEmpresaInicio As String
    Public EmailRemetenteInicio As String
    Public EmailAssuntoInicio As String
    Public EmailCorpoTextoInicio As String
    ''' <summary>
    ''' Set True only when the send loop in EnviaEmailColetivo runs to its end, including when some
    ''' addresses were skipped as invalid or failed and the user chose to continue. It is not set
    ''' when a check fails or the user stops the run.
    ''' </summary>
    Public EmailEnviadoOK As Boolean = False
    Public EmailMascaraEndereco As String
    ''' <summary>
    ''' When True, the body box is read-only, EmailCorpoTextoHTML is sent instead of the box text,
    ''' and the form closes after a completed send.
    ''' </summary>
    Public EmailEnvioDireto As Boolean
    ''' <summary>
    ''' These three flags choose which employees of a single preloaded reseller start marked. They
    ''' are used only when EmailSelecaoInicio is not set and EmailEmpresaInicio gives a nonzero
    ''' code.
    ''' </summary>
    Public EmailAdministrativo As Boolean
    Public EmailComercial As Boolean
    Public EmailTecnico As Boolean
    Public EmailCorpoTextoHTML As String
    ''' <summary>
    ''' When set, this text is passed as the command that fills the reseller grid, and every
    ''' reseller and employee it yields starts marked.
    ''' </summary>
    Public EmailSelecaoInicio As String

    Public Sub New()
        MyBase.New()

        'This call is required by the Windows Form Designer.
        InitializeComponent()

    End Sub

    Private Sub FRM_ROYALTS_IMPRIME_Load(ByVal sender As Object, ByVal e As System.EventArgs) Handles MyBase.Load
        ' Registers the custom skin assembly with the DevExpress skin manager before the data is
        ' loaded. Any error from loading is swallowed here because PageLoadFRM reports its own
        ' failures.
        DevExpress.Skins.SkinManager.Default.RegisterAssembly(GetType(DevExpress.UserSkins.FcamaraMisterChefSkindefault).Assembly)

        Try
            PageLoadFRM()
        Catch ex As Exception
        End Try

    End Sub

#Region "PageLoadMode"

    ''' <summary>
    ''' Returns True only when the reseller grid and, where needed, the employee grid loaded. Any
    ''' failure shows a message and leaves the result False, which the Load handler ignores.
    ''' </summary>
    Private Function PageLoadFRM() As Boolean
        PageLoadFRM = False
        Try
            Me.Cursor = Cursors.WaitCursor
            ClearTxtFRM()
            If EmailEnvioDireto Then
                rtxtCorpoEmail.ReadOnly = True
            Else
                rtxtCorpoEmail.ReadOnly = False
            End If
            ''Prepara Dataset
            If PreparaDataSet() = False Then
                ' Without the employee table there is nowhere for CarregaGradeFuncionario to add
                ' rows, so loading stops here.
                Return False
            End If
            ''Carregando Revendas
            'Envio de email para um funcionario
            If EmailSelecaoInicio = Nothing Then
                'Carrega uma revenda se necessario
                If Util.Conversoes.Converters.CDbl2(EmailEmpresaInicio) = 0 Then
                    ' No specific reseller was given, because CDbl2 of EmailEmpresaInicio returned
                    ' 0. The whole list is loaded and nothing is pre-marked, so the user chooses.
                    If Not CarregaGridView(GridControl1, Nothing, "Execute Envio_Email_Seleciona_Revenda", "a", True) Then
                        MontaMsgBoxLocal("Ocorreu um erro ao carregar a lista !", 3, "Master.net")
                        Return False
                    End If
                Else
                    ' A reseller code was given. It is appended to the procedure call, the single
                    ' returned row is marked and its employees are loaded at once.
                    If Not CarregaGridView(GridControl1, Nothing, "Execute Envio_Email_Seleciona_Revenda_Uma " & EmailEmpresaInicio, "a", True) Then
                        MontaMsgBoxLocal("Ocorreu um erro ao carregar o revendedor !", 3, "Master.net")
                        Return False
                    End If
                    GridView1.SetRowCellValue(0, "Marcar", True)
                    ' Reads the code back from row 0 of the grid rather than from
                    ' EmailEmpresaInicio, so the employee query uses the value as the reseller
                    ' procedure returned it.
                    If CarregaGradeFuncionario(GridView1.GetRowCellDisplayText(0, "Código Empresa")) = False Then
                        MontaMsgBoxLocal("Erro ao carregar os funcionarios da revenda !", 3, "Master.net")
                        Return False
                    End If
                    'Marca o funcionario
                    If EmailAdministrativo = False And EmailComercial = False And EmailTecnico = False Then
                        ' No employee type was requested, so nothing extra is marked and focus
                        ' moves to the employee grid.
                        LimpaeFoco(GridControl2, False)
                    Else
                        'Marca o tipo de funcionario
                        For F1 = 0 To GridView2.DataRowCount - 1
                            ' A row is marked if any requested type matches, because the three
                            ' checks are independent. With EmailComercial and EmailTecnico both
                            ' True, an employee flagged only Tecnico is still marked. Rows that
                            ' match none keep the Marcar value the query returned.
                            If EmailAdministrativo And GridView2.GetRowCellValue(F1, "Administrativo") = True Then
                                GridView2.SetRowCellValue(F1, "Marcar", True)
                            End If
                            If EmailComercial And GridView2.GetRowCellValue(F1, "Comercial") = True Then
                                GridView2.SetRowCellValue(F1, "Marcar", True)
                            End If
                            If EmailTecnico And GridView2.GetRowCellValue(F1, "Tecnico") = True Then
                                GridView2.SetRowCellValue(F1, "Marcar", True)
                            End If
                        Next
                    End If
                End If
            Else
                ' Preset selection: EmailSelecaoInicio is the whole command text for the reseller
                ' grid, not a procedure name with an argument.
                If Not CarregaGridView(GridControl1, Nothing, EmailSelecaoInicio, "a", True) Then
                    MontaMsgBoxLocal("Ocorreu um erro ao carregar a lista !", 3, "Master.net")
                    Return False
                End If
                ' Marking every reseller loads all their employees first, and only then can every
                ' employee be marked. Reversing these two calls would mark an empty grid.
                ClickEmpresaMarcado(True)
                ClickFuncionarioMarcado(True)
            End If
            ' Focuses the first reseller row, so toggling with Enter starts at the top.
            GridView1.FocusedRowHandle = 0
            Return True
        Catch ex As Exception
            ' The error is shown and the function falls through with its False result. The Finally
            ' block restores the cursor whichever way the Try ends.
            MsgBox(ex.Message)
        Finally
            Me.Cursor = Cursors.Default
        End Try
    End Function

    ''' <summary>
    ''' Copies the caller's sender, display mask, subject and body into the edit boxes before any
    ''' grid is loaded.
    ''' </summary>
    Private Sub ClearTxtFRM()
        Try
            Me.txtRemetente.Text = EmailRemetenteInicio
            Me.txtMascara.Text = EmailMascaraEndereco
            Me.txtAssunto.Text = EmailAssuntoInicio
            rtxtCorpoEmail.Text = EmailCorpoTextoInicio
        Catch ex As Exception
        End Try
    End Sub

#End Region

#Region "PbMenuAida  - PictureBoxEvent"

    Private Sub ClickGradeMarca()
        Try
            ' Sets Marcar on every reseller row. Unlike ClickEmpresaMarcado, it neither loads nor
            ' removes employee rows.
            For F1 As Short = 0 To GridView1.RowCount - 1
                GridView1.SetRowCellValue(F1, "Marcar", True)
            Next
        Catch ex As Exception
        End Try
    End Sub

#End Region

#Region " PictureBoxEvent - PbMenuDesmarcar"

    Private Sub ClickGradeDesmarca()
        Try
            ' Clears Marcar on every reseller row without touching the employee grid.
            For F1 As Short = 0 To GridView1.RowCount - 1
                GridView1.SetRowCellValue(F1, "Marcar", False)
            Next
        Catch ex As Exception
        End Try
    End Sub

#End Region

#Region " PictureBoxEvent - PbMenuFechar"

    Private Sub CloseFRM()
        Try
            ' The form closes only when the confirmation returns MsgBoxResult.Yes. Escape and the
            ' exit button both come through here.
            If MontaMsgBoxLocal("Encerrar essa tela ?", 4, "Master.net") = MsgBoxResult.Yes Then
                Close()
            End If
        Catch ex As Exception
        End Try
    End Sub

#End Region

#Region "Form_Royalts_IMPRIME-KeyDown"

    Private Sub FRM_ROYALTS_IMPRIME_KeyDown(ByVal sender As Object, ByVal e As System.Windows.Forms.KeyEventArgs) Handles MyBase.KeyDown
        Try
            If e.KeyCode = System.Windows.Forms.Keys.Escape Then
                CloseFRM()
            End If
        Catch ex As Exception
        End Try
    End Sub

#End Region

#Region "Display Text Box Editing"
    Private Sub txtRemetente_KeyPress(ByVal sender As Object, ByVal e As System.Windows.Forms.KeyPressEventArgs) Handles txtRemetente.KeyPress, txtAssunto.KeyPress, txtMascara.KeyPress
        Try
            ' Enter in any of the three single-line boxes is turned into a Tab, so focus moves to
            ' the next control. Marking it handled keeps the Enter character itself out of the
            ' box.
            If e.KeyChar = ControlChars.Cr Then
                System.Windows.Forms.SendKeys.Send("{Tab}")
                e.Handled = True
            End If
        Catch ex As Exception
        End Try
    End Sub

    Private Sub txtRemetente_GotFocus(ByVal sender As Object, ByVal e As System.EventArgs) Handles txtRemetente.GotFocus
        Try
            ' The background colour marks the box that has focus and is reset on LostFocus.
            txtRemetente.BackColor = Color.LemonChiffon
        Catch ex As Exception
        End Try
    End Sub

    Private Sub txtRemetente_LostFocus(ByVal sender As Object, ByVal e As System.EventArgs) Handles txtRemetente.LostFocus
        Try
            txtRemetente.BackColor = Color.White
        Catch ex As Exception
        End Try
    End Sub

    Private Sub txtAssunto_GotFocus(ByVal sender As Object, ByVal e As System.EventArgs) Handles txtAssunto.GotFocus
        Try
            txtAssunto.BackColor = Color.LemonChiffon
        Catch ex As Exception
        End Try
    End Sub

    Private Sub txtAssunto_LostFocus(ByVal sender As Object, ByVal e As System.EventArgs) Handles txtAssunto.LostFocus
        Try
            txtAssunto.BackColor = Color.White
        Catch ex As Exception
        End Try
    End Sub
#End Region

#Region "FuncionalidadeGradeFuncionario"
    ''' <summary>
    ''' Appends one reseller's employees to the employee table and keeps the rows already there, so
    ''' calling it twice for the same reseller lists its employees twice. Returns False if the query
    ''' throws or a row cannot be added, and rows added before that point stay in the table.
    ''' </summary>
    Private Function CarregaGradeFuncionario(ByVal Empresa As String) As Boolean
        CarregaGradeFuncionario = False
        Try
            Me.Cursor = Cursors.WaitCursor
            ' Lets pending window messages run, so the wait cursor shows before the query blocks
            ' the interface.
            Application.DoEvents()
            ''Carrega Base Tabela
            Dim Funcionario As String
            Dim CodFuncionario As String
            Dim NomeFantasia As String
            Dim Marcar As Boolean
            Dim Email As String
            Dim Admnistrativo As Boolean
            Dim Comercial As Boolean
            Dim Tecnico As Boolean
            Dim rs As DataSet = New DataSet
            ' The reseller code is concatenated into the command text, so it must already be in
            ' the form the procedure expects.
            rs = RetornaDataSet(Nothing, "Envia_Email_Seleciona_Funcionario_Empresa " & Empresa, True)
            For F1 = 0 To rs.Tables(0).Rows.Count - 1
                ' Employees without an email are skipped entirely and so never appear as
                ' recipients.
                If CBool(IsDBNull(rs.Tables(0).Rows(F1)("Email"))) = False Then  'Só coloca funcionario com email
                    'Prepara cod funcionario
                    If CBool(IsDBNull(rs.Tables(0).Rows(F1)("Empresa"))) Then
                        CodFuncionario = 0
                    Else
                        ' The result's Empresa column becomes the row's Código Empresa.
                        ' RemoveItemDataSet later matches that value against the reseller code to
                        ' remove these rows again.
                        CodFuncionario = rs.Tables(0).Rows(F1)("Empresa")
                    End If
                    'Prepara nome fantasia
                    If CBool(IsDBNull(rs.Tables(0).Rows(F1)("Nome Fantasia"))) Then
                        ' Null text columns get fixed placeholder text and null flags get False,
                        ' so every added row has a value in each column.
                        NomeFantasia = "NOME FANTASIA SEM DESCRICAO"
                    Else
                        NomeFantasia = rs.Tables(0).Rows(F1)("Nome Fantasia")
                    End If
                    ''Marcar  
                    If CBool(IsDBNull(rs.Tables(0).Rows(F1)("Marcar"))) Then
                        Marcar = False
                    Else
                        Marcar = rs.Tables(0).Rows(F1)("Marcar")
                    End If
                    'Prepara funcionario
                    If CBool(IsDBNull(rs.Tables(0).Rows(F1)("Nome Funcionário"))) Then
                        Funcionario = "FUNCIONARIO SEM DESCRICAO"
                    Else
                        Funcionario = rs.Tables(0).Rows(F1)("Nome Funcionário")
                    End If
                    'Prepara Email
                    If CBool(IsDBNull(rs.Tables(0).Rows(F1)("Email"))) Then
                        Email = "SEM EMAIL"
                    Else
                        Email = rs.Tables(0).Rows(F1)("Email")
                    End If
                    'Prepara Adinistrativo
                    If CBool(IsDBNull(rs.Tables(0).Rows(F1)("Administrativo"))) Then
                        Admnistrativo = False
                    Else
                        Admnistrativo = rs.Tables(0).Rows(F1)("Administrativo")
                    End If
                    'Prepara Comercial
                    If CBool(IsDBNull(rs.Tables(0).Rows(F1)("Comercial"))) Then
                        Comercial = False
                    Else
                        Comercial = rs.Tables(0).Rows(F1)("Comercial")
                    End If
                    'Prepara Tecnico
                    If CBool(IsDBNull(rs.Tables(0).Rows(F1)("Tecnico"))) Then
                        Tecnico = False
                    Else
                        Tecnico = rs.Tables(0).Rows(F1)("Tecnico")
                    End If
                    ' Each accepted result row becomes one table row. The first failure to add
                    ' ends the whole load with False.
                    If AdicionaItemDataSet(CodFuncionario, NomeFantasia, Marcar, Funcionario, Email, Admnistrativo, Comercial, Tecnico) Then
                        CodFuncionario = Nothing
                        NomeFantasia = Nothing
                        Marcar = Nothing
                        Funcionario = Nothing
                        Email = Nothing
                        Admnistrativo = Nothing
                        Comercial = Nothing
                        Tecnico = Nothing
                    Else
                        Return False
                    End If
                End If
            Next
            Return True
        Catch ex As Exception
            MsgBox(ex.Message)
        Finally
            Me.Cursor = Cursors.Default
        End Try
    End Function

    ''' <summary>
    ''' Builds one row from the given values and adds it to ds.Tables(0), which GridControl2
    ''' displays. Empresa is a string written into the Decimal column, so if it cannot convert to a
    ''' number the add fails, shows the message and returns False.
    ''' </summary>
    Private Function AdicionaItemDataSet(ByVal Empresa As String, ByVal Fantasia As String, ByVal Marcar As Boolean, ByVal Funcionario As String, ByVal Email As String, ByVal Admnistrativo As Boolean, ByVal Comercial As Boolean, ByVal Tecnico As Boolean) As Boolean
        AdicionaItemDataSet = False
        Try
            ItemDataRow = ds.Tables(0).NewRow
            ItemDataRow("Código Empresa") = Empresa
            ItemDataRow("Nome Fantasia") = Fantasia
            ItemDataRow("Marcar") = Marcar
            ItemDataRow("Nome Funcionário") = Funcionario
            ItemDataRow("Email") = Email
            ItemDataRow("Administrativo") = Admnistrativo
            ItemDataRow("Comercial") = Comercial
            ItemDataRow("Tecnico") = Tecnico
            ds.Tables(0).Rows.Add(ItemDataRow)
            Return True
        Catch ex As Exception
            MsgBox(ex.Message())
        End Try
    End Function

    ''' <summary>
    ''' Deletes every employee row whose company code matches the given reseller, comparing both
    ''' sides after CDbl2 rather than as raw text.
    ''' </summary>
    Private Function RemoveItemDataSet(ByVal Empresa As String) As Boolean
        Try
            Me.Cursor = Cursors.WaitCursor
            For F1 As Integer = 0 To GridView2.DataRowCount - 1
                If Util.Conversoes.Converters.CDbl2(GridView2.GetRowCellDisplayText(F1, "Código Empresa")) = Util.Conversoes.Converters.CDbl2(Empresa) Then
                    GridView2.DeleteRow(F1)
                    ' After a delete, the later rows shift up. F1 is set to -1 so that the Next
                    ' step brings it to 0 and the scan restarts from the top. For employees of
                    ' resellers 5, 5 and 7 in that order, row 0 is deleted twice and the row for 7
                    ' is kept.
                    F1 = -1
                End If
            Next
        Catch ex As Exception
            MsgBox(ex.Message())
        Finally
            Me.Cursor = Cursors.Default
        End Try
    End Function

    ''' <summary>
    ''' Recreates the dataset and table from scratch, discarding any employee rows already loaded,
    ''' and binds the new table to GridControl2.
    ''' </summary>
    Private Function PreparaDataSet() As Boolean
        PreparaDataSet = False
        Try
            ds = New DataSet
            dt = New DataTable
            ds.Tables.Clear()
            dt.TableName = "Tabela"
            'Adiciona colunas
            AdicionaColuna("Código Empresa", 1)
            AdicionaColuna("Nome Fantasia", 2)
            AdicionaColuna("Marcar", 4)
            AdicionaColuna("Nome Funcionário", 2)
            AdicionaColuna("Email", 2)
            AdicionaColuna("Administrativo", 4)
            AdicionaColuna("Comercial", 4)
            AdicionaColuna("Tecnico", 4)
            ds.Tables.Add(dt)
            Me.GridControl2.DataSource = ds.Tables(0)
            Return True
        Catch ex As Exception
            MsgBox(ex.Message)
        End Try
    End Function

    ''' <summary>
    ''' Maps the type code to a column type: 1 is Decimal, 2 String, 3 DateTime and 4 Boolean. Any
    ''' other code leaves the DataColumn at its default type.
    ''' </summary>
    Private Function AdicionaColuna(ByVal Coluna As String, ByVal Tipo As Integer) As Boolean
        AdicionaColuna = False
        Try
            Dim dc As DataColumn
            dc = New DataColumn
            dc.ColumnName = Coluna
            ''Testa Tipo Coluna
            Select Case Tipo
                Case 1
                    dc.DataType = System.Type.GetType("System.Decimal")
                Case 2
                    dc.DataType = System.Type.GetType("System.String")
                Case 3
                    dc.DataType = System.Type.GetType("System.DateTime")
                Case 4
                    dc.DataType = System.Type.GetType("System.Boolean")
            End Select
            dt.Columns.Add(dc)
            Return True
        Catch ex As Exception
            MsgBox(ex.Message())
        End Try
    End Function

    ''' <summary>
    ''' Rebuilds the employee grid from the reseller marks. With Marcado True, each reseller is
    ''' marked and focused, and its employees are appended in grid order. With False, the reseller
    ''' marks are cleared and the employee grid stays empty.
    ''' </summary>
    Private Function ClickEmpresaMarcado(ByVal Marcado As Boolean) As Boolean
        ClickEmpresaMarcado = False
        Try
            Me.Cursor = Cursors.WaitCursor
            For F1 As Integer = 0 To GridView2.DataRowCount - 1
                ' Deleting row 0 once per original row empties the grid. Each delete moves the
                ' next row to position 0, and the count was taken before the loop began.
                GridView2.DeleteRow(0)
            Next
            For F1 As Integer = 0 To GridView1.DataRowCount - 1
                GridView1.SetRowCellValue(F1, "Marcar", Marcado)
                If Marcado = True Then
                    GridView1.FocusedRowHandle = F1
                    ' The result of the load is not checked, so one reseller failing does not stop
                    ' the others.
                    CarregaGradeFuncionario(GridView1.GetRowCellDisplayText(F1, "Código Empresa"))
                End If
            Next
            Return True
        Catch ex As Exception
            MsgBox(ex.Message)
        Finally
            Me.Cursor = Cursors.Default
        End Try
    End Function

    Private Function ClickFuncionarioMarcado(ByVal Marcado As Boolean) As Boolean
        ClickFuncionarioMarcado = False
        Try
            Me.Cursor = Cursors.WaitCursor
            ' Sets Marcar on every employee row currently in the grid. Employees of unmarked
            ' resellers are not in the grid, so they are unaffected.
            For F1 As Integer = 0 To GridView2.DataRowCount - 1
                GridView2.SetRowCellValue(F1, "Marcar", Marcado)
            Next
            Return True
        Catch ex As Exception
            MsgBox(ex.Message)
        Finally
            Me.Cursor = Cursors.Default
        End Try
    End Function

#End Region

#Region "FuncionalidadeTextBox-Corpo-Email"

    Private Sub rtxtCorpoEmail_GotFocus(ByVal sender As Object, ByVal e As System.EventArgs) Handles rtxtCorpoEmail.GotFocus
        Try
            rtxtCorpoEmail.BackColor = Color.LemonChiffon
            ' Removes the placeholder when the user enters the body box. LostFocus puts it back if
            ' the box is left blank.
            If rtxtCorpoEmail.Text.Trim = "[Corpo do Email]..." Then
                rtxtCorpoEmail.Text = ""
            End If
        Catch ex As Exception
        End Try
    End Sub

    Private Sub rtxtCorpoEmail_LostFocus(ByVal sender As Object, ByVal e As System.EventArgs) Handles rtxtCorpoEmail.LostFocus
        Try
            rtxtCorpoEmail.BackColor = Color.White
            ' EnviaEmailColetivo treats this placeholder as an empty body, so it is never sent as
            ' the message.
            If rtxtCorpoEmail.Text.Trim = "" Then
                rtxtCorpoEmail.Text = "[Corpo do Email]..."
            End If
        Catch ex As Exception
        End Try
    End Sub

#End Region

#Region "Botao Salvar"

    Private Sub PbMenuLimpaTxt_Click(ByVal sender As System.Object, ByVal e As System.EventArgs)

    End Sub

#End Region

#Region "Envia Email"

    ''' <summary>
    ''' Checks run in a fixed order: a marked recipient, a valid sender, a subject, then a body. The
    ''' first failure shows a message, focuses the control concerned and returns False before
    ''' anything is sent.
    ''' </summary>
    Private Function EnviaEmailColetivo() As Boolean
        EnviaEmailColetivo = False
        Try
            Me.Cursor = Cursors.WaitCursor
            Dim TemFunc As Boolean = False
            ' Only one marked row is needed, so the scan stops at the first one found.
            For F1 As Integer = 0 To GridView2.DataRowCount - 1
                If GridView2.GetRowCellValue(F1, "Marcar") = False Then
                    Continue For
                End If
                TemFunc = True
                Exit For
            Next
            If TemFunc = False Then
                MontaMsgBoxLocal("Selecione pelo menos um destinatario para envio do email !", 2, "Master.net")
                LimpaeFoco(GridControl2, False)
                Exit Function
            End If
            If ComCLS.ValidaEMail(txtRemetente.Text) = False Then
                MontaMsgBoxLocal("Email remetente !", 2, "Master.net")
                LimpaeFoco(txtRemetente, False)
                Exit Function
            End If
            'Prepara assunto
            If txtAssunto.Text.Trim = "" Or txtAssunto.Text.Trim = "Assunto !" Then
                ' The text "Assunto !" is treated like a blank subject.
                MontaMsgBoxLocal("Coloque um assunto para o email !", 2, "Master.net")
                LimpaeFoco(txtAssunto, False)
                Exit Function
            End If
            'Prepara Mensagem
            Dim Msg As String
            If EmailEnvioDireto Then
                ' In direct mode the caller's HTML is sent as given and the body box is not
                ' checked.
                Msg = EmailCorpoTextoHTML
            Else
                If rtxtCorpoEmail.Text.Trim = "" Or rtxtCorpoEmail.Text.Trim = "[Corpo do Email]..." Then
                    MontaMsgBoxLocal("Corpo do email em branco !", 2, "Master.net")
                    LimpaeFoco(rtxtCorpoEmail, False)
                    Exit Function
                Else
                    'Editando mensagem em html
                    Msg = Replace(rtxtCorpoEmail.Text, vbLf, "<br>")
                    Msg = "<font face=Verdana size=2>" & Msg & "</font>"
                End If
            End If
            'Envia email
            For F1 As Integer = 0 To GridView2.DataRowCount - 1
                ' Each row is focused as it is processed, so the grid shows which recipient is
                ' being handled.
                GridView2.FocusedRowHandle = F1
                ' Unmarked rows are skipped. For marked rows, the sender is passed as the mask
                ' text followed by the sender address in angle brackets, together with the
                ' logged-in login and password.
                If GridView2.GetRowCellValue(F1, "Marcar") = False Then
                    Continue For
                End If
                'Processa email a email
                If ComCLS.ValidaEMail(GridView2.GetRowCellDisplayText(F1, "Email")) = False Then
                    ' An invalid address gets a message and its row stays marked, and the loop
                    ' moves on to the next recipient.
                    MontaMsgBoxLocal("Email: " & GridView2.GetRowCellDisplayText(F1, "Email"), 2, "Master.net")
                Else
                    'Envia email do funcionario
                    If OpenWeb.EnviaEmail(LoginLogadoTELSAREX, PasswordLogadoTELSAREX, Me.txtMascara.Text & "<" & Me.txtRemetente.Text & ">", GridView2.GetRowCellDisplayText(F1, "Email"), Me.txtAssunto.Text, Msg, "") Then
                        'Desmarca o funcionario ja enviado
                        GridView2.SetRowCellValue(F1, "Marcar", False)
                    Else
                        ' An answer of MsgBoxResult.No stops the run. Rows not yet sent stay
                        ' marked and rows already sent are unmarked, so sending again only
                        ' reaches the ones that were left.
                        Select Case MontaMsgBoxLocal("Erro ao enviar email para " & GridView2.GetRowCellDisplayText(F1, "Email") & vbCr & "Continuar ?", 4, "Master.net")
                            Case MsgBoxResult.No
                                Return False
                        End Select
                    End If
                End If
            Next
            ' Reached once every row has been processed. Sent rows are now unmarked, while invalid
            ' or failed ones remain marked.
            EmailEnviadoOK = True
            MontaMsgBoxLocal("Envio concluido com sucesso !", 1, "Master.net")
            If EmailEnvioDireto Then
                ' Direct mode closes the form right after the success message.
                Close()
            End If
            Return True
        Catch ex As Exception
            MsgBox(ex.Message)
        Finally
            Me.Cursor = Cursors.Default
        End Try
    End Function

#End Region

#Region "CheckBox-Marcar"

    Private Sub RepositoryItemCheckEdit2_CheckedChanged(ByVal sender As Object, ByVal e As System.EventArgs) Handles RepositoryItemCheckEdit2.CheckedChanged
        Try
            ' PostEditor and UpdateCurrentRow push the clicked check-box value into the bound row
            ' at once, so a later read of Marcar sees the new value.
            GridView2.PostEditor()
            GridView2.UpdateCurrentRow()
        Catch ex As Exception
        End Try
    End Sub

    Private Sub RepositoryItemCheckEdit1_CheckedChanged(ByVal sender As Object, ByVal e As System.EventArgs) Handles RepositoryItemCheckEdit1.CheckedChanged
        Try
            GridView1.PostEditor()
            GridView1.UpdateCurrentRow()
            ' After the value is committed, unchecking a reseller removes its employees and
            ' checking it appends them.
            If GridView1.GetRowCellValue(GridView1.FocusedRowHandle, "Marcar") = False Then
                RemoveItemDataSet(GridView1.GetRowCellDisplayText(GridView1.FocusedRowHandle, "Código Empresa"))
            Else
                CarregaGradeFuncionario(GridView1.GetRowCellDisplayText(GridView1.FocusedRowHandle, "Código Empresa"))
            End If
        Catch ex As Exception
        End Try
    End Sub

#End Region

#Region " Grade-Revendas Form Events DoubleClick,KeyDown,Enter"

    Private Sub GridView1_DoubleClick(ByVal sender As Object, ByVal e As System.EventArgs) Handles GridView1.DoubleClick
        Try
            AnalisaEnterRevenda()
        Catch ex As Exception
        End Try
    End Sub

    Private Sub GridView1_KeyDown(ByVal sender As Object, ByVal e As System.Windows.Forms.KeyEventArgs) Handles GridView1.KeyDown
        Try
            If e.KeyCode = Keys.Enter Then
                AnalisaEnterRevenda()
                ' Leaving Handled False lets the grid still process Enter itself after the toggle.
                e.Handled = False
            End If
        Catch ex As Exception
        End Try
    End Sub

    Private Function AnalisaEnterRevenda() As Boolean
        AnalisaEnterRevenda = False
        Try
            ' There is nothing to toggle when the grid is empty or the focused handle is negative,
            ' which means no data row is focused.
            If GridView1.DataRowCount = 0 Then
                Exit Function
            End If
            If GridView1.FocusedRowHandle < 0 Then
                Exit Function
            End If
            ' Toggles the focused reseller the same way as its check box: marking loads its
            ' employees and unmarking removes them.
            If GridView1.GetRowCellValue(GridView1.FocusedRowHandle, "Marcar") = False Then
                GridView1.SetRowCellValue(GridView1.FocusedRowHandle, "Marcar", True)
                CarregaGradeFuncionario(GridView1.GetRowCellDisplayText(GridView1.FocusedRowHandle, "Código Empresa"))
            Else
                GridView1.SetRowCellValue(GridView1.FocusedRowHandle, "Marcar", False)
                RemoveItemDataSet(GridView1.GetRowCellDisplayText(GridView1.FocusedRowHandle, "Código Empresa"))
            End If
            ' Commits the changed value to the bound row, as the check-box handler does.
            GridView1.PostEditor()
            GridView1.UpdateCurrentRow()
            Return True
        Catch ex As Exception
            MsgBox(ex.Message)
        End Try
    End Function

#End Region

#Region "Verifica Linha da Grade"

    ''' <summary>
    ''' Returns True when any employee row carries the given company code, comparing with CDbl2 as
    ''' RemoveItemDataSet does. An empty grid returns False at once.
    ''' </summary>
    Private Function VerificaLinhaGrade(ByVal Empresa As String) As Boolean
        VerificaLinhaGrade = False
        Try
            Me.Cursor = Cursors.WaitCursor
            If GridView2.DataRowCount = 0 Then
                Exit Function
            End If
            For F1 As Integer = 0 To GridView2.DataRowCount - 1
                If Util.Conversoes.Converters.CDbl2(GridView2.GetRowCellDisplayText(F1, "Código Empresa")) = Util.Conversoes.Converters.CDbl2(Empresa) Then
                    Return True
                End If
            Next
        Catch ex As Exception
            MsgBox(ex.Message)
        Finally
            Me.Cursor = Cursors.Default
        End Try
    End Function
#End Region

#Region " Form Events Got-LostFocus "

    Private Sub txtMascara_GotFocus(ByVal sender As Object, ByVal e As System.EventArgs) Handles txtMascara.GotFocus
        Try
            txtMascara.BackColor = Color.LemonChiffon
        Catch ex As Exception
        End Try
    End Sub

    Private Sub txtMascara_LostFocus(ByVal sender As Object, ByVal e As System.EventArgs) Handles txtMascara.LostFocus
        Try
            txtMascara.BackColor = Color.White
        Catch ex As Exception
        End Try
    End Sub

#End Region

    Private Sub btnFim_ItemClick(ByVal sender As System.Object, ByVal e As DevExpress.XtraBars.ItemClickEventArgs) Handles btnFim.ItemClick
        Try
            CloseFRM()
        Catch ex As Exception
        End Try
    End Sub

    Private Sub btnMenuEnviarEmail_ItemClick(ByVal sender As System.Object, ByVal e As DevExpress.XtraBars.ItemClickEventArgs) Handles btnMenuEnviarEmail.ItemClick
        Try
            ' The result is ignored here because EnviaEmailColetivo shows its own messages.
            EnviaEmailColetivo()
        Catch ex As Exception
        End Try
    End Sub

    Private Sub btnMenuMarcarEmpresa_ItemClick(ByVal sender As System.Object, ByVal e As DevExpress.XtraBars.ItemClickEventArgs) Handles btnMenuMarcarEmpresa.ItemClick
        Try
            ' Marking all resellers also reloads the employee grid with every reseller's
            ' employees.
            ClickEmpresaMarcado(True)
        Catch ex As Exception
        End Try
    End Sub

    Private Sub btnMenuDesmarcarEmpresa_ItemClick(ByVal sender As System.Object, ByVal e As DevExpress.XtraBars.ItemClickEventArgs) Handles btnMenuDesmarcarEmpresa.ItemClick
        Try
            ' Clearing all resellers leaves the employee grid empty.
            ClickEmpresaMarcado(False)
        Catch ex As Exception
        End Try
    End Sub

    Private Sub btnMenuMarcarFuncionario_ItemClick(ByVal sender As System.Object, ByVal e As DevExpress.XtraBars.ItemClickEventArgs) Handles btnMenuMarcarFuncionario.ItemClick
        Try
            ClickFuncionarioMarcado(True)
        Catch ex As Exception
        End Try
    End Sub

    Private Sub btnMenuDesmarcarFuncionario_ItemClick(ByVal sender As System.Object, ByVal e As DevExpress.XtraBars.ItemClickEventArgs) Handles btnMenuDesmarcarFuncionario.ItemClick
        Try
            ClickFuncionarioMarcado(False)
        Catch ex As Exception
        End Try
    End Sub

    Private Sub MenuLimpaTxt_ItemClick(ByVal sender As System.Object, ByVal e As DevExpress.XtraBars.ItemClickEventArgs) Handles MenuLimpaTxt.ItemClick
        Try
            ' Passes the body box to LimpaeFoco with True, while the validation paths pass False.
            LimpaeFoco(rtxtCorpoEmail, True)
        Catch ex As Exception
        End Try
    End Sub

End Class
