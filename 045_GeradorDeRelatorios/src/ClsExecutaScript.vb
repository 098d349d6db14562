' Creates the ConsultaSQL table that holds saved report queries, rebuilds the stored procedures
' that list, filter, read, insert, update and delete its rows, and registers a screen entry for
' viewing generated reports. AtualizaScriptBD is the entry point and runs the steps in a fixed
' order: the table first, then nine drop-and-recreate procedure steps, then the screen
' registration. Every statement is assembled as text in a StringBuilder and sent through
' ClasseFuncoesGerais.InserirAtualizaRegistro with the same connection and
' Configuracoes.Config.TemWEB argument. Each step catches its own exceptions, passes the message
' to MontaMsgErro and MontaInsertErro, and returns False; the steps share no state beyond the
' database they change.
Imports ClassesSelleRioNet

Public Class ClsExecutaScript

    ''' <summary>
    ''' Runs every schema step once. Each step checks for existing objects first, so calling this
    ''' again on an already prepared database recreates the procedures and leaves the table and the
    ''' screen row as they are.
    ''' </summary>
    Sub AtualizaScriptBD()
        Try

            ' Each function returns a Boolean, but the results are not read here, so a step that
            ' fails does not stop the later ones. The table is created first so that the
            ' procedures built after it refer to a table that already exists.
            SQL_CriaTabelaConsulta()
            SQL_CriaCarrega_Grade()
            SQL_CriaDelete_Registro()
            SQL_CriaFiltra_Grade_Numerico()
            SQL_CriaFiltra_Grade_Texto()
            SQL_CriaInserir_Registro()
            SQL_CriaSeleciona_Registro()
            SQL_CriaSeleciona_Registro_GUID()
            SQL_CriaSeleciona_Todos_Registros()
            SQL_CriaUpdate_Registro()
            SQL_VerificaCadastroTelas()

        Catch ex As Exception
            ClasseFuncoesGerais.MontaMsgErro(ex.Message, True)
            ClasseFuncoesGerais.MontaInsertErro(ex.Message)
        End Try
    End Sub

#Region "Funções Atualizar SQL"

    ''' <summary>
    ''' Returns True only when InserirAtualizaRegistro reports success. If it reports failure
    ''' without throwing, execution reaches End Function and Visual Basic returns the Boolean
    ''' default, False.
    ''' </summary>
    Private Function SQL_CriaTabelaConsulta() As Boolean
        Try
            Dim _SQL As New System.Text.StringBuilder
            ' The IF NOT EXISTS guard makes the statement idempotent. An existing ConsultaSQL
            ' table is left untouched, so any column added to or changed in this definition
            ' reaches only databases where the table does not exist yet.
            _SQL.Append("IF  NOT EXISTS (SELECT * FROM sysobjects WHERE id = OBJECT_ID(N'[dbo].[ConsultaSQL]') AND type in (N'U')) " & vbNewLine)
            _SQL.Append("BEGIN " & vbNewLine)
            _SQL.Append("CREATE TABLE [dbo].[ConsultaSQL](" & vbNewLine)
            ' The identity column numbers new rows 1, 2, 3 and so on. The insert procedure
            ' therefore never supplies CodigoSQL, and the other procedures use it as the row key.
            _SQL.Append("	[CodigoSQL] [int] IDENTITY(1,1) NOT NULL," & vbNewLine)
            _SQL.Append("	[TituloSQL] [nvarchar](100) NOT NULL," & vbNewLine)
            _SQL.Append("	[SubTituloSQL] [nvarchar](100) NULL," & vbNewLine)
            _SQL.Append("	[ModoExibicaoSQL] [int] NOT NULL," & vbNewLine)
            _SQL.Append("	[ConsultaSQL] [text] NOT NULL," & vbNewLine)
            ' When an insert leaves this column out, as ConsultaSQL_Inserir_Registro does, the
            ' default getdate() stamps the creation time. The update procedure sets the column
            ' explicitly instead.
            _SQL.Append("	[DataAtualizacaoSQL] [smalldatetime] NULL CONSTRAINT [DF_ConsultaSQL_DataAtualizacaoSQL]  DEFAULT (getdate())," & vbNewLine)
            _SQL.Append("	[Operador] [nvarchar](100) NULL," & vbNewLine)
            _SQL.Append("	[GUID] [nvarchar](100) NULL," & vbNewLine)
            ' GrupoSQL is NOT NULL, like TituloSQL, ModoExibicaoSQL and ConsultaSQL. An insert or
            ' update that passes NULL for any of these fails at the database.
            _SQL.Append("	[GrupoSQL] [nvarchar](50) NOT NULL," & vbNewLine)
            _SQL.Append("	[AjudaSQL] [text] NULL," & vbNewLine)
            _SQL.Append("	[SomarSQL] [text] NULL," & vbNewLine)
            _SQL.Append("	[MinimoSQL] [text] NULL," & vbNewLine)
            _SQL.Append("	[MaximoSQL] [text] NULL," & vbNewLine)
            _SQL.Append("	[ContarSQL] [text] NULL," & vbNewLine)
            _SQL.Append("	[MediaSQL] [text] NULL," & vbNewLine)
            _SQL.Append("	[ColunasAgrupamentoSQL] [text] NULL," & vbNewLine)
            _SQL.Append(" CONSTRAINT [PK_ConsultaSQL] PRIMARY KEY CLUSTERED " & vbNewLine)
            _SQL.Append("	([CodigoSQL] ASC) " & vbNewLine)
            _SQL.Append("	)" & vbNewLine)
            _SQL.Append("End" & vbNewLine)


            If ClasseFuncoesGerais.InserirAtualizaRegistro(FuncoesDados.ConexaoFuncoesDados, _SQL.ToString, Configuracoes.Config.TemWEB) Then
                Return True
            End If
        Catch ex As Exception
            ClasseFuncoesGerais.MontaMsgErro(ex.Message, True)
            ClasseFuncoesGerais.MontaInsertErro(ex.Message)
            Return False
        End Try
    End Function

    ''' <summary>
    ''' Every procedure builder below follows the same two-command pattern: drop the old procedure,
    ''' then create the new one. If the drop fails, the method returns False before the create is
    ''' attempted.
    ''' </summary>
    Private Function SQL_CriaCarrega_Grade() As Boolean
        Try
            Dim _SQLDrop As New System.Text.StringBuilder
            Dim _SQL As New System.Text.StringBuilder
            ' The drop is sent as its own command because CREATE PROCEDURE must be the only
            ' statement in its batch. The EXISTS test on types P and PC lets the drop run safely
            ' on a first install, when the procedure does not exist yet.
            _SQLDrop.Append("IF  EXISTS (SELECT * FROM sysobjects WHERE id = OBJECT_ID(N'[dbo].[ConsultaSQL_Carrega_Grade]') AND type in (N'P', N'PC')) " & vbNewLine)
            _SQLDrop.Append("DROP PROCEDURE [dbo].[ConsultaSQL_Carrega_Grade] " & vbNewLine)

            If Not ClasseFuncoesGerais.InserirAtualizaRegistro(FuncoesDados.ConexaoFuncoesDados, _SQLDrop.ToString, Configuracoes.Config.TemWEB) Then
                Return False
            End If

            ' Returns only code and the two titles for the grid. There is no ORDER BY, so SQL
            ' Server does not guarantee the row order.
            _SQL.Append("CREATE PROCEDURE [dbo].[ConsultaSQL_Carrega_Grade] " & vbNewLine)
            _SQL.Append(" " & vbNewLine)
            _SQL.Append("AS " & vbNewLine)
            _SQL.Append(" " & vbNewLine)
            _SQL.Append("Select [CodigoSQL] " & vbNewLine)
            _SQL.Append(",[TituloSQL] " & vbNewLine)
            _SQL.Append(",[SubTituloSQL] " & vbNewLine)
            _SQL.Append("FROM [dbo].[ConsultaSQL] " & vbNewLine)

            ' If this create reports failure after the drop succeeded, the procedure stays missing
            ' until the next run, and the function falls through to its default False.
            If ClasseFuncoesGerais.InserirAtualizaRegistro(FuncoesDados.ConexaoFuncoesDados, _SQL.ToString, Configuracoes.Config.TemWEB) Then
                Return True
            End If
        Catch ex As Exception
            ClasseFuncoesGerais.MontaMsgErro(ex.Message, True)
            ClasseFuncoesGerais.MontaInsertErro(ex.Message)
            Return False
        End Try
    End Function

    Private Function SQL_CriaDelete_Registro() As Boolean
        Try
            Dim _SQLDrop As New System.Text.StringBuilder
            Dim _SQL As New System.Text.StringBuilder
            _SQLDrop.Append("IF  EXISTS (SELECT * FROM sysobjects WHERE id = OBJECT_ID(N'[dbo].[ConsultaSQL_Delete_Registro]') AND type in (N'P', N'PC')) " & vbNewLine)
            _SQLDrop.Append("DROP PROCEDURE [dbo].[ConsultaSQL_Delete_Registro] " & vbNewLine)

            If Not ClasseFuncoesGerais.InserirAtualizaRegistro(FuncoesDados.ConexaoFuncoesDados, _SQLDrop.ToString, Configuracoes.Config.TemWEB) Then
                Return False
            End If

            ' A code that matches no row deletes nothing and raises no error.
            _SQL.Append("CREATE PROCEDURE [dbo].[ConsultaSQL_Delete_Registro] @nCodigoSQL int " & vbNewLine)
            _SQL.Append(" " & vbNewLine)
            _SQL.Append("AS " & vbNewLine)
            _SQL.Append(" " & vbNewLine)
            _SQL.Append("DELETE FROM [dbo].[ConsultaSQL] " & vbNewLine)
            _SQL.Append("WHERE [CodigoSQL] = @nCodigoSQL " & vbNewLine)

            If ClasseFuncoesGerais.InserirAtualizaRegistro(FuncoesDados.ConexaoFuncoesDados, _SQL.ToString, Configuracoes.Config.TemWEB) Then
                Return True
            End If
        Catch ex As Exception
            ClasseFuncoesGerais.MontaMsgErro(ex.Message, True)
            ClasseFuncoesGerais.MontaInsertErro(ex.Message)
            Return False
        End Try
    End Function

    Private Function SQL_CriaFiltra_Grade_Numerico() As Boolean
        Try
            Dim _SQLDrop As New System.Text.StringBuilder
            Dim _SQL As New System.Text.StringBuilder
            _SQLDrop.Append("IF  EXISTS (SELECT * FROM sysobjects WHERE id = OBJECT_ID(N'[dbo].[ConsultaSQL_Filtra_Grade_Numerico]') AND type in (N'P', N'PC')) " & vbNewLine)
            _SQLDrop.Append("DROP PROCEDURE [dbo].[ConsultaSQL_Filtra_Grade_Numerico] " & vbNewLine)

            If Not ClasseFuncoesGerais.InserirAtualizaRegistro(FuncoesDados.ConexaoFuncoesDados, _SQLDrop.ToString, Configuracoes.Config.TemWEB) Then
                Return False
            End If

            _SQL.Append("CREATE PROCEDURE [dbo].[ConsultaSQL_Filtra_Grade_Numerico] " & vbNewLine)
            _SQL.Append(" (@cboPesquisa nvarchar(50), " & vbNewLine)
            _SQL.Append(" @txtBuscaRapida nvarchar(100)) " & vbNewLine)
            _SQL.Append("AS " & vbNewLine)
            _SQL.Append(" " & vbNewLine)
            _SQL.Append("SELECT * " & vbNewLine)
            _SQL.Append("FROM [dbo].[ConsultaSQL] " & vbNewLine)
            ' The CASE yields an int. Comparing it with the nvarchar @txtBuscaRapida converts the
            ' text to int, so a search text that is not numeric makes the procedure fail with a
            ' conversion error. A label other than the two listed makes the CASE NULL, the
            ' comparison is never true, and no rows are returned.
            _SQL.Append("WHERE CASE " & vbNewLine)
            _SQL.Append("WHEN @cboPesquisa = 'Código' THEN [CodigoSQL] " & vbNewLine)
            _SQL.Append("WHEN @cboPesquisa = 'Modo de Exibição' THEN [ModoExibicaoSQL] " & vbNewLine)
            ' Example: @cboPesquisa = 'Código' and @txtBuscaRapida = '5' return the row whose
            ' CodigoSQL is 5. The labels must match exactly, including the accented characters.
            _SQL.Append("END = @txtBuscaRapida " & vbNewLine)
            _SQL.Append("ORDER BY [CodigoSQL] " & vbNewLine)

            If ClasseFuncoesGerais.InserirAtualizaRegistro(FuncoesDados.ConexaoFuncoesDados, _SQL.ToString, Configuracoes.Config.TemWEB) Then
                Return True
            End If
        Catch ex As Exception
            ClasseFuncoesGerais.MontaMsgErro(ex.Message, True)
            ClasseFuncoesGerais.MontaInsertErro(ex.Message)
            Return False
        End Try
    End Function

    Private Function SQL_CriaFiltra_Grade_Texto() As Boolean
        Try
            Dim _SQLDrop As New System.Text.StringBuilder
            Dim _SQL As New System.Text.StringBuilder
            _SQLDrop.Append("IF  EXISTS (SELECT * FROM sysobjects WHERE id = OBJECT_ID(N'[dbo].[ConsultaSQL_Filtra_Grade_Texto]') AND type in (N'P', N'PC')) " & vbNewLine)
            _SQLDrop.Append("DROP PROCEDURE [dbo].[ConsultaSQL_Filtra_Grade_Texto] " & vbNewLine)

            If Not ClasseFuncoesGerais.InserirAtualizaRegistro(FuncoesDados.ConexaoFuncoesDados, _SQLDrop.ToString, Configuracoes.Config.TemWEB) Then
                Return False
            End If

            _SQL.Append("CREATE PROCEDURE [dbo].[ConsultaSQL_Filtra_Grade_Texto] " & vbNewLine)
            _SQL.Append(" (@cboPesquisa nvarchar(50), " & vbNewLine)
            _SQL.Append(" @txtBuscaRapida nvarchar(100)) " & vbNewLine)
            _SQL.Append("AS " & vbNewLine)
            _SQL.Append(" " & vbNewLine)
            _SQL.Append("SELECT * " & vbNewLine)
            _SQL.Append("FROM [dbo].[ConsultaSQL] " & vbNewLine)
            _SQL.Append("WHERE CASE " & vbNewLine)
            _SQL.Append("WHEN @cboPesquisa = 'Titulo' THEN [TituloSQL] " & vbNewLine)
            _SQL.Append("WHEN @cboPesquisa = 'Sub-Titulo' THEN [SubTituloSQL]  " & vbNewLine)
            _SQL.Append("WHEN @cboPesquisa = 'Grupo do Relatório' THEN [GrupoSQL] " & vbNewLine)
            ' LIKE uses @txtBuscaRapida exactly as given and adds no wildcards. With 'Vendas%' and
            ' label 'Titulo', it returns titles starting with Vendas; with plain 'Vendas', it
            ' returns only an exact match. Rows whose SubTituloSQL is NULL never match the
            ' 'Sub-Titulo' label, and an unknown label returns no rows.
            _SQL.Append("END LIKE @txtBuscaRapida " & vbNewLine)
            _SQL.Append("ORDER BY [CodigoSQL] " & vbNewLine)

            If ClasseFuncoesGerais.InserirAtualizaRegistro(FuncoesDados.ConexaoFuncoesDados, _SQL.ToString, Configuracoes.Config.TemWEB) Then
                Return True
            End If
        Catch ex As Exception
            ClasseFuncoesGerais.MontaMsgErro(ex.Message, True)
            ClasseFuncoesGerais.MontaInsertErro(ex.Message)
            Return False
        End Try
    End Function

    ''' <summary>
    ''' Creates the insert procedure. It takes every column except CodigoSQL, which the identity
    ''' supplies, and DataAtualizacaoSQL, which the default supplies.
    ''' </summary>
    Private Function SQL_CriaInserir_Registro() As Boolean
        Try
            Dim _SQLDrop As New System.Text.StringBuilder
            Dim _SQL As New System.Text.StringBuilder
            _SQLDrop.Append("IF  EXISTS (SELECT * FROM sysobjects WHERE id = OBJECT_ID(N'[dbo].[ConsultaSQL_Inserir_Registro]') AND type in (N'P', N'PC')) " & vbNewLine)
            _SQLDrop.Append("DROP PROCEDURE [dbo].[ConsultaSQL_Inserir_Registro] " & vbNewLine)

            If Not ClasseFuncoesGerais.InserirAtualizaRegistro(FuncoesDados.ConexaoFuncoesDados, _SQLDrop.ToString, Configuracoes.Config.TemWEB) Then
                Return False
            End If

            ' The parameter order here differs from the table's column order: Contar, Media,
            ' Minimo, Maximo follow Somar. Callers that bind by name are unaffected, but a
            ' positional call must follow this list.
            _SQL.Append("CREATE PROCEDURE [dbo].[ConsultaSQL_Inserir_Registro] " & vbNewLine)
            _SQL.Append("(	 " & vbNewLine)
            _SQL.Append("@TituloSQL  nvarchar(100), " & vbNewLine)
            _SQL.Append("@SubTituloSQL nvarchar(100), " & vbNewLine)
            _SQL.Append("@ModoExibicaoSQL int, " & vbNewLine)
            _SQL.Append("@ConsultaSQL text, " & vbNewLine)
            _SQL.Append("@Operador nvarchar(100), " & vbNewLine)
            _SQL.Append("@GUID nvarchar(100), " & vbNewLine)
            _SQL.Append("@GrupoSQL nvarchar(50), " & vbNewLine)
            _SQL.Append("@AjudaSQL text,  " & vbNewLine)
            _SQL.Append("@SomarSQL text, " & vbNewLine)
            _SQL.Append("@ContarSQL text, " & vbNewLine)
            _SQL.Append("@MediaSQL text, " & vbNewLine)
            _SQL.Append("@MinimoSQL text, " & vbNewLine)
            _SQL.Append("@MaximoSQL text,  " & vbNewLine)
            _SQL.Append("@ColunasAgrupamentoSQL text " & vbNewLine)
            _SQL.Append(" " & vbNewLine)
            _SQL.Append(") " & vbNewLine)
            _SQL.Append("AS " & vbNewLine)
            _SQL.Append(" " & vbNewLine)
            ' Columns and VALUES are listed in the same order, so each parameter lands in its own
            ' column. When editing, keep the two lists aligned.
            _SQL.Append("INSERT INTO [dbo].[ConsultaSQL] " & vbNewLine)
            _SQL.Append("([TituloSQL], " & vbNewLine)
            _SQL.Append("[SubTituloSQL], " & vbNewLine)
            _SQL.Append("[ModoExibicaoSQL], " & vbNewLine)
            _SQL.Append("[ConsultaSQL], " & vbNewLine)
            _SQL.Append("[Operador], " & vbNewLine)
            _SQL.Append("[GUID], " & vbNewLine)
            _SQL.Append("[GrupoSQL],  " & vbNewLine)
            _SQL.Append("[AjudaSQL],  " & vbNewLine)
            _SQL.Append("[SomarSQL],  " & vbNewLine)
            _SQL.Append("[ContarSQL],  " & vbNewLine)
            _SQL.Append("[MediaSQL], " & vbNewLine)
            _SQL.Append("[MinimoSQL], " & vbNewLine)
            _SQL.Append("[MaximoSQL],  " & vbNewLine)
            _SQL.Append("[ColunasAgrupamentoSql] " & vbNewLine)
            _SQL.Append(") " & vbNewLine)
            _SQL.Append("VALUES " & vbNewLine)
            _SQL.Append("( " & vbNewLine)
            _SQL.Append("@TituloSQL, " & vbNewLine)
            _SQL.Append("@SubTituloSQL, " & vbNewLine)
            _SQL.Append("@ModoExibicaoSQL, " & vbNewLine)
            _SQL.Append("@ConsultaSQL, " & vbNewLine)
            _SQL.Append("@Operador,  " & vbNewLine)
            _SQL.Append("@GUID,  " & vbNewLine)
            _SQL.Append("@GrupoSQL, " & vbNewLine)
            _SQL.Append("@AjudaSQL, " & vbNewLine)
            _SQL.Append("@SomarSQL,  " & vbNewLine)
            _SQL.Append("@ContarSQL,  " & vbNewLine)
            _SQL.Append("@MediaSQL, " & vbNewLine)
            _SQL.Append("@MinimoSQL, " & vbNewLine)
            _SQL.Append("@MaximoSQL,  " & vbNewLine)
            _SQL.Append("@ColunasAgrupamentoSQL  " & vbNewLine)
            _SQL.Append(") " & vbNewLine)
            _SQL.Append(" " & vbNewLine)

            If ClasseFuncoesGerais.InserirAtualizaRegistro(FuncoesDados.ConexaoFuncoesDados, _SQL.ToString, Configuracoes.Config.TemWEB) Then
                Return True
            End If
        Catch ex As Exception
            ClasseFuncoesGerais.MontaMsgErro(ex.Message, True)
            ClasseFuncoesGerais.MontaInsertErro(ex.Message)
            Return False
        End Try
    End Function

    ''' <summary>
    ''' Selects one record by its identity key. A code that is not present returns an empty result.
    ''' </summary>
    Private Function SQL_CriaSeleciona_Registro() As Boolean
        Try
            Dim _SQLDrop As New System.Text.StringBuilder
            Dim _SQL As New System.Text.StringBuilder
            _SQLDrop.Append("IF  EXISTS (SELECT * FROM sysobjects WHERE id = OBJECT_ID(N'[dbo].[ConsultaSQL_Seleciona_Registro]') AND type in (N'P', N'PC')) " & vbNewLine)
            _SQLDrop.Append("DROP PROCEDURE [dbo].[ConsultaSQL_Seleciona_Registro] " & vbNewLine)

            If Not ClasseFuncoesGerais.InserirAtualizaRegistro(FuncoesDados.ConexaoFuncoesDados, _SQLDrop.ToString, Configuracoes.Config.TemWEB) Then
                Return False
            End If

            _SQL.Append("CREATE PROCEDURE [dbo].[ConsultaSQL_Seleciona_Registro] @CodigoSQL int " & vbNewLine)
            _SQL.Append(" " & vbNewLine)
            _SQL.Append("AS " & vbNewLine)
            _SQL.Append(" " & vbNewLine)
            _SQL.Append("Select * " & vbNewLine)
            _SQL.Append("FROM [dbo].[ConsultaSQL] " & vbNewLine)
            _SQL.Append("WHERE  [CodigoSQL] = @CodigoSQL " & vbNewLine)

            If ClasseFuncoesGerais.InserirAtualizaRegistro(FuncoesDados.ConexaoFuncoesDados, _SQL.ToString, Configuracoes.Config.TemWEB) Then
                Return True
            End If
        Catch ex As Exception
            ClasseFuncoesGerais.MontaMsgErro(ex.Message, True)
            ClasseFuncoesGerais.MontaInsertErro(ex.Message)
            Return False
        End Try
    End Function

    ''' <summary>
    ''' Looks a record up by GUID instead of by code. The table has no unique constraint on GUID, so
    ''' every row sharing the value is returned, and rows whose GUID is NULL are never found.
    ''' </summary>
    Private Function SQL_CriaSeleciona_Registro_GUID() As Boolean
        Try
            Dim _SQLDrop As New System.Text.StringBuilder
            Dim _SQL As New System.Text.StringBuilder
            _SQLDrop.Append("IF  EXISTS (SELECT * FROM sysobjects WHERE id = OBJECT_ID(N'[dbo].[ConsultaSQL_Seleciona_Registro_GUID]') AND type in (N'P', N'PC')) " & vbNewLine)
            _SQLDrop.Append("DROP PROCEDURE [dbo].[ConsultaSQL_Seleciona_Registro_GUID] " & vbNewLine)

            If Not ClasseFuncoesGerais.InserirAtualizaRegistro(FuncoesDados.ConexaoFuncoesDados, _SQLDrop.ToString, Configuracoes.Config.TemWEB) Then
                Return False
            End If

            ' GUID is only set at insert time. The update procedure does not change it, so a
            ' lookup by GUID still finds the record after it is edited.
            _SQL.Append("CREATE PROCEDURE [dbo].[ConsultaSQL_Seleciona_Registro_GUID] @GUID nvarchar(100) " & vbNewLine)
            _SQL.Append(" " & vbNewLine)
            _SQL.Append("AS " & vbNewLine)
            _SQL.Append(" " & vbNewLine)
            _SQL.Append("Select * " & vbNewLine)
            _SQL.Append("FROM [dbo].[ConsultaSQL] " & vbNewLine)
            _SQL.Append("WHERE  [GUID] = @GUID " & vbNewLine)

            If ClasseFuncoesGerais.InserirAtualizaRegistro(FuncoesDados.ConexaoFuncoesDados, _SQL.ToString, Configuracoes.Config.TemWEB) Then
                Return True
            End If
        Catch ex As Exception
            ClasseFuncoesGerais.MontaMsgErro(ex.Message, True)
            ClasseFuncoesGerais.MontaInsertErro(ex.Message)
            Return False
        End Try
    End Function

    ''' <summary>
    ''' Returns every column of every row, unfiltered and unordered. The result grows with the
    ''' table.
    ''' </summary>
    Private Function SQL_CriaSeleciona_Todos_Registros() As Boolean
        Try
            Dim _SQLDrop As New System.Text.StringBuilder
            Dim _SQL As New System.Text.StringBuilder
            _SQLDrop.Append("IF  EXISTS (SELECT * FROM sysobjects WHERE id = OBJECT_ID(N'[dbo].[ConsultaSQL_Seleciona_Todos_Registros]') AND type in (N'P', N'PC')) " & vbNewLine)
            _SQLDrop.Append("DROP PROCEDURE [dbo].[ConsultaSQL_Seleciona_Todos_Registros] " & vbNewLine)

            If Not ClasseFuncoesGerais.InserirAtualizaRegistro(FuncoesDados.ConexaoFuncoesDados, _SQLDrop.ToString, Configuracoes.Config.TemWEB) Then
                Return False
            End If

            _SQL.Append("CREATE PROCEDURE [dbo].[ConsultaSQL_Seleciona_Todos_Registros] " & vbNewLine)
            _SQL.Append(" " & vbNewLine)
            _SQL.Append("AS " & vbNewLine)
            _SQL.Append(" " & vbNewLine)
            _SQL.Append("Select * " & vbNewLine)
            _SQL.Append("FROM [dbo].[ConsultaSQL] " & vbNewLine)

            If ClasseFuncoesGerais.InserirAtualizaRegistro(FuncoesDados.ConexaoFuncoesDados, _SQL.ToString, Configuracoes.Config.TemWEB) Then
                Return True
            End If
        Catch ex As Exception
            ClasseFuncoesGerais.MontaMsgErro(ex.Message, True)
            ClasseFuncoesGerais.MontaInsertErro(ex.Message)
            Return False
        End Try
    End Function

    Private Function SQL_CriaUpdate_Registro() As Boolean
        Try
            Dim _SQLDrop As New System.Text.StringBuilder
            Dim _SQL As New System.Text.StringBuilder
            _SQLDrop.Append("IF  EXISTS (SELECT * FROM sysobjects WHERE id = OBJECT_ID(N'[dbo].[ConsultaSQL_Update_Registro]') AND type in (N'P', N'PC')) " & vbNewLine)
            _SQLDrop.Append("DROP PROCEDURE [dbo].[ConsultaSQL_Update_Registro] " & vbNewLine)

            If Not ClasseFuncoesGerais.InserirAtualizaRegistro(FuncoesDados.ConexaoFuncoesDados, _SQLDrop.ToString, Configuracoes.Config.TemWEB) Then
                Return False
            End If

            _SQL.Append("CREATE PROCEDURE [dbo].[ConsultaSQL_Update_Registro] " & vbNewLine)
            _SQL.Append(" " & vbNewLine)
            _SQL.Append("(	 " & vbNewLine)
            ' GUID is absent from this parameter list. Only CodigoSQL identifies the row, and
            ' neither CodigoSQL nor GUID is changed.
            _SQL.Append("@CodigoSQL int, " & vbNewLine)
            _SQL.Append("@TituloSQL  nvarchar(100), " & vbNewLine)
            _SQL.Append("@SubTituloSQL nvarchar(100), " & vbNewLine)
            _SQL.Append("@ModoExibicaoSQL int, " & vbNewLine)
            _SQL.Append("@ConsultaSQL text, " & vbNewLine)
            _SQL.Append("@Operador nvarchar(100), " & vbNewLine)
            _SQL.Append("@GrupoSQL nvarchar(50), " & vbNewLine)
            _SQL.Append("@AjudaSQL text,  " & vbNewLine)
            _SQL.Append("@SomarSQL text, " & vbNewLine)
            _SQL.Append("@ContarSQL text, " & vbNewLine)
            _SQL.Append("@MediaSQL text, " & vbNewLine)
            _SQL.Append("@MinimoSQL text, " & vbNewLine)
            _SQL.Append("@MaximoSQL text,  " & vbNewLine)
            _SQL.Append("@ColunasAgrupamentoSQL text " & vbNewLine)
            _SQL.Append(") " & vbNewLine)
            _SQL.Append("AS " & vbNewLine)
            _SQL.Append(" " & vbNewLine)
            _SQL.Append(" " & vbNewLine)
            _SQL.Append("            UPDATE [dbo].[ConsultaSQL] " & vbNewLine)
            _SQL.Append("SET [TituloSQL] = @TituloSQL  " & vbNewLine)
            _SQL.Append(",[SubTituloSQL] = @SubTituloSQL  " & vbNewLine)
            ' The int parameter is turned into text here and converted back to int on assignment
            ' to the int column. For example, 3 becomes '3' and is stored as 3.
            _SQL.Append(",[ModoExibicaoSQL] = convert(varchar(1000),@ModoExibicaoSQL)  " & vbNewLine)
            _SQL.Append(",[ConsultaSQL] = @ConsultaSQL  " & vbNewLine)
            ' Every update refreshes the timestamp with the server time, so the column records the
            ' last change rather than the creation time.
            _SQL.Append(",[DataAtualizacaoSQL] = getdate()  " & vbNewLine)
            _SQL.Append(",[Operador] =  @Operador  " & vbNewLine)
            _SQL.Append(",[GrupoSQL] =  @GrupoSQL  " & vbNewLine)
            _SQL.Append(",[AjudaSQL] =  @AjudaSQL  " & vbNewLine)
            _SQL.Append(",[SomarSQL] =  @SomarSQL " & vbNewLine)
            _SQL.Append(",[ContarSQL] = @ContarSQL " & vbNewLine)
            _SQL.Append(",[MediaSQL] =  @MediaSQL " & vbNewLine)
            _SQL.Append(",[MinimoSQL] = @MinimoSQL " & vbNewLine)
            _SQL.Append(",[MaximoSQL] = @MaximoSQL " & vbNewLine)
            _SQL.Append(",[ColunasAgrupamentoSQL] = @ColunasAgrupamentoSQL " & vbNewLine)
            _SQL.Append(" " & vbNewLine)
            _SQL.Append("            WHERE " & vbNewLine)
            ' The varchar form of @CodigoSQL is compared with an int column, so SQL Server
            ' converts it back to int. For example, @CodigoSQL 12 matches the row with CodigoSQL
            ' 12.
            _SQL.Append("[CodigoSQL] = convert(varchar(1000),@CodigoSQL)  " & vbNewLine)
            _SQL.Append(" " & vbNewLine)

            If ClasseFuncoesGerais.InserirAtualizaRegistro(FuncoesDados.ConexaoFuncoesDados, _SQL.ToString, Configuracoes.Config.TemWEB) Then
                Return True
            End If
        Catch ex As Exception
            ClasseFuncoesGerais.MontaMsgErro(ex.Message, True)
            ClasseFuncoesGerais.MontaInsertErro(ex.Message)
            Return False
        End Try
    End Function
#End Region

#Region "Funções Atualizar Tabela_Permissões de Acesso"
    ''' <summary>
    ''' Registers the screen in [Funcionarios Cadastro Telas] so that it exists as an entry there.
    ''' Returns True once the statement reports success.
    ''' </summary>
    Private Function SQL_VerificaCadastroTelas() As Boolean
        Try
            Dim _SQLDrop As New System.Text.StringBuilder
            Dim _SQL As New System.Text.StringBuilder
            ' The NOT EXISTS test on Tela keeps repeated runs from adding a second row. An
            ' existing row with this Tela is left as is, even if its Modulo differs from
            ' 'CADASTROS'.
            _SQLDrop.Append("IF  NOT EXISTS (select * from [Funcionarios Cadastro Telas] where tela = 'VISUALIZA RELATORIOS GERADOS') " & vbNewLine)
            _SQLDrop.Append("    INSERT [Funcionarios Cadastro Telas] (Tela,Modulo) VALUES ('VISUALIZA RELATORIOS GERADOS','CADASTROS') " & vbNewLine)


            If Not ClasseFuncoesGerais.InserirAtualizaRegistro(FuncoesDados.ConexaoFuncoesDados, _SQLDrop.ToString, Configuracoes.Config.TemWEB) Then
                Return False
            End If
            Return True


        Catch ex As Exception
            ClasseFuncoesGerais.MontaMsgErro(ex.Message, True)
            ClasseFuncoesGerais.MontaInsertErro(ex.Message)
            Return False
        End Try
    End Function
#End Region


End Class
