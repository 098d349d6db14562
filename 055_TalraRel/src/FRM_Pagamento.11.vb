' Implements the touch-screen payment flow of the payment form. Each payment button refreshes the
' keyed amount with AnalisaRetorno and rejects an empty or zero amount. It then puts the amount in
' that payment's text box, removes that payment's earlier rows from ListaDetalhesTouch, runs the
' matching Enter_ routine, adds one detail row per captured entry and calls AnalisaFinaliza. Card
' and ticket rows carry an "X" in their own column so that entering the payment again replaces
' them instead of adding duplicates. The file also sends change and total lines to the customer
' display and writes split-receipt rows through stored procedures, governed by MultiplyPgto and
' CartaoArray.
Imports System.Data.SqlClient
Imports System.Math

Partial Public Class FRM_Pagamento
    Inherits DevExpress.XtraEditors.XtraForm
#Region " Variaveis Locais "
#End Region

#Region " Controles "
#End Region

#Region " Rotina Cartão Touch "
    ''' <summary>
    ''' Card payment entry. It returns True only after every step succeeds; each early Exit Function
    ''' leaves the default False, and the empty Catch also returns False.
    ''' </summary>
    Private Function Click_Cartao_Touch(ByVal BandeiraTEF As String) As Boolean
        Try
            ' AnalisaRetorno runs first because both checks below read lblRetornoTouch, which it
            ' is expected to refresh.
            AnalisaRetorno()
            If (lblRetornoTouch.Text = "") Then
                MsgBox("Digite o valor e depois escolha a forma de pagamento !", vbOKOnly + vbExclamation, UsarCLS.paf_nome)
                Exit Function
            End If
            If C_dblCampo(lblRetornoTouch.Text) = 0 Then
                MsgBox("Valor zero não é permitido !", vbOKOnly + vbExclamation, UsarCLS.paf_nome)
                Exit Function
            End If
            ' Earlier card text is cleared before the new amount is placed, so Enter_Cartao works
            ' only on this entry.
            CartaoDeletaTxt()

            'Coloca Valor em Cartão
            txtCartao.Text = lblRetornoTouch.Text

            ' Cartao=True removes every row flagged "X" in the card column, so a second card entry
            ' replaces the first instead of adding to it.
            If Not LimpaListaDetalhesTouch("", True, False) Then
                txtCartao.Text = Nothing
                Exit Function
            End If
            If Not Enter_Cartao() Then
                txtCartao.Text = Nothing
                Exit Function
            End If

            If UsarCLS.Config_Perifericos_Dividir_Varios_Cupons_Cartao_Credito Then
                ' Split mode rejects more than one card when txtTrocoDiferenca is above zero. For
                ' example, a total of 50 paid with cards of 30 and 40 gives 20 there and is
                ' refused. Both operands of And are evaluated even when the first is False.
                If QtdCartoes > 1 And C_dblCampo(txtTrocoDiferenca.Text) > 0 Then
                    MsgBox("Não é permitido divisão em cartão com valor maior que o total !", vbOKOnly + vbExclamation, UsarCLS.paf_nome)
                    txtCartao.Text = Nothing
                    Click_Cartao_Touch = False
                    FrmClear()
                    txtTrocoDiferenca.Text = ""
                    Exit Function
                End If
            End If

            ' One row is added per filled CartaoArray slot from index 1, and the loop stops when
            ' the next slot's name is empty. Each row is flagged "X" in the card column so the
            ' clear step above can find it later.
            For i As Integer = 1 To 100
                If Not AddListaDetalhesTouch(ListaDetalhesTouch, CartaoArray(i).CartaoNome, CartaoArray(i).CartaoValor, "X", "", "") Then
                    txtCartao.Text = Nothing
                    Exit Function
                End If
                If (CartaoArray(i + 1).CartaoNome = "") Then Exit For
            Next

            ' With MultiplyPgto reset to False, a later TableDivideTEF call returns True at once
            ' and writes no split rows.
            TipoTEF = ""
            TipoOperacaoTEF = ""
            MultiplyPgto = False

            ControleTeclado1.Tag = 2
            Click_Cartao_Touch = True
            AnalisaFinaliza()

        Catch ex As Exception

        End Try
    End Function
    
#End Region

#Region " Rotina Cartão Ticket "

    ''' <summary>
    ''' Exceptions are swallowed and the Boolean result is discarded, so a failed ticket entry gives
    ''' no feedback beyond the messages shown inside BtTicketTouch.
    ''' </summary>
    Private Sub PbTicketTouch_Click(ByVal sender As Object, ByVal e As System.EventArgs) Handles PbTicketTouch.Click
        Try
            BtTicketTouch()
        Catch ex As Exception
        End Try
    End Sub
    ''' <summary>
    ''' Ticket payment entry. It mirrors the card routine, with ticket rows flagged in column 3
    ''' instead of column 2, and returns False on any early exit or exception.
    ''' </summary>
    Private Function BtTicketTouch() As Boolean
        Try
            AnalisaRetorno()
            If lblRetornoTouch.Text = "" Then
                MontaMsgBox("Digite o valor e depois escolha a forma de pagamento!", TipoMsgBox.Informacao, UsarCLS.paf_nome)
                Exit Function
            End If
            If C_dblCampo(lblRetornoTouch.Text) = 0 Then
                MontaMsgBox("Valor zero não é permitido!", TipoMsgBox.Informacao, UsarCLS.paf_nome)
                Exit Function
            End If
            TicketEraseCampo()

            'Coloca Valor em Cartão
            txtTicket.Text = ""
            txtTicket.Text = lblRetornoTouch.Text

            ' Ticket=True with Cartao=False removes only rows flagged "X" in the ticket column and
            ' leaves card rows in place.
            If Not LimpaListaDetalhesTouch("", False, True) Then
                txtTicket.Text = ""
                Exit Function
            End If
            If Not Enter_Ticket() Then
                txtTicket.Text = ""
                Exit Function
            End If
            ' One row is added per InfosTicket slot until the next slot's name is empty, so two
            ' captured tickets give two rows named after each ticket.
            For i As Integer = 1 To 100
                If Not AddListaDetalhesTouch(ListaDetalhesTouch, InfosTicket(i).TicketNome, InfosTicket(i).TicketValor, "", "X", "") Then
                    txtTicket.Text = ""
                    Exit Function
                End If
                If (InfosTicket(i + 1).TicketNome = "") Then Exit For
            Next

            ControleTeclado1.Tag = 2
            BtTicketTouch = True
            AnalisaFinaliza()
        Catch ex As Exception
        End Try
    End Function
#End Region

#Region " Rotina ContraVale Touch "
    Private Sub PbCValeTouch_Click(ByVal sender As Object, ByVal e As System.EventArgs) Handles PbCValeTouch.Click
        Try
            BtContraValeTouch()
        Catch ex As Exception
        End Try
    End Sub
    ''' <summary>
    ''' Contra-vale entry. Unlike card and ticket there is no Enter_ step: the keyed amount goes
    ''' straight into a single detail row.
    ''' </summary>
    Private Function BtContraValeTouch() As Boolean
        Try
            AnalisaRetorno()
            If lblRetornoTouch.Text = "" Then
                MontaMsgBox("Digite o valor e depois escolha a forma de pagamento!", TipoMsgBox.Informacao, UsarCLS.paf_nome)
                Exit Function
            End If
            If C_dblCampo(lblRetornoTouch.Text) = 0 Then
                MontaMsgBox("Valor zero não é permitido!", TipoMsgBox.Informacao, UsarCLS.paf_nome)
                Exit Function
            End If

            txtContraVale.Text = ""
            txtContraVale.Text = lblRetornoTouch.Text

            ' Matching is done on the row text, so every earlier "CONTRA VALE" row is removed
            ' before the new one is added.
            If Not LimpaListaDetalhesTouch("CONTRA VALE", False, False) Then
                txtContraVale.Text = ""
                Exit Function
            End If

            ' No flag columns are set, so this row is removed only by the text match above.
            If Not AddListaDetalhesTouch(ListaDetalhesTouch, "CONTRA VALE", txtContraVale.Text, "", "", "") Then
                txtContraVale.Text = ""
                Exit Function
            End If

            ControleTeclado1.Tag = 2
            BtContraValeTouch = True
            AnalisaFinaliza()
        Catch ex As Exception
        End Try
    End Function
#End Region

#Region "Rotina ASSINADA TEF"
    Private Sub PbAssinadaTouch_Click(ByVal sender As Object, ByVal e As System.EventArgs) Handles PbAssinadaTouch.Click
        Try
            BtAssinadaTouch()
        Catch ex As Exception
        End Try
    End Sub
    ''' <summary>
    ''' Signed-credit entry. Enter_Assinada fills ArrayFiado, and one "ASSINADA" row per customer
    ''' entry is listed with its price and customer.
    ''' </summary>
    Private Function BtAssinadaTouch() As Boolean
        Try
            AnalisaRetorno()
            If lblRetornoTouch.Text = "" Then
                MontaMsgBox("Digite o valor e depois escolha a forma de pagamento!", TipoMsgBox.Informacao, UsarCLS.paf_nome)
                Exit Function
            End If
            If C_dblCampo(lblRetornoTouch.Text) = 0 Then
                MontaMsgBox("Valor zero não é permitido!", TipoMsgBox.Informacao, UsarCLS.paf_nome)
                Exit Function
            End If

            AssinadaDeletaTxt()
            txtAssinada.Text = ""
            txtAssinada.Text = lblRetornoTouch.Text

            If Not LimpaListaDetalhesTouch("ASSINADA", False, False) Then
                txtAssinada.Text = ""
                Exit Function
            End If
            If Not Enter_Assinada() Then
                txtAssinada.Text = ""
                Exit Function
            End If
            ' At most 13 entries are read. The loop stops early when the next entry's Codigo is
            ' empty, although the row itself uses Preco and Cliente.
            For i As Integer = 1 To 13
                If Not AddListaDetalhesTouch(ListaDetalhesTouch, "ASSINADA", ArrayFiado(i).Preco, "", "", ArrayFiado(i).Cliente) Then
                    txtAssinada.Text = ""
                    Exit Function
                End If
                If (ArrayFiado(i + 1).Codigo = "") Then Exit For
            Next

            ControleTeclado1.Tag = 2
            BtAssinadaTouch = True
            AnalisaFinaliza()
        Catch ex As Exception
        End Try
    End Function
#End Region

#Region " Rotina Cortesia Touch "
    Private Sub PbCortesiaTouch_Click(ByVal sender As Object, ByVal e As System.EventArgs) Handles PbCortesiaTouch.Click
        Try
            BtCortesiaTouch()
        Catch ex As Exception
        End Try
    End Sub
    ''' <summary>
    ''' Courtesy entry. It adds a single row whose customer column comes from InfosCortesia(1) once
    ''' Enter_Cortesia succeeds.
    ''' </summary>
    Private Function BtCortesiaTouch() As Boolean
        Try
            AnalisaRetorno()
            If lblRetornoTouch.Text = "" Then
                MontaMsgBox("Digite o valor e depois escolha a forma de pagamento!", TipoMsgBox.Informacao, UsarCLS.paf_nome)
                Exit Function
            End If
            If C_dblCampo(lblRetornoTouch.Text) = 0 Then
                MontaMsgBox("Valor zero não é permitido!", TipoMsgBox.Informacao, UsarCLS.paf_nome)
                Exit Function
            End If

            CortesiaDeleta()
            txtCortesia.Text = ""
            txtCortesia.Text = lblRetornoTouch.Text

            If Not LimpaListaDetalhesTouch("CORTESIA", False, False) Then
                txtCortesia.Text = ""
                Exit Function
            End If

            If Not Enter_Cortesia() Then
                txtCortesia.Text = ""
                Exit Function
            Else
                ' The value column uses the text box content, which Enter_Cortesia may have
                ' changed after the keyed amount was copied into it.
                If Not AddListaDetalhesTouch(ListaDetalhesTouch, "CORTESIA", txtCortesia.Text, "", "", InfosCortesia(1).CortesiaNome) Then
                    txtCortesia.Text = ""
                    Exit Function
                End If
            End If

            ControleTeclado1.Tag = 2
            BtCortesiaTouch = True
            AnalisaFinaliza()
        Catch ex As Exception
        End Try
    End Function
#End Region

#Region " Rotinas Itens Detalhes "
    ''' <summary>
    ''' Clears earlier detail rows before a payment form is entered again. With Cartao or Ticket
    ''' set, it removes every row marked "X" in column 2 or 3. Otherwise it removes every row
    ''' whose text equals FormaPgto. Returns False only when an exception was raised.
    ''' </summary>
    Private Function LimpaListaDetalhesTouch(ByVal FormaPgto As String, ByVal Cartao As Boolean, ByVal Ticket As Boolean) As Boolean
        ' The routine name is recorded before any work, so the error helpers called in Catch run
        ' with it already set.
        UsarCLS.RotinaErro = "LimpaListaDetalhesTouch"
        Try
            ' RemoveAt shifts later rows down and shortens the list, so after each removal
            ' Continue Do restarts the scan from index 0 with a fresh count. Exit Do is reached
            ' only after a full pass removes nothing. Example with Cartao: rows DINHEIRO, VISA(X),
            ' MASTER(X). The first pass removes index 1, the next pass removes MASTER, now at
            ' index 1, and the third pass finds no match and exits.
            Do
                Dim Final_i As Integer = ListaDetalhesTouch.Items.Count
                For i As Integer = 0 To Final_i - 1
                    ' When both flags are True, only the card column is checked.
                    If (Cartao Or Ticket) Then
                        If Cartao Then
                            If ListaDetalhesTouch.Items(i).SubItems(2).Text.ToString() = "X" Then
                                ListaDetalhesTouch.Items.RemoveAt(i)
                                Continue Do
                            End If
                        Else
                            If ListaDetalhesTouch.Items(i).SubItems(3).Text.ToString() = "X" Then
                                ListaDetalhesTouch.Items.RemoveAt(i)
                                Continue Do
                            End If
                        End If
                    Else
                        ' This is a plain string comparison, so case and spacing must match the
                        ' text given to AddListaDetalhesTouch exactly.
                        If ListaDetalhesTouch.Items(i).Text.ToString() = FormaPgto Then
                            ListaDetalhesTouch.Items.RemoveAt(i)
                            Continue Do
                        End If
                    End If
                Next i
                Exit Do
            Loop
            LimpaListaDetalhesTouch = True
        Catch ex As Exception
            ' No return value is assigned on this path, so callers get False and abandon the
            ' entry.
            UsarCLS.MontaMsgErro(ex.Message, True)
            UsarCLS.MontaInsertErro(ex.Message)
        End Try
    End Function

    ''' <summary>
    ''' Appends one row to the given ListView. The layout is: item text is the payment name, then
    ''' subitem 1 is the formatted value, 2 is the card flag, 3 is the ticket flag and 4 is the
    ''' customer. LimpaListaDetalhesTouch depends on those positions. It returns False only on
    ''' exception.
    ''' </summary>
    Public Function AddListaDetalhesTouch(ByVal Controle As ListView, ByVal FormaPgto As String, ByVal Valor As String, ByVal Cartao As String, _
    ByVal Ticket As String, ByVal Cliente As String) As Boolean
        UsarCLS.RotinaErro = "AddListaDetalhesTouch"
        Try
            Dim lvi As ListViewItem 'Cria Elemento
            lvi = New ListViewItem(FormaPgto)
            lvi.SubItems.Add(FormataPreco(Valor))
            lvi.SubItems.Add(Cartao)
            lvi.SubItems.Add(Ticket)
            lvi.SubItems.Add(Cliente)
            Controle.Items.Add(lvi)
            AddListaDetalhesTouch = True
        Catch ex As Exception
            UsarCLS.MontaMsgErro(ex.Message, True)
            UsarCLS.MontaInsertErro(ex.Message)
        End Try
    End Function
#End Region

#Region " Finaliza Touch "

    Private Sub PBFinaliza_Click(ByVal sender As Object, ByVal e As System.EventArgs) Handles PBFinaliza.Click
        Try
            ' QuantosF2 is set before FinallyPagamento(True) so that the finishing routine sees
            ' it.
            QuantosF2 = 2
            FinallyPagamento(True)
        Catch ex As Exception
        End Try
    End Sub

    Private Sub PbFim_Touch_Click(ByVal sender As Object, ByVal e As System.EventArgs) Handles PbFim_Touch.Click
        Try
            CloseFrm()
        Catch ex As Exception
        End Try
    End Sub

#End Region

#Region " Valetes "

    Private Sub PbMenuValetes_Click(ByVal sender As Object, ByVal e As System.EventArgs) Handles PbMenuValetes.Click
        Try
            Click_Valete()
        Catch ex As Exception
        End Try
    End Sub

    Private Sub Click_Valete()
        Try
            ' While EstouNoF2 is True the valet screen is not opened.
            If EstouNoF2 Then Exit Sub
            TelaValetesEstacionamento(False)
        Catch ex As Exception
        End Try
    End Sub

#End Region

#Region " Data Click "
    Private Sub FrmDisplay()
        Try
            Dim Txt1 As String = ""
            Dim Txt2 As String = ""
            ' UCase makes the configured model name match regardless of case. Every listed model
            ' gets the same change and thank-you lines, each fixed to width 20.
            Select Case UCase(UsarCLS.Config_Perifericos_Display_Torre)
                Case "GRADUAL", "WILBOR"
                    Txt1 = UsarCLS.crtTextoFixo("Troco: " & txtTrocoDiferenca.Text, 20, 1)
                    Txt2 = UsarCLS.crtTextoFixo("Obrigado ! ", 20, 3)
                Case "GERTEC", "GERTEC USB"
                    Txt1 = UsarCLS.crtTextoFixo("Troco: " & txtTrocoDiferenca.Text, 20, 1)
                    Txt2 = UsarCLS.crtTextoFixo("Obrigado ! ", 20, 3)
                Case "ELO", "LOGIC CONTROLS"
                    Txt1 = UsarCLS.crtTextoFixo("Troco: " & txtTrocoDiferenca.Text, 20, 1)
                    Txt2 = UsarCLS.crtTextoFixo("Obrigado ! ", 20, 3)
                Case "BEMATECH VC-10", "BEMATECH POSTOUCH"
                    Txt1 = UsarCLS.crtTextoFixo("Troco: " & txtTrocoDiferenca.Text, 20, 1)
                    Txt2 = UsarCLS.crtTextoFixo("Obrigado ! ", 20, 3)
            End Select
            ' An unlisted model leaves both lines at their initial "" and nothing is sent to IO1.
            If Txt1 <> "" Or Txt2 <> "" Then
                EnviaDisplayCliente(IO1, Txt1, Txt2)
            End If
        Catch ex As Exception

        End Try
    End Sub

    Private Sub FrmCalculaDisplay()
        Try
            Dim Txt1 As String = ""
            Dim Txt2 As String = ""
            ' Same model selection as FrmDisplay, but the first line shows the total from
            ' txtTotal.
            Select Case UCase(UsarCLS.Config_Perifericos_Display_Torre)
                Case "GRADUAL", "WILBOR"
                    Txt1 = UsarCLS.crtTextoFixo("Total: " & txtTotal.Text, 20, 1)
                    Txt2 = UsarCLS.crtTextoFixo("", 20, 3)
                Case "GERTEC", "GERTEC USB"
                    Txt1 = UsarCLS.crtTextoFixo("Total: " & txtTotal.Text, 20, 1)
                    Txt2 = UsarCLS.crtTextoFixo("", 20, 3)
                Case "ELO", "LOGIC CONTROLS"
                    Txt1 = UsarCLS.crtTextoFixo("Total: " & txtTotal.Text, 20, 1)
                    Txt2 = UsarCLS.crtTextoFixo("", 20, 3)
                Case "BEMATECH VC-10", "BEMATECH POSTOUCH"
                    Txt1 = UsarCLS.crtTextoFixo("Total: " & txtTotal.Text, 20, 1)
                    Txt2 = UsarCLS.crtTextoFixo("", 20, 3)
            End Select
            If Txt1 <> "" Or Txt2 <> "" Then
                EnviaDisplayCliente(IO1, Txt1, Txt2)
            End If
        Catch ex As Exception

        End Try
    End Sub
#End Region

#Region " Divide Cupom "

    ''' <summary>
    ''' Writes one split-receipt row per card, but only when MultiplyPgto is set, a second card has
    ''' a value and split mode is configured; in every other case it returns True with no writes.
    ''' </summary>
    Private Function TableDivideTEF() As Boolean
        UsarCLS.RotinaErro = "TableDivideTEF"
        Try
            If Not MultiplyPgto Then
                TableDivideTEF = True
                Exit Function
            End If
            If CartaoArray(2).CartaoValor <> "" And UsarCLS.Config_Perifericos_Dividir_Varios_Cupons_Cartao_Credito Then
                Dim Resp As Boolean
                For i As Integer = 1 To 100
                    ' The Boolean passed as the card argument is True only when the card type is
                    ' exactly "CRÉDITO" or "DÉBITO".
                    If CartaoArray(i).Credito = "CRÉDITO" Then
                        Resp = True
                    ElseIf CartaoArray(i).Credito = "DÉBITO" Then
                        Resp = True
                    Else
                        Resp = False
                    End If
                    ' Every row uses arzNumero as the table argument, Encerrado False and the same
                    ' txtDesconto value. The first failed insert returns False, and rows already
                    ' written are not undone here.
                    If Not InsertDivideECF(UsarCLS.ConexaoDados, arzNumero, CartaoArray(i).CartaoNome, CartaoArray(i).CartaoValor, Resp, False, CartaoArray(i).Credito, CartaoArray(i).CartaoCod, txtDesconto.Text) Then
                        TableDivideTEF = False
                        Exit Function
                    End If
                    ' Iteration stops when the next slot's CartaoCod is empty. The card entry loop
                    ' stops on an empty name instead.
                    If (CartaoArray(i + 1).CartaoCod = "") Then
                        TableDivideTEF = True
                        Exit Function
                    End If
                Next i
            End If
            TableDivideTEF = True
        Catch ex As Exception
            UsarCLS.MontaMsgErro(ex.Message, True)
            UsarCLS.MontaInsertErro(ex.Message)
        End Try
    End Function

    Private Function InsertDivideECF(ByVal strConn As String, ByVal Mesa As String, ByVal Pagamento As String, ByVal Valor As String, ByVal Cartao As Boolean, ByVal Encerrado As Boolean, ByVal CartaoTipo As String, ByVal Codigo As String, ByVal Desconto As String) As Boolean
        UsarCLS.RotinaErro = "InsertDivideECF"
        Try
            ' The EXEC text is built positionally, so the argument order must match
            ' Divide_Cupom_Insert: table, payment, value, card flag, closed flag, card type, code,
            ' discount. Text goes through crtTexto, numbers through UsarCLS.C_numCampo and flags
            ' through crtBooleano.
            Dim SqlString As String = "Execute Divide_Cupom_Insert "
            SqlString &= UsarCLS.C_numCampo(Mesa, False)
            SqlString &= "," & crtTexto(Pagamento)
            SqlString &= "," & UsarCLS.C_numCampo(Valor, False)
            SqlString &= "," & crtBooleano(Cartao)
            SqlString &= "," & crtBooleano(Encerrado)
            SqlString &= "," & crtTexto(CartaoTipo)
            SqlString &= "," & UsarCLS.C_numCampo(Codigo, False)
            SqlString &= "," & UsarCLS.C_numCampo(Desconto, False)
            ' The result mirrors InserirAtualizaRegistro; an exception also yields False.
            If UsarCLS.InserirAtualizaRegistro(strConn, SqlString, False) Then
                InsertDivideECF = True
            Else
                InsertDivideECF = False
            End If
        Catch ex As Exception
            UsarCLS.MontaMsgErro(ex.Message, True)
            UsarCLS.MontaInsertErro(ex.Message)
        End Try
    End Function

    ''' <summary>
    ''' Sets the closed flag of one split row, identified by table and Contador, through
    ''' Divide_Cupom_Update_Encerrado. It returns False on a failed call or an exception.
    ''' </summary>
    Private Function UpdateEncerradoDivideECF(ByVal strConn As String, ByVal Mesa As String, ByVal Contador As String, ByVal Encerrado As Boolean) As Boolean
        UsarCLS.RotinaErro = "UpdateEncerradoDivideECF"
        Try
            Dim SqlString As String = "Execute Divide_Cupom_Update_Encerrado "
            SqlString &= UsarCLS.C_numCampo(Mesa, False)
            SqlString &= "," & UsarCLS.C_numCampo(Contador, False)
            ' This routine formats the flag with Formata_Booelano_Dados, while the insert uses
            ' crtBooleano.
            SqlString &= "," & Formata_Booelano_Dados(Encerrado)
            If Not UsarCLS.InserirAtualizaRegistro(strConn, SqlString, False) Then
                UpdateEncerradoDivideECF = False
                Exit Function
            End If
            UpdateEncerradoDivideECF = True
        Catch ex As Exception
            UsarCLS.MontaMsgErro(ex.Message, True)
            UsarCLS.MontaInsertErro(ex.Message)
        End Try
    End Function

    ''' <summary>
    ''' Replaces the payment type of one split row, identified by table and Contador, through
    ''' Divide_Cupom_Update_Tipo_Pagamento. The text is formatted with Formata_Texto_Dados, and the
    ''' result is False on failure or exception.
    ''' </summary>
    Private Function UpdateTipoPgtoDivideECF(ByVal strConn As String, ByVal Mesa As String, ByVal Contador As String, ByVal TipoPgto As String) As Boolean
        UsarCLS.RotinaErro = "UpdateTipoPgtoDivideECF"
        Try
            Dim SqlString As String = "Execute Divide_Cupom_Update_Tipo_Pagamento "
            SqlString &= UsarCLS.C_numCampo(Mesa, False)
            SqlString &= "," & UsarCLS.C_numCampo(Contador, False)
            SqlString &= "," & Formata_Texto_Dados(TipoPgto)
            If Not UsarCLS.InserirAtualizaRegistro(strConn, SqlString, False) Then
                UpdateTipoPgtoDivideECF = False
                Exit Function
            End If
            UpdateTipoPgtoDivideECF = True
        Catch ex As Exception
            UsarCLS.MontaMsgErro(ex.Message, True)
            UsarCLS.MontaInsertErro(ex.Message)
        End Try
    End Function


    ''' <summary>
    ''' Delegates to CancelaDivideCupom, and any exception is swallowed.
    ''' </summary>
    Private Sub PbMenuCancelaDivideCupom_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles PbMenuCancelaDivideCupom.Click
        Try
            CancelaDivideCupom()
        Catch ex As Exception
        End Try
    End Sub
#End Region


End Class
