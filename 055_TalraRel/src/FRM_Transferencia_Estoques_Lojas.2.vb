Imports System.Xml.XPath
Imports Util

Partial Public Class FRM_Transferencia_Estoques_Lojas
    Inherits DevExpress.XtraEditors.XtraForm

End Class
