Partial Public Class FRM_Relatorio_royalties_TalneLix
    Inherits DevExpress.XtraEditors.XtraForm

End Class
