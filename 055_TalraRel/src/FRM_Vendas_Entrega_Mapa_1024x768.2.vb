Imports ClassesSelleRioNet.Cls_Util
Imports System.Data.OleDb
Imports ClassesSelleRioNet

Partial Public Class FRM_Vendas_Entrega_Mapa_1024x768
    Inherits DevExpress.XtraEditors.XtraForm


#Region " Código gerado pelo Windows Form Designer "

#End Region


End Class
