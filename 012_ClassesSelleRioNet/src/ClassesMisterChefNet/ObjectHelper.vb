Imports System.Data.SqlClient

Namespace ClassesMisterChefNet
    ''' <summary>
    ''' Rows of a reader as objects: each column fills the writable property of the same name
    ''' (DBNull leaves it as it is).
    ''' </summary>
    Public Class ObjectHelper

        Public Shared Function GetAsList(Of T)(ByVal reader As SqlDataReader) As List(Of T)
            Dim lista As New List(Of T)
            While reader.Read()
                Dim item As T = Activator.CreateInstance(Of T)()
                For i As Integer = 0 To reader.FieldCount - 1
                    Dim propriedade = GetType(T).GetProperty(reader.GetName(i))
                    If propriedade IsNot Nothing AndAlso propriedade.CanWrite AndAlso Not reader.IsDBNull(i) Then
                        Dim tipo As Type = If(Nullable.GetUnderlyingType(propriedade.PropertyType), propriedade.PropertyType)
                        propriedade.SetValue(item, Convert.ChangeType(reader.GetValue(i), tipo), Nothing)
                    End If
                Next
                lista.Add(item)
            End While
            Return lista
        End Function

    End Class
End Namespace
