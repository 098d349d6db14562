' Builds barcode label print jobs from the rows of GridView2. Each row is either handed to an
' LB-model printer object or added to a single text job file written to a spool folder.
' ImprimirEtiquetas reads a header and the printer model from the INI file through ComCLS and
' Config, and disables the form's controls with BloqueiaMenus while it runs. For each grid row it
' appends a block of printer commands chosen by cboEtiqueta.Text, quoting every value through
' Formata_Texto_Barras, so all rows accumulate onto the header in one string. The Finally block
' restores controls and cursor on every exit path.
Imports DevExpress.XtraEditors.Repository
Imports ClassesMisterChefNet
Imports ClassesMisterChefNet.Configuracoes
Imports System.Drawing.Printing

Partial Public Class FRM_Etiqueta_Codigo_Barras
    Inherits DevExpress.XtraEditors.XtraForm

#Region "FUNÇÕES"

    ''' <summary>
    ''' Returns True only when the labels were handed to the LB printer object or the job file was
    ''' written. Empty grids, an empty header, a failed write and any exception all leave the False
    ''' set at the start. StrConn is not read in this method.
    ''' </summary>
    Private Function ImprimirEtiquetas(ByVal StrConn As String, ByVal PontoProducao As String, ByVal ArquivoINI As String, ByVal Terminal As String) As Boolean

        Dim ArquivoImpressao As String, DestinoImpressao As String, NomeComputador As String, NomeArquivoIntercambio As String
        Dim CabecalhoImpressao As String
        Dim NomeModelo As String
        Dim Indice As Integer
        Dim objImpressoraCodigoBarras As ImpressoraCodigoBarrasBematechLB1000
        Dim PrecoSN As String

        Try

            'VALIDAÇÕES E CONSISTÊNCIAS
            ImprimirEtiquetas = False

            ' DataRowCount counts the grid's data rows, so an empty list stops here before any
            ' control is locked or any file is built.
            If GridView2.DataRowCount = 0 Then
                MontaMsgBox("Nenhum produto na lista para ser impresso!", 2, Configuracoes.Config.paf_nome)
                Exit Function
            End If

            'Monta Cabeçalho 
            'Devido a variedade de diferentes impressoras, escolhermos para ligar o codigo de 0 a 55
            'caracteres pois nao sabemos se todas trabalham dessa forma
            CabecalhoImpressao = ComCLS.MontaCabecalhoArquivoImpressao(ArquivoINI, PontoProducao, Terminal)

            ' The header is the start of the job string; an empty one is treated as an unreadable
            ' INI section for this production point and terminal.
            If CabecalhoImpressao = "" Then
                MontaMsgBox("Erro ao ler arquivo " & ArquivoINI & " de impressão do ponto: " & PontoProducao, 3, "Erro de impressora")
                Exit Function
            End If

            ' Locked from here until the Finally block. DesbloqueiaMenus also runs on the two
            ' earlier exits, where nothing was locked yet.
            BloqueiaMenus()

            ' PrecoSN is only filled for "Modelo 10". It holds the reply returned by MontaMsgBox,
            ' and later code treats a reply of 6 as asking for the price.
            If cboEtiqueta.Text = "Modelo 10" Then
                PrecoSN = MontaMsgBox("Imprimir com preço?", 4, Configuracoes.Config.paf_nome)
            End If

            ' The wait cursor is reset to Cursors.Default in Finally, so it cannot stay on after
            ' an error.
            Cursor = Cursors.WaitCursor

            'imprime todos os produtos de acordo com a quantidade desejada
            NomeModelo = Config.LeDadoArquivoIni("IMPRESSORA CODIGO BARRAS", "Modelo", "", ArquivoINI)

            ' Rows are read by visible index with GetRowCellDisplayText. The values are the
            ' displayed text of the columns named here, so column captions must match exactly.
            For Indice = 0 To Me.GridView2.DataRowCount - 1
                ' The model name from the INI decides the path per row. Any name containing "LB",
                ' in any case, uses the printer object, and the command string is never extended.
                If NomeModelo.ToUpper.Contains("LB") Then
                    'Montar etiqueta da impresora LB 1000
                    objImpressoraCodigoBarras = New ImpressoraCodigoBarrasBematechLB1000
                    ' A new object is filled per row with the same four display values the text
                    ' models use. Layout and output are left to MontarLayoutEtiqueta.
                    objImpressoraCodigoBarras.codigoProduto = Me.GridView2.GetRowCellDisplayText(Indice, "Código Produto")
                    objImpressoraCodigoBarras.nomeProduto = Me.GridView2.GetRowCellDisplayText(Indice, "Nome Produto")
                    objImpressoraCodigoBarras.precoVenda = Me.GridView2.GetRowCellDisplayText(Indice, "Preço Venda")
                    objImpressoraCodigoBarras.quantidade = Me.GridView2.GetRowCellDisplayText(Indice, "Quantidade")
                    ' The third argument is True only when the "Modelo 10" reply was 6; the label
                    ' model name and INI path are passed as they are.
                    objImpressoraCodigoBarras.MontarLayoutEtiqueta(cboEtiqueta.Text, ArquivoINI, CDbl(PrecoSN) = 6)
                Else

                    ' Every case appends one block per row. The block opens with "N", adds lines
                    ' starting with "A" carrying text and lines starting with "B" carrying barcode
                    ' data, then ends with "P" followed by the row's quantity. Each line ends with
                    ' ComCLS.PulaLinhaImpressao.
                    Select Case cboEtiqueta.Text

                        Case "Modelo 1"
                            CabecalhoImpressao += "N" & ComCLS.PulaLinhaImpressao
                            ' Mid keeps the first 28 characters of the name, e.g. a 40-character
                            ' name prints only characters 1 to 28.
                            CabecalhoImpressao += "A400,10,0,1,1,1,N," & Formata_Texto_Barras(Mid(GridView2.GetRowCellDisplayText(Indice, "Nome Produto"), 1, 28)) & ComCLS.PulaLinhaImpressao
                            ' The price is rendered with FormatNumber to two decimals after "R$ ",
                            ' then quoted and upper-cased like every other value.
                            CabecalhoImpressao += "A400,40,0,1,1,1,N," & Formata_Texto_Barras("R$ " & FormatNumber(GridView2.GetRowCellDisplayText(Indice, "Preço Venda"), 2)) & ComCLS.PulaLinhaImpressao
                            CabecalhoImpressao += "P" & GridView2.GetRowCellDisplayText(Indice, "Quantidade") & ComCLS.PulaLinhaImpressao

                        Case "Modelo 2"
                            CabecalhoImpressao += "N" & ComCLS.PulaLinhaImpressao
                            CabecalhoImpressao += "A100,10,0,2,4,2,N," & Formata_Texto_Barras(Mid(GridView2.GetRowCellDisplayText(Indice, "Nome Produto"), 1, 28)) & ComCLS.PulaLinhaImpressao
                            CabecalhoImpressao += "A100,40,0,4,4,2,N," & Formata_Texto_Barras("R$ " & FormatNumber(GridView2.GetRowCellDisplayText(Indice, "Preço Venda"), 2)) & ComCLS.PulaLinhaImpressao
                            CabecalhoImpressao += "P" & GridView2.GetRowCellDisplayText(Indice, "Quantidade") & ComCLS.PulaLinhaImpressao

                        Case "Modelo 3"
                            CabecalhoImpressao += "N" & ComCLS.PulaLinhaImpressao
                            CabecalhoImpressao += "A100,10,0,2,2,1,N," & Formata_Texto_Barras(Mid(GridView2.GetRowCellDisplayText(Indice, "Nome Produto"), 1, 28)) & ComCLS.PulaLinhaImpressao
                            CabecalhoImpressao += "A100,50,0,4,4,4,N," & Formata_Texto_Barras("R$ " & FormatNumber(GridView2.GetRowCellDisplayText(Indice, "Preço Venda"), 2)) & ComCLS.PulaLinhaImpressao
                            ' Without the "Codigo" argument the product code is quoted as
                            ' displayed, with no zero padding. This is the one difference from the
                            ' Case Else block.
                            CabecalhoImpressao += "B110,85,0,2,2,2,50,B," & Formata_Texto_Barras(GridView2.GetRowCellDisplayText(Indice, "Código Produto")) & ComCLS.PulaLinhaImpressao
                            CabecalhoImpressao += "P" & GridView2.GetRowCellDisplayText(Indice, "Quantidade") & ComCLS.PulaLinhaImpressao

                        Case "Modelo 4"
                            CabecalhoImpressao += "N" & ComCLS.PulaLinhaImpressao
                            CabecalhoImpressao += "A100,10,0,2,4,2,N," & Formata_Texto_Barras(Mid(GridView2.GetRowCellDisplayText(Indice, "Nome Produto"), 1, 28)) & ComCLS.PulaLinhaImpressao
                            CabecalhoImpressao += "A100,50,0,4,4,2,N," & Formata_Texto_Barras("R$ " & FormatNumber(GridView2.GetRowCellDisplayText(Indice, "Preço Venda"), 2)) & ComCLS.PulaLinhaImpressao
                            CabecalhoImpressao += "B110,90,0,2,2,2,50,N," & Formata_Texto_Barras(GridView2.GetRowCellDisplayText(Indice, "Código Produto")) & ComCLS.PulaLinhaImpressao
                            CabecalhoImpressao += "P" & GridView2.GetRowCellDisplayText(Indice, "Quantidade") & ComCLS.PulaLinhaImpressao

                        Case "Modelo 5"
                            CabecalhoImpressao += "N" & ComCLS.PulaLinhaImpressao
                            ' Val turns the code into a number before quoting, so leading zeros
                            ' and trailing non-digits are dropped, e.g. "00123" becomes "123".
                            CabecalhoImpressao += "B400,1,0,1,2,0,30,N," & Formata_Texto_Barras(Val(GridView2.GetRowCellDisplayText(Indice, "Código Produto"))) & ComCLS.PulaLinhaImpressao
                            CabecalhoImpressao += "A400,40,0,1,1,1,N," & Formata_Texto_Barras(Val(GridView2.GetRowCellDisplayText(Indice, "Código Produto"))) & ComCLS.PulaLinhaImpressao
                            CabecalhoImpressao += "P" & GridView2.GetRowCellDisplayText(Indice, "Quantidade") & ComCLS.PulaLinhaImpressao

                        ' Builds exactly the same lines as "Modelo 5".
                        Case "Modelo 6"
                            CabecalhoImpressao += "N" & ComCLS.PulaLinhaImpressao
                            CabecalhoImpressao += "B400,1,0,1,2,0,30,N," & Formata_Texto_Barras(Val(GridView2.GetRowCellDisplayText(Indice, "Código Produto"))) & ComCLS.PulaLinhaImpressao
                            CabecalhoImpressao += "A400,40,0,1,1,1,N," & Formata_Texto_Barras(Val(GridView2.GetRowCellDisplayText(Indice, "Código Produto"))) & ComCLS.PulaLinhaImpressao
                            CabecalhoImpressao += "P" & GridView2.GetRowCellDisplayText(Indice, "Quantidade") & ComCLS.PulaLinhaImpressao

                        Case "Modelo 7"
                            CabecalhoImpressao += "N" & ComCLS.PulaLinhaImpressao
                            CabecalhoImpressao += "A50,10,0,2,3,2,N," & Formata_Texto_Barras(Mid(GridView2.GetRowCellDisplayText(Indice, "Nome Produto"), 1, 28)) & ComCLS.PulaLinhaImpressao
                            CabecalhoImpressao += "A50,55,0,4,4,3,N," & Formata_Texto_Barras("R$ " & FormatNumber(GridView2.GetRowCellDisplayText(Indice, "Preço Venda"), 2)) & ComCLS.PulaLinhaImpressao
                            ' With "Codigo", the code is left-padded with zeros to 12 characters
                            ' before quoting, e.g. "4711" becomes "000000004711".
                            CabecalhoImpressao += "B50,120,0,2,2,10,50,B," & Formata_Texto_Barras(GridView2.GetRowCellDisplayText(Indice, "Código Produto"), "Codigo") & ComCLS.PulaLinhaImpressao
                            CabecalhoImpressao += "P" & GridView2.GetRowCellDisplayText(Indice, "Quantidade") & ComCLS.PulaLinhaImpressao

                        Case "Modelo 8"
                            CabecalhoImpressao += "N" & ComCLS.PulaLinhaImpressao
                            ' Three copies of the name, price and barcode are written per row,
                            ' each differing only in the first parameter. Names are cut to 22
                            ' characters here.
                            CabecalhoImpressao += "A10,10,0,2,1,2,N," & Formata_Texto_Barras(Mid(GridView2.GetRowCellDisplayText(Indice, "Nome Produto"), 1, 22)) & ComCLS.PulaLinhaImpressao
                            CabecalhoImpressao += "A295,10,0,2,1,2,N," & Formata_Texto_Barras(Mid(GridView2.GetRowCellDisplayText(Indice, "Nome Produto"), 1, 22)) & ComCLS.PulaLinhaImpressao
                            CabecalhoImpressao += "A575,10,0,2,1,2,N," & Formata_Texto_Barras(Mid(GridView2.GetRowCellDisplayText(Indice, "Nome Produto"), 1, 22)) & ComCLS.PulaLinhaImpressao
                            CabecalhoImpressao += "A10,55,0,2,1,3,N," & Formata_Texto_Barras("R$ " & FormatNumber(GridView2.GetRowCellDisplayText(Indice, "Preço Venda"), 2)) & ComCLS.PulaLinhaImpressao
                            CabecalhoImpressao += "A295,55,0,2,1,3,N," & Formata_Texto_Barras("R$ " & FormatNumber(GridView2.GetRowCellDisplayText(Indice, "Preço Venda"), 2)) & ComCLS.PulaLinhaImpressao
                            CabecalhoImpressao += "A575,55,0,2,1,3,N," & Formata_Texto_Barras("R$ " & FormatNumber(GridView2.GetRowCellDisplayText(Indice, "Preço Venda"), 2)) & ComCLS.PulaLinhaImpressao
                            CabecalhoImpressao += "B15,120,0,2,2,4,40,B," & Formata_Texto_Barras(GridView2.GetRowCellDisplayText(Indice, "Código Produto"), "Codigo") & ComCLS.PulaLinhaImpressao
                            CabecalhoImpressao += "B295,120,0,2,2,4,40,B," & Formata_Texto_Barras(GridView2.GetRowCellDisplayText(Indice, "Código Produto"), "Codigo") & ComCLS.PulaLinhaImpressao
                            CabecalhoImpressao += "B575,120,0,2,2,4,40,B," & Formata_Texto_Barras(GridView2.GetRowCellDisplayText(Indice, "Código Produto"), "Codigo") & ComCLS.PulaLinhaImpressao
                            CabecalhoImpressao += "P" & GridView2.GetRowCellDisplayText(Indice, "Quantidade") & ComCLS.PulaLinhaImpressao

                        ' Same three-copy layout as "Modelo 8" but without the price lines.
                        Case "Modelo 9"
                            CabecalhoImpressao += "N" & ComCLS.PulaLinhaImpressao
                            CabecalhoImpressao += "A10,10,0,2,1,2,N," & Formata_Texto_Barras(Mid(GridView2.GetRowCellDisplayText(Indice, "Nome Produto"), 1, 22)) & ComCLS.PulaLinhaImpressao
                            CabecalhoImpressao += "A295,10,0,2,1,2,N," & Formata_Texto_Barras(Mid(GridView2.GetRowCellDisplayText(Indice, "Nome Produto"), 1, 22)) & ComCLS.PulaLinhaImpressao
                            CabecalhoImpressao += "A575,10,0,2,1,2,N," & Formata_Texto_Barras(Mid(GridView2.GetRowCellDisplayText(Indice, "Nome Produto"), 1, 22)) & ComCLS.PulaLinhaImpressao
                            CabecalhoImpressao += "B15,60,0,2,2,4,60,B," & Formata_Texto_Barras(GridView2.GetRowCellDisplayText(Indice, "Código Produto"), "Codigo") & ComCLS.PulaLinhaImpressao
                            CabecalhoImpressao += "B295,60,0,2,2,4,60,B," & Formata_Texto_Barras(GridView2.GetRowCellDisplayText(Indice, "Código Produto"), "Codigo") & ComCLS.PulaLinhaImpressao
                            CabecalhoImpressao += "B575,60,0,2,2,4,60,B," & Formata_Texto_Barras(GridView2.GetRowCellDisplayText(Indice, "Código Produto"), "Codigo") & ComCLS.PulaLinhaImpressao
                            CabecalhoImpressao += "P" & GridView2.GetRowCellDisplayText(Indice, "Quantidade") & ComCLS.PulaLinhaImpressao

                        Case "Modelo 10"
                            CabecalhoImpressao += "N" & ComCLS.PulaLinhaImpressao
                            Dim auxpreco As String
                            ' Without the price, auxpreco is a single space, so the bottom text
                            ' line still carries the code followed by spaces.
                            If CDbl(PrecoSN) = 6 Then
                                auxpreco = "R$ " & FormatNumber(GridView2.GetRowCellDisplayText(Indice, "Preço Venda"), 2)
                            Else
                                auxpreco = " "
                            End If
                            ' Names are cut to 15 characters for this three-copy layout.
                            CabecalhoImpressao += "A80,10,0,2,1,1,N," & Formata_Texto_Barras(Mid(GridView2.GetRowCellDisplayText(Indice, "Nome Produto"), 1, 15)) & ComCLS.PulaLinhaImpressao
                            CabecalhoImpressao += "A335,10,0,2,1,1,N," & Formata_Texto_Barras(Mid(GridView2.GetRowCellDisplayText(Indice, "Nome Produto"), 1, 15)) & ComCLS.PulaLinhaImpressao
                            CabecalhoImpressao += "A600,10,0,2,1,1,N," & Formata_Texto_Barras(Mid(GridView2.GetRowCellDisplayText(Indice, "Nome Produto"), 1, 15)) & ComCLS.PulaLinhaImpressao
                            ' The numeric code from Val is converted back to text and padded to 12
                            ' with zeros, e.g. "00123" becomes "000000000123".
                            CabecalhoImpressao += "B80,30,0,1,2,0,50,N," & Formata_Texto_Barras(Val(GridView2.GetRowCellDisplayText(Indice, "Código Produto")), "Codigo") & ComCLS.PulaLinhaImpressao
                            CabecalhoImpressao += "B335,30,0,1,2,0,50,N," & Formata_Texto_Barras(Val(GridView2.GetRowCellDisplayText(Indice, "Código Produto")), "Codigo") & ComCLS.PulaLinhaImpressao
                            CabecalhoImpressao += "B600,30,0,1,2,0,50,N," & Formata_Texto_Barras(Val(GridView2.GetRowCellDisplayText(Indice, "Código Produto")), "Codigo") & ComCLS.PulaLinhaImpressao
                            ' Padding applies to the combined text of code, two spaces and
                            ' auxpreco, so once that string reaches 12 characters no zeros are
                            ' added.
                            CabecalhoImpressao += "A80,90,0,2,1,1,N," & Formata_Texto_Barras(Val(GridView2.GetRowCellDisplayText(Indice, "Código Produto")) & "  " & auxpreco, "Codigo") & ComCLS.PulaLinhaImpressao
                            CabecalhoImpressao += "A335,90,0,2,1,1,N," & Formata_Texto_Barras(Val(GridView2.GetRowCellDisplayText(Indice, "Código Produto")) & "  " & auxpreco, "Codigo") & ComCLS.PulaLinhaImpressao
                            CabecalhoImpressao += "A600,90,0,2,1,1,N," & Formata_Texto_Barras(Val(GridView2.GetRowCellDisplayText(Indice, "Código Produto")) & "  " & auxpreco, "Codigo") & ComCLS.PulaLinhaImpressao
                            CabecalhoImpressao += "P" & GridView2.GetRowCellDisplayText(Indice, "Quantidade") & ComCLS.PulaLinhaImpressao
                        ' Any other label name, including an empty combo, gets the "Modelo 3"
                        ' layout with a zero-padded barcode value.
                        Case Else
                            CabecalhoImpressao += "N" & ComCLS.PulaLinhaImpressao
                            CabecalhoImpressao += "A100,10,0,2,2,1,N," & Formata_Texto_Barras(Mid(GridView2.GetRowCellDisplayText(Indice, "Nome Produto"), 1, 28)) & ComCLS.PulaLinhaImpressao
                            CabecalhoImpressao += "A100,50,0,4,4,4,N," & Formata_Texto_Barras("R$ " & FormatNumber(GridView2.GetRowCellDisplayText(Indice, "Preço Venda"), 2)) & ComCLS.PulaLinhaImpressao
                            CabecalhoImpressao += "B110,85,0,2,2,2,50,B," & Formata_Texto_Barras(GridView2.GetRowCellDisplayText(Indice, "Código Produto"), "Codigo") & ComCLS.PulaLinhaImpressao
                            CabecalhoImpressao += "P" & GridView2.GetRowCellDisplayText(Indice, "Quantidade") & ComCLS.PulaLinhaImpressao

                    End Select

                End If

            Next

            ' In the LB path the accumulated header is discarded, and no spool file or trailer is
            ' written.
            If NomeModelo.ToUpper.Contains("LB") Then
                ImprimirEtiquetas = True
                Exit Function
            End If

            'ENCERRAMENTO DO ARQUIVO
            CabecalhoImpressao += "99800" & ComCLS.PulaLinhaImpressao

            ' The final "999" is appended without a trailing line break, unlike every other line.
            CabecalhoImpressao += "999"

            'NOME DO ARQUIVO A SER GERADO
            NomeComputador = Configuracoes.Config.ConsultaNomePC
            ' The destination computer comes from the INI for this production point and terminal.
            ' The number from ControleImpressaoRetornaNumero makes the file name unique per call.
            DestinoImpressao = ComCLS.MontaDestinoArquivoImpressao(ArquivoINI, PontoProducao, Terminal)
            NomeArquivoIntercambio = ComCLS.ControleImpressaoRetornaNumero(NomeComputador)

            ' The destination is trimmed and upper-cased before comparison with this PC's name. A
            ' match writes to the local spool folder, anything else to the Spool share on that
            ' computer.
            If Trim(UCase(DestinoImpressao)) = Configuracoes.Config.ConsultaNomePC Then
                ' File name is computer name plus sequence number, e.g. a PC "CAIXA1" with number
                ' "15" writes "C:\Ms\Spool\CAIXA115.txt".
                ArquivoImpressao = "C:\Ms\Spool\" & NomeComputador & NomeArquivoIntercambio & ".txt"
            Else
                ArquivoImpressao = "\\" & DestinoImpressao & "\Spool\" & NomeComputador & NomeArquivoIntercambio & ".txt"
            End If

            'GRAVA NO DRIVE DESTINO
            If Not Grava_Arquivo_Texto(ArquivoImpressao, CabecalhoImpressao) Then
                ' MENSAGEM_ERRO is appended after a carriage return, and the function returns
                ' False.
                Call MontaMsgBox("Erro ao tentar imprimir no computador: " & DestinoImpressao & Chr(13) & MENSAGEM_ERRO, 3, Configuracoes.Config.paf_nome)
                Exit Function
            End If

            ImprimirEtiquetas = True

        Catch ex As Exception

            ' The message is shown and then recorded through MontaInsertErro; the return value
            ' stays False.
            Call ClasseFuncoesGerais.MontaMsgErro(ex.Message, True)
            Call ClasseFuncoesGerais.MontaInsertErro(ex.Message)

        Finally

            ' Runs on every exit, including the early ones before BloqueiaMenus was called.
            Call DesbloqueiaMenus()

            Cursor = Cursors.Default

        End Try

    End Function

    ''' <summary>
    ''' Wraps a value in double quotes for the command lines, upper-casing it and escaping
    ''' backslashes and quotes. With tipo "Codigo" it first left-pads to 12 characters with "0".
    ''' Example: ab"1 becomes "AB\"1". Any exception, such as a Nothing input, is swallowed and the
    ''' function returns Nothing.
    ''' </summary>
    Public Function Formata_Texto_Barras(ByVal Texto As String, Optional ByVal tipo As String = "") As String

        Try
            If tipo = "Codigo" Then
                ' Backslashes are doubled before quotes are escaped, so the backslash added in
                ' front of a quote is not doubled again. PadLeft leaves values of 12 or more
                ' characters unchanged.
                Formata_Texto_Barras = """" & Texto.PadLeft(12, "0"c).ToUpper.Replace("\", "\\").Replace("""", "\""") & """"
            Else
                Formata_Texto_Barras = """" & Texto.ToUpper.Replace("\", "\\").Replace("""", "\""") & """"
            End If

        Catch ex As Exception

        Finally


        End Try

    End Function

    ''' <summary>
    ''' Disables the print, interval and line-cancel buttons along with the form's input fields, so
    ''' the grid and label choice cannot change while a job is being built. Exceptions are ignored,
    ''' so a failure leaves the remaining controls enabled.
    ''' </summary>
    Private Sub BloqueiaMenus()
        Dim item As DevExpress.XtraBars.BarButtonItem
        Try
            ' Each button goes through a local variable and is then written back. Whatever
            ' BloqueiaMenu leaves in the variable therefore ends up in the form field.
            item = btnMenuImprimir
            BloqueiaMenu(item)
            btnMenuImprimir = item

            item = btnMenuGerarIntervalo
            BloqueiaMenu(item)
            btnMenuGerarIntervalo = item

            item = btnMenuCancelaLinha
            BloqueiaMenu(item)
            btnMenuCancelaLinha = item

            item = btnMenuCancelaTudo
            BloqueiaMenu(item)
            btnMenuCancelaTudo = item

            'formulário
            cboEtiqueta.Enabled = False

            'padrão
            txtCodigoProduto.Enabled = False
            ' The plain Enabled flag is set here instead of going through BloqueiaMenu.
            btnMenuOperacoes.Enabled = False
            btnMenuCadastros.Enabled = False
            btnFim.Enabled = False

            'intervalo
            txtCodigoInicial.Enabled = False
            txtCodigoFinal.Enabled = False
            txtQtdeLinhasIntervalo.Enabled = False

        Catch ex As Exception

        Finally


        End Try


    End Sub

#End Region 'FUNÇÕES

End Class
