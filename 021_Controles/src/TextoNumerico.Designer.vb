Partial Class TextoNumerico

    ''' <summary>
    ''' Limpar os recursos que estão sendo usados.
    ''' </summary>
    ''' <param name="disposing"> </param>
    ''' <remarks>-true se os recursos gerenciados devem ser descartados; caso contrário, false.            </remarks>
    Protected Overrides Sub Dispose(ByVal disposing As Boolean)
        If disposing Then
            If Not (components Is Nothing) Then
                components.Dispose()
            End If
        End If
        MyBase.Dispose(disposing)
    End Sub

    'Exigido pelo Windows Form Designer
    Private components As System.ComponentModel.IContainer

    'OBSERVAÇÃO: O procedimento a seguir é exigido pelo Windows Form Designer
    'Pode ser modificado usando o Windows Form Designer.  
    'Não o modifique com o editor de códigos.
    <Diagnostics.DebuggerStepThrough()> Private Sub InitializeComponent()
        '
        'TextoNumerico
        '
        components = New System.ComponentModel.Container()
    End Sub

End Class
