' Shows a month calendar of customer birthdays and, for a chosen day, a grid of the customers born
' on that day and month, which can be printed as a list or as two-column mailing labels. The form
' load fills the calendar through Carrega_Calendario. A timer polls the calendar's selected date
' and, when it changes, switches the search mode and calls FiltraGrade, which runs the query into
' GridControl2 and ticks the "Mala Direta" flag of every loaded row. TravaTudo and LiberaTudo
' bracket each filter so the search inputs are locked while a query runs. PrintLabels draws the
' ticked rows into the form-level PS printing system, whose preview the labels menu item then
' shows.
Imports ClassesMisterChefNet
Imports ClassesMisterChefNet.ClasseFuncoesGerais

Imports ClassesMisterChefNet.Configuracoes
Imports System.Data.SqlClient
Imports DevExpress.Utils

Public Class FRM_Calendario_Aniversarios

    ''' <summary>
    ''' Printing system kept for the life of the form: PrintLabels draws the label bricks into it,
    ''' and the labels menu handler then sets its page margins and opens its preview form.
    ''' </summary>
    Private PS As New DevExpress.XtraPrinting.PrintingSystem

    ''' <summary>
    ''' Tracks whether grid groups are currently expanded so a right click can toggle them; it is
    ''' set True after a successful page load.
    ''' </summary>
    Private Expandir As Boolean


    'Para Recebimento
    Private DataVencimento As String
    ''' <summary>
    ''' These fields, with DataVencimento, are cleared and then refilled from the focused grid row
    ''' by ArmazenaValoresLinha, and AlterarDadosRecebimento passes them to
    ''' TelaAlteracaoCalendarioRecebimento; the strings hold the grid's formatted display text, not
    ''' raw values.
    ''' </summary>
    Private Taxa As String
    Private ContaDeposito As String
    Private Controle As String
    Private DataCaixa As String
    Private Caixa As String
    Private Fechamento As String
    Private TipoPagamento As String
    Private ValorTotal As String
    Private ValorLiquido As String
    Private Cartao, Ticket As Boolean
    ''' <summary>
    ''' Appearance with white fore color, light coral back color, no border color and red as the
    ''' second back color, blended along a forward diagonal gradient.
    ''' </summary>
    Private DestaqueAtraso As New DevExpress.Utils.AppearanceDefault(System.Drawing.Color.White, System.Drawing.Color.LightCoral, System.Drawing.Color.Empty, System.Drawing.Color.Red, Drawing2D.LinearGradientMode.ForwardDiagonal)


    ''' <summary>
    ''' The skin assembly is registered before PageLoad so skinned controls can resolve it; an
    ''' exception here is swallowed and skips PageLoad entirely.
    ''' </summary>
    Private Sub FRM_Calendario_Aniversarios_Load(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles MyBase.Load
        Try
            DevExpress.Skins.SkinManager.Default.RegisterAssembly(GetType(DevExpress.UserSkins.TaldaviaMisterChefSkindefault).Assembly)

            PageLoad()

        Catch ex As Exception

        End Try
    End Sub

    ''' <summary>
    ''' Returns True only after the calendar loads; errors are both shown and logged, and the
    ''' Finally block restores the cursor on every exit.
    ''' </summary>
    Private Function PageLoad() As Boolean
        PageLoad = False
        Try
            Me.Cursor = Cursors.WaitCursor

            ' Index 0 is the starting search mode; the timer switches to index 1 once a day is
            ' picked on the calendar.
            cboPesquisa.SelectedIndex = 0
            ' Both boxes start at today, so the initial range passes FiltraGrade's start-after-end
            ' check.
            txtDataBusca1.DateTime = Now.ToShortDateString
            txtDataBusca2.DateTime = Now.ToShortDateString
            ' Lets the form repaint the reset controls before the slower calendar query runs.
            Application.DoEvents()

            'Verifico se tem multilojas
            If Licenca_Multilojas = False Then
                ' The store column is only meaningful when the license covers several stores.
                ColLoja.Visible = False
            End If


            If Carrega_Calendario() = False Then
                PageLoad = False
                Exit Function
            End If

            ' Matches the grid's default state of expanded groups, so the first right click
            ' collapses them.
            Expandir = True

            PageLoad = True

        Catch ex As Exception
            MontaMsgErro(ex.Message, True)
            MontaInsertErro(ex.Message)
        Finally
            Me.Cursor = Cursors.Default
        End Try

    End Function

    ''' <summary>
    ''' Reloads the calendar counts and reruns the grid query, passing False so an empty result
    ''' shows no message.
    ''' </summary>
    Private Sub cbTodos_SelectionChangeCommitted(ByVal sender As Object, ByVal e As System.EventArgs)

        Try
            Me.Cursor = Cursors.WaitCursor
            Application.DoEvents()
            Carrega_Calendario()
            FiltraGrade(False)
        Catch ex As Exception

        Finally
            Me.Cursor = Cursors.Default
        End Try

    End Sub

    ''' <summary>
    ''' Passes the calendar control a select clause counting customer codes per day of birth, a
    ''' filter on the current store and the birth-date column name; a False result from CarregaDados
    ''' returns False without a message, and only a successful load goes on to draw the month.
    ''' </summary>
    Private Function Carrega_Calendario() As Boolean
        Carrega_Calendario = False
        Try
            If ControleCalendario1.CarregaDados(ConexaoFuncoesDados, "select day([Data Nascimento]),Count([Código Cliente]) as Valor from clientes ", " and Loja=" & ConfigLoja, "Data Nascimento", Config.TemWEB, "", "", False, False, Config.ConfigUserWEB, Config.ConfigSenhaWEB, Config.ConfigLojaWEB) = False Then
                Carrega_Calendario = False
                Exit Function
            End If
            ControleCalendario1.PreencheMes()
            Carrega_Calendario = True
        Catch ex As Exception
            MontaMsgErro(ex.Message, True)
            MontaInsertErro(ex.Message)
        End Try
    End Function


    ''' <summary>
    ''' Loads Selecao into GridControl2 through the same loader FiltraGrade uses.
    ''' </summary>
    Private Function Carrega_Grade(ByVal DataGrid As Object, ByVal Selecao As String, ByVal Chave As String) As Boolean
        Carrega_Grade = False

        Try

            If CarregaGridTotalLocal(Config.ConexaoDados, GridControl2, Selecao, Config.TemWEB) = False Then
                Carrega_Grade = False
                Exit Function
            End If

            ' Set before the row check, so an empty result still counts as success after the user
            ' is told.
            Carrega_Grade = True

            'Verificando se encontrou registros...
            If GridView2.RowCount = 0 Then
                MsgBox("Nenhum registro encontrado!", vbInformation, "Master.NET")
                Exit Function
            End If


        Catch ex As Exception
            MontaMsgErro(ex.Message, True)
            MontaInsertErro(ex.Message)
        End Try

    End Function

    ''' <summary>
    ''' MontaMsgBox's answer is compared as the string "7", the value of a No answer; any other
    ''' answer closes the form.
    ''' </summary>
    Private Sub Finaliza()
        Try
            Dim MontaMsg As Object
            MontaMsg = MontaMsgBox("Encerrar esta tela ?", 4, Config.paf_nome)

            If MontaMsg = "7" Then
                Exit Sub
            End If
            Close()
        Catch ex As Exception
            MontaMsgErro(ex.Message, True)
            MontaInsertErro(ex.Message)
        End Try
    End Sub

    ''' <summary>
    ''' Locks the same five controls that LiberaTudo unlocks; FiltraGrade calls LiberaTudo in its
    ''' Finally so they are released on every exit path.
    ''' </summary>
    Private Sub TravaTudo()
        Try
            btnFiltrar.Enabled = False
            txtDataBusca1.Properties.ReadOnly = True
            txtDataBusca2.Properties.ReadOnly = True
            cboPesquisa.Enabled = False
            ControleCalendario1.Enabled = False
        Catch ex As Exception

        End Try
    End Sub

    Private Sub LiberaTudo()
        Try
            btnFiltrar.Enabled = True
            txtDataBusca1.Properties.ReadOnly = False
            txtDataBusca2.Properties.ReadOnly = False
            cboPesquisa.Enabled = True
            ControleCalendario1.Enabled = True
        Catch ex As Exception

        End Try
    End Sub


    Private Sub btFiltrar_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles btnFiltrar.Click
        Try
            FiltraGrade(True)
        Catch ex As Exception

        End Try
    End Sub

    ''' <summary>
    ''' Enter in the end-date box runs the filter; Handled stays False so the key still reaches
    ''' normal processing.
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
    ''' Validates the date range, builds the query for the current mode, loads the grid and, when
    ''' rows come back, ticks every row for labels. ExibirMsg only controls the empty-result
    ''' message, so quiet reloads after edits pass False.
    ''' </summary>
    Private Sub FiltraGrade(ByVal ExibirMsg As Boolean)
        Dim DataBusca1 As String
        Dim DataBusca2 As String
        Dim Selecao As String
        Try
            TravaTudo()
            ' CDate throws on an empty or unparsable box, which the Catch reports; a start date
            ' one day after the end date is rejected and focus returns to the start box, and Exit
            ' Sub still runs the Finally that unlocks the controls.
            If CDate(txtDataBusca1.Text) > CDate(txtDataBusca2.Text) Then

                MontaMsgBox("Período inválido: data inicial maior que data final!", 2, Config.paf_nome)
                txtDataBusca1.Focus()
                Exit Sub
            Else
                DataBusca1 = txtDataBusca1.Text
                DataBusca2 = txtDataBusca2.Text
            End If


            Select Case cboPesquisa.SelectedIndex

                Case 0
                    ' Extends the range to cover whole days, from the first second of the start
                    ' day to the last second of the end day.
                    DataBusca1 = DataBusca1 & " 00:00:00"
                    DataBusca2 = DataBusca2 & " 23:59:59"
                    Selecao = ""
                Case 1
                    ' Matches customers whose birth month and day equal the start date, ignoring
                    ' the year and the end date. Idade is DATEDIFF in years against today, which
                    ' counts calendar-year boundaries crossed, so a birth year 30 years back gives
                    ' 30 whether or not the birthday has passed.
                    Selecao = "select [Mala Direta],[Código Cliente]," & _
                    "[Nome Cliente],Tipo,datediff(year,[Data Nascimento],getdate()) 'Idade',Telefone,Homem," & _
                    "Endereço,Bairro,[e-mail],CEP,Loja,Cidade,Estado from clientes where month([Data Nascimento])=" & Month(CDate(DataBusca1)) & _
                    " and Day([Data Nascimento])=" & CDate(DataBusca1).Day & " and Loja=" & ConfigLoja & _
                    " Order by [Nome Cliente]"

            End Select

            If CarregaGridTotalLocal(Config.ConexaoDados, GridControl2, Selecao, Config.TemWEB) = False Then
                MontaMsgBox("Erro ao carregar os dados!", 2, Config.paf_nome)
                Exit Sub
            End If

            'Verificando se encontrou registros...
            If GridView2.RowCount = 0 Then
                ' Quiet callers such as the timer-free reloads pass False and get only the focus
                ' change.
                If ExibirMsg = True Then
                    MontaMsgBox("Nenhum registro encontrado!", 1, Config.paf_nome)
                End If
                txtDataBusca1.Focus()
                Exit Sub
            End If

            ' PrintLabels prints only rows whose Mala Direta shows as checked, so every new result
            ' starts fully included.
            MarcaDesmarca(True)

            GridControl2.Focus()

        Catch ex As Exception
            MontaMsgErro(ex.Message, True)
            MontaInsertErro(ex.Message)
        Finally
            LiberaTudo()
        End Try
    End Sub

    ''' <summary>
    ''' Polls the calendar instead of reacting to a calendar event. The timer is disabled while
    ''' working so no further tick fires during the DoEvents and query, and it is re-enabled on both
    ''' the success and the error paths.
    ''' </summary>
    <System.Diagnostics.DebuggerStepThrough()> _
    Private Sub Timer1_Tick(ByVal sender As Object, ByVal e As System.EventArgs) Handles Timer1.Tick
        Try
            Timer1.Enabled = False

            Dim Dia As String = ControleCalendario1.ExibeDataSelecionado
            If Dia <> "" Then
                ' Comparing with txtDia means the query runs only when the picked day changes, not
                ' on every tick.
                If CDate(Dia).ToShortDateString <> txtDia.Text Then
                    txtDia.Text = CDate(Dia).ToShortDateString
                    ' Mode 1 is set before the dates so FiltraGrade builds the birthday query for
                    ' that day.
                    cboPesquisa.SelectedIndex = 1
                    Application.DoEvents()
                    txtDataBusca1.DateTime = CDate(txtDia.Text)
                    txtDataBusca2.DateTime = CDate(txtDia.Text)
                    FiltraGrade(True)
                End If
            End If

            Timer1.Enabled = True

        Catch ex As Exception
            Timer1.Enabled = True
            MontaMsgErro(ex.Message, True)
            MontaInsertErro(ex.Message)
        End Try
    End Sub

    Private Sub GridView2_EndGrouping(ByVal sender As System.Object, ByVal e As System.EventArgs)
        Try
            GridView2.ExpandAllGroups()
        Catch ex As Exception

        End Try
    End Sub


    ''' <summary>
    ''' A right click collapses all groups when Expandir is True and expands them otherwise,
    ''' flipping the flag each time.
    ''' </summary>
    Private Sub GridView2_MouseUp(ByVal sender As Object, ByVal e As System.Windows.Forms.MouseEventArgs)
        Try
            If e.Button = Windows.Forms.MouseButtons.Right Then
                If Expandir Then
                    GridView2.CollapseAllGroups()
                    Expandir = False
                Else
                    GridView2.ExpandAllGroups()
                    Expandir = True
                End If
            End If
        Catch ex As Exception

        End Try
    End Sub


    Private Sub GridView2_Click(ByVal sender As Object, ByVal e As System.EventArgs)
        Try

        Catch ex As Exception

        End Try
    End Sub


    ''' <summary>
    ''' Enter on the grid opens the edit dialog for the focused row; Handled stays False so the key
    ''' continues through normal processing.
    ''' </summary>
    Private Sub GridView2_KeyDown(ByVal sender As Object, ByVal e As System.Windows.Forms.KeyEventArgs)
        Try
            If e.KeyCode = Keys.Enter Then
                AlterarDadosRecebimento()
                e.Handled = False
            End If
        Catch ex As Exception

        End Try
    End Sub


    ''' <summary>
    ''' Reads the focused row, opens the edit dialog with those values, then reloads the calendar
    ''' counts and quietly reruns the grid; any step returning False stops the chain and the method
    ''' returns False.
    ''' </summary>
    Private Function AlterarDadosRecebimento() As Boolean

        AlterarDadosRecebimento = False

        Try

            If ArmazenaValoresLinha("Este registro já foi compensado, não é possível alterar seus dados!") = False Then
                AlterarDadosRecebimento = False
                Exit Function
            End If

            If TelaAlteracaoCalendarioRecebimento(DataVencimento, Taxa, ContaDeposito, Controle, DataCaixa, Caixa, Fechamento, TipoPagamento, ValorTotal, ValorLiquido, Cartao, Ticket) = False Then
                AlterarDadosRecebimento = False
                Exit Function
            End If

            If Carrega_Calendario() = False Then
                AlterarDadosRecebimento = False
                Exit Function
            End If

            FiltraGrade(False)

            AlterarDadosRecebimento = True

        Catch ex As Exception
            MontaMsgErro(ex.Message, True)
            MontaInsertErro(ex.Message)
        End Try

    End Function

    ''' <summary>
    ''' Clears every field first, so a failed read leaves blanks and False rather than values from
    ''' an earlier row. Returns False when the grid is empty, when no data row is focused, or when
    ''' the row is marked Compensado, in which case Msg is shown only if it is not empty.
    ''' </summary>
    Private Function ArmazenaValoresLinha(ByVal Msg As String) As Boolean
        ArmazenaValoresLinha = False
        Try

            'Para Recebimento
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
            Cartao = False
            Ticket = False

            If GridView2.RowCount = 0 Then
                ArmazenaValoresLinha = False
                Exit Function
            End If

            Dim RowHandle As Integer = GridView2.FocusedRowHandle

            ' Negative handles mean a group row or no valid row is focused, neither of which
            ' carries the cell values read below.
            If RowHandle < 0 Then
                ArmazenaValoresLinha = False
                Exit Function
            End If


            If GridView2.GetRowCellValue(RowHandle, "Compensado") = True Then
                If Msg <> "" Then
                    MontaMsgBox(Msg, 2, Config.paf_nome)
                End If
                Exit Function
            End If

            DataVencimento = GridView2.GetRowCellDisplayText(RowHandle, "Data Vencimento")
            Taxa = GridView2.GetRowCellDisplayText(RowHandle, "Taxa")
            ContaDeposito = GridView2.GetRowCellDisplayText(RowHandle, "Conta Depósito")
            Controle = GridView2.GetRowCellDisplayText(RowHandle, "N Controle")
            DataCaixa = GridView2.GetRowCellDisplayText(RowHandle, "Data Caixa")
            Caixa = GridView2.GetRowCellDisplayText(RowHandle, "Nº Caixa")
            Fechamento = GridView2.GetRowCellDisplayText(RowHandle, "Nº Fechamento")
            TipoPagamento = GridView2.GetRowCellDisplayText(RowHandle, "Tipo Pagamento")
            ValorTotal = GridView2.GetRowCellDisplayText(RowHandle, "Valor Total")
            ValorLiquido = GridView2.GetRowCellDisplayText(RowHandle, "Valor Líquido")
            ' CBool throws on a DBNull cell; the Catch reports it and the method returns False.
            Cartao = CBool(GridView2.GetRowCellValue(RowHandle, "Cartão"))
            Ticket = CBool(GridView2.GetRowCellValue(RowHandle, "Ticket"))


            ArmazenaValoresLinha = True
        Catch ex As Exception
            MontaMsgErro(ex.Message, True)
            MontaInsertErro(ex.Message)
        End Try
    End Function


    Private Sub GridView2_DoubleClick(ByVal sender As Object, ByVal e As System.EventArgs)
        Try
            CompensarRecebimento()
        Catch ex As Exception

        End Try
    End Sub


    ''' <summary>
    ''' Rejects a focused row already marked Compensado, asks for confirmation and stops on No, then
    ''' reloads the calendar and quietly reruns the grid.
    ''' </summary>
    Private Function CompensarRecebimento() As Boolean
        CompensarRecebimento = False
        Try

            If ArmazenaValoresLinha("Registro já compensado!") = False Then
                CompensarRecebimento = False
                Exit Function
            End If

            If MontaMsgBox("Compensar?", 4, Config.paf_nome) = vbNo Then
                CompensarRecebimento = False
                Exit Function
            End If
            If Carrega_Calendario() = False Then
                CompensarRecebimento = False
                Exit Function
            End If

            FiltraGrade(False)

            CompensarRecebimento = True

        Catch ex As Exception
            MontaMsgErro(ex.Message, True)
            MontaInsertErro(ex.Message)
        End Try
    End Function


    Private Sub ControleCalendario1_Load(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles ControleCalendario1.Load

    End Sub

    Private Sub GridControl2_Click(ByVal sender As Object, ByVal e As System.EventArgs) Handles GridControl2.Click

    End Sub

    Private Sub GridView2_CalcPreviewText(ByVal sender As Object, ByVal e As DevExpress.XtraGrid.Views.Grid.CalcPreviewTextEventArgs) Handles GridView2.CalcPreviewText

    End Sub

    Private Sub GridView2_EndGrouping1(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles GridView2.EndGrouping
        Try
            GridView2.ExpandAllGroups()
        Catch ex As Exception

        End Try
    End Sub

    Private Sub PbMenuOperacoes_Click(ByVal sender As Object, ByVal e As System.EventArgs)

    End Sub
    ''' <summary>
    ''' Lays out two labels per row on the page for each row of dv whose Mala Direta displays as
    ''' "Checked". Each label is a white rectangle 333 wide and 83 tall holding five 14-high text
    ''' lines. dv is late-bound and must expose DataRowCount and GetRowCellDisplayText.
    ''' </summary>
    Public Function PrintLabels(ByVal dv As Object) As Boolean
        Dim Endereco As String
        Dim rowindice As Integer = -1

        Dim bkr As DevExpress.XtraPrinting.BrickGraphics
        Dim Altura As Integer
        Dim posicaofrete As Integer = 10
        Dim Afastamento As Integer = 3
        Dim PosDir As Integer
        Dim row As Integer
        Dim PosEsq As Integer
        Dim AlturaLinha As Integer
        Dim Largura As Integer


        bkr = PS.Graph

        PS.Begin()

        ' LineLimit lays out only whole lines, so text taller than a 14-high cell is cut at a line
        ' boundary instead of showing half a line.
        bkr.StringFormat = bkr.StringFormat.ChangeFormatFlags(bkr.StringFormat.FormatFlags Or StringFormatFlags.LineLimit)

        ' Получаем ширину страницы.
        Dim PageWidth As Integer = Convert.ToInt32(bkr.ClientPageSize.Width - 2)

        ' Устанавливаем модификатор для отображения цветного фона.
        bkr.Modifier = DevExpress.XtraPrinting.BrickModifier.Detail

        ' Text sits at the top of each cell rather than being vertically centred.
        bkr.StringFormat = bkr.StringFormat.ChangeLineAlignment(StringAlignment.Near)
        ' Задаем цвет границ ячеек.
        bkr.BorderColor = Color.White
        ' Задаем шрифт.
        bkr.Font = New Font("Arial", 8)

        Altura = 14
        Endereco = 333
        Largura = Endereco
        ' Text width: 333 / 7 = 47.57…, times 3 = 142.71, stored in the Integer as 143.
        PosDir = Largura / 7 * 3

        ' Five lines of 14 take 70, leaving room for the 3-unit inset inside the 83-high label.
        AlturaLinha = 83

        Dim NumRegEtiqueta As Integer
        Dim NumRegEtiqueta2 As Integer

        Dim primeiraLinha As Integer
        Dim i As Integer
        Dim Etiqueta As Integer = 0
        primeiraLinha = 0
        PosEsq = 0 'Estou imprimindo em duas colunas, por isso iniciei em 0 e não -AlturaLinha como nos demais exemplos
        NumRegEtiqueta = 0

        ' With no data rows the range runs from 0 to -1, the loop does nothing and PS holds an
        ' empty document.
        NumRegEtiqueta2 = dv.DataRowCount - 1
        ' rowindice starts at -1 and is not changed, so the loop covers every data row.
        If rowindice <> -1 Then
            NumRegEtiqueta = rowindice
            NumRegEtiqueta2 = rowindice
        End If

        For i = NumRegEtiqueta To NumRegEtiqueta2

            ' The check-box column's display text is compared, so only ticked rows produce labels.
            If dv.GetRowCellDisplayText(i, "Mala Direta") = "Checked" Then


                bkr.Font = New Font("Arial", 8)
                bkr.StringFormat = bkr.StringFormat.ChangeAlignment(StringAlignment.Near)
                bkr.BackColor = Color.White


                ' The column follows the parity of the count of labels printed. Even labels start
                ' at x = 0; odd labels use the right column set at the end of the previous label.
                If Etiqueta Mod 2 = 0 Then
                    PosEsq = 0
                End If

                ' The background rectangle is drawn at the label's corner before the 3-unit inset
                ' is applied to the text.
                bkr.DrawRect(New RectangleF(PosEsq, primeiraLinha, Largura, AlturaLinha), DevExpress.XtraPrinting.BorderSide.None, System.Drawing.Color.White, bkr.BorderColor)


                PosEsq = PosEsq + Afastamento
                primeiraLinha = primeiraLinha + Afastamento

                row = 1
                bkr.DrawString(dv.GetRowCellDisplayText(i, "Nome Cliente") & " " & dv.GetRowCellDisplayText(i, "Código Cliente"), System.Drawing.Color.Black, New RectangleF(PosEsq, primeiraLinha + Altura * (row - 1), PosDir, Altura), DevExpress.XtraPrinting.BorderSide.All)


                row = 2
                ' Second line is left blank as a spacer between the name and the address.
                bkr.DrawString(" ", System.Drawing.Color.Black, New RectangleF(PosEsq, primeiraLinha + Altura * (row - 1), PosDir, Altura), DevExpress.XtraPrinting.BorderSide.All)


                row = 3
                bkr.DrawString(dv.GetRowCellDisplayText(i, "Endereço"), System.Drawing.Color.Black, New RectangleF(PosEsq, primeiraLinha + Altura * (row - 1), PosDir, Altura), DevExpress.XtraPrinting.BorderSide.All)


                row = 4
                ' Bairro and Cidade are separated by a space, while Cidade and Estado are joined
                ' with no separator.
                bkr.DrawString(dv.GetRowCellDisplayText(i, "Bairro") & " " & dv.GetRowCellDisplayText(i, "Cidade") & dv.GetRowCellDisplayText(i, "Estado"), System.Drawing.Color.Black, New RectangleF(PosEsq, primeiraLinha + Altura * (row - 1), PosDir, Altura), DevExpress.XtraPrinting.BorderSide.All)

                row = 5
                bkr.DrawString(dv.GetRowCellDisplayText(i, "CEP"), System.Drawing.Color.Black, New RectangleF(PosEsq, primeiraLinha + Altura * (row - 1), PosDir, Altura), DevExpress.XtraPrinting.BorderSide.All)
                ' Trace: label 0 sits at x 0, y 0 with text from x 3, y 3, then y returns to 0 and
                ' x becomes 343; label 1 sits at x 343, y 0 and ends at y 0 + 3 + 93 = 96, where
                ' label 2 starts back at x 0.
                PosEsq = Largura + posicaofrete
                If Etiqueta Mod 2 = 1 Then
                    primeiraLinha = primeiraLinha + (AlturaLinha + posicaofrete)
                Else
                    primeiraLinha = primeiraLinha - Afastamento
                End If
                Etiqueta = Etiqueta + 1

            End If

        Next



        ' Данный этап необходим для превращения таблицы в печатное представление.
        PS.End()
        Return True
    End Function

    ''' <summary>
    ''' Sets Mala Direta on each data row index from 0 to DataRowCount - 1; with no rows the loop
    ''' does nothing.
    ''' </summary>
    Public Sub MarcaDesmarca(ByVal MarcarTodos As Boolean)
        For i As Integer = 0 To GridView2.DataRowCount - 1
            GridView2.SetRowCellValue(i, "Mala Direta", MarcarTodos)
        Next
    End Sub

    ''' <summary>
    ''' Previews the grid itself as a landscape report. The report globals are set before
    ''' CreateDocument because the page header is built while the document is created.
    ''' </summary>
    Public Sub ImprimirListagem()

        If GridView2.DataRowCount = 0 Then
            MsgBox("Não existem dados !", vbInformation, Config.paf_nome)
            Exit Sub
        End If

        ' The cursor is restored after the Try block, so an error does not leave the wait cursor
        ' on.
        Cursor.Current = Cursors.WaitCursor


        Try

            ' Cria uma ссылка, для печати.
            Dim link1 As New DevExpress.XtraPrinting.PrintableComponentLink(New DevExpress.XtraPrinting.PrintingSystem)

            ' Задаем компонент, который используется.
            link1.Component = GridControl2

            ' Задаем заголовок, который появится под логотипом.
            TituloRelatorio = "Listagem de clientes"
            arzDataUmRelatorio = ""
            arzDataDoisRelatorio = ""

            ' Подписываемся на событие.
            AddHandler link1.CreateMarginalHeaderArea, AddressOf FuncoesDados.Link_CreateInnerPageHeaderArea

            Dim pfooter As New DevExpress.XtraPrinting.PageFooterArea
            ' The bracketed placeholders are filled in by the printing library with the current
            ' page and the page count.
            pfooter.Content.Add("Página [Page #] of [Pages #]")

            pfooter.LineAlignment = DevExpress.XtraPrinting.BrickAlignment.Near

            Dim PageHF As New DevExpress.XtraPrinting.PageHeaderFooter(Nothing, pfooter)

            ' The picture box image is handed to the shared header handler through a global.
            Figura = PictureBox1.Image

            link1.PageHeaderFooter = PageHF

            link1.Margins.Bottom = 5
            link1.Margins.Top = 5
            link1.Margins.Left = 10
            link1.Margins.Right = 10
            link1.Landscape = True
            ' Suppresses the library's warning about the small 5 and 10 margins set above.
            link1.PrintingSystem.ShowMarginsWarning = False

            ' Вызываем метод формирования документа (без его показа пользователю).
            link1.CreateDocument()

            ' Вызываем метод формирования и показа документа.
            link1.ShowPreviewDialog()

            ' ShowPreviewDialog is modal, so the link and its own printing system are disposed
            ' only after the user closes the preview.
            Dim psListagem As DevExpress.XtraPrinting.PrintingSystem = link1.PrintingSystem
            link1.Dispose()
            psListagem.Dispose()

        Catch ex As Exception

            MsgBox("Erro: " & ex.Message)

        End Try

        Cursor.Current = Cursors.Default

    End Sub

    Private Sub btnFim_ItemClick(ByVal sender As System.Object, ByVal e As DevExpress.XtraBars.ItemClickEventArgs) Handles btnFim.ItemClick
        Try
            Finaliza()
        Catch ex As Exception

        End Try
    End Sub

    Private Sub btnMenuOperacoesImprimir_ItemClick(ByVal sender As System.Object, ByVal e As DevExpress.XtraBars.ItemClickEventArgs) Handles btnMenuOperacoesImprimir.ItemClick
        ImprimirListagem()
    End Sub

    ''' <summary>
    ''' The label document is built first, then the page settings are applied: left margin 9 × 10 =
    ''' 90, top 6 × 10 = 60, right and bottom 0, in the page settings' units. The preview opens
    ''' modeless with this form as its owner.
    ''' </summary>
    Private Sub btnMenuOperacoesEtiquetas_ItemClick(ByVal sender As System.Object, ByVal e As DevExpress.XtraBars.ItemClickEventArgs) Handles btnMenuOperacoesEtiquetas.ItemClick
        PrintLabels(GridView2)
        PS.PreviewFormEx.PrintControl.IsMetric = True
        PS.PageSettings.LeftMargin = 9.0! * 10
        PS.PageSettings.TopMargin = 6.0! * 10
        PS.PageSettings.RightMargin = 0
        PS.PageSettings.BottomMargin = 0
        PS.PreviewFormEx.Owner = Me
        PS.PreviewFormEx.Show()
    End Sub

    ''' <summary>
    ''' Ticks every loaded row so all of them get labels.
    ''' </summary>
    Private Sub btnMenuMarcarMalaDireta_ItemClick(ByVal sender As System.Object, ByVal e As DevExpress.XtraBars.ItemClickEventArgs) Handles btnMenuMarcarMalaDireta.ItemClick
        MarcaDesmarca(True)
    End Sub

    ''' <summary>
    ''' Clears every row so no labels print until rows are ticked again.
    ''' </summary>
    Private Sub btnMenuDesmarcarTodos_ItemClick(ByVal sender As System.Object, ByVal e As DevExpress.XtraBars.ItemClickEventArgs) Handles btnMenuDesmarcarTodos.ItemClick
        MarcaDesmarca(False)
    End Sub

    ''' <summary>
    ''' Moves focus to the start date after a mode change so the period can be typed at once.
    ''' </summary>
    Private Sub cboPesquisa_SelectedIndexChanged(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles cboPesquisa.SelectedIndexChanged
        Try
            txtDataBusca1.Focus()
        Catch ex As Exception

        End Try
    End Sub
End Class
