' Rebuilds the layout of the per-person flow report grid whenever one of three grouping checkboxes
' changes. The checkbox handler calls ConfiguraColuna, which clears any grouping and then groups
' by branch, sector and employee type in that fixed order, for whichever boxes are checked. It
' then places the date column and the 48 half-hour columns left to right. A wait indicator and
' wait cursor are shown during the rebuild and always reset at the end. Errors are shown to the
' user and logged rather than raised.
Imports System.Data.SqlClient
Imports FuncoesDados.UsarCLS
Imports StiCheckBox=Stimulsoft.Controls.StiCheckBox
Partial Public Class FRM_Relatorio_Fluxo_Pessoa
    Inherits DevExpress.XtraEditors.XtraForm
#Region " Windows Form Designer generated code "

#End Region

    ''' <summary>
    ''' Does nothing while the form flag CarregandoTela is set. Because the exit leaves through the
    ''' Finally block, the indicator and cursor are still reset in that case.
    ''' </summary>
    Private Sub ConfiguraColuna()
        Try
            If CarregandoTela Then Exit Try
            PbAguarde.Visible = True
            Me.Cursor = Cursors.WaitCursor
            ' Lets pending window messages run, including painting the wait indicator, before the
            ' grid work starts.
            Application.DoEvents()
            ' Leaves the grid with no data source; nothing in this method binds one again.
            GridControl1.DataSource = Nothing
            ' Removes every existing group so the group indices assigned below start clean from 0.
            GridView2.ClearGrouping()
            ' Posicao is the next free group level and only advances for checked boxes. With only
            ' Setor and Tipo checked, Setor gets level 0 and Tipo gets level 1.
            Dim Posicao As Integer = 0
            Dim PosicaoColuna As Integer = 0

            If chkLoja.Checked Then
                ' The column is made visible only long enough to assign its group level, then
                ' hidden again. The grouping stays even though the column is not displayed.
                ColFilial.Visible = True
                ColFilial.GroupIndex = Posicao
                ColFilial.Group()
                ColFilial.Visible = False
                Posicao = Posicao + 1
            Else
                ' Hiding is enough for an unchecked option, because ClearGrouping has already
                ' dropped its group level.
                ColFilial.Visible = False
            End If

            If chkSetor.Checked Then
                ' Same pattern as the branch column; the sector's level depends on whether branch
                ' grouping took level 0.
                ColSetor.Visible = True
                ColSetor.GroupIndex = Posicao
                ColSetor.Group()
                ColSetor.Visible = False
                Posicao = Posicao + 1
            Else
                ColSetor.Visible = False
            End If

            If chkTipoFuncionario.Checked Then
                ' Employee type is always the innermost group when combined with the others. Its
                ' level is 0, 1 or 2 depending on how many boxes above are checked.
                ColTipo.Visible = True
                ColTipo.GroupIndex = Posicao
                ColTipo.Group()
                ColTipo.Visible = False
                Posicao = Posicao + 1
            Else
                ColTipo.Visible = False
            End If

            ' Column order is rebuilt every time. The date column gets index 0, then each
            ' half-hour slot follows in time order: 00:00–00:30 at 1 through 23:30–00:00 at 48.
            ColData.VisibleIndex = PosicaoColuna
            PosicaoColuna = PosicaoColuna + 1
            Col0000_0030.VisibleIndex = PosicaoColuna
            PosicaoColuna = PosicaoColuna + 1
            Col0030_0100.VisibleIndex = PosicaoColuna
            PosicaoColuna = PosicaoColuna + 1
            Col0100_0130.VisibleIndex = PosicaoColuna
            PosicaoColuna = PosicaoColuna + 1
            Col0130_0200.VisibleIndex = PosicaoColuna
            PosicaoColuna = PosicaoColuna + 1
            Col0200_0230.VisibleIndex = PosicaoColuna
            PosicaoColuna = PosicaoColuna + 1
            Col0230_0300.VisibleIndex = PosicaoColuna
            PosicaoColuna = PosicaoColuna + 1
            Col0300_0330.VisibleIndex = PosicaoColuna
            PosicaoColuna = PosicaoColuna + 1
            Col0330_0400.VisibleIndex = PosicaoColuna
            PosicaoColuna = PosicaoColuna + 1
            Col0400_0430.VisibleIndex = PosicaoColuna
            PosicaoColuna = PosicaoColuna + 1
            Col0430_0500.VisibleIndex = PosicaoColuna
            PosicaoColuna = PosicaoColuna + 1
            Col0500_0530.VisibleIndex = PosicaoColuna
            PosicaoColuna = PosicaoColuna + 1
            Col0530_0600.VisibleIndex = PosicaoColuna
            PosicaoColuna = PosicaoColuna + 1
            Col0600_0630.VisibleIndex = PosicaoColuna
            PosicaoColuna = PosicaoColuna + 1
            Col0630_0700.VisibleIndex = PosicaoColuna
            PosicaoColuna = PosicaoColuna + 1
            Col0700_0730.VisibleIndex = PosicaoColuna
            PosicaoColuna = PosicaoColuna + 1
            Col0730_0800.VisibleIndex = PosicaoColuna
            PosicaoColuna = PosicaoColuna + 1
            Col0800_0830.VisibleIndex = PosicaoColuna
            PosicaoColuna = PosicaoColuna + 1
            Col0830_0900.VisibleIndex = PosicaoColuna
            PosicaoColuna = PosicaoColuna + 1
            Col0900_0930.VisibleIndex = PosicaoColuna
            PosicaoColuna = PosicaoColuna + 1
            Col0930_1000.VisibleIndex = PosicaoColuna
            PosicaoColuna = PosicaoColuna + 1
            Col1000_1030.VisibleIndex = PosicaoColuna
            PosicaoColuna = PosicaoColuna + 1
            Col1030_1100.VisibleIndex = PosicaoColuna
            PosicaoColuna = PosicaoColuna + 1
            Col1100_1130.VisibleIndex = PosicaoColuna
            PosicaoColuna = PosicaoColuna + 1
            Col1130_1200.VisibleIndex = PosicaoColuna
            PosicaoColuna = PosicaoColuna + 1
            Col1200_1230.VisibleIndex = PosicaoColuna
            PosicaoColuna = PosicaoColuna + 1
            Col1230_1300.VisibleIndex = PosicaoColuna
            PosicaoColuna = PosicaoColuna + 1
            Col1300_1330.VisibleIndex = PosicaoColuna
            PosicaoColuna = PosicaoColuna + 1
            Col1330_1400.VisibleIndex = PosicaoColuna
            PosicaoColuna = PosicaoColuna + 1
            Col1400_1430.VisibleIndex = PosicaoColuna
            PosicaoColuna = PosicaoColuna + 1
            Col1430_1500.VisibleIndex = PosicaoColuna
            PosicaoColuna = PosicaoColuna + 1
            Col1500_1530.VisibleIndex = PosicaoColuna
            PosicaoColuna = PosicaoColuna + 1
            Col1530_1600.VisibleIndex = PosicaoColuna
            PosicaoColuna = PosicaoColuna + 1
            Col1600_1630.VisibleIndex = PosicaoColuna
            PosicaoColuna = PosicaoColuna + 1
            Col1630_1700.VisibleIndex = PosicaoColuna
            PosicaoColuna = PosicaoColuna + 1
            Col1700_1730.VisibleIndex = PosicaoColuna
            PosicaoColuna = PosicaoColuna + 1
            Col1730_1800.VisibleIndex = PosicaoColuna
            PosicaoColuna = PosicaoColuna + 1
            Col1800_1830.VisibleIndex = PosicaoColuna
            PosicaoColuna = PosicaoColuna + 1
            Col1830_1900.VisibleIndex = PosicaoColuna
            PosicaoColuna = PosicaoColuna + 1
            Col1900_1930.VisibleIndex = PosicaoColuna
            PosicaoColuna = PosicaoColuna + 1
            Col1930_2000.VisibleIndex = PosicaoColuna
            PosicaoColuna = PosicaoColuna + 1
            Col2000_2030.VisibleIndex = PosicaoColuna
            PosicaoColuna = PosicaoColuna + 1
            Col2030_2100.VisibleIndex = PosicaoColuna
            PosicaoColuna = PosicaoColuna + 1
            Col2100_2130.VisibleIndex = PosicaoColuna
            PosicaoColuna = PosicaoColuna + 1
            Col2130_2200.VisibleIndex = PosicaoColuna
            PosicaoColuna = PosicaoColuna + 1
            Col2200_2230.VisibleIndex = PosicaoColuna
            PosicaoColuna = PosicaoColuna + 1
            Col2230_2300.VisibleIndex = PosicaoColuna
            PosicaoColuna = PosicaoColuna + 1
            Col2300_2330.VisibleIndex = PosicaoColuna
            PosicaoColuna = PosicaoColuna + 1
            ' The last slot wraps to midnight. After it the counter holds 49, which is not used.
            Col2330_0000.VisibleIndex = PosicaoColuna
            PosicaoColuna = PosicaoColuna + 1
            ' Grouped columns are also kept out of the data area, so branch, sector and type
            ' appear only as group rows.
            GridView2.OptionsView.ShowGroupedColumns = False
            GridView2.RefreshData()
            ' Processes pending messages again so the regrouped grid repaints before the indicator
            ' is hidden.
            Application.DoEvents()

        Catch ex As Exception

            ' The message is shown to the user and then recorded through MontaInsertErro. The
            ' exception goes no further.
            MontaMsgErro(ex.Message, True)
            MontaInsertErro(ex.Message)
        Finally
            ' Runs on success, on error and on the early exit, so the form never stays in the
            ' waiting state.
            PbAguarde.Visible = False
            Me.Cursor = Cursors.Default
        End Try

    End Sub
    ''' <summary>
    ''' A single handler serves all three grouping checkboxes, so any change rebuilds the whole
    ''' grouping from the current state of all three.
    ''' </summary>
    Private Sub chkLoja_CheckedChanged(ByVal sender As Object, ByVal e As System.EventArgs) Handles chkLoja.CheckedChanged, chkSetor.CheckedChanged, chkTipoFuncionario.CheckedChanged
        ' The empty Catch stops anything thrown here from reaching the checkbox event.
        ' ConfiguraColuna already handles its own exceptions.
        Try
            ConfiguraColuna()
        Catch ex As Exception

        End Try
    End Sub
End Class
