' Lets the user split a sale's items between staying and being transferred by editing per-row
' quantities in GridView1, then shows both money totals in txtPermanece and txtTransfere. Bulk
' buttons fill or clear the transfer column for every row. Leaving the quantity editor checks one
' row and keeps Quantidade equal to Quantidade Original minus Quantidade Transferida. FrmCorrige,
' FrmContador and FrmCalcula then spread the change to linked rows and recompute the totals. Rows
' flagged "1/3" that share a "Contador Inteiros" value move together, all or nothing, and add-on
' rows (nonzero "Código Adicional") cannot be edited directly. Helper queries on [Movimentação]
' read socio-torcedor CPFs and prorate the socio-torcedor discount between origin and destination
' tables.
#Region "Imports"
Imports System.Drawing
Imports DevExpress.XtraEditors
Imports ClassesDraveDex
Imports ClassesDraveDex.Configuracoes
Imports ClassesDraveDex.LicencaUso
Imports System.Data.SqlClient
Imports System.Drawing.Printing
Imports DevExpress.XtraGrid.Columns
Imports DevExpress.XtraGrid.Views.Grid
Imports DevExpress.Utils
Imports RenbeTia.FuncoesCombos
Imports System.Security.Cryptography
#End Region
Partial Public Class FRM_Vendas_Transferencias
    Inherits DevExpress.XtraEditors.XtraForm

#Region "Botões"

    ''' <summary>
    ''' Moves every row entirely to the transfer side; errors are swallowed because CampoSelect
    ''' already reports its own.
    ''' </summary>
    Private Sub btnTransfere_Click(sender As System.Object, e As System.EventArgs) Handles btnTransfere.Click

        Try
            CampoSelect(True)
        Catch ex As Exception

        End Try

    End Sub
    ''' <summary>
    ''' Puts every row back entirely on the staying side.
    ''' </summary>
    Private Sub btnPermanece_Click(sender As System.Object, e As System.EventArgs) Handles btnPermanece.Click

        Try
            CampoSelect(False)
        Catch ex As Exception

        End Try

    End Sub
    ''' <summary>
    ''' Returns True only when the loop over all rows finished; a declined prompt returns False, but
    ''' the Finally block still runs and re-enables the form.
    ''' </summary>
    Private Function CampoSelect(ByVal CampoValue As Boolean) As Boolean
        Dim Campo_OK As Boolean = False
        Dim Campo_Saida As Boolean = False

        Try
            'CampoValue : Verdadeiro= Atualiza coluna Transfere com coluna permanece valor totals
            'CampoValue : Falso= Atualiza coluna Transfere com zero

            If CampoValue Then
                If MsgBox("Colocar a quantidade disponível no campo (Transfere) de todos os itens ?", MsgBoxStyle.YesNo + MsgBoxStyle.Question, Config.paf_nome) = vbYes Then
                    FrmBloqueia(True)
                Else
                    Return False
                End If
            Else
                If MsgBox("Zerar o campo (Transfere) de todos os itens ?", MsgBoxStyle.YesNo + MsgBoxStyle.Question, Config.paf_nome) = vbYes Then
                    FrmBloqueia(True)
                Else
                    Return False
                End If
            End If

            ' Rows are addressed by visible data-row index, so rows hidden by a filter or group
            ' are not touched.
            For x As Integer = 0 To GridView1.DataRowCount - 1

                Campo_Saida = True

                If CampoValue Then
                    ' Quantidade holds what stays and Quantidade Transferida what leaves, so their
                    ' sum always equals Quantidade Original.
                    GridView1.SetRowCellValue(x, "Quantidade", 0)
                    GridView1.SetRowCellValue(x, "Quantidade Transferida", CDbl2(GridView1.GetRowCellDisplayText(x, "Quantidade Original")))
                    ' Each row is focused in turn so that FrmEvento runs against that row as if
                    ' the user had selected it.
                    CampoFocus(x)
                Else
                    GridView1.SetRowCellValue(x, "Quantidade", CDbl2(GridView1.GetRowCellDisplayText(x, "Quantidade Original")))
                    GridView1.SetRowCellValue(x, "Quantidade Transferida", 0)
                    CampoFocus(x)
                End If

            Next
            Campo_OK = True

        Catch ex As Exception
            MsgBox(ex.Message)
        Finally

            ' Totals are recomputed only if at least one row was changed. An empty grid skips
            ' FrmCalcula and leaves the previous totals on screen.
            If Campo_Saida Then
                FrmCalcula()
            End If
            ' Runs on every path, including an exception or an early Return, so the form is never
            ' left disabled.
            FrmBloqueia(False)
        End Try

        Return Campo_OK

    End Function
    ''' <summary>
    ''' Moves the grid focus to the given row handle and raises FrmEvento; failures are ignored.
    ''' </summary>
    Private Sub CampoFocus(ByVal arzLinha As Integer)

        Try
            GridView1.FocusedRowHandle = arzLinha
            FrmEvento()
        Catch ex As Exception

        End Try

    End Sub
    ''' <summary>
    ''' With CampoValue True, disables the whole form and hides btnFim, and shows lblAguarde only
    ''' when arzExibe is set. With False, it undoes all three. Every lock must be followed by an
    ''' unlock.
    ''' </summary>
    Private Sub FrmBloqueia(ByVal CampoValue As Boolean, Optional ByVal arzExibe As Boolean = False)
        Try
            If CampoValue Then
                If arzExibe Then lblAguarde.Visible = True
                btnFim.Visibility = DevExpress.XtraBars.BarItemVisibility.Never
                Me.Enabled = False
            Else
                btnFim.Visibility = DevExpress.XtraBars.BarItemVisibility.Always
                Me.Enabled = True
                lblAguarde.Visible = False
            End If
            FrmEvento()
        Catch ex As Exception

        End Try
    End Sub

#End Region

#Region "GridView1 : Grid Transferencia"

    ''' <summary>
    ''' Validates the focused row each time the quantity editor loses focus.
    ''' </summary>
    Private Sub RepositoryItemQuantidade_Leave(sender As System.Object, e As System.EventArgs) Handles RepositoryItemQuantidade.Leave
        PropertyCalcula()
    End Sub

    ''' <summary>
    ''' Returns False only when FrmCorrige or FrmCalcula fails. Rejected input is reset and reported
    ''' but still returns True. Add-on rows and rows refused by CampoUpdate are skipped.
    ''' </summary>
    Private Function PropertyCalcula() As Boolean
        Dim CampoOK As Boolean = True

        Try

            If CampoUpdate(False) And GridView1.GetRowCellValue(GridView1.FocusedRowHandle, "Código Adicional") = 0 Then

                Dim dblCodigoAdicional As Decimal = Convert.ToDecimal(GridView1.GetRowCellDisplayText(GridView1.FocusedRowHandle, "Código Produto"))
                Dim dblQtdeTransferida As Object = Convert.ToDecimal(GridView1.GetRowCellDisplayText(GridView1.FocusedRowHandle, "Quantidade Transferida"))
                ' Remaining quantity on the staying side: for example, Original 5 with 2
                ' transferred gives 3.
                Dim dblQuantidade As Decimal = Convert.ToDecimal(CDbl2(GridView1.GetRowCellDisplayText(GridView1.FocusedRowHandle, "Quantidade Original")) - dblQtdeTransferida)

                If dblQuantidade > 0 Then

                    ' Convert.ToInt16 throws for a remaining quantity above 32767, and that
                    ' exception ends in the Catch below with a message box.
                    Dim qtdeCasasItem As Integer = Convert.ToInt16(Decimal.Truncate(dblQuantidade))
                    Dim qtdeCasasRestante As Integer = dblQuantidade.ToString().Length
                    Dim strQtdeItem As String = qtdeCasasItem.ToString()
                    Dim intRestante As Integer
                    Dim qtdeCasasInteiro As Integer = strQtdeItem.Length
                    intRestante = 0

                    Dim qtdeCasasControle As Integer = CInt(IIf(qtdeCasasRestante > qtdeCasasInteiro + 1, qtdeCasasInteiro + 1, qtdeCasasRestante))

                    ' Reads the digits after the decimal separator. For 2.5 the string length is 3
                    ' and the integer part has 1 digit, so the substring starts at 2 and gives
                    ' "5", which sets intRestante to 5. For 3 the substring is empty, TryParse
                    ' fails, and intRestante stays 0.
                    Dim blnRestante As Boolean = Int32.TryParse(dblQuantidade.ToString().Substring(qtdeCasasControle), intRestante)

                    ' A partial transfer is allowed only for an item not flagged "1/3" whose
                    ' remaining quantity is whole; a transfer of zero is always taken. In every
                    ' other case the row goes back to nothing transferred.
                    If (GridView1.GetRowCellValue(GridView1.FocusedRowHandle, "1/3") = False And intRestante = 0) Or dblQtdeTransferida = 0 Then
                        GridView1.SetRowCellValue(GridView1.FocusedRowHandle, "Quantidade", GridView1.GetRowCellDisplayText(GridView1.FocusedRowHandle, "Quantidade Original"))
                        ' Passing False tells VerificaAdicionais that the item is not wholly
                        ' transferred.
                        VerificaAdicionais(dblCodigoAdicional, False, Nothing)
                    Else
                        MsgBox("Não é permitida transferência parcial! Quantidade transferida deve ser quantidade total disponível!")
                        GridView1.SetRowCellValue(GridView1.FocusedRowHandle, "Quantidade Transferida", 0)
                        GridView1.SetRowCellValue(GridView1.FocusedRowHandle, "Quantidade", GridView1.GetRowCellDisplayText(GridView1.FocusedRowHandle, "Quantidade Original"))
                        Return CampoOK
                    End If

                ElseIf dblQuantidade = 0 Then

                    ' Remaining is zero, so everything is transferred; VerificaAdicionais receives
                    ' True for the item's add-ons.
                    GridView1.SetRowCellValue(GridView1.FocusedRowHandle, "Quantidade", CDbl2(GridView1.GetRowCellDisplayText(GridView1.FocusedRowHandle, "Quantidade")) - dblQtdeTransferida)
                    VerificaAdicionais(dblCodigoAdicional, True, Nothing)

                Else
                    ' Transferring more than is available gives a negative remainder; the row is
                    ' reset to nothing transferred.
                    MsgBox("Quantidade inválida!" & vbNewLine & "Quantidade disponível " & GridView1.GetRowCellDisplayText(GridView1.FocusedRowHandle, "Quantidade Original"))
                    GridView1.SetRowCellValue(GridView1.FocusedRowHandle, "Quantidade Transferida", 0)
                    GridView1.SetRowCellValue(GridView1.FocusedRowHandle, "Quantidade", GridView1.GetRowCellDisplayText(GridView1.FocusedRowHandle, "Quantidade Original"))
                    Return CampoOK
                End If

                ' Overwrites the values set in the branches above, so Quantidade always ends as
                ' Original minus Transferida for accepted input.
                GridView1.SetRowCellValue(GridView1.FocusedRowHandle, "Quantidade", dblQuantidade)

                ' For "1/3" rows this may change sibling rows, or even this row, so the totals are
                ' computed only afterwards.
                If FrmCorrige(GridView1.FocusedRowHandle) = False Then Return False

                If FrmCalcula() Then
                    Return True
                Else
                    Return False
                End If

            End If

        Catch ex As Exception
            MsgBox(ex.Message)
        End Try

        Return CampoOK

    End Function
    ''' <summary>
    ''' Sums Quantidade times Preço as the staying total and Quantidade Transferida times Preço as
    ''' the transfer total over all rows. The sums are kept in String variables and converted
    ''' through CDbl2 on each pass.
    ''' </summary>
    Private Function FrmCalcula() As Boolean

        Dim CampoOK As Boolean = False
        Dim dblVendaTotalOriginal As String
        Dim dblVendaTotalTransferido As String
        Dim intConta As Integer = 0
        Dim intContaItens As Integer = 0

        Try

            intConta = 0
            intContaItens = 0
            dblVendaTotalOriginal = 0
            dblVendaTotalTransferido = 0

            For intConta = 0 To GridView1.DataRowCount - 1

                ' Rows marked "Cobrar Serviço" also add Config_Vendas_Valor_Servico times the line
                ' value. With quantity 2, price 10 and a setting of 0.1, the line adds 20 + 2 =
                ' 22.
                If GridView1.GetRowCellValue(intConta, "Cobrar Serviço") = False Then

                    dblVendaTotalOriginal = CDbl2(dblVendaTotalOriginal) + CDbl2(CDbl2(GridView1.GetRowCellDisplayText(intConta, "Quantidade")) * CDbl2(GridView1.GetRowCellDisplayText(intConta, "Preço")))
                    dblVendaTotalTransferido = CDbl2(dblVendaTotalTransferido) + CDbl2(CDbl2(GridView1.GetRowCellDisplayText(intConta, "Quantidade Transferida")) * CDbl2(GridView1.GetRowCellDisplayText(intConta, "Preço")))

                Else

                    dblVendaTotalOriginal = CDbl2(dblVendaTotalOriginal) + CDbl2(CDbl2(GridView1.GetRowCellDisplayText(intConta, "Quantidade")) * CDbl2(GridView1.GetRowCellDisplayText(intConta, "Preço"))) + CDbl2(CDbl2(Configuracoes.Config.Config_Vendas_Valor_Servico) * CDbl2(CDbl2(GridView1.GetRowCellDisplayText(intConta, "Quantidade")) * CDbl2(GridView1.GetRowCellDisplayText(intConta, "Preço"))))
                    dblVendaTotalTransferido = CDbl2(dblVendaTotalTransferido) + CDbl2(CDbl2(GridView1.GetRowCellDisplayText(intConta, "Quantidade Transferida")) * CDbl2(GridView1.GetRowCellDisplayText(intConta, "Preço"))) + CDbl2(CDbl2(Configuracoes.Config.Config_Vendas_Valor_Servico) * CDbl2(CDbl2(GridView1.GetRowCellDisplayText(intConta, "Quantidade Transferida")) * CDbl2(GridView1.GetRowCellDisplayText(intConta, "Preço"))))

                End If
            Next

            ' FormataPreco formats the final sums for display; this is the only output of the
            ' method.
            Me.txtPermanece.Text = "Total Permanece: " & FormataPreco(dblVendaTotalOriginal)
            Me.txtTransfere.Text = "Total Transferencia: " & FormataPreco(dblVendaTotalTransferido)

            CampoOK = True

        Catch ex As Exception
            MsgBox(ex.Message)
        End Try

        Return CampoOK

    End Function
    ''' <summary>
    ''' Forces every "1/3" row sharing the given row's "Contador Inteiros" to be fully transferred
    ''' (arzSoma True) or fully kept (False). The given row is included in that group.
    ''' </summary>
    Public Function FrmContador(ByVal arzFocus As Integer, ByVal arzSoma As Boolean) As Boolean

        Dim CampoOK As Boolean = False
        Dim intConta As Integer = 0
        Dim intContadorInteiros As Integer = 0
        Dim strGuidAdicional As String
        Dim dblCodigoAdicional As Decimal

        Try

            intConta = 0
            intContadorInteiros = 0


            For intConta = 0 To GridView1.DataRowCount - 1
                ' The match is on display text converted by CDbl2, so counters are compared as
                ' numbers.
                If CDbl2(GridView1.GetRowCellDisplayText(intConta, "Contador Inteiros")) = CDbl2(GridView1.GetRowCellDisplayText(arzFocus, "Contador Inteiros")) And GridView1.GetRowCellValue(intConta, "1/3") = True Then

                    If arzSoma Then
                        GridView1.SetRowCellValue(intConta, "Quantidade", 0)
                        GridView1.SetRowCellValue(intConta, "Quantidade Transferida", CDbl2(GridView1.GetRowCellDisplayText(intConta, "Quantidade Original")))
                    Else
                        GridView1.SetRowCellValue(intConta, "Quantidade", CDbl2(GridView1.GetRowCellDisplayText(intConta, "Quantidade Original")))
                        GridView1.SetRowCellValue(intConta, "Quantidade Transferida", 0)
                    End If

                    dblCodigoAdicional = Convert.ToDecimal(GridView1.GetRowCellDisplayText(intConta, "Código Produto"))
                    strGuidAdicional = Convert.ToString(GridView1.GetRowCellDisplayText(intConta, "GuidAdicional"))

                    ' Add-ons are synced only when the GuidAdicional appears in more than one row
                    ' of the underlying table, counted across the whole DataTable and not only the
                    ' visible rows.
                    If CType(GridView1.DataSource, DataView).Table.Select("GuidAdicional = '" & strGuidAdicional & "'").Length > 1 Then
                        VerificaAdicionais(dblCodigoAdicional, arzSoma, strGuidAdicional)
                    End If

                End If

            Next
            CampoOK = True

        Catch ex As Exception
            MsgBox(ex.Message)
        End Try

        Return CampoOK

    End Function
    ''' <summary>
    ''' For "1/3" rows, a partial transfer is turned into all or nothing. When the user has to be
    ''' asked, the method still returns False, so PropertyCalcula returns before FrmCalcula runs.
    ''' Rows without the flag return True at once.
    ''' </summary>
    Public Function FrmCorrige(ByVal arzFocus As Integer) As Boolean
        Dim CampoOK As Boolean = False
        Try

            Dim blnCorrigido As Boolean
            Dim dblContaFracao As Integer = 0
            blnCorrigido = False

            If GridView1.GetRowCellValue(arzFocus, "1/3") = True Then

                ' An exact full transfer needs no prompt and is spread to the rest of the group.
                If CDbl2(GridView1.GetRowCellDisplayText(arzFocus, "Quantidade Transferida")) = CDbl2(GridView1.GetRowCellDisplayText(arzFocus, "Quantidade Original")) Then 'Soma

                    CampoOK = True
                    FrmContador(arzFocus, True)

                ElseIf CDbl2(GridView1.GetRowCellDisplayText(arzFocus, "Quantidade Transferida")) = 0 Then

                    CampoOK = True
                    FrmContador(arzFocus, False)

                ElseIf MsgBox("Produtos fracionados só podem ser transferidos totalemente, alterar a quantidade ?" & vbCr & vbCr & "(SIM = Totalmente)" & vbCr & "(NAO = Zera Campo)", MsgBoxStyle.YesNo + MsgBoxStyle.Question, Config.paf_nome) = vbYes Then

                    ' The answer Yes transfers the whole group; any other answer returns the whole
                    ' group to the staying side.
                    FrmContador(arzFocus, True)

                Else
                    FrmContador(arzFocus, False)
                End If
            Else
                CampoOK = True
            End If

        Catch ex As Exception
            MsgBox(ex.Message)
        End Try

        Return CampoOK

    End Function

#End Region

#Region "Funções"

    ''' <summary>
    ''' On the numeric keypad, + and / select ColunaMais, and - and * select ColunaMenos. FrmColuna
    ''' is called only for main items, never for add-on rows.
    ''' </summary>
    Private Sub GridView1_KeyDown(sender As Object, e As System.Windows.Forms.KeyEventArgs) Handles GridView1.KeyDown

        Try

            If e.KeyCode = Keys.Add Then

                GridView1.FocusedColumn = Me.ColunaMais

                If Convert.ToDecimal(GridView1.GetRowCellValue(GridView1.FocusedRowHandle, "Código Adicional")) = 0 Then
                    FrmColuna(GridView1.FocusedRowHandle, True, False, 0)
                End If

                ' Leaving Handled False lets the grid go on processing the key after the column
                ' change.
                e.Handled = False

            ElseIf e.KeyCode = Keys.Subtract Then

                GridView1.FocusedColumn = Me.ColunaMenos

                If Convert.ToDecimal(GridView1.GetRowCellValue(GridView1.FocusedRowHandle, "Código Adicional")) = 0 Then
                    FrmColuna(GridView1.FocusedRowHandle, False, False, 0)
                End If

                e.Handled = False

            ElseIf e.KeyCode = Keys.Divide Then

                GridView1.FocusedColumn = Me.ColunaMais

                If Convert.ToDecimal(GridView1.GetRowCellValue(GridView1.FocusedRowHandle, "Código Adicional")) = 0 Then
                    FrmColuna(GridView1.FocusedRowHandle, True, False, 0)
                End If

                e.Handled = False

            ElseIf e.KeyCode = Keys.Multiply Then

                GridView1.FocusedColumn = Me.ColunaMenos

                If Convert.ToDecimal(GridView1.GetRowCellValue(GridView1.FocusedRowHandle, "Código Adicional")) = 0 Then
                    FrmColuna(GridView1.FocusedRowHandle, False, False, 0)
                End If

                e.Handled = False

            End If

        Catch ex As Exception
            MsgBox(ex.Message)
        End Try

    End Sub
    ''' <summary>
    ''' Blocks direct editing of Quantidade Transferida on add-on rows; only the code paths above
    ''' change their quantities.
    ''' </summary>
    Private Sub GridView1_ShowingEditor(sender As Object, e As System.ComponentModel.CancelEventArgs) Handles GridView1.ShowingEditor
        Dim codigoAdicional As Object = GridView1.GetRowCellValue(GridView1.FocusedRowHandle, "Código Adicional")

        If GridView1.FocusedColumn.FieldName = "Quantidade Transferida" And codigoAdicional > 0 Then
            e.Cancel = True
        End If
    End Sub

    ''' <summary>
    ''' Valida e informa se a tranferencia é total entre os contadores
    ''' </summary>
    Private Function ValidaTransferenciaTotal(gdView As GridView) As Boolean

        Dim linha As Integer
        ' ToTable copies only the rows visible through the DataView, so filtered-out rows are
        ' ignored.
        Dim table As DataTable = (TryCast(gdView.DataSource, DataView)).ToTable
        Dim retorno As Boolean = False

        For i As Integer = 0 To table.Rows.Count - 1
            If table.Rows(i)("Quantidade Transferida") = table.Rows(i)("Quantidade Original") Then
                linha += 1
            End If
        Next

        ' True when every row is fully transferred; an empty table also yields True, because 0
        ' equals 0.
        If linha = table.Rows.Count Then
            retorno = True
        End If

        Return retorno
    End Function

    ''' <summary>
    ''' Returns the CPF stored for any row of the destination table, or "0" when none is found.
    ''' Without ORDER BY, TOP 1 may return any matching row.
    ''' </summary>
    Private Function verificaCpfSocioTorcedorDestino(mesaDestino As Integer) As String
        Dim sqlBuscaCpf As String = String.Format("SELECT TOP 1 [cpfSocioTorcedor] FROM [Movimentação] WHERE [Mesa] = {0} AND [cpfSocioTorcedor] <> '0'", mesaDestino)
        Dim cpfDestino As String
        Dim dtbDados As DataTable = ComCLS.GetDataTable(Configuracoes.Config.ConexaoDados, sqlBuscaCpf, True)

        cpfDestino = "0"

        If dtbDados IsNot Nothing AndAlso dtbDados.Rows.Count > 0 Then
            cpfDestino = dtbDados.Rows(0)("cpfSocioTorcedor")
        End If

        Return cpfDestino
    End Function

    ''' <summary>
    ''' Same lookup as the destination version, applied to the origin table.
    ''' </summary>
    Private Function verificaCpfSocioTorcedorOrigem(mesaOrigem As Integer) As String
        Dim sqlBuscaCpf As String = String.Format("SELECT TOP 1 [cpfSocioTorcedor] FROM [Movimentação] WHERE [Mesa] = {0} AND [cpfSocioTorcedor] <> '0'", mesaOrigem)
        Dim cpfOrigem As String
        Dim dtbDados As DataTable = ComCLS.GetDataTable(Configuracoes.Config.ConexaoDados, sqlBuscaCpf, True)

        cpfOrigem = "0"

        If dtbDados IsNot Nothing AndAlso dtbDados.Rows.Count > 0 Then
            cpfOrigem = dtbDados.Rows(0)("cpfSocioTorcedor")
        End If

        Return cpfOrigem
    End Function

    ''' <summary>
    ''' Keeps for the origin rows only their share of the socio-torcedor discount, then sets or
    ''' clears the CPF on the NumeroDestino table.
    ''' </summary>
    Private Function TransferenciaParcialSocioTorcedor(descontoSocioTorcedor As Decimal, quantidadeTotal As Integer, quantidadeOrigem As Decimal, mesaOrigem As String, codigoProduto As Double, contadorInteirosOrigem As Integer, cpfSocioTocedorDestino As String)
        Dim sqlParcial As String = String.Empty
        ' Prorates by quantity: a discount of 30 over 3 units with 2 staying at the origin gives
        ' 10 per unit and 20 kept. A quantidadeTotal of 0 throws DivideByZeroException, and this
        ' method does not catch it.
        Dim valorUnitarioSocio As Decimal = descontoSocioTorcedor / quantidadeTotal
        Dim descontoSocioTorcedorParcial As Decimal = quantidadeOrigem * valorUnitarioSocio

        ' Replacing the comma with a dot keeps the decimal literal valid SQL in cultures that
        ' write decimals with a comma.
        sqlParcial = String.Format("UPDATE [Movimentação] SET [descontoSocioTorcedor] = {0} WHERE [Mesa] = {1} AND [Código Produto] = {2} AND [Contador Inteiros] = {3}", descontoSocioTorcedorParcial.ToString.Replace(",", "."), mesaOrigem, codigoProduto, contadorInteirosOrigem)

        If Not DBUtil.QueryExecuteBD(Configuracoes.Config.ConexaoDados, sqlParcial, Configuracoes.Config.TemWEB, True, False) Then
        Else
            ' A CPF of "0" means none. A real CPF is copied to every destination row; otherwise
            ' the destination's CPF and discount are both cleared.
            If CDbl(cpfSocioTocedorDestino) <> 0 Then
                sqlParcial = String.Format("UPDATE [Movimentação] SET [cpfSocioTorcedor] = '{0}' WHERE MESA = {1} ", cpfSocioTocedorDestino, NumeroDestino)
                If Not DBUtil.QueryExecuteBD(Configuracoes.Config.ConexaoDados, sqlParcial, False, True, False) Then
                End If
            Else
                sqlParcial = String.Format("UPDATE [Movimentação] SET [cpfSocioTorcedor] = '0', [descontoSocioTorcedor] = 0 WHERE MESA = {0} ", NumeroDestino)
                If Not DBUtil.QueryExecuteBD(Configuracoes.Config.ConexaoDados, sqlParcial, False, True, False) Then
                End If
            End If
        End If
    End Function

#End Region

End Class
