' Part of the purchase-entry form. It edits the items in the note grid, switches ICMS, surcharge
' and discount between per-item and note-level entry, reads XML attribute lists into
' ListaItensNFe, and sets the NF-e menu captions from the dravedex INI file. Pressing Enter or
' double-clicking the grid opens FrmEdita, which copies the focused row into a
' FRM_Compras_Seleciona_Produto dialog, then commits the row and recalculates it with
' CalculaLinha. Each checkbox handler makes the form's note-level fields read-only when its mode
' is per-item, and FrmEdita enables the matching fields in the dialog, so each value is editable
' in only one place. Both checkbox handlers end by calling PropertyCalcula, so the totals follow
' every switch.
Imports System.ServiceModel
Imports System.Xml
Imports RenroNex.BasesNet

Imports ClassesDraveDex
Imports ClassesDraveDex.Configuracoes
Imports ClassesDraveDex.ClasseFuncoesGerais
Imports IntegracaoSocioTorcedor.ClasseIntegracao

Partial Public Class FRM_Entrada_Compras
    Inherits DevExpress.XtraEditors.XtraForm

    ''' <summary>
    ''' Opens the product registration screen, passing the note's product code, name and purchase
    ''' unit plus the supplier name and code typed on this form. It returns True whenever the call
    ''' finishes without an exception, whether or not a product was saved. Any exception is shown in
    ''' a message box and the result is False.
    ''' </summary>
    Private Function CadastroProdutoCarrega(ByVal CodigoProdutoNota As String, ByVal NomeProdutoNota As String, ByVal UnCompra As String) As Boolean
        Dim mOK As Boolean = False

        Try

            FuncoesDados.TelaCadastroProdutos(False, Config.TemWEB, True, CodigoProdutoNota, NomeProdutoNota, Me.txtFornecedor.Text, Me.txtCodigoFornecedor.Text, UnCompra)
            mOK = True

        Catch ex As Exception
            MsgBox(ex.Message)
        End Try

        Return mOK
    End Function

    ''' <summary>
    ''' Opens the catalog screen. When CadRefProd is empty, an empty reference and supplier 0 are
    ''' passed and Fornecedor is ignored. Exceptions are swallowed silently, so a failure looks the
    ''' same as closing the screen without a choice.
    ''' </summary>
    Private Function AbreCardapio(Optional ByVal CadRefProd As String = "", Optional ByVal Fornecedor As Integer = 0) As Boolean
        Dim mOK As Boolean = False

        Try

        If CadRefProd = "" Then
            FuncoesDados.TelaCardapio(1, "Compras", True, Config.TemWEB, "", False, "", 0, False)
        Else
            FuncoesDados.TelaCardapio(1, "Compras", True, Config.TemWEB, "", False, CadRefProd, Fornecedor, False)
        End If

        ' The selection is read back from the shared FuncoesDados.ArmazenaCodigoCardapio after the
        ' screen closes, so success means that value is non-empty.
        If FuncoesDados.ArmazenaCodigoCardapio <> "" Then
            mOK = True
        End If



        Catch ex As Exception
        End Try

        Return mOK
    End Function


    ''' <summary>
    ''' Returns True if the folder already existed or was created. CreateDirectory also creates any
    ''' missing parent folders. An invalid path or a refused creation is shown in a message box, and
    ''' the result is False.
    ''' </summary>
    Public Function VerificaCaminho(ByVal Caminho As String) As Boolean
        Dim mOK As Boolean = False

        Try

            If System.IO.Directory.Exists(Caminho) = False Then
                System.IO.Directory.CreateDirectory(Caminho)
            End If

            mOK = True

        Catch ex As Exception
            MsgBox(ex.Message)
        End Try

        Return mOK
    End Function


    ''' <summary>
    ''' Only Enter opens the item editor. Other keys pass through to the grid, and any exception
    ''' from the editor is ignored.
    ''' </summary>
    Private Sub GridControl1_KeyDown(ByVal sender As Object, ByVal e As System.Windows.Forms.KeyEventArgs) Handles GridControl1.KeyDown

        Try

            If e.KeyCode = Keys.Enter Or e.KeyCode = Keys.Enter Then
                FrmEdita()
                Exit Sub
            End If


        Catch ex As Exception
        End Try

    End Sub

    ''' <summary>
    ''' Edits the focused grid line through the selection dialog. The dialog's fields are loaded
    ''' from the row, and the per-item switches on this form decide which fields it may change.
    ''' Returns False when no row is focused or when an exception is shown.
    ''' </summary>
    Private Function FrmEdita() As Boolean
        Dim MOK As Boolean = False
        Dim frm As FRM_Compras_Seleciona_Produto

        Try

            ' A negative row handle means no data row is focused, so the dialog is not opened.
            If Me.GridView2.FocusedRowHandle < 0 Then
                MOK = False : Exit Function

            End If

            frm = New FRM_Compras_Seleciona_Produto
            frm.arzEdicaoProduto = True


            frm.arzLinhaGrid = Me.GridView2.FocusedRowHandle
            ' Values are copied as display text, so they arrive in the grid's formatting and not
            ' as raw cell values.
            frm.arzCodigoProduto = Me.GridView2.GetRowCellDisplayText(Me.GridView2.FocusedRowHandle, "Código Produto")

            frm.arzQtd = Me.GridView2.GetRowCellDisplayText(Me.GridView2.FocusedRowHandle, "Quantidade")
            frm.arzPrecoUn = Me.GridView2.GetRowCellDisplayText(Me.GridView2.FocusedRowHandle, "Preço")
            frm.arzValor = Me.GridView2.GetRowCellDisplayText(Me.GridView2.FocusedRowHandle, "Valor")
            frm.arzBaseCalculoICMS = Me.GridView2.GetRowCellDisplayText(Me.GridView2.FocusedRowHandle, "Base Calculo ICMS")
            frm.arzValorICMS = Me.GridView2.GetRowCellDisplayText(Me.GridView2.FocusedRowHandle, "Valor ICMS")
            frm.arzBaseCalculoICMSST = Me.GridView2.GetRowCellDisplayText(Me.GridView2.FocusedRowHandle, "Base Calculo ICMS ST")
            frm.arzValorICMSST = Me.GridView2.GetRowCellDisplayText(Me.GridView2.FocusedRowHandle, "Valor ICMS ST")
            frm.arzCFOP = Me.GridView2.GetRowCellDisplayText(Me.GridView2.FocusedRowHandle, "CFOP")
            frm.arzCST = Me.GridView2.GetRowCellDisplayText(Me.GridView2.FocusedRowHandle, "CST")

            ' The raw cell value is used here; a database null becomes False.
            frm.arzCSOSN_Entrada = IIf(IsDBNull(Me.GridView2.GetRowCellValue(Me.GridView2.FocusedRowHandle, "CSOSN_Entrada")) = True, False, Me.GridView2.GetRowCellValue(Me.GridView2.FocusedRowHandle, "CSOSN_Entrada"))

            frm.arzICMS = Me.GridView2.GetRowCellDisplayText(Me.GridView2.FocusedRowHandle, "Alíquota ICMS")

            frm.arzTRIBUTO = Me.GridView2.GetRowCellDisplayText(Me.GridView2.FocusedRowHandle, "Tributo Compra")
            frm.arzIPI = Me.GridView2.GetRowCellDisplayText(Me.GridView2.FocusedRowHandle, "Valor IPI")
            frm.arzAcrescimo = Me.GridView2.GetRowCellDisplayText(Me.GridView2.FocusedRowHandle, "Valor Acrescimo")
            frm.arzDesconto = Me.GridView2.GetRowCellDisplayText(Me.GridView2.FocusedRowHandle, "Valor Desconto")

            frm.arzBaseCalcPis = Me.GridView2.GetRowCellDisplayText(Me.GridView2.FocusedRowHandle, "BaseCalcPis")
            frm.arzTipoCalculoPis = Me.GridView2.GetRowCellDisplayText(Me.GridView2.FocusedRowHandle, "TipoCalcPis")
            frm.arzCstPis = Me.GridView2.GetRowCellDisplayText(Me.GridView2.FocusedRowHandle, "CstPis")
            frm.arzAliqPerPis = Me.GridView2.GetRowCellDisplayText(Me.GridView2.FocusedRowHandle, "AliqPerPis")
            frm.arzAliqValorPis = Me.GridView2.GetRowCellDisplayText(Me.GridView2.FocusedRowHandle, "AliqValorPis")
            frm.arzBaseCalcCofins = Me.GridView2.GetRowCellDisplayText(Me.GridView2.FocusedRowHandle, "BaseCalcCofins")
            frm.arzAliqValorCofins = Me.GridView2.GetRowCellDisplayText(Me.GridView2.FocusedRowHandle, "AliqValorCofins")
            frm.arzAliqPerCofins = Me.GridView2.GetRowCellDisplayText(Me.GridView2.FocusedRowHandle, "AliqPerCofins")
            frm.arzCstCofins = Me.GridView2.GetRowCellDisplayText(Me.GridView2.FocusedRowHandle, "CstCofins")
            frm.arzTipoCalcCofins = Me.GridView2.GetRowCellDisplayText(Me.GridView2.FocusedRowHandle, "TipoCalcCofins")

            ' The dialog's ICMS and ICMS ST fields are editable only in per-item mode. In that
            ' mode chkImpostoPorItem_CheckedChanged has made the matching note-level fields
            ' read-only.
            If Me.chkImpostoPorItem.Checked Then
                frm.txtBaseICMS.Enabled = True
                frm.txtValorICMS.Enabled = True
                frm.txtValorICMSST.Enabled = True
                frm.txtBaseICMSST.Enabled = True
            Else
                frm.txtBaseICMS.Enabled = False
                frm.txtValorICMS.Enabled = False
                frm.txtValorICMSST.Enabled = False
                frm.txtBaseICMSST.Enabled = False
            End If


            ' Surcharge and discount fields are shown in the dialog only when they are entered per
            ' item. Otherwise they are hidden and disabled.
            If Me.chkAcrescimoDescontoPorItem.Checked Then
                frm.txtValorAcrescimo.Visible = True
                frm.txtValorAcrescimo.Enabled = True
                frm.txtValorDesconto.Visible = True
                frm.txtValorDesconto.Enabled = True
            Else
                frm.txtValorAcrescimo.Visible = False
                frm.txtValorAcrescimo.Enabled = False
                frm.txtValorDesconto.Visible = False
                frm.txtValorDesconto.Enabled = False
            End If

            frm.CodigoFornecedor = FuncoesDados.crtNumero(Me.txtCodigoFornecedor.Text)

            ' Blocks until the user closes the dialog.
            frm.ShowDialog()

            ' The edit flag is cleared before the dialog is disposed.
            frm.arzEdicaoProduto = False
            frm.Dispose()

            ' The row's pending edits are committed first so that CalculaLinha works on the edited
            ' values.
            Me.GridView2.UpdateCurrentRow()

            CalculaLinha(Me.GridView2.FocusedRowHandle)

            MOK = True

        Catch ex As Exception
            MsgBox(ex.Message)
        End Try

        Return MOK

    End Function


    ''' <summary>
    ''' Has two modes. With SoContar True it only returns the number of elements named TagName.
    ''' Otherwise it fills ListaItensNFe with one "name=value" text per element, taken from the
    ''' attribute at position IdexAtributo. The count is returned as text, for example "3". Any
    ''' exception, such as an unreadable file or an element with no attribute at that position, is
    ''' shown and "" is returned.
    ''' </summary>
    Public Function ArqXmlLeListaAtributos(ByVal SoContar As Boolean, ByVal IdexAtributo As Integer, ByVal TagName As String, ByVal arqXml As String) As String
        Dim RetorLista As String = ""
        Dim i As Integer

        Try

            If SoContar = False Then

                ' Slots 0 through 1000 are blanked so entries from an earlier, longer list do not
                ' remain.
                For i = 0 To 1000
                    ListaItensNFe(i).Text = ""
                Next

                Dim doc As New XmlDocument()
                doc.Load(arqXml)

                Dim idlist As XmlNodeList
                idlist = doc.GetElementsByTagName(TagName)

                Dim idI As Integer = 0
                For Each DadosXML As XmlNode In idlist
                    ' Example: three elements whose first attribute is nItem 1, 2 and 3, read with
                    ' index 0, give "nItem=1", "nItem=2" and "nItem=3" in slots 0 to 2.
                    ListaItensNFe(idI).Text = DadosXML.Attributes.Item(IdexAtributo).Name & "=" & DadosXML.Attributes.Item(IdexAtributo).Value
                    idI += 1
                Next
                ' The count of valid entries is kept in slot 0's Ultimo, so readers know where the
                ' list ends.
                ListaItensNFe(0).Ultimo = idI
                RetorLista = idI

            Else

                Dim doc As New XmlDocument()
                doc.Load(arqXml)

                Dim idlist As XmlNodeList
                idlist = doc.GetElementsByTagName(TagName)

                ' In counting mode ListaItensNFe is left untouched.
                RetorLista = idlist.Count

            End If

        Catch ex As Exception
            MsgBox(ex.Message)
        End Try

        Return RetorLista

    End Function


    ''' <summary>
    ''' A double-click opens the same item editor as Enter, and errors are ignored.
    ''' </summary>
    Private Sub GridControl1_DoubleClick(ByVal sender As Object, ByVal e As System.EventArgs) Handles GridControl1.DoubleClick

        Try

            FrmEdita()

        Catch ex As Exception
        End Try

    End Sub

    ''' <summary>
    ''' When checked, the note-level ICMS and ICMS ST base and value become read-only and are
    ''' skipped by Tab, because they are then entered per item in FrmEdita. Unchecking reverses
    ''' this. Totals are recalculated in both cases.
    ''' </summary>
    Private Sub chkImpostoPorItem_CheckedChanged(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles chkImpostoPorItem.CheckedChanged

        Try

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

            Me.PropertyCalcula()

        Catch ex As Exception

            MsgBox(ex.Message)

        End Try

    End Sub

    ''' <summary>
    ''' Applies the same pattern to the note-level surcharge and discount fields.
    ''' </summary>
    Private Sub chkAcrescimoDescontoPorItem_CheckedChanged(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles chkAcrescimoDescontoPorItem.CheckedChanged

        Try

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

            Me.PropertyCalcula()

        Catch ex As Exception

            MsgBox(ex.Message)

        End Try


    End Sub

    ''' <summary>
    ''' Shared by both checkboxes. Enter or Tab moves focus according to chkImpostoPorItem alone,
    ''' even when the key came from chkAcrescimoDescontoPorItem. In per-item mode focus skips the
    ''' read-only ICMS fields and goes to freight.
    ''' </summary>
    Private Sub chkImpostoPorItem_KeyDown(ByVal sender As Object, ByVal e As System.Windows.Forms.KeyEventArgs) Handles chkImpostoPorItem.KeyDown, chkAcrescimoDescontoPorItem.KeyDown

        Try

            If e.KeyCode = Keys.Enter Or e.KeyCode = Keys.Tab Then

                If Me.chkImpostoPorItem.Checked = True Then

                    txtValorFrete.Focus()
                Else

                    txtBaseICMS.Focus()
                End If

            End If

        Catch ex As Exception

            MsgBox(ex.Message)
        End Try

    End Sub

    ''' <summary>
    ''' FrmOpen makes this run once. The first paint after the flag is set clears and focuses
    ''' RdTipoPedido, and later repaints do nothing.
    ''' </summary>
    Private Sub FRM_Entrada_Compras_Paint(ByVal sender As Object, ByVal e As System.Windows.Forms.PaintEventArgs) Handles MyBase.Paint

        Try

            If FrmOpen = True Then

                FuncoesDados.LimpaeFoco(RdTipoPedido, False)



                FrmOpen = False

            End If

        Catch ex As Exception

        End Try

    End Sub

    ''' <summary>
    ''' Setting both checkboxes raises their CheckedChanged handlers only if a value actually
    ''' changes. When a box is already checked, no read-only switch or recalculation happens here.
    ''' </summary>
    Private Function Prepara_Campos_NFE() As Boolean
        Dim mOK As Boolean

        Try


            Me.chkImpostoPorItem.Checked = True
            Me.chkAcrescimoDescontoPorItem.Checked = True
            mOK = True

        Catch ex As Exception

            MsgBox(ex.Message)
        End Try

        Return mOK
    End Function

    Private Sub PbMenuOperacoesNFeMod1_Click(ByVal sender As Object, ByVal e As System.EventArgs)

        Try

            ' Stores "1" under NFE/Valor in the INI file; the Mod2 handler below stores "0".
            FuncoesDados.ComCLS.WriteFileINI("NFE", "Valor", "1", "C:\ms\dravedex\dravedex.ini")

        Catch ex As Exception

            MsgBox(ex.Message)

        End Try
    End Sub

    Private Sub PbMenuOperacoesNFeMod2_Click(ByVal sender As Object, ByVal e As System.EventArgs)

        Try

            FuncoesDados.ComCLS.WriteFileINI("NFE", "Valor", "0", "C:\ms\dravedex\dravedex.ini")

        Catch ex As Exception

            MsgBox(ex.Message)

        End Try
    End Sub

    ''' <summary>
    ''' Enables the NF-e menu only when the NF-e license flag is set. Without the license it blocks
    ''' the menu and returns early, leaving the captions unchanged.
    ''' </summary>
    Private Function ConfiguraMenusNFE() As Boolean
        Dim mOK As Boolean

        Try
            'DESBLOQUEA MENU NFE
            If FuncoesDados.Licenca_NFe = True Then

                FuncoesDados.DesbloqueiaMenu(cboMenuOperacoesNFe, Shortcut.None)
            Else

                FuncoesDados.BloqueiaMenu(cboMenuOperacoesNFe)
                Exit Function
            End If

            ' Each of the five INI keys defaults to "0" when missing, so that option's caption
            ' then reads "Não Computar".
            If FuncoesDados.CBool2(CampoLeINI("NFE", "ICMSST no Total", "0", "C:\ms\dravedex\dravedex.ini")) = True Then

                btnMenuOperacoesNFe_Configurar_IcmsST.Caption = "ICMS ST no Total (Computar)"
            Else

                btnMenuOperacoesNFe_Configurar_IcmsST.Caption = "ICMS ST no Total (Não Computar)"
            End If

            If FuncoesDados.CBool2(CampoLeINI("NFE", "IPI no Total", "0", "C:\ms\dravedex\dravedex.ini")) = True Then

                btnMenuOperacoesNFe_Configurar_IPI.Caption = "IPI no Total (Computar)"
            Else

                btnMenuOperacoesNFe_Configurar_IPI.Caption = "IPI no Total (Não Computar)"
            End If

            If FuncoesDados.CBool2(CampoLeINI("NFE", "Acrescimo no Total", "0", "C:\ms\dravedex\dravedex.ini")) = True Then

                btnMenuOperacoesNFe_Configurar_Acrescimo.Caption = "Acréscimo no Total (Computar)"
            Else

                btnMenuOperacoesNFe_Configurar_Acrescimo.Caption = "Acréscimo no Total (Não Computar)"
            End If

            If FuncoesDados.CBool2(CampoLeINI("NFE", "Desconto no Total", "0", "C:\ms\dravedex\dravedex.ini")) = True Then

                btnMenuOperacoesNFe_Configurar_Desconto.Caption = "Desconto no Total (Computar)"
            Else

                btnMenuOperacoesNFe_Configurar_Desconto.Caption = "Desconto no Total (Não Computar)"
            End If

            If FuncoesDados.CBool2(CampoLeINI("NFE", "Frete no Total", "0", "C:\ms\dravedex\dravedex.ini")) = True Then

                btnMenuOperacoesNFe_Configurar_Frete.Caption = "Frete no Total (Computar)"
            Else

                btnMenuOperacoesNFe_Configurar_Frete.Caption = "Frete no Total (Não Computar)"
            End If

        Catch ex As Exception

            MsgBox(ex.Message)
        End Try

        Return mOK
    End Function

    ''' <summary>
    ''' An empty model leaves the NF-e key field as it is. A numeric model other than 55 clears and
    ''' disables the field, 55 enables it, and any non-numeric text clears and disables it. Example:
    ''' typing "5" and then "55" first clears the key and then re-enables it empty.
    ''' </summary>
    Private Sub txtModeloNota_TextChanged(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles txtModeloNota.TextChanged

        If Me.txtModeloNota.Text <> "" Then

            If IsNumeric(Me.txtModeloNota.Text) = True Then

                If CDbl(Me.txtModeloNota.Text) <> 55 Then

                    Me.txtChaveNFe.Text = ""
                    Me.txtChaveNFe.Enabled = False
                Else

                    Me.txtChaveNFe.Enabled = True
                End If
            Else

                Me.txtChaveNFe.Text = ""
                Me.txtChaveNFe.Enabled = False
            End If

        End If

    End Sub

End Class
