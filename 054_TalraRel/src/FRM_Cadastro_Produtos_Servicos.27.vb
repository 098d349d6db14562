' Declares a small value type on the form that pairs an item identifier with its type name, both
' fixed by the constructor and afterwards only readable.
Imports DevExpress.XtraEditors
Imports DevExpress.Utils


Imports Stimulsoft.Controls
Imports ClassesMisterChefNet
Imports ClassesMisterChefNet.ClassesDAO.MySql
Imports TalraRel.FRM_Cadastro_variacoes_produtos
Imports NFe.Classes
Imports Util
Imports Util.Conversoes

Partial Public Class FRM_Cadastro_Produtos_Servicos
    Inherits DevExpress.XtraEditors.XtraForm


    Protected Structure TipoItem
        Private NomeTipo As String
        Private Id As String

        ''' <summary>
        ''' Arguments come id first, then name, the reverse of the field order, so callers must pass
        ''' them in that order.
        ''' </summary>
        Sub New(ByVal idIt As String, ByVal tipoIt As String)
            NomeTipo = tipoIt
            Id = idIt
        End Sub
        ''' <summary>
        ''' Returns the type name exactly as given to the constructor, or Nothing on a default
        ''' instance.
        ''' </summary>
        Public ReadOnly Property getTipo() As String
            Get
                Return NomeTipo
            End Get
        End Property
        Public ReadOnly Property getId() As String
            Get
                Return Id
            End Get
        End Property
    End Structure



End Class
