''' <summary>
''' Instance returns one shared T per type argument, built lazily by the nested class's static
''' initializer the first time Instance is read.
''' </summary>
Public Class Singleton(Of T As {Class, New})
    Public Sub New()
    End Sub

    Public Class SingletonCreator
        Shared Sub New()
        End Sub

        Friend Shared ReadOnly _instance As T = New T()
    End Class

    Public Shared ReadOnly Property Instance() As T
        Get
            Return SingletonCreator._instance
        End Get
    End Property
End Class
