' Builds the "9.PRODUTOS POR SETOR" rows of the movement summary and handles the grid and toolbar
' events. Each of the two sector routines sums product sales per sector with a SQL query and
' appends one row per sector to DataTable_Resumo through the shared LinhaDataRow field. Both
' queries are filtered by the shared date range, store selection and period, and both write the
' command text to a file before running. The export handlers use GridView2 and only export when it
' holds rows.
Imports System.Data.SqlClient
Imports ClassesMisterChefNet
Imports ClassesMisterChefNet.Configuracoes

Partial Public Class FRM_RelatorioResumoMovimento
    Inherits DevExpress.XtraEditors.XtraForm

    Private Function AdicionaProdutosSetor() As Boolean
        Dim Retorno As Boolean = False
        Dim con As SqlConnection = Nothing
        Try
            Dim valor As String
            ' ROUND with a nonzero third argument truncates, so each line's quantity times price
            ' is cut to two decimals before summing: 3 × 1.3333 = 3.9999 becomes 3.99.
            valor = "SELECT R.Setor, CONVERT(MONEY, (SUM(round(convert(DECIMAL(12, 4), (R.Quantidade * R.Preço)), 2, 2))))'Valor' "
            ' The store and period fragments are joined with no separator of their own, so they
            ' must carry their own spacing and AND joins for the GROUP BY to parse.
            valor = valor & "FROM [Produto] R WHERE R.[Data Caixa] >= " & DataInicial & " AND R.[Data Caixa] <= " & DataFinal & " AND R.[Composição] = 0 AND " & SelecaoLojasC & PeriodoEscolhido.Replace("Período", "R.Período")
            valor = valor & "GROUP BY R.Setor"
            ' Writes the exact SQL text to a file on every call, before the query runs.
            FuncoesDados.Grava_Arquivo_Texto("C:\Ms\Misterchefnet\Comando.txt", valor)
            con = New SqlConnection(FuncoesDados.ConexaoFuncoesDados)
            Dim cmd As New SqlCommand(valor, con)

            con.Open()

            Dim leitor As SqlDataReader = cmd.ExecuteReader()

            While leitor.Read
                LinhaDataRow = DataTable_Resumo.NewRow()
                LinhaDataRow("Tipo") = "9.PRODUTOS POR SETOR"

                ' Accented sector names are stored without accents. Any other sector is copied as
                ' it is.
                Select Case leitor.Item("Setor").ToString
                    Case "BALCÃO"
                        LinhaDataRow("Descrição") = "BALCAO"
                    Case "CARTÃO"
                        LinhaDataRow("Descrição") = "CARTAO"
                    Case Else
                        LinhaDataRow("Descrição") = leitor.Item("Setor")
                End Select

                ' A NULL sum is shown as a formatted zero.
                If IsDBNull(leitor.Item("Valor")) Then
                    LinhaDataRow("Valor") = FuncoesDados.FormataPreco(CStr(0))
                Else
                    LinhaDataRow("Valor") = FuncoesDados.FormataPreco(CStr(leitor.Item("Valor")))
                End If

                DataTable_Resumo.Rows.Add(LinhaDataRow)
            End While

            leitor.Close()
            con.Close()
            ' The Finally block still runs after this return and closes the connection again,
            ' which has no effect on a connection that is already closed.
            Return True
        Catch ex As Exception
            ' On any failure the error is shown and logged, and False is returned. Rows already
            ' added stay in DataTable_Resumo.
            ClasseFuncoesGerais.MontaMsgErro(ex.Message, True)
            ClasseFuncoesGerais.MontaInsertErro(ex.Message)
            Return Retorno
        Finally
            ' Runs on both paths, so the connection is released even if the reader throws partway
            ' through.
            If con IsNot Nothing Then con.Close()
        End Try
    End Function

    Private Function AdicionaProdutosSetorDS() As Boolean
        Dim Retorno As Boolean = False
        Try
            Dim valor As String
            ' Rows whose [1/3] column is 1 add the full, untruncated price times quantity. All
            ' other rows add a product truncated to two decimals, with a negative quantity counted
            ' as 0. For example, quantity -2 adds nothing.
            valor = "SELECT R.Setor, SUM(convert(DECIMAL(12, 5)," & _
                    "CASE [1/3]" & vbTab & "WHEN 1" & _
                    " THEN convert(DECIMAL(12, 5), [Preço]) * Quantidade" & _
                    " ELSE (round(convert(DECIMAL(12, 5), (CASE WHEN Quantidade < 0" & vbTab & "THEN 0" & _
                    " ELSE Quantidade" & _
                    " END * Preço)), 2, 2))" & _
                    "END))'Valor' "
            valor &= "FROM [Produto] R WHERE R.[Data Caixa] >= " & DataInicial & " AND R.[Data Caixa] <= " & DataFinal & " AND R.[Composição] = 0 AND " & SelecaoLojasC & PeriodoEscolhido.Replace("Período", "R.Período")
            valor &= "GROUP BY R.Setor"
            Util.FileIO.GravaArquivoTexto("C:\Ms\Misterchefnet\Comando.txt", valor)
            Dim ds As New DataSet
            ' The query runs through the dataset helper with the configured connection instead of
            ' a reader, so no connection is opened in this method.
            ds = FuncoesDados.ComCLS.RetornaDataSet(Config.ConexaoDados, valor, Config.TemWEB, True)

            For i As Integer = 0 To ds.Tables(0).Rows.Count - 1
                LinhaDataRow = DataTable_Resumo.NewRow()
                LinhaDataRow("Tipo") = "9.PRODUTOS POR SETOR"

                ' When the sector is NULL, Descrição stays unset, but the row is still added with
                ' its value.
                If IsDBNull(ds.Tables(0).Rows(i).Item("Setor")) Then
                Else
                    Select Case ds.Tables(0).Rows(i).Item("Setor").ToString
                        Case "BALCÃO"
                            LinhaDataRow("Descrição") = "BALCAO"
                        Case "CARTÃO"
                            LinhaDataRow("Descrição") = "CARTAO"
                        Case Else
                            LinhaDataRow("Descrição") = ds.Tables(0).Rows(i).Item("Setor")

                    End Select
                End If

                If IsDBNull(ds.Tables(0).Rows(i).Item("Valor")) Then
                    LinhaDataRow("Valor") = FuncoesDados.FormataPreco(CStr(0))
                Else
                    LinhaDataRow("Valor") = FuncoesDados.FormataPreco(CStr(ds.Tables(0).Rows(i).Item("Valor")))
                End If
                DataTable_Resumo.Rows.Add(LinhaDataRow)
            Next
            Return True
        Catch ex As Exception
            ClasseFuncoesGerais.MontaMsgErro(ex.Message, True)
            ClasseFuncoesGerais.MontaInsertErro(ex.Message)
            Return Retorno
        End Try
    End Function

    ''' <summary>
    ''' A right click toggles between collapsing and expanding every group. ExpandirLojas remembers
    ''' which action was done last.
    ''' </summary>
    Private Sub GridView5_MouseDown(sender As Object, e As System.Windows.Forms.MouseEventArgs) Handles GridView5.MouseDown
        Try
            If e.Button = System.Windows.Forms.MouseButtons.Right Then
                If ExpandirLojas = True Then
                    GridView5.CollapseAllGroups()
                    ExpandirLojas = False
                Else
                    GridView5.ExpandAllGroups()
                    ExpandirLojas = True
                End If

            End If
        Catch ex As Exception

        End Try
    End Sub

    Private Sub btnFim_ItemClick(sender As Object, e As DevExpress.XtraBars.ItemClickEventArgs) Handles btnFim.ItemClick
        Try
            ' Errors raised while closing the screen are ignored here.
            FechaTela()
        Catch ex As Exception

        End Try
    End Sub

    Private Sub btnMenuImprimeResumo_ItemClick(sender As Object, e As DevExpress.XtraBars.ItemClickEventArgs) Handles btnMenuImprimeResumo.ItemClick
        Try
            ' Printing errors are discarded in the same way.
            PrintResumoMovimento()
        Catch ex As Exception

        End Try
    End Sub

    Private Sub btnExportarExcel_ItemClick(sender As Object, e As DevExpress.XtraBars.ItemClickEventArgs) Handles btnExportarExcel.ItemClick
        Try
            ' Exporting only goes ahead when the grid has rows. Otherwise a message is shown and
            ' nothing is written.
            If GridView2.DataRowCount = 0 Then
                FuncoesDados.MontaMsgBox("Lista sem dados!", 2, Config.paf_nome)
                Exit Sub
            End If
            ' The Excel export is given the grid control, while the HTML and text exports are
            ' given GridView2 itself.
            FuncoesDados.ExportaRelatoriosExcel(GridControl2, "C:\Ms\MisterChefNet\Relatorios\", "ResumoMovimento.xls", "Arquivos Excel (*.xls)|*.xls")
        Catch ex As Exception
            ClasseFuncoesGerais.MontaMsgErro(ex.Message, True)
            ClasseFuncoesGerais.MontaInsertErro(ex.Message)
        End Try
    End Sub

    Private Sub btnExportarHtml_ItemClick(sender As Object, e As DevExpress.XtraBars.ItemClickEventArgs) Handles btnExportarHtml.ItemClick
        Try
            If GridView2.DataRowCount = 0 Then
                FuncoesDados.MontaMsgBox("Lista sem dados!", 2, Config.paf_nome)
                Exit Sub
            End If
            ' Proposes ResumoMovimento.html in the reports folder, with an HTML file filter.
            FuncoesDados.ExportaRelatoriosHTML(GridView2, "C:\Ms\MisterChefNet\Relatorios\", "ResumoMovimento.html", "Arquivos Texto (*.html)|*.html")
        Catch ex As Exception
            ClasseFuncoesGerais.MontaMsgErro(ex.Message, True)
            ClasseFuncoesGerais.MontaInsertErro(ex.Message)
        End Try
    End Sub

    Private Sub btnExportarTXT_ItemClick(sender As Object, e As DevExpress.XtraBars.ItemClickEventArgs) Handles btnExportarTXT.ItemClick
        Try
            If GridView2.DataRowCount = 0 Then
                FuncoesDados.MontaMsgBox("Lista sem dados!", 2, Config.paf_nome)
                Exit Sub
            End If
            ' The text export also passes an empty string and True to the export helper.
            FuncoesDados.ExportaRelatoriosTXT(GridView2, "C:\Ms\MisterChefNet\Relatorios\", "ResumoMovimento.txt", "Arquivos Texto (*.txt)|*.txt", "", True)
        Catch ex As Exception
            ClasseFuncoesGerais.MontaMsgErro(ex.Message, True)
            ClasseFuncoesGerais.MontaInsertErro(ex.Message)
        End Try
    End Sub
End Class
