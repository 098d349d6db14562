Partial Class FRM_Cadastro_Ultima_Z
    Inherits DevExpress.XtraEditors.XtraForm

    Friend WithEvents chkManual As Stimulsoft.Controls.StiCheckBox
    Friend WithEvents lblID As System.Windows.Forms.Label
    Friend WithEvents ColunaID As DevExpress.XtraGrid.Columns.GridColumn
    Friend WithEvents ColunaTipoECF As DevExpress.XtraGrid.Columns.GridColumn
    Friend WithEvents ColunaNumeroSerieECF As DevExpress.XtraGrid.Columns.GridColumn
    Friend WithEvents ColunaNumeroECF As DevExpress.XtraGrid.Columns.GridColumn
    Friend WithEvents ColunaNumeroCaixa As DevExpress.XtraGrid.Columns.GridColumn
    Friend WithEvents ColunaModeloECF As DevExpress.XtraGrid.Columns.GridColumn
    Friend WithEvents ColunaMarcaECF As DevExpress.XtraGrid.Columns.GridColumn
    Friend WithEvents ColunaDataHoraEmissaoZ As DevExpress.XtraGrid.Columns.GridColumn
    Friend WithEvents ColunaDataMovimento As DevExpress.XtraGrid.Columns.GridColumn
    Friend WithEvents ColunaCRZ As DevExpress.XtraGrid.Columns.GridColumn
    Friend WithEvents ColunaCRO As DevExpress.XtraGrid.Columns.GridColumn
    Friend WithEvents ColunaCOO As DevExpress.XtraGrid.Columns.GridColumn
    Friend WithEvents txtTotalizadorSubstituicaoTributariaICMS As Controles.TextoNumerico
    Friend WithEvents txtTotalizadorSubstituicaoTributariaISSQN As Controles.TextoNumerico
    Friend WithEvents txtVendaBruta As Controles.TextoNumerico
    Friend WithEvents txtTotalizadorGeral As Controles.TextoNumerico
    Friend WithEvents txtTotalizadorSuprimento As Controles.TextoNumerico
    Friend WithEvents txtVendaLiquida As Controles.TextoNumerico
    Friend WithEvents txtHoraSoftwareBasico As DevExpress.XtraEditors.TimeEdit
    Friend WithEvents txtHoraEmissaoZ As DevExpress.XtraEditors.TimeEdit
    Friend WithEvents txtModeloECF As Controles.TextoNumerico
    Friend WithEvents txtNumeroCaixa As Controles.TextoNumerico
    Friend WithEvents txtNumeroECF As Controles.TextoNumerico
    Friend WithEvents txtNumeroOrdemUsuario As Controles.TextoNumerico
    Friend WithEvents txtNumeroSerieECF As Controles.TextoNumerico
    Friend WithEvents txtTipoECF As Controles.TextoNumerico
    Friend WithEvents txtVersaoSoftwareBasico As Controles.TextoNumerico
    Friend WithEvents txtDataEmissaoZ As Controles.TextoNumerico
    Friend WithEvents txtDataSoftwareBasico As Controles.TextoNumerico
    Friend WithEvents txtMarcaECF As Controles.TextoNumerico
    Friend WithEvents txtDataMovimento As Controles.TextoNumerico
    Friend WithEvents txtCRZ As Controles.TextoNumerico
    Friend WithEvents txtCRO As Controles.TextoNumerico
    Friend WithEvents txtCOO As Controles.TextoNumerico
    Friend WithEvents txtTotalizadorNaoIncidenciaICMS As Controles.TextoNumerico
    Friend WithEvents txtTotalizadorSangria As Controles.TextoNumerico
    Friend WithEvents txtTotalizadorNaoIncidenciaISSQN As Controles.TextoNumerico
End Class
