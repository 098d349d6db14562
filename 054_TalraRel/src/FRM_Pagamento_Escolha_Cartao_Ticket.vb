' Lets the operator choose which credit card or ticket type takes a payment, or split the payment
' over several types. The choice is written into the shared CartoesCredito collection or
' InfosTicket array, and the caller reads it after the form closes. The caller sets TipoTela
' ("Cartão" or "Ticket") and the amount fields before showing the form. The constructor sizes the
' controls for touch or keyboard use; Load then clears the shared store for that type and fills
' the list from a stored procedure for the current store. Enter, the Continua buttons or the
' card-only F7/F11 keys record the selected row and close, while Fim or Escape clear the store
' again and close, so an empty store means no choice was made.
Imports ClassesMisterChefNet.ClasseFuncoesGerais
Imports ClassesMisterChefNet.Configuracoes
Imports ClassesMisterChefNet
Imports System.Data.SqlClient

Public Class FRM_Pagamento_Escolha_Cartao_Ticket
    Inherits DevExpress.XtraEditors.XtraForm
    ''' <summary>
    ''' Amounts are kept as strings and passed on unchanged: ValorConta becomes the value of each
    ''' card or ticket chosen here, and all four amounts are forwarded to the multi-type form.
    ''' </summary>
    Public ValorConta As String
    Public ValorAcrescimo As String
    ''' <summary>
    ''' Must be exactly "Cartão" or "Ticket" before Load; any other value leaves the command prefix
    ''' and column names empty.
    ''' </summary>
    Public TipoTela As String
    ''' <summary>
    ''' Filled by MontaTelaCartao or MontaTelaTicket: NomeCampo and NomeCampo2 name the result
    ''' columns read as the item code and the item name.
    ''' </summary>
    Public Sqlinsert As String
    Public NomeCampo As String
    Public NomeCampo2 As String
    Public ValorCupom As String
    Public ValorDinheiro As String
    ''' <summary>
    ''' Set by the constructor when layout fails, so Load closes the form before any database
    ''' access.
    ''' </summary>
    Private ErroPosicionaObjetos As Boolean
    Public Sub New()
        InitializeComponent()
        If PosicionaObjetos() = False Then

            MontaMsgBox("Erro ao carregar Tela!", 2, Config.paf_nome)
            ErroPosicionaObjetos = True
        End If
    End Sub

#Region "LoadForm"

    Private Sub FRM_Observacao_Produto_Load(ByVal sender As Object, ByVal e As System.EventArgs) Handles Me.Load
        Try
            DevExpress.Skins.SkinManager.Default.RegisterAssembly(GetType(DevExpress.UserSkins.TaldaviaMisterChefSkindefault).Assembly)
            ' OrElse skips PageLoad when layout already failed; a False from PageLoad also closes
            ' the form, and any exception here is swallowed.
            If ErroPosicionaObjetos OrElse PageLoad() = False Then
                Me.Close()
                Exit Sub
            End If
        Catch
        End Try
    End Sub

    Private Function PageLoad() As Boolean
        Dim uy As String
        PageLoad = False
        Try
            FormularioProgramaErro = "Escolha de Cartões_Tickets"
            ExeProgramaErro = "TalraRel"
            ' Reset first so a reused instance cannot query with the previous type's command or
            ' columns.
            Sqlinsert = ""
            NomeCampo = ""
            NomeCampo2 = ""

            Select Case TipoTela
                Case "Cartão"

                    MontaTelaCartao()

                Case "Ticket"

                    MontaTelaTicket()

            End Select

            ' Its result is not checked, so PageLoad still returns True after a failed fill; the
            ' error message was already shown inside the call.
            AdicionaListaObservacoes(Sqlinsert, NomeCampo)

            If TipoTela = "Cartão" Then
                uy = "F2 "
                ' Chr(124) is the vertical bar, so this branch sets the same footer text as the
                ' Else branch.
                uy = uy & "- Continua  " & Chr(124) & "  F3 - Mais de um Tipo" & " "
                lblBarraRodape.Text = uy
            Else
                Me.lblBarraRodape.Text = "F2 - Continua  |  F3 - Mais de um Tipo" & " "
            End If

            PageLoad = True
        Catch ex As Exception
            MontaMsgErro(ex.Message, True)
            MontaInsertErro(ex.Message)
        End Try
    End Function

    Private Function PosicionaObjetos() As Boolean
        PosicionaObjetos = False
        Try

            ' Touch mode enlarges the form, fonts and list and shows GbControle_1; keyboard mode
            ' hides it and uses the compact sizes. In both modes the list column is a little
            ' narrower than its group box (324 in 360, 215 in 240).
            If ComCLS.UsandoTouch = True Then
                Me.Size = New Size(624, 504)
                Me.GbControle_1.Visible = True
                Me.GroupBox1.Size = New Size(360, 398)
                Me.ListViewObs.Columns(0).Width = 324
                Me.ListViewObs.Font = New Font("Arial", 17, FontStyle.Bold, GraphicsUnit.Point, 0)
                Me.lblOpcao.Size = New Size(358, 33)
                Me.lblOpcao.Location = New Point(1, 1)
                Me.lblOpcao.Font = New Font("Arial", 16, FontStyle.Bold, GraphicsUnit.Point, 0)
            Else
                Me.Size = New Size(282, 378)
                Me.GbControle_1.Visible = False
                Me.GroupBox1.Size = New Size(240, 270)
                Me.ListViewObs.Columns(0).Width = 215
                Me.ListViewObs.Font = New Font("Arial", 10, FontStyle.Bold, GraphicsUnit.Point, 0)
                Me.lblOpcao.Size = New Size(238, 21)
                Me.lblOpcao.Location = New Point(1, 10)
                Me.lblOpcao.Font = New Font("Arial", 9.75, FontStyle.Bold, GraphicsUnit.Point, 0)

            End If
            Me.StartPosition = FormStartPosition.CenterScreen
            PosicionaObjetos = True


        Catch ex As Exception
            MontaMsgErro(ex.Message, True)
            MontaInsertErro(ex.Message)
        End Try
    End Function

#End Region

#Region "Telas"

    Private Sub MontaTelaCartao()
        Try

            ' Empties the shared card collection so only choices made on this form reach the
            ' caller.
            CartaoArrayDeletaPos()
            Sqlinsert = "Execute Pagamento_Seleciona_Cartoes_Credito "
            NomeCampo = "Código Cartão"
            NomeCampo2 = "Nome Cartão"

        Catch ex As Exception

        End Try
    End Sub

    Private Sub MontaTelaTicket()
        Try
            Me.Text = ":: Tickets ::"
            Me.lblOpcao.Text = "Tickets"
            TicketArrayDeleta()
            Sqlinsert = "Execute Pagamento_Seleciona_Tickets "
            NomeCampo = "Código Ticket"
            NomeCampo2 = "Nome Ticket"

        Catch ex As Exception

        End Try
    End Sub


#End Region

#Region "Adiciona Lista"


    ''' <summary>
    ''' The parameters shadow the fields of the same name, but NomeCampo2 is still read from the
    ''' field, so MontaTelaCartao or MontaTelaTicket must run first.
    ''' </summary>
    Function AdicionaListaObservacoes(ByVal Sqlinsert As String, ByVal NomeCampo As String) As Boolean
        AdicionaListaObservacoes = False
        Try

            ListViewObs.Items.Clear()

            Using con As New SqlConnection(Configuracoes.Config.ConexaoDados)
                Dim sde As SqlDataReader
                ' The command text is the prefix, then the formatted store code, then a second
                ' quoted argument left blank. Seleciona_Item_ListView calls the card procedure
                ' with a card code in that position instead.
                Dim cmd As New SqlCommand(Sqlinsert & Formata_Numerico_Dados(ConfigLoja) & ",'" & "'", con)
                con.Open()
                sde = cmd.ExecuteReader()
                Using sde

                    While sde.Read()
                        ' Each row adds its code and name through GradeTicketTEFADD; if that
                        ' fails, the fill stops and returns False, and the Using blocks still
                        ' close the reader and the connection.
                        If GradeTicketTEFADD(Me.ListViewObs, CStr(sde(NomeCampo)), CStr(sde(NomeCampo2))) = False Then
                            Return False
                        End If
                    End While
                End Using
            End Using

            ' Preselecting the first row lets Enter confirm at once; the inner Try absorbs the
            ' out-of-range error when no rows came back.
            Try
                Me.ListViewObs.Items(0).Selected = True
            Catch ex As Exception

            End Try

            AdicionaListaObservacoes = True
        Catch ex As Exception
            MontaMsgErro(ex.Message, True)
            MontaInsertErro(ex.Message)
        End Try
    End Function

#End Region

#Region "Itens Menu"

    Private Sub btnFim_ItemClick(ByVal sender As System.Object, ByVal e As DevExpress.XtraBars.ItemClickEventArgs) Handles btnFim.ItemClick
        Try
            FechaTela()
        Catch

        End Try
    End Sub

    ''' <summary>
    ''' Clearing the store for the current type is how the caller learns that nothing was chosen,
    ''' which is why Fim, Escape and the touch Fim button all come here.
    ''' </summary>
    Private Sub FechaTela()
        Try
            Select Case TipoTela
                Case "Cartão"
                    CartaoArrayDeletaPos()
                Case "Ticket"
                    TicketArrayDeleta()
            End Select
            Me.Close()
        Catch

        End Try
    End Sub

    Private Sub FRM_Observacao_Produto_KeyDown(ByVal sender As Object, ByVal e As System.Windows.Forms.KeyEventArgs) Handles Me.KeyDown
        Try
            If e.KeyCode = Keys.Escape Then

                FechaTela()
                e.Handled = False
            ElseIf TipoTela = "Cartão" And Configuracoes.Config.Config_Perifericos_Dividir_Varios_Cupons_Cartao_Credito = True AndAlso e.KeyCode = Keys.F7 Then
                Seleciona_Item_ListView()

            ElseIf TipoTela = "Cartão" And ComCLS.UsandoECF = True And [Licenca_TEF] = True AndAlso e.KeyCode = Keys.F11 Then
                Seleciona_Item_ListView()
            End If


        Catch

        End Try
    End Sub

    Private Sub btnContinua_ItemClick(ByVal sender As System.Object, ByVal e As DevExpress.XtraBars.ItemClickEventArgs) Handles btnContinua.ItemClick
        Try
            Seleciona_Item_ListView()
        Catch

        End Try
    End Sub

#End Region

#Region "KeyDown"

    Private Sub ListViewObs_KeyDown(ByVal sender As Object, ByVal e As System.Windows.Forms.KeyEventArgs) Handles ListViewObs.KeyDown
        Try
            If e.KeyCode = Keys.Enter Then

                Seleciona_Item_ListView()
                e.Handled = False
            End If
        Catch

        End Try
    End Sub


#End Region

#Region "ListView"

    ''' <summary>
    ''' Returns False when the list is empty. Text is read as the name and SubItems(1) as the code,
    ''' so the columns that GradeTicketTEFADD builds must follow that order.
    ''' </summary>
    Private Function Seleciona_Item_ListView() As Boolean
        Seleciona_Item_ListView = False
        Try

            If ListViewObs.Items.Count = 0 Then
                Seleciona_Item_ListView = False
                Exit Function
            End If

            Dim Cont As Integer
            Dim Cont2 As Integer

            Cont = 1
            ' The loop does not stop at Close, so every selected row is recorded. Cont starts at
            ' 1, so tickets fill InfosTicket from slot 1, the slot that TelaVariosCartoesTickets
            ' checks.
            For Cont2 = 0 To ListViewObs.Items.Count - 1
                If ListViewObs.Items(Cont2).Selected = True Then
                    If TipoTela = "Cartão" Then
                        Dim oCartao As New ClassesMisterChefNet.CartaoCredito
                        oCartao.CartaoNome = ListViewObs.Items(Cont2).Text.ToString
                        oCartao.CartaoCod = ListViewObs.Items(Cont2).SubItems(1).Text.ToString
                        oCartao.CartaoValor = ValorConta

                        ' Looks up the "Tipo Cartão" column for this store and card code; if the
                        ' lookup fails, no card is added and False is returned. Otherwise
                        ' ComCLS.Retorno1 becomes the card's Credito value.
                        If ComCLS.ProcuraCampos1("Tipo Cartão", Configuracoes.Config.ConexaoDados, "Exec Pagamento_Seleciona_Cartoes_Credito " & Util.Conversoes.Converters.Formata_Numerico_Dados(ConfigLoja) & "," & Util.Conversoes.Converters.Formata_Numerico_Dados(oCartao.CartaoCod), False) = False Then Return False
                        oCartao.Credito = ComCLS.Retorno1

                        oCartao.TefPorDll = False
                        CartoesCredito.Add(oCartao)
                    Else
                        InfosTicket(Cont).TicketNome = ListViewObs.Items(Cont2).Text.ToString
                        InfosTicket(Cont).TicketCod = ListViewObs.Items(Cont2).SubItems(1).Text.ToString
                        InfosTicket(Cont).TicketValor = ValorConta
                        Cont = Cont + 1
                    End If
                    Seleciona_Item_ListView = True
                    Me.Close()
                End If
            Next
        Catch ex As Exception
            MontaMsgErro(ex.Message, True)
            MontaInsertErro(ex.Message)
        End Try
    End Function

#End Region

#Region "Opções"

    Private Sub btnMaisDeUmTipo_ItemClick(ByVal sender As System.Object, ByVal e As DevExpress.XtraBars.ItemClickEventArgs) Handles btnMaisDeUmTipo.ItemClick
        Dim NaoPermitidoModoBalcao As String = "Operação não permitida no modo balcão devido a concomitância entre os lançamentos e a emissão no Cupom Fiscal."
        Try

            TelaVariosCartoesTickets()

        Catch
        End Try

    End Sub

    Private Function TelaVariosCartoesTickets() As Boolean
        TelaVariosCartoesTickets = False
        Try

            ' With the split-coupons setting on, choosing several types is refused in both balcão
            ' sale modes.
            If Config.Config_Perifericos_Dividir_Varios_Cupons_Cartao_Credito = True And (ComCLS.FrmVenda = "Balcão" Or ComCLS.FrmVenda = "Balcão Touch") Then
                MontaMsgBox("Não é permitido divisão de cupons em modo Balcão!", 2, Config.paf_nome)

                TelaVariosCartoesTickets = False
                Exit Function
            End If

            Dim frmDesdobra As FRM_Pagamento_Mais_de_Um_Cartao_Ticket
            Dim linhas As String

            If ComCLS.UsandoTouch = True Then
                ' Repeats until the keypad entry is between 1 and 100: 0 or 101 shows a message
                ' and asks again, while 3 is accepted. Cancelling returns False and leaves this
                ' form open.
                Do
                    Dim resp = TelaTecladoInputPadrao("Quantos tipos?", "Valor", False)
                    If resp = False Then
                        TelaVariosCartoesTickets = False
                        Exit Function
                    End If
                    If CDblMister(VariavelInputPadrao) < 1 Then
                        MontaMsgBox("Valor inválido!", 2, Config.paf_nome)
                    ElseIf CDblMister(VariavelInputPadrao) > 100 Then
                        MontaMsgBox("Somente serão aceitos valores menores que 101!", 2, Config.paf_nome)
                    Else
                        Exit Do
                    End If
                Loop
                linhas = VariavelInputPadrao
            Else
                Dim multiplo As String
                If TipoTela = "Cartão" Then multiplo = "Cartões" Else multiplo = "Tickets"

                ' Keyboard mode uses the shared input box with a Cartões or Tickets caption and
                ' "2" as the preset answer; the answer is forwarded as text.
                Dim resp = ComCLS.TelaInputBoxPadrao("Quantos tipos?", multiplo, "2", 100)
                If resp = False Then
                    TelaVariosCartoesTickets = False
                    Exit Function
                Else
                    linhas = ComCLS.RespostaInputBox
                End If
            End If

            ' After the split form closes, its results are read back from the shared stores, not
            ' from the form object itself.
            frmDesdobra = New FRM_Pagamento_Mais_de_Um_Cartao_Ticket
            frmDesdobra.linhas = linhas
            frmDesdobra.tela = Me.TipoTela
            frmDesdobra.valorCupom = Me.ValorCupom
            frmDesdobra.valorConta = Me.ValorConta
            frmDesdobra.valorAcrescimo = Me.ValorAcrescimo
            frmDesdobra.ValorDinheiro = Me.ValorDinheiro
            frmDesdobra.ShowDialog()
            frmDesdobra.Dispose()

            ' An empty CartoesCredito, or a blank name in InfosTicket slot 1, is taken as an
            ' abandoned split, so this form stays open for another choice.
            If TipoTela = "Cartão" Then
                If CartoesCredito.Count = 0 Then
                    TelaVariosCartoesTickets = False
                    Exit Function
                End If
            Else
                If InfosTicket(1).TicketNome = "" Then
                    TelaVariosCartoesTickets = False
                    Exit Function
                End If
            End If

            TelaVariosCartoesTickets = True
            Me.Close()

        Catch ex As Exception
            MontaMsgErro(ex.Message, True)
            MontaInsertErro(ex.Message)
        End Try
    End Function

#End Region

#Region "Pintura"

    ''' <summary>
    ''' Refocusing the list on every paint keeps Enter and the arrow keys going to it, but only when
    ''' it has rows.
    ''' </summary>
    Private Sub FRM_Pagamento_Escolha_Cartao_Ticket_Paint(ByVal sender As Object, ByVal e As System.Windows.Forms.PaintEventArgs) Handles Me.Paint
        Try

            If ListViewObs.Items.Count > 0 Then
                ListViewObs.Focus()
            End If

        Catch

        End Try
    End Sub

#End Region

#Region "Controles"

    ''' <summary>
    ''' Finds the first selected row and selects the row above it. With nothing selected, iPos stays
    ''' 0 and nothing moves; exceptions are shown in a message box.
    ''' </summary>
    Private Sub btnUP_Touch_Click(ByVal sender As Object, ByVal e As System.EventArgs) Handles btnUP_Touch.Click
        Dim iPos As Integer
        Try

            Dim li As ListViewItem = New System.Windows.Forms.ListViewItem()
            For Each li In Me.ListViewObs.Items
                If ListViewObs.Items(li.Index).Selected Then
                    iPos = li.Index
                    Exit For
                End If
            Next

            If iPos - 1 >= 0 Then
                Me.ListViewObs.EnsureVisible(iPos - 1)
                Me.ListViewObs.Items(iPos - 1).Selected = True
            End If
            Me.ListViewObs.Focus()

        Catch ex As Exception
            MsgBox(ex.Message)
        End Try
    End Sub

    ''' <summary>
    ''' Uses the same search as btnUP_Touch_Click: with row 2 selected, row 3 becomes selected, and
    ''' the last row stays put. With nothing selected, the row at index 1 is selected. Exceptions
    ''' are swallowed here.
    ''' </summary>
    Private Sub btnDown_Touch_Click(ByVal sender As Object, ByVal e As System.EventArgs) Handles btnDown_Touch.Click
        Dim iPos As Integer
        Try

            Dim li As ListViewItem = New System.Windows.Forms.ListViewItem()
            For Each li In Me.ListViewObs.Items
                If ListViewObs.Items(li.Index).Selected Then
                    iPos = li.Index
                    Exit For
                End If
            Next

            If iPos + 1 <= Me.ListViewObs.Items.Count - 1 Then
                Me.ListViewObs.EnsureVisible(iPos + 1)
                Me.ListViewObs.Items(iPos + 1).Selected = True
            End If

            Me.ListViewObs.Focus()

        Catch
        End Try
    End Sub

#End Region


    ''' <summary>
    ''' The touch buttons below repeat the bar items: Fim cancels through FechaTela, OK confirms the
    ''' selection, and the last one opens the multi-type flow.
    ''' </summary>
    Private Sub btnFimTouch_Click(ByVal sender As System.Object, ByVal e As EventArgs) Handles BtnFimTouch.Click
        Try
            FechaTela()
        Catch

        End Try
    End Sub

    Private Sub BtnOkTouch_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles BtnOkTouch.Click
        Try
            Seleciona_Item_ListView()
        Catch

        End Try
    End Sub

    Private Sub btnMaisUmTipoTouch_Click(ByVal sender As System.Object, ByVal e As EventArgs) Handles btnMaisUmTipoTouch.Click
        Try

            TelaVariosCartoesTickets()

        Catch
        End Try
    End Sub
End Class
