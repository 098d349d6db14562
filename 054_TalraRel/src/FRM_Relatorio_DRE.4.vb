Imports System.Data.SqlClient

Partial Public Class FRM_Relatorio_DRE
    Inherits DevExpress.XtraEditors.XtraForm

    ''' <summary>
    ''' Fills the DRE grid for the year in cbAno: one line per DRE group of the level-2 accounts
    ''' (Plano de Contas), holding what the paid bills (Contas a Pagar) of the chosen stores add up
    ''' to in each month from cbMesA to cbMesB, and their total in the Ano column.
    ''' </summary>
    Private Function CarregaRelatorio2() As Boolean
        CarregaRelatorio2 = False
        Dim conecta As SqlConnection = Nothing
        Try
            Cursor = Cursors.WaitCursor
            lblAguarde.Visible = True
            Application.DoEvents()

            Dim Lojas As New List(Of String)
            If Licenca_Multilojas = False Then
                Lojas.Add(ConfigLoja)
            Else
                For x As Integer = 0 To GridView5.DataRowCount - 1
                    If GridView5.GetRowCellDisplayText(x, "Marcar") = "Checked" Then
                        Lojas.Add(GridView5.GetRowCellDisplayText(x, "Código Loja"))
                    End If
                Next
            End If
            If Lojas.Count = 0 Then
                MsgBox("Escolha alguma loja !", MsgBoxStyle.Exclamation, Config.paf_nome)
                Exit Function
            End If

            If Not FrmDataset() Then Exit Function

            conecta = New SqlConnection(Config.ConexaoDados)
            Dim comando As New SqlCommand()
            comando.Connection = conecta
            Dim ListaLojas As String = ""
            For i As Integer = 0 To Lojas.Count - 1
                ListaLojas &= IIf(ListaLojas = "", "", ",") & "@Loja" & i
                comando.Parameters.AddWithValue("@Loja" & i, CInt(Lojas(i)))
            Next
            comando.Parameters.AddWithValue("@Ano", CInt(cbAno.Value))
            comando.CommandText = "SELECT P.[Grupo DRE], P.[Nome Conta], MONTH(C.[Data Pagamento]) AS Mes, SUM(ISNULL(C.[Valor Pagamento], C.[Valor])) AS Valor " &
                "FROM [Contas a Pagar] C INNER JOIN [Plano de Contas] P ON P.[Nome Conta] = C.[Plano de Contas2] AND P.[Número Plano] = 2 " &
                "WHERE C.[Pagamento] = 1 AND ISNULL(C.[Deletado], 0) = 0 AND YEAR(C.[Data Pagamento]) = @Ano AND ISNULL(P.[Grupo DRE], '') <> '' " &
                "AND C.[Loja] IN (" & ListaLojas & ") " &
                "GROUP BY P.[Grupo DRE], P.[Nome Conta], MONTH(C.[Data Pagamento]) ORDER BY P.[Grupo DRE], P.[Nome Conta]"

            Dim dados As New DataTable
            Dim adaptador As New SqlDataAdapter(comando)
            adaptador.Fill(dados)

            ' Sums per group and account, month 1 to 12 in slots 0 to 11.
            Dim Linhas As New Dictionary(Of String, Double())
            Dim Nomes As New Dictionary(Of String, String())
            For Each dr As DataRow In dados.Rows
                Dim chave As String = dr("Grupo DRE") & "|" & dr("Nome Conta")
                If Not Linhas.ContainsKey(chave) Then
                    Linhas.Add(chave, New Double(11) {})
                    Nomes.Add(chave, New String() {dr("Grupo DRE"), dr("Nome Conta")})
                End If
                Linhas(chave)(CInt(dr("Mes")) - 1) += CDbl2(dr("Valor"))
            Next

            For Each chave As String In Linhas.Keys
                Dim valores() As Double = Linhas(chave)
                Dim Total As Double = 0
                For Mes As Integer = 1 To 12
                    If ComData(Format(Mes, "00")) Then
                        Total += valores(Mes - 1)
                    Else
                        valores(Mes - 1) = 0
                    End If
                Next
                FrmLinha(Nomes(chave)(0), Nomes(chave)(1), valores(0), valores(1), valores(2), valores(3), valores(4), valores(5), valores(6), valores(7), valores(8), valores(9), valores(10), valores(11), Total)
            Next

            gcRelatorio.DataSource = dsR.Tables(0)
            ZeradoEsconde()

            If GridView2.DataRowCount = 0 Then
                MsgBox("Nenhum registro encontrado!", MsgBoxStyle.Information, Config.paf_nome)
            End If

            CarregaRelatorio2 = True
        Catch ex As Exception
            ComCLS.cErro.GravaLogErro(ex, Me, NomeRelatorio, True)
        Finally
            If conecta IsNot Nothing Then conecta.Dispose()
            lblAguarde.Visible = False
            Cursor = Cursors.Default
        End Try
    End Function

End Class
