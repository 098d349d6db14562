' Shows the closed items of the origin table so the user can split each item's quantity between
' staying ("Quantidade") and being transferred ("Quantidade Transferida"), starting from the
' stored amount kept in "Quantidade Original". Loading clears the form, picks one of two queries
' by configuration, fills gcAdicional and runs FrmCalcula. Clicks on the "+" and "-" cells go
' through GridView1_Click into FrmColuna, which changes one row and can call VerificaAdicionais,
' which calls FrmColuna again for linked add-on rows. Linked rows share a GuidAdicional, and an
' add-on's "Código Adicional" holds the product code of the row it belongs to. Function keys and
' buttons drive closing, finishing and row navigation over the same GridView1 data.
Imports MisterChef.Funcoes
Imports DevExpress.XtraGrid
Imports ClassesMisterChefNet
Imports ClassesMisterChefNet.Configuracoes
Imports DevExpress.XtraEditors

Partial Public Class FRM_Vendas_Transferencias
    Inherits DevExpress.XtraEditors.XtraForm


    ''' <summary>
    ''' Returns True only when the primary screen is both at most 850 wide and at most 650 high:
    ''' 800x600 gives True, while 1024x600 gives False because the width test fails; any exception
    ''' leaves False.
    ''' </summary>
    Private Function FrmSize() As Boolean

        Dim Resposta As Boolean = False

        Try

            Dim varLargura As Integer = Screen.PrimaryScreen.Bounds.Width
            Dim varAltura As Integer = Screen.PrimaryScreen.Bounds.Height

            If varLargura <= 850 And varAltura <= 650 Then
                Resposta = True
            Else
                Resposta = False
            End If

        Catch ex As Exception

        End Try

        Return Resposta

    End Function

    Private Sub FRM_Retirada_Caixa_Load(sender As System.Object, e As System.EventArgs) Handles MyBase.Load
        Try
            ' The skin assembly is registered before FrmLoad builds the grid, so the custom skin
            ' is available when the controls are drawn; if loading fails the form closes at once
            ' with no prompt and any exception is discarded.
            DevExpress.Skins.SkinManager.Default.RegisterAssembly(GetType(DevExpress.UserSkins.TaldaviaMisterChefSkindefault).Assembly)

            If Not FrmLoad() Then Me.Close() : Exit Sub


        Catch ex As Exception

        End Try
    End Sub

    ''' <summary>
    ''' Succeeds only when both the grid load and FrmCalcula return True; the label is already set
    ''' even when a later step fails.
    ''' </summary>
    Private Function FrmLoad() As Boolean

        Dim Resposta As Boolean = False

        Try

            Dim ssql As String

            ' Clearing first detaches any previous data source, so a reload never shows old rows
            ' mixed with new ones.
            FrmErase()

            lblNomeProduto.Caption = "Origem: " & NumeroOrigem & "  >>>  Destino: " & NumeroDestino


            ' With this option on, every item starts fully on the transfer side (stored 3 becomes
            ' Quantidade 0, Transferida 3); with it off it starts fully on the staying side (3 and
            ' 0); both queries put the stored amount in "Quantidade Original".
            If Config.Config_Trazer_Itens_Como_Transferidos = True Then
                ssql = ssql & "SELECT "
                ssql = ssql & "	O.[Código Produto], "
                ssql = ssql & "    O.[Nome Produto], "
                ssql = ssql & "    CAST(0 as FLOAT) as [Quantidade], "
                ssql = ssql & "	O.[Quantidade] as [Quantidade Transferida], "
                ssql = ssql & "	O.[Contador Inteiros], "
                ssql = ssql & "	O.[1/3], "
                ssql = ssql & "	'+' as [Mais], "
                ssql = ssql & "	'-' as [Menos], "
                ssql = ssql & "	O.[Quantidade] as [Quantidade Original], "
                ' The price is net of discount for each row, so totals built from this column
                ' already exclude discounts.
                ssql = ssql & "    O.[Preço] - O.[Valor Desconto] AS [Preço], "
                ssql = ssql & "    O.[Cobrar Serviço], "
                ssql = ssql & "    O.[Código Adicional] "
                ssql = ssql & "    ,O.[GuidAdicional] "
                ssql = ssql & "    ,O.[Contador Unico] "
                ssql = ssql & "    ,ISNULL(O.[CodProdutoPai],0) AS CodProdutoPai "
                ssql = ssql & "FROM "
                ssql = ssql & "	[Movimentação] O "
                ssql = ssql & "WHERE "
                ' Only rows of the origin table marked Encerrado = 1 are listed, with the number
                ' passed through crtNumero before it goes into the SQL text.
                ssql = ssql & "	O.[Mesa] = " & crtNumero(NumeroOrigem) & " AND O.[Encerrado] = 1 "
                ssql = ssql & "ORDER BY "
                ' Rows sort by Contador Unico first, then GuidAdicional and parent code, with
                ' Data/Hora only breaking ties; the grid order and row positions used by
                ' navigation follow this order.
                ssql = ssql & "	 O.[Contador Unico],O.[GuidAdicional], ISNULL(O.CodProdutoPai,0),"
                ssql = ssql & "	 O.[Data/Hora]"
            Else
                ssql = ssql & "SELECT "
                ssql = ssql & "	O.[Código Produto], "
                ssql = ssql & "    O.[Nome Produto], "
                ssql = ssql & "	O.[Quantidade], "
                ssql = ssql & "    CAST(0 as FLOAT) as [Quantidade Transferida], "
                ssql = ssql & "	O.[Contador Inteiros], "
                ssql = ssql & "	O.[1/3], "
                ssql = ssql & "	'+' as [Mais], "
                ssql = ssql & "	'-' as [Menos], "
                ssql = ssql & "	O.[Quantidade] as [Quantidade Original], "
                ssql = ssql & "    O.[Preço] - O.[Valor Desconto] AS [Preço], "
                ssql = ssql & "    O.[Cobrar Serviço] "
                ssql = ssql & "    ,O.[Código Adicional] "
                ssql = ssql & "    ,O.[GuidAdicional] "
                ssql = ssql & "    ,O.[Contador Unico] "
                ssql = ssql & "    ,ISNULL(O.[CodProdutoPai],0) AS CodProdutoPai "
                ssql = ssql & "FROM "
                ssql = ssql & "	[Movimentação] O "
                ssql = ssql & "WHERE "
                ssql = ssql & "	O.[Mesa] = " & crtNumero(NumeroOrigem) & " AND O.[Encerrado] = 1 "
                ssql = ssql & "ORDER BY "
                ssql = ssql & "	 O.[Contador Unico],O.[GuidAdicional], ISNULL(O.CodProdutoPai,0),"
                ssql = ssql & "	 O.[Data/Hora]"
            End If

            ' A failed grid load leaves Resposta False; FrmCalcula is reached only after a
            ' successful load.
            If Not GridLoadModulo(Config.ConexaoDados, gcAdicional, ssql, False) Then Resposta = False : Exit Try
            If FrmCalcula() Then Resposta = True : Exit Try

            Resposta = False

        Catch ex As Exception
            MsgBox(ex.Message)
        End Try

        FrmLoad = Resposta

    End Function

    ''' <summary>
    ''' lblServicoEmbutido ends up hidden however Config_Vendas_Cobrar_Servico is set; the result is
    ''' True unless an exception is shown.
    ''' </summary>
    Private Function FrmLayout() As Boolean

        Dim Resposta As Boolean = False

        Try
            If ClassesMisterChefNet.Configuracoes.Config.Config_Vendas_Cobrar_Servico Then
                lblServicoEmbutido.Visible = False
                Resposta = True
            Else
                lblServicoEmbutido.Visible = False

                Resposta = True
            End If

        Catch ex As Exception
            MsgBox(ex.Message)
        End Try

        Return Resposta

    End Function

    ''' <summary>
    ''' Escape asks before closing, F2 runs FinalizaEspecial(False), and F9/F10 call CampoSelect
    ''' with True/False; e.Handled stays False, so the key still reaches the focused control.
    ''' </summary>
    Private Sub FRM_Faturamento_Pagamento_Parcelas_KeyDown(ByVal sender As Object, ByVal e As System.Windows.Forms.KeyEventArgs) Handles Me.KeyDown
        Try
            If e.KeyCode = Keys.Escape Then 'CASE 0x1B
                FrmClose()
                e.Handled = False
                Exit Sub
            ElseIf e.KeyCode = Keys.F2 Then 'CASE Keys.F2
                FinalizaEspecial(False)
                e.Handled = False
                Exit Sub
            ElseIf e.KeyCode = Keys.F9 Then 'CASE Keys.F9
                CampoSelect(True)
                e.Handled = False
                Exit Sub
            ElseIf e.KeyCode = Keys.F10 Then 'CASE Keys.F10
                CampoSelect(False)
                e.Handled = False
                Exit Sub
            Else
            End If

        Catch ex As Exception
            MsgBox(ex.Message)
        End Try
    End Sub

    Private Sub btnFim_ItemClick(ByVal sender As System.Object, ByVal e As DevExpress.XtraBars.ItemClickEventArgs) Handles btnFim.ItemClick
        Try
            FrmClose()
        Catch ex As Exception

        End Try
    End Sub

    Private Sub FrmClose()
        Try
            ' No is the default button, so pressing Enter on the prompt keeps the form open; on
            ' Yes the form is cleared before it closes.
            If MsgBox("Encerrar essa tela ?", vbQuestion + vbYesNo + vbDefaultButton2, ClassesMisterChefNet.Configuracoes.Config.paf_nome) = vbYes Then
                FrmErase()
                Me.Close()
            Else

            End If

        Catch ex As Exception

        End Try
    End Sub
    ''' <summary>
    ''' Resets the header label, zeroes both total boxes and detaches the grid; FrmLoad and FrmClose
    ''' both rely on this.
    ''' </summary>
    Public Sub FrmErase()
        Try
            EmBranco(lblNomeProduto)
            EmZero(txtPermanece)
            EmZero(txtTransfere)

            gcAdicional.DataSource = Nothing

        Catch ex As Exception

        End Try
    End Sub

    ''' <summary>
    ''' True only when the focused row handle is non-negative and its "Nome Produto" display text is
    ''' not blank; Controle is late-bound, so any object exposing FocusedRowHandle and
    ''' GetRowCellDisplayText works.
    ''' </summary>
    Private Function FrmSelect(ByVal Controle As Object) As Boolean
        Dim Resposta As Boolean = False

        Try

            If Controle.FocusedRowHandle < 0 Then Resposta = False : Exit Try

            Dim EstaVazio As Object = Controle.GetRowCellDisplayText(Controle.FocusedRowHandle, "Nome Produto")
            If Trim(EstaVazio) <> "" Then Resposta = True : Exit Try

            Resposta = False

        Catch EX As Exception
            MsgBox(EX.Message)
        End Try

        FrmSelect = Resposta

    End Function


    Private Function CampoUpdate(ByVal Completo As Boolean) As Boolean

        Dim Resposta As Boolean = False

        Try

            ' Pending editor text is posted and the row committed before anything else, so values
            ' read afterwards include the latest edit.
            GridView1.PostEditor()
            GridView1.UpdateCurrentRow()


            ' A partial update stops here; a full update also sends Tab then Shift+Tab to move
            ' focus out and back before FrmEvento runs.
            If Completo = False Then Resposta = True : Exit Try

            SendKeys.Send("{Tab}")
            SendKeys.Send("+{TAB}")

            FrmEvento()
            Resposta = True

        Catch ex As Exception

        End Try
        CampoUpdate = Resposta
    End Function

    Private Sub UltimaLinha()
        Try
            ' Only when the last visible row (RowCount - 1) has focus does moving past it finish
            ' the transfer.
            If GridView1.FocusedRowHandle = (GridView1.RowCount - 1) Then
                FinalizaEspecial(False)
            End If
        Catch ex As Exception

        End Try
    End Sub

    Private Sub GridView1_Click(ByVal sender As Object, ByVal e As System.EventArgs) Handles GridView1.Click
        Try

            Dim arzCampo As String = GridView1.FocusedColumn.FieldName
            ' Only the "Mais" and "Menos" columns act; clicks on any other column leave the data
            ' unchanged.
            Select Case arzCampo
                Case "Mais"
                    Dim GuidAdicional As String = GridView1.GetRowCellValue(GridView1.FocusedRowHandle, "GuidAdicional").ToString
                    ' The group checks run when the GuidAdicional is not blank and more than one
                    ' table row shares it; a lone row, or one with a blank guid, always moves one
                    ' unit.
                    If Not CType(GridView1.DataSource, DataView).Table.Select("GuidAdicional = '" + GuidAdicional + "'").Length = 1 And Not (String.IsNullOrWhiteSpace(GuidAdicional)) Then
                        ' Index 8 of the group's row with Código Adicional 0 is "Quantidade
                        ' Original" by the SELECT's column order; when it is 1, only that row may
                        ' be clicked and add-on rows ignore the click.
                        If CType(GridView1.DataSource, DataView).Table.Select("[Código Adicional] = 0 and GuidAdicional = '" + GuidAdicional + "'")(0)(8) = 1 Then
                            If Convert.ToDecimal(GridView1.GetRowCellValue(GridView1.FocusedRowHandle, "Código Adicional")) = 0 Then
                                FrmColuna(GridView1.FocusedRowHandle, True, False, 0)
                            End If
                        ElseIf CType(GridView1.DataSource, DataView).Table.Select("[Código Adicional] = 0 and GuidAdicional = '" + GuidAdicional + "'")(0)(3) > 0 Or Convert.ToDecimal(GridView1.GetRowCellValue(GridView1.FocusedRowHandle, "Código Adicional")) = 0 Then
                            FrmColuna(GridView1.FocusedRowHandle, True, False, 0)
                        End If
                    Else
                        FrmColuna(GridView1.FocusedRowHandle, True, False, 0)
                    End If
                Case "Menos"
                    Dim CodGuid As String = GridView1.GetRowCellValue(GridView1.FocusedRowHandle, "GuidAdicional").ToString
                    If Not CType(GridView1.DataSource, DataView).Table.Select("GuidAdicional = '" + CodGuid + "'").Length = 1 And Not (String.IsNullOrWhiteSpace(CodGuid)) Then
                        ' Same rule as "Mais", but for Original 1 a click on an add-on row is
                        ' ignored.
                        If CType(GridView1.DataSource, DataView).Table.Select("[Código Adicional] = 0 and GuidAdicional = '" + CodGuid + "'")(0)(8) = 1 Then
                            If Convert.ToDecimal(GridView1.GetRowCellValue(GridView1.FocusedRowHandle, "Código Adicional")) = 0 Then
                                FrmColuna(GridView1.FocusedRowHandle, False, False, 0)
                            End If
                        ElseIf CType(GridView1.DataSource, DataView).Table.Select("[Código Adicional] = 0 and GuidAdicional = '" + CodGuid + "'")(0)(2) > 0 Or Convert.ToDecimal(GridView1.GetRowCellValue(GridView1.FocusedRowHandle, "Código Adicional")) = 0 Then
                            FrmColuna(GridView1.FocusedRowHandle, False, False, 0)
                        End If
                    Else
                        FrmColuna(GridView1.FocusedRowHandle, False, False, 0)
                    End If
                Case Else
                    Exit Sub

            End Select

        Catch ex As Exception
            MsgBox(ex.Message)
        End Try
    End Sub
    ''' <summary>
    ''' arzSoma True moves from Quantidade to Transferida, False the reverse; a requested amount of
    ''' 0 becomes 1. The focused row is what FrmSelect and FrmDivide check, so callers focus linha
    ''' first, as VerificaAdicionais does.
    ''' </summary>
    Private Sub FrmColuna(ByVal linha As Integer, ByVal arzSoma As Boolean, ByVal arzFilho As Boolean, Optional qtdAdicional As Double = 0)
        Try
            If qtdAdicional = 0 Then qtdAdicional = 1

            If FrmSelect(GridView1) = True Then
                If arzSoma Then
                    ' Example: Quantidade 3, Transferida 0, "+" with 1 leaves 2 and 1; rows with
                    ' nothing left on the staying side are not changed.
                    If CDbl2(GridView1.GetRowCellDisplayText(linha, "Quantidade")) > 0 Then
                        ' Rows flagged "1/3" are handed to FrmContador instead of the whole-unit
                        ' arithmetic below.
                        If FrmDivide(GridView1) Then
                            FrmContador(linha, True)
                        Else

                            ' A staying amount below 1 moves all at once: Quantidade becomes 0 and
                            ' Transferida becomes Original, so 0.5 of 0.5 ends as 0 and 0.5.
                            If CDbl2(GridView1.GetRowCellDisplayText(linha, "Quantidade")) < 1 Then
                                GridView1.SetRowCellValue(linha, "Quantidade", 0)
                                GridView1.SetRowCellValue(linha, "Quantidade Transferida", CDbl2(GridView1.GetRowCellDisplayText(linha, "Quantidade Original")))
                            Else

                                GridView1.SetRowCellValue(linha, "Quantidade", CDbl2(GridView1.GetRowCellDisplayText(linha, "Quantidade")) - qtdAdicional)
                                GridView1.SetRowCellValue(linha, "Quantidade Transferida", CDbl2(GridView1.GetRowCellDisplayText(linha, "Quantidade Transferida")) + qtdAdicional)


                                Dim arzCodProduto As Decimal = Convert.ToDecimal(GridView1.GetRowCellDisplayText(linha, "Código Produto"))
                                Dim arzGuid As String = Convert.ToString(GridView1.GetRowCellDisplayText(linha, "GuidAdicional"))

                                ' In a multi-row group, add-ons follow only when the parent's
                                ' Original is 1 or equals its Transferida as now read: with
                                ' Original 2, the first "+" leaves 1 and add-ons stay, and the
                                ' second reaches 2 and they follow.
                                If CType(GridView1.DataSource, DataView).Table.Select("GuidAdicional = '" + arzGuid + "'").Length > 1 Then
                                    If CType(GridView1.DataSource, DataView).Table.Select("[Código Adicional] = 0 and GuidAdicional = '" + arzGuid + "'")(0)(8) = 1 Then
                                        VerificaAdicionais(arzCodProduto, arzSoma, arzGuid)
                                    ElseIf CType(GridView1.DataSource, DataView).Table.Select("[Código Adicional] = 0 and GuidAdicional = '" + arzGuid + "'")(0)(8) = CType(GridView1.DataSource, DataView).Table.Select("[Código Adicional] = 0 and GuidAdicional = '" + arzGuid + "'")(0)(3) Then
                                        VerificaAdicionais(arzCodProduto, arzSoma, arzGuid)
                                    End If
                                Else
                                    VerificaAdicionais(arzCodProduto, arzSoma, arzGuid)
                                End If

                            End If
                        End If

                    End If
                Else
                    ' The reverse path mirrors the forward one, but always passes the move on to
                    ' the add-ons, without the group checks.
                    If CDbl2(GridView1.GetRowCellDisplayText(linha, "Quantidade Transferida")) > 0 Then
                        If FrmDivide(GridView1) Then
                            FrmContador(linha, False)
                        Else
                            If CDbl2(GridView1.GetRowCellDisplayText(linha, "Quantidade Transferida")) < 1 Then
                                ' A transferred amount below 1 returns all at once, restoring
                                ' Quantidade to Original.
                                GridView1.SetRowCellValue(linha, "Quantidade", CDbl2(GridView1.GetRowCellDisplayText(linha, "Quantidade Original")))
                                GridView1.SetRowCellValue(linha, "Quantidade Transferida", 0)
                            Else
                                GridView1.SetRowCellValue(linha, "Quantidade", CDbl2(GridView1.GetRowCellDisplayText(linha, "Quantidade")) + qtdAdicional)
                                GridView1.SetRowCellValue(linha, "Quantidade Transferida", CDbl2(GridView1.GetRowCellDisplayText(linha, "Quantidade Transferida")) - qtdAdicional)

                                Dim arzCodProduto As Decimal = Convert.ToDecimal(GridView1.GetRowCellDisplayText(linha, "Código Produto"))
                                Dim arzGuid As String = Convert.ToString(GridView1.GetRowCellDisplayText(linha, "GuidAdicional"))
                                VerificaAdicionais(arzCodProduto, arzSoma, arzGuid)

                            End If
                        End If
                    End If
                End If


            End If
            Exit Sub

        Catch ex As Exception
            MsgBox(ex.Message)
        Finally
            ' This runs on every exit, including the Exit Sub above and each nested call, so the
            ' grid is committed and totals recalculated after every row changes.
            CampoUpdate(True)
            FrmCalcula()
        End Try
    End Sub

    ''' <summary>
    ''' Scans every data row for add-ons of arzCodPai inside the same guid group and moves each one
    ''' whole, so its remaining amount changes sides in a single call. FrmColuna on an add-on calls
    ''' back here with that add-on's product code, so nested add-ons follow too.
    ''' </summary>
    Private Sub VerificaAdicionais(ByVal arzCodPai As Decimal, ByVal arzSoma As Boolean, Optional ByVal arzGuid As String = Nothing)
        For i = 0 To GridView1.DataRowCount - 1
            Dim Qtde As Double

            If System.Convert.ToString(GridView1.GetRowCellValue(i, "GuidAdicional")) = arzGuid And Convert.ToDecimal(GridView1.GetRowCellValue(i, "Código Adicional")) = arzCodPai Then
                If arzSoma Then
                    ' A fractional quantity moves whole, so 2.5 moves 2.5.
                    Qtde = System.Convert.ToDouble(GridView1.GetRowCellValue(i, "Quantidade"))
                Else
                    ' When returning, the whole transferred amount goes back; if it is 0,
                    ' FrmColuna's check for a value greater than 0 stops the move.
                    Qtde = System.Convert.ToDouble(GridView1.GetRowCellValue(i, "Quantidade Transferida"))
                End If
                ' Focus has to move to the add-on row first, because FrmColuna validates the
                ' focused row rather than its linha argument.
                CampoFocus(i)
                FrmColuna(i, arzSoma, True, Qtde)
            End If

        Next

    End Sub

    ''' <summary>
    ''' True when the focused row's "1/3" cell compares equal to True; a negative focused handle
    ''' gives False.
    ''' </summary>
    Private Function FrmDivide(ByVal Controle As Object) As Boolean
        Dim Resposta As Boolean = False


        Try
            If Controle.FocusedRowHandle < 0 Then Resposta = False : Exit Try

            Dim Estado As Object = Controle.GetRowCellValue(Controle.FocusedRowHandle, "1/3")
            If Estado = True Then Resposta = True : Exit Try

            Resposta = False

        Catch EX As Exception
            MsgBox(EX.Message)
        End Try

        Return Resposta

    End Function

    Private Sub btnSobeSobe_Click(sender As System.Object, e As System.EventArgs) Handles btnSobe.Click
        Try
            ' The up and down buttons only move row focus; no quantities change.
            AnteriorRegistro(GridView1)
        Catch ex As Exception

        End Try
    End Sub


    Private Sub btnDesce_Click(sender As System.Object, e As System.EventArgs) Handles btnDesce.Click
        Try
            ProximoRegistro(GridView1)
        Catch ex As Exception

        End Try
    End Sub

    ''' <summary>
    ''' Does nothing on an empty grid or when the first selected row is row 0; otherwise it focuses
    ''' the row above the first selected one, so selected row 5 moves focus to row 4.
    ''' </summary>
    Private Function AnteriorRegistro(ByVal GridView As Object) As Boolean

        Dim Resposta As Boolean = False

        Try

            If GridView.RowCount = 0 Then Resposta = False : Exit Try
            If GridView.GetSelectedRows()(0) = 0 Then Resposta = False : Exit Try

            GridView.FocusedRowHandle = GridView.GetSelectedRows()(0) - 1


        Catch ex As Exception
            MsgBox(ex.Message)
        End Try

        Return Resposta

    End Function

End Class
