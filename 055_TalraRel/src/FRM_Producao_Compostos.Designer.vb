Partial Class FRM_Producao_Compostos
    Inherits DevExpress.XtraEditors.XtraForm

    Friend WithEvents txtPrecoCompra As Controles.TextoNumerico
    Friend WithEvents lblPrecoCompra As System.Windows.Forms.Label
    Friend WithEvents txtCodigoProduto As Controles.TextoNumerico
    Friend WithEvents txtUnidadeCompra As Controles.TextoNumerico
    Friend WithEvents txtFator As Controles.TextoNumerico
    Friend WithEvents lblFator As System.Windows.Forms.Label
    Friend WithEvents lblUnCompra As System.Windows.Forms.Label
    Friend WithEvents GridColumn2 As DevExpress.XtraGrid.Columns.GridColumn
    Friend WithEvents Botao_Adicionar As Stimulsoft.Controls.StiButton
    Friend WithEvents Calendario As DevExpress.XtraEditors.Repository.RepositoryItemDateEdit
    Friend WithEvents EditaTexto As DevExpress.XtraEditors.Repository.RepositoryItemTextEdit
    Friend WithEvents EditaCalculadora As DevExpress.XtraEditors.Repository.RepositoryItemCalcEdit
    Friend WithEvents PanelControl2 As DevExpress.XtraEditors.PanelControl
    Friend WithEvents Label1 As System.Windows.Forms.Label
    Friend WithEvents Label2 As System.Windows.Forms.Label
    Friend WithEvents Label3 As System.Windows.Forms.Label
    Friend WithEvents txtUnidadeVenda As Controles.TextoNumerico
    Friend WithEvents txtQtdeTransferencia As Controles.TextoNumerico
    Friend WithEvents PwBtCadastros As Pelvatra.PowerTouch.PowerButton
    Friend WithEvents PbMenuCadastroComposicoes As Pelvatra.PowerTouch.PowerButtonMenuItem
    Friend WithEvents PbMenuCadastroEstoque As Pelvatra.PowerTouch.PowerButtonMenuItem
    Friend WithEvents PbMenuCadastroGrupoSubgrupo As Pelvatra.PowerTouch.PowerButtonMenuItem
    Friend WithEvents PbMenuCadastroLojas As Pelvatra.PowerTouch.PowerButtonMenuItem
    Friend WithEvents PbMenuCadastroProdutos As Pelvatra.PowerTouch.PowerButtonMenuItem
    Friend WithEvents txtData As Controles.TextoNumerico
    Friend WithEvents ColQtdeSaida As DevExpress.XtraGrid.Columns.GridColumn
    Friend WithEvents ColPerdas As DevExpress.XtraGrid.Columns.GridColumn
    Friend WithEvents cbOperacao As Stimulsoft.Controls.StiComboBox
    Friend WithEvents Label9 As System.Windows.Forms.Label
    Friend WithEvents chkProcessado As DevExpress.XtraEditors.CheckEdit
    Friend WithEvents GroupBox2 As System.Windows.Forms.GroupBox
    Friend WithEvents GroupBox3 As System.Windows.Forms.GroupBox
    Friend WithEvents GroupBox4 As System.Windows.Forms.GroupBox
    Friend WithEvents chkEncerrada As DevExpress.XtraEditors.CheckEdit
    Friend WithEvents txtCodigoInventario As Controles.TextoNumerico
    Friend WithEvents txtResponsavel As Controles.TextoNumerico
    Friend WithEvents txtNomeProduto As Controles.TextoNumerico
    Friend WithEvents txtGrupo As Controles.TextoNumerico
    Friend WithEvents txtSubgrupo As Controles.TextoNumerico
    Friend WithEvents Label4 As System.Windows.Forms.Label
    Friend WithEvents Label5 As System.Windows.Forms.Label
    Friend WithEvents PbMenuGravar As Pelvatra.PowerTouch.PowerButtonMenuItem
    Friend WithEvents ColFinalizado As DevExpress.XtraGrid.Columns.GridColumn

End Class
