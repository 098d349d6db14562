Option Strict Off
Option Explicit On 

Imports DevExpress.XtraPrinting
Imports System.Drawing.Printing
Imports DevExpress.XtraEditors

Partial Public Class FRM_Relatorio_Reducao_Z
    Inherits DevExpress.XtraEditors.XtraForm

#Region "Campos de Pesquisa"

#End Region

End Class
