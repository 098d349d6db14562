' These methods record fiscal sales in the database. Each one builds the text of an Execute call
' to a stored procedure (ECF_Log_Insert, ECF_Log_Item_Insert, ECF_Log_Update, ECF_Log_Item_Update)
' and runs it through QueryExecuteBD with the caller's connection string and web flag. A sale
' header and its items share the ECF serie, ECF number and COO, and the two update methods use
' those same keys later to mark rows as cancelled. ChecaSetor supplies the sector name written on
' the header, and TranfereMapaResumoLocal moves local Mapa Resumo rows to the main server. When an
' exception is caught, it is shown in a message box and the function returns its default False.
Imports System.Data.Sql
Imports System.Data.SqlClient
Imports Bematech
Imports System.Management
Imports System.Windows.Forms
Imports System.Security.Cryptography
Imports System.Security.Cryptography.X509Certificates
Imports EmissorEletronico
Imports System.Net.Mail
Imports ElroTor
Imports ClassesSelleRioNet.BancoDados.Util
Imports ClassesSelleRioNet.Configuracoes
Imports Util.Texto, Util.Conversoes.Converters

Namespace ClassesMisterChefNet
Partial Public Class ClasseFuncoesGerais

#Region "Classe ECF"

#End Region

#Region "Funções para Impressora Fiscal"
    '#####################################################################################################

    Public Function logECF(ConnL As String, web As Boolean, SerieECF As String, CCF As String, COO As String, hrEmissao As String, SubtotalDocumento As String, SubtotalDesconto As String, TipoDesconto As String, AcrescimoSubtotal As String, TipoAcrescimo As String, TotalDocumento As String, Cancelado As String, CancelamentoAcrescimo As String, OrdemAplicacao As String, NomeAdquirente As String, CPF_CNPJ As String, CupomFiscal As Boolean, ConfigDiaECF As String, arzCaixa As String, arzLoja As String, NumeroECF As String, GNF As String, GRG As String, CDC As String, SimboloReferente As String, Sangria As Boolean, Suprimento As Boolean, Dinheiro As String, Cheque As String, Cartao As String, Ticket As String, ContraVale As String, Pendura As String, Cortesia As String, PED As Boolean, CNFM As Boolean, Emitido As Boolean, NFe As Boolean, codigo_cliente As String, loja_cliente As String, chave_nfe As String, DataCaixa As String, Periodo As String, Num_Cupom As String, Nun_Serie_nf As String, Nat_Op As String, Optional infoCompl As String = "", Optional ByVal tipoEmissao As String = "", Optional ByVal taxaServico As Decimal = 0, Optional ByVal nomeSetorVenda As String = "", Optional ByVal guidNFE As String = Nothing, Optional ByVal TipoNota As Integer = 0, Optional guidVendaGravar As String = Nothing, Optional RateioRealizado As Boolean = False, Optional ByVal ProtocoloSefaz As String = Nothing, Optional StatusNFCe As Integer? = Nothing, Optional ByVal ChaveCFe As String = Nothing, Optional ByVal frete As Decimal = 0) As Boolean
        ' Arguments are appended in a fixed order with no parameter names, so the order of the
        ' appends below must match the parameter order of ECF_Log_Insert. Adding, removing or
        ' reordering one shifts every later value into the wrong parameter.
        Try
            Dim sSQLECFLog As String = ""

            sSQLECFLog &= "Execute ECF_Log_Insert "
            ' The first argument has no leading comma; every later append starts with one.
            sSQLECFLog &= banco(SerieECF)
            sSQLECFLog &= "," & Util.Numero.banco(CCF)
            sSQLECFLog &= "," & Util.Numero.banco(COO)
            sSQLECFLog &= "," & Util.Data.banco(hrEmissao, True)
            sSQLECFLog &= "," & Util.Numero.banco(SubtotalDocumento)
            sSQLECFLog &= "," & Util.Numero.banco(SubtotalDesconto)
            sSQLECFLog &= "," & banco(TipoDesconto)
            sSQLECFLog &= "," & Util.Numero.banco(AcrescimoSubtotal)
            sSQLECFLog &= "," & banco(TipoAcrescimo)
            sSQLECFLog &= "," & Util.Numero.banco(TotalDocumento)
            sSQLECFLog &= "," & banco(Cancelado)
            sSQLECFLog &= "," & Util.Numero.banco(CancelamentoAcrescimo)
            sSQLECFLog &= "," & banco(OrdemAplicacao)
            sSQLECFLog &= "," & banco(NomeAdquirente)
            sSQLECFLog &= "," & banco(CPF_CNPJ)

            'OBS.: Quando se tratar de venda NFC-e, deve ficar 0
            If Config.MODO_SISTEMA = ModoSistema.NFCe Or
                Config.MODO_SISTEMA = ModoSistema.SAT Then
                ' In NFC-e or SAT mode this slot is forced to 0, whatever CupomFiscal holds.
                sSQLECFLog &= ",0"
            Else
                sSQLECFLog &= "," & Util.Booleano.banco(CupomFiscal)
            End If

            sSQLECFLog &= "," & Util.Data.banco(ConfigDiaECF, False)
            sSQLECFLog &= "," & Util.Numero.banco(arzCaixa)
            sSQLECFLog &= "," & Util.Numero.banco(arzLoja)
            sSQLECFLog &= "," & Util.Numero.banco(NumeroECF)
            sSQLECFLog &= "," & Util.Numero.banco(GNF)
            sSQLECFLog &= "," & Util.Numero.banco(GRG)
            sSQLECFLog &= "," & Util.Numero.banco(CDC)
            sSQLECFLog &= "," & banco(SimboloReferente)
            sSQLECFLog &= "," & Util.Booleano.banco(Sangria)
            sSQLECFLog &= "," & Util.Booleano.banco(Suprimento)
            sSQLECFLog &= "," & Util.Numero.banco(Dinheiro)
            sSQLECFLog &= "," & Util.Numero.banco(Cheque)
            sSQLECFLog &= "," & Util.Numero.banco(Cartao)
            sSQLECFLog &= "," & Util.Numero.banco(Ticket)
            sSQLECFLog &= "," & Util.Numero.banco(ContraVale)
            sSQLECFLog &= "," & Util.Numero.banco(Pendura)
            sSQLECFLog &= "," & Util.Numero.banco(Cortesia)
            sSQLECFLog &= "," & Util.Booleano.banco(PED)
            sSQLECFLog &= "," & Util.Booleano.banco(CNFM)
            sSQLECFLog &= "," & Util.Booleano.banco(Emitido)
            sSQLECFLog &= "," & Util.Booleano.banco(NFe)
            sSQLECFLog &= "," & Util.Numero.banco(codigo_cliente, True)
            sSQLECFLog &= "," & Util.Numero.banco(loja_cliente, True)
            sSQLECFLog &= "," & banco(chave_nfe)
            sSQLECFLog &= "," & Util.Data.banco(DataCaixa, False)
            sSQLECFLog &= "," & Util.Numero.banco(Periodo)
            sSQLECFLog &= "," & Util.Numero.banco(Num_Cupom, True)

            'Campo Número da Nota Fiscal por conta da Venda Automática
            If Nun_Serie_nf Is Nothing Then
                ' A Nothing value is turned into an empty string first, so the Trim on the next
                ' line cannot throw.
                Nun_Serie_nf = ""
            End If
            If Nun_Serie_nf.Trim.Length <> 0 Then
                sSQLECFLog &= "," & Util.Numero.banco(Nun_Serie_nf, True)
            Else
                sSQLECFLog &= "," & Util.Numero.banco(Nun_Serie_nf, True)
            End If
            'Fim da alteração

            sSQLECFLog &= "," & banco(Nat_Op)
            'Por conta da Nota Fiscal referente ao Projeto
            'NFC-e Contingencia Offline
            sSQLECFLog &= "," & banco("MD5:" & GeraMD5AnexoIII() & Environment.NewLine & "Info:" & infoCompl)
            ' The emission type goes through C_numCampo instead of Util.Numero.banco, which the
            ' earlier numeric fields use.
            sSQLECFLog &= "," & C_numCampo(tipoEmissao, True)
            ' This slot always receives an empty string. The real ProtocoloSefaz argument is sent
            ' further down, in its own position.
            sSQLECFLog &= "," & banco("") 'ProtocoloSefaz
            ' A constant True is always sent in this position.
            sSQLECFLog &= "," & Util.Booleano.banco(True)

            'Para evitar inserir informação na coluna nome_setor_nota_fiscal
            'quando a venda não é efetivada
            sSQLECFLog += ",'" & IIf(C_decCampo(TotalDocumento) = 0, "", ChecaSetor(nomeSetorVenda).Replace("'", "''")) & "'"

            ' The service charge is sent as a number taken from the Decimal argument.
            sSQLECFLog &= "," & C_numCampo(taxaServico, False) & ""

            ' A Nothing, empty or blank GUID is sent as the SQL literal null instead of as a
            ' quoted string.
            If Not String.IsNullOrWhiteSpace(guidNFE) Then
                sSQLECFLog &= "," & banco(guidNFE.ToString)
            Else
                sSQLECFLog &= ",null"
            End If

            'Tornando explícita a emissão de Nota Fiscal de Venda (tipo_nf = 1)
            If Not String.IsNullOrWhiteSpace(TipoNota) Then
                ' TipoNota is an Integer, so its text is a digit string and is never blank; the
                ' value always goes through banco, which gives "0" when the argument is left out.
                sSQLECFLog &= "," & banco(TipoNota.ToString)
            Else
                sSQLECFLog &= ",null"
            End If

            'Alteração em 16/04/2018
            'Controlar venda NFC-e
            If (Not CNFM) And Config.MODO_SISTEMA = Configuracoes.ModoSistema.NFCe Or Config.MODO_SISTEMA = Configuracoes.ModoSistema.RecebimentoTefComanda And Config.Licenca_NFCe And Not CNFM Then
                ' VB's And binds tighter than Or, so this reads (not CNFM and NFC-e mode) or
                ' (RecebimentoTefComanda mode and NFC-e licence and not CNFM). For example, CNFM
                ' False in NFC-e mode sends 1, and CNFM True sends 0 in either mode.
                sSQLECFLog &= ",1"
            Else
                sSQLECFLog &= ",0"
            End If

            ' The sale GUID is formatted with crtTextoNullo, not with banco, which the nfe GUID
            ' uses.
            sSQLECFLog &= "," & crtTextoNullo(guidVendaGravar)
            sSQLECFLog &= "," & Util.Booleano.banco(RateioRealizado)
            sSQLECFLog &= "," & banco(ProtocoloSefaz)

            ' A StatusNFCe with no value is sent as null, not 0, so the stored status stays unset.
            If Not StatusNFCe.HasValue Then
                'Esse campo deve ser deixado nulo (não há como preencher na integração com VSMart, por exemplo)
                sSQLECFLog &= ",null"
            Else
                ' When a status is present, the nullable value is unwrapped with CInt before it is
                ' formatted.
                sSQLECFLog &= "," & Util.Numero.banco(CInt(StatusNFCe), False)
            End If

            ' This uses the same grouping as the NFC-e flag, but with SAT mode and the SAT
            ' licence. With CNFM False in SAT mode it sends 1.
            If (Not CNFM) And Config.MODO_SISTEMA = Configuracoes.ModoSistema.SAT Or Config.MODO_SISTEMA = Configuracoes.ModoSistema.RecebimentoTefComanda And Config.Licenca_SAT And Not CNFM Then
                sSQLECFLog &= ",1"
            Else
                sSQLECFLog &= ",0"
            End If

            sSQLECFLog &= "," & crtTextoNullo(ChaveCFe)

            ' A freight of zero or less, including the default 0, is stored as NULL rather than as
            ' 0.
            If frete > 0 Then
                sSQLECFLog &= "," & C_numCampo(frete, False)
            Else
                sSQLECFLog &= ",NULL"
            End If


            ' The result is True only when QueryExecuteBD succeeds. Otherwise control falls out of
            ' the function, which then returns the default False.
            If QueryExecuteBD(ConnL, sSQLECFLog, web, True, False) Then
                Return True
            End If

        Catch ex As Exception
            ' The error is shown to the user and not rethrown, so callers see only a False result.
            MsgBox(ex.Message)
        End Try
    End Function

    ''' <summary>
    ''' The sector name is chosen in this order: an explicit argument; else the globally selected
    ''' sector, in upper case; else the first word of FrmVenda, in upper case; else an empty string.
    ''' For example, FrmVenda "Mesa 12" gives "MESA".
    ''' </summary>
    Public Function ChecaSetor(Optional ByVal nomeSetorVenda As String = "") As String
        Dim nomeSetor As String
        ' VB string equality treats Nothing as equal to "", so a Nothing argument also takes the
        ' fallback path.
        If nomeSetorVenda = "" Then
            If GlobaisSetores.SetorSelecionado Is Nothing Then

                If Not FrmVenda Is Nothing Then
                    ' With no space in the text, the whole text is used; otherwise only the part
                    ' before the first space is kept.
                    If FrmVenda.IndexOf(" ") < 0 Then
                        nomeSetor = FrmVenda.ToUpper
                    Else
                        nomeSetor = FrmVenda.Substring(0, FrmVenda.IndexOf(" ")).ToUpper
                    End If

                    ' A form word of CONTINGÊNCIA is recorded as BALCÃO.
                    nomeSetor = IIf(nomeSetor = "CONTINGÊNCIA", "BALCÃO", nomeSetor)
                Else
                    nomeSetor = ""
                End If
                'Fim
            Else
                nomeSetor = GlobaisSetores.SetorSelecionado.Setor.ToUpper
            End If
        Else
            ' An explicit name is returned exactly as given, with no upper-casing.
            nomeSetor = nomeSetorVenda
        End If

        Return nomeSetor
    End Function

    Public Function GravaLogItemECF(ConnL As String, WEB As Boolean, SerieECF As String, NumeroECF As String, COO As String, CCF As String, NumeroItem As String, CodigoItem As String, NomeItem As String, Quantidade As String, Unidade As String, ValorUnitario As String, Desconto As String, Acrescimo As String, ValorLiquido As String, Aliquota As String, Tributo As String, Cancelado As String, QuantidadeCancelada As String, ValorCancelado As String, CancelamentoAcrescimo As String, DecimalQuantidade As String, DecimalValor As String, ConfigDiaECF As String, dtHoraVenda As String, arzCaixa As String, arzLoja As String, CupomFiscal As Boolean, PED As Boolean, CNFM As Boolean, CFOP As String, CST As String, NFe As Boolean, CST_PIS As String, PIS_TIPO_CALCULO As String, PIS_VALOR As String, PIS As String, TIPO_ITEM As String, CST_COFINS As String, COFINS_TIPO_CALCULO As String, COFINS_VALOR As String, COFINS As String, RED_BASE_ICMS As String, Optional tipoEmissao As String = "", Optional CSOSN As Boolean = False, Optional BC_ICMSST_Entrada As Decimal = 0, Optional Valor_ICMSST_Entrada As Decimal = 0, Optional Cod_Fornecedor_ST As Integer = 0, Optional NF_Fornec_ST As String = "", Optional Serie_NF_ST As String = "", Optional ByVal guidNFE As String = Nothing, Optional guidVendaGravar As String = Nothing, Optional ByVal valorFrete As Decimal = 0) As Boolean
        ' This writes one item row per call. Its SerieECF, NumeroECF, COO and CCF must match the
        ' header that logECF wrote, so the item and header rows stay linked.
        Try
            Dim sSQLECFLogItem As String = ""
            sSQLECFLogItem &= "Execute ECF_Log_Item_Insert "
            ' This method formats its values with the C_*Campo helpers. As in logECF, the order of
            ' the appends must match the parameter order of ECF_Log_Item_Insert.
            sSQLECFLogItem &= C_strCampo(SerieECF)
            sSQLECFLogItem &= "," & C_numCampo(NumeroECF)
            sSQLECFLogItem &= "," & C_numCampo(COO)
            sSQLECFLogItem &= "," & C_numCampo(CCF)
            sSQLECFLogItem &= "," & C_numCampo(NumeroItem)
            sSQLECFLogItem &= "," & C_numCampo(CodigoItem)

            sSQLECFLogItem &= "," & C_strCampo(NomeItem)
            sSQLECFLogItem &= "," & C_numCampo(Quantidade)
            sSQLECFLogItem &= "," & C_strCampo(Unidade)
            sSQLECFLogItem &= "," & C_numCampo(ValorUnitario)
            sSQLECFLogItem &= "," & C_numCampo(Desconto)
            sSQLECFLogItem &= "," & C_numCampo(Acrescimo)
            sSQLECFLogItem &= "," & C_numCampo(ValorLiquido)
            sSQLECFLogItem &= "," & C_numCampo(Aliquota)
            sSQLECFLogItem &= "," & C_strCampo(Tributo)
            sSQLECFLogItem &= "," & C_strCampo(Cancelado)
            sSQLECFLogItem &= "," & C_numCampo(QuantidadeCancelada)
            sSQLECFLogItem &= "," & C_numCampo(ValorCancelado)
            sSQLECFLogItem &= "," & C_numCampo(CancelamentoAcrescimo)
            sSQLECFLogItem &= "," & C_numCampo(DecimalQuantidade)
            sSQLECFLogItem &= "," & C_numCampo(DecimalValor)
            sSQLECFLogItem &= "," & C_dateCampo(ConfigDiaECF)
            sSQLECFLogItem &= "," & C_hourCampo(dtHoraVenda)
            sSQLECFLogItem &= "," & C_numCampo(arzCaixa)
            sSQLECFLogItem &= "," & C_numCampo(arzLoja)

            'OBS.: Quando se tratar de venda NFC-e, deve ficar 0
            If Config.MODO_SISTEMA = ModoSistema.NFCe Or
                Config.MODO_SISTEMA = ModoSistema.SAT Then
                ' The CupomFiscal rule is the same as on the header: in NFC-e or SAT mode, 0 is
                ' sent.
                sSQLECFLogItem &= ",0"
            Else
                sSQLECFLogItem &= "," & C_boolCampo(CupomFiscal)
            End If

            sSQLECFLogItem &= "," & C_boolCampo(PED)
            sSQLECFLogItem &= "," & C_boolCampo(CNFM)
            sSQLECFLogItem &= "," & C_strCampo(CFOP)
            sSQLECFLogItem &= "," & C_strCampo(CST)
            sSQLECFLogItem &= "," & C_boolCampo(NFe)
            sSQLECFLogItem &= "," & C_strCampo(CST_PIS)
            sSQLECFLogItem &= "," & C_strCampo(PIS_TIPO_CALCULO)
            sSQLECFLogItem &= "," & C_numCampo(PIS_VALOR)
            sSQLECFLogItem &= "," & C_numCampo(PIS)
            sSQLECFLogItem &= "," & C_strCampo(TIPO_ITEM)
            sSQLECFLogItem &= "," & C_strCampo(CST_COFINS)
            sSQLECFLogItem &= "," & C_strCampo(COFINS_TIPO_CALCULO)
            sSQLECFLogItem &= "," & C_numCampo(COFINS_VALOR)
            sSQLECFLogItem &= "," & C_numCampo(COFINS)
            sSQLECFLogItem &= "," & C_numCampo(RED_BASE_ICMS)
            '-----------------------------
            sSQLECFLogItem &= "," & C_numCampo(tipoEmissao, True)
            ' Every field from here on was added after the base item fields and uses the helpers'
            ' extra flags.
            sSQLECFLogItem &= "," & C_boolCampo(CSOSN, True)
            sSQLECFLogItem &= "," & C_numCampo(BC_ICMSST_Entrada)
            sSQLECFLogItem &= "," & C_numCampo(Valor_ICMSST_Entrada)
            sSQLECFLogItem &= "," & C_numCampo(Cod_Fornecedor_ST)
            sSQLECFLogItem &= "," & C_strCampo(NF_Fornec_ST, True, 1)
            sSQLECFLogItem &= "," & C_strCampo(Serie_NF_ST, True, 1)
            ' A constant True is always sent in the slot marked virtual.
            sSQLECFLogItem &= "," & C_boolCampo(True) ' virtual
            If Not String.IsNullOrWhiteSpace(guidNFE) Then
                ' A blank GUID becomes NULL here, the same as in logECF.
                sSQLECFLogItem &= "," & banco(guidNFE.ToString)
            Else
                sSQLECFLogItem &= ", NULL"
            End If

            If valorFrete > 0 Then
                ' Only a positive freight is sent; zero or a negative value becomes NULL.
                sSQLECFLogItem &= "," & C_numCampo(valorFrete, True)
            Else
                sSQLECFLogItem &= ", NULL"
            End If
            ' Eleven NULL literals fill the next eleven parameter positions, so that the NFC-e
            ' flag, sale GUID and SAT flag land in the right places.
            sSQLECFLogItem &= ",NULL,NULL,NULL,NULL,NULL,NULL,NULL,NULL,NULL,NULL,NULL"

            '-----------------------------
            If (Not CNFM) And Config.MODO_SISTEMA = Configuracoes.ModoSistema.NFCe Or Config.MODO_SISTEMA = Configuracoes.ModoSistema.RecebimentoTefComanda And Config.Licenca_NFCe And Not CNFM Then
                ' The grouping is the same as for the header's NFC-e flag: (not CNFM and NFC-e
                ' mode) or (RecebimentoTefComanda and NFC-e licence and not CNFM).
                sSQLECFLogItem &= ",1"
            Else
                sSQLECFLogItem &= ",0"
            End If

            sSQLECFLogItem &= "," & crtTextoNullo(guidVendaGravar)

            ' The added parentheses do not change the grouping; it still matches the header's SAT
            ' flag.
            If (Not CNFM) And (Config.MODO_SISTEMA = Configuracoes.ModoSistema.SAT) Or (Config.MODO_SISTEMA = Configuracoes.ModoSistema.RecebimentoTefComanda) And Config.Licenca_SAT And Not CNFM Then
                sSQLECFLogItem &= ",1"
            Else
                sSQLECFLogItem &= ",0"
            End If


            'Execução SQL
            If QueryExecuteBD(ConnL, sSQLECFLogItem, WEB) Then
                ' True or False mirrors the result of QueryExecuteBD.
                Return True
            Else
                Return False
            End If
        Catch ex As Exception
            ' Unlike the other methods here, this one calls KeyBloqueado(False) before showing the
            ' error.
            KeyBloqueado(False)

            MsgBox(ex.Message)
        End Try
    End Function

    Public Function TranfereMapaResumoLocal(StringConexaoL As String, TemWEB As Boolean, NumeroCaixa As String, numeroSerieECF As String, crzUltimaZ As String) As Boolean
        ' This copies the contingency Mapa Resumo rows for one register and ECF into the main
        ' table, then deletes them locally. The most recent Z reduction is left behind.
        Try
            ' If the linked-server check fails, the method returns False before any SQL runs, so
            ' nothing is copied or deleted.
            If Not linkedValida(Config.ServidorDados, StringConexaoL) Then
                Return False
            End If
            ' One column list is used for both the INSERT target and the SELECT, so the copied
            ' values line up column by column with the local table's columns.
            Dim camposInsert As String = PreparaCamposInsert(StringConexaoL, "Mapa Resumo Local", False, False)

            ' Bracketed four-part names let a single statement read from one server and write to
            ' another.
            Dim BDPrincipal As String = "[" & Config.ServidorDados & "].[" & Config.BancoDados & "].dbo.[Mapa Resumo] "
            Dim BDContingencia As String = "[" & Config.ServidorDadosLocal & "].[" & Config.BancoDadosLocal & "].dbo.[Mapa Resumo Local] "

            'Caso o servidor local seja o mesmo do principal
            If UCase(Config.ServidorDados) = UCase(Config.ConsultaNomePC.Trim) Then
                ' When the main server name equals this PC's name, both tables live on one
                ' instance, so the server prefix is dropped.
                BDPrincipal = "[" & Config.BancoDados & "].dbo.[Mapa Resumo] "
                BDContingencia = "[" & Config.BancoDadosLocal & "].dbo.[Mapa Resumo Local] "
            End If

            ' The filter is this register and this serie, excluding the last Z. For example, with
            ' crzUltimaZ 57, rows with CRZ 57 stay local and all other CRZ values are copied.
            Dim sSQLMapaResumoLocal As String = " INSERT INTO " & BDPrincipal & " (" & camposInsert & ")  SELECT " & camposInsert & " FROM " & BDContingencia & " WHERE [Nº Caixa] = " & C_numCampo(NumeroCaixa) & " AND [Nº Serie ECF] = " & crtTexto(numeroSerieECF) & " AND [CRZ] <> " & C_numCampo(crzUltimaZ)

            ' The copy runs before the delete, so a failed copy returns before any local row is
            ' removed.
            If Not QueryExecuteBD(StringConexaoL, sSQLMapaResumoLocal, TemWEB, True, False) Then
                Return False
            End If

            'Apaga informação exportada da tabela local
            If Not QueryExecuteBD(StringConexaoL, "DELETE FROM [Mapa Resumo Local] WHERE [Nº Caixa] = " & C_numCampo(NumeroCaixa) & " AND [Nº Serie ECF] = " & crtTexto(numeroSerieECF) & " AND [CRZ] <> " & C_numCampo(crzUltimaZ), TemWEB, True, False) Then
                ' The delete uses the same register, serie and CRZ filter as the copy, so it
                ' removes the rows that were just exported. A failed delete returns False with the
                ' copied rows still in the main table.
                Return False
            End If

            ' True is returned only when the link check, the copy and the delete have all
            ' succeeded.
            Return True
        Catch ex As Exception
            MsgBox(ex.Message)
        End Try
    End Function

#Region "UPDATE LOG ECF"
    '#########################################################################
    'Função Criada para Atualizar a Tabela ECF_LOG Marcando Cancelado True
    Public Function UpdateLogECF(ConnL As String, WEB As Boolean, SerieECF As String, NumeroECF As String, COO As String, Cancelado As String, CNFM As Boolean, PED As Boolean, NFCe As Boolean, SAT As Boolean) As Boolean
        ' The header row is found by ECF serie, ECF number and COO. The cancellation text and the
        ' CNFM, PED, NFCe and SAT flags go to ECF_Log_Update in that order.
        Try
            Dim sSQLECFLog As String = ""
            sSQLECFLog &= "Execute ECF_Log_Update "
            ' This method uses the crt* formatting helpers, not banco or C_*Campo.
            sSQLECFLog &= crtTexto(SerieECF)
            sSQLECFLog &= "," & crtNumero(NumeroECF)
            sSQLECFLog &= "," & crtNumero(COO)
            sSQLECFLog &= "," & crtTexto(Cancelado)
            sSQLECFLog &= "," & crtBooleano(CNFM)
            sSQLECFLog &= "," & crtBooleano(PED)
            sSQLECFLog &= "," & crtBooleano(NFCe)
            sSQLECFLog &= "," & crtBooleano(SAT)

            'Execução SQL
            If QueryExecuteBD(ConnL, sSQLECFLog, WEB, True, False) Then
                ' The result mirrors QueryExecuteBD; a caught exception also ends in False.
                Return True
            Else
                Return False
            End If
        Catch ex As Exception
            MsgBox(ex.Message)
        End Try
    End Function

    Public Function UpdateLogItemECF(ConnL As String, WEB As Boolean, SerieECF As String, NumeroECF As String, COO As String, NumeroItem As String, Cancelado As String) As Boolean
        ' This targets a single item row of a sale: the same serie, ECF number and COO as the
        ' header, plus NumeroItem.
        Try
            Dim sSQLECFLogItem As String = ""
            sSQLECFLogItem &= "Execute ECF_Log_Item_Update "
            sSQLECFLogItem &= crtTexto(SerieECF)
            sSQLECFLogItem &= "," & crtNumero(NumeroECF)
            sSQLECFLogItem &= "," & crtNumero(COO)
            sSQLECFLogItem &= "," & crtNumero(NumeroItem)
            sSQLECFLogItem &= "," & crtTexto(Cancelado)

            'Execução SQL
            If QueryExecuteBD(ConnL, sSQLECFLogItem, WEB, True, False) Then
                ' The result mirrors QueryExecuteBD; a caught exception shows a message and
                ' returns False.
                Return True
            Else
                Return False
            End If
        Catch ex As Exception
            MsgBox(ex.Message)
        End Try
    End Function

    '#########################################################################
#End Region

#End Region

End Class
End Namespace
