' Runs part of a purchase-entry form: it checks the invoice number, opens product selection,
' removes grid rows, spreads costs over items, prints the entry, and switches NF-e total settings.
' Editing events and row removal all call PropertyCalcula, so form totals follow every change.
' Printing uses the same grid as editing. ImprimeCompra writes a header block into every row and
' calls ConfiguraColunas(True) to group by it. It always calls ConfiguraColunas(False) afterwards
' to restore group and subgroup grouping. Each NF-e setting toggle is refused while the grid has
' rows, so a setting never changes on a note already being typed.
Imports ClassesMisterChefNet
Imports Util.Conversoes
Imports System.Text.RegularExpressions
Imports System.Data.SqlClient
Imports System.Security.Cryptography

Imports ClassesMisterChefNet.Configuracoes
Imports ClassesMisterChefNet.ClasseFuncoesGerais
Imports EmissorEletronico.Emissor

Imports System.Drawing.Printing
Imports DevExpress.XtraPrinting

Partial Public Class FRM_Entrada_Compras
  Inherits DevExpress.XtraEditors.XtraForm

  'Sobre este método
  'Utilização     : Trata a situação de um item após sua entrega.
  '                 Caso a quantidade entregue seja igual ou superior à quantidade do pedido, o item é removido de [Pedidos Compras].
  Private Function QuantidadeEntregueUpdate(Optional ByVal clsExecute As claConnection = Nothing) As Boolean
    ' The result is set to False before the Try, so an exception only shows its message and the
    ' caller still gets False.
    If IsNothing(clsExecute) Then clsExecute = New claConnection(Config.ConexaoDados)
    QuantidadeEntregueUpdate = False
    Try
      ' Only lines of this order whose delivered quantity has reached or passed the ordered
      ' quantity are deleted; lines still partly open stay. The order number goes through
      ' crtNumero before it is joined into the SQL.
      Dim SQL As String = "DELETE FROM [Pedidos Compras] WHERE [Nº Pedido] = " & crtNumero(txtNumeroPedidoEncomenda.Text) & " AND [Quantidade Entregue] >= [Quantidade Pedido]"
      ' The function returns whatever InserirAtualizaRegistro reports for this delete.
      If ClasseFuncoesGerais.InserirAtualizaRegistro(FuncoesDados.ConexaoFuncoesDados, SQL, Config.TemWEB) Then
        QuantidadeEntregueUpdate = True
      Else
        QuantidadeEntregueUpdate = False
      End If
    Catch ex As Exception
      MsgBox(ex.Message)
    End Try
  End Function

  ''' <summary>
  ''' Any failure while opening the product selection is shown to the user, not swallowed.
  ''' </summary>
  Private Sub btnMenuOperacoesProdutos_ItemClick(ByVal sender As System.Object, ByVal e As DevExpress.XtraBars.ItemClickEventArgs) Handles btnMenuOperacoesProdutos.ItemClick
    Try
      CarregaCardapio()
    Catch ex As Exception
      MsgBox(ex.Message)
    End Try
  End Sub

  Private Sub CarregaCardapio()
    Try
      ' The ICMS fields on the selection form are editable and reachable by Tab only when tax per
      ' item is checked. Discount and surcharge fields follow the per-item discount/surcharge
      ' checkbox the same way.
      Dim frm = New FRM_Compras_Seleciona_Produto
      If chkImpostoPorItem.Checked Then
        frm.txtBaseICMS.Enabled = True
        frm.txtBaseICMS.TabStop = True
        frm.txtValorICMS.Enabled = True
        frm.txtValorICMS.TabStop = True
        frm.txtValorICMSST.Enabled = True
        frm.txtValorICMSST.TabStop = True
        frm.txtBaseICMSST.Enabled = True
        frm.txtBaseICMSST.TabStop = True
      Else
        frm.txtBaseICMS.Enabled = False
        frm.txtBaseICMS.TabStop = False
        frm.txtValorICMS.Enabled = False
        frm.txtValorICMS.TabStop = False
        frm.txtValorICMSST.Enabled = False
        frm.txtValorICMSST.TabStop = False
        frm.txtBaseICMSST.Enabled = False
        frm.txtBaseICMSST.TabStop = False
      End If
      If chkAcrescimoDescontoPorItem.Checked Then
        frm.txtValorAcrescimo.Enabled = True
        frm.txtValorAcrescimo.TabStop = True
        frm.txtValorDesconto.Enabled = True
        frm.txtValorDesconto.TabStop = True
      Else
        frm.txtValorAcrescimo.Enabled = False
        frm.txtValorAcrescimo.TabStop = False
        frm.txtValorDesconto.Enabled = False
        frm.txtValorDesconto.TabStop = False
      End If


      ' The supplier code is passed through crtNumero and then Convert.ToInt32, so text that still
      ' cannot convert raises and is reported by the Catch.
      frm.CodigoFornecedor = Convert.ToInt32(crtNumero(txtCodigoFornecedor.Text))
      ' The dialog is modal, so Dispose runs only after the user closes it.
      frm.ShowDialog()
      frm.Dispose()
    Catch ex As Exception
      MsgBox(ex.Message)
    End Try
  End Sub

  Private Sub txtNumeroNotaFiscal_KeyDown(ByVal sender As Object, ByVal e As System.Windows.Forms.KeyEventArgs) Handles txtNumeroNotaFiscal.KeyDown
    Try
      Dim retorno As Boolean
      ' Only Enter is handled. An empty number keeps the cursor on the field, and in web mode the
      ' search is skipped and txtDataEntrada is passed to LimpaeFoco.
      If e.KeyCode = Keys.Enter Then
        If Trim(txtNumeroNotaFiscal.Text) = "" Then
          MsgBox("Nota fiscal obrigatória !", MsgBoxStyle.Exclamation, Config.paf_nome)
          LimpaeFoco(txtNumeroNotaFiscal, False)
          e.Handled = False
          Exit Sub
        End If
        If Config.TemWEB Then
          LimpaeFoco(txtDataEntrada, False)
          e.Handled = False
          Exit Sub
        End If
        ' The number, series, supplier CNPJ and store code go to CompraProcuraNF. True moves on to
        ' the entry date; False keeps the user on the invoice number.
        retorno = ComCLS.CompraProcuraNF(Config.ConexaoDados, Config.TemWEB, txtNumeroNotaFiscal.Text, txtSerieNota.Text, txtCNPJFornecedor.Text, ConfigLoja, 0)
        If retorno = True Then
          LimpaeFoco(txtDataEntrada, False)
          e.Handled = False
          Exit Sub
        Else
          LimpaeFoco(txtNumeroNotaFiscal, False)
          e.Handled = False
          Exit Sub
        End If
      End If
    Catch ex As Exception
      MsgBox(ex.Message)
    End Try
  End Sub


#Region "MENUS"

  Private Sub btnMenuCadastroComposicoes_ItemClick(ByVal sender As System.Object, ByVal e As DevExpress.XtraBars.ItemClickEventArgs) Handles btnMenuCadastroComposicoes.ItemClick
    Try
      ' CancelaTxtComposto runs before the compositions screen opens. Like the other menu handlers
      ' here, errors are swallowed without a message.
      CancelaTxtComposto()
      TelaCadastroComposicoes(False, Config.TemWEB)
    Catch ex As Exception
    End Try
  End Sub

  Private Sub btnMenuCadastroEstoque_ItemClick(ByVal sender As System.Object, ByVal e As DevExpress.XtraBars.ItemClickEventArgs) Handles btnMenuCadastroEstoque.ItemClick
    Try
      TelaCadastroEstoqueAuxiliar(False, Config.TemWEB)
    Catch ex As Exception
    End Try
  End Sub

  Private Sub btnMenuCadastroGrupoSubgrupo_ItemClick(ByVal sender As System.Object, ByVal e As DevExpress.XtraBars.ItemClickEventArgs) Handles btnMenuCadastroGrupoSubgrupo.ItemClick
    Try
      TelaCadastroGrupoSubgrupo(False, Config.TemWEB)
    Catch ex As Exception
    End Try
  End Sub

  Private Sub btnMenuCadastroProdutos_ItemClick(ByVal sender As System.Object, ByVal e As DevExpress.XtraBars.ItemClickEventArgs) Handles btnMenuCadastroProdutos.ItemClick
    Try
      TelaCadastroProdutos(False, Config.TemWEB, False, "", "", "", "", "")
    Catch ex As Exception
    End Try
  End Sub

  Private Sub btnMenuCadastroLojas_ItemClick(ByVal sender As System.Object, ByVal e As DevExpress.XtraBars.ItemClickEventArgs) Handles btnMenuCadastroLojas.ItemClick
    Try
      TelaCadastroLoja(False, Config.TemWEB)
    Catch ex As Exception
    End Try
  End Sub

  Private Sub btnMenuCancelarLinha_ItemClick(ByVal sender As System.Object, ByVal e As DevExpress.XtraBars.ItemClickEventArgs) Handles btnMenuCancelarLinha.ItemClick
    Try
      ' An empty argument makes FrmRemoveLinha ask for confirmation and remove the focused row.
      FrmRemoveLinha("")
    Catch ex As Exception
    End Try
  End Sub

#End Region

  Private Function FrmRemoveLinha(ByVal arzLinha As String) As Boolean
    FrmRemoveLinha = False
    Try
      ' An empty grid returns False at once, without a prompt.
      If GridView2.DataRowCount = 0 Then
        FrmRemoveLinha = False : Exit Function
      End If
      ' A non-empty argument is read as a row handle and deleted without asking. The prompt path
      ' below defaults to No.
      If Not SeVazio(arzLinha) Then
        GridView2.DeleteRow(CInt(arzLinha))
        ' Totals are recalculated after every deletion so the form never shows sums that include a
        ' removed row.
        PropertyCalcula()
        FrmRemoveLinha = True : Exit Function
      End If
      If MsgBox("Deseja remover o item selecionado ?", MsgBoxStyle.YesNo + MsgBoxStyle.Question + MsgBoxStyle.DefaultButton2, Config.paf_nome) = MsgBoxResult.No Then
        FrmRemoveLinha = False : Exit Function
      End If
      GridView2.DeleteRow(GridView2.FocusedRowHandle)
      PropertyCalcula()
      FrmRemoveLinha = True
    Catch ex As Exception
      MsgBox(ex.Message)
    End Try
  End Function


  ''' <summary>
  ''' Freight, surcharge, discount, insurance and ICMS ST changes all recalculate the totals; errors
  ''' during typing are ignored.
  ''' </summary>
  Private Sub txtValorFrete_TextChanged(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles txtValorFrete.TextChanged, txtAcrescimo.TextChanged, txtDesconto.TextChanged, txtValorSeguro.TextChanged, txtValorICMSST.TextChanged
    Try
      PropertyCalcula()
    Catch ex As Exception
    End Try
  End Sub

  Private Function ImprimeCompra(ByVal Print As Boolean) As Boolean
    Dim Link As PrintableComponentLink, RelatFornecedorComposto As String, Bonificado As String
    ImprimeCompra = False
    Try
      If chkBonificado.Checked = True Then
        Bonificado = "Sim"
      Else
        Bonificado = "Nao"
      End If
      ' The header is built as fixed-width text with C_fixoCampo. When the store code field is
      ' hidden, the configured store and trade name are printed instead.
      RelatFornecedorComposto = RelatFornecedorComposto + C_fixoCampo(txtFornecedor.Text, 100, 1) + ComCLS.PulaLinhaImpressao
      RelatFornecedorComposto = RelatFornecedorComposto + "nº Pedido : " + C_fixoCampo(txtPedido.Text, 9, 1) + "    nº Nota Fiscal: " + C_fixoCampo(txtNumeroNotaFiscal.Text, 10, 1) + "   Data Entrada: " + C_fixoCampo(txtDataEntrada.Text, 14, 1) + "    Bonificado: " + Bonificado + ComCLS.PulaLinhaImpressao
      RelatFornecedorComposto = RelatFornecedorComposto + "Transport.: " + C_fixoCampo(txtTransportadora.Text, 38, 1) + "    Frete por Conta: " + C_fixoCampo(cbFreteporConta.Text, 12, 1) + "   Placa: " + C_fixoCampo(txtPlacaVeiculo.Text, 10, 1) + ComCLS.PulaLinhaImpressao
      If txtCodigoLoja.Visible Then
        RelatFornecedorComposto = RelatFornecedorComposto + "Loja          : " + C_fixoCampo(txtCodigoLoja.Text, 4, 1) + " " + C_fixoCampo(txtLoja.Text, 100, 1) + ComCLS.PulaLinhaImpressao
      Else
        RelatFornecedorComposto = RelatFornecedorComposto + "Loja" & vbTab & "      : " + C_fixoCampo(ConfigLoja, 4, 1) + " " + C_fixoCampo(Config.ConfigNomeFantasia, 100, 1) + ComCLS.PulaLinhaImpressao
      End If

      RelatFornecedorComposto = RelatFornecedorComposto + ComCLS.PulaLinhaImpressao
      RelatFornecedorComposto = RelatFornecedorComposto + "Total de Produtos: " + C_fixoCampo(FormataPreco(C_dblCampo(txtTotalProdutos.Text)), 9, 1) + ComCLS.PulaLinhaImpressao
      RelatFornecedorComposto = RelatFornecedorComposto + "Total Nota Fiscal: " + C_fixoCampo(FormataPreco(C_dblCampo(txtTotalNota.Text)), 9, 1)
      ' The same header text is written into every row's Fornecedor cell. ConfiguraColunas(True)
      ' then groups by that column, so all rows fall into one group that shows the header.
      For intLinhaAtual As Integer = 0 To GridView2.DataRowCount - 1
        GridView2.SetRowCellValue(intLinhaAtual, "Fornecedor", RelatFornecedorComposto)
      Next

      ConfiguraColunas(True)
      ' The empty-grid check comes after grouping. Leaving here still runs the Finally, which
      ' restores the editing layout.
      If GridView2.DataRowCount = 0 Then
        MsgBox("Lista sem dados !", MsgBoxStyle.Exclamation, Config.paf_nome)
        Exit Function
      End If
      System.Windows.Forms.Cursor.Current = Cursors.WaitCursor
      Link = New PrintableComponentLink(New PrintingSystem())
      Link.Component = GridControl1
      ' TituloRelatorio and Figura are set before CreateDocument, which raises
      ' CreateReportHeaderArea.
      TituloRelatorio = "Entrada de Mercadorias"
      AddHandler Link.CreateReportHeaderArea, AddressOf Link_CreateInnerPageHeaderArea
      Dim pageFooterArea As New PageFooterArea()
      pageFooterArea.Content.Add("Página [Page #] of [Pages #]")
      pageFooterArea.LineAlignment = BrickAlignment.Near
      Dim ph As PageHeaderFooter
      ph = New PageHeaderFooter(Nothing, pageFooterArea)
      Figura = PictureBox1.Image
      Link.PageHeaderFooter = ph
      Link.Margins.Bottom = 10 ' Margem inferior
      Link.Margins.Top = 10 ' Margem superior
      Link.Margins.Left = 9 ' Margem esquerda
      Link.Margins.Right = 9 ' Margem direita
      Link.Landscape = True : Link.PrintingSystem.ShowMarginsWarning = False


      'Exibir visualização de página
      Link.CreateDocument()
      ' Printing goes to the print dialog only when a printer has been chosen. With none chosen,
      ' or when Print is False, a preview opens instead.
      If Print Then
        If ImpressoraEscolhida = "" Then
          Link.ShowPreviewDialog()
        Else
          Link.PrintDlg()
        End If
      Else
        Link.ShowPreviewDialog()
      End If
      ImprimeCompra = True

    Catch ex As Exception
      MsgBox(ex.Message)
    Finally
      ' The Finally restores the editing grouping, unhooks the header handler, and disposes the
      ' link and then its PrintingSystem, read before the link is disposed.
      ConfiguraColunas(False)
      If Link IsNot Nothing Then
        RemoveHandler Link.CreateReportHeaderArea, AddressOf Link_CreateInnerPageHeaderArea
        Dim ps As PrintingSystem = Link.PrintingSystem
        Link.Dispose()
        If ps IsNot Nothing Then ps.Dispose()
      End If
    End Try
    Exit Function
  End Function

  Private Sub ConfiguraColunas(ByVal Print As Boolean)
    Try
      ' BeginUpdate pairs with EndUpdate in the Finally, so the grid is unlocked even if a step
      ' fails. ClearGrouping first lets the group indexes start again at 0.
      GridControl1.BeginUpdate()
      GridView2.ClearGrouping()
      Dim intGroup As Integer = 0

      ' Each grouped column is shown, grouped at the next index, then hidden, leaving it only as a
      ' group level. Print mode groups by Fornecedor alone; edit mode groups by group, then
      ' subgroup.
      If Print = True Then
        ColunaFornecedor.Visible = True
        ColunaFornecedor.GroupIndex = intGroup
        ColunaFornecedor.Group()
        ColunaFornecedor.Visible = False
        intGroup = intGroup + 1
      Else
        ColunaFornecedor.Visible = False
      End If

      If Not Print = True Then
        ColGrupo.Visible = True
        ColGrupo.GroupIndex = intGroup
        ColGrupo.Group()
        ColGrupo.Visible = False
        intGroup = intGroup + 1
      Else
        ColGrupo.Visible = False
      End If

      If Not Print = True Then
        ColSubgrupo.Visible = True
        ColSubgrupo.GroupIndex = intGroup
        ColSubgrupo.Group()
        ColSubgrupo.Visible = False
        intGroup = intGroup + 1
      Else
        ColSubgrupo.Visible = False
      End If

      If Print = True Then
        ' Print mode uses a tall group row to hold the multi-line header from ImprimeCompra; edit
        ' mode sets it back to 0.
        GridView2.GroupRowHeight = 110
      Else
        GridView2.GroupRowHeight = 0
      End If
      GridView2.RefreshData()
    Catch ex As Exception
      MsgBox(ex.Message)
    Finally
      GridControl1.EndUpdate()
    End Try
  End Sub

  Private Sub chkBonificado_CheckedChanged(ByVal sender As Object, ByVal e As System.EventArgs) Handles chkBonificado.CheckedChanged
    Try
      ' The prompt appears only when the box becomes checked outside loading. Answering No
      ' unchecks it, which raises this event again with Checked False, so no second prompt
      ' appears.
      If chkBonificado.Checked And blnLoading = False Then
        If MsgBox("Confirma compra bonificada ?" & Chr(13) & "(Não sera gerado contas a pagar)", MsgBoxStyle.YesNo + MsgBoxStyle.Question + MsgBoxStyle.DefaultButton2, Config.paf_nome) = MsgBoxResult.No Then
          chkBonificado.Checked = False
          Exit Sub
        End If
      End If
    Catch ex As Exception
    End Try
  End Sub

  Private Function CustoRateiaProduto(ByVal Produto As String, ByVal Rateio As String, ByVal Item As String) As String
    CustoRateiaProduto = 0
    Try
      ' The item's share is Item × Rateio ÷ Produto, rounded to 2 places, so Item 50, Rateio 20
      ' and Produto 200 give 5.00. A Produto of zero returns 0.
      If C_decCampo(Produto) = 0 Then
        CustoRateiaProduto = 0 : Exit Function
      End If
      If chkAcrescimoDescontoPorItem.Checked Then
        ' With per-item surcharge and discount, the divisor becomes Produto − surcharge +
        ' discount. For example, 200 − 10 + 30 = 220, so 1000 ÷ 220 gives 4.55.
        CustoRateiaProduto = Math.Round(C_decCampo(C_decCampo(Item) * C_decCampo(Rateio)) / (C_decCampo(C_decCampo(Produto) - C_decCampo(txtAcrescimo.Text) + C_decCampo(txtDesconto.Text))), 2)
      Else
        CustoRateiaProduto = Math.Round(C_decCampo(C_decCampo(Item) * C_decCampo(Rateio)) / C_decCampo(Produto), 2)
      End If
    Catch ex As Exception
      MsgBox(ex.Message)
    End Try
  End Function

  Private Function CalculaPercentualProduto(ByVal Rateio As String, ByVal Item As String, ByVal IPI As String, ByVal IcmsSt As String, ByVal Desconto As String, ByVal Acrescimo As String, ByVal Seguro As String, ByVal frete As String) As String
    CalculaPercentualProduto = 0
    Try
      ' An item value of zero returns 0 without dividing.
      If C_dblCampo(Item) = 0 Then
        CalculaPercentualProduto = 0 : Exit Function
      Else
        ' The item plus IPI, ICMS ST, surcharge, insurance and freight, minus discount, is a
        ' percentage of Rateio. For example, Item 100, IPI 5, freight 10 and discount 15 give 100,
        ' which is 25 when Rateio is 400.
        CalculaPercentualProduto = (C_dblCampo(Item) + C_dblCampo(IPI) + C_dblCampo(IcmsSt) + C_dblCampo(Acrescimo) + C_dblCampo(Seguro) + C_dblCampo(frete) - C_dblCampo(Desconto)) * 100 / C_dblCampo(Rateio)
      End If

    Catch ex As Exception
      MsgBox(ex.Message)
    End Try
  End Function


  Private Sub txtPlano1_TextChanged(ByVal sender As Object, ByVal e As System.EventArgs) Handles txtPlano1.TextChanged
    Try
      ' When LimpaPlano2 is False, one clear of txtPlano2 is skipped; the flag is then set back to
      ' True for the next change.
      If LimpaPlano2 Then EmBranco(txtPlano2)
      LimpaPlano2 = True
    Catch ex As Exception
    End Try
  End Sub

  Private Sub btnMenuOperacoesNFe_Configurar_Acrescimo_ItemClick(ByVal sender As System.Object, ByVal e As DevExpress.XtraBars.ItemClickEventArgs) Handles btnMenuOperacoesNFe_Configurar_Acrescimo.ItemClick
    Try
      ' Switching is refused while the grid holds rows, so a note already being typed keeps the
      ' rule it started with.
      If GridView2.RowCount > 0 Then
        MsgBox("Não permitido configurar com NF em uso !", MsgBoxStyle.Exclamation, Config.paf_nome)
        Exit Sub
      End If

      ' The INI key is read with default "0" and flipped between "0" and "1". ConfiguraMenusNFE
      ' then refreshes the menus to show the new state.
      If CBool2(CampoLeINI("NFE", "Acrescimo no Total", "0", "C:\ms\misterchefnet\misterchefnet.ini")) = True Then
        ComCLS.WriteFileINI("NFE", "Acrescimo no Total", "0", "C:\ms\misterchefnet\misterchefnet.ini")
      Else
        ComCLS.WriteFileINI("NFE", "Acrescimo no Total", "1", "C:\ms\misterchefnet\misterchefnet.ini")
      End If
      ConfiguraMenusNFE()
    Catch ex As Exception
      MsgBox(ex.Message)
    End Try
  End Sub

  Private Sub btnMenuOperacoesNFe_Configurar_IcmsST_ItemClick(ByVal sender As System.Object, ByVal e As DevExpress.XtraBars.ItemClickEventArgs) Handles btnMenuOperacoesNFe_Configurar_IcmsST.ItemClick
    Try
      ' Same rule as the surcharge switch: it is blocked while rows exist, flips the ICMS ST key,
      ' and then refreshes the menus.
      If GridView2.RowCount > 0 Then
        MsgBox("Não permitido configurar com NF em uso !", MsgBoxStyle.Exclamation, Config.paf_nome)
        Exit Sub
      End If

      If CBool2(CampoLeINI("NFE", "ICMSST no Total", "0", "C:\ms\misterchefnet\misterchefnet.ini")) = True Then
        ComCLS.WriteFileINI("NFE", "ICMSST no Total", "0", "C:\ms\misterchefnet\misterchefnet.ini")
      Else
        ComCLS.WriteFileINI("NFE", "ICMSST no Total", "1", "C:\ms\misterchefnet\misterchefnet.ini")
      End If
      ConfiguraMenusNFE()
    Catch ex As Exception
      MsgBox(ex.Message)
    End Try
  End Sub

  Private Sub btnMenuOperacoesNFe_Configurar_IPI_ItemClick(ByVal sender As System.Object, ByVal e As DevExpress.XtraBars.ItemClickEventArgs) Handles btnMenuOperacoesNFe_Configurar_IPI.ItemClick
    Try
      ' Same rule again for the IPI key: it is blocked with rows in the grid, flips the value, and
      ' then refreshes the menus.
      If GridView2.RowCount > 0 Then
        MsgBox("Não permitido configurar com NF em uso !", MsgBoxStyle.Exclamation, Config.paf_nome)
        Exit Sub
      End If

      If CBool2(CampoLeINI("NFE", "IPI no Total", "0", "C:\ms\misterchefnet\misterchefnet.ini")) = True Then
        ComCLS.WriteFileINI("NFE", "IPI no Total", "0", "C:\ms\misterchefnet\misterchefnet.ini")
      Else
        ComCLS.WriteFileINI("NFE", "IPI no Total", "1", "C:\ms\misterchefnet\misterchefnet.ini")
      End If
      ConfiguraMenusNFE()
    Catch ex As Exception
      MsgBox(ex.Message)
    End Try
  End Sub
End Class
