-- The NF-e screen's (065) own procedures and the tables they write: the items, freight, returned
-- note and referenced coupons of each note, by its GuidNFe; the store's current note number,
-- series and regime (Lojas); the issuing settings (NFe) and certificate name (Lojas).
CREATE TABLE [CSOSN] (
[Codigo] varchar(10) NULL,
[Descricao] varchar(255) NULL,
[Grupo] varchar(100) NULL,
[HabilitaDadosICMS] bit NULL DEFAULT 0,
[ObrigatoriedadeAliquotaCredito] int NULL,
[ObrigatoriedadeCreditoICMS] int NULL,
[PadraoAliquotaCreditoLoja] bit NULL DEFAULT 0
)
GO
CREATE TABLE [NFe Itens] (
[Quantidade] decimal(18,4) NULL,
[Acrescimo] decimal(18,4) NULL,
[Desconto] decimal(18,4) NULL,
[Seguro] decimal(18,4) NULL,
[Frete] decimal(18,4) NULL,
[ValorTotal] decimal(18,4) NULL,
[Produto_CodigoProduto] float NULL,
[Produto_Descricao] varchar(255) NULL,
[Produto_Grupo] varchar(255) NULL,
[Produto_Subgrupo] varchar(255) NULL,
[Produto_Unidade] varchar(255) NULL,
[Produto_NCM] varchar(255) NULL,
[Produto_CFOP] float NULL,
[Produto_Tributacao] varchar(255) NULL,
[Produto_PrecoUnitario] decimal(18,4) NULL,
[Produto_TipoItem] varchar(255) NULL,
[ICMSSimplesNacional_CSOSN] varchar(10) NULL,
[ICMSSimplesNacional_Aliquota] decimal(18,4) NULL,
[ICMSSimplesNacional_Credito] decimal(18,4) NULL,
[ICMSRegimeNormal_CST] varchar(10) NULL,
[ICMSRegimeNormal_BaseCalculo] decimal(18,4) NULL,
[ICMSRegimeNormal_ReducaoBaseCalculo] decimal(18,4) NULL,
[ICMSRegimeNormal_BaseCalculoFinal] decimal(18,4) NULL,
[ICMSRegimeNormal_Aliquota] decimal(18,4) NULL,
[ICMSRegimeNormal_ValorTotal] decimal(18,4) NULL,
[COFINS_CST] varchar(10) NULL,
[COFINS_TipoCalculo] int NULL,
[COFINS_Aliquota] decimal(18,4) NULL,
[COFINS_BaseCalculo] decimal(18,4) NULL,
[COFINS_ValorTotal] decimal(18,4) NULL,
[PIS_CST] varchar(10) NULL,
[PIS_TipoCalculo] int NULL,
[PIS_Aliquota] decimal(18,4) NULL,
[PIS_BaseCalculo] decimal(18,4) NULL,
[PIS_ValorTotal] decimal(18,4) NULL,
[CodigoLoja] int NULL,
[Operador] varchar(255) NULL,
[GuidNfe] uniqueidentifier NULL,
[GuidVenda] uniqueidentifier NULL
)
GO
CREATE TABLE [NFe Transportadora] (
[ModalidadeFrete] int NULL,
[Placa] varchar(10) NULL,
[UF] varchar(2) NULL,
[RNTC] varchar(20) NULL,
[Quantidade] int NULL,
[Especie] varchar(60) NULL,
[Marca] varchar(60) NULL,
[Numeracao] varchar(60) NULL,
[PesoLiquido] decimal(18,4) NULL,
[PesoBruto] decimal(18,4) NULL,
[Operador] varchar(100) NULL,
[GuidNFe] uniqueidentifier NULL,
[GuidVenda] uniqueidentifier NULL
)
GO
CREATE TABLE [NFe Devolucao] (
[NumeroNF] bigint NULL,
[DataEmissao] datetime NULL,
[ModeloNF] int NULL,
[TipoOperacao] int NULL,
[SerieNF] varchar(10) NULL,
[TipoEmissao] int NULL,
[Emitente] int NULL,
[ChaveAcesso] varchar(44) NULL,
[GuidNFe] uniqueidentifier NULL,
[GuidVenda] uniqueidentifier NULL
)
GO
CREATE TABLE [NFe Cupom Referenciado] (
[NumeroEcf] int NULL,
[CaixaEcf] int NULL,
[NumeroCoo] int NULL,
[NumeroSerieEcf] varchar(50) NULL,
[ModeloNfe] int NULL,
[DataEmissao] datetime NULL,
[TipoEmissao] int NULL,
[CodigoEmitente] int NULL,
[GuidNFe] uniqueidentifier NULL,
[Operador] varchar(100) NULL,
[GuidVenda] uniqueidentifier NULL
)
GO
CREATE PROCEDURE [P_Inserir_ItemNFe]
@Quantidade decimal(18,4) = NULL,
@Acrescimo decimal(18,4) = NULL,
@Desconto decimal(18,4) = NULL,
@Seguro decimal(18,4) = NULL,
@Frete decimal(18,4) = NULL,
@ValorTotal decimal(18,4) = NULL,
@Produto_CodigoProduto float = NULL,
@Produto_Descricao varchar(255) = NULL,
@Produto_Grupo varchar(255) = NULL,
@Produto_Subgrupo varchar(255) = NULL,
@Produto_Unidade varchar(255) = NULL,
@Produto_NCM varchar(255) = NULL,
@Produto_CFOP float = NULL,
@Produto_Tributacao varchar(255) = NULL,
@Produto_PrecoUnitario decimal(18,4) = NULL,
@Produto_TipoItem varchar(255) = NULL,
@ICMSSimplesNacional_CSOSN varchar(10) = NULL,
@ICMSSimplesNacional_Aliquota decimal(18,4) = NULL,
@ICMSSimplesNacional_Credito decimal(18,4) = NULL,
@ICMSRegimeNormal_CST varchar(10) = NULL,
@ICMSRegimeNormal_BaseCalculo decimal(18,4) = NULL,
@ICMSRegimeNormal_ReducaoBaseCalculo decimal(18,4) = NULL,
@ICMSRegimeNormal_BaseCalculoFinal decimal(18,4) = NULL,
@ICMSRegimeNormal_Aliquota decimal(18,4) = NULL,
@ICMSRegimeNormal_ValorTotal decimal(18,4) = NULL,
@COFINS_CST varchar(10) = NULL,
@COFINS_TipoCalculo int = NULL,
@COFINS_Aliquota decimal(18,4) = NULL,
@COFINS_BaseCalculo decimal(18,4) = NULL,
@COFINS_ValorTotal decimal(18,4) = NULL,
@PIS_CST varchar(10) = NULL,
@PIS_TipoCalculo int = NULL,
@PIS_Aliquota decimal(18,4) = NULL,
@PIS_BaseCalculo decimal(18,4) = NULL,
@PIS_ValorTotal decimal(18,4) = NULL,
@CodigoLoja int = NULL,
@Operador varchar(255) = NULL,
@GuidNfe uniqueidentifier = NULL,
@GuidVenda uniqueidentifier = NULL
AS
INSERT INTO [NFe Itens] ([Quantidade], [Acrescimo], [Desconto], [Seguro], [Frete], [ValorTotal], [Produto_CodigoProduto], [Produto_Descricao], [Produto_Grupo], [Produto_Subgrupo], [Produto_Unidade], [Produto_NCM], [Produto_CFOP], [Produto_Tributacao], [Produto_PrecoUnitario], [Produto_TipoItem], [ICMSSimplesNacional_CSOSN], [ICMSSimplesNacional_Aliquota], [ICMSSimplesNacional_Credito], [ICMSRegimeNormal_CST], [ICMSRegimeNormal_BaseCalculo], [ICMSRegimeNormal_ReducaoBaseCalculo], [ICMSRegimeNormal_BaseCalculoFinal], [ICMSRegimeNormal_Aliquota], [ICMSRegimeNormal_ValorTotal], [COFINS_CST], [COFINS_TipoCalculo], [COFINS_Aliquota], [COFINS_BaseCalculo], [COFINS_ValorTotal], [PIS_CST], [PIS_TipoCalculo], [PIS_Aliquota], [PIS_BaseCalculo], [PIS_ValorTotal], [CodigoLoja], [Operador], [GuidNfe], [GuidVenda])
VALUES (@Quantidade, @Acrescimo, @Desconto, @Seguro, @Frete, @ValorTotal, @Produto_CodigoProduto, @Produto_Descricao, @Produto_Grupo, @Produto_Subgrupo, @Produto_Unidade, @Produto_NCM, @Produto_CFOP, @Produto_Tributacao, @Produto_PrecoUnitario, @Produto_TipoItem, @ICMSSimplesNacional_CSOSN, @ICMSSimplesNacional_Aliquota, @ICMSSimplesNacional_Credito, @ICMSRegimeNormal_CST, @ICMSRegimeNormal_BaseCalculo, @ICMSRegimeNormal_ReducaoBaseCalculo, @ICMSRegimeNormal_BaseCalculoFinal, @ICMSRegimeNormal_Aliquota, @ICMSRegimeNormal_ValorTotal, @COFINS_CST, @COFINS_TipoCalculo, @COFINS_Aliquota, @COFINS_BaseCalculo, @COFINS_ValorTotal, @PIS_CST, @PIS_TipoCalculo, @PIS_Aliquota, @PIS_BaseCalculo, @PIS_ValorTotal, @CodigoLoja, @Operador, @GuidNfe, @GuidVenda)
GO
CREATE PROCEDURE [P_delete_ItemNFe]
@GuidNfe uniqueidentifier = NULL
AS
DELETE FROM [NFe Itens] WHERE [GuidNfe] = @GuidNfe
GO
CREATE PROCEDURE [p_inserir_transportadora]
@ModalidadeFrete int = NULL,
@Placa varchar(10) = NULL,
@UF varchar(2) = NULL,
@RNTC varchar(20) = NULL,
@Quantidade int = NULL,
@Especie varchar(60) = NULL,
@Marca varchar(60) = NULL,
@Numeracao varchar(60) = NULL,
@PesoLiquido decimal(18,4) = NULL,
@PesoBruto decimal(18,4) = NULL,
@Operador varchar(100) = NULL,
@GuidNFe uniqueidentifier = NULL,
@GuidVenda uniqueidentifier = NULL
AS
INSERT INTO [NFe Transportadora] ([ModalidadeFrete], [Placa], [UF], [RNTC], [Quantidade], [Especie], [Marca], [Numeracao], [PesoLiquido], [PesoBruto], [Operador], [GuidNFe], [GuidVenda])
VALUES (@ModalidadeFrete, @Placa, @UF, @RNTC, @Quantidade, @Especie, @Marca, @Numeracao, @PesoLiquido, @PesoBruto, @Operador, @GuidNFe, @GuidVenda)
GO
CREATE PROCEDURE [P_Inserir_Devolucao]
@NumeroNF bigint = NULL,
@DataEmissao datetime = NULL,
@ModeloNF int = NULL,
@TipoOperacao int = NULL,
@SerieNF varchar(10) = NULL,
@TipoEmissao int = NULL,
@Emitente int = NULL,
@ChaveAcesso varchar(44) = NULL,
@GuidNFe uniqueidentifier = NULL,
@GuidVenda uniqueidentifier = NULL
AS
INSERT INTO [NFe Devolucao] ([NumeroNF], [DataEmissao], [ModeloNF], [TipoOperacao], [SerieNF], [TipoEmissao], [Emitente], [ChaveAcesso], [GuidNFe], [GuidVenda])
VALUES (@NumeroNF, @DataEmissao, @ModeloNF, @TipoOperacao, @SerieNF, @TipoEmissao, @Emitente, @ChaveAcesso, @GuidNFe, @GuidVenda)
GO
CREATE PROCEDURE [P_Inserir_CupomReferenciado]
@NumeroEcf int = NULL,
@CaixaEcf int = NULL,
@NumeroCoo int = NULL,
@NumeroSerieEcf varchar(50) = NULL,
@ModeloNfe int = NULL,
@DataEmissao datetime = NULL,
@TipoEmissao int = NULL,
@CodigoEmitente int = NULL,
@GuidNFe uniqueidentifier = NULL,
@Operador varchar(100) = NULL,
@GuidVenda uniqueidentifier = NULL
AS
INSERT INTO [NFe Cupom Referenciado] ([NumeroEcf], [CaixaEcf], [NumeroCoo], [NumeroSerieEcf], [ModeloNfe], [DataEmissao], [TipoEmissao], [CodigoEmitente], [GuidNFe], [Operador], [GuidVenda])
VALUES (@NumeroEcf, @CaixaEcf, @NumeroCoo, @NumeroSerieEcf, @ModeloNfe, @DataEmissao, @TipoEmissao, @CodigoEmitente, @GuidNFe, @Operador, @GuidVenda)
GO
CREATE PROCEDURE [P_delete_dados_nfe]
@GuidNfe uniqueidentifier = NULL
AS
DELETE FROM [NFe Itens] WHERE [GuidNfe] = @GuidNfe
DELETE FROM [NFe Transportadora] WHERE [GuidNFe] = @GuidNfe
DELETE FROM [NFe Devolucao] WHERE [GuidNFe] = @GuidNfe
DELETE FROM [NFe Cupom Referenciado] WHERE [GuidNFe] = @GuidNfe
GO
CREATE PROCEDURE [P_OBTERDADOSNFE]
@CodigoLoja_1 int = NULL
AS
SELECT [Num_NFe_Atual], [CRT], [SERIE] AS [Serie] FROM [Lojas] WHERE [Código Loja] = @CodigoLoja_1
GO
CREATE PROCEDURE [P_OBTERNUMERONFE]
@CodigoLoja_1 int = NULL
AS
SELECT [Num_NFe_Atual] FROM [Lojas] WHERE [Código Loja] = @CodigoLoja_1
GO
CREATE PROCEDURE [P_ATUALIZAR_NUM_NFE_ATUAL]
@LOJA int = NULL
AS
UPDATE [Lojas] SET [Num_NFe_Atual] = ISNULL(CAST([Num_NFe_Atual] AS int), 0) + 1 WHERE [Código Loja] = @LOJA
GO
CREATE PROCEDURE [P_OBTER_CONFIGURACOES_NFE]
AS
SELECT TOP 1 ISNULL([Homologacao], 0) AS [Homologacao], ISNULL([AssinarXMLNFe], 0) AS [AssinarXMLNFe], [VersaoLayout], ISNULL([ApresentarTextoLeiOlhoNoImposto_NFe], 0) AS [ApresentarTextoLeiOlhoNoImposto_NFe] FROM [NFe]
GO
CREATE PROCEDURE [P_OBTER_CERTIFICADO_NFE]
@CodigoLoja int = NULL
AS
SELECT [NOMECERTIFICADO] AS [NomeCertificado] FROM [Lojas] WHERE [Código Loja] = @CodigoLoja
GO
CREATE PROCEDURE [P_OBTER_CSOSN_VENDA]
AS
SELECT [Codigo], [Grupo], ISNULL([HabilitaDadosICMS], 0) AS [HabilitaDadosICMS], [ObrigatoriedadeAliquotaCredito], [ObrigatoriedadeCreditoICMS], ISNULL([PadraoAliquotaCreditoLoja], 0) AS [PadraoAliquotaCreditoLoja] FROM [CSOSN] ORDER BY [Codigo]
GO
