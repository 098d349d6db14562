' Builds two reports as text and sends them to ImprimeRelatorioGerencialECF for printing, and
' records consumer identification on Daruma models. StampEmAbertoECF reads still-open orders for
' tables, pending counter sales and deliveries, then prints two sections: a list of open accounts,
' followed by each account's items. TabelaEstoqueOnLineFiscal rebuilds the local [Visualiza
' Produtos Vendidos] table from stock, from each reachable register and from Movimentação. It then
' reads that table back and either writes it to a text file or prints it. ConsumidorIdentificaECF
' reports Daruma errors and replies through the shared RetornoErro and RetornoTexto fields.
Imports System.Data.SqlClient

Imports Util.Conversoes.Converters

Imports ClassesMisterChefNet
Imports ClassesMisterChefNet.Configuracoes
Imports ClassesMisterChefNet.BancoDados.Util

Partial Public Class ClassesFiscais

    ''' <summary>
    ''' Returns True only when the query, the print call and ComCLS.ZeraConsulta all succeed. The
    ''' report text is built in str2 using 41-column lines, which is the width of the separator
    ''' rows. The query is built from constant text only, so the parameters are used only for the
    ''' print call.
    ''' </summary>
    Public Function StampEmAbertoECF(ByVal StringConexao As String,
                                     ByVal ModeloECF As String, ByVal UF As String,
                                     ByVal SerieECF As String, ByVal ConnL As String, ByVal DayECF As String, ByVal NumeroCaixa As String, ByVal itemLoja As String, ByVal NumeroECF As String) As Boolean

        Dim cont As Integer
        ' TipoMov and mEsa hold the key of the last group printed. A new group starts when either
        ' value changes from one row to the next.
        Dim TipoMov As Integer
        Dim mEsa As String
        Dim str2 As String
        Dim ds As DataSet
        Dim s As String
        ' Holds the header prefix chosen from Tipo for the current group in the consumption
        ' section.
        Dim str_Cabecalho As String

        Try

            cont = 0
            ds = New DataSet
            str2 = ""
            str_Cabecalho = ""
            '******************************************************************************************
            '11-09-2014 - Novo modelo de agrupamento por tipo de pedido, mesa/conta de cliente, cupom balcão, entrega, assim o relatorio fica mais organizado
            s = "SELECT "
            ' The outer SELECT only re-orders the derived table TP. TP joins three branches with
            ' UNION ALL, and each branch tags its rows with a Tipo of 1, 2 or 3.
            s += "   Tp.[Tipo],  "
            s += "   TP.[mEsa],   "
            s += "   TP.[Primeiro Pedido],   "
            s += "   TP.[código produto],"
            s += "   TP.[nome produto],"
            s += "   TP.[quantidade],"
            s += "   TP.[Preço],"
            s += "   TP.[preço total]"
            s += " FROM    ( "
            s += "SELECT "
            ' Branch 1 covers table or customer-account orders: one row per table and product,
            ' with quantities summed across all of that table's order lines.
            s += "	Cast('1' as int) 'Tipo',"
            ' The value is cast to NUMERIC(18) before NVARCHAR, so a table number becomes a
            ' whole-number string. Because the key is text, ordering by it puts table 10 before
            ' table 9.
            s += "    Cast(Cast(O.[mEsa] AS NUMERIC(18)) AS NVARCHAR(20)) 'mEsa',  "
            s += "    MIN(O.[Data/Hora]) as [Primeiro Pedido],"
            s += "    [código produto],"
            s += "    [nome produto],"
            s += "    SUM([quantidade]) [quantidade],"
            ' Price is not in this branch's GROUP BY, so MAX picks one price when a product was
            ' sold at several prices. The total still multiplies each line by its own price.
            s += "    max([preço]) [preço],    "
            s += "    SUM([preço] * [quantidade]) as [preço total]"
            s += "FROM "
            s += "    [Movimentação] O "
            s += "WHERE "
            ' All three branches require Encerrado = 1, a non-null product code and Gerado = 0.
            ' This branch also needs a positive mEsa.
            s += "    O.[mEsa] > 0 AND O.[Encerrado] = 1 AND O.[Código Produto] IS NOT NULL AND O.[Gerado] = 0"
            s += "GROUP BY "
            s += "    O.[mEsa]  , [código produto], [nome produto]"
            s += " UNION ALL "
            s += " SELECT "
            ' Branch 2 covers pending counter sales that carry a non-empty pending name.
            s += "	Cast('2' as int) 'Tipo',"
            ' The key is the counter coupon number, a hyphen, and the pending name. Under SQL
            ' Server's default null concatenation, a NULL coupon number makes the whole key NULL,
            ' and both loops below skip such rows.
            s += "	Cast(o.[Nº Cupom Balcão] as Nvarchar(10)) +  Cast('-' as Nvarchar(1)) + o.[Nome Balcão Pendente] 'mEsa', "
            s += "	MIN(O.[Data/Hora]) as [Primeiro Pedido], "
            s += "	[código produto],"
            s += "    [nome produto],"
            s += "    SUM([quantidade]) [quantidade],"
            s += "    [preço],"
            s += "    SUM([preço] * [quantidade]) as [preço total]"
            s += " FROM "
            s += "	[Movimentação] O "
            s += " WHERE "
            s += "	(O.[Nome Balcão Pendente] Is not Null AND O.[Nome Balcão Pendente]<>'') AND O.[Encerrado] = 1 AND O.[Código Produto] IS NOT NULL AND O.[Gerado] = 0 "
            s += " GROUP BY"
            ' Unlike branch 1, this GROUP BY also includes quantidade and Preço. Two lines of the
            ' same product with quantities 1 and 2 therefore stay as two report lines rather than
            ' one line with quantity 3.
            s += "	Cast(o.[Nº Cupom Balcão] as Nvarchar(10)) +  Cast('-' as Nvarchar(1)) + o.[Nome Balcão Pendente] , [código produto], [nome produto], [quantidade], [Preço]"
            s += " UNION ALL"
            s += " SELECT "
            ' Branch 3 covers deliveries, keyed by delivery coupon number, a hyphen, and telefone.
            s += "	Cast('3' as int) 'Tipo',"
            s += "	Cast(o.[Nº Cupom entrega] as Nvarchar(10)) +  Cast('-' as Nvarchar(1)) + o.[telefone] 'mEsa', "
            s += "	MIN(O.[Data/Hora]) as [Primeiro Pedido], "
            s += "	[código produto],"
            s += "    [nome produto],"
            s += "    SUM([quantidade]) [quantidade],"
            s += "    [preço],"
            s += "    SUM([preço] * [quantidade]) as [preço total]"
            s += " FROM "
            s += "	[Movimentação] O "
            s += " WHERE "
            ' A delivery row qualifies only when Situação contains ENTREGA and both COO and Nº NFD
            ' are null or empty.
            s += "	O.[Situação] LIKE '%ENTREGA%' AND O.[Encerrado] = 1 AND O.[Código Produto] IS NOT NULL AND O.[Gerado] = 0 AND (([COO] is null or [COO] = '') AND ([Nº NFD] is null or [Nº NFD] = ''))"
            s += " GROUP BY "
            s += "	Cast(o.[Nº Cupom entrega] as Nvarchar(10)) +  Cast('-' as Nvarchar(1)) + o.[telefone] , [código produto], [nome produto], [quantidade], [Preço]"
            s += " ) AS TP"
            ' The sort keeps each Tipo section together and each account's rows adjacent. The
            ' group-change tests in both loops depend on that adjacency.
            s += " Order by "
            s += "   Tp.[Tipo], "
            s += "   TP.[mEsa]"

            ' The rows land in ds.Tables(0). A failed query stops the method before anything is
            ' printed.
            If ComCLS.RetornaConsulta(ds, StringConexao, s, False, True) = False Then
                Return False
            End If

            'Inicio do Relatório Mesas em Aberto
            str2 += Space(1) + vbNewLine
            str2 += "MESA(S)/CONTA(S) DE CLIENTE(S) EM ABERTO" & vbNewLine
            str2 += Space(1) + vbNewLine
            str2 += "=========================================" & vbNewLine
            str2 += (C_fixoCampo("Mesa/Conta de Cliente", 23, 1)) + Space(2)
            str2 += "Data/Hr Abertura" & vbNewLine
            str2 += "=========================================" & vbNewLine
            ' With no open rows, the report prints a single no-movement line and skips both
            ' sections.
            If ds.Tables(0).Rows.Count = 0 Then
                str2 += Space(6) + "*** SEM MOVIMENTO ABERTO ***"
                str2 += Space(6) + vbNewLine
            Else
                ' First section: one line per account. The rows come in sorted order, so only the
                ' first row of each mEsa/Tipo run is printed.
                For cont = 0 To ds.Tables(0).Rows.Count - 1
                    If Not IsDBNull(ds.Tables(0).Rows(cont)("mEsa")) Then
                        ' On the first row, mEsa is Nothing, and VB string comparison treats it as
                        ' an empty string, so the first account always prints. Comparing Tipo as
                        ' well separates accounts from different branches whose key text happens
                        ' to be equal.
                        If mEsa <> ds.Tables(0).Rows(cont)("mEsa") Or TipoMov <> ds.Tables(0).Rows(cont)("Tipo") Then
                            mEsa = ds.Tables(0).Rows(cont)("mEsa")
                            TipoMov = ds.Tables(0).Rows(cont)("Tipo")
                            str2 += (C_fixoCampo(ds.Tables(0).Rows(cont)("mEsa"), 23, 1)) + Space(2)
                            ' The date shown is that row's Primeiro Pedido, which is the earliest
                            ' order time for that product within the account.
                            str2 += Format(ds.Tables(0).Rows(cont)("Primeiro Pedido"), "dd/MM/yyyy HH:mm") & vbNewLine
                        End If
                    End If
                Next
                str2 += "=========================================" & vbNewLine
                str2 += "     CONTROLE DE CONSUMOS " & vbNewLine
                ' The first loop ends holding the last account's key. Without this reset, a report
                ' with only one account would skip that account's header in the second section.
                mEsa = ""
                TipoMov = 0
                For cont = 0 To ds.Tables(0).Rows.Count - 1
                    If Not IsDBNull(ds.Tables(0).Rows(cont)("mEsa")) Then
                        If mEsa <> ds.Tables(0).Rows(cont)("mEsa").ToString Or TipoMov <> ds.Tables(0).Rows(cont)("Tipo") Then
                            TipoMov = ds.Tables(0).Rows(cont)("Tipo")
                            ' Only Tipo values 1, 2 and 3 come from the query. Any other value
                            ' would keep the previous header text.
                            If TipoMov = 1 Then
                                str_Cabecalho = "Mesa/Conta de Cliente: "
                            ElseIf TipoMov = 2 Then
                                str_Cabecalho = "Balcao Pendente: "
                            ElseIf TipoMov = 3 Then
                                str_Cabecalho = "Entrega p/ Cliente: "
                            End If
                            mEsa = ds.Tables(0).Rows(cont)("mEsa").ToString
                            str2 += "=========================================" & vbNewLine
                            str2 += str_Cabecalho & mEsa & vbNewLine
                            str2 += "=========================================" & vbNewLine
                            str2 += "PRODUTO        QTDE VALOR UN.       VALOR" & vbNewLine
                        End If
                        ' The column widths 15, 4, 1, 9 and 12 add up to 41, which matches the
                        ' "PRODUTO QTDE VALOR UN. VALOR" header above.
                        str2 += (C_fixoCampo(ds.Tables(0).Rows(cont)("nome produto"), 15, 1))
                        str2 += C_fixoCampo(ds.Tables(0).Rows(cont)("quantidade"), 4, 3) + Space(1)
                        ' Both money columns go through ComCLS.C_moneyCampo first and are then
                        ' fitted to their width.
                        str2 += C_fixoCampo(ComCLS.C_moneyCampo(ds.Tables(0).Rows(cont)("preço")), 9, 3)
                        str2 += C_fixoCampo(ComCLS.C_moneyCampo(ds.Tables(0).Rows(cont)("preço total")), 12, 3)
                        str2 += vbNewLine
                    End If
                Next
            End If
            'FINAL DO RELATORIO DE MESAS EM ABERTO
            str2 += "=========================================" & vbNewLine

            'Inicio de impressão do relatório gerencial
            If Not ImprimeRelatorioGerencialECF(ModeloECF, ClassesEpson.Meio(str2, 1, Len(str2) - 2), "MESAS EM ABERTO", UF, True, SerieECF, ConnL, DayECF, NumeroCaixa, itemLoja, NumeroECF, True, False, True, "") Then
                ' A failed print returns False before the DataSet is released. The text sent is
                ' str2 passed through ClassesEpson.Meio with a length two less than its full size,
                ' which is the size of the vbNewLine that always ends str2.
                Return False
            End If

            ' Releasing the query DataSet is also part of success; if it fails, the method returns
            ' False.
            If Not ComCLS.ZeraConsulta(ds) Then
                Return False
            End If

            Return True
            '******************************************************************************************
        Catch ex As Exception
            ' After logging the error, control leaves the function without a Return, so the result
            ' is the Boolean default, False.
            ComCLS.cErro.GravaLogErro(ex, Me, "", True)
        End Try

    End Function

    ''' <summary>
    ''' Rebuilds [Visualiza Produtos Vendidos] in the local database, with each step's SQL written
    ''' to the log when logOn is set. The steps are a clear, then inserts from stock, from every
    ''' reachable register's [Produto Local], and from remote Movimentação. The table is then read
    ''' back and either saved as a text file (arqTexto) or printed through
    ''' ImprimeRelatorioGerencialECF.
    ''' </summary>
    Public Function TabelaEstoqueOnLineFiscal(ByVal ConnL As String, ByVal ConnR As String, ByVal arzLoja As String, ByVal arqTexto As Boolean, ModeloECF As String, UF As String, comTempECF As Boolean, SerieECF As String, ConfigDiaECF As String, NumeroECF As String, arzCaixa As String) As Boolean

        Dim dsTabelaEstoque As DataSet

        Dim Num As Integer
        Dim str2 As String
        Dim strLin As String

        Dim ContRegs As Integer

        Try

            If logOn Then
                logFile("TabelaEstoqueOnLineFiscal", True, "Execute VisualizaProdutosLimpa")
            End If

            ' The clear must run first, because every later step only inserts into the table. If
            ' it fails, nothing else runs.
            If Not ClasseFuncoesGerais.InserirAtualizaRegistro(ConnL, "Execute VisualizaProdutosLimpa", False) Then
                Return False
            End If

            'FUNCAO PARA LIMPAR A TABELA "Visualiza Produtos Vendidos NA LOCAL
            'SEMPRE ANTES DE INSERIR NOVOS REGISTROS DA TABELA ESTOQUE
            Dim daL As SqlDataReader
            Using cnnL As New SqlConnection(ConnL)

                ' Stock rows are inserted with quantity 0, so every product shown on the menu for
                ' this store appears even when nothing was sold. Products flagged [Não Exibir no
                ' Cardápio] are left out here.
                Dim strL As String = "INSERT INTO [" & Config.ServidorDadosLocal & "].[" & Config.BancoDadosLocal & "].dbo.[Visualiza Produtos Vendidos] ([Código Produto], [Nome Produto], [Preço Venda], [Tributo], [Imposto], [Quantidade]) "
                strL += "SELECT [Código Produto], [Nome Produto], [Preço Venda], [Tributo], [Imposto], 0 'Quantidade' "
                strL += "FROM [" & Config.ServidorDados & "].[" & Config.BancoDados & "].dbo.[Estoque] "
                ' The store is passed as the @Loja parameter, while the server and database names
                ' come from Config and are concatenated into the text.
                strL += "WHERE [Não Exibir no Cardápio] = 0 AND Loja = @Loja"
                strL += " ORDER BY [Código Produto]"

                If logOn Then
                    logFile("TabelaEstoqueOnLineFiscal", True, strL)
                End If

                Dim cmdL As New SqlCommand(strL, cnnL)
                cmdL.Parameters.AddWithValue("@Loja", arzLoja)

                cnnL.Open()

                ' Executing the command is what runs the INSERT ... SELECT. The connection is then
                ' closed inside the Using block.
                daL = cmdL.ExecuteReader
                cnnL.Close()
            End Using

            Dim cnn As New SqlConnection(ConnR)
            If logOn Then
                logFile("TabelaEstoqueOnLineFiscal", True, "Execute CaixasemUso_Select")
            End If
            ' Each row returned by CaixasemUso_Select is read through column 0, which is used
            ' below as a linked-server name.
            Dim cmdCX As New SqlCommand("Execute CaixasemUso_Select", cnn)

            Dim rd As SqlDataReader

            cnn.Open()

            rd = cmdCX.ExecuteReader()
            Try

                While rd.Read()
                    ' A register is queried only if ComCLS.ConexaoRemotaPC accepts it and
                    ' LinkedServer.linkedRemotoValida confirms its link. Otherwise it is skipped
                    ' silently, and the loop moves to the next one.
                    If ComCLS.ConexaoRemotaPC(rd(0)) = True Then
                        If LinkedServer.linkedRemotoValida(rd(0), Config.ConexaoDados) Then
                            Dim daLVP As SqlDataReader
                            Dim cnnLVP As New SqlConnection(ConnL)

                            'FUNCAO PARA INSERIR OS ITENS DOS CUPONS EM ABERTO NO PONTO DE VENDA,
                            'JA SOMANDO AS QUANTIDADES VENDIDAS, CASO TENHA MAIS DE 1 MESMO ITEM

                            Dim strLVP As String = "INSERT INTO [" & Config.ServidorDadosLocal & "].[" & Config.BancoDadosLocal & "].dbo.[Visualiza Produtos Vendidos] ([Código Produto], [Nome Produto], [Preço Venda], [Tributo], [Imposto], [Quantidade]) "
                            strLVP += "SELECT [Código Produto], [Nome Produto], [Preço], [Tributo], [Imposto], SUM([Quantidade]) 'Quantidade' "
                            ' The register name from rd(0) is placed in the four-part name, so
                            ' each reachable register contributes its open-coupon items.
                            ' Quantities are summed per product, price, Tributo and Imposto.
                            strLVP += "FROM [" & rd(0) & "].[" & Config.BancoDadosLocal & "].dbo.[Produto Local] "
                            strLVP += "GROUP BY [Código Produto], [Nome Produto], [Preço], [Tributo], [Imposto] "
                            strLVP += "ORDER BY [Código Produto]"

                            If logOn Then
                                logFile("TabelaEstoqueOnLineFiscal", True, strLVP)
                            End If

                            Dim cmdLVP As New SqlCommand(strLVP, cnnLVP)

                            cnnLVP.Open()

                            daLVP = cmdLVP.ExecuteReader
                            cnnLVP.Close()
                        End If
                    End If
                End While

            Finally
                ' The Finally closes the register list and its connection even if an insert
                ' throws. The exception then reaches the outer Catch.
                rd.Close()
                cnn.Close()
            End Try

            Dim daR As SqlDataReader
            Dim cnnR As New SqlConnection(ConnL)

            'FUNCAO PARA INSERIR OS ITENS QUE FORAM VENDIDOS NO DIA NA LOJA
            'MAS QUE AINDA NAO FORAM "CARREGADOS" NA TABELA "Visualiza Produtos Vendidos" NA LOCAL

            Dim strR As String = "INSERT INTO [" & Config.ServidorDadosLocal & "].[" & Config.BancoDadosLocal & "].dbo.[Visualiza Produtos Vendidos] ([Código Produto], [Nome Produto], [Preço Venda], [Tributo], [Imposto], [Quantidade]) "
            ' This step adds the day's sales from Movimentação with no filter, so the same product
            ' can appear in several rows from different sources.
            strR += "SELECT [Código Produto], [Nome Produto], [Preço], [Tributo], [Imposto], SUM([Quantidade]) 'Quantidade' "
            strR += "FROM [" & Config.ServidorDados & "].[" & Config.BancoDados & "].dbo.[Movimentação] "
            strR += "GROUP BY [Código Produto], [Nome Produto], [Preço], [Tributo], [Imposto] "
            strR += "ORDER BY [Código Produto]"

            If logOn Then
                logFile("TabelaEstoqueOnLineFiscal", True, strR)
            End If

            Dim cmdR As New SqlCommand(strR, cnnR)

            cnnR.Open()

            daR = cmdR.ExecuteReader
            cnnR.Close()

            'reforço na chamada para pegar todos os itens não exibidos nos cardápios, caso exista item que foi
            'desabilitado, nao aparecerá caso vendido exceto nos cupons abertos

            If logOn Then
                logFile("TabelaEstoqueOnLineFiscal", True, "Execute Visualiza_Produtos_Select 0," & arzLoja)
            End If
            dsTabelaEstoque = New DataSet
            ' Visualiza_Produtos_Select receives 0 and the store appended to the command text. Its
            ' result, in Tables(0), supplies the columns used below: Código Produto, Nome Produto,
            ' Preço Venda, Tributo, Imposto and Estoque.
            dsTabelaEstoque = ComCLS.CarregaGridTotal(ConnL, "Execute Visualiza_Produtos_Select 0," & arzLoja, False)

            ' With arqTexto set, the method writes the file and returns without printing anything.
            If arqTexto = True Then

                ContRegs = 0

                ' Each data line uses fields of widths 13, 32, 13, 13, 13 and 13, separated by
                ' single spaces. NULL values become blank or FormataPreco("") text of the same
                ' width, so the columns stay aligned.
                strLin += "Codigo        Produto                                  Preco       Tributo       Imposto       Estoque" + vbNewLine
                strLin += "======        =======                                  =====       =======       =======       =======" + vbNewLine + vbNewLine

                For ContRegs = 0 To dsTabelaEstoque.Tables(0).Rows.Count - 1

                    If IsDBNull(dsTabelaEstoque.Tables(0).Rows(ContRegs)("Código Produto")) Then
                        strLin += C_fixoCampo("", 13, 1) + Space(1)
                    Else
                        strLin += C_fixoCampo(dsTabelaEstoque.Tables(0).Rows(ContRegs)("Código Produto"), 13, 1) + Space(1)
                    End If

                    If IsDBNull(dsTabelaEstoque.Tables(0).Rows(ContRegs)("Nome Produto")) Then
                        strLin += C_fixoCampo("", 32, 1) + Space(1)
                    Else
                        strLin += C_fixoCampo(dsTabelaEstoque.Tables(0).Rows(ContRegs)("Nome Produto"), 32, 1) + Space(1)
                    End If

                    If IsDBNull(dsTabelaEstoque.Tables(0).Rows(ContRegs)("Preço Venda")) Then
                        strLin += C_fixoCampo(ComCLS.FormataPreco(""), 13, 3) + Space(1)
                    Else
                        strLin += C_fixoCampo(ComCLS.FormataPreco(dsTabelaEstoque.Tables(0).Rows(ContRegs)("Preço Venda")), 13, 3) + Space(1)
                    End If

                    If IsDBNull(dsTabelaEstoque.Tables(0).Rows(ContRegs)("Tributo")) Then
                        strLin += C_fixoCampo("", 13, 3) + Space(1)
                    Else
                        strLin += C_fixoCampo((dsTabelaEstoque.Tables(0).Rows(ContRegs)("Tributo")), 13, 3) + Space(1)
                    End If

                    If IsDBNull(dsTabelaEstoque.Tables(0).Rows(ContRegs)("Imposto")) Then
                        strLin += C_fixoCampo(ComCLS.FormataPreco(""), 13, 3) + Space(1)
                    Else
                        strLin += C_fixoCampo(ComCLS.FormataPreco(dsTabelaEstoque.Tables(0).Rows(ContRegs)("Imposto")), 13, 3) + Space(1)
                    End If

                    If IsDBNull(dsTabelaEstoque.Tables(0).Rows(ContRegs)("Estoque")) Then
                        strLin += C_fixoCampo(ComCLS.FormataPreco(""), 13, 3) + vbNewLine
                    Else
                        strLin += C_fixoCampo(ComCLS.FormataPreco(dsTabelaEstoque.Tables(0).Rows(ContRegs)("Estoque")), 13, 3) + vbNewLine
                    End If

                Next

                ' The result is whatever WriteFileIO returns for this fixed path.
                If ComCLS.WriteFileIO("C:\Ms\Misterchefnet\TabelaEstoque.txt", strLin, True) = True Then
                    Return True
                Else
                    Return False
                End If
            Else

                ' The printed list uses 40-column lines. With a one-character Tributo, a row is
                ' 22+2+8+1+1+6 = 40 characters.
                Num = 0

                str2 += Space(1) + vbNewLine
                str2 += "========================================" & vbNewLine
                str2 += "     LISTAGEM DE PRODUTOS E ESTOQUE     " & vbNewLine
                str2 += "========================================" & vbNewLine
                str2 += "CODIGO/DESCRICAO         ESTOQUE      ST" & vbNewLine
                str2 += "========================================" & vbNewLine
                str2 += Space(1) + vbNewLine
                For Num = 0 To dsTabelaEstoque.Tables(0).Rows.Count - 1
                    ' The label is the code and name joined by a space, or whichever one is not
                    ' NULL, cut or padded to 22 characters.
                    If IsDBNull(dsTabelaEstoque.Tables(0).Rows(Num)("Código Produto")) And IsDBNull(dsTabelaEstoque.Tables(0).Rows(Num)("Nome Produto")) Then
                        str2 += C_fixoCampo("", 22, 1) + Space(2)
                    ElseIf IsDBNull(dsTabelaEstoque.Tables(0).Rows(Num)("Código Produto")) Then
                        str2 += C_fixoCampo(dsTabelaEstoque.Tables(0).Rows(Num)("Nome Produto"), 22, 1) + Space(2)
                    ElseIf IsDBNull(dsTabelaEstoque.Tables(0).Rows(Num)("Nome Produto")) Then
                        str2 += C_fixoCampo(dsTabelaEstoque.Tables(0).Rows(Num)("Código Produto"), 22, 1) + Space(2)
                    Else
                        str2 += C_fixoCampo(dsTabelaEstoque.Tables(0).Rows(Num)("Código Produto") & Space(1) & dsTabelaEstoque.Tables(0).Rows(Num)("Nome Produto"), 22, 1) + Space(2)
                    End If
                    If IsDBNull(dsTabelaEstoque.Tables(0).Rows(Num)("Estoque")) Then
                        str2 += C_fixoCampo((ComCLS.FormataPreco("")), 8, 3) + Space(1)
                    Else
                        str2 += C_fixoCampo((ComCLS.FormataPreco(dsTabelaEstoque.Tables(0).Rows(Num)("Estoque"))), 8, 3) + Space(1)
                    End If

                    ' A NULL Tributo prints as I.
                    If IsDBNull(dsTabelaEstoque.Tables(0).Rows(Num)("Tributo")) Then
                        str2 += "I"
                    Else
                        str2 += (dsTabelaEstoque.Tables(0).Rows(Num)("Tributo"))
                    End If

                    If IsDBNull(dsTabelaEstoque.Tables(0).Rows(Num)("Imposto")) Then
                        ' The tax is formatted as 00.00 followed by a percent sign. For example, 7
                        ' prints as 07.00% and 18 prints as 18.00%.
                        str2 += CDbl2("").ToString("00.00") & "%" & vbNewLine
                    Else
                        str2 += CDbl2((dsTabelaEstoque.Tables(0).Rows(Num)("Imposto"))).ToString("00.00") & "%" & vbNewLine
                    End If
                Next
            End If

            ' The printed report is exactly str2, with no final characters trimmed. The method
            ' returns the result of this call.
            If ImprimeRelatorioGerencialECF(ModeloECF, str2, "Gerenciais", UF, comTempECF, SerieECF, ConnL, ConfigDiaECF, arzCaixa, arzLoja, NumeroECF, True, False, True, "") Then
                Return True
            Else
                Return False
            End If

        Catch ex As Exception
            ' The error is only shown in a message box. Because no value was assigned, the
            ' function then returns the default, False.
            MsgBox(ex.Message)
        End Try
    End Function

    ''' <summary>
    ''' Only the DARUMA 345 and DARUMA 600 cases do any work; every other model listed, and any
    ''' model not listed, falls through to True. For example, "EPSON" returns True without talking
    ''' to the device.
    ''' </summary>
    Public Function ConsumidorIdentificaECF(ModeloECF As String, Cliente As String, Endereco As String, CPF_CNPJ As String) As Boolean

        ' The result starts as False, so an exception thrown by the Daruma call leaves the
        ' function returning False.
        ConsumidorIdentificaECF = False

        frmClear("")

        Try

            Select Case ModeloECF

                Case "AFRAC"

                Case "G-ECF"

                Case "DARUMA 345", "DARUMA 600"

                    ' With a blank CPF/CNPJ, no identification is sent, and the Daruma case also
                    ' ends with True.
                    If Trim(CPF_CNPJ) <> "" Then

                        ' On failure, the Daruma error text is stored in RetornoErro for the
                        ' caller. On success, the reply goes to RetornoTexto. Both paths leave the
                        ' function right away.
                        If DARUMA32.DarumaIdentificaConsumidorECF(Cliente, Endereco, CPF_CNPJ) = False Then

                            ConsumidorIdentificaECF = False

                            RetornoErro = DARUMA32.ExibeErro

                            Exit Function

                        Else

                            ConsumidorIdentificaECF = True

                            RetornoTexto = DARUMA32.ExibeRetorno

                            Exit Function

                        End If

                    End If

                Case "DARUMA318"

                Case "BEMATECH MP20", "BEMATECH RESTAURANTE", "BEMATECH MP25", "BEMATECH MP2000", "BEMATECH MP4200"

                Case "EPSON"

                Case "SWEDA MFD"
                Case "ZPM"
                Case "ELGIN LOGGER"
            End Select

            ' Reached by every model other than DARUMA 345/600, and by Daruma when the CPF/CNPJ is
            ' blank.
            ConsumidorIdentificaECF = True

        Catch ex As Exception

            ' The message box replaces any other error handling, and the function keeps the False
            ' set at its start.
            MsgBox(ex.Message)

        End Try

    End Function

End Class
