Partial Class FRM_Divide_Assinada
    Inherits DevExpress.XtraEditors.XtraForm

#Region " Código gerado pelo Windows Form Designer "

    'NOTA: o procedimento a seguir é exigido pelo Windows Form Designer
    'Pode ser modificado usando o Windows Form Designer. 
    'Não o modifique usando o editor de códigos.
    Friend WithEvents lblLoja As System.Windows.Forms.Label
    Friend WithEvents txtCodigo5 As System.Windows.Forms.Label
    Friend WithEvents txtTelefone5 As System.Windows.Forms.Label
    Friend WithEvents chkBloqueado5 As System.Windows.Forms.CheckBox
    Friend WithEvents txtCodigo6 As System.Windows.Forms.Label
    Friend WithEvents txtTelefone6 As System.Windows.Forms.Label
    Friend WithEvents chkBloqueado6 As System.Windows.Forms.CheckBox
    Friend WithEvents txtCodigo7 As System.Windows.Forms.Label
    Friend WithEvents txtTelefone7 As System.Windows.Forms.Label
    Friend WithEvents chkBloqueado7 As System.Windows.Forms.CheckBox
    Friend WithEvents txtCodigo8 As System.Windows.Forms.Label
    Friend WithEvents txtTelefone8 As System.Windows.Forms.Label
    Friend WithEvents chkBloqueado8 As System.Windows.Forms.CheckBox
    Friend WithEvents txtCodigo9 As System.Windows.Forms.Label
    Friend WithEvents txtTelefone9 As System.Windows.Forms.Label
    Friend WithEvents chkBloqueado9 As System.Windows.Forms.CheckBox
    Friend WithEvents txtCodigo10 As System.Windows.Forms.Label
    Friend WithEvents txtTelefone10 As System.Windows.Forms.Label
    Friend WithEvents chkBloqueado10 As System.Windows.Forms.CheckBox
    Friend WithEvents txtCodigo11 As System.Windows.Forms.Label
    Friend WithEvents txtTelefone11 As System.Windows.Forms.Label
    Friend WithEvents chkBloqueado11 As System.Windows.Forms.CheckBox
    Friend WithEvents txtCodigo12 As System.Windows.Forms.Label
    Friend WithEvents txtTelefone12 As System.Windows.Forms.Label
    Friend WithEvents chkBloqueado12 As System.Windows.Forms.CheckBox
    Friend WithEvents PbMenuFinaliza As Pelvatra.PowerTouch.PowerButtonMenuItem
    Friend WithEvents PbMenuProcura As Pelvatra.PowerTouch.PowerButtonMenuItem
    Friend WithEvents txtLoja12 As System.Windows.Forms.Label
    Friend WithEvents txtLoja11 As System.Windows.Forms.Label
    Friend WithEvents txtLoja10 As System.Windows.Forms.Label
    Friend WithEvents txtLoja9 As System.Windows.Forms.Label
    Friend WithEvents txtLoja8 As System.Windows.Forms.Label
    Friend WithEvents txtLoja7 As System.Windows.Forms.Label
    Friend WithEvents cbLoja As Stimulsoft.Controls.StiComboBox
    Friend WithEvents txtLoja6 As System.Windows.Forms.Label
    Friend WithEvents txtLoja5 As System.Windows.Forms.Label
    Friend WithEvents txtLoja4 As System.Windows.Forms.Label
    Friend WithEvents txtLoja3 As System.Windows.Forms.Label
    Friend WithEvents txtLoja2 As System.Windows.Forms.Label
    Friend WithEvents txtLoja1 As System.Windows.Forms.Label
#End Region

End Class
