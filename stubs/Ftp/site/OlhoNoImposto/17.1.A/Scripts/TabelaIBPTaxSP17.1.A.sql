-- De Olho no Imposto: the approximate tax rates (IBPT) by NCM for the state of SP, version 17.1.A,
-- valid until 31/12/2026. It takes the place of the table the store held.
DELETE FROM [OlhoNoImpostoNova]
GO
INSERT INTO [OlhoNoImpostoNova] ([CODIGO], [EX], [NacionalFederal], [ImportadosFederal], [Estadual], [Municipal], [VigenciaFim], [Chave], [Versao], [Fonte]) VALUES (19059090, 0, '7.85', '10.93', '18.00', '0.00', '31/12/2026', '9F3A1C', '17.1.A', 'IBPT')
INSERT INTO [OlhoNoImpostoNova] ([CODIGO], [EX], [NacionalFederal], [ImportadosFederal], [Estadual], [Municipal], [VigenciaFim], [Chave], [Versao], [Fonte]) VALUES (21069090, 0, '13.45', '17.45', '18.00', '0.00', '31/12/2026', '9F3A1C', '17.1.A', 'IBPT')
INSERT INTO [OlhoNoImpostoNova] ([CODIGO], [EX], [NacionalFederal], [ImportadosFederal], [Estadual], [Municipal], [VigenciaFim], [Chave], [Versao], [Fonte]) VALUES (22021000, 0, '21.11', '24.01', '18.00', '0.00', '31/12/2026', '9F3A1C', '17.1.A', 'IBPT')
INSERT INTO [OlhoNoImpostoNova] ([CODIGO], [EX], [NacionalFederal], [ImportadosFederal], [Estadual], [Municipal], [VigenciaFim], [Chave], [Versao], [Fonte]) VALUES (22030000, 0, '26.56', '29.46', '25.00', '0.00', '31/12/2026', '9F3A1C', '17.1.A', 'IBPT')
GO
