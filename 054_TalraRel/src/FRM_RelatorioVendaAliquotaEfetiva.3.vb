Imports ClassesMisterChefNet
Imports ClassesMisterChefNet.Configuracoes

''' <summary>
''' The screen's load, filter and close, as on report 7 (by terminal), whose layout it shares:
''' stores and terminals to choose, the period, and the grid filled from
''' Proc_Rel_77_VendaAliquotaEfetiva.
''' </summary>
Partial Public Class FRM_RelatorioVendaAliquotaEfetiva
    Inherits DevExpress.XtraEditors.XtraForm

    Private Sub FRM_RelatorioVendaAliquotaEfetiva_Load(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles MyBase.Load
        DevExpress.Skins.SkinManager.Default.RegisterAssembly(GetType(DevExpress.UserSkins.TaldaviaMisterChefSkindefault).Assembly)
        If Not PageLoad() Then
            Me.Close()
            Exit Sub
        End If
        System.Windows.Forms.Application.DoEvents()
    End Sub

    Private Function PageLoad() As Boolean
        PageLoad = False
        Try
            ClasseFuncoesGerais.FormularioProgramaErro = "Relatorio Venda Aliquota Efetiva"
            ClasseFuncoesGerais.ExeProgramaErro = "TalraRel"

            Call LimpaCampos()

            Me.Cursor = Cursors.WaitCursor
            If FuncoesDados.Licenca_Multilojas Then
                Me.OutlookPanelLojas.Visible = True
                Me.CheckEdit1.Enabled = True
                Call FuncoesDados.CarregaLojasRelatorios(Me.GridControlLojas)
                Call FuncoesDados.ToNaLoja(GridView5)
            Else
                Me.OutlookPanelLojas.Visible = False
            End If
            Call CarregaTerminais()

            Me.Cursor = Cursors.Default
            PageLoad = True
        Catch ex As System.Exception
            ClasseFuncoesGerais.MontaMsgErro(ex.Message, True)
            ClasseFuncoesGerais.MontaInsertErro(ex.Message)
        Finally
            Me.Cursor = Cursors.Default
        End Try
    End Function

    Private Sub LimpaCampos()
        Try
            txtDataInicio.DateTime = Now.ToShortDateString()
            txtDataFim.DateTime = Now.ToShortDateString()
        Catch ex As System.Exception
            ClasseFuncoesGerais.MontaMsgErro(ex.Message, True)
            ClasseFuncoesGerais.MontaInsertErro(ex.Message)
        End Try
    End Sub

    ''' <summary>The terminals that sold, all marked (terminals above 31 are tills).</summary>
    Private Sub CarregaTerminais()
        DataSET_Terminais = New DataSet
        DataTABLE_Terminais = New DataTable("Pedido")
        DataTABLE_Terminais.Columns.Add("Marcar", GetType(Boolean))
        DataTABLE_Terminais.Columns.Add("Terminal", GetType(Decimal))
        DataTABLE_Terminais.Columns.Add("Nome Terminal", GetType(String))
        DataSET_Terminais.Tables.Add(DataTABLE_Terminais)

        Dim RsConfere As DataSet = FuncoesDados.ComCLS.RetornaDataSet(Config.ConexaoDados, "Select Distinct([Nº Terminal]) from Produto (nolock) Where [Nº Terminal] is not null order by [Nº Terminal]", Config.TemWEB, True)
        For I As Integer = 0 To RsConfere.Tables(0).Rows.Count - 1
            Dim Terminal As Integer = CInt(RsConfere.Tables(0).Rows(I).Item(0))
            ItemDataRow = DataTABLE_Terminais.NewRow
            ItemDataRow("Marcar") = True
            ItemDataRow("Terminal") = Terminal
            ItemDataRow("Nome Terminal") = IIf(Terminal > 31, "Caixa " & Terminal - 31, "Terminal " & Terminal)
            DataTABLE_Terminais.Rows.Add(ItemDataRow)
        Next
        RsConfere.Dispose()
        GridControlTerminal.DataSource = DataTABLE_Terminais
        ChkXTerminais.Checked = True
    End Sub

    Private Function Filtrar() As Boolean
        Filtrar = False
        Try
            Me.Cursor = Cursors.WaitCursor

            If Not FuncoesDados.ComCLS.VerificaPeriodoValido(txtDataInicio.Text, txtDataFim.Text) Then
                Me.Cursor = Cursors.Default
                txtDataInicio.Focus()
                Exit Function
            End If

            SelecaoLojas = ""
            If FuncoesDados.Licenca_Multilojas Then
                For I As Integer = 0 To GridView5.DataRowCount - 1
                    If GridView5.GetRowCellDisplayText(I, "Marcar") = "Checked" Then
                        SelecaoLojas = SelecaoLojas & IIf(SelecaoLojas = "", "", ",") & GridView5.GetRowCellDisplayText(I, "Código Loja")
                    End If
                Next
            Else
                SelecaoLojas = ClasseFuncoesGerais.ConfigLoja
            End If
            If SelecaoLojas = "" Then
                Me.Cursor = Cursors.Default
                MsgBox("Escolha alguma loja !", MsgBoxStyle.Exclamation, Config.paf_nome)
                GridControlLojas.Focus()
                Exit Function
            End If

            Dim SelecaoTerminais As String = ""
            For I As Integer = 0 To GridView1.DataRowCount - 1
                If GridView1.GetRowCellDisplayText(I, "Marcar") = "Checked" Then
                    SelecaoTerminais = SelecaoTerminais & IIf(SelecaoTerminais = "", "", ",") & GridView1.GetRowCellDisplayText(I, "Terminal")
                End If
            Next

            lblAguarde.Visible = True
            System.Windows.Forms.Application.DoEvents()

            Dim tabela As New DataTable
            Using cn As New SqlClient.SqlConnection(Config.ConexaoDados), cmd As New SqlClient.SqlCommand("Proc_Rel_77_VendaAliquotaEfetiva", cn)
                cmd.CommandType = CommandType.StoredProcedure
                cmd.Parameters.AddWithValue("@DataInicio", txtDataInicio.DateTime.Date)
                cmd.Parameters.AddWithValue("@DataFim", txtDataFim.DateTime.Date)
                cmd.Parameters.AddWithValue("@Lojas", SelecaoLojas)
                cmd.Parameters.AddWithValue("@Terminais", SelecaoTerminais)
                Using da As New SqlClient.SqlDataAdapter(cmd)
                    da.Fill(tabela)
                End Using
            End Using
            GridControl1.DataSource = tabela

            lblAguarde.Visible = False
            Me.Cursor = Cursors.Default
            If GridView2.DataRowCount = 0 Then
                MsgBox("Nenhum registro foi encontrado.", MsgBoxStyle.Information, Config.paf_nome)
                txtDataInicio.Focus()
            End If
            Filtrar = True
        Catch ex As System.Exception
            ClasseFuncoesGerais.MontaMsgErro(ex.Message, True)
            ClasseFuncoesGerais.MontaInsertErro(ex.Message)
        Finally
            lblAguarde.Visible = False
            Me.Cursor = Cursors.Default
        End Try
    End Function

    Private Sub btFiltrar_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles btFiltrar.Click
        Filtrar()
    End Sub

    Private Sub btnFim_ItemClick(ByVal sender As System.Object, ByVal e As DevExpress.XtraBars.ItemClickEventArgs) Handles btnFim.ItemClick
        Try
            Call FechaTela()
        Catch ex As Exception
        End Try
    End Sub

    Private Sub FRM_RelatorioVendaAliquotaEfetiva_KeyDown(ByVal sender As System.Object, ByVal e As System.Windows.Forms.KeyEventArgs) Handles Me.KeyDown
        Try
            If e.KeyCode = Keys.Escape Then
                FechaTela()
                e.Handled = False
            End If
        Catch ex As Exception
        End Try
    End Sub

    Private Sub FechaTela()
        Try
            Call LimpaCampos()
            Me.Close()
        Catch ex As Exception
        End Try
    End Sub

    Private Sub GridView2_EndGrouping(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles GridView2.EndGrouping
        GridView2.ExpandAllGroups()
    End Sub

    Private Sub GridView5_MouseDown(ByVal sender As System.Object, ByVal e As System.Windows.Forms.MouseEventArgs) Handles GridView5.MouseDown
        Try
            If e.Button = MouseButtons.Right Then
                If ExpandirLojas Then
                    GridView5.CollapseAllGroups()
                    ExpandirLojas = False
                Else
                    GridView5.ExpandAllGroups()
                    ExpandirLojas = True
                End If
            End If
        Catch ex As Exception
        End Try
    End Sub

    Private Sub FRM_RelatorioVendaAliquotaEfetiva_Paint(ByVal sender As System.Object, ByVal e As System.Windows.Forms.PaintEventArgs) Handles Me.Paint
        Try
            RemoveHandler Me.Paint, AddressOf FRM_RelatorioVendaAliquotaEfetiva_Paint
            txtDataInicio.Focus()
        Catch ex As Exception
        End Try
    End Sub

    Private Sub PanelControl1_Paint(ByVal sender As System.Object, ByVal e As System.Windows.Forms.PaintEventArgs) Handles PanelControl1.Paint

    End Sub

End Class
