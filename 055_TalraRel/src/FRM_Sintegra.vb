' Designer-side half of a DevExpress form: the constructor builds the controls, and Dispose
' releases the component container before the base form cleans up.
Imports System.Windows.Forms
Imports DevExpress
Imports DevExpress.XtraGrid
Imports DevExpress.XtraGrid.Columns
Imports DevExpress.XtraGrid.Views.Grid
Imports DevExpress.XtraGrid.Views.Base
Imports DevExpress.XtraEditors
Imports DevExpress.Data
Imports DevExpress.LookAndFeel
Imports Util.MisterRegistry
Imports System.ComponentModel
Imports System.Security.Cryptography
Imports Stimulsoft.Base.Drawing
Imports ClassesSelleRioNet.Entidades
Imports ClassesSelleRioNet.Negocios
Imports ClassesSelleRioNet.DAL
Imports ClassesSelleRioNet.Entidades.Sped


Partial Public Class FRM_Sintegra
    Inherits DevExpress.XtraEditors.XtraForm

    Dim arzLoja As String = "", arzLojaC As String = ""

    ''' <summary>
    ''' May stay Nothing when the form has no designer components, hence the check in Dispose.
    ''' </summary>
    Private components As System.ComponentModel.IContainer

    ''' <summary>
    ''' Setup placed after InitializeComponent can rely on the controls already existing.
    ''' </summary>
    Sub New()

        ' Chamada exigida pelo Windows Form Designer.
        InitializeComponent()

        ' Adicionar qualquer inicialização após a chamada InitializeComponent().

    End Sub

    'Descartar substituições de formulário para limpar a lista de componentes.
    Protected Overloads Overrides Sub Dispose(ByVal disposing As Boolean)
        If disposing Then
            If Not (components Is Nothing) Then
                components.Dispose()
            End If
        End If
        ' Runs whether or not disposing is True.
        MyBase.Dispose(disposing)
    End Sub

End Class
