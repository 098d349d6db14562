' Loads the products sold by the salesperson focused in GridView1 into GridControl1, and prints
' the rows of GridView2 as a 40-column report grouped by Grupo and Subgrupo with quantity totals.
' SelecionaProdutos runs a stored procedure with the focused seller code and the store setting,
' then rebinds the grid. PrintProdutosAtendente builds one text buffer using format codes held in
' UsarCLS. It sends that buffer either to the ECF as a management report or, with a header and
' control trailer, to a spool text file on the local or a remote computer. The totals are correct
' only if GridView2 rows are ordered by group and then subgroup, because a total is printed
' whenever the next row's keys change.
Imports System

Imports DevExpress.XtraEditors
Imports DevExpress.LookAndFeel
Imports DevExpress.Utils
Imports DevExpress.XtraGrid.Columns
Imports DevExpress.XtraEditors.Controls
Imports DevExpress.XtraGrid.Views
Imports DevExpress.XtraGrid.Views.Grid
Imports DevExpress.XtraGrid
Imports DevExpress.XtraGrid.Views.Grid.ViewInfo

Imports System.Drawing.Printing
Imports FuncoesDados.USUARIO_CLS
Imports System.IO.StringWriter
Imports System.Threading

Partial Public Class FRM_Visualiza_Comissoes_Pendentes
    Inherits DevExpress.XtraEditors.XtraForm

    ''' <summary>
    ''' Returns True only after the grid has been rebound. It returns False when GridView1 is empty,
    ''' when no data row is focused, or when an exception occurs, in which case the message is
    ''' shown.
    ''' </summary>
    Private Function SelecionaProdutos() As Boolean

        Dim sSql As String

        Dim ds As New DataSet


        SelecionaProdutos = False

        Try

            If GridView1.DataRowCount = 0 Then
                SelecionaProdutos = False
                Exit Function
            End If

            ' A negative handle means a group row or no focus, so there is no seller code to read.
            If GridView1.FocusedRowHandle < 0 Then
                SelecionaProdutos = False
                Exit Function
            End If

            ' The seller code is read from the cell's display text, so it follows the column's
            ' display formatting before crtNumero converts it.
            sSql = "Execute Visualiza_Produtos_Select " & crtNumero(GridView1.GetRowCellDisplayText(GridView1.FocusedRowHandle, "Código Vendedor")) & "," & crtNumero(UsarCLS.ConfigLoja)


            ds = UsarCLS.RetornaDataSet(UsarCLS.ConexaoDadosLocal, sSql, False)


            ' Clearing the DataSource first drops the old binding before the new table is
            ' attached.
            GridControl1.DataSource = Nothing
            GridControl1.DataSource = ds.Tables(0)

            SelecionaProdutos = True

        Catch ex As Exception
            MsgBox(ex.Message)
        End Try
    End Function

    ''' <summary>
    ''' Re-expands every group after the user regroups, so rows stay visible; any error is ignored.
    ''' </summary>
    Private Sub GridView2_EndGrouping(ByVal sender As Object, ByVal e As System.EventArgs) Handles GridView2.EndGrouping
        Try
            GridView2.ExpandAllGroups()
        Catch Exx As Exception
        End Try
    End Sub

    ''' <summary>
    ''' Returns True only when printing finishes; every early exit and every exception leaves it
    ''' False.
    ''' </summary>
    Private Function PrintProdutosAtendente() As Boolean
        PrintProdutosAtendente = False

        ' Records the routine name in shared UsarCLS state before any step that can fail.
        UsarCLS.RotinaErro = "Imprime"

        Try

            Dim Arq As String, ArqCaracteres As String
            Dim Linha As String
            Dim ControleArquivo As String
            Dim sControle As String
            Dim Conteudo As String
            Dim Destino As String

            Dim Matriz As String
            Dim Quantidade As String
            Dim cTotal As String

            Dim PulaLinha As Boolean

            Dim VersaoSistema As String

            Dim I As Integer

            Dim TGrupo As Decimal
            Dim TSubGrupo As Decimal

            ' An empty list shows a message and returns False; the Finally block still resets the
            ' cursor.
            If GridView2.DataRowCount = 0 Then
                MontaMsgBox("Lista sem dados para ser impresso!", 2, UsarCLS.paf_nome)
                Exit Function
            End If

            '* Coloca no Estado do Objeto MousePointer.Hourglass
            Me.Cursor = Cursors.WaitCursor

            ' "CAIXA" selects the printer settings used by the helpers below; at the spool step it
            ' is overwritten with the target computer name.
            Destino = UCase("Caixa")

            ControleArquivo = UsarCLS.TerminalNumero
            ' The same ini path, destination and terminal number are passed to every
            ' MontaXxxArquivoImpressao helper.
            Arq = "C:\MS\SELLERIONET\sellerionet.ini"

            'CARREGA CARACTERES
            UsarCLS.CarregaFonteImpressao(ConexaoFuncoesDadosLocal, Destino, Arq, UsarCLS.TerminalNumero)

            ' This header goes only into the spool file; the ECF path never uses it.
            sControle = UsarCLS.MontaCabecalhoArquivoImpressao(Arq, Destino, ControleArquivo)

            Conteudo = UsarCLS.Normal & "========================================" & UsarCLS.PulaLinhaImpressao

            Conteudo = Conteudo & UsarCLS.Expandido & " PRODUTOS VENDIDOS  " & UsarCLS.PulaLinhaImpressao
            Conteudo = Conteudo & UsarCLS.Normal & "========================================" & UsarCLS.PulaLinhaImpressao
            Conteudo = Conteudo & UsarCLS.Normal & "Data: " & Now.ToShortDateString & " " & Now.ToShortTimeString & UsarCLS.PulaLinhaImpressao
            ' "Atentende: " is 11 characters, and with the name cut to 28 the line takes 39 of the
            ' 40 columns.
            Conteudo = Conteudo & UsarCLS.Normal & "Atentende: " & Mid(GridView1.GetRowCellDisplayText(GridView1.FocusedRowHandle, "Nome Vendedor"), 1, 28) & UsarCLS.PulaLinhaImpressao

            Conteudo = Conteudo & UsarCLS.Normal & "========================================" & UsarCLS.PulaLinhaImpressao

            Dim cGrupo As String
            Dim cSubGrupo As String

            cGrupo = ""
            cSubGrupo = ""

            TGrupo = 0
            TSubGrupo = 0

            ' PulaLinha forces a subgroup header after a new group header, even when the subgroup
            ' name equals the previous group's last one.
            PulaLinha = False

            For I = 0 To GridView2.DataRowCount - 1

                ' cGrupo starts empty, so the first row opens a group unless its Grupo text is
                ' itself empty.
                If cGrupo <> GridView2.GetRowCellDisplayText(I, "Grupo") Then

                    Conteudo = Conteudo & UsarCLS.Expandido & UsarCLS.Formata_Texto_Fixo("G:" & GridView2.GetRowCellDisplayText(I, "Grupo"), 20, 1) & UsarCLS.PulaLinhaImpressao
                    Conteudo = Conteudo & UsarCLS.Normal & "========================================" & UsarCLS.PulaLinhaImpressao

                    cGrupo = GridView2.GetRowCellDisplayText(I, "Grupo")
                    TGrupo = 0

                    PulaLinha = True
                End If

                ' The headers are printed in expanded mode at width 20, half of the 40 used for
                ' normal lines.
                If cSubGrupo <> GridView2.GetRowCellDisplayText(I, "Subgrupo") Or PulaLinha = True Then


                    Conteudo = Conteudo & UsarCLS.Expandido & UsarCLS.Formata_Texto_Fixo("  S:" & GridView2.GetRowCellDisplayText(I, "Subgrupo"), 20, 1) & UsarCLS.PulaLinhaImpressao
                    Conteudo = Conteudo & UsarCLS.Normal & "========================================" & UsarCLS.PulaLinhaImpressao

                    cSubGrupo = GridView2.GetRowCellDisplayText(I, "Subgrupo")
                    TSubGrupo = 0

                End If

                PulaLinha = False

                ' Whole quantities print with no decimals and the rest with three, so 2 prints as
                ' "2" and 1.5 as 1.500 in the regional format.
                If CDblMister(GridView2.GetRowCellDisplayText(I, "Quantidade")) = Int(CDblMister(GridView2.GetRowCellDisplayText(I, "Quantidade"))) Then
                    Quantidade = FormatNumber(GridView2.GetRowCellDisplayText(I, "Quantidade"), 0, TriState.UseDefault, TriState.UseDefault, TriState.UseDefault)
                Else
                    Quantidade = FormatNumber(GridView2.GetRowCellDisplayText(I, "Quantidade"), 3, TriState.UseDefault, TriState.UseDefault, TriState.UseDefault)
                End If

                ' A 29-character name plus an 11-character quantity fills the 40 columns of the
                ' separator lines.
                Conteudo = Conteudo & UsarCLS.Normal & UsarCLS.Formata_Texto_Fixo(GridView2.GetRowCellDisplayText(I, "Nome Produto"), 29, 1) & UsarCLS.Formata_Texto_Fixo(Quantidade, 11, 3) & UsarCLS.PulaLinhaImpressao

                ' The subgroup total resets at each subgroup header; the group total resets only
                ' at each group header.
                TSubGrupo = TSubGrupo + UsarCLS.CDblMister(GridView2.GetRowCellDisplayText(I, "Quantidade"))
                TGrupo = TGrupo + UsarCLS.CDblMister(GridView2.GetRowCellDisplayText(I, "Quantidade"))

                ' Totals are printed after the last row of a block by looking at the next row. For
                ' rows A/x, A/y, B/y: after row 1 the total of x prints; after row 2 the totals of
                ' y and A print; the last row then goes to the Else branch.
                If I + 1 < GridView2.DataRowCount Then
                    ' A group change also closes the current subgroup, even when the next subgroup
                    ' has the same name.
                    If cSubGrupo <> GridView2.GetRowCellDisplayText(I + 1, "Subgrupo") Or cGrupo <> GridView2.GetRowCellDisplayText(I + 1, "Grupo") Then
                        Conteudo = Conteudo & UsarCLS.Normal & "========================================" & UsarCLS.PulaLinhaImpressao

                        If TSubGrupo = Int(TSubGrupo) Then
                            cTotal = FormatNumber(TSubGrupo, 0, TriState.UseDefault, TriState.UseDefault, TriState.UseDefault)
                        Else
                            cTotal = FormatNumber(TSubGrupo, 3, TriState.UseDefault, TriState.UseDefault, TriState.UseDefault)
                        End If

                        ' The label and value are 10 characters each, matching the 20-character
                        ' width of the expanded headers.
                        Conteudo = Conteudo & UsarCLS.Expandido & UsarCLS.Formata_Texto_Fixo("  TOTAL S:", 10, 1) & UsarCLS.Formata_Texto_Fixo(cTotal, 10, 3) & UsarCLS.PulaLinhaImpressao

                        Conteudo = Conteudo & UsarCLS.Normal & " " & UsarCLS.PulaLinhaImpressao
                    End If

                    If cGrupo <> GridView2.GetRowCellDisplayText(I + 1, "Grupo") Then
                        Conteudo = Conteudo & UsarCLS.Normal & "========================================" & UsarCLS.PulaLinhaImpressao

                        If TGrupo = Int(TGrupo) Then
                            cTotal = FormatNumber(TGrupo, 0, TriState.UseDefault, TriState.UseDefault, TriState.UseDefault)
                        Else
                            cTotal = FormatNumber(TGrupo, 3, TriState.UseDefault, TriState.UseDefault, TriState.UseDefault)
                        End If

                        Conteudo = Conteudo & UsarCLS.Expandido & UsarCLS.Formata_Texto_Fixo("TOTAL G:", 10, 1) & UsarCLS.Formata_Texto_Fixo(cTotal, 10, 3) & UsarCLS.PulaLinhaImpressao
                        Conteudo = Conteudo & UsarCLS.Normal & " " & UsarCLS.PulaLinhaImpressao

                    End If
                Else
                    Conteudo = Conteudo & UsarCLS.Normal & "========================================" & UsarCLS.PulaLinhaImpressao

                    If TSubGrupo = Int(TSubGrupo) Then
                        cTotal = FormatNumber(TSubGrupo, 0, TriState.UseDefault, TriState.UseDefault, TriState.UseDefault)
                    Else
                        cTotal = FormatNumber(TSubGrupo, 3, TriState.UseDefault, TriState.UseDefault, TriState.UseDefault)
                    End If

                    Conteudo = Conteudo & UsarCLS.Expandido & UsarCLS.Formata_Texto_Fixo("  TOTAL S:", 10, 1) & UsarCLS.Formata_Texto_Fixo(cTotal, 10, 3) & UsarCLS.PulaLinhaImpressao

                    Conteudo = Conteudo & UsarCLS.Normal & " " & UsarCLS.PulaLinhaImpressao

                    Conteudo = Conteudo & UsarCLS.Normal & "========================================" & UsarCLS.PulaLinhaImpressao

                    If TGrupo = Int(TGrupo) Then
                        cTotal = FormatNumber(TGrupo, 0, TriState.UseDefault, TriState.UseDefault, TriState.UseDefault)
                    Else
                        cTotal = FormatNumber(TGrupo, 3, TriState.UseDefault, TriState.UseDefault, TriState.UseDefault)
                    End If

                    Conteudo = Conteudo & UsarCLS.Expandido & UsarCLS.Formata_Texto_Fixo("TOTAL G:", 10, 1) & UsarCLS.Formata_Texto_Fixo(cTotal, 10, 3) & UsarCLS.PulaLinhaImpressao
                    Conteudo = Conteudo & UsarCLS.Normal & " " & UsarCLS.PulaLinhaImpressao

                End If

            Next

            VersaoSistema = "V." & UsarCLS.ConfigVersao & "." & UsarCLS.ConfigRelease

            Conteudo = Conteudo & UsarCLS.Normal & "===SELLERIO.net===========" & VersaoSistema & "====" & UsarCLS.PulaLinhaImpressao
            ' The trailer is "997" plus the feed setting, an optional "998" line with the cut
            ' characters, then "999". It is written only on the spool-file path.
            Linha = "997" & UsarCLS.MontaAvancoArquivoImpressao(Arq, Destino, ControleArquivo) & UsarCLS.PulaLinhaImpressao

            'CARACTER PARA CORTAR O PAPEL
            Matriz = UsarCLS.MontaCorteArquivoImpressao(Arq, Destino, ControleArquivo)

            ' When the cut setting is "1", the cut characters for the printer model are looked up
            ' in the database. If the lookup fails, nothing is printed and the method returns
            ' False.
            If Matriz = "1" Then
                If UsarCLS.ProcuraCampos1("Corte Parcial", UsarCLS.ConexaoDados, "ImpressoraCaracteres " & Formata_Texto_Dados(UsarCLS.MontaModeloArquivoImpressao(Arq, Destino, ControleArquivo)), False) = False Then
                    MontaMsgBox("Erro ao carregar o caracter de corte!", 3, UsarCLS.paf_nome)
                    Exit Function
                End If

                ArqCaracteres = UsarCLS.Retorno1
                Linha = Linha & "998" & ArqCaracteres & UsarCLS.PulaLinhaImpressao
            End If

            Linha = Linha & "999"

            If UsarCLS.VerificaImprimirECF() = True Then
                ' The expanded and normal codes are converted for the ECF model, and the text is
                ' printed as a "GERAL" report with a leading blank line.
                Conteudo = UsarCLS.ExpandidoECF(UsarCLS.Config_Perifericos_Modelo_ECF, Conteudo, UsarCLS.Expandido, UsarCLS.Normal)
                If UsarECF.ImprimeRelatorioGerencialECF(UsarCLS.Config_Perifericos_Modelo_ECF, " " & UsarCLS.PulaLinhaImpressao & Conteudo, "GERAL", UsarCLS.ConfigEstado, UsarCLS.ComPAF, UsarCLS.Config_Perifericos_Serie_ECF, UsarCLS.ConexaoDadosLocal, UsarCLS.Config_Data_Movimento_ECF, UsarCLS.CaixaNumero, UsarCLS.ConfigLoja, UsarCLS.Config_Perifericos_Numero_ECF, True) = False Then
                    MontaMsgBox("Erro ao imprimir no ECF!", 3, "ECF")
                    Exit Function
                End If
            Else

                Dim Nome_Computador_Impressora As String

                Dim NumeroControle As String
                Dim NumeroImpressora As String

                Nome_Computador_Impressora = UsarCLS.ConsultaNomePC
                ' Destino is replaced here by the target computer name read from the ini file.
                Destino = UsarCLS.MontaDestinoArquivoImpressao(Arq, Destino, ControleArquivo)

                ' The file name combines the PC name and a control number, so separate prints go
                ' to separate files.
                NumeroControle = UsarCLS.ControleImpressaoRetornaNumero(Nome_Computador_Impressora)

                ' If the target is this PC, the file goes to the local spool folder; otherwise it
                ' is written to the target computer's Spool share.
                If Trim(UCase(Destino)) = UsarCLS.ConsultaNomePC Then
                    NumeroImpressora = "C:\Ms\Spool\" & Nome_Computador_Impressora & NumeroControle & ".txt"
                Else
                    NumeroImpressora = "\\" & Destino & "\Spool\" & Nome_Computador_Impressora & NumeroControle & ".txt"
                End If

                If UsarCLS.Grava_Arquivo_Texto(NumeroImpressora, sControle & Conteudo & Linha) = False Then
                    MontaMsgBox("Erro ao tentar imprimir no computador: " & Destino & Chr(13) & MENSAGEM_ERRO, 3, UsarCLS.paf_nome)
                    Exit Function
                End If

            End If

            ' This pauses the UI thread for two seconds before confirming, so the form does not
            ' respond during the wait.
            Call Thread.Sleep(2000)

            MontaMsgBox("Impresso OK!", 1, UsarCLS.paf_nome)

            Return True

        Catch Exx As Exception
            ' The error is shown and logged, and the method returns False.
            UsarCLS.MontaMsgErro(Exx.Message, True)
            UsarCLS.MontaInsertErro(Exx.Message)
        Finally
            ' Runs on every exit, including the Exit Function paths, so the wait cursor never
            ' remains.
            Me.Cursor = Cursors.Default
        End Try

    End Function

    ''' <summary>
    ''' Any exception from the commission print is swallowed here.
    ''' </summary>
    Private Sub PbMenuImprimeComissao_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles PbMenuImprimeComissao.Click
        Try
            PrintComissoes()
        Catch Exx As Exception
        End Try
    End Sub

    ''' <summary>
    ''' Failures inside the product print are already reported by that method; anything that escapes
    ''' is swallowed.
    ''' </summary>
    Private Sub PbMenuImprimeProduto_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles PbMenuImprimeProduto.Click
        Try
            PrintProdutosAtendente()
        Catch Ex As Exception
        End Try
    End Sub

End Class
