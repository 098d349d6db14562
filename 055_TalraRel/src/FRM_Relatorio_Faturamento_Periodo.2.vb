Imports TalraRel.Util
Imports TalraRel.Controles
Imports MsgBox = TalraRel.Util.wMsgBox
Imports System
Imports System.Drawing
Imports System.Math
Imports System.Data.SqlClient
Imports System.ComponentModel
Imports System.Windows.Forms
Imports DevExpress.XtraGrid.Views.Base
Imports DevExpress.XtraGrid.Columns
Imports DevExpress.XtraPrinting
Imports NITGEN.SDK.NBioBSP
Imports System.Xml.Serialization
Imports CrystalDecisions
Imports CrystalDecisions.Shared
Imports CrystalDecisions.CrystalReports
Imports CrystalDecisions.CrystalReports.Engine
Imports CrystalDecisions.ReportSource
Imports System.Drawing.Graphics
Imports System.Drawing.Drawing2D
Imports Stimulsoft.Controls
Imports System.Drawing.Printing
Partial Public Class FRM_Relatorio_Faturamento_Periodo
    Inherits DevExpress.XtraEditors.XtraForm

#Region " Windows Form Designer generated code "

#End Region

End Class
