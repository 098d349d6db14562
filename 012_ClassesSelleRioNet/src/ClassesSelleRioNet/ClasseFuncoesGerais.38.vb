' Builds the XML of a Brazilian electronic invoice (NF-e) for a sale and writes it to a file named
' by the note's access key. EmiteNFe reads the NF-e settings and the store record, then picks the
' schema for the layout version and the certificate. It works out the operation nature and CFOP,
' fills the note, emitter and recipient sections, and adds one item per product row. It may also
' add one item for the service or delivery charge, then the additional text, a referenced note and
' the totals, before saving, optionally signing, and writing the lot. RateiaValorFrete runs first
' when an order charges its delivery fee as freight, so that each product row carries its own
' share. State is shared through class fields: the tax totals, FrmVenda, the Retorno1..Retorno5
' lookup results, and the two NFeX component fields, which exist only for the duration of one
' call.
Imports System.IO
Imports System.Windows.Forms
Imports Util.Conversoes
Imports System.Web.Services.Protocols
Imports System.Xml
Imports NFeX
Imports Util
Imports System.Math
Imports System.Web.Script.Serialization
Imports RalreTix.Models
Imports EmissorEletronico
Imports ClassesSelleRioNet.Configuracoes

Namespace ClassesMisterChefNet
Partial Public Class ClasseFuncoesGerais

#Region "SPDNFE"

    ''' <summary>
    ''' Emits one note from the product rows in ds.Tables(0), which must carry the product, price,
    ''' tax, PIS/COFINS, CFOP and tax-estimate columns read below. chave_nfe receives the access key
    ''' of the XML that is written. When FrmVenda is "PedidoVenda", pedidoVendaConfig must be
    ''' supplied, because its flags are read without a null check. servico is the service or
    ''' delivery amount. It becomes a separate service item or, for orders that charge delivery as
    ''' freight, the freight total.
    ''' </summary>
    Public Function EmiteNFe(descontoSubTotal As String, strConn As String, _
                             servico As String, loja As String, valorConta As String, _
                             tipoCliente As String, nomeCliente As String, cpf_cnpjCliente As String, _
                             enderecoCliente As String, numeroCliente As String, _
                             complementoCliente As String, bairroCliente As String, _
                             cepCliente As String, cidadeCliente As String, dddCliente As String, _
                             telefoneCliente As String, ufCliente As String, ieCliente As String, _
                             ds As DataSet, ByRef chave_nfe As String, eMail As String, _
                             Optional naturezaOperacao As String = "", Optional tipoNfe As String = "", _
                             Optional emissaoPropria As Boolean = False, _
                             Optional informacoesComplementares As String = "", _
                             Optional tipoEmissao As String = "", Optional chaveNFeRefenciada As String = "", _
                             Optional numPedido As Integer = 0, Optional pedidoVendaConfig As PedidoVenda = Nothing) As Boolean

        ' Every Exit Function below returns this False. True is set only in the no-items branch
        ' and after the XML is written, when a message from DadosDoNFe exists.
        EmiteNFe = False

        Try

            ' Running sums of the approximate taxes per sphere and overall, kept as text and
            ' converted back to decimal on each addition. Both product and service items feed
            ' them, and they end up in the transparency text and the vTotTrib field.
            Dim Totao_vTotTrib As String = ""
            Dim Total_ValorTributosFederais As String = ""
            Dim Total_ValorTributosEstaduais As String = ""
            Dim Total_ValorTributosMunicipais As String = ""

            Dim i As Int32
            Dim j As Int32

            Dim strSql As String, strTaxaServico As String
            Dim rowCount As Int32

            Dim ValorItem As String, QtdItem As String

            Dim MsgRetorno As String

            Dim dsItens As DataSet, servicoCod As Short

            Dim cod_cfop As String

            Dim codigoProduto As String
            Dim nomeProduto As String
            Dim NCM As String

            Dim ICMS As String
            Dim precoVendaProduto As String
            Dim tipoHoraEntrada As String
            Dim DescontoString As String

            Dim cst_icms_servico As String
            Dim BC_ICMSST_Entrada As String
            Dim Valor_ICMSST_Entrada As String
            Dim BC_ICMS_Reducao As String
            Dim pis As String
            Dim tipo_calculo_pis As String
            Dim confins As String
            Dim tipo_calculo_confins As String
            Dim cst_cofins_servico As String
            Dim cst_pis As String
            Dim valor_pis As String
            Dim valor_confins As String

            Dim strFonte As String = "", strChave As String = "", tributosAproximados As String

            Dim issServico As String
            Dim tipoNota As Boolean = False
            Dim valorLiquidoItem As String
            Dim strMsgValidaCFOP As String = ""

            ' These totals are class fields, not locals, so they keep their values between calls;
            ' zeroing them here makes each emission start from nothing.
            BC_ICMS = 0
            Total_ICMS = 0
            BC_ICMS_Subs = 0
            Total_ICMS_Subs = 0
            Total_Prod = 0
            Total_Frete = 0
            Total_Seguro = 0
            Total_Desconto = 0
            Total_II = 0
            Totao_IPI = 0
            Total_PIS = 0
            Total_COFINS = 0
            Total_Outras_disp = 0
            Total_NFe = 0
            Total_Servico = 0
            Total_ISSQN = 0
            Totao_vBC = 0
            Total_vISS = 0
            Total_vPIS = 0
            Total_vCOFINS = 0

            natOperacao = ""

            Dim head As String = String.Empty

            ' Reads the NF-e settings through ProcuraCampos. A failed lookup ends the method
            ' before any component is created.
            Dim strSqlNfe As String = "Select " & _
                                      "[Serie], " & _
                                      "[ImpressaoRetratoDanfe], " & _
                                      "[Homologacao], " & _
                                      "[VersaoEmissor], " & _
                                      "[VersaoLayout], " & _
                                      "[NaturezaOp] FROM [NFe]"

            If Not ProcuraCampos("Serie", "ImpressaoRetratoDanfe", "Homologacao", _
                "VersaoEmissor", "VersaoLayout", "NaturezaOp", "", "", "", "", _
                Config.ConexaoDados, strSqlNfe, False) Then Return False

            ' Retorno5 holds the fifth requested field, VersaoLayout. A blank value is treated as
            ' layout 2.00.
            If Trim(Retorno5) = "" Then Retorno5 = "2.00"

            ' head selects the layout for the whole method: the schema and template folder,
            ' whether CFOP and purpose checks run, the referenced-note field name, and the
            ' arguments of the item, recipient and totals routines.
            head = Retorno5

            ' Keeps the Convert.ToDecimal call in the item loop from failing on a blank discount.
            If descontoSubTotal.Trim() = "" Then descontoSubTotal = "0"

            ' Cria os objetos SPDNFe
            _spdNFeDatasetX = New NFeDataSetX.spdNFeDataSetX
            ' Fresh components on each call. Finally drops both references, so nothing from a
            ' previous note is reused.
            _spdNFeX = New NFeX.spdNFeX

            'Seta a versão do XML que será gerada
            If head = "2.00" Then
                _spdNFeX.VersaoManual = "5.0"
                _spdNFeDatasetX.VersaoEsquema = "pl_006r"
                _spdNFeDatasetX.DicionarioXML = Replace(Directory.GetCurrentDirectory(), "\", "\\") & "\\NF-e\\Templates\\vm50\\Conversor\\NFeDataSets.xml"
            Else
                ' Seta a versão do XML que será gerada
                _spdNFeX.VersaoManual = "5.0a"
                _spdNFeDatasetX.VersaoEsquema = "pl_008d"
                _spdNFeDatasetX.DicionarioXML = Replace(Directory.GetCurrentDirectory(), "\", "\\") & "\\NF-e\\Templates\\vm50a\\Conversor\\NFeDataSets.xml"
            End If

            ' Local onde está(ão) o(s) arquivos(s) XSD
            _spdNFeX.DiretorioEsquemas = Replace(Directory.GetCurrentDirectory(), "\", "\\") & "\\NF-e\\Esquemas\\"
            ' Local onde está(ão) o diretório de templates
            _spdNFeX.DiretorioTemplates = Replace(Directory.GetCurrentDirectory(), "\", "\\") & "\\NF-e\\Templates\\"

            ' Incializa o objeto DataSet vazio
            _spdNFeDatasetX.Incluir()

            ' Procura dados para alimentar variavel.
            Dim rs_resultado = RetornaDataSet(Config.ConexaoDadosLocal, "SELECT * FROM [NFe] ")

            For j = 0 To rs_resultado.Tables(0).Rows.Count - 1

                ' A true Homologacao flag sends the note to the homologation environment, and
                ' false to production. A null leaves the component's own setting.
                If Not IsDBNull(rs_resultado.Tables(0).Rows(0).Item("Homologacao")) Then
                    If Convert.ToBoolean(rs_resultado.Tables(0).Rows(0).Item("Homologacao")) Then
                        _spdNFeX.Ambiente = NFeX.Ambiente.akHomologacao
                    Else
                        _spdNFeX.Ambiente = NFeX.Ambiente.akProducao
                    End If
                End If

                ' Faz a leitura do certificado de acordo com a opção selecionada
                If Convert.ToBoolean(rs_resultado.Tables(0).Rows(0).Item("AssinarXMLNFe")) Then
                    Dim strConfiguracao As String = "SELECT NomeCertificado FROM LOJAS WHERE [CÓDIGO LOJA]=" & ConfigLoja
                    ProcuraCampoBD1("NomeCertificado", Config.ConexaoDados, strConfiguracao)
                    Dim nomeCertificado As String = Retorno1
                    If nomeCertificado.Trim() <> "" Then
                        _spdNFeX.NomeCertificado = nomeCertificado
                    Else
                        _spdNFeX.NomeCertificado = Util.ConfigFile.Ler("NFE", "NomeCertificado")
                    End If
                End If

            Next

            ' The store row must exist, because Rows(0) is read directly. A missing row throws,
            ' and the exception is logged by the Catch.
            strSql = String.Format("SELECT [CNPJ], [Estado], [Cidade] FROM [LOJAS] WHERE [CÓDIGO LOJA] = {0}", ConfigLoja)

            Dim dSet As DataTable = GetDataTable(Config.ConexaoDados, strSql)

            ' CNPJ, state and city are all required; any null one stops emission with a message
            ' and a False result.
            If IsDBNull(dSet.Rows(0).Item("CNPJ")) Then
                MsgBox("A NF-e não será emitida, não foi encontrado CNPJ no cadastro da loja!",
                       MsgBoxStyle.Exclamation, Config.paf_nome)
                Exit Function
            End If

            If IsDBNull(dSet.Rows(0).Item("Estado")) Then
                MsgBox("A NF-e não será emitida, não foi encontrado estado no cadastro da loja!",
                       MsgBoxStyle.Exclamation, Config.paf_nome)
                Exit Function
            End If

            If IsDBNull(dSet.Rows(0).Item("Cidade")) Then
                MsgBox("A NF-e não será emitida, não foi encontrada cidade no cadastro da loja!",
                       MsgBoxStyle.Exclamation, Config.paf_nome)
                Exit Function
            End If

            ' The store's state in upper case, compared with the client's state in the CFOP
            ' checks.
            Dim estado As String = UCase(dSet.Rows(0).Item("Estado"))

            ' Atribui o CNPJ do Emitente
            _spdNFeX.CNPJ = Replace(Replace(Replace((dSet.Rows(0).Item("CNPJ")), ".", ""), "-", ""), "/", "")

            ' Atribui o UF do Emitente
            _spdNFeX.UF = UCase(dSet.Rows(0).Item("Estado"))

            ' Local do LOG de Erros
            _spdNFeX.DiretorioLog = Directory.GetCurrentDirectory() & "\NF-e\Log\"

            _spdNFeX.TipoCertificado = NFeX.TipoCertificado.ckFile

            ' The defaults stay in place for layout 2.00 or an empty item table: an empty nature
            ' and purpose 1.
            Dim _NaturezaOperacao As String = String.Empty
            Dim _CodNaturezaOperacao As Integer = 1

            '---------------------------------------------------------------------------------------------------------------------
            If (ds.Tables(0).Rows.Count > 0 AndAlso head <> "2.00") Then
                ' Outside orders, the first item's CFOP is passed through VerificaCFOPItem with
                ' the client and store states. When that yields blank, the configured taxed CFOP
                ' is used, and the purpose stays 1.
                If FrmVenda <> "PedidoVenda" Then
                    _NaturezaOperacao = VerificaCFOPItem(ds.Tables(0).Rows(0).Item("CFOP").ToString(), ufCliente, estado)
                    If String.IsNullOrWhiteSpace(_NaturezaOperacao) Then
                        _NaturezaOperacao = Config.ConfigCFOP_Tributado
                    End If
                    _CodNaturezaOperacao = 1
                Else
                    ' Orders take the CFOP from the note type chosen in tipoNfe. If no type row is
                    ' found, the nature stays empty and the purpose stays 1.
                    Dim StrSqlTipoNota As String = "SELECT * FROM [TIPONF_CFOP] WHERE CodigoTipoNota = " & C_numCampo(tipoNfe)
                    Dim rsTipoNF As DataSet = RetornaDataSet(Config.ConexaoDados, StrSqlTipoNota, Config.TemWEB)
                    If rsTipoNF.Tables(0).Rows.Count > 0 Then
                        ' A taxed note type uses the first item's own CFOP; otherwise the type's
                        ' COD_CFOP_TRIB is used, with the configured taxed CFOP as the fallback
                        ' for either when blank.
                        If Not IsDBNull(rsTipoNF.Tables(0).Rows(0).Item("Tributado")) AndAlso CBool2(rsTipoNF.Tables(0).Rows(0).Item("Tributado")) Then
                            _NaturezaOperacao = ds.Tables(0).Rows(0).Item("CFOP").ToString()
                        Else
                            _NaturezaOperacao = CStr(IIf(IsDBNull(rsTipoNF.Tables(0).Rows(0).Item("COD_CFOP_TRIB")), String.Empty, rsTipoNF.Tables(0).Rows(0).Item("COD_CFOP_TRIB")))
                        End If
                        If String.IsNullOrWhiteSpace(_NaturezaOperacao) Then
                            _NaturezaOperacao = Config.ConfigCFOP_Tributado
                        End If
                        _NaturezaOperacao = VerificaCFOPItem(_NaturezaOperacao, ufCliente, estado)
                        If Not IsDBNull(rsTipoNF.Tables(0).Rows(0).Item("FinalidadeNFe")) Then
                            _CodNaturezaOperacao = CInt(C_numCampo(rsTipoNF.Tables(0).Rows(0).Item("FinalidadeNFe")))
                        End If
                        'Compara finalidade de documento do cfop/tiponotafiscal
                        Dim strSQL_FinalidadeDoc As String = "SELECT * FROM [CFOP] WHERE [FinalidadeNFe] = " & C_numCampo(_CodNaturezaOperacao) & " AND [Código CFOP] = " & _NaturezaOperacao
                        Dim rsFinalidadeCFOP As DataSet = RetornaDataSet(Config.ConexaoDados, strSQL_FinalidadeDoc, Config.TemWEB)
                        If rsFinalidadeCFOP.Tables(0).Rows.Count <= 0 Then
                            MsgBox("A NF-e não será emitida, o(s) CFOP(s) utilizado(s) no(s) produto(s) não confere(m) com a finalidade cadastrada no tipo de nota!", _
                                   MsgBoxStyle.Exclamation, Config.paf_nome)
                            Exit Function
                        End If
                    End If
                End If
            End If

            ' A non-empty message from ValidaDigitoInicialCFOP stops emission before any section
            ' of the note is filled.
            strMsgValidaCFOP = ValidaDigitoInicialCFOP(ds, ufCliente, _NaturezaOperacao, estado)
            If Not String.IsNullOrEmpty(strMsgValidaCFOP) Then
                MsgBox(strMsgValidaCFOP, MsgBoxStyle.Information, Config.paf_nome)
                Exit Function
            End If

            'Preenche dados da nota
            If Not DadosDoNFe(dSet.Rows(0).Item("Estado"), dSet.Rows(0).Item("Cidade"), loja, strConn, naturezaOperacao, tipoEmissao,
                              _NaturezaOperacao, head, _CodNaturezaOperacao) Then
                MsgBox("A NF-e não será emitida, ocorreu problema ao preencher os dados da nota fiscal eletrônica!",
                       MsgBoxStyle.Exclamation, Config.paf_nome)
                Exit Function

            End If
            ' Saved right away because later lookups, such as the municipal registration query,
            ' overwrite Retorno1. The final success test depends on this value not being empty.
            MsgRetorno = Retorno1

            'Busca dados do Emitente
            If Not DadosDoEmitente(dSet.Rows(0).Item("Estado"), dSet.Rows(0).Item("Cidade")) Then

                MsgBox("A NF-e não será emitida, ocorreu problema ao preencher os dados do emitente!",
                       MsgBoxStyle.Exclamation, Config.paf_nome)
                Exit Function

            End If

            ' emissaoPropria and head are passed along with the client fields, and any failure
            ' stops emission with a message.
            If Not DadosDoDestinatario(tipoCliente, cpf_cnpjCliente, nomeCliente, enderecoCliente, numeroCliente,
                  complementoCliente, bairroCliente, cidadeCliente, ufCliente, cepCliente, dddCliente,
                  telefoneCliente, ieCliente, eMail, emissaoPropria, head) Then
                MsgBox("A NF-e não será emitida, ocorreu problema ao preencher os dados do destinatário!",
                       MsgBoxStyle.Exclamation, Config.paf_nome)
                Exit Function

            End If

            ' Caso não exista itens não segue com a impressão
            '******************************************************************************************************************************

            If ds.Tables(0).Rows.Count = 0 And ds.Tables(0).Rows.Count = 0 Then
                MsgBox("A NF-e não será emitida, não foi encontrado nenhum produto com preço maior que zero!",
                       MsgBoxStyle.Information, Config.paf_nome)
                EmiteNFe = True
                Exit Function
            End If

            If ds.Tables(0).Rows.Count <> 0 Then

                Dim valorFrete As Decimal

                ' The freight split must run before the loop, because each row's FreteRateado
                ' column is read inside it.
                If FrmVenda = "PedidoVenda" AndAlso pedidoVendaConfig.CobrarTaxaEntregaComoFrete Then
                    RateiaValorFrete(ds, C_decCampo(servico))
                End If

                For i = 0 To ds.Tables(0).Rows.Count - 1

                    ' A row with a null in any of these columns is skipped without an item. The
                    ' item number passed below is still the row index plus one, so a skipped row
                    ' leaves its number unused.
                    If Not IsDBNull(ds.Tables(0).Rows(i).Item("Código Produto")) And
                       Not IsDBNull(ds.Tables(0).Rows(i).Item("Nome Produto")) And
                       Not IsDBNull(ds.Tables(0).Rows(i).Item("Preço")) And
                       Not IsDBNull(ds.Tables(0).Rows(i).Item("Imposto")) And
                       Not IsDBNull(ds.Tables(0).Rows(i).Item("Tributo")) And
                       Not IsDBNull(ds.Tables(0).Rows(i).Item("Quantidade")) And
                       Not IsDBNull(ds.Tables(0).Rows(i).Item("Unidade")) And
                        Not IsDBNull(ds.Tables(0).Rows(i).Item("Cobrar Serviço")) Then

                        ' Inicializa Item para Gravar Informações
                        _spdNFeDatasetX.IncluirItem()

                        ' Reset per row, unlike most of the variables below. When one of those
                        ' columns is null, the value from the previous row stays in place.
                        Dim csosn As Boolean = False

                        ' Captura dados para variáveis
                        If Not IsDBNull(ds.Tables(0).Rows(i).Item("Código Produto")) Then
                            codigoProduto = Convert.ToString(ds.Tables(0).Rows(i).Item("Código Produto"))
                        End If

                        If Not IsDBNull(ds.Tables(0).Rows(i).Item("Nome Produto")) Then
                            nomeProduto = Convert.ToString(ds.Tables(0).Rows(i).Item("Nome Produto"))
                        End If

                        If Not IsDBNull(ds.Tables(0).Rows(i).Item("Preço")) Then
                            precoVendaProduto = Convert.ToString(ds.Tables(0).Rows(i).Item("Preço"))
                        End If

                        If Not IsDBNull(ds.Tables(0).Rows(i).Item("Imposto")) Then
                            ICMS = Convert.ToString(ds.Tables(0).Rows(i).Item("Imposto"))
                        End If

                        If Not IsDBNull(ds.Tables(0).Rows(i).Item("Tributo")) Then
                            issServico = Convert.ToString(ds.Tables(0).Rows(i).Item("Tributo"))
                        End If

                        If Not IsDBNull(ds.Tables(0).Rows(i).Item("Quantidade")) Then
                            QtdItem = Convert.ToString(ds.Tables(0).Rows(i).Item("Quantidade"))
                        End If

                        If Not IsDBNull(ds.Tables(0).Rows(i).Item("Unidade")) Then
                            tipoHoraEntrada = Convert.ToString(ds.Tables(0).Rows(i).Item("Unidade"))
                        End If

                        ' Stays Nothing unless all three tax estimates are present. The per-sphere
                        ' sums below still add each non-null value on its own.
                        tributosAproximados = Nothing
                        If Not IsDBNull(ds.Tables(0).Rows(i).Item("ValorTributosFederais")) And
                           Not IsDBNull(ds.Tables(0).Rows(i).Item("ValorTributosEstaduais")) And
                           Not IsDBNull(ds.Tables(0).Rows(i).Item("ValorTributosMunicipais")) Then
                            tributosAproximados = Convert.ToString(
                                C_decCampo(ds.Tables(0).Rows(i).Item("ValorTributosFederais")) +
                                C_decCampo(ds.Tables(0).Rows(i).Item("ValorTributosEstaduais")) +
                                C_decCampo(ds.Tables(0).Rows(i).Item("ValorTributosMunicipais")))
                        End If

                        Totao_vTotTrib = Converters.C_decCampo(Totao_vTotTrib) + Converters.C_decCampo(tributosAproximados)

                        If Not IsDBNull(ds.Tables(0).Rows(i).Item("ValorTributosFederais")) Then
                            Total_ValorTributosFederais = Converters.C_decCampo(Total_ValorTributosFederais) +
                                                          Converters.C_decCampo(ds.Tables(0).Rows(i).Item("ValorTributosFederais"))
                        End If
                        If Not IsDBNull(ds.Tables(0).Rows(i).Item("ValorTributosEstaduais")) Then
                            Total_ValorTributosEstaduais = Converters.C_decCampo(Total_ValorTributosEstaduais) +
                                                           Converters.C_decCampo(ds.Tables(0).Rows(i).Item("ValorTributosEstaduais"))
                        End If
                        If Not IsDBNull(ds.Tables(0).Rows(i).Item("ValorTributosMunicipais")) Then
                            Total_ValorTributosMunicipais = Converters.C_decCampo(Total_ValorTributosMunicipais) +
                                                            Converters.C_decCampo(ds.Tables(0).Rows(i).Item("ValorTributosMunicipais"))
                        End If

                        ' Source and key for the transparency text; across the rows, the last
                        ' non-null value wins.
                        If Not IsDBNull(ds.Tables(0).Rows(i).Item("Fonte")) Then strFonte = CStr(ds.Tables(0).Rows(i).Item("Fonte"))
                        If Not IsDBNull(ds.Tables(0).Rows(i).Item("Chave")) Then strChave = CStr(ds.Tables(0).Rows(i).Item("Chave"))
                        If Not IsDBNull(ds.Tables(0).Rows(i).Item("Cobrar Serviço")) Then strTaxaServico = Convert.ToString(ds.Tables(0).Rows(i).Item("Cobrar Serviço"))

                        If Not IsDBNull(ds.Tables(0).Rows(i).Item("COD_NCM")) Then
                            NCM = Convert.ToString(ds.Tables(0).Rows(i).Item("COD_NCM"))
                        End If

                        ' Cleared per row so that the order check below sees a blank instead of an
                        ' earlier row's CFOP.
                        cod_cfop = ""
                        If Not IsDBNull(ds.Tables(0).Rows(i).Item("CFOP")) Then
                            cod_cfop = Convert.ToString(ds.Tables(0).Rows(i).Item("CFOP"))
                        End If

                        ' The CSOSN flag is read only when the row has a CST.
                        If Not IsDBNull(ds.Tables(0).Rows(i).Item("CST")) Then
                            cst_icms_servico = Convert.ToString(ds.Tables(0).Rows(i).Item("CST"))

                            If Not IsDBNull(ds.Tables(0).Rows(i).Item("CSOSN")) Then
                                csosn = CType(ds.Tables(0).Rows(i).Item("CSOSN"), Boolean)
                            End If
                        End If

                        If Not IsDBNull(ds.Tables(0).Rows(i).Item("BC_ICMSST_Entrada")) Then
                            BC_ICMSST_Entrada = Convert.ToString(ds.Tables(0).Rows(i).Item("BC_ICMSST_Entrada"))
                        End If

                        If Not IsDBNull(ds.Tables(0).Rows(i).Item("Valor_ICMSST_Entrada")) Then
                            Valor_ICMSST_Entrada = Convert.ToString(ds.Tables(0).Rows(i).Item("Valor_ICMSST_Entrada"))
                        End If

                        If Not IsDBNull(ds.Tables(0).Rows(i).Item("PER_REDUCAO_BC_ICMS")) Then
                            BC_ICMS_Reducao = Convert.ToString(ds.Tables(0).Rows(i).Item("PER_REDUCAO_BC_ICMS"))
                        End If

                        If Not IsDBNull(ds.Tables(0).Rows(i).Item("PIS_valor")) Then
                            valor_pis = Convert.ToString(ds.Tables(0).Rows(i).Item("PIS_valor"))
                        End If

                        If Not IsDBNull(ds.Tables(0).Rows(i).Item("PIS")) Then
                            pis = Convert.ToString(ds.Tables(0).Rows(i).Item("PIS"))
                        End If

                        If Not IsDBNull(ds.Tables(0).Rows(i).Item("PIS_Tipo_Calculo")) Then
                            tipo_calculo_pis = Convert.ToString(ds.Tables(0).Rows(i).Item("PIS_Tipo_Calculo"))
                        End If

                        If Not IsDBNull(ds.Tables(0).Rows(i).Item("CST_PIS")) Then
                            cst_pis = Convert.ToString(ds.Tables(0).Rows(i).Item("CST_PIS"))
                        End If

                        If Not IsDBNull(ds.Tables(0).Rows(i).Item("CST_COFINS")) Then
                            cst_cofins_servico = Convert.ToString(ds.Tables(0).Rows(i).Item("CST_COFINS"))
                        End If

                        If Not IsDBNull(ds.Tables(0).Rows(i).Item("COFINS_TIPO_CALCULO")) Then
                            tipo_calculo_confins = Convert.ToString(ds.Tables(0).Rows(i).Item("COFINS_TIPO_CALCULO"))
                        End If

                        If Not IsDBNull(ds.Tables(0).Rows(i).Item("COFINS_VALOR")) Then
                            valor_confins = Convert.ToString(ds.Tables(0).Rows(i).Item("COFINS_VALOR"))
                        End If

                        If Not IsDBNull(ds.Tables(0).Rows(i).Item("COFINS")) Then
                            confins = Convert.ToString(ds.Tables(0).Rows(i).Item("COFINS"))
                        End If

                        ' A Tributo of "S" marks an ISS item. It sets tipoNota for the totals and
                        ' requires the product's Abrasf service code and ISS requirement indicator
                        ' for this store. A missing Estoque row makes Rows(0) throw into the
                        ' Catch.
                        If issServico = "S" Then

                            tipoNota = True

                            Dim str As String = "SELECT CodServicoAbrasf, IndicadorExigibilidadeISS FROM [Estoque] WHERE [Código Produto] = " & Texto.banco(codigoProduto, 0, False) & _
                                    " AND [Loja] = " & Numero.banco(loja, False)
                            Dim rsLoja As DataTable = GetDataTable(Config.ConexaoDados, str)

                            If IsDBNull(rsLoja.Rows(0).Item("CodServicoAbrasf")) OrElse
                                String.IsNullOrWhiteSpace(CStr(rsLoja.Rows(0).Item("CodServicoAbrasf"))) Then
                                MsgBox("A NF-e não será emitida, informar os dados de ISS no cadastro de produtos!",
                                           MsgBoxStyle.Exclamation, Config.paf_nome)
                                Exit Function
                            End If

                            If IsDBNull(rsLoja.Rows(0).Item("IndicadorExigibilidadeISS")) Then
                                MsgBox("A NF-e não será emitida, informar os dados de ISS no cadastro de produtos!",
                                           MsgBoxStyle.Exclamation, Config.paf_nome)
                                Exit Function
                            End If
                        End If

                        ' The supporter discount defaults to "0" and is read only outside the
                        ' order path.
                        Dim val As String = "0"

                        ' Orders use the row's per-unit Desconto times the quantity: a Desconto of
                        ' 1.5 with Quantidade 4 gives 6 before FormataPreco formats it. Other
                        ' sales pass the same subtotal discount to every item, plus the row's
                        ' valorDesconto.
                        If FrmVenda = "PedidoVenda" Then
                            DescontoString = FormataPreco(ds.Tables(0).Rows(i).Item("Desconto") * QtdItem)
                        Else
                            DescontoString = Convert.ToString(Convert.ToDecimal(descontoSubTotal))

                            valorLiquidoItem = ds.Tables(0).Rows(i).Item("valorDesconto")

                            If Not IsDBNull(ds.Tables(0).Rows(i).Item("descontoSocioTorcedor")) Then

                                val = ds.Tables(0).Rows(i).Item("descontoSocioTorcedor")

                            End If

                        End If

                        ' Every order item needs its own CFOP, and the first item without one
                        ' aborts the note.
                        If FrmVenda = "PedidoVenda" And cod_cfop = "" Then
                            MsgBox("CFOP não encontrado para o produto " & codigoProduto & "!", MsgBoxStyle.Exclamation, Config.paf_nome)
                            Exit Function
                        End If

                        ' An item's freight share is non-zero only for orders that charge delivery
                        ' as freight. Otherwise 0 is passed.
                        Dim valorFreteItem As Decimal = 0
                        If FrmVenda = "PedidoVenda" AndAlso pedidoVendaConfig.CobrarTaxaEntregaComoFrete Then
                            valorFreteItem = C_decCampo(ds.Tables(0).Rows(i).Item("FreteRateado"))
                        End If

                        ' Writes the item fields into the item opened by IncluirItem. A False
                        ' result aborts before SalvarItem, so the half-filled item is never saved.
                        If Not DadosDoItem(Config.ConexaoDados, i + 1, loja, codigoProduto, nomeProduto, precoVendaProduto,
                                        ICMS, issServico, QtdItem, tipoHoraEntrada, DescontoString, NCM, valorConta,
                                        servico, ufCliente, cod_cfop, cst_icms_servico, BC_ICMS_Reducao, valor_pis, pis,
                                        tipo_calculo_pis, cst_pis, cst_cofins_servico, tipo_calculo_confins,
                                        valor_confins, confins, cidadeCliente, csosn, BC_ICMSST_Entrada,
                                        Valor_ICMSST_Entrada,
                                        tributosAproximados, val, head, valorLiquidoItem, valorFreteItem) Then

                            MsgBox("A NF-e não será emitida, ocorreu problema ao preencher os dados da nota!",
                                   MsgBoxStyle.Exclamation, Config.paf_nome)
                            Exit Function

                        End If

                        ' Salva Itens
                        _spdNFeDatasetX.SalvarItem()

                    End If

                Next i

            End If

            'Preenche dados do seviço
            If FrmVenda = "PedidoVenda" Then
                ' Called before the freight flag is read again in the service test and the freight
                ' total below.
                pedidoVendaConfig.PesquisaConfiguracao()
            End If

            ' A service item is added only for a non-zero amount, either on orders that do not
            ' treat delivery as freight or in PED mode. With Or, PED mode adds it even when the
            ' order charges delivery as freight.
            If C_decCampo(servico) <> 0 And ((FrmVenda = "PedidoVenda" AndAlso Not pedidoVendaConfig.CobrarTaxaEntregaComoFrete) Or Config.MODO_SISTEMA = ModoSistema.PED) Then

                Dim strSqlInscricao As String = "SELECT InscricaoMunicipal FROM LOJAS WHERE [CÓDIGO LOJA]=" & ConfigLoja
                ProcuraCampoBD1("InscricaoMunicipal", Config.ConexaoDados, strSqlInscricao)
                Dim inscricaoMunicipal As String = Retorno1
                Dim csosnServico As Boolean = False

                Dim codProdServico As String

                Dim codigoProdutoServico As String
                Dim nomeProdutoServico As String
                Dim ICMSServico As String
                Dim issServicoTaxa As String
                Dim unidadeServico As String
                Dim precoServico As String
                Dim NCMServico As String
                Dim cfopServico As String
                Dim cstServico As String
                Dim bcIcmsStServico As String
                Dim valorIcmsStServico As String
                Dim reducaoBcServico As String
                Dim valorPisServico As String
                Dim pisServico As String
                Dim tipoCalculoPisServico As String
                Dim cstPisServico As String
                Dim cstCofinsServico As String
                Dim tipoCalculoCofinsServico As String
                Dim valorCofinsServico As String
                Dim cofinsServico As String
                Dim tributosAproximadosServico As String
                Dim valorUnFormatado As String
                Dim descontoServico As String
                Dim valorComissao As String
                Dim valorServico As String

                ' Delivery and order sales look up product 997 as the service item, and all others
                ' look up 999.
                If FrmVenda = "Entrega" Or FrmVenda = "PedidoVenda" Then
                    codProdServico = 997
                Else
                    codProdServico = 999

                End If

                Dim StrSqlProduto As String = MontaQueryObterProdutoServico(codProdServico, tipoNfe, Converters.C_decCampo(servico))
                rowCount = 0

                ' A failed query returns False without a message.
                If Not RetornaConsulta(dsItens, Config.ConexaoDados, StrSqlProduto) Then
                    Return False
                End If
                ' After the product loop, i equals the row count, so the service item is numbered
                ' right after the products. With 3 product rows, i is 3 and DadosDoItem gets item
                ' 4.
                servicoCod = CShort(i)
                i = 0
                ' The service product's CFOP goes through the same check as the products, against
                ' the same nature.
                strMsgValidaCFOP = ValidaDigitoInicialCFOP(dsItens, ufCliente, _NaturezaOperacao, estado)
                If Not String.IsNullOrEmpty(strMsgValidaCFOP) Then
                    MsgBox(strMsgValidaCFOP, MsgBoxStyle.Information, Config.paf_nome)
                    Exit Function
                End If
                If dsItens.Tables(0).Rows.Count <> 0 Then

                    ' Only one service item is written, after this loop. When several rows
                    ' qualify, the values of the last one reach DadosDoItem.
                    For i = 0 To dsItens.Tables(0).Rows.Count - 1

                        If Not IsDBNull(dsItens.Tables(0).Rows(i).Item("Código Produto")) And
                           Not IsDBNull(dsItens.Tables(0).Rows(i).Item("Nome Produto")) And
                           Not IsDBNull(dsItens.Tables(0).Rows(i).Item("Imposto")) And
                           Not IsDBNull(dsItens.Tables(0).Rows(i).Item("Tributo")) And
                           Not IsDBNull(dsItens.Tables(0).Rows(i).Item("Unidade")) Then

                            ' Inicializa Item para Gravar Informações
                            _spdNFeDatasetX.IncluirItem()

                            If Not IsDBNull(dsItens.Tables(0).Rows(i).Item("Tributo")) Then
                                issServicoTaxa = Convert.ToString(dsItens.Tables(0).Rows(i).Item("Tributo"))
                            End If

                            ' An ISS service needs the store's municipal registration.
                            If inscricaoMunicipal = "" And issServicoTaxa = "S" Then
                                MsgBox("A NF-e não será emitida, não foi encontrado Inscrição Municipal para cálculo de ISS!",
                            MsgBoxStyle.Exclamation, Config.paf_nome)
                                Exit Function
                            End If

                            ' Captura dados para variáveis
                            If Not IsDBNull(dsItens.Tables(0).Rows(i).Item("Código Produto")) Then
                                codigoProdutoServico = Convert.ToString(dsItens.Tables(0).Rows(i).Item("Código Produto"))
                            End If

                            If Not IsDBNull(dsItens.Tables(0).Rows(i).Item("Nome Produto")) Then
                                nomeProdutoServico = Convert.ToString(dsItens.Tables(0).Rows(i).Item("Nome Produto"))
                            End If
                            If Not IsDBNull(dsItens.Tables(0).Rows(i).Item("Imposto")) Then
                                ICMSServico = Convert.ToString(dsItens.Tables(0).Rows(i).Item("Imposto"))
                            End If

                            If Not IsDBNull(dsItens.Tables(0).Rows(i).Item("Unidade")) Then
                                unidadeServico = Convert.ToString(dsItens.Tables(0).Rows(i).Item("Unidade"))
                            End If

                            ' Unlike the product loop, these tax columns are not checked for null
                            ' before being summed.
                            tributosAproximadosServico = Convert.ToString(C_decCampo(Convert.ToString(dsItens.Tables(0).Rows(i).Item("ValorTributosFederais"))) +
                                C_decCampo(Convert.ToString(dsItens.Tables(0).Rows(i).Item("ValorTributosEstaduais"))) +
                                C_decCampo(Convert.ToString(dsItens.Tables(0).Rows(i).Item("ValorTributosMunicipais"))))

                            Totao_vTotTrib = Converters.C_decCampo(Totao_vTotTrib) + Converters.C_decCampo(tributosAproximadosServico)

                            Total_ValorTributosFederais = Converters.C_decCampo(Total_ValorTributosFederais) +
                                    Converters.C_decCampo(Convert.ToString(dsItens.Tables(0).Rows(i).Item("ValorTributosFederais")))
                            Total_ValorTributosEstaduais = Converters.C_decCampo(Total_ValorTributosEstaduais) +
                                    Converters.C_decCampo(Convert.ToString(dsItens.Tables(0).Rows(i).Item("ValorTributosEstaduais")))
                            Total_ValorTributosMunicipais = Converters.C_decCampo(Total_ValorTributosMunicipais) +
                                    Converters.C_decCampo(Convert.ToString(dsItens.Tables(0).Rows(i).Item("ValorTributosMunicipais")))

                            If Not IsDBNull(dsItens.Tables(0).Rows(i).Item("Fonte")) Then strFonte = CStr(dsItens.Tables(0).Rows(i).Item("Fonte"))
                            If Not IsDBNull(dsItens.Tables(0).Rows(i).Item("Chave")) Then strChave = CStr(dsItens.Tables(0).Rows(i).Item("Chave"))

                            'Dados do preço da taxa de serviço

                            If FrmVenda = "PedidoVenda" Then
                                If Not IsDBNull(dsItens.Tables(0).Rows(i).Item("Preço")) Then
                                    precoServico = Convert.ToString(dsItens.Tables(0).Rows(i).Item("Preço"))
                                End If
                            Else
                                If Not IsDBNull(dsItens.Tables(0).Rows(i).Item("Preço Venda")) Then
                                    precoServico = Convert.ToString(dsItens.Tables(0).Rows(i).Item("Preço Venda"))
                                End If
                            End If

                            If Not IsDBNull(dsItens.Tables(0).Rows(i).Item("COD_NCM")) Then
                                NCMServico = Convert.ToString(dsItens.Tables(0).Rows(i).Item("COD_NCM"))
                            End If

                            If Not IsDBNull(dsItens.Tables(0).Rows(i).Item("CFOP")) Then
                                cfopServico = Convert.ToString(dsItens.Tables(0).Rows(i).Item("CFOP"))
                            End If

                            If Not IsDBNull(dsItens.Tables(0).Rows(i).Item("cst_csosn_venda")) Then
                                cstServico = Convert.ToString(dsItens.Tables(0).Rows(i).Item("cst_csosn_venda"))

                                If Not IsDBNull(dsItens.Tables(0).Rows(i).Item("CSOSN")) Then
                                    csosnServico = CType(dsItens.Tables(0).Rows(i).Item("CSOSN"), Boolean)
                                End If
                            End If

                            If Not IsDBNull(dsItens.Tables(0).Rows(i).Item("BC_ICMSST_Entrada")) Then
                                bcIcmsStServico = Convert.ToString(dsItens.Tables(0).Rows(i).Item("BC_ICMSST_Entrada"))
                            End If

                            If Not IsDBNull(dsItens.Tables(0).Rows(i).Item("Valor_ICMSST_Entrada")) Then
                                valorIcmsStServico = Convert.ToString(dsItens.Tables(0).Rows(i).Item("Valor_ICMSST_Entrada"))
                            End If

                            If Not IsDBNull(dsItens.Tables(0).Rows(i).Item("PER_REDUCAO_BC_ICMS")) Then
                                reducaoBcServico = Convert.ToString(dsItens.Tables(0).Rows(i).Item("PER_REDUCAO_BC_ICMS"))
                            End If

                            If Not IsDBNull(dsItens.Tables(0).Rows(i).Item("PIS_valor")) Then
                                valorPisServico = Convert.ToString(dsItens.Tables(0).Rows(i).Item("PIS_valor"))
                            End If

                            If Not IsDBNull(dsItens.Tables(0).Rows(i).Item("PIS")) Then
                                pisServico = Convert.ToString(dsItens.Tables(0).Rows(i).Item("PIS"))
                            End If

                            If Not IsDBNull(dsItens.Tables(0).Rows(i).Item("PIS_Tipo_Calculo")) Then
                                tipoCalculoPisServico = Convert.ToString(dsItens.Tables(0).Rows(i).Item("PIS_Tipo_Calculo"))
                            End If

                            If Not IsDBNull(dsItens.Tables(0).Rows(i).Item("CST_PIS")) Then
                                cstPisServico = Convert.ToString(dsItens.Tables(0).Rows(i).Item("CST_PIS"))
                            End If

                            If Not IsDBNull(dsItens.Tables(0).Rows(i).Item("CST_COFINS")) Then
                                cstCofinsServico = Convert.ToString(dsItens.Tables(0).Rows(i).Item("CST_COFINS"))
                            End If

                            If Not IsDBNull(dsItens.Tables(0).Rows(i).Item("COFINS_TIPO_CALCULO")) Then
                                tipoCalculoCofinsServico = Convert.ToString(dsItens.Tables(0).Rows(i).Item("COFINS_TIPO_CALCULO"))
                            End If

                            If Not IsDBNull(dsItens.Tables(0).Rows(i).Item("COFINS_VALOR")) Then
                                valorCofinsServico = Convert.ToString(dsItens.Tables(0).Rows(i).Item("COFINS_VALOR"))
                            End If

                            If Not IsDBNull(dsItens.Tables(0).Rows(i).Item("COFINS")) Then
                                cofinsServico = Convert.ToString(dsItens.Tables(0).Rows(i).Item("COFINS"))
                            End If

                            ' The service item carries no discount or commission.
                            valorUnFormatado = ""
                            descontoServico = ""
                            valorComissao = ""
                            valorServico = servico
                            ' Outside orders, a missing or zero unit price stops emission here,
                            ' before the division below.
                            If FrmVenda <> "PedidoVenda" AndAlso (String.IsNullOrEmpty(precoServico) OrElse CDbl2(precoServico) = 0) Then
                                MsgBox("Produto " & codProdServico & " está com preço ZERO!", MsgBoxStyle.Exclamation, Config.paf_nome)
                                Exit Function
                            End If
                            ' The service amount is expressed as a quantity of the service
                            ' product: an amount of 12 at a unit price of 0.5 gives a quantity of
                            ' 24. ValorItem goes to DadosDoItem in the quantity position.
                            ValorItem = FormataPreco(Convert.ToDouble(C_decCampo(servico)) / precoServico)
                        End If

                    Next

                Else

                    MsgBox("A NF-e não será emitida, não foi encontrado o produto de serviço " & codProdServico, MsgBoxStyle.Exclamation, Config.paf_nome)
                    Exit Function

                End If

                Dim TServico = Converters.C_decCampo(servico)
                Dim TICMS_Serv = Converters.C_decCampo(ICMSServico) / 100
                Dim TVal_PIS = Converters.C_decCampo(pisServico)
                Dim TVal_COFINS = Converters.C_decCampo(cofinsServico)

                ' Orders run the zero-price check after the loop and compute the quantity the same
                ' way, from the saved service amount.
                If (FrmVenda = "PedidoVenda") Then
                    If precoServico = String.Empty OrElse CDbl2(precoServico) = 0 Then
                        MsgBox("Produto " & codProdServico & " está com preço ZERO!", MsgBoxStyle.Exclamation, Config.paf_nome)
                        Exit Function
                    End If
                    ValorItem = FormataPreco(Convert.ToDouble(C_decCampo(valorServico)) / precoServico)
                    valorServico = FormataPreco(precoServico)
                End If

                ' The service item gets no discount, no net value and no freight share.
                If Not DadosDoItem(Config.ConexaoDados, servicoCod + 1, loja, codigoProdutoServico, nomeProdutoServico, precoServico, _
                                    ICMSServico, issServicoTaxa, ValorItem, unidadeServico, valorUnFormatado, NCMServico, _
                                    valorConta, servico, ufCliente, cfopServico, cstServico, reducaoBcServico, valorPisServico, _
                                    pisServico, tipoCalculoPisServico, cstPisServico, cstCofinsServico, tipoCalculoCofinsServico, _
                                    valorCofinsServico, cofinsServico, cidadeCliente, csosnServico, bcIcmsStServico, valorIcmsStServico, _
                                    tributosAproximadosServico, descontoServico, head, valorComissao, 0) Then

                    MsgBox("A NF-e não será emitida, ocorreu problema ao preencher os dados da nota!",
                           MsgBoxStyle.Exclamation, Config.paf_nome)
                    Exit Function

                End If

                ' Salva Itens
                _spdNFeDatasetX.SalvarItem()

            End If

            'FIM ITENS -----------------------------------------------------------------------------------------------------------------------------------------
            'Dados Adicionais

            Dim dadosAdicionaisComplementares As String = ""

            ' The transparency text is added only when the settings row asks for it. It is built
            ' from the per-sphere sums and the last source and key seen.
            If Not IsDBNull(rs_resultado.Tables(0).Rows(0).Item("ApresentarTextoLeiOlhoNoImposto_NFe")) AndAlso Convert.ToBoolean(rs_resultado.Tables(0).Rows(0).Item("ApresentarTextoLeiOlhoNoImposto_NFe")) Then
                dadosAdicionaisComplementares = TextoComplementarOlhoNoImposto(Total_ValorTributosFederais, Total_ValorTributosEstaduais, Total_ValorTributosMunicipais, strFonte, strChave, False)
            End If

            'Define Dados Adicionais
            DadosAdicionais(informacoesComplementares, dadosAdicionaisComplementares)

            ' NOTA REFERENCIADA '----------------------------------------------------------------------------------
            If Not String.IsNullOrEmpty(chaveNFeRefenciada) Then

                ' The referenced key goes into the field named for the layout: refNFe_B13 for 2.00
                ' and refNFe_BA02 otherwise.
                Dim strNota = ""
                If head = "2.00" Then
                    strNota = String.Format("refNFe_B13={0}", chaveNFeRefenciada)
                Else
                    strNota = String.Format("refNFe_BA02={0}", chaveNFeRefenciada)
                End If

                _spdNFeDatasetX.IncluirParte("NRef")
                _spdNFeDatasetX.SetCampo(strNota)
                _spdNFeDatasetX.SalvarParte("NRef")

            End If
            '------------------------------------------------------------------------------------------------------------------------------

            Dim tipoFrete = 9

            If FrmVenda = "PedidoVenda" Then
                ' When delivery is charged as freight, the whole service amount becomes the
                ' freight total, matching the shares spread over the items.
                If pedidoVendaConfig.CobrarTaxaEntregaComoFrete Then Total_Frete = C_decCampo(servico)
                tipoFrete = pedidoVendaConfig.ModalidadeFrete
            End If

            'Totalizadores
            If Not DadosTotalizadores(head, tipoNota, tipoFrete) Then

                MsgBox("A NF-e não será emitida, ocorreu problema ao preencher os dados da nota!",
                       MsgBoxStyle.Exclamation, Config.paf_nome)
                Exit Function

            End If

            ' Formats the total in currency style, removes the thousands separators and turns the
            ' decimal comma into a point, so a value shown as 1.234,56 is written as 1234.56.
            If Not String.IsNullOrWhiteSpace(Totao_vTotTrib) Then
                _spdNFeDatasetX.SetCampo("vTotTrib_W16a=" &
                                         Replace(Replace(Numero.moeda(Totao_vTotTrib), ".", ""), ",", "."))
            End If

            ' Salva DataSet
            _spdNFeDatasetX.Salvar()

            _spdNFeX.ValidarEsquemaAntesEnvio = True

            Diretorio.cria("C:\\Ms\\SelleRioNet\\NF-e")
            Diretorio.cria("C:\\Ms\\SelleRioNet\\NF-e\\Enviar")

            ' Drops the first three characters of the Id field, so chave_nfe holds the bare key
            ' that names the XML file.
            chave_nfe = _spdNFeDatasetX.GetCampo("Id_A03").ToString().Remove(0, 3)

            ' The list of accented characters the component is given for accent removal.
            _spdNFeX.CaracteresRemoverAcentos = "áéíóúàèìòùâêîôûäëïöüãõñçÁÉÍÓÚÀÈÌÒÙÂÊÎÔÛÄËÏÖÜÃÕÑÇºª"

            'Assina a nota

            Dim xmlNFeAutorizacao As String
            ' Signing follows the same AssinarXMLNFe flag that chose the certificate. Without it,
            ' the unsigned lot is written as it stands.
            If Convert.ToBoolean(rs_resultado.Tables(0).Rows(0).Item("AssinarXMLNFe")) Then

                xmlNFeAutorizacao = _spdNFeX.AssinarNota(_spdNFeDatasetX.LoteNFe)

            Else

                xmlNFeAutorizacao = _spdNFeDatasetX.LoteNFe

            End If
            ' The method ends at writing this file and does not send the note itself.
            Util.File.grava("C:\\Ms\\SelleRioNet\\NF-e\\Enviar\\" & chave_nfe & ".xml", xmlNFeAutorizacao)

            ' Retorno1 is restored because later lookups overwrote it. An empty message from
            ' DadosDoNFe leaves the result False even though the file was written.
            If MsgRetorno <> "" Then
                Retorno1 = MsgRetorno
                EmiteNFe = True
            End If

        Catch ex As Exception

            ' Any exception, such as Rows(0) on an empty lookup, is logged here, and the function
            ' returns the False set at the start.
            cErro.GravaLogErro(ex, Me)

        Finally

            ' Runs on every exit path, so both components are released even after an early Exit
            ' Function.
            _spdNFeDatasetX = Nothing
            _spdNFeX = Nothing

        End Try

    End Function

#End Region

    ''' <summary>
    ''' Spreads the freight over the items in proportion to Quantidade x Preço, into a FreteRateado
    ''' column; the last item takes the rounding rest, so the shares add up to the freight.
    ''' </summary>
    Private Sub RateiaValorFrete(ByVal ds As DataSet, ByVal valorFrete As Decimal)
        Dim tabela As DataTable = ds.Tables(0)
        ' The column is added only once, so calling this again on the same table overwrites the
        ' earlier shares.
        If Not tabela.Columns.Contains("FreteRateado") Then tabela.Columns.Add("FreteRateado", GetType(Decimal))
        Dim total As Decimal = 0
        For Each linha As DataRow In tabela.Rows
            ' The weight of each row is its quantity times its price, and their sum is the
            ' divisor.
            total += C_decCampo(linha("Quantidade")) * C_decCampo(linha("Preço"))
        Next
        Dim restante As Decimal = valorFrete
        For i As Integer = 0 To tabela.Rows.Count - 1
            Dim parte As Decimal = restante
            ' Every row but the last gets its share rounded to two places, and the last takes what
            ' remains. A freight of 10 over rows weighted 10 and 20 gives 3.33, and the last row
            ' gets 6.67.
            If i < tabela.Rows.Count - 1 Then
                ' When all weights are zero, every row but the last gets 0, and the last carries
                ' the whole freight. A single row always gets the whole freight.
                parte = If(total = 0, 0, Math.Round(valorFrete * C_decCampo(tabela.Rows(i)("Quantidade")) * C_decCampo(tabela.Rows(i)("Preço")) / total, 2))
            End If
            tabela.Rows(i)("FreteRateado") = parte
            ' Subtracting each rounded share keeps the total exact, so the rows always add up to
            ' valorFrete.
            restante -= parte
        Next
    End Sub

End Class
End Namespace
