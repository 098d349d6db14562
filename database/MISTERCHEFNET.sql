CREATE TABLE [Abertura Caixa] (
[Data/Hora Abertura] datetime NULL,
[Saldo Atual] decimal(18,4) NULL,
[Troco] decimal(18,4) NULL,
[Saldo Abertura] decimal(18,4) NULL,
[Operador Abertura] varchar(100) NULL,
[Período Abertura] varchar(100) NULL,
[Nº Caixa] int NULL,
[Data/Hora Fechamento] datetime NULL,
[Operador Fechamento] varchar(100) NULL,
[Nº Fechamento] int NULL,
[Loja] int NULL,
[Nome Caixa] varchar(100) NULL
)
GO
CREATE TABLE [Abertura Controle] (
[Nº Caixa] int NULL
)
GO
CREATE TABLE [Adicionais] (
[Código Produto] float NULL,
[Código Adicional] float NULL,
[Loja] int NULL,
[Operador] varchar(100) NULL,
[Data Atualização] datetime NULL,
[Contador] int IDENTITY(1,1) NOT NULL,
[Código] int NULL,
[Adicional] varchar(100) NULL,
[Não] varchar(100) NULL,
[foi] varchar(100) NULL,
[possível] varchar(100) NULL,
[completar] varchar(100) NULL,
[a] varchar(100) NULL,
[importação] int NULL,
[Adicionais] varchar(100) NULL,
CONSTRAINT [PK_Adicionais] PRIMARY KEY ([Contador])
)
GO
CREATE TABLE [Adicional] (
[Código Adicional] int NULL,
[Abate Produto Happy Hour] varchar(100) NULL,
[Atualizacao Preço] decimal(18,4) NULL,
[Atualização Não exibir no Cardápio] varchar(100) NULL,
[Auditoria] varchar(100) NULL,
[Bloquear Preço] decimal(18,4) NULL,
[Botao Touch Cor 1] varchar(100) NULL,
[Botao Touch Cor 2] varchar(100) NULL,
[Botao Touch Cor 3] varchar(100) NULL,
[CFOP] varchar(50) NULL,
[COD_NCM] int NULL,
[CST] varchar(100) NULL,
[Cobrar Consumação] varchar(100) NULL,
[Cobrar Serviço] decimal(18,4) NULL,
[Codigo Happy Hour] int NULL,
[Complemento] varchar(255) NULL,
[Créditos] decimal(18,4) NULL,
[Código Fornecedor] int NULL,
[Código Produto] float NULL,
[Código Referência] int NULL,
[Data Atualização] datetime NULL,
[Data Atualização Não Exibir no Cardápio] datetime NULL,
[Data Última Compra] datetime NULL,
[Desconto Automatico] decimal(18,4) NULL,
[Descrição Produto] varchar(255) NULL,
[Dividido por] varchar(100) NULL,
[Encomendado] varchar(100) NULL,
[Estoque Online] decimal(18,4) NULL,
[Exibe Adicional] varchar(100) NULL,
[Exibe Adicional em Cascata] varchar(100) NULL,
[Exige Observação] varchar(255) NULL,
[Fornecedor] varchar(100) NULL,
[Grupo] varchar(100) NULL,
[IAT] varchar(100) NULL,
[IPI] decimal(18,4) NULL,
[IPPT] varchar(100) NULL,
[Imposto] decimal(18,4) NULL,
[Imprimir Boqueta] bit NULL DEFAULT 0,
[Imprimir Monitor] bit NULL DEFAULT 0,
[Imprimir Ticket 1 a 1] bit NULL DEFAULT 0,
[Integracao Chopp Control] varchar(100) NULL,
[Integracao Digitot] varchar(100) NULL,
[Inventario no Fechamento] varchar(100) NULL,
[Local Impressão] varchar(100) NULL,
[Mais Vendidos] varchar(100) NULL,
[Margem Lucro] decimal(18,4) NULL,
[Medidor Fluxo Digitot] varchar(100) NULL,
[Menor de Idade] varchar(100) NULL,
[Nao Vendavel] bit NULL DEFAULT 0,
[Nao Vender Adicional] bit NULL DEFAULT 0,
[Nome Produto] varchar(100) NULL,
[Novo Preço] decimal(18,4) NULL,
[Não Exibir no Cardápio] bit NULL DEFAULT 0,
[Operador] varchar(100) NULL,
[Ordem Mais Vendidos] int NULL,
[Ordem Touch] int NULL,
[Periodicidade Inventario] varchar(100) NULL,
[Permitir Venda Fracionada] varchar(100) NULL,
[Pesável] varchar(100) NULL,
[Plano de Contas] varchar(100) NULL,
[Plano de Contas2] varchar(100) NULL,
[Pontos] decimal(18,4) NULL,
[Pontos Para Troca] decimal(18,4) NULL,
[Preço Compra] decimal(18,4) NULL,
[Preço Venda] decimal(18,4) NULL,
[Processado] varchar(100) NULL,
[Produto Composto] varchar(100) NULL,
[Produto Happy Hour] varchar(100) NULL,
[Promo Data Fim] datetime NULL,
[Promo Data Inicio] datetime NULL,
[Promo Domingo] varchar(100) NULL,
[Promo Habilitado] varchar(100) NULL,
[Promo Hora Fim] varchar(100) NULL,
[Promo Hora Inicio] varchar(100) NULL,
[Promo Percentual] decimal(18,4) NULL,
[Promo Preço] decimal(18,4) NULL,
[Promo Quarta] varchar(100) NULL,
[Promo Quinta] varchar(100) NULL,
[Promo Sabado] varchar(100) NULL,
[Promo Segunda] varchar(100) NULL,
[Promo Sexta] varchar(100) NULL,
[Promo Terça] varchar(100) NULL,
[Quantidade Estoque] decimal(18,4) NULL,
[Quantidade Maxima Adicionais] decimal(18,4) NULL,
[Quantidade Mínima] decimal(18,4) NULL,
[Quantidade Venda] decimal(18,4) NULL,
[Receita] varchar(100) NULL,
[Redução ICMS] decimal(18,4) NULL,
[Setor] varchar(100) NULL,
[Subgrupo] varchar(100) NULL,
[Tecla Terminal] int NULL,
[Tempo Adicional Entrega] int NULL,
[Texto Botao Pocket] varchar(255) NULL,
[Texto Botão Touch] varchar(255) NULL,
[Texto Fiscal] varchar(255) NULL,
[Tributo] decimal(18,4) NULL,
[Tributo Compra] decimal(18,4) NULL,
[Um Adicional] varchar(100) NULL,
[Unidade] varchar(100) NULL,
[Unidade Compra] varchar(100) NULL,
[Validade1] datetime NULL,
[Validade2] datetime NULL,
[Vender Apenas em Promo] varchar(100) NULL,
[contabilizar_ticket_medio] decimal(18,4) NULL,
[linha_wisr] varchar(100) NULL,
[CFOP_Venda] varchar(100) NULL,
[COFINS] decimal(18,4) NULL,
[COFINS_Per_Entrada] decimal(18,4) NULL,
[COFINS_Tipo_Calculo] decimal(18,4) NULL,
[COFINS_Tipo_Calculo_Entrada] decimal(18,4) NULL,
[COFINS_Valor_Entrada] decimal(18,4) NULL,
[COFINS_valor] decimal(18,4) NULL,
[CSOSN] varchar(100) NULL,
[CSOSN_Entrada] decimal(18,4) NULL,
[CST_COFINS] decimal(18,4) NULL,
[CST_COFINS_Entrada] decimal(18,4) NULL,
[CST_CSOSN_Venda] varchar(100) NULL,
[CST_PIS] decimal(18,4) NULL,
[CST_PIS_Entrada] decimal(18,4) NULL,
[CodServicoAbrasf] decimal(18,4) NULL,
[CodigoExportacao] int NULL,
[CodigoNaturezaReceita] int NULL,
[ExibirComoAdicional] bit NULL DEFAULT 0,
[ExibirComoHappyHour] bit NULL DEFAULT 0,
[ExigibilidadeISS] varchar(100) NULL,
[IndicadorIncentivoFiscal] varchar(100) NULL,
[NaturezaOperacaoISSQN] varchar(100) NULL,
[PERMITE_NUMIDENTIFICACAO] bit NULL DEFAULT 0,
[PER_REDUCAO_BC_ICMS] decimal(18,4) NULL,
[PIS] decimal(18,4) NULL,
[PIS_Per_Entrada] decimal(18,4) NULL,
[PIS_Tipo_Calculo] decimal(18,4) NULL,
[PIS_Tipo_Calculo_Entrada] decimal(18,4) NULL,
[PIS_Valor_Entrada] decimal(18,4) NULL,
[PIS_valor] decimal(18,4) NULL,
[Quantidade Minima Adicionais] decimal(18,4) NULL,
[TIPO_ITEM] int NULL,
[UtilizaCodigoBarras] int NULL,
[Codigo Especial] int NULL,
[Loja] int NULL,
[Atualiza Data] datetime NULL,
[Codigo Origem] int NULL,
[Codigo Composto] int NULL
)
GO
CREATE TABLE [Ajuste Não Exibir no Cardápio] (
[Data Hora] datetime NULL,
[Código Produto] float NULL,
[Loja] int NULL,
[Não exibir no cardápio] bit NULL,
[Atualização não Exibir no Cardápio] bit NULL
)
GO
CREATE TABLE [Ajuste Preço] (
[Data Hora] datetime NULL,
[Código Produto] float NULL,
[Loja] int NULL,
[Preço Venda] decimal(18,4) NULL,
[Novo Preço] decimal(18,4) NULL
)
GO
CREATE TABLE [ALIQUOTA] (
[NU_TAXA] decimal(18,4) NULL,
[NM_ALIQUOTA] decimal(18,4) NULL,
[ALIQUOTA_ID] decimal(18,4) NULL,
[LOJA_ID] int NULL
)
GO
CREATE TABLE [Almoxarifado Composições] (
[Código Produto] float NULL,
[Nome Produto] varchar(100) NULL,
[Composição] varchar(100) NULL,
[Quantidade Saída] decimal(18,4) NULL,
[Quantidade] decimal(18,4) NULL,
[Preço] decimal(18,4) NULL,
[Valor] decimal(18,4) NULL,
[Processado] varchar(100) NULL,
[Permite Venda Fracionada] bit NULL DEFAULT 0,
[Composto] varchar(100) NULL,
[Pesável] varchar(100) NULL,
[Código Composto] int NULL,
[GUID Composto] varchar(50) NULL,
[GUID] varchar(50) NULL,
[Código] int IDENTITY(1,1) NOT NULL,
[Produto] varchar(100) NULL,
[Nome] varchar(100) NULL,
[Saída] decimal(18,4) NULL,
[Permite] bit NULL DEFAULT 0,
[Venda] varchar(100) NULL,
[Fracionada] varchar(100) NULL,
[Motivo] varchar(255) NULL,
[Preço Compra] decimal(18,4) NULL,
CONSTRAINT [PK_Almoxarifado Composições] PRIMARY KEY ([Código])
)
GO
CREATE TABLE [Area_Loja] (
[Codigo_Area] int NULL,
[Desc_Area] varchar(100) NULL,
[Codigo] int NULL,
[NOME_AREA] varchar(100) NULL,
[DT_ATUALIZACAO] datetime NULL,
[Operador] varchar(100) NULL
)
GO
CREATE TABLE [BackupArquivoRemessa] (
[NomeArquivo] text NULL,
[TextoArquivo] text NULL,
[Id] int IDENTITY(1,1) NOT NULL,
CONSTRAINT [PK_BackupArquivoRemessa] PRIMARY KEY ([Id])
)
GO
CREATE TABLE [Bairros] (
[Bairro] varchar(100) NULL,
[Código Loja] int NULL,
[Código Bairro] int NULL,
[Data Atualização] datetime NULL,
[Operador] varchar(100) NULL,
[GUID] varchar(50) NULL
)
GO
CREATE TABLE [BancosBacen] (
[Descricao] varchar(255) NULL,
[Codigo] int NULL
)
GO
CREATE TABLE [BandeirasCartao] (
[Tef] int NULL DEFAULT 0,
[CodigoBandeira] int NULL,
[Descricao] varchar(255) NULL,
[Tipo] smallint NULL
)
GO
CREATE TABLE [BandeirasCartaoAuttar] (
[COD_BANDEIRA] int NULL,
[NOME_BANDEIRA] varchar(100) NULL,
[COD_AUTRZ] varchar(20) NULL,
[NOME_AUTRZ] varchar(100) NULL
)
GO
CREATE TABLE [CAD_PAFECF] (
[FLVALIDAPAFECF] varchar(100) NULL,
[NomeComercial] varchar(100) NULL,
[CNPJ] varchar(20) NULL,
[MD5PrincipalExe] varchar(100) NULL
)
GO
CREATE TABLE [Cadastro Portaria] (
[Adicional] varchar(100) NULL,
[Comanda] varchar(100) NULL,
[Contador Inteiros] int NULL,
[Nome Funcionário] varchar(100) NULL,
[Nome Produto] varchar(100) NULL,
[Observação] varchar(255) NULL,
[Operador] varchar(100) NULL,
[Quantidade] decimal(18,4) NULL,
[Preço] decimal(18,4) NULL,
[Bairro] varchar(100) NULL,
[CGC] varchar(100) NULL,
[CPF] varchar(20) NULL,
[Cartão de Crédito] decimal(18,4) NULL,
[Cheque Sem Fundo] decimal(18,4) NULL,
[Cliente Especial] varchar(100) NULL,
[Complemento] varchar(255) NULL,
[Código Cliente] int NULL,
[Data Nascimento] datetime NULL,
[Endereço] varchar(255) NULL,
[Nome Cliente] varchar(100) NULL,
[Numero] int NULL,
[Não aceitar Pendura] bit NULL DEFAULT 0,
[Observação Bloqueio] varchar(255) NULL,
[Pontos] decimal(18,4) NULL,
[Taxa Entrega] decimal(18,4) NULL,
[Telefone] varchar(20) NULL,
[Texto Sugestão] varchar(255) NULL,
[Cidade] varchar(100) NULL,
[Estado] varchar(50) NULL,
[CpfNoCupomFiscalFidelidade] varchar(20) NULL,
[FidelidadeWeb] varchar(100) NULL,
[Tipo_Pessoa] int NULL,
[CEP] varchar(10) NULL,
[Nome] varchar(100) NULL,
[DDD] varchar(100) NULL,
[Formata Texto Dados Minusculo] varchar(255) NULL,
[RG] varchar(20) NULL,
[Mala Direta] bit NULL DEFAULT 0,
[Homem] bit NULL DEFAULT 0,
[Loja] int NULL,
[Gid] int NULL,
[Codigo] float NULL,
[Novo] bit NULL DEFAULT 0,
[Cartao] decimal(18,4) NULL,
[Nascimento] datetime NULL,
[Limite] decimal(18,4) NULL,
[VIP] bit NULL DEFAULT 0,
[Consumacao] bit NULL DEFAULT 0,
[Cons Homem] decimal(18,4) NULL,
[Cons Mulher] decimal(18,4) NULL,
[Liberado] bit NULL DEFAULT 0,
[Terminal Numero] int NULL,
[Consumacao1] decimal(18,4) NULL,
[Lj Cliente] decimal(18,4) NULL,
[Pre Pago] bit NULL DEFAULT 0,
[Maior18] bit NULL DEFAULT 0,
[Ativado] bit NULL DEFAULT 0,
[Campo BD] varchar(100) NULL,
[Texto Busca] varchar(255) NULL,
[My Texto SQL] varchar(255) NULL,
[Input Dado] varchar(100) NULL,
[Nome Campo] varchar(100) NULL,
[Busca] varchar(100) NULL,
[Modo Busca Tela] varchar(100) NULL,
[x SQL] varchar(255) NULL,
[SQL] text NULL,
[criterio] varchar(100) NULL,
[Campo Busca] varchar(100) NULL,
[tipo] int NULL
)
GO
CREATE TABLE [Cadastro Ruas] (
[BAIRRO] varchar(100) NULL,
[CEP] varchar(10) NULL,
[CIDADE] varchar(100) NULL,
[Contador] int IDENTITY(1,1) NOT NULL,
[NOME_RUA] varchar(100) NULL,
[Observação] varchar(255) NULL,
[Operador] varchar(100) NULL,
[TIPO] varchar(100) NULL,
[Taxa de Entrega] decimal(18,4) NULL,
[UF] varchar(2) NULL,
[IBGE Cidade] varchar(100) NULL,
[IBGE UF] varchar(2) NULL,
[RD ColReg] varchar(100) NULL,
[C Texto] varchar(255) NULL,
[null] varchar(100) NULL,
[Codigo] float NULL,
[Pesquisa] varchar(100) NULL,
[Busca Rapida] varchar(100) NULL,
CONSTRAINT [PK_Cadastro Ruas] PRIMARY KEY ([Contador])
)
GO
CREATE TABLE [Caixa] (
[loja] int NULL,
[data caixa] datetime NULL,
[nº caixa] int NULL,
[nº cupom] int NULL,
[valor líquido] decimal(18,4) NULL,
[Data Operação] datetime NULL,
[Tipo Pagamento] varchar(100) NULL,
[Operador] varchar(100) NULL,
[Valor Total] decimal(18,4) NULL,
[Número Pessoas] int NULL,
[Período] varchar(100) NULL,
[Mesa] int NULL,
[Sangria] bit NULL DEFAULT 0,
[Ticket] decimal(18,4) NULL,
[Cartão] decimal(18,4) NULL,
[Repique] bit NULL DEFAULT 0,
[Crédito Pendura] bit NULL DEFAULT 0,
[Setor] varchar(100) NULL,
[Valor Maior] decimal(18,4) NULL,
[Caixa Local] varchar(100) NULL,
[C] varchar(100) NULL,
[Data Movimento] datetime NULL,
[coo] int NULL,
[ordem nota fiscal] int NULL,
[Automatico] varchar(100) NULL,
[Credor] varchar(100) NULL,
[Serie Nota Fiscal] varchar(100) NULL,
[Subserie Nota Fiscal] varchar(100) NULL,
[Data Vencimento] datetime NULL,
[Nº Banco] int NULL,
[Nº Cheque] decimal(18,4) NULL,
[Telefone] varchar(20) NULL,
[Nome Cheque] varchar(100) NULL,
[RG] varchar(20) NULL,
[GuidNfe] varchar(50) NULL,
[Código Cliente] int NULL,
[Loja Cliente] varchar(100) NULL,
[NFCe] bit NULL DEFAULT 0,
[GuidVenda] varchar(50) NULL,
[ChaveCFe] varchar(255) NULL,
[SAT] bit NULL DEFAULT 0,
[CodigoExterno] varchar(100) NULL,
[PagoOnline] bit NULL DEFAULT 0,
[CodigoIntegracao] int NULL,
[nome_cliente_balcao] varchar(100) NULL
)
GO
CREATE TABLE [Caixa Local] (
[Último Apagado] bit NULL DEFAULT 0,
[Nº Cupom] int NULL,
[tipo pagamento] varchar(100) NULL,
[Loja] int NULL,
[Data Movimento] datetime NULL,
[sangria] bit NULL DEFAULT 0,
[valor total] decimal(18,4) NULL,
[crédito pendura] bit NULL DEFAULT 0,
[coo] int NULL,
[ordem nota fiscal] int NULL,
[nº caixa] varchar(100) NULL,
[repique] bit NULL DEFAULT 0,
[cartão] bit NULL DEFAULT 0,
[ticket] bit NULL DEFAULT 0,
[Data Operação] datetime NULL,
[Valor Líquido] decimal(18,4) NULL,
[Data Caixa] datetime NULL,
[Nº Fechamento] int NULL,
[Data Vencimento] datetime NULL,
[Período] varchar(100) NULL,
[Entrega_Programada] bit NULL DEFAULT 0,
[Sinal] bit NULL DEFAULT 0,
[Setor] varchar(100) NULL,
[Gravar em Moviment] varchar(100) NULL,
[Número Pessoas] int NULL,
[Valor Apurado] decimal(18,4) NULL,
[Código Cliente] int NULL,
[Loja Cliente] varchar(100) NULL,
[Operador] varchar(100) NULL,
[Mesa] int NULL,
[CAIXA LOCAL] varchar(100) NULL,
[NUMEROSERIEECF] int NULL,
[Informativo_Cancelamento] bit NULL DEFAULT 0,
[GerouContasAPagarPedidosOnline] bit NULL DEFAULT 0,
[ComissaoPedidosOnline] bit NULL DEFAULT 0,
[Caixa] int NULL
)
GO
CREATE TABLE [Caixa XML Enviado] (
[Data] datetime NULL,
[Loja] int NULL,
[Weekly] bit NULL DEFAULT 0
)
GO
CREATE TABLE [Caixas em Uso] (
[Data Caixa] datetime NULL,
[Numero Caixa] int NULL,
[Em Processo] bit NULL DEFAULT 0,
[Nome Caixa] varchar(100) NULL,
[Entrada] decimal(18,4) NULL,
[Nº Cupom] int NULL,
[Nº Fechamento] int NULL,
[Quantidade] decimal(18,4) NULL,
[Computador] varchar(100) NULL,
[Endereço] varchar(255) NULL,
[Entregador] varchar(100) NULL,
[Nome Cliente] varchar(100) NULL,
[Operador] varchar(100) NULL,
[Pedido] varchar(100) NULL,
[Status] int NULL,
[Telefone] varchar(20) NULL,
[Código Cliente] int NULL,
[Nome Produto] varchar(100) NULL,
[Valor] decimal(18,4) NULL,
[Código Produto] float NULL,
[Estoque] decimal(18,4) NULL,
[Imposto] decimal(18,4) NULL,
[Preço Venda] decimal(18,4) NULL,
[Tributo] varchar(100) NULL,
[CARTAO] decimal(18,4) NULL,
[CHEQUE] varchar(100) NULL,
[Caixa] int NULL,
[Cartão] bit NULL DEFAULT 0,
[DINHEIRO] decimal(18,4) NULL,
[TICKET] bit NULL DEFAULT 0,
[Total] decimal(18,4) NULL,
[DataProblema] datetime NULL,
[QuantidadePendente] decimal(18,4) NULL,
[Loja] int NULL
)
GO
CREATE TABLE [Cartões Bloqueados] (
[Cartão] decimal(18,4) NULL
)
GO
CREATE TABLE [Cartões Crédito] (
[nome cartão] varchar(100) NULL,
[tipo cartão] varchar(100) NULL,
[Código Cartão] decimal(18,4) NULL,
[Loja] int NULL,
[OperadoraCartao] decimal(18,4) NULL,
[SINAL] varchar(100) NULL,
[Cobrar Serviço] bit NULL DEFAULT 0,
[Contador Inteiros] int NULL,
[Código Produto] float NULL,
[Mesa] int NULL,
[Minuto] varchar(100) NULL,
[Nome Produto] varchar(100) NULL,
[Nº Controle] int NULL,
[Número Pessoas] int NULL,
[Preço] decimal(18,4) NULL,
[Quantidade] decimal(18,4) NULL,
[Reserva] varchar(100) NULL,
[Situação] varchar(100) NULL,
[COO] int NULL,
[CooConferenciaConta] varchar(100) NULL,
[DataMovimentoECF] datetime NULL,
[NumeroSerieECFConferenciaConta] varchar(50) NULL,
[SerieFiscal] varchar(100) NULL,
[Nome Ticket] varchar(100) NULL,
[Codigo] float NULL,
[Forma de Pagamento] varchar(100) NULL,
[Numero de Pedidos Entregue no Tempo Padrão] int NULL,
[Tempo Adicional para Pedidos] varchar(100) NULL,
[Tempo Entrega Padrão] varchar(100) NULL,
[Valor] decimal(18,4) NULL,
[Código Ticket] decimal(18,4) NULL,
[PagamentoTef] varchar(100) NULL,
[Tipo Pagamento] bit NULL DEFAULT 0,
[Data Atualização] datetime NULL,
[Desconto] decimal(18,4) NULL,
[Fechar Data Caixa] bit NULL DEFAULT 0,
[No Dias] int NULL,
[Operador] varchar(100) NULL,
[Operadora] varchar(100) NULL,
[GUID] varchar(50) NULL
)
GO
CREATE TABLE [Cartoes Gerados] (
[Nome Cliente] varchar(100) NULL,
[Cartão] decimal(18,4) NULL,
[Homem] varchar(100) NULL,
[Valor Consumação Homem] decimal(18,4) NULL,
[Valor Consumação Mulher] decimal(18,4) NULL,
[consumação] varchar(100) NULL,
[Valor Consumação] decimal(18,4) NULL,
[Mesa] int NULL,
[Pre Pago] decimal(18,4) NULL,
[Código Cliente] int NULL,
[Loja Cliente] decimal(18,4) NULL,
[Limite] decimal(18,4) NULL,
[Passou Portaria] bit NULL DEFAULT 0,
[RG] varchar(20) NULL,
[Nascimento] datetime NULL,
[VIP] bit NULL DEFAULT 0,
[Liberado] bit NULL DEFAULT 0,
[Ativado] bit NULL DEFAULT 0,
[DDD] varchar(20) NULL,
[Telefone] varchar(20) NULL,
[Atualizado] bit NULL DEFAULT 0,
[Data Atualização] datetime NULL,
[Operador] varchar(100) NULL,
[Terminal] int NULL,
[Maior18] bit NULL DEFAULT 0,
[Evento] varchar(100) NULL,
[Promotor] varchar(100) NULL
)
GO
CREATE TABLE [Cartões Ocorrencias] (
[Data Caixa] datetime NULL,
[Loja] int NULL,
[Nº Caixa] int NULL,
[Operação] varchar(100) NULL,
[Operador] varchar(100) NULL,
[Cartão] decimal(18,4) NULL,
[Limite] decimal(18,4) NULL,
[Novo Limite] decimal(18,4) NULL,
[Consumação] decimal(18,4) NULL,
[Nova Consumação] decimal(18,4) NULL,
[Data/Hora] datetime NULL
)
GO
CREATE TABLE [Cartões Ocorrencias Local] (
[Nº Fechamento] int NULL,
[Nº Caixa] int NULL,
[Gravar em moviment] bit NULL DEFAULT 0,
[Data Caixa] datetime NULL,
[Loja] int NULL,
[Operação] varchar(100) NULL,
[Operador] varchar(100) NULL,
[Cartão] decimal(18,4) NULL,
[Limite] decimal(18,4) NULL,
[Novo Limite] decimal(18,4) NULL,
[Consumação] decimal(18,4) NULL,
[Nova Consumação] decimal(18,4) NULL,
[Data/Hora] datetime NULL
)
GO
CREATE TABLE [Cartões Pagos] (
[Cartão] decimal(18,4) NULL,
[Valor Consumação] decimal(18,4) NULL,
[Homem] bit NULL DEFAULT 0,
[Consumação] bit NULL DEFAULT 0,
[Data Caixa] datetime NULL,
[Loja] int NULL,
[Periodo] varchar(100) NULL,
[Período] varchar(100) NULL,
[Nº Cupom] int NULL,
[Nº Caixa] int NULL,
[Nome Cliente] varchar(100) NULL,
[RG] varchar(20) NULL,
[Data/Hora] datetime NULL,
[Telefone] varchar(20) NULL,
[GuidVenda] varchar(50) NULL
)
GO
CREATE TABLE [Cartões Pagos Local] (
[Nº Fechamento] int NULL,
[Gravar em moviment] bit NULL DEFAULT 0,
[Nº Caixa] int NULL,
[Data Caixa] datetime NULL,
[Cartão] decimal(18,4) NULL,
[Nº Cupom] int NULL,
[Loja] int NULL
)
GO
CREATE TABLE [cep] (
[cep] varchar(10) NULL,
[NOME_RUA] varchar(100) NULL,
[CIDADE] varchar(100) NULL,
[Bairro] varchar(100) NULL,
[Taxa de Entrega] decimal(18,4) NULL,
[Atualizado] bit NULL DEFAULT 0,
[Nova] varchar(100) NULL,
[Taxa] decimal(18,4) NULL,
[de] varchar(100) NULL,
[Entrega] varchar(100) NULL,
[TIPO] int NULL,
[UF] varchar(2) NULL,
[Observação] varchar(255) NULL,
[Operador] varchar(100) NULL,
[Mapa] bit NULL DEFAULT 0,
[IBGE UF] varchar(2) NULL,
[IBGE Cidade] varchar(100) NULL,
[Contador] int IDENTITY(1,1) NOT NULL
)
GO
CREATE TABLE [CFOP] (
[Código CFOP] nvarchar(50) NULL,
[Nome CFOP] nvarchar(500) NULL,
[Data Atualização] datetime NULL DEFAULT getdate(),
[Operador] nvarchar(50) NULL,
[CodigoCFOPInterestadual] varchar(50) NULL,
[FinalidadeNFe] decimal(18,4) NULL DEFAULT 1,
[Código Loja] int NULL
)
GO
CREATE TABLE [Clientes] (
[Código Cliente] int NULL,
[Loja] int NULL,
[Telefone] varchar(20) NULL,
[Nome Cliente] varchar(100) NULL,
[Endereço] varchar(255) NULL,
[Numero] int NULL,
[Bairro] varchar(100) NULL,
[CEP] varchar(10) NULL,
[Data Nascimento] datetime NULL,
[Observação] varchar(255) NULL,
[e-mail] varchar(255) NULL,
[Taxa Entrega] decimal(18,4) NULL,
[Cartão de Crédito] varchar(100) NULL,
[Nº Cartão] varchar(100) NULL,
[Código Segurança Cartão] varchar(100) NULL,
[Validade Cartão] varchar(100) NULL,
[Tipo Midia] varchar(100) NULL,
[Tipo Moradia] varchar(100) NULL,
[Contador CEP] int NULL,
[Data Atualização] datetime NULL,
[Homem] bit NULL DEFAULT 0,
[Operador] varchar(100) NULL,
[Complemento] varchar(255) NULL,
[FidelidadeWeb] bit NULL DEFAULT 0,
[CpfNoCupomFiscalFidelidade] bit NULL DEFAULT 0,
[Cidade] varchar(100) NULL,
[IBGE Municipio] decimal(18,4) NULL,
[Estado] varchar(50) NULL,
[DDD] varchar(100) NULL,
[Código] int IDENTITY(1,1) NOT NULL,
[Cliente] varchar(100) NULL,
[Novo] bit NULL DEFAULT 0,
[Pontos] varchar(100) NULL,
[Tipo] varchar(100) NULL,
[Código Externo] int NULL,
[Caixa] int NULL,
[C] varchar(100) NULL,
[Conta Corrente Assinada] varchar(100) NULL,
[Mala Direta] bit NULL DEFAULT 0,
[Última Visita] datetime NULL,
[Visitas] varchar(100) NULL,
[Pontos Acumulados] varchar(100) NULL,
[Deletado] bit NULL DEFAULT 0,
[Movimentação] varchar(100) NULL,
[M] varchar(100) NULL,
[Fax] varchar(20) NULL,
[RG] varchar(20) NULL,
[CPF] varchar(20) NULL,
[Texto Sugestão] varchar(255) NULL,
[Nome Empresa] varchar(100) NULL,
[Licença] varchar(100) NULL,
[CGC] varchar(100) NULL,
[Taxa de Entrega] decimal(18,4) NULL,
[Atualizado] bit NULL DEFAULT 0,
[Nova] varchar(100) NULL,
[Taxa] decimal(18,4) NULL,
[de] varchar(100) NULL,
[Entrega] varchar(100) NULL,
[Código Empresa] int NULL,
[Autorizar Limpeza Dados] varchar(100) NULL,
[Limpeza Dados Ate Dia] varchar(100) NULL,
[Atendimento Revenda Código] int NULL,
[Contato] varchar(100) NULL,
[IBGE UF] varchar(2) NULL,
[CPFConsumidor] varchar(20) NULL,
[ChaveCFe] varchar(255) NULL,
[SAT] varchar(100) NULL,
[CodigoExterno] int NULL,
[PagoOnline] decimal(18,4) NULL,
[NomeIntegracao] varchar(100) NULL,
[E] varchar(100) NULL,
[Nome Setor Empresa] varchar(100) NULL,
[Nome Tipo Funcionário] varchar(100) NULL,
[NomeTimeFutebol] varchar(100) NULL,
[Caixa Local] varchar(100) NULL,
[CA] varchar(100) NULL,
[A] varchar(100) NULL,
[Cheque Sem Fundo] varchar(100) NULL,
[Observação Bloqueio] varchar(255) NULL,
[CNPJ Empresa] varchar(20) NULL,
[Cliente Especial] varchar(100) NULL,
[Código Setor Empresa] int NULL,
[Código Tipo Funcionário] int NULL,
[DDD_Celular] varchar(20) NULL,
[DDD_Comercial] varchar(100) NULL,
[DDD_FAX] varchar(20) NULL,
[Data Delete] datetime NULL,
[Desconto] decimal(18,4) NULL,
[Email_Alternativo] varchar(255) NULL,
[Fidelidade] varchar(100) NULL,
[Limite] varchar(100) NULL,
[Numero Cracha] int NULL,
[Não aceitar Pendura] varchar(100) NULL,
[Operador Delete] varchar(100) NULL,
[Telefone_Celular] varchar(20) NULL,
[Telefone_comercial] varchar(20) NULL,
[www] varchar(100) NULL,
[Inscrição Estadual] varchar(20) NULL,
[Codigo_Regiao] int NULL,
[Contato_Comercial] varchar(100) NULL,
[Nome_Regiao] varchar(100) NULL,
[SolicitarCPFNota] bit NULL DEFAULT 0,
[Tipo_Pessoa] int NULL,
[chave_nfe] varchar(255) NULL,
[numero_nf] int NULL,
[totalizador] decimal(18,4) NULL,
[Código Loja] int NULL,
[Taxa Entraga] decimal(18,4) NULL,
[GUID] varchar(50) NULL,
[Observacao Bloqueia] varchar(255) NULL,
[criterio] varchar(100) NULL,
[BuscaRapida] varchar(100) NULL,
[CNPJ] varchar(20) NULL,
[Codigo] int NULL,
[Email] varchar(255) NULL,
[IBGE_Municipio] decimal(18,4) NULL,
[Inscricao_Estadual] varchar(20) NULL,
[Logradouro] varchar(255) NULL,
[Municipio] decimal(18,4) NULL,
[Nome] varchar(100) NULL,
[TipoCliente] int NULL,
[TipoDestinatario] int NULL,
[UF] varchar(2) NULL,
CONSTRAINT [PK_Clientes] PRIMARY KEY ([Código])
)
GO
CREATE TABLE [Clientes Local] (
[Novo] bit NULL DEFAULT 0,
[IBGE UF] varchar(2) NULL,
[Estado] varchar(50) NULL,
[IBGE Municipio] decimal(18,4) NULL,
[Cidade] varchar(100) NULL
)
GO
CREATE TABLE [Coletores] (
[Coletor] varchar(100) NULL,
[Código Garçom] int NULL,
[Data] datetime NULL,
[Setor] varchar(100) NULL,
[X64] bit NULL DEFAULT 0,
[Pocket] bit NULL DEFAULT 0,
[Hora] varchar(100) NULL,
[Nome Garçom] varchar(100) NULL,
[GUID] varchar(100) NULL,
[Mesa Agrupada] varchar(100) NULL,
[Cobrar Serviço] bit NULL DEFAULT 0,
[Contador Inteiros] int NULL,
[Código Produto] float NULL,
[Mesa] int NULL,
[Minuto] varchar(100) NULL,
[Nome Produto] varchar(100) NULL,
[Nº Controle] int NULL,
[Número Pessoas] int NULL,
[Preço] decimal(18,4) NULL,
[Quantidade] decimal(18,4) NULL,
[Reserva] varchar(100) NULL,
[Situação] varchar(100) NULL
)
GO
CREATE TABLE [Combo] (
[codigo] float NULL,
[DataAtualizacao] datetime NULL,
[CodigoLoja] int NULL,
[Descricao] varchar(255) NULL,
[ValorDesconto] decimal(18,4) NULL,
[Operador] varchar(100) NULL,
[QuantidadeItens] decimal(18,4) NULL,
[codigoSubGrupo] int NULL,
[selecionado] bit NULL DEFAULT 0,
[DescricaoSubGrupo] varchar(255) NULL,
[Código Loja] int NULL
)
GO
CREATE TABLE [ComboEstoque] (
[CODIGOCOMBO] int NULL,
[CODIGOLOJA] int NULL,
[Data Atualização] datetime NULL,
[CodigoSubGrupo] int NULL,
[CodigoEstoque] decimal(18,4) NULL,
[e] varchar(100) NULL
)
GO
CREATE TABLE [ComboSubgrupo] (
[CODIGOCOMBO] int NULL,
[CODIGOLOJA] int NULL,
[CodigoSubGrupo] int NULL,
[QuantidadeItens] decimal(18,4) NULL,
[c] varchar(100) NULL
)
GO
CREATE TABLE [CombosVendidos local] (
[Nº Fechamento] int NULL,
[Nº Caixa] int NULL,
[ID] uniqueidentifier NOT NULL,
[ControleCombo] int NULL,
[NSU] int NULL DEFAULT 0,
[NumLoja] int NULL,
[NumSerieECF] varchar(100) NULL,
[COO] int NULL,
[CupomFiscal] bit NULL DEFAULT 0,
[NFe] varchar(100) NULL,
[PED] varchar(100) NULL,
[CNFM] varchar(100) NULL,
[DataVenda] datetime NULL,
[CodigoCombo] int NULL,
[ValorDesconto] decimal(18,4) NULL,
[NomeCaixa] varchar(100) NULL,
[NumCaixa] int NULL,
[Setor] varchar(100) NULL,
[Gravar em Moviment] varchar(100) NULL,
[GuidVenda] varchar(50) NULL,
CONSTRAINT [PK_CombosVendidos local] PRIMARY KEY ([ID])
)
GO
CREATE TABLE [CombosVendidosItens Local] (
[Nº Fechamento] int NULL,
[Nº Caixa] int NULL,
[ComboVendidoId] uniqueidentifier NULL,
[NumItem] varchar(100) NULL,
[ComboId] int NULL,
[CodigoProduto] int NULL,
[Valor] decimal(18,4) NULL,
[Quantidade] decimal(18,4) NULL,
[CodigoSubgrupo] int NULL,
[ControleCombo] int NULL,
[Gravar em Moviment] varchar(100) NULL,
[NumLoja] int NULL,
[NumCaixa] int NULL,
[ChaveCombo] varchar(255) NULL,
[GuidVenda] varchar(50) NULL
)
GO
CREATE TABLE [Comissões] (
[Código Vendedor] int NULL,
[Data/Hora Vencimento] datetime NULL,
[Nº Cupom] int NULL,
[Valor] decimal(18,4) NULL,
[Operador] varchar(100) NULL,
[Período] varchar(100) NULL,
[Repique] bit NULL DEFAULT 0,
[Entrega] bit NULL DEFAULT 0,
[Balcão] varchar(100) NULL,
[Loja] int NULL,
[Nº Caixa] int NULL,
[Data Caixa] datetime NULL,
[Comissões Local] decimal(18,4) NULL,
[C] varchar(100) NULL,
[Retirada Balcão] bit NULL DEFAULT 0,
[Tempo Total Entrega] decimal(18,4) NULL,
[Tempo Entrega] int NULL,
[Tempo Preparo] int NULL,
[Tempo Combinado] int NULL,
[Código Cliente] int NULL,
[Garçom] varchar(100) NULL,
[Código Loja] int NULL,
[Marcar] bit NULL DEFAULT 0
)
GO
CREATE TABLE [Comissões Local] (
[Nº Fechamento] int NULL,
[Gravar em moviment] bit NULL DEFAULT 0,
[ValorPIS] decimal(18,4) NULL,
[Valor] decimal(18,4) NULL,
[Repique] bit NULL DEFAULT 0,
[Entrega] bit NULL DEFAULT 0,
[Entrega_Programada] bit NULL DEFAULT 0,
[Código Vendedor] int NULL,
[Nº Cupom] int NULL,
[Data Caixa] datetime NULL,
[Nº Caixa] int NULL,
[Loja] int NULL,
[Data/Hora] datetime NULL,
[Operador] varchar(100) NULL,
[Período] varchar(100) NULL,
[Retirada] bit NULL DEFAULT 0,
[Valor Base] decimal(18,4) NULL,
[Tempo Combinado] int NULL,
[Tempo Entrega] int NULL,
[Tempo Total Entrega] decimal(18,4) NULL,
[Tempo Preparo] int NULL,
[Retirada Balcão] bit NULL DEFAULT 0,
[Loja Cliente] int NULL,
[Código Cliente] int NULL,
[Exportar Live] bit NULL DEFAULT 0,
[GuidNfe] varchar(50) NULL,
[GuidVenda] varchar(50) NULL,
[Comissão Serviço] bit NULL DEFAULT 0,
[ComissaoAgenteTuristico] bit NULL DEFAULT 0
)
GO
CREATE TABLE [Composições] (
[Código Composição] int NULL,
[Quantidade] decimal(18,4) NULL,
[Código Composto] int NULL,
[LOJA] int NULL,
[Contador] int IDENTITY(1,1) NOT NULL,
[Código] int NULL,
[Produto] varchar(100) NULL,
[Exibir Venda] bit NULL DEFAULT 0,
[Não] varchar(100) NULL,
[foi] varchar(100) NULL,
[possível] varchar(100) NULL,
[completar] varchar(100) NULL,
[a] varchar(100) NULL,
[importação] int NULL,
[Código Produto] float NULL,
[Abate Produto Happy Hour] varchar(100) NULL,
[Atualizacao Preço] decimal(18,4) NULL,
[Atualização Não exibir no Cardápio] varchar(100) NULL,
[Auditoria] varchar(100) NULL,
[Bloquear Preço] bit NULL DEFAULT 0,
[Botao Touch Cor 1] varchar(100) NULL,
[Botao Touch Cor 2] varchar(100) NULL,
[Botao Touch Cor 3] varchar(100) NULL,
[CFOP] varchar(100) NULL,
[COD_NCM] int NULL,
[CST] varchar(100) NULL,
[Cobrar Consumação] bit NULL DEFAULT 0,
[Cobrar Serviço] bit NULL DEFAULT 0,
[Codigo Happy Hour] int NULL,
[Complemento] varchar(255) NULL,
[Créditos] decimal(18,4) NULL,
[Código Fornecedor] int NULL,
[Código Referência] int NULL,
[Data Atualização] datetime NULL,
[Data Atualização Não Exibir no Cardápio] datetime NULL,
[Data Última Compra] datetime NULL,
[Desconto Automatico] varchar(100) NULL,
[Descrição Produto] varchar(255) NULL,
[Dividido por] varchar(100) NULL,
[Encomendado] varchar(100) NULL,
[Estoque Online] bit NULL DEFAULT 0,
[Exibe Adicional] bit NULL DEFAULT 0,
[Exibe Adicional em Cascata] bit NULL DEFAULT 0,
[Exige Observação] varchar(255) NULL,
[Fornecedor] varchar(100) NULL,
[Grupo] varchar(100) NULL,
[IAT] varchar(100) NULL,
[IPI] decimal(18,4) NULL,
[IPPT] varchar(100) NULL,
[Imposto] decimal(18,4) NULL,
[Imprimir Boqueta] varchar(100) NULL,
[Imprimir Monitor] varchar(100) NULL,
[Imprimir Ticket 1 a 1] varchar(100) NULL,
[Integracao Chopp Control] varchar(100) NULL,
[Integracao Digitot] varchar(100) NULL,
[Inventario no Fechamento] varchar(100) NULL,
[Local Impressão] varchar(100) NULL,
[Mais Vendidos] varchar(100) NULL,
[Margem Lucro] decimal(18,4) NULL,
[Medidor Fluxo Digitot] varchar(100) NULL,
[Menor de Idade] varchar(100) NULL,
[Nao Vendavel] varchar(100) NULL,
[Nao Vender Adicional] bit NULL DEFAULT 0,
[Nome Produto] varchar(100) NULL,
[Novo Preço] decimal(18,4) NULL,
[Não Exibir no Cardápio] bit NULL DEFAULT 0,
[Operador] varchar(100) NULL,
[Ordem Mais Vendidos] varchar(100) NULL,
[Ordem Touch] varchar(100) NULL,
[Periodicidade Inventario] varchar(100) NULL,
[Permitir Venda Fracionada] bit NULL DEFAULT 0,
[Pesável] varchar(100) NULL,
[Plano de Contas] varchar(100) NULL,
[Plano de Contas2] varchar(100) NULL,
[Pontos] varchar(100) NULL,
[Pontos Para Troca] varchar(100) NULL,
[Preço Compra] decimal(18,4) NULL,
[Preço Venda] decimal(18,4) NULL,
[Processado] bit NULL DEFAULT 0,
[Produto Composto] bit NULL DEFAULT 0,
[Produto Happy Hour] varchar(100) NULL,
[Promo Data Fim] datetime NULL,
[Promo Data Inicio] datetime NULL,
[Promo Domingo] varchar(100) NULL,
[Promo Habilitado] varchar(100) NULL,
[Promo Hora Fim] varchar(100) NULL,
[Promo Hora Inicio] varchar(100) NULL,
[Promo Percentual] varchar(100) NULL,
[Promo Preço] decimal(18,4) NULL,
[Promo Quarta] varchar(100) NULL,
[Promo Quinta] varchar(100) NULL,
[Promo Sabado] varchar(100) NULL,
[Promo Segunda] varchar(100) NULL,
[Promo Sexta] varchar(100) NULL,
[Promo Terça] varchar(100) NULL,
[Quantidade Estoque] decimal(18,4) NULL,
[Quantidade Maxima Adicionais] decimal(18,4) NULL,
[Quantidade Mínima] decimal(18,4) NULL,
[Quantidade Venda] decimal(18,4) NULL,
[Receita] varchar(100) NULL,
[Redução ICMS] decimal(18,4) NULL,
[Setor] varchar(100) NULL,
[Subgrupo] varchar(100) NULL,
[Tecla Terminal] varchar(100) NULL,
[Tempo Adicional Entrega] varchar(100) NULL,
[Texto Botao Pocket] varchar(255) NULL,
[Texto Botão Touch] varchar(255) NULL,
[Texto Fiscal] varchar(255) NULL,
[Tributo] varchar(100) NULL,
[Tributo Compra] varchar(100) NULL,
[Um Adicional] bit NULL DEFAULT 0,
[Unidade] varchar(100) NULL,
[Unidade Compra] varchar(100) NULL,
[Validade1] varchar(100) NULL,
[Validade2] varchar(100) NULL,
[Vender Apenas em Promo] varchar(100) NULL,
[contabilizar_ticket_medio] varchar(100) NULL,
[linha_wisr] varchar(100) NULL,
[Código Loja] int NULL,
[CFOP_Venda] varchar(100) NULL,
[COFINS] decimal(18,4) NULL,
[COFINS_Per_Entrada] decimal(18,4) NULL,
[COFINS_Tipo_Calculo] varchar(100) NULL,
[COFINS_Tipo_Calculo_Entrada] varchar(100) NULL,
[COFINS_Valor_Entrada] decimal(18,4) NULL,
[COFINS_valor] decimal(18,4) NULL,
[CSOSN] bit NULL DEFAULT 0,
[CSOSN_Entrada] bit NULL DEFAULT 0,
[CST_COFINS] varchar(100) NULL,
[CST_COFINS_Entrada] varchar(100) NULL,
[CST_CSOSN_Venda] decimal(18,4) NULL,
[CST_PIS] varchar(100) NULL,
[CST_PIS_Entrada] varchar(100) NULL,
[CodServicoAbrasf] decimal(18,4) NULL,
[CodigoExportacao] int NULL,
[CodigoNaturezaReceita] int NULL,
[ExibirComoAdicional] bit NULL DEFAULT 0,
[ExibirComoHappyHour] bit NULL DEFAULT 0,
[ExigibilidadeISS] varchar(100) NULL,
[IndicadorIncentivoFiscal] bit NULL DEFAULT 0,
[NaturezaOperacaoISSQN] varchar(100) NULL,
[PERMITE_NUMIDENTIFICACAO] bit NULL DEFAULT 0,
[PER_REDUCAO_BC_ICMS] decimal(18,4) NULL,
[PIS] decimal(18,4) NULL,
[PIS_Per_Entrada] decimal(18,4) NULL,
[PIS_Tipo_Calculo] varchar(100) NULL,
[PIS_Tipo_Calculo_Entrada] varchar(100) NULL,
[PIS_Valor_Entrada] decimal(18,4) NULL,
[PIS_valor] decimal(18,4) NULL,
[Quantidade Minima Adicionais] decimal(18,4) NULL,
[TIPO_ITEM] varchar(100) NULL,
[UtilizaCodigoBarras] bit NULL DEFAULT 0,
CONSTRAINT [PK_Composições] PRIMARY KEY ([Contador])
)
GO
CREATE TABLE [Conciliação de Caixa] (
[Data/Hora Abertura] datetime NULL,
[Loja] int NULL,
[Período] varchar(100) NULL,
[Operador Abertura] varchar(100) NULL,
[Operador Fechamento] varchar(100) NULL,
[Data/Hora Fechamento] datetime NULL,
[Nº Fechamento] int NULL,
[Nº Caixa] int NULL,
[Valor Banco Dados] decimal(18,4) NULL,
[Valor Apurado] decimal(18,4) NULL,
[Conciliado] bit NULL DEFAULT 0,
[Controle] int IDENTITY(1,1) NOT NULL,
[Tipo Pagamento] varchar(100) NULL,
[Valor Apurado Original] decimal(18,4) NULL,
[Data Vencimento] datetime NULL,
[Código Conta] int NULL,
[Operador] varchar(100) NULL,
[Credor] varchar(100) NULL,
[Plano Contas 1] varchar(100) NULL,
[Plano Contas 2] varchar(100) NULL,
[Cartão] bit NULL DEFAULT 0,
[Ticket] bit NULL DEFAULT 0,
[Local] bit NULL DEFAULT 0,
[Agência] varchar(100) NULL,
[Cancelamento Pedido Venda] bit NULL DEFAULT 0,
CONSTRAINT [PK_Conciliação de Caixa] PRIMARY KEY ([Controle])
)
GO
CREATE TABLE [Conciliação de Caixa Local] (
[Nº Fechamento] int NULL,
[Nº Caixa] int NULL,
[Valor Apurado] decimal(18,4) NULL,
[Valor Banco Dados] decimal(18,4) NULL,
[Valor Apurado Original] decimal(18,4) NULL,
[Tipo Pagamento] varchar(100) NULL,
[Informativo_Cancelamento] bit NULL DEFAULT 0,
[Gravar em Moviment] bit NULL DEFAULT 0
)
GO
CREATE TABLE [CONFIG_PEDIDO_VENDA] (
[PRIORIDADE_NOTA_1] int NULL,
[PRIORIDADE_NOTA_2] int NULL,
[PRIORIDADE_NOTA_3] int NULL,
[PRIORIDADE_NOTA_4] int NULL,
[CTR_COMODATO_QTD_DIAS_ANTECEDENCIA] decimal(18,4) NULL,
[CobrarTaxaEntregaComoFrete] bit NULL DEFAULT 0,
[ModalidadeFrete] decimal(18,4) NULL
)
GO
CREATE TABLE [Configura Ini] (
[Inteiro] varchar(100) NULL,
[Arquivo] text NULL,
[Chave] varchar(255) NULL,
[Grupo] varchar(100) NULL,
[Valor] varchar(255) NULL
)
GO
CREATE TABLE [ConfiguracaoAmbienteNFCe] (
[Ambiente] varchar(100) NULL,
[Configuracao] varchar(100) NULL,
[UF] varchar(2) NULL,
[Valor] decimal(18,4) NULL DEFAULT 0
)
GO
CREATE TABLE [ConfiguracaoAmbienteNFe] (
[Id] int IDENTITY(1,1) NOT NULL,
[CodigoIBGEUF] int NULL,
[Ambiente] int NULL,
[Url] varchar(250) NULL,
[Loja] int NULL
)
GO
CREATE TABLE [ConfiguracaoDadosFiscaisCNFM] (
[Aliquota] decimal(18,4) NULL DEFAULT 0,
[Tributo] varchar(100) NULL,
[CFOP] int NULL DEFAULT 0,
[CST] varchar(3) NULL,
[CSOSN] bit NULL DEFAULT 0
)
GO
CREATE TABLE [ConfiguracaoImpostoWelsaren] (
[CodigoLoja] int NULL DEFAULT 0,
[Imposto] decimal(18,4) NULL DEFAULT 0
)
GO
CREATE TABLE [Configurações Balcao] (
[Bloquear Pedido Pendente] varchar(100) NULL,
[Digitacao por Codigo no Touch] int NULL DEFAULT 0,
[Gravar Cancelamentos Histórico F9 Balcão] varchar(255) NULL,
[Imprimir Bar Balcão] bit NULL DEFAULT 0,
[Imprimir Conferência de Produtos ao Suspender Balcão] bit NULL DEFAULT 0,
[Imprimir Copa Balcão] bit NULL DEFAULT 0,
[Imprimir Copa10 Balcão] bit NULL DEFAULT 0,
[Imprimir Copa2 Balcão] bit NULL DEFAULT 0,
[Imprimir Copa3 Balcão] bit NULL DEFAULT 0,
[Imprimir Copa4 Balcão] bit NULL DEFAULT 0,
[Imprimir Copa5 Balcão] bit NULL DEFAULT 0,
[Imprimir Copa6 Balcão] bit NULL DEFAULT 0,
[Imprimir Copa7 Balcão] bit NULL DEFAULT 0,
[Imprimir Copa8 Balcão] bit NULL DEFAULT 0,
[Imprimir Copa9 Balcão] bit NULL DEFAULT 0,
[Imprimir Cozinha Balcão] bit NULL DEFAULT 0,
[Imprimir Tickets 1 a 1 Balcão] bit NULL DEFAULT 0,
[Imprimir Todos Produtos no Relançamento] bit NULL DEFAULT 0,
[MotivoCancelamentoTouchScreen] varchar(255) NULL,
[Não Usar Observação em Touch] bit NULL DEFAULT 0,
[Palavra Chave Ticket 1 a 1] varchar(100) NULL,
[Pedir Senha Cancelamentos F8 Balcão] bit NULL DEFAULT 0,
[Pedir Senha Cancelamentos F9 Balcão] bit NULL DEFAULT 0,
[PedirAtendenteAgente] bit NULL DEFAULT 0,
[Perguntar Nomes Recebimento Balcão] varchar(100) NULL,
[Solicitar_CPF_No_Recebimento_Touch] bit NULL DEFAULT 0,
[Usar Web Service] bit NULL DEFAULT 0,
[Balcao Imprimir Tickets1a1] decimal(18,4) NULL DEFAULT 0,
[Balcao Nao Usar Observacoes] varchar(255) NULL,
[Balcao Pedir Dados Consumidor ECF Recebimento] varchar(100) NULL
)
GO
CREATE TABLE [Configurações Boqueta] (
[Imprimir Boqueta Balcao] bit NULL DEFAULT 0,
[Imprimir Boqueta Balcao Bar] bit NULL DEFAULT 0,
[Imprimir Boqueta Balcao Copa] bit NULL DEFAULT 0,
[Imprimir Boqueta Balcao Copa 10] bit NULL DEFAULT 0,
[Imprimir Boqueta Balcao Copa 2] bit NULL DEFAULT 0,
[Imprimir Boqueta Balcao Copa 3] bit NULL DEFAULT 0,
[Imprimir Boqueta Balcao Copa 4] bit NULL DEFAULT 0,
[Imprimir Boqueta Balcao Copa 5] bit NULL DEFAULT 0,
[Imprimir Boqueta Balcao Copa 6] bit NULL DEFAULT 0,
[Imprimir Boqueta Balcao Copa 7] bit NULL DEFAULT 0,
[Imprimir Boqueta Balcao Copa 8] bit NULL DEFAULT 0,
[Imprimir Boqueta Balcao Copa 9] bit NULL DEFAULT 0,
[Imprimir Boqueta Balcao Cozinha] bit NULL DEFAULT 0,
[Imprimir Boqueta Balcao Fiscal] bit NULL DEFAULT 0,
[Imprimir Boqueta Balcao Fiscal Bar] bit NULL DEFAULT 0,
[Imprimir Boqueta Balcao Fiscal Copa] bit NULL DEFAULT 0,
[Imprimir Boqueta Balcao Fiscal Copa 10] bit NULL DEFAULT 0,
[Imprimir Boqueta Balcao Fiscal Copa 2] bit NULL DEFAULT 0,
[Imprimir Boqueta Balcao Fiscal Copa 3] bit NULL DEFAULT 0,
[Imprimir Boqueta Balcao Fiscal Copa 4] bit NULL DEFAULT 0,
[Imprimir Boqueta Balcao Fiscal Copa 5] bit NULL DEFAULT 0,
[Imprimir Boqueta Balcao Fiscal Copa 6] bit NULL DEFAULT 0,
[Imprimir Boqueta Balcao Fiscal Copa 7] bit NULL DEFAULT 0,
[Imprimir Boqueta Balcao Fiscal Copa 8] bit NULL DEFAULT 0,
[Imprimir Boqueta Balcao Fiscal Copa 9] bit NULL DEFAULT 0,
[Imprimir Boqueta Balcao Fiscal Cozinha] bit NULL DEFAULT 0,
[Imprimir Boqueta Balcao Fiscal Nenhum] bit NULL DEFAULT 0,
[Imprimir Boqueta Balcao Nenhum] bit NULL DEFAULT 0,
[Imprimir Boqueta Cartao] bit NULL DEFAULT 0,
[Imprimir Boqueta Cartao Bar] bit NULL DEFAULT 0,
[Imprimir Boqueta Cartao Copa] bit NULL DEFAULT 0,
[Imprimir Boqueta Cartao Copa 10] bit NULL DEFAULT 0,
[Imprimir Boqueta Cartao Copa 2] bit NULL DEFAULT 0,
[Imprimir Boqueta Cartao Copa 3] bit NULL DEFAULT 0,
[Imprimir Boqueta Cartao Copa 4] bit NULL DEFAULT 0,
[Imprimir Boqueta Cartao Copa 5] bit NULL DEFAULT 0,
[Imprimir Boqueta Cartao Copa 6] bit NULL DEFAULT 0,
[Imprimir Boqueta Cartao Copa 7] bit NULL DEFAULT 0,
[Imprimir Boqueta Cartao Copa 8] bit NULL DEFAULT 0,
[Imprimir Boqueta Cartao Copa 9] bit NULL DEFAULT 0,
[Imprimir Boqueta Cartao Cozinha] bit NULL DEFAULT 0,
[Imprimir Boqueta Cartao Nenhum] bit NULL DEFAULT 0,
[Imprimir Boqueta Entrega] bit NULL DEFAULT 0,
[Imprimir Boqueta Entrega Bar] bit NULL DEFAULT 0,
[Imprimir Boqueta Entrega Copa] bit NULL DEFAULT 0,
[Imprimir Boqueta Entrega Copa 10] bit NULL DEFAULT 0,
[Imprimir Boqueta Entrega Copa 2] bit NULL DEFAULT 0,
[Imprimir Boqueta Entrega Copa 3] bit NULL DEFAULT 0,
[Imprimir Boqueta Entrega Copa 4] bit NULL DEFAULT 0,
[Imprimir Boqueta Entrega Copa 5] bit NULL DEFAULT 0,
[Imprimir Boqueta Entrega Copa 6] bit NULL DEFAULT 0,
[Imprimir Boqueta Entrega Copa 7] bit NULL DEFAULT 0,
[Imprimir Boqueta Entrega Copa 8] bit NULL DEFAULT 0,
[Imprimir Boqueta Entrega Copa 9] bit NULL DEFAULT 0,
[Imprimir Boqueta Entrega Cozinha] bit NULL DEFAULT 0,
[Imprimir Boqueta Entrega Nenhum] bit NULL DEFAULT 0,
[Imprimir Boqueta Mesa] bit NULL DEFAULT 0,
[Imprimir Boqueta Mesa Bar] bit NULL DEFAULT 0,
[Imprimir Boqueta Mesa Copa] bit NULL DEFAULT 0,
[Imprimir Boqueta Mesa Copa 10] bit NULL DEFAULT 0,
[Imprimir Boqueta Mesa Copa 2] bit NULL DEFAULT 0,
[Imprimir Boqueta Mesa Copa 3] bit NULL DEFAULT 0,
[Imprimir Boqueta Mesa Copa 4] bit NULL DEFAULT 0,
[Imprimir Boqueta Mesa Copa 5] bit NULL DEFAULT 0,
[Imprimir Boqueta Mesa Copa 6] bit NULL DEFAULT 0,
[Imprimir Boqueta Mesa Copa 7] bit NULL DEFAULT 0,
[Imprimir Boqueta Mesa Copa 8] bit NULL DEFAULT 0,
[Imprimir Boqueta Mesa Copa 9] bit NULL DEFAULT 0,
[Imprimir Boqueta Mesa Cozinha] bit NULL DEFAULT 0,
[Imprimir Boqueta Mesa Nenhum] bit NULL DEFAULT 0
)
GO
CREATE TABLE [Configurações Cartão] (
[Cartão Pré Pago] varchar(100) NULL,
[Bloquear Cartão Após Venda] varchar(100) NULL,
[Busca Por Telefone na Portaria] int NULL DEFAULT 0,
[Cadastrar Mala Direta] varchar(100) NULL,
[Cadastro de Portaria] int NULL DEFAULT 0,
[Cobrar Consumação] bit NULL DEFAULT 0,
[Cobrar Serviço Sobre Consumação Mínima] varchar(100) NULL,
[Consumação Individual por Cartão] varchar(100) NULL,
[Controle de Menor Idade] int NULL DEFAULT 0,
[Enter Para Agrupamento] varchar(100) NULL,
[Entrar Mapa Sem Perguntar] varchar(100) NULL,
[Entregar na Mesa] int NULL DEFAULT 0,
[Exibir Nomes Recebimento] varchar(100) NULL,
[Foto Portaria] int NULL DEFAULT 0,
[Gerar Cartão Automático] varchar(100) NULL,
[Happy Hour Ativado] varchar(100) NULL,
[Happy Hour Fim] varchar(100) NULL,
[Happy Hour Inicio] varchar(100) NULL,
[Imprimir Conferência no Recebimento Pré Pago] varchar(100) NULL,
[Imprimir Free Pass] varchar(100) NULL,
[Imprimir Nome Cliente no Ponto Produção] varchar(100) NULL,
[Imprimir Tickets 1 a 1 Cartão] varchar(100) NULL,
[Ingresso Obrigatório Portaria] int NULL DEFAULT 0,
[Liberar Micro Terminal] varchar(100) NULL,
[Limite Consumo] varchar(100) NULL,
[Limpar Cadastro Portaria no Abatimento Pré Pago] varchar(100) NULL,
[Necessário Gerar Cartões] varchar(100) NULL,
[Numeracão Cartão Restrita Inicio] varchar(100) NULL,
[Numeração Cartão Restrita Fim] varchar(100) NULL,
[Não Cobrar Serviço Abaixo Consumação] varchar(100) NULL,
[Não Exibir Total Cartão] bit NULL DEFAULT 0,
[Palavra Chave Free Pass] varchar(255) NULL,
[RG Obrigatório Portaria] int NULL DEFAULT 0,
[Valor Consumação Homem] decimal(18,4) NULL DEFAULT 0,
[Valor Consumação Mulher] decimal(18,4) NULL DEFAULT 0,
[Valor Limite Homem] decimal(18,4) NULL DEFAULT 0,
[Valor Limite Mulher] decimal(18,4) NULL DEFAULT 0
)
GO
CREATE TABLE [Configurações Compras] (
[Atualizar Custo dos Produtos Compostos] decimal(18,4) NULL DEFAULT 0,
[Enviar Pedido Email] bit NULL DEFAULT 0,
[Nome do Email] varchar(255) NULL,
[e-mail] varchar(255) NULL,
[smtp] varchar(100) NULL,
[smtp Senha] varchar(100) NULL,
[smtp Usuario] varchar(100) NULL
)
GO
CREATE TABLE [Configurações Conta] (
[ImprimeHoraConferenciaProduto] bit NULL DEFAULT 0,
[Alertar Repique Dinheiro] varchar(100) NULL,
[Asterisco Recebe] varchar(100) NULL,
[Contra Vale Obrigatório] varchar(100) NULL,
[EnderecoAlerj] varchar(255) NULL,
[EnderecoProcon] varchar(255) NULL,
[Exibir Frações na Conta] varchar(100) NULL,
[Exibir Mensagem Troco] varchar(255) NULL,
[Exibir Primeiro Pedido] varchar(100) NULL,
[Exibir Tempo Permanência] int NULL DEFAULT 0,
[Exibir Todos Atendentes na Conta] varchar(100) NULL,
[Fechar Conta  Operador] varchar(100) NULL,
[Identifica Consumidor] int NULL DEFAULT 0,
[Imprime Cupom Como Senha Expandido] varchar(100) NULL,
[Imprime Observacao do Produto] varchar(255) NULL,
[Imprime Produto 2 Linhas] varchar(100) NULL,
[Imprimir Comprovante Pagamento] varchar(100) NULL,
[Imprimir Divisão Conta] varchar(100) NULL,
[Imprimir Frase Serviço Não Obrigatório] varchar(100) NULL,
[Imprimir Produtos Preço Zero] bit NULL DEFAULT 0,
[Imprimir Via Cliente Conta Assinada] varchar(100) NULL,
[ImprimirSomenteNomeESaldoParaRecebimentoAssinada] varchar(100) NULL,
[ImprimirValoresConferenciaConta] decimal(18,4) NULL DEFAULT 0,
[Mensagem Promocional Linha 1] varchar(255) NULL,
[Mensagem Promocional Linha 2] varchar(255) NULL,
[Mensagem Promocional Linha 3] varchar(255) NULL,
[Máximo Valor Repique] decimal(18,4) NULL DEFAULT 0,
[Não Permitir Fechamento F4] varchar(100) NULL,
[Não Permitir Fechamento F5] varchar(100) NULL,
[Número Pessoas Padrão Conta] int NULL DEFAULT 0,
[Pedir Dados Cheque] varchar(100) NULL,
[Pedir Senha Reabertura de Conta] varchar(100) NULL,
[PerguntarDesejaImprimirProdutosPontoProducao] varchar(100) NULL,
[Permitir Receber Sem Imprimir Conferência] varchar(100) NULL,
[Permitir Receber Sem Imprimir Produtos] varchar(100) NULL,
[Senha Para Receber Sem Serviço] varchar(100) NULL,
[Senha para Fechar F6] varchar(100) NULL,
[TelefoneAlerj] varchar(20) NULL,
[TelefoneProcon] varchar(20) NULL,
[Texto Identifica Consumidor] varchar(255) NULL,
[Valor Mínimo Contra Vale] decimal(18,4) NULL DEFAULT 0,
[Imprimir Tempo Permanência] bit NULL DEFAULT 0
)
GO
CREATE TABLE [Configurações Controles] (
[hora_inicio_inventario_SPED] datetime NULL,
[GeraBlocoHMensal] varchar(100) NULL,
[GeraBlocoHFev] varchar(100) NULL,
[Obrigatoriedade_Regiao] bit NULL DEFAULT 0,
[Bloqueia Produto] bit NULL DEFAULT 0,
[Bloqueia Especial] bit NULL DEFAULT 0,
[Bloqueia Motivo Almoxarifado] bit NULL DEFAULT 0,
[Bloqueia Composição] bit NULL DEFAULT 0,
[LancarDespedicioCancelamentoItem] varchar(100) NULL,
[BaixarDespedicioFechamentoCaixa] bit NULL DEFAULT 0,
[Bloqueia Unidades] varchar(100) NULL,
[Adicionar_Cliente_Assinada_com_Tecla_Enter] int NULL DEFAULT 0,
[Controle de Fidelidade] int NULL DEFAULT 0,
[Copia Dados Local] varchar(100) NULL,
[Exibir Mensagem Pendura Bloqueada Delivery] bit NULL DEFAULT 0,
[Fornecedor Obrigatório no Cadastro de Produtos] varchar(100) NULL,
[Habilita Copa 10] bit NULL DEFAULT 0,
[Habilita Copa 4] bit NULL DEFAULT 0,
[Habilita Copa 5] bit NULL DEFAULT 0,
[Habilita Copa 6] bit NULL DEFAULT 0,
[Habilita Copa 7] bit NULL DEFAULT 0,
[Habilita Copa 8] bit NULL DEFAULT 0,
[Habilita Copa 9] bit NULL DEFAULT 0,
[ImprimirBandeiraCartaoNoPagamentoDoCupomFiscal] bit NULL DEFAULT 0,
[Não Usar Tela Balcão] bit NULL DEFAULT 0,
[Não Usar Tela Cartão] bit NULL DEFAULT 0,
[Não Usar Tela Delivery] bit NULL DEFAULT 0,
[Não Usar Tela Mesas] bit NULL DEFAULT 0,
[Permitir Alterar Preço Compra Produto Composto] decimal(18,4) NULL DEFAULT 0,
[Receber_Com_Enter_telas_Touch] varchar(100) NULL,
[Solicitar_Sangria] bit NULL DEFAULT 0,
[Teclado_Virtual_Para_Buscar_Cliente_Assinada] int NULL DEFAULT 0,
[Usar Busca de Cliente por Loja] bit NULL DEFAULT 0,
[Valor_Sangria] decimal(18,4) NULL DEFAULT 0,
[contabilizar_ticket_medio_produto] decimal(18,4) NULL DEFAULT 0,
[senha_teclado_virtual] int NULL DEFAULT 0,
[ticket_medio_na_tela] decimal(18,4) NULL DEFAULT 0,
[NFe Reclassificacao Caixa] bit NULL DEFAULT 0,
[Bloqueio Vendas] bit NULL DEFAULT 0,
[Bloqueio Pedido Vendas] bit NULL DEFAULT 0,
[Bloqueio Balcao] bit NULL DEFAULT 0,
[Antecedencia Dias PV] bit NULL DEFAULT 0,
[Dias Antecedencia PV] int NULL DEFAULT 0,
[Nao Usar Orcamento] bit NULL DEFAULT 0,
[Nao Usar Pedido Venda] bit NULL DEFAULT 0,
[Impressao Cotacao Vendas ECF] bit NULL,
[EntradaMercadoriaBaixarXMLNFe] bit NULL DEFAULT 0,
[EntradaMercadoriaValidarNFeOnline] bit NULL DEFAULT 0
)
GO
CREATE TABLE [Configurações Convenio09] (
[TransmitirDadosReducaoZSefaz] decimal(18,4) NULL DEFAULT 0,
[ProgramarHorarioVeraoImpressoraFiscal] varchar(20) NULL,
[AtivaGuilhotinaFechamentoCupom] bit NULL DEFAULT 0,
[ImprimeCupomAdicionalFechamento] bit NULL DEFAULT 0,
[Ativar Guilhotinha Fechamento Cupom] bit NULL DEFAULT 0
)
GO
CREATE TABLE [Configurações Entrega] (
[Ja Converteu Taxa de Entrega em Quantidade] decimal(18,4) NULL DEFAULT 0,
[Taxa de Entrega por Quantidade] decimal(18,4) NULL DEFAULT 0,
[EP_MSG_CUPOM_CLIENTE] varchar(100) NULL,
[EP_SINAL_MINIMO_OBRIGATORIO] decimal(18,4) NULL DEFAULT 0,
[Alerta Historico Cliente] varchar(255) NULL,
[Avisar Aniversariante do Mes] int NULL DEFAULT 0,
[Avisar Cliente Inativo] bit NULL DEFAULT 0,
[Avisar Pontos do Cliente] decimal(18,4) NULL DEFAULT 0,
[Esta é a Central] varchar(100) NULL,
[Habilitar Entrega Programada] bit NULL DEFAULT 0,
[Habilitar Pedido em Espera] bit NULL DEFAULT 0,
[Identificador de Chamadas] varchar(100) NULL DEFAULT 0,
[Imprimir Comprovante Troco no Caixa] bit NULL DEFAULT 0,
[Imprimir Cupom na Expedição] bit NULL DEFAULT 0,
[Imprimir Dados Cliente no Pedido] bit NULL DEFAULT 0,
[Imprimir Produtos Desagrupados] bit NULL DEFAULT 0,
[Imprimir Todos Produtos no Relançamento] bit NULL DEFAULT 0,
[Imprimir_Conferencia_Expedicao_Pedido] bit NULL DEFAULT 0,
[Imprimir_Conferencia_Finalizacao] bit NULL DEFAULT 0,
[Muda Cor Faltando Quanto para Hora Combinada] decimal(18,4) NULL DEFAULT 0,
[Muda Cor Faltando Quanto para Padrão] decimal(18,4) NULL DEFAULT 0,
[Numero Loja Central] int NULL DEFAULT 0,
[Numero de Pedidos Entregue no Tempo Padrão] int NULL DEFAULT 0,
[Nº Dias Cliente Inativo] int NULL DEFAULT 0,
[Pedir Cartão de Crédito do Cliente] bit NULL DEFAULT 0,
[Pedir Operador] bit NULL DEFAULT 0,
[Quantidade Taxa Entrega Padrao] decimal(18,4) NULL DEFAULT 0,
[Serial Identificador] varchar(100) NULL,
[Taxa Entrega] varchar(100) NULL,
[Taxa Entrega Porcentagem] decimal(18,4) NULL DEFAULT 0,
[Tempo Adicional para Pedidos] varchar(100) NULL,
[Tempo Entrega Padrão] varchar(100) NULL,
[Tempo Limite Padrão] decimal(18,4) NULL DEFAULT 0,
[Tempo Retorno Entregador] int NULL DEFAULT 0,
[Usar Cadastro de Bairros] bit NULL DEFAULT 0,
[Usar Cadastro de Ruas e CEP] bit NULL DEFAULT 0,
[Usar Central de Entregas] bit NULL DEFAULT 0,
[Usar Controle de Tempo de Pedidos] bit NULL DEFAULT 0,
[Codigo] float NULL DEFAULT 0,
[Forma de Pagamento] varchar(100) NULL,
[Nome Cartão] varchar(100) NULL,
[Nome Ticket] varchar(100) NULL,
[Valor] decimal(18,4) NULL DEFAULT 0,
[PagamentoTef] varchar(100) NULL,
[Não Imprimir Cupom Entregador] bit NULL DEFAULT 0
)
GO
CREATE TABLE [Configurações Fechamento Caixa] (
[DataNFeInsumo] datetime NULL,
[Zerar Numero Cupom] decimal(18,4) NULL DEFAULT 0,
[Caixa] int NULL DEFAULT 0,
[GerarArquivoFechamentoMDB] bit NULL DEFAULT 0,
[Arquivo] text NULL,
[Atualizar Preço de Compra na Importação] decimal(18,4) NULL DEFAULT 0,
[Baixar Estoque Local] varchar(100) NULL,
[Conciliação Caixa] int NULL DEFAULT 0,
[Controle de Envio de Fechamento Para Central] int NULL DEFAULT 0,
[Copia 2 FTP] varchar(100) NULL,
[Copia 3 FTP] varchar(100) NULL,
[Copia Subdiretorio 2 FTP] varchar(100) NULL,
[Copia Subdiretorio 3 FTP] varchar(100) NULL,
[FTP] varchar(100) NULL,
[Fechamento Arquivo] text NULL,
[GeraNFeReclassProd] varchar(100) NULL,
[Imprime Zera Caixa] bit NULL DEFAULT 0,
[Imprimir Detalhes de Assinadas] varchar(255) NULL,
[Imprimir Detalhes de Comissoes] varchar(255) NULL,
[Imprimir Detalhes de Contas Canceladas] varchar(255) NULL,
[Imprimir Detalhes de Contas Reimpressas] varchar(255) NULL,
[Imprimir Detalhes de Cortesias] varchar(255) NULL,
[Imprimir Detalhes de Créditos] varchar(255) NULL,
[Imprimir Detalhes de Cupons Recebidos] varchar(255) NULL,
[Imprimir Detalhes de Produtos Cancelados] varchar(255) NULL,
[Imprimir Detalhes de Produtos Vendidos] varchar(255) NULL,
[Imprimir Detalhes de Produtos Vendidos Código] int NULL DEFAULT 0,
[Imprimir Detalhes de Produtos Vendidos Fornecedores] varchar(255) NULL,
[Imprimir Detalhes de Sangrias] varchar(255) NULL,
[Imprimir Detalhes de Ticket Medio] varchar(255) NULL,
[Imprimir Detalhes de Total de Vendas por Setor] bit NULL DEFAULT 0,
[Imprimir Detalhes de Venda Hora] varchar(255) NULL,
[Manter Vendas Local] varchar(100) NULL,
[Numero de Fechamentos Pendentes Permitido] int NULL DEFAULT 0,
[Não Visualizar Fechamento] varchar(100) NULL,
[Permitir Preenchimento do Bordero Automatico] varchar(100) NULL,
[Reduzido] varchar(100) NULL,
[Subdiretorio FTP] varchar(100) NULL,
[Limite Bloqueio Abertura] int NULL DEFAULT 0,
[Tipo Bloqueio Abertura] int NULL DEFAULT 0
)
GO
CREATE TABLE [CONFIG_EMAIL] (
[SERVIDOR] varchar(100) NULL,
[REMETENTE] varchar(100) NULL,
[USUARIO] varchar(100) NULL,
[SENHA] varchar(100) NULL,
[PORTA] int NULL,
[SSL] bit NULL DEFAULT 0,
[OPERADOR] varchar(100) NULL,
[EnviarCopiaEmailParaCentral] bit NULL DEFAULT 0,
[EmailDestinatarioTestes] varchar(255) NULL
)
GO
CREATE TABLE [Configurações Fidelidade] (
[Servidor] varchar(100) NULL,
[Banco] varchar(100) NULL,
[Usuario] varchar(100) NULL,
[Senha] varchar(100) NULL
)
GO
CREATE TABLE [Configurações Financeiro] (
[Usar Controle Financeiro] bit NULL DEFAULT 0
)
GO
CREATE TABLE [Configurações Fiscais] (
[NumNFe] varchar(100) NULL,
[MultiplosPISeCOFINSporProduto] decimal(18,4) NULL DEFAULT 0
)
GO
CREATE TABLE [Configurações Geral] (
[CFOP Substituicao] varchar(100) NULL,
[CFOP Tributado] varchar(100) NULL,
[cfop_servico] varchar(100) NULL,
[Versão Sistema] varchar(100) NULL,
[Nº Loja] int NULL DEFAULT 0,
[Serie BNF] varchar(100) NULL,
[Numero Inicio BNF] int NULL DEFAULT 0,
[Numero Fim BNF] int NULL DEFAULT 0,
[simples estadual] bit NULL DEFAULT 0,
[Bairro] varchar(100) NULL,
[CFOP Cortesia] varchar(100) NULL,
[CFOP Devolucao] varchar(100) NULL,
[CIB] varchar(100) NULL,
[ConcessaoDF] varchar(100) NULL,
[DDD] varchar(100) NULL,
[Email] varchar(255) NULL,
[EnderecoCliFinalNaNfeRetornoComodato] varchar(255) NULL,
[EnderecoCliFinalNaNfeRetornoConsignacao] varchar(255) NULL,
[Galetos] varchar(100) NULL,
[Mensagem Simples ICMS] varchar(255) NULL,
[Mensagem Simples ICMS 2] varchar(255) NULL,
[Natureza Operacao] varchar(100) NULL,
[Nota Fiscal Avulsa] varchar(100) NULL,
[País] varchar(100) NULL,
[Pedir Dados Consumidor ECF] varchar(100) NULL,
[Pedir Dados Consumidor NFD] varchar(100) NULL,
[Sodexho] varchar(100) NULL,
[Subserie BNF] varchar(100) NULL
)
GO
CREATE TABLE [Configurações MelneLix] (
[Usuario] varchar(100) NULL,
[Senha] varchar(100) NULL,
[UsuarioProxy] varchar(100) NULL,
[SenhaProxy] varchar(100) NULL,
[DominioProxy] varchar(100) NULL
)
GO
CREATE TABLE [Configurações Monitor] (
[Imprimir Monitor Balcao] bit NULL DEFAULT 0,
[Imprimir Monitor Balcao Bar] bit NULL DEFAULT 0,
[Imprimir Monitor Balcao Copa] bit NULL DEFAULT 0,
[Imprimir Monitor Balcao Copa 10] bit NULL DEFAULT 0,
[Imprimir Monitor Balcao Copa 2] bit NULL DEFAULT 0,
[Imprimir Monitor Balcao Copa 3] bit NULL DEFAULT 0,
[Imprimir Monitor Balcao Copa 4] bit NULL DEFAULT 0,
[Imprimir Monitor Balcao Copa 5] bit NULL DEFAULT 0,
[Imprimir Monitor Balcao Copa 6] bit NULL DEFAULT 0,
[Imprimir Monitor Balcao Copa 7] bit NULL DEFAULT 0,
[Imprimir Monitor Balcao Copa 8] bit NULL DEFAULT 0,
[Imprimir Monitor Balcao Copa 9] bit NULL DEFAULT 0,
[Imprimir Monitor Balcao Cozinha] bit NULL DEFAULT 0,
[Imprimir Monitor Balcao Nenhum] bit NULL DEFAULT 0,
[Imprimir Monitor Cartao] bit NULL DEFAULT 0,
[Imprimir Monitor Cartao Bar] bit NULL DEFAULT 0,
[Imprimir Monitor Cartao Copa] bit NULL DEFAULT 0,
[Imprimir Monitor Cartao Copa 10] bit NULL DEFAULT 0,
[Imprimir Monitor Cartao Copa 2] bit NULL DEFAULT 0,
[Imprimir Monitor Cartao Copa 3] bit NULL DEFAULT 0,
[Imprimir Monitor Cartao Copa 4] bit NULL DEFAULT 0,
[Imprimir Monitor Cartao Copa 5] bit NULL DEFAULT 0,
[Imprimir Monitor Cartao Copa 6] bit NULL DEFAULT 0,
[Imprimir Monitor Cartao Copa 7] bit NULL DEFAULT 0,
[Imprimir Monitor Cartao Copa 8] bit NULL DEFAULT 0,
[Imprimir Monitor Cartao Copa 9] bit NULL DEFAULT 0,
[Imprimir Monitor Cartao Cozinha] bit NULL DEFAULT 0,
[Imprimir Monitor Cartao Nenhum] bit NULL DEFAULT 0,
[Imprimir Monitor Entrega] bit NULL DEFAULT 0,
[Imprimir Monitor Entrega Bar] bit NULL DEFAULT 0,
[Imprimir Monitor Entrega Copa] bit NULL DEFAULT 0,
[Imprimir Monitor Entrega Copa 10] bit NULL DEFAULT 0,
[Imprimir Monitor Entrega Copa 2] bit NULL DEFAULT 0,
[Imprimir Monitor Entrega Copa 3] bit NULL DEFAULT 0,
[Imprimir Monitor Entrega Copa 4] bit NULL DEFAULT 0,
[Imprimir Monitor Entrega Copa 5] bit NULL DEFAULT 0,
[Imprimir Monitor Entrega Copa 6] bit NULL DEFAULT 0,
[Imprimir Monitor Entrega Copa 7] bit NULL DEFAULT 0,
[Imprimir Monitor Entrega Copa 8] bit NULL DEFAULT 0,
[Imprimir Monitor Entrega Copa 9] bit NULL DEFAULT 0,
[Imprimir Monitor Entrega Cozinha] bit NULL DEFAULT 0,
[Imprimir Monitor Entrega Nenhum] bit NULL DEFAULT 0,
[Imprimir Monitor Mesa] bit NULL DEFAULT 0,
[Imprimir Monitor Mesa Bar] bit NULL DEFAULT 0,
[Imprimir Monitor Mesa Copa] bit NULL DEFAULT 0,
[Imprimir Monitor Mesa Copa 10] bit NULL DEFAULT 0,
[Imprimir Monitor Mesa Copa 2] bit NULL DEFAULT 0,
[Imprimir Monitor Mesa Copa 3] bit NULL DEFAULT 0,
[Imprimir Monitor Mesa Copa 4] bit NULL DEFAULT 0,
[Imprimir Monitor Mesa Copa 5] bit NULL DEFAULT 0,
[Imprimir Monitor Mesa Copa 6] bit NULL DEFAULT 0,
[Imprimir Monitor Mesa Copa 7] bit NULL DEFAULT 0,
[Imprimir Monitor Mesa Copa 8] bit NULL DEFAULT 0,
[Imprimir Monitor Mesa Copa 9] bit NULL DEFAULT 0,
[Imprimir Monitor Mesa Cozinha] bit NULL DEFAULT 0,
[Imprimir Monitor Mesa Nenhum] bit NULL DEFAULT 0,
[Bar] decimal(18,4) NULL DEFAULT 0,
[Cozinha] decimal(18,4) NULL DEFAULT 0,
[Nenhum] decimal(18,4) NULL DEFAULT 0,
[Copa] decimal(18,4) NULL DEFAULT 0,
[Copa2] decimal(18,4) NULL DEFAULT 0,
[Copa3] decimal(18,4) NULL DEFAULT 0,
[Copa4] decimal(18,4) NULL DEFAULT 0,
[Copa5] decimal(18,4) NULL DEFAULT 0,
[Copa6] decimal(18,4) NULL DEFAULT 0,
[Copa7] decimal(18,4) NULL DEFAULT 0,
[Copa8] decimal(18,4) NULL DEFAULT 0,
[Copa9] decimal(18,4) NULL DEFAULT 0,
[Copa10] decimal(18,4) NULL DEFAULT 0,
[Bar S] decimal(18,4) NULL DEFAULT 0,
[Cozinha S] decimal(18,4) NULL DEFAULT 0,
[Nenhum S] decimal(18,4) NULL DEFAULT 0,
[Copa S] decimal(18,4) NULL DEFAULT 0,
[Copa2 S] decimal(18,4) NULL DEFAULT 0,
[Copa3 S] decimal(18,4) NULL DEFAULT 0,
[Copa4 S] decimal(18,4) NULL DEFAULT 0,
[Copa5 S] decimal(18,4) NULL DEFAULT 0,
[Copa6 S] decimal(18,4) NULL DEFAULT 0,
[Copa7 S] decimal(18,4) NULL DEFAULT 0,
[Copa8 S] decimal(18,4) NULL DEFAULT 0,
[Copa9 S] decimal(18,4) NULL DEFAULT 0,
[Copa10 S] decimal(18,4) NULL DEFAULT 0
)
GO
CREATE TABLE [Configurações Multilojas] (
[Atualizar Preço de Compra na Transferencia] decimal(18,4) NULL DEFAULT 0,
[Bloquear Cadastro de Ruas e CEP] varchar(10) NULL,
[Cadastro Produtos Não Importar Adicionais] int NULL DEFAULT 0,
[Cadastro Produtos Não Importar Codigo Referencia] int NULL DEFAULT 0,
[Cadastro Produtos Não Importar Fornecedor] int NULL DEFAULT 0,
[Cadastro Produtos Não Importar Local Impressão] int NULL DEFAULT 0,
[Cadastro Produtos Não Importar Mais Vendidos] int NULL DEFAULT 0,
[Cadastro Produtos Não Importar Nao Exibir Cardapio] int NULL DEFAULT 0,
[Cadastro Produtos Não Importar Ordenação Touch] int NULL DEFAULT 0,
[Cadastro Produtos Não Importar Preço Venda] decimal(18,4) NULL DEFAULT 0,
[Cadastro Produtos Não Importar Promoções] int NULL DEFAULT 0,
[Cadastro Produtos Não Importar Tributos] decimal(18,4) NULL DEFAULT 0,
[EmailNotificacao] varchar(255) NULL,
[EmailNotificacaoPorta] varchar(10) NULL,
[EmailNotificacaoRemetente] varchar(255) NULL,
[EmailNotificacaoSSL] varchar(255) NULL,
[EmailNotificacaoSenha] varchar(255) NULL,
[EmailNotificacaoServidor] varchar(255) NULL,
[Envia Arquivo XML] bit NULL DEFAULT 0,
[Gerar Contas a Pagar na Transferência de Mercadorias] bit NULL DEFAULT 0,
[Grupo Franquia] varchar(100) NULL,
[Importar Pontos Cliente] decimal(18,4) NULL DEFAULT 0,
[Importar Tabela Caixa] int NULL DEFAULT 0,
[Importar Tabela Cartoes Ocorrencias] int NULL DEFAULT 0,
[Importar Tabela Cartoes Pagos] decimal(18,4) NULL DEFAULT 0,
[Importar Tabela Comissao] decimal(18,4) NULL DEFAULT 0,
[Importar Tabela Conciliacao de Caixa] int NULL DEFAULT 0,
[Importar Tabela Conta Cancelada] bit NULL DEFAULT 0,
[Importar Tabela Conta Corrente Assinada] int NULL DEFAULT 0,
[Importar Tabela Conta Reimpressa] int NULL DEFAULT 0,
[Importar Tabela Contra Vale Emitido] int NULL DEFAULT 0,
[Importar Tabela Desconto] decimal(18,4) NULL DEFAULT 0,
[Importar Tabela Giro de Mesa] int NULL DEFAULT 0,
[Importar Tabela Inventario] int NULL DEFAULT 0,
[Importar Tabela Livro Fiscal] int NULL DEFAULT 0,
[Importar Tabela Mapa Resumo] int NULL DEFAULT 0,
[Importar Tabela Pedido Cancelado] bit NULL DEFAULT 0,
[Importar Tabela Produto] int NULL DEFAULT 0,
[Importar Tabela Sangrias] decimal(18,4) NULL DEFAULT 0,
[Importar Tabela Transferencia Mesa] int NULL DEFAULT 0,
[Replicacao_Por_Loja] int NULL DEFAULT 0,
[Replicacao_Por_Mix] varchar(100) NULL,
[ReplicarCadastro] varchar(100) NULL,
[MultiLojas Gerar Contas Pagar Transferencia Mercadoria] varchar(100) NULL,
[MultiLojas Importar Tabela Cartao Ocorrencia] decimal(18,4) NULL DEFAULT 0,
[MultiLojas Nao Importar Preco Venda Estoque] decimal(18,4) NULL DEFAULT 0,
[MultiLojas Importar Importar Ponto Cliente] int NULL DEFAULT 0,
[MultiLojas Atualiza Preco Compra Tranferencia] decimal(18,4) NULL DEFAULT 0,
[Multilojas ReplicaLoja] int NULL DEFAULT 0,
[Multilojas ReplicaMix] varchar(100) NULL,
[MultiLojas ReplicarCadastro] varchar(100) NULL
)
GO
CREATE TABLE [Configurações Periféricos] (
[Porta ECF] varchar(100) NULL DEFAULT 0,
[Modelo ECF] varchar(100) NULL,
[Checar Venda Bruta] bit NULL DEFAULT 0,
[Caminho TEF Discado] varchar(255) NULL,
[Caminho TEF Dedicado] varchar(255) NULL,
[Número Vias TEF] int NULL DEFAULT 0,
[Caminho TEF Hipercard] varchar(255) NULL,
[BalancaProtoloco] varchar(100) NULL,
[Balança Bits de Dados] varchar(100) NULL,
[Balança Bits de Parada] varchar(100) NULL,
[Balança Bits por Segundo] varchar(100) NULL,
[Balança Paridade] varchar(100) NULL,
[Balança Porta Serial] varchar(10) NULL,
[CaminhoArquivoIntegracaoCatraca] text NULL,
[CodigoEmpresaTEF] varchar(100) NULL,
[Controle Abertura Gaveta] int NULL DEFAULT 0,
[Dividir Vários Cupons Para Cartão Crédito] varchar(100) NULL,
[ECF Restaurante] varchar(100) NULL,
[Emitir Z Fechamento Caixa] bit NULL DEFAULT 0,
[G-ECF Remoto] varchar(100) NULL,
[IPServidorTEF] varchar(100) NULL,
[Imprimir Conferência Produtos] varchar(100) NULL,
[ImprimirRelatoriosImpressoraCaixa] bit NULL DEFAULT 0,
[MascaraIntegracaoCatraca] varchar(100) NULL,
[Modelo Display Torre Cliente] varchar(100) NULL,
[Modelo Etiqueta Balança] varchar(100) NULL,
[Modelo Gaveta] varchar(100) NULL,
[Modelo PinPad Pendura] varchar(100) NULL,
[Não Aceitar Preço Zero] bit NULL DEFAULT 0,
[Não Imprimir Código Interno Cupom] int NULL DEFAULT 0,
[RecebimentoComanda] varchar(100) NULL,
[Senha Abertura Gaveta] varchar(100) NULL,
[Serial Display Torre Cliente] varchar(100) NULL,
[Serial PinPad Pendura] varchar(100) NULL,
[TEF Dedicado] varchar(100) NULL,
[Série ECF] varchar(100) NULL
)
GO
CREATE TABLE [Configurações Rede] (
[Seletor de Webservice] varchar(100) NULL,
[Usar Web Service] bit NULL DEFAULT 0,
[Bloquear Pedido Pendente] varchar(100) NULL,
[Digitacao por Codigo no Touch] int NULL DEFAULT 0,
[Gravar Cancelamentos Histórico F9 Balcão] varchar(255) NULL,
[Imprimir Bar Balcão] bit NULL DEFAULT 0,
[Imprimir Conferência de Produtos ao Suspender Balcão] bit NULL DEFAULT 0,
[Imprimir Copa Balcão] bit NULL DEFAULT 0,
[Imprimir Copa10 Balcão] bit NULL DEFAULT 0,
[Imprimir Copa2 Balcão] bit NULL DEFAULT 0,
[Imprimir Copa3 Balcão] bit NULL DEFAULT 0,
[Imprimir Copa4 Balcão] bit NULL DEFAULT 0,
[Imprimir Copa5 Balcão] bit NULL DEFAULT 0,
[Imprimir Copa6 Balcão] bit NULL DEFAULT 0,
[Imprimir Copa7 Balcão] bit NULL DEFAULT 0,
[Imprimir Copa8 Balcão] bit NULL DEFAULT 0,
[Imprimir Copa9 Balcão] bit NULL DEFAULT 0,
[Imprimir Cozinha Balcão] bit NULL DEFAULT 0,
[Imprimir Tickets 1 a 1 Balcão] bit NULL DEFAULT 0,
[Imprimir Todos Produtos no Relançamento] bit NULL DEFAULT 0,
[MotivoCancelamentoTouchScreen] varchar(255) NULL,
[Não Usar Observação em Touch] bit NULL DEFAULT 0,
[Palavra Chave Ticket 1 a 1] decimal(18,4) NULL DEFAULT 0,
[Pedir Senha Cancelamentos F8 Balcão] bit NULL DEFAULT 0,
[Pedir Senha Cancelamentos F9 Balcão] bit NULL DEFAULT 0,
[PedirAtendenteAgente] bit NULL DEFAULT 0,
[Perguntar Nomes Recebimento Balcão] varchar(100) NULL,
[Solicitar_CPF_No_Recebimento_Touch] bit NULL DEFAULT 0
)
GO
CREATE TABLE [Configurações Usuarios] (
[Codigo] float NULL DEFAULT 0,
[Operador] varchar(100) NULL,
[Caixa] int NULL DEFAULT 0,
[Data Atualização] datetime NULL
)
GO
CREATE TABLE [Configurações Vendas] (
[Regime Especial] bit NULL DEFAULT 0,
[Aplicar Desconto Padrão Somente Subtotal] decimal(18,4) NULL DEFAULT 0,
[Baixar Estoque On Line] varchar(100) NULL,
[Bloquear Enter Para Mapa] varchar(100) NULL,
[Busca Padrão Pendura] varchar(100) NULL,
[Checar Importação Clientes] int NULL DEFAULT 0,
[Checar Importação Funcionários] int NULL DEFAULT 0,
[Checar Importação Tabela Produtos] int NULL DEFAULT 0,
[Cobrar Frações Pelo Preço Maior] decimal(18,4) NULL DEFAULT 0,
[Cobrar Serviço] bit NULL DEFAULT 0,
[Controle de Tablita] int NULL DEFAULT 0,
[Cortesia Exclusiva] varchar(100) NULL,
[Enter Para Cardápio] varchar(100) NULL,
[GravarServicoComoProduto] varchar(100) NULL,
[ImpressaoPendente] varchar(100) NULL,
[Imprimir Cabeçalho Nos Pedidos] varchar(100) NULL,
[Imprimir Comprovante Cancelamento F9] varchar(100) NULL,
[Imprimir Comprovante de Transferência de Item] varchar(100) NULL,
[Imprimir Comprovante de Transferência de Mesa/Cartão] bit NULL DEFAULT 0,
[Numeração Mesa Restrita Fim] varchar(100) NULL,
[Numeração Mesa Restrita Inicio] varchar(100) NULL,
[Não Arrendondar 1/3 Relatórios] bit NULL DEFAULT 0,
[Não Carrega Ultimo Atendente] varchar(100) NULL,
[Não Imprimir Produtos F3] varchar(100) NULL,
[Número Dias Conta Assinada] int NULL DEFAULT 0,
[Ocultar Detalhes Mapa] varchar(255) NULL,
[Optar Por Repique] varchar(100) NULL,
[Pede Senha do Atendente] varchar(100) NULL,
[Pedir Atendente] varchar(100) NULL,
[Pedir Senha para Transferência de Item] varchar(100) NULL,
[PedirSomenteCPF] varchar(20) NULL,
[Procurar Observação Pelo Código] int NULL DEFAULT 0,
[RS_Obriga_ID_Consumidor] int NULL DEFAULT 0,
[Senha Para Cancelamentos] varchar(100) NULL,
[Senha Para Conta Assinada] varchar(100) NULL,
[Senha Para Cortesia] varchar(100) NULL,
[Tecla de Atalho sem Quantidade] decimal(18,4) NULL DEFAULT 0,
[Texto Serviço] varchar(255) NULL,
[Trazer Itens Como Transferidos] varchar(100) NULL,
[Usar Leitor Código Barras] float NULL DEFAULT 0,
[Usar Observações por Subgrupo] varchar(255) NULL,
[Valor Serviço] decimal(18,4) NULL DEFAULT 0
)
GO
CREATE TABLE [ConfiguracoesFidelidadeWEB] (
[TokenServico] varchar(100) NULL,
[RedeNome] varchar(100) NULL,
[DominioId] int NULL DEFAULT 0,
[LojaIdFidelidade] decimal(18,4) NULL DEFAULT 0,
[AbrirTelaFidelidadeWebAutomaticamente] bit NULL DEFAULT 0,
[DiasParaConsultarPontos] decimal(18,4) NULL DEFAULT 0,
[EnderecoServico] varchar(255) NULL,
[ExpiracaoPonto] decimal(18,4) NULL DEFAULT 0,
[FatorConversaoPontoCompra] decimal(18,4) NULL DEFAULT 0,
[FidelidadeWeb] bit NULL DEFAULT 0,
[ImprimirSaldo] bit NULL DEFAULT 0,
[PontoDobroSemanaAniversario] bit NULL DEFAULT 0,
[SaldoPontoRecebimento] bit NULL DEFAULT 0,
[TempoChecagemEnvioPontoPendencia] int NULL DEFAULT 0
)
GO
CREATE TABLE [ConfiguracoesSat] (
[ImagemLogomarca] varchar(100) NULL,
[CodigoAtivacao] varchar(100) NULL,
[AssinaturaDigitalCNPJ] varchar(20) NULL,
[SSID] int NULL DEFAULT 0,
[codigo] float NULL DEFAULT 0,
[lanDNS1] varchar(100) NULL,
[lanDNS2] varchar(100) NULL,
[lanGW] varchar(100) NULL,
[lanIP] varchar(100) NULL,
[lanMask] varchar(100) NULL,
[proxy] varchar(100) NULL,
[proxy_ip] varchar(100) NULL,
[proxy_porta] varchar(100) NULL,
[proxy_senha] varchar(100) NULL,
[proxy_user] varchar(100) NULL,
[seg] varchar(100) NULL,
[tipoInter] int NULL DEFAULT 0,
[tipoLan] varchar(50) NULL,
[AmbienteTestes] bit NULL DEFAULT 0,
[ApresentarTextoLeiOlhoNoImposto] bit NULL DEFAULT 0,
[ArquivoConfig] text NULL,
[AssinaturaDigitalHomologacao] varchar(100) NULL,
[CaminhoBackupExtratos] varchar(255) NULL,
[CaminhoRetornoExtratos] varchar(255) NULL,
[CnpjEmpresaDesenvolvedora] varchar(20) NULL,
[CnpjEmpresaDesenvolvedoraHomologacao] varchar(20) NULL,
[CodigoModelo] varchar(50) NULL,
[DNS1] varchar(100) NULL,
[DNS2] varchar(100) NULL,
[ExibeLogomarca] bit NULL DEFAULT 0,
[Gateway] varchar(100) NULL,
[IP] varchar(100) NULL,
[Mascara] varchar(100) NULL,
[Modelo] varchar(50) NULL,
[NomeDLL] varchar(100) NULL,
[NomeRedeSemFio] varchar(100) NULL,
[PathLogo] varchar(255) NULL,
[PerguntarImpressoReduzido] bit NULL DEFAULT 0,
[ProxyIP] varchar(100) NULL,
[ProxyPorta] int NULL DEFAULT 0,
[ProxySenha] varchar(100) NULL,
[ProxyTipo] int NULL DEFAULT 0,
[ProxyUsuario] varchar(100) NULL,
[Seguranca] varchar(100) NULL,
[Senha] varchar(100) NULL,
[TipoInterfaceRede] varchar(50) NULL,
[VersaoLayout] varchar(10) NULL
)
GO
CREATE TABLE [ConfiguracoesSocioTorcedor] (
[Habilitado] bit NULL DEFAULT 0,
[GravarLog] bit NULL DEFAULT 0,
[CaminhoIntegracao] varchar(255) NULL,
[NomeArquivoAssociado] varchar(100) NULL,
[NomeArquivoProduto] varchar(100) NULL,
[ServidorFTP] varchar(100) NULL,
[Porta] varchar(10) NULL,
[Usuario] varchar(100) NULL,
[Senha] varchar(255) NULL,
[CaminhoSaidaIntegracao] varchar(255) NULL
)
GO
CREATE TABLE [ConfiguracoesTef] (
[NomeTef] varchar(100) NULL,
[TefSelecionado] bit NULL DEFAULT 0,
[CodigoLoja] int NULL DEFAULT 0,
[Estabelecimento] varchar(100) NULL,
[HabilitarCieloPremia] bit NULL DEFAULT 0,
[Id] int IDENTITY(1,1) NOT NULL,
[NumeroTerminal] int NULL DEFAULT 0,
[NumeroVias] int NULL DEFAULT 0,
[PermitirCreditoParcelado] bit NULL DEFAULT 0,
[Porta] int NULL DEFAULT 0,
[Protocolo] varchar(100) NULL,
[Servidor] varchar(100) NULL,
CONSTRAINT [PK_ConfiguracoesTef] PRIMARY KEY ([Id])
)
GO
CREATE TABLE [Conta Corrente Assinada] (
[Data Operação] datetime NULL,
[Data Caixa] datetime NULL,
[Entrada] decimal(18,4) NULL DEFAULT 0,
[Saida] decimal(18,4) NULL DEFAULT 0,
[Saldo] decimal(18,4) NULL,
[Nº Cupom] int NULL,
[Nº Caixa] int NULL,
[Loja] int NULL,
[Período] varchar(100) NULL,
[Nº Caixa Unificado] int NULL,
[Data Movimento] datetime NULL,
[COO] int NULL,
[Ordem Nota Fiscal] int NULL,
[Deletado] bit NULL DEFAULT 0,
[Gravar em Moviment] bit NULL DEFAULT 0,
[Entrega_Programada] bit NULL DEFAULT 0,
[CANCELAMENTO_VINCULADO] varchar(100) NULL,
[Código Cliente] int NULL,
[Loja Cliente] varchar(100) NULL,
[Nº Fechamento] int NULL,
[N Controle] int NULL,
[Pre Pago] bit NULL DEFAULT 0,
[GuidNfe] varchar(50) NULL,
[Limite] varchar(100) NULL,
[Não aceitar Pendura] varchar(100) NULL,
[Telefone] varchar(20) NULL,
[Cartao] decimal(18,4) NULL,
[Código Pagamento] int NULL,
[Desconto] decimal(18,4) NULL,
[Forma Pagamento] varchar(100) NULL,
[Marcar] bit NULL DEFAULT 0,
[Nº Cupom Entrega] int NULL,
[Subtotal] decimal(18,4) NULL,
[Taxa Entrega] varchar(100) NULL,
[Ticket] bit NULL DEFAULT 0,
[Tipo Pagamento] bit NULL DEFAULT 0,
[Valor Original] decimal(18,4) NULL,
[Bairro] varchar(100) NULL,
[CEP] varchar(10) NULL,
[CGC] varchar(100) NULL,
[CNPJ Empresa] varchar(20) NULL,
[CPF] varchar(20) NULL,
[Cartão de Crédito] varchar(100) NULL,
[Cheque Sem Fundo] varchar(100) NULL,
[Cidade] varchar(100) NULL,
[Cliente Especial] varchar(100) NULL,
[Complemento] varchar(255) NULL,
[Contador CEP] int NULL,
[Código Externo] int NULL,
[Código Segurança Cartão] decimal(18,4) NULL,
[Código Setor Empresa] int NULL,
[Código Tipo Funcionário] int NULL,
[DDD] varchar(100) NULL,
[Data Atualização] datetime NULL,
[Data Nascimento] datetime NULL,
[E-mail] varchar(255) NULL,
[Endereço] varchar(255) NULL,
[Estado] varchar(50) NULL,
[Fax] varchar(20) NULL,
[Fidelidade] varchar(100) NULL,
[Homem] bit NULL DEFAULT 0,
[IBGE Municipio] decimal(18,4) NULL,
[IBGE UF] varchar(2) NULL,
[Inscrição Estadual] varchar(20) NULL,
[Mala Direta] varchar(100) NULL,
[Nome Empresa] varchar(100) NULL,
[Nome Setor Empresa] varchar(100) NULL,
[Nome Tipo Funcionário] varchar(100) NULL,
[Numero] int NULL,
[Numero Cracha] int NULL,
[Nº Cartão] decimal(18,4) NULL,
[Observação] varchar(255) NULL,
[Observação Bloqueio] varchar(255) NULL,
[Operador] varchar(100) NULL,
[Pontos] varchar(100) NULL,
[Pontos Acumulados] varchar(100) NULL,
[RG] varchar(20) NULL,
[Texto Sugestão] varchar(255) NULL,
[Tipo] int NULL,
[Tipo Midia] varchar(100) NULL,
[Tipo Moradia] varchar(100) NULL,
[Validade Cartão] varchar(100) NULL,
[Visitas] varchar(100) NULL,
[www] varchar(100) NULL,
[Última Visita] datetime NULL,
[ChaveCFe] varchar(255) NULL,
[CodigoExterno] int NULL,
[CodigoIntegracao] int NULL,
[GuidVenda] varchar(50) NULL,
[PagoOnline] decimal(18,4) NULL,
[SubtotalCupom] decimal(18,4) NULL,
[acrescimoFracionado] decimal(18,4) NULL,
[Codigo_Regiao] int NULL,
[Contato_Comercial] varchar(100) NULL,
[CpfNoCupomFiscalFidelidade] bit NULL DEFAULT 0,
[DDD_Celular] varchar(20) NULL,
[DDD_Comercial] varchar(100) NULL,
[DDD_FAX] varchar(20) NULL,
[Email_Alternativo] varchar(255) NULL,
[FidelidadeWeb] bit NULL DEFAULT 0,
[NomeTimeFutebol] varchar(100) NULL,
[Nome_Regiao] varchar(100) NULL,
[SolicitarCPFNota] bit NULL DEFAULT 0,
[Telefone_Celular] varchar(20) NULL,
[Telefone_Comercial] varchar(20) NULL,
[Tipo_Pessoa] int NULL,
[CONTROLE] int IDENTITY(1,1) NOT NULL,
[Operador Delete] varchar(100) NULL,
[Data Delete] datetime NULL,
[Motivo Delete] varchar(255) NULL,
[Exportar Live] bit NULL DEFAULT 0,
CONSTRAINT [PK_Conta Corrente Assinada] PRIMARY KEY ([CONTROLE])
)
GO
CREATE TABLE [Conta Corrente Assinada Local] (
[Nº Fechamento] int NULL,
[Nº Caixa] int NULL,
[Gravar em moviment] bit NULL DEFAULT 0,
[Loja] int NULL
)
GO
CREATE TABLE [Contadores] (
[CRC] varchar(100) NULL,
[NomeContador] varchar(100) NULL,
[Bairro] varchar(100) NULL,
[CEP] varchar(10) NULL,
[CNPJ] varchar(20) NULL,
[COD_CONTADOR] int NULL,
[CPF] varchar(20) NULL,
[Cidade] varchar(100) NULL,
[Complemento] varchar(255) NULL,
[DDD] varchar(100) NULL,
[Data Atualização] datetime NULL,
[Email] varchar(255) NULL,
[Endereco] varchar(255) NULL,
[Estado] varchar(50) NULL,
[Fax] varchar(20) NULL,
[Numero] int NULL,
[Operador] varchar(100) NULL,
[Telefone] varchar(20) NULL,
[GUID] varchar(50) NULL,
[IBGE Cidade] varchar(100) NULL,
[IBGE Estado] int NULL
)
GO
CREATE TABLE [Contas a Pagar] (
[N Controle] int IDENTITY(1,1) NOT NULL,
[GUID] varchar(50) NULL,
[Loja] int NULL,
[Histórico1] varchar(255) NULL,
[N Controle Recebimento] int NULL,
[Deletado] bit NULL DEFAULT 0,
[Pagamento] bit NULL DEFAULT 0,
[Data Vencimento] datetime NULL,
[C] varchar(100) NULL,
[Valor] decimal(18,4) NULL,
[Compra] bit NULL DEFAULT 0,
[Nº Pedido] int NULL,
[Plano de Contas] varchar(100) NULL,
[Plano de Contas2] varchar(100) NULL,
[Código Loja] int NULL,
[Marcar] bit NULL DEFAULT 0,
[Banco] varchar(100) NULL,
[Credor] varchar(100) NULL,
[Código Barras] varchar(100) NULL,
[Data Emissão] datetime NULL,
[N Documento] varchar(100) NULL,
[Base Calculo ICMS] decimal(18,4) NULL,
[CFOP] varchar(100) NULL,
[CNPJ] varchar(20) NULL,
[Cheque] varchar(100) NULL,
[Conta] varchar(100) NULL,
[Código Conta] int NULL,
[Data Atualização] datetime NULL,
[Data Pagamento] datetime NULL,
[Data Registro] datetime NULL,
[Emissão Pagamento] datetime NULL,
[Frete] bit NULL DEFAULT 0,
[IE] varchar(20) NULL,
[Investimento] bit NULL DEFAULT 0,
[Isenta ou nao-Tributada] decimal(18,4) NULL,
[Modalidade Frete] varchar(100) NULL,
[Modelo NF] varchar(100) NULL,
[Operador] varchar(100) NULL,
[Outras] decimal(18,4) NULL,
[Serie NF] varchar(100) NULL,
[Subserie NF] varchar(100) NULL,
[UF] varchar(2) NULL,
[Valor ICMS] decimal(18,4) NULL,
[Valor Pagamento] decimal(18,4) NULL,
[Operador Delete] varchar(100) NULL,
[Data Delete] datetime NULL,
[Motivo Delete] varchar(255) NULL,
[Pagamento Multiplo] bit NULL DEFAULT 0
)
GO
CREATE TABLE [Contas Canceladas] (
[Código Cliente] int NULL,
[Loja Cliente] varchar(100) NULL,
[Data Caixa] datetime NULL,
[Data/Hora Cancelamento] datetime NULL,
[Loja] int NULL,
[Código Loja] int NULL,
[Marcar] bit NULL DEFAULT 0,
[Nº Cupom] int NULL,
[Mesa] int NULL,
[Operador] varchar(100) NULL,
[Motivo] varchar(255) NULL,
[Valor] decimal(18,4) NULL,
[Período] varchar(100) NULL,
[Nº Caixa] int NULL,
[Automatico] bit NULL,
[Setor] varchar(100) NULL,
[COO] int NULL,
[nome_cliente_balcao] varchar(100) NULL,
[GuidVenda] varchar(50) NULL,
[GuidNFe] varchar(50) NULL,
[ChaveCfe] varchar(255) NULL,
[ChaveCFeCancelamento] varchar(255) NULL,
[SAT] bit NULL DEFAULT 0
)
GO
CREATE TABLE [Contas Canceladas Local] (
[Nº Fechamento] int NULL,
[Nº Caixa] int NULL,
[Gravar em moviment] bit NULL DEFAULT 0,
[Data Caixa] datetime NULL
)
GO
CREATE TABLE [Contas Fechadas] (
[Serie Nota Fiscal] varchar(100) NULL,
[Subserie Nota Fiscal] varchar(100) NULL,
[Nº Cupom] int NULL,
[ValorDescontoCombo] decimal(18,4) NULL,
[Mesa] int NULL,
[Nº Pessoas] int NULL,
[Data/Hora Fechamento] datetime NULL,
[Nº Cupom Central] int NULL,
[Sem Serviço] bit NULL DEFAULT 0,
[Código Cliente] int NULL,
[Ordem Nota Fiscal] int NULL,
[COO] int NULL,
[Valor Desconto] decimal(18,4) NULL,
[Operador] varchar(100) NULL,
[Período] varchar(100) NULL,
[Telefone] varchar(100) NULL,
[Numero Sequencia] int NULL,
[Operador Desconto] varchar(100) NULL,
[Motivo Desconto] varchar(255) NULL,
[Loja Cliente] int NULL,
[Validador Desconto] varchar(100) NULL,
[Taxa Entrega] decimal(18,4) NULL,
[ValorDescontoFidelidade] decimal(18,4) NULL,
[Imprimir] bit NULL DEFAULT 0
)
GO
CREATE TABLE [Contas Financeiras] (
[Nome Conta] nvarchar(100) NULL,
[Operador] nvarchar(100) NULL,
[Data Atualização] datetime NULL,
[Tecla] nvarchar(1) NULL,
[Código Conta] int NOT NULL,
[Loja] int NULL,
[Limite] money NULL,
[Nome Agencia] nvarchar(100) NULL,
[Agencia] nvarchar(10) NULL,
[Conta Corrente] nvarchar(10) NULL,
[Conta Caixa] bit NULL DEFAULT 0,
[Marcar] bit NULL DEFAULT 0,
[DigitoVerificadorAgencia] varchar(100) NULL,
[NomeFavorecido] varchar(100) NULL,
[CpfCnpj] varchar(20) NULL,
[DebitoAutomatico] bit NULL DEFAULT 0,
[Codigobanco] int NULL,
[CodigoConvenio] varchar(20) NULL,
[Descricao] varchar(255) NULL,
[DigitoConvenio] varchar(100) NULL,
[DigitoVerificadorContaCorrente] varchar(100) NULL,
[Código Loja] int NULL
)
GO
CREATE TABLE [Contas Reimpressas] (
[Data Caixa] datetime NULL,
[Data/Hora Reimpressão] datetime NULL,
[Código Loja] int NULL,
[Marcar] bit NULL DEFAULT 0,
[Nº Cupom] int NULL,
[Mesa] int NULL,
[Operador] varchar(100) NULL,
[Período] varchar(100) NULL,
[Motivo] varchar(255) NULL,
[Valor] decimal(18,4) NULL,
[Código Cliente] int NULL,
[Loja Cliente] int NULL,
[Gravar em moviment] bit NULL DEFAULT 0
)
GO
CREATE TABLE [Contas Reimpressas Local] (
[Nº Fechamento] int NULL,
[Nº Caixa] int NULL,
[Gravar em moviment] bit NULL DEFAULT 0,
[Data Caixa] datetime NULL,
[Nº Cupom] int NULL,
[Mesa] int NULL,
[Operador] varchar(100) NULL,
[Período] varchar(100) NULL,
[Motivo] varchar(255) NULL,
[Valor] decimal(18,4) NULL,
[Código Cliente] int NULL,
[Loja Cliente] int NULL,
[Data/Hora Reimpressão] datetime NULL,
[Código Loja] int NULL
)
GO
CREATE TABLE [Contra Vales Emitidos] (
[Data/Hora] datetime NULL,
[Operador] varchar(100) NULL,
[Valor] decimal(18,4) NULL,
[Período] varchar(100) NULL,
[Data Caixa] datetime NULL,
[Loja] int NULL,
[Nº Cupom] int NULL,
[Nº Caixa] int NULL,
[Contra Vales Emitidos Local] varchar(100) NULL,
[C] varchar(100) NULL
)
GO
CREATE TABLE [Contra Vales Emitidos Local] (
[Data Caixa] datetime NULL,
[Data/Hora] datetime NULL,
[Operador] varchar(100) NULL,
[Valor] decimal(18,4) NULL,
[Período] varchar(100) NULL,
[Loja] int NULL,
[Entrega] bit NULL DEFAULT 0,
[Nº Cupom] int NULL,
[Nº Caixa] int NULL,
[Delivery Live] bit NULL DEFAULT 0,
[GuidNfe] varchar(50) NULL,
[GuidVenda] varchar(50) NULL,
[Nº Fechamento] int NULL,
[Gravar em moviment] bit NULL DEFAULT 0
)
GO
CREATE TABLE [Controle Acesso] (
[Data/Hora] datetime NULL,
[Código Funcionário] int NULL,
[Loja] int NULL,
[PED] bit NULL DEFAULT 0,
[PDV] bit NULL DEFAULT 0,
[Retaguarda] bit NULL DEFAULT 0,
[NFe] bit NULL DEFAULT 0,
[Terminal] int NULL,
[GUID] varchar(50) NULL
)
GO
CREATE TABLE [Controle Tablita] (
[Atendente] decimal(18,4) NULL,
[Codigo] float NULL
)
GO
CREATE TABLE [ControleRemessaDebitoAutomatico] (
[Conciliado] bit NULL DEFAULT 0,
[NumeroSequencialArquivoRetorno] int NULL,
[DataConciliacao] datetime NULL,
[NumeroDocumento] int NULL,
[Cancelamento] bit NULL DEFAULT 0,
[NumeroSequencialArquivo] int NULL,
[CodigoConvenio] int NULL,
[DigitoConvenio] varchar(100) NULL,
[RemessaGerada] decimal(18,4) NULL,
[DataGeracao] datetime NULL,
[Operador] varchar(100) NULL,
[ID] int IDENTITY(1,1) NOT NULL,
[CodigoLoja] int NULL,
[TipoTaxa] int NULL,
[ValorBruto] decimal(18,4) NULL,
[ValorTaxa] decimal(18,4) NULL,
[DataInicial] datetime NULL,
[DataFinal] datetime NULL,
[DataVencimento] datetime NULL,
[Agencia] varchar(20) NULL,
[ContaCorrente] varchar(20) NULL,
[IdBackupArquivoRemessa] int NULL,
[CodigoContaFinanceira] int NULL
)
GO
CREATE TABLE [Corporation Status] (
[Loja] int NULL
)
GO
CREATE TABLE [Cotação de Preços] (
[Controle] bigint NOT NULL IDENTITY(1,1),
[Código Cotação] bigint NULL,
[Data Cotação] datetime NULL,
[Código Produto] float NULL,
[Nome Produto] nvarchar(100) NULL,
[Código Fornecedor1] int NULL,
[Código Fornecedor2] int NULL,
[Código Fornecedor3] int NULL,
[Código Fornecedor4] int NULL,
[Preço Fornecedor1] money NULL,
[Preço Fornecedor2] money NULL,
[Preço Fornecedor3] money NULL,
[Preço Fornecedor4] money NULL,
[Grupo] nvarchar(100) NULL,
[Subgrupo] nvarchar(100) NULL,
[Vencedor] int NULL,
[Condição Pagamento] nvarchar(100) NULL,
[Prazo Entrega] datetime NULL,
[Sugestão] float NULL,
[Encerrado] bit NULL,
[Responsável] nvarchar(100) NULL,
[Preço Compra] money NULL,
[Unidade Compra] nvarchar(50) NULL,
[Cotação Loja] bit NULL DEFAULT 0,
[qtde_produto] decimal(18,4) NULL,
CONSTRAINT [PK_Cotação de Preços] PRIMARY KEY ([Controle])
)
GO
CREATE TABLE [Cotação Lojas] (
[Sugestão Loja] int NULL,
[Código Cotação] int NULL,
[Código Produto] float NULL,
[Código Loja] int NULL,
[Código] int NULL,
[Loja] int NULL
)
GO
CREATE TABLE [CST] (
[Código CST] int NULL,
[Nome CST] varchar(100) NULL,
[CSOSN_Entrada] bit NULL DEFAULT 0,
[Data Atualização] datetime NULL,
[Operador] varchar(100) NULL,
[CalculoAutomatico] int NULL,
[Codigo] varchar(10) NULL,
[ComporBaseCalculoNota] bit NULL DEFAULT 0,
[DigitoCST] varchar(100) NULL,
[Grupo] varchar(100) NULL,
[ObrigatoriedadeAliquota] int NULL,
[ObrigatoriedadeBaseCalculo] int NULL,
[ObrigatoriedadeReducaoBaseCalculo] int NULL,
[OrdemTagXML] int NULL,
[Origem] varchar(100) NULL
)
GO
CREATE TABLE [CST COFINS] (
[Loja] int NULL,
[Código CST] varchar(10) NULL,
[Nome CST] varchar(255) NULL
)
GO
CREATE TABLE [CST COFINS ENTRADA] (
[Loja] int NULL,
[Código CST] varchar(10) NULL,
[Nome CST] varchar(255) NULL
)
GO
CREATE TABLE [CST PIS] (
[Loja] int NULL,
[Código CST] varchar(10) NULL,
[Nome CST] varchar(255) NULL,
[CalculoAutomatico] int NULL,
[TipoCalculoPadrao] int NULL,
[ObrigatoriedadeInformacoesFiscais] int NULL,
[BloquearTipoCalculo] bit NULL DEFAULT 0,
[Grupo] int NULL
)
GO
CREATE TABLE [CST PIS ENTRADA] (
[Loja] int NULL,
[Código CST] varchar(10) NULL,
[Nome CST] varchar(255) NULL
)
GO
CREATE TABLE [DAV_EMITIDOS] (
[id_dav] int NULL,
[ID_REFERENCIA] int NULL,
[NM_ADQUIRENTE] varchar(100) NULL,
[Nome Cliente] varchar(100) NULL,
[Clientes] varchar(100) NULL,
[c] varchar(100) NULL
)
GO
CREATE TABLE [Descontos] (
[Data Operação] datetime NULL,
[Valor Desconto] decimal(18,4) NULL,
[Nº Cupom] int NULL,
[Operador] varchar(100) NULL,
[Valor Total] decimal(18,4) NULL,
[Número Pessoas] int NULL,
[Período] varchar(100) NULL,
[Mesa] int NULL,
[Loja] int NULL,
[Data Caixa] datetime NULL,
[Nº Caixa] int NULL,
[Motivo] varchar(255) NULL,
[Setor] varchar(100) NULL,
[Descontos Local] decimal(18,4) NULL,
[D] varchar(100) NULL,
[Código Validador] int NULL,
[Cortesia] bit NULL DEFAULT 0,
[Código Loja] int NULL,
[Marcar] bit NULL DEFAULT 0,
[Telefone] varchar(20) NULL,
[Código Cliente] int NULL,
[Loja Cliente] int NULL,
[Cartão] bit NULL DEFAULT 0,
[Cupom Fidelidade] varchar(100) NULL,
[Exportar Live] bit NULL DEFAULT 0,
[GuidNfe] varchar(50) NULL,
[GuidVenda] varchar(50) NULL,
[Fidelidade] bit NULL DEFAULT 0,
[Validador] varchar(100) NULL,
[Valor Desconto Combo] decimal(18,4) NULL,
[Valor Desconto Fidelidade] decimal(18,4) NULL
)
GO
CREATE TABLE [Descontos Local] (
[Nº Fechamento] int NULL,
[Gravar em moviment] bit NULL DEFAULT 0,
[Data Caixa] datetime NULL,
[Nº Cupom] int NULL,
[Nº Caixa] int NULL,
[Loja] int NULL,
[Valor Desconto] decimal(18,4) NULL,
[Código Validador] int NULL,
[Data Operação] datetime NULL,
[Operador] varchar(100) NULL,
[Valor Total] decimal(18,4) NULL,
[Número Pessoas] int NULL,
[Período] varchar(100) NULL,
[Mesa] int NULL,
[Motivo] varchar(255) NULL,
[Setor] varchar(100) NULL,
[Telefone] varchar(20) NULL,
[Código Cliente] int NULL,
[Loja Cliente] int NULL,
[Cartão] bit NULL DEFAULT 0,
[Cupom Fidelidade] varchar(100) NULL,
[Exportar Live] bit NULL DEFAULT 0,
[GuidNfe] varchar(50) NULL,
[GuidVenda] varchar(50) NULL,
[Fidelidade] bit NULL DEFAULT 0,
[Validador] varchar(100) NULL,
[Valor Desconto Combo] decimal(18,4) NULL,
[Valor Desconto Fidelidade] decimal(18,4) NULL
)
GO
CREATE TABLE [Descontos Subgrupos] (
[Subgrupo] varchar(100) NULL
)
GO
CREATE TABLE [Descontos Tipos] (
[Código Validador] int NULL,
[Código Desconto] decimal(18,4) NULL,
[Todos Subgrupos] bit NULL DEFAULT 0,
[Nome Desconto] varchar(100) NULL,
[Reais] varchar(100) NULL,
[Valor Desconto] decimal(18,4) NULL,
[Operador] varchar(100) NULL,
[Data Atualização] datetime NULL
)
GO
CREATE TABLE [Desperdicio] (
[OBJECTID] varchar(50) NULL,
[CodigoProduto] int NULL,
[Quantidade] decimal(18,4) NULL,
[Motivo] varchar(255) NULL,
[Operador] varchar(100) NULL,
[CodigoLoja] int NULL,
[STATUS] int NULL,
[DataAtualizacao] datetime NULL,
[Tela] varchar(100) NULL,
[NumeroTerminal] int NULL
)
GO
CREATE TABLE [Diferenças de Caixa] (
[Loja] int NULL,
[Data Caixa] datetime NULL,
[Período] varchar(100) NULL,
[Nº Caixa] int NULL,
[Operador] varchar(100) NULL,
[Nº Fechamento] int NULL,
[Tipo Pagamento] int NULL,
[Diferença] decimal(18,4) NULL
)
GO
CREATE TABLE [Divide Cupom] (
[Mesa] int NULL,
[GuidVenda] varchar(50) NULL,
[Valor] decimal(18,4) NULL,
[Desconto] decimal(18,4) NULL,
[Contador] int IDENTITY(1,1) NOT NULL,
[Encerrado] bit NULL DEFAULT 0,
[Cartão] decimal(18,4) NULL,
[COO] int NULL,
[NsuTef] varchar(100) NULL,
[Código Pagamento] int NULL,
[Tipo Cartão] int NULL,
[Tipo Pagamento] int NULL,
[NFD] varchar(100) NULL,
[Nome Pagamento] varchar(100) NULL,
[Valor Acréscimo] decimal(18,4) NULL,
[Total Conta] decimal(18,4) NULL,
CONSTRAINT [PK_Divide Cupom] PRIMARY KEY ([Contador])
)
GO
CREATE TABLE [Divide Cupom CPF CNPJ] (
[Mesa] int NULL,
[Inteiro] varchar(100) NULL,
[CPF ou CNPJ] varchar(20) NULL
)
GO
CREATE TABLE [ECF Aliquotas] (
[INDICE] int NULL,
[VALOR] decimal(18,4) NULL,
[TIPO] varchar(1) NULL
)
GO
CREATE TABLE [ECF Item Log] (
[FLVALIDAPAFECF] varchar(100) NULL,
[Quantidade] decimal(18,4) NULL,
[Valor Liquido] decimal(18,4) NULL,
[Data Movimento] datetime NULL,
[Nº Loja] int NULL,
[COO] int NULL,
[Tributo] varchar(100) NULL,
[Aliquota] decimal(18,4) NULL,
[PED] bit NULL DEFAULT 0,
[CFOP] varchar(50) NULL,
[Nº Serie ECF] varchar(100) NULL,
[Código Item] float NULL,
[Valor Unitario] decimal(18,4) NULL,
[Cancelado] varchar(100) NULL,
[Data] datetime NULL,
[Movimento] varchar(100) NULL,
[Nº] varchar(100) NULL,
[Serie] varchar(50) NULL,
[ECF] varchar(100) NULL,
[Numero Item] int NULL,
[Cupom Fiscal] bit NULL DEFAULT 0,
[CNFM] bit NULL DEFAULT 0,
[CCF] int NULL,
[NFCE] varchar(100) NULL,
[PIS_TIPO_CALCULO] decimal(18,4) NULL,
[COFINS_TIPO_CALCULO] decimal(18,4) NULL,
[Nº ECF] int NULL,
[Nº Caixa] int NULL,
[ACRESCIMO] decimal(18,4) NULL,
[DESCONTO] decimal(18,4) NULL,
[CST] varchar(100) NULL,
[Nome Item] varchar(100) NULL,
[Unidade] varchar(100) NULL,
[TIPO_EMISSAO] datetime NULL,
[MovimentaEstoque] decimal(18,4) NULL,
[GuidNfe] varchar(50) NULL,
[Nº Fechamento] int NULL,
[Gravar em moviment] bit NULL DEFAULT 0,
[Quantidade Cancelada] decimal(18,4) NULL,
[Valor Cancelado] decimal(18,4) NULL,
[Cancelamento Acrescimo] decimal(18,4) NULL,
[Decimal Quantidade] int NULL,
[Decimal Valor] int NULL,
[Data Hora Venda] datetime NULL,
[NF-e] bit NULL DEFAULT 0,
[CST_PIS] varchar(10) NULL,
[PIS_VALOR] decimal(18,4) NULL,
[PIS] decimal(18,4) NULL,
[TIPO_ITEM] varchar(10) NULL,
[CST_COFINS] varchar(10) NULL,
[COFINS_VALOR] decimal(18,4) NULL,
[COFINS] decimal(18,4) NULL,
[RED_BASE_ICMS] decimal(18,4) NULL,
[CSOSN] bit NULL DEFAULT 0,
[BC_ICMSST_Entrada] decimal(18,4) NULL,
[Valor_ICMSST_Entrada] decimal(18,4) NULL,
[Cod_Fornecedor_ST] int NULL,
[NF_Fornec_ST] varchar(100) NULL,
[Serie_NF_ST] varchar(20) NULL,
[Frete] decimal(18,4) NULL,
[Seguro] decimal(18,4) NULL,
[BaseCalculoICMS] decimal(18,4) NULL,
[BaseCalculoFinalICMS] decimal(18,4) NULL,
[ValorICMS] decimal(18,4) NULL,
[AliquotaCredito] decimal(18,4) NULL,
[CreditoICMS] decimal(18,4) NULL,
[BaseCalcCOFINS] decimal(18,4) NULL,
[ValorCOFINS] decimal(18,4) NULL,
[ValorPIS] decimal(18,4) NULL,
[BaseCalculoPIS] decimal(18,4) NULL,
[GuidVenda] varchar(50) NULL,
[SAT] bit NULL DEFAULT 0
)
GO
CREATE TABLE [ECF Item Log Local] (
[FLVALIDAPAFECF] varchar(100) NULL,
[Quantidade] decimal(18,4) NULL,
[Valor Liquido] decimal(18,4) NULL,
[Data Movimento] datetime NULL,
[Nº Loja] int NULL,
[COO] int NULL,
[Tributo] varchar(100) NULL,
[Aliquota] decimal(18,4) NULL,
[PED] bit NULL DEFAULT 0,
[CFOP] varchar(50) NULL,
[Nº Serie ECF] varchar(100) NULL,
[Código Item] float NULL,
[Valor Unitario] decimal(18,4) NULL,
[Cancelado] varchar(100) NULL,
[Data] datetime NULL,
[Movimento] varchar(100) NULL,
[Nº] varchar(100) NULL,
[Serie] varchar(50) NULL,
[ECF] varchar(100) NULL,
[Numero Item] int NULL,
[Cupom Fiscal] bit NULL DEFAULT 0,
[CNFM] bit NULL DEFAULT 0,
[CCF] int NULL,
[NFCe] bit NULL DEFAULT 0,
[PIS_TIPO_CALCULO] varchar(20) NULL,
[COFINS_TIPO_CALCULO] varchar(20) NULL,
[Nº ECF] int NULL,
[Nº Caixa] int NULL,
[ACRESCIMO] decimal(18,4) NULL,
[DESCONTO] decimal(18,4) NULL,
[CST] varchar(100) NULL,
[Nome Item] varchar(100) NULL,
[Unidade] varchar(100) NULL,
[TIPO_EMISSAO] int NULL,
[MovimentaEstoque] decimal(18,4) NULL,
[GuidNfe] varchar(50) NULL,
[Nº Fechamento] int NULL,
[Gravar em moviment] bit NULL DEFAULT 0,
[Quantidade Cancelada] decimal(18,4) NULL,
[Valor Cancelado] decimal(18,4) NULL,
[Cancelamento Acrescimo] decimal(18,4) NULL,
[Decimal Quantidade] int NULL,
[Decimal Valor] int NULL,
[Data Hora Venda] datetime NULL,
[NF-e] bit NULL DEFAULT 0,
[CST_PIS] varchar(10) NULL,
[PIS_VALOR] decimal(18,4) NULL,
[PIS] decimal(18,4) NULL,
[TIPO_ITEM] varchar(10) NULL,
[CST_COFINS] varchar(10) NULL,
[COFINS_VALOR] decimal(18,4) NULL,
[COFINS] decimal(18,4) NULL,
[RED_BASE_ICMS] decimal(18,4) NULL,
[CSOSN] bit NULL DEFAULT 0,
[BC_ICMSST_Entrada] decimal(18,4) NULL,
[Valor_ICMSST_Entrada] decimal(18,4) NULL,
[Cod_Fornecedor_ST] int NULL,
[NF_Fornec_ST] varchar(100) NULL,
[Serie_NF_ST] varchar(20) NULL,
[Frete] decimal(18,4) NULL,
[Seguro] decimal(18,4) NULL,
[BaseCalculoICMS] decimal(18,4) NULL,
[BaseCalculoFinalICMS] decimal(18,4) NULL,
[ValorICMS] decimal(18,4) NULL,
[AliquotaCredito] decimal(18,4) NULL,
[CreditoICMS] decimal(18,4) NULL,
[BaseCalcCOFINS] decimal(18,4) NULL,
[ValorCOFINS] decimal(18,4) NULL,
[ValorPIS] decimal(18,4) NULL,
[BaseCalculoPIS] decimal(18,4) NULL,
[GuidVenda] varchar(50) NULL,
[SAT] bit NULL DEFAULT 0
)
GO
CREATE TABLE [ECF Log] (
[FLVALIDAPAFECF] varchar(100) NULL,
[CCF] int NULL,
[NFCe] bit NULL DEFAULT 0,
[Num_Serie_NF] decimal(18,4) NULL,
[Nº Loja] int NULL,
[coo] int NULL,
[num_cupom] varchar(100) NULL,
[nº caixa] varchar(100) NULL,
[cupom fiscal] bit NULL DEFAULT 0,
[nf-e] bit NULL DEFAULT 0,
[cnfm] bit NULL DEFAULT 0,
[DATA MOVIMENTO] datetime NULL,
[Nº Serie ECF] varchar(100) NULL,
[Cancelado] varchar(100) NULL,
[Emitido] bit NULL DEFAULT 0,
[Nº ECF] int NULL,
[Suprimento] bit NULL DEFAULT 0,
[Acrescimo Subtotal] decimal(18,4) NULL,
[SUBTOTAL DOCUMENTO] decimal(18,4) NULL,
[DESCONTO SUBTOTAL] decimal(18,4) NULL,
[CPF/CNPJ] varchar(20) NULL,
[PED] bit NULL DEFAULT 0,
[Total Documento] decimal(18,4) NULL,
[chave_nfe] varchar(255) NULL,
[GuidNfe] varchar(50) NULL,
[Frete] decimal(18,4) NULL,
[Seguro] varchar(100) NULL,
[TipoNota] int NULL,
[Numero Item] int NULL,
[Nome Item] varchar(100) NULL,
[Quantidade] decimal(18,4) NULL,
[Unidade] varchar(100) NULL,
[Valor Unitario] decimal(18,4) NULL,
[Desconto] decimal(18,4) NULL,
[Acrescimo] decimal(18,4) NULL,
[Valor Liquido] decimal(18,4) NULL,
[Tributo] decimal(18,4) NULL,
[Quantidade Cancelada] decimal(18,4) NULL,
[Valor Cancelado] decimal(18,4) NULL,
[Cancelamento Acrescimo] decimal(18,4) NULL,
[Decimal Quantidade] decimal(18,4) NULL,
[Decimal Valor] decimal(18,4) NULL,
[Data Hora Venda] datetime NULL,
[CFOP] varchar(50) NULL,
[CST] varchar(100) NULL,
[ValorPIS] decimal(18,4) NULL,
[BaseCalculoPIS] decimal(18,4) NULL,
[CST PIS] decimal(18,4) NULL,
[PIS PERCENTUAL] decimal(18,4) NULL,
[TIPO ITEM] int NULL,
[CST COFINS] decimal(18,4) NULL,
[COFINS TIPO CALCULO] decimal(18,4) NULL,
[COFINS VALOR] decimal(18,4) NULL,
[COFINS PERCENTUAL] decimal(18,4) NULL,
[TIPO EMISSAO] datetime NULL,
[CSOSN] varchar(100) NULL,
[BC_ICMSST_Entrada] decimal(18,4) NULL,
[Cod_Fornecedor_ST] int NULL,
[NF_Fornec_ST] varchar(100) NULL,
[Gravar em Moviment] varchar(100) NULL,
[Aliquota] decimal(18,4) NULL,
[BaseCalculoFinalICMS] decimal(18,4) NULL,
[ValorICMS] decimal(18,4) NULL,
[BCICMS] decimal(18,4) NULL,
[ValorCOFINS] decimal(18,4) NULL,
[codigo_cliente] int NULL,
[Data/Hora Emissao] datetime NULL,
[PER REDUCAO BC ICMS] decimal(18,4) NULL,
[AliquotaCredito] decimal(18,4) NULL,
[CreditoICMS] decimal(18,4) NULL,
[BaseCalcCOFINS] decimal(18,4) NULL,
[MovimentaEstoque] decimal(18,4) NULL,
[GuidVenda] varchar(50) NULL,
[Nº Cupom] int NULL,
[Data Caixa] datetime NULL,
[Loja] int NULL,
[Protocolo_NFe] varchar(100) NULL,
[MotivoRejeicaoNFCe] varchar(255) NULL,
[ProtocoloSefaz] varchar(100) NULL,
[statusnfce] int NULL,
[Nº Fechamento] int NULL,
[chaveCFe] varchar(255) NULL,
[Cod_Inf_Compl] varchar(max) NULL,
[Desc_Obs_Vinculada] varchar(100) NULL,
[codigo_fornecedor] int NULL,
[loja_cliente] varchar(100) NULL,
[Nat_OP] varchar(100) NULL,
[CDC] varchar(100) NULL,
[DataCaixa] datetime NULL,
[flgRateioRealizado] varchar(100) NULL,
[GNF] int NULL,
[GravaremMoviment] varchar(100) NULL,
[GRG] varchar(20) NULL,
[Justificativa_Cancelamento] varchar(100) NULL,
[NFechamento] varchar(100) NULL,
[Nome Adquirente] varchar(100) NULL,
[nomeSetorVenda] varchar(100) NULL,
[Ordem Aplicacao Desconto/Acrescimo] varchar(10) NULL,
[Período] varchar(100) NULL,
[Sangria] decimal(18,4) NULL,
[SimboloReferente] varchar(100) NULL,
[TaxaServico] decimal(18,4) NULL,
[Tipo_Emissao] int NULL,
[Tipo Acrescimo] varchar(10) NULL,
[Tipo Desconto] varchar(10) NULL,
[Tipo_Destinatario] int NULL,
[Loja_Destinatario] varchar(100) NULL,
[Dinheiro] decimal(18,4) NULL,
[Cheque] decimal(18,4) NULL,
[Cartao] decimal(18,4) NULL,
[Ticket] decimal(18,4) NULL,
[Contra Vale] varchar(100) NULL,
[Assinada] varchar(100) NULL,
[Cortesia] varchar(100) NULL,
[InfoComplementar] text NULL,
[SAT] bit NULL DEFAULT 0
)
GO
CREATE TABLE [ECF Log Local] (
[FLVALIDAPAFECF] varchar(100) NULL,
[CCF] int NULL,
[NFCe] bit NULL DEFAULT 0,
[Num_Serie_NF] decimal(18,4) NULL,
[Nº Loja] int NULL,
[coo] int NULL,
[num_cupom] varchar(100) NULL,
[nº caixa] varchar(100) NULL,
[cupom fiscal] bit NULL DEFAULT 0,
[nf-e] bit NULL DEFAULT 0,
[cnfm] bit NULL DEFAULT 0,
[DATA MOVIMENTO] datetime NULL,
[Nº Serie ECF] varchar(100) NULL,
[Cancelado] varchar(100) NULL,
[Emitido] bit NULL DEFAULT 0,
[Nº ECF] int NULL,
[Suprimento] bit NULL DEFAULT 0,
[Acrescimo Subtotal] decimal(18,4) NULL,
[SUBTOTAL DOCUMENTO] decimal(18,4) NULL,
[DESCONTO SUBTOTAL] decimal(18,4) NULL,
[CPF/CNPJ] varchar(20) NULL,
[PED] bit NULL DEFAULT 0,
[Total Documento] decimal(18,4) NULL,
[chave_nfe] varchar(255) NULL,
[GuidNFe] varchar(50) NULL,
[Frete] decimal(18,4) NULL,
[Seguro] varchar(100) NULL,
[TipoNota] int NULL,
[Numero Item] int NULL,
[Nome Item] varchar(100) NULL,
[Quantidade] decimal(18,4) NULL,
[Unidade] varchar(100) NULL,
[Valor Unitario] decimal(18,4) NULL,
[Desconto] decimal(18,4) NULL,
[Acrescimo] decimal(18,4) NULL,
[Valor Liquido] decimal(18,4) NULL,
[Tributo] decimal(18,4) NULL,
[Quantidade Cancelada] decimal(18,4) NULL,
[Valor Cancelado] decimal(18,4) NULL,
[Cancelamento Acrescimo] decimal(18,4) NULL,
[Decimal Quantidade] decimal(18,4) NULL,
[Decimal Valor] decimal(18,4) NULL,
[Data Hora Venda] datetime NULL,
[CFOP] varchar(50) NULL,
[CST] varchar(100) NULL,
[ValorPIS] decimal(18,4) NULL,
[BaseCalculoPIS] decimal(18,4) NULL,
[CST PIS] decimal(18,4) NULL,
[PIS PERCENTUAL] decimal(18,4) NULL,
[TIPO ITEM] int NULL,
[CST COFINS] decimal(18,4) NULL,
[COFINS TIPO CALCULO] decimal(18,4) NULL,
[COFINS VALOR] decimal(18,4) NULL,
[COFINS PERCENTUAL] decimal(18,4) NULL,
[TIPO EMISSAO] datetime NULL,
[CSOSN] varchar(100) NULL,
[BC_ICMSST_Entrada] decimal(18,4) NULL,
[Cod_Fornecedor_ST] int NULL,
[NF_Fornec_ST] varchar(100) NULL,
[Gravar em moviment] bit NULL DEFAULT 0,
[Aliquota] decimal(18,4) NULL,
[BaseCalculoFinalICMS] decimal(18,4) NULL,
[ValorICMS] decimal(18,4) NULL,
[BCICMS] decimal(18,4) NULL,
[ValorCOFINS] decimal(18,4) NULL,
[codigo_cliente] int NULL,
[Data/Hora Emissao] datetime NULL,
[PER REDUCAO BC ICMS] decimal(18,4) NULL,
[AliquotaCredito] decimal(18,4) NULL,
[CreditoICMS] decimal(18,4) NULL,
[BaseCalcCOFINS] decimal(18,4) NULL,
[MovimentaEstoque] decimal(18,4) NULL,
[GuidVenda] varchar(50) NULL,
[Nº Cupom] int NULL,
[Data Caixa] datetime NULL,
[Loja] int NULL,
[Protocolo_NFe] varchar(100) NULL,
[MotivoRejeicaoNFCe] varchar(255) NULL,
[ProtocoloSefaz] varchar(100) NULL,
[statusnfce] int NULL,
[Nº Fechamento] int NULL,
[chaveCFe] varchar(255) NULL,
[Cod_Inf_Compl] varchar(max) NULL,
[Desc_Obs_Vinculada] varchar(100) NULL,
[codigo_fornecedor] int NULL,
[loja_cliente] varchar(100) NULL,
[Nat_OP] varchar(100) NULL,
[CDC] varchar(100) NULL,
[DataCaixa] datetime NULL,
[flgRateioRealizado] varchar(100) NULL,
[GNF] int NULL,
[GravaremMoviment] varchar(100) NULL,
[GRG] varchar(20) NULL,
[Justificativa_Cancelamento] varchar(100) NULL,
[NFechamento] varchar(100) NULL,
[Nome Adquirente] varchar(100) NULL,
[nomeSetorVenda] varchar(100) NULL,
[Ordem Aplicacao Desconto/Acrescimo] varchar(10) NULL,
[Período] varchar(100) NULL,
[Sangria] decimal(18,4) NULL,
[SimboloReferente] varchar(100) NULL,
[TaxaServico] decimal(18,4) NULL,
[Tipo_Emissao] int NULL,
[Tipo Acrescimo] varchar(10) NULL,
[Tipo Desconto] varchar(10) NULL,
[Tipo_Destinatario] int NULL,
[Loja_Destinatario] varchar(100) NULL,
[Dinheiro] decimal(18,4) NULL,
[Cheque] decimal(18,4) NULL,
[Cartao] decimal(18,4) NULL,
[Ticket] decimal(18,4) NULL,
[Contra Vale] varchar(100) NULL,
[Assinada] varchar(100) NULL,
[Cortesia] varchar(100) NULL,
[InfoComplementar] text NULL,
[SAT] bit NULL DEFAULT 0
)
GO
CREATE TABLE [ECFs] (
[FLVALIDAPAFECF] varchar(100) NULL,
[SERIE ECF] varchar(100) NULL,
[DATA/HORA INSTALACAO SB] datetime NULL,
[MFAdicional] varchar(100) NULL,
[Cnpj] varchar(20) NULL,
[IE] varchar(20) NULL,
[NumeroOrdemUsuario] int NULL,
[Data/Hora Estoque] datetime NULL,
[Nº Caixa] int NULL,
[Numero ECF] int NULL,
[modelo ecf] varchar(100) NULL,
[marca ecf] varchar(100) NULL,
[tipo ecf] varchar(20) NULL,
[versao do sb] varchar(20) NULL,
[l] varchar(100) NULL,
[Simbolo Referente] varchar(100) NULL,
[CNIEE] varchar(20) NULL
)
GO
CREATE TABLE [ECFs em Uso] (
[Data Movimento ECF] datetime NULL,
[Nome Caixa] varchar(100) NULL
)
GO
CREATE TABLE [Entrega Pagamento] (
[Nº Pedido] int NULL,
[Ordenador] varchar(100) NULL,
[Forma de Pagamento] varchar(100) NULL,
[Codigo] int NULL,
[Valor] decimal(18,4) NULL,
[COOSinal] varchar(100) NULL,
[Caixa Local] varchar(100) NULL,
[c] varchar(100) NULL,
[SinalCaixaFechado] decimal(18,4) NULL,
[Nome Cartão] varchar(100) NULL,
[Nome Ticket] varchar(100) NULL,
[Numero de Pedidos Entregue no Tempo Padrão] int NULL,
[Tempo Adicional para Pedidos] int NULL,
[Tempo Entrega Padrão] int NULL,
[PagamentoTef] varchar(100) NULL,
[Horario Previsto] varchar(20) NULL,
[Informacao] varchar(100) NULL,
[Total] decimal(18,4) NULL,
[Valor Desconto] decimal(18,4) NULL
)
GO
CREATE TABLE [Entrega Ultimo Pedido] (
[Código Cliente] int NULL,
[Loja Cliente] varchar(100) NULL,
[Código Produto] float NULL,
[Contador Inteiros] int NULL,
[Data Caixa] datetime NULL,
[Garçom] varchar(100) NULL,
[Loja] int NULL,
[Nº Cupom] varchar(20) NULL,
[Nome Produto] varchar(100) NULL,
[Observação] varchar(255) NULL,
[Operador] varchar(100) NULL,
[Preço] decimal(18,4) NULL,
[Quantidade] decimal(18,4) NULL,
[Nome Funcionário] varchar(100) NULL,
[GuidVenda] varchar(50) NULL
)
GO
CREATE TABLE [errosefaznfce] (
[codigo] float NULL,
[AtivaGuilhotinaFechamentoCupom] bit NULL DEFAULT 0,
[ImprimeCupomAdicionalFechamento] bit NULL DEFAULT 0
)
GO
CREATE TABLE [ErroSefazSAT] (
[Loja] int NULL,
[CodigoRetorno] varchar(10) NULL,
[Mensagem] varchar(250) NULL
)
GO
CREATE TABLE [Mensagens de Erro] (
[Data/Hora] datetime NULL,
[Terminal] varchar(50) NULL,
[Erro] text NULL,
[Formulário] varchar(255) NULL,
[Objeto] varchar(255) NULL,
[Executável] varchar(255) NULL,
[Versão] varchar(50) NULL,
[Usuário] varchar(100) NULL
)
GO
CREATE TABLE [Espera] (
[Nº Controle] int NULL,
[Número Pessoas] int NULL,
[Data Operação] datetime NULL,
[Reserva] varchar(100) NULL,
[Data Fim] datetime NULL,
[Encerrado] bit NULL DEFAULT 0
)
GO
CREATE TABLE [EstadosCv0909] (
[UF] varchar(2) NULL,
[ConvenioAtivo] bit NULL DEFAULT 0
)
GO
CREATE TABLE [Estoque] (
[Desabilitar Acréscimo em Itens Delivery] bit NULL DEFAULT 0,
[Subgrupo] varchar(100) NULL,
[Background LC] int NULL,
[Foreground LC] int NULL,
[Loja] int NOT NULL,
[Não exibir no cardápio] bit NULL DEFAULT 0,
[Produto Composto] bit NULL DEFAULT 0,
[Permitir Venda Fracionada] bit NULL DEFAULT 0,
[Código Produto] float NOT NULL,
[Nome Produto] varchar(100) NULL,
[Grupo] varchar(100) NULL,
[Preço Compra] decimal(18,4) NULL,
[Preço Venda] decimal(18,4) NULL,
[Unidade] varchar(100) NULL,
[Unidade Compra] varchar(100) NULL,
[Tecla Terminal] varchar(100) NULL,
[Processado] bit NULL DEFAULT 0,
[Tributo] varchar(100) NULL,
[Imposto] decimal(18,4) NULL,
[Código Referência] varchar(100) NULL,
[Código Fornecedor] int NULL,
[IAT] varchar(100) NULL,
[IPPT] varchar(100) NULL,
[FLVALIDAPAFECF] varchar(100) NULL,
[Dividido por] decimal(18,4) NULL,
[COD_NCM] int NULL,
[PIS_valor] decimal(18,4) NULL,
[PIS] decimal(18,4) NULL,
[PIS_Tipo_Calculo] varchar(100) NULL,
[TIPO_ITEM] varchar(100) NULL,
[COFINS_TIPO_CALCULO] varchar(100) NULL,
[COFINS_VALOR] decimal(18,4) NULL,
[COFINS] decimal(18,4) NULL,
[PER_REDUCAO_BC_ICMS] decimal(18,4) NULL,
[CFOP_Venda] varchar(100) NULL,
[CST_CSOSN_Venda] varchar(100) NULL,
[CST_PIS] varchar(100) NULL,
[CST_COFINS] varchar(100) NULL,
[Movimentação] varchar(100) NULL,
[m] varchar(100) NULL,
[Integracao Digitot] bit NULL DEFAULT 0,
[CodServicoAbrasf] varchar(100) NULL,
[IndicadorExigibilidadeISS] varchar(100) NULL,
[IndicadorIncentivoFiscal] bit NULL DEFAULT 0,
[Pesável] bit NULL DEFAULT 0,
[Contabilizar_Ticket_medio] bit NULL DEFAULT 0,
[Auditoria] bit NULL DEFAULT 0,
[Produto Happy Hour] bit NULL DEFAULT 0,
[Abate Produto Happy Hour] bit NULL DEFAULT 0,
[Codigo Happy Hour] int NULL,
[Código] int NULL,
[Produto] varchar(100) NULL,
[Pontos] decimal(18,4) NULL,
[Créditos] decimal(18,4) NULL,
[Quantidade Estoque] decimal(18,4) NULL,
[BC_ICMSST_Entrada] decimal(18,4) NULL,
[Valor_ICMSST_Entrada] decimal(18,4) NULL,
[Cod_Fornecedor_ST] int NULL,
[NF_Fornec_ST] decimal(18,4) NULL,
[Serie_NF_ST] varchar(100) NULL,
[CST] varchar(100) NULL,
[Pontos Para Troca] decimal(18,4) NULL,
[det] varchar(100) NULL,
[Ordem Touch] int NULL,
[Mais Vendidos] bit NULL DEFAULT 0,
[Ordem Mais Vendidos] int NULL,
[Novo Preço] decimal(18,4) NULL,
[Atualizacao Preço] datetime NULL,
[Atualização não Exibir no Cardápio] bit NULL DEFAULT 0,
[Data Atualização não Exibir no Cardápio] datetime NULL,
[Margem Lucro] decimal(18,4) NULL,
[Tempo Adicional Entrega] int NULL,
[Periodicidade Inventario] varchar(100) NULL,
[Texto Botão Touch] varchar(255) NULL,
[Fornecedor] varchar(100) NULL,
[Quantidade Mínima] decimal(18,4) NULL,
[Fornecedor 1] varchar(100) NULL,
[Fornecedor 2] varchar(100) NULL,
[Fornecedor 3] varchar(100) NULL,
[Fornecedor 4] varchar(100) NULL,
[Valor Compra] decimal(18,4) NULL,
[Prazo Entrega] varchar(100) NULL,
[Condição Pagamento] varchar(100) NULL,
[Transferência] varchar(100) NULL,
[Botao Touch Cor 1] varchar(100) NULL,
[Botao Touch Cor 2] varchar(100) NULL,
[Botao Touch Cor 3] varchar(100) NULL,
[Desconto Automatico] decimal(18,4) NULL,
[Composições] varchar(100) NULL,
[C] varchar(100) NULL,
[setor] varchar(100) NULL,
[CFOP] varchar(100) NULL,
[Redução ICMS] decimal(18,4) NULL,
[IPI] decimal(18,4) NULL,
[Tributo Compra] varchar(100) NULL,
[Plano de Contas] varchar(100) NULL,
[Plano de Contas2] varchar(100) NULL,
[Saída] decimal(18,4) NULL,
[Data Atualização] datetime NULL,
[Operador] varchar(100) NULL,
[Local Impressão] varchar(100) NULL,
[Cobrar Serviço] bit NULL DEFAULT 0,
[Cobrar Consumação] bit NULL DEFAULT 0,
[Validade1] varchar(100) NULL,
[Validade2] varchar(100) NULL,
[Receita] varchar(100) NULL,
[Quantidade Venda] decimal(18,4) NULL,
[Local] varchar(100) NULL,
[Impressão] varchar(100) NULL,
[Encomendado] decimal(18,4) NULL DEFAULT 0,
[Promo Preço] decimal(18,4) NULL,
[Promo Habilitado] bit NULL DEFAULT 0,
[Promo Data Inicio] datetime NULL,
[Promo Data Fim] datetime NULL,
[Promo Hora Inicio] varchar(100) NULL,
[Promo Hora Fim] varchar(100) NULL,
[Promo Percentual] bit NULL DEFAULT 0,
[Exige Observação] bit NULL DEFAULT 0,
[Integracao Chopp Control] bit NULL DEFAULT 0,
[Inventario no Fechamento] bit NULL DEFAULT 0,
[Menor de Idade] bit NULL DEFAULT 0,
[Imprimir Monitor] bit NULL DEFAULT 0,
[Nao Vendavel] bit NULL DEFAULT 0,
[Promo Domingo] bit NULL DEFAULT 0,
[Promo Segunda] bit NULL DEFAULT 0,
[Promo Terça] bit NULL DEFAULT 0,
[Promo Quarta] bit NULL DEFAULT 0,
[Promo Quinta] bit NULL DEFAULT 0,
[Promo Sexta] bit NULL DEFAULT 0,
[Promo Sabado] bit NULL DEFAULT 0,
[Vender Apenas em Promo] bit NULL DEFAULT 0,
[Exibe Adicional] bit NULL DEFAULT 0,
[Exibe Adicional em Cascata] bit NULL DEFAULT 0,
[Um Adicional] bit NULL DEFAULT 0,
[Nao Vender Adicional] bit NULL DEFAULT 0,
[Quantidade Maxima Adicionais] decimal(18,4) NULL,
[Bloquear Preço] decimal(18,4) NULL,
[Estoque OnLine] bit NULL DEFAULT 0,
[PERMITE_NUMIDENTIFICACAO] bit NULL DEFAULT 0,
[ExibirComoAdicional] bit NULL DEFAULT 0,
[Quantidade Minima Adicionais] decimal(18,4) NULL,
[CSOSN_Entrada] bit NULL DEFAULT 0,
[Data Última Compra] datetime NULL,
[CSOSN] bit NULL DEFAULT 0,
[Composição] varchar(100) NULL,
[PIS_Valor_Entrada] decimal(18,4) NULL,
[PIS_Per_Entrada] decimal(18,4) NULL,
[PIS_Tipo_Calculo_Entrada] varchar(100) NULL,
[CST_PIS_Entrada] varchar(100) NULL,
[COFINS_Valor_Entrada] decimal(18,4) NULL,
[COFINS_Per_Entrada] decimal(18,4) NULL,
[COFINS_Tipo_Calculo_Entrada] varchar(100) NULL,
[CST_COFINS_Entrada] varchar(100) NULL,
[ProdutoHappyHour] varchar(100) NULL,
[TIPO] int NULL,
[DATA_TYPE] datetime NULL,
[Código Loja] int NULL,
[Marcar] bit NULL DEFAULT 0,
[mesa original] varchar(100) NULL,
[Data Caixa] datetime NULL,
[Nº Terminal] int NULL,
[Código Composição] int NULL,
[ID_IDENT] int NULL,
[CodigoProduto] int NULL,
[N Controle] varchar(100) NULL,
[Nº Pedido] int NULL,
[Pagamento] varchar(100) NULL,
[Quantidade Entregue] decimal(18,4) NULL,
[Quantidade Pedido] decimal(18,4) NULL,
[Preço] decimal(18,4) NULL,
[Contador] int NULL,
[Local Produção] varchar(100) NULL,
[Nome Estoque] varchar(100) NULL,
[Terminal] int NULL,
[CodigoExportacao] int NULL,
[CodigoNaturezaReceita] int NULL,
[Complemento] varchar(255) NULL,
[Descrição Produto] varchar(255) NULL,
[ExibirComoHappyHour] bit NULL DEFAULT 0,
[ExigibilidadeISS] varchar(100) NULL,
[Imprimir Boqueta] varchar(100) NULL,
[Imprimir Ticket 1 a 1] varchar(100) NULL,
[Medidor Fluxo Digitot] varchar(100) NULL,
[NaturezaOperacaoISSQN] varchar(100) NULL,
[IndicadorNaturezaOperacaoISSQN] int NULL,
[Texto Botao Pocket] varchar(255) NULL,
[Texto Fiscal] varchar(255) NULL,
[UtilizaCodigoBarras] bit NULL DEFAULT 0,
[linha_wisr] varchar(100) NULL,
[Chave] varchar(255) NULL,
[Fonte] varchar(100) NULL,
[PercentualTributosEstaduais] decimal(18,4) NULL,
[PercentualTributosFederais] decimal(18,4) NULL,
[PercentualTributosMunicipais] decimal(18,4) NULL,
[ValorTributosEstaduais] decimal(18,4) NULL,
[ValorTributosFederais] decimal(18,4) NULL,
[ValorTributosMunicipais] decimal(18,4) NULL,
[CodigoExterno] varchar(100) NULL,
CONSTRAINT [PK_Estoque] PRIMARY KEY ([Código Produto], [Loja])
)
GO
CREATE TABLE [Estoque Auxiliar] (
[Quantidade Estoque] decimal(18,4) NULL,
[Código Estoque] decimal(18,4) NULL,
[Código Produto] float NULL,
[Loja] int NULL,
[Código] int NULL,
[Produto] varchar(100) NULL,
[Quantidade] decimal(18,4) NULL,
[Transferência] varchar(100) NULL,
[Nome Produto] varchar(100) NULL,
[Preço Compra] decimal(18,4) NULL,
[Quantidade Transferência] decimal(18,4) NULL,
[Valor] decimal(18,4) NULL,
[Data Atualização] datetime NULL,
[Nome Estoque] varchar(100) NULL,
[Operador] varchar(100) NULL
)
GO
CREATE TABLE [Estoque Cadastro] (
[Código Estoque] decimal(18,4) NULL,
[Nome Estoque] varchar(100) NULL,
[Loja] int NULL,
[Código] int NULL,
[Estoque] decimal(18,4) NULL,
[Código Produto] float NULL,
[Diferença] decimal(18,4) NULL,
[Dividido Por] varchar(100) NULL,
[Fornecedor] varchar(100) NULL,
[Grupo] varchar(100) NULL,
[Motivo] varchar(255) NULL,
[Nome Produto] varchar(100) NULL,
[Por Unidade Compra] varchar(100) NULL,
[Preço Compra] decimal(18,4) NULL,
[Preço Unitário] decimal(18,4) NULL,
[Quantidade Atual] decimal(18,4) NULL,
[Quantidade Contada] decimal(18,4) NULL,
[SubGrupo] varchar(100) NULL,
[Unidade] varchar(100) NULL,
[Valor] decimal(18,4) NULL,
[Operador] varchar(100) NULL,
[Data Atualização] datetime NULL
)
GO
CREATE TABLE [EstoqueCOFINS] (
[DataExclusao] datetime NULL,
[OperadorExclusao] varchar(100) NULL,
[LOJA] int NULL,
[Guid] varchar(50) NULL,
[Código Produto] float NULL,
[CST_COFINS] varchar(100) NULL,
[COFINS] decimal(18,4) NULL,
[COFINS_VALOR] decimal(18,4) NULL,
[COFINS_TIPO_CALCULO] varchar(100) NULL,
[DataInclusao] datetime NULL,
[OperadorInclusao] varchar(100) NULL
)
GO
CREATE TABLE [EstoqueFornecedores] (
[CodigoLoja_FK] int NULL,
[CodigoFornecedor_FK] int NULL,
[CodigoReferencia] varchar(100) NULL,
[CodigoProduto_FK] int NULL,
[Não] varchar(100) NULL,
[foi] varchar(100) NULL,
[possível] varchar(100) NULL,
[completar] varchar(100) NULL,
[a] varchar(100) NULL,
[importação] int NULL,
[Código] int NULL,
[do] varchar(100) NULL,
[Fornecedor] varchar(100) NULL,
[Estoque] decimal(18,4) NULL
)
GO
CREATE TABLE [EstoqueIPI] (
[DataExclusao] datetime NULL,
[OperadorExclusao] varchar(100) NULL,
[LOJA] int NULL
)
GO
CREATE TABLE [EstoquePIS] (
[DataExclusao] datetime NULL,
[OperadorExclusao] varchar(100) NULL,
[LOJA] int NULL,
[Guid] varchar(50) NULL,
[Código Produto] float NULL,
[CST_PIS] varchar(100) NULL,
[PIS] decimal(18,4) NULL,
[PIS_valor] decimal(18,4) NULL,
[PIS_Tipo_Calculo] varchar(100) NULL,
[DataInclusao] datetime NULL,
[OperadorInclusao] varchar(100) NULL
)
GO
CREATE TABLE [FaseConsumoMesa] (
[Ordem] int NULL,
[Código] int NULL
)
GO
CREATE TABLE [Fechamento de Caixa] (
[Data/Hora Abertura] datetime NULL,
[Nº Fechamento] int NULL,
[Período Abertura] varchar(100) NULL,
[Nº Caixa] int NULL,
[Loja] int NULL,
[Contador] int IDENTITY(1,1) NOT NULL,
[Finalizado] bit NULL DEFAULT 0,
[Data/Hora Fechamento] datetime NULL,
[Operador Abertura] varchar(100) NULL,
[Troco] decimal(18,4) NULL,
[Saldo Abertura] decimal(18,4) NULL,
[Saldo Fechamento] decimal(18,4) NULL,
[Contagem] varchar(100) NULL,
[Acumulador Cortesia] decimal(18,4) NULL,
[Acumulador Pendura] decimal(18,4) NULL,
[Valor Total] decimal(18,4) NULL,
[Operador Fechamento] varchar(100) NULL,
[Data Movimento] datetime NULL,
[Importado] bit NULL DEFAULT 0,
[Contador Inteiros] int NULL,
[ID_FRACAO] int NULL,
[Nome Produto] varchar(100) NULL,
[Preço] decimal(18,4) NULL,
[Quantidade] decimal(18,4) NULL,
[Mesa Agrupada] varchar(100) NULL,
[ASSINADA] varchar(100) NULL,
[CV Emitidos] varchar(100) NULL,
[Creditos Pendura] decimal(18,4) NULL,
[Credor] varchar(100) NULL,
[Código Produto] float NULL,
[Desconto EP] decimal(18,4) NULL,
[Entrada] decimal(18,4) NULL,
[Esperado] varchar(100) NULL,
[Fornecedor] varchar(100) NULL,
[Grupo] varchar(100) NULL,
[Mesa] int NULL,
[Motivo] varchar(255) NULL,
[Nome Cliente] varchar(100) NULL,
[Nome Funcionário] varchar(100) NULL,
[Nº Cupom] int NULL,
[Operador] varchar(100) NULL,
[Realizado] varchar(100) NULL,
[Recebimentos Maior] varchar(100) NULL,
[Saida] bit NULL DEFAULT 0,
[Subgrupo] varchar(100) NULL,
[Tipo Pagamento] bit NULL DEFAULT 0,
[Total] decimal(18,4) NULL,
[Total Comissao] decimal(18,4) NULL,
[Total Desconto] decimal(18,4) NULL,
[Total Produto] decimal(18,4) NULL,
[Total Repique] decimal(18,4) NULL,
[Total Taxa Entrega] decimal(18,4) NULL,
[TotalAcrescimoNFe] decimal(18,4) NULL,
[TotalFreteNFe] decimal(18,4) NULL,
[TotalSeguroNFe] decimal(18,4) NULL,
[Valor] decimal(18,4) NULL,
[Valor Apurado] decimal(18,4) NULL,
[Valor Banco Dados] decimal(18,4) NULL,
[Venda Liquida Produtos ECF] varchar(100) NULL,
[hora] datetime NULL,
[AcrescimoFracionado] decimal(18,4) NULL,
[Adicional] bit NULL DEFAULT 0,
[Cobrar Consumação] bit NULL DEFAULT 0,
[Cobrar Serviço] bit NULL DEFAULT 0,
[CodProdutoPai] int NULL,
[Consumacao] varchar(100) NULL,
[Consumação] varchar(100) NULL,
[ConsumidoDentroConsumacao] decimal(18,4) NULL,
[ConsumidoForaConsumacao] decimal(18,4) NULL,
[Contador Unico] int NULL,
[Código Adicional] int NULL,
[GuidAdicional] varchar(50) NULL,
[Homem] bit NULL DEFAULT 0,
[Impresso] bit NULL DEFAULT 0,
[Informacao] varchar(100) NULL,
[Mesa Antes Tranferencia] varchar(100) NULL,
[Observação] varchar(255) NULL,
[ServicoConsumacao] decimal(18,4) NULL,
[ServicoForaConsumacao] decimal(18,4) NULL,
[Tablita] bit NULL DEFAULT 0,
[Valor Consumação] decimal(18,4) NULL,
[Valor Consumação Homem] decimal(18,4) NULL,
[Valor Consumação Mulher] decimal(18,4) NULL,
[Vendas] decimal(18,4) NULL,
[descontoSocioTorcedor] decimal(18,4) NULL,
[valor desconto] decimal(18,4) NULL,
[Código Loja] int NULL,
[Marcar] bit NULL DEFAULT 0,
[Período] varchar(100) NULL,
[Nº Pessoas] int NULL,
[Sem Serviço] decimal(18,4) NULL,
[Numero Sequencia] int NULL,
[Loja Cliente] varchar(100) NULL,
[Validador Desconto] decimal(18,4) NULL,
[Motivo Desconto] decimal(18,4) NULL,
[Cliente Desconto] decimal(18,4) NULL,
CONSTRAINT [PK_Fechamento de Caixa] PRIMARY KEY ([Contador])
)
GO
CREATE TABLE [Fechamentos Recebidos] (
[Nº Caixa] int NULL,
[Nº Fechamento] int NULL,
[Loja] int NULL,
[Data Caixa] datetime NULL,
[Nº Fechamento 2] int NULL,
[Período] varchar(100) NULL,
[Tabela] varchar(100) NULL
)
GO
CREATE TABLE [FidelidadeMensagemSaldo] (
[PrimeiraParteMensagem] varchar(255) NULL,
[SegundaParteMensagem] varchar(255) NULL,
[TerceiraParteMensagem] varchar(255) NULL,
[MensagemRodape] varchar(255) NULL,
[CodigoLoja] int NULL
)
GO
CREATE TABLE [FidelidadeOferta] (
[ID] uniqueidentifier NULL,
[CodigoProduto] decimal(18,4) NULL,
[DescricaoOferta] varchar(255) NULL,
[PontoTroca] int NULL,
[DataInicioOferta] datetime NULL,
[DataFimOferta] datetime NULL,
[DescontoTroca] decimal(18,4) NULL,
[ValorTroca] decimal(18,4) NULL,
[TipoOferta] int NULL,
[CodigoLoja] int NULL
)
GO
CREATE TABLE [Fluxo de Caixa] (
[receber] varchar(100) NULL,
[Data] datetime NULL,
[pagar] varchar(100) NULL,
[Saldo] decimal(18,4) NULL,
[Código Loja] int NULL,
[Data Vencimento] datetime NULL,
[Marcar] bit NULL DEFAULT 0,
[Valor] decimal(18,4) NULL
)
GO
CREATE TABLE [Folha_Inventario] (
[data] datetime NULL,
[codigo_produto] int NULL,
[loja] int NULL,
[inventariado] bit NULL DEFAULT 0,
[Código Produto] float NULL,
[Código Loja] int NULL,
[Marcar] bit NULL DEFAULT 0,
[preco] decimal(18,4) NULL,
[preco_medio] decimal(18,4) NULL,
[saldo_inicial] decimal(18,4) NULL,
[venda] decimal(18,4) NULL,
[entrada] decimal(18,4) NULL,
[saida_almoxarifado] decimal(18,4) NULL,
[desperdicio] decimal(18,4) NULL,
[saida_transferencia_loja] decimal(18,4) NULL,
[entrada_transferencia_loja] decimal(18,4) NULL,
[inventario] decimal(18,4) NULL,
[data_atualizacao] datetime NULL
)
GO
CREATE TABLE [folha_Inventario_Local] (
[deletar] bit NULL DEFAULT 0,
[saida_transferencia_loja] decimal(18,4) NULL,
[codigo_produto] int NULL,
[data] datetime NULL,
[loja] int NULL,
[entrada_transferencia_loja] decimal(18,4) NULL,
[Inventariado] bit NULL DEFAULT 0,
[inventario] decimal(18,4) NULL,
[contador] int IDENTITY(1,1) NOT NULL,
[venda] decimal(18,4) NULL,
[Entrada] decimal(18,4) NULL,
[Custo] decimal(18,4) NULL,
[saida_almoxarifado] decimal(18,4) NULL,
[desperdicio] decimal(18,4) NULL,
[ajuste] varchar(100) NULL,
[custo_medio] decimal(18,4) NULL,
[saldo_inicial] decimal(18,4) NULL,
CONSTRAINT [PK_folha_Inventario_Local] PRIMARY KEY ([contador])
)
GO
CREATE TABLE [Formas de Pagamento] (
[Nome Forma Pagamento] varchar(100) NULL,
[Plano de Contas 1] varchar(100) NULL,
[Plano de Contas 2] varchar(100) NULL,
[Loja] int NULL,
[Código Forma Pagamento] int NULL,
[Operador] varchar(100) NULL,
[Conta p/ Depósito] int NULL,
[Data Atualização] datetime NULL
)
GO
CREATE TABLE [FormasDePagamentoECF] (
[IndiceFormaPagamento] varchar(100) NULL,
[NumSerieECF] varchar(100) NULL,
[FormaPagamento] varchar(100) NULL,
[Valor] decimal(18,4) NULL
)
GO
CREATE TABLE [Fornecedores] (
[Código Fornecedor] int NULL,
[CGC] varchar(100) NULL,
[Nome Fornecedor] varchar(100) NULL,
[e-mail] varchar(255) NULL,
[Estado] varchar(50) NULL,
[Inscrição Estadual] varchar(20) NULL,
[IBGE Estado] decimal(18,4) NULL,
[IBGE Cidade] varchar(100) NULL,
[Cidade] varchar(100) NULL,
[Bairro] varchar(100) NULL,
[CEP] varchar(10) NULL,
[Complemento] varchar(255) NULL,
[Contato] varchar(100) NULL,
[DDD] varchar(100) NULL,
[DDI] varchar(100) NULL,
[Fax] varchar(20) NULL,
[Mala Direta] varchar(100) NULL,
[Numero] int NULL,
[Operador] varchar(100) NULL,
[Plano de Contas] varchar(100) NULL,
[Plano de Contas 2] varchar(100) NULL,
[Telefone] varchar(20) NULL,
[www] varchar(100) NULL,
[Data Atualização] datetime NULL,
[Endereço] varchar(255) NULL,
[Observação] varchar(255) NULL,
[País] varchar(100) NULL,
[GUID] varchar(50) NULL
)
GO
CREATE TABLE [FTP] (
[Tipo Acao] int NULL,
[SQL] text NULL,
[Data Inicio] datetime NULL,
[Data Termino] datetime NULL,
[Erro Ftp] varchar(255) NULL,
[Porta] int NULL,
[Arquivo] varchar(255) NULL,
[Status] int NULL
)
GO
CREATE TABLE [Funcionários] (
[Membro de Perfil] int NULL,
[Código Funcionário] int NULL,
[Loja] int NULL,
[Nome Funcionário] varchar(100) NULL,
[Tablita Atual] decimal(18,4) NULL,
[Tablita Início] decimal(18,4) NULL,
[Tablita Fim] decimal(18,4) NULL,
[Senha] varchar(100) NULL,
[Comissão] varchar(100) NULL,
[Repique] varchar(100) NULL,
[Mão Touch Screen] varchar(100) NULL,
[Perfil] bit NULL DEFAULT 0,
[Cargo] varchar(100) NULL,
[Acesso Tablita] bit NULL DEFAULT 0,
[IBGE Estado] decimal(18,4) NULL,
[Estado] varchar(50) NULL,
[IBGE Cidade] varchar(100) NULL,
[Cidade] varchar(100) NULL,
[Habilitado] bit NULL DEFAULT 0,
[Agente] bit NULL DEFAULT 0,
[Codigo] float NULL,
[Forma de Pagamento] varchar(100) NULL,
[Valor] decimal(18,4) NULL,
[Bairro] varchar(100) NULL,
[CEP] varchar(10) NULL,
[CPF] varchar(20) NULL,
[Carteira Profissional] varchar(100) NULL,
[Complemento] varchar(255) NULL,
[DDD] varchar(100) NULL,
[Data Admissão] datetime NULL,
[Data Atualização] datetime NULL,
[Data Demissão] datetime NULL,
[Data Nascimento] datetime NULL,
[Endereço] varchar(255) NULL,
[Numero] int NULL,
[Observação] varchar(255) NULL,
[Operador] varchar(100) NULL,
[RG] varchar(20) NULL,
[Setor] varchar(100) NULL,
[Tablita] bit NULL DEFAULT 0,
[Telefone] varchar(20) NULL
)
GO
CREATE TABLE [Funcionários Acesso] (
[Código Funcionário] int NULL,
[Loja] int NULL,
[Incluir] bit NULL DEFAULT 0,
[Gravar] bit NULL DEFAULT 0,
[Modulo] varchar(50) NULL,
[Tela] varchar(100) NULL,
[Código Loja] int NULL,
[Excluir] bit NULL DEFAULT 0,
[Marcar] bit NULL DEFAULT 0,
[Visualizar] bit NULL DEFAULT 0,
[Versao] int NULL
)
GO
CREATE TABLE [Funcionarios Cadastro Telas] (
[TELA] varchar(100) NULL,
[MODULO] varchar(100) NULL
)
GO
CREATE TABLE [G-ECF Ativo] (
[Data Movimento] datetime NULL,
[Nome PC] varchar(100) NULL,
[Loja] int NULL
)
GO
CREATE TABLE [G-ECF Comandos] (
[G-Ecf Pagamentos] varchar(100) NULL,
[Nsu] int NULL,
[ImpressaoBloqueada] bit NULL DEFAULT 0,
[Servidor G-ECF] varchar(100) NULL,
[Finalizado] bit NULL DEFAULT 0,
[Funcao] varchar(100) NULL,
[Nº Cupom] int NULL,
[Data/Hora] datetime NULL,
[Conexao] varchar(255) NULL,
[TEF] bit NULL DEFAULT 0,
[Contra Vale] bit NULL DEFAULT 0,
[Conta] bit NULL DEFAULT 0,
[Tipo TEF] varchar(255) NULL,
[Vinculado] bit NULL DEFAULT 0,
[Nome Gerencial] varchar(255) NULL,
[RecebimentoIniciadoNaComanda] bit NULL DEFAULT 0,
[GuidVenda] varchar(255) NULL,
[TefPorDll] bit NULL DEFAULT 0
)
GO
CREATE TABLE [G-ECF Configurações] (
[Porta ECF] varchar(100) NULL DEFAULT 0,
[Série Ecf] varchar(100) NULL,
[CNPJ_ECF] varchar(20) NULL,
[Modelo ECF] varchar(100) NULL,
[Modelo Gaveta] varchar(100) NULL
)
GO
CREATE TABLE [G-ECF Dados] (
[Nsu] int NULL,
[Valor] decimal(18,4) NULL,
[Código Produto] float NULL,
[Nome Produto] varchar(100) NULL,
[Tributo] varchar(10) NULL,
[Imposto] decimal(18,4) NULL,
[Preço] decimal(18,4) NULL,
[Quantidade] decimal(18,4) NULL,
[Contador Inteiros] int NULL,
[1/3] bit NULL DEFAULT 0,
[Cancelado] bit NULL DEFAULT 0,
[Desconto] decimal(18,4) NULL,
[TEF] bit NULL DEFAULT 0,
[cpfSocioTorcedor] varchar(20) NULL,
[descontoSocioTorcedor] decimal(18,4) NULL,
[codProdutoPai] float NULL,
[dataVenda] datetime NULL,
[PrecoOriginal] decimal(18,4) NULL
)
GO
CREATE TABLE [G-ECF Pagamentos] (
[Nsu] int NULL,
[Dinheiro] decimal(18,4) NULL,
[Cheque] decimal(18,4) NULL,
[Cartao] decimal(18,4) NULL,
[Ticket] decimal(18,4) NULL,
[Contra Vale] decimal(18,4) NULL,
[Assinada] decimal(18,4) NULL,
[Cortesia] decimal(18,4) NULL,
[Acrescimo/Desconto] decimal(18,4) NULL,
[Acrescimo] bit NULL DEFAULT 0,
[CPF] varchar(20) NULL,
[Tela] varchar(100) NULL,
[Mesa] int NULL,
[Texto Promocional] varchar(255) NULL,
[Cliente] varchar(100) NULL,
[Endereco] varchar(255) NULL,
[Contra Vale Retorno] decimal(18,4) NULL,
[Texto Gerencial] varchar(255) NULL,
[Numero Inicio] int NULL,
[Numero Fim] int NULL,
[Por Serial] bit NULL DEFAULT 0,
[Consumacao] decimal(18,4) NULL,
[TaxaEntrega] decimal(18,4) NULL,
[ValorTotalConta] decimal(18,4) NULL,
[ValorSubTotalConta] decimal(18,4) NULL,
[Cidade] varchar(100) NULL,
[nomeSetorVenda] varchar(100) NULL,
[GuidVenda] varchar(50) NULL,
[TaxaServico] decimal(18,4) NULL,
[AcrescimoFracionado] decimal(18,4) NULL,
[UsarPontosFidelidade] bit NULL DEFAULT 0
)
GO
CREATE TABLE [G-ECF Realizados] (
[Nsu] varchar(100) NULL,
[Funcao] varchar(100) NULL,
[Data/Hora] datetime NULL,
[COO] int NULL,
[Serie ECF] varchar(100) NULL,
[Numero ECF] int NULL
)
GO
CREATE TABLE [GECFCartoes] (
[NSU] int NULL,
[NomeCartao] varchar(100) NULL,
[ValorCartao] decimal(18,4) NULL
)
GO
CREATE TABLE [Giro de Mesas] (
[Mesa] int NULL,
[Faturamento] varchar(100) NULL,
[Data Caixa] datetime NULL,
[Código Loja] int NULL,
[Marcar] bit NULL DEFAULT 0,
[Loja] int NULL,
[Período] varchar(100) NULL,
[Nº Caixa] int NULL,
[Nº Cupom] int NULL,
[Gravar em moviment] bit NULL DEFAULT 0,
[GuidVenda] varchar(50) NULL
)
GO
CREATE TABLE [Grupo Subgrupo] (
[Código] int IDENTITY(1,1) NOT NULL,
[Descrição] varchar(255) NULL,
[Ordem] int NULL,
[Exibir na Venda] bit NULL DEFAULT 0,
[Grupo] varchar(100) NULL,
[Loja] int NOT NULL,
[Pedido Completo] bit NULL DEFAULT 0,
[Não] varchar(100) NULL,
[foi] varchar(100) NULL,
[possível] varchar(100) NULL,
[completar] varchar(100) NULL,
[a] varchar(100) NULL,
[importação] int NULL,
[Data Atualização] datetime NULL,
[Operador] varchar(100) NULL,
[CodigoFase] int NULL,
[GUID] varchar(50) NULL,
CONSTRAINT [PK_Grupo Subgrupo] PRIMARY KEY ([Código], [Loja])
)
GO
CREATE TABLE [GRUPOMATERIAL] (
[NM_DESCRICAO] varchar(255) NULL,
[GRUPO_ID] int NULL,
[LOJA_ID] int NULL
)
GO
CREATE TABLE [IBGE Municipio] (
[CODIGO IBGE] int NULL,
[MUNICIPIO] varchar(100) NULL
)
GO
CREATE TABLE [IBGE UF] (
[Codigo IBGE] int NULL,
[Sigla UF] varchar(2) NULL,
[NOME UF] varchar(50) NULL
)
GO
CREATE TABLE [HistoricoMovimentacaoEstoque] (
[Contador] int IDENTITY(1,1) NOT NULL,
[Loja] int NULL,
[CodigoProduto] float NULL,
[QuantidadeAnterior] decimal(18,4) NULL,
[QuantidadeMovimentacao] decimal(18,4) NULL,
[QuantidadeAtual] decimal(18,4) NULL,
[TipoOperacao] varchar(50) NULL,
[DescricaoTipoOperacao] varchar(255) NULL,
[DataCaixa] datetime NULL,
[NumeroCaixa] int NULL,
[EstoqueAuxiliar] bit NULL DEFAULT 0,
[CodigoEstoqueAuxiliar] int NULL,
[DataHora] datetime NULL DEFAULT getdate()
)
GO
CREATE TABLE [ImpressorasCodigos] (
[Foto] varchar(100) NULL,
[Código Impressora] int NULL,
[Modelo Impressora] varchar(100) NULL,
[Expandido] varchar(100) NULL,
[Normal] varchar(100) NULL,
[Corte Total] decimal(18,4) NULL,
[Corte Parcial] varchar(100) NULL,
[Logotipo] int NULL,
[Centralizado] varchar(100) NULL,
[CentralizadoFim] varchar(100) NULL,
[Negrito] varchar(100) NULL,
[NegritoFim] varchar(100) NULL,
[ExpandidoFim] varchar(100) NULL
)
GO
CREATE TABLE [Imprime Monitor] (
[Contador Inteiros] int NULL,
[Código Produto] float NULL,
[GuidVenda] varchar(50) NULL,
[Local Impressão] varchar(100) NULL,
[Nome Produto] varchar(100) NULL,
[Observação] varchar(255) NULL,
[Quantidade] decimal(18,4) NULL,
[codigo] float NULL,
[deleta] bit NULL DEFAULT 0,
[contador] int IDENTITY(1,1) NOT NULL,
[m Esa] decimal(18,4) NULL,
[terminal] int NULL,
[View Setor BAR] varchar(100) NULL,
[loja] int NULL,
[Imp Obs] bit NULL DEFAULT 0,
[Imp Agrup] bit NULL DEFAULT 0,
[item Codigo] int NULL,
[item Produto] varchar(100) NULL,
[item Quantidade] decimal(18,4) NULL,
[item Condimento] varchar(100) NULL,
[Cupom Balcao] decimal(18,4) NULL,
[Quantidade Produzida] decimal(18,4) NULL,
[item Local] varchar(100) NULL,
[item Apagado] bit NULL DEFAULT 0,
[Entregar Mesa] int NULL,
[Cupom Entrega] decimal(18,4) NULL,
[Retirada Balcao] bit NULL DEFAULT 0,
[Nome Balcao] varchar(100) NULL,
[item Um3] bit NULL DEFAULT 0,
[item Count] decimal(18,4) NULL,
[Frm Venda] varchar(100) NULL,
[item Cancelado] bit NULL DEFAULT 0,
CONSTRAINT [PK_Imprime Monitor] PRIMARY KEY ([contador])
)
GO
CREATE TABLE [IntegracaoPedidosOnline] (
[NomeIntegracao] varchar(100) NULL,
[CodigoIntegracao] int NULL,
[Loja] int NULL,
[Comissao] decimal(18,4) NULL,
[DataAtualizacao] datetime NULL,
[DiaMesFechamentoFatura] int NULL,
[DiaMesVencimento] int NULL,
[GerarContasAPagar] bit NULL DEFAULT 0,
[Operador] varchar(100) NULL,
[Plano Contas 1] varchar(100) NULL,
[Plano Contas 2] varchar(100) NULL,
[TipoComissao] varchar(20) NULL
)
GO
CREATE TABLE [Inventario] (
[Inventário] varchar(100) NULL,
[Código Produto] float NULL,
[Loja] int NULL,
[Data] datetime NULL,
[Código Estoque] decimal(18,4) NULL,
[Dividido por] varchar(100) NULL,
[Diferença] varchar(100) NULL,
[Código Inventario] int NULL,
[Operador] varchar(100) NULL,
[Estoque] decimal(18,4) NULL,
[Unidade] varchar(100) NULL,
[Valor] decimal(18,4) NULL,
[Motivo] varchar(255) NULL,
[Código] int NULL,
[Produto] varchar(100) NULL,
[Inventario] varchar(100) NULL,
[Nome Produto] varchar(100) NULL,
[Preço Compra] decimal(18,4) NULL,
[Quantidade Contada] decimal(18,4) NULL,
[Quantidade Estoque] decimal(18,4) NULL,
[Quantidade Atual] decimal(18,4) NULL,
[Código Loja] int NULL,
[Marcar] bit NULL DEFAULT 0,
[Operação] varchar(100) NULL,
[Data Operação] datetime NULL
)
GO
-- the inventory numbers handed out, each to the request (GUID) that asked for it
CREATE TABLE [Inventario Numeros] (
[Código Inventario] int IDENTITY(1,1) NOT NULL,
[Guid] varchar(50) NULL,
[Data] datetime NULL
)
GO
CREATE TABLE [Inventario Local] (
[Loja] int NULL,
[Código Produto] float NULL,
[Quantidade Contada] decimal(18,4) NULL,
[Operador] varchar(100) NULL,
[Data] datetime NULL,
[Motivo] varchar(255) NULL,
[Data Operação] datetime NULL,
[Marcar] bit NULL DEFAULT 0,
[Unidade] varchar(100) NULL
)
GO
CREATE TABLE [Inventario Pendente] (
[Código Produto] float NULL,
[Loja] int NULL,
[Nome Inventario] varchar(100) NULL,
[Data] datetime NULL,
[Operador] varchar(100) NULL,
[Nome] varchar(100) NULL,
[Inventario] varchar(100) NULL,
[Nome Produto] varchar(100) NULL,
[Inventário] varchar(100) NULL,
[Estoque] decimal(18,4) NULL,
[Preço Compra] decimal(18,4) NULL,
[Valor] decimal(18,4) NULL,
[Unidade] varchar(100) NULL,
[Dividido Por] varchar(100) NULL,
[Un Compra] varchar(100) NULL,
[Motivo] varchar(255) NULL,
[Código Estoque] decimal(18,4) NULL,
[Diferença] decimal(18,4) NULL,
[Operação] varchar(100) NULL,
[Data Operação] datetime NULL
)
GO
CREATE TABLE [INVETARIO_SPED] (
[Loja] int NULL,
[Data_Referencia] datetime NULL,
[Código Produto] float NULL,
[Nome Produto] varchar(100) NULL,
[Unidade] varchar(100) NULL,
[Quantidade] decimal(18,4) NULL,
[Valor Unitario] decimal(18,4) NULL,
[Nº Caixa] int NULL,
[Nº Fechamento] int NULL,
[Gravar em moviment] bit NULL DEFAULT 0
)
GO
CREATE TABLE [Invetario_SPED_Auxiliar] (
[STATUS] int NULL,
[Data_Referencia] datetime NULL
)
GO
CREATE TABLE [itenshappyhour] (
[CONTADORPRODUTOS] int NULL,
[ContadorUnico] int NULL,
[MESA] int NULL,
[CodProdutoHappyHour] int NULL,
[QTDDISPONIVEL] decimal(18,4) NULL,
[QtdOriginal] decimal(18,4) NULL,
[codloja] int NULL,
[CodProdutoPai] int NULL
)
GO
CREATE TABLE [Live Status] (
[Exportando] int NULL,
[Data/Hora] datetime NULL
)
GO
CREATE TABLE [Livro Caixa] (
[Entrada] decimal(18,4) NULL,
[Saida] decimal(18,4) NULL DEFAULT 0,
[Código Conta] int NULL,
[Loja] int NULL,
[Deletado] bit NULL DEFAULT 0,
[Data Lançamento] datetime NULL,
[Controle] int NOT NULL,
[GUID] varchar(50) NULL,
[N Controle] int NULL,
[N Controle Recebimento] int NULL,
[Compensado] bit NULL DEFAULT 0,
[Cheque] varchar(100) NULL,
[Fornecedor] varchar(100) NULL,
[Número Documento] varchar(100) NULL,
[Histórico1] varchar(255) NULL,
[Saldo] decimal(18,4) NULL,
[Automático] varchar(100) NULL,
[Código Barras] varchar(100) NULL,
[Data Emissao Novo] datetime NULL,
[Data Emissão] datetime NULL,
[Histórico2] varchar(255) NULL,
[Histórico3] varchar(255) NULL,
[Plano de Contas] varchar(100) NULL,
[Plano de Contas2] varchar(100) NULL,
[Transfere] varchar(100) NULL,
[Valor Original] decimal(18,4) NULL,
[Banco] varchar(100) NULL,
[Extorno] bit NULL DEFAULT 0,
[Operador] varchar(100) NULL,
[NumeroDocumento] varchar(100) NULL,
[Código Contábil] decimal(18,4) NULL,
[Descrição Contábil] varchar(255) NULL,
[Múltiplo] bit NULL DEFAULT 0,
[Data Atualização] datetime NULL,
[Operador Exclusão] varchar(100) NULL,
[Data Exclusão] datetime NULL,
[Motivo Exclusão] varchar(255) NULL
)
GO
CREATE TABLE [Livros Fiscais] (
[Nº ECF Estabelecimento] varchar(100) NULL,
[Nº Serie ECF] varchar(100) NULL,
[Data Operação] datetime NULL,
[EmitirLeituraMensal] bit NULL DEFAULT 0,
[Data Movimento] datetime NULL,
[coo final] varchar(100) NULL,
[tg final] varchar(100) NULL,
[Gravar em Moviment] bit NULL DEFAULT 0,
[Nº Caixa] int NULL,
[Nº Fechamento] int NULL,
[Contador] int IDENTITY(1,1) NOT NULL,
[Nº] varchar(100) NULL,
[Serie] varchar(50) NULL,
[ECF] varchar(100) NULL,
[Loja] int NULL,
[Contador Z Final] int NULL,
CONSTRAINT [PK_Livros Fiscais] PRIMARY KEY ([Contador]),
[Operador] varchar(100) NULL,
[Manual] bit NULL DEFAULT 0,
[Soma Reducoes] varchar(20) NULL,
[tg inicial] decimal(18,4) NULL,
[Valor Contabil] decimal(18,4) NULL,
[Isento] decimal(18,4) NULL,
[Nao Tributado] decimal(18,4) NULL,
[ISS] decimal(18,4) NULL,
[Cancelamentos] decimal(18,4) NULL,
[Base Tributada] decimal(18,4) NULL,
[Base Retencao 1] decimal(18,4) NULL,
[Base Retencao 2] decimal(18,4) NULL,
[Base Retencao 3] decimal(18,4) NULL,
[Aliquota 1] decimal(18,4) NULL,
[Aliquota 2] decimal(18,4) NULL,
[Aliquota 3] decimal(18,4) NULL,
[Aliquota 4] decimal(18,4) NULL,
[Aliquota 5] decimal(18,4) NULL,
[Aliquota 6] decimal(18,4) NULL,
[Aliquota 7] decimal(18,4) NULL,
[Aliquota 8] decimal(18,4) NULL,
[Valor ICMS 1] decimal(18,4) NULL,
[Valor ICMS 2] decimal(18,4) NULL,
[Valor ICMS 3] decimal(18,4) NULL,
[Valor ICMS 4] decimal(18,4) NULL,
[Valor ICMS 5] decimal(18,4) NULL,
[Valor ICMS 6] decimal(18,4) NULL,
[Valor ICMS 7] decimal(18,4) NULL,
[Valor ICMS 8] decimal(18,4) NULL,
[Base ICMS 1] decimal(18,4) NULL,
[Base ICMS 2] decimal(18,4) NULL,
[Base ICMS 3] decimal(18,4) NULL,
[Base ICMS 4] decimal(18,4) NULL,
[Base ICMS 5] decimal(18,4) NULL,
[Base ICMS 6] decimal(18,4) NULL,
[Base ICMS 7] decimal(18,4) NULL,
[Base ICMS 8] decimal(18,4) NULL,
[Lista Impressao Anterior] bit NULL DEFAULT 0,
[Restaurante] bit NULL DEFAULT 0,
[SelfService] bit NULL DEFAULT 0
)
GO
CREATE TABLE [Livros Fiscais Local] (
[Nº Fechamento] int NULL,
[Nº Caixa] int NULL,
[Gravar em Moviment] bit NULL DEFAULT 0,
[Loja] int NULL
)
GO
CREATE TABLE [loja_usuario] (
[Funcionários] varchar(100) NULL,
[F] varchar(100) NULL,
[usuario] decimal(18,4) NULL,
[Funcionários Acesso] varchar(100) NULL,
[A] varchar(100) NULL,
[B] varchar(100) NULL,
[Loja] int NULL
)
GO
CREATE TABLE [Lojas] (
[NOME LOJA] varchar(100) NULL,
[DataCardapio] datetime NULL,
[Código Loja] int NOT NULL,
[SERIE] varchar(50) NULL,
[NOMECERTIFICADO] varchar(100) NULL,
[CNAE] varchar(100) NULL,
[InscricaoMunicipal] varchar(20) NULL,
[CNPJ] varchar(20) NULL,
[Estado] varchar(50) NULL,
[Cidade] varchar(100) NULL,
[IBGE Cidade] varchar(100) NULL,
[Inscrição Estadual] varchar(20) NULL,
[Razão Social] varchar(100) NULL,
[Endereço] varchar(255) NULL,
[Número] int NULL,
[Complemento] varchar(255) NULL,
[CEP] varchar(10) NULL,
[Telefone] varchar(20) NULL,
[Fax] varchar(20) NULL,
[Operador] varchar(100) NULL,
[Data Atualização] datetime NULL,
[Bairro] varchar(100) NULL,
[DDD] varchar(100) NULL,
[Marcar] bit NULL DEFAULT 0,
[Loja] int NULL,
[Produto] varchar(100) NULL,
[Clientes] varchar(100) NULL,
[C] varchar(100) NULL,
[Taxa Franquia] varchar(100) NULL,
[Taxa Propaganda] varchar(100) NULL,
[Marcado] bit NULL DEFAULT 0,
[Código] int NULL,
[propria] bit NULL DEFAULT 0,
[IBGE Estado] int NULL,
[usa_fli] bit NULL DEFAULT 0,
[CRC_Contador] varchar(100) NULL,
[ID_MODELOLOJA] varchar(50) NULL,
[Central] bit NULL DEFAULT 0,
[Ultimo Envio] datetime NULL,
[Ultima Atualização] varchar(100) NULL,
[CRT] int NULL,
[TipoTaxa] int NULL,
[Periodo] varchar(100) NULL,
[DataVencimento] datetime NULL,
[ControleRemessaDebitoAutomatico] decimal(18,4) NULL,
[UF] varchar(2) NULL,
[loja_usuario] varchar(100) NULL,
[Total Taxas] decimal(18,4) NULL,
[CGC] varchar(100) NULL,
[CPF] varchar(20) NULL,
[E-mail] varchar(255) NULL,
[Nome Cliente] varchar(100) NULL,
[Numero] int NULL,
[TIPO_PESSOA] int NULL,
[chave_nfe] varchar(255) NULL,
[Ambiente] varchar(100) NULL,
[Contato] varchar(100) NULL,
[DDI] varchar(100) NULL,
[Data Abertura] datetime NULL,
[Endereco de Webservice] varchar(255) NULL,
[Metragem] varchar(100) NULL,
[Observação] varchar(255) NULL,
[País] varchar(100) NULL,
[Vencimento Contrato] varchar(100) NULL,
[AgenciaBancaria] varchar(100) NULL,
[AliquotaSN] varchar(100) NULL,
[CODIGO_AREA] int NULL,
[CodigoBanco] int NULL,
[ContaCorrente] varchar(100) NULL,
[DigitoAgencia] varchar(100) NULL,
[DigitoContaCorrente] varchar(100) NULL,
[DocIdentificacaoProprietarioConta] varchar(100) NULL,
[NomeAgenciaBancaria] varchar(100) NULL,
[NomeProprietarioContaCorrente] varchar(100) NULL,
[Num_NFe_Atual] varchar(100) NULL,
[ReceberEmail] varchar(255) NULL,
[AREA] varchar(100) NULL,
[CODIGO] float NULL,
[ID_MIX] int NULL,
[MODELO] varchar(50) NULL,
[NOME] varchar(100) NULL,
CONSTRAINT [PK_Lojas] PRIMARY KEY ([Código Loja])
)
GO
CREATE TABLE [Mapa Resumo] (
[Nº Serie ECF] varchar(100) NULL,
[Nº ECF] int NULL,
[Data Movimento] datetime NULL,
[Nº Loja] int NULL,
[CRZ] int NULL,
[COO] int NULL,
[CRO] int NULL,
[Venda Bruta] varchar(100) NULL,
[Data/Hora Instalacao SB] datetime NULL,
[MF Adicional] varchar(100) NULL,
[Tipo ECF] varchar(100) NULL,
[Marca ECF] varchar(100) NULL,
[Modelo ECF] varchar(100) NULL,
[Versao do SB] varchar(100) NULL,
[Nº Ordem Usuario] int NULL,
[Data/Hora Emissao Z] datetime NULL,
[Totalizador Geral] decimal(18,4) NULL,
[Z Automatica] varchar(100) NULL,
[TP 01] varchar(100) NULL,
[TP 02] varchar(100) NULL,
[TP 03] varchar(100) NULL,
[TP 04] varchar(100) NULL,
[TP 05] varchar(100) NULL,
[TP 06] varchar(100) NULL,
[TP 07] varchar(100) NULL,
[TP 08] varchar(100) NULL,
[TP 09] varchar(100) NULL,
[TP 10] varchar(100) NULL,
[TP 11] varchar(100) NULL,
[TP 12] varchar(100) NULL,
[TP 13] varchar(100) NULL,
[TP 14] varchar(100) NULL,
[TP 15] varchar(100) NULL,
[TP 16] varchar(100) NULL,
[Tipo TP 01] varchar(10) NULL,
[Tipo TP 02] varchar(10) NULL,
[Tipo TP 03] varchar(10) NULL,
[Tipo TP 04] varchar(10) NULL,
[Tipo TP 05] varchar(10) NULL,
[Tipo TP 06] varchar(10) NULL,
[Tipo TP 07] varchar(10) NULL,
[Tipo TP 08] varchar(10) NULL,
[Tipo TP 09] varchar(10) NULL,
[Tipo TP 10] varchar(10) NULL,
[Tipo TP 11] varchar(10) NULL,
[Tipo TP 12] varchar(10) NULL,
[Tipo TP 13] varchar(10) NULL,
[Tipo TP 14] varchar(10) NULL,
[Tipo TP 15] varchar(10) NULL,
[Tipo TP 16] varchar(10) NULL,
[Base Calculo TP 01] decimal(18,4) NULL,
[Base Calculo TP 02] decimal(18,4) NULL,
[Base Calculo TP 03] decimal(18,4) NULL,
[Base Calculo TP 04] decimal(18,4) NULL,
[Base Calculo TP 05] decimal(18,4) NULL,
[Base Calculo TP 06] decimal(18,4) NULL,
[Base Calculo TP 07] decimal(18,4) NULL,
[Base Calculo TP 08] decimal(18,4) NULL,
[Base Calculo TP 09] decimal(18,4) NULL,
[Base Calculo TP 10] decimal(18,4) NULL,
[Base Calculo TP 11] decimal(18,4) NULL,
[Base Calculo TP 12] decimal(18,4) NULL,
[Base Calculo TP 13] decimal(18,4) NULL,
[Base Calculo TP 14] decimal(18,4) NULL,
[Base Calculo TP 15] decimal(18,4) NULL,
[Base Calculo TP 16] decimal(18,4) NULL,
[Nº Caixa] int NULL,
[Totalizador de Insencao de ICMS] decimal(18,4) NULL,
[Totalizador de Nao Incidencia de ICMS] decimal(18,4) NULL,
[Totalizador de Substituicao Tributaria de ICMS] decimal(18,4) NULL,
[Totalizador de Insencao de ISSQN] decimal(18,4) NULL,
[Totalizador de Nao Incidencia de ISSQN] decimal(18,4) NULL,
[Totalizador de Substituicao Tributaria de ISSQN] decimal(18,4) NULL,
[Totalizador de Descontos em ICMS] decimal(18,4) NULL,
[Totalizador de Descontos em ISSQN] decimal(18,4) NULL,
[Totalizador de Acrescimos em ICMS] decimal(18,4) NULL,
[Totalizador de Acrescimos em ISSQN] decimal(18,4) NULL,
[Totalizador de Cancelamentos em ICMS] decimal(18,4) NULL,
[Totalizador de Cancelamentos em ISSQN] decimal(18,4) NULL,
[Totalizadores Parciais Nao Sujeitos ao ICMS] decimal(18,4) NULL,
[Totalizador de Sangria] decimal(18,4) NULL,
[Totalizador de Suprimento] decimal(18,4) NULL,
[Totalizador de Cancelamentos de Nao Fiscais] decimal(18,4) NULL,
[Totalizador de Descontos de Nao Fiscais] decimal(18,4) NULL,
[Totalizador de Acrescimos de Nao Fiscais] decimal(18,4) NULL,
[Incidencia Desconto ISSQN] varchar(100) NULL,
[CNPJ] varchar(20) NULL,
[IE] varchar(20) NULL,
[Gravar em Moviment] bit NULL DEFAULT 0,
[ID] int IDENTITY(1,1) NOT NULL,
[Manual] varchar(100) NULL,
[Nº Fechamento] int NULL,
[Venda Líquida] varchar(100) NULL,
[FLVALIDAPAFECF] varchar(100) NULL,
[R] varchar(100) NULL,
[Código Loja] int NULL,
[Versao] int NULL,
[GUID] varchar(50) NULL,
CONSTRAINT [PK_Mapa Resumo] PRIMARY KEY ([ID])
)
GO
CREATE TABLE [Mapa Resumo Local] (
[Nº Serie ECF] varchar(100) NULL,
[Data Movimento] datetime NULL,
[Nº Loja] int NULL,
[Nº ECF] int NULL,
[CRZ] int NULL,
[COO] int NULL,
[CRO] int NULL,
[Venda Bruta] varchar(100) NULL,
[Data/Hora Instalacao SB] datetime NULL,
[MF Adicional] varchar(100) NULL,
[Tipo ECF] varchar(100) NULL,
[Marca ECF] varchar(100) NULL,
[Modelo ECF] varchar(100) NULL,
[Versao do SB] varchar(100) NULL,
[Nº Ordem Usuario] int NULL,
[Data/Hora Emissao Z] datetime NULL,
[Totalizador Geral] decimal(18,4) NULL,
[Z Automatica] varchar(100) NULL,
[TP 01] varchar(100) NULL,
[TP 02] varchar(100) NULL,
[TP 03] varchar(100) NULL,
[TP 04] varchar(100) NULL,
[TP 05] varchar(100) NULL,
[TP 06] varchar(100) NULL,
[TP 07] varchar(100) NULL,
[TP 08] varchar(100) NULL,
[TP 09] varchar(100) NULL,
[TP 10] varchar(100) NULL,
[TP 11] varchar(100) NULL,
[TP 12] varchar(100) NULL,
[TP 13] varchar(100) NULL,
[TP 14] varchar(100) NULL,
[TP 15] varchar(100) NULL,
[TP 16] varchar(100) NULL,
[Tipo TP 01] varchar(10) NULL,
[Tipo TP 02] varchar(10) NULL,
[Tipo TP 03] varchar(10) NULL,
[Tipo TP 04] varchar(10) NULL,
[Tipo TP 05] varchar(10) NULL,
[Tipo TP 06] varchar(10) NULL,
[Tipo TP 07] varchar(10) NULL,
[Tipo TP 08] varchar(10) NULL,
[Tipo TP 09] varchar(10) NULL,
[Tipo TP 10] varchar(10) NULL,
[Tipo TP 11] varchar(10) NULL,
[Tipo TP 12] varchar(10) NULL,
[Tipo TP 13] varchar(10) NULL,
[Tipo TP 14] varchar(10) NULL,
[Tipo TP 15] varchar(10) NULL,
[Tipo TP 16] varchar(10) NULL,
[Base Calculo TP 01] decimal(18,4) NULL,
[Base Calculo TP 02] decimal(18,4) NULL,
[Base Calculo TP 03] decimal(18,4) NULL,
[Base Calculo TP 04] decimal(18,4) NULL,
[Base Calculo TP 05] decimal(18,4) NULL,
[Base Calculo TP 06] decimal(18,4) NULL,
[Base Calculo TP 07] decimal(18,4) NULL,
[Base Calculo TP 08] decimal(18,4) NULL,
[Base Calculo TP 09] decimal(18,4) NULL,
[Base Calculo TP 10] decimal(18,4) NULL,
[Base Calculo TP 11] decimal(18,4) NULL,
[Base Calculo TP 12] decimal(18,4) NULL,
[Base Calculo TP 13] decimal(18,4) NULL,
[Base Calculo TP 14] decimal(18,4) NULL,
[Base Calculo TP 15] decimal(18,4) NULL,
[Base Calculo TP 16] decimal(18,4) NULL,
[Nº Caixa] int NULL,
[Totalizador de Insencao de ICMS] decimal(18,4) NULL,
[Totalizador de Nao Incidencia de ICMS] decimal(18,4) NULL,
[Totalizador de Substituicao Tributaria de ICMS] decimal(18,4) NULL,
[Totalizador de Insencao de ISSQN] decimal(18,4) NULL,
[Totalizador de Nao Incidencia de ISSQN] decimal(18,4) NULL,
[Totalizador de Substituicao Tributaria de ISSQN] decimal(18,4) NULL,
[Totalizador de Descontos em ICMS] decimal(18,4) NULL,
[Totalizador de Descontos em ISSQN] decimal(18,4) NULL,
[Totalizador de Acrescimos em ICMS] decimal(18,4) NULL,
[Totalizador de Acrescimos em ISSQN] decimal(18,4) NULL,
[Totalizador de Cancelamentos em ICMS] decimal(18,4) NULL,
[Totalizador de Cancelamentos em ISSQN] decimal(18,4) NULL,
[Totalizadores Parciais Nao Sujeitos ao ICMS] decimal(18,4) NULL,
[Totalizador de Sangria] decimal(18,4) NULL,
[Totalizador de Suprimento] decimal(18,4) NULL,
[Totalizador de Cancelamentos de Nao Fiscais] decimal(18,4) NULL,
[Totalizador de Descontos de Nao Fiscais] decimal(18,4) NULL,
[Totalizador de Acrescimos de Nao Fiscais] decimal(18,4) NULL,
[Incidencia Desconto ISSQN] varchar(100) NULL,
[CNPJ] varchar(20) NULL,
[IE] varchar(20) NULL,
[Gravar em Moviment] bit NULL DEFAULT 0,
[ID] int IDENTITY(1,1) NOT NULL,
[Manual] varchar(100) NULL,
[Nº Fechamento] int NULL,
[Venda Líquida] varchar(100) NULL,
[FLVALIDAPAFECF] varchar(100) NULL,
CONSTRAINT [PK_Mapa Resumo Local] PRIMARY KEY ([ID])
)
GO
CREATE TABLE [MATERIAL] (
[UNID_VENDA] int NULL
)
GO
CREATE TABLE [mega_b] (
[Loja] int NULL,
[extenso] varchar(100) NULL,
[formadepagamento] varchar(100) NULL,
[codtipodedocumento] int NULL,
[codconddepagamento] int NULL,
[classe] varchar(50) NULL
)
GO
CREATE TABLE [Mesas Agrupadas] (
[Mesa Agrupada] varchar(100) NULL,
[Mesa Principal] decimal(18,4) NULL,
[Linha] varchar(100) NULL,
[Trecho] varchar(100) NULL,
[do] varchar(100) NULL,
[Código] int NULL,
[Declarando] varchar(100) NULL,
[variaveis] varchar(100) NULL,
[para] varchar(100) NULL,
[auxiliar] varchar(100) NULL,
[a] varchar(100) NULL,
[query] varchar(100) NULL,
[próxima] varchar(100) NULL,
[consulta] varchar(100) NULL,
[Cartão] decimal(18,4) NULL,
[CobrarConsumacao] varchar(100) NULL,
[Consumação] varchar(100) NULL,
[Consumido] varchar(100) NULL,
[Homem] varchar(100) NULL,
[Valor Consumação] decimal(18,4) NULL,
[Valor Consumação Homem] decimal(18,4) NULL,
[Valor Consumação Mulher] decimal(18,4) NULL,
[Operador] varchar(100) NULL,
[Data/Hora] datetime NULL
)
GO
CREATE TABLE [MIX_MODELO_LOJA] (
[Código Produto] float NULL,
[CODIGO_MODELO] varchar(50) NULL,
[Código Loja] int NULL,
[DT_ULTIMA_ATUALIZACAO] datetime NULL,
[Marcar] bit NULL DEFAULT 0,
[ID_MIX] int NULL,
[GRUPO] varchar(100) NULL,
[SUBGRUPO] varchar(100) NULL
)
GO
CREATE TABLE [Modelo_Loja] (
[Id_ModeloLoja] varchar(50) NULL,
[Descricao] varchar(255) NULL,
[Codigo] int NULL,
[Sigla] varchar(100) NULL,
[MODELOLOJA] varchar(50) NULL,
[DT_ATUALIZACAO] datetime NULL,
[Operador] varchar(100) NULL
)
GO
CREATE TABLE [ModelosSAT] (
[CodigoModelo] varchar(50) NULL,
[NomeDLL] varchar(100) NULL,
[ArquivoConfig] text NULL,
[Modelo] varchar(50) NULL
)
GO
CREATE TABLE [Modo Preparo] (
[Loja] int NULL,
[Código Produto] float NULL,
[Modo Preparo] varchar(max) NULL,
[Não] varchar(100) NULL,
[foi] varchar(100) NULL,
[possível] varchar(100) NULL,
[completar] varchar(100) NULL,
[a] varchar(100) NULL,
[importação] int NULL
)
GO
CREATE TABLE [Monitor] (
[Contador Finalização] int NULL,
[Apagado] bit NULL DEFAULT 0,
[código produto] float NULL,
[local impressão] varchar(100) NULL,
[mesa] int NULL,
[nº cupom] int NULL,
[nº cupom entrega] int NULL,
[contador inteiros] int NULL,
[1/3] varchar(100) NULL,
[contador unico] int NULL,
[ItemCancelado] bit NULL DEFAULT 0,
[GuidVendaGravar] varchar(50) NULL,
[Nome Produto] varchar(100) NULL,
[Quantidade] float NULL,
[Observação] varchar(255) NULL,
[Quantidade Produzida] float NULL DEFAULT 0,
[Entregar na Mesa] int NULL,
[Retirada Balcao] bit NULL DEFAULT 0,
[Nome Balcao] varchar(100) NULL,
[TelaOrigem] varchar(100) NULL
)
GO
CREATE TABLE [Monitor Local] (
[Local Impressao] varchar(100) NULL,
[PrimaryStation] decimal(18,4) NULL,
[SlaveStation] decimal(18,4) NULL
)
GO
CREATE TABLE [Motivo Almoxarifado] (
[Motivo] varchar(255) NULL
)
GO
CREATE TABLE [Motivos Cancelamento] (
[Cancelamento] varchar(100) NULL,
[Operador] varchar(100) NULL,
[Cobrar Serviço] bit NULL DEFAULT 0,
[Contador Inteiros] int NULL,
[Código Produto] float NULL,
[Mesa] int NULL,
[Minuto] varchar(100) NULL,
[Nome Produto] varchar(100) NULL,
[Nº Controle] int NULL,
[Número Pessoas] int NULL,
[Preço] decimal(18,4) NULL,
[Quantidade] decimal(18,4) NULL,
[Reserva] varchar(100) NULL,
[Situação] varchar(100) NULL,
[Código Cancelamento] int NULL,
[Data Atualização] datetime NULL,
[GUID] varchar(50) NULL
)
GO
CREATE TABLE [Motivos Pontos Franquia] (
[Código Motivo] int NULL,
[Nome Motivo] varchar(255) NULL,
[Operador] varchar(100) NULL,
[Quantidade Ponto] decimal(18,4) NULL,
[Qtde Pontos] decimal(18,4) NULL,
[Codigo] float NULL,
[Maximo] bit NULL DEFAULT 0,
[Pesquisa] varchar(100) NULL,
[Busca Rapida] decimal(18,4) NULL,
[Data Atualização] datetime NULL
)
GO
CREATE TABLE [Movimentação] (
[NFCe] bit NULL DEFAULT 0,
[SAT] bit NULL DEFAULT 0,
[chaveCFe] varchar(255) NULL,
[MESA] int NULL,
[Nome Cliente] varchar(100) NULL,
[Nº Cupom Entrega] int NULL,
[Nº Cupom Entrega central] int NULL,
[PagamentoAlteradoCentralEntrega] bit NULL DEFAULT 0,
[Capturado] bit NULL DEFAULT 0,
[Encerrado] bit NULL DEFAULT 0,
[COO] int NULL,
[Data Entrega] datetime NULL,
[Retirada Balcão] bit NULL DEFAULT 0,
[Horario Previsto] datetime NULL,
[Entrega Dinheiro] decimal(18,4) NULL,
[Entrega Cheque] decimal(18,4) NULL,
[Entrega Cartao] decimal(18,4) NULL,
[Entrega Ticket] decimal(18,4) NULL,
[Entrega Contra Vale] varchar(100) NULL,
[Entrega Assinada] varchar(100) NULL,
[Entrega Cortesia] varchar(100) NULL,
[Entrega Troco Dinheiro] decimal(18,4) NULL,
[Entrega Troco Ticket] decimal(18,4) NULL,
[Repique Entrega] decimal(18,4) NULL,
[Ja Perguntou] varchar(100) NULL,
[Loja Destino Pedido] decimal(18,4) NULL,
[Loja Cliente] decimal(18,4) NULL,
[Código Produto] float NULL,
[Impresso Pendente] bit NULL DEFAULT 0,
[Vendas Especiais] varchar(100) NULL,
[Terminal] int NULL,
[Contador Unico] int IDENTITY(1,1) NOT NULL,
[id_fracao] int NULL,
[Numero Sequencia] int NULL,
[Situação] varchar(50) NULL,
[Quantidade] decimal(18,4) NULL,
[Preço] decimal(18,4) NULL,
[Nº Cupom Balcão] int NULL,
[Nome Balcão Pendente] varchar(100) NULL,
[Impresso Fiscal] bit NULL DEFAULT 0,
[Código] int NULL,
[Produto] varchar(100) NULL,
[Nome Produto] varchar(100) NULL,
[Imposto] decimal(18,4) NULL,
[Tributo] varchar(10) NULL,
[Contador Inteiros] int NULL,
[Contador] int NULL,
[Inteiros] varchar(100) NULL,
[1/3] bit NULL DEFAULT 0,
[guidVenda] varchar(50) NULL,
[nomeCliente] varchar(100) NULL,
[Gerado] decimal(18,4) NULL,
[CooConferenciaConta] decimal(18,4) NULL,
[NumeroSerieECFConferenciaConta] varchar(50) NULL,
[Data/Hora] datetime NULL DEFAULT GETDATE(),
[telefone] varchar(20) NULL,
[Nº NFD] int NULL,
[Cobrar Consumação] bit NULL DEFAULT 0,
[descontoSocioTorcedor] decimal(18,4) NULL,
[Valor Desconto] decimal(18,4) NULL,
[Adicional] bit NULL DEFAULT 0,
[Cobrar Serviço] bit NULL DEFAULT 0,
[Mesa Original] varchar(100) NULL,
[Serie Fiscal] varchar(100) NULL,
[Data Movimento ECF] datetime NULL,
[CPFCNPJ] varchar(20) NULL,
[AcrescimoFracionado] decimal(18,4) NULL,
[CodProdutoPai] int NULL,
[GuidAdicional] varchar(50) NULL,
[Código Cliente] int NULL,
[Nº Entrega Programada] int NULL,
[SubTotalItem] decimal(18,4) NULL,
[Local Impressão] varchar(100) NULL,
[Impresso] bit NULL DEFAULT 0,
[Tablita] bit NULL DEFAULT 0,
[BoquetaImpresso] bit NULL DEFAULT 0,
[Contador_Unico] int NULL,
[loja] int NULL,
[Mesa Antes Tranferencia] int NULL,
[Código Adicional] int NULL,
[Observação] varchar(255) NULL,
[OfertaFidelidadeWeb] varchar(100) NULL,
[Informacao] varchar(100) NULL,
[Abateu Ponto] bit NULL DEFAULT 0,
[Operador] varchar(100) NULL,
[Pontos] decimal(18,4) NULL,
[Horário Saída] datetime NULL,
[Garçom] int NULL,
[Hora Retorno] datetime NULL,
[Tempo Viagem] int NULL,
[Promotor] varchar(100) NULL,
[Créditos] decimal(18,4) NULL,
[Preço Original] decimal(18,4) NULL,
[Quantidade Original] decimal(18,4) NULL,
[ItemCancelado] bit NULL DEFAULT 0,
[Conferencia_Conta_ECF_CER_COO] varchar(100) NULL,
[Taxa Entrega] decimal(18,4) NULL,
[cpfSocioTorcedor] varchar(20) NULL,
[ImprimirItem] bit NULL DEFAULT 0,
[ColCodigo] int NULL,
[Col_Item] varchar(100) NULL,
[Quantidade Transferida] decimal(18,4) NULL,
[Diferenca_Precos] decimal(18,4) NULL,
[Preco_Tabela] decimal(18,4) NULL,
[Tipo Produto] int NULL,
[Mesa Agrupada] varchar(100) NULL,
[DATA] datetime NULL,
[Consumacao] varchar(100) NULL,
[Homem] bit NULL DEFAULT 0,
[Valor Consumação Homem] decimal(18,4) NULL,
[Valor Consumação Mulher] decimal(18,4) NULL,
[Vendas] decimal(18,4) NULL,
[Consumação] varchar(100) NULL,
[ConsumidoDentroConsumacao] decimal(18,4) NULL,
[ConsumidoForaConsumacao] decimal(18,4) NULL,
[Hora] varchar(10) NULL,
[Nome Funcionário] varchar(100) NULL,
[ServicoConsumacao] decimal(18,4) NULL,
[ServicoForaConsumacao] decimal(18,4) NULL,
[Valor Consumação] decimal(18,4) NULL,
[CPF ou CNPJ] varchar(20) NULL,
[Código Pagamento] int NULL,
[Desconto] decimal(18,4) NULL,
[Tipo Cartão] varchar(100) NULL,
[Tipo Pagamento] bit NULL DEFAULT 0,
[Valor] decimal(18,4) NULL,
[Comanda] varchar(100) NULL,
[Texto Botão Touch] varchar(255) NULL,
[Unidade] varchar(100) NULL,
[Adicional Minimo] decimal(18,4) NULL,
[Subgrupo] varchar(100) NULL,
[Código Loja] int NULL,
[Grupo] varchar(100) NULL,
[Marcado] bit NULL DEFAULT 0,
[Marcar] bit NULL DEFAULT 0,
[Período] varchar(100) NULL,
[Observação Entrega] varchar(255) NULL,
[Forma Pagamento] varchar(100) NULL,
[Composição] varchar(100) NULL,
[Setor] varchar(100) NULL,
[Controle] int NULL,
[Troco] varchar(100) NULL,
[Baixa de Estoque] bit NULL DEFAULT 0,
[ECF] varchar(100) NULL,
[AdicionalMinimol] decimal(18,4) NULL,
[eIngresso] varchar(100) NULL,
[numPedido] varchar(100) NULL,
[StatusPedido] int NULL,
[GuidNfe] varchar(50) NULL,
[Cod_ProdutoHappyHour] int NULL,
[Formulario] varchar(100) NULL,
[TaxaServicoItem] decimal(18,4) NULL,
[PrecoPromocional] decimal(18,4) NULL,
[CpfNoCupomFiscal] varchar(20) NULL,
[CodigoIntegracao] int NULL,
[CodigoExterno] varchar(100) NULL,
[PagoOnline] decimal(18,4) NULL,
[IdFracao] int NULL,
[CodigoAgenteTuristico] int NULL,
CONSTRAINT [PK_Movimentação] PRIMARY KEY ([Contador Unico])
)
GO
CREATE TABLE [Movimentação Cofre] (
[Numero Controle] int NULL,
[GUID] varchar(50) NULL,
[Nº Loja] int NULL,
[Deletado] bit NULL DEFAULT 0,
[Campo 1.14] varchar(100) NULL,
[Campo 1.15] varchar(100) NULL,
[Campo 1.17] varchar(100) NULL,
[Campo 1.18] varchar(100) NULL,
[Campo 1.2] varchar(100) NULL,
[Campo 1.4] varchar(100) NULL,
[Campo 1.5] varchar(100) NULL,
[Campo 2.4] varchar(100) NULL,
[Campo 2.6] varchar(100) NULL,
[Campo 3.10] varchar(100) NULL,
[Campo 3.11] varchar(100) NULL,
[Campo 3.2] varchar(100) NULL,
[Campo 3.3] varchar(100) NULL,
[Campo 3.4] varchar(100) NULL,
[Campo 3.5] varchar(100) NULL,
[Campo 3.6] varchar(100) NULL,
[Campo 3.7] varchar(100) NULL,
[Campo 3.8] varchar(100) NULL,
[Campo 3.9] varchar(100) NULL,
[Campo 4.1] varchar(100) NULL,
[Campo 4.2] varchar(100) NULL,
[Campo 4.3] varchar(100) NULL,
[Campo 4.4] varchar(100) NULL,
[Campo 4.5] varchar(100) NULL,
[Campo 4.6] varchar(100) NULL,
[Código Loja] int NULL,
[Finalizado] bit NULL DEFAULT 0,
[Histórico] varchar(255) NULL,
[Marcar] bit NULL DEFAULT 0,
[Data Caixa] datetime NULL,
[Data Operação] datetime NULL,
[Operador] varchar(100) NULL
)
GO
CREATE TABLE [NFCeNaoProcessada] (
[Serie] varchar(10) NULL,
[Numero] int NULL,
[ChaveAcesso] varchar(255) NULL
)
GO
CREATE TABLE [NFe] (
[ImpressaoRetratoDanfe] bit NULL DEFAULT 0,
[Homologacao] bit NULL DEFAULT 0,
[VersaoEmissor] varchar(10) NULL,
[VersaoLayout] varchar(10) NULL,
[NaturezaOp] varchar(100) NULL,
[VENDA] varchar(100) NULL,
[AssinarXMLNFe] bit NULL DEFAULT 0,
[CaminhoRetorno] varchar(255) NULL,
[CaminhoBackup] varchar(255) NULL,
[CaminhoErro] varchar(255) NULL,
[Homologacao_NFCe] bit NULL DEFAULT 0,
[AssinarXML_NFCe] bit NULL DEFAULT 0,
[ProcessamentoSincrono_NFCe] bit NULL DEFAULT 0,
[IndicadorPresencialDomicilioTelaEnrtega_NFCe] bit NULL DEFAULT 0,
[ValidarNCM_NFCe] bit NULL DEFAULT 0,
[SincronizarRelogio_NFCe] bit NULL DEFAULT 0,
[NumeroSerie_NFCe] int NULL,
[URL_Servico_FM_NFCe] varchar(255) NULL,
[ApresentarTextoLeiOlhoNoImposto_NFe] bit NULL DEFAULT 0,
[ApresentarTextoLeiOlhoNoImposto_NFCe] bit NULL DEFAULT 0,
[NumeroNotaAtual_NFCe] int NULL,
[Serie] varchar(50) NULL,
[NomeCertificado] varchar(100) NULL,
[Loja] int NULL,
[Acrescimo] decimal(18,4) NULL,
[BAIXOU_ESTOQUE] bit NULL DEFAULT 0,
[Baixa de Estoque] bit NULL DEFAULT 0,
[BaseCalculoCOFINS] decimal(18,4) NULL,
[BaseCalculoICMS] decimal(18,4) NULL,
[BaseCalculoPIS] decimal(18,4) NULL,
[CFOP] varchar(100) NULL,
[CFOP_venda] varchar(100) NULL,
[COFINS] decimal(18,4) NULL,
[COFINS_TIPO_CALCULO] varchar(100) NULL,
[COFINS_VALOR] decimal(18,4) NULL,
[COO] int NULL,
[CSOSN] bit NULL DEFAULT 0,
[CST] varchar(100) NULL,
[CST_COFINS] varchar(100) NULL,
[CST_CSOSN_Venda] decimal(18,4) NULL,
[CST_PIS] varchar(100) NULL,
[Cobrar Serviço] bit NULL DEFAULT 0,
[CodigoAgenteTuristico] int NULL,
[Composição] varchar(100) NULL,
[Contador Inteiros] int NULL,
[Créditos] decimal(18,4) NULL,
[Código Adicional] int NULL,
[Código Cliente] int NULL,
[Código Produto] float NULL,
[Data Movimento ECF] datetime NULL,
[Desconto] decimal(18,4) NULL,
[DescontoCalculoRateio] decimal(18,4) NULL,
[Dividido por] varchar(100) NULL,
[Fornecedor] varchar(100) NULL,
[Garçom] varchar(100) NULL,
[Grupo] varchar(100) NULL,
[GuidNfe] varchar(50) NULL,
[GuidVenda] varchar(50) NULL,
[Hora] datetime NULL,
[Imposto] decimal(18,4) NULL,
[Impresso] bit NULL DEFAULT 0,
[Local Impressão] varchar(100) NULL,
[Loja Cliente] varchar(100) NULL,
[Mesa Original] varchar(100) NULL,
[Nome Produto] varchar(100) NULL,
[Nº NFD] int NULL,
[Nº do ECF] int NULL,
[Não Exibir no Cardápio] bit NULL DEFAULT 0,
[Observação] varchar(255) NULL,
[OfertaFidelidadeWeb] varchar(100) NULL,
[Operador] varchar(100) NULL,
[PER_REDUCAO_BC_ICMS] decimal(18,4) NULL,
[PIS] decimal(18,4) NULL,
[PIS_TIPO_CALCULO] varchar(100) NULL,
[PIS_VALOR] decimal(18,4) NULL,
[PRECO_ITEM] decimal(18,4) NULL,
[Pesável] varchar(100) NULL,
[Pontos] varchar(100) NULL,
[Preco_Promo] decimal(18,4) NULL,
[Preço] decimal(18,4) NULL,
[Preço Compra] decimal(18,4) NULL,
[Produto Composto] bit NULL DEFAULT 0,
[ProdutoHappyHour] varchar(100) NULL,
[PromoDataFim] varchar(100) NULL,
[PromoDataInicio] varchar(100) NULL,
[PromoHoraFim] varchar(100) NULL,
[PromoHoraInicio] varchar(100) NULL,
[PromoPercentual] bit NULL DEFAULT 0,
[Promocao] bit NULL DEFAULT 0,
[PromocaoHabilitada] bit NULL DEFAULT 0,
[Promotor] varchar(100) NULL,
[Quantidade] decimal(18,4) NULL,
[Serie Fiscal] varchar(100) NULL,
[SubGrupo] varchar(100) NULL,
[TIPO_ITEM] varchar(100) NULL,
[Terminal] int NULL,
[Tributo] varchar(100) NULL,
[Unidade] varchar(100) NULL,
[ValorCOFINS] decimal(18,4) NULL,
[ValorICMS] decimal(18,4) NULL,
[ValorLiquido] decimal(18,4) NULL,
[ValorPIS] decimal(18,4) NULL,
[ValorUnitario] decimal(18,4) NULL,
[Vários Cartões] varchar(100) NULL,
[XmlSat] text NULL,
[numeroItem] int NULL,
[Bairro] varchar(100) NULL,
[CEP] varchar(10) NULL,
[CGC] varchar(100) NULL,
[CNPJ] varchar(20) NULL,
[CPF] varchar(20) NULL,
[Cidade] varchar(100) NULL,
[Complemento] varchar(255) NULL,
[DDD] varchar(100) NULL,
[E-mail] varchar(255) NULL,
[Endereço] varchar(255) NULL,
[Estado] varchar(50) NULL,
[Fax] varchar(20) NULL,
[Inscrição Estadual] varchar(20) NULL,
[Nome Cliente] varchar(100) NULL,
[Nome Loja] varchar(100) NULL,
[Numero] int NULL,
[Número] int NULL,
[TIPO_PESSOA] int NULL,
[Telefone] varchar(20) NULL,
[chave_nfe] varchar(255) NULL,
[numeroNfeOriginal] int NULL,
[dataNfeEmitida] datetime NULL,
[numeroNfeReferenciada] int NULL,
[dataNfeReferenciada] datetime NULL,
[tipoOperacaoNfeReferenciada] int NULL,
[emitenteNfeReferenciada] bit NULL DEFAULT 0,
[codigoModeloNfeReferenciada] varchar(50) NULL,
[serieNfeReferenciada] varchar(100) NULL,
[subserieNfeReferenciada] varchar(100) NULL,
[ChaveAcesso] varchar(255) NULL,
[numeroCaixa] int NULL,
[AcrescimoRateio] decimal(18,4) NULL,
[CupomDividido] varchar(100) NULL,
[DescontoRateio] decimal(18,4) NULL,
[Frete] decimal(18,4) NULL,
[Seguro] varchar(100) NULL
)
GO
CREATE TABLE [NumeroSessaoSat] (
[NumeroSessao] int IDENTITY(1,1) NOT NULL,
[Data] datetime NULL,
CONSTRAINT [PK_NumeroSessaoSat] PRIMARY KEY ([NumeroSessao])
)
GO
CREATE TABLE [Nº BNF Atual] (
[Nº BNF Atual] bigint IDENTITY(1,1) NOT NULL,
[Nulo] int NULL,
[Bloqueado] bit NULL,
[Nº Caixa] smallint NULL,
CONSTRAINT [PK_Nº BNF Atual] PRIMARY KEY ([Nº BNF Atual])
)
GO
CREATE TABLE [Nº Cupom Atual] (
[Nº Cupom Atual] int NULL
)
GO
CREATE TABLE [Nº Cupons Zerados] (
[Data Zeramento] datetime NULL,
[Nº Caixa] int NULL,
[Operador] varchar(100) NULL,
[Nº Cupom] int NULL,
[Zerado] bit NULL DEFAULT 0
)
GO
CREATE TABLE [Nº NFe Atual] (
[NomeCertificado] varchar(100) NULL,
[Serie] varchar(50) NULL
)
GO
CREATE TABLE [Observações] (
[Observação] varchar(255) NULL,
[Código Observação] int NULL,
[Observações Subgrupos] varchar(255) NULL,
[Subgrupo] varchar(100) NULL,
[Código] int NULL,
[Cobrar Serviço] bit NULL DEFAULT 0,
[Contador Inteiros] int NULL,
[Código Produto] float NULL,
[Mesa] int NULL,
[Minuto] varchar(100) NULL,
[Nome Produto] varchar(100) NULL,
[Nº Controle] int NULL,
[Número Pessoas] int NULL,
[Preço] decimal(18,4) NULL,
[Quantidade] decimal(18,4) NULL,
[Reserva] varchar(100) NULL,
[Situação] varchar(100) NULL,
[Data Atualização] datetime NULL,
[Operador] varchar(100) NULL
)
GO
CREATE TABLE [Observações Subgrupos] (
[Código Observação] int NULL,
[Subgrupo] varchar(100) NULL,
[Cobrar Serviço] decimal(18,4) NULL,
[Contador Inteiros] int NULL,
[Código Produto] float NULL,
[Mesa] int NULL,
[Minuto] varchar(100) NULL,
[Nome Produto] varchar(100) NULL,
[Nº Controle] int NULL,
[Número Pessoas] int NULL,
[Preço] decimal(18,4) NULL,
[Quantidade] decimal(18,4) NULL,
[Reserva] varchar(100) NULL,
[Situação] varchar(100) NULL
)
GO
CREATE TABLE [OlhoNoImposto] (
[Codigo] int NULL,
[Ex] varchar(100) NULL,
[Tabela] varchar(100) NULL,
[AliqNac] varchar(100) NULL,
[AliqImp] varchar(100) NULL,
[0.0.1] varchar(100) NULL,
[TotalTributos] decimal(18,4) NULL
)
GO
CREATE TABLE [OlhoNoImpostoDownload] (
[NomeArquivo] text NULL,
[DataDownload] datetime NULL
)
GO
CREATE TABLE [OlhoNoImpostoNova] (
[ImportadosFederal] varchar(100) NULL,
[NacionalFederal] varchar(100) NULL,
[CODIGO] int NULL,
[EX] bit NULL DEFAULT 0,
[VigenciaFim] varchar(100) NULL,
[Estadual] varchar(100) NULL,
[Municipal] varchar(100) NULL,
[Chave] varchar(255) NULL,
[Fonte] varchar(100) NULL,
[Versao] varchar(100) NULL
)
GO
CREATE TABLE [Operacao Central de Entrega] (
[Nº Cupom] int NULL,
[Pedido Bloqueado] bit NULL DEFAULT 0,
[Pedido Nao Bloqueado] bit NULL DEFAULT 0,
[Pedido Expedido] bit NULL DEFAULT 0,
[Contador] int IDENTITY(1,1) NOT NULL,
[Loja Destino] int NULL,
[Saida de Motoqueiro] bit NULL DEFAULT 0,
[Cancelamento de Saida de Motoqueiro] bit NULL DEFAULT 0,
[Cancelamento de Retirada Balcao] bit NULL DEFAULT 0,
[Bloqueio do Pedido] bit NULL DEFAULT 0,
[Desbloqueio do Pedido] bit NULL DEFAULT 0
)
GO
CREATE TABLE [Operadoras] (
[ID_OPERADORA] int NULL,
[NOME_OPERADORA] varchar(100) NULL
)
GO
CREATE TABLE [ORCAMENTO] (
[ID_ORCAMENTO] int IDENTITY(1,1) NOT NULL,
[Código Loja] int NULL,
[Código Cliente] int NULL,
[ESTADO_ORCAMENTO] int NULL DEFAULT 0,
[SUBTOTAL] decimal(18,4) NULL,
[DESCONTO] decimal(18,4) NULL,
[VALOR_ENTREGA] decimal(18,4) NULL,
[TOTAL] decimal(18,4) NULL,
[DOCUMENTO_CLIENTE] varchar(100) NULL,
[GuidVenda] uniqueidentifier NULL,
[ID_DAV] int NULL,
[DTCADASTRO] datetime NULL,
[DTALTERACAO] datetime NULL,
[OPERADOR_CAD] varchar(100) NULL,
[OPERADOR_ALT] varchar(100) NULL,
[FLG_ECF] bit NULL DEFAULT 0,
CONSTRAINT [PK_ORCAMENTO] PRIMARY KEY ([ID_ORCAMENTO])
)
GO
CREATE TABLE [ITEM_ORCAMENTO] (
[ID_ORCAMENTO] int NOT NULL,
[Código Loja] int NULL,
[SEQ_ITEM_ORCAMENTO] int IDENTITY(1,1) NOT NULL,
[Código Produto] float NULL,
[Nome Produto] varchar(100) NULL,
[QUANTIDADE] decimal(18,4) NULL,
[PRECO] decimal(18,4) NULL,
[DESCONTO] decimal(18,4) NULL DEFAULT 0,
[DescontoSocioTorcedor] decimal(18,4) NULL,
[ID_TIPO_NOTA] int NULL,
[OPERADOR] varchar(100) NULL,
[DT_ALTERACAO] datetime NULL,
[CANCELADO] bit NULL DEFAULT 0,
[ESTOQUE ONLINE] bit NULL DEFAULT 0,
[GuidVenda] uniqueidentifier NULL,
CONSTRAINT [PK_ITEM_ORCAMENTO] PRIMARY KEY ([SEQ_ITEM_ORCAMENTO])
)
GO
CREATE TABLE [PAFECF_BLOCOVII] (
[Estoque] decimal(18,4) NULL,
[MovimentoECF] varchar(100) NULL
)
GO
CREATE TABLE [PagamentoTefDll] (
[GuidVenda] varchar(50) NULL,
[RecebimentoComanda] varchar(100) NULL,
[NsuHost] varchar(100) NULL,
[NumeroDocumento] int NULL,
[ValorPago] decimal(18,2) NULL,
[ValorTotal] decimal(18,2) NULL,
[FormaPagamento] int NULL,
[BandeiraCartao] varchar(100) NULL,
[CodigoBandeiraCartao] varchar(20) NULL,
[ComprovanteCliente] varchar(max) NULL,
[ComprovanteEstabelecimento] varchar(max) NULL,
[EntregaProgramada] bit NULL
)
GO
CREATE TABLE [pedido] (
[Nº Cupom] int NULL,
[ID_PEDIDO] int NULL,
[Código Loja] int NULL,
[Código] int NULL,
[Loja] int NULL,
[STATUS] int NULL,
[ID_PEDIDO_ORIGEM] int NULL,
[Consignado] varchar(100) NULL,
[Nº Caixa] int NULL,
[PEDIDO_ITEM] varchar(100) NULL,
[I] varchar(100) NULL,
[Código Produto] float NULL,
[Local Impressão] varchar(100) NULL,
[Nº Terminal] int NULL,
[Quantidade] decimal(18,4) NULL,
[Acrescimo] decimal(18,4) NULL,
[BAIXOU_ESTOQUE] bit NULL DEFAULT 0,
[Baixa de Estoque] bit NULL DEFAULT 0,
[BaseCalculoCOFINS] decimal(18,4) NULL,
[BaseCalculoICMS] decimal(18,4) NULL,
[BaseCalculoPIS] decimal(18,4) NULL,
[CFOP] varchar(100) NULL,
[CFOP_venda] varchar(100) NULL,
[COFINS] decimal(18,4) NULL,
[COFINS_TIPO_CALCULO] varchar(100) NULL,
[COFINS_VALOR] decimal(18,4) NULL,
[COO] int NULL,
[CSOSN] bit NULL DEFAULT 0,
[CST] varchar(100) NULL,
[CST_COFINS] varchar(100) NULL,
[CST_CSOSN_Venda] decimal(18,4) NULL,
[CST_PIS] varchar(100) NULL,
[Cobrar Serviço] bit NULL DEFAULT 0,
[CodigoAgenteTuristico] int NULL,
[Composição] varchar(100) NULL,
[Contador Inteiros] int NULL,
[Créditos] decimal(18,4) NULL,
[Código Adicional] int NULL,
[Código Cliente] int NULL,
[Data Movimento ECF] datetime NULL,
[Desconto] decimal(18,4) NULL,
[DescontoCalculoRateio] decimal(18,4) NULL,
[Dividido por] varchar(100) NULL,
[Fornecedor] varchar(100) NULL,
[Garçom] varchar(100) NULL,
[Grupo] varchar(100) NULL,
[GuidNfe] varchar(50) NULL,
[GuidVenda] uniqueidentifier NULL,
[Hora] datetime NULL,
[Imposto] decimal(18,4) NULL,
[Impresso] bit NULL DEFAULT 0,
[Loja Cliente] varchar(100) NULL,
[Mesa Original] varchar(100) NULL,
[Nome Produto] varchar(100) NULL,
[Nº NFD] int NULL,
[Nº do ECF] int NULL,
[Não Exibir no Cardápio] bit NULL DEFAULT 0,
[Observação] varchar(255) NULL,
[OfertaFidelidadeWeb] varchar(100) NULL,
[Operador] varchar(100) NULL,
[PER_REDUCAO_BC_ICMS] decimal(18,4) NULL,
[PIS] decimal(18,4) NULL,
[PIS_TIPO_CALCULO] varchar(100) NULL,
[PIS_VALOR] decimal(18,4) NULL,
[PRECO_ITEM] decimal(18,4) NULL,
[Pesável] varchar(100) NULL,
[Pontos] varchar(100) NULL,
[Preco_Promo] decimal(18,4) NULL,
[Preço] decimal(18,4) NULL,
[Preço Compra] decimal(18,4) NULL,
[Produto Composto] bit NULL DEFAULT 0,
[ProdutoHappyHour] varchar(100) NULL,
[PromoDataFim] varchar(100) NULL,
[PromoDataInicio] varchar(100) NULL,
[PromoHoraFim] varchar(100) NULL,
[PromoHoraInicio] varchar(100) NULL,
[PromoPercentual] bit NULL DEFAULT 0,
[Promocao] bit NULL DEFAULT 0,
[PromocaoHabilitada] bit NULL DEFAULT 0,
[Promotor] varchar(100) NULL,
[Serie Fiscal] varchar(100) NULL,
[SubGrupo] varchar(100) NULL,
[TIPO_ITEM] varchar(100) NULL,
[Terminal] int NULL,
[Tributo] varchar(100) NULL,
[Unidade] varchar(100) NULL,
[ValorCOFINS] decimal(18,4) NULL,
[ValorICMS] decimal(18,4) NULL,
[ValorLiquido] decimal(18,4) NULL,
[ValorPIS] decimal(18,4) NULL,
[ValorUnitario] decimal(18,4) NULL,
[Vários Cartões] varchar(100) NULL,
[XmlSat] text NULL,
[numeroItem] int NULL,
[Mesa Agrupada] varchar(100) NULL,
[Codigo] float NULL,
[Forma de Pagamento] varchar(100) NULL,
[Valor] decimal(18,4) NULL,
[COOSinal] varchar(100) NULL,
[Tipo Cartão] varchar(100) NULL,
[Forma Pagamento] varchar(100) NULL,
[Subtotal] decimal(18,4) NULL,
[Taxa Entrega] varchar(100) NULL,
[Troco] decimal(18,4) NULL,
[Valor Original] decimal(18,4) NULL,
[SubtotalCupom] decimal(18,4) NULL,
[COD_IDENTIFICACAO] int NULL,
[DDD_CELULAR] varchar(20) NULL,
[DDD_COMERCIAL] varchar(100) NULL,
[DDD_TELEFONE_CLIENTE] varchar(20) NULL,
[DESCONTO_ITEM] decimal(18,4) NULL,
[DESCONTO_PEDIDO] decimal(18,4) NULL,
[DESPESA_SERVICO] decimal(18,4) NULL,
[DOCUMENTO_CLIENTE] varchar(100) NULL,
[DT_ALTERACAO] datetime NULL,
[DT_ATUALIZACAO] datetime NULL,
[DT_CRIACAO] datetime NULL,
[DT_ENTREGA] datetime NULL,
[DT_RETORNO_PREVISTO] datetime NULL,
[DT_RETORNO] datetime NULL,
[DescontoSocioTorcedor] decimal(18,4) NULL,
[ENT_BAIRRO] varchar(100) NULL,
[ENT_CEP] varchar(10) NULL,
[ENT_CIDADE] varchar(100) NULL,
[ENT_COMPLEMENTO] varchar(255) NULL,
[ENT_LOGRADOURO] varchar(100) NULL,
[ENT_NUMERO] varchar(100) NULL,
[ENT_UF] varchar(100) NULL,
[ESTOQUE ONLINE] bit NULL DEFAULT 0,
[FATURA_DATA_ATUAL] bit NULL DEFAULT 0,
[FLG_ECF] bit NULL DEFAULT 0,
[FLG_RETIRADA] bit NULL DEFAULT 0,
[FORMA] decimal(18,4) NULL,
[ID_CLIENTE] int NULL,
[ID_DAV] int NULL,
[ID_LOJA] int NULL,
[ID_ORCAMENTO] int NULL,
[ID_PAGAMENTO] int NULL,
[ID_PRODUTO] int NULL,
[ID_PRODUTO_IMPRESSAO] int NULL,
[ID_TIPO_NOTA] int NULL,
[NM_CLIENTE] varchar(100) NULL,
[NM_PRODUTO] varchar(100) NULL,
[NUMERO_NF] int NULL,
[Nº Fechamento] int NULL,
[OBSERVACAO] varchar(255) NULL,
[PERMITE_NUMIDENTIFICACAO] bit NULL DEFAULT 0,
[PRECO] decimal(18,4) NULL,
[QTDE_RETORNADA] decimal(18,4) NULL,
[SEQ_ITEM_PEDIDO] int NULL,
[STATUS_FINAL] int NULL,
[STATUS_INICIAL] int NULL,
[TELEFONE_CELULAR] varchar(20) NULL,
[TELEFONE_CLIENTE] varchar(20) NULL,
[TELEFONE_COMERCIAL] varchar(20) NULL,
[TIPO] int NULL,
[TOTAL] decimal(18,4) NULL,
[TOTAL_MERCADORIAS] decimal(18,4) NULL,
[TP_CARTAO] varchar(100) NULL,
[ID_IDENT] int NULL,
[Código Pagamento] int NULL,
[Tipo Pagamento] bit NULL DEFAULT 0,
[Quantidade Estoque] decimal(18,4) NULL,
[Marcar] bit NULL DEFAULT 0,
[CodigoIntegracao] int NULL,
[CodigoExterno] int NULL,
[ValorTotal] decimal(18,4) NULL,
[PagoOnline] decimal(18,4) NULL,
[ExibirComoAdicional] bit NULL DEFAULT 0,
[Permitir Venda Fracionada] varchar(100) NULL,
[Preço Venda] decimal(18,4) NULL,
[Quantidade Maxima Adicionais] decimal(18,4) NULL,
[Quantidade Minima Adicionais] decimal(18,4) NULL,
[Código Funcionário] int NULL,
[Nome Funcionário] varchar(100) NULL,
[Adicional] varchar(100) NULL,
[CodigoControle] int NULL,
[GuidAdicional] varchar(50) NULL,
[IdFracao] int NULL,
[ProdutoCodigo] int NULL,
[ProdutoDescricao] varchar(255) NULL,
[ProdutoPreco] decimal(18,4) NULL,
[Mesa] int NULL,
[MesaAtual] varchar(100) NULL,
[MesaOriginal] varchar(100) NULL,
[Contador] int IDENTITY(1,1) NOT NULL,
[Numero Sequencia] int NULL,
CONSTRAINT [PK_pedido] PRIMARY KEY ([Contador])
)
GO
CREATE TABLE [pedido_item] (
[ID_PEDIDO] int NULL,
[Loja] int NULL,
[Código] int NULL,
[ID_TIPO_NOTA] int NULL,
[GuidNfe] varchar(50) NULL,
[Quantidade] decimal(18,4) NULL,
[PRECO] decimal(18,4) NULL,
[DESCONTO_ITEM] decimal(18,4) NULL,
[SEQ_ITEM_PEDIDO] int NULL,
[Código Produto] float NULL,
[STATUS] int NULL,
[nome produto] varchar(100) NULL,
[StatusDevolucao] int NULL,
[BAIXOU_ESTOQUE] bit NULL DEFAULT 0,
[GuidVenda] uniqueidentifier NULL,
[Local Impressão] varchar(100) NULL,
[Nº Terminal] int NULL,
[COD_IDENTIFICACAO] int NULL,
[CONSIGNADO] varchar(100) NULL,
[Código Loja] int NULL,
[DDD_CELULAR] varchar(20) NULL,
[DDD_COMERCIAL] varchar(100) NULL,
[DDD_TELEFONE_CLIENTE] varchar(20) NULL,
[DESCONTO] decimal(18,4) NULL,
[DESCONTO_PEDIDO] decimal(18,4) NULL,
[DESPESA_SERVICO] decimal(18,4) NULL,
[DOCUMENTO_CLIENTE] varchar(100) NULL,
[DT_ALTERACAO] datetime NULL,
[DT_ATUALIZACAO] datetime NULL,
[DT_CRIACAO] datetime NULL,
[DT_ENTREGA] datetime NULL,
[DT_RETORNO_PREVISTO] datetime NULL,
[DescontoSocioTorcedor] decimal(18,4) NULL,
[ENT_BAIRRO] varchar(100) NULL,
[ENT_CEP] varchar(10) NULL,
[ENT_CIDADE] varchar(100) NULL,
[ENT_COMPLEMENTO] varchar(255) NULL,
[ENT_LOGRADOURO] varchar(100) NULL,
[ENT_NUMERO] int NULL,
[ENT_UF] varchar(100) NULL,
[ESTOQUE ONLINE] bit NULL DEFAULT 0,
[FATURA_DATA_ATUAL] bit NULL DEFAULT 0,
[FLG_ECF] bit NULL DEFAULT 0,
[FLG_RETIRADA] bit NULL DEFAULT 0,
[FORMA] decimal(18,4) NULL,
[ID_CLIENTE] int NULL,
[ID_DAV] int NULL,
[ID_LOJA] int NULL,
[ID_ORCAMENTO] int NULL,
[ID_PAGAMENTO] int NULL,
[ID_PEDIDO_ORIGEM] int NULL,
[ID_PRODUTO] int NULL,
[ID_PRODUTO_IMPRESSAO] int NULL,
[NM_CLIENTE] varchar(100) NULL,
[NM_PRODUTO] varchar(100) NULL,
[NUMERO_NF] int NULL,
[Nº Caixa] int NULL,
[Nº Cupom] int NULL,
[Nº Fechamento] int NULL,
[OBSERVACAO] varchar(255) NULL,
[OPERADOR] varchar(100) NULL,
[PERMITE_NUMIDENTIFICACAO] bit NULL DEFAULT 0,
[QTDE_RETORNADA] decimal(18,4) NULL,
[STATUS_FINAL] int NULL,
[STATUS_INICIAL] int NULL,
[SUBTOTAL] decimal(18,4) NULL,
[TELEFONE_CELULAR] varchar(20) NULL,
[TELEFONE_CLIENTE] varchar(20) NULL,
[TELEFONE_COMERCIAL] varchar(20) NULL,
[TIPO] int NULL,
[TOTAL] decimal(18,4) NULL,
[TOTAL_MERCADORIAS] decimal(18,4) NULL,
[TP_CARTAO] varchar(100) NULL,
[VALOR] decimal(18,4) NULL
)
GO
CREATE TABLE [pedido_nf] (
[ID_PEDIDO] int NULL,
[GuidNfe] varchar(50) NULL,
[ID_TIPO_NOTA] int NULL,
[Código Loja] int NULL,
[NUMERO_NF] int NULL,
[BAIXOU_ESTOQUE] bit NULL DEFAULT 0,
[COD_IDENTIFICACAO] int NULL,
[CONSIGNADO] varchar(100) NULL,
[DDD_CELULAR] varchar(20) NULL,
[DDD_COMERCIAL] varchar(100) NULL,
[DDD_TELEFONE_CLIENTE] varchar(20) NULL,
[DESCONTO] decimal(18,4) NULL,
[DESCONTO_ITEM] decimal(18,4) NULL,
[DESCONTO_PEDIDO] decimal(18,4) NULL,
[DESPESA_SERVICO] decimal(18,4) NULL,
[DOCUMENTO_CLIENTE] varchar(100) NULL,
[DT_ALTERACAO] datetime NULL,
[DT_ATUALIZACAO] datetime NULL,
[DT_CRIACAO] datetime NULL,
[DT_ENTREGA] datetime NULL,
[DT_RETORNO_PREVISTO] datetime NULL,
[DescontoSocioTorcedor] decimal(18,4) NULL,
[ENT_BAIRRO] varchar(100) NULL,
[ENT_CEP] varchar(10) NULL,
[ENT_CIDADE] varchar(100) NULL,
[ENT_COMPLEMENTO] varchar(255) NULL,
[ENT_LOGRADOURO] varchar(100) NULL,
[ENT_NUMERO] int NULL,
[ENT_UF] varchar(100) NULL,
[ESTOQUE ONLINE] bit NULL DEFAULT 0,
[FATURA_DATA_ATUAL] bit NULL DEFAULT 0,
[FLG_ECF] bit NULL DEFAULT 0,
[FLG_RETIRADA] bit NULL DEFAULT 0,
[FORMA] decimal(18,4) NULL,
[GuidVenda] uniqueidentifier NULL,
[ID_CLIENTE] int NULL,
[ID_DAV] int NULL,
[ID_LOJA] int NULL,
[ID_ORCAMENTO] int NULL,
[ID_PAGAMENTO] int NULL,
[ID_PEDIDO_ORIGEM] int NULL,
[ID_PRODUTO] int NULL,
[ID_PRODUTO_IMPRESSAO] int NULL,
[NM_CLIENTE] varchar(100) NULL,
[NM_PRODUTO] varchar(100) NULL,
[Nº Caixa] int NULL,
[Nº Cupom] int NULL,
[Nº Fechamento] int NULL,
[OBSERVACAO] varchar(255) NULL,
[OPERADOR] varchar(100) NULL,
[PERMITE_NUMIDENTIFICACAO] bit NULL DEFAULT 0,
[PRECO] decimal(18,4) NULL,
[QTDE_RETORNADA] decimal(18,4) NULL,
[QUANTIDADE] decimal(18,4) NULL,
[SEQ_ITEM_PEDIDO] int NULL,
[STATUS] int NULL,
[STATUS_FINAL] int NULL,
[STATUS_INICIAL] int NULL,
[SUBTOTAL] decimal(18,4) NULL,
[TELEFONE_CELULAR] varchar(20) NULL,
[TELEFONE_CLIENTE] varchar(20) NULL,
[TELEFONE_COMERCIAL] varchar(20) NULL,
[TIPO] int NULL,
[TOTAL] decimal(18,4) NULL,
[TOTAL_MERCADORIAS] decimal(18,4) NULL,
[TP_CARTAO] varchar(100) NULL,
[VALOR] decimal(18,4) NULL
)
GO
CREATE TABLE [PEDIDOITEM_IDENTIFICADOR] (
[Id_Identificacao] int NULL,
[Código Loja] int NULL,
[ID_PEDIDO] varchar(50) NULL,
[DT_RETORNO] datetime NULL,
[SEQ_ITEM_PEDIDO] int NULL,
[GuidNfe] varchar(50) NULL
)
GO
CREATE TABLE [Pedidos Cancelados] (
[CÓDIGO PRODUTO] float NULL,
[Loja] int NULL,
[Data Caixa] datetime NULL,
[Mesa] int NULL,
[Nome Produto] varchar(100) NULL,
[Preço] decimal(18,4) NULL,
[Quantidade] decimal(18,4) NULL,
[Observação] varchar(255) NULL,
[Garçom] int NULL,
[Situação] varchar(100) NULL,
[Operador] varchar(100) NULL,
[Motivo] varchar(255) NULL,
[Data/Hora Exclusão] datetime NULL,
[Numero Sequencia] int NULL,
[Período] varchar(100) NULL,
[Nº Cupom] int NULL,
[Data/Hora Venda] datetime NULL,
[Comanda] int NULL,
[Impresso] bit NULL,
[Local Impressão] varchar(100) NULL,
[Item Cupom] int NULL,
[Socio Torcedor] bit NULL,
[GuidVenda] varchar(50) NULL,
[GuidNfe] varchar(50) NULL,
[Nº Serie ECF] varchar(100) NULL,
[COO] int NULL
)
GO
CREATE TABLE [Pedidos Cancelados ECF] (
[Código Produto] float NULL,
[Nome Produto] varchar(100) NULL,
[Preço] decimal(18,4) NULL,
[Quantidade] decimal(18,4) NULL,
[guidVenda] varchar(50) NULL,
[Mesa] int NULL,
[Data/Hora] datetime NULL,
[Delivery] bit NULL,
[Nº Cupom Entrega] int NULL
)
GO
CREATE TABLE [Pedidos Cancelados Local] (
[Nº Fechamento] int NULL,
[Nº Caixa] int NULL,
[Gravar em moviment] bit NULL DEFAULT 0,
[Operador] varchar(100) NULL,
[Data Caixa] datetime NULL,
[CÓDIGO PRODUTO] float NULL,
[Loja] int NULL,
[Mesa] int NULL,
[Nome Produto] varchar(100) NULL,
[Preço] decimal(18,4) NULL,
[Quantidade] decimal(18,4) NULL,
[Observação] varchar(255) NULL,
[Garçom] int NULL,
[Situação] varchar(100) NULL,
[Motivo] varchar(255) NULL,
[Data/Hora Exclusão] datetime NULL,
[Numero Sequencia] int NULL,
[Período] varchar(100) NULL,
[Nº Cupom] int NULL,
[Data/Hora Venda] datetime NULL,
[Comanda] int NULL,
[Impresso] bit NULL,
[Local Impressão] varchar(100) NULL,
[Item Cupom] int NULL,
[Socio Torcedor] bit NULL,
[GuidVenda] varchar(50) NULL,
[GuidNfe] varchar(50) NULL,
[Nº Serie ECF] varchar(100) NULL,
[COO] int NULL
)
GO
CREATE TABLE [Pedidos Compras] (
[Código Cotação] int NULL,
[Nº Pedido] int NULL,
[Quantidade Entregue] decimal(18,4) NULL,
[Quantidade Pedido] decimal(18,4) NULL,
[Loja] int NULL,
[Código Produto] float NULL,
[Código] int NULL,
[Produto] varchar(100) NULL,
[Data Pedido] datetime NULL,
[Data Entrega] datetime NULL,
[Fornecedor] varchar(100) NULL,
[Quantidade] decimal(18,4) NULL,
[Nº] varchar(100) NULL,
[Pedido] varchar(100) NULL,
[Entrega] varchar(100) NULL,
[Grupo] varchar(100) NULL,
[Preço Compra] decimal(18,4) NULL,
[Subgrupo] varchar(100) NULL,
[Valor] decimal(18,4) NULL,
[N Controle] varchar(100) NULL,
[Pagamento] varchar(100) NULL,
[Nome Loja] varchar(100) NULL,
[Qtde] decimal(18,4) NULL,
[Dividido por] varchar(100) NULL,
[Preço] decimal(18,4) NULL,
[Código Fornecedor] int NULL,
[Valor IPI] decimal(18,4) NULL
)
GO
CREATE TABLE [Pedidos Compras Entregues] (
[CÓDIGO PRODUTO] float NULL,
[Loja] int NULL,
[Valor] decimal(18,4) NULL,
[Data Entrega] datetime NULL,
[Grupo] varchar(100) NULL,
[Subgrupo] varchar(100) NULL,
[Nº Pedido] int NULL,
[Código Fonrnecedor] int NULL,
[Deletado] bit NULL DEFAULT 0,
[Fornecedor] varchar(100) NULL,
[R] varchar(100) NULL,
[Data Pedido] datetime NULL,
[NF] varchar(100) NULL,
[Quantidade Entregue] decimal(18,4) NULL,
[Código] int NULL,
[Produto] varchar(100) NULL,
[Data] datetime NULL,
[Dividido por] varchar(100) NULL,
[%] decimal(18,4) NULL,
[Valor Total NF] decimal(18,4) NULL,
[Plano de Contas] varchar(100) NULL,
[Plano de Contas2] varchar(100) NULL,
[Estoque] decimal(18,4) NULL,
[Bonificado] bit NULL DEFAULT 0,
[Nº] varchar(100) NULL,
[Pedido] varchar(100) NULL,
[CGC Fornecedor] varchar(100) NULL,
[CGC Transportadora] varchar(20) NULL,
[Data Emissão] datetime NULL,
[Estado] varchar(50) NULL,
[Estado Transportadora] varchar(2) NULL,
[Frete por Conta] decimal(18,4) NULL,
[Inscrição Estadual] varchar(20) NULL,
[Modelo NF] varchar(100) NULL,
[Placa Veiculo] varchar(100) NULL,
[Serie NF] varchar(100) NULL,
[Transportadora] varchar(100) NULL,
[Preço Compra] decimal(18,4) NULL,
[ICMS Aliquota Nota] decimal(18,4) NULL,
[Desconto] decimal(18,4) NULL,
[Acrescimo] decimal(18,4) NULL,
[Frete] decimal(18,4) NULL,
[Valor ICMS] decimal(18,4) NULL,
[Nº Terminal] int NULL,
[Código Login] int NULL,
[Ref Pedido] int NULL,
[Data Vencimento] datetime NULL,
[CFOP] varchar(10) NULL,
[CST] varchar(10) NULL,
[CSOSN] bit NULL,
[Aliquota ICMS] decimal(18,4) NULL,
[Valor IPI] decimal(18,4) NULL,
[IPI] decimal(18,4) NULL,
[Base Calculo ICMS] decimal(18,4) NULL,
[Base Calculo ICMS ST] decimal(18,4) NULL,
[ICMS ST] decimal(18,4) NULL,
[Custo Produto] decimal(18,4) NULL,
[Seguro] decimal(18,4) NULL,
[Entra Estoque] bit NULL,
[Tributo Compra] varchar(100) NULL,
[Situação] varchar(100) NULL,
[Modelo XML] varchar(10) NULL,
[Chave NFe] varchar(60) NULL,
[CST PIS] varchar(10) NULL,
[PIS Tipo Calculo] varchar(20) NULL,
[PIS Aliquota Percentual] decimal(18,4) NULL,
[PIS Aliquota Valor] decimal(18,4) NULL,
[PIS Base Calculo] decimal(18,4) NULL,
[PIS Valor] decimal(18,4) NULL,
[CST COFINS] varchar(10) NULL,
[COFINS Tipo Calculo] varchar(20) NULL,
[COFINS Aliquota Percentual] decimal(18,4) NULL,
[COFINS Aliquota Valor] decimal(18,4) NULL,
[COFINS Base Calculo] decimal(18,4) NULL,
[COFINS Valor] decimal(18,4) NULL,
[Preço] decimal(18,4) NULL,
[Alíquota ICMS] decimal(18,4) NULL,
[Tributo ICMS] varchar(100) NULL,
[Valor ICMS ST] decimal(18,4) NULL,
[Valor Frete] decimal(18,4) NULL,
[Valor Seguro] decimal(18,4) NULL,
[Valor Desconto] decimal(18,4) NULL,
[Valor Acrescimo] decimal(18,4) NULL,
[Data Delete] datetime NULL,
[Operador Delete] varchar(100) NULL,
[Motivo Delete] varchar(255) NULL
)
GO
CREATE TABLE [Pedidos Recebidos Central Entrega] (
[Nº Cupom] int NULL,
[Nº Cupom Central] int NULL,
[GuidVenda] varchar(50) NULL
)
GO
CREATE TABLE [PedidosOnline] (
[CodigoIntegracao] int NULL,
[CodigoExterno] varchar(100) NULL,
[ValorTotal] decimal(18,4) NULL,
[PagoOnline] bit NULL DEFAULT 0,
[Data] datetime NULL
)
GO
CREATE TABLE [Plano de Contas] (
[Nome Conta] varchar(100) NULL,
[Código Conta] int NULL,
[Grupo DRE] varchar(100) NULL,
[Número Plano] int NULL,
[Plano 1] decimal(18,4) NULL,
[Nome] varchar(100) NULL,
[Conta] varchar(100) NULL,
[Percentual Esperado] decimal(18,4) NULL,
[Operador] varchar(100) NULL,
[Tp] varchar(100) NULL,
[Data Atualização] datetime NULL,
[GUID] varchar(50) NULL
)
GO
CREATE TABLE [Poduto Marketing] (
[Codigo] float NULL,
[Loja] int NULL,
[Numero Dia] int NULL,
[Produto] decimal(18,4) NULL,
[Dias Produto Marketing] int NULL
)
GO
CREATE TABLE [Pontos Franquia] (
[Código Loja] int NULL,
[Data Pontuação] datetime NULL,
[Contador] int IDENTITY(1,1) NOT NULL,
[Data Lançamento] datetime NULL,
[Operador] varchar(100) NULL,
[Código Motivo] int NULL,
[Nome Motivo] varchar(100) NULL,
[Quantidade Ponto] decimal(18,4) NULL,
CONSTRAINT [PK_Pontos Franquia] PRIMARY KEY ([Contador])
)
GO
CREATE TABLE [Produto] (
[estoque] decimal(18,4) NULL,
[e] varchar(100) NULL,
[Produto Local] varchar(100) NULL,
[Nº Cupom] int NULL,
[Data Caixa] datetime NULL,
[Data Operação] datetime NULL,
[Loja] int NULL,
[Composição] bit NULL DEFAULT 0,
[Quantidade] decimal(18,4) NULL,
[Preço] decimal(18,4) NULL,
[Código Produto] float NULL,
[Nome Produto] varchar(100) NULL,
[Contador Inteiros] int NULL,
[Data/Hora Venda] datetime NULL,
[Código Cliente] int NULL,
[Loja Cliente] decimal(18,4) NULL,
[Código] int NULL,
[Cliente] varchar(100) NULL,
[Nº] varchar(100) NULL,
[Cupom] varchar(100) NULL,
[Data] datetime NULL,
[Caixa] int NULL,
[Nº Terminal] int NULL,
[Terminal] int NULL,
[Grupo] varchar(100) NULL,
[SubGrupo] varchar(100) NULL,
[Clientes] varchar(100) NULL,
[C] varchar(100) NULL,
[Lojas] varchar(100) NULL,
[L] varchar(100) NULL,
[Unidade] varchar(100) NULL,
[Fornecedor] varchar(100) NULL,
[Setor] varchar(100) NULL,
[Período] varchar(100) NULL,
[Cortesia] bit NULL DEFAULT 0,
[COO] varchar(100) NULL,
[Nº NFD] varchar(100) NULL,
[Nº NF] varchar(100) NULL,
[Data Venda] datetime NULL,
[Produto] varchar(100) NULL,
[Garçom] int NULL,
[Vendedor] varchar(100) NULL,
[Cobrar Serviço] bit NULL DEFAULT 0,
[Nº Caixa] int NULL,
[1/3] bit NULL DEFAULT 0,
[Composto] bit NULL DEFAULT 0,
[Operador Venda] varchar(100) NULL,
[Data Movimento] datetime NULL,
[GuidNfe] varchar(50) NULL,
[CPF ou CNPJ Consumidor] varchar(20) NULL,
[Hora] decimal(18,4) NULL,
[CodigoAgenteTuristico] int NULL,
[Pendura] bit NULL DEFAULT 0,
[ProdutoHappyHour] varchar(100) NULL,
[R] varchar(100) NULL,
[NumNFe] varchar(100) NULL,
[GuidAdicional] varchar(50) NULL,
[Mesa Agrupada] varchar(100) NULL,
[Nº Dias Para Envio] int NULL,
[Baixa de Estoque] bit NULL DEFAULT 0,
[Nome Cliente] varchar(100) NULL,
[Observação] varchar(255) NULL,
[Operador] varchar(100) NULL,
[Promotor] varchar(100) NULL,
[Telefone] varchar(20) NULL,
[Comanda] varchar(100) NULL,
[Contador Unico] int NULL,
[Encerrado] bit NULL DEFAULT 0,
[Impresso] bit NULL DEFAULT 0,
[Impresso Fiscal] varchar(100) NULL,
[Local Impressão] varchar(100) NULL,
[Loja Destino Pedido] varchar(100) NULL,
[Numero Sequencia] int NULL,
[Nº Cupom Balcão] int NULL,
[Nº Cupom Entrega] int NULL,
[Situação] varchar(100) NULL,
[descontoSocioTorcedor] decimal(18,4) NULL,
[GuidVenda] varchar(50) NULL,
[Tipo] int NULL,
[Código Loja] int NULL,
[Código Desconto] decimal(18,4) NULL,
[Código Observação] int NULL,
[Abate Produto Happy Hour] varchar(100) NULL,
[Atualizacao Preço] decimal(18,4) NULL,
[Atualização Não exibir no Cardápio] varchar(100) NULL,
[Auditoria] varchar(100) NULL,
[Bloquear Preço] bit NULL DEFAULT 0,
[Botao Touch Cor 1] varchar(100) NULL,
[Botao Touch Cor 2] varchar(100) NULL,
[Botao Touch Cor 3] varchar(100) NULL,
[CFOP] varchar(100) NULL,
[COD_NCM] int NULL,
[CST] varchar(100) NULL,
[Cobrar Consumação] bit NULL DEFAULT 0,
[Codigo Happy Hour] int NULL,
[Complemento] varchar(255) NULL,
[Créditos] decimal(18,4) NULL,
[Código Fornecedor] int NULL,
[Código Referência] int NULL,
[Data Atualização] datetime NULL,
[Data Atualização Não Exibir no Cardápio] datetime NULL,
[Data Última Compra] datetime NULL,
[Desconto Automatico] varchar(100) NULL,
[Descrição Produto] varchar(255) NULL,
[Dividido por] varchar(100) NULL,
[Encomendado] varchar(100) NULL,
[Estoque Online] bit NULL DEFAULT 0,
[Exibe Adicional] bit NULL DEFAULT 0,
[Exibe Adicional em Cascata] bit NULL DEFAULT 0,
[Exige Observação] varchar(255) NULL,
[IAT] varchar(100) NULL,
[IPI] decimal(18,4) NULL,
[IPPT] varchar(100) NULL,
[Imposto] decimal(18,4) NULL,
[Imprimir Boqueta] varchar(100) NULL,
[Imprimir Monitor] varchar(100) NULL,
[Imprimir Ticket 1 a 1] varchar(100) NULL,
[Integracao Chopp Control] varchar(100) NULL,
[Integracao Digitot] varchar(100) NULL,
[Inventario no Fechamento] varchar(100) NULL,
[Mais Vendidos] varchar(100) NULL,
[Margem Lucro] decimal(18,4) NULL,
[Medidor Fluxo Digitot] varchar(100) NULL,
[Menor de Idade] varchar(100) NULL,
[Nao Vendavel] varchar(100) NULL,
[Nao Vender Adicional] bit NULL DEFAULT 0,
[Novo Preço] decimal(18,4) NULL,
[Não Exibir no Cardápio] bit NULL DEFAULT 0,
[Ordem Mais Vendidos] varchar(100) NULL,
[Ordem Touch] varchar(100) NULL,
[Periodicidade Inventario] varchar(100) NULL,
[Permitir Venda Fracionada] bit NULL DEFAULT 0,
[Pesável] varchar(100) NULL,
[Plano de Contas] varchar(100) NULL,
[Plano de Contas2] varchar(100) NULL,
[Pontos] varchar(100) NULL,
[Pontos Para Troca] varchar(100) NULL,
[Preço Compra] decimal(18,4) NULL,
[Preço Venda] decimal(18,4) NULL,
[Processado] bit NULL DEFAULT 0,
[Produto Composto] bit NULL DEFAULT 0,
[Produto Happy Hour] varchar(100) NULL,
[Promo Data Fim] datetime NULL,
[Promo Data Inicio] datetime NULL,
[Promo Domingo] varchar(100) NULL,
[Promo Habilitado] varchar(100) NULL,
[Promo Hora Fim] varchar(100) NULL,
[Promo Hora Inicio] varchar(100) NULL,
[Promo Percentual] varchar(100) NULL,
[Promo Preço] decimal(18,4) NULL,
[Promo Quarta] varchar(100) NULL,
[Promo Quinta] varchar(100) NULL,
[Promo Sabado] varchar(100) NULL,
[Promo Segunda] varchar(100) NULL,
[Promo Sexta] varchar(100) NULL,
[Promo Terça] varchar(100) NULL,
[Quantidade Estoque] decimal(18,4) NULL,
[Quantidade Maxima Adicionais] decimal(18,4) NULL,
[Quantidade Mínima] decimal(18,4) NULL,
[Quantidade Venda] decimal(18,4) NULL,
[Receita] varchar(100) NULL,
[Redução ICMS] decimal(18,4) NULL,
[Tecla Terminal] varchar(100) NULL,
[Tempo Adicional Entrega] varchar(100) NULL,
[Texto Botao Pocket] varchar(255) NULL,
[Texto Botão Touch] varchar(255) NULL,
[Texto Fiscal] varchar(255) NULL,
[Tributo] varchar(100) NULL,
[Tributo Compra] varchar(100) NULL,
[Um Adicional] bit NULL DEFAULT 0,
[Unidade Compra] varchar(100) NULL,
[Validade1] varchar(100) NULL,
[Validade2] varchar(100) NULL,
[Vender Apenas em Promo] varchar(100) NULL,
[contabilizar_ticket_medio] varchar(100) NULL,
[linha_wisr] varchar(100) NULL,
[CFOP_Venda] varchar(100) NULL,
[COFINS] decimal(18,4) NULL,
[COFINS_Per_Entrada] decimal(18,4) NULL,
[COFINS_Tipo_Calculo] varchar(100) NULL,
[COFINS_Tipo_Calculo_Entrada] varchar(100) NULL,
[COFINS_Valor_Entrada] decimal(18,4) NULL,
[COFINS_valor] decimal(18,4) NULL,
[CSOSN] varchar(10) NULL,
[CSOSN_Entrada] bit NULL DEFAULT 0,
[CST_COFINS] varchar(100) NULL,
[CST_COFINS_Entrada] varchar(100) NULL,
[CST_CSOSN_Venda] decimal(18,4) NULL,
[CST_PIS] varchar(100) NULL,
[CST_PIS_Entrada] varchar(100) NULL,
[CodServicoAbrasf] decimal(18,4) NULL,
[CodigoExportacao] int NULL,
[CodigoNaturezaReceita] int NULL,
[ExibirComoAdicional] bit NULL DEFAULT 0,
[ExibirComoHappyHour] bit NULL DEFAULT 0,
[ExigibilidadeISS] varchar(100) NULL,
[IndicadorIncentivoFiscal] bit NULL DEFAULT 0,
[NaturezaOperacaoISSQN] varchar(100) NULL,
[PERMITE_NUMIDENTIFICACAO] bit NULL DEFAULT 0,
[PER_REDUCAO_BC_ICMS] decimal(18,4) NULL,
[PIS] decimal(18,4) NULL,
[PIS_Per_Entrada] decimal(18,4) NULL,
[PIS_Tipo_Calculo] varchar(100) NULL,
[PIS_Tipo_Calculo_Entrada] varchar(100) NULL,
[PIS_Valor_Entrada] decimal(18,4) NULL,
[PIS_valor] decimal(18,4) NULL,
[Quantidade Minima Adicionais] decimal(18,4) NULL,
[TIPO_ITEM] varchar(100) NULL,
[UtilizaCodigoBarras] bit NULL DEFAULT 0,
[Marcar] bit NULL DEFAULT 0,
[DESCONTO] decimal(18,4) NULL,
[SEQITEM] int NULL,
[DT_RETORNO] datetime NULL,
[ID_IDENTIFICACAO] int NULL,
[ID_LOJA] int NULL,
[ID_PEDIDO] int NULL,
[SEQ_ITEM_PEDIDO] int NULL,
[BloquearTipoCalculo] varchar(100) NULL,
[CalculoAutomatico] varchar(100) NULL,
[Código CST] int NULL,
[Nome CST] varchar(100) NULL,
[ObrigatoriedadeInformacoesFiscais] bit NULL DEFAULT 0,
[TipoCalculoPadrao] int NULL,
[Código Adicional] int NULL,
[Entrega] bit NULL,
[Balcão] bit NULL,
[Tela Venda] varchar(100) NULL,
[Vários Cartões] bit NULL,
[Dinheiro] bit NULL,
[Cheque] bit NULL,
[Cartão] bit NULL,
[Ticket] bit NULL,
[Contra Vale] bit NULL,
[Serie Fiscal] varchar(100) NULL,
[Nº do ECF] int NULL,
[Código FLDE] int NULL,
[Cupom Dividido] bit NULL,
[Nº Cupom Anterior] int NULL,
[Serie NF] varchar(10) NULL,
[Subserie NF] varchar(10) NULL,
[Exportado Live] bit NULL,
[NFCe] bit NULL,
[ValorPIS] decimal(18,4) NULL,
[ValorCOFINS] decimal(18,4) NULL,
[BaseCalculoPIS] decimal(18,4) NULL,
[BaseCalculoCOFINS] decimal(18,4) NULL,
[ValorICMS] decimal(18,4) NULL,
[BaseCalculoICMS] decimal(18,4) NULL,
[ValorUnitario] decimal(18,4) NULL,
[ValorLiquido] decimal(18,4) NULL,
[Acrescimo] decimal(18,4) NULL,
[OfertaFidelidadeWeb] bit NULL,
[SAT] bit NULL,
[AcrescimoFracionado] decimal(18,4) NULL,
[IdFracao] int NULL
)
GO
CREATE TABLE [Produto Cortesia Cliente] (
[Código Produto] float NULL,
[Quantidade] decimal(18,4) NULL,
[Código Cliente] int NULL,
[Loja Cliente] decimal(18,4) NULL,
[Entregue] bit NULL DEFAULT 0,
[Data Caixa] datetime NULL,
[Operador] varchar(100) NULL
)
GO
CREATE TABLE [Produto Local] (
[Nº Fechamento] int NULL,
[Gravar em moviment] bit NULL DEFAULT 0,
[Código Produto] float NULL,
[Nº Terminal] int NULL,
[Local Impressão] varchar(100) NULL,
[Nome Produto] varchar(100) NULL,
[Preço] decimal(18,4) NULL,
[Tributo] varchar(100) NULL,
[Imposto] decimal(18,4) NULL,
[Quantidade] decimal(18,4) NULL,
[Código Cliente] int NULL,
[C] varchar(100) NULL,
[Entrega_Programada] bit NULL DEFAULT 0,
[GuidNfe] varchar(50) NULL,
[Nº Cupom] int NULL,
[GuidVenda] varchar(50) NULL,
[Nº Caixa] int NULL,
[Data Caixa] datetime NULL,
[Loja] int NULL,
[Composição] bit NULL DEFAULT 0,
[Setor] varchar(100) NULL,
[1/3] varchar(100) NULL,
[Subgrupo] varchar(100) NULL,
[Grupo] varchar(100) NULL,
[Fornecedor] varchar(100) NULL,
[Hora] varchar(20) NULL,
[Garçom] varchar(100) NULL,
[Cobrar Serviço] bit NULL DEFAULT 0,
[e] varchar(100) NULL,
[Contador Inteiros] int NULL,
[Data/Hora Venda] datetime NULL,
[Operador Venda] varchar(100) NULL,
[Promotor] varchar(100) NULL,
[Créditos] decimal(18,4) NULL,
[Observação] varchar(255) NULL,
[Data Venda] datetime NULL,
[Baixa de Estoque] bit NULL DEFAULT 0,
[CodigoAgenteTuristico] int NULL,
[Unidade] varchar(100) NULL,
[Preço Venda] decimal(18,4) NULL,
[Período] varchar(100) NULL,
[Produto Composto] bit NULL,
[Preço Compra] decimal(18,4) NULL,
[Pesável] bit NULL,
[Dividido por] decimal(18,4) NULL,
[Não Exibir no Cardápio] bit NULL,
[Loja Cliente] decimal(18,4) NULL,
[Pontos] decimal(18,4) NULL
)
GO
CREATE TABLE [Produto Marketing] (
[Código Produto] float NULL,
[Loja] int NULL,
[Nº Dias Para Envio] int NULL
)
GO
CREATE TABLE [PRODUTO_NUMIDENT] (
[ID_IDENT] int NULL,
[Código Produto] float NULL,
[COD_STATUS] int NULL,
[Loja] int NULL,
[COD_IDENT] int NULL,
[DT_ATUALIZACAO] datetime NULL,
[ESTOQUE] decimal(18,4) NULL,
[OPERADOR] varchar(100) NULL
)
GO
CREATE TABLE [ProdutoHappyHour] (
[CodProdutoPai] int NULL,
[SomenteUmProduto] varchar(100) NULL,
[CodLoja] int NULL,
[Abate Produto Happy Hour] varchar(100) NULL,
[Atualizacao Preço] decimal(18,4) NULL,
[Atualização Não exibir no Cardápio] varchar(100) NULL,
[Auditoria] varchar(100) NULL,
[Bloquear Preço] bit NULL DEFAULT 0,
[Botao Touch Cor 1] varchar(100) NULL,
[Botao Touch Cor 2] varchar(100) NULL,
[Botao Touch Cor 3] varchar(100) NULL,
[CFOP] varchar(100) NULL,
[CFOP_Venda] varchar(100) NULL,
[COD_NCM] int NULL,
[COFINS] decimal(18,4) NULL,
[COFINS_Per_Entrada] decimal(18,4) NULL,
[COFINS_Tipo_Calculo] varchar(100) NULL,
[COFINS_Tipo_Calculo_Entrada] varchar(100) NULL,
[COFINS_Valor_Entrada] decimal(18,4) NULL,
[COFINS_valor] decimal(18,4) NULL,
[CSOSN] bit NULL DEFAULT 0,
[CSOSN_Entrada] bit NULL DEFAULT 0,
[CST] varchar(100) NULL,
[CST_COFINS] varchar(100) NULL,
[CST_COFINS_Entrada] varchar(100) NULL,
[CST_CSOSN_Venda] decimal(18,4) NULL,
[CST_PIS] varchar(100) NULL,
[CST_PIS_Entrada] varchar(100) NULL,
[Cobrar Consumação] bit NULL DEFAULT 0,
[Cobrar Serviço] bit NULL DEFAULT 0,
[CodServicoAbrasf] decimal(18,4) NULL,
[Codigo Happy Hour] int NULL,
[CodigoExportacao] int NULL,
[CodigoNaturezaReceita] int NULL,
[Complemento] varchar(255) NULL,
[Créditos] decimal(18,4) NULL,
[Código Fornecedor] int NULL,
[Código Produto] float NULL,
[Código Referência] int NULL,
[Data Atualização] datetime NULL,
[Data Atualização Não Exibir no Cardápio] datetime NULL,
[Data Última Compra] datetime NULL,
[Desconto Automatico] varchar(100) NULL,
[Descrição Produto] varchar(255) NULL,
[Dividido por] varchar(100) NULL,
[Encomendado] varchar(100) NULL,
[Estoque Online] bit NULL DEFAULT 0,
[Exibe Adicional] bit NULL DEFAULT 0,
[Exibe Adicional em Cascata] bit NULL DEFAULT 0,
[ExibirComoAdicional] bit NULL DEFAULT 0,
[ExibirComoHappyHour] bit NULL DEFAULT 0,
[Exige Observação] varchar(255) NULL,
[ExigibilidadeISS] varchar(100) NULL,
[Fornecedor] varchar(100) NULL,
[Grupo] varchar(100) NULL,
[IAT] varchar(100) NULL,
[IPI] decimal(18,4) NULL,
[IPPT] varchar(100) NULL,
[Imposto] decimal(18,4) NULL,
[Imprimir Boqueta] varchar(100) NULL,
[Imprimir Monitor] varchar(100) NULL,
[Imprimir Ticket 1 a 1] varchar(100) NULL,
[IndicadorIncentivoFiscal] bit NULL DEFAULT 0,
[Integracao Chopp Control] varchar(100) NULL,
[Integracao Digitot] varchar(100) NULL,
[Inventario no Fechamento] varchar(100) NULL,
[Local Impressão] varchar(100) NULL,
[Mais Vendidos] varchar(100) NULL,
[Margem Lucro] decimal(18,4) NULL,
[Medidor Fluxo Digitot] varchar(100) NULL,
[Menor de Idade] varchar(100) NULL,
[Nao Vendavel] varchar(100) NULL,
[Nao Vender Adicional] bit NULL DEFAULT 0,
[NaturezaOperacaoISSQN] varchar(100) NULL,
[Nome Produto] varchar(100) NULL,
[Novo Preço] decimal(18,4) NULL,
[Não Exibir no Cardápio] bit NULL DEFAULT 0,
[Operador] varchar(100) NULL,
[Ordem Mais Vendidos] varchar(100) NULL,
[Ordem Touch] varchar(100) NULL,
[PERMITE_NUMIDENTIFICACAO] bit NULL DEFAULT 0,
[PER_REDUCAO_BC_ICMS] decimal(18,4) NULL,
[PIS] decimal(18,4) NULL,
[PIS_Per_Entrada] decimal(18,4) NULL,
[PIS_Tipo_Calculo] varchar(100) NULL,
[PIS_Tipo_Calculo_Entrada] varchar(100) NULL,
[PIS_Valor_Entrada] decimal(18,4) NULL,
[PIS_valor] decimal(18,4) NULL,
[Periodicidade Inventario] varchar(100) NULL,
[Permitir Venda Fracionada] bit NULL DEFAULT 0,
[Pesável] varchar(100) NULL,
[Plano de Contas] varchar(100) NULL,
[Plano de Contas2] varchar(100) NULL,
[Pontos] varchar(100) NULL,
[Pontos Para Troca] varchar(100) NULL,
[Preço Compra] decimal(18,4) NULL,
[Preço Venda] decimal(18,4) NULL,
[Processado] bit NULL DEFAULT 0,
[Produto Composto] bit NULL DEFAULT 0,
[Produto Happy Hour] varchar(100) NULL,
[Promo Data Fim] datetime NULL,
[Promo Data Inicio] datetime NULL,
[Promo Domingo] varchar(100) NULL,
[Promo Habilitado] varchar(100) NULL,
[Promo Hora Fim] varchar(100) NULL,
[Promo Hora Inicio] varchar(100) NULL,
[Promo Percentual] varchar(100) NULL,
[Promo Preço] decimal(18,4) NULL,
[Promo Quarta] varchar(100) NULL,
[Promo Quinta] varchar(100) NULL,
[Promo Sabado] varchar(100) NULL,
[Promo Segunda] varchar(100) NULL,
[Promo Sexta] varchar(100) NULL,
[Promo Terça] varchar(100) NULL,
[Quantidade Estoque] decimal(18,4) NULL,
[Quantidade Maxima Adicionais] decimal(18,4) NULL,
[Quantidade Minima Adicionais] decimal(18,4) NULL,
[Quantidade Mínima] decimal(18,4) NULL,
[Quantidade Venda] decimal(18,4) NULL,
[Receita] varchar(100) NULL,
[Redução ICMS] decimal(18,4) NULL,
[Setor] varchar(100) NULL,
[Subgrupo] varchar(100) NULL,
[TIPO_ITEM] varchar(100) NULL,
[Tecla Terminal] int NULL,
[Tempo Adicional Entrega] int NULL,
[Texto Botao Pocket] varchar(255) NULL,
[Texto Botão Touch] varchar(255) NULL,
[Texto Fiscal] varchar(255) NULL,
[Tributo] varchar(100) NULL,
[Tributo Compra] varchar(100) NULL,
[Um Adicional] bit NULL DEFAULT 0,
[Unidade] varchar(100) NULL,
[Unidade Compra] varchar(100) NULL,
[UtilizaCodigoBarras] bit NULL DEFAULT 0,
[Validade1] varchar(100) NULL,
[Validade2] varchar(100) NULL,
[Vender Apenas em Promo] varchar(100) NULL,
[contabilizar_ticket_medio] varchar(100) NULL,
[linha_wisr] varchar(100) NULL,
[SegundaFeira] varchar(100) NULL,
[TercaFeira] varchar(100) NULL,
[QuartaFeira] varchar(100) NULL,
[QuintaFeira] varchar(100) NULL,
[SextaFeira] varchar(100) NULL,
[Sabado] varchar(100) NULL,
[Domingo] varchar(100) NULL,
[DataTermino] datetime NULL,
[PrecoDesconto] decimal(18,4) NULL,
[DescontoEmPercentual] decimal(18,4) NULL,
[LancarProximoPedido] varchar(100) NULL,
[CodProdutoHappyHour] int NULL,
[DataInicio] datetime NULL,
[HoraInicio] varchar(10) NULL,
[HoraTermino] varchar(10) NULL
)
GO
CREATE TABLE [Promoções] (
[Ativa] bit NULL DEFAULT 0,
[Código Promoção] int NULL,
[Texto Promoção] varchar(255) NULL
)
GO
CREATE TABLE [RecebimentoComandaTef] (
[GuidVenda] varchar(50) NULL,
[Processado] bit NULL DEFAULT 0,
[Id] int IDENTITY(1,1) NOT NULL,
[NsuGecf] varchar(100) NULL,
CONSTRAINT [PK_RecebimentoComandaTef] PRIMARY KEY ([Id])
)
GO
CREATE TABLE [Recebimentos] (
[Loja] int NULL,
[Data Caixa] datetime NULL,
[Nº Caixa] int NULL,
[Nº Fechamento] int NULL,
[Data Operacao] datetime NULL,
[Operador] varchar(100) NULL,
[Tipo Pagamento] varchar(100) NULL,
[Valor Total] decimal(18,4) NULL,
[Data Vencimento] datetime NULL,
[Valor Líquido] decimal(18,4) NULL,
[Taxa] decimal(18,4) NULL,
[Compensado] bit NULL DEFAULT 0,
[Cartão] bit NULL DEFAULT 0,
[Ticket] bit NULL DEFAULT 0,
[Data/Hora Abertura] datetime NULL,
[Período] varchar(100) NULL,
[Lote] varchar(100) NULL,
[R] varchar(100) NULL,
[SANGRIA] decimal(18,4) NULL,
[DINHEIRO] decimal(18,4) NULL,
[Data] datetime NULL,
[Caixa] int NULL,
[Nº] varchar(100) NULL,
[Fechamento] varchar(100) NULL,
[NumeroDocumentoDebitoAutomatico] decimal(18,4) NULL,
[DebitoAutomaticoCancelado] bit NULL DEFAULT 0,
[N Controle] int NULL,
[Adicional] bit NULL DEFAULT 0,
[Cobrar Consumação] bit NULL DEFAULT 0,
[Consumacao] varchar(100) NULL,
[Contador Inteiros] int NULL,
[Homem] bit NULL DEFAULT 0,
[ID_FRACAO] int NULL,
[Preço] decimal(18,4) NULL,
[Quantidade] decimal(18,4) NULL,
[Retirada Balcão] bit NULL DEFAULT 0,
[Valor Consumação Homem] decimal(18,4) NULL,
[Valor Consumação Mulher] decimal(18,4) NULL,
[Valor Desconto] decimal(18,4) NULL,
[Vendas] decimal(18,4) NULL,
[descontoSocioTorcedor] decimal(18,4) NULL,
[Nome Produto] varchar(100) NULL,
[Consumação] varchar(100) NULL,
[Mesa Agrupada] varchar(100) NULL,
[Conta Depósito] varchar(100) NULL,
[Nome Conta] varchar(100) NULL,
[Plano Contas 1] varchar(100) NULL,
[Plano Contas 2] varchar(100) NULL
)
GO
CREATE TABLE [Regiao] (
[REGIAO_ID] int NULL,
[CODIGO_REGIAO] int NULL,
[DESC_REGIAO] varchar(100) NULL,
[DT_ATUALIZACAO] datetime NULL,
[NOME_REGIAO] varchar(100) NULL,
[Operador] varchar(100) NULL
)
GO
CREATE TABLE [Regiao_Cadastro] (
[Codigo_Regiao] int NULL,
[Nome_regiao] varchar(100) NULL
)
GO
CREATE TABLE [Relacionamento Financeiro] (
[Controle Conta Financeira] int NULL,
[Controle Conta a Pagar] int NULL,
[Codigo Conta Financeira] int NULL,
[Loja] int NULL,
[GUID] varchar(50) NULL
)
GO
CREATE TABLE [Retorno TEF] (
[Codigo] varchar(20) NULL,
[Conteudo] text NULL
)
GO
CREATE TABLE [RetornosSAT] (
[CodigoRetorno] varchar(10) NULL,
[Mensagem] varchar(250) NULL,
[Observacao] varchar(250) NULL,
[Erro] bit NULL DEFAULT 0
)
GO
CREATE TABLE [Sangrias Local] (
[Data Operação] datetime NULL,
[Valor] decimal(18,4) NULL,
[Tipo Pagamento] varchar(100) NULL,
[Nº Cupom] int NULL,
[Operador] varchar(100) NULL,
[Período] varchar(100) NULL,
[Nº Fechamento] int NULL,
[Data/Hora] datetime NULL,
[Código Loja] int NULL,
[Nº Caixa] int NULL,
[Data Caixa] datetime NULL,
[Gravar em Moviment] bit NULL DEFAULT 0,
[COO] int NULL,
[Forma Venda] varchar(100) NULL,
[Data ECF] datetime NULL,
[Número ECF] varchar(100) NULL,
[Série ECF] varchar(100) NULL,
[Explique] varchar(255) NULL,
[Tela] varchar(100) NULL,
[Data Movimento ECF] datetime NULL,
[Motivo] varchar(255) NULL,
[Marcar] bit NULL DEFAULT 0
)
GO
CREATE TABLE [SatEntregaAux] (
[GuidVenda] varchar(50) NULL,
[ChaveCFe] varchar(255) NULL,
[NumeroCFe] int NULL,
[NumeroSerieCFe] varchar(50) NULL,
[XmlSat] text NULL
)
GO
CREATE TABLE [Setores] (
[Código Setor] int NULL,
[Data Atualização] datetime NULL,
[Operador] varchar(100) NULL,
[Setor] varchar(100) NULL,
[Codigo] int NULL,
[Nome] varchar(100) NULL,
[Pesquisa] varchar(100) NULL,
[Busca Rapida] varchar(100) NULL
)
GO
CREATE TABLE [Setores de Impressão RF] (
[Código Setor] int NULL,
[Setor] varchar(100) NULL,
[Operador] varchar(100) NULL,
[Data Atualização] datetime NULL,
[Cobrar Serviço] bit NULL DEFAULT 0,
[Contador Inteiros] int NULL,
[Código Produto] float NULL,
[Mesa] int NULL,
[Minuto] varchar(100) NULL,
[Nome Produto] varchar(100) NULL,
[Nº Controle] int NULL,
[Número Pessoas] int NULL,
[Preço] decimal(18,4) NULL,
[Quantidade] decimal(18,4) NULL,
[Reserva] varchar(100) NULL,
[Situação] varchar(100) NULL
)
GO
CREATE TABLE [SetoresPreco] (
[CodigoLoja] int NULL,
[CodigoEstoque] decimal(18,4) NULL,
[CodigoSetor] int NULL,
[PrecoVenda] decimal(18,4) NULL,
[SetoresVenda] varchar(100) NULL
)
GO
CREATE TABLE [SetoresVenda] (
[CorTela] varchar(100) NULL,
[Setor] varchar(100) NULL,
[IDTIPOTELA] int NULL,
[Ativo] bit NULL DEFAULT 0,
[Tela] varchar(100) NULL,
[DataCriacao] datetime NULL,
[DataModificacao] datetime NULL,
[ID] int IDENTITY(1,1) NOT NULL,
CONSTRAINT [PK_SetoresVenda] PRIMARY KEY ([ID])
)
GO
CREATE TABLE [Status Balcao] (
[arz Numero] int NULL,
[arz Terminal] decimal(18,4) NULL
)
GO
CREATE TABLE [Status CE] (
[Config Loja] int NULL,
[Data/Hora] datetime NULL DEFAULT GETDATE()
)
GO
CREATE TABLE [Status Impressão] (
[Contador] int IDENTITY(1,1) NOT NULL,
[Destino] varchar(100) NULL,
[Impresso] bit NULL DEFAULT 0,
[Data] datetime NULL,
[Guid] varchar(50) NULL
)
GO
CREATE TABLE [StatusEntrega] (
[Cliente] varchar(100) NULL,
[Pedido] int NULL,
[Terminal] int NULL
)
GO
CREATE TABLE [StatusMesa] (
[Terminal] int NULL,
[Mesa] int NULL
)
GO
CREATE TABLE [Subgrupos Desconto] (
[Subgrupo] varchar(100) NULL,
[Código Produto] float NULL,
[DESCONTO] decimal(18,4) NULL,
[SEQITEM] int NULL,
[Codigo] float NULL,
[Get Row Cell Display Text] varchar(100) NULL
)
GO
CREATE TABLE [TabelaCNIEE] (
[CNIEE] varchar(100) NULL,
[Tipo] int NULL,
[Marca] varchar(100) NULL,
[Modelo] varchar(50) NULL,
[VersaoSB] int NULL
)
GO
CREATE TABLE [Table Live] (
[Cancelado] bit NULL DEFAULT 0,
[Data Caixa] datetime NULL,
[Nome Computador] varchar(100) NULL,
[Nº Caixa] int NULL,
[Nº Cupom] int NULL,
[Nº Loja] int NULL,
[Reenvio] varchar(100) NULL,
[Function] varchar(100) NULL,
[Valida Cupom] varchar(100) NULL,
[Numero Cupom] int NULL,
[Day Caixa] datetime NULL,
[Numero Caixa] int NULL,
[Numero Loja] int NULL,
[Cupom Reenvio] bit NULL DEFAULT 0,
[Cx Unifixado] decimal(18,4) NULL,
[guid Venda Gravar] varchar(50) NULL,
[exp Live] bit NULL DEFAULT 0,
[Table Comp] bit NULL DEFAULT 0
)
GO
CREATE TABLE [Tablitas] (
[Tablita Início] float NULL,
[Tablita Fim] float NULL,
[Tablita Atual] float NULL,
[Operador] nvarchar(50) NULL,
[Data Operação] datetime NULL,
[Código Funcionário] int NULL,
[Loja] int NULL
)
GO
CREATE TABLE [Tef Funções ADM] (
[Código Função] int NULL,
[Nome Função] varchar(100) NULL
)
GO
CREATE TABLE [TEFADM] (
[Loja] int NULL
)
GO
CREATE TABLE [TempInfo] (
[RecoveryModel] varchar(100) NULL
)
GO
CREATE TABLE [Terminal IP] (
[Data Atualização] datetime NULL,
[IP] varchar(100) NULL,
[Operador] varchar(100) NULL,
[Terminal] int NULL,
[Codigo] int NULL,
[Nome] varchar(100) NULL
)
GO
CREATE TABLE [terminal server] (
[office] varchar(100) NULL,
[terminal] int NULL,
[balcão nfd] bit NULL DEFAULT 0,
[balcão ecf] bit NULL DEFAULT 0,
[mesa nfd] decimal(18,4) NULL,
[mesa ecf] decimal(18,4) NULL,
[cartão nfd] bit NULL DEFAULT 0,
[cartão ecf] bit NULL DEFAULT 0,
[entega nfd] bit NULL DEFAULT 0,
[entrega ecf] bit NULL DEFAULT 0,
[touch nfd] bit NULL DEFAULT 0,
[touch ecf] bit NULL DEFAULT 0,
[usuario] varchar(100) NULL,
[Portaria] bit NULL DEFAULT 0,
[Terminal de Lançamento] bit NULL DEFAULT 0,
[Fidelidade] bit NULL DEFAULT 0,
[NFe] bit NULL DEFAULT 0,
[Monitoramento] bit NULL DEFAULT 0,
[guid] varchar(50) NULL,
[guid_ped] varchar(50) NULL
)
GO
CREATE TABLE [Ticket 1a1 ECF] (
[Nº Ticket] decimal(18,4) NULL,
[Nº Terminal] int NULL,
[Nome Produto] varchar(100) NULL,
[Observação] varchar(255) NULL,
[Impresso] bit NULL DEFAULT 0
)
GO
CREATE TABLE [Tickets] (
[Código Ticket] decimal(18,4) NULL,
[Nome Ticket] varchar(100) NULL,
[COO] int NULL,
[CooConferenciaConta] varchar(100) NULL,
[DataMovimentoECF] datetime NULL,
[NumeroSerieECFConferenciaConta] varchar(50) NULL,
[SerieFiscal] varchar(100) NULL,
[Nome Cartão] varchar(100) NULL,
[Codigo] float NULL,
[Forma de Pagamento] varchar(100) NULL,
[Numero de Pedidos Entregue no Tempo Padrão] int NULL,
[Tempo Adicional para Pedidos] varchar(100) NULL,
[Tempo Entrega Padrão] varchar(100) NULL,
[Valor] decimal(18,4) NULL,
[Código Cartão] decimal(18,4) NULL,
[PagamentoTef] varchar(100) NULL,
[Tipo Pagamento] bit NULL DEFAULT 0,
[Data Atualização] datetime NULL,
[Desconto] decimal(18,4) NULL,
[Dia da Semana] varchar(20) NULL,
[No Dias] int NULL,
[Operador] varchar(100) NULL,
[Taxa Bancária] decimal(18,4) NULL,
[Loja] int NULL,
[GUID] varchar(50) NULL
)
GO
CREATE TABLE [TimesFutebol] (
[NomeTime] varchar(100) NULL,
[CodigoLoja] int NULL,
[DataAtualizacao] datetime NULL,
[Operador] varchar(100) NULL,
[Versao] int NULL,
[Código Loja] int NULL
)
GO
CREATE TABLE [Tipo Midia] (
[Midia] varchar(100) NULL,
[TipoMidia] int NULL
)
GO
CREATE TABLE [TIPOCLIENTE] (
[NM_TIPOCLIENTE] varchar(100) NULL,
[TIPOCLIENTE_ID] int NULL,
[LOJA_ID] int NULL
)
GO
CREATE TABLE [TIPONF_CFOP] (
[DT_ATUALIZACAO] datetime NULL,
[OPERADOR] varchar(100) NULL,
[COD_CFOP_SERV] varchar(100) NULL,
[COD_CFOP_TRIB] varchar(100) NULL,
[COD_CFOP_SUBS] varchar(100) NULL,
[NATUREZA_OPERACAO] varchar(100) NULL,
[ID_TIPO_NOTA] int NULL,
[infCpl] varchar(100) NULL,
[CodigoTipoNota] int NULL,
[AliquotaCOFINSPer] decimal(18,4) NULL,
[AliquotaCOFINSValor] decimal(18,4) NULL,
[AliquotaPISPer] decimal(18,4) NULL,
[AliquotaPISValor] decimal(18,4) NULL,
[COD_CST] varchar(10) NULL,
[CSOSN] bit NULL DEFAULT 0,
[CST_COFINS] varchar(100) NULL,
[CST_PIS] varchar(100) NULL,
[CancelaContasAPagar] bit NULL DEFAULT 0,
[EfetuaCreditoCliente] bit NULL DEFAULT 0,
[FinalidadeNFe] decimal(18,4) NULL,
[InfoAddFisco] varchar(100) NULL,
[MovimentaEstoque] bit NULL DEFAULT 0,
[PrecoAUsar] decimal(18,4) NULL,
[RealizaRecebimento] bit NULL DEFAULT 0,
[TipoCalculoCOFINS] varchar(20) NULL,
[TipoCalculoPIS] varchar(20) NULL,
[TipoDoc] int NULL,
[Tributado] bit NULL DEFAULT 0,
[TributadoPISCOFINS] bit NULL DEFAULT 0
)
GO
CREATE TABLE [TipoNota] (
[Codigo] float NULL,
[Saida] decimal(18,4) NULL,
[ControlaEstoque] bit NULL DEFAULT 0,
[ControlaIdentificador] bit NULL DEFAULT 0,
[Descricao] varchar(255) NULL
)
GO
CREATE TABLE [ToPayIntegracao] (
[Pedido] varchar(100) NULL
)
GO
CREATE TABLE [Totalizador Local] (
[Nº Fechamento] int NULL,
[Nº Caixa] int NULL,
[Gravar em moviment] bit NULL DEFAULT 0,
[SubTotalDocumento] decimal(18,4) NULL,
[TotalDocumento] decimal(18,4) NULL,
[ValorPIS] decimal(18,4) NULL,
[ValorCOFINS] decimal(18,4) NULL,
[BaseCalculoPIS] decimal(18,4) NULL,
[BaseCalculoCOFINS] decimal(18,4) NULL,
[ValorICMS] decimal(18,4) NULL,
[BaseCalculoICMS] decimal(18,4) NULL,
[Acrescimo] decimal(18,4) NULL,
[Desconto] decimal(18,4) NULL,
[GuidVenda] varchar(50) NULL,
[Nº Serie ECF] varchar(100) NULL,
[Loja] int NULL,
[COO] int NULL,
[Nº Cupom] int NULL,
[ChaveCFe] varchar(255) NULL,
[CGC] varchar(100) NULL,
[CPF] varchar(20) NULL,
[Nome Cliente] varchar(100) NULL,
[TIPO_PESSOA] int NULL,
[totalizador] decimal(18,4) NULL
)
GO
CREATE TABLE [Transferencia Estoques] (
[Almoxarifado] bit NULL DEFAULT 0,
[Código Produto] float NULL,
[Loja] int NULL,
[Data] datetime NULL,
[Nº Caixa] int NULL,
[Nº Fechamento] int NULL,
[Código Estoque Origem] decimal(18,4) NULL,
[Código Estoque Destino] decimal(18,4) NULL,
[Operador] varchar(100) NULL,
[Código Transferencia] int NULL,
[Preço] decimal(18,4) NULL,
[Quantidade] decimal(18,4) NULL,
[Valor] decimal(18,4) NULL,
[Transferência] bit NULL DEFAULT 0,
[Loja Destino] varchar(100) NULL,
[Transferência Loja] int NULL,
[Motivo] varchar(255) NULL,
[Parte Composto] bit NULL DEFAULT 0,
[Almoxarifado Composto] bit NULL DEFAULT 0,
[Perdas] varchar(100) NULL,
[Processamento] bit NULL DEFAULT 0,
[Código] int NULL,
[Produto] varchar(100) NULL,
[Estoque] decimal(18,4) NULL,
[E] varchar(100) NULL,
[Código Loja] int NULL,
[Marcar] bit NULL DEFAULT 0,
[Composto] bit NULL,
[Motivo Desperdicio] varchar(255) NULL,
[Operador Desperdicio] varchar(100) NULL
)
GO
CREATE TABLE [Transferencia Mesa] (
[Preço] decimal(18,4) NULL,
[Quantidade] decimal(18,4) NULL,
[Nome Produto] varchar(100) NULL,
[Código Produto] float NULL,
[Loja] int NULL,
[Data Caixa] datetime NULL,
[Mesa Origem] varchar(100) NULL,
[Mesa Destino] varchar(100) NULL,
[Data/Hora] datetime NULL,
[Período] varchar(100) NULL,
[Operador] varchar(100) NULL,
[Gravar em Moviment] bit NULL,
[Nº Caixa] int NULL,
[Numero Sequencia] int NULL,
[Impresso] bit NULL,
[GuidVenda] varchar(50) NULL
)
GO
CREATE TABLE [Transferencia Mesa ECF] (
[Nº Caixa] int NULL,
[Mesa Origem] varchar(100) NULL,
[Mesa Destino] varchar(100) NULL,
[Código Produto] float NULL,
[Quantidade] decimal(18,4) NULL,
[Preço] decimal(18,4) NULL,
[Loja] int NULL,
[Data Caixa] datetime NULL,
[Data/Hora] datetime NULL,
[Período] varchar(100) NULL,
[Operador] varchar(100) NULL,
[Numero Sequencia] int NULL
)
GO
CREATE TABLE [TSNCESP0] (
[codigo_esp] int NULL,
[descricao_esp] varchar(255) NULL,
[valorunitario_esp] decimal(18,4) NULL
)
GO
CREATE TABLE [tsncgrp0] (
[descricao_grp] varchar(255) NULL
)
GO
CREATE TABLE [TSNCPLJ0] (
[PRECO_PLJ] decimal(18,4) NULL,
[situacaoTRIB_PRD] varchar(100) NULL,
[INDICEICMS_PRD] decimal(18,4) NULL,
[Codigo_LJA] int NULL
)
GO
CREATE TABLE [tsncprd0] (
[CODIGO_PRD] int NULL,
[DESCRICAO_PRD] varchar(255) NULL,
[Status_prd] int NULL
)
GO
CREATE TABLE [Unidades] (
[id] int IDENTITY(1,1) NOT NULL,
[Não] varchar(100) NULL,
[foi] varchar(100) NULL,
[possível] varchar(100) NULL,
[completar] varchar(100) NULL,
[a] varchar(100) NULL,
[importação] int NULL,
[Código Loja] int NULL,
[descricao] varchar(255) NULL,
[unidade] varchar(100) NULL,
CONSTRAINT [PK_Unidades] PRIMARY KEY ([id])
)
GO
CREATE TABLE [Vendas Especiais] (
[Mesa] int NULL,
[Terminal] int NULL,
[ContadorUnicoMovimentacao] int NULL,
[Quantidade] decimal(18,4) NULL,
[Cupom Entrega] varchar(100) NULL,
[Cupom Balcão] varchar(100) NULL,
[Encerrado] bit NULL DEFAULT 0,
[Código Produto] float NULL,
[Contador Inteiros] int NULL
)
GO
CREATE TABLE [Vigencia_Campos_SPED] (
[Registro] varchar(100) NULL,
[Campo] varchar(100) NULL,
[Vigencia] varchar(100) NULL,
[VALOR] decimal(18,4) NULL,
[Descricao] varchar(255) NULL
)
GO
CREATE TABLE [Visualiza Comissões Pendentes] (
[Código Vendedor] int NULL,
[Nome Vendedor] varchar(100) NULL,
[Total Produtos] decimal(18,4) NULL,
[Esperado] decimal(18,4) NULL,
[Realizado] decimal(18,4) NULL,
[Repique] decimal(18,4) NULL,
[Total] decimal(18,4) NULL,
[Receber] decimal(18,4) NULL
)
GO
CREATE TABLE [Visualiza Meio Pagamento] (
[Data Movimento] datetime NULL,
[tipo pagamento] int NULL,
[Valor] decimal(18,4) NULL,
[Nº Caixa] int NULL,
[Sangria] decimal(18,4) NULL,
[Repique] bit NULL DEFAULT 0,
[Suprimento] bit NULL DEFAULT 0,
[Credito] bit NULL DEFAULT 0,
[Loja] int NULL,
[Cartao] decimal(18,4) NULL,
[Ticket] decimal(18,4) NULL,
[COO] int NULL,
[Tipo] int NULL,
[CNFM] varchar(100) NULL
)
GO
CREATE TABLE [Visualiza Produtos Vendidos] (
[Código Produto] float NULL,
[Nome Produto] varchar(100) NULL,
[Preço Venda] decimal(18,4) NULL,
[Tributo] decimal(18,4) NULL,
[Imposto] decimal(18,4) NULL,
[Quantidade] decimal(18,4) NULL,
[Garçom] varchar(100) NULL,
[Grupo] varchar(100) NULL,
[Subgrupo] varchar(100) NULL,
[Cobrar Serviço] decimal(18,4) NULL,
[Promotor] varchar(100) NULL,
[Créditos] decimal(18,4) NULL
)
GO
CREATE TABLE [VISUALIZA PRODUTOS VENDIDOS ESTOQUE] (
[Loja] int NULL,
[Código Produto] float NULL,
[Quantidade] decimal(18,4) NULL,
[Data Movimento] datetime NULL
)
GO
CREATE TABLE [Visualiza Resumo] (
[Caixa] int NULL,
[Computador] varchar(100) NULL,
[Setor] varchar(100) NULL,
[Faturamento] varchar(100) NULL,
[Pessoas] int NULL
)
GO
CREATE TABLE [dbo].[ConsultaSQL](
	[CodigoSQL] [int] IDENTITY(1,1) NOT NULL,
	[TituloSQL] [nvarchar](100) NOT NULL,
	[SubTituloSQL] [nvarchar](100) NULL,
	[ModoExibicaoSQL] [int] NOT NULL,
	[ConsultaSQL] [text] NOT NULL,
	[DataAtualizacaoSQL] [smalldatetime] NULL CONSTRAINT [DF_ConsultaSQL_DataAtualizacaoSQL]  DEFAULT (getdate()),
	[Operador] [nvarchar](100) NULL,
	[GUID] [nvarchar](100) NULL,
	[GrupoSQL] [nvarchar](50) NOT NULL,
	[AjudaSQL] [text] NULL,
	[SomarSQL] [text] NULL,
	[MinimoSQL] [text] NULL,
	[MaximoSQL] [text] NULL,
	[ContarSQL] [text] NULL,
	[MediaSQL] [text] NULL,
	[ColunasAgrupamentoSQL] [text] NULL,
 CONSTRAINT [PK_ConsultaSQL] PRIMARY KEY CLUSTERED
	([CodigoSQL] ASC)
	)
GO
CREATE PROCEDURE [dbo].[ConsultaSQL_Carrega_Grade]

AS

Select [CodigoSQL]
,[TituloSQL]
,[SubTituloSQL]
FROM [dbo].[ConsultaSQL]
GO
CREATE PROCEDURE [dbo].[ConsultaSQL_Delete_Registro] @nCodigoSQL int

AS

DELETE FROM [dbo].[ConsultaSQL]
WHERE [CodigoSQL] = @nCodigoSQL
GO
CREATE PROCEDURE [dbo].[ConsultaSQL_Filtra_Grade_Numerico]
 (@cboPesquisa nvarchar(50),
 @txtBuscaRapida nvarchar(100))
AS

SELECT *
FROM [dbo].[ConsultaSQL]
WHERE CASE
WHEN @cboPesquisa = 'Código' THEN [CodigoSQL]
WHEN @cboPesquisa = 'Modo de Exibição' THEN [ModoExibicaoSQL]
END = @txtBuscaRapida
ORDER BY [CodigoSQL]
GO
CREATE PROCEDURE [dbo].[ConsultaSQL_Filtra_Grade_Texto]
 (@cboPesquisa nvarchar(50),
 @txtBuscaRapida nvarchar(100))
AS

SELECT *
FROM [dbo].[ConsultaSQL]
WHERE CASE
WHEN @cboPesquisa = 'Titulo' THEN [TituloSQL]
WHEN @cboPesquisa = 'Sub-Titulo' THEN [SubTituloSQL]
WHEN @cboPesquisa = 'Grupo do Relatório' THEN [GrupoSQL]
END LIKE @txtBuscaRapida
ORDER BY [CodigoSQL]
GO
CREATE PROCEDURE [dbo].[ConsultaSQL_Inserir_Registro]
(
@TituloSQL  nvarchar(100),
@SubTituloSQL nvarchar(100),
@ModoExibicaoSQL int,
@ConsultaSQL text,
@Operador nvarchar(100),
@GUID nvarchar(100),
@GrupoSQL nvarchar(50),
@AjudaSQL text,
@SomarSQL text,
@ContarSQL text,
@MediaSQL text,
@MinimoSQL text,
@MaximoSQL text,
@ColunasAgrupamentoSQL text

)
AS

INSERT INTO [dbo].[ConsultaSQL]
([TituloSQL],
[SubTituloSQL],
[ModoExibicaoSQL],
[ConsultaSQL],
[Operador],
[GUID],
[GrupoSQL],
[AjudaSQL],
[SomarSQL],
[ContarSQL],
[MediaSQL],
[MinimoSQL],
[MaximoSQL],
[ColunasAgrupamentoSql]
)
VALUES
(
@TituloSQL,
@SubTituloSQL,
@ModoExibicaoSQL,
@ConsultaSQL,
@Operador,
@GUID,
@GrupoSQL,
@AjudaSQL,
@SomarSQL,
@ContarSQL,
@MediaSQL,
@MinimoSQL,
@MaximoSQL,
@ColunasAgrupamentoSQL
)

GO
CREATE PROCEDURE [dbo].[ConsultaSQL_Seleciona_Registro] @CodigoSQL int

AS

Select *
FROM [dbo].[ConsultaSQL]
WHERE  [CodigoSQL] = @CodigoSQL
GO
CREATE PROCEDURE [dbo].[ConsultaSQL_Seleciona_Registro_GUID] @GUID nvarchar(100)

AS

Select *
FROM [dbo].[ConsultaSQL]
WHERE  [GUID] = @GUID
GO
CREATE PROCEDURE [dbo].[ConsultaSQL_Seleciona_Todos_Registros]

AS

Select *
FROM [dbo].[ConsultaSQL]
GO
CREATE PROCEDURE [dbo].[ConsultaSQL_Update_Registro]

(
@CodigoSQL int,
@TituloSQL  nvarchar(100),
@SubTituloSQL nvarchar(100),
@ModoExibicaoSQL int,
@ConsultaSQL text,
@Operador nvarchar(100),
@GrupoSQL nvarchar(50),
@AjudaSQL text,
@SomarSQL text,
@ContarSQL text,
@MediaSQL text,
@MinimoSQL text,
@MaximoSQL text,
@ColunasAgrupamentoSQL text
)
AS


            UPDATE [dbo].[ConsultaSQL]
SET [TituloSQL] = @TituloSQL
,[SubTituloSQL] = @SubTituloSQL
,[ModoExibicaoSQL] = convert(varchar(1000),@ModoExibicaoSQL)
,[ConsultaSQL] = @ConsultaSQL
,[DataAtualizacaoSQL] = getdate()
,[Operador] =  @Operador
,[GrupoSQL] =  @GrupoSQL
,[AjudaSQL] =  @AjudaSQL
,[SomarSQL] =  @SomarSQL
,[ContarSQL] = @ContarSQL
,[MediaSQL] =  @MediaSQL
,[MinimoSQL] = @MinimoSQL
,[MaximoSQL] = @MaximoSQL
,[ColunasAgrupamentoSQL] = @ColunasAgrupamentoSQL

            WHERE
[CodigoSQL] = convert(varchar(1000),@CodigoSQL)

GO
CREATE PROCEDURE [Abertura_Caixa_Inserir]
@Abertura datetime = NULL,
@Saldo decimal(18,4) = NULL,
@Troco decimal(18,4) = NULL,
@Operador varchar(255) = NULL,
@Periodo decimal(18,4) = NULL,
@Nº_Caixa int = NULL,
@NomePC varchar(255) = NULL
AS
INSERT INTO [Abertura Caixa] ([Data/Hora Abertura], [Saldo Atual], [Troco], [Operador Abertura], [Período Abertura], [Nº Caixa], [Nome Caixa]) VALUES (@Abertura, @Saldo, @Troco, @Operador, @Periodo, @Nº_Caixa, @NomePC)
GO
CREATE PROCEDURE [Abertura_Caixa_Seleciona_Saldo]
@CaixaNumero decimal(18,4) = NULL,
@Loja int = NULL
AS
-- the balance the till's last closing left, 0 when none closed yet (the screen always reads one row)
SELECT ISNULL((SELECT TOP 1 [Saldo Fechamento] FROM [Fechamento de Caixa]
WHERE [Nº Caixa] = @CaixaNumero AND (@Loja IS NULL OR [Loja] = @Loja) AND [Data/Hora Fechamento] IS NOT NULL
ORDER BY [Data/Hora Fechamento] DESC, [Contador] DESC), 0) AS [Saldo Fechamento]
GO
CREATE PROCEDURE [Adicional_Insert]
@Código_Produto float = NULL,
@Codigo_Especial int = NULL,
@Loja int = NULL,
@Operador varchar(255) = NULL,
@Atualiza_Data datetime = NULL
AS
-- an add-on of a product, in the table the add-ons' screen deletes from
INSERT INTO [Adicionais] ([Código Produto], [Código Adicional], [Loja], [Operador], [Data Atualização]) VALUES (@Código_Produto, @Codigo_Especial, @Loja, @Operador, @Atualiza_Data)
GO
CREATE PROCEDURE [Adicional_Select]
@Codigo_Composto int = NULL,
@Loja int = NULL
AS
-- the product's add-ons with the menu data the screen's list shows
SELECT A.[Código Adicional], E.[Nome Produto], E.[Grupo], E.[Subgrupo], E.[Preço Venda], E.[Unidade], E.[Não Exibir no Cardápio]
FROM [Adicionais] A LEFT JOIN [Estoque] E ON E.[Código Produto] = A.[Código Adicional] AND E.[Loja] = A.[Loja]
WHERE A.[Código Produto] = @Codigo_Composto AND A.[Loja] = @Loja
ORDER BY E.[Nome Produto]
GO
CREATE PROCEDURE [Area_Loja_Carrega_Grade]
AS
SELECT * FROM [Area_Loja]
GO
CREATE PROCEDURE [Area_Loja_Deleta_Registro]
@Codigo int = NULL
AS
DELETE FROM [Area_Loja] WHERE [Codigo] = @Codigo
GO
CREATE PROCEDURE [Area_Loja_Filtra_Grade]
@Pesquisa varchar(255) = NULL,
@BuscaRapida varchar(255) = NULL
AS
-- @Pesquisa is the search combo's caption ("Nome Área", "Descrição Área"), @BuscaRapida a LIKE pattern
IF @Pesquisa LIKE 'Descri%'
SELECT * FROM [Area_Loja] WHERE [Desc_Area] LIKE @BuscaRapida ORDER BY [NOME_AREA]
ELSE
SELECT * FROM [Area_Loja] WHERE [NOME_AREA] LIKE @BuscaRapida ORDER BY [NOME_AREA]
GO
CREATE PROCEDURE [Area_Loja_Inserir]
@NOME_AREA varchar(255) = NULL,
@Desc varchar(255) = NULL,
@Operador varchar(255) = NULL
AS
-- the screen shows and selects the area by [Codigo_Area]; [Codigo] (the key of select and delete) keeps the same number
DECLARE @Codigo int
SELECT @Codigo = ISNULL(MAX([Codigo_Area]), 0) + 1 FROM [Area_Loja]
INSERT INTO [Area_Loja] ([Codigo_Area], [Codigo], [NOME_AREA], [Desc_Area], [Operador], [DT_ATUALIZACAO]) VALUES (@Codigo, @Codigo, @NOME_AREA, @Desc, @Operador, GETDATE())
GO
CREATE PROCEDURE [Area_Loja_Seleciona_Loja]
AS
SELECT * FROM [Area_Loja]
GO
CREATE PROCEDURE [Area_Loja_Seleciona_NOME]
@Nome varchar(255) = NULL
AS
-- the areas already registered under the name (the register refuses a second one)
SELECT * FROM [Area_Loja] WHERE [NOME_AREA] = @Nome
GO
CREATE PROCEDURE [Area_Loja_Seleciona_Registro]
@Codigo int = NULL
AS
SELECT * FROM [Area_Loja] WHERE (@Codigo IS NULL OR [Codigo] = @Codigo)
GO
CREATE PROCEDURE [Area_Loja_Update]
@Codigo int = NULL,
@NOME_AREA varchar(255) = NULL,
@Desc varchar(255) = NULL,
@Operador varchar(255) = NULL
AS
UPDATE [Area_Loja] SET [NOME_AREA] = @NOME_AREA, [Desc_Area] = @Desc, [Operador] = @Operador, [DT_ATUALIZACAO] = GETDATE() WHERE [Codigo] = @Codigo
GO
CREATE PROCEDURE [Bairros_Carrega_Grade]
@Loja int = 0
AS
-- @Loja 0: the neighbourhoods of every store
SELECT B.[Código Bairro], B.[Bairro], L.[NOME LOJA] AS [Loja Atendente], B.[Código Loja], B.[Operador], B.[Data Atualização]
FROM [Bairros] B LEFT JOIN [Lojas] L ON L.[Código Loja] = B.[Código Loja]
WHERE ISNULL(@Loja, 0) = 0 OR B.[Código Loja] = @Loja
ORDER BY B.[Bairro]
GO
CREATE PROCEDURE [Bairros_Delete_Registro]
@CodigoBairro int = NULL
AS
DELETE FROM [Bairros] WHERE [Código Bairro] = @CodigoBairro
GO
CREATE PROCEDURE [Bairros_Filtra_Grade_Numerico]
@Pesquisa varchar(100) = NULL,
@BuscaRapida int = NULL
AS
SELECT B.[Código Bairro], B.[Bairro], L.[NOME LOJA] AS [Loja Atendente], B.[Código Loja], B.[Operador], B.[Data Atualização]
FROM [Bairros] B LEFT JOIN [Lojas] L ON L.[Código Loja] = B.[Código Loja]
WHERE (@Pesquisa = 'Código Bairro' AND B.[Código Bairro] = @BuscaRapida)
   OR (@Pesquisa = 'Loja Atendente' AND B.[Código Loja] = @BuscaRapida)
ORDER BY B.[Bairro]
GO
CREATE PROCEDURE [Bairros_Filtra_Grade_Texto]
@Pesquisa varchar(100) = NULL,
@BuscaRapida varchar(255) = NULL
AS
SELECT B.[Código Bairro], B.[Bairro], L.[NOME LOJA] AS [Loja Atendente], B.[Código Loja], B.[Operador], B.[Data Atualização]
FROM [Bairros] B LEFT JOIN [Lojas] L ON L.[Código Loja] = B.[Código Loja]
WHERE (@Pesquisa = 'Bairro' AND B.[Bairro] LIKE @BuscaRapida)
   OR (@Pesquisa = 'Operador' AND B.[Operador] LIKE @BuscaRapida)
ORDER BY B.[Bairro]
GO
CREATE PROCEDURE [Bairros_Inserir_Registro]
@Bairro varchar(100) = NULL,
@CodigoLojaAtendente int = NULL,
@Operador varchar(100) = NULL,
@GUID varchar(50) = NULL
AS
DECLARE @CodigoBairro int
SELECT @CodigoBairro = ISNULL(MAX([Código Bairro]), 0) + 1 FROM [Bairros]
INSERT INTO [Bairros] ([Código Bairro], [Bairro], [Código Loja], [Operador], [Data Atualização], [GUID])
VALUES (@CodigoBairro, @Bairro, @CodigoLojaAtendente, @Operador, GETDATE(), @GUID)
GO
CREATE PROCEDURE [Bairros_Seleciona_Lojas]
AS
SELECT [Código Loja], [NOME LOJA] AS [Nome Loja] FROM [Lojas] ORDER BY [NOME LOJA]
GO
CREATE PROCEDURE [Bairros_Seleciona_Registro]
@CodigoBairro int = NULL
AS
SELECT * FROM [Bairros] WHERE [Código Bairro] = @CodigoBairro
GO
CREATE PROCEDURE [Bairros_Seleciona_Registro_GUID]
@GUID varchar(50) = NULL
AS
SELECT * FROM [Bairros] WHERE [GUID] = @GUID
GO
CREATE PROCEDURE [Bairros_Update_Registro]
@Bairro varchar(100) = NULL,
@CodigoLojaAtendente int = NULL,
@DataAtualizacao datetime = NULL,
@Operador varchar(100) = NULL,
@CodigoBairro int = NULL
AS
UPDATE [Bairros] SET [Bairro] = @Bairro, [Código Loja] = @CodigoLojaAtendente, [Data Atualização] = @DataAtualizacao, [Operador] = @Operador
WHERE [Código Bairro] = @CodigoBairro
GO
CREATE PROCEDURE [BAIXA_ESTOQUE_COMODATO]
@CodigoPedido int = NULL,
@Código_Loja int = NULL,
@SeqItemPedido int = NULL
AS
-- the returned loan (comodato) item leaves its store's stock once, then is flagged as lowered
UPDATE [Estoque] SET [Quantidade Estoque] = ISNULL([Quantidade Estoque], 0) - (SELECT SUM(ISNULL(I.[Quantidade], 0)) FROM [pedido_item] I WHERE I.[ID_PEDIDO] = @CodigoPedido AND I.[ID_LOJA] = @Código_Loja AND I.[SEQ_ITEM_PEDIDO] = @SeqItemPedido AND ISNULL(I.[BAIXOU_ESTOQUE], 0) = 0)
WHERE [Loja] = @Código_Loja AND [Código Produto] IN (SELECT I.[ID_PRODUTO] FROM [pedido_item] I WHERE I.[ID_PEDIDO] = @CodigoPedido AND I.[ID_LOJA] = @Código_Loja AND I.[SEQ_ITEM_PEDIDO] = @SeqItemPedido AND ISNULL(I.[BAIXOU_ESTOQUE], 0) = 0)
UPDATE [pedido_item] SET [BAIXOU_ESTOQUE] = 1 WHERE [ID_PEDIDO] = @CodigoPedido AND [ID_LOJA] = @Código_Loja AND [SEQ_ITEM_PEDIDO] = @SeqItemPedido
GO
CREATE PROCEDURE [Baixa_Estoque_Seleciona_Produtos_Agrupados]
AS
-- the register's items sold and not yet taken from stock, per product, terminal and print place
SELECT [Código Produto], SUM([Quantidade]) AS [Quantidade], [Nº Terminal], [Local Impressão], MAX([Data Caixa]) AS [Data Caixa], [Composição]
FROM [Produto Local] WHERE ISNULL([Baixa de Estoque], 0) = 0
GROUP BY [Código Produto], [Nº Terminal], [Local Impressão], [Composição]
GO
CREATE PROCEDURE [Baixa_Estoque_True_Agrupados]
@Comando float = NULL,
@Terminal int = NULL,
@Impressão varchar(255) = NULL
AS
UPDATE [Produto Local] SET [Baixa de Estoque] = 1 WHERE [Código Produto] = @Comando AND ISNULL([Nº Terminal], 0) = ISNULL(@Terminal, 0) AND ISNULL([Local Impressão], '') = ISNULL(@Impressão, '')
GO
CREATE PROCEDURE [Balcao_Pendente_Carrega_Grade]
AS
-- one row per pending counter sale: its coupon and the name it was left under
SELECT DISTINCT [Nº Cupom Balcão], [Nome Balcão Pendente] FROM [Balcao Pendente] ORDER BY [Nº Cupom Balcão]
GO
CREATE PROCEDURE [Balcao_Pendente_Carrega_Grade_Produtos]
@NumeroCupom int = NULL
AS
SELECT [Contador Inteiros], [Código Produto], [Nome Produto], [Quantidade], [Preço], ISNULL([Quantidade], 0) * ISNULL([Preço], 0) AS [Valor Total]
FROM [Balcao Pendente] WHERE [Nº Cupom Balcão] = @NumeroCupom ORDER BY [Contador Inteiros]
GO
CREATE PROCEDURE [Balcao_Pendente_Filtra_Grade]
@Pesquisa varchar(255) = NULL,
@BuscaRapida varchar(255) = NULL,
@PorNome bit = NULL
AS
-- @PorNome 1: @BuscaRapida is a LIKE pattern of the name; 0: the coupon number as typed
-- unused: @Pesquisa (the search combo's caption; @PorNome says the same)
IF @PorNome = 1
SELECT DISTINCT [Nº Cupom Balcão], [Nome Balcão Pendente] FROM [Balcao Pendente] WHERE [Nome Balcão Pendente] LIKE @BuscaRapida ORDER BY [Nº Cupom Balcão]
ELSE
SELECT DISTINCT [Nº Cupom Balcão], [Nome Balcão Pendente] FROM [Balcao Pendente] WHERE CAST([Nº Cupom Balcão] AS varchar(20)) = @BuscaRapida ORDER BY [Nº Cupom Balcão]
GO
CREATE PROCEDURE [Balcao_Pendente_Seleciona_Produtos]
@Cupom int = NULL,
@Loja int = NULL
AS
-- unused: @Loja (the pending counter sales are the till's own, kept without a store)
SELECT * FROM [Balcao Pendente] WHERE [Nº Cupom Balcão] = @Cupom ORDER BY [Contador Inteiros]
GO
CREATE PROCEDURE [Cadastro_Portaria_Gerar_Cartao]
@RG varchar(255) = NULL,
@Cartao decimal(18,4) = NULL,
@Nome varchar(255) = NULL,
@Nascimento datetime = NULL,
@Homem bit = NULL,
@Limite decimal(18,4) = NULL,
@Código_Cliente int = NULL,
@VIP bit = NULL,
@Consumacao bit = NULL,
@Cons_Homem decimal(18,4) = NULL,
@Cons_Mulher decimal(18,4) = NULL,
@Liberado bit = NULL,
@Telefone varchar(255) = NULL,
@Atualizado bit = NULL,
@DDD varchar(255) = NULL,
@DataAtualizacao datetime = NULL,
@Operador varchar(255) = NULL,
@Terminal_Numero int = NULL,
@Consumacao1 decimal(18,4) = NULL,
@Lj_Cliente decimal(18,4) = NULL,
@Pre_Pago bit = NULL,
@Maior18 bit = NULL
AS
-- the door registers the card it hands out; @Consumacao1 is the consumption of the card holder's sex
INSERT INTO [Cartoes Gerados] ([RG], [Cartão], [Nome Cliente], [Nascimento], [Homem], [Limite], [Código Cliente], [VIP], [consumação], [Valor Consumação Homem], [Valor Consumação Mulher], [Liberado], [Telefone], [Atualizado], [DDD], [Data Atualização], [Operador], [Terminal], [Valor Consumação], [Loja Cliente], [Pre Pago], [Maior18], [Passou Portaria])
VALUES (@RG, @Cartao, @Nome, @Nascimento, @Homem, @Limite, @Código_Cliente, @VIP, @Consumacao, @Cons_Homem, @Cons_Mulher, @Liberado, @Telefone, @Atualizado, @DDD, @DataAtualizacao, @Operador, @Terminal_Numero, @Consumacao1, @Lj_Cliente, @Pre_Pago, @Maior18, 1)
GO
CREATE PROCEDURE [Cadastro_Portaria_Inserir_Cliente]
@Nome varchar(255) = NULL,
@Operador varchar(255) = NULL,
@DDD varchar(255) = NULL,
@Telefone varchar(255) = NULL,
@Email varchar(255) = NULL,
@RG varchar(255) = NULL,
@Data_Nascimento datetime = NULL,
@Mala_Direta bit = NULL,
@Homem bit = NULL,
@Loja int = NULL,
@UltimaVisita datetime = NULL,
@Visitas decimal(18,4) = NULL,
@Gid varchar(50) = NULL,
@Deletado bit = NULL
AS
-- the customer the door registers; Clientes_Seleciona_Registro_GUID finds it again by @Gid
DECLARE @Codigo int
SELECT @Codigo = ISNULL(MAX([Código Cliente]), 0) + 1 FROM [Clientes] WHERE [Loja] = @Loja
INSERT INTO [Clientes] ([Código Cliente], [Nome Cliente], [Operador], [DDD], [Telefone], [Email], [RG], [Data Nascimento], [Mala Direta], [Homem], [Loja], [Última Visita], [Visitas], [GUID], [Deletado], [Data Atualização])
VALUES (@Codigo, @Nome, @Operador, @DDD, @Telefone, @Email, @RG, @Data_Nascimento, @Mala_Direta, @Homem, @Loja, @UltimaVisita, @Visitas, @Gid, @Deletado, GETDATE())
GO
CREATE PROCEDURE [Cadastro_Portaria_Seleciona_Cliente]
@Campo_BD varchar(255) = NULL,
@Texto_Busca varchar(255) = NULL,
@Loja int = NULL,
@NomeCampo varchar(255) = NULL,
@Busca varchar(255) = NULL
AS
-- the store's customers, or those whose column named in @Campo_BD holds @Texto_Busca
-- (the order screens name them @NomeCampo and @Busca)
SET @Campo_BD = ISNULL(@Campo_BD, @NomeCampo)
SET @Texto_Busca = ISNULL(@Texto_Busca, @Busca)
SELECT * FROM [Clientes] WHERE (@Loja IS NULL OR [Loja] = @Loja)
AND (@Campo_BD IS NULL
OR (@Campo_BD = 'Código Cliente' AND [Código Cliente] = @Texto_Busca)
OR (@Campo_BD = 'Telefone' AND [Telefone] = @Texto_Busca)
OR (@Campo_BD = 'CPF' AND [CPF] = @Texto_Busca)
OR (@Campo_BD = 'CNPJ' AND [CNPJ] = @Texto_Busca))
GO
CREATE PROCEDURE [Cadastro_Portaria_Seleciona_Infos_Cartao]
@Cartao decimal(18,4) = NULL
AS
SELECT [Cartão], [Nome Cliente], [Homem], [consumação] AS [Consumação], [Valor Consumação], [Valor Consumação Homem], [Valor Consumação Mulher], [Limite], [Passou Portaria], [Código Cliente], [Loja Cliente], [Mesa], [Pre Pago]
FROM [Cartoes Gerados] WHERE [Cartão] = @Cartao
GO
CREATE PROCEDURE [Cadastro_Portaria_Update_Cartao_Gerado]
@Cartao decimal(18,4) = NULL,
@RG varchar(255) = NULL,
@Nome varchar(255) = NULL,
@Nascimento datetime = NULL,
@Homem bit = NULL,
@Código_Cliente int = NULL,
@VIP bit = NULL,
@Ativado bit = NULL,
@DDD varchar(255) = NULL,
@Telefone varchar(255) = NULL,
@Atualizado bit = NULL,
@DataAtualizacao datetime = NULL,
@Operador varchar(255) = NULL,
@Terminal_Numero int = NULL,
@Consumacao1 decimal(18,4) = NULL,
@Lj_Cliente decimal(18,4) = NULL,
@Maior18 bit = NULL
AS
-- the guest registered at the door on a generated card, which has now passed the door
UPDATE [Cartoes Gerados] SET [RG] = @RG, [Nome Cliente] = @Nome, [Nascimento] = @Nascimento, [Homem] = @Homem, [Código Cliente] = @Código_Cliente, [VIP] = @VIP, [Ativado] = @Ativado, [DDD] = @DDD, [Telefone] = @Telefone, [Atualizado] = @Atualizado, [Data Atualização] = @DataAtualizacao, [Operador] = @Operador, [Terminal] = @Terminal_Numero, [Valor Consumação] = @Consumacao1, [Loja Cliente] = @Lj_Cliente, [Maior18] = @Maior18, [Passou Portaria] = 1
WHERE [Cartão] = @Cartao
GO
CREATE PROCEDURE [Cadastro_Portaria_Update_Cliente]
@Nome varchar(255) = NULL,
@DataAtualizacao datetime = NULL,
@Operador varchar(255) = NULL,
@DDD varchar(255) = NULL,
@Telefone varchar(255) = NULL,
@Email varchar(255) = NULL,
@RG varchar(255) = NULL,
@Data_Nascimento datetime = NULL,
@UltimaVisita datetime = NULL,
@Visitas decimal(18,4) = NULL,
@Codigo int = NULL,
@Loja int = NULL,
@Novo bit = NULL
AS
UPDATE [Clientes] SET [Nome Cliente] = @Nome, [Data Atualização] = @DataAtualizacao, [Operador] = @Operador, [DDD] = @DDD, [Telefone] = @Telefone, [Email] = @Email, [RG] = @RG, [Data Nascimento] = @Data_Nascimento, [Última Visita] = @UltimaVisita, [Visitas] = @Visitas, [Novo] = @Novo
WHERE [Código Cliente] = @Codigo AND [Loja] = @Loja
GO
CREATE PROCEDURE [Cadastro_Portaria_Verifica_Fidelidade]
AS
SELECT * FROM [Cadastro Portaria]
GO
CREATE PROCEDURE [Cadastro_Portaria_Verifica_RG]
AS
SELECT * FROM [Cadastro Portaria]
GO
CREATE PROCEDURE [Cadastro_Ruas_Carrega_Grade]
AS
SELECT * FROM [Cadastro Ruas]
GO
CREATE PROCEDURE [Cadastro_Ruas_Deleta_Registro]
@Contador int = NULL
AS
DELETE FROM [Cadastro Ruas] WHERE [Contador] = @Contador
GO
CREATE PROCEDURE [Cadastro_Ruas_Filtra_Grade_Numero]
@Pesquisa varchar(255) = NULL,
@Busca_Rapida decimal(18,4) = NULL
AS
-- the only numeric criterion of the street register's search is the delivery fee
-- unused: @Pesquisa (always "Taxa de Entrega")
SELECT * FROM [Cadastro Ruas] WHERE [Taxa de Entrega] = @Busca_Rapida ORDER BY [NOME_RUA]
GO
CREATE PROCEDURE [Cadastro_Ruas_Filtra_Grade_Texto]
@Pesquisa varchar(255) = NULL,
@Busca_Rapida varchar(255) = NULL
AS
-- @Pesquisa is the search combo's caption (CEP, Bairro, Observação, Rua, Tipo), @Busca_Rapida a LIKE pattern
SELECT * FROM [Cadastro Ruas]
WHERE (@Pesquisa = 'CEP' AND [CEP] LIKE @Busca_Rapida)
OR (@Pesquisa = 'Bairro' AND [BAIRRO] LIKE @Busca_Rapida)
OR (@Pesquisa LIKE 'Observa%' AND [Observação] LIKE @Busca_Rapida)
OR (@Pesquisa = 'Rua' AND [NOME_RUA] LIKE @Busca_Rapida)
OR (@Pesquisa = 'Tipo' AND [TIPO] LIKE @Busca_Rapida)
ORDER BY [NOME_RUA]
GO
CREATE PROCEDURE [Cadastro_Ruas_Inserir_Registro]
@Bairro varchar(100) = NULL,
@CEP varchar(10) = NULL,
@NomeRua varchar(100) = NULL,
@Cidade varchar(100) = NULL,
@Tipo varchar(100) = NULL,
@UF varchar(2) = NULL,
@TaxaEntrega decimal(18,4) = NULL,
@Observacao varchar(255) = NULL,
@Operador varchar(100) = NULL,
-- two flags the screen passes as False; nothing reads them
@p10 bit = NULL,
@p11 bit = NULL,
@IBGECidade varchar(100) = NULL,
@IBGEUF varchar(2) = NULL
AS
INSERT INTO [Cadastro Ruas] ([BAIRRO], [CEP], [NOME_RUA], [CIDADE], [TIPO], [UF], [Taxa de Entrega], [Observação], [Operador], [IBGE Cidade], [IBGE UF])
VALUES (@Bairro, @CEP, @NomeRua, @Cidade, @Tipo, @UF, @TaxaEntrega, @Observacao, @Operador, @IBGECidade, @IBGEUF)
GO
CREATE PROCEDURE [Cadastro_Ruas_Seleciona_Registro]
@Codigo float = NULL,
@Maximo bit = 0
AS
-- @Maximo 1: the street saved last
SELECT * FROM [Cadastro Ruas]
WHERE (ISNULL(@Maximo, 0) = 0 AND [Contador] = @Codigo)
   OR (@Maximo = 1 AND [Contador] = (SELECT MAX([Contador]) FROM [Cadastro Ruas]))
GO
CREATE PROCEDURE [Caixa_XML_Enviado_Insert]
@Envio datetime = NULL,
@Weekly bit = NULL,
@Loja int = NULL
AS
INSERT INTO [Caixa XML Enviado] ([Data], [Weekly], [Loja]) VALUES (@Envio, @Weekly, @Loja)
GO
CREATE PROCEDURE [CaixasemUso_Select]
@Loja int = NULL,
@Data datetime = NULL
AS
-- the tills in use; the safe-movement report asks for those of one store opened on or before its day
SELECT [Nome Caixa], [Numero Caixa], [Data Caixa], [Em Processo], [Loja] FROM [Caixas em Uso]
WHERE (@Loja IS NULL OR [Loja] = @Loja) AND (@Data IS NULL OR [Data Caixa] <= @Data) ORDER BY [Numero Caixa]
GO
CREATE PROCEDURE [Carrega_CFOP]
@Interestadual bit = 0,
@Filtro varchar(255) = ''
AS
-- @Interestadual 1: the interstate CFOP of each operation; @Filtro: text the CFOP's name contains
SELECT CASE WHEN @Interestadual = 1 THEN [CodigoCFOPInterestadual] ELSE [Código CFOP] END AS [Código CFOP], [Nome CFOP]
FROM [CFOP] WHERE (@Interestadual = 0 OR [CodigoCFOPInterestadual] IS NOT NULL) AND (ISNULL(@Filtro, '') = '' OR [Nome CFOP] LIKE '%' + @Filtro + '%')
ORDER BY [Código CFOP]
GO
CREATE PROCEDURE [Cartoes_Credito_Carrega_Grade]
@Loja int = NULL
AS
SELECT [Código Cartão], [Nome Cartão], [No Dias], [Desconto], [Fechar Data Caixa], [Tipo Cartão], [Operador], [Data Atualização], [Operadora], [OperadoraCartao], [Loja]
FROM [Cartões Crédito] WHERE [Loja] = @Loja ORDER BY [Nome Cartão]
GO
CREATE PROCEDURE [Cartoes_Credito_Delete_Registro]
@CodigoCartao decimal(18,4) = NULL,
@Loja int = NULL
AS
DELETE FROM [Cartões Crédito] WHERE [Código Cartão] = @CodigoCartao AND [Loja] = @Loja
GO
CREATE PROCEDURE [Cartoes_Credito_Filtra_Grade_Numerico]
@Pesquisa varchar(255) = NULL,
@BuscaRapida decimal(18,4) = NULL,
@Loja int = NULL
AS
SELECT [Código Cartão], [Nome Cartão], [No Dias], [Desconto], [Fechar Data Caixa], [Tipo Cartão], [Operador], [Data Atualização], [Operadora], [OperadoraCartao], [Loja]
FROM [Cartões Crédito]
WHERE [Loja] = @Loja
AND ((@Pesquisa = 'Código Cartão' AND [Código Cartão] = @BuscaRapida)
  OR (@Pesquisa = 'No de Dias' AND [No Dias] = @BuscaRapida)
  OR (@Pesquisa = 'Desconto' AND [Desconto] = @BuscaRapida))
ORDER BY [Nome Cartão]
GO
CREATE PROCEDURE [Cartoes_Credito_Filtra_Grade_Texto]
@Pesquisa varchar(255) = NULL,
@BuscaRapida varchar(255) = NULL,
@Loja int = NULL
AS
SELECT [Código Cartão], [Nome Cartão], [No Dias], [Desconto], [Fechar Data Caixa], [Tipo Cartão], [Operador], [Data Atualização], [Operadora], [OperadoraCartao], [Loja]
FROM [Cartões Crédito]
WHERE [Loja] = @Loja
AND ((@Pesquisa = 'Nome Cartão' AND [Nome Cartão] LIKE @BuscaRapida)
  OR (@Pesquisa = 'Operador' AND [Operador] LIKE @BuscaRapida))
ORDER BY [Nome Cartão]
GO
CREATE PROCEDURE [Cartoes_Credito_Seleciona_Registro]
@CodigoCartao decimal(18,4) = NULL,
@Loja int = NULL
AS
SELECT * FROM [Cartões Crédito] WHERE [Código Cartão] = @CodigoCartao AND [Loja] = @Loja
GO
CREATE PROCEDURE [Cartoes_Credito_Seleciona_Registro_GUID]
@GUID varchar(50) = NULL,
@Loja int = NULL
AS
SELECT * FROM [Cartões Crédito] WHERE [GUID] = @GUID AND [Loja] = @Loja
GO
CREATE PROCEDURE [Cartoes_Credito_Update_Registro]
@NomeCartao varchar(100) = NULL,
@DataAtualizacao datetime = NULL,
@Operador varchar(100) = NULL,
@NumeroDias int = NULL,
@Desconto decimal(18,4) = NULL,
@FecharDataCaixa bit = NULL,
@CodigoCartao decimal(18,4) = NULL,
@Loja int = NULL,
@TipoCartao varchar(100) = NULL,
@Operadora varchar(100) = NULL,
@OperadoraCartao decimal(18,4) = NULL
AS
UPDATE [Cartões Crédito] SET [Nome Cartão] = @NomeCartao, [Data Atualização] = @DataAtualizacao, [Operador] = @Operador, [No Dias] = @NumeroDias, [Desconto] = @Desconto, [Fechar Data Caixa] = @FecharDataCaixa, [Tipo Cartão] = @TipoCartao, [Operadora] = @Operadora, [OperadoraCartao] = @OperadoraCartao
WHERE [Código Cartão] = @CodigoCartao AND [Loja] = @Loja
GO
CREATE PROCEDURE [Cartoes_Gerados_Seleciona]
AS
SELECT * FROM [Cartoes Gerados]
GO
CREATE PROCEDURE [Cartoes_Pagos_Deletar]
@Cartão decimal(18,4) = NULL,
@Loja int = NULL
AS
DELETE FROM [Cartões Pagos] WHERE [Cartão] = @Cartão AND [Loja] = @Loja
GO
CREATE PROCEDURE [Cartoes_Pagos_Inserir]
@Cartão decimal(18,4) = NULL,
@Caixa int = NULL,
@Cupom int = NULL,
@NomeCliente varchar(255) = NULL,
@RG varchar(255) = NULL,
@DataHora datetime = NULL,
@Homem bit = NULL,
@Consumacao bit = NULL,
@Valor_Consumação decimal(18,4) = NULL,
@Data_Caixa datetime = NULL,
@Loja int = NULL,
@Telefone varchar(255) = NULL,
@Período varchar(255) = NULL,
@GuidVenda varchar(50) = NULL
AS
-- @Homem is the card holder's sex, @Consumacao whether the card charges a consumption
INSERT INTO [Cartões Pagos] ([Cartão], [Nº Caixa], [Nº Cupom], [Nome Cliente], [RG], [Data/Hora], [Homem], [Consumação], [Valor Consumação], [Data Caixa], [Loja], [Telefone], [Período], [GuidVenda])
VALUES (@Cartão, @Caixa, @Cupom, @NomeCliente, @RG, @DataHora, @Homem, @Consumacao, @Valor_Consumação, @Data_Caixa, @Loja, @Telefone, @Período, @GuidVenda)
GO
CREATE PROCEDURE [CEP_Busca_Index]
@Contador int = NULL
AS
SELECT * FROM [cep] WHERE [Contador] = @Contador
GO
CREATE PROCEDURE [CEPBusca]
@CEP varchar(20) = NULL
AS
SELECT * FROM [cep] WHERE [cep] = @CEP
GO
CREATE PROCEDURE [CFOP_Carrega_Grade]
AS
SELECT * FROM [CFOP]
GO
CREATE PROCEDURE [CFOP_Deleta_Registro]
@Código_CFOP varchar(255) = NULL
AS
DELETE FROM [CFOP] WHERE [Código CFOP] = @Código_CFOP
GO
CREATE PROCEDURE [CFOP_Filtra_Grade]
@Pesquisa varchar(255) = NULL,
@BuscaRapida varchar(255) = NULL
AS
-- @Pesquisa is the search combo's caption: "Código CFOP" (the code as typed) or "Nome CFOP" (a LIKE pattern)
IF @Pesquisa LIKE 'Nome%'
SELECT * FROM [CFOP] WHERE [Nome CFOP] LIKE @BuscaRapida ORDER BY [Código CFOP]
ELSE
SELECT * FROM [CFOP] WHERE [Código CFOP] = @BuscaRapida ORDER BY [Código CFOP]
GO
CREATE PROCEDURE [CFOP_Inserir_Registro]
@Código_CFOP varchar(255) = NULL,
@Nome_CFOP varchar(255) = NULL,
@DataAtualizacao datetime = NULL,
@Operador varchar(255) = NULL,
@FinalidadeNFe decimal(18,4) = NULL
AS
INSERT INTO [CFOP] ([Código CFOP], [Nome CFOP], [Data Atualização], [Operador], [FinalidadeNFe]) VALUES (@Código_CFOP, @Nome_CFOP, @DataAtualizacao, @Operador, @FinalidadeNFe)
GO
CREATE PROCEDURE [CFOP_Seleciona_Registro]
@Código_CFOP varchar(255) = NULL
AS
SELECT * FROM [CFOP] WHERE (@Código_CFOP IS NULL OR [Código CFOP] = @Código_CFOP)
GO
CREATE PROCEDURE [CFOP_Update_Registro]
@Código_CFOP varchar(255) = NULL,
@Nome_CFOP varchar(255) = NULL,
@DataAtualizacao datetime = NULL,
@Operador varchar(255) = NULL,
@FinalidadeNFe decimal(18,4) = NULL
AS
UPDATE [CFOP] SET [Nome CFOP] = @Nome_CFOP, [Data Atualização] = @DataAtualizacao, [Operador] = @Operador, [FinalidadeNFe] = @FinalidadeNFe WHERE [Código CFOP] = @Código_CFOP
GO
CREATE PROCEDURE [CFOPInterestadual_Carrega_Grade]
AS
SELECT * FROM [CFOP]
GO
CREATE PROCEDURE [CFOPInterestadual_Filtra_Grade]
@PorNome int = NULL,
@BuscaRapida varchar(255) = NULL
AS
-- @PorNome 0: the state CFOP's code as typed; 1: a LIKE pattern of its name
SELECT C.[Código CFOP], C.[Nome CFOP], C.[CodigoCFOPInterestadual], I.[Nome CFOP] AS [NomeCFOPInterestadual]
FROM [CFOP] C LEFT JOIN [CFOP] I ON I.[Código CFOP] = C.[CodigoCFOPInterestadual]
WHERE (@PorNome = 0 AND C.[Código CFOP] = @BuscaRapida) OR (@PorNome = 1 AND C.[Nome CFOP] LIKE @BuscaRapida)
ORDER BY C.[Código CFOP]
GO
CREATE PROCEDURE [Clientes_Bloqueia_Pendura]
@Cliente int = NULL,
@Bloqueado bit = NULL,
@Loja int = NULL
AS
-- @Bloqueado 0 lifts the customer's block on signed (pendura) accounts
UPDATE [Clientes] SET [Não aceitar Pendura] = @Bloqueado WHERE [Código Cliente] = @Cliente AND [Loja] = @Loja
GO
CREATE PROCEDURE [Clientes_Carrega_Bairro]
@Loja int = 0
AS
-- @Loja 0: the neighbourhoods of every store
SELECT DISTINCT [Bairro] FROM [Bairros] WHERE [Bairro] IS NOT NULL AND (ISNULL(@Loja, 0) = 0 OR [Código Loja] = @Loja) ORDER BY [Bairro]
GO
CREATE PROCEDURE [Clientes_Carrega_Grade]
@LojaPesquisa int = 0,
@CodigoOperador int = NULL,
@ListaLojas varchar(255) = NULL
AS
-- @LojaPesquisa 0: the clients of the stores listed in @ListaLojas (the operator's stores; '' every store)
-- unused: @CodigoOperador (the operator's stores come in @ListaLojas)
SELECT [Código Cliente], [Nome Cliente], [DDD], [Telefone], [Estado], [Cidade], [Loja], [Endereço], [Bairro], [CPF], [CNPJ] FROM [Clientes]
WHERE (( ISNULL(@LojaPesquisa, 0) = 0 AND (ISNULL(@ListaLojas, '') = '' OR CHARINDEX(',' + CAST([Loja] AS varchar(20)) + ',', ',' + @ListaLojas + ',') > 0))
  OR [Loja] = @LojaPesquisa)
ORDER BY [Nome Cliente]
GO
CREATE PROCEDURE [Clientes_Carrega_Tipo]
@Loja int = NULL,
@Filtro varchar(255) = ''
AS
SELECT DISTINCT [TipoCliente] AS [Tipo Cliente] FROM [Clientes] WHERE [Loja] = @Loja AND [TipoCliente] IS NOT NULL AND (ISNULL(@Filtro, '') = '' OR CAST([TipoCliente] AS varchar(20)) LIKE '%' + @Filtro + '%') ORDER BY [TipoCliente]
GO
CREATE PROCEDURE [Clientes_Carrega_Tipo_Rua]
@Tipo int = 0,
@Filtro varchar(255) = ''
AS
-- @Tipo 0: every street type
SELECT DISTINCT [TIPO] AS [Tipo] FROM [Cadastro Ruas] WHERE [TIPO] IS NOT NULL AND (ISNULL(@Tipo, 0) = 0 OR [TIPO] = @Tipo) AND (ISNULL(@Filtro, '') = '' OR CAST([TIPO] AS varchar(20)) LIKE '%' + @Filtro + '%') ORDER BY [TIPO]
GO
CREATE PROCEDURE [Clientes_Delete_Registro]
@Codigo int = NULL,
@Loja int = NULL,
@Deletado bit = NULL,
@DataDel datetime = NULL,
@Operador varchar(255) = NULL
AS
-- the customer is kept, flagged as deleted, with when and by whom
UPDATE [Clientes] SET [Deletado] = @Deletado, [Data Delete] = @DataDel, [Operador Delete] = @Operador WHERE [Código Cliente] = @Codigo AND [Loja] = @Loja
GO
CREATE PROCEDURE [Clientes_Destinatario_Carrega_Grade]
@criterio_1 int = NULL,
@BuscaRapida_2 varchar(255) = NULL,
@Loja_3 int = NULL
AS
-- @criterio_1: 0 name, 1 phone, 2 CPF, 3 CNPJ, 4 client code (065's CriterioPesquisaDestinatarioEnum)
SELECT [Código Cliente] AS [Codigo], [Nome Cliente] AS [Nome], [CPF], [CNPJ], CAST(ISNULL([Tipo_Pessoa], 0) AS int) AS [TipoCliente],
ISNULL([Inscricao_Estadual], [Inscrição Estadual]) AS [Inscricao_Estadual], [Loja], [DDD], [Telefone], [Endereço] AS [Logradouro], [Numero], [Complemento], [Bairro],
ISNULL([UF], [Estado]) AS [UF], CAST(ISNULL([IBGE_Municipio], [IBGE Municipio]) AS int) AS [IBGE_Municipio], [Cidade] AS [Municipio], [e-mail] AS [Email], [CEP], CAST(0 AS int) AS [TipoDestinatario]
FROM [Clientes]
WHERE (@Loja_3 IS NULL OR @Loja_3 = 0 OR [Loja] = @Loja_3)
AND (ISNULL(@BuscaRapida_2, '') = ''
OR (@criterio_1 = 0 AND [Nome Cliente] LIKE '%' + @BuscaRapida_2 + '%')
OR (@criterio_1 = 1 AND [Telefone] LIKE '%' + @BuscaRapida_2 + '%')
OR (@criterio_1 = 2 AND [CPF] LIKE '%' + @BuscaRapida_2 + '%')
OR (@criterio_1 = 3 AND [CNPJ] LIKE '%' + @BuscaRapida_2 + '%')
OR (@criterio_1 = 4 AND CAST([Código Cliente] AS varchar(20)) = @BuscaRapida_2))
ORDER BY [Nome Cliente]
GO
CREATE PROCEDURE [Clientes_Endereco_Consulta]
@LojaCliente int = NULL,
@CodigoCliente int = NULL
AS
-- the delivery address of the customer, in the columns the address list shows
SELECT [Código] AS [Id], [CEP], [Endereço] AS [Endereco], [Numero], [Complemento], [Estado] AS [UF], [Bairro], [Cidade], [IBGE_Municipio] AS [IbgeMunicipio], [IBGE UF] AS [IbgeUF]
FROM [Clientes] WHERE [Código Cliente] = @CodigoCliente AND [Loja] = @LojaCliente
GO
CREATE PROCEDURE [Clientes_Filtra_Grade_Codigo]
@Pesquisa varchar(100) = NULL,
@CodigoCliente int = NULL,
@LojaPesquisa int = 0,
@CodigoOperador int = NULL
AS
-- @LojaPesquisa 0: every store
-- unused: @Pesquisa (the only numeric criterion is Código Cliente), @CodigoOperador (the store is chosen in @LojaPesquisa)
SELECT [Código Cliente], [Nome Cliente], [DDD], [Telefone], [Estado], [Cidade], [Loja], [Endereço], [Bairro], [CPF], [CNPJ] FROM [Clientes]
WHERE [Código Cliente] = @CodigoCliente AND (ISNULL(@LojaPesquisa, 0) = 0 OR [Loja] = @LojaPesquisa)
ORDER BY [Nome Cliente]
GO
CREATE PROCEDURE [Clientes_Filtra_Grade_Data]
@Pesquisa varchar(100) = NULL,
@Data datetime = NULL,
@LojaPesquisa int = 0,
@CodigoOperador int = NULL
AS
-- @LojaPesquisa 0: every store
-- unused: @CodigoOperador (the store is chosen in @LojaPesquisa)
SELECT [Código Cliente], [Nome Cliente], [DDD], [Telefone], [Estado], [Cidade], [Loja], [Endereço], [Bairro], [CPF], [CNPJ] FROM [Clientes]
WHERE (ISNULL(@LojaPesquisa, 0) = 0 OR [Loja] = @LojaPesquisa)
AND ((@Pesquisa = 'Data Atualização' AND [Data Atualização] >= @Data AND [Data Atualização] < DATEADD(day, 1, @Data))
  OR (@Pesquisa = 'Data Nascimento' AND MONTH([Data Nascimento]) = MONTH(@Data) AND DAY([Data Nascimento]) = DAY(@Data)))
ORDER BY [Nome Cliente]
GO
CREATE PROCEDURE [Clientes_Filtra_Grade_Texto]
@Pesquisa varchar(100) = NULL,
@BuscaRapida varchar(255) = NULL,
@LojaPesquisa int = 0,
@CodigoOperador int = NULL
AS
-- @LojaPesquisa 0: every store
-- unused: @CodigoOperador (the store is chosen in @LojaPesquisa)
SELECT [Código Cliente], [Nome Cliente], [DDD], [Telefone], [Estado], [Cidade], [Loja], [Endereço], [Bairro], [CPF], [CNPJ] FROM [Clientes]
WHERE (ISNULL(@LojaPesquisa, 0) = 0 OR [Loja] = @LojaPesquisa)
AND CASE @Pesquisa
  WHEN 'Bairro' THEN [Bairro]
  WHEN 'Cartão de Crédito' THEN [Cartão de Crédito]
  WHEN 'CEP' THEN [CEP]
  WHEN 'Cidade' THEN [Cidade]
  WHEN 'CPF' THEN [CPF]
  WHEN 'CNPJ' THEN [CNPJ]
  WHEN 'DDD' THEN [DDD]
  WHEN 'E-mail' THEN [e-mail]
  WHEN 'Endereço' THEN [Endereço]
  WHEN 'Estado' THEN [Estado]
  WHEN 'Fax' THEN [Fax]
  WHEN 'Inscrição Estadual' THEN [Inscrição Estadual]
  WHEN 'Nº Cartão' THEN [Nº Cartão]
  WHEN 'Nome Cliente' THEN [Nome Cliente]
  WHEN 'Observação' THEN [Observação]
  WHEN 'Operador' THEN [Operador]
  WHEN 'RG' THEN [RG]
  WHEN 'Telefone' THEN [Telefone]
  WHEN 'Tipo' THEN CAST([Tipo] AS varchar(20))
  WHEN 'Código Externo' THEN CAST([Código Externo] AS varchar(20))
END LIKE @BuscaRapida
ORDER BY [Nome Cliente]
GO
CREATE PROCEDURE [Clientes_Inserir_Registro]
@Nome_Cliente_1 varchar(255) = NULL,
@Operador_2 varchar(255) = NULL,
@Endereco_3 varchar(255) = NULL,
@Bairro_4 varchar(255) = NULL,
@Cidade_5 varchar(255) = NULL,
@Estado_6 varchar(255) = NULL,
@CEP_7 varchar(255) = NULL,
@DDD_8 varchar(255) = NULL,
@Telefone_9 varchar(255) = NULL,
@Fax_10 varchar(255) = NULL,
@Email_11 varchar(255) = NULL,
@RG_12 varchar(255) = NULL,
@CPF_13 varchar(255) = NULL,
@Cartao_Credito_14 varchar(255) = NULL,
@Nº_Cartao_15 varchar(255) = NULL,
@Cheque_Sem_Fundo_16 varchar(255) = NULL,
@Data_Nascimento_17 datetime = NULL,
@Tipo_18 int = NULL,
@Mala_Direta_19 varchar(255) = NULL,
@Observacao_20 varchar(255) = NULL,
@Fidelidade_21 varchar(255) = NULL,
@Homem_22 bit = NULL,
@Nao_Aceitar_Pendura_23 varchar(255) = NULL,
@Taxa_Entraga_24 decimal(18,4) = NULL,
@www_25 varchar(255) = NULL,
@Desconto_26 decimal(18,4) = NULL,
@Limite_27 varchar(255) = NULL,
@Loja_28 int = NULL,
@CGC_29 varchar(255) = NULL,
@Inscricao_Estadual_30 varchar(255) = NULL,
@GUID_31 varchar(255) = NULL,
@Codigo_Externo_32 int = NULL,
@Observacao_Bloqueia_33 varchar(255) = NULL,
@Deletado_34 bit = NULL,
@ClienteEspecial_35 varchar(255) = NULL,
@TextoSugestao_36 varchar(255) = NULL,
@Codigo_Seguranca_Cartao_37 varchar(255) = NULL,
@Validade_Cartao_38 varchar(255) = NULL,
@Tipo_Midia_39 int = NULL,
@Tipo_Moradia_40 int = NULL,
@Contador_CEP_41 int = NULL,
@Atualizado_42 bit = NULL,
@Novo_43 bit = NULL,
@CNPJ_Empresa_44 varchar(255) = NULL,
@Nome_Empresa_45 varchar(255) = NULL,
@Código_Setor_Empresa_46 int = NULL,
@Nome_Setor_Empresa_47 varchar(255) = NULL,
@Código_Tipo_Funcionário_48 int = NULL,
@Nome_Tipo_Funcionário_49 varchar(255) = NULL,
@Codigo_0 int = NULL,
@Numero_Cracha_50 int = NULL,
@IBGE_Municipio_51 decimal(18,4) = NULL,
@IBGE_UF_52 varchar(255) = NULL,
@Numero_53 int = NULL,
@Complemento_54 varchar(255) = NULL,
@CodigoRegiao_55 int = NULL,
@ContatoComercial_56 varchar(255) = NULL,
@DDDCelular_57 varchar(255) = NULL,
@DDDFax_58 varchar(255) = NULL,
@DDDComercial_59 varchar(255) = NULL,
@TelefoneComercial_60 varchar(255) = NULL,
@Emailalternativo_61 varchar(255) = NULL,
@TipoPessoa_62 int = NULL,
@TelefoneCelular_63 varchar(255) = NULL,
@FidelidadeWeb_64 bit = NULL,
@SolicitarCPFNota_65 bit = NULL,
@CpfNoCupomFiscalFidelidade_66 bit = NULL,
@NomeTimeFutebol_67 varchar(255) = NULL
AS
INSERT INTO [Clientes] ([Nome Cliente], [Operador], [Endereço], [Bairro], [Cidade], [Estado], [CEP], [DDD], [Telefone], [Fax], [Email], [RG], [CPF], [Cartão de Crédito], [Nº Cartão], [Cheque Sem Fundo], [Data Nascimento], [Tipo], [Mala Direta], [Observação], [Fidelidade], [Homem], [Não aceitar Pendura], [Taxa Entrega], [www], [Desconto], [Limite], [Loja], [CGC], [Inscricao_Estadual], [GUID], [CodigoExterno], [Observacao Bloqueia], [Deletado], [Cliente Especial], [Texto Sugestão], [Código Segurança Cartão], [Validade Cartão], [Tipo Midia], [Tipo Moradia], [Contador CEP], [Atualizado], [Novo], [CNPJ Empresa], [Nome Empresa], [Código Setor Empresa], [Nome Setor Empresa], [Código Tipo Funcionário], [Nome Tipo Funcionário], [Codigo], [Numero Cracha], [IBGE_Municipio], [IBGE UF], [Numero], [Complemento], [Codigo_Regiao], [Contato_Comercial], [DDD_Celular], [DDD_FAX], [DDD_Comercial], [Telefone_comercial], [Email_Alternativo], [Tipo_Pessoa], [Telefone_Celular], [FidelidadeWeb], [SolicitarCPFNota], [CpfNoCupomFiscalFidelidade], [NomeTimeFutebol]) VALUES (@Nome_Cliente_1, @Operador_2, @Endereco_3, @Bairro_4, @Cidade_5, @Estado_6, @CEP_7, @DDD_8, @Telefone_9, @Fax_10, @Email_11, @RG_12, @CPF_13, @Cartao_Credito_14, @Nº_Cartao_15, @Cheque_Sem_Fundo_16, @Data_Nascimento_17, @Tipo_18, @Mala_Direta_19, @Observacao_20, @Fidelidade_21, @Homem_22, @Nao_Aceitar_Pendura_23, @Taxa_Entraga_24, @www_25, @Desconto_26, @Limite_27, @Loja_28, @CGC_29, @Inscricao_Estadual_30, @GUID_31, @Codigo_Externo_32, @Observacao_Bloqueia_33, @Deletado_34, @ClienteEspecial_35, @TextoSugestao_36, @Codigo_Seguranca_Cartao_37, @Validade_Cartao_38, @Tipo_Midia_39, @Tipo_Moradia_40, @Contador_CEP_41, @Atualizado_42, @Novo_43, @CNPJ_Empresa_44, @Nome_Empresa_45, @Código_Setor_Empresa_46, @Nome_Setor_Empresa_47, @Código_Tipo_Funcionário_48, @Nome_Tipo_Funcionário_49, @Codigo_0, @Numero_Cracha_50, @IBGE_Municipio_51, @IBGE_UF_52, @Numero_53, @Complemento_54, @CodigoRegiao_55, @ContatoComercial_56, @DDDCelular_57, @DDDFax_58, @DDDComercial_59, @TelefoneComercial_60, @Emailalternativo_61, @TipoPessoa_62, @TelefoneCelular_63, @FidelidadeWeb_64, @SolicitarCPFNota_65, @CpfNoCupomFiscalFidelidade_66, @NomeTimeFutebol_67)
GO
CREATE PROCEDURE [Clientes_Inserir_Registro_Ferramentas]
@Codigo int = NULL,
@Nome_Cliente varchar(255) = NULL,
@Operador varchar(255) = NULL,
@Endereco varchar(255) = NULL,
@Bairro varchar(255) = NULL,
@Cidade varchar(255) = NULL,
@Estado varchar(255) = NULL,
@CEP varchar(255) = NULL,
@DDD varchar(255) = NULL,
@Telefone varchar(255) = NULL,
@Fax varchar(255) = NULL,
@Email varchar(255) = NULL,
@RG varchar(255) = NULL,
@CPF varchar(255) = NULL,
@Cartao_Credito varchar(255) = NULL,
@Nº_Cartao varchar(255) = NULL,
@Cheque_Sem_Fundo bit = NULL,
@Data_Nascimento datetime = NULL,
@Tipo varchar(255) = NULL,
@Mala_Direta bit = NULL,
@Observacao varchar(255) = NULL,
@Fidelidade bit = NULL,
@Homem bit = NULL,
@Nao_Aceitar_Pendura bit = NULL,
@Taxa_Entrega decimal(18,4) = NULL,
@www varchar(255) = NULL,
@Desconto decimal(18,4) = NULL,
@Limite decimal(18,4) = NULL,
@Loja int = NULL,
@CGC varchar(255) = NULL,
@Inscricao_Estadual varchar(255) = NULL,
@GUID varchar(50) = NULL,
@Codigo_Externo int = NULL,
@Observacao_Bloqueia varchar(255) = NULL,
@Deletado bit = NULL,
@Data_Atualização datetime = NULL
AS
-- a customer imported by the tools program (from another system's register), in the order of Clientes_Inserir_Registro after its code
INSERT INTO [Clientes] ([Código Cliente], [Codigo], [Nome Cliente], [Operador], [Endereço], [Bairro], [Cidade], [Estado], [CEP], [DDD], [Telefone], [Fax], [Email], [RG], [CPF], [Cartão de Crédito], [Nº Cartão], [Cheque Sem Fundo], [Data Nascimento], [Tipo], [Mala Direta], [Observação], [Fidelidade], [Homem], [Não aceitar Pendura], [Taxa Entrega], [www], [Desconto], [Limite], [Loja], [CGC], [Inscricao_Estadual], [GUID], [CodigoExterno], [Observacao Bloqueia], [Deletado], [Data Atualização])
VALUES (@Codigo, @Codigo, @Nome_Cliente, @Operador, @Endereco, @Bairro, @Cidade, @Estado, @CEP, @DDD, @Telefone, @Fax, @Email, @RG, @CPF, @Cartao_Credito, @Nº_Cartao, @Cheque_Sem_Fundo, @Data_Nascimento, @Tipo, @Mala_Direta, @Observacao, @Fidelidade, @Homem, @Nao_Aceitar_Pendura, @Taxa_Entrega, @www, @Desconto, @Limite, @Loja, @CGC, @Inscricao_Estadual, @GUID, @Codigo_Externo, @Observacao_Bloqueia, @Deletado, @Data_Atualização)
GO
CREATE PROCEDURE [Clientes_Liquida_Ponto]
@Cliente int = NULL,
@LjCliente int = NULL,
@Pontos decimal(18,4) = NULL
AS
-- the customer redeems @Pontos of its loyalty points
UPDATE [Clientes] SET [Pontos] = CAST(ISNULL([Pontos], '0') AS decimal(18,4)) - @Pontos WHERE [Código Cliente] = @Cliente AND [Loja] = @LjCliente
GO
CREATE PROCEDURE [Clientes_Procura_NLojas]
AS
SELECT * FROM [Clientes]
GO
CREATE PROCEDURE [Clientes_Seleciona_PedidosOnline]
@CPF varchar(255) = NULL,
@CNPJ varchar(255) = NULL,
@Telefone varchar(255) = NULL,
@CodigoLoja int = NULL
AS
SELECT TOP 1 [Código] FROM [Clientes] WHERE (@CodigoLoja IS NULL OR [Loja] = @CodigoLoja) AND ((ISNULL(@CPF, '') <> '' AND REPLACE(REPLACE([CPF], '.', ''), '-', '') = @CPF) OR (ISNULL(@CNPJ, '') <> '' AND REPLACE(REPLACE(REPLACE([CGC], '.', ''), '-', ''), '/', '') = @CNPJ) OR (ISNULL(@CPF, '') = '' AND ISNULL(@CNPJ, '') = '' AND [Telefone] = @Telefone)) ORDER BY [Código] DESC
GO
CREATE PROCEDURE [Clientes_Seleciona_Registro]
@CodigoCliente int = NULL,
@Loja int = NULL
AS
SELECT * FROM [Clientes] WHERE [Código Cliente] = @CodigoCliente AND [Loja] = @Loja
GO
CREATE PROCEDURE [Clientes_Seleciona_Registro_GUID]
@Gid varchar(255) = NULL,
@Loja int = NULL
AS
SELECT * FROM [Clientes] WHERE [GUID] = @Gid AND (@Loja IS NULL OR [Loja] = @Loja)
GO
CREATE PROCEDURE [Clientes_Update_Registro]
@Nome_Cliente varchar(255) = NULL,
@Data_Atualização datetime = NULL,
@Operador varchar(255) = NULL,
@Endereço varchar(255) = NULL,
@Bairro varchar(255) = NULL,
@Cidade varchar(255) = NULL,
@Estado varchar(255) = NULL,
@CEP varchar(255) = NULL,
@DDD varchar(255) = NULL,
@Telefone varchar(255) = NULL,
@Fax varchar(255) = NULL,
@Email varchar(255) = NULL,
@RG varchar(255) = NULL,
@CPF varchar(255) = NULL,
@Cartão_de_Crédito varchar(255) = NULL,
@NumeroCartaoCredito varchar(255) = NULL,
@Cheque_Sem_Fundo bit = NULL,
@Data_Nascimento datetime = NULL,
@TipoCliente varchar(255) = NULL,
@Mala_Direta bit = NULL,
@Observação varchar(255) = NULL,
@Fidelidade bit = NULL,
@Homem bit = NULL,
@Não_aceitar_Pendura bit = NULL,
@Taxa_Entrega decimal(18,4) = NULL,
@www varchar(255) = NULL,
@Desconto decimal(18,4) = NULL,
@LimitePendura decimal(18,4) = NULL,
@CNPJ varchar(255) = NULL,
@IE varchar(255) = NULL,
@CodigoExterno int = NULL,
@Código_Cliente int = NULL,
@Loja int = NULL,
@Observação_Bloqueio varchar(255) = NULL,
@Cliente_Especial bit = NULL,
@TextoClienteEspecial varchar(255) = NULL,
@Código_Segurança_Cartão varchar(255) = NULL,
@Validade_Cartão varchar(255) = NULL,
@Tipo_Midia varchar(100) = NULL,
@Tipo_Moradia varchar(100) = NULL,
@Contador_CEP int = NULL,
@Novo bit = NULL,
@CNPJ_Empresa varchar(255) = NULL,
@Nome_Empresa varchar(255) = NULL,
@Código_Setor_Empresa int = NULL,
@Nome_Setor_Empresa varchar(255) = NULL,
@Código_Tipo_Funcionário int = NULL,
@Nome_Tipo_Funcionário varchar(255) = NULL,
@Numero_Cracha int = NULL,
@IBGE_Municipio decimal(18,4) = NULL,
@IBGE_UF varchar(2) = NULL,
@Numero int = NULL,
@Complemento varchar(255) = NULL,
@DDD_Celular varchar(20) = NULL,
@Telefone_Celular varchar(20) = NULL,
@DDD_Comercial varchar(20) = NULL,
@Telefone_Comercial varchar(20) = NULL,
@Email_Alternativo varchar(255) = NULL,
@Codigo_Regiao int = NULL,
@Contato_Comercial varchar(100) = NULL,
@DDD_FAX varchar(20) = NULL,
@Tipo_Pessoa int = NULL,
@FidelidadeWeb bit = NULL,
@SolicitarCPFNota int = NULL,
@CpfNoCupomFiscalFidelidade bit = NULL,
@NomeTimeFutebol varchar(100) = NULL
AS
-- the customer register's save, in the columns its screen reads back; @Novo (Config_Vendas_Checar_Importacao_Clientes) marks the customer for the next import check
UPDATE [Clientes] SET [Nome Cliente] = @Nome_Cliente, [Data Atualização] = @Data_Atualização, [Operador] = @Operador, [Endereço] = @Endereço, [Bairro] = @Bairro, [Cidade] = @Cidade, [Estado] = @Estado, [CEP] = @CEP, [DDD] = @DDD, [Telefone] = @Telefone, [Fax] = @Fax, [e-mail] = @Email, [Email] = @Email, [RG] = @RG, [CPF] = @CPF, [Cartão de Crédito] = @Cartão_de_Crédito, [Nº Cartão] = @NumeroCartaoCredito, [Cheque Sem Fundo] = @Cheque_Sem_Fundo, [Data Nascimento] = @Data_Nascimento, [Tipo] = @TipoCliente, [Mala Direta] = @Mala_Direta, [Observação] = @Observação, [Fidelidade] = @Fidelidade, [Homem] = @Homem, [Não aceitar Pendura] = @Não_aceitar_Pendura, [Taxa Entrega] = @Taxa_Entrega, [www] = @www, [Desconto] = @Desconto, [Limite] = @LimitePendura, [CGC] = @CNPJ, [Inscrição Estadual] = @IE, [Código Externo] = @CodigoExterno, [Observação Bloqueio] = @Observação_Bloqueio, [Cliente Especial] = @Cliente_Especial, [Texto Sugestão] = @TextoClienteEspecial, [Código Segurança Cartão] = @Código_Segurança_Cartão, [Validade Cartão] = @Validade_Cartão, [Tipo Midia] = @Tipo_Midia, [Tipo Moradia] = @Tipo_Moradia, [Contador CEP] = @Contador_CEP, [Novo] = @Novo, [CNPJ Empresa] = @CNPJ_Empresa, [Nome Empresa] = @Nome_Empresa, [Código Setor Empresa] = @Código_Setor_Empresa, [Nome Setor Empresa] = @Nome_Setor_Empresa, [Código Tipo Funcionário] = @Código_Tipo_Funcionário, [Nome Tipo Funcionário] = @Nome_Tipo_Funcionário, [Numero Cracha] = @Numero_Cracha, [IBGE Municipio] = @IBGE_Municipio, [IBGE UF] = @IBGE_UF, [Numero] = @Numero, [Complemento] = @Complemento, [DDD_Celular] = @DDD_Celular, [Telefone_Celular] = @Telefone_Celular, [DDD_Comercial] = @DDD_Comercial, [Telefone_comercial] = @Telefone_Comercial, [Email_Alternativo] = @Email_Alternativo, [Codigo_Regiao] = @Codigo_Regiao, [Contato_Comercial] = @Contato_Comercial, [DDD_FAX] = @DDD_FAX, [Tipo_Pessoa] = @Tipo_Pessoa, [FidelidadeWeb] = @FidelidadeWeb, [SolicitarCPFNota] = @SolicitarCPFNota, [CpfNoCupomFiscalFidelidade] = @CpfNoCupomFiscalFidelidade, [NomeTimeFutebol] = @NomeTimeFutebol
WHERE [Código Cliente] = @Código_Cliente AND [Loja] = @Loja
GO
CREATE PROCEDURE [Clientes_Update_Registro_PedidoOnline]
@Codigo_Cliente int = NULL,
@Loja int = NULL,
@Nome_Cliente varchar(255) = NULL,
@Endereco varchar(255) = NULL,
@Bairro varchar(255) = NULL,
@Cidade varchar(255) = NULL,
@Estado varchar(255) = NULL,
@CEP varchar(255) = NULL,
@DDD varchar(255) = NULL,
@Telefone varchar(255) = NULL,
@e_mail varchar(255) = NULL,
@Taxa_Entrega decimal(18,4) = NULL,
@Numero_Municipio int = NULL,
@Numero_UF int = NULL,
@Numero int = NULL,
@Complemento varchar(255) = NULL,
@TipoMidia varchar(100) = NULL
AS
-- the online order's customer, with the IBGE numbers of its city and state
UPDATE [Clientes] SET [Nome Cliente] = @Nome_Cliente, [Endereço] = @Endereco, [Bairro] = @Bairro, [Cidade] = @Cidade, [Estado] = @Estado, [CEP] = @CEP, [DDD] = @DDD, [Telefone] = @Telefone, [e-mail] = @e_mail, [Email] = @e_mail, [Taxa Entrega] = @Taxa_Entrega, [IBGE Municipio] = @Numero_Municipio, [IBGE_Municipio] = @Numero_Municipio, [IBGE UF] = @Numero_UF, [Numero] = @Numero, [Complemento] = @Complemento, [Tipo Midia] = @TipoMidia
WHERE [Código Cliente] = @Codigo_Cliente AND [Loja] = @Loja
GO
CREATE PROCEDURE [Cofre_Movimento_Delete]
@Numero_Controle int = NULL,
@Loja int = NULL,
@Deletado bit = NULL
AS
-- the movement is kept, flagged as deleted
UPDATE [Movimentação Cofre] SET [Deletado] = @Deletado WHERE [Numero Controle] = @Numero_Controle AND [Nº Loja] = @Loja
GO
CREATE PROCEDURE [Cofre_Movimento_Insert]
@CaixaData datetime = NULL,
@OperacaoData datetime = NULL,
@Operador varchar(255) = NULL,
@Campo_1_2 decimal(18,4) = NULL,
@Campo_1_4 decimal(18,4) = NULL,
@Campo_1_5 decimal(18,4) = NULL,
@Campo_1_14 decimal(18,4) = NULL,
@Campo_1_15 decimal(18,4) = NULL,
@Campo_1_17 decimal(18,4) = NULL,
@Campo_1_18 decimal(18,4) = NULL,
@Campo_2_4 decimal(18,4) = NULL,
@Campo_2_6 decimal(18,4) = NULL,
@Campo_3_2 decimal(18,4) = NULL,
@Campo_3_3 decimal(18,4) = NULL,
@Campo_3_4 decimal(18,4) = NULL,
@Campo_3_5 decimal(18,4) = NULL,
@Campo_3_6 decimal(18,4) = NULL,
@Campo_3_7 decimal(18,4) = NULL,
@Campo_3_8 decimal(18,4) = NULL,
@Campo_3_9 decimal(18,4) = NULL,
@Campo_3_10 decimal(18,4) = NULL,
@Campo_3_11 decimal(18,4) = NULL,
@Campo_4_1 decimal(18,4) = NULL,
@Campo_4_2 decimal(18,4) = NULL,
@Campo_4_3 decimal(18,4) = NULL,
@Campo_4_4 decimal(18,4) = NULL,
@Campo_4_5 decimal(18,4) = NULL,
@Campo_4_6 decimal(18,4) = NULL,
@Historico varchar(255) = NULL,
@Finalizado bit = NULL,
@Loja int = NULL,
@GUID varchar(50) = NULL,
@Deletado bit = NULL
AS
-- the safe's movement of the register day @CaixaData; its control number is the store's next
DECLARE @NumeroControle int
SELECT @NumeroControle = ISNULL(MAX([Numero Controle]), 0) + 1 FROM [Movimentação Cofre] WHERE [Nº Loja] = @Loja
INSERT INTO [Movimentação Cofre] ([Numero Controle], [Data Caixa], [Data Operação], [Operador], [Campo 1.2], [Campo 1.4], [Campo 1.5], [Campo 1.14], [Campo 1.15], [Campo 1.17], [Campo 1.18], [Campo 2.4], [Campo 2.6], [Campo 3.2], [Campo 3.3], [Campo 3.4], [Campo 3.5], [Campo 3.6], [Campo 3.7], [Campo 3.8], [Campo 3.9], [Campo 3.10], [Campo 3.11], [Campo 4.1], [Campo 4.2], [Campo 4.3], [Campo 4.4], [Campo 4.5], [Campo 4.6], [Histórico], [Finalizado], [Nº Loja], [Código Loja], [GUID], [Deletado])
VALUES (@NumeroControle, @CaixaData, @OperacaoData, @Operador, @Campo_1_2, @Campo_1_4, @Campo_1_5, @Campo_1_14, @Campo_1_15, @Campo_1_17, @Campo_1_18, @Campo_2_4, @Campo_2_6, @Campo_3_2, @Campo_3_3, @Campo_3_4, @Campo_3_5, @Campo_3_6, @Campo_3_7, @Campo_3_8, @Campo_3_9, @Campo_3_10, @Campo_3_11, @Campo_4_1, @Campo_4_2, @Campo_4_3, @Campo_4_4, @Campo_4_5, @Campo_4_6, @Historico, @Finalizado, @Loja, @Loja, @GUID, @Deletado)
GO
CREATE PROCEDURE [Cofre_Movimento_Select]
@Data datetime = NULL,
@Loja int = NULL,
@Comparacao varchar(2) = NULL
AS
-- @Comparacao '=': the movement of the day @Data; '<': the last one before it; '>': the first one after it. @Loja NULL: every store
IF @Comparacao = '<'
SELECT TOP 1 * FROM [Movimentação Cofre] WHERE [Data Caixa] < @Data AND (@Loja IS NULL OR [Nº Loja] = @Loja) AND ISNULL([Deletado], 0) = 0 ORDER BY [Data Caixa] DESC
ELSE IF @Comparacao = '>'
SELECT TOP 1 * FROM [Movimentação Cofre] WHERE [Data Caixa] > @Data AND (@Loja IS NULL OR [Nº Loja] = @Loja) AND ISNULL([Deletado], 0) = 0 ORDER BY [Data Caixa]
ELSE
SELECT * FROM [Movimentação Cofre] WHERE [Data Caixa] = @Data AND (@Loja IS NULL OR [Nº Loja] = @Loja) AND ISNULL([Deletado], 0) = 0
GO
CREATE PROCEDURE [Cofre_Movimento_Update]
@CaixaData datetime = NULL,
@OperacaoData datetime = NULL,
@Operador varchar(255) = NULL,
@Campo_1_2 decimal(18,4) = NULL,
@Campo_1_4 decimal(18,4) = NULL,
@Campo_1_5 decimal(18,4) = NULL,
@Campo_1_14 decimal(18,4) = NULL,
@Campo_1_15 decimal(18,4) = NULL,
@Campo_1_17 decimal(18,4) = NULL,
@Campo_1_18 decimal(18,4) = NULL,
@Campo_2_4 decimal(18,4) = NULL,
@Campo_2_6 decimal(18,4) = NULL,
@Campo_3_2 decimal(18,4) = NULL,
@Campo_3_3 decimal(18,4) = NULL,
@Campo_3_4 decimal(18,4) = NULL,
@Campo_3_5 decimal(18,4) = NULL,
@Campo_3_6 decimal(18,4) = NULL,
@Campo_3_7 decimal(18,4) = NULL,
@Campo_3_8 decimal(18,4) = NULL,
@Campo_3_9 decimal(18,4) = NULL,
@Campo_3_10 decimal(18,4) = NULL,
@Campo_3_11 decimal(18,4) = NULL,
@Campo_4_1 decimal(18,4) = NULL,
@Campo_4_2 decimal(18,4) = NULL,
@Campo_4_3 decimal(18,4) = NULL,
@Campo_4_4 decimal(18,4) = NULL,
@Campo_4_5 decimal(18,4) = NULL,
@Campo_4_6 decimal(18,4) = NULL,
@Historico varchar(255) = NULL,
@Finalizado bit = NULL,
@Loja int = NULL,
@NumeroControle int = NULL
AS
UPDATE [Movimentação Cofre] SET [Data Caixa] = @CaixaData, [Data Operação] = @OperacaoData, [Operador] = @Operador, [Campo 1.2] = @Campo_1_2, [Campo 1.4] = @Campo_1_4, [Campo 1.5] = @Campo_1_5, [Campo 1.14] = @Campo_1_14, [Campo 1.15] = @Campo_1_15, [Campo 1.17] = @Campo_1_17, [Campo 1.18] = @Campo_1_18, [Campo 2.4] = @Campo_2_4, [Campo 2.6] = @Campo_2_6, [Campo 3.2] = @Campo_3_2, [Campo 3.3] = @Campo_3_3, [Campo 3.4] = @Campo_3_4, [Campo 3.5] = @Campo_3_5, [Campo 3.6] = @Campo_3_6, [Campo 3.7] = @Campo_3_7, [Campo 3.8] = @Campo_3_8, [Campo 3.9] = @Campo_3_9, [Campo 3.10] = @Campo_3_10, [Campo 3.11] = @Campo_3_11, [Campo 4.1] = @Campo_4_1, [Campo 4.2] = @Campo_4_2, [Campo 4.3] = @Campo_4_3, [Campo 4.4] = @Campo_4_4, [Campo 4.5] = @Campo_4_5, [Campo 4.6] = @Campo_4_6, [Histórico] = @Historico, [Finalizado] = @Finalizado
WHERE [Numero Controle] = @NumeroControle AND [Nº Loja] = @Loja
GO
CREATE PROCEDURE [Coletores_Insert]
@Crt decimal(18,4) = NULL,
@txt decimal(18,4) = NULL,
@ToLongTimeString varchar(255) = NULL,
@Coletor varchar(255) = NULL,
@Loja decimal(18,4) = NULL,
@GUID varchar(255) = NULL,
@ToShortDateString datetime = NULL,
@p8 bit = NULL,
@p9 bit = NULL
AS
INSERT INTO [Coletores] ([Coletor], [Código Garçom], [Hora], [Nome Garçom], [Setor], [GUID], [Data], [Pocket], [X64]) VALUES (@Crt, @txt, @ToLongTimeString, @Coletor, @Loja, @GUID, @ToShortDateString, @p8, @p9)
GO
CREATE PROCEDURE [Coletores_Select]
@numeroCNPJ decimal(18,4) = NULL,
@p2 varchar(255) = NULL
AS
-- unused: @p2 (its callers pass '')
SELECT * FROM [Coletores] WHERE [Coletor] = @numeroCNPJ
GO
CREATE PROCEDURE [Coletores_Total]
@Pocket bit = NULL,
@X64 bit = NULL
AS
SELECT COUNT(*) AS [Contador] FROM [Coletores] WHERE ([Pocket] = 1 AND @Pocket = 1) OR ([X64] = 1 AND @X64 = 1)
GO
CREATE PROCEDURE [ComboProduto_Carrega_Grade]
@Loja int = NULL
AS
SELECT [codigo] AS [Codigo], [Descricao], [ValorDesconto] FROM [Combo] WHERE [Código Loja] = @Loja ORDER BY [codigo]
GO
CREATE PROCEDURE [ComboProduto_Carrega_Grade_ProdutosSubGrupo]
@CodigoCombo int = NULL,
@CodigoSubGrupo int = NULL,
@Loja int = NULL
AS
-- the subgroup's products, selecionado when the combo holds them
SELECT CAST(CASE WHEN EXISTS (SELECT 1 FROM [ComboEstoque] CE WHERE CE.[CODIGOCOMBO] = @CodigoCombo AND CE.[CodigoSubGrupo] = @CodigoSubGrupo AND CE.[CODIGOLOJA] = @Loja AND CE.[CodigoEstoque] = E.[Código Produto]) THEN 1 ELSE 0 END AS bit) AS [selecionado],
E.[Código Produto] AS [Codigo], E.[Nome Produto] AS [Descricao]
FROM [Estoque] E INNER JOIN [Grupo Subgrupo] G ON G.[Descrição] = E.[Subgrupo] AND G.[Loja] = E.[Loja]
WHERE G.[Código] = @CodigoSubGrupo AND E.[Loja] = @Loja
ORDER BY E.[Nome Produto]
GO
CREATE PROCEDURE [ComboProduto_Carrega_Grade_SubGrupos]
@CodigoCombo int = NULL,
@Loja int = NULL
AS
SELECT C.[CodigoSubGrupo], G.[Descrição] AS [DescricaoSubGrupo], C.[QuantidadeItens]
FROM [ComboSubgrupo] C LEFT JOIN [Grupo Subgrupo] G ON G.[Código] = C.[CodigoSubGrupo] AND G.[Loja] = C.[CODIGOLOJA]
WHERE C.[CODIGOCOMBO] = @CodigoCombo AND C.[CODIGOLOJA] = @Loja
GO
CREATE PROCEDURE [ComboProduto_Copiar_Combo_Lojas]
@CodigoCombo int = NULL,
@LojaOrigem int = NULL,
@LojaDestino int = NULL
AS
-- the combo, its subgroups and products copied under the same code to the other store
DELETE FROM [ComboEstoque] WHERE [CODIGOCOMBO] = @CodigoCombo AND [CODIGOLOJA] = @LojaDestino
DELETE FROM [ComboSubgrupo] WHERE [CODIGOCOMBO] = @CodigoCombo AND [CODIGOLOJA] = @LojaDestino
DELETE FROM [Combo] WHERE [codigo] = @CodigoCombo AND [Código Loja] = @LojaDestino
INSERT INTO [Combo] ([codigo], [Código Loja], [Descricao], [ValorDesconto], [Operador], [DataAtualizacao])
SELECT [codigo], @LojaDestino, [Descricao], [ValorDesconto], [Operador], GETDATE() FROM [Combo] WHERE [codigo] = @CodigoCombo AND [Código Loja] = @LojaOrigem
INSERT INTO [ComboSubgrupo] ([CODIGOCOMBO], [CodigoSubGrupo], [CODIGOLOJA], [QuantidadeItens])
SELECT [CODIGOCOMBO], [CodigoSubGrupo], @LojaDestino, [QuantidadeItens] FROM [ComboSubgrupo] WHERE [CODIGOCOMBO] = @CodigoCombo AND [CODIGOLOJA] = @LojaOrigem
INSERT INTO [ComboEstoque] ([CODIGOCOMBO], [CodigoSubGrupo], [CODIGOLOJA], [CodigoEstoque], [Data Atualização])
SELECT [CODIGOCOMBO], [CodigoSubGrupo], @LojaDestino, [CodigoEstoque], GETDATE() FROM [ComboEstoque] WHERE [CODIGOCOMBO] = @CodigoCombo AND [CODIGOLOJA] = @LojaOrigem
GO
CREATE PROCEDURE [ComboProduto_Delete_Registro]
@Codigo int = NULL,
@Loja int = NULL
AS
DELETE FROM [ComboEstoque] WHERE [CODIGOCOMBO] = @Codigo AND [CODIGOLOJA] = @Loja
DELETE FROM [ComboSubgrupo] WHERE [CODIGOCOMBO] = @Codigo AND [CODIGOLOJA] = @Loja
DELETE FROM [Combo] WHERE [codigo] = @Codigo AND [Código Loja] = @Loja
GO
CREATE PROCEDURE [ComboProduto_Delete_Subgrupos]
@Codigo int = NULL,
@Loja int = NULL
AS
DELETE FROM [ComboEstoque] WHERE [CODIGOCOMBO] = @Codigo AND [CODIGOLOJA] = @Loja
DELETE FROM [ComboSubgrupo] WHERE [CODIGOCOMBO] = @Codigo AND [CODIGOLOJA] = @Loja
GO
CREATE PROCEDURE [ComboProduto_Filtra_Grade_Codigo]
@Codigo int = NULL,
@Loja int = NULL
AS
SELECT [codigo] AS [Codigo], [Descricao], [ValorDesconto] FROM [Combo] WHERE [codigo] = @Codigo AND [Código Loja] = @Loja
GO
CREATE PROCEDURE [ComboProduto_Filtra_Grade_Descricao]
@Descricao varchar(255) = NULL,
@Loja int = NULL
AS
SELECT [codigo] AS [Codigo], [Descricao], [ValorDesconto] FROM [Combo] WHERE [Descricao] LIKE @Descricao AND [Código Loja] = @Loja ORDER BY [codigo]
GO
CREATE PROCEDURE [ComboProduto_Inserir_Registro]
@Loja int = NULL,
@Descricao varchar(255) = NULL,
@ValorDesconto decimal(18,4) = NULL,
@Operador varchar(100) = NULL
AS
DECLARE @Codigo int
SELECT @Codigo = ISNULL(MAX([codigo]), 0) + 1 FROM [Combo] WHERE [Código Loja] = @Loja
INSERT INTO [Combo] ([codigo], [Código Loja], [Descricao], [ValorDesconto], [Operador], [DataAtualizacao]) VALUES (@Codigo, @Loja, @Descricao, @ValorDesconto, @Operador, GETDATE())
SELECT @Codigo AS [codigo]
GO
CREATE PROCEDURE [ComboProduto_Inserir_Subgrupo]
@CodigoCombo int = NULL,
@CodigoSubGrupo int = NULL,
@Loja int = NULL,
@QuantidadeItens decimal(18,4) = NULL
AS
INSERT INTO [ComboSubgrupo] ([CODIGOCOMBO], [CodigoSubGrupo], [CODIGOLOJA], [QuantidadeItens]) VALUES (@CodigoCombo, @CodigoSubGrupo, @Loja, @QuantidadeItens)
GO
CREATE PROCEDURE [ComboProduto_Inserir_Subgrupo_produto]
@CodigoCombo int = NULL,
@CodigoSubGrupo int = NULL,
@Loja int = NULL,
@CodigoProduto decimal(18,4) = NULL
AS
INSERT INTO [ComboEstoque] ([CODIGOCOMBO], [CodigoSubGrupo], [CODIGOLOJA], [CodigoEstoque], [Data Atualização]) VALUES (@CodigoCombo, @CodigoSubGrupo, @Loja, @CodigoProduto, GETDATE())
GO
CREATE PROCEDURE [ComboProduto_Seleciona_Codigo_Subgrupo]
@Subgrupo varchar(255) = NULL,
@Loja int = NULL
AS
SELECT [Código] AS [codigo] FROM [Grupo Subgrupo] WHERE [Descrição] = @Subgrupo AND [Grupo] = 'SUBGRUPO' AND [Loja] = @Loja
GO
CREATE PROCEDURE [ComboProduto_Seleciona_Registro]
@Codigo int = NULL,
@Loja int = NULL
AS
SELECT [codigo], [Descricao], [ValorDesconto], [Operador], [DataAtualizacao] FROM [Combo] WHERE [codigo] = @Codigo AND [Código Loja] = @Loja
GO
CREATE PROCEDURE [ComboProduto_Update_Registro]
@Codigo int = NULL,
@Loja int = NULL,
@Descricao varchar(255) = NULL,
@ValorDesconto decimal(18,4) = NULL,
@Operador varchar(100) = NULL
AS
UPDATE [Combo] SET [Descricao] = @Descricao, [ValorDesconto] = @ValorDesconto, [Operador] = @Operador, [DataAtualizacao] = GETDATE() WHERE [codigo] = @Codigo AND [Código Loja] = @Loja
GO
CREATE PROCEDURE [ComissoesLocal_Insert]
@CodigoVendedor int = NULL,
@DataHora datetime = NULL,
@Nº_Cupom int = NULL,
@Valor decimal(18,4) = NULL,
@Operador varchar(255) = NULL,
@Periodo varchar(100) = NULL,
@Repique bit = NULL,
@Loja int = NULL,
@IsEntrega bit = NULL,
@IsRetirada bit = NULL,
@CaixaNumero int = NULL,
@Data_Caixa datetime = NULL,
@GravarEmMoviment bit = NULL,
@ValorBase decimal(18,4) = NULL,
@EntregaProgramada bit = NULL,
@TempoPrevisto int = NULL,
@TempoEntrega int = NULL,
@TempoRetirada decimal(18,4) = NULL,
@TempoSaida int = NULL,
@bRetirouNoBalcao bit = NULL,
@LojaCliente int = NULL,
@CodigoCliente int = NULL,
@expLive bit = NULL,
@guidNFE varchar(50) = NULL,
@guidVenda varchar(50) = NULL,
@ComissaoServico bit = NULL,
@ComissaoAgente bit = NULL
AS
-- the waiter's (or the counter agent's) commission on the sale; the delivery times in minutes:
-- agreed (@TempoPrevisto), delivery, order to return (@TempoRetirada) and order to departure (@TempoSaida)
INSERT INTO [Comissões Local] ([Código Vendedor], [Data/Hora], [Nº Cupom], [Valor], [Operador], [Período], [Repique], [Loja], [Entrega], [Retirada], [Nº Caixa], [Data Caixa], [Gravar em moviment], [Valor Base], [Entrega_Programada], [Tempo Combinado], [Tempo Entrega], [Tempo Total Entrega], [Tempo Preparo], [Retirada Balcão], [Loja Cliente], [Código Cliente], [Exportar Live], [GuidNfe], [GuidVenda], [Comissão Serviço], [ComissaoAgenteTuristico])
VALUES (@CodigoVendedor, @DataHora, @Nº_Cupom, @Valor, @Operador, @Periodo, @Repique, @Loja, @IsEntrega, @IsRetirada, @CaixaNumero, @Data_Caixa, @GravarEmMoviment, @ValorBase, @EntregaProgramada, @TempoPrevisto, @TempoEntrega, @TempoRetirada, @TempoSaida, @bRetirouNoBalcao, @LojaCliente, @CodigoCliente, @expLive, @guidNFE, @guidVenda, @ComissaoServico, @ComissaoAgente)
GO
CREATE PROCEDURE [ComissoesSelecionaListaAtendentesPercentual]
@Mesa int = NULL,
@TipoAtendimento varchar(100) = NULL
AS
-- the waiters who launched the table's (order's) items, each with its share of the total;
-- a sales order ('PedidoVenda') gives each waiter's own amount instead
DECLARE @Total decimal(18,4)
SELECT @Total = SUM(ISNULL([Quantidade], 0) * ISNULL([Preço], 0)) FROM [Movimentação] WHERE [MESA] = @Mesa AND [Garçom] IS NOT NULL
IF @TipoAtendimento = 'PedidoVenda'
SELECT [Garçom], SUM(ISNULL([Quantidade], 0) * ISNULL([Preço], 0)) AS [Percentual] FROM [Movimentação] WHERE [MESA] = @Mesa AND [Garçom] IS NOT NULL GROUP BY [Garçom]
ELSE
SELECT [Garçom], CASE WHEN ISNULL(@Total, 0) = 0 THEN 1.0 / COUNT(DISTINCT [Garçom]) ELSE SUM(ISNULL([Quantidade], 0) * ISNULL([Preço], 0)) / @Total END AS [Percentual]
FROM [Movimentação] WHERE [MESA] = @Mesa AND [Garçom] IS NOT NULL GROUP BY [Garçom]
GO
CREATE PROCEDURE [Composicao_Select]
@Código_Composto int = NULL,
@LOJA int = NULL
AS
-- the components of a composed product as its screens list and copy them: the component's code
-- as [Código Produto], with its menu data, its purchase price and the cost of the quantity used
SELECT C.[Código Composto], C.[Código Composição] AS [Código Produto], E.[Nome Produto], E.[Grupo], E.[Subgrupo], E.[Unidade],
  E.[Preço Compra] AS [Preço], C.[Quantidade] * E.[Preço Compra] / ISNULL(NULLIF(E.[Dividido por], 0), 1) AS [Custo],
  C.[Quantidade], ISNULL(C.[Exibir Venda], 0) AS [Exibir Venda], C.[LOJA]
FROM [Composições] C LEFT JOIN [Estoque] E ON E.[Código Produto] = C.[Código Composição] AND E.[Loja] = C.[LOJA]
WHERE C.[Código Composto] = @Código_Composto AND C.[LOJA] = @LOJA
ORDER BY E.[Nome Produto]
GO
CREATE PROCEDURE [Composicoes_Almoxarifado_Limpa]
AS
DELETE FROM [Composições]
GO
CREATE PROCEDURE [Composicoes_Almoxarifado_Select]
@Código_Produto float = NULL,
@QuantidadeSaida decimal(18,4) = NULL,
@Guid varchar(50) = NULL
AS
-- the components written for one warehouse exit (@Guid) of the composed product
-- unused: @QuantidadeSaida (the exit's component rows already hold their quantities for it)
SELECT [Quantidade], [Nome Produto], [Código Produto], [Preço] AS [Preço Venda], [GUID] AS [Guid], [Processado], [Composto]
FROM [Almoxarifado Composições] WHERE [Código Composto] = @Código_Produto AND [GUID Composto] = @Guid
GO
CREATE PROCEDURE [Composicoes_Insert]
@Codigo_Composto int = NULL,
@Codigo_Composicao int = NULL,
@Quantidade decimal(18,4) = NULL,
@Loja int = NULL,
@Operador varchar(255) = NULL,
@Data_Atualizacao datetime = NULL,
@Exibir_Venda bit = NULL
AS
-- one component (@Codigo_Composicao) of the composed product @Codigo_Composto
INSERT INTO [Composições] ([Código Composto], [Código Composição], [Quantidade], [LOJA], [Operador], [Data Atualização], [Exibir Venda])
VALUES (@Codigo_Composto, @Codigo_Composicao, @Quantidade, @Loja, @Operador, @Data_Atualizacao, @Exibir_Venda)
GO
CREATE PROCEDURE [Conciliacao_Inserir_Recebimentos]
@Loja int = NULL,
@Data_Caixa datetime = NULL,
@Nº_Caixa int = NULL,
@Nº_Fechamento int = NULL,
@Operador varchar(255) = NULL,
@Tipo_Pagamento varchar(255) = NULL,
@Lote varchar(255) = NULL,
@Valor decimal(18,4) = NULL,
@ContaDeposito varchar(100) = NULL,
@Vencimento datetime = NULL,
@ValorLiquido decimal(18,4) = NULL,
@Taxa decimal(18,4) = NULL,
@Compensado bit = NULL,
@Cartao bit = NULL,
@Ticket bit = NULL,
@DataHoraAbertura datetime = NULL,
@Período varchar(100) = NULL,
@Plano1 varchar(100) = NULL,
@Plano2 varchar(100) = NULL,
@Controle int = NULL,
@NumeroDocumentoDebitoAutomatico decimal(18,4) = NULL
AS
-- one receipt of the register's closing: its gross and net (after the card fee @Taxa, a percentage) amounts and due date
INSERT INTO [Recebimentos] ([Loja], [Data Caixa], [Nº Caixa], [Nº Fechamento], [Data Operacao], [Operador], [Tipo Pagamento], [Lote], [Valor Total], [Conta Depósito], [Data Vencimento], [Valor Líquido], [Taxa], [Compensado], [Cartão], [Ticket], [Data/Hora Abertura], [Período], [Plano Contas 1], [Plano Contas 2], [N Controle], [NumeroDocumentoDebitoAutomatico])
VALUES (@Loja, @Data_Caixa, @Nº_Caixa, @Nº_Fechamento, GETDATE(), @Operador, @Tipo_Pagamento, @Lote, @Valor, @ContaDeposito, @Vencimento, @ValorLiquido, @Taxa, @Compensado, @Cartao, @Ticket, @DataHoraAbertura, @Período, @Plano1, @Plano2, @Controle, @NumeroDocumentoDebitoAutomatico)
-- and the closing's payment line (@Controle) it comes from is reconciled
UPDATE [Conciliação de Caixa] SET [Conciliado] = 1 WHERE [Controle] = @Controle
GO
CREATE PROCEDURE [Conciliacao_Pendentes_Carrega_Grade]
@Loja int = NULL
AS
SELECT DISTINCT [Data/Hora Abertura], [Nº Fechamento], [Nº Caixa], [Loja]
FROM [Conciliação de Caixa] WHERE [Loja] = @Loja AND ISNULL([Conciliado], 0) = 0 ORDER BY [Data/Hora Abertura]
GO
CREATE PROCEDURE [Conciliacao_Seleciona_Data_Vcto]
@Tipo_Pagamento varchar(255) = NULL,
@Cartao bit = NULL,
@Loja int = NULL
AS
-- the days to the due date and the fee of the card (@Cartao 1) or the meal ticket named @Tipo_Pagamento
IF @Cartao = 1
SELECT [No Dias], [Desconto], [Fechar Data Caixa] FROM [Cartões Crédito] WHERE [Nome Cartão] = @Tipo_Pagamento AND (@Loja IS NULL OR [Loja] = @Loja OR [Loja] IS NULL)
ELSE
SELECT [No Dias], [Desconto], CAST(0 AS bit) AS [Fechar Data Caixa] FROM [Tickets] WHERE [Nome Ticket] = @Tipo_Pagamento AND (@Loja IS NULL OR [Loja] = @Loja OR [Loja] IS NULL)
GO
CREATE PROCEDURE [Conciliacao_Update]
@Valor_Apurado decimal(18,4) = NULL,
@CodigoConta int = NULL,
@DataVcto datetime = NULL,
@Operador varchar(255) = NULL,
@Controle int = NULL,
@Credor varchar(255) = NULL,
@Plano1 varchar(255) = NULL,
@Plano2 varchar(255) = NULL
AS
-- the amount found for the closing's payment line, with the account, due date and chart of accounts it goes to
UPDATE [Conciliação de Caixa] SET [Valor Apurado] = @Valor_Apurado, [Código Conta] = @CodigoConta, [Data Vencimento] = @DataVcto, [Operador] = @Operador, [Credor] = @Credor, [Plano Contas 1] = @Plano1, [Plano Contas 2] = @Plano2
WHERE [Controle] = @Controle
GO
CREATE PROCEDURE [CONFIG_PEDIDO_VENDA_Select]
AS
SELECT * FROM [CONFIG_PEDIDO_VENDA]
GO
CREATE PROCEDURE [Configuraca_Financeiro_Update]
@Usar_Controle_Financeiro bit = NULL
AS
UPDATE [Configurações Financeiro] SET [Usar Controle Financeiro] = @Usar_Controle_Financeiro
GO
CREATE PROCEDURE [Configuracao_Balcao_Update]
@Imprimir_Bar_Balcão bit = NULL,
@Imprimir_Copa_Balcão bit = NULL,
@Imprimir_Copa2_Balcão bit = NULL,
@Imprimir_Copa3_Balcão bit = NULL,
@Imprimir_Cozinha_Balcão bit = NULL,
@Gravar_Cancelamentos_Histórico_F9_Balcão varchar(255) = NULL,
@Pedir_Senha_Cancelamentos_F8_Balcão bit = NULL,
@Pedir_Senha_Cancelamentos_Menos_Balcao varchar(255) = NULL,
@Perguntar_Nomes_Recebimento_Balcão varchar(255) = NULL,
@Balcao_Imprimir_Tickets1a1 decimal(18,4) = NULL,
@Balcao_Nao_Usar_Observacoes varchar(255) = NULL,
@Imprimir_Todos_Produtos_no_Relançamento bit = NULL,
@Imprimir_Conferência_de_Produtos_ao_Suspender_Balcão bit = NULL,
@Palavra_Chave_Ticket_1_a_1 varchar(255) = NULL,
@Bloquear_Pedido_Pendente varchar(255) = NULL,
@Digitacao_por_Codigo_no_Touch int = NULL,
@Imprimir_Copa4_Balcão bit = NULL,
@Imprimir_Copa5_Balcão bit = NULL,
@Imprimir_Copa6_Balcão bit = NULL,
@Imprimir_Copa7_Balcão bit = NULL,
@Imprimir_Copa8_Balcão bit = NULL,
@Imprimir_Copa9_Balcão bit = NULL,
@Imprimir_Copa10_Balcão bit = NULL,
@MotivoCancelamentoTouchScreen varchar(255) = NULL,
@PedirAtendenteAgente bit = NULL,
@Balcao_Pedir_Dados_Consumidor_ECF_Recebimento varchar(255) = NULL
AS
UPDATE [Configurações Balcao] SET [Imprimir Bar Balcão] = @Imprimir_Bar_Balcão, [Imprimir Copa Balcão] = @Imprimir_Copa_Balcão, [Imprimir Copa2 Balcão] = @Imprimir_Copa2_Balcão, [Imprimir Copa3 Balcão] = @Imprimir_Copa3_Balcão, [Imprimir Cozinha Balcão] = @Imprimir_Cozinha_Balcão, [Gravar Cancelamentos Histórico F9 Balcão] = @Gravar_Cancelamentos_Histórico_F9_Balcão, [Pedir Senha Cancelamentos F8 Balcão] = @Pedir_Senha_Cancelamentos_F8_Balcão, [Perguntar Nomes Recebimento Balcão] = @Perguntar_Nomes_Recebimento_Balcão, [Balcao Imprimir Tickets1a1] = @Balcao_Imprimir_Tickets1a1, [Balcao Nao Usar Observacoes] = @Balcao_Nao_Usar_Observacoes, [Imprimir Todos Produtos no Relançamento] = @Imprimir_Todos_Produtos_no_Relançamento, [Imprimir Conferência de Produtos ao Suspender Balcão] = @Imprimir_Conferência_de_Produtos_ao_Suspender_Balcão, [Palavra Chave Ticket 1 a 1] = @Palavra_Chave_Ticket_1_a_1, [Bloquear Pedido Pendente] = @Bloquear_Pedido_Pendente, [Digitacao por Codigo no Touch] = @Digitacao_por_Codigo_no_Touch, [Imprimir Copa4 Balcão] = @Imprimir_Copa4_Balcão, [Imprimir Copa5 Balcão] = @Imprimir_Copa5_Balcão, [Imprimir Copa6 Balcão] = @Imprimir_Copa6_Balcão, [Imprimir Copa7 Balcão] = @Imprimir_Copa7_Balcão, [Imprimir Copa8 Balcão] = @Imprimir_Copa8_Balcão, [Imprimir Copa9 Balcão] = @Imprimir_Copa9_Balcão, [Imprimir Copa10 Balcão] = @Imprimir_Copa10_Balcão, [MotivoCancelamentoTouchScreen] = @MotivoCancelamentoTouchScreen, [PedirAtendenteAgente] = @PedirAtendenteAgente, [Balcao Pedir Dados Consumidor ECF Recebimento] = @Balcao_Pedir_Dados_Consumidor_ECF_Recebimento, [Pedir Senha Cancelamentos F9 Balcão] = @Pedir_Senha_Cancelamentos_Menos_Balcao
GO
CREATE PROCEDURE [Configuracao_Boqueta_Update]
@Imprimir_Boqueta_Mesa bit = NULL,
@Imprimir_Boqueta_Mesa_Bar bit = NULL,
@Imprimir_Boqueta_Mesa_Copa bit = NULL,
@Boqueta_Imprimir_Mesa_Copa2 varchar(255) = NULL,
@Boqueta_Imprimir_Mesa_Copa3 varchar(255) = NULL,
@Imprimir_Boqueta_Mesa_Cozinha bit = NULL,
@Imprimir_Boqueta_Mesa_Nenhum bit = NULL,
@Imprimir_Boqueta_Cartao bit = NULL,
@Imprimir_Boqueta_Cartao_Bar bit = NULL,
@Imprimir_Boqueta_Cartao_Copa bit = NULL,
@Boqueta_Imprimir_Cartao_Copa2 varchar(255) = NULL,
@Boqueta_Imprimir_Cartao_Copa3 varchar(255) = NULL,
@Imprimir_Boqueta_Cartao_Cozinha bit = NULL,
@Imprimir_Boqueta_Cartao_Nenhum bit = NULL,
@Imprimir_Boqueta_Balcao bit = NULL,
@Imprimir_Boqueta_Balcao_Bar bit = NULL,
@Imprimir_Boqueta_Balcao_Copa bit = NULL,
@Boqueta_Imprimir_Balcao_Copa2 varchar(255) = NULL,
@Boqueta_Imprimir_Balcao_Copa3 varchar(255) = NULL,
@Imprimir_Boqueta_Balcao_Cozinha bit = NULL,
@Imprimir_Boqueta_Balcao_Nenhum bit = NULL,
@Imprimir_Boqueta_Entrega bit = NULL,
@Imprimir_Boqueta_Entrega_Bar bit = NULL,
@Imprimir_Boqueta_Entrega_Copa bit = NULL,
@Boqueta_Imprimir_Entrega_Copa2 varchar(255) = NULL,
@Boqueta_Imprimir_Entrega_Copa3 varchar(255) = NULL,
@Imprimir_Boqueta_Entrega_Cozinha bit = NULL,
@Imprimir_Boqueta_Entrega_Nenhum bit = NULL,
@Imprimir_Boqueta_Balcao_Fiscal bit = NULL,
@Imprimir_Boqueta_Balcao_Fiscal_Bar bit = NULL,
@Imprimir_Boqueta_Balcao_Fiscal_Copa bit = NULL,
@Boqueta_Imprimir_Balcao_Fiscal_Copa2 varchar(255) = NULL,
@Boqueta_Imprimir_Balcao_Fiscal_Copa3 varchar(255) = NULL,
@Imprimir_Boqueta_Balcao_Fiscal_Cozinha bit = NULL,
@Imprimir_Boqueta_Balcao_Fiscal_Nenhum bit = NULL,
@Boqueta_Imprimir_Mesa_Copa4 varchar(255) = NULL,
@Boqueta_Imprimir_Mesa_Copa5 varchar(255) = NULL,
@Boqueta_Imprimir_Mesa_Copa6 varchar(255) = NULL,
@Boqueta_Imprimir_Mesa_Copa7 varchar(255) = NULL,
@Boqueta_Imprimir_Mesa_Copa8 varchar(255) = NULL,
@Boqueta_Imprimir_Mesa_Copa9 varchar(255) = NULL,
@Boqueta_Imprimir_Mesa_Copa10 varchar(255) = NULL,
@Boqueta_Imprimir_Cartao_Copa4 varchar(255) = NULL,
@Boqueta_Imprimir_Cartao_Copa5 varchar(255) = NULL,
@Boqueta_Imprimir_Cartao_Copa6 varchar(255) = NULL,
@Boqueta_Imprimir_Cartao_Copa7 varchar(255) = NULL,
@Boqueta_Imprimir_Cartao_Copa8 varchar(255) = NULL,
@Boqueta_Imprimir_Cartao_Copa9 varchar(255) = NULL,
@Boqueta_Imprimir_Cartao_Copa10 varchar(255) = NULL,
@Boqueta_Imprimir_Balcao_Copa4 varchar(255) = NULL,
@Boqueta_Imprimir_Balcao_Copa5 varchar(255) = NULL,
@Boqueta_Imprimir_Balcao_Copa6 varchar(255) = NULL,
@Boqueta_Imprimir_Balcao_Copa7 varchar(255) = NULL,
@Boqueta_Imprimir_Balcao_Copa8 varchar(255) = NULL,
@Boqueta_Imprimir_Balcao_Copa9 varchar(255) = NULL,
@Boqueta_Imprimir_Balcao_Copa10 varchar(255) = NULL,
@Boqueta_Imprimir_Entrega_Copa4 varchar(255) = NULL,
@Boqueta_Imprimir_Entrega_Copa5 varchar(255) = NULL,
@Boqueta_Imprimir_Entrega_Copa6 varchar(255) = NULL,
@Boqueta_Imprimir_Entrega_Copa7 varchar(255) = NULL,
@Boqueta_Imprimir_Entrega_Copa8 varchar(255) = NULL,
@Boqueta_Imprimir_Entrega_Copa9 varchar(255) = NULL,
@Boqueta_Imprimir_Entrega_Copa10 varchar(255) = NULL,
@Boqueta_Imprimir_Balcao_Fiscal_Copa4 varchar(255) = NULL,
@Boqueta_Imprimir_Balcao_Fiscal_Copa5 varchar(255) = NULL,
@Boqueta_Imprimir_Balcao_Fiscal_Copa6 varchar(255) = NULL,
@Boqueta_Imprimir_Balcao_Fiscal_Copa7 varchar(255) = NULL,
@Boqueta_Imprimir_Balcao_Fiscal_Copa8 varchar(255) = NULL,
@Boqueta_Imprimir_Balcao_Fiscal_Copa9 varchar(255) = NULL,
@Boqueta_Imprimir_Balcao_Fiscal_Copa10 varchar(255) = NULL
AS
UPDATE [Configurações Boqueta] SET [Imprimir Boqueta Mesa] = @Imprimir_Boqueta_Mesa, [Imprimir Boqueta Mesa Bar] = @Imprimir_Boqueta_Mesa_Bar, [Imprimir Boqueta Mesa Copa] = @Imprimir_Boqueta_Mesa_Copa, [Imprimir Boqueta Mesa Cozinha] = @Imprimir_Boqueta_Mesa_Cozinha, [Imprimir Boqueta Mesa Nenhum] = @Imprimir_Boqueta_Mesa_Nenhum, [Imprimir Boqueta Cartao] = @Imprimir_Boqueta_Cartao, [Imprimir Boqueta Cartao Bar] = @Imprimir_Boqueta_Cartao_Bar, [Imprimir Boqueta Cartao Copa] = @Imprimir_Boqueta_Cartao_Copa, [Imprimir Boqueta Cartao Cozinha] = @Imprimir_Boqueta_Cartao_Cozinha, [Imprimir Boqueta Cartao Nenhum] = @Imprimir_Boqueta_Cartao_Nenhum, [Imprimir Boqueta Balcao] = @Imprimir_Boqueta_Balcao, [Imprimir Boqueta Balcao Bar] = @Imprimir_Boqueta_Balcao_Bar, [Imprimir Boqueta Balcao Copa] = @Imprimir_Boqueta_Balcao_Copa, [Imprimir Boqueta Balcao Cozinha] = @Imprimir_Boqueta_Balcao_Cozinha, [Imprimir Boqueta Balcao Nenhum] = @Imprimir_Boqueta_Balcao_Nenhum, [Imprimir Boqueta Entrega] = @Imprimir_Boqueta_Entrega, [Imprimir Boqueta Entrega Bar] = @Imprimir_Boqueta_Entrega_Bar, [Imprimir Boqueta Entrega Copa] = @Imprimir_Boqueta_Entrega_Copa, [Imprimir Boqueta Entrega Cozinha] = @Imprimir_Boqueta_Entrega_Cozinha, [Imprimir Boqueta Entrega Nenhum] = @Imprimir_Boqueta_Entrega_Nenhum, [Imprimir Boqueta Balcao Fiscal] = @Imprimir_Boqueta_Balcao_Fiscal, [Imprimir Boqueta Balcao Fiscal Bar] = @Imprimir_Boqueta_Balcao_Fiscal_Bar, [Imprimir Boqueta Balcao Fiscal Copa] = @Imprimir_Boqueta_Balcao_Fiscal_Copa, [Imprimir Boqueta Balcao Fiscal Cozinha] = @Imprimir_Boqueta_Balcao_Fiscal_Cozinha, [Imprimir Boqueta Balcao Fiscal Nenhum] = @Imprimir_Boqueta_Balcao_Fiscal_Nenhum, [Imprimir Boqueta Mesa Copa 2] = @Boqueta_Imprimir_Mesa_Copa2, [Imprimir Boqueta Mesa Copa 3] = @Boqueta_Imprimir_Mesa_Copa3, [Imprimir Boqueta Cartao Copa 2] = @Boqueta_Imprimir_Cartao_Copa2, [Imprimir Boqueta Cartao Copa 3] = @Boqueta_Imprimir_Cartao_Copa3, [Imprimir Boqueta Balcao Copa 2] = @Boqueta_Imprimir_Balcao_Copa2, [Imprimir Boqueta Balcao Copa 3] = @Boqueta_Imprimir_Balcao_Copa3, [Imprimir Boqueta Entrega Copa 2] = @Boqueta_Imprimir_Entrega_Copa2, [Imprimir Boqueta Entrega Copa 3] = @Boqueta_Imprimir_Entrega_Copa3, [Imprimir Boqueta Balcao Fiscal Copa 2] = @Boqueta_Imprimir_Balcao_Fiscal_Copa2, [Imprimir Boqueta Balcao Fiscal Copa 3] = @Boqueta_Imprimir_Balcao_Fiscal_Copa3, [Imprimir Boqueta Mesa Copa 4] = @Boqueta_Imprimir_Mesa_Copa4, [Imprimir Boqueta Mesa Copa 5] = @Boqueta_Imprimir_Mesa_Copa5, [Imprimir Boqueta Mesa Copa 6] = @Boqueta_Imprimir_Mesa_Copa6, [Imprimir Boqueta Mesa Copa 7] = @Boqueta_Imprimir_Mesa_Copa7, [Imprimir Boqueta Mesa Copa 8] = @Boqueta_Imprimir_Mesa_Copa8, [Imprimir Boqueta Mesa Copa 9] = @Boqueta_Imprimir_Mesa_Copa9, [Imprimir Boqueta Mesa Copa 10] = @Boqueta_Imprimir_Mesa_Copa10, [Imprimir Boqueta Cartao Copa 4] = @Boqueta_Imprimir_Cartao_Copa4, [Imprimir Boqueta Cartao Copa 5] = @Boqueta_Imprimir_Cartao_Copa5, [Imprimir Boqueta Cartao Copa 6] = @Boqueta_Imprimir_Cartao_Copa6, [Imprimir Boqueta Cartao Copa 7] = @Boqueta_Imprimir_Cartao_Copa7, [Imprimir Boqueta Cartao Copa 8] = @Boqueta_Imprimir_Cartao_Copa8, [Imprimir Boqueta Cartao Copa 9] = @Boqueta_Imprimir_Cartao_Copa9, [Imprimir Boqueta Cartao Copa 10] = @Boqueta_Imprimir_Cartao_Copa10, [Imprimir Boqueta Balcao Copa 4] = @Boqueta_Imprimir_Balcao_Copa4, [Imprimir Boqueta Balcao Copa 5] = @Boqueta_Imprimir_Balcao_Copa5, [Imprimir Boqueta Balcao Copa 6] = @Boqueta_Imprimir_Balcao_Copa6, [Imprimir Boqueta Balcao Copa 7] = @Boqueta_Imprimir_Balcao_Copa7, [Imprimir Boqueta Balcao Copa 8] = @Boqueta_Imprimir_Balcao_Copa8, [Imprimir Boqueta Balcao Copa 9] = @Boqueta_Imprimir_Balcao_Copa9, [Imprimir Boqueta Balcao Copa 10] = @Boqueta_Imprimir_Balcao_Copa10, [Imprimir Boqueta Entrega Copa 4] = @Boqueta_Imprimir_Entrega_Copa4, [Imprimir Boqueta Entrega Copa 5] = @Boqueta_Imprimir_Entrega_Copa5, [Imprimir Boqueta Entrega Copa 6] = @Boqueta_Imprimir_Entrega_Copa6, [Imprimir Boqueta Entrega Copa 7] = @Boqueta_Imprimir_Entrega_Copa7, [Imprimir Boqueta Entrega Copa 8] = @Boqueta_Imprimir_Entrega_Copa8, [Imprimir Boqueta Entrega Copa 9] = @Boqueta_Imprimir_Entrega_Copa9, [Imprimir Boqueta Entrega Copa 10] = @Boqueta_Imprimir_Entrega_Copa10, [Imprimir Boqueta Balcao Fiscal Copa 4] = @Boqueta_Imprimir_Balcao_Fiscal_Copa4, [Imprimir Boqueta Balcao Fiscal Copa 5] = @Boqueta_Imprimir_Balcao_Fiscal_Copa5, [Imprimir Boqueta Balcao Fiscal Copa 6] = @Boqueta_Imprimir_Balcao_Fiscal_Copa6, [Imprimir Boqueta Balcao Fiscal Copa 7] = @Boqueta_Imprimir_Balcao_Fiscal_Copa7, [Imprimir Boqueta Balcao Fiscal Copa 8] = @Boqueta_Imprimir_Balcao_Fiscal_Copa8, [Imprimir Boqueta Balcao Fiscal Copa 9] = @Boqueta_Imprimir_Balcao_Fiscal_Copa9, [Imprimir Boqueta Balcao Fiscal Copa 10] = @Boqueta_Imprimir_Balcao_Fiscal_Copa10
GO
CREATE PROCEDURE [Configuracao_Caixa_Update]
@Configurado bit = NULL,
@Manter_Vendas_Local bit = NULL,
@Baixar_Estoque_Local bit = NULL,
@FTP bit = NULL,
@Arquivo bit = NULL,
@Imprimir_Conciliacao bit = NULL,
@Imprimir_Zera_Caixa bit = NULL,
@Não_Visualizar_Fechamento bit = NULL,
@Imprimir_Fechamento_Reduzido bit = NULL,
@Atualizar_Preço_de_Compra_na_Importação bit = NULL,
@Controle_Envio_Fechamento_Central bit = NULL,
@N_Fechamentos_Pendentes_Permitidos int = NULL,
@Imprimir_Detalhes_de_Sangrias bit = NULL,
@Imprimir_Detalhes_de_Assinadas bit = NULL,
@Imprimir_Detalhes_de_Cortesias bit = NULL,
@Imprimir_Detalhes_de_Contas_Canceladas bit = NULL,
@Imprimir_Detalhes_de_Produtos_Cancelados bit = NULL,
@Imprimir_Detalhes_de_Produtos_Vendidos bit = NULL,
@Imprimir_Detalhes_de_Créditos bit = NULL,
@Imprimir_Detalhes_de_Cupons_Recebidos bit = NULL,
@Imprimir_Detalhes_de_Contas_Reimpressas bit = NULL,
@Imprimir_Detalhes_de_Ticket_Medio bit = NULL,
@Imprimir_Detalhes_de_Venda_Hora bit = NULL,
@Copia_2_FTP bit = NULL,
@Copia_3_FTP bit = NULL,
@Subdiretorio_FTP varchar(255) = NULL,
@Copia_Subdiretorio_2_FTP bit = NULL,
@Copia_Subdiretorio_3_FTP bit = NULL,
@Imprimir_Detalhes_de_Produtos_Vendidos_Código bit = NULL,
@Imprimir_Detalhes_de_Produtos_Vendidos_Fornecedores bit = NULL,
@Imprimir_Detalhes_de_Total_de_Vendas_por_Setor bit = NULL,
@Imprimir_Detalhes_de_Comissoes bit = NULL,
@Zerar_Numero_Cupom bit = NULL,
@GeraNFeReclassProd bit = NULL,
@Limite_Bloqueio_Abertura int = NULL,
@Tipo_Bloqueio_Abertura int = NULL,
@GerarArquivoFechamentoMDB bit = NULL
AS
-- unused: @Configurado (the screen always sends 1)
-- the store's one settings row; @Limite_Bloqueio_Abertura, @Tipo_Bloqueio_Abertura: what blocks the till's opening while closings are not sent to the central
-- (1: that many closings pending, 2: pending past that day of the month, 3: that many at most; 0, 0: no block)
UPDATE [Configurações Fechamento Caixa] SET [Manter Vendas Local] = @Manter_Vendas_Local, [Baixar Estoque Local] = @Baixar_Estoque_Local, [FTP] = @FTP, [Arquivo] = @Arquivo,
[Conciliação Caixa] = @Imprimir_Conciliacao, [Imprime Zera Caixa] = @Imprimir_Zera_Caixa, [Não Visualizar Fechamento] = @Não_Visualizar_Fechamento, [Reduzido] = @Imprimir_Fechamento_Reduzido,
[Atualizar Preço de Compra na Importação] = @Atualizar_Preço_de_Compra_na_Importação, [Controle de Envio de Fechamento Para Central] = @Controle_Envio_Fechamento_Central,
[Numero de Fechamentos Pendentes Permitido] = @N_Fechamentos_Pendentes_Permitidos, [Imprimir Detalhes de Sangrias] = @Imprimir_Detalhes_de_Sangrias, [Imprimir Detalhes de Assinadas] = @Imprimir_Detalhes_de_Assinadas,
[Imprimir Detalhes de Cortesias] = @Imprimir_Detalhes_de_Cortesias, [Imprimir Detalhes de Contas Canceladas] = @Imprimir_Detalhes_de_Contas_Canceladas, [Imprimir Detalhes de Produtos Cancelados] = @Imprimir_Detalhes_de_Produtos_Cancelados,
[Imprimir Detalhes de Produtos Vendidos] = @Imprimir_Detalhes_de_Produtos_Vendidos, [Imprimir Detalhes de Créditos] = @Imprimir_Detalhes_de_Créditos, [Imprimir Detalhes de Cupons Recebidos] = @Imprimir_Detalhes_de_Cupons_Recebidos,
[Imprimir Detalhes de Contas Reimpressas] = @Imprimir_Detalhes_de_Contas_Reimpressas, [Imprimir Detalhes de Ticket Medio] = @Imprimir_Detalhes_de_Ticket_Medio, [Imprimir Detalhes de Venda Hora] = @Imprimir_Detalhes_de_Venda_Hora,
[Copia 2 FTP] = @Copia_2_FTP, [Copia 3 FTP] = @Copia_3_FTP, [Subdiretorio FTP] = @Subdiretorio_FTP, [Copia Subdiretorio 2 FTP] = @Copia_Subdiretorio_2_FTP, [Copia Subdiretorio 3 FTP] = @Copia_Subdiretorio_3_FTP,
[Imprimir Detalhes de Produtos Vendidos Código] = @Imprimir_Detalhes_de_Produtos_Vendidos_Código, [Imprimir Detalhes de Produtos Vendidos Fornecedores] = @Imprimir_Detalhes_de_Produtos_Vendidos_Fornecedores,
[Imprimir Detalhes de Total de Vendas por Setor] = @Imprimir_Detalhes_de_Total_de_Vendas_por_Setor, [Imprimir Detalhes de Comissoes] = @Imprimir_Detalhes_de_Comissoes, [Zerar Numero Cupom] = @Zerar_Numero_Cupom,
[GeraNFeReclassProd] = @GeraNFeReclassProd, [Limite Bloqueio Abertura] = @Limite_Bloqueio_Abertura, [Tipo Bloqueio Abertura] = @Tipo_Bloqueio_Abertura, [GerarArquivoFechamentoMDB] = @GerarArquivoFechamentoMDB
GO
CREATE PROCEDURE [Configuracao_Cartao_Update]
@Cobrar_Consumação bit = NULL,
@Valor_Consumação_Homem varchar(255) = NULL,
@Valor_Consumação_Mulher varchar(255) = NULL,
@Limite_Consumo varchar(255) = NULL,
@Valor_Limite_Homem varchar(255) = NULL,
@Valor_Limite_Mulher decimal(18,4) = NULL,
@Cadastro_de_Portaria int = NULL,
@Necessário_Gerar_Cartões varchar(255) = NULL,
@Ingresso_Obrigatório_Portaria int = NULL,
@Gerar_Cartão_Automático varchar(255) = NULL,
@Liberar_Micro_Terminal varchar(255) = NULL,
@Exibir_Nomes_Recebimento varchar(255) = NULL,
@Bloquear_Cartão_Após_Venda varchar(255) = NULL,
@Cadastrar_Mala_Direta varchar(255) = NULL,
@Não_Cobrar_Serviço_Abaixo_Consumação varchar(255) = NULL,
@Não_Exibir_Total_Cartão bit = NULL,
@Entrar_Mapa_Sem_Perguntar varchar(255) = NULL,
@Entregar_na_Mesa int = NULL,
@Happy_Hour_Inicio varchar(255) = NULL,
@Happy_Hour_Fim varchar(255) = NULL,
@Numeracao_Cartao_Restrita_Inicio varchar(255) = NULL,
@Numeracao_Cartao_Restrita_Fim varchar(255) = NULL,
@Consumação_Individual_por_Cartão varchar(255) = NULL,
@Foto_Portaria int = NULL,
@Enter_Para_Agrupamento varchar(255) = NULL,
@Imprimir_Free_Pass varchar(255) = NULL,
@Palavra_Chave_Free_Pass varchar(255) = NULL,
@RG_Obrigatório_Portaria int = NULL,
@Cobrar_Serviço_Sobre_Consumação_Mínima varchar(255) = NULL,
@Imprimir_Nome_Cliente_no_Ponto_Produção varchar(255) = NULL,
@Cartão_Pré_Pago varchar(255) = NULL,
@Limpar_Cadastro_Portaria_no_Abatimento_Pré_Pago varchar(255) = NULL,
@Imprimir_Conferência_no_Recebimento_Pré_Pago varchar(255) = NULL,
@Busca_Por_Telefone_na_Portaria int = NULL,
@Imprimir_Tickets_1_a_1_Cartao varchar(255) = NULL,
@Happy_Hour_Ativado varchar(255) = NULL,
@Controle_de_Menor_Idade int = NULL
AS
-- the store's one settings row
UPDATE [Configurações Cartão] SET [Cobrar Consumação] = @Cobrar_Consumação, [Valor Consumação Homem] = CAST(NULLIF(REPLACE(@Valor_Consumação_Homem, ',', '.'), '') AS decimal(18,4)), [Valor Consumação Mulher] = CAST(NULLIF(REPLACE(@Valor_Consumação_Mulher, ',', '.'), '') AS decimal(18,4)), [Valor Limite Homem] = CAST(NULLIF(REPLACE(@Valor_Limite_Homem, ',', '.'), '') AS decimal(18,4)), [Cadastro de Portaria] = @Cadastro_de_Portaria, [Necessário Gerar Cartões] = @Necessário_Gerar_Cartões, [Ingresso Obrigatório Portaria] = @Ingresso_Obrigatório_Portaria, [Gerar Cartão Automático] = @Gerar_Cartão_Automático, [Liberar Micro Terminal] = @Liberar_Micro_Terminal, [Exibir Nomes Recebimento] = @Exibir_Nomes_Recebimento, [Bloquear Cartão Após Venda] = @Bloquear_Cartão_Após_Venda, [Cadastrar Mala Direta] = @Cadastrar_Mala_Direta, [Não Cobrar Serviço Abaixo Consumação] = @Não_Cobrar_Serviço_Abaixo_Consumação, [Não Exibir Total Cartão] = @Não_Exibir_Total_Cartão, [Entrar Mapa Sem Perguntar] = @Entrar_Mapa_Sem_Perguntar, [Entregar na Mesa] = @Entregar_na_Mesa, [Happy Hour Inicio] = @Happy_Hour_Inicio, [Happy Hour Fim] = @Happy_Hour_Fim, [Consumação Individual por Cartão] = @Consumação_Individual_por_Cartão, [Foto Portaria] = @Foto_Portaria, [Enter Para Agrupamento] = @Enter_Para_Agrupamento, [Imprimir Free Pass] = @Imprimir_Free_Pass, [Palavra Chave Free Pass] = @Palavra_Chave_Free_Pass, [RG Obrigatório Portaria] = @RG_Obrigatório_Portaria, [Cobrar Serviço Sobre Consumação Mínima] = @Cobrar_Serviço_Sobre_Consumação_Mínima, [Imprimir Nome Cliente no Ponto Produção] = @Imprimir_Nome_Cliente_no_Ponto_Produção, [Cartão Pré Pago] = @Cartão_Pré_Pago, [Limpar Cadastro Portaria no Abatimento Pré Pago] = @Limpar_Cadastro_Portaria_no_Abatimento_Pré_Pago, [Imprimir Conferência no Recebimento Pré Pago] = @Imprimir_Conferência_no_Recebimento_Pré_Pago, [Busca Por Telefone na Portaria] = @Busca_Por_Telefone_na_Portaria, [Happy Hour Ativado] = @Happy_Hour_Ativado, [Limite Consumo] = @Limite_Consumo, [Valor Limite Mulher] = @Valor_Limite_Mulher, [Numeracão Cartão Restrita Inicio] = @Numeracao_Cartao_Restrita_Inicio, [Numeração Cartão Restrita Fim] = @Numeracao_Cartao_Restrita_Fim, [Imprimir Tickets 1 a 1 Cartão] = @Imprimir_Tickets_1_a_1_Cartao, [Controle de Menor Idade] = @Controle_de_Menor_Idade
GO
CREATE PROCEDURE [Configuracao_Compras_Update]
@Email varchar(255) = NULL,
@Nome_do_Email varchar(255) = NULL,
@Servidor_SMTP varchar(255) = NULL,
@Enviar_Pedido_Email bit = NULL,
@Usuario_SMTP varchar(255) = NULL,
@Senha_SMTP varchar(255) = NULL,
@Atualizar_Custo_dos_Produtos_Compostos decimal(18,4) = NULL
AS
UPDATE [Configurações Compras] SET [Nome do Email] = @Nome_do_Email, [Enviar Pedido Email] = @Enviar_Pedido_Email, [Atualizar Custo dos Produtos Compostos] = @Atualizar_Custo_dos_Produtos_Compostos, [e-mail] = @Email, [smtp] = @Servidor_SMTP, [smtp Usuario] = @Usuario_SMTP, [smtp Senha] = @Senha_SMTP
GO
CREATE PROCEDURE [Configuracao_Contas_Update]
@Imprimir_Comprovante_Pagamento varchar(255) = NULL,
@Permitir_Receber_Sem_Imprimir_Produtos varchar(255) = NULL,
@Permitir_Receber_Sem_Imprimir_Conferência varchar(255) = NULL,
@Imprimir_Frase_Serviço_Não_Obrigatório varchar(255) = NULL,
@Imprimir_Produtos_Preço_Zero bit = NULL,
@Exibir_Frações_na_Conta varchar(255) = NULL,
@Fechar_Conta_Operador varchar(255) = NULL,
@Exibir_Todos_Atendentes_na_Conta varchar(255) = NULL,
@Senha_para_Fechar_F6 varchar(255) = NULL,
@Exibir_Tempo_Permanência int = NULL,
@Exibir_Mensagem_Troco varchar(255) = NULL,
@Imprimir_Via_Cliente_Conta_Assinada varchar(255) = NULL,
@Pedir_Dados_Cheque varchar(255) = NULL,
@Imprimir_Divisao_Conta varchar(255) = NULL,
@Número_Pessoas_Padrão_Conta int = NULL,
@Contra_Vale_Obrigatório varchar(255) = NULL,
@Valor_Mínimo_Contra_Vale varchar(255) = NULL,
@Máximo_Valor_Repique varchar(255) = NULL,
@Mensagem_Promocional_Linha_1 varchar(255) = NULL,
@Mensagem_Promocional_Linha_2 varchar(255) = NULL,
@Mensagem_Promocional_Linha_3 varchar(255) = NULL,
@Não_Permitir_Fechamento_F4 varchar(255) = NULL,
@Não_Permitir_Fechamento_F5 varchar(255) = NULL,
@Pedir_Senha_Reabertura_de_Conta varchar(255) = NULL,
@Exibir_Primeiro_Pedido varchar(255) = NULL,
@Imprimir_Tempo_Permanencia varchar(255) = NULL,
@Senha_Para_Receber_Sem_Servico varchar(255) = NULL,
@Asterisco_Recebe varchar(255) = NULL,
@Imprime_Produto_2_Linhas varchar(255) = NULL,
@Imprime_Cupom_Como_Senha_Expandido varchar(255) = NULL,
@Imprime_Observacao_do_Produto varchar(255) = NULL,
@Identifica_Consumidor varchar(255) = NULL,
@Texto_Identifica_Consumidor varchar(255) = NULL,
@Alertar_Repique_Dinheiro varchar(255) = NULL,
@EnderecoProcon varchar(255) = NULL,
@EnderecoAlerj varchar(255) = NULL,
@TelefoneProcon varchar(255) = NULL,
@TelefoneAlerj varchar(255) = NULL,
@PerguntarDesejaImprimirProdutosPontoProducao varchar(255) = NULL,
@ImprimeHoraConferenciaProduto bit = NULL,
@ImprimirValoresConferenciaConta decimal(18,4) = NULL,
@ImprimirSomenteNomeESaldoParaRecebimentoAssinada varchar(255) = NULL
AS
-- the store's one settings row
UPDATE [Configurações Conta] SET [Imprimir Comprovante Pagamento] = @Imprimir_Comprovante_Pagamento, [Permitir Receber Sem Imprimir Produtos] = @Permitir_Receber_Sem_Imprimir_Produtos, [Permitir Receber Sem Imprimir Conferência] = @Permitir_Receber_Sem_Imprimir_Conferência, [Imprimir Frase Serviço Não Obrigatório] = @Imprimir_Frase_Serviço_Não_Obrigatório, [Imprimir Produtos Preço Zero] = @Imprimir_Produtos_Preço_Zero, [Exibir Frações na Conta] = @Exibir_Frações_na_Conta, [Fechar Conta  Operador] = @Fechar_Conta_Operador, [Exibir Todos Atendentes na Conta] = @Exibir_Todos_Atendentes_na_Conta, [Senha para Fechar F6] = @Senha_para_Fechar_F6, [Exibir Tempo Permanência] = @Exibir_Tempo_Permanência, [Exibir Mensagem Troco] = @Exibir_Mensagem_Troco, [Imprimir Via Cliente Conta Assinada] = @Imprimir_Via_Cliente_Conta_Assinada, [Pedir Dados Cheque] = @Pedir_Dados_Cheque, [Contra Vale Obrigatório] = @Contra_Vale_Obrigatório, [Valor Mínimo Contra Vale] = CAST(NULLIF(REPLACE(@Valor_Mínimo_Contra_Vale, ',', '.'), '') AS decimal(18,4)), [Máximo Valor Repique] = CAST(NULLIF(REPLACE(@Máximo_Valor_Repique, ',', '.'), '') AS decimal(18,4)), [Não Permitir Fechamento F4] = @Não_Permitir_Fechamento_F4, [Não Permitir Fechamento F5] = @Não_Permitir_Fechamento_F5, [Pedir Senha Reabertura de Conta] = @Pedir_Senha_Reabertura_de_Conta, [Exibir Primeiro Pedido] = @Exibir_Primeiro_Pedido, [Imprime Produto 2 Linhas] = @Imprime_Produto_2_Linhas, [Imprime Cupom Como Senha Expandido] = @Imprime_Cupom_Como_Senha_Expandido, [Imprime Observacao do Produto] = @Imprime_Observacao_do_Produto, [Texto Identifica Consumidor] = @Texto_Identifica_Consumidor, [Alertar Repique Dinheiro] = @Alertar_Repique_Dinheiro, [PerguntarDesejaImprimirProdutosPontoProducao] = @PerguntarDesejaImprimirProdutosPontoProducao, [ImprimirValoresConferenciaConta] = @ImprimirValoresConferenciaConta, [ImprimirSomenteNomeESaldoParaRecebimentoAssinada] = @ImprimirSomenteNomeESaldoParaRecebimentoAssinada, [Número Pessoas Padrão Conta] = @Número_Pessoas_Padrão_Conta, [Imprimir Divisão Conta] = @Imprimir_Divisao_Conta, [Mensagem Promocional Linha 1] = @Mensagem_Promocional_Linha_1, [Mensagem Promocional Linha 2] = @Mensagem_Promocional_Linha_2, [Mensagem Promocional Linha 3] = @Mensagem_Promocional_Linha_3, [Imprimir Tempo Permanência] = @Imprimir_Tempo_Permanencia, [Senha Para Receber Sem Serviço] = @Senha_Para_Receber_Sem_Servico, [Asterisco Recebe] = @Asterisco_Recebe, [Identifica Consumidor] = @Identifica_Consumidor, [EnderecoProcon] = @EnderecoProcon, [EnderecoAlerj] = @EnderecoAlerj, [TelefoneProcon] = @TelefoneProcon, [TelefoneAlerj] = @TelefoneAlerj, [ImprimeHoraConferenciaProduto] = @ImprimeHoraConferenciaProduto
GO
CREATE PROCEDURE [Configuracao_Controles_Update]
@Não_Usar_Tela_Mesas bit = NULL,
@Não_Usar_Tela_Cartão bit = NULL,
@Não_Usar_Tela_Balcão bit = NULL,
@Não_Usar_Tela_Delivery bit = NULL,
@Controle_de_Fidelidade int = NULL,
@Exibir_Mensagem_Pendura_Bloqueada_Delivery bit = NULL,
@Usar_Busca_de_Cliente_por_Loja bit = NULL,
@Habilita_Copa_4 varchar(255) = NULL,
@Habilita_Copa_5 varchar(255) = NULL,
@Habilita_Copa_6 varchar(255) = NULL,
@Habilita_Copa_7 varchar(255) = NULL,
@Habilita_Copa_8 varchar(255) = NULL,
@Habilita_Copa_9 varchar(255) = NULL,
@Habilita_Copa_10 varchar(255) = NULL,
@Copia_Dados_Local varchar(255) = NULL,
@Fornecedor_Obrigatório_no_Cadastro_de_Produtos varchar(255) = NULL,
@Permitir_Alterar_Preço_Compra_Produto_Composto decimal(18,4) = NULL,
@senha_teclado_virtual int = NULL,
@contabilizar_ticket_medio_produto decimal(18,4) = NULL,
@ticket_medio_na_tela decimal(18,4) = NULL,
@Hora_Inicio_Inventario_SPED varchar(255) = NULL,
@GeraBlocoHMensal varchar(255) = NULL,
@GeraBlocoHFev varchar(255) = NULL,
@Solicitar_Sangria bit = NULL,
@Valor_Sangria varchar(255) = NULL,
@NFe_Reclassificacao_Caixa varchar(255) = NULL,
@Obrigatoriedade_Regiao varchar(255) = NULL,
@Bloqueio_Vendas varchar(255) = NULL,
@Bloqueio_Pedido_Vendas varchar(255) = NULL,
@Bloqueio_Balcao varchar(255) = NULL,
@Antecedencia_Dias_PV varchar(255) = NULL,
@Dias_Antecedencia_PV varchar(255) = NULL,
@Nao_Usar_Orcamento varchar(255) = NULL,
@Nao_Usar_Pedido_Venda varchar(255) = NULL,
@LancarDespedicioCancelamentoItem varchar(255) = NULL,
@BaixarDespedicioFechamentoCaixa bit = NULL,
@Impressao_Cotacao_Vendas_ECF bit = NULL,
@Teclado_Virtual_Para_Buscar_Cliente_Assinada int = NULL,
@Adicionar_Cliente_Assinada_com_Tecla_Enter int = NULL,
@Receber_Com_Enter_telas_Touch varchar(255) = NULL,
@ImprimirBandeiraCartaoNoPagamentoDoCupomFiscal bit = NULL,
@EntradaMercadoriaBaixarXMLNFe varchar(255) = NULL,
@EntradaMercadoriaValidarNFeOnline varchar(255) = NULL
AS
-- the store's one settings row; @Impressao_Cotacao_Vendas_ECF: how a sales quote prints (NULL ask, 0 common printer, 1 ECF)
UPDATE [Configurações Controles] SET [Não Usar Tela Mesas] = @Não_Usar_Tela_Mesas, [Não Usar Tela Cartão] = @Não_Usar_Tela_Cartão, [Não Usar Tela Balcão] = @Não_Usar_Tela_Balcão, [Não Usar Tela Delivery] = @Não_Usar_Tela_Delivery, [Exibir Mensagem Pendura Bloqueada Delivery] = @Exibir_Mensagem_Pendura_Bloqueada_Delivery, [Usar Busca de Cliente por Loja] = @Usar_Busca_de_Cliente_por_Loja, [Copia Dados Local] = @Copia_Dados_Local, [Fornecedor Obrigatório no Cadastro de Produtos] = @Fornecedor_Obrigatório_no_Cadastro_de_Produtos, [Permitir Alterar Preço Compra Produto Composto] = @Permitir_Alterar_Preço_Compra_Produto_Composto, [senha_teclado_virtual] = @senha_teclado_virtual, [contabilizar_ticket_medio_produto] = @contabilizar_ticket_medio_produto, [ticket_medio_na_tela] = @ticket_medio_na_tela, [GeraBlocoHMensal] = @GeraBlocoHMensal, [GeraBlocoHFev] = @GeraBlocoHFev, [Solicitar_Sangria] = @Solicitar_Sangria, [Valor_Sangria] = CAST(NULLIF(REPLACE(@Valor_Sangria, ',', '.'), '') AS decimal(18,4)), [LancarDespedicioCancelamentoItem] = @LancarDespedicioCancelamentoItem, [BaixarDespedicioFechamentoCaixa] = @BaixarDespedicioFechamentoCaixa, [Teclado_Virtual_Para_Buscar_Cliente_Assinada] = @Teclado_Virtual_Para_Buscar_Cliente_Assinada, [Adicionar_Cliente_Assinada_com_Tecla_Enter] = @Adicionar_Cliente_Assinada_com_Tecla_Enter, [Receber_Com_Enter_telas_Touch] = @Receber_Com_Enter_telas_Touch, [ImprimirBandeiraCartaoNoPagamentoDoCupomFiscal] = @ImprimirBandeiraCartaoNoPagamentoDoCupomFiscal, [Controle de Fidelidade] = @Controle_de_Fidelidade, [Habilita Copa 4] = @Habilita_Copa_4, [Habilita Copa 5] = @Habilita_Copa_5, [Habilita Copa 6] = @Habilita_Copa_6, [Habilita Copa 7] = @Habilita_Copa_7, [Habilita Copa 8] = @Habilita_Copa_8, [Habilita Copa 9] = @Habilita_Copa_9, [Habilita Copa 10] = @Habilita_Copa_10, [hora_inicio_inventario_SPED] = CASE WHEN ISNULL(@Hora_Inicio_Inventario_SPED, '') = '' THEN NULL WHEN @Hora_Inicio_Inventario_SPED LIKE '%/%' OR @Hora_Inicio_Inventario_SPED LIKE '%-%' THEN CAST(@Hora_Inicio_Inventario_SPED AS datetime) ELSE CAST('1900-01-01 ' + @Hora_Inicio_Inventario_SPED AS datetime) END, [NFe Reclassificacao Caixa] = @NFe_Reclassificacao_Caixa, [Obrigatoriedade_Regiao] = @Obrigatoriedade_Regiao, [Bloqueio Vendas] = @Bloqueio_Vendas, [Bloqueio Pedido Vendas] = @Bloqueio_Pedido_Vendas, [Bloqueio Balcao] = @Bloqueio_Balcao, [Antecedencia Dias PV] = @Antecedencia_Dias_PV, [Dias Antecedencia PV] = CAST(NULLIF(@Dias_Antecedencia_PV, '') AS int), [Nao Usar Orcamento] = @Nao_Usar_Orcamento, [Nao Usar Pedido Venda] = @Nao_Usar_Pedido_Venda, [Impressao Cotacao Vendas ECF] = @Impressao_Cotacao_Vendas_ECF, [EntradaMercadoriaBaixarXMLNFe] = @EntradaMercadoriaBaixarXMLNFe, [EntradaMercadoriaValidarNFeOnline] = @EntradaMercadoriaValidarNFeOnline
GO
CREATE PROCEDURE [Configuracao_Entregas_Update]
@Taxa_Entrega decimal(18,4) = NULL,
@Taxa_Entrega_Porcentagem decimal(18,4) = NULL,
@Habilitar_Entrega_Programada bit = NULL,
@Imprimir_Dados_Cliente_no_Pedido bit = NULL,
@Imprimir_Cupom_na_Expedição bit = NULL,
@Tempo_Limite_Padrão decimal(18,4) = NULL,
@Muda_Cor_Faltando_Quanto_para_Padrão decimal(18,4) = NULL,
@Muda_Cor_Faltando_Quanto_para_Hora_Combinada decimal(18,4) = NULL,
@Identificador_de_Chamadas varchar(255) = NULL,
@Serial_Identificador varchar(255) = NULL,
@Imprimir_Comprovante_Troco_no_Caixa bit = NULL,
@Usar_Cadastro_de_Ruas_e_CEP bit = NULL,
@Imprimir_Todos_Produtos_no_Relançamento bit = NULL,
@Usar_Controle_de_Tempo_de_Pedidos bit = NULL,
@Nao_Imprimir_Cupom_Entregador varchar(255) = NULL,
@Habilitar_Pedido_em_Espera bit = NULL,
@Pedir_Operador varchar(255) = NULL,
@Quantidade_Taxa_Entrega_Padrao decimal(18,4) = NULL,
@Taxa_de_Entrega_por_Quantidade decimal(18,4) = NULL,
@Usar_Central_de_Entregas bit = NULL,
@Esta_e_a_Central varchar(255) = NULL,
@Numero_Loja_Central int = NULL,
@Alerta_Historico_Cliente varchar(255) = NULL,
@Avisar_Cliente_Inativo bit = NULL,
@Nº_Dias_Cliente_Inativo int = NULL,
@Avisar_Aniversariante_do_Mes int = NULL,
@EP_Sinal_Minimo_Obrigatorio decimal(18,4) = NULL,
@EP_Msg_Cupom_Cliente varchar(255) = NULL,
@Imprimir_Conferencia_Finalizacao bit = NULL,
@Imprimir_Conferencia_Expedicao_Pedido bit = NULL
AS
-- the store's one settings row
UPDATE [Configurações Entrega] SET [Taxa Entrega Porcentagem] = @Taxa_Entrega_Porcentagem, [Habilitar Entrega Programada] = @Habilitar_Entrega_Programada, [Imprimir Dados Cliente no Pedido] = @Imprimir_Dados_Cliente_no_Pedido, [Imprimir Cupom na Expedição] = @Imprimir_Cupom_na_Expedição, [Tempo Limite Padrão] = @Tempo_Limite_Padrão, [Muda Cor Faltando Quanto para Padrão] = @Muda_Cor_Faltando_Quanto_para_Padrão, [Muda Cor Faltando Quanto para Hora Combinada] = @Muda_Cor_Faltando_Quanto_para_Hora_Combinada, [Imprimir Comprovante Troco no Caixa] = @Imprimir_Comprovante_Troco_no_Caixa, [Usar Cadastro de Ruas e CEP] = @Usar_Cadastro_de_Ruas_e_CEP, [Imprimir Todos Produtos no Relançamento] = @Imprimir_Todos_Produtos_no_Relançamento, [Usar Controle de Tempo de Pedidos] = @Usar_Controle_de_Tempo_de_Pedidos, [Habilitar Pedido em Espera] = @Habilitar_Pedido_em_Espera, [Taxa de Entrega por Quantidade] = @Taxa_de_Entrega_por_Quantidade, [Usar Central de Entregas] = @Usar_Central_de_Entregas, [Alerta Historico Cliente] = @Alerta_Historico_Cliente, [Avisar Cliente Inativo] = @Avisar_Cliente_Inativo, [Avisar Aniversariante do Mes] = @Avisar_Aniversariante_do_Mes, [Imprimir_Conferencia_Finalizacao] = @Imprimir_Conferencia_Finalizacao, [Imprimir_Conferencia_Expedicao_Pedido] = @Imprimir_Conferencia_Expedicao_Pedido, [Taxa Entrega] = @Taxa_Entrega, [Identificador de Chamadas] = @Identificador_de_Chamadas, [Serial Identificador] = @Serial_Identificador, [Não Imprimir Cupom Entregador] = @Nao_Imprimir_Cupom_Entregador, [Pedir Operador] = @Pedir_Operador, [Quantidade Taxa Entrega Padrao] = @Quantidade_Taxa_Entrega_Padrao, [Esta é a Central] = @Esta_e_a_Central, [EP_SINAL_MINIMO_OBRIGATORIO] = @EP_Sinal_Minimo_Obrigatorio, [EP_MSG_CUPOM_CLIENTE] = @EP_Msg_Cupom_Cliente, [Numero Loja Central] = @Numero_Loja_Central, [Nº Dias Cliente Inativo] = @Nº_Dias_Cliente_Inativo
GO
CREATE PROCEDURE [Configuracao_Entregas_Update_Servidor]
@Tempo_Entrega_Padrão varchar(255) = NULL,
@Numero_de_Pedidos_Entregue_no_Tempo_Padrão int = NULL,
@Tempo_Adicional_para_Pedidos varchar(255) = NULL
AS
-- the store's one settings row
UPDATE [Configurações Entrega] SET [Tempo Entrega Padrão] = @Tempo_Entrega_Padrão, [Tempo Adicional para Pedidos] = @Tempo_Adicional_para_Pedidos, [Numero de Pedidos Entregue no Tempo Padrão] = @Numero_de_Pedidos_Entregue_no_Tempo_Padrão
GO
CREATE PROCEDURE [Configuracao_Geral_Update]
@Nº_Loja varchar(255) = NULL,
@Bairro varchar(255) = NULL,
@DDD varchar(255) = NULL,
@País varchar(255) = NULL,
@multilojas varchar(255) = NULL,
@Pedir_Dados_Consumidor_ECF varchar(255) = NULL,
@Email varchar(255) = NULL,
@ConcessaoDF varchar(255) = NULL,
@EnderecoCliFinalNaNfeRetornoConsignacao varchar(255) = NULL,
@EnderecoCliFinalNaNfeRetornoComodato varchar(255) = NULL
AS
-- the store's one settings row; @multilojas 1 (the developer's mode, MinhaConfiguracao): the store number itself may change
UPDATE [Configurações Geral] SET [Bairro] = @Bairro, [DDD] = @DDD, [País] = @País, [Pedir Dados Consumidor ECF] = @Pedir_Dados_Consumidor_ECF, [Email] = @Email, [ConcessaoDF] = @ConcessaoDF, [EnderecoCliFinalNaNfeRetornoConsignacao] = @EnderecoCliFinalNaNfeRetornoConsignacao, [EnderecoCliFinalNaNfeRetornoComodato] = @EnderecoCliFinalNaNfeRetornoComodato, [Nº Loja] = CASE WHEN @multilojas = 1 OR [Nº Loja] IS NULL THEN @Nº_Loja ELSE [Nº Loja] END
GO
CREATE PROCEDURE [Configuracao_Monitor_Update]
@Imprimir_Monitor_Mesa bit = NULL,
@Imprimir_Monitor_Mesa_Bar bit = NULL,
@Imprimir_Monitor_Mesa_Copa bit = NULL,
@Monitor_Imprimir_Mesa_Copa2 varchar(255) = NULL,
@Monitor_Imprimir_Mesa_Copa3 varchar(255) = NULL,
@Imprimir_Monitor_Mesa_Cozinha bit = NULL,
@Imprimir_Monitor_Mesa_Nenhum bit = NULL,
@Imprimir_Monitor_Cartao bit = NULL,
@Imprimir_Monitor_Cartao_Bar bit = NULL,
@Imprimir_Monitor_Cartao_Copa bit = NULL,
@Monitor_Imprimir_Cartao_Copa2 varchar(255) = NULL,
@Monitor_Imprimir_Cartao_Copa3 varchar(255) = NULL,
@Imprimir_Monitor_Cartao_Cozinha bit = NULL,
@Imprimir_Monitor_Cartao_Nenhum bit = NULL,
@Imprimir_Monitor_Balcao bit = NULL,
@Imprimir_Monitor_Balcao_Bar bit = NULL,
@Imprimir_Monitor_Balcao_Copa bit = NULL,
@Monitor_Imprimir_Balcao_Copa2 varchar(255) = NULL,
@Monitor_Imprimir_Balcao_Copa3 varchar(255) = NULL,
@Imprimir_Monitor_Balcao_Cozinha bit = NULL,
@Imprimir_Monitor_Balcao_Nenhum bit = NULL,
@Imprimir_Monitor_Entrega bit = NULL,
@Imprimir_Monitor_Entrega_Bar bit = NULL,
@Imprimir_Monitor_Entrega_Copa bit = NULL,
@Monitor_Imprimir_Entrega_Copa2 varchar(255) = NULL,
@Monitor_Imprimir_Entrega_Copa3 varchar(255) = NULL,
@Imprimir_Monitor_Entrega_Cozinha bit = NULL,
@Imprimir_Monitor_Entrega_Nenhum bit = NULL,
@Monitor_Imprimir_Mesa_Copa4 varchar(255) = NULL,
@Monitor_Imprimir_Mesa_Copa5 varchar(255) = NULL,
@Monitor_Imprimir_Mesa_Copa6 varchar(255) = NULL,
@Monitor_Imprimir_Mesa_Copa7 varchar(255) = NULL,
@Monitor_Imprimir_Mesa_Copa8 varchar(255) = NULL,
@Monitor_Imprimir_Mesa_Copa9 varchar(255) = NULL,
@Monitor_Imprimir_Mesa_Copa10 varchar(255) = NULL,
@Monitor_Imprimir_Cartao_Copa4 varchar(255) = NULL,
@Monitor_Imprimir_Cartao_Copa5 varchar(255) = NULL,
@Monitor_Imprimir_Cartao_Copa6 varchar(255) = NULL,
@Monitor_Imprimir_Cartao_Copa7 varchar(255) = NULL,
@Monitor_Imprimir_Cartao_Copa8 varchar(255) = NULL,
@Monitor_Imprimir_Cartao_Copa9 varchar(255) = NULL,
@Monitor_Imprimir_Cartao_Copa10 varchar(255) = NULL,
@Monitor_Imprimir_Balcao_Copa4 varchar(255) = NULL,
@Monitor_Imprimir_Balcao_Copa5 varchar(255) = NULL,
@Monitor_Imprimir_Balcao_Copa6 varchar(255) = NULL,
@Monitor_Imprimir_Balcao_Copa7 varchar(255) = NULL,
@Monitor_Imprimir_Balcao_Copa8 varchar(255) = NULL,
@Monitor_Imprimir_Balcao_Copa9 varchar(255) = NULL,
@Monitor_Imprimir_Balcao_Copa10 varchar(255) = NULL,
@Monitor_Imprimir_Entrega_Copa4 varchar(255) = NULL,
@Monitor_Imprimir_Entrega_Copa5 varchar(255) = NULL,
@Monitor_Imprimir_Entrega_Copa6 varchar(255) = NULL,
@Monitor_Imprimir_Entrega_Copa7 varchar(255) = NULL,
@Monitor_Imprimir_Entrega_Copa8 varchar(255) = NULL,
@Monitor_Imprimir_Entrega_Copa9 varchar(255) = NULL,
@Monitor_Imprimir_Entrega_Copa10 varchar(255) = NULL,
@Bar decimal(18,4) = NULL,
@Cozinha decimal(18,4) = NULL,
@Nenhum decimal(18,4) = NULL,
@Copa decimal(18,4) = NULL,
@Copa2 decimal(18,4) = NULL,
@Copa3 decimal(18,4) = NULL,
@Copa4 decimal(18,4) = NULL,
@Copa5 decimal(18,4) = NULL,
@Copa6 decimal(18,4) = NULL,
@Copa7 decimal(18,4) = NULL,
@Copa8 decimal(18,4) = NULL,
@Copa9 decimal(18,4) = NULL,
@Copa10 decimal(18,4) = NULL,
@Bar_S decimal(18,4) = NULL,
@Cozinha_S decimal(18,4) = NULL,
@Nenhum_S decimal(18,4) = NULL,
@Copa_S decimal(18,4) = NULL,
@Copa2_S decimal(18,4) = NULL,
@Copa3_S decimal(18,4) = NULL,
@Copa4_S decimal(18,4) = NULL,
@Copa5_S decimal(18,4) = NULL,
@Copa6_S decimal(18,4) = NULL,
@Copa7_S decimal(18,4) = NULL,
@Copa8_S decimal(18,4) = NULL,
@Copa9_S decimal(18,4) = NULL,
@Copa10_S decimal(18,4) = NULL
AS
UPDATE [Configurações Monitor] SET [Imprimir Monitor Mesa] = @Imprimir_Monitor_Mesa, [Imprimir Monitor Mesa Bar] = @Imprimir_Monitor_Mesa_Bar, [Imprimir Monitor Mesa Copa] = @Imprimir_Monitor_Mesa_Copa, [Imprimir Monitor Mesa Cozinha] = @Imprimir_Monitor_Mesa_Cozinha, [Imprimir Monitor Mesa Nenhum] = @Imprimir_Monitor_Mesa_Nenhum, [Imprimir Monitor Cartao] = @Imprimir_Monitor_Cartao, [Imprimir Monitor Cartao Bar] = @Imprimir_Monitor_Cartao_Bar, [Imprimir Monitor Cartao Copa] = @Imprimir_Monitor_Cartao_Copa, [Imprimir Monitor Cartao Cozinha] = @Imprimir_Monitor_Cartao_Cozinha, [Imprimir Monitor Cartao Nenhum] = @Imprimir_Monitor_Cartao_Nenhum, [Imprimir Monitor Balcao] = @Imprimir_Monitor_Balcao, [Imprimir Monitor Balcao Bar] = @Imprimir_Monitor_Balcao_Bar, [Imprimir Monitor Balcao Copa] = @Imprimir_Monitor_Balcao_Copa, [Imprimir Monitor Balcao Cozinha] = @Imprimir_Monitor_Balcao_Cozinha, [Imprimir Monitor Balcao Nenhum] = @Imprimir_Monitor_Balcao_Nenhum, [Imprimir Monitor Entrega] = @Imprimir_Monitor_Entrega, [Imprimir Monitor Entrega Bar] = @Imprimir_Monitor_Entrega_Bar, [Imprimir Monitor Entrega Copa] = @Imprimir_Monitor_Entrega_Copa, [Imprimir Monitor Entrega Cozinha] = @Imprimir_Monitor_Entrega_Cozinha, [Imprimir Monitor Entrega Nenhum] = @Imprimir_Monitor_Entrega_Nenhum, [Bar] = @Bar, [Cozinha] = @Cozinha, [Nenhum] = @Nenhum, [Copa] = @Copa, [Copa2] = @Copa2, [Copa3] = @Copa3, [Copa4] = @Copa4, [Copa5] = @Copa5, [Copa6] = @Copa6, [Copa7] = @Copa7, [Copa8] = @Copa8, [Copa9] = @Copa9, [Copa10] = @Copa10, [Bar S] = @Bar_S, [Cozinha S] = @Cozinha_S, [Nenhum S] = @Nenhum_S, [Copa S] = @Copa_S, [Copa2 S] = @Copa2_S, [Copa3 S] = @Copa3_S, [Copa4 S] = @Copa4_S, [Copa5 S] = @Copa5_S, [Copa6 S] = @Copa6_S, [Copa7 S] = @Copa7_S, [Copa8 S] = @Copa8_S, [Copa9 S] = @Copa9_S, [Copa10 S] = @Copa10_S, [Imprimir Monitor Mesa Copa 2] = @Monitor_Imprimir_Mesa_Copa2, [Imprimir Monitor Mesa Copa 3] = @Monitor_Imprimir_Mesa_Copa3, [Imprimir Monitor Cartao Copa 2] = @Monitor_Imprimir_Cartao_Copa2, [Imprimir Monitor Cartao Copa 3] = @Monitor_Imprimir_Cartao_Copa3, [Imprimir Monitor Balcao Copa 2] = @Monitor_Imprimir_Balcao_Copa2, [Imprimir Monitor Balcao Copa 3] = @Monitor_Imprimir_Balcao_Copa3, [Imprimir Monitor Entrega Copa 2] = @Monitor_Imprimir_Entrega_Copa2, [Imprimir Monitor Entrega Copa 3] = @Monitor_Imprimir_Entrega_Copa3, [Imprimir Monitor Mesa Copa 4] = @Monitor_Imprimir_Mesa_Copa4, [Imprimir Monitor Mesa Copa 5] = @Monitor_Imprimir_Mesa_Copa5, [Imprimir Monitor Mesa Copa 6] = @Monitor_Imprimir_Mesa_Copa6, [Imprimir Monitor Mesa Copa 7] = @Monitor_Imprimir_Mesa_Copa7, [Imprimir Monitor Mesa Copa 8] = @Monitor_Imprimir_Mesa_Copa8, [Imprimir Monitor Mesa Copa 9] = @Monitor_Imprimir_Mesa_Copa9, [Imprimir Monitor Mesa Copa 10] = @Monitor_Imprimir_Mesa_Copa10, [Imprimir Monitor Cartao Copa 4] = @Monitor_Imprimir_Cartao_Copa4, [Imprimir Monitor Cartao Copa 5] = @Monitor_Imprimir_Cartao_Copa5, [Imprimir Monitor Cartao Copa 6] = @Monitor_Imprimir_Cartao_Copa6, [Imprimir Monitor Cartao Copa 7] = @Monitor_Imprimir_Cartao_Copa7, [Imprimir Monitor Cartao Copa 8] = @Monitor_Imprimir_Cartao_Copa8, [Imprimir Monitor Cartao Copa 9] = @Monitor_Imprimir_Cartao_Copa9, [Imprimir Monitor Cartao Copa 10] = @Monitor_Imprimir_Cartao_Copa10, [Imprimir Monitor Balcao Copa 4] = @Monitor_Imprimir_Balcao_Copa4, [Imprimir Monitor Balcao Copa 5] = @Monitor_Imprimir_Balcao_Copa5, [Imprimir Monitor Balcao Copa 6] = @Monitor_Imprimir_Balcao_Copa6, [Imprimir Monitor Balcao Copa 7] = @Monitor_Imprimir_Balcao_Copa7, [Imprimir Monitor Balcao Copa 8] = @Monitor_Imprimir_Balcao_Copa8, [Imprimir Monitor Balcao Copa 9] = @Monitor_Imprimir_Balcao_Copa9, [Imprimir Monitor Balcao Copa 10] = @Monitor_Imprimir_Balcao_Copa10, [Imprimir Monitor Entrega Copa 4] = @Monitor_Imprimir_Entrega_Copa4, [Imprimir Monitor Entrega Copa 5] = @Monitor_Imprimir_Entrega_Copa5, [Imprimir Monitor Entrega Copa 6] = @Monitor_Imprimir_Entrega_Copa6, [Imprimir Monitor Entrega Copa 7] = @Monitor_Imprimir_Entrega_Copa7, [Imprimir Monitor Entrega Copa 8] = @Monitor_Imprimir_Entrega_Copa8, [Imprimir Monitor Entrega Copa 9] = @Monitor_Imprimir_Entrega_Copa9, [Imprimir Monitor Entrega Copa 10] = @Monitor_Imprimir_Entrega_Copa10
GO
CREATE PROCEDURE [Configuracao_Multilojas_Update]
@MultiLojas_Gerar_Contas_Pagar_Transferencia_Mercadoria varchar(255) = NULL,
@MultiLojas_Importar_Tabela_Cartao_Ocorrencia decimal(18,4) = NULL,
@Importar_Tabela_Comissao varchar(255) = NULL,
@Importar_Tabela_Desconto varchar(255) = NULL,
@Importar_Tabela_Produto varchar(255) = NULL,
@Importar_Tabela_Contra_Vale_Emitido int = NULL,
@Importar_Tabela_Conciliacao_de_Caixa int = NULL,
@Importar_Tabela_Cartoes_Ocorrencias varchar(255) = NULL,
@Importar_Tabela_Cartoes_Pagos varchar(255) = NULL,
@Importar_Tabela_Conta_Cancelada bit = NULL,
@Importar_Tabela_Pedido_Cancelado bit = NULL,
@Importar_Tabela_Conta_Corrente_Assinada int = NULL,
@Importar_Tabela_Livro_Fiscal int = NULL,
@Importar_Tabela_Conta_Reimpressa int = NULL,
@Importar_Tabela_Giro_de_Mesa int = NULL,
@Importar_Tabela_Transferencia_Mesa int = NULL,
@MultiLojas_Nao_Importar_Preco_Venda_Estoque decimal(18,4) = NULL,
@Nao_Importar_Tributos varchar(255) = NULL,
@Nao_Importar_Local_Impressao varchar(255) = NULL,
@Bloquear_Cadastro_de_Ruas_e_CEP varchar(255) = NULL,
@MultiLojas_Importar_Importar_Ponto_Cliente int = NULL,
@Importar_Tabela_Sangrias varchar(255) = NULL,
@Importar_Tabela_Mapa_Resumo int = NULL,
@MultiLojas_Atualiza_Preco_Compra_Tranferencia decimal(18,4) = NULL,
@Nao_Importar_Adicionais varchar(255) = NULL,
@Nao_Importar_Promocoes varchar(255) = NULL,
@Nao_Importar_Ordenacao_Touch varchar(255) = NULL,
@Nao_Importar_Mais_Vendidos varchar(255) = NULL,
@Cadastro_Produtos_Não_Importar_Fornecedor int = NULL,
@Cadastro_Produtos_Não_Importar_Codigo_Referencia int = NULL,
@Cadastro_Produtos_Não_Importar_Nao_Exibir_Cardapio int = NULL,
@Multilojas_ReplicaLoja int = NULL,
@Multilojas_ReplicaMix varchar(255) = NULL,
@EmailNotificacao varchar(255) = NULL,
@EmailNotificacaoRemetente varchar(255) = NULL,
@EmailNotificacaoSenha varchar(255) = NULL,
@EmailNotificacaoServidor varchar(255) = NULL,
@EmailNotificacaoPorta varchar(255) = NULL,
@EmailNotificacaoSSL varchar(255) = NULL,
@MultiLojas_ReplicarCadastro varchar(255) = NULL
AS
UPDATE [Configurações Multilojas] SET [MultiLojas Gerar Contas Pagar Transferencia Mercadoria] = @MultiLojas_Gerar_Contas_Pagar_Transferencia_Mercadoria, [MultiLojas Importar Tabela Cartao Ocorrencia] = @MultiLojas_Importar_Tabela_Cartao_Ocorrencia, [Importar Tabela Contra Vale Emitido] = @Importar_Tabela_Contra_Vale_Emitido, [Importar Tabela Conciliacao de Caixa] = @Importar_Tabela_Conciliacao_de_Caixa, [Importar Tabela Conta Cancelada] = @Importar_Tabela_Conta_Cancelada, [Importar Tabela Pedido Cancelado] = @Importar_Tabela_Pedido_Cancelado, [Importar Tabela Conta Corrente Assinada] = @Importar_Tabela_Conta_Corrente_Assinada, [Importar Tabela Livro Fiscal] = @Importar_Tabela_Livro_Fiscal, [Importar Tabela Conta Reimpressa] = @Importar_Tabela_Conta_Reimpressa, [Importar Tabela Giro de Mesa] = @Importar_Tabela_Giro_de_Mesa, [Importar Tabela Transferencia Mesa] = @Importar_Tabela_Transferencia_Mesa, [MultiLojas Nao Importar Preco Venda Estoque] = @MultiLojas_Nao_Importar_Preco_Venda_Estoque, [Bloquear Cadastro de Ruas e CEP] = @Bloquear_Cadastro_de_Ruas_e_CEP, [MultiLojas Importar Importar Ponto Cliente] = @MultiLojas_Importar_Importar_Ponto_Cliente, [Importar Tabela Mapa Resumo] = @Importar_Tabela_Mapa_Resumo, [MultiLojas Atualiza Preco Compra Tranferencia] = @MultiLojas_Atualiza_Preco_Compra_Tranferencia, [Cadastro Produtos Não Importar Fornecedor] = @Cadastro_Produtos_Não_Importar_Fornecedor, [Cadastro Produtos Não Importar Codigo Referencia] = @Cadastro_Produtos_Não_Importar_Codigo_Referencia, [Cadastro Produtos Não Importar Nao Exibir Cardapio] = @Cadastro_Produtos_Não_Importar_Nao_Exibir_Cardapio, [Multilojas ReplicaLoja] = @Multilojas_ReplicaLoja, [Multilojas ReplicaMix] = @Multilojas_ReplicaMix, [EmailNotificacao] = @EmailNotificacao, [EmailNotificacaoRemetente] = @EmailNotificacaoRemetente, [EmailNotificacaoSenha] = @EmailNotificacaoSenha, [EmailNotificacaoServidor] = @EmailNotificacaoServidor, [EmailNotificacaoPorta] = @EmailNotificacaoPorta, [EmailNotificacaoSSL] = @EmailNotificacaoSSL, [MultiLojas ReplicarCadastro] = @MultiLojas_ReplicarCadastro, [Importar Tabela Comissao] = @Importar_Tabela_Comissao, [Importar Tabela Desconto] = @Importar_Tabela_Desconto, [Importar Tabela Produto] = @Importar_Tabela_Produto, [Importar Tabela Cartoes Ocorrencias] = @Importar_Tabela_Cartoes_Ocorrencias, [Importar Tabela Cartoes Pagos] = @Importar_Tabela_Cartoes_Pagos, [Cadastro Produtos Não Importar Tributos] = @Nao_Importar_Tributos, [Cadastro Produtos Não Importar Local Impressão] = @Nao_Importar_Local_Impressao, [Importar Tabela Sangrias] = @Importar_Tabela_Sangrias, [Cadastro Produtos Não Importar Adicionais] = @Nao_Importar_Adicionais, [Cadastro Produtos Não Importar Promoções] = @Nao_Importar_Promocoes, [Cadastro Produtos Não Importar Ordenação Touch] = @Nao_Importar_Ordenacao_Touch, [Cadastro Produtos Não Importar Mais Vendidos] = @Nao_Importar_Mais_Vendidos
GO
CREATE PROCEDURE [Configuracao_Perifericos_Update]
@Imprimir_Conferência_Produtos varchar(255) = NULL,
@Não_Imprimir_Código_Interno_Cupom int = NULL,
@Modelo_ECF varchar(255) = NULL,
@Serie_ECF varchar(255) = NULL,
@Modelo_Gaveta varchar(255) = NULL,
@Controle_Abertura_Gaveta int = NULL,
@Modelo_Display_Torre_Cliente varchar(255) = NULL,
@Serial_Display_Torre_Cliente varchar(255) = NULL,
@Modelo_PinPad_Pendura varchar(255) = NULL,
@Modelo_Etiqueta_Balança varchar(255) = NULL,
@Caminho_TEF_Discado varchar(255) = NULL,
@Caminho_TEF_Dedicado varchar(255) = NULL,
@Número_Vias_TEF int = NULL,
@Dividir_Vários_Cupons_Para_Cartão_Crédito varchar(255) = NULL,
@Serial_PinPad_Pendura varchar(255) = NULL,
@ECF_Restaurante varchar(255) = NULL,
@Balança_Porta_Serial varchar(255) = NULL,
@Balança_Bits_por_Segundo varchar(255) = NULL,
@Balança_Paridade varchar(255) = NULL,
@Balança_Bits_de_Dados varchar(255) = NULL,
@Balança_Bits_de_Parada varchar(255) = NULL,
@Senha_Abertura_Gaveta varchar(255) = NULL,
@Porta_ECF varchar(255) = NULL,
@multilojas varchar(255) = NULL,
@Caminho_TEF_Hipercard varchar(255) = NULL,
@GECF_Remoto varchar(255) = NULL,
@TEF_Dedicado varchar(255) = NULL,
@Balanca_Protocolo varchar(255) = NULL,
@IPServidorTEF varchar(255) = NULL,
@CodigoEmpresaTEF varchar(255) = NULL,
@CaminhoArquivoIntegracaoCatraca text = NULL,
@MascaraIntegracaoCatraca varchar(255) = NULL,
@RecebimentoComanda varchar(255) = NULL,
@ImprimirRelatoriosImpressoraCaixa bit = NULL
AS
-- the store's one settings row
-- unused: @multilojas (the developer's mode the screen computes (MinhaConfiguracao); the values it sends are written alike)
UPDATE [Configurações Periféricos] SET [Imprimir Conferência Produtos] = @Imprimir_Conferência_Produtos, [Não Imprimir Código Interno Cupom] = @Não_Imprimir_Código_Interno_Cupom, [Modelo ECF] = @Modelo_ECF, [Modelo Gaveta] = @Modelo_Gaveta, [Serial Display Torre Cliente] = @Serial_Display_Torre_Cliente, [Modelo PinPad Pendura] = @Modelo_PinPad_Pendura, [Modelo Etiqueta Balança] = @Modelo_Etiqueta_Balança, [Caminho TEF Discado] = @Caminho_TEF_Discado, [Dividir Vários Cupons Para Cartão Crédito] = @Dividir_Vários_Cupons_Para_Cartão_Crédito, [Serial PinPad Pendura] = @Serial_PinPad_Pendura, [Balança Porta Serial] = @Balança_Porta_Serial, [Balança Bits por Segundo] = @Balança_Bits_por_Segundo, [Balança Paridade] = @Balança_Paridade, [Balança Bits de Dados] = @Balança_Bits_de_Dados, [Balança Bits de Parada] = @Balança_Bits_de_Parada, [Senha Abertura Gaveta] = @Senha_Abertura_Gaveta, [Caminho TEF Hipercard] = @Caminho_TEF_Hipercard, [IPServidorTEF] = @IPServidorTEF, [CaminhoArquivoIntegracaoCatraca] = @CaminhoArquivoIntegracaoCatraca, [MascaraIntegracaoCatraca] = @MascaraIntegracaoCatraca, [RecebimentoComanda] = @RecebimentoComanda, [ImprimirRelatoriosImpressoraCaixa] = @ImprimirRelatoriosImpressoraCaixa, [Série ECF] = @Serie_ECF, [Modelo Display Torre Cliente] = @Modelo_Display_Torre_Cliente, [Caminho TEF Dedicado] = @Caminho_TEF_Dedicado, [ECF Restaurante] = @ECF_Restaurante, [Porta ECF] = @Porta_ECF, [G-ECF Remoto] = @GECF_Remoto, [TEF Dedicado] = @TEF_Dedicado, [BalancaProtoloco] = @Balanca_Protocolo, [Controle Abertura Gaveta] = @Controle_Abertura_Gaveta, [Número Vias TEF] = @Número_Vias_TEF, [CodigoEmpresaTEF] = @CodigoEmpresaTEF
GO
CREATE PROCEDURE [Configuracao_Usuarios_Inserir]
@Codigo float = NULL,
@Operador varchar(255) = NULL,
@DataAtualizacao datetime = NULL,
@Caixa int = NULL
AS
INSERT INTO [Configurações Usuarios] ([Codigo], [Operador], [Data Atualização], [Caixa]) VALUES (@Codigo, @Operador, @DataAtualizacao, @Caixa)
GO
CREATE PROCEDURE [Configuracao_Vendas_Update]
@Cobrar_Serviço bit = NULL,
@Valor_Serviço varchar(255) = NULL,
@Pedir_Atendente varchar(255) = NULL,
@Usar_Leitor_Codigo_Barras varchar(255) = NULL,
@Cobrar_Frações_Pelo_Preço_Maior decimal(18,4) = NULL,
@Senha_Para_Cancelamentos varchar(255) = NULL,
@Enter_Para_Cardápio varchar(255) = NULL,
@Não_Imprimir_Produtos_F3 varchar(255) = NULL,
@Imprimir_Cabecalho_Nos_Pedidos varchar(255) = NULL,
@Ocultar_Detalhes_Mapa varchar(255) = NULL,
@Bloquear_Enter_Para_Mapa varchar(255) = NULL,
@Controle_de_Tablita int = NULL,
@Nao_Arredondar_Um_Terco_Relatorios varchar(255) = NULL,
@Numero_Dias_Conta_Assinada varchar(255) = NULL,
@Numeracao_Mesa_Restrita_Inicio varchar(255) = NULL,
@Numeracao_Mesa_Restrita_Fim varchar(255) = NULL,
@Baixar_Estoque_On_Line varchar(255) = NULL,
@Busca_Padrão_Pendura varchar(255) = NULL,
@Senha_Para_Conta_Assinada varchar(255) = NULL,
@Senha_Para_Cortesia varchar(255) = NULL,
@Texto_Serviço varchar(255) = NULL,
@Checar_Importação_Tabela_Produtos int = NULL,
@Checar_Importação_Clientes int = NULL,
@Usar_Observações_por_Subgrupo varchar(255) = NULL,
@Cortesia_Exclusiva varchar(255) = NULL,
@Imprimir_Comprovante_Transferencia_Mesa varchar(255) = NULL,
@Imprimir_Comprovante_Transferencia_Item varchar(255) = NULL,
@Pedir_Senha_para_Transferência_de_Item varchar(255) = NULL,
@Procurar_Observacao_Pelo_Codigo varchar(255) = NULL,
@Checar_Importacao_Funcionarios varchar(255) = NULL,
@Tecla_de_Atalho_sem_Quantidade decimal(18,4) = NULL,
@Não_Carrega_Ultimo_Atendente varchar(255) = NULL,
@Pede_Senha_do_Atendente varchar(255) = NULL,
@Trazer_Itens_Como_Transferidos varchar(255) = NULL,
@Imprimir_Comprovante_Cancelamento_F9 varchar(255) = NULL,
@Aplicar_Desconto_Padrão_Somente_Subtotal decimal(18,4) = NULL,
@Optar_Por_Repique varchar(255) = NULL,
@RS_Obriga_ID_Consumidor int = NULL,
@PedirSomenteCPF varchar(255) = NULL,
@GravarServicoComoProduto varchar(255) = NULL,
@ImpressaoPendente varchar(255) = NULL
AS
-- the store's one settings row
UPDATE [Configurações Vendas] SET [Cobrar Serviço] = @Cobrar_Serviço, [Valor Serviço] = CAST(NULLIF(REPLACE(@Valor_Serviço, ',', '.'), '') AS decimal(18,4)), [Pedir Atendente] = @Pedir_Atendente, [Cobrar Frações Pelo Preço Maior] = @Cobrar_Frações_Pelo_Preço_Maior, [Enter Para Cardápio] = @Enter_Para_Cardápio, [Não Imprimir Produtos F3] = @Não_Imprimir_Produtos_F3, [Ocultar Detalhes Mapa] = @Ocultar_Detalhes_Mapa, [Bloquear Enter Para Mapa] = @Bloquear_Enter_Para_Mapa, [Baixar Estoque On Line] = @Baixar_Estoque_On_Line, [Busca Padrão Pendura] = @Busca_Padrão_Pendura, [Senha Para Cortesia] = @Senha_Para_Cortesia, [Texto Serviço] = @Texto_Serviço, [Checar Importação Tabela Produtos] = @Checar_Importação_Tabela_Produtos, [Checar Importação Clientes] = @Checar_Importação_Clientes, [Usar Observações por Subgrupo] = @Usar_Observações_por_Subgrupo, [Imprimir Comprovante de Transferência de Mesa/Cartão] = @Imprimir_Comprovante_Transferencia_Mesa, [Pedir Senha para Transferência de Item] = @Pedir_Senha_para_Transferência_de_Item, [Tecla de Atalho sem Quantidade] = @Tecla_de_Atalho_sem_Quantidade, [Não Carrega Ultimo Atendente] = @Não_Carrega_Ultimo_Atendente, [Pede Senha do Atendente] = @Pede_Senha_do_Atendente, [Trazer Itens Como Transferidos] = @Trazer_Itens_Como_Transferidos, [Imprimir Comprovante Cancelamento F9] = @Imprimir_Comprovante_Cancelamento_F9, [Aplicar Desconto Padrão Somente Subtotal] = @Aplicar_Desconto_Padrão_Somente_Subtotal, [Optar Por Repique] = @Optar_Por_Repique, [RS_Obriga_ID_Consumidor] = @RS_Obriga_ID_Consumidor, [PedirSomenteCPF] = @PedirSomenteCPF, [GravarServicoComoProduto] = @GravarServicoComoProduto, [ImpressaoPendente] = @ImpressaoPendente, [Controle de Tablita] = @Controle_de_Tablita, [Usar Leitor Código Barras] = @Usar_Leitor_Codigo_Barras, [Senha Para Cancelamentos] = @Senha_Para_Cancelamentos, [Imprimir Cabeçalho Nos Pedidos] = @Imprimir_Cabecalho_Nos_Pedidos, [Não Arrendondar 1/3 Relatórios] = @Nao_Arredondar_Um_Terco_Relatorios, [Número Dias Conta Assinada] = @Numero_Dias_Conta_Assinada, [Numeração Mesa Restrita Inicio] = @Numeracao_Mesa_Restrita_Inicio, [Numeração Mesa Restrita Fim] = @Numeracao_Mesa_Restrita_Fim, [Senha Para Conta Assinada] = @Senha_Para_Conta_Assinada, [Cortesia Exclusiva] = @Cortesia_Exclusiva, [Imprimir Comprovante de Transferência de Item] = @Imprimir_Comprovante_Transferencia_Item, [Procurar Observação Pelo Código] = @Procurar_Observacao_Pelo_Codigo, [Checar Importação Funcionários] = @Checar_Importacao_Funcionarios
GO
CREATE PROCEDURE [Configuracoes_Balcao_Seleciona]
AS
SELECT * FROM [Configurações Balcao]
GO
CREATE PROCEDURE [Configuracoes_Boqueta_Seleciona]
AS
SELECT * FROM [Configurações Boqueta]
GO
CREATE PROCEDURE [Configuracoes_Cartao_Seleciona]
AS
SELECT * FROM [Configurações Cartão]
GO
CREATE PROCEDURE [Configuracoes_Conta_Seleciona]
AS
SELECT * FROM [Configurações Conta]
GO
CREATE PROCEDURE [Configuracoes_Controles_Seleciona]
AS
SELECT * FROM [Configurações Controles]
GO
CREATE PROCEDURE [Configuracoes_Convenio09_Select]
AS
SELECT * FROM [Configurações Convenio09]
GO
CREATE PROCEDURE [Configuracoes_Convenio09_Update]
@TransmitirDadosReducaoZSefaz decimal(18,4) = NULL,
@ProgramarHorarioVeraoImpressoraFiscal varchar(255) = NULL,
@Ativar_Guilhotinha_Fechamento_Cupom bit = NULL,
@ImprimeCupomAdicionalFechamento bit = NULL
AS
UPDATE [Configurações Convenio09] SET [TransmitirDadosReducaoZSefaz] = @TransmitirDadosReducaoZSefaz, [ProgramarHorarioVeraoImpressoraFiscal] = @ProgramarHorarioVeraoImpressoraFiscal, [Ativar Guilhotinha Fechamento Cupom] = @Ativar_Guilhotinha_Fechamento_Cupom, [ImprimeCupomAdicionalFechamento] = @ImprimeCupomAdicionalFechamento
GO
CREATE PROCEDURE [Configuracoes_Entrega]
AS
SELECT * FROM [Configurações Entrega]
GO
CREATE PROCEDURE [Configuracoes_Fechamento_Caixa]
AS
SELECT * FROM [Configurações Fechamento Caixa]
GO
CREATE PROCEDURE [Configuracoes_FidelidadeWeb_Seleciona]
AS
SELECT * FROM [ConfiguracoesFidelidadeWEB]
GO
CREATE PROCEDURE [Configuracoes_FidelidadeWeb_Update]
@FidelidadeWeb bit = NULL,
@SaldoPontoRecebimento varchar(255) = NULL,
@ImprimirSaldo bit = NULL,
@AbrirTelaFidelidadeWebAutomaticamente bit = NULL,
@EnderecoServico varchar(255) = NULL,
@ExpiracaoPonto varchar(255) = NULL,
@DiasParaConsultarPontos varchar(255) = NULL,
@PontoDobroSemanaAniversario bit = NULL,
@FatorConversaoPontoCompra varchar(255) = NULL,
@TempoChecagemEnvioPontoPendencia decimal(18,4) = NULL
AS
UPDATE [ConfiguracoesFidelidadeWEB] SET [FidelidadeWeb] = @FidelidadeWeb, [ImprimirSaldo] = @ImprimirSaldo, [AbrirTelaFidelidadeWebAutomaticamente] = @AbrirTelaFidelidadeWebAutomaticamente, [DiasParaConsultarPontos] = CAST(NULLIF(REPLACE(@DiasParaConsultarPontos, ',', '.'), '') AS decimal(18,4)), [PontoDobroSemanaAniversario] = @PontoDobroSemanaAniversario, [SaldoPontoRecebimento] = @SaldoPontoRecebimento, [EnderecoServico] = @EnderecoServico, [ExpiracaoPonto] = CAST(NULLIF(REPLACE(@ExpiracaoPonto, ',', '.'), '') AS decimal(18,4)), [FatorConversaoPontoCompra] = CAST(NULLIF(REPLACE(@FatorConversaoPontoCompra, ',', '.'), '') AS decimal(18,4)), [TempoChecagemEnvioPontoPendencia] = @TempoChecagemEnvioPontoPendencia
GO
CREATE PROCEDURE [Configuracoes_Financeiro_Seleciona]
AS
SELECT * FROM [Configurações Financeiro]
GO
CREATE PROCEDURE [CONFIG_EMAIL_Filtrar]
AS
SELECT TOP 1 * FROM [CONFIG_EMAIL]
GO
CREATE PROCEDURE [CONFIG_EMAIL_GRAVAR]
@SERVIDOR varchar(100) = NULL,
@REMETENTE varchar(100) = NULL,
@USUARIO varchar(100) = NULL,
@SENHA varchar(100) = NULL,
@PORTA int = NULL,
@SSL bit = NULL,
@OPERADOR varchar(100) = NULL,
@EnviarCopiaEmailParaCentral bit = NULL,
@EmailDestinatarioTestes varchar(255) = NULL
AS
DELETE FROM [CONFIG_EMAIL]
INSERT INTO [CONFIG_EMAIL] ([SERVIDOR], [REMETENTE], [USUARIO], [SENHA], [PORTA], [SSL], [OPERADOR], [EnviarCopiaEmailParaCentral], [EmailDestinatarioTestes]) VALUES (@SERVIDOR, @REMETENTE, @USUARIO, @SENHA, @PORTA, @SSL, @OPERADOR, @EnviarCopiaEmailParaCentral, @EmailDestinatarioTestes)
GO
CREATE PROCEDURE [Inserir_Msg_Erro]
@DataHora datetime = NULL,
@Terminal varchar(50) = NULL,
@Erro text = NULL,
@Formulario varchar(255) = NULL,
@Objeto varchar(255) = NULL,
@Executavel varchar(255) = NULL,
@Versao varchar(50) = NULL,
@Usuario varchar(100) = NULL
AS
INSERT INTO [Mensagens de Erro] ([Data/Hora], [Terminal], [Erro], [Formulário], [Objeto], [Executável], [Versão], [Usuário]) VALUES (@DataHora, @Terminal, @Erro, @Formulario, @Objeto, @Executavel, @Versao, @Usuario)
GO
CREATE PROCEDURE [HistoricoMovimentacaoEstoque_Insert]
@Loja int = NULL,
@CodigoProduto float = NULL,
@QuantidadeAnterior decimal(18,4) = NULL,
@QuantidadeMovimentacao decimal(18,4) = NULL,
@QuantidadeAtual decimal(18,4) = NULL,
@TipoOperacao varchar(50) = NULL,
@DescricaoTipoOperacao varchar(255) = NULL,
@DataCaixa datetime = NULL,
@NumeroCaixa int = NULL,
@EstoqueAuxiliar bit = NULL,
@CodigoEstoqueAuxiliar int = NULL
AS
INSERT INTO [HistoricoMovimentacaoEstoque] ([Loja], [CodigoProduto], [QuantidadeAnterior], [QuantidadeMovimentacao], [QuantidadeAtual], [TipoOperacao], [DescricaoTipoOperacao], [DataCaixa], [NumeroCaixa], [EstoqueAuxiliar], [CodigoEstoqueAuxiliar]) VALUES (@Loja, @CodigoProduto, @QuantidadeAnterior, @QuantidadeMovimentacao, @QuantidadeAtual, @TipoOperacao, @DescricaoTipoOperacao, @DataCaixa, @NumeroCaixa, @EstoqueAuxiliar, @CodigoEstoqueAuxiliar)
GO
CREATE PROCEDURE [ImpressoraCaracteres]
@Modelo varchar(100) = NULL
AS
SELECT * FROM [ImpressorasCodigos] WHERE [Modelo Impressora] = @Modelo
GO
CREATE PROCEDURE [Configuracoes_Fiscais_Seleciona]
AS
SELECT * FROM [Configurações Fiscais]
GO
CREATE PROCEDURE [Configuracoes_Fiscais_Update]
@MultiplosPISeCOFINSporProduto decimal(18,4) = NULL
AS
UPDATE [Configurações Fiscais] SET [MultiplosPISeCOFINSporProduto] = @MultiplosPISeCOFINSporProduto
GO
CREATE PROCEDURE [Configuracoes_Geral]
AS
SELECT * FROM [Configurações Geral]
GO
CREATE PROCEDURE [Configuracoes_Monitor_Select]
AS
SELECT * FROM [Configurações Monitor]
GO
CREATE PROCEDURE [Configuracoes_Multilojas]
AS
SELECT * FROM [Configurações Multilojas]
GO
CREATE PROCEDURE [Configuracoes_Perifericos_Seleciona]
AS
SELECT * FROM [Configurações Periféricos]
GO
CREATE PROCEDURE [Configuracoes_Rede]
AS
SELECT * FROM [Configurações Rede]
GO
CREATE PROCEDURE [Configuracoes_Tef_Seleciona]
AS
SELECT * FROM [ConfiguracoesTef]
GO
CREATE PROCEDURE [Configuracoes_Usuarios]
AS
SELECT * FROM [Configurações Usuarios]
GO
CREATE PROCEDURE [Configuracoes_Vendas_Seleciona]
AS
SELECT * FROM [Configurações Vendas]
GO
CREATE PROCEDURE [ConfiguracaoDadosFiscaisCNFM_Select]
AS
SELECT * FROM [ConfiguracaoDadosFiscaisCNFM]
GO
CREATE PROCEDURE [ConfiguracoesSocioTorcedorSeleciona]
AS
SELECT * FROM [ConfiguracoesSocioTorcedor]
GO
CREATE PROCEDURE [ConfiguracoesSat_Seleciona]
AS
SELECT * FROM [ConfiguracoesSat]
GO
CREATE PROCEDURE [ConfiguracoesSatProxy_Seleciona]
AS
SELECT * FROM [ConfiguracoesSat]
GO
CREATE PROCEDURE [ConfiguracoesSatRede_SelecionaXML]
AS
SELECT * FROM [ConfiguracoesSat]
GO
CREATE PROCEDURE [Consulta_Tipo_Nota_Emissao_NFe]
AS
SELECT * FROM [TipoNota]
GO
CREATE PROCEDURE [Conta_Corrente_Assinada_Delete]
@Data_Caixa datetime = NULL,
@Nº_Cupom int = NULL,
@Loja int = NULL,
@Deletado bit = NULL,
@Operador varchar(255) = NULL,
@DataDelete datetime = NULL,
@MotivoDelete varchar(255) = NULL,
@GuidNfe varchar(50) = NULL,
@GuidVenda varchar(50) = NULL
AS
-- the signed-account entries of a cancelled sale are kept, flagged as deleted with who, when and why;
-- an invoice's entries are found by @GuidNfe, a receipt's by its day, number and sale
IF @GuidNfe IS NOT NULL
UPDATE [Conta Corrente Assinada] SET [Deletado] = @Deletado, [Operador Delete] = @Operador, [Data Delete] = @DataDelete, [Motivo Delete] = @MotivoDelete
WHERE [GuidNfe] = @GuidNfe AND [Loja] = @Loja
ELSE
UPDATE [Conta Corrente Assinada] SET [Deletado] = @Deletado, [Operador Delete] = @Operador, [Data Delete] = @DataDelete, [Motivo Delete] = @MotivoDelete
WHERE [Data Caixa] = @Data_Caixa AND [Nº Cupom] = @Nº_Cupom AND [Loja] = @Loja AND (@GuidVenda IS NULL OR [GuidVenda] = @GuidVenda)
GO
CREATE PROCEDURE [Conta_Corrente_Assinada_Inserir]
@DayOp datetime = NULL,
@DayCaixa datetime = NULL,
@Código_Cliente int = NULL,
@Entrada decimal(18,4) = NULL,
@Saida decimal(18,4) = NULL,
@Saldo decimal(18,4) = NULL,
@Nº_Cupom int = NULL,
@Nº_Caixa int = NULL,
@Loja int = NULL,
@GravarEmMoviment bit = NULL,
@Deletado bit = NULL,
@LojaCliente int = NULL,
@Periodo varchar(100) = NULL,
@Pre_Pago bit = NULL,
@CaixaUnificado int = NULL,
@COO int = NULL,
@DayMov datetime = NULL,
@expLive bit = NULL,
@Ordem_Nota_Fiscal int = NULL,
@GuidNfe varchar(50) = NULL,
@GuidVenda varchar(50) = NULL,
@Entrega_Programada bit = NULL
AS
-- one entry of the customer's signed account; @Saldo is the balance before it
INSERT INTO [Conta Corrente Assinada] ([Data Operação], [Data Caixa], [Código Cliente], [Entrada], [Saida], [Saldo], [Nº Cupom], [Nº Caixa], [Loja], [Gravar em Moviment], [Deletado], [Loja Cliente], [Período], [Pre Pago], [Nº Caixa Unificado], [COO], [Data Movimento], [Exportar Live], [Ordem Nota Fiscal], [GuidNfe], [GuidVenda], [Entrega_Programada])
VALUES (@DayOp, @DayCaixa, @Código_Cliente, @Entrada, @Saida, @Saldo, @Nº_Cupom, @Nº_Caixa, @Loja, @GravarEmMoviment, @Deletado, @LojaCliente, @Periodo, @Pre_Pago, @CaixaUnificado, @COO, @DayMov, @expLive, @Ordem_Nota_Fiscal, @GuidNfe, @GuidVenda, @Entrega_Programada)
UPDATE [Conta Corrente Assinada] SET [N Controle] = [CONTROLE] WHERE [CONTROLE] = SCOPE_IDENTITY()
GO
CREATE PROCEDURE [Conta_Corrente_Assinada_Insert_Baixa]
@Codigo int = NULL,
@Loja int = NULL,
@Deletado bit = NULL,
@LjCliente int = NULL,
@Pre_Pago bit = NULL,
@DataHoraBaixa datetime = NULL,
@DataInicio datetime = NULL,
@DataFim datetime = NULL
AS
-- settles the customer's signed account for the period: one entry paying what its entries from @DataInicio to @DataFim left open
DECLARE @Aberto decimal(18,4)
SELECT @Aberto = SUM(ISNULL([Saida], 0) - ISNULL([Entrada], 0)) FROM [Conta Corrente Assinada]
WHERE [Código Cliente] = @Codigo AND [Loja Cliente] = @LjCliente AND [Data Operação] >= @DataInicio AND [Data Operação] <= @DataFim AND ISNULL([Deletado], 0) = 0
INSERT INTO [Conta Corrente Assinada] ([Data Operação], [Data Caixa], [Código Cliente], [Loja Cliente], [Loja], [Entrada], [Saida], [Deletado], [Pre Pago])
VALUES (@DataHoraBaixa, @DataHoraBaixa, @Codigo, @LjCliente, @Loja, ISNULL(@Aberto, 0), 0, @Deletado, @Pre_Pago)
UPDATE [Conta Corrente Assinada] SET [N Controle] = [CONTROLE] WHERE [CONTROLE] = SCOPE_IDENTITY()
GO
CREATE PROCEDURE [Conta_Corrente_Assinada_Vincula_Cancelamento]
AS
SELECT * FROM [Conta Corrente Assinada]
GO
CREATE PROCEDURE [Conta_Corrente_Filtra_Grade]
@Codigo int = NULL,
@Loja int = NULL,
@DataBusca1 datetime = NULL,
@DataBusca2 datetime = NULL
AS
-- the customer's signed-account entries of the register days from @DataBusca1 to @DataBusca2
SELECT * FROM [Conta Corrente Assinada] WHERE [Código Cliente] = @Codigo AND [Loja] = @Loja AND [Data Caixa] BETWEEN @DataBusca1 AND @DataBusca2 AND ISNULL([Deletado], 0) = 0
ORDER BY [Data Caixa], [CONTROLE]
GO
CREATE PROCEDURE [Conta_Corrente_Listagem_Cliente]
@Codigo int = NULL,
@Loja int = NULL
AS
SELECT * FROM [Conta Corrente Assinada] WHERE [Código Cliente] = @Codigo AND [Loja] = @Loja AND ISNULL([Deletado], 0) = 0 ORDER BY [Data Caixa], [CONTROLE]
GO
CREATE PROCEDURE [Conta_Corrente_Recalcula_Saldo]
@CONTROLE int = NULL,
@Código_Cliente int = NULL,
@Loja int = NULL,
@ValorDiferenca decimal(18,4) = NULL
AS
-- a removed entry changes by @ValorDiferenca the balance kept on it and on the customer's later entries
UPDATE [Conta Corrente Assinada] SET [Saldo] = ISNULL([Saldo], 0) + @ValorDiferenca
WHERE [Código Cliente] = @Código_Cliente AND [Loja] = @Loja AND [CONTROLE] >= @CONTROLE
GO
CREATE PROCEDURE [Conta_Corrente_Seleciona_Registro]
@Nº_Cupom int = NULL,
@Data_Caixa datetime = NULL,
@Loja int = NULL,
@Nº_Caixa int = NULL,
@GuidVenda varchar(255) = NULL
AS
SELECT * FROM [Conta Corrente Assinada] WHERE [Nº Cupom] = @Nº_Cupom AND [Data Caixa] = @Data_Caixa AND [Loja] = @Loja AND [Nº Caixa] = @Nº_Caixa AND (@GuidVenda IS NULL OR [GuidVenda] = @GuidVenda)
GO
CREATE PROCEDURE [Conta_Corrente_Seleciona_Saldo]
@Código_Cliente int = NULL,
@Loja int = NULL
AS
-- the customer's balance: the credits (Entrada) less the signed tabs (Saida), deleted entries left out
SELECT ISNULL(SUM(ISNULL([Entrada], 0) - ISNULL([Saida], 0)), 0) AS [Saldo Atual] FROM [Conta Corrente Assinada] WHERE [Código Cliente] = @Código_Cliente AND [Loja] = @Loja AND ISNULL([Deletado], 0) = 0
GO
CREATE PROCEDURE [Contadores_Carrega_Grade]
AS
SELECT [CRC], [NomeContador], [Estado], [DDD], [Telefone], [Cidade] FROM [Contadores] ORDER BY [NomeContador]
GO
CREATE PROCEDURE [Contadores_Delete_Registro]
@CRC varchar(100) = NULL
AS
DELETE FROM [Contadores] WHERE [CRC] = @CRC
GO
CREATE PROCEDURE [Contadores_Filtra_Grade_Numerico]
@Pesquisa varchar(100) = NULL,
@BuscaRapida varchar(20) = NULL
AS
-- unused: @Pesquisa (the only numeric criterion is DDD)
SELECT [CRC], [NomeContador], [Estado], [DDD], [Telefone], [Cidade] FROM [Contadores] WHERE [DDD] = @BuscaRapida ORDER BY [NomeContador]
GO
CREATE PROCEDURE [Contadores_Filtra_Grade_Texto]
@Pesquisa varchar(100) = NULL,
@BuscaRapida varchar(255) = NULL
AS
SELECT [CRC], [NomeContador], [Estado], [DDD], [Telefone], [Cidade] FROM [Contadores]
WHERE (@Pesquisa = 'CRC Contador' AND [CRC] LIKE @BuscaRapida)
   OR (@Pesquisa = 'Nome Contador' AND [NomeContador] LIKE @BuscaRapida)
   OR (@Pesquisa = 'UF' AND [Estado] LIKE @BuscaRapida)
   OR (@Pesquisa = 'Telefone' AND [Telefone] LIKE @BuscaRapida)
   OR (@Pesquisa = 'Cidade' AND [Cidade] LIKE @BuscaRapida)
ORDER BY [NomeContador]
GO
CREATE PROCEDURE [Contadores_Inserir_Registro]
@GUID varchar(50) = NULL,
@Operador varchar(100) = NULL,
@CRC varchar(100) = NULL,
@NomeContador varchar(100) = NULL,
@CPF varchar(20) = NULL,
@CNPJ varchar(20) = NULL,
@CEP varchar(10) = NULL,
@Endereco varchar(255) = NULL,
@Numero varchar(20) = NULL,
@Complemento varchar(255) = NULL,
@Bairro varchar(100) = NULL,
@DDD varchar(100) = NULL,
@Telefone varchar(20) = NULL,
@Fax varchar(20) = NULL,
@Email varchar(255) = NULL,
@IBGECidade varchar(100) = NULL,
@IBGEEstado varchar(20) = NULL,
@Cidade varchar(100) = NULL,
@Estado varchar(50) = NULL
AS
DECLARE @CodigoContador int
SELECT @CodigoContador = ISNULL(MAX([COD_CONTADOR]), 0) + 1 FROM [Contadores]
INSERT INTO [Contadores] ([COD_CONTADOR], [GUID], [Operador], [Data Atualização], [CRC], [NomeContador], [CPF], [CNPJ], [CEP], [Endereco], [Numero], [Complemento], [Bairro], [DDD], [Telefone], [Fax], [Email], [IBGE Cidade], [IBGE Estado], [Cidade], [Estado])
VALUES (@CodigoContador, @GUID, @Operador, GETDATE(), @CRC, @NomeContador, @CPF, @CNPJ, @CEP, @Endereco, NULLIF(@Numero, ''), @Complemento, @Bairro, @DDD, @Telefone, @Fax, @Email, @IBGECidade, NULLIF(@IBGEEstado, ''), @Cidade, @Estado)
GO
CREATE PROCEDURE [Contadores_Seleciona_Registro]
@CRC varchar(100) = NULL
AS
SELECT * FROM [Contadores] WHERE [CRC] = @CRC
GO
CREATE PROCEDURE [Contadores_Seleciona_Registro_GUID]
@GUID varchar(50) = NULL
AS
SELECT * FROM [Contadores] WHERE [GUID] = @GUID
GO
CREATE PROCEDURE [Contadores_Update_Registro]
@DataAtualizacao datetime = NULL,
@Operador varchar(100) = NULL,
@CRCOriginal varchar(100) = NULL,
@CRC varchar(100) = NULL,
@NomeContador varchar(100) = NULL,
@CPF varchar(20) = NULL,
@CNPJ varchar(20) = NULL,
@CEP varchar(10) = NULL,
@Endereco varchar(255) = NULL,
@Numero varchar(20) = NULL,
@Complemento varchar(255) = NULL,
@Bairro varchar(100) = NULL,
@DDD varchar(100) = NULL,
@Telefone varchar(20) = NULL,
@Fax varchar(20) = NULL,
@Email varchar(255) = NULL,
@IBGECidade varchar(100) = NULL,
@IBGEEstado varchar(20) = NULL,
@Cidade varchar(100) = NULL,
@Estado varchar(50) = NULL
AS
UPDATE [Contadores] SET [Data Atualização] = @DataAtualizacao, [Operador] = @Operador, [CRC] = @CRC, [NomeContador] = @NomeContador, [CPF] = @CPF, [CNPJ] = @CNPJ, [CEP] = @CEP, [Endereco] = @Endereco, [Numero] = NULLIF(@Numero, ''), [Complemento] = @Complemento, [Bairro] = @Bairro, [DDD] = @DDD, [Telefone] = @Telefone, [Fax] = @Fax, [Email] = @Email, [IBGE Cidade] = @IBGECidade, [IBGE Estado] = NULLIF(@IBGEEstado, ''), [Cidade] = @Cidade, [Estado] = @Estado
WHERE [CRC] = @CRCOriginal
GO
CREATE PROCEDURE [Contas_Fechadas_Update]
@Nº_Cupom int = NULL,
@Mesa int = NULL,
@DataHoraFechamento datetime = NULL,
@Operador varchar(255) = NULL,
@Periodo varchar(255) = NULL,
@Valor_Desconto decimal(18,4) = NULL,
@OperadorDesconto varchar(255) = NULL,
@ExpliqueDesconto varchar(255) = NULL,
@Cliente int = NULL,
@ValidadorDesconto varchar(255) = NULL,
@ValorDescontoCombo decimal(18,4) = NULL,
@taxaEntrega decimal(18,4) = NULL,
@valorDescontoFidelidade decimal(18,4) = NULL
AS
-- the closed bill's closing: its time, operator, period, the discount left after the combo and loyalty ones (with who gave it and why), customer and delivery fee
UPDATE [Contas Fechadas] SET [Data/Hora Fechamento] = @DataHoraFechamento, [Operador] = @Operador, [Período] = @Periodo, [Valor Desconto] = @Valor_Desconto, [Operador Desconto] = @OperadorDesconto, [Motivo Desconto] = @ExpliqueDesconto, [Código Cliente] = @Cliente, [Validador Desconto] = @ValidadorDesconto, [ValorDescontoCombo] = @ValorDescontoCombo, [Taxa Entrega] = @taxaEntrega, [ValorDescontoFidelidade] = @valorDescontoFidelidade
WHERE [Nº Cupom] = @Nº_Cupom AND [Mesa] = @Mesa
GO
CREATE PROCEDURE [Contas_Financeiras_Carrega]
@Loja int = NULL,
@Filtro varchar(255) = ''
AS
SELECT [Código Conta] AS [CodigoConta], [Nome Conta] AS [NomeConta], [Conta Corrente] AS [ContaCorrente], [DigitoVerificadorContaCorrente] AS [DigitoContaCorrente], [CodigoConvenio] AS [Convenio], [DigitoConvenio], [Codigobanco] AS [CodigoBacen],
ISNULL([Conta Corrente], '') + '-' + ISNULL([DigitoVerificadorContaCorrente], '') AS [ContaCorrenteDigito], ISNULL([CodigoConvenio], '') + '-' + ISNULL([DigitoConvenio], '') AS [ConvenioDigito]
FROM [Contas Financeiras] WHERE [Loja] = @Loja AND (ISNULL(@Filtro, '') = '' OR [Nome Conta] LIKE '%' + @Filtro + '%') ORDER BY [Nome Conta]
GO
CREATE PROCEDURE [Contas_Financeiras_Carrega_Grade]
@Loja int = NULL
AS
SELECT [Código Conta], [Nome Conta], [Agencia], [DigitoVerificadorAgencia], [Nome Agencia], [Conta Corrente], [DigitoVerificadorContaCorrente], [NomeFavorecido], [CpfCnpj], [Limite], [Código Conta] AS [IdContaFinanceira]
FROM [Contas Financeiras] WHERE [Loja] = @Loja ORDER BY [Código Conta]
GO
CREATE PROCEDURE [Contas_Financeiras_Delete_Registro]
@CodigoConta int = NULL,
@Loja int = NULL
AS
DELETE FROM [Contas Financeiras] WHERE [Código Conta] = @CodigoConta AND [Loja] = @Loja
GO
CREATE PROCEDURE [Contas_Financeiras_Filtra_Grade_Numero]
@Pesquisa varchar(100) = NULL,
@BuscaRapida decimal(18,4) = NULL,
@Loja int = NULL
AS
SELECT [Código Conta], [Nome Conta], [Agencia], [DigitoVerificadorAgencia], [Nome Agencia], [Conta Corrente], [DigitoVerificadorContaCorrente], [NomeFavorecido], [CpfCnpj], [Limite], [Código Conta] AS [IdContaFinanceira] FROM [Contas Financeiras]
WHERE [Loja] = @Loja AND ((@Pesquisa = 'Código Conta' AND [Código Conta] = @BuscaRapida) OR (@Pesquisa = 'Limite' AND [Limite] = @BuscaRapida))
ORDER BY [Código Conta]
GO
CREATE PROCEDURE [Contas_Financeiras_Filtra_Grade_Texto]
@Pesquisa varchar(100) = NULL,
@BuscaRapida varchar(255) = NULL,
@Loja int = NULL
AS
SELECT [Código Conta], [Nome Conta], [Agencia], [DigitoVerificadorAgencia], [Nome Agencia], [Conta Corrente], [DigitoVerificadorContaCorrente], [NomeFavorecido], [CpfCnpj], [Limite], [Código Conta] AS [IdContaFinanceira] FROM [Contas Financeiras]
WHERE [Loja] = @Loja
AND ((@Pesquisa = 'Nome Agencia' AND [Nome Agencia] LIKE @BuscaRapida)
  OR (@Pesquisa = 'Nome Conta' AND [Nome Conta] LIKE @BuscaRapida)
  OR (@Pesquisa = 'Agencia' AND [Agencia] = @BuscaRapida)
  OR (@Pesquisa = 'Conta Corrente' AND [Conta Corrente] = @BuscaRapida))
ORDER BY [Código Conta]
GO
CREATE PROCEDURE [Contas_Financeiras_Inserir_Registro]
@NomeConta varchar(100) = NULL,
@Operador varchar(100) = NULL,
@DataAtualizacao datetime = NULL,
@Loja int = NULL,
@Limite decimal(18,4) = NULL,
@NomeAgencia varchar(100) = NULL,
@Agencia varchar(10) = NULL,
@ContaCorrente varchar(10) = NULL,
@ContaCaixa bit = NULL,
@CodigoConta int = NULL,
@DebitoAutomatico bit = NULL,
@CodigoConvenio varchar(20) = NULL,
@DigitoConvenio varchar(100) = NULL,
@DigitoVerificadorAgencia varchar(100) = NULL,
@DigitoVerificadorContaCorrente varchar(100) = NULL,
@NomeFavorecido varchar(100) = NULL,
@CpfCnpj varchar(20) = NULL,
@CodigoBanco varchar(20) = NULL
AS
INSERT INTO [Contas Financeiras] ([Nome Conta], [Operador], [Data Atualização], [Loja], [Limite], [Nome Agencia], [Agencia], [Conta Corrente], [Conta Caixa], [Código Conta], [DebitoAutomatico], [CodigoConvenio], [DigitoConvenio], [DigitoVerificadorAgencia], [DigitoVerificadorContaCorrente], [NomeFavorecido], [CpfCnpj], [Codigobanco])
VALUES (@NomeConta, @Operador, @DataAtualizacao, @Loja, @Limite, @NomeAgencia, @Agencia, @ContaCorrente, @ContaCaixa, @CodigoConta, @DebitoAutomatico, NULLIF(@CodigoConvenio, ''), @DigitoConvenio, @DigitoVerificadorAgencia, @DigitoVerificadorContaCorrente, @NomeFavorecido, @CpfCnpj, NULLIF(@CodigoBanco, ''))
GO
CREATE PROCEDURE [Contas_Financeiras_Seleciona_Registro]
@CodigoConta int = NULL,
@Loja int = NULL,
@Maximo bit = 0
AS
-- @Maximo 1: the last account of the store
IF @Maximo = 1
SELECT @CodigoConta = MAX([Código Conta]) FROM [Contas Financeiras] WHERE [Loja] = @Loja
SELECT * FROM [Contas Financeiras] WHERE [Código Conta] = @CodigoConta AND [Loja] = @Loja
GO
CREATE PROCEDURE [Contas_Financeiras_Update_Registro]
@CodigoConta int = NULL,
@Loja int = NULL,
@NomeConta varchar(100) = NULL,
@Operador varchar(100) = NULL,
@DataAtualizacao datetime = NULL,
@Limite decimal(18,4) = NULL,
@NomeAgencia varchar(100) = NULL,
@Agencia varchar(10) = NULL,
@ContaCorrente varchar(10) = NULL,
@ContaCaixa bit = NULL,
@DebitoAutomatico bit = NULL,
@CodigoConvenio varchar(20) = NULL,
@DigitoConvenio varchar(100) = NULL,
@DigitoVerificadorAgencia varchar(100) = NULL,
@DigitoVerificadorContaCorrente varchar(100) = NULL,
@NomeFavorecido varchar(100) = NULL,
@CpfCnpj varchar(20) = NULL,
@CodigoBanco varchar(20) = NULL
AS
UPDATE [Contas Financeiras] SET [Nome Conta] = @NomeConta, [Operador] = @Operador, [Data Atualização] = @DataAtualizacao, [Limite] = @Limite, [Nome Agencia] = @NomeAgencia, [Agencia] = @Agencia, [Conta Corrente] = @ContaCorrente, [Conta Caixa] = @ContaCaixa, [DebitoAutomatico] = @DebitoAutomatico, [CodigoConvenio] = NULLIF(@CodigoConvenio, ''), [DigitoConvenio] = @DigitoConvenio, [DigitoVerificadorAgencia] = @DigitoVerificadorAgencia, [DigitoVerificadorContaCorrente] = @DigitoVerificadorContaCorrente, [NomeFavorecido] = @NomeFavorecido, [CpfCnpj] = @CpfCnpj, [Codigobanco] = NULLIF(@CodigoBanco, '')
WHERE [Código Conta] = @CodigoConta AND [Loja] = @Loja
GO
CREATE PROCEDURE [Contas_Financeiras_Verifica_Codigo_Existente]
@CodigoConta int = NULL,
@Loja int = NULL
AS
SELECT [Código Conta] FROM [Contas Financeiras] WHERE [Código Conta] = @CodigoConta AND [Loja] = @Loja
GO
CREATE PROCEDURE [Contas_Pagar_Carrega_Credores]
@TipoLista varchar(20) = NULL,
@Filtro varchar(255) = ''
AS
-- unused: @TipoLista (the screens always send 'TextoNulo')
SELECT [Nome Fornecedor] AS [Credor], [Código Fornecedor] AS [Código], [CGC] AS [CNPJ], [Inscrição Estadual] AS [Inscrição], [Estado], [DDD], [Telefone], [Contato], [Plano de Contas], [Plano de Contas 2]
FROM [Fornecedores] WHERE (ISNULL(@Filtro, '') = '' OR [Nome Fornecedor] LIKE '%' + @Filtro + '%') ORDER BY [Nome Fornecedor]
GO
CREATE PROCEDURE [Contas_Pagar_Carrega_Grade]
@Loja int = NULL
AS
SELECT [N Controle], [Pagamento], [Data Vencimento], [Credor], [Valor], [Histórico1], [Plano de Contas], [Plano de Contas2], [N Documento], [Data Emissão], [Valor Pagamento], [Data Pagamento]
FROM [Contas a Pagar] WHERE [Loja] = @Loja AND ISNULL([Deletado], 0) = 0 ORDER BY [Data Vencimento], [N Controle]
GO
CREATE PROCEDURE [Contas_Pagar_Carrega_PlanoContas_1]
@TipoLista varchar(20) = NULL,
@Filtro varchar(255) = ''
AS
-- unused: @TipoLista (the screens always send 'TextoNulo')
SELECT [Nome Conta] AS [Plano de Contas 1], [Código Conta], [Grupo DRE] FROM [Plano de Contas] WHERE [Número Plano] = 1 AND (ISNULL(@Filtro, '') = '' OR [Nome Conta] LIKE '%' + @Filtro + '%') ORDER BY [Nome Conta]
GO
CREATE PROCEDURE [Contas_Pagar_Carrega_PlanoContas_2]
@TipoLista varchar(20) = NULL,
@Filtro varchar(255) = ''
AS
-- unused: @TipoLista (the screens always send 'TextoNulo')
SELECT P2.[Nome Conta] AS [Plano 2], P1.[Nome Conta] AS [Plano 1], P2.[Código Conta] FROM [Plano de Contas] P2 LEFT JOIN [Plano de Contas] P1 ON P1.[Código Conta] = P2.[Plano 1]
WHERE P2.[Número Plano] = 2 AND (ISNULL(@Filtro, '') = '' OR P2.[Nome Conta] LIKE '%' + @Filtro + '%') ORDER BY P1.[Nome Conta], P2.[Nome Conta]
GO
CREATE PROCEDURE [Contas_Pagar_Carrega_PlanoContas_2_de_plano1]
@TipoLista varchar(20) = NULL,
@Plano1 varchar(255) = NULL
AS
-- unused: @TipoLista (the screens always send 'TextoNulo')
SELECT P2.[Nome Conta] AS [Plano 2], P1.[Nome Conta] AS [Plano 1], P2.[Código Conta] FROM [Plano de Contas] P2 INNER JOIN [Plano de Contas] P1 ON P1.[Código Conta] = P2.[Plano 1]
WHERE P2.[Número Plano] = 2 AND P1.[Nome Conta] = @Plano1 ORDER BY P2.[Nome Conta]
GO
CREATE PROCEDURE [Contas_Pagar_Delete_Registro]
@NumeroControle int = NULL,
@Loja int = NULL,
@Deletado bit = NULL,
@OperadorDelete varchar(100) = NULL,
@DataDelete datetime = NULL,
@MotivoDelete varchar(255) = NULL
AS
-- the account stays, marked deleted with who, when and why
UPDATE [Contas a Pagar] SET [Deletado] = @Deletado, [Operador Delete] = @OperadorDelete, [Data Delete] = @DataDelete, [Motivo Delete] = @MotivoDelete
WHERE [N Controle] = @NumeroControle AND [Loja] = @Loja
GO
CREATE PROCEDURE [Contas_Pagar_Existe]
@Credor varchar(100) = NULL,
@DataVencimento datetime = NULL,
@Valor decimal(18,4) = NULL,
@Loja int = NULL
AS
SELECT [N Controle] FROM [Contas a Pagar]
WHERE [Credor] = @Credor AND [Data Vencimento] = @DataVencimento AND [Valor] = @Valor AND [Loja] = @Loja AND ISNULL([Deletado], 0) = 0
GO
CREATE PROCEDURE [Contas_Pagar_Filtra_DataVencimento]
@DataInicial datetime = NULL,
@DataFinal datetime = NULL,
@Loja int = NULL
AS
SELECT [N Controle], [Pagamento], [Data Vencimento], [Credor], [Valor], [Histórico1], [Plano de Contas], [Plano de Contas2], [N Documento], [Data Emissão], [Valor Pagamento], [Data Pagamento] FROM [Contas a Pagar]
WHERE [Loja] = @Loja AND ISNULL([Deletado], 0) = 0 AND [Data Vencimento] >= @DataInicial AND [Data Vencimento] < DATEADD(day, 1, @DataFinal)
ORDER BY [Data Vencimento], [N Controle]
GO
CREATE PROCEDURE [Contas_Pagar_Filtra_Grade_Numerico]
@Pesquisa varchar(100) = NULL,
@BuscaRapida decimal(18,4) = NULL,
@Loja int = NULL
AS
SELECT [N Controle], [Pagamento], [Data Vencimento], [Credor], [Valor], [Histórico1], [Plano de Contas], [Plano de Contas2], [N Documento], [Data Emissão], [Valor Pagamento], [Data Pagamento] FROM [Contas a Pagar]
WHERE [Loja] = @Loja AND ISNULL([Deletado], 0) = 0
AND ((@Pesquisa = 'Nº Controle' AND [N Controle] = @BuscaRapida) OR (@Pesquisa = 'Valor' AND [Valor] = @BuscaRapida))
ORDER BY [Data Vencimento], [N Controle]
GO
CREATE PROCEDURE [Contas_Pagar_Filtra_Grade_Texto]
@Pesquisa varchar(100) = NULL,
@BuscaRapida varchar(255) = NULL,
@Loja int = NULL
AS
SELECT [N Controle], [Pagamento], [Data Vencimento], [Credor], [Valor], [Histórico1], [Plano de Contas], [Plano de Contas2], [N Documento], [Data Emissão], [Valor Pagamento], [Data Pagamento] FROM [Contas a Pagar]
WHERE [Loja] = @Loja AND ISNULL([Deletado], 0) = 0
AND ((@Pesquisa = 'Credor' AND [Credor] LIKE @BuscaRapida) OR (@Pesquisa = 'Histórico' AND [Histórico1] LIKE @BuscaRapida) OR (@Pesquisa = 'Nº Documento' AND [N Documento] LIKE @BuscaRapida))
ORDER BY [Data Vencimento], [N Controle]
GO
CREATE PROCEDURE [Contas_Pagar_Inserir_Registro_01_28]
@GUID varchar(50) = NULL,
@Operador varchar(100) = NULL,
@DataEmissao datetime = NULL,
@DataVencimento datetime = NULL,
@Credor varchar(100) = NULL,
@Valor decimal(18,4) = NULL,
@Banco varchar(100) = NULL,
@NumeroDocumento varchar(100) = NULL,
@Investimento bit = NULL,
@CodigoBarras varchar(100) = NULL,
@PlanoContas1 varchar(100) = NULL,
@PlanoContas2 varchar(100) = NULL,
@Historico varchar(255) = NULL,
@Loja int = NULL,
@Compra bit = NULL,
@NumeroPedido int = NULL,
@Frete bit = NULL,
@CNPJ varchar(20) = NULL,
@IE varchar(20) = NULL,
@UF varchar(2) = NULL,
@ModeloNF varchar(100) = NULL,
@SerieNF varchar(100) = NULL,
@SubserieNF varchar(100) = NULL,
@CFOP varchar(100) = NULL,
@BaseCalculoICMS decimal(18,4) = NULL,
@IsentaNaoTributada decimal(18,4) = NULL,
@OutrasDespesas decimal(18,4) = NULL,
@ModalidadeFrete varchar(100) = NULL,
@ValorICMS decimal(18,4) = NULL,
@NumeroControleRecebimento int = NULL
AS
INSERT INTO [Contas a Pagar] ([GUID], [Operador], [Data Emissão], [Data Vencimento], [Credor], [Valor], [Banco], [N Documento], [Investimento], [Código Barras], [Plano de Contas], [Plano de Contas2], [Histórico1], [Loja], [Compra], [Nº Pedido], [Frete], [CNPJ], [IE], [UF], [Modelo NF], [Serie NF], [Subserie NF], [CFOP], [Base Calculo ICMS], [Isenta ou nao-Tributada], [Outras], [Modalidade Frete], [Valor ICMS], [N Controle Recebimento], [Data Registro], [Data Atualização], [Pagamento], [Deletado])
VALUES (@GUID, @Operador, @DataEmissao, @DataVencimento, @Credor, @Valor, @Banco, @NumeroDocumento, @Investimento, @CodigoBarras, @PlanoContas1, @PlanoContas2, @Historico, @Loja, @Compra, @NumeroPedido, @Frete, @CNPJ, @IE, @UF, @ModeloNF, @SerieNF, @SubserieNF, @CFOP, @BaseCalculoICMS, @IsentaNaoTributada, @OutrasDespesas, @ModalidadeFrete, @ValorICMS, @NumeroControleRecebimento, GETDATE(), GETDATE(), 0, 0)
GO
CREATE PROCEDURE [Contas_Pagar_Pagamento]
@NumeroControle int = NULL,
@Loja int = NULL,
@Pagamento bit = NULL,
@DataPagamento datetime = NULL,
@ValorPagamento decimal(18,4) = NULL,
@DataAtualizacao datetime = NULL,
@Operador varchar(100) = NULL,
@Historico varchar(255) = NULL,
@CodigoContaFinanceira int = NULL,
@Cheque varchar(100) = NULL,
@EmissaoPagamento datetime = NULL,
@PagamentoMultiplo bit = NULL
AS
UPDATE [Contas a Pagar] SET [Pagamento] = @Pagamento, [Data Pagamento] = @DataPagamento, [Valor Pagamento] = @ValorPagamento, [Data Atualização] = @DataAtualizacao, [Operador] = @Operador, [Histórico1] = @Historico, [Código Conta] = @CodigoContaFinanceira, [Cheque] = @Cheque, [Emissão Pagamento] = @EmissaoPagamento, [Pagamento Multiplo] = @PagamentoMultiplo
WHERE [N Controle] = @NumeroControle AND [Loja] = @Loja
GO
CREATE PROCEDURE [Contas_Pagar_Pagamento_Seleciona_Contas_Bancarias]
@Loja int = NULL
AS
-- the store's financial accounts a bill is paid from, with their cash-book balance (0: every store's, as the reports pass);
-- unmarked, with agency and account number, for the report screens' account lists
SELECT CAST(0 AS bit) AS [Marcar], CF.[Código Conta] AS [Código], CF.[Nome Conta] AS [Conta], CF.[Agencia], CF.[Conta Corrente],
(SELECT ISNULL(SUM(ISNULL(L.[Entrada], 0) - ISNULL(L.[Saida], 0)), 0) FROM [Livro Caixa] L WHERE L.[Código Conta] = CF.[Código Conta] AND L.[Loja] = CF.[Loja] AND ISNULL(L.[Deletado], 0) = 0) AS [Saldo]
FROM [Contas Financeiras] CF
WHERE ISNULL(@Loja, 0) = 0 OR CF.[Loja] = @Loja
ORDER BY CF.[Nome Conta]
GO
CREATE PROCEDURE [Contas_Pagar_Seleciona_Registro]
@NumeroControle int = NULL,
@Loja int = NULL
AS
SELECT * FROM [Contas a Pagar] WHERE [N Controle] = @NumeroControle AND [Loja] = @Loja
GO
CREATE PROCEDURE [Contas_Pagar_Seleciona_Registro_GUID]
@GUID varchar(50) = NULL,
@Loja int = NULL
AS
SELECT * FROM [Contas a Pagar] WHERE [GUID] = @GUID AND [Loja] = @Loja
GO
CREATE PROCEDURE [Contas_Pagar_Update_Registro_01_28]
@DataAtualizacao datetime = NULL,
@Operador varchar(100) = NULL,
@DataEmissao datetime = NULL,
@DataVencimento datetime = NULL,
@Credor varchar(100) = NULL,
@Valor decimal(18,4) = NULL,
@Banco varchar(100) = NULL,
@NumeroDocumento varchar(100) = NULL,
@Investimento bit = NULL,
@CodigoBarras varchar(100) = NULL,
@PlanoContas1 varchar(100) = NULL,
@PlanoContas2 varchar(100) = NULL,
@Historico varchar(255) = NULL,
@NumeroControle int = NULL,
@Loja int = NULL,
@Frete bit = NULL,
@CNPJ varchar(20) = NULL,
@IE varchar(20) = NULL,
@UF varchar(2) = NULL,
@ModeloNF varchar(100) = NULL,
@SerieNF varchar(100) = NULL,
@SubserieNF varchar(100) = NULL,
@CFOP varchar(100) = NULL,
@BaseCalculoICMS decimal(18,4) = NULL,
@IsentaNaoTributada decimal(18,4) = NULL,
@OutrasDespesas decimal(18,4) = NULL,
@ModalidadeFrete varchar(100) = NULL,
@ValorICMS decimal(18,4) = NULL
AS
UPDATE [Contas a Pagar] SET [Data Atualização] = @DataAtualizacao, [Operador] = @Operador, [Data Emissão] = @DataEmissao, [Data Vencimento] = @DataVencimento, [Credor] = @Credor, [Valor] = @Valor, [Banco] = @Banco, [N Documento] = @NumeroDocumento, [Investimento] = @Investimento, [Código Barras] = @CodigoBarras, [Plano de Contas] = @PlanoContas1, [Plano de Contas2] = @PlanoContas2, [Histórico1] = @Historico, [Frete] = @Frete, [CNPJ] = @CNPJ, [IE] = @IE, [UF] = @UF, [Modelo NF] = @ModeloNF, [Serie NF] = @SerieNF, [Subserie NF] = @SubserieNF, [CFOP] = @CFOP, [Base Calculo ICMS] = @BaseCalculoICMS, [Isenta ou nao-Tributada] = @IsentaNaoTributada, [Outras] = @OutrasDespesas, [Modalidade Frete] = @ModalidadeFrete, [Valor ICMS] = @ValorICMS
WHERE [N Controle] = @NumeroControle AND [Loja] = @Loja
GO
CREATE PROCEDURE [Contas_Reimpressas_Inserir]
@Cupom int = NULL,
@Mesa int = NULL,
@Data_Hora_Reimpressão datetime = NULL,
@Operador varchar(255) = NULL,
@Periodo varchar(100) = NULL,
@Motivo varchar(255) = NULL,
@Valor decimal(18,4) = NULL,
@Cliente int = NULL,
@Código_Loja int = NULL,
@GravarEmMoviment bit = NULL,
@Data_Caixa datetime = NULL,
@LjCliente int = NULL
AS
-- the till's reprinted bill, listed at the register's closing and then moved to [Contas Reimpressas]
INSERT INTO [Contas Reimpressas Local] ([Nº Cupom], [Mesa], [Data/Hora Reimpressão], [Operador], [Período], [Motivo], [Valor], [Código Cliente], [Código Loja], [Gravar em moviment], [Data Caixa], [Loja Cliente])
VALUES (@Cupom, @Mesa, @Data_Hora_Reimpressão, @Operador, @Periodo, @Motivo, @Valor, @Cliente, @Código_Loja, @GravarEmMoviment, @Data_Caixa, @LjCliente)
GO
CREATE PROCEDURE [ContasFechadasStatus]
@Mesa int = NULL
AS
SELECT * FROM [Contas Fechadas] WHERE [Mesa] = @Mesa
GO
CREATE PROCEDURE [ContasFinanceiras_Carrega_BancosBacen]
@Codigo varchar(20) = '0',
@Filtro varchar(255) = ''
AS
-- @Codigo 0: the whole list; @Filtro: text the list's name contains ('' every row)
SELECT [Codigo], [Descricao] FROM [BancosBacen] WHERE (ISNULL(@Codigo, '') IN ('', '0') OR [Codigo] = @Codigo) AND (ISNULL(@Filtro, '') = '' OR [Descricao] LIKE '%' + @Filtro + '%') ORDER BY [Codigo]
GO
CREATE PROCEDURE [Controle_Tablita_Carrega_Grade_Funcionario]
@Loja int = NULL
AS
-- the store's waiters who use pads (tablitas), with their block and the pads left
SELECT [Código Funcionário], [Nome Funcionário], [Tablita Início], [Tablita Fim], [Tablita Atual], ISNULL([Tablita Fim], 0) - ISNULL([Tablita Atual], 0) AS [Restante]
FROM [Funcionários] WHERE [Loja] = @Loja AND [Tablita] = 1 ORDER BY [Nome Funcionário]
GO
CREATE PROCEDURE [Controle_Tablita_Carrega_Lcto_Funcionario]
@Atendente int = NULL,
@Loja int = NULL
AS
-- the blocks of pads handed to the waiter, the last first
SELECT [Data Operação], [Operador], [Tablita Início], [Tablita Fim] FROM [Tablitas] WHERE [Código Funcionário] = @Atendente AND [Loja] = @Loja ORDER BY [Data Operação] DESC
GO
CREATE PROCEDURE [Controle_Tablita_Seleciona_Funcionario]
@Atendente int = NULL,
@Loja int = NULL
AS
-- the waiter and the range of the last tablet block (tablita) handed to it
SELECT TOP 1 F.[Código Funcionário], F.[Nome Funcionário], F.[Tablita], T.[Tablita Início], T.[Tablita Fim], T.[Tablita Atual]
FROM [Funcionários] F LEFT JOIN [Tablitas] T ON T.[Código Funcionário] = F.[Código Funcionário] AND T.[Loja] = F.[Loja]
WHERE F.[Código Funcionário] = @Atendente AND F.[Loja] = @Loja
ORDER BY T.[Data Operação] DESC
GO
CREATE PROCEDURE [ControleAcessoDelete]
@Operador int = 0,
@Terminal int = 0,
@Loja int = NULL,
@PED bit = 0
AS
-- @Operador 0: any operator's session on @Terminal; @Terminal 0: the operator's session on any terminal
DELETE FROM [Controle Acesso]
WHERE (ISNULL(@Operador, 0) = 0 OR [Código Funcionário] = @Operador)
AND (ISNULL(@Terminal, 0) = 0 OR [Terminal] = @Terminal)
AND (@Loja IS NULL OR [Loja] = @Loja)
AND ISNULL([PED], 0) = ISNULL(@PED, 0)
GO
CREATE PROCEDURE [ControleAcessoInsert]
@Operador int = NULL,
@GUID varchar(50) = NULL,
@Terminal int = NULL,
@Loja int = NULL,
@PED bit = 0
AS
INSERT INTO [Controle Acesso] ([Código Funcionário], [GUID], [Terminal], [Loja], [PED], [Data/Hora]) VALUES (@Operador, @GUID, @Terminal, @Loja, ISNULL(@PED, 0), GETDATE())
GO
CREATE PROCEDURE [ControleAcessoSelect]
@Operador int = 0,
@Terminal int = 0,
@Loja int = NULL,
@PED bit = 0,
@VendaBalcao bit = 0,
@VendaMesa bit = 0,
@VendaEntrega bit = 0
AS
-- @Operador 0: any operator; @Terminal 0: any terminal; @Loja NULL: any store
-- unused: @VendaBalcao @VendaMesa @VendaEntrega (a terminal holds one session whatever the sale screen)
SELECT [Código Funcionário], [Terminal], [GUID], [Data/Hora] FROM [Controle Acesso]
WHERE (ISNULL(@Operador, 0) = 0 OR [Código Funcionário] = @Operador)
AND (ISNULL(@Terminal, 0) = 0 OR [Terminal] = @Terminal)
AND (@Loja IS NULL OR [Loja] = @Loja)
AND ISNULL([PED], 0) = ISNULL(@PED, 0)
GO
CREATE PROCEDURE [CotacaodePrecos_Insert]
@Código_Cotação int = NULL,
@Data_Cotacao datetime = NULL,
@Código_Produto float = NULL,
@Nome_Produto varchar(255) = NULL,
@Código_Fornecedor1 int = NULL,
@Código_Fornecedor2 int = NULL,
@Código_Fornecedor3 int = NULL,
@Código_Fornecedor4 int = NULL,
@Preço_Fornecedor1 decimal(18,4) = NULL,
@Preço_Fornecedor2 decimal(18,4) = NULL,
@Preço_Fornecedor3 decimal(18,4) = NULL,
@Preço_Fornecedor4 decimal(18,4) = NULL,
@Grupo varchar(255) = NULL,
@Subgrupo varchar(255) = NULL,
@Vencedor int = NULL,
@Condicao_Pagamento varchar(255) = NULL,
@Prazo_Entrega datetime = NULL,
@Sugestao decimal(18,4) = NULL,
@Encerrado bit = NULL,
@Responsavel varchar(255) = NULL,
@Preço_Compra decimal(18,4) = NULL,
@Unidade_Compra varchar(50) = NULL,
@Cotacao_Loja bit = NULL,
@Qtde_Produto decimal(18,4) = NULL
AS
-- one product line of a price quotation, with up to four suppliers and their prices;
-- a stores' quotation (@Cotacao_Loja 1) puts the store and its quantities in the supplier slots
INSERT INTO [Cotação de Preços] ([Código Cotação], [Data Cotação], [Código Produto], [Nome Produto], [Código Fornecedor1], [Código Fornecedor2], [Código Fornecedor3], [Código Fornecedor4], [Preço Fornecedor1], [Preço Fornecedor2], [Preço Fornecedor3], [Preço Fornecedor4], [Grupo], [Subgrupo], [Vencedor], [Condição Pagamento], [Prazo Entrega], [Sugestão], [Encerrado], [Responsável], [Preço Compra], [Unidade Compra], [Cotação Loja], [qtde_produto])
VALUES (@Código_Cotação, @Data_Cotacao, @Código_Produto, @Nome_Produto, @Código_Fornecedor1, @Código_Fornecedor2, @Código_Fornecedor3, @Código_Fornecedor4, @Preço_Fornecedor1, @Preço_Fornecedor2, @Preço_Fornecedor3, @Preço_Fornecedor4, @Grupo, @Subgrupo, @Vencedor, @Condicao_Pagamento, @Prazo_Entrega, @Sugestao, @Encerrado, @Responsavel, @Preço_Compra, @Unidade_Compra, @Cotacao_Loja, @Qtde_Produto)
GO
CREATE PROCEDURE [CotacaoLojas_Insert]
@Código_Cotação int = NULL,
@Código_Produto float = NULL,
@Código_Loja int = NULL,
@Sugestao_Loja decimal(18,4) = NULL
AS
-- the quantity a store is suggested to order of the quoted product
INSERT INTO [Cotação Lojas] ([Código Cotação], [Código Produto], [Código Loja], [Sugestão Loja]) VALUES (@Código_Cotação, @Código_Produto, @Código_Loja, @Sugestao_Loja)
GO
CREATE PROCEDURE [CST_Carrega_Grade]
AS
SELECT [Código CST], [Nome CST], [CSOSN_Entrada], [Operador], [Data Atualização] FROM [CST] ORDER BY [CSOSN_Entrada], [Código CST]
GO
CREATE PROCEDURE [CST_Deleta_Registro]
@CodigoCST int = NULL
AS
DELETE FROM [CST] WHERE [Código CST] = @CodigoCST
GO
CREATE PROCEDURE [CST_Filtra_Grade]
@Pesquisa varchar(100) = NULL,
@BuscaRapida varchar(255) = NULL
AS
SELECT [Código CST], [Nome CST], [CSOSN_Entrada], [Operador], [Data Atualização] FROM [CST]
WHERE (@Pesquisa = 'Código CST' AND [Código CST] = @BuscaRapida) OR (@Pesquisa = 'Nome CST' AND [Nome CST] LIKE @BuscaRapida)
ORDER BY [CSOSN_Entrada], [Código CST]
GO
CREATE PROCEDURE [CST_Inserir_Registro]
@CodigoCST int = NULL,
@NomeCST varchar(100) = NULL,
@DataAtualizacao datetime = NULL,
@Operador varchar(100) = NULL,
@CSOSN bit = 0
AS
INSERT INTO [CST] ([Código CST], [Nome CST], [Data Atualização], [Operador], [CSOSN_Entrada]) VALUES (@CodigoCST, @NomeCST, @DataAtualizacao, @Operador, @CSOSN)
GO
CREATE PROCEDURE [CST_Seleciona_Registro]
@CodigoCST int = NULL,
@CSOSN bit = 0
AS
SELECT * FROM [CST] WHERE [Código CST] = @CodigoCST AND ISNULL([CSOSN_Entrada], 0) = @CSOSN
GO
CREATE PROCEDURE [CST_Update_Registro]
@CodigoCST int = NULL,
@NomeCST varchar(100) = NULL,
@DataAtualizacao datetime = NULL,
@Operador varchar(100) = NULL,
@CSOSN bit = 0
AS
UPDATE [CST] SET [Nome CST] = @NomeCST, [Data Atualização] = @DataAtualizacao, [Operador] = @Operador WHERE [Código CST] = @CodigoCST AND ISNULL([CSOSN_Entrada], 0) = @CSOSN
GO
CREATE PROCEDURE [Desconto_Atualiza_Infos]
@Mesa int = NULL,
@Operador varchar(255) = NULL,
@Explique varchar(255) = NULL,
@Cliente int = NULL,
@lojaCliente int = NULL,
@Valor decimal(18,4) = NULL,
@Validador varchar(255) = NULL,
@descontoCombo decimal(18,4) = NULL,
@descontoFidelidade decimal(18,4) = NULL
AS
-- the discount of the table's closed bill: who gave it and why, the customer, the amount left after the combo and loyalty discounts
UPDATE [Descontos Local] SET [Operador] = @Operador, [Motivo] = @Explique, [Código Cliente] = @Cliente, [Loja Cliente] = @lojaCliente, [Valor Desconto] = @Valor, [Validador] = @Validador, [Valor Desconto Combo] = @descontoCombo, [Valor Desconto Fidelidade] = @descontoFidelidade
WHERE [Mesa] = @Mesa AND [Nº Fechamento] IS NULL
GO
CREATE PROCEDURE [Desconto_Inserir]
@Desconto decimal(18,4) = NULL,
@NumeroCupom int = NULL,
@Operador varchar(255) = NULL,
@Valor_Total decimal(18,4) = NULL,
@Número_Pessoas int = NULL,
@Telefone varchar(255) = NULL,
@Período varchar(255) = NULL,
@Mesa int = NULL,
@hrOperacao datetime = NULL,
@Loja int = NULL,
@Data_Caixa datetime = NULL,
@Caixa int = NULL,
@CodigoClienteFidelidade int = NULL,
@vrCartao bit = NULL,
@TipoDescontoFidelidade varchar(255) = NULL,
@Setor varchar(255) = NULL,
@LojaClienteFidelidade int = NULL,
@CupomFidelidade varchar(255) = NULL,
@expLive bit = NULL,
@guidNFE varchar(50) = NULL,
@guidVenda varchar(50) = NULL,
@Fidelidade bit = NULL
AS
-- the till's discount on a sale (@Fidelidade 1: its web loyalty part), moved to [Descontos] at the register's closing
INSERT INTO [Descontos Local] ([Valor Desconto], [Nº Cupom], [Operador], [Valor Total], [Número Pessoas], [Telefone], [Período], [Mesa], [Data Operação], [Loja], [Data Caixa], [Nº Caixa], [Código Cliente], [Cartão], [Motivo], [Setor], [Loja Cliente], [Cupom Fidelidade], [Exportar Live], [GuidNfe], [GuidVenda], [Fidelidade], [Gravar em moviment])
VALUES (@Desconto, @NumeroCupom, @Operador, @Valor_Total, @Número_Pessoas, @Telefone, @Período, @Mesa, @hrOperacao, @Loja, @Data_Caixa, @Caixa, @CodigoClienteFidelidade, @vrCartao, @TipoDescontoFidelidade, @Setor, @LojaClienteFidelidade, @CupomFidelidade, @expLive, @guidNFE, @guidVenda, @Fidelidade, 1)
GO
CREATE PROCEDURE [Desconto_Seleciona_Infos_Conta]
AS
SELECT * FROM [Descontos]
GO
CREATE PROCEDURE [Descontos_Tipos_Carrega_Grade]
AS
SELECT * FROM [Descontos Tipos]
GO
CREATE PROCEDURE [Descontos_Tipos_Deleta_Registro]
@CodigoDesconto decimal(18,4) = NULL
AS
DELETE FROM [Descontos Tipos] WHERE [Código Desconto] = @CodigoDesconto
GO
CREATE PROCEDURE [Descontos_Tipos_Filtra_Grade_Booleano]
@Inativo bit = NULL,
@Todos varchar(255) = NULL
AS
-- the active/inactive/all criteria of the discount types' search: the types keep no active flag, so each lists them all
-- unused: @Inativo @Todos (no active flag to filter by)
SELECT * FROM [Descontos Tipos] ORDER BY [Nome Desconto]
GO
CREATE PROCEDURE [Descontos_Tipos_Filtra_Grade_Texto_Numero]
@Pesquisa varchar(255) = NULL,
@Texto varchar(255) = NULL,
@Numero decimal(18,4) = NULL
AS
-- @Pesquisa is the search combo's caption: "Código" and "Valor Desconto" match @Numero, "Nome Desconto" the LIKE pattern @Texto
SELECT * FROM [Descontos Tipos]
WHERE (@Pesquisa LIKE 'C%digo' AND [Código Desconto] = @Numero)
OR (@Pesquisa = 'Nome Desconto' AND [Nome Desconto] LIKE @Texto)
OR (@Pesquisa = 'Valor Desconto' AND [Valor Desconto] = @Numero)
ORDER BY [Nome Desconto]
GO
CREATE PROCEDURE [Descontos_Tipos_Inserir]
@Nome_Desconto varchar(255) = NULL,
@Valor_Desconto decimal(18,4) = NULL,
@Operador varchar(255) = NULL,
@Reais varchar(255) = NULL,
@Todos_Subgrupos bit = NULL,
@Código_Validador int = NULL
AS
-- the new discount type takes the next code, the key its update and deletion use
DECLARE @Codigo decimal(18,4)
SELECT @Codigo = ISNULL(MAX([Código Desconto]), 0) + 1 FROM [Descontos Tipos]
INSERT INTO [Descontos Tipos] ([Código Desconto], [Nome Desconto], [Valor Desconto], [Operador], [Reais], [Todos Subgrupos], [Código Validador], [Data Atualização]) VALUES (@Codigo, @Nome_Desconto, @Valor_Desconto, @Operador, @Reais, @Todos_Subgrupos, @Código_Validador, GETDATE())
GO
CREATE PROCEDURE [Descontos_Tipos_Seleciona_Registro]
AS
SELECT * FROM [Descontos Tipos]
GO
CREATE PROCEDURE [Descontos_Tipos_Seleciona_Registro_Maximo]
AS
SELECT * FROM [Descontos Tipos]
GO
CREATE PROCEDURE [Descontos_Tipos_Update]
@Codigo decimal(18,4) = NULL,
@Nome_Desconto varchar(255) = NULL,
@Valor_Desconto decimal(18,4) = NULL,
@DataAtualizacao datetime = NULL,
@Operador varchar(255) = NULL,
@Reais bit = NULL,
@Todos_Subgrupos bit = NULL,
@Código_Validador bit = NULL
AS
UPDATE [Descontos Tipos] SET [Nome Desconto] = @Nome_Desconto, [Valor Desconto] = @Valor_Desconto, [Data Atualização] = @DataAtualizacao, [Operador] = @Operador, [Reais] = @Reais, [Todos Subgrupos] = @Todos_Subgrupos, [Código Validador] = @Código_Validador
WHERE [Código Desconto] = @Codigo
GO
CREATE PROCEDURE [Desperdicio_Inserir_Registro]
@CodigoProduto int = NULL,
@Quantidade decimal(18,4) = NULL,
@CodigoLoja int = NULL,
@Motivo varchar(255) = NULL,
@Operador varchar(255) = NULL,
@Tela varchar(100) = NULL,
@NumeroTerminal int = NULL,
@Status int = NULL,
@ObjectId varchar(50) = NULL
AS
-- the wasted quantity of the product, kept for the stock processing to lower
INSERT INTO [Desperdicio] ([CodigoProduto], [Quantidade], [CodigoLoja], [Motivo], [Operador], [Tela], [NumeroTerminal], [STATUS], [OBJECTID], [DataAtualizacao])
VALUES (@CodigoProduto, @Quantidade, @CodigoLoja, @Motivo, @Operador, @Tela, @NumeroTerminal, @Status, @ObjectId, GETDATE())
GO
CREATE PROCEDURE [Diferencas_Caixa_Inserir]
@Data_Caixa datetime = NULL,
@Nº_Caixa int = NULL,
@Loja int = NULL,
@Nº_Fechamento int = NULL,
@Operador varchar(255) = NULL,
@Tipo_Pagamento int = NULL,
@Diferença decimal(18,4) = NULL,
@Período varchar(255) = NULL
AS
INSERT INTO [Diferenças de Caixa] ([Data Caixa], [Nº Caixa], [Loja], [Nº Fechamento], [Operador], [Tipo Pagamento], [Diferença], [Período]) VALUES (@Data_Caixa, @Nº_Caixa, @Loja, @Nº_Fechamento, @Operador, @Tipo_Pagamento, @Diferença, @Período)
GO
CREATE PROCEDURE [Divide_Cupom_Cancela]
AS
SELECT * FROM [Divide Cupom]
GO
CREATE PROCEDURE [Divide_Cupom_CPF_CNPJ_Deleta]
@Mesa int = NULL,
@CPFCNPJ varchar(20) = NULL
AS
DELETE FROM [Divide Cupom CPF CNPJ] WHERE [Mesa] = @Mesa AND [CPF ou CNPJ] = @CPFCNPJ
GO
CREATE PROCEDURE [Divide_Cupom_CPF_CNPJ_Insert]
@Mesa int = NULL,
@CPFCNPJ varchar(20) = NULL
AS
-- the CPF/CNPJ one of the table's split receipts is issued to
INSERT INTO [Divide Cupom CPF CNPJ] ([Mesa], [CPF ou CNPJ]) VALUES (@Mesa, @CPFCNPJ)
GO
CREATE PROCEDURE [Divide_Cupom_Insert]
@Mesa int = NULL,
@Nome_Pagamento varchar(100) = NULL,
@Valor decimal(18,4) = NULL,
@Cartão bit = NULL,
@Encerrado bit = NULL,
@Tipo_Cartão int = NULL,
@Código_Pagamento int = NULL,
@Desconto decimal(18,4) = NULL,
@GuidVenda varchar(255) = NULL,
@valorAcrescimo decimal(18,4) = NULL,
@NsuTef varchar(255) = NULL,
@totalConta decimal(18,4) = NULL
AS
-- one payment of the table's bill split into several receipts
INSERT INTO [Divide Cupom] ([Mesa], [Nome Pagamento], [Valor], [Cartão], [Encerrado], [Tipo Cartão], [Código Pagamento], [Desconto], [GuidVenda], [Valor Acréscimo], [NsuTef], [Total Conta])
VALUES (@Mesa, @Nome_Pagamento, @Valor, @Cartão, @Encerrado, @Tipo_Cartão, @Código_Pagamento, @Desconto, @GuidVenda, @valorAcrescimo, @NsuTef, @totalConta)
GO
CREATE PROCEDURE [Divide_Cupom_NFD_Deleta]
@Mesa int = NULL,
@NFD varchar(100) = NULL
AS
DELETE FROM [Divide Cupom] WHERE [Mesa] = @Mesa AND [NFD] = @NFD
GO
CREATE PROCEDURE [Divide_Cupom_NFD_Insert]
@Mesa int = NULL,
@NFD varchar(100) = NULL
AS
-- the invoice (NFD) one of the table's split receipts is issued as
INSERT INTO [Divide Cupom] ([Mesa], [NFD]) VALUES (@Mesa, @NFD)
GO
CREATE PROCEDURE [Divide_Cupom_Update_Encerrado]
@Mesa int = NULL,
@Contador int = NULL,
@Encerrado bit = NULL,
@COO int = NULL
AS
UPDATE [Divide Cupom] SET [Encerrado] = @Encerrado, [COO] = @COO WHERE [Mesa] = @Mesa AND [Contador] = @Contador
GO
CREATE PROCEDURE [ECF_Log_Insert]
@Nº_Serie_ECF varchar(255) = NULL,
@CCF int = NULL,
@coo int = NULL,
@hrEmissao datetime = NULL,
@SUBTOTAL_DOCUMENTO decimal(18,4) = NULL,
@DESCONTO_SUBTOTAL decimal(18,4) = NULL,
@TipoDesconto varchar(10) = NULL,
@Acrescimo_Subtotal decimal(18,4) = NULL,
@TipoAcrescimo varchar(10) = NULL,
@Total_Documento decimal(18,4) = NULL,
@Cancelado varchar(255) = NULL,
@Cancelamento_Acrescimo decimal(18,4) = NULL,
@OrdemAplicacao varchar(10) = NULL,
@NomeAdquirente varchar(255) = NULL,
@CPF_CNPJ varchar(255) = NULL,
@cupom_fiscal bit = NULL,
@ConfigDiaECF datetime = NULL,
@arzCaixa int = NULL,
@arzLoja int = NULL,
@NumeroECF int = NULL,
@GNF int = NULL,
@GRG varchar(20) = NULL,
@CDC varchar(100) = NULL,
@SimboloReferente varchar(255) = NULL,
@Sangria bit = NULL,
@Suprimento bit = NULL,
@Dinheiro decimal(18,4) = NULL,
@Cheque decimal(18,4) = NULL,
@Cartao decimal(18,4) = NULL,
@Ticket decimal(18,4) = NULL,
@ContraVale decimal(18,4) = NULL,
@Pendura decimal(18,4) = NULL,
@Cortesia decimal(18,4) = NULL,
@PED bit = NULL,
@CNFM bit = NULL,
@Emitido bit = NULL,
@NFe bit = NULL,
@codigo_cliente int = NULL,
@loja_cliente int = NULL,
@chave_nfe varchar(255) = NULL,
@DataCaixa datetime = NULL,
@Periodo varchar(100) = NULL,
@num_cupom varchar(100) = NULL,
@Num_Serie_NF decimal(18,4) = NULL,
@Nat_Op varchar(255) = NULL,
@InfoComplementar varchar(4000) = NULL,
@TipoEmissao int = NULL,
@ProtocoloVazio varchar(255) = NULL,
@GravarEmMoviment bit = NULL,
@nomeSetorVenda varchar(100) = NULL,
@TaxaServico decimal(18,4) = NULL,
@GuidNFe varchar(50) = NULL,
@TipoNota int = NULL,
@NFCe bit = NULL,
@GuidVenda varchar(50) = NULL,
@RateioRealizado bit = NULL,
@ProtocoloSefaz varchar(100) = NULL,
@StatusNFCe int = NULL,
@SAT bit = NULL,
@ChaveCFe varchar(255) = NULL,
@Frete decimal(18,4) = NULL
AS
-- the till's log of one fiscal document (ECF receipt, NFC-e, SAT, NF-e), in 012's logECF order; moved to [ECF Log] at the register's closing
-- unused: @ProtocoloVazio (always sent empty; the authorization protocol comes in @ProtocoloSefaz)
INSERT INTO [ECF Log Local] ([Nº Serie ECF], [CCF], [coo], [Data/Hora Emissao], [SUBTOTAL DOCUMENTO], [DESCONTO SUBTOTAL], [Tipo Desconto], [Acrescimo Subtotal], [Tipo Acrescimo], [Total Documento], [Cancelado], [Cancelamento Acrescimo], [Ordem Aplicacao Desconto/Acrescimo], [Nome Adquirente], [CPF/CNPJ], [cupom fiscal], [DATA MOVIMENTO], [nº caixa], [Nº Loja], [Nº ECF], [GNF], [GRG], [CDC], [SimboloReferente], [Sangria], [Suprimento], [Dinheiro], [Cheque], [Cartao], [Ticket], [Contra Vale], [Assinada], [Cortesia], [PED], [cnfm], [Emitido], [nf-e], [codigo_cliente], [loja_cliente], [chave_nfe], [DataCaixa], [Data Caixa], [Período], [num_cupom], [Num_Serie_NF], [Nat_OP], [InfoComplementar], [Tipo_Emissao], [Gravar em moviment], [nomeSetorVenda], [TaxaServico], [GuidNFe], [TipoNota], [NFCe], [GuidVenda], [flgRateioRealizado], [Protocolo_NFe], [statusnfce], [SAT], [chaveCFe], [Frete], [Loja])
VALUES (@Nº_Serie_ECF, @CCF, @coo, @hrEmissao, @SUBTOTAL_DOCUMENTO, @DESCONTO_SUBTOTAL, @TipoDesconto, @Acrescimo_Subtotal, @TipoAcrescimo, @Total_Documento, @Cancelado, @Cancelamento_Acrescimo, @OrdemAplicacao, @NomeAdquirente, @CPF_CNPJ, @cupom_fiscal, @ConfigDiaECF, @arzCaixa, @arzLoja, @NumeroECF, @GNF, @GRG, @CDC, @SimboloReferente, @Sangria, @Suprimento, @Dinheiro, @Cheque, @Cartao, @Ticket, @ContraVale, @Pendura, @Cortesia, @PED, @CNFM, @Emitido, @NFe, @codigo_cliente, @loja_cliente, @chave_nfe, @DataCaixa, @DataCaixa, @Periodo, @num_cupom, @Num_Serie_NF, @Nat_Op, @InfoComplementar, @TipoEmissao, @GravarEmMoviment, @nomeSetorVenda, @TaxaServico, @GuidNFe, @TipoNota, @NFCe, @GuidVenda, @RateioRealizado, @ProtocoloSefaz, @StatusNFCe, @SAT, @ChaveCFe, @Frete, @arzLoja)
GO
CREATE PROCEDURE [ECF_Log_Item_Insert]
@Nº_Serie_ECF_1 varchar(255) = NULL,
@Nº_ECF_2 int = NULL,
@COO_3 bigint = NULL,
@CCF_4 bigint = NULL,
@Numero_Item_5 int = NULL,
@Código_Item_6 float = NULL,
@Nome_Item_7 varchar(255) = NULL,
@Quantidade_8 decimal(18,4) = NULL,
@Unidade_9 varchar(255) = NULL,
@Valor_Unitario_10 decimal(18,4) = NULL,
@Desconto_11 decimal(18,4) = NULL,
@Acrescimo_12 decimal(18,4) = NULL,
@Valor_Liquido_13 decimal(18,4) = NULL,
@Aliquota_14 decimal(18,4) = NULL,
@Tributo_15 varchar(255) = NULL,
@Cancelado_16 varchar(255) = NULL,
@Quantidade_Cancelada_17 decimal(18,4) = NULL,
@Valor_Cancelado_18 decimal(18,4) = NULL,
@Cancelamento_Acrescimo_19 decimal(18,4) = NULL,
@Decimal_Quantidade_20 int = NULL,
@Decimal_Valor_21 int = NULL,
@Data_Movimento_22 datetime = NULL,
@Data_Hora_Venda_23 datetime = NULL,
@Nº_Caixa_24 int = NULL,
@Nº_Loja_25 int = NULL,
@Cupom_Fiscal_26 bit = NULL,
@PED_27 bit = NULL,
@CNFM_28 bit = NULL,
@CFOP_29 varchar(255) = NULL,
@CST_30 varchar(255) = NULL,
@NFe_31 bit = NULL,
@CST_PIS_32 varchar(10) = NULL,
@PIS_TIPO_CALCULO_33 varchar(20) = NULL,
@PIS_VALOR_34 decimal(18,4) = NULL,
@PIS_PERCENTUAL_35 decimal(18,4) = NULL,
@TIPO_ITEM_36 varchar(10) = NULL,
@CST_COFINS_37 varchar(10) = NULL,
@COFINS_TIPO_CALCULO_38 varchar(20) = NULL,
@COFINS_VALOR_39 decimal(18,4) = NULL,
@COFINS_PERCENTUAL_40 decimal(18,4) = NULL,
@PER_REDUCAO_BC_ICMS_41 decimal(18,4) = NULL,
@TIPO_EMISSAO_42 int = NULL,
@CSOSN bit = NULL,
@BC_ICMSST_Entrada decimal(18,4) = NULL,
@Valor_ICMSST_Entrada decimal(18,4) = NULL,
@Cod_Fornecedor_ST int = NULL,
@NF_Fornec_ST varchar(255) = NULL,
@Serie_NF_ST varchar(20) = NULL,
@Gravar_em_Moviment_49 bit = NULL,
@GuidNfe varchar(50) = NULL,
@Frete decimal(18,4) = NULL,
@Seguro decimal(18,4) = NULL,
@BaseCalculoICMS decimal(18,4) = NULL,
@BaseCalculoFinalICMS decimal(18,4) = NULL,
@ValorICMS decimal(18,4) = NULL,
@AliquotaCredito decimal(18,4) = NULL,
@CreditoICMS decimal(18,4) = NULL,
@BaseCalcCOFINS decimal(18,4) = NULL,
@ValorCOFINS decimal(18,4) = NULL,
@ValorPIS decimal(18,4) = NULL,
@BaseCalculoPIS decimal(18,4) = NULL,
@MovimentaEstoque bit = NULL,
@NFCe bit = NULL,
@GuidVenda varchar(50) = NULL,
@SAT bit = NULL
AS
-- the till's log of one item of a fiscal document, in 012's GravaLogItemECF order (065's NF-e sends the same by these names); moved to [ECF Item Log] at the register's closing
INSERT INTO [ECF Item Log Local] ([Nº Serie ECF], [Nº ECF], [COO], [CCF], [Numero Item], [Código Item], [Nome Item], [Quantidade], [Unidade], [Valor Unitario], [DESCONTO], [ACRESCIMO], [Valor Liquido], [Aliquota], [Tributo], [Cancelado], [Quantidade Cancelada], [Valor Cancelado], [Cancelamento Acrescimo], [Decimal Quantidade], [Decimal Valor], [Data Movimento], [Data Hora Venda], [Nº Caixa], [Nº Loja], [Cupom Fiscal], [PED], [CNFM], [CFOP], [CST], [NF-e], [CST_PIS], [PIS_TIPO_CALCULO], [PIS_VALOR], [PIS], [TIPO_ITEM], [CST_COFINS], [COFINS_TIPO_CALCULO], [COFINS_VALOR], [COFINS], [RED_BASE_ICMS], [TIPO_EMISSAO], [CSOSN], [BC_ICMSST_Entrada], [Valor_ICMSST_Entrada], [Cod_Fornecedor_ST], [NF_Fornec_ST], [Serie_NF_ST], [Gravar em moviment], [GuidNfe], [Frete], [Seguro], [BaseCalculoICMS], [BaseCalculoFinalICMS], [ValorICMS], [AliquotaCredito], [CreditoICMS], [BaseCalcCOFINS], [ValorCOFINS], [ValorPIS], [BaseCalculoPIS], [MovimentaEstoque], [NFCe], [GuidVenda], [SAT])
VALUES (@Nº_Serie_ECF_1, @Nº_ECF_2, @COO_3, @CCF_4, @Numero_Item_5, @Código_Item_6, @Nome_Item_7, @Quantidade_8, @Unidade_9, @Valor_Unitario_10, @Desconto_11, @Acrescimo_12, @Valor_Liquido_13, @Aliquota_14, @Tributo_15, @Cancelado_16, @Quantidade_Cancelada_17, @Valor_Cancelado_18, @Cancelamento_Acrescimo_19, @Decimal_Quantidade_20, @Decimal_Valor_21, @Data_Movimento_22, @Data_Hora_Venda_23, @Nº_Caixa_24, @Nº_Loja_25, @Cupom_Fiscal_26, @PED_27, @CNFM_28, @CFOP_29, @CST_30, @NFe_31, @CST_PIS_32, @PIS_TIPO_CALCULO_33, @PIS_VALOR_34, @PIS_PERCENTUAL_35, @TIPO_ITEM_36, @CST_COFINS_37, @COFINS_TIPO_CALCULO_38, @COFINS_VALOR_39, @COFINS_PERCENTUAL_40, @PER_REDUCAO_BC_ICMS_41, @TIPO_EMISSAO_42, @CSOSN, @BC_ICMSST_Entrada, @Valor_ICMSST_Entrada, @Cod_Fornecedor_ST, @NF_Fornec_ST, @Serie_NF_ST, @Gravar_em_Moviment_49, @GuidNfe, @Frete, @Seguro, @BaseCalculoICMS, @BaseCalculoFinalICMS, @ValorICMS, @AliquotaCredito, @CreditoICMS, @BaseCalcCOFINS, @ValorCOFINS, @ValorPIS, @BaseCalculoPIS, @MovimentaEstoque, @NFCe, @GuidVenda, @SAT)
GO
CREATE PROCEDURE [ECF_Log_Item_Update]
@Nº_Serie_ECF varchar(255) = NULL,
@NumeroECF int = NULL,
@coo int = NULL,
@Numero_Item int = NULL,
@Cancelado varchar(255) = NULL
AS
-- the cancelled item of the document (serial, ECF number, COO, item), in the till's log or, once the register closed, in the main one
UPDATE [ECF Item Log Local] SET [Cancelado] = @Cancelado WHERE [Nº Serie ECF] = @Nº_Serie_ECF AND [Nº ECF] = @NumeroECF AND [COO] = @coo AND [Numero Item] = @Numero_Item
UPDATE [ECF Item Log] SET [Cancelado] = @Cancelado WHERE [Nº Serie ECF] = @Nº_Serie_ECF AND [Nº ECF] = @NumeroECF AND [COO] = @coo AND [Numero Item] = @Numero_Item
GO
CREATE PROCEDURE [ECF_Log_Update]
@Nº_Serie_ECF varchar(255) = NULL,
@NumeroECF int = NULL,
@coo int = NULL,
@Cancelado varchar(255) = NULL,
@cnfm bit = NULL,
@PED bit = NULL,
@NFCe bit = NULL,
@SAT bit = NULL
AS
-- the cancelled document (serial, ECF number, COO) of the kind given, in the till's log or, once the register closed, in the main one
UPDATE [ECF Log Local] SET [Cancelado] = @Cancelado WHERE [Nº Serie ECF] = @Nº_Serie_ECF AND [Nº ECF] = @NumeroECF AND [coo] = @coo AND ISNULL([cnfm], 0) = @cnfm AND ISNULL([PED], 0) = @PED AND ISNULL([NFCe], 0) = @NFCe AND ISNULL([SAT], 0) = @SAT
UPDATE [ECF Log] SET [Cancelado] = @Cancelado WHERE [Nº Serie ECF] = @Nº_Serie_ECF AND [Nº ECF] = @NumeroECF AND [coo] = @coo AND ISNULL([cnfm], 0) = @cnfm AND ISNULL([PED], 0) = @PED AND ISNULL([NFCe], 0) = @NFCe
GO
CREATE PROCEDURE [ECFs_em_Uso_Delete]
@Nome_Caixa varchar(255) = NULL
AS
DELETE FROM [ECFs em Uso] WHERE [Nome Caixa] = @Nome_Caixa
GO
CREATE PROCEDURE [ECFs_em_Uso_Select]
@Nome_Caixa varchar(255) = NULL
AS
-- the day this PC's ECF is in use for
SELECT * FROM [ECFs em Uso] WHERE [Nome Caixa] = @Nome_Caixa
GO
CREATE PROCEDURE [ECFs_Insert]
@Numero_ECF int = NULL,
@SERIE_ECF varchar(255) = NULL,
@CaixaNumero int = NULL,
@ConfigCNPJ varchar(255) = NULL,
@modelo_ecf varchar(255) = NULL,
@marca_ecf varchar(255) = NULL,
@tipo_ecf varchar(20) = NULL,
@VersaoSBEcf varchar(20) = NULL,
@DataHoraInstalacaoSB datetime = NULL,
@ConfigIE varchar(255) = NULL,
@cnieeEcf varchar(20) = NULL
AS
-- the fiscal printer the till uses, with the store's CNPJ and IE and its basic software's version and installation time
INSERT INTO [ECFs] ([Numero ECF], [SERIE ECF], [Nº Caixa], [Cnpj], [modelo ecf], [marca ecf], [tipo ecf], [versao do sb], [DATA/HORA INSTALACAO SB], [IE], [CNIEE])
VALUES (@Numero_ECF, @SERIE_ECF, @CaixaNumero, @ConfigCNPJ, @modelo_ecf, @marca_ecf, @tipo_ecf, @VersaoSBEcf, @DataHoraInstalacaoSB, @ConfigIE, @cnieeEcf)
GO
CREATE PROCEDURE [ECFs_Update]
@Numero_ECF int = NULL,
@SERIE_ECF varchar(255) = NULL,
@CaixaNumero int = NULL,
@ConfigCNPJ varchar(255) = NULL,
@modelo_ecf varchar(255) = NULL,
@marca_ecf varchar(255) = NULL,
@tipo_ecf varchar(20) = NULL,
@VersaoSBEcf varchar(20) = NULL,
@DataHoraInstalacaoSB datetime = NULL,
@ConfigIE varchar(255) = NULL
AS
UPDATE [ECFs] SET [Numero ECF] = @Numero_ECF, [Nº Caixa] = @CaixaNumero, [Cnpj] = @ConfigCNPJ, [modelo ecf] = @modelo_ecf, [marca ecf] = @marca_ecf, [tipo ecf] = @tipo_ecf, [versao do sb] = @VersaoSBEcf, [DATA/HORA INSTALACAO SB] = @DataHoraInstalacaoSB, [IE] = @ConfigIE
WHERE [SERIE ECF] = @SERIE_ECF
GO
CREATE PROCEDURE [Entrega_Consulta_Status_PedidoOnline]
@CodigoIntegracao int = NULL,
@CodigoExterno varchar(100) = NULL
AS
SELECT CASE WHEN EXISTS (SELECT 1 FROM [PedidosOnline] WHERE [CodigoIntegracao] = @CodigoIntegracao AND [CodigoExterno] = @CodigoExterno) THEN 1 ELSE 0 END
GO
CREATE PROCEDURE [Entrega_Pagamento_Delete]
@Nº_Pedido int = NULL
AS
DELETE FROM [Entrega Pagamento] WHERE [Nº Pedido] = @Nº_Pedido
GO
CREATE PROCEDURE [Entrega_Pagamento_Inserir]
@Nº_Pedido_1 int = NULL,
@Forma_de_Pagamento_2 varchar(255) = NULL,
@Valor_3 decimal(18,4) = NULL,
@Codigo_4 int = NULL,
@SinalCaixaFechado bit = 0,
@PagamentoTef bit = 0
AS
INSERT INTO [Entrega Pagamento] ([Nº Pedido], [Forma de Pagamento], [Valor], [Codigo], [SinalCaixaFechado], [PagamentoTef]) VALUES (@Nº_Pedido_1, @Forma_de_Pagamento_2, @Valor_3, @Codigo_4, @SinalCaixaFechado, @PagamentoTef)
GO
CREATE PROCEDURE [Estoque_Atualizar_Item_Composto]
@CodigoProduto int = NULL,
@Quantidade decimal(18,4) = NULL,
@Loja int = NULL
AS
UPDATE [Estoque] SET [Quantidade] = @Quantidade WHERE [CodigoProduto] = @CodigoProduto AND [Loja] = @Loja
GO
CREATE PROCEDURE [Estoque_Aumenta_Estoque]
@CodigoProduto float = NULL,
@Quantidade decimal(18,4) = NULL,
@Loja int = NULL
AS
-- the product made (production) or back in store (loan) adds @Quantidade to its stock in the store
UPDATE [Estoque] SET [Quantidade Estoque] = ISNULL([Quantidade Estoque], 0) + @Quantidade WHERE [Código Produto] = @CodigoProduto AND [Loja] = @Loja
GO
CREATE PROCEDURE [Estoque_Auxiliar_Carrega_Grade]
@Loja int = NULL
AS
SELECT [Código Estoque], [Nome Estoque] FROM [Estoque Cadastro] WHERE [Loja] = @Loja ORDER BY [Código Estoque]
GO
CREATE PROCEDURE [Estoque_Auxiliar_Deleta_Produto]
@CodigoProduto float = NULL,
@CodigoEstoque decimal(18,4) = NULL,
@Loja int = NULL
AS
DELETE FROM [Estoque Auxiliar] WHERE [Código Produto] = @CodigoProduto AND [Código Estoque] = @CodigoEstoque AND [Loja] = @Loja
GO
CREATE PROCEDURE [Estoque_Auxiliar_Delete_Registro]
@CodigoEstoque decimal(18,4) = NULL,
@Loja int = NULL
AS
DELETE FROM [Estoque Auxiliar] WHERE [Código Estoque] = @CodigoEstoque AND [Loja] = @Loja
DELETE FROM [Estoque Cadastro] WHERE [Código Estoque] = @CodigoEstoque AND [Loja] = @Loja
GO
CREATE PROCEDURE [Estoque_Auxiliar_Filtra_Grade_Numero]
@Pesquisa varchar(100) = NULL,
@BuscaRapida decimal(18,4) = NULL,
@Loja int = NULL
AS
-- unused: @Pesquisa (the only numeric criterion is the stock's code)
SELECT [Código Estoque], [Nome Estoque] FROM [Estoque Cadastro] WHERE [Loja] = @Loja AND [Código Estoque] = @BuscaRapida ORDER BY [Código Estoque]
GO
CREATE PROCEDURE [Estoque_Auxiliar_Filtra_Grade_Texto]
@Pesquisa varchar(100) = NULL,
@BuscaRapida varchar(255) = NULL,
@Loja int = NULL
AS
-- unused: @Pesquisa (the only text criterion is Nome Estoque)
SELECT [Código Estoque], [Nome Estoque] FROM [Estoque Cadastro]
WHERE [Loja] = @Loja AND [Nome Estoque] LIKE @BuscaRapida
ORDER BY [Código Estoque]
GO
CREATE PROCEDURE [Estoque_Auxiliar_Inserir_Registro]
@DataAtualizacao datetime = NULL,
@Operador varchar(100) = NULL,
@NomeEstoque varchar(100) = NULL,
@Loja int = NULL
AS
DECLARE @CodigoEstoque decimal(18,4)
SELECT @CodigoEstoque = ISNULL(MAX([Código Estoque]), 0) + 1 FROM [Estoque Cadastro] WHERE [Loja] = @Loja
INSERT INTO [Estoque Cadastro] ([Código Estoque], [Nome Estoque], [Loja], [Operador], [Data Atualização]) VALUES (@CodigoEstoque, @NomeEstoque, @Loja, @Operador, @DataAtualizacao)
GO
CREATE PROCEDURE [Estoque_Auxiliar_Seleciona_Registro]
@CodigoEstoque decimal(18,4) = NULL,
@Loja int = NULL,
@Maximo bit = 0
AS
-- @Maximo 1: the last stock saved in the store
IF @Maximo = 1
SELECT @CodigoEstoque = MAX([Código Estoque]) FROM [Estoque Cadastro] WHERE [Loja] = @Loja
SELECT * FROM [Estoque Cadastro] WHERE [Código Estoque] = @CodigoEstoque AND [Loja] = @Loja
GO
CREATE PROCEDURE [Estoque_Auxiliar_Update_Registro]
@CodigoEstoque decimal(18,4) = NULL,
@Loja int = NULL,
@DataAtualizacao datetime = NULL,
@Operador varchar(100) = NULL,
@NomeEstoque varchar(100) = NULL
AS
UPDATE [Estoque Cadastro] SET [Nome Estoque] = @NomeEstoque, [Operador] = @Operador, [Data Atualização] = @DataAtualizacao WHERE [Código Estoque] = @CodigoEstoque AND [Loja] = @Loja
GO
CREATE PROCEDURE [Estoque_Baixa_Estoque]
@Produto float = NULL,
@Quantidade decimal(18,4) = NULL,
@Loja int = NULL
AS
-- the sold (or lent) quantity leaves the product's stock in the store
UPDATE [Estoque] SET [Quantidade Estoque] = ISNULL([Quantidade Estoque], 0) - @Quantidade WHERE [Código Produto] = @Produto AND [Loja] = @Loja
GO
CREATE PROCEDURE [Estoque_Baixa_Estoque_Auxiliar]
@Produto float = NULL,
@Quantidade decimal(18,4) = NULL,
@Auxiliar decimal(18,4) = NULL,
@Loja int = NULL
AS
-- the sold quantity leaves the auxiliary stock (@Auxiliar) the terminal sells from
UPDATE [Estoque Auxiliar] SET [Quantidade Estoque] = ISNULL([Quantidade Estoque], 0) - @Quantidade WHERE [Código Produto] = @Produto AND [Código Estoque] = @Auxiliar AND [Loja] = @Loja
GO
CREATE PROCEDURE [Estoque_Inserir_Registro_01_30]
@Código int = NULL,
@Produto varchar(255) = NULL,
@Operador varchar(255) = NULL,
@QtdeEstoque decimal(18,4) = NULL,
@QtdeMinima decimal(18,4) = NULL,
@UnidadeVenda varchar(255) = NULL,
@Grupo varchar(255) = NULL,
@Subgrupo varchar(255) = NULL,
@Composto bit = NULL,
@Não_exibir_no_cardápio bit = NULL,
@Preço_Venda decimal(18,4) = NULL,
@Preço_Compra decimal(18,4) = NULL,
@Fornecedor varchar(255) = NULL,
@Local_Impressão varchar(255) = NULL,
@Fator decimal(18,4) = NULL,
@Unidade_Compra varchar(255) = NULL,
@Tecla_Terminal varchar(255) = NULL,
@Pesável bit = NULL,
@Processado bit = NULL,
@Imposto decimal(18,4) = NULL,
@Código_Referência varchar(255) = NULL,
@Auditoria bit = NULL,
@Cobrar_Serviço bit = NULL,
@Cobrar_Consumação bit = NULL,
@PontosFidelidade decimal(18,4) = NULL,
@Tributo varchar(255) = NULL,
@setor varchar(255) = NULL,
@Validade1 varchar(255) = NULL,
@Validade2 varchar(255) = NULL,
@Receita varchar(255) = NULL,
@CreditosPromoter decimal(18,4) = NULL,
@Loja int = NULL,
@QtdeMaximaVenda decimal(18,4) = NULL,
@Descrição_Produto varchar(255) = NULL,
@Margem_Lucro decimal(18,4) = NULL,
@Texto_Fiscal varchar(255) = NULL,
@Texto_Botão_Touch varchar(255) = NULL,
@Permitir_Venda_Fracionada bit = NULL,
@Boqueta bit = NULL,
@Ticket1a1 bit = NULL,
@Complemento varchar(255) = NULL,
@Desconto_Automatico decimal(18,4) = NULL,
@Color1 varchar(255) = NULL,
@Color2 varchar(255) = NULL,
@Color3 varchar(255) = NULL,
@CFOP varchar(255) = NULL,
@CST varchar(255) = NULL,
@CSOSN_Entrada bit = NULL,
@IPI decimal(18,4) = NULL,
@Redução_ICMS decimal(18,4) = NULL,
@Exige_Observação bit = NULL,
@Tributo_Compra varchar(255) = NULL,
@Tempo_Adicional_Entrega int = NULL,
@Estoque_OnLine bit = NULL,
@Inventario_no_Fechamento bit = NULL,
@Digitot bit = NULL,
@Medidor_Fluxo_Digitot varchar(255) = NULL,
@Integracao_Chopp_Control bit = NULL,
@ProdutoHappyHour varchar(255) = NULL,
@Abate_Produto_Happy_Hour bit = NULL,
@Codigo_Happy_Hour int = NULL,
@Menor_de_Idade bit = NULL,
@Texto_Botao_Pocket varchar(255) = NULL,
@PontoDeTroca decimal(18,4) = NULL,
@Bloquear_Preço decimal(18,4) = NULL,
@Atualizacao_Preço datetime = NULL,
@Novo_Preço decimal(18,4) = NULL,
@IAT varchar(255) = NULL,
@IPPT varchar(255) = NULL,
@Data_Atualização_não_Exibir_no_Cardápio datetime = NULL,
@Atualização_não_Exibir_no_Cardápio bit = NULL,
@Periodicidade_Inventario varchar(255) = NULL,
@Ordem_Touch int = NULL,
@MaisVendido bit = NULL,
@Ordem_Mais_Vendidos int = NULL,
@Plano1 varchar(255) = NULL,
@Plano2 varchar(255) = NULL,
@ImprimeScreen bit = NULL,
@Código_Fornecedor int = NULL,
@Nao_Vendavel bit = NULL,
@Promo_Habilitado bit = NULL,
@Promo_Data_Inicio datetime = NULL,
@Promo_Data_Fim datetime = NULL,
@Promo_Hora_Inicio varchar(255) = NULL,
@Promo_Hora_Fim varchar(255) = NULL,
@Promo_Domingo bit = NULL,
@Promo_Segunda bit = NULL,
@Promo_Terça bit = NULL,
@Promo_Quarta bit = NULL,
@Promo_Quinta bit = NULL,
@Promo_Sexta bit = NULL,
@Promo_Sabado bit = NULL,
@Promo_Preço decimal(18,4) = NULL,
@Promo_Percentual decimal(18,4) = NULL,
@Vender_Apenas_em_Promo bit = NULL,
@Exibe_Adicional bit = NULL,
@Exibe_Adicional_em_Cascata bit = NULL,
@Um_Adicional bit = NULL,
@Nao_Vender_Adicional bit = NULL,
@Quantidade_Maxima_Adicionais decimal(18,4) = NULL,
@COD_NCM int = NULL,
@Contabilizar_Ticket_medio bit = NULL,
@linha_wisr varchar(255) = NULL,
@PIS decimal(18,4) = NULL,
@COFINS decimal(18,4) = NULL,
@Quantidade_Minima_Adicionais decimal(18,4) = NULL,
@TIPO_ITEM varchar(255) = NULL,
@AliquotaPISValor decimal(18,4) = NULL,
@PIS_Tipo_Calculo varchar(255) = NULL,
@CST_PIS varchar(255) = NULL,
@AliquotaCOFINSValor decimal(18,4) = NULL,
@COFINS_TIPO_CALCULO varchar(255) = NULL,
@CST_COFINS varchar(255) = NULL,
@RedBaseICMS decimal(18,4) = NULL,
@CFOP_Entrada varchar(255) = NULL,
@CST_CSOSN_Venda varchar(100) = NULL,
@CSOSN bit = NULL,
@AliquotaPISValorEntrada decimal(18,4) = NULL,
@AliquotaPISPerEntrada decimal(18,4) = NULL,
@PIS_Tipo_Calculo_Entrada varchar(255) = NULL,
@CST_PIS_Entrada varchar(255) = NULL,
@AliquotaCOFINSValorEntrada decimal(18,4) = NULL,
@AliquotaCOFINSPerEntrada decimal(18,4) = NULL,
@COFINS_Tipo_Calculo_Entrada varchar(255) = NULL,
@CST_COFINS_Entrada varchar(255) = NULL,
@PermitirIdentificacao bit = NULL,
@ExibirComoAdicional bit = NULL,
@CodigoExportacao varchar(100) = NULL,
@UtilizaCodigoBarras bit = NULL,
@ExibirComoHappyHour bit = NULL,
@CodigoNaturezaReceita varchar(100) = NULL,
@CodServicoAbrasf varchar(100) = NULL,
@ExigibilidadeISS varchar(255) = NULL,
@IndicadorIncentivoFiscal bit = NULL,
@NaturezaOperacaoISSQN varchar(255) = NULL
AS
-- the product register's new product, every value in the column its screen reads back
INSERT INTO [Estoque] ([Código Produto], [Nome Produto], [Quantidade Estoque], [Quantidade Mínima], [Unidade], [Produto Composto], [Data Atualização], [Operador], [Grupo], [Subgrupo], [Não exibir no cardápio], [Preço Venda], [Preço Compra], [Fornecedor], [Local Impressão], [Unidade Compra], [Tecla Terminal], [Pesável], [Processado], [Imposto], [Código Referência], [Auditoria], [Cobrar Serviço], [Cobrar Consumação], [Tributo], [setor], [Validade1], [Validade2], [Receita], [Loja], [Descrição Produto], [Margem Lucro], [Texto Fiscal], [Texto Botão Touch], [Permitir Venda Fracionada], [Complemento], [Desconto Automatico], [CFOP], [CST], [CSOSN_Entrada], [IPI], [Redução ICMS], [Exige Observação], [Tributo Compra], [Tempo Adicional Entrega], [Estoque OnLine], [Inventario no Fechamento], [Medidor Fluxo Digitot], [Integracao Chopp Control], [ProdutoHappyHour], [Abate Produto Happy Hour], [Codigo Happy Hour], [Menor de Idade], [Texto Botao Pocket], [Bloquear Preço], [Atualizacao Preço], [Novo Preço], [IAT], [IPPT], [Data Atualização não Exibir no Cardápio], [Atualização não Exibir no Cardápio], [Periodicidade Inventario], [Ordem Touch], [Ordem Mais Vendidos], [Código Fornecedor], [Nao Vendavel], [Promo Habilitado], [Promo Data Inicio], [Promo Data Fim], [Promo Hora Inicio], [Promo Hora Fim], [Promo Domingo], [Promo Segunda], [Promo Terça], [Promo Quarta], [Promo Quinta], [Promo Sexta], [Promo Sabado], [Promo Preço], [Promo Percentual], [Vender Apenas em Promo], [Exibe Adicional], [Exibe Adicional em Cascata], [Um Adicional], [Nao Vender Adicional], [Quantidade Maxima Adicionais], [COD_NCM], [Contabilizar_Ticket_medio], [linha_wisr], [PIS], [COFINS], [Quantidade Minima Adicionais], [TIPO_ITEM], [PIS_Tipo_Calculo], [CST_PIS], [COFINS_TIPO_CALCULO], [CST_COFINS], [CST_CSOSN_Venda], [CSOSN], [PIS_Tipo_Calculo_Entrada], [CST_PIS_Entrada], [COFINS_Tipo_Calculo_Entrada], [CST_COFINS_Entrada], [ExibirComoAdicional], [CodigoExportacao], [UtilizaCodigoBarras], [ExibirComoHappyHour], [CodigoNaturezaReceita], [CodServicoAbrasf], [ExigibilidadeISS], [IndicadorIncentivoFiscal], [NaturezaOperacaoISSQN], [Dividido por], [Pontos], [Créditos], [Quantidade Venda], [Imprimir Boqueta], [Imprimir Ticket 1 a 1], [Botao Touch Cor 1], [Botao Touch Cor 2], [Botao Touch Cor 3], [Integracao Digitot], [Pontos Para Troca], [Mais Vendidos], [Plano de Contas], [Plano de Contas2], [Imprimir Monitor], [PIS_valor], [COFINS_VALOR], [PER_REDUCAO_BC_ICMS], [CFOP_Venda], [PIS_Valor_Entrada], [PIS_Per_Entrada], [COFINS_Valor_Entrada], [COFINS_Per_Entrada], [PERMITE_NUMIDENTIFICACAO]) VALUES (@Código, @Produto, @QtdeEstoque, @QtdeMinima, @UnidadeVenda, @Composto, GETDATE(), @Operador, @Grupo, @Subgrupo, @Não_exibir_no_cardápio, @Preço_Venda, @Preço_Compra, @Fornecedor, @Local_Impressão, @Unidade_Compra, @Tecla_Terminal, @Pesável, @Processado, @Imposto, @Código_Referência, @Auditoria, @Cobrar_Serviço, @Cobrar_Consumação, @Tributo, @setor, @Validade1, @Validade2, @Receita, @Loja, @Descrição_Produto, @Margem_Lucro, @Texto_Fiscal, @Texto_Botão_Touch, @Permitir_Venda_Fracionada, @Complemento, @Desconto_Automatico, @CFOP, @CST, @CSOSN_Entrada, @IPI, @Redução_ICMS, @Exige_Observação, @Tributo_Compra, @Tempo_Adicional_Entrega, @Estoque_OnLine, @Inventario_no_Fechamento, @Medidor_Fluxo_Digitot, @Integracao_Chopp_Control, @ProdutoHappyHour, @Abate_Produto_Happy_Hour, @Codigo_Happy_Hour, @Menor_de_Idade, @Texto_Botao_Pocket, @Bloquear_Preço, @Atualizacao_Preço, @Novo_Preço, @IAT, @IPPT, @Data_Atualização_não_Exibir_no_Cardápio, @Atualização_não_Exibir_no_Cardápio, @Periodicidade_Inventario, @Ordem_Touch, @Ordem_Mais_Vendidos, @Código_Fornecedor, @Nao_Vendavel, @Promo_Habilitado, @Promo_Data_Inicio, @Promo_Data_Fim, @Promo_Hora_Inicio, @Promo_Hora_Fim, @Promo_Domingo, @Promo_Segunda, @Promo_Terça, @Promo_Quarta, @Promo_Quinta, @Promo_Sexta, @Promo_Sabado, @Promo_Preço, @Promo_Percentual, @Vender_Apenas_em_Promo, @Exibe_Adicional, @Exibe_Adicional_em_Cascata, @Um_Adicional, @Nao_Vender_Adicional, @Quantidade_Maxima_Adicionais, @COD_NCM, @Contabilizar_Ticket_medio, @linha_wisr, @PIS, @COFINS, @Quantidade_Minima_Adicionais, @TIPO_ITEM, @PIS_Tipo_Calculo, @CST_PIS, @COFINS_TIPO_CALCULO, @CST_COFINS, @CST_CSOSN_Venda, @CSOSN, @PIS_Tipo_Calculo_Entrada, @CST_PIS_Entrada, @COFINS_Tipo_Calculo_Entrada, @CST_COFINS_Entrada, @ExibirComoAdicional, NULLIF(@CodigoExportacao, ''), @UtilizaCodigoBarras, @ExibirComoHappyHour, NULLIF(@CodigoNaturezaReceita, ''), @CodServicoAbrasf, @ExigibilidadeISS, @IndicadorIncentivoFiscal, @NaturezaOperacaoISSQN, @Fator, @PontosFidelidade, @CreditosPromoter, @QtdeMaximaVenda, @Boqueta, @Ticket1a1, @Color1, @Color2, @Color3, @Digitot, @PontoDeTroca, @MaisVendido, @Plano1, @Plano2, @ImprimeScreen, @AliquotaPISValor, @AliquotaCOFINSValor, @RedBaseICMS, @CFOP_Entrada, @AliquotaPISValorEntrada, @AliquotaPISPerEntrada, @AliquotaCOFINSValorEntrada, @AliquotaCOFINSPerEntrada, @PermitirIdentificacao)
GO
CREATE PROCEDURE [Estoque_Seleciona_Compos_Produto]
@ProdutoNivel_1 decimal(18,4) = NULL,
@Loja int = NULL,
@Estoque_OnLine bit = NULL
AS
-- the components of the composed product, each with its quantity per unit sold
-- unused: @Estoque_OnLine (the composed product's own online-stock flag; its components are deducted either way)
SELECT [Código Composição], [Quantidade] FROM [Composições] WHERE [Código Composto] = @ProdutoNivel_1 AND [LOJA] = @Loja
GO
CREATE PROCEDURE [Estoque_Terminais_Carrega_Grade]
@Loja int = NULL
AS
SELECT T.[Contador], T.[Terminal], T.[Local Produção], E.[Nome Estoque], T.[Operador], T.[Código Estoque], T.[Data Atualização]
FROM [Estoque Terminais] T LEFT JOIN [Estoque Cadastro] E ON E.[Código Estoque] = T.[Código Estoque] AND E.[Loja] = T.[Loja]
WHERE T.[Loja] = @Loja ORDER BY T.[Terminal], T.[Local Produção]
GO
CREATE PROCEDURE [Estoque_Terminais_Delete]
@Contador int = NULL,
@Loja int = NULL
AS
DELETE FROM [Estoque Terminais] WHERE [Contador] = @Contador AND [Loja] = @Loja
GO
CREATE PROCEDURE [Estoque_Terminais_Filtra_Grade_Numero]
@Pesquisa varchar(255) = NULL,
@BuscaRapida decimal(18,4) = NULL,
@Loja int = NULL
AS
-- unused: @Pesquisa (the only numeric criterion is Terminal)
SELECT T.[Contador], T.[Terminal], T.[Local Produção], E.[Nome Estoque], T.[Operador], T.[Código Estoque], T.[Data Atualização]
FROM [Estoque Terminais] T LEFT JOIN [Estoque Cadastro] E ON E.[Código Estoque] = T.[Código Estoque] AND E.[Loja] = T.[Loja]
WHERE T.[Loja] = @Loja AND T.[Terminal] = @BuscaRapida ORDER BY T.[Terminal], T.[Local Produção]
GO
CREATE PROCEDURE [Estoque_Terminais_Filtra_Grade_Texto]
@Pesquisa varchar(255) = NULL,
@BuscaRapida varchar(255) = NULL,
@Loja int = NULL
AS
SELECT T.[Contador], T.[Terminal], T.[Local Produção], E.[Nome Estoque], T.[Operador], T.[Código Estoque], T.[Data Atualização]
FROM [Estoque Terminais] T LEFT JOIN [Estoque Cadastro] E ON E.[Código Estoque] = T.[Código Estoque] AND E.[Loja] = T.[Loja]
WHERE T.[Loja] = @Loja
AND ((@Pesquisa = 'Ponto de Produção' AND T.[Local Produção] LIKE @BuscaRapida)
  OR (@Pesquisa = 'Nome Estoque' AND E.[Nome Estoque] LIKE @BuscaRapida))
ORDER BY T.[Terminal], T.[Local Produção]
GO
CREATE PROCEDURE [Estoque_Terminais_Inserir]
@DataAtualizacao datetime = NULL,
@Operador varchar(100) = NULL,
@Terminal int = NULL,
@LocalProducao varchar(100) = NULL,
@CodigoEstoque decimal(18,4) = NULL,
@Loja int = NULL
AS
INSERT INTO [Estoque Terminais] ([Data Atualização], [Operador], [Terminal], [Local Produção], [Código Estoque], [Loja])
VALUES (@DataAtualizacao, @Operador, @Terminal, @LocalProducao, @CodigoEstoque, @Loja)
GO
CREATE PROCEDURE [Estoque_Terminais_Seleciona_Registro]
@Contador int = NULL,
@Loja int = NULL,
@Maximo bit = NULL
AS
IF @Maximo = 1
SELECT @Contador = MAX([Contador]) FROM [Estoque Terminais] WHERE [Loja] = @Loja
SELECT T.[Contador], T.[Terminal], T.[Local Produção], E.[Nome Estoque], T.[Operador], T.[Código Estoque], T.[Data Atualização]
FROM [Estoque Terminais] T LEFT JOIN [Estoque Cadastro] E ON E.[Código Estoque] = T.[Código Estoque] AND E.[Loja] = T.[Loja]
WHERE T.[Contador] = @Contador AND T.[Loja] = @Loja
GO
CREATE PROCEDURE [Estoque_Terminais_Update]
@Contador int = NULL,
@Loja int = NULL,
@DataAtualizacao datetime = NULL,
@Operador varchar(100) = NULL,
@Terminal int = NULL,
@LocalProducao varchar(100) = NULL,
@CodigoEstoque decimal(18,4) = NULL
AS
UPDATE [Estoque Terminais] SET [Data Atualização] = @DataAtualizacao, [Operador] = @Operador, [Terminal] = @Terminal, [Local Produção] = @LocalProducao, [Código Estoque] = @CodigoEstoque
WHERE [Contador] = @Contador AND [Loja] = @Loja
GO
CREATE PROCEDURE [Estoque_Terminais_Verifica_Repetido]
@Terminal int = NULL,
@LocalProducao varchar(100) = NULL,
@Loja int = NULL
AS
SELECT [Contador] FROM [Estoque Terminais] WHERE [Terminal] = @Terminal AND [Local Produção] = @LocalProducao AND [Loja] = @Loja
GO
CREATE PROCEDURE [Estoque_Update_Registro_01_30]
@Nome_Produto varchar(255) = NULL,
@Data_Atualização datetime = NULL,
@Operador varchar(255) = NULL,
@Quantidade_Estoque decimal(18,4) = NULL,
@Quantidade_Mínima decimal(18,4) = NULL,
@Unidade varchar(255) = NULL,
@Grupo varchar(255) = NULL,
@Subgrupo varchar(255) = NULL,
@Produto_Composto bit = NULL,
@Não_exibir_no_cardápio bit = NULL,
@Preço_Venda decimal(18,4) = NULL,
@Preço_Compra decimal(18,4) = NULL,
@Fornecedor varchar(255) = NULL,
@Local_Impressão varchar(255) = NULL,
@Dividido_por decimal(18,4) = NULL,
@Unidade_Compra varchar(255) = NULL,
@Tecla_Terminal varchar(255) = NULL,
@Pesável bit = NULL,
@Processado bit = NULL,
@Imposto decimal(18,4) = NULL,
@Código_Referência varchar(255) = NULL,
@Auditoria bit = NULL,
@Cobrar_Serviço bit = NULL,
@Cobrar_Consumação bit = NULL,
@Pontos decimal(18,4) = NULL,
@Tributo varchar(255) = NULL,
@setor varchar(255) = NULL,
@Validade1 varchar(255) = NULL,
@Validade2 varchar(255) = NULL,
@Receita varchar(255) = NULL,
@Créditos decimal(18,4) = NULL,
@Quantidade_Venda decimal(18,4) = NULL,
@Descrição_Produto varchar(255) = NULL,
@Margem_Lucro decimal(18,4) = NULL,
@Texto_Fiscal varchar(255) = NULL,
@Texto_Botão_Touch varchar(255) = NULL,
@CodigoProduto int = NULL,
@Loja int = NULL,
@Permitir_Venda_Fracionada bit = NULL,
@Imprimir_Boqueta bit = NULL,
@Imprimir_Ticket_1_a_1 bit = NULL,
@Complemento bit = NULL,
@Desconto_Automatico decimal(18,4) = NULL,
@Color1 varchar(255) = NULL,
@Color2 varchar(255) = NULL,
@Color3 varchar(255) = NULL,
@CFOP varchar(50) = NULL,
@CST varchar(100) = NULL,
@IsCsosn bit = NULL,
@IPI decimal(18,4) = NULL,
@Redução_ICMS decimal(18,4) = NULL,
@Exige_Observação bit = NULL,
@Tributo_Compra varchar(255) = NULL,
@Tempo_Adicional_Entrega int = NULL,
@Estoque_OnLine bit = NULL,
@ProdutoAtivoWEB bit = NULL,
@Inventario_no_Fechamento bit = NULL,
@Integracao_Digitot bit = NULL,
@Medidor_Fluxo_Digitot varchar(255) = NULL,
@Integracao_Chopp_Control bit = NULL,
@ProdutoHappyHour varchar(255) = NULL,
@Abate_Produto_Happy_Hour bit = NULL,
@Codigo_Happy_Hour int = NULL,
@Menor_de_Idade bit = NULL,
@Texto_Botao_Pocket varchar(255) = NULL,
@Pontos_Para_Troca decimal(18,4) = NULL,
@Bloquear_Preço decimal(18,4) = NULL,
@Atualizacao_Preço datetime = NULL,
@Novo_Preço decimal(18,4) = NULL,
@IAT varchar(255) = NULL,
@IPPT varchar(255) = NULL,
@Data_Atualização_não_Exibir_no_Cardápio datetime = NULL,
@Atualização_não_Exibir_no_Cardápio bit = NULL,
@Periodicidade_Inventario varchar(255) = NULL,
@Ordem_Touch int = NULL,
@Mais_Vendidos bit = NULL,
@Ordem_Mais_Vendidos int = NULL,
@Plano_de_Contas varchar(255) = NULL,
@Plano_de_Contas2 varchar(255) = NULL,
@Imprimir_Monitor bit = NULL,
@Código_Fornecedor int = NULL,
@Nao_Vendavel bit = NULL,
@Promo_Habilitado bit = NULL,
@Promo_Data_Inicio datetime = NULL,
@Promo_Data_Fim datetime = NULL,
@Promo_Hora_Inicio varchar(255) = NULL,
@Promo_Hora_Fim varchar(255) = NULL,
@Promo_Domingo bit = NULL,
@Promo_Segunda bit = NULL,
@Promo_Terça bit = NULL,
@Promo_Quarta bit = NULL,
@Promo_Quinta bit = NULL,
@Promo_Sexta bit = NULL,
@Promo_Sabado bit = NULL,
@Promo_Preço decimal(18,4) = NULL,
@Promo_Percentual decimal(18,4) = NULL,
@Vender_Apenas_em_Promo bit = NULL,
@Exibe_Adicional bit = NULL,
@Exibe_Adicional_em_Cascata bit = NULL,
@Um_Adicional bit = NULL,
@Nao_Vender_Adicional bit = NULL,
@Quantidade_Maxima_Adicionais decimal(18,4) = NULL,
@COD_NCM varchar(20) = NULL,
@Contabilizar_Ticket_medio bit = NULL,
@linha_wisr varchar(255) = NULL,
@PIS decimal(18,4) = NULL,
@COFINS decimal(18,4) = NULL,
@Quantidade_Minima_Adicionais decimal(18,4) = NULL,
@TIPO_ITEM varchar(10) = NULL,
@PIS_valor decimal(18,4) = NULL,
@PIS_Tipo_Calculo varchar(255) = NULL,
@CST_PIS varchar(10) = NULL,
@COFINS_VALOR decimal(18,4) = NULL,
@COFINS_TIPO_CALCULO varchar(255) = NULL,
@CST_COFINS varchar(10) = NULL,
@RedBaseICMS decimal(18,4) = NULL,
@CFOP_Entrada varchar(50) = NULL,
@CST_CSOSN_Venda varchar(100) = NULL,
@IsCsosnEntrada bit = NULL,
@PIS_Valor_Entrada decimal(18,4) = NULL,
@PIS_Per_Entrada decimal(18,4) = NULL,
@PIS_Tipo_Calculo_Entrada varchar(255) = NULL,
@CST_PIS_Entrada varchar(255) = NULL,
@COFINS_Valor_Entrada decimal(18,4) = NULL,
@COFINS_Per_Entrada decimal(18,4) = NULL,
@COFINS_Tipo_Calculo_Entrada varchar(255) = NULL,
@CST_COFINS_Entrada varchar(255) = NULL,
@PERMITE_NUMIDENTIFICACAO bit = NULL,
@ExibirComoAdicional bit = NULL,
@CodigoExportacao varchar(100) = NULL,
@UtilizaCodigoBarras bit = NULL,
@ExibirComoHappyHour bit = NULL,
@CodigoNaturezaReceita varchar(100) = NULL,
@CodServicoAbrasf varchar(100) = NULL,
@ExigibilidadeISS varchar(255) = NULL,
@IndicadorIncentivoFiscal bit = NULL,
@NaturezaOperacaoISSQN decimal(18,4) = NULL
AS
-- the product register's save, every value in the column its screen reads back
-- unused: @ProdutoAtivoWEB (the screen always sends False; the products keep no web-active flag)
UPDATE [Estoque] SET [Nome Produto] = @Nome_Produto, [Data Atualização] = @Data_Atualização, [Operador] = @Operador, [Quantidade Estoque] = @Quantidade_Estoque, [Quantidade Mínima] = @Quantidade_Mínima, [Unidade] = @Unidade, [Grupo] = @Grupo, [Subgrupo] = @Subgrupo, [Produto Composto] = @Produto_Composto, [Não exibir no cardápio] = @Não_exibir_no_cardápio, [Preço Venda] = @Preço_Venda, [Preço Compra] = @Preço_Compra, [Fornecedor] = @Fornecedor, [Local Impressão] = @Local_Impressão, [Dividido por] = @Dividido_por, [Unidade Compra] = @Unidade_Compra, [Tecla Terminal] = @Tecla_Terminal, [Pesável] = @Pesável, [Processado] = @Processado, [Imposto] = @Imposto, [Código Referência] = @Código_Referência, [Auditoria] = @Auditoria, [Cobrar Serviço] = @Cobrar_Serviço, [Cobrar Consumação] = @Cobrar_Consumação, [Pontos] = @Pontos, [Tributo] = @Tributo, [setor] = @setor, [Validade1] = @Validade1, [Validade2] = @Validade2, [Receita] = @Receita, [Créditos] = @Créditos, [Quantidade Venda] = @Quantidade_Venda, [Descrição Produto] = @Descrição_Produto, [Margem Lucro] = @Margem_Lucro, [Texto Fiscal] = @Texto_Fiscal, [Texto Botão Touch] = @Texto_Botão_Touch, [Permitir Venda Fracionada] = @Permitir_Venda_Fracionada, [Imprimir Boqueta] = @Imprimir_Boqueta, [Imprimir Ticket 1 a 1] = @Imprimir_Ticket_1_a_1, [Complemento] = @Complemento, [Desconto Automatico] = @Desconto_Automatico, [Botao Touch Cor 1] = @Color1, [Botao Touch Cor 2] = @Color2, [Botao Touch Cor 3] = @Color3, [CFOP] = @CFOP, [CST] = @CST, [CSOSN_Entrada] = @IsCsosn, [IPI] = @IPI, [Redução ICMS] = @Redução_ICMS, [Exige Observação] = @Exige_Observação, [Tributo Compra] = @Tributo_Compra, [Tempo Adicional Entrega] = @Tempo_Adicional_Entrega, [Estoque OnLine] = @Estoque_OnLine, [Inventario no Fechamento] = @Inventario_no_Fechamento, [Integracao Digitot] = @Integracao_Digitot, [Medidor Fluxo Digitot] = @Medidor_Fluxo_Digitot, [Integracao Chopp Control] = @Integracao_Chopp_Control, [ProdutoHappyHour] = @ProdutoHappyHour, [Abate Produto Happy Hour] = @Abate_Produto_Happy_Hour, [Codigo Happy Hour] = @Codigo_Happy_Hour, [Menor de Idade] = @Menor_de_Idade, [Texto Botao Pocket] = @Texto_Botao_Pocket, [Pontos Para Troca] = @Pontos_Para_Troca, [Bloquear Preço] = @Bloquear_Preço, [Atualizacao Preço] = @Atualizacao_Preço, [Novo Preço] = @Novo_Preço, [IAT] = @IAT, [IPPT] = @IPPT, [Data Atualização não Exibir no Cardápio] = @Data_Atualização_não_Exibir_no_Cardápio, [Atualização não Exibir no Cardápio] = @Atualização_não_Exibir_no_Cardápio, [Periodicidade Inventario] = @Periodicidade_Inventario, [Ordem Touch] = @Ordem_Touch, [Mais Vendidos] = @Mais_Vendidos, [Ordem Mais Vendidos] = @Ordem_Mais_Vendidos, [Plano de Contas] = @Plano_de_Contas, [Plano de Contas2] = @Plano_de_Contas2, [Imprimir Monitor] = @Imprimir_Monitor, [Código Fornecedor] = @Código_Fornecedor, [Nao Vendavel] = @Nao_Vendavel, [Promo Habilitado] = @Promo_Habilitado, [Promo Data Inicio] = @Promo_Data_Inicio, [Promo Data Fim] = @Promo_Data_Fim, [Promo Hora Inicio] = @Promo_Hora_Inicio, [Promo Hora Fim] = @Promo_Hora_Fim, [Promo Domingo] = @Promo_Domingo, [Promo Segunda] = @Promo_Segunda, [Promo Terça] = @Promo_Terça, [Promo Quarta] = @Promo_Quarta, [Promo Quinta] = @Promo_Quinta, [Promo Sexta] = @Promo_Sexta, [Promo Sabado] = @Promo_Sabado, [Promo Preço] = @Promo_Preço, [Promo Percentual] = @Promo_Percentual, [Vender Apenas em Promo] = @Vender_Apenas_em_Promo, [Exibe Adicional] = @Exibe_Adicional, [Exibe Adicional em Cascata] = @Exibe_Adicional_em_Cascata, [Um Adicional] = @Um_Adicional, [Nao Vender Adicional] = @Nao_Vender_Adicional, [Quantidade Maxima Adicionais] = @Quantidade_Maxima_Adicionais, [COD_NCM] = @COD_NCM, [Contabilizar_Ticket_medio] = @Contabilizar_Ticket_medio, [linha_wisr] = @linha_wisr, [PIS] = @PIS, [COFINS] = @COFINS, [Quantidade Minima Adicionais] = @Quantidade_Minima_Adicionais, [TIPO_ITEM] = @TIPO_ITEM, [PIS_valor] = @PIS_valor, [PIS_Tipo_Calculo] = @PIS_Tipo_Calculo, [CST_PIS] = @CST_PIS, [COFINS_VALOR] = @COFINS_VALOR, [COFINS_TIPO_CALCULO] = @COFINS_TIPO_CALCULO, [CST_COFINS] = @CST_COFINS, [CST_CSOSN_Venda] = @CST_CSOSN_Venda, [CSOSN] = @IsCsosnEntrada, [PIS_Valor_Entrada] = @PIS_Valor_Entrada, [PIS_Per_Entrada] = @PIS_Per_Entrada, [PIS_Tipo_Calculo_Entrada] = @PIS_Tipo_Calculo_Entrada, [CST_PIS_Entrada] = @CST_PIS_Entrada, [COFINS_Valor_Entrada] = @COFINS_Valor_Entrada, [COFINS_Per_Entrada] = @COFINS_Per_Entrada, [COFINS_Tipo_Calculo_Entrada] = @COFINS_Tipo_Calculo_Entrada, [CST_COFINS_Entrada] = @CST_COFINS_Entrada, [PERMITE_NUMIDENTIFICACAO] = @PERMITE_NUMIDENTIFICACAO, [ExibirComoAdicional] = @ExibirComoAdicional, [CodigoExportacao] = @CodigoExportacao, [UtilizaCodigoBarras] = @UtilizaCodigoBarras, [ExibirComoHappyHour] = @ExibirComoHappyHour, [CodigoNaturezaReceita] = @CodigoNaturezaReceita, [CodServicoAbrasf] = @CodServicoAbrasf, [ExigibilidadeISS] = @ExigibilidadeISS, [IndicadorIncentivoFiscal] = @IndicadorIncentivoFiscal, [NaturezaOperacaoISSQN] = @NaturezaOperacaoISSQN, [PER_REDUCAO_BC_ICMS] = @RedBaseICMS, [CFOP_Venda] = @CFOP_Entrada
WHERE [Código Produto] = @CodigoProduto AND [Loja] = @Loja
GO
CREATE PROCEDURE [Estoque_Verifica_Auxiliar]
@Terminal int = NULL,
@Local_Produção varchar(255) = NULL,
@Loja int = NULL
AS
-- the auxiliary stock the terminal's production point sells from (none: the main stock), by its whole-number code as the caller passes it on
SELECT CAST([Código Estoque] AS int) AS [Código Estoque] FROM [Estoque Terminais] WHERE [Terminal] = @Terminal AND [Local Produção] = @Local_Produção AND [Loja] = @Loja
GO
CREATE PROCEDURE [Estoque_Verifica_Auxiliar_Produto]
@Produto float = NULL,
@Auxiliar decimal(18,4) = NULL,
@Loja int = NULL
AS
-- the product's quantity in the auxiliary stock (no row: the product is not held there)
SELECT [Quantidade Estoque] FROM [Estoque Auxiliar] WHERE [Código Produto] = @Produto AND [Código Estoque] = @Auxiliar AND [Loja] = @Loja
GO
CREATE PROCEDURE [EstoqueAcrescentaCompra]
@CodigoProduto float = NULL,
@Loja int = NULL,
@Quantidade decimal(18,4) = NULL
AS
-- a purchase's delivered quantity enters the store's stock (a negative one, from a removed order, leaves it)
UPDATE [Estoque] SET [Quantidade Estoque] = ISNULL([Quantidade Estoque], 0) + @Quantidade WHERE [Código Produto] = @CodigoProduto AND [Loja] = @Loja
GO
CREATE PROCEDURE [EstoqueAuxiliar_Cria]
@Código_Produto float = NULL,
@Quantidade_Transferência decimal(18,4) = NULL,
@Código_Estoque decimal(18,4) = NULL,
@Loja int = NULL
AS
-- the product enters the auxiliary stock it is transferred to with the transferred quantity
INSERT INTO [Estoque Auxiliar] ([Código Produto], [Nome Produto], [Quantidade Estoque], [Código Estoque], [Loja], [Data Atualização])
SELECT @Código_Produto, (SELECT TOP 1 [Nome Produto] FROM [Estoque] WHERE [Código Produto] = @Código_Produto AND [Loja] = @Loja), @Quantidade_Transferência, @Código_Estoque, @Loja, GETDATE()
GO
CREATE PROCEDURE [EstoqueFornecedor_Delete]
@CodigoProduto int = NULL,
@Loja int = NULL,
@CodigoFornecedor int = NULL,
@CodigoReferencia varchar(100) = NULL
AS
-- one supplier reference of the product in the store
DELETE FROM [EstoqueFornecedores] WHERE [CodigoProduto_FK] = @CodigoProduto AND [CodigoLoja_FK] = @Loja AND [CodigoFornecedor_FK] = @CodigoFornecedor AND [CodigoReferencia] = @CodigoReferencia
GO
CREATE PROCEDURE [EstoqueFornecedor_Insert]
@CodigoProduto int = NULL,
@Loja int = NULL,
@Fornecedor int = NULL,
@Código_Referência varchar(255) = NULL
AS
-- the supplier's reference (its own code) for the product in the store
INSERT INTO [EstoqueFornecedores] ([CodigoProduto_FK], [CodigoLoja_FK], [CodigoFornecedor_FK], [CodigoReferencia]) VALUES (@CodigoProduto, @Loja, @Fornecedor, @Código_Referência)
GO
CREATE PROCEDURE [EstoqueFornecedor_Select]
@CodigoProduto int = NULL,
@Loja int = NULL
AS
-- the product's supplier references in the store, as the product register's grid shows them
SELECT EF.[CodigoFornecedor_FK] AS [Código do Fornecedor], F.[Nome Fornecedor] AS [Nome do Fornecedor], EF.[CodigoReferencia] AS [Código de Referência]
FROM [EstoqueFornecedores] EF LEFT JOIN [Fornecedores] F ON F.[Código Fornecedor] = EF.[CodigoFornecedor_FK]
WHERE EF.[CodigoProduto_FK] = @CodigoProduto AND EF.[CodigoLoja_FK] = @Loja
GO
CREATE PROCEDURE [EstoqueSelectProduto]
@Codigo_Produto_1 int = NULL,
@Loja_2 int = NULL
AS
SELECT * FROM [Estoque] WHERE (@Codigo_Produto_1 IS NULL OR [Código Produto] = @Codigo_Produto_1) AND (@Loja_2 IS NULL OR [Loja] = @Loja_2)
GO
CREATE PROCEDURE [Fechamento_Caixa_Finalizar]
@Nº_Caixa int = NULL,
@Data_Hora_Abertura datetime = NULL,
@Fechamento int = NULL
AS
UPDATE [Fechamento de Caixa] SET [Finalizado] = 1 WHERE [Nº Caixa] = @Nº_Caixa AND [Data/Hora Abertura] = @Data_Hora_Abertura AND [Nº Fechamento] = @Fechamento
GO
CREATE PROCEDURE [Fechamento_Caixa_Inserir]
@Caixa varchar(255) = NULL,
@Abertura datetime = NULL,
@Operador_Abertura varchar(255) = NULL,
@SaldoAbertura decimal(18,4) = NULL,
@Troco decimal(18,4) = NULL,
@Período varchar(255) = NULL,
@Fechamento datetime = NULL,
@Operador_Fechamento varchar(255) = NULL,
@SaldoFechamento decimal(18,4) = NULL,
@Contador varchar(255) = NULL,
@vlrTotal decimal(18,4) = NULL,
@AcumuladorCortesia decimal(18,4) = NULL,
@AcumuladorPendura decimal(18,4) = NULL,
@Loja int = NULL,
@Movimento datetime = NULL,
@Importado bit = NULL,
@Finalizado bit = NULL
AS
-- the register's closing row; @Contador is the closing's number
INSERT INTO [Fechamento de Caixa] ([Nº Caixa], [Data/Hora Abertura], [Operador Abertura], [Saldo Abertura], [Troco], [Período Abertura], [Data/Hora Fechamento], [Operador Fechamento], [Saldo Fechamento], [Nº Fechamento], [Valor Total], [Acumulador Cortesia], [Acumulador Pendura], [Loja], [Data Movimento], [Importado], [Finalizado])
VALUES (@Caixa, @Abertura, @Operador_Abertura, @SaldoAbertura, @Troco, @Período, @Fechamento, @Operador_Fechamento, @SaldoFechamento, @Contador, @vlrTotal, @AcumuladorCortesia, @AcumuladorPendura, @Loja, @Movimento, @Importado, @Finalizado)
GO
CREATE PROCEDURE [Fechamento_Caixa_Inserir_Abertura]
@Fechamento datetime = NULL,
@Operador_Fechamento varchar(255) = NULL,
@NFechamento int = NULL,
@Loja int = NULL
AS
-- the latest opening, the one the closing screen read, gets its closing
-- unused: @Loja (the register's own database holds one store)
UPDATE [Abertura Caixa] SET [Data/Hora Fechamento] = @Fechamento, [Operador Fechamento] = @Operador_Fechamento, [Nº Fechamento] = @NFechamento
WHERE [Data/Hora Abertura] = (SELECT MAX([Data/Hora Abertura]) FROM [Abertura Caixa]) AND [Data/Hora Fechamento] IS NULL
GO
CREATE PROCEDURE [Fechamento_Caixa_Limpa_Locais]
@DataEnvioECF datetime = NULL
AS
-- after the closing, the register's local rows that carry a closing number are cleared; the
-- fiscal logs only up to the date from which pending ones are still sent
DELETE FROM [Produto Local] WHERE [Nº Fechamento] IS NOT NULL
DELETE FROM [Produto Composições] WHERE [Nº Fechamento] IS NOT NULL
DELETE FROM [Caixa Local] WHERE [Nº Fechamento] IS NOT NULL
DELETE FROM [Sangrias Local] WHERE [Nº Fechamento] IS NOT NULL
DELETE FROM [Comissões Local] WHERE [Nº Fechamento] IS NOT NULL
DELETE FROM [Descontos Local] WHERE [Nº Fechamento] IS NOT NULL
DELETE FROM [Contra Vales Emitidos Local] WHERE [Nº Fechamento] IS NOT NULL
DELETE FROM [Conciliação de Caixa Local] WHERE [Nº Fechamento] IS NOT NULL
DELETE FROM [Cartões Ocorrencias Local] WHERE [Nº Fechamento] IS NOT NULL
DELETE FROM [Cartões Pagos Local] WHERE [Nº Fechamento] IS NOT NULL
DELETE FROM [Contas Canceladas Local] WHERE [Nº Fechamento] IS NOT NULL
DELETE FROM [Pedidos Cancelados Local] WHERE [Nº Fechamento] IS NOT NULL
DELETE FROM [Contas Reimpressas Local] WHERE [Nº Fechamento] IS NOT NULL
DELETE FROM [Conta Corrente Assinada Local] WHERE [Nº Fechamento] IS NOT NULL
DELETE FROM [Livros Fiscais Local] WHERE [Nº Fechamento] IS NOT NULL
DELETE FROM [Mapa Resumo Local] WHERE [Nº Fechamento] IS NOT NULL
DELETE FROM [Giro de Mesas Local] WHERE [Nº Fechamento] IS NOT NULL
DELETE FROM [Transferencia Mesa Local] WHERE [Nº Fechamento] IS NOT NULL
DELETE FROM [Fidelidade Local] WHERE [Nº Fechamento] IS NOT NULL
DELETE FROM [CombosVendidos Local] WHERE [Nº Fechamento] IS NOT NULL
DELETE FROM [CombosVendidosItens Local] WHERE [Nº Fechamento] IS NOT NULL
DELETE FROM [Totalizador Local] WHERE [Nº Fechamento] IS NOT NULL
DELETE FROM [ComissoesCanceladas Local] WHERE [Nº Fechamento] IS NOT NULL
DELETE FROM [PedidosOnline Local] WHERE [Nº Fechamento] IS NOT NULL
DELETE FROM [ECF Log Local] WHERE [Nº Fechamento] IS NOT NULL AND [Data Movimento] <= @DataEnvioECF
DELETE FROM [ECF Item Log Local] WHERE [Nº Fechamento] IS NOT NULL AND [Data Movimento] <= @DataEnvioECF
GO
CREATE PROCEDURE [Fechamento_Caixa_Seleciona_Entradas]
AS
-- the register's receipts since its open opening, per payment type
SELECT [Tipo Pagamento], SUM([Valor Líquido]) AS [Total] FROM [Recebimentos]
WHERE [Data] >= (SELECT MAX([Data/Hora Abertura]) FROM [Abertura Caixa] WHERE [Data/Hora Fechamento] IS NULL)
GROUP BY [Tipo Pagamento] ORDER BY [Tipo Pagamento]
GO
CREATE PROCEDURE [Fechamento_Caixa_Verifica_Movimento_Em_Aberto]
AS
-- the tables, counter sales and deliveries still open, which keep the register from closing
SELECT COUNT(DISTINCT CASE WHEN [MESA] IS NOT NULL THEN [MESA] END) AS [Mesas],
COUNT(DISTINCT [Nº Cupom Balcão]) AS [Balcao],
COUNT(DISTINCT [Nº Cupom Entrega]) AS [Entregas]
FROM [Movimentação] WHERE ISNULL([Encerrado], 0) = 0
GO
CREATE PROCEDURE [Fechamento_Conta_Delete]
@Mesa int = NULL
AS
DELETE FROM [Contas Fechadas] WHERE [Mesa] = @Mesa
GO
CREATE PROCEDURE [Fechamento_Conta_Mesa_Cartao]
@Nº_Cupom_1 int = NULL,
@Mesa_2 int = NULL,
@Operador_3 varchar(255) = NULL,
@Período_4 varchar(255) = NULL,
@Nº_Pessoas_6 int = NULL,
@Valor_Desconto_7 decimal(18,4) = NULL,
@Sem_Serviço_8 bit = NULL,
@Imprimir bit = NULL,
@Numero_Sequencia_9 int = NULL,
@Operador_Desconto_10 varchar(255) = NULL,
@Motivo_Desconto_11 varchar(255) = NULL,
@Cliente_Desconto_12 int = NULL,
@Loja_Cliente_13 int = NULL,
@Nº_Cupom_Central_14 int = NULL,
@Validador_Desconto_15 varchar(255) = NULL,
@Valor_Desconto_Combo decimal(18,4) = NULL,
@Valor_Taxa_Entrega decimal(18,4) = NULL,
@Valor_Desconto_Fidelidade decimal(18,4) = NULL
AS
-- the table's (or card's) closed bill; @Imprimir: the bill is printed
INSERT INTO [Contas Fechadas] ([Nº Cupom], [Mesa], [Operador], [Período], [Nº Pessoas], [Valor Desconto], [Sem Serviço], [Numero Sequencia], [Operador Desconto], [Motivo Desconto], [Código Cliente], [Loja Cliente], [Nº Cupom Central], [Validador Desconto], [ValorDescontoCombo], [Taxa Entrega], [ValorDescontoFidelidade], [Imprimir], [Data/Hora Fechamento]) VALUES (@Nº_Cupom_1, @Mesa_2, @Operador_3, @Período_4, @Nº_Pessoas_6, @Valor_Desconto_7, @Sem_Serviço_8, @Numero_Sequencia_9, @Operador_Desconto_10, @Motivo_Desconto_11, @Cliente_Desconto_12, @Loja_Cliente_13, @Nº_Cupom_Central_14, @Validador_Desconto_15, @Valor_Desconto_Combo, @Valor_Taxa_Entrega, @Valor_Desconto_Fidelidade, @Imprimir, GETDATE())
GO
CREATE PROCEDURE [Fechamento_Conta_Mudar_Operador]
@Mesa int = NULL,
@Operador_Fechamento int = NULL
AS
-- the bill is closed to the waiter who closes it: the table's items become that waiter's
UPDATE [Movimentação] SET [Garçom] = @Operador_Fechamento WHERE [MESA] = @Mesa
GO
CREATE PROCEDURE [Fechamento_Conta_Seleciona_Atendentes]
@Mesa int = NULL,
@Config_Conta_Exibir_Todos_Atendentes_NaConta bit = NULL,
@Loja int = NULL
AS
-- the waiters the bill names: all who launched the table's items, or only the first of them
IF @Config_Conta_Exibir_Todos_Atendentes_NaConta = 1
SELECT DISTINCT F.[Nome Funcionário] FROM [Movimentação] M INNER JOIN [Funcionários] F ON F.[Código Funcionário] = M.[Garçom] AND F.[Loja] = @Loja WHERE M.[MESA] = @Mesa
ELSE
SELECT TOP 1 F.[Nome Funcionário] FROM [Movimentação] M INNER JOIN [Funcionários] F ON F.[Código Funcionário] = M.[Garçom] AND F.[Loja] = @Loja WHERE M.[MESA] = @Mesa ORDER BY M.[Contador Unico]
GO
CREATE PROCEDURE [Fechamento_Conta_Seleciona_Infos]
@Mesa int = NULL
AS
SELECT TOP 1 [Nº Cupom], [Nº Pessoas], [Valor Desconto], [Sem Serviço], [Nº Cupom Central], [ValorDescontoCombo], [ValorDescontoFidelidade] FROM [Contas Fechadas] WHERE [Mesa] = @Mesa ORDER BY [Data/Hora Fechamento] DESC
GO
CREATE PROCEDURE [Fechamento_Conta_Seleciona_Produtos]
@Mesa int = NULL
AS
SELECT * FROM [Fechamento de Caixa] WHERE (@Mesa IS NULL OR [Mesa] = @Mesa)
GO
CREATE PROCEDURE [Fechamento_Conta_Seleciona_Produtos_Fracionados]
@Mesa int = NULL
AS
SELECT * FROM [Fechamento de Caixa] WHERE (@Mesa IS NULL OR [Mesa] = @Mesa)
GO
CREATE PROCEDURE [Fechamento_Inserir_Conciliacao]
@Data_Hora_Abertura datetime = NULL,
@Nº_Caixa int = NULL,
@Operador_Abertura varchar(255) = NULL,
@Tipo_Pagamento varchar(255) = NULL,
@Valor_Apurado decimal(18,4) = NULL,
@Loja int = NULL,
@ValorBD decimal(18,4) = NULL,
@ContaDeposito int = NULL,
@DataVencimento datetime = NULL,
@Cartao bit = NULL,
@Ticket bit = NULL,
@OpFechamento varchar(255) = NULL,
@Data_Hora_Fechamento datetime = NULL,
@Período varchar(255) = NULL,
@Conciliado bit = NULL,
@Local bit = NULL,
@Fechamento int = NULL,
@Operador varchar(255) = NULL,
@Credor varchar(255) = NULL,
@Agencia varchar(255) = NULL,
@cancelamentoPedidoVenda bit = NULL
AS
-- one payment type of the register's closing to reconcile: the amount counted and the one the sales add up to, its deposit account and due date
INSERT INTO [Conciliação de Caixa] ([Data/Hora Abertura], [Nº Caixa], [Operador Abertura], [Tipo Pagamento], [Valor Apurado], [Valor Apurado Original], [Loja], [Valor Banco Dados], [Código Conta], [Data Vencimento], [Cartão], [Ticket], [Operador Fechamento], [Data/Hora Fechamento], [Período], [Conciliado], [Local], [Nº Fechamento], [Operador], [Credor], [Agência], [Cancelamento Pedido Venda])
VALUES (@Data_Hora_Abertura, @Nº_Caixa, @Operador_Abertura, @Tipo_Pagamento, @Valor_Apurado, @Valor_Apurado, @Loja, @ValorBD, @ContaDeposito, @DataVencimento, @Cartao, @Ticket, @OpFechamento, @Data_Hora_Fechamento, @Período, @Conciliado, @Local, @Fechamento, @Operador, @Credor, @Agencia, @cancelamentoPedidoVenda)
GO
CREATE PROCEDURE [Fechamento_Seleciona_NºAtual]
@Caixa int = NULL
AS
-- the register's last closing number
SELECT ISNULL(MAX([Nº Fechamento]), 0) AS [Nº Fechamento Atual] FROM [Abertura Caixa] WHERE [Nº Caixa] = @Caixa
GO
CREATE PROCEDURE [Fechamentos_Recebidos_Select]
@Fechamento int = NULL,
@Loja int = NULL,
@Periodo varchar(100) = NULL,
@Caixa int = NULL,
@Tabela varchar(100) = NULL,
@DataCaixa datetime = NULL
AS
-- the received closing named by a closing file (LJ<store>CX<register>DT<day>No<closing>Per<period>), for the table it fills
SELECT [Nº Fechamento] FROM [Fechamentos Recebidos] WHERE [Nº Fechamento] = @Fechamento AND [Loja] = @Loja AND [Período] = @Periodo AND [Nº Caixa] = @Caixa AND [Tabela] = @Tabela AND [Data Caixa] = @DataCaixa
GO
CREATE PROCEDURE [Fidelidade_Update_Cliente_Produto]
@Mesa int = NULL,
@Cliente int = NULL,
@Loja_Cliente int = NULL
AS
-- the table's items are credited to the loyalty customer paying it
UPDATE [Movimentação] SET [Código Cliente] = @Cliente, [Loja Cliente] = @Loja_Cliente WHERE [MESA] = @Mesa
GO
CREATE PROCEDURE [FluxoCaixa_Delete]
AS
DELETE FROM [Fluxo de Caixa]
GO
CREATE PROCEDURE [Folha_Inventario_filtra_relatorio]
@DataInicio datetime = NULL,
@DataFim datetime = NULL,
@loja int = NULL,
@PrecoMedio bit = NULL,
@Detalhe_Data bit = NULL
AS
-- the store's inventory sheet from @DataInicio to @DataFim: per product (or per product and day, @Detalhe_Data 1) the opening balance,
-- the movements, the count, the expected final stock, the count's adjustment and their cost at the average (@PrecoMedio 1) or last price
SELECT T.[data], T.[data_final], T.[Código Loja], L.[NOME LOJA] AS [Nome Loja], L.[Cidade], L.[Estado], T.[Código Produto], E.[Nome Produto], E.[Grupo], E.[Subgrupo], E.[Unidade], E.[Fornecedor],
T.[saldo_inicial], T.[entrada], T.[venda], T.[saida_almoxarifado], T.[desperdicio], T.[saida_transferencia_loja], T.[entrada_transferencia_loja], T.[inventario],
T.[saldo_inicial] + T.[entrada] + T.[entrada_transferencia_loja] - T.[venda] - T.[saida_almoxarifado] - T.[desperdicio] - T.[saida_transferencia_loja] AS [estoque_final],
CASE WHEN T.[inventariado] = 1 THEN T.[inventario] - (T.[saldo_inicial] + T.[entrada] + T.[entrada_transferencia_loja] - T.[venda] - T.[saida_almoxarifado] - T.[desperdicio] - T.[saida_transferencia_loja]) ELSE 0 END AS [ajuste],
(T.[saldo_inicial] + T.[entrada] + T.[entrada_transferencia_loja] - T.[venda] - T.[saida_almoxarifado] - T.[desperdicio] - T.[saida_transferencia_loja]) * CASE WHEN @PrecoMedio = 1 THEN T.[preco_medio] ELSE T.[preco] END AS [custo],
CASE WHEN T.[inventariado] = 1 THEN T.[inventario] - (T.[saldo_inicial] + T.[entrada] + T.[entrada_transferencia_loja] - T.[venda] - T.[saida_almoxarifado] - T.[desperdicio] - T.[saida_transferencia_loja]) ELSE 0 END * CASE WHEN @PrecoMedio = 1 THEN T.[preco_medio] ELSE T.[preco] END AS [custo_desvio],
CAST(0 AS bit) AS [Marcar]
FROM (
SELECT MIN(F.[data]) AS [data], MAX(F.[data]) AS [data_final], F.[loja] AS [Código Loja], F.[Código Produto],
SUM(CASE WHEN @Detalhe_Data = 1 OR F.[data] = (SELECT MIN(X.[data]) FROM [Folha_Inventario] X WHERE X.[Código Produto] = F.[Código Produto] AND X.[loja] = F.[loja] AND X.[data] BETWEEN @DataInicio AND @DataFim) THEN ISNULL(F.[saldo_inicial], 0) ELSE 0 END) AS [saldo_inicial],
SUM(ISNULL(F.[entrada], 0)) AS [entrada], SUM(ISNULL(F.[venda], 0)) AS [venda], SUM(ISNULL(F.[saida_almoxarifado], 0)) AS [saida_almoxarifado], SUM(ISNULL(F.[desperdicio], 0)) AS [desperdicio],
SUM(ISNULL(F.[saida_transferencia_loja], 0)) AS [saida_transferencia_loja], SUM(ISNULL(F.[entrada_transferencia_loja], 0)) AS [entrada_transferencia_loja],
SUM(ISNULL(F.[inventario], 0)) AS [inventario], MAX(CASE WHEN F.[inventariado] = 1 THEN 1 ELSE 0 END) AS [inventariado],
MAX(ISNULL(F.[preco], 0)) AS [preco], AVG(ISNULL(F.[preco_medio], 0)) AS [preco_medio]
FROM [Folha_Inventario] F
WHERE F.[loja] = @loja AND F.[data] BETWEEN @DataInicio AND @DataFim
GROUP BY F.[loja], F.[Código Produto], CASE WHEN @Detalhe_Data = 1 THEN F.[data] END
) T
LEFT JOIN [Lojas] L ON L.[Código Loja] = T.[Código Loja]
LEFT JOIN [Estoque] E ON E.[Código Produto] = T.[Código Produto] AND E.[Loja] = T.[Código Loja]
ORDER BY E.[Nome Produto], T.[data]
GO
CREATE PROCEDURE [Folha_Inventario_Insert_Registro]
@data datetime = NULL,
@Código_Produto float = NULL,
@loja int = NULL,
@preco decimal(18,4) = NULL,
@preco_medio decimal(18,4) = NULL,
@SaldoInicial decimal(18,4) = NULL,
@venda decimal(18,4) = NULL,
@entrada decimal(18,4) = NULL,
@saida_almoxarifado decimal(18,4) = NULL,
@Desperdicio decimal(18,4) = NULL,
@saida_transf_loja decimal(18,4) = NULL,
@entrada_transf_loja decimal(18,4) = NULL,
@Inventario decimal(18,4) = NULL,
@inventariado bit = NULL
AS
-- the product's inventory sheet line of the day in the store: opening balance, prices and the day's movements
INSERT INTO [Folha_Inventario] ([data], [Código Produto], [codigo_produto], [loja], [preco], [preco_medio], [saldo_inicial], [venda], [entrada], [saida_almoxarifado], [desperdicio], [saida_transferencia_loja], [entrada_transferencia_loja], [inventario], [inventariado], [data_atualizacao])
VALUES (@data, @Código_Produto, @Código_Produto, @loja, @preco, @preco_medio, @SaldoInicial, @venda, @entrada, @saida_almoxarifado, @Desperdicio, @saida_transf_loja, @entrada_transf_loja, @Inventario, @inventariado, GETDATE())
GO
CREATE PROCEDURE [Folha_Inventario_Insert_Registro_GERAL]
@data datetime = NULL,
@loja int = NULL
AS
-- the store's inventory sheet of the day: a line for each of its products that has none, opening with the
-- closing stock of the product's last line before the day (its count, where it was counted)
INSERT INTO [Folha_Inventario] ([data], [Código Produto], [codigo_produto], [loja], [preco], [preco_medio], [saldo_inicial], [inventariado], [data_atualizacao])
SELECT @data, E.[Código Produto], E.[Código Produto], @loja, U.[preco], U.[preco_medio],
CASE WHEN U.[inventariado] = 1 THEN ISNULL(U.[inventario], 0) ELSE ISNULL(U.[saldo_inicial], 0) + ISNULL(U.[entrada], 0) + ISNULL(U.[entrada_transferencia_loja], 0)
- ISNULL(U.[venda], 0) - ISNULL(U.[saida_almoxarifado], 0) - ISNULL(U.[desperdicio], 0) - ISNULL(U.[saida_transferencia_loja], 0) END, 0, GETDATE()
FROM [Estoque] E
LEFT JOIN [Folha_Inventario] U ON U.[loja] = @loja AND U.[Código Produto] = E.[Código Produto]
AND U.[data] = (SELECT MAX(X.[data]) FROM [Folha_Inventario] X WHERE X.[loja] = @loja AND X.[Código Produto] = E.[Código Produto] AND X.[data] < @data)
WHERE E.[Loja] = @loja AND NOT EXISTS (SELECT 1 FROM [Folha_Inventario] F WHERE F.[loja] = @loja AND F.[Código Produto] = E.[Código Produto] AND F.[data] = @data)
GO
CREATE PROCEDURE [Folha_Inventario_Seleciona_Produtos]
@loja int = NULL
AS
-- the store's products, whose sheet lines are filled up to the day
SELECT [Código Produto] FROM [Estoque] WHERE [Loja] = @loja
GO
CREATE PROCEDURE [Folha_Inventario_Seleciona_ultimo_registro]
@Código_Produto float = NULL,
@loja int = NULL
AS
-- the product's last sheet line in the store
SELECT * FROM [Folha_Inventario] WHERE (@Código_Produto IS NULL OR [Código Produto] = @Código_Produto) AND (@loja IS NULL OR [loja] = @loja) ORDER BY [data] DESC
GO
CREATE PROCEDURE [Folha_Inventario_Seleciona_Usa_FLI_Loja]
@loja int = NULL
AS
-- whether the store keeps the inventory sheet
SELECT [usa_fli] FROM [Lojas] WHERE [Código Loja] = @loja
GO
CREATE PROCEDURE [Folha_Inventario_update_desperdicio]
@data datetime = NULL,
@Código_Produto float = NULL,
@loja int = NULL,
@Qtde decimal(18,4) = NULL,
@DataAtualizacao datetime = NULL
AS
-- the wasted quantity adds to the product's inventory sheet line of the day
UPDATE [Folha_Inventario] SET [desperdicio] = ISNULL([desperdicio], 0) + @Qtde, [data_atualizacao] = @DataAtualizacao
WHERE [data] = @data AND [Código Produto] = @Código_Produto AND [loja] = @loja
GO
CREATE PROCEDURE [Folha_Inventario_update_entrada]
@data datetime = NULL,
@Código_Produto float = NULL,
@loja int = NULL,
@Qtde decimal(18,4) = NULL,
@Custo_UN decimal(18,4) = NULL,
@DataAtualizacao datetime = NULL
AS
-- the purchased quantity, at its unit cost adds to the product's inventory sheet line of the day
UPDATE [Folha_Inventario] SET [entrada] = ISNULL([entrada], 0) + @Qtde, [preco] = @Custo_UN, [data_atualizacao] = @DataAtualizacao
WHERE [data] = @data AND [Código Produto] = @Código_Produto AND [loja] = @loja
GO
CREATE PROCEDURE [Folha_Inventario_update_entrada_transferencia_loja]
@data datetime = NULL,
@Código_Produto float = NULL,
@loja int = NULL,
@Qtde decimal(18,4) = NULL,
@DataAtualizacao datetime = NULL
AS
-- the quantity transferred in from another store adds to the product's inventory sheet line of the day
UPDATE [Folha_Inventario] SET [entrada_transferencia_loja] = ISNULL([entrada_transferencia_loja], 0) + @Qtde, [data_atualizacao] = @DataAtualizacao
WHERE [data] = @data AND [Código Produto] = @Código_Produto AND [loja] = @loja
GO
CREATE PROCEDURE [Folha_Inventario_update_inventario]
@data datetime = NULL,
@Código_Produto float = NULL,
@loja int = NULL,
@Qtde decimal(18,4) = NULL,
@DataAtualizacao datetime = NULL
AS
-- the counted quantity of the product on the day: the line is inventoried
UPDATE [Folha_Inventario] SET [inventario] = @Qtde, [inventariado] = 1, [data_atualizacao] = @DataAtualizacao
WHERE [data] = @data AND [Código Produto] = @Código_Produto AND [loja] = @loja
GO
CREATE PROCEDURE [Folha_Inventario_update_saida_almoxarifado]
@data datetime = NULL,
@Código_Produto float = NULL,
@loja int = NULL,
@Qtde decimal(18,4) = NULL,
@DataAtualizacao datetime = NULL
AS
-- the quantity issued by the warehouse adds to the product's inventory sheet line of the day
UPDATE [Folha_Inventario] SET [saida_almoxarifado] = ISNULL([saida_almoxarifado], 0) + @Qtde, [data_atualizacao] = @DataAtualizacao
WHERE [data] = @data AND [Código Produto] = @Código_Produto AND [loja] = @loja
GO
CREATE PROCEDURE [Folha_Inventario_update_saida_transferencia_loja]
@data datetime = NULL,
@Código_Produto float = NULL,
@loja int = NULL,
@Qtde decimal(18,4) = NULL,
@DataAtualizacao datetime = NULL
AS
-- the quantity transferred out to another store adds to the product's inventory sheet line of the day
UPDATE [Folha_Inventario] SET [saida_transferencia_loja] = ISNULL([saida_transferencia_loja], 0) + @Qtde, [data_atualizacao] = @DataAtualizacao
WHERE [data] = @data AND [Código Produto] = @Código_Produto AND [loja] = @loja
GO
CREATE PROCEDURE [Folha_Inventario_update_venda]
@data datetime = NULL,
@Código_Produto float = NULL,
@loja int = NULL,
@Qtde decimal(18,4) = NULL,
@DataAtualizacao datetime = NULL
AS
-- the sold quantity adds to the product's inventory sheet line of the day
UPDATE [Folha_Inventario] SET [venda] = ISNULL([venda], 0) + @Qtde, [data_atualizacao] = @DataAtualizacao
WHERE [data] = @data AND [Código Produto] = @Código_Produto AND [loja] = @loja
GO
CREATE PROCEDURE [Formas_Pagamento_Carrega_Grade]
@Loja int = NULL
AS
SELECT F.[Código Forma Pagamento], F.[Nome Forma Pagamento], C.[Nome Conta], F.[Plano de Contas 1], F.[Plano de Contas 2], F.[Conta p/ Depósito], F.[Operador]
FROM [Formas de Pagamento] F LEFT JOIN [Contas Financeiras] C ON C.[Código Conta] = F.[Conta p/ Depósito] AND C.[Loja] = F.[Loja]
WHERE F.[Loja] = @Loja ORDER BY F.[Nome Forma Pagamento]
GO
CREATE PROCEDURE [Formas_Pagamento_Deleta_Registro]
@Codigo int = NULL,
@Loja int = NULL
AS
DELETE FROM [Formas de Pagamento] WHERE [Código Forma Pagamento] = @Codigo AND [Loja] = @Loja
GO
CREATE PROCEDURE [Formas_Pagamento_Filta_Grade_Conta_Deposito]
@Pesquisa varchar(100) = NULL,
@ContaDeposito int = NULL,
@Loja int = NULL
AS
-- unused: @Pesquisa (the criterion is always Conta p/ Depósito)
SELECT F.[Código Forma Pagamento], F.[Nome Forma Pagamento], C.[Nome Conta], F.[Plano de Contas 1], F.[Plano de Contas 2], F.[Conta p/ Depósito], F.[Operador]
FROM [Formas de Pagamento] F LEFT JOIN [Contas Financeiras] C ON C.[Código Conta] = F.[Conta p/ Depósito] AND C.[Loja] = F.[Loja]
WHERE F.[Loja] = @Loja AND F.[Conta p/ Depósito] = @ContaDeposito ORDER BY F.[Nome Forma Pagamento]
GO
CREATE PROCEDURE [Formas_Pagamento_Filta_Grade_Numero]
@Pesquisa varchar(100) = NULL,
@BuscaRapida int = NULL,
@Loja int = NULL
AS
-- unused: @Pesquisa (the only numeric criterion is Código)
SELECT F.[Código Forma Pagamento], F.[Nome Forma Pagamento], C.[Nome Conta], F.[Plano de Contas 1], F.[Plano de Contas 2], F.[Conta p/ Depósito], F.[Operador]
FROM [Formas de Pagamento] F LEFT JOIN [Contas Financeiras] C ON C.[Código Conta] = F.[Conta p/ Depósito] AND C.[Loja] = F.[Loja]
WHERE F.[Loja] = @Loja AND F.[Código Forma Pagamento] = @BuscaRapida ORDER BY F.[Nome Forma Pagamento]
GO
CREATE PROCEDURE [Formas_Pagamento_Filta_Grade_Texto]
@Pesquisa varchar(100) = NULL,
@BuscaRapida varchar(255) = NULL,
@Loja int = NULL
AS
SELECT F.[Código Forma Pagamento], F.[Nome Forma Pagamento], C.[Nome Conta], F.[Plano de Contas 1], F.[Plano de Contas 2], F.[Conta p/ Depósito], F.[Operador]
FROM [Formas de Pagamento] F LEFT JOIN [Contas Financeiras] C ON C.[Código Conta] = F.[Conta p/ Depósito] AND C.[Loja] = F.[Loja]
WHERE F.[Loja] = @Loja
AND ((@Pesquisa = 'Forma de Pagamento' AND F.[Nome Forma Pagamento] LIKE @BuscaRapida)
  OR (@Pesquisa = 'Plano de Contas 1' AND F.[Plano de Contas 1] LIKE @BuscaRapida)
  OR (@Pesquisa = 'Plano de Contas 2' AND F.[Plano de Contas 2] LIKE @BuscaRapida))
ORDER BY F.[Nome Forma Pagamento]
GO
CREATE PROCEDURE [Formas_Pagamento_Inserir]
@NomeFormaPagamento varchar(100) = NULL,
@ContaDeposito int = NULL,
@PlanoContas1 varchar(100) = NULL,
@PlanoContas2 varchar(100) = NULL,
@Operador varchar(100) = NULL,
@Loja int = NULL
AS
DECLARE @Codigo int
SELECT @Codigo = ISNULL(MAX([Código Forma Pagamento]), 0) + 1 FROM [Formas de Pagamento] WHERE [Loja] = @Loja
INSERT INTO [Formas de Pagamento] ([Código Forma Pagamento], [Nome Forma Pagamento], [Conta p/ Depósito], [Plano de Contas 1], [Plano de Contas 2], [Operador], [Data Atualização], [Loja])
VALUES (@Codigo, @NomeFormaPagamento, @ContaDeposito, @PlanoContas1, @PlanoContas2, @Operador, GETDATE(), @Loja)
GO
CREATE PROCEDURE [Formas_Pagamento_Seleciona_Registro]
@Codigo int = NULL,
@Loja int = NULL
AS
SELECT * FROM [Formas de Pagamento] WHERE [Código Forma Pagamento] = @Codigo AND [Loja] = @Loja
GO
CREATE PROCEDURE [Formas_Pagamento_Seleciona_Registro_Maximo]
@Loja int = NULL
AS
SELECT * FROM [Formas de Pagamento] WHERE [Loja] = @Loja AND [Código Forma Pagamento] = (SELECT MAX([Código Forma Pagamento]) FROM [Formas de Pagamento] WHERE [Loja] = @Loja)
GO
CREATE PROCEDURE [Formas_Pagamento_Update]
@Codigo int = NULL,
@Loja int = NULL,
@NomeFormaPagamento varchar(100) = NULL,
@ContaDeposito int = NULL,
@PlanoContas1 varchar(100) = NULL,
@PlanoContas2 varchar(100) = NULL,
@Operador varchar(100) = NULL,
@DataAtualizacao datetime = NULL
AS
UPDATE [Formas de Pagamento] SET [Nome Forma Pagamento] = @NomeFormaPagamento, [Conta p/ Depósito] = @ContaDeposito, [Plano de Contas 1] = @PlanoContas1, [Plano de Contas 2] = @PlanoContas2, [Operador] = @Operador, [Data Atualização] = @DataAtualizacao
WHERE [Código Forma Pagamento] = @Codigo AND [Loja] = @Loja
GO
CREATE PROCEDURE [Formas_Pagamento_Verifica_Cadastrada]
@NomeFormaPagamento varchar(100) = NULL,
@Loja int = NULL
AS
SELECT [Código Forma Pagamento] FROM [Formas de Pagamento] WHERE [Nome Forma Pagamento] = @NomeFormaPagamento AND [Loja] = @Loja
GO
CREATE PROCEDURE [Fornecedores_Carrega_Grade]
AS
SELECT [Código Fornecedor], [Nome Fornecedor], [DDD], [Telefone], [Estado], [Cidade] FROM [Fornecedores] ORDER BY [Nome Fornecedor]
GO
CREATE PROCEDURE [Fornecedores_Delete_Registro]
@CodigoFornecedor int = NULL
AS
DELETE FROM [Fornecedores] WHERE [Código Fornecedor] = @CodigoFornecedor
GO
CREATE PROCEDURE [Fornecedores_Filtra_Grade_Codigo]
@Pesquisa varchar(100) = NULL,
@BuscaRapida int = NULL
AS
-- unused: @Pesquisa (the only numeric criterion is Código Fornecedor)
SELECT [Código Fornecedor], [Nome Fornecedor], [DDD], [Telefone], [Estado], [Cidade] FROM [Fornecedores]
WHERE [Código Fornecedor] = @BuscaRapida ORDER BY [Nome Fornecedor]
GO
CREATE PROCEDURE [Fornecedores_Filtra_Grade_Numerico]
@Pesquisa varchar(100) = NULL,
@BuscaRapida varchar(20) = NULL
AS
SELECT [Código Fornecedor], [Nome Fornecedor], [DDD], [Telefone], [Estado], [Cidade] FROM [Fornecedores]
WHERE (@Pesquisa = 'DDD' AND [DDD] = @BuscaRapida) OR (@Pesquisa = 'Telefone' AND [Telefone] = @BuscaRapida)
ORDER BY [Nome Fornecedor]
GO
CREATE PROCEDURE [Fornecedores_Filtra_Grade_Texto]
@Pesquisa varchar(100) = NULL,
@BuscaRapida varchar(255) = NULL
AS
SELECT [Código Fornecedor], [Nome Fornecedor], [DDD], [Telefone], [Estado], [Cidade] FROM [Fornecedores]
WHERE (@Pesquisa = 'Nome Fornecedor' AND [Nome Fornecedor] LIKE @BuscaRapida)
   OR (@Pesquisa = 'UF' AND [Estado] LIKE @BuscaRapida)
   OR (@Pesquisa = 'Cidade' AND [Cidade] LIKE @BuscaRapida)
ORDER BY [Nome Fornecedor]
GO
CREATE PROCEDURE [Fornecedores_Inserir_Registro]
@GUID varchar(50) = NULL,
@NomeFornecedor varchar(100) = NULL,
@Operador varchar(100) = NULL,
@Endereco varchar(255) = NULL,
@Bairro varchar(100) = NULL,
@Cidade varchar(100) = NULL,
@Estado varchar(50) = NULL,
@CEP varchar(10) = NULL,
@DDI varchar(100) = NULL,
@Pais varchar(100) = NULL,
@DDD varchar(100) = NULL,
@Telefone varchar(20) = NULL,
@Fax varchar(20) = NULL,
@Email varchar(255) = NULL,
@Contato varchar(100) = NULL,
@CNPJ varchar(100) = NULL,
@MalaDireta varchar(100) = NULL,
@Observacao varchar(255) = NULL,
@InscricaoEstadual varchar(20) = NULL,
@www varchar(100) = NULL,
@PlanoContas1 varchar(100) = NULL,
@PlanoContas2 varchar(100) = NULL,
@IBGECidade varchar(100) = NULL,
@IBGEEstado varchar(20) = NULL,
@Numero varchar(20) = NULL,
@Complemento varchar(255) = NULL
AS
DECLARE @CodigoFornecedor int
SELECT @CodigoFornecedor = ISNULL(MAX([Código Fornecedor]), 0) + 1 FROM [Fornecedores]
INSERT INTO [Fornecedores] ([Código Fornecedor], [GUID], [Nome Fornecedor], [Operador], [Data Atualização], [Endereço], [Bairro], [Cidade], [Estado], [CEP], [DDI], [País], [DDD], [Telefone], [Fax], [e-mail], [Contato], [CGC], [Mala Direta], [Observação], [Inscrição Estadual], [www], [Plano de Contas], [Plano de Contas 2], [IBGE Cidade], [IBGE Estado], [Numero], [Complemento])
VALUES (@CodigoFornecedor, @GUID, @NomeFornecedor, @Operador, GETDATE(), @Endereco, @Bairro, @Cidade, @Estado, @CEP, @DDI, @Pais, @DDD, @Telefone, @Fax, @Email, @Contato, @CNPJ, @MalaDireta, @Observacao, @InscricaoEstadual, @www, @PlanoContas1, @PlanoContas2, @IBGECidade, NULLIF(@IBGEEstado, ''), NULLIF(@Numero, ''), @Complemento)
GO
CREATE PROCEDURE [Fornecedores_Seleciona_Registro]
@CodigoFornecedor int = NULL
AS
SELECT * FROM [Fornecedores] WHERE [Código Fornecedor] = @CodigoFornecedor
GO
CREATE PROCEDURE [Fornecedores_Seleciona_Registro_GUID]
@GUID varchar(50) = NULL
AS
SELECT * FROM [Fornecedores] WHERE [GUID] = @GUID
GO
CREATE PROCEDURE [Fornecedores_Update_Registro]
@NomeFornecedor varchar(100) = NULL,
@DataAtualizacao datetime = NULL,
@Operador varchar(100) = NULL,
@Endereco varchar(255) = NULL,
@Bairro varchar(100) = NULL,
@Cidade varchar(100) = NULL,
@Estado varchar(50) = NULL,
@CEP varchar(10) = NULL,
@DDI varchar(100) = NULL,
@Pais varchar(100) = NULL,
@DDD varchar(100) = NULL,
@Telefone varchar(20) = NULL,
@Fax varchar(20) = NULL,
@Email varchar(255) = NULL,
@Contato varchar(100) = NULL,
@CNPJ varchar(100) = NULL,
@MalaDireta varchar(100) = NULL,
@Observacao varchar(255) = NULL,
@InscricaoEstadual varchar(20) = NULL,
@www varchar(100) = NULL,
@CodigoFornecedor int = NULL,
@PlanoContas1 varchar(100) = NULL,
@PlanoContas2 varchar(100) = NULL,
@IBGECidade varchar(100) = NULL,
@IBGEEstado varchar(20) = NULL,
@Numero varchar(20) = NULL,
@Complemento varchar(255) = NULL
AS
UPDATE [Fornecedores] SET [Nome Fornecedor] = @NomeFornecedor, [Data Atualização] = @DataAtualizacao, [Operador] = @Operador, [Endereço] = @Endereco, [Bairro] = @Bairro, [Cidade] = @Cidade, [Estado] = @Estado, [CEP] = @CEP, [DDI] = @DDI, [País] = @Pais, [DDD] = @DDD, [Telefone] = @Telefone, [Fax] = @Fax, [e-mail] = @Email, [Contato] = @Contato, [CGC] = @CNPJ, [Mala Direta] = @MalaDireta, [Observação] = @Observacao, [Inscrição Estadual] = @InscricaoEstadual, [www] = @www, [Plano de Contas] = @PlanoContas1, [Plano de Contas 2] = @PlanoContas2, [IBGE Cidade] = @IBGECidade, [IBGE Estado] = NULLIF(@IBGEEstado, ''), [Numero] = NULLIF(@Numero, ''), [Complemento] = @Complemento
WHERE [Código Fornecedor] = @CodigoFornecedor
GO
CREATE PROCEDURE [FTP_GravaLog]
@TipoAcao int = NULL,
@Arquivo varchar(255) = NULL,
@DataInicio datetime = NULL,
@DataTermino datetime = NULL,
@Status int = NULL,
@ErroFtp varchar(255) = NULL
AS
INSERT INTO [FTP] ([Tipo Acao], [Arquivo], [Data Inicio], [Data Termino], [Status], [Erro Ftp]) VALUES (@TipoAcao, @Arquivo, @DataInicio, @DataTermino, @Status, @ErroFtp)
GO
CREATE PROCEDURE [FTP_Inserir]
@Servidor varchar(255) = NULL,
@Usuario varchar(100) = NULL,
@Senha varchar(100) = NULL,
@Porta int = NULL
AS
INSERT INTO [FTP Servidor] ([Servidor], [Usuario], [Senha], [Porta]) VALUES (@Servidor, @Usuario, @Senha, @Porta)
GO
CREATE PROCEDURE [Funcionario_Seleciona_Nome]
@Codigo float = NULL,
@Loja int = NULL
AS
SELECT * FROM [Funcionários] WHERE (@Codigo IS NULL OR [Código Funcionário] = @Codigo) AND (@Loja IS NULL OR [Loja] = @Loja)
GO
CREATE PROCEDURE [Funcionarios_Carrega_Grade]
@Loja int = NULL
AS
SELECT [Código Funcionário], [Nome Funcionário], [Habilitado], [Comissão], [DDD], [Telefone]
FROM [Funcionários] WHERE [Loja] = @Loja ORDER BY [Código Funcionário]
GO
CREATE PROCEDURE [Funcionarios_Delete_Registro]
@CodigoFuncionario int = NULL,
@Loja int = NULL
AS
DELETE FROM [Funcionários] WHERE [Código Funcionário] = @CodigoFuncionario AND [Loja] = @Loja
GO
CREATE PROCEDURE [Funcionarios_Filtra_Grade_Codigo]
@Pesquisa varchar(255) = NULL,
@BuscaRapida decimal(18,4) = NULL,
@Loja int = NULL
AS
SELECT [Código Funcionário], [Nome Funcionário], [Habilitado], [Comissão], [DDD], [Telefone]
FROM [Funcionários]
WHERE [Loja] = @Loja
AND ((@Pesquisa = 'Código Funcionário' AND [Código Funcionário] = @BuscaRapida)
  OR (@Pesquisa = 'Comissão' AND [Comissão] = @BuscaRapida))
ORDER BY [Código Funcionário]
GO
CREATE PROCEDURE [Funcionarios_Filtra_Grade_Numerico]
@Pesquisa varchar(255) = NULL,
@BuscaRapida varchar(255) = NULL,
@Loja int = NULL
AS
SELECT [Código Funcionário], [Nome Funcionário], [Habilitado], [Comissão], [DDD], [Telefone]
FROM [Funcionários]
WHERE [Loja] = @Loja
AND ((@Pesquisa = 'DDD' AND [DDD] = @BuscaRapida)
  OR (@Pesquisa = 'Telefone' AND [Telefone] = @BuscaRapida))
ORDER BY [Código Funcionário]
GO
CREATE PROCEDURE [Funcionarios_Filtra_Grade_Texto]
@Pesquisa varchar(255) = NULL,
@BuscaRapida varchar(255) = NULL,
@Loja int = NULL
AS
-- unused: @Pesquisa (the only text criterion is Nome Funcionário)
SELECT [Código Funcionário], [Nome Funcionário], [Habilitado], [Comissão], [DDD], [Telefone]
FROM [Funcionários]
WHERE [Loja] = @Loja AND [Nome Funcionário] LIKE @BuscaRapida
ORDER BY [Código Funcionário]
GO
CREATE PROCEDURE [Funcionarios_Inserir_Registro_01_26]
@Codigo int = NULL,
@Nome varchar(100) = NULL,
@Operador varchar(100) = NULL,
@Endereco varchar(255) = NULL,
@Bairro varchar(100) = NULL,
@Cidade varchar(100) = NULL,
@Estado varchar(50) = NULL,
@CEP varchar(10) = NULL,
@Telefone varchar(20) = NULL,
@CarteiraProfissional varchar(100) = NULL,
@CPF varchar(20) = NULL,
@Setor varchar(100) = NULL,
@Cargo varchar(100) = NULL,
@RG varchar(20) = NULL,
@DataNascimento datetime = NULL,
@DataAdmissao datetime = NULL,
@DataDemissao datetime = NULL,
@Habilitado bit = NULL,
@Observacao varchar(255) = NULL,
@Senha varchar(100) = NULL,
@Comissao varchar(100) = NULL,
@Tablita bit = NULL,
@MaoTouch varchar(100) = NULL,
@DDD varchar(100) = NULL,
@Loja int = NULL,
@ChkPerfil bit = NULL,
@Perfil int = NULL,
@Repique varchar(100) = NULL,
@IBGECidade varchar(100) = NULL,
@IBGEEstado decimal(18,4) = NULL,
@Numero int = NULL,
@Complemento varchar(255) = NULL,
@Agente bit = NULL
AS
INSERT INTO [Funcionários] ([Código Funcionário], [Nome Funcionário], [Operador], [Data Atualização], [Endereço], [Bairro], [Cidade], [Estado], [CEP], [Telefone],
  [Carteira Profissional], [CPF], [Setor], [Cargo], [RG], [Data Nascimento], [Data Admissão], [Data Demissão], [Habilitado], [Observação], [Senha], [Comissão],
  [Tablita], [Mão Touch Screen], [DDD], [Loja], [Perfil], [Membro de Perfil], [Repique], [IBGE Cidade], [IBGE Estado], [Numero], [Complemento], [Agente])
VALUES (@Codigo, @Nome, @Operador, GETDATE(), @Endereco, @Bairro, @Cidade, @Estado, @CEP, @Telefone,
  @CarteiraProfissional, @CPF, @Setor, @Cargo, @RG, @DataNascimento, @DataAdmissao, @DataDemissao, @Habilitado, @Observacao, @Senha, @Comissao,
  @Tablita, @MaoTouch, @DDD, @Loja, @ChkPerfil, @Perfil, @Repique, @IBGECidade, @IBGEEstado, @Numero, @Complemento, @Agente)
GO
CREATE PROCEDURE [Funcionarios_Seleciona_Registro]
@CodigoFuncionario int = NULL,
@Loja int = NULL
AS
SELECT * FROM [Funcionários] WHERE [Código Funcionário] = @CodigoFuncionario AND [Loja] = @Loja
GO
CREATE PROCEDURE [Funcionarios_Update_Registro_01_26]
@Nome_Funcionário varchar(255) = NULL,
@Data_Atualização datetime = NULL,
@Operador varchar(255) = NULL,
@Endereço varchar(255) = NULL,
@Bairro varchar(255) = NULL,
@Cidade varchar(255) = NULL,
@Estado varchar(255) = NULL,
@CEP varchar(255) = NULL,
@Telefone varchar(255) = NULL,
@Carteira_Profissional varchar(255) = NULL,
@CPF varchar(255) = NULL,
@Setor varchar(255) = NULL,
@Cargo varchar(255) = NULL,
@RG varchar(255) = NULL,
@Data_Nascimento datetime = NULL,
@Data_Admissão datetime = NULL,
@Data_Demissão datetime = NULL,
@Habilitado bit = NULL,
@Observação varchar(255) = NULL,
@Comissão varchar(255) = NULL,
@Tablita bit = NULL,
@Mão_Touch_Screen varchar(255) = NULL,
@DDD varchar(255) = NULL,
@Código_Funcionário int = NULL,
@Loja int = NULL,
@Perfil bit = NULL,
@Membro_de_Perfil int = NULL,
@Repique varchar(255) = NULL,
@IBGE_Cidade varchar(100) = NULL,
@IBGE_Estado decimal(18,4) = NULL,
@Numero int = NULL,
@Complemento varchar(255) = NULL,
@Agente bit = NULL
AS
-- the employee register's save; the city and state also by their IBGE codes
UPDATE [Funcionários] SET [Nome Funcionário] = @Nome_Funcionário, [Data Atualização] = @Data_Atualização, [Operador] = @Operador, [Endereço] = @Endereço, [Bairro] = @Bairro, [Cidade] = @Cidade, [Estado] = @Estado, [CEP] = @CEP, [Telefone] = @Telefone, [Carteira Profissional] = @Carteira_Profissional, [CPF] = @CPF, [Setor] = @Setor, [Cargo] = @Cargo, [RG] = @RG, [Data Nascimento] = @Data_Nascimento, [Data Admissão] = @Data_Admissão, [Data Demissão] = @Data_Demissão, [Habilitado] = @Habilitado, [Observação] = @Observação, [Comissão] = @Comissão, [Tablita] = @Tablita, [Mão Touch Screen] = @Mão_Touch_Screen, [DDD] = @DDD, [Perfil] = @Perfil, [Membro de Perfil] = @Membro_de_Perfil, [IBGE Cidade] = @IBGE_Cidade, [IBGE Estado] = @IBGE_Estado, [Numero] = @Numero, [Repique] = @Repique, [Complemento] = @Complemento, [Agente] = @Agente
WHERE [Código Funcionário] = @Código_Funcionário AND [Loja] = @Loja
GO
CREATE PROCEDURE [Funcionarios_Verifica_Codigo_Existente]
@CodigoFuncionario int = NULL,
@Loja int = NULL
AS
SELECT [Código Funcionário] FROM [Funcionários] WHERE [Código Funcionário] = @CodigoFuncionario AND [Loja] = @Loja
GO
CREATE PROCEDURE [Funcionarios_Verifica_Senha]
@CodigoFuncionario int = NULL,
@Loja int = NULL
AS
SELECT [Código Funcionário], [Nome Funcionário], [Senha] FROM [Funcionários] WHERE [Código Funcionário] = @CodigoFuncionario AND [Loja] = @Loja
GO
CREATE PROCEDURE [FuncionariosAcessoDelete]
@CodigoFuncionario int = NULL,
@Tela varchar(100) = NULL,
@Loja int = NULL
AS
DELETE FROM [Funcionários Acesso] WHERE [Código Funcionário] = @CodigoFuncionario AND [Tela] = @Tela AND [Loja] = @Loja
GO
CREATE PROCEDURE [FuncionariosAcessoDeleteTodos]
@CodigoFuncionario int = NULL,
@Loja int = NULL
AS
DELETE FROM [Funcionários Acesso] WHERE [Código Funcionário] = @CodigoFuncionario AND [Loja] = @Loja
GO
CREATE PROCEDURE [FuncionariosAcessoInsert]
@CodigoFuncionario int = NULL,
@Tela varchar(100) = NULL,
@Modulo varchar(50) = NULL,
@Incluir bit = NULL,
@Gravar bit = NULL,
@Excluir bit = NULL,
@Visualizar bit = NULL,
@Operador varchar(100) = NULL,
@Loja int = NULL
AS
-- unused: @Operador (the rights table keeps no author)
DELETE FROM [Funcionários Acesso] WHERE [Código Funcionário] = @CodigoFuncionario AND [Tela] = @Tela AND [Loja] = @Loja
INSERT INTO [Funcionários Acesso] ([Código Funcionário], [Tela], [Modulo], [Incluir], [Gravar], [Excluir], [Visualizar], [Loja])
VALUES (@CodigoFuncionario, @Tela, @Modulo, @Incluir, @Gravar, @Excluir, @Visualizar, @Loja)
GO
CREATE PROCEDURE [FuncionariosAcessoLojaDelete]
AS
SELECT * FROM [Funcionários Acesso]
GO
CREATE PROCEDURE [FuncionariosAcessoLojaInsert]
@CodigoFuncionario int = NULL,
@Loja int = NULL
AS
-- the store joins the stores the employee works in (loja_usuario)
IF NOT EXISTS (SELECT 1 FROM [loja_usuario] WHERE [usuario] = @CodigoFuncionario AND [Loja] = @Loja)
INSERT INTO [loja_usuario] ([usuario], [Loja]) VALUES (@CodigoFuncionario, @Loja)
GO
CREATE PROCEDURE [FuncionariosCadastroTelasSelect]
AS
SELECT * FROM [Funcionarios Cadastro Telas]
GO
CREATE PROCEDURE [GECF_Comandos_Insert]
@Nsu decimal(18,4) = NULL,
@NumeroCodigo varchar(255) = NULL,
@DayHour datetime = NULL,
@Servidor varchar(255) = NULL,
@Nº_Cupom int = NULL,
@Conn varchar(255) = NULL,
@Finalizado bit = NULL,
@TEF bit = NULL,
@CV bit = NULL,
@Conta bit = NULL,
@TipoTEF varchar(255) = NULL,
@Vinculado bit = NULL,
@NomeGerencial varchar(255) = NULL,
@recebimentoIniciadoNaComanda bit = NULL,
@guidVendaGravar varchar(255) = NULL,
@tefPorDll bit = NULL
AS
INSERT INTO [G-ECF Comandos] ([Nsu], [Funcao], [Data/Hora], [Servidor G-ECF], [Nº Cupom], [Conexao], [Finalizado], [TEF], [Contra Vale], [Conta], [Tipo TEF], [Vinculado], [Nome Gerencial], [RecebimentoIniciadoNaComanda], [GuidVenda], [TefPorDll]) VALUES (@Nsu, @NumeroCodigo, @DayHour, @Servidor, @Nº_Cupom, @Conn, @Finalizado, @TEF, @CV, @Conta, @TipoTEF, @Vinculado, @NomeGerencial, @recebimentoIniciadoNaComanda, @guidVendaGravar, @tefPorDll)
GO
CREATE PROCEDURE [GECF_Dados_Insert]
@Nsu int = NULL,
@Valor decimal(18,4) = NULL,
@CodigoProduto float = NULL,
@NomeProduto varchar(255) = NULL,
@Tributo varchar(255) = NULL,
@Imposto decimal(18,4) = NULL,
@Preco decimal(18,4) = NULL,
@Quantidade decimal(18,4) = NULL,
@ContadorInteiros int = NULL,
@UmTerco bit = NULL,
@Cancelado bit = NULL,
@Desconto decimal(18,4) = NULL,
@TEF bit = NULL,
@cpfSocioTorcedor varchar(20) = NULL,
@descontoSocioTorcedor decimal(18,4) = NULL,
@codProdutoPai float = NULL,
@dataVenda datetime = NULL,
@precoOriginal decimal(18,4) = NULL
AS
-- one item of the sale queued (NSU) for the G-ECF manager to print
INSERT INTO [G-ECF Dados] ([Nsu], [Valor], [Código Produto], [Nome Produto], [Tributo], [Imposto], [Preço], [Quantidade], [Contador Inteiros], [1/3], [Cancelado], [Desconto], [TEF], [cpfSocioTorcedor], [descontoSocioTorcedor], [codProdutoPai], [dataVenda], [PrecoOriginal])
VALUES (@Nsu, @Valor, @CodigoProduto, @NomeProduto, @Tributo, @Imposto, @Preco, @Quantidade, @ContadorInteiros, @UmTerco, @Cancelado, @Desconto, @TEF, @cpfSocioTorcedor, @descontoSocioTorcedor, @codProdutoPai, @dataVenda, @precoOriginal)
GO
CREATE PROCEDURE [GECF_Pagamentos_Insert]
@Nsu int = NULL,
@vlrDinheiro decimal(18,4) = NULL,
@vlrCheque decimal(18,4) = NULL,
@vlrCartao decimal(18,4) = NULL,
@vlrTicket decimal(18,4) = NULL,
@vlrContraVale decimal(18,4) = NULL,
@vlrAssinada decimal(18,4) = NULL,
@vlrCortesia decimal(18,4) = NULL,
@vlrAcrescimoDesconto decimal(18,4) = NULL,
@Acrescimo bit = NULL,
@CPF varchar(255) = NULL,
@Tela varchar(255) = NULL,
@Mesa int = NULL,
@TextoPromocional varchar(255) = NULL,
@Cliente varchar(255) = NULL,
@Endereco varchar(255) = NULL,
@vlrContraValeRetorno decimal(18,4) = NULL,
@TextoGerencial varchar(255) = NULL,
@NumeroInicio varchar(20) = NULL,
@NumeroFim varchar(20) = NULL,
@PorSerial bit = NULL,
@vlrConsumacao decimal(18,4) = NULL,
@vlrTaxaEntrega decimal(18,4) = NULL,
@ValorTotalConta decimal(18,4) = NULL,
@Cidade varchar(255) = NULL,
@nomeSetorVenda varchar(255) = NULL,
@TaxaServico decimal(18,4) = NULL,
@GuidVenda varchar(50) = NULL,
@AcrescimoFracionado decimal(18,4) = NULL,
@UsarPontosFidelidade bit = NULL,
@ValorSubTotalConta decimal(18,4) = NULL
AS
-- @NumeroInicio, @NumeroFim: the range of a report's numbers, as text ('' none)
-- the payments and the receipt's texts of the sale queued (NSU) for the G-ECF manager (GECF_DAL.GetVenda reads them)
INSERT INTO [G-ECF Pagamentos] ([Nsu], [Dinheiro], [Cheque], [Cartao], [Ticket], [Contra Vale], [Assinada], [Cortesia], [Acrescimo/Desconto], [Acrescimo], [CPF], [Tela], [Mesa], [Texto Promocional], [Cliente], [Endereco], [Contra Vale Retorno], [Texto Gerencial], [Numero Inicio], [Numero Fim], [Por Serial], [Consumacao], [TaxaEntrega], [ValorTotalConta], [Cidade], [nomeSetorVenda], [TaxaServico], [GuidVenda], [AcrescimoFracionado], [UsarPontosFidelidade], [ValorSubTotalConta])
VALUES (@Nsu, @vlrDinheiro, @vlrCheque, @vlrCartao, @vlrTicket, @vlrContraVale, @vlrAssinada, @vlrCortesia, @vlrAcrescimoDesconto, @Acrescimo, @CPF, @Tela, @Mesa, @TextoPromocional, @Cliente, @Endereco, @vlrContraValeRetorno, @TextoGerencial, CAST(NULLIF(@NumeroInicio, '') AS int), CAST(NULLIF(@NumeroFim, '') AS int), @PorSerial, @vlrConsumacao, @vlrTaxaEntrega, @ValorTotalConta, @Cidade, @nomeSetorVenda, @TaxaServico, @GuidVenda, @AcrescimoFracionado, @UsarPontosFidelidade, @ValorSubTotalConta)
GO
CREATE PROCEDURE [Gera_Cartoes_Encerra_Pedido]
@Terminal int = NULL
AS
-- the order of the entrance tickets the terminal sold on the cards it generated is ended (as MovimentaçãoEncerraPedido ends a table's)
UPDATE [Movimentação] SET [Encerrado] = 1
WHERE [Terminal] = @Terminal AND ISNULL([Encerrado], 0) = 0 AND [MESA] IN (SELECT [Cartão] FROM [Cartoes Gerados])
GO
CREATE PROCEDURE [getCombos]
@NumeroLoja int = NULL
AS
-- the store's combos with their discount, how many items they take and from how many subgroups
SELECT C.[codigo] AS [CodigoCombo], MAX(C.[Descricao]) AS [DescricaoCombo], MAX(C.[ValorDesconto]) AS [ValorDesconto],
  (SELECT ISNULL(SUM(S.[QuantidadeItens]), 0) FROM [ComboSubgrupo] S WHERE S.[CODIGOCOMBO] = C.[codigo] AND S.[CODIGOLOJA] = @NumeroLoja) AS [TotalItens],
  (SELECT COUNT(*) FROM [ComboSubgrupo] S WHERE S.[CODIGOCOMBO] = C.[codigo] AND S.[CODIGOLOJA] = @NumeroLoja) AS [TotalSubgrupos]
FROM [Combo] C
WHERE C.[CodigoLoja] = @NumeroLoja
GROUP BY C.[codigo]
GO
CREATE PROCEDURE [getCombosEstoque]
@NumeroLoja int = NULL
AS
-- the products each combo's subgroups take, with the subgroup's and the combo's names
SELECT E.[CODIGOCOMBO] AS [CodigoCombo], E.[CodigoSubGrupo] AS [CodigoSubgrupo], E.[CodigoEstoque],
  P.[Subgrupo] AS [DescricaoSubGrupo],
  (SELECT TOP 1 C.[Descricao] FROM [Combo] C WHERE C.[codigo] = E.[CODIGOCOMBO] AND C.[CodigoLoja] = @NumeroLoja) AS [DescricaoCombo]
FROM [ComboEstoque] E
LEFT JOIN [Estoque] P ON P.[Código Produto] = E.[CodigoEstoque] AND P.[Loja] = @NumeroLoja
WHERE E.[CODIGOLOJA] = @NumeroLoja
GO
CREATE PROCEDURE [GetCombosItensPorCombo]
@NumeroLoja int = NULL
AS
-- the store's combos, each with the number of items it takes in all its subgroups
SELECT [CODIGOCOMBO] AS [CodigoCombo], SUM(ISNULL([QuantidadeItens], 0)) AS [QtdeItens] FROM [ComboSubgrupo] WHERE [CODIGOLOJA] = @NumeroLoja GROUP BY [CODIGOCOMBO]
GO
CREATE PROCEDURE [getCombosSubgrupo]
@NumeroLoja int = NULL
AS
-- how many items each combo takes from each of its subgroups
SELECT [CODIGOCOMBO] AS [CodigoCombo], [CodigoSubGrupo] AS [CodigoSubgrupo], [QuantidadeItens]
FROM [ComboSubgrupo]
WHERE [CODIGOLOJA] = @NumeroLoja
GO
CREATE PROCEDURE [GetProdutosAdicionais]
@Mesa int = NULL,
@Contador int = NULL,
@IsAdcional bit = NULL,
@IsFracionado bit = NULL
AS
-- the table's item line @Contador being cancelled, with its add-ons (@IsAdcional 1) and the other parts of its fraction (@IsFracionado 1);
-- [Tipo] is the print point the item went to, whose kitchens (COZINHA) the cancellation slip also goes to
SELECT M.*, M.[Local Impressão] AS [Tipo] FROM [Movimentação] M
WHERE M.[MESA] = @Mesa
AND (M.[Contador Inteiros] = @Contador
OR (@IsFracionado = 1 AND M.[id_fracao] IS NOT NULL AND M.[id_fracao] = (SELECT MAX(F.[id_fracao]) FROM [Movimentação] F WHERE F.[MESA] = @Mesa AND F.[Contador Inteiros] = @Contador)))
AND (@IsAdcional = 1 OR ISNULL(M.[Adicional], 0) = 0)
ORDER BY M.[Contador Inteiros], M.[Contador Unico]
GO
CREATE PROCEDURE [GetProdutosHappyHour]
@Mesa int = NULL,
@Contador int = NULL
AS
-- the table's happy-hour item line @Contador being cancelled (the item and the one it gives)
SELECT * FROM [Movimentação] WHERE [MESA] = @Mesa AND [Contador Inteiros] = @Contador ORDER BY [Contador Unico]
GO
CREATE PROCEDURE [GetRecebimentoDebitoAutomatico]
@NumeroDocumento int = NULL,
@Loja int = NULL
AS
-- the receipt an automatic debit's return file pays, by its document number
SELECT * FROM [Recebimentos] WHERE [NumeroDocumentoDebitoAutomatico] = @NumeroDocumento AND [Loja] = @Loja AND ISNULL([DebitoAutomaticoCancelado], 0) = 0
GO
CREATE PROCEDURE [Giro_Mesas_Inserir]
@Código_Loja int = NULL,
@Data_Caixa datetime = NULL,
@Periodo varchar(100) = NULL,
@Caixa int = NULL,
@Mesa int = NULL,
@Cupom int = NULL,
@Faturamento decimal(18,4) = NULL,
@Gravar_em_Moviment bit = NULL,
@guidVendaGravar varchar(50) = NULL
AS
-- one turn of the table: the bill that closed it and what it billed
INSERT INTO [Giro de Mesas] ([Código Loja], [Data Caixa], [Período], [Nº Caixa], [Mesa], [Nº Cupom], [Faturamento], [Gravar em moviment], [GuidVenda])
VALUES (@Código_Loja, @Data_Caixa, @Periodo, @Caixa, @Mesa, @Cupom, @Faturamento, @Gravar_em_Moviment, @guidVendaGravar)
GO
CREATE PROCEDURE [Grupo_Subgrupo_Carrega_Grade]
@Loja int = NULL
AS
SELECT [Código], [Grupo], [Descrição], [Operador], [Exibir na Venda], [Pedido Completo], [Ordem]
FROM [Grupo Subgrupo] WHERE [Loja] = @Loja ORDER BY [Grupo], [Ordem], [Descrição]
GO
CREATE PROCEDURE [Grupo_Subgrupo_Delete_Registro]
@Codigo int = NULL,
@Loja int = NULL
AS
DELETE FROM [Grupo Subgrupo] WHERE [Código] = @Codigo AND [Loja] = @Loja
GO
CREATE PROCEDURE [Grupo_Subgrupo_Filtra_Grade_Texto]
@Pesquisa varchar(100) = NULL,
@BuscaRapida varchar(255) = NULL,
@Loja int = NULL
AS
SELECT [Código], [Grupo], [Descrição], [Operador], [Exibir na Venda], [Pedido Completo], [Ordem]
FROM [Grupo Subgrupo]
WHERE [Loja] = @Loja AND ((@Pesquisa = 'Descrição' AND [Descrição] LIKE @BuscaRapida) OR (@Pesquisa = 'Operador' AND [Operador] LIKE @BuscaRapida))
ORDER BY [Grupo], [Ordem], [Descrição]
GO
CREATE PROCEDURE [Grupo_Subgrupo_Inserir_Registro]
@Descricao varchar(255) = NULL,
@Operador varchar(100) = NULL,
@DataAtualizacao datetime = NULL,
@Tipo varchar(100) = NULL,
@GUID varchar(50) = NULL,
@Loja int = NULL,
@ExibirNaVenda bit = NULL,
@Ordem int = NULL,
@PedidoCompleto bit = NULL,
@CodigoFase varchar(20) = NULL
AS
-- @Tipo: GRUPO or SUBGRUPO, kept in [Grupo]
INSERT INTO [Grupo Subgrupo] ([Descrição], [Operador], [Data Atualização], [Grupo], [GUID], [Loja], [Exibir na Venda], [Ordem], [Pedido Completo], [CodigoFase])
VALUES (@Descricao, @Operador, @DataAtualizacao, @Tipo, @GUID, @Loja, @ExibirNaVenda, @Ordem, @PedidoCompleto, NULLIF(@CodigoFase, ''))
GO
CREATE PROCEDURE [Grupo_Subgrupo_Seleciona_Registro]
@Codigo int = NULL,
@Loja int = NULL
AS
SELECT * FROM [Grupo Subgrupo] WHERE [Código] = @Codigo AND [Loja] = @Loja
GO
CREATE PROCEDURE [Grupo_Subgrupo_Seleciona_Registro_GUID]
@GUID varchar(50) = NULL,
@Loja int = NULL
AS
SELECT * FROM [Grupo Subgrupo] WHERE [GUID] = @GUID AND [Loja] = @Loja
GO
CREATE PROCEDURE [Grupo_Subgrupo_Update_Registro]
@Descricao varchar(255) = NULL,
@Operador varchar(100) = NULL,
@DataAtualizacao datetime = NULL,
@Tipo varchar(100) = NULL,
@Codigo int = NULL,
@Loja int = NULL,
@ExibirNaVenda bit = NULL,
@Ordem int = NULL,
@PedidoCompleto bit = NULL,
@CodigoFase varchar(20) = NULL
AS
UPDATE [Grupo Subgrupo] SET [Descrição] = @Descricao, [Operador] = @Operador, [Data Atualização] = @DataAtualizacao, [Grupo] = @Tipo, [Exibir na Venda] = @ExibirNaVenda, [Ordem] = @Ordem, [Pedido Completo] = @PedidoCompleto, [CodigoFase] = NULLIF(@CodigoFase, '')
WHERE [Código] = @Codigo AND [Loja] = @Loja
GO
CREATE PROCEDURE [Imprime_Monitor_Insert]
@item_Codigo int = NULL,
@item_Produto varchar(255) = NULL,
@item_Quantidade decimal(18,4) = NULL,
@item_Condimento varchar(255) = NULL,
@Cupom_Balcao decimal(18,4) = NULL,
@Quantidade_Produzida decimal(18,4) = NULL,
@item_Local varchar(255) = NULL,
@item_Apagado bit = NULL,
@m_Esa decimal(18,4) = NULL,
@Entregar_Mesa int = NULL,
@Cupom_Entrega decimal(18,4) = NULL,
@Retirada_Balcao bit = NULL,
@Nome_Balcao varchar(255) = NULL,
@item_Um3 bit = NULL,
@item_Count decimal(18,4) = NULL,
@Frm_Venda varchar(255) = NULL,
@item_Cancelado bit = NULL,
@GuidVenda varchar(255) = NULL
AS
-- the item goes to the order monitor's [Monitor] (064 reads it by production point), numbered in arrival order
INSERT INTO [Monitor] ([Código Produto], [Nome Produto], [Quantidade], [Observação], [Nº Cupom], [Quantidade Produzida], [Local Impressão], [Apagado], [Mesa], [Entregar na Mesa], [Nº Cupom Entrega], [Retirada Balcao], [Nome Balcao], [1/3], [Contador Inteiros], [TelaOrigem], [ItemCancelado], [GuidVendaGravar], [Contador Unico])
SELECT @item_Codigo, @item_Produto, @item_Quantidade, @item_Condimento, @Cupom_Balcao, @Quantidade_Produzida, @item_Local, @item_Apagado, @m_Esa, @Entregar_Mesa, @Cupom_Entrega, @Retirada_Balcao, @Nome_Balcao, @item_Um3, @item_Count, @Frm_Venda, @item_Cancelado, @GuidVenda, ISNULL((SELECT MAX([Contador Unico]) FROM [Monitor]), 0) + 1
GO
CREATE PROCEDURE [Imprime_Monitor_Select]
@nome varchar(100) = NULL
AS
-- the items of one production point still to make, in arrival order: code, product, observation, quantity asked, quantity made, the item's counter
SELECT [Código Produto], [Nome Produto], [Observação], [Quantidade], ISNULL([Quantidade Produzida], 0), [Contador Unico] FROM [Monitor] WHERE [Local Impressão] = @nome AND ISNULL([Apagado], 0) = 0 AND ISNULL([ItemCancelado], 0) = 0 ORDER BY [Contador Unico]
GO
CREATE PROCEDURE [Imprime_Monitor_Select_Produtos]
@Mesa int = NULL,
@terminal int = NULL,
@View_Setor_BAR varchar(255) = NULL,
@View_Setor_COPA varchar(255) = NULL,
@View_Setor_COPA_2 varchar(255) = NULL,
@View_Setor_COPA_3 varchar(255) = NULL,
@View_Setor_COZINHA varchar(255) = NULL,
@View_Setor_NENHUM varchar(255) = NULL,
@loja int = NULL,
@ModoServico bit = NULL,
@View_Setor_COPA_4 varchar(255) = NULL,
@View_Setor_COPA_5 varchar(255) = NULL,
@View_Setor_COPA_6 varchar(255) = NULL,
@View_Setor_COPA_7 varchar(255) = NULL,
@View_Setor_COPA_8 varchar(255) = NULL,
@View_Setor_COPA_9 varchar(255) = NULL,
@View_Setor_COPA_10 varchar(255) = NULL,
@Imp_Obs bit = NULL,
@Imp_Agrup bit = NULL
AS
-- the items the terminal launched on the table for the sectors the kitchen monitor shows (each @View_Setor_ is a sector's print place, or empty),
-- not yet on the monitor; with their notes (@Imp_Obs 1) and one line per product and note (@Imp_Agrup 1)
-- unused: @ModoServico (always sent False)
SELECT M.[Código Produto], M.[Nome Produto], SUM(ISNULL(M.[Quantidade], 0)) AS [Quantidade],
CASE WHEN @Imp_Obs = 1 THEN ISNULL(M.[Observação], '') ELSE '' END AS [Observação], M.[Local Impressão], MAX(CASE WHEN M.[1/3] = 1 THEN 1 ELSE 0 END) AS [1/3],
MIN(M.[Contador Inteiros]) AS [Contador Inteiros], MAX(M.[guidVenda]) AS [GuidVenda]
FROM [Movimentação] M
WHERE M.[MESA] = @Mesa AND M.[Terminal] = @terminal AND (M.[loja] = @loja OR M.[loja] IS NULL)
AND M.[Local Impressão] IN (@View_Setor_BAR, @View_Setor_COPA, @View_Setor_COPA_2, @View_Setor_COPA_3, @View_Setor_COPA_4, @View_Setor_COPA_5, @View_Setor_COPA_6, @View_Setor_COPA_7, @View_Setor_COPA_8, @View_Setor_COPA_9, @View_Setor_COPA_10, @View_Setor_COZINHA, @View_Setor_NENHUM)
AND NOT EXISTS (SELECT 1 FROM [Monitor] X WHERE X.[mesa] = M.[MESA] AND X.[contador inteiros] = M.[Contador Inteiros])
GROUP BY M.[Código Produto], M.[Nome Produto], CASE WHEN @Imp_Obs = 1 THEN ISNULL(M.[Observação], '') ELSE '' END, M.[Local Impressão], CASE WHEN @Imp_Agrup = 1 THEN 0 ELSE M.[Contador Inteiros] END
ORDER BY MIN(M.[Contador Inteiros])
GO
CREATE PROCEDURE [Imprime_Monitor_Update]
@codigo float = NULL,
@Nome_Produto varchar(255) = NULL,
@Observação varchar(255) = NULL,
@deleta bit = NULL,
@contador int = NULL
AS
-- unused: @Nome_Produto @Observação (the item is found by its code and unique counter; they name the same row)
-- one more unit of the item made; @deleta finishes it (all units made), numbered in the order items finish
UPDATE [Monitor] SET [Quantidade Produzida] = ISNULL([Quantidade Produzida], 0) + 1, [Apagado] = @deleta, [Contador Finalização] = CASE WHEN @deleta = 1 THEN (SELECT ISNULL(MAX([Contador Finalização]), 0) + 1 FROM [Monitor]) ELSE [Contador Finalização] END WHERE [Código Produto] = @codigo AND [Contador Unico] = @contador
GO
CREATE PROCEDURE [IntegracaoPedidosOnline_Carrega_Grade]
@Loja int = NULL
AS
SELECT [CodigoIntegracao], [NomeIntegracao], [Comissao], [TipoComissao], [GerarContasAPagar], [DiaMesFechamentoFatura], [DiaMesVencimento]
FROM [IntegracaoPedidosOnline] WHERE [Loja] = @Loja ORDER BY [CodigoIntegracao]
GO
CREATE PROCEDURE [IntegracaoPedidosOnline_Delete_Registro]
@CodigoIntegracao int = NULL,
@Loja int = NULL
AS
DELETE FROM [IntegracaoPedidosOnline] WHERE [CodigoIntegracao] = @CodigoIntegracao AND [Loja] = @Loja
GO
CREATE PROCEDURE [IntegracaoPedidosOnline_Filtra_Grade_Numerico]
@Pesquisa varchar(100) = NULL,
@BuscaRapida varchar(100) = NULL,
@Loja int = NULL
AS
SELECT [CodigoIntegracao], [NomeIntegracao], [Comissao], [TipoComissao], [GerarContasAPagar], [DiaMesFechamentoFatura], [DiaMesVencimento] FROM [IntegracaoPedidosOnline]
WHERE [Loja] = @Loja
AND ((@Pesquisa = 'Código' AND [CodigoIntegracao] = @BuscaRapida)
  OR (@Pesquisa = 'Nome Integração' AND [NomeIntegracao] LIKE '%' + @BuscaRapida + '%')
  OR (@Pesquisa = 'Dia Fechamento' AND [DiaMesFechamentoFatura] = @BuscaRapida)
  OR (@Pesquisa = 'Dia Vencimento' AND [DiaMesVencimento] = @BuscaRapida))
ORDER BY [CodigoIntegracao]
GO
CREATE PROCEDURE [IntegracaoPedidosOnline_Inserir_Registro]
@CodigoIntegracao int = NULL,
@NomeIntegracao varchar(100) = NULL,
@GerarContasAPagar bit = NULL,
@TipoComissao varchar(20) = NULL,
@Comissao decimal(18,4) = NULL,
@DiaMesFechamentoFatura int = NULL,
@DiaMesVencimento int = NULL,
@Operador varchar(100) = NULL,
@Loja int = NULL,
@PlanoContas1 varchar(100) = NULL,
@PlanoContas2 varchar(100) = NULL
AS
INSERT INTO [IntegracaoPedidosOnline] ([CodigoIntegracao], [NomeIntegracao], [GerarContasAPagar], [TipoComissao], [Comissao], [DiaMesFechamentoFatura], [DiaMesVencimento], [Operador], [DataAtualizacao], [Loja], [Plano Contas 1], [Plano Contas 2])
VALUES (@CodigoIntegracao, @NomeIntegracao, @GerarContasAPagar, @TipoComissao, @Comissao, @DiaMesFechamentoFatura, @DiaMesVencimento, @Operador, GETDATE(), @Loja, @PlanoContas1, @PlanoContas2)
GO
CREATE PROCEDURE [IntegracaoPedidosOnline_Seleciona_Registro]
@CodigoIntegracao int = NULL,
@Loja int = NULL
AS
SELECT * FROM [IntegracaoPedidosOnline] WHERE [CodigoIntegracao] = @CodigoIntegracao AND [Loja] = @Loja
GO
CREATE PROCEDURE [IntegracaoPedidosOnline_Update_Registro]
@CodigoIntegracao int = NULL,
@NomeIntegracao varchar(100) = NULL,
@GerarContasAPagar bit = NULL,
@TipoComissao varchar(20) = NULL,
@Comissao decimal(18,4) = NULL,
@DiaMesFechamentoFatura int = NULL,
@DiaMesVencimento int = NULL,
@Operador varchar(100) = NULL,
@Loja int = NULL,
@PlanoContas1 varchar(100) = NULL,
@PlanoContas2 varchar(100) = NULL
AS
UPDATE [IntegracaoPedidosOnline] SET [NomeIntegracao] = @NomeIntegracao, [GerarContasAPagar] = @GerarContasAPagar, [TipoComissao] = @TipoComissao, [Comissao] = @Comissao, [DiaMesFechamentoFatura] = @DiaMesFechamentoFatura, [DiaMesVencimento] = @DiaMesVencimento, [Operador] = @Operador, [DataAtualizacao] = GETDATE(), [Plano Contas 1] = @PlanoContas1, [Plano Contas 2] = @PlanoContas2
WHERE [CodigoIntegracao] = @CodigoIntegracao AND [Loja] = @Loja
GO
CREATE PROCEDURE [Inventario_Fechamento_Carrega_Grade]
AS
SELECT * FROM [Inventario]
GO
CREATE PROCEDURE [Inventario_Insert]
@Código int = NULL,
@Produto varchar(255) = NULL,
@ContadaQTDE decimal(18,4) = NULL,
@AtualQTDE decimal(18,4) = NULL,
@DiferencaQTDE decimal(18,4) = NULL,
@Valor decimal(18,4) = NULL,
@Operador varchar(255) = NULL,
@Data datetime = NULL,
@Operacao varchar(255) = NULL,
@Loja int = NULL,
@Código_Inventario int = NULL,
@Motivo varchar(255) = NULL,
@Estoque decimal(18,4) = NULL,
@Preço decimal(18,4) = NULL,
@Fator decimal(18,4) = NULL,
@DataOperacao datetime = NULL,
@Unidade varchar(255) = NULL
AS
-- one product's line of the applied inventory @Código_Inventario: counted, previous and difference quantities; @Estoque is the auxiliary stock counted (0: the main one)
INSERT INTO [Inventario] ([Código], [Código Produto], [Produto], [Quantidade Contada], [Quantidade Atual], [Diferença], [Valor], [Operador], [Data], [Operação], [Loja], [Código Inventario], [Motivo], [Estoque], [Código Estoque], [Preço Compra], [Dividido por], [Data Operação], [Unidade])
VALUES (@Código, @Código, @Produto, @ContadaQTDE, @AtualQTDE, @DiferencaQTDE, @Valor, @Operador, @Data, @Operacao, @Loja, @Código_Inventario, @Motivo, @Estoque, @Estoque, @Preço, @Fator, @DataOperacao, @Unidade)
GO
CREATE PROCEDURE [Inventario_Insert_contagem]
@Código int = NULL,
@Produto varchar(255) = NULL,
@ContadaQTDE decimal(18,4) = NULL,
@AtualQTDE decimal(18,4) = NULL,
@DiferencaQTDE decimal(18,4) = NULL,
@Valor decimal(18,4) = NULL,
@Operador varchar(255) = NULL,
@Data datetime = NULL,
@Operacao varchar(255) = NULL,
@Loja int = NULL,
@NomeInventario varchar(255) = NULL,
@Motivo varchar(255) = NULL,
@Estoque decimal(18,4) = NULL,
@Preço decimal(18,4) = NULL,
@Fator decimal(18,4) = NULL,
@DataOperacao datetime = NULL,
@Unidade varchar(255) = NULL,
@UNDCompra bit = NULL
AS
-- one product's count of the pending (not yet applied) inventory @NomeInventario, as the inventory screen loads it back
INSERT INTO [Inventario Pendente] ([Código Produto], [Nome Produto], [Inventário], [Estoque], [Diferença], [Valor], [Operador], [Data], [Operação], [Loja], [Nome Inventario], [Motivo], [Código Estoque], [Preço Compra], [Dividido Por], [Data Operação], [Unidade], [Un Compra])
VALUES (@Código, @Produto, @ContadaQTDE, @AtualQTDE, @DiferencaQTDE, @Valor, @Operador, @Data, @Operacao, @Loja, @NomeInventario, @Motivo, @Estoque, @Preço, @Fator, @DataOperacao, @Unidade, @UNDCompra)
GO
CREATE PROCEDURE [Inventario_Mensal_SPED]
@DataReferencia datetime = NULL,
@Continua varchar(1) = NULL,
@Caixa int = NULL
AS
-- the month's closing stock for the SPED (Bloco H): each product's quantity and purchase price at @DataReferencia,
-- written by the register @Caixa; @Continua 'N' starts it, 'S' resumes a failed run with the products still missing.
-- [Invetario_SPED_Auxiliar] keeps its state: 1 running, 0 done (the program marks 2 on failure)
IF @Continua = 'N'
BEGIN
DELETE FROM [INVETARIO_SPED] WHERE [Data_Referencia] = @DataReferencia
DELETE FROM [Invetario_SPED_Auxiliar] WHERE [Data_Referencia] = @DataReferencia
INSERT INTO [Invetario_SPED_Auxiliar] ([Data_Referencia], [STATUS]) VALUES (@DataReferencia, 1)
END
ELSE
UPDATE [Invetario_SPED_Auxiliar] SET [STATUS] = 1 WHERE [Data_Referencia] = @DataReferencia
INSERT INTO [INVETARIO_SPED] ([Data_Referencia], [Loja], [Código Produto], [Nome Produto], [Unidade], [Quantidade], [Valor Unitario], [Nº Caixa], [Gravar em moviment])
SELECT @DataReferencia, E.[Loja], E.[Código Produto], E.[Nome Produto], E.[Unidade], ISNULL(E.[Quantidade Estoque], 0), ISNULL(E.[Preço Compra], 0), @Caixa, 1
FROM [Estoque] E
WHERE NOT EXISTS (SELECT 1 FROM [INVETARIO_SPED] S WHERE S.[Data_Referencia] = @DataReferencia AND S.[Loja] = E.[Loja] AND S.[Código Produto] = E.[Código Produto])
UPDATE [Invetario_SPED_Auxiliar] SET [STATUS] = 0 WHERE [Data_Referencia] = @DataReferencia
GO
CREATE PROCEDURE [InventarioGeraNumero]
@Guid varchar(50) = NULL
AS
-- a new inventory number, handed to the request @Guid
INSERT INTO [Inventario Numeros] ([Guid], [Data]) VALUES (@Guid, GETDATE())
SELECT [Código Inventario] FROM [Inventario Numeros] WHERE [Guid] = @Guid
GO
CREATE PROCEDURE [ItensHappyHour_AtualizaDisponivel]
@CodigoProduto float = NULL,
@flgEntradaSaida varchar(1) = NULL,
@Qtde decimal(18,4) = NULL,
@ContadorUnicoPai int = NULL,
@ContadorUnicoFilho int = NULL,
@Mesa int = NULL
AS
-- the happy-hour item the table's main item (@ContadorUnicoPai) gives: 'S' delivers @Qtde of it (as the item @ContadorUnicoFilho), 'E' takes it back
UPDATE [itenshappyhour] SET [QTDDISPONIVEL] = ISNULL([QTDDISPONIVEL], 0) + CASE WHEN @flgEntradaSaida = 'E' THEN @Qtde ELSE -@Qtde END, [CONTADORPRODUTOS] = @ContadorUnicoFilho
WHERE [CodProdutoHappyHour] = @CodigoProduto AND [ContadorUnico] = @ContadorUnicoPai AND [MESA] = @Mesa
GO
CREATE PROCEDURE [ItensHappyHour_DeleteF8]
@MESA int = NULL
AS
SELECT * FROM [itenshappyhour] WHERE (@MESA IS NULL OR [MESA] = @MESA)
GO
CREATE PROCEDURE [ItensHappyHour_Select]
@Mesa int = NULL,
@Loja int = NULL
AS
-- the happy-hour items the table's items give, with what is still to deliver
SELECT I.[CodProdutoHappyHour], I.[codloja] AS [CodLoja], I.[QtdOriginal], I.[QTDDISPONIVEL] AS [QtdDisponivel], E.[Nome Produto], I.[CodProdutoPai], I.[ContadorUnico]
FROM [itenshappyhour] I LEFT JOIN [Estoque] E ON E.[Código Produto] = I.[CodProdutoHappyHour] AND E.[Loja] = I.[codloja]
WHERE I.[MESA] = @Mesa AND I.[codloja] = @Loja
GO
CREATE PROCEDURE [ItensHappyHour_ZeraQuantidade]
@Mesa int = NULL
AS
SELECT * FROM [itenshappyhour] WHERE (@Mesa IS NULL OR [MESA] = @Mesa)
GO
CREATE PROCEDURE [Limpa_Caixa_Aberto]
AS
DELETE FROM [Caixa]
GO
CREATE PROCEDURE [Limpa_Contas_Fechadas]
AS
DELETE FROM [Contas Fechadas]
GO
CREATE PROCEDURE [Lista_Classificacao_Pontos_Franquia]
@Codigo varchar(20) = '0',
@Filtro varchar(255) = ''
AS
-- @Codigo 0: the whole list; @Filtro: text the list's name contains ('' every row)
SELECT [Código Motivo], [Nome Motivo], [Quantidade Ponto] FROM [Motivos Pontos Franquia] WHERE (ISNULL(@Codigo, '') IN ('', '0') OR [Código Motivo] = @Codigo) AND (ISNULL(@Filtro, '') = '' OR [Nome Motivo] LIKE '%' + @Filtro + '%') ORDER BY [Código Motivo]
GO
CREATE PROCEDURE [Livro_Caixa_Carrega_Grade]
@CodigoConta int = NULL,
@Loja int = NULL
AS
-- the account's entries in the store, each with the balance after it
SELECT [Controle], [Compensado], [Data Lançamento], [Data Emissão], [Entrada], [Saida], (ISNULL([Saldo], 0) + ISNULL([Entrada], 0) - ISNULL([Saida], 0)) AS [Saldo], [Plano de Contas], [Plano de Contas2], [Histórico1], [Cheque]
FROM [Livro Caixa] WHERE [Código Conta] = @CodigoConta AND [Loja] = @Loja AND ISNULL([Deletado], 0) = 0
ORDER BY [Data Lançamento], [Controle]
GO
CREATE PROCEDURE [Livro_Caixa_Compensar]
@Controle int = NULL,
@Código_Conta int = NULL,
@Loja int = NULL,
@Compensar bit = NULL
AS
UPDATE [Livro Caixa] SET [Compensado] = @Compensar WHERE [Controle] = @Controle AND [Código Conta] = @Código_Conta AND [Loja] = @Loja
GO
CREATE PROCEDURE [Livro_Caixa_Data_Maxima]
@Código_Conta int = NULL,
@Loja int = NULL
AS
SELECT MAX([Data Lançamento]) AS [Data Lançamento] FROM [Livro Caixa] WHERE [Código Conta] = @Código_Conta AND [Loja] = @Loja AND ISNULL([Deletado], 0) = 0
GO
CREATE PROCEDURE [Livro_Caixa_Deleta_Registro]
@Controle int = NULL,
@Código_Conta int = NULL,
@Loja int = NULL,
@Deletado bit = NULL,
@OperadorDel varchar(255) = NULL,
@DataDel datetime = NULL,
@MotivoDel varchar(255) = NULL
AS
-- the entry stays, marked deleted with who deleted it, when and why (the balances read [Deletado] = 0)
UPDATE [Livro Caixa] SET [Deletado] = @Deletado, [Operador Exclusão] = @OperadorDel, [Data Exclusão] = @DataDel, [Motivo Exclusão] = @MotivoDel
WHERE [Controle] = @Controle AND [Código Conta] = @Código_Conta AND [Loja] = @Loja
GO
CREATE PROCEDURE [Livro_Caixa_Filtra_Grade_Data]
@Pesquisa varchar(255) = NULL,
@DataInicio datetime = NULL,
@DataFim datetime = NULL,
@CodigoConta int = NULL,
@Loja int = NULL
AS
-- @Pesquisa: 'Data Lançamento' or 'Data Emissão', the date the period applies to
SELECT [Controle], [Compensado], [Data Lançamento], [Data Emissão], [Entrada], [Saida], (ISNULL([Saldo], 0) + ISNULL([Entrada], 0) - ISNULL([Saida], 0)) AS [Saldo], [Plano de Contas], [Plano de Contas2], [Histórico1], [Cheque]
FROM [Livro Caixa] WHERE [Código Conta] = @CodigoConta AND [Loja] = @Loja AND ISNULL([Deletado], 0) = 0
AND ((@Pesquisa = 'Data Emissão' AND [Data Emissão] BETWEEN @DataInicio AND @DataFim) OR (@Pesquisa <> 'Data Emissão' AND [Data Lançamento] BETWEEN @DataInicio AND @DataFim))
ORDER BY [Data Lançamento], [Controle]
GO
CREATE PROCEDURE [Livro_Caixa_Filtra_Grade_Numero]
@Pesquisa varchar(255) = NULL,
@BuscaRapida decimal(18,4) = NULL,
@CodigoConta int = NULL,
@Loja int = NULL
AS
-- @Pesquisa: 'Nº Controle', 'Valor Entrada' or 'Valor Saída', the column @BuscaRapida is sought in
SELECT [Controle], [Compensado], [Data Lançamento], [Data Emissão], [Entrada], [Saida], (ISNULL([Saldo], 0) + ISNULL([Entrada], 0) - ISNULL([Saida], 0)) AS [Saldo], [Plano de Contas], [Plano de Contas2], [Histórico1], [Cheque]
FROM [Livro Caixa] WHERE [Código Conta] = @CodigoConta AND [Loja] = @Loja AND ISNULL([Deletado], 0) = 0
AND ((@Pesquisa = 'Valor Entrada' AND [Entrada] = @BuscaRapida) OR (@Pesquisa = 'Valor Saída' AND [Saida] = @BuscaRapida) OR (@Pesquisa NOT IN ('Valor Entrada', 'Valor Saída') AND [Controle] = @BuscaRapida))
ORDER BY [Data Lançamento], [Controle]
GO
CREATE PROCEDURE [Livro_Caixa_Filtra_Grade_Texto]
@Pesquisa varchar(255) = NULL,
@BuscaRapida varchar(255) = NULL,
@CodigoConta int = NULL,
@Loja int = NULL
AS
-- @Pesquisa: 'Plano de Contas 1', 'Plano de Contas 2' or 'Histórico'; @BuscaRapida: a LIKE pattern
SELECT [Controle], [Compensado], [Data Lançamento], [Data Emissão], [Entrada], [Saida], (ISNULL([Saldo], 0) + ISNULL([Entrada], 0) - ISNULL([Saida], 0)) AS [Saldo], [Plano de Contas], [Plano de Contas2], [Histórico1], [Cheque]
FROM [Livro Caixa] WHERE [Código Conta] = @CodigoConta AND [Loja] = @Loja AND ISNULL([Deletado], 0) = 0
AND ((@Pesquisa = 'Plano de Contas 1' AND [Plano de Contas] LIKE @BuscaRapida) OR (@Pesquisa = 'Plano de Contas 2' AND [Plano de Contas2] LIKE @BuscaRapida)
OR (@Pesquisa NOT IN ('Plano de Contas 1', 'Plano de Contas 2') AND ([Histórico1] LIKE @BuscaRapida OR [Histórico2] LIKE @BuscaRapida OR [Histórico3] LIKE @BuscaRapida)))
ORDER BY [Data Lançamento], [Controle]
GO
CREATE PROCEDURE [Livro_Caixa_Inserir]
@Controle int = NULL,
@Lancamento datetime = NULL,
@Emissao datetime = NULL,
@Entrada decimal(18,4) = NULL,
@Saida decimal(18,4) = NULL,
@Saldo decimal(18,4) = NULL,
@Banco varchar(255) = NULL,
@Cheque varchar(255) = NULL,
@Documento varchar(255) = NULL,
@Extorno bit = NULL,
@Operador varchar(255) = NULL,
@Código_Conta int = NULL,
@Histórico1 varchar(255) = NULL,
@Histórico2 varchar(255) = NULL,
@Histórico3 varchar(255) = NULL,
@NumeroDocumento varchar(255) = NULL,
@CodigoContabil decimal(18,4) = NULL,
@DescricaoContabil varchar(255) = NULL,
@Loja int = NULL,
@PlanoContas1 varchar(255) = NULL,
@Plano_de_Contas2 varchar(255) = NULL,
@Código_Barras varchar(255) = NULL,
@Compensado bit = NULL,
@Valor_Original decimal(18,4) = NULL,
@Fornecedor varchar(255) = NULL,
@Transfere varchar(255) = NULL,
@N_Controle int = NULL,
@N_Controle_Recebimento int = NULL,
@Automático varchar(255) = NULL,
@Multiplo bit = NULL,
@NGuid varchar(255) = NULL,
@DataAtualizacao datetime = NULL,
@Data_Emissao_Novo datetime = NULL
AS
-- @Controle: the place of an entry put before later ones (Livro_Caixa_Update_Controle made room); none: after the account's last
IF @Controle IS NULL OR @Controle = 0
SELECT @Controle = ISNULL(MAX([Controle]), 0) + 1 FROM [Livro Caixa] WHERE [Código Conta] = @Código_Conta AND [Loja] = @Loja
INSERT INTO [Livro Caixa] ([Controle], [Data Lançamento], [Data Emissão], [Entrada], [Saida], [Saldo], [Banco], [Cheque], [Número Documento], [Extorno], [Operador], [Código Conta], [Histórico1], [Histórico2], [Histórico3], [NumeroDocumento], [Código Contábil], [Descrição Contábil], [Loja], [Plano de Contas], [Plano de Contas2], [Código Barras], [Compensado], [Valor Original], [Fornecedor], [Transfere], [N Controle], [N Controle Recebimento], [Automático], [Múltiplo], [GUID], [Data Atualização], [Data Emissao Novo], [Deletado])
VALUES (@Controle, @Lancamento, @Emissao, @Entrada, @Saida, @Saldo, @Banco, @Cheque, @Documento, @Extorno, @Operador, @Código_Conta, @Histórico1, @Histórico2, @Histórico3, @NumeroDocumento, @CodigoContabil, @DescricaoContabil, @Loja, @PlanoContas1, @Plano_de_Contas2, @Código_Barras, @Compensado, @Valor_Original, @Fornecedor, @Transfere, @N_Controle, @N_Controle_Recebimento, @Automático, @Multiplo, @NGuid, @DataAtualizacao, @Data_Emissao_Novo, 0)
GO
CREATE PROCEDURE [Livro_Caixa_Recalcula_Saldo]
@DataLancamento datetime = NULL,
@Código_Conta int = NULL,
@Loja int = NULL,
@ValorDiferenca decimal(18,4) = NULL
AS
-- the entries after the one changed carry the difference in their balance
UPDATE [Livro Caixa] SET [Saldo] = ISNULL([Saldo], 0) + @ValorDiferenca
WHERE [Código Conta] = @Código_Conta AND [Loja] = @Loja AND [Data Lançamento] > @DataLancamento AND ISNULL([Deletado], 0) = 0
GO
CREATE PROCEDURE [Livro_Caixa_Seleciona_Lojas]
AS
SELECT [NOME LOJA] AS [Nome Loja], [Código Loja] FROM [Lojas] ORDER BY [Código Loja]
GO
CREATE PROCEDURE [Livro_Caixa_Seleciona_Registro]
@Controle int = NULL,
@Código_Conta int = NULL,
@Loja int = NULL
AS
SELECT * FROM [Livro Caixa] WHERE [Controle] = @Controle AND [Código Conta] = @Código_Conta AND [Loja] = @Loja AND ISNULL([Deletado], 0) = 0
GO
CREATE PROCEDURE [Livro_Caixa_Seleciona_Registro_Maximo]
@CodigoConta int = NULL,
@Loja int = NULL
AS
SELECT TOP 1 * FROM [Livro Caixa] WHERE [Código Conta] = @CodigoConta AND [Loja] = @Loja AND ISNULL([Deletado], 0) = 0 ORDER BY [Controle] DESC
GO
CREATE PROCEDURE [Livro_Caixa_Seleciona_Saldo]
@Código_Conta int = NULL,
@Loja int = NULL
AS
SELECT ISNULL(SUM(ISNULL([Entrada], 0) - ISNULL([Saida], 0)), 0) AS [Saldo Atual] FROM [Livro Caixa] WHERE [Código Conta] = @Código_Conta AND [Loja] = @Loja AND ISNULL([Deletado], 0) = 0
GO
CREATE PROCEDURE [Livro_Caixa_Seleciona_Saldo_Limite_Entrada_Saida]
@CodigoConta int = NULL,
@Loja int = NULL
AS
-- the balance of every entry, the account's limit, and the entries not yet cleared (compensated)
DECLARE @Saldo decimal(18,4)
DECLARE @Limite decimal(18,4)
DECLARE @Entradas decimal(18,4)
DECLARE @Saidas decimal(18,4)
SELECT @Saldo = ISNULL(SUM(ISNULL([Entrada], 0) - ISNULL([Saida], 0)), 0) FROM [Livro Caixa] WHERE [Código Conta] = @CodigoConta AND [Loja] = @Loja AND ISNULL([Deletado], 0) = 0
SELECT @Entradas = ISNULL(SUM(ISNULL([Entrada], 0)), 0), @Saidas = ISNULL(SUM(ISNULL([Saida], 0)), 0) FROM [Livro Caixa] WHERE [Código Conta] = @CodigoConta AND [Loja] = @Loja AND ISNULL([Deletado], 0) = 0 AND ISNULL([Compensado], 0) = 0
SELECT @Limite = ISNULL(MAX([Limite]), 0) FROM [Contas Financeiras] WHERE [Código Conta] = @CodigoConta AND ([Loja] = @Loja OR [Loja] IS NULL)
SELECT @Saldo AS [Saldo Atual], @Limite AS [Limite], @Entradas AS [Entradas Abertas], @Saidas AS [Saidas Abertas], @Saldo + @Limite AS [Saldo]
GO
CREATE PROCEDURE [Livro_Caixa_Update]
@Controle int = NULL,
@Código_Conta int = NULL,
@Loja int = NULL,
@Data_Emissão datetime = NULL,
@Entrada decimal(18,4) = NULL,
@Saida decimal(18,4) = NULL,
@Banco varchar(255) = NULL,
@Cheque varchar(255) = NULL,
@Documento varchar(255) = NULL,
@Extorno bit = NULL,
@Operador varchar(255) = NULL,
@Histórico1 varchar(255) = NULL,
@Histórico2 varchar(255) = NULL,
@Histórico3 varchar(255) = NULL,
@NumeroDocumento varchar(255) = NULL,
@CodigoContabil decimal(18,4) = NULL,
@DescricaoContabil varchar(255) = NULL,
@PlanoContas1 varchar(255) = NULL,
@Plano_de_Contas2 varchar(255) = NULL,
@Código_Barras varchar(255) = NULL,
@Compensado bit = NULL,
@Valor_Original decimal(18,4) = NULL,
@Fornecedor varchar(255) = NULL,
@DataAtualizacao datetime = NULL,
@EmissaoNova datetime = NULL
AS
UPDATE [Livro Caixa] SET [Data Emissão] = @Data_Emissão, [Entrada] = @Entrada, [Saida] = @Saida, [Banco] = @Banco, [Cheque] = @Cheque, [Número Documento] = @Documento, [Extorno] = @Extorno, [Operador] = @Operador, [Histórico1] = @Histórico1, [Histórico2] = @Histórico2, [Histórico3] = @Histórico3, [NumeroDocumento] = @NumeroDocumento, [Código Contábil] = @CodigoContabil, [Descrição Contábil] = @DescricaoContabil, [Plano de Contas] = @PlanoContas1, [Plano de Contas2] = @Plano_de_Contas2, [Código Barras] = @Código_Barras, [Compensado] = @Compensado, [Valor Original] = @Valor_Original, [Fornecedor] = @Fornecedor, [Data Atualização] = @DataAtualizacao, [Data Emissao Novo] = @EmissaoNova
WHERE [Controle] = @Controle AND [Código Conta] = @Código_Conta AND [Loja] = @Loja
GO
CREATE PROCEDURE [Livro_Caixa_Verifica_Automatico]
@Controle int = NULL,
@Código_Conta int = NULL,
@Loja int = NULL
AS
SELECT [Automático], [N Controle], [N Controle Recebimento], [Entrada], [Saida] FROM [Livro Caixa] WHERE [Controle] = @Controle AND [Código Conta] = @Código_Conta AND [Loja] = @Loja
GO
CREATE PROCEDURE [Livro_Caixa_Verifica_Data_Superior]
@Código_Conta int = NULL,
@Loja int = NULL,
@Atual datetime = NULL
AS
-- the first entry dated after @Atual (its place and the balance before it); none: Controle 0
IF EXISTS (SELECT 1 FROM [Livro Caixa] WHERE [Código Conta] = @Código_Conta AND [Loja] = @Loja AND ISNULL([Deletado], 0) = 0 AND [Data Lançamento] > @Atual)
SELECT TOP 1 [Controle], [Saldo] FROM [Livro Caixa] WHERE [Código Conta] = @Código_Conta AND [Loja] = @Loja AND ISNULL([Deletado], 0) = 0 AND [Data Lançamento] > @Atual ORDER BY [Data Lançamento], [Controle]
ELSE
SELECT 0 AS [Controle], 0 AS [Saldo]
GO
CREATE PROCEDURE [LivrosFiscais_Insert]
@DiaMes datetime = NULL,
@Zero varchar(20) = NULL,
@NumeroECFEstabelecimento varchar(20) = NULL,
@Vazio1 varchar(100) = NULL,
@Nº_Serie_ECF varchar(255) = NULL,
@SomaReducoes varchar(20) = NULL,
@COOFinal varchar(20) = NULL,
@Vazio2 varchar(100) = NULL,
@NumeroReducoes int = NULL,
@Vazio3 varchar(100) = NULL,
@Vazio4 varchar(100) = NULL,
@Vazio5 varchar(100) = NULL,
@TG_Anterior decimal(18,4) = NULL,
@TG_Final decimal(18,4) = NULL,
@ValorContabil decimal(18,4) = NULL,
@Isento decimal(18,4) = NULL,
@NaoTributado decimal(18,4) = NULL,
@ValorISS decimal(18,4) = NULL,
@Cancelamentos decimal(18,4) = NULL,
@BaseTributada decimal(18,4) = NULL,
@BaseRetencao1 decimal(18,4) = NULL,
@BaseRetencao2 decimal(18,4) = NULL,
@BaseRetencao3 decimal(18,4) = NULL,
@Vazio6 varchar(100) = NULL,
@Aliquota1 decimal(18,4) = NULL,
@Aliquota2 decimal(18,4) = NULL,
@Aliquota3 decimal(18,4) = NULL,
@Aliquota4 decimal(18,4) = NULL,
@Aliquota5 decimal(18,4) = NULL,
@Aliquota6 decimal(18,4) = NULL,
@Aliquota7 decimal(18,4) = NULL,
@Aliquota8 decimal(18,4) = NULL,
@Vazio7 varchar(100) = NULL,
@ValorICMS1 decimal(18,4) = NULL,
@ValorICMS2 decimal(18,4) = NULL,
@ValorICMS3 decimal(18,4) = NULL,
@ValorICMS4 decimal(18,4) = NULL,
@ValorICMS5 decimal(18,4) = NULL,
@ValorICMS6 decimal(18,4) = NULL,
@ValorICMS7 decimal(18,4) = NULL,
@ValorICMS8 decimal(18,4) = NULL,
@Vazio8 varchar(100) = NULL,
@BaseICMS1 decimal(18,4) = NULL,
@BaseICMS2 decimal(18,4) = NULL,
@BaseICMS3 decimal(18,4) = NULL,
@BaseICMS4 decimal(18,4) = NULL,
@BaseICMS5 decimal(18,4) = NULL,
@BaseICMS6 decimal(18,4) = NULL,
@BaseICMS7 decimal(18,4) = NULL,
@BaseICMS8 decimal(18,4) = NULL,
@Vazio9 varchar(100) = NULL,
@ListaImpAnterior bit = NULL,
@EmitirLeituraMensal bit = NULL,
@Loja int = NULL,
@Nº_Caixa int = NULL,
@GravarEmMoviment bit = NULL,
@DataOperacao datetime = NULL,
@Operador varchar(255) = NULL,
@Manual bit = NULL,
@ModoRestaurante bit = NULL,
@ModoSelfService bit = NULL
AS
-- the fiscal book's line of a Z reduction (reading of the day's ECF totals), in the fixed order 063's ECF classes send it:
-- grand totals, exempt, non-taxed, ISS, cancellations, the withheld (ST) bases, and per tax rate its rate, ICMS and base;
-- @ModoRestaurante/@ModoSelfService are the program's mode (an older edition sends its Fast-mode flag in the first)
-- unused: @Zero @Vazio1 @Vazio2 @Vazio3 @Vazio4 @Vazio5 @Vazio6 @Vazio7 @Vazio8 @Vazio9 (blank placeholders of the record's layout, and its constant '0', for what the ECF does not give)
INSERT INTO [Livros Fiscais] ([Data Movimento], [Nº ECF Estabelecimento], [Nº Serie ECF], [Soma Reducoes], [coo final], [Contador Z Final], [tg inicial], [tg final], [Valor Contabil], [Isento], [Nao Tributado], [ISS], [Cancelamentos], [Base Tributada], [Base Retencao 1], [Base Retencao 2], [Base Retencao 3], [Aliquota 1], [Aliquota 2], [Aliquota 3], [Aliquota 4], [Aliquota 5], [Aliquota 6], [Aliquota 7], [Aliquota 8], [Valor ICMS 1], [Valor ICMS 2], [Valor ICMS 3], [Valor ICMS 4], [Valor ICMS 5], [Valor ICMS 6], [Valor ICMS 7], [Valor ICMS 8], [Base ICMS 1], [Base ICMS 2], [Base ICMS 3], [Base ICMS 4], [Base ICMS 5], [Base ICMS 6], [Base ICMS 7], [Base ICMS 8], [Lista Impressao Anterior], [EmitirLeituraMensal], [Loja], [Nº Caixa], [Gravar em Moviment], [Data Operação], [Operador], [Manual], [Restaurante], [SelfService])
VALUES (@DiaMes, @NumeroECFEstabelecimento, @Nº_Serie_ECF, @SomaReducoes, @COOFinal, @NumeroReducoes, @TG_Anterior, @TG_Final, @ValorContabil, @Isento, @NaoTributado, @ValorISS, @Cancelamentos, @BaseTributada, @BaseRetencao1, @BaseRetencao2, @BaseRetencao3, @Aliquota1, @Aliquota2, @Aliquota3, @Aliquota4, @Aliquota5, @Aliquota6, @Aliquota7, @Aliquota8, @ValorICMS1, @ValorICMS2, @ValorICMS3, @ValorICMS4, @ValorICMS5, @ValorICMS6, @ValorICMS7, @ValorICMS8, @BaseICMS1, @BaseICMS2, @BaseICMS3, @BaseICMS4, @BaseICMS5, @BaseICMS6, @BaseICMS7, @BaseICMS8, @ListaImpAnterior, @EmitirLeituraMensal, @Loja, @Nº_Caixa, @GravarEmMoviment, @DataOperacao, @Operador, @Manual, @ModoRestaurante, @ModoSelfService)
GO
CREATE PROCEDURE [Lojas_Carrega_Grade]
AS
SELECT [Código Loja], [NOME LOJA] AS [Nome Loja], [DDD], [Telefone], [Estado], [Cidade] FROM [Lojas] ORDER BY [Código Loja]
GO
CREATE PROCEDURE [Lojas_Delete_Registro]
@CodigoLoja int = NULL
AS
DELETE FROM [Lojas] WHERE [Código Loja] = @CodigoLoja
GO
CREATE PROCEDURE [Lojas_Filtra_Grade_Codigo]
@Pesquisa varchar(100) = NULL,
@BuscaRapida int = NULL
AS
-- unused: @Pesquisa (the only numeric criterion is Código Loja)
SELECT [Código Loja], [NOME LOJA] AS [Nome Loja], [DDD], [Telefone], [Estado], [Cidade] FROM [Lojas] WHERE [Código Loja] = @BuscaRapida
GO
CREATE PROCEDURE [Lojas_Filtra_Grade_Numerico]
@Pesquisa varchar(100) = NULL,
@BuscaRapida varchar(20) = NULL
AS
SELECT [Código Loja], [NOME LOJA] AS [Nome Loja], [DDD], [Telefone], [Estado], [Cidade] FROM [Lojas]
WHERE (@Pesquisa = 'DDD' AND [DDD] = @BuscaRapida) OR (@Pesquisa = 'Telefone' AND [Telefone] = @BuscaRapida)
ORDER BY [Código Loja]
GO
CREATE PROCEDURE [Lojas_Filtra_Grade_Texto]
@Pesquisa varchar(100) = NULL,
@BuscaRapida varchar(255) = NULL
AS
SELECT [Código Loja], [NOME LOJA] AS [Nome Loja], [DDD], [Telefone], [Estado], [Cidade] FROM [Lojas]
WHERE (@Pesquisa = 'Nome Loja' AND [NOME LOJA] LIKE @BuscaRapida) OR (@Pesquisa = 'UF' AND [Estado] LIKE @BuscaRapida) OR (@Pesquisa = 'Cidade' AND [Cidade] LIKE @BuscaRapida)
ORDER BY [Código Loja]
GO
CREATE PROCEDURE [Lojas_Inserir_Registro_01_24]
@CodigoLoja int = NULL,
@NomeLoja varchar(100) = NULL,
@Operador varchar(100) = NULL,
@TaxaFranquia varchar(100) = NULL,
@TaxaPropaganda varchar(100) = NULL,
@Endereco varchar(255) = NULL,
@Bairro varchar(100) = NULL,
@Cidade varchar(100) = NULL,
@Estado varchar(50) = NULL,
@CEP varchar(10) = NULL,
@DDI varchar(100) = NULL,
@Pais varchar(100) = NULL,
@DDD varchar(100) = NULL,
@Telefone varchar(20) = NULL,
@Fax varchar(20) = NULL,
@CNPJ varchar(20) = NULL,
@InscricaoEstadual varchar(20) = NULL,
@InscricaoMunicipal varchar(20) = NULL,
@Contato varchar(100) = NULL,
@Email varchar(255) = NULL,
@Observacao varchar(255) = NULL,
@EnderecoWebservice varchar(255) = NULL,
@Numero int = NULL,
@Complemento varchar(255) = NULL,
@RazaoSocial varchar(100) = NULL,
@Ambiente varchar(100) = NULL,
@Metragem varchar(100) = NULL,
@DataAbertura datetime = NULL,
@VencimentoContrato varchar(100) = NULL,
@IBGECidade varchar(100) = NULL,
@IBGEEstado decimal(18,4) = NULL,
@CRT varchar(100) = NULL,
@UsaFLI bit = NULL,
@ModeloLoja varchar(50) = NULL,
@CodigoArea int = NULL,
@CRCContador varchar(100) = NULL,
@NFeSerie varchar(50) = NULL,
@NFeNumeroAtual varchar(100) = NULL,
@NFeCertificado varchar(100) = NULL,
@AliquotaSN varchar(100) = NULL,
@CNAE varchar(100) = NULL,
@ReceberEmail varchar(255) = NULL,
@NomeAgenciaBancaria varchar(100) = NULL,
@CodigoBanco int = NULL,
@AgenciaBancaria varchar(100) = NULL,
@DigitoAgencia varchar(100) = NULL,
@ContaCorrente varchar(100) = NULL,
@DigitoContaCorrente varchar(100) = NULL,
@NomeProprietarioContaCorrente varchar(100) = NULL,
@DocIdentificacaoProprietarioConta varchar(100) = NULL,
@Central bit = NULL
AS
INSERT INTO [Lojas] ([Loja], [Data Atualização], [Código Loja], [NOME LOJA], [Operador], [Taxa Franquia], [Taxa Propaganda], [Endereço], [Bairro], [Cidade], [Estado], [CEP], [DDI], [País], [DDD], [Telefone], [Fax], [CNPJ], [Inscrição Estadual], [InscricaoMunicipal], [Contato], [E-mail], [Observação], [Endereco de Webservice], [Número], [Complemento], [Razão Social], [Ambiente], [Metragem], [Data Abertura], [Vencimento Contrato], [IBGE Cidade], [IBGE Estado], [CRT], [usa_fli], [ID_MODELOLOJA], [CODIGO_AREA], [CRC_Contador], [SERIE], [Num_NFe_Atual], [NOMECERTIFICADO], [AliquotaSN], [CNAE], [ReceberEmail], [NomeAgenciaBancaria], [CodigoBanco], [AgenciaBancaria], [DigitoAgencia], [ContaCorrente], [DigitoContaCorrente], [NomeProprietarioContaCorrente], [DocIdentificacaoProprietarioConta], [Central])
VALUES (@CodigoLoja, GETDATE(), @CodigoLoja, @NomeLoja, @Operador, @TaxaFranquia, @TaxaPropaganda, @Endereco, @Bairro, @Cidade, @Estado, @CEP, @DDI, @Pais, @DDD, @Telefone, @Fax, @CNPJ, @InscricaoEstadual, @InscricaoMunicipal, @Contato, @Email, @Observacao, @EnderecoWebservice, @Numero, @Complemento, @RazaoSocial, @Ambiente, @Metragem, @DataAbertura, @VencimentoContrato, @IBGECidade, @IBGEEstado, @CRT, @UsaFLI, @ModeloLoja, @CodigoArea, @CRCContador, @NFeSerie, @NFeNumeroAtual, @NFeCertificado, @AliquotaSN, @CNAE, @ReceberEmail, @NomeAgenciaBancaria, @CodigoBanco, @AgenciaBancaria, @DigitoAgencia, @ContaCorrente, @DigitoContaCorrente, @NomeProprietarioContaCorrente, @DocIdentificacaoProprietarioConta, @Central)
GO
CREATE PROCEDURE [LOJAS_Listar]
@COD_LOJA int = NULL,
@NM_LOJA varchar(100) = NULL,
@DESC_MODELO varchar(50) = NULL,
@DESC_AREA varchar(100) = NULL,
@UF varchar(50) = NULL,
@DDD varchar(100) = NULL,
@TELEFONE varchar(20) = NULL,
@CIDADE varchar(100) = NULL
AS
-- the stores with their model and area (the store mix and the store search read CODIGO, NOME, MODELO, ID_MODELOLOJA, AREA, ID_MIX)
SELECT l.[Código Loja] AS [CODIGO], l.[NOME LOJA] AS [NOME], l.[DDD], l.[Telefone], l.[Estado], l.[Cidade], m.[MODELOLOJA] AS [MODELO], l.[ID_MODELOLOJA], a.[NOME_AREA] AS [AREA], l.[ID_MIX]
FROM [Lojas] l
LEFT JOIN [Modelo_Loja] m ON m.[Id_ModeloLoja] = l.[ID_MODELOLOJA]
LEFT JOIN [Area_Loja] a ON a.[Codigo_Area] = l.[CODIGO_AREA]
WHERE (@COD_LOJA IS NULL OR l.[Código Loja] = @COD_LOJA)
  AND (@NM_LOJA IS NULL OR l.[NOME LOJA] LIKE '%' + @NM_LOJA + '%')
  AND (@DESC_MODELO IS NULL OR m.[MODELOLOJA] LIKE '%' + @DESC_MODELO + '%')
  AND (@DESC_AREA IS NULL OR a.[NOME_AREA] LIKE '%' + @DESC_AREA + '%')
  AND (@UF IS NULL OR l.[Estado] = @UF)
  AND (@DDD IS NULL OR l.[DDD] = @DDD)
  AND (@TELEFONE IS NULL OR l.[Telefone] LIKE '%' + @TELEFONE + '%')
  AND (@CIDADE IS NULL OR l.[Cidade] LIKE '%' + @CIDADE + '%')
ORDER BY l.[Código Loja]
GO
CREATE PROCEDURE [Lojas_Seleciona_Ambiente]
@CodigoLoja int = 0,
@Filtro varchar(255) = ''
AS
-- @CodigoLoja 0: the environments of every store
SELECT DISTINCT [Ambiente] FROM [Lojas] WHERE [Ambiente] IS NOT NULL AND (ISNULL(@CodigoLoja, 0) = 0 OR [Código Loja] = @CodigoLoja) AND (ISNULL(@Filtro, '') = '' OR [Ambiente] LIKE '%' + @Filtro + '%') ORDER BY [Ambiente]
GO
CREATE PROCEDURE [Lojas_Seleciona_Registro]
@CodigoLoja int = NULL
AS
SELECT * FROM [Lojas] WHERE [Código Loja] = @CodigoLoja
GO
CREATE PROCEDURE [Lojas_Update_Registro_01_24]
@CodigoLoja int = NULL,
@NomeLoja varchar(100) = NULL,
@DataAtualizacao datetime = NULL,
@Operador varchar(100) = NULL,
@TaxaFranquia varchar(100) = NULL,
@TaxaPropaganda varchar(100) = NULL,
@Endereco varchar(255) = NULL,
@Bairro varchar(100) = NULL,
@Cidade varchar(100) = NULL,
@Estado varchar(50) = NULL,
@CEP varchar(10) = NULL,
@DDI varchar(100) = NULL,
@Pais varchar(100) = NULL,
@DDD varchar(100) = NULL,
@Telefone varchar(20) = NULL,
@Fax varchar(20) = NULL,
@CNPJ varchar(20) = NULL,
@InscricaoEstadual varchar(20) = NULL,
@InscricaoMunicipal varchar(20) = NULL,
@Contato varchar(100) = NULL,
@Email varchar(255) = NULL,
@Observacao varchar(255) = NULL,
@EnderecoWebservice varchar(255) = NULL,
@Numero int = NULL,
@Complemento varchar(255) = NULL,
@RazaoSocial varchar(100) = NULL,
@Ambiente varchar(100) = NULL,
@Metragem varchar(100) = NULL,
@DataAbertura datetime = NULL,
@VencimentoContrato varchar(100) = NULL,
@IBGECidade varchar(100) = NULL,
@IBGEEstado decimal(18,4) = NULL,
@CRT varchar(100) = NULL,
@UsaFLI bit = NULL,
@ModeloLoja varchar(50) = NULL,
@CodigoArea int = NULL,
@CRCContador varchar(100) = NULL,
@NFeSerie varchar(50) = NULL,
@NFeNumeroAtual varchar(100) = NULL,
@NFeCertificado varchar(100) = NULL,
@AliquotaSN varchar(100) = NULL,
@CNAE varchar(100) = NULL,
@AtualizaNumeroNFe bit = NULL,
@ReceberEmail varchar(255) = NULL,
@NomeAgenciaBancaria varchar(100) = NULL,
@CodigoBanco int = NULL,
@AgenciaBancaria varchar(100) = NULL,
@DigitoAgencia varchar(100) = NULL,
@ContaCorrente varchar(100) = NULL,
@DigitoContaCorrente varchar(100) = NULL,
@NomeProprietarioContaCorrente varchar(100) = NULL,
@DocIdentificacaoProprietarioConta varchar(100) = NULL,
@Central bit = NULL
AS
-- @AtualizaNumeroNFe 1: the NF-e number was edited and is written too
UPDATE [Lojas] SET [NOME LOJA] = @NomeLoja, [Data Atualização] = @DataAtualizacao, [Operador] = @Operador, [Taxa Franquia] = @TaxaFranquia, [Taxa Propaganda] = @TaxaPropaganda, [Endereço] = @Endereco, [Bairro] = @Bairro, [Cidade] = @Cidade, [Estado] = @Estado, [CEP] = @CEP, [DDI] = @DDI, [País] = @Pais, [DDD] = @DDD, [Telefone] = @Telefone, [Fax] = @Fax, [CNPJ] = @CNPJ, [Inscrição Estadual] = @InscricaoEstadual, [InscricaoMunicipal] = @InscricaoMunicipal, [Contato] = @Contato, [E-mail] = @Email, [Observação] = @Observacao, [Endereco de Webservice] = @EnderecoWebservice, [Número] = @Numero, [Complemento] = @Complemento, [Razão Social] = @RazaoSocial, [Ambiente] = @Ambiente, [Metragem] = @Metragem, [Data Abertura] = @DataAbertura, [Vencimento Contrato] = @VencimentoContrato, [IBGE Cidade] = @IBGECidade, [IBGE Estado] = @IBGEEstado, [CRT] = @CRT, [usa_fli] = @UsaFLI, [ID_MODELOLOJA] = @ModeloLoja, [CODIGO_AREA] = @CodigoArea, [CRC_Contador] = @CRCContador, [SERIE] = @NFeSerie, [NOMECERTIFICADO] = @NFeCertificado, [AliquotaSN] = @AliquotaSN, [CNAE] = @CNAE, [ReceberEmail] = @ReceberEmail, [NomeAgenciaBancaria] = @NomeAgenciaBancaria, [CodigoBanco] = @CodigoBanco, [AgenciaBancaria] = @AgenciaBancaria, [DigitoAgencia] = @DigitoAgencia, [ContaCorrente] = @ContaCorrente, [DigitoContaCorrente] = @DigitoContaCorrente, [NomeProprietarioContaCorrente] = @NomeProprietarioContaCorrente, [DocIdentificacaoProprietarioConta] = @DocIdentificacaoProprietarioConta, [Central] = @Central
WHERE [Código Loja] = @CodigoLoja
IF @AtualizaNumeroNFe = 1
UPDATE [Lojas] SET [Num_NFe_Atual] = @NFeNumeroAtual WHERE [Código Loja] = @CodigoLoja
GO
CREATE PROCEDURE [Lojas_Verifica_Codigo_Existente]
@CodigoLoja int = NULL
AS
SELECT [Código Loja] FROM [Lojas] WHERE [Código Loja] = @CodigoLoja
GO
CREATE PROCEDURE [LojasSelecionaRelatorios]
AS
SELECT * FROM [Lojas]
GO
CREATE PROCEDURE [Mapa_Resumo_Delete]
@ID int = NULL
AS
DELETE FROM [Mapa Resumo] WHERE [ID] = @ID
GO
CREATE PROCEDURE [Mapa_Resumo_Filter]
@Pesquisa varchar(100) = NULL,
@Numero int = NULL,
@Texto varchar(255) = NULL,
@Data datetime = NULL,
@Loja int = NULL
AS
-- @Pesquisa picks the criterion: a number (CRZ, Nº Caixa, Nº ECF), a date (Data Movimento) or a text (Marca ECF, Nº Série ECF)
SELECT [Data Movimento], [Nº Serie ECF], [Nº ECF], [Marca ECF], [Modelo ECF], [Tipo ECF], [COO], [CRO], [CRZ], [Data/Hora Emissao Z], [Nº Caixa], [ID]
FROM [Mapa Resumo]
WHERE [Código Loja] = @Loja
AND ((@Pesquisa = 'CRZ' AND [CRZ] = @Numero)
  OR (@Pesquisa = 'Nº Caixa' AND [Nº Caixa] = @Numero)
  OR (@Pesquisa = 'Nº ECF' AND [Nº ECF] = @Numero)
  OR (@Pesquisa = 'Data Movimento' AND [Data Movimento] >= @Data AND [Data Movimento] < DATEADD(day, 1, @Data))
  OR (@Pesquisa = 'Marca ECF' AND [Marca ECF] LIKE @Texto)
  OR (@Pesquisa = 'Nº Série ECF' AND [Nº Serie ECF] LIKE @Texto))
ORDER BY [Data Movimento] DESC, [ID] DESC
GO
CREATE PROCEDURE [Mapa_Resumo_Insert]
@Data_Movimento datetime = NULL,
@Nº_Serie_ECF varchar(100) = NULL,
@MF_Adicional varchar(100) = NULL,
@Tipo_ECF varchar(100) = NULL,
@Marca_ECF varchar(100) = NULL,
@Modelo_ECF varchar(100) = NULL,
@Versao_do_SB varchar(100) = NULL,
@Data_Hora_Instalacao_SB datetime = NULL,
@Nº_ECF int = NULL,
@Nº_Ordem_Usuario int = NULL,
@CRZ int = NULL,
@COO int = NULL,
@CRO int = NULL,
@Data_Hora_Emissao_Z datetime = NULL,
@Venda_Bruta varchar(100) = NULL,
@Totalizador_Geral decimal(18,4) = NULL,
@Z_Automatica varchar(100) = NULL,
@TP_01 varchar(100) = NULL,
@TP_02 varchar(100) = NULL,
@TP_03 varchar(100) = NULL,
@TP_04 varchar(100) = NULL,
@TP_05 varchar(100) = NULL,
@TP_06 varchar(100) = NULL,
@TP_07 varchar(100) = NULL,
@TP_08 varchar(100) = NULL,
@TP_09 varchar(100) = NULL,
@TP_10 varchar(100) = NULL,
@TP_11 varchar(100) = NULL,
@TP_12 varchar(100) = NULL,
@TP_13 varchar(100) = NULL,
@TP_14 varchar(100) = NULL,
@TP_15 varchar(100) = NULL,
@TP_16 varchar(100) = NULL,
@Tipo_TP_01 varchar(10) = NULL,
@Tipo_TP_02 varchar(10) = NULL,
@Tipo_TP_03 varchar(10) = NULL,
@Tipo_TP_04 varchar(10) = NULL,
@Tipo_TP_05 varchar(10) = NULL,
@Tipo_TP_06 varchar(10) = NULL,
@Tipo_TP_07 varchar(10) = NULL,
@Tipo_TP_08 varchar(10) = NULL,
@Tipo_TP_09 varchar(10) = NULL,
@Tipo_TP_10 varchar(10) = NULL,
@Tipo_TP_11 varchar(10) = NULL,
@Tipo_TP_12 varchar(10) = NULL,
@Tipo_TP_13 varchar(10) = NULL,
@Tipo_TP_14 varchar(10) = NULL,
@Tipo_TP_15 varchar(10) = NULL,
@Tipo_TP_16 varchar(10) = NULL,
@Base_Calculo_TP_01 decimal(18,4) = NULL,
@Base_Calculo_TP_02 decimal(18,4) = NULL,
@Base_Calculo_TP_03 decimal(18,4) = NULL,
@Base_Calculo_TP_04 decimal(18,4) = NULL,
@Base_Calculo_TP_05 decimal(18,4) = NULL,
@Base_Calculo_TP_06 decimal(18,4) = NULL,
@Base_Calculo_TP_07 decimal(18,4) = NULL,
@Base_Calculo_TP_08 decimal(18,4) = NULL,
@Base_Calculo_TP_09 decimal(18,4) = NULL,
@Base_Calculo_TP_10 decimal(18,4) = NULL,
@Base_Calculo_TP_11 decimal(18,4) = NULL,
@Base_Calculo_TP_12 decimal(18,4) = NULL,
@Base_Calculo_TP_13 decimal(18,4) = NULL,
@Base_Calculo_TP_14 decimal(18,4) = NULL,
@Base_Calculo_TP_15 decimal(18,4) = NULL,
@Base_Calculo_TP_16 decimal(18,4) = NULL,
@Nº_Caixa int = NULL,
@Nº_Loja int = NULL,
@Totalizador_de_Insencao_de_ICMS decimal(18,4) = NULL,
@Totalizador_de_Nao_Incidencia_de_ICMS decimal(18,4) = NULL,
@Totalizador_de_Substituicao_Tributaria_de_ICMS decimal(18,4) = NULL,
@Totalizador_de_Insencao_de_ISSQN decimal(18,4) = NULL,
@Totalizador_de_Nao_Incidencia_de_ISSQN decimal(18,4) = NULL,
@Totalizador_de_Substituicao_Tributaria_de_ISSQN decimal(18,4) = NULL,
@Totalizador_de_Descontos_em_ICMS decimal(18,4) = NULL,
@Totalizador_de_Descontos_em_ISSQN decimal(18,4) = NULL,
@Totalizador_de_Acrescimos_em_ICMS decimal(18,4) = NULL,
@Totalizador_de_Acrescimos_em_ISSQN decimal(18,4) = NULL,
@Totalizador_de_Cancelamentos_em_ICMS decimal(18,4) = NULL,
@Totalizador_de_Cancelamentos_em_ISSQN decimal(18,4) = NULL,
@Totalizadores_Parciais_Nao_Sujeitos_ao_ICMS decimal(18,4) = NULL,
@Totalizador_de_Sangria decimal(18,4) = NULL,
@Totalizador_de_Suprimento decimal(18,4) = NULL,
@Totalizador_de_Cancelamentos_de_Nao_Fiscais decimal(18,4) = NULL,
@Totalizador_de_Descontos_de_Nao_Fiscais decimal(18,4) = NULL,
@Totalizador_de_Acrescimos_de_Nao_Fiscais decimal(18,4) = NULL,
@Incidencia_Desconto_ISSQN varchar(100) = NULL,
@CNPJ varchar(20) = NULL,
@IE varchar(20) = NULL,
@Venda_Líquida varchar(100) = NULL,
@Gravar_em_Moviment bit = NULL,
@Gravado_Operador bit = NULL,
@Destino_Servidor int = NULL,
@NFCe bit = NULL,
@SAT bit = NULL
AS
-- unused: @Gravado_Operador (the local map of the Z has no column for who recorded it; [Manual] marks hand-entered ones)
-- unused: @NFCe @SAT (the terminal's mode, kept in its settings, not in the map of the Z)
INSERT INTO [Mapa Resumo Local] ([Data Movimento], [Nº Serie ECF], [MF Adicional], [Tipo ECF], [Marca ECF], [Modelo ECF], [Versao do SB], [Data/Hora Instalacao SB], [Nº ECF], [Nº Ordem Usuario], [CRZ], [COO], [CRO], [Data/Hora Emissao Z], [Venda Bruta], [Totalizador Geral], [Z Automatica], [TP 01], [TP 02], [TP 03], [TP 04], [TP 05], [TP 06], [TP 07], [TP 08], [TP 09], [TP 10], [TP 11], [TP 12], [TP 13], [TP 14], [TP 15], [TP 16], [Tipo TP 01], [Tipo TP 02], [Tipo TP 03], [Tipo TP 04], [Tipo TP 05], [Tipo TP 06], [Tipo TP 07], [Tipo TP 08], [Tipo TP 09], [Tipo TP 10], [Tipo TP 11], [Tipo TP 12], [Tipo TP 13], [Tipo TP 14], [Tipo TP 15], [Tipo TP 16], [Base Calculo TP 01], [Base Calculo TP 02], [Base Calculo TP 03], [Base Calculo TP 04], [Base Calculo TP 05], [Base Calculo TP 06], [Base Calculo TP 07], [Base Calculo TP 08], [Base Calculo TP 09], [Base Calculo TP 10], [Base Calculo TP 11], [Base Calculo TP 12], [Base Calculo TP 13], [Base Calculo TP 14], [Base Calculo TP 15], [Base Calculo TP 16], [Nº Caixa], [Nº Loja], [Totalizador de Insencao de ICMS], [Totalizador de Nao Incidencia de ICMS], [Totalizador de Substituicao Tributaria de ICMS], [Totalizador de Insencao de ISSQN], [Totalizador de Nao Incidencia de ISSQN], [Totalizador de Substituicao Tributaria de ISSQN], [Totalizador de Descontos em ICMS], [Totalizador de Descontos em ISSQN], [Totalizador de Acrescimos em ICMS], [Totalizador de Acrescimos em ISSQN], [Totalizador de Cancelamentos em ICMS], [Totalizador de Cancelamentos em ISSQN], [Totalizadores Parciais Nao Sujeitos ao ICMS], [Totalizador de Sangria], [Totalizador de Suprimento], [Totalizador de Cancelamentos de Nao Fiscais], [Totalizador de Descontos de Nao Fiscais], [Totalizador de Acrescimos de Nao Fiscais], [Incidencia Desconto ISSQN], [CNPJ], [IE], [Venda Líquida], [Gravar em Moviment], [Manual])
VALUES (@Data_Movimento, @Nº_Serie_ECF, @MF_Adicional, @Tipo_ECF, @Marca_ECF, @Modelo_ECF, @Versao_do_SB, @Data_Hora_Instalacao_SB, @Nº_ECF, @Nº_Ordem_Usuario, @CRZ, @COO, @CRO, @Data_Hora_Emissao_Z, @Venda_Bruta, @Totalizador_Geral, @Z_Automatica, @TP_01, @TP_02, @TP_03, @TP_04, @TP_05, @TP_06, @TP_07, @TP_08, @TP_09, @TP_10, @TP_11, @TP_12, @TP_13, @TP_14, @TP_15, @TP_16, @Tipo_TP_01, @Tipo_TP_02, @Tipo_TP_03, @Tipo_TP_04, @Tipo_TP_05, @Tipo_TP_06, @Tipo_TP_07, @Tipo_TP_08, @Tipo_TP_09, @Tipo_TP_10, @Tipo_TP_11, @Tipo_TP_12, @Tipo_TP_13, @Tipo_TP_14, @Tipo_TP_15, @Tipo_TP_16, @Base_Calculo_TP_01, @Base_Calculo_TP_02, @Base_Calculo_TP_03, @Base_Calculo_TP_04, @Base_Calculo_TP_05, @Base_Calculo_TP_06, @Base_Calculo_TP_07, @Base_Calculo_TP_08, @Base_Calculo_TP_09, @Base_Calculo_TP_10, @Base_Calculo_TP_11, @Base_Calculo_TP_12, @Base_Calculo_TP_13, @Base_Calculo_TP_14, @Base_Calculo_TP_15, @Base_Calculo_TP_16, @Nº_Caixa, @Nº_Loja, @Totalizador_de_Insencao_de_ICMS, @Totalizador_de_Nao_Incidencia_de_ICMS, @Totalizador_de_Substituicao_Tributaria_de_ICMS, @Totalizador_de_Insencao_de_ISSQN, @Totalizador_de_Nao_Incidencia_de_ISSQN, @Totalizador_de_Substituicao_Tributaria_de_ISSQN, @Totalizador_de_Descontos_em_ICMS, @Totalizador_de_Descontos_em_ISSQN, @Totalizador_de_Acrescimos_em_ICMS, @Totalizador_de_Acrescimos_em_ISSQN, @Totalizador_de_Cancelamentos_em_ICMS, @Totalizador_de_Cancelamentos_em_ISSQN, @Totalizadores_Parciais_Nao_Sujeitos_ao_ICMS, @Totalizador_de_Sangria, @Totalizador_de_Suprimento, @Totalizador_de_Cancelamentos_de_Nao_Fiscais, @Totalizador_de_Descontos_de_Nao_Fiscais, @Totalizador_de_Acrescimos_de_Nao_Fiscais, @Incidencia_Desconto_ISSQN, @CNPJ, @IE, @Venda_Líquida, @Gravar_em_Moviment, 0)
-- @Destino_Servidor 1 (a Z typed by hand in the back office): the map goes to the server's
-- [Mapa Resumo] of the store at once, as a register's transfer of its local map does
IF @Destino_Servidor = 1
BEGIN
    INSERT INTO [Mapa Resumo] ([Data Movimento], [Nº Serie ECF], [MF Adicional], [Tipo ECF], [Marca ECF], [Modelo ECF], [Versao do SB], [Data/Hora Instalacao SB], [Nº ECF], [Nº Ordem Usuario], [CRZ], [COO], [CRO], [Data/Hora Emissao Z], [Venda Bruta], [Totalizador Geral], [Z Automatica], [TP 01], [TP 02], [TP 03], [TP 04], [TP 05], [TP 06], [TP 07], [TP 08], [TP 09], [TP 10], [TP 11], [TP 12], [TP 13], [TP 14], [TP 15], [TP 16], [Tipo TP 01], [Tipo TP 02], [Tipo TP 03], [Tipo TP 04], [Tipo TP 05], [Tipo TP 06], [Tipo TP 07], [Tipo TP 08], [Tipo TP 09], [Tipo TP 10], [Tipo TP 11], [Tipo TP 12], [Tipo TP 13], [Tipo TP 14], [Tipo TP 15], [Tipo TP 16], [Base Calculo TP 01], [Base Calculo TP 02], [Base Calculo TP 03], [Base Calculo TP 04], [Base Calculo TP 05], [Base Calculo TP 06], [Base Calculo TP 07], [Base Calculo TP 08], [Base Calculo TP 09], [Base Calculo TP 10], [Base Calculo TP 11], [Base Calculo TP 12], [Base Calculo TP 13], [Base Calculo TP 14], [Base Calculo TP 15], [Base Calculo TP 16], [Nº Caixa], [Nº Loja], [Totalizador de Insencao de ICMS], [Totalizador de Nao Incidencia de ICMS], [Totalizador de Substituicao Tributaria de ICMS], [Totalizador de Insencao de ISSQN], [Totalizador de Nao Incidencia de ISSQN], [Totalizador de Substituicao Tributaria de ISSQN], [Totalizador de Descontos em ICMS], [Totalizador de Descontos em ISSQN], [Totalizador de Acrescimos em ICMS], [Totalizador de Acrescimos em ISSQN], [Totalizador de Cancelamentos em ICMS], [Totalizador de Cancelamentos em ISSQN], [Totalizadores Parciais Nao Sujeitos ao ICMS], [Totalizador de Sangria], [Totalizador de Suprimento], [Totalizador de Cancelamentos de Nao Fiscais], [Totalizador de Descontos de Nao Fiscais], [Totalizador de Acrescimos de Nao Fiscais], [Incidencia Desconto ISSQN], [CNPJ], [IE], [Venda Líquida], [Gravar em Moviment], [Manual], [Código Loja])
    SELECT [Data Movimento], [Nº Serie ECF], [MF Adicional], [Tipo ECF], [Marca ECF], [Modelo ECF], [Versao do SB], [Data/Hora Instalacao SB], [Nº ECF], [Nº Ordem Usuario], [CRZ], [COO], [CRO], [Data/Hora Emissao Z], [Venda Bruta], [Totalizador Geral], [Z Automatica], [TP 01], [TP 02], [TP 03], [TP 04], [TP 05], [TP 06], [TP 07], [TP 08], [TP 09], [TP 10], [TP 11], [TP 12], [TP 13], [TP 14], [TP 15], [TP 16], [Tipo TP 01], [Tipo TP 02], [Tipo TP 03], [Tipo TP 04], [Tipo TP 05], [Tipo TP 06], [Tipo TP 07], [Tipo TP 08], [Tipo TP 09], [Tipo TP 10], [Tipo TP 11], [Tipo TP 12], [Tipo TP 13], [Tipo TP 14], [Tipo TP 15], [Tipo TP 16], [Base Calculo TP 01], [Base Calculo TP 02], [Base Calculo TP 03], [Base Calculo TP 04], [Base Calculo TP 05], [Base Calculo TP 06], [Base Calculo TP 07], [Base Calculo TP 08], [Base Calculo TP 09], [Base Calculo TP 10], [Base Calculo TP 11], [Base Calculo TP 12], [Base Calculo TP 13], [Base Calculo TP 14], [Base Calculo TP 15], [Base Calculo TP 16], [Nº Caixa], [Nº Loja], [Totalizador de Insencao de ICMS], [Totalizador de Nao Incidencia de ICMS], [Totalizador de Substituicao Tributaria de ICMS], [Totalizador de Insencao de ISSQN], [Totalizador de Nao Incidencia de ISSQN], [Totalizador de Substituicao Tributaria de ISSQN], [Totalizador de Descontos em ICMS], [Totalizador de Descontos em ISSQN], [Totalizador de Acrescimos em ICMS], [Totalizador de Acrescimos em ISSQN], [Totalizador de Cancelamentos em ICMS], [Totalizador de Cancelamentos em ISSQN], [Totalizadores Parciais Nao Sujeitos ao ICMS], [Totalizador de Sangria], [Totalizador de Suprimento], [Totalizador de Cancelamentos de Nao Fiscais], [Totalizador de Descontos de Nao Fiscais], [Totalizador de Acrescimos de Nao Fiscais], [Incidencia Desconto ISSQN], [CNPJ], [IE], [Venda Líquida], [Gravar em Moviment], [Manual], [Nº Loja] FROM [Mapa Resumo Local] WHERE [Nº Serie ECF] = @Nº_Serie_ECF AND [CRZ] = @CRZ
    DELETE FROM [Mapa Resumo Local] WHERE [Nº Serie ECF] = @Nº_Serie_ECF AND [CRZ] = @CRZ
END
GO
CREATE PROCEDURE [Mapa_Resumo_Select]
@Loja int = NULL
AS
SELECT [Data Movimento], [Nº Serie ECF], [Nº ECF], [Marca ECF], [Modelo ECF], [Tipo ECF], [COO], [CRO], [CRZ], [Data/Hora Emissao Z], [Nº Caixa], [ID]
FROM [Mapa Resumo] WHERE [Código Loja] = @Loja ORDER BY [Data Movimento] DESC, [ID] DESC
GO
CREATE PROCEDURE [Mapa_Resumo_Select_Um]
@Codigo varchar(50) = NULL,
@PorGUID bit = 0
AS
-- @PorGUID 1: @Codigo is the row's GUID, 0: its ID
SELECT * FROM [Mapa Resumo] WHERE (@PorGUID = 1 AND [GUID] = @Codigo) OR (@PorGUID = 0 AND [ID] = @Codigo)
GO
CREATE PROCEDURE [Mapa_Resumo_Update]
@ID int = NULL,
@Data_Movimento datetime = NULL,
@Nº_Serie_ECF varchar(100) = NULL,
@MF_Adicional varchar(100) = NULL,
@Tipo_ECF varchar(100) = NULL,
@Marca_ECF varchar(100) = NULL,
@Modelo_ECF varchar(100) = NULL,
@Versao_do_SB varchar(100) = NULL,
@Data_Hora_Instalacao_SB datetime = NULL,
@Nº_ECF int = NULL,
@Nº_Ordem_Usuario int = NULL,
@CRZ int = NULL,
@COO int = NULL,
@CRO int = NULL,
@Data_Hora_Emissao_Z datetime = NULL,
@Venda_Bruta varchar(100) = NULL,
@Totalizador_Geral decimal(18,4) = NULL,
@TP_01 varchar(100) = NULL,
@TP_02 varchar(100) = NULL,
@TP_03 varchar(100) = NULL,
@TP_04 varchar(100) = NULL,
@TP_05 varchar(100) = NULL,
@TP_06 varchar(100) = NULL,
@TP_07 varchar(100) = NULL,
@TP_08 varchar(100) = NULL,
@TP_09 varchar(100) = NULL,
@TP_10 varchar(100) = NULL,
@TP_11 varchar(100) = NULL,
@TP_12 varchar(100) = NULL,
@TP_13 varchar(100) = NULL,
@TP_14 varchar(100) = NULL,
@TP_15 varchar(100) = NULL,
@TP_16 varchar(100) = NULL,
@Tipo_TP_01 varchar(10) = NULL,
@Tipo_TP_02 varchar(10) = NULL,
@Tipo_TP_03 varchar(10) = NULL,
@Tipo_TP_04 varchar(10) = NULL,
@Tipo_TP_05 varchar(10) = NULL,
@Tipo_TP_06 varchar(10) = NULL,
@Tipo_TP_07 varchar(10) = NULL,
@Tipo_TP_08 varchar(10) = NULL,
@Tipo_TP_09 varchar(10) = NULL,
@Tipo_TP_10 varchar(10) = NULL,
@Tipo_TP_11 varchar(10) = NULL,
@Tipo_TP_12 varchar(10) = NULL,
@Tipo_TP_13 varchar(10) = NULL,
@Tipo_TP_14 varchar(10) = NULL,
@Tipo_TP_15 varchar(10) = NULL,
@Tipo_TP_16 varchar(10) = NULL,
@Base_Calculo_TP_01 decimal(18,4) = NULL,
@Base_Calculo_TP_02 decimal(18,4) = NULL,
@Base_Calculo_TP_03 decimal(18,4) = NULL,
@Base_Calculo_TP_04 decimal(18,4) = NULL,
@Base_Calculo_TP_05 decimal(18,4) = NULL,
@Base_Calculo_TP_06 decimal(18,4) = NULL,
@Base_Calculo_TP_07 decimal(18,4) = NULL,
@Base_Calculo_TP_08 decimal(18,4) = NULL,
@Base_Calculo_TP_09 decimal(18,4) = NULL,
@Base_Calculo_TP_10 decimal(18,4) = NULL,
@Base_Calculo_TP_11 decimal(18,4) = NULL,
@Base_Calculo_TP_12 decimal(18,4) = NULL,
@Base_Calculo_TP_13 decimal(18,4) = NULL,
@Base_Calculo_TP_14 decimal(18,4) = NULL,
@Base_Calculo_TP_15 decimal(18,4) = NULL,
@Base_Calculo_TP_16 decimal(18,4) = NULL,
@Nº_Caixa int = NULL,
@Totalizador_de_Insencao_de_ICMS decimal(18,4) = NULL,
@Totalizador_de_Nao_Incidencia_de_ICMS decimal(18,4) = NULL,
@Totalizador_de_Substituicao_Tributaria_de_ICMS decimal(18,4) = NULL,
@Totalizador_de_Insencao_de_ISSQN decimal(18,4) = NULL,
@Totalizador_de_Nao_Incidencia_de_ISSQN decimal(18,4) = NULL,
@Totalizador_de_Substituicao_Tributaria_de_ISSQN decimal(18,4) = NULL,
@Totalizador_de_Descontos_em_ICMS decimal(18,4) = NULL,
@Totalizador_de_Descontos_em_ISSQN decimal(18,4) = NULL,
@Totalizador_de_Acrescimos_em_ICMS decimal(18,4) = NULL,
@Totalizador_de_Acrescimos_em_ISSQN decimal(18,4) = NULL,
@Totalizador_de_Cancelamentos_em_ICMS decimal(18,4) = NULL,
@Totalizador_de_Cancelamentos_em_ISSQN decimal(18,4) = NULL,
@Totalizadores_Parciais_Nao_Sujeitos_ao_ICMS decimal(18,4) = NULL,
@Totalizador_de_Sangria decimal(18,4) = NULL,
@Totalizador_de_Suprimento decimal(18,4) = NULL,
@Totalizador_de_Cancelamentos_de_Nao_Fiscais decimal(18,4) = NULL,
@Totalizador_de_Descontos_de_Nao_Fiscais decimal(18,4) = NULL,
@Totalizador_de_Acrescimos_de_Nao_Fiscais decimal(18,4) = NULL,
@Incidencia_Desconto_ISSQN varchar(100) = NULL,
@Venda_Líquida varchar(100) = NULL
AS
UPDATE [Mapa Resumo] SET [Data Movimento] = @Data_Movimento, [Nº Serie ECF] = @Nº_Serie_ECF, [MF Adicional] = @MF_Adicional, [Tipo ECF] = @Tipo_ECF, [Marca ECF] = @Marca_ECF, [Modelo ECF] = @Modelo_ECF, [Versao do SB] = @Versao_do_SB, [Data/Hora Instalacao SB] = @Data_Hora_Instalacao_SB, [Nº ECF] = @Nº_ECF, [Nº Ordem Usuario] = @Nº_Ordem_Usuario, [CRZ] = @CRZ, [COO] = @COO, [CRO] = @CRO, [Data/Hora Emissao Z] = @Data_Hora_Emissao_Z, [Venda Bruta] = @Venda_Bruta, [Totalizador Geral] = @Totalizador_Geral, [TP 01] = @TP_01, [TP 02] = @TP_02, [TP 03] = @TP_03, [TP 04] = @TP_04, [TP 05] = @TP_05, [TP 06] = @TP_06, [TP 07] = @TP_07, [TP 08] = @TP_08, [TP 09] = @TP_09, [TP 10] = @TP_10, [TP 11] = @TP_11, [TP 12] = @TP_12, [TP 13] = @TP_13, [TP 14] = @TP_14, [TP 15] = @TP_15, [TP 16] = @TP_16, [Tipo TP 01] = @Tipo_TP_01, [Tipo TP 02] = @Tipo_TP_02, [Tipo TP 03] = @Tipo_TP_03, [Tipo TP 04] = @Tipo_TP_04, [Tipo TP 05] = @Tipo_TP_05, [Tipo TP 06] = @Tipo_TP_06, [Tipo TP 07] = @Tipo_TP_07, [Tipo TP 08] = @Tipo_TP_08, [Tipo TP 09] = @Tipo_TP_09, [Tipo TP 10] = @Tipo_TP_10, [Tipo TP 11] = @Tipo_TP_11, [Tipo TP 12] = @Tipo_TP_12, [Tipo TP 13] = @Tipo_TP_13, [Tipo TP 14] = @Tipo_TP_14, [Tipo TP 15] = @Tipo_TP_15, [Tipo TP 16] = @Tipo_TP_16, [Base Calculo TP 01] = @Base_Calculo_TP_01, [Base Calculo TP 02] = @Base_Calculo_TP_02, [Base Calculo TP 03] = @Base_Calculo_TP_03, [Base Calculo TP 04] = @Base_Calculo_TP_04, [Base Calculo TP 05] = @Base_Calculo_TP_05, [Base Calculo TP 06] = @Base_Calculo_TP_06, [Base Calculo TP 07] = @Base_Calculo_TP_07, [Base Calculo TP 08] = @Base_Calculo_TP_08, [Base Calculo TP 09] = @Base_Calculo_TP_09, [Base Calculo TP 10] = @Base_Calculo_TP_10, [Base Calculo TP 11] = @Base_Calculo_TP_11, [Base Calculo TP 12] = @Base_Calculo_TP_12, [Base Calculo TP 13] = @Base_Calculo_TP_13, [Base Calculo TP 14] = @Base_Calculo_TP_14, [Base Calculo TP 15] = @Base_Calculo_TP_15, [Base Calculo TP 16] = @Base_Calculo_TP_16, [Nº Caixa] = @Nº_Caixa, [Totalizador de Insencao de ICMS] = @Totalizador_de_Insencao_de_ICMS, [Totalizador de Nao Incidencia de ICMS] = @Totalizador_de_Nao_Incidencia_de_ICMS, [Totalizador de Substituicao Tributaria de ICMS] = @Totalizador_de_Substituicao_Tributaria_de_ICMS, [Totalizador de Insencao de ISSQN] = @Totalizador_de_Insencao_de_ISSQN, [Totalizador de Nao Incidencia de ISSQN] = @Totalizador_de_Nao_Incidencia_de_ISSQN, [Totalizador de Substituicao Tributaria de ISSQN] = @Totalizador_de_Substituicao_Tributaria_de_ISSQN, [Totalizador de Descontos em ICMS] = @Totalizador_de_Descontos_em_ICMS, [Totalizador de Descontos em ISSQN] = @Totalizador_de_Descontos_em_ISSQN, [Totalizador de Acrescimos em ICMS] = @Totalizador_de_Acrescimos_em_ICMS, [Totalizador de Acrescimos em ISSQN] = @Totalizador_de_Acrescimos_em_ISSQN, [Totalizador de Cancelamentos em ICMS] = @Totalizador_de_Cancelamentos_em_ICMS, [Totalizador de Cancelamentos em ISSQN] = @Totalizador_de_Cancelamentos_em_ISSQN, [Totalizadores Parciais Nao Sujeitos ao ICMS] = @Totalizadores_Parciais_Nao_Sujeitos_ao_ICMS, [Totalizador de Sangria] = @Totalizador_de_Sangria, [Totalizador de Suprimento] = @Totalizador_de_Suprimento, [Totalizador de Cancelamentos de Nao Fiscais] = @Totalizador_de_Cancelamentos_de_Nao_Fiscais, [Totalizador de Descontos de Nao Fiscais] = @Totalizador_de_Descontos_de_Nao_Fiscais, [Totalizador de Acrescimos de Nao Fiscais] = @Totalizador_de_Acrescimos_de_Nao_Fiscais, [Incidencia Desconto ISSQN] = @Incidencia_Desconto_ISSQN, [Venda Líquida] = @Venda_Líquida
WHERE [ID] = @ID
GO
CREATE PROCEDURE [MapaMesaSelecionaUltimoPedido]
@Mesa int = NULL
AS
SELECT MAX([Data/Hora]) AS [Data/Hora] FROM [Movimentação] WHERE [MESA] = @Mesa AND ISNULL([Encerrado], 0) = 0
GO
CREATE PROCEDURE [MapaResumo_DeletarDuplicados]
AS
DELETE FROM [Mapa Resumo]
WHERE [ID] NOT IN (SELECT x.[ID] FROM (SELECT MIN([ID]) AS [ID] FROM [Mapa Resumo] GROUP BY [Nº Serie ECF], [CRZ], [Data Movimento]) x)
GO
CREATE PROCEDURE [MesasAgrupadasSelect]
@Mesa_Agrupada_1 varchar(100) = NULL
AS
SELECT [Mesa Principal], [Mesa Agrupada] FROM [Mesas Agrupadas] WHERE [Mesa Agrupada] = @Mesa_Agrupada_1
GO
CREATE PROCEDURE [MIX_MODELO_LOJA_Alinhar]
@COD_LOJA int = NULL
AS
UPDATE [MIX_MODELO_LOJA] SET [DT_ULTIMA_ATUALIZACAO] = GETDATE(), [Marcar] = 0 WHERE [Código Loja] = @COD_LOJA
GO
CREATE PROCEDURE [MIX_MODELO_LOJA_Excluir]
@COD_CENTRAL int = NULL,
@COD_LOJA int = NULL,
@COD_MODELO varchar(50) = NULL,
@ID_MIX int = NULL,
@GRUPO varchar(100) = NULL,
@SUBGRUPO varchar(100) = NULL,
@CODPRODUTO float = NULL
AS
-- unused: @COD_CENTRAL (the mix rows are the same whichever store's register deletes them)
DELETE FROM [MIX_MODELO_LOJA]
WHERE ((@ID_MIX IS NOT NULL AND [ID_MIX] = @ID_MIX)
    OR (@ID_MIX IS NULL AND @COD_LOJA IS NOT NULL AND [Código Loja] = @COD_LOJA)
    OR (@ID_MIX IS NULL AND @COD_LOJA IS NULL AND [CODIGO_MODELO] = @COD_MODELO))
  AND (@GRUPO IS NULL OR [GRUPO] = @GRUPO)
  AND (@SUBGRUPO IS NULL OR [SUBGRUPO] = @SUBGRUPO)
  AND (@CODPRODUTO IS NULL OR [Código Produto] = @CODPRODUTO)
GO
CREATE PROCEDURE [MIX_MODELO_LOJA_Inserir]
@COD_CENTRAL int = NULL,
@COD_LOJA int = NULL,
@COD_MODELO varchar(50) = NULL,
@ID_MIX int = NULL,
@GRUPO varchar(100) = NULL,
@SUBGRUPO varchar(100) = NULL,
@CODPRODUTO float = NULL
AS
DECLARE @Loja int, @Modelo varchar(50), @Mix int
SET @Mix = @ID_MIX
IF @Mix IS NOT NULL
    SELECT TOP 1 @Loja = [Código Loja], @Modelo = [CODIGO_MODELO] FROM [MIX_MODELO_LOJA] WHERE [ID_MIX] = @Mix
ELSE
BEGIN
    SET @Loja = @COD_LOJA
    SET @Modelo = CASE WHEN @COD_LOJA IS NULL THEN @COD_MODELO END
    SELECT TOP 1 @Mix = [ID_MIX] FROM [MIX_MODELO_LOJA]
    WHERE [ID_MIX] IS NOT NULL AND ((@Loja IS NOT NULL AND [Código Loja] = @Loja) OR (@Loja IS NULL AND [CODIGO_MODELO] = @Modelo))
    IF @Mix IS NULL AND @Loja IS NOT NULL SELECT @Mix = [ID_MIX] FROM [Lojas] WHERE [Código Loja] = @Loja
    IF @Mix IS NULL SELECT @Mix = ISNULL(MAX([ID_MIX]), 0) + 1 FROM [MIX_MODELO_LOJA]
END
INSERT INTO [MIX_MODELO_LOJA] ([ID_MIX], [Código Loja], [CODIGO_MODELO], [GRUPO], [SUBGRUPO], [Código Produto], [DT_ULTIMA_ATUALIZACAO], [Marcar])
SELECT @Mix, @Loja, @Modelo, e.[Grupo], e.[Subgrupo], e.[Código Produto], GETDATE(), 1
FROM [Estoque] e
WHERE e.[Loja] = @COD_CENTRAL
  AND ((@GRUPO IS NOT NULL AND e.[Grupo] = @GRUPO)
    OR (@SUBGRUPO IS NOT NULL AND e.[Subgrupo] = @SUBGRUPO)
    OR (@CODPRODUTO IS NOT NULL AND e.[Código Produto] = @CODPRODUTO))
  AND NOT EXISTS (SELECT 1 FROM [MIX_MODELO_LOJA] m WHERE m.[ID_MIX] = @Mix AND m.[Código Produto] = e.[Código Produto])
IF @Loja IS NOT NULL UPDATE [Lojas] SET [ID_MIX] = @Mix WHERE [Código Loja] = @Loja
SELECT @Mix AS [ID_MIX]
GO
CREATE PROCEDURE [MIX_MODELO_LOJA_Limpar]
@COD_CENTRAL int = NULL,
@COD_LOJA int = NULL,
@COD_MODELO varchar(50) = NULL
AS
DECLARE @Mix int
SELECT @Mix = [ID_MIX] FROM [Lojas] WHERE [Código Loja] = @COD_LOJA
IF @Mix IS NULL SELECT TOP 1 @Mix = [ID_MIX] FROM [MIX_MODELO_LOJA] WHERE [Código Loja] = @COD_LOJA AND [ID_MIX] IS NOT NULL
IF @Mix IS NULL SELECT @Mix = ISNULL(MAX([ID_MIX]), 0) + 1 FROM [MIX_MODELO_LOJA]
DELETE FROM [MIX_MODELO_LOJA] WHERE [Código Loja] = @COD_LOJA
INSERT INTO [MIX_MODELO_LOJA] ([ID_MIX], [Código Loja], [CODIGO_MODELO], [GRUPO], [SUBGRUPO], [Código Produto], [DT_ULTIMA_ATUALIZACAO], [Marcar])
SELECT @Mix, @COD_LOJA, NULL, m.[GRUPO], m.[SUBGRUPO], m.[Código Produto], GETDATE(), 1
FROM [MIX_MODELO_LOJA] m
WHERE m.[CODIGO_MODELO] = @COD_MODELO AND m.[Código Loja] IS NULL
  AND EXISTS (SELECT 1 FROM [Estoque] e WHERE e.[Loja] = @COD_CENTRAL AND e.[Código Produto] = m.[Código Produto])
UPDATE [Lojas] SET [ID_MIX] = @Mix WHERE [Código Loja] = @COD_LOJA
GO
CREATE PROCEDURE [MIX_MODELO_LOJA_Listar]
@COD_CENTRAL int = NULL,
@COD_LOJA int = NULL,
@COD_MODELO varchar(50) = NULL
AS
SELECT m.[ID_MIX], m.[GRUPO], m.[SUBGRUPO], m.[Código Produto], e.[Nome Produto], e.[Preço Venda], e.[Unidade]
FROM [MIX_MODELO_LOJA] m
LEFT JOIN [Estoque] e ON e.[Código Produto] = m.[Código Produto] AND e.[Loja] = @COD_CENTRAL
WHERE (@COD_LOJA IS NOT NULL AND m.[Código Loja] = @COD_LOJA)
   OR (@COD_LOJA IS NULL AND m.[CODIGO_MODELO] = @COD_MODELO AND m.[Código Loja] IS NULL)
ORDER BY m.[GRUPO], m.[SUBGRUPO], e.[Nome Produto]
GO
CREATE PROCEDURE [MIX_MODELO_LOJA_Replicar]
@COD_CENTRAL int = NULL,
@COD_LOJA int = NULL,
@COD_LOJA_REPLICADA int = NULL
AS
DECLARE @Mix int
SELECT @Mix = [ID_MIX] FROM [Lojas] WHERE [Código Loja] = @COD_LOJA
IF @Mix IS NULL SELECT TOP 1 @Mix = [ID_MIX] FROM [MIX_MODELO_LOJA] WHERE [Código Loja] = @COD_LOJA AND [ID_MIX] IS NOT NULL
IF @Mix IS NULL SELECT @Mix = ISNULL(MAX([ID_MIX]), 0) + 1 FROM [MIX_MODELO_LOJA]
DELETE FROM [MIX_MODELO_LOJA] WHERE [Código Loja] = @COD_LOJA
INSERT INTO [MIX_MODELO_LOJA] ([ID_MIX], [Código Loja], [CODIGO_MODELO], [GRUPO], [SUBGRUPO], [Código Produto], [DT_ULTIMA_ATUALIZACAO], [Marcar])
SELECT @Mix, @COD_LOJA, NULL, m.[GRUPO], m.[SUBGRUPO], m.[Código Produto], GETDATE(), 1
FROM [MIX_MODELO_LOJA] m
WHERE m.[Código Loja] = @COD_LOJA_REPLICADA
  AND EXISTS (SELECT 1 FROM [Estoque] e WHERE e.[Loja] = @COD_CENTRAL AND e.[Código Produto] = m.[Código Produto])
UPDATE [Lojas] SET [ID_MIX] = @Mix WHERE [Código Loja] = @COD_LOJA
GO
CREATE PROCEDURE [Modelo_Loja_Carrega_Grade]
AS
SELECT * FROM [Modelo_Loja]
GO
CREATE PROCEDURE [Modelo_Loja_Delete]
@Codigo int = NULL
AS
DELETE FROM [Modelo_Loja] WHERE [Codigo] = @Codigo
GO
CREATE PROCEDURE [Modelo_Loja_Filtra_Grade]
@Pesquisa varchar(255) = NULL,
@BuscaRapida varchar(255) = NULL
AS
SELECT * FROM [Modelo_Loja]
WHERE (@Pesquisa = 'Modelo da Loja' AND [MODELOLOJA] LIKE @BuscaRapida)
   OR (@Pesquisa = 'Descrição' AND [Descricao] LIKE @BuscaRapida)
ORDER BY [MODELOLOJA]
GO
CREATE PROCEDURE [Modelo_Loja_Insert]
@Nome varchar(50) = NULL,
@Desc varchar(255) = NULL,
@Operador varchar(100) = NULL
AS
DECLARE @Codigo int
SELECT @Codigo = ISNULL(MAX([Codigo]), 0) + 1 FROM [Modelo_Loja]
INSERT INTO [Modelo_Loja] ([Id_ModeloLoja], [Codigo], [MODELOLOJA], [Descricao], [Operador], [DT_ATUALIZACAO])
VALUES (CONVERT(varchar(50), @Codigo), @Codigo, @Nome, @Desc, @Operador, GETDATE())
GO
CREATE PROCEDURE [Modelo_Loja_Seleciona_Modelo]
@Codigo varchar(50) = NULL
AS
-- the stores that use the model (its deletion is refused while any does)
SELECT [Código Loja], [Nome Loja] FROM [Lojas] WHERE [ID_MODELOLOJA] = @Codigo
GO
CREATE PROCEDURE [Modelo_Loja_Seleciona_NOME]
@Nome varchar(50) = NULL
AS
SELECT * FROM [Modelo_Loja] WHERE [MODELOLOJA] = @Nome
GO
CREATE PROCEDURE [Modelo_Loja_Seleciona_Registro]
@Codigo int = NULL
AS
SELECT * FROM [Modelo_Loja] WHERE (@Codigo IS NULL OR [Codigo] = @Codigo)
GO
CREATE PROCEDURE [MODELO_LOJA_SELECT]
AS
SELECT * FROM [Modelo_Loja]
GO
CREATE PROCEDURE [Modelo_Loja_Update]
@Codigo int = NULL,
@Nome varchar(50) = NULL,
@Desc varchar(255) = NULL,
@Operador varchar(100) = NULL
AS
UPDATE [Modelo_Loja] SET [MODELOLOJA] = @Nome, [Descricao] = @Desc, [Operador] = @Operador, [DT_ATUALIZACAO] = GETDATE() WHERE [Codigo] = @Codigo
GO
CREATE PROCEDURE [Modo_Preparo_Insert]
@CodigoComposto float = NULL,
@Loja int = NULL,
@Modo_Preparo varchar(max) = NULL
AS
INSERT INTO [Modo Preparo] ([Código Produto], [Loja], [Modo Preparo]) VALUES (@CodigoComposto, @Loja, @Modo_Preparo)
GO
CREATE PROCEDURE [Modo_Preparo_Select]
@Codigo float = NULL,
@Loja int = NULL
AS
SELECT [Modo Preparo], [Código Produto], [Loja] FROM [Modo Preparo] WHERE [Código Produto] = @Codigo AND [Loja] = @Loja
GO
CREATE PROCEDURE [Monitor_Numero_ID]
AS
-- the next order number the KDS bridge (064) gives an order
SELECT ISNULL(MAX([Contador Finalização]), 0) + 1 AS [Nº ID] FROM [Monitor]
GO
CREATE PROCEDURE [Monitor_Numero_ID_GuidVenda]
@GuidVendaGravar varchar(50) = NULL
AS
-- the number an order (sale) already took on the KDS, if any
SELECT MAX([Contador Finalização]) AS [Contador Finalização] FROM [Monitor] WHERE [GuidVendaGravar] = @GuidVendaGravar
GO
CREATE PROCEDURE [Motivos_Cancelamento_Carrega_Grade]
AS
SELECT [Código Cancelamento], [Cancelamento], [Operador], [Data Atualização] FROM [Motivos Cancelamento] ORDER BY [Cancelamento]
GO
CREATE PROCEDURE [Motivos_Cancelamento_Delete_Registro]
@CodigoCancelamento int = NULL
AS
DELETE FROM [Motivos Cancelamento] WHERE [Código Cancelamento] = @CodigoCancelamento
GO
CREATE PROCEDURE [Motivos_Cancelamento_Filtra_Grade_Numerico]
@Pesquisa varchar(100) = NULL,
@BuscaRapida int = NULL
AS
-- unused: @Pesquisa (the only numeric criterion is Código Cancelamento)
SELECT [Código Cancelamento], [Cancelamento], [Operador], [Data Atualização] FROM [Motivos Cancelamento]
WHERE [Código Cancelamento] = @BuscaRapida ORDER BY [Cancelamento]
GO
CREATE PROCEDURE [Motivos_Cancelamento_Filtra_Grade_Texto]
@Pesquisa varchar(100) = NULL,
@BuscaRapida varchar(255) = NULL
AS
SELECT [Código Cancelamento], [Cancelamento], [Operador], [Data Atualização] FROM [Motivos Cancelamento]
WHERE (@Pesquisa = 'Motivo' AND [Cancelamento] LIKE @BuscaRapida) OR (@Pesquisa = 'Operador' AND [Operador] LIKE @BuscaRapida)
ORDER BY [Cancelamento]
GO
CREATE PROCEDURE [Motivos_Cancelamento_Inserir_Registro]
@Motivo varchar(100) = NULL,
@Operador varchar(100) = NULL,
@GUID varchar(50) = NULL
AS
DECLARE @CodigoCancelamento int
SELECT @CodigoCancelamento = ISNULL(MAX([Código Cancelamento]), 0) + 1 FROM [Motivos Cancelamento]
INSERT INTO [Motivos Cancelamento] ([Código Cancelamento], [Cancelamento], [Operador], [Data Atualização], [GUID])
VALUES (@CodigoCancelamento, @Motivo, @Operador, GETDATE(), @GUID)
GO
CREATE PROCEDURE [Motivos_Cancelamento_Seleciona_Registro]
@CodigoCancelamento int = NULL
AS
SELECT * FROM [Motivos Cancelamento] WHERE [Código Cancelamento] = @CodigoCancelamento
GO
CREATE PROCEDURE [Motivos_Cancelamento_Seleciona_Registro_GUID]
@GUID varchar(50) = NULL
AS
SELECT * FROM [Motivos Cancelamento] WHERE [GUID] = @GUID
GO
CREATE PROCEDURE [Motivos_Cancelamento_Update_Registro]
@Motivo varchar(100) = NULL,
@Operador varchar(100) = NULL,
@DataAtualizacao datetime = NULL,
@CodigoCancelamento int = NULL
AS
UPDATE [Motivos Cancelamento] SET [Cancelamento] = @Motivo, [Operador] = @Operador, [Data Atualização] = @DataAtualizacao WHERE [Código Cancelamento] = @CodigoCancelamento
GO
CREATE PROCEDURE [Motivos_Pontos_Franquia_Carrega_Grade]
AS
SELECT [Código Motivo], [Nome Motivo], [Quantidade Ponto], [Operador], [Data Atualização] FROM [Motivos Pontos Franquia] ORDER BY [Nome Motivo]
GO
CREATE PROCEDURE [Motivos_Pontos_Franquia_Delete_Registro]
@CodigoMotivo int = NULL
AS
DELETE FROM [Motivos Pontos Franquia] WHERE [Código Motivo] = @CodigoMotivo
GO
CREATE PROCEDURE [Motivos_Pontos_Franquia_Filtra_Grade_Numero]
@Pesquisa varchar(100) = NULL,
@BuscaRapida decimal(18,4) = NULL
AS
SELECT [Código Motivo], [Nome Motivo], [Quantidade Ponto], [Operador], [Data Atualização] FROM [Motivos Pontos Franquia]
WHERE (@Pesquisa = 'Código' AND [Código Motivo] = @BuscaRapida) OR (@Pesquisa = 'Pontos' AND [Quantidade Ponto] = @BuscaRapida)
ORDER BY [Nome Motivo]
GO
CREATE PROCEDURE [Motivos_Pontos_Franquia_Filtra_Grade_Texto]
@Pesquisa varchar(100) = NULL,
@BuscaRapida varchar(255) = NULL
AS
-- unused: @Pesquisa (the only text criterion is Motivo)
SELECT [Código Motivo], [Nome Motivo], [Quantidade Ponto], [Operador], [Data Atualização] FROM [Motivos Pontos Franquia]
WHERE [Nome Motivo] LIKE @BuscaRapida ORDER BY [Nome Motivo]
GO
CREATE PROCEDURE [Motivos_Pontos_Franquia_Inserir_Registro]
@DataAtualizacao datetime = NULL,
@Operador varchar(100) = NULL,
@NomeMotivo varchar(255) = NULL,
@QuantidadePontos decimal(18,4) = NULL
AS
DECLARE @CodigoMotivo int
SELECT @CodigoMotivo = ISNULL(MAX([Código Motivo]), 0) + 1 FROM [Motivos Pontos Franquia]
INSERT INTO [Motivos Pontos Franquia] ([Código Motivo], [Data Atualização], [Operador], [Nome Motivo], [Quantidade Ponto])
VALUES (@CodigoMotivo, @DataAtualizacao, @Operador, @NomeMotivo, @QuantidadePontos)
GO
CREATE PROCEDURE [Motivos_Pontos_Franquia_Seleciona_Registro]
@CodigoMotivo int = NULL,
@Maximo bit = 0
AS
-- @Maximo 1: the last motive saved
IF @Maximo = 1
SELECT @CodigoMotivo = MAX([Código Motivo]) FROM [Motivos Pontos Franquia]
SELECT * FROM [Motivos Pontos Franquia] WHERE [Código Motivo] = @CodigoMotivo
GO
CREATE PROCEDURE [Motivos_Pontos_Franquia_Update_Registro]
@CodigoMotivo int = NULL,
@DataAtualizacao datetime = NULL,
@Operador varchar(100) = NULL,
@NomeMotivo varchar(255) = NULL,
@QuantidadePontos decimal(18,4) = NULL
AS
UPDATE [Motivos Pontos Franquia] SET [Data Atualização] = @DataAtualizacao, [Operador] = @Operador, [Nome Motivo] = @NomeMotivo, [Quantidade Ponto] = @QuantidadePontos
WHERE [Código Motivo] = @CodigoMotivo
GO
CREATE PROCEDURE [Movimentacao_Cancela_F8]
@MESA int = NULL,
@Terminal int = NULL,
@p3 bit = NULL
AS
-- unused: @p3 (the web flag its callers pass)
DELETE FROM [Movimentação] WHERE ([MESA] = @MESA OR @MESA = 0) AND [Terminal] = @Terminal AND ([Encerrado] = 0 OR [Encerrado] IS NULL)
GO
CREATE PROCEDURE [Movimentacao_Desencerra_Pedido]
@Mesa int = NULL,
@Terminal int = NULL,
@Impresso bit = NULL
AS
UPDATE [Movimentação] SET [Encerrado] = 0, [Terminal] = @Terminal, [Impresso] = @Impresso WHERE [MESA] = @Mesa AND [Encerrado] = 1
GO
CREATE PROCEDURE [Movimentacao_Seleciona_Agrupada_Principal]
@Mesa int = NULL
AS
SELECT [Mesa Principal] FROM [Mesas Agrupadas] WHERE [Mesa Agrupada] = @Mesa
GO
CREATE PROCEDURE [Movimentacao_Seleciona_Cancela_F8_ECFR]
@Mesa int = NULL,
@Contador_Inteiros int = NULL,
@Encerrado bit = NULL
AS
SELECT [Código Produto], [Quantidade], [Preço], [Nome Produto], [Contador Inteiros], [Contador Unico]
FROM [Movimentação]
WHERE [MESA] = @Mesa AND ISNULL([Contador Inteiros], 0) > ISNULL(@Contador_Inteiros, 0) AND ISNULL([Encerrado], 0) = ISNULL(@Encerrado, 0) AND ISNULL([ItemCancelado], 0) = 0
ORDER BY [Contador Unico]
GO
CREATE PROCEDURE [Movimentacao_Seleciona_Maximo_Contador_Inteiros]
@Mesa int = NULL
AS
SELECT ISNULL(MAX([Contador Inteiros]), 0) AS [Contador] FROM [Movimentação] WHERE [MESA] = @Mesa
GO
CREATE PROCEDURE [Movimentacao_Tem_Movimento]
@Mesa int = NULL,
@Encerrado bit = NULL
AS
SELECT COUNT(*) AS [Contador], MAX([Numero Sequencia]) AS [Numero Sequencia]
FROM [Movimentação]
WHERE [MESA] = @Mesa AND ISNULL([Encerrado], 0) = ISNULL(@Encerrado, 0)
GO
CREATE PROCEDURE [MovimentaçãoEncerraPedido]
@Mesa_1 int = NULL,
@Terminal_2 int = NULL
AS
UPDATE [Movimentação] SET [Encerrado] = 1 WHERE [MESA] = @Mesa_1 AND [Terminal] = @Terminal_2 AND ([Encerrado] = 0 OR [Encerrado] IS NULL)
GO
CREATE PROCEDURE [MovimentaçãoEntregarMesa]
@MESA int = NULL,
@Terminal int = NULL,
@MesaEntrega int = NULL
AS
UPDATE [Movimentação] SET [Mesa Antes Tranferencia] = [MESA], [MESA] = @MesaEntrega, [Terminal] = @Terminal WHERE [MESA] = @MESA
GO
CREATE PROCEDURE [MovimentaçãoProdutosFiscal_Select_GECF]
@NSU_GECF varchar(100) = NULL,
@ordenacaoProdutos int = NULL,
@loja int = NULL
AS
-- a G-ECF sale's items carry its NSU as their order number
SELECT * FROM [Movimentação]
WHERE [numPedido] = @NSU_GECF AND (@loja IS NULL OR [loja] = @loja) AND ISNULL([ItemCancelado], 0) = 0
ORDER BY CASE @ordenacaoProdutos WHEN 2 THEN [Código Produto] ELSE 0 END,
         CASE @ordenacaoProdutos WHEN 3 THEN [Nome Produto] ELSE '' END,
         [Contador Unico]
GO
CREATE PROCEDURE [MovimentaçãoProdutosFiscal_Select_Mesa]
@MESA int = NULL,
@ordenacaoProdutos int = NULL,
@loja int = NULL
AS
SELECT * FROM [Movimentação]
WHERE [MESA] = @MESA AND (@loja IS NULL OR [loja] = @loja) AND ISNULL([ItemCancelado], 0) = 0
ORDER BY CASE @ordenacaoProdutos WHEN 2 THEN [Código Produto] ELSE 0 END,
         CASE @ordenacaoProdutos WHEN 3 THEN [Nome Produto] ELSE '' END,
         [Contador Unico]
GO
CREATE PROCEDURE [MovimentaçãoSelecionaProdutoComandaX64]
@MESA int = NULL
AS
SELECT * FROM [Movimentação] WHERE (@MESA IS NULL OR [MESA] = @MESA)
GO
CREATE PROCEDURE [MovimentaçãoSelecionaProdutoLista]
@Mesa int = NULL,
@Encerrado int = NULL,
@loja int = NULL
AS
-- @Encerrado: 1 the items already closed, 0 those still open, any other value all of them;
-- an item written without its store (Vendas_Geral_Inserir_Produto has none) is the till's own.
-- With each item its product's promotion (the promotion on, today's weekday on, its dates and
-- hours, a percentage or a price), which the list applies to the item's original price
SELECT M.*,
CAST(CASE WHEN E.[Promo Habilitado] IN ('1', 'True', 'S') THEN 1 ELSE 0 END AS bit) AS [Promocao],
CAST(CASE WHEN (CASE DATEPART(weekday, GETDATE()) WHEN 1 THEN E.[Promo Domingo] WHEN 2 THEN E.[Promo Segunda] WHEN 3 THEN E.[Promo Terça] WHEN 4 THEN E.[Promo Quarta] WHEN 5 THEN E.[Promo Quinta] WHEN 6 THEN E.[Promo Sexta] ELSE E.[Promo Sabado] END) IN ('1', 'True', 'S') THEN 1 ELSE 0 END AS bit) AS [PromocaoHabilitada],
E.[Promo Data Inicio] AS [PromoDataInicio], E.[Promo Data Fim] AS [PromoDataFim],
E.[Promo Hora Inicio] AS [PromoHoraInicio], E.[Promo Hora Fim] AS [PromoHoraFim],
CAST(CASE WHEN ISNULL(E.[Promo Percentual], 0) > 0 THEN 1 ELSE 0 END AS bit) AS [PromoPercentual],
CASE WHEN ISNULL(E.[Promo Percentual], 0) > 0 THEN E.[Promo Percentual] ELSE E.[Promo Preço] END AS [Preco_Promo]
FROM [Movimentação] M LEFT JOIN [Estoque] E ON E.[Código Produto] = M.[Código Produto] AND E.[Loja] = ISNULL(M.[loja], ISNULL(@loja, 1))
WHERE M.[MESA] = @Mesa AND (@loja IS NULL OR ISNULL(M.[loja], @loja) = @loja)
  AND (@Encerrado NOT IN (0, 1) OR ISNULL(M.[Encerrado], 0) = @Encerrado)
ORDER BY M.[Contador Unico]
GO
CREATE PROCEDURE [MovimentaçãoSelecionaTudoMesa]
@MESA int = NULL
AS
SELECT * FROM [Movimentação] WHERE (@MESA IS NULL OR [MESA] = @MESA)
GO
CREATE PROCEDURE [NFE_Gera_Proximo_Numero]
@Loja int = NULL
AS
UPDATE [Lojas] SET [Num_NFe_Atual] = ISNULL(CAST([Num_NFe_Atual] AS int), 0) + 1 WHERE [Código Loja] = @Loja
SELECT CAST([Num_NFe_Atual] AS int) AS [NUM_NFE_ATUAL] FROM [Lojas] WHERE [Código Loja] = @Loja
GO
CREATE PROCEDURE [NFe_InserirClienteZero]
@Nome_Cliente varchar(100) = NULL,
@Logradouro varchar(255) = NULL,
@Bairro varchar(100) = NULL,
@Cidade varchar(100) = NULL,
@UF varchar(2) = NULL,
@CEP varchar(10) = NULL,
@DDD varchar(100) = NULL,
@Telefone varchar(20) = NULL,
@Fax varchar(20) = NULL,
@Email varchar(255) = NULL,
@Loja int = NULL,
@CNPJ varchar(20) = NULL,
@Inscricao_Estadual varchar(20) = NULL,
@Numero int = NULL,
@IBGE_Municipio decimal(18,4) = NULL,
@IBGE_UF varchar(2) = NULL
AS
DECLARE @Juridica int
SET @Juridica = CASE WHEN LEN(REPLACE(REPLACE(REPLACE(ISNULL(@CNPJ, ''), '.', ''), '-', ''), '/', '')) > 11 THEN 1 ELSE 0 END
DELETE FROM [Clientes] WHERE [Código Cliente] = 0 AND [Loja] = @Loja
INSERT INTO [Clientes] ([Código Cliente], [Loja], [Nome Cliente], [Endereço], [Logradouro], [Bairro], [Cidade], [Estado], [UF], [CEP], [DDD], [Telefone], [Fax], [e-mail], [CNPJ], [CGC], [CPF], [Tipo_Pessoa], [Inscrição Estadual], [Numero], [IBGE Municipio], [IBGE UF])
VALUES (0, @Loja, @Nome_Cliente, @Logradouro, @Logradouro, @Bairro, @Cidade, @UF, @UF, @CEP, @DDD, @Telefone, @Fax, @Email, @CNPJ,
        CASE WHEN @Juridica = 1 THEN @CNPJ END, CASE WHEN @Juridica = 0 THEN @CNPJ END, @Juridica, @Inscricao_Estadual, @Numero, @IBGE_Municipio, @IBGE_UF)
SELECT * FROM [Clientes] WHERE [Código Cliente] = 0 AND [Loja] = @Loja
GO
CREATE PROCEDURE [NFe_LISTAR_ITENS_PAGAMENTO]
@GuidNfe uniqueidentifier = NULL
AS
-- the items of the NF-e being paid (the NF-e screen saves them before its payment), in the columns
-- Pagamento_Seleciona_Produtos gives for a table's items, with the store's product data
SELECT I.[Produto_CodigoProduto] AS [Código Produto], I.[Produto_Descricao] AS [Nome Produto], I.[Operador], I.[Quantidade], ISNULL(I.[Produto_Unidade], E.[Unidade]) AS [Unidade],
ISNULL(I.[Produto_Grupo], E.[Grupo]) AS [Grupo], ISNULL(I.[Produto_Subgrupo], E.[Subgrupo]) AS [SubGrupo], I.[Produto_PrecoUnitario] AS [Preço], I.[Produto_PrecoUnitario] AS [PRECO_ITEM], E.[Fornecedor], NULL AS [Composição], NULL AS [Observação],
NULL AS [Garçom], 0 AS [Contador Inteiros], NULL AS [Local Impressão], E.[Cobrar Serviço], NULL AS [Hora], NULL AS [Terminal], NULL AS [Código Cliente],
NULL AS [Promotor], E.[Créditos], E.[Imposto], ISNULL(I.[Produto_Tributacao], E.[Tributo]) AS [Tributo],
0 AS [1/3], NULL AS [Código Adicional], 0 AS [Impresso], NULL AS [Loja Cliente], E.[Pontos], GETDATE() AS [Data/Hora], 0 AS [Baixa de Estoque],
0 AS [BAIXOU_ESTOQUE], NULL AS [COO], NULL AS [Serie Fiscal], NULL AS [Nº do ECF], NULL AS [Nº NFD], 0 AS [Vários Cartões],
0 AS [AcrescimoFracionado], I.[GuidVenda],
E.[Preço Compra], E.[Dividido por], E.[Pesável], E.[Produto Composto], E.[Não exibir no cardápio] AS [Não Exibir no Cardápio],
I.[Produto_CFOP] AS [CFOP_venda], I.[Produto_CFOP] AS [CFOP], ISNULL(I.[ICMSRegimeNormal_CST], E.[CST]) AS [CST], E.[CSOSN], ISNULL(I.[ICMSSimplesNacional_CSOSN], E.[CST_CSOSN_Venda]) AS [CST_CSOSN_Venda], ISNULL(I.[PIS_CST], E.[CST_PIS]) AS [CST_PIS], ISNULL(I.[COFINS_CST], E.[CST_COFINS]) AS [CST_COFINS],
E.[PIS], E.[PIS_Tipo_Calculo], E.[PIS_valor], E.[COFINS], E.[COFINS_TIPO_CALCULO], E.[COFINS_VALOR],
ISNULL(E.[PER_REDUCAO_BC_ICMS], 0) AS [PER_REDUCAO_BC_ICMS], ISNULL(I.[Produto_TipoItem], E.[TIPO_ITEM]) AS [TIPO_ITEM],
CAST(0 AS bit) AS [Promocao], 0 AS [PromocaoHabilitada], E.[Promo Preço] AS [Preco_Promo], 0 AS [PromoPercentual], E.[Promo Data Inicio] AS [PromoDataInicio],
E.[Promo Data Fim] AS [PromoDataFim], E.[Promo Hora Inicio] AS [PromoHoraInicio], E.[Promo Hora Fim] AS [PromoHoraFim],
ISNULL(I.[Desconto], 0) AS [Desconto], ISNULL(I.[Acrescimo], 0) AS [Acrescimo], CAST(0 AS decimal(18,4)) AS [DescontoCalculoRateio],
I.[Produto_PrecoUnitario] AS [ValorUnitario], I.[Quantidade] * I.[Produto_PrecoUnitario] AS [ValorLiquido],
ISNULL(I.[ICMSRegimeNormal_BaseCalculoFinal], 0) AS [BaseCalculoICMS], ISNULL(I.[ICMSRegimeNormal_ValorTotal], 0) AS [ValorICMS], ISNULL(I.[PIS_BaseCalculo], 0) AS [BaseCalculoPIS],
ISNULL(I.[PIS_ValorTotal], 0) AS [ValorPIS], ISNULL(I.[COFINS_BaseCalculo], 0) AS [BaseCalculoCOFINS], ISNULL(I.[COFINS_ValorTotal], 0) AS [ValorCOFINS],
NULL AS [Mesa Original], NULL AS [Data Movimento ECF], I.[GuidNfe], NULL AS [OfertaFidelidadeWeb], NULL AS [CodigoAgenteTuristico], E.[ProdutoHappyHour],
I.[Produto_PrecoUnitario] AS [Preço Original], ISNULL(I.[Produto_NCM], CAST(E.[COD_NCM] AS varchar(8))) AS [COD_NCM], ISNULL(E.[CSOSN], 0) AS [EhCSOSN], E.[CodServicoAbrasf], E.[IndicadorNaturezaOperacaoISSQN], E.[IndicadorIncentivoFiscal],
ISNULL(E.[ValorTributosFederais], 0) AS [ValorTributosFederais], ISNULL(E.[ValorTributosEstaduais], 0) AS [ValorTributosEstaduais],
ISNULL(E.[ValorTributosMunicipais], 0) AS [ValorTributosMunicipais], E.[Fonte], E.[Chave], 0 AS [descontoSocioTorcedor],
ISNULL(I.[Desconto], 0) AS [valorDesconto], CAST(0 AS decimal(18,4)) AS [AcrescimoRateado], CAST(0 AS decimal(18,4)) AS [DescontoRateado],
ROW_NUMBER() OVER (ORDER BY I.[Produto_CodigoProduto]) AS [numeroItem]
FROM [NFe Itens] I LEFT JOIN [Estoque] E ON E.[Código Produto] = I.[Produto_CodigoProduto] AND E.[Loja] = I.[CodigoLoja]
WHERE I.[GuidNfe] = @GuidNfe
GO
CREATE PROCEDURE [NFE_ObterCuponsParaReferenciar]
@DataInicial datetime = NULL,
@DataFinal datetime = NULL,
@CodigoCliente int = NULL,
@COO int = NULL,
@CpfCnpj varchar(20) = NULL
AS
SELECT * FROM [NFe]
WHERE (@CodigoCliente IS NULL OR [Código Cliente] = @CodigoCliente)
  AND (@DataInicial IS NULL OR [Data Movimento ECF] >= @DataInicial)
  AND (@DataFinal IS NULL OR [Data Movimento ECF] <= @DataFinal)
  AND (@COO IS NULL OR [COO] = @COO)
  AND (@CpfCnpj IS NULL OR [CPF] = @CpfCnpj OR [CNPJ] = @CpfCnpj)
GO
CREATE PROCEDURE [NFE_ObterItensCompletosCuponsParaReferenciar]
@NumeroCupom int = NULL,
@DataMovimento datetime = NULL
AS
-- the items of the coupon (COO and day) the NF-e references, from the till's log or, once the register
-- closed, the main one, with the store's product (taxes, CFOP) they are issued under again
SELECT e.[Código Produto], e.[Nome Produto] AS [NOME PRODUTO], e.[Grupo] AS [GRUPO], e.[Subgrupo] AS [SUBGRUPO], e.[Unidade] AS [UNIDADE], e.[Preço Compra] AS [PREÇO COMPRA],
e.[CFOP_Venda] AS [CFOP_venda], c.[Nome CFOP], c.[FinalidadeNFe], e.[PER_REDUCAO_BC_ICMS], e.[Imposto], e.[Tributo], e.[COD_NCM], e.[TIPO_ITEM],
e.[BC_ICMSST_Entrada] AS [BC_ICMSST_ENTRADA], e.[Valor_ICMSST_Entrada] AS [VALOR_ICMSST_ENTRADA], e.[Cod_Fornecedor_ST] AS [COD_FORNECEDOR_ST], e.[NF_Fornec_ST] AS [NF_FORNEC_ST], e.[Serie_NF_ST] AS [SERIE_NF_ST],
e.[ValorTributosFederais], e.[ValorTributosEstaduais], e.[ValorTributosMunicipais], e.[PercentualTributosFederais], e.[PercentualTributosEstaduais], e.[PercentualTributosMunicipais], e.[Fonte], e.[Chave],
CAST(ISNULL(e.[Permitir Venda Fracionada], 0) AS bit) AS [permitir venda fracionada], CAST(ISNULL(e.[Não exibir no cardápio], 0) AS bit) AS [Não Exibir no Cardápio],
e.[CSOSN], e.[CST_CSOSN_Venda] AS [CST_CSOSN], e.[CST_PIS], e.[PIS_Tipo_Calculo] AS [PIS_TIPO_CALCULO], e.[PIS_valor] AS [PIS_VALOR], e.[PIS], e.[CST_COFINS], e.[COFINS_TIPO_CALCULO], e.[COFINS_VALOR], e.[COFINS],
i.[Quantidade], i.[ValorUnitario], i.[ValorLiquido], i.[Acrescimo], i.[Desconto], CAST(0 AS decimal(18,4)) AS [AcrescimoRateio], CAST(0 AS decimal(18,4)) AS [DescontoRateio], i.[Frete], i.[Seguro], CAST(0 AS bit) AS [CupomDividido]
FROM (SELECT [Nº Loja], [Código Item], [Quantidade], [Valor Unitario] AS [ValorUnitario], [Valor Liquido] AS [ValorLiquido], ISNULL([ACRESCIMO], 0) AS [Acrescimo], ISNULL([DESCONTO], 0) AS [Desconto], ISNULL([Frete], 0) AS [Frete], ISNULL([Seguro], 0) AS [Seguro]
      FROM [ECF Item Log Local] WHERE [COO] = @NumeroCupom AND CONVERT(date, [Data Movimento]) = CONVERT(date, @DataMovimento) AND ISNULL([Cancelado], 'N') <> 'S'
      UNION ALL
      SELECT [Nº Loja], [Código Item], [Quantidade], [Valor Unitario], [Valor Liquido], ISNULL([ACRESCIMO], 0), ISNULL([DESCONTO], 0), 0, 0
      FROM [ECF Item Log] WHERE [COO] = @NumeroCupom AND CONVERT(date, [Data Movimento]) = CONVERT(date, @DataMovimento) AND ISNULL([Cancelado], 'N') <> 'S') i
INNER JOIN [Estoque] e ON e.[Código Produto] = i.[Código Item] AND e.[Loja] = i.[Nº Loja]
LEFT JOIN [CFOP] c ON c.[Código CFOP] = e.[CFOP_Venda]
GO
CREATE PROCEDURE [NFE_ObterItensCuponsParaReferenciar]
@NumeroCupom int = NULL,
@DataMovimento datetime = NULL
AS
SELECT * FROM [NFe] WHERE [COO] = @NumeroCupom AND CONVERT(date, [Data Movimento ECF]) = CONVERT(date, @DataMovimento)
GO
CREATE PROCEDURE [NFe_Referenciada_Insert]
@numeroNfeOriginal bigint = NULL,
@dataNfeEmitida datetime = NULL,
@codigoFornecedor int = NULL,
@numeroNfeReferenciada bigint = NULL,
@dataNfeReferenciada datetime = NULL,
@tipoOperacaoNfeReferenciada bit = NULL,
@emitenteNfeReferenciada bit = NULL,
@codigoModeloNfeReferenciada varchar(255) = NULL,
@serieNfeReferenciada varchar(255) = NULL,
@subserieNfeReferenciada varchar(255) = NULL,
@loja int = NULL,
@ChaveAcesso varchar(255) = NULL,
@GuidNFe varchar(50) = NULL,
@numeroCaixa int = NULL,
@GuidVenda varchar(50) = NULL
AS
INSERT INTO [NFe] ([numeroNfeOriginal], [dataNfeEmitida], [Fornecedor], [numeroNfeReferenciada], [dataNfeReferenciada], [tipoOperacaoNfeReferenciada], [emitenteNfeReferenciada], [codigoModeloNfeReferenciada], [serieNfeReferenciada], [subserieNfeReferenciada], [Loja], [ChaveAcesso], [GuidNfe], [numeroCaixa], [GuidVenda]) VALUES (@numeroNfeOriginal, @dataNfeEmitida, @codigoFornecedor, @numeroNfeReferenciada, @dataNfeReferenciada, @tipoOperacaoNfeReferenciada, @emitenteNfeReferenciada, @codigoModeloNfeReferenciada, @serieNfeReferenciada, @subserieNfeReferenciada, @loja, @ChaveAcesso, @GuidNFe, @numeroCaixa, @GuidVenda)
GO
CREATE PROCEDURE [Observacoes_Carrega_Grade]
AS
SELECT [Código Observação], [Observação], [Operador], [Data Atualização] FROM [Observações] ORDER BY [Observação]
GO
CREATE PROCEDURE [Observacoes_Carrega_Grade_Subgrupos]
@CodigoObservacao int = NULL
AS
SELECT [Subgrupo] FROM [Observações Subgrupos] WHERE [Código Observação] = @CodigoObservacao ORDER BY [Subgrupo]
GO
CREATE PROCEDURE [Observacoes_Carrega_Lista]
AS
SELECT [Observação] FROM [Observações] ORDER BY [Observação]
GO
CREATE PROCEDURE [Observacoes_Carrega_Lista_Subgrupo]
@Subgrupo varchar(100) = NULL
AS
SELECT DISTINCT O.[Observação] FROM [Observações] O INNER JOIN [Observações Subgrupos] S ON S.[Código Observação] = O.[Código Observação]
WHERE S.[Subgrupo] = @Subgrupo ORDER BY O.[Observação]
GO
CREATE PROCEDURE [Observacoes_Deleta_Subgrupo]
@CodigoObservacao int = NULL,
@Subgrupo varchar(100) = NULL
AS
-- @Subgrupo '': every subgroup of the observation
DELETE FROM [Observações Subgrupos] WHERE [Código Observação] = @CodigoObservacao AND (ISNULL(@Subgrupo, '') = '' OR [Subgrupo] = @Subgrupo)
GO
CREATE PROCEDURE [Observacoes_Delete_Registro]
@CodigoObservacao int = NULL
AS
DELETE FROM [Observações Subgrupos] WHERE [Código Observação] = @CodigoObservacao
DELETE FROM [Observações] WHERE [Código Observação] = @CodigoObservacao
GO
CREATE PROCEDURE [Observacoes_Filtra_Grade_Numerico]
@Pesquisa varchar(100) = NULL,
@BuscaRapida int = NULL
AS
-- unused: @Pesquisa (the only numeric criterion is Código Observação)
SELECT [Código Observação], [Observação], [Operador], [Data Atualização] FROM [Observações]
WHERE [Código Observação] = @BuscaRapida ORDER BY [Observação]
GO
CREATE PROCEDURE [Observacoes_Filtra_Grade_Texto]
@Pesquisa varchar(100) = NULL,
@BuscaRapida varchar(255) = NULL
AS
SELECT [Código Observação], [Observação], [Operador], [Data Atualização] FROM [Observações]
WHERE (@Pesquisa = 'Observação' AND [Observação] LIKE @BuscaRapida) OR (@Pesquisa = 'Operador' AND [Operador] LIKE @BuscaRapida)
ORDER BY [Observação]
GO
CREATE PROCEDURE [Observacoes_Inserir_Registro]
@CodigoObservacao int = NULL,
@Observacao varchar(255) = NULL,
@Operador varchar(100) = NULL
AS
INSERT INTO [Observações] ([Código Observação], [Observação], [Operador], [Data Atualização]) VALUES (@CodigoObservacao, @Observacao, @Operador, GETDATE())
GO
CREATE PROCEDURE [Observacoes_Inserir_Subgrupo]
@CodigoObservacao int = NULL,
@Subgrupo varchar(100) = NULL
AS
INSERT INTO [Observações Subgrupos] ([Código Observação], [Subgrupo]) VALUES (@CodigoObservacao, @Subgrupo)
GO
CREATE PROCEDURE [Observacoes_Seleciona_Registo]
@CodigoObservacao int = NULL
AS
SELECT * FROM [Observações] WHERE [Código Observação] = @CodigoObservacao
GO
CREATE PROCEDURE [Observacoes_Update_Registro]
@Observacao varchar(255) = NULL,
@Operador varchar(100) = NULL,
@DataAtualizacao datetime = NULL,
@CodigoObservacao int = NULL
AS
UPDATE [Observações] SET [Observação] = @Observacao, [Operador] = @Operador, [Data Atualização] = @DataAtualizacao WHERE [Código Observação] = @CodigoObservacao
GO
CREATE PROCEDURE [Observacoes_Verifica_Codigo_Existente]
@CodigoObservacao int = NULL
AS
SELECT [Código Observação] FROM [Observações] WHERE [Código Observação] = @CodigoObservacao
GO
CREATE PROCEDURE [Observacoes_Verifica_Subgrupo_Cadastrado]
@CodigoObservacao int = NULL,
@Subgrupo varchar(100) = NULL
AS
SELECT [Subgrupo] FROM [Observações Subgrupos] WHERE [Código Observação] = @CodigoObservacao AND [Subgrupo] = @Subgrupo
GO
CREATE PROCEDURE [Operacao_Central_Entrega_Delete]
@NumeroCupom decimal(18,4) = NULL,
@NumeroLoja decimal(18,4) = NULL,
@SaidaEntregador bit = NULL,
@SaidaCancelamento bit = NULL,
@RetiradaCancelamento bit = NULL,
@BloqueiaPedido bit = NULL,
@Pedido_Bloqueado bit = NULL,
@Pedido_Nao_Bloqueado bit = NULL,
@Pedido_Expedido bit = NULL,
@PedidoDesbloqueia bit = NULL
AS
DELETE FROM [Operacao Central de Entrega] WHERE [Nº Cupom] = @NumeroCupom AND [Loja Destino] = @NumeroLoja AND ISNULL([Saida de Motoqueiro], 0) = @SaidaEntregador AND ISNULL([Cancelamento de Saida de Motoqueiro], 0) = @SaidaCancelamento AND ISNULL([Cancelamento de Retirada Balcao], 0) = @RetiradaCancelamento AND ISNULL([Bloqueio do Pedido], 0) = @BloqueiaPedido AND ISNULL([Pedido Bloqueado], 0) = @Pedido_Bloqueado AND ISNULL([Pedido Nao Bloqueado], 0) = @Pedido_Nao_Bloqueado AND ISNULL([Pedido Expedido], 0) = @Pedido_Expedido AND ISNULL([Desbloqueio do Pedido], 0) = @PedidoDesbloqueia
GO
CREATE PROCEDURE [Operacao_Central_Entrega_Insert]
@NumeroCupom decimal(18,4) = NULL,
@NumeroLoja decimal(18,4) = NULL,
@SaidaEntregador bit = NULL,
@SaidaCancelamento bit = NULL,
@RetiradaCancelamento bit = NULL,
@BloqueiaPedido bit = NULL,
@Pedido_Bloqueado bit = NULL,
@Pedido_Nao_Bloqueado bit = NULL,
@Pedido_Expedido bit = NULL,
@PedidoDesbloqueia bit = NULL
AS
INSERT INTO [Operacao Central de Entrega] ([Nº Cupom], [Loja Destino], [Saida de Motoqueiro], [Cancelamento de Saida de Motoqueiro], [Cancelamento de Retirada Balcao], [Bloqueio do Pedido], [Pedido Bloqueado], [Pedido Nao Bloqueado], [Pedido Expedido], [Desbloqueio do Pedido]) VALUES (@NumeroCupom, @NumeroLoja, @SaidaEntregador, @SaidaCancelamento, @RetiradaCancelamento, @BloqueiaPedido, @Pedido_Bloqueado, @Pedido_Nao_Bloqueado, @Pedido_Expedido, @PedidoDesbloqueia)
GO
CREATE PROCEDURE [ORCAMENTO_Excluir_Item]
@NumeroOrcamento int = NULL,
@Sequencial int = NULL
AS
-- the item stays in the quote, cancelled; the quote's totals leave it out
UPDATE [ITEM_ORCAMENTO] SET [CANCELADO] = 1, [DT_ALTERACAO] = GETDATE() WHERE [ID_ORCAMENTO] = @NumeroOrcamento AND [SEQ_ITEM_ORCAMENTO] = @Sequencial
UPDATE [ORCAMENTO] SET
[SUBTOTAL] = (SELECT ISNULL(SUM([QUANTIDADE] * [PRECO]), 0) FROM [ITEM_ORCAMENTO] WHERE [ID_ORCAMENTO] = @NumeroOrcamento AND ISNULL([CANCELADO], 0) = 0),
[DESCONTO] = (SELECT ISNULL(SUM(ISNULL([DESCONTO], 0) + ISNULL([DescontoSocioTorcedor], 0)), 0) FROM [ITEM_ORCAMENTO] WHERE [ID_ORCAMENTO] = @NumeroOrcamento AND ISNULL([CANCELADO], 0) = 0),
[DTALTERACAO] = GETDATE()
WHERE [ID_ORCAMENTO] = @NumeroOrcamento
UPDATE [ORCAMENTO] SET [TOTAL] = [SUBTOTAL] - [DESCONTO] + ISNULL([VALOR_ENTREGA], 0) WHERE [ID_ORCAMENTO] = @NumeroOrcamento
SELECT @Sequencial AS [SEQ_ITEM_ORCAMENTO]
GO
CREATE PROCEDURE [ORCAMENTO_Inserir]
@CodigoCliente int = NULL,
@CodigoLoja int = NULL,
@Operador varchar(255) = NULL,
@EstadoOrcamento int = NULL,
@GuidVenda varchar(50) = NULL
AS
-- a new quote, issued as a DAV (DAV_EMITIDOS) in the customer's name; answers the quote's number
DECLARE @NumeroOrcamento int
DECLARE @NumeroDAV int
INSERT INTO [ORCAMENTO] ([Código Cliente], [Código Loja], [OPERADOR_CAD], [OPERADOR_ALT], [ESTADO_ORCAMENTO], [GuidVenda], [DTCADASTRO], [DTALTERACAO], [SUBTOTAL], [DESCONTO], [TOTAL], [VALOR_ENTREGA])
VALUES (@CodigoCliente, @CodigoLoja, @Operador, @Operador, @EstadoOrcamento, @GuidVenda, GETDATE(), GETDATE(), 0, 0, 0, 0)
SELECT @NumeroOrcamento = SCOPE_IDENTITY()
SELECT @NumeroDAV = ISNULL(MAX([id_dav]), 0) + 1 FROM [DAV_EMITIDOS]
INSERT INTO [DAV_EMITIDOS] ([id_dav], [ID_REFERENCIA], [NM_ADQUIRENTE])
SELECT @NumeroDAV, @NumeroOrcamento, MAX([Nome Cliente]) FROM [Clientes] WHERE [Código Cliente] = @CodigoCliente AND [Loja] = @CodigoLoja
UPDATE [ORCAMENTO] SET [ID_DAV] = @NumeroDAV WHERE [ID_ORCAMENTO] = @NumeroOrcamento
SELECT @NumeroOrcamento AS [ID_ORCAMENTO]
GO
CREATE PROCEDURE [ORCAMENTO_Inserir_Item]
@NumeroOrcamento int = NULL,
@CodigoLoja int = NULL,
@CodigoProduto float = NULL,
@Quantidade decimal(18,4) = NULL,
@ValorDesconto decimal(18,4) = NULL,
@TipoNota int = NULL,
@Operador varchar(255) = NULL,
@PrecoVenda decimal(18,4) = NULL,
@DescontoSocioTorcedor decimal(18,4) = NULL,
@GuidVenda varchar(50) = NULL
AS
-- an item of the quote, with the product's name; the quote's totals follow; answers the item's sequence
DECLARE @Sequencial int
INSERT INTO [ITEM_ORCAMENTO] ([ID_ORCAMENTO], [Código Loja], [Código Produto], [Nome Produto], [QUANTIDADE], [PRECO], [DESCONTO], [DescontoSocioTorcedor], [ID_TIPO_NOTA], [OPERADOR], [DT_ALTERACAO], [CANCELADO], [ESTOQUE ONLINE], [GuidVenda])
SELECT @NumeroOrcamento, @CodigoLoja, @CodigoProduto, MAX([Nome Produto]), @Quantidade, @PrecoVenda, ISNULL(@ValorDesconto, 0), @DescontoSocioTorcedor, @TipoNota, @Operador, GETDATE(), 0, ISNULL(MAX(CAST([Estoque OnLine] AS int)), 0), @GuidVenda
FROM [Estoque] WHERE [Código Produto] = @CodigoProduto AND [Loja] = @CodigoLoja
SELECT @Sequencial = SCOPE_IDENTITY()
UPDATE [ORCAMENTO] SET
[SUBTOTAL] = (SELECT ISNULL(SUM([QUANTIDADE] * [PRECO]), 0) FROM [ITEM_ORCAMENTO] WHERE [ID_ORCAMENTO] = @NumeroOrcamento AND ISNULL([CANCELADO], 0) = 0),
[DESCONTO] = (SELECT ISNULL(SUM(ISNULL([DESCONTO], 0) + ISNULL([DescontoSocioTorcedor], 0)), 0) FROM [ITEM_ORCAMENTO] WHERE [ID_ORCAMENTO] = @NumeroOrcamento AND ISNULL([CANCELADO], 0) = 0),
[OPERADOR_ALT] = @Operador, [DTALTERACAO] = GETDATE()
WHERE [ID_ORCAMENTO] = @NumeroOrcamento
UPDATE [ORCAMENTO] SET [TOTAL] = [SUBTOTAL] - [DESCONTO] + ISNULL([VALOR_ENTREGA], 0) WHERE [ID_ORCAMENTO] = @NumeroOrcamento
SELECT @Sequencial AS [SEQ_ITEM_ORCAMENTO]
GO
CREATE PROCEDURE [ORCAMENTO_Listar]
@ID_ORCAMENTO int = NULL,
@LOJA int = NULL,
@ID_DAV int = NULL
AS
-- the store's quotes (newest first), or the one of a quote number or of a DAV number
SELECT O.[ID_ORCAMENTO], O.[Código Loja], ISNULL(O.[Código Cliente], 0) AS [Código Cliente], ISNULL((SELECT MAX(C.[Nome Cliente]) FROM [Clientes] C WHERE C.[Código Cliente] = O.[Código Cliente] AND C.[Loja] = O.[Código Loja]), '') AS [Nome Cliente],
ISNULL(O.[ESTADO_ORCAMENTO], 0) AS [ESTADO_ORCAMENTO], ISNULL(O.[SUBTOTAL], 0) AS [SUBTOTAL], ISNULL(O.[DESCONTO], 0) AS [DESCONTO], ISNULL(O.[TOTAL], 0) AS [TOTAL], ISNULL(O.[VALOR_ENTREGA], 0) AS [VALOR_ENTREGA],
O.[DOCUMENTO_CLIENTE], O.[GuidVenda], O.[ID_DAV], O.[DTCADASTRO], O.[DTALTERACAO], O.[OPERADOR_CAD], O.[OPERADOR_ALT], ISNULL(O.[FLG_ECF], 0) AS [FLG_ECF]
FROM [ORCAMENTO] O
WHERE O.[Código Loja] = @LOJA AND (@ID_ORCAMENTO IS NULL OR O.[ID_ORCAMENTO] = @ID_ORCAMENTO) AND (@ID_DAV IS NULL OR O.[ID_DAV] = @ID_DAV)
ORDER BY O.[ID_ORCAMENTO] DESC
GO
CREATE PROCEDURE [ORCAMENTO_TOTAIS]
@NumeroOrcamento int = NULL,
@Loja int = NULL
AS
SELECT ISNULL([SUBTOTAL], 0) AS [SUBTOTAL], ISNULL([DESCONTO], 0) AS [DESCONTO], ISNULL([VALOR_ENTREGA], 0) AS [VALOR_ENTREGA], ISNULL([TOTAL], 0) AS [TOTAL]
FROM [ORCAMENTO] WHERE [ID_ORCAMENTO] = @NumeroOrcamento AND [Código Loja] = @Loja
GO
CREATE PROCEDURE [P_AtualizarDadosProduto]
@codigoProduto float = NULL,
@codigoNCM varchar(20) = NULL
AS
UPDATE [Estoque] SET [COD_NCM] = @codigoNCM WHERE [Código Produto] = @codigoProduto
GO
CREATE PROCEDURE [P_Inserir_EcfLogLocal]
@AcrescimoSubtotal decimal(18,4) = NULL,
@BCICMS decimal(18,4) = NULL,
@Frete decimal(18,4) = NULL,
@DescontoSubtotal decimal(18,4) = NULL,
@Cod_Inf_Compl varchar(255) = NULL,
@Desc_Obs_Vinculada varchar(255) = NULL,
@codigo_cliente bigint = NULL,
@codigo_fornecedor int = NULL,
@CPF_CNPJ varchar(255) = NULL,
@loja_cliente int = NULL,
@Nat_OP varchar(255) = NULL,
@COO bigint = NULL,
@Num_Serie_NF varchar(255) = NULL,
@Cancelado varchar(255) = NULL,
@CancelamentoAcrescimo decimal(18,4) = NULL,
@CCF bigint = NULL,
@CDC int = NULL,
@chave_nfe varchar(255) = NULL,
@CNFM bit = NULL,
@CupomFiscal bit = NULL,
@DataCaixa datetime = NULL,
@DataMovimento datetime = NULL,
@Data_HoraEmissao datetime = NULL,
@Emitido bit = NULL,
@flgRateioRealizado bit = NULL,
@GNF bigint = NULL,
@GravaremMoviment bit = NULL,
@GRG bigint = NULL,
@GuidNfe varchar(50) = NULL,
@Justificativa_Cancelamento varchar(255) = NULL,
@NFe bit = NULL,
@NCaixa int = NULL,
@NECF int = NULL,
@NFechamento float = NULL,
@NLoja int = NULL,
@NSerieECF varchar(255) = NULL,
@NomeAdquirente varchar(255) = NULL,
@nomeSetorVenda varchar(255) = NULL,
@Num_Cupom float = NULL,
@OrdemAplicacaoDesconto_Acrescimo varchar(255) = NULL,
@PED bit = NULL,
@Período int = NULL,
@Protocolo_NFe varchar(255) = NULL,
@Seguro decimal(18,4) = NULL,
@Sangria bit = NULL,
@SimboloReferente varchar(255) = NULL,
@SubtotalDocumento decimal(18,4) = NULL,
@Suprimento bit = NULL,
@TaxaServico decimal(18,4) = NULL,
@Tipo_Emissao bit = NULL,
@TipoAcrescimo varchar(255) = NULL,
@TipoDesconto varchar(255) = NULL,
@TipoNota int = NULL,
@TotalDocumento decimal(18,4) = NULL,
@ValorCOFINS decimal(18,4) = NULL,
@ValorICMS decimal(18,4) = NULL,
@ValorPIS decimal(18,4) = NULL,
@Tipo_Destinatario int = NULL,
@Loja_Destinatario int = NULL,
@Dinheiro decimal(18,4) = NULL,
@Cheque decimal(18,4) = NULL,
@Cartao decimal(18,4) = NULL,
@Ticket decimal(18,4) = NULL,
@ContraVale decimal(18,4) = NULL,
@Assinada decimal(18,4) = NULL,
@Cortesia decimal(18,4) = NULL,
@GuidVenda varchar(50) = NULL
AS
INSERT INTO [ECF Log Local] ([Acrescimo Subtotal], [BCICMS], [Frete], [DESCONTO SUBTOTAL], [Cod_Inf_Compl], [Desc_Obs_Vinculada], [codigo_cliente], [codigo_fornecedor], [CPF/CNPJ], [loja_cliente], [Nat_OP], [coo], [Num_Serie_NF], [Cancelado], [Cancelamento Acrescimo], [CCF], [CDC], [chave_nfe], [cnfm], [cupom fiscal], [DataCaixa], [DATA MOVIMENTO], [Data/Hora Emissao], [Emitido], [flgRateioRealizado], [GNF], [GravaremMoviment], [GRG], [GuidNFe], [Justificativa_Cancelamento], [nf-e], [nº caixa], [Nº ECF], [NFechamento], [Nº Loja], [Nº Serie ECF], [Nome Adquirente], [nomeSetorVenda], [num_cupom], [Ordem Aplicacao Desconto/Acrescimo], [PED], [Período], [Protocolo_NFe], [Seguro], [Sangria], [SimboloReferente], [SUBTOTAL DOCUMENTO], [Suprimento], [TaxaServico], [Tipo_Emissao], [Tipo Acrescimo], [Tipo Desconto], [TipoNota], [Total Documento], [ValorCOFINS], [ValorICMS], [ValorPIS], [Tipo_Destinatario], [Loja_Destinatario], [Dinheiro], [Cheque], [Cartao], [Ticket], [Contra Vale], [Assinada], [Cortesia], [GuidVenda]) VALUES (@AcrescimoSubtotal, @BCICMS, @Frete, @DescontoSubtotal, @Cod_Inf_Compl, @Desc_Obs_Vinculada, @codigo_cliente, @codigo_fornecedor, @CPF_CNPJ, @loja_cliente, @Nat_OP, @COO, @Num_Serie_NF, @Cancelado, @CancelamentoAcrescimo, @CCF, @CDC, @chave_nfe, @CNFM, @CupomFiscal, @DataCaixa, @DataMovimento, @Data_HoraEmissao, @Emitido, @flgRateioRealizado, @GNF, @GravaremMoviment, @GRG, @GuidNfe, @Justificativa_Cancelamento, @NFe, @NCaixa, @NECF, @NFechamento, @NLoja, @NSerieECF, @NomeAdquirente, @nomeSetorVenda, @Num_Cupom, @OrdemAplicacaoDesconto_Acrescimo, @PED, @Período, @Protocolo_NFe, @Seguro, @Sangria, @SimboloReferente, @SubtotalDocumento, @Suprimento, @TaxaServico, @Tipo_Emissao, @TipoAcrescimo, @TipoDesconto, @TipoNota, @TotalDocumento, @ValorCOFINS, @ValorICMS, @ValorPIS, @Tipo_Destinatario, @Loja_Destinatario, @Dinheiro, @Cheque, @Cartao, @Ticket, @ContraVale, @Assinada, @Cortesia, @GuidVenda)
GO
CREATE PROCEDURE [P_OBTER_CST_VENDA]
AS
-- the NF-e's CSTs: rows with their code (origin and CST) and rules
SELECT * FROM [CST] WHERE [Codigo] IS NOT NULL ORDER BY [Codigo]
GO
CREATE PROCEDURE [p_Obter_Loja_Por_ID]
@LOJA int = NULL
AS
SELECT * FROM [Lojas] WHERE (@LOJA IS NULL OR [Código Loja] = @LOJA)
GO
CREATE PROCEDURE [Pagamento_Seleciona_Cartoes_Credito]
@Loja int = NULL,
@CodigoCartao varchar(20) = NULL
AS
-- @CodigoCartao '': every card of the store
SELECT * FROM [Cartões Crédito]
WHERE [Loja] = @Loja AND (ISNULL(@CodigoCartao, '') = '' OR [Código Cartão] = @CodigoCartao)
ORDER BY [Nome Cartão]
GO
CREATE PROCEDURE [Pagamento_Seleciona_Tickets]
@Loja int = NULL,
@CodigoTicket varchar(20) = NULL
AS
-- @CodigoTicket '': every ticket of the store
SELECT * FROM [Tickets]
WHERE [Loja] = @Loja AND (ISNULL(@CodigoTicket, '') = '' OR [Código Ticket] = @CodigoTicket)
ORDER BY [Nome Ticket]
GO
CREATE PROCEDURE [Pedido_Compra_Busca_NF]
@NF varchar(100) = NULL,
@SerieNF varchar(100) = NULL,
@FornNF varchar(100) = NULL,
@Pedido int = NULL
AS
SELECT TOP 1 [Loja], [Nº Pedido] FROM [Pedidos Compras Entregues]
WHERE [NF] = @NF AND [Serie NF] = @SerieNF
  AND ([Fornecedor] = @FornNF OR [CGC Fornecedor] = @FornNF OR CONVERT(varchar(100), [Código Fonrnecedor]) = @FornNF)
  AND ISNULL([Nº Pedido], 0) <> ISNULL(@Pedido, 0) AND ISNULL([Deletado], 0) = 0
GO
CREATE PROCEDURE [Pedido_Compra_Edita]
@Pedido int = NULL,
@Loja int = NULL,
@Entrega datetime = NULL,
@Fornecedor varchar(100) = NULL,
@NF varchar(100) = NULL,
@Emissao datetime = NULL,
@codFornecedor int = NULL,
@FornCNPJ varchar(100) = NULL,
@FornIE varchar(20) = NULL,
@FornUF varchar(50) = NULL,
@ModeloNF varchar(100) = NULL,
@SerieNF varchar(100) = NULL,
@Frete decimal(18,4) = NULL,
@Transportadora varchar(100) = NULL,
@TranspCNPJ varchar(20) = NULL,
@TranspUF varchar(2) = NULL,
@Placa varchar(100) = NULL,
@ModeloNFInformado varchar(100) = NULL
AS
-- unused: @ModeloNFInformado (the entry keeps the fiscal model code, @ModeloNF, that the caller derives from it)
UPDATE [Pedidos Compras Entregues] SET [Data Entrega] = @Entrega, [Fornecedor] = @Fornecedor, [NF] = @NF, [Data Emissão] = @Emissao,
  [Código Fonrnecedor] = @codFornecedor, [CGC Fornecedor] = @FornCNPJ, [Inscrição Estadual] = @FornIE, [Estado] = @FornUF,
  [Modelo NF] = @ModeloNF, [Serie NF] = @SerieNF, [Frete por Conta] = @Frete, [Transportadora] = @Transportadora,
  [CGC Transportadora] = @TranspCNPJ, [Estado Transportadora] = @TranspUF, [Placa Veiculo] = @Placa
WHERE [Nº Pedido] = @Pedido AND [Loja] = @Loja
GO
CREATE PROCEDURE [PEDIDO_EXCLUIR_ITEM]
@ID_PEDIDO int = NULL,
@ID_LOJA int = NULL,
@SEQ_ITEM_PEDIDO int = NULL,
@ID_PRODUTO float = NULL,
@QUANTIDADE decimal(18,4) = NULL,
@Baixar_Estoque_OnLine bit = NULL,
@ESTOQUE_ONLINE bit = NULL
AS
UPDATE [pedido_item] SET [STATUS] = 1, [DT_ATUALIZACAO] = GETDATE()
WHERE [ID_PEDIDO] = @ID_PEDIDO AND [ID_LOJA] = @ID_LOJA AND [SEQ_ITEM_PEDIDO] = @SEQ_ITEM_PEDIDO AND [ID_PRODUTO] = @ID_PRODUTO
IF @Baixar_Estoque_OnLine = 1 AND @ESTOQUE_ONLINE = 1
    UPDATE [Estoque] SET [Quantidade Estoque] = ISNULL([Quantidade Estoque], 0) + @QUANTIDADE WHERE [Código Produto] = @ID_PRODUTO AND [Loja] = @ID_LOJA
SELECT @SEQ_ITEM_PEDIDO AS [SEQ_ITEM_PEDIDO]
GO
CREATE PROCEDURE [PEDIDO_HISTORICO_Listar]
@ID_PEDIDO int = NULL,
@ID_LOJA int = NULL
AS
-- the order's status change: from which status to which, when and by whom
SELECT [ID_PEDIDO], [ID_LOJA], [STATUS_INICIAL], [STATUS_FINAL], [DT_ALTERACAO], [OPERADOR], [GuidVenda]
FROM [pedido]
WHERE [ID_PEDIDO] = @ID_PEDIDO AND [ID_LOJA] = @ID_LOJA AND [SEQ_ITEM_PEDIDO] IS NULL AND [ID_IDENT] IS NULL AND [ID_PAGAMENTO] IS NULL
  AND [STATUS_FINAL] IS NOT NULL
GO
CREATE PROCEDURE [PEDIDO_INSERT]
@ID_LOJA int = NULL,
@ID_CLIENTE int = NULL,
@STATUS int = NULL,
@ID_ORCAMENTO int = NULL,
@ID_PEDIDO_ORIGEM int = NULL,
@DT_ENTREGA datetime = NULL,
@ENT_CEP varchar(10) = NULL,
@ENT_LOGRADOURO varchar(100) = NULL,
@ENT_BAIRRO varchar(100) = NULL,
@ENT_NUMERO varchar(100) = NULL,
@ENT_COMPLEMENTO varchar(255) = NULL,
@ENT_CIDADE varchar(100) = NULL,
@ENT_UF varchar(100) = NULL,
@OBSERVACAO varchar(255) = NULL,
@DT_RETORNO_PREVISTO datetime = NULL,
@OPERADOR varchar(100) = NULL,
@FLG_RETIRADA int = NULL,
@GuidVenda varchar(50) = NULL
AS
DECLARE @ID_PEDIDO int
SELECT @ID_PEDIDO = ISNULL(MAX([ID_PEDIDO]), 0) + 1 FROM [pedido] WHERE [ID_LOJA] = @ID_LOJA
INSERT INTO [pedido] ([ID_PEDIDO], [ID_LOJA], [Loja], [Código Loja], [ID_CLIENTE], [Código Cliente], [NM_CLIENTE], [DOCUMENTO_CLIENTE],
  [DDD_TELEFONE_CLIENTE], [TELEFONE_CLIENTE], [DDD_CELULAR], [TELEFONE_CELULAR], [DDD_COMERCIAL], [TELEFONE_COMERCIAL],
  [STATUS], [STATUS_FINAL], [ID_ORCAMENTO], [ID_PEDIDO_ORIGEM], [DT_ENTREGA], [ENT_CEP], [ENT_LOGRADOURO], [ENT_BAIRRO], [ENT_NUMERO],
  [ENT_COMPLEMENTO], [ENT_CIDADE], [ENT_UF], [OBSERVACAO], [DT_RETORNO_PREVISTO], [OPERADOR], [FLG_RETIRADA], [GuidVenda],
  [TOTAL_MERCADORIAS], [Subtotal], [DESPESA_SERVICO], [Desconto], [TOTAL], [FATURA_DATA_ATUAL], [FLG_ECF], [DT_CRIACAO], [DT_ATUALIZACAO], [DT_ALTERACAO])
SELECT @ID_PEDIDO, @ID_LOJA, @ID_LOJA, @ID_LOJA, @ID_CLIENTE, @ID_CLIENTE, c.[Nome Cliente], ISNULL(c.[CPF], c.[CGC]),
  c.[DDD], c.[Telefone], c.[DDD_Celular], c.[Telefone_Celular], c.[DDD_Comercial], c.[Telefone_comercial],
  @STATUS, @STATUS, @ID_ORCAMENTO, @ID_PEDIDO_ORIGEM, @DT_ENTREGA, @ENT_CEP, @ENT_LOGRADOURO, @ENT_BAIRRO, @ENT_NUMERO,
  @ENT_COMPLEMENTO, @ENT_CIDADE, @ENT_UF, @OBSERVACAO, @DT_RETORNO_PREVISTO, @OPERADOR, CASE WHEN ISNULL(@FLG_RETIRADA, 0) <> 0 THEN 1 ELSE 0 END, @GuidVenda,
  0, 0, 0, 0, 0, 0, 0, GETDATE(), GETDATE(), GETDATE()
FROM (SELECT 1 AS [um]) u LEFT JOIN [Clientes] c ON c.[Código Cliente] = @ID_CLIENTE AND c.[Loja] = @ID_LOJA
-- the order is issued as a DAV (DAV_EMITIDOS) in the customer's name, as a quote is
DECLARE @NumeroDAV int
SELECT @NumeroDAV = ISNULL(MAX([id_dav]), 0) + 1 FROM [DAV_EMITIDOS]
INSERT INTO [DAV_EMITIDOS] ([id_dav], [ID_REFERENCIA], [NM_ADQUIRENTE])
SELECT @NumeroDAV, @ID_PEDIDO, MAX([Nome Cliente]) FROM [Clientes] WHERE [Código Cliente] = @ID_CLIENTE AND [Loja] = @ID_LOJA
UPDATE [pedido] SET [ID_DAV] = @NumeroDAV WHERE [ID_PEDIDO] = @ID_PEDIDO AND [ID_LOJA] = @ID_LOJA
SELECT @ID_PEDIDO AS [ID_PEDIDO]
GO
CREATE PROCEDURE [PEDIDO_ITEM_ESTOQUE]
@NumeroFechamento int = NULL,
@Loja int = NULL
AS
UPDATE [pedido_item] SET [BAIXOU_ESTOQUE] = 1, [Nº Fechamento] = @NumeroFechamento
WHERE [ID_LOJA] = @Loja AND ISNULL([BAIXOU_ESTOQUE], 0) = 0 AND ISNULL([STATUS], 0) = 0
  AND [ID_PEDIDO] IN (SELECT p.[ID_PEDIDO] FROM [pedido] p WHERE p.[ID_LOJA] = @Loja AND p.[Nº Fechamento] = @NumeroFechamento)
GO
CREATE PROCEDURE [PEDIDO_ITEM_INSERT]
@ID_PEDIDO int = NULL,
@ID_LOJA int = NULL,
@ID_PRODUTO float = NULL,
@QUANTIDADE decimal(18,4) = NULL,
@DESCONTO_ITEM decimal(18,4) = NULL,
@DescontoSocioTorcedor decimal(18,4) = NULL,
@OPERADOR varchar(100) = NULL,
@ID_TIPO_NOTA int = NULL,
@Baixar_Estoque_OnLine bit = NULL,
@ESTOQUE_ONLINE bit = NULL,
@GuidNfe varchar(50) = NULL,
@GuidVenda varchar(50) = NULL
AS
DECLARE @SEQ int, @Baixa bit
SELECT @SEQ = ISNULL(MAX([SEQ_ITEM_PEDIDO]), 0) + 1 FROM [pedido_item] WHERE [ID_PEDIDO] = @ID_PEDIDO AND [ID_LOJA] = @ID_LOJA
SET @Baixa = CASE WHEN @Baixar_Estoque_OnLine = 1 AND @ESTOQUE_ONLINE = 1 THEN 1 ELSE 0 END
INSERT INTO [pedido_item] ([ID_PEDIDO], [ID_LOJA], [Loja], [Código Loja], [SEQ_ITEM_PEDIDO], [ID_PRODUTO], [Código Produto], [ID_PRODUTO_IMPRESSAO], [NM_PRODUTO], [nome produto],
  [Quantidade], [PRECO], [DESCONTO_ITEM], [DESCONTO_PEDIDO], [DescontoSocioTorcedor], [SUBTOTAL], [TOTAL], [ID_TIPO_NOTA], [STATUS],
  [PERMITE_NUMIDENTIFICACAO], [BAIXOU_ESTOQUE], [ESTOQUE ONLINE], [OPERADOR], [GuidNfe], [GuidVenda], [DT_CRIACAO], [DT_ATUALIZACAO])
SELECT @ID_PEDIDO, @ID_LOJA, @ID_LOJA, @ID_LOJA, @SEQ, @ID_PRODUTO, @ID_PRODUTO, @ID_PRODUTO, e.[Nome Produto], e.[Nome Produto],
  @QUANTIDADE, ISNULL(e.[Preço Venda], 0), ISNULL(@DESCONTO_ITEM, 0), 0, ISNULL(@DescontoSocioTorcedor, 0),
  @QUANTIDADE * ISNULL(e.[Preço Venda], 0), @QUANTIDADE * ISNULL(e.[Preço Venda], 0) - ISNULL(@DESCONTO_ITEM, 0) - ISNULL(@DescontoSocioTorcedor, 0),
  @ID_TIPO_NOTA, 0, ISNULL(e.[PERMITE_NUMIDENTIFICACAO], 0), @Baixa, ISNULL(@ESTOQUE_ONLINE, 0), @OPERADOR, @GuidNfe, @GuidVenda, GETDATE(), GETDATE()
FROM (SELECT 1 AS [um]) u LEFT JOIN [Estoque] e ON e.[Código Produto] = @ID_PRODUTO AND e.[Loja] = @ID_LOJA
IF @Baixa = 1
    UPDATE [Estoque] SET [Quantidade Estoque] = ISNULL([Quantidade Estoque], 0) - @QUANTIDADE WHERE [Código Produto] = @ID_PRODUTO AND [Loja] = @ID_LOJA
SELECT @SEQ AS [SEQ_ITEM_PEDIDO]
GO
CREATE PROCEDURE [PEDIDO_ITEM_Listar]
@ID_PEDIDO int = NULL,
@ID_LOJA int = NULL,
@SERVICO bit = 0,
@IDENTIFICADORES bit = 0
AS
SELECT i.* FROM [pedido_item] i
LEFT JOIN [Estoque] e ON e.[Código Produto] = i.[ID_PRODUTO] AND e.[Loja] = i.[ID_LOJA]
WHERE i.[ID_PEDIDO] = @ID_PEDIDO AND i.[ID_LOJA] = @ID_LOJA
  AND (ISNULL(@SERVICO, 0) = 0 OR e.[TIPO_ITEM] = '09')
  AND (ISNULL(@IDENTIFICADORES, 0) = 0 OR ISNULL(i.[PERMITE_NUMIDENTIFICACAO], 0) = 1)
ORDER BY i.[SEQ_ITEM_PEDIDO]
GO
CREATE PROCEDURE [PEDIDO_Listar]
@ID_PEDIDO int = NULL,
@ID_DAV int = NULL,
@ID_LOJA int = NULL,
@NR_CUPOM int = NULL
AS
-- an order's header by its number or its DAV in the store, or the order a receipt (@NR_CUPOM) was issued for
SELECT * FROM [pedido]
WHERE [SEQ_ITEM_PEDIDO] IS NULL AND [ID_IDENT] IS NULL AND [ID_PAGAMENTO] IS NULL
  AND ((@NR_CUPOM IS NOT NULL AND [Nº Cupom] = @NR_CUPOM AND (@ID_LOJA IS NULL OR [ID_LOJA] = @ID_LOJA))
    OR (@NR_CUPOM IS NULL AND [ID_LOJA] = @ID_LOJA
        AND ((@ID_PEDIDO IS NOT NULL AND [ID_PEDIDO] = @ID_PEDIDO) OR (@ID_PEDIDO IS NULL AND [ID_DAV] = @ID_DAV))))
GO
CREATE PROCEDURE [PEDIDO_LISTAR_ITENS_BAIXA_ESTOQUE]
@Loja int = NULL,
@NumeroFechamento int = NULL
AS
SELECT i.[ID_PEDIDO], i.[SEQ_ITEM_PEDIDO], i.[Código Produto], i.[Quantidade], i.[Nº Terminal], i.[Local Impressão]
FROM [pedido_item] i
INNER JOIN [pedido] p ON p.[ID_PEDIDO] = i.[ID_PEDIDO] AND p.[ID_LOJA] = i.[ID_LOJA]
WHERE i.[ID_LOJA] = @Loja AND p.[Nº Fechamento] = @NumeroFechamento
  AND ISNULL(i.[BAIXOU_ESTOQUE], 0) = 0 AND ISNULL(i.[STATUS], 0) = 0
GO
CREATE PROCEDURE [PEDIDO_LISTAR_ITENS_PAGAMENTO]
@Mesa int = NULL
AS
SELECT * FROM [pedido] WHERE (@Mesa IS NULL OR [Mesa] = @Mesa)
GO
CREATE PROCEDURE [PEDIDO_NF_Inserir]
@ID_PEDIDO int = NULL,
@Código_Loja int = NULL,
@NUMERO_NF int = NULL,
@ID_TIPO_NOTA int = NULL,
@OPERADOR varchar(100) = NULL,
@GuidNfe varchar(50) = NULL,
@GuidVenda varchar(50) = NULL
AS
INSERT INTO [pedido_nf] ([ID_PEDIDO], [Código Loja], [NUMERO_NF], [ID_TIPO_NOTA], [OPERADOR], [GuidNfe], [GuidVenda], [DT_ATUALIZACAO])
VALUES (@ID_PEDIDO, @Código_Loja, @NUMERO_NF, @ID_TIPO_NOTA, @OPERADOR, @GuidNfe, @GuidVenda, GETDATE())
GO
CREATE PROCEDURE [PEDIDO_NF_Listar]
@ID_PEDIDO int = NULL,
@ID_LOJA int = NULL
AS
SELECT * FROM [pedido_nf] WHERE [ID_PEDIDO] = @ID_PEDIDO AND [Código Loja] = @ID_LOJA
GO
CREATE PROCEDURE [PEDIDO_NUMIDENT_Existe]
@ID_IDENT int = NULL
AS
SELECT * FROM [pedido] WHERE (@ID_IDENT IS NULL OR [ID_IDENT] = @ID_IDENT)
GO
CREATE PROCEDURE [PEDIDO_PAGAMENTO_Inserir]
@ID_PEDIDO int = NULL,
@ID_LOJA int = NULL,
@FORMA int = NULL,
@VALOR decimal(18,4) = NULL,
@TP_CARTAO varchar(100) = NULL,
@GuidVenda varchar(50) = NULL
AS
-- one payment line of the order (numbered within it)
DECLARE @ID_PAGAMENTO int
SELECT @ID_PAGAMENTO = ISNULL(MAX([ID_PAGAMENTO]), 0) + 1 FROM [pedido] WHERE [ID_PEDIDO] = @ID_PEDIDO AND [ID_LOJA] = @ID_LOJA
INSERT INTO [pedido] ([ID_PEDIDO], [ID_LOJA], [Código Loja], [ID_PAGAMENTO], [FORMA], [VALOR], [TP_CARTAO], [GuidVenda], [DT_ATUALIZACAO])
VALUES (@ID_PEDIDO, @ID_LOJA, @ID_LOJA, @ID_PAGAMENTO, @FORMA, @VALOR, @TP_CARTAO, @GuidVenda, GETDATE())
GO
CREATE PROCEDURE [PEDIDO_PAGAMENTO_Listar]
@ID_PEDIDO int = NULL,
@ID_LOJA int = NULL
AS
SELECT [ID_PEDIDO], [ID_LOJA], [ID_PAGAMENTO], [FORMA], [VALOR], [TP_CARTAO], [TIPO], [GuidVenda]
FROM [pedido]
WHERE [ID_PEDIDO] = @ID_PEDIDO AND [ID_LOJA] = @ID_LOJA AND [ID_PAGAMENTO] IS NOT NULL
ORDER BY [ID_PAGAMENTO]
GO
CREATE PROCEDURE [PEDIDO_PRODUTOIDENT_DELETE]
@ID_PEDIDO int = NULL,
@Loja int = NULL,
@SEQ_ITEM_PEDIDO int = NULL,
@ID_IDENT int = NULL
AS
DELETE FROM [pedido] WHERE [ID_PEDIDO] = @ID_PEDIDO AND [Loja] = @Loja AND [SEQ_ITEM_PEDIDO] = @SEQ_ITEM_PEDIDO AND [ID_IDENT] = @ID_IDENT
GO
CREATE PROCEDURE [PEDIDO_PRODUTOIDENT_INSERT]
@ID_PEDIDO int = NULL,
@Loja int = NULL,
@SEQ_ITEM_PEDIDO int = NULL,
@ID_IDENT int = NULL,
@GuidNfe varchar(255) = NULL,
@GuidVenda varchar(255) = NULL
AS
INSERT INTO [pedido] ([ID_PEDIDO], [Loja], [SEQ_ITEM_PEDIDO], [ID_IDENT], [GuidNfe], [GuidVenda]) VALUES (@ID_PEDIDO, @Loja, @SEQ_ITEM_PEDIDO, @ID_IDENT, @GuidNfe, @GuidVenda)
GO
CREATE PROCEDURE [PEDIDO_PRODUTOIDENT_SELECT]
@ID_PEDIDO int = NULL,
@Loja int = NULL
AS
SELECT * FROM [pedido] WHERE (@ID_PEDIDO IS NULL OR [ID_PEDIDO] = @ID_PEDIDO) AND (@Loja IS NULL OR [Loja] = @Loja)
GO
CREATE PROCEDURE [PEDIDO_RETORNO_ESTOQUE_BAIXADO]
@Código int = NULL,
@Código_Loja int = NULL
AS
SELECT * FROM [pedido] WHERE (@Código IS NULL OR [Código] = @Código) AND (@Código_Loja IS NULL OR [Código Loja] = @Código_Loja)
GO
CREATE PROCEDURE [Pedido_Seleciona_Pontos_Impressao]
@Mesa int = NULL,
@Terminal int = NULL,
@Cozinha varchar(100) = NULL,
@Copa varchar(100) = NULL,
@Copa2 varchar(100) = NULL,
@Copa3 varchar(100) = NULL,
@Bar varchar(100) = NULL,
@Encerrado bit = NULL,
@Copa4 varchar(100) = NULL,
@Copa5 varchar(100) = NULL,
@Copa6 varchar(100) = NULL,
@Copa7 varchar(100) = NULL,
@Copa8 varchar(100) = NULL,
@Copa9 varchar(100) = NULL,
@Copa10 varchar(100) = NULL
AS
SELECT DISTINCT [Local Impressão] FROM [Movimentação]
WHERE [MESA] = @Mesa AND [Terminal] = @Terminal AND ISNULL([Encerrado], 0) = ISNULL(@Encerrado, 0) AND ISNULL([Impresso], 0) = 0
  AND [Local Impressão] IN (@Cozinha, @Copa, @Copa2, @Copa3, @Bar, @Copa4, @Copa5, @Copa6, @Copa7, @Copa8, @Copa9, @Copa10)
GO
CREATE PROCEDURE [PEDIDO_SUBTOTAIS]
@Código int = NULL,
@Código_Loja int = NULL
AS
SELECT * FROM [pedido] WHERE (@Código IS NULL OR [Código] = @Código) AND (@Código_Loja IS NULL OR [Código Loja] = @Código_Loja)
GO
CREATE PROCEDURE [PEDIDO_TOTAIS]
@ID_PEDIDO int = NULL,
@ID_LOJA int = NULL,
@FLG_RETIRADA bit = NULL,
@TIPO_DESPESA int = NULL
AS
-- the order's totals from its active items, with the store's delivery fee unless it is picked up:
-- @TIPO_DESPESA 1 the fee is a percentage of the goods, 2 a fixed value, any other none
DECLARE @Mercadorias decimal(18,4), @Desconto decimal(18,4), @Quantidade decimal(18,4), @Taxa decimal(18,4), @Despesa decimal(18,4)
SELECT @Mercadorias = ISNULL(SUM([SUBTOTAL]), 0), @Desconto = ISNULL(SUM(ISNULL([DESCONTO_ITEM], 0) + ISNULL([DESCONTO_PEDIDO], 0) + ISNULL([DescontoSocioTorcedor], 0)), 0),
       @Quantidade = ISNULL(SUM([Quantidade]), 0)
FROM [pedido_item] WHERE [ID_PEDIDO] = @ID_PEDIDO AND [ID_LOJA] = @ID_LOJA AND ISNULL([STATUS], 0) = 0
SELECT TOP 1 @Taxa = CONVERT(decimal(18,4), ISNULL(NULLIF([Taxa Entrega], ''), '0')) FROM [Configurações Entrega]
SET @Despesa = CASE WHEN ISNULL(@FLG_RETIRADA, 0) = 1 THEN 0
                    WHEN @TIPO_DESPESA = 1 THEN ROUND((@Mercadorias - @Desconto) * ISNULL(@Taxa, 0) / 100, 2)
                    WHEN @TIPO_DESPESA = 2 THEN ISNULL(@Taxa, 0)
                    ELSE 0 END
UPDATE [pedido] SET [TOTAL_MERCADORIAS] = @Mercadorias, [Subtotal] = @Mercadorias - @Desconto, [Desconto] = @Desconto,
  [DESPESA_SERVICO] = @Despesa, [TOTAL] = @Mercadorias - @Desconto + @Despesa, [FLG_RETIRADA] = ISNULL(@FLG_RETIRADA, 0), [DT_ATUALIZACAO] = GETDATE()
WHERE [ID_PEDIDO] = @ID_PEDIDO AND [ID_LOJA] = @ID_LOJA AND [SEQ_ITEM_PEDIDO] IS NULL AND [ID_IDENT] IS NULL AND [ID_PAGAMENTO] IS NULL
SELECT [TOTAL_MERCADORIAS], [Subtotal] AS [SUBTOTAL], [Desconto] AS [DESCONTO], [DESPESA_SERVICO], [TOTAL]
FROM [pedido] WHERE [ID_PEDIDO] = @ID_PEDIDO AND [ID_LOJA] = @ID_LOJA AND [SEQ_ITEM_PEDIDO] IS NULL AND [ID_IDENT] IS NULL AND [ID_PAGAMENTO] IS NULL
GO
CREATE PROCEDURE [PEDIDO_TOTAIS_PAGAMENTO]
@Código int = NULL,
@Código_Loja int = NULL
AS
SELECT * FROM [pedido] WHERE (@Código IS NULL OR [Código] = @Código) AND (@Código_Loja IS NULL OR [Código Loja] = @Código_Loja)
GO
CREATE PROCEDURE [PEDIDO_TROCAR_STATUS]
@ID_PEDIDO int = NULL,
@ID_LOJA int = NULL,
@OPERADOR varchar(100) = NULL,
@STATUS int = NULL,
@GuidVenda varchar(50) = NULL
AS
UPDATE [pedido] SET [STATUS_INICIAL] = [STATUS], [STATUS_FINAL] = @STATUS, [STATUS] = @STATUS, [OPERADOR] = @OPERADOR,
  [GuidVenda] = ISNULL(@GuidVenda, [GuidVenda]), [DT_ALTERACAO] = GETDATE(), [DT_ATUALIZACAO] = GETDATE()
WHERE [ID_PEDIDO] = @ID_PEDIDO AND [ID_LOJA] = @ID_LOJA AND [SEQ_ITEM_PEDIDO] IS NULL AND [ID_IDENT] IS NULL AND [ID_PAGAMENTO] IS NULL
SELECT [Contador] FROM [pedido] WHERE [ID_PEDIDO] = @ID_PEDIDO AND [ID_LOJA] = @ID_LOJA AND [SEQ_ITEM_PEDIDO] IS NULL AND [ID_IDENT] IS NULL AND [ID_PAGAMENTO] IS NULL
GO
CREATE PROCEDURE [PedidoEntregueGeraNumero]
@Guid varchar(50) = NULL
AS
-- a new delivered-order number, handed to the request @Guid
INSERT INTO [Pedido Entregue Numeros] ([Guid], [Data]) VALUES (@Guid, GETDATE())
SELECT [Número Pedido Entregue] FROM [Pedido Entregue Numeros] WHERE [Guid] = @Guid
GO
CREATE PROCEDURE [PEDIDOITEM_DESCONTO_UPDATE]
@Código int = NULL,
@Loja int = NULL,
@SEQ_ITEM_PEDIDO int = NULL,
@DESCONTO_PEDIDO decimal(18,4) = NULL
AS
UPDATE [pedido_item] SET [SEQ_ITEM_PEDIDO] = @SEQ_ITEM_PEDIDO, [DESCONTO_PEDIDO] = @DESCONTO_PEDIDO WHERE [Código] = @Código AND [Loja] = @Loja
GO
CREATE PROCEDURE [PEDIDOITEM_IDENTIFICADOR_DELETE]
@ID_PEDIDO varchar(50) = NULL,
@Código_Loja int = NULL
AS
DELETE FROM [PEDIDOITEM_IDENTIFICADOR] WHERE [ID_PEDIDO] = @ID_PEDIDO AND [Código Loja] = @Código_Loja
GO
CREATE PROCEDURE [Pedidos_Cancelados_Central_Entrega_Insert]
@Mesa int = NULL,
@Contador int = NULL,
@Motivo varchar(255) = NULL,
@Operador varchar(100) = NULL,
@Loja int = NULL,
@DtHoraExclusao datetime = NULL,
@Encerrado bit = NULL,
@Cupom int = NULL
AS
-- without the order's coupon, the central's coupon of the table's items is taken
INSERT INTO [Pedidos Cancelados Central Entrega] ([Cupom], [Loja Destino], [Contador Inteiro], [Motivo], [Operador], [Data/Hora Exclusao])
VALUES (ISNULL(NULLIF(@Cupom, 0), (SELECT TOP 1 [Nº Cupom Entrega central] FROM [Movimentação] WHERE [MESA] = @Mesa AND ISNULL([Encerrado], 0) = ISNULL(@Encerrado, 0) AND [Contador Inteiros] = @Contador)),
        @Loja, @Contador, @Motivo, @Operador, @DtHoraExclusao)
GO
CREATE PROCEDURE [Pedidos_Compras_Encomendado]
@CodigoProduto float = NULL,
@Loja int = NULL,
@Quantidade decimal(18,4) = NULL
AS
UPDATE [Estoque] SET [Encomendado] = ISNULL([Encomendado], 0) + @Quantidade WHERE [Código Produto] = @CodigoProduto AND [Loja] = @Loja
GO
CREATE PROCEDURE [Pedidos_Compras_Entregues_Insert_01_30]
@Pedido int = NULL,
@DataEntrada datetime = NULL,
@DataPedido datetime = NULL,
@CodigoProduto float = NULL,
@Quantidade decimal(18,4) = NULL,
@Fornecedor varchar(100) = NULL,
@Preco decimal(18,4) = NULL,
@Valor decimal(18,4) = NULL,
@Bonificado bit = NULL,
@AliquotaICMSNota decimal(18,4) = NULL,
@Desconto decimal(18,4) = NULL,
@Acrescimo decimal(18,4) = NULL,
@Frete decimal(18,4) = NULL,
@ValorICMS decimal(18,4) = NULL,
@NotaFiscal varchar(100) = NULL,
@Terminal int = NULL,
@Loja int = NULL,
@CodigoLogin int = NULL,
@Cancelado bit = NULL,
@RefPedido int = NULL,
@Grupo varchar(100) = NULL,
@Subgrupo varchar(100) = NULL,
@DataVencimento datetime = NULL,
@DataEmissao datetime = NULL,
@DataAlteracao datetime = NULL,
@CFOP varchar(10) = NULL,
@CST varchar(10) = NULL,
@CSOSN bit = NULL,
@AliquotaICMS decimal(18,4) = NULL,
@ValorIPI decimal(18,4) = NULL,
@IPI decimal(18,4) = NULL,
@CodigoFornecedor int = NULL,
@CNPJFornecedor varchar(100) = NULL,
@InscricaoFornecedor varchar(20) = NULL,
@EstadoFornecedor varchar(50) = NULL,
@ModeloNota varchar(100) = NULL,
@SerieNota varchar(100) = NULL,
@BaseCalculoICMS decimal(18,4) = NULL,
@BaseCalculoICMSST decimal(18,4) = NULL,
@ICMSST decimal(18,4) = NULL,
@CustoProduto decimal(18,4) = NULL,
@ValorTotalNF decimal(18,4) = NULL,
@Seguro decimal(18,4) = NULL,
@FretePorConta decimal(18,4) = NULL,
@Transportadora varchar(100) = NULL,
@CNPJTransportadora varchar(20) = NULL,
@EstadoTransportadora varchar(2) = NULL,
@PlacaVeiculo varchar(100) = NULL,
@EntraEstoque bit = NULL,
@TributoCompra varchar(100) = NULL,
@PlanoContas varchar(100) = NULL,
@PlanoContas2 varchar(100) = NULL,
@Percentual decimal(18,4) = NULL,
@DividirPor varchar(100) = NULL,
@Situacao varchar(100) = NULL,
@ModeloXML varchar(10) = NULL,
@ChaveNFe varchar(60) = NULL,
@CstPis varchar(10) = NULL,
@TipoCalculoPis varchar(20) = NULL,
@AliquotaPercentualPis decimal(18,4) = NULL,
@AliquotaValorPis decimal(18,4) = NULL,
@BaseCalculoPis decimal(18,4) = NULL,
@ValorPis decimal(18,4) = NULL,
@CstCofins varchar(10) = NULL,
@TipoCalculoCofins varchar(20) = NULL,
@AliquotaPercentualCofins decimal(18,4) = NULL,
@AliquotaValorCofins decimal(18,4) = NULL,
@BaseCalculoCofins decimal(18,4) = NULL,
@ValorCofins decimal(18,4) = NULL
AS
INSERT INTO [Pedidos Compras Entregues] ([Nº Pedido], [Data Entrega], [Data Pedido], [CÓDIGO PRODUTO], [Quantidade Entregue], [Fornecedor], [Preço Compra], [Valor], [Bonificado], [ICMS Aliquota Nota], [Desconto], [Acrescimo], [Frete], [Valor ICMS], [NF], [Nº Terminal], [Loja], [Código Login], [Deletado], [Ref Pedido], [Grupo], [Subgrupo], [Data Vencimento], [Data Emissão], [Data], [CFOP], [CST], [CSOSN], [Aliquota ICMS], [Valor IPI], [IPI], [Código Fonrnecedor], [CGC Fornecedor], [Inscrição Estadual], [Estado], [Modelo NF], [Serie NF], [Base Calculo ICMS], [Base Calculo ICMS ST], [ICMS ST], [Custo Produto], [Valor Total NF], [Seguro], [Frete por Conta], [Transportadora], [CGC Transportadora], [Estado Transportadora], [Placa Veiculo], [Entra Estoque], [Tributo Compra], [Plano de Contas], [Plano de Contas2], [%], [Dividido por], [Situação], [Modelo XML], [Chave NFe], [CST PIS], [PIS Tipo Calculo], [PIS Aliquota Percentual], [PIS Aliquota Valor], [PIS Base Calculo], [PIS Valor], [CST COFINS], [COFINS Tipo Calculo], [COFINS Aliquota Percentual], [COFINS Aliquota Valor], [COFINS Base Calculo], [COFINS Valor], [Produto])
SELECT @Pedido, @DataEntrada, @DataPedido, @CodigoProduto, @Quantidade, @Fornecedor, @Preco, @Valor, @Bonificado, @AliquotaICMSNota, @Desconto, @Acrescimo, @Frete, @ValorICMS, @NotaFiscal, @Terminal, @Loja, @CodigoLogin, @Cancelado, @RefPedido, @Grupo, @Subgrupo, @DataVencimento, @DataEmissao, @DataAlteracao, @CFOP, @CST, @CSOSN, @AliquotaICMS, @ValorIPI, @IPI, @CodigoFornecedor, @CNPJFornecedor, @InscricaoFornecedor, @EstadoFornecedor, @ModeloNota, @SerieNota, @BaseCalculoICMS, @BaseCalculoICMSST, @ICMSST, @CustoProduto, @ValorTotalNF, @Seguro, @FretePorConta, @Transportadora, @CNPJTransportadora, @EstadoTransportadora, @PlacaVeiculo, @EntraEstoque, @TributoCompra, @PlanoContas, @PlanoContas2, @Percentual, @DividirPor, @Situacao, @ModeloXML, @ChaveNFe, @CstPis, @TipoCalculoPis, @AliquotaPercentualPis, @AliquotaValorPis, @BaseCalculoPis, @ValorPis, @CstCofins, @TipoCalculoCofins, @AliquotaPercentualCofins, @AliquotaValorCofins, @BaseCalculoCofins, @ValorCofins,
  (SELECT [Nome Produto] FROM [Estoque] WHERE [Código Produto] = @CodigoProduto AND [Loja] = @Loja)
GO
CREATE PROCEDURE [Pedidos_Entregador_Seleciona]
@Codigo float = NULL,
@Loja int = NULL
AS
SELECT * FROM [pedido] WHERE (@Codigo IS NULL OR [Codigo] = @Codigo) AND (@Loja IS NULL OR [Loja] = @Loja)
GO
CREATE PROCEDURE [Pedidos_Recebidos_Central_Entrega_Insert]
@Nº_Cupom int = NULL,
@Nº_Cupom_Central int = NULL,
@GuidVenda varchar(50) = NULL
AS
INSERT INTO [Pedidos Recebidos Central Entrega] ([Nº Cupom], [Nº Cupom Central], [GuidVenda]) VALUES (@Nº_Cupom, @Nº_Cupom_Central, @GuidVenda)
GO
CREATE PROCEDURE [Pesquisa_Clientes_Numerico]
@Pesquisa varchar(50) = NULL,
@BuscaRapida int = NULL,
@Loja int = NULL
AS
SELECT * FROM [Clientes]
WHERE @Pesquisa = 'Código' AND [Código Cliente] = @BuscaRapida AND (@Loja IS NULL OR [Loja] = @Loja)
GO
CREATE PROCEDURE [Pesquisa_Clientes_Texto]
@Pesquisa varchar(50) = NULL,
@BuscaRapida varchar(255) = NULL,
@Loja int = NULL
AS
SELECT * FROM [Clientes]
WHERE (@Loja IS NULL OR [Loja] = @Loja)
  AND ((@Pesquisa = 'Código Externo' AND CONVERT(varchar(50), [CodigoExterno]) LIKE @BuscaRapida)
    OR (@Pesquisa = 'Endereço' AND [Endereço] LIKE @BuscaRapida)
    OR (@Pesquisa = 'Nome' AND [Nome Cliente] LIKE @BuscaRapida)
    OR (@Pesquisa = 'Telefone' AND ([Telefone] LIKE @BuscaRapida OR [Telefone_Celular] LIKE @BuscaRapida OR [Telefone_comercial] LIKE @BuscaRapida))
    OR (@Pesquisa = 'Cracha' AND CONVERT(varchar(50), [Numero Cracha]) LIKE @BuscaRapida)
    OR (@Pesquisa = 'CPF' AND REPLACE(REPLACE([CPF], '.', ''), '-', '') LIKE @BuscaRapida)
    OR (@Pesquisa = 'CNPJ' AND (REPLACE(REPLACE(REPLACE([CGC], '.', ''), '-', ''), '/', '') LIKE @BuscaRapida OR REPLACE(REPLACE(REPLACE([CNPJ], '.', ''), '-', ''), '/', '') LIKE @BuscaRapida)))
ORDER BY [Nome Cliente]
GO
CREATE PROCEDURE [Plano_Contas_Carrega_Grade]
AS
SELECT [Código Conta], [Nome Conta], [Número Plano], [Percentual Esperado], [Grupo DRE], [Plano 1], [Operador] FROM [Plano de Contas] ORDER BY [Número Plano], [Nome Conta]
GO
CREATE PROCEDURE [Plano_Contas_Delete_Registro]
@CodigoConta int = NULL
AS
DELETE FROM [Plano de Contas] WHERE [Código Conta] = @CodigoConta
GO
CREATE PROCEDURE [Plano_Contas_Filtra_Grade_Numerico]
@Pesquisa varchar(100) = NULL,
@BuscaRapida int = NULL
AS
SELECT [Código Conta], [Nome Conta], [Número Plano], [Percentual Esperado], [Grupo DRE], [Plano 1], [Operador] FROM [Plano de Contas]
WHERE (@Pesquisa = 'Código' AND [Código Conta] = @BuscaRapida) OR (@Pesquisa = 'Número do Plano' AND [Número Plano] = @BuscaRapida)
ORDER BY [Número Plano], [Nome Conta]
GO
CREATE PROCEDURE [Plano_Contas_Filtra_Grade_Texto]
@Pesquisa varchar(100) = NULL,
@BuscaRapida varchar(255) = NULL
AS
SELECT [Código Conta], [Nome Conta], [Número Plano], [Percentual Esperado], [Grupo DRE], [Plano 1], [Operador] FROM [Plano de Contas]
WHERE (@Pesquisa = 'Nome do Plano' AND [Nome Conta] LIKE @BuscaRapida)
   OR (@Pesquisa = 'Operador' AND [Operador] LIKE @BuscaRapida)
   OR (@Pesquisa = 'Grupo no DRE' AND [Grupo DRE] LIKE @BuscaRapida)
ORDER BY [Número Plano], [Nome Conta]
GO
CREATE PROCEDURE [Plano_Contas_Inserir_Registro]
@GUID varchar(50) = NULL,
@NomeConta varchar(100) = NULL,
@Operador varchar(100) = NULL,
@NumeroPlano int = NULL,
@PercentualEsperado decimal(18,4) = NULL,
@GrupoDRE varchar(100) = NULL
AS
DECLARE @CodigoConta int
SELECT @CodigoConta = ISNULL(MAX([Código Conta]), 0) + 1 FROM [Plano de Contas]
INSERT INTO [Plano de Contas] ([Código Conta], [GUID], [Nome Conta], [Operador], [Data Atualização], [Número Plano], [Percentual Esperado], [Grupo DRE])
VALUES (@CodigoConta, @GUID, @NomeConta, @Operador, GETDATE(), @NumeroPlano, @PercentualEsperado, @GrupoDRE)
GO
CREATE PROCEDURE [Plano_Contas_Seleciona_Registro]
@CodigoConta int = NULL
AS
SELECT * FROM [Plano de Contas] WHERE [Código Conta] = @CodigoConta
GO
CREATE PROCEDURE [Plano_Contas_Seleciona_Registro_GUID]
@GUID varchar(50) = NULL
AS
SELECT * FROM [Plano de Contas] WHERE [GUID] = @GUID
GO
CREATE PROCEDURE [Plano_Contas_Update_Registro]
@NomeConta varchar(100) = NULL,
@DataAtualizacao datetime = NULL,
@Operador varchar(100) = NULL,
@NumeroPlano int = NULL,
@CodigoConta int = NULL,
@PercentualEsperado decimal(18,4) = NULL,
@GrupoDRE varchar(100) = NULL
AS
UPDATE [Plano de Contas] SET [Nome Conta] = @NomeConta, [Data Atualização] = @DataAtualizacao, [Operador] = @Operador, [Número Plano] = @NumeroPlano, [Percentual Esperado] = @PercentualEsperado, [Grupo DRE] = @GrupoDRE
WHERE [Código Conta] = @CodigoConta
GO
CREATE PROCEDURE [Poduto_Marketing_Delete]
@Codigo float = NULL,
@Loja int = NULL
AS
DELETE FROM [Poduto Marketing] WHERE [Codigo] = @Codigo AND [Loja] = @Loja
GO
CREATE PROCEDURE [Poduto_Marketing_Insert]
@Codigo float = NULL,
@Numero_Dia int = NULL,
@Loja int = NULL
AS
INSERT INTO [Poduto Marketing] ([Codigo], [Numero Dia], [Loja]) VALUES (@Codigo, @Numero_Dia, @Loja)
GO
CREATE PROCEDURE [Pontos_Franquia_Inserir_Registro]
@DataLancamento datetime = NULL,
@Operador varchar(255) = NULL,
@Código_Loja int = NULL,
@DataPontuacao datetime = NULL,
@CodigoMotivo int = NULL,
@NomeMotivo varchar(255) = NULL,
@QtdePontos decimal(18,4) = NULL
AS
INSERT INTO [Pontos Franquia] ([Data Lançamento], [Operador], [Código Loja], [Data Pontuação], [Código Motivo], [Nome Motivo], [Quantidade Ponto])
VALUES (@DataLancamento, @Operador, @Código_Loja, @DataPontuacao, @CodigoMotivo, @NomeMotivo, @QtdePontos)
GO
CREATE PROCEDURE [Portaria_Update_Produto]
@Mesa int = NULL,
@Gerado bit = NULL,
@Data_Hora_Venda datetime = NULL,
@Cliente int = NULL,
@Loja_Cliente int = NULL
AS
UPDATE [Movimentação] SET [Gerado] = @Gerado, [Data/Hora] = @Data_Hora_Venda, [Código Cliente] = @Cliente, [Loja Cliente] = @Loja_Cliente
WHERE [MESA] = @Mesa
GO
CREATE PROCEDURE [Proc_Rel_12_ProdutoCMV]
@DataInicio datetime = NULL,
@DataFim datetime = NULL,
@CustoAtual bit = 0,
@PorLoja bit = 0,
@PorGrupo bit = 0,
@PorSubgrupo bit = 0,
@SemCortesias bit = 0,
@SelecaoLojas varchar(4000) = NULL
AS
-- the cost of goods sold per product of the period (by store, group, subgroup when asked), at the cost of the sale
-- or the current cost (@CustoAtual); @SelecaoLojas: the screen's store condition on P (e.g. (P.Loja IN (1,3)))
DECLARE @Custo nvarchar(200), @Campos nvarchar(1000), @Grupos nvarchar(200), @Onde nvarchar(2000), @Comando nvarchar(4000)
SET @Custo = CASE WHEN @CustoAtual = 1 THEN N'E.[Preço Compra] / E.[Dividido por]' ELSE N'P.[Preço Compra] / P.[Dividido por]' END
SET @Grupos = N'P.[Código Produto], P.[Nome Produto]' + CASE WHEN @PorLoja = 1 THEN N', P.[Loja]' ELSE N'' END
  + CASE WHEN @PorGrupo = 1 THEN N', P.[Grupo]' ELSE N'' END + CASE WHEN @PorSubgrupo = 1 THEN N', P.[Subgrupo]' ELSE N'' END
SET @Onde = N'ISNULL(P.[Composição], 0) = 0' + CASE WHEN @SemCortesias = 1 THEN N' AND ISNULL(P.[Cortesia], 0) = 0' ELSE N'' END
  + N' AND P.[Data Caixa] >= @Inicio AND P.[Data Caixa] <= @Fim AND ' + ISNULL(NULLIF(@SelecaoLojas, ''), '1 = 1')
  + CASE WHEN @CustoAtual = 1 THEN N' AND E.[Preço Compra] > 0' ELSE N' AND P.[Preço Compra] > 0' END + N' AND P.[Preço] > 0'
SET @Comando = N'SELECT ' + @Grupos + N',
SUM(P.[Quantidade]) AS [Qtde Venda],
SUM((' + @Custo + N') * P.[Quantidade]) / SUM(P.[Quantidade]) AS [CMV],
100 * (SUM((' + @Custo + N') * P.[Quantidade]) / SUM(P.[Preço] * P.[Quantidade])) AS [% CMV],
SUM((' + @Custo + N') * P.[Quantidade]) AS [Total Custo],
SUM(P.[Preço] * P.[Quantidade]) / SUM(P.[Quantidade]) AS [Preço Venda],
SUM(P.[Preço] * P.[Quantidade]) AS [Total Vendas],
(SUM(P.[Preço] * P.[Quantidade]) - SUM((' + @Custo + N') * P.[Quantidade])) / SUM(P.[Quantidade]) AS [Margem Contribuição],
SUM(P.[Preço] * P.[Quantidade]) - SUM((' + @Custo + N') * P.[Quantidade]) AS [Total Margem],
100 * (SUM(P.[Quantidade]) / (SELECT SUM(P1.[Quantidade]) FROM [Produto] P1 INNER JOIN [Estoque] E1 ON P1.[Código Produto] = E1.[Código Produto] AND P1.[Loja] = E1.[Loja] WHERE '
  + REPLACE(REPLACE(@Onde, 'P.', 'P1.'), 'E.', 'E1.') + N')) AS [% Vendas Qtde]
FROM [Produto] P INNER JOIN [Estoque] E ON P.[Código Produto] = E.[Código Produto] AND P.[Loja] = E.[Loja]
WHERE ' + @Onde + N'
GROUP BY ' + @Grupos
EXEC sp_executesql @Comando, N'@Inicio datetime, @Fim datetime', @DataInicio, @DataFim
GO
CREATE PROCEDURE [Proc_Rel_21_ContasAPagar]
@Inicio varchar(30) = NULL,
@Fim varchar(30) = NULL,
@Pagas bit = 0,
@Excluidas bit = 0,
@CampoData varchar(100) = NULL,
@SelecaoLojas varchar(4000) = NULL,
@Abertas bit = 0
AS
-- the bills to pay of the period by the date column the screen chose (@CampoData), or by control number when it gives none;
-- only paid ones (@Pagas), only open ones (@Abertas), the deleted ones instead of the others (@Excluidas);
-- @SelecaoLojas: the screen's store condition (e.g. (Loja = 1 OR Loja = 2))
DECLARE @Comando nvarchar(4000)
SET @Comando = N'SELECT * FROM [Contas a Pagar] WHERE '
  + CASE WHEN @Pagas = 1 THEN N'[Pagamento] = 1 AND ' ELSE N'' END
  + CASE WHEN @Abertas = 1 THEN N'ISNULL([Pagamento], 0) = 0 AND ' ELSE N'' END
  + CASE WHEN @Excluidas = 1 THEN N'[Deletado] = 1 AND ' ELSE N'ISNULL([Deletado], 0) = 0 AND ' END
  + CASE WHEN ISNULL(@CampoData, '') <> '' THEN N'[' + REPLACE(@CampoData, ']', '') + N'] >= CONVERT(datetime, @I) AND [' + REPLACE(@CampoData, ']', '') + N'] <= CONVERT(datetime, @F)'
         ELSE N'[N Controle] >= CONVERT(int, @I) AND [N Controle] <= CONVERT(int, @F)' END
  + N' AND ' + ISNULL(NULLIF(@SelecaoLojas, ''), '1 = 1')
EXEC sp_executesql @Comando, N'@I varchar(30), @F varchar(30)', @Inicio, @Fim
GO
CREATE PROCEDURE [Proc_Rel_22_ContasAPagarMensal]
@Excluidas bit = 0,
@Pagas bit = 0,
@Abertas bit = 0,
@Campo varchar(100) = NULL,
@DataEscolhida varchar(100) = NULL,
@Ano int = NULL,
@SelecaoLojas varchar(4000) = NULL
AS
-- the bills to pay of the year month by month per chart-of-accounts entry (@Campo, [Plano de Contas] or [Plano de Contas2]),
-- by the date column the screen chose; purchase bills are split over the delivered orders' accounts by their share ([%]);
-- @SelecaoLojas: the screen's store condition on C (e.g. (C.Loja = 1))
DECLARE @Col nvarchar(110), @Data nvarchar(110), @Onde nvarchar(1000), @Meses nvarchar(2000), @Comando nvarchar(4000)
SET @Col = N'[' + REPLACE(REPLACE(@Campo, '[', ''), ']', '') + N']'
SET @Data = N'C.[' + REPLACE(REPLACE(@DataEscolhida, '[', ''), ']', '') + N']'
SET @Onde = CASE WHEN @Pagas = 1 THEN N'C.[Pagamento] = 1' WHEN @Abertas = 1 THEN N'ISNULL(C.[Pagamento], 0) = 0' ELSE N'1 = 1' END
  + N' AND C.[Valor] > 0 AND YEAR(' + @Data + N') = @A AND ' + ISNULL(NULLIF(@SelecaoLojas, ''), '1 = 1')
  + CASE WHEN @Excluidas = 1 THEN N' AND C.[Deletado] = 1' ELSE N' AND ISNULL(C.[Deletado], 0) = 0' END
SET @Meses = N'SUM(CASE WHEN M = 1 THEN V ELSE 0 END) AS [Jan], SUM(CASE WHEN M = 2 THEN V ELSE 0 END) AS [Fev], SUM(CASE WHEN M = 3 THEN V ELSE 0 END) AS [Mar],
SUM(CASE WHEN M = 4 THEN V ELSE 0 END) AS [Abr], SUM(CASE WHEN M = 5 THEN V ELSE 0 END) AS [Mai], SUM(CASE WHEN M = 6 THEN V ELSE 0 END) AS [Jun],
SUM(CASE WHEN M = 7 THEN V ELSE 0 END) AS [Jul], SUM(CASE WHEN M = 8 THEN V ELSE 0 END) AS [Ago], SUM(CASE WHEN M = 9 THEN V ELSE 0 END) AS [Set],
SUM(CASE WHEN M = 10 THEN V ELSE 0 END) AS [Out], SUM(CASE WHEN M = 11 THEN V ELSE 0 END) AS [Nov], SUM(CASE WHEN M = 12 THEN V ELSE 0 END) AS [Dez], SUM(V) AS [Total]'
SET @Comando = N'SELECT TMP.' + @Col + N', ' + @Meses + N'
FROM (SELECT C.' + @Col + N', MONTH(' + @Data + N') AS M, C.[Valor] AS V FROM [Contas a Pagar] C WHERE ' + @Onde + N' AND ISNULL(C.[Compra], 0) = 0
UNION ALL
SELECT P.' + @Col + N', MONTH(' + @Data + N') AS M, C.[Valor] / 100 * P.[%] AS V FROM [Contas a Pagar] C INNER JOIN [Pedidos Compras Entregues] P ON C.[Nº Pedido] = P.[Nº Pedido] WHERE ' + @Onde + N' AND C.[Compra] = 1) TMP
GROUP BY TMP.' + @Col
EXEC sp_executesql @Comando, N'@A int', @Ano
GO
CREATE PROCEDURE [Proc_Rel_23_EstoqueProdutos]
@PorFornecedor bit = 0,
@Inventario bit = 0,
@Insumos bit = 0,
@Processados bit = 0,
@EstoqueMaiorZero bit = 0,
@SelecaoLojas varchar(4000) = NULL
AS
-- the stock of the chosen store's products, ordered by supplier (@PorFornecedor) or by group and subgroup; only the products
-- counted at closing (@Inventario), only raw materials (@Insumos: neither composed nor processed), only processed ones
-- (@Processados), only those in stock (@EstoqueMaiorZero); @SelecaoLojas: the screen's store condition (e.g. (Loja =1))
DECLARE @Comando nvarchar(4000)
SET @Comando = N'SELECT [Grupo], [Subgrupo], [Código Produto], [Nome Produto], [Quantidade Estoque], [Preço Venda], [Preço Compra], [Fornecedor],
[Unidade], [Quantidade Mínima], [Unidade Compra], [Dividido por],
[Quantidade Estoque] / NULLIF([Dividido por], 0) AS [Quantidade Compra],
[Quantidade Estoque] * [Preço Compra] / ISNULL(NULLIF([Dividido por], 0), 1) AS [Valor]
FROM [Estoque]
WHERE ' + ISNULL(NULLIF(@SelecaoLojas, ''), '1 = 1')
  + CASE WHEN @Inventario = 1 THEN N' AND [Inventario no Fechamento] = 1' ELSE N'' END
  + CASE WHEN @Insumos = 1 THEN N' AND ISNULL([Produto Composto], 0) = 0 AND ISNULL([Processado], 0) = 0' ELSE N'' END
  + CASE WHEN @Processados = 1 THEN N' AND [Processado] = 1' ELSE N'' END
  + CASE WHEN @EstoqueMaiorZero = 1 THEN N' AND [Quantidade Estoque] > 0' ELSE N'' END
  + CASE WHEN @PorFornecedor = 1 THEN N' ORDER BY [Fornecedor], [Nome Produto]' ELSE N' ORDER BY [Grupo], [Subgrupo], [Nome Produto]' END
EXEC sp_executesql @Comando
GO
CREATE PROCEDURE [Proc_Rel_24_ListaProduto]
@SoExibidosNoCardapio bit = 0,
@Loja int = NULL
AS
-- the chosen store's product register, only the products shown on the menu when asked
SELECT * FROM [Estoque]
WHERE [Loja] = @Loja AND (ISNULL(@SoExibidosNoCardapio, 0) = 0 OR ISNULL([Não Exibir no Cardápio], 0) = 0)
ORDER BY [Grupo], [Subgrupo], [Nome Produto]
GO
CREATE PROCEDURE [Proc_Rel_25_ProdutoCompostoProcessado]
@SoProcessados bit = 0,
@SelecaoLojas varchar(4000) = NULL
AS
-- the composed products of the chosen stores, only the processed ones when asked;
-- @SelecaoLojas: the screen's store condition (e.g. (Loja =1 or Loja =3))
DECLARE @Comando nvarchar(4000)
SET @Comando = N'SELECT [Código Produto], [Nome Produto], [Grupo], [Subgrupo], [Unidade], [Preço Compra], [Processado], [Preço Venda] FROM [Estoque] WHERE '
  + CASE WHEN @SoProcessados = 1 THEN N'[Processado] = 1 AND ' ELSE N'' END
  + N'[Produto Composto] = 1 AND ' + ISNULL(NULLIF(@SelecaoLojas, ''), '1 = 1')
EXEC sp_executesql @Comando
GO
CREATE PROCEDURE [Proc_Rel_26_Observacao]
AS
SELECT * FROM [Observações]
GO
CREATE PROCEDURE [Proc_Rel_31_Descontos]
@DataInicio datetime = NULL,
@DataFim datetime = NULL,
@PorCupom bit = 0,
@PorValidador bit = 0,
@PorCaixa bit = 0,
@PorPeriodo bit = 0,
@PorOperador bit = 0,
@SemCortesias bit = 0,
@ColunasSetores varchar(4000) = NULL,
@ColunaTotal varchar(100) = NULL,
@SelecaoLojas varchar(4000) = NULL
AS
-- the discounts of the period per day and reason (and per coupon, validator, till, period, operator when asked), with the
-- screen's per-sector columns (@ColunasSetores: its subqueries, each ending in a comma) and the total under @ColunaTotal;
-- @SelecaoLojas: the screen's store condition on C (e.g. (C.Loja = 1))
DECLARE @Iguais nvarchar(400), @Lojas nvarchar(4000), @Comando nvarchar(4000)
SET @Lojas = ISNULL(NULLIF(@SelecaoLojas, ''), '1 = 1')
SET @Iguais = CASE WHEN @PorCupom = 1 THEN N' AND [Nº Cupom] = C.[Nº Cupom]' ELSE N'' END
  + CASE WHEN @PorValidador = 1 THEN N' AND [Código Validador] = C.[Código Validador]' ELSE N'' END
  + CASE WHEN @PorCaixa = 1 THEN N' AND [Nº Caixa] = C.[Nº Caixa]' ELSE N'' END
  + CASE WHEN @PorPeriodo = 1 THEN N' AND [Período] = C.[Período]' ELSE N'' END
  + CASE WHEN @PorOperador = 1 THEN N' AND [Operador] = C.[Operador]' ELSE N'' END
SET @Comando = N'SELECT C.[Data Caixa], '
  + CASE WHEN @PorCupom = 1 THEN N'C.[Nº Cupom], ' ELSE N'' END + N'C.[Motivo], '
  + CASE WHEN @PorValidador = 1 THEN N'C.[Código Validador], ' ELSE N'' END
  + CASE WHEN @PorCaixa = 1 THEN N'C.[Nº Caixa] AS [Caixa], ' ELSE N'' END
  + CASE WHEN @PorPeriodo = 1 THEN N'C.[Período] AS [Período], ' ELSE N'' END
  + CASE WHEN @PorOperador = 1 THEN N'C.[Operador] AS [Operador], ' ELSE N'' END
  + ISNULL(@ColunasSetores, N'')
  + N'(SELECT SUM([Valor Desconto]) FROM [Descontos] WHERE [Motivo] = C.[Motivo] AND [Data Caixa] = C.[Data Caixa]' + @Iguais
  + N' AND ' + REPLACE(@Lojas, 'C.', '') + N') AS [' + REPLACE(ISNULL(NULLIF(@ColunaTotal, ''), 'Total'), ']', '') + N']
FROM [Descontos] C WHERE ' + CASE WHEN @SemCortesias = 1 THEN N'ISNULL(C.[Cortesia], 0) = 0 AND ' ELSE N'' END
  + N'C.[Data Caixa] >= @I AND C.[Data Caixa] <= @F AND ' + @Lojas + N'
GROUP BY C.[Data Caixa], ' + CASE WHEN @PorCupom = 1 THEN N'C.[Nº Cupom], ' ELSE N'' END + N'C.[Motivo]'
  + CASE WHEN @PorValidador = 1 THEN N', C.[Código Validador]' ELSE N'' END
  + CASE WHEN @PorCaixa = 1 THEN N', C.[Nº Caixa]' ELSE N'' END
  + CASE WHEN @PorPeriodo = 1 THEN N', C.[Período]' ELSE N'' END
  + CASE WHEN @PorOperador = 1 THEN N', C.[Operador]' ELSE N'' END
EXEC sp_executesql @Comando, N'@I datetime, @F datetime', @DataInicio, @DataFim
GO
CREATE PROCEDURE [Proc_Rel_32_Sangrias]
@DataInicio datetime = NULL,
@DataFim datetime = NULL,
@PorCaixa bit = 0,
@PorPeriodo bit = 0,
@PorOperador bit = 0,
@SelecaoLojas varchar(4000) = NULL
AS
-- the tills' withdrawals of the period (with till, period and operator when asked);
-- @SelecaoLojas: the screen's store condition (e.g. ([Loja] = 1 OR [Loja] = 3))
DECLARE @Comando nvarchar(4000)
SET @Comando = N'SELECT [Automatico], [Data Caixa] AS [Data], [Nº Cupom], [Valor Total] AS [Valor Total], [Credor], '
  + CASE WHEN @PorCaixa = 1 THEN N'[Nº Caixa] AS [CX], ' ELSE N'' END
  + CASE WHEN @PorPeriodo = 1 THEN N'[Período] AS [Período], ' ELSE N'' END
  + CASE WHEN @PorOperador = 1 THEN N'[Operador] AS [Operador], ' ELSE N'' END
  + N'[Loja] FROM [Caixa] WHERE [Sangria] = 1 AND [Data Caixa] >= @I AND [Data Caixa] <= @F AND ' + ISNULL(NULLIF(@SelecaoLojas, ''), '1 = 1')
EXEC sp_executesql @Comando, N'@I datetime, @F datetime', @DataInicio, @DataFim
GO
CREATE PROCEDURE [Proc_Rel_38_PedidoReimpresso]
@DataInicio datetime = NULL,
@DataFim datetime = NULL,
@SelecaoLojas varchar(4000) = NULL
AS
-- the bills printed again in the period; @SelecaoLojas: the screen's store condition (e.g. (Loja =1 or Loja =3))
DECLARE @Comando nvarchar(4000)
SET @Comando = N'SELECT [Data Caixa], [Período], [Operador], [Data/Hora Reimpressão], [Nº Cupom], [Valor], [Loja]
FROM (SELECT [Data Caixa], [Período], [Operador], [Data/Hora Reimpressão], [Nº Cupom], [Valor], [Código Loja] AS [Loja] FROM [Contas Reimpressas]) R
WHERE [Data Caixa] >= @I AND [Data Caixa] <= @F AND ' + ISNULL(NULLIF(@SelecaoLojas, ''), '1 = 1') + N'
ORDER BY [Loja], [Data Caixa], [Data/Hora Reimpressão]'
EXEC sp_executesql @Comando, N'@I datetime, @F datetime', @DataInicio, @DataFim
GO
CREATE PROCEDURE [Proc_Rel_39_ContasCanceladas]
@DataInicio datetime = NULL,
@DataFim datetime = NULL,
@Lojas varchar(4000) = NULL,
@IncluirNFCe bit = 0
AS
-- the bills cancelled in the period in the stores of @Lojas (codes separated by commas, e.g. 1,3), with the customer and,
-- when asked, the NFC-e the bill had
SELECT C.[Data Caixa], C.[Período], C.[Nº Caixa], C.[Operador], C.[Nº Cupom], C.[Motivo], C.[Data/Hora Cancelamento], C.[Mesa], C.[Valor], C.[Automatico],
  C.[Código Cliente], K.[Nome Cliente], K.[Telefone] AS [Telefone Cliente], C.[Loja],
  CASE WHEN @IncluirNFCe = 1 THEN (SELECT TOP 1 E.[Num_Serie_NF] FROM [ECF Log] E WHERE E.[NFCe] = 1 AND E.[Nº Cupom] = C.[Nº Cupom] AND E.[Loja] = C.[Loja]) END AS [Num_Serie_NF],
  CASE WHEN @IncluirNFCe = 1 THEN (SELECT TOP 1 E.[num_cupom] FROM [ECF Log] E WHERE E.[NFCe] = 1 AND E.[Nº Cupom] = C.[Nº Cupom] AND E.[Loja] = C.[Loja]) END AS [NumNFCe],
  CASE WHEN @IncluirNFCe = 1 THEN (SELECT TOP 1 E.[chave_nfe] FROM [ECF Log] E WHERE E.[NFCe] = 1 AND E.[Nº Cupom] = C.[Nº Cupom] AND E.[Loja] = C.[Loja]) END AS [chave_nfe],
  CASE WHEN @IncluirNFCe = 1 THEN (SELECT TOP 1 E.[Protocolo_NFe] FROM [ECF Log] E WHERE E.[NFCe] = 1 AND E.[Nº Cupom] = C.[Nº Cupom] AND E.[Loja] = C.[Loja]) END AS [PROTOCOLO],
  CASE WHEN @IncluirNFCe = 1 THEN (SELECT TOP 1 E.[Cancelado] FROM [ECF Log] E WHERE E.[NFCe] = 1 AND E.[Nº Cupom] = C.[Nº Cupom] AND E.[Loja] = C.[Loja]) END AS [StatusNFCe],
  CONVERT(varchar(255), NULL) AS [MotivoRejeicaoNFCe]
FROM [Contas Canceladas] C
LEFT JOIN [Clientes] K ON K.[Código Cliente] = C.[Código Cliente] AND CONVERT(varchar(100), K.[Loja]) = C.[Loja Cliente]
WHERE C.[Data Caixa] >= @DataInicio AND C.[Data Caixa] <= @DataFim
  AND CHARINDEX(',' + CONVERT(varchar(20), C.[Loja]) + ',', ',' + REPLACE(ISNULL(@Lojas, ''), ' ', '') + ',') > 0
ORDER BY C.[Loja], C.[Data Caixa], C.[Data/Hora Cancelamento]
GO
CREATE PROCEDURE [Proc_Rel_41_Inventario]
@DataInicio datetime = NULL,
@DataFim datetime = NULL,
@SelecaoLojas varchar(4000) = NULL
AS
-- the stock counts of the period with the difference each found, per product and stock room;
-- @SelecaoLojas: the screen's store condition on I (e.g. (I.Loja =1))
DECLARE @Comando nvarchar(4000)
SET @Comando = N'SELECT I.[Loja], I.[Código Inventario], I.[Operador], I.[Data], E.[Grupo], E.[Subgrupo], I.[Código Produto], E.[Nome Produto],
I.[Inventário], I.[Estoque], I.[Diferença], ISNULL(I.[Unidade], E.[Unidade]) AS [Unidade], I.[Valor], I.[Motivo],
CAST(I.[Código Estoque] AS nvarchar(20)) + '' - '' + ISNULL(EC.[Nome Estoque], ''ESTOQUE CENTRAL'') AS [Código Estoque]
FROM [Inventario] I LEFT OUTER JOIN [Estoque] E ON I.[Código Produto] = E.[Código Produto] AND I.[Loja] = E.[Loja]
LEFT OUTER JOIN [Estoque Cadastro] EC ON I.[Código Estoque] = EC.[Código Estoque] AND I.[Loja] = EC.[Loja]
WHERE I.[Data] >= @I AND I.[Data] <= @F AND ' + ISNULL(NULLIF(@SelecaoLojas, ''), '1 = 1') + N'
ORDER BY I.[Código Produto]'
EXEC sp_executesql @Comando, N'@I datetime, @F datetime', @DataInicio, @DataFim
GO
CREATE PROCEDURE [Proc_Rel_42_TransferenciaEstoqueLoja]
@DataInicio datetime = NULL,
@DataFim datetime = NULL,
@PorOrigem bit = 0,
@PorDestino bit = 0,
@PorData bit = 0,
@PorOperador bit = 0,
@PorTransferencia bit = 0,
@PorGrupo bit = 0,
@PorSubgrupo bit = 0,
@PorPreco bit = 0,
@SelecaoLojas varchar(4000) = NULL
AS
-- the stock sent from store to store in the period, summed per product and per each column the screen asks for;
-- @SelecaoLojas: the screen's store condition on T (e.g. (T.Loja = 1 OR T.Loja = 2))
DECLARE @Colunas nvarchar(1000), @Comando nvarchar(4000)
SET @Colunas = CASE WHEN @PorOrigem = 1 THEN N'T.[Loja], ' ELSE N'' END
  + CASE WHEN @PorDestino = 1 THEN N'T.[Loja Destino], ' ELSE N'' END
  + CASE WHEN @PorData = 1 THEN N'T.[Data], ' ELSE N'' END
  + CASE WHEN @PorOperador = 1 THEN N'T.[Operador], ' ELSE N'' END
  + CASE WHEN @PorTransferencia = 1 THEN N'T.[Código Transferencia], ' ELSE N'' END
  + CASE WHEN @PorGrupo = 1 THEN N'E.[Grupo], ' ELSE N'' END
  + CASE WHEN @PorSubgrupo = 1 THEN N'E.[Subgrupo], ' ELSE N'' END
  + CASE WHEN @PorPreco = 1 THEN N'T.[Preço], ' ELSE N'' END
  + N'T.[Código Produto], E.[Nome Produto], E.[Unidade]'
SET @Comando = N'SELECT ' + @Colunas + N', SUM(T.[Quantidade]) AS [Quantidade], SUM(T.[Valor]) AS [Valor]
FROM [Transferencia Estoques] T LEFT OUTER JOIN [Estoque] E ON T.[Código Produto] = E.[Código Produto] AND T.[Loja] = E.[Loja]
WHERE T.[Data] >= @I AND T.[Data] <= @F AND ' + ISNULL(NULLIF(@SelecaoLojas, ''), '1 = 1') + N' AND T.[Transferência Loja] = 1
GROUP BY ' + @Colunas
EXEC sp_executesql @Comando, N'@I datetime, @F datetime', @DataInicio, @DataFim
GO
CREATE PROCEDURE [Proc_Rel_43_TransferenciaEstoque]
@DataInicio datetime = NULL,
@DataFim datetime = NULL,
@PorLoja bit = 0,
@PorOrigem bit = 0,
@PorDestino bit = 0,
@PorData bit = 0,
@PorOperador bit = 0,
@PorTransferencia bit = 0,
@PorGrupo bit = 0,
@PorSubgrupo bit = 0,
@PorPreco bit = 0,
@SelecaoLojas varchar(4000) = NULL
AS
-- the stock moved between a store's stock rooms in the period, summed per product and per each column the screen asks for;
-- @SelecaoLojas: the screen's store condition on T (e.g. (T.Loja = 1))
DECLARE @Colunas nvarchar(1500), @Grupos nvarchar(1500), @Comando nvarchar(4000)
SET @Colunas = CASE WHEN @PorLoja = 1 THEN N'T.[Loja], ' ELSE N'' END
  + CASE WHEN @PorOrigem = 1 THEN N'CAST(T.[Código Estoque Origem] AS nvarchar(20)) + '' - '' + ISNULL(EO.[Nome Estoque], ''ESTOQUE CENTRAL'') AS [Estoque Origem], ' ELSE N'' END
  + CASE WHEN @PorDestino = 1 THEN N'CAST(T.[Código Estoque Destino] AS nvarchar(20)) + '' - '' + ISNULL(ED.[Nome Estoque], ''ESTOQUE CENTRAL'') AS [Estoque Destino], ' ELSE N'' END
SET @Grupos = CASE WHEN @PorLoja = 1 THEN N'T.[Loja], ' ELSE N'' END
  + CASE WHEN @PorOrigem = 1 THEN N'T.[Código Estoque Origem], EO.[Nome Estoque], ' ELSE N'' END
  + CASE WHEN @PorDestino = 1 THEN N'T.[Código Estoque Destino], ED.[Nome Estoque], ' ELSE N'' END
DECLARE @Demais nvarchar(500)
SET @Demais = CASE WHEN @PorData = 1 THEN N'T.[Data], ' ELSE N'' END
  + CASE WHEN @PorOperador = 1 THEN N'T.[Operador], ' ELSE N'' END
  + CASE WHEN @PorTransferencia = 1 THEN N'T.[Código Transferencia], ' ELSE N'' END
  + CASE WHEN @PorGrupo = 1 THEN N'E.[Grupo], ' ELSE N'' END
  + CASE WHEN @PorSubgrupo = 1 THEN N'E.[Subgrupo], ' ELSE N'' END
  + CASE WHEN @PorPreco = 1 THEN N'T.[Preço], ' ELSE N'' END
  + N'T.[Código Produto], E.[Nome Produto], E.[Unidade]'
SET @Comando = N'SELECT ' + @Colunas + @Demais + N', SUM(T.[Quantidade]) AS [Quantidade], SUM(T.[Valor]) AS [Valor]
FROM [Transferencia Estoques] T LEFT OUTER JOIN [Estoque] E ON T.[Código Produto] = E.[Código Produto] AND T.[Loja] = E.[Loja]
LEFT OUTER JOIN [Estoque Cadastro] EO ON T.[Código Estoque Origem] = EO.[Código Estoque] AND T.[Loja] = EO.[Loja]
LEFT OUTER JOIN [Estoque Cadastro] ED ON T.[Código Estoque Destino] = ED.[Código Estoque] AND T.[Loja] = ED.[Loja]
WHERE T.[Data] >= @I AND T.[Data] <= @F AND ' + ISNULL(NULLIF(@SelecaoLojas, ''), '1 = 1') + N' AND T.[Transferência] = 1
GROUP BY ' + @Grupos + @Demais
EXEC sp_executesql @Comando, N'@I datetime, @F datetime', @DataInicio, @DataFim
GO
CREATE PROCEDURE [Proc_Rel_48_GiroMesa]
@DataInicio datetime = NULL,
@DataFim datetime = NULL,
@PorLoja bit = 0,
@PorDataCaixa bit = 0,
@PorPeriodo bit = 0,
@PorCaixa bit = 0,
@SelecaoLojas varchar(4000) = NULL
AS
-- how many times each table turned in the period and what it billed (per store, till day, period and till when asked);
-- @SelecaoLojas: the screen's store condition on G (e.g. (G.Loja = 1))
DECLARE @Grupos nvarchar(500), @Comando nvarchar(4000)
SET @Grupos = CASE WHEN @PorLoja = 1 THEN N'G.[Loja], ' ELSE N'' END
  + CASE WHEN @PorDataCaixa = 1 THEN N'G.[Data Caixa], ' ELSE N'' END
  + CASE WHEN @PorPeriodo = 1 THEN N'G.[Período], ' ELSE N'' END
  + CASE WHEN @PorCaixa = 1 THEN N'G.[Nº Caixa], ' ELSE N'' END + N'G.[Mesa]'
SET @Comando = N'SELECT ' + @Grupos + N', COUNT(G.[Mesa]) AS [Giro], SUM(G.[Faturamento]) AS [Faturamento], SUM(G.[Faturamento]) / COUNT(G.[Mesa]) AS [Faturamento Medio]
FROM [Giro de Mesas] G
WHERE G.[Data Caixa] >= @I AND G.[Data Caixa] <= @F AND ' + ISNULL(NULLIF(@SelecaoLojas, ''), '1 = 1') + N'
GROUP BY ' + @Grupos
EXEC sp_executesql @Comando, N'@I datetime, @F datetime', @DataInicio, @DataFim
GO
CREATE PROCEDURE [Proc_Rel_50_FechamentoRecebidoFTP]
@DataInicio datetime = NULL,
@DataFim datetime = NULL,
@Detalhe bit = 0,
@SelecaoLojas varchar(4000) = NULL
AS
-- the till closings received from the stores in the period: in detail from the imported closings (@Detalhe),
-- else from the list of closings received; @SelecaoLojas: the screen's store condition (e.g. (Loja = 1))
DECLARE @Comando nvarchar(4000)
IF @Detalhe = 1
  SET @Comando = N'SELECT [Loja], [Nº Caixa], [Data/Hora Abertura], [Contador], [Período Abertura], [Operador Abertura], [Troco], [Valor Total],
[Data/Hora Fechamento], [Operador Fechamento], [Data Movimento], [Importado]
FROM [Fechamento de Caixa]
WHERE [Data/Hora Abertura] >= @I AND [Data/Hora Abertura] <= @F AND ' + ISNULL(NULLIF(@SelecaoLojas, ''), '1 = 1') + N' AND [Importado] = 1
GROUP BY [Loja], [Nº Caixa], [Data/Hora Abertura], [Contador], [Período Abertura], [Operador Abertura], [Troco], [Valor Total], [Data/Hora Fechamento], [Operador Fechamento], [Data Movimento], [Importado]
ORDER BY [Loja], [Nº Caixa], [Data/Hora Abertura], [Contador]'
ELSE
  SET @Comando = N'SELECT [Loja], [Nº Caixa], [Data Caixa] AS [Data/Hora Abertura], [Nº Fechamento] AS [Contador], [Período] AS [Período Abertura]
FROM [Fechamentos Recebidos]
WHERE [Data Caixa] >= @I AND [Data Caixa] <= @F AND ' + ISNULL(NULLIF(@SelecaoLojas, ''), '1 = 1') + N'
GROUP BY [Loja], [Nº Caixa], [Data Caixa], [Nº Fechamento], [Período]
ORDER BY [Loja], [Nº Caixa], [Data Caixa], [Nº Fechamento], [Período]'
EXEC sp_executesql @Comando, N'@I datetime, @F datetime', @DataInicio, @DataFim
GO
CREATE PROCEDURE [Proc_Rel_54_ProdutoOperador]
@DataInicio datetime = NULL,
@DataFim datetime = NULL,
@PorLoja bit = 0,
@PorSetor bit = 0,
@PorDataCaixa bit = 0,
@PorPeriodo bit = 0,
@PorCaixa bit = 0,
@PorGrupo bit = 0,
@PorSubgrupo bit = 0,
@SelecaoLojas varchar(4000) = NULL
AS
-- the products each attendant sold in the period (per store, sector, till day, period, till, group and subgroup when asked);
-- @SelecaoLojas: the screen's store condition on C (e.g. (C.Loja = 1))
DECLARE @Grupos nvarchar(1000), @Comando nvarchar(4000)
SET @Grupos = N'C.[Operador Venda], '
  + CASE WHEN @PorLoja = 1 THEN N'C.[Loja], ' ELSE N'' END
  + CASE WHEN @PorSetor = 1 THEN N'C.[Setor], ' ELSE N'' END
  + CASE WHEN @PorDataCaixa = 1 THEN N'C.[Data Caixa], ' ELSE N'' END
  + CASE WHEN @PorPeriodo = 1 THEN N'C.[Período], ' ELSE N'' END
  + CASE WHEN @PorCaixa = 1 THEN N'C.[Nº Caixa], ' ELSE N'' END
  + CASE WHEN @PorGrupo = 1 THEN N'C.[Grupo], ' ELSE N'' END
  + CASE WHEN @PorSubgrupo = 1 THEN N'C.[Subgrupo], ' ELSE N'' END
  + N'C.[Código Produto], C.[Nome Produto]'
SET @Comando = N'SELECT ' + @Grupos + N', SUM(C.[Quantidade]) AS [Quantidade], SUM(C.[Quantidade] * C.[Preço]) AS [Valor], C.[Unidade]
FROM [Produto] C
WHERE C.[Data Caixa] >= @I AND C.[Data Caixa] <= @F AND ' + ISNULL(NULLIF(@SelecaoLojas, ''), '1 = 1') + N' AND ISNULL(C.[Composição], 0) = 0
GROUP BY ' + @Grupos + N', C.[Unidade]'
EXEC sp_executesql @Comando, N'@I datetime, @F datetime', @DataInicio, @DataFim
GO
CREATE PROCEDURE [Proc_Rel_6_FluxoCaixa]
@DataInicio datetime = NULL,
@DataFim datetime = NULL,
@SelecaoLojas varchar(4000) = NULL
AS
-- the unpaid bills of the period summed per due date, which the cash-flow screen lays out day by day;
-- @SelecaoLojas: the screen's store condition (e.g. (Loja =1 or C.Loja =3), only its first alias taken off)
DECLARE @Comando nvarchar(4000)
SET @Comando = N'SELECT C.[Data Vencimento], SUM(C.[Valor]) AS [Valor] FROM [Contas a Pagar] C
WHERE ISNULL(C.[Pagamento], 0) = 0 AND ISNULL(C.[Deletado], 0) = 0 AND C.[Data Vencimento] >= @I AND C.[Data Vencimento] <= @F AND '
  + ISNULL(NULLIF(@SelecaoLojas, ''), '1 = 1') + N'
GROUP BY C.[Data Vencimento] ORDER BY C.[Data Vencimento]'
EXEC sp_executesql @Comando, N'@I datetime, @F datetime', @DataInicio, @DataFim
GO
CREATE PROCEDURE [Proc_Rel_74_VendaProdutoAdicional]
@DataInicio datetime = NULL,
@DataFim datetime = NULL,
@PorLoja bit = 0,
@PorDataCaixa bit = 0,
@PorCaixa bit = 0,
@PorGrupo bit = 0,
@PorSubgrupo bit = 0,
@FiltroGrupos varchar(4000) = NULL,
@SelecaoLojas varchar(4000) = NULL
AS
-- the extras sold with each product in the period (per store, till day, till, group and subgroup when asked);
-- @FiltroGrupos: the screen's condition on the chosen groups and subgroups of E, starting with AND (or empty);
-- @SelecaoLojas: the screen's store condition on P (e.g. (P.Loja = 1))
DECLARE @Grupos nvarchar(1000), @Colunas nvarchar(1000), @Comando nvarchar(4000)
SET @Colunas = CASE WHEN @PorLoja = 1 THEN N'CAST(P.[Loja] AS nvarchar(20)) + ''-'' + L.[Nome Loja] AS [Loja], ' ELSE N'' END
  + CASE WHEN @PorDataCaixa = 1 THEN N'P.[Data Caixa], ' ELSE N'' END
  + CASE WHEN @PorCaixa = 1 THEN N'P.[Nº Caixa], ' ELSE N'' END
  + CASE WHEN @PorGrupo = 1 THEN N'E.[Grupo], ' ELSE N'' END
  + CASE WHEN @PorSubgrupo = 1 THEN N'E.[Subgrupo], ' ELSE N'' END
SET @Grupos = CASE WHEN @PorLoja = 1 THEN N'P.[Loja], L.[Nome Loja], ' ELSE N'' END
  + CASE WHEN @PorDataCaixa = 1 THEN N'P.[Data Caixa], ' ELSE N'' END
  + CASE WHEN @PorCaixa = 1 THEN N'P.[Nº Caixa], ' ELSE N'' END
  + CASE WHEN @PorGrupo = 1 THEN N'E.[Grupo], ' ELSE N'' END
  + CASE WHEN @PorSubgrupo = 1 THEN N'E.[Subgrupo], ' ELSE N'' END
SET @Comando = N'SELECT ' + @Colunas + N'E.[Código Produto] AS [Código Produto], E.[Nome Produto] AS [Produto], P.[Código Produto] AS [Código Adicional],
P.[Nome Produto] AS [Adicional], SUM(P.[Quantidade]) AS [Quantidade], SUM(P.[Quantidade] * P.[Preço]) AS [Valor]
FROM [Produto] P INNER JOIN [Estoque] E ON P.[Código Adicional] = E.[Código Produto] AND P.[Loja] = E.[Loja]
INNER JOIN [Lojas] L ON L.[Código Loja] = P.[Loja]
WHERE P.[Data Caixa] >= @I AND P.[Data Caixa] <= @F AND P.[Código Adicional] <> 0 AND ' + ISNULL(NULLIF(@SelecaoLojas, ''), '1 = 1')
  + N' ' + ISNULL(@FiltroGrupos, N'') + N' AND ISNULL(P.[Composição], 0) = 0
GROUP BY ' + @Grupos + N'E.[Código Produto], E.[Nome Produto], P.[Código Produto], P.[Nome Produto]'
EXEC sp_executesql @Comando, N'@I datetime, @F datetime', @DataInicio, @DataFim
GO
CREATE PROCEDURE [Proc_Rel_79_ClientesComDevolucaoAtrasada]
@CodigoUsuario int = NULL,
@NaoDevolvidos bit = 0,
@DataInicio datetime = NULL,
@DataFim datetime = NULL
AS
-- the customers of orders with loaned or consigned items (note types 2 and 3) returned after the agreed day, or still not
-- returned and overdue (@NaoDevolvidos), with the days late; only the stores of the user @CodigoUsuario and the agreed days of
-- the period when they are given
SELECT C.[Nome Cliente] AS [NOME], P.[ID_PEDIDO] AS [PEDIDO],
       DATEDIFF(day, P.[DT_RETORNO_PREVISTO], ISNULL(P.[DT_RETORNO], GETDATE())) AS [DIAS]
FROM [pedido] P
INNER JOIN [Clientes] C ON C.[Código Cliente] = P.[Código Cliente] AND C.[Loja] = P.[Código Loja]
WHERE P.[SEQ_ITEM_PEDIDO] IS NULL AND P.[ID_IDENT] IS NULL AND P.[ID_PAGAMENTO] IS NULL AND ISNULL(P.[STATUS], 0) <> 9
  AND EXISTS (SELECT 1 FROM [pedido_item] I WHERE I.[ID_PEDIDO] = P.[ID_PEDIDO] AND I.[ID_LOJA] = P.[ID_LOJA] AND I.[ID_TIPO_NOTA] IN (2, 3))
  AND ((ISNULL(@NaoDevolvidos, 0) = 0 AND P.[DT_RETORNO] IS NOT NULL AND P.[DT_RETORNO] > P.[DT_RETORNO_PREVISTO])
    OR (@NaoDevolvidos = 1 AND P.[DT_RETORNO] IS NULL AND P.[DT_RETORNO_PREVISTO] < GETDATE()))
  AND (@DataInicio IS NULL OR P.[DT_RETORNO_PREVISTO] >= @DataInicio)
  AND (@DataFim IS NULL OR P.[DT_RETORNO_PREVISTO] < DATEADD(day, 1, @DataFim))
  AND (@CodigoUsuario IS NULL OR P.[Código Loja] IN (SELECT U.[Loja] FROM [loja_usuario] U WHERE U.[usuario] = @CodigoUsuario))
ORDER BY C.[Nome Cliente], P.[ID_PEDIDO]
GO
CREATE PROCEDURE [Proc_Rel_91_PedidosOnline]
@SelecaoEstadoInicio varchar(255) = NULL,
@SelecaoEstadoFim varchar(255) = NULL,
@Loja varchar(4000) = NULL
AS
-- the online orders of the period (receipts with their integration) in the stores of @Loja (the screen's list, e.g. 1,2),
-- with the integration's name and its commission on the order's total
SELECT C.[Data Caixa], C.[COO], C.[Nº Cupom], ISNULL(CL.[Nome Cliente], C.[nome_cliente_balcao]) AS [Nome Cliente], I.[NomeIntegracao],
  C.[CodigoExterno], C.[PagoOnline], C.[Valor Total] AS [ValorTotal], C.[Valor Total] * ISNULL(I.[Comissao], 0) / 100 AS [ComissaoPedidosOnline], C.[Loja]
FROM [Caixa] C INNER JOIN [IntegracaoPedidosOnline] I ON I.[CodigoIntegracao] = C.[CodigoIntegracao] AND I.[Loja] = C.[Loja]
LEFT JOIN [Clientes] CL ON CL.[Código Cliente] = C.[Código Cliente] AND CL.[Loja] = C.[Loja]
WHERE C.[Data Caixa] >= @SelecaoEstadoInicio AND C.[Data Caixa] < DATEADD(day, 1, CONVERT(datetime, @SelecaoEstadoFim))
  AND (@Loja IS NULL OR ',' + @Loja + ',' LIKE '%,' + CONVERT(varchar(10), C.[Loja]) + ',%')
ORDER BY C.[Data Caixa], C.[Nº Cupom]
GO
CREATE PROCEDURE [Procura_Cartoes_Pagos_Carrega_Grade]
AS
SELECT * FROM [Cartões Pagos]
GO
CREATE PROCEDURE [Procura_Cartoes_Pagos_Filtra_Grade]
@CriterioBusca varchar(50) = NULL,
@DigiteAqui varchar(100) = NULL,
@Parcial bit = 0
AS
-- the paid cards found by the criterion the screen shows ("Nº Cartão", "Nome", "Telefone", "RG"); @Parcial: the text is a
-- LIKE pattern (the screen wraps it in %), else the card number itself
SELECT * FROM [Cartões Pagos]
WHERE (@CriterioBusca = 'Nº Cartão' AND ((ISNULL(@Parcial, 0) = 0 AND [Cartão] = CONVERT(decimal(18,4), @DigiteAqui)) OR (@Parcial = 1 AND CONVERT(varchar(30), CONVERT(bigint, [Cartão])) LIKE @DigiteAqui)))
   OR (@CriterioBusca = 'Nome' AND [Nome Cliente] LIKE @DigiteAqui)
   OR (@CriterioBusca = 'Telefone' AND [Telefone] LIKE @DigiteAqui)
   OR (@CriterioBusca = 'RG' AND [RG] LIKE @DigiteAqui)
ORDER BY [Data Caixa] DESC, [Cartão]
GO
CREATE PROCEDURE [Produto_]
@TipoTabela varchar(20) = NULL,
@Codigo float = NULL,
@Loja int = NULL,
@LojaDestino int = NULL,
@Operador varchar(100) = NULL
AS
-- copies one product's tax settings of one kind (@TipoTabela: PIS, Cofins or IPI) from store @Loja to store @LojaDestino,
-- the copy the product register asks for under the name Produto_<kind>_Copia_Loja
IF @TipoTabela = 'PIS'
    UPDATE D SET D.[PIS] = O.[PIS], D.[PIS_valor] = O.[PIS_valor], D.[PIS_Tipo_Calculo] = O.[PIS_Tipo_Calculo], D.[CST_PIS] = O.[CST_PIS],
      D.[PIS_Valor_Entrada] = O.[PIS_Valor_Entrada], D.[PIS_Per_Entrada] = O.[PIS_Per_Entrada], D.[PIS_Tipo_Calculo_Entrada] = O.[PIS_Tipo_Calculo_Entrada],
      D.[CST_PIS_Entrada] = O.[CST_PIS_Entrada], D.[Operador] = @Operador, D.[Data Atualização] = GETDATE()
    FROM [Estoque] D INNER JOIN [Estoque] O ON O.[Código Produto] = D.[Código Produto] AND O.[Loja] = @Loja
    WHERE D.[Código Produto] = @Codigo AND D.[Loja] = @LojaDestino
IF @TipoTabela = 'Cofins'
    UPDATE D SET D.[COFINS] = O.[COFINS], D.[COFINS_VALOR] = O.[COFINS_VALOR], D.[COFINS_TIPO_CALCULO] = O.[COFINS_TIPO_CALCULO], D.[CST_COFINS] = O.[CST_COFINS],
      D.[COFINS_Valor_Entrada] = O.[COFINS_Valor_Entrada], D.[COFINS_Per_Entrada] = O.[COFINS_Per_Entrada], D.[COFINS_Tipo_Calculo_Entrada] = O.[COFINS_Tipo_Calculo_Entrada],
      D.[CST_COFINS_Entrada] = O.[CST_COFINS_Entrada], D.[Operador] = @Operador, D.[Data Atualização] = GETDATE()
    FROM [Estoque] D INNER JOIN [Estoque] O ON O.[Código Produto] = D.[Código Produto] AND O.[Loja] = @Loja
    WHERE D.[Código Produto] = @Codigo AND D.[Loja] = @LojaDestino
IF @TipoTabela = 'IPI'
    UPDATE D SET D.[IPI] = O.[IPI], D.[Operador] = @Operador, D.[Data Atualização] = GETDATE()
    FROM [Estoque] D INNER JOIN [Estoque] O ON O.[Código Produto] = D.[Código Produto] AND O.[Loja] = @Loja
    WHERE D.[Código Produto] = @Codigo AND D.[Loja] = @LojaDestino
GO
CREATE PROCEDURE [Produto_Cofins_Copia_Loja]
@Codigo float = NULL,
@Loja int = NULL,
@LojaDestino int = NULL,
@Operador varchar(100) = NULL
AS
EXEC [Produto_] 'Cofins', @Codigo, @Loja, @LojaDestino, @Operador
GO
CREATE PROCEDURE [Produto_IPI_Copia_Loja]
@Codigo float = NULL,
@Loja int = NULL,
@LojaDestino int = NULL,
@Operador varchar(100) = NULL
AS
EXEC [Produto_] 'IPI', @Codigo, @Loja, @LojaDestino, @Operador
GO
CREATE PROCEDURE [Produto_PIS_Copia_Loja]
@Codigo float = NULL,
@Loja int = NULL,
@LojaDestino int = NULL,
@Operador varchar(100) = NULL
AS
EXEC [Produto_] 'PIS', @Codigo, @Loja, @LojaDestino, @Operador
GO
CREATE PROCEDURE [Produto_COFINS_Seleciona]
@Código int = NULL
AS
SELECT * FROM [Produto] WHERE (@Código IS NULL OR [Código] = @Código)
GO
CREATE PROCEDURE [Produto_Cortesia_Cliente_Inserir]
@Código_Cliente int = NULL,
@Loja_Cliente int = NULL,
@Código_Produto float = NULL,
@Quantidade decimal(18,4) = NULL,
@Data_Caixa datetime = NULL,
@Entregue bit = NULL,
@Operador varchar(100) = NULL
AS
INSERT INTO [Produto Cortesia Cliente] ([Código Cliente], [Loja Cliente], [Código Produto], [Quantidade], [Data Caixa], [Entregue], [Operador])
VALUES (@Código_Cliente, @Loja_Cliente, @Código_Produto, @Quantidade, @Data_Caixa, @Entregue, @Operador)
GO
CREATE PROCEDURE [PRODUTO_IDENTIFICADORES_SELECT]
@ID_PEDIDO int = NULL,
@Loja int = NULL,
@SEQ_ITEM_PEDIDO int = NULL
AS
SELECT CONVERT(int, pi.[ID_PEDIDO]) AS [ID_PEDIDO], pi.[Código Loja] AS [ID_LOJA], pi.[SEQ_ITEM_PEDIDO], pi.[Id_Identificacao] AS [ID_IDENTIFICACAO],
       pi.[DT_RETORNO], n.[ID_IDENT], n.[COD_IDENT], n.[Código Produto], n.[DT_ATUALIZACAO]
FROM [PEDIDOITEM_IDENTIFICADOR] pi
LEFT JOIN [PRODUTO_NUMIDENT] n ON n.[ID_IDENT] = pi.[Id_Identificacao]
WHERE pi.[ID_PEDIDO] = CONVERT(varchar(50), @ID_PEDIDO) AND pi.[Código Loja] = @Loja
  AND (@SEQ_ITEM_PEDIDO IS NULL OR pi.[SEQ_ITEM_PEDIDO] = @SEQ_ITEM_PEDIDO)
GO
CREATE PROCEDURE [Produto_IPI_Seleciona]
@Código int = NULL
AS
SELECT * FROM [Produto] WHERE (@Código IS NULL OR [Código] = @Código)
GO
CREATE PROCEDURE [PRODUTO_NUMIDENT_DELETE]
@ID_IDENT int = NULL
AS
DELETE FROM [PRODUTO_NUMIDENT] WHERE [ID_IDENT] = @ID_IDENT
GO
CREATE PROCEDURE [PRODUTO_NUMIDENT_INSERT]
@Loja int = NULL,
@COD_PRODUTO float = NULL,
@COD_IDENT int = NULL,
@OPERADOR varchar(100) = NULL
AS
DECLARE @ID int
SELECT @ID = ISNULL(MAX([ID_IDENT]), 0) + 1 FROM [PRODUTO_NUMIDENT]
INSERT INTO [PRODUTO_NUMIDENT] ([ID_IDENT], [Loja], [Código Produto], [COD_IDENT], [COD_STATUS], [OPERADOR], [DT_ATUALIZACAO])
VALUES (@ID, @Loja, @COD_PRODUTO, @COD_IDENT, 0, @OPERADOR, GETDATE())
GO
CREATE PROCEDURE [PRODUTO_NUMIDENT_MULTISELECT]
@COD_LOJA int = NULL,
@COD_PRODUTO float = NULL,
@COD_IDENT int = NULL,
@ID_PEDIDO int = NULL,
@DESC_PRODUTO varchar(100) = NULL,
@GRUPO varchar(100) = NULL,
@SUBGRUPO varchar(100) = NULL,
@COD_STATUS int = NULL
AS
-- MARCAR: the screen's tick, whose check edit takes 1 for ticked and 0 for not
SELECT 0 AS [MARCAR], n.[ID_IDENT], n.[COD_STATUS], n.[Código Produto], e.[Grupo], e.[Subgrupo], e.[Nome Produto], n.[COD_IDENT],
       CASE n.[COD_STATUS] WHEN 0 THEN 'Disponível' WHEN 1 THEN 'Em trânsito' WHEN 2 THEN 'Em higienização' WHEN 3 THEN 'Em manutenção' WHEN 4 THEN 'Inativo' END AS [DES_STATUS],
       n.[DT_ATUALIZACAO]
FROM [PRODUTO_NUMIDENT] n
LEFT JOIN [Estoque] e ON e.[Código Produto] = n.[Código Produto] AND e.[Loja] = n.[Loja]
WHERE n.[Loja] = @COD_LOJA
  AND (@COD_PRODUTO IS NULL OR n.[Código Produto] = @COD_PRODUTO)
  AND (@COD_IDENT IS NULL OR n.[COD_IDENT] = @COD_IDENT)
  AND (@ID_PEDIDO IS NULL OR EXISTS (SELECT 1 FROM [PEDIDOITEM_IDENTIFICADOR] pi WHERE pi.[Id_Identificacao] = n.[ID_IDENT] AND pi.[ID_PEDIDO] = CONVERT(varchar(50), @ID_PEDIDO)))
  AND (@DESC_PRODUTO IS NULL OR e.[Nome Produto] LIKE '%' + @DESC_PRODUTO + '%')
  AND (@GRUPO IS NULL OR e.[Grupo] LIKE '%' + @GRUPO + '%')
  AND (@SUBGRUPO IS NULL OR e.[Subgrupo] LIKE '%' + @SUBGRUPO + '%')
  AND (@COD_STATUS IS NULL OR n.[COD_STATUS] = @COD_STATUS)
ORDER BY n.[Código Produto], n.[COD_IDENT]
GO
CREATE PROCEDURE [PRODUTO_NUMIDENT_SELECT]
@COD_LOJA int = NULL,
@COD_PRODUTO float = NULL,
@COD_IDENT int = NULL,
@IDENTICO bit = NULL
AS
-- @IDENTICO = 1 asks for the identifier of that very code only, even when no product is given
SELECT n.[ID_IDENT], n.[COD_STATUS], n.[COD_IDENT], n.[Código Produto], n.[DT_ATUALIZACAO],
       CASE n.[COD_STATUS] WHEN 0 THEN 'Disponível' WHEN 1 THEN 'Em trânsito' WHEN 2 THEN 'Em higienização' WHEN 3 THEN 'Em manutenção' WHEN 4 THEN 'Inativo' END AS [DES_STATUS]
FROM [PRODUTO_NUMIDENT] n
WHERE n.[Loja] = @COD_LOJA
  AND (@COD_PRODUTO IS NULL OR n.[Código Produto] = @COD_PRODUTO)
  AND ((ISNULL(@IDENTICO, 0) = 0 AND (@COD_IDENT IS NULL OR n.[COD_IDENT] = @COD_IDENT))
    OR (ISNULL(@IDENTICO, 0) = 1 AND n.[COD_IDENT] = @COD_IDENT))
ORDER BY n.[COD_IDENT]
GO
CREATE PROCEDURE [Produto_PIS_COFINS_Copiar_Multiplos]
@Operador varchar(100) = NULL
AS
-- when several PIS/COFINS settings per product are switched on, each product's own setting becomes its first entry
INSERT INTO [EstoquePIS] ([Guid], [LOJA], [Código Produto], [CST_PIS], [PIS], [PIS_valor], [PIS_Tipo_Calculo], [DataInclusao], [OperadorInclusao])
SELECT CONVERT(varchar(50), NEWID()), E.[Loja], E.[Código Produto], E.[CST_PIS], E.[PIS], E.[PIS_valor], E.[PIS_Tipo_Calculo], GETDATE(), @Operador
FROM [Estoque] E
WHERE NOT EXISTS (SELECT 1 FROM [EstoquePIS] P WHERE P.[LOJA] = E.[Loja] AND P.[Código Produto] = E.[Código Produto] AND P.[DataExclusao] IS NULL)
INSERT INTO [EstoqueCOFINS] ([Guid], [LOJA], [Código Produto], [CST_COFINS], [COFINS], [COFINS_VALOR], [COFINS_TIPO_CALCULO], [DataInclusao], [OperadorInclusao])
SELECT CONVERT(varchar(50), NEWID()), E.[Loja], E.[Código Produto], E.[CST_COFINS], E.[COFINS], E.[COFINS_VALOR], E.[COFINS_TIPO_CALCULO], GETDATE(), @Operador
FROM [Estoque] E
WHERE NOT EXISTS (SELECT 1 FROM [EstoqueCOFINS] C WHERE C.[LOJA] = E.[Loja] AND C.[Código Produto] = E.[Código Produto] AND C.[DataExclusao] IS NULL)
GO
CREATE PROCEDURE [Produto_PIS_Seleciona]
@Código int = NULL
AS
SELECT * FROM [Produto] WHERE (@Código IS NULL OR [Código] = @Código)
GO
CREATE PROCEDURE [Produto_Seleciona_Dados]
@arzCodigo decimal(18,4) = NULL,
@Loja int = NULL
AS
-- with the scale flag under the name the sale reads, and the happy hour's "one product only" flag
-- of the product as a parent (the happy hour screen reads it)
SELECT E.*, E.[Pesável] AS [Pesavel], (SELECT TOP 1 H.[SomenteUmProduto] FROM [ProdutoHappyHour] H WHERE H.[CodProdutoPai] = E.[Código Produto] AND H.[CodLoja] = E.[Loja]) AS [somenteumproduto]
FROM [Estoque] E WHERE E.[Código Produto] = @arzCodigo AND (@Loja IS NULL OR E.[Loja] = @Loja)
GO
CREATE PROCEDURE [Produto_Seleciona_Dados_Venda]
@Codigo_Produto_1 float = NULL,
@Loja_2 int = NULL,
@IncluirAdicional bit = NULL
AS
-- unused: @IncluirAdicional (the product's row always carries its add-on limits, which the online orders ask for with it)
SELECT * FROM [Estoque] WHERE [Código Produto] = @Codigo_Produto_1 AND [Loja] = @Loja_2
GO
CREATE PROCEDURE [Produto_Seleciona_Observacao]
@Mesa int = NULL,
@Contador_Inteiros int = NULL,
@Código_Produto float = NULL
AS
-- the note typed for one item of a table (its counter and product)
SELECT [Observação], [Código Produto], [Contador Inteiros] FROM [Movimentação]
WHERE [MESA] = @Mesa AND [Contador Inteiros] = @Contador_Inteiros AND [Código Produto] = @Código_Produto
GO
CREATE PROCEDURE [ProdutoHappyHour_Delete]
@CodProdutoPai int = NULL,
@CodProdutoHappyHour varchar(255) = NULL,
@CodLoja int = NULL
AS
DELETE FROM [ProdutoHappyHour] WHERE [CodProdutoPai] = @CodProdutoPai AND [Abate Produto Happy Hour] = @CodProdutoHappyHour AND [CodLoja] = @CodLoja
GO
CREATE PROCEDURE [ProdutoHappyHour_Insert_Update]
@CodProdutoPai int = NULL,
@CodProdutoHappyHour varchar(255) = NULL,
@CodLoja int = NULL,
@SegundaFeira varchar(255) = NULL,
@TercaFeira varchar(255) = NULL,
@QuartaFeira varchar(255) = NULL,
@QuintaFeira varchar(255) = NULL,
@SextaFeira varchar(255) = NULL,
@Sabado varchar(255) = NULL,
@Domingo varchar(255) = NULL,
@DataInicio datetime = NULL,
@DataTermino datetime = NULL,
@PrecoDesconto decimal(18,4) = NULL,
@DescontoEmPercentual decimal(18,4) = NULL,
@SomenteUmProduto varchar(255) = NULL,
@LancarProximoPedido varchar(255) = NULL
AS
INSERT INTO [ProdutoHappyHour] ([CodProdutoPai], [Abate Produto Happy Hour], [CodLoja], [SegundaFeira], [TercaFeira], [QuartaFeira], [QuintaFeira], [SextaFeira], [Sabado], [Domingo], [Promo Data Inicio], [DataTermino], [PrecoDesconto], [DescontoEmPercentual], [SomenteUmProduto], [LancarProximoPedido]) VALUES (@CodProdutoPai, @CodProdutoHappyHour, @CodLoja, @SegundaFeira, @TercaFeira, @QuartaFeira, @QuintaFeira, @SextaFeira, @Sabado, @Domingo, @DataInicio, @DataTermino, @PrecoDesconto, @DescontoEmPercentual, @SomenteUmProduto, @LancarProximoPedido)
GO
CREATE PROCEDURE [ProdutoHappyHour_Select]
@Codigo int = NULL,
@Loja int = NULL
AS
-- the happy-hour products of a product, for its register's grid
SELECT H.[CodProdutoHappyHour] AS [CodigoProduto], E.[Nome Produto] AS [NomeProduto], H.[DataInicio], H.[DataTermino], H.*
FROM [ProdutoHappyHour] H
LEFT JOIN [Estoque] E ON E.[Código Produto] = H.[CodProdutoHappyHour] AND E.[Loja] = H.[CodLoja]
WHERE H.[CodProdutoPai] = @Codigo AND H.[CodLoja] = @Loja
GO
CREATE PROCEDURE [ProdutoHappyHour_SelectALL]
@CodProdutoPai int = NULL,
@CodProdutoHappyHour int = NULL,
@CodLoja int = NULL
AS
-- a product's happy-hour products and their conditions (all of them, or the one of @CodProdutoHappyHour)
SELECT H.[CodProdutoPai], H.[CodProdutoHappyHour], E.[Nome Produto] AS [NomeProduto], E.[Grupo], E.[Subgrupo] AS [SubGrupo], H.[CodLoja],
  H.[SegundaFeira], H.[TercaFeira], H.[QuartaFeira], H.[QuintaFeira], H.[SextaFeira], H.[Sabado], H.[Domingo],
  H.[DataInicio], H.[HoraInicio], H.[DataTermino], H.[HoraTermino], H.[PrecoDesconto], H.[DescontoEmPercentual], H.[SomenteUmProduto], H.[LancarProximoPedido]
FROM [ProdutoHappyHour] H
LEFT JOIN [Estoque] E ON E.[Código Produto] = H.[CodProdutoHappyHour] AND E.[Loja] = H.[CodLoja]
WHERE H.[CodProdutoPai] = @CodProdutoPai AND H.[CodLoja] = @CodLoja
  AND (@CodProdutoHappyHour IS NULL OR H.[CodProdutoHappyHour] = @CodProdutoHappyHour)
GO
CREATE PROCEDURE [Produtos_Carrega_CFOP]
@Codigo varchar(20) = '0',
@Filtro varchar(255) = ''
AS
-- @Codigo 0: the whole list; @Filtro: text the list's name contains ('' every row)
SELECT [Código CFOP], [Nome CFOP] FROM [CFOP] WHERE LEFT([Código CFOP], 1) IN ('5', '6', '7') AND (ISNULL(@Codigo, '') IN ('', '0') OR [Código CFOP] = @Codigo) AND (ISNULL(@Filtro, '') = '' OR [Nome CFOP] LIKE '%' + @Filtro + '%') ORDER BY [Código CFOP]
GO
CREATE PROCEDURE [Produtos_Carrega_CFOP_ENTRADA]
@Codigo varchar(20) = '0',
@Filtro varchar(255) = ''
AS
-- @Codigo 0: the whole list; @Filtro: text the list's name contains ('' every row)
SELECT [Código CFOP], [Nome CFOP] FROM [CFOP] WHERE LEFT([Código CFOP], 1) IN ('1', '2', '3') AND (ISNULL(@Codigo, '') IN ('', '0') OR [Código CFOP] = @Codigo) AND (ISNULL(@Filtro, '') = '' OR [Nome CFOP] LIKE '%' + @Filtro + '%') ORDER BY [Código CFOP]
GO
CREATE PROCEDURE [Produtos_Carrega_CFOP_ENTRADA_MERC]
@Codigo varchar(20) = '0',
@Filtro varchar(255) = ''
AS
-- @Codigo 0: the whole list; @Filtro: text the list's name contains ('' every row)
SELECT [Código CFOP], [Nome CFOP] FROM [CFOP] WHERE LEFT(REPLACE([Código CFOP], '.', ''), 2) IN ('11', '21', '31') AND (ISNULL(@Codigo, '') IN ('', '0') OR [Código CFOP] = @Codigo) AND (ISNULL(@Filtro, '') = '' OR [Nome CFOP] LIKE '%' + @Filtro + '%') ORDER BY [Código CFOP]
GO
CREATE PROCEDURE [Produtos_Carrega_CodServicoAbrasf]
@Codigo varchar(20) = '0',
@Filtro varchar(255) = ''
AS
-- @Codigo 0: the whole list; @Filtro: text the list's name contains ('' every row)
SELECT [Codigo], [DESCRICAO] FROM [CodServicoAbrasf] WHERE (ISNULL(@Codigo, '') IN ('', '0') OR [Codigo] = @Codigo) AND (ISNULL(@Filtro, '') = '' OR [DESCRICAO] LIKE '%' + @Filtro + '%') ORDER BY [Codigo]
GO
CREATE PROCEDURE [Produtos_Carrega_CST]
@Codigo varchar(20) = '0',
@CSOSN bit = 0,
@Filtro varchar(255) = ''
AS
-- @Codigo 0: the whole list; @CSOSN 1: the CSOSN codes, 0: the CST codes; @Filtro: text the name contains
SELECT [Código CST], [Nome CST] FROM [CST]
WHERE ISNULL([CSOSN_Entrada], 0) = @CSOSN AND (ISNULL(@Codigo, '') IN ('', '0') OR [Código CST] = @Codigo) AND (ISNULL(@Filtro, '') = '' OR [Nome CST] LIKE '%' + @Filtro + '%')
ORDER BY [Código CST]
GO
CREATE PROCEDURE [Produtos_Carrega_CST_COFINS_ENTRADA]
@Codigo varchar(20) = '0',
@Filtro varchar(255) = ''
AS
-- @Codigo 0: the whole list; @Filtro: text the list's name contains ('' every row)
SELECT [Código CST], [Nome CST] FROM [CST COFINS ENTRADA] WHERE (ISNULL(@Codigo, '') IN ('', '0') OR [Código CST] = @Codigo) AND (ISNULL(@Filtro, '') = '' OR [Nome CST] LIKE '%' + @Filtro + '%') ORDER BY [Código CST]
GO
CREATE PROCEDURE [Produtos_Carrega_CST_CONFIS]
@Codigo varchar(20) = '0',
@Filtro varchar(255) = ''
AS
-- @Codigo 0: the whole list; @Filtro: text the list's name contains ('' every row)
SELECT [Código CST], [Nome CST] FROM [CST COFINS] WHERE (ISNULL(@Codigo, '') IN ('', '0') OR [Código CST] = @Codigo) AND (ISNULL(@Filtro, '') = '' OR [Nome CST] LIKE '%' + @Filtro + '%') ORDER BY [Código CST]
GO
CREATE PROCEDURE [Produtos_Carrega_CST_PIS]
@Codigo varchar(20) = '0',
@Filtro varchar(255) = ''
AS
-- @Codigo 0: the whole list; @Filtro: text the list's name contains ('' every row)
SELECT [Código CST], [Nome CST] FROM [CST PIS] WHERE (ISNULL(@Codigo, '') IN ('', '0') OR [Código CST] = @Codigo) AND (ISNULL(@Filtro, '') = '' OR [Nome CST] LIKE '%' + @Filtro + '%') ORDER BY [Código CST]
GO
CREATE PROCEDURE [Produtos_Carrega_CST_PIS_COFINS_NFE]
AS
SELECT [Código CST], [Nome CST], [CalculoAutomatico], [TipoCalculoPadrao], [ObrigatoriedadeInformacoesFiscais], [BloquearTipoCalculo], [Grupo] FROM [CST PIS] ORDER BY [Código CST]
GO
CREATE PROCEDURE [Produtos_Carrega_CST_PIS_ENTRADA]
@Codigo varchar(20) = '0',
@Filtro varchar(255) = ''
AS
-- @Codigo 0: the whole list; @Filtro: text the list's name contains ('' every row)
SELECT [Código CST], [Nome CST] FROM [CST PIS ENTRADA] WHERE (ISNULL(@Codigo, '') IN ('', '0') OR [Código CST] = @Codigo) AND (ISNULL(@Filtro, '') = '' OR [Nome CST] LIKE '%' + @Filtro + '%') ORDER BY [Código CST]
GO
CREATE PROCEDURE [Produtos_Carrega_Estoque_Auxiliar]
@Produto float = NULL,
@Loja int = NULL
AS
-- the product's rows in the store's other stock rooms, with each room's name
SELECT A.[Código Estoque], ISNULL(C.[Nome Estoque], A.[Nome Estoque]) AS [Nome Estoque], A.[Código Produto], A.[Quantidade Estoque], A.[Preço Compra], A.[Valor], A.[Data Atualização], A.[Operador], A.[Loja]
FROM [Estoque Auxiliar] A
LEFT JOIN [Estoque Cadastro] C ON C.[Código Estoque] = A.[Código Estoque] AND C.[Loja] = A.[Loja] AND C.[Código Produto] IS NULL
WHERE A.[Código Produto] = @Produto AND A.[Loja] = @Loja
ORDER BY A.[Código Estoque]
GO
CREATE PROCEDURE [Produtos_Carrega_Grade]
@Loja int = NULL
AS
SELECT [Código Produto], [Nome Produto], [Grupo], [Subgrupo], [Quantidade Estoque], [Preço Venda]
FROM [Estoque] WHERE [Loja] = @Loja ORDER BY [Código Produto]
GO
CREATE PROCEDURE [Produtos_Carrega_Grupos]
@Loja int = NULL,
@Filtro varchar(255) = ''
AS
SELECT [Descrição] AS [Grupo], [Código] FROM [Grupo Subgrupo] WHERE [Loja] = @Loja AND [Grupo] = 'GRUPO' AND (ISNULL(@Filtro, '') = '' OR [Descrição] LIKE '%' + @Filtro + '%') ORDER BY [Descrição]
GO
CREATE PROCEDURE [Produtos_Carrega_IndicadorExigibilidadeISS]
@Codigo varchar(20) = '0',
@Filtro varchar(255) = ''
AS
-- @Codigo 0: the whole list; @Filtro: text the list's name contains ('' every row)
SELECT [Codigo], [DESCRICAO] FROM [IndicadorExigibilidadeISS] WHERE (ISNULL(@Codigo, '') IN ('', '0') OR [Codigo] = @Codigo) AND (ISNULL(@Filtro, '') = '' OR [DESCRICAO] LIKE '%' + @Filtro + '%') ORDER BY [Codigo]
GO
CREATE PROCEDURE [Produtos_Carrega_Lojas]
@QuantidadeLojasLicenca int = NULL,
@Multilojas bit = NULL,
@CodigoOperador int = NULL,
@Filtro varchar(255) = ''
AS
SELECT L.[Código Loja], L.[NOME LOJA] AS [Nome Loja], L.[Cidade], L.[Estado], L.[DDD], L.[Telefone]
FROM [Lojas] L
WHERE ((@Multilojas = 1 AND (SELECT COUNT(*) FROM [Lojas] A WHERE A.[Código Loja] < L.[Código Loja]) < @QuantidadeLojasLicenca)
   OR (ISNULL(@Multilojas, 0) = 0 AND L.[Código Loja] IN (SELECT F.[Loja] FROM [Funcionários] F WHERE F.[Código Funcionário] = @CodigoOperador)))
AND (ISNULL(@Filtro, '') = '' OR L.[NOME LOJA] LIKE '%' + @Filtro + '%')
ORDER BY L.[Código Loja]
GO
CREATE PROCEDURE [Produtos_Carrega_NaturezaOperacaoISSQN]
@Codigo varchar(20) = '0',
@Filtro varchar(255) = ''
AS
-- @Codigo 0: the whole list; @Filtro: text the list's name contains ('' every row)
SELECT [Codigo], [DESCRICAO] FROM [NaturezaOperacaoISSQN] WHERE (ISNULL(@Codigo, '') IN ('', '0') OR [Codigo] = @Codigo) AND (ISNULL(@Filtro, '') = '' OR [DESCRICAO] LIKE '%' + @Filtro + '%') ORDER BY [Codigo]
GO
CREATE PROCEDURE [Produtos_Carrega_NaturezaReceita]
@Codigo varchar(20) = '0',
@Filtro varchar(255) = ''
AS
-- @Codigo 0: the whole list; @Filtro: text the list's name contains ('' every row)
SELECT [CodigoNatureza], [DESCRICAO], [CstPisCofins], [TabelaSpedContribuicoes] FROM [NaturezaReceita] WHERE (ISNULL(@Codigo, '') IN ('', '0') OR [CodigoNatureza] = @Codigo) AND (ISNULL(@Filtro, '') = '' OR [DESCRICAO] LIKE '%' + @Filtro + '%') ORDER BY [CodigoNatureza]
GO
CREATE PROCEDURE [Produtos_Carrega_NCM]
@Codigo varchar(20) = '0',
@Filtro varchar(255) = ''
AS
-- @Codigo 0: the whole list; @Filtro: text the list's name contains ('' every row)
SELECT [NCM], [DESCRICAO] FROM [NCM] WHERE (ISNULL(@Codigo, '') IN ('', '0') OR [NCM] = @Codigo) AND (ISNULL(@Filtro, '') = '' OR [DESCRICAO] LIKE '%' + @Filtro + '%') ORDER BY [NCM]
GO
CREATE PROCEDURE [Produtos_Carrega_Subgrupos]
@Loja int = NULL,
@Filtro varchar(255) = ''
AS
-- @Filtro: text the subgroup's name contains ('' every subgroup of the store)
SELECT [Descrição] AS [Subgrupo], [Código] FROM [Grupo Subgrupo]
WHERE [Loja] = @Loja AND [Grupo] = 'SUBGRUPO' AND (ISNULL(@Filtro, '') = '' OR [Descrição] LIKE '%' + @Filtro + '%')
ORDER BY [Descrição]
GO
CREATE PROCEDURE [Produtos_Delete_Registro]
@Código_Produto float = NULL
AS
DELETE FROM [Produto] WHERE [Código Produto] = @Código_Produto
GO
CREATE PROCEDURE [Produtos_Desconto_Carrega_Grade]
@CodigoDesconto decimal(18,4) = NULL
AS
SELECT [Código Produto], [Nome Produto] FROM [Produtos Desconto] WHERE [Código Desconto] = @CodigoDesconto ORDER BY [Nome Produto]
GO
CREATE PROCEDURE [Produtos_Desconto_Deleta_Registro]
@CodigoDesconto decimal(18,4) = NULL,
@CodigoProduto varchar(20) = ''
AS
-- @CodigoProduto '' or 0: every product of the discount
DELETE FROM [Produtos Desconto] WHERE [Código Desconto] = @CodigoDesconto AND (ISNULL(@CodigoProduto, '') IN ('', '0') OR [Código Produto] = @CodigoProduto)
GO
CREATE PROCEDURE [Produtos_Desconto_Inserir]
@CodigoDesconto decimal(18,4) = NULL,
@CodigoProduto float = NULL,
@NomeProduto varchar(100) = NULL
AS
INSERT INTO [Produtos Desconto] ([Código Desconto], [Código Produto], [Nome Produto]) VALUES (@CodigoDesconto, @CodigoProduto, @NomeProduto)
GO
CREATE PROCEDURE [Produtos_Desconto_Verifica_Cadastrado]
@CodigoDesconto decimal(18,4) = NULL,
@CodigoProduto float = NULL
AS
SELECT [Código Produto] FROM [Produtos Desconto] WHERE [Código Desconto] = @CodigoDesconto AND [Código Produto] = @CodigoProduto
GO
CREATE PROCEDURE [Produtos_Inserir_Cancelamento]
@Mesa int = NULL,
@Garçom int = NULL,
@Código_Produto float = NULL,
@Nome_Produto varchar(100) = NULL,
@Quantidade decimal(18,4) = NULL,
@Preço decimal(18,4) = NULL,
@Data_Hora_Venda datetime = NULL,
@Comanda int = NULL,
@Situação varchar(100) = NULL,
@Impresso bit = NULL,
@Local_Impressão varchar(100) = NULL,
@Observação varchar(255) = NULL,
@Período varchar(100) = NULL,
@Operador varchar(100) = NULL,
@Motivo varchar(255) = NULL,
@Loja int = NULL,
@SequenciaMesa int = NULL,
@DataHoraExclusao datetime = NULL,
@Data_Caixa datetime = NULL,
@Cupom int = NULL,
@TableLocal bit = NULL,
@ItemCupom int = NULL,
@SocioTorcedor bit = NULL,
@GuidVenda varchar(50) = NULL,
@GuidNfe varchar(50) = NULL,
@NumeroSerieECF varchar(100) = NULL,
@COO int = NULL
AS
-- an item cancelled from a table; on a till working on its own database (@TableLocal) it goes to the local list, which the closing carries over
IF @TableLocal = 1
    INSERT INTO [Pedidos Cancelados Local] ([Mesa], [Garçom], [CÓDIGO PRODUTO], [Nome Produto], [Quantidade], [Preço], [Data/Hora Venda], [Comanda], [Situação], [Impresso], [Local Impressão], [Observação], [Período], [Operador], [Motivo], [Loja], [Numero Sequencia], [Data/Hora Exclusão], [Data Caixa], [Nº Cupom], [Item Cupom], [Socio Torcedor], [GuidVenda], [GuidNfe], [Nº Serie ECF], [COO])
    VALUES (@Mesa, @Garçom, @Código_Produto, @Nome_Produto, @Quantidade, @Preço, @Data_Hora_Venda, @Comanda, @Situação, @Impresso, @Local_Impressão, @Observação, @Período, @Operador, @Motivo, @Loja, @SequenciaMesa, @DataHoraExclusao, @Data_Caixa, @Cupom, @ItemCupom, @SocioTorcedor, @GuidVenda, @GuidNfe, @NumeroSerieECF, @COO)
ELSE
    INSERT INTO [Pedidos Cancelados] ([Mesa], [Garçom], [CÓDIGO PRODUTO], [Nome Produto], [Quantidade], [Preço], [Data/Hora Venda], [Comanda], [Situação], [Impresso], [Local Impressão], [Observação], [Período], [Operador], [Motivo], [Loja], [Numero Sequencia], [Data/Hora Exclusão], [Data Caixa], [Nº Cupom], [Item Cupom], [Socio Torcedor], [GuidVenda], [GuidNfe], [Nº Serie ECF], [COO])
    VALUES (@Mesa, @Garçom, @Código_Produto, @Nome_Produto, @Quantidade, @Preço, @Data_Hora_Venda, @Comanda, @Situação, @Impresso, @Local_Impressão, @Observação, @Período, @Operador, @Motivo, @Loja, @SequenciaMesa, @DataHoraExclusao, @Data_Caixa, @Cupom, @ItemCupom, @SocioTorcedor, @GuidVenda, @GuidNfe, @NumeroSerieECF, @COO)
GO
CREATE PROCEDURE [Produtos_Insert_Cancelamento_ECF]
@Mesa int = NULL,
@Código float = NULL,
@Produto varchar(100) = NULL,
@Quantidade decimal(18,4) = NULL,
@Preço decimal(18,4) = NULL,
@HoraExclusao datetime = NULL,
@Delivery bit = NULL,
@Nº_Cupom_Entrega int = NULL,
@GuidVenda varchar(50) = NULL
AS
-- an item cancelled on the fiscal printer's open receipt of a table (or a delivery's receipt)
INSERT INTO [Pedidos Cancelados ECF] ([Mesa], [Código Produto], [Nome Produto], [Quantidade], [Preço], [Data/Hora], [Delivery], [Nº Cupom Entrega], [guidVenda])
VALUES (@Mesa, @Código, @Produto, @Quantidade, @Preço, @HoraExclusao, @Delivery, @Nº_Cupom_Entrega, @GuidVenda)
GO
CREATE PROCEDURE [Produtos_Pesquisa_Numerica]
@Pesquisa varchar(50) = NULL,
@BuscaRapida decimal(18,4) = NULL,
@Loja int = NULL
AS
-- the store's products whose code, stock or sale price (the criterion the screen shows) is the number typed
SELECT * FROM [Estoque]
WHERE [Loja] = @Loja
  AND ((@Pesquisa = 'Código' AND [Código Produto] = @BuscaRapida)
    OR (@Pesquisa = 'Estoque' AND [Quantidade Estoque] = @BuscaRapida)
    OR (@Pesquisa = 'Preço Venda' AND [Preço Venda] = @BuscaRapida))
ORDER BY [Nome Produto]
GO
CREATE PROCEDURE [Produtos_Pesquisa_Texto]
@Pesquisa varchar(50) = NULL,
@BuscaRapida varchar(255) = NULL,
@Loja int = NULL
AS
-- the store's products whose name, group or subgroup (the criterion the screen shows) is like the text typed
SELECT * FROM [Estoque]
WHERE [Loja] = @Loja
  AND ((@Pesquisa = 'Nome Produto' AND [Nome Produto] LIKE @BuscaRapida)
    OR (@Pesquisa = 'Grupo' AND [Grupo] LIKE @BuscaRapida)
    OR (@Pesquisa = 'Subgrupo' AND [Subgrupo] LIKE @BuscaRapida))
ORDER BY [Nome Produto]
GO
CREATE PROCEDURE [Produtos_Seleciona_Registro]
@Código int = NULL,
@Loja int = NULL
AS
SELECT * FROM [Produto] WHERE (@Código IS NULL OR [Código] = @Código) AND (@Loja IS NULL OR [Loja] = @Loja)
GO
CREATE PROCEDURE [Produtos_Verifica_Codigo_Existente]
@Código_Produto float = NULL,
@Loja int = NULL
AS
SELECT * FROM [Produto] WHERE (@Código_Produto IS NULL OR [Código Produto] = @Código_Produto) AND (@Loja IS NULL OR [Loja] = @Loja)
GO
CREATE PROCEDURE [Recebimento_Calcula_Servico_Individual]
AS
SELECT * FROM [Recebimentos]
GO
CREATE PROCEDURE [Recebimento_Deleta_Cartao_Gerado]
@Cartao decimal(18,4) = NULL
AS
DELETE FROM [Cartoes Gerados] WHERE [Cartão] = @Cartao
GO
CREATE PROCEDURE [Recebimento_Inserir_Caixa]
@DayHour datetime = NULL,
@Valor_Líquido decimal(18,4) = NULL,
@Tipo_Pagamento varchar(255) = NULL,
@CupomNumero decimal(18,4) = NULL,
@VencimentoDay datetime = NULL,
@Compensado bit = NULL,
@Operador varchar(255) = NULL,
@ValorBruto decimal(18,4) = NULL,
@Pessoas decimal(18,4) = NULL,
@Banco varchar(255) = NULL,
@Cheque varchar(255) = NULL,
@Telefone varchar(255) = NULL,
@ChequeRG varchar(255) = NULL,
@ConfigPeriodo varchar(255) = NULL,
@arzDEL bit = NULL,
@mEsa varchar(255) = NULL,
@arzSangria bit = NULL,
@ToShortTimeString varchar(255) = NULL,
@Loja int = NULL,
@arzBAL bit = NULL,
@Cartão bit = NULL,
@Ticket bit = NULL,
@Entregador varchar(255) = NULL,
@CaixaNumero varchar(255) = NULL,
@TempoEntrega datetime = NULL,
@TempoPreparo datetime = NULL,
@Data_Caixa datetime = NULL,
@Repique bit = NULL,
@ChequeRG2 varchar(255) = NULL,
@PagtoPendura bit = NULL,
@COO decimal(18,4) = NULL,
@CodigoCliente decimal(18,4) = NULL,
@VariosCartoes bit = NULL,
@arzCRE bit = NULL,
@arzAssigned varchar(255) = NULL,
@ValorMaior decimal(18,4) = NULL,
@LojaCliente decimal(18,4) = NULL,
@Credor varchar(255) = NULL,
@OrdemNF varchar(255) = NULL,
@SerieNF varchar(255) = NULL,
@SubserieNF varchar(255) = NULL,
@TEF bit = NULL,
@Vinculado bit = NULL,
@MovDay datetime = NULL,
@arzAUTO bit = NULL,
@expLive bit = NULL,
@NomeTelaBalcao varchar(255) = NULL,
@GuidNfe varchar(255) = NULL,
@Data datetime = NULL,
@CooConferenciaConta decimal(18,4) = NULL,
@SerieFiscal varchar(255) = NULL,
@NumeroSerieECFConferenciaConta varchar(255) = NULL,
@VendaNFCe bit = NULL,
@GuidVenda varchar(255) = NULL,
@CodigoIntegracao decimal(18,4) = NULL,
@CodigoExterno varchar(255) = NULL,
@PagoOnline bit = NULL,
@VendaSAT bit = NULL,
@chaveCFe varchar(255) = NULL
AS
-- one argument per value CaixaInsertPagamento sends, in its order
-- unused: @CupomNumero @Pessoas @Banco @Cheque @Telefone @ChequeRG @arzDEL @mEsa @arzSangria @ToShortTimeString @arzBAL @Entregador @TempoEntrega @TempoPreparo @Repique @ChequeRG2 @PagtoPendura @COO @CodigoCliente @VariosCartoes @arzCRE @arzAssigned @ValorMaior @LojaCliente @Credor @OrdemNF @SerieNF @SubserieNF @TEF @Vinculado @MovDay @arzAUTO @expLive @NomeTelaBalcao @GuidNfe @CooConferenciaConta @SerieFiscal @NumeroSerieECFConferenciaConta @VendaNFCe @GuidVenda @CodigoIntegracao @CodigoExterno @PagoOnline @VendaSAT @chaveCFe ([Recebimentos] keeps the amount, type, dates, operator, period, store and register)
INSERT INTO [Recebimentos] ([Data Operacao], [Valor Líquido], [Valor Total], [Tipo Pagamento], [Data Vencimento], [Compensado], [Operador], [Período], [Loja], [Cartão], [Ticket], [Nº Caixa], [Data Caixa], [Data]) VALUES (@DayHour, @Valor_Líquido, @ValorBruto, @Tipo_Pagamento, @VencimentoDay, @Compensado, @Operador, @ConfigPeriodo, @Loja, @Cartão, @Ticket, @CaixaNumero, @Data_Caixa, ISNULL(@Data, @DayHour))
GO
CREATE PROCEDURE [Recebimento_Inserir_Composicoes]
@Código_Produto float = NULL,
@Nome_Produto varchar(255) = NULL,
@Grupo_Venda varchar(255) = NULL,
@Quantidade decimal(18,4) = NULL,
@Unidade varchar(255) = NULL,
@Grupo varchar(255) = NULL,
@Subgrupo varchar(255) = NULL,
@Preço_Venda decimal(18,4) = NULL,
@Fornecedor varchar(255) = NULL,
@Código int = NULL,
@Período varchar(255) = NULL,
@Loja int = NULL,
@Fora_de_Linha bit = NULL,
@Texto_14 varchar(255) = NULL,
@Não_Exibir_no_Cardápio bit = NULL,
@Exibir_Sob_Pedido bit = NULL,
@Vendido_Por_Kg bit = NULL,
@Custo_Por_Kg decimal(18,4) = NULL,
@Custo_Por_Kg_2 decimal(18,4) = NULL,
@Cadastro_Completo bit = NULL,
@Contador_Inteiros int = NULL,
@Local_Impressão varchar(255) = NULL,
@Zerado bit = NULL,
@Texto_24 varchar(255) = NULL,
@Data_Caixa datetime = NULL,
@Posição_Lista int = NULL,
@Texto_27 varchar(255) = NULL,
@Produto_Composto bit = NULL,
@Teclado int = NULL,
@Posição int = NULL,
@Posição_2 decimal(18,4) = NULL,
@Imposto decimal(18,4) = NULL,
@Tributo varchar(255) = NULL,
@Tipo_Custo int = NULL,
@Preço_Compra decimal(18,4) = NULL,
@Pesável bit = NULL,
@Dividido_por decimal(18,4) = NULL,
@Tributo_2 int = NULL,
@ICMS bit = NULL,
@ISS bit = NULL,
@PIS bit = NULL,
@COFINS bit = NULL,
@IPI bit = NULL,
@II bit = NULL,
@IPI_Incluso bit = NULL,
@COFINS_Incluso bit = NULL,
@TbProduto bit = NULL,
@GuidVendaGravar varchar(50) = NULL
AS
-- a part of a composed product sold: a sale row of the part, in the sales ([Produto]) or, on a till working alone
-- (@TbProduto 0), in its local list; the caller builds it with the product register's procedure's argument list:
-- unused: @Grupo_Venda @Código @Fora_de_Linha @Texto_14 @Exibir_Sob_Pedido @Vendido_Por_Kg @Custo_Por_Kg @Custo_Por_Kg_2 @Cadastro_Completo (register fields, sent blank or fixed for every part, that a sale row has no place for)
-- unused: @Zerado @Texto_24 @Posição_Lista @Texto_27 @Teclado @Posição @Posição_2 @Tipo_Custo @Tributo_2 (likewise)
-- unused: @ICMS @ISS @PIS @COFINS @IPI @II @IPI_Incluso @COFINS_Incluso (the register's tax flags, always sent as 0)
IF ISNULL(@TbProduto, 1) = 1
    INSERT INTO [Produto] ([Código Produto], [Nome Produto], [Quantidade], [Unidade], [Grupo], [SubGrupo], [Preço Venda], [Fornecedor], [Período], [Loja], [Contador Inteiros], [Local Impressão], [Data Caixa], [Produto Composto], [Imposto], [Tributo], [Preço Compra], [Pesável], [Dividido por], [Não Exibir no Cardápio], [Composição], [GuidVenda])
    VALUES (@Código_Produto, @Nome_Produto, @Quantidade, @Unidade, @Grupo, @Subgrupo, @Preço_Venda, @Fornecedor, @Período, @Loja, @Contador_Inteiros, @Local_Impressão, @Data_Caixa, @Produto_Composto, @Imposto, @Tributo, @Preço_Compra, @Pesável, @Dividido_por, @Não_Exibir_no_Cardápio, 1, @GuidVendaGravar)
ELSE
    INSERT INTO [Produto Local] ([Código Produto], [Nome Produto], [Quantidade], [Unidade], [Grupo], [SubGrupo], [Preço Venda], [Fornecedor], [Período], [Loja], [Contador Inteiros], [Local Impressão], [Data Caixa], [Produto Composto], [Imposto], [Tributo], [Preço Compra], [Pesável], [Dividido por], [Não Exibir no Cardápio], [Composição], [GuidVenda])
    VALUES (@Código_Produto, @Nome_Produto, @Quantidade, @Unidade, @Grupo, @Subgrupo, @Preço_Venda, @Fornecedor, @Período, @Loja, @Contador_Inteiros, @Local_Impressão, @Data_Caixa, @Produto_Composto, @Imposto, @Tributo, @Preço_Compra, @Pesável, @Dividido_por, @Não_Exibir_no_Cardápio, 1, @GuidVendaGravar)
GO
CREATE PROCEDURE [Recebimento_Inserir_Produto]
@Código_Produto float = NULL,
@Nome_Produto varchar(100) = NULL,
@Operador varchar(100) = NULL,
@Quantidade decimal(18,4) = NULL,
@Unidade varchar(100) = NULL,
@Grupo varchar(100) = NULL,
@Subgrupo varchar(100) = NULL,
@Preço decimal(18,4) = NULL,
@Fornecedor varchar(100) = NULL,
@Nº_Cupom int = NULL,
@Período varchar(100) = NULL,
@Loja int = NULL,
@Composição bit = NULL,
@Observação varchar(255) = NULL,
@Não_Exibir_no_Cardápio bit = NULL,
@Entrega bit = NULL,
@Balcão bit = NULL,
@Garçom decimal(18,4) = NULL,
@Nº_Caixa int = NULL,
@Baixa_de_Estoque bit = NULL,
@Contador_Inteiros int = NULL,
@Local_Impressão varchar(100) = NULL,
@Cobrar_Serviço bit = NULL,
@Hora decimal(18,4) = NULL,
@Data_Caixa datetime = NULL,
@Nº_Terminal int = NULL,
@Tela_Venda varchar(100) = NULL,
@Produto_Composto bit = NULL,
@Código_Cliente int = NULL,
@Promotor varchar(100) = NULL,
@Créditos decimal(18,4) = NULL,
@Imposto decimal(18,4) = NULL,
@Tributo varchar(100) = NULL,
@COO varchar(100) = NULL,
@Preço_Compra decimal(18,4) = NULL,
@Pesável varchar(100) = NULL,
@Dividido_por varchar(100) = NULL,
@Pontos varchar(100) = NULL,
@Vários_Cartões bit = NULL,
@Cortesia bit = NULL,
@Dinheiro bit = NULL,
@Cheque bit = NULL,
@Cartão bit = NULL,
@Ticket bit = NULL,
@Contra_Vale bit = NULL,
@Pendura bit = NULL,
@Data_Operação datetime = NULL,
@Data_Hora_Venda datetime = NULL,
@Loja_Cliente decimal(18,4) = NULL,
@Operador_Venda varchar(100) = NULL,
@CPF_CNPJ_Consumidor varchar(20) = NULL,
@Serie_Fiscal varchar(100) = NULL,
@Nº_do_ECF int = NULL,
@Data_Venda datetime = NULL,
@Nº_NFD varchar(100) = NULL,
@Código_FLDE int = NULL,
@Cupom_Dividido bit = NULL,
@Nº_Cupom_Anterior int = NULL,
@Nº_NF varchar(100) = NULL,
@Serie_NF varchar(10) = NULL,
@Subserie_NF varchar(10) = NULL,
@Data_Movimento datetime = NULL,
@Um_Terço bit = NULL,
@Exportado_Live bit = NULL,
@Código_Adicional int = NULL,
@Impresso bit = NULL,
@CST_PIS varchar(100) = NULL,
@PIS_Tipo_Calculo varchar(100) = NULL,
@PIS_valor decimal(18,4) = NULL,
@PIS decimal(18,4) = NULL,
@TIPO_ITEM varchar(100) = NULL,
@CST_COFINS varchar(100) = NULL,
@COFINS_Tipo_Calculo varchar(100) = NULL,
@COFINS_valor decimal(18,4) = NULL,
@COFINS decimal(18,4) = NULL,
@PER_REDUCAO_BC_ICMS decimal(18,4) = NULL,
@Setor varchar(100) = NULL,
@GuidNfe varchar(50) = NULL,
@Código_Fornecedor int = NULL,
@ProdutoHappyHour varchar(100) = NULL,
@NFCe bit = NULL,
@GuidVenda varchar(50) = NULL,
@ValorPIS decimal(18,4) = NULL,
@ValorCOFINS decimal(18,4) = NULL,
@BaseCalculoPIS decimal(18,4) = NULL,
@BaseCalculoCOFINS decimal(18,4) = NULL,
@ValorICMS decimal(18,4) = NULL,
@BaseCalculoICMS decimal(18,4) = NULL,
@ValorUnitario decimal(18,4) = NULL,
@ValorLiquido decimal(18,4) = NULL,
@CSOSN varchar(10) = NULL,
@CST varchar(100) = NULL,
@CFOP varchar(100) = NULL,
@Acrescimo decimal(18,4) = NULL,
@Desconto decimal(18,4) = NULL,
@OfertaFidelidadeWeb bit = NULL,
@CodigoAgenteTuristico int = NULL,
@SAT bit = NULL
AS
-- one item of a bill being paid, written to the sales with the payment, fiscal document and taxes it was closed with
INSERT INTO [Produto] ([Código Produto], [Nome Produto], [Operador], [Quantidade], [Unidade], [Grupo], [SubGrupo], [Preço], [Fornecedor], [Nº Cupom], [Período], [Loja], [Composição], [Observação], [Não Exibir no Cardápio], [Entrega], [Balcão], [Garçom], [Nº Caixa], [Baixa de Estoque], [Contador Inteiros], [Local Impressão], [Cobrar Serviço], [Hora], [Data Caixa], [Nº Terminal], [Tela Venda], [Produto Composto], [Código Cliente], [Promotor], [Créditos], [Imposto], [Tributo], [COO], [Preço Compra], [Pesável], [Dividido por], [Pontos], [Vários Cartões], [Cortesia], [Dinheiro], [Cheque], [Cartão], [Ticket], [Contra Vale], [Pendura], [Data Operação], [Data/Hora Venda], [Loja Cliente], [Operador Venda], [CPF ou CNPJ Consumidor], [Serie Fiscal], [Nº do ECF], [Data Venda], [Nº NFD], [Código FLDE], [Cupom Dividido], [Nº Cupom Anterior], [Nº NF], [Serie NF], [Subserie NF], [Data Movimento], [1/3], [Exportado Live], [Código Adicional], [Impresso], [CST_PIS], [PIS_Tipo_Calculo], [PIS_valor], [PIS], [TIPO_ITEM], [CST_COFINS], [COFINS_Tipo_Calculo], [COFINS_valor], [COFINS], [PER_REDUCAO_BC_ICMS], [Setor], [GuidNfe], [Código Fornecedor], [ProdutoHappyHour], [NFCe], [GuidVenda], [ValorPIS], [ValorCOFINS], [BaseCalculoPIS], [BaseCalculoCOFINS], [ValorICMS], [BaseCalculoICMS], [ValorUnitario], [ValorLiquido], [CSOSN], [CST], [CFOP], [Acrescimo], [DESCONTO], [OfertaFidelidadeWeb], [CodigoAgenteTuristico], [SAT])
VALUES (@Código_Produto, @Nome_Produto, @Operador, @Quantidade, @Unidade, @Grupo, @Subgrupo, @Preço, @Fornecedor, @Nº_Cupom, @Período, @Loja, @Composição, @Observação, @Não_Exibir_no_Cardápio, @Entrega, @Balcão, @Garçom, @Nº_Caixa, @Baixa_de_Estoque, @Contador_Inteiros, @Local_Impressão, @Cobrar_Serviço, @Hora, @Data_Caixa, @Nº_Terminal, @Tela_Venda, @Produto_Composto, @Código_Cliente, @Promotor, @Créditos, @Imposto, @Tributo, @COO, @Preço_Compra, @Pesável, @Dividido_por, @Pontos, @Vários_Cartões, @Cortesia, @Dinheiro, @Cheque, @Cartão, @Ticket, @Contra_Vale, @Pendura, @Data_Operação, @Data_Hora_Venda, @Loja_Cliente, @Operador_Venda, @CPF_CNPJ_Consumidor, @Serie_Fiscal, @Nº_do_ECF, @Data_Venda, @Nº_NFD, @Código_FLDE, @Cupom_Dividido, @Nº_Cupom_Anterior, @Nº_NF, @Serie_NF, @Subserie_NF, @Data_Movimento, @Um_Terço, @Exportado_Live, @Código_Adicional, @Impresso, @CST_PIS, @PIS_Tipo_Calculo, @PIS_valor, @PIS, @TIPO_ITEM, @CST_COFINS, @COFINS_Tipo_Calculo, @COFINS_valor, @COFINS, @PER_REDUCAO_BC_ICMS, @Setor, @GuidNfe, @Código_Fornecedor, @ProdutoHappyHour, @NFCe, @GuidVenda, @ValorPIS, @ValorCOFINS, @BaseCalculoPIS, @BaseCalculoCOFINS, @ValorICMS, @BaseCalculoICMS, @ValorUnitario, @ValorLiquido, @CSOSN, @CST, @CFOP, @Acrescimo, @Desconto, @OfertaFidelidadeWeb, @CodigoAgenteTuristico, @SAT)
GO
CREATE PROCEDURE [Recebimento_Limpeza]
@Mesa int = NULL,
@CartaoPortariaDelete bit = NULL,
@Nº_Cupom int = NULL
AS
-- once a table's bill (coupon @Nº_Cupom) is paid, its items, special sales and closed bill leave the table; a door card
-- (@CartaoPortariaDelete) is also freed for the next customer
DELETE FROM [Movimentação] WHERE [MESA] = @Mesa AND [Nº Cupom Entrega] IS NULL AND [Nº Cupom Balcão] IS NULL
DELETE FROM [Vendas Especiais] WHERE [Mesa] = @Mesa
DELETE FROM [Mesas Agrupadas] WHERE [Mesa Agrupada] = CONVERT(varchar(100), @Mesa)
DELETE FROM [Contas Fechadas] WHERE [Mesa] = @Mesa AND (@Nº_Cupom IS NULL OR [Nº Cupom] = @Nº_Cupom)
IF @CartaoPortariaDelete = 1
    DELETE FROM [Cartoes Gerados] WHERE [Cartão] = @Mesa
GO
CREATE PROCEDURE [Recebimento_Procura_Controle]
@Loja int = NULL,
@Data_Caixa datetime = NULL,
@Nº_Caixa int = NULL,
@Nº_Fechamento int = NULL,
@Tipo_Pagamento varchar(100) = NULL,
@Ultimo bit = NULL
AS
-- the control number of a till closing's receipt of one payment form: the latest one (@Ultimo) or the first
SELECT TOP 1 [N Controle] FROM [Recebimentos]
WHERE [Loja] = @Loja AND CONVERT(date, [Data Caixa]) = CONVERT(date, @Data_Caixa) AND [Nº Caixa] = @Nº_Caixa
  AND [Nº Fechamento] = @Nº_Fechamento AND [Tipo Pagamento] = @Tipo_Pagamento
ORDER BY CASE WHEN @Ultimo = 1 THEN -[N Controle] ELSE [N Controle] END
GO
CREATE PROCEDURE [Recebimento_Verifica_Conta_Fechada]
@Mesa int = NULL
AS
-- the closed bill of a table, if it has one (its coupon and the people it was split for), with the
-- ECF, CER and COO of the table's bill conference (Conta_Update_COO_CER's ECF_CER_COO key on its items)
SELECT C.[Mesa], C.[Nº Cupom], C.[Nº Pessoas], C.[Data/Hora Fechamento], C.[Operador],
       SUBSTRING(K.[Chave], 10, 6) AS [COO], SUBSTRING(K.[Chave], 5, 4) AS [CER], SUBSTRING(K.[Chave], 1, 3) AS [Nº ECF]
FROM [Contas Fechadas] C
LEFT JOIN (SELECT MAX([Conferencia_Conta_ECF_CER_COO]) AS [Chave] FROM [Movimentação] WHERE [Mesa] = @Mesa) K ON 1 = 1
WHERE C.[Mesa] = @Mesa
GO
CREATE PROCEDURE [Regiao_Cadastro_Inserir]
@NomeRegiao varchar(100) = NULL,
@DescricaoRegiao varchar(100) = NULL,
@Operador varchar(100) = NULL
AS
DECLARE @CodigoRegiao int
SELECT @CodigoRegiao = ISNULL(MAX([CODIGO_REGIAO]), 0) + 1 FROM [Regiao]
INSERT INTO [Regiao] ([CODIGO_REGIAO], [NOME_REGIAO], [DESC_REGIAO], [Operador], [DT_ATUALIZACAO]) VALUES (@CodigoRegiao, @NomeRegiao, @DescricaoRegiao, @Operador, GETDATE())
GO
CREATE PROCEDURE [Regiao_Cadastro_Update]
@CodigoRegiao int = NULL,
@NomeRegiao varchar(100) = NULL,
@DescricaoRegiao varchar(100) = NULL,
@Operador varchar(100) = NULL
AS
UPDATE [Regiao] SET [NOME_REGIAO] = @NomeRegiao, [DESC_REGIAO] = @DescricaoRegiao, [Operador] = @Operador, [DT_ATUALIZACAO] = GETDATE() WHERE [CODIGO_REGIAO] = @CodigoRegiao
GO
CREATE PROCEDURE [Regiao_Carrega_Grade]
AS
SELECT [CODIGO_REGIAO], [NOME_REGIAO], [DESC_REGIAO], [Operador], [DT_ATUALIZACAO] FROM [Regiao] ORDER BY [NOME_REGIAO]
GO
CREATE PROCEDURE [Regiao_Deleta_Registro]
@CodigoRegiao int = NULL
AS
DELETE FROM [Regiao] WHERE [CODIGO_REGIAO] = @CodigoRegiao
GO
CREATE PROCEDURE [Regiao_Filtra_Grade]
@Pesquisa varchar(100) = NULL,
@BuscaRapida varchar(255) = NULL
AS
SELECT [CODIGO_REGIAO], [NOME_REGIAO], [DESC_REGIAO], [Operador], [DT_ATUALIZACAO] FROM [Regiao]
WHERE (@Pesquisa = 'Nome Região' AND [NOME_REGIAO] LIKE @BuscaRapida) OR (@Pesquisa = 'Descrição Região' AND [DESC_REGIAO] LIKE @BuscaRapida)
ORDER BY [NOME_REGIAO]
GO
CREATE PROCEDURE [Regiao_Seleciona_Clientes]
@CodigoRegiao int = NULL
AS
SELECT [Código Cliente], [Nome Cliente] FROM [Clientes] WHERE [Codigo_Regiao] = @CodigoRegiao
GO
CREATE PROCEDURE [Regiao_Seleciona_NOME]
@NomeRegiao varchar(100) = NULL
AS
SELECT * FROM [Regiao] WHERE [NOME_REGIAO] = @NomeRegiao
GO
CREATE PROCEDURE [Regiao_Seleciona_Registro]
@CodigoRegiao int = NULL
AS
SELECT * FROM [Regiao] WHERE [CODIGO_REGIAO] = @CodigoRegiao
GO
CREATE PROCEDURE [Relacionamento_Financeiro_Delete]
@Codigo_Conta_Financeira int = NULL,
@Controle_Conta_Financeira int = NULL,
@Controle_Conta_a_Pagar int = NULL,
@Loja int = NULL
AS
DELETE FROM [Relacionamento Financeiro] WHERE [Codigo Conta Financeira] = @Codigo_Conta_Financeira AND [Controle Conta Financeira] = @Controle_Conta_Financeira AND [Controle Conta a Pagar] = @Controle_Conta_a_Pagar AND [Loja] = @Loja
GO
CREATE PROCEDURE [Relacionamento_Financeiro_Insert]
@Codigo_Conta_Financeira int = NULL,
@Controle_Conta_Financeira int = NULL,
@Controle_Conta_a_Pagar int = NULL,
@Loja int = NULL,
@GUID varchar(50) = NULL
AS
INSERT INTO [Relacionamento Financeiro] ([Codigo Conta Financeira], [Controle Conta Financeira], [Controle Conta a Pagar], [Loja], [GUID])
VALUES (@Codigo_Conta_Financeira, @Controle_Conta_Financeira, @Controle_Conta_a_Pagar, @Loja, @GUID)
GO
CREATE PROCEDURE [Restaura_Cupom_Seleciona_Produto]
AS
SELECT * FROM [Produto]
GO
CREATE PROCEDURE [RetornaTextoDeOlhoNoImposto]
@coo int = NULL,
@serieEcf varchar(100) = NULL,
@TextoCompleto bit = 1,
@UF varchar(2) = NULL
AS
-- the approximate taxes of a receipt's items (their products' NCM rates of the IBPT table), as the text the receipt's
-- footer prints (@TextoCompleto) or only the value, and the total
-- unused: @UF (the IBPT table kept here has the national and imported rates only, none per state)
DECLARE @Total decimal(18,4), @Vendido decimal(18,4)
SELECT @Total = ISNULL(SUM(M.[Quantidade] * M.[Preço] * CONVERT(decimal(18,4), ISNULL(NULLIF(I.[AliqNac], ''), '0')) / 100), 0),
       @Vendido = ISNULL(SUM(M.[Quantidade] * M.[Preço]), 0)
FROM [Movimentação] M
LEFT JOIN [Estoque] E ON E.[Código Produto] = M.[Código Produto] AND E.[Loja] = M.[loja]
LEFT JOIN [OlhoNoImposto] I ON I.[Codigo] = E.[COD_NCM]
WHERE M.[COO] = @coo AND (ISNULL(@serieEcf, '') = '' OR M.[Serie Fiscal] = @serieEcf) AND ISNULL(M.[ItemCancelado], 0) = 0
SELECT CASE WHEN @TextoCompleto = 1
            THEN 'Val Aprox Tributos R$ ' + CONVERT(varchar(20), CONVERT(decimal(18,2), @Total)) + ' (' + CONVERT(varchar(20), CONVERT(decimal(18,2), CASE WHEN @Vendido > 0 THEN 100 * @Total / @Vendido ELSE 0 END)) + '%) Fonte: IBPT'
            ELSE CONVERT(varchar(20), CONVERT(decimal(18,2), @Total)) END AS [Texto],
       CONVERT(decimal(18,2), @Total) AS [TotalTributos]
GO
CREATE PROCEDURE [RetornoTEF_Delete]
AS
DELETE FROM [Retorno TEF]
GO
CREATE PROCEDURE [RetornoTEF_Insert]
@Codigo varchar(20) = NULL,
@Conteudo text = NULL
AS
INSERT INTO [Retorno TEF] ([Codigo], [Conteudo]) VALUES (@Codigo, @Conteudo)
GO
CREATE PROCEDURE [RetornoTEF_Select]
@Codigo varchar(20) = NULL
AS
SELECT [Conteudo] FROM [Retorno TEF] WHERE [Codigo] = @Codigo
GO
CREATE PROCEDURE [Sangrias_Local_Insert]
@OperacaoData datetime = NULL,
@Valor decimal(18,4) = NULL,
@Tipo_Pagamento varchar(255) = NULL,
@Cupom decimal(18,4) = NULL,
@Operador varchar(255) = NULL,
@Periodo varchar(255) = NULL,
@Código_Loja int = NULL,
@Caixa int = NULL,
@diaCaixa datetime = NULL,
@GravarMoviment bit = NULL,
@COO int = NULL,
@FrmVenda varchar(255) = NULL,
@DiaECF datetime = NULL,
@NumeroECF varchar(255) = NULL,
@SerieECF varchar(255) = NULL,
@Explique varchar(255) = NULL
AS
-- unused: @GravarMoviment
INSERT INTO [Sangrias Local] ([Data/Hora], [Valor], [Tipo Pagamento], [Nº Cupom], [Operador], [Período], [Código Loja], [Nº Caixa], [Data Caixa], [COO], [Tela], [Data Movimento ECF], [Número ECF], [Série ECF], [Motivo])
VALUES (@OperacaoData, @Valor, @Tipo_Pagamento, @Cupom, @Operador, @Periodo, @Código_Loja, @Caixa, @diaCaixa, @COO, @FrmVenda, @DiaECF, @NumeroECF, @SerieECF, @Explique)
GO
CREATE PROCEDURE [Selecao_Vendas_Verifica_Caixa_Finalizado]
AS
SELECT TOP 1 [Contador], [Finalizado], [Data/Hora Fechamento], [Data/Hora Abertura], [Período Abertura], [Nº Caixa] FROM [Fechamento de Caixa] ORDER BY [Contador] DESC
GO
CREATE PROCEDURE [Seleciona_Cliente_Pedido_Entrega]
AS
SELECT * FROM [pedido]
GO
CREATE PROCEDURE [Seleciona_Infos_Produto_Vendido]
@Mesa int = NULL,
@Contador_Inteiros int = NULL,
@Encerrado int = NULL
AS
-- an item of a table by its counter; @Encerrado: 1 the closed items, 0 the open ones, any other value both
SELECT * FROM [Movimentação]
WHERE [MESA] = @Mesa AND [Contador Inteiros] = @Contador_Inteiros
  AND (@Encerrado NOT IN (0, 1) OR ISNULL([Encerrado], 0) = @Encerrado)
ORDER BY [Contador Unico]
GO
CREATE PROCEDURE [Seleciona_Pedido_Entrega]
@Mesa int = NULL,
@Código_Cliente int = NULL,
@Loja int = NULL,
@Nº_Cupom_Entrega int = NULL
AS
-- a customer's delivery order (its coupon) on the delivery table, with when it left, its driver,
-- payment and receipt; order 0: the customer's order (or items on hold) waiting on that table
SELECT TOP 1 * FROM [Movimentação]
WHERE (@Mesa IS NULL OR [MESA] = @Mesa) AND [Código Cliente] = @Código_Cliente AND ISNULL([loja], @Loja) = @Loja
AND (ISNULL(@Nº_Cupom_Entrega, 0) = 0 OR [Nº Cupom Entrega] = @Nº_Cupom_Entrega)
ORDER BY [Contador Unico]
GO
CREATE PROCEDURE [Select_Estoque_Cupom_Cancelado]
@SerieEcf varchar(100) = NULL,
@Coo int = NULL,
@Loja int = NULL,
@cupomInteiro bit = NULL
AS
-- the items of a cancelled receipt whose stock goes back: all of them when the whole receipt was cancelled
-- (@cupomInteiro), else only those cancelled one by one
SELECT M.[Código Produto] AS [CodigoProduto], M.[Quantidade], M.[Nome Produto], M.[Contador Inteiros]
FROM [Movimentação] M
WHERE M.[COO] = @Coo AND M.[Serie Fiscal] = @SerieEcf AND M.[loja] = @Loja
  AND (@cupomInteiro = 1 OR M.[ItemCancelado] = 1)
GO
CREATE PROCEDURE [Setores_Carrega_Grade]
AS
SELECT [Código Setor], [Setor], [Operador], [Data Atualização] FROM [Setores de Impressão RF] ORDER BY [Código Setor]
GO
CREATE PROCEDURE [Setores_Deleta_Registro]
@Codigo int = NULL
AS
DELETE FROM [Setores de Impressão RF] WHERE [Código Setor] = @Codigo
GO
CREATE PROCEDURE [Setores_Filtra_Grade]
@Pesquisa varchar(255) = NULL,
@Busca_Rapida varchar(255) = NULL
AS
IF @Pesquisa LIKE 'C%digo%'
SELECT [Código Setor], [Setor], [Operador], [Data Atualização] FROM [Setores de Impressão RF] WHERE CAST([Código Setor] AS varchar(20)) = @Busca_Rapida
ELSE
SELECT [Código Setor], [Setor], [Operador], [Data Atualização] FROM [Setores de Impressão RF] WHERE [Setor] LIKE @Busca_Rapida
GO
CREATE PROCEDURE [Setores_Inserir_Registro]
@Nome varchar(255) = NULL,
@Codigo int = NULL,
@Operador varchar(255) = NULL,
@Data_Atualização datetime = NULL
AS
INSERT INTO [Setores de Impressão RF] ([Setor], [Código Setor], [Operador], [Data Atualização]) VALUES (@Nome, @Codigo, @Operador, @Data_Atualização)
GO
CREATE PROCEDURE [Setores_Seleciona_Registro]
@Codigo int = NULL
AS
SELECT [Código Setor], [Setor], [Operador], [Data Atualização] FROM [Setores de Impressão RF] WHERE (@Codigo IS NULL OR [Código Setor] = @Codigo)
GO
CREATE PROCEDURE [Setores_Update_Registro]
@Codigo int = NULL,
@Nome varchar(255) = NULL,
@Data_Atualização datetime = NULL,
@Operador varchar(255) = NULL
AS
UPDATE [Setores de Impressão RF] SET [Setor] = @Nome, [Data Atualização] = @Data_Atualização, [Operador] = @Operador WHERE [Código Setor] = @Codigo
GO
CREATE PROCEDURE [SetoresdeImpressaoRF_Seleciona]
@Setor varchar(100) = NULL
AS
-- the print sectors of the handheld terminals, all of them or the one named
SELECT [Código Setor], [Setor], [Cobrar Serviço], [Operador], [Data Atualização] FROM [Setores de Impressão RF]
WHERE ISNULL(@Setor, '') = '' OR [Setor] = @Setor OR CONVERT(varchar(20), [Código Setor]) = @Setor
ORDER BY [Setor]
GO
CREATE PROCEDURE [Status_Balcao_Delete]
@arz_Numero int = NULL,
@arz_Terminal decimal(18,4) = NULL
AS
DELETE FROM [Status Balcao] WHERE [arz Numero] = @arz_Numero AND [arz Terminal] = @arz_Terminal
GO
CREATE PROCEDURE [Status_Balcao_Insert]
@arz_Numero int = NULL,
@arz_Terminal decimal(18,4) = NULL
AS
INSERT INTO [Status Balcao] ([arz Numero], [arz Terminal]) VALUES (@arz_Numero, @arz_Terminal)
GO
CREATE PROCEDURE [Status_CE_Insert]
@Config_Loja int = NULL
AS
INSERT INTO [Status CE] ([Config Loja]) VALUES (@Config_Loja)
GO
CREATE PROCEDURE [Status_CE_Select]
@Config_Loja int = NULL,
@TodasLojas bit = 0
AS
-- the last contact of the delivery central's capture with the store (@Config_Loja), or with every store (@TodasLojas),
-- and the minutes since
IF @TodasLojas = 1
    SELECT L.[Código Loja] AS [Nº Loja], L.[Nome Loja], S.[Ultimo Contato], DATEDIFF(minute, S.[Ultimo Contato], GETDATE()) AS [Tempo]
    FROM [Lojas] L
    LEFT JOIN (SELECT [Config Loja], MAX([Data/Hora]) AS [Ultimo Contato] FROM [Status CE] GROUP BY [Config Loja]) S ON S.[Config Loja] = L.[Código Loja]
    ORDER BY L.[Código Loja]
ELSE
    SELECT MAX([Data/Hora]) AS [Ultimo Contato], DATEDIFF(minute, MAX([Data/Hora]), GETDATE()) AS [Tempo]
    FROM [Status CE] WHERE [Config Loja] = @Config_Loja
GO
CREATE PROCEDURE [Subgrupos_Desconto_Carrega_Grade]
@CodigoDesconto decimal(18,4) = NULL
AS
SELECT [Subgrupo] FROM [Subgrupos Desconto] WHERE [DESCONTO] = @CodigoDesconto ORDER BY [Subgrupo]
GO
CREATE PROCEDURE [Subgrupos_Desconto_Deleta_Registro]
@CodigoDesconto decimal(18,4) = NULL,
@Subgrupo varchar(100) = ''
AS
-- @Subgrupo '': every subgroup of the discount
DELETE FROM [Subgrupos Desconto] WHERE [DESCONTO] = @CodigoDesconto AND (ISNULL(@Subgrupo, '') = '' OR [Subgrupo] = @Subgrupo)
GO
CREATE PROCEDURE [Subgrupos_Desconto_Inserir]
@CodigoDesconto decimal(18,4) = NULL,
@Subgrupo varchar(100) = NULL
AS
INSERT INTO [Subgrupos Desconto] ([DESCONTO], [Subgrupo]) VALUES (@CodigoDesconto, @Subgrupo)
GO
CREATE PROCEDURE [Subgrupos_Desconto_Verifica_Cadastrado]
@CodigoDesconto decimal(18,4) = NULL,
@Subgrupo varchar(100) = NULL
AS
SELECT [Subgrupo] FROM [Subgrupos Desconto] WHERE [DESCONTO] = @CodigoDesconto AND [Subgrupo] = @Subgrupo
GO
CREATE PROCEDURE [Table_Live_Delete]
@Numero_Cupom int = NULL,
@Numero_Caixa int = NULL,
@Day_Caixa datetime = NULL,
@Numero_Loja int = NULL,
@Cupom_Reenvio bit = NULL
AS
DELETE FROM [Table Live] WHERE [Numero Cupom] = @Numero_Cupom AND [Numero Caixa] = @Numero_Caixa AND [Day Caixa] = @Day_Caixa AND [Numero Loja] = @Numero_Loja AND [Cupom Reenvio] = @Cupom_Reenvio
GO
CREATE PROCEDURE [Table_Live_Insert]
@Numero_Cupom int = NULL,
@Nome_Computador varchar(255) = NULL,
@Cancelado bit = NULL,
@Day_Caixa datetime = NULL,
@Numero_Caixa int = NULL,
@Numero_Loja int = NULL,
@Cupom_Reenvio bit = NULL,
@Cx_Unifixado decimal(18,4) = NULL,
@guid_Venda_Gravar varchar(255) = NULL
AS
INSERT INTO [Table Live] ([Numero Cupom], [Nome Computador], [Cancelado], [Day Caixa], [Numero Caixa], [Numero Loja], [Cupom Reenvio], [Cx Unifixado], [guid Venda Gravar]) VALUES (@Numero_Cupom, @Nome_Computador, @Cancelado, @Day_Caixa, @Numero_Caixa, @Numero_Loja, @Cupom_Reenvio, @Cx_Unifixado, @guid_Venda_Gravar)
GO
CREATE PROCEDURE [Table_Live_Select]
AS
SELECT [Numero Cupom] AS [Nº Cupom], [Nome Computador], [Cancelado], [Day Caixa] AS [Data Caixa], [Numero Caixa] AS [Nº Caixa], [Numero Loja] AS [Nº Loja], [Cupom Reenvio] AS [Reenvio] FROM [Table Live]
GO
CREATE PROCEDURE [Table_Live_Update]
@Numero_Cupom int = NULL,
@exp_Live bit = NULL,
@Table_Comp bit = NULL,
@Numero_Caixa int = NULL,
@Day_Caixa datetime = NULL,
@Numero_Loja int = NULL
AS
UPDATE [Table Live] SET [exp Live] = @exp_Live, [Table Comp] = @Table_Comp, [Day Caixa] = @Day_Caixa WHERE [Numero Cupom] = @Numero_Cupom AND [Numero Caixa] = @Numero_Caixa AND [Numero Loja] = @Numero_Loja
GO
CREATE PROCEDURE [TEFADM_Select]
AS
SELECT * FROM [TEFADM]
GO
CREATE PROCEDURE [Terminal_IP_Carrega_Grade]
AS
SELECT * FROM [Terminal IP]
GO
CREATE PROCEDURE [Terminal_IP_Deleta_Registro]
@Codigo int = NULL
AS
DELETE FROM [Terminal IP] WHERE [Terminal] = @Codigo
GO
CREATE PROCEDURE [Terminal_IP_Inserir_Registro]
@Nome varchar(255) = NULL,
@Codigo int = NULL,
@Operador varchar(255) = NULL,
@Data_Atualização datetime = NULL
AS
INSERT INTO [Terminal IP] ([IP], [Terminal], [Operador], [Data Atualização]) VALUES (@Nome, @Codigo, @Operador, @Data_Atualização)
GO
CREATE PROCEDURE [Terminal_IP_Seleciona_Registro]
@Codigo int = NULL
AS
SELECT * FROM [Terminal IP] WHERE (@Codigo IS NULL OR [Terminal] = @Codigo)
GO
CREATE PROCEDURE [Terminal_IP_Update_Registro]
@Codigo int = NULL,
@Nome varchar(255) = NULL,
@Data_Atualização datetime = NULL,
@Operador varchar(255) = NULL
AS
UPDATE [Terminal IP] SET [IP] = @Nome, [Data Atualização] = @Data_Atualização, [Operador] = @Operador WHERE [Terminal] = @Codigo
GO
CREATE PROCEDURE [Ticket_1a1_ECF_Insert]
@Nº_Ticket decimal(18,4) = NULL,
@Nome_Produto varchar(100) = NULL,
@Observação varchar(255) = NULL,
@Impresso bit = NULL,
@Nº_Terminal int = NULL
AS
INSERT INTO [Ticket 1a1 ECF] ([Nº Ticket], [Nome Produto], [Observação], [Impresso], [Nº Terminal]) VALUES (@Nº_Ticket, @Nome_Produto, @Observação, @Impresso, @Nº_Terminal)
GO
CREATE PROCEDURE [Ticket_1a1_ECF_Limpa]
@Nº_Terminal int = NULL
AS
DELETE FROM [Ticket 1a1 ECF] WHERE [Nº Terminal] = @Nº_Terminal
GO
CREATE PROCEDURE [Ticket_1a1_ECF_Select_Ticket_Terminal]
@Nº_Ticket decimal(18,4) = NULL,
@Nº_Terminal int = NULL
AS
-- the terminal's one-by-one ticket still to be printed (none once it is printed)
SELECT * FROM [Ticket 1a1 ECF] WHERE [Nº Ticket] = @Nº_Ticket AND [Nº Terminal] = @Nº_Terminal AND ISNULL([Impresso], 0) = 0
GO
CREATE PROCEDURE [Tickets_Carrega_Grade]
@Loja int = NULL
AS
SELECT [Código Ticket], [Nome Ticket], [No Dias], [Desconto], [Dia da Semana], [Taxa Bancária]
FROM [Tickets] WHERE [Loja] = @Loja ORDER BY [Nome Ticket]
GO
CREATE PROCEDURE [Tickets_Delete_Registro]
@CodigoTicket decimal(18,4) = NULL,
@Loja int = NULL
AS
DELETE FROM [Tickets] WHERE [Código Ticket] = @CodigoTicket AND [Loja] = @Loja
GO
CREATE PROCEDURE [Tickets_Filtra_Grade_Numerico]
@Pesquisa varchar(100) = NULL,
@BuscaRapida decimal(18,4) = NULL,
@Loja int = NULL
AS
SELECT [Código Ticket], [Nome Ticket], [No Dias], [Desconto], [Dia da Semana], [Taxa Bancária]
FROM [Tickets]
WHERE [Loja] = @Loja
AND ((@Pesquisa = 'Código Ticket' AND [Código Ticket] = @BuscaRapida)
  OR (@Pesquisa = 'No de Dias' AND [No Dias] = @BuscaRapida)
  OR (@Pesquisa = 'Desconto' AND [Desconto] = @BuscaRapida))
ORDER BY [Nome Ticket]
GO
CREATE PROCEDURE [Tickets_Filtra_Grade_Texto]
@Pesquisa varchar(100) = NULL,
@BuscaRapida varchar(255) = NULL,
@Loja int = NULL
AS
SELECT [Código Ticket], [Nome Ticket], [No Dias], [Desconto], [Dia da Semana], [Taxa Bancária]
FROM [Tickets]
WHERE [Loja] = @Loja
AND ((@Pesquisa = 'Nome Ticket' AND [Nome Ticket] LIKE @BuscaRapida)
  OR (@Pesquisa = 'Dia da Semana p/ Depósito' AND [Dia da Semana] LIKE @BuscaRapida)
  OR (@Pesquisa = 'Operador' AND [Operador] LIKE @BuscaRapida))
ORDER BY [Nome Ticket]
GO
CREATE PROCEDURE [Tickets_Inserir_Registro]
@NomeTicket varchar(100) = NULL,
@Operador varchar(100) = NULL,
@NumeroDias int = NULL,
@Desconto decimal(18,4) = NULL,
@DiaSemanaDeposito varchar(20) = NULL,
@TaxaBancaria decimal(18,4) = NULL,
@Loja int = NULL,
@GUID varchar(50) = NULL
AS
DECLARE @CodigoTicket decimal(18,4)
SELECT @CodigoTicket = ISNULL(MAX([Código Ticket]), 0) + 1 FROM [Tickets] WHERE [Loja] = @Loja
INSERT INTO [Tickets] ([Código Ticket], [Nome Ticket], [Operador], [Data Atualização], [No Dias], [Desconto], [Dia da Semana], [Taxa Bancária], [Loja], [GUID])
VALUES (@CodigoTicket, @NomeTicket, @Operador, GETDATE(), @NumeroDias, @Desconto, @DiaSemanaDeposito, @TaxaBancaria, @Loja, @GUID)
GO
CREATE PROCEDURE [Tickets_Seleciona_Registro]
@CodigoTicket decimal(18,4) = NULL,
@Loja int = NULL
AS
SELECT * FROM [Tickets] WHERE [Código Ticket] = @CodigoTicket AND [Loja] = @Loja
GO
CREATE PROCEDURE [Tickets_Seleciona_Registro_GUID]
@GUID varchar(50) = NULL,
@Loja int = NULL
AS
SELECT * FROM [Tickets] WHERE [GUID] = @GUID AND [Loja] = @Loja
GO
CREATE PROCEDURE [Tickets_Update_Registro]
@NomeTicket varchar(100) = NULL,
@DataAtualizacao datetime = NULL,
@Operador varchar(100) = NULL,
@NumeroDias int = NULL,
@Desconto decimal(18,4) = NULL,
@DiaSemanaDeposito varchar(20) = NULL,
@TaxaBancaria decimal(18,4) = NULL,
@CodigoTicket decimal(18,4) = NULL,
@Loja int = NULL
AS
UPDATE [Tickets] SET [Nome Ticket] = @NomeTicket, [Data Atualização] = @DataAtualizacao, [Operador] = @Operador, [No Dias] = @NumeroDias, [Desconto] = @Desconto, [Dia da Semana] = @DiaSemanaDeposito, [Taxa Bancária] = @TaxaBancaria
WHERE [Código Ticket] = @CodigoTicket AND [Loja] = @Loja
GO
CREATE PROCEDURE [TimesFutebol_CarregaGrade]
@Loja int = NULL,
@Filtro varchar(255) = ''
AS
SELECT [NomeTime], [Operador], [DataAtualizacao] FROM [TimesFutebol] WHERE [Código Loja] = @Loja AND (ISNULL(@Filtro, '') = '' OR [NomeTime] LIKE '%' + @Filtro + '%') ORDER BY [NomeTime]
GO
CREATE PROCEDURE [TimesFutebol_FiltraGrade]
@TipoPesquisa int = NULL,
@Texto varchar(100) = NULL,
@Loja int = NULL
AS
-- the store's football teams: by part of the name (0, the screen's "Nome Time") or by the exact name (1, the duplicate check)
SELECT * FROM [TimesFutebol]
WHERE [CodigoLoja] = @Loja
  AND ((@TipoPesquisa = 1 AND [NomeTime] = @Texto) OR (ISNULL(@TipoPesquisa, 0) <> 1 AND [NomeTime] LIKE '%' + ISNULL(@Texto, '') + '%'))
ORDER BY [NomeTime]
GO
CREATE PROCEDURE [TimesFutebol_InsertInicial]
@Loja int = NULL
AS
-- the store's first list of teams, when it has none yet
IF NOT EXISTS (SELECT 1 FROM [TimesFutebol] WHERE [CodigoLoja] = @Loja)
    INSERT INTO [TimesFutebol] ([NomeTime], [CodigoLoja], [Código Loja], [DataAtualizacao], [Operador], [Versao])
    SELECT T.[NomeTime], @Loja, @Loja, GETDATE(), 'USUARIO MASTER', 1
    FROM (SELECT 'ATLETICO MINEIRO' AS [NomeTime] UNION ALL SELECT 'ATHLETICO PARANAENSE' UNION ALL SELECT 'BAHIA' UNION ALL SELECT 'BOTAFOGO'
          UNION ALL SELECT 'CORINTHIANS' UNION ALL SELECT 'CORITIBA' UNION ALL SELECT 'CRUZEIRO' UNION ALL SELECT 'FLAMENGO'
          UNION ALL SELECT 'FLUMINENSE' UNION ALL SELECT 'GOIAS' UNION ALL SELECT 'GREMIO' UNION ALL SELECT 'INTERNACIONAL'
          UNION ALL SELECT 'PALMEIRAS' UNION ALL SELECT 'SANTOS' UNION ALL SELECT 'SAO PAULO' UNION ALL SELECT 'SPORT'
          UNION ALL SELECT 'VASCO DA GAMA' UNION ALL SELECT 'VITORIA') T
GO
CREATE PROCEDURE [TimesFutebol_Selecionar]
@NomeTime varchar(100) = NULL,
@Loja int = NULL
AS
SELECT * FROM [TimesFutebol] WHERE [NomeTime] = @NomeTime AND [CodigoLoja] = @Loja
GO
CREATE PROCEDURE [TipoMidia_Insert_Registro_PedidoOnline]
@TipoMidia int = NULL
AS
INSERT INTO [Tipo Midia] ([TipoMidia]) VALUES (@TipoMidia)
GO
CREATE PROCEDURE [TIPONF_CFOP_Listar]
@ID_TIPO_NOTA int = NULL
AS
SELECT * FROM [TIPONF_CFOP] WHERE (@ID_TIPO_NOTA IS NULL OR [ID_TIPO_NOTA] = @ID_TIPO_NOTA)
GO
CREATE PROCEDURE [TIPONF_CFOP_Update]
@ID_TIPO_NOTA int = NULL,
@DT_ATUALIZACAO datetime = NULL,
@OPERADOR varchar(100) = NULL,
@COD_CFOP_SERV varchar(100) = NULL,
@COD_CFOP_TRIB varchar(100) = NULL,
@COD_CFOP_SUBS varchar(100) = NULL,
@NATUREZA_OPERACAO varchar(100) = NULL,
@COD_CST varchar(10) = NULL,
@CSOSN bit = NULL,
@Tributado bit = NULL,
@infCpl varchar(100) = NULL,
@MovimentaEstoque bit = NULL,
@RealizaRecebimento bit = NULL,
@CancelaContasAPagar bit = NULL,
@EfetuaCreditoCliente bit = NULL,
@TipoDoc int = NULL,
@PrecoAUsar decimal(18,4) = NULL,
@InfoAddFisco varchar(100) = NULL,
@CodigoTipoNota int = NULL,
@FinalidadeNFe decimal(18,4) = NULL,
@TributadoPISCOFINS bit = NULL,
@CST_PIS varchar(100) = NULL,
@TipoCalculoPIS varchar(20) = NULL,
@AliquotaPISPer decimal(18,4) = NULL,
@AliquotaPISValor decimal(18,4) = NULL,
@CST_COFINS varchar(100) = NULL,
@TipoCalculoCOFINS varchar(20) = NULL,
@AliquotaCOFINSPer decimal(18,4) = NULL,
@AliquotaCOFINSValor decimal(18,4) = NULL
AS
-- the note type's CFOP and tax settings; the screen saves a new note type under the next number, so it is inserted when missing
IF EXISTS (SELECT 1 FROM [TIPONF_CFOP] WHERE [ID_TIPO_NOTA] = @ID_TIPO_NOTA)
    UPDATE [TIPONF_CFOP] SET [DT_ATUALIZACAO] = @DT_ATUALIZACAO, [OPERADOR] = @OPERADOR, [COD_CFOP_SERV] = @COD_CFOP_SERV, [COD_CFOP_TRIB] = @COD_CFOP_TRIB, [COD_CFOP_SUBS] = @COD_CFOP_SUBS, [NATUREZA_OPERACAO] = @NATUREZA_OPERACAO, [COD_CST] = @COD_CST, [CSOSN] = @CSOSN, [Tributado] = @Tributado, [infCpl] = @infCpl, [MovimentaEstoque] = @MovimentaEstoque, [RealizaRecebimento] = @RealizaRecebimento, [CancelaContasAPagar] = @CancelaContasAPagar, [EfetuaCreditoCliente] = @EfetuaCreditoCliente, [TipoDoc] = @TipoDoc, [PrecoAUsar] = @PrecoAUsar, [InfoAddFisco] = @InfoAddFisco, [CodigoTipoNota] = @CodigoTipoNota, [FinalidadeNFe] = @FinalidadeNFe, [TributadoPISCOFINS] = @TributadoPISCOFINS, [CST_PIS] = @CST_PIS, [TipoCalculoPIS] = @TipoCalculoPIS, [AliquotaPISPer] = @AliquotaPISPer, [AliquotaPISValor] = @AliquotaPISValor, [CST_COFINS] = @CST_COFINS, [TipoCalculoCOFINS] = @TipoCalculoCOFINS, [AliquotaCOFINSPer] = @AliquotaCOFINSPer, [AliquotaCOFINSValor] = @AliquotaCOFINSValor
    WHERE [ID_TIPO_NOTA] = @ID_TIPO_NOTA
ELSE
    INSERT INTO [TIPONF_CFOP] ([ID_TIPO_NOTA], [DT_ATUALIZACAO], [OPERADOR], [COD_CFOP_SERV], [COD_CFOP_TRIB], [COD_CFOP_SUBS], [NATUREZA_OPERACAO], [COD_CST], [CSOSN], [Tributado], [infCpl], [MovimentaEstoque], [RealizaRecebimento], [CancelaContasAPagar], [EfetuaCreditoCliente], [TipoDoc], [PrecoAUsar], [InfoAddFisco], [CodigoTipoNota], [FinalidadeNFe], [TributadoPISCOFINS], [CST_PIS], [TipoCalculoPIS], [AliquotaPISPer], [AliquotaPISValor], [CST_COFINS], [TipoCalculoCOFINS], [AliquotaCOFINSPer], [AliquotaCOFINSValor])
    VALUES (@ID_TIPO_NOTA, @DT_ATUALIZACAO, @OPERADOR, @COD_CFOP_SERV, @COD_CFOP_TRIB, @COD_CFOP_SUBS, @NATUREZA_OPERACAO, @COD_CST, @CSOSN, @Tributado, @infCpl, @MovimentaEstoque, @RealizaRecebimento, @CancelaContasAPagar, @EfetuaCreditoCliente, @TipoDoc, @PrecoAUsar, @InfoAddFisco, @CodigoTipoNota, @FinalidadeNFe, @TributadoPISCOFINS, @CST_PIS, @TipoCalculoPIS, @AliquotaPISPer, @AliquotaPISValor, @CST_COFINS, @TipoCalculoCOFINS, @AliquotaCOFINSPer, @AliquotaCOFINSValor)
GO
CREATE PROCEDURE [TOTALIZADOR_ICMS_Verificar]
@CodigoProduto float = NULL,
@Loja int = NULL
AS
-- the fiscal printer's totalizer for the product's tax: the rate loaded in the printer ([ECF Aliquotas]) equal to the
-- product's own (ICMS, or ISS for services); products under substitution, exempt or not taxed need none (0);
-- NULL when the printer lacks the rate or the product is unknown
SELECT CASE WHEN E.[Tributo] IN ('F', 'I', 'N') THEN 0
            ELSE (SELECT TOP 1 A.[VALOR] FROM [ECF Aliquotas] A
                  WHERE A.[VALOR] = E.[Imposto] AND ((E.[Tributo] = 'S' AND A.[TIPO] = 'S') OR (ISNULL(E.[Tributo], 'T') <> 'S' AND ISNULL(A.[TIPO], 'T') <> 'S'))) END AS [totalizador],
       E.[Tributo], E.[Imposto]
FROM (SELECT 1 AS [um]) U
LEFT JOIN [Estoque] E ON E.[Código Produto] = @CodigoProduto AND E.[Loja] = @Loja
GO
CREATE PROCEDURE [Transferencia_Mesa_ECF_Insert]
@Origem int = NULL,
@Destino int = NULL,
@Codigo float = NULL,
@Quantidade decimal(18,4) = NULL,
@Preço decimal(18,4) = NULL,
@Hora datetime = NULL,
@Periodo varchar(100) = NULL,
@Operador varchar(100) = NULL,
@Loja int = NULL,
@Data_Caixa datetime = NULL,
@Nº_Caixa int = NULL,
@Sequencia int = NULL
AS
INSERT INTO [Transferencia Mesa ECF] ([Mesa Origem], [Mesa Destino], [Código Produto], [Quantidade], [Preço], [Data/Hora], [Período], [Operador], [Loja], [Data Caixa], [Nº Caixa], [Numero Sequencia])
VALUES (@Origem, @Destino, @Codigo, @Quantidade, @Preço, @Hora, @Periodo, @Operador, @Loja, @Data_Caixa, @Nº_Caixa, @Sequencia)
GO
CREATE PROCEDURE [Muda_Situacao_Mesa]
@Situacao_1 varchar(50) = NULL,
@Mesa_2 int = NULL,
@CooConferenciaConta_3 varchar(50) = NULL,
@NumeroSerieECFConferenciaConta_4 varchar(100) = NULL
AS
UPDATE [Movimentação] SET [Situação] = @Situacao_1,
  [CooConferenciaConta] = CASE WHEN ISNULL(@CooConferenciaConta_3, '') = '' THEN NULL ELSE @CooConferenciaConta_3 END,
  [NumeroSerieECFConferenciaConta] = @NumeroSerieECFConferenciaConta_4
WHERE [Mesa] = @Mesa_2
GO
CREATE PROCEDURE [Seleciona_Sequencia_Mesa]
@Mesa int = NULL
AS
SELECT MAX([Numero Sequencia]) AS [Sequencia] FROM [Movimentação] WHERE [Mesa] = @Mesa
GO
CREATE PROCEDURE [Transfere_Mesa]
@Origem int = NULL,
@Destino int = NULL,
@UF varchar(2) = NULL,
@ComTempECF bit = NULL
AS
-- the table's items move to the destination table; where the fiscal printer's receipt follows the items (states SC and AL,
-- or an open receipt, @ComTempECF) each item keeps the table its receipt was opened on
UPDATE [Movimentação] SET [Mesa Antes Tranferencia] = [MESA], [MESA] = @Destino,
  [Mesa Original] = CASE WHEN @UF IN ('SC', 'AL') OR @ComTempECF = 1 THEN ISNULL([Mesa Original], CONVERT(varchar(100), @Origem)) ELSE CONVERT(varchar(100), @Destino) END
WHERE [MESA] = @Origem
GO
CREATE PROCEDURE [Transferencia_Mesa_Local_Insert]
@Origem int = NULL,
@Destino int = NULL,
@Codigo float = NULL,
@Quantidade decimal(18,4) = NULL,
@Preço decimal(18,4) = NULL,
@Hora datetime = NULL,
@Periodo varchar(100) = NULL,
@Operador varchar(100) = NULL,
@Loja int = NULL,
@Gravar_em_Moviment bit = NULL,
@Data_Caixa datetime = NULL,
@Nº_Caixa int = NULL,
@Sequencia int = NULL,
@Nome_Produto varchar(100) = NULL,
@Impresso bit = NULL,
@GuidVenda varchar(50) = NULL
AS
INSERT INTO [Transferencia Mesa] ([Mesa Origem], [Mesa Destino], [Código Produto], [Quantidade], [Preço], [Data/Hora], [Período], [Operador], [Loja], [Gravar em Moviment], [Data Caixa], [Nº Caixa], [Numero Sequencia], [Nome Produto], [Impresso], [GuidVenda])
VALUES (@Origem, @Destino, @Codigo, @Quantidade, @Preço, @Hora, @Periodo, @Operador, @Loja, @Gravar_em_Moviment, @Data_Caixa, @Nº_Caixa, @Sequencia, @Nome_Produto, @Impresso, @GuidVenda)
GO
CREATE PROCEDURE [TransferenciaEstoques_Insert]
@Código_Produto float = NULL,
@Quantidade decimal(18,4) = NULL,
@Preço decimal(18,4) = NULL,
@Valor decimal(18,4) = NULL,
@Operador varchar(100) = NULL,
@Data datetime = NULL,
@Loja int = NULL,
@Código_Transferencia int = NULL,
@Código_Estoque_Origem decimal(18,4) = NULL,
@Código_Estoque_Destino decimal(18,4) = NULL,
@Perdas varchar(100) = NULL,
@Transferência bit = NULL,
@Composto bit = NULL,
@Almoxarifado bit = NULL,
@Processamento bit = NULL,
@Loja_Destino varchar(100) = NULL,
@Transferência_Loja int = NULL,
@Motivo varchar(255) = NULL,
@Almoxarifado_Composto bit = NULL,
@Parte_Composto bit = NULL,
@Motivo_Desperdicio varchar(255) = NULL,
@Operador_Desperdicio varchar(100) = NULL
AS
INSERT INTO [Transferencia Estoques] ([Código Produto], [Quantidade], [Preço], [Valor], [Operador], [Data], [Loja], [Código Transferencia], [Código Estoque Origem], [Código Estoque Destino], [Perdas], [Transferência], [Composto], [Almoxarifado], [Processamento], [Loja Destino], [Transferência Loja], [Motivo], [Almoxarifado Composto], [Parte Composto], [Motivo Desperdicio], [Operador Desperdicio])
VALUES (@Código_Produto, @Quantidade, @Preço, @Valor, @Operador, @Data, @Loja, @Código_Transferencia, @Código_Estoque_Origem, @Código_Estoque_Destino, @Perdas, @Transferência, @Composto, @Almoxarifado, @Processamento, @Loja_Destino, @Transferência_Loja, @Motivo, @Almoxarifado_Composto, @Parte_Composto, @Motivo_Desperdicio, @Operador_Desperdicio)
GO
CREATE PROCEDURE [Unidades_Carrega]
@Codigo varchar(20) = '0',
@Filtro varchar(255) = ''
AS
-- @Codigo 0: the whole list; @Filtro: text the list's name contains ('' every row)
SELECT [id], [unidade], [descricao] FROM [Unidades] WHERE (ISNULL(@Codigo, '') IN ('', '0') OR [id] = @Codigo) AND (ISNULL(@Filtro, '') = '' OR [unidade] LIKE '%' + @Filtro + '%') ORDER BY [id]
GO
CREATE PROCEDURE [Unidades_Delete]
@Codigo int = NULL
AS
DELETE FROM [Unidades] WHERE [id] = @Codigo
GO
CREATE PROCEDURE [Unidades_Filtra]
@Pesquisa varchar(100) = NULL,
@BuscaRapida varchar(255) = NULL
AS
SELECT [id], [unidade], [descricao] FROM [Unidades]
WHERE (@Pesquisa = 'Sigla' AND [unidade] LIKE @BuscaRapida) OR (@Pesquisa = 'Descrição' AND [descricao] LIKE @BuscaRapida)
ORDER BY [unidade]
GO
CREATE PROCEDURE [Unidades_Inserir]
@Unidade varchar(100) = NULL,
@Descricao varchar(255) = NULL
AS
INSERT INTO [Unidades] ([unidade], [descricao]) VALUES (@Unidade, @Descricao)
GO
CREATE PROCEDURE [Unidades_Repetido]
@Unidade varchar(100) = NULL
AS
SELECT [unidade] FROM [Unidades] WHERE [unidade] = @Unidade
GO
CREATE PROCEDURE [Unidades_Seleciona]
@Codigo int = NULL
AS
SELECT [id], [unidade], [descricao] FROM [Unidades] WHERE [id] = @Codigo
GO
CREATE PROCEDURE [Unidades_Usando]
@Unidade varchar(100) = NULL
AS
SELECT COUNT(*) AS [QTDEREG] FROM [Estoque] WHERE [Unidade] = @Unidade OR [Unidade Compra] = @Unidade
GO
CREATE PROCEDURE [Vendas_Calcula_Desconto]
@Mesa decimal(18,4) = NULL
AS
-- the discount, service-free flag, delivery fee and combo discount kept with the table's closed
-- bill; a table with none answers zeros
SELECT ISNULL(MAX([Valor Desconto]), 0) AS [Valor Desconto], CAST(ISNULL(MAX([Sem Serviço]), 0) AS bit) AS [Sem Serviço],
ISNULL(MAX([Taxa Entrega]), 0) AS [TaxaEntrega], ISNULL(MAX([ValorDescontoCombo]), 0) AS [ValorDescontoCombo]
FROM [Contas Fechadas] WHERE [Mesa] = @Mesa
GO
CREATE PROCEDURE [Vendas_Calcula_Subtotal]
@MesaBalcao decimal(18,4) = NULL
AS
SELECT ISNULL(SUM([Quantidade] * [Preço]), 0) AS [Subtotal] FROM [Movimentação] WHERE [MESA] = @MesaBalcao
GO
CREATE PROCEDURE [Vendas_Cartao_Verifica_Cartao_Gerado]
@Cartao decimal(18,4) = NULL
AS
-- the card, when it was generated, with its release for use
SELECT [Liberado] FROM [Cartoes Gerados] WHERE [Cartão] = @Cartao
GO
CREATE PROCEDURE [Vendas_Cartoes_Seleciona_Bloqueados]
@Cartao decimal(18,4) = NULL
AS
-- the card, when it is blocked
SELECT [Cartão] FROM [Cartões Bloqueados] WHERE [Cartão] = @Cartao
GO
CREATE PROCEDURE [Vendas_Cartoes_Seleciona_Cartao_Pago]
@Cartao decimal(18,4) = NULL
AS
-- the card, when an account of it was paid
SELECT DISTINCT [Cartão] FROM [Cartões Pagos] WHERE [Cartão] = @Cartao
GO
CREATE PROCEDURE [Vendas_Deleta_Produto_Movimentacao]
@arzMesa decimal(18,4) = NULL,
@Contador int = NULL,
@Encerrado bit = NULL,
@EspecialDelete bit = NULL
AS
-- unused: @Encerrado, @EspecialDelete (the caller's mode and special-sale flag; the item goes by its table and item counter)
DELETE FROM [Movimentação] WHERE [MESA] = @arzMesa AND [Contador Inteiros] = @Contador
GO
CREATE PROCEDURE [Vendas_Especiais_Insert]
@Mesa int = NULL,
@Código_Produto float = NULL,
@Quantidade decimal(18,4) = NULL,
@Contador_Inteiros int = NULL,
@Terminal int = NULL,
@Encerrado bit = NULL,
@Cupom varchar(100) = NULL
AS
INSERT INTO [Vendas Especiais] ([Mesa], [Código Produto], [Quantidade], [Contador Inteiros], [Terminal], [Encerrado], [Cupom Balcão])
VALUES (@Mesa, @Código_Produto, @Quantidade, @Contador_Inteiros, @Terminal, @Encerrado, @Cupom)
GO
CREATE PROCEDURE [Vendas_Geral_Adiciona_Observacao]
@MESA int = NULL,
@Código int = NULL
AS
INSERT INTO [Movimentação] ([MESA], [Código]) VALUES (@MESA, @Código)
GO
CREATE PROCEDURE [Vendas_Geral_Inserir_Produto]
@Mesa_1 int = NULL,
@Garçom_2 int = NULL,
@Código_Produto_3 float = NULL,
@Nome_Produto_4 varchar(255) = NULL,
@Quantidade_5 decimal(18,4) = NULL,
@Preço_6 decimal(18,4) = NULL,
@Comanda_7 varchar(255) = NULL,
@Situação_8 varchar(255) = NULL,
@Local_Impressão_9 varchar(255) = NULL,
@Observação_10 varchar(255) = NULL,
@Período_11 varchar(255) = NULL,
@Hora_12 varchar(255) = NULL,
@Observação_Entrega_13 varchar(255) = NULL,
@Telefone_14 varchar(255) = NULL,
@Nome_Cliente_15 varchar(255) = NULL,
@Forma_Pagamento_16 varchar(255) = NULL,
@Operador_17 varchar(255) = NULL,
@Terminal_18 int = NULL,
@1_3_19 bit = NULL,
@Composição_20 varchar(255) = NULL,
@Contador_Inteiros_21 int = NULL,
@Cobrar_Serviço_22 bit = NULL,
@Cobrar_Consumação_23 bit = NULL,
@Imposto_24 decimal(18,4) = NULL,
@Pontos_25 decimal(18,4) = NULL,
@Tributo_26 varchar(255) = NULL,
@Setor_27 varchar(255) = NULL,
@Promotor_28 varchar(255) = NULL,
@Créditos_29 decimal(18,4) = NULL,
@Taxa_Entrega_30 varchar(255) = NULL,
@Impresso_Fiscal_31 bit = NULL,
@Serie_Fiscal_32 varchar(255) = NULL,
@Código_Cliente_33 int = NULL,
@Controle_34 int = NULL,
@Troco_35 varchar(255) = NULL,
@Valor_Desconto_36 decimal(18,4) = NULL,
@Retirada_Balcão_37 bit = NULL,
@Horario_Previsto_38 datetime = NULL,
@Baixa_de_Estoque_39 bit = NULL,
@Tablita_40 bit = NULL,
@MesaOriginal_41 varchar(255) = NULL,
@Numero_Sequencia_42 int = NULL,
@Gerado decimal(18,4) = NULL,
@Loja_Cliente_44 decimal(18,4) = NULL,
@ECF_45 varchar(255) = NULL,
@Impresso_Pendente_46 bit = NULL,
@Data_Movimento_ECF_47 datetime = NULL,
@Mesa_Antes_Tranferencia_48 int = NULL,
@Capturado_49 bit = NULL,
@Preco_Original_50 decimal(18,4) = NULL,
@Quantidade_Original_51 decimal(18,4) = NULL,
@Adicional_52 bit = NULL,
@Código_Adicional_53 int = NULL,
@AdicionalMinimol_54 decimal(18,4) = NULL,
@cpfSocioTorcedor_55 varchar(255) = NULL,
@descontoSocioTorcedor_56 decimal(18,4) = NULL,
@eIngresso_57 varchar(255) = NULL,
@cpfCnpj_58 varchar(255) = NULL,
@nomeCliente_59 varchar(255) = NULL,
@numPedido_62 varchar(255) = NULL,
@Encerrado_63 bit = NULL,
@nomeClientePendente_64 varchar(255) = NULL,
@StatusPedido_65 int = NULL,
@GuidNfe_60 varchar(255) = NULL,
@GuidAdicional varchar(255) = NULL,
@Cod_ProdutoHappyHour int = NULL,
@Formulario varchar(255) = NULL,
@IdFracao int = NULL,
@GuidVenda varchar(255) = NULL,
@AcrescimoFracionado decimal(18,4) = NULL,
@SubTotalItem decimal(18,4) = NULL,
@TaxaServicoItem decimal(18,4) = NULL,
@PrecoPromocional decimal(18,4) = NULL,
@OfertaFidelidadeWeb bit = NULL,
@CpfNoCupomFiscal varchar(255) = NULL,
@PontosFidelidade bit = NULL,
@CodigoIntegracao int = NULL,
@CodigoExterno varchar(255) = NULL,
@PagoOnline decimal(18,4) = NULL,
@CodigoAgenteTuristico int = NULL,
@ImprimirItem bit = NULL
AS
INSERT INTO [Movimentação] ([MESA], [Garçom], [Código Produto], [Nome Produto], [Quantidade], [Preço], [Comanda], [Situação], [Local Impressão], [Observação], [Período], [Hora], [Observação Entrega], [telefone], [nomeCliente], [Forma Pagamento], [Operador], [Terminal], [1/3], [Composição], [Contador Inteiros], [Cobrar Serviço], [Cobrar Consumação], [Imposto], [Pontos], [Tributo], [Setor], [Promotor], [Créditos], [Taxa Entrega], [Impresso Fiscal], [Serie Fiscal], [Código Cliente], [Controle], [Troco], [Valor Desconto], [Retirada Balcão], [Horario Previsto], [Baixa de Estoque], [Tablita], [Mesa Original], [Numero Sequencia], [Gerado], [Loja Cliente], [ECF], [Impresso Pendente], [Data Movimento ECF], [Mesa Antes Tranferencia], [Capturado], [Preço Original], [Quantidade Original], [Adicional], [Código Adicional], [AdicionalMinimol], [cpfSocioTorcedor], [descontoSocioTorcedor], [eIngresso], [CPFCNPJ], [numPedido], [Encerrado], [Nome Balcão Pendente], [StatusPedido], [GuidNfe], [GuidAdicional], [Cod_ProdutoHappyHour], [Formulario], [guidVenda], [AcrescimoFracionado], [SubTotalItem], [TaxaServicoItem], [IdFracao], [PrecoPromocional], [CpfNoCupomFiscal], [CodigoIntegracao], [CodigoExterno], [PagoOnline], [ImprimirItem], [Nome Cliente], [OfertaFidelidadeWeb], [Abateu Ponto], [CodigoAgenteTuristico]) VALUES (@Mesa_1, @Garçom_2, @Código_Produto_3, @Nome_Produto_4, @Quantidade_5, @Preço_6, @Comanda_7, @Situação_8, @Local_Impressão_9, @Observação_10, @Período_11, @Hora_12, @Observação_Entrega_13, @Telefone_14, @Nome_Cliente_15, @Forma_Pagamento_16, @Operador_17, @Terminal_18, @1_3_19, @Composição_20, @Contador_Inteiros_21, @Cobrar_Serviço_22, @Cobrar_Consumação_23, @Imposto_24, @Pontos_25, @Tributo_26, @Setor_27, @Promotor_28, @Créditos_29, @Taxa_Entrega_30, @Impresso_Fiscal_31, @Serie_Fiscal_32, @Código_Cliente_33, @Controle_34, @Troco_35, @Valor_Desconto_36, @Retirada_Balcão_37, @Horario_Previsto_38, @Baixa_de_Estoque_39, @Tablita_40, @MesaOriginal_41, @Numero_Sequencia_42, @Gerado, @Loja_Cliente_44, @ECF_45, @Impresso_Pendente_46, @Data_Movimento_ECF_47, @Mesa_Antes_Tranferencia_48, @Capturado_49, @Preco_Original_50, @Quantidade_Original_51, @Adicional_52, @Código_Adicional_53, @AdicionalMinimol_54, @cpfSocioTorcedor_55, @descontoSocioTorcedor_56, @eIngresso_57, @cpfCnpj_58, @numPedido_62, @Encerrado_63, @nomeClientePendente_64, @StatusPedido_65, @GuidNfe_60, @GuidAdicional, @Cod_ProdutoHappyHour, @Formulario, @GuidVenda, @AcrescimoFracionado, @SubTotalItem, @TaxaServicoItem, @IdFracao, @PrecoPromocional, @CpfNoCupomFiscal, @CodigoIntegracao, @CodigoExterno, @PagoOnline, @ImprimirItem, @nomeCliente_59, @OfertaFidelidadeWeb, @PontosFidelidade, @CodigoAgenteTuristico)
SELECT SCOPE_IDENTITY() AS [ID]
GO
CREATE PROCEDURE [Vendas_Geral_Troca_Preco_Maior]
@Mesa int = NULL,
@Contador_Inteiros int = NULL,
@Preço decimal(18,4) = NULL
AS
-- the pieces of a fractioned item (its counter) are charged at the highest of their prices
UPDATE [Movimentação] SET [Preço Original] = ISNULL([Preço Original], [Preço]), [Preço] = @Preço
WHERE [MESA] = @Mesa AND [Contador Inteiros] = @Contador_Inteiros
GO
CREATE PROCEDURE [Vendas_Geral_Troca_Qtde]
@Mesa int = NULL,
@Código_Produto float = NULL,
@Contador_Inteiros int = NULL,
@Quantidade decimal(18,4) = NULL,
@Pontos decimal(18,4) = NULL,
@Créditos decimal(18,4) = NULL,
@Quantidade_Original decimal(18,4) = NULL
AS
UPDATE [Movimentação] SET [Quantidade] = @Quantidade, [Pontos] = @Pontos, [Créditos] = @Créditos, [Quantidade Original] = @Quantidade_Original
WHERE [MESA] = @Mesa AND [Código Produto] = @Código_Produto AND [Contador Inteiros] = @Contador_Inteiros
GO
CREATE PROCEDURE [Vendas_Geral_Update_Produto]
@MESA int = NULL,
@CodigoAntigo float = NULL,
@Terminal int = NULL,
@Contador_Inteiros int = NULL,
@CodigoNovo float = NULL,
@Produto varchar(100) = NULL,
@Preço decimal(18,4) = NULL,
@Local_Impressão varchar(100) = NULL,
@Cobrar_Serviço bit = NULL,
@Cobrar_Consumação bit = NULL,
@Imposto decimal(18,4) = NULL,
@Pontos decimal(18,4) = NULL,
@Tributo varchar(10) = NULL,
@Créditos decimal(18,4) = NULL
AS
-- an item of a table (its product and counter) becomes another product
UPDATE [Movimentação] SET [Código Produto] = @CodigoNovo, [Nome Produto] = @Produto, [Produto] = @Produto, [Preço] = @Preço, [Terminal] = @Terminal,
  [Local Impressão] = @Local_Impressão, [Cobrar Serviço] = @Cobrar_Serviço, [Cobrar Consumação] = @Cobrar_Consumação, [Imposto] = @Imposto,
  [Pontos] = @Pontos, [Tributo] = @Tributo, [Créditos] = @Créditos
WHERE [MESA] = @MESA AND [Código Produto] = @CodigoAntigo AND [Contador Inteiros] = @Contador_Inteiros
GO
CREATE PROCEDURE [Vendas_Seleciona_Infos_Cartao_Gerado]
@Cartao decimal(18,4) = NULL
AS
-- a door card's holder, consumption terms and what the card has consumed so far
SELECT G.[Cartão], G.[Código Cliente], G.[Nome Cliente], G.[RG], G.[Telefone], G.[Homem], G.[consumação] AS [Consumação],
  G.[Valor Consumação Homem], G.[Valor Consumação Mulher], G.[Limite], G.[Loja Cliente], G.[Pre Pago],
  CASE WHEN ISNULL(G.[Maior18], 1) = 1 THEN 0 ELSE 1 END AS [Menor de Idade],
  (SELECT ISNULL(SUM(M.[Quantidade] * M.[Preço]), 0) FROM [Movimentação] M WHERE M.[MESA] = G.[Cartão]) AS [Consumido]
FROM [Cartoes Gerados] G
WHERE G.[Cartão] = @Cartao
GO
CREATE PROCEDURE [Vendas_Seleciona_Mesa_Agrupada]
@Mesa int = NULL
AS
SELECT [Mesa Agrupada] FROM [Mesas Agrupadas] WHERE [Mesa Principal] = @Mesa
GO
CREATE PROCEDURE [Vendas_Seleciona_Ultimo_Atendente]
@MESA int = NULL,
@loja int = NULL
AS
SELECT * FROM [Movimentação] WHERE (@MESA IS NULL OR [MESA] = @MESA) AND (@loja IS NULL OR [loja] = @loja)
GO
CREATE PROCEDURE [Verifica_Bloqueio_Caixa]
@loja int = NULL
AS
SELECT * FROM [Caixa] WHERE (@loja IS NULL OR [loja] = @loja)
GO
CREATE PROCEDURE [Verifica_Pedido_Cliente_Entrega]
@Mesa int = NULL,
@Código_Cliente int = NULL
AS
SELECT * FROM [pedido] WHERE (@Mesa IS NULL OR [Mesa] = @Mesa) AND (@Código_Cliente IS NULL OR [Código Cliente] = @Código_Cliente)
GO
CREATE PROCEDURE [PedidosOnline_Insert]
@CodigoIntegracao int = NULL,
@CodigoExterno varchar(100) = NULL,
@ValorTotal decimal(18,4) = NULL,
@PagoOnline bit = NULL
AS
INSERT INTO [PedidosOnline] ([CodigoIntegracao], [CodigoExterno], [ValorTotal], [PagoOnline], [Data]) VALUES (@CodigoIntegracao, @CodigoExterno, @ValorTotal, @PagoOnline, getdate())
GO
CREATE PROCEDURE [PedidosOnline_Consulta_Status_Mesa]
@Mesa int = NULL
AS
IF NOT EXISTS (SELECT * FROM [Movimentação] WHERE [Mesa] = @Mesa)
SELECT 'Disponivel'
ELSE IF EXISTS (SELECT * FROM [Movimentação] WHERE [Mesa] = @Mesa AND [Situação] = 'MESA FECHADA')
SELECT 'Fechada'
ELSE
SELECT 'Aberta'
GO
CREATE PROCEDURE [PedidosOnline_Consulta_Item_Codigo_Externo]
@CodigoIntegracao int = NULL,
@CodigoExterno varchar(100) = NULL
AS
-- the item an integration already entered under that external code (as the table order saves it)
SELECT TOP 1 [Contador Unico] FROM [Movimentação] WHERE [CodigoIntegracao] = @CodigoIntegracao AND [CodigoExterno] = @CodigoExterno
GO
CREATE PROCEDURE [PedidosOnline_Consulta_Movimentacao_Mesa]
@Mesa int = NULL
AS
SELECT [IdFracao], [Adicional], [GuidAdicional], [Contador Unico] AS [CodigoControle], [Código Produto] AS [ProdutoCodigo], [Nome Produto] AS [ProdutoDescricao], [Preço] AS [ProdutoPreco], [Quantidade], [Observação] AS [Observacao], [Quantidade] * [Preço] AS [ValorTotal], [CodigoExterno] FROM [Movimentação] WHERE [Mesa] = @Mesa ORDER BY [Contador Inteiros]
GO
CREATE PROCEDURE [PedidosOnline_Consulta_Mesas_Abertas]
AS
SELECT DISTINCT [Mesa] FROM [Movimentação] WHERE [CodigoIntegracao] IS NOT NULL
GO
CREATE PROCEDURE [PedidosOnline_Transferencias_Itens_Mesa]
AS
SELECT [Mesa] AS [MesaAtual], [Mesa Antes Tranferencia] AS [MesaOriginal], [Contador Unico] AS [CodigoControle], [CodigoExterno], [Quantidade] FROM [Movimentação] WHERE [CodigoExterno] IS NOT NULL AND [Mesa Antes Tranferencia] <> [Mesa]
GO
CREATE PROCEDURE [PedidosOnline_Consulta_Mesas_Cancelamentos_Itens]
@Mesa int = NULL
AS
SELECT [Código Produto] AS [ProdutoCodigo], [Nome Produto] AS [ProdutoDescricao], [Preço] AS [ProdutoPreco], [Quantidade], [Observação] AS [Observacao], [Quantidade] * [Preço] AS [ValorTotal] FROM [Pedidos Cancelados] WHERE [Mesa] = @Mesa
GO
CREATE PROCEDURE [PedidosOnline_Consulta_Dados_Mesa_Aberta]
@Mesa int = NULL
AS
SELECT TOP 1 [Numero Sequencia], (SELECT MAX([Contador Inteiros]) FROM [Movimentação] WHERE [Mesa] = @Mesa) AS [Contador], [GuidVenda] FROM [Movimentação] WHERE [Mesa] = @Mesa
GO
CREATE PROCEDURE [PedidosOnline_IdFracao_Update]
@Mesa int = NULL,
@ContadorUnico int = NULL,
@IdFracao int = NULL
AS
UPDATE [Movimentação] SET [IdFracao] = @IdFracao WHERE [Mesa] = @Mesa AND [Contador Unico] = @ContadorUnico
GO
CREATE PROCEDURE [PedidosOnline_Cardapio_Seleciona]
@Loja int = NULL,
@DataAtualizacao datetime = NULL
AS
SELECT [Código Produto], [Nome Produto], [Preço Venda], [Subgrupo], [Permitir Venda Fracionada], [ExibirComoAdicional], [Quantidade Minima Adicionais], [Quantidade Maxima Adicionais] FROM [Estoque] WHERE [Loja] = @Loja AND (@DataAtualizacao IS NULL OR [Data Atualização] >= @DataAtualizacao)
SELECT [Código Produto], [Código Adicional] FROM [Adicionais] WHERE [Loja] = @Loja
GO
CREATE PROCEDURE [PedidosOnline_Cardapio_Adicionais_Seleciona]
@CodigoProduto float = NULL,
@Loja int = NULL
AS
SELECT [Código Adicional] FROM [Adicionais] WHERE [Código Produto] = @CodigoProduto AND [Loja] = @Loja
GO
CREATE PROCEDURE [PedidosOnline_Funcionarios_Seleciona]
@Loja int = NULL
AS
SELECT [Código Funcionário], [Nome Funcionário] FROM [Funcionários] WHERE [Loja] = @Loja ORDER BY [Nome Funcionário]
GO
CREATE PROCEDURE [PedidosOnline_Integracao_Nao_Cadastrada]
AS
SELECT DISTINCT P.[CodigoIntegracao] FROM [PedidosOnline] P LEFT JOIN [IntegracaoPedidosOnline] I ON I.[CodigoIntegracao] = P.[CodigoIntegracao] WHERE I.[CodigoIntegracao] IS NULL
GO
CREATE PROCEDURE [PedidosOnline_Apurar_Comissao_Integracao]
AS
SELECT I.[NomeIntegracao], I.[Plano Contas 1], I.[Plano Contas 2], getdate() AS [DataFatura], DATEADD(day, 30, getdate()) AS [DataVencimento], SUM(CASE WHEN I.[TipoComissao] = 'VALOR' THEN I.[Comissao] ELSE P.[ValorTotal] * I.[Comissao] / 100 END) AS [ComissaoPedidosOnline] FROM [PedidosOnline] P INNER JOIN [IntegracaoPedidosOnline] I ON I.[CodigoIntegracao] = P.[CodigoIntegracao] WHERE I.[GerarContasAPagar] = 1 GROUP BY I.[NomeIntegracao], I.[Plano Contas 1], I.[Plano Contas 2]
GO
CREATE TABLE [Controle Impressos] (
[Contador] int IDENTITY(1,1) NOT NULL PRIMARY KEY,
[Maquina] varchar(100) NULL,
[IdUnico] varchar(50) NULL,
[Data] datetime NULL
)
GO
CREATE PROCEDURE [GeraControleImpressos]
@Maquina varchar(100) = NULL,
@IdUnico varchar(50) = NULL
AS
INSERT INTO [Controle Impressos] ([Maquina], [IdUnico], [Data]) VALUES (@Maquina, @IdUnico, getdate())
SELECT [Contador] FROM [Controle Impressos] WHERE [IdUnico] = @IdUnico
GO
CREATE PROCEDURE [NumeroSessaoSat_Obter]
AS
INSERT INTO [NumeroSessaoSat] ([Data]) VALUES (getdate())
SELECT MAX([NumeroSessao]) AS [NumeroSessao] FROM [NumeroSessaoSat]
GO
CREATE PROCEDURE [Funcionarios_Seleciona_Usuario]
@Codigo_Funcionario_1 int = NULL,
@Loja_2 int = NULL
AS
SELECT * FROM [Funcionários] WHERE [Código Funcionário] = @Codigo_Funcionario_1 AND [Loja] = @Loja_2
GO
CREATE PROCEDURE [FuncionariosAcessoSelect]
@Codigo int = NULL,
@Tela varchar(100) = NULL,
@Loja int = NULL,
@Modulo varchar(50) = NULL
AS
-- the operator's (or its profile's) rights on the screen in the store
-- unused: @Modulo (the mode the program runs in, PDV, NFCe, SAT...; a screen's rights are the same in every mode)
SELECT * FROM [Funcionários Acesso] WHERE [Código Funcionário] = @Codigo AND (@Tela IS NULL OR @Tela = '' OR [Tela] = @Tela) AND [Loja] = @Loja
GO
CREATE PROCEDURE [Numero_Cupom_Gera_Sequencial]
AS
UPDATE [Nº Cupom Atual] SET [Nº Cupom Atual] = [Nº Cupom Atual] + 1
SELECT [Nº Cupom Atual] FROM [Nº Cupom Atual]
GO
CREATE PROCEDURE [ConfiguracoesGeral_Versao_Update]
@Versao varchar(100) = NULL
AS
UPDATE [Configurações Geral] SET [Versão Sistema] = @Versao
GO
CREATE PROCEDURE [Controle_Acesso_Update]
@OperadorAnterior int = NULL,
@Terminal int = NULL,
@Operador int = NULL
AS
UPDATE [Controle Acesso] SET [Código Funcionário] = @Operador, [Data/Hora] = GETDATE() WHERE [Código Funcionário] = @OperadorAnterior AND [Terminal] = @Terminal
GO
INSERT INTO [Lojas] ([Código Loja], [NOME LOJA], [Razão Social], [Estado], [Cidade]) VALUES (1, 'LOJA 1', 'LOJA 1', 'SP', 'SAO PAULO')
GO
INSERT INTO [Funcionários] ([Código Funcionário], [Nome Funcionário], [Senha], [Membro de Perfil], [Loja], [Habilitado], [Estado], [Cidade]) VALUES (1, 'ADMINISTRADOR', '', 0, 1, 1, 'SP', 'SAO PAULO')
GO
INSERT INTO [Configurações Balcao] ([Digitacao por Codigo no Touch]) VALUES (0)
GO
INSERT INTO [NFe] ([ValidarNCM_NFCe], [Homologacao_NFCe], [AssinarXML_NFCe], [ProcessamentoSincrono_NFCe], [Loja]) VALUES (0, 1, 0, 0, 1)
GO
INSERT INTO [ImpressorasCodigos] ([Código Impressora], [Modelo Impressora], [Expandido], [Normal], [Corte Total], [Corte Parcial], [Centralizado], [CentralizadoFim], [Negrito], [NegritoFim], [ExpandidoFim]) VALUES (1, 'MECAF 402', '', '', 0, '', '', '', '', '', '')
GO
INSERT INTO [Configurações Boqueta] ([Imprimir Boqueta Balcao]) VALUES (0)
GO
INSERT INTO [Configurações Cartão] ([Busca Por Telefone na Portaria]) VALUES (0)
GO
INSERT INTO [Configurações Compras] ([Atualizar Custo dos Produtos Compostos]) VALUES (0)
GO
INSERT INTO [Configurações Conta] ([Exibir Tempo Permanência]) VALUES (0)
GO
INSERT INTO [Configurações Controles] ([Obrigatoriedade_Regiao]) VALUES (0)
GO
INSERT INTO [Configurações Convenio09] ([TransmitirDadosReducaoZSefaz]) VALUES (0)
GO
INSERT INTO [Configurações Entrega] ([Ja Converteu Taxa de Entrega em Quantidade]) VALUES (0)
GO
INSERT INTO [Configurações Fechamento Caixa] ([Zerar Numero Cupom]) VALUES (0)
GO
INSERT INTO [Configurações Fidelidade] ([Servidor]) VALUES (NULL)
GO
INSERT INTO [Configurações Financeiro] ([Usar Controle Financeiro]) VALUES (0)
GO
INSERT INTO [Configurações Fiscais] ([MultiplosPISeCOFINSporProduto]) VALUES (0)
GO
INSERT INTO [Configurações Geral] ([Nº Loja]) VALUES (1)
GO
INSERT INTO [Configurações MelneLix] ([Usuario]) VALUES (NULL)
GO
INSERT INTO [Configurações Monitor] ([Imprimir Monitor Balcao]) VALUES (0)
GO
INSERT INTO [Configurações Multilojas] ([Atualizar Preço de Compra na Transferencia]) VALUES (0)
GO
INSERT INTO [Configurações Periféricos] ([Porta ECF]) VALUES (0)
GO
INSERT INTO [Configurações Rede] ([Usar Web Service]) VALUES (0)
GO
INSERT INTO [Configurações Usuarios] ([Caixa]) VALUES (0)
GO
INSERT INTO [Configurações Vendas] ([Regime Especial]) VALUES (0)
GO
INSERT INTO [ConfiguracoesSat] ([ExibeLogomarca], [CodigoAtivacao]) VALUES (0, NULL)
GO
INSERT INTO [G-ECF Configurações] ([Porta ECF]) VALUES (0)
GO
INSERT INTO [Nº Cupom Atual] ([Nº Cupom Atual]) VALUES (0)
GO
INSERT INTO [Funcionarios Cadastro Telas] ([TELA], [MODULO]) VALUES
('ABERTURA DE CAIXA', 'RETAGUARDA'),
('ACOMPANHAMENTO GERAL DA CASA', 'RETAGUARDA'),
('ADICIONAR PAGAMENTO NA CONCILIAÇÃO', 'RETAGUARDA'),
('AJUSTAR MARGEM DE LUCRO', 'RETAGUARDA'),
('ALTERAR FATOR PRODUTO', 'RETAGUARDA'),
('ANALISE DE CMV REALIZADO', 'RETAGUARDA'),
('ANÁLISE DE PRODUTO', 'RETAGUARDA'),
('AREA LOJA', 'RETAGUARDA'),
('BACKUP', 'RETAGUARDA'),
('BALANCETE', 'RETAGUARDA'),
('CADASTRO DE ADICIONAIS', 'RETAGUARDA'),
('CADASTRO DE BAIRROS', 'RETAGUARDA'),
('CADASTRO DE CARTÕES DE CRÉDITO', 'RETAGUARDA'),
('CADASTRO DE CFOP', 'RETAGUARDA'),
('CADASTRO DE CLIENTES', 'RETAGUARDA'),
('CADASTRO DE COMBO', 'RETAGUARDA'),
('CADASTRO DE COMPOSIÇÕES', 'RETAGUARDA'),
('CADASTRO DE CONTABILISTAS', 'RETAGUARDA'),
('CADASTRO DE CONTAS A PAGAR', 'RETAGUARDA'),
('CADASTRO DE CONTAS FINANCEIRAS', 'RETAGUARDA'),
('CADASTRO DE CST', 'RETAGUARDA'),
('CADASTRO DE DADOS DE REDUÇÃO Z', 'RETAGUARDA'),
('CADASTRO DE DESCONTOS', 'RETAGUARDA'),
('CADASTRO DE ESTOQUE AUXILIAR', 'RETAGUARDA'),
('CADASTRO DE FORMAS DE PAGAMENTO', 'RETAGUARDA'),
('CADASTRO DE FORNECEDORES', 'RETAGUARDA'),
('CADASTRO DE FUNCIONÁRIOS', 'RETAGUARDA'),
('CADASTRO DE GRUPO E SUBGRUPO', 'RETAGUARDA'),
('CADASTRO DE IDENTIFICADORES', 'RETAGUARDA'),
('CADASTRO DE INTEGRACAO DE PEDIDOS ONLINE', 'RETAGUARDA'),
('CADASTRO DE LOJAS', 'RETAGUARDA'),
('CADASTRO DE MOTIVOS DE CANCELAMENTO', 'RETAGUARDA'),
('CADASTRO DE MOTIVOS DE PONTOS DE FRANQUIAS', 'RETAGUARDA'),
('CADASTRO DE OBSERVAÇÕES', 'RETAGUARDA'),
('CADASTRO DE PLANO DE CONTAS', 'RETAGUARDA'),
('CADASTRO DE PRODUTOS', 'RETAGUARDA'),
('CADASTRO DE PRODUTOS HAPPY HOUR', 'RETAGUARDA'),
('CADASTRO DE REGIÕES', 'RETAGUARDA'),
('CADASTRO DE RUAS E CEP', 'RETAGUARDA'),
('CADASTRO DE TERMINAIS x ESTOQUE', 'RETAGUARDA'),
('CADASTRO DE TICKETS', 'RETAGUARDA'),
('CADASTRO DE TIPO DE NOTA', 'RETAGUARDA'),
('CADASTRO DE TIPO DE NOTA – CONFIGURAÇÕES', 'RETAGUARDA'),
('CADASTRO DE UNIDADES', 'RETAGUARDA'),
('CADASTRO MIX LOJA', 'RETAGUARDA'),
('CADASTRO MIX MODELO', 'RETAGUARDA'),
('CALENDÁRIO CONTAS A PAGAR', 'RETAGUARDA'),
('CALENDÁRIO DE ANIVERSÁRIOS', 'RETAGUARDA'),
('CALENDÁRIO DE RECEBIMENTOS', 'RETAGUARDA'),
('CANCELAMENTO SAIDA ENTREGADOR', 'RETAGUARDA'),
('CHEQUES RECEBIDOS', 'RETAGUARDA'),
('CMV', 'RETAGUARDA'),
('COMISSÕES POR PERÍODO', 'RETAGUARDA'),
('COMPARATIVO DE CONTAS', 'RETAGUARDA'),
('COMPRAS DE PRODUTOS', 'RETAGUARDA'),
('COMPRAS DIÁRIAS', 'RETAGUARDA'),
('COMPRAS MENSAIS DE FORNECEDORES', 'RETAGUARDA'),
('COMPRAS MENSAIS DE PRODUTOS', 'RETAGUARDA'),
('CONCILIAR CAIXA COM VALOR DIFERENTE AO APURADO', 'RETAGUARDA'),
('CONCILIAÇÕES PENDENTES', 'RETAGUARDA'),
('CONSULTA / CANCELAMENTO DE NF-e', 'RETAGUARDA'),
('CONSUMO DE CLIENTES', 'RETAGUARDA'),
('CONSUMO DE CLIENTES DETALHADO', 'RETAGUARDA'),
('CONTAS A PAGAR', 'RETAGUARDA'),
('CONTAS A PAGAR MENSAL', 'RETAGUARDA'),
('CONTAS CANCELADAS', 'RETAGUARDA'),
('CONTROLE DE ACESSO', 'RETAGUARDA'),
('CONTROLE DE TABLITA', 'RETAGUARDA'),
('COTAÇÃO DE PREÇO', 'RETAGUARDA'),
('CRÉDITOS DE PROMOTER', 'RETAGUARDA'),
('DELETAR PRODUTO ESTOQUE AUXILIAR', 'RETAGUARDA'),
('DEMONSTRATIVO DE RESULTADOS', 'RETAGUARDA'),
('DESCIDA DE PRODUTOS', 'RETAGUARDA'),
('DESCONTOS', 'RETAGUARDA'),
('DIFERENÇAS DE CAIXA', 'RETAGUARDA'),
('DÉBITO AUTOMÁTICO', 'RETAGUARDA'),
('EDITAR PEDIDO DE COMPRA', 'RETAGUARDA'),
('EFETUA PAGAMENTO DE CONTAS A PAGAR', 'RETAGUARDA'),
('EMISSÃO DE ETIQUETAS DE COD. BARRAS', 'RETAGUARDA'),
('ENCOMENDAR PRODUTOS', 'RETAGUARDA'),
('ENTRADA', 'RETAGUARDA'),
('ENTRADA DE MERCADORIAS', 'RETAGUARDA'),
('ENVIAR CADASTRO DE PRODUTOS E COMPOSIÇÕES', 'RETAGUARDA'),
('ESTOQUE AUXILIAR', 'RETAGUARDA'),
('ESTOQUE GERAL', 'RETAGUARDA'),
('ESTORNA PAGAMENTO DE CONTAS A PAGAR', 'RETAGUARDA'),
('EXPORTAR CADASTRO PARA BALANÇA', 'RETAGUARDA'),
('EXPORTAR PRODUTOS KDS', 'RETAGUARDA'),
('FATURAMENTO', 'RETAGUARDA'),
('FATURAMENTO POR PERÍODO', 'RETAGUARDA'),
('FATURAR PEDIDO', 'RETAGUARDA'),
('FECHAMENTOS RECEBIDOS POR EMAIL', 'RETAGUARDA'),
('FECHAR CONTA', 'RETAGUARDA'),
('FLUXO DE CAIXA', 'RETAGUARDA'),
('FOLHA DE INVENTARIO', 'RETAGUARDA'),
('FUNÇÕES ADMINISTRATIVAS', 'RETAGUARDA'),
('GASTOS COM INSUMOS', 'RETAGUARDA'),
('GIRO DE MESAS', 'RETAGUARDA'),
('GRÁFICOS', 'RETAGUARDA'),
('INUTILIZAR NOTAS NFC-E', 'RETAGUARDA'),
('INVENTÁRIO', 'RETAGUARDA'),
('LANÇAMENTO DE PRODUTOS CORTESIA', 'RETAGUARDA'),
('LANÇAR CRÉDITO CLIENTE', 'RETAGUARDA'),
('LIBERAR CARTAO CATRACA', 'RETAGUARDA'),
('LISTAGEM DE ASSINADAS', 'RETAGUARDA'),
('LISTAGEM DE CLIENTES COM DEVOLUÇÃO ATRASADA', 'RETAGUARDA'),
('LISTAGEM DE COMODATO/CONSIGNAÇÃO EM ATRASO', 'RETAGUARDA'),
('LISTAGEM DE CORTESIAS', 'RETAGUARDA'),
('LISTAGEM DE CUPONS', 'RETAGUARDA'),
('LISTAGEM DE FORNECEDORES', 'RETAGUARDA'),
('LISTAGEM DE FUNCIONARIOS', 'RETAGUARDA'),
('LISTAGEM DE INVENTÁRIO', 'RETAGUARDA'),
('LISTAGEM DE ITENS COM NÚMERO DE IDENTIFICAÇÃO', 'RETAGUARDA'),
('LISTAGEM DE MOTIVOS DE CANCELAMENTO', 'RETAGUARDA'),
('LISTAGEM DE PLANO DE CONTAS', 'RETAGUARDA'),
('LISTAGEM DE VENDAS SINTÉTICAS', 'RETAGUARDA'),
('LIVRO CAIXA', 'RETAGUARDA'),
('MODELO LOJA', 'RETAGUARDA'),
('MOVIMENTAÇÃO DE COFRE', 'RETAGUARDA'),
('MOVIMENTAÇÃO FINANCEIRA', 'RETAGUARDA'),
('MRC', 'RETAGUARDA'),
('MUDANCA DE PERFIL DE USUARIO', 'RETAGUARDA'),
('ORDENACAO PRODUTOS TOUCH', 'RETAGUARDA'),
('ORÇAMENTO', 'RETAGUARDA'),
('PEDIDO', 'RETAGUARDA'),
('PEDIDOS ENTREGUES POR DATA', 'RETAGUARDA'),
('PEDIDOS REIMPRESSOS', 'RETAGUARDA'),
('PERMITIR TROCAR DE LOJA', 'RETAGUARDA'),
('PONTOS DE FRANQUIAS', 'RETAGUARDA'),
('PONTUACAO DE CLIENTES', 'RETAGUARDA'),
('PREÇO MÉDIO DE COMPRA', 'RETAGUARDA'),
('PROCURA CARTÕES PORTARIA', 'RETAGUARDA'),
('PRODUCAO DE PRODUTOS', 'RETAGUARDA'),
('PRODUTOS CANCELADOS', 'RETAGUARDA'),
('PRODUTOS COMPOSTOS E PROCESSADOS', 'RETAGUARDA'),
('PRODUTOS POR OPERADOR', 'RETAGUARDA'),
('PRODUTOS POR SETOR', 'RETAGUARDA'),
('PRODUÇÃO ANTES DE 7 DIAS', 'RETAGUARDA'),
('PRODUÇÃO DE PRODUTOS COMPOSTOS E PROCESSADOS', 'RETAGUARDA'),
('PRÉ SPED PIS COFINS', 'RETAGUARDA'),
('REAJUSTE DE PREÇO DOS PRODUTOS', 'RETAGUARDA'),
('RECEBER CARTAO ZERADO', 'RETAGUARDA'),
('RECEBER CONTA', 'RETAGUARDA'),
('RECEBER FECHAMENTOS DE CAIXA', 'RETAGUARDA'),
('REIMPRESSÃO DE CAIXAS', 'RETAGUARDA'),
('RELATORIO CONSUMO FUNCIONARIO POR EMPRESA', 'RETAGUARDA'),
('RELATORIO FLUXO DE PESSOAS', 'RETAGUARDA'),
('RELATORIO REDUCAO Z', 'RETAGUARDA'),
('RELATORIO TOTAL REFEICAO', 'RETAGUARDA'),
('RELATORIO TOTAL REFEICAO EMPREGADOS', 'RETAGUARDA'),
('RELATÓRIO DE COMISSÕES NO ECF', 'RETAGUARDA'),
('RELATÓRIOS DESCRITIVOS', 'RETAGUARDA'),
('RELAÇÃO DE PONTOS DE FRANQUIAS', 'RETAGUARDA'),
('RESUMO DE MOVIMENTO', 'RETAGUARDA'),
('RETORNO DE COMODATO', 'RETAGUARDA'),
('RETORNO DE CONSIGNAÇÃO', 'RETAGUARDA'),
('SAIDA DE ALMOXARIFADO', 'RETAGUARDA'),
('SANGRIAS', 'RETAGUARDA'),
('SAÍDAS DE ALMOXARIFADO', 'RETAGUARDA'),
('SERVIÇO DE VALETES', 'RETAGUARDA'),
('SINTEGRA', 'RETAGUARDA'),
('SPED', 'RETAGUARDA'),
('TAXA DE FRANQUIA', 'RETAGUARDA'),
('TEMPOS ENTREGAS', 'RETAGUARDA'),
('TRANSFERENCIA DE PRODUTOS', 'RETAGUARDA'),
('TRANSFERÊNCIA DE ESTOQUE ENTRE LOJAS', 'RETAGUARDA'),
('TRANSFERÊNCIA ENTRE ESTOQUES', 'RETAGUARDA'),
('VENDA DE PRODUTOS E ADICIONAIS', 'RETAGUARDA'),
('VENDA DE PRODUTOS POR HORA', 'RETAGUARDA'),
('VENDAS DE COMBOS', 'RETAGUARDA'),
('VENDAS DE PEDIDOS ONLINE', 'RETAGUARDA'),
('VENDAS ON LINE', 'RETAGUARDA'),
('VENDAS POR TERMINAL', 'RETAGUARDA'),
('VENDAS PRODUTOS GRUPO SUBGRUPO FORNECEDORES', 'RETAGUARDA'),
('VISUALIZA CAIXAS', 'RETAGUARDA'),
('VISUALIZA COMISSÕES', 'RETAGUARDA'),
('VISUALIZA CUPONS DE CAIXAS FECHADOS', 'RETAGUARDA'),
('VISUALIZA CUPONS RECEBIDOS', 'RETAGUARDA'),
('VISUALIZA PEDIDOS DE ENTREGA', 'RETAGUARDA'),
('VISUALIZA PRODUTOS VENDIDOS', 'RETAGUARDA'),
('VISUALIZA PRODUTOS VENDIDOS POR HORA', 'RETAGUARDA'),
('VISUALIZA PROMOTORES', 'RETAGUARDA'),
('VISUALIZA RELATORIOS GERADOS', 'RETAGUARDA'),
('VISUALIZA RESUMO DE MOVIMENTO', 'RETAGUARDA')
GO
-- the operations the till's password prompts name (054's prompt checks the right of the operation it asks for)
INSERT INTO [Funcionarios Cadastro Telas] ([TELA], [MODULO]) VALUES
('ABERTURA GAVETA', 'RETAGUARDA'),
('AJUSTAR NUMERACAO DO BNF', 'RETAGUARDA'),
('APLICAR DESCONTO CADASTRADO', 'RETAGUARDA'),
('APLICAR DESCONTO CLIENTE', 'RETAGUARDA'),
('APLICAR DESCONTO ITEM', 'RETAGUARDA'),
('APLICAR DESCONTO PADRÃO', 'RETAGUARDA'),
('BAIXAR ESTOQUE', 'RETAGUARDA'),
('BLOQUEAR CONTA ASSINADA', 'RETAGUARDA'),
('BLOQUEIO DE CARTÕES', 'RETAGUARDA'),
('CANCELAMENTO COMPLETO (F9)', 'RETAGUARDA'),
('CANCELAMENTO F8 BALCAO', 'RETAGUARDA'),
('CANCELAR ORÇAMENTO', 'RETAGUARDA'),
('CANCELAR PEDIDO', 'RETAGUARDA'),
('CONTROLE DE CONTAS ASSINADA', 'RETAGUARDA'),
('DELETAR ASSINADA', 'RETAGUARDA'),
('DELETAR CUPOM', 'RETAGUARDA'),
('DELETAR PRODUTO', 'RETAGUARDA'),
('DESBLOQUEAR CLIENTE', 'RETAGUARDA'),
('DESBLOQUEAR CONTA ASSINADA', 'RETAGUARDA'),
('DESBLOQUEAR NUMERACAO DO BNF', 'RETAGUARDA'),
('DIGITA CARTAO FIDELIDADE', 'RETAGUARDA'),
('EXCLUIR CARTÃO', 'RETAGUARDA'),
('FECHAMENTO DE CAIXA', 'RETAGUARDA'),
('FECHAR CONTA SEM SERVIÇO', 'RETAGUARDA'),
('GERAR CARTÕES', 'RETAGUARDA'),
('LANÇAMENTO NOTA MANUAL', 'RETAGUARDA'),
('LIBERAR CONSUMAÇÃO', 'RETAGUARDA'),
('LIBERAR CONTA ASSINADA', 'RETAGUARDA'),
('LIBERAR CORTESIA', 'RETAGUARDA'),
('LIBERAR MESA/CARTAO TRAVADO', 'RETAGUARDA'),
('LIMPAR CONSUMO', 'RETAGUARDA'),
('LIMPAR INTERVALO DE CARTÕES GERADOS', 'RETAGUARDA'),
('LIQUIDAR PONTOS DO CLIENTE', 'RETAGUARDA'),
('MUDAR CONSUMAÇÃO', 'RETAGUARDA'),
('MUDAR LIMITE', 'RETAGUARDA'),
('MUDAR SEXO', 'RETAGUARDA'),
('REABERTURA DE CONTA', 'RETAGUARDA'),
('RECEBER SEM SERVIÇO', 'RETAGUARDA'),
('RESTAURAR CUPOM RECEBIDO', 'RETAGUARDA'),
('RETIRADA DE CAIXA', 'RETAGUARDA'),
('SANGRIA', 'RETAGUARDA'),
('TESTE DE PERFORMANCE', 'RETAGUARDA'),
('TIRAR CONSUMAÇÃO', 'RETAGUARDA'),
('TRANSFERÊNCIA DE ITEM', 'RETAGUARDA'),
('TRANSFERÊNCIA DE MESA/CARTÃO', 'RETAGUARDA'),
('TROCA PRODUTO PEDIDO', 'RETAGUARDA'),
('TROCA QUANTIDADE', 'RETAGUARDA'),
('TROCO EXTRA', 'RETAGUARDA'),
('VENDAS TOUCH SCREEN', 'RETAGUARDA'),
('VISUALIZA CARTOES GERAL', 'RETAGUARDA'),
('VISUALIZA MESAS GERAL', 'RETAGUARDA'),
('ZERAR NUMERO DE CUPOM', 'RETAGUARDA')
GO
INSERT INTO [Funcionários Acesso] ([Código Funcionário], [Tela], [Modulo], [Loja], [Incluir], [Gravar], [Excluir], [Visualizar]) SELECT 1, [TELA], [MODULO], 1, 1, 1, 1, 1 FROM [Funcionarios Cadastro Telas]
GO
-- the stores operator 1 works in (the client register lists the clients of these stores)
INSERT INTO [loja_usuario] ([usuario], [Loja]) VALUES (1, 1)
GO
