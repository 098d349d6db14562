' Shows each product's sales broken down by hour of the day in a grid, and prints the same figures
' as a grouped text report. Load and every change to the filter controls only enable Timer1. Its
' Tick handler runs the stored procedure with the current filters, binds the result to the grid
' and calls FrmEsconde to hide hour columns whose footer total is not positive. The print button
' calls PrintProdutoVendido, which walks the grid's displayed rows in view order and builds group,
' subgroup and product sections with running totals. It then writes the text to a spool file or
' sends it through the ECF routine.
Imports ClassesDraveDex.Configuracoes
Imports System.Drawing.Printing
Imports ClassesDraveDex
Imports Util
Imports Util.Conversoes.Converters
Imports ClassesDraveDex.ClasseFuncoesGerais
Imports TorneVan
Partial Public Class FRM_Visualiza_Produto_Por_Hora
    Inherits DevExpress.XtraEditors.XtraForm

    Friend WithEvents cboTodos As DevExpress.XtraEditors.ComboBoxEdit
    Friend WithEvents GridView2 As DevExpress.XtraGrid.Views.Grid.GridView
    ''' <summary>
    ''' Col00 to Col23 are the hour columns, one per hour. FrmEsconde shows or hides each one from
    ''' its footer summary after every reload.
    ''' </summary>
    Friend WithEvents Col00 As DevExpress.XtraGrid.Columns.GridColumn
    Friend WithEvents Col01 As DevExpress.XtraGrid.Columns.GridColumn
    Friend WithEvents Col02 As DevExpress.XtraGrid.Columns.GridColumn
    Friend WithEvents Col03 As DevExpress.XtraGrid.Columns.GridColumn
    Friend WithEvents Col04 As DevExpress.XtraGrid.Columns.GridColumn
    Friend WithEvents Col05 As DevExpress.XtraGrid.Columns.GridColumn
    Friend WithEvents Col06 As DevExpress.XtraGrid.Columns.GridColumn
    Friend WithEvents Col07 As DevExpress.XtraGrid.Columns.GridColumn
    Friend WithEvents Col08 As DevExpress.XtraGrid.Columns.GridColumn
    Friend WithEvents Col09 As DevExpress.XtraGrid.Columns.GridColumn
    Friend WithEvents Col10 As DevExpress.XtraGrid.Columns.GridColumn
    Friend WithEvents Col11 As DevExpress.XtraGrid.Columns.GridColumn
    Friend WithEvents Col12 As DevExpress.XtraGrid.Columns.GridColumn
    Friend WithEvents Col13 As DevExpress.XtraGrid.Columns.GridColumn
    Friend WithEvents Col14 As DevExpress.XtraGrid.Columns.GridColumn
    Friend WithEvents Col15 As DevExpress.XtraGrid.Columns.GridColumn
    Friend WithEvents Col16 As DevExpress.XtraGrid.Columns.GridColumn
    Friend WithEvents Col17 As DevExpress.XtraGrid.Columns.GridColumn
    Friend WithEvents Col18 As DevExpress.XtraGrid.Columns.GridColumn
    Friend WithEvents Col19 As DevExpress.XtraGrid.Columns.GridColumn
    Friend WithEvents Col20 As DevExpress.XtraGrid.Columns.GridColumn
    Friend WithEvents Col21 As DevExpress.XtraGrid.Columns.GridColumn
    Friend WithEvents Col22 As DevExpress.XtraGrid.Columns.GridColumn
    Friend WithEvents Col23 As DevExpress.XtraGrid.Columns.GridColumn
    ''' <summary>
    ''' Acts as a one-shot reload trigger. Any number of Enabled = True calls made before it fires
    ''' collapse into a single Tick, because Tick turns the timer off first.
    ''' </summary>
    Friend WithEvents Timer1 As System.Windows.Forms.Timer
    Friend WithEvents chkCaixa As Stimulsoft.Controls.StiCheckBox
    Friend WithEvents chkValorQuantidade As Stimulsoft.Controls.StiCheckBox
    ' the other controls InitializeComponent creates
    Friend WithEvents BarDockControl1 As DevExpress.XtraBars.BarDockControl
    Friend WithEvents BarDockControl2 As DevExpress.XtraBars.BarDockControl
    Friend WithEvents BarDockControl3 As DevExpress.XtraBars.BarDockControl
    Friend WithEvents BarDockControl4 As DevExpress.XtraBars.BarDockControl
    Friend WithEvents BarSubItem1 As DevExpress.XtraBars.BarSubItem
    Friend WithEvents ColCaixa As DevExpress.XtraGrid.Columns.GridColumn
    Friend WithEvents ColCodigo As DevExpress.XtraGrid.Columns.GridColumn
    Friend WithEvents ColGrupo As DevExpress.XtraGrid.Columns.GridColumn
    Friend WithEvents ColProduto As DevExpress.XtraGrid.Columns.GridColumn
    Friend WithEvents ColSubgrupo As DevExpress.XtraGrid.Columns.GridColumn
    Friend WithEvents ColTotalDia As DevExpress.XtraGrid.Columns.GridColumn
    Friend WithEvents GridControl1 As DevExpress.XtraGrid.GridControl
    Friend WithEvents GridView3 As DevExpress.XtraGrid.Views.Grid.GridView
    Friend WithEvents PanelControl1 As DevExpress.XtraEditors.PanelControl
    Friend WithEvents PictureBox1 As System.Windows.Forms.PictureBox
    Friend WithEvents RepositoryItemCalcEdit2 As DevExpress.XtraEditors.Repository.RepositoryItemCalcEdit
    Friend WithEvents RepositoryItemImageEdit1 As DevExpress.XtraEditors.Repository.RepositoryItemImageEdit
    Friend WithEvents RepositoryItemLookUpEdit1 As DevExpress.XtraEditors.Repository.RepositoryItemLookUpEdit
    Friend WithEvents RepositoryItemTextEdit3 As DevExpress.XtraEditors.Repository.RepositoryItemTextEdit
    Friend WithEvents barMenu As DevExpress.XtraBars.Bar
    Friend WithEvents bmrMenu As DevExpress.XtraBars.BarManager
    Friend WithEvents btnFim As DevExpress.XtraBars.BarButtonItem
    Friend WithEvents btnMenuImprime As DevExpress.XtraBars.BarButtonItem
    Friend WithEvents dlfMenu As DevExpress.LookAndFeel.DefaultLookAndFeel
    Friend WithEvents imlMenu As System.Windows.Forms.ImageList
    Friend WithEvents lblAguarde As DevExpress.XtraEditors.LabelControl
    Friend WithEvents lblExibir As DevExpress.XtraEditors.LabelControl
    Friend WithEvents lblRodape As DevExpress.XtraEditors.LabelControl

    Public Sub New()
        InitializeComponent()
    End Sub

    ''' <summary>
    ''' As the products-sold screen: nothing loads here, Timer1 loads the grid once the form shows.
    ''' </summary>
    Private Sub FRM_Visualiza_Produto_Por_Hora_Load(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles MyBase.Load
        ' Setting SelectedIndex raises cboTodos_SelectedIndexChanged, which also enables Timer1;
        ' both requests still yield one load.
        Try
            cboTodos.SelectedIndex = 1
            lblAguarde.Visible = True
            Timer1.Enabled = True
        Catch ex As Exception
        End Try
    End Sub

    ''' <summary>
    ''' Loads the products sold per hour (quantity or value, per register or not, received only or
    ''' all) and shows the hours that sold.
    ''' </summary>
    Private Sub Timer1_Tick(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles Timer1.Tick
        Try
            ' Disabling first makes each enable produce exactly one load, even if the query below
            ' is slow or fails.
            Timer1.Enabled = False
            Me.Cursor = Cursors.WaitCursor
            Dim tabela As New DataTable
            ' The connection and command are disposed when the Using block ends, before the grid
            ' is bound. The filled DataTable stays usable on its own.
            Using cn As New SqlClient.SqlConnection(Config.ConexaoDadosLocal), cmd As New SqlClient.SqlCommand("Visualiza_Produto_Por_Hora_Select", cn)
                cmd.CommandType = CommandType.StoredProcedure
                ' Val reads only the leading numeric part of the configured store, so "12A"
                ' becomes 12 and a non-numeric value becomes 0.
                cmd.Parameters.AddWithValue("@Loja", CInt(Val(ClasseFuncoesGerais.ConfigLoja)))
                cmd.Parameters.AddWithValue("@Valor", Not chkValorQuantidade.Checked)
                cmd.Parameters.AddWithValue("@PorCaixa", chkCaixa.Checked)
                ' Index 0 of the combo sends True; every other index, including 1 set in Load,
                ' sends False.
                cmd.Parameters.AddWithValue("@Todos", cboTodos.SelectedIndex = 0)
                Using da As New SqlClient.SqlDataAdapter(cmd)
                    da.Fill(tabela)
                End Using
            End Using
            ' Replacing the DataSource rebuilds the grid's rows and footer summaries, which
            ' FrmEsconde then reads.
            GridControl1.DataSource = tabela
            ' Register visibility follows the checkbox as it stood when this load ran, matching
            ' the @PorCaixa value just sent.
            ColCaixa.Visible = chkCaixa.Checked
            ' This must run after binding, because it decides visibility from the freshly computed
            ' column summaries.
            FrmEsconde()
        Catch ex As Exception
            ' On failure the grid keeps whatever data it showed before, and the Finally block
            ' still clears the wait label and cursor.
            MsgBox(ex.Message, MsgBoxStyle.Critical, Config.paf_nome)
        Finally
            lblAguarde.Visible = False
            Me.Cursor = Cursors.Default
        End Try
    End Sub

#Region " Funções Impressão "
    '=============================================================================

    Private Function PrintProdutoVendido(ByVal PontoProducao As String, _
                                         ByVal ArquivoIni As String, _
                                         ByVal Terminal As String) As Boolean
        ' Every early Exit Function and every caught exception leaves this False; only a completed
        ' print reaches the True assignment near the end.
        PrintProdutoVendido = False
        Try
            Dim Comando As String
            Dim Cabecalho As String
            Dim Detalhe As String
            Dim Resultado As String
            Dim TotalGrupo As Decimal

            ' DataRowCount counts the rows the view currently holds, so a grid emptied by the
            ' query or by a view filter stops printing here.
            If GridView2.DataRowCount = 0 Then
                MontaMsgBox("Lista sem dados !", 2, Config.paf_nome)
                Exit Function
            End If
            Me.Cursor = Cursors.WaitCursor

            ' Loads the printer font settings from the database and the INI file. The Normal,
            ' Expandido and PulaLinhaImpressao sequences used below come from ComCLS.
            Call ComCLS.CarregaFonteImpressao(Config.ConexaoDadosLocal, PontoProducao, ArquivoIni, Config.TerminalNumero)

            Cabecalho = ComCLS.MontaCabecalhoArquivoImpressao(ArquivoIni, PontoProducao, Terminal)

            Detalhe = ComCLS.Normal & "========================================" & ComCLS.PulaLinhaImpressao
            Detalhe = Detalhe & ComCLS.Expandido & " PROD VENDIDOS HORA " & ComCLS.PulaLinhaImpressao
            Detalhe = Detalhe & ComCLS.Normal & "========================================" & ComCLS.PulaLinhaImpressao
            Detalhe = Detalhe & ComCLS.Normal & "Data: " & Now.ToShortDateString & " " & Now.ToShortTimeString & ComCLS.PulaLinhaImpressao
            Detalhe = Detalhe & ComCLS.Normal & ComCLS.PulaLinhaImpressao
            Dim intCasa As Integer

            Dim Linha As Integer
            Dim j As Integer

            Dim subx As Decimal = 0
            Dim Nao As Boolean = False

            ' The hour header on each product shows the checkbox caption. In the 2-decimal mode it
            ' is shifted three spaces right.
            Dim Flag = chkValorQuantidade.Text
            If chkValorQuantidade.Checked = True Then
                intCasa = 3
            Else
                intCasa = 2
                Flag = Space(3) & Flag
            End If

            ' These hold the previous row's display text so each row can detect a group, subgroup
            ' or product change. They start as Nothing, which VB compares equal to an empty
            ' string, so a first row with a blank group prints no group header.
            Dim mGrupo As String
            Dim mSubGrupo As String
            Dim mProduto As String
            Dim PrimeiraVez As Boolean = False
            ' Rows are read as displayed text in view order, so the grid's current sorting decides
            ' where group and subgroup breaks fall. Example: rows A/X total 5, A/Y total 3, B/Z
            ' total 2 print subgroup 5 at the Y break, then subgroup 3 and group 8 at the B break,
            ' and finally subgroup 2 and group 2 after the loop.
            For Linha = 0 To GridView2.DataRowCount - 1
                If mGrupo = GridView2.GetRowCellDisplayText(Linha, "Grupo") Then
                Else
                    ' On a group change, the open subgroup total is flushed into the group total
                    ' before the group total itself is printed. Subgroup totals and group totals
                    ' are printed only when greater than zero.
                    If subx > 0 Then
                        Detalhe = Detalhe & ComCLS.Normal & "----------------------------------------" & ComCLS.PulaLinhaImpressao
                        Detalhe = Detalhe & ComCLS.Expandido & "    TOTAL SUBGRUPO:    " & Formata_Texto_Fixo(FormataDecimal(subx, intCasa), 10, 3) & ComCLS.PulaLinhaImpressao

                        Detalhe = Detalhe & ComCLS.Normal & " " & ComCLS.PulaLinhaImpressao
                        TotalGrupo = TotalGrupo + subx
                        subx = 0
                    End If
                    If TotalGrupo > 0 Then
                        Detalhe = Detalhe & ComCLS.Normal & "----------------------------------------" & ComCLS.PulaLinhaImpressao
                        Detalhe = Detalhe & ComCLS.Expandido & "TOTAL GRUPO:           " & Formata_Texto_Fixo(FormataDecimal(TotalGrupo, intCasa), 10, 3) & ComCLS.PulaLinhaImpressao
                        Detalhe = Detalhe & ComCLS.Normal & " " & ComCLS.PulaLinhaImpressao
                        TotalGrupo = 0
                    End If
                    ' Group and subgroup names are padded or cut to 20 characters by
                    ' Formata_Texto_Fixo.
                    Detalhe = Detalhe & ComCLS.Expandido & Formata_Texto_Fixo("G:" & GridView2.GetRowCellDisplayText(Linha, "Grupo"), 20, 1) & ComCLS.PulaLinhaImpressao
                    Detalhe = Detalhe & ComCLS.Expandido & "========================================" & ComCLS.PulaLinhaImpressao
                    mGrupo = GridView2.GetRowCellDisplayText(Linha, "Grupo")
                    ' Forces a subgroup header below on this row, even when the new group's first
                    ' subgroup has the same name as the last one printed.
                    PrimeiraVez = True
                End If

                ' When this is reached right after a group change, subx was already flushed above,
                ' so no second subgroup total is printed.
                If (mSubGrupo = GridView2.GetRowCellDisplayText(Linha, "Subgrupo")) = False Or PrimeiraVez = True Then
                    If subx > 0 And Nao = False Then
                        Detalhe = Detalhe & ComCLS.Normal & "----------------------------------------" & ComCLS.PulaLinhaImpressao
                        Detalhe = Detalhe & ComCLS.Expandido & "    TOTAL SUBGRUPO:    " & Formata_Texto_Fixo(FormataDecimal(subx, intCasa), 10, 3) & ComCLS.PulaLinhaImpressao
                        Detalhe = Detalhe & ComCLS.Normal & " " & ComCLS.PulaLinhaImpressao
                        TotalGrupo = TotalGrupo + subx

                        subx = 0
                    End If
                    Detalhe = Detalhe & ComCLS.Expandido & Formata_Texto_Fixo("  S:" & GridView2.GetRowCellDisplayText(Linha, "Subgrupo"), 20, 1) & ComCLS.PulaLinhaImpressao
                    Detalhe = Detalhe & ComCLS.Normal & "========================================" & ComCLS.PulaLinhaImpressao
                    mSubGrupo = GridView2.GetRowCellDisplayText(Linha, "Subgrupo")
                End If

                ' A product header is printed only when the name differs from the previous row.
                ' Consecutive rows of the same product, such as one per register, are listed under
                ' a single header.
                If mProduto = GridView2.GetRowCellDisplayText(Linha, "Nome Produto") Then
                Else
                    Detalhe = Detalhe & ComCLS.Expandido & Formata_Texto_Fixo("Prod.: " & GridView2.GetRowCellDisplayText(Linha, "Nome Produto"), 20, 1) & ComCLS.PulaLinhaImpressao
                    Detalhe = Detalhe & ComCLS.Normal & "   Hora                " & Flag & ComCLS.PulaLinhaImpressao
                    Detalhe = Detalhe & ComCLS.Normal & "----------------------------------------" & ComCLS.PulaLinhaImpressao
                    mProduto = GridView2.GetRowCellDisplayText(Linha, "Nome Produto")
                End If

                ' Steps 0 to 23 read the hour columns by field names "00" to "23", formatted from
                ' j; for example, j = 7 reads "07". Step 24 prints the row's Total and adds it to
                ' the subgroup sum.
                For j = 0 To 24
                    If j = 24 Then
                        ' The subgroup sum is built from the rounded display value of Total, with
                        ' intCasa decimals, not from the raw data.
                        subx = subx + FormataDecimal(GridView2.GetRowCellDisplayText(Linha, "Total"), intCasa)
                        Detalhe = Detalhe & ComCLS.Normal & Space(3) & "Total" & Formata_Texto_Fixo(FormataDecimal(GridView2.GetRowCellDisplayText(Linha, "Total"), intCasa), 22, 3) & ComCLS.PulaLinhaImpressao
                    Else
                        ' Only hours whose displayed value is greater than zero get a line. The
                        ' display text is converted to a number implicitly for this comparison.
                        If GridView2.GetRowCellDisplayText(Linha, CDbl2(j).ToString("00")) > 0 Then
                            Detalhe = Detalhe & ComCLS.Normal & Space(3) & CDbl2(j).ToString("00") & Formata_Texto_Fixo(FormataDecimal(GridView2.GetRowCellDisplayText(Linha, CDbl2(j).ToString("00")), intCasa), 25, 3) & ComCLS.PulaLinhaImpressao
                        End If
                    End If
                Next
                ' The blank line separates products. Resetting PrimeiraVez lets the next row skip
                ' the subgroup header unless the subgroup name changes.
                Detalhe = Detalhe & ComCLS.Normal & ComCLS.PulaLinhaImpressao
                PrimeiraVez = False
            Next
            ' The last subgroup and group are still open after the loop and are closed here the
            ' same way as at a group change.
            If subx > 0 Then
                Detalhe = Detalhe & ComCLS.Normal & "----------------------------------------" & ComCLS.PulaLinhaImpressao
                Detalhe = Detalhe & ComCLS.Expandido & "    TOTAL SUBGRUPO:    " & Formata_Texto_Fixo(FormataDecimal(subx, intCasa), 10, 3) & ComCLS.PulaLinhaImpressao
                Detalhe = Detalhe & ComCLS.Normal & " " & ComCLS.PulaLinhaImpressao
                TotalGrupo = TotalGrupo + subx
                subx = 0
            End If
            If TotalGrupo > 0 Then
                Detalhe = Detalhe & ComCLS.Normal & "----------------------------------------" & ComCLS.PulaLinhaImpressao
                Detalhe = Detalhe & ComCLS.Expandido & "TOTAL GRUPO:           " & Formata_Texto_Fixo(FormataDecimal(TotalGrupo, intCasa), 10, 3) & ComCLS.PulaLinhaImpressao
                Detalhe = Detalhe & ComCLS.Normal & " " & ComCLS.PulaLinhaImpressao
                TotalGrupo = 0
            End If

            Dim Versao As String = "V." & Config.ConfigTextoVersao
            Detalhe = Detalhe & ComCLS.Normal & "==PRIRIRO SELLERIO=" & Versao & "=" & ComCLS.PulaLinhaImpressao

            ' Outside ECF mode a trailing command block is appended after the report text. It
            ' always ends with a "999" line, and a "998" line with the cut characters is added
            ' only when the INI cut setting is "1".
            If ComCLS.VerificaImprimirECF(False) = False Then
                Comando = "997" & ComCLS.MontaAvancoArquivoImpressao(ArquivoIni, PontoProducao, Terminal) & ComCLS.PulaLinhaImpressao
                Dim lCorte As String = ComCLS.MontaCorteArquivoImpressao(ArquivoIni, PontoProducao, Terminal)
                If lCorte = "1" Then
                    ' The cut characters are looked up for the printer model named in the INI
                    ' file. If the lookup fails, the print is abandoned before any file is
                    ' written.
                    If ComCLS.ProcuraCampos1("Corte Parcial", Config.ConexaoDados, "ImpressoraCaracteres " & Formata_Texto_Dados(ComCLS.MontaModeloArquivoImpressao(ArquivoIni, PontoProducao, Terminal)), False) = False Then
                        MontaMsgBox("Erro ao carregar o caracter de corte!", 3, Config.paf_nome)
                        Exit Function
                    End If
                    Resultado = ComCLS.Retorno1
                    Comando = Comando & "998" & Resultado & ComCLS.PulaLinhaImpressao 'gera o corte do papel
                End If
                Comando = Comando & "999"
            End If

            If ComCLS.VerificaImprimirECF(False) = False Then   'imprime conforme arquivo INI
                Dim pPCNome As String = Config.ConsultaNomePC
                Dim pIniImpressora As String = ComCLS.MontaDestinoArquivoImpressao(ArquivoIni, PontoProducao, Terminal)
                Dim SpoolNumero As String
                Dim pDestino As String
                SpoolNumero = ComCLS.ControleImpressaoRetornaNumero(pPCNome)
                ' Only the INI printer name is trimmed and upper-cased. When it matches this PC's
                ' name, the file goes to the local spool folder; otherwise it goes to the spool
                ' share on the named computer.
                If Trim(UCase(pIniImpressora)) = Config.ConsultaNomePC Then
                    ' The file name is this PC's name plus the number returned by
                    ' ControleImpressaoRetornaNumero.
                    pDestino = "C:\Ms\Spool\" & pPCNome & SpoolNumero & ".txt"
                Else
                    pDestino = "\\" & pIniImpressora & "\Spool\" & pPCNome & SpoolNumero & ".txt"
                End If
                ' Header, report body and command block are written as one text file; a failed
                ' write reports the target computer and stops.
                If FileIO.Grava_Arquivo_Texto(pDestino, Cabecalho & Detalhe & Comando) = False Then
                    MontaMsgBox("Erro ao tentar imprimir no computador: " & pIniImpressora & Chr(13) & MENSAGEM_ERRO, 3, Config.paf_nome)
                    Exit Function
                End If
            Else

                ' In ECF mode the Expandido/Normal markers are converted by ExpandidoECF, and no
                ' command block is sent. The text goes to ImprimeRelatorioGerencialECF with a
                ' leading blank line.
                Detalhe = ComCLS.ExpandidoECF(Config.Config_Perifericos_Modelo_ECF, Detalhe, ComCLS.Expandido, ComCLS.Normal, "C:\ms\dravedex\dravedex.ini", "")
                If UsarECF.ImprimeRelatorioGerencialECF(Config.Config_Perifericos_Modelo_ECF, _
                                                    " " & ComCLS.PulaLinhaImpressao & Detalhe, _
                                                    "Gerenciais", _
                                                     Config.ConfigEstado, _
                                                      ComCLS.comTempECF, _
                                                      Config.Config_Perifericos_Serie_ECF, _
                                                      Config.ConexaoDadosLocal, _
                                                      Config.Config_Data_Movimento_ECF, _
                                                      Config.CaixaNumero, _
                                                      ConfigLoja, _
                                                      Config.Config_Perifericos_Numero_ECF, _
                                                      True, _
                                                      ComCLS.Verifica_GECF_Remoto(), _
                                                      True, _
                                                      "") = False Then   'imprime no ECF 
                    MontaMsgBox("Erro ao imprimir no ECF!", 3, "ECF")
                    Exit Function
                End If
            End If

            ' Blocks the UI thread for two seconds before the success message appears.
            System.Threading.Thread.Sleep(2000)
            MontaMsgBox("Impresso OK!", 1, Config.paf_nome)
            PrintProdutoVendido = True
        Catch ex As Exception
            ' Exceptions are both shown to the user and recorded through MontaInsertErro, and the
            ' function returns False.
            MontaMsgErro(ex.Message, True)
            MontaInsertErro(ex.Message)
        Finally
            Me.Cursor = Cursors.Default
        End Try
    End Function

    '=============================================================================
#End Region

    ''' <summary>
    ''' Errors while closing are ignored.
    ''' </summary>
    Private Sub FechaTela()
        Try
            Me.Close()
            Exit Sub
        Catch ex As Exception
        End Try
    End Sub

    ''' <summary>
    ''' Either state of the box schedules a reload, since quantity and value need different query
    ''' results and decimal places.
    ''' </summary>
    Private Sub chkValorQuantidade_CheckedChanged(ByVal sender As Object, ByVal e As System.EventArgs) Handles chkValorQuantidade.CheckedChanged
        Try
            If chkValorQuantidade.Checked = True Then
                Timer1.Enabled = True
            Else
                Timer1.Enabled = True
            End If
        Catch ex As Exception
        End Try
    End Sub

    Private Sub cboTodos_SelectedIndexChanged(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles cboTodos.SelectedIndexChanged
        Try

            ' Unchecking chkCaixa here raises its own CheckedChanged, which also enables Timer1;
            ' the reload still happens only once.
            If cboTodos.Text = "Todos" Then
                chkCaixa.Checked = False
                chkCaixa.Enabled = False
            Else
                chkCaixa.Enabled = True
            End If
            Timer1.Enabled = True
        Catch ex As Exception
        End Try
    End Sub

    Private Sub chkCaixa_CheckedChanged(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles chkCaixa.CheckedChanged
        Try
            Timer1.Enabled = True
        Catch ex As Exception
        End Try
    End Sub

    ''' <summary>
    ''' Columns are checked in hour order and each visible one gets the next VisibleIndex from 1
    ''' upward, so the shown hours stay in sequence. Example: if only hours 08 and 12 sold, Col08
    ''' takes index 1 and Col12 takes index 2, and the other 22 are hidden.
    ''' </summary>
    Private Function FrmEsconde() As Boolean
        Try
            Dim PosLargura As Integer = 1
            ' The footer text is parsed with CDbl2, so a zero or negative total hides that hour.
            If CDbl2(Col00.SummaryText) > 0 Then
                Col00.Visible = True
                Col00.VisibleIndex = PosLargura
                PosLargura = PosLargura + 1
            Else
                Col00.Visible = False
            End If
            If CDbl2(Col01.SummaryText) > 0 Then
                Col01.Visible = True
                Col01.VisibleIndex = PosLargura
                PosLargura = PosLargura + 1
            Else
                Col01.Visible = False
            End If
            If CDbl2(Col02.SummaryText) > 0 Then
                Col02.Visible = True
                Col02.VisibleIndex = PosLargura
                PosLargura = PosLargura + 1
            Else
                Col02.Visible = False
            End If
            If CDbl2(Col03.SummaryText) > 0 Then
                Col03.Visible = True
                Col03.VisibleIndex = PosLargura
                PosLargura = PosLargura + 1
            Else
                Col03.Visible = False
            End If
            If CDbl2(Col04.SummaryText) > 0 Then
                Col04.Visible = True
                Col04.VisibleIndex = PosLargura
                PosLargura = PosLargura + 1
            Else
                Col04.Visible = False
            End If
            If CDbl2(Col05.SummaryText) > 0 Then
                Col05.Visible = True
                Col05.VisibleIndex = PosLargura
                PosLargura = PosLargura + 1
            Else
                Col05.Visible = False
            End If
            If CDbl2(Col06.SummaryText) > 0 Then
                Col06.Visible = True
                Col06.VisibleIndex = PosLargura
                PosLargura = PosLargura + 1
            Else
                Col06.Visible = False
            End If
            If CDbl2(Col07.SummaryText) > 0 Then
                Col07.Visible = True
                Col07.VisibleIndex = PosLargura
                PosLargura = PosLargura + 1
            Else
                Col07.Visible = False
            End If
            If CDbl2(Col08.SummaryText) > 0 Then
                Col08.Visible = True
                Col08.VisibleIndex = PosLargura
                PosLargura = PosLargura + 1
            Else
                Col08.Visible = False
            End If
            If CDbl2(Col09.SummaryText) > 0 Then
                Col09.Visible = True
                Col09.VisibleIndex = PosLargura
                PosLargura = PosLargura + 1
            Else
                Col09.Visible = False
            End If
            If CDbl2(Col10.SummaryText) > 0 Then
                Col10.Visible = True
                Col10.VisibleIndex = PosLargura
                PosLargura = PosLargura + 1
            Else
                Col10.Visible = False
            End If
            If CDbl2(Col11.SummaryText) > 0 Then
                Col11.Visible = True
                Col11.VisibleIndex = PosLargura
                PosLargura = PosLargura + 1
            Else
                Col11.Visible = False
            End If
            If CDbl2(Col12.SummaryText) > 0 Then
                Col12.Visible = True
                Col12.VisibleIndex = PosLargura
                PosLargura = PosLargura + 1
            Else
                Col12.Visible = False
            End If
            If CDbl2(Col13.SummaryText) > 0 Then
                Col13.Visible = True
                Col13.VisibleIndex = PosLargura
                PosLargura = PosLargura + 1
            Else
                Col13.Visible = False
            End If
            If CDbl2(Col14.SummaryText) > 0 Then
                Col14.Visible = True
                Col14.VisibleIndex = PosLargura
                PosLargura = PosLargura + 1
            Else
                Col14.Visible = False
            End If
            If CDbl2(Col15.SummaryText) > 0 Then
                Col15.Visible = True
                Col15.VisibleIndex = PosLargura
                PosLargura = PosLargura + 1
            Else
                Col15.Visible = False
            End If
            If CDbl2(Col16.SummaryText) > 0 Then
                Col16.Visible = True
                Col16.VisibleIndex = PosLargura
                PosLargura = PosLargura + 1
            Else
                Col16.Visible = False
            End If
            If CDbl2(Col17.SummaryText) > 0 Then
                Col17.Visible = True
                Col17.VisibleIndex = PosLargura
                PosLargura = PosLargura + 1
            Else
                Col17.Visible = False
            End If
            If CDbl2(Col18.SummaryText) > 0 Then
                Col18.Visible = True
                Col18.VisibleIndex = PosLargura
                PosLargura = PosLargura + 1
            Else
                Col18.Visible = False
            End If
            If CDbl2(Col19.SummaryText) > 0 Then
                Col19.Visible = True
                Col19.VisibleIndex = PosLargura
                PosLargura = PosLargura + 1
            Else
                Col19.Visible = False
            End If
            If CDbl2(Col20.SummaryText) > 0 Then
                Col20.Visible = True
                Col20.VisibleIndex = PosLargura
                PosLargura = PosLargura + 1
            Else
                Col20.Visible = False
            End If
            If CDbl2(Col21.SummaryText) > 0 Then
                Col21.Visible = True
                Col21.VisibleIndex = PosLargura
                PosLargura = PosLargura + 1
            Else
                Col21.Visible = False
            End If
            If CDbl2(Col22.SummaryText) > 0 Then
                Col22.Visible = True
                Col22.VisibleIndex = PosLargura
                PosLargura = PosLargura + 1
            Else
                Col22.Visible = False
            End If
            If CDbl2(Col23.SummaryText) > 0 Then
                Col23.Visible = True
                Col23.VisibleIndex = PosLargura
                PosLargura = PosLargura + 1
            Else
                Col23.Visible = False
            End If

        Catch ex As Exception
            MsgBox(ex.Message, MsgBoxStyle.Critical, Config.paf_nome)
        End Try
    End Function

    Private Sub btnFim_ItemClick(ByVal sender As System.Object, ByVal e As DevExpress.XtraBars.ItemClickEventArgs) Handles btnFim.ItemClick
        Try
            Call FechaTela()
        Catch ex As Exception
        End Try
    End Sub

    Private Sub btnMenuImprime_ItemClick(ByVal sender As System.Object, ByVal e As DevExpress.XtraBars.ItemClickEventArgs) Handles btnMenuImprime.ItemClick
        Try
            ' Always prints with the production point "CAIXA", the fixed INI file and this
            ' terminal's number. The Boolean result is not used here.
            Call PrintProdutoVendido("CAIXA", "C:\Ms\Dravedex\Dravedex.ini", Config.TerminalNumero)
        Catch ex As Exception
        End Try
    End Sub

End Class
