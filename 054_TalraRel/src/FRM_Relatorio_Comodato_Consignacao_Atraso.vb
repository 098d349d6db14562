' Lists the current store's overdue loan (comodato) and consignment items in a DevExpress grid,
' with print preview and Excel, HTML and text exports. Loading the form registers the skin and
' runs Filtrar, which executes a stored procedure with the configured store code and binds the
' result to GridControl2. The print and export handlers read that grid through GridView1 and
' refuse to run while it has no rows. ArmazenaLojaExporta is appended to export file names and to
' the multi-store report title. PreparaDataset and AdicionaValorColuna build a separate status
' table that can be bound to the same grid.
Imports DevExpress.XtraBars
Imports DevExpress.XtraEditors
Imports System.Data
Imports ClassesMisterChefNet
Imports FuncoesDados
Imports DevExpress.XtraPrinting
Imports DevExpress.XtraPrinting.Links
Imports System.ComponentModel
Imports System.Text
Imports System.Linq
Imports DevExpress.XtraGrid

Public Class FRM_Relatorio_Comodato_Consignacao_Atraso
    Inherits XtraForm

#Region " Variáveis Globais "

    ''' <summary>
    ''' Form-wide state; SelecaoLojas and SelecaoLojasC are reset to empty at the start of every
    ''' Filtrar run.
    ''' </summary>
    Dim ExpandirLojas As Boolean = True
    Dim PodeFechar As Boolean
    Dim SelecaoLojasC As String = String.Empty
    Dim SelecaoLojas As String = String.Empty
    ''' <summary>
    ''' Built from scratch by PreparaDataset; the single table is named "ProdutoIdentificacao" and
    ''' holds the columns defined there.
    ''' </summary>
    Dim DataSET_Terminais As DataSet
    Dim DataTABLE_Terminais As DataTable
    ''' <summary>
    ''' Shared scratch row: AdicionaValorColuna overwrites it on every call, so it holds only the
    ''' last row added.
    ''' </summary>
    Dim ItemDataRow As DataRow
    Dim TotalColunas As Integer
    Dim Comprimento As Decimal
    Dim strTituloFormulario As String
    ''' <summary>
    ''' Suffix for export file names and, for multi-store licences, the print title, where "LJ" is
    ''' replaced with " Loja:".
    ''' </summary>
    Dim ArmazenaLojaExporta As String
#End Region

#Region " Eventos do Form "

    ''' <summary>
    ''' Escape closes the form through FechaTela; any error is logged rather than shown.
    ''' </summary>
    Private Sub FRM_Bloqueio2_KeyDown(ByVal sender As Object, ByVal e As System.Windows.Forms.KeyEventArgs) Handles Me.KeyDown
        Try
            If e.KeyCode = Keys.Escape Then
                FechaTela()
                e.Handled = False
                Exit Sub
            End If
        Catch ex As Exception
            FuncoesDados.ComCLS.cErro.GravaLogErro(ex, Me, "", False)
        End Try
    End Sub

#End Region

#Region " Preparacao dos DataSet "

    Private Sub btFiltrar_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles btFiltrar.Click
        Filtrar()
    End Sub
    ''' <summary>
    ''' Rebuilds DataSET_Terminais on every call, queries PRODUTO_NUMIDENT ordered by update date,
    ''' adds one row per record and binds the table to GridControl2. It returns True even when
    ''' loading fails; in that case the grid is left unbound.
    ''' </summary>
    Public Function PreparaDataset() As Boolean
        lblAguarde.Visible = True
        Me.Cursor = Cursors.WaitCursor
        Application.DoEvents()
        DataSET_Terminais = New DataSet
        DataTABLE_Terminais = New DataTable
        DataSET_Terminais.Tables.Clear()
        DataTABLE_Terminais.TableName = "ProdutoIdentificacao"
        ' Type codes follow AdicionaColuna: 1 is Decimal, 2 is String and 4 is Boolean, so "Dt.
        ' Atualização" is stored as text.
        AdicionaColuna(DataTABLE_Terminais, "Status", 1)
        AdicionaColuna(DataTABLE_Terminais, "Descrição", 2)
        AdicionaColuna(DataTABLE_Terminais, "Nº Identificação", 2)
        AdicionaColuna(DataTABLE_Terminais, "Dt. Atualização", 2)
        AdicionaColuna(DataTABLE_Terminais, "Marcar", 4)
        AdicionaColuna(DataTABLE_Terminais, "Terminal", 1)
        AdicionaColuna(DataTABLE_Terminais, "Nome Terminal", 2)
        DataSET_Terminais.Tables.Add(DataTABLE_Terminais)

        Dim DataSETTerm As New DataSet
        Dim blnRetorno As Boolean

        Dim StrSQLTerm As String = " SELECT COD_STATUS, "
        StrSQLTerm += "CASE COD_STATUS "
        StrSQLTerm += "  WHEN 0 THEN 'DISPONÍVEL' "
        StrSQLTerm += "  WHEN 1 THEN 'EM TRÂNSITO' "
        StrSQLTerm += "  WHEN 2 THEN 'HIGIENIZAÇÃO' "
        StrSQLTerm += "  WHEN 3 THEN 'MANUTENÇÃO' "
        StrSQLTerm += "  WHEN 4 THEN 'INATIVO' "
        StrSQLTerm += "  ELSE 'STATUS INVÁLIDO' "
        StrSQLTerm += "END AS [DES_STATUS], "
        StrSQLTerm += "COD_IDENT, DT_ATUALIZACAO "
        StrSQLTerm += " FROM [PRODUTO_NUMIDENT] "
        StrSQLTerm += " ORDER BY DT_ATUALIZACAO "

        ' The CASE maps COD_STATUS 0 to 4 to a label and any other value to 'STATUS INVÁLIDO';
        ' only column 0 (COD_STATUS) is read back below.
        DataSETTerm = FuncoesDados.ComCLS.RetornaDataSet(ClassesMisterChefNet.Configuracoes.Config.ConexaoDados, StrSQLTerm, ClassesMisterChefNet.Configuracoes.Config.TemWEB, True)

        Try
            For x As Integer = 0 To DataSETTerm.Tables(0).Rows.Count - 1
                ' A null status becomes "0", which converts to 0 when passed to the Integer
                ' parameter.
                If IsDBNull(DataSETTerm.Tables(0).Rows(x).Item(0)) = True Then
                    AdicionaValorColuna(DataSET_Terminais, True, "0")
                Else
                    ' Only Marcar, Terminal and Nome Terminal are filled in; Status, Descrição, Nº
                    ' Identificação and Dt. Atualização stay empty in every row.
                    AdicionaValorColuna(DataSET_Terminais, True, DataSETTerm.Tables(0).Rows(x).Item(0))
                End If
            Next
            GridControl2.DataSource = DataSET_Terminais.Tables(0)
            ' Disposal happens only on the success path; if the loop throws, the catch clears the
            ' grid instead.
            If DataSETTerm IsNot Nothing Then DataSETTerm.Dispose()
        Catch ex As Exception
            GridControl2.DataSource = Nothing
        End Try

        blnRetorno = True

        lblAguarde.Visible = False
        Me.Cursor = Cursors.Default
        Application.DoEvents()

        Return blnRetorno
    End Function
    ''' <summary>
    ''' Adds one row to the first table of DataSet1, derives its display name from the number and
    ''' reuses the shared ItemDataRow.
    ''' </summary>
    Public Function AdicionaValorColuna(ByVal DataSet1 As DataSet, ByVal Marcar As Boolean, ByVal Terminal As Integer)
        ItemDataRow = DataSet1.Tables(0).NewRow
        ItemDataRow("Marcar") = Marcar
        ItemDataRow("Terminal") = Terminal
        ' Values above 31 are shown as registers numbered from 1: Terminal 33 gives "Caixa 2",
        ' while 31 gives "Terminal 31". Subtraction binds tighter than &, so Terminal - 31 is
        ' computed before the text is joined.
        If Terminal > 31 Then
            ItemDataRow("Nome Terminal") = "Caixa " & Terminal - 31
        Else
            ItemDataRow("Nome Terminal") = "Terminal " & Terminal
        End If
        DataSet1.Tables(0).Rows.Add(ItemDataRow)
    End Function
#End Region

#Region " Rotinas Telas "


    ''' <summary>
    ''' Creates a column with the given name and returns True once it has been added. Any exception,
    ''' such as a column name already in the table, is swallowed and leaves the result False.
    ''' </summary>
    Public Function AdicionaColuna(ByVal Datatable1 As DataTable, ByVal Coluna As String, ByVal Tipo As Integer) As Boolean

        Dim DataColunas As DataColumn

        Try
            AdicionaColuna = False

            DataColunas = New DataColumn
            DataColunas.ColumnName = Coluna

            ' Cuidado para nao adicionar coluna duplicada

            ' Campo decimal
            If Tipo = 1 Then
                DataColunas.DataType = System.Type.GetType("System.Decimal")
            End If

            ' Campo texto
            If Tipo = 2 Then
                DataColunas.DataType = System.Type.GetType("System.String")
            End If

            ' Campo Data
            If Tipo = 3 Then
                DataColunas.DataType = System.Type.GetType("System.DateTime")
            End If

            ' Campo boolean
            If Tipo = 4 Then
                DataColunas.DataType = System.Type.GetType("System.Boolean")
            End If

            ' A Tipo other than 1 to 4 leaves DataType at the DataColumn default, which is String.
            Datatable1.Columns.Add(DataColunas)

            AdicionaColuna = True

        Catch err As Exception
        End Try

    End Function
    ''' <summary>
    ''' Records the form title and executable name in the shared error-context fields used by the
    ''' error routines, and hides the store filter panel when the multi-store licence is off.
    ''' </summary>
    Private Function PageLoad() As Boolean
        PageLoad = False
        strTituloFormulario = ".: Listagem de Comodato/Consignação em Atraso .:"
        Try

            ClassesMisterChefNet.ClasseFuncoesGerais.FormularioProgramaErro = strTituloFormulario
            ClassesMisterChefNet.ClasseFuncoesGerais.ExeProgramaErro = "TalraRel"

            Me.Cursor = Cursors.WaitCursor


            If Licenca_Multilojas = True Then

            Else
                OutlookPanelFiltro.Visible = False
            End If

            Me.Cursor = Cursors.Default

            PageLoad = True
        Catch err As Exception
            ClassesMisterChefNet.ClasseFuncoesGerais.MontaMsgErro(err.Message, True)
            ClassesMisterChefNet.ClasseFuncoesGerais.MontaInsertErro(err.Message)
        End Try
    End Function
    ''' <summary>
    ''' Returns True once the grid has loaded, even when it is empty. It returns False when loading
    ''' fails or an exception is reported.
    ''' </summary>
    Private Function Filtrar() As Boolean
        Filtrar = False
        Try
            Me.Cursor = Cursors.WaitCursor
            SelecaoLojasC = String.Empty
            SelecaoLojas = String.Empty

            Dim query As New StringBuilder
            query.Append(" SELECT ")
            query.Append("  CASE I.ID_TIPO_NOTA ")
            query.Append("      WHEN 2 THEN 'Comodato' ")
            query.Append("      WHEN 3 THEN 'Consignação' ")
            query.Append("  END AS MODALIDADE, ")
            query.Append("  I.[Código Produto] AS COD_PRODUTO, ")
            query.Append("  P.ID_PEDIDO AS COD_PEDIDO, ")
            query.Append("  I.[Nome Produto] AS NM_PRODUTO, ")
            query.Append("  PRI.COD_IDENT AS COD_IDENTIFICACAO, ")
            ' DATEDIFF counts day boundaries crossed, so a predicted return three calendar days
            ' ago gives 3 whatever the time of day.
            query.Append("  DATEDIFF(DAY, P.DT_RETORNO_PREVISTO, GETDATE()) AS QTD_DIAS_ATRASO ")
            query.Append(" FROM")
            query.Append("  PEDIDO_ITEM I ")
            query.Append("  INNER JOIN PEDIDO P                     ON P.ID_PEDIDO = I.ID_PEDIDO AND P.[Código Loja] = I.LOJA ")
            query.Append("  LEFT  JOIN PEDIDOITEM_IDENTIFICADOR PID ON PID.ID_PEDIDO = P.ID_PEDIDO AND PID.[Código Loja] = P.[Código Loja] AND PID.SEQ_ITEM_PEDIDO = I.SEQ_ITEM_PEDIDO ")
            query.Append("  LEFT  JOIN PRODUTO_NUMIDENT         PRI ON PRI.ID_IDENT = PID.ID_IDENTIFICACAO ")
            query.Append(" WHERE ")
            query.Append("  P.DT_RETORNO_PREVISTO < GETDATE() ")
            query.Append(" AND P.[STATUS] <> 9 ")
            query.Append("  AND P.DT_RETORNO IS NULL ")
            query.Append("  AND I.ID_TIPO_NOTA IN (2, 3) ")
            query.Append("  AND P.[Código Loja] = " & ClassesMisterChefNet.ClasseFuncoesGerais.ConfigLoja.ToString)
            query.Append(" ORDER BY ")
            query.Append("  QTD_DIAS_ATRASO DESC ")
            ' Clear discards the SELECT assembled above, so the only text written to comando.txt
            ' and run against the database is the EXEC of the stored procedure with the configured
            ' store code.
            query.Clear()
            query.Append("EXEC [Proc_Rel_80_ComodatoConsignacaoAtraso] " & ClassesMisterChefNet.ClasseFuncoesGerais.ConfigLoja.ToString)

            lblAguarde.Visible = True
            Me.Cursor = Cursors.WaitCursor
            Application.DoEvents()

            ' The exact command is written to this fixed path each time, before it is executed.
            Grava_Arquivo_Texto("c:\ms\misterchefnet\comando.txt", query.ToString)
            ' On a failed load the wait label and cursor are restored here, because Exit Function
            ' skips the cleanup below.
            If Not CarregaGridTotalLocal(ConexaoFuncoesDados, Me.GridControl2, query.ToString, Configuracoes.Config.TemWEB) Then
                lblAguarde.Visible = False
                Me.Cursor = Cursors.Default
                Application.DoEvents()
                Exit Function
            End If

            Me.Cursor = Cursors.Default

            ' An empty result still counts as a successful filter; the user is only told that no
            ' records were found.
            If GridView1.DataRowCount = 0 Then
                MsgBox("Nenhum registro foi encontrado.", MsgBoxStyle.Information, Configuracoes.Config.paf_nome)
            End If

            lblAguarde.Visible = False
            Me.Cursor = Cursors.Default
            Application.DoEvents()

            Filtrar = True
        Catch err As Exception
            ClassesMisterChefNet.ClasseFuncoesGerais.MontaMsgErro(err.Message, True)
            ClassesMisterChefNet.ClasseFuncoesGerais.MontaInsertErro(err.Message)
        End Try
    End Function
    Private Sub FechaTela()
        Try
            Close()
        Catch ex As Exception

        End Try
    End Sub

    'Imprime via Preview :)
    Private Function PrintRelatorioFRM() As Boolean
        PrintRelatorioFRM = False
        Try
            ' No document is built when the grid is empty; the function returns False after the
            ' message.
            If GridView1.DataRowCount = 0 Then
                MontaMsgBox("Lista sem dados !", 1, Configuracoes.Config.paf_nome)
                Exit Function
            End If
            Cursor.Current = Cursors.WaitCursor

            Dim LINK1 As New PrintableComponentLink(New PrintingSystem())
            LINK1.Component = GridControl2
            If Not Licenca_Multilojas Then
                ' TituloRelatorio and Figura are module-level values that the header handler
                ' reads, so they must be set before CreateDocument raises
                ' CreateMarginalHeaderArea. For example, a suffix of "LJ5" gives the title "... em
                ' Atraso Loja:5".
                TituloRelatorio = "Listagem de Comodato/Consignação em Atraso"
            Else
                TituloRelatorio = "Listagem de Comodato/Consignação em Atraso" & Replace(ArmazenaLojaExporta, "LJ", " Loja:")
            End If
            AddHandler LINK1.CreateMarginalHeaderArea, AddressOf Link_CreateInnerPageHeaderArea

            Dim paginaFooterArea As New PageFooterArea()
            ' The printing system fills [Page #] with the page number and [Pages #] with the page count.
            paginaFooterArea.Content.Add("Página [Page #] of [Pages #]")
            paginaFooterArea.LineAlignment = BrickAlignment.Near

            ' Only a footer area is supplied; the header slot is Nothing, because the title comes
            ' from the marginal header handler.
            Dim PHF As New PageHeaderFooter(Nothing, paginaFooterArea)
            Figura = PictureBox1.Image
            LINK1.PageHeaderFooter = PHF
            LINK1.Margins.Bottom = 5
            LINK1.Margins.Top = 5
            LINK1.Margins.Right = 5
            LINK1.Margins.Left = 5

            LINK1.CreateDocument()
            ' ShowPreviewDialog is modal, so the disposals below run only after the user closes
            ' the preview.
            LINK1.ShowPreviewDialog()
            LINK1.PrintingSystem.Dispose()
            LINK1.Dispose()
            PrintRelatorioFRM = True
        Catch err As Exception
            ClassesMisterChefNet.ClasseFuncoesGerais.MontaMsgErro(err.Message, True)
            ClassesMisterChefNet.ClasseFuncoesGerais.MontaInsertErro(err.Message)
        Finally
            ' Runs on success, on early exit and after an error, so the wait cursor set above
            ' never stays on.
            Cursor = Cursors.Default
        End Try
    End Function
#End Region

#Region " Rotinas Menu "

#Region " Itens de Menu "

    Private Sub btnFim_ItemClick(ByVal sender As System.Object, ByVal e As DevExpress.XtraBars.ItemClickEventArgs) Handles btnFim.ItemClick

        Try
            FechaTela()
        Catch ex As Exception
            FuncoesDados.ComCLS.cErro.GravaLogErro(ex, Me, "", False)
        End Try
    End Sub
    Private Sub btnMenuImprime_ItemClick(ByVal sender As System.Object, ByVal e As DevExpress.XtraBars.ItemClickEventArgs) Handles btnMenuImprime.ItemClick
        Try
            PrintRelatorioFRM()
        Catch ex As Exception
            FuncoesDados.ComCLS.cErro.GravaLogErro(ex, Me, "", False)
        End Try
    End Sub
    Private Sub FRM_Relatorio_Comodato_Consignacao_Atraso_Load(sender As Object, e As EventArgs) Handles MyBase.Load
        DevExpress.Skins.SkinManager.Default.RegisterAssembly(GetType(DevExpress.UserSkins.TaldaviaMisterChefSkindefault).Assembly)
        ' Filtrar runs as soon as the form loads, so the grid is filled without the user pressing
        ' btFiltrar.
        Filtrar()
    End Sub

    Private Sub btnMenuExportaExcel_ItemClick(ByVal sender As System.Object, ByVal e As DevExpress.XtraBars.ItemClickEventArgs) Handles btnMenuExportaExcel.ItemClick
        Try
            If GridView1.DataRowCount > 0 Then
                ' The Excel export passes the grid control itself, while the HTML and text exports
                ' pass GridView1. Every export offers a default folder and a file name made of a
                ' fixed prefix plus ArmazenaLojaExporta.
                ExportaRelatoriosExcel(GridControl2, "C:\Ms\MisterChefNet\Relatorios\", "RTLListagemComodConsigEmAtraso" & ArmazenaLojaExporta & ".xls", "Arquivos Excel (*.xls)|*.xls")
            Else
                MontaMsgBox("Lista sem dados !", 1, Configuracoes.Config.paf_nome)
            End If


        Catch ex As Exception
            FuncoesDados.ComCLS.cErro.GravaLogErro(ex, Me, "", False)
        End Try
    End Sub
    Private Sub btnMenuExportaHtml_ItemClick(ByVal sender As System.Object, ByVal e As DevExpress.XtraBars.ItemClickEventArgs) Handles btnMenuExportaHtml.ItemClick
        Try
            If GridView1.DataRowCount > 0 Then
                ExportaRelatoriosHTML(GridView1, "C:\Ms\MisterChefNet\Relatorios\", "RTLListagemComodConsigEmAtraso" & ArmazenaLojaExporta & ".html", "Arquivos html (*.html)|*.html")
            Else
                MontaMsgBox("Lista sem dados !", 1, Configuracoes.Config.paf_nome)
            End If

        Catch ex As Exception
            FuncoesDados.ComCLS.cErro.GravaLogErro(ex, Me, "", False)
        End Try
    End Sub
    Private Sub btnMenuExportaTxt_ItemClick(ByVal sender As System.Object, ByVal e As DevExpress.XtraBars.ItemClickEventArgs) Handles btnMenuExportaTxt.ItemClick
        Try
            If GridView1.DataRowCount > 0 Then
                ' The two trailing arguments, an empty string and True, are passed straight to the
                ' shared text export routine.
                ExportaRelatoriosTXT(GridView1, "C:\Ms\MisterChefNet\Relatorios\", "RTLListagemComodConsigEmAtraso" & ArmazenaLojaExporta & ".txt", "Arquivos Texto (*.txt)|*.txt", "", True)
            Else
                MontaMsgBox("Lista sem dados !", 1, Configuracoes.Config.paf_nome)
            End If

        Catch ex As Exception
            FuncoesDados.ComCLS.cErro.GravaLogErro(ex, Me, "", False)
        End Try
    End Sub
#End Region

#End Region

End Class
