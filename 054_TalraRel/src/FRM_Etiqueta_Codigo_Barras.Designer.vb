Partial Class FRM_Etiqueta_Codigo_Barras
    Inherits DevExpress.XtraEditors.XtraForm

    Friend WithEvents txtQtdeLinhasIntervalo As Controles.TextoNumerico
    Friend WithEvents lblQtdeLinhasIntervalo As System.Windows.Forms.Label
    Friend WithEvents lblCodigoFinal As System.Windows.Forms.Label
    Friend WithEvents txtCodigoFinal As Controles.TextoNumerico
    Friend WithEvents Label1 As System.Windows.Forms.Label
    Friend WithEvents gbProduto As System.Windows.Forms.GroupBox
    Friend WithEvents gbIntervalo As System.Windows.Forms.GroupBox
    Friend WithEvents txtAjuda As DevExpress.XtraEditors.MemoEdit
    Friend WithEvents PictureBox2 As System.Windows.Forms.PictureBox
End Class
