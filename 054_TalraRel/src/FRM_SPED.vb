' Declares the controls of a DevExpress form. The form offers a period with two dates and a check
' option, a three-way profile choice, a grid of stores with a marking column, and groups of check
' boxes labelled by register codes. It also has a menu bar, a progress bar and a rich text box for
' displayed text. Every control is a WithEvents field, so event handlers in other parts of the
' partial class can bind to them with Handles clauses.
Imports Microsoft.SqlServer.Management.Smo
Imports Microsoft.SqlServer.Management.Common

Partial Public Class FRM_SPED
    Inherits DevExpress.XtraEditors.XtraForm

#Region "::Variáveis Publicas de preços da loja::"


#End Region

    ''' <summary>
    ''' Plain container for non-visual components such as imlMenu. Components added to it can be
    ''' disposed together with it. It is not WithEvents, so nothing can handle events on it.
    ''' </summary>
    Private components As System.ComponentModel.IContainer

#Region "Windows Form Designer generated code"

    ''' <summary>
    ''' WithEvents lets methods bind to these controls through Handles clauses. Assigning a new
    ''' control to one of these fields moves those handlers to the new instance and detaches them
    ''' from the old one.
    ''' </summary>
    Friend WithEvents lblAguarde As DevExpress.XtraEditors.LabelControl
    ''' <summary>
    ''' An ImageList keeps its images by index, so bar items that point to an index show a different
    ''' picture if the images are reordered.
    ''' </summary>
    Friend WithEvents imlMenu As System.Windows.Forms.ImageList
    Friend WithEvents dlfMenu As DevExpress.LookAndFeel.DefaultLookAndFeel
    ''' <summary>
    ''' The BarManager owns barMenu and its items. It places bars using the four BarDockControl
    ''' fields, which act as the docking areas on the form's edges.
    ''' </summary>
    Friend WithEvents bmrMenu As DevExpress.XtraBars.BarManager
    Friend WithEvents barMenu As DevExpress.XtraBars.Bar
    Friend WithEvents btnMenuOperacoes As DevExpress.XtraBars.BarSubItem
    Friend WithEvents btnFim As DevExpress.XtraBars.BarButtonItem
    ''' <summary>
    ''' Removing any of these dock controls leaves the bar manager without that docking edge, so a
    ''' bar docked there cannot be placed.
    ''' </summary>
    Friend WithEvents BarDockControl1 As DevExpress.XtraBars.BarDockControl
    Friend WithEvents BarDockControl2 As DevExpress.XtraBars.BarDockControl
    Friend WithEvents BarDockControl3 As DevExpress.XtraBars.BarDockControl
    Friend WithEvents BarDockControl4 As DevExpress.XtraBars.BarDockControl
    Friend WithEvents BarSubItem1 As DevExpress.XtraBars.BarSubItem
    ''' <summary>
    ''' Repository items are not standalone controls. They are editor settings that grid columns or
    ''' bar items reference, and one item can serve several columns at once.
    ''' </summary>
    Friend WithEvents RepositoryItemImageEdit1 As DevExpress.XtraEditors.Repository.RepositoryItemImageEdit
    Friend WithEvents RepositoryItemTextEdit3 As DevExpress.XtraEditors.Repository.RepositoryItemTextEdit
    Friend WithEvents lblRodape As DevExpress.XtraEditors.LabelControl
    Friend WithEvents btnMenuGeraTxtSped As DevExpress.XtraBars.BarButtonItem
    ''' <summary>
    ''' The outlook bar shows several StiOutlookPanel sections: registers, profile, period and
    ''' store. Each panel is the parent of its own group of inputs.
    ''' </summary>
    Friend WithEvents StiOutlookBarInfosProdutos As Stimulsoft.Controls.StiOutlookBar
    Friend WithEvents OtkPanelRegistros As Stimulsoft.Controls.StiOutlookPanel
    ''' <summary>
    ''' Unlike the profile radio buttons, every CheckEdit toggles on its own, so any combination of
    ''' registers in a group can be checked, including none.
    ''' </summary>
    Friend WithEvents grpC400 As System.Windows.Forms.GroupBox
    Friend WithEvents chkC495 As DevExpress.XtraEditors.CheckEdit
    Friend WithEvents chkC490 As DevExpress.XtraEditors.CheckEdit
    Friend WithEvents chkC460 As DevExpress.XtraEditors.CheckEdit
    Friend WithEvents chkC410 As DevExpress.XtraEditors.CheckEdit
    Friend WithEvents chkC470 As DevExpress.XtraEditors.CheckEdit
    Friend WithEvents chkC425 As DevExpress.XtraEditors.CheckEdit
    Friend WithEvents chkC420 As DevExpress.XtraEditors.CheckEdit
    Friend WithEvents chkC405 As DevExpress.XtraEditors.CheckEdit
    Friend WithEvents chkC400 As DevExpress.XtraEditors.CheckEdit
    Friend WithEvents grpBlocoC300 As System.Windows.Forms.GroupBox
    Friend WithEvents chkC390 As DevExpress.XtraEditors.CheckEdit
    Friend WithEvents chkC350 As DevExpress.XtraEditors.CheckEdit
    Friend WithEvents chkC321 As DevExpress.XtraEditors.CheckEdit
    Friend WithEvents chkC370 As DevExpress.XtraEditors.CheckEdit
    Friend WithEvents chkC320 As DevExpress.XtraEditors.CheckEdit
    Friend WithEvents chkC300 As DevExpress.XtraEditors.CheckEdit
    Friend WithEvents grpBlocoC100 As System.Windows.Forms.GroupBox
    Friend WithEvents chkC195 As DevExpress.XtraEditors.CheckEdit
    Friend WithEvents chkC110 As DevExpress.XtraEditors.CheckEdit
    Friend WithEvents chkC190 As DevExpress.XtraEditors.CheckEdit
    Friend WithEvents chkC113 As DevExpress.XtraEditors.CheckEdit
    Friend WithEvents chkC170 As DevExpress.XtraEditors.CheckEdit
    Friend WithEvents chkC114 As DevExpress.XtraEditors.CheckEdit
    Friend WithEvents chkC100 As DevExpress.XtraEditors.CheckEdit
    Friend WithEvents grpBloco0 As System.Windows.Forms.GroupBox
    ''' <summary>
    ''' Block 0 contains only two check boxes. They are grouped the same way as the C blocks, so
    ''' code that reads them by group sees the same structure.
    ''' </summary>
    Friend WithEvents chk0460 As DevExpress.XtraEditors.CheckEdit
    Friend WithEvents chk0450 As DevExpress.XtraEditors.CheckEdit
    Friend WithEvents OtkPanelPerfil As Stimulsoft.Controls.StiOutlookPanel
    ''' <summary>
    ''' Windows Forms makes RadioButtons mutually exclusive only among siblings of the same parent.
    ''' rdbPerfilA, rdbPerfilB and rdbPerfilC must share one container to act as a single profile
    ''' choice.
    ''' </summary>
    Friend WithEvents rdbPerfilB As System.Windows.Forms.RadioButton
    Friend WithEvents rdbPerfilA As System.Windows.Forms.RadioButton
    Friend WithEvents OtkPanelPeriodo As Stimulsoft.Controls.StiOutlookPanel
    ''' <summary>
    ''' A CheckEdit keeps a Boolean state, so this option is either on or off and is independent of
    ''' the chosen dates.
    ''' </summary>
    Friend WithEvents chkRetificacao As DevExpress.XtraEditors.CheckEdit
    Friend WithEvents Label1 As System.Windows.Forms.Label
    ''' <summary>
    ''' DateEdit holds its value as an object that can be empty. Code that reads txtDataFim or
    ''' txtDataInicio must handle a blank date before it converts one.
    ''' </summary>
    Friend WithEvents txtDataFim As DevExpress.XtraEditors.DateEdit
    Friend WithEvents txtDataInicio As DevExpress.XtraEditors.DateEdit
    Friend WithEvents Label2 As System.Windows.Forms.Label
    Friend WithEvents Label6 As System.Windows.Forms.Label
    Friend WithEvents btFiltrar As Stimulsoft.Controls.StiButton
    Friend WithEvents OtkPanelLoja As Stimulsoft.Controls.StiOutlookPanel
    ''' <summary>
    ''' The grid can own several views, GridView5 and GridView6, but only one is displayed as its
    ''' main view at a time. Columns belong to the view they were added to.
    ''' </summary>
    Friend WithEvents gdControl As DevExpress.XtraGrid.GridControl
    Friend WithEvents GridView5 As DevExpress.XtraGrid.Views.Grid.GridView
    ''' <summary>
    ''' ColMarcar is the marking column. Reading which stores are marked means iterating the view's
    ''' rows and checking this column's value for each row.
    ''' </summary>
    Friend WithEvents ColMarcar As DevExpress.XtraGrid.Columns.GridColumn
    Friend WithEvents ColCodigo As DevExpress.XtraGrid.Columns.GridColumn
    Friend WithEvents ColLoja As DevExpress.XtraGrid.Columns.GridColumn
    Friend WithEvents ColCidade As DevExpress.XtraGrid.Columns.GridColumn
    Friend WithEvents ColEstado As DevExpress.XtraGrid.Columns.GridColumn
    Friend WithEvents ColCNPJ As DevExpress.XtraGrid.Columns.GridColumn
    Friend WithEvents ColIE As DevExpress.XtraGrid.Columns.GridColumn
    Friend WithEvents ColFax As DevExpress.XtraGrid.Columns.GridColumn
    Friend WithEvents ColTelefone As DevExpress.XtraGrid.Columns.GridColumn
    Friend WithEvents ColCEP As DevExpress.XtraGrid.Columns.GridColumn
    Friend WithEvents ColRazaoSocial As DevExpress.XtraGrid.Columns.GridColumn
    Friend WithEvents ColEndereco As DevExpress.XtraGrid.Columns.GridColumn
    Friend WithEvents ColNumero As DevExpress.XtraGrid.Columns.GridColumn
    Friend WithEvents ColComplemento As DevExpress.XtraGrid.Columns.GridColumn
    Friend WithEvents ColBairro As DevExpress.XtraGrid.Columns.GridColumn
    ''' <summary>
    ''' The image combo box item shows a picture for each stored value. A value with no matching
    ''' entry in its list shows no image.
    ''' </summary>
    Friend WithEvents RepositoryItemImageComboBox3 As DevExpress.XtraEditors.Repository.RepositoryItemImageComboBox
    Friend WithEvents GridView6 As DevExpress.XtraGrid.Views.Grid.GridView
    ''' <summary>
    ''' rdbPerfilC follows the same rule: it only clears rdbPerfilA and rdbPerfilB when placed in
    ''' their parent container.
    ''' </summary>
    Friend WithEvents rdbPerfilC As System.Windows.Forms.RadioButton
    ''' <summary>
    ''' The C800 group follows the same rule as the other register groups: its four check boxes are
    ''' independent of each other.
    ''' </summary>
    Friend WithEvents grpC800 As System.Windows.Forms.GroupBox
    Friend WithEvents chkC850 As DevExpress.XtraEditors.CheckEdit
    Friend WithEvents chkC800 As DevExpress.XtraEditors.CheckEdit
    Friend WithEvents chkC890 As DevExpress.XtraEditors.CheckEdit
    Friend WithEvents chkC860 As DevExpress.XtraEditors.CheckEdit
    Friend WithEvents PanelControl1 As DevExpress.XtraEditors.PanelControl
    ''' <summary>
    ''' txtSped is a RichTextBox, so it keeps all of its text in memory. A very large amount of text
    ''' makes each update of the box more expensive.
    ''' </summary>
    Friend WithEvents txtSped As System.Windows.Forms.RichTextBox
    Friend WithEvents gbTexto As System.Windows.Forms.GroupBox
    ''' <summary>
    ''' By default the DevExpress progress bar takes positions from 0 to 100. Code that reports
    ''' progress must scale its counts to that range or change the range first.
    ''' </summary>
    Friend WithEvents pbControle As DevExpress.XtraEditors.ProgressBarControl

#End Region

End Class
