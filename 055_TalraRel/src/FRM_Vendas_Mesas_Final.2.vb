Imports Util

Imports System
Imports System.Data.SqlClient
Imports System.Threading

Imports System.Drawing.Printing
Imports System.Windows.Forms.ComponentModel


Imports Controles = Controles

Imports ClassesMisterChefNet

Imports DevExpress.XtraGrid
Imports DevExpress.XtraGrid.Views

Partial Public Class FRM_Vendas_Mesas_Final
    Inherits DevExpress.XtraEditors.XtraForm

End Class
