' Sets a DevExpress form's starting selection and loading flags before it builds its controls, and
' frees its component container when the form is disposed.
Imports DevExpress.Utils 
Imports System.Data.SqlClient
Imports System.Math
Imports DevExpress.XtraGrid
Imports DevExpress.XtraPrinting.BrickExporters
Imports DevExpress.XtraGrid.Views
Imports DevExpress.XtraGrid.Columns
Imports DevExpress.XtraPrinting
Imports TalraRel.Util
Imports DevExpress.XtraEditors.Repository
Imports Microsoft.VisualBasic.Compatibility.VB6

Partial Public Class FRM_Relatorio_Analise_Produto_2
    Inherits DevExpress.XtraEditors.XtraForm

    Public Sub New()
        MyBase.New()
        ' These flags are set before InitializeComponent, so code run while the controls are
        ' created already sees them, with both store selections empty.
        ArmazenaMarcado = False
        ArmazenaExpandeLoja = True
        SelecaoLojaC = ""
        SelecaoLoja = ""
        CarregandoTela = True
        InitializeComponent()
    End Sub

#Region " Windows Form Designer generated code "


#End Region


    Protected Overrides Sub Dispose(ByVal disposing As Boolean)
        If disposing Then
            ' The check skips the Dispose call when no components container was created.
            If Not (components Is Nothing) Then
                components.Dispose()
            End If
        End If
        ' The base disposal runs whether or not disposing is True.
        MyBase.Dispose(disposing)
    End Sub


End Class
