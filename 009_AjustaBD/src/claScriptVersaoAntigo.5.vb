' Brings an existing SQL Server database up to the schema and data the rest of the program
' expects, all through one long sequence inside fieldsCorrige. Each step either runs a fixed
' statement through executeQuery, or first asks ComCls.CampoOptional for a catalog value and reads
' the answer from ComCls.Retorno1 before it rebuilds, adds or retypes a table. Most checks go
' through lcConexao. The Nº NFD checks are repeated against ogConexao, and their changes are sent
' with executeQuery(sSQL, True). A failed lookup or a failed financeiroCorrige call stops the
' sequence and returns False, and the converters imported here supply C_numCampo and C_dblCampo
' for values spliced into or compared against SQL.
Imports Util.Conversoes.Converters

Partial Public Class claScriptVersaoAntigo

    ''' <summary>
    ''' sRemoto set to True skips two steps: the cross-server move of Entrega Ultimo Pedido and the
    ''' local folder setup at the end. The steps are separate executeQuery calls with no enclosing
    ''' transaction, so after a failure the earlier changes stay in place, and a later call runs the
    ''' unconditional steps again.
    ''' </summary>
    Private Function fieldsCorrige(ByVal sRemoto As Boolean) As Boolean
        ' Starts as False so that every path leaving before the final assignment reports failure.
        ' That covers the early Exit Function branches and the Catch.
        fieldsCorrige = False
        Try

            Dim sSQL As String
            ' The first transaction only sets session options and commits. The options stay in
            ' force for the rest of the batch, so the rebuild in the second transaction runs under
            ' them.
            sSQL = " BEGIN TRANSACTION " & vbNewLine
            sSQL &= " SET QUOTED_IDENTIFIER ON" & vbNewLine
            sSQL &= " SET TRANSACTION ISOLATION LEVEL SERIALIZABLE" & vbNewLine
            sSQL &= " SET ARITHABORT ON" & vbNewLine
            sSQL &= " SET NUMERIC_ROUNDABORT OFF" & vbNewLine
            sSQL &= " SET CONCAT_NULL_YIELDS_NULL ON" & vbNewLine
            sSQL &= " SET ANSI_NULLS ON" & vbNewLine
            sSQL &= " SET ANSI_PADDING ON" & vbNewLine
            sSQL &= " SET ANSI_WARNINGS ON" & vbNewLine
            sSQL &= " COMMIT" & vbNewLine
            sSQL &= " BEGIN TRANSACTION" & vbNewLine
            ' The two default constraints are dropped from the old table first because constraint
            ' names must be unique within the schema. The same names are then recreated on
            ' Tmp_Contas Financeiras.
            sSQL &= " ALTER TABLE dbo.[Contas Financeiras]" & vbNewLine
            sSQL &= " DROP CONSTRAINT [DF_Contas Financeiras_Conta Caixa]" & vbNewLine
            sSQL &= " ALTER TABLE dbo.[Contas Financeiras]" & vbNewLine
            sSQL &= " DROP CONSTRAINT [DF_Contas Financeiras_Marcar]" & vbNewLine
            ' Rebuilds Contas Financeiras with this exact column list on every call, with no type
            ' check beforehand. A column on the live table that is not listed here is not carried
            ' over when the old table is dropped.
            sSQL &= " CREATE TABLE dbo.[Tmp_Contas Financeiras]" & vbNewLine
            sSQL &= " (" & vbNewLine
            sSQL &= " [Nome Conta] nvarchar(100) NULL," & vbNewLine
            sSQL &= " Operador nvarchar(100) NULL," & vbNewLine
            sSQL &= " [Data Atualização] datetime NULL," & vbNewLine
            sSQL &= " Tecla nvarchar(1) NULL," & vbNewLine
            sSQL &= " [Código Conta] int NOT NULL," & vbNewLine
            sSQL &= " Loja int NULL," & vbNewLine
            sSQL &= " Limite money NULL," & vbNewLine
            sSQL &= " [Nome Agencia] nvarchar(100) NULL," & vbNewLine
            sSQL &= " Agencia nvarchar(10) NULL," & vbNewLine
            sSQL &= " [Conta Corrente] nvarchar(10) NULL," & vbNewLine
            sSQL &= " [Conta Caixa] bit NULL," & vbNewLine
            sSQL &= " Marcar bit NULL" & vbNewLine
            sSQL &= " )  ON [PRIMARY]" & vbNewLine
            ' The defaults of 0 for Conta Caixa and Marcar are put back on the new table under
            ' their original names, so later inserts that omit those columns still get 0.
            sSQL &= " ALTER TABLE dbo.[Tmp_Contas Financeiras] ADD CONSTRAINT" & vbNewLine
            sSQL &= " [DF_Contas Financeiras_Conta Caixa] DEFAULT (0) FOR [Conta Caixa]" & vbNewLine
            sSQL &= " ALTER TABLE dbo.[Tmp_Contas Financeiras] ADD CONSTRAINT" & vbNewLine
            sSQL &= " [DF_Contas Financeiras_Marcar] DEFAULT (0) FOR Marcar" & vbNewLine
            ' Copies rows only when the old table has any. The INSERT is passed to EXEC as a
            ' string, so it is parsed as its own batch after the temporary table exists.
            sSQL &= " IF EXISTS(SELECT * FROM dbo.[Contas Financeiras])" & vbNewLine
            sSQL &= " EXEC('INSERT INTO dbo.[Tmp_Contas Financeiras] ([Nome Conta], Operador, [Data Atualização], Tecla, [Código Conta], Loja, Limite, [Nome Agencia], Agencia, [Conta Corrente], [Conta Caixa], Marcar)" & vbNewLine
            sSQL &= " SELECT [Nome Conta], Operador, [Data Atualização], Tecla, [Código Conta], Loja, Limite, [Nome Agencia], Agencia, [Conta Corrente], [Conta Caixa], Marcar FROM dbo.[Contas Financeiras] TABLOCKX')" & vbNewLine
            ' The old table is dropped only after the copy. The temporary table then takes its
            ' name through sp_rename, so after COMMIT the original name carries the new
            ' definition.
            sSQL &= " DROP TABLE dbo.[Contas Financeiras]" & vbNewLine
            sSQL &= " EXECUTE sp_rename N'dbo.[Tmp_Contas Financeiras]', N'Contas Financeiras', 'OBJECT'" & vbNewLine
            sSQL &= " COMMIT" & vbNewLine
            executeQuery(sSQL)
            ' Sets Observação to nvarchar(255) on each listed table on every call, so a repeat run
            ' just applies the same size again.
            executeQuery("ALTER TABLE [Movimentação] ALTER COLUMN [Observação] nvarchar(255);")
            executeQuery("ALTER TABLE [Pedidos Cancelados] ALTER COLUMN [Observação] nvarchar(255);")
            executeQuery("ALTER TABLE [Pedidos Cancelados Local] ALTER COLUMN [Observação] nvarchar(255);")
            executeQuery("ALTER TABLE [Produto] ALTER COLUMN [Observação] nvarchar(255);")
            executeQuery("ALTER TABLE [Produto Local] ALTER COLUMN [Observação] nvarchar(255);")
            executeQuery("ALTER TABLE [Produto Composições] ALTER COLUMN [Observação] nvarchar(255);")
            executeQuery("ALTER TABLE [Nfe] ALTER COLUMN [Serie] [nvarchar](10) NULL;")

            ' Fills Produto.[Código Cliente] only where it is still NULL. The value comes from the
            ' Conta Corrente Assinada row with the same Nº Cupom, Data Caixa and Nº Caixa, and
            ' Loja Cliente is taken from the product row's own Loja. Rows with no match on all
            ' three keys stay NULL, so a later run touches only rows still unfilled.
            sSQL = "UPDATE [Produto] "
            sSQL &= " SET [Código Cliente] = [Conta Corrente Assinada].[Código Cliente], [Loja Cliente] = [Produto].[Loja]"
            sSQL &= " FROM [Produto] INNER JOIN"
            sSQL &= " [Conta Corrente Assinada] ON [Produto].[Nº Cupom] = [Conta Corrente Assinada].[Nº Cupom] AND "
            sSQL &= " [Produto].[Data Caixa] = [Conta Corrente Assinada].[Data Caixa] AND [Produto].[Nº Caixa] = [Conta Corrente Assinada].[Nº Caixa]"
            sSQL &= " WHERE Produto.[Código Cliente] IS NULL"
            executeQuery(sSQL)

            ' Renames SANGRIA to SANGRIA DINHEIRO before the next statement, which filters on the
            ' new name. In this order the renamed rows also get their negative totals made
            ' positive. Example: a SANGRIA row with Valor Total -50 ends as SANGRIA DINHEIRO with
            ' 50.
            executeQuery("UPDATE [Caixa] SET [Tipo Pagamento] = 'SANGRIA DINHEIRO' WHERE [Tipo Pagamento] = 'SANGRIA'")
            executeQuery("UPDATE [Caixa] SET [Valor Líquido] = ABS([Valor Líquido]), [Valor Total] = ABS([Valor Total]) WHERE [Tipo Pagamento] = 'SANGRIA DINHEIRO' AND [Valor Total] < 0")
            ' Caixa Local gets only the sign correction, for rows that already carry SANGRIA
            ' DINHEIRO. No rename is run for it here.
            executeQuery("UPDATE [Caixa Local] SET [Valor Líquido] = ABS([Valor Líquido]), [Valor Total] = ABS([Valor Total]) WHERE [Tipo Pagamento] = 'SANGRIA DINHEIRO' AND [Valor Total] < 0")
            ' The filter tests Valor Banco Dados. So Valor Apurado and Valor Apurado Original are
            ' made positive only on rows where Valor Banco Dados itself is negative.
            executeQuery("UPDATE [Conciliação de Caixa] SET [Valor Apurado] = ABS([Valor Apurado]), [Valor Banco Dados] = ABS([Valor Banco Dados]), [Valor Apurado Original] = ABS([Valor Apurado Original]) WHERE [Tipo Pagamento] = 'SANGRIA DINHEIRO' AND [Valor Banco Dados] < 0")
            executeQuery("UPDATE [Conciliação de Caixa] SET [Tipo Pagamento] = 'ASSINADA' WHERE [Tipo Pagamento] = 'PENDURA'")
            executeQuery("UPDATE [Recebimentos] SET [Tipo Pagamento] = 'ASSINADA' WHERE [Tipo Pagamento] = 'PENDURA'")
            ' This rename must stay before the later sign correction on Recebimentos, which
            ' matches only SANGRIA DINHEIRO.
            executeQuery("UPDATE [Recebimentos] SET [Tipo Pagamento] = 'SANGRIA DINHEIRO' WHERE [Tipo Pagamento] = 'SANGRIA'")

            ' NULLs are replaced with 0 first because the following ALTER to NOT NULL fails while
            ' any NULL remains in the column.
            executeQuery("UPDATE [Estoque] SET [PER_REDUCAO_BC_ICMS] = 0 WHERE [PER_REDUCAO_BC_ICMS] IS NULL")
            executeQuery("ALTER TABLE [Estoque] ALTER COLUMN PER_REDUCAO_BC_ICMS MONEY NOT NULL")
            ' financeiroCorrige runs against lcConexao midway through the sequence. If it fails,
            ' nothing after this point runs and the result stays False.
            If Not financeiroCorrige(lcConexao) Then
                fieldsCorrige = False
                Exit Function
            End If
            ' Applies the same absolute-value correction used for Caixa, now to Recebimentos,
            ' including the rows renamed from SANGRIA above.
            executeQuery("UPDATE [Recebimentos] SET [Valor Total] = ABS([Valor Total]), [Valor Líquido] = ABS([Valor Líquido]) WHERE [Tipo Pagamento] = 'SANGRIA DINHEIRO' AND [Valor Total] < 0")
            ' Raises Pontos Acumulados to Pontos when it is lower. Example: Pontos 120 with Pontos
            ' Acumulados 80 becomes 120, while 150 against 120 is left alone. Rows where either
            ' value is NULL are untouched, since a comparison with NULL is not true.
            executeQuery("UPDATE [Clientes] SET [Pontos Acumulados] = Pontos WHERE [Pontos Acumulados] < Pontos")

            ' Looks up the declared type of Preço Fornecedor4. A failed lookup aborts; otherwise
            ' Retorno1 holds the type name. The comparison is upper-cased, so "money" matches and
            ' skips the rebuild, while "float" or any other name triggers it.
            If Not ComCls.CampoOptional(lcConexao, "SELECT [DATA_TYPE] FROM INFORMATION_SCHEMA.Columns WHERE TABLE_NAME = 'Cotação de Preços' AND COLUMN_NAME = 'Preço Fornecedor4'", False, True, "DATA_TYPE") Then
                fieldsCorrige = False
                Exit Function
            Else
                If UCase(ComCls.Retorno1) <> "MONEY" Then
                    sSQL = "BEGIN TRANSACTION" & vbNewLine
                    sSQL &= "SET QUOTED_IDENTIFIER ON" & vbNewLine
                    sSQL &= "SET TRANSACTION ISOLATION LEVEL SERIALIZABLE" & vbNewLine
                    sSQL &= "SET ARITHABORT ON" & vbNewLine
                    sSQL &= "SET NUMERIC_ROUNDABORT OFF" & vbNewLine
                    sSQL &= "SET CONCAT_NULL_YIELDS_NULL ON" & vbNewLine
                    sSQL &= "SET ANSI_NULLS ON" & vbNewLine
                    sSQL &= "SET ANSI_PADDING ON" & vbNewLine
                    sSQL &= "SET ANSI_WARNINGS ON" & vbNewLine
                    sSQL &= "COMMIT" & vbNewLine
                    sSQL &= "BEGIN TRANSACTION" & vbNewLine
                    sSQL &= "CREATE TABLE dbo.[Tmp_Cotação de Preços]" & vbNewLine
                    sSQL &= vbTab & "(" & vbNewLine
                    sSQL &= vbTab & "Controle bigint NOT NULL IDENTITY (1, 1)," & vbTab & vbNewLine
                    sSQL &= vbTab & "[Código Cotação] bigint NULL," & vbNewLine
                    sSQL &= vbTab & "[Data Cotação] datetime NULL," & vbNewLine
                    sSQL &= vbTab & "[Código Produto] float(53) NULL," & vbNewLine
                    sSQL &= vbTab & "[Nome Produto] nvarchar(100) NULL," & vbNewLine
                    sSQL &= vbTab & "[Código Fornecedor1] int NULL," & vbNewLine
                    sSQL &= vbTab & "[Código Fornecedor2] int NULL," & vbNewLine
                    sSQL &= vbTab & "[Código Fornecedor3] int NULL," & vbNewLine
                    sSQL &= vbTab & "[Código Fornecedor4] int NULL," & vbNewLine
                    sSQL &= vbTab & "[Preço Fornecedor1] money NULL," & vbNewLine
                    sSQL &= vbTab & "[Preço Fornecedor2] money NULL," & vbNewLine
                    sSQL &= vbTab & "[Preço Fornecedor3] money NULL," & vbNewLine
                    sSQL &= vbTab & "[Preço Fornecedor4] money NULL," & vbNewLine
                    sSQL &= vbTab & "Grupo nvarchar(100) NULL," & vbNewLine
                    sSQL &= vbTab & "Subgrupo nvarchar(100) NULL," & vbNewLine
                    sSQL &= vbTab & "Vencedor int NULL," & vbNewLine
                    sSQL &= vbTab & "[Condição Pagamento] nvarchar(100) NULL," & vbNewLine
                    sSQL &= vbTab & "[Prazo Entrega] datetime NULL," & vbNewLine
                    sSQL &= vbTab & "Sugestão float(53) NULL," & vbNewLine
                    sSQL &= vbTab & "Encerrado bit NULL," & vbNewLine
                    sSQL &= vbTab & "Responsável nvarchar(100) NULL," & vbNewLine
                    sSQL &= vbTab & "[Preço Compra] money NULL," & vbNewLine
                    sSQL &= vbTab & "[Unidade Compra] nvarchar(50) NULL" & vbNewLine
                    sSQL &= vbTab & ")  ON [PRIMARY]" & vbNewLine
                    ' IDENTITY_INSERT is on only for the copy, so existing Controle values are
                    ' kept instead of renumbered. It is turned off again because a session can
                    ' have it on for only one table at a time.
                    sSQL &= "SET IDENTITY_INSERT dbo.[Tmp_Cotação de Preços] ON" & vbNewLine
                    sSQL &= "IF EXISTS(SELECT * FROM dbo.[Cotação de Preços])" & vbNewLine
                    sSQL &= vbTab & " EXEC('INSERT INTO dbo.[Tmp_Cotação de Preços] (Controle, [Código Cotação], [Data Cotação], [Código Produto], [Nome Produto], [Código Fornecedor1], [Código Fornecedor2], [Código Fornecedor3], [Código Fornecedor4], [Preço Fornecedor1], [Preço Fornecedor2], [Preço Fornecedor3], [Preço Fornecedor4], Grupo, Subgrupo, Vencedor, [Condição Pagamento], [Prazo Entrega], Sugestão, Encerrado, Responsável, [Preço Compra], [Unidade Compra])" & vbNewLine
                    ' Only Preço Fornecedor4 is converted during the copy; every other column is
                    ' copied as is. A value that cannot become money makes the INSERT fail.
                    sSQL &= vbTab & vbTab & "SELECT Controle, [Código Cotação], [Data Cotação], [Código Produto], [Nome Produto], [Código Fornecedor1], [Código Fornecedor2], [Código Fornecedor3], [Código Fornecedor4], [Preço Fornecedor1], [Preço Fornecedor2], [Preço Fornecedor3], CONVERT(money, [Preço Fornecedor4]), Grupo, Subgrupo, Vencedor, [Condição Pagamento], [Prazo Entrega], Sugestão, Encerrado, Responsável, [Preço Compra], [Unidade Compra] FROM dbo.[Cotação de Preços] TABLOCKX')" & vbNewLine
                    sSQL &= "SET IDENTITY_INSERT dbo.[Tmp_Cotação de Preços] OFF" & vbNewLine
                    sSQL &= "DROP TABLE dbo.[Cotação de Preços]" & vbNewLine
                    sSQL &= "EXECUTE sp_rename N'dbo.[Tmp_Cotação de Preços]', N'Cotação de Preços', 'OBJECT'" & vbNewLine
                    sSQL &= "COMMIT"
                    executeQuery(sSQL)
                End If
            End If

            ' Applies the same pattern to Tablitas.[Data Operação]. Any type other than DATETIME
            ' leads to a rebuild that converts the existing values with CONVERT(datetime, ...), so
            ' every stored value must be convertible or the copy errors.
            If Not ComCls.CampoOptional(lcConexao, "SELECT [DATA_TYPE] FROM INFORMATION_SCHEMA.Columns WHERE TABLE_NAME = 'Tablitas' AND COLUMN_NAME = 'Data Operação'", False, True, "DATA_TYPE") Then
                fieldsCorrige = False
                Exit Function
            Else
                If UCase(ComCls.Retorno1) <> "DATETIME" Then
                    sSQL = "BEGIN TRANSACTION" & vbNewLine
                    sSQL &= "SET QUOTED_IDENTIFIER ON" & vbNewLine
                    sSQL &= "SET TRANSACTION ISOLATION LEVEL SERIALIZABLE" & vbNewLine
                    sSQL &= "SET ARITHABORT ON" & vbNewLine
                    sSQL &= "SET NUMERIC_ROUNDABORT OFF" & vbNewLine
                    sSQL &= "SET CONCAT_NULL_YIELDS_NULL ON" & vbNewLine
                    sSQL &= "SET ANSI_NULLS ON" & vbNewLine
                    sSQL &= "SET ANSI_PADDING ON" & vbNewLine
                    sSQL &= "SET ANSI_WARNINGS ON" & vbNewLine
                    sSQL &= "COMMIT" & vbNewLine
                    sSQL &= "BEGIN TRANSACTION" & vbNewLine
                    sSQL &= "CREATE TABLE dbo.Tmp_Tablitas" & vbNewLine
                    sSQL &= vbTab & "(" & vbNewLine
                    sSQL &= vbTab & "[Tablita Início] float(53) NULL," & vbNewLine
                    sSQL &= vbTab & "[Tablita Fim] float(53) NULL," & vbNewLine
                    sSQL &= vbTab & "[Tablita Atual] float(53) NULL," & vbNewLine
                    sSQL &= vbTab & "Operador nvarchar(50) NULL," & vbNewLine
                    sSQL &= vbTab & "[Data Operação] datetime NULL," & vbNewLine
                    sSQL &= vbTab & "[Código Funcionário] int NULL," & vbNewLine
                    sSQL &= vbTab & "Loja int NULL" & vbNewLine
                    sSQL &= vbTab & ")  ON [PRIMARY]" & vbNewLine
                    sSQL &= "IF EXISTS(SELECT * FROM dbo.Tablitas)" & vbNewLine
                    sSQL &= vbTab & " EXEC('INSERT INTO dbo.Tmp_Tablitas ([Tablita Início], [Tablita Fim], [Tablita Atual], Operador, [Data Operação], [Código Funcionário], Loja)" & vbNewLine
                    sSQL &= vbTab & vbTab & "SELECT [Tablita Início], [Tablita Fim], [Tablita Atual], Operador, CONVERT(datetime, [Data Operação]), [Código Funcionário], Loja FROM dbo.Tablitas TABLOCKX')" & vbNewLine
                    sSQL &= "DROP TABLE dbo.Tablitas" & vbNewLine
                    sSQL &= "EXECUTE sp_rename N'dbo.Tmp_Tablitas', N'Tablitas', 'OBJECT'" & vbNewLine
                    sSQL &= "COMMIT"
                    executeQuery(sSQL)
                End If
            End If

            ' Funcionários rows with no Acesso Tablita value are set to 0.
            executeQuery("UPDATE [Funcionários] SET [Acesso Tablita] = 0 WHERE [Acesso Tablita] IS NULL")

            ' Here an empty Retorno1 means the catalog returned no type, that is, Nº NFD does not
            ' exist on Produto, and only then is the column added. These statements are joined
            ' with spaces instead of line breaks, which T-SQL accepts.
            If Not ComCls.CampoOptional(lcConexao, "SELECT [DATA_TYPE] FROM INFORMATION_SCHEMA.Columns WHERE TABLE_NAME = 'Produto' AND COLUMN_NAME = 'Nº NFD'", False, True, "DATA_TYPE") Then
                fieldsCorrige = False
                Exit Function
            Else
                If Trim(ComCls.Retorno1) = "" Then
                    sSQL = " BEGIN TRANSACTION"
                    sSQL &= " SET QUOTED_IDENTIFIER ON"
                    sSQL &= " SET TRANSACTION ISOLATION LEVEL SERIALIZABLE"
                    sSQL &= " SET ARITHABORT ON"
                    sSQL &= " SET NUMERIC_ROUNDABORT OFF"
                    sSQL &= " SET CONCAT_NULL_YIELDS_NULL ON"
                    sSQL &= " SET ANSI_NULLS ON"
                    sSQL &= " SET ANSI_PADDING ON"
                    sSQL &= " SET ANSI_WARNINGS ON"
                    sSQL &= " COMMIT"
                    sSQL &= " BEGIN TRANSACTION"
                    sSQL &= " ALTER TABLE dbo.Produto ADD"
                    sSQL &= " [Nº NFD] nvarchar(255) NULL"
                    sSQL &= " COMMIT"
                    executeQuery(sSQL)
                End If
            End If

            ' The same check and ALTER repeat through ogConexao, so the column is verified on both
            ' connections. The change on this side is sent with executeQuery(sSQL, True) rather
            ' than the plain call used for lcConexao.
            If Not ComCls.CampoOptional(ogConexao, "SELECT [DATA_TYPE] FROM INFORMATION_SCHEMA.Columns WHERE TABLE_NAME = 'Produto' AND COLUMN_NAME = 'Nº NFD'", False, True, "DATA_TYPE") Then
                fieldsCorrige = False
                Exit Function
            Else
                If Trim(ComCls.Retorno1) = "" Then
                    sSQL = " BEGIN TRANSACTION"
                    sSQL &= " SET QUOTED_IDENTIFIER ON"
                    sSQL &= " SET TRANSACTION ISOLATION LEVEL SERIALIZABLE"
                    sSQL &= " SET ARITHABORT ON"
                    sSQL &= " SET NUMERIC_ROUNDABORT OFF"
                    sSQL &= " SET CONCAT_NULL_YIELDS_NULL ON"
                    sSQL &= " SET ANSI_NULLS ON"
                    sSQL &= " SET ANSI_PADDING ON"
                    sSQL &= " SET ANSI_WARNINGS ON"
                    sSQL &= " COMMIT"
                    sSQL &= " BEGIN TRANSACTION"
                    sSQL &= " ALTER TABLE dbo.Produto ADD"
                    sSQL &= " [Nº NFD] nvarchar(255) NULL"
                    sSQL &= " COMMIT"
                    executeQuery(sSQL, True)
                End If
            End If

            ' Produto Local gets the same two-connection check: first through lcConexao, then
            ' through ogConexao below.
            If Not ComCls.CampoOptional(lcConexao, "SELECT [DATA_TYPE] FROM INFORMATION_SCHEMA.Columns WHERE TABLE_NAME = 'Produto Local' AND COLUMN_NAME = 'Nº NFD'", False, True, "DATA_TYPE") Then
                fieldsCorrige = False
                Exit Function
            Else
                If Trim(ComCls.Retorno1) = "" Then
                    sSQL = " BEGIN TRANSACTION"
                    sSQL &= " SET QUOTED_IDENTIFIER ON"
                    sSQL &= " SET TRANSACTION ISOLATION LEVEL SERIALIZABLE"
                    sSQL &= " SET ARITHABORT ON"
                    sSQL &= " SET NUMERIC_ROUNDABORT OFF"
                    sSQL &= " SET CONCAT_NULL_YIELDS_NULL ON"
                    sSQL &= " SET ANSI_NULLS ON"
                    sSQL &= " SET ANSI_PADDING ON"
                    sSQL &= " SET ANSI_WARNINGS ON"
                    sSQL &= " COMMIT"
                    sSQL &= " BEGIN TRANSACTION"
                    sSQL &= " ALTER TABLE dbo.[Produto Local] ADD"
                    sSQL &= " [Nº NFD] nvarchar(255) NULL"
                    sSQL &= " COMMIT"
                    executeQuery(sSQL)
                End If
            End If

            If Not ComCls.CampoOptional(ogConexao, "SELECT [DATA_TYPE] FROM INFORMATION_SCHEMA.Columns WHERE TABLE_NAME = 'Produto Local' AND COLUMN_NAME = 'Nº NFD'", False, True, "DATA_TYPE") Then
                fieldsCorrige = False
                Exit Function
            Else
                If Trim(ComCls.Retorno1) = "" Then
                    sSQL = " BEGIN TRANSACTION"
                    sSQL &= " SET QUOTED_IDENTIFIER ON"
                    sSQL &= " SET TRANSACTION ISOLATION LEVEL SERIALIZABLE"
                    sSQL &= " SET ARITHABORT ON"
                    sSQL &= " SET NUMERIC_ROUNDABORT OFF"
                    sSQL &= " SET CONCAT_NULL_YIELDS_NULL ON"
                    sSQL &= " SET ANSI_NULLS ON"
                    sSQL &= " SET ANSI_PADDING ON"
                    sSQL &= " SET ANSI_WARNINGS ON"
                    sSQL &= " COMMIT"
                    sSQL &= " BEGIN TRANSACTION"
                    sSQL &= " ALTER TABLE dbo.[Produto Local] ADD"
                    sSQL &= " [Nº NFD] nvarchar(255) NULL"
                    sSQL &= " COMMIT"
                    executeQuery(sSQL, True)
                End If
            End If

            ' When Livros Fiscais.Loja is not INT, the column is dropped and added back as int in
            ' two separate transactions, which discards whatever Loja held. Every row then
            ' receives the configured store number.
            If Not ComCls.CampoOptional(lcConexao, "SELECT [DATA_TYPE] FROM INFORMATION_SCHEMA.Columns WHERE TABLE_NAME = 'Livros Fiscais' AND COLUMN_NAME = 'Loja'", False, True, "DATA_TYPE") Then
                fieldsCorrige = False
                Exit Function
            Else
                If UCase(ComCls.Retorno1) <> "INT" Then
                    sSQL = "BEGIN TRANSACTION" & vbNewLine
                    sSQL &= "SET QUOTED_IDENTIFIER ON" & vbNewLine
                    sSQL &= "SET TRANSACTION ISOLATION LEVEL SERIALIZABLE" & vbNewLine
                    sSQL &= "SET ARITHABORT ON" & vbNewLine
                    sSQL &= "SET NUMERIC_ROUNDABORT OFF" & vbNewLine
                    sSQL &= "SET CONCAT_NULL_YIELDS_NULL ON" & vbNewLine
                    sSQL &= "SET ANSI_NULLS ON" & vbNewLine
                    sSQL &= "SET ANSI_PADDING ON" & vbNewLine
                    sSQL &= "SET ANSI_WARNINGS ON" & vbNewLine
                    sSQL &= "COMMIT" & vbNewLine
                    sSQL &= "BEGIN TRANSACTION" & vbNewLine
                    sSQL &= "ALTER TABLE dbo.[Livros Fiscais]" & vbNewLine
                    sSQL &= vbTab & "DROP COLUMN Loja" & vbNewLine
                    sSQL &= "COMMIT"
                    executeQuery(sSQL)

                    sSQL = "BEGIN TRANSACTION" & vbNewLine
                    sSQL &= "SET QUOTED_IDENTIFIER ON" & vbNewLine
                    sSQL &= "SET TRANSACTION ISOLATION LEVEL SERIALIZABLE" & vbNewLine
                    sSQL &= "SET ARITHABORT ON" & vbNewLine
                    sSQL &= "SET NUMERIC_ROUNDABORT OFF" & vbNewLine
                    sSQL &= "SET CONCAT_NULL_YIELDS_NULL ON" & vbNewLine
                    sSQL &= "SET ANSI_NULLS ON" & vbNewLine
                    sSQL &= "SET ANSI_PADDING ON" & vbNewLine
                    sSQL &= "SET ANSI_WARNINGS ON" & vbNewLine
                    sSQL &= "COMMIT" & vbNewLine
                    sSQL &= "BEGIN TRANSACTION" & vbNewLine
                    sSQL &= "ALTER TABLE dbo.[Livros Fiscais] ADD" & vbNewLine
                    sSQL &= vbTab & "Loja int NULL" & vbNewLine
                    sSQL &= "COMMIT"
                    executeQuery(sSQL)

                    ' The UPDATE has no WHERE, so it overwrites Loja on every row. For example, if
                    ' C_numCampo turns lojaConfig into 3, all rows get Loja = 3.
                    sSQL = "UPDATE [Livros Fiscais] SET [Loja] = " & C_numCampo(lojaConfig)
                    executeQuery(sSQL)
                End If
            End If


            ' Repeats the identical repair for Livros Fiscais Local, checked only through
            ' lcConexao.
            If Not ComCls.CampoOptional(lcConexao, "SELECT [DATA_TYPE] FROM INFORMATION_SCHEMA.Columns WHERE TABLE_NAME = 'Livros Fiscais Local' AND COLUMN_NAME = 'Loja'", False, True, "DATA_TYPE") Then
                fieldsCorrige = False
                Exit Function
            Else
                If UCase(ComCls.Retorno1) <> "INT" Then
                    sSQL = "BEGIN TRANSACTION" & vbNewLine
                    sSQL &= "SET QUOTED_IDENTIFIER ON" & vbNewLine
                    sSQL &= "SET TRANSACTION ISOLATION LEVEL SERIALIZABLE" & vbNewLine
                    sSQL &= "SET ARITHABORT ON" & vbNewLine
                    sSQL &= "SET NUMERIC_ROUNDABORT OFF" & vbNewLine
                    sSQL &= "SET CONCAT_NULL_YIELDS_NULL ON" & vbNewLine
                    sSQL &= "SET ANSI_NULLS ON" & vbNewLine
                    sSQL &= "SET ANSI_PADDING ON" & vbNewLine
                    sSQL &= "SET ANSI_WARNINGS ON" & vbNewLine
                    sSQL &= "COMMIT" & vbNewLine
                    sSQL &= "BEGIN TRANSACTION" & vbNewLine
                    sSQL &= "ALTER TABLE dbo.[Livros Fiscais Local]" & vbNewLine
                    sSQL &= vbTab & "DROP COLUMN Loja" & vbNewLine
                    sSQL &= "COMMIT"
                    executeQuery(sSQL)

                    sSQL = "BEGIN TRANSACTION" & vbNewLine
                    sSQL &= "SET QUOTED_IDENTIFIER ON" & vbNewLine
                    sSQL &= "SET TRANSACTION ISOLATION LEVEL SERIALIZABLE" & vbNewLine
                    sSQL &= "SET ARITHABORT ON" & vbNewLine
                    sSQL &= "SET NUMERIC_ROUNDABORT OFF" & vbNewLine
                    sSQL &= "SET CONCAT_NULL_YIELDS_NULL ON" & vbNewLine
                    sSQL &= "SET ANSI_NULLS ON" & vbNewLine
                    sSQL &= "SET ANSI_PADDING ON" & vbNewLine
                    sSQL &= "SET ANSI_WARNINGS ON" & vbNewLine
                    sSQL &= "COMMIT" & vbNewLine
                    sSQL &= "BEGIN TRANSACTION" & vbNewLine
                    sSQL &= "ALTER TABLE dbo.[Livros Fiscais Local] ADD" & vbNewLine
                    sSQL &= vbTab & "Loja int NULL" & vbNewLine
                    sSQL &= "COMMIT"
                    executeQuery(sSQL)

                    sSQL = "UPDATE [Livros Fiscais Local] SET [Loja] = " & C_numCampo(lojaConfig)
                    executeQuery(sSQL)
                End If
            End If

            ' Reads the primary-key constraint name on Produto. Only when it is exactly PK_Produto
            ' is that key dropped and replaced by a nonclustered key on Contador under a different
            ' name. Because that new name no longer matches, later runs skip this block.
            If Not ComCls.CampoOptional(lcConexao, "SELECT B.CONSTRAINT_NAME as 'CONSTRAINT NAME' FROM INFORMATION_SCHEMA.TABLE_CONSTRAINTS A, INFORMATION_SCHEMA.CONSTRAINT_COLUMN_USAGE B WHERE CONSTRAINT_TYPE = 'PRIMARY KEY' AND A.CONSTRAINT_NAME = B.CONSTRAINT_NAME AND A.TABLE_NAME = 'Produto'", False, True, "CONSTRAINT NAME") Then
                fieldsCorrige = False
                Exit Function
            Else
                If ComCls.Retorno1 = "PK_Produto" Then
                    sSQL = "ALTER TABLE dbo.Produto" & vbTab & "DROP CONSTRAINT PK_Produto"
                    executeQuery(sSQL)

                    sSQL = "ALTER TABLE [dbo].[Produto] ADD CONSTRAINT [PK__Produto__320D340E] PRIMARY KEY NONCLUSTERED "
                    sSQL &= "("
                    sSQL &= "[Contador] ASC"
                    sSQL &= ") ON [PRIMARY]"
                    executeQuery(sSQL)
                End If
            End If


            ' Runs only for a local call, and only when sourceConfigS and sourceConfig differ
            ' ignoring case. The presence test uses the Código Cliente of the first row returned
            ' from Entrega Ultimo Pedido.
            If Not sRemoto And LCase(sourceConfigS) <> LCase(sourceConfig) Then
                If Not ComCls.CampoOptional(lcConexao, "SELECT TOP 1 [Código Cliente] FROM [Entrega Ultimo Pedido]", False, True, "Código Cliente") Then
                    fieldsCorrige = False
                    Exit Function
                Else
                    If Trim(ComCls.Retorno1) <> "" Then
                        ' Copies every row through four-part names into the table in baseConfigS
                        ' on sourceConfigS. SELECT * relies on both tables having the same columns
                        ' in the same order. The delete follows the insert, so rows are removed
                        ' only after they have been copied.
                        executeQuery("INSERT INTO [" & sourceConfigS & "].[" & baseConfigS & "].dbo.[Entrega Ultimo Pedido] SELECT * FROM [" & sourceConfig & "].[" & baseConfig & "].dbo.[Entrega Ultimo Pedido]")
                        executeQuery("DELETE FROM [Entrega Ultimo Pedido]")
                    End If
                End If
            End If


            ' Reads the declared length of CFOP.[Nome CFOP] and converts it with C_dblCampo. A
            ' value of 255 is below 500 and not -1, so the table is rebuilt with nvarchar(500). A
            ' value of 500 or more skips the rebuild, and so does -1, which the catalog reports
            ' for nvarchar(max).
            If Not ComCls.CampoOptional(lcConexao, "SELECT [CHARACTER_MAXIMUM_LENGTH] FROM INFORMATION_SCHEMA.Columns WHERE TABLE_NAME = 'CFOP' AND COLUMN_NAME = 'Nome CFOP'", False, True, "CHARACTER_MAXIMUM_LENGTH") Then
                fieldsCorrige = False
                Exit Function
            Else
                If C_dblCampo(ComCls.Retorno1) < 500 AndAlso C_dblCampo(ComCls.Retorno1) <> -1 Then
                    sSQL = "BEGIN TRANSACTION" & vbNewLine
                    sSQL &= "SET QUOTED_IDENTIFIER ON" & vbNewLine
                    sSQL &= "SET TRANSACTION ISOLATION LEVEL SERIALIZABLE" & vbNewLine
                    sSQL &= "SET ARITHABORT ON" & vbNewLine
                    sSQL &= "SET NUMERIC_ROUNDABORT OFF" & vbNewLine
                    sSQL &= "SET CONCAT_NULL_YIELDS_NULL ON" & vbNewLine
                    sSQL &= "SET ANSI_NULLS ON" & vbNewLine
                    sSQL &= "SET ANSI_PADDING ON" & vbNewLine
                    sSQL &= "SET ANSI_WARNINGS ON" & vbNewLine
                    sSQL &= "COMMIT" & vbNewLine
                    sSQL &= "BEGIN TRANSACTION" & vbNewLine
                    sSQL &= "ALTER TABLE dbo.CFOP" & vbNewLine
                    ' The default on Data Atualização is dropped from the old table and recreated
                    ' under the same name on Tmp_CFOP, keeping getdate() as the value for new
                    ' rows.
                    sSQL &= vbTab & "DROP CONSTRAINT [DF_CFOP_Data Atualização]" & vbNewLine
                    sSQL &= "CREATE TABLE dbo.Tmp_CFOP" & vbNewLine
                    sSQL &= vbTab & "(" & vbNewLine
                    sSQL &= vbTab & "[Código CFOP] nvarchar(50) NULL," & vbNewLine
                    sSQL &= vbTab & "[Nome CFOP] nvarchar(500) NULL," & vbNewLine
                    sSQL &= vbTab & "[Data Atualização] datetime NULL," & vbNewLine
                    sSQL &= vbTab & "Operador nvarchar(50) NULL" & vbNewLine
                    sSQL &= vbTab & ")  ON [PRIMARY]" & vbNewLine
                    sSQL &= "ALTER TABLE dbo.Tmp_CFOP ADD CONSTRAINT" & vbNewLine
                    sSQL &= vbTab & "[DF_CFOP_Data Atualização] DEFAULT (getdate()) FOR [Data Atualização]" & vbNewLine
                    sSQL &= "IF EXISTS(SELECT * FROM dbo.CFOP)" & vbNewLine
                    sSQL &= vbTab & " EXEC('INSERT INTO dbo.Tmp_CFOP ([Código CFOP], [Nome CFOP], [Data Atualização], Operador)" & vbNewLine
                    ' Each old Nome CFOP is converted to nvarchar(500) during the copy, which a
                    ' shorter column always fits.
                    sSQL &= vbTab & vbTab & "SELECT [Código CFOP], CONVERT(nvarchar(500), [Nome CFOP]), [Data Atualização], Operador FROM dbo.CFOP TABLOCKX')" & vbNewLine
                    sSQL &= "DROP TABLE dbo.CFOP" & vbNewLine
                    sSQL &= "EXECUTE sp_rename N'dbo.Tmp_CFOP', N'CFOP', 'OBJECT'" & vbNewLine
                    sSQL &= "COMMIT"
                    executeQuery(sSQL)
                End If
            End If

            ' Only for a local call: makes sure the client data folder and its Historico subfolder
            ' exist, and shares the first under the name Clientes. These calls come after all
            ' database steps, so an earlier abort skips them.
            If Not sRemoto Then
                ComCls.VerificaDiretorio("C:\Ms\MisterChefNet\Dados\Clientes")
                ComCls.VerificaDiretorio("C:\Ms\MisterChefNet\Dados\Clientes\Historico")
                ComCls.CompartilhaPath("C:\Ms\MisterChefNet\Dados\Clientes", "Clientes")
            End If


            ' Reached only when no lookup failed, financeiroCorrige succeeded and no exception was
            ' raised.
            fieldsCorrige = True
        Catch ex As Exception
            ' Any exception is logged with this instance and not rethrown. The function then
            ' returns the False it started with, and the steps already run stay applied.
            ComCls.cErro.GravaLogErro(ex, Me)
        End Try
    End Function
End Class
