' Builds the form with starting flags and empty selection strings, and frees its designer
' components on disposal.
Imports RenroNex
Imports ClassesMisterChefNet
Imports DevExpress.XtraGrid.Columns
Imports DevExpress.XtraGrid.Views.Grid
Imports DevExpress.XtraCharts
Imports DevExpress.XtraCharts.Wizard
Imports DevExpress.XtraGrid.Views.Grid.ViewInfo
Imports DevExpress.Utils.Win
Imports System.ServiceModel
Imports DevExpress.XtraBars

Partial Public Class FRM_Relatorio_Consumo_Clientes_Detalhado
    Inherits DevExpress.XtraEditors.XtraForm

    ''' <summary>
    ''' These values are set before InitializeComponent, so they already hold when designer code
    ''' runs.
    ''' </summary>
    Public Sub New()
        ArmazenaMarcado = False
        ArmazenaExpandeLoja = True
        SelecaoLojaC = ""
        tipoNotasEscolhido = ""
        CarregandoTela = True
        InitializeComponent()
        ' Add any initialization after the InitializeComponent() call.
    End Sub
    Protected Overrides Sub Dispose(ByVal disposing As Boolean)
        ' Components are freed only on an explicit Dispose with a container present.
        If disposing AndAlso Not (components Is Nothing) Then
            components.Dispose()
        End If
        MyBase.Dispose(disposing)
    End Sub
End Class
