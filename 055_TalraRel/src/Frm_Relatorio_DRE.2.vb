' Runs the monthly DRE report screen. On load, it fills the year and month spinners and sets up
' store selection according to the multi-store license; the form closes if that setup fails.
' FrmDataset builds a fresh single-table DataSet, and FrmLinha then appends formatted rows to it,
' so FrmDataset must run first. ComData checks a month against the selected month range, and the
' filter button starts the report load.
Imports DevExpress.XtraGrid.Views.Grid
Imports TalraRel.FuncoesDados
Partial Public Class FRM_Relatorio_DRE
    Inherits DevExpress.XtraEditors.XtraForm

    ''' <summary>
    ''' FrmEvento runs only when FrmLoad reports success; a false result closes the form straight
    ''' away.
    ''' </summary>
    Private Sub FRM_RelatorioComissoes_Load(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles MyBase.Load
        Try
            If FrmLoad() Then
                FrmEvento()
            Else
                Me.Close()
            End If
        Catch ex As Exception

        End Try
    End Sub
    Private Function FrmLoad() As Boolean
        Dim flg As Boolean = False
        Try
            ' The Finally block always restores the cursor and clears FrmLoading, even after an
            ' exception.
            Cursor = Cursors.WaitCursor

            Call FrmErase()
            Call FrmAno()
            Call FrmMes()

            ' Without the multi-store license, the store picker is hidden. CheckEdit1 is disabled
            ' in both branches.
            If Licenca_Multilojas = False Then

                olkLoja.Visible = False
                CheckEdit1.Enabled = False

                flg = True
            Else
                olkLoja.Visible = True
                CheckEdit1.Enabled = False

                ' Fills gcLoja with the stores, then passes GridView5 to ToNaLoja.
                CarregaLojasRelatorios(gcLoja)
                ToNaLoja(GridView5)
                flg = True

            End If
        Catch ex As Exception
            MsgBox(ex.Message)
        Finally
            FrmLoading = False
            Cursor = Cursors.Default
        End Try

        ' Stays False only if an exception occurred before either branch finished, which makes the
        ' Load handler close the form.
        Return flg
    End Function
    Function FrmAno()
        Try
            ' The year range spans fifty years either side of the current year Y, from Y-50 to
            ' Y+50, and the spinner starts on Y.
            Dim Ano As String = Year(Now)
            Dim AnoMenos As String = CDbl2(Ano) - 50
            Dim AnoMais As String = CDbl2(Ano) + 50

            cbAno.Minimum = AnoMenos
            cbAno.Maximum = AnoMais
            cbAno.Text = Ano

        Catch ex As Exception

        End Try
    End Function
    Function FrmMes()
        Try
            ' The default period runs from January to the current month; in month 7, for example,
            ' it covers 1 to 7.
            cbMesA.Minimum = 1
            cbMesA.Maximum = 12
            cbMesA.Text = 1

            cbMesB.Minimum = 1
            cbMesB.Maximum = 12
            cbMesB.Text = Now.Month
        Catch ex As Exception

        End Try
    End Function
    Private Function FrmDataset() As Boolean
        Dim flg As Boolean = False
        Try
            'cria uma datatable, que sera adcionada ao dataset
            dsR = New DataSet
            ' Each call creates a new DataSet and DataTable, so rows from an earlier run are
            ' discarded. The columns have no type, so they hold the formatted text.
            dtR = New DataTable

            Dim colGrupoDRE As New DataColumn
            Dim colExplicacao As New DataColumn
            Dim colJAN As New DataColumn
            Dim colFEV As New DataColumn
            Dim colMAR As New DataColumn
            Dim colABR As New DataColumn
            Dim colMAI As New DataColumn
            Dim colJUN As New DataColumn
            Dim colJUL As New DataColumn
            Dim colAGO As New DataColumn
            Dim colSET As New DataColumn
            Dim colOUT As New DataColumn
            Dim colNOV As New DataColumn
            Dim colDEZ As New DataColumn
            Dim colANO As New DataColumn

            'limpa o dataset
            dsR.Tables.Clear()

            ' These column names must match the dr.Item keys used in FrmLinha exactly, or filling
            ' a row fails.
            dtR.TableName = "Tabela"

            'Grupo DRE
            colGrupoDRE.ColumnName = "Grupo DRE"
            dtR.Columns.Add(colGrupoDRE)

            colExplicacao.ColumnName = "Descrição"
            dtR.Columns.Add(colExplicacao)

            'Laçamentos Nos Meses
            colJAN.ColumnName = "Jan"
            dtR.Columns.Add(colJAN)

            colFEV.ColumnName = "Fev"
            dtR.Columns.Add(colFEV)

            colMAR.ColumnName = "Mar"
            dtR.Columns.Add(colMAR)

            colABR.ColumnName = "Abr"
            dtR.Columns.Add(colABR)

            colMAI.ColumnName = "Mai"
            dtR.Columns.Add(colMAI)

            colJUN.ColumnName = "Jun"
            dtR.Columns.Add(colJUN)

            colJUL.ColumnName = "Jul"
            dtR.Columns.Add(colJUL)

            colAGO.ColumnName = "Ago"
            dtR.Columns.Add(colAGO)

            colSET.ColumnName = "Set"
            dtR.Columns.Add(colSET)

            colOUT.ColumnName = "Out"
            dtR.Columns.Add(colOUT)

            colNOV.ColumnName = "Nov"
            dtR.Columns.Add(colNOV)

            colDEZ.ColumnName = "Dez"
            dtR.Columns.Add(colDEZ)

            colANO.ColumnName = "Ano"
            dtR.Columns.Add(colANO)

            'Adciona a DataTable ao DataSet
            dsR.Tables.Add(dtR)

            flg = True
        Catch ex As Exception
            MsgBox(ex.Message)
        End Try
        Return flg
    End Function
    Private Function FrmLinha(ByVal GrupoDRE As String, _
                              ByVal Explicativo As String, _
                              ByVal arzJAN As String, _
                              ByVal arzFEV As String, _
                              ByVal arzMAR As String, _
                              ByVal arzABR As String, _
                              ByVal arzMAI As String, _
                              ByVal arzJUN As String, _
                              ByVal arzJUL As String, _
                              ByVal arzAGO As String, _
                              ByVal arzSET As String, _
                              ByVal arzOUT As String, _
                              ByVal arzNOV As String, _
                              ByVal arzDEZ As String, _
                              ByVal arzANO As String) As Boolean
        Dim flg As Boolean = False
        Try
            ' Reads the first table of dsR, so FrmDataset must have been called before this.
            Dim dr As DataRow = dsR.Tables(0).NewRow

            dr.Item("Grupo DRE") = GrupoDRE
            dr.Item("Descrição") = Explicativo
            ' Each amount is parsed with CDbl2 and passed through FormataPreco, so the cells store
            ' display text rather than numbers.
            dr.Item("Jan") = FormataPreco(CDbl2(arzJAN))
            dr.Item("Fev") = FormataPreco(CDbl2(arzFEV))
            dr.Item("Mar") = FormataPreco(CDbl2(arzMAR))
            dr.Item("Abr") = FormataPreco(CDbl2(arzABR))
            dr.Item("Mai") = FormataPreco(CDbl2(arzMAI))
            dr.Item("Jun") = FormataPreco(CDbl2(arzJUN))
            dr.Item("Jul") = FormataPreco(CDbl2(arzJUL))
            dr.Item("Ago") = FormataPreco(CDbl2(arzAGO))
            dr.Item("Set") = FormataPreco(CDbl2(arzSET))
            dr.Item("Out") = FormataPreco(CDbl2(arzOUT))
            dr.Item("Nov") = FormataPreco(CDbl2(arzNOV))
            dr.Item("Dez") = FormataPreco(CDbl2(arzDEZ))
            dr.Item("Ano") = FormataPreco(CDbl2(arzANO))

            ' The row is added only after every field has been set. If any assignment throws, the
            ' message is shown, the row is dropped and False is returned.
            dsR.Tables(0).Rows.Add(dr)

            flg = True
        Catch ex As Exception
            MsgBox(ex.Message)
        End Try
        Return flg
    End Function
    Private Sub FrmErase()
        Try

        Catch ex As Exception
            MsgBox(ex.Message)
        End Try
    End Sub
    Private Sub btFiltrar_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles btFiltrar.Click
        Try
            ' The button only delegates to CarregaRelatorio2.
            Call CarregaRelatorio2()
        Catch ex As Exception

        End Try
    End Sub
    Private Function ComData(ByVal Mes As String) As Boolean
        Dim flg As Boolean = False
        Try
            ' Both ends of the range are inclusive. With 3 and 6 selected, months 3 and 6 pass and
            ' month 7 fails; if the start is after the end, no month passes.
            If CDbl2(Mes) >= CDbl2(cbMesA.Text) And CDbl2(Mes) <= CDbl2(cbMesB.Text) Then
                flg = True
            Else
                flg = False
            End If

        Catch ex As Exception
            MsgBox(ex.Message)
        End Try

        Return flg
    End Function
End Class
