' Payment-screen logic for touch entry of tickets, contra vale, signed accounts (ASSINADA) and
' courtesy, plus customer-display messages and the split-bill ("Divide Cupom") records. Each touch
' handler follows the same path: it reads the amount from the StaticBarRetornoTouch caption,
' copies it into that payment's text box, clears that payment's old rows from ListaDetalhesTouch,
' runs the payment's entry routine, adds the new rows and then calls AnalisaFinaliza. Split-bill
' rows are written one per credit card through stored procedures, keyed by arzNumero.
' CancelaDivideCupom resets the form's MultiplyPgto, discount and total only after the database
' cancel succeeds.
Imports ClassesDraveDex
Imports RenroNex
Imports DevExpress.XtraGrid
Imports DevExpress.XtraGrid.Views.Grid
Imports DevExpress.XtraEditors
Imports DevExpress.XtraEditors.Repository
Imports System.Windows.Forms
Imports Xceed.Chart
Imports DevExpress.XtraCharts
Imports DevExpress.XtraGrid.Columns
Imports Util.Conversoes.Converters
Imports Util.Numero

Partial Public Class FRM_Pagamento
    Inherits DevExpress.XtraEditors.XtraForm

#Region "ClickTouch"

    ''' <summary>
    ''' Returns True only once every ticket row has been added to the list. Any failed check or step
    ''' returns False with txtTicket emptied, and an exception is logged and also leaves False.
    ''' </summary>
    Private Function BtTicketTouch() As Boolean

        BtTicketTouch = False

        Try

            AnalisaRetorno()

            ' The amount comes only from the caption, which is read right after AnalisaRetorno. An
            ' empty caption means no amount was typed before the payment button was pressed.
            If StaticBarRetornoTouch.Caption = "" Then
                MontaMsgBox("Digite o valor e depois escolha a forma de pagamento!", 2, Configuracoes.Config.paf_nome)
                Exit Function
            End If

            ' A caption that C_decCampo converts to zero is rejected here, so every later step can
            ' assume a non-zero amount.
            If C_decCampo(StaticBarRetornoTouch.Caption) = 0 Then
                MontaMsgBox("Valor zero não é permitido!", 2, Configuracoes.Config.paf_nome)
                Exit Function
            End If

            TicketEraseCampo()

            ' The box is emptied before the new amount is assigned. Every failure path below
            ' empties it again, so the field never keeps an amount that did not reach the list.
            txtTicket.Text = ""
            txtTicket.Text = StaticBarRetornoTouch.Caption

            ' In ticket mode, only rows with "X" in sub-item 3 are removed. Those rows are gone
            ' before Enter_Ticket runs, so a later failure leaves the list with no ticket rows at
            ' all.
            If LimpaListaDetalhesTouch("", False, True, False, True) = False Then
                txtTicket.Text = ""
                Exit Function
            End If

            If Enter_Ticket() = False Then
                txtTicket.Text = ""
                Exit Function
            End If

            ' Each pass adds entry i and stops once entry i+1 has an empty TicketNome, so entry 1
            ' is always added. For example, with two named tickets, i=1 adds the first, i=2 adds
            ' the second and then stops because entry 3 is blank.
            For i = 1 To 100

                If AddListaDetalhesTouch(ListaDetalhesTouch, InfosTicket(i).TicketNome, InfosTicket(i).TicketValor, "", "X", "", False, False) = False Then
                    txtTicket.Text = ""
                    Exit Function
                End If

                If InfosTicket(i + 1).TicketNome = "" Then Exit For

            Next

            ' The keyboard control's Tag is set only after all rows were added and never on a
            ' failure path.
            Me.ControleTeclado1.Tag = 2

            BtTicketTouch = True

            ' The return value is already True here, so the result stays True even if
            ' AnalisaFinaliza raises and the exception is logged.
            AnalisaFinaliza()

        Catch ex As Exception
            ComCLS.cErro.GravaLogErro(ex, Me, "", False)
        End Try

    End Function

    ''' <summary>
    ''' Thin wrapper: the Boolean result is discarded, and only exceptions that escape the worker
    ''' are logged here.
    ''' </summary>
    Private Sub btnCValeTouch_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles btnCValeTouch.Click

        Try
            BtContraValeTouch()
        Catch ex As Exception
            ComCLS.cErro.GravaLogErro(ex, Me, "", False)
        End Try

    End Sub
    ''' <summary>
    ''' Contra vale has no entry routine or array. A single row named "CONTRA VALE" carries the
    ''' typed amount as its value.
    ''' </summary>
    Private Function BtContraValeTouch() As Boolean

        BtContraValeTouch = False

        Try

            AnalisaRetorno()

            If StaticBarRetornoTouch.Caption = "" Then
                MontaMsgBox("Digite o valor e depois escolha a forma de pagamento!", 2, Configuracoes.Config.paf_nome)
                Exit Function
            End If

            If C_decCampo(StaticBarRetornoTouch.Caption) = 0 Then
                MontaMsgBox("Valor zero não é permitido!", 2, Configuracoes.Config.paf_nome)
                Exit Function
            End If

            txtContraVale.Text = ""
            txtContraVale.Text = StaticBarRetornoTouch.Caption

            ' Named mode removes every earlier "CONTRA VALE" row, so pressing the button again
            ' replaces the amount rather than adding to it.
            If LimpaListaDetalhesTouch("CONTRA VALE", False, False, False, True) = False Then
                txtContraVale.Text = ""
                Exit Function
            End If

            If AddListaDetalhesTouch(ListaDetalhesTouch, "CONTRA VALE", txtContraVale.Text, "", "", "", False, False) = False Then
                txtContraVale.Text = ""
                Exit Function
            End If

            Me.ControleTeclado1.Tag = 2

            BtContraValeTouch = True

            AnalisaFinaliza()

        Catch ex As Exception
            ComCLS.cErro.GravaLogErro(ex, Me, "", False)
        End Try

    End Function

    Private Sub btnAssinadaTouch_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles btnAssinadaTouch.Click

        Try
            BtAssinadaTouch()
        Catch ex As Exception
            ComCLS.cErro.GravaLogErro(ex, Me, "", False)
        End Try

    End Sub

    ''' <summary>
    ''' Signed-account payment: AssinadaDeletaTxt runs before the new amount is set, and
    ''' Enter_Assinada fills ArrayFiado, whose entries become one list row each with price and
    ''' client.
    ''' </summary>
    Private Function BtAssinadaTouch() As Boolean

        BtAssinadaTouch = False

        Try

            AnalisaRetorno()

            If StaticBarRetornoTouch.Caption = "" Then

                MontaMsgBox("Digite o valor e depois escolha a forma de pagamento!", 2, Configuracoes.Config.paf_nome)

                Exit Function

            End If

            If C_decCampo(StaticBarRetornoTouch.Caption) = 0 Then

                MontaMsgBox("Valor zero não é permitido!", 2, Configuracoes.Config.paf_nome)

                Exit Function

            End If

            AssinadaDeletaTxt()

            txtAssinada.Text = ""
            txtAssinada.Text = StaticBarRetornoTouch.Caption

            If LimpaListaDetalhesTouch("ASSINADA", False, False, False, True) = False Then

                txtAssinada.Text = ""
                Exit Function

            End If

            If Enter_Assinada() = False Then

                txtAssinada.Text = ""
                Exit Function

            End If

            ' At most 13 rows are added. The loop adds entry i and stops when entry i+1 has an
            ' empty Codigo, so entry 1 is always added even if its own Codigo is blank.
            For i = 1 To 13

                If AddListaDetalhesTouch(ListaDetalhesTouch, "ASSINADA", ArrayFiado(i).Preco, "", "", ArrayFiado(i).Cliente, False, False) = False Then
                    txtAssinada.Text = ""
                    Exit Function
                End If

                If ArrayFiado(i + 1).Codigo = "" Then Exit For

            Next

            Me.ControleTeclado1.Tag = 2

            BtAssinadaTouch = True

            AnalisaFinaliza()

        Catch ex As Exception
            ComCLS.cErro.GravaLogErro(ex, Me, "", False)
        End Try

    End Function

    Private Sub btnCortesiaTouch_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles btnCortesiaTouch.Click

        Try
            BtCortesiaTouch()
        Catch ex As Exception
            ComCLS.cErro.GravaLogErro(ex, Me, "", False)
        End Try

    End Sub

    ''' <summary>
    ''' Courtesy payment: CortesiaDeleta runs first, and after Enter_Cortesia one "CORTESIA" row is
    ''' added with the typed amount and the name in InfosCortesia(1).
    ''' </summary>
    Private Function BtCortesiaTouch() As Boolean

        BtCortesiaTouch = False

        Try

            AnalisaRetorno()

            If StaticBarRetornoTouch.Caption = "" Then
                MontaMsgBox("Digite o valor e depois escolha a forma de pagamento!", 2, Configuracoes.Config.paf_nome)
                Exit Function
            End If

            If C_decCampo(StaticBarRetornoTouch.Caption) = 0 Then
                MontaMsgBox("Valor zero não é permitido!", 2, Configuracoes.Config.paf_nome)
                Exit Function
            End If

            CortesiaDeleta()

            txtCortesia.Text = ""
            txtCortesia.Text = StaticBarRetornoTouch.Caption

            If LimpaListaDetalhesTouch("CORTESIA", False, False, False, True) = False Then
                txtCortesia.Text = ""
                Exit Function
            End If

            If Enter_Cortesia() = False Then
                txtCortesia.Text = ""
                Exit Function
            End If

            ' Only the first InfosCortesia entry is used, whatever Enter_Cortesia filled beyond
            ' it.
            If AddListaDetalhesTouch(ListaDetalhesTouch, "CORTESIA", txtCortesia.Text, "", "", InfosCortesia(1).CortesiaNome, False, False) = False Then
                txtCortesia.Text = ""
                Exit Function
            End If

            Me.ControleTeclado1.Tag = 2

            BtCortesiaTouch = True

            AnalisaFinaliza()

        Catch ex As Exception
            ComCLS.cErro.GravaLogErro(ex, Me, "", False)
        End Try

    End Function

    ''' <summary>
    ''' Removes rows from ListaDetalhesTouch in one of three modes: card rows (Cartao), ticket rows
    ''' (Ticket), or rows whose first column equals FormaPgto. Returns True when the scan completes,
    ''' including on an empty list, and False only if an exception was shown and recorded.
    ''' </summary>
    Private Function LimpaListaDetalhesTouch(ByVal FormaPgto As String, ByVal Cartao As Boolean, ByVal Ticket As Boolean, ByVal limparTefDll As Boolean, ByVal limparCartoesNormais As Boolean) As Boolean

        LimpaListaDetalhesTouch = False

        Try

LabelRetorne:

            ' The count is re-read after every removal because RemoveAt shifts later rows up. Each
            ' removal jumps back to the top and scans again from index 0. Example with FormaPgto
            ' "CORTESIA" and rows [CORTESIA, DINHEIRO, CORTESIA]: remove index 0; rescan
            ' [DINHEIRO, CORTESIA] and remove index 1; rescan [DINHEIRO], find no match, return
            ' True.
            Dim Retorno As Integer = ListaDetalhesTouch.Items.Count()

            For i = 0 To Retorno - 1

                ' Cartao takes precedence: when both flags are True, the ticket test is never
                ' applied, and FormaPgto is ignored in either flag mode.
                If Cartao Or Ticket Then

                    If Cartao Then

                        ' A card row is removed only if sub-item 2 is "X" or "D" and its TEF
                        ' marker in sub-item 5 ("true" or "false", case-insensitive) matches a
                        ' requested kind. With both limparTefDll and limparCartoesNormais False,
                        ' no card row is removed.
                        If (ListaDetalhesTouch.Items(i).SubItems(2).Text.ToString = "X" Or ListaDetalhesTouch.Items(i).SubItems(2).Text.ToString = "D") _
                            And ((limparTefDll And ListaDetalhesTouch.Items(i).SubItems(5).Text.ToLower = "true") Or (limparCartoesNormais And ListaDetalhesTouch.Items(i).SubItems(5).Text.ToLower = "false")) Then
                            ListaDetalhesTouch.Items.RemoveAt(i)
                            GoTo LabelRetorne
                        End If

                    Else
                        If ListaDetalhesTouch.Items(i).SubItems(3).Text.ToString = "X" Then
                            ListaDetalhesTouch.Items.RemoveAt(i)
                            GoTo LabelRetorne
                        End If
                    End If

                Else
                    ' A named payment form removes every row of that name (cheque instalments and
                    ' signed accounts add one row each), so a re-entered amount replaces the old
                    ' rows instead of adding to them.
                    If ListaDetalhesTouch.Items(i).Text.ToString = FormaPgto Then
                        ListaDetalhesTouch.Items.RemoveAt(i)
                        GoTo LabelRetorne
                    End If
                End If

            Next

            LimpaListaDetalhesTouch = True

        Catch ex As Exception
            ClasseFuncoesGerais.MontaMsgErro(ex.Message, True)
            ClasseFuncoesGerais.MontaInsertErro(ex.Message)
        End Try

    End Function

    ''' <summary>
    ''' QuantosF2 is set to 2 before finalizing, and the sale is finalized under GuidVendaGravar.
    ''' </summary>
    Private Sub btnFinaliza_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles btnFinaliza.Click
        Try

            QuantosF2 = 2

            FinallyPagamento(True, Nothing, False, GuidVendaGravar.ToString, True, False)

        Catch ex As Exception
            ComCLS.cErro.GravaLogErro(ex, Me, "", False)
        End Try
    End Sub

#End Region

    ''' <summary>
    ''' Exceptions from CloseFrm are caught here and not reported.
    ''' </summary>
    Private Sub btnFim_Touch_Click(sender As Object, e As EventArgs) Handles BtnFimTouch.Click
        Try
            CloseFrm()
        Catch ex As Exception

        End Try

    End Sub

    Private Sub btnMenuValetes_ItemClick(sender As Object, e As DevExpress.XtraBars.ItemClickEventArgs) Handles btnMenuValetes.ItemClick

        Try

            Click_Valete()

        Catch ex As Exception

        End Try

    End Sub

    ''' <summary>
    ''' Does nothing while EstouNoF2 is set. Otherwise it opens the valet screen, and any exception
    ''' is caught without a message.
    ''' </summary>
    Private Sub Click_Valete()

        Try

            If EstouNoF2 Then Exit Sub

            FuncoesDados.TelaValetesEstacionamento(False)

        Catch ex As Exception

        End Try

    End Sub

    ''' <summary>
    ''' Shows the change (txtTrocoDiferenca) and a thank-you line on the customer pole display.
    ''' Model names are upper-cased first, so matching ignores case, and every listed model gets the
    ''' same text from crtTextoFixo.
    ''' </summary>
    Private Sub FrmDisplay()

        Try

            Dim ValorDisplay As String = ""
            Dim ExtraDisplay As String = ""

            Select Case UCase(Configuracoes.Config.Config_Perifericos_Display_Torre)

                Case "GRADUAL", "WILBOR"
                    ValorDisplay = crtTextoFixo("Troco: " & txtTrocoDiferenca.Text, 20, 1)
                    ExtraDisplay = crtTextoFixo("Obrigado ! ", 20, 3)

                Case "GERTEC", "GERTEC USB"
                    ValorDisplay = crtTextoFixo("Troco: " & txtTrocoDiferenca.Text, 20, 1)
                    ExtraDisplay = crtTextoFixo("Obrigado ! ", 20, 3)

                Case "ELO", "LOGIC CONTROLS"
                    ValorDisplay = crtTextoFixo("Troco: " & txtTrocoDiferenca.Text, 20, 1)
                    ExtraDisplay = crtTextoFixo("Obrigado ! ", 20, 3)

                Case "BEMATECH VC-10", "BEMATECH POSTOUCH"
                    ValorDisplay = crtTextoFixo("Troco: " & txtTrocoDiferenca.Text, 20, 1)
                    ExtraDisplay = crtTextoFixo("Obrigado ! ", 20, 3)

            End Select

            ' A model not in the list leaves both strings as "", so nothing is sent to
            ' EnviaDisplayCliente.
            If ValorDisplay <> "" Or ExtraDisplay <> "" Then
                GalreVia.CustomerDisplay.EnviaDisplayCliente(ValorDisplay, ExtraDisplay)
            End If

        Catch ex As Exception
            ComCLS.cErro.GravaLogErro(ex, Me, "", False)
        End Try

    End Sub

    ''' <summary>
    ''' Shows the total on the pole display with the same model list as FrmDisplay, and the second
    ''' line is built from an empty string.
    ''' </summary>
    Private Sub FrmCalculaDisplay()

        Try

            Dim ValorDisplay As String = ""
            Dim ExtraDisplay As String = ""

            Select Case UCase(Configuracoes.Config.Config_Perifericos_Display_Torre)

                Case "GRADUAL", "WILBOR"
                    ValorDisplay = crtTextoFixo("Total: " & txtTotal.Text, 20, 1)
                    ExtraDisplay = crtTextoFixo("", 20, 3)

                Case "GERTEC", "GERTEC USB"
                    ValorDisplay = crtTextoFixo("Total: " & txtTotal.Text, 20, 1)
                    ExtraDisplay = crtTextoFixo("", 20, 3)

                Case "ELO", "LOGIC CONTROLS"
                    ValorDisplay = crtTextoFixo("Total: " & txtTotal.Text, 20, 1)
                    ExtraDisplay = crtTextoFixo("", 20, 3)

                Case "BEMATECH VC-10", "BEMATECH POSTOUCH"
                    ValorDisplay = crtTextoFixo("Total: " & txtTotal.Text, 20, 1)
                    ExtraDisplay = crtTextoFixo("", 20, 3)

            End Select

            ' As in FrmDisplay, an unlisted model sends nothing. A listed model sends whatever
            ' crtTextoFixo returned for both lines.
            If ValorDisplay <> "" Or ExtraDisplay <> "" Then
                GalreVia.CustomerDisplay.EnviaDisplayCliente(ValorDisplay, ExtraDisplay)
            End If

        Catch ex As Exception
            ComCLS.cErro.GravaLogErro(ex, Me, "", False)
        End Try

    End Sub

    ''' <summary>
    ''' Writes one "Divide Cupom" row per credit-card entry when the bill is split. Returns True
    ''' when the bill is not split or all inserts succeed, and False on the first failed insert,
    ''' leaving rows already inserted in place.
    ''' </summary>
    Private Function TableDivideTEF() As Boolean

        TableDivideTEF = False

        Try

            Dim isCredito As Boolean

            ' An unsplit bill needs no split rows, so it counts as success with nothing written.
            If Not MultiplyPgto Then
                TableDivideTEF = True
                Exit Function
            End If

            ' And binds tighter than Or, so this reads (more than one card And the config flag) Or
            ' RecebimentoComanda. A single card still gets a row when RecebimentoComanda is set.
            If CartoesCredito.Count > 1 And Configuracoes.Config.Config_Perifericos_Dividir_Varios_Cupons_Cartao_Credito Or RecebimentoComanda Then

                For Each CartoesCred In CartoesCredito

                    ' Card entries flagged as a comanda receipt are never written here.
                    If CartoesCred.RecebimentoComanda Then Continue For

                    ' "CRÉDITO" and "DÉBITO" both pass True as the Cartao argument. Any other type
                    ' passes False.
                    If CartoesCred.Credito = "CRÉDITO" Then
                        isCredito = True
                    ElseIf CartoesCred.Credito = "DÉBITO" Then
                        isCredito = True
                    Else
                        isCredito = False
                    End If

                    ' The discount sent is the screen discount minus valorRecebidoComanda, e.g.
                    ' 10.00 - 4.00 = 6.00. Encerrado is always passed False from here.
                    If Not Me.InsertDivideECF(Configuracoes.Config.ConexaoDados, arzNumero, CartoesCred.CartaoNome, CartoesCred.CartaoValor, isCredito, False, CartoesCred.Credito, CartoesCred.CartaoCod, (C_decCampo(txtDesconto.Text) - Me.valorRecebidoComanda).ToString, GuidVendaGravar.ToString, CartoesCred.CartaoValorAcrescimo, CartoesCred.NsuTef, CartoesCred.TotalConta) Then
                        TableDivideTEF = False
                        Exit Function
                    End If

                Next

            End If


            TableDivideTEF = True

        Catch ex As Exception
            ClasseFuncoesGerais.MontaMsgErro(ex.Message, True)
            ClasseFuncoesGerais.MontaInsertErro(ex.Message)
        End Try

    End Function

    ''' <summary>
    ''' Builds an "Execute Divide_Cupom_Insert" call with twelve positional arguments in the order
    ''' below, which must match the procedure's parameter order. Numbers go through C_numCampo, text
    ''' through crtTexto, the sale GUID through crtTextoNullo and flags through crtBooleano.
    ''' </summary>
    Private Function InsertDivideECF(ByVal strConn As String, ByVal Mesa As String, ByVal Pagamento As String, ByVal Valor As String, ByVal Cartao As Boolean, _
                                     ByVal Encerrado As Boolean, ByVal CartaoTipo As String, ByVal Codigo As String, ByVal Desconto As String, _
                                     ByVal guidVenda As String, ByVal valorAcrescimo As String, ByVal nsuTef As Long, ByVal totalConta As Decimal) As Boolean

        InsertDivideECF = False

        Try

            Dim StrSql As String = "Execute Divide_Cupom_Insert "

            StrSql = StrSql & C_numCampo(Mesa, False)
            StrSql = StrSql & "," & crtTexto(Pagamento)
            StrSql = StrSql & "," & C_numCampo(Valor, False)
            StrSql = StrSql & "," & crtBooleano(Cartao)
            StrSql = StrSql & "," & crtBooleano(Encerrado)
            StrSql = StrSql & "," & crtTexto(CartaoTipo)
            StrSql = StrSql & "," & C_numCampo(Codigo, False)
            StrSql = StrSql & "," & C_numCampo(Desconto, False)
            StrSql = StrSql & "," & crtTextoNullo(guidVenda)
            StrSql = StrSql & "," & C_numCampo(valorAcrescimo, False)
            StrSql = StrSql & "," & C_numCampo(CStr(nsuTef), False)
            StrSql = StrSql & "," & C_numCampo(CStr(totalConta), False)


            ' The result is exactly InserirAtualizaRegistro's result. An exception is shown and
            ' recorded, leaving False.
            If ClasseFuncoesGerais.InserirAtualizaRegistro(strConn, StrSql, False) Then
                InsertDivideECF = True
            Else
                InsertDivideECF = False
            End If

        Catch ex As Exception
            ClasseFuncoesGerais.MontaMsgErro(ex.Message, True)
            ClasseFuncoesGerais.MontaInsertErro(ex.Message)
        End Try

    End Function

    ''' <summary>
    ''' Sets the closed flag and COO of one split row, identified by table (Mesa) and Contador,
    ''' through Divide_Cupom_Update_Encerrado. Here the flag is formatted with
    ''' Formata_Booelano_Dados instead of crtBooleano.
    ''' </summary>
    Private Function UpdateEncerradoDivideECF(ByVal strConn As String, ByVal Mesa As String, ByVal Contador As String, ByVal Encerrado As Boolean, ByVal COO As String) As Boolean

        UpdateEncerradoDivideECF = False

        Try

            Dim StrSql As String = "Execute Divide_Cupom_Update_Encerrado "

            StrSql = StrSql & C_numCampo(Mesa, False)
            StrSql = StrSql & "," & C_numCampo(Contador, False)
            StrSql = StrSql & "," & Formata_Booelano_Dados(Encerrado)
            StrSql = StrSql & "," & C_numCampo(COO, False)

            If ClasseFuncoesGerais.InserirAtualizaRegistro(strConn, StrSql, False) = False Then
                UpdateEncerradoDivideECF = False
                Exit Function
            End If

            UpdateEncerradoDivideECF = True

        Catch ex As Exception
            ClasseFuncoesGerais.MontaMsgErro(ex.Message, True)
            ClasseFuncoesGerais.MontaInsertErro(ex.Message)
        End Try

    End Function

    ''' <summary>
    ''' Changes the payment type of one split row (Mesa, Contador) through
    ''' Divide_Cupom_Update_Tipo_Pagamento, with the text formatted by Formata_Texto_Dados.
    ''' </summary>
    Private Function UpdateTipoPgtoDivideECF(ByVal strConn As String, ByVal Mesa As String, ByVal Contador As String, ByVal TipoPgto As String) As Boolean

        UpdateTipoPgtoDivideECF = False

        Try

            Dim StrSql As String = "Execute Divide_Cupom_Update_Tipo_Pagamento "

            StrSql = StrSql & C_numCampo(Mesa, False)
            StrSql = StrSql & "," & C_numCampo(Contador, False)
            StrSql = StrSql & "," & Formata_Texto_Dados(TipoPgto)

            If ClasseFuncoesGerais.InserirAtualizaRegistro(strConn, StrSql, False) = False Then
                UpdateTipoPgtoDivideECF = False
                Exit Function
            End If

            UpdateTipoPgtoDivideECF = True

        Catch ex As Exception
            ClasseFuncoesGerais.MontaMsgErro(ex.Message, True)
            ClasseFuncoesGerais.MontaInsertErro(ex.Message)
        End Try

    End Function

    Private Sub btnMenuCancelaDivideCupom_ItemClick(sender As Object, e As DevExpress.XtraBars.ItemClickEventArgs) Handles btnMenuCancelaDivideCupom.ItemClick

        Try

            CancelaDivideCupom()

        Catch ex As Exception

        End Try

    End Sub

    ''' <summary>
    ''' Undoes a bill split after a confirmation prompt. Returns True when there is nothing to do,
    ''' when the user declines or when the cancel succeeds. Returns False when blocked or when the
    ''' cancel fails.
    ''' </summary>
    Private Function CancelaDivideCupom() As Boolean

        CancelaDivideCupom = False

        Try

            Dim strsql As String

            ' Only sales whose ComCLS.FrmVenda contains "Mesa" or "Cartão" can be split. Any other
            ' sale returns True without a message.
            If InStr(ComCLS.FrmVenda, "Mesa") = 0 And InStr(ComCLS.FrmVenda, "Cartão") = 0 Then
                CancelaDivideCupom = True
                Exit Function
            End If

            Dim Ds As New DataSet

            ' A closed split row without a TEF NSU (NULL or 0) blocks the cancel. Closed rows that
            ' carry an NSU do not block it.
            strsql = "SELECT * FROM [Divide Cupom] WHERE Mesa = " & banco(Me.arzNumero, False) & " AND Encerrado = 1 AND ISNULL(NsuTef, 0)= 0 "
            Ds = ComCLS.RetornaDataSet(Configuracoes.Config.ConexaoDados, strsql, False, True)

            If Ds.Tables(0).Rows.Count > 0 Then
                MontaMsgBox("Não pode cancelar divisão de cupons apos ter emitido cupom!", 3, Configuracoes.Config.paf_nome)
                Exit Function
            End If

            If Me.MultiplyPgto = False Then
                MontaMsgBox("Esta conta não foi dividida!", 2, Configuracoes.Config.paf_nome)
                Exit Function
            End If

            ' 7 is the standard No result of a message box, so declining leaves the split in place
            ' and still returns True.
            If MontaMsgBox("Tem certeza que deseja cancelar a divisão de cupons?", 5, Configuracoes.Config.paf_nome) = 7 Then
                CancelaDivideCupom = True
                Exit Function
            End If

            If ComCLS.CancelaDivideCupomGeral(Configuracoes.Config.ConexaoDados, arzNumero) = False Then
                MontaMsgBox("Erro ao cancelar divisão de cupons!", 3, Configuracoes.Config.paf_nome)
                Exit Function
            End If

            ' The form's split state, totals and card entries are reset only after the database
            ' cancel succeeds. If CancelaDivideCupomGeral fails, the screen stays split.
            Me.Varios_ECF = False
            Me.CarregouValor = False
            Me.MultiplyPgto = False

            Me.txtDesconto.Text = FormataPreco(0)
            ' The total is rebuilt from the zeroed discount, e.g. subtotal 100.00 + service 10.00
            ' - 0.00 = 110.00, and FrmTroco then recomputes the change from it.
            Me.txtTotal.Text = FormataPreco(C_decCampo(Me.txtSubtotal.Text) + C_decCampo(Me.txtServico.Text) - C_decCampo(Me.txtDesconto.Text))

            CartaoDeletaTxt(False, True)

            FrmTroco()


            ' With a TEF licence, the message also says TEF transactions already made are not
            ' reversed by this cancel.
            If Licenca_TEF Then
                MontaMsgBox("A divisão de cupons foi cancelada com sucesso!" & Chr(13) & "Caso alguma transação de TEF tenha sido efetuada cancele-a pelo software gerencial!", 1, Configuracoes.Config.paf_nome)
            Else
                MontaMsgBox("A divisão de cupons foi cancelada com sucesso!", 1, Configuracoes.Config.paf_nome)
            End If

            CancelaDivideCupom = True

        Catch ex As Exception
            ClasseFuncoesGerais.MontaMsgErro(ex.Message, True)
            ClasseFuncoesGerais.MontaInsertErro(ex.Message)
        Finally
            ' StopFoco runs on every exit, including the early Exit Function paths and after an
            ' exception.
            StopFoco()
        End Try

    End Function

End Class
