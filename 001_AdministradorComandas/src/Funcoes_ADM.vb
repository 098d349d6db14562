Imports ClassesMisterChefNet.Configuracoes
Imports Util.Conversoes.Converters
Imports Util.FileIO

Module Funcoes_ADM
    Public Declare Function GetWindow Lib "user32" (ByVal hwnd As Integer, ByVal wCmd As Short) As Integer
    Public Declare Function GetWindowText Lib "user32" Alias "GetWindowTextA" (ByVal hwnd As Integer, ByVal lpString As String, ByVal cch As Integer) As Integer
    Public Declare Function GetWindowTextLength Lib "user32" Alias "GetWindowTextLengthA" (ByVal hwnd As Integer) As Integer
    Public ComCLS As New ClassesMisterChefNet.ClasseFuncoesGerais
    Public UsarECF As New TorneVan.ClassesFiscais
    Public RetornoSeguranca As String
    Public DataAtualSeguranca As String
    Public PrecoMaior As Decimal
    Public ParteAtual As String
    Public Contador_Inteiros_Atual As Int32
    Public MensagemErro As String
    Public Nullo As String = ""
    Public Licenca_Office As Boolean
    Public Licenca_BalcaoNFD As Boolean
    Public Licenca_MesaNFD As Boolean
    Public Licenca_CartaoNFD As Boolean
    Public Licenca_EntregaNFD As Boolean
    Public Licenca_TouchNFD As Boolean
    Public Licenca_BalcaoECF As Boolean
    Public Licenca_MesaECF As Boolean
    Public Licenca_CartaoECF As Boolean
    Public Licenca_EntregaECF As Boolean
    Public Licenca_TouchECF As Boolean
    Public Licenca_TEF As Boolean
    Public Licenca_MT As Integer
    Public Licenca_RF As Integer
    Public Licenca_Pocket As Integer
    Public Licenca_Multilojas As Boolean
    Public Licenca_Multilojas_Lojas As Integer
    Public Licenca_Monitoramento As Integer
    Public Licenca_DiretorioSite As String
    Public Licenca_VersaoLiberada As String
    Public Licenca_Promo As Boolean
    Public Licenca_Revenda As Boolean

    Function Verifica_Seguranca_Local() As Boolean
        Dim Seguranca As ClassesMisterChefNet.ClasseSegurancaInterna
        Verifica_Seguranca_Local = False
        If DataAtualSeguranca = "" Then
        ElseIf DataAtualSeguranca = Now.ToShortDateString Then
            Verifica_Seguranca_Local = True
            Exit Function
        End If
        DataAtualSeguranca = Now.ToShortDateString
        Try
            Verifica_Seguranca_Local = False
            Seguranca = New ClassesMisterChefNet.ClasseSegurancaInterna
            RetornoSeguranca = Seguranca.VerificaSeguranca
            If RetornoSeguranca = "" Then
                MsgBox("Arquivo de Licença não encontrado!", MsgBoxStyle.Critical, "Licença")
                Application.Exit()
                End
                Exit Function
            ElseIf Mid(RetornoSeguranca, 1, 4) = "Erro" Then
                MsgBox(RetornoSeguranca, MsgBoxStyle.Critical, "Licença")
                Application.Exit()
                End
                Exit Function
            End If
            If AtribuiLicencas(RetornoSeguranca, True) = False Then
                End
            End If

            If Licenca_Pocket <= 0 Then
                MsgBox("Sua licença de uso não permite o uso de comandas X64 !", MsgBoxStyle.Critical, "Licença")
                Application.Exit()
                End
                Exit Function
            End If

            Verifica_Seguranca_Local = True
            IncrementaExecucoesSeguranca()
        Catch ex As Exception
            Call ClassesMisterChefNet.ClasseFuncoesGerais.MontaMsgErro(ex.Message, True)
            Call ClassesMisterChefNet.ClasseFuncoesGerais.MontaInsertErro(ex.Message)
        End Try
    End Function
    Sub IncrementaExecucoesSeguranca()
        Dim Cripto As ClassesMisterChefNet.ClasseSegurancaInterna
        Dim Linha1 As String
        Dim Contador As Integer
        Dim ContadorString As String
        Verifica_Seguranca_Local()
        Try
            Linha1 = ""
            Linha1 = Mid(RetornoSeguranca, 1, 1350)
            Contador = CDbl2(Mid(RetornoSeguranca, 1351, 10).Trim)
            Contador += 1
            ContadorString = Formata_Texto_Fixo(Contador, 10, 0)
            Linha1 += ContadorString
            Linha1 += Mid(RetornoSeguranca, 1361, Len(RetornoSeguranca) - 1360)
            Cripto = New ClassesMisterChefNet.ClasseSegurancaInterna
            Linha1 = Cripto.CriptografaMisterChef(Linha1, True)
            If Linha1 = "" Then Exit Sub
            If Grava_Arquivo_Texto("C:\ms\misterchefnet\Licenca.seg", Linha1) = False Then
                MsgBox("Erro ao gravar arquivo de licença !", MsgBoxStyle.Critical, "Licença")
            End If
        Catch ex As Exception
            Call ClassesMisterChefNet.ClasseFuncoesGerais.MontaMsgErro(ex.Message, True)
            Call ClassesMisterChefNet.ClasseFuncoesGerais.MontaInsertErro(ex.Message)
        End Try
    End Sub
    Function AtribuiLicencas(ByVal ChaveGeral As String, ByVal Alerta As Boolean) As Boolean
        Dim SerialHD As String
        AtribuiLicencas = False
        Try
            Dim Comum As New ClassesMisterChefNet.ClasseFuncoesGerais
            Dim vcais As New SegurancaMisterChef.ClasseCriptografia
            'PROC. SERIAL HD
            SerialHD = vcais.RetornaSerialHD
            If UCase(SerialHD) <> Trim(UCase(Mid(ChaveGeral, 1131, 100))) Then
                MsgBox("A chave de segurança 1 encontrada no seu computador não confere com a da sua licença, entre em contato com seu revendedor.", MsgBoxStyle.Critical, "Segurança Pririro Misterchef")
                AtribuiLicencas = False
                Exit Function
            End If
            'PROC. DATA START
            If DateValue(Now.ToShortDateString) > CDate(Trim(UCase(Mid(ChaveGeral, 1331, 10)))) Then
                MsgBox("Data de execução expirada.", MsgBoxStyle.Critical, "Segurança Pririro Misterchef")
                AtribuiLicencas = False
                Exit Function
            End If
            If CDbl2(Mid(ChaveGeral, 1351, 10).Trim) >= CDbl2(Mid(ChaveGeral, 1361, 10).Trim) Then
                MsgBox("Numero máximo de execução expirado.", MsgBoxStyle.Critical, "Segurança Pririro Misterchef")
                AtribuiLicencas = False
                Exit Function
            End If
            ClassesMisterChefNet.Configuracoes.Config.CaixaNumero = CDbl(Mid(ChaveGeral, 11, 2).Trim)
            ClassesMisterChefNet.Configuracoes.Config.TerminalNumero = CDbl(Mid(ChaveGeral, 11, 2).Trim) + 31
            ClassesMisterChefNet.Configuracoes.Config.ConfigProprietarioLicenca = UCase(Mid(ChaveGeral, 31, 100)).Trim
            ClassesMisterChefNet.Configuracoes.Config.ConfigNomeFantasia = (UCase(Mid(ChaveGeral, 131, 100)).Trim)
            ClassesMisterChefNet.Configuracoes.Config.ConfigTelefone = UCase(Mid(ChaveGeral, 831, 100)).Trim
            ClassesMisterChefNet.Configuracoes.Config.ConfigEstado = UCase(Mid(ChaveGeral, 631, 100)).Trim

            If Mid(ChaveGeral, 1401, 10).Trim <> "" Then Licenca_Office = Mid(ChaveGeral, 1401, 10).Trim
            If Mid(ChaveGeral, 1411, 1).Trim <> "" Then Licenca_BalcaoNFD = Mid(ChaveGeral, 1411, 1).Trim
            If Mid(ChaveGeral, 1412, 1).Trim <> "" Then Licenca_MesaNFD = Mid(ChaveGeral, 1412, 1).Trim
            If Mid(ChaveGeral, 1413, 1).Trim <> "" Then Licenca_CartaoNFD = Mid(ChaveGeral, 1413, 1).Trim
            If Mid(ChaveGeral, 1414, 1).Trim <> "" Then Licenca_EntregaNFD = Mid(ChaveGeral, 1414, 1).Trim
            If Mid(ChaveGeral, 1415, 1).Trim <> "" Then Licenca_TouchNFD = Mid(ChaveGeral, 1415, 1).Trim
            If Mid(ChaveGeral, 1511, 1).Trim <> "" Then Licenca_BalcaoECF = Mid(ChaveGeral, 1511, 1).Trim
            If Mid(ChaveGeral, 1512, 1).Trim <> "" Then Licenca_MesaECF = Mid(ChaveGeral, 1512, 1).Trim
            If Mid(ChaveGeral, 1513, 1).Trim <> "" Then Licenca_CartaoECF = Mid(ChaveGeral, 1513, 1).Trim
            If Mid(ChaveGeral, 1514, 1).Trim <> "" Then Licenca_EntregaECF = Mid(ChaveGeral, 1514, 1).Trim
            If Mid(ChaveGeral, 1515, 1).Trim <> "" Then Licenca_TouchECF = Mid(ChaveGeral, 1515, 1).Trim
            If Mid(ChaveGeral, 1611, 10).Trim <> "" Then
                Licenca_MT = Mid(ChaveGeral, 1611, 10).Trim
            Else
                Licenca_MT = 0
            End If
            If Mid(ChaveGeral, 1621, 10).Trim <> "" Then
                Licenca_RF = Mid(ChaveGeral, 1621, 10).Trim
            Else
                Licenca_RF = 0
            End If
            If Mid(ChaveGeral, 1631, 10).Trim <> "" Then
                Licenca_Pocket = Mid(ChaveGeral, 1631, 10).Trim
            Else
                Licenca_Pocket = 0
            End If
            If Mid(ChaveGeral, 1641, 10).Trim <> "" Then Licenca_TEF = Mid(ChaveGeral, 1641, 10).Trim
            If Mid(ChaveGeral, 1651, 10).Trim <> "" Then
                Licenca_Multilojas_Lojas = Mid(ChaveGeral, 1651, 10).Trim
                If Licenca_Multilojas_Lojas > 0 Then
                    Licenca_Multilojas = True
                Else
                    Licenca_Multilojas = False
                End If
            Else
                Licenca_Multilojas = False
            End If
            If Mid(ChaveGeral, 1661, 10).Trim <> "" Then
                Licenca_Monitoramento = Mid(ChaveGeral, 1661, 10).Trim
            Else
                Licenca_Monitoramento = 0
            End If
            If Mid(ChaveGeral, 1671, 100).Trim <> "" Then
                Licenca_DiretorioSite = Mid(ChaveGeral, 1671, 100).Trim
            Else
                Licenca_DiretorioSite = ""
            End If
            If Mid(ChaveGeral, 1771, 10).Trim <> "" Then
                Licenca_VersaoLiberada = Mid(ChaveGeral, 1771, 10).Trim
            Else
                Licenca_VersaoLiberada = ""
            End If

            'PROC. DATA ECF
            ComCLS.comTempECF = True
            If Mid(ChaveGeral, 2751, 10).Trim = "" Then
                ComCLS.ComPrint = True
            Else
                ComCLS.ComPrint = CBool2(Mid(ChaveGeral, 2751, 10).Trim)
            End If
            If Trim(Mid(ChaveGeral, 2781, 10)) = "" Then
                Licenca_Promo = False
            Else
                Licenca_Promo = CBool2(Trim(Mid(ChaveGeral, 2781, 10)))
            End If
            If Trim(UCase(Mid(ChaveGeral, 2751, 10))) <> "" Then
                Licenca_Revenda = Trim(UCase(Mid(ChaveGeral, 1881, 10)))
            Else
                MsgBox("Para uso desta versão é necessário autenticar novamente esta licença.", MsgBoxStyle.Exclamation, ClassesMisterChefNet.Configuracoes.Config.paf_nome)
                Shell("C:\Ms\Misterchefnet\Autenticador.exe", AppWinStyle.NormalFocus, False)
                Application.Exit()
                End
            End If
            If Licenca_Revenda = True Then
                ClassesMisterChefNet.Configuracoes.Config.ConfigNomeFantasia = " LICENCA DE REVENDA "
                ClassesMisterChefNet.Configuracoes.Config.ConfigFraseRevenda = "ESTA LICENCA NAO PODE SER COMERCIALIZADA"
                If Alerta Then
                    MsgBox("Este aplicativo é de uso EXCLUSIVO para revendedores. Esta versão não pode ser comercializada. O uso em clientes para demo por mais de 3 dias úteis caracteriza PIRATARIA.", MsgBoxStyle.Exclamation, ClassesMisterChefNet.Configuracoes.Config.paf_nome)
                End If
            End If
            AtribuiLicencas = True
        Catch ex As Exception
            Call ClassesMisterChefNet.ClasseFuncoesGerais.MontaMsgErro(ex.Message, True)
            Call ClassesMisterChefNet.ClasseFuncoesGerais.MontaInsertErro(ex.Message)
        End Try
    End Function
    Function ValidaArquivoLiberado(ByVal Caminho As String, ByVal Arquivo As String, ByVal ArquivoTMP As String) As Boolean
        Dim Contador As Int32
        ValidaArquivoLiberado = False
        Contador = 0
VOLTA:
        Try
            If System.IO.File.Exists(Caminho & ArquivoTMP) = True Then
                If System.IO.File.Exists(Caminho & Arquivo) = True Then
                    System.IO.File.Delete(Caminho & ArquivoTMP)
                Else
                    Rename(Caminho & ArquivoTMP, Caminho & Arquivo)
                End If
            End If
            Rename(Caminho & Arquivo, Caminho & ArquivoTMP)
            Rename(Caminho & ArquivoTMP, Caminho & Arquivo)
        Catch ex As Exception
            Contador += 1
            If Contador < 80 Then GoTo VOLTA Else Exit Function
        End Try
        ValidaArquivoLiberado = True
    End Function
    Function SelecionaMaximoColetores(ByVal Pocket As Boolean, ByVal X64 As Boolean) As String
        SelecionaMaximoColetores = ""
        Try
            If Not ComCLS.ProcuraCampos1("Contador", ClassesMisterChefNet.Configuracoes.Config.ConexaoDadosLocal, "Execute Coletores_Total " & Formata_Booelano_Dados(Pocket) & "," & Formata_Booelano_Dados(X64), False) Then
                SelecionaMaximoColetores = ""
                Exit Function
            Else
                SelecionaMaximoColetores = ComCLS.Retorno1
            End If
        Catch ex As Exception
            Call ClassesMisterChefNet.ClasseFuncoesGerais.MontaMsgErro(ex.Message, True)
            Call ClassesMisterChefNet.ClasseFuncoesGerais.MontaInsertErro(ex.Message)
        End Try
    End Function

    Function ProdutoInsert(ByRef Terminal As Int16, ByVal MesaCartao As String, ByVal EntregarMesa As String, ByVal AtendenteProduto As String, ByVal CodigoProduto As String, ByVal QuantidadeProduto As String, ByVal ContadorInteiros As String, ByVal CodigoCliente As String, ByVal LojaCliente As String, ByVal ObservacaoProduto As String, ByVal ArmazenaLimite As String, ByVal PedidoPromotor As String, ByVal ArmazenaPrePago As Boolean, ByVal CartaoMenorIdade As Boolean) As Boolean
        'VERIFICAR PRODUTO VÁLIDO
        Dim NomeProduto, QuantidadeEstoqueProduto, LocalImpressaoProduto As String
        Dim PesavelProduto, ComposicaoProduto, ProcessadoProduto As Boolean
        Dim Vmesa, Vcod, Vprecovenda, pedido As String
        Dim LimiteDisponible As Boolean
        Dim VNomeCliente, Vinicio, VAtendente, VCliente, VLojaCliente, Vresp, Vobs As String
        Dim ImpostoProduto, TributoProduto As String
        Dim QuantidadeVenda As Decimal
        Dim EstoqueOnline, CobrarServico, CobrarConsumacao, PermitirVendaFracionada, VendaMenorIdade, Dividido As Boolean
        Dim Qtde As String
        Dim GuidVenda As String
        Dim contador_fracao_atual As Int32
        ProdutoInsert = False
        Try
            pedido = PedidoPromotor
            Vmesa = MesaCartao
            Vcod = CodigoProduto
            If Not ComCLS.ProcuraCampos15("Imposto", "Tributo", "Cobrar Serviço", "Cobrar Consumação", "Quantidade Estoque", "Produto Composto", "Processado", "Estoque OnLine", "Quantidade Venda", "Menor de Idade", "Permitir Venda Fracionada", "Pesável", "Nome Produto", "Local Impressão", "", Config.ConexaoDados, "Execute Produto_Seleciona_Dados " & Util.Conversoes.Converters.crtNumero(Vcod) & "," & Util.Conversoes.Converters.crtNumero(ClassesMisterChefNet.ClasseFuncoesGerais.ConfigLoja), False) Then
                MensagemErro = "Produto inexistente"
                Exit Function
            Else
                ImpostoProduto = ComCLS.Retorno1
                TributoProduto = ComCLS.Retorno2
                CobrarServico = CBool(ComCLS.Retorno3)
                CobrarConsumacao = CBool(ComCLS.Retorno4)
                QuantidadeEstoqueProduto = ComCLS.Retorno5
                ComposicaoProduto = CBool(ComCLS.Retorno6)
                ProcessadoProduto = CBool(ComCLS.Retorno7)
                EstoqueOnline = CBool(ComCLS.Retorno8)
                QuantidadeVenda = CDec(ComCLS.Retorno9)
                VendaMenorIdade = CBool2(ComCLS.Retorno10)
                PermitirVendaFracionada = CBool2(ComCLS.Retorno11)
                PesavelProduto = CBool2(ComCLS.Retorno12)
                NomeProduto = ComCLS.Retorno13
                LocalImpressaoProduto = ComCLS.Retorno14
                Qtde = QuantidadeProduto
                'Parte que faz o Controle de Estoque On-Line
                If CDbl2(CStr(QuantidadeVenda)) > 0 Then
                    If CDbl2(Qtde) > CDbl2(CStr(QuantidadeVenda)) Then
                        MensagemErro = "Qtde excede !"
                        Exit Function
                    End If
                End If

                If Not ComCLS.VendaCalculoDesconto(Config.ConexaoDados, Vcod, ProcuraPreco(Vcod), ClassesMisterChefNet.ClasseFuncoesGerais.ConfigLoja, Licenca_Promo, Vprecovenda) Then
                    MensagemErro = "Fora horário, código: " & Vcod
                    Exit Function
                End If
            End If
            If PermitirVendaFracionada = False And PesavelProduto = False AndAlso ComCLS.VerificaVendaFracionada(Qtde) = False Then
                MensagemErro = "Não permite fração, produto: " & NomeProduto
                Exit Function
            End If
            Dim venda_frac_ok As Boolean

            If ParteAtual <> "" Then
                If CDbl2(Qtde) <> 92 And CDbl2(Qtde) <> 93 And CDbl2(Qtde) <> 94 And CDbl2(Qtde) <> 0.5 And CDbl2(Qtde) <> 0.25 And CDbl2(Qtde) <> 0.75 And CDbl2(Qtde) <> 0.33 And CDbl2(Qtde) <> 0.66 Then
                    MensagemErro = "Incompleto!"
                    Exit Function
                End If
                If Not VerificarFracoes(ParteAtual, CDbl2(Qtde)) Then
                    MensagemErro = "Incompleto!"
                    Exit Function
                End If
            End If

            If CDbl2(Qtde) = "0,5" Or CDbl2(Qtde) = "0,25" Or CDbl2(Qtde) = "0,75" Or CDbl2(Qtde) = "0,33" Or CDbl2(Qtde) = "0,66" Then
                Select Case CDbl2(ParteAtual)
                    Case 0, 0.666
                        Dividido = True
                    Case Else
                        Dividido = False
                End Select
                Qtde = ComCLS.ConverteQTDE(Qtde, Dividido)

                If ParteAtual = "" Then
                    ParteAtual = Qtde
                ElseIf CDbl2(ParteAtual) = 0 Then
                    ParteAtual = Qtde
                Else
                    ParteAtual = CDbl2(ParteAtual) + CDbl2(Qtde)
                End If
                If PrecoMaior = 0 Then
                    PrecoMaior = Vprecovenda
                ElseIf Vprecovenda > PrecoMaior Then
                    PrecoMaior = Vprecovenda
                End If
                venda_frac_ok = True
            Else
                venda_frac_ok = False
            End If

            If Config.Config_Vendas_Cobrar_Fracoes_Pelo_Preco_Maior = True Then
                If ParteAtual <> "" Then
                    Vprecovenda = PrecoMaior
                End If
            End If

            If Vprecovenda = "" Or ConsumacaoServico.C_dblCampo(Vprecovenda) <= 0 Then
                MensagemErro = "Produto sem preço de venda, produto: " & NomeProduto
                Exit Function
            End If

            Vinicio = AtendenteProduto
            If Not ComCLS.ProcuraCampos("Nome Funcionário", "", "", "", "", "", "", "", "", "", Config.ConexaoDados, "SELECT * FROM [Funcionários] WHERE [Código Funcionário] = " & crtNumero(Vinicio) & " AND [Loja] = " & crtNumero(ClassesMisterChefNet.ClasseFuncoesGerais.ConfigLoja), False) Then
                MensagemErro = "Produto inexistente"
                Exit Function
            End If
            VAtendente = ComCLS.Retorno1
            Vobs = ObservacaoProduto
            Vresp = ContadorInteiros
            VNomeCliente = ""
            VCliente = CodigoCliente
            VLojaCliente = LojaCliente
            Dim Entregaracomanda As String = EntregarMesa
            Config.ConfigUsuarioNome = Vinicio
            Config.TerminalNumero = Terminal
            If Replace(UCase(ComCLS.FrmVenda), "Ã", "A") = "CARTAO" Then
                If ClassesMisterChefNet.Configuracoes.Config.Config_Cartao_Cadastro_Portaria = True Then
                    If Config.Config_Cartao_Controle_Menor_Idade And CartaoMenorIdade = True And VendaMenorIdade = False Then
                        MensagemErro = "MENOR DE IDADE!"
                        Exit Function
                    End If
                End If

                If Config.Config_Cartao_Limite = True And CDbl2(ArmazenaLimite) > 0 And ArmazenaPrePago = False Then
                    Dim quant As String
                    quant = CDbl2(Vprecovenda) * CDbl2(Qtde)
                    LimiteDisponible = ComCLS.ConsultaLimiteDisponivel(Vmesa, quant, ArmazenaLimite, False, Config.Config_Vendas_Cobrar_Fracoes_Pelo_Preco_Maior)
                    If LimiteDisponible = False Then
                        MensagemErro = "EXCEDE LIMITE !"
                        Exit Function
                    End If
                End If
                If Config.Config_Cartao_Pre_Pago = True And ArmazenaPrePago = True Then
                    Dim quant As String
                    quant = CDbl2(Vprecovenda) * CDbl2(Qtde)
                    If Not ComCLS.ConsultaSaldoDisponivel(Vmesa, quant, VCliente, VLojaCliente, False, CobrarServico, False, Config.Config_Vendas_Cobrar_Fracoes_Pelo_Preco_Maior, Config.Config_Vendas_Valor_Servico, Config.Config_Vendas_Cobrar_Servico) Then
                        MensagemErro = "EXCEDE SALDO  !"
                        Exit Function
                    End If
                End If
            End If
            GuidVenda = ComCLS.GetGuidVenda(CDbl2(Vmesa)).ToString()
            Dim vmesaAbrirNovaMesa As String
            vmesaAbrirNovaMesa = "MESA ABERTA"

            If Not ComCLS.VendeProdutoMovimento(Config.ConexaoDados, False, Vmesa, Vinicio, Vcod, Qtde, Vprecovenda, Entregaracomanda, vmesaAbrirNovaMesa, Vobs, Config.ConfigPeriodo, "", "", VNomeCliente, "", VAtendente, Config.TerminalNumero, venda_frac_ok, Vresp, "", pedido,
                                    "", False, "", VCliente, "", "", "", False, "", EstoqueOnline, "", ClassesMisterChefNet.ClasseFuncoesGerais.ConfigLoja, False, VLojaCliente, False, False, Config.Config_Data_Movimento_ECF, True, Config.Config_Cartao_Happy_Hour, Config.Config_Vendas_Cobrar_Servico, False, 0, False, "", "", System.Guid.NewGuid.ToString, Nothing, 0, Nothing, Nothing,
                                    GuidVenda, 0D, 0D, 0, False, False, False, Nothing) Then

                MensagemErro = "Erro ao gravar"
                ProdutoInsert = False
                Exit Function
            End If
            'SE CONTROLA ESTOQUE ONLINE, OU SEJA, A CADA VENDA ELE FAZ A BAIXA 
            If EstoqueOnline = True And ClassesMisterChefNet.Configuracoes.Config.Config_Vendas_Baixar_Estoque_OnLine = True Then
                If Not ComCLS.VerificaBaixaEstoque(ClassesMisterChefNet.Configuracoes.Config.ConexaoDados, True, Vcod, Qtde, ClassesMisterChefNet.Configuracoes.Config.TerminalNumero, LocalImpressaoProduto, ClassesMisterChefNet.ClasseFuncoesGerais.ConfigLoja, False, False, ClassesMisterChefNet.Configuracoes.Config.ConfigDataCaixa, True, False, EstoqueOnline, False, False, True) Then
                    MensagemErro = "Erro, baixar estoque online!"
                    Exit Function
                End If
            End If
            Dim sql As String
            sql = ""
            sql = "  SELECT max([contador unico]) AS contador FROM [Movimentação] "
            sql = sql & " WHERE [Mesa]=" & Util.Conversoes.Converters.crtNumero(Vmesa)

            If Not ComCLS.ProcuraCampos1("contador", ClassesMisterChefNet.Configuracoes.Config.ConexaoDados, sql, False) Then
                Throw New Exception()
            Else
                contador_fracao_atual = ComCLS.Retorno1
            End If
            sql = ""
            sql = "Execute Movimentacao_Update_ImpressoPendente " & contador_fracao_atual
            Call ClassesMisterChefNet.BancoDados.Util.DBUtil.QueryExecuteBD(Config.ConexaoDados, sql, False, True, False)

            If ParteAtual <> "" Then
                If ClassesMisterChefNet.Configuracoes.Config.Config_Vendas_Cobrar_Fracoes_Pelo_Preco_Maior = True Then
                    If Not ClassesMisterChefNet.BancoDados.Util.DBUtil.QueryExecuteBD(ClassesMisterChefNet.Configuracoes.Config.ConexaoDados, "Execute Vendas_Geral_Troca_Preco_Maior " & Util.Conversoes.Converters.crtNumero(MesaCartao) & "," & Util.Conversoes.Converters.crtNumero(Contador_Inteiros_Atual) & "," & Util.Conversoes.Converters.crtNumero(PrecoMaior), False, True, False) Then
                        MensagemErro = "Erro ao gravar"
                        ProdutoInsert = False
                        Exit Function
                    End If
                End If
                If CDbl2(ParteAtual) >= 0.99 Then
                    If venda_frac_ok Then
                        ComCLS.SetIdProdutosFracionados(Vmesa, Contador_Inteiros_Atual)
                        ComCLS.AtualizaAcrescimoFracionado(GuidVenda, Contador_Inteiros_Atual, PrecoMaior)
                    End If
                    ParteAtual = ""
                    PrecoMaior = 0.0
                Else
                    Contador_Inteiros_Atual -= 1
                End If
            End If
            ProdutoInsert = True
        Catch ex As Exception
            MensagemErro = ex.Message
            Call ClassesMisterChefNet.ClasseFuncoesGerais.MontaInsertErro(ex.Message)
        End Try
    End Function

    Function VerificarFracoes(ByRef ParteAtual As String, ByRef ValorDigitado As Double) As Boolean

        VerificarFracoes = False

        Try
            Select Case CDbl2(ParteAtual)
                Case 0.25
                    If ValorDigitado = 92 Or ValorDigitado = 94 Or ValorDigitado = 0.5 Or ValorDigitado = 0.25 Or ValorDigitado = 0.75 Then
                        VerificarFracoes = True
                        Exit Function
                    End If
                Case 0.5
                    If ValorDigitado = 92 Or ValorDigitado = 94 Or ValorDigitado = 0.5 Or ValorDigitado = 0.25 Then
                        VerificarFracoes = True
                        Exit Function
                    End If
                Case 0.75
                    If ValorDigitado = 94 Or ValorDigitado = 0.25 Then
                        VerificarFracoes = True
                        Exit Function
                    End If
                Case 0.33, 0.66, 0.333, 0.334, 0.666, 0.667
                    If ValorDigitado = 93 Or ValorDigitado = 0.33 Or ValorDigitado = 0.66 Then
                        VerificarFracoes = True
                    End If
            End Select
        Catch ex As Exception
        End Try

    End Function

    Function CancelaTudo(ByRef terminal As Int16)

        Call DeletaRegistros(terminal)
        ComCLS.StatusNumeroDelete(Config.ConexaoDados, "0", terminal, ComCLS.FrmVenda, False, False)
    End Function
    Function DeletaRegistros(ByRef terminal As Int16) As Boolean
        DeletaRegistros = False

        If Not ClassesMisterChefNet.Pdv.Pdv.ProdutoCanceloF8("0", terminal, ComCLS) Then
            Exit Function
        End If
        Return True
    End Function

    Public Function ProcuraProduto(ByRef Codigo As String) As Boolean
        ProcuraProduto = False
        Try
            Dim sql As String
            sql = "Execute Produto_Seleciona_Dados_Venda " & Formata_Texto_Dados(Codigo) & "," & Util.Conversoes.Converters.crtNumero(ClassesMisterChefNet.ClasseFuncoesGerais.ConfigLoja)
            If Not ComCLS.ProcuraCampos("Nome Produto", "Pesável", "Quantidade Venda", "Créditos", "Preço Venda", "Permitir Venda Fracionada", "Unidade", "", "", "", Config.ConexaoDados, sql, False) Then
                ProcuraProduto = False
                Exit Function
            End If
            ProcuraProduto = True
            Exit Function
        Catch ex As Exception

        End Try
    End Function
    Function ProcuraPreco(ByRef Codigo As String) As Double
        ComCLS.ProcuraCampos1("Preço Venda", Config.ConexaoDados, "Execute Produto_Seleciona_Dados_Venda  " & Util.Conversoes.Converters.crtNumero(Codigo) & "," & Formata_Texto_Dados(ClassesMisterChefNet.ClasseFuncoesGerais.ConfigLoja), False)
        ProcuraPreco = FormatNumber(CDbl2(ComCLS.Retorno1), 2)
        Exit Function
    End Function
    Function ChecaInicioPrograma(ByVal FRM As String, ByVal Operador As String, ByVal Password As String, ByVal InicioMCheff As Boolean, ByVal ComandoSQL As String, ByVal Operacao As String) As Boolean
        Dim VAteGrup, VisualizarX, ENAVVisualizarX As String
        Dim TipoAvisoSeguranca() As String
        Dim Cripto As ClassesMisterChefNet.ClasseSegurancaInterna
        ChecaInicioPrograma = False
        Try
            If Not IsNumeric(Operador) Then Exit Function
            Cripto = New ClassesMisterChefNet.ClasseSegurancaInterna
            If Not ComCLS.ProcuraCampos("Senha", "Nome Funcionário", Nothing, Nothing, Nothing, Nothing, Nothing, Nothing, Nothing, Nothing, ClassesMisterChefNet.Configuracoes.Config.ConexaoDados, "Execute Funcionarios_Seleciona_Usuario " & Operador & "," & ComCLS.ConfigLojaPadrao, False) Then
                If Operador <> "9999" Then
                    ChecaInicioPrograma = False
                    Exit Function
                Else
                    If Not ComCLS.UsuarioMasterInsert(ComCLS.ConfigLojaPadrao) Then
                        ChecaInicioPrograma = False
                        Exit Function
                    End If
                End If
            End If
            If Operador <> "9999" Then
                ' sem a opçao  de verificar senha vazia
                ' e comparação de senha com caixa alta.
                If Cripto.CriptografaMisterChef(ComCLS.Retorno1.Trim, False).ToUpper <> Password.ToUpper Then
                    ChecaInicioPrograma = False
                    Exit Function
                End If
            Else
                If ComCLS.RetornaMasterPassword(Password) = True Then
                    ComCLS.Retorno2 = "USUARIO MASTER"
                Else
                    ChecaInicioPrograma = False
                    Exit Function
                End If
            End If
            VAteGrup = ComCLS.Retorno2.Trim

            If Operador <> "9999" Then
                Dim vmembroperfil, vacaocadastro, vacaopdv As String
                vmembroperfil = String.Empty
                vacaocadastro = String.Empty
                vacaopdv = String.Empty
                VisualizarX = String.Empty
                ENAVVisualizarX = String.Empty
                If InicioMCheff = True And Operacao = Nothing Then
                    If Not ComCLS.ProcuraCampoBD1("Membro de Perfil", ClassesMisterChefNet.Configuracoes.Config.ConexaoDados, "SELECT [Membro de Perfil] FROM [Funcionários] WHERE [Código Funcionário] = " & Operador & " AND [Loja] = " & ClassesMisterChefNet.ClasseFuncoesGerais.ConfigLoja, False, True) Then
                        ChecaInicioPrograma = False
                        Exit Function
                    Else
                        If CDbl2(ComCLS.Retorno1) <> 0 Then
                            vmembroperfil = ComCLS.Retorno1
                        Else
                            vmembroperfil = Operador
                        End If
                        If Not ComCLS.ProcuraCampos1("Código Funcionário", Config.ConexaoDados, "Execute FuncionariosAcessoSelect " & vmembroperfil & "," & Formata_Texto_Dados(FRM) & "," & Util.Conversoes.Converters.crtNumero(ClassesMisterChefNet.ClasseFuncoesGerais.ConfigLoja) & ", 'PDV'", False) Then
                            ChecaInicioPrograma = False
                            Exit Function
                        End If
                    End If

                Else
                    If Operacao = "Incluir" Then
                        vacaocadastro = 1
                        vacaopdv = 0
                        ENAVVisualizarX = 0
                        VisualizarX = 0
                    End If
                    If Operacao = "Gravar" Then
                        vacaocadastro = 0
                        vacaopdv = 1
                        ENAVVisualizarX = 0
                        VisualizarX = 0
                    End If
                    If Operacao = "Excluir" Then
                        vacaocadastro = 0
                        vacaopdv = 0
                        ENAVVisualizarX = 1
                        VisualizarX = 0
                    End If

                    If Operacao = "Visualizar" Then
                        vacaocadastro = 0
                        vacaopdv = 0
                        ENAVVisualizarX = 0
                        VisualizarX = 1
                    End If
                    'verifica tabela direto acesso
                    If Not ComCLS.ChecaDireitoAcesso(FRM, Operador, 1, vacaocadastro, vacaopdv, ENAVVisualizarX, VisualizarX) Then
                        ChecaInicioPrograma = False
                        Exit Function
                    End If
                End If
            End If

            TipoAvisoSeguranca = New String() {"", "Comanda"}
            If ClassesMisterChefNet.Configuracoes.Config.DefineModoSistema(TipoAvisoSeguranca) = False Then
                ChecaInicioPrograma = False
                Exit Function
            End If
            ChecaInicioPrograma = True
        Catch ex As Exception
            Call ClassesMisterChefNet.ClasseFuncoesGerais.MontaMsgErro(ex.Message, True)
            Call ClassesMisterChefNet.ClasseFuncoesGerais.MontaInsertErro(ex.Message)
        End Try
    End Function
    Function crtNumero(ByVal Texto As String) As String
        Try
            If Texto = Nothing Then
                crtNumero = "0"
            ElseIf Trim(Texto) = "" Then
                crtNumero = "0"
            Else
                Texto = Replace(Texto, ".", "")
                Texto = Replace(Texto, ",", ".")
                crtNumero = Texto
            End If
        Catch ex As Exception
            MensagemErro = ex.Message
        End Try
    End Function
    Function Findtask(ByRef f As Form, ByRef Nome As String) As Boolean
        Dim ChkF As Object
        Dim RetornoT As Object, notepad_Hwnd As Object
        Dim Contador As Object
        Dim retorno_titulo As Object
        Dim strTitulo As String
        Try
            Findtask = False
            notepad_Hwnd = 0
            ChkF = GetWindow(f.Handle.ToInt32, 0)
            Contador = 0
            Do While ChkF <> 0
                Contador = Contador + 1
                retorno_titulo = GetWindowTextLength(CInt(ChkF))
                strTitulo = Space(retorno_titulo + 1)
                retorno_titulo = GetWindowText(CInt(ChkF), strTitulo, retorno_titulo + 1)
                If retorno_titulo > 0 Then
                    If strTitulo = Nome & Chr(0) Then
                        notepad_Hwnd = ChkF
                        RetornoT += 1
                    End If
                End If
                ChkF = GetWindow(CInt(ChkF), 2)
            Loop
            If notepad_Hwnd > 0 Then
                Findtask = True
            End If
        Catch ex As Exception
            Call ClassesMisterChefNet.ClasseFuncoesGerais.MontaMsgErro(ex.Message, True)
            Call ClassesMisterChefNet.ClasseFuncoesGerais.MontaInsertErro(ex.Message)
        End Try
    End Function
End Module
