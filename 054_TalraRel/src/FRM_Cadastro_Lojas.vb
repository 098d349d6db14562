' Declares the state of a DevExpress XtraForm partial class: three public Boolean flags, a private
' Double counter, three private strings whose names refer to NFe series and numbers, and
' references to its controls. Every member here is a field and nothing runs, so all values start
' at the language defaults (False, 0, Nothing) until other code of the class assigns them. The
' controls come from DevExpress, Stimulsoft, Windows Forms and the Controles namespace. All of
' them are declared WithEvents, which lets methods of the partial class attach handlers to them
' with Handles clauses.
Imports DevExpress.XtraEditors
Imports System.ComponentModel

Partial Public Class FRM_Cadastro_Lojas
    Inherits DevExpress.XtraEditors.XtraForm

    ''' <summary>
    ''' These fields are Public, so any code holding the form can read or set them. As Boolean
    ''' fields they start False, so each permission stays off until something assigns True.
    ''' </summary>
    Public allowInsert As Boolean
    Public allowUpdate As Boolean
    Public allowDelete As Boolean
    ''' <summary>
    ''' A class-level Dim makes this field Private. As a Double it starts at 0.0, not at a row index
    ''' such as 1.
    ''' </summary>
    Dim rowNumber As Double

    ''' <summary>
    ''' These values are kept as String rather than as numbers, so they hold exactly the text
    ''' assigned to them, including leading zeros. Both start as Nothing.
    ''' </summary>
    Dim SerieNfe As String
    Dim Num_NFe_Atual As String

    ''' <summary>
    ''' Assigning a new control to a WithEvents field detaches any Handles-declared handlers from
    ''' the old instance and attaches them to the new one. Replacing a control this way keeps its
    ''' event wiring.
    ''' </summary>
    Friend WithEvents cbModelo As Stimulsoft.Controls.StiComboBox
    Friend WithEvents cbArea As Stimulsoft.Controls.StiComboBox
    Friend WithEvents Label7 As System.Windows.Forms.Label
    Friend WithEvents Label6 As System.Windows.Forms.Label
    Friend WithEvents cboMenuOperacoes As DevExpress.XtraBars.BarSubItem
    Friend WithEvents btnMenuNovo As DevExpress.XtraBars.BarButtonItem
    Friend WithEvents btnMenuCancelar As DevExpress.XtraBars.BarButtonItem
    Friend WithEvents btnMenuGravar As DevExpress.XtraBars.BarButtonItem
    Friend WithEvents btnMenuExcluir As DevExpress.XtraBars.BarButtonItem
    Friend WithEvents btnMenuFocoPesquisa As DevExpress.XtraBars.BarButtonItem
    Friend WithEvents btnMenuApagarTodosSubgrupos As DevExpress.XtraBars.BarButtonItem
    Friend WithEvents dlfMenu As DevExpress.LookAndFeel.DefaultLookAndFeel
    Friend WithEvents bmrMenu As DevExpress.XtraBars.BarManager
    Friend WithEvents barMenu As DevExpress.XtraBars.Bar
    Friend WithEvents btnAnterior As DevExpress.XtraBars.BarButtonItem
    Friend WithEvents btnProximo As DevExpress.XtraBars.BarButtonItem
    Friend WithEvents btnFim As DevExpress.XtraBars.BarButtonItem
    Friend WithEvents barDockControlTop As DevExpress.XtraBars.BarDockControl
    Friend WithEvents barDockControlBottom As DevExpress.XtraBars.BarDockControl
    Friend WithEvents barDockControlLeft As DevExpress.XtraBars.BarDockControl
    Friend WithEvents barDockControlRight As DevExpress.XtraBars.BarDockControl
    Friend WithEvents imlMenu As System.Windows.Forms.ImageList
    Friend WithEvents lblRodaPe As DevExpress.XtraEditors.LabelControl
    Friend WithEvents lblAguarde As DevExpress.XtraEditors.LabelControl
    ''' <summary>
    ''' The same Controles.TextoNumerico type is declared for numeric-sounding inputs such as txtIM
    ''' and txtCodigoBanco and for plain-text inputs such as txtEmail and txtNomeProprietarioConta.
    ''' </summary>
    Friend WithEvents txtIM As Controles.TextoNumerico
    Friend WithEvents lblIM As System.Windows.Forms.Label
    Friend WithEvents Label8 As System.Windows.Forms.Label
    Friend WithEvents cbContabilista As Stimulsoft.Controls.StiComboBox
    Friend WithEvents OutlookPanelNFe As Stimulsoft.Controls.StiOutlookPanel
    Friend WithEvents Label9 As System.Windows.Forms.Label
    Friend WithEvents cbNFe_Certificado As Stimulsoft.Controls.StiComboBox
    Friend WithEvents Label10 As System.Windows.Forms.Label
    Friend WithEvents txtNFe_Num_Serie As Controles.TextoNumerico
    Friend WithEvents Label11 As System.Windows.Forms.Label
    Friend WithEvents txtNFe_Num_Atual_NF As Controles.TextoNumerico
    Friend WithEvents txtAliquotaSN As Controles.TextoNumerico
    Friend WithEvents Label12 As System.Windows.Forms.Label
    Friend WithEvents Label13 As System.Windows.Forms.Label
    Friend WithEvents txtNFe_CNAE As Controles.TextoNumerico
    Friend WithEvents GroupBox3 As System.Windows.Forms.GroupBox
    ''' <summary>
    ''' The declarations that follow pair each bank-account label with its input: bank code, agency
    ''' and its digit, account and its digit, and the holder's name and CPF/CNPJ.
    ''' </summary>
    Friend WithEvents OutlookPanelDebitoAutomatico As Stimulsoft.Controls.StiOutlookPanel
    Friend WithEvents lblCPFCNPJProprietarioContaCorrente As System.Windows.Forms.Label
    Friend WithEvents txtCPFCNPJProprietarioContaCorrente As Controles.TextoNumerico
    Friend WithEvents lblNomeProprietarioConta As System.Windows.Forms.Label
    Friend WithEvents txtNomeProprietarioConta As Controles.TextoNumerico
    Friend WithEvents lblDigitoContaCorrente As System.Windows.Forms.Label
    Friend WithEvents txtDigitoContaCorrente As Controles.TextoNumerico
    Friend WithEvents lblContaCorrente As System.Windows.Forms.Label
    Friend WithEvents txtContaCorrente As Controles.TextoNumerico
    Friend WithEvents lblDigitoAgencia As System.Windows.Forms.Label
    Friend WithEvents txtDigitoAgencia As Controles.TextoNumerico
    Friend WithEvents lblAgencia As System.Windows.Forms.Label
    Friend WithEvents txtAgencia As Controles.TextoNumerico
    Friend WithEvents lblCodigoBanco As System.Windows.Forms.Label
    Friend WithEvents txtCodigoBanco As Controles.TextoNumerico
    Friend WithEvents lblNomeAgencia As System.Windows.Forms.Label
    Friend WithEvents txtNomeAgencia As Controles.TextoNumerico
    Friend WithEvents ckbReceberEmail As Stimulsoft.Controls.StiCheckBox
    Friend WithEvents chkCentral As DevExpress.XtraEditors.CheckEdit

    ''' <summary>
    ''' The search and grid controls are grouped here: one GridControl field, two GridView fields,
    ''' an image combo box repository item and the combo box, text box and buttons that sit beside
    ''' them.
    ''' </summary>
    Friend WithEvents GridControl2 As DevExpress.XtraGrid.GridControl
    Friend WithEvents btRestaurar As Stimulsoft.Controls.StiButton
    Friend WithEvents cBoxPesquisa As Stimulsoft.Controls.StiComboBox
    Friend WithEvents txtBuscaRapida As Controles.TextoNumerico
    Friend WithEvents btFiltrar As Stimulsoft.Controls.StiButton
    Friend WithEvents GridView2 As DevExpress.XtraGrid.Views.Grid.GridView
    Friend WithEvents RepositoryItemImageComboBox1 As DevExpress.XtraEditors.Repository.RepositoryItemImageComboBox
    Friend WithEvents GridView3 As DevExpress.XtraGrid.Views.Grid.GridView
    Friend WithEvents panelDadosProduto As System.Windows.Forms.Panel
    ''' <summary>
    ''' txtOperador and txtDataAtualizacao are Windows Forms Labels despite the txt prefix. They
    ''' only display text and, unlike the TextoNumerico inputs, the user cannot edit them.
    ''' </summary>
    Friend WithEvents txtOperador As System.Windows.Forms.Label
    Friend WithEvents txtDataAtualizacao As System.Windows.Forms.Label
    Friend WithEvents lblDataAtualizacao As System.Windows.Forms.Label
    Friend WithEvents lblEndereco As System.Windows.Forms.Label
    Friend WithEvents txtEndereco As Controles.TextoNumerico
    Friend WithEvents txtBairro As Controles.TextoNumerico
    Friend WithEvents lblBairro As System.Windows.Forms.Label
    Friend WithEvents txtCidade As Controles.TextoNumerico
    Friend WithEvents cbEstado As Stimulsoft.Controls.StiComboBox
    Friend WithEvents txtCEP As Controles.TextoNumerico
    Friend WithEvents lblCEP As System.Windows.Forms.Label
    Friend WithEvents lblEstado As System.Windows.Forms.Label
    Friend WithEvents txtFax As Controles.TextoNumerico
    Friend WithEvents lblFax As System.Windows.Forms.Label
    Friend WithEvents txtTelefone As Controles.TextoNumerico
    Friend WithEvents lblTelefone As System.Windows.Forms.Label
    Friend WithEvents txtContato As Controles.TextoNumerico
    Friend WithEvents lblContato As System.Windows.Forms.Label
    Friend WithEvents txtCNPJ As Controles.TextoNumerico
    Friend WithEvents lblCNPJ As System.Windows.Forms.Label
    Friend WithEvents txtIE As Controles.TextoNumerico
    Friend WithEvents lblIE As System.Windows.Forms.Label
    Friend WithEvents txtEmail As Controles.TextoNumerico
    Friend WithEvents lblEmail As System.Windows.Forms.Label
    Friend WithEvents lblOperador As System.Windows.Forms.Label
    Friend WithEvents txtPais As Controles.TextoNumerico
    Friend WithEvents lblPais As System.Windows.Forms.Label
    Friend WithEvents txtDDI As Controles.TextoNumerico
    Friend WithEvents lblDDI As System.Windows.Forms.Label
    Friend WithEvents txtDDD As Controles.TextoNumerico
    Friend WithEvents lblDDD As System.Windows.Forms.Label
    Friend WithEvents txtObservacao As Controles.TextoNumerico
    ''' <summary>
    ''' ColunaDDD is the only grid column kept in a field. Any other columns can be reached only
    ''' through a view's Columns collection.
    ''' </summary>
    Friend WithEvents ColunaDDD As DevExpress.XtraGrid.Columns.GridColumn

    ''' <summary>
    ''' This third NFe-related string is declared apart from SerieNfe and Num_NFe_Atual. Like them,
    ''' it is Private and starts as Nothing.
    ''' </summary>
    Dim Num_Serie_Atual As String
    ''' <summary>
    ''' An IContainer disposes every component added to it when the container itself is disposed.
    ''' This field is Nothing until it is assigned.
    ''' </summary>
    Private components As System.ComponentModel.IContainer

End Class
