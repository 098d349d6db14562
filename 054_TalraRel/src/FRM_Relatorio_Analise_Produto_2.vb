' Part of a DevExpress form class, holding two string fields and a component container.
Imports ClassesMisterChefNet
Imports Controles
Imports RenroNex
Imports System.Data.SqlClient
Imports DevExpress.XtraGrid.Views.Grid

Partial Public Class FRM_Relatorio_Analise_Produto_2
    Inherits DevExpress.XtraEditors.XtraForm

    Private ArmazenaDataExporta As String
    ''' <summary>
    ''' At class level Dim declares a Private field.
    ''' </summary>
    Dim ArmazenaLojaExporta As String

    Private components As System.ComponentModel.IContainer
End Class
