' Builds a report of happy-hour product sales, limited to rows with ProdutoHappyHour = 1 and
' Composição = 0, and shows it as 24 hourly columns plus a total. On load the form sets default
' options, loads stores (multi-store licences only) and subgroups, and marks every subgroup
' through arraySelectedRows. The Filtrar button picks either a quantity sum or a
' quantity-times-price sum with its number format, then hands off to CarregaRelatorio3.
' CarregaRelatorio3 builds the SQL text from the ticked checkboxes, writes it to a file and loads
' it into GridControl1. Along the way it leaves the store filter, dates and export labels in
' form-level fields.
Imports ClassesMisterChefNet
Imports ClassesMisterChefNet.Configuracoes
Imports ClassesMisterChefNet.ClasseFuncoesGerais
Imports System.IO
Imports TalraRel.FuncoesDados
Imports DevExpress.Utils.Paint
Imports DevExpress.XtraEditors
Imports DevExpress.XtraGrid
Imports DevExpress.XtraGrid.Views.Grid.ViewInfo
Imports DevExpress.XtraGrid.Views.Grid
Imports DevExpress.XtraEditors.Controls
Imports DevExpress.XtraGrid.Views.BandedGrid
Imports DevExpress.XtraEditors.Repository
Imports DevExpress.XtraGrid.Columns
Imports Util.Conversoes
Imports MenuPAF.fechamento2
Partial Public Class FRM_Relatorio_ProdutoHappyHour_Por_Hora
    Inherits DevExpress.XtraEditors.XtraForm
#Region "FrmLoad"
    ''' <summary>
    ''' Registers the skin assembly, then runs FrmLoad. FrmEvento is called only when FrmLoad
    ''' returns True; otherwise the form closes straight away. Any exception here is swallowed.
    ''' </summary>
    Private Sub FRM_RelatorioProdutosVendidos_Load(sender As Object, e As System.EventArgs) Handles MyBase.Load
        Try

            ' Makes the skins in this assembly available to DevExpress's SkinManager, so the form
            ' can use them.
            DevExpress.Skins.SkinManager.Default.RegisterAssembly(GetType(DevExpress.UserSkins.FcamaraMisterChefSkindefault).Assembly)

            'Populando do BD
            If FrmLoad() Then FrmEvento() Else Me.Close()



        Catch ex As Exception

        End Try
    End Sub
    ''' <summary>
    ''' Returns True only if every setup step finishes without an exception. On an error the message
    ''' is shown and the False result makes the Load handler close the form. The cursor is restored
    ''' in Finally either way.
    ''' </summary>
    Private Function FrmLoad() As Boolean
        Dim retorno As Boolean = False
        Try

            ' Both values are written to ClasseFuncoesGerais before any other setup step, so they
            ' are in place even if a later step throws.
            ClasseFuncoesGerais.FormularioProgramaErro = "Relatorio Produtos por Hora"
            ClasseFuncoesGerais.ExeProgramaErro = "TalraRel"
            Me.Cursor = System.Windows.Forms.Cursors.WaitCursor

            ' Resets both date boxes to today's date with no time part.
            FrmErase()

            'Logo do Sistema
            If File.Exists(Config.Config_Geral_Logo_Caminho) Then
                ' Image.FromFile keeps the logo file open for as long as the Image object lives.
                PictureBox1.Image = Image.FromFile(Config.Config_Geral_Logo_Caminho)
            End If

            ' The date boxes stay disabled until every default below is set. They are turned back
            ' on only near the end of the Try block, so an exception leaves them disabled.
            txtDataFim.Enabled = False
            txtDataInicio.Enabled = False

            'Popula Lojas
            If Licenca_Multilojas = False Then
                ' Single-store licence: the store checkbox and panel are hidden and unticked.
                ' CarregaRelatorio3 then builds its store filter from ConfigLoja instead of the
                ' grid.
                chkLoja.Visible = False
                chkLoja.Checked = False
                OutlookPanelLojas.Visible = False
            Else
                chkLoja.Visible = True
                ' Multi-store licence: grouping by store starts ticked. The store grid is loaded,
                ' moved to the current store and fully expanded.
                chkLoja.Checked = True
                'Carrega as Lojas
                CarregaLojasRelatorios(GridControlLojas)
                'anda até a loja aonde esta o caixa
                ToNaLoja(GridViewLojas)
                GridViewLojas.ExpandAllGroups()
            End If

            'Popula Subgrupos
            CarregaSubgrupos(True)

            ' Default layout groups by product only (code and name), with partial totals on.
            chkData.Checked = False

            chkCaixa.Checked = False

            chkPeriodo.Checked = False

            chkFornecedor.Checked = False

            chkGrupo.Checked = False

            chkSubgrupo.Checked = False

            chkProduto.Checked = True

            chkTotalizadorParcial.Checked = True

            txtDataFim.Enabled = True
            txtDataInicio.Enabled = True

            'Segurança Set FALSE
            CarregandoTela = False

            FrmColuna()

            retorno = True
        Catch ex As Exception
            MsgBox(ex.Message)
        Finally
            Me.Cursor = System.Windows.Forms.Cursors.Default
        End Try
        Return retorno
    End Function
    ''' <summary>
    ''' Reloads the subgroup grid and rebuilds arraySelectedRows with one Boolean per grid row, all
    ''' set to marcados. An empty grid leaves the array empty. Index o lines up with row o only
    ''' while the grid keeps the same row order.
    ''' </summary>
    Public Sub CarregaSubgrupos(ByVal marcados As Boolean)
        CarregaSubgruposRelatorios(GridControlSubgrupos)

        arraySelectedRows.Clear()
        For o As Integer = 0 To GridViewSubgrupos.RowCount - 1

            ' Insert at index o right after Clear acts as an append. Row 0 gets index 0, and so
            ' on.
            arraySelectedRows.Insert(o, marcados)
        Next

        ' The caption shows the opposite action: when all subgroups are marked, the button offers
        ' "Desmarcar".
        btnTodosSubgrupos = marcados

        If btnTodosSubgrupos = True Then
            StiButton1.Text = "Desmarcar"
        Else
            StiButton1.Text = "Marcar"
        End If
        ' Makes the grid re-read its rows after the selection array has changed.
        GridViewSubgrupos.RefreshData()
    End Sub
    Private Sub FrmErase()
        Try
            ' Now.ToShortDateString followed by CDate drops the time of day. At 14:35, for
            ' example, the box gets today at midnight. The round trip relies on the current
            ' culture parsing its own short date format.
            txtDataInicio.DateTime = CDate(Now.ToShortDateString)
            txtDataFim.DateTime = CDate(Now.ToShortDateString)

        Catch ex As Exception

        End Try
    End Sub
#End Region 'FrmLoad Concluido
#Region "Filtrando"
    ''' <summary>
    ''' Quantity mode sums [Quantidade] with 3 decimals. Value mode sums quantity times price with 2
    ''' decimals, so 3 units at 4.50 show as 13.50. ConfiguraColunas runs before the query, and
    ''' errors are swallowed.
    ''' </summary>
    Private Sub btnFiltrar_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles btnFiltrar.Click
        Try
            If chkPorQuantidade.Checked Then
                ConfiguraColunas("{0:n3}")
                CarregaRelatorio3("[Quantidade]", "{0:n3}")
            Else
                ConfiguraColunas("{0:n2}")
                CarregaRelatorio3("[Quantidade] * [Preço]", "{0:n2}")
            End If
        Catch ex As Exception

        End Try

    End Sub
    ''' <summary>
    ''' FieldBD is the SQL expression summed in each hourly column, and Display is the .NET format
    ''' applied to those columns. Returns True only when the grid loaded. Each validation failure
    ''' leaves through Exit Function with False, and Finally still hides the label and resets the
    ''' cursor.
    ''' </summary>
    Private Function CarregaRelatorio3(ByVal FieldBD As String, ByVal Display As String) As Boolean
        Dim retorno As Boolean = False
        Dim cAuxSQL As String
        Try

            'Verifica o Periodo é valido
            If ComCLS.VerificaPeriodoValido(txtDataInicio.Text, txtDataFim.Text) = False Then
                LimpaeFoco(txtDataInicio, False)
                Exit Function
            End If

            'Busca Selecionado
            SelecaoLoja = VazioTxt
            SelecaoLojaC = VazioTxt
            ' At least one grouping option must be ticked. This includes chkLoja even when it is
            ' hidden.
            If Not chkLoja.Checked And Not chkData.Checked And Not chkCaixa.Checked And _
            Not chkPeriodo.Checked And Not chkFornecedor.Checked And Not chkGrupo.Checked And Not chkSubgrupo.Checked _
            And Not chkProduto.Checked Then
                MsgBox("Escolha pelo menos uma das opções !", vbExclamation, paf_nome)
                LimpaeFoco(chkLoja, False)
                Exit Function
            End If

            If Not Licenca_Multilojas Then
                ' The parenthesis is left open on purpose. It is closed below, once any extra
                ' stores have been appended. Store 3 gives the export tag "LJ03".
                SelecaoLojaC = "(P.Loja = " & ConfigLoja
                ArmazenaLojaExporta = "LJ" & CDbl(ConfigLoja).ToString("00")
            Else
                'Seleciona a(s) Loja(s)
                For o As Integer = 0 To Me.GridViewLojas.DataRowCount - 1
                    If GridViewLojas.GetRowCellDisplayText(o, "Marcar") = "Checked" Then
                        If SelecaoLojaC = "" Then
                            SelecaoLojaC = "(P.Loja = " & GridViewLojas.GetRowCellDisplayText(o, "Código Loja")
                            ArmazenaLojaExporta = "LJ" & CDbl(GridViewLojas.GetRowCellDisplayText(o, "Código Loja")).ToString("00")
                        Else
                            SelecaoLojaC = SelecaoLojaC & " OR P.Loja = " & GridViewLojas.GetRowCellDisplayText(o, "Código Loja")
                            ArmazenaLojaExporta = ArmazenaLojaExporta & "-" & CDbl(GridViewLojas.GetRowCellDisplayText(o, "Código Loja")).ToString("00")
                        End If
                    End If
                Next
            End If

            ' An empty store selection is allowed only when chkGeral is ticked.
            If SelecaoLojaC = "" And chkGeral.Checked = False Then
                MsgBox("Escolha alguma loja !", vbExclamation, paf_nome)
                LimpaeFoco(GridControlLojas, False)
                Exit Function
            End If

            ' The filter is closed only when chkGeral is off. The hourly subqueries apply the
            ' store list only in that same case.
            If chkGeral.Checked = False Then
                SelecaoLojaC = SelecaoLojaC & ")"
            End If

            arzDataUmRelatorio = txtDataInicio.Text
            arzDataDoisRelatorio = txtDataFim.Text

            ' The slashes are removed, so each date contributes only its digits, joined as "DT" +
            ' start + "a" + end.
            ArmazenaDataExporta = "DT" & Replace(txtDataInicio.Text, "/", "") & "a" & Replace(txtDataFim.Text, "/", "")

            ' Strips the P. alias so the list can be used inside subqueries on unaliased
            ' [Produto]: "(P.Loja = 1 OR P.Loja = 4)" becomes "(Loja = 1 OR Loja = 4)".
            SelecaoLoja = Replace(SelecaoLojaC, "P.", "")

            lblAguarde.Visible = True
            Me.Cursor = System.Windows.Forms.Cursors.WaitCursor

            FrmEvento()

            'Momento de Ocultar colunas das Horas conforme a seleção do CheckBox
            If Not chkInibirHoras.Checked Then

                Col00.DisplayFormat.FormatString = Display
                Col00.SummaryItem.DisplayFormat = Display
                Col01.DisplayFormat.FormatString = Display
                Col01.SummaryItem.DisplayFormat = Display
                Col02.DisplayFormat.FormatString = Display
                Col02.SummaryItem.DisplayFormat = Display
                Col03.DisplayFormat.FormatString = Display
                Col03.SummaryItem.DisplayFormat = Display
                Col04.DisplayFormat.FormatString = Display
                Col04.SummaryItem.DisplayFormat = Display
                Col05.DisplayFormat.FormatString = Display
                Col05.SummaryItem.DisplayFormat = Display
                Col06.DisplayFormat.FormatString = Display
                Col06.SummaryItem.DisplayFormat = Display
                Col07.DisplayFormat.FormatString = Display
                Col07.SummaryItem.DisplayFormat = Display
                Col08.DisplayFormat.FormatString = Display
                Col08.SummaryItem.DisplayFormat = Display
                Col09.DisplayFormat.FormatString = Display
                Col09.SummaryItem.DisplayFormat = Display
                Col10.DisplayFormat.FormatString = Display
                Col10.SummaryItem.DisplayFormat = Display
                Col11.DisplayFormat.FormatString = Display
                Col11.SummaryItem.DisplayFormat = Display
                Col12.DisplayFormat.FormatString = Display
                Col12.SummaryItem.DisplayFormat = Display
                Col13.DisplayFormat.FormatString = Display
                Col13.SummaryItem.DisplayFormat = Display
                Col14.DisplayFormat.FormatString = Display
                Col14.SummaryItem.DisplayFormat = Display
                Col15.DisplayFormat.FormatString = Display
                Col15.SummaryItem.DisplayFormat = Display
                Col16.DisplayFormat.FormatString = Display
                Col16.SummaryItem.DisplayFormat = Display
                Col17.DisplayFormat.FormatString = Display
                Col17.SummaryItem.DisplayFormat = Display
                Col18.DisplayFormat.FormatString = Display
                Col18.SummaryItem.DisplayFormat = Display
                Col19.DisplayFormat.FormatString = Display
                Col19.SummaryItem.DisplayFormat = Display
                Col20.DisplayFormat.FormatString = Display
                Col20.SummaryItem.DisplayFormat = Display
                Col21.DisplayFormat.FormatString = Display
                Col21.SummaryItem.DisplayFormat = Display
                Col22.DisplayFormat.FormatString = Display
                Col22.SummaryItem.DisplayFormat = Display
                Col23.DisplayFormat.FormatString = Display
                Col23.SummaryItem.DisplayFormat = Display

            End If

            ColTotalDia.DisplayFormat.FormatString = Display
            ColTotalDia.SummaryItem.DisplayFormat = Display

            Dim DataRefencia2 As String
            ' This choice sets the date column used for the select list, every date filter, the
            ' GROUP BY and the ORDER BY.
            If chkPorDataCaixa.Checked Then
                DataRefencia2 = "Data Caixa"
            Else
                DataRefencia2 = "Data Venda"
            End If

            ' The select list follows the ticked checkboxes in a fixed order, and GROUP BY and
            ' ORDER BY repeat that order. Every entry ends in ", " because the total column always
            ' follows.
            cAuxSQL = "SELECT  "
            If chkLoja.Checked Then
                cAuxSQL = cAuxSQL & "P.[Loja], "
            End If
            If chkData.Checked Then
                cAuxSQL = cAuxSQL & "P.[" & DataRefencia2 & "], "
            End If
            If chkCaixa.Checked Then
                cAuxSQL = cAuxSQL & "P.[Nº Caixa], "
            End If
            If chkPeriodo.Checked Then
                cAuxSQL = cAuxSQL & "P.[Período], "
            End If
            If chkFornecedor.Checked Then
                ' Shows the supplier name from the joined FORNECEDORES table under the alias
                ' Fornecedor. GROUP BY therefore lists both P.[Fornecedor] and the name.
                cAuxSQL = cAuxSQL & "F.[Nome Fornecedor] 'Fornecedor', "
            End If
            If chkGrupo.Checked Then
                cAuxSQL = cAuxSQL & "P.[Grupo], "
            End If
            If chkSubgrupo.Checked Then
                cAuxSQL = cAuxSQL & "P.[Subgrupo], "
            End If
            If chkProduto.Checked Then
                cAuxSQL = cAuxSQL & "P.[Código Produto], "
            End If
            If chkProduto.Checked Then
                cAuxSQL = cAuxSQL & "P.[Nome Produto], "
            End If

            'Popula as Colunas de Horas
            If Not chkInibirHoras.Checked Then
                ' Each hour from 0 to 23 becomes a correlated subquery on [Produto] that sums
                ' FieldBD for that hour. It is matched to the outer row on every ticked grouping
                ' column and aliased with two digits, so hour 9 becomes '09'. ISNULL turns an hour
                ' with no sales into 0.
                For i As Integer = 0 To 23
                    cAuxSQL = cAuxSQL & "ISNULL((SELECT SUM(" & FieldBD & ") FROM [Produto] "
                    cAuxSQL = cAuxSQL & "WHERE ISNULL(ProdutoHappyHour, 0) = 1 AND [Hora] = " & CDbl2(i).ToString("00") & Space(1)
                    ' With chkGeral on, no store condition is added. Otherwise the subquery
                    ' matches the row's store when grouping by store, or uses the selected store
                    ' list when not.
                    If Not chkGeral.Checked Then
                        If chkLoja.Checked Then
                            cAuxSQL = cAuxSQL & "AND [Loja] = P.[Loja] "
                        Else
                            cAuxSQL = cAuxSQL & "AND " & SelecaoLoja & Space(1)
                        End If
                    End If
                    ' When grouping by date, each subquery matches that row's day. Otherwise it
                    ' covers the whole chosen period.
                    If chkData.Checked Then
                        cAuxSQL = cAuxSQL & "AND [" & DataRefencia2 & "] = P.[" & DataRefencia2 & "] "
                    Else
                        cAuxSQL = cAuxSQL & "AND [" & DataRefencia2 & "] >= " & crtData(txtDataInicio.Text) & " AND [" & DataRefencia2 & "] <= " & crtData(txtDataFim.Text) & Space(1)
                    End If
                    If chkCaixa.Checked Then
                        cAuxSQL = cAuxSQL & "AND [Nº Caixa] = P.[Nº Caixa] "
                    End If
                    If chkPeriodo.Checked Then
                        cAuxSQL = cAuxSQL & "AND [Período] = P.[Período] "
                    End If
                    If chkFornecedor.Checked Then
                        cAuxSQL = cAuxSQL & "AND [Fornecedor] = P.[Fornecedor] "
                    End If
                    If chkGrupo.Checked Then
                        cAuxSQL = cAuxSQL & "AND [Grupo] = P.[Grupo] "
                    End If
                    If chkSubgrupo.Checked Then
                        cAuxSQL = cAuxSQL & "AND [Subgrupo] = P.[Subgrupo] "
                    End If
                    If chkProduto.Checked Then
                        cAuxSQL = cAuxSQL & "AND [Código Produto] = P.[Código Produto] "
                    End If
                    If chkProduto.Checked Then
                        cAuxSQL = cAuxSQL & "AND [Nome Produto] = P.[Nome Produto] "
                    End If
                    ' Closes the subquery with the same Composição = 0 rule as the outer query.
                    cAuxSQL = cAuxSQL & "AND [Composição] = 0), 0) '" & CDbl2(i).ToString("00") & "', "
                Next
            End If

            ' The Total column uses the same subquery with no hour filter, only Hora IS NOT NULL.
            ' When every Hora lies between 0 and 23, it equals the sum of the 24 hour columns.
            cAuxSQL = cAuxSQL & "ISNULL((SELECT SUM(" & FieldBD & ") FROM [Produto] "
            cAuxSQL = cAuxSQL & "WHERE ISNULL(ProdutoHappyHour, 0) = 1 AND [Hora] IS NOT NULL "

            If Not chkGeral.Checked Then
                If chkLoja.Checked Then
                    cAuxSQL = cAuxSQL & "AND [Loja] = P.[Loja] "
                Else
                    cAuxSQL = cAuxSQL & "AND " & SelecaoLoja & Space(1)
                End If
            End If
            If chkData.Checked Then
                cAuxSQL = cAuxSQL & "AND [" & DataRefencia2 & "] = P.[" & DataRefencia2 & "] "
            Else
                cAuxSQL = cAuxSQL & "AND [" & DataRefencia2 & "] >= " & crtData(txtDataInicio.Text) & " AND [" & DataRefencia2 & "] <= " & crtData(txtDataFim.Text) & Space(1)
            End If
            If chkCaixa.Checked Then
                cAuxSQL = cAuxSQL & "AND [Nº Caixa] = P.[Nº Caixa] "
            End If
            If chkPeriodo.Checked Then
                cAuxSQL = cAuxSQL & "AND [Período] = P.[Período] "
            End If
            If chkFornecedor.Checked Then
                cAuxSQL = cAuxSQL & "AND [Fornecedor] = P.[Fornecedor] "
            End If
            If chkGrupo.Checked Then
                cAuxSQL = cAuxSQL & "AND [Grupo] = P.[Grupo] "
            End If
            If chkSubgrupo.Checked Then
                cAuxSQL = cAuxSQL & "AND [Subgrupo] = P.[Subgrupo] "
            End If
            If chkProduto.Checked Then
                cAuxSQL = cAuxSQL & "AND [Código Produto] = P.[Código Produto] "
            End If
            If chkProduto.Checked Then
                cAuxSQL = cAuxSQL & "AND [Nome Produto] = P.[Nome Produto] "
            End If
            cAuxSQL = cAuxSQL & "AND [Composição] = 0), 0) 'Total' "

            ' Estoque is joined only to reach the supplier. Both joins are LEFT joins, so products
            ' with no stock or supplier row are kept with a null supplier name. Chr(9) is just
            ' whitespace in the text.
            cAuxSQL = cAuxSQL & "FROM "
            cAuxSQL = cAuxSQL & Chr(9) & "[Produto] P "
            cAuxSQL = cAuxSQL & "LEFT JOIN [Estoque] E "
            cAuxSQL = cAuxSQL & "ON E.[Código Produto] = P.[Código Produto] "
            cAuxSQL = cAuxSQL & "LEFT JOIN [FORNECEDORES] F "
            cAuxSQL = cAuxSQL & "ON E.[Cod_Fornecedor_ST] = F.[Código Fornecedor] "
            cAuxSQL = cAuxSQL & "WHERE ISNULL(P.ProdutoHappyHour, 0) = 1 AND "


            ' The outer rows come from the chosen period. The store filter is added only when
            ' grouping by store, and the subgroups come from RecuperaSubgrupos.
            cAuxSQL = cAuxSQL & Chr(9) & "P.[" & DataRefencia2 & "] >= " & crtData(txtDataInicio.Text) & " AND P.[" & DataRefencia2 & "] <= " & crtData(txtDataFim.Text)
            If chkLoja.Checked Then
                cAuxSQL = cAuxSQL & " AND " & SelecaoLojaC
            End If

            cAuxSQL = cAuxSQL & " AND P.[Composição] = 0 "
            cAuxSQL = cAuxSQL & " AND P.[Subgrupo] IN (" & RecuperaSubgrupos() & ") "

            cAuxSQL = cAuxSQL & "GROUP BY "
            If chkLoja.Checked Then
                cAuxSQL = cAuxSQL & "P.[Loja], "
            End If
            If chkData.Checked Then
                cAuxSQL = cAuxSQL & "P.[" & DataRefencia2 & "], "
            End If
            If chkCaixa.Checked Then
                cAuxSQL = cAuxSQL & "P.[Nº Caixa], "
            End If
            If chkPeriodo.Checked Then
                cAuxSQL = cAuxSQL & "P.[Período], "
            End If
            If chkFornecedor.Checked Then
                cAuxSQL = cAuxSQL & "P.[Fornecedor], "
                cAuxSQL = cAuxSQL & "F.[Nome Fornecedor], "
            End If
            If chkGrupo.Checked Then
                cAuxSQL = cAuxSQL & "P.[Grupo], "
            End If
            If chkSubgrupo.Checked Then
                cAuxSQL = cAuxSQL & "P.[Subgrupo], "
            End If
            If chkProduto.Checked Then
                cAuxSQL = cAuxSQL & "P.[Código Produto], "
            End If
            If chkProduto.Checked Then
                cAuxSQL = cAuxSQL & "P.[Nome Produto] "
            End If
            ' Entries end in ", ", so a comma in the next-to-last position means a trailing
            ' separator. For "P.[Grupo], " the last two characters are cut and a space is kept
            ' before ORDER BY. When product is ticked, the last entry has no comma and nothing is
            ' cut.
            If Mid(cAuxSQL, Len(cAuxSQL) - 1, 1) = "," Then
                cAuxSQL = Mid(cAuxSQL, 1, Len(cAuxSQL) - 2) & Space(1)
            End If
            cAuxSQL = cAuxSQL & "ORDER BY "
            If chkLoja.Checked Then
                cAuxSQL = cAuxSQL & "P.[Loja], "
            End If
            If chkData.Checked Then
                cAuxSQL = cAuxSQL & "P.[" & DataRefencia2 & "], "
            End If
            If chkCaixa.Checked Then
                cAuxSQL = cAuxSQL & "P.[Nº Caixa], "
            End If
            If chkPeriodo.Checked Then
                cAuxSQL = cAuxSQL & "P.[Período], "
            End If
            If chkFornecedor.Checked Then
                cAuxSQL = cAuxSQL & "F.[Nome Fornecedor], "
            End If
            If chkGrupo.Checked Then
                cAuxSQL = cAuxSQL & "P.[Grupo], "
            End If
            If chkSubgrupo.Checked Then
                cAuxSQL = cAuxSQL & "P.[Subgrupo], "
            End If
            If chkProduto.Checked Then
                cAuxSQL = cAuxSQL & "P.[Código Produto], "
            End If
            If chkProduto.Checked Then
                cAuxSQL = cAuxSQL & "P.[Nome Produto]"
            End If
            ' Same trimming as above, without the trailing space, because ORDER BY ends the query.
            If Mid(cAuxSQL, Len(cAuxSQL) - 1, 1) = "," Then
                cAuxSQL = Mid(cAuxSQL, 1, Len(cAuxSQL) - 2)
            End If

            'Cria Arquivo para via BAT
            ComCLS.WriteFileIO("C:\Ms\Misterchefnet\Comando.txt", cAuxSQL, True)

            ' On a load failure the function exits with False. Finally still hides the label and
            ' restores the cursor.
            If Not GridLoadModulo(Config.ConexaoDados, GridControl1, cAuxSQL, Config.TemWEB) Then
                MsgBox("Erro ao carregar grade !", vbExclamation, paf_nome)
                Exit Function
            End If

            If GridView2.DataRowCount = 0 Then
                MsgBox("Nenhum registro encontrado !", vbInformation, paf_nome)
                LimpaeFoco(txtDataInicio, False)
            Else
                'Momento de Ocultar colunas Zeradas
                If chkEsconderColunasZeradas.Checked = True And chkInibirHoras.Checked = False Then
                    Call ZeradoEsconde()
                End If
            End If
            Me.Cursor = System.Windows.Forms.Cursors.Default

            lblAguarde.Visible = False

            ' Column widths are fitted after the data arrives, so they match the loaded values.
            GridView2.BestFitColumns()
            FrmEvento()

            retorno = True
        Catch ex As Exception
            MsgBox(ex.Message)
        Finally
            lblAguarde.Visible = False
            Me.Cursor = System.Windows.Forms.Cursors.Default
        End Try
        Return retorno
    End Function

#End Region
#Region "Região Fechamento FRM Evento"
    Private Sub btnFim_ItemClick(ByVal sender As System.Object, ByVal e As DevExpress.XtraBars.ItemClickEventArgs) Handles btnFim.ItemClick
        Try
            'Fecha Tela
            CloseFRM()

        Catch ex As Exception

        End Try
    End Sub
    ''' <summary>
    ''' The form's own KeyDown sees keys typed into child controls only when the form's KeyPreview
    ''' is on.
    ''' </summary>
    Private Sub FRM_Bloqueio2_KeyDown(ByVal sender As System.Object, ByVal e As System.Windows.Forms.KeyEventArgs) Handles Me.KeyDown
        Try
            If e.KeyCode = Keys.Escape Then
                'Fecha Tela
                CloseFRM()
                e.Handled = False
            End If
        Catch ex As Exception
        End Try
    End Sub
    ''' <summary>
    ''' Single close path shared by the toolbar button and the Escape key.
    ''' </summary>
    Private Sub CloseFRM() 'Sair FRM Limpando a Variavel State
        Try
            Me.Close()

        Catch ex As Exception

        End Try
    End Sub
#End Region
#Region "Região Grade"
    ''' <summary>
    ''' Re-expands every group after the user regroups the report, so new groups are not shown
    ''' collapsed.
    ''' </summary>
    Private Sub GridView2_EndGrouping(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles GridView2.EndGrouping

        Try
            'Expande Tudo
            GridView2.ExpandAllGroups()

        Catch ex As Exception

        End Try
    End Sub
    ''' <summary>
    ''' Has no Handles clause, so it runs only if it is attached elsewhere. It expands every group
    ''' in the store grid.
    ''' </summary>
    Private Sub GridView5_EndGrouping(ByVal sender As System.Object, ByVal e As System.EventArgs)
        Try
            'Expande Tudo
            GridViewLojas.ExpandAllGroups()

        Catch ex As Exception

        End Try
    End Sub
#End Region
#Region "Botão Imprimir FRM"
    ''' <summary>
    ''' Printing is passed to PrintRelatorioFRM, and any exception it raises is swallowed here.
    ''' </summary>
    Private Sub btnMenuImprime_ItemClick(ByVal sender As System.Object, ByVal e As DevExpress.XtraBars.ItemClickEventArgs) Handles btnMenuImprime.ItemClick
        Try
            PrintRelatorioFRM()
        Catch ex As Exception
        End Try

    End Sub
#End Region


End Class
