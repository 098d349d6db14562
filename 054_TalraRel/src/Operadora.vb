' Loads card operator lists for selection, each held as an Operadora code/name pair. The three
' shared functions in DalOperadora share one pattern: seed the list with a blank entry, run a
' fixed query through FuncoesDados.ComCLS.RetornaDataSet, then copy the ID_OPERADORA and
' NOME_OPERADORA columns of each row into a new Operadora. Only the source table and filter differ
' between them. Names arrive upper-cased and sorted by name, and any failure yields Nothing
' instead of a list.
Imports ClassesDraveDex
Public Class Operadora
    Private _Codigo As String
    Property Codigo() As String
        Get
            Return _Codigo
        End Get
        Set(ByVal value As String)
            _Codigo = value
        End Set
    End Property
    Private _Nome As String
    Property Nome() As String
        Get
            Return _Nome
        End Get
        Set(ByVal value As String)
            _Nome = value
        End Set
    End Property
End Class
Public Class DalOperadora
    ''' <summary>
    ''' Lists every row of Operadoras, with no filter.
    ''' </summary>
    Public Shared Function RetornaListaTopPay() As List(Of Operadora)
        Dim ds As New DataSet
        Using ds
            Dim i As Integer
            Dim Lista As New List(Of Operadora)
            Try
                Dim No As Operadora
                No = New Operadora
                No.Codigo = ""
                No.Nome = ""
                ' The blank entry is added before the query, so index 0 is always an empty choice.
                ' A query with no rows returns a list holding only this entry.
                Lista.Add(No)
                ' Each query aliases its columns to ID_OPERADORA and NOME_OPERADORA, so the loop
                ' below reads the same names in all three functions.
                ds = FuncoesDados.ComCLS.RetornaDataSet(FuncoesDados.ConexaoFuncoesDados, "SELECT ID_OPERADORA, UPPER(NOME_OPERADORA) NOME_OPERADORA FROM Operadoras ORDER BY NOME_OPERADORA", Configuracoes.Config.TemWEB, True)
                With ds.Tables(0)
                    For i = 0 To .Rows.Count - 1
                        Dim No2 As Operadora = New Operadora
                        ' Item returns Object, which is converted to String implicitly. A NULL
                        ' value fails this conversion, and the Catch then returns Nothing.
                        No2.Codigo = .Rows(i).Item("ID_OPERADORA")
                        No2.Nome = .Rows(i).Item("NOME_OPERADORA")
                        Lista.Add(No2)
                    Next
                End With
                Return Lista
            Catch ex As Exception
                ' Any exception discards the partly built list, so callers must handle Nothing as
                ' well as a list holding only the blank entry.
                Return Nothing
            End Try
        End Using
    End Function
    Public Shared Function RetornaListaSiTef() As List(Of Operadora)
        Dim ds As New DataSet
        Using ds
            Dim i As Integer
            Dim Lista As New List(Of Operadora)
            Try
                Dim No As Operadora
                No = New Operadora
                No.Codigo = ""
                No.Nome = ""
                Lista.Add(No)
                ' Only card brands with Tef = 1 are kept, and CodigoBandeira becomes the code.
                ds = FuncoesDados.ComCLS.RetornaDataSet(FuncoesDados.ConexaoFuncoesDados, "SELECT [CodigoBandeira] ID_OPERADORA, UPPER([Descricao]) NOME_OPERADORA FROM [BandeirasCartao] WHERE [Tef] = 1 ORDER BY Descricao", Configuracoes.Config.TemWEB, True)
                With ds.Tables(0)
                    For i = 0 To .Rows.Count - 1
                        Dim No2 As Operadora = New Operadora
                        No2.Codigo = .Rows(i).Item("ID_OPERADORA")
                        No2.Nome = .Rows(i).Item("NOME_OPERADORA")
                        Lista.Add(No2)
                    Next
                End With
                Return Lista
            Catch ex As Exception
                Return Nothing
            End Try
        End Using
    End Function
    Public Shared Function RetornaListaAuttar() As List(Of Operadora)
        Dim ds As New DataSet
        Using ds
            Dim i As Integer
            Dim Lista As New List(Of Operadora)
            Try
                Dim No As Operadora
                No = New Operadora
                No.Codigo = ""
                No.Nome = ""
                Lista.Add(No)
                ' DISTINCT merges rows whose code and upper-cased name are the same, so repeated
                ' brands appear once.
                ds = FuncoesDados.ComCLS.RetornaDataSet(FuncoesDados.ConexaoFuncoesDados, "SELECT DISTINCT [COD_BANDEIRA] ID_OPERADORA, UPPER([NOME_BANDEIRA]) NOME_OPERADORA FROM [BandeirasCartaoAuttar] ORDER BY [NOME_OPERADORA]", Configuracoes.Config.TemWEB, True)
                With ds.Tables(0)
                    For i = 0 To .Rows.Count - 1
                        Dim No2 As Operadora = New Operadora
                        No2.Codigo = .Rows(i).Item("ID_OPERADORA")
                        No2.Nome = .Rows(i).Item("NOME_OPERADORA")
                        Lista.Add(No2)
                    Next
                End With
                Return Lista
            Catch ex As Exception
                Return Nothing
            End Try
        End Using
    End Function
End Class
