' Reads and writes happy-hour promotion rules and the happy-hour items attached to a table through
' SQL Server stored procedures and ad-hoc SQL, all from Shared functions. Rules are keyed by
' CodProdutoPai, CodProdutoHappyHour and CodLoja. CarregaProdutosECondicoes reads them,
' CadastraProdutoHappyHour writes them and ExcluirProdutoHappyHour removes them. Per table,
' InsereItensHappyHour records granted items, and CarregaItensHappyHour first runs the zeroing
' procedure and then reads them back for a grid. CarregaItensVendaHappyHour collects the grid rows
' chosen for delivery, and BaixaItemHappyHour writes quantities off. Every function opens its own
' connection from Config.ConexaoDados, logs failures through the shared ComCLS and returns an
' empty, False or zero result instead of throwing.
Imports System.Data.SqlClient
Imports ClassesSelleRioNet.Configuracoes
Imports Util.Conversoes
Imports Util.Numero

Namespace ClassesMisterChefNet

Public Class claHappyHour
     ''' <summary>
     ''' Shared error-logging helper used by every function's Catch block; because the field is
     ''' Shared, whichever instance was constructed last decides the logger for all later calls.
     ''' </summary>
     Private Shared ComCLS As New ClasseFuncoesGerais

     ''' <summary>
     ''' Replaces the shared logger for the whole class, not only for this instance, since every
     ''' method here is Shared.
     ''' </summary>
     Public Sub New(ByVal classe As ClasseFuncoesGerais)
          ComCLS = classe
     End Sub

     ''' <summary>
     ''' Leaves ComCLS as the default ClasseFuncoesGerais created at type initialisation.
     ''' </summary>
     Public Sub New()

     End Sub


    ''' <summary>
    ''' Returns one ProdutoHappyHour per row of ProdutoHappyHour_SelectALL for a parent product and
    ''' store. If an exception occurs partway, the rows already mapped are still returned, so a
    ''' caller cannot tell a partial list from a complete one.
    ''' </summary>
    Public Shared Function CarregaProdutosECondicoes(ByRef codProduto As Double, ByRef codLoja As Integer, Optional ByRef codProdutoHappyHour As Long? = Nothing) As List(Of ProdutoHappyHour)

        Dim retListProdutos As New List(Of ProdutoHappyHour)

        Dim CS As SqlConnection = Nothing
        Try

            Dim CMD As New SqlCommand()
            Dim SD As SqlDataReader
            CS = New SqlConnection(Config.ConexaoDados)
            CMD.Connection = CS
            CMD.CommandType = CommandType.StoredProcedure
            CMD.CommandText = "ProdutoHappyHour_SelectALL"
            CMD.Parameters.AddWithValue("@CodProdutoPai", codProduto)
            ' When no happy-hour code is given, SQL NULL is sent, which lets the procedure return
            ' every happy-hour child of the parent instead of one.
            CMD.Parameters.AddWithValue("@CodProdutoHappyHour", IIf(IsNothing(codProdutoHappyHour), DBNull.Value, codProdutoHappyHour))
            CMD.Parameters.AddWithValue("@CodLoja", codLoja)
            CS.Open()
            ' CloseConnection ties the connection's lifetime to the reader; the explicit Close
            ' below ends it once all rows are read.
            SD = CMD.ExecuteReader(CommandBehavior.CloseConnection)

            While SD.Read()

                Dim produtoHappyHour As New ProdutoHappyHour
                produtoHappyHour.CodProdutoPai = Convert.ToInt64(SD("CodProdutoPai"))
                produtoHappyHour.CodProdutoHappyHour = Convert.ToInt64(SD("CodProdutoHappyHour"))
                produtoHappyHour.NomeProduto = SD("NomeProduto").ToString()
                produtoHappyHour.Grupo = SD("Grupo")
                produtoHappyHour.SubGrupo = SD("SubGrupo")
                produtoHappyHour.CodLoja = Convert.ToInt32(SD("CodLoja"))
                produtoHappyHour.SegundaFeira = Convert.ToBoolean(SD("SegundaFeira"))
                produtoHappyHour.TercaFeira = Convert.ToBoolean(SD("TercaFeira"))
                produtoHappyHour.QuartaFeira = Convert.ToBoolean(SD("QuartaFeira"))
                produtoHappyHour.QuintaFeira = Convert.ToBoolean(SD("QuintaFeira"))
                produtoHappyHour.SextaFeira = Convert.ToBoolean(SD("SextaFeira"))
                produtoHappyHour.Sabado = Convert.ToBoolean(SD("Sabado"))
                produtoHappyHour.Domingo = Convert.ToBoolean(SD("Domingo"))
                produtoHappyHour.DataInicio = Convert.ToDateTime(SD("DataInicio"))
                ' Keeps only the first five characters of the stored time, e.g. "18:30:00" becomes
                ' "18:30"; a value shorter than five characters throws and lands in the Catch with
                ' the partial list.
                produtoHappyHour.HoraInicio = SD("HoraInicio").ToString().Substring(0, 5)
                produtoHappyHour.DataTermino = Convert.ToDateTime(SD("DataTermino"))
                produtoHappyHour.HoraTermino = SD("HoraTermino").ToString().Substring(0, 5)
                produtoHappyHour.PrecoDesconto = Convert.ToDecimal(SD("PrecoDesconto"))
                produtoHappyHour.DescontoEmPercentual = Convert.ToBoolean(SD("DescontoEmPercentual"))
                produtoHappyHour.SomenteUmProduto = Convert.ToBoolean(SD("SomenteUmProduto"))
                produtoHappyHour.LancarProximoPedido = Convert.ToBoolean(SD("LancarProximoPedido"))
                retListProdutos.Add(produtoHappyHour)

            End While

            If CS.State = ConnectionState.Open Then
                CS.Close()
            End If

            Return retListProdutos

        Catch ex As Exception
            ClasseFuncoesGerais.KeyBloqueado()
            ComCLS.cErro.GravaLogErro(ex, , "Erro Ao carregar a lista de produtoHappyHour - Motivo: " & ex.Message & " - Tempo:" & DateTime.Now.Subtract(DateTime.Now).ToString() & ";ERRO")
            If CS IsNot Nothing Then CS.Close()
            Return retListProdutos
        End Try

    End Function

    ''' <summary>
    ''' Writes one ItensHappyHour_Insert call per list item, all sharing the same table, movement
    ''' counter and quantity. An empty list runs nothing and returns True. There is no transaction,
    ''' so a failure midway keeps the inserts already executed and returns False.
    ''' </summary>
    Public Shared Function InsereItensHappyHour(ByRef listaProdutos As List(Of ProdutoHappyHour), ByRef contadorUnico As Long, ByRef quantidade As Decimal, ByRef mesa As String) As Boolean

        Dim cs As SqlConnection = Nothing
        Try
            Dim itemHappyHour As New ProdutoHappyHour
            Dim cmd As New SqlCommand()
            cs = New SqlConnection(Config.ConexaoDados)
            Dim r As Integer
            cs.Open()

            ' A single SqlCommand and connection are reused; only the text changes per item, as
            ' plain text rather than parameters.
            For Each itemHappyHour In listaProdutos
                cmd.CommandType = CommandType.Text
                ' The same quantidade fills the fifth and sixth arguments; a missing
                ' ContadorProdutos becomes the SQL literal null instead of a formatted value.
                cmd.CommandText = String.Format("ItensHappyHour_Insert {0}, {1}, {2}, {3}, {4}, {5}, {6}, {7}", _
                                                banco(CStr(itemHappyHour.CodProdutoPai), False), _
                                                banco(CStr(itemHappyHour.CodProdutoHappyHour), False), _
                                                banco(CStr(itemHappyHour.CodLoja), False), _
                                                banco(CStr(contadorUnico), False), _
                                                banco(CStr(quantidade), False), _
                                                banco(CStr(quantidade), False), _
                                                banco(mesa, False), _
                                                IIf(itemHappyHour.ContadorProdutos Is Nothing, "null", banco(itemHappyHour.ContadorProdutos, False)))
                'Atribui o comando ao SQlCommand()
                cmd.Connection = cs
                ' Zero disables the command timeout, so a slow insert waits indefinitely.
                cmd.CommandTimeout = 0

                r = cmd.ExecuteNonQuery()
            Next

            If cs.State = ConnectionState.Open Then
                cs.Close()
            End If

            Return True
        Catch ex As Exception
            ClasseFuncoesGerais.KeyBloqueado()
            ComCLS.cErro.GravaLogErro(ex, , "Erro Ao inserir ItensHappyHour - Motivo: " & ex.Message & " - Tempo:" & DateTime.Now.Subtract(DateTime.Now).ToString() & ";ERRO")
            If cs IsNot Nothing Then cs.Close()
            Return False
        End Try

    End Function

    ''' <summary>
    ''' Sends the full rule to ProdutoHappyHour_Insert_Update: the three-part key, the seven weekday
    ''' flags, the date range, the discount price and the three behaviour flags. It returns True
    ''' once the procedure runs without error.
    ''' </summary>
    Public Shared Function CadastraProdutoHappyHour(ByRef produto As ProdutoHappyHour) As Boolean
        Dim cs As SqlConnection = Nothing
        Try
            Dim cmd As New SqlCommand
            cs = New SqlConnection(Config.ConexaoDados)
            cmd.Connection = cs
            cmd.CommandType = CommandType.StoredProcedure
            cmd.CommandText = "ProdutoHappyHour_Insert_Update"
            cmd.Parameters.AddWithValue("@CodProdutoPai", produto.CodProdutoPai)
            cmd.Parameters.AddWithValue("@CodProdutoHappyHour", produto.CodProdutoHappyHour)
            cmd.Parameters.AddWithValue("@CodLoja", produto.CodLoja)
            cmd.Parameters.AddWithValue("@SegundaFeira", produto.SegundaFeira)
            cmd.Parameters.AddWithValue("@TercaFeira", produto.TercaFeira)
            cmd.Parameters.AddWithValue("@QuartaFeira", produto.QuartaFeira)
            cmd.Parameters.AddWithValue("@QuintaFeira", produto.QuintaFeira)
            cmd.Parameters.AddWithValue("@SextaFeira", produto.SextaFeira)
            cmd.Parameters.AddWithValue("@Sabado", produto.Sabado)
            cmd.Parameters.AddWithValue("@Domingo", produto.Domingo)
            cmd.Parameters.AddWithValue("@DataInicio", produto.DataInicio)
            cmd.Parameters.AddWithValue("@DataTermino", produto.DataTermino)
            cmd.Parameters.AddWithValue("@PrecoDesconto", produto.PrecoDesconto)
            cmd.Parameters.AddWithValue("@DescontoEmPercentual", produto.DescontoEmPercentual)
            cmd.Parameters.AddWithValue("@SomenteUmProduto", produto.SomenteUmProduto)
            cmd.Parameters.AddWithValue("@LancarProximoPedido", produto.LancarProximoPedido)

            cs.Open()
            cmd.ExecuteNonQuery()
            cs.Close()
            Return True
        Catch ex As Exception
            ComCLS.cErro.GravaLogErro(ex, , "Erro Ao Persistir dados do Produto Happy Hour em Banco - Motivo: " & ex.Message & " - Tempo:" & DateTime.Now.Subtract(DateTime.Now).ToString() & ";ERRO")
            If cs IsNot Nothing Then cs.Close()
            Return False
        End Try
    End Function

    ''' <summary>
    ''' Deletes by the same three-part key that CadastraProdutoHappyHour writes; other fields of
    ''' produto are ignored.
    ''' </summary>
    Public Shared Function ExcluirProdutoHappyHour(ByRef produto As ProdutoHappyHour) As Boolean
        Dim cs As SqlConnection = Nothing
        Try
            Dim cmd As New SqlCommand
            cs = New SqlConnection(Config.ConexaoDados)
            cmd.Connection = cs
            cmd.CommandType = CommandType.StoredProcedure
            cmd.CommandText = "ProdutoHappyHour_Delete"
            cmd.Parameters.AddWithValue("@CodProdutoPai", produto.CodProdutoPai)
            cmd.Parameters.AddWithValue("@CodProdutoHappyHour", produto.CodProdutoHappyHour)
            cmd.Parameters.AddWithValue("@CodLoja", produto.CodLoja)

            cs.Open()
            cmd.ExecuteNonQuery()
            cs.Close()
            Return True
        Catch ex As Exception
            ComCLS.cErro.GravaLogErro(ex, , "Erro Ao Excluir dados do Produto Happy Hour em Banco - Motivo: " & ex.Message & " - Tempo:" & DateTime.Now.Subtract(DateTime.Now).ToString() & ";ERRO")
            If cs IsNot Nothing Then cs.Close()
            Return False
        End Try
    End Function

    ''' <summary>
    ''' Loads the happy-hour items pending for a table in the store taken from
    ''' ClasseFuncoesGerais.ConfigLoja. A null or empty table value returns an empty list without
    ''' touching the database.
    ''' </summary>
    Public Shared Function CarregaItensHappyHour(ByRef Mesa As String) As List(Of ItensHappyHour)

        Dim retListaItensHappyHour As New List(Of ItensHappyHour)
        If String.IsNullOrEmpty(Mesa) Then Return retListaItensHappyHour

        Dim CS As SqlConnection = Nothing
        Try
            ' The zeroing procedure runs before the select, so the rows read reflect its effect.
            ' Its Boolean result is ignored, and Mesa is converted implicitly to Long for it; a
            ' non-numeric table value throws here and yields an empty list.
            ZerarQuantidadeItemHappyHour(Mesa)

            CS = New SqlConnection(Config.ConexaoDados)
            Dim CMD As New SqlCommand
            Dim SD As SqlDataReader

            CMD.CommandType = CommandType.StoredProcedure
            CMD.CommandText = "ItensHappyHour_Select"
            CMD.Parameters.AddWithValue("@Mesa", Util.Conversoes.Converters.C_dblCampo(Mesa))
            CMD.Parameters.AddWithValue("@Loja", System.Convert.ToInt32(ClasseFuncoesGerais.ConfigLoja))
            CMD.Connection = CS
            CMD.CommandTimeout = 0
            CS.Open()
            SD = CMD.ExecuteReader
            ClasseFuncoesGerais.GravaLog("Tempo:" & DateTime.Now.Subtract(DateTime.Now).ToString() & ";OK")
            While SD.Read()
                Dim ItemHappyHOur As New ItensHappyHour

                ItemHappyHOur.CodProdutoHappyHour = Convert.ToInt32(SD("CodProdutoHappyHour"))
                ItemHappyHOur.CodLoja = Convert.ToInt32(SD("CodLoja"))
                ItemHappyHOur.QtdOriginal = Convert.ToDecimal(SD("QtdOriginal"))
                ItemHappyHOur.QtdDisponivel = Convert.ToDecimal(SD("QtdDisponivel"))
                ' QtdEntregar starts equal to QtdDisponivel, so the grid first offers everything
                ' available. For example, with 3 available it shows 3, and if the user lowers it
                ' to 1, CarregaItensVendaHappyHour later reads 1.
                ItemHappyHOur.QtdEntregar = Convert.ToDecimal(SD("QtdDisponivel"))
                ItemHappyHOur.NomeProduto = Convert.ToString(SD("Nome Produto"))
                ItemHappyHOur.CodProdutoPai = Convert.ToInt32(SD("CodProdutoPai"))
                ' The main item's movement counter, which the item is written off against.
                ItemHappyHOur.ContadorUnico = Convert.ToString(SD("ContadorUnico"))
                ' Every row gets the same "+" and "-" text; nothing read from the database affects
                ' them.
                ItemHappyHOur.Mais = "+"
                ItemHappyHOur.Menos = "-"
                retListaItensHappyHour.Add(ItemHappyHOur)

            End While

            If CS.State = ConnectionState.Open Then
                CS.Close()
            End If

            Return retListaItensHappyHour

        Catch ex As Exception
            ComCLS.cErro.GravaLogErro(ex, , "Tempo:" & DateTime.Now.Subtract(DateTime.Now).ToString() & ";ERRO")
            If CS IsNot Nothing Then CS.Close()
            Return retListaItensHappyHour
        End Try
    End Function

    ''' <summary>
    ''' True when the table has at least one happy-hour item. It goes through CarregaItensHappyHour,
    ''' so each check also runs the zeroing procedure. If an exception reaches this Catch, the
    ''' function falls through and returns the default False.
    ''' </summary>
    Public Shared Function VerificaExibicaoTela(ByVal Mesa As String) As Boolean
        Try
            Dim Lista As IList(Of ItensHappyHour)
            Lista = CarregaItensHappyHour(Mesa)

            If Lista.Count > 0 Then
                Return True
            Else
                Return False
            End If
        Catch ex As Exception
            ComCLS.cErro.GravaLogErro(ex, , "Tempo:" & DateTime.Now.Subtract(DateTime.Now).ToString() & ";ERRO")
        End Try

    End Function

    ''' <summary>
    ''' Hands one write-off or entry to ItensHappyHour_AtualizaDisponivel, identified by product,
    ''' the parent and child movement counters and the table. The direction comes from
    ''' flgEntradaSaida, and the quantity is passed unchanged.
    ''' </summary>
    Public Shared Function BaixaItemHappyHour( _
                                                ByVal CodigoProduto As Double, _
                                                ByVal qtdDisponivel As Decimal, _
                                                ByVal flgEntradaSaida As Char, _
                                                ByVal ContadorUnicoPai As Integer, _
                                                ByVal ContadorUnicoFilho As Integer, _
                                                ByVal Mesa As Integer) As Boolean
        Dim CS As SqlConnection = Nothing
        Try

            CS = New SqlConnection(Config.ConexaoDados)
            Dim CMD As New SqlCommand

            CMD.CommandType = CommandType.StoredProcedure
            CMD.CommandText = "ItensHappyHour_AtualizaDisponivel"
            CMD.Parameters.AddWithValue("@CodigoProduto", CodigoProduto)
            CMD.Parameters.AddWithValue("@flgEntradaSaida", flgEntradaSaida)
            CMD.Parameters.AddWithValue("@Qtde", qtdDisponivel)
            CMD.Parameters.AddWithValue("@ContadorUnicoPai", ContadorUnicoPai)
            CMD.Parameters.AddWithValue("@ContadorUnicoFilho", ContadorUnicoFilho)
            CMD.Parameters.AddWithValue("@Mesa", Mesa)

            CMD.Connection = CS
            CS.Open()
            CMD.ExecuteNonQuery()
            CS.Close()

            Return True

        Catch ex As Exception
            ClasseFuncoesGerais.KeyBloqueado()
            ComCLS.cErro.GravaLogErro(ex, , "Tempo:" & DateTime.Now.Subtract(DateTime.Now).ToString() & ";ERRO")
            If CS IsNot Nothing Then CS.Close()
            Return False
        End Try

    End Function

    ''' <summary>
    ''' GridItens is late-bound: any object exposing DataRowCount and GetRowCellDisplayText(row,
    ''' column) works. Values are parsed from display text, so formatting applied by the grid
    ''' affects the conversions.
    ''' </summary>
    Public Shared Function CarregaItensVendaHappyHour(ByVal GridItens As Object) As List(Of ItensHappyHour)
        Dim listItensVendidosHappyHour As New List(Of ItensHappyHour)
        Try
            For J As Integer = 0 To GridItens.DataRowCount - 1
                ' Only rows with a positive QtdEntregar are kept; e.g. rows showing 2, 0 and 1
                ' produce a two-item list. A parse error stops the loop and returns the items
                ' gathered so far.
                If Convert.ToDecimal(GridItens.GetRowCellDisplayText(J, "QtdEntregar")) > 0 Then
                    Dim Item As New ItensHappyHour

                    Item.CodProdutoHappyHour = Convert.ToInt32(GridItens.GetRowCellDisplayText(J, "CodProdutoHappyHour"))
                    Item.QtdEntregar = Convert.ToDecimal(GridItens.GetRowCellDisplayText(J, "QtdEntregar"))
                    ' The display text is assigned straight to CodProdutoPai and relies on
                    ' implicit conversion to the property's type.
                    Item.CodProdutoPai = Convert.ToString(GridItens.GetRowCellDisplayText(J, "CodProdutoPai"))

                    listItensVendidosHappyHour.Add(Item)
                End If
            Next

            Return listItensVendidosHappyHour
        Catch ex As Exception
            ComCLS.cErro.GravaLogErro(ex, , "Tempo:" & DateTime.Now.Subtract(DateTime.Now).ToString() & ";ERRO")
            Return listItensVendidosHappyHour
        End Try


    End Function

    ''' <summary>
    ''' Returns the count produced by QuantidaProdutosHappyHourPorProdutoPai_Select for a parent,
    ''' child and store, or 0 on any error.
    ''' </summary>
    Public Shared Function RetornaQuantidadeDeProdutosHappyHourPorProdutoPai( _
                    ByRef codProduto As Double, _
                    ByRef codProdutoFilho As Double, _
                    ByRef codLoja As Integer) As Integer

        Dim cs As SqlConnection = Nothing
        Try
            Dim cmd As New SqlCommand()
            Dim qdt As Integer = 0

            cs = New SqlConnection(Config.ConexaoDados)

            cmd.Connection = cs
            cmd.CommandType = CommandType.StoredProcedure
            cmd.CommandText = "QuantidaProdutosHappyHourPorProdutoPai_Select"
            cmd.Parameters.AddWithValue("@CodProduto", codProduto)
            cmd.Parameters.AddWithValue("@CodProdutoFilho", codProdutoFilho)
            cmd.Parameters.AddWithValue("@CodLoja", codLoja)

            cs.Open()
            ' A missing scalar (Nothing) converts to 0, while DBNull throws and the Catch also
            ' returns 0.
            qdt = cmd.ExecuteScalar

            cs.Close()

            Return qdt

        Catch ex As Exception
            ComCLS.cErro.GravaLogErro(ex, , "Erro Ao Verificar Quantidade De Produtos Existentes - Motivo: " & ex.Message & " - Tempo:" & DateTime.Now.Subtract(DateTime.Now).ToString() & ";ERRO")
            If cs IsNot Nothing Then cs.Close()
            Return 0
        End Try
    End Function

    ''' <summary>
    ''' Runs Retorna_Tempo_Restante_HappyHour with the product code concatenated into the EXEC text.
    ''' It returns whatever DataSet RetornaConsulta leaves in DsRetorno, or Nothing when an
    ''' exception is caught.
    ''' </summary>
    Public Shared Function RetornaTempoRestanteHappyHour( _
                    ByRef codProduto As Double) As DataSet

        Try
            Dim Classe As New ClasseFuncoesGerais
            Dim Comando As String
            Dim DsRetorno As DataSet

            Comando = "EXEC Retorna_Tempo_Restante_HappyHour " & codProduto
            Classe.RetornaConsulta(DsRetorno, Config.ConexaoDados, Comando)

            Return DsRetorno

        Catch ex As Exception
            ComCLS.cErro.GravaLogErro(ex, , "Tempo:" & DateTime.Now.Subtract(DateTime.Now).ToString() & ";ERRO")
        End Try
    End Function

    ''' <summary>
    ''' Calls ItensHappyHour_ZeraQuantidade for one table; CarregaItensHappyHour depends on it
    ''' running before each read.
    ''' </summary>
    Public Shared Function ZerarQuantidadeItemHappyHour(ByVal Mesa As Long) As Boolean
        Dim CS As SqlConnection = Nothing
        Try
            CS = New SqlConnection(Config.ConexaoDados)
            Dim CMD As New SqlCommand

            CMD.CommandType = CommandType.StoredProcedure
            CMD.CommandText = "ItensHappyHour_ZeraQuantidade"
            CMD.Parameters.AddWithValue("@Mesa", Mesa)
            CMD.Connection = CS
            CS.Open()
            CMD.ExecuteNonQuery()
            CS.Close()

            Return True
        Catch ex As Exception
            ComCLS.cErro.GravaLogErro(ex, , "Tempo:" & DateTime.Now.Subtract(DateTime.Now).ToString() & ";ERRO")
            If CS IsNot Nothing Then CS.Close()
            Return False
        End Try
    End Function

    ''' <summary>
    ''' True when the query returns at least one ProdutoHappyHour row for the product. With Mesa = 0
    ''' only the product is checked. Otherwise the joined movement row must also belong to that
    ''' table and counter and have CodProdutoPai null or zero.
    ''' </summary>
    Public Shared Function VerificaProdutoHappyHour(ByVal codProduto As Double, Optional ByVal Mesa As Double = 0, Optional ByVal ContadorInteiro As Integer = 0) As Boolean
        Dim ComandoSQLScalar As String = "SELECT i.CodProdutoPai FROM ProdutoHappyHour i LEFT JOIN Movimentação m ON i.CodProdutoPai = m.[Código Produto]"
        ComandoSQLScalar &= "WHERE I.CodProdutoPai = " & codProduto.ToString
        If Mesa <> 0 Then
            ComandoSQLScalar &= " AND ISNULL(M.CodProdutoPai,0) = 0 AND M.Mesa = " & Mesa
            ComandoSQLScalar &= " AND M.[Contador Inteiros] = " & ContadorInteiro
        End If

        Dim DsRetorno As DataSet
        Try

            ' Uses the shared ComCLS rather than a new helper; any exception, including a failed
            ' query, returns False.
            ComCLS.RetornaConsulta(DsRetorno, Config.ConexaoDados, ComandoSQLScalar)

            If DsRetorno.Tables(0).Rows.Count > 0 Then
                Return True
            Else
                Return False
            End If
        Catch ex As Exception
            ClasseFuncoesGerais.KeyBloqueado()
            ComCLS.cErro.GravaLogErro(ex, , "Tempo:" & DateTime.Now.Subtract(DateTime.Now).ToString() & ";ERRO")
            Return False
        End Try
    End Function

    ''' <summary>
    ''' There is no As clause, so the return type is Object. It returns QueryExecuteBD's result, or
    ''' False on error, and updates every rule row of that parent regardless of child or store.
    ''' </summary>
    Public Shared Function AtualizarFlagSomenteUmProduto(ByVal SomenteUmProduto As Boolean, ByVal CodProdutoPai As Integer)
        Try

            Dim ClasseFuncoesGerais As New ClasseFuncoesGerais
            Dim Comando As String = ""

            ' C_boolCampo formats the Boolean for the SQL text; CodProdutoPai is inserted as a
            ' plain integer.
            Comando = String.Format("UPDATE ProdutoHappyHour SET SomenteUmProduto = {0} WHERE CodProdutoPai = {1}", _
                                    Util.Conversoes.Converters.C_boolCampo(SomenteUmProduto), CodProdutoPai)

            Return BancoDados.Util.DBUtil.QueryExecuteBD(Configuracoes.Config.ConexaoDados, Comando)

        Catch ex As Exception
            ComCLS.cErro.GravaLogErro(ex, , "Tempo:" & DateTime.Now.Subtract(DateTime.Now).ToString() & ";ERRO")
            Return False
        End Try
    End Function

    ''' <summary>
    ''' True when a movement row of this table is linked to an ItensHappyHour row for the given
    ''' store and happy-hour product, matched via CONTADORPRODUTOS = [CONTADOR UNICO]. Because of
    ''' ISNULL(...,0), passing "0" matches items with no happy-hour code.
    ''' </summary>
    Public Shared Function VerificaProdutoHappyHourFilho(ByRef codProduto As String, ByRef mesa As String, ByRef loja As String) As Boolean
        Dim ComandoSQLScalar As String = "SELECT [nome produto] FROM MOVIMENTAÇÃO M INNER JOIN ITENSHAPPYHOUR I ON I.CONTADORPRODUTOS = M.[CONTADOR UNICO] "
        ComandoSQLScalar &= " WHERE M.MESA = @Mesa"
        ComandoSQLScalar &= " AND CODLOJA = @Loja"
        ComandoSQLScalar &= " AND ISNULL(CODPRODUTOHAPPYHOUR,0) = @CodProduto"

        Dim DsRetorno As New DataSet
        Try

            Dim CS As New SqlConnection(Config.ConexaoDados)
            Dim CMD As New SqlCommand(ComandoSQLScalar, CS)
            CMD.Parameters.AddWithValue("@Mesa", mesa)
            CMD.Parameters.AddWithValue("@Loja", loja)
            CMD.Parameters.AddWithValue("@CodProduto", codProduto)
            ' The adapter opens and closes the connection itself during Fill, which is why no
            ' explicit Open or Close appears here.
            Dim DA As New SqlDataAdapter(CMD)
            DA.Fill(DsRetorno)

            If DsRetorno.Tables(0).Rows.Count > 0 Then
                Return True
            Else
                Return False
            End If
        Catch ex As Exception
            ClasseFuncoesGerais.KeyBloqueado()
            ComCLS.cErro.GravaLogErro(ex, , "Tempo:" & DateTime.Now.Subtract(DateTime.Now).ToString() & ";ERRO")
            Return False
        End Try
    End Function

End Class
End Namespace
