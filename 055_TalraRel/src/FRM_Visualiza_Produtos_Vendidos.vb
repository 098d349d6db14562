' Builds a per-product sales summary from the reachable terminals, and optionally from the main
' server, then prints it grouped by Grupo and Subgrupo. Load only starts Timer1, whose first tick
' calls LoadFrm; LoadFrm sets the filter combo and calls ExibeProduto, and the form closes when
' that returns False. ExibeProduto empties a local staging table and refills it through
' linked-server INSERT ... SELECT queries. It then binds GridControl2 to a stored procedure's
' result. PrintProdutoVendido walks the grid rows in display order to build a text report, which
' it sends to a spool file or to the ECF, and changing cbTodos reruns ExibeProduto.
Imports Pelvatra.PowerTouch
Imports System.Data.SqlClient
Imports FuncoesDados

Public Class FRM_Visualiza_Produtos_Vendidos
    Inherits DevExpress.XtraEditors.XtraForm

    Dim PodeFechar As Boolean

#Region " Windows Form Designer generated code "

    Public Sub New()
        MyBase.New()

        'This call is required by the Windows Form Designer.
        InitializeComponent()

        'Add any initialization after the InitializeComponent() call

    End Sub

#End Region

    ''' <summary>
    ''' Load only arms the timer and shows the wait picture, so the form can paint before the slow
    ''' data gathering runs in Timer1_Tick.
    ''' </summary>
    Private Sub FRM_Visualiza_Produtos_Vendidos_Load(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles MyBase.Load

        Try

            Timer1.Enabled = True
            PbAguarde.Visible = True
            System.Windows.Forms.Application.DoEvents()

        Catch ex As Exception

        End Try


    End Sub

    ''' <summary>
    ''' Returns True only when ExibeProduto succeeds; a False result makes Timer1_Tick close the
    ''' form.
    ''' </summary>
    Private Function LoadFrm() As Boolean

        LoadFrm = False

        Try

            UsarCLS.FormularioProgramaErro = "Visualiza Produtos"
            UsarCLS.ExeProgramaErro = "TalraRel"

            ' Index 1 is the default and reads terminal data only; ExibeProduto adds server
            ' movement data only for index 0. Setting SelectedIndex in code does not raise
            ' SelectionChangeCommitted, so the data is not loaded twice here.
            cbTodos.SelectedIndex = 1

            If ExibeProduto() Then
                LoadFrm = True
            Else
                LoadFrm = False
            End If

        Catch ex As Exception
            MsgBox(ex.Message)
        End Try

    End Function

    ''' <summary>
    ''' Doubles every closing bracket so a server or database name can sit inside [ ] in the dynamic
    ''' SQL; for example a]b becomes a]]b, which is read back as [a]]b].
    ''' </summary>
    Private Function NomeObjetoSql(ByVal Nome As Object) As String
        Return Replace(Convert.ToString(Nome), "]", "]]")
    End Function

    ''' <summary>
    ''' Refills the [Visualiza Produtos Vendidos] staging table on the local database and shows it
    ''' in the grid. Returns True only when every step up to binding the grid has finished; each
    ''' early exit and each caught error leaves it False.
    ''' </summary>
    Private Function ExibeProduto() As Boolean

        Dim Conexao, ConexaoLocal As SqlConnection
        Dim Comando, CnxLocal As SqlCommand
        Dim Retorno, RetornoLocal As SqlDataReader
        Dim ds As DataSet

        ExibeProduto = False

        Try

            cbTodos.Enabled = False
            PbAguarde.Visible = True
            Me.Cursor = Cursors.WaitCursor
            Application.DoEvents()

            Conexao = New SqlConnection(UsarCLS.ConexaoDados)
            ' This reader stays open on Conexao for the whole terminal loop and is closed only in
            ' the outer Finally. Its first column is used both as a PC to reach and as a
            ' linked-server name.
            Comando = New SqlCommand("Execute CaixasemUso_Select", Conexao)
            Conexao.Open()
            Retorno = Comando.ExecuteReader

            ' The staging table is cleared before it is refilled, so each run replaces the
            ' previous contents instead of appending to them.
            If Not UsarCLS.QueryExecuteBD(UsarCLS.ConexaoDadosLocal, "Execute VisualizaProdutosLimpa", False) Then
                ExibeProduto = False
                Exit Function
            End If

            ' If the main data server cannot be validated as a linked server, the method stops
            ' before any terminal is read; the Finally block still restores the controls and
            ' cursor.
            If Not UsarCLS.linkedValida(UsarCLS.ServidorDados, UsarCLS.ConexaoDadosLocal) Then
                ExibeProduto = False
                Exit Function
            End If

            While Retorno.Read()

                ' A terminal is read only when it answers and can also be validated as a linked
                ' server; any other terminal is skipped without a message.
                If UsarCLS.ConexaoRemotaPC(Retorno(0)) Then

                    If UsarCLS.linkedValida(Retorno(0), UsarCLS.ConexaoDadosLocal) Then

                        ConexaoLocal = New SqlConnection(UsarCLS.ConexaoDadosLocal)
                        ' Sums Quantidade per product, waiter, group, subgroup, promoter and
                        ' credits from the terminal's [Produto Local] table, keeping only rows
                        ' whose [Composição] is 0.
                        Dim SQLLocal As String = "INSERT INTO [Visualiza Produtos Vendidos] ([Código Produto],[Nome Produto]," & _
                                        "[Garçom],[Grupo],[Subgrupo],[Promotor],[Créditos],[Quantidade]) SELECT " & _
                                        "[Código Produto],[Nome Produto],[Garçom],[Grupo],[Subgrupo],[Promotor],[Créditos]," & _
                                        "Sum([Quantidade]) as [Quantidade] FROM [" & NomeObjetoSql(Retorno(0)) & "].[" & NomeObjetoSql(UsarCLS.BancoDadosLocal) & "].dbo.[Produto Local] WHERE [Composição] = 0 " & _
                                        "GROUP BY [Código Produto],[Nome Produto],[Garçom],[Grupo],[Subgrupo],[Promotor],[Créditos]"
                        CnxLocal = New SqlCommand(SQLLocal, ConexaoLocal)

                        ' Errors are swallowed for each terminal separately, so one failing
                        ' terminal does not stop the loop, and the connection is closed on every
                        ' pass.
                        Try
                            ConexaoLocal.Open()
                            RetornoLocal = CnxLocal.ExecuteReader

                        Catch ex As Exception

                        Finally
                            ConexaoLocal.Close()
                        End Try

                    End If

                End If

            End While

            Try

                ' Only the first combo option also copies movement rows from the main server into
                ' the staging table.
                If cbTodos.SelectedIndex = 0 Then

                    ConexaoLocal = New SqlConnection(UsarCLS.ConexaoDadosLocal)
                    ' The inner join with [Estoque] for the configured store supplies Grupo and
                    ' Subgrupo. A movement row whose product has no stock row for that store is
                    ' left out.
                    Dim SQLLocal As String = "INSERT INTO [Visualiza Produtos Vendidos] ([Código Produto],[Nome Produto]," & _
                                    "[Garçom],[Grupo],[Subgrupo],[Promotor],[Créditos],[Quantidade]) SELECT " & _
                                    "M.[Código Produto],M.[Nome Produto],M.[Garçom],E.[Grupo],E.[Subgrupo],M.[Promotor],M.[Créditos]," & _
                                    "Sum(M.[Quantidade]) as [Quantidade] FROM [" & NomeObjetoSql(UsarCLS.ServidorDados) & "].[" & NomeObjetoSql(UsarCLS.BancoDados) & "].dbo.[Movimentação] M " & _
                                    "INNER JOIN [" & NomeObjetoSql(UsarCLS.ServidorDados) & "].[" & NomeObjetoSql(UsarCLS.BancoDados) & "].dbo.[Estoque] E ON M.[Código Produto] = E.[Código Produto] AND " & _
                                    "E.[Loja] = " & crtNumero(UsarCLS.ConfigLoja) & " " & _
                                    "GROUP BY M.[Código Produto], M.[Nome Produto], M.[Garçom], E.[Grupo], E.[Subgrupo], M.[Promotor], M.[Créditos]"
                    CnxLocal = New SqlCommand(SQLLocal, ConexaoLocal)
                    ConexaoLocal.Open()
                    RetornoLocal = CnxLocal.ExecuteReader

                End If

            Catch ex As Exception

            Finally
                ' ConexaoLocal can still be Nothing when no terminal was read and the server
                ' option is off, hence the check.
                If Not ConexaoLocal Is Nothing Then ConexaoLocal.Close()
            End Try

            ds = New DataSet
            ' The grid shows the stored procedure's output, called with 0 and the store number,
            ' rather than the staging table directly.
            ds = UsarCLS.RetornaDataSet(UsarCLS.ConexaoDadosLocal, "Execute Visualiza_Produtos_Select 0," & crtNumero(UsarCLS.ConfigLoja), False)

            ' Clearing DataSource first makes the grid rebind even when the new table has the same
            ' shape.
            GridControl2.DataSource = Nothing
            GridControl2.DataSource = ds.Tables(0)

            If GridView1.DataRowCount > 0 Then
                GridControl2.Focus()
            End If

            ExibeProduto = True

        Catch ex As Exception
            MsgBox(ex.Message)
        Finally
            ' Runs on the early Exit Function paths as well, so the combo is always re-enabled and
            ' the server reader's connection is closed.
            PbAguarde.Visible = False
            Me.Cursor = Cursors.Default
            cbTodos.Enabled = True
            If Not Conexao Is Nothing Then Conexao.Close()
        End Try

    End Function

    Private Sub PbMenuFim_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles PbMenuFim.Click
        Try
            FechaTela()
        Catch ex As Exception

        End Try
    End Sub

    Private Sub FRM_Bloqueio2_KeyDown(ByVal sender As Object, ByVal e As System.Windows.Forms.KeyEventArgs) Handles MyBase.KeyDown
        Try

            If e.KeyCode = System.Windows.Forms.Keys.Escape Then
                FechaTela()
                e.Handled = False
            End If

        Catch ex As Exception

        End Try
    End Sub

    Private Sub FechaTela()
        Try
            Me.Close()
        Catch ex As Exception

        End Try
    End Sub

    ''' <summary>
    ''' After any change in grouping, all groups are expanded again so every row stays visible.
    ''' </summary>
    Private Sub GridView1_EndGrouping(ByVal sender As Object, ByVal e As System.EventArgs) Handles GridView1.EndGrouping
        Try
            GridView1.ExpandAllGroups()
        Catch ex As Exception

        End Try
    End Sub

    Private Sub Timer1_Tick(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles Timer1.Tick
        Try
            ' The timer is switched off before loading, so LoadFrm runs only once even if it takes
            ' longer than the interval.
            Timer1.Enabled = False
            If Not LoadFrm() Then
                Me.Close()
            End If
        Catch ex As Exception

        Finally
        End Try
    End Sub

    Private Sub PbMenuImprime_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles PbMenuImprime.Click
        Try

            ' Prints for the fixed "CAIXA" production point, reading its settings from the fixed
            ' ini path for the current terminal.
            PrintProdutoVendido("CAIXA", "C:\Ms\Misterchefnet\Misterchefnet.ini", UsarCLS.TerminalNumero)

        Catch ex As Exception

        End Try
    End Sub

    ''' <summary>
    ''' Turns the grid rows into a 40-column text report with group and subgroup headers and totals,
    ''' then sends it to a spool file or to the ECF. Returns True only after the success message.
    ''' </summary>
    Private Function PrintProdutoVendido(ByVal PontoProducao As String, _
                                         ByVal ArquivoIni As String, _
                                         ByVal Terminal As String) As Boolean

        PrintProdutoVendido = False

        UsarCLS.RotinaErro = "PrintProdutoVendido"

        Try

            ' An empty grid ends the method here, before the cursor changes or any output is
            ' built.
            If GridView1.DataRowCount = 0 Then
                MontaMsgBox("Lista sem dados !", 2, UsarCLS.paf_nome)
                Exit Function
            End If

            Me.Cursor = Cursors.WaitCursor

            UsarCLS.CarregaFonteImpressao(ConexaoFuncoesDadosLocal, PontoProducao, ArquivoIni, UsarCLS.TerminalNumero)

            Dim CabecalhoImp As String = UsarCLS.MontaCabecalhoArquivoImpressao(ArquivoIni, PontoProducao, Terminal)
            Dim mensagemRodapeImp, codigoCorteImp, strImp, rodapeCorteECF, DestinoImp As String
            Dim i As Integer
            Dim grupo, subgrupo As String
            Dim Pedido, Qtde, quantidadeFinal As String
            Dim Subtotal, Total As Decimal

            strImp = UsarCLS.Normal & "========================================" & UsarCLS.PulaLinhaImpressao
            strImp &= UsarCLS.Expandido & " PRODUTOS VENDIDOS  " & UsarCLS.PulaLinhaImpressao
            strImp &= UsarCLS.Normal & "========================================" & UsarCLS.PulaLinhaImpressao

            strImp &= UsarCLS.Normal & "Data: " & Now.ToShortDateString & " " & Now.ToShortTimeString & UsarCLS.PulaLinhaImpressao

            Subtotal = 0
            Total = 0
            ' Forces a subgroup header right after a new group header, even when the subgroup text
            ' matches the last row of the previous group.
            Dim flagtm As Boolean = False
            ' Rows are read in the grid's current display order. A header prints whenever Grupo or
            ' Subgrupo differs from the previous row, so a group that appears again after rows of
            ' another group gets a second header and restarts its totals.
            For i = 0 To GridView1.DataRowCount - 1

                'grupo
                If grupo <> GridView1.GetRowCellDisplayText(i, "Grupo") Then

                    strImp &= UsarCLS.Expandido & UsarCLS.Formata_Texto_Fixo("G:" & GridView1.GetRowCellDisplayText(i, "Grupo"), 20, 1) & UsarCLS.PulaLinhaImpressao
                    strImp &= UsarCLS.Normal & "========================================" & UsarCLS.PulaLinhaImpressao

                    grupo = GridView1.GetRowCellDisplayText(i, "Grupo")

                    ' The group total restarts at each group header, and the subgroup total
                    ' restarts at each subgroup header below it.
                    Total = 0

                    flagtm = True

                End If

                'subgrupo
                If subgrupo <> GridView1.GetRowCellDisplayText(i, "Subgrupo") Or flagtm Then

                    strImp &= UsarCLS.Expandido & UsarCLS.Formata_Texto_Fixo("  S:" & GridView1.GetRowCellDisplayText(i, "Subgrupo"), 20, 1) & UsarCLS.PulaLinhaImpressao
                    strImp &= UsarCLS.Normal & "========================================" & UsarCLS.PulaLinhaImpressao
                    strImp &= UsarCLS.Normal & "Cod. Produto           Ant.  Vend.  Qtde" & UsarCLS.PulaLinhaImpressao
                    strImp &= UsarCLS.Normal & "========================================" & UsarCLS.PulaLinhaImpressao

                    subgrupo = GridView1.GetRowCellDisplayText(i, "Subgrupo")

                    Subtotal = 0

                End If

                flagtm = False

                'pedido
                If CDblMister(GridView1.GetRowCellDisplayText(i, "Quantidade")) = Int(CDblMister(GridView1.GetRowCellDisplayText(i, "Quantidade"))) Then
                    ' Whole quantities print with 0 decimals and fractional ones with 3; the same
                    ' rule is used for stock, the row sum and both totals.
                    Pedido = FormataDecimal(GridView1.GetRowCellDisplayText(i, "Quantidade"), 0)
                Else
                    Pedido = FormataDecimal(GridView1.GetRowCellDisplayText(i, "Quantidade"), 3)
                End If

                'qtde
                If CDblMister(GridView1.GetRowCellDisplayText(i, "Estoque")) = Int(CDblMister(GridView1.GetRowCellDisplayText(i, "Estoque"))) Then
                    Qtde = FormataDecimal(GridView1.GetRowCellDisplayText(i, "Estoque"), 0)
                Else
                    Qtde = FormataDecimal(GridView1.GetRowCellDisplayText(i, "Estoque"), 3)
                End If

                'Estoque
                If CDblMister(CDblMister(Pedido) + CDblMister(Qtde)) = Int(CDblMister(CDblMister(Pedido) + CDblMister(Qtde))) Then
                    ' The first figure column is sold plus stock; for example, Quantidade 3 and
                    ' Estoque 7 print 10, 3 and 7 under Ant., Vend. and Qtde.
                    quantidadeFinal = FormataDecimal(CDblMister(Pedido) + CDblMister(Qtde), 0)
                Else
                    quantidadeFinal = FormataDecimal(CDblMister(Pedido) + CDblMister(Qtde), 3)
                End If

                ' The field widths 4+1+14+2+5+2+5+2+5 add up to 40 characters, matching the width
                ' of the separator lines.
                strImp &= UsarCLS.Normal & UsarCLS.Formata_Texto_Fixo(GridView1.GetRowCellDisplayText(i, "Código Produto"), 4, 1) & " "
                strImp &= UsarCLS.Formata_Texto_Fixo(GridView1.GetRowCellDisplayText(i, "Nome Produto"), 14, 1) & "  "
                strImp &= UsarCLS.Formata_Texto_Fixo(quantidadeFinal, 5, 3) & "  "
                strImp &= UsarCLS.Formata_Texto_Fixo(Pedido, 5, 3) & "  "
                strImp &= UsarCLS.Formata_Texto_Fixo(Qtde, 5, 3) & UsarCLS.PulaLinhaImpressao

                ' Both totals add up only the sold Quantidade, not the stock.
                Subtotal = Subtotal + CDblMister(GridView1.GetRowCellDisplayText(i, "Quantidade"))
                Total = Total + CDblMister(GridView1.GetRowCellDisplayText(i, "Quantidade"))

                ' Looks ahead one row to decide which totals close after this row. A change of
                ' subgroup or group prints the subgroup total, and a change of group also prints
                ' the group total.
                If (i + 1) < GridView1.DataRowCount Then

                    If subgrupo <> GridView1.GetRowCellDisplayText(i + 1, "Subgrupo") Or grupo <> GridView1.GetRowCellDisplayText(i + 1, "Grupo") Then

                        strImp &= UsarCLS.Normal & "----------------------------------------" & UsarCLS.PulaLinhaImpressao

                        ' The Decimal receives the formatted text back, so only its printed form
                        ' follows the 0- or 3-decimal rule.
                        If Subtotal = Int(Subtotal) Then
                            Subtotal = FormataDecimal(Subtotal, 0)
                        Else
                            Subtotal = FormataDecimal(Subtotal, 3)
                        End If

                        strImp &= UsarCLS.Normal & "    TOTAL SUBGRUPO:    " & UsarCLS.Formata_Texto_Fixo(Subtotal, 10, 3) & UsarCLS.PulaLinhaImpressao
                        strImp &= UsarCLS.Normal & " " & UsarCLS.PulaLinhaImpressao

                    End If

                    If grupo <> GridView1.GetRowCellDisplayText(i + 1, "Grupo") Then

                        strImp &= UsarCLS.Normal & "----------------------------------------" & UsarCLS.PulaLinhaImpressao

                        If Total = Int(Total) Then
                            Total = FormataDecimal(Total, 0)
                        Else
                            Total = FormataDecimal(Total, 3)
                        End If

                        strImp &= UsarCLS.Normal & "TOTAL GRUPO:           " & UsarCLS.Formata_Texto_Fixo(Total, 10, 3) & UsarCLS.PulaLinhaImpressao
                        strImp &= UsarCLS.Normal & " " & UsarCLS.PulaLinhaImpressao

                    End If

                Else

                    ' After the last row, both the subgroup and group totals are always printed.
                    strImp &= UsarCLS.Normal & "----------------------------------------" & UsarCLS.PulaLinhaImpressao

                    If Subtotal = Int(Subtotal) Then
                        Subtotal = FormataDecimal(Subtotal, 0)
                    Else
                        Subtotal = FormataDecimal(Subtotal, 3)
                    End If

                    strImp &= UsarCLS.Normal & "    TOTAL SUBGRUPO:    " & UsarCLS.Formata_Texto_Fixo(Subtotal, 10, 3) & UsarCLS.PulaLinhaImpressao
                    strImp &= UsarCLS.Normal & " " & UsarCLS.PulaLinhaImpressao

                    strImp &= UsarCLS.Normal & "----------------------------------------" & UsarCLS.PulaLinhaImpressao

                    If Total = Int(Total) Then
                        Total = FormataDecimal(Total, 0)
                    Else
                        Total = FormataDecimal(Total, 3)
                    End If

                    strImp &= UsarCLS.Normal & "TOTAL GRUPO:           " & UsarCLS.Formata_Texto_Fixo(Total, 10, 3) & UsarCLS.PulaLinhaImpressao
                    strImp &= UsarCLS.Normal & " " & UsarCLS.PulaLinhaImpressao

                End If

            Next

            Dim Versao As String = "V." & UsarCLS.ConfigVersao & "." & UsarCLS.ConfigRelease

            strImp &= UsarCLS.Normal & "===MISTER CHEF.net===========" & Versao & "====" & UsarCLS.PulaLinhaImpressao

            ' The footer is built in a fixed order: a 997 section with the paper advance, an
            ' optional 998 section with the cut code, and a closing 999.
            mensagemRodapeImp = "997" & UsarCLS.MontaAvancoArquivoImpressao(ArquivoIni, PontoProducao, Terminal) & UsarCLS.PulaLinhaImpressao

            'corte
            rodapeCorteECF = UsarCLS.MontaCorteArquivoImpressao(ArquivoIni, PontoProducao, Terminal)

            If rodapeCorteECF = "1" Then

                ' The cut code is looked up by the printer model from the ini; if it cannot be
                ' loaded, nothing is printed.
                If Not UsarCLS.ProcuraCampos1("Corte Parcial", UsarCLS.ConexaoDados, "ImpressoraCaracteres " & Formata_Texto_Dados(UsarCLS.MontaModeloArquivoImpressao(ArquivoIni, PontoProducao, Terminal)), False) Then
                    MontaMsgBox("Erro ao carregar o caracter de corte!", 3, UsarCLS.paf_nome)
                    Exit Function
                End If

                codigoCorteImp = UsarCLS.Retorno1

                mensagemRodapeImp = mensagemRodapeImp & "998" & codigoCorteImp & UsarCLS.PulaLinhaImpressao

            End If

            mensagemRodapeImp = mensagemRodapeImp & "999"

            ' When the ECF is not used, the header, body and footer are written as a text file.
            ' The file name joins this PC's name with the number returned by
            ' ControleImpressaoRetornaNumero.
            If Not UsarCLS.VerificaImprimirECF() Then

                Dim NomePC As String = UsarCLS.ConsultaNomePC
                Dim Destino As String = UsarCLS.MontaDestinoArquivoImpressao(ArquivoIni, PontoProducao, Terminal)
                Dim ControleImp As String = UsarCLS.ControleImpressaoRetornaNumero(NomePC)

                ' A destination equal to this PC's name writes to the local spool folder; any
                ' other name writes to the Spool share on that machine.
                If Trim(UCase(Destino)) = UsarCLS.ConsultaNomePC Then

                    'arquivo de texto para impressão
                    DestinoImp = "C:\Ms\Spool\" & NomePC & ControleImp & ".txt"

                Else
                    DestinoImp = "\\" & Destino & "\Spool\" & NomePC & ControleImp & ".txt"
                End If

                If Not UsarCLS.Grava_Arquivo_Texto(DestinoImp, CabecalhoImp & strImp & mensagemRodapeImp) Then
                    MontaMsgBox("Erro ao tentar imprimir no computador: " & Destino & Chr(13) & MENSAGEM_ERRO, 3, UsarCLS.paf_nome)
                    Exit Function
                End If

                ' Skips the ECF branch once the spool file has been written.
                GoTo FimImp

            End If

            ' The ECF path sends only the body, after ExpandidoECF converts the expanded and
            ' normal markers for the configured ECF model; the spool header and footer are not
            ' used here.
            strImp = UsarCLS.ExpandidoECF(UsarCLS.Config_Perifericos_Modelo_ECF, strImp, UsarCLS.Expandido, UsarCLS.Normal)

            If Not UsarECF.ImprimeRelatorioGerencialECF(UsarCLS.Config_Perifericos_Modelo_ECF, " " & UsarCLS.PulaLinhaImpressao & strImp, "GERAL", UsarCLS.ConfigEstado, _
                UsarCLS.ComPAF, UsarCLS.Config_Perifericos_Serie_ECF, UsarCLS.ConexaoDadosLocal, UsarCLS.Config_Data_Movimento_ECF, _
                UsarCLS.CaixaNumero, UsarCLS.ConfigLoja, UsarCLS.Config_Perifericos_Numero_ECF, True) Then

                MontaMsgBox("Erro ao imprimir no ECF!", 3, "ECF")
                Exit Function

            End If

FimImp:
            ' Waits two seconds after sending before reporting success.
            System.Threading.Thread.Sleep(2000)

            MontaMsgBox("Impresso OK!", 1, UsarCLS.paf_nome)

            PrintProdutoVendido = True

        Catch ex As Exception
            ' Errors are shown and also recorded through UsarCLS, and False is returned.
            UsarCLS.MontaMsgErro(ex.Message, True)
            UsarCLS.MontaInsertErro(ex.Message)
        Finally
            Me.Cursor = Cursors.Default
        End Try

    End Function

    Private Sub FRM_Visualiza_Produtos_Vendidos_Paint(ByVal sender As Object, ByVal e As System.Windows.Forms.PaintEventArgs) Handles Me.Paint

        Try



        Catch ex As Exception

        End Try

    End Sub

    Private Sub cbTodos_SelectionChangeCommitted(ByVal sender As Object, ByVal e As System.EventArgs) Handles cbTodos.SelectionChangeCommitted

        Try

            ' Reloads the data with the new filter; its result is ignored here, so a failed reload
            ' leaves the form open.
            ExibeProduto()

        Catch ex As Exception

        End Try

    End Sub

   
End Class
