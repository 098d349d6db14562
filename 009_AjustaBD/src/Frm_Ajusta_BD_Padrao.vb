' Brings a SQL Server database's schema and data up to the layout the rest of the program expects,
' by sending a fixed sequence of T-SQL batches through executeQuery. Most structural changes
' follow one pattern: a batch commits the session SET options, then a second transaction creates a
' Tmp_ table with the wanted column types, copies the rows across with CONVERT, drops the old
' table and renames the new one into its place. Conditional steps first read a column's type,
' length or key name from INFORMATION_SCHEMA with ComCls.CampoOptional and then branch on
' ComCls.Retorno1. Each lookup overwrites Retorno1, so every check must be followed by its own
' decision before the next lookup runs. The sRemoto flag skips the local file work, the folder
' setup and the cross-database move.
Partial Public Class Frm_Ajusta_BD
    Inherits System.Windows.Forms.Form

    ''' <summary>
    ''' The result is False unless execution reaches the end of the Try block. Each early Exit
    ''' Function, taken when a lookup or financeiroCorrige fails, leaves it False and skips every
    ''' later step, but statements already sent are not undone here.
    ''' </summary>
    Private Function fieldsCorrige(ByVal sRemoto As Boolean) As Boolean
        Dim Sql As String

        ' Preset so that every early exit and the Catch path report failure without assigning the
        ' result again.
        fieldsCorrige = False

        Try
            ' SET options are session-level, so committing them in their own short transaction
            ' still leaves them in force for the schema transaction that follows in the same
            ' batch.
            Sql = " BEGIN TRANSACTION" & vbCrLf
            Sql = Sql & " SET QUOTED_IDENTIFIER ON" & vbCrLf
            Sql = Sql & " SET TRANSACTION ISOLATION LEVEL SERIALIZABLE" & vbCrLf
            Sql = Sql & " SET ARITHABORT ON" & vbCrLf
            Sql = Sql & " SET NUMERIC_ROUNDABORT OFF" & vbCrLf
            Sql = Sql & " SET CONCAT_NULL_YIELDS_NULL ON" & vbCrLf
            Sql = Sql & " SET ANSI_NULLS ON" & vbCrLf
            Sql = Sql & " SET ANSI_PADDING ON" & vbCrLf
            Sql = Sql & " SET ANSI_WARNINGS ON" & vbCrLf
            Sql = Sql & " COMMIT" & vbCrLf
            Sql = Sql & " BEGIN TRANSACTION" & vbCrLf
            ' The default constraint is dropped before its column because SQL Server refuses to
            ' drop a column that a default constraint still references.
            Sql = Sql & " ALTER TABLE dbo.[Conta Corrente Assinada]" & vbCrLf
            Sql = Sql & " 	DROP CONSTRAINT [DF_Conta Corrente Assinada_Gravar em  Moviment]" & vbCrLf
            Sql = Sql & " ALTER TABLE dbo.[Conta Corrente Assinada]" & vbCrLf
            Sql = Sql & " 	DROP COLUMN [Gravar em  Moviment]" & vbCrLf
            Sql = Sql & " COMMIT" & vbCrLf
            ' This batch and the next run on every call, with no check of whether the column or
            ' the constraints still exist.
            executeQuery(Sql, False)

            ' Rebuilds Contas Financeiras through a Tmp_ table. The old defaults are dropped first
            ' because constraint names must be unique within the schema, and the same names are
            ' recreated on the Tmp_ table below.
            Sql = " BEGIN TRANSACTION " & vbCrLf
            Sql = Sql & " SET QUOTED_IDENTIFIER ON" & vbCrLf
            Sql = Sql & " SET TRANSACTION ISOLATION LEVEL SERIALIZABLE" & vbCrLf
            Sql = Sql & " SET ARITHABORT ON" & vbCrLf
            Sql = Sql & " SET NUMERIC_ROUNDABORT OFF" & vbCrLf
            Sql = Sql & " SET CONCAT_NULL_YIELDS_NULL ON" & vbCrLf
            Sql = Sql & " SET ANSI_NULLS ON" & vbCrLf
            Sql = Sql & " SET ANSI_PADDING ON" & vbCrLf
            Sql = Sql & " SET ANSI_WARNINGS ON" & vbCrLf
            Sql = Sql & " COMMIT" & vbCrLf
            Sql = Sql & " BEGIN TRANSACTION" & vbCrLf
            Sql = Sql & " ALTER TABLE dbo.[Contas Financeiras]" & vbCrLf
            Sql = Sql & " DROP CONSTRAINT [DF_Contas Financeiras_Conta Caixa]" & vbCrLf
            Sql = Sql & " ALTER TABLE dbo.[Contas Financeiras]" & vbCrLf
            Sql = Sql & " DROP CONSTRAINT [DF_Contas Financeiras_Marcar]" & vbCrLf
            Sql = Sql & " CREATE TABLE dbo.[Tmp_Contas Financeiras]" & vbCrLf
            Sql = Sql & " (" & vbCrLf
            Sql = Sql & " [Nome Conta] nvarchar(100) NULL," & vbCrLf
            Sql = Sql & " Operador nvarchar(100) NULL," & vbCrLf
            Sql = Sql & " [Data Atualização] datetime NULL," & vbCrLf
            Sql = Sql & " Tecla nvarchar(1) NULL," & vbCrLf
            Sql = Sql & " [Código Conta] int NOT NULL," & vbCrLf
            Sql = Sql & " Loja int NULL," & vbCrLf
            Sql = Sql & " Limite money NULL," & vbCrLf
            Sql = Sql & " [Nome Agencia] nvarchar(100) NULL," & vbCrLf
            Sql = Sql & " Agencia nvarchar(10) NULL," & vbCrLf
            Sql = Sql & " [Conta Corrente] nvarchar(10) NULL," & vbCrLf
            Sql = Sql & " [Conta Caixa] bit NULL," & vbCrLf
            Sql = Sql & " Marcar bit NULL" & vbCrLf
            Sql = Sql & " )  ON [PRIMARY]" & vbCrLf
            ' The recreated defaults give 0 to Conta Caixa and Marcar whenever a later insert
            ' omits them.
            Sql = Sql & " ALTER TABLE dbo.[Tmp_Contas Financeiras] ADD CONSTRAINT" & vbCrLf
            Sql = Sql & " [DF_Contas Financeiras_Conta Caixa] DEFAULT (0) FOR [Conta Caixa]" & vbCrLf
            Sql = Sql & " ALTER TABLE dbo.[Tmp_Contas Financeiras] ADD CONSTRAINT" & vbCrLf
            Sql = Sql & " [DF_Contas Financeiras_Marcar] DEFAULT (0) FOR Marcar" & vbCrLf
            ' IF EXISTS skips the copy when the old table has no rows. Wrapping the INSERT in EXEC
            ' means it is compiled only when it runs, after the CREATE TABLE above has taken
            ' effect.
            Sql = Sql & " IF EXISTS(SELECT * FROM dbo.[Contas Financeiras])" & vbCrLf
            ' The column lists name every column on both sides, so the copy does not depend on the
            ' old table's column order.
            Sql = Sql & " EXEC('INSERT INTO dbo.[Tmp_Contas Financeiras] ([Nome Conta], Operador, [Data Atualização], Tecla, [Código Conta], Loja, Limite, [Nome Agencia], Agencia, [Conta Corrente], [Conta Caixa], Marcar)" & vbCrLf
            Sql = Sql & " SELECT [Nome Conta], Operador, [Data Atualização], Tecla, [Código Conta], Loja, Limite, [Nome Agencia], Agencia, [Conta Corrente], [Conta Caixa], Marcar FROM dbo.[Contas Financeiras] TABLOCKX')" & vbCrLf
            ' The old table is dropped before sp_rename because the new name must be free. With
            ' 'OBJECT', sp_rename gives the Tmp_ table the original name, and the default
            ' constraints keep the names set above.
            Sql = Sql & " DROP TABLE dbo.[Contas Financeiras]" & vbCrLf
            Sql = Sql & " EXECUTE sp_rename N'dbo.[Tmp_Contas Financeiras]', N'Contas Financeiras', 'OBJECT'" & vbCrLf
            Sql = Sql & " COMMIT" & vbCrLf
            executeQuery(Sql, False)

            ' Widens Observação to nvarchar(255) in six tables. These statements run on every call
            ' without first reading the current type.
            executeQuery("ALTER TABLE [Movimentação] ALTER COLUMN [Observação] nvarchar(255);", False)
            executeQuery("ALTER TABLE [Pedidos Cancelados] ALTER COLUMN [Observação] nvarchar(255);", False)
            executeQuery("ALTER TABLE [Pedidos Cancelados Local] ALTER COLUMN [Observação] nvarchar(255);", False)
            executeQuery("ALTER TABLE [Produto] ALTER COLUMN [Observação] nvarchar(255);", False)
            executeQuery("ALTER TABLE [Produto Local] ALTER COLUMN [Observação] nvarchar(255);", False)
            executeQuery("ALTER TABLE [Produto Composições] ALTER COLUMN [Observação] nvarchar(255);", False)
            ' Changes Serie in Nfe to nvarchar(10) and keeps it nullable.
            executeQuery("ALTER TABLE [Nfe] ALTER COLUMN [Serie] [nvarchar](10) NULL;", False)

            ' Fills the client of Produto rows from the matching Conta Corrente Assinada row,
            ' matched on Nº Cupom, Data Caixa and Nº Caixa. Only rows whose Código Cliente is
            ' still NULL change, so clients already set are kept. Loja Cliente takes the Produto
            ' row's own Loja, not a value from the joined table.
            Sql = "UPDATE [Produto] "
            Sql = Sql + " SET [Código Cliente] = [Conta Corrente Assinada].[Código Cliente], [Loja Cliente] = [Produto].[Loja]"
            Sql = Sql + " FROM [Produto] INNER JOIN"
            Sql = Sql + " [Conta Corrente Assinada] ON [Produto].[Nº Cupom] = [Conta Corrente Assinada].[Nº Cupom] AND "
            Sql = Sql + " [Produto].[Data Caixa] = [Conta Corrente Assinada].[Data Caixa] AND [Produto].[Nº Caixa] = [Conta Corrente Assinada].[Nº Caixa]"
            Sql = Sql + " WHERE Produto.[Código Cliente] IS NULL"
            ' Example: a Produto row with Nº Cupom 10, Nº Caixa 2, a given Data Caixa and a NULL
            ' client gets the Código Cliente of the signed-account row that has those same three
            ' values.
            executeQuery(Sql, False)

            ' The rename to 'SANGRIA DINHEIRO' must run before the ABS fixes below, which filter
            ' on the new name. In the other order, rows still labelled 'SANGRIA' would keep their
            ' negative values.
            executeQuery("UPDATE [Caixa] SET [Tipo Pagamento] = 'SANGRIA DINHEIRO' WHERE [Tipo Pagamento] = 'SANGRIA'", False)
            ' Negative totals become positive, for example -50.00 becomes 50.00. Valor Líquido is
            ' made positive only on rows whose Valor Total is negative. Rows already positive are
            ' not touched.
            executeQuery("UPDATE [Caixa] SET [Valor Líquido] = ABS([Valor Líquido]), [Valor Total] = ABS([Valor Total]) WHERE [Tipo Pagamento] = 'SANGRIA DINHEIRO' AND [Valor Total] < 0", False)
            executeQuery("UPDATE [Caixa Local] SET [Valor Líquido] = ABS([Valor Líquido]), [Valor Total] = ABS([Valor Total]) WHERE [Tipo Pagamento] = 'SANGRIA DINHEIRO' AND [Valor Total] < 0", False)
            ' In Conciliação de Caixa the filter is on Valor Banco Dados, and all three value
            ' columns are made positive together.
            executeQuery("UPDATE [Conciliação de Caixa] SET [Valor Apurado] = ABS([Valor Apurado]), [Valor Banco Dados] = ABS([Valor Banco Dados]), [Valor Apurado Original] = ABS([Valor Apurado Original]) WHERE [Tipo Pagamento] = 'SANGRIA DINHEIRO' AND [Valor Banco Dados] < 0", False)
            ' The old label 'PENDURA' becomes 'ASSINADA' in both Conciliação de Caixa and
            ' Recebimentos.
            executeQuery("UPDATE [Conciliação de Caixa] SET [Tipo Pagamento] = 'ASSINADA' WHERE [Tipo Pagamento] = 'PENDURA'", False)
            executeQuery("UPDATE [Recebimentos] SET [Tipo Pagamento] = 'ASSINADA' WHERE [Tipo Pagamento] = 'PENDURA'", False)
            ' Recebimentos is renamed here, but its negative values are only made positive after
            ' financeiroCorrige, further down.
            executeQuery("UPDATE [Recebimentos] SET [Tipo Pagamento] = 'SANGRIA DINHEIRO' WHERE [Tipo Pagamento] = 'SANGRIA'", False)
            ' The column is made NOT NULL first, and the default 0 is added afterwards. The
            ' default only applies to later inserts that omit the column; it does not change rows
            ' that already exist.
            executeQuery("ALTER TABLE [Estoque] ALTER COLUMN PER_REDUCAO_BC_ICMS MONEY NOT NULL", False)
            executeQuery("ALTER TABLE [Estoque] ADD CONSTRAINT DF_Estoque_PER_REDUCAO_BC_ICMS DEFAULT 0 FOR PER_REDUCAO_BC_ICMS", False)

            ' Further financial fixes on lcConexao. A False result ends the method with False,
            ' before the Recebimentos ABS fix, the points update and every later step.
            If Not financeiroCorrige(lcConexao) Then
                Exit Function
            End If

            ' 11/02/09
            executeQuery("UPDATE [Recebimentos] SET [Valor Total] = ABS([Valor Total]), [Valor Líquido] = ABS([Valor Líquido]) WHERE [Tipo Pagamento] = 'SANGRIA DINHEIRO' AND [Valor Total] < 0", False)

            ' 21/08/09 - Controle pontos
            executeQuery("UPDATE [Clientes] SET [Pontos Acumulados] = Pontos WHERE [Pontos Acumulados] < Pontos", False)

            ' 08/01/13
            If Not ComCls.CampoOptional(lcConexao, _
              "SELECT [DATA_TYPE] FROM INFORMATION_SCHEMA.Columns WHERE TABLE_NAME = 'Cotação de Preços' AND COLUMN_NAME = 'Preço Fornecedor4'", _
              False, True, "DATA_TYPE") Then
                ' A False from CampoOptional ends the method. Later checks treat an empty Retorno1
                ' as a column to add, so this exit follows a failed lookup rather than an absent
                ' column.
                Exit Function
            End If

            ' DATA_TYPE is compared upper-cased, so 'money' matches 'MONEY'. An empty result, as
            ' for a missing column, also differs from "MONEY" and starts the rebuild.
            If UCase(ComCls.Retorno1) <> "MONEY" Then
                Sql = "BEGIN TRANSACTION" & vbCrLf
                Sql = Sql & "SET QUOTED_IDENTIFIER ON" & vbCrLf
                Sql = Sql & "SET TRANSACTION ISOLATION LEVEL SERIALIZABLE" & vbCrLf
                Sql = Sql & "SET ARITHABORT ON" & vbCrLf
                Sql = Sql & "SET NUMERIC_ROUNDABORT OFF" & vbCrLf
                Sql = Sql & "SET CONCAT_NULL_YIELDS_NULL ON" & vbCrLf
                Sql = Sql & "SET ANSI_NULLS ON" & vbCrLf
                Sql = Sql & "SET ANSI_PADDING ON" & vbCrLf
                Sql = Sql & "SET ANSI_WARNINGS ON" & vbCrLf
                Sql = Sql & "COMMIT" & vbCrLf
                Sql = Sql & "BEGIN TRANSACTION" & vbCrLf
                Sql = Sql & "CREATE TABLE dbo.[Tmp_Cotação de Preços]" & vbCrLf
                Sql = Sql & "	(" & vbCrLf
                ' Controle stays an IDENTITY column in the new table, as it is expected to be in
                ' the old one.
                Sql = Sql & "	Controle bigint NOT NULL IDENTITY (1, 1)," & vbTab & vbCrLf
                Sql = Sql & "	[Código Cotação] bigint NULL," & vbCrLf
                Sql = Sql & "	[Data Cotação] datetime NULL," & vbCrLf
                Sql = Sql & "	[Código Produto] float(53) NULL," & vbCrLf
                Sql = Sql & "	[Nome Produto] nvarchar(100) NULL," & vbCrLf
                Sql = Sql & "	[Código Fornecedor1] int NULL," & vbCrLf
                Sql = Sql & "	[Código Fornecedor2] int NULL," & vbCrLf
                Sql = Sql & "	[Código Fornecedor3] int NULL," & vbCrLf
                Sql = Sql & "	[Código Fornecedor4] int NULL," & vbCrLf
                Sql = Sql & "	[Preço Fornecedor1] money NULL," & vbCrLf
                Sql = Sql & "	[Preço Fornecedor2] money NULL," & vbCrLf
                Sql = Sql & "	[Preço Fornecedor3] money NULL," & vbCrLf
                Sql = Sql & "	[Preço Fornecedor4] money NULL," & vbCrLf
                Sql = Sql & "	Grupo nvarchar(100) NULL," & vbCrLf
                Sql = Sql & "	Subgrupo nvarchar(100) NULL," & vbCrLf
                Sql = Sql & "	Vencedor int NULL," & vbCrLf
                Sql = Sql & "	[Condição Pagamento] nvarchar(100) NULL," & vbCrLf
                Sql = Sql & "	[Prazo Entrega] datetime NULL," & vbCrLf
                Sql = Sql & "	Sugestão float(53) NULL," & vbCrLf
                Sql = Sql & "	Encerrado bit NULL," & vbCrLf
                Sql = Sql & "	Responsável nvarchar(100) NULL," & vbCrLf
                Sql = Sql & "	[Preço Compra] money NULL," & vbCrLf
                Sql = Sql & "	[Unidade Compra] nvarchar(50) NULL" & vbCrLf
                Sql = Sql & "	)  ON [PRIMARY]" & vbCrLf
                ' IDENTITY_INSERT must be ON for the copy to keep the old Controle values. It is
                ' switched OFF again before the drop, because only one table per session can have
                ' it ON at a time.
                Sql = Sql & "SET IDENTITY_INSERT dbo.[Tmp_Cotação de Preços] ON" & vbCrLf
                Sql = Sql & "IF EXISTS(SELECT * FROM dbo.[Cotação de Preços])" & vbCrLf
                Sql = Sql & "	 EXEC('INSERT INTO dbo.[Tmp_Cotação de Preços] (Controle, [Código Cotação], [Data Cotação], [Código Produto], [Nome Produto], [Código Fornecedor1], [Código Fornecedor2], [Código Fornecedor3], [Código Fornecedor4], [Preço Fornecedor1], [Preço Fornecedor2], [Preço Fornecedor3], [Preço Fornecedor4], Grupo, Subgrupo, Vencedor, [Condição Pagamento], [Prazo Entrega], Sugestão, Encerrado, Responsável, [Preço Compra], [Unidade Compra])" & vbCrLf
                ' Preço Fornecedor4 is the only column converted; every other value is copied as
                ' it is.
                Sql = Sql & "		SELECT Controle, [Código Cotação], [Data Cotação], [Código Produto], [Nome Produto], [Código Fornecedor1], [Código Fornecedor2], [Código Fornecedor3], [Código Fornecedor4], [Preço Fornecedor1], [Preço Fornecedor2], [Preço Fornecedor3], CONVERT(money, [Preço Fornecedor4]), Grupo, Subgrupo, Vencedor, [Condição Pagamento], [Prazo Entrega], Sugestão, Encerrado, Responsável, [Preço Compra], [Unidade Compra] FROM dbo.[Cotação de Preços] TABLOCKX')" & vbCrLf
                Sql = Sql & "SET IDENTITY_INSERT dbo.[Tmp_Cotação de Preços] OFF" & vbCrLf
                Sql = Sql & "DROP TABLE dbo.[Cotação de Preços]" & vbCrLf
                Sql = Sql & "EXECUTE sp_rename N'dbo.[Tmp_Cotação de Preços]', N'Cotação de Preços', 'OBJECT'" & vbCrLf
                Sql = Sql & "COMMIT"
                executeQuery(Sql, False)
            End If

            If Not ComCls.CampoOptional(lcConexao, _
              "SELECT [DATA_TYPE] FROM INFORMATION_SCHEMA.Columns WHERE TABLE_NAME = 'Tablitas' AND COLUMN_NAME = 'Data Operação'", _
              False, True, "DATA_TYPE") Then
                Exit Function
            End If

            ' Rebuilds Tablitas when Data Operação is not datetime, converting each stored value
            ' with CONVERT(datetime, …) during the copy.
            If UCase(ComCls.Retorno1) <> "DATETIME" Then
                Sql = "BEGIN TRANSACTION" & vbCrLf
                Sql = Sql & "SET QUOTED_IDENTIFIER ON" & vbCrLf
                Sql = Sql & "SET TRANSACTION ISOLATION LEVEL SERIALIZABLE" & vbCrLf
                Sql = Sql & "SET ARITHABORT ON" & vbCrLf
                Sql = Sql & "SET NUMERIC_ROUNDABORT OFF" & vbCrLf
                Sql = Sql & "SET CONCAT_NULL_YIELDS_NULL ON" & vbCrLf
                Sql = Sql & "SET ANSI_NULLS ON" & vbCrLf
                Sql = Sql & "SET ANSI_PADDING ON" & vbCrLf
                Sql = Sql & "SET ANSI_WARNINGS ON" & vbCrLf
                Sql = Sql & "COMMIT" & vbCrLf
                Sql = Sql & "BEGIN TRANSACTION" & vbCrLf
                Sql = Sql & "CREATE TABLE dbo.Tmp_Tablitas" & vbCrLf
                Sql = Sql & "	(" & vbCrLf
                Sql = Sql & "	[Tablita Início] float(53) NULL," & vbCrLf
                Sql = Sql & "	[Tablita Fim] float(53) NULL," & vbCrLf
                Sql = Sql & "	[Tablita Atual] float(53) NULL," & vbCrLf
                Sql = Sql & "	Operador nvarchar(50) NULL," & vbCrLf
                Sql = Sql & "	[Data Operação] datetime NULL," & vbCrLf
                Sql = Sql & "	[Código Funcionário] int NULL," & vbCrLf
                Sql = Sql & "	Loja int NULL" & vbCrLf
                Sql = Sql & "	)  ON [PRIMARY]" & vbCrLf
                ' As in the other rebuilds, the copy is skipped on an empty table, and EXEC defers
                ' compiling the INSERT until the Tmp_ table exists.
                Sql = Sql & "IF EXISTS(SELECT * FROM dbo.Tablitas)" & vbCrLf
                Sql = Sql & "	 EXEC('INSERT INTO dbo.Tmp_Tablitas ([Tablita Início], [Tablita Fim], [Tablita Atual], Operador, [Data Operação], [Código Funcionário], Loja)" & vbCrLf
                Sql = Sql & "		SELECT [Tablita Início], [Tablita Fim], [Tablita Atual], Operador, CONVERT(datetime, [Data Operação]), [Código Funcionário], Loja FROM dbo.Tablitas TABLOCKX')" & vbCrLf
                Sql = Sql & "DROP TABLE dbo.Tablitas" & vbCrLf
                Sql = Sql & "EXECUTE sp_rename N'dbo.Tmp_Tablitas', N'Tablitas', 'OBJECT'" & vbCrLf
                Sql = Sql & "COMMIT"
                executeQuery(Sql, False)
            End If

            ' Compacta arquivo base local caixa
            If Not sRemoto Then fileZipCaixa()

            ' 06/01/2015
            executeQuery("UPDATE [Funcionários] SET [Acesso Tablita] = 0 WHERE [Acesso Tablita] IS NULL", False)

            ' Checks whether Produto has Nº NFD in the lcConexao database. No row leaves Retorno1
            ' empty, which the next test reads as a missing column.
            If Not ComCls.CampoOptional(lcConexao, _
              "SELECT [DATA_TYPE] FROM INFORMATION_SCHEMA.Columns WHERE TABLE_NAME = 'Produto' AND COLUMN_NAME = 'Nº NFD'", _
              False, True, "DATA_TYPE") Then
                Exit Function
            End If

            ' These batches carry no line breaks; the leading space on each piece keeps the
            ' statements apart, which is all T-SQL needs.
            If Trim(ComCls.Retorno1) = "" Then
                Sql = " BEGIN TRANSACTION"
                Sql = Sql & " SET QUOTED_IDENTIFIER ON"
                Sql = Sql & " SET TRANSACTION ISOLATION LEVEL SERIALIZABLE"
                Sql = Sql & " SET ARITHABORT ON"
                Sql = Sql & " SET NUMERIC_ROUNDABORT OFF"
                Sql = Sql & " SET CONCAT_NULL_YIELDS_NULL ON"
                Sql = Sql & " SET ANSI_NULLS ON"
                Sql = Sql & " SET ANSI_PADDING ON"
                Sql = Sql & " SET ANSI_WARNINGS ON"
                Sql = Sql & " COMMIT"
                Sql = Sql & " BEGIN TRANSACTION"
                Sql = Sql & " ALTER TABLE dbo.Produto ADD"
                Sql = Sql & " [Nº NFD] nvarchar(255) NULL"
                Sql = Sql & " COMMIT"
                executeQuery(Sql, False)
            End If

            ' Runs the same check against ogConexao. The four blocks that follow cover both
            ' tables, Produto and Produto Local, on both connections, and each must run its test
            ' before the next lookup replaces Retorno1.
            If Not ComCls.CampoOptional(ogConexao, _
              "SELECT [DATA_TYPE] FROM INFORMATION_SCHEMA.Columns WHERE TABLE_NAME = 'Produto' AND COLUMN_NAME = 'Nº NFD'", _
              False, True, "DATA_TYPE") Then
                Exit Function
            End If

            If Trim(ComCls.Retorno1) = "" Then
                Sql = " BEGIN TRANSACTION"
                Sql = Sql & " SET QUOTED_IDENTIFIER ON"
                Sql = Sql & " SET TRANSACTION ISOLATION LEVEL SERIALIZABLE"
                Sql = Sql & " SET ARITHABORT ON"
                Sql = Sql & " SET NUMERIC_ROUNDABORT OFF"
                Sql = Sql & " SET CONCAT_NULL_YIELDS_NULL ON"
                Sql = Sql & " SET ANSI_NULLS ON"
                Sql = Sql & " SET ANSI_PADDING ON"
                Sql = Sql & " SET ANSI_WARNINGS ON"
                Sql = Sql & " COMMIT"
                Sql = Sql & " BEGIN TRANSACTION"
                Sql = Sql & " ALTER TABLE dbo.Produto ADD"
                Sql = Sql & " [Nº NFD] nvarchar(255) NULL"
                Sql = Sql & " COMMIT"
                ' True is passed to executeQuery only in the two steps whose check ran against
                ' ogConexao; the lcConexao steps pass False.
                executeQuery(Sql, True)
            End If

            ' Same check and column addition for Produto Local on lcConexao.
            If Not ComCls.CampoOptional(lcConexao, _
              "SELECT [DATA_TYPE] FROM INFORMATION_SCHEMA.Columns WHERE TABLE_NAME = 'Produto Local' AND COLUMN_NAME = 'Nº NFD'", _
              False, True, "DATA_TYPE") Then
                Exit Function
            End If

            If Trim(ComCls.Retorno1) = "" Then
                Sql = " BEGIN TRANSACTION"
                Sql = Sql & " SET QUOTED_IDENTIFIER ON"
                Sql = Sql & " SET TRANSACTION ISOLATION LEVEL SERIALIZABLE"
                Sql = Sql & " SET ARITHABORT ON"
                Sql = Sql & " SET NUMERIC_ROUNDABORT OFF"
                Sql = Sql & " SET CONCAT_NULL_YIELDS_NULL ON"
                Sql = Sql & " SET ANSI_NULLS ON"
                Sql = Sql & " SET ANSI_PADDING ON"
                Sql = Sql & " SET ANSI_WARNINGS ON"
                Sql = Sql & " COMMIT"
                Sql = Sql & " BEGIN TRANSACTION"
                Sql = Sql & " ALTER TABLE dbo.[Produto Local] ADD"
                Sql = Sql & " [Nº NFD] nvarchar(255) NULL"
                Sql = Sql & " COMMIT"
                executeQuery(Sql, False)
            End If

            ' Same check for Produto Local on ogConexao.
            If Not ComCls.CampoOptional(ogConexao, _
              "SELECT [DATA_TYPE] FROM INFORMATION_SCHEMA.Columns WHERE TABLE_NAME = 'Produto Local' AND COLUMN_NAME = 'Nº NFD'", _
              False, True, "DATA_TYPE") Then
                Exit Function
            End If

            If Trim(ComCls.Retorno1) = "" Then
                Sql = " BEGIN TRANSACTION"
                Sql = Sql & " SET QUOTED_IDENTIFIER ON"
                Sql = Sql & " SET TRANSACTION ISOLATION LEVEL SERIALIZABLE"
                Sql = Sql & " SET ARITHABORT ON"
                Sql = Sql & " SET NUMERIC_ROUNDABORT OFF"
                Sql = Sql & " SET CONCAT_NULL_YIELDS_NULL ON"
                Sql = Sql & " SET ANSI_NULLS ON"
                Sql = Sql & " SET ANSI_PADDING ON"
                Sql = Sql & " SET ANSI_WARNINGS ON"
                Sql = Sql & " COMMIT"
                Sql = Sql & " BEGIN TRANSACTION"
                Sql = Sql & " ALTER TABLE dbo.[Produto Local] ADD"
                Sql = Sql & " [Nº NFD] nvarchar(255) NULL"
                Sql = Sql & " COMMIT"
                executeQuery(Sql, True)
            End If

            ' When Livros Fiscais.Loja is not int, the column is dropped and added again as an
            ' empty int column, in two separate calls. Its old values are discarded.
            If Not ComCls.CampoOptional(lcConexao, _
              "SELECT [DATA_TYPE] FROM INFORMATION_SCHEMA.Columns WHERE TABLE_NAME = 'Livros Fiscais' AND COLUMN_NAME = 'Loja'", _
              False, True, "DATA_TYPE") Then
                Exit Function
            End If

            If UCase(ComCls.Retorno1) <> "INT" Then
                Sql = "BEGIN TRANSACTION" & vbCrLf
                Sql = Sql & "SET QUOTED_IDENTIFIER ON" & vbCrLf
                Sql = Sql & "SET TRANSACTION ISOLATION LEVEL SERIALIZABLE" & vbCrLf
                Sql = Sql & "SET ARITHABORT ON" & vbCrLf
                Sql = Sql & "SET NUMERIC_ROUNDABORT OFF" & vbCrLf
                Sql = Sql & "SET CONCAT_NULL_YIELDS_NULL ON" & vbCrLf
                Sql = Sql & "SET ANSI_NULLS ON" & vbCrLf
                Sql = Sql & "SET ANSI_PADDING ON" & vbCrLf
                Sql = Sql & "SET ANSI_WARNINGS ON" & vbCrLf
                Sql = Sql & "COMMIT" & vbCrLf
                Sql = Sql & "BEGIN TRANSACTION" & vbCrLf
                Sql = Sql & "ALTER TABLE dbo.[Livros Fiscais]" & vbCrLf
                Sql = Sql & "	DROP COLUMN Loja" & vbCrLf
                Sql = Sql & "COMMIT"
                executeQuery(Sql, False)

                Sql = "BEGIN TRANSACTION" & vbCrLf
                Sql = Sql & "SET QUOTED_IDENTIFIER ON" & vbCrLf
                Sql = Sql & "SET TRANSACTION ISOLATION LEVEL SERIALIZABLE" & vbCrLf
                Sql = Sql & "SET ARITHABORT ON" & vbCrLf
                Sql = Sql & "SET NUMERIC_ROUNDABORT OFF" & vbCrLf
                Sql = Sql & "SET CONCAT_NULL_YIELDS_NULL ON" & vbCrLf
                Sql = Sql & "SET ANSI_NULLS ON" & vbCrLf
                Sql = Sql & "SET ANSI_PADDING ON" & vbCrLf
                Sql = Sql & "SET ANSI_WARNINGS ON" & vbCrLf
                Sql = Sql & "COMMIT" & vbCrLf
                Sql = Sql & "BEGIN TRANSACTION" & vbCrLf
                Sql = Sql & "ALTER TABLE dbo.[Livros Fiscais] ADD" & vbCrLf
                Sql = Sql & "	Loja int NULL" & vbCrLf
                Sql = Sql & "COMMIT"
                executeQuery(Sql, False)

                ' The UPDATE has no WHERE, so every row gets the configured store. Example: with
                ' lojaConfig 3, all rows end with Loja = 3.
                Sql = "UPDATE [Livros Fiscais] SET [Loja] = " & ComCls.C_numCampo(lojaConfig, False)
                executeQuery(Sql, False)
            End If

            ' Same drop, re-add and fill for Livros Fiscais Local.
            If Not ComCls.CampoOptional(lcConexao, _
              "SELECT [DATA_TYPE] FROM INFORMATION_SCHEMA.Columns WHERE TABLE_NAME = 'Livros Fiscais Local' AND COLUMN_NAME = 'Loja'", _
              False, True, "DATA_TYPE") Then
                Exit Function
            End If

            If UCase(ComCls.Retorno1) <> "INT" Then
                Sql = "BEGIN TRANSACTION" & vbCrLf
                Sql = Sql & "SET QUOTED_IDENTIFIER ON" & vbCrLf
                Sql = Sql & "SET TRANSACTION ISOLATION LEVEL SERIALIZABLE" & vbCrLf
                Sql = Sql & "SET ARITHABORT ON" & vbCrLf
                Sql = Sql & "SET NUMERIC_ROUNDABORT OFF" & vbCrLf
                Sql = Sql & "SET CONCAT_NULL_YIELDS_NULL ON" & vbCrLf
                Sql = Sql & "SET ANSI_NULLS ON" & vbCrLf
                Sql = Sql & "SET ANSI_PADDING ON" & vbCrLf
                Sql = Sql & "SET ANSI_WARNINGS ON" & vbCrLf
                Sql = Sql & "COMMIT" & vbCrLf
                Sql = Sql & "BEGIN TRANSACTION" & vbCrLf
                Sql = Sql & "ALTER TABLE dbo.[Livros Fiscais Local]" & vbCrLf
                Sql = Sql & "	DROP COLUMN Loja" & vbCrLf
                Sql = Sql & "COMMIT"
                executeQuery(Sql, False)

                Sql = "BEGIN TRANSACTION" & vbCrLf
                Sql = Sql & "SET QUOTED_IDENTIFIER ON" & vbCrLf
                Sql = Sql & "SET TRANSACTION ISOLATION LEVEL SERIALIZABLE" & vbCrLf
                Sql = Sql & "SET ARITHABORT ON" & vbCrLf
                Sql = Sql & "SET NUMERIC_ROUNDABORT OFF" & vbCrLf
                Sql = Sql & "SET CONCAT_NULL_YIELDS_NULL ON" & vbCrLf
                Sql = Sql & "SET ANSI_NULLS ON" & vbCrLf
                Sql = Sql & "SET ANSI_PADDING ON" & vbCrLf
                Sql = Sql & "SET ANSI_WARNINGS ON" & vbCrLf
                Sql = Sql & "COMMIT" & vbCrLf
                Sql = Sql & "BEGIN TRANSACTION" & vbCrLf
                Sql = Sql & "ALTER TABLE dbo.[Livros Fiscais Local] ADD" & vbCrLf
                Sql = Sql & "	Loja int NULL" & vbCrLf
                Sql = Sql & "COMMIT"
                executeQuery(Sql, False)

                ' Every row of Livros Fiscais Local gets the same configured store as the table
                ' above.
                Sql = "UPDATE [Livros Fiscais Local] SET [Loja] = " & ComCls.C_numCampo(lojaConfig, False)
                executeQuery(Sql, False)
            End If

            ' Joins TABLE_CONSTRAINTS to CONSTRAINT_COLUMN_USAGE to read the name of Produto's
            ' primary key.
            If Not ComCls.CampoOptional(lcConexao, _
              "SELECT B.CONSTRAINT_NAME as 'CONSTRAINT NAME' FROM INFORMATION_SCHEMA.TABLE_CONSTRAINTS A, INFORMATION_SCHEMA.CONSTRAINT_COLUMN_USAGE B WHERE CONSTRAINT_TYPE = 'PRIMARY KEY' AND A.CONSTRAINT_NAME = B.CONSTRAINT_NAME AND A.TABLE_NAME = 'Produto'", _
              False, True, "CONSTRAINT NAME") Then
                Exit Function
            End If

            ' After the replacement the key has a different name, so on later calls this test no
            ' longer matches and the key is left alone.
            If ComCls.Retorno1 = "PK_Produto" Then
                Sql = "ALTER TABLE dbo.Produto	DROP CONSTRAINT PK_Produto"
                executeQuery(Sql, False)

                ' The new primary key is on Contador and is NONCLUSTERED. The old key is dropped
                ' first because a table can hold only one primary key.
                Sql = "ALTER TABLE [dbo].[Produto] ADD CONSTRAINT [PK__Produto__320D340E] PRIMARY KEY NONCLUSTERED "
                Sql = Sql & "("
                Sql = Sql & "[Contador] ASC"
                Sql = Sql & ") ON [PRIMARY]"
                executeQuery(Sql, False)
            End If

            ' 04/08/2016
            ' Verifica se base S != base P ou está executando via RC
            If Not (sRemoto Or LCase(sourceConfigS) = LCase(sourceConfig)) Then
                ' Runs only when not remote and the S source differs from the main source,
                ' compared case-insensitively. The lookup reads one Código Cliente from Entrega
                ' Ultimo Pedido to see whether there is anything to move.
                If Not ComCls.CampoOptional(lcConexao, _
                "SELECT TOP 1 [Código Cliente] FROM [Entrega Ultimo Pedido]", _
                False, True, "Código Cliente") Then
                    Exit Function
                End If

                ' An empty Retorno1, as with an empty table, skips the move. Otherwise every row
                ' is copied into the same table in the S database and only then deleted locally,
                ' so the delete always follows the copy statement.
                If Trim(ComCls.Retorno1) <> "" Then
                    ' Each closing bracket in a server or database name is doubled before the name
                    ' goes inside [ ]. For example, a]b becomes [a]]b]. SELECT * with no column
                    ' list needs both tables to have matching columns in the same order.
                    executeQuery("INSERT INTO [" & Replace(sourceConfigS, "]", "]]") & "].[" & Replace(baseConfigS, "]", "]]") & "].dbo.[Entrega Ultimo Pedido] SELECT * FROM [" & Replace(sourceConfig, "]", "]]") & "].[" & Replace(baseConfig, "]", "]]") & "].dbo.[Entrega Ultimo Pedido]", False)
                    executeQuery("DELETE FROM [Entrega Ultimo Pedido]", False)
                End If
            End If

            ' 02/01/2019 - Aumenta tamanho do campo [Nome CFOP] para 500 caracteres
            If Not ComCls.CampoOptional(lcConexao, _
              "SELECT [CHARACTER_MAXIMUM_LENGTH] FROM INFORMATION_SCHEMA.Columns WHERE TABLE_NAME = 'CFOP' AND COLUMN_NAME = 'Nome CFOP'", _
              False, True, "CHARACTER_MAXIMUM_LENGTH") Then
                ' CHARACTER_MAXIMUM_LENGTH gives the declared length of Nome CFOP, which the test
                ' below compares.
                Exit Function
            End If

            ' Example: a column of 255 reports 255 and is rebuilt; one of 500 is skipped. An
            ' nvarchar(max) column reports -1 and is skipped as well.
            If ComCls.C_dblCampo(ComCls.Retorno1) < 500 AndAlso ComCls.C_dblCampo(ComCls.Retorno1) <> -1 Then
                ' Rebuilds CFOP with Nome CFOP as nvarchar(500). Its Data Atualização default is
                ' dropped and then recreated on Tmp_CFOP under the same name with getdate().
                Sql = "BEGIN TRANSACTION" & vbCrLf
                Sql = Sql & "SET QUOTED_IDENTIFIER ON" & vbCrLf
                Sql = Sql & "SET TRANSACTION ISOLATION LEVEL SERIALIZABLE" & vbCrLf
                Sql = Sql & "SET ARITHABORT ON" & vbCrLf
                Sql = Sql & "SET NUMERIC_ROUNDABORT OFF" & vbCrLf
                Sql = Sql & "SET CONCAT_NULL_YIELDS_NULL ON" & vbCrLf
                Sql = Sql & "SET ANSI_NULLS ON" & vbCrLf
                Sql = Sql & "SET ANSI_PADDING ON" & vbCrLf
                Sql = Sql & "SET ANSI_WARNINGS ON" & vbCrLf
                Sql = Sql & "COMMIT" & vbCrLf
                Sql = Sql & "BEGIN TRANSACTION" & vbCrLf
                Sql = Sql & "ALTER TABLE dbo.CFOP" & vbCrLf
                Sql = Sql & "	DROP CONSTRAINT [DF_CFOP_Data Atualização]" & vbCrLf
                Sql = Sql & "CREATE TABLE dbo.Tmp_CFOP" & vbCrLf
                Sql = Sql & "	(" & vbCrLf
                Sql = Sql & "	[Código CFOP] nvarchar(50) NULL," & vbCrLf
                Sql = Sql & "	[Nome CFOP] nvarchar(500) NULL," & vbCrLf
                Sql = Sql & "	[Data Atualização] datetime NULL," & vbCrLf
                Sql = Sql & "	Operador nvarchar(50) NULL" & vbCrLf
                Sql = Sql & "	)  ON [PRIMARY]" & vbCrLf
                Sql = Sql & "ALTER TABLE dbo.Tmp_CFOP ADD CONSTRAINT" & vbCrLf
                Sql = Sql & "	[DF_CFOP_Data Atualização] DEFAULT (getdate()) FOR [Data Atualização]" & vbCrLf
                Sql = Sql & "IF EXISTS(SELECT * FROM dbo.CFOP)" & vbCrLf
                Sql = Sql & "	 EXEC('INSERT INTO dbo.Tmp_CFOP ([Código CFOP], [Nome CFOP], [Data Atualização], Operador)" & vbCrLf
                ' CONVERT to nvarchar(500) widens each value and cuts nothing, since the old
                ' length is below 500.
                Sql = Sql & "		SELECT [Código CFOP], CONVERT(nvarchar(500), [Nome CFOP]), [Data Atualização], Operador FROM dbo.CFOP TABLOCKX')" & vbCrLf
                Sql = Sql & "DROP TABLE dbo.CFOP" & vbCrLf
                Sql = Sql & "EXECUTE sp_rename N'dbo.Tmp_CFOP', N'CFOP', 'OBJECT'" & vbCrLf
                Sql = Sql & "COMMIT"
                executeQuery(Sql, False)
            End If

            ' 09/03/2019
            Sql = "BEGIN TRANSACTION" & vbCrLf
            ' Adds a default of 0 for Bloqueado on Nº BNF Atual. This runs on every call, with no
            ' check of whether the constraint is already there.
            Sql = Sql & "SET QUOTED_IDENTIFIER ON" & vbCrLf
            Sql = Sql & "SET TRANSACTION ISOLATION LEVEL SERIALIZABLE" & vbCrLf
            Sql = Sql & "SET ARITHABORT ON" & vbCrLf
            Sql = Sql & "SET NUMERIC_ROUNDABORT OFF" & vbCrLf
            Sql = Sql & "SET CONCAT_NULL_YIELDS_NULL ON" & vbCrLf
            Sql = Sql & "SET ANSI_NULLS ON" & vbCrLf
            Sql = Sql & "SET ANSI_PADDING ON" & vbCrLf
            Sql = Sql & "SET ANSI_WARNINGS ON" & vbCrLf
            Sql = Sql & "COMMIT" & vbCrLf
            Sql = Sql & "BEGIN TRANSACTION" & vbCrLf
            Sql = Sql & "ALTER TABLE dbo.[Nº BNF Atual] ADD CONSTRAINT" & vbCrLf
            Sql = Sql & "	[DF_Nº BNF Atual_Bloqueado] DEFAULT 0 FOR Bloqueado" & vbCrLf
            Sql = Sql & "COMMIT" & vbCrLf
            executeQuery(Sql, False)

            ' Local runs only: makes sure the clients data folder and its Historico subfolder
            ' exist, then shares the parent folder as "Clientes". The parent is checked first, and
            ' the share comes only after both folders are in place.
            If Not sRemoto Then
                ComCls.VerificaDiretorio("C:\Ms\MisterChefNet\Dados\Clientes")
                ComCls.VerificaDiretorio("C:\Ms\MisterChefNet\Dados\Clientes\Historico")
                ComCls.CompartilhaPath("C:\Ms\MisterChefNet\Dados\Clientes", "Clientes")
            End If

            ' Reached only when no lookup or financeiroCorrige failed and nothing threw.
            fieldsCorrige = True

        Catch Err As Exception
            ' Any exception from the steps above ends here. It is logged with a reference to this
            ' form, and the result stays False; statements already sent are not undone here.
            ComCls.cErro.GravaLogErro(Err, Me, "", True)
        End Try

    End Function

End Class
