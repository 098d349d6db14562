' Lets the user split the items of an origin table between staying there and moving to a
' destination table, working in one grid. FrmLoad fills the grid from the origin's closed movement
' rows, and FrmCalcula is then called to recompute. After that, the "+" and "-" cells, the arrow
' buttons and the function keys edit the focused row. Each "+" or "-" click commits the grid edit
' and calls FrmCalcula again. ValidaCampos checks every row before a transfer may go ahead, and
' FrmErase clears the screen on load and on close.
Option Strict Off
Option Explicit On

Imports System
Imports System.Data.SqlClient

Partial Public Class FRM_Vendas_Transferencias
    Inherits DevExpress.XtraEditors.XtraForm

    ''' <summary>
    ''' Returns True only when the primary screen is at most 850 wide and at most 650 high. For
    ''' example, 800x600 gives True, but 1024x600 gives False because both limits must hold.
    ''' </summary>
    Private Function FrmSize() As Boolean

        FrmSize = False

        Try

            Dim Largura As Integer
            Dim Altura As Integer

            Largura = Screen.PrimaryScreen.Bounds.Width
            Altura = Screen.PrimaryScreen.Bounds.Height

            If Largura <= 850 And Altura <= 650 Then

                FrmSize = True

                Exit Try

            Else

                FrmSize = False

            End If

        Catch ex As System.Exception

        End Try

    End Function

    Private Sub FRM_Retirada_Caixa_Load(ByVal sender As System.Object, _
    ByVal e As System.EventArgs) Handles MyBase.Load
        Try

            ' A False from FrmLoad means the grid could not be filled or recalculated, so the form
            ' closes instead of showing an empty or stale transfer.
            If FrmLoad() = False Then Me.Close()


        Catch ex As System.Exception

        End Try
    End Sub

    Private Function FrmLoad() As Boolean

        FrmLoad = False

        Try

            ' Clears the labels, totals and grid first, so nothing from a previous table is left.
            FrmErase()

            PbNomeProduto.Text = "Origem: " & NumeroOrigem & "  >>>  Destino: " & NumeroDestino

            'carrega grid com os 
            Dim Origem As String = ""

            ' Both queries read the same closed rows of the origin table and differ only in where
            ' the row's quantity starts. With this setting on, each row starts fully transferred
            ' (Quantidade 0, Quantidade Transferida = quantity). Otherwise each row starts fully
            ' staying.
            If UsarCLS.Config_Trazer_Itens_Como_Transferidos = True Then

                Origem += "SELECT "
                Origem += "	O.[Código Produto], "
                Origem += "    O.[Nome Produto], "
                Origem += "    CAST(0 as FLOAT) as [Quantidade], "
                Origem += "	O.[Quantidade] as [Quantidade Transferida], "
                Origem += "	O.[Contador Inteiros], "
                Origem += "	O.[1/3], "
                ' The literal '+' and '-' columns are clicked like buttons; GridView1_Click
                ' dispatches on their field names.
                Origem += "	'+' as [Mais], "
                Origem += "	'-' as [Menos], "
                ' Quantidade Original keeps the untouched amount, so "+" and "-" can restore a row
                ' completely and ValidaCampos can cap the transfer at it.
                Origem += "	O.[Quantidade] as [Quantidade Original], "
                Origem += "    O.[Preço], "
                Origem += "    O.[Cobrar Serviço] "
                Origem += "FROM "
                Origem += "	[Movimentação] O "
                Origem += "WHERE "
                Origem += "	O.[Mesa] = " & crtNumero(NumeroOrigem) & " AND O.[Encerrado] = 1 "
                Origem += "ORDER BY "
                Origem += "	O.[Contador Inteiros], "
                Origem += "	O.[Data/Hora]"

            Else

                Origem += "SELECT "
                Origem += "	O.[Código Produto], "
                Origem += "    O.[Nome Produto], "
                Origem += "	O.[Quantidade], "
                Origem += "    CAST(0 as FLOAT) as [Quantidade Transferida], "
                Origem += "	O.[Contador Inteiros], "
                Origem += "	O.[1/3], "
                Origem += "	'+' as [Mais], "
                Origem += "	'-' as [Menos], "
                Origem += "	O.[Quantidade] as [Quantidade Original], "
                Origem += "    O.[Preço], "
                Origem += "    O.[Cobrar Serviço] "
                Origem += "FROM "
                Origem += "	[Movimentação] O "
                Origem += "WHERE "
                Origem += "	O.[Mesa] = " & crtNumero(NumeroOrigem) & " AND O.[Encerrado] = 1 "
                Origem += "ORDER BY "
                Origem += "	O.[Contador Inteiros], "
                Origem += "	O.[Data/Hora]"

            End If
           
            ' A failed grid load returns False at once, which makes the Load handler close the
            ' form.
            If GridLoadModulo(UsarCLS.ConexaoDados, gcAdicional, Origem, False) = False Then
                FrmLoad = False : Exit Try
            End If

            ' The load counts as successful only if the grid filled and FrmCalcula also returns
            ' True.
            If FrmCalcula() = True Then
                FrmLoad = True : Exit Try
            End If

            FrmLoad = False

        Catch ex As System.Exception
            MsgBox(ex.Message)
        End Try
    End Function

    Private Function FrmLayout() As Boolean

        FrmLayout = False

        Try
            ' lblServicoEmbutido ends up hidden whatever Config_Vendas_Cobrar_Servico holds, and
            ' the function reports True in both branches.
            If UsarCLS.Config_Vendas_Cobrar_Servico = True Then

                lblServicoEmbutido.Visible = False

                FrmLayout = True : Exit Try
            End If

            lblServicoEmbutido.Visible = False
            FrmLayout = True : Exit Try

        Catch ex As System.Exception
            MsgBox(ex.Message)
        End Try
    End Function

    Private Sub FRM_Faturamento_Pagamento_Parcelas_KeyDown( _
    ByVal sender As Object, ByVal e As System.Windows.Forms.KeyEventArgs) Handles Me.KeyDown
        Try

            ' Key code 27 is Escape, which asks for confirmation before closing. F2 finishes the
            ' transfer, and F9 and F10 call CampoSelect with True and False. e.Handled stays
            ' False, so the key is not marked as consumed.
            If e.KeyCode = 27 Then
                FrmClose() : e.Handled = False : Exit Try
            End If

            If e.KeyCode = Keys.F2 Then
                FinalizaEspecial() : e.Handled = False : Exit Try
            End If

            If e.KeyCode = Keys.F9 Then
                CampoSelect(True) : e.Handled = False : Exit Try
            End If

            If e.KeyCode = Keys.F10 Then
                CampoSelect(False) : e.Handled = False : Exit Try
            End If

        Catch ex As System.Exception
            MsgBox(ex.Message)
        End Try
    End Sub

    Private Sub PowerButtonFim_Click( _
    ByVal sender As Object, ByVal e As System.EventArgs) Handles PwbFim.Click
        Try
            FrmClose()
        Catch ex As System.Exception
        End Try
    End Sub

    Private Sub FrmClose()
        Try

            ' DefaultButton2 makes "No" the default answer, so an accidental Enter keeps the
            ' screen open.
            If _
            MsgBox("Encerrar essa tela ?", MsgBoxStyle.YesNo + MsgBoxStyle.Question + MsgBoxStyle.DefaultButton2, UsarCLS.paf_nome) = MsgBoxResult.Yes Then

                FrmErase()

                Me.Close()

            End If

        Catch ex As System.Exception
        End Try
    End Sub

    Sub FrmErase()
        Try

            EmBranco(PbNomeProduto)
            EmZero(txtPermanece)
            EmZero(txtTransfere)

            gcAdicional.DataSource = Nothing

        Catch ex As System.Exception
        End Try
    End Sub

    ''' <summary>
    ''' Returns True only for a real focused row (handle not negative) whose displayed product name
    ''' is not blank. FrmColuna uses it to ignore clicks on empty or non-data rows.
    ''' </summary>
    Private Function FrmSelect(ByVal Controle As Object) As Boolean
        Try

            FrmSelect = False

            If Controle.FocusedRowHandle < 0 Then FrmSelect = False : Exit Try

            If Trim(Controle.GetRowCellDisplayText(Controle.FocusedRowHandle, _
            "Nome Produto")) <> "" Then

                FrmSelect = True

                Exit Try
            Else
                FrmSelect = False
            End If

        Catch ex As System.Exception
            MsgBox(ex.Message)
        End Try
    End Function

    Private Function CampoUpdate(ByVal Completo As Boolean) As Boolean
        Try

            CampoUpdate = False

            '!Muito importante para retirar o foco da coluna 
            'e dar ao grid acesso ao método onclick

            GridView1.PostEditor()
            GridView1.UpdateCurrentRow()

            ' With Completo False, only the edit is committed. With True, focus is also tabbed
            ' away and back, and then FrmEvento runs.
            If Completo = False Then CampoUpdate = True : Exit Try

            SendKeys.Send("{Tab}")
            SendKeys.Send("+{TAB}")

            FrmEvento()

            CampoUpdate = True

        Catch ex As System.Exception
        End Try
    End Function

    Private Sub UltimaLinha()
        Try

            ' Reaching the last row finishes the transfer straight away through FinalizaEspecial.
            If GridView1.FocusedRowHandle = GridView1.RowCount - 1 Then
                FinalizaEspecial()
                Exit Try
            End If

        Catch ex As System.Exception

        End Try
    End Sub

    Private Sub GridView1_Click(ByVal sender As Object, ByVal e As System.EventArgs) Handles GridView1.Click
        Try

            Select Case GridView1.FocusedColumn.FieldName
                Case "Mais"
                    FrmColuna(True)
                Case "Menos"
                    FrmColuna(False)
            End Select

        Catch ex As System.Exception

        End Try
    End Sub

    Private Sub FrmColuna(ByVal arzSoma As Boolean)
        Try

            If FrmSelect(GridView1) = False Then Exit Try


            ' "+" moves one unit from staying to transferred, and "-" moves one unit back; a row
            ' flagged 1/3 is handed to FrmContador instead. A remainder under 1 moves the whole
            ' original amount at once. For example, Quantidade 2.5 becomes 1.5/1, then 0.5/2, then
            ' 0/2.5.
            If arzSoma = True Then

                If CDbl2(GridView1.GetRowCellDisplayText(GridView1.FocusedRowHandle, "Quantidade")) > 0 Then

                    If FrmDivide(GridView1) = True Then
                        FrmContador(GridView1.FocusedRowHandle, True)
                    Else

                        If CDbl2(GridView1.GetRowCellDisplayText(GridView1.FocusedRowHandle, "Quantidade")) < 1 Then
                            GridView1.SetRowCellValue(GridView1.FocusedRowHandle, "Quantidade", 0)
                            GridView1.SetRowCellValue(GridView1.FocusedRowHandle, "Quantidade Transferida", CDbl2(GridView1.GetRowCellDisplayText(GridView1.FocusedRowHandle, "Quantidade Original")))
                        Else
                            GridView1.SetRowCellValue(GridView1.FocusedRowHandle, "Quantidade", CDbl2(GridView1.GetRowCellDisplayText(GridView1.FocusedRowHandle, "Quantidade")) - 1)
                            GridView1.SetRowCellValue(GridView1.FocusedRowHandle, "Quantidade Transferida", CDbl2(GridView1.GetRowCellDisplayText(GridView1.FocusedRowHandle, "Quantidade Transferida")) + 1)
                        End If
                    End If

                End If

            Else
                ' Menos ------------------
                If CDbl2(GridView1.GetRowCellDisplayText(GridView1.FocusedRowHandle, "Quantidade Transferida")) > 0 Then

                    If FrmDivide(GridView1) = True Then
                        FrmContador(GridView1.FocusedRowHandle, False)
                    Else

                        ' The mirror of the "+" branch. From 0/2.5, "-" gives 1/1.5, then 2/0.5,
                        ' and then 0.5 is under 1, so the row resets to 2.5/0.
                        If CDbl2(GridView1.GetRowCellDisplayText(GridView1.FocusedRowHandle, "Quantidade Transferida")) < 1 Then
                            GridView1.SetRowCellValue(GridView1.FocusedRowHandle, "Quantidade", CDbl2(GridView1.GetRowCellDisplayText(GridView1.FocusedRowHandle, "Quantidade Original")))
                            GridView1.SetRowCellValue(GridView1.FocusedRowHandle, "Quantidade Transferida", 0)
                        Else
                            GridView1.SetRowCellValue(GridView1.FocusedRowHandle, "Quantidade", CDbl2(GridView1.GetRowCellDisplayText(GridView1.FocusedRowHandle, "Quantidade")) + 1)
                            GridView1.SetRowCellValue(GridView1.FocusedRowHandle, "Quantidade Transferida", CDbl2(GridView1.GetRowCellDisplayText(GridView1.FocusedRowHandle, "Quantidade Transferida")) - 1)
                        End If
                    End If

                End If
            End If

        Catch ex As System.Exception
            MsgBox(ex.Message)
            ' After an error is shown, the Finally block still commits the grid edit and
            ' recalculates, so totals follow whatever the cells now hold.
            Exit Try
        Finally
            CampoUpdate(True)
            FrmCalcula()
        End Try
    End Sub

    Private Function FrmDivide(ByVal Controle As Object) As Boolean
        Try

            FrmDivide = False

            If Controle.FocusedRowHandle < 0 Then FrmDivide = False : Exit Try

            ' The "1/3" cell is compared with True, so only rows flagged as fractioned use the
            ' FrmContador path and the whole-quantity rule in ValidaCampos.
            If Controle.GetRowCellValue(Controle.FocusedRowHandle, "1/3") = True Then
                FrmDivide = True : Exit Try
            End If

            FrmDivide = False

        Catch ex As System.Exception
            MsgBox(ex.Message)
        End Try
    End Function

    Private Sub PbSobeAdicional_Click(ByVal sender As Object, ByVal e As System.EventArgs) Handles PwbSobe.Click
        Try
            AnteriorRegistro(GridView1)
        Catch ex As System.Exception
        End Try
    End Sub

    Private Sub PbDesceAdicional_Click(ByVal sender As Object, ByVal e As System.EventArgs) Handles PwbDesce.Click
        Try
            ProximoRegistro(GridView1)
        Catch ex As System.Exception
        End Try
    End Sub

    ''' <summary>
    ''' Moves focus one row up from the first selected row. It stops when the grid is empty or
    ''' already on row 0, and its result stays False in every case.
    ''' </summary>
    Private Function AnteriorRegistro(ByVal GridView As Object) As Boolean
        Try

            AnteriorRegistro = False
            If GridView.RowCount = 0 Then Exit Try

            If GridView.GetSelectedRows()(0) = 0 Then Exit Try

            GridView.FocusedRowHandle = GridView.GetSelectedRows()(0) - 1


        Catch ex As System.Exception
            MsgBox(ex.Message)
        End Try
    End Function

    Private Function ProximoRegistro(ByVal GridView As Object) As Boolean
        Try

            ProximoRegistro = False

            If GridView.RowCount = 0 Then Exit Try

            ' Stops when the first selected row is already the last one, so focus never goes past
            ' RowCount - 1.
            If GridView.GetSelectedRows()(0) + 1 = GridView.RowCount Then Exit Try

            GridView.FocusedRowHandle = GridView.GetSelectedRows()(0) + 1


        Catch ex As System.Exception
            MsgBox(ex.Message)
        End Try
    End Function

    Private Sub PbOK_Touch_Click(ByVal sender As Object, ByVal e As System.EventArgs) Handles PwbOK.Click
        Try
            FinalizaEspecial()
        Catch ex As System.Exception
        End Try
    End Sub

    ''' <summary>
    ''' Checks only rows with a non-zero Quantidade Transferida and stops at the first broken rule,
    ''' showing a message and returning False. It returns True only if every marked row passes and
    ''' at least one row is marked.
    ''' </summary>
    Private Function ValidaCampos() As Boolean
        Try


            ValidaCampos = False

            Dim Linha As Integer = 0
            Dim algumMarcado As Boolean = False

            For Linha = 0 To GridView1.DataRowCount - 1

                ' CampoFocus is called with each row index before that row's cells are read.
                Call CampoFocus(Linha)

                If CDbl2(GridView1.GetRowCellDisplayText(Linha, "Quantidade Transferida")) <> 0 Then
                    algumMarcado = True

                    If CDbl2(GridView1.GetRowCellDisplayText(Linha, "Quantidade Transferida")) < 0 Then
                        MsgBox("A quantidade transferida não pode ser menor que zero !", MsgBoxStyle.Exclamation + MsgBoxStyle.OkOnly, UsarCLS.paf_nome)
                        Exit Function
                    End If

                    If CDbl2(GridView1.GetRowCellDisplayText(Linha, "Quantidade Transferida")) > CDbl2(GridView1.GetRowCellDisplayText(Linha, "Quantidade Original")) Then
                        MsgBox("A quantidade transferida não pode ser maior que a quantidade disponível !", MsgBoxStyle.Exclamation + MsgBoxStyle.OkOnly, UsarCLS.paf_nome)
                        Exit Function
                    End If

                    ' A 1/3 row must move all or nothing. For example, Original 3 with Transferida
                    ' 1 is rejected, while Transferida 3 passes.
                    If CDbl2(GridView1.GetRowCellDisplayText(Linha, "Quantidade Transferida")) <> CDbl2(GridView1.GetRowCellDisplayText(Linha, "Quantidade Original")) And GridView1.GetRowCellValue(Linha, "1/3") = True Then
                        MsgBox("Nos produtos fracionados a quantidade transferida deve ser total !", MsgBoxStyle.Exclamation + MsgBoxStyle.OkOnly, UsarCLS.paf_nome)
                        Exit Function
                    End If

                    ' A non-integer amount on an ordinary row, such as 1.5 where Int gives 1, is
                    ' accepted only if UsarCLS.ValidaPermiteFração allows fractions for that
                    ' product code.
                    If CDbl2(GridView1.GetRowCellDisplayText(Linha, "Quantidade Transferida")) <> CDbl2(Int(GridView1.GetRowCellDisplayText(Linha, "Quantidade Transferida"))) And GridView1.GetRowCellValue(Linha, "1/3") = False Then
                        If UsarCLS.ValidaPermiteFração(UsarCLS.ConexaoDados, GridView1.GetRowCellDisplayText(Linha, "Código Produto"), UsarCLS.ConfigLoja, False, True) = False Then
                            ValidaCampos = False
                            Exit Function
                        End If
                    End If

                End If

            Next

            ' Without this check, a transfer with every row left at zero would pass, since the
            ' loop only fails on marked rows.
            If algumMarcado = False Then
                MsgBox("Nenhum item foi marcado para transferência !", MsgBoxStyle.Exclamation + MsgBoxStyle.OkOnly, UsarCLS.paf_nome)
                Exit Function
            End If

            ValidaCampos = True

        Catch ex As System.Exception
            MsgBox(ex.Message)
        End Try
    End Function

End Class
