' Keeps per-sector sale prices in SetoresPreco, one row per store, stock item and sector.
' SetorPrecoTO is the row object and ListOfGridRowsSetorPreco its list. DalSetoresPreco builds SQL
' text, runs it through ClasseFuncoesGerais, and logs errors through claErro instead of throwing
' them. The three-argument BuscaPreco calls the two-argument one to load every sector's price for
' the item, then picks one sector in memory.
Imports ClassesSelleRioNet.Configuracoes.Config
Imports Util.Conversoes.Converters

Namespace ClassesMisterChefNet
Public Class claSetoresPreco

    Public Class DalSetoresPreco

        ''' <summary>
        ''' Inserts one price row. The three keys are numeric and go in unquoted, while the price
        ''' passes through C_numCampo rather than being appended directly. On an exception it logs
        ''' the error and returns False, the Boolean default.
        ''' </summary>
        Public Function Gravar(ByVal objSetor As SetorPrecoTO) As Boolean

            Dim objErro As claErro = Nothing

            Try
                Dim sbSQL As New System.Text.StringBuilder

                sbSQL.Append("INSERT INTO [SetoresPreco] (")
                sbSQL.Append("[CodigoLoja],")
                sbSQL.Append("[CodigoEstoque],")
                sbSQL.Append("[CodigoSetor],")
                sbSQL.Append("[PrecoVenda]")

                sbSQL.Append(") VALUES (")
                sbSQL.Append(objSetor.codigoLoja & ",")
                sbSQL.Append(objSetor.codigoEstoque & ",")
                sbSQL.Append(objSetor.codigoSetor & ",")
                sbSQL.Append(C_numCampo(objSetor.precoVenda.ToString, False))

                sbSQL.Append(");")

                Return ClasseFuncoesGerais.InserirAtualizaRegistro(ConexaoDados, sbSQL.ToString, TemWEB)

            Catch objException As Exception

                objErro = New claErro

                objErro.GravaLogErro(objException, Me, "", True)

            End Try

        End Function

        ''' <summary>
        ''' Deletes the row matching all three keys; precoVenda and nomeSetor are ignored. On an
        ''' exception it returns False after logging.
        ''' </summary>
        Public Function Excluir(ByVal objSetor As SetorPrecoTO) As Boolean

            Dim objErro As claErro = Nothing

            Try
                Dim sbSQL As New System.Text.StringBuilder

                sbSQL.Append("DELETE FROM [SetoresPreco]")
                sbSQL.Append(" WHERE [CodigoLoja] = " & objSetor.codigoLoja)
                sbSQL.Append(" AND [CodigoEstoque] = " & objSetor.codigoEstoque)
                sbSQL.Append(" AND [CodigoSetor] = " & objSetor.codigoSetor)


                Return ClasseFuncoesGerais.InserirAtualizaRegistro(ConexaoDados, sbSQL.ToString, TemWEB)

            Catch objException As Exception

                objErro = New claErro

                objErro.GravaLogErro(objException, Me, "", True)

            End Try

        End Function

        ''' <summary>
        ''' Joins SetoresPreco to SetoresVenda on CodigoSetor = ID so each price carries its sector
        ''' name. Only store and item filter the rows, so one row comes back per priced sector. On
        ''' an exception it logs the error and returns the list built so far, possibly empty.
        ''' </summary>
        Public Function BuscaPreco(ByVal idLoja As Integer, ByVal idEstoque As Long) As ListOfGridRowsSetorPreco

            ''''Responsável por retornar os preços de venda de cada setor.

            Dim objListOfGridRowsSetorPreco As New ListOfGridRowsSetorPreco
            Dim rsTemp As DataSet
            Dim strSql = ""

            Dim objFuncoesGerais As New ClasseFuncoesGerais

            Try

                strSql = "SELECT P.*, V.Setor FROM SetoresPreco P, SetoresVenda V"
                strSql &= " WHERE P.CodigoSetor = V.ID"
                strSql &= " AND CodigoLoja = " & idLoja & " AND CodigoEstoque = " & idEstoque

                rsTemp = objFuncoesGerais.RetornaDataSet(ConexaoDados, strSql, TemWEB, True)

                For Each drwLinha As DataRow In rsTemp.Tables(0).Rows

                    Dim objSetor As New SetorPrecoTO

                    With objSetor

                        .codigoLoja = CInt(drwLinha("CodigoLoja"))
                        .codigoEstoque = Convert.ToInt64(drwLinha("CodigoEstoque"))
                        .codigoSetor = CInt(drwLinha("CodigoSetor"))
                        .precoVenda = CDec(drwLinha("PrecoVenda"))
                        .nomeSetor = drwLinha("Setor").ToString
                    End With

                    objListOfGridRowsSetorPreco.Add(objSetor)

                Next drwLinha

            Catch ex As Exception
                objFuncoesGerais.cErro.GravaLogErro(ex, Me, "", True)
            End Try

            objFuncoesGerais = Nothing

            Return objListOfGridRowsSetorPreco

        End Function

        ''' <summary>
        ''' Picks one sector's price, e.g. idSetor 3 against rows for sectors 1 and 3 returns the
        ''' sector 3 row. Nothing means that sector has no price for the store and item, or an error
        ''' was logged.
        ''' </summary>
        Public Function BuscaPreco(ByVal idLoja As Integer, ByVal idEstoque As Long, ByVal idSetor As Integer) As SetorPrecoTO

            Try
                Dim listOfGridRows As ListOfGridRowsSetorPreco = BuscaPreco(idLoja, idEstoque)
                Dim objSetor As SetorPrecoTO = Nothing
                If listOfGridRows.Count > 0 Then
                    objSetor = listOfGridRows.Find(Function(s) s.codigoSetor = idSetor)
                End If
                Return objSetor
            Catch ex As Exception
                Dim objErro As New claErro
                objErro.GravaLogErro(ex, Me, "", True)
                Return Nothing
            End Try

        End Function

    End Class

End Class

    ''' <summary>
    ''' One SetoresPreco row plus the sector name that BuscaPreco gets from its join.
    ''' </summary>
    Public Class SetorPrecoTO
        Public Property codigoLoja As Integer

        Public Property codigoEstoque As Long

        Public Property codigoSetor As Integer

        ''' <summary>
        ''' Read with CDec in BuscaPreco and written through C_numCampo in Gravar.
        ''' </summary>
        Public Property precoVenda As Decimal
        ''''Atributo que forma o Scalar que será exibido nos Setores.
        ''''Ex: Bebidas [R$ 15,00]

        Public Property nomeSetor As String
        ''''Nome do setor que posteriormente será concatenado ao preço de venda.

        Public Property porcentagem As Decimal
        ''''Define o percentual de taxa de serviço.

    End Class

    ''' <summary>
    ''' List returned by the two-argument BuscaPreco.
    ''' </summary>
    Public Class ListOfGridRowsSetorPreco
        Inherits List(Of SetorPrecoTO)
    End Class

End Namespace
