-- The fiscal jobs' procedures (054's NF-e query and cancellation screen): the NF-e the NF-e screen
-- (065) logs in [ECF Log Local] ([nf-e] = 1, the note's number in [coo]) and, once the register
-- closed, in [ECF Log].
CREATE PROCEDURE [Consulta_Nfe]
@NUM_NFE varchar(50) = NULL,
@CPF_CNPJ varchar(20) = NULL,
@DATA_EMISSAO_INI datetime = NULL,
@DATA_EMISSAO_FIM datetime = NULL,
@CANCELADA varchar(1) = NULL,
@LOJAS varchar(1000) = NULL
AS
-- the notes of the listed stores ('1,2'): by number, by the recipient's CPF/CNPJ, or issued between
-- the two days (the last one whole); cancelled ones ('S') or the others ('N')
SELECT n.[Nº Loja] AS [COD_LOJA], t.[Descricao] AS [TipoNota], n.[TipoNota] AS [NumTipoNota], n.[coo] AS [COO], n.[CPF/CNPJ] AS [CPF_CNPJ],
n.[Data/Hora Emissao] AS [DATA_HORA_EMISSAO], n.[Total Documento], CASE WHEN n.[Cancelado] = 'S' THEN 'CANCELADA' ELSE 'EMITIDA' END AS [Status],
n.[codigo_cliente], n.[chave_nfe], n.[GuidNFe] AS [GuidNfe]
FROM (SELECT [Nº Loja], [TipoNota], [coo], [CPF/CNPJ], [Data/Hora Emissao], [Total Documento], [Cancelado], [codigo_cliente], [chave_nfe], [GuidNFe] FROM [ECF Log Local] WHERE [nf-e] = 1
      UNION ALL
      SELECT [Nº Loja], [TipoNota], [coo], [CPF/CNPJ], [Data/Hora Emissao], [Total Documento], [Cancelado], [codigo_cliente], [chave_nfe], [GuidNfe] FROM [ECF Log] WHERE [nf-e] = 1) n
LEFT JOIN [TipoNota] t ON t.[Codigo] = n.[TipoNota]
WHERE CHARINDEX(',' + CAST(n.[Nº Loja] AS varchar(10)) + ',', ',' + REPLACE(@LOJAS, ' ', '') + ',') > 0
AND (ISNULL(@NUM_NFE, '') = '' OR n.[coo] = @NUM_NFE)
AND (ISNULL(@CPF_CNPJ, '') = '' OR n.[CPF/CNPJ] = @CPF_CNPJ)
AND (@DATA_EMISSAO_INI IS NULL OR n.[Data/Hora Emissao] >= @DATA_EMISSAO_INI)
AND (@DATA_EMISSAO_FIM IS NULL OR n.[Data/Hora Emissao] < DATEADD(day, 1, @DATA_EMISSAO_FIM))
AND (CASE WHEN n.[Cancelado] = 'S' THEN 'S' ELSE 'N' END) = ISNULL(@CANCELADA, 'N')
ORDER BY n.[Nº Loja], n.[coo]
GO
CREATE PROCEDURE [Cancela_Nfe]
@NUM_NFE bigint = NULL,
@LOJA int = NULL,
@JUSTIFICATIVA varchar(255) = NULL,
@CHAVE_NFE varchar(255) = NULL,
@GuidNfe varchar(50) = NULL,
@Operador varchar(100) = NULL,
@DataCaixa datetime = NULL
AS
-- the note (number, store, key) marked cancelled with the operator's reason, in the till's log and,
-- once the register closed, in the main one; its items with it
-- unused: @Operador @DataCaixa ([ECF Log Local] keeps neither for a cancellation)
UPDATE [ECF Log Local] SET [Cancelado] = 'S', [Justificativa_Cancelamento] = @JUSTIFICATIVA
WHERE [nf-e] = 1 AND [coo] = @NUM_NFE AND [Nº Loja] = @LOJA AND ISNULL([chave_nfe], '') = ISNULL(@CHAVE_NFE, '')
UPDATE [ECF Log] SET [Cancelado] = 'S'
WHERE [nf-e] = 1 AND [coo] = @NUM_NFE AND [Nº Loja] = @LOJA AND ISNULL([chave_nfe], '') = ISNULL(@CHAVE_NFE, '')
UPDATE [ECF Item Log Local] SET [Cancelado] = 'S' WHERE @GuidNfe IS NOT NULL AND [GuidNfe] = @GuidNfe
GO
CREATE PROCEDURE [LimpaTabelas_Nfe_Canceladas]
@GuidNfe varchar(50) = NULL
AS
-- the cancelled note's working rows (items, freight, returned note), as P_delete_dados_nfe clears them
DELETE FROM [NFe Itens] WHERE [GuidNfe] = @GuidNfe
DELETE FROM [NFe Transportadora] WHERE [GuidNFe] = @GuidNfe
DELETE FROM [NFe Devolucao] WHERE [GuidNFe] = @GuidNfe
GO
