' Loads a customer's signed current-account movements into a grid and prints them as statements.
' FiltraGrade runs a stored procedure for the chosen customer, store and date range and binds the
' result to GridControl1. The print routines then read the rows, the customer fields and the
' balance back from GridView2 and the text boxes, so they print whatever is on screen at that
' moment. The 40-column path writes text either to a fiscal printer report or to a spool file, and
' the batch routine repeats it for each customer of a store. The 80-column path prints the grid as
' a page report, and the menu items set the "Marcar" cell on every grid row.
Imports ClassesMisterChefNet.Configuracoes
Imports ClassesMisterChefNet.ClasseFuncoesGerais
Imports util.Conversoes.Converters
Imports System.Data.SqlClient
Imports DevExpress.XtraPrinting

Partial Public Class FRM_Conta_Corrente_Assinada
    Inherits DevExpress.XtraEditors.XtraForm

#Region " Saldo "

#Region " Evento "
    ''' <summary>
    ''' Enter on the blocked checkbox or the store combo moves to the search field picked by
    ''' Config_Vendas_Busca_Padrao_Pedura, where any value other than 0 or 1 falls through to the
    ''' phone field. Any exception is swallowed, so a bad key press never reaches the user.
    ''' </summary>
    Private Sub cbLoja_KeyDown(ByVal sender As Object, ByVal e As System.Windows.Forms.KeyEventArgs) Handles chkBloqueado.keydown, cbLoja.KeyDown
        Try

            If e.keycode = Keys.Enter Then
                Select Case Config.Config_Vendas_Busca_Padrao_Pedura
                    Case Is = 0 ' - Codigo
                        LimpaeFoco(txtCodigo, False)
                    Case Is = 1 ' - Loja Ano Numero
                        LimpaeFoco(txtCodigoExterno, False)
                    Case Else ' - Telefone
                        LimpaeFoco(txtTelefone, False)
                End Select

            End If

        Catch ex As Exception

        End Try
    End Sub
#End Region

#Region " Funções "
    ''' <summary>
    ''' The Boolean from FiltraGrade is discarded here because FiltraGrade already shows its own
    ''' messages and sets focus.
    ''' </summary>
    Private Sub btFiltrar_Click(sender As Object, e As System.EventArgs) Handles btFiltrar.Click
        Try

            FiltraGrade()

        Catch ex As Exception

        End Try
    End Sub


    ''' <summary>
    ''' Enter in the end-date field runs the same filter as the button. e.Handled stays False, so
    ''' the key still gets its normal processing.
    ''' </summary>
    Private Sub txtDataBusca2_KeyDown(ByVal sender As Object, ByVal e As System.Windows.Forms.KeyEventArgs) Handles txtDataBusca2.KeyDown

        Try
            If e.KeyCode = Keys.Enter Then
                FiltraGrade()
                e.Handled = False
                Exit Sub
            End If

        Catch ex As Exception

        End Try

    End Sub


    ''' <summary>
    ''' Returns True only when a customer is chosen, the period is valid, the grid loads and at
    ''' least one row comes back. Each earlier exit returns False, and the first two also move focus
    ''' to the field that failed; an exception is shown as a message box.
    ''' </summary>
    Private Function FiltraGrade() As Boolean
        FiltraGrade = False
        Dim SQLc As String


        Try


            'Exige um cliente
            If Not EscolhaCliente() Then
                txtCodigo.Focus()
                Exit Function
            End If


            ' This check runs before the grids are cleared, so an invalid period keeps the
            ' previous results visible.
            If Not ComCLS.VerificaPeriodoValido(txtDataBusca1.Text, txtDataBusca2.Text) Then
                txtDataBusca1.Focus()
                Exit Function
            End If


            ' Both grids are cleared before the query, so a failed load cannot leave rows from the
            ' previous customer on screen.
            GridControl1.DataSource = Nothing
            GridControl2.DataSource = Nothing

            ' The procedure takes its arguments by position: customer, store, start date, end
            ' date. For example, customer 15 with the store combo hidden and ConfigLoja 3 gives
            ' "Execute Conta_Corrente_Filtra_Grade 15,3,<start>,<end>", with each value as
            ' crtNumero or crtData formats it.
            SQLc = "Execute Conta_Corrente_Filtra_Grade "
            SQLc = SQLc + crtNumero(txtCodigo.Text)
            ' When the store combo is hidden, the configured store ConfigLoja is used instead of a
            ' user choice.
            If Not cbLoja.Visible Then
                SQLc = SQLc + "," + crtNumero(ConfigLoja)
            Else
                SQLc = SQLc + "," + crtNumero(cbLoja.Text)
            End If
            SQLc = SQLc + "," + crtData(txtDataBusca1.Text)
            SQLc = SQLc + "," + crtData(txtDataBusca2.Text)


            If Not GridLoadModulo(Config.ConexaoDados, GridControl1, SQLc, False) Then
                FiltraGrade = False
                Exit Function
            End If


            ' The load targets GridControl1, but the row count is read through GridView2, the view
            ' every print routine reads from.
            If GridView2.DataRowCount = 0 Then
                MsgBox("Nenhum registro encontrado !", MsgBoxStyle.Exclamation, Config.paf_nome)
                Exit Function
            End If

            FiltraGrade = True


        Catch ex As Exception
            MsgBox(ex.Message)
        End Try

    End Function

#End Region

#End Region

#Region " Imprimir "

    ''' <summary>
    ''' Validates customer and store, then prints from the current grid without refiltering, so the
    ''' statement matches what is displayed. Passing False as the last argument lets
    ''' ImprimeExtrato40Col show its own success message, and focus returns to the code field only
    ''' on success.
    ''' </summary>
    Private Sub btnMenuExtrato40Col_ItemClick(ByVal sender As System.Object, ByVal e As DevExpress.XtraBars.ItemClickEventArgs) Handles btnMenuExtrato40Col.ItemClick
        Try

            If Not EscolhaCliente() Then
                LimpaeFoco(txtCodigo, True)
                Exit Sub
            End If

            ' Both store checks apply only when the combo is visible; when it is hidden,
            ' ConfigLoja is used elsewhere instead.
            If cbLoja.Visible And cbLoja.Text = "" Then
                MsgBox("Escolha um nº de loja !", MsgBoxStyle.Exclamation, Config.paf_nome)
                LimpaeFoco(cbLoja, False)
                Exit Sub
            End If

            If cbLoja.Visible And Not IsNumeric(cbLoja.Text) Then
                MsgBox("Apenas números são aceitos no campo loja !", MsgBoxStyle.Exclamation, Config.paf_nome)
                LimpaeFoco(cbLoja, False)
                Exit Sub
            End If

            If ImprimeExtrato40Col(Config.ConexaoDados, "CAIXA", "C:\ms\misterchefnet\misterchefnet.ini", False) Then LimpaeFoco(txtCodigo, False)

        Catch ex As Exception
            MsgBox(ex.Message)
        End Try
    End Sub

    ''' <summary>
    ''' Exceptions are swallowed here because ImprimeExtratoTodos40Col reports its own errors.
    ''' </summary>
    Private Sub btnMenuExtratoTodos40Col_ItemClick(ByVal sender As System.Object, ByVal e As DevExpress.XtraBars.ItemClickEventArgs) Handles btnMenuExtratoTodos40Col.ItemClick
        Try

            ImprimeExtratoTodos40Col()

        Catch ex As Exception

        End Try
    End Sub

    ''' <summary>
    ''' Prints a 40-column statement for every customer of one store, or only for debtors. Each
    ''' customer is loaded with SelectRegistro and then printed in batch mode, so no per-customer
    ''' success message appears. A customer whose load fails is skipped silently, but the first
    ''' failed print stops the loop and leaves the rest unprinted.
    ''' </summary>
    Private Function ImprimeExtratoTodos40Col() As Boolean
        ImprimeExtratoTodos40Col = False
        Dim arrLoja As String
        Dim arrComando As String
        Dim SQLc As String
        Dim DataSetM As DataSet
        Dim LinhaM As Integer

        Try

            If cbLoja.Visible And cbLoja.Text = "" Then
                MsgBox("Escolha um nº de loja !", MsgBoxStyle.Exclamation, Config.paf_nome)
                LimpaeFoco(cbLoja, False)
                Exit Function
            End If

            If cbLoja.Visible And Not IsNumeric(cbLoja.Text) Then
                MsgBox("Apenas números serão aceitos no campo loja !", MsgBoxStyle.Exclamation, Config.paf_nome)
                LimpaeFoco(cbLoja, False)
                Exit Function
            End If

            If cbLoja.Visible Then
                arrLoja = cbLoja.Text
            Else
                arrLoja = ConfigLoja
            End If

            ' DefaultButton2 makes "No" (debtors only) the default answer. arrComando is a String,
            ' so the later comparisons with vbCancel and vbYes depend on implicit conversion of
            ' the numeric result.
            arrComando = MsgBox("Imprimir extrato de todos os clientes ou apenas os que possuem saldo devedor ?" + vbCr + vbCr + "SIM = Todos." + vbCr + "NAO = Apenas saldo devedor.", MsgBoxStyle.YesNoCancel + MsgBoxStyle.Question + MsgBoxStyle.DefaultButton2, Config.paf_nome)

            If arrComando = vbCancel Then
                ImprimeExtratoTodos40Col = False
                Exit Function
            End If

            ' The form is cleared before the loop and again after it, so the screen does not keep
            ' the last customer loaded in the loop.
            FrmClear(True, True, True)
            FrmNullo()


            If arrComando = vbYes Then
                'Imprime todos
                SQLc = "SELECT "
                SQLc = SQLc + vbTab + "DISTINCT([Código Cliente]), "
                SQLc = SQLc + "   Loja "
                SQLc = SQLc + "FROM "
                SQLc = SQLc + vbTab + "[Conta Corrente Assinada] "
                SQLc = SQLc + "WHERE "
                ' arrLoja has already been checked as numeric when it comes from the visible
                ' combo.
                SQLc = SQLc + vbTab + "[Loja] = " + crtNumero(arrLoja) + Space(1)
                SQLc = SQLc + "ORDER BY "
                SQLc = SQLc + vbTab + "[Código Cliente]"
            Else
                'Apenas que tem saldo devedor
                SQLc = "SELECT "
                SQLc = SQLc + vbTab + "DISTINCT(C.[Código Cliente]), "
                SQLc = SQLc + vbTab + "C.Loja "
                SQLc = SQLc + "FROM "
                SQLc = SQLc + vbTab + "[Conta Corrente Assinada] C "
                SQLc = SQLc + "WHERE "
                ' The subquery computes each customer's balance for this store as SUM(Entrada) −
                ' SUM(Saida) over all dates, not just the filter period. For example, entries of
                ' 100 and exits of 150 give −50, which is below 0, so that customer is listed.
                SQLc = SQLc + vbTab + "C.[Loja] = " + crtNumero(arrLoja) + " AND (SELECT SUM([Entrada]) - SUM([Saida]) FROM [Conta Corrente Assinada] WHERE [Código Cliente] = C.[Código Cliente] AND [Loja] = C.[Loja]) < 0 "
                SQLc = SQLc + "ORDER BY "
                SQLc = SQLc + vbTab + "C.[Código Cliente]"
            End If

            'Carrega um dataset com os códigos resultantes.
            DataSetM = New DataSet
            DataSetM = ComCLS.RetornaDataSet(Config.ConexaoDados, SQLc, False, True)

            ' ---- Nenhum registro nesta data.
            If DataSetM.Tables(0).Rows.Count = 0 Then
                MsgBox("Nenhum registro encontrado !", MsgBoxStyle.Exclamation, Config.paf_nome)
                Exit Function
            End If

            'Varre o resultado da otimização para fazer a impressão de todos os clientes.
            For LinhaM = 0 To DataSetM.Tables(0).Rows.Count - 1

                ' Printing below depends on SelectRegistro having loaded this customer's fields
                ' and grid, because ImprimeExtrato40Col reads only the screen.
                If SelectRegistro("Código", DataSetM.Tables(0).Rows(LinhaM).Item("Código Cliente"), "", True) Then

                    If Not ImprimeExtrato40Col(Config.ConexaoDados, "CAIXA", "C:\ms\misterchefnet\misterchefnet.ini", True) Then
                        ImprimeExtratoTodos40Col = False
                        Exit Function
                    End If

                End If

            Next LinhaM

            FrmClear(True, True, True)

            MsgBox("Impresso OK !", MsgBoxStyle.Information, Config.paf_nome)


            ImprimeExtratoTodos40Col = True

        Catch ex As Exception
            MsgBox(ex.Message)
        End Try

    End Function

    ''' <summary>
    ''' Builds a 40-column statement from the INI header, the grid rows, the balance and a fixed
    ''' trailer. It then sends the text either to the fiscal printer as a management report or to a
    ''' spool file named after this PC. arzCompleto True suppresses the success message for batch
    ''' use. The function returns True only after the text has been sent.
    ''' </summary>
    Function ImprimeExtrato40Col(ByVal StringConexao As String, ByVal NomePonto As String, ByVal arqINI As String, ByVal arzCompleto As Boolean) As Boolean
        ImprimeExtrato40Col = False

        Dim i As Integer

        Dim PontoIP As String
        Dim PontoMaquina As String

        Dim Arquivo As String

        Dim CabecalhoINI As String
        Dim Caixa40Col As String
        Dim Rodape40COL As String
        Dim NumeroArquivo As String

        Try

            'Inicializada as variáveis de impressão.
            Caixa40Col = Nullo

            CabecalhoINI = ComCLS.MontaCabecalhoArquivoImpressao(arqINI, NomePonto, Config.TerminalNumero)
            If Not ComCLS.CarregaFonteImpressao(StringConexao, NomePonto, arqINI, Config.TerminalNumero) Then
                ImprimeExtrato40Col = False
                Exit Function
            End If

            ' An empty header means the INI section for this print point could not be read, so
            ' printing stops before any text is built.
            If SeVazio(CabecalhoINI) Then
                MsgBox("Erro ao ler arquivo (" + arqINI + ") de impressão do ponto (" + NomePonto + ")", MsgBoxStyle.Critical, Config.paf_nome)
                Exit Function
            End If

            'Monta o texto de impressão.
            Caixa40Col = Caixa40Col + ComCLS.Normal + "========================================" + vbCrLf
            Caixa40Col = Caixa40Col + ComCLS.Normal + "        CONTA CORRENTE ASSINADA         " + vbCrLf
            Caixa40Col = Caixa40Col + ComCLS.Normal + "========================================" + vbCrLf
            ' Every body line starts with ComCLS.Normal, so each line carries its own font code
            ' rather than relying on the previous one.
            Caixa40Col = Caixa40Col + ComCLS.Normal + "Cliente: " + crtTextoFixo(txtCodigo.Text + " - " + txtNomeCliente.Text, 26, 1) + vbCrLf
            Caixa40Col = Caixa40Col + ComCLS.Normal + "Cupom     Data         Credito    Debito" + vbCrLf
            Caixa40Col = Caixa40Col + ComCLS.Normal + "========  ==========  ========  ========" + vbCrLf
            For i = 0 To GridView2.DataRowCount - 1
                ' Each row uses widths 8+2+10+2+8+2+8 = 40, which matches the column-heading
                ' rulers above it. The amounts use a different crtTextoFixo mode (3) from the text
                ' columns (1).
                Caixa40Col = Caixa40Col + ComCLS.Normal + crtTextoFixo(GridView2.GetRowCellDisplayText(i, "Nº Cupom"), 8, 1) + Space(2) + crtTextoFixo(GridView2.GetRowCellDisplayText(i, "Data Caixa"), 10, 1) + Space(2) + crtTextoFixo(GridView2.GetRowCellDisplayText(i, "Entrada"), 8, 3) + Space(2) + crtTextoFixo(GridView2.GetRowCellDisplayText(i, "Saida"), 8, 3) + vbCrLf
            Next

            Caixa40Col = Caixa40Col + ComCLS.Normal + "                              ----------" + vbCrLf
            ' The "Saldo:" label is stripped from txtSaldoAtual so only the amount is printed. The
            ' 15-character caption plus 25 padded characters fills the 40-column line.
            Caixa40Col = Caixa40Col + ComCLS.Normal + "          Saldo" + crtTextoFixo(Replace(txtSaldoAtual.Text, "Saldo:", ""), 25, 3) + vbCrLf

            Caixa40Col = Caixa40Col + ComCLS.Normal + Space(1) + vbCrLf
            Caixa40Col = Caixa40Col + ComCLS.Normal + "========================================" + vbCrLf
            Caixa40Col = Caixa40Col + ComCLS.Normal + "        SISTEMA PRIRIRO MISTERCHEF         " + vbCrLf
            Caixa40Col = Caixa40Col + ComCLS.Normal + "=========================v." + Config.ConfigTextoVersao + "====" + vbCrLf

            Rodape40COL = Nullo
            NumeroArquivo = Nullo

            'Imprime ou não o cabeçalho pela impressora fiscal.
            If Not ComCLS.VerificaImprimirECF(False) Then
                Rodape40COL = Rodape40COL + "997" + CampoLeINI("IMPRESSORA " + NomePonto, "Avanco", "8", arqINI) + vbCrLf
                If CampoLeINI("IMPRESSORA " + NomePonto, "Corte", "0", arqINI) = "1" Then
                    ' If the cut code cannot be found for the model, the whole print is cancelled
                    ' rather than sent without a cut.
                    If Not ComCLS.ProcuraCampos1("Corte Parcial", StringConexao, "ImpressoraCaracteres " + crtTexto(CampoLeINI("IMPRESSORA " + NomePonto, "Modelo", "MECAF 402", arqINI)), False) Then
                        ImprimeExtrato40Col = False
                        Exit Function
                    End If
                    NumeroArquivo = ComCLS.Retorno1
                    Rodape40COL = Rodape40COL + "998" + NumeroArquivo + vbCrLf
                End If
                Rodape40COL = Rodape40COL + "999"
            Else
                ' For the fiscal printer, the statement is prefixed with a blank line and passed
                ' through ExpandidoECF with the expanded and normal font codes.
                ComCLS.TextoCaixaECF = ComCLS.ExpandidoECF(Config.Config_Perifericos_Modelo_ECF, Space(1) + vbCrLf + Caixa40Col, ComCLS.Expandido, ComCLS.Normal, "C:\ms\misterchefnet\misterchefnet.ini", "")
            End If

            ' The fiscal report is used only when an ECF is in use and its text is not empty; in
            ' every other case the text goes to a spool file.
            If ComCLS.UsandoECF And Not SeVazio(ComCLS.TextoCaixaECF) Then
                'Se estiver imprimindo GERENCIAL e Usando ECF.
                If Not UsarECF.ImprimeRelatorioGerencialECF(Config.Config_Perifericos_Modelo_ECF, ComCLS.TextoCaixaECF, "Gerenciais", Config.ConfigEstado, ComCLS.comTempECF, Config.Config_Perifericos_Serie_ECF, Config.ConexaoDadosLocal, Config.Config_Data_Movimento_ECF, Config.CaixaNumero, ConfigLoja, Config.Config_Perifericos_Numero_ECF, True, ComCLS.Verifica_GECF_Remoto(), True, "") Then
                    ImprimeExtrato40Col = False
                    Exit Function
                End If
                ' ECF_OK is set only after the management report succeeds.
                ECF_OK = True
            Else
                'Pegando o nome do computador.
                PontoMaquina = Config.ConsultaNomePC()

                'Pegando o Número da Máquina a partir do arquivo INI.
                PontoIP = CampoLeINI("IMPRESSORA " + NomePonto, "Maquina", Config.ConsultaNomePC(), arqINI)

                'Pegando o número do arquivo de IMPRESSÃO
                NumeroArquivo = ComCLS.ControleImpressaoRetornaNumero(PontoMaquina)

                ' If the INI "Maquina" value matches this PC, the file goes to the local spool
                ' folder; otherwise it goes to that machine's Spool share. For example, PC CAIXA1,
                ' Maquina COZINHA and file number 12 give \\COZINHA\Spool\CAIXA112.txt.
                If Trim(UCase(PontoIP)) = Config.ConsultaNomePC() Then
                    Arquivo = "C:\Ms\Spool\" + PontoMaquina + NumeroArquivo + ".txt"
                Else
                    Arquivo = "\\" + PontoIP + "\Spool\" + PontoMaquina + NumeroArquivo + ".txt"
                End If

                ' The header, body and footer are written as one file. A write failure exits
                ' without the success message and returns False.
                If Not ComCLS.WriteFileIO(Arquivo, CabecalhoINI + Caixa40Col + Rodape40COL, True) Then
                    MsgBox("Erro ao imprimir no computador (" + PontoIP + ")" + vbCr + MENSAGEM_ERRO, MsgBoxStyle.Critical, Config.paf_nome)
                    Exit Function
                End If

            End If

            If Not arzCompleto Then MsgBox("Impresso OK !", MsgBoxStyle.Information, Config.paf_nome)

            ImprimeExtrato40Col = True

        Catch ex As Exception
            MsgBox(ex.Message)
        End Try

    End Function


    ''' <summary>
    ''' Passing False always opens a preview, whatever printer is chosen.
    ''' </summary>
    Private Sub btnMenuExtrato80Col_ItemClick(ByVal sender As System.Object, ByVal e As DevExpress.XtraBars.ItemClickEventArgs) Handles btnMenuExtrato80Col.ItemClick
        Try

            ImprimeExtrato80Col(False)

        Catch ex As Exception

        End Try
    End Sub

    ''' <summary>
    ''' Prints GridControl1 as a portrait page report with a title, a date range, an image and page
    ''' numbers. The grid's cell fonts are switched to 8.25 pt black only while the document is
    ''' built, and Finally restores the 18 pt bold navy screen look even after an error. With
    ''' arzImpresso True and a printer chosen, the print dialog opens; otherwise a preview opens.
    ''' </summary>
    Private Function ImprimeExtrato80Col(ByVal arzImpresso As Boolean) As Boolean
        ImprimeExtrato80Col = False

        Dim prt As PrintableComponentLink
        Dim hf As PageHeaderFooter
        Dim pfar As PageFooterArea

        Try

            ' This empty check also keeps the date lookups below from asking for row −1.
            If GridView2.DataRowCount = 0 Then
                MsgBox("Lista sem dados para ser impresso !", MsgBoxStyle.Exclamation, Config.paf_nome)
                Exit Function
            End If
            Me.Cursor = Cursors.WaitCursor

            prt = New PrintableComponentLink(New DevExpress.XtraPrinting.PrintingSystem())
            prt.Component = GridControl1

            'Títulos
            TituloRelatorio = "Extrato Cliente: " + txtCodigo.Text + " - " + txtNomeCliente.Text
            ' The period shown is the displayed date of the first and last rows, so it relies on
            ' the grid's current row order.
            arzDataUmRelatorio = GridView2.GetRowCellDisplayText(0, "Data Caixa")
            arzDataDoisRelatorio = GridView2.GetRowCellDisplayText(GridView2.DataRowCount - 1, "Data Caixa")

            ' The title, dates and image are all set before CreateDocument, which is what builds
            ' the pages and their headers.
            AddHandler prt.CreateInnerPageHeaderArea, AddressOf Link_CreateInnerPageHeaderArea
            pfar = New PageFooterArea()
            ' [Page #] and [Pages #] are placeholders that DevExpress fills with the page number
            ' and page count.
            pfar.Content.Add("Página [Page #] of [Pages #]")
            pfar.LineAlignment = BrickAlignment.Near
            hf = New PageHeaderFooter(Nothing, pfar)

            'Carrega a figura da tela para a impressão.
            Figura = PictureBox1.Image

            prt.PageHeaderFooter = hf
            ' The top margin (110) is larger than the bottom (70) to leave room for the inner page
            ' header.
            prt.Margins.Bottom = 70
            prt.Margins.Top = 110
            prt.Margins.Left = 10
            prt.Margins.Right = 10

            'Ajustes de impressão das células da grade.
            Col_Cupom.AppearanceCell.Font = New Font("Arial", 8.25, FontStyle.Regular)
            Col_Cupom.AppearanceCell.ForeColor = Color.Black

            Col_DataCaixa.AppearanceCell.Font = New Font("Arial", 8.25, FontStyle.Regular)
            Col_DataCaixa.AppearanceCell.ForeColor = Color.Black

            Col_Entrada.AppearanceCell.Font = New Font("Arial", 8.25, FontStyle.Regular)
            Col_Entrada.AppearanceCell.ForeColor = Color.Black

            Col_Saida.AppearanceCell.Font = New Font("Arial", 8.25, FontStyle.Regular)
            Col_Saida.AppearanceCell.ForeColor = Color.Black


            prt.Landscape = False
            prt.PrintingSystem.ShowMarginsWarning = False
            ' CreateDocument must run after the font changes above, because the document captures
            ' the cell appearance at this point.
            prt.CreateDocument()

            If arzImpresso Then
                If SeVazio(ImpressoraEscolhida) Then
                    prt.ShowPreviewDialog()
                    ImprimeExtrato80Col = True
                    Exit Function
                Else
                    prt.PrintDlg()
                    ImprimeExtrato80Col = True
                End If
            Else
                prt.ShowPreviewDialog()
                ImprimeExtrato80Col = True
            End If


        Catch ex As Exception
            MsgBox(ex.Message)
        Finally
            'Ajustes de impressão das células da grade.
            Col_Cupom.AppearanceCell.Font = New Font("Arial", 18, FontStyle.Bold)
            Col_Cupom.AppearanceCell.ForeColor = Color.Navy

            Col_DataCaixa.AppearanceCell.Font = New Font("Arial", 18, FontStyle.Bold)
            Col_DataCaixa.AppearanceCell.ForeColor = Color.Navy

            Col_Entrada.AppearanceCell.Font = New Font("Arial", 18, FontStyle.Bold)
            Col_Entrada.AppearanceCell.ForeColor = Color.Navy

            Col_Saida.AppearanceCell.Font = New Font("Arial", 18, FontStyle.Bold)
            Col_Saida.AppearanceCell.ForeColor = Color.Navy

            ' prt is Nothing if an exception occurred before it was created, so it is disposed
            ' only when it exists. Its printing system is disposed separately.
            If prt IsNot Nothing Then
                prt.PrintingSystem.Dispose()
                prt.Dispose()
            End If

            Me.Cursor = Cursors.Default
        End Try

    End Function

#End Region

#Region " Menu "
    Private Sub btnMenuMarcarTodos_ItemClick(ByVal sender As System.Object, ByVal e As DevExpress.XtraBars.ItemClickEventArgs) Handles btnMenuMarcarTodos.ItemClick
        Try

            CampoClique(True)
        Catch ex As Exception

        End Try
    End Sub

    Private Sub btnMenuDesmarcarTodos_ItemClick(ByVal sender As System.Object, ByVal e As DevExpress.XtraBars.ItemClickEventArgs) Handles btnMenuDesmarcarTodos.ItemClick
        Try

            CampoClique(False)
        Catch ex As Exception

        End Try
    End Sub

    ''' <summary>
    ''' Sets the "Marcar" cell by row index on every data row of GridView2; an empty grid changes
    ''' nothing. An exception is swallowed, so a failure partway leaves the earlier rows already
    ''' changed.
    ''' </summary>
    Private Sub CampoClique(ByVal Marcar As Boolean)

        Dim i As Integer


        Try
            For i = 0 To GridView2.DataRowCount - 1
                GridView2.SetRowCellValue(i, "Marcar", Marcar)
            Next


        Catch ex As Exception

        End Try

    End Sub
#End Region

End Class
