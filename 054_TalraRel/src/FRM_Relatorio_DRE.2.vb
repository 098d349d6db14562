' Runs the profit-and-loss report screen, which collects a year and a month range and, under a
' multistore licence, a store selection. On load it registers the skin assembly and then FrmLoad
' fills the year and month editors and sets up the store picker. FrmEvento runs only when FrmLoad
' returns True; otherwise the form closes. FrmDataset rebuilds the shared dsR/dtR table, and
' FrmLinha appends formatted rows to it, so FrmDataset has to run before any FrmLinha call.
' ComData tests a month against the selected range, and the filter button hands control to
' CarregaRelatorio2.
Imports DevExpress.Skins
Imports DevExpress.UserSkins
Imports System.Data

Partial Public Class FRM_Relatorio_DRE
    Inherits DevExpress.XtraEditors.XtraForm

    ''' <summary>
    ''' Any exception here is swallowed without a message. If skin registration throws, FrmLoad is
    ''' never called and the form stays open.
    ''' </summary>
    Private Sub FRM_RelatorioComissoes_Load(sender As Object, e As System.EventArgs) Handles MyBase.Load
        Try
            '------------------------------------------------------------
            SkinManager.Default.RegisterAssembly(GetType(TaldaviaSelleRioSkindefault).Assembly)
            '------------------------------------------------------------
            If FrmLoad() Then
                FrmEvento()
            Else
                Me.Close()
            End If
            '------------------------------------------------------------
        Catch ex As Exception
        End Try
    End Sub

    ''' <summary>
    ''' FrmLoad returns True only when every step completes. On an exception it shows the message
    ''' and keeps False, which makes the Load handler close the form. The Finally block clears
    ''' FrmLoading and restores the cursor in both outcomes.
    ''' </summary>
    Private Function FrmLoad() As Boolean
        FrmLoad = False
        ' When Licenca_Multilojas is False, the store lookup olkLoja is hidden. Otherwise it is
        ' shown, gcLoja is filled by CarregaLojasRelatorios, and GridView5 is passed to ToNaLoja.
        ' CheckEdit1 ends up disabled in either branch.
        Try
            '------------------------------------------------------------
            Cursor = Cursors.WaitCursor
            '------------------------------------------------------------
            FrmErase()
            '------------------------------------------------------------
            FrmAno()
            '------------------------------------------------------------
            FrmMes()
            '------------------------------------------------------------
            If Licenca_Multilojas = False Then
                '------------------------------------------------------------
                olkLoja.Visible = False
                '------------------------------------------------------------
                CheckEdit1.Enabled = False
                '------------------------------------------------------------
                FrmLoad = True
                '------------------------------------------------------------
            Else
                '------------------------------------------------------------
                olkLoja.Visible = True
                '------------------------------------------------------------
                CheckEdit1.Enabled = False
                '------------------------------------------------------------
                CarregaLojasRelatorios(gcLoja)
                '------------------------------------------------------------
                ToNaLoja(GridView5)
                '------------------------------------------------------------
                FrmLoad = True
                '------------------------------------------------------------
            End If
        Catch ex As Exception
            MsgBox(ex.Message)
        Finally
            '------------------------------------------------------------
            FrmLoading = False
            '------------------------------------------------------------
            Cursor = Cursors.Default
            '------------------------------------------------------------
        End Try
    End Function

    ''' <summary>
    ''' FrmAno sets the year editor to a window of fifty years on each side of the current year and
    ''' selects the current year. It declares no return value, and errors are ignored.
    ''' </summary>
    Function FrmAno()
        Try

            Dim Ano As String = Year(Now())
            ' The year is held as a String, converted to a number by CDbl2 for the arithmetic,
            ' then converted back to a String. A current year Y gives a minimum of Y-50 and a
            ' maximum of Y+50 once CDec converts the bounds.
            Dim Ano1 As String = CDbl2(Ano) - 50
            Dim Ano2 As String = CDbl2(Ano) + 50
            cbAno.Minimum = CDec(Ano1)
            cbAno.Maximum = CDec(Ano2)
            cbAno.Text = Ano

        Catch ex As Exception

        End Try
    End Function

    ''' <summary>
    ''' FrmMes limits both month editors to the range 1 to 12.
    ''' </summary>
    Function FrmMes()
        Try
            '------------------------------------------------------------------------------
            Me.cbMesA.Minimum = 1
            Me.cbMesA.Maximum = 12
            ' The start month defaults to January and the end month defaults to the current month,
            ' so the default range runs from the start of the year to date. Nothing here keeps the
            ' start month at or below the end month.
            Me.cbMesA.Text = 1

            Me.cbMesB.Minimum = 1
            Me.cbMesB.Maximum = 12
            Me.cbMesB.Text = Now.Month
            '------------------------------------------------------------------------------
        Catch ex As Exception

        End Try
    End Function

    ''' <summary>
    ''' FrmDataset replaces dsR and dtR with new objects on every call, so rows added by earlier
    ''' FrmLinha calls are discarded. The table gets fifteen columns: the group, the description,
    ''' the twelve months and a yearly total.
    ''' </summary>
    Private Function FrmDataset() As Boolean
        FrmDataset = False
        Try

            dsR = New DataSet
            dtR = New DataTable

            ' No DataType is set on these columns, so each one has the DataColumn default of
            ' String. This is why FrmLinha stores text produced by FormataPreco instead of
            ' numbers.
            Dim TBL_GrupoDRE As New DataColumn
            Dim TBL_Descri As New DataColumn

            Dim Tabela_Jan As New DataColumn
            Dim Tabela_Fev As New DataColumn
            Dim Tabela_Mar As New DataColumn
            Dim Tabela_Abr As New DataColumn
            Dim Tabela_Mai As New DataColumn
            Dim Tabela_Jun As New DataColumn
            Dim Tabela_Jul As New DataColumn
            Dim Tabela_Ago As New DataColumn
            Dim Tabela_Set As New DataColumn
            Dim Tabela_Out As New DataColumn
            Dim Tabela_Nov As New DataColumn
            Dim Tabela_Dez As New DataColumn
            Dim Tabela_Ano As New DataColumn

            '-------------------------------------------------
            dsR.Tables.Clear()
            '-------------------------------------------------
            dtR.TableName = "Tabela"
            '-----------------------------------------------
            TBL_GrupoDRE.ColumnName = "Grupo DRE"
            ' The column names must match, character for character, the keys that FrmLinha uses
            ' when it fills drR.
            dtR.Columns.Add(TBL_GrupoDRE)
            '-----------------------------------------------
            TBL_Descri.ColumnName = "Descrição"
            dtR.Columns.Add(TBL_Descri)
            '-----------------------------------------------
            Tabela_Jan.ColumnName = "Jan"
            dtR.Columns.Add(Tabela_Jan)
            '-----------------------------------------------
            Tabela_Fev.ColumnName = "Fev"
            dtR.Columns.Add(Tabela_Fev)
            '-----------------------------------------------
            Tabela_Mar.ColumnName = "Mar"
            dtR.Columns.Add(Tabela_Mar)
            '-----------------------------------------------
            Tabela_Abr.ColumnName = "Abr"
            dtR.Columns.Add(Tabela_Abr)
            '-----------------------------------------------
            Tabela_Mai.ColumnName = "Mai"
            dtR.Columns.Add(Tabela_Mai)
            '-----------------------------------------------
            Tabela_Jun.ColumnName = "Jun"
            dtR.Columns.Add(Tabela_Jun)
            '-----------------------------------------------
            Tabela_Jul.ColumnName = "Jul"
            dtR.Columns.Add(Tabela_Jul)
            '-----------------------------------------------
            Tabela_Ago.ColumnName = "Ago"
            dtR.Columns.Add(Tabela_Ago)
            '-----------------------------------------------
            Tabela_Set.ColumnName = "Set"
            dtR.Columns.Add(Tabela_Set)
            '-----------------------------------------------
            Tabela_Out.ColumnName = "Out"
            dtR.Columns.Add(Tabela_Out)
            '-----------------------------------------------
            Tabela_Nov.ColumnName = "Nov"
            dtR.Columns.Add(Tabela_Nov)
            '-----------------------------------------------
            Tabela_Dez.ColumnName = "Dez"
            dtR.Columns.Add(Tabela_Dez)
            '-----------------------------------------------
            Tabela_Ano.ColumnName = "Ano"
            dtR.Columns.Add(Tabela_Ano)
            '-----------------------------------------------
            dsR.Tables.Add(dtR)

            ' True is returned only after the table has been added to dsR, where FrmLinha reads it
            ' as Tables(0).
            FrmDataset = True

        Catch ex As Exception
            MsgBox(ex.Message)
        End Try
    End Function

    ''' <summary>
    ''' FrmLinha appends one report line with the group label, the description, twelve monthly
    ''' amounts and a yearly amount supplied by the caller. Each amount passes through CDbl2 and
    ''' then FormataPreco before it is stored. If dsR has no table yet, the exception shows its
    ''' message and the function returns False.
    ''' </summary>
    Private Function FrmLinha(ByVal GrupoDRE As String _
                              , ByVal Explicativo As String _
                              , ByVal arzJAN As String _
                              , ByVal arzFEV As String _
                              , ByVal arzMAR As String _
                              , ByVal arzABR As String _
                              , ByVal arzMAI As String _
                              , ByVal arzJUN As String _
                              , ByVal arzJUL As String _
                              , ByVal arzAGO As String _
                              , ByVal arzSET As String _
                              , ByVal arzOUT As String _
                              , ByVal arzNOV As String _
                              , ByVal arzDEZ As String _
                              , ByVal arzANO As String _
                              ) As Boolean
        FrmLinha = False
        Try
            Dim drR As DataRow

            ' NewRow creates a row with the table's schema but leaves it outside the table. The
            ' row appears only when Rows.Add runs below.
            drR = dsR.Tables(0).NewRow

            drR("Grupo DRE") = GrupoDRE
            drR("Descrição") = Explicativo
            drR("Jan") = FormataPreco(CDbl2(arzJAN))
            drR("Fev") = FormataPreco(CDbl2(arzFEV))
            drR("Mar") = FormataPreco(CDbl2(arzMAR))
            drR("Abr") = FormataPreco(CDbl2(arzABR))
            drR("Mai") = FormataPreco(CDbl2(arzMAI))
            drR("Jun") = FormataPreco(CDbl2(arzJUN))
            drR("Jul") = FormataPreco(CDbl2(arzJUL))
            drR("Ago") = FormataPreco(CDbl2(arzAGO))
            drR("Set") = FormataPreco(CDbl2(arzSET))
            drR("Out") = FormataPreco(CDbl2(arzOUT))
            drR("Nov") = FormataPreco(CDbl2(arzNOV))
            drR("Dez") = FormataPreco(CDbl2(arzDEZ))
            drR("Ano") = FormataPreco(CDbl2(arzANO))
            dsR.Tables(0).Rows.Add(drR)

            FrmLinha = True
        Catch ex As Exception
            MsgBox(ex.Message)
        End Try
    End Function

    Private Sub FrmErase()
        Try

        Catch ex As Exception
            MsgBox(ex.Message)
        End Try
    End Sub

    ''' <summary>
    ''' The click handler delegates all report building to CarregaRelatorio2. Any exception from it
    ''' is discarded without a message.
    ''' </summary>
    Private Sub btFiltrar_Click(sender As System.Object, e As System.EventArgs) Handles btFiltrar.Click
        Try
            CarregaRelatorio2()
        Catch ex As Exception
        End Try
    End Sub

    ''' <summary>
    ''' ComData returns True when Mes falls within the inclusive range from cbMesA to cbMesB,
    ''' compared as numbers through CDbl2. For example, with a start of 3 and an end of 6, "6"
    ''' passes and "7" does not. If the start month is greater than the end month, no month passes.
    ''' On an exception it shows the message and returns False.
    ''' </summary>
    Private Function ComData(Mes As String) As Boolean
        ComData = False
        Try
            If CDbl2(Mes) >= CDbl2(cbMesA.Text) And CDbl2(Mes) <= CDbl2(cbMesB.Text) Then
                ComData = True
            Else
                ComData = False
            End If
        Catch ex As Exception
            MsgBox(ex.Message)
        End Try
    End Function

End Class
