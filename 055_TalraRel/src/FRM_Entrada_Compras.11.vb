' Partial form code for purchase entry that opens an item editor from the grid, switches the
' header tax and surcharge/discount fields between manual entry and per-item entry, and sets up
' the NFe menu from the license and INI settings. Enter or a double-click on GridControl1 runs
' FrmEdita, which copies the focused GridView2 row into a FRM_Compras_Seleciona_Produto dialog and
' then passes the row to CalculaLinha. The two per-item checkboxes are shared state: they decide
' which header fields are read-only and which fields the item dialog enables. Prepara_Campos_NFE
' ticks both boxes, and their CheckedChanged handlers then call PropertyCalcula.
Imports TalraRel.Util.FuncoesDados
Imports ClassesSelleRioNet
Imports Metodo = ClassesSelleRioNet.Compra
Imports Pedido = ClassesSelleRioNet.Pedido
Imports Microsoft.VisualBasic.Compatibility.VB6
Partial Public Class FRM_Entrada_Compras
    Inherits DevExpress.XtraEditors.XtraForm

    Public Structure ItensNFE
        Public Text As String
        Public Ultimo As String
    End Structure

    ''' <summary>
    ''' Returns True when the folder already exists or is created; Directory.CreateDirectory also
    ''' builds any missing parent folders. On an exception it shows the message, and the function
    ''' ends with the Boolean default, False.
    ''' </summary>
    Public Function VerificaCaminho(ByVal Caminho As String) As Boolean
        Try
            If System.IO.Directory.Exists(Caminho) = False Then
                System.IO.Directory.CreateDirectory(Caminho)
            End If
            Return True
        Catch ex As Exception
            MsgBox(ex.Message)
        End Try
    End Function

#Region "Funções do Grid"
    Private Sub GridControl1_KeyDown(ByVal sender As Object, ByVal e As System.Windows.Forms.KeyEventArgs) Handles GridControl1.KeyDown
        Try
            If e.KeyCode = Keys.Enter Or e.KeyCode = Keys.Enter Then
                FrmEdita()
            End If
        Catch ex As Exception

        End Try
    End Sub
    ''' <summary>
    ''' Returns False without opening anything when FocusedRowHandle is negative, meaning no data
    ''' row has focus. Otherwise it loads the dialog from the row's display texts, so the values
    ''' come from the formatted cell text rather than the underlying cell values.
    ''' </summary>
    Private Function FrmEdita() As Boolean
        Try
            FrmEdita = False
            If Me.GridView2.FocusedRowHandle < 0 Then Exit Function
            Dim Filtra_Produto As New FRM_Compras_Seleciona_Produto
            Filtra_Produto.arzEdicaoProduto = True
            Filtra_Produto.arzLinhaGrid = C_dblCampo(Me.GridView2.FocusedRowHandle)
            Filtra_Produto.arzCodigoProduto = Me.GridView2.GetRowCellDisplayText(Me.GridView2.FocusedRowHandle, "Código Produto")
            Filtra_Produto.arzQtd = C_dblCampo(Me.GridView2.GetRowCellDisplayText(Me.GridView2.FocusedRowHandle, "Quantidade"))
            Filtra_Produto.arzPrecoUn = C_dblCampo(Me.GridView2.GetRowCellDisplayText(Me.GridView2.FocusedRowHandle, "Preço"))
            Filtra_Produto.arzValor = C_dblCampo(Me.GridView2.GetRowCellDisplayText(Me.GridView2.FocusedRowHandle, "Valor"))
            Filtra_Produto.arzBaseCalculoICMS = C_dblCampo(Me.GridView2.GetRowCellDisplayText(Me.GridView2.FocusedRowHandle, "Base Calculo ICMS"))
            Filtra_Produto.arzValorICMS = C_dblCampo(Me.GridView2.GetRowCellDisplayText(Me.GridView2.FocusedRowHandle, "Valor ICMS"))
            Filtra_Produto.arzBaseCalculoICMSST = C_dblCampo(Me.GridView2.GetRowCellDisplayText(Me.GridView2.FocusedRowHandle, "Base Calculo ICMS ST"))
            Filtra_Produto.arzValorICMSST = C_dblCampo(Me.GridView2.GetRowCellDisplayText(Me.GridView2.FocusedRowHandle, "Valor ICMS ST"))
            Filtra_Produto.arzCFOP = Me.GridView2.GetRowCellDisplayText(Me.GridView2.FocusedRowHandle, "CFOP")
            Filtra_Produto.arzCST = Me.GridView2.GetRowCellDisplayText(Me.GridView2.FocusedRowHandle, "CST")
            Filtra_Produto.arzICMS = C_dblCampo(Me.GridView2.GetRowCellDisplayText(Me.GridView2.FocusedRowHandle, "Alíquota ICMS"))
            Filtra_Produto.arzTRIBUTO = Me.GridView2.GetRowCellDisplayText(Me.GridView2.FocusedRowHandle, "Tributo Compra")
            Filtra_Produto.arzIPI = C_dblCampo(Me.GridView2.GetRowCellDisplayText(Me.GridView2.FocusedRowHandle, "Valor IPI"))
            Filtra_Produto.arzAcrescimo = C_dblCampo(Me.GridView2.GetRowCellDisplayText(Me.GridView2.FocusedRowHandle, "Valor Acrescimo"))
            Filtra_Produto.arzDesconto = C_dblCampo(Me.GridView2.GetRowCellDisplayText(Me.GridView2.FocusedRowHandle, "Valor Desconto"))
            ' When taxes are entered per item, the header ICMS fields are read-only (see
            ' chkImpostoPorItem_CheckedChanged), so the item dialog has to enable its own ICMS and
            ' ICMS ST fields, and the reverse when the box is cleared.
            If chkImpostoPorItem.Checked = True Then
                Filtra_Produto.txtBaseICMS.Enabled = True
                Filtra_Produto.txtValorICMS.Enabled = True
                Filtra_Produto.txtValorICMSST.Enabled = True
                Filtra_Produto.txtBaseICMSST.Enabled = True
            Else
                Filtra_Produto.txtBaseICMS.Enabled = False
                Filtra_Produto.txtValorICMS.Enabled = False
                Filtra_Produto.txtValorICMSST.Enabled = False
                Filtra_Produto.txtBaseICMSST.Enabled = False
            End If
            ' Same pairing for surcharge and discount, except that the dialog fields are also
            ' hidden when these values are entered on the header.
            If chkAcrescimoDescontoPorItem.Checked = True Then
                Filtra_Produto.txtValorAcrescimo.Visible = True
                Filtra_Produto.txtValorAcrescimo.Enabled = True
                Filtra_Produto.txtValorDesconto.Visible = True
                Filtra_Produto.txtValorDesconto.Enabled = True
            Else
                Filtra_Produto.txtValorAcrescimo.Visible = False
                Filtra_Produto.txtValorAcrescimo.Enabled = False
                Filtra_Produto.txtValorDesconto.Visible = False
                Filtra_Produto.txtValorDesconto.Enabled = False
            End If
            ' ShowDialog blocks until the item dialog closes, so the flag reset, Dispose and the
            ' row recalculation below all run after the user has finished editing.
            Filtra_Produto.ShowDialog()
            Filtra_Produto.arzEdicaoProduto = False
            Filtra_Produto.Dispose()
            ' Commits pending edits on the focused row before CalculaLinha works on that same row
            ' handle.
            Me.GridView2.UpdateCurrentRow()
            CalculaLinha(Me.GridView2.FocusedRowHandle)
            Return True
        Catch ex As Exception
            MsgBox(ex.Message)
        End Try
    End Function
    ''' <summary>
    ''' Mouse counterpart of the Enter key handler. FrmEdita catches its own errors, so the empty
    ''' Catch here only covers anything thrown outside it.
    ''' </summary>
    Private Sub GridControl1_DoubleClick(ByVal sender As Object, ByVal e As System.EventArgs) Handles GridControl1.DoubleClick
        Try
            FrmEdita()
        Catch ex As Exception

        End Try
    End Sub
#End Region

#Region "NFE"
    Private Sub chkImpostoPorItem_CheckedChanged(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles chkImpostoPorItem.CheckedChanged
        Try
            ' Checking the box makes the header ICMS/ICMS ST boxes read-only and drops them from
            ' the Tab order, leaving those values to the per-item path. Clearing it makes them
            ' editable and reachable by Tab again.
            If Me.chkImpostoPorItem.Checked = True Then
                Me.txtValorICMS.ReadOnly = True
                Me.txtBaseICMS.ReadOnly = True
                Me.txtValorICMSST.ReadOnly = True
                Me.txtBaseICMSST.ReadOnly = True
                Me.txtValorICMS.TabStop = False
                Me.txtBaseICMS.TabStop = False
                Me.txtValorICMSST.TabStop = False
                Me.txtBaseICMSST.TabStop = False
            Else
                Me.txtValorICMS.ReadOnly = False
                Me.txtBaseICMS.ReadOnly = False
                Me.txtValorICMSST.ReadOnly = False
                Me.txtBaseICMSST.ReadOnly = False
                Me.txtValorICMS.TabStop = True
                Me.txtBaseICMS.TabStop = True
                Me.txtValorICMSST.TabStop = True
                Me.txtBaseICMSST.TabStop = True
            End If
            ' Runs on both branches, so totals are recalculated whichever mode was just selected.
            PropertyCalcula()
        Catch ex As Exception
            MsgBox(ex.Message)
        End Try
    End Sub
    Private Sub chkAcrescimoDescontoPorItem_CheckedChanged(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles chkAcrescimoDescontoPorItem.CheckedChanged
        Try
            ' Same read-only and TabStop switch as the tax checkbox, applied to the header
            ' surcharge and discount boxes.
            If Me.chkAcrescimoDescontoPorItem.Checked = True Then
                Me.txtAcrescimo.ReadOnly = True
                Me.txtDesconto.ReadOnly = True
                Me.txtAcrescimo.TabStop = False
                Me.txtDesconto.TabStop = False
            Else
                Me.txtAcrescimo.ReadOnly = False
                Me.txtDesconto.ReadOnly = False
                Me.txtAcrescimo.TabStop = True
                Me.txtDesconto.TabStop = True
            End If
            PropertyCalcula()
        Catch ex As Exception
            MsgBox(ex.Message)
        End Try
    End Sub
    ''' <summary>
    ''' Shared by both checkboxes, but the branch always tests chkImpostoPorItem. When it is
    ''' checked, focus jumps past the read-only ICMS boxes straight to freight. Otherwise it lands
    ''' on the editable ICMS base.
    ''' </summary>
    Private Sub chkImpostoPorItem_KeyDown(ByVal sender As Object, ByVal e As System.Windows.Forms.KeyEventArgs) Handles chkImpostoPorItem.KeyDown, chkAcrescimoDescontoPorItem.KeyDown
        Try
            If e.KeyCode = Keys.Enter Or e.KeyCode = Keys.Tab Then
                If Me.chkImpostoPorItem.Checked = True Then
                    Me.txtValorFrete.Focus()
                Else : Me.txtBaseICMS.Focus()
                End If
            End If
        Catch ex As Exception
            MsgBox(ex.Message)
        End Try
    End Sub

    Private Sub FRM_Entrada_Compras_Paint(ByVal sender As Object, ByVal e As System.Windows.Forms.PaintEventArgs) Handles Me.Paint
        Try
            ' FrmOpen acts as a one-shot flag: focus is set on RdTipoPedido on the first paint
            ' after it is raised and then cleared, so later repaints leave focus alone.
            If FrmOpen Then
                LimpaeFoco(Me.RdTipoPedido, False)
                FrmOpen = False
            End If
        Catch ex As Exception

        End Try
    End Sub

    ''' <summary>
    ''' Assigning Checked fires the CheckedChanged handlers only when the value actually changes. A
    ''' box that is already ticked is not reprocessed.
    ''' </summary>
    Private Function Prepara_Campos_NFE() As Boolean
        Try
            'Marca Imposto Por Item
            Me.chkImpostoPorItem.Checked = True

            'Marca Acrescimo Desconto Por Item
            Me.chkAcrescimoDescontoPorItem.Checked = True
            Prepara_Campos_NFE = True

        Catch ex As Exception
            MsgBox(ex.Message)
        End Try
    End Function

    Private Sub PbMenuOperacoesNFeMod1_Click(ByVal sender As System.Object, ByVal e As System.EventArgs)
        Try
            ' Stores "1" under section NFE, key Valor, in the configuration file named by
            ' UsarCLS.arqConfig. The Mod2 handler stores "0" under the same key.
            UsarCLS.WriteFileINI("NFE", "Valor", "1", UsarCLS.arqConfig)
        Catch ex As Exception
            MsgBox(ex.Message)
        End Try
    End Sub
    Private Sub PbMenuOperacoesNFeMod2_Click(ByVal sender As System.Object, ByVal e As System.EventArgs)
        Try
            UsarCLS.WriteFileINI("NFE", "Valor", "0", UsarCLS.arqConfig)
        Catch ex As Exception
            MsgBox(ex.Message)
        End Try
    End Sub
    Private Function ConfiguraMenusNFE() As Boolean
        Try
            ' Without the NFe license the menu is blocked and the function exits before any
            ' caption is read. With it, the menu is unlocked with F12 as its shortcut.
            If Licenca_NFe = True Then
                DesbloqueiaMenu(PbMenuOperacoesNFe, Shortcut.F12)
            Else
                BloqueiaMenu(PbMenuOperacoesNFe)
                Exit Function
            End If
            'ICMS ST no Total
            If CBool2(UsarCLS.CampoLeINI("NFE", "ICMSST no Total", "0", UsarCLS.arqConfig)) = True Then
                PbMenuOperacoesNFe_Configurar_IcmsST.Text = "ICMS ST no Total (Computar)"
            Else
                PbMenuOperacoesNFe_Configurar_IcmsST.Text = "ICMS ST no Total (Não Computar)"
            End If
            'IPI no Total
            If CBool2(UsarCLS.CampoLeINI("NFE", "IPI no Total", "0", UsarCLS.arqConfig)) = True Then
                PbMenuOperacoesNFe_Configurar_IPI.Text = "IPI no Total (Computar)"
            Else
                PbMenuOperacoesNFe_Configurar_IPI.Text = "IPI no Total (Não Computar)"
            End If
            'Acrescimo no Total
            If CBool2(UsarCLS.CampoLeINI("NFE", "Acrescimo no Total", "0", UsarCLS.arqConfig)) = True Then
                PbMenuOperacoesNFe_Configurar_Acrescimo.Text = "Acréscimo no Total (Computar)"
            Else
                PbMenuOperacoesNFe_Configurar_Acrescimo.Text = "Acréscimo no Total (Não Computar)"
            End If
            'Desconto no Total
            If CBool2(UsarCLS.CampoLeINI("NFE", "Desconto no Total", "0", UsarCLS.arqConfig)) = True Then
                PbMenuOperacoesNFe_Configurar_Desconto.Text = "Desconto no Total (Computar)"
            Else
                PbMenuOperacoesNFe_Configurar_Desconto.Text = "Desconto no Total (Não Computar)"
            End If
            'Frete no Total
            If CBool2(UsarCLS.CampoLeINI("NFE", "Frete no Total", "0", UsarCLS.arqConfig)) = True Then
                PbMenuOperacoesNFe_Configurar_Frete.Text = "Frete no Total (Computar)"
            Else
                PbMenuOperacoesNFe_Configurar_Frete.Text = "Frete no Total (Não Computar)"
            End If
        Catch ex As Exception
            MsgBox(ex.Message)
        End Try
    End Function
#End Region

End Class
