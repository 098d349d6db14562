' Manages a register of streets and CEPs on a DevExpress form: it lists streets in a grid, shows
' one record in text boxes, and inserts or updates records through stored procedures. The Load
' handler runs PageLoadFRM, which either starts insert mode or fills the grid and shows the
' selected row through SelecionaRegistro. The shared flag GravandoRuaCEPArz separates insert mode
' from browse mode. IniciaInsercaoRuaCEP sets the flag and switches the toolbar through
' DesabilitaBotoesToolBar, while FinalizaGravacao and BotaoCancela clear it and restore the
' toolbar. BotaoInserir is a two-step action: the first press enters insert mode and the second
' validates and saves.
Imports FuncoesDados
Imports FuncoesDados.UsarCLS
Imports System.Data.SqlClient
Imports Stimulsoft.Controls
Imports Stimulsoft.Base
Imports DevExpress.XtraGrid.Views.Grid
Imports DevExpress.XtraGrid
Imports DevExpress.XtraPrinting
Imports DevExpress.XtraEditors
Imports System.Drawing
Imports VINTASOFT.TWAIN
Imports NITGEN.SDK.NBioBSP
Imports Pelvatra.PowerTouch


Partial Public Class FRM_Cadastro_Perfil_Usuario
    Inherits DevExpress.XtraEditors.XtraForm

#Region " VARIAVEIS GLOBAIS "

#End Region

#Region "FUNÇÕES PADRÕES"
    ''' <summary>
    ''' Closes the form whenever PageLoadFRM returns False. An exception thrown in this handler is
    ''' swallowed, and the form then stays open.
    ''' </summary>
    Private Sub FRM_Cadastro_Plano_Contas_Load(ByVal sender As Object, ByVal e As System.EventArgs) Handles MyBase.Load

        Try
            If Not PageLoadFRM() Then
                Me.Close()
                Exit Sub
            End If
        Catch ex As Exception

        End Try

    End Sub

    ''' <summary>
    ''' The result starts as False, so a failed count (Exit Function) or any exception returns False
    ''' and makes the Load handler close the form. A failed grid refresh also returns False.
    ''' </summary>
    Private Function PageLoadFRM() As Boolean

        PageLoadFRM = False

        RotinaErro = "PageLoadFRM"

        Try

            FormularioProgramaErro = "Cadastro de Ruas e CEPs"
            ExeProgramaErro = "SelleRio Principal"

            ' Clearing the fields also fills city and UF with the configured defaults before any
            ' record is shown.
            LimpaTxtTela()

            GravandoRuaCEPArz = False
            cBoxPesquisa.SelectedIndex = 3

            ' NAO CARREGA NADA MANDA O USUARIO DIGITAR UM BAIRRO PELA ALTA QUANTIDADE DE REGISTROS
            If TemWEB = True Then
                Return True
            End If

            'Verifica o total de Ruas / CEPs para se carregar a tela
            If Not ProcuraCampoBD1("Total", ConexaoDados, "Select Count([CEP]) 'Total' FROM CEP", TemWEB) Then

                ' On success the count is read from Retorno1. Here the function exits with its
                ' result still False.
                MontaMsgBox("Erro ao calcular a quantidade de registros !", 3, paf_nome)
                Exit Function

            Else
                'Checa se existe mais de 1000 Ruas / CEPs
                If CDbl(Retorno1) > 1000 Then

                    ' With more than 1000 rows the grid is never loaded. For example, a count of
                    ' 1500 returns True with an empty grid and enters insert mode only when
                    ' CloseFinalArz is set.
                    If CloseFinalArz = False Then
                        Return True
                    Else
                        IniciaInsercaoRuaCEP(True)
                        Return True
                    End If

                End If
            End If

            ' This point is reached only for 1000 rows or fewer, so the restore button appears
            ' only when the full list can be loaded.
            btRestaurar.Visible = True

            ' DA UM REFRESH NA GRADE
            If Not ModoCarregamentoGrade() Then
                Return False
            End If

            ' With CloseFinalArz set, the form opens straight into insert mode after the grid
            ' loads. BotaoInserir then closes the form after a save the user does not follow with
            ' another entry.
            If CloseFinalArz = True Then
                IniciaInsercaoRuaCEP(True)
                Return True
            End If

            ' An empty grid also opens in insert mode. IniciaInsercaoRuaCEP(True) does nothing,
            ' without any message, when the user lacks insert permission.
            If GridView2.RowCount = 0 Then
                IniciaInsercaoRuaCEP(True)
                Return True
            End If

            ' Shows the first selected row by its Contador value. The shared Row is read again by
            ' ModoCarregamentoGrade to restore grid focus.
            Row = GridView2.GetSelectedRows(0)
            SelecionaRegistro(GridView2.GetRowCellDisplayText(Row, "Contador"), False)

            Return True

        Catch ex As Exception
            MontaMsgErro(ex.Message, True)
            MontaInsertErro(ex.Message)
        End Try

    End Function
#End Region


    ''' <summary>
    ''' With quick-search text, hands off to FiltraGrade and returns True without loading the full
    ''' list. Otherwise it runs Cadastro_Ruas_Carrega_Grade, and success counts as True even when
    ''' the grid comes back empty.
    ''' </summary>
    Private Function ModoCarregamentoGrade() As Boolean

        ModoCarregamentoGrade = False

        RotinaErro = "ModoCarregamentoGrade1"

        Try

            ' CARREGA REFERENTE AO BAIRRO QUE ESTA CADASTRADO
            If txtBuscaRapida.Text <> "" Then

                FiltraGrade()
                Return True

            End If

            If Not CarregaGridTotalLocal(ConexaoDados, GridControl2, "Execute Cadastro_Ruas_Carrega_Grade", TemWEB) Then
                Return False
            End If

            ' The result is set before the empty check, so an empty grid still counts as success
            ' and focus moves to the quick-search box.
            ModoCarregamentoGrade = True


            If GridView2.RowCount = 0 Then
                txtBuscaRapida.Focus()
                Exit Function
            End If

            GridControl2.Visible = True
            GridControl2.Focus()


        Catch ex As Exception
            MontaMsgErro(ex.Message, True)
            MontaInsertErro(ex.Message)
        End Try

        ' This step runs only after the grid was shown with rows, or after an exception, because
        ' every earlier Return or Exit Function leaves before it. Its own Try ignores a stale row
        ' handle.
        Try
            GridView2.FocusedRowHandle = Row
        Catch
        End Try

    End Function
    ''' <summary>
    ''' Puts the toolbar in insert mode. The New item becomes the save action and Cancel gets F4,
    ''' while Save and Delete are disabled and lose their shortcuts during entry. Errors here are
    ''' swallowed.
    ''' </summary>
    Private Function DesabilitaBotoesToolBar()
        RotinaErro = "DesabilitaBotoesToolBar"

        Try

            PbMenuNovo.Text = "Gravar Nova Ficha"
            PbMenuCancelar.Enabled = True
            PbMenuCancelar.Shortcut = System.Windows.Forms.Shortcut.F4
            PbMenuGravar.Enabled = False
            PbMenuGravar.Shortcut = System.Windows.Forms.Shortcut.None
            PbMenuExcluir.Enabled = False
            PbMenuExcluir.Shortcut = System.Windows.Forms.Shortcut.None


        Catch ex As Exception

        End Try

    End Function
    ''' <summary>
    ''' Reverses DesabilitaBotoesToolBar for browse mode: Cancel is disabled, Save gets F5, Delete
    ''' gets F6, and New reads as insert again.
    ''' </summary>
    Private Function HabilitaBotoesToolBar()

        RotinaErro = "HabilitaBotoesToolBar"

        Try
            PbMenuNovo.Text = "Inserir Nova Ficha"
            PbMenuCancelar.Enabled = False
            PbMenuCancelar.Shortcut = System.Windows.Forms.Shortcut.None
            PbMenuGravar.Enabled = True
            PbMenuGravar.Shortcut = System.Windows.Forms.Shortcut.F5
            PbMenuExcluir.Enabled = True
            PbMenuExcluir.Shortcut = System.Windows.Forms.Shortcut.F6

        Catch ex As Exception
            MontaMsgErro(ex.Message, True)
            MontaInsertErro(ex.Message)
        End Try

    End Function
    ''' <summary>
    ''' Without the Inserir permission, returns at once. It shows nothing while the form is opening
    ''' (Abertura True) and shows an access-denied message when the user pressed the button.
    ''' </summary>
    Private Sub IniciaInsercaoRuaCEP(ByVal Abertura As Boolean)

        Try

            If Inserir = False Then
                If Abertura = True Then
                    Exit Sub
                End If
                MontaMsgBox("Acesso negado !", 3, paf_nome)
                Exit Sub
            End If

            ' BotaoInserir reads this flag to choose between entering insert mode and saving, so
            ' it must be set before the screen changes.
            GravandoRuaCEPArz = True

            DesabilitaBotoesToolBar()

            LimpaTxtTela()

            LimpaeFoco(txtTipoRua, False)

        Catch ex As Exception

        End Try

    End Sub
    ''' <summary>
    ''' Leaves insert mode after a save and loads a record through SelecionaRegistro with the Maximo
    ''' flag set. Under TemWEB it empties the grid instead of reloading it. Otherwise it refreshes
    ''' the grid and focuses the row whose Contador matches the code now shown.
    ''' </summary>
    Private Function FinalizaGravacao() As Boolean

        FinalizaGravacao = False

        RotinaErro = "FinalizaGravacao"

        Try

            GravandoRuaCEPArz = False

            HabilitaBotoesToolBar()

            SelecionaRegistro(GUID, True)

            If TemWEB = True Then
                GridControl2.DataSource = Nothing
                Exit Function
            End If

            If Not ModoCarregamentoGrade() Then
                Return False
            End If

            ' Scans the rows linearly by Contador text. For example, if txtCodigoRua shows 57 and
            ' row 3 holds Contador 57, row 3 gets focus; with no match, the focus set by
            ' ModoCarregamentoGrade stays.
            If Not GridView2.RowCount = 0 Then
                Dim Qtd As Int32
                For Qtd = 0 To GridView2.RowCount - 1

                    If GridView2.GetRowCellDisplayText(Qtd, "Contador") = txtCodigoRua.Text Then
                        GridView2.FocusedRowHandle = Qtd
                        Exit For
                    End If

                Next
            End If


        Catch ex As Exception
            MontaMsgErro(ex.Message, True)
            MontaInsertErro(ex.Message)
        End Try

    End Function
    ''' <summary>
    ''' Builds the Cadastro_Ruas_Inserir_Registro call with screen values in a fixed positional
    ''' order that must match the procedure's parameters. The CEP loses its hyphen, so 12345-678 is
    ''' sent as 12345678. The two trailing booleans are always False.
    ''' </summary>
    Private Function InserirRegistro() As Boolean

        InserirRegistro = False

        RotinaErro = "InserirRegistro1"

        Dim SQL As String

        Try

            SQL = SQL & "Execute Cadastro_Ruas_Inserir_Registro "
            SQL = SQL & Formata_Texto_Dados(txtBairro.Text)
            SQL = SQL & "," & Formata_Texto_Dados(Replace(txtCEP.Text, "-", ""))
            SQL = SQL & "," & Formata_Texto_Dados(txtNomeRua.Text)
            SQL = SQL & "," & Formata_Texto_Dados(txtCidade.Text)
            SQL = SQL & "," & Formata_Texto_Dados(txtTipoRua.Text)
            SQL = SQL & "," & Formata_Texto_Dados(txtUF.Text)
            SQL = SQL & "," & Formata_Numerico_Dados(txtTaxaEntrega.Text)
            SQL = SQL & "," & Formata_Texto_Dados(txtObservacao.Text)
            SQL = SQL & "," & Formata_Texto_Dados(ConfigUsuarioNome)
            SQL = SQL & "," & Formata_Booelano_Dados(False)
            SQL = SQL & "," & Formata_Booelano_Dados(False)

            ' Returns True only when InserirAtualizaRegistro reports success. Any other outcome or
            ' an exception gives False.
            If InserirAtualizaRegistro(ConexaoDados, SQL, TemWEB) Then
                Return True
            End If

            Return False

        Catch ex As Exception
            MontaMsgErro(ex.Message, True)
            MontaInsertErro(ex.Message)
        End Try

    End Function
    ''' <summary>
    ''' Uses the same positional layout as InserirRegistro against Cadastro_Ruas_Update_Registro,
    ''' but ends with txtCodigoRua as the record key instead of the two booleans.
    ''' </summary>
    Private Function UpdateRegistro() As Boolean

        UpdateRegistro = False

        RotinaErro = "UpdateRegistro1"

        Dim SQL As String

        Try

            SQL = SQL & "Execute Cadastro_Ruas_Update_Registro "
            SQL = SQL & Formata_Texto_Dados(txtBairro.Text)
            SQL = SQL & "," & Formata_Texto_Dados(Replace(txtCEP.Text, "-", ""))
            SQL = SQL & "," & Formata_Texto_Dados(txtNomeRua.Text)
            SQL = SQL & "," & Formata_Texto_Dados(txtCidade.Text)
            SQL = SQL & "," & Formata_Texto_Dados(txtTipoRua.Text)
            SQL = SQL & "," & Formata_Texto_Dados(txtUF.Text)
            SQL = SQL & "," & Formata_Numerico_Dados(txtTaxaEntrega.Text)
            SQL = SQL & "," & Formata_Texto_Dados(txtObservacao.Text)
            SQL = SQL & "," & Formata_Texto_Dados(ConfigUsuarioNome)
            SQL = SQL & "," & Formata_Numerico_Dados(txtCodigoRua.Text)

            If Not InserirAtualizaRegistro(ConexaoDados, SQL, TemWEB) Then
                Return False
            Else
                ' After a successful update, compares the typed fee with Taxa_Entrega_Original
                ' captured by SelecionaRegistro. For example, 5,00 loaded and 7,50 typed prompts
                ' the user to apply 7,50 to matching customers. Equal values skip the prompt, and
                ' answering No still returns True.
                Application.DoEvents()
                If CDblMister(txtTaxaEntrega.Text) <> CDblMister(Taxa_Entrega_Original) Then
                    If MontaMsgBox("Alterar o valor da taxa de entrega para todos os clientes residentes nesta rua ?", 5, paf_nome) = vbYes Then

                        ' This updates only the customers of this street's CEP and bairro, as
                        ' shown on screen. A failure goes to the Catch and returns False.
                        SQL = "UPDATE CLIENTES SET [TAXA ENTREGA] = @Taxa WHERE [CEP] = @CEP AND [BAIRRO] = @Bairro"

                        ' The Using block disposes the connection and command even when
                        ' ExecuteNonQuery throws.
                        Using cn As New SqlConnection(ConexaoDados), cmd As New SqlCommand(SQL, cn)
                            cmd.Parameters.AddWithValue("@Taxa", CDblMister(txtTaxaEntrega.Text))
                            cmd.Parameters.AddWithValue("@CEP", txtCEP.Text)
                            cmd.Parameters.AddWithValue("@Bairro", txtBairro.Text)
                            cn.Open()
                            cmd.ExecuteNonQuery()
                        End Using

                        MontaMsgBox("Taxa de entrega alterada com sucesso !", 1, paf_nome)

                    End If
                End If
            End If

            Return True

        Catch ex As Exception
            MontaMsgErro(ex.Message, True)
            MontaInsertErro(ex.Message)
        End Try

    End Function
    ''' <summary>
    ''' Clears the screen and runs Cadastro_Ruas_Seleciona_Registro with the code and the Maximo
    ''' flag. Each non-null column of the first returned row is copied into its text box, so null
    ''' columns keep the cleared or default values. An empty table leaves the cleared screen and
    ''' still returns True.
    ''' </summary>
    Private Function SelecionaRegistro(ByVal Codigo As String, Optional ByVal Maximo As Boolean = False) As Boolean

        ' The Finally block restores the default cursor on every exit path.
        System.Windows.Forms.Cursor.Current = System.Windows.Forms.Cursors.WaitCursor

        Dim dsSeleciona As DataSet

        SelecionaRegistro = False

        RotinaErro = "SelecionaRegistro1"

        Try
            LimpaTxtTela()

            dsSeleciona = RetornaDataSet(ConexaoDados, "Execute Cadastro_Ruas_Seleciona_Registro " & _
                                         Formata_Numerico_Dados(Codigo) & "," & Formata_Booelano_Dados(Maximo), _
                                         TemWEB)


            Dim Cont As Integer
            For Cont = 0 To dsSeleciona.Tables(0).Rows.Count - 1
                If Not IsDBNull(dsSeleciona.Tables(0).Rows(0).Item("Contador")) Then

                    txtCodigoRua.Text = Convert.ToString(dsSeleciona.Tables(0).Rows(0).Item("Contador"))

                End If
                If Not IsDBNull(dsSeleciona.Tables(0).Rows(0).Item("Operador")) Then

                    txtOperador.Text = Convert.ToString(dsSeleciona.Tables(0).Rows(0).Item("Operador"))

                End If
                If Not IsDBNull(dsSeleciona.Tables(0).Rows(0).Item("TIPO")) Then

                    txtTipoRua.Text = Convert.ToString(dsSeleciona.Tables(0).Rows(0).Item("TIPO"))

                End If
                If Not IsDBNull(dsSeleciona.Tables(0).Rows(0).Item("NOME_RUA")) Then

                    txtNomeRua.Text = Convert.ToString(dsSeleciona.Tables(0).Rows(0).Item("NOME_RUA"))

                End If
                If Not IsDBNull(dsSeleciona.Tables(0).Rows(0).Item("BAIRRO")) Then

                    txtBairro.Text = Convert.ToString(dsSeleciona.Tables(0).Rows(0).Item("BAIRRO"))

                End If
                If Not IsDBNull(dsSeleciona.Tables(0).Rows(0).Item("CIDADE")) Then

                    txtCidade.Text = Convert.ToString(dsSeleciona.Tables(0).Rows(0).Item("CIDADE"))

                End If
                If Not IsDBNull(dsSeleciona.Tables(0).Rows(0).Item("UF")) Then

                    txtUF.Text = Convert.ToString(dsSeleciona.Tables(0).Rows(0).Item("UF"))

                End If
                If Not IsDBNull(dsSeleciona.Tables(0).Rows(0).Item("CEP")) Then

                    ' Rebuilds the display mask from the stored digits, so 12345678 becomes
                    ' 12345-678.
                    txtCEP.Text = Mid(CStr(dsSeleciona.Tables(0).Rows(0).Item("CEP")), 1, 5) & "-" & Mid(CStr(dsSeleciona.Tables(0).Rows(0).Item("CEP")), 6, 8)

                End If
                If Not IsDBNull(dsSeleciona.Tables(0).Rows(0).Item("Taxa de Entrega")) Then

                    ' Formats the fee with two decimals using the current culture's separator,
                    ' e.g. 5 becomes 5,00 or 5.00.
                    txtTaxaEntrega.Text = FormatNumber(Convert.ToString(dsSeleciona.Tables(0).Rows(0).Item("Taxa de Entrega")), 2)

                End If
                If Not IsDBNull(dsSeleciona.Tables(0).Rows(0).Item("Observação")) Then

                    txtObservacao.Text = Convert.ToString(dsSeleciona.Tables(0).Rows(0).Item("Observação"))

                End If

                ' Stores the formatted fee as the baseline that UpdateRegistro compares against
                ' when deciding whether to offer the customer-wide fee change.
                Taxa_Entrega_Original = txtTaxaEntrega.Text

            Next

            Return True


        Catch Ex As Exception
            MontaMsgErro(Ex.Message, True)
            MontaInsertErro(Ex.Message)
            Exit Function
        Finally
            System.Windows.Forms.Cursor.Current = System.Windows.Forms.Cursors.Default
        End Try

    End Function
    ''' <summary>
    ''' Blanks every field except city and UF, which take ConfigCidade and ConfigEstado so a new
    ''' street starts with those defaults.
    ''' </summary>
    Private Sub LimpaTxtTela()

        Try
            txtCodigoRua.Text = ""
            txtOperador.Text = ""
            txtTipoRua.Text = ""
            txtNomeRua.Text = ""
            txtBairro.Text = ""
            txtCidade.Text = ConfigCidade
            txtUF.Text = ConfigEstado
            txtCEP.Text = ""
            txtTaxaEntrega.Text = ""
            txtObservacao.Text = ""

        Catch Ex As Exception
        End Try

    End Sub
    ''' <summary>
    ''' Checks the required fields in screen order and stops at the first failure, showing a message
    ''' and focusing that field. Returns True only after every check passes.
    ''' </summary>
    Private Function VerificaCamposObrigatorio() As Boolean

        VerificaCamposObrigatorio = False

        RotinaErro = "VerificaCamposObrigatorio1"

        Try

            If txtTipoRua.Text = "" Then

                MontaMsgBox("Formato inválido: Tipo em branco!", 2, paf_nome)
                LimpaeFoco(txtTipoRua, False)
                Exit Function

            End If

            If txtNomeRua.Text = "" Then

                MontaMsgBox("Formato inválido: Rua em branco!", 2, paf_nome)
                LimpaeFoco(txtNomeRua, False)
                Exit Function

            End If

            If txtBairro.Text = "" Then

                MontaMsgBox("Formato inválido: Bairro em branco!", 2, paf_nome)
                LimpaeFoco(txtBairro, False)
                Exit Function

            End If

            If txtCidade.Text = "" Then

                MontaMsgBox("Formato inválido: Cidade em branco!", 2, paf_nome)
                LimpaeFoco(txtCidade, False)
                Exit Function

            End If

            If txtUF.Text = "" Then

                MontaMsgBox("Formato inválido: UF em branco!", 2, paf_nome)
                LimpaeFoco(txtUF, False)
                Exit Function

            End If

            If txtTaxaEntrega.Text = "" Then

                MontaMsgBox("Formato inválido: Taxa de entrega em branco!", 2, paf_nome)
                LimpaeFoco(txtTaxaEntrega, False)
                Exit Function

            End If

            ' With Config_Geral_CIB set, a blank CEP is accepted after confirmation, but a filled
            ' one must be exactly 9 characters, the length of the 12345-678 form.
            If Config_Geral_CIB = True Then

                ' PERMITE SALVAR VAZIO O CEP DA RUA CASO O CLIENTE SEJA DE CIDADE EXTERNA A INTEGRADA
                If txtCEP.Text <> "" Then

                    If txtCEP.Text.Length <> 9 Then

                        MontaMsgBox("CEP inválido !", 2, paf_nome)
                        LimpaeFoco(txtCEP, False)
                        Exit Function

                    End If

                Else

                    If MontaMsgBox("Atenção, o CEP está em branco, deseja continuar ?", 4, paf_nome) = vbNo Then
                        LimpaeFoco(txtCEP, False)
                        Exit Function
                    End If

                End If

            Else

                ' Without Config_Geral_CIB, the CEP is mandatory and must also be 9 characters
                ' long. Only the length is checked, not the digits or the hyphen.
                If txtCEP.Text = "" Then

                    MontaMsgBox("Formato inválido: CEP em branco!", 2, paf_nome)
                    txtCEP.Focus()
                    Exit Function

                Else

                    If txtCEP.Text.Length <> 9 Then
                        MontaMsgBox("CEP inválido!", 2, paf_nome)
                        txtCEP.Focus()
                        Exit Function
                    End If

                End If

            End If

            Return True

        Catch ex As Exception
            MontaMsgErro(ex.Message, True)
            MontaInsertErro(ex.Message)
        End Try

    End Function
    ''' <summary>
    ''' Outside insert mode it calls IniciaInsercaoRuaCEP(False), so the permission message can
    ''' appear. In insert mode it validates, inserts, and then asks whether to register more
    ''' records.
    ''' </summary>
    Private Function BotaoInserir() As Boolean

        BotaoInserir = False

        RotinaErro = "BotaoInserir1"

        Try

            If GravandoRuaCEPArz = True Then

                If Not VerificaCamposObrigatorio() Then
                    Return False
                End If

                If Not InserirRegistro() Then
                    Return False

                Else

                    Application.DoEvents()

                    ' Yes keeps insert mode and clears the fields for the next entry, reloading
                    ' the grid locally or emptying it under TemWEB. No closes the form when
                    ' CloseFinalArz is set, and otherwise leaves insert mode through
                    ' FinalizaGravacao.
                    If MontaMsgBox("Deseja cadastrar mais fichas ?", 4, paf_nome) = vbYes Then
                        LimpaTxtTela()
                        If TemWEB = False Then
                            ModoCarregamentoGrade()
                        Else
                            GridControl2.DataSource = Nothing
                        End If
                        LimpaeFoco(txtTipoRua, False)
                        Exit Function
                    Else

                        If CloseFinalArz Then
                            Me.Close()
                            Exit Function
                        End If

                        FinalizaGravacao()
                        LimpaeFoco(txtBuscaRapida, False)

                    End If

                End If
            Else

                IniciaInsercaoRuaCEP(False)

            End If

        Catch ex As Exception
            MontaMsgErro(ex.Message, True)
            MontaInsertErro(ex.Message)
        End Try

    End Function
    ''' <summary>
    ''' Abandons insert mode by restoring the browse toolbar, clearing the fields and reloading the
    ''' grid's selected row, so the screen again shows that record. With an empty grid, the fields
    ''' stay cleared with the default city and UF.
    ''' </summary>
    Private Sub BotaoCancela()

        RotinaErro = "BotaoCancela1"

        Try

            GravandoRuaCEPArz = False

            HabilitaBotoesToolBar()

            LimpaTxtTela()

            If GridView2.RowCount <> 0 Then
                Row = GridView2.GetSelectedRows(0)
                Dim Valor As Object = GridView2.GetRowCellDisplayText(Row, "Contador")
                SelecionaRegistro(Valor, False)
            End If

            txtBuscaRapida.Focus()

        Catch ex As Exception
            MontaMsgErro(ex.Message, True)
            MontaInsertErro(ex.Message)
        End Try

    End Sub

End Class
