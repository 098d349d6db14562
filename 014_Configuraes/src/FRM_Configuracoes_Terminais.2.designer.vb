Partial Class FRM_Configuracoes_Terminais
    Inherits System.Windows.Forms.Form

    Friend WithEvents btnL As DevExpress.XtraEditors.SimpleButton
    Friend WithEvents btnK As DevExpress.XtraEditors.SimpleButton
    Friend WithEvents btnJ As DevExpress.XtraEditors.SimpleButton
    Friend WithEvents btnI As DevExpress.XtraEditors.SimpleButton
    Friend WithEvents btnH As DevExpress.XtraEditors.SimpleButton
    Friend WithEvents btnZ As DevExpress.XtraEditors.SimpleButton
    Friend WithEvents btnY As DevExpress.XtraEditors.SimpleButton
    Friend WithEvents btnX As DevExpress.XtraEditors.SimpleButton
    Friend WithEvents btnV As DevExpress.XtraEditors.SimpleButton
    Friend WithEvents btnS As DevExpress.XtraEditors.SimpleButton
    Friend WithEvents btnR As DevExpress.XtraEditors.SimpleButton
    Friend WithEvents btnQ As DevExpress.XtraEditors.SimpleButton
    Friend WithEvents btnP As DevExpress.XtraEditors.SimpleButton
    Friend WithEvents btnO As DevExpress.XtraEditors.SimpleButton
    Friend WithEvents TxtNomePontoProducao As Controles.TextoNumerico
    Friend WithEvents Label22 As System.Windows.Forms.Label
    Friend WithEvents ChkAtendente As DevExpress.XtraEditors.CheckEdit
    Friend WithEvents ChkPausaQtde As DevExpress.XtraEditors.CheckEdit
    Friend WithEvents chkExpandido As DevExpress.XtraEditors.CheckEdit
    Friend WithEvents txtMTFinal As Controles.TextoNumerico
    Friend WithEvents txtMTInicial As Controles.TextoNumerico
    Friend WithEvents Label23 As System.Windows.Forms.Label
    Friend WithEvents Label24 As System.Windows.Forms.Label
    Friend WithEvents chkAberturaTablita As DevExpress.XtraEditors.CheckEdit
    Friend WithEvents chkAtalhoSemQuantidade As DevExpress.XtraEditors.CheckEdit
    Friend WithEvents chkEntregarMesaZero As DevExpress.XtraEditors.CheckEdit
    Friend WithEvents chk14DigitoMesa As DevExpress.XtraEditors.CheckEdit
    Friend WithEvents chkConferenciaFinalizacao As DevExpress.XtraEditors.CheckEdit
    Friend WithEvents CbNome As Stimulsoft.Controls.StiComboBox
    Friend WithEvents tpGeral As DevExpress.XtraTab.XtraTabPage
    Friend WithEvents tbImpressora As DevExpress.XtraTab.XtraTabPage
    Friend WithEvents tpAtalho As DevExpress.XtraTab.XtraTabPage
    Friend WithEvents xtabControl As DevExpress.XtraTab.XtraTabControl
    Friend WithEvents txtIP As Controles.TextoNumerico
    Friend WithEvents LBL_IPouPC As System.Windows.Forms.Label
    Friend WithEvents txtIPAux As Controles.TextoNumerico
    Friend WithEvents LBL_IPouPCAux As System.Windows.Forms.Label
End Class
