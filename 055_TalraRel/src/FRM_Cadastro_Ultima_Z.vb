' One part of a partial DevExpress XtraForm holding its button fields, three public Boolean flags
' and private state, plus the constructor and the disposal of the component container.
Imports ClassesMisterChefNet
Imports MisterChefNetComandos
Imports TorneVan

Partial Public Class FRM_Cadastro_Ultima_Z
    Inherits DevExpress.XtraEditors.XtraForm

    Friend WithEvents PowerButtonProximo As Pelvatra.PowerTouch.PowerButton
    Friend WithEvents PowerButtonMenuItem5 As Pelvatra.PowerTouch.PowerButtonMenuItem
    Friend WithEvents PowerButtonFim As Pelvatra.PowerTouch.PowerButton

#Region "[DECLARACOES GLOBAIS]"

    Public arzINSERT As Boolean
    Public arzUPDATE As Boolean
    Public arzDELETE As Boolean

    Private arzRow As Double
    Private arzGUID As String

    Private ComGravacao As Boolean = False

    Dim NumeroPlano As String


    Private FrmOpen As Boolean = True
#End Region

    Private components As System.ComponentModel.IContainer

    Public Sub New()
        InitializeComponent()
    End Sub

    'Form overrides dispose to clean up the component list.
    Protected Overrides Sub Dispose(ByVal disposing As Boolean)
        ' The container is disposed only on an explicit Dispose call and only if it was created; a
        ' finalizer call passes disposing as False and skips it.
        If disposing AndAlso components IsNot Nothing Then
            components.Dispose()
        End If
        ' The base call runs in every case, so the form's own resources are released even when no
        ' container exists.
        MyBase.Dispose(disposing)
    End Sub

End Class
