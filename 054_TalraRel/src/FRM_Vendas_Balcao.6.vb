' Sells one product line on the counter-sale form and returns True only when the whole launch
' completes. It reads the product's data through a stored procedure and checks, in order, the
' fiscal printer's tax rate, the price, whether a fractional quantity is allowed and the stock. It
' then works out the item discount and, for the first item, identifies the consumer and opens the
' fiscal coupon before sending the item to the ECF. After that it writes the movement row, fixes
' the fraction bookkeeping for bulk sales, adds the row to lstProduto and recalculates the totals.
' It reads and writes many form-level Armazena* fields, counters and flags that callers set before
' the call and read afterwards.
Imports TorneVan
Imports MisterNetECF.ConstantesECF
Imports MisterNetECF.ClassesFiscais
Imports System.Data.SqlClient
Imports ClassesDraveDex
Imports ClassesDraveDex.Configuracoes
Imports DevExpress.XtraEditors
Imports DevExpress.XtraEditors.Controls
Imports DevExpress.XtraEditors.Repository
Imports DevExpress.XtraGrid
Imports DevExpress.XtraGrid.Views.Grid
Imports DevExpress.XtraPivotGrid
Imports DevExpress.Utils.Drawing
Imports DevExpress.Utils
Imports DevExpress.XtraGrid.Views.Base
Imports Util.WindowsAPI.Teclado
Imports System.ServiceModel
Imports MisterNetECF.DescontoProduto
Imports System.IO
Imports IntegracaoSocioTorcedor
Imports ClassesDraveDex.Entidades
Imports Util
Imports Util.XMLRPC
Imports FuncoesDados
Imports Fidelidade
Imports ClassesDraveDex.Entidades.Gatilho
Imports System.Linq
Imports Util.Conversoes

Partial Public Class FRM_Vendas_Balcao
    Inherits DevExpress.XtraEditors.XtraForm

    ''' <summary>
    ''' Every Exit Try leaves the outer Try and reaches End Function without a Return, so the
    ''' Boolean result is the default False. The same happens after an exception is logged. Only the
    ''' Finaliza path returns True.
    ''' </summary>
    Private Function VendeItemProduto(ByVal LimparTudo As Boolean, Optional ByVal ItemLast As Boolean = True, Optional ByVal ItemEspecial As Boolean = False, Optional ByVal CodigoAdicional As Integer = 0, _
                                      Optional ByVal ExecutandoVendaFracionada As Boolean = False, Optional ByVal QuantidadeAdicional As String = "", Optional ByVal ContadorInteirosAdicional As String = "", _
                                      Optional ByVal itemFidelidade As ItensFidelidadeOferta = Nothing) As Boolean
        Try

            ' This is reset first so that any early exit leaves FinalizouLancamento False; it is
            ' set True again only at Finaliza.
            FinalizouLancamento = False

            ' A zero item counter means nothing has been sold yet in this sale. The session check
            ' and the loyalty and supporter CPF capture run only for that first item. A
            ' disconnected user closes the form and the method returns False.
            If FuncoesDados.CDbl2(txtContadorInteiros.Text) = 0 Then
                If Not usuarioConectado(True, True) Then
                    FrmClose(True)
                    Return False
                End If

                FidelidadeWeb.TrataCpfFidelidade(GuidVendaGravar.ToString(), ModoContingencia, lstProduto.Items.Count, False, True)
                IntegrarSocioTorcedor.GetCpfSocioTorcedor(False, arzMesa, Me)

            End If

            'Caso seja um item adicional, percorre a lista do pedido e guarda o maior numero do contador

            If lstProduto.Items.Count > 1 Then
                ' The scan skips rows whose first column starts with "----" or ">". It takes the
                ' largest integer in column 6 as the running counter. Example: counters 1, 2 and 5
                ' set the box to "5", and the increment further down makes this item 6. It runs
                ' only when the list has more than one row.
                Dim maior As Integer = 0
                For i As Integer = 0 To lstProduto.Items.Count - 1
                    If Not lstProduto.Items(i).SubItems(0).Text.StartsWith("----") _
                       And Not lstProduto.Items(i).SubItems(0).Text.StartsWith(">") Then
                        If FuncoesDados.ComCLS.C_intCampo(GetLstTexto(lstProduto, i, 6)) > maior Then
                            maior = FuncoesDados.ComCLS.C_intCampo(GetLstTexto(lstProduto, i, 6))
                        End If
                    End If
                Next
                If maior > 0 Then txtContadorInteiros.Text = maior.ToString()
            End If

            ' The topay order state is cleared for every item sold.
            _pedidoTopay = False
            _numPedidoTopay = ""

            Dim BaixaEstoque As Boolean = False
            Dim MudarQuantidadeB1G1 As Boolean = False

            ' The add-on quantity replaces ArmazenaQuantidade only when both an add-on code and a
            ' non-empty quantity are given.
            If CodigoAdicional <> 0 And QuantidadeAdicional <> "" Then ArmazenaQuantidade = QuantidadeAdicional
            Dim vlrDesconto As Decimal = 0

            Dim conexaoDados As String = Configuracoes.Config.ConexaoDados
            ' An offline terminal reads product and stock data from the local database. The
            ' GuidAdicional and fraction queries further down still use Config.ConexaoDados.
            If ComCLS.TerminalOffLine Then conexaoDados = Configuracoes.Config.ConexaoDadosLocal

            ' A loyalty offer item forces its own product code and a quantity of 1. It also sets
            ' the B1G1 flag that is passed to VendeProdutoMovimento. Its discount is added after
            ' the item discount is calculated.
            If itemFidelidade IsNot Nothing Then

                ArmazenaCodigo = itemFidelidade.CodigoProduto
                ArmazenaQuantidade = "1"
                MudarQuantidadeB1G1 = True

            End If

            ' CampoOptional fills Retorno1, Retorno2 and so on in the order of the field names
            ' listed, so Retorno1 is Imposto and Retorno26 is CST_CSOSN_Venda. Reordering or
            ' inserting a name shifts every mapping below. On failure the quantity is cleared and
            ' the method returns False.
            If Not ComCLS.CampoOptional(conexaoDados, "Execute Produto_Seleciona_Dados " & crtNumero(ArmazenaCodigo) & "," & crtNumero(ClasseFuncoesGerais.ConfigLoja), False, False, _
                "Imposto", "Tributo", "Cobrar Serviço", "Cobrar Consumação", "Quantidade Estoque", "Produto Composto", "Processado", "Estoque OnLine", "Texto Fiscal", _
                "Local Impressão", "Nome Produto", "Pesável", "Quantidade Venda", "Créditos", "Preço Venda", "Permitir Venda Fracionada", "Subgrupo", "Exige Observação", "Unidade", "Exibe Adicional", "Exibe Adicional em Cascata", "Nao Vender Adicional", "Quantidade Minima Adicionais", "Desconto Automatico", "PER_REDUCAO_BC_ICMS", "CST_CSOSN_Venda", _
                "", "", "", "", "", "", "", "", "", "", "", "", "", "", "", "", "", _
                "", "", "", "", "", "", "", "", "", "", "", "", "", "", "", "", "" _
            ) Then
                FrmClearQTDE()

                Exit Try
            End If

            ' CBool on a returned string that is not a boolean throws. The outer Catch logs it and
            ' the method returns False.
            Dim Imposto As String = ComCLS.Retorno1,
            Tributo As String = ComCLS.Retorno2,
            CobrarServico As Boolean = CBool(ComCLS.Retorno3),
            CobrarConsumacao As Boolean = CBool(ComCLS.Retorno4),
            QuantidadeEstoque As String = ComCLS.Retorno5,
            ProdutoComposto As Boolean = CBool(ComCLS.Retorno6),
            Processado As Boolean = CBool(ComCLS.Retorno7),
            EstoqueOnline As Boolean = CBool(ComCLS.Retorno8),
            TextoFiscal As String = ComCLS.Retorno9,
            LocalImpressao As String = ComCLS.Retorno10

            ArmazenaProduto = ComCLS.Retorno11

            ArmazenaPesavel = CBool(ComCLS.Retorno12)
            ArmazenaQtdeMaxima = ComCLS.Retorno13

            ' Retorno14 is not read here. Retorno15, the sale price, goes straight into
            ' VendaCalculoDesconto below.
            ArmazenaPermitirVendaFracionada = CBool(ComCLS.Retorno16)
            ArmazenaSubgrupo = ComCLS.Retorno17
            ArmazenaExigeObservacao = FuncoesDados.CBool2(ComCLS.Retorno18)
            Dim Unidade As String = ComCLS.Retorno19

            Dim ExibeAdicional As Boolean = CBool(ComCLS.Retorno20)
            Dim NaoVenderAdicional As Boolean = CBool(ComCLS.Retorno22)
            Dim ExibeAdicionalCascata As Boolean = CBool(ComCLS.Retorno21)

            ' Retorno23 is the 23rd name in the query list, "Quantidade Minima Adicionais". Any
            ' value above zero sets this flag, which is later passed to ProdutoListaADD.
            Dim VerificaDescontoProduto As Boolean = IIf(FuncoesDados.CDbl2(ComCLS.Retorno23) > 0, True, False)

            Dim CSTVenda As String = ComCLS.Retorno26

            Dim tamFrente As Boolean = FuncoesDados.CBool2(ComCLS.Retorno24)

            Dim PER_REDUCAO_BC_ICMS As String = ComCLS.Retorno25

            ' The rate check runs only on a counter form (FrmVenda contains "Balcão"), outside an
            ' order (getPed), and when MODO_SISTEMA is neither 5 nor 11. A failed date comparison
            ' on the ECF stops the sale.
            If InStr(ComCLS.FrmVenda, "Balcão") <> 0 And Not getPed() And Config.MODO_SISTEMA <> 5 And Config.MODO_SISTEMA <> 11 Then

                If Not UsarECF.dataCompara(Config.Config_Perifericos_Modelo_ECF) Then
                    Exit Try
                End If

                'Feito tratamento numérico para o case de janeiro de 2012 das bases do sul, onde estava previsto aliq de 18% + 1% = 19%
                Dim aliquota As String = Format(CDbl(ComCLS.FormataPreco(CStr(Convert.ToDouble(Imposto) - (CDbl(FuncoesDados.CDbl2(Imposto))) * (CDbl(FuncoesDados.CDbl2(PER_REDUCAO_BC_ICMS)) / 100.0)))), "00.00")

                ' The effective rate is Imposto minus Imposto times the reduction percentage over
                ' 100, formatted as "00.00". Example: 18 with no reduction gives "18.00"; 18 with
                ' a 50 reduction gives "09.00". Only taxed items (Tributo "T") whose CST is not
                ' "102" must match a rate programmed in the ECF. AliquotaNaoProgramada records the
                ' outcome for other code.
                If Not ComCLS.ListaAliquotasValidasECF.Contains(aliquota) And Tributo = "T" And CSTVenda <> "102" Then
                    MsgBox("Alíquota não programada no ECF !", vbExclamation, "ECF")
                    ComCLS.AliquotaNaoProgramada = True
                    Exit Try
                Else
                    ComCLS.AliquotaNaoProgramada = False
                End If

            End If

            'Calcula o Preço inicialmente baseado na 
            'tabela de Preço de venda
            If Not ArmazenaUmTerco Then
                ' This fills ArmazenaPreco from the price table, taking promotions into account
                ' through ComPromo. A False result is reported as a sale outside the promotional
                ' hours. For a bulk (ArmazenaUmTerco) sale the step is skipped and the
                ' ArmazenaPreco already set is used.
                If Not ComCLS.VendaCalculoDesconto(conexaoDados, _
                                                    ArmazenaCodigo, ComCLS.Retorno15, _
                                                    ClasseFuncoesGerais.ConfigLoja, ComPromo(), ArmazenaPreco) Then
                    MsgBox("O produto só pode ser vendido em seu horário promocional !", vbExclamation, Config.paf_nome)
                    Exit Try
                End If
            End If

            ' A blank price and a zero price are rejected separately. A non-numeric text makes
            ' CSng throw, and the outer Catch handles it.
            If Trim(ArmazenaPreco) = "" Then
                MsgBox("Ocorreu um erro no calculo do preço do produto !", vbCritical, Config.paf_nome)
                Exit Try
            ElseIf CSng(ArmazenaPreco) = 0 Then
                MsgBox("Produto sem preço de venda !" _
                   & vbCrLf _
                   & vbCrLf & _
                   "Precifique o produto no cadastro.", vbExclamation, Config.paf_nome)
                Exit Try
            End If

            'Verifica se permite a venda do item fracionado no Balcão                  
            If ArmazenaPermitirVendaFracionada = False And ArmazenaPesavel = False Then
                ' Only products that are neither fractional-enabled nor weighable are checked. On
                ' rejection the input box goes back to quantity entry so the operator can retype.
                If Not ComCLS.VerificaVendaFracionada(ArmazenaQuantidade) Then
                    FrmClearQTDE()
                    MsgBox("Este produto não permite quantidade fracionada !", vbExclamation, Config.paf_nome)
                    MudaStatusDigitacao(lblOperacoes, txtInputDado, "Quantidade", 6, "", False)
                    Exit Try
                End If
            End If

            'Verifica, Cria e Decrementa o Estoque dos Produtos
            If EstoqueOnline = False Or Config.Config_Vendas_Baixar_Estoque_OnLine = False Then
                ' Online stock deduction happens only when both the product and the configuration
                ' enable it. Otherwise the flag is forced False, so VendeProdutoMovimento also
                ' receives False.
                EstoqueOnline = False
            Else

                ' SPED inventory verification runs before the stock check and deduction.
                VerificaInventarioSPED()

                ' If the stock check or deduction fails, the quantity is cleared and the method
                ' returns False before anything is printed or recorded.
                If Not ComCLS.VerificaBaixaEstoque(conexaoDados, True, ArmazenaCodigo, ArmazenaQuantidade, Config.TerminalNumero, LocalImpressao, ClasseFuncoesGerais.ConfigLoja, False, False, Config.ConfigDataCaixa, True, False, EstoqueOnline, False, False, True) Then
                    FrmClearQTDE()
                    Exit Try
                Else
                    BaixaEstoque = True
                End If
            End If

            'Enviaa informação do produto vendido no display torre, caso este esteja 
            'configurado para trabalhar junto ao sistema DraveDex 
            If Config.Config_Perifericos_Display_Torre <> "" Then
                ' Product, price and quantity go to the tower display only when a display is
                ' configured.
                PreparaDisplay(ArmazenaProduto, ArmazenaPreco, ArmazenaQuantidade)
            End If

            ' The price sent to the ECF and the list defaults to ArmazenaPreco. During a
            ' fractional sale it becomes ArmazenaPrecoECF instead when that is numeric, the
            ' product allows fractions and the quantity is below 1, for example 0.5.
            Dim ArmazenaPrecoFracionado As String = ArmazenaPreco

            If ExecutandoVendaFracionada Then
                'Se estiver fracionado conforme cadastro do prudto no ECF, pega o preço sem alteração feito na comanda
                'Para ficar igual ao cupom
                If IsNumeric(ArmazenaPrecoECF) And ArmazenaPermitirVendaFracionada = True And CDbl(ArmazenaQuantidade) < 1 Then
                    ArmazenaPrecoFracionado = ArmazenaPrecoECF
                End If
            End If

            Dim VERIFICADEPOIS As String = "0"
            ' CalculaDescontoItem produces vlrDesconto and VERIFICADEPOIS from the fractional
            ' price and quantity. The ECF and the list both receive the sum of the two. A failure
            ' returns False straight away without clearing the quantity.
            If Not FuncoesDados.CalculaDescontoItem(Converters.C_decCampo(ArmazenaPrecoFracionado), vlrDesconto, ArmazenaCodigo, ArmazenaQuantidade, VERIFICADEPOIS) Then
                MsgBox("Problemas ao calcular o desconto do item!", vbCritical, Config.paf_nome)

                Return False
            End If

            If itemFidelidade IsNot Nothing Then

                ' The loyalty discount is added after the item calculation, so it reaches the
                ' movement row and the ECF sum. Example: item discount 1.50, loyalty 3.00 and
                ' VERIFICADEPOIS 0 give 4.50.
                vlrDesconto += itemFidelidade.DescontoItem

            End If

            ' The sale GUID is fetched again for the table number on every item. It is then used
            ' for the ECF item, the movement row and the combo discount.
            GuidVendaGravar = ComCLS.GetGuidVenda(C_dblCampo(arzMesa))

            'Envia o produto para o ECF
            If ComCLS.UsandoECF Or Config.MODO_SISTEMA = 5 Or Config.MODO_SISTEMA = 11 Then
                ' This block runs when an ECF is in use or when MODO_SISTEMA is 5 or 11.
                ' primeiroItem is True when the "PED"/"Chave" entry in the config file equals "1",
                ' and in that case the zero-rate check below is skipped.
                Dim primeiroItem As Boolean = False

                'Pedido via sltools, não emite cupom fiscal e o frente de caixa
                primeiroItem = (ConfigFile.Ler("PED", "Chave", "0", ConfigFile.file) = "1")

                ' A taxed product (Tributo "T") with a zero rate blocks the sale unless its CST is
                ' "102".
                If Not primeiroItem And Tributo = "T" And Convert.ToDouble(Imposto) = 0 And CSTVenda <> "102" Then
                    MsgBox("O produto código " & ArmazenaCodigo & " está cadastrado com tributado porém com aliquota 0, " & vbCrLf & "Por favor corrija o cadastro desse produto informando a aliquota conforme sua tributação.", vbExclamation, Config.paf_nome)
                    Exit Try
                End If

                ' Consumer identification, the ECF serial check and the coupon opening happen only
                ' while the list is still empty, that is, for the first item.
                If lstProduto.Items.Count = 0 Then
                    ' The customer dialog is shown only when the configuration asks for consumer
                    ' data, no CPF is known yet and web loyalty is off. It is also skipped for the
                    ' touch-receipt combination of configured state and printer model. Cancelling
                    ' the dialog stops the sale.
                    If Config.Config_Pedir_Dados_Consumidor_ECF And String.IsNullOrEmpty(ClienteEcfNfe.CPF) And Not Config.Config_Fidelidade_FidelidadeWeb Then
                        If Not (Config.Config_Balcao_Solicitar_CPF_No_Recebimento_Touch = True _
                                And Not Config.ConfigEstado.ToUpper() = "SE" _
                                And (InStr(Config.Config_Perifericos_Modelo_ECF, "DARUMA") > 0 Or InStr(Config.Config_Perifericos_Modelo_ECF, "BEMATECH") > 0 Or _
                                Config.MODO_SISTEMA = 5 Or Config.MODO_SISTEMA = 11)) Then
                            If lstProduto.Items.Count = 0 Then
                                If Not FuncoesDados.TelaProcuraClienteECFNFD(False, False, ModoContingencia, "", "", "", True) Then
                                    Return False
                                End If
                            End If
                        End If
                    End If

                    'Quando é RS, é obrigatório informar o CPF
                    If ClienteEcfNfe.CPF = "" And Config.Config_Vendas_RS_Obriga_ID_Consumidor And (InStr(Config.Config_Perifericos_Modelo_ECF, "DARUMA") > 0 Or InStr(Config.Config_Perifericos_Modelo_ECF, "BEMATECH") > 0) And DateValue(FuncoesDados.CDate2(Now)) >= DateValue("01/01/2013") Then
                        ' In this case the dialog is forced, and its touch layout depends on the
                        ' form name. If the CPF is still empty afterwards, the sale is refused.
                        FuncoesDados.TelaProcuraClienteECFNFD(InStr(UCase(ComCLS.FrmVenda), "TOUCH") > 0, True, ModoContingencia, "", "", "", True)

                        If ClienteEcfNfe.CPF = "" Then
                            FuncoesDados.MontaMsgBox("Conforme legislação em vigor (RS), é obrigatório informar o CPF/CPNJ do cliente.", 2, Config.paf_nome)
                            Return False
                        End If
                    End If

                    ' A blank ECF serial starts a retry loop. While TelaChecaECF returns True and
                    ' the serial is still blank, the operator may retry; answering No jumps to
                    ' Erro. A filled serial, or TelaChecaECF returning False, ends the loop.
                    If ClassesDraveDex.Configuracoes.Config.Config_Perifericos_Serie_ECF.Trim = "" And Config.MODO_SISTEMA <> 5 And Config.MODO_SISTEMA <> 11 AndAlso Not ModoContingencia Then

                        Do While TelaChecaECF(False, False)

                            If ClassesDraveDex.Configuracoes.Config.Config_Perifericos_Serie_ECF.Trim = "" Then

                                If MsgBox("Erro ao verificar o ECF, tentar novamente ?", vbYesNo + vbQuestion + vbDefaultButton2, Config.paf_nome) = MsgBoxResult.Yes Then
                                    'Continua a tentar
                                Else
                                    'Para a execução
                                    GoTo Erro
                                End If

                            Else
                                'Sai da rotina, ECF está ok
                                Exit Do
                            End If

                        Loop

                    End If

                    ' In contingency mode no coupon is opened; a fiscal note number is requested
                    ' instead, and ECF_OK is not set here.
                    If ModoContingencia Then

                        'Obtem o numero da Nota Fiscal de venda
                        If FuncoesDados.TelaNotaFiscalNumero(False, False) = False Then
                            Return False
                        End If

                        'Mostra ao usuário que a impressão foi concluída e não encerra o processo de vendas
                        frmAlerta()
                    Else
                        If Not (Config.MODO_SISTEMA = 5 Or Config.MODO_SISTEMA = 11) Then
                            ' A manual launch asks for the fiscal note number before the coupon is
                            ' opened.
                            If TipoVenda = "LancamentoManual" Then
                                If FuncoesDados.TelaNotaFiscalNumero(True, False) = False Then
                                    Return False
                                End If
                            End If

                            ' Customer data is printed on the coupon only when CpfNoCupomFiscal is
                            ' set; otherwise blanks are sent.
                            Dim CPF_ECF As String = IIf(FuncoesDados.ClienteEcfNfe.CpfNoCupomFiscal, FuncoesDados.ClienteEcfNfe.CPF, "")
                            Dim Nome_ECF As String = IIf(FuncoesDados.ClienteEcfNfe.CpfNoCupomFiscal, FuncoesDados.ClienteEcfNfe.Nome, "")
                            Dim EndNumero_ECF As String = IIf(FuncoesDados.ClienteEcfNfe.CpfNoCupomFiscal, FuncoesDados.ClienteEcfNfe.EnderecoNumero, "")
                            Dim Municipio_ECF As String = IIf(FuncoesDados.ClienteEcfNfe.CpfNoCupomFiscal, FuncoesDados.ClienteEcfNfe.Cidade, "")

                            ' If the coupon cannot be opened, the ECF error message is shown and
                            ' the method returns False. The retry loop above ends at the same Erro
                            ' label.
                            If Not UsarECF.CupomAbreECF(Config.Config_Perifericos_Modelo_ECF, CPF_ECF, Config.ConfigEstado, Config.Config_Perifericos_Serie_ECF, Config.Config_Perifericos_Checar_Venda_Bruta, Nome_ECF, EndNumero_ECF, Municipio_ECF, ComCLS.comTempECF, False, True) Then
Erro:

                                MessageBox.Show(Me, "Problemas com o ECF, Não será permitida realizar a venda", Config.paf_aplicativo, MessageBoxButtons.OK, MessageBoxIcon.Error)
                                Return False
                            End If

                            ' COO and CCF are read right after the coupon opens and kept in intCOO
                            ' and intCCF for PreparaItemECF. A failed read leaves the previous
                            ' values in place.
                            If UsarECF.ChecaCOOECF(Config.Config_Perifericos_Modelo_ECF, True, False, True) Then
                                intCOO = CInt(Int(UsarECF.RetornoTexto))
                            End If

                            If UsarECF.ChecaCCFECF(Config.Config_Perifericos_Modelo_ECF, True, False, True) Then
                                intCCF = CInt(Int(UsarECF.RetornoTexto))
                            End If

                            'Não passar quantidade nem valor total para não descontar do estoque do ECF, pois grava no terminal e Backoffice
                            ECF_OK = True

                            'Mostra ao usuário que a impressão foi concluída e não encerra o processo de vendas
                            frmAlerta()
                        End If
                    End If
                End If

                ' ECF_OK is set when the coupon opens on the first item and is not reset in this
                ' method. Later items therefore reach this call while it stays True.
                If ECF_OK Then
                    ' The fractional price and the summed discount are sent. On success the item
                    ' is marked as fiscally printed, with the printer series, before the movement
                    ' row is written.
                    If Not UsarECF.PreparaItemECF(Config.Config_Perifericos_Modelo_ECF, "", ClasseFuncoesGerais.ConfigLoja, _
                                                  ArmazenaCodigo, ArmazenaQuantidade, ArmazenaPrecoFracionado, _
                                                  FuncoesDados.C_decCampo(CStr(CDbl(VERIFICADEPOIS) + CDbl(vlrDesconto))).ToString(), _
                                                  ClienteEcfNfe.CPF, Config.ConfigEstado, Config.Config_Perifericos_Serie_ECF, True, _
                                                  Config.Config_Perifericos_Checar_Venda_Bruta, Config.Config_Perifericos_Imprimir_Conferencia_Produtos, _
                                                  Config.Config_Vendas_Regime_Especial, ClienteEcfNfe.Nome, ClienteEcfNfe.Endereco, _
                                                  ComCLS.comTempECF, Config.ConexaoDados, Config.Config_Perifericos_Numero_ECF, _
                                                  Config.Config_Data_Movimento_ECF, Config.CaixaNumero, Config.ConexaoDadosLocal, _
                                                  intCOO, intCCF, 0, False, True, True, GuidVendaGravar.ToString()) Then
                        MessageBox.Show(Me, "Problemas com o ECF, Não será permitida realizar a venda", Config.paf_aplicativo, MessageBoxButtons.OK, MessageBoxIcon.Error)
                        Return False
                    End If

                    ArmazenaImpressoFiscal = True
                    ArmazenaSerieFiscal = Config.Config_Perifericos_Serie_ECF
                End If
            End If

            ' The counter text is advanced before the movement row is written, because that row
            ' stores it. Example: "5" becomes "6". The item count label is advanced separately.
            txtContadorInteiros.Text = FuncoesDados.CDbl2(txtContadorInteiros.Text) + 1
            lblNumeroItens.Text = FuncoesDados.CDbl2(lblNumeroItens.Text) + 1

            Dim sql As String = ""

            ' When no attendant was chosen, the logged-in user's code is used.
            If Trim(ArmazenaAtendente) = "" Then
                ArmazenaAtendente = Config.ConfigUsuarioCodigo
            End If

            Dim ds As DataSet

            ' When the add-on code has no movement row, a new GuidAdicional is generated. When a
            ' row exists, or the query fails, GuidAdicional keeps its current value.
            If ComCLS.RetornaConsulta(ds, Config.ConexaoDados, "Select GuidAdicional from movimentação where [Código Produto] =" & CodigoAdicional.ToString, False, True) Then
                If ds.Tables(0).Rows.Count > 0 Then
                    Dim GuidExistente As String = Convert.ToString(ds.Tables(0).Rows(0)("GuidAdicional"))
                Else
                    Me.GuidAdicional = Guid.NewGuid.ToString
                End If
            End If

            'Caso a estação esteja configurada para pedir o atendente
            'preenche esta informação
            If Config.Config_Balcao_PedirAtendenteAgente Then
                ' The promoter is taken from the agent code only on stations configured to ask for
                ' one.
                ArmazenaPromotor = Config.ConfigAgenteCodigo
            End If

            ' The movement row is written through conexaoDados, which is local when the terminal
            ' is offline. A False result returns False after the ECF item has been sent and the
            ' counters advanced.
            If Not ComCLS.VendeProdutoMovimento(conexaoDados, _
                                            False, arzMesa, ArmazenaAtendente, _
                                            ArmazenaCodigo, ArmazenaQuantidade, ArmazenaPreco, _
                                            ArmazenaEntregarMesa, "BALCÃO", ArmazenaObservacao, _
                                            Config.ConfigPeriodo, "", "", ArmazenaNomeCliente, "", _
                                            Config.ConfigUsuarioNome, Config.TerminalNumero, _
                                            ArmazenaUmTerco, txtContadorInteiros.Text, "", ArmazenaPromotor, _
                                            "", ArmazenaImpressoFiscal, ArmazenaSerieFiscal, _
                                            ArmazenaCodigoCliente, "", "", vlrDesconto, _
                                            False, "", EstoqueOnline, ArmazenaTablita, _
                                            ClasseFuncoesGerais.ConfigLoja, False, ArmazenaLojaCliente, _
                                            ComCLS.UsandoECF, False, _
                                            Config.Config_Data_Movimento_ECF, True, _
                                            Config.Config_Cartao_Happy_Hour, Config.Config_Vendas_Cobrar_Servico, ItemEspecial, CodigoAdicional, _
                                            False, ClienteEcfNfe.CPF, ClienteEcfNfe.Nome, GuidAdicional, Nothing, 0, Nothing, Nothing, GuidVendaGravar.ToString(), acrescimoFracionadoItem, 0D, 0, MudarQuantidadeB1G1, ClienteEcfNfe.CpfNoCupomFiscal, ClienteEcfNfe.PontosFidelidade, Config.ConfigAgenteCodigo) Then

                Return False

            End If

            ' Errors in the fraction bookkeeping are only logged, without a message. The sale then
            ' carries on to the list and totals.
            Try

                'Caso seja uma venda de granel, Incrementa o campo ID_Fracao como numero único visando controlar as frações de item
                If ArmazenaUmTerco And CodigoAdicional = 0 Then
                    ' This runs only for a bulk sale that is not an add-on. It takes the highest
                    ' [contador unico] for the table. The first fraction sets ArmazenaID_Fracao to
                    ' that value, and later fractions keep it. Example: first row 40 gives id 40;
                    ' the next row, 41, also gets id_fracao 40.
                    sql = "  SELECT max([contador unico]) AS contador FROM [Movimentação] "
                    sql = sql & " WHERE [Mesa]=" & C_dblCampo(arzMesa)

                    If Not (ComCLS.ProcuraCampos1("contador", Config.ConexaoDados, sql, False)) Then
                        Throw New Exception
                    End If

                    ' The assignment to Integer throws on a non-numeric result, and the inner
                    ' Catch logs it.
                    Dim contador_unico As Integer = ComCLS.Retorno1

                    'Se for igual a zero, atualiza, senão, utiliza o que já estava na variável
                    If IsNumeric(ComCLS.Retorno1) And ArmazenaID_Fracao = 0 Then
                        ArmazenaID_Fracao = ComCLS.Retorno1
                    End If

                    If IsNumeric(ComCLS.Retorno1) Then

                        sql = "  UPDATE [Movimentação] "
                        sql = sql & "  SET [id_fracao] = " & ArmazenaID_Fracao
                        sql = sql & "  WHERE [Mesa] = " & C_dblCampo(arzMesa)
                        sql = sql & "    AND [contador unico]= " & ComCLS.Retorno1

                        If Not ClasseFuncoesGerais.InserirAtualizaRegistro(Config.ConexaoDados, sql, Config.TemWEB) Then
                            Throw New Exception
                        End If

                    End If

                    'No caso da venda fracionada, atualiza o contador de inteiros com o valor global
                    If ArmazenaID_Fracao <> 0 Then

                        ' This copies the [Contador Inteiros] of the first fraction's row onto the
                        ' row just written, then shows it in the box. Example: a first fraction
                        ' counted 3 and a new row written as 4 is rewritten to 3.
                        sql = "  SELECT DISTINCT [Contador Inteiros] AS contador FROM [Movimentação] "
                        sql = sql & "  WHERE [Mesa] = " & C_dblCampo(arzMesa)
                        sql = sql & "    AND [contador unico]= " & ArmazenaID_Fracao

                        If Not (ComCLS.ProcuraCampos1("contador", Config.ConexaoDados, sql, False)) Then
                            Throw New Exception
                        End If

                        If IsNumeric(ComCLS.Retorno1) Then

                            sql = "  UPDATE [Movimentação] "
                            sql = sql & "  SET [contador inteiros] = " & FuncoesDados.CDbl2(ComCLS.Retorno1)
                            sql = sql & "  WHERE [Mesa] = " & C_dblCampo(arzMesa)
                            sql = sql & "    AND [contador unico]= " & contador_unico

                            If Not ClasseFuncoesGerais.InserirAtualizaRegistro(Config.ConexaoDados, sql, Config.TemWEB) Then
                                Throw New Exception
                            End If

                            txtContadorInteiros.Text = FuncoesDados.CDbl2(ComCLS.Retorno1)
                        End If

                        ' This leaves only the inner Try; processing continues with the list
                        ' entry.
                        Exit Try

                    End If

                End If

            Catch ex As Exception
                ComCLS.cErro.GravaLogErro(ex, Me, "Erro ao identificar as frações do item vendido", False)
            End Try

            Dim TipoItemLista As Integer

            ' The list row type is 2 without an observation and 4 with one.
            If ArmazenaObservacao = VazioTxt Then
                TipoItemLista = 2
            Else
                TipoItemLista = 4
            End If

            'Guarda a informação no Frame de Produtos digitados
            'comparando o subtotal
            If FuncoesDados.ProdutoListaADD(lstProduto, ArmazenaCodigo, ArmazenaProduto, _
                                            ArmazenaQuantidade, IIf(String.IsNullOrEmpty(ArmazenaPrecoECF), ArmazenaPreco, ArmazenaPrecoECF), ArmazenaNomeAtendente, _
                                            txtContadorInteiros.Text, Now.ToShortTimeString, ArmazenaPromotor, _
                                            UCase(ArmazenaObservacao), TipoItemLista, False, _
                                            Cor_Linha, VazioTxt, False, _
                                            Unidade, ItemEspecial, VerificaDescontoProduto, _
                                            ArmazenaPrecoFracionado, False, CDec(CDbl(VERIFICADEPOIS) + CDbl(vlrDesconto)), ArmazenaSubgrupo, "", "") = True Then
                ' The list shows ArmazenaPrecoECF when it is non-empty, otherwise ArmazenaPreco,
                ' and the same discount sum as the ECF. The counter is copied to
                ' NumeroContadorGlobal only when the row was added.
                NumeroContadorGlobal = txtContadorInteiros.Text
            Else
                Return False
            End If

            ' The combo discount is recalculated over the whole list after each item. It must run
            ' before the totals, which read comboDesconto.Resumo.ValorCombos.
            FuncoesDados.CalculaDescontoCombo(Me.comboDesconto, lstProduto, 0, 0, 0, 0, lblDesconto, txtDesconto, txtTotal.Text, GuidVendaGravar)

            'Calcula os subtotais, descontos e serviços
            If Not PropertyCalculaNumero(arzMesa, _
                                            txtSubtotal, txtServico, txtDesconto, txtTotal, _
                                            txtContadorInteiros, _
                                            ComCLS.FrmVenda, _
                                            txtTaxaEntrega, 0, comboDesconto.Resumo.ValorCombos, _
                                            0, 0, False, ComCLS.DescontoTrocaFidelidade) Then
                ' If the subtotal, service, discount and total cannot be recalculated, the screen
                ' is cleared and the method returns False.
                ZeraTela(arzBalcaoPendente)
                Return False
            End If

            If ExibeAdicional Then
                ' Outside promotion (ComPromo False), when this is not the last item, or when the
                ' product sells no add-ons and the item is not special, the add-on step is
                ' skipped. The jump to Finaliza also bypasses the observation adjustment, the
                ' condiment reset and ZeraCampoProduto, but the method still returns True.
                If (Not ComPromo()) Or ItemLast = False Or (NaoVenderAdicional And ItemEspecial = False) Then
                    ArmazenaObservacao = ""
                    GoTo Finaliza
                Else

                    ' The input switches to code entry and ComecoPedido is set. The add-on chooser
                    ' runs between two FrmEvento calls.
                    FuncoesDados.MudaStatusDigitacao(lblOperacoes, txtInputDado, "Código", 14, "", False)
                    ComecoPedido = True

                    FrmEvento()
                    EscolheComplemento(True, ExibeAdicionalCascata, ArmazenaCodigo, ArmazenaProduto, ArmazenaQuantidade)
                    FrmEvento()

                End If
            End If

            ' A composition observation recorded without an add-on is adjusted here, and both
            ' flags are reset for the next item.
            If observacaoAdicional = False And observacaoComposicao = True Then
                AjustaObservacaoSemAdicional()

                observacaoAdicional = False
                observacaoComposicao = False
            End If

            ' The condiment text is kept only for special items.
            If ItemEspecial = False Then
                itemCondimento = String.Empty
            End If

            ' Product fields are cleared only on this path, not when Finaliza is reached by the
            ' jump.
            ZeraCampoProduto()

Finaliza:
            ' The flag is set only here, on the success path.
            FinalizouLancamento = True

            Return True

        Catch ex As Exception
            ' Unexpected errors are logged with the message flag True, and the function then
            ' returns False.
            ComCLS.cErro.GravaLogErro(ex, Me, "", True)
        End Try
    End Function

End Class
