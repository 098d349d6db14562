' Declares, as one part of a partial DevExpress form class, the private fields that keep its state
' between calls: boolean flags and string selections.
Imports MisterChef.Componentes.ClassesMisterChef
Imports System.Data.SqlClient
Imports DevExpress.XtraEditors.Repository
Imports DevExpress.XtraEditors
Imports Controles.ImprimirSimples
Imports DevExpress.XtraGrid
Imports DevExpress.XtraGrid.Columns
Imports DevExpress.XtraGrid.Views.Grid
Imports ClassesMisterChefNet.Relatorios
Imports DevExpress.XtraEditors.Controls
Imports System.Windows.Forms

Partial Public Class FRM_Relatorio_Consumo_Clientes_Detalhado
    Inherits DevExpress.XtraEditors.XtraForm
    Private ArmazenaMarcado As Boolean
    Private ArmazenaExpandeLoja As Boolean
    Private SelecaoLojaC As String
    Private tipoNotasEscolhido As String
    Private exibirCupomFiscal As Boolean
    ''' <summary>
    ''' Dim at class level makes these fields Private, like those above, and both start as Nothing
    ''' until assigned.
    ''' </summary>
    Dim ArmazenaDataExporta As String
    Dim ArmazenaLojaExporta As String

    Private CarregandoTela As Boolean

End Class
