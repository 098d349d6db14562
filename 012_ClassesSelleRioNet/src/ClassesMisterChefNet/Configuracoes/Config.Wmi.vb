Namespace ClassesMisterChefNet.Configuracoes
    Partial Public Class Config

        ''' <summary>
        ''' O GetObject das consultas WMI desta classe (endereço IP do computador): o serviço
        ''' "winmgmts:" é o stand-in de stubs/Wmi, já que o Mono não tem WMI; os demais caminhos vão
        ''' ao GetObject do Visual Basic.
        ''' </summary>
        Private Shared Function GetObject(ByVal PathName As String) As Object
            If PathName.StartsWith("winmgmts:", StringComparison.OrdinalIgnoreCase) Then
                Return New Wmi.ServicoWmi
            End If
            Return Interaction.GetObject(PathName)
        End Function

    End Class
End Namespace
