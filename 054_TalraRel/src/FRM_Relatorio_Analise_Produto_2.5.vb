' Menu click handlers that export the report's grids to a file, each sending one grid view, the
' grid control that shows it and a name string to an Excel, HTML or TXT export routine. For the
' six grids with all three formats, the three calls pass the same view, control and name and
' differ only in the routine called. The handlers share no state and need no call order. Each one
' works on whatever the grid view holds at the moment of the click.
Partial Public Class FRM_Relatorio_Analise_Produto_2
    Inherits DevExpress.XtraEditors.XtraForm

    Private Sub btnMenuExportaSaidaTXT_ItemClick(ByVal sender As System.Object, ByVal e As DevExpress.XtraBars.ItemClickEventArgs) Handles btnMenuExportaSaidaTXT.ItemClick
        ' Any exception raised by the export routine is shown to the user in a message box. The
        ' click then returns, with the form left as it was. The other handlers in this form use an
        ' empty Catch.
        Try
            ' Argument order is view, then control, then name, as in every export call in this
            ' form; the name Saida drops the trailing s of gcSaidas, unlike the other grids, whose
            ' name equals the control name less gc.
            PbMenuExportaTxtFRM(Me.GridView9, Me.gcSaidas, "Saida")
        Catch ex As Exception
            MsgBox(ex.Message)
        End Try
    End Sub

    Private Sub btnMenuExportaVendaDiretaExcel_ItemClick(ByVal sender As System.Object, ByVal e As DevExpress.XtraBars.ItemClickEventArgs) Handles btnMenuExportaVendaDiretaExcel.ItemClick
        Try
            ' For the VendaDireta grid, GridView11 pairs with gcVendaDireta, and all three formats
            ' pass the name VendaDireta, so changing it in one handler would set that format apart
            ' from the other two.
            PbMenuExportaExcelFRM(Me.GridView11, Me.gcVendaDireta, "VendaDireta")
        Catch ex As Exception

        End Try
    End Sub

    Private Sub btnMenuExportaVendaDiretaHtml_ItemClick(ByVal sender As System.Object, ByVal e As DevExpress.XtraBars.ItemClickEventArgs) Handles btnMenuExportaVendaDiretaHtml.ItemClick
        Try
            ' Same view, control and name as the Excel handler above; only the routine changes, to
            ' HTML.
            PbMenuExportaHtmlFRM(Me.GridView11, Me.gcVendaDireta, "VendaDireta")
        Catch ex As Exception

        End Try
    End Sub

    Private Sub btnMenuExportaVendaDiretaTXT_ItemClick(ByVal sender As System.Object, ByVal e As DevExpress.XtraBars.ItemClickEventArgs) Handles btnMenuExportaVendaDiretaTXT.ItemClick
        Try
            ' TXT export of the VendaDireta grid, the third of its three handlers, again with
            ' GridView11 and gcVendaDireta.
            PbMenuExportaTxtFRM(Me.GridView11, Me.gcVendaDireta, "VendaDireta")
        Catch ex As Exception

        End Try
    End Sub


    Private Sub btnMenuExportaVendaComposicaoExcel_ItemClick(ByVal sender As System.Object, ByVal e As DevExpress.XtraBars.ItemClickEventArgs) Handles btnMenuExportaVendaComposicaoExcel.ItemClick
        Try
            ' GridView13 goes with gcVendaComposicao; the HTML and TXT handlers below repeat this
            ' pair and the name VendaComposicao.
            PbMenuExportaExcelFRM(Me.GridView13, Me.gcVendaComposicao, "VendaComposicao")
        Catch ex As Exception

        End Try
    End Sub

    Private Sub btnMenuExportaVendaComposicaoHtml_ItemClick(ByVal sender As System.Object, ByVal e As DevExpress.XtraBars.ItemClickEventArgs) Handles btnMenuExportaVendaComposicaoHtml.ItemClick
        Try
            PbMenuExportaHtmlFRM(Me.GridView13, Me.gcVendaComposicao, "VendaComposicao")
        Catch ex As Exception

        End Try
    End Sub

    Private Sub btnMenuExportaVendaComposicaoTXT_ItemClick(ByVal sender As System.Object, ByVal e As DevExpress.XtraBars.ItemClickEventArgs) Handles btnMenuExportaVendaComposicaoTXT.ItemClick
        Try
            PbMenuExportaTxtFRM(Me.GridView13, Me.gcVendaComposicao, "VendaComposicao")
        Catch ex As Exception

        End Try
    End Sub

    Private Sub btnMenuExportaTransferenciaEstoqueSaidaExcel_ItemClick(ByVal sender As System.Object, ByVal e As DevExpress.XtraBars.ItemClickEventArgs) Handles btnMenuExportaTransferenciaEstoqueSaidaExcel.ItemClick
        Try
            ' View numbers do not follow the grids' order: the TransferenciaEstoqueSaida grid uses
            ' GridView3, so each pairing has to be read from these calls rather than guessed from
            ' position.
            PbMenuExportaExcelFRM(Me.GridView3, Me.gcTransferenciaEstoqueSaida, "TransferenciaEstoqueSaida")
        Catch ex As Exception

        End Try
    End Sub

    Private Sub btnMenuExportaTransferenciaEstoqueSaidaHtml_ItemClick(ByVal sender As System.Object, ByVal e As DevExpress.XtraBars.ItemClickEventArgs) Handles btnMenuExportaTransferenciaEstoqueSaidaHtml.ItemClick
        Try
            PbMenuExportaHtmlFRM(Me.GridView3, Me.gcTransferenciaEstoqueSaida, "TransferenciaEstoqueSaida")
        Catch ex As Exception

        End Try
    End Sub

    Private Sub btnMenuExportaTransferenciaEstoqueSaidaTXT_ItemClick(ByVal sender As System.Object, ByVal e As DevExpress.XtraBars.ItemClickEventArgs) Handles btnMenuExportaTransferenciaEstoqueSaidaTXT.ItemClick
        Try
            PbMenuExportaTxtFRM(Me.GridView3, Me.gcTransferenciaEstoqueSaida, "TransferenciaEstoqueSaida")
        Catch ex As Exception

        End Try
    End Sub

    ''' <summary>
    ''' The incoming stock transfer grid uses GridView17 in all three formats.
    ''' </summary>
    Private Sub btnMenuExportaTransferenciaEstoqueEntradaExcel_ItemClick(ByVal sender As System.Object, ByVal e As DevExpress.XtraBars.ItemClickEventArgs) Handles btnMenuExportaTransferenciaEstoqueEntradaExcel.ItemClick
        Try
            ' The name string is the control name without its gc prefix:
            ' gcTransferenciaEstoqueEntrada gives TransferenciaEstoqueEntrada.
            PbMenuExportaExcelFRM(Me.GridView17, Me.gcTransferenciaEstoqueEntrada, "TransferenciaEstoqueEntrada")
        Catch ex As Exception

        End Try
    End Sub

    Private Sub btnMenuExportaTransferenciaEstoqueEntradaHtml_ItemClick(ByVal sender As System.Object, ByVal e As DevExpress.XtraBars.ItemClickEventArgs) Handles btnMenuExportaTransferenciaEstoqueEntradaHtml.ItemClick
        Try
            PbMenuExportaHtmlFRM(Me.GridView17, Me.gcTransferenciaEstoqueEntrada, "TransferenciaEstoqueEntrada")
        Catch ex As Exception

        End Try
    End Sub

    Private Sub btnMenuExportaTransferenciaEstoqueEntradaTXT_ItemClick(ByVal sender As System.Object, ByVal e As DevExpress.XtraBars.ItemClickEventArgs) Handles btnMenuExportaTransferenciaEstoqueEntradaTXT.ItemClick
        Try
            PbMenuExportaTxtFRM(Me.GridView17, Me.gcTransferenciaEstoqueEntrada, "TransferenciaEstoqueEntrada")
        Catch ex As Exception

        End Try
    End Sub

    Private Sub btnMenuExportaTransferenciaLojaSaidaExcel_ItemClick(ByVal sender As System.Object, ByVal e As DevExpress.XtraBars.ItemClickEventArgs) Handles btnMenuExportaTransferenciaLojaSaidaExcel.ItemClick
        Try
            ' The TransferenciaLojaSaida grid is exported through GridView15 in each of its three
            ' handlers.
            PbMenuExportaExcelFRM(Me.GridView15, Me.gcTransferenciaLojaSaida, "TransferenciaLojaSaida")
        Catch ex As Exception

        End Try
    End Sub

    Private Sub btnMenuExportaTransferenciaLojaSaidaHtml_ItemClick(ByVal sender As System.Object, ByVal e As DevExpress.XtraBars.ItemClickEventArgs) Handles btnMenuExportaTransferenciaLojaSaidaHtml.ItemClick
        Try
            PbMenuExportaHtmlFRM(Me.GridView15, Me.gcTransferenciaLojaSaida, "TransferenciaLojaSaida")
        Catch ex As Exception

        End Try
    End Sub

    Private Sub btnMenuExportaTransferenciaLojaSaidaTXT_ItemClick(ByVal sender As System.Object, ByVal e As DevExpress.XtraBars.ItemClickEventArgs) Handles btnMenuExportaTransferenciaLojaSaidaTXT.ItemClick
        Try
            PbMenuExportaTxtFRM(Me.GridView15, Me.gcTransferenciaLojaSaida, "TransferenciaLojaSaida")
        Catch ex As Exception

        End Try
    End Sub

    Private Sub btnMenuExportaTransferenciaLojaEntradaExcel_ItemClick(ByVal sender As System.Object, ByVal e As DevExpress.XtraBars.ItemClickEventArgs) Handles btnMenuExportaTransferenciaLojaEntradaExcel.ItemClick
        Try
            ' GridView19 and gcTransferenciaLojaEntrada form the last pair here, used with the
            ' name TransferenciaLojaEntrada in all three formats.
            PbMenuExportaExcelFRM(Me.GridView19, Me.gcTransferenciaLojaEntrada, "TransferenciaLojaEntrada")
        Catch ex As Exception

        End Try
    End Sub

    Private Sub btnMenuExportaTransferenciaLojaEntradaHtml_ItemClick(ByVal sender As System.Object, ByVal e As DevExpress.XtraBars.ItemClickEventArgs) Handles btnMenuExportaTransferenciaLojaEntradaHtml.ItemClick
        Try
            PbMenuExportaHtmlFRM(Me.GridView19, Me.gcTransferenciaLojaEntrada, "TransferenciaLojaEntrada")
        Catch ex As Exception

        End Try
    End Sub

    Private Sub btnMenuExportaTransferenciaLojaEntradaTXT_ItemClick(ByVal sender As System.Object, ByVal e As DevExpress.XtraBars.ItemClickEventArgs) Handles btnMenuExportaTransferenciaLojaEntradaTXT.ItemClick
        Try
            ' A grid added to this form would need three handlers like these, each passing the one
            ' matching view, control and name.
            PbMenuExportaTxtFRM(Me.GridView19, Me.gcTransferenciaLojaEntrada, "TransferenciaLojaEntrada")
        Catch ex As Exception

        End Try
    End Sub

End Class
