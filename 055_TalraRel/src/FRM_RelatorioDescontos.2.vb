' Declares part of a DevExpress form that holds a check box whose events can be handled through
' WithEvents.
Partial Public Class FRM_RelatorioDescontos
    Inherits DevExpress.XtraEditors.XtraForm

    Friend WithEvents chkValidador As DevExpress.XtraEditors.CheckEdit

End Class
