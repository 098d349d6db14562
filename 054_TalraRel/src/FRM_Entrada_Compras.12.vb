' Fills the purchase-entry form from an NF-e XML file, so the user reviews a prefilled entry
' instead of typing it. PreencheCamposNFe reads header nodes through ComCLS.ArqXmlLeNode and finds
' the issuer and carrier in the Fornecedores table. When a setting asks for it, it checks the
' access key with the SEFAZ web service. It then walks the det entries, matching each product
' through EstoqueFornecedores and Estoque and passing its quantities, prices and taxes to
' FrmItemGlobalProduto. Each ComCLS.CampoOptional call refills ComCLS.Retorno1, Retorno2 and so on
' with the requested columns in order, so those fields must be read before the next lookup.
#Region "Imports"
Imports System.Text
Imports System.IO
Imports ClassesMisterChefNet
Imports ClassesMisterChefNet.Configuracoes
Imports ClassesMisterChefNet.FUNCOES
Imports System.Data.SqlClient
Imports EmissorEletronico.Common.NFeTypes
Imports EmissorEletronico.Common.NFTypes
Imports RenroNex.Extensions
Imports System.ServiceModel
Imports System.Linq
#End Region
Partial Public Class FRM_Entrada_Compras
    Inherits DevExpress.XtraEditors.XtraForm

    ''' <summary>
    ''' Takes the path of the NF-e XML file, which every ArqXmlLeNode call reads; the access-key
    ''' step also reads it as UTF-8 text. The result is set to False first, so each Exit Function
    ''' below leaves the import reported as not done, and only the end of the item loop returns
    ''' True.
    ''' </summary>
    Private Function PreencheCamposNFe(arqXML As String) As Boolean
        PreencheCamposNFe = False
        Try
            Dim NfeValidarOnline As Boolean


            ' Reads the online-validation switch from the local connection; isnull turns a missing
            ' value into 0, and if the query fails NfeValidarOnline keeps its default of False, so
            ' no SEFAZ check happens.
            Dim SQL As String = "Select isnull(EntradaMercadoriaValidarNFeOnline,0) EntradaMercadoriaValidarNFeOnline From [Configurações Controles]"
            If ComCLS.CampoOptional(Config.ConexaoDadosLocal, SQL, False, False, "EntradaMercadoriaValidarNFeOnline") Then
                NfeValidarOnline = Convert.ToBoolean(ComCLS.Retorno1)
            End If

            'CARREGA CADASTRO DO FORNECEDOR DA NFE
            If Not (ComCLS.CampoOptional(Config.ConexaoDados, "SELECT * FROM [Fornecedores] (nolock) WHERE [CGC] = " & crtTexto(Me.FormataCampo(ComCLS.ArqXmlLeNode(0, "", 0, "emit", "CNPJ", "", arqXML), 2)), Config.TemWEB, True, "Código Fornecedor", "Nome Fornecedor", "CGC", "Inscrição Estadual", "Estado", "Plano de Contas", "Plano de Contas 2")) Then Exit Function
            ' An empty Retorno1 means no supplier row matched, so the import stops before any form
            ' field is filled.
            If SeVazio(ComCLS.Retorno1) Then
                MsgBox("O fornecedor de CNPJ/CPF: " & Me.FormataCampo(ComCLS.ArqXmlLeNode(0, "", 0, "emit", "CNPJ", "", arqXML), 2) & ", não foi encontrado em seu cadastro !", MsgBoxStyle.Exclamation, Config.paf_nome)
                Exit Function
            Else
                'FORNECEDOR
                Me.txtCodigoFornecedor.Text = ComCLS.Retorno1
                FrmNullo()
                If SeVazio(ComCLS.Retorno2) Then
                    MsgBox("Nome do fonecedor em branco !", MsgBoxStyle.Exclamation, Config.paf_nome)
                    Exit Function
                Else
                    Me.txtFornecedor.Text = ComCLS.Retorno2
                    FrmNullo()
                End If

                'CNPJ FORNECEDOR
                If SeVazio(ComCLS.Retorno3) Then
                    MsgBox("CNPJ do fornecedor em branco !", MsgBoxStyle.Exclamation, Config.paf_nome)
                    Exit Function
                Else
                    Me.txtCNPJFornecedor.Text = ComCLS.Retorno3
                    FrmNullo()
                End If

                ' The SEFAZ check comes after the name and CNPJ checks but before Retorno4 to
                ' Retorno7 are copied. Those fields are still read afterwards, so nothing in this
                ' block may run another ComCLS lookup.
                If NfeValidarOnline Then
                    Try
                        'VALIDA NOTA NA SEFAZ
                        Dim ws = ObterNFeWSCommunicator()

                        Dim consultaProtocolo As New EmissorEletronico.Common.Evento.ConsultaProtocoloDTO()
                        ' Builds the query from the ide/cUF node as an integer and the infNFe Id
                        ' attribute. Substring(3) drops the first three characters, so an Id such
                        ' as "NFe" followed by 44 digits becomes the bare 44-digit key.
                        consultaProtocolo.CodigoIBGEUF = ComCLS.ArqXmlLeNode(0, "", 0, "ide", "cUF", "", arqXML).ToInt()
                        consultaProtocolo.ChaveAcesso = ComCLS.ArqXmlLeNode(0, "Id", 0, "infNFe", "", "", arqXML, True).Substring(3)
                        Dim retornoProtocolo = ws.ConsultaProtocolo(consultaProtocolo)

                        ' Status codes listed here are accepted silently. Any other code, compared
                        ' as text, shows the service's description and lets the user cancel. A
                        ' null reply is treated as acceptance.
                        Dim codigoStatus As String() = {"100", "102", "103", "104", "105", "107", "135", "136", "150"}

                        If retornoProtocolo IsNot Nothing Then
                            If (Not (codigoStatus.Contains(CStr(retornoProtocolo.CodigoStatus)))) Then
                                Dim msg = retornoProtocolo.DescricaoStatus
                                msg += vbCrLf & "Deseja continuar ?"
                                If (MessageBox.Show(msg, Config.paf_nome, MessageBoxButtons.YesNo, MessageBoxIcon.Exclamation) = System.Windows.Forms.DialogResult.No) Then
                                    Exit Function
                                End If
                            End If
                        End If
                    Catch ex As EndpointNotFoundException
                        If (MessageBox.Show("Não existe conexão com internet ou site da sefaz fora do ar, deseja importar a NFe sem validar ?", Config.paf_nome, MessageBoxButtons.YesNo, MessageBoxIcon.Exclamation) = System.Windows.Forms.DialogResult.No) Then
                            Exit Function
                        End If
                    End Try
                End If

                'INSCRICAO ESTADUAL FORNECEDOR
                If Not (SeVazio(ComCLS.Retorno4)) Then
                    Me.txtInscricaoFornecedor.Text = ComCLS.Retorno4
                    FrmNullo()
                End If

                'ESTADO FORNECEDOR
                If Not (SeVazio(ComCLS.Retorno5)) Then
                    Me.txtEstadoFornecedor.Text = ComCLS.Retorno5
                    FrmNullo()
                End If

                'PLANO DE CONTAS FORNECEDOR
                If Not (SeVazio(ComCLS.Retorno6)) Then
                    Me.txtPlano1.Text = ComCLS.Retorno6
                    FrmNullo()
                End If

                'PLANO DE CONTAS 2 FORNECEDOR
                If Not (SeVazio(ComCLS.Retorno7)) Then
                    Me.txtPlano2.Text = ComCLS.Retorno7
                    FrmNullo()
                End If
            End If

            'MODELO DA NOTA
            Me.txtModeloNota.Text = ComCLS.ArqXmlLeNode(0, "", 0, "ide", "mod", "", arqXML)

            'SERIE DA NOTA
            Me.txtSerieNota.Text = ComCLS.ArqXmlLeNode(0, "", 0, "ide", "serie", "", arqXML)

            'VERIFICA SE E NFE DE ENTRADA OU SAIDA
            Dim intTipoNF As String = ComCLS.ArqXmlLeNode(0, "", 0, "ide", "finNFe", "", arqXML)
            ' finNFe "1" and "3" select situation "00" and "2" selects "01"; any other value,
            ' including an empty node, leaves cbSituacao as it was.
            If intTipoNF = "1" Then
                Me.cbSituacao.SelectedValue = "00"
            End If
            If intTipoNF = "2" Then
                Me.cbSituacao.SelectedValue = "01"
            End If
            If intTipoNF = "3" Then
                Me.cbSituacao.SelectedValue = "00"
            End If

            'NUMERO NOTA
            Me.txtNumeroNotaFiscal.Text = ComCLS.ArqXmlLeNode(0, "", 0, "ide", "nNF", "", arqXML)

            'DATA DE ENTRADA
            Me.txtDataEntrada.Text = Now.Date

            'DATA DE EMISSAO
            Me.txtDataEmissao.Text = Me.FormataCampo(ComCLS.ArqXmlLeNode(0, "", 0, "ide", "dEmi", "", arqXML), 4)
            ' The emission date is tried from dEmi first; when FormataCampo mode 4 gives an empty
            ' string, the dhEmi node is used instead.
            If Me.txtDataEmissao.Text = "" Then
                Me.txtDataEmissao.Text = Me.FormataCampo(ComCLS.ArqXmlLeNode(0, "", 0, "ide", "dhEmi", "", arqXML), 4)
            End If

            'CHAVE NFE
            Dim conteudoArquivo = File.ReadAllText(arqXML, Encoding.UTF8)

            ' The key is cut straight from the raw text: InStr finds the 7-character marker
            ' Id="NFe and Mid takes the 44 characters after it. If the marker starts at position
            ' 100, the key is read from positions 107 to 150.
            Dim chave = Mid(conteudoArquivo, InStr(conteudoArquivo, "Id=""NFe") + 7, 44)
            Me.txtChaveNFe.Text = chave

            'EXIBE COMPONENTES DO MULTI VENCIMENTO CASO TENHA VENCIMENTO NA NOTA
            Dim vencimentos As Integer = 1
            ComCLS.ArqXmlLeListaAtributos(True, 0, "dup", arqXML, Nothing)
            ' The count of dup entries decides the due-date layout. With one or none, the single
            ' cobr/dVenc date goes in the text box.
            vencimentos = C_dblCampo(ArqXmlLeListaAtributos(True, 0, "dup", arqXML))
            If vencimentos <= 1 Then
                Me.txtDataVencimento.Text = Me.FormataCampo(ComCLS.ArqXmlLeNode(0, "", 0, "cobr", "dVenc", "", arqXML), 4)
            Else
                ' With two or more, PreparaDatasetNFe fills dsMultiploPgto, and the multi-date
                ' control takes the text box's place, position and tab order, bound to the
                ' dataset's first table. If preparation fails, neither control is changed.
                If Me.PreparaDatasetNFe(vencimentos, arqXML) Then
                    Me.txtDataVencimento.Visible = False
                    Me.DtVencimentoVarios.Visible = True
                    Me.DtVencimentoVarios.TabIndex = Me.txtDataVencimento.TabIndex
                    Me.DtVencimentoVarios.Top = Me.txtDataVencimento.Top
                    Me.DtVencimentoVarios.Left = Me.txtDataVencimento.Left
                    Me.DtVencimentoVarios.Properties.DataSource = dsMultiploPgto.Tables(0)

                End If
            End If

            ' CASO O ACRESCIMO DE DESCONTO SEJA NO TOTAL GERAL, CARREGA O CAMPO SE SEFAZ
            If Me.chkAcrescimoDescontoPorItem.Checked = False Then

                'DESCONTO
                Me.txtDesconto.Text = Me.FormataCampo(ComCLS.ArqXmlLeNode(0, "", 0, "total", "ICMSTot", "vDesc", arqXML), 6)
                'ACRESCIMO
                Me.txtAcrescimo.Text = Me.FormataCampo(ComCLS.ArqXmlLeNode(0, "", 0, "total", "ICMSTot", "vOutro", arqXML), 6)
            End If

            'FRETE
            Me.txtValorFrete.Text = Me.FormataCampo(ComCLS.ArqXmlLeNode(0, "", 0, "total", "ICMSTot", "vFrete", arqXML), 6)
            'SEGURO
            Me.txtValorSeguro.Text = Me.FormataCampo(ComCLS.ArqXmlLeNode(0, "", 0, "total", "ICMSTot", "vSeg", arqXML), 6)
            'FRETE PAGO POR CONTA (1 - Emitente / 2 - Destinatário)
            Me.cbFreteporConta.SelectedValue = ComCLS.ArqXmlLeNode(0, "", 0, "transp", "modFrete", "", arqXML)

            'TRANSPORTADORA
            Dim xMod As String = ComCLS.ArqXmlLeNode(0, "", 0, "transporta", "xNome", "", arqXML)
            ' A carrier named exactly "O PROPRIO" (case and spacing must match) copies the
            ' supplier's name, CNPJ and state, with no second database lookup.
            If xMod = "O PROPRIO" Then
                Me.txtTransportadora.Text = Me.txtFornecedor.Text
                Me.txtCNPJTransportadora.Text = Me.txtCNPJFornecedor.Text
                Me.txtEstadoTransportadora.Text = Me.txtEstadoFornecedor.Text
            Else
                'transporta/CNPJ
                Dim Transportadora = ComCLS.ArqXmlLeNode(0, "", 0, "transporta", "CNPJ", "", arqXML)
                'é zero se estiver vazio então não pode utilizar SeVazio()
                If C_dblCampo(Transportadora) = 0 Then GoTo VeiculoTransporte
                If Not (SeVazio(Transportadora)) Then
                    ' The carrier must also be registered as a supplier. The lookup refills
                    ' Retorno1 to Retorno4 with code, name, CGC and state, replacing the issuer
                    ' values, which were already copied to the form.
                    If Not (ComCLS.CampoOptional(Config.ConexaoDados, "SELECT * FROM [Fornecedores] (nolock) WHERE [CGC] = " & crtTexto(Me.FormataCampo(Transportadora, 2)), Config.TemWEB, True, "Código Fornecedor", "Nome Fornecedor", "CGC", "Estado")) Then Exit Function
                    ' An unregistered carrier only shows a message here. The blank name that
                    ' follows then returns False, so the import still stops.
                    If SeVazio(ComCLS.Retorno1) Then
                        MsgBox("A transportadora de CNPJ/CPF: " & Me.FormataCampo(Transportadora, 2) & ", não foi encontrado no cadastro de FORNECEDORES !", MsgBoxStyle.Exclamation, Config.paf_nome)
                        FrmNullo()
                    End If
                    'NOME
                    If Not (SeVazio(ComCLS.Retorno2)) Then
                        Me.txtTransportadora.Text = ComCLS.Retorno2
                        FrmNullo()
                    Else
                        Return False
                    End If
                    'CNPJ
                    If Not (SeVazio(ComCLS.Retorno3)) Then
                        Me.txtCNPJTransportadora.Text = ComCLS.Retorno3
                        FrmNullo()
                    Else
                        Return False
                    End If
                    'ESTADO
                    If Not (SeVazio(ComCLS.Retorno4)) Then
                        Me.txtEstadoTransportadora.Text = ComCLS.Retorno4
                        FrmNullo()
                    End If
                End If
            End If

            'PLACA DO VEICULO
            Me.txtPlacaVeiculo.Text = ComCLS.ArqXmlLeNode(0, "", 0, "veicTransp", "placa", "", arqXML)
VeiculoTransporte:

            'PRODUTOS
            Dim intItem As Integer
            ' Counts the det entries. Each item lookup passes the ListaItensNFe entry at the same
            ' index, so that list must hold at least this many entries; an out-of-range index ends
            ' in the outer Catch. With zero items the loop is skipped and success is still
            ' reported.
            Dim intUltimo As Integer = C_dblCampo(ArqXmlLeListaAtributos(False, 0, "det", arqXML))

            For intItem = 0 To intUltimo - 1
' Jumped back to after a product is registered, so the same intItem is looked up again from its
' cProd.
RecarregaItem:
                Dim CodigoProduto = FuncoesDados.ComCLS.ArqXmlLeNode(0, Me.ListaItensNFe(intItem).Text, 0, "det", "prod", "cProd", arqXML) 'prod/cProd  003    

                SQL = "SELECT"
                SQL &= "     Count (*) as 'Contador' "
                SQL &= "FROM "
                SQL &= "     [EstoqueFornecedores] (nolock) "
                SQL &= "WHERE "
                SQL &= "     [CodigoReferencia] = " & crtTexto(CodigoProduto) & " And "
                SQL &= "     [CodigoFornecedor_FK] = " & crtNumero(Me.txtCodigoFornecedor.Text) & " And "
                SQL &= "     [CodigoLoja_FK] = " & crtNumero(ConfigLoja)

                ' Counts the supplier links for this reference code, supplier and store; the count
                ' arrives in Retorno1.
                If Not (ComCLS.CampoOptional(Config.ConexaoDados, SQL, Config.TemWEB, True, "Contador")) Then Exit Function

                Dim campoCodigo = "CodigoReferencia"
                ' More than one link means the reference is ambiguous. The user picks one in the
                ' TelaCardapio screen, and the chosen product code from ArmazenaCodigoCardapio
                ' replaces the reference in the next query.
                If C_dblCampo(Trim(ComCLS.Retorno1)) > 1 And C_dblCampo(Trim(ComCLS.Retorno1)) <> 0 Then
                    MsgBox("Existem " & C_dblCampo(Trim(ComCLS.Retorno1)) & " produtos com este código referência, selecione o desejado !", MsgBoxStyle.Information, Config.paf_nome)

                    TelaCardapio(4, "Compras", True, Config.TemWEB, UCase(CodigoProduto), False, CodigoProduto, crtNumero(Me.txtCodigoFornecedor.Text), False)

                    If ArmazenaCodigoCardapio <> "" Then
                        campoCodigo = "CodigoProduto_FK"
                        CodigoProduto = ArmazenaCodigoCardapio
                    Else
                        MsgBox("Nenhum produto selecionado, operação cancelada !", MsgBoxStyle.Information, Config.paf_nome)
                        Exit Function
                    End If
                End If

                ' Joins the supplier link to the product row of the same store. campoCodigo makes
                ' the filter use either the supplier's reference or the chosen internal product
                ' code.
                SQL = "SELECT"
                SQL &= "     [EstoqueFornecedores].CodigoReferencia, [Estoque].* "
                SQL &= "FROM "
                SQL &= "     [EstoqueFornecedores] (nolock) "
                SQL &= "JOIN [Estoque] (nolock) ON [EstoqueFornecedores].[CodigoLoja_FK] = [Estoque].[Loja] AND [EstoqueFornecedores].[CodigoProduto_FK] = [Estoque].[Código Produto] "
                SQL &= "WHERE "
                SQL &= "     [" & campoCodigo & "] = " & crtTexto(CodigoProduto) & " And "
                SQL &= "     [CodigoFornecedor_FK] = " & crtNumero(Me.txtCodigoFornecedor.Text) & " And "
                SQL &= "     [CodigoLoja_FK] = " & crtNumero(ConfigLoja)

                ' The fourteen requested columns fill Retorno1 to Retorno14 in order. Retorno14
                ' (Produto Composto) is checked below, and the others feed FrmItemGlobalProduto by
                ' position.
                If Not (ComCLS.CampoOptional(Config.ConexaoDados, SQL, Config.TemWEB, True, "Código Produto", "CodigoReferencia", "Nome Produto", "Grupo", "SubGrupo", "Unidade", "Dividido por", "Unidade Compra", "Plano de Contas", "Plano de Contas2", "CFOP", "CST", "CSOSN_Entrada", "Produto Composto")) Then
                    MsgBox("Produto não encontrado !", MsgBoxStyle.Exclamation, Config.paf_nome)
                    Exit Function
                Else
                    ' No row for this supplier and code: the user is offered the product screen to
                    ' link or pick a product.
                    If SeVazio(ComCLS.Retorno1) Then
                        MsgBox("O Produto (" & CodigoProduto & ") - (" & ComCLS.ArqXmlLeNode(0, Me.ListaItensNFe(intItem).Text, 0, "det", "prod", "xProd", arqXML) & ") do arquivo de nota fiscal não foi encontrado em seu cadastro !" & vbCrLf & "Verifique se o mesmo existe ou cadastre-o.", MsgBoxStyle.Exclamation, Config.paf_nome)
                        If (Me.AbreCardapio(CodigoProduto, crtNumero(Me.txtCodigoFornecedor.Text))) Then
                            ' When a product was picked, it is reloaded by code and store with the
                            ' same column order, so ProdutosItens can read Retorno1 to Retorno14
                            ' unchanged.
                            If (ComCLS.CampoOptional(Config.ConexaoDados, "SELECT * FROM [Estoque] (nolock) WHERE [Código Produto] = " & crtNumero(ArmazenaCodigoCardapio) & " AND [Loja] = " & crtNumero(ConfigLoja), Config.TemWEB, True, "Código Produto", "Código Referência", "Nome Produto", "Grupo", "SubGrupo", "Unidade", "Dividido por", "Unidade Compra", "Plano de Contas", "Plano de Contas2", "CFOP", "CST", "CSOSN_Entrada", "Produto Composto")) Then
                                GoTo ProdutosItens
                            Else
                                Return False
                            End If
                        Else 'ENTRA QUANDO CANCELA O CADASTRO DE PRODUTO
                            ' Reached when the product screen is cancelled. If the Bloqueia
                            ' Produto setting is on, any user code other than "9999" stops here;
                            ' otherwise the user may choose to register the product.
                            If ComCLS.CampoOptional(Config.ConexaoMDB, "SELECT [Bloqueia Produto], [Bloqueia Especial] FROM [Configurações Controles] (nolock)", False, True, "Bloqueia Produto", "Bloqueia Especial") = False Then
                                Exit Function
                            End If
                            If CBool2(ComCLS.Retorno1) Then
                                If Not (Config.ConfigUsuarioCodigo = "9999") Then
                                    MsgBox("Nenhum registro foi selecionado, Operação cancelada !", MsgBoxStyle.Information, Config.paf_nome)
                                    Exit Function
                                End If
                            End If
                            If MsgBox("Nenhum registro foi selecionado, deseja efetuar o cadastro deste produto?", MsgBoxStyle.YesNo + MsgBoxStyle.Question, Config.paf_nome) = MsgBoxResult.No Then
                                MsgBox("Operação cancelada !", MsgBoxStyle.Information, Config.paf_nome)
                                Exit Function
                            End If
                            ' Opens registration prefilled with the item's cProd, xProd and uCom,
                            ' then restarts this item's lookup so the new product is matched like
                            ' any other.
                            Me.CadastroProdutoCarrega(ComCLS.ArqXmlLeNode(0, Me.ListaItensNFe(intItem).Text, 0, "det", "prod", "cProd", arqXML),
                                                      ComCLS.ArqXmlLeNode(0, Me.ListaItensNFe(intItem).Text, 0, "det", "prod", "xProd", arqXML),
                                                      ComCLS.ArqXmlLeNode(0, Me.ListaItensNFe(intItem).Text, 0, "det", "prod", "uCom", arqXML))
                            GoTo RecarregaItem
                        End If
                    End If
                End If


ProdutosItens:
                ' A composite product cancels the whole entry at its position in the loop.
                If (CBool2(ComCLS.Retorno14)) Then
                    MsgBox("O Produto (" & ComCLS.Retorno1 & " - " & ComCLS.Retorno3 & ") esta cadastrado como produto composto, e não pode ser adicionado, esta entrada será CANCELADA !", MsgBoxStyle.Exclamation, Config.paf_nome)

                    Exit Function
                    'ADICIONA PRODUTOS CADASTRADOS
                Else

                    Dim ipi As String = Me.FormataCampo(ComCLS.ArqXmlLeNode(0, Me.ListaItensNFe(intItem).Text, 0, "det", "IPI", "vIPI", arqXML), 6)
                    Dim icms As String = Me.FormataCampo(ComCLS.ArqXmlLeNode(0, Me.ListaItensNFe(intItem).Text, 0, "det", "ICMS", "pICMS", arqXML), 6)

                    Dim qtd As String = Me.FormataCampo(ComCLS.ArqXmlLeNode(0, Me.ListaItensNFe(intItem).Text, 0, "det", "prod", "qCom", arqXML), 7)

                    Dim baseIcms As String = Me.FormataCampo(ComCLS.ArqXmlLeNode(0, Me.ListaItensNFe(intItem).Text, 0, "det", "ICMS", "vBC", arqXML), 6)
                    Dim valIcms As String = Me.FormataCampo(ComCLS.ArqXmlLeNode(0, Me.ListaItensNFe(intItem).Text, 0, "det", "ICMS", "vICMS", arqXML), 6)
                    Dim baseIcmsST As String = Me.FormataCampo(ComCLS.ArqXmlLeNode(0, Me.ListaItensNFe(intItem).Text, 0, "det", "ICMS", "vBCST", arqXML), 6)
                    Dim valIcmsST As String = Me.FormataCampo(ComCLS.ArqXmlLeNode(0, Me.ListaItensNFe(intItem).Text, 0, "det", "ICMS", "vICMSST", arqXML), 6)

                    Dim valDescontoItem As String = Me.FormataCampo(ComCLS.ArqXmlLeNode(0, Me.ListaItensNFe(intItem).Text, 0, "det", "prod", "vDesc", arqXML), 6)
                    Dim valFreteItem As String = Me.FormataCampo(ComCLS.ArqXmlLeNode(0, Me.ListaItensNFe(intItem).Text, 0, "det", "prod", "vFrete", arqXML), 6)

                    Dim inativo As Boolean = False
                    Dim origem As String = Nothing

                    ' origem is set to "T" only when the item's ICMS rate is above zero; otherwise
                    ' it stays Nothing.
                    If CDbl(icms) > 0 Then
                        origem = "T"
                    End If
                    Dim ValorUnitario As String
                    Dim ValorItem As String
                    ' With the NFE/Valor INI key on (default "1"), the unit price comes from
                    ' vUnCom and the item value is quantity times that price, e.g. 3 × 2.50 =
                    ' 7.50. With it off, vProd is used and the unit price is derived, e.g. 10.00 /
                    ' 4 = 2.50.
                    If CBool2(Config.LeDadoArquivoIni("NFE", "Valor", "1", "C:\ms\misterchefnet\misterchefnet.ini")) = True Then
                        ValorUnitario = Me.FormataCampo(ComCLS.ArqXmlLeNode(0, Me.ListaItensNFe(intItem).Text, 0, "det", "prod", "vUnCom", arqXML), 6)
                        ValorItem = Me.FormataCampo(C_dblCampo(qtd) * C_dblCampo(ValorUnitario), 5)
                    Else
                        ValorItem = Me.FormataCampo(ComCLS.ArqXmlLeNode(0, Me.ListaItensNFe(intItem).Text, 0, "det", "prod", "vProd", arqXML), 6)
                        ValorUnitario = Me.FormataCampo(C_dblCampo(ValorItem) / C_dblCampo(qtd), 6)
                    End If

                    Dim Acrescimo As String
                    ' In the unit-price mode, any gap between vProd and the computed value becomes
                    ' a surcharge, rounded to two places. For example, vProd 7.52 against 3 × 2.50
                    ' gives 0.02; a negative gap is set to 0.
                    If CBool2(Config.LeDadoArquivoIni("NFE", "Valor", "1", "C:\ms\misterchefnet\misterchefnet.ini")) = True Then
                        Dim ValorTotalItem As String = Me.FormataCampo(ComCLS.ArqXmlLeNode(0, Me.ListaItensNFe(intItem).Text, 0, "det", "prod", "vProd", arqXML), 6)
                        Acrescimo = FormatNumber(C_dblCampo(CDbl(ValorTotalItem) - CDbl(ValorItem)), 2) 'vOutro
                        If C_dblCampo(Acrescimo) < 0 Then
                            Acrescimo = "0"
                        Else
                            Acrescimo = Me.FormataCampo(Acrescimo, 6)
                        End If
                    Else
                        Acrescimo = ""
                    End If

                    ' The item's vOutro node is divided by 100 before it is added, so a raw value
                    ' of 150 adds 1.5. A total of zero becomes an empty string, which passes no
                    ' surcharge.
                    Acrescimo = C_dblCampo(Acrescimo) + (C_dblCampo(ComCLS.ArqXmlLeNode(0, Me.ListaItensNFe(intItem).Text, 0, "det", "prod", "vOutro", arqXML)) / 100)
                    If C_dblCampo(Acrescimo) = 0 Then Acrescimo = ""

                    'DIMINUI A VALOR PROD. A MENOS DO RETORNO DE ICMSST PARA CALCULAR O VALOR UNITARIO DO PROD.
                    If CBool2(ClasseFuncoesGerais.CampoLeINI("NFE", "ICMSST no Total", "0", "C:\ms\misterchefnet\misterchefnet.ini")) = True Then
                        ValorItem = C_dblCampo(ValorItem) - C_dblCampo(valIcmsST)
                        ValorUnitario = C_dblCampo(ValorUnitario) - C_dblCampo(C_dblCampo(valIcmsST) / C_dblCampo(qtd))
                    End If
                    If CBool2(ClasseFuncoesGerais.CampoLeINI("NFE", "IPI no Total", "0", "C:\ms\misterchefnet\misterchefnet.ini")) = True Then
                        ValorItem = C_dblCampo(ValorItem) - C_dblCampo(ipi)
                        ValorUnitario = C_dblCampo(ValorUnitario) - C_dblCampo(C_dblCampo(ipi) / C_dblCampo(qtd))
                    End If
                    If CBool2(ClasseFuncoesGerais.CampoLeINI("NFE", "Acrescimo no Total", "0", "C:\ms\misterchefnet\misterchefnet.ini")) = True Then
                        ValorItem = C_dblCampo(ValorItem) - C_dblCampo(Acrescimo)
                        ValorUnitario = C_dblCampo(ValorUnitario) - C_dblCampo(C_dblCampo(Acrescimo) / C_dblCampo(qtd))
                    End If
                    If CBool2(ClasseFuncoesGerais.CampoLeINI("NFE", "Frete no Total", "0", "C:\ms\misterchefnet\misterchefnet.ini")) = True Then
                        ValorItem = C_dblCampo(ValorItem) - C_dblCampo(valFreteItem)
                        ValorUnitario = C_dblCampo(ValorUnitario) - C_dblCampo(C_dblCampo(valFreteItem) / C_dblCampo(qtd))
                    End If
                    If CBool2(ClasseFuncoesGerais.CampoLeINI("NFE", "Desconto no Total", "0", "C:\ms\misterchefnet\misterchefnet.ini")) = True Then
                        ValorItem = C_dblCampo(ValorItem) + C_dblCampo(valDescontoItem)
                        ValorUnitario = C_dblCampo(ValorUnitario) + C_dblCampo(C_dblCampo(valDescontoItem) / C_dblCampo(qtd))
                    End If

                    ' inativo stays False unless Retorno13 holds text, which is then converted
                    ' with CBool.
                    If Not (String.IsNullOrWhiteSpace(ComCLS.Retorno13)) Then inativo = CBool(ComCLS.Retorno13)

                    ' Adds the item row. Arguments are taken by position from the Retorno fields
                    ' of the last product query, so changing that query's column list shifts what
                    ' is passed here.
                    FrmItemGlobalProduto(ComCLS.Retorno1, ComCLS.Retorno3, ComCLS.Retorno4, ComCLS.Retorno5, ComCLS.Retorno8, ComCLS.Retorno11, ComCLS.Retorno12, inativo, ipi, icms, ValorUnitario, ValorItem, qtd, origem, baseIcms, valIcms, baseIcmsST, valIcmsST, ComCLS.Retorno9, ComCLS.Retorno10, ComCLS.Retorno7, Acrescimo, valDescontoItem, "", "", "", "", "", "", "", "", "", "")
                End If

            Next

            ' Reached only after every det entry was added without an early exit.
            MsgBox("Arquivo de NFe importado !", MsgBoxStyle.Information, Config.paf_nome)
            Return True
        Catch ex As Exception
            ' Any unexpected error is shown as its message only, and the function returns its
            ' initial False.
            MsgBox(ex.Message)
        End Try
    End Function

End Class
