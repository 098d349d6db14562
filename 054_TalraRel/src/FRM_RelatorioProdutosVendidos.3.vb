Imports DevExpress.XtraPrinting
Imports DevExpress.XtraEditors.Repository
Imports DevExpress.XtraGrid.Columns
Imports DevExpress.Utils
Imports DevExpress.XtraGrid
Imports RenroNex.GridCustom
Imports RenroNex
Imports RenroNex.GridConfig
Imports DevExpress.XtraEditors.Controls
Imports DevExpress.XtraGrid.Views.Base
Imports DevExpress.XtraGrid.Views.Grid
Imports ClassesMisterChefNet
Partial Public Class FRM_RelatorioProdutosVendidos
    Inherits DevExpress.XtraEditors.XtraForm

#Region "Impressão"

    ''' <summary>
    ''' Returns True only after the spool file is written. It returns False on an empty grid, on a
    ''' failed cut-character lookup, on a failed write, or on any exception. PontoProducao,
    ''' ArquivoIni and Terminal are passed through to every ComCLS print-configuration call.
    ''' </summary>
    Private Function PrintProdutoVendido(ByVal PontoProducao As String, ByVal ArquivoIni As String, ByVal Terminal As String) As Boolean
        ' The function name is the return value, so every Exit Function below returns False.
        PrintProdutoVendido = False

        Dim ContLinha As Integer
        Dim TextoImpressao As String
        Dim TextoCabecalho As String
        Dim TextoRodape As String
        Dim TextoCorte As String
        Dim TextoImpressaoRestante As String
        Dim RetChar As String

        ' These hold running sums as text. Each addition converts the current text back to a
        ' number with CDblMister and stores the result as a string again.
        Dim QtdeTotal As String
        Dim ValorTotal As String
        Dim QtdeTotalGeral As String
        Dim ValorTotalGeral As String

        ' NomeArquivo receives the destination computer name from the print configuration, not a
        ' file name.
        Dim NomeArquivo As String
        Dim RetornoArquivoImpressao As String
        Dim ComputadorDestino As String
        Dim ArquivoTXT As String
        Dim GrupoAnterior As String
        Dim SubGrupoAnterior As String
        ' Set when a new group starts, so the subgroup header is printed even if the new group's
        ' first subgroup has the same name as the last subgroup of the previous group.
        Dim ForcarQuebra As Boolean

        Try

            ' With no data rows, the code shows a message and writes no file.
            If Not (GridView2.DataRowCount > 0) Then
                FuncoesDados.MontaMsgBox("Lista sem dados !", 2, Configuracoes.Config.paf_nome)
                Exit Function
            End If

            ' The Finally block restores the cursor on every path, including the early Exit
            ' Function calls inside Try.
            Me.Cursor = Cursors.WaitCursor

            'carrega dados de impressão 
            FuncoesDados.ComCLS.CarregaFonteImpressao(Configuracoes.Config.ConexaoDadosLocal, PontoProducao, ArquivoIni, Configuracoes.Config.TerminalNumero)

            ''monta cabeçalho padrão
            TextoCabecalho = FuncoesDados.ComCLS.MontaCabecalhoArquivoImpressao(ArquivoIni, PontoProducao, Terminal)

            ' The 40-character rule lines match the width of one item row built below.
            TextoImpressao = FuncoesDados.ComCLS.Normal & "========================================" & FuncoesDados.ComCLS.PulaLinhaImpressao
            TextoImpressao = TextoImpressao & FuncoesDados.ComCLS.Expandido & " PRODUTOS VENDIDOS  " & FuncoesDados.ComCLS.PulaLinhaImpressao
            TextoImpressao = TextoImpressao & FuncoesDados.ComCLS.Normal & "========================================" & FuncoesDados.ComCLS.PulaLinhaImpressao
            ' The period is printed from the date fields' text exactly as it is shown.
            TextoImpressao = TextoImpressao & FuncoesDados.ComCLS.Normal & "Periodo: " & txtDataInicio.Text & " a " & txtDataFim.Text & FuncoesDados.ComCLS.PulaLinhaImpressao

            'imprime itens da venda
            QtdeTotal = CInt(0)
            ' Every total starts as the text "0".
            QtdeTotalGeral = CInt(0)
            ValorTotal = CInt(0)
            ValorTotalGeral = CInt(0)
            ForcarQuebra = False
            ' Rows are read in the order the view currently displays them.
            For ContLinha = 0 To GridView2.DataRowCount - 1

                ' On a group change, the code prints "G:" plus the group name padded to 20
                ' characters, resets the group totals and forces a subgroup header.
                If GrupoAnterior <> GridView2.GetRowCellDisplayText(ContLinha, "Grupo") Then
                    TextoImpressao = TextoImpressao & FuncoesDados.ComCLS.Expandido & Util.Conversoes.Converters.Formata_Texto_Fixo("G:" & GridView2.GetRowCellDisplayText(ContLinha, "Grupo"), 20, 1) & FuncoesDados.ComCLS.PulaLinhaImpressao
                    TextoImpressao = TextoImpressao & FuncoesDados.ComCLS.Normal & "========================================" & FuncoesDados.ComCLS.PulaLinhaImpressao
                    GrupoAnterior = GridView2.GetRowCellDisplayText(ContLinha, "Grupo")
                    QtdeTotalGeral = CInt(0)
                    ValorTotalGeral = CInt(0)
                    ForcarQuebra = True
                End If
                ' On a subgroup change, or on a forced break, the code prints the subgroup header
                ' and column titles and resets the subgroup totals.
                If SubGrupoAnterior <> GridView2.GetRowCellDisplayText(ContLinha, "Subgrupo") Or ForcarQuebra = True Then
                    TextoImpressao = TextoImpressao & FuncoesDados.ComCLS.Expandido & Util.Conversoes.Converters.Formata_Texto_Fixo("  S:" & GridView2.GetRowCellDisplayText(ContLinha, "Subgrupo"), 20, 1) & FuncoesDados.ComCLS.PulaLinhaImpressao
                    TextoImpressao = TextoImpressao & FuncoesDados.ComCLS.Normal & "========================================" & FuncoesDados.ComCLS.PulaLinhaImpressao
                    TextoImpressao = TextoImpressao & FuncoesDados.ComCLS.Normal & "Cod. Produto          Qtde         Valor" & FuncoesDados.ComCLS.PulaLinhaImpressao
                    TextoImpressao = TextoImpressao & FuncoesDados.ComCLS.Normal & "========================================" & FuncoesDados.ComCLS.PulaLinhaImpressao
                    SubGrupoAnterior = GridView2.GetRowCellDisplayText(ContLinha, "Subgrupo")
                    QtdeTotal = CInt(0)
                    ValorTotal = CInt(0)
                End If
                ' The flag is cleared so it affects only the first row of a group.
                ForcarQuebra = False
                'Quantidades
                If FuncoesDados.CDblMister(GridView2.GetRowCellDisplayText(ContLinha, "Quantidade")) = Int(FuncoesDados.CDblMister(GridView2.GetRowCellDisplayText(ContLinha, "Quantidade"))) Then
                    RetornoArquivoImpressao = FuncoesDados.FormataDecimal(GridView2.GetRowCellDisplayText(ContLinha, "Quantidade"), 0)
                Else
                    RetornoArquivoImpressao = FuncoesDados.FormataDecimal(GridView2.GetRowCellDisplayText(ContLinha, "Quantidade"), 3)
                End If

                ' Widths 4 + 1 + 10 + 2 + 9 + 1 + 2 + 2 + 9 add up to 40, the width of the rule
                ' lines. A long code or name is cut to fit by Formata_Texto_Fixo.
                TextoImpressao = TextoImpressao & FuncoesDados.ComCLS.Normal & Util.Conversoes.Converters.Formata_Texto_Fixo(GridView2.GetRowCellDisplayText(ContLinha, "Código Produto"), 4, 1) & " " & Util.Conversoes.Converters.Formata_Texto_Fixo(GridView2.GetRowCellDisplayText(ContLinha, "Nome Produto"), 10, 1)
                TextoImpressao = TextoImpressao & "  " & Util.Conversoes.Converters.Formata_Texto_Fixo(RetornoArquivoImpressao, 9, 3) & " " & Util.Conversoes.Converters.Formata_Texto_Fixo(GridView2.GetRowCellDisplayText(ContLinha, "Unidade"), 2, 1)
                TextoImpressao = TextoImpressao & "  " & Util.Conversoes.Converters.Formata_Texto_Fixo(GridView2.GetRowCellDisplayText(ContLinha, "Valor"), 9, 3) & FuncoesDados.ComCLS.PulaLinhaImpressao

                'Totalizadores
                QtdeTotal = FuncoesDados.CDblMister(QtdeTotal) + FuncoesDados.CDblMister(GridView2.GetRowCellDisplayText(ContLinha, "Quantidade"))
                ' Each row adds to both the subgroup sums and the group sums. The values are
                ' parsed from the grid's display text, so they depend on that text being readable
                ' by CDblMister.
                QtdeTotalGeral = FuncoesDados.CDblMister(QtdeTotalGeral) + FuncoesDados.CDblMister(GridView2.GetRowCellDisplayText(ContLinha, "Quantidade"))
                ValorTotal = FuncoesDados.CDblMister(ValorTotal) + FuncoesDados.CDblMister(GridView2.GetRowCellDisplayText(ContLinha, "Valor"))
                ValorTotalGeral = FuncoesDados.CDblMister(ValorTotalGeral) + FuncoesDados.CDblMister(GridView2.GetRowCellDisplayText(ContLinha, "Valor"))

                ' Totals are written after the last row of a block by looking ahead one row. The
                ' final row goes to the Else branch instead.
                If (ContLinha + 1 < GridView2.DataRowCount) Then
                    ' A change of group also closes the current subgroup. For example, with rows
                    ' (A,X), (A,X), (A,Y), the subgroup total for X is printed after row 2 and
                    ' sums rows 1 and 2.
                    If SubGrupoAnterior <> GridView2.GetRowCellDisplayText(ContLinha + 1, "Subgrupo") Or Not GrupoAnterior = GridView2.GetRowCellDisplayText(ContLinha + 1, "Grupo") Then
                        TextoImpressao = TextoImpressao & FuncoesDados.ComCLS.Normal & "----------------------------------------" & FuncoesDados.ComCLS.PulaLinhaImpressao
                        ' Comparing the text with Int converts it to a number. Overwriting
                        ' QtdeTotal with formatted text here does no harm, because the next row
                        ' always starts a subgroup header that resets it to "0".
                        If QtdeTotal = Int(QtdeTotal) Then
                            QtdeTotal = FuncoesDados.FormataDecimal(QtdeTotal, 0)
                        Else
                            QtdeTotal = FuncoesDados.FormataDecimal(QtdeTotal, 3)
                        End If
                        TextoImpressao = TextoImpressao & FuncoesDados.ComCLS.Normal & "    TT SUBGRUPO: " & Util.Conversoes.Converters.Formata_Texto_Fixo(QtdeTotal, 9, 3) & "     " & Util.Conversoes.Converters.Formata_Texto_Fixo(FuncoesDados.FormataPreco(ValorTotal), 9, 3) & FuncoesDados.ComCLS.PulaLinhaImpressao
                        TextoImpressao = TextoImpressao & FuncoesDados.ComCLS.Normal & " " & FuncoesDados.ComCLS.PulaLinhaImpressao
                    End If
                    ' The group total is printed only when the next row's group differs.
                    ' QtdeTotalGeral was last reset at that group's header.
                    If GrupoAnterior <> GridView2.GetRowCellDisplayText(ContLinha + 1, "Grupo") Then
                        TextoImpressao = TextoImpressao & FuncoesDados.ComCLS.Normal & "----------------------------------------" & FuncoesDados.ComCLS.PulaLinhaImpressao
                        If QtdeTotalGeral = Int(QtdeTotalGeral) Then
                            QtdeTotalGeral = FuncoesDados.FormataDecimal(QtdeTotalGeral, 0)
                        Else
                            QtdeTotalGeral = FuncoesDados.FormataDecimal(QtdeTotalGeral, 3)
                        End If
                        TextoImpressao = TextoImpressao & FuncoesDados.ComCLS.Normal & "TOTAL GRUPO:     " & Util.Conversoes.Converters.Formata_Texto_Fixo(QtdeTotalGeral, 9, 3) & "     " & Util.Conversoes.Converters.Formata_Texto_Fixo(FuncoesDados.FormataPreco(ValorTotalGeral), 9, 3) & FuncoesDados.ComCLS.PulaLinhaImpressao
                        TextoImpressao = TextoImpressao & FuncoesDados.ComCLS.Normal & " " & FuncoesDados.ComCLS.PulaLinhaImpressao
                    End If
                Else
                    'totalizadores finais
                    TextoImpressao = TextoImpressao & FuncoesDados.ComCLS.Normal & "----------------------------------------" & FuncoesDados.ComCLS.PulaLinhaImpressao
                    ' On the last row, both the open subgroup and the open group are always
                    ' closed.
                    If QtdeTotal = Int(QtdeTotal) Then
                        QtdeTotal = FuncoesDados.FormataDecimal(QtdeTotal, 0)
                    Else
                        QtdeTotal = FuncoesDados.FormataDecimal(QtdeTotal, 3)
                    End If
                    TextoImpressao = TextoImpressao & FuncoesDados.ComCLS.Normal & "    TT SUBGRUPO: " & Util.Conversoes.Converters.Formata_Texto_Fixo(QtdeTotal, 9, 3) & "     " & Util.Conversoes.Converters.Formata_Texto_Fixo(FuncoesDados.FormataPreco(ValorTotal), 9, 3) & FuncoesDados.ComCLS.PulaLinhaImpressao
                    TextoImpressao = TextoImpressao & FuncoesDados.ComCLS.Normal & " " & FuncoesDados.ComCLS.PulaLinhaImpressao

                    TextoImpressao = TextoImpressao & FuncoesDados.ComCLS.Normal & "----------------------------------------" & FuncoesDados.ComCLS.PulaLinhaImpressao
                    If QtdeTotalGeral = Int(QtdeTotalGeral) Then
                        QtdeTotalGeral = FuncoesDados.FormataDecimal(QtdeTotalGeral, 0)
                    Else
                        QtdeTotalGeral = FuncoesDados.FormataDecimal(QtdeTotalGeral, 3)
                    End If
                    TextoImpressao = TextoImpressao & FuncoesDados.ComCLS.Normal & "TOTAL GRUPO:     " & Util.Conversoes.Converters.Formata_Texto_Fixo(QtdeTotalGeral, 9, 3) & "     " & Util.Conversoes.Converters.Formata_Texto_Fixo(FuncoesDados.FormataPreco(ValorTotalGeral), 9, 3) & FuncoesDados.ComCLS.PulaLinhaImpressao
                    TextoImpressao = TextoImpressao & FuncoesDados.ComCLS.Normal & " " & FuncoesDados.ComCLS.PulaLinhaImpressao

                End If
            Next

            'monta texto do rodapé
            TextoRodape = "V." & Configuracoes.Config.ConfigTextoVersao
            ' The footer line carries the configured version text.
            TextoImpressao = TextoImpressao & FuncoesDados.ComCLS.Normal & "==PRIRIRO MISTERCHEF=" & TextoRodape & "=" & FuncoesDados.ComCLS.PulaLinhaImpressao

            'monta texto de avanco de linha
            TextoRodape = "997" & FuncoesDados.ComCLS.MontaAvancoArquivoImpressao(ArquivoIni, PontoProducao, Terminal) & FuncoesDados.ComCLS.PulaLinhaImpressao

            'checa se a loja utiliza corte parcial
            TextoCorte = FuncoesDados.ComCLS.MontaCorteArquivoImpressao(ArquivoIni, PontoProducao, Terminal)
            ' When the cut setting is "1", the cut character is looked up in the database by
            ' printer model. If that lookup fails, the code stops before any file is written and
            ' returns False.
            If TextoCorte = "1" Then
                If Not FuncoesDados.ComCLS.ProcuraCampos1("Corte Parcial", Configuracoes.Config.ConexaoDados, "ImpressoraCaracteres " & FuncoesDados.Formata_Texto_Dados(FuncoesDados.ComCLS.MontaModeloArquivoImpressao(ArquivoIni, PontoProducao, Terminal)), False) Then
                    FuncoesDados.MontaMsgBox("Erro ao carregar o caracter de corte!", 3, Configuracoes.Config.paf_nome)
                    Exit Function
                Else
                    ' Retorno1 holds the value found by the preceding ProcuraCampos1 call. It goes
                    ' on the "998" line, between the "997" advance line and the closing "999".
                    RetChar = FuncoesDados.ComCLS.Retorno1
                    TextoRodape = TextoRodape & "998" & RetChar & FuncoesDados.ComCLS.PulaLinhaImpressao
                End If
            End If

            'monta texto de finalizacao
            TextoRodape = TextoRodape & "999"

            'GERA ARQUIVO DE IMPRESSÃO
            'checa destino
            ComputadorDestino = Configuracoes.Config.ConsultaNomePC
            NomeArquivo = FuncoesDados.ComCLS.MontaDestinoArquivoImpressao(ArquivoIni, PontoProducao, Terminal)

            ' The number returned for this computer is added to the spool file name.
            RetornoArquivoImpressao = FuncoesDados.ComCLS.ControleImpressaoRetornaNumero(ComputadorDestino)
            ' When the destination is this computer, the file goes to the local spool folder;
            ' otherwise it goes to the destination's Spool share. For example, destination PC2,
            ' this computer PC1 and number 15 give \\PC2\Spool\PC115.txt.
            If Trim(UCase(NomeArquivo)) = Configuracoes.Config.ConsultaNomePC Then
                ArquivoTXT = "C:\Ms\Spool\" & ComputadorDestino & RetornoArquivoImpressao & ".txt"
            Else
                ArquivoTXT = "\\" & NomeArquivo & "\Spool\" & ComputadorDestino & RetornoArquivoImpressao & ".txt"
            End If

            'grava arquivo de impressão 
            If Not Util.FileIO.GravaArquivoTexto(ArquivoTXT, TextoCabecalho & TextoImpressao & TextoRodape) Then
                ' A write failure shows the destination computer name and
                ' FuncoesDados.MENSAGEM_ERRO, then returns False.
                FuncoesDados.MontaMsgBox("Erro ao tentar imprimir no computador: " & NomeArquivo & vbCr & FuncoesDados.MENSAGEM_ERRO, 3, Configuracoes.Config.paf_nome)
                Exit Function
            End If

            ' Blocks the UI thread for two seconds before the success message.
            System.Threading.Thread.Sleep(2000)
            FuncoesDados.MontaMsgBox("Impresso OK !", 1, Configuracoes.Config.paf_nome)
            PrintProdutoVendido = True

        Catch ex As Exception
            ' Exceptions are shown and logged, and the function returns False.
            ClassesMisterChefNet.ClasseFuncoesGerais.MontaMsgErro(ex.Message, True)
            ClassesMisterChefNet.ClasseFuncoesGerais.MontaInsertErro(ex.Message)
        Finally
            Me.Cursor = Cursors.Default
        End Try

    End Function


#End Region

    ''' <summary>
    ''' Errors raised while closing the form are ignored.
    ''' </summary>
    Private Sub btnFim_ItemClick(ByVal sender As System.Object, ByVal e As DevExpress.XtraBars.ItemClickEventArgs) Handles btnFim.ItemClick
        Try
            CloseFRM()
        Catch ex As Exception
        End Try
    End Sub
    ''' <summary>
    ''' Checking or unchecking the box applies the same value to every row's "Marcar" column.
    ''' </summary>
    Private Sub ChkMarcarTodos_CheckedChanged(ByVal sender As Object, ByVal e As System.EventArgs) Handles ChkMarcarTodos.CheckedChanged
        Try
            If ChkMarcarTodos.Checked Then
                ClickadoLoja(True)
            Else
                ClickadoLoja(False)
            End If
        Catch ex As Exception
        End Try
    End Sub

    ''' <summary>
    ''' Sets "Marcar" on each data row of GridView5. If an error occurs, the loop stops silently and
    ''' rows already changed keep their new value.
    ''' </summary>
    Private Sub ClickadoLoja(ByVal Value As Boolean)
        Try
            For iCont As Integer = 0 To GridView5.DataRowCount - 1
                GridView5.SetRowCellValue(iCont, "Marcar", Value)
            Next
        Catch ex As Exception
        End Try
    End Sub
End Class
