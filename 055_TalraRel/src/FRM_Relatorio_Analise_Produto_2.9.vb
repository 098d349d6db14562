' Wires the export menu items of this form to shared export helpers. Each handler passes three
' things to PbMenuExportaExcelFRM, PbMenuExportaHtmlFRM or PbMenuExportaTxtFRM: one grid view, the
' grid control paired with it and a fixed name string. The handlers keep no state of their own, so
' all export work happens inside those helpers. The view, control and name of a grid stay the same
' across its Excel, HTML and text handlers.
Imports System
Imports System.Drawing.Color
Imports System.Web.Mail
Imports System.Data.SqlClient
Imports System.Math

Imports ClassesSelleRioNet

Imports DevExpress.XtraEditors
Imports DevExpress.XtraEditors.TextEditController
Imports DevExpress.XtraEditors.Controls
Imports DevExpress.XtraTreeList
Imports DevExpress.Utils
Imports DevExpress.XtraGrid.Views.Grid
Imports DevExpress.XtraGrid.Columns
Imports DevExpress.XtraPrinting
Imports TalraRel.FuncoesGlobais

Imports Xceed.Chart.Core
Imports Xceed.Chart.Standard
Imports Xceed.Chart.Utilities
Imports Xceed.Chart.Server

Imports CalendarioSelleRioNet

Imports NITGEN.SDK.NBioBSP

Partial Public Class FRM_Relatorio_Analise_Produto_2
    Inherits DevExpress.XtraEditors.XtraForm

    ''' <summary>
    ''' Sends the VendaComposicao grid, shown through GridView13, to the text export helper.
    ''' </summary>
    Private Sub PbMenuExportaVendaComposicaoTxt_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles PbMenuExportaVendaComposicaoTxt.Click

        ' An exception thrown during the export is caught by the empty Catch below and not
        ' rethrown, so the click handler returns normally and shows no error of its own.
        Try

            ' GridView13 and gcVendaComposicao are passed as a pair; changing one without the
            ' other would hand the helper a view and control that belong to different grids.
            PbMenuExportaTxtFRM(GridView13, gcVendaComposicao, "VendaComposicao")

        Catch ex As Exception

        End Try

    End Sub

    ''' <summary>
    ''' The three outgoing stock transfer handlers share GridView3 with gcTransferenciaEstoqueSaida
    ''' and differ only in which helper they call.
    ''' </summary>
    Private Sub PbMenuExportaTransferenciaEstoqueSaidaExcel_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles PbMenuExportaTransferenciaEstoqueSaidaExcel.Click

        Try

            ' The name string is kept identical in all three handlers of this grid, so every
            ' format receives the same label.
            PbMenuExportaExcelFRM(GridView3, gcTransferenciaEstoqueSaida, "TransferenciaEstoqueSaida")

        Catch ex As Exception

        End Try

    End Sub

    Private Sub PbMenuExportaTransferenciaEstoqueSaidaHtml_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles PbMenuExportaTransferenciaEstoqueSaidaHtml.Click

        Try

            PbMenuExportaHtmlFRM(GridView3, gcTransferenciaEstoqueSaida, "TransferenciaEstoqueSaida")

        Catch ex As Exception

        End Try

    End Sub

    ''' <summary>
    ''' This is the text counterpart of the two handlers above, with the same view, control and
    ''' name.
    ''' </summary>
    Private Sub PbMenuExportaTransferenciaEstoqueSaidaTxt_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles PbMenuExportaTransferenciaEstoqueSaidaTxt.Click

        Try

            PbMenuExportaTxtFRM(GridView3, gcTransferenciaEstoqueSaida, "TransferenciaEstoqueSaida")

        Catch ex As Exception

        End Try

    End Sub


    ''' <summary>
    ''' Incoming stock transfers follow the same pattern with GridView17, the view of their grid.
    ''' </summary>
    Private Sub PbMenuExportaTransferenciaEstoqueEntradaExcel_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles PbMenuExportaTransferenciaEstoqueEntradaExcel.Click

        Try

            PbMenuExportaExcelFRM(GridView17, gcTransferenciaEstoqueEntrada, "TransferenciaEstoqueEntrada")

        Catch ex As Exception

        End Try

    End Sub

    Private Sub PbMenuExportaTransferenciaEstoqueEntradaHtml_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles PbMenuExportaTransferenciaEstoqueEntradaHtml.Click

        Try

            PbMenuExportaHtmlFRM(GridView17, gcTransferenciaEstoqueEntrada, "TransferenciaEstoqueEntrada")

        Catch ex As Exception

        End Try

    End Sub

    Private Sub PbMenuExportaTransferenciaEstoqueEntradaTxt_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles PbMenuExportaTransferenciaEstoqueEntradaTxt.Click

        Try

            PbMenuExportaTxtFRM(GridView17, gcTransferenciaEstoqueEntrada, "TransferenciaEstoqueEntrada")

        Catch ex As Exception

        End Try

    End Sub


    ''' <summary>
    ''' Outgoing store transfers use GridView15 with gcTransferenciaLojaSaida, and a failure inside
    ''' the helper ends in the local Catch, as in the other handlers.
    ''' </summary>
    Private Sub PbMenuExportaTransferenciaLojaSaidaExcel_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles PbMenuExportaTransferenciaLojaSaidaExcel.Click

        Try

            PbMenuExportaExcelFRM(GridView15, gcTransferenciaLojaSaida, "TransferenciaLojaSaida")

        Catch ex As Exception

        End Try

    End Sub

    Private Sub PbMenuExportaTransferenciaLojaSaidaHtml_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles PbMenuExportaTransferenciaLojaSaidaHtml.Click

        Try

            PbMenuExportaHtmlFRM(GridView15, gcTransferenciaLojaSaida, "TransferenciaLojaSaida")

        Catch ex As Exception

        End Try

    End Sub

    Private Sub PbMenuExportaTransferenciaLojaSaidaTxt_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles PbMenuExportaTransferenciaLojaSaidaTxt.Click

        Try

            PbMenuExportaTxtFRM(GridView15, gcTransferenciaLojaSaida, "TransferenciaLojaSaida")

        Catch ex As Exception

        End Try

    End Sub


    ''' <summary>
    ''' Incoming store transfers use GridView19 with gcTransferenciaLojaEntrada, the last of the
    ''' five grids exported by this file.
    ''' </summary>
    Private Sub PbMenuExportaTransferenciaLojaEntradaExcel_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles PbMenuExportaTransferenciaLojaEntradaExcel.Click

        Try

            PbMenuExportaExcelFRM(GridView19, gcTransferenciaLojaEntrada, "TransferenciaLojaEntrada")

        Catch ex As Exception

        End Try

    End Sub

    Private Sub PbMenuExportaTransferenciaLojaEntradaHtml_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles PbMenuExportaTransferenciaLojaEntradaHtml.Click

        Try

            PbMenuExportaHtmlFRM(GridView19, gcTransferenciaLojaEntrada, "TransferenciaLojaEntrada")

        Catch ex As Exception

        End Try

    End Sub

    ''' <summary>
    ''' A new grid or format needs a handler of this same shape, passing its own view, control and
    ''' name to the matching helper.
    ''' </summary>
    Private Sub PbMenuExportaTransferenciaLojaEntradaTxt_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles PbMenuExportaTransferenciaLojaEntradaTxt.Click

        Try

            PbMenuExportaTxtFRM(GridView19, gcTransferenciaLojaEntrada, "TransferenciaLojaEntrada")

        Catch ex As Exception

        End Try

    End Sub

End Class
