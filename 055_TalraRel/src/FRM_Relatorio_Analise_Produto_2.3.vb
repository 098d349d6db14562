Imports ClassesSelleRioNet
Imports DevExpress
Imports DevExpress.XtraEditors.Controls
Imports DevExpress.Utils
Imports VariaveisSelleRioNet


Partial Public Class FRM_Relatorio_Analise_Produto_2
    Inherits DevExpress.XtraEditors.XtraForm

#Region " Windows Form Designer generated code "

#End Region

End Class
