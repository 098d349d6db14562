' Prints current-account statements for one client or for a whole store, and prints the client's
' products, from a DevExpress form. The batch path queries the client codes for a store, loads
' each client onto the form with SelectRegistro, and then calls ImprimeExtrato40Col.
' ImprimeExtrato40Col reads the code, name, GridView2 rows and balance from the form controls, so
' it always prints whatever client is currently loaded. The 40-column text either goes to the
' fiscal printer as a management report or is written as a file to a spool folder. The 80-column
' path renders GridView2 through the DevExpress printing system, and the product buttons build a
' coupon filter from the ticked grid rows before calling ImprimeProdutos40Col.
Imports DevExpress.XtraGrid.Views.Grid
Imports DevExpress.XtraPrinting
Imports System.Drawing.Printing

Partial Public Class FRM_Conta_Corrente_Assinada
    Inherits DevExpress.XtraEditors.XtraForm

#Region " Windows Form Designer generated code "

#End Region

    ''' <summary>
    ''' Prints the 40-column statement for every client of the chosen store, or only for debtors. It
    ''' returns False on validation failure, on cancel, when no rows are found, on the first client
    ''' whose print fails (the remaining clients are skipped), or on any exception. It returns True
    ''' only after the whole loop completes.
    ''' </summary>
    Private Function ImprimeExtratoTodos40Col() As Boolean

        ' The False default is what the Catch path and every Exit Function hand back.
        ImprimeExtratoTodos40Col = False
        Dim LojaAux, Clientes, arzSelect As String
        Dim DataSet_TMP As DataSet, Conta As Integer

        Try
            'Valida Loja
            If cbLoja.Visible And cbLoja.Text = "" Then
                MsgBox("Escolha um nº de loja !", 48, UsarCLS.paf_nome)
                LimpaeFoco(cbLoja, False)
                Exit Function
            End If

            'Valida Loja
            If cbLoja.Visible And Not (IsNumeric(cbLoja.Text)) Then
                MsgBox("Apenas números serão aceitos no campo loja !", 48, UsarCLS.paf_nome)
                LimpaeFoco(cbLoja, False)
                Exit Function
            End If

            If cbLoja.Visible = True Then
                LojaAux = cbLoja.Text
            Else
                LojaAux = UsarCLS.ConfigLoja
            End If

            ' Style 291 is a Yes/No/Cancel question with the second button as the default. MsgBox
            ' returns 6 for Yes (all clients), 7 for No (debtors only) and 2 for Cancel.
            Clientes = CStr(MsgBox("Imprimir extrato de todos os clientes ou apenas os que possuem saldo devedor ?" & Chr(13) & Chr(13) & "SIM = Todos." & Chr(13) & "NAO = Apenas saldo devedor.", 291, UsarCLS.paf_nome))

            'Botão Cancelar
            If Clientes = 2 Then
                ImprimeExtratoTodos40Col = False
                Exit Function
            End If

            FrmClear(True, True, True)
            FrmNullo()

            ' Yes lists every distinct client with entries in the store. Any other answer reaching
            ' here is No, which keeps only clients whose summed balance is negative.
            If Clientes = 6 Then
                arzSelect = "SELECT "
                arzSelect += vbTab & "DISTINCT([Código Cliente]), "
                arzSelect += "   Loja "
                arzSelect += "FROM "
                arzSelect += vbTab & "[Conta Corrente Assinada] "
                arzSelect += "WHERE "
                arzSelect += vbTab & "[Loja] = " & crtNumero(LojaAux) & Space(1)
                arzSelect += "ORDER BY "
                arzSelect += vbTab & "[Código Cliente]"
            Else
                arzSelect = "SELECT "
                arzSelect += vbTab & "DISTINCT(C.[Código Cliente]), "
                arzSelect += vbTab & "C.Loja "
                arzSelect += "FROM "
                arzSelect += vbTab & "[Conta Corrente Assinada] C "
                arzSelect += "WHERE "
                ' The correlated subquery computes Entrada minus Saida per client and store. For
                ' example, entries of 50 and exits of 80 give -30, so that client is included,
                ' while a balance of exactly 0 is excluded.
                arzSelect += vbTab & "C.[Loja] = " & crtNumero(LojaAux) & " AND (SELECT SUM([Entrada]) - SUM([Saida]) FROM [Conta Corrente Assinada] WHERE [Código Cliente] = C.[Código Cliente] AND [Loja] = C.[Loja]) < 0 "
                arzSelect += "ORDER BY "
                arzSelect += vbTab & "C.[Código Cliente]"
            End If

            DataSet_TMP = New DataSet

            DataSet_TMP = UsarCLS.RetornaDataSet(UsarCLS.ConexaoDados, arzSelect, False)

            ' An empty result stops here, after FrmClear and FrmNullo have already run.
            If DataSet_TMP.Tables(0).Rows.Count = 0 Then
                MsgBox("Nenhum registro encontrado !", 48, UsarCLS.paf_nome)
                Exit Function
            End If

            For Conta = 0 To DataSet_TMP.Tables(0).Rows.Count - 1
                ' SelectRegistro must load the client onto the form first, because
                ' ImprimeExtrato40Col takes every value it prints from the form controls. A client
                ' for which SelectRegistro returns False is skipped silently.
                If SelectRegistro("Código", DataSet_TMP.Tables(0).Rows(Conta).Item("Código Cliente"), "", True) = True Then
                    ' Passing True for arzCompleto suppresses the per-client "Impresso OK"
                    ' message, so only the single message after the loop appears.
                    If Not (ImprimeExtrato40Col(UsarCLS.ConexaoDados, "CAIXA", UsarCLS.arqConfig, True)) Then
                        ImprimeExtratoTodos40Col = False
                        Exit Function
                    End If
                End If
            Next

            FrmClear(True, True, True)

            MsgBox("Impresso OK !", 64, UsarCLS.paf_nome)

            Return True

        Catch EX As Exception
            MsgBox(EX.Message)
        End Try

    End Function

    ''' <summary>
    ''' Builds a 40-column text statement from the loaded client and sends it either to the fiscal
    ''' printer or to a spool file. It returns False if the font hash, header, cut command, fiscal
    ''' print or file write fails. The arzCompleto flag only controls whether the success message is
    ''' shown.
    ''' </summary>
    Public Function ImprimeExtrato40Col(ByVal StringConexao As String, ByVal NomePonto As String, ByVal arqINI As String, Optional ByVal arzCompleto As Boolean = True) As Boolean

        ImprimeExtrato40Col = False
        Dim Conta As Integer
        Dim Maquina, Arquivo, Pedido_Acumulado, Pedido_Acumulado_Guilhotina As String
        Dim Cabecalho, MsgImpr, arzNomeMaq, arzCorte As String

        Try
            Pedido_Acumulado = Nullo
            ' The header comes from the INI printing section for this point and terminal. An empty
            ' result is treated as an unreadable INI file.
            Cabecalho = UsarCLS.MontaCabecalhoArquivoImpressao(arqINI, NomePonto, UsarCLS.TerminalNumero)

            'Carrega Hash de fonte
            If Not (UsarCLS.CarregaFonteImpressao(StringConexao, NomePonto, arqINI, UsarCLS.TerminalNumero)) Then
                ' Font loading happens before the header check, so a font failure returns without
                ' any message from this method.
                Return False
            End If

            If SeVazio(Cabecalho) Then
                MsgBox("Erro ao ler arquivo (" & arqINI & ") de impressão do ponto (" & NomePonto & ")", 16, UsarCLS.paf_nome)
                Exit Function
            End If

            ' Every body line is prefixed with UsarCLS.Normal and is exactly 40 characters wide.
            Pedido_Acumulado += UsarCLS.Normal & "========================================" & Chr(13) & Chr(10)
            Pedido_Acumulado += UsarCLS.Normal & "        CONTA CORRENTE ASSINADA         " & Chr(13) & Chr(10)
            Pedido_Acumulado += UsarCLS.Normal & "========================================" & Chr(13) & Chr(10)
            Pedido_Acumulado += UsarCLS.Normal & "Cliente: " & UsarCLS.crtTextoFixo(txtCodigo.Text & " - " & txtNomeCliente.Text, 26, 1) & Chr(13) & Chr(10)
            ' The column layout is 8 for cupom, 2 spaces, 10 for date, 2 spaces, 8 for credit, 2
            ' spaces and 8 for debit, which totals 40. The padding on the detail rows must keep
            ' these same widths.
            Pedido_Acumulado += UsarCLS.Normal & "Cupom     Data         Credito    Debito" & Chr(13) & Chr(10)
            Pedido_Acumulado += UsarCLS.Normal & "========  ==========  ========  ========" & Chr(13) & Chr(10)

            For Conta = 0 To GridView2.DataRowCount - 1
                ' Display text is used rather than raw values, so dates and amounts print exactly
                ' as the grid formats them.
                Pedido_Acumulado += UsarCLS.Normal & UsarCLS.crtTextoFixo(GridView2.GetRowCellDisplayText(Conta, "Nº Cupom"), 8, 1) & Space(2) & UsarCLS.crtTextoFixo(GridView2.GetRowCellDisplayText(Conta, "Data Caixa"), 10, 1) & Space(2) & UsarCLS.crtTextoFixo(GridView2.GetRowCellDisplayText(Conta, "Entrada"), 8, 3) & Space(2) & UsarCLS.crtTextoFixo(GridView2.GetRowCellDisplayText(Conta, "Saida"), 8, 3) & Chr(13) & Chr(10)
            Next

            Pedido_Acumulado += UsarCLS.Normal & "                              ----------" & Chr(13) & Chr(10)
            ' The "Saldo:" prefix is stripped from the balance label. The result is fixed to 25
            ' characters after the 15-character caption, which totals 40.
            Pedido_Acumulado += UsarCLS.Normal & "          Saldo" & UsarCLS.crtTextoFixo(Replace(txtSaldoAtual.Text, "Saldo:", ""), 25, 3) & Chr(13) & Chr(10)
            Pedido_Acumulado += UsarCLS.Normal & Space(1) & vbNewLine
            Pedido_Acumulado += UsarCLS.Normal & "========================================" & Chr(13) & Chr(10)
            Pedido_Acumulado += UsarCLS.Normal & "        SISTEMA SELLERIO.net         " & Chr(13) & Chr(10)
            Pedido_Acumulado += UsarCLS.Normal & "=============================v." & UsarCLS.ConfigVersao & "." & UsarCLS.ConfigRelease & "====" & Chr(13) & Chr(10)

            Pedido_Acumulado_Guilhotina = Nullo
            arzCorte = Nullo

            'Processo de impressão do ECF usando Software
            If Not (UsarCLS.VerificaImprimirECF) Then
                ' On the non-fiscal path, a trailer is appended after the body. It holds a "997"
                ' line with the INI Avanco value (default "8"), an optional "998" cut line, and a
                ' closing "999".
                Pedido_Acumulado_Guilhotina += "997" & UsarCLS.CampoLeINI("IMPRESSORA " & NomePonto, "Avanco", "8", arqINI) & vbNewLine
                'CORTE
                If UsarCLS.CampoLeINI("IMPRESSORA " & NomePonto, "Corte", "0", arqINI) = "1" Then
                    If Not (UsarCLS.ProcuraCampos1("Corte Parcial", StringConexao, "ImpressoraCaracteres " & crtTexto(UsarCLS.CampoLeINI("IMPRESSORA " & NomePonto, "Modelo", "MECAF 402", arqINI)), False)) Then
                        Return False
                    End If

                    arzCorte = UsarCLS.Retorno1
                    Pedido_Acumulado_Guilhotina += "998" & arzCorte & Chr(13) & Chr(10)
                End If
                Pedido_Acumulado_Guilhotina += "999"
            Else
                ' On the fiscal path, the body is converted with the model's expanded and normal
                ' codes, and a leading blank line is added. No cut trailer is built in this case.
                UsarCLS.TextoCaixaECF = UsarCLS.ExpandidoECF(UsarCLS.Config_Perifericos_Modelo_ECF, Space(1) & Chr(13) & Chr(10) & Pedido_Acumulado, UsarCLS.Expandido, UsarCLS.Normal, arqINI)
            End If

            'Usando Cupom Fiscal
            If UsarCLS.UsandoECF And Not (SeVazio(UsarCLS.TextoCaixaECF)) Then
                If Not (UsarECF.ImprimeRelatorioGerencialECF(UsarCLS.Config_Perifericos_Modelo_ECF, UsarCLS.TextoCaixaECF, "GERAL", UsarCLS.ConfigEstado, UsarCLS.ComPAF, UsarCLS.Config_Perifericos_Serie_ECF, UsarCLS.ConexaoDadosLocal, UsarCLS.Config_Data_Movimento_ECF, UsarCLS.CaixaNumero, UsarCLS.ConfigLoja, UsarCLS.Config_Perifericos_Numero_ECF, True)) Then
                    Return False
                End If
                ' ECF_OK records that the management report reached the fiscal printer.
                ECF_OK = True
            Else
                arzNomeMaq = UsarCLS.ConsultaNomePC()
                Maquina = UsarCLS.CampoLeINI("IMPRESSORA " & NomePonto, "Maquina", UsarCLS.ConsultaNomePC(), arqINI)
                ' The spool file name joins this PC's name with a number from
                ' ControleImpressaoRetornaNumero.
                Arquivo = UsarCLS.ControleImpressaoRetornaNumero(arzNomeMaq)
                ' If the INI Maquina matches this PC, the file goes to the local spool folder.
                ' Otherwise it goes to the Spool share on that machine. With no Maquina key, the
                ' default is this PC's own name, so the local folder is used.
                If Trim(UCase(Maquina)) = UsarCLS.ConsultaNomePC() Then
                    MsgImpr = "C:\Ms\Spool\" & arzNomeMaq & Arquivo & ".txt"
                Else
                    MsgImpr = "\\" & Maquina & "\Spool\" & arzNomeMaq & Arquivo & ".txt"
                End If

                ' The file is the header, then the body, then the trailer. The trailer is empty
                ' when the fiscal-print branch ran but the fiscal printer is not in use.
                If Not (UsarCLS.WriteFileIO(MsgImpr, Cabecalho & Pedido_Acumulado & Pedido_Acumulado_Guilhotina, True)) Then
                    MsgBox("Erro ao imprimir no computador (" & Maquina & ")" & Chr(13) & MENSAGEM_ERRO, 16, UsarCLS.paf_nome)
                    Exit Function
                End If
            End If

            If Not (arzCompleto) Then MsgBox("Impresso OK !", 64, UsarCLS.paf_nome)

            Return True
        Catch EX As Exception
            MsgBox(EX.Message)
        End Try

    End Function

    Private Sub PbMenuExtrato80Col_Click(ByVal sender As Object, ByVal e As System.EventArgs) Handles PbMenuExtrato80Col.Click
        Try
            ' Passing False always opens a preview rather than a print dialog.
            ImprimeExtrato80Col(False)
        Catch EX As Exception

        End Try
    End Sub

    ''' <summary>
    ''' Renders GridControl1 through a DevExpress PrintableComponentLink. It opens a preview when
    ''' arzImpresso is False or no printer has been chosen, and otherwise opens the print dialog. It
    ''' returns True once the document has been created and shown.
    ''' </summary>
    Private Function ImprimeExtrato80Col(ByVal arzImpresso As Boolean) As Boolean
        ImprimeExtrato80Col = False

        Try
            'Verifica se existe registro para ser impresso
            If GridView2.DataRowCount = 0 Then
                MsgBox("Lista sem dados para ser impresso !", 48, UsarCLS.paf_nome)
                Exit Function
            End If
            Me.Cursor = Cursors.WaitCursor

            ' Create a new PrintableComponentLink.
            Dim Link1 As New PrintableComponentLink(New PrintingSystem())

            ' Assign a GridControl to the PrintableComponentLink.
            Link1.Component = GridControl1

            ' The title, the date range and Figura are form fields set before CreateDocument.
            ' CreateDocument raises the CreatePageHeaderArea event that the subscribed handler
            ' draws from.
            TituloRelatorio = "Extrato Cliente: " & txtCodigo.Text & " - " & txtNomeCliente.Text
            ' The date range takes the displayed Data Caixa of the first and last grid rows, so it
            ' follows the grid's current row order.
            arzDataUmRelatorio = GridView2.GetRowCellDisplayText(0, "Data Caixa")
            arzDataDoisRelatorio = GridView2.GetRowCellDisplayText(GridView2.DataRowCount - 1, "Data Caixa")

            ' Subscribe to the CreateAreaEvent.
            AddHandler Link1.CreatePageHeaderArea, New CreateAreaEventHandler(AddressOf Link_CreatePageHeaderArea)

            ' Add a page footer that contains the following text: "Página [Page #] of [Pages #]".
            Dim footer As New PageFooterArea()
            ' [Page #] and [Pages #] are filled by the printing system with the page number and the page
            ' count.
            footer.Content.Add("Página [Page #] of [Pages #]")
            footer.LineAlignment = BrickAlignment.Near
            Dim phf As New PageHeaderFooter(Nothing, footer)
            Figura = PictureBox1.Image
            Link1.PageHeaderFooter = phf

            Link1.Margins.Bottom = 70
            Link1.Margins.Top = 110
            Link1.Margins.Left = 10
            Link1.Margins.Right = 10

            'Coloca a Fonte Arial Normal na impressão
            Col_Cupom.AppearanceCell.Font = New Font("Arial", 8.25, FontStyle.Regular)
            Col_Cupom.AppearanceCell.ForeColor = Color.Black
            Col_DataCaixa.AppearanceCell.Font = New Font("Arial", 8.25, FontStyle.Regular)
            Col_DataCaixa.AppearanceCell.ForeColor = Color.Black
            Col_Entrada.AppearanceCell.Font = New Font("Arial", 8.25, FontStyle.Regular)
            Col_Entrada.AppearanceCell.ForeColor = Color.Black
            Col_Saida.AppearanceCell.Font = New Font("Arial", 8.25, FontStyle.Regular)
            Col_Saida.AppearanceCell.ForeColor = Color.Black

            Link1.Landscape = False
            Link1.PrintingSystem.ShowMarginsWarning = False


            ' Create the report document.
            Link1.CreateDocument()

            If arzImpresso = False Then
                ' Invoke the PrintableLink.ShowPreview method to display the report document in Preview.
                Link1.ShowPreviewDialog()
                ImprimeExtrato80Col = True
            Else
                ' An empty ImpressoraEscolhida falls back to the preview, so printing still needs
                ' the user to act.
                If SeVazio(ImpressoraEscolhida) Then
                    Link1.ShowPreviewDialog()
                    ImprimeExtrato80Col = True
                Else
                    Link1.PrintDlg()
                    ImprimeExtrato80Col = True
                End If
            End If
            ' The printing system is disposed after the dialog closes, so the link cannot be
            ' reused after this point.
            Link1.PrintingSystem.Dispose()
            Link1.Dispose()

        Catch EX As Exception
            MsgBox(EX.Message)

        Finally
            ' Running in Finally guarantees the restore after an exception or early exit. Without
            ' it, the grid would stay in the small print font.
            Col_Cupom.AppearanceCell.Font = New Font("Arial", 18, FontStyle.Bold)
            Col_Cupom.AppearanceCell.ForeColor = Color.Navy
            Col_DataCaixa.AppearanceCell.Font = New Font("Arial", 18, FontStyle.Bold)
            Col_DataCaixa.AppearanceCell.ForeColor = Color.Navy
            Col_Entrada.AppearanceCell.Font = New Font("Arial", 18, FontStyle.Bold)
            Col_Entrada.AppearanceCell.ForeColor = Color.Navy
            Col_Saida.AppearanceCell.Font = New Font("Arial", 18, FontStyle.Bold)
            Col_Saida.AppearanceCell.ForeColor = Color.Navy

            Me.Cursor = Cursors.Default
        End Try
    End Function

    Private Sub PbMenuMarcarTodos_Click(ByVal sender As Object, ByVal e As System.EventArgs) Handles PbMenuMarcarTodos.Click
        Try
            CampoClique(True)
        Catch EX As Exception

        End Try
    End Sub

    Private Sub PbMenuDesmarcarTodos_Click(ByVal sender As Object, ByVal e As System.EventArgs) Handles PbMenuDesmarcarTodos.Click
        Try
            CampoClique(False)
        Catch EX As Exception

        End Try
    End Sub

    ''' <summary>
    ''' Sets the Marcar checkbox on every data row to the given value. Errors are swallowed, so a
    ''' partial update gives no message.
    ''' </summary>
    Private Sub CampoClique(ByVal Marcar As Boolean)

        Dim Conta As Integer

        Try
            For Conta = 0 To GridView2.DataRowCount - 1
                GridView2.SetRowCellValue(Conta, "Marcar", Marcar)
            Next
        Catch EX As Exception

        End Try

    End Sub

    ''' <summary>
    ''' Prints the products of the chosen client for the date range in txtDataBusca1 and
    ''' txtDataBusca2. It passes an empty coupon list and True for the argument that the
    ''' selected-accounts handler computes as NoSaldo.
    ''' </summary>
    Private Sub PbMenuProdutos_Click(ByVal sender As Object, ByVal e As System.EventArgs) Handles PbMenuProdutos.Click
        Try
            If Not (EscolhaCliente()) Then
                LimpaeFoco(txtCodigo, False)
                Exit Sub
            End If

            'Valida Loja
            If cbLoja.Visible And cbLoja.Text = "" Then
                MsgBox("Escolha um nº de loja !", 48, UsarCLS.paf_nome)
                LimpaeFoco(cbLoja, False)
                Exit Sub
            End If

            'Valida Loja
            If cbLoja.Visible And Not (IsNumeric(cbLoja.Text)) Then
                MsgBox("Apenas números são aceitos no campo loja !", 48, UsarCLS.paf_nome)
                LimpaeFoco(cbLoja, False)
                Exit Sub
            End If

            ' Style 36 is a Yes/No question, and 7 means the user answered No.
            If MsgBox("Deseja imprimir os produtos do cliente relacionados ao período (" & txtDataBusca1.Text & " a " & txtDataBusca2.Text & ") ?", 36, UsarCLS.paf_nome) = 7 Then
                LimpaeFoco(txtCodigo, False)
                Exit Sub
            End If

            ' Products are read through the local data connection. The store comes from the combo
            ' when it is visible and from the configuration otherwise.
            If ImprimeProdutos40Col(UsarCLS.ConexaoDadosLocal, "CAIXA", UsarCLS.arqConfig, False, txtDataBusca1.Text, txtDataBusca2.Text, If(cbLoja.Visible, cbLoja.Text, CStr(UsarCLS.ConfigLoja)), True, "", "") Then
                MsgBox("Impresso OK !", 64, UsarCLS.paf_nome)
                Exit Sub
            End If
        Catch EX As Exception
            MsgBox(EX.Message)
        End Try

    End Sub

    ''' <summary>
    ''' Builds a "(cupom,cupom,...)" list from the ticked rows that have a Saida amount, and prints
    ''' the products for only those coupons. For example, ticked row 101 with Saida 20 and
    ''' Fechamento 0, plus ticked row 102 with Saida 0, give "(101)" and NoSaldo True, and row 102
    ''' is unticked.
    ''' </summary>
    Private Sub PbMenuProdutosContaSelecionada_Click(ByVal sender As Object, ByVal e As System.EventArgs) Handles PbMenuProdutosContaSelecionada.Click

        ' arzMembros starts as Nothing. In VB, Nothing compares equal to "", so the first
        ' qualifying coupon opens the list with "(".
        Dim Conta As Integer, Marcado As Boolean, arzCupom, Marca_Cupom, Marca_Fechamento, arzMembros As String, NoSaldo As Boolean

        Try
            If Not (EscolhaCliente()) Then
                LimpaeFoco(txtCodigo, False)
                Exit Sub
            End If

            NoSaldo = False

            If GridView2.DataRowCount = 0 Then
                MsgBox("Cliente não possui assinadas !", 48, UsarCLS.paf_nome)
                Exit Sub
            End If

            ' The loop reads the focused row rather than Conta, so focus must start at row 0. Each
            ' pass then depends on ProximaLinhaAvanca having moved the focus one row on.
            GridView2.FocusedRowHandle = 0

            FrmNullo()

            For Conta = 0 To GridView2.DataRowCount - 1
                Marcado = GridView2.GetRowCellValue(GridView2.FocusedRowHandle, "Marcar")
                Marca_Cupom = GridView2.GetRowCellDisplayText(GridView2.FocusedRowHandle, "Saida")
                arzCupom = GridView2.GetRowCellDisplayText(GridView2.FocusedRowHandle, "Nº Cupom")
                Marca_Fechamento = GridView2.GetRowCellDisplayText(GridView2.FocusedRowHandle, "Nº Fechamento")

                If Marcado Then
                    If arzMembros = "" Then
                        ' Only exit rows (Saida greater than 0) can join the list. A ticked row
                        ' without an exit is unticked, so the grid shows what was actually sent.
                        If CDbl2(Marca_Cupom) > 0 Then
                            arzMembros = "(" & arzCupom
                            ' A Fechamento of 0 on any included coupon sets NoSaldo. Once set, it
                            ' stays True for the rest of the loop.
                            If CDbl2(Marca_Fechamento) = 0 Then
                                NoSaldo = True
                            End If
                        Else
                            GridView2.SetRowCellValue(GridView2.FocusedRowHandle, "Marcar", False)
                        End If
                    Else
                        If CDbl2(Marca_Cupom) > 0 Then
                            arzMembros += "," & arzCupom
                            If CDbl2(Marca_Fechamento) = 0 Then
                                NoSaldo = True
                            End If
                        Else
                            GridView2.SetRowCellValue(GridView2.FocusedRowHandle, "Marcar", False)
                        End If

                    End If
                End If

                ProximaLinhaAvanca()
            Next

            ' The list is closed with ")" only if at least one coupon qualified. Otherwise the
            ' user is told to tick an exit row.
            If Not (SeVazio(arzMembros)) Then
                arzMembros += ")"
            Else
                MsgBox("Selecione ao menos um registro (de saída) na lista, através da coluna [x] !", 64, UsarCLS.paf_nome)
                Exit Sub
            End If

            'Deseja imprimir os produtos deste cliente
            If MsgBox("Deseja imprimir os produtos das contas selecionadas do cliente ?", 36, UsarCLS.paf_nome) = 7 Then
                LimpaeFoco(txtCodigo, False)
                Exit Sub
            End If

            ' Unlike the all-products button, this call passes the computed NoSaldo and the coupon
            ' list. The date range is still passed along with them.
            If ImprimeProdutos40Col(UsarCLS.ConexaoDadosLocal, "CAIXA", UsarCLS.arqConfig, False, txtDataBusca1.Text, txtDataBusca2.Text, If(cbLoja.Visible, cbLoja.Text, CStr(UsarCLS.ConfigLoja)), NoSaldo, arzMembros, "") Then
                MsgBox("Impresso OK !", 64, UsarCLS.paf_nome)
                Exit Sub
            End If
        Catch EX As Exception
            MsgBox(EX.Message)
        End Try

    End Sub

End Class
