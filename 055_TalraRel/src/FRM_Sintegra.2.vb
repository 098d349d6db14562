#Region " Imports "
Imports DevExpress.XtraEditors
Imports DevExpress.XtraGrid.Views.Grid
Imports Stimulsoft.Controls
Imports Pelvatra.PowerTouch
#End Region

Partial Public Class FRM_Sintegra
    Inherits DevExpress.XtraEditors.XtraForm
End Class
