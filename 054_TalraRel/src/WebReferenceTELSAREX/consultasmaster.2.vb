' The rest of the consultasmaster proxy: the completion events of the three calls that the
' other part (019_Ferramentas/src/WebReferenceTELSAREX/Reference.vb) does not hold.
Namespace WebReferenceTELSAREX

    Public Delegate Sub RetornaDatasetCompletedEventHandler(ByVal sender As Object, ByVal e As RetornaDatasetCompletedEventArgs)

    Public Class RetornaDatasetCompletedEventArgs
        Inherits System.ComponentModel.AsyncCompletedEventArgs

        Private results() As Object

        Friend Sub New(ByVal results() As Object, ByVal exception As System.Exception, ByVal cancelled As Boolean, ByVal userState As Object)
            MyBase.New(exception, cancelled, userState)
            Me.results = results
        End Sub

        Public ReadOnly Property Result() As System.Data.DataSet
            Get
                Me.RaiseExceptionIfNecessary
                Return CType(Me.results(0), System.Data.DataSet)
            End Get
        End Property
    End Class

    Public Delegate Sub RetornaHistorico2CompletedEventHandler(ByVal sender As Object, ByVal e As RetornaHistorico2CompletedEventArgs)

    Public Class RetornaHistorico2CompletedEventArgs
        Inherits System.ComponentModel.AsyncCompletedEventArgs

        Private results() As Object

        Friend Sub New(ByVal results() As Object, ByVal exception As System.Exception, ByVal cancelled As Boolean, ByVal userState As Object)
            MyBase.New(exception, cancelled, userState)
            Me.results = results
        End Sub

        Public ReadOnly Property Result() As String
            Get
                Me.RaiseExceptionIfNecessary
                Return CType(Me.results(0), String)
            End Get
        End Property
    End Class

    Public Delegate Sub GravaHistorico2CompletedEventHandler(ByVal sender As Object, ByVal e As GravaHistorico2CompletedEventArgs)

    Public Class GravaHistorico2CompletedEventArgs
        Inherits System.ComponentModel.AsyncCompletedEventArgs

        Private results() As Object

        Friend Sub New(ByVal results() As Object, ByVal exception As System.Exception, ByVal cancelled As Boolean, ByVal userState As Object)
            MyBase.New(exception, cancelled, userState)
            Me.results = results
        End Sub

        Public ReadOnly Property Result() As Boolean
            Get
                Me.RaiseExceptionIfNecessary
                Return CType(Me.results(0), Boolean)
            End Get
        End Property
    End Class

End Namespace
