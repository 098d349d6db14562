Imports DevExpress
Imports DevExpress.XtraEditors
Imports DevExpress.Data
Imports DevExpress.XtraEditors.Controls
Imports DevExpress.XtraGrid.Columns
Imports DevExpress.XtraGrid.Views.Grid
Imports System.Drawing.Printing
Imports System
Imports System.Windows.Forms
Imports System.Drawing
Imports System.ComponentModel.TypeConverter
Imports DevExpress.XtraPrinting
Imports TalraRel.Util

Partial Public Class FRM_Divide_Assinada
    Inherits DevExpress.XtraEditors.XtraForm

#Region " Não editar ! "
#End Region

End Class
