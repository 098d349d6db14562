' Exports a range of daily cash reconciliation totals as a semicolon-separated text file. Mega
' holds the day range (inicio, fim) and the output folder. gerar runs one grouped query and, for
' each row, calls five private builders in a fixed order, each returning one CRLF-terminated
' record: a plain receivable line, then lines prefixed with *, |, \ and !. All five read the
' current row of the same open reader, so they only work inside the read loop. The file is written
' only after every row has been formatted, and its name is kept for getFile.
Imports System
Imports Util
Imports System.Data.SqlClient
Imports Classes
Imports System.Windows.Forms

Public Class Mega
    ''' <summary>
    ''' Start and end days as text. gerar appends a time of day to each, so they should hold only a
    ''' date, in a form that Util.Data.banco and Util.Data.formato accept.
    ''' </summary>
    Private inicio As String
    Private fim As String
    ''' <summary>
    ''' Output name without folder or extension. Only gerar sets it, and only when it writes, so
    ''' getFile returns Nothing before the first write and keeps the old name after a run that finds
    ''' no rows.
    ''' </summary>
    Private file As String
    Private diretorio As String

    ''' <summary>
    ''' A bare instance exports only the current day into a fixed folder.
    ''' </summary>
    Public Sub New()
        Me.New(Now.ToShortDateString(), Now.ToShortDateString(), "c:\ms\misterchefnet\integrador\mega")
    End Sub

    Public Sub New(ByVal inicio As String, ByVal fim As String, ByVal diretorio As String)
        Me.inicio = inicio
        Me.fim = fim
        Me.diretorio = diretorio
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

    Public Sub gerar(ByVal cnStr As String)
        Dim bd As Banco
        Dim dr As SqlDataReader
        Dim faturas As String
        Dim contas As String
        Dim classes As String
        Dim custo As String
        Dim projeto As String
        Dim sql As String
        Dim txt As String
        Dim gerado As Boolean
        Try
            sql = String.Empty
            ' Groups reconciliation rows by client, branch, cost centre, store, due date, calendar
            ' day of opening and the payment mapping in [mega_b], and sums the assessed value per
            ' group. [mega_a] supplies the per-store codes.
            sql += "select " + vbCrLf
            sql += vbTab + "a.[codigo_cliente], " + vbCrLf
            sql += vbTab + "a.[codigo_filial], " + vbCrLf
            sql += vbTab + "a.[centro_custo], " + vbCrLf
            sql += vbTab + "c.[loja], " + vbCrLf
            sql += vbTab + "c.[data vencimento], " + vbCrLf
            ' Style 112 renders yyyymmdd without the time, so the cast back truncates to
            ' midnight and groups all openings of one day. The group by and order by repeat
            ' this expression and must stay identical to it.
            sql += vbTab + "cast(convert(varchar(30), c.[data/hora abertura], 112) as [smalldatetime]) [data movimento], " + vbCrLf
            sql += vbTab + "sum(c.[valor apurado]) [valor apurado], " + vbCrLf
            sql += vbTab + "b.[formadepagamento], " + vbCrLf
            sql += vbTab + "b.[codtipodedocumento], " + vbCrLf
            sql += vbTab + "b.[codconddepagamento], " + vbCrLf
            sql += vbTab + "b.[classe] " + vbCrLf
            sql += "from " + vbCrLf
            sql += vbTab + "[conciliação de caixa] c, [lojas] l, [mega_a] a, [mega_b] b " + vbCrLf
            sql += "where " + vbCrLf
            ' Appending midnight to inicio and the last second to fim makes both ends whole
            ' inclusive days. When inicio equals fim, exactly one day is covered.
            sql += vbTab + "c.[data/hora abertura] >= " + Util.Data.banco(Me.inicio + " 00:00:00", True) + " and " + vbCrLf
            sql += vbTab + "c.[data/hora abertura] <= " + Util.Data.banco(Me.fim + " 23:59:59", True) + " and " + vbCrLf
            sql += vbTab + "c.[loja] = l.[código loja] and " + vbCrLf
            sql += vbTab + "l.[código loja] = a.[codigo_loja] and " + vbCrLf
            sql += vbTab + "c.[tipo pagamento] = b.[extenso] " + vbCrLf
            sql += "group by " + vbCrLf
            sql += vbTab + "a.[codigo_cliente], " + vbCrLf
            sql += vbTab + "a.[codigo_filial], " + vbCrLf
            sql += vbTab + "a.[centro_custo], " + vbCrLf
            sql += vbTab + "c.[loja], " + vbCrLf
            sql += vbTab + "c.[data vencimento], " + vbCrLf
            sql += vbTab + "cast(convert(varchar(30), c.[data/hora abertura], 112) as [smalldatetime]), " + vbCrLf
            sql += vbTab + "b.[formadepagamento], " + vbCrLf
            sql += vbTab + "b.[codtipodedocumento], " + vbCrLf
            sql += vbTab + "b.[codconddepagamento], " + vbCrLf
            sql += vbTab + "b.[classe] " + vbCrLf
            ' Groups whose total is zero or negative are dropped, so every exported amount is
            ' positive.
            sql += "having " + vbCrLf
            sql += vbTab + "sum([valor apurado]) > 0 " + vbCrLf
            ' The sort keeps each store's records together, day by day, in a stable order.
            sql += "order by " + vbCrLf
            sql += vbTab + "c.[loja], " + vbCrLf
            sql += vbTab + "cast(convert(varchar(30), c.[data/hora abertura], 112) as [smalldatetime])," + vbCrLf
            sql += vbTab + "b.[codtipodedocumento]"
            bd = New Banco(cnStr)
            dr = bd.dr(sql)
            ' Each row yields five records in this order. An exception in any builder leaves the
            ' method before the write below, so no partial file is produced.
            While dr.Read
                faturas = Me.receberFaturas(dr)
                contas = Me.receberContas(dr)
                classes = Me.rateioClasses(dr)
                custo = Me.rateioCusto(dr)
                projeto = Me.rateioProjetos(dr)
                txt += faturas + contas + classes + custo + projeto
                gerado = True
            End While
            If gerado Then
                ' A single-day range names the file after that day. A longer range joins the start
                ' and end days with _a_. Slashes become dashes because a Windows file name cannot
                ' contain them.
                If inicio.Equals(fim) Then
                    file = Replace(Util.Data.formato(inicio, True, False, False), "/", "-")
                Else
                    file = Replace(Util.Data.formato(inicio, True, False, False), "/", "-") + "_a_" + Replace(Util.Data.formato(fim, True, False, False), "/", "-")
                End If
                Util.Diretorio.cria(diretorio)
                Util.File.grava(diretorio + "\" + file + ".txt", txt)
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
    ''' Builds the receivable record: client code, payment form, then a document number made of
    ''' store, document type and movement day without slashes. The movement date, amount, fixed 160
    ''' and 1, branch, condition code and fixed 0 and 1 follow. receberContas repeats the same
    ''' document number, which links the two records.
    ''' </summary>
    Private Function receberFaturas(ByVal dr As SqlDataReader) As String
        Dim texto As String
        Dim txtFatura As String
        Try
            txtFatura = CType(dr("codigo_cliente"), String) + ";"
            txtFatura += dr("formadepagamento") & ";"
            txtFatura += Numero.fixo(CType(dr("loja"), String), 3, True) + Numero.fixo(CType(dr("codtipodedocumento"), String), 2, True) + Replace(Util.Data.formato(CType(dr("data movimento"), String), True, False, False), "/", "") + ";"
            txtFatura += Replace(Util.Data.formato(CType(dr("data movimento"), String), False, False, False), "/", "") + ";"
            txtFatura += Numero.banco(Numero.moeda(CType(dr("valor apurado"), String)), False) + ";"
            txtFatura += "160;"
            txtFatura += "1;"
            txtFatura += CType(dr("codigo_filial"), String) + ";"
            txtFatura += Numero.fixo(CType(dr("codconddepagamento"), String), 2, True) + ";"
            txtFatura += "0;"
            txtFatura += "1;"
            txtFatura += Chr(13) + Chr(10)
            texto = txtFatura
        Catch ex As Exception
            Throw ex
        End Try
        Return texto
    End Function

    ''' <summary>
    ''' Builds the installment record marked with *. Its due date is the movement day plus
    ''' codconddepagamento days, written twice as two fields. For example, a condition of 30 yields
    ''' the date 30 days after the movement. A non-numeric condition code makes the conversion throw
    ''' and stops the whole export.
    ''' </summary>
    Private Function receberContas(ByVal dr As SqlDataReader) As String
        Dim texto As String
        Dim txtConta As String
        Try
            txtConta = "*"
            txtConta += dr("formadepagamento") & ";"
            txtConta += Numero.fixo(CType(dr("loja"), String), 3, True) + Numero.fixo(CType(dr("codtipodedocumento"), String), 2, True) + Replace(Util.Data.formato(CType(dr("data movimento"), String), True, False, False), "/", "") + ";"
            txtConta += "1;"
            txtConta += Replace(Util.Data.formato(CType(DateAdd(DateInterval.Day, CType(dr("codconddepagamento"), Double), CType(dr("data movimento"), Date)), String), False, False, False), "/", "") + ";"
            txtConta += Replace(Util.Data.formato(CType(DateAdd(DateInterval.Day, CType(dr("codconddepagamento"), Double), CType(dr("data movimento"), Date)), String), False, False, False), "/", "") + ";"
            txtConta += Numero.banco(Numero.moeda(CType(dr("valor apurado"), String)), False) + ";"
            txtConta += Chr(13) + Chr(10)
            texto = txtConta
        Catch ex As Exception
            Throw ex
        End Try
        Return texto
    End Function

    ''' <summary>
    ''' Class allocation record marked with |. It carries the payment class, the fixed letter C and
    ''' the group's full amount.
    ''' </summary>
    Private Function rateioClasses(ByVal dr As SqlDataReader) As String
        Dim texto As String
        Dim txtClasses As String
        Try
            txtClasses = "|"
            txtClasses += CType(dr("classe"), String) + ";"
            txtClasses += "C;"
            txtClasses += Numero.banco(Numero.moeda(CType(dr("valor apurado"), String)), False) + ";"
            txtClasses += Chr(13) + Chr(10)
            texto = txtClasses
        Catch ex As Exception
            Throw ex
        End Try
        Return texto
    End Function

    ''' <summary>
    ''' Cost allocation record marked with a backslash. It holds the fixed code 107003 and the full
    ''' amount, and takes nothing else from the row.
    ''' </summary>
    Private Function rateioCusto(ByVal dr As SqlDataReader) As String
        Dim texto As String
        Dim txtCusto As String
        Try
            txtCusto = "\"
            txtCusto += "107003;"
            txtCusto += Numero.banco(Numero.moeda(CType(dr("valor apurado"), String)), False) + ";"
            txtCusto += Chr(13) + Chr(10)
            texto = txtCusto
        Catch ex As Exception
            Throw ex
        End Try
        Return texto
    End Function

    ''' <summary>
    ''' Project allocation record marked with !. It holds the store's cost centre from [mega_a], the
    ''' same 107003 as rateioCusto, a fixed 1 and the full amount.
    ''' </summary>
    Private Function rateioProjetos(ByVal dr As SqlDataReader) As String
        Dim texto As String
        Dim txtProjeto As String
        Try
            txtProjeto = "!"
            txtProjeto += CType(dr("centro_custo"), String) + ";"
            txtProjeto += "107003;"
            txtProjeto += "1;"
            txtProjeto += Numero.banco(Numero.moeda(CType(dr("valor apurado"), String)), False) + ";"
            txtProjeto += Chr(13) + Chr(10)
            texto = txtProjeto
        Catch ex As Exception
            Throw ex
        End Try
        Return texto
    End Function

End Class
