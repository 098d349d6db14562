Imports System.Timers
Imports System.ComponentModel
Imports System.Drawing.Drawing2D
Imports System.ComponentModel.Design
Imports System.Data.SqlClient
Imports System.Math
Imports DevExpress.Data
Imports SegurancaSelleRio
Imports TorneVan
Imports TecladoTouch
Imports Controles
Imports System.IO.Ports
Imports Xceed.Chart.Standard
Imports Xceed
Imports ClassesSelleRioNet
Imports CalendarioSelleRioNet
Imports Fidelidade

Partial Public Class Frm_Ordenacao_Produtos_Toch
    Inherits System.Windows.Forms.Form

#Region " Windows Form Designer generated code "


#End Region

End Class
