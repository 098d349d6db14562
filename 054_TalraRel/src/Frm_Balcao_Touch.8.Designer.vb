Partial Class Frm_Balcao_Touch
    Inherits System.Windows.Forms.Form

    Friend WithEvents btnProduto14 As Controles.BotaoTouch
    Friend WithEvents btnProduto15 As Controles.BotaoTouch
    Friend WithEvents btnProduto16 As Controles.BotaoTouch
    Friend WithEvents btnProduto17 As Controles.BotaoTouch
    Friend WithEvents btnProduto18 As Controles.BotaoTouch
    Friend WithEvents btnProduto19 As Controles.BotaoTouch
    Friend WithEvents btnProduto20 As Controles.BotaoTouch
    Friend WithEvents btnProduto21 As Controles.BotaoTouch
    Friend WithEvents btnProduto22 As Controles.BotaoTouch
    Friend WithEvents btnProduto23 As Controles.BotaoTouch
    Friend WithEvents btnProduto24 As Controles.BotaoTouch
    Friend WithEvents btnProduto25 As Controles.BotaoTouch
    Friend WithEvents btnProduto26 As Controles.BotaoTouch
    Friend WithEvents btnProduto27 As Controles.BotaoTouch
    Friend WithEvents btnProduto28 As Controles.BotaoTouch
    Friend WithEvents btnProduto29 As Controles.BotaoTouch
    Friend WithEvents btnProduto30 As Controles.BotaoTouch
    Friend WithEvents btnProduto31 As Controles.BotaoTouch
    Friend WithEvents btnProduto32 As Controles.BotaoTouch
    Friend WithEvents btnProduto33 As Controles.BotaoTouch
    Friend WithEvents btnProduto34 As Controles.BotaoTouch
    Friend WithEvents btnProduto35 As Controles.BotaoTouch
    Friend WithEvents btnProduto36 As Controles.BotaoTouch
    Friend WithEvents lblRespostaTEF As DevExpress.XtraEditors.LabelControl
    Friend WithEvents lblAguarde2 As DevExpress.XtraEditors.LabelControl
    Friend WithEvents btnProduto As DevExpress.XtraEditors.SimpleButton
    Friend WithEvents btnNumero0 As DevExpress.XtraEditors.SimpleButton
    Friend WithEvents btnCodigoApaga As DevExpress.XtraEditors.SimpleButton
    Friend WithEvents btnNumero3 As DevExpress.XtraEditors.SimpleButton
    Friend WithEvents btnNumero2 As DevExpress.XtraEditors.SimpleButton
    Friend WithEvents btnNumero1 As DevExpress.XtraEditors.SimpleButton
    Friend WithEvents btnNumero6 As DevExpress.XtraEditors.SimpleButton
    Friend WithEvents btnNumero5 As DevExpress.XtraEditors.SimpleButton
    Friend WithEvents btnNumero4 As DevExpress.XtraEditors.SimpleButton
    Friend WithEvents btnNumero9 As DevExpress.XtraEditors.SimpleButton
    Friend WithEvents btnNumero8 As DevExpress.XtraEditors.SimpleButton
End Class
