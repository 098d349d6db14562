' Handles the menu, mouse and checkbox events of a report form built on DevExpress grids. The
' export menu items write the rows of GridView2 to an HTML or text file, but only when the view
' has data rows; otherwise they show a message. A right click on GridView2 or GridView5 toggles
' between collapsing and expanding all of its groups, and each view keeps its own flag. Checking
' or unchecking any of the grouping checkboxes rebuilds the grouping of GridView2 through
' ConfiguraColuna. ConfiguraColuna does nothing while LoadFrm is True.
#Region "Imports"

Imports Pelvatra.PowerTouch
Imports Microsoft.VisualBasic
Imports System
Imports System.Drawing
Imports System.Windows.Forms
Imports System.Web.Mail
Imports CrystalDecisions.CrystalReports.Engine
Imports CrystalDecisions.ReportSource
Imports CrystalDecisions.Shared
Imports DevExpress.XtraEditors.Controls
Imports System.Drawing.Printing
Imports System.Data.SqlClient
Imports SegurancaMisterChef
Imports System.Text.RegularExpressions
Imports PrintReport
Imports TorneVan
Imports NITGEN.SDK.NBioBSP

#End Region

Partial Public Class FRM_Relatorio_Produto_Vendido_Data
    Inherits DevExpress.XtraEditors.XtraForm

    Private Sub PbMenuExportaHTML_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles PbMenuExportaHTML.Click

        Try

            ' DataRowCount counts data rows, not group rows, so a grid that has groups but no data
            ' is treated as empty.
            If GridView2.DataRowCount > 0 Then

                ' The suggested file name joins a fixed prefix with ArmazenaDataExporta and
                ' ArmazenaLojaExporta. Those two fields must already hold their values when the
                ' user exports.
                ExportaRelatoriosHTML(GridView2, "C:\Ms\MisterChefNet\Relatorios\", "RLTTotalRefeicaoEmpregadoData" & ArmazenaDataExporta & ArmazenaLojaExporta & ".html", "Arquivos Texto (*.html)|*.html")

            Else
                UsarCLS.MontaMsgBox("Lista sem dados !", 1, UsarCLS.paf_nome)

            End If

        Catch ex As Exception


        End Try


    End Sub
    Private Sub PbMenuExportaTXT_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles PbMenuExportaTXT.Click

        Try

            If GridView2.DataRowCount > 0 Then

                ' Same naming and empty check as the HTML export. The extra empty string and True
                ' are passed straight to ExportaRelatoriosTXT.
                ExportaRelatoriosTXT(GridView2, "C:\Ms\MisterChefNet\Relatorios\", "RLTTotalRefeicaoEmpregadoData" & ArmazenaDataExporta & ArmazenaLojaExporta & ".txt", "Arquivos Texto (*.txt)|*.txt", "", True)

            Else
                UsarCLS.MontaMsgBox("Lista sem dados !", 1, UsarCLS.paf_nome)

            End If

        Catch ex As Exception


        End Try
    End Sub
    Private Sub GridView5_MouseDown(ByVal sender As Object, ByVal e As System.Windows.Forms.MouseEventArgs) Handles GridView5.MouseDown

        Try

            If e.Button = MouseButtons.Right Then
                ' arzExpande2 holds the last state this handler applied, not the view's real
                ' state. If groups were expanded some other way, the first right click may do
                ' nothing visible.
                If arzExpande2 Then
                    GridView5.CollapseAllGroups()
                    arzExpande2 = False
                Else
                    GridView5.ExpandAllGroups()
                    arzExpande2 = True
                End If
            End If
        Catch
        End Try

    End Sub
    ''' <summary>
    ''' One handler serves the store, group and date checkboxes, because any change among them
    ''' requires rebuilding the whole grouping.
    ''' </summary>
    Private Sub ChkFornecedor_CheckedChanged(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles chkLoja.CheckedChanged, chkGrupo.CheckedChanged, ChkData.CheckedChanged

        Try

            ConfiguraColuna()

        Catch
        End Try

    End Sub
    Private Sub ConfiguraColuna()

        Try
            ' The LoadFrm guard skips the rebuild while it is True, for example if the checkboxes
            ' are changed in code while the form is being set up.
            If LoadFrm = False Then

                PbAguarde.Visible = True
                Me.Cursor = Cursors.WaitCursor
                ' DoEvents lets the wait indicator and cursor paint before the regrouping work
                ' blocks the UI thread.
                Application.DoEvents()

                ' The data source is detached and the grouping cleared first, so the group indexes
                ' below start again from zero.
                GridControl1.DataSource = Nothing
                GridView2.ClearGrouping()

                ' gr is the next free group level. Each grouped column takes the current value,
                ' then gr is increased, so levels stay contiguous whichever boxes are checked.
                ' Example: store off, date on, group on gives company 0, date 1, group 2.
                Dim gr As Integer = 0
                Dim cl As Integer = 0

                If chkLoja.Checked = True Then
                    ColLoja.Visible = True
                    ColLoja.GroupIndex = gr
                    ColLoja.Group()
                    ColLoja.Visible = False
                    gr += 1
                Else
                    ColLoja.Visible = False
                End If

                ' The company column is always grouped, whatever the checkboxes say.
                ColEmpresa.Visible = True
                ColEmpresa.GroupIndex = gr
                ColEmpresa.Group()
                ColEmpresa.Visible = False
                gr += 1


                If ChkData.Checked = True Then
                    ColData.Visible = True
                    ColData.GroupIndex = gr
                    ColData.Group()
                    ColData.Visible = False
                    gr += 1
                Else
                    ColData.Visible = False
                End If


                If chkGrupo.Checked = True Then
                    ColGrupo.Visible = True
                    ColGrupo.GroupIndex = gr
                    ColGrupo.Group()
                    ColGrupo.Visible = False
                    gr += 1
                Else
                    ColGrupo.Visible = False
                End If

                ' Code, product and quantity always take display positions 0, 1 and 2, in that
                ' order.
                ColCodigo.VisibleIndex = cl
                cl = cl + 1
                ColProduto.VisibleIndex = cl
                cl = cl + 1
                ColQuantidade.VisibleIndex = cl
                cl = cl + 1

                GridView2.OptionsView.ShowGroupedColumns = False
                GridView2.RefreshData()
                Application.DoEvents()


            End If
        Catch ex As Exception
            UsarCLS.MontaMsgErro(ex.Message, True)
            UsarCLS.MontaInsertErro(ex.Message)
        Finally
            PbAguarde.Visible = False
            Me.Cursor = Cursors.Default
        End Try


    End Sub
    Private Sub GridView2_MouseDown(ByVal sender As Object, ByVal e As System.Windows.Forms.MouseEventArgs) Handles GridView2.MouseDown

        Try

            If e.Button = MouseButtons.Right Then
                ' arzExpande tracks GridView2 separately from the GridView5 flag, so each view
                ' toggles on its own.
                If arzExpande Then
                    GridView2.CollapseAllGroups()
                    arzExpande = False
                Else
                    GridView2.ExpandAllGroups()
                    arzExpande = True
                End If
            End If
        Catch
        End Try

    End Sub

End Class
