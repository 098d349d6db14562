' Copies register and point-of-sale tables from SQL Server into tables reached through a linked
' server, written in the [server]...[table] form. TabelasCaixaInsertALL drives a register close by
' calling GravaRegistrosNoMDB once per table in a fixed order. SqlEmAccess and the MultiLojas
' configuration flags decide which tables take part. TabelasClientesInsert sends only customers
' flagged Novo = 1 and then clears that flag. The three smaller helpers each run one statement
' against a linked table through Config.ConexaoDadosLocal: flag every row, delete every row, or
' copy filtered rows. Each method returns a Boolean that starts False and becomes True only after
' its last step succeeds.
Imports ClassesMisterChefNet.BancoDados.Util
Imports DevExpress.XtraEditors
Imports RenroNex
Imports System.Drawing.Imaging
Imports System.IO
Imports System.Runtime.Serialization.Formatters.Binary
Imports ECF.Bematech
Imports System.Linq
Imports ClassesMisterChefNet.Atributos
Imports DevExpress.XtraGrid.Views.Grid
Imports MisterChefNet.InterClasses.Entrada
Imports ClassesMisterChefNet.Entidades
Imports ClassesMisterChefNet.Configuracoes
Imports System.IO.Ports
Imports System.Math
Imports System.Web.Script.Serialization
Imports System.Data.SqlClient
Imports MisterChefNet.InterClasses
Imports IntegracaoSocioTorcedor

Namespace ClassesMisterChefNet
Partial Public Class ClasseFuncoesGerais

    ''' <summary>
    ''' Each call gives a source table and then a destination table. The first call that returns
    ''' False ends the method with False, so the remaining tables are skipped. Tables already copied
    ''' are not undone here. A guarded table runs when SqlEmAccess is True or its own flag is on.
    ''' For example, with SqlEmAccess False and only Config_MultiLojas_Importar_Tabela_Produto set,
    ''' Produto Local is copied but Caixa Local and Sangrias Local are not.
    ''' </summary>
    Public Function TabelasCaixaInsertALL(NumeroFechamento As Decimal, FileAccess As String, SqlEmAccess As Boolean, NumeroCaixa As String, StringConnL As String, StringConnR As String, CxUnificado As String) As Boolean
        TabelasCaixaInsertALL = False

        Try
            ' These five tables and the three after them are always copied, whatever the mode or
            ' flags.
            If Not GravaRegistrosNoMDB(NumeroFechamento, "CUPOMREFERENCIADO", "CUPOMREFERENCIADO", FileAccess, SqlEmAccess, NumeroCaixa, StringConnL, StringConnR, CxUnificado) Then Exit Function
            If Not GravaRegistrosNoMDB(NumeroFechamento, "DEVOLUCAO", "DEVOLUCAO", FileAccess, SqlEmAccess, NumeroCaixa, StringConnL, StringConnR, CxUnificado) Then Exit Function

            'Transporte
            If Not GravaRegistrosNoMDB(NumeroFechamento, "TRANSPORTE", "TRANSPORTE", FileAccess, SqlEmAccess, NumeroCaixa, StringConnL, StringConnR, CxUnificado) Then Exit Function
            'Inventario SPED
            If Not GravaRegistrosNoMDB(NumeroFechamento, "INVETARIO_SPED", "INVETARIO_SPED", FileAccess, SqlEmAccess, NumeroCaixa, StringConnL, StringConnR, CxUnificado) Then Exit Function
            ' Insere A referencia de NFs para Terminais
            If Not GravaRegistrosNoMDB(NumeroFechamento, "NF_REFERENCIADA", "NF_REFERENCIADA", FileAccess, SqlEmAccess, NumeroCaixa, StringConnL, StringConnR, CxUnificado) Then Exit Function


            If Not GravaRegistrosNoMDB(NumeroFechamento, "ECF Item Log Local", "ECF Item Log Local", FileAccess, SqlEmAccess, NumeroCaixa, StringConnL, StringConnR, CxUnificado) Then Exit Function
            If Not GravaRegistrosNoMDB(NumeroFechamento, "ECF Log Local", "ECF Log Local", FileAccess, SqlEmAccess, NumeroCaixa, StringConnL, StringConnR, CxUnificado) Then Exit Function
            If Not GravaRegistrosNoMDB(NumeroFechamento, "Abertura Caixa", "Abertura Caixa", FileAccess, SqlEmAccess, NumeroCaixa, StringConnL, StringConnR, CxUnificado) Then Exit Function
            If SqlEmAccess Or Config.Config_MultiLojas_Importar_Tabela_Caixa Then
                If Not GravaRegistrosNoMDB(NumeroFechamento, "Caixa Local", "Caixa Local", FileAccess, SqlEmAccess, NumeroCaixa, StringConnL, StringConnR, CxUnificado) Then Exit Function
            End If
            If SqlEmAccess Or Config.Config_MultiLojas_Importar_Tabela_Comissao Then
                If Not GravaRegistrosNoMDB(NumeroFechamento, "Comissões Local", "Comissões Local", FileAccess, SqlEmAccess, NumeroCaixa, StringConnL, StringConnR, CxUnificado) Then Exit Function
            End If
            If SqlEmAccess Or Config.Config_MultiLojas_Importar_Tabela_Desconto Then
                If Not GravaRegistrosNoMDB(NumeroFechamento, "Descontos Local", "Descontos Local", FileAccess, SqlEmAccess, NumeroCaixa, StringConnL, StringConnR, CxUnificado) Then Exit Function
            End If
            If SqlEmAccess Or Config.Config_MultiLojas_Importar_Tabela_Produto Then
                If Not GravaRegistrosNoMDB(NumeroFechamento, "Produto Local", "Produto Local", FileAccess, SqlEmAccess, NumeroCaixa, StringConnL, StringConnR, CxUnificado) Then Exit Function
            End If
            If SqlEmAccess Or Config.Config_MultiLojas_Importar_Tabela_Contra_Vale_Emitido Then
                If Not GravaRegistrosNoMDB(NumeroFechamento, "Contra Vales Emitidos Local", "Contra Vales Emitidos Local", FileAccess, SqlEmAccess, NumeroCaixa, StringConnL, StringConnR, CxUnificado) Then Exit Function
            End If
            If SqlEmAccess Or Config.Config_MultiLojas_Importar_Tabela_Conciliacao_Caixa Then
                If Not GravaRegistrosNoMDB(NumeroFechamento, "Conciliação de Caixa Local", "Conciliação de Caixa Local", FileAccess, SqlEmAccess, NumeroCaixa, StringConnL, StringConnR, CxUnificado) Then Exit Function
            End If
            If SqlEmAccess Or Config.Config_MultiLojas_Importar_Tabela_Cartao_Ocorrencia Then
                If Not GravaRegistrosNoMDB(NumeroFechamento, "Cartões Ocorrencias Local", "Cartões Ocorrencias Local", FileAccess, SqlEmAccess, NumeroCaixa, StringConnL, StringConnR, CxUnificado) Then Exit Function
            End If
            If SqlEmAccess Or Config.Config_MultiLojas_Importar_Tabela_Cartao_Pago Then
                If Not GravaRegistrosNoMDB(NumeroFechamento, "Cartões Pagos Local", "Cartões Pagos Local", FileAccess, SqlEmAccess, NumeroCaixa, StringConnL, StringConnR, CxUnificado) Then Exit Function
            End If
            If SqlEmAccess Or Config.Config_MultiLojas_Importar_Tabela_Conta_Cancelada Then
                If Not GravaRegistrosNoMDB(NumeroFechamento, "Contas Canceladas Local", "Contas Canceladas Local", FileAccess, SqlEmAccess, NumeroCaixa, StringConnL, StringConnR, CxUnificado) Then Exit Function
            End If
            If SqlEmAccess Or Config.Config_MultiLojas_Importar_Tabela_Pedido_Cancelado Then
                If Not GravaRegistrosNoMDB(NumeroFechamento, "Pedidos Cancelados Local", "Pedidos Cancelados Local", FileAccess, SqlEmAccess, NumeroCaixa, StringConnL, StringConnR, CxUnificado) Then Exit Function
            End If
            ' The table pair flips with the mode. When SqlEmAccess is True, Livros Fiscais is the
            ' source and Livros Fiscais Local the destination. When it is False, the Local table
            ' is the source and Livros Fiscais the destination. Conta Corrente Assinada flips the
            ' same way. Mapa Resumo Local keeps the same name in both branches, but in the False
            ' branch it needs its own flag.
            If SqlEmAccess Then
                If Not GravaRegistrosNoMDB(NumeroFechamento, "Conta Corrente Assinada", "Conta Corrente Assinada", FileAccess, SqlEmAccess, NumeroCaixa, StringConnL, StringConnR, CxUnificado) Then Exit Function
                If Not GravaRegistrosNoMDB(NumeroFechamento, "Livros Fiscais", "Livros Fiscais Local", FileAccess, SqlEmAccess, NumeroCaixa, StringConnL, StringConnR, CxUnificado) Then Exit Function
                If Not GravaRegistrosNoMDB(NumeroFechamento, "Mapa Resumo Local", "Mapa Resumo Local", FileAccess, SqlEmAccess, NumeroCaixa, StringConnL, StringConnR, CxUnificado) Then Exit Function
            Else
                If Config.Config_MultiLojas_Importar_Tabela_Conta_Corrente_Assinada Then
                    If Not GravaRegistrosNoMDB(NumeroFechamento, "Conta Corrente Assinada Local", "Conta Corrente Assinada", FileAccess, SqlEmAccess, NumeroCaixa, StringConnL, StringConnR, CxUnificado) Then Exit Function
                End If
                If Config.Config_MultiLojas_Importar_Tabela_Livro_Fiscal Then
                    If Not GravaRegistrosNoMDB(NumeroFechamento, "Livros Fiscais Local", "Livros Fiscais", FileAccess, SqlEmAccess, NumeroCaixa, StringConnL, StringConnR, CxUnificado) Then Exit Function
                End If
                If Config.Config_MultiLojas_Importar_Tabela_Mapa_Resumo Then
                    If Not GravaRegistrosNoMDB(NumeroFechamento, "Mapa Resumo Local", "Mapa Resumo Local", FileAccess, SqlEmAccess, NumeroCaixa, StringConnL, StringConnR, CxUnificado) Then Exit Function
                End If
            End If
            If SqlEmAccess Or Config.Config_MultiLojas_Importar_Tabela_Conta_Reimpressa Then
                If Not GravaRegistrosNoMDB(NumeroFechamento, "Contas Reimpressas Local", "Contas Reimpressas Local", FileAccess, SqlEmAccess, NumeroCaixa, StringConnL, StringConnR, CxUnificado) Then Exit Function
            End If
            If SqlEmAccess Or Config.Config_MultiLojas_Importar_Tabela_Giro_Mesa Then
                If Not GravaRegistrosNoMDB(NumeroFechamento, "Giro de Mesas Local", "Giro de Mesas Local", FileAccess, SqlEmAccess, NumeroCaixa, StringConnL, StringConnR, CxUnificado) Then Exit Function
            End If
            If SqlEmAccess Or Config.Config_MultiLojas_Importar_Tabela_Transferencia_Mesa Then
                If Not GravaRegistrosNoMDB(NumeroFechamento, "Transferencia Mesa Local", "Transferencia Mesa Local", FileAccess, SqlEmAccess, NumeroCaixa, StringConnL, StringConnR, CxUnificado) Then Exit Function
            End If
            If SqlEmAccess Or Config.Config_MultiLojas_Importar_Tabela_Inventario Then
                If Not GravaRegistrosNoMDB(NumeroFechamento, "Inventario Local", "Inventario Local", FileAccess, SqlEmAccess, NumeroCaixa, StringConnL, StringConnR, CxUnificado) Then Exit Function
            End If
            ' Fidelidade Local is controlled by Config_Geral_Galetos, not by a MultiLojas import
            ' flag like its neighbours.
            If SqlEmAccess Or Config.Config_Geral_Galetos Then
                If Not GravaRegistrosNoMDB(NumeroFechamento, "Fidelidade Local", "Fidelidade Local", FileAccess, SqlEmAccess, NumeroCaixa, StringConnL, StringConnR, CxUnificado) Then Exit Function
            End If
            If SqlEmAccess Or Config.Config_MultiLojas_Importar_Tabela_Sangrias Then
                If Not GravaRegistrosNoMDB(NumeroFechamento, "Sangrias Local", "Sangrias Local", FileAccess, SqlEmAccess, NumeroCaixa, StringConnL, StringConnR, CxUnificado) Then Exit Function
            End If

            ' Clientes Local goes into Clientes only in the non-SqlEmAccess mode, the opposite of
            ' the block that follows.
            If Not SqlEmAccess Then
                'clientes e terminais
                If Not GravaRegistrosNoMDB(NumeroFechamento, "Clientes Local", "Clientes", FileAccess, SqlEmAccess, NumeroCaixa, StringConnL, StringConnR, CxUnificado) Then Exit Function
            End If

            ' In SqlEmAccess mode these five tables are always copied, with no configuration flag
            ' to turn them off.
            If SqlEmAccess Then
                'CombosVendidos Local
                If Not GravaRegistrosNoMDB(NumeroFechamento, "CombosVendidos Local", "CombosVendidos Local", FileAccess, SqlEmAccess, NumeroCaixa, StringConnL, StringConnR, CxUnificado) Then Exit Function
                'CombosVendidosItens Local
                If Not GravaRegistrosNoMDB(NumeroFechamento, "CombosVendidosItens Local", "CombosVendidosItens Local", FileAccess, SqlEmAccess, NumeroCaixa, StringConnL, StringConnR, CxUnificado) Then Exit Function
                'ComissoesCanceladas Local
                If Not GravaRegistrosNoMDB(NumeroFechamento, "ComissoesCanceladas Local", "ComissoesCanceladas Local", FileAccess, SqlEmAccess, NumeroCaixa, StringConnL, StringConnR, CxUnificado) Then Exit Function
                'Totalizador Local
                If Not GravaRegistrosNoMDB(NumeroFechamento, "Totalizador Local", "Totalizador Local", FileAccess, SqlEmAccess, NumeroCaixa, StringConnL, StringConnR, CxUnificado) Then Exit Function
                ' Locais Online
                If Not GravaRegistrosNoMDB(NumeroFechamento, "PedidosOnline Local", "PedidosOnline Local", FileAccess, SqlEmAccess, NumeroCaixa, StringConnL, StringConnR, CxUnificado) Then Exit Function
            End If
            'Transferencia Estoques (nao tem campo Novo e Editar)
            If Not GravaRegistrosNoMDB(NumeroFechamento, "Transferencia Estoques", "Transferencia Estoques", FileAccess, SqlEmAccess, NumeroCaixa, StringConnR, StringConnR, CxUnificado) Then Exit Function
            ' This line is reached only after every applicable table returned True.
            TabelasCaixaInsertALL = True
        Catch ex As Exception
            ' An exception shows a message box. The function then returns the False set on entry.
            MsgBox(ex.Message)
        End Try
    End Function
    ''' <summary>
    ''' Copies customers flagged as new into the Clientes table behind the linked server named by
    ''' arqMDB. The flag is cleared only after that copy succeeds. Returns True only when both the
    ''' copy and the flag reset succeed.
    ''' </summary>
    Public Function TabelasClientesInsert(ConnL As String, ConnR As String, Fechamento As Decimal, arqMDB As String, EmACC As Boolean) As Boolean
        TabelasClientesInsert = False
        Dim sql As String = Nullo
        Dim sqlInsert As String
        Dim sqlUpdate As String
        Try
            ' The column list is read from one side only. In the EmACC case it comes from the
            ' Clientes table on ConnL; otherwise it comes from the Clientes table in arqMDB. The
            ' same names are then used for both the INSERT and the SELECT, so every column must
            ' exist in both tables.
            If EmACC Then
                sql = PreparaCamposInsert(ConnL, "Clientes", False, False)
            Else
                sql = PreparaCamposInsertAccess(arqMDB, "Clientes")
            End If

            ' arqMDB is used as the linked server name in the server...table form. The unqualified
            ' [Clientes] is resolved on whichever connection runs the statement.
            sqlInsert = "INSERT INTO [" & arqMDB & "]...[Clientes] " & _
                "(" & sql & ") " & _
                "SELECT " & sql & " FROM [Clientes] WHERE [Novo] = 1"

            ' The helper route TabelasCaixaInsertAC is taken only when EmACC is True and the Rede
            ' MDB/Novo INI entry reads "1". Every other case, including EmACC with any other INI
            ' value, runs the insert directly on ConnL.
            If EmACC And (CampoRetornoINI("Rede MDB", "Novo", "1", "C:\ms\misterchefnet\misterchefnet.ini") = "1") Then
                If Not TabelasCaixaInsertAC(ConnL, sqlInsert, arqMDB, "Clientes", sql) Then Exit Function
            Else
                If DBUtil.QueryExecuteBD(ConnL, sqlInsert, False, True, False) = False Then Exit Function
            End If


            ' Runs only after the copy succeeded. A failed copy exits before this point, so the
            ' rows keep Novo = 1 and are sent again next time. This update goes through ConnL,
            ' the same connection the insert read from.
            sqlUpdate = "UPDATE [Clientes] SET [Novo] = 0 WHERE [Novo] = 1"
            ' The function's result comes from this reset. A copy that succeeded but a failed
            ' reset still returns False, and the rows keep Novo = 1.
            If DBUtil.QueryExecuteBD(ConnL, sqlUpdate, False, True, False) = True Then
                TabelasClientesInsert = True
            Else
                TabelasClientesInsert = False
            End If
        Catch ex As Exception
            ' Errors are shown in a message box. The function still returns the False set on
            ' entry.
            MsgBox(ex.Message)
        End Try
    End Function

    ''' <summary>
    ''' Sets [Gravar em Moviment] = 1 on the linked table. There is no WHERE clause, so every row in
    ''' that table is flagged, not only rows added by this run.
    ''' </summary>
    Public Function UpdateGravarMovimentAccess(ServidorAccessa As String, Tabela As String) As Boolean
        UpdateGravarMovimentAccess = False
        Try
            ' Both the linked server name and the table name are bracketed and concatenated
            ' straight into the statement. It runs on the local data connection, which must be
            ' able to reach that linked server.
            If InserirAtualizaRegistro(Configuracoes.Config.ConexaoDadosLocal, "UPDATE [" & ServidorAccessa & "]...[" & Tabela & "] SET [Gravar em Moviment] = 1", False) = False Then Exit Function
            UpdateGravarMovimentAccess = True
        Catch ex As Exception
            ' On failure the error is both shown and recorded, and the function returns False. The
            ' Access helpers below use this same pattern.
            MontaMsgErro(ex.Message, True)
            MontaInsertErro(ex.Message)
        End Try
    End Function

    ''' <summary>
    ''' Empties the linked table completely, since the DELETE has no WHERE clause. A caller that
    ''' wants a fresh copy would run this before InsereCadastroSQLAccess on the same table.
    ''' </summary>
    Public Function DeletaRegistroAccess(ServidorAccessa As String, Tabela As String) As Boolean
        DeletaRegistroAccess = False
        Try
            If InserirAtualizaRegistro(Configuracoes.Config.ConexaoDadosLocal, "DELETE FROM [" & ServidorAccessa & "]...[" & Tabela & "]", False) = False Then Exit Function
            DeletaRegistroAccess = True
        Catch ex As Exception
            MontaMsgErro(ex.Message, True)
            MontaInsertErro(ex.Message)
        End Try
    End Function

    ''' <summary>
    ''' Copies rows of a table from the SQL Server database named in Config into the same-named
    ''' table behind the linked server. Returns False if the statement fails or throws.
    ''' </summary>
    Public Function InsereCadastroSQLAccess(Tabela As String, ServidorAccess As String, SelecaoWhere As String) As Boolean
        InsereCadastroSQLAccess = False
        Dim Sql As String
        Dim CamposInsert As String

        Try
            ' Columns are taken from the table as seen on the local data connection. The source
            ' and the destination must both carry every one of those names.
            CamposInsert = PreparaCamposInsert(Configuracoes.Config.ConexaoDadosLocal, Tabela, False, False)
            ' The source is fully qualified with Config.ServidorDados and Config.BancoDados, so it
            ' does not depend on the connection's default database. SelecaoWhere is appended
            ' as-is, so the caller supplies the whole filter clause, including the WHERE keyword.
            Sql = "INSERT INTO [" & ServidorAccess & "]...[" & Tabela & "] (" & CamposInsert & ") " & _
                "SELECT " & CamposInsert & " FROM [" & Config.ServidorDados & "].[" & Config.BancoDados & "].dbo.[" & Tabela & "] " & SelecaoWhere

            If InserirAtualizaRegistro(Configuracoes.Config.ConexaoDadosLocal, Sql, False) = False Then Exit Function

            ' This line is reached only when InserirAtualizaRegistro returned True for the copy.
            InsereCadastroSQLAccess = True
        Catch ex As Exception
            MontaMsgErro(ex.Message, True)
            MontaInsertErro(ex.Message)
        End Try
    End Function

End Class

End Namespace
