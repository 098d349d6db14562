' Exports sold product lines for a range of cash days to a fixed-width text file, in one of two
' layouts chosen by modelo. Modelo 1 or 3 writes long records with product, group, supplier,
' operator and tax fields. Modelo 3 also appends a payment code: pagamento loads the name-to-code
' mapping from [mega_b] before the main reader opens, and abreviado looks each sale's payment type
' up in it. Any other modelo writes short records of sale date and time, reference code, quantity,
' price, waiter and coupon. The file is written only after all rows are formatted, so a failure
' leaves no file.
Imports System
Imports Util
Imports System.Data.SqlClient
Imports Classes

Public Class Microsiga
    Private inicio As String
    Private fim As String
    Private file As String
    Private diretorio As String
    ''' <summary>
    ''' Layout selector compared as text. "1" and "3" select the long layout, "3" also adds the
    ''' payment column, and any other value selects the short layout.
    ''' </summary>
    Private modelo As String

    ''' <summary>
    ''' Parallel lists filled by pagamento. The full payment name at an index in pagamentos pairs
    ''' with the code at the same index in abreviados.
    ''' </summary>
    Private pagamentos As ArrayList
    Private abreviados As ArrayList

    Public Sub New()
        ' Now is converted to text implicitly, so the default range strings also carry the time of
        ' day.
        Me.New(Now, Now, "c:\ms\misterchefnet\integrador\microsiga", "1")
    End Sub

    Public Sub New(ByVal inicio As String, ByVal fim As String, ByVal diretorio As String, ByVal modelo As String)
        Me.inicio = inicio
        Me.fim = fim
        Me.diretorio = diretorio
        Me.modelo = modelo
    End Sub

    Public Sub setInicio(ByVal inicio As String)
        Me.inicio = inicio
    End Sub

    Public Sub setFim(ByVal fim As String)
        Me.fim = fim
    End Sub

    Public Sub setDiretorio(ByVal diretorio As String)
        Me.diretorio = diretorio
    End Sub

    Public Sub setModelo(ByVal modelo As String)
        Me.modelo = modelo
    End Sub

    Public Function getInicio() As String
        Return Me.inicio
    End Function

    Public Function getFim() As String
        Return Me.fim
    End Function

    Public Function getDiretorio() As String
        Return Me.diretorio
    End Function

    Public Function getFile() As String
        Return Me.file
    End Function

    Public Function getModelo() As String
        Return Me.modelo
    End Function

    Public Sub gerar(ByVal cnStr As String)
        Dim bd As Banco
        Dim dr As SqlDataReader
        Dim sql As String
        Dim pagamento As String
        Dim conteudoTXT As String
        Dim cupom As String
        Dim data As String
        Dim hora As String
        Dim codigo As String
        Dim quantidade As String
        Dim valor As String
        Dim garçom As String
        Dim cupomid As String
        Dim gerado As Boolean
        Try
            sql = ""
            sql += "select " + vbCrLf
            ' Every column is wrapped in isnull so that the String conversions in the loops never
            ' meet DBNull. Missing dates fall back to the server's current time.
            sql += vbTab + "    isnull(p.[nº cupom], 0) [nº cupom], " + vbCrLf
            sql += vbTab + "    isnull(p.[data operação], getdate()) [data operação], " + vbCrLf
            sql += vbTab + "    isnull(p.[data/hora venda], getdate()) [data/hora venda], " + vbCrLf
            sql += vbTab + "    isnull(p.[código produto], 0) [código produto], " + vbCrLf
            sql += vbTab + "    isnull(p.[nome produto], '') [nome produto], " + vbCrLf
            sql += vbTab + "    isnull(p.[preço], 0) [preço], " + vbCrLf
            sql += vbTab + "    isnull(p.[quantidade], 0) [quantidade], " + vbCrLf
            sql += vbTab + "    isnull(p.[grupo], '') [grupo], " + vbCrLf
            sql += vbTab + "    isnull(p.[subgrupo], '') [subgrupo], " + vbCrLf
            sql += vbTab + "    isnull(p.[fornecedor], '') [fornecedor], " + vbCrLf
            sql += vbTab + "    isnull(p.[unidade], '') [unidade], " + vbCrLf
            sql += vbTab + "    isnull(p.[operador], '') [operador], " + vbCrLf
            sql += "     isnull(p.[garçom], 0) [garçom], " + vbCrLf
            sql += vbTab + "    isnull(p.[período], 0) [período], " + vbCrLf
            sql += vbTab + "    isnull(p.[nº caixa], 0) [nº caixa], " + vbCrLf
            sql += vbTab + "    isnull(p.[loja], 0) [loja], " + vbCrLf
            sql += vbTab + "    isnull(p.[data caixa], getdate()) [data caixa], " + vbCrLf
            sql += vbTab + "    isnull(p.[imposto], 0) [imposto], " + vbCrLf
            sql += vbTab + "    isnull(p.[tributo], '') [tributo], " + vbCrLf
            sql += vbTab + "    isnull(e.[código referência], '') [código referência] " + vbCrLf
            ' The payment lists must be loaded before any row calls abreviado. Each row gets the
            ' payment type of one caixa row with the same store, cash day, register and coupon and
            ' a positive net value, or ASSINADA when no such row exists.
            If modelo.Equals("3") Then
                Me.pagamento(cnStr)
                sql += ", isnull((select top 1 [tipo pagamento] from [caixa] c where c.[loja] = p.[loja] and c.[data caixa] = p.[data caixa] and c.[nº caixa] = p.[nº caixa] and c.[nº cupom] = p.[nº cupom] and c.[valor líquido] > 0), 'ASSINADA') [tipo pagamento] " + vbCrLf
            End If
            sql += "from " + vbCrLf
            sql += "     [produto] p, [estoque] e " + vbCrLf
            sql += "where " + vbCrLf
            ' The inner join to [estoque] on product and store supplies the reference code. Sales
            ' without a matching stock row, and rows whose composição is not 0, are not exported.
            sql += vbTab + "    p.[código produto] = e.[código produto] and " + vbCrLf
            sql += vbTab + "    p.[loja] = e.[loja] and " + vbCrLf
            sql += vbTab + "    p.[data caixa] >= " + Util.Data.banco(Me.inicio, False) + " and p.[data caixa] <= " + Util.Data.banco(Me.fim, False) + " and " + vbCrLf
            sql += vbTab + "    p.[composição] = 0 " + vbCrLf
            ' Ordering by coupon and then product keeps each coupon's items next to each other in
            ' the file.
            sql += "order by " + vbCrLf
            sql += vbTab + "    p.[nº cupom], " + vbCrLf
            sql += vbTab + "    p.[código produto], " + vbCrLf
            sql += vbTab + "    p.[data caixa]"
            bd = New Banco(cnStr)
            dr = bd.dr(sql)
            If modelo.Equals("1") Or modelo.Equals("3") Then
                While dr.Read
                    ' Each field gets its own width through Texto.fixo, and the records have no
                    ' separators, so readers locate fields by position. The coupon number is
                    ' zero-padded to five digits.
                    cupom = Texto.fixo(Numero.c_double(CType(dr("nº cupom"), String)).ToString("00000"), 5, 1)
                    data = Texto.fixo(Util.Data.formato(CType(dr("data operação"), String), False, False, False), 10, 1)
                    codigo = Texto.fixo(CType(dr("código produto"), String), 15, 1)
                    ' Decimal commas become dots, so amounts read the same under any culture: a
                    ' price of 12.5 gives 12.50.
                    valor = Texto.fixo(Replace(Numero.c_double(CType(dr("preço"), String)).ToString("0.00"), ",", "."), 14, 1)
                    quantidade = Texto.fixo(Replace(Numero.c_double(CType(dr("quantidade"), String)).ToString("000000.000"), ",", "."), 10, 1)
                    garçom = Texto.fixo(CType(dr("garçom"), String), 4, 1)
                    Dim prd As String = Texto.fixo(CType(dr("nome produto"), String), 50, 1)
                    Dim grupo As String = Texto.fixo(CType(dr("grupo"), String), 50, 1)
                    Dim subgrupo As String = Texto.fixo(CType(dr("subgrupo"), String), 50, 1)
                    Dim fornecedor As String = Texto.fixo(CType(dr("fornecedor"), String), 50, 1)
                    Dim unidade As String = Texto.fixo(CType(dr("unidade"), String), 4, 1)
                    Dim operador As String = Texto.fixo(CType(dr("operador"), String), 50, 1)
                    Dim periodo As String = Texto.fixo(CType(dr("período"), String), 3, 1)
                    Dim caixa As String = Texto.fixo(CType(dr("nº caixa"), String), 3, 1)
                    Dim loja As String = Texto.fixo(CType(dr("loja"), String), 3, 1)
                    Dim dataCaixa As String = Texto.fixo(Util.Data.formato(CType(dr("data caixa"), String), False, False, False), 10, 1)
                    Dim imposto As String = Texto.fixo(Replace(Numero.c_double(CType(dr("imposto"), String)).ToString("00.00"), ",", "."), 5, 1)
                    Dim tributo As String = Texto.fixo(CType(dr("tributo"), String), 1, 1)
                    ' pagamento stays Nothing in modelo 1, so the record ends after tributo. In
                    ' modelo 3, a payment name not found in [mega_b] yields an empty code.
                    If modelo.Equals("3") Then
                        pagamento = Texto.fixo(Me.abreviado(CType(dr("tipo pagamento"), String)), 2, 1)
                    End If
                    conteudoTXT += cupom + data + codigo + prd + valor + quantidade + grupo + subgrupo + fornecedor + unidade + operador + garçom + periodo + caixa + loja + dataCaixa + imposto + tributo + pagamento + Chr(13) + Chr(10)
                    gerado = True
                End While
            Else
                While dr.Read
                    ' In this layout, cupom holds the sale date with its dashes removed. The
                    ' coupon number goes into cupomid at the end of the record.
                    cupom = Texto.fixo(Replace(Util.Data.formato(CType(dr("data/hora venda"), String), False, True, False), "-", ""), 8, 1)
                    hora = Texto.fixo(Replace(Util.Hora.formato(CType(dr("data/hora venda"), String), False), ":", ""), 6, 1)
                    codigo = Texto.fixo(Numero.fixo(CType(dr("código referência"), String), 13, True), 13, 1)
                    ' The separator is dropped, leaving two implied decimals: 1.5 -> "0150"
                    ' whether the culture uses a comma or a dot.
                    quantidade = Texto.fixo(Replace(Replace(Numero.c_double(CType(dr("quantidade"), String)).ToString("00.00"), ",", ""), ".", ""), 4, 1)
                    ' The pattern gives eleven integer and two decimal digits, so dropping the
                    ' separator leaves thirteen digits: 7.9 becomes 0000000000790.
                    valor = Texto.fixo(Replace(Replace(Numero.c_double(CType(dr("preço"), String)).ToString("00000000000.00"), ",", ""), ".", ""), 13, 1)
                    garçom = Texto.fixo(Numero.c_double(CType(dr("garçom"), String)).ToString("00000"), 5, 1)
                    cupomid = Texto.fixo(Numero.c_double(CType(dr("nº cupom"), String)).ToString("000000"), 6, 1)
                    conteudoTXT += cupom + hora + codigo + quantidade + valor + garçom + cupomid + Chr(13) + Chr(10)
                    gerado = True
                End While
            End If
            If gerado Then
                ' File names carry a Vendas_ prefix. The range part follows the single-day or _a_
                ' rule, with dashes in place of slashes.
                If inicio.Equals(fim) Then
                    file = "Vendas_" + Replace(Util.Data.formato(inicio, True, False, False), "/", "-")
                Else
                    file = "Vendas_" + Replace(Util.Data.formato(inicio, True, False, False), "/", "-") + "_a_" + Replace(Util.Data.formato(fim, True, False, False), "/", "-")
                End If
                Util.Diretorio.cria(diretorio)
                Util.File.grava(diretorio + "\" + file + ".txt", conteudoTXT)
            End If
        Catch ex As Exception
            Throw ex
        Finally
            If bd IsNot Nothing Then
                bd.fecha()
            End If
        End Try
    End Sub

    ''' <summary>
    ''' Rebuilds both lists from scratch on each call, replacing earlier contents. Its own
    ''' connection is closed even when reading fails.
    ''' </summary>
    Private Sub pagamento(ByVal cnStr As String)
        Dim conexao As Banco
        Dim lista As SqlDataReader
        Try
            Me.pagamentos = New ArrayList
            Me.abreviados = New ArrayList
            conexao = New Banco(cnStr)
            lista = conexao.dr("select * from [mega_b]")
            While lista.Read
                Me.pagamentos.Add(lista("extenso"))
                Me.abreviados.Add(lista("formadepagamento"))
            End While
        Catch ex As Exception
            Throw ex
        Finally
            If conexao IsNot Nothing Then
                conexao.fecha()
            End If
        End Try
    End Sub

    ''' <summary>
    ''' Needs pagamento to have run first, or the lists are Nothing. The name is matched by exact,
    ''' case-sensitive string equality, and the code at the first matching position is returned, so
    ''' a duplicate name resolves to its first entry. An unmatched name returns an empty string.
    ''' </summary>
    Private Function abreviado(ByVal pagamento As String) As String
        Dim pos As Integer
        Dim nome As String
        Try
            pos = Me.pagamentos.IndexOf(pagamento)
            nome = ""
            If pos >= 0 Then
                nome = CType(Me.abreviados(pos), String)
            End If
            Return nome
        Catch ex As Exception
            Throw ex
        End Try
    End Function


End Class
