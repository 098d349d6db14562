' Prints the purchase entry grid, switches the NFe total settings, imports an NFe XML file into a
' new order, and supplies cost apportionment and field formatting helpers. To print, ImprimeCompra
' writes one header text into the Fornecedor cell of every row and calls ConfiguraColunas(True),
' so the grid groups on that column and each printed page starts with that header. Its Finally
' block calls ConfiguraColunas(False) to restore the on-screen grouping by group and subgroup. The
' menu toggles and LeDadoNFe refuse to run while the grid has rows or an order is open, and they
' rely on the form state PedidoIniciado and the INI file at arqConfig.
Imports Pelvatra.PowerTouch
Imports DevExpress.XtraEditors
Imports DevExpress.XtraGrid.Views.Grid
Imports DevExpress.XtraGrid.Columns
Imports DevExpress.XtraPrinting
Imports Xceed.Chart.Standard
Imports System.Data.SqlClient
Partial Public Class FRM_Entrada_Compras
    Inherits XtraForm

#Region "Rotinas de Impressão"

    ''' <summary>
    ''' Returns True only after the document is built and shown or printed. An empty grid or any
    ''' exception leaves it False.
    ''' </summary>
    Private Function ImprimeCompra(ByVal Print As Boolean) As Boolean
        ImprimeCompra = False
        Dim Texto As String
        Dim phf As PageHeaderFooter
        Dim p_foot As PageFooterArea
        Dim link As PrintableComponentLink
        Try
            Dim Bonificado As String
            If chkBonificado.Checked Then
                Bonificado = "Sim"
            Else
                Bonificado = "Nao"
            End If
            ' The header is one string with lines joined by PulaLinhaImpressao. C_fixoCampo(text,
            ' width, 1) pads or cuts each value to a fixed width so the labels line up.
            Texto = Texto & FuncoesDados.UsarCLS.C_fixoCampo(txtFornecedor.Text, 100, 1) & FuncoesDados.UsarCLS.PulaLinhaImpressao
            Texto = Texto & "nº Pedido : " & FuncoesDados.UsarCLS.C_fixoCampo(txtPedido.Text, 9, 1) & "    nº Nota Fiscal: " & FuncoesDados.UsarCLS.C_fixoCampo(txtNumeroNotaFiscal.Text, 10, 1) & "   Data Entrada: " & FuncoesDados.UsarCLS.C_fixoCampo(txtDataEntrada.Text, 14, 1) & "    Bonificado: " & Bonificado & FuncoesDados.UsarCLS.PulaLinhaImpressao
            Texto = Texto & "Transport.: " & FuncoesDados.UsarCLS.C_fixoCampo(txtTransportadora.Text, 38, 1) & "    Frete por Conta: " & FuncoesDados.UsarCLS.C_fixoCampo(cbFreteporConta.Text, 12, 1) & "   Placa: " & FuncoesDados.UsarCLS.C_fixoCampo(txtPlacaVeiculo.Text, 10, 1) & FuncoesDados.UsarCLS.PulaLinhaImpressao

            ' When the store code field is visible, the store comes from the form fields.
            ' Otherwise it comes from the configured store code and trade name.
            If txtCodigoLoja.Visible Then
                Texto = Texto & "Loja          : " & FuncoesDados.UsarCLS.C_fixoCampo(txtCodigoLoja.Text, 4, 1) & " " & FuncoesDados.UsarCLS.C_fixoCampo(txtLoja.Text, 100, 1) & FuncoesDados.UsarCLS.PulaLinhaImpressao
            Else
                Texto = Texto & "Loja" & vbTab & "      : " & FuncoesDados.UsarCLS.C_fixoCampo(FuncoesDados.UsarCLS.ConfigLoja, 4, 1) & " " & FuncoesDados.UsarCLS.C_fixoCampo(FuncoesDados.UsarCLS.ConfigNomeFantasia, 100, 1) & FuncoesDados.UsarCLS.PulaLinhaImpressao
            End If

            Texto = Texto & FuncoesDados.UsarCLS.PulaLinhaImpressao
            Texto = Texto & "Total de Produtos: " & FuncoesDados.UsarCLS.C_fixoCampo(FuncoesDados.FormataPreco(FuncoesDados.C_dblCampo(txtTotalProdutos.Text)), 9, 1) & FuncoesDados.UsarCLS.PulaLinhaImpressao
            Texto = Texto & "Total Nota Fiscal: " & FuncoesDados.UsarCLS.C_fixoCampo(FuncoesDados.FormataPreco(FuncoesDados.C_dblCampo(txtTotalNota.Text)), 9, 1)

            ' Every row gets the same header text, so grouping on this column yields one group,
            ' and its group row shows the whole header. With zero rows the loop does nothing.
            For a As Integer = 0 To GridView2.DataRowCount - 1
                GridView2.SetRowCellValue(a, "Fornecedor", Texto)
            Next

            ' Grouping is switched to print mode before the empty check. The Finally block still
            ' restores it when the function exits early.
            ConfiguraColunas(True)

            If GridView2.DataRowCount = 0 Then
                MsgBox("Lista sem dados !", vbExclamation, FuncoesDados.UsarCLS.paf_nome)
                Exit Function
            End If

            Cursor.Current = System.Windows.Forms.Cursors.WaitCursor

            ' The link owns a new PrintingSystem, and both are disposed in Finally.
            link = New PrintableComponentLink(New PrintingSystem)
            link.Component = GridControl1

            ' These form-level values are set before CreateDocument, which raises
            ' CreatePageHeaderArea, so they are in place when the header handler runs.
            TituloRelatorio = "Entrada de Mercadorias"

            AddHandler link.CreatePageHeaderArea, AddressOf FuncoesDados.Link_CreatePageHeaderArea
            p_foot = New DevExpress.XtraPrinting.PageFooterArea()
            ' DevExpress replaces the [Page #] and [Pages #] placeholders with the current page
            ' number and the page count.
            p_foot.Content.Add("Página [Page #] of [Pages #]")
            p_foot.LineAlignment = DevExpress.XtraPrinting.BrickAlignment.Near
            ' Only the footer is given here. The header area comes from the CreatePageHeaderArea
            ' handler.
            phf = New PageHeaderFooter(Nothing, p_foot)

            Figura = Me.PictureBox1.Image

            link.PageHeaderFooter = phf

            ' DevExpress margins are in hundredths of an inch, so the top margin leaves room for
            ' the page header.
            link.Margins.Bottom = 70
            link.Margins.Top = 110
            link.Margins.Left = 10
            link.Margins.Right = 10
            link.Landscape = False
            link.PrintingSystem.ShowMarginsWarning = False

            link.CreateDocument()
            ' A preview is shown when Print is False, or when Print is True and no printer is
            ' chosen. The print dialog opens only when Print is True and ImpressoraEscolhida is
            ' set.
            If Print Then
                If ImpressoraEscolhida = "" Then
                    link.ShowPreviewDialog()
                Else
                    link.PrintDlg()
                End If
            Else
                link.ShowPreviewDialog()
            End If
            ImprimeCompra = True

        Catch ex As Exception
            MsgBox(ex.Message)
        Finally
            ConfiguraColunas(False)
            ' The link is Nothing when the function leaves before creating it, for example on the
            ' empty list. The PrintingSystem is taken before the link is disposed so it can be
            ' disposed as well.
            If link IsNot Nothing Then
                RemoveHandler link.CreatePageHeaderArea, AddressOf FuncoesDados.Link_CreatePageHeaderArea
                Dim ps As PrintingSystem = link.PrintingSystem
                link.Dispose()
                If ps IsNot Nothing Then ps.Dispose()
            End If
        End Try
    End Function

    ''' <summary>
    ''' With Print True, rows are grouped only by Fornecedor at level 0 and the group and subgroup
    ''' columns are hidden. With Print False, rows are grouped by ColGrupo at level 0 and
    ''' ColSubgrupo at level 1. Level keeps the group indexes consecutive.
    ''' </summary>
    Private Sub ConfiguraColunas(ByVal Print As Boolean)
        Try
            GridControl1.BeginUpdate()
            ' Clearing first stops the previous mode's groups from stacking with the new ones.
            GridView2.ClearGrouping()
            Dim Level As Integer = 0
            If Print Then
                'Colunas com grupos
                ColunaFornecedor.Visible = True
                ColunaFornecedor.GroupIndex = Level
                ColunaFornecedor.Group()
                ColunaFornecedor.Visible = False
                Level += 1
            Else
                ColunaFornecedor.Visible = False
            End If
            If Not Print Then
                ColGrupo.Visible = True
                ColGrupo.GroupIndex = Level
                ColGrupo.Group()
                ColGrupo.Visible = False
                Level += 1
            Else
                ColGrupo.Visible = False
            End If
            If Not Print Then
                ColSubgrupo.Visible = True
                ColSubgrupo.GroupIndex = Level
                ColSubgrupo.Group()
                ColSubgrupo.Visible = False
                Level += 1
            Else
                ColSubgrupo.Visible = False
            End If
            ' A tall group row leaves room for the multi-line header in print mode. Zero gives the
            ' default height on screen.
            If Print Then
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

#End Region

    ''' <summary>
    ''' Answering No unchecks the box, which raises this event again with Checked False, so the
    ''' question is not asked twice. Exceptions are ignored here.
    ''' </summary>
    Private Sub chkBonificado_CheckedChanged(ByVal sender As Object, ByVal e As System.EventArgs) Handles chkBonificado.CheckedChanged
        Try
            If chkBonificado.Checked Then
                If MsgBox("Confirma compra bonificada ?" & Chr(13) & "(Não sera gerado contas a pagar)", vbQuestion + vbYesNo + vbDefaultButton2, FuncoesDados.UsarCLS.paf_nome) = vbNo Then chkBonificado.Checked = False
            End If
        Catch ex As Exception
        End Try
    End Sub

#Region " Abertura da Nota Fiscal Eletrônica NFe "

    ''' <summary>
    ''' Returns the share of Rateio that falls on one item, in proportion to the item's value over
    ''' the products total. Example: Produto 1000, Item 250, Rateio 40 gives 250*40/1000 = 10. With
    ''' per-item surcharge and discount, Acrescimo 50 and Desconto 20 make the divisor 1000-50+20 =
    ''' 970, giving about 10.31. The result is a Double turned into the String return value, and a
    ''' zero products total returns 0.
    ''' </summary>
    Private Function CustoRateiaProduto(ByVal Produto As String, ByVal Rateio As String, ByVal Item As String) As String
        CustoRateiaProduto = 0
        Try
            If C_dblCampo(Produto) = 0 Then CustoRateiaProduto = 0 : Exit Function
            If chkAcrescimoDescontoPorItem.Checked Then
                CustoRateiaProduto = C_dblCampo(C_dblCampo(Item) * C_dblCampo(Rateio)) / C_dblCampo(C_dblCampo(Produto) - C_dblCampo(txtAcrescimo.Text) + C_dblCampo(txtDesconto.Text))
            Else
                CustoRateiaProduto = C_dblCampo(C_dblCampo(Item) * C_dblCampo(Rateio)) / C_dblCampo(Produto)
            End If
        Catch ex As Exception
            MsgBox(ex.Message)
        End Try
    End Function

    ''' <summary>
    ''' Adds IPI, ICMS ST, surcharge, insurance and freight to the item value, subtracts the
    ''' discount, and expresses the result as a percentage of Rateio. Example: Item 100, IPI 10,
    ''' freight 5, discount 15, Rateio 400 gives (100+10+5-15)*100/400 = 25. A zero Item returns 0
    ''' whatever the other values are.
    ''' </summary>
    Private Function CalculaPercentualProduto(ByVal Rateio As String, ByVal Item As String, ByVal IPI As String, ByVal IcmsSt As String, ByVal Desconto As String, ByVal Acrescimo As String, ByVal Seguro As String, ByVal frete As String) As String
        CalculaPercentualProduto = 0
        Try
            If C_dblCampo(Item) = 0 Then CalculaPercentualProduto = 0 : Exit Function
            CalculaPercentualProduto = ((C_dblCampo(Item) + C_dblCampo(IPI) + C_dblCampo(IcmsSt) + C_dblCampo(Acrescimo) + C_dblCampo(Seguro) + C_dblCampo(frete) - C_dblCampo(Desconto)) * 100) / C_dblCampo(Rateio)
        Catch ex As Exception
            MsgBox(ex.Message)
        End Try
    End Function

    ''' <summary>
    ''' Any change to txtPlano1 clears txtPlano2 unless LimpaPlano2 is False. The flag is then set
    ''' back to True, so a caller that sets it False keeps txtPlano2 for exactly one change.
    ''' </summary>
    Private Sub txtPlano1_TextChanged(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles txtPlano1.TextChanged
        Try
            If LimpaPlano2 Then EmBranco(Me.txtPlano2)
            LimpaPlano2 = True
        Catch ex As Exception
        End Try
    End Sub

    ''' <summary>
    ''' The setting can only be switched while the grid is empty. The handler writes the opposite of
    ''' the stored flag and then rebuilds the NFe menus from the file.
    ''' </summary>
    Private Sub PbMenuOperacoesNFe_Configurar_Acrescimo_Click(ByVal sender As Object, ByVal e As System.EventArgs) Handles PbMenuOperacoesNFe_Configurar_Acrescimo.Click
        Try
            If Me.GridView2.RowCount > 0 Then
                MsgBox("Não permitido configurar com NF em uso !", MsgBoxStyle.Exclamation, FuncoesDados.UsarCLS.paf_nome)
                Exit Sub
            End If
            ' The default "0" makes a missing key count as off, so the first click writes "1".
            If CBool2(FuncoesDados.UsarCLS.CampoLeINI("NFE", "Acrescimo no Total", "0", FuncoesDados.UsarCLS.arqConfig)) Then
                FuncoesDados.UsarCLS.WriteFileINI("NFE", "Acrescimo no Total", "0", FuncoesDados.UsarCLS.arqConfig)
            Else
                FuncoesDados.UsarCLS.WriteFileINI("NFE", "Acrescimo no Total", "1", FuncoesDados.UsarCLS.arqConfig)
            End If
            ConfiguraMenusNFE()
        Catch ex As Exception
            MsgBox(ex.Message)
        End Try
    End Sub

    ''' <summary>
    ''' This uses the same toggle pattern for the "ICMSST no Total" key.
    ''' </summary>
    Private Sub PbMenuOperacoesNFe_Configurar_IcmsST_Click(ByVal sender As Object, ByVal e As System.EventArgs) Handles PbMenuOperacoesNFe_Configurar_IcmsST.Click
        Try
            If Me.GridView2.RowCount > 0 Then
                MsgBox("Não permitido configurar com NF em uso !", MsgBoxStyle.Exclamation, FuncoesDados.UsarCLS.paf_nome)
                Exit Sub
            End If
            If CBool2(FuncoesDados.UsarCLS.CampoLeINI("NFE", "ICMSST no Total", "0", FuncoesDados.UsarCLS.arqConfig)) Then
                FuncoesDados.UsarCLS.WriteFileINI("NFE", "ICMSST no Total", "0", FuncoesDados.UsarCLS.arqConfig)
            Else
                FuncoesDados.UsarCLS.WriteFileINI("NFE", "ICMSST no Total", "1", FuncoesDados.UsarCLS.arqConfig)
            End If
            ConfiguraMenusNFE()
        Catch ex As Exception
            MsgBox(ex.Message)
        End Try
    End Sub

    ''' <summary>
    ''' This uses the same toggle pattern for the "IPI no Total" key.
    ''' </summary>
    Private Sub PbMenuOperacoesNFe_Configurar_IPI_Click(ByVal sender As Object, ByVal e As System.EventArgs) Handles PbMenuOperacoesNFe_Configurar_IPI.Click
        Try
            If Me.GridView2.RowCount > 0 Then
                MsgBox("Não permitido configurar com NF em uso !", MsgBoxStyle.Exclamation, FuncoesDados.UsarCLS.paf_nome)
                Exit Sub
            End If
            If CBool2(FuncoesDados.UsarCLS.CampoLeINI("NFE", "IPI no Total", "0", FuncoesDados.UsarCLS.arqConfig)) Then
                FuncoesDados.UsarCLS.WriteFileINI("NFE", "IPI no Total", "0", FuncoesDados.UsarCLS.arqConfig)
            Else
                FuncoesDados.UsarCLS.WriteFileINI("NFE", "IPI no Total", "1", FuncoesDados.UsarCLS.arqConfig)
            End If
            ConfiguraMenusNFE()
        Catch ex As Exception
            MsgBox(ex.Message)
        End Try
    End Sub

    ''' <summary>
    ''' This uses the same toggle pattern for the "Desconto no Total" key.
    ''' </summary>
    Private Sub PbMenuOperacoesNFe_Configurar_Desconto_Click(ByVal sender As Object, ByVal e As System.EventArgs) Handles PbMenuOperacoesNFe_Configurar_Desconto.Click
        Try
            If Me.GridView2.RowCount > 0 Then
                MsgBox("Não permitido configurar com NF em uso !", MsgBoxStyle.Exclamation, FuncoesDados.UsarCLS.paf_nome)
                Exit Sub
            End If
            If CBool2(FuncoesDados.UsarCLS.CampoLeINI("NFE", "Desconto no Total", "0", FuncoesDados.UsarCLS.arqConfig)) Then
                FuncoesDados.UsarCLS.WriteFileINI("NFE", "Desconto no Total", "0", FuncoesDados.UsarCLS.arqConfig)
            Else
                FuncoesDados.UsarCLS.WriteFileINI("NFE", "Desconto no Total", "1", FuncoesDados.UsarCLS.arqConfig)
            End If
            ConfiguraMenusNFE()
        Catch ex As Exception
            MsgBox(ex.Message)
        End Try
    End Sub

    ''' <summary>
    ''' This uses the same toggle pattern for the "Frete no Total" key.
    ''' </summary>
    Private Sub PbMenuOperacoesNFe_Configurar_Frete_Click(ByVal sender As Object, ByVal e As System.EventArgs) Handles PbMenuOperacoesNFe_Configurar_Frete.Click
        Try
            If Me.GridView2.RowCount > 0 Then
                MsgBox("Não permitido configurar com NF em uso !", MsgBoxStyle.Exclamation, FuncoesDados.UsarCLS.paf_nome)
                Exit Sub
            End If
            If CBool2(FuncoesDados.UsarCLS.CampoLeINI("NFE", "Frete no Total", "0", FuncoesDados.UsarCLS.arqConfig)) Then
                FuncoesDados.UsarCLS.WriteFileINI("NFE", "Frete no Total", "0", FuncoesDados.UsarCLS.arqConfig)
            Else
                FuncoesDados.UsarCLS.WriteFileINI("NFE", "Frete no Total", "1", FuncoesDados.UsarCLS.arqConfig)
            End If
            ConfiguraMenusNFE()
        Catch ex As Exception
            MsgBox(ex.Message)
        End Try
    End Sub

    ''' <summary>
    ''' The import runs only when Licenca_NFe is set. Its Boolean result and any exception are
    ''' ignored.
    ''' </summary>
    Private Sub PbMenuOperacoesNFe_Importar_Click(ByVal sender As Object, ByVal e As System.EventArgs) Handles PbMenuOperacoesNFe_Importar.Click
        Try
            If Licenca_NFe Then
                LeDadoNFe()
            End If
        Catch ex As Exception
        End Try
    End Sub

    ''' <summary>
    ''' Returns True only when an XML file was chosen, an order was started and PreencheCamposNFe
    ''' succeeded. Every earlier exit returns False.
    ''' </summary>
    Private Function LeDadoNFe() As Boolean
        LeDadoNFe = False
        Dim arquivo As String
        Dim ArquivoOrigem As String
        Dim CaminhoArquivoDestino As String
        Try
            If PedidoIniciado Then
                MsgBox("Encerre o pedido antes de iniciar um novo !", MsgBoxStyle.Exclamation, FuncoesDados.UsarCLS.paf_nome) : Exit Function
            End If
            If MsgBox("Importar arquivo de nota fiscal eletrônica ?", MsgBoxStyle.YesNo + MsgBoxStyle.Question, FuncoesDados.UsarCLS.paf_nome) = vbNo Then LeDadoNFe = False : Exit Function
            ' The entry date is always today's date, so the user confirms that the goods are
            ' already in stock.
            If MsgBox("A data de entrada da mercadoria será hoje (" & Now.Date & "), certifique-se de que a mercadoria encontra-se no estoque, continuar ?", MsgBoxStyle.YesNo + MsgBoxStyle.Question, FuncoesDados.UsarCLS.paf_nome) = vbNo Then LeDadoNFe = False : Exit Function
            ArquivoOrigem = "C:\Ms\Sellerionet\NFe\"
            CaminhoArquivoDestino = "C:\Ms\Sellerionet\NFe\Recebidos"
            VerificaCaminho(CaminhoArquivoDestino)
            ' An empty result means the user cancelled the file choice.
            arquivo = ProcuraArquivo("", ArquivoOrigem, "xml files (*.xml)|*.xml")
            If SeVazio(arquivo) = True Then LeDadoNFe = False : Exit Function
            ' The order type is set before FrmPedido(True). The check after it shows that
            ' FrmPedido is expected to set PedidoIniciado, and if it does not, the import stops.
            RdTipoPedido.SelectedIndex = 2
            FrmPedido(True)
            If PedidoIniciado = False Then LeDadoNFe = False : Exit Function
            ' The form stays disabled, with the wait image shown, while the XML is read. The
            ' Finally block restores these controls on every exit path.
            Me.Enabled = False
            Me.PbAguarde.Visible = True

            Me.Enabled = False
            Me.PbMenuOperacoes.Visible = False
            Me.PwBtCadastros.Visible = False
            Me.PowerButtonFim.Visible = False
            Prepara_Campos_NFE()
            If PreencheCamposNFe(arquivo) Then
                ' The copy is named after the supplier, with invalid characters replaced and the
                ' name cut to 30 characters, plus the invoice number. Example: supplier "XYZ" and
                ' invoice 123 give "Recebidos\XYZ - NF123.xml".
                CaminhoArquivoDestino = CaminhoArquivoDestino & "\" & Strings.Left(UsarCLS.ReplaceCaracteresInvalidos(txtFornecedor.Text), 30) & " - NF" & txtNumeroNotaFiscal.Text & ".xml"
                ' Full paths are compared without regard to case. When the chosen file already is
                ' the destination, it is not deleted before being copied onto itself.
                If Not String.Equals(System.IO.Path.GetFullPath(arquivo), System.IO.Path.GetFullPath(CaminhoArquivoDestino), StringComparison.OrdinalIgnoreCase) Then
                    ' Any existing copy is deleted first so FileCopy can write the new one.
                    If System.IO.File.Exists(CaminhoArquivoDestino) Then System.IO.File.Delete(CaminhoArquivoDestino)
                    FileCopy(arquivo, CaminhoArquivoDestino)
                End If
            Else
                ' When the fields cannot be filled, the order form and grid are cleared and the
                ' form is locked again.
                FrmClear()
                LimpaGrade()
                FrmBloqueia()
                Return False
            End If
            Me.PbAguarde.Visible = False
            Me.Enabled = True
            Me.txtDataVencimento.Focus()
            Me.PbMenuOperacoes.Visible = True
            Me.PwBtCadastros.Visible = True
            Me.PowerButtonFim.Visible = True

            ' True means the fields were filled and the import ran to the end.
            Return True
        Catch ex As Exception
            ' After an exception the function returns its default False.
            MsgBox(ex.Message)
        Finally
            Me.PbAguarde.Visible = False
            Me.Enabled = True
            Me.PbMenuOperacoes.Visible = True
            Me.PwBtCadastros.Visible = True
            Me.PowerButtonFim.Visible = True
        End Try
    End Function

    ''' <summary>
    ''' Types 1 to 4 apply CPF, CNPJ, state registration and date masks, and run only on non-empty
    ''' text. Example: CPF "12345678901" becomes "123.456.789-01", and CNPJ "12345678000199" becomes
    ''' "12.345.678/0001-99". An unknown type, or empty text for types 1 to 4, returns Nothing.
    ''' Exceptions are ignored.
    ''' </summary>
    Private Function FormataCampo(ByVal Texto As String, ByVal TipoFormatacao As Integer) As String
        Try
            ' Types 5 to 7 run even on empty text so that they can return a zero value.
            If Not SeVazio(Texto) Or TipoFormatacao = 5 Or TipoFormatacao = 6 Or TipoFormatacao = 7 Then
                Select Case TipoFormatacao
                    Case 1      'CPF
                        FormataCampo = Mid$(Texto, 1, 3) & "." & Mid$(Texto, 4, 3) & "." & Mid$(Texto, 7, 3) & "-" & Mid$(Texto, 10, 2)
                    Case 2      'CNPJ
                        FormataCampo = Mid$(Texto, 1, 2) & "." & Mid$(Texto, 3, 3) & "." & Mid$(Texto, 6, 3) & "/" & Mid$(Texto, 9, 4) & "-" & Mid$(Texto, 13, 2)
                    Case 3      'Inscrição Estadual
                        FormataCampo = Mid$(Texto, 1, 3) & "." & Mid$(Texto, 4, 3) & "." & Mid$(Texto, 7, 3) & "." & Mid$(Texto, 10, 3)
                    Case 4      'Data
                        ' Takes day, month and year from positions 9, 6 and 1 of a year-month-day
                        ' text and returns them as dd/mm/yyyy.
                        FormataCampo = Mid$(Texto, 9, 2) & "/" & Mid$(Texto, 6, 2) & "/" & Mid$(Texto, 1, 4)
                    Case 5      'Valor
                        ' For types 5 to 7 only "0" or an empty text gets the padded zero. Any
                        ' other value just has its decimal point changed to a comma, with no
                        ' padding, so "12.5" stays "12,5" even for type 6.
                        If Texto = "0" Or Texto = "" Then FormataCampo = "0" Else FormataCampo = Replace(Texto, ".", ",")
                    Case 6      'Valor com duas casas
                        If Texto = "0" Or Texto = "" Then FormataCampo = "0,00" Else FormataCampo = Replace(Texto, ".", ",")
                    Case 7      'Valor com tres casas
                        If Texto = "0" Or Texto = "" Then FormataCampo = "0,000" Else FormataCampo = Replace(Texto, ".", ",")
                End Select
            End If
        Catch ex As Exception
        End Try
    End Function

#End Region

End Class
