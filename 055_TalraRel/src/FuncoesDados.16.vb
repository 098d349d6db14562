' Helpers for the sales and report screens. They extract one file from a password-protected zip
' through a late-bound component, split a commission among the attendants returned by a stored
' procedure, and open payment and coupon-viewing dialogs whose outcome is read from shared flags.
' They also load store and bank-account lists into grids and export a grid to Excel, HTML or text
' after a save dialog. Report page headers and footers are drawn with DevExpress bricks from a
' link event, using module-level title, dates and image. Most functions start at False and become
' True only after their last step completes, reporting errors by message box or through UsarCLS.
Option Strict Off
Option Explicit On

Imports System.Data.SqlClient
Imports System.Data.SqlTypes
Imports VB = Microsoft.VisualBasic
Imports System.Drawing.Printing
Imports System.Math
Imports System.IO
Imports System.Drawing
Imports System.Runtime.InteropServices
Imports System.Drawing.Drawing2D

Imports Util.Util_VB_NET
Imports Util.Util_VB_NET.Funcoes_VB_NET
Imports Controles.Padrao_Impressao_VB_NET
Imports Controles.Padrao_Impressao_VB_NET.Funcoes_Padrao_VB_NET
Imports Controles.Padrao_Impressao_VB_NET.Padrao_Impressao
Imports Controles.Padrao_Impressao_VB_NET.FuncoesExcel
Imports ClassesMisterChefNet

Imports DevExpress.Export
Imports DevExpress.XtraEditors
Imports DevExpress.XtraEditors.Repository
Imports DevExpress.XtraEditors.Controls
Imports DevExpress.XtraGrid.Columns
Imports DevExpress.XtraGrid.Views.Grid
Imports DevExpress.XtraGrid.Views.Base
Imports DevExpress.XtraPrinting
Imports DevExpress.Utils
Imports DevExpress.XtraGrid
Imports DevExpress.XtraExport

Partial Module FuncoesDados

    ''' <summary>
    ''' Paths are joined by plain concatenation, so CaminhoZIP and Caminho must end with a
    ''' separator, e.g. "C:\x\" &amp; "a.zip". Controle is late bound and must expose Password,
    ''' OpenZip, PreservePaths, BasePath, ExtractFile and Close.
    ''' </summary>
    Public Function ZipExtrairArquivo(ByVal Controle As Object, ByVal CaminhoZIP As String, ByVal NomeArquivoZip As String, ByVal Caminho As String, ByVal NomeArquivo As String, ByVal Senha As String) As Boolean
        ZipExtrairArquivo = False
        Dim Aberto As Boolean = False
        Try
            If Not File.Exists(CaminhoZIP & NomeArquivoZip) Then
                Call MontaMsgBox("Arquivo " & CaminhoZIP & NomeArquivoZip & " nao foi encontrado !", 2, UsarCLS.paf_nome)
                Exit Function
            End If

            Call VerificaDiretorio(Caminho)
            ' Deleting an existing copy frees the target name before extraction; if extraction
            ' then fails, the old copy is already gone.
            If File.Exists(Caminho & NomeArquivo) Then File.Delete(Caminho & NomeArquivo)

            ' The password is assigned before the archive is opened.
            Controle.Password = Senha
            Call Controle.OpenZip(CaminhoZIP & NomeArquivoZip)
            ' Aberto lets the handler close the archive only when OpenZip succeeded and Close has
            ' not yet run.
            Aberto = True
            Controle.PreservePaths = False
            Controle.BasePath = Caminho
            Controle.ExtractFile(NomeArquivo)
            Controle.Close()
            Aberto = False
            ZipExtrairArquivo = True
        Catch ex As Exception
            UsarCLS.MontaMsgErro(ex.Message, True)
            UsarCLS.MontaInsertErro(ex.Message)
            If Aberto Then
                ' A failure while closing is swallowed so it does not replace the error already
                ' reported.
                Try
                    Controle.Close()
                Catch
                End Try
            End If
        End Try
    End Function

    ''' <summary>
    ''' Each row of the procedure gives an attendant in "Garçom" and a factor in column 1, and that
    ''' attendant's share is factor times Comissao, e.g. 0.5 * 20 = 10.
    ''' </summary>
    Public Function ComissaoProcuraDivisao(ByVal Mesa As String, ByVal Comissao As Decimal, ByVal Repique As Boolean) As Boolean
        ComissaoProcuraDivisao = False
        ' The routine name is appended to RotinaErro rather than replacing it.
        UsarCLS.RotinaErro &= "ComissaoProcuraDivisao"
        Try
            ' A zero commission returns True at once, except for ENTREGA sales, which still run
            ' the loop and insert shares of zero.
            If Comissao = 0 And UCase(UsarCLS.FrmVenda) <> "ENTREGA" Then
                Return True
            End If

            Dim Conexao As New SqlConnection(UsarCLS.ConexaoDados)
            Try
                Conexao.Open()
                Dim Contador As Integer = 0
                Dim Rea_LocalBusca As String

                ' Tip commissions always use the ENTREGA attendant list; other commissions use the
                ' current sale form's name.
                If Not Repique Then
                    Rea_LocalBusca = UsarCLS.FrmVenda
                Else
                    Rea_LocalBusca = "ENTREGA"
                End If
                ' Mesa travels as a parameter, while the location is formatted by
                ' Formata_Texto_Dados and placed in the command text.
                Dim cmdComando As New SqlCommand("Execute ComissoesSelecionaListaAtendentesPercentual @Mesa," & Formata_Texto_Dados(Rea_LocalBusca), Conexao)
                cmdComando.Parameters.AddWithValue("@Mesa", Mesa)
                Dim drDataBase As SqlDataReader = cmdComando.ExecuteReader()
                If drDataBase.HasRows Then
                    Do While drDataBase.Read
                        If Not IsDBNull(drDataBase("Garçom")) Then
                            ' The list is read from ConexaoDados but shares are inserted through
                            ' ConexaoDadosLocal. Rows with a null attendant are skipped. The first
                            ' failed insert returns False and leaves the earlier attendants' rows
                            ' in place; Finally still closes the connection.
                            If Not UsarCLS.ComissaoPagamentoInsert(UsarCLS.ConexaoDadosLocal, UsarCLS.FrmVenda, drDataBase("Garçom"), Now, UsarCLS.CupomPgto, drDataBase(1) * Comissao, UsarCLS.ConfigUsuarioNome, Repique, Mesa, False) Then
                                ComissaoProcuraDivisao = False
                                Exit Function
                            End If
                        End If
                    Loop
                End If
            Catch exy As Exception
                ' Errors while reading or inserting end here with False; the outer handler covers
                ' only the steps outside this block.
                MsgBox(exy.Message)
                Exit Function
            Finally
                Conexao.Close()
            End Try
            ' Reached only when every row was inserted or skipped.
            ComissaoProcuraDivisao = True
        Catch ex As Exception
            MsgBox(ex.Message)
        End Try
    End Function

    Public Function TelaPagamentoConta(ByVal Controle As String, ByVal Multiplo As Boolean) As Boolean
        TelaPagamentoConta = False
        Try
            ' The shared flag is reset first, so the result reflects only what happens during this
            ' dialog.
            PedidoRecebidoOk = False
            ' Using disposes the form as soon as the modal dialog closes.
            Using TelaPagamento As New FRM_Pagamento_Conta

                TelaPagamento.arzControle = Controle
                TelaPagamento.arzMultiplo = Multiplo
                TelaPagamento.ShowDialog()
            End Using

            If PedidoRecebidoOk Then
                TelaPagamentoConta = True
            Else
                TelaPagamentoConta = False
            End If
        Catch ex As Exception
            MsgBox(ex.Message)
        End Try
    End Function

    Public Function CarregaLojasRelatorios(ByVal Controle As Object) As Boolean
        CarregaLojasRelatorios = False
        Try
            ' TOP limits the list to the licensed store count. The count is concatenated into the
            ' SQL, so it must be a non-negative whole number.
            Dim rea_Busca As String = "SELECT Top " & Licenca_Multilojas_QTDE & " * FROM [Lojas]"

            If GridLoadModulo(UsarCLS.ConexaoDados, Controle, rea_Busca, UsarCLS.TemWEB) Then
                CarregaLojasRelatorios = True
            Else
                CarregaLojasRelatorios = False
            End If
        Catch ex As Exception
            MsgBox(ex.Message)
        End Try
    End Function

    Public Function CarregaContasRelatorios(ByVal Controle As Object) As Boolean
        ' The error-context fields are filled before any work, so a failure is reported under this
        ' routine.
        UsarCLS.RotinaErro = "CarregaContasRelatorios"
        Try
            UsarCLS.FormularioProgramaErro = "CarregaContasRelatorios"
            UsarCLS.ExeProgramaErro = "Mister Chef Relatorios"

            CarregaContasRelatorios = False
            Dim Comando As String = "Execute Contas_Pagar_Pagamento_Seleciona_Contas_Bancarias 0"
            ' The argument 0 is passed to the procedure unchanged, and the result stays False
            ' unless the grid load succeeds.
            If CarregaGridTotalLocal(UsarCLS.ConexaoDados, Controle, Comando, UsarCLS.TemWEB) Then CarregaContasRelatorios = True
        Catch ex As Exception
            UsarCLS.MontaMsgErro(ex.Message, True)
            UsarCLS.MontaInsertErro(ex.Message)
        End Try
    End Function

    ''' <summary>
    ''' Runs when the link creates its page-header area and draws both the header and the footer
    ''' into the same e.Graph. Each routine sets its own Modifier, so the header bricks go to the
    ''' top margin and the footer bricks to the bottom margin.
    ''' </summary>
    Public Sub Link_CreatePageHeaderArea(ByVal sender As Object, ByVal e As DevExpress.XtraPrinting.CreateAreaEventArgs)
        Try
            CreatePageHeader(arzDataUmRelatorio, arzDataDoisRelatorio, e.Graph, TituloRelatorio, Figura, Color.Black)
            CreatePageFooter(e.Graph)
        Catch ex As Exception
            MsgBox(ex.Message)
        End Try
    End Sub

    Private Sub CreatePageFooter(ByVal gr As BrickGraphics)
        Try
            gr.Font = New Font("Arial", 8, FontStyle.Regular)
            gr.BackColor = Color.Transparent
            gr.Modifier = BrickModifier.MarginalFooter

            ' Both rectangles are one 8-point line tall with zero width. The page-number brick
            ' starts 100 units in from the date brick.
            Dim rect As New RectangleF(100, 0, 0, gr.Font.Height)
            Dim rectpage As New RectangleF(0, 0, 0, gr.Font.Height)
            Dim brickPageInfo As PageInfoBrick

            If LojaTexto = "" Then
                brickPageInfo = gr.DrawPageInfo(PageInfo.DateTime, "dd/MM/yyyy", Color.Black, rectpage, BorderSide.None)
                ' For NumberOfTotal, DrawPageInfo fills {0} with the current page and {1} with the
                ' page count, e.g. "Pág. 3 de 7".
                brickPageInfo = gr.DrawPageInfo(PageInfo.NumberOfTotal, "Sistema Mister Chef.net Versão " & UsarCLS.ConfigVersao & "." & UsarCLS.ConfigRelease & "                            Pág. {0} de {1}", Color.Black, rect, BorderSide.None)
            Else
                brickPageInfo = gr.DrawPageInfo(PageInfo.DateTime, "dd/MM/yyyy", Color.Black, rectpage, BorderSide.None)
                brickPageInfo = gr.DrawPageInfo(PageInfo.NumberOfTotal, "Sistema Mister Chef.net Versão " & UsarCLS.ConfigVersao & "." & UsarCLS.ConfigRelease & "                            Pág. {0} de {1}", Color.Black, rect, BorderSide.None)
            End If

            ' These settings reach only the last brick assigned, the page-number brick. Its hint
            ' repeats its link, and it is pushed to the far edge and sized to its text.
            brickPageInfo.Url = "www.sistema-restaurante.example"
            brickPageInfo.Hint = brickPageInfo.Url
            brickPageInfo.Alignment = BrickAlignment.Far
            brickPageInfo.AutoWidth = True
        Catch ex As Exception
            MsgBox(ex.Message)
        End Try
    End Sub

    ''' <summary>
    ''' Builds a one-column table with one text row per string in lines, each string used as a
    ''' PageInfoBrick format. With ComFigura an image row comes before each text row, so three lines
    ''' give six rows, and Figura must then be set. UpdateSize runs after every row has been added.
    ''' </summary>
    Private Function CreateTable(ByVal lines As String(), ByVal alignment As BrickAlignment, ByVal ComFigura As Boolean) As Brick
        ' Create the table.
        Dim table As New PageTableBrick()

        Dim figura1 As New PageImageBrick()

        For Each s As String In lines
            If ComFigura Then
                figura1.Image = Figura
                ' The image rectangle takes the picture's own width and height.
                figura1.Rect = New RectangleF(0, 0, Figura.Width, Figura.Height)
                figura1.Sides = BorderSide.None
                figura1.BackColor = Color.Transparent
            End If

            ' Create and intialize the label.
            Dim cell As New PageInfoBrick()
            cell.Alignment = alignment
            cell.AutoWidth = True
            cell.Format = s
            cell.Rect = New RectangleF(0, 0, 0, 18)
            cell.Sides = BorderSide.None

            ' Add the label to a new row in the table.
            If ComFigura Then table.Rows.AddRow().Bricks.Add(figura1)
            table.Rows.AddRow().Bricks.Add(cell)
        Next s

        ' Calculate the size of the bricks
        table.UpdateSize()

        table.Alignment = alignment

        ' Return the table.
        Return table
    End Function

    ''' <summary>
    ''' Draws a table with a fixed 216x40 image row and a title row in bold 14-point Courier colored
    ''' c. A right-aligned period line in bold 8-point Arial follows.
    ''' </summary>
    Private Sub CreatePageHeader(ByVal DataInicio As String, ByVal DataFim As String, ByVal gr As BrickGraphics, ByVal reportName As String, ByVal imgTitle As Image, ByVal c As Color)
        gr.BackColor = Color.Transparent
        gr.Modifier = BrickModifier.MarginalHeader
        gr.Font = New Font("Courier New", 14, FontStyle.Bold)

        Dim rect As New RectangleF(0, 0, 0, gr.Font.Height)
        Dim table As PageTableBrick = New PageTableBrick()
        Dim row As TableRow = New TableRow()

        Dim brickPageInfo As PageInfoBrick

        Dim img As PageImageBrick = New PageImageBrick()
        img.Image = imgTitle
        img.Rect = New RectangleF(0, 0, 216, 40)
        img.Sides = BorderSide.None
        img.BackColor = Color.Transparent
        row.Bricks.Add(img)

        table.Rows.Add(row)

        brickPageInfo = New PageInfoBrick()
        brickPageInfo.Format = reportName
        brickPageInfo.ForeColor = c
        brickPageInfo.Rect = rect
        brickPageInfo.Sides = BorderSide.None
        table.Rows.AddRow().Bricks.Add(brickPageInfo)
        gr.DrawBrick(table)
        table.UpdateSize()

        ' The font changes only after the table is drawn, so the period line alone uses the
        ' smaller font.
        gr.Font = New Font("Arial", 8, FontStyle.Bold)

        Dim rectpage As New RectangleF(0, 0, 0, gr.Font.Height)
        Dim rectdate As New RectangleF(0, 0, 100, 60)

        ' No start date gives an empty line even when DataFim is set. Both dates give "Periodo:
        ' 01/02 a 28/02", and a start date alone gives just "Periodo: 01/02".
        Dim Linha As String = ""
        If Not DataInicio = "" Then
            Linha = "Periodo: " & DataInicio
            If Not DataFim = "" Then
                Linha = Linha & " a " & DataFim
            End If
        End If

        ' PageInfo.None draws Linha as static text rather than page data.
        brickPageInfo = gr.DrawPageInfo(PageInfo.None, Linha, Color.Black, rectdate, BorderSide.None)
        brickPageInfo.Alignment = BrickAlignment.Far
        brickPageInfo.LineAlignment = BrickAlignment.Center
        brickPageInfo.AutoWidth = True
    End Sub

    ''' <summary>
    ''' Returns the chosen path, or "" when the dialog is cancelled.
    ''' </summary>
    Public Function ProcuraArquivo(ByVal NomeArquivoSugerido As String, ByVal DiretorioInicial As String, ByVal Filtro As String) As String
        ProcuraArquivo = ""
        '"C:\" ou "" ou "xlsx" ou "*.*"
        Dim DImportar As New OpenFileDialog()
        DImportar.InitialDirectory = DiretorioInicial
        DImportar.Filter = Filtro
        DImportar.FileName = NomeArquivoSugerido
        ' FilterIndex is one-based, so the second pair in Filtro starts selected, e.g. Excel in
        ' "Texto|*.txt|Excel|*.xlsx".
        DImportar.FilterIndex = 2
        ' RestoreDirectory puts back the process's current directory after the dialog closes.
        DImportar.RestoreDirectory = True
        If DImportar.ShowDialog() = Windows.Forms.DialogResult.OK Then
            ProcuraArquivo = DImportar.FileName
        Else
            ProcuraArquivo = ""
        End If
    End Function

    ''' <summary>
    ''' Save counterpart of ProcuraArquivo, used by the export functions below; it returns "" on
    ''' cancel.
    ''' </summary>
    Public Function ProcuraArquivoSalvar(ByVal NomeArquivoSugerido As String, ByVal DiretorioInicial As String, ByVal Filtro As String) As String
        ProcuraArquivoSalvar = ""
        '"C:\" ou "" ou "xlsx" ou "*.*"
        Dim DImportar As New SaveFileDialog()
        DImportar.InitialDirectory = DiretorioInicial
        DImportar.Filter = Filtro
        DImportar.FileName = NomeArquivoSugerido
        DImportar.FilterIndex = 2
        DImportar.RestoreDirectory = True
        If DImportar.ShowDialog() = Windows.Forms.DialogResult.OK Then
            ProcuraArquivoSalvar = DImportar.FileName
        Else
            ProcuraArquivoSalvar = ""
        End If
    End Function

    Public Function ExportaRelatoriosExcel(ByVal Controle As Object, ByVal DiretorioInicial As String, ByVal NomeArquivoOriginal As String, ByVal Filtro As String) As Boolean
        ExportaRelatoriosExcel = False
        Try
            ' The fixed folder is created whatever DiretorioInicial is, so it exists even when the
            ' dialog opens elsewhere.
            Call VerificaDiretorio("C:\Ms\MisterChefNet\Relatorios")

            Dim NomeArquivoDois As String = ProcuraArquivoSalvar(NomeArquivoOriginal, DiretorioInicial, Filtro)
            ' A cancelled dialog returns False with no message.
            If Not NomeArquivoDois = "" Then
                Dim Provedor As New ExportXlsProvider(NomeArquivoDois)
                Dim LinkExportar As DevExpress.XtraGrid.Export.GridViewExportLink = Controle.MainView.CreateExportLink(Provedor)
                ' Cells are written as their underlying values, not their formatted display text,
                ' so numbers stay numeric in the sheet.
                LinkExportar.ExportCellsAsDisplayText = False
                LinkExportar.ExportTo(True)

                MsgBox("Exportação concluída !", MsgBoxStyle.Information + MsgBoxStyle.OkOnly, UsarCLS.paf_nome)
                ExportaRelatoriosExcel = True
            End If
        Catch ex As Exception
            MsgBox(ex.Message)
        End Try
    End Function

    Public Function ExportaRelatoriosHTML(ByVal Controle As Object, ByVal DiretorioInicial As String, ByVal NomeArquivoOriginal As String, ByVal Filtro As String) As Boolean
        ExportaRelatoriosHTML = False
        Try
            Call VerificaDiretorio("C:\Ms\MisterChefNet\Relatorios")

            Dim NomeArquivoDois As String = ProcuraArquivoSalvar(NomeArquivoOriginal, DiretorioInicial, Filtro)
            If Not NomeArquivoDois = "" Then
                ' Controle is late bound and must provide ExportToHTML.
                Controle.ExportToHTML(NomeArquivoDois)

                MsgBox("Exportação concluída !", MsgBoxStyle.Information + MsgBoxStyle.OkOnly, UsarCLS.paf_nome)
                ExportaRelatoriosHTML = True
            End If
        Catch ex As Exception
            MsgBox(ex.Message)
        End Try
    End Function

    Public Function ExportaRelatoriosTXT(ByVal Controle As Object, ByVal arqPath As String, ByVal arqOriginal As String, ByVal Filtro As String, Optional ByVal arqName As String = "", Optional ByVal ComMsg As Boolean = True) As Boolean
        ExportaRelatoriosTXT = False
        Try

            ' With a file name supplied, both the folder check and the dialog are skipped. A
            ' blank-only name counts as missing.
            If Trim(arqName) = "" Then
                Call VerificaDiretorio("C:\Ms\MisterChefNet\Relatorios")
                arqName = ProcuraArquivoSalvar(arqOriginal, arqPath, Filtro)
            End If
            If Not Trim(arqName) = "" Then
                Controle.ExportToText(arqName)

                ' Passing ComMsg False lets callers export with no confirmation box.
                If ComMsg Then MsgBox("Exportação concluída !", MsgBoxStyle.Information + MsgBoxStyle.OkOnly, UsarCLS.paf_nome)
                ExportaRelatoriosTXT = True
            End If
        Catch ex As Exception
            MsgBox(ex.Message)
        End Try
    End Function

    Public Function VisualizaCupomLista(ByVal Controle As ListView, ByVal Texto As String, ByVal Valor As String) As Boolean
        VisualizaCupomLista = False
        UsarCLS.RotinaErro = "VisualizaCupomLista"
        Try
            ' The text is fitted to 12 characters by Formata_Texto_Fixo before it becomes the
            ' first column.
            Dim linha As New ListViewItem(UsarCLS.Formata_Texto_Fixo(Texto, 12, 1), 0)
            ' In VB, an empty string equals Nothing, so "" also takes the Else branch. The two
            ' single-space subitems keep the row at three columns.
            If Not Valor = Nothing Then
                linha.SubItems.Add("=")
                linha.SubItems.Add(FormataPreco(Valor))
            Else
                linha.SubItems.Add(Space(1))
                linha.SubItems.Add(Space(1))
            End If

            Controle.Items.Add(linha)
            VisualizaCupomLista = True
        Catch ex As Exception
            UsarCLS.MontaMsgErro(ex.Message, True)
            UsarCLS.MontaInsertErro(ex.Message)
        End Try
    End Function

#Region " Cupom - Armazenar "

    ''' <summary>
    ''' "ULTIMO CUPOM" skips the access check. The other types map to a permission name, which is
    ''' checked by password prompt with a user switch when UserPass is set, or against the logged
    ''' user otherwise. The default store is restored before and after the viewer.
    ''' </summary>
    Public Function TelaVisualizaCupons(ByVal TipoTela As String, ByVal UserPass As Boolean) As Boolean
        '<pos>
        'TELA VISUALIZA CUPONS CONSULTADOS
        'TipoTela = "ULTIMO CUPOM"
        'TipoTela = "CUPONS LOCAL"
        'TipoTela = "CUPONS CAIXA FECHADO"
        '</pos>
        TelaVisualizaCupons = False
        UsarCLS.RotinaErro = "TelaVisualizaCuponsRecebidos"
        Dim UsuarioTrocado As Boolean = False
        Try
            ' Exibir stays Nothing for any TipoTela other than the two listed below.
            Dim Exibir As String
            '<pos>
            'VERIFICA SE USUARIO ESTA LOGADO
            '</pos>
            If Not UsuarioArmazenaLogado() Then Exit Function

            '<pos>
            'PEDIDO DE SENHA DE ACESSO
            '</pos>
            If TipoTela <> "ULTIMO CUPOM" Then
                Select Case TipoTela
                    Case "CUPONS LOCAL"
                        Exibir = "VISUALIZA CUPONS RECEBIDOS"
                    Case "CUPONS CAIXA FECHADO"
                        Exibir = "VISUALIZA CUPONS DE CAIXAS FECHADOS"
                End Select

                If UserPass Then
                    If Not TelaPassword(False, Exibir, "Visualizar", True) Then Exit Function
                    If Not UsuarioTrocaLogado() Then Exit Function
                    ' Set only after the switch succeeds, so Finally restores the user only when a
                    ' switch really happened.
                    UsuarioTrocado = True
                Else
                    ' Without UserPass, the current user's own right is checked and no switch is
                    ' made.
                    If Not UsarCLS.ChecaDireitoAcesso(Exibir, UsarCLS.ConfigUsuarioCodigo, "", 0, 0, 0, 1) Then
                        Call MontaMsgBox("Acesso negado!", 3, UsarCLS.paf_nome)
                        Exit Function
                    End If
                End If
            End If

            '<pos>
            'LOJA ORIGEM
            '</pos>
            If Not TrocaLojaPadrao() Then Exit Function

            ' The viewer's mode comes from TipoTela through arzTipo, and it is shown modally.
            Dim TelaViCup As New FRM_Visualiza_Cupons

            TelaViCup.arzTipo = TipoTela
            TelaViCup.ShowDialog()

            '<pos>
            'LOJA ORIGEM
            '</pos>
            If Not TrocaLojaPadrao() Then Exit Function

            '<pos>
            'VOLTAR USURIO QUE ESTA LOGADO
            '</pos>
            UsuarioTrocado = False
            ' The flag is cleared first, so Finally does not call VoltaUsuarioLogado a second time
            ' when this call fails.
            If Not VoltaUsuarioLogado() Then Exit Function
            TelaVisualizaCupons = True
        Catch ex As Exception
            MsgBox(ex.Message)
        Finally
            ' Restores the original user when an error or early exit happened after the switch.
            If UsuarioTrocado Then VoltaUsuarioLogado()
        End Try
    End Function

#End Region

#Region " Figura "
#End Region

End Module
