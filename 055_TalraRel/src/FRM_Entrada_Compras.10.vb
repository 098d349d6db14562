' Imports an electronic invoice (NFe) XML file into the purchase-entry form. The supplier is
' looked up by the issuer's CNPJ, then the header, due dates, totals, freight and carrier fields
' are filled, and each invoice item is resolved to a stock product of that supplier and store.
' Each resolved item is handed to FrmItemGlobalProduto. Database lookups go through
' UsarCLS.CampoOptional, and the code reads its results from UsarCLS.Retorno1, Retorno2 and so on,
' in the order the column names were passed, before issuing the next lookup. Product pickers
' report the user's choice through ArmazenaCodigoCardapio, so the code reads it right after each
' picker call.
Imports System.Data.OleDb
Imports System.Math
Imports VB = Microsoft.VisualBasic
Imports System.Drawing.Printing
Imports SelleRioVendedorGeral.FrescoFree
Imports SelleRioVendedorGeral.InterfaceUsuario
Imports System.Drawing.Drawing2D
Imports System.Net.Mail
Imports System.Net.Mime.MediaTypeNames
Imports Pelvatra.PowerTouch.PowerButton
Imports Xceed.Chart.Core
Imports TalraRel.FuncoesDados
Imports TalraRel.Print
Imports TalraRel.Entradas
Imports TalraRel.Alteracao

Partial Public Class FRM_Entrada_Compras
    Inherits DevExpress.XtraEditors.XtraForm

#Region "Declaracoes Globais"
#End Region

#Region "Funções do Frm"
    ''' <summary>
    ''' Takes the path or content given to the XML helpers as arqXML. It returns True only when
    ''' every item has been handed to the form. Every early exit, and every exception, leaves the
    ''' result False without undoing items already added in earlier loop passes.
    ''' </summary>
    Private Function PreencheCamposNFe(ByVal arqXML As String) As Boolean
        Dim ExisteDuplicata As Integer
        Dim sql As String
        Dim ii As Integer
        ' The result defaults to False so that each Exit Function below reports failure without
        ' setting it again.
        PreencheCamposNFe = False
        Try
            ' Looks up the supplier whose CGC matches the issuer CNPJ in the emit node, after
            ' FormataCampo mode 2 formatting. If the query call itself fails, the import stops
            ' here.
            If Not UsarCLS.CampoOptional(UsarCLS.ConexaoDados, "SELECT * FROM [Fornecedores] WHERE " & _
                                                    "[CGC] = " & FuncoesDados.crtTexto(FormataCampo(UsarCLS.ArqXmlLeNode(0, "", 0, "emit", "CNPJ", "", arqXML), 2)), _
                                                          UsarCLS.TemWEB, True, _
                                                          "Código Fornecedor", _
                                                          "Nome Fornecedor", _
                                                          "CGC", _
                                                          "Inscrição Estadual", _
                                                          "Estado", _
                                                          "Plano de Contas", _
                                                          "Plano de Contas 2") Then Exit Function

            ' An empty first column means no supplier row matched, so the import cannot continue
            ' without a supplier code.
            If SeVazio(UsarCLS.Retorno1) Then
                MsgBox("O fornecedor de CNPJ/CPF: " & FormataCampo(UsarCLS.ArqXmlLeNode(0, "", 0, "emit", "CNPJ", "", arqXML), 2) & ", não foi encontrado em seu cadastro !", 48, UsarCLS.paf_nome)
                Exit Function
            Else
                txtCodigoFornecedor.Text = UsarCLS.Retorno1
                FrmNullo()
            End If

            If SeVazio(UsarCLS.Retorno2) Then
                MsgBox("Nome do fonecedor em branco !", 48, UsarCLS.paf_nome)
                Exit Function
            Else
                txtFornecedor.Text = UsarCLS.Retorno2
                FrmNullo()
            End If

            If SeVazio(UsarCLS.Retorno3) Then
                MsgBox("CNPJ do fornecedor em branco !", 48, UsarCLS.paf_nome)
                Exit Function
            Else
                txtCNPJFornecedor.Text = UsarCLS.Retorno3
                FrmNullo()
            End If
            ' State registration, state and the two account plans are optional. When they are
            ' empty, whatever the form already holds is kept.
            If Not SeVazio(UsarCLS.Retorno4) Then
                txtInscricaoFornecedor.Text = UsarCLS.Retorno4
                FrmNullo()
            End If
            If Not SeVazio(UsarCLS.Retorno5) Then
                txtEstadoFornecedor.Text = UsarCLS.Retorno5
                FrmNullo()
            End If
            If Not SeVazio(UsarCLS.Retorno6) Then
                txtPlano1.Text = UsarCLS.Retorno6
                FrmNullo()
            End If
            If Not SeVazio(UsarCLS.Retorno7) Then
                txtPlano2.Text = UsarCLS.Retorno7
                FrmNullo()
            End If

            ' Model, series and number come straight from the ide node. The entry date is today,
            ' and the issue date is formatted with FormataCampo mode 4.
            txtModeloNota.Text = UsarCLS.ArqXmlLeNode(0, "", 0, "ide", "mod", "", arqXML)
            txtSerieNota.Text = UsarCLS.ArqXmlLeNode(0, "", 0, "ide", "serie", "", arqXML)
            txtNumeroNotaFiscal.Text = UsarCLS.ArqXmlLeNode(0, "", 0, "ide", "nNF", "", arqXML)
            txtDataEntrada.Text = Now.Date
            txtDataEmissao.Text = FormataCampo(UsarCLS.ArqXmlLeNode(0, "", 0, "ide", "dEmi", "", arqXML), 4)

            'navega no xml até achar a tag <dup>, e verifica a quantidade de contas existentes
            ExisteDuplicata = 1
            UsarCLS.ArqXmlLeListaAtributos(True, 0, "dup", arqXML)
            ' Counts the dup entries under cobr. Zero or one instalment uses the single dVenc
            ' date, while two or more build a payment dataset.
            ExisteDuplicata = C_dblCampo(ArqXmlLeListaAtributos(True, 0, "dup", arqXML))
            If ExisteDuplicata <= 1 Then
                txtDataVencimento.Text = FormataCampo(UsarCLS.ArqXmlLeNode(0, "", 0, "cobr", "dVenc", "", arqXML), 4)
            Else
                ' With several instalments, for example three, the multi-date lookup takes the
                ' single date box's place and tab order and is bound to dsMultiploPgto. This
                ' happens only if PreparaDatasetNFe succeeds; otherwise the date field stays as it
                ' was.
                If PreparaDatasetNFe(ExisteDuplicata, arqXML) Then
                    txtDataVencimento.Visible = False
                    DtVencimentoVarios.Visible = True
                    DtVencimentoVarios.TabIndex = txtDataVencimento.TabIndex
                    DtVencimentoVarios.Top = txtDataVencimento.Top
                    DtVencimentoVarios.Left = txtDataVencimento.Left
                    DtVencimentoVarios.Properties.DataSource = dsMultiploPgto.Tables(0)
                End If
            End If

            ' Invoice-level discount and other charges from ICMSTot are copied only when discount
            ' and surcharge are not handled per item. Freight and insurance are always copied.
            If chkAcrescimoDescontoPorItem.Checked = False Then
                txtDesconto.Text = FormataCampo(UsarCLS.ArqXmlLeNode(0, "", 0, "total", "ICMSTot", "vDesc", arqXML), 6)
                txtAcrescimo.Text = FormataCampo(UsarCLS.ArqXmlLeNode(0, "", 0, "total", "ICMSTot", "vOutro", arqXML), 6)
            End If
            txtValorFrete.Text = FormataCampo(UsarCLS.ArqXmlLeNode(0, "", 0, "total", "ICMSTot", "vFrete", arqXML), 6)
            txtValorSeguro.Text = FormataCampo(UsarCLS.ArqXmlLeNode(0, "", 0, "total", "ICMSTot", "vSeg", arqXML), 6)
            ' modFrete 0 selects the issuer and 1 the recipient. Any other value leaves the combo
            ' unchanged.
            Select Case UsarCLS.ArqXmlLeNode(0, "", 0, "transp", "modFrete", "", arqXML)
                Case 0
                    cbFreteporConta.Text = "Emitente"
                Case 1
                    cbFreteporConta.Text = "Destinatário"
            End Select
            ' A carrier named exactly "O PROPRIO" is the supplier itself, so its data is copied
            ' and the carrier lookup is skipped, while the plate is still read.
            If UsarCLS.ArqXmlLeNode(0, "", 0, "transporta", "xNome", "", arqXML) = "O PROPRIO" Then
                txtTransportadora.Text = txtFornecedor.Text
                txtCNPJTransportadora.Text = txtCNPJFornecedor.Text
                txtEstadoTransportadora.Text = txtEstadoFornecedor.Text
                GoTo TransportadoraIsOk
            End If
            Dim CNPJTransportadora As String = UsarCLS.ArqXmlLeNode(0, "", 0, "transporta", "CNPJ", "", arqXML)


            ' A carrier CNPJ that evaluates to zero skips both the carrier lookup and the vehicle
            ' plate and goes straight to the items.
            If C_dblCampo(CNPJTransportadora) = 0 Then
                GoTo LeItensNFe
            End If
            If Not SeVazio(CNPJTransportadora) Then
                If Not UsarCLS.CampoOptional(UsarCLS.ConexaoDados, "SELECT * FROM [Fornecedores] WHERE [CGC] = " & FuncoesDados.crtTexto(FormataCampo(CNPJTransportadora, 2)), _
                                                    UsarCLS.TemWEB, True, _
                                                    "Código Fornecedor", _
                                                    "Nome Fornecedor", _
                                                    "CGC", _
                                                    "Estado") Then Exit Function
                ' An unknown carrier only raises a warning here. However, the name and CNPJ checks
                ' below end the import whenever those columns are empty, while the state is
                ' optional.
                If SeVazio(UsarCLS.Retorno1) Then
                    MsgBox("A transportadora de CNPJ/CPF: " & FormataCampo(CNPJTransportadora, 2) & ", não foi encontrado em seu cadastro !", 48, UsarCLS.paf_nome)
                    FrmNullo()
                End If
                If Not SeVazio(UsarCLS.Retorno2) Then
                    txtTransportadora.Text = UsarCLS.Retorno2
                    FrmNullo()
                Else
                    Exit Function
                End If
                If Not SeVazio(UsarCLS.Retorno3) Then
                    txtCNPJTransportadora.Text = UsarCLS.Retorno3
                    FrmNullo()
                Else
                    Exit Function
                End If
                If Not SeVazio(UsarCLS.Retorno4) Then
                    txtEstadoTransportadora.Text = UsarCLS.Retorno4
                    FrmNullo()
                End If
            End If
' Reached either from the own-carrier shortcut or after a registered carrier was filled in.
TransportadoraIsOk:
            txtPlacaVeiculo.Text = UsarCLS.ArqXmlLeNode(0, "", 0, "veicTransp", "placa", "", arqXML)
LeItensNFe:

            Dim NItensNFe As Integer
            Dim vICMS As String
            Dim vICMSST As String
            Dim vDesc As String
            Dim vFrete As String
            Dim ST As String
            Dim vUnCom As String
            Dim DescontoNoTotal As String
            Dim vTot As String
            Dim TagNome As String
            Dim CodigoRefencia As String
            NItensNFe = 0
            ' The number of det entries sets how many items the loop processes.
            NItensNFe = C_dblCampo(ArqXmlLeListaAtributos(False, 0, "det", arqXML))

            ' Each item's text in ListaItensNFe is passed as the second argument of ArqXmlLeNode
            ' to select that item's det node.
            For ii = 0 To NItensNFe - 1
' Retry point. After a product is registered below, the same item runs through both queries again.
ProcessaItem:
                ' Counts stock rows whose reference equals the item's cProd for this supplier and
                ' store. The count decides whether the user has to disambiguate.
                sql = "SELECT"
                sql = sql & "     Count (*) as 'Contador' "
                sql = sql & "FROM "
                sql = sql & "     [Estoque] "
                sql = sql & "WHERE "
                sql = sql & "     [Código Referência] = " & FuncoesDados.crtTexto(UsarCLS.ArqXmlLeNode(0, ListaItensNFe.Item(ii).Text, 0, "det", "prod", "cProd", arqXML)) & " And "
                sql = sql & "     [Código Fornecedor] = " & FuncoesDados.crtNumero(txtCodigoFornecedor.Text) & " And "
                sql = sql & "     [Loja] = " & FuncoesDados.crtNumero(UsarCLS.ConfigLoja)
                If Not UsarCLS.CampoOptional(UsarCLS.ConexaoDados, _
                                     sql, _
                                     UsarCLS.TemWEB, True, _
                                     "Contador") Then Exit Function
                TagNome = "Código Referência"
                CodigoRefencia = UsarCLS.ArqXmlLeNode(0, ListaItensNFe.Item(ii).Text, 0, "det", "prod", "cProd", arqXML)
                ' With more than one match, for example a count of 3, the user picks one from the
                ' picker, which is filtered by the upper-cased cProd. The next query then matches
                ' on Código Produto instead of the reference. A count of 0 or 1 keeps the
                ' reference match.
                If C_dblCampo(Trim(UsarCLS.Retorno1)) > 1 And Not C_dblCampo(Trim(UsarCLS.Retorno1)) = 0 Then
                    MsgBox("Existem " & C_dblCampo(Trim(UsarCLS.Retorno1)) & " produtos com este código referência, selecione o desejado !", 64, UsarCLS.paf_nome)
                    TelaCardapio(4, "Compras", True, UsarCLS.TemWEB, UCase(UsarCLS.ArqXmlLeNode(0, ListaItensNFe.Item(ii).Text, 0, "det", "prod", "cProd", arqXML)))
                    If ArmazenaCodigoCardapio <> "" Then
                        TagNome = "Código Produto"
                        CodigoRefencia = ArmazenaCodigoCardapio
                    Else
                        MsgBox("Nenhum produto selecionado, operação cancelada !", 64, UsarCLS.paf_nome)
                        Exit Function
                    End If
                End If
                ' Builds the product query on whichever column TagNome selected, always restricted
                ' to the current supplier and store.
                sql = "SELECT"
                sql = sql & "     * "
                sql = sql & "FROM "
                sql = sql & "     [Estoque] "
                sql = sql & "WHERE "
                sql = sql & "     [" & TagNome & "] = " & FuncoesDados.crtTexto(CodigoRefencia) & " And "
                sql = sql & "     [Código Fornecedor] = " & FuncoesDados.crtNumero(txtCodigoFornecedor.Text) & " And "
                sql = sql & "     [Loja] = " & FuncoesDados.crtNumero(UsarCLS.ConfigLoja)
                ' The thirteen columns map to Retorno1 to Retorno13 in order. Retorno1 is the
                ' product code and Retorno13 is the composite flag.
                If Not UsarCLS.CampoOptional(UsarCLS.ConexaoDados, _
                                     sql, _
                                     UsarCLS.TemWEB, True, _
                                     "Código Produto", _
                                     "Código Referência", _
                                     "Nome Produto", _
                                     "Grupo", _
                                     "SubGrupo", _
                                     "Unidade", _
                                     "Dividido por", _
                                     "Unidade Compra", _
                                     "Plano de Contas", _
                                     "Plano de Contas2", _
                                     "CFOP", _
                                     "CST", _
                                     "Produto Composto") Then
                    MsgBox("Produto não encontrado !", 48, UsarCLS.paf_nome)
                    Exit Function

                End If
                ' No product matched, so the user may pick one. The product picked is reloaded by
                ' product code and store only, without the supplier filter.
                If SeVazio(UsarCLS.Retorno1) Then
                    MsgBox("O Produto (" & CodigoRefencia & ") - (" & UsarCLS.ArqXmlLeNode(0, ListaItensNFe.Item(ii).Text, 0, "det", "prod", "xProd", arqXML) & ") do arquivo de nofa fiscal não foi encontrado em seu cadastro !" & vbCrLf & "Verifique se o mesmo existe ou cadastre-o.", 48, UsarCLS.paf_nome)
                    If AbreCardapio() Then
                        If UsarCLS.CampoOptional(UsarCLS.ConexaoDados, _
                                     "SELECT * FROM [Estoque] WHERE [Código Produto] = " & FuncoesDados.crtNumero(ArmazenaCodigoCardapio) & " AND [Loja] = " & FuncoesDados.crtNumero(UsarCLS.ConfigLoja), _
                                     UsarCLS.TemWEB, True, _
                                     "Código Produto", _
                                     "Código Referência", _
                                     "Nome Produto", _
                                     "Grupo", _
                                     "SubGrupo", _
                                     "Unidade", _
                                     "Dividido por", _
                                     "Unidade Compra", _
                                     "Plano de Contas", _
                                     "Plano de Contas2", _
                                     "CFOP", _
                                     "CST", _
                                     "Produto Composto") Then

                        Else
                            Exit Function
                        End If
                    Else
                        ' RoTINA PARA IMPORTAR CASO NENHUM PRODUTO SEJA MARCADO, O ELSE CANCELARÁ A EMISSAO E A LEITURA DO XML
                        If Not UsarCLS.CampoOptional(UsarCLS.ConexaoMDB, "SELECT [Bloqueia Produto], [Bloqueia Especial] FROM [Configurações Controles]", False, True, _
                                                                         "Bloqueia Produto", _
                                                                         "Bloqueia Especial") Then
                            Exit Function
                        End If
                        If CBool2(UsarCLS.Retorno1) Then
                            If Not UsarCLS.ConfigUsuarioCodigo = "9999" Then
                                MsgBox("Nenhum registro foi selecionado, Operação cancelada !", 64, UsarCLS.paf_nome)
                                Exit Function
                            End If
                        End If
                        ' Answering No cancels the whole import, not just this item.
                        Select Case MsgBox("Nenhum registro foi selecionado, deseja efetuar o cadastro deste produto?", MsgBoxStyle.YesNo + MsgBoxStyle.Question, UsarCLS.paf_nome)
                            Case MsgBoxResult.No
                                MsgBox("Operação cancelada !", 64, UsarCLS.paf_nome)
                                Exit Function
                        End Select
                        ' Opens product registration prefilled with the item's cProd, xProd and
                        ' uCom. The GoTo then repeats both queries for the same item, so the new
                        ' product can be found. If nothing was saved, the user is asked again.
                        CadastroProdutoCarrega(UsarCLS.ArqXmlLeNode(0, ListaItensNFe.Item(ii).Text, 0, "det", "prod", "cProd", arqXML),
                                               UsarCLS.ArqXmlLeNode(0, ListaItensNFe.Item(ii).Text, 0, "det", "prod", "xProd", arqXML),
                                               UsarCLS.ArqXmlLeNode(0, ListaItensNFe.Item(ii).Text, 0, "det", "prod", "uCom", arqXML))
                        GoTo ProcessaItem
                    End If
                End If

                ' A composite product (Retorno13) aborts the entire import.
                If CBool2(UsarCLS.Retorno13) Then
                    MsgBox("O Produto (" & UsarCLS.Retorno1 & " - " & UsarCLS.Retorno3 & ") esta cadastrado como produto composto, e não pode ser adicionado, esta entrada será CANCELADA !", 48, UsarCLS.paf_nome)
                    Exit Function
                End If
                Dim ValorIPI As String
                Dim VltICMS As String
                Dim QTND As String
                Dim VltBC As String
                Dim VltBCST As String
                'FROM ITEM
                ValorIPI = FormataCampo(UsarCLS.ArqXmlLeNode(0, ListaItensNFe.Item(ii).Text, 0, "det", "IPI", "vIPI", arqXML), 6)
                VltICMS = FormataCampo(UsarCLS.ArqXmlLeNode(0, ListaItensNFe.Item(ii).Text, 0, "det", "ICMS", "pICMS", arqXML), 6)
                QTND = FormataCampo(UsarCLS.ArqXmlLeNode(0, ListaItensNFe.Item(ii).Text, 0, "det", "prod", "qCom", arqXML), 7)
                VltBC = FormataCampo(UsarCLS.ArqXmlLeNode(0, ListaItensNFe.Item(ii).Text, 0, "det", "ICMS", "vBC", arqXML), 6)
                vICMS = FormataCampo(UsarCLS.ArqXmlLeNode(0, ListaItensNFe.Item(ii).Text, 0, "det", "ICMS", "vICMS", arqXML), 6)
                VltBCST = FormataCampo(UsarCLS.ArqXmlLeNode(0, ListaItensNFe.Item(ii).Text, 0, "det", "ICMS", "vBCST", arqXML), 6)
                vICMSST = FormataCampo(UsarCLS.ArqXmlLeNode(0, ListaItensNFe.Item(ii).Text, 0, "det", "ICMS", "vICMSST", arqXML), 6)
                vDesc = FormataCampo(UsarCLS.ArqXmlLeNode(0, ListaItensNFe.Item(ii).Text, 0, "det", "prod", "vDesc", arqXML), 6)
                vFrete = FormataCampo(UsarCLS.ArqXmlLeNode(0, ListaItensNFe.Item(ii).Text, 0, "det", "prod", "vFrete", arqXML), 6)
                ST = Nothing
                ' The tax situation becomes "T" only when the ICMS rate is positive. Otherwise it
                ' stays Nothing.
                If VltICMS > 0 Then
                    ST = "T"
                End If

                ' With NFE/Valor on (the default is "1"), the unit price is taken from vUnCom and
                ' the total is quantity times unit price. With it off, the total is vProd and the
                ' unit price is derived from it. For example, qCom 4 and vProd 10.00 give a unit
                ' price of 2.50.
                If CBool2(UsarCLS.LeDadoArquivoIni("NFE", "Valor", "1", UsarCLS.arqConfig)) Then
                    vUnCom = FormataCampo(UsarCLS.ArqXmlLeNode(0, ListaItensNFe.Item(ii).Text, 0, "det", "prod", "vUnCom", arqXML), 6)
                    vTot = FormataCampo(C_dblCampo(QTND) * C_dblCampo(vUnCom), 5)
                Else
                    vTot = FormataCampo(UsarCLS.ArqXmlLeNode(0, ListaItensNFe.Item(ii).Text, 0, "det", "prod", "vProd", arqXML), 6)
                    vUnCom = FormataCampo(C_dblCampo(vTot) / C_dblCampo(QTND), 6)
                End If

                ' In Valor mode, any positive rounding gap between vProd and the recomputed total
                ' is kept as an extra amount. For example, vProd 10.05 against 3 × 3.33 = 9.99
                ' leaves 0.06. A negative gap becomes 0.
                If CBool2(UsarCLS.LeDadoArquivoIni("NFE", "Valor", "1", UsarCLS.arqConfig)) Then
                    Dim s As String = FormataCampo(UsarCLS.ArqXmlLeNode(0, ListaItensNFe.Item(ii).Text, 0, "det", "prod", "vProd", arqXML), 6)
                    DescontoNoTotal = FormatNumber(C_dblCampo(s - (vTot)), 2)
                    If C_dblCampo(DescontoNoTotal) < 0 Then
                        DescontoNoTotal = "0"
                    Else
                        DescontoNoTotal = FormataCampo(DescontoNoTotal, 6)
                    End If
                Else
                    DescontoNoTotal = ""
                End If
                ' The item's vOutro is added to that gap. A zero sum is cleared to an empty string
                ' so that no surcharge is passed on.
                DescontoNoTotal = C_dblCampo(DescontoNoTotal) + C_dblCampo(UsarCLS.ArqXmlLeNode(0, ListaItensNFe.Item(ii).Text, 0, "det", "prod", "vOutro", arqXML))
                If C_dblCampo(DescontoNoTotal) = 0 Then
                    DescontoNoTotal = ""
                End If
                ' Each of the following INI switches is off unless configured. Each one removes an
                ' amount that the invoice folded into the item total and spreads it per unit. For
                ' example, vTot 100, quantity 4 and ICMSST 8 give a total of 92 and a unit price 2
                ' lower.
                If CBool2(UsarCLS.CampoLeINI("NFE", "ICMSST no Total", "0", UsarCLS.arqConfig)) Then
                    vTot = C_dblCampo(vTot) - C_dblCampo(vICMSST)
                    vUnCom = C_dblCampo(vUnCom) - C_dblCampo(C_dblCampo(vICMSST) / C_dblCampo(QTND))
                End If

                ' With the IPI switch on, the item's IPI is removed from the total and from the
                ' unit price, divided by the quantity.
                If CBool2(UsarCLS.CampoLeINI("NFE", "IPI no Total", "0", UsarCLS.arqConfig)) Then
                    vTot = C_dblCampo(vTot) - C_dblCampo(ValorIPI)
                    vUnCom = C_dblCampo(vUnCom) - C_dblCampo(C_dblCampo(ValorIPI) / C_dblCampo(QTND))
                End If

                ' Removes the surcharge gathered above, meaning the rounding gap plus vOutro, in
                ' the same total and per-unit way.
                If CBool2(UsarCLS.CampoLeINI("NFE", "Acrescimo no Total", "0", UsarCLS.arqConfig)) Then
                    vTot = C_dblCampo(vTot) - C_dblCampo(DescontoNoTotal)
                    vUnCom = C_dblCampo(vUnCom) - C_dblCampo(C_dblCampo(DescontoNoTotal) / C_dblCampo(QTND))
                End If

                ' Removes the item's freight when the invoice folded it into the product value.
                If CBool2(UsarCLS.CampoLeINI("NFE", "Frete no Total", "0", UsarCLS.arqConfig)) Then
                    vTot = C_dblCampo(vTot) - C_dblCampo(vFrete)
                    vUnCom = C_dblCampo(vUnCom) - C_dblCampo(C_dblCampo(vFrete) / C_dblCampo(QTND))
                End If
                ' This switch works in the opposite direction: the item discount is added back to
                ' the total and to the unit price.
                If CBool2(UsarCLS.CampoLeINI("NFE", "Desconto no Total", "0", UsarCLS.arqConfig)) Then
                    vTot = C_dblCampo(vTot) + C_dblCampo(vDesc)
                    vUnCom = C_dblCampo(vUnCom) + C_dblCampo(C_dblCampo(vDesc) / C_dblCampo(QTND))
                End If
                ' Hands the item to the form. It passes the product code, name, group and
                ' subgroup, the purchase unit (Retorno8), CFOP (Retorno11) and CST (Retorno12),
                ' the two account plans (Retorno9 and Retorno10) and the divisor (Retorno7), plus
                ' the computed values.
                FrmItemGlobalProduto(UsarCLS.Retorno1, UsarCLS.Retorno3, UsarCLS.Retorno4, UsarCLS.Retorno5, UsarCLS.Retorno8, UsarCLS.Retorno11, UsarCLS.Retorno12, ValorIPI, VltICMS, vUnCom, vTot, QTND, ST, VltBC, vICMS, VltBCST, vICMSST, UsarCLS.Retorno9, UsarCLS.Retorno10, UsarCLS.Retorno7, DescontoNoTotal, vDesc)

            Next
            ' Reached only after every item has gone through, so this is the only path that
            ' returns True.
            MsgBox("Arquivo de NFe importado !", 64, UsarCLS.paf_nome)
            PreencheCamposNFe = True

        Catch ex As Exception
            ' Any exception shows its message and leaves the result False.
            MsgBox(ex.Message)
        End Try
    End Function

    ''' <summary>
    ''' Opens product registration prefilled with the invoice's product code and name, the current
    ''' supplier and the purchase unit. It returns True unless the screen raises an error, and the
    ''' caller ignores the result.
    ''' </summary>
    Private Function CadastroProdutoCarrega(ByVal CodigoProdutoNota As String, ByVal NomeProdutoNota As String, ByVal UnCompra As String) As Boolean
        Try
            TelaCadastroProdutos(False, UsarCLS.TemWEB, True, CodigoProdutoNota, NomeProdutoNota, txtFornecedor.Text, txtCodigoFornecedor.Text, UnCompra)
            CadastroProdutoCarrega = True
        Catch ex As Exception
            MsgBox(ex.Message)
        End Try
    End Function

    ''' <summary>
    ''' Opens the product picker in mode 1 for purchases. It returns True only when the picker left
    ''' a code in ArmazenaCodigoCardapio, and exceptions are swallowed, giving False.
    ''' </summary>
    Private Function AbreCardapio() As Boolean
        Try
            TelaCardapio(1, "Compras", True, UsarCLS.TemWEB)
            If Not ArmazenaCodigoCardapio = "" Then
                AbreCardapio = True
            End If
        Catch ex As Exception
        End Try
    End Function

#End Region

End Class
