Imports ClassesMisterChefNet.Configuracoes

''' <summary>
''' The CFOP codes of the CFOP table, listed once per code range the note type screen offers
''' (Inferior to Superior).
''' </summary>
Public Class CFOP
    Public Property Codigo As Integer
    Public Property Nome As String
    Public Property Inferior As Integer
    Public Property Superior As Integer
    Public Property LstCFOP As New List(Of CFOP)

    Private Shared ReadOnly Faixas As Integer(,) = {{1103, 1409}, {1403, 1999}, {5103, 5409}, {5403, 5949}}

    Public Sub New()
        Try
            Dim dt As DataTable = FuncoesDados.ComCLS.GetDataTable(Config.ConexaoDados, "SELECT DISTINCT [Código CFOP], [Nome CFOP] FROM [CFOP]", True)
            If dt Is Nothing Then Exit Sub
            For i As Integer = 0 To Faixas.GetUpperBound(0)
                For Each row As DataRow In dt.Rows
                    Dim codigo As Integer
                    If Integer.TryParse(Replace(row(0).ToString(), ".", ""), codigo) AndAlso codigo >= Faixas(i, 0) AndAlso codigo <= Faixas(i, 1) Then
                        LstCFOP.Add(New CFOP(codigo, row(1).ToString(), Faixas(i, 0), Faixas(i, 1)))
                    End If
                Next
            Next
        Catch ex As Exception
            FuncoesDados.ComCLS.cErro.GravaLogErro(ex, Me, "", True)
        End Try
    End Sub

    Private Sub New(ByVal codigo As Integer, ByVal nome As String, ByVal inferior As Integer, ByVal superior As Integer)
        Me.Codigo = codigo
        Me.Nome = nome
        Me.Inferior = inferior
        Me.Superior = superior
    End Sub

    Public Overrides Function ToString() As String
        Return Codigo.ToString() & " - " & Nome
    End Function
End Class
