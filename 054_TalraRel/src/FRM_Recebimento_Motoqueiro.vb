' Windows form where an operator types a delivery driver's code, sees that driver's pending orders
' in a grid, picks a payment method per order, marks orders and settles them in one step. Load
' runs PageLoad, which clears the screen and builds DS_Pgto, the payment-method table bound to the
' grid's lookup editor. Enter in txtCodigo runs BuscaEntregador, which loads the grid through
' CarregaGrade and fills the per-method totals through TotalFormaPgto. Grid edits post at once, so
' RowUpdated keeps the totals current. Enter on the last row or the menu button runs Finaliza,
' which validates the marked rows, has RecebePedido write each one through a fixed chain of ComCLS
' calls, and then reloads the grid.
Imports ClassesDraveDex
Imports ClassesDraveDex.ClasseFuncoesGerais
Imports ClassesDraveDex.Configuracoes
Imports DevExpress.XtraEditors.Controls
Imports DevExpress.XtraGrid.Columns

Public Class FRM_Recebimento_Motoqueiro

    Inherits DevExpress.XtraEditors.XtraForm
    ''' <summary>
    ''' Public flag, set to True only when PageLoad fails and the form closes itself during Load.
    ''' </summary>
    Public Close_Ok As Boolean
    Dim Finalizando As Boolean
    ''' <summary>
    ''' One table of payment methods built by CarregaFormasPgto. VerifPgtoEscolhido, RecebePedido
    ''' and TotalFormaPgto each scan its rows for a "Tipo Pagamento" equal to a grid row's Forma
    ''' Pagamento text, and stop at the first match, so a duplicated name resolves to its first row.
    ''' </summary>
    Dim DS_Pgto As DataSet
    ''' <summary>
    ''' AddColunaDataSet adds its columns here. Once the table is added to DS_Pgto it is
    ''' DS_Pgto.Tables(0), which AddLinhaDataSet fills, so columns must exist before any row is
    ''' added.
    ''' </summary>
    Dim DTable_Tempo As DataTable
    Dim ColunaGrid As String

    ''' <summary>
    ''' Registers the skin assembly and then runs PageLoad. If PageLoad returns False, Close_Ok is
    ''' set and the form closes before the user can work with it. Exceptions here are swallowed.
    ''' </summary>
    Private Sub FRM_Observacao_Produto_Load(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles MyBase.Load
        Try
            DevExpress.Skins.SkinManager.Default.RegisterAssembly(GetType(DevExpress.UserSkins.TaldaviaSelleRioSkindefault).Assembly)

            If PageLoad() = False Then
                Close_Ok = True
                Me.Close()
                Exit Try
            End If

        Catch ex As Exception

        End Try
    End Sub

    ''' <summary>
    ''' Prepares the screen. It first stores this screen's and program's names in shared fields of
    ''' ClasseFuncoesGerais, then clears the controls and loads the payment methods. It returns True
    ''' only if CarregaFormasPgto succeeds; that function reports its own errors.
    ''' </summary>
    Private Function PageLoad() As Boolean
        Dim Retorno As Boolean = False
        Try
            ClassesDraveDex.ClasseFuncoesGerais.FormularioProgramaErro = "Recebimento por Entregador"
            ClassesDraveDex.ClasseFuncoesGerais.ExeProgramaErro = "TalraRel"

            ' The controls are reset before the payment lookup is built, so the grid is unbound
            ' when the lookup editor receives its data source.
            CancelaTxt()

            If CarregaFormasPgto() = False Then
                Retorno = False
                Exit Try
            End If

            Retorno = True

        Catch ex As Exception
            ClassesDraveDex.ClasseFuncoesGerais.MontaMsgErro(ex.Message, True)
            ClassesDraveDex.ClasseFuncoesGerais.MontaInsertErro(ex.Message)
        End Try
        Return Retorno
    End Function

    ''' <summary>
    ''' Returns the screen to its starting state: the driver name is empty, the grid is unbound,
    ''' focus is on the driver code and all totals are zero. It runs on load, from the clear menu
    ''' button, after a failed grid load, and when Finaliza leaves no orders.
    ''' </summary>
    Private Sub CancelaTxt()
        Try
            '=================================
            txtEntregador.Text = FuncoesDados.VazioTxt

            '=================================
            GridControl1.DataSource = Nothing

            '=================================
            LimpaeFoco(txtCodigo, True)
            CancelaTotal()
        Catch ex As Exception

        End Try
    End Sub

    ''' <summary>
    ''' Sets the eight total boxes to zero with two decimals. TotalFormaPgto calls this first so
    ''' each recompute starts from zero and does not add onto earlier sums.
    ''' </summary>
    Private Sub CancelaTotal()
        Try
            txtDinheiro.Text = FormatNumber(0, 2)
            txtCheque.Text = FormatNumber(0, 2)
            txtCartao.Text = FormatNumber(0, 2)
            txtTicket.Text = FormatNumber(0, 2)
            txtContraVale.Text = FormatNumber(0, 2)
            txtAssinada.Text = FormatNumber(0, 2)
            txtCortesia.Text = FormatNumber(0, 2)
            txtTotal.Text = FormatNumber(0, 2)
        Catch ex As Exception

        End Try


    End Sub

    ''' <summary>
    ''' Fetches the driver's orders for the current store and adjusts each row before binding it.
    ''' Msg decides how an empty result is treated: with True it warns and returns False, and with
    ''' False (as RecebePedido calls it) an empty grid still returns True.
    ''' </summary>
    Private Function CarregaGrade(ByVal Msg As Boolean) As Boolean

        Dim Retorno As Boolean = False

        Try

            Dim DSTable As New DataSet
            Dim Cmd As String
            ' The command text is built by concatenating txtCodigo and the store code, each passed
            ' through Formata_Numerico_Dados.
            Cmd = "Execute Pedidos_Entregador_Seleciona " & FuncoesDados.Formata_Numerico_Dados(txtCodigo.Text) & ", " & FuncoesDados.Formata_Numerico_Dados(ClasseFuncoesGerais.ConfigLoja)
            DSTable = ComCLS.RetornaDataSet(Config.ConexaoDados, Cmd, False, True)

            Dim I As Integer
            Dim FP As String
            Dim Subtotal As String
            Dim TaxaEntrega As String
            Dim Desconto As String

            For I = 0 To DSTable.Tables(0).Rows.Count - 1

                ' The four locals are cleared on every pass, so a null column in this row never
                ' inherits the previous row's value.
                Subtotal = Nothing
                TaxaEntrega = Nothing
                Desconto = Nothing
                FP = Nothing
                If IsDBNull(DSTable.Tables(0).Rows(I).Item("Subtotal")) = False Then Subtotal = DSTable.Tables(0).Rows(I).Item("Subtotal")
                If IsDBNull(DSTable.Tables(0).Rows(I).Item("Taxa Entrega")) = False Then TaxaEntrega = DSTable.Tables(0).Rows(I).Item("Taxa Entrega")
                If IsDBNull(DSTable.Tables(0).Rows(I).Item("Desconto")) = False Then Desconto = DSTable.Tables(0).Rows(I).Item("Desconto")

                ' When the store setting says the delivery fee is a percentage, the stored fee is
                ' a rate applied to Subtotal. For example, Subtotal 50 with fee 10 gives 0.10 × 50
                ' = 5, and that amount is written back so the grid shows money rather than the
                ' rate.
                If Config.Config_Entrega_Taxa_Porcentagem = True Then
                    TaxaEntrega = (C_decCampo(TaxaEntrega) / 100) * C_decCampo(Subtotal)
                    DSTable.Tables(0).Rows(I).Item("Taxa Entrega") = TaxaEntrega
                End If

                ' Subtotal becomes the amount due: subtotal plus fee minus discount, for example
                ' 50 + 5 − 2 = 53. Valor Original receives the same figure so that a later rise of
                ' Subtotal above it can be detected.
                DSTable.Tables(0).Rows(I).Item("Subtotal") = (C_decCampo(Subtotal) + C_decCampo(TaxaEntrega)) - C_decCampo(Desconto)
                DSTable.Tables(0).Rows(I).Item("Valor Original") = (C_decCampo(Subtotal) + C_decCampo(TaxaEntrega)) - C_decCampo(Desconto)
                ' SubtotalCupom gets only the fee added. The discount is not taken off here,
                ' unlike Subtotal.
                DSTable.Tables(0).Rows(I).Item("SubtotalCupom") += C_decCampo(TaxaEntrega)

                If IsDBNull(DSTable.Tables(0).Rows(I).Item("Forma Pagamento")) = False Then FP = DSTable.Tables(0).Rows(I).Item("Forma Pagamento")
                ' For TICKET or CONTRA VALE orders with a Troco larger than the amount due,
                ' Subtotal is raised to Troco while Valor Original stays put. For example, due 53
                ' and Troco 60 leave Subtotal 60 and Valor Original 53. RecebePedido later books
                ' the 7 difference as ValorContraVale.
                If FP = "TICKET" Or FP = "CONTRA VALE" Then
                    If (IsDBNull(DSTable.Tables(0).Rows(I).Item("Troco")) = False) Then
                        If C_decCampo(DSTable.Tables(0).Rows(I).Item("Troco")) > DSTable.Tables(0).Rows(I).Item("Subtotal") Then
                            DSTable.Tables(0).Rows(I).Item("Subtotal") = DSTable.Tables(0).Rows(I).Item("Troco")
                        End If
                    End If
                End If
            Next

            ' GridView2.RowCount reflects the new rows only after this binding, which the empty
            ' check below relies on.
            GridControl1.DataSource = DSTable.Tables(0)

            If GridView2.RowCount = 0 Then
                If Msg = True Then
                    FuncoesDados.MontaMsgBox("Não foi encontrado nenhum pedido para o entregador " & txtEntregador.Text & "!", 2, Config.paf_nome)
                    Exit Try
                End If
            End If

            Retorno = True
        Catch ex As Exception
            ClassesDraveDex.ClasseFuncoesGerais.MontaMsgErro(ex.Message, True)
            ClassesDraveDex.ClasseFuncoesGerais.MontaInsertErro(ex.Message)
        End Try
        Return Retorno
    End Function

    ''' <summary>
    ''' Builds the payment lookup in a fixed order: DINHEIRO and CHEQUE, then every named credit
    ''' card (Cartao = 1), every named ticket (Ticket = 1), then CONTRA VALE, ASSINADA and CORTESIA.
    ''' Both the value and the display are the name, so each grid cell holds plain text that the
    ''' rest of the form compares against. This row order is the order of the dropdown.
    ''' </summary>
    Private Function CarregaFormasPgto() As Boolean

        Dim Retorno As Boolean = False

        Try
            '-----------------------------------------
            DS_Pgto = New DataSet
            DTable_Tempo = New DataTable

            'Adiciona colunas ao DataSet
            AddColunaDataSet("Tipo Pagamento", 2)
            AddColunaDataSet("Cartao", 1)
            AddColunaDataSet("Ticket", 1)
            ' Type 1 is Decimal, so every code string that AddLinhaDataSet stores here must
            ' convert to a number.
            AddColunaDataSet("Código Pagamento", 1)

            ' The table must be inside DS_Pgto before the first AddLinhaDataSet call, because that
            ' function creates rows through DS_Pgto.Tables(0).
            DS_Pgto.Tables.Add(DTable_Tempo)

            '-----------------------------------------
            'Adiciona formas de pagamento
            AddLinhaDataSet("DINHEIRO", 0, 0, CStr(0))
            AddLinhaDataSet("CHEQUE", 0, 0, CStr(0))

            '=================================================
            Dim DSTable As New DataSet
            Dim Cmd As String
            Dim I As Integer

            '==================================================================================================
            'Cartões de crédito (Atenção! Em Vendas de Bares, também serão usados esses cartões de crédito)

            Cmd = "Execute Pagamento_Seleciona_Cartoes_Credito " & FuncoesDados.Formata_Numerico_Dados(ClasseFuncoesGerais.ConfigLoja) & ",''"
            DSTable = ComCLS.RetornaDataSet(Config.ConexaoDados, Cmd, False, True)

            ' Cards whose name is null are skipped. The card code is kept in Código Pagamento and
            ' reaches CaixaInsertPagamento as CodigoCC.
            For I = 0 To DSTable.Tables(0).Rows.Count - 1
                If IsDBNull(DSTable.Tables(0).Rows(I).Item("Nome Cartão")) = False Then
                    AddLinhaDataSet(DSTable.Tables(0).Rows(I).Item("Nome Cartão"), 1, 0, CStr(DSTable.Tables(0).Rows(I).Item("Código Cartão")))
                End If
            Next

            '=================================================
            'Tickets
            Dim DSTicket As New DataSet

            Cmd = "Execute Pagamento_Seleciona_Tickets " & FuncoesDados.Formata_Numerico_Dados(ClasseFuncoesGerais.ConfigLoja) & ",''"
            DSTicket = ComCLS.RetornaDataSet(Config.ConexaoDados, Cmd, False, True)

            ' Tickets are flagged with Ticket = 1. That flag lets VerifPgtoEscolhido accept a
            ' Subtotal above Valor Original, and it sends the amount to the Ticket column in
            ' RecebePedido and to txtTicket in TotalFormaPgto.
            For I = 0 To DSTicket.Tables(0).Rows.Count - 1
                If IsDBNull(DSTicket.Tables(0).Rows(I).Item("Nome Ticket")) = False Then
                    AddLinhaDataSet(DSTicket.Tables(0).Rows(I).Item("Nome Ticket"), 0, 1, CStr(DSTicket.Tables(0).Rows(I).Item("Código Ticket")))
                End If
            Next


            '=================================================
            AddLinhaDataSet("CONTRA VALE", 0, 0, CStr(0))
            AddLinhaDataSet("ASSINADA", 0, 0, CStr(0))
            AddLinhaDataSet("CORTESIA", 0, 0, CStr(0))

            '=================================================
            RepositoryItemLookUpEdit1.DataSource = DS_Pgto.Tables(0)
            RepositoryItemLookUpEdit1.ValueMember = "Tipo Pagamento"
            RepositoryItemLookUpEdit1.DisplayMember = "Tipo Pagamento"


            Retorno = True

        Catch ex As Exception
            ClassesDraveDex.ClasseFuncoesGerais.MontaMsgErro(ex.Message, True)
            ClassesDraveDex.ClasseFuncoesGerais.MontaInsertErro(ex.Message)
        End Try
        Return Retorno
    End Function

    ''' <summary>
    ''' Adds one column to DTable_Tempo. Tipo 1 gives Decimal, 2 gives String and 3 gives Boolean;
    ''' any other value leaves DataColumn's default type, String.
    ''' </summary>
    Private Function AddColunaDataSet(ByVal Coluna As String, ByVal Tipo As Integer) As Boolean
        Dim Retorno As Boolean = False
        Try
            Dim Dcol As New DataColumn
            Dcol.ColumnName = Coluna

            Select Case Tipo
                Case 1
                    Dcol.DataType = System.Type.GetType("System.Decimal")
                Case 2
                    Dcol.DataType = System.Type.GetType("System.String")
                Case 3
                    Dcol.DataType = System.Type.GetType("system.Boolean")
            End Select

            DTable_Tempo.Columns.Add(Dcol)

            Retorno = True
        Catch ex As Exception
            ClassesDraveDex.ClasseFuncoesGerais.MontaMsgErro(ex.Message, True)
            ClassesDraveDex.ClasseFuncoesGerais.MontaInsertErro(ex.Message)
        End Try
        Return Retorno
    End Function

    ''' <summary>
    ''' Appends one payment method. Cartao and Ticket are 0/1 flags kept in Decimal columns and read
    ''' back with CBool, so any nonzero value counts as True.
    ''' </summary>
    Private Function AddLinhaDataSet(ByVal Pagamento As String, ByVal Cartao As Integer, ByVal Ticket As Integer, ByVal CodigoPgto As String) As Boolean
        Dim Retorno As Boolean = False
        Try

            Dim Drow As DataRow = DS_Pgto.Tables(0).NewRow

            Drow("Tipo Pagamento") = Pagamento
            Drow("Cartao") = Cartao
            Drow("Ticket") = Ticket
            Drow("Código Pagamento") = CodigoPgto

            DS_Pgto.Tables(0).Rows.Add(Drow)

            Retorno = True

        Catch ex As Exception
            ClassesDraveDex.ClasseFuncoesGerais.MontaMsgErro(ex.Message, True)
            ClassesDraveDex.ClasseFuncoesGerais.MontaInsertErro(ex.Message)
        End Try
        Return Retorno
    End Function

    ''' <summary>
    ''' Closes the form only when the operator answers Yes.
    ''' </summary>
    Private Sub FechaTela()
        Try
            If MsgBox("Encerrar esta tela ?", MsgBoxStyle.Question + MsgBoxStyle.YesNo, Config.paf_nome) = MsgBoxResult.Yes Then
                Me.Close()
            End If
        Catch ex As Exception

        End Try
    End Sub

    ''' <summary>
    ''' Runs the settlement gates in order: at least one marked order, valid payment choices, then
    ''' operator confirmation, then RecebePedido. It returns True only after a successful receipt.
    ''' GavetaDinheito runs as soon as validation passes, before the confirmation prompt, so it also
    ''' runs when the operator then answers No. The Finally block calls ControleGaveta on every
    ''' path.
    ''' </summary>
    Private Function Finaliza() As Boolean

        Dim Retorno As Boolean = False

        Try

            If TemMarcado() = False Then
                Retorno = False
                Exit Try
            End If

            If VerifPgtoEscolhido() = True Then
                GavetaDinheito(False)
            Else
                Retorno = False
                Exit Try
            End If

            If MsgBox("Confirmar recebimento ?", MsgBoxStyle.Question + MsgBoxStyle.YesNo, Config.paf_nome) = MsgBoxResult.No Then
                Retorno = False
                Exit Try
            End If

            ' RecebePedido reports its own failures, so this branch only shows the success
            ' message.
            If RecebePedido() = True Then
                MsgBox("Recebimento efetuado com sucesso!", MsgBoxStyle.Information, Config.paf_nome)
            Else
                Retorno = False
                Exit Try
            End If

            ' RecebePedido has already reloaded the grid without a message. If no orders remain,
            ' the whole screen is reset. Otherwise the totals are recomputed, because the received
            ' rows are gone.
            If GridView2.RowCount = 0 Then
                CancelaTxt()
                Retorno = True
                Exit Try
            Else
                TotalFormaPgto()
                Me.GridControl1.Focus()
                Retorno = True
                Exit Try
            End If

        Catch ex As Exception
            ' On an unexpected exception the message is shown and the form closes; the Finally
            ' block still runs.
            MsgBox(ex.Message)
            Me.Close()
        Finally
            FuncoesDados.ControleGaveta()
        End Try

        Return Retorno
    End Function

    ''' <summary>
    ''' Returns True at the first row handle, from 0 to RowCount − 1, whose Marcar cell is True. If
    ''' no row is marked it warns and returns False.
    ''' </summary>
    Private Function TemMarcado() As Boolean
        Dim Retorno As Boolean = False
        Dim I As Integer

        Try
            For I = 0 To GridView2.RowCount - 1
                If GridView2.GetRowCellValue(I, "Marcar") = True Then
                    Retorno = True
                    Exit Try
                End If
            Next

            FuncoesDados.MontaMsgBox("Nenhum pedido foi selecionado!", 2, Config.paf_nome)
            Retorno = False
        Catch ex As Exception

        End Try
        Return Retorno
    End Function


    ''' <summary>
    ''' Checks every marked row and stops at the first problem, showing a message and returning
    ''' False. Focus moves to each marked row as it is checked, so after a failure the offending row
    ''' is the focused one.
    ''' </summary>
    Private Function VerifPgtoEscolhido() As Boolean

        Dim Retorno As Boolean = False
        Dim FP As String
        Dim Cupom As String
        Dim I As Integer
        Dim J As Integer
        Dim VendaTicket As Boolean

        Try

            For I = 0 To GridView2.RowCount - 1
                If GridView2.GetRowCellValue(I, "Marcar") = True Then

                    GridView2.FocusedRowHandle = I

                    Cupom = GridView2.GetRowCellDisplayText(I, "Nº Cupom Entrega")
                    FP = GridView2.GetRowCellDisplayText(I, "Forma Pagamento")

                    ' A marked order with no payment method blocks the whole receipt.
                    If FP = "" Then
                        FuncoesDados.MontaMsgBox("Preencha corretamente as formas de pagamento!", 2, Config.paf_nome)
                        Exit Try
                    End If

                    ' ASSINADA and CORTESIA are refused for orders whose client has "Não Aceitar
                    ' Pendura" set.
                    If FP = "ASSINADA" Or FP = "CORTESIA" Then
                        If GridView2.GetRowCellValue(I, "Não Aceitar Pendura") = True Then


                            FuncoesDados.MontaMsgBox("Cliente do pedido " & Cupom & " bloqueado!" & vbCr & "O pagamento não pode ser feito em ASSINADA nem CORTESIA.", 2, Config.paf_nome)
                            Exit Try
                        End If
                    End If

                    ' Reads the Ticket flag of the chosen method from DS_Pgto, matching on the
                    ' name.
                    For J = 0 To DS_Pgto.Tables(0).Rows.Count - 1
                        If IsDBNull(DS_Pgto.Tables(0).Rows(J).Item("Tipo Pagamento")) = False Then
                            If FP = DS_Pgto.Tables(0).Rows(J).Item("Tipo Pagamento") Then
                                VendaTicket = CBoolMister(DS_Pgto.Tables(0).Rows(J).Item("Ticket"))
                                Exit For
                            End If
                        End If
                    Next


                    ' Only CONTRA VALE or a ticket method may receive an order whose Subtotal
                    ' exceeds Valor Original, which happens through the Troco step in
                    ' CarregaGrade. For example, Subtotal 60 against an original 53 paid in
                    ' DINHEIRO is rejected.
                    If Not FP = "CONTRA VALE" And VendaTicket = False Then
                        If CDblMister(GridView2.GetRowCellDisplayText(I, "Subtotal")) > CDblMister(GridView2.GetRowCellDisplayText(I, "Valor Original")) Then
                            FuncoesDados.MontaMsgBox("O pedido " & Cupom & " só pode ser recebido com a forma de pagamento TICKET ou CONTRA VALE!", 2, Config.paf_nome)
                            Exit Try
                        End If
                    End If

                End If
            Next

            Retorno = True

        Catch ex As Exception
            ClassesDraveDex.ClasseFuncoesGerais.MontaMsgErro(ex.Message, True)
            ClassesDraveDex.ClasseFuncoesGerais.MontaInsertErro(ex.Message)
        End Try

        Return Retorno
    End Function

    ''' <summary>
    ''' Settles each marked row through a fixed sequence of calls. The first call that returns False
    ''' ends the whole method with False, and rows written before that point are not revisited here.
    ''' The form is disabled for the duration and re-enabled in Finally. After the loop the grid is
    ''' reloaded so the received orders drop out.
    ''' </summary>
    Private Function RecebePedido() As Boolean
        Dim Retorno As Boolean = False
        Me.Enabled = False

        Dim CodigoSuperMaster As String
        Dim Dinheiro As String
        Dim Cheque As String
        Dim Cartao As String
        Dim Ticket As String
        Dim ContraVale As String
        Dim Assinada As String
        Dim Cortesia As String
        Dim FP As String
        Dim data As String
        Dim _ECF_SubTotal As String

        Try

            Dim Cliente As String
            Dim Pendurado As Boolean
            Dim LojaCliente As String

            Dim VendaCartao As Boolean
            Dim VendCtValeTicket As Boolean
            Dim CodigoCC As String

            Dim Subtotal As String
            Dim SubtotalCupom As Decimal
            Dim Desconto As String
            Dim ValorContraVale As String

            Dim DataCC As String
            Dim Outro_Saldo As String

            Dim GuidNfe As String = Nothing
            Dim TaxaEntrega As String

            Dim AcrescimoFracionado As Decimal
            Dim GuidVenda As String

            Dim PagoOnline As Boolean
            Dim CodigoExterno As String
            Dim CodigoIntegracao As String

            ' Taken once, so every row in this receipt shares the same timestamp text.
            data = Now

            Config.UmaVezCaixa = False

            ' The negated terminal number, for example terminal 3 gives -3, is passed as
            ' CodigoSuperMaster to most of the calls below.
            CodigoSuperMaster = 0 - CDblMister(Config.TerminalNumero)

            Dim I As Integer
            For I = 0 To GridView2.RowCount - 1
                If GridView2.GetRowCellValue(I, "Marcar") = True Then

                    '=========================================================================
                    Subtotal = GridView2.GetRowCellDisplayText(I, "Subtotal")
                    Desconto = GridView2.GetRowCellDisplayText(I, "Desconto")
                    Cliente = GridView2.GetRowCellDisplayText(I, "Código Cliente")
                    LojaCliente = GridView2.GetRowCellDisplayText(I, "Loja Cliente")
                    TaxaEntrega = GridView2.GetRowCellDisplayText(I, "Taxa Entrega")
                    FP = GridView2.GetRowCellDisplayText(I, "Forma Pagamento")
                    Config.CupomPgto = GridView2.GetRowCellDisplayText(I, "Nº Cupom Entrega")

                    ' The amount charged above the original, for example 60 − 53 = 7. For rows
                    ' never raised by Troco it is zero, and it is booked only in the contra vale
                    ' step below and only when positive.
                    ValorContraVale = CDblMister(GridView2.GetRowCellDisplayText(I, "Subtotal")) - CDblMister(GridView2.GetRowCellDisplayText(I, "Valor Original"))
                    SubtotalCupom = C_decCampo(GridView2.GetRowCellDisplayText(I, "SubtotalCupom"))
                    AcrescimoFracionado = C_decCampo(GridView2.GetRowCellDisplayText(I, "acrescimoFracionado"))
                    GuidVenda = GridView2.GetRowCellDisplayText(I, "GuidVenda")

                    PagoOnline = GridView2.GetRowCellValue(I, "PagoOnline")
                    CodigoExterno = GridView2.GetRowCellDisplayText(I, "CodigoExterno")
                    CodigoIntegracao = GridView2.GetRowCellDisplayText(I, "CodigoIntegracao")

                    '=========================================================================
                    If Not IsDBNull(GridView2.GetRowCellDisplayText(I, "GuidNFe")) Then
                        GuidNfe = GridView2.GetRowCellDisplayText(I, "GuidNFe").ToString.ToUpper
                    End If

                    '=========================================================================
                    For J As Integer = 0 To DS_Pgto.Tables(0).Rows.Count - 1
                        If IsDBNull(DS_Pgto.Tables(0).Rows(J).Item("Tipo Pagamento")) = False Then
                            If FP = DS_Pgto.Tables(0).Rows(J).Item("Tipo Pagamento") Then
                                VendaCartao = CBool(DS_Pgto.Tables(0).Rows(J).Item("Cartao"))
                                VendCtValeTicket = CBool(DS_Pgto.Tables(0).Rows(J).Item("Ticket"))
                                CodigoCC = DS_Pgto.Tables(0).Rows(J).Item("Código Pagamento")
                                Exit For
                            End If
                        End If
                    Next

                    ' Card and ticket payments go in with Pendurado False and an empty DataCC.
                    ' Every other method goes in with Pendurado True and DataCC set to the current
                    ' time.
                    If VendaCartao = True Or VendCtValeTicket = True Then
                        Pendurado = False
                        DataCC = ""
                    Else
                        Pendurado = True
                        DataCC = Now
                    End If

                    '=========================================================================

                    Dinheiro = Nothing
                    Cheque = Nothing
                    Cartao = Nothing
                    Ticket = Nothing
                    ContraVale = Nothing
                    Assinada = Nothing
                    Cortesia = Nothing

                    If FP = "DINHEIRO" Then
                        Dinheiro = Subtotal
                    ElseIf FP = "CHEQUE" Then
                        Cheque = Subtotal
                    ElseIf VendaCartao = True Then
                        Cartao = Subtotal
                    ElseIf VendCtValeTicket = True Then
                        Ticket = Subtotal
                    ElseIf FP = "CONTRA VALE" Then
                        ContraVale = Subtotal
                    ElseIf FP = "ASSINADA" Then
                        Assinada = Subtotal
                    ElseIf FP = "CORTESIA" Then
                        Cortesia = Subtotal
                    End If


                    ' A new list is made for each row and holds only this row's CFe key. pafSefaz
                    ' is True when that key is non-empty. cupomEletronico needs both the
                    ' motorcycle-delivery fiscal mode and an empty ComCLS.NumeroBNF.
                    Dim ChavesCfes As New List(Of String)
                    Dim chavecfe As String

                    chavecfe = GridView2.GetRowCellDisplayText(I, "ChaveCFe")
                    ChavesCfes.Add(chavecfe)
                    Dim pafSefaz As Boolean = Not String.IsNullOrEmpty(chavecfe)
                    Dim cupomEletronico As Boolean = Config.MODO_SISTEMA = ModoSistema.ModoFiscDeliveryMoto And String.IsNullOrEmpty(ComCLS.NumeroBNF)

                    '=========================================================================
                    If ComCLS.CupomDeliveryUpdate(Config.ConexaoDados, Config.CupomPgto, CodigoSuperMaster, False) = False Then
                        Retorno = False
                        Exit Try
                    End If

                    '=========================================================================
                    'Previne duplicidade de cupom
                    If ComCLS.CupomDuplicadoPrevine(Config.ConexaoDadosLocal, Config.ConexaoDados, Config.CupomPgto, Config.CaixaNumero, Config.ConfigDataCaixa, ClasseFuncoesGerais.ConfigLoja, "RECEBIMENTO PREVINE DUPLICIDADE", False, "", "", "", False, GuidVenda) = False Then
                        Retorno = False
                        Exit Try
                    End If
                    '=========================================================================

                    'Update valor recebido pelo motoqueiro
                    If ComCLS.ComissaoPagamentoInsert(Config.ConexaoDadosLocal, ComCLS.FrmVenda, txtCodigo.Text, data, Config.CupomPgto, TaxaEntrega, Config.ConfigUsuarioNome, False, CodigoSuperMaster, False, Nothing, GuidVenda, False) = False Then
                        Retorno = False
                        Exit Try
                    End If

                    '==========================================================================
                    'Caso tenha sido um pedido para a assinada, grava o movimento também no caixa.
                    If FP = "ASSINADA" Then
                        If ComCLS.CaixaInsertPagamento(Config.ConexaoDadosLocal, Config.ConexaoDados, ComCLS.FrmVenda, data, CStr(0), "DINHEIRO", Config.CupomPgto, CStr(Now), True, CStr(0), CStr(1), "", "", "", "", CodigoSuperMaster,
                                                       False, False, "", "", "", "", False, "", Cliente, False, "", 0D, False, False, ModuloClienteCodigo, "", ComCLS.NumeroBNF, ComCLS.SerieBNF, ComCLS.SubserieBNF,
                                                       False, False, Config.Config_Data_Movimento_ECF, Config.ConfigUsuarioNome, False, False, GuidNfe, GuidVenda, cupomEletronico, CodigoIntegracao, CodigoExterno, PagoOnline, pafSefaz, chavecfe) = False Then
                            Retorno = False
                            Exit Try
                        End If

                        '=============================================================================================
                        'Verifica se já existe saldo em conta corrente

                        Outro_Saldo = "Execute Conta_Corrente_Seleciona_Saldo "
                        Outro_Saldo += FuncoesDados.Formata_Numerico_Dados(Cliente)
                        Outro_Saldo += "," & FuncoesDados.Formata_Numerico_Dados(LojaCliente)
                        If ComCLS.ProcuraCampoBD1("Saldo Atual", Config.ConexaoDados, Outro_Saldo, False, True) = False Then
                            Retorno = False
                            Exit Try
                        End If

                        '==========================================================================================
                        'Insere valores em CC para o pagamento e debito para compor saldo.
                        If ComCLS.ContaCorrenteInsert(Config.ConexaoDados, data, Config.ConfigDataCaixa, Cliente, CStr(0), Subtotal, ComCLS.Retorno1,
                                                      Config.CupomPgto, Config.CaixaNumero, ConfigLoja, LojaCliente, Config.ConfigPeriodo, False, Config.ConfigCxUnificado, "",
                                                      Config.Config_Data_Movimento_ECF, False, "", GuidNfe, GuidVenda, False) = False Then
                            Retorno = False
                            Exit Try
                        End If
                    Else

                        ' All other methods write one caixa entry for Subtotal under the chosen
                        ' name, carrying the card and ticket flags, the driver code and the card
                        ' code CodigoCC.
                        If ComCLS.CaixaInsertPagamento(Config.ConexaoDadosLocal, Config.ConexaoDados, ComCLS.FrmVenda, data, Subtotal, FP, Config.CupomPgto, DataCC,
                                                       Pendurado, Subtotal, CStr(1), "", "", "", "", CodigoSuperMaster, VendaCartao, VendCtValeTicket, txtCodigo.Text, "", "", "", False, "", Cliente, False, CodigoCC, 0D, False, False, LojaCliente, "",
                                                       ComCLS.NumeroBNF, ComCLS.SerieBNF, ComCLS.SubserieBNF, False, False, Config.Config_Data_Movimento_ECF, Config.ConfigUsuarioNome, False, False,
                                                       GuidNfe, GuidVenda, cupomEletronico, CodigoIntegracao, CodigoExterno, PagoOnline, pafSefaz, chavecfe) = False Then
                            Retorno = False
                            Exit Try
                        End If

                    End If

                    '=========================================================================

                    Dim CPF_CNPJ As String
                    ' The CPF/CNPJ is fetched after the caixa entry and passed to
                    ' ProdutoInsertVendido.
                    CPF_CNPJ = ComCLS.RetornaClienteEcfNfeCPFCNPJ(Config.ConexaoDados, CodigoSuperMaster, Config.CupomPgto)

                    Dim TTipo As DataTable = Nothing

                    ' TTipo starts as Nothing here and, like _ECF_SubTotal, is handed on to
                    ' TotalizadorInsert after this call.
                    If ComCLS.ProdutoInsertVendido(Config.ConexaoDadosLocal, CodigoSuperMaster, Config.CupomPgto, ComCLS.FrmVenda, Config.ConfigUsuarioNome, ConfigLoja,
                                                   Config.ConfigDataCaixa, Config.CaixaNumero, Cortesia, Dinheiro, Cheque, Cartao, Ticket,
                                                   ContraVale, Assinada, _ECF_SubTotal, CStr(0), Config.ConfigPeriodo, CPF_CNPJ, Config.Config_Perifericos_Serie_ECF,
                                                   Config.Config_Perifericos_Numero_ECF, VazioTxt, VazioTxt, False, CStr(0), ComCLS.NumeroBNF, ComCLS.SerieBNF, ComCLS.SubserieBNF,
                                                   Config.Config_Data_Movimento_ECF, False, GuidNfe, 0, 0, LojaCliente, Cliente, Desconto,
                                                   SubtotalCupom, TaxaEntrega, C_decCampo(TaxaEntrega), TTipo, False, ECF_OK, pafSefaz, cupomEletronico, ChavesCfes) = False Then
                        Retorno = False
                        Exit Try
                    End If

                    '=======================================================================================
                    'Se existir desconto, insere na tabela descontos
                    If CDblMister(Desconto) > 0 Then
                        If ComCLS.DescontoInsert(Config.ConexaoDadosLocal, Config.ConexaoDados, Desconto, _
                                                 Subtotal, "", Config.ConfigPeriodo, CodigoSuperMaster, _
                                                 data, ConfigLoja, Config.ConfigDataCaixa, Config.CaixaNumero, _
                                                 False, ComCLS.FrmVenda, False, "", "", GuidNfe, "", GuidVenda, False) = False Then
                            Retorno = False
                            Exit Try
                        End If
                    End If


                    '=======================================================================================
                    'Insere no Contra Vale caso a forma de pagamento para pagamento do entregador for CONTRAVALE ou TICKET
                    If FP = "CONTRA VALE" Or VendCtValeTicket = True Then
                        If CDblMister(ValorContraVale) > 0 Then
                            If ComCLS.ContraValeInsert(Config.ConexaoDadosLocal, CStr(Now), Config.ConfigUsuarioNome, ValorContraVale, Config.ConfigPeriodo, Config.ConfigDataCaixa, ConfigLoja, ComCLS.FrmVenda, Config.CupomPgto, Config.CaixaNumero, False, "", GuidVenda) = False Then
                                Retorno = False
                                Exit Try
                            End If
                        End If
                    End If

                    '=======================================================================================
                    'Gera movimentação para central de entrega.
                    If ComCLS.PontoColocaCliente(Config.ConexaoDadosLocal, Config.ConexaoDados, Config.CupomPgto, Config.CaixaNumero, Config.ConfigDataCaixa, ConfigLoja, True, True, Config.ServidorDados, False, True) = False Then
                        Retorno = False
                        Exit Try
                    End If

                    '====================================================================================
                    'Insere a baixa da entrega pelo motoqueiro no delivery.
                    If Config.Config_Entrega_Central_de_Entrega_Habilitado = True And Config.Config_Entrega_Central_de_Entrega_Central = False Then
                        If ComCLS.PedidoRecediboCEInsert(Config.ConexaoDados, Config.CupomPgto, False, GuidVenda) = False And String.IsNullOrEmpty(CodigoExterno) Then
                            Retorno = False
                            Exit Try
                        End If
                    End If

                    If ComCLS.RecebimentoPedidoDelete(Config.ConexaoDados, CodigoSuperMaster, True, Config.CupomPgto, False) = False Then
                        Retorno = False
                        Exit Try
                    End If

                    ' The result of TotalizadorInsert is not checked, so it cannot abort the
                    ' receipt.
                    ComCLS.TotalizadorInsert(TTipo, GuidVenda, C_dblCampo(_ECF_SubTotal), chavecfe, Config.Config_Perifericos_Serie_ECF)

                End If
            Next

            ' Msg False makes an empty grid, with every order received, count as success.
            If CarregaGrade(False) = False Then
                Retorno = False
                Exit Try
            Else
                Retorno = True
            End If

        Catch ex As Exception

            ClasseFuncoesGerais.MontaMsgErro(ex.Message, True)
            ClasseFuncoesGerais.MontaInsertErro(ex.Message)
        Finally

            ' Runs on every path, including early exits and exceptions, so the form is never left
            ' disabled.
            Me.Enabled = True

        End Try

        Return Retorno

    End Function

    Private Function VerificaValorDigitado() As Boolean
        Dim Retorno As Boolean = False

        Try

            Dim valorAtual As String
            Dim valorOriginal As String

            valorAtual = Col_Valor.SummaryText
            valorOriginal = Col_Valor.SummaryText

            If CDblMister(valorAtual) <> CDblMister(valorOriginal) Then
                MontaMsgBox("A somatória do novo valor apurado não pode ser diferente ao valor da somatória original que é de R$ " & valorOriginal, 2, Config.paf_nome)
                Exit Try
            End If

            Retorno = True

        Catch ex As Exception
            ClasseFuncoesGerais.MontaMsgErro(ex.Message, True)
            ClasseFuncoesGerais.MontaInsertErro(ex.Message)
        End Try

        Return Retorno
    End Function

    ''' <summary>
    ''' Enter in the grid starts settlement only on the last row. e.Handled stays False, so the grid
    ''' still processes the key itself.
    ''' </summary>
    Private Sub GridView2_KeyDown(ByVal sender As Object, ByVal e As System.Windows.Forms.KeyEventArgs) Handles GridView2.KeyDown
        Try
            If e.KeyCode = Keys.Enter Then
                VerificaUltimaLinha(ColunaGrid)
                e.Handled = False
            End If
        Catch ex As Exception

        End Try
    End Sub

    ''' <summary>
    ''' Runs Finaliza when the focused row handle equals RowCount − 1; for example, with 4 rows,
    ''' only while handle 3 has focus.
    ''' </summary>
    Private Sub VerificaUltimaLinha(ByVal Coluna As String)
        Try
            If GridView2.FocusedRowHandle = GridView2.RowCount - 1 Then
                Finaliza()
            End If
        Catch ex As Exception

        End Try
    End Sub

    ''' <summary>
    ''' Enter in the driver code box starts the lookup and grid load.
    ''' </summary>
    Private Sub txtCodigo_KeyDown(ByVal sender As Object, ByVal e As System.Windows.Forms.KeyEventArgs) Handles txtCodigo.KeyDown
        Try
            If e.KeyCode = Keys.Enter Then
                BuscaEntregador()
                e.Handled = False
            End If
        Catch ex As Exception

        End Try
    End Sub

    ''' <summary>
    ''' Looks up the driver's name for the current store, then loads the orders and totals.
    ''' txtCodigo is disabled first and this method never re-enables it; both failure branches pass
    ''' it to LimpaeFoco. It returns True only once the grid has loaded.
    ''' </summary>
    Private Function BuscaEntregador() As Boolean
        Dim Retorno As Boolean = False

        Try
            txtCodigo.Enabled = False

            Dim Cmd As String
            Cmd = "Execute Funcionario_Seleciona_Nome " & FuncoesDados.Formata_Numerico_Dados(txtCodigo.Text) & "," & FuncoesDados.Formata_Numerico_Dados(ClasseFuncoesGerais.ConfigLoja)
            If ComCLS.ProcuraCampoBD("Nome Funcionário", "", Config.ConexaoDados, Cmd, False) = False Then
                FuncoesDados.LimpaeFoco(txtCodigo, True)
                Exit Try
            End If

            ' An empty ComCLS.Retorno1 after a successful query means no driver with this code
            ' exists in this store.
            If ComCLS.Retorno1 = "" Then
                FuncoesDados.MontaMsgBox("Entregador não cadastrado!", 2, Config.paf_nome)
                FuncoesDados.LimpaeFoco(txtCodigo, True)
                Exit Try
            End If

            txtEntregador.Text = ComCLS.Retorno1

            ' With Msg True, an empty order list shows a warning and returns False, and the screen
            ' is reset.
            If CarregaGrade(True) = False Then
                CancelaTxt()
                Exit Try
            End If

            ' A failure in the totals only shows a warning; the grid still gets focus and the
            ' lookup counts as successful.
            If TotalFormaPgto() = False Then
                FuncoesDados.MontaMsgBox("Erro ao calcular os totais de cada forma de pagamento!", 3, Config.paf_nome)
            End If

            Me.GridControl1.Focus()

            Retorno = True

        Catch ex As Exception

        End Try

        Return Retorno

    End Function

    Private Sub FRM_Recebimento_Motoqueiro_KeyDown(ByVal sender As Object, ByVal e As System.Windows.Forms.KeyEventArgs) Handles MyBase.KeyDown
        Try
            ' Escape only leaves e.Handled False and exits; it does not close the form.
            If e.KeyCode = Keys.Escape Then
                e.Handled = False
                Exit Sub
            End If
        Catch ex As Exception

        End Try
    End Sub

    ''' <summary>
    ''' Recomputes every total box from scratch using only the marked rows. Card takes precedence
    ''' over ticket, and any method with neither flag is matched by its exact name. For example, two
    ''' marked DINHEIRO orders of 53 and 20 give 73,00 in txtDinheiro and 73,00 in txtTotal.
    ''' </summary>
    Private Function TotalFormaPgto() As Boolean

        Dim Retorno As Boolean = False

        Dim Cartao As Boolean
        Dim Ticket As Boolean

        Dim FP As String
        Dim Valor As String
        Dim I As Integer
        Dim J As Integer

        Try

            CancelaTotal()

            For I = 0 To GridView2.RowCount - 1
                If GridView2.GetRowCellValue(I, "Marcar") = True Then

                    FP = GridView2.GetRowCellDisplayText(I, "Forma Pagamento")
                    Valor = GridView2.GetRowCellDisplayText(I, "Subtotal")

                    '==================================================================================
                    For J = 0 To DS_Pgto.Tables(0).Rows.Count - 1
                        If IsDBNull(DS_Pgto.Tables(0).Rows(J).Item("Tipo Pagamento")) = False Then
                            If FP = DS_Pgto.Tables(0).Rows(J).Item("Tipo Pagamento") Then
                                Cartao = CBool(DS_Pgto.Tables(0).Rows(J).Item("Cartao"))
                                Ticket = CBool(DS_Pgto.Tables(0).Rows(J).Item("Ticket"))
                                Exit For
                            End If
                        End If
                    Next

                    '==================================================================================
                    If Cartao = True Or Ticket = True Then
                        If Cartao = True Then
                            txtCartao.Text = CDblMister(txtCartao.Text) + CDblMister(Valor)
                        Else
                            txtTicket.Text = CDblMister(txtTicket.Text) + CDblMister(Valor)
                        End If
                    Else
                        ' A name missing from this list adds to no box and so is left out of
                        ' txtTotal.
                        Select Case FP
                            Case "DINHEIRO" : txtDinheiro.Text = FormatNumber(CDblMister(txtDinheiro.Text) + CDblMister(Valor), 2)
                            Case "CHEQUE" : txtCheque.Text = FormatNumber(CDblMister(txtCheque.Text) + CDblMister(Valor), 2)
                            Case "CONTRA VALE" : txtContraVale.Text = FormatNumber(CDblMister(txtContraVale.Text) + CDblMister(Valor), 2)
                            Case "ASSINADA" : txtAssinada.Text = FormatNumber(CDblMister(txtAssinada.Text) + CDblMister(Valor), 2)
                            Case "CORTESIA" : txtCortesia.Text = FormatNumber(CDblMister(txtCortesia.Text) + CDblMister(Valor), 2)
                        End Select
                    End If
                    '==================================================================================

                End If
            Next

            ' The total is the sum of the seven boxes as displayed, not a separate pass over the
            ' grid.
            txtTotal.Text = FormatNumber(CDblMister(txtDinheiro.Text) + CDblMister(txtCheque.Text) + CDblMister(txtCartao.Text) + CDblMister(txtTicket.Text) + CDblMister(txtContraVale.Text) + CDblMister(txtAssinada.Text) + CDblMister(txtCortesia.Text), 2)
            Retorno = True
        Catch ex As Exception
            ClassesDraveDex.ClasseFuncoesGerais.MontaMsgErro(ex.Message, True)
            ClassesDraveDex.ClasseFuncoesGerais.MontaInsertErro(ex.Message)
        End Try

        Return Retorno


    End Function

    Private Sub RepositoryItemLookUpEdit1_Leave(ByVal sender As Object, ByVal e As System.EventArgs) Handles RepositoryItemLookUpEdit1.Leave

    End Sub

    Private Sub RepositoryItemLookUpEdit1_Enter(ByVal sender As Object, ByVal e As System.EventArgs) Handles RepositoryItemLookUpEdit1.Enter

    End Sub

    Private Sub RepositoryItemLookUpEdit1_Closed(ByVal sender As System.Object, ByVal e As DevExpress.XtraEditors.Controls.ClosedEventArgs) Handles RepositoryItemLookUpEdit1.Closed

    End Sub

    ''' <summary>
    ''' Posting the editor and updating the row right away commits the chosen method, which raises
    ''' RowUpdated, so the totals refresh without the user leaving the row.
    ''' </summary>
    Private Sub RepositoryItemLookUpEdit1_EditValueChanged(ByVal sender As Object, ByVal e As System.EventArgs) Handles RepositoryItemLookUpEdit1.EditValueChanged
        Try
            Me.GridView2.PostEditor()
            Me.GridView2.UpdateCurrentRow()
        Catch ex As Exception

        End Try
    End Sub

    ''' <summary>
    ''' Same immediate commit for the Marcar checkbox, so checking or unchecking an order updates
    ''' the totals at once.
    ''' </summary>
    Private Sub RepositoryItemCheckEdit1_CheckedChanged(ByVal sender As Object, ByVal e As System.EventArgs) Handles RepositoryItemCheckEdit1.CheckedChanged
        Try
            Me.GridView2.PostEditor()
            Me.GridView2.UpdateCurrentRow()
        Catch ex As Exception

        End Try
    End Sub

    ''' <summary>
    ''' Every committed row change recomputes all totals.
    ''' </summary>
    Private Sub GridView2_RowUpdated(ByVal sender As Object, ByVal e As DevExpress.XtraGrid.Views.Base.RowObjectEventArgs) Handles GridView2.RowUpdated
        Try
            TotalFormaPgto()
        Catch ex As Exception

        End Try
    End Sub

    Private Sub GridControl1_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles GridControl1.Click

    End Sub

    Private Sub txtCodigo_TextChanged(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles txtCodigo.TextChanged

    End Sub

    ''' <summary>
    ''' Closes the form after a Yes/No confirmation.
    ''' </summary>
    Private Sub btnFim_ItemClick(ByVal sender As System.Object, ByVal e As DevExpress.XtraBars.ItemClickEventArgs) Handles btnFim.ItemClick
        Try
            FechaTela()
        Catch

        End Try
    End Sub

    ''' <summary>
    ''' Runs the same settlement as pressing Enter on the last grid row.
    ''' </summary>
    Private Sub btnMenuFecha_ItemClick(ByVal sender As System.Object, ByVal e As DevExpress.XtraBars.ItemClickEventArgs) Handles btnMenuFecha.ItemClick
        Try
            Finaliza()
        Catch

        End Try
    End Sub

    ''' <summary>
    ''' Resets the screen to its starting state without saving anything.
    ''' </summary>
    Private Sub btnMenuLimpa_ItemClick(ByVal sender As System.Object, ByVal e As DevExpress.XtraBars.ItemClickEventArgs) Handles btnMenuLimpa.ItemClick
        Try
            CancelaTxt()
        Catch

        End Try
    End Sub
End Class
