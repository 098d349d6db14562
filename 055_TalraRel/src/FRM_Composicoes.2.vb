Imports System.ComponentModel
Imports System.Data.SqlClient
Imports System.Resources
Imports CrystalDecisions.CrystalReports.Engine
Imports CrystalDecisions.Shared
Imports Stimulsoft.Controls
Imports ClassesMisterChefNet
Imports Pelvatra.PowerTouch


Partial Public Class FRM_Composicoes
    Inherits DevExpress.XtraEditors.XtraForm

#Region " Windows Form Designer generated code "

#End Region


End Class
