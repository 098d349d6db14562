''' <summary>
''' Lets the user compose an observation or cancellation-reason text, pick entries from a list
''' loaded from the database, and hand the result back through UsarCLS.arzExpliquePadrao. The caller
''' sets TipoTela (and Subgrupo for observations) before showing the form. On Load, PageLoad clears
''' state, the matching Config routine chooses the stored procedure and result column, and
''' AdicionaListaObservacoes fills ListViewObs. List selection, the C/ and S/ buttons, the touch
''' keyboard and, when enabled, numeric code lookup all add to txtObservacao. Concluir stores the
''' text and closes, while FechaTela and Escape close with the shared value emptied.
''' </summary>
Public Class FRM_Observacao_Produto
    Inherits DevExpress.XtraEditors.XtraForm
    ''' <summary>
    ''' Set by the caller before Load. "Observações" or "Cancelamentos" selects the caption, menus,
    ''' query and registration screen, and any other value selects none of these configurations.
    ''' </summary>
    Public TipoTela As String
    ''' <summary>
    ''' Query text run by AdicionaListaObservacoes. PageLoad empties it and the Config routine
    ''' rewrites it, so a value set before Load is not kept.
    ''' </summary>
    Public Sqlinsert As String
    ''' <summary>
    ''' Name of the result column whose value becomes each list item's text.
    ''' </summary>
    Public NomeCampo As String
    ''' <summary>
    ''' Read only in observation mode, and only when Config_Vendas_Usar_Observacoes_Por_Subgrupo is
    ''' on; an empty value falls back to the full list.
    ''' </summary>
    Public Subgrupo As String

    Public Sub New()
        MyBase.New()

        InitializeComponent()

        ' Layout depends on touch mode and is settled before the form is shown; a failure shows a
        ' message and closes the form from the constructor.
        If Not PosicionaObjetos() Then
            MontaMsgBox("Erro ao carregar Tela!", 2, UsarCLS.paf_nome)
            Me.Close()
            Exit Sub
        End If
    End Sub

    Private Sub FRM_Observacao_Produto_Load(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles MyBase.Load
        Try
            Call PageLoad()
        Catch ex As Exception

        End Try
    End Sub

    ''' <summary>
    ''' Runs on Load. Clearing comes first so only the Config routine's query and column are used,
    ''' and the list is loaded last because it needs both. Returns True only when every step
    ''' finished.
    ''' </summary>
    Private Function PageLoad() As Boolean
        PageLoad = False
        ' RotinaErro and the two values below name the routine, form and program for the shared
        ' error reporting used in the Catch.
        UsarCLS.RotinaErro = "PageLoad1"
        Try
            UsarCLS.FormularioProgramaErro = "Assistente Observacao Produto"
            UsarCLS.ExeProgramaErro = "TalraRel"

            Call LimpaTxtTela()

            Select Case TipoTela
                Case "Observações"
                    Call ConfigTelaObservacao()
                Case "Cancelamentos"
                    Call ConfigTelaMotivo()
            End Select

            Call AdicionaListaObservacoes(Sqlinsert, NomeCampo)
            PageLoad = True
        Catch ex As Exception
            Call UsarCLS.MontaMsgErro(ex.Message, True)
            Call UsarCLS.MontaInsertErro(ex.Message)
        End Try
    End Function

    Private Function PosicionaObjetos() As Boolean

        PosicionaObjetos = False

        UsarCLS.RotinaErro = "PosicionaObjetos"

        Try


            ' Touch mode widens the form by 200 pixels (648 versus 448) to make room for the touch
            ' buttons, which are hidden otherwise.
            If UsarCLS.UsandoTouch = True Then
                Me.Size = New Size(648, 504)
                PbContinua_Touch.Visible = True
                PbSeleciona_Touch.Visible = True
                PbCancela_Touch.Visible = True
                PbTeclado_Touch.Visible = True
                PbFim_Touch.Visible = True
            Else
                Me.Size = New Size(448, 504)
                PbSeleciona_Touch.Visible = False
                PbContinua_Touch.Visible = False
                PbCancela_Touch.Visible = False
                PbTeclado_Touch.Visible = False
                PbFim_Touch.Visible = False
            End If
            Me.StartPosition = FormStartPosition.CenterScreen

            PosicionaObjetos = True

        Catch ex As Exception
            Call UsarCLS.MontaMsgErro(ex.Message, True)
            Call UsarCLS.MontaInsertErro(ex.Message)
        End Try
    End Function
    ''' <summary>
    ''' Also empties the shared result, so the caller only finds text confirmed during this session
    ''' of the form.
    ''' </summary>
    Private Sub LimpaTxtTela()
        Try
            Sqlinsert = ""
            NomeCampo = ""
            UsarCLS.arzExpliquePadrao = ""
        Catch ex As Exception

        End Try
    End Sub
    Private Sub ConfigTelaObservacao()
        Try
            Me.Text = ":: Assistente de Observações de Pedidos ::"
            PbMenuNova.Text = "Cadastrar Nova Observação"
            PbHeader2Obs.Text = "Observações"
            PbBarraRodape.Text = "  F2 - Continua  |  F4 - Nova  |  F5 - C/  |  F6 - S/  |  F7 - Lista  |  F8 - Cancela"
            ' Observation mode enables the C/ and S/ buttons with F5 and F6 shortcuts, matching
            ' the footer text.
            Call DesbloqueiaMenu(PbMenuCom, Shortcut.F5)
            Call DesbloqueiaMenu(PbMenuSem, Shortcut.F6)
            ' The subgroup list is used only when the setting is on and a subgroup was given; the
            ' subgroup goes through Formata_Texto_Dados before being appended to the command text.
            If UsarCLS.Config_Vendas_Usar_Observacoes_Por_Subgrupo = True And Not Subgrupo = "" Then
                Sqlinsert = "Execute Observacoes_Carrega_Lista_Subgrupo " & Formata_Texto_Dados(Subgrupo)
                NomeCampo = "Observação"
            Else
                Sqlinsert = "Execute Observacoes_Carrega_Lista"
                NomeCampo = "Observação"
            End If
        Catch ex As Exception

        End Try

    End Sub
    Private Sub ConfigTelaMotivo()
        Try
            Me.Text = ":: Motivos de Cancelamentos ::"
            PbMenuNova.Text = "Cadastrar Novo Motivo"
            PbHeader2Obs.Text = "Motivos"
            PbBarraRodape.Text = "F2 - Continua  |  F4 - Nova  |  F7 - Lista  |  F8 - Cancela"
            ' Cancellation reasons have no C/ or S/ markers, so both buttons are blocked and left
            ' out of the footer.
            Call BloqueiaMenu(PbMenuCom)
            Call BloqueiaMenu(PbMenuSem)
            Sqlinsert = "Execute Motivos_Cancelamento_Carrega_Grade"
            NomeCampo = "Cancelamento"
        Catch ex As Exception

        End Try

    End Sub
    ''' <summary>
    ''' The parameters shadow the fields of the same names, so the arguments decide the query and
    ''' column. The list is cleared first, so a failed load leaves it empty. Each row adds one item
    ''' whose text is that row's NomeCampo column, and True is returned only after all rows were
    ''' read.
    ''' </summary>
    Public Function AdicionaListaObservacoes(ByVal Sqlinsert As String, ByVal NomeCampo As String) As Boolean

        AdicionaListaObservacoes = False
        Dim cmd As SqlClient.SqlCommand
        Dim dr As SqlClient.SqlDataReader = Nothing
        Dim Connect As SqlClient.SqlConnection = Nothing

        Try

            ListViewObs.Items.Clear()

            Connect = New SqlClient.SqlConnection(UsarCLS.ConexaoDados)
            cmd = New SqlClient.SqlCommand(Sqlinsert, Connect)

            Connect.Open()
            dr = cmd.ExecuteReader
            While dr.Read
                ListViewObs.Items.Add(dr(NomeCampo))
            End While

            AdicionaListaObservacoes = True
        Catch ex As Exception
            Call UsarCLS.MontaMsgErro(ex.Message, True)
            Call UsarCLS.MontaInsertErro(ex.Message)
        Finally
            ' Runs on success and failure alike; the reader is closed before its connection.
            If Not dr Is Nothing Then dr.Close()
            If Not Connect Is Nothing Then Connect.Close()
        End Try

    End Function
    Private Sub PbMenuLista_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles PbMenuLista.Click
        Try
            ListViewObs.Focus()
        Catch ex As Exception

        End Try
    End Sub

    Private Sub PbMenuFim_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles PbMenuFim.Click
        Try
            Call FechaTela()
        Catch ex As Exception

        End Try
    End Sub
    ''' <summary>
    ''' Leaves without a result: the shared value ends empty, unlike Concluir, which stores the
    ''' text.
    ''' </summary>
    Private Sub FechaTela()
        Try
            UsarCLS.arzExpliquePadrao = ""
            Me.Close()
        Catch ex As Exception

        End Try
    End Sub
    Private Sub FRM_Observacao_Produto_KeyDown(ByVal sender As Object, ByVal e As System.Windows.Forms.KeyEventArgs) Handles MyBase.KeyDown
        Try
            If e.KeyCode = Keys.Escape Then
                Call FechaTela()
                e.Handled = False
            End If
        Catch ex As Exception

        End Try

    End Sub
    ''' <summary>
    ''' Collects every digit in the text, in order, into one code. Returns True whenever any digit
    ''' was found, registered or not, which keeps the Enter handler from concluding. For a
    ''' registered code, its first occurrence is removed and UsarCLS.Retorno1 is appended after a
    ''' comma, e.g. "sem 15" becomes "sem ,X" with X the looked-up value. An unregistered code shows
    ''' a message and is removed.
    ''' </summary>
    Private Function VerificaNumerico() As Boolean

        VerificaNumerico = False

        Dim Numerico As String
        Dim i As Integer

        Try
            Numerico = ""
            For i = 1 To txtObservacao.Text.Length
                If IsNumeric(Mid(txtObservacao.Text, i, 1)) = True Then
                    Numerico = Numerico + Mid(txtObservacao.Text, i, 1)
                End If
            Next
            If Not Numerico = "" Then
                VerificaNumerico = True
                If Not ProcuraObservacao(Numerico) = "" Then
                    txtObservacao.Text = Replace(txtObservacao.Text, Numerico, "", 1)
                    If Not txtObservacao.Text = "" Then
                        txtObservacao.Text &= "," & UsarCLS.Retorno1
                    Else
                        txtObservacao.Text = UsarCLS.Retorno1
                    End If
                Else
                    MontaMsgBox("Observacao nao cadastrada !", 2, UsarCLS.paf_nome)
                    txtObservacao.Text = Replace(txtObservacao.Text, Numerico, "", 1)

                End If

            End If
        Catch ex As Exception

        End Try

    End Function

    ''' <summary>
    ''' Runs the numeric filter procedure through UsarCLS.ProcuraCampos1 for the Observação column.
    ''' Returns UsarCLS.Retorno1 when the search succeeds, and an empty string when it fails or
    ''' throws.
    ''' </summary>
    Private Function ProcuraObservacao(ByRef Codigo As String) As String
        ProcuraObservacao = ""
        Try
            If UsarCLS.ProcuraCampos1("Observação", UsarCLS.ConexaoDados, "Execute Observacoes_Filtra_Grade_Numerico 'Código Observação'," & Formata_Texto_Dados(Codigo), False) = False Then
                GoTo Sair
            End If
            ProcuraObservacao = UsarCLS.Retorno1
Sair:
        Catch ex As Exception

        End Try


    End Function

    Private Sub txtObservacao_KeyDown(ByVal sender As Object, ByVal e As System.Windows.Forms.KeyEventArgs) Handles txtObservacao.KeyDown

        Try

            ' With code lookup on, Enter first tries to replace a typed code; the form stays open
            ' with the caret at the end, and only text without digits concludes.
            If e.KeyCode = Keys.Enter Then
                If UsarCLS.Config_Vendas_Procura_Observacao_Codigo = True Then
                    If VerificaNumerico() = True Then
                        Me.txtObservacao.SelectionStart = Me.txtObservacao.Text.Length
                        Me.txtObservacao.SelectionLength = 0
                    Else
                        Call Concluir()
                        e.Handled = False
                    End If
                Else
                    Call Concluir()
                    e.Handled = False
                End If

            End If

        Catch ex As Exception

        End Try

    End Sub
    Private Sub PbMenuContinua_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles PbMenuContinua.Click

        Try
            Call Concluir()
        Catch ex As Exception

        End Try

    End Sub
    ''' <summary>
    ''' Empty text is refused with a message and the form stays open; otherwise the text becomes the
    ''' shared result before closing.
    ''' </summary>
    Private Sub Concluir()
        Try
            If txtObservacao.Text = "" Then
                Call MontaMsgBox("Falta colocar a observação...", 2, UsarCLS.paf_nome)
            Else
                UsarCLS.arzExpliquePadrao = txtObservacao.Text
                Me.Close()
            End If
        Catch ex As Exception

        End Try
    End Sub
    Private Sub PbMenuCancela_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles PbMenuCancela.Click
        Try
            txtObservacao.Text = ""
        Catch ex As Exception

        End Try
    End Sub
    ''' <summary>
    ''' Appends the C/ marker, with a space separator only when text already exists.
    ''' </summary>
    Private Sub PbMenuCom_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles PbMenuCom.Click
        Try
            If txtObservacao.Text = "" Then
                txtObservacao.Text = "C/"
            Else
                txtObservacao.Text &= " C/"
            End If
        Catch ex As Exception

        End Try

    End Sub
    ''' <summary>
    ''' Same as the C/ button, with the S/ marker.
    ''' </summary>
    Private Sub PbMenuSem_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles PbMenuSem.Click
        Try
            If txtObservacao.Text = "" Then
                txtObservacao.Text = "S/"
            Else
                txtObservacao.Text &= " S/"
            End If
        Catch ex As Exception

        End Try
    End Sub
    Private Sub PbMenuNova_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles PbMenuNova.Click
        Try
            Call CadastrarNovoItem()
        Catch ex As Exception

        End Try
    End Sub
    ''' <summary>
    ''' Opens the registration screen for the current mode, then reloads the list with the stored
    ''' query so a newly registered entry can be picked. With an unrecognized TipoTela only the
    ''' reload runs.
    ''' </summary>
    Private Sub CadastrarNovoItem()
        UsarCLS.RotinaErro = "CadastrarNovoItem"
        Try
            Select Case TipoTela
                Case "Observações"
                    Call TelaCadastroObservacoesPedido(True, False)
                Case "Cancelamentos"
                    Call TelaCadastroMotivosCancelamentos(True, False)
            End Select
            Call AdicionaListaObservacoes(Sqlinsert, NomeCampo)
        Catch ex As Exception
            Call UsarCLS.MontaMsgErro(ex.Message, True)
            Call UsarCLS.MontaInsertErro(ex.Message)
        End Try
    End Sub

    Private Sub ListViewObs_KeyDown(ByVal sender As Object, ByVal e As System.Windows.Forms.KeyEventArgs) Handles ListViewObs.KeyDown
        Try
            If e.KeyCode = Keys.Enter Then
                Call Seleciona_Item_ListView()
                e.Handled = False
            End If
        Catch ex As Exception

        End Try

    End Sub
    ''' <summary>
    ''' Appends the first selected item's text, separated by a space unless the box is empty, then
    ''' focuses the box with the caret at the end. True comes back only when no item is selected,
    ''' because the jump to Sair skips that assignment; an empty list returns False.
    ''' </summary>
    Private Function Seleciona_Item_ListView() As Boolean

        Seleciona_Item_ListView = False

        UsarCLS.RotinaErro = "Seleciona_Item_ListView1"

        Dim g As Integer

        Try
            If ListViewObs.Items.Count = 0 Then
                GoTo Sair
            End If
            For g = 0 To ListViewObs.Items.Count - 1
                If ListViewObs.Items(g).Selected = True Then
                    If txtObservacao.Text = "" Then
                        txtObservacao.Text = ListViewObs.Items(g).Text.ToString
                        txtObservacao.Focus()
                        Me.txtObservacao.SelectionStart = Me.txtObservacao.Text.Length
                        Me.txtObservacao.SelectionLength = 0
                        GoTo Sair
                    Else
                        txtObservacao.Text &= " " & ListViewObs.Items(g).Text.ToString
                        txtObservacao.Focus()
                        Me.txtObservacao.SelectionStart = Me.txtObservacao.Text.Length
                        Me.txtObservacao.SelectionLength = 0
                        GoTo Sair
                    End If
                End If
            Next
            Seleciona_Item_ListView = True
        Catch ex As Exception
            Call UsarCLS.MontaMsgErro(ex.Message, True)
            Call UsarCLS.MontaInsertErro(ex.Message)
        End Try
Sair:
    End Function

    ''' <summary>
    ''' Runs on each repaint. With an empty box and a loaded list, the first item is selected and
    ''' the list takes focus so Enter picks it; otherwise focus goes to the text box through
    ''' LimpaeFoco.
    ''' </summary>
    Private Sub FRM_Observacao_Produto_Paint(ByVal sender As Object, ByVal e As System.Windows.Forms.PaintEventArgs) Handles MyBase.Paint
        Try
            If txtObservacao.Text = "" Then
                If ListViewObs.Items.Count > 0 Then
                    ListViewObs.Items(0).Selected = True
                    ListViewObs.Focus()
                Else
                    Call LimpaeFoco(txtObservacao, False)
                End If
            Else
                Call LimpaeFoco(txtObservacao, False)
            End If
        Catch ex As Exception

        End Try

    End Sub

    ''' <summary>
    ''' Touch buttons below mirror the Continua, Cancela and Fim menu items by calling the same
    ''' routines.
    ''' </summary>
    Private Sub PbContinua_Touch_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles PbContinua_Touch.Click

        Try
            Call Concluir()
        Catch ex As Exception

        End Try

    End Sub

    Private Sub PbCancela_Touch_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles PbCancela_Touch.Click
        Try
            txtObservacao.Text = ""
        Catch ex As Exception

        End Try

    End Sub

    Private Sub PbFim_Touch_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles PbFim_Touch.Click

        Try
            Call FechaTela()
        Catch ex As Exception

        End Try

    End Sub
    Private Sub PbTeclado_Touch_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles PbTeclado_Touch.Click
        Try
            Call TecladoQwerty(txtObservacao)
        Catch ex As Exception

        End Try
    End Sub

    ''' <summary>
    ''' Objeto is late-bound and must expose Text. When TecladoQwertyFuncao returns True,
    ''' VariavelInputPadrao is appended after a space, or placed alone in an empty box; otherwise
    ''' nothing changes and False is returned.
    ''' </summary>
    Private Function TecladoQwerty(ByVal Objeto As Object) As Boolean

        TecladoQwerty = False

        Try
            If Not TecladoQwertyFuncao("Digite o texto") Then
                TecladoQwerty = False
                GoTo Sair
            End If

            If Objeto.Text = "" Then
                Objeto.Text = VariavelInputPadrao
            Else
                Objeto.Text &= " " & VariavelInputPadrao
            End If

            TecladoQwerty = True
Sair:
        Catch ex As Exception

        End Try


    End Function
    Private Sub ListViewObs_SelectedIndexChanged(ByVal sender As Object, ByVal e As System.EventArgs) Handles ListViewObs.SelectedIndexChanged

    End Sub

    ''' <summary>
    ''' Touch counterpart of pressing Enter on the list; the return value is ignored.
    ''' </summary>
    Private Sub PbSeleciona_Touch_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles PbSeleciona_Touch.Click
        Seleciona_Item_ListView()
    End Sub

    Private Sub txtObservacao_TextChanged(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles txtObservacao.TextChanged

    End Sub
End Class
