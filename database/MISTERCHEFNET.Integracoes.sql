-- The integrations (issue 25): RalreTix/ToPay card payments (025's VendaDal.SalvarVenda stores
-- each payment result through [PagamentoToPay_Inserir]).
CREATE TABLE [PagamentoToPay] (
[Código] int IDENTITY(1,1) NOT NULL PRIMARY KEY,
[payment_id] int NULL,
[pedido] int NULL,
[pay_key] varchar(100) NULL,
[currency_code] varchar(10) NULL,
[transaction_id] varchar(100) NULL,
[acquirer] varchar(100) NULL,
[amount] varchar(50) NULL,
[analysiscode] varchar(50) NULL,
[analysismessage] varchar(255) NULL,
[analysisstatus] varchar(50) NULL,
[authorizationnumber] varchar(50) NULL,
[authorizerid] varchar(50) NULL,
[customerreceipt] text NULL,
[date] varchar(50) NULL,
[eci] varchar(50) NULL,
[esitefusn] varchar(50) NULL,
[hostusn] varchar(50) NULL,
[merchantreceipt] text NULL,
[merchantusn] varchar(50) NULL,
[message] varchar(255) NULL,
[paymenttype] varchar(50) NULL,
[responsecode] varchar(50) NULL,
[sitefdate] varchar(50) NULL,
[sitefresponsecode] varchar(50) NULL,
[sitefusn] varchar(50) NULL,
[tid] varchar(100) NULL,
[transactionstatus] varchar(50) NULL,
[ValorTotal] decimal(18,4) NULL,
[ValorSubtotal] decimal(18,4) NULL,
[ValorServico] decimal(18,4) NULL,
[ValorDesconto] decimal(18,4) NULL,
[ValorAcrescimo] decimal(18,4) NULL,
[ValorDiferencaConsumacao] decimal(18,4) NULL,
[NsuGecf] int NULL,
[Sender] varchar(100) NULL,
[Receiver] varchar(100) NULL,
[Data/Hora] datetime NULL DEFAULT GETDATE()
)
GO
CREATE PROCEDURE [dbo].[PagamentoToPay_Inserir]
@payment_id int,
@pedido int,
@pay_key varchar(100),
@currency_code varchar(10),
@transaction_id varchar(100),
@acquirer varchar(100),
@amount varchar(50),
@analysiscode varchar(50),
@analysismessage varchar(255),
@analysisstatus varchar(50),
@authorizationnumber varchar(50),
@authorizerid varchar(50),
@customerreceipt varchar(8000),
@date varchar(50),
@eci varchar(50),
@esitefusn varchar(50),
@hostusn varchar(50),
@merchantreceipt varchar(8000),
@merchantusn varchar(50),
@message varchar(255),
@paymenttype varchar(50),
@responsecode varchar(50),
@sitefdate varchar(50),
@sitefresponsecode varchar(50),
@sitefusn varchar(50),
@tid varchar(100),
@transactionstatus varchar(50),
@ValorTotal decimal(18,4),
@ValorSubtotal decimal(18,4),
@ValorServico decimal(18,4),
@ValorDesconto decimal(18,4),
@ValorAcrescimo decimal(18,4),
@ValorDiferencaConsumacao decimal(18,4),
@NsuGecf int,
@Sender varchar(100),
@Receiver varchar(100)

AS

INSERT INTO [PagamentoToPay] ([payment_id], [pedido], [pay_key], [currency_code], [transaction_id], [acquirer], [amount],
[analysiscode], [analysismessage], [analysisstatus], [authorizationnumber], [authorizerid], [customerreceipt], [date], [eci],
[esitefusn], [hostusn], [merchantreceipt], [merchantusn], [message], [paymenttype], [responsecode], [sitefdate],
[sitefresponsecode], [sitefusn], [tid], [transactionstatus], [ValorTotal], [ValorSubtotal], [ValorServico], [ValorDesconto],
[ValorAcrescimo], [ValorDiferencaConsumacao], [NsuGecf], [Sender], [Receiver])
VALUES (@payment_id, @pedido, @pay_key, @currency_code, @transaction_id, @acquirer, @amount,
@analysiscode, @analysismessage, @analysisstatus, @authorizationnumber, @authorizerid, @customerreceipt, @date, @eci,
@esitefusn, @hostusn, @merchantreceipt, @merchantusn, @message, @paymenttype, @responsecode, @sitefdate,
@sitefresponsecode, @sitefusn, @tid, @transactionstatus, @ValorTotal, @ValorSubtotal, @ValorServico, @ValorDesconto,
@ValorAcrescimo, @ValorDiferencaConsumacao, @NsuGecf, @Sender, @Receiver)
GO
-- 050's Mega export: each store's Mega client, branch and cost centre (joined to [Lojas] by
-- [codigo_loja]); the payment types' Mega codes are [mega_b]'s.
CREATE TABLE [mega_a] (
[codigo_loja] int NULL,
[codigo_cliente] varchar(50) NULL,
[codigo_filial] varchar(50) NULL,
[centro_custo] varchar(50) NULL
)
GO
-- 052 Live: a capture cycle marks itself running in [Live Status] (with the time it began) and
-- clears the mark when it ends; the register closing waits while the mark is recent.
CREATE PROCEDURE [dbo].[Table_Live_Status]
@Exportando bit,
@Data_Hora datetime = NULL

AS

DELETE FROM [Live Status]
IF @Exportando = 1
INSERT INTO [Live Status] ([Exportando], [Data/Hora]) VALUES (1, @Data_Hora)
GO
