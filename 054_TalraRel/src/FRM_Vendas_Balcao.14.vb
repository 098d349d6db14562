' Handles the counter-sales form's menu actions and the helpers that add complements to the last
' sold item. Most menu handlers first call ValidaEmDigitacao and stop if it refuses. They then run
' one screen or one ECF routine and return focus to txtInputDado through LimpaeFoco.
' EscolheComplemento drives the complement flow: it checks the last row of lstProduto, fills and
' shows FRM_Especial, records unmarked ingredients as negative inserts with an "S/ " condiment
' note, and sells each chosen extra through VendeItemEspecial. ItemCodigoLast, ItemNomeLast,
' ItemQuantidadeLast and ItemEspecialLast scan lstProduto from the bottom up, skip rows whose
' image is 3, and share results through form fields such as ArmazenaQuantidade.
Imports System.Math
Imports ClassesDraveDex
Imports ClassesDraveDex.Configuracoes
Imports ProcPAF
Imports wNFe
Imports DevExpress.XtraReports.UI
Imports System.ServiceModel
Imports System.Net.Mail
Imports VB = Microsoft.VisualBasic
Imports System.ServiceModel.Description
Imports DevExpress.XtraGrid.Views.Grid
Imports DevExpress.Utils.Drawing
Imports DevExpress.XtraGrid.Views.Base
Imports DevExpress.Utils
Imports IntegracaoSocioTorcedor
Imports RalreTix.Models
Imports System.Web.Script.Serialization
Imports System.Net.WebRequestMethods
Imports DevExpress.XtraBars
Imports System.Security.Cryptography
Imports RenroNex

Partial Public Class FRM_Vendas_Balcao
    Inherits DevExpress.XtraEditors.XtraForm
    ''' <summary>
    ''' Holds the "S/ name " text built for one unmarked ingredient until ProdutoCondimentoUpdate
    ''' accepts it, and is cleared after each successful update.
    ''' </summary>
    Dim itemCondimento As String


    ''' <summary>
    ''' Asks the ECF for the type 60 analytic report with the configured model, serial and state. A
    ''' False result shows an error and leaves without the focus reset that success gets.
    ''' </summary>
    Private Sub btnMenuFRelatorioTipo60Analitico_ItemClick(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles btnMenuFRelatorioTipo60Analitico.ItemClick
        Try
            ' When ValidaEmDigitacao refuses, focus still goes back to the input box before
            ' leaving.
            If Not ValidaEmDigitacao(False) Then
                LimpaeFoco(txtInputDado, False)
                Exit Sub
            End If

            Dim _result As Boolean
            _result = UsarECF.Relatorio60AECF(Config.Config_Perifericos_Modelo_ECF, Config.Config_Perifericos_Serie_ECF, ComCLS.comTempECF, Config.ConfigEstado)
            If _result = False Then
                MsgBox("Erro ao gerar relatório tipo 60 analítico !", MsgBoxStyle.Critical, "ECF")
                Exit Sub
            End If

            MsgBox("Arquivo tipo 60 analítico gerado !", MsgBoxStyle.Information, "ECF")

            LimpaeFoco(txtInputDado, False)
        Catch ex As Exception
            MsgBox(ex.Message)
        End Try

    End Sub

    ''' <summary>
    ''' Focus is reset only when the summary map succeeds. A failure only shows the message.
    ''' </summary>
    Private Sub btnMenuFRelatorioMapaResumo_ItemClick(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles btnMenuFRelatorioMapaResumo.ItemClick
        Try
            If Not ValidaEmDigitacao(False) Then
                LimpaeFoco(txtInputDado, False)
                Exit Sub
            End If

            Dim _result As Boolean
            _result = UsarECF.MapaResumoECF(Config.Config_Perifericos_Modelo_ECF, Config.Config_Perifericos_Serie_ECF, ComCLS.comTempECF, Config.ConfigEstado)
            If _result = True Then
                LimpaeFoco(txtInputDado, False)
            Else
                MsgBox("Erro ao emitir o mapa resumo !", MsgBoxStyle.Critical, "ECF")
            End If
        Catch ex As Exception
            MsgBox(ex.Message)
        End Try
    End Sub

    ''' <summary>
    ''' Opens the Sintegra generator and resets focus on both the normal path and the error path.
    ''' </summary>
    Private Sub btnMenuFRelatorioSintegra_ItemClick(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles btnMenuFRelatorioSintegra.ItemClick
        Try
            If Not ValidaEmDigitacao(False) Then
                LimpaeFoco(txtInputDado, False)
                Exit Sub
            End If

            TelaGeradorSintegra(True, Config.TemWEB)
            LimpaeFoco(txtInputDado, False)
        Catch ex As Exception
            MsgBox(ex.Message)
            LimpaeFoco(txtInputDado, False)
        End Try
    End Sub

    ''' <summary>
    ''' Chooses the display font size from the form width and the text length. On a 900-pixel-wide
    ''' form, a 25-character text gets 15 pt and a 10-character text gets 20 pt. Narrower forms use
    ''' 13 or 18 pt, with the cut at 20 characters. Errors are swallowed so the label keeps its last
    ''' font.
    ''' </summary>
    Private Sub lblExibicao_TextChanged(ByVal sender As System.Object, ByVal e As System.EventArgs)
        Try
            If Me.Width > 850 Then
                If lblExibicao.Text.Length > 22 Then
                    lblExibicao.Font = New System.Drawing.Font("Arial", 15, System.Drawing.FontStyle.Bold, System.Drawing.GraphicsUnit.Point, (CType(0, Byte)))
                Else
                    lblExibicao.Font = New System.Drawing.Font("Arial", 20, System.Drawing.FontStyle.Bold, System.Drawing.GraphicsUnit.Point, (CType(0, Byte)))
                End If
            Else
                If lblExibicao.Text.Length > 20 Then
                    lblExibicao.Font = New System.Drawing.Font("Arial", 13, System.Drawing.FontStyle.Bold, System.Drawing.GraphicsUnit.Point, (CType(0, Byte)))
                Else
                    lblExibicao.Font = New System.Drawing.Font("Arial", 18, System.Drawing.FontStyle.Bold, System.Drawing.GraphicsUnit.Point, (CType(0, Byte)))
                End If
            End If
        Catch ex As Exception

        End Try
    End Sub

    ''' <summary>
    ''' Breaks Texto into lines of Tamanho characters joined by CR LF. An empty text, or one no
    ''' longer than Tamanho, comes back unchanged. For example, 25 characters at width 10 give Total
    ''' 2.5, two full lines in the loop, then a final 5-character piece.
    ''' </summary>
    Public Function LinhaTextoFixo(ByVal Texto As String, ByVal Tamanho As Integer) As String
        Dim Resultado As String = ""
        Try
            If Texto = "" Then
                Resultado = Texto
                Return Resultado
            End If
            If Texto.Length <= Tamanho Then Return Texto
            Dim Total As Double
            Dim cont As Integer = 0
            Total = Texto.Length / Tamanho
            For cont = 0 To Int(Total) - 1
                Resultado &= Mid(Texto, 1 + (cont * Tamanho), Tamanho) & Chr(13) & Chr(10)
            Next
            ' After the loop completes, cont equals Int(Total), so this appends the leftover
            ' characters. When the length is an exact multiple, as with 20 characters at width 10,
            ' Mid returns nothing here and the result ends with a line break.
            Resultado &= Mid(Texto, 1 + (cont * Tamanho), Tamanho)
        Catch ex As Exception
            MsgBox(ex.Message)
        End Try
        Return Resultado
    End Function


    Private Sub btnMenuConsumidorIdentifica_ItemClick(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles btnMenuConsumidorIdentifica.ItemClick
        Try
            ' Acts only in ECF or either SAT mode, and only when neither the special regime nor
            ' the ask-consumer-data option is set. Otherwise nothing happens apart from the focus
            ' reset in Finally.
            If (ComCLS.UsandoECF Or Config.MODO_SISTEMA = ModoSistema.cMODO_SAT_Escola Or Config.MODO_SISTEMA = ModoSistema.cMODO_SAT) And (Not Config.Config_Vendas_Regime_Especial And Not Config.Config_Pedir_Dados_Consumidor_ECF) Then
                ' An empty list means no coupon has been opened yet. In the SAT modes the client
                ' search is allowed even when items exist.
                If lstProduto.Items.Count = 0 Or Config.MODO_SISTEMA = ModoSistema.cMODO_SAT_Escola Or Config.MODO_SISTEMA = ModoSistema.cMODO_SAT Then ' Antes do cupom aberto
                    TelaProcuraClienteECFNFD(False, False, ModoContingencia, "", "", "", True)
                Else
                    ' With items already in an ECF coupon, identification is refused. The message
                    ' tells apart a consumer identified earlier (CPF filled) from none at all.
                    If Not ClienteEcfNfe.CPF = "" Then
                        MsgBox("O consumidor já foi identificado antes da abertura do cupom !", MsgBoxStyle.Exclamation, Config.paf_nome)
                        Exit Sub
                    End If
                    MsgBox("O cupom já foi aberto, identificação do consumidor não permitida !", MsgBoxStyle.Exclamation, Config.paf_nome)
                    Exit Sub
                End If

            End If
        Catch ex As Exception
            MsgBox(ex.Message)
        Finally
            LimpaeFoco(txtInputDado, False)
        End Try
    End Sub

    Private Sub btnMenuConfiguracaoGeral_ItemClick(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles btnMenuConfiguracaoGeral.ItemClick
        Try
            BotaoDeConfiguracao()
        Catch ex As Exception

        End Try
    End Sub

    ''' <summary>
    ''' Returns True only when validation passes, the general settings screen reports success, and
    ''' FrmLoad reloads the form with the new settings. Focus is reset on every path.
    ''' </summary>
    Private Function BotaoDeConfiguracao() As Boolean
        Dim Result As Boolean = False
        Try
            If Not ValidaEmDigitacao(False) Then Return False
            If Not TelaConfiguracoesGeral() Then Return False
            ' Reloads the form so the changed settings take effect. A failed reload shows a
            ' message and returns False.
            If FrmLoad(False) Then
                Result = True
            Else
                MsgBox("Erro ao recarregar as configurações !", MsgBoxStyle.Exclamation, "Mister")
            End If

        Catch ex As Exception
            MsgBox(ex.Message)
        Finally
            LimpaeFoco(txtInputDado, False)
        End Try
        Return Result
    End Function

    Private Sub btnMenuConfiguracaoBNFNumero_ItemClick(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles btnMenuConfiguracaoBNFNumero.ItemClick
        Try
            TelaAjustaNumeroBNF()

        Catch ex As Exception

        Finally
            LimpaeFoco(txtInputDado, False)
        End Try
    End Sub

    Private Sub btnMenuConfiguracaoBNFDesbloqueio_ItemClick(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles btnMenuConfiguracaoBNFDesbloqueio.ItemClick
        Try
            DesbloqueiaNumeroBNF(True)

        Catch ex As Exception

        Finally
            LimpaeFoco(txtInputDado, False)
        End Try
    End Sub

    Private Sub btnMenuConfiguracaoLicenca_ItemClick(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles btnMenuConfiguracaoLicenca.ItemClick
        Try
            TelaLicenca()
        Catch ex As Exception

        End Try
    End Sub

    Private Sub btnMenuConfiguracaoSobre_ItemClick(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles btnMenuConfiguracaoSobre.ItemClick
        Try
            TelaSobre()
        Catch ex As Exception

        End Try
    End Sub

    ''' <summary>
    ''' Builds the text printed when an order is opened. For printer models whose name contains the
    ''' checked text, in any letter case, a line holding one space comes first.
    ''' </summary>
    Private Function TextoAbreECF() As String
        TextoAbreECF = Nullo
        Try
            If InStr(UCase(Config.Config_Perifericos_Modelo_ECF), "BEMATECH") <> 0 Then
                TextoAbreECF &= Space(1) & Chr(13) & Chr(10)
            End If
            TextoAbreECF &= "Abertura de Pedido"
        Catch ex As Exception

        End Try
    End Function

    ''' <summary>
    ''' Cash withdrawal is refused in contingency mode. In ECF mode the printer must also answer as
    ''' switched on before CaixaRemove runs. Errors are written to the error log instead of being
    ''' shown.
    ''' </summary>
    Private Sub btnMenuRetiradaCaixa_ItemClick(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles btnMenuRetiradaCaixa.ItemClick
        Try

            ' Não permite no regime de contingência
            If ModoContingencia Then
                MsgBox("Operação não disponível para o modo emergencial!", MsgBoxStyle.Exclamation, Config.paf_nome)
                Exit Sub
            End If

            ' Verifica situação online da impressora
            If Config.MODO_SISTEMA = ModoSistema.cMODO_ECF Then
                If Not UsarECF.ValidaLigadoECF(Config.Config_Perifericos_Modelo_ECF, False, True) Then
                    MsgBox("Operação não disponível para o modo emergencial!", MsgBoxStyle.Exclamation, Config.paf_nome)
                    Exit Sub
                End If
            End If


            CaixaRemove()
        Catch ex As Exception
            ComCLS.cErro.GravaLogErro(ex, Me, "", False)
        End Try
    End Sub

    ''' <summary>
    ''' Returns True only when validation passes and the removal screen succeeds. Early returns and
    ''' exceptions give False, and focus is reset in every case.
    ''' </summary>
    Private Function CaixaRemove() As Boolean
        Dim Resultado As Boolean = False
        Try
            If Not ValidaEmDigitacao(False) Then Return False
            If Not TelaCaixaRemove() Then Return False
            Return True

        Catch ex As Exception
            MsgBox(ex.Message)
        Finally
            LimpaeFoco(txtInputDado, False)
        End Try
    End Function

    Private Sub btnMenuVisualiza_Produtos_Vendidos_Hora_ItemClick(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles btnMenuVisualiza_Produtos_Vendidos_Hora.ItemClick
        Try
            If Not ValidaEmDigitacao(False) Then
                LimpaeFoco(txtInputDado, False)
                Exit Sub
            End If
            TelaVisualizaProdutoHora(True)
            LimpaeFoco(txtInputDado, False)
        Catch ex As Exception
            ComCLS.cErro.GravaLogErro(ex, Me, "", False)
        End Try
    End Sub

    ''' <summary>
    ''' Runs the complement flow for the last typed item, using the quantity held in
    ''' ArmazenaQuantidade, once AnalisaInsert allows it.
    ''' </summary>
    Private Sub btnMenuProdutosEspeciais_ItemClick(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles btnMenuProdutosEspeciais.ItemClick

        Try

            If Not AnalisaInsert() Then
                Exit Sub
            End If

            EscolheComplemento(False, False, 0, "", ArmazenaQuantidade)

        Catch ex As Exception

        End Try

    End Sub

    ''' <summary>
    ''' Returns True only when the dialog is finished and every insert, condiment update and extra
    ''' sale succeeds. Each early exit returns False. The dialog form is reset in Finally on every
    ''' path.
    ''' </summary>
    Private Function EscolheComplemento(ByVal emCascata As Boolean, ByVal itemSubgrupo As Boolean, ByVal itemCodigo As String, ByVal itemNome As String, Optional ByVal QuantidadeItem As String = "") As Boolean
        Dim cont As Integer
        Dim ArmazenaParaQuantidade, ItemCodigoParaVend, ItemNomeParaVend, QuantidadeItemAdicional As String
        Dim QTDEDESCONTO As Integer
        Dim LimiteUm As Boolean
        Dim Resultado As Boolean = False
        Try

            If lstProduto.Items.Count = 0 Then
10:
                MsgBox("Digite o produto em seguida clique no botão especiais !", MsgBoxStyle.Exclamation, Config.paf_nome)
                Exit Function
            End If
            ' The last row must carry image 4 or 2 and a numeric value in column 6. Otherwise
            ' control jumps back to label 10 to show the same message as an empty list.
            If Not ((GetLstImage(lstProduto, lstProduto.Items.Count - 1) = 4 Or GetLstImage(lstProduto, lstProduto.Items.Count - 1) = 2) And Not (GetLstImage(lstProduto, lstProduto.Items.Count - 1) = 3) And IsNumeric(GetLstTexto(lstProduto, lstProduto.Items.Count - 1, 6))) Then
                GoTo 10
            End If

            ' The sold quantity is handed to the dialog only when the last item is not itself a
            ' complement.
            If Not ItemEspecialLast() Then
                FRM_Especial.QuantidadeVendidaItem = QuantidadeItem
            End If

            ' In cascade mode the caller supplies the product code and name. Otherwise they come
            ' from the last product row, and cascade follows ItemEspecialLast.
            If itemSubgrupo Then
                FRM_Especial.EspecialCascata = True
                FRM_Especial.FinalizouEspecial = False
                FRM_Especial.CodigoProduto = itemCodigo
                FRM_Especial.NomeProduto = itemNome
                FRM_Especial.ShowDialog()
            Else
                FRM_Especial.EspecialCascata = ItemEspecialLast()
                FRM_Especial.FinalizouEspecial = False
                FRM_Especial.CodigoProduto = ItemCodigoLast(False)
                FRM_Especial.NomeProduto = ItemNomeLast()
                FRM_Especial.ShowDialog()
            End If

            ' A cancelled dialog can also remove the previous item through AnalisaMenos when the
            ' dialog asks for it.
            If FRM_Especial.FinalizouEspecial = False Then
                If FRM_Especial.CancelaItemAnterior Then
                    AnalisaMenos(True, FRM_Especial.FinalizouEspecial)
                End If

                Resultado = False
                Exit Function
            Else
                ' Reloads ArmazenaQuantidade from column 2 of the last product or complement row.
                ' The quantity multiplications below use this value.
                ItemCodigoLast(True)
                FrmEvento()
                ArmazenaParaQuantidade = ArmazenaQuantidade
                For Cont = 0 To FRM_Especial.GridView2.DataRowCount - 1

                    ' A fractional quantity written with "/" is converted first. The flag passed
                    ' is True only on the first row.
                    If ArmazenaQuantidade.IndexOf("/") <> -1 Then
                        ArmazenaQuantidade = ComCLS.ConverteQTDE(ArmazenaQuantidade, Cont = 0)
                    End If


                    ' Rows whose "Marcado" text is empty are recorded as removals. The quantity is
                    ' negated and scaled: a grid quantity of 1 with ArmazenaQuantidade 2 inserts
                    ' -2.
                    If FRM_Especial.GridView2.GetRowCellDisplayText(Cont, "Marcado") = "" Then
                        If ComCLS.VendaEspecialInsert(Config.ConexaoDados, arzMesa, FRM_Especial.GridView2.GetRowCellDisplayText(Cont, "Código Produto"), -C_dblCampo(FRM_Especial.GridView2.GetRowCellDisplayText(Cont, "Quantidade")) * C_dblCampo(ArmazenaQuantidade), txtContadorInteiros.Text, Config.TerminalNumero, False, False, "") = False Then Return False
                        FrmEvento()
                        ' The "S/ " note is attached to the last item's counter, looked up without
                        ' complements (SemADD True). A failed update aborts with False.
                        itemCondimento = "S/ " & FRM_Especial.GridView2.GetRowCellDisplayText(Cont, "Nome Produto") & Space(1)
                        If Trim(itemCondimento) <> "" Then
                            If ProdutoCondimentoUpdate(arzMesa, ItemContadorLast(False), itemCondimento, ItemCodigoLast(False, True), True) Then
                                FrmEvento()
                                itemCondimento = ""
                            Else
                                Resultado = False
                                Exit Function
                            End If
                        End If
                    End If

                Next

                ' Only extras with a nonzero quantity are sold. Each sale calls FrmEvento before
                ' the next row.
                For cont = 0 To FRM_Especial.GridView1.DataRowCount - 1

                    If Not C_dblCampo(FRM_Especial.GridView1.GetRowCellDisplayText(cont, "Quantidade")) = 0 Then
                        QuantidadeItemAdicional = FRM_Especial.GridView1.GetRowCellDisplayText(cont, "Quantidade")
                        ItemNomeParaVend = FRM_Especial.GridView1.GetRowCellDisplayText(cont, "Nome Produto")
                        ItemCodigoParaVend = FRM_Especial.GridView1.GetRowCellDisplayText(cont, "Código Adicional")
                        LimiteUm = FRM_Especial.GridView1.GetRowCellValue(cont, "Nao Vender Adicional")
                        ArmazenaObservacao = FRM_Especial.GridView1.GetRowCellDisplayText(cont, "Observação")
                        ' CampoLast(cont) is passed as the last-item flag, and the dialog's
                        ' product code is passed as CodigoAdicional.
                        If VendeItemEspecial(FRM_Especial.GridView1.GetRowCellDisplayText(cont, "Código Adicional"), FRM_Especial.GridView1.GetRowCellDisplayText(cont, "Nome Produto"), FRM_Especial.GridView1.GetRowCellDisplayText(cont, "Quantidade"), CampoLast(cont), FRM_Especial.CodigoProduto) Then
                            QTDEDESCONTO += 1
                            FrmEvento()
                        Else
                            Resultado = False
                            Exit Function
                        End If
                    End If
                Next
                Resultado = True

            End If
        Catch ex As Exception
            MsgBox(ex.Message)
        Finally
            ' Runs also after the early Exit Function paths above, so the dialog never keeps data
            ' into the next call.
            FRM_Especial.FrmErase()
        End Try
        Return Resultado
    End Function

    ''' <summary>
    ''' Sells one extra through VendeItemProduto and puts back the caller's price and one-third
    ''' settings afterwards. When the parent code is numeric, the extra's own sale price is used.
    ''' Returns VendeItemProduto's result.
    ''' </summary>
    Private Function VendeItemEspecial(ByVal Codigo As String, ByVal Produto As String, ByVal Quantidade As String, ByVal ItemLast As Boolean, ByVal CodigoAdicional As String, Optional ByVal ContadorInteirosAdicional As String = "") As Boolean
        Dim Resultado As Boolean = False
        Dim txtItem As New Windows.Forms.TextBox
        Try

            ArmazenaCodigo = Codigo
            Dim Dados As DataSet
            Dim SQL As String
            Dim AP As String
            Dim AU As Boolean
            ' Saves ArmazenaPreco and ArmazenaUmTerco so the lookup below changes them only for
            ' this one sale.
            AP = ArmazenaPreco
            AU = ArmazenaUmTerco
            acrescimoFracionadoItem = 0


            ' Only a numeric parent code triggers the price lookup and clears the one-third flag.
            If IsNumeric(CodigoAdicional) Then
                ArmazenaUmTerco = False
                ' Single quotes in the code are doubled so they stay inside the SQL literal. The
                ' lookup is limited to the configured store.
                SQL = " select [preço venda] from estoque where [código produto]='" & Replace(Codigo, "'", "''") & "' and loja = " & ClasseFuncoesGerais.ConfigLoja
                Dados = New DataSet
                Dados = ComCLS.RetornaDataSet(Config.ConexaoDados, SQL, False, True)
                If Dados.Tables(0).Rows.Count <> 0 Then
                    ' When no row is found or the price is null, the price already in
                    ' ArmazenaPreco is used.
                    If Not IsDBNull(Dados.Tables(0).Rows(0).Item("preço venda")) Then
                        ArmazenaPreco = Dados.Tables(0).Rows(0).Item("preço venda")
                    End If
                End If
            End If


            ' Both saved values are restored whether the sale succeeds or fails.
            If VendeItemProduto(False, ItemLast, True, CodigoAdicional, False, Quantidade, ContadorInteirosAdicional, Nothing) Then
                ArmazenaPreco = AP
                ArmazenaUmTerco = AU
                Resultado = True
            Else
                ArmazenaPreco = AP
                ArmazenaUmTerco = AU
                Resultado = False
            End If


        Catch ex As Exception
            MsgBox(ex.Message)
        Finally
            txtItem.Dispose()
        End Try
        Return Resultado
    End Function

    ''' <summary>
    ''' Returns column 0 of the bottom-most row that is a product (or a complement, unless SemADD is
    ''' True) and whose image is not 3. An empty list, or no match, gives "". With EmQTDE, that
    ''' row's column 2 is also copied into ArmazenaQuantidade.
    ''' </summary>
    Private Function ItemCodigoLast(ByVal EmQTDE As Boolean, Optional ByVal SemADD As Boolean = False) As String
        Dim cont As Integer
        ItemCodigoLast = ""
        Try
            For cont = lstProduto.Items.Count - 1 To 0 Step -1
                ' SemADD filters only complement rows; the image-3 test applies to product and
                ' complement rows alike.
                If (YesUmProduto(cont) Or (YesUmComplemento(cont) And Not SemADD)) _
                And Not GetLstImage(lstProduto, cont) = 3 Then
                    ItemCodigoLast = GetLstTexto(lstProduto, cont, 0)
                    ' Only the caller that asks for it gets ArmazenaQuantidade overwritten, so
                    ' plain code lookups leave the stored quantity alone.
                    If EmQTDE Then
                        ArmazenaQuantidade = GetLstTexto(lstProduto, cont, 2)
                    End If
                    Exit For
                End If
            Next
        Catch ex As Exception
            MsgBox(ex.Message)
        End Try

    End Function

    ''' <summary>
    ''' Returns column 1 of the bottom-most row whose column 6 is filled and whose image is not 3.
    ''' With no such row, the initial value set by EmBranco is kept.
    ''' </summary>
    Private Function ItemNomeLast() As String
        Dim cont As Integer
        ComCLS.EmBranco(ItemNomeLast)
        Try
            For cont = lstProduto.Items.Count - 1 To 0 Step -1
                If Not GetLstTexto(lstProduto, cont, 6) = "" And Not GetLstImage(lstProduto, cont) = 3 Then
                    ItemNomeLast = GetLstTexto(lstProduto, cont, 1)
                    Exit For
                End If
            Next
        Catch ex As Exception
            MsgBox(ex.Message)
        End Try
    End Function

    ''' <summary>
    ''' Uses the same row filter as ItemNomeLast but returns column 3, or "" when no row qualifies.
    ''' </summary>
    Private Function ItemQuantidadeLast() As String
        Dim cont As Integer
        ItemQuantidadeLast = ""
        Try
            For cont = lstProduto.Items.Count - 1 To 0 Step -1
                If Not GetLstTexto(lstProduto, cont, 6) = "" And Not GetLstImage(lstProduto, cont) = 3 Then
                    ItemQuantidadeLast = GetLstTexto(lstProduto, cont, 3)
                    Exit For
                End If
            Next
        Catch ex As Exception
            MsgBox(ex.Message)
        End Try
    End Function

    ''' <summary>
    ''' Always False when ComPromo is False. Otherwise the bottom-most row with an image other than
    ''' 3 decides: a product gives False, a complement gives True, and a list with neither gives
    ''' False.
    ''' </summary>
    Private Function ItemEspecialLast() As Boolean
        Dim cont As Integer
        ItemEspecialLast = False
        Try
            If Not ComPromo() Then Exit Function

            For cont = lstProduto.Items.Count - 1 To 0 Step -1

                If YesUmProduto(cont) And Not GetLstImage(lstProduto, cont) = 3 Then
                    ItemEspecialLast = False
                    Exit For

                End If

                If YesUmComplemento(cont) And Not GetLstImage(lstProduto, cont) = 3 Then
                    ItemEspecialLast = True
                    Exit For
                End If


            Next

        Catch ex As Exception
            MsgBox(ex.Message)
        End Try
    End Function

End Class
