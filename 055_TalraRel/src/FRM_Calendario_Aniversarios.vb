' Shows a month calendar of client birthdays and, for a chosen day, lists the clients born on that
' day and month so they can be printed as a listing or as two-column mailing labels. On load the
' search dates are set to today and the calendar control is filled with per-day client counts for
' the configured store. A timer polls the calendar's selected date. A new date switches the search
' to birthday mode and runs FiltraGrade, which builds the SQL, loads GridControl2 and marks every
' returned row for mailing. The label printer reads that mailing mark row by row and draws into
' the form-wide PrintingSystem PS, while the listing builds its own PrintingSystem around the
' grid.
Imports FuncoesDados
Imports System.Data.SqlClient
Imports DevExpress.XtraPrinting
Imports DevExpress.XtraGrid.Views
Imports DevExpress.XtraGrid
Public Class FRM_Calendario_Aniversarios

    ''' <summary>
    ''' Form-wide printing system: PrintLabels draws into it and the label menu handler then
    ''' previews it. The listing printout creates a separate one.
    ''' </summary>
    Dim PS As New DevExpress.XtraPrinting.PrintingSystem()
    ''' <summary>
    ''' Tracks whether grid groups are currently expanded. It is set True only after a successful
    ''' load, matching the expansion that follows each grouping change.
    ''' </summary>
    Private Expandir As Boolean
    Dim DataVencimento As String
    Dim Taxa As String
    Dim ContaDeposito As String
    Dim Controle As String
    Dim DataCaixa As String
    Dim Caixa As String
    Dim Fechamento As String
    Dim TipoPagamento As String
    Dim ValorTotal As String
    Dim ValorLiquido As String
    Dim Cartao As Boolean
    Dim Ticket As Boolean
    Dim DestaqueAtraso As New DevExpress.Utils.AppearanceDefault(Color.White, Color.LightCoral, Color.Empty, Color.Red, System.Drawing.Drawing2D.LinearGradientMode.ForwardDiagonal)

    Public Sub New()
        MyBase.New()

        'This call is required by the Windows Form Designer.
        InitializeComponent()

    End Sub

    ''' <summary>
    ''' Any exception escaping PageLoad is swallowed here; PageLoad reports its own errors through
    ''' UsarCLS.
    ''' </summary>
    Private Sub FRM_Calendario_Aniversarios_Load(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles MyBase.Load
        Try
            PageLoad()
        Catch ex As Exception

        End Try
    End Sub

    Private Function PageLoad() As Boolean
        PageLoad = False
        UsarCLS.RotinaErro = "PageLoad"
        Try
            Me.Cursor = Cursors.WaitCursor
            cBoxPesquisa.SelectedIndex = 0
            ' CDate of the short date string drops the time part, so both search bounds start as
            ' today at midnight.
            txtDataBusca1.DateTime = CDate(Now.ToShortDateString)
            txtDataBusca2.DateTime = CDate(Now.ToShortDateString)
            ' DoEvents processes pending window messages, so the form can repaint with these
            ' values before the calendar load queries the database.
            System.Windows.Forms.Application.DoEvents()
            ' The store column is shown only under a multi-store license; otherwise it is hidden.
            If Licenca_Multilojas = False Then
                ColLoja.Visible = False
            End If
            ' If the calendar fails to load, PageLoad returns False and Expandir keeps its default
            ' False. The error was already reported inside Carrega_Calendario.
            If Carrega_Calendario() = False Then
                Return False
            End If
            Expandir = True
            Return True

        Catch ex As Exception
            UsarCLS.MontaMsgErro(ex.Message, True)
            UsarCLS.MontaInsertErro(ex.Message)
        Finally
            ' The Finally restores the cursor on success, on the early return and on error alike.
            Me.Cursor = Cursors.Default
        End Try
    End Function

    Private Sub cbTodos_SelectionChangeCommitted(ByVal sender As Object, ByVal e As System.EventArgs)
        Try
            Me.Cursor = Cursors.WaitCursor
            System.Windows.Forms.Application.DoEvents()
            Carrega_Calendario()
            FiltraGrade(False)
        Catch ex As Exception

        Finally
            Me.Cursor = Cursors.Default
        End Try
    End Sub

    Private Function Carrega_Calendario() As Boolean
        Carrega_Calendario = False
        UsarCLS.RotinaErro = "Carrega_Calendario"
        Try
            ' The select counts client codes per day of the birth date. The store restriction is
            ' passed as a separate fragment starting with "and", and "Data Nascimento" names the
            ' date column. The web flag and web credentials from UsarCLS go along with them.
            If ControleCalendario1.CarregaDados(FuncoesDados.ConexaoFuncoesDados, _
            "select day([Data Nascimento]),Count([Código Cliente]) as Valor from clientes ", " and Loja=" + UsarCLS.ConfigLoja, "Data Nascimento", UsarCLS.TemWEB, _
            "", "", False, False, UsarCLS.ConfigUserWEB, UsarCLS.ConfigSenhaWEB, UsarCLS.ConfigLojaWEB) = False Then
                Return False
            End If
            ' PreencheMes runs only after CarregaDados reports success; a False result skips it
            ' and leaves the function returning False.
            ControleCalendario1.PreencheMes()
            Carrega_Calendario = True
        Catch ex As Exception
            UsarCLS.MontaMsgErro(ex.Message, True)
            UsarCLS.MontaInsertErro(ex.Message)
        End Try
    End Function

    Private Function Carrega_Grade(ByVal DataGrid As Object, ByVal Selecao As String, _
                    ByVal Chave As String) As Boolean
        Carrega_Grade = False
        UsarCLS.RotinaErro = "Carrega_Grade"
        Try
            If CarregaGridTotalLocal(UsarCLS.ConexaoDados, GridControl2, _
                                     Selecao, UsarCLS.TemWEB) = False Then
                Return False
            End If
            Carrega_Grade = True
            If GridView2.RowCount = 0 Then
                MsgBox("Nenhum registro encontrado!", MsgBoxStyle.Information, "Master.NET")
                Exit Function
            End If

        Catch ex As Exception
            UsarCLS.MontaMsgErro(ex.Message, True)
            UsarCLS.MontaInsertErro(ex.Message)
        End Try
    End Function
    Private Sub PowerButtonFim_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles PowerButtonFim.Click
        Try
            Finaliza()
        Catch ex As Exception

        End Try
    End Sub

    Private Sub Finaliza()
        UsarCLS.RotinaErro = "Finaliza"
        Try
            Dim Resp As Object
            ' Style 4 asks a yes/no question. A reply of "7" is treated as declining and leaves
            ' the form open.
            Resp = MontaMsgBox("Encerrar esta tela ?", 4, UsarCLS.paf_nome)
            If Resp = "7" Then Exit Sub
            Me.Close()
        Catch ex As Exception
            UsarCLS.MontaMsgErro(ex.Message, True)
            UsarCLS.MontaInsertErro(ex.Message)
        End Try
    End Sub
    ''' <summary>
    ''' After the search kind is chosen, focus moves to the start date so the user can type the
    ''' period next.
    ''' </summary>
    Private Sub cBoxPesquisa_SelectionChangeCommitted(ByVal sender As Object, ByVal e As System.EventArgs) Handles cBoxPesquisa.SelectionChangeCommitted
        Try
            txtDataBusca1.Focus()
        Catch ex As Exception

        End Try
    End Sub
    ''' <summary>
    ''' Disables the filter inputs and the calendar while a query runs, so a second filter cannot
    ''' start midway. LiberaTudo undoes each of these settings and is called from FiltraGrade's
    ''' Finally.
    ''' </summary>
    Private Sub TravaTudo()
        Try
            btFiltrar.Enabled = False
            txtDataBusca1.Properties.ReadOnly = True
            txtDataBusca2.Properties.ReadOnly = True
            cBoxPesquisa.Enabled = False
            ControleCalendario1.Enabled = False
        Catch ex As Exception

        End Try
    End Sub
    Private Sub LiberaTudo()
        Try
            btFiltrar.Enabled = True
            txtDataBusca1.Properties.ReadOnly = False
            txtDataBusca2.Properties.ReadOnly = False
            cBoxPesquisa.Enabled = True
            ControleCalendario1.Enabled = True
        Catch ex As Exception

        End Try
    End Sub
    Private Sub btFiltrar_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles btFiltrar.Click
        Try
            FiltraGrade(True)
        Catch ex As Exception

        End Try
    End Sub
    ''' <summary>
    ''' Enter in the end date runs the same filter as the button, with the empty-result message
    ''' shown.
    ''' </summary>
    Private Sub txtDataBusca2_KeyDown(ByVal sender As Object, ByVal e As System.Windows.Forms.KeyEventArgs) Handles txtDataBusca2.KeyDown
        Try
            If e.KeyCode = Keys.Enter Then
                FiltraGrade(True)
                e.Handled = False
            End If
        Catch ex As Exception

        End Try
    End Sub
    ''' <summary>
    ''' Validates the period, builds the query for the chosen search kind, loads GridControl2 and
    ''' marks every returned row for mailing. ExibirMsg only controls the empty-result message, so
    ''' reloads after edits can stay quiet.
    ''' </summary>
    Private Sub FiltraGrade(ByVal ExibirMsg As Boolean)
        UsarCLS.RotinaErro = "FiltraGrade"
        Dim vDATA1 As String
        Dim vDATA2 As String
        Dim Selecao As String
        Try
            ' Inputs are locked first. Every exit below, including each early Exit Sub, passes
            ' through the Finally, which unlocks them again.
            TravaTudo()

            ' CDate throws on unparsable text, which lands in the Catch and is reported like any
            ' other error.
            If CDate(txtDataBusca1.Text) > CDate(txtDataBusca2.Text) Then
                FuncoesDados.MontaMsgBox("Período inválido: data inicial maior que data final!", 2, _
                FuncoesDados.UsarCLS.paf_nome)
                txtDataBusca1.Focus()
                Exit Sub
            End If
            vDATA1 = txtDataBusca1.Text
            vDATA2 = txtDataBusca2.Text

            Select Case cBoxPesquisa.SelectedIndex
                Case 0
                    ' Data Caixa
                    vDATA1 = vDATA1 + " 00:00:00"
                    vDATA2 = vDATA2 + " 23:59:59"
                    Selecao = ""
                ' Birthday mode matches the month and day of birth taken from the start date
                ' alone, across all birth years. For a start date of 15/03 it selects month = 3
                ' and day = 15, ordered by name. Idade uses DATEDIFF(year), which counts
                ' calendar-year boundaries crossed, i.e. the current year minus the birth year.
                Case 1
                    'Data Vencimento
                    Selecao = _
                    "select [Mala Direta],[Código Cliente],[Nome Cliente],Tipo,datediff(year,[Data Nascimento],getdate()) 'Idade',Telefone,Homem,Endereço,Bairro,[e-mail],CEP,Loja,Cidade,Estado from clientes " + _
                    "where month([Data Nascimento])=" + CStr(Month(CDate(vDATA1))) + " and Day([Data Nascimento])=" + CStr(CDate(vDATA1).Day) + _
                    " and Loja=" + UsarCLS.ConfigLoja + " Order by [Nome Cliente]"
            End Select


            ' The same loader serves both search kinds, and a False result from it is reported
            ' here with a generic message.
            If CarregaGridTotalLocal(UsarCLS.ConexaoDados, GridControl2, Selecao, UsarCLS.TemWEB) = False Then
                MontaMsgBox("Erro ao carregar os dados!", 2, UsarCLS.paf_nome)
                Exit Sub
            End If

            If GridView2.RowCount = 0 Then
                If ExibirMsg = True Then MontaMsgBox("Nenhum registro encontrado!", 1, UsarCLS.paf_nome)
                txtDataBusca1.Focus()
                Exit Sub
            Else
                ' Every returned row starts marked for mailing, so the label print covers the
                ' whole result until rows are unmarked.
                MarcaDesmarca(True)
                GridControl2.Focus()
            End If

        Catch ex As Exception
            UsarCLS.MontaMsgErro(ex.Message, True)
            UsarCLS.MontaInsertErro(ex.Message)
        Finally
            LiberaTudo()
        End Try
    End Sub
    ''' <summary>
    ''' Polls the calendar's selected date. The timer is switched off while a tick is handled, so
    ''' further ticks cannot re-enter the filter and its message boxes. It is switched back on both
    ''' after normal handling and in the Catch.
    ''' </summary>
    Private Sub Timer1_Tick(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles Timer1.Tick
        Try
            Timer1.Enabled = False
            Dim ValorEnviado As String
            ValorEnviado = ControleCalendario1.ExibeDataSelecionado
            If ValorEnviado <> "" Then

                ' Comparing against txtDia's short-date text means each new date is queried once,
                ' not on every tick. Selecting 15/03 loads once; later ticks see the same text and
                ' do nothing until another day is picked.
                If CDate(ValorEnviado).ToShortDateString <> txtDia.Text Then
                    txtDia.Text = CDate(ValorEnviado).ToShortDateString
                    ' Switches the search to birthday mode (index 1) and sets both bounds to the
                    ' picked day before filtering.
                    cBoxPesquisa.SelectedIndex = 1
                    System.Windows.Forms.Application.DoEvents()
                    txtDataBusca1.DateTime = CDate(txtDia.Text)
                    txtDataBusca2.DateTime = CDate(txtDia.Text)
                    FiltraGrade(True)
                End If
            End If
            Timer1.Enabled = True
        Catch ex As Exception
            Timer1.Enabled = True
            UsarCLS.MontaMsgErro(ex.Message, True)
            UsarCLS.MontaInsertErro(ex.Message)
        End Try
    End Sub

    Private Sub GridView2_EndGrouping(ByVal sender As Object, ByVal e As System.EventArgs)
        Try
            GridView2.ExpandAllGroups()
        Catch ex As Exception

        End Try
    End Sub

    Private Sub GridView2_MouseUp(ByVal sender As Object, ByVal e As System.Windows.Forms.MouseEventArgs)
        Try
            If e.Button = System.Windows.Forms.MouseButtons.Right Then
                If Expandir = True Then
                    GridView2.CollapseAllGroups()
                    Expandir = False
                Else
                    GridView2.ExpandAllGroups()
                    Expandir = True
                End If
                Exit Sub
            End If
        Catch ex As Exception

        End Try
    End Sub

    Private Sub GridView2_Click(ByVal sender As Object, ByVal e As System.EventArgs)
        Try

        Catch ex As Exception

        End Try
    End Sub

    Private Sub GridView2_KeyDown(ByVal sender As Object, ByVal e As System.Windows.Forms.KeyEventArgs)
        Try
            If e.KeyCode = Keys.Enter Then
                AlterarDadosRecebimento()
                e.Handled = False
            End If
        Catch ex As Exception

        End Try
    End Sub

    Private Function AlterarDadosRecebimento() As Boolean
        AlterarDadosRecebimento = False
        UsarCLS.RotinaErro = "AlterarDadosRecebimento"
        Try

            If ArmazenaValoresLinha("Este registro já foi compensado, não é possível alterar seus dados!") = False Then
                Return False
            End If

            If TelaAlteracaoCalendarioRecebimento(DataVencimento, Taxa, ContaDeposito, Controle, _
            DataCaixa, Caixa, Fechamento, TipoPagamento, ValorTotal, ValorLiquido, Cartao, Ticket) = False Then
                Return False
            End If

            If Carrega_Calendario() = False Then
                Return False
            End If
            FiltraGrade(False)
            AlterarDadosRecebimento = True
        Catch ex As Exception
            UsarCLS.MontaMsgErro(ex.Message, True)
            UsarCLS.MontaInsertErro(ex.Message)
        End Try
    End Function

    Private Function ArmazenaValoresLinha(ByVal Msg As String) As Boolean
        ArmazenaValoresLinha = False
        UsarCLS.RotinaErro = "ArmazenaValoresLinha"
        Try


            'Início - Limpar Variáveis
            DataVencimento = ""
            Taxa = ""
            ContaDeposito = ""
            Controle = ""
            DataCaixa = ""
            Caixa = ""
            Fechamento = ""
            TipoPagamento = ""
            ValorTotal = ""
            ValorLiquido = ""
            Cartao = Nothing
            Ticket = Nothing

            If GridView2.RowCount = 0 Then
                Return False
            End If
            Dim linha As Integer
            linha = GridView2.FocusedRowHandle
            If linha < 0 Then
                Return False
            End If

            If GridView2.GetRowCellValue(linha, "Compensado") = True Then
                If Msg <> "" Then FuncoesDados.MontaMsgBox(Msg, 2, FuncoesDados.UsarCLS.paf_nome)
                Exit Function
            End If

            DataVencimento = GridView2.GetRowCellDisplayText(linha, "Data Vencimento")
            Taxa = GridView2.GetRowCellDisplayText(linha, "Taxa")
            ContaDeposito = GridView2.GetRowCellDisplayText(linha, "Conta Depósito")
            Controle = GridView2.GetRowCellDisplayText(linha, "N Controle")
            DataCaixa = GridView2.GetRowCellDisplayText(linha, "Data Caixa")
            Caixa = GridView2.GetRowCellDisplayText(linha, "Nº Caixa")
            Fechamento = GridView2.GetRowCellDisplayText(linha, "Nº Fechamento")
            TipoPagamento = GridView2.GetRowCellDisplayText(linha, "Tipo Pagamento")
            ValorTotal = GridView2.GetRowCellDisplayText(linha, "Valor Total")
            ValorLiquido = GridView2.GetRowCellDisplayText(linha, "Valor Líquido")
            Cartao = GridView2.GetRowCellValue(linha, "Cartão")
            Ticket = GridView2.GetRowCellValue(linha, "Ticket")

            Return True

        Catch ex As Exception
            UsarCLS.MontaMsgErro(ex.Message, True)
            UsarCLS.MontaInsertErro(ex.Message)
        End Try
    End Function

    Private Sub GridView2_DoubleClick(ByVal sender As Object, ByVal e As System.EventArgs)
        Try
            CompensarRecebimento()
        Catch ex As Exception

        End Try
    End Sub

    Private Function CompensarRecebimento() As Boolean
        CompensarRecebimento = False
        UsarCLS.RotinaErro = "CompensarRecebimento"
        Try

            If ArmazenaValoresLinha("Registro já compensado!") = False Then
                Return False
            End If

            If CDbl(FuncoesDados.MontaMsgBox("Compensar?", 4, FuncoesDados.UsarCLS.paf_nome)) = 7 Then
                Return False
            End If

            If Carrega_Calendario() = False Then
                Return False
            End If
            FiltraGrade(False)
            CompensarRecebimento = True
        Catch ex As Exception
            UsarCLS.MontaMsgErro(ex.Message, True)
            UsarCLS.MontaInsertErro(ex.Message)
        End Try
    End Function

    Private Sub ControleCalendario1_Load(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles ControleCalendario1.Load

    End Sub

    Private Sub GridControl2_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles GridControl2.Click

    End Sub

    Private Sub GridView2_CalcPreviewText(ByVal sender As Object, ByVal e As DevExpress.XtraGrid.Views.Grid.CalcPreviewTextEventArgs) Handles GridView2.CalcPreviewText

    End Sub

    ''' <summary>
    ''' After any grouping change all groups are expanded, so grouped rows stay visible without
    ''' clicking.
    ''' </summary>
    Private Sub GridView2_EndGrouping1(ByVal sender As Object, ByVal e As System.EventArgs) Handles GridView2.EndGrouping
        Try
            GridView2.ExpandAllGroups()
        Catch ex As Exception

        End Try
    End Sub

    Private Sub PbMenuOperacoes_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles PbMenuOperacoes.Click

    End Sub

    ''' <summary>
    ''' PrintLabels fills PS first. The metric flag, margins and owner are then set on PS and its
    ''' preview form before the preview is shown. Making this form the owner keeps the preview in
    ''' front of it.
    ''' </summary>
    Private Sub PbMenuOperacoesEtiquetas_Click(ByVal sender As Object, ByVal e As System.EventArgs) Handles PbMenuOperacoesEtiquetas.Click
        PrintLabels(GridView2)
        PS.PreviewForm.PrintControl.IsMetric = True
        PS.PageSettings.LeftMargin = 90
        PS.PageSettings.TopMargin = 60
        PS.PageSettings.RightMargin = 0
        PS.PageSettings.BottomMargin = 0
        PS.PreviewForm.Owner = Me
        PS.PreviewForm.Show()
    End Sub

    ''' <summary>
    ''' Lays out mailing labels in two columns. Each row whose Mala Direta cell displays as Checked
    ''' gets a 333 by 83 box holding five 14-high text lines. dv is late bound and must offer
    ''' datarowCount and GetRowCellDisplayText. Begin and End bracket the drawing on PS, so with no
    ''' rows or no marked rows the document is simply empty.
    ''' </summary>
    Public Function PrintLabels(ByVal dv) As Boolean
        Dim multiColIdx As Integer = -1
        Dim l_Distancia As Integer = 10 ' espaçamento entre as etiquetas.
        Dim valorwidth, valorheight As String
        Dim v_Width, h_Width, v_Height As Integer
        Dim i As Integer
        Dim etiqueta As Integer = 0
        Dim l_Spacing As Integer = 3 ' tamanho espaçamento entre as celulas.
        Dim index, x, y, minRow, rowCount, count, p_width As Integer
        Dim G As BrickGraphics = PS.Graph
        PS.Begin()
        ' NoClip lets text longer than its cell draw past the cell edge instead of being cut off.
        G.StringFormat = G.StringFormat.ChangeFormatFlags(G.StringFormat.FormatFlags Or StringFormatFlags.NoClip)
        p_width = G.ClientPageSize.Width - 2

        G.Modifier = BrickModifier.Detail
        G.StringFormat = G.StringFormat.ChangeLineAlignment(StringAlignment.Near)
        ' A white border colour makes the BorderSide.All borders on the text cells invisible on
        ' white paper.
        G.BorderColor = Color.White
        G.Font = New Font("Arial", 8)

        'Preenchimento da linha:
        index = 14 'distância entre as linhas.
        ' largura da etiqueta em papel normal.
        valorwidth = CStr(333)
        v_Width = CInt(valorwidth)
        ' Text cells are 3/7 of the label width: 333 / 7 * 3 = 142.71, which CInt rounds to 143.
        h_Width = CInt(v_Width / 7 * 3)
        ' altura da etiqueta = 83.
        valorheight = CStr(83)
        v_Height = CDbl(valorheight)

        y = 0
        x = 0
        minRow = 0

        ' The loop visits data row handles 0 to datarowCount - 1. With zero rows the range is
        ' empty and nothing is drawn.
        rowCount = dv.datarowCount - 1 'linhas nescessárias

        If multiColIdx <> -1 Then
            minRow = multiColIdx
            rowCount = multiColIdx
        End If

        For i = minRow To rowCount
            ' Unmarked rows are skipped and don't advance the label counter, so they leave no
            ' empty slots in the layout.
            If dv.GetRowCellDisplayText(i, "Mala Direta") = "Checked" Then
                G.Font = New Font("Arial", 8)
                G.StringFormat = G.StringFormat.ChangeAlignment(StringAlignment.Near)
                G.BackColor = Color.White


                ' The column is chosen by the parity of the count of labels printed. Even labels
                ' start at x = 0 and odd labels at x = 333 + 10 = 343, as set further down.
                If etiqueta Mod 2 = 0 Then x = 0

                G.DrawRect(New RectangleF(x, y, v_Width, v_Height), BorderSide.None, _
                           Color.White, G.BorderColor)
                ' Text is inset 3 units from the label's top-left corner; for the first label the
                ' lines start at (3, 3).
                x = x + l_Spacing
                y = y + l_Spacing
                ' NOME DO CLIENTE e CÓDIGO
                count = 1
                ' Line n is drawn at y + 14 * (n - 1). Name and code sit at offset 0, a blank
                ' spacer at 14, the address at 28, district/city/state at 42 and CEP at 56. The
                ' last line therefore ends at 70, within the 83 height.
                G.DrawString(dv.GetRowCellDisplayText(i, "Nome Cliente") & " " & _
                             dv.GetRowCellDisplayText(i, "Código Cliente"), Color.Black, _
                             New RectangleF(x, y + (index * (count - 1)), h_Width, index), _
                             BorderSide.All)
                count = 2
                G.DrawString(" ", Color.Black, _
                             New RectangleF(x, y + (index * (count - 1)), h_Width, index), _
                             BorderSide.All)

                ' ENDEREÇO
                count = 3
                G.DrawString(CStr(dv.GetRowCellDisplayText(i, "Endereço")), Color.Black, _
                 New RectangleF(x, y + (index * (count - 1)), h_Width, index), _
                 BorderSide.All)

                ' BAIRRO CIDADE ESTADO.
                count = 4
                G.DrawString(dv.GetRowCellDisplayText(i, "Bairro") & " " & dv.GetRowCellDisplayText(i, "Cidade") & dv.GetRowCellDisplayText(i, "Estado"), Color.Black, _
                 New RectangleF(x, y + (index * (count - 1)), h_Width, index), _
                 BorderSide.All)

                ' CEP
                count = 5
                G.DrawString(CStr(dv.GetRowCellDisplayText(i, "CEP")), Color.Black, _
                 New RectangleF(x, y + (index * (count - 1)), h_Width, index), _
                 BorderSide.All)

                ' x is set to 343 here whichever column was just drawn. The next even label resets
                ' it to 0, and an odd one draws at 343.
                x = v_Width + l_Distancia


                ' After an even label, y drops back by the 3 added above, so the odd label shares
                ' its top. After an odd label, y advances by 3 + 83 + 10 = 96, which starts the next
                ' pair.
                If etiqueta Mod 2 = 1 Then
                    y = y + (v_Height + l_Distancia)
                Else
                    y = y - l_Spacing
                End If
                etiqueta = etiqueta + 1


            End If
        Next

        PS.End()
        Return True
    End Function

    ''' <summary>
    ''' Sets the Mala Direta cell on each data row handle to the given value. PrintLabels prints
    ''' only rows marked this way.
    ''' </summary>
    Public Sub MarcaDesmarca(ByVal MarcarTodos As Boolean)
        Dim r As Integer
        For r = 0 To GridView2.DataRowCount - 1
            GridView2.SetRowCellValue(r, "Mala Direta", MarcarTodos)
        Next
    End Sub

    Private Sub PbMenuMarcarMalaDireta_Click(ByVal sender As Object, ByVal e As System.EventArgs) Handles PbMenuMarcarMalaDireta.Click
        MarcaDesmarca(True)
    End Sub

    Private Sub PbMenuDesmarcarTodos_Click(ByVal sender As Object, ByVal e As System.EventArgs) Handles PbMenuDesmarcarTodos.Click
        MarcaDesmarca(False)
    End Sub

    Private Sub PbMenuOperacoesImprimir_Click(ByVal sender As Object, ByVal e As System.EventArgs) Handles PbMenuOperacoesImprimir.Click
        ImprimirListagem()
    End Sub

    ''' <summary>
    ''' Prints the grid as a landscape listing through a PrintableComponentLink with its own
    ''' PrintingSystem, independent of PS.
    ''' </summary>
    Public Sub ImprimirListagem()
        If GridView2.DataRowCount = 0 Then
            MsgBox("Não existem dados !", MsgBoxStyle.Information + MsgBoxStyle.OKOnly, UsarCLS.paf_nome)
            Exit Sub
        End If
        System.Windows.Forms.Cursor.Current = Cursors.WaitCursor
        Try
            Dim PrLink As New PrintableComponentLink(New PrintingSystem)
            PrLink.Component = GridControl2
            ' These module-level report values and the logo in Figura are assigned before
            ' CreateDocument, which is when the page header event attached below is raised.
            TituloRelatorio = "Listagem de clientes"
            arzDataUmRelatorio = ""
            arzDataDoisRelatorio = ""

            AddHandler PrLink.CreatePageHeaderArea, AddressOf FuncoesDados.Link_CreatePageHeaderArea

            Dim footerArea As PageFooterArea = New PageFooterArea()
            ' [Page #] and [Pages #] are filled with the current page number and the total page count.
            footerArea.Content.Add("Página [Page #] of [Pages #]")
            footerArea.LineAlignment = BrickAlignment.Near

            ' Nothing is passed for the page header, so this static header/footer carries only the
            ' footer; header content comes from the attached handler.
            Dim pageHeaderFooter As PageHeaderFooter = New PageHeaderFooter(Nothing, footerArea)
            Figura = PictureBox1.Image

            PrLink.PageHeaderFooter = pageHeaderFooter
            PrLink.Margins.Bottom = 70
            PrLink.Margins.Top = 110
            PrLink.Margins.Left = 10
            PrLink.Margins.Right = 10
            PrLink.Landscape = True
            ' Turns off the printing system's warning about margins falling outside the printable
            ' area.
            PrLink.PrintingSystem.ShowMarginsWarning = False
            PrLink.CreateDocument()
            ' ShowPreviewDialog is modal, so the link and its printing system are disposed only
            ' after the preview closes.
            PrLink.ShowPreviewDialog()

            Dim psListagem As PrintingSystem = PrLink.PrintingSystem
            PrLink.Dispose()
            psListagem.Dispose()

        Catch ex As Exception
            ' Errors are shown in a plain message box. Because the Catch doesn't rethrow, the
            ' cursor reset below still runs.
            MsgBox(("Erro: " + ex.Message))
        End Try
        System.Windows.Forms.Cursor.Current = Cursors.Default
    End Sub

End Class
