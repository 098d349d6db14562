' A dialog for choosing a credit card or ticket type as a payment method, with the list filled
' from a stored procedure picked by TipoTela. The caller sets TipoTela, ValorConta and ValorCupom
' before showing it. The constructor lays out controls for touch or non-touch use, and Load builds
' the query, fills ListViewObs and sets the footer. Choosing a row writes name, code and
' ValorConta into slot 1 of CartaoArray or InfosTicket and closes the form. The "more than one
' type" path asks for a count, opens FRM_Pagamento_Mais_de_Um_Cartao_Ticket, then checks slot 1 of
' the same arrays to see whether anything was chosen.
Imports System.Data.SqlClient

Public Class FRM_Pagamento_Escolha_Cartao_Ticket

    ''' <summary>
    ''' Amount copied into the chosen slot's value field and passed to the multi-type form; kept as
    ''' text.
    ''' </summary>
    Public ValorConta As String
    ''' <summary>
    ''' Compared as exact strings: "Cartão" or "Ticket" pick the query and the array, and
    ''' Seleciona_Item_ListView treats any value other than "Cartão" as a ticket.
    ''' </summary>
    Public TipoTela As String
    ''' <summary>
    ''' Stored procedure call prefix; the store number and an empty second argument are appended in
    ''' AdicionaListaObservacoes.
    ''' </summary>
    Public Sqlinsert As String
    ''' <summary>
    ''' NomeCampo and NomeCampo2 are result column names read from each data reader row and handed
    ''' to GradeTicketTEFADD.
    ''' </summary>
    Public NomeCampo As String
    Public NomeCampo2 As String
    ''' <summary>
    ''' Only forwarded to the multi-type form.
    ''' </summary>
    Public ValorCupom As String
    ''' <summary>
    ''' Set when layout fails in the constructor, so Load closes the form instead of querying.
    ''' </summary>
    Private ErroPosicionaObjetos As Boolean

    ''' <summary>
    ''' Layout runs here, before Load; on failure the scroll button handlers are not attached and
    ''' the flag tells Load to close.
    ''' </summary>
    Public Sub New()
        MyBase.New()

        'This call is required by the Windows Form Designer.
        InitializeComponent()

        If Not PosicionaObjetos() Then
            Call FuncoesDados.MontaMsgBox("Erro ao carregar Tela!", 2, FuncoesDados.UsarCLS.paf_nome)
            ErroPosicionaObjetos = True
            Exit Sub
        End If

        AddHandler PbDown_Touch.Click, AddressOf PbDown_Touch_Click
        AddHandler PbUP_Touch.Click, AddressOf PbUP_Touch_Click

    End Sub

    Private Sub FRM_Observacao_Produto_Load(ByVal sender As Object, ByVal e As System.EventArgs) Handles MyBase.Load
        Try
            ' OrElse keeps PageLoad from running when layout already failed; any exception here is
            ' swallowed and the form stays open.
            If ErroPosicionaObjetos OrElse Not PageLoad() Then
                Me.Close()
                Exit Sub
            End If
        Catch ex As Exception

        End Try
    End Sub
    Private Function PageLoad() As Boolean

        PageLoad = False

        UsarCLS.RotinaErro = "PageLoad1"
        Try

            UsarCLS.FormularioProgramaErro = "Escolha de Cartões_Tickets"
            UsarCLS.ExeProgramaErro = "TalraRel"

            ' Cleared first, so an unmatched TipoTela leaves the query prefix and column names
            ' empty.
            Sqlinsert = ""
            NomeCampo = ""
            NomeCampo2 = ""

            ' The card path keeps the designer caption and header, while the ticket path replaces
            ' them.
            Select Case TipoTela
                Case "Cartão"
                    Call MontaTelaCartao()
                Case "Ticket"
                    Call MontaTelaTicket()
            End Select


            ' The NomeCampo argument shadows the field inside the callee, but NomeCampo2 is still
            ' read from the field.
            Call AdicionaListaObservacoes(Sqlinsert, NomeCampo)

            Dim TeMessage As String

            ' Both branches produce the same footer text.
            If TipoTela = "Cartão" Then
                TeMessage = "F2 "
                TeMessage = TeMessage & "- Continua  |  F3 - Mais de um Tipo "
                PbBarraRodape.Text = TeMessage
            Else
                PbBarraRodape.Text = "F2 - Continua  |  F3 - Mais de um Tipo "
            End If


            ' Reached whenever no exception occurred; the list-fill result is not checked, so a
            ' failed fill still lets the form open.
            PageLoad = True

        Catch ex As Exception
            UsarCLS.MontaMsgErro(ex.Message, True)
            UsarCLS.MontaInsertErro(ex.Message)
        End Try

    End Function
    ''' <summary>
    ''' Two fixed layouts. Touch uses a 624x504 form with a 324-wide column in a 360-wide group.
    ''' Otherwise the form is 282x378 with a 215-wide column in a 240-wide group, and the touch
    ''' control group is hidden.
    ''' </summary>
    Private Function PosicionaObjetos() As Boolean

        PosicionaObjetos = False

        UsarCLS.RotinaErro = "PosicionaObjetos"
        Try

            If UsarCLS.UsandoTouch Then

                Me.Size = New System.Drawing.Size(624, 504)

                GbControle_1.Visible = True
                GroupBox1.Size = New System.Drawing.Size(360, 398)
                ListViewObs.Columns(0).Width = 324
                ListViewObs.Font = New System.Drawing.Font("Arial", 17.0!, System.Drawing.FontStyle.Bold, System.Drawing.GraphicsUnit.Point, CType(0, Byte))

                PbHeader2Obs.Size = New System.Drawing.Size(358, 33)
                PbHeader2Obs.Font = New System.Drawing.Font("Arial", 16.0!, System.Drawing.FontStyle.Bold, System.Drawing.GraphicsUnit.Point, CType(0, Byte))

            Else

                Me.Size = New System.Drawing.Size(282, 378)

                GbControle_1.Visible = False
                GroupBox1.Size = New System.Drawing.Size(240, 270)
                ListViewObs.Columns(0).Width = 215
                ListViewObs.Font = New System.Drawing.Font("Arial", 10.0!, System.Drawing.FontStyle.Bold, System.Drawing.GraphicsUnit.Point, CType(0, Byte))

                PbHeader2Obs.Size = New System.Drawing.Size(238, 21)
                PbHeader2Obs.Font = New System.Drawing.Font("Arial", 9.75!, System.Drawing.FontStyle.Bold, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
            End If

            Me.StartPosition = FormStartPosition.CenterScreen

            PosicionaObjetos = True

        Catch ex As Exception
            UsarCLS.MontaMsgErro(ex.Message, True)
            UsarCLS.MontaInsertErro(ex.Message)
        End Try

    End Function
    ''' <summary>
    ''' Clears the card array before listing, so a selection left from an earlier use does not
    ''' remain.
    ''' </summary>
    Private Sub MontaTelaCartao()

        Try
            ' MONTA TELA COM CARTOES
            CartaoArrayDeleta()
            Sqlinsert = "Execute Pagamento_Seleciona_Cartoes_Credito "
            NomeCampo = "Código Cartão"
            NomeCampo2 = "Nome Cartão"

        Catch ex As Exception

        End Try
    End Sub
    ''' <summary>
    ''' Same as the card path, plus the caption and header change to Tickets and the ticket array is
    ''' cleared.
    ''' </summary>
    Private Sub MontaTelaTicket()
        Try
            Me.Text = ":: Tickets ::"
            PbHeader2Obs.Text = "Tickets"
            TicketArrayDeleta()
            Sqlinsert = "Execute Pagamento_Seleciona_Tickets "
            NomeCampo = "Código Ticket"
            NomeCampo2 = "Nome Ticket"
        Catch ex As Exception

        End Try
    End Sub
    ''' <summary>
    ''' Builds the command by appending the formatted store number and ,''. For example, if
    ''' Formata_Numerico_Dados yields 5 for ConfigLoja, the text becomes "Execute
    ''' Pagamento_Seleciona_Tickets 5,''".
    ''' </summary>
    Public Function AdicionaListaObservacoes(ByVal Sqlinsert As String, ByVal NomeCampo As String) As Boolean

        AdicionaListaObservacoes = False

        Try

            ' Cleared first so a repeated call does not duplicate rows.
            ListViewObs.Items.Clear()

            ' Using closes the connection even on the early Exit Function inside the loop.
            Using sqlconexao As New SqlConnection(ConexaoFuncoesDados)

                Dim sqlmemoria As New SqlCommand(Sqlinsert & Formata_Numerico_Dados(UsarCLS.ConfigLoja) & ",''", sqlconexao)

                Dim ExecSql As SqlDataReader

                sqlconexao.Open()

                ExecSql = sqlmemoria.ExecuteReader

                Do While ExecSql.Read

                    ' Stops at the first row GradeTicketTEFADD rejects and returns False, leaving
                    ' the rows already added in the list.
                    If Not GradeTicketTEFADD(ListViewObs, ExecSql(NomeCampo), ExecSql(NomeCampo2)) Then
                        Exit Function
                    End If

                Loop
            End Using

            ' An empty result makes Items(0) throw; the inner catch swallows that, so an empty
            ' list still returns True.
            Try
                ListViewObs.Items(0).Selected = True
            Catch ex As Exception

            End Try

            AdicionaListaObservacoes = True

        Catch ex As Exception
            UsarCLS.MontaMsgErro(ex.Message, True)
            UsarCLS.MontaInsertErro(ex.Message)
        End Try

    End Function
    Private Sub PbMenuFim_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles PbMenuFim.Click
        Try
            FechaTela()
        Catch ex As Exception

        End Try
    End Sub
    ''' <summary>
    ''' Clears the current type's array so slot 1 holds no choice, then closes; used by Escape and
    ''' both exit buttons.
    ''' </summary>
    Private Sub FechaTela()

        Try

            Select Case TipoTela
                Case "Cartão"
                    CartaoArrayDeleta()
                Case "Ticket"
                    TicketArrayDeleta()
            End Select


            Me.Close()
        Catch ex As Exception

        End Try
    End Sub
    ''' <summary>
    ''' Escape always closes. F7 and F11 act like Enter only for cards, and each only when its own
    ''' configuration flag is set. And evaluates every operand, with no short-circuit.
    ''' </summary>
    Private Sub FRM_Observacao_Produto_KeyDown(ByVal sender As Object, ByVal e As System.Windows.Forms.KeyEventArgs) Handles MyBase.KeyDown
        Try

            If e.KeyCode = Keys.Escape Then
                FechaTela()
                e.Handled = False
                Exit Sub
            End If

            If TipoTela = "Cartão" And UsarCLS.Config_Perifericos_Dividir_Varios_Cupons_Cartao_Credito Then
                If e.KeyCode = Keys.F7 Then
                    Call Seleciona_Item_ListView()
                    Exit Sub
                End If
            End If

            If TipoTela = "Cartão" And UsarCLS.UsandoECF And Licenca_TEF Then
                If e.KeyCode = Keys.F11 Then
                    Call Seleciona_Item_ListView()
                    Exit Sub
                End If
            End If

        Catch ex As Exception

        End Try

    End Sub
    Private Sub PbMenuContinua_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles PbMenuContinua.Click
        Try
            Call Seleciona_Item_ListView()
        Catch ex As Exception

        End Try
    End Sub
    ''' <summary>
    ''' Enter on the list confirms the selected row.
    ''' </summary>
    Private Sub ListViewObs_KeyDown(ByVal sender As Object, ByVal e As System.Windows.Forms.KeyEventArgs) Handles ListViewObs.KeyDown

        Try
            If e.KeyCode = Keys.Enter Then
                Call Seleciona_Item_ListView()
                e.Handled = False
                Exit Sub
            End If

        Catch ex As Exception

        End Try
    End Sub
    ''' <summary>
    ''' Returns False and keeps the form open when the list is empty. Every selected row writes slot
    ''' 1 in turn and calls Close, so with several selected rows the last one wins.
    ''' </summary>
    Private Function Seleciona_Item_ListView() As Boolean

        Seleciona_Item_ListView = False

        UsarCLS.RotinaErro = "Seleciona_Item_ListView1"
        Try

            If ListViewObs.Items.Count = 0 Then Exit Function

            For P As Integer = 0 To ListViewObs.Items.Count - 1
                If ListViewObs.Items(P).Selected Then

                    Select Case TipoTela

                        Case "Cartão"
                            ' Text goes to the name and the second subitem to the code. This
                            ' depends on how GradeTicketTEFADD built the item.
                            CartaoArray(1).CartaoNome = ListViewObs.Items(P).Text.ToString
                            CartaoArray(1).CartaoCod = ListViewObs.Items(P).SubItems.Item(1).Text.ToString
                            CartaoArray(1).CartaoValor = ValorConta

                            ' Reruns the card procedure with the chosen code to read the "Tipo
                            ' Cartão" column into Credito. If that lookup fails, the form stays
                            ' open, but name, code and value are already written to slot 1.
                            If Not UsarCLS.ProcuraCampos1("Tipo Cartão", UsarCLS.ConexaoDados, _
                                                "Exec Pagamento_Seleciona_Cartoes_Credito " & UsarCLS.Formata_Numerico_Dados(UsarCLS.ConfigLoja) & _
                                                "," & UsarCLS.Formata_Numerico_Dados(CartaoArray(1).CartaoCod), False) Then
                                Exit Function
                            End If

                            CartaoArray(1).Credito = UsarCLS.Retorno1

                        ' The ticket path does no extra lookup.
                        Case Else

                            InfosTicket(1).TicketNome = ListViewObs.Items(P).Text.ToString
                            InfosTicket(1).TicketCod = ListViewObs.Items(P).SubItems.Item(1).Text.ToString
                            InfosTicket(1).TicketValor = ValorConta

                    End Select



                    Seleciona_Item_ListView = True
                    Me.Close()

                End If
            Next

        Catch ex As Exception
            UsarCLS.MontaMsgErro(ex.Message, True)
            UsarCLS.MontaInsertErro(ex.Message)
        End Try

    End Function
    Private Sub PbMenuMais_de_um_Tipo_Click(ByVal sender As Object, ByVal e As System.EventArgs) Handles PbMenuMais_de_um_Tipo.Click
        Try
            Call TelaVariosCartoesTickets()
        Catch ex As Exception

        End Try
    End Sub
    ''' <summary>
    ''' Asks how many types to split the payment into and opens the multi-type dialog with that
    ''' count. It returns True and closes only when slot 1 of the current array holds a name
    ''' afterwards.
    ''' </summary>
    Private Function TelaVariosCartoesTickets() As Boolean

        TelaVariosCartoesTickets = False

        UsarCLS.RotinaErro = "Seleciona_Item_ListView1"
        Try

            Dim Resposta As String = ""

            If UsarCLS.UsandoTouch Then
' The touch prompt repeats until the number is from 1 to 100. For example, 0 and 150 each show a
' message and ask again, while 3 is accepted.
IniciaMais:
                If Not TelaTecladoInputPadrao("Quantos tipos?", "Valor", False) Then Exit Function

                If CDblMister(VariavelInputPadrao) < 1 Then
                    Call MontaMsgBox("Valor inválido!", 2, UsarCLS.paf_nome)
                    GoTo IniciaMais
                End If

                If CDblMister(VariavelInputPadrao) > 100 Then
                    Call MontaMsgBox("Somente serão aceitos valores menores que 101!", 2, UsarCLS.paf_nome)
                    GoTo IniciaMais
                End If
                Resposta = FuncoesDados.VariavelInputPadrao
            Else
                ' The non-touch prompt shows Cartões or Tickets as its label and 2 as its default.
                Dim TipoBalizado As String = ""
                If TipoTela = "Cartão" Then
                    TipoBalizado = "Cartões"
                Else
                    TipoBalizado = "Tickets"
                End If

                If Not UsarCLS.TelaInputBoxPadrao("Quantos tipos?", TipoBalizado, "2", 100) Then Exit Function

                Resposta = UsarCLS.RespostaInputBox
            End If

            ' Using disposes the dialog. If slot 1 holds an empty name afterwards, the user chose
            ' nothing, so this form stays open and returns False.
            Using Frm As New FRM_Pagamento_Mais_de_Um_Cartao_Ticket

                With Frm
                    .linhas = Resposta
                    .tela = TipoTela
                    .valorCupom = ValorCupom
                    .valorConta = ValorConta
                    .ShowDialog()
                    If TipoTela = "Cartão" Then
                        If CartaoArray(1).CartaoNome = "" Then
                            Exit Function
                        End If
                    Else
                        If InfosTicket(1).TicketNome = "" Then
                            Exit Function
                        End If
                    End If
                End With
            End Using

            TelaVariosCartoesTickets = True

            Me.Close()

        Catch ex As Exception
            UsarCLS.MontaMsgErro(ex.Message, True)
            UsarCLS.MontaInsertErro(ex.Message)
        End Try

    End Function
    ''' <summary>
    ''' Each repaint with a non-empty list moves focus to ListViewObs, so Enter reaches its KeyDown
    ''' handler.
    ''' </summary>
    Private Sub FRM_Pagamento_Escolha_Cartao_Ticket_Paint(ByVal sender As Object, ByVal e As System.Windows.Forms.PaintEventArgs) Handles MyBase.Paint
        Try
            If ListViewObs.Items.Count > 0 Then ListViewObs.Focus()
        Catch ex As Exception

        End Try
    End Sub
    ''' <summary>
    ''' Touch exit button, same as Escape.
    ''' </summary>
    Private Sub PbFim_Touch_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles PbFim_Touch.Click
        Try
            FechaTela()
        Catch ex As Exception

        End Try
    End Sub
    ''' <summary>
    ''' Touch OK button, same as Enter.
    ''' </summary>
    Private Sub PbOk_Touch_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles PbOk_Touch.Click
        Try
            Call Seleciona_Item_ListView()
        Catch ex As Exception

        End Try
    End Sub
    ''' <summary>
    ''' Touch button for the multi-type path, same as the menu item.
    ''' </summary>
    Private Sub PbMaisUmTipo_Touch_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles PbMaisUmTipo_Touch.Click
        Try
            Call TelaVariosCartoesTickets()
        Catch ex As Exception

        End Try
    End Sub

End Class
