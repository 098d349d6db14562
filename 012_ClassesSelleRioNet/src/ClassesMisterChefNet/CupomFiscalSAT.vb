' Builds a CF-e sale document from an EmissaoCFe (an items DataTable, payment amounts and customer
' data) and sends it through the ElroTor SAT library. On success it saves the signed return XML,
' writes a print spool file, and records each item and the sale totals through
' ClasseFuncoesGerais. EmitirCFe stores its argument in _emissaoCFe before anything else runs, and
' every Carregar* helper and both validators read that field. CarregarEmitente must run before the
' validations and CarregarItem because it fills RegimeLoja. CancelarUltimoCFe cancels the last
' sale by reading the signed sale file that EmitirCFe wrote, and ImprimirExtrato reprints an
' extract from a saved XML.
Imports System.Drawing
Imports System.Windows.Forms
Imports ClassesMisterChefNet.Configuracoes
Imports RenroNex.Extensions
Imports ElroTor
Imports ElroTor.XML
Imports Util.Conversoes

Namespace ClassesMisterChefNet
''' <summary>
''' One instance holds a single emission at a time, because each EmitirCFe call overwrites
''' _emissaoCFe and every private loader reads whichever value was stored last.
''' </summary>
Public Class CupomFiscalSAT
    ''' <summary>
    ''' Supplied by the constructor and used for database lookups, error logging, decimal conversion
    ''' and formatting; lookup helpers such as ProcuraCampoBD5 hand their results back through its
    ''' Retorno1..Retorno3 properties rather than as return values.
    ''' </summary>
    Private _comCls As ClasseFuncoesGerais
    ''' <summary>
    ''' Changed in place while the CF-e is loaded: rows are imported into Itens, Acrescimo is
    ''' increased, RegimeLoja is filled, InformacaoAdicional is appended to and the rateio columns
    ''' are incremented, so the caller's object no longer matches what it passed in.
    ''' </summary>
    Private _emissaoCFe As EmissaoCFe

    Public Sub New(ByVal comCls As ClasseFuncoesGerais)
        _comCls = comCls
    End Sub

    ''' <summary>
    ''' Gerar xml e enviar para o equipamento SAT
    ''' </summary>
    Public Function EmitirCFe(ByVal emissaoCFe As EmissaoCFe) As ElroTor.RetornoEmissaoCFe
        ' Only the success branch fills this result; every other path ends in an exception.
        Dim retorno = New ElroTor.RetornoEmissaoCFe
        ' Declared outside the Try so the outer Catch can pass it to GravarLogSAT; it is still
        ' Nothing when the failure happens before the device is called.
        Dim retornoVendaCFe As ElroTor.RetornoEnvioDadosVenda = Nothing
        Try

            ' Must be stored before CarregarCupomFiscal, because every loader reads the field
            ' instead of taking the emission as a parameter.
            _emissaoCFe = emissaoCFe

            Dim cupom As New ElroTor.XML.Venda.CFe(Config.ConfiguracoesSat)

            ' Validation failures inside loading are raised as SatException with code "-1"; here
            ' they are rewrapped with only their Mensagem, so the caller sees the readable text.
            Try
                CarregarCupomFiscal(cupom)
            Catch ex As ElroTor.Exceptions.SatException
                Throw New Exception(ex.Mensagem)
            End Try
            ' GerarXmlEnvioVenda returns a file path, not XML text: the contents are read back
            ' with File.ReadAllText for the request, and the file is renamed after a successful
            ' send.
            Dim cfeXML = cupom.GerarXmlEnvioVenda
            Dim sat = New ElroTor.SatGenerico(Config.ConfiguracoesSat.Modelo.NomeDLL)
            ' The session number is obtained from the shared data connection for each send, and
            ' the same activation code from configuration is used for every request.
            Dim request = New ElroTor.EnvioDadosVenda With {.CodigoAtivacao = Config.ConfiguracoesSat.CodigoAtivacao,
                                                                  .NumeroSessao = Config.ConfiguracoesSat.ObterNumeroSessao(Config.ConexaoDados),
                                                                  .DadosVendaXML = IO.File.ReadAllText(cfeXML)}
            Dim codigoRetorno As String = ""
            Try
                ' The raw device return is logged before its code is examined, so rejected sales
                ' are also written to the SAT log.
                retornoVendaCFe = sat.EnviarDadosVenda(request)
                GravarLogSAT(retornoVendaCFe, Nothing, "", Nothing)
                codigoRetorno = retornoVendaCFe.CodigoRetorno
            Catch ex2 As ElroTor.Exceptions.SatException
                ' Device exceptions are converted to a plain Exception carrying their full
                ' ToString, and the outer Catch then logs that and rethrows it.
                Throw New Exception(ex2.ToString())
            Catch ex3 As Exception
                Throw ex3
            End Try

            ' Only return code 06000 takes the success path; any other code is turned into an
            ' exception that holds the code and the device's description.
            If codigoRetorno = "06000" Then


                Dim arquivoAssinado = ""
                ' The device returns the signed CF-e as Base64, which is decoded to the XML text
                ' that is stored on disk.
                arquivoAssinado = StringExtensionMethods.Base64Decode(retornoVendaCFe.ArquivoSatAssinado)
                ' The file name is "AD" plus the upper-cased key with "CFE" removed; for example,
                ' key "CFe123" becomes "CFE123", then "123", giving "AD123.xml" under
                ' CaminhoRetorno. CancelarUltimoCFe later looks for the file under this same name.
                Dim arquivoPath = IO.Path.Combine(Config.ConfiguracoesSat.CaminhoRetorno, "AD" & retornoVendaCFe.Chave.ToUpper.Replace("CFE", "") & ".xml")
                IO.File.WriteAllText(arquivoPath, arquivoAssinado, System.Text.Encoding.UTF8)
                Dim arquivo As New IO.FileInfo(cfeXML)
                ' The unsigned send file is renamed in its own folder to the key exactly as the
                ' device returned it; File.Move throws if a file with that name already exists,
                ' and the outer Catch then handles it.
                IO.File.Move(cfeXML, arquivo.DirectoryName & "\" & retornoVendaCFe.Chave & ".xml")

                ' The signed file is read back into a CFe so that the number, Id and SAT serial
                ' reported to the caller and written to the logs are the ones the device signed.
                Dim arquivoV2 = Helper.XmlHelper.DeserializarXml(Of XML.Venda.CFe)(arquivoPath)

                Dim caminhoArquivoImpressao As String = ""
                ' The print destination is read from the CAIXA section of the fixed ini file for
                ' this terminal number; GerarArquivoImpressao compares the result with the local
                ' PC name.
                caminhoArquivoImpressao = _comCls.MontaDestinoArquivoImpressao("c:\ms\misterchefnet\misterchefnet.ini", "CAIXA", Config.TerminalNumero)

                ' The spool file points at the signed XML. cancelamento False selects the
                ' EXTRATO_VENDA line, and gerarArquivo True makes sure the file is written.
                GerarArquivoImpressao(arquivoPath, emissaoCFe.ImpressoReduzido, False, caminhoArquivoImpressao, True)


                ' Item and sale records are written only after the device has accepted the sale,
                ' and they use the signed values rather than the input rows.
                SalvarDados(arquivoV2, emissaoCFe.GuidVendaGravar)

                retorno.Sucesso = True
                ' NumeroCFe is held as text in the XML model and converted with CInt, so a
                ' non-numeric value would throw here and go to the outer Catch.
                retorno.NumeroCFe = CInt(arquivoV2.InfCFe.Ide.NumeroCFe)
                retorno.ChaveCFe = arquivoV2.InfCFe.Id.ToUpper.Replace("CFE", "")

                ' Updates the process-wide configuration with the serial of the SAT that signed
                ' this sale, so later code reading that setting sees this device.
                Config.Config_Perifericos_Serie_ECF = arquivoV2.InfCFe.Ide.NumeroSerieSat

                Return retorno

            Else
                ' Builds a two-line message with the return code and the device description; the
                ' outer Catch logs it and rethrows it.
                Dim sb As New System.Text.StringBuilder
                sb.AppendLine("Código de Retorno: " & codigoRetorno)
                sb.AppendLine("Mensagem de Retorno: " & retornoVendaCFe.DescricaoMensagem)
                Throw New Exception(sb.ToString)
            End If

        Catch ex As Exception
            ' The error log and the SAT log both receive the exception before it is rethrown;
            ' retornoVendaCFe is still Nothing if the failure happened before the send.
            _comCls.cErro.GravaLogErro(ex, Me, "", False)
            GravarLogSAT(retornoVendaCFe, Nothing, "", ex)
            Throw ex
        End Try
    End Function

    ''' <summary>
    ''' Writes a text spool file containing the printer header from configuration, one command line
    ''' that refers to the XML, and the terminator "999". The file is named after the PC plus a
    ''' number from ControleImpressaoRetornaNumero. When the destination is another machine, the XML
    ''' (and optionally the logo) is first copied to that machine's Spool\Temp share and the command
    ''' line points to the copy.
    ''' </summary>
    Public Sub GerarArquivoImpressao(ByVal nomeArquivo As String, ByVal impressoReduzido As Boolean, ByVal cancelamento As Boolean,
                                 ByVal destino As String, ByVal gerarArquivo As Boolean)
        Dim nomePC As String = ""

        nomePC = Config.ConsultaNomePC()

        Dim arquivoNome As String = ""
        Dim nomeArquivoTxt As String = ""
        ' The number returned for this PC becomes part of the spool file name, so consecutive
        ' prints from the same PC get separate files.
        nomeArquivoTxt = _comCls.ControleImpressaoRetornaNumero(nomePC)
        Dim utilizarCopiaXml As Boolean = True

        ' The destination is treated as local only when its trimmed, upper-cased form equals the
        ' PC name reported by ConsultaNomePC; every other value is used as a remote machine name.
        If Trim(UCase(destino)) = Config.ConsultaNomePC Then
            arquivoNome = "C:\Ms\Spool\" & nomePC & nomeArquivoTxt & ".txt"
        Else
            ' For a remote destination the spool folder is the UNC share "\\<destino>\Spool\"; for
            ' example, destino "CAIXA01" gives "\\CAIXA01\Spool\".
            Dim destinoArquivos = "\\" & destino & "\Spool\"
            arquivoNome = destinoArquivos & nomePC & nomeArquivoTxt & ".txt"

            ' Creates the Temp folder on the remote share on first use; these file operations are
            ' outside the later Try, so their failures reach the caller.
            If Not IO.Directory.Exists(destinoArquivos & "Temp\") Then
                IO.Directory.CreateDirectory(destinoArquivos & "Temp\")
            End If

            Dim arquivosTemp = destinoArquivos & "Temp\" & IO.Path.GetFileName(nomeArquivo)
            ' The copy overwrites any earlier file with the same name, so a reprint of the same
            ' key replaces the previous copy.
            IO.File.Copy(nomeArquivo, arquivosTemp, True)

            ' The logo is written only when display is enabled and image bytes exist. It is saved
            ' next to the copied XML with ".xml" replaced by ".bmp", for example AD123.xml gives
            ' AD123.bmp.
            If Config.ConfiguracoesSat.ExibeLogomarca And Not Config.ConfiguracoesSat.ImagemLogomarca Is Nothing Then
                Using ms As New IO.MemoryStream(Config.ConfiguracoesSat.ImagemLogomarca)
                    Dim imagemLogo As Image = Image.FromStream(ms)
                    imagemLogo.Save(arquivosTemp.Replace(".xml", ".bmp"), Imaging.ImageFormat.Bmp)
                    imagemLogo.Dispose()
                End Using
            End If

            ' From here on the command line refers to the remote copy, and the flag is False,
            ' while a local print passes the original path with True.
            nomeArquivo = arquivosTemp
            utilizarCopiaXml = False
        End If

        Dim registroTEFLinha As String = ""

        ' Sale example: "***EXTRATO_VENDA|\\CAIXA01\Spool\Temp\AD123.xml|False|False" (path,
        ' reduced-print flag, copy flag). A cancellation line has no reduced-print field.
        If cancelamento Then
            registroTEFLinha = String.Concat("***EXTRATO_CANCELAMENTO|", nomeArquivo, "|", utilizarCopiaXml.ToString)
        Else
            registroTEFLinha = String.Concat("***EXTRATO_VENDA|", nomeArquivo, "|", impressoReduzido.ToString, "|", utilizarCopiaXml.ToString)
        End If

        ' Any error while writing the spool file is caught and ignored, so a sale or cancellation
        ' that has already been accepted by the device is not failed by a print problem.
        ' Encoding.Default writes in the system ANSI code page.
        Try
            If gerarArquivo Then
                IO.File.WriteAllText(arquivoNome, Config.ConfiguracoesSat.Impressora.CabecalhoArquivoImpressao & registroTEFLinha.Trim & vbCrLf & "999", System.Text.Encoding.Default)
            End If

        Catch ex As Exception

        End Try

    End Sub

    ''' <summary>
    ''' Records the signed CF-e in the local database: one GravaLogItemECF call for each item with
    ''' tax codes taken back out of its tax groups, then one logECF call with the totals and the
    ''' payment breakdown. The CF-e number is passed as both the first and the last coupon number.
    ''' </summary>
    Private Sub SalvarDados(ByVal cupom As ElroTor.XML.Venda.CFe, guidVendaGravar As String)
        Dim consumidorNome As String
        Dim consumidorCPF As String
        Dim numeroCupom As Integer = Convert.ToInt32(cupom.InfCFe.Ide.NumeroCFe)

        For i As Integer = 0 To cupom.InfCFe.Detalhes.Count - 1
            Dim detalhe As XML.Venda.DetalhamentoProduto = cupom.InfCFe.Detalhes(i)
            Dim EhCSOSN As Boolean = False
            Dim codigoCST_CSOSN As String = ""
            Dim tributo As String = ""
            Dim ReducaoBC As String = ""
            Dim cstPisCofins As String = ""
            Dim pis_cofins_tipo_calculo As String = ""
            Dim pis_cofins_valor As String = ""
            Dim aliquotaPis_Cofins As String = ""
            Dim NCM As String = ""
            Dim iniss As String = ""
            Dim codServicoAbrasf As String = ""
            Dim IndNatOper As String = ""
            Dim IndIncentivo As String = ""

            ' The ICMS groups are checked in sequence and a later match overwrites an earlier one.
            ' For CST the origin and code are concatenated, for example origin 0 with CST "20"
            ' gives "020"; CSOSN groups store the CSOSN alone and set EhCSOSN.
            If Not detalhe.Impostos.ICMS Is Nothing Then

                If Not IsNothing(detalhe.Impostos.ICMS.ICMS00) Then
                    codigoCST_CSOSN = detalhe.Impostos.ICMS.ICMS00.OrigemMercadoria & detalhe.Impostos.ICMS.ICMS00.CST
                End If
                If Not IsNothing(detalhe.Impostos.ICMS.ICMS40) Then
                    codigoCST_CSOSN = detalhe.Impostos.ICMS.ICMS40.OrigemMercadoria & detalhe.Impostos.ICMS.ICMS40.CST
                End If
                If Not IsNothing(detalhe.Impostos.ICMS.ICMSSN102) Then
                    codigoCST_CSOSN = detalhe.Impostos.ICMS.ICMSSN102.CSOSN.ToString
                    EhCSOSN = True
                End If
                If Not IsNothing(detalhe.Impostos.ICMS.ICMSSN900) Then
                    codigoCST_CSOSN = detalhe.Impostos.ICMS.ICMSSN900.CSOSN.ToString
                    EhCSOSN = True
                End If
            End If

            ' PIS and COFINS fill the same variables, so whenever a COFINS group is present its
            ' CST, calculation type and rate replace the PIS ones in the item record.
            If Not IsNothing(detalhe.Impostos.PIS.PisAliq) Then
                cstPisCofins = detalhe.Impostos.PIS.PisAliq.CST
                pis_cofins_tipo_calculo = "PERCENTUAL"
                ' The model keeps percentage rates as fractions, and the log expects them as
                ' percentages; for example 0.0165 * 100 gives 1.65, which is stored as text
                ' through implicit conversion.
                aliquotaPis_Cofins = detalhe.Impostos.PIS.PisAliq.AliquotaPisPercentual * 100
            End If
            If Not IsNothing(detalhe.Impostos.PIS.PisQtde) Then
                cstPisCofins = detalhe.Impostos.PIS.PisQtde.CST
                pis_cofins_tipo_calculo = "VALOR"
                pis_cofins_valor = detalhe.Impostos.PIS.PisQtde.AliquotaPisValor
            End If
            If Not IsNothing(detalhe.Impostos.PIS.PisNT) Then
                cstPisCofins = detalhe.Impostos.PIS.PisNT.CST
            End If
            If Not IsNothing(detalhe.Impostos.PIS.PisSN) Then
                cstPisCofins = detalhe.Impostos.PIS.PisSN.CST
            End If
            If Not IsNothing(detalhe.Impostos.PIS.PisOutros) Then
                cstPisCofins = detalhe.Impostos.PIS.PisOutros.CST

                ' In the "other operations" group, a non-null percentage rate means a percentage
                ' calculation; otherwise the per-unit value is recorded as type VALOR.
                If Not IsNothing(detalhe.Impostos.PIS.PisOutros.AliquotaPisPercetual) Then
                    pis_cofins_tipo_calculo = "PERCENTUAL"
                    aliquotaPis_Cofins = detalhe.Impostos.PIS.PisOutros.AliquotaPisPercetual * 100
                Else
                    pis_cofins_tipo_calculo = "VALOR"
                    pis_cofins_valor = detalhe.Impostos.PIS.PisOutros.AliquotaPisValor
                End If
            End If

            If Not IsNothing(detalhe.Impostos.Cofins.CofinsAliq) Then
                cstPisCofins = detalhe.Impostos.Cofins.CofinsAliq.CST
                pis_cofins_tipo_calculo = "PERCENTUAL"
                aliquotaPis_Cofins = detalhe.Impostos.Cofins.CofinsAliq.AliquotaCofinsPercentual * 100
            End If
            If Not IsNothing(detalhe.Impostos.Cofins.CofinsQtde) Then
                cstPisCofins = detalhe.Impostos.Cofins.CofinsQtde.CST
                pis_cofins_tipo_calculo = "VALOR"
                pis_cofins_valor = detalhe.Impostos.Cofins.CofinsQtde.AliquotaCofinsValor
            End If
            If Not IsNothing(detalhe.Impostos.Cofins.CofinsNT) Then
                cstPisCofins = detalhe.Impostos.Cofins.CofinsNT.CST
            End If
            If Not IsNothing(detalhe.Impostos.Cofins.CofinsSN) Then
                cstPisCofins = detalhe.Impostos.Cofins.CofinsSN.CST
            End If
            If Not IsNothing(detalhe.Impostos.Cofins.CofinsOutros) Then
                cstPisCofins = detalhe.Impostos.Cofins.CofinsOutros.CST

                If Not IsNothing(detalhe.Impostos.Cofins.CofinsOutros.AliquotaCofinsPercentual) Then
                    pis_cofins_tipo_calculo = "PERCENTUAL"
                    aliquotaPis_Cofins = detalhe.Impostos.Cofins.CofinsOutros.AliquotaCofinsPercentual * 100
                Else
                    pis_cofins_tipo_calculo = "VALOR"
                    pis_cofins_valor = detalhe.Impostos.Cofins.CofinsOutros.AliquotaCofinsValor
                End If
            End If

            ' Reads the product's Tributo, Tipo_Item and ICMS base-reduction columns from Estoque
            ' for this store; ProcuraCampoBD5 returns them in Retorno1..Retorno3 in the order they
            ' are requested.
            Dim cmdSelect As String = String.Format("SELECT [Tributo],[Tipo_Item],[PER_REDUCAO_BC_ICMS] FROM [Estoque] WHERE [Código Produto] = {0} AND [Loja] = {1}",
                           detalhe.Produto.CodigoProduto, ClasseFuncoesGerais.ConfigLoja)
            _comCls.ProcuraCampoBD5("Tributo", "Tipo_Item", "PER_REDUCAO_BC_ICMS", "", "", Config.ConexaoDadosLocal, cmdSelect, Config.TemWEB)
            tributo = _comCls.Retorno1
            NCM = _comCls.Retorno2
            ReducaoBC = _comCls.Retorno3

            ' A False result only moves on to the next item, so a failed item record does not stop
            ' the remaining items or the sale record.
            If Not _comCls.GravaLogItemECF(Config.ConexaoDadosLocal, False, cupom.InfCFe.Ide.NumeroSerieSat,
                                       0, numeroCupom, numeroCupom, detalhe.NumeroItem, detalhe.Produto.CodigoProduto,
                                       detalhe.Produto.DescricaoProduto, detalhe.Produto.QuantidadeComercial,
                                       detalhe.Produto.UnidadeComercial, detalhe.Produto.ValorUnitarioComercializacao,
                                       (detalhe.Produto.ValorDescontoSobreItem + detalhe.Produto.ValorRateioDescontoSobreSubtotal),
                                       (detalhe.Produto.ValorAcrescimoSobreItem + detalhe.Produto.ValorRateioAcrescimoSobreSubtotal),
                                       detalhe.Produto.ValorLiquidoItem, "", tributo, "N", 0, 0, 0, 3, 2, Now,
                                       cupom.InfCFe.Ide.DataEmissao, Config.CaixaNumero, ClasseFuncoesGerais.ConfigLoja, False, False, False,
                                       detalhe.Produto.CFOP, codigoCST_CSOSN, False, cstPisCofins, pis_cofins_tipo_calculo, pis_cofins_valor, aliquotaPis_Cofins,
                                       NCM, iniss, codServicoAbrasf, IndNatOper, IndIncentivo, ReducaoBC, "", EhCSOSN, 0, 0, 0, "", "", Nothing, guidVendaGravar, 0) Then
                Continue For
            End If
        Next

        ' Customer name and CPF are taken only when the signed document has a Destinatario;
        ' otherwise they are passed to logECF unassigned.
        If Not cupom.InfCFe.Destinatario Is Nothing Then
            consumidorNome = cupom.InfCFe.Destinatario.RazaoSocialOuNomeDestinatario
            consumidorCPF = cupom.InfCFe.Destinatario.CPF
        End If

        ' Sums every payment entry whose code matches the code for the description "Dinheiro"; for
        ' example two entries of 10 and 5.50 give "15.50" in the current culture's format. Cheques
        ' are summed in the same way on the next line.
        Dim dinheiro As String = cupom.InfCFe.Pgto.MeiosPagamentos.Where(Function(x) x.CodigoMeioPagamento = x.ObterCodigoMeioPagamentoPorDescricao("Dinheiro")).Sum(Function(x) x.ValorMeioPagamento).ToString
        Dim cheques As String = cupom.InfCFe.Pgto.MeiosPagamentos.Where(Function(x) x.CodigoMeioPagamento = x.ObterCodigoMeioPagamentoPorDescricao("Cheque")).Sum(Function(x) x.ValorMeioPagamento).ToString
        ' Credit and debit card entries are added together into a single card total.
        Dim cartoes As String = cupom.InfCFe.Pgto.MeiosPagamentos.Where(Function(x) x.CodigoMeioPagamento = x.ObterCodigoMeioPagamentoPorDescricao("Cartao de Credito") Or x.CodigoMeioPagamento = x.ObterCodigoMeioPagamentoPorDescricao("Cartao de Debito")).Sum(Function(x) x.ValorMeioPagamento).ToString

        ' These four amounts come from the input and not from the XML, because CarregarPagamento
        ' maps contra vale, assinada and cortesia to the same "Outros" code and they cannot be
        ' separated afterwards.
        Dim ticket As String = _emissaoCFe.ValorTicket
        Dim contraVale As String = _emissaoCFe.ValorContraVale
        Dim assinada As String = _emissaoCFe.ValorAssinada
        Dim cortesia As String = _emissaoCFe.ValorCortesia

        ' The gross items total is the sum of ValorBrutoProdutos; the subtotal discount and
        ' surcharge from the input are passed separately, with "V" beside each one.
        Dim valorItens As Decimal = cupom.InfCFe.Detalhes.Sum(Function(x) x.Produto.ValorBrutoProdutos)
        ' The stored key is the upper-cased CF-e Id with "CFE" removed, the same form EmitirCFe
        ' returns to the caller.
        If Not _comCls.logECF(Config.ConexaoDadosLocal, False, cupom.InfCFe.Ide.NumeroSerieSat, numeroCupom, numeroCupom, cupom.InfCFe.Ide.DataEmissao, valorItens,
                              _emissaoCFe.DescontoSubtotal, "V", _emissaoCFe.Acrescimo, "V", cupom.InfCFe.Total.ValorTotalCFe, "N", 0, "", consumidorNome, consumidorCPF, False,
                              Now, Config.CaixaNumero, ClasseFuncoesGerais.ConfigLoja, 0, 0, 0, 0, "", False, False, dinheiro, cheques, cartoes,
                              ticket, contraVale, assinada, cortesia, False, False, False,
                              False, "", "", "", "", "", Config.CupomPgto, "", "", "", "", 0,
                              "", Nothing, 0, guidVendaGravar, True, Nothing, Nothing, cupom.InfCFe.Id.ToUpper.Replace("CFE", ""), 0) Then
            Return
        End If
    End Sub

    ''' <summary>
    ''' Fills the CF-e in a fixed order. The emitter is loaded first because it sets RegimeLoja,
    ''' which ValidarDadosEmitenteSat and the item loaders need. Items come after totals, and the
    ''' additional information comes last because the tax-transparency text is appended to
    ''' InformacaoAdicional just before it is read.
    ''' </summary>
    Private Sub CarregarCupomFiscal(ByRef cfe As ElroTor.XML.Venda.CFe)
        cfe.InfCFe = New XML.Venda.InformacoesCFe

        cfe.InfCFe.VersaoDadosEnt = Config.ConfiguracoesSat.VersaoLayout

        ' Production uses the developer CNPJ and signature from configuration; any other
        ' environment uses the homologation pair. CancelarUltimoCFe makes the same choice.
        If Config.ConfiguracoesSat.Ambiente = TipoAmbienteEnum.Producao Then
            cfe.InfCFe.Ide.CNPJ = limparCaracteresEspeciais(Config.ConfiguracoesSat.CnpjEmpresaDesenvolvedora)
            cfe.InfCFe.Ide.AssinaturaAplicativoComercial = Config.ConfiguracoesSat.AssinaturaDigitalCnpj
        Else
            cfe.InfCFe.Ide.CNPJ = limparCaracteresEspeciais(Config.ConfiguracoesSat.CnpjEmpresaDesenvolvedoraHomologacao)
            cfe.InfCFe.Ide.AssinaturaAplicativoComercial = Config.ConfiguracoesSat.AssinaturaDigitalCnpjHomologacao
        End If

        ' The register number is left-padded to three digits, for example "7" becomes "007".
        cfe.InfCFe.Ide.NumeroCaixa = Config.CaixaNumero.PadLeft(3, "0"c)

        cfe.InfCFe.Emitente = CarregarEmitente()
        ' Checks the emitter and store regime before any item work; a failure raises SatException,
        ' which EmitirCFe turns into a plain exception carrying its message.
        ValidarDadosEmitenteSat(cfe)
        cfe.InfCFe.Destinatario = CarregarDestinatario()
        cfe.InfCFe.Entrega = CarregarEntrega()
        cfe.InfCFe.Total = CarregarTotais()
        cfe.InfCFe.Pgto = CarregarPagamento()

        ' When no entry discount or surcharge block exists on the totals, zero is passed for both.
        If Not cfe.InfCFe.Total.DescAcrEntrada Is Nothing Then
            cfe.InfCFe.Detalhes = CarregarItensVenda(cfe.InfCFe.Total.DescAcrEntrada.ValorEntradaDesconto, cfe.InfCFe.Total.DescAcrEntrada.ValorEntradaAcrescimo)
        Else
            cfe.InfCFe.Detalhes = CarregarItensVenda(0, 0)
        End If

        ' The defaults are text in comma-decimal form; they are replaced by DataTable.Compute sums
        ' only when there is at least one item row.
        Dim totalFederal As String
        Dim totalEstadual As String
        Dim totalMunicipal As String
        totalFederal = "0,00"
        totalEstadual = "0,00"
        totalMunicipal = "0,00"
        If _emissaoCFe.Itens.Rows.Count > 0 Then
            totalFederal = _emissaoCFe.Itens.Compute("SUM(ValorTributosFederais)", String.Empty)
            totalEstadual = _emissaoCFe.Itens.Compute("SUM(ValorTributosEstaduais)", String.Empty)
            totalMunicipal = _emissaoCFe.Itens.Compute("SUM(ValorTributosMunicipais)", String.Empty)
        End If

        ' The text is added only when enabled and there are items. The key and source start from
        ' fixed literals and are replaced by the Chave and Fonte of the first row whose Fonte is
        ' not empty.
        If Config.ConfiguracoesSat.ApresentarTextoLeiOlhoNoImposto AndAlso _emissaoCFe.Itens.Rows.Count > 0 Then
            Dim chaveOlhoNoImposto As String = "5oi7eW"
            Dim fontImposto As String = "IBPT"
            Dim ChaveFonte = _emissaoCFe.Itens.Select("Fonte <> ''")
            If ChaveFonte.Length > 0 Then
                chaveOlhoNoImposto = ChaveFonte(0).Item("Chave").ToString
                fontImposto = ChaveFonte(0).Item("Fonte").ToString
            End If
            Dim informacaoOlhoNoImposto As String = _comCls.TextoComplementarOlhoNoImposto(totalFederal, totalEstadual, totalMunicipal, fontImposto, chaveOlhoNoImposto, True)

            ' Appended after a line break to InformacaoAdicional, so it ends up in the
            ' additional-information block loaded at the end of this method.
            _emissaoCFe.InformacaoAdicional &= vbCrLf & informacaoOlhoNoImposto
        End If

        ' The approximate tax total is the sum of the three parts, for example 1,50 + 2,00 + 0,00
        ' = 3,50. It overwrites the value CarregarTotais copied earlier, which was set before this
        ' sum existed.
        _emissaoCFe.ValorAproxTribOlhoNoImposto = _comCls.C_decCampo(totalFederal) + _comCls.C_decCampo(totalEstadual) + _comCls.C_decCampo(totalMunicipal)
        cfe.InfCFe.Total.ValorAproximadoTributos12741 = _emissaoCFe.ValorAproxTribOlhoNoImposto

        cfe.InfCFe.InfAdic = CarregarInformacoesAdicionais()

    End Sub

    ''' <summary>
    ''' Spreads the net of the subtotal surcharge and discount across the items in proportion to
    ''' each item's net value (price times quantity plus surcharge minus discount), rounding each
    ''' share to two decimals. The rounding remainder goes to the item with the largest net value,
    ''' and to the lowest product code when several items tie. The result is written to
    ''' AcrescimoRateado or DescontoRateado, which CarregarItem reads.
    ''' </summary>
    Private Sub RateioDescontoAcrescimoSubTotal()
        ' Item-level fractional surcharges are added to the subtotal surcharge first, so they are
        ' distributed together with it.
        _emissaoCFe.Acrescimo = _emissaoCFe.Acrescimo + _comCls.C_decCampo(_emissaoCFe.Itens.Compute("SUM(AcrescimoFracionado)", ""))
        Dim diferencaRateio As Decimal = 0
        Dim totalRateado As Decimal = 0
        Dim totalRateio As Decimal = 0
        Dim produtoComDescontoAcrescimoMAX As Decimal = 0
        Dim temAcrescimo As Boolean
        ' Only one direction is applied: a surcharge larger than the discount distributes the
        ' difference as surcharge; otherwise the difference is distributed as discount.
        temAcrescimo = _comCls.C_decCampo(_emissaoCFe.Acrescimo) > _comCls.C_decCampo(_emissaoCFe.DescontoSubtotal)

        Dim _item As DataRow
        Dim totalProduto As Decimal
        For Each _item In _emissaoCFe.Itens.Rows
            totalProduto += (_comCls.C_decCampo(_item.Item("Preço Original")) * _comCls.C_decCampo(_item.Item("Quantidade"))) + _comCls.C_decCampo(_item.Item("Acrescimo")) - _comCls.C_decCampo(_item.Item("Desconto"))
        Next

        ' For example, a surcharge of 2 and a discount of 12 give a total of 10 to distribute as
        ' discount.
        totalRateio = Math.Abs(_comCls.C_decCampo(_emissaoCFe.Acrescimo) - _comCls.C_decCampo(_emissaoCFe.DescontoSubtotal))

        ' Nothing is distributed when the surcharge and discount cancel out or are both zero.
        If totalRateio = 0 Then
            Exit Sub
        End If

        For indice = 0 To _emissaoCFe.Itens.Rows.Count - 1
            Dim totalDoProduto As Decimal = (_comCls.C_decCampo(_emissaoCFe.Itens.Rows(indice).Item("Preço Original") * _comCls.C_decCampo(_emissaoCFe.Itens.Rows(indice).Item("Quantidade"))) + _comCls.C_decCampo(_emissaoCFe.Itens.Rows(indice).Item("Acrescimo")) - _comCls.C_decCampo(_emissaoCFe.Itens.Rows(indice).Item("Desconto")))
            If totalDoProduto >= produtoComDescontoAcrescimoMAX Then
                produtoComDescontoAcrescimoMAX = totalDoProduto
            End If

            ' Example: a discount of 10 over three items worth 10 each gives Round(10 * 10 / 30,
            ' 2) = 3.33 per item, so 9.99 is distributed in total.
            Dim vRateado As Decimal = Math.Round((totalRateio * totalDoProduto) / totalProduto, 2)

            totalRateado += vRateado

            If temAcrescimo Then
                ' += adds to whatever the row already holds, so calling this twice on the same
                ' rows would distribute the amount twice.
                _emissaoCFe.Itens.Rows(indice).Item("AcrescimoRateado") += vRateado
            Else
                _emissaoCFe.Itens.Rows(indice).Item("DescontoRateado") += vRateado
            End If
        Next

        ' In the example above the remainder is 10 - 9.99 = 0.01, which is then assigned to a
        ' single item.
        diferencaRateio = totalRateio - totalRateado

        If diferencaRateio = 0 Then Exit Sub

        Dim produtosTotalMAX As Decimal = produtoComDescontoAcrescimoMAX
        ' The maximum is formatted with a decimal point because DataTable expressions need one,
        ' for example "33,30" becomes "33.30"; the filter repeats the net-value formula so the
        ' rows with the largest value are found.
        Dim rowsProduto() = _emissaoCFe.Itens.Select("(CONVERT([Preço Original], System.Decimal) * CONVERT(Quantidade, System.Decimal)) + CONVERT(Acrescimo, System.Decimal) - CONVERT(Desconto, System.Decimal) = " & produtosTotalMAX.ToString.Replace(",", "."))

        ' With a tie, only the row with the smallest product code receives the remainder, and the
        ' loop stops after that row.
        If rowsProduto.Length > 1 Then
            Dim menorCodigoProduto As Decimal = _comCls.C_decCampo(_emissaoCFe.Itens.Compute("MIN([Código Produto])", "(CONVERT([Preço Original], System.Decimal) * CONVERT(Quantidade, System.Decimal)) + CONVERT(Acrescimo, System.Decimal) - CONVERT(Desconto, System.Decimal) = " & produtosTotalMAX.ToString.Replace(",", ".")))
            For Each item In rowsProduto
                If _comCls.C_decCampo(item("Código Produto")) = menorCodigoProduto Then
                    If temAcrescimo Then
                        item("AcrescimoRateado") += diferencaRateio
                    Else
                        item("DescontoRateado") += diferencaRateio
                    End If
                    Exit For
                End If
            Next
        Else
            If temAcrescimo Then
                rowsProduto(0).Item("AcrescimoRateado") += diferencaRateio
            Else
                rowsProduto(0).Item("DescontoRateado") += diferencaRateio
            End If
        End If

    End Sub

    ''' <summary>
    ''' Reads the store's CNPJ, state and municipal registrations and CRT through the
    ''' p_Obter_Loja_Por_ID procedure, using the local connection when the terminal is offline. If
    ''' several rows come back the last one wins; if none come back the emitter stays empty, and the
    ''' validation that follows rejects it.
    ''' </summary>
    Private Function CarregarEmitente() As ElroTor.XML.Venda.IdentificacaoEmitente
        Dim emitente As New ElroTor.XML.Venda.IdentificacaoEmitente
        Dim conexaoDados = Config.ConexaoDados
        If _comCls.TerminalOffLine Then conexaoDados = Config.ConexaoDadosLocal
        Using cn As New SqlClient.SqlConnection(conexaoDados)
            cn.Open()

            Using cmd As New SqlClient.SqlCommand("p_Obter_Loja_Por_ID @Loja", cn)
                cmd.CommandType = CommandType.Text
                cmd.Parameters.AddWithValue("@Loja", ClasseFuncoesGerais.ConfigLoja)
                Using dr As SqlClient.SqlDataReader = cmd.ExecuteReader
                    Do While dr.Read
                        emitente.CNPJ = limparCaracteresEspeciais(dr("CNPJ").ToString)
                        emitente.IE = limparCaracteresEspeciais(dr("Inscrição Estadual").ToString)
                        emitente.IM = limparCaracteresEspeciais(dr("InscricaoMunicipal").ToString)
                        emitente.IndicadorRateioDescontoSobreSubtotalISSQN = "S"
                        ' The CRT value, with punctuation removed, becomes RegimeLoja, which
                        ' decides the CSOSN and CST checks and the default PIS and COFINS groups.
                        _emissaoCFe.RegimeLoja = limparCaracteresEspeciais(dr("CRT").ToString)
                    Loop
                End Using
            End Using
        End Using

        Return emitente
    End Function

    ''' <summary>
    ''' Always returns an object, which is empty when neither a document nor a name was given. After
    ''' removing ".", "-" and "/", more than 11 characters is treated as a CNPJ, for example
    ''' "12.345.678/0001-00" gives 14; otherwise the value is treated as a CPF, for example
    ''' "123.456.789-00" gives 11.
    ''' </summary>
    Private Function CarregarDestinatario() As ElroTor.XML.Venda.IdentificacaoDestinatario
        Dim destinatario As New ElroTor.XML.Venda.IdentificacaoDestinatario

        If Not String.IsNullOrWhiteSpace(_emissaoCFe.CpfCnpjDestinatario) _
            Or Not String.IsNullOrWhiteSpace(_emissaoCFe.NomeDestinatario) Then
            If Not String.IsNullOrWhiteSpace(_emissaoCFe.CpfCnpjDestinatario) AndAlso _emissaoCFe.CpfCnpjDestinatario.Replace(".", "").Replace("-", "").Replace("/", "").Length > 11 Then
                destinatario.CNPJ = limparCaracteresEspeciais(_emissaoCFe.CpfCnpjDestinatario)
            Else
                destinatario.CPF = limparCaracteresEspeciais(_emissaoCFe.CpfCnpjDestinatario)
            End If
            destinatario.RazaoSocialOuNomeDestinatario = _emissaoCFe.NomeDestinatario
        End If

        Return destinatario
    End Function

    ''' <summary>
    ''' Returns Nothing unless this is a home delivery. The address comes from the customer row
    ''' matched by code and store, using parameterized values, and the last row read wins; if no row
    ''' is found the result stays Nothing.
    ''' </summary>
    Private Function CarregarEntrega() As ElroTor.XML.Venda.IdentificacaoLocalEntrega
        Dim entrega As ElroTor.XML.Venda.IdentificacaoLocalEntrega = Nothing

        If _emissaoCFe.EntregaADomicilio Then
            Dim cmdSelect As String = " SELECT c.[Endereço], c.[Numero], c.[Complemento], c.[Bairro], c.[Cidade], c.[Estado] " &
                 " FROM clientes c " &
                 " WHERE [Código Cliente] = @CodigoCliente AND Loja = @Loja"

            Using cn As New SqlClient.SqlConnection(Config.ConexaoDados)
                cn.Open()
                Using cmd As New SqlClient.SqlCommand(cmdSelect, cn)
                    cmd.Parameters.AddWithValue("@CodigoCliente", CStr(_emissaoCFe.CodigoCliente))
                    cmd.Parameters.AddWithValue("@Loja", CStr(_emissaoCFe.CodigoLojaCliente))
                    Using dr As SqlClient.SqlDataReader = cmd.ExecuteReader
                        Do While dr.Read
                            entrega = New XML.Venda.IdentificacaoLocalEntrega
                            entrega.Logradouro = dr("Endereço").ToString
                            entrega.Numero = dr("Numero").ToString
                            entrega.Complemento = dr("Complemento").ToString
                            entrega.Bairro = dr("Bairro").ToString
                            entrega.NomeMunicipio = dr("Cidade").ToString
                            entrega.SiglaUF = dr("Estado").ToString
                        Loop
                    End Using
                End Using
            End Using
        End If

        Return entrega
    End Function

    ''' <summary>
    ''' Adds extra rows before anything is built: consumacao and, depending on configuration, the
    ''' service charge become item "999", and the delivery fee becomes item "997". When the service
    ''' is not treated as a product it is added to Acrescimo instead. Rateio and validation then run
    ''' over the completed rows, and items are numbered from 1 in row order.
    ''' </summary>
    Private Function CarregarItensVenda(ByVal descontoTotal As Decimal, ByVal acrescimoTotal As Decimal) As List(Of XML.Venda.DetalhamentoProduto)

        If _emissaoCFe.Consumacao > 0 Then
            ' The current row count is passed as the item number for the procedure that builds the
            ' extra row.
            _emissaoCFe.Itens.ImportRow(adicionarItemAcrescimo("999", _emissaoCFe.Consumacao, _emissaoCFe.Itens.Rows.Count))
        End If

        If Config.Config_Vendas_GravarServicoComoProduto AndAlso _emissaoCFe.Servico > 0 Then
            _emissaoCFe.Itens.ImportRow(adicionarItemAcrescimo("999", _emissaoCFe.Servico, _emissaoCFe.Itens.Rows.Count))
        ElseIf Not Config.Config_Vendas_GravarServicoComoProduto AndAlso _emissaoCFe.Servico > 0 Then
            ' Acrescimo is held as text, so the service is added as a decimal and stored back with
            ' CStr; RateioDescontoAcrescimoSubTotal, which runs next, then distributes it.
            _emissaoCFe.Acrescimo = CStr(_comCls.C_decCampo(_emissaoCFe.Acrescimo) + _comCls.C_decCampo(_emissaoCFe.Servico))
        End If

        If _emissaoCFe.EntregaADomicilio AndAlso _emissaoCFe.TaxaEntrega > 0 Then
            _emissaoCFe.Itens.ImportRow(adicionarItemAcrescimo("997", _emissaoCFe.TaxaEntrega, _emissaoCFe.Itens.Rows.Count))
        End If

        ' Must run after the extra rows and the Acrescimo change above, so the rateio includes
        ' them, and before CarregarItem, which reads the rateio columns.
        RateioDescontoAcrescimoSubTotal()

        ' Validation also runs after the extra rows are added, so those rows must have valid tax
        ' settings too.
        ValidarDadosSat()

        Dim listaItens = New List(Of XML.Venda.DetalhamentoProduto)

        Dim numeroItem As Integer = 1
        For Each row As DataRow In _emissaoCFe.Itens.Rows
            listaItens.Add(CarregarItem(row, numeroItem))
            numeroItem += 1
        Next

        Return listaItens
    End Function

    ''' <summary>
    ''' Maps one item row to a CF-e detail. The discount is built up from the row's discount
    ''' columns, the price difference for special customers, and the distributed subtotal discount.
    ''' Non-service rows get one ICMS group chosen from CST_CSOSN_Venda; PIS and COFINS groups
    ''' follow their CST; service rows (Tributo "S") get ISSQN instead of ICMS.
    ''' </summary>
    Private Function CarregarItem(ByVal drItem As DataRow, ByVal numeroItem As Integer) As XML.Venda.DetalhamentoProduto
        Dim det As New XML.Venda.DetalhamentoProduto
        det.NumeroItem = numeroItem
        det.InfAdProduto = ""

        'PRODUTO
        det.Produto = New XML.Venda.Produto
        det.Produto.CodigoProduto = drItem("Código Produto").ToString
        det.Produto.DescricaoProduto = drItem("Nome Produto").ToString
        det.Produto.CFOP = drItem("CFOP").ToString
        det.Produto.NCM = drItem("COD_NCM").ToString
        det.Produto.UnidadeComercial = drItem("Unidade").ToString
        det.Produto.QuantidadeComercial = Convert.ToDecimal(drItem("Quantidade").ToString)
        ' The unit value sent is Preço Original; any lower selling price is sent as discount
        ' further down, so the quantity times the unit value stays at the list price.
        det.Produto.ValorUnitarioComercializacao = Convert.ToDecimal(drItem("Preço Original").ToString)
        det.Produto.RegraCalculo = "T"
        ' Example: descontoSocioTorcedor 0.20 and valorDesconto 0.30 give 0.50; with Preço
        ' Original 10, Preço 9 and quantity 2, another (10 - 9) * 2 = 2.00 is added, giving 2.50
        ' before the distributed discount.
        det.Produto.ValorDescontoSobreItem =
            Convert.ToDecimal(drItem("descontoSocioTorcedor")) + Convert.ToDecimal(drItem("valorDesconto"))
        If (Convert.ToDecimal(drItem("Preço Original")) > Convert.ToDecimal(drItem("Preço"))) Then 'Cliente diferenciado
            det.Produto.ValorDescontoSobreItem += (Convert.ToDecimal(drItem("Preço Original")) - Convert.ToDecimal(drItem("Preço"))) * det.Produto.QuantidadeComercial
        End If
        det.Produto.ValorAcrescimoSobreItem = 0
        det.Produto.ValorAcrescimoSobreItem += _comCls.C_decCampo(drItem("AcrescimoRateado"))
        det.Produto.ValorDescontoSobreItem += _comCls.C_decCampo(drItem("DescontoRateado"))

        'IMPOSTOS
        det.Impostos = New XML.Venda.Imposto
        ' The per-item tax-transparency value is the sum of the three tax columns;
        ' Convert.ToDecimal on text uses the current culture's decimal separator.
        det.Impostos.ValorItem12741 = (Convert.ToDecimal(drItem("ValorTributosFederais").ToString) + Convert.ToDecimal(drItem("ValorTributosEstaduais").ToString) + Convert.ToDecimal(drItem("ValorTributosMunicipais").ToString))

        'Verifica se o produto é um serviço
        If drItem("Tributo").ToString.ToUpper <> "S" Then
            det.Impostos.ICMS = New XML.Venda.ICMS


            ' Rows not flagged EhCSOSN are read as origin plus CST: the first character is the
            ' origin and the next two the CST, for example "020" gives origin 0 and CST "20".
            If Not drItem("EhCSOSN") Then

                'ICMS00 e ICMS90
                Dim codigoCST As String = drItem("CST_CSOSN_Venda").ToString.Substring(1, 2)
                ' CSTs 00, 20 and 90 all use the ICMS00 group. The effective rate is the rate
                ' minus its reduction percentage, for example 18 with a 50 reduction gives 18 - 9
                ' = 9.
                If codigoCST = "00" OrElse codigoCST = "20" OrElse codigoCST = "90" Then
                    det.Impostos.ICMS.ICMS00 = New XML.Venda.ICMS00
                    det.Impostos.ICMS.ICMS00.OrigemMercadoria = Convert.ToInt32(drItem("CST_CSOSN_Venda").ToString.Substring(0, 1))
                    det.Impostos.ICMS.ICMS00.CST = codigoCST
                    det.Impostos.ICMS.ICMS00.AliquotaEfetivaImposto = Convert.ToDecimal(drItem("Imposto").ToString) - (Convert.ToDecimal(drItem("Imposto").ToString) * (Convert.ToDecimal(drItem("PER_REDUCAO_BC_ICMS").ToString) / 100))
                End If

                'ICMS40, 41, 50 e 60
                If codigoCST = "40" OrElse codigoCST = "41" OrElse codigoCST = "50" OrElse codigoCST = "60" Then
                    ' CSTs 40, 41, 50 and 60 use the ICMS40 group, which carries no rate. A CST
                    ' outside both lists leaves the ICMS object with no group set.
                    det.Impostos.ICMS.ICMS40 = New XML.Venda.ICMS40
                    det.Impostos.ICMS.ICMS40.OrigemMercadoria = Convert.ToInt32(drItem("CST_CSOSN_Venda").ToString.Substring(0, 1))
                    det.Impostos.ICMS.ICMS40.CST = codigoCST
                End If
            Else
                'ICMSSN102
                Dim codigoCSOSN As String = drItem("CST_CSOSN_Venda").ToString
                ' The whole CST_CSOSN_Venda text is the CSOSN here; 102, 300 and 500 share the
                ' ICMSSN102 group, and their origin is fixed at 0.
                If codigoCSOSN = "102" OrElse codigoCSOSN = "300" OrElse codigoCSOSN = "500" Then
                    det.Impostos.ICMS.ICMSSN102 = New XML.Venda.ICMSSN102
                    det.Impostos.ICMS.ICMSSN102.OrigemMercadoria = 0
                    det.Impostos.ICMS.ICMSSN102.CSOSN = codigoCSOSN
                End If

                'ICMSSN900
                If codigoCSOSN = "900" Then
                    ' CSOSN 900 also carries an effective rate, using the same reduction formula
                    ' as ICMS00.
                    det.Impostos.ICMS.ICMSSN900 = New XML.Venda.ICMSSN900
                    det.Impostos.ICMS.ICMSSN900.OrigemMercadoria = 0
                    det.Impostos.ICMS.ICMSSN900.CSOSN = codigoCSOSN
                    det.Impostos.ICMS.ICMSSN900.AliquotaEfetivaImposto = Convert.ToDecimal(drItem("Imposto").ToString) - (Convert.ToDecimal(drItem("Imposto").ToString) * (Convert.ToDecimal(drItem("PER_REDUCAO_BC_ICMS").ToString) / 100))
                End If
            End If
        End If

        'PIS
        det.Impostos.PIS = New XML.Venda.PIS

        ' An empty PIS CST gets group 49 only when RegimeLoja is "1"; for any other regime the PIS
        ' object is left without a group. For RegimeLoja "3", ValidarDadosSat has already rejected
        ' empty values.
        Dim codigoCSTPis As String = drItem("CST_PIS").ToString
        If String.IsNullOrEmpty(codigoCSTPis) Then
            If _emissaoCFe.RegimeLoja = "1" Then
                det.Impostos.PIS.PisSN = New XML.Venda.PisSimplesNacional
                det.Impostos.PIS.PisSN.CST = "49"
            End If
        Else
            'PisTributadoPelaAliquota
            If codigoCSTPis = "01" OrElse codigoCSTPis = "02" Then
                ' The base is the quantity times the unit value formatted to two decimals, plus
                ' the item surcharge, minus the item discount; for example 2 x 10.00 + 0 - 2.50 =
                ' 17.50. A PIS column of "1,65" becomes the rate 0.0165.
                det.Impostos.PIS.PisAliq = New XML.Venda.PisTributadoPelaAliquota
                det.Impostos.PIS.PisAliq.CST = codigoCSTPis

                det.Impostos.PIS.PisAliq.ValorBaseCalculo =
                    _comCls.FormataCasasDecimais(CStr(det.Produto.QuantidadeComercial * det.Produto.ValorUnitarioComercializacao), 2) +
                    det.Produto.ValorAcrescimoSobreItem - det.Produto.ValorDescontoSobreItem
                det.Impostos.PIS.PisAliq.AliquotaPisPercentual = Convert.ToDecimal(drItem("PIS").ToString) / 100
            End If

            'PisTributadoPelaAliquotaZero
            If codigoCSTPis = "05" Then
                ' CST 05 reuses the rate group with a zero base and a zero rate formatted to four
                ' decimals.
                det.Impostos.PIS.PisAliq = New XML.Venda.PisTributadoPelaAliquota
                det.Impostos.PIS.PisAliq.CST = codigoCSTPis
                det.Impostos.PIS.PisAliq.ValorBaseCalculo = _comCls.FormataCasasDecimais(CStr(0), 2)
                det.Impostos.PIS.PisAliq.AliquotaPisPercentual = _comCls.FormataCasasDecimais(CStr(0), 4)
            End If

            'PisTributadoPorQuantidade
            If codigoCSTPis = "03" Then
                ' Per-quantity PIS sends the quantity sold and the value per unit from PIS_valor.
                det.Impostos.PIS.PisQtde = New XML.Venda.PisTributadoPorQuantidade
                det.Impostos.PIS.PisQtde.CST = codigoCSTPis
                det.Impostos.PIS.PisQtde.QtdeVendida = det.Produto.QuantidadeComercial
                det.Impostos.PIS.PisQtde.AliquotaPisValor = Convert.ToDecimal(drItem("PIS_valor").ToString)
            End If

            'PisNaoTributado

            If codigoCSTPis = "04" OrElse codigoCSTPis = "06" OrElse codigoCSTPis = "07" OrElse codigoCSTPis = "08" OrElse codigoCSTPis = "09" Then
                ' CSTs 04 and 06 to 09 send only the code, with no base or rate.
                det.Impostos.PIS.PisNT = New XML.Venda.PisNaoTributado
                det.Impostos.PIS.PisNT.CST = codigoCSTPis
            End If

            'PisSimplesNacional
            If codigoCSTPis = "49" Then
                det.Impostos.PIS.PisSN = New XML.Venda.PisSimplesNacional
                det.Impostos.PIS.PisSN.CST = codigoCSTPis
            End If

            'PisOutrasOperacoes
            If codigoCSTPis = "99" Then
                ' CST 99 uses a percentage or a per-unit value depending on PIS_Tipo_Calculo; any
                ' other text leaves both unset and only the code is sent.
                det.Impostos.PIS.PisOutros = New XML.Venda.PisOutrasOperacoes
                det.Impostos.PIS.PisOutros.CST = codigoCSTPis

                If drItem("PIS_Tipo_Calculo").ToString = "PERCENTUAL" Then
                    det.Impostos.PIS.PisOutros.ValorBaseCalculo = _comCls.FormataCasasDecimais(CStr(det.Produto.QuantidadeComercial * det.Produto.ValorUnitarioComercializacao), 2) +
                           det.Produto.ValorAcrescimoSobreItem - det.Produto.ValorDescontoSobreItem
                    det.Impostos.PIS.PisOutros.AliquotaPisPercetual = Convert.ToDecimal(drItem("PIS").ToString) / 100
                ElseIf drItem("PIS_Tipo_Calculo").ToString = "VALOR" Then
                    det.Impostos.PIS.PisOutros.QtdeVendida = det.Produto.QuantidadeComercial
                    det.Impostos.PIS.PisOutros.AliquotaPisValor = Convert.ToDecimal(drItem("PIS_valor").ToString)
                End If
            End If
        End If

        'COFINS
        det.Impostos.Cofins = New XML.Venda.Cofins

        ' COFINS follows the same rules as PIS above, but reads the COFINS, COFINS_VALOR and
        ' COFINS_TIPO_CALCULO columns.
        Dim codigoCSTCofins As String = drItem("CST_COFINS").ToString
        If String.IsNullOrEmpty(codigoCSTCofins) Then
            If _emissaoCFe.RegimeLoja = "1" Then
                det.Impostos.Cofins.CofinsSN = New XML.Venda.CofinsSimplesNacional
                det.Impostos.Cofins.CofinsSN.CST = "49"
            End If
        Else

            'CofinsTributadoPelaAliquota
            If codigoCSTCofins = "01" OrElse codigoCSTCofins = "02" Then
                ' Same base formula as PIS: quantity times unit value formatted to two decimals,
                ' plus surcharge, minus discount, with the COFINS column divided by 100.
                det.Impostos.Cofins.CofinsAliq = New XML.Venda.CofinsTributadoPelaAliquota
                det.Impostos.Cofins.CofinsAliq.CST = codigoCSTCofins

                det.Impostos.Cofins.CofinsAliq.ValorBaseCalculo =
                    _comCls.FormataCasasDecimais(CStr(det.Produto.QuantidadeComercial * det.Produto.ValorUnitarioComercializacao), 2) +
                    det.Produto.ValorAcrescimoSobreItem - det.Produto.ValorDescontoSobreItem
                det.Impostos.Cofins.CofinsAliq.AliquotaCofinsPercentual = Convert.ToDecimal(drItem("COFINS").ToString) / 100
            End If


            'CofinsTributadoPelaAliquotaZero
            If codigoCSTCofins = "05" Then
                det.Impostos.Cofins.CofinsAliq = New XML.Venda.CofinsTributadoPelaAliquota
                det.Impostos.Cofins.CofinsAliq.CST = codigoCSTCofins

                det.Impostos.Cofins.CofinsAliq.ValorBaseCalculo = _comCls.FormataCasasDecimais(CStr(0), 2)
                det.Impostos.Cofins.CofinsAliq.AliquotaCofinsPercentual = _comCls.FormataCasasDecimais(CStr(0), 4)
            End If

            'CofinsTributadoPorQuantidade
            If codigoCSTCofins = "03" Then
                det.Impostos.Cofins.CofinsQtde = New XML.Venda.CofinsTributadoPorQuantidade
                det.Impostos.Cofins.CofinsQtde.CST = codigoCSTCofins
                det.Impostos.Cofins.CofinsQtde.QtdeVendida = det.Produto.QuantidadeComercial
                det.Impostos.Cofins.CofinsQtde.AliquotaCofinsValor = Convert.ToDecimal(drItem("COFINS_VALOR").ToString)
            End If

            'CofinsNaoTributado
            If codigoCSTCofins = "04" OrElse codigoCSTCofins = "06" OrElse codigoCSTCofins = "07" OrElse codigoCSTCofins = "08" OrElse codigoCSTCofins = "09" Then
                det.Impostos.Cofins.CofinsNT = New XML.Venda.CofinsNaoTributado
                det.Impostos.Cofins.CofinsNT.CST = codigoCSTCofins
            End If

            'CofinsSimplesNacional
            If codigoCSTCofins = "49" Then
                det.Impostos.Cofins.CofinsSN = New XML.Venda.CofinsSimplesNacional
                det.Impostos.Cofins.CofinsSN.CST = codigoCSTCofins
            End If

            'CofinsOutrasOperacoes
            If codigoCSTCofins = "99" Then
                det.Impostos.Cofins.CofinsOutros = New XML.Venda.CofinsOutrasOperacoes
                det.Impostos.Cofins.CofinsOutros.CST = codigoCSTCofins

                If drItem("COFINS_TIPO_CALCULO").ToString = "PERCENTUAL" Then
                    det.Impostos.Cofins.CofinsOutros.ValorBaseCalculo = _comCls.FormataCasasDecimais(CStr(det.Produto.QuantidadeComercial * det.Produto.ValorUnitarioComercializacao), 2) +
                       det.Produto.ValorAcrescimoSobreItem - det.Produto.ValorDescontoSobreItem
                    det.Impostos.Cofins.CofinsOutros.AliquotaCofinsPercentual = Convert.ToDecimal(drItem("COFINS").ToString) / 100
                ElseIf drItem("COFINS_TIPO_CALCULO").ToString = "VALOR" Then
                    det.Impostos.Cofins.CofinsOutros.QtdeVendida = det.Produto.QuantidadeComercial
                    det.Impostos.Cofins.CofinsOutros.AliquotaCofinsValor = Convert.ToDecimal(drItem("COFINS_VALOR").ToString)
                End If
            End If
        End If

        'ISSQN
        If drItem("Tributo").ToString.ToUpper = "S" Then

            'ISSQN
            det.Impostos.ISSQN = New XML.Venda.ISSQN
            ' Service items carry the ISSQN rate from the Imposto column, and no deductions.
            det.Impostos.ISSQN.ValorDeducoesISSQN = 0
            det.Impostos.ISSQN.AliquotaISSQN = Convert.ToDecimal(drItem("Imposto"))


            ' The municipality code of the taxable event is the store's IBGE city code, read from
            ' Lojas through the local connection and converted to an integer; an empty or
            ' non-numeric result throws.
            Dim cmdCidade As String = String.Format("SELECT [IBGE Cidade] FROM [Lojas] WHERE [Código Loja] = {0}", ClasseFuncoesGerais.ConfigLoja)
            _comCls.ProcuraCampos1("IBGE Cidade", Config.ConexaoDadosLocal, cmdCidade, False)
            Dim municipio As Integer = Convert.ToInt32(_comCls.Retorno1)
            det.Impostos.ISSQN.CodigoMunicipioFatoGeradorISSQN = municipio

            det.Impostos.ISSQN.ItemListaServicos = drItem("CodServicoAbrasf").ToString
            det.Impostos.ISSQN.CodigoTributacaoISSQNMunicipio = ""

            If Not IsDBNull(drItem("IndicadorNaturezaOperacaoISSQN")) Then
                ' The operation nature is formatted as two digits, for example 1 gives "01"; when
                ' the column is DBNull the field is not set.
                det.Impostos.ISSQN.NaturezaOperacao = Convert.ToInt32(drItem("IndicadorNaturezaOperacaoISSQN").ToString).ToString("00")
            End If

            ' A true incentive flag is sent as "1" and a false one as "2".
            det.Impostos.ISSQN.IndicadorIcentivoFiscalISSQN = IIf(drItem("IndicadorIncentivoFiscal"), "1", "2")
        End If

        Return det
    End Function

    ''' <summary>
    ''' Sets only the approximate tax value from the emission; CarregarCupomFiscal recomputes that
    ''' value later and writes over it.
    ''' </summary>
    Private Function CarregarTotais() As ElroTor.XML.Venda.ValoresTotaisCFe
        Dim totais As New ElroTor.XML.Venda.ValoresTotaisCFe

        totais.ValorAproximadoTributos12741 = _emissaoCFe.ValorAproxTribOlhoNoImposto

        Return totais
    End Function

    ''' <summary>
    ''' Adds one payment entry for each positive amount, in a fixed order: cash, cheque, each card,
    ''' ticket, then contra vale, assinada and cortesia, all three of which use the "Outros" code.
    ''' Blank and zero amounts are skipped, and Convert.ToDecimal throws on text that is not
    ''' numeric.
    ''' </summary>
    Private Function CarregarPagamento() As ElroTor.XML.Venda.InformacoesPagamentos
        Dim pagamentos As New XML.Venda.InformacoesPagamentos

        pagamentos.MeiosPagamentos = New List(Of XML.Venda.MeioPagamento)
        Dim meioPagamento As ElroTor.XML.Venda.MeioPagamento
        If Not String.IsNullOrWhiteSpace(_emissaoCFe.ValorDinheiro) AndAlso Convert.ToDecimal(_emissaoCFe.ValorDinheiro) > 0 Then
            meioPagamento = New XML.Venda.MeioPagamento
            meioPagamento.CodigoMeioPagamento = meioPagamento.ObterCodigoMeioPagamentoPorDescricao("Dinheiro")
            meioPagamento.ValorMeioPagamento = Convert.ToDecimal(_emissaoCFe.ValorDinheiro)
            pagamentos.MeiosPagamentos.Add(meioPagamento)
        End If
        If Not String.IsNullOrWhiteSpace(_emissaoCFe.ValorCheque) AndAlso Convert.ToDecimal(_emissaoCFe.ValorCheque) > 0 Then
            meioPagamento = New XML.Venda.MeioPagamento
            meioPagamento.CodigoMeioPagamento = meioPagamento.ObterCodigoMeioPagamentoPorDescricao("Cheque")
            meioPagamento.ValorMeioPagamento = Convert.ToDecimal(_emissaoCFe.ValorCheque)
            pagamentos.MeiosPagamentos.Add(meioPagamento)
        End If

        If Not IsNothing(_emissaoCFe.ValorCartoes) AndAlso _emissaoCFe.ValorCartoes.Count > 0 Then
            For Each transCredito In _emissaoCFe.ValorCartoes
                ' Card entries with a non-numeric or zero value are skipped rather than rejected.
                If IsNumeric(transCredito.CartaoValor) Then
                    If transCredito.CartaoValor > 0 Then
                        meioPagamento = New XML.Venda.MeioPagamento
                        ' Card entries named DINHEIRO or CHEQUE, after trimming and upper-casing,
                        ' are coded as cash or cheque rather than as cards.
                        If transCredito.CartaoNome.trim.ToUpper = "DINHEIRO" Then
                            meioPagamento.CodigoMeioPagamento = meioPagamento.ObterCodigoMeioPagamentoPorDescricao("Dinheiro")
                        ElseIf transCredito.CartaoNome.trim.ToUpper = "CHEQUE" Then
                            meioPagamento.CodigoMeioPagamento = meioPagamento.ObterCodigoMeioPagamentoPorDescricao("Cheque")
                        Else
                            ' An entry counts as credit when Credito is Nothing and the name
                            ' contains "CREDITO", or when Credito upper-cases to "CRÉDITO" or
                            ' contains "CREDITO"; everything else is coded as debit. And binds
                            ' more tightly than OrElse here, so the two cases are evaluated as
                            ' separate alternatives.
                            If transCredito.Credito Is Nothing And transCredito.cartaonome.ToString.ToUpper.Contains("CREDITO") _
                                OrElse transCredito.Credito IsNot Nothing AndAlso (transCredito.Credito.ToUpper = "CRÉDITO" Or transCredito.Credito.ToString.Contains("CREDITO")) Then
                                meioPagamento.CodigoMeioPagamento = meioPagamento.ObterCodigoMeioPagamentoPorDescricao("Cartao de Credito")
                                meioPagamento.CredenciadoraCartaoCreditodebito = ""
                            Else
                                meioPagamento.CodigoMeioPagamento = meioPagamento.ObterCodigoMeioPagamentoPorDescricao("Cartao de Debito")
                                meioPagamento.CredenciadoraCartaoCreditodebito = ""
                            End If
                        End If
                        meioPagamento.ValorMeioPagamento = Convert.ToDecimal(transCredito.CartaoValor)
                        pagamentos.MeiosPagamentos.Add(meioPagamento)
                    End If
                End If
            Next
        End If

        If Not String.IsNullOrWhiteSpace(_emissaoCFe.ValorTicket) AndAlso Convert.ToDecimal(_emissaoCFe.ValorTicket) > 0 Then
            meioPagamento = New XML.Venda.MeioPagamento
            meioPagamento.CodigoMeioPagamento = meioPagamento.ObterCodigoMeioPagamentoPorDescricao("Vale Refeicao")
            meioPagamento.ValorMeioPagamento = Convert.ToDecimal(_emissaoCFe.ValorTicket)
            pagamentos.MeiosPagamentos.Add(meioPagamento)
        End If
        If Not String.IsNullOrWhiteSpace(_emissaoCFe.ValorContraVale) AndAlso Convert.ToDecimal(_emissaoCFe.ValorContraVale) > 0 Then
            meioPagamento = New XML.Venda.MeioPagamento
            meioPagamento.CodigoMeioPagamento = meioPagamento.ObterCodigoMeioPagamentoPorDescricao("Outros")
            meioPagamento.ValorMeioPagamento = Convert.ToDecimal(_emissaoCFe.ValorContraVale)
            pagamentos.MeiosPagamentos.Add(meioPagamento)
        End If
        If Not String.IsNullOrWhiteSpace(_emissaoCFe.ValorAssinada) AndAlso Convert.ToDecimal(_emissaoCFe.ValorAssinada) > 0 Then
            meioPagamento = New XML.Venda.MeioPagamento
            meioPagamento.CodigoMeioPagamento = meioPagamento.ObterCodigoMeioPagamentoPorDescricao("Outros")
            meioPagamento.ValorMeioPagamento = Convert.ToDecimal(_emissaoCFe.ValorAssinada)
            pagamentos.MeiosPagamentos.Add(meioPagamento)
        End If
        If Not String.IsNullOrWhiteSpace(_emissaoCFe.ValorCortesia) AndAlso Convert.ToDecimal(_emissaoCFe.ValorCortesia) > 0 Then
            meioPagamento = New XML.Venda.MeioPagamento
            meioPagamento.CodigoMeioPagamento = meioPagamento.ObterCodigoMeioPagamentoPorDescricao("Outros")
            meioPagamento.ValorMeioPagamento = Convert.ToDecimal(_emissaoCFe.ValorCortesia)
            pagamentos.MeiosPagamentos.Add(meioPagamento)
        End If

        Return pagamentos
    End Function

    Private Function CarregarInformacoesAdicionais() As ElroTor.XML.Venda.InformacoesAdicionais
        Dim info As ElroTor.XML.Venda.InformacoesAdicionais = Nothing

        ' Returns Nothing when there is no text. For SAT model code 1, line breaks are replaced
        ' with "|", for example "A" + CRLF + "B" becomes "A|B"; other models receive the text
        ' unchanged.
        If Not String.IsNullOrEmpty(_emissaoCFe.InformacaoAdicional) Then
            info = New XML.Venda.InformacoesAdicionais
            If Config.ConfiguracoesSat.Modelo.CodigoModelo = 1 Then
                info.InformacoesComplementares = _emissaoCFe.InformacaoAdicional.Replace(vbCrLf, "|")
            Else
                info.InformacoesComplementares = _emissaoCFe.InformacaoAdicional
            End If
        End If

        Return info
    End Function

    ''' <summary>
    ''' Removes ".", "/" and "-", for example "12.345.678/0001-00" becomes "12345678000100". Null,
    ''' empty and whitespace-only input is returned unchanged.
    ''' </summary>
    Private Function limparCaracteresEspeciais(ByVal valor As String) As String
        If Not String.IsNullOrWhiteSpace(valor) Then
            valor = Replace(Replace(Replace(valor, ".", String.Empty), "/", String.Empty), "-", String.Empty)
        End If

        Return valor
    End Function

    ''' <summary>
    ''' Runs the Pagamento_Seleciona_Servico procedure with the product code, store, value and item
    ''' number, each passed through crtNumero, and returns the first row it yields, or Nothing when
    ''' the result is empty.
    ''' </summary>
    Private Function adicionarItemAcrescimo(ByVal codigoProduto As String, ByVal valor As String, ByVal numeroItem As Integer) As DataRow
        Dim sb As New System.Text.StringBuilder
        sb.AppendFormat("Pagamento_Seleciona_Servico {0}, {1}, {2}, {3} ", Converters.crtNumero(codigoProduto), Converters.crtNumero(ClasseFuncoesGerais.ConfigLoja), Converters.crtNumero(valor), Converters.crtNumero(CStr(numeroItem)))
        Dim dsItens = _comCls.RetornaDataSet(Config.ConexaoDados, sb.ToString, False, False)

        If dsItens.Tables(0).Rows.Count = 0 Then
            Return Nothing
        Else
            Return dsItens.Tables(0).Rows(0)
        End If
    End Function

    ''' <summary>
    ''' Cancels a sale by key and returns the key without the "CFE" prefix. The consumer CPF or CNPJ
    ''' is copied from the signed sale file, so "AD&lt;key&gt;.xml" must still exist under
    ''' CaminhoRetorno, and CaminhoRetorno must end with a separator because the path is joined by
    ''' plain concatenation. On success it saves the signed cancellation as "ADC&lt;key&gt;.xml" and
    ''' spools an EXTRATO_CANCELAMENTO line.
    ''' </summary>
    Public Function CancelarUltimoCFe(ChaveCFe As String) As String
        Dim retornoCancelamentoVenda As ElroTor.RetornoCancelamentoUltimaVenda = Nothing
        Try

            Dim sat = New ElroTor.SatGenerico(Config.ConfiguracoesSat.Modelo.NomeDLL)
            Dim menu = New ElroTor.MenuSat.MenuSat(Config.ConfiguracoesSat)

            Dim cancelamento = New XML.Cancelamento.CFeCanc(Config.ConfiguracoesSat)
            ' The device expects the key with a "CFe" prefix, while callers pass it without one,
            ' for example "123" becomes "CFe123".
            cancelamento.InfCFe.ChaveCancelamento = "CFe" & ChaveCFe
            If Config.ConfiguracoesSat.Ambiente = TipoAmbienteEnum.Producao Then
                cancelamento.InfCFe.Ide.CNPJ = limparCaracteresEspeciais(Config.ConfiguracoesSat.CnpjEmpresaDesenvolvedora)
                cancelamento.InfCFe.Ide.AssinaturaAplicativoComercial = Config.ConfiguracoesSat.AssinaturaDigitalCnpj
            Else
                cancelamento.InfCFe.Ide.CNPJ = limparCaracteresEspeciais(Config.ConfiguracoesSat.CnpjEmpresaDesenvolvedoraHomologacao)
                cancelamento.InfCFe.Ide.AssinaturaAplicativoComercial = Config.ConfiguracoesSat.AssinaturaDigitalCnpjHomologacao
            End If
            cancelamento.InfCFe.Ide.NumeroCaixa = Config.CaixaNumero.PadLeft(3, "0"c)

            Dim ArquivoConsultado = Config.ConfiguracoesSat.CaminhoRetorno & "AD" & ChaveCFe.ToUpper & ".xml"
            Dim vendaCarregada = Helper.XmlHelper.DeserializarXml(Of XML.Venda.CFe)(ArquivoConsultado)

            cancelamento.InfCFe.Destinatario.CPF = vendaCarregada.InfCFe.Destinatario.CPF
            cancelamento.InfCFe.Destinatario.CNPJ = vendaCarregada.InfCFe.Destinatario.CNPJ

            Dim request = New ElroTor.CancelamentoUltimaVenda With {.CodigoAtivacao = Config.ConfiguracoesSat.CodigoAtivacao,
                                                                          .NumeroSessao = Config.ConfiguracoesSat.ObterNumeroSessao(Config.ConexaoDados),
                                                                          .Chave = cancelamento.InfCFe.ChaveCancelamento}

            ' As with the sale, this returns the path of a generated file, whose text becomes the
            ' request payload and which is renamed to the returned key on success.
            Dim cancelamentoXML = cancelamento.GerarXmlCancelamentoVenda

            request.DadosCancelamentoXML = IO.File.ReadAllText(cancelamentoXML)

            Dim codigoRetorno As String = ""

            Try
                ' The return is logged with the cancelled key before its code is examined.
                retornoCancelamentoVenda = sat.CancelarUltimaVenda(request)
                GravarLogSAT(Nothing, retornoCancelamentoVenda, cancelamento.InfCFe.ChaveCancelamento, Nothing)
                codigoRetorno = retornoCancelamentoVenda.CodigoRetorno
            Catch ex As ElroTor.Exceptions.SatException
                Dim retornoConsultaNumeroSessao As ElroTor.RetornoConsultaNumeroSessao = Nothing

                ' When the call throws, the session number is queried instead. If the device
                ' reports 07000 for that session, the cancellation is treated as done and its
                ' return is rebuilt from the query result; any other code rethrows.
                retornoConsultaNumeroSessao = menu.ConsultarNumeroSessao(request.NumeroSessao)

                If retornoConsultaNumeroSessao.CodigoRetorno = "07000" Then
                    retornoCancelamentoVenda = New ElroTor.RetornoCancelamentoUltimaVenda(retornoConsultaNumeroSessao.Retorno)
                Else
                    Throw New Exception(ex.ToString)
                End If

            Catch exSat As Exception
                Dim retornoConsultaNumeroSessao As ElroTor.RetornoConsultaNumeroSessao = Nothing

                retornoConsultaNumeroSessao = menu.ConsultarNumeroSessao(request.NumeroSessao)

                If retornoConsultaNumeroSessao.CodigoRetorno = "07000" Then
                    retornoCancelamentoVenda = New ElroTor.RetornoCancelamentoUltimaVenda(retornoConsultaNumeroSessao.Retorno)
                Else
                    Throw exSat
                End If
            End Try

            ' Only code 07000 saves the files and spools the extract; any other code raises an
            ' exception with the code and the description.
            If retornoCancelamentoVenda.CodigoRetorno = "07000" Then


                Dim arquivoAssinado = StringExtensionMethods.Base64Decode(retornoCancelamentoVenda.ArquivoCancelamentoSatAssinado)
                Dim arquivoPath = IO.Path.Combine(Config.ConfiguracoesSat.CaminhoRetorno, "ADC" & retornoCancelamentoVenda.Chave.ToUpper.Replace("CFE", "") & ".xml")
                IO.File.WriteAllText(arquivoPath, arquivoAssinado, System.Text.Encoding.UTF8)

                Dim arquivo As New IO.FileInfo(cancelamentoXML)
                IO.File.Move(cancelamentoXML, arquivo.DirectoryName & "\" & retornoCancelamentoVenda.Chave & ".xml")

                Dim arquivoV2 = Helper.XmlHelper.DeserializarXml(Of XML.Cancelamento.CFeCanc)(arquivoPath)

                Dim caminhoArquivoImpressao As String = ""
                caminhoArquivoImpressao = _comCls.MontaDestinoArquivoImpressao("c:\ms\misterchefnet\misterchefnet.ini", "CAIXA", Config.TerminalNumero)

                ' Spools a cancellation extract for the signed cancellation file; cancelamento
                ' True selects the cancellation line format.
                GerarArquivoImpressao(arquivoPath, False, True, caminhoArquivoImpressao, True)
            Else
                Dim sb As New System.Text.StringBuilder
                sb.AppendLine("Código de Retorno: " & codigoRetorno)
                sb.AppendLine("Mensagem de Retorno: " & retornoCancelamentoVenda.DescricaoMensagem)
                Throw New Exception(sb.ToString)
            End If

            Return retornoCancelamentoVenda.Chave.ToUpper.Replace("CFE", "")

        Catch ex As Exception
            _comCls.cErro.GravaLogErro(ex, Me, "", False)
            GravarLogSAT(Nothing, retornoCancelamentoVenda, "", ex)
            Throw ex
        End Try
    End Function

    ''' <summary>
    ''' Reprints the extract for a saved sale or cancellation XML. Errors are not thrown; they are
    ''' shown in a message box titled with the program name from configuration.
    ''' </summary>
    Public Sub ImprimirExtrato(ByVal arquivoXml As String, ByVal cancelado As Boolean)
        If cancelado Then
            Dim cancelamento = New XML.Cancelamento.CFeCanc(Config.ConfiguracoesSat)
            Try
                Dim arquivo = Helper.XmlHelper.DeserializarXml(Of XML.Cancelamento.CFeCanc)(arquivoXml)
                cancelamento.GerarExtratoImpressao(arquivo)
            Catch ex As Exception
                MessageBox.Show(ex.Message, Config.paf_nome, MessageBoxButtons.OK, MessageBoxIcon.Information)
            End Try
        Else
            Try
                Dim venda = New XML.Venda.CFe(Config.ConfiguracoesSat)
                Dim arquivoV2 = Helper.XmlHelper.DeserializarXml(Of XML.Venda.CFe)(arquivoXml)
                venda.GerarExtratoImpressao(arquivoV2, False)
            Catch ex As Exception
                MessageBox.Show(ex.Message, Config.paf_nome, MessageBoxButtons.OK, MessageBoxIcon.Information)
            End Try
        End If
    End Sub

    ''' <summary>
    ''' Requires a store regime other than empty or "0", a CNPJ and a state registration. A
    ''' municipal registration is required only when some item is a service. Regime "2" is rejected.
    ''' Each failure throws SatException with code "-1", and RegimeLoja must already have been set
    ''' by CarregarEmitente.
    ''' </summary>
    Public Sub ValidarDadosEmitenteSat(ByVal cfe As XML.Venda.CFe)
        If String.IsNullOrEmpty(_emissaoCFe.RegimeLoja) Or _emissaoCFe.RegimeLoja = "0" Then _
            Throw New ElroTor.Exceptions.SatException("-1", "Regime Tributário da loja não configurado. Ajuste no cadastro de lojas, campo CRT.", "")
        If String.IsNullOrEmpty(cfe.InfCFe.Emitente.CNPJ) Then _
            Throw New ElroTor.Exceptions.SatException("-1", "CNPJ da loja não configurado. Ajuste no cadastro de lojas.", "")
        If String.IsNullOrEmpty(cfe.InfCFe.Emitente.IE) Then _
            Throw New ElroTor.Exceptions.SatException("-1", "Inscrição Estadual da loja não configurado. Ajuste no cadastro de lojas.", "")
        Dim _rowsProduto As DataRow() = _emissaoCFe.Itens.Select("Tributo = 'S'")
        If _rowsProduto.Length > 0 Then
            If String.IsNullOrEmpty(cfe.InfCFe.Emitente.IM) Then _
                Throw New ElroTor.Exceptions.SatException("-1", "Inscrição Municipal da loja não configurado, a informação é obrigatória para venda de produtos ISSQN. Ajuste no cadastro de lojas.", "")
        End If
        If _emissaoCFe.RegimeLoja = "2" Then
            Throw New ElroTor.Exceptions.SatException("-1", "Regime ""Simples Nacional Excesso"" não permitido na operação com SAT. Ajuste o regime no cadastro de Lojas.", "")
        End If
    End Sub

    ''' <summary>
    ''' Checks run in sequence and the first failure throws, listing every product that fails that
    ''' check. Regime "3" requires a CST that is not a CSOSN, plus PIS and COFINS codes; regime "1"
    ''' requires a CSOSN other than 101, 103 and 400. Every regime then requires ISSQN data on
    ''' services, an NCM of 2 or 8 digits when present, and a CFOP starting with 5.
    ''' </summary>
    Public Sub ValidarDadosSat()
        Dim rowsItens As DataRow()

        If _emissaoCFe.RegimeLoja = "3" Then 'Regime normal, valida CST
            ' Non-service rows with no sale code, and any row flagged EhCSOSN, are rejected
            ' because this regime needs a CST.
            rowsItens = _emissaoCFe.Itens.Select("(Tributo <> 'S' AND (CST_CSOSN_Venda = '' OR CST_CSOSN_Venda IS NULL)) OR EhCSOSN = 1")
            If rowsItens.Length > 0 Then
                Throw New ElroTor.Exceptions.SatException("-1", "O(s) seguinte(s) produto(s): " & ObterProdutosDataRow(rowsItens) & " não possui(em) CST de venda configurado. Ajuste no cadastro de produtos.", "")
            End If

            rowsItens = _emissaoCFe.Itens.Select("(CST_PIS = '' OR CST_PIS IS NULL) OR (CST_COFINS = '' OR CST_COFINS IS NULL)")
            If rowsItens.Length > 0 Then
                Throw New ElroTor.Exceptions.SatException("-1", "O(s) seguinte(s) produto(s): " & ObterProdutosDataRow(rowsItens) & " não possui(em) PIS e/ou COFINS configurado.  A informação é obrigatório na operação com SAT. Ajuste no cadastro de produtos.", "")
            End If
        End If

        If _emissaoCFe.RegimeLoja = "1" Then 'Simples Nacional, valida CSOSN
            rowsItens = _emissaoCFe.Itens.Select("(Tributo <> 'S' AND (CST_CSOSN_Venda = '' OR CST_CSOSN_Venda IS NULL)) OR EhCSOSN = 0")
            If rowsItens.Length > 0 Then
                Throw New ElroTor.Exceptions.SatException("-1", "O(s) seguinte(s) produto(s): " & ObterProdutosDataRow(rowsItens) & " não possui(em) CSOSN de venda configurado. Ajuste no cadastro de produtos.", "")
            End If

            ' Uses the overload that also prints the code, which reads a "CST" column, so Itens
            ' must contain that column for the message to be built.
            rowsItens = _emissaoCFe.Itens.Select("(Tributo <> 'S' AND (CST_CSOSN_Venda IN (101, 103, 400))) AND EhCSOSN = 1")
            If rowsItens.Length > 0 Then
                Throw New ElroTor.Exceptions.SatException("-1", "O(s) seguinte(s) produto(s): " & ObterProdutosDataRow(rowsItens, "CSOSN") & " CSOSNs 101, 103 e 400 não são permitidos na operação com SAT.", "")
            End If
        End If

        rowsItens = _emissaoCFe.Itens.Select("Tributo = 'S' AND (IndicadorNaturezaOperacaoISSQN IS NULL OR IndicadorIncentivoFiscal IS NULL)")
        If rowsItens.Length > 0 Then
            Throw New ElroTor.Exceptions.SatException("-1", "O(s) seguinte(s) produto(s): " & ObterProdutosDataRow(rowsItens) & " está(ão) configurado(s) como serviço, mas não possui(em) as informações de ISSQN. Ajuste no cadastro de produtos.", "")
        End If

        ' An empty NCM passes; "2202" (4 digits) fails, while "22" and "22021000" pass.
        rowsItens = _emissaoCFe.Itens.Select("(COD_NCM <> '' AND COD_NCM IS NOT NULL) AND (LEN(COD_NCM) <> 2 AND LEN(COD_NCM) <> 8)")
        If rowsItens.Length > 0 Then
            Throw New ElroTor.Exceptions.SatException("-1", "O(s) seguinte(s) produto(s): " & ObterProdutosDataRow(rowsItens) & " está(ão) configurado(s) com NCM inválido. O NCM deve possuir 2 ou 8 dígitos. Ajuste no cadastro de produtos.", "")
        End If

        ' "5102" passes; "6102" fails, and so does an empty or null CFOP.
        rowsItens = _emissaoCFe.Itens.Select("(CFOP = '' OR CFOP IS NULL) OR (SUBSTRING(CFOP, 1, 1) <> '5')")
        If rowsItens.Length > 0 Then
            Throw New ElroTor.Exceptions.SatException("-1", "O(s) seguinte(s) produto(s): " & ObterProdutosDataRow(rowsItens) & " está(ão) configurado(s) com CFOP inválido. O CFOP é obrigatório e deve ser iniciado em 5. Ajuste no cadastro de produtos.", "")
        End If
    End Sub

    ''' <summary>
    ''' Joins "code - name" pairs with ", ", for example "10 - Suco, 12 - Agua"; an empty array
    ''' gives an empty string.
    ''' </summary>
    Private Function ObterProdutosDataRow(ByVal rows() As DataRow) As String
        Dim sb As New System.Text.StringBuilder
        Dim i As Integer = 0
        For Each row As DataRow In rows
            If i > 0 Then
                sb.Append(", ")
            End If
            sb.AppendFormat("{0} - {1}", row("Código Produto").ToString, row("Nome Produto").ToString)
            i += 1
        Next

        Return sb.ToString
    End Function

    ''' <summary>
    ''' Same listing as the other overload, with the label and the row's CST column added, for
    ''' example "10 - Suco configurado com CSOSN 101".
    ''' </summary>
    Private Function ObterProdutosDataRow(ByVal rows() As DataRow, ByVal CST_CSOSN As String) As String
        Dim sb As New System.Text.StringBuilder
        Dim i As Integer = 0
        For Each row As DataRow In rows
            If i > 0 Then
                sb.Append(", ")
            End If
            sb.AppendFormat("{0} - {1} configurado com {2} {3}", row("Código Produto").ToString, row("Nome Produto").ToString, CST_CSOSN, row("CST").ToString)
            i += 1
        Next

        Return sb.ToString
    End Function

    ''' <summary>
    ''' Appends one entry to a fixed SAT log file. With an exception it writes the time and the
    ''' exception text; otherwise it writes the fields of the sale return, or of the cancellation
    ''' return when no sale return is given. Any error here is sent to the error log and not
    ''' rethrown, so logging never interrupts a sale or a cancellation.
    ''' </summary>
    Private Sub GravarLogSAT(ByVal retornoVendaCFe As RetornoEnvioDadosVenda, ByVal retornoCancelamentoVenda As RetornoCancelamentoUltimaVenda, ByVal idOrigemCancelamento As String, ex1 As Exception)
        Try
            Dim folderPath As String = "C:\MS\MISTERCHEFNET\SAT\Logs"
            Dim fileName As String = "LogMovimentoSAT.log"
            Dim fullPath As String = IO.Path.Combine(folderPath, fileName)

            If Not IO.Directory.Exists(folderPath) Then
                IO.Directory.CreateDirectory(folderPath)
            End If

            If IO.File.Exists(fullPath) Then
                ' The size limit comes from the Geral section of the ini file, defaulting to "5"
                ' MB. An existing log above 5 * 1024 * 1024 = 5,242,880 bytes is deleted, and the
                ' entry starts a new file.
                Dim tamanhoLogMb As String = Config.LeDadoArquivoIni("Geral", "TamanhoLogMb", "5", "C:\ms\misterchefnet\misterchefnet.ini")
                If FileSystem.FileLen(fullPath) > Converters.CDbl2(tamanhoLogMb) * 1024 * 1024 Then
                    IO.File.Delete(fullPath)
                End If
            End If

            ' Opens in Append mode, which creates the file when missing, and shares read and write
            ' access so other readers can keep the log open.
            Using fs As New IO.FileStream(fullPath, IO.FileMode.Append, IO.FileAccess.Write, IO.FileShare.ReadWrite)
                Dim sb As New System.Text.StringBuilder

                If Not ex1 Is Nothing Then
                    sb.AppendFormat("{0} - Erro:", DateTime.Now).AppendLine()
                    sb.AppendLine(ex1.ToString)
                Else

                    ' Declared without a type, so the property reads below are late-bound; they
                    ' work because both return types expose properties with these names.
                    Dim retorno = Nothing
                    Dim tipoMovimento = ""

                    If Not IsNothing(retornoVendaCFe) Then
                        retorno = retornoVendaCFe
                        tipoMovimento = "VENDA"
                    ElseIf Not IsNothing(retornoCancelamentoVenda) Then
                        retorno = retornoCancelamentoVenda
                        tipoMovimento = "CANCELAMENTO"
                    End If

                    sb.AppendFormat("{0} - {1}", DateTime.Now, tipoMovimento).AppendLine()
                    sb.AppendFormat("Código de Retorno= {0}", retorno.CodigoRetorno).AppendLine()
                    sb.AppendFormat("Descrição Mensagem= {0}", retorno.DescricaoMensagem).AppendLine()
                    sb.AppendFormat("Código de Referência Sefaz= {0}", retorno.CodigoReferenciaSefaz).AppendLine()
                    sb.AppendFormat("Descrição Mensagem Sefaz= {0}", retorno.DescricaoMensagemSefaz).AppendLine()
                    sb.AppendFormat("Código Alerta Rejeição= {0}", retorno.CodigoAlertaRejeicao).AppendLine()
                    sb.AppendFormat("Chave= {0}", retorno.Chave).AppendLine()
                    ' Only cancellations record the key of the cancelled coupon passed in by the
                    ' caller.
                    If tipoMovimento = "CANCELAMENTO" Then
                        sb.AppendFormat("Chave Cupom Cancelado= {0}", idOrigemCancelamento).AppendLine()
                    End If
                End If

                Using sw As New IO.StreamWriter(fs)
                    sw.WriteLine(sb.ToString())
                End Using
            End Using
        Catch ex As Exception
            _comCls.cErro.GravaLogErro(ex, Me, ex.ToString, True)
        End Try
    End Sub
End Class
End Namespace
