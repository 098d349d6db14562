-- The fiscal printer's side (ECF, G-ECF, TEF): the printer's serial, rates and COO kept with the
-- sale, the delivery order, the table's bill and the cancellations, the day each PC's ECF is in
-- use for, the G-ECF manager's settings and active PC, the ECF and TEF event logs, the receipt
-- counter's zeroing and the kitchen display's items.
CREATE TABLE [Log ECF] (
[Data/Hora] datetime NULL,
[Código] int NULL,
[Mensagem] varchar(255) NULL
)
GO
CREATE TABLE [TEFLOG] (
[Data/Hora] datetime NULL,
[Administradora] varchar(100) NULL,
[Valor] decimal(18,4) NULL,
[Operação] varchar(100) NULL,
[Controle] decimal(18,4) NULL
)
GO
CREATE TABLE [Cozinha Itens] (
[Contador] int IDENTITY(1,1) NOT NULL,
[Nome Produto] varchar(100) NULL,
[Observação] varchar(255) NULL,
[Observação 2] varchar(255) NULL,
[Observação 3] varchar(255) NULL,
[Quantidade] decimal(18,4) NULL,
[Cozinha] int NULL,
[Data/Hora] datetime NULL,
[Situação] int NULL,
[Origem] varchar(100) NULL,
[Pedido] int NULL,
[Item] int NULL,
[Cancelado] bit NULL DEFAULT 0,
[Código Produto] float NULL,
[Código Adicional] int NULL,
[Nº Cupom] int NULL,
CONSTRAINT [PK_Cozinha Itens] PRIMARY KEY ([Contador])
)
GO
CREATE PROCEDURE [Configuracoes_Perifericos_Insert_SerieECF]
@Serie_ECF varchar(100) = NULL
AS
-- the serial of this PC's fiscal printer, in its peripherals settings (one row)
IF EXISTS (SELECT 1 FROM [Configurações Periféricos])
    UPDATE [Configurações Periféricos] SET [Série ECF] = @Serie_ECF
ELSE
    INSERT INTO [Configurações Periféricos] ([Série ECF]) VALUES (@Serie_ECF)
GO
CREATE PROCEDURE [Conta_Update_COO_CER]
@Mesa int = NULL,
@COO varchar(20) = NULL,
@CER varchar(20) = NULL,
@Numero_ECF varchar(20) = NULL
AS
-- the table's bill conference printed on the ECF: its ECF, CER and COO saved with the table's
-- items as ECF_CER_COO (e.g. 002_0036_001234), the key the receipt's footer reads back; blanked
-- in emergency mode (no printer), when the key is cleared
UPDATE [Movimentação]
SET [Conferencia_Conta_ECF_CER_COO] = CASE WHEN ISNULL(@Numero_ECF, '') = '' AND ISNULL(@CER, '') = '' AND ISNULL(@COO, '') = '' THEN NULL
                                           ELSE ISNULL(@Numero_ECF, '') + '_' + ISNULL(@CER, '') + '_' + ISNULL(@COO, '') END
WHERE [Mesa] = @Mesa
GO
CREATE PROCEDURE [Contas_Fechadas_Insert_NFD]
@Mesa int = NULL,
@Ordem_NFD int = NULL,
@Serie_NFD varchar(100) = NULL,
@Subserie_NFD varchar(100) = NULL
AS
-- the consumer invoice (NFD, the printed invoice block) a closed bill was issued on: its number,
-- series and subseries on the table's closed bill, which is opened when the table has none
IF EXISTS (SELECT 1 FROM [Contas Fechadas] WHERE [Mesa] = @Mesa)
    UPDATE [Contas Fechadas] SET [Ordem Nota Fiscal] = @Ordem_NFD, [Serie Nota Fiscal] = @Serie_NFD, [Subserie Nota Fiscal] = @Subserie_NFD
    WHERE [Mesa] = @Mesa
ELSE
    INSERT INTO [Contas Fechadas] ([Mesa], [Ordem Nota Fiscal], [Serie Nota Fiscal], [Subserie Nota Fiscal], [Data/Hora Fechamento])
    VALUES (@Mesa, @Ordem_NFD, @Serie_NFD, @Subserie_NFD, GETDATE())
GO
CREATE PROCEDURE [Cupom_Ultimo_Apagado_Update]
@Data_Operacao datetime = NULL
AS
-- the till's last receipt (the one made at that moment) marked as cancelled, so that it is not
-- cancelled a second time
UPDATE [Caixa Local] SET [Último Apagado] = 1 WHERE [Data Operação] = @Data_Operacao
GO
CREATE PROCEDURE [ECF_Aliquotas_Insert]
@Indice int = NULL,
@Valor decimal(18,4) = NULL,
@Tipo varchar(1) = NULL
AS
-- one tax rate loaded in the fiscal printer, read at its last Z reduction: its index in the
-- printer, its rate and its kind (T for ICMS, S for ISS)
INSERT INTO [ECF Aliquotas] ([INDICE], [VALOR], [TIPO]) VALUES (@Indice, @Valor, @Tipo)
GO
CREATE PROCEDURE [ECFs_em_Uso_Insert]
@Nome_Caixa varchar(100) = NULL,
@Data_Movimento_ECF datetime = NULL
AS
-- the day this PC's fiscal printer is opened for
INSERT INTO [ECFs em Uso] ([Nome Caixa], [Data Movimento ECF]) VALUES (@Nome_Caixa, @Data_Movimento_ECF)
GO
CREATE PROCEDURE [ECFs_em_Uso_Update]
@Nome_Caixa varchar(100) = NULL
AS
-- after the Z reduction, where the PC's row is kept ([ECF] Deleta ECF em Uso=0): its printer's
-- day moves on to the next one
UPDATE [ECFs em Uso] SET [Data Movimento ECF] = DATEADD(day, 1, [Data Movimento ECF]) WHERE [Nome Caixa] = @Nome_Caixa
GO
CREATE PROCEDURE [Entrega_Fiscal_Insert_COO]
@Numero_Pedido int = NULL,
@Impresso_Fiscal bit = NULL,
@Serie_ECF varchar(100) = NULL,
@ECF bit = NULL,
@Numero_ECF varchar(100) = NULL,
@COO int = NULL,
@NFCe bit = NULL,
@SAT bit = NULL,
@ChaveCFe varchar(255) = NULL
AS
-- the fiscal document a delivery order was issued on, kept on the order's items: its COO, whether
-- it was printed, the printer's serial and (on an ECF) its number, or the NFC-e / SAT CF-e it went
-- out as, with the CF-e's key
UPDATE [Movimentação]
SET [COO] = @COO, [Impresso Fiscal] = @Impresso_Fiscal, [Serie Fiscal] = @Serie_ECF,
    [ECF] = CASE WHEN @ECF = 1 THEN @Numero_ECF ELSE NULL END,
    [NFCe] = @NFCe, [SAT] = @SAT, [chaveCFe] = @ChaveCFe
WHERE [Nº Cupom Entrega] = @Numero_Pedido
GO
CREATE PROCEDURE [GECF_Ativo_Insert]
@Data_Movimento datetime = NULL,
@Nome_PC varchar(100) = NULL
AS
-- the PC whose G-ECF is active, and the day it is active for
INSERT INTO [G-ECF Ativo] ([Data Movimento], [Nome PC]) VALUES (@Data_Movimento, @Nome_PC)
GO
CREATE PROCEDURE [GECF_COO_Update]
@Numero_Cupom int = NULL,
@COO int = NULL,
@Serie_ECF varchar(100) = NULL,
@Numero_ECF varchar(100) = NULL
AS
-- the COO the G-ECF printed a till's receipt under: on the receipt's payments and on its fiscal
-- log, with the printer's serial and number
UPDATE [Caixa Local] SET [coo] = @COO WHERE [Nº Cupom] = @Numero_Cupom
UPDATE [ECF Log Local] SET [coo] = @COO, [Nº Serie ECF] = @Serie_ECF, [Nº ECF] = @Numero_ECF
WHERE [num_cupom] = CAST(@Numero_Cupom AS varchar(100))
GO
CREATE PROCEDURE [GECF_Update_Configuracao]
@Modelo_ECF varchar(100) = NULL,
@Porta_ECF varchar(100) = NULL,
@Serie_ECF varchar(100) = NULL,
@Modelo_Gaveta varchar(100) = NULL
AS
-- the G-ECF manager's settings (one row): the printer's model, port and serial, and the drawer's model
IF EXISTS (SELECT 1 FROM [G-ECF Configurações])
    UPDATE [G-ECF Configurações] SET [Modelo ECF] = @Modelo_ECF, [Porta ECF] = @Porta_ECF, [Série Ecf] = @Serie_ECF, [Modelo Gaveta] = @Modelo_Gaveta
ELSE
    INSERT INTO [G-ECF Configurações] ([Modelo ECF], [Porta ECF], [Série Ecf], [Modelo Gaveta]) VALUES (@Modelo_ECF, @Porta_ECF, @Serie_ECF, @Modelo_Gaveta)
GO
CREATE PROCEDURE [Log_ECF_Insert]
@Codigo int = NULL,
@Mensagem varchar(255) = NULL
AS
-- one event of the fiscal printer, with its code and message, at this moment
INSERT INTO [Log ECF] ([Data/Hora], [Código], [Mensagem]) VALUES (GETDATE(), @Codigo, @Mensagem)
GO
CREATE PROCEDURE [Numero_Cupom_Zeramento]
AS
-- the receipt counter back to zero (its zeroing is recorded by Zerar_Cupom_Insert)
UPDATE [Nº Cupom Atual] SET [Nº Cupom Atual] = 0
GO
CREATE PROCEDURE [PSNCICZ4]
@Nome_Produto varchar(100) = NULL,
@Observacao varchar(255) = NULL,
@Observacao2 varchar(255) = NULL,
@Observacao3 varchar(255) = NULL,
@Quantidade decimal(18,4) = NULL,
@Cozinha int = NULL,
@Data_Hora datetime = NULL,
@Situacao int = NULL,
@Origem varchar(100) = NULL,
@Pedido int = NULL,
@Item int = NULL,
@Cancelado bit = NULL,
@Codigo_Produto float = NULL,
@Codigo_Adicional int = NULL,
@Numero_Cupom int = NULL
AS
-- one item of an order sent by the monitor to a kitchen's display: product, notes, quantity, the
-- kitchen of its print location, when, its state (1 new), the till it came from (CX001), the
-- order and the item's place in it, whether cancelled, the product's and extra's codes and the
-- receipt number shown
INSERT INTO [Cozinha Itens] ([Nome Produto], [Observação], [Observação 2], [Observação 3], [Quantidade], [Cozinha], [Data/Hora], [Situação], [Origem], [Pedido], [Item], [Cancelado], [Código Produto], [Código Adicional], [Nº Cupom])
VALUES (@Nome_Produto, @Observacao, @Observacao2, @Observacao3, @Quantidade, @Cozinha, @Data_Hora, @Situacao, @Origem, @Pedido, @Item, @Cancelado, @Codigo_Produto, @Codigo_Adicional, @Numero_Cupom)
GO
CREATE PROCEDURE [Pedidos_Cancelados_Update_COO]
@GuidVenda varchar(50) = NULL,
@Numero_Serie_ECF varchar(100) = NULL,
@COO int = NULL
AS
-- the items cancelled in a sale get the printer's serial and the COO of the receipt they were cancelled on
UPDATE [Pedidos Cancelados] SET [Nº Serie ECF] = @Numero_Serie_ECF, [COO] = @COO WHERE [GuidVenda] = @GuidVenda
GO
CREATE PROCEDURE [TEFLOG_Insert]
@Administradora varchar(100) = NULL,
@Valor decimal(18,4) = NULL,
@Operacao varchar(100) = NULL,
@Controle decimal(18,4) = NULL
AS
-- one step of a TEF card transaction (its network, amount, the step done and its control number), at this moment
INSERT INTO [TEFLOG] ([Data/Hora], [Administradora], [Valor], [Operação], [Controle]) VALUES (GETDATE(), @Administradora, @Valor, @Operacao, @Controle)
GO
CREATE PROCEDURE [Ticket_1a1_ECF_Atualiza_Impressos]
@Nº_Ticket decimal(18,4) = NULL,
@Nº_Terminal int = NULL
AS
-- the terminal's one-by-one ticket marked as printed
UPDATE [Ticket 1a1 ECF] SET [Impresso] = 1 WHERE [Nº Ticket] = @Nº_Ticket AND [Nº Terminal] = @Nº_Terminal
GO
