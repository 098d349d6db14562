-- Relatórios ▸ Descritivos, the reports Relatorios3Tests covers (issue 32): what their screens read that the schema lacks.

-- report 11, Relatório de Erros: the screen lists "Erros", the error log Inserir_Msg_Erro writes to [Mensagens de Erro]
CREATE VIEW [Erros]
AS
SELECT [Data/Hora], [Terminal], [Erro], [Formulário], [Objeto], [Executável], [Versão], [Usuário] FROM [Mensagens de Erro]
GO
