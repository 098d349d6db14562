' Declares a DevExpress form that holds a grid of quotes with a check-box column, a second grid, a
' quick-search box with search-type combo, a date range, filter and "all" buttons, a timer and a
' bar menu with an e-mail command. The constructor builds these controls through
' InitializeComponent, and Dispose releases them through the components container. Three fields
' keep the form's state between event handlers: two single Orcamento references and a list of
' selected rows.
Imports Utilitarios
Imports ClassesMisterChefNet

Partial Public Class FRM_Consulta_Orcamento
    Inherits DevExpress.XtraEditors.XtraForm

    'Exigido pelo Windows Form Designer
    Private components As System.ComponentModel.IContainer

    ''' <summary>
    ''' Every control is declared Friend WithEvents, so any Handles clause in the class is bound to
    ''' whatever instance the field holds, and assigning a new instance moves those handlers to it.
    ''' </summary>
    Friend WithEvents txtBuscaRapida As Controles.TextoNumerico
    Friend WithEvents btFiltrar As Stimulsoft.Controls.StiButton
    Friend WithEvents PanelControl2 As DevExpress.XtraEditors.PanelControl
    Friend WithEvents RepositoryItemLookUpEdit1 As DevExpress.XtraEditors.Repository.RepositoryItemLookUpEdit
    Friend WithEvents Calculadora As DevExpress.XtraEditors.Repository.RepositoryItemCalcEdit
    Friend WithEvents GridView4 As DevExpress.XtraGrid.Views.Grid.GridView
    Friend WithEvents cbTipoBusca As Stimulsoft.Controls.StiComboBox
    Friend WithEvents GBox1 As System.Windows.Forms.GroupBox
    Friend WithEvents Timer1 As System.Windows.Forms.Timer
    Friend WithEvents RepositoryItemCheckEdit1 As DevExpress.XtraEditors.Repository.RepositoryItemCheckEdit
    Friend WithEvents ColNumeroOrcamento As DevExpress.XtraGrid.Columns.GridColumn
    Friend WithEvents ColCliente As DevExpress.XtraGrid.Columns.GridColumn
    Friend WithEvents ColValorTotal As DevExpress.XtraGrid.Columns.GridColumn
    Friend WithEvents ColEstadoOrcamento As DevExpress.XtraGrid.Columns.GridColumn
    Friend WithEvents ColCheckBox As DevExpress.XtraGrid.Columns.GridColumn
    Friend WithEvents RepositoryItemCheckEdit2 As DevExpress.XtraEditors.Repository.RepositoryItemCheckEdit
    Friend WithEvents btTodos As Stimulsoft.Controls.StiButton
    ''' <summary>
    ''' GridConsulta and gridItens are separate GridControl instances; the column fields below
    ''' belong to the views attached to them, so a column field is only meaningful for its own view.
    ''' </summary>
    Friend WithEvents GridConsulta As DevExpress.XtraGrid.GridControl
    Friend WithEvents GridOrcamentos As DevExpress.XtraGrid.Views.Grid.GridView
    Friend WithEvents ColCodigoCliente As DevExpress.XtraGrid.Columns.GridColumn
    Friend WithEvents ColCodigoLoja As DevExpress.XtraGrid.Columns.GridColumn
    Friend WithEvents ColCodEstOrcamento As DevExpress.XtraGrid.Columns.GridColumn
    Friend WithEvents gridItens As DevExpress.XtraGrid.GridControl
    Friend WithEvents gridImpressao As DevExpress.XtraGrid.Views.Grid.GridView
    Friend WithEvents RepositoryItemCheckEdit3 As DevExpress.XtraEditors.Repository.RepositoryItemCheckEdit
    Friend WithEvents RepositoryItemCalcEdit1 As DevExpress.XtraEditors.Repository.RepositoryItemCalcEdit
    Friend WithEvents RepositoryItemLookUpEdit2 As DevExpress.XtraEditors.Repository.RepositoryItemLookUpEdit
    Friend WithEvents RepositoryItemCheckEdit4 As DevExpress.XtraEditors.Repository.RepositoryItemCheckEdit
    Friend WithEvents GridView2 As DevExpress.XtraGrid.Views.Grid.GridView
    Friend WithEvents GridColumn1 As DevExpress.XtraGrid.Columns.GridColumn
    Friend WithEvents GridColumn2 As DevExpress.XtraGrid.Columns.GridColumn
    Friend WithEvents GridColumn3 As DevExpress.XtraGrid.Columns.GridColumn
    Friend WithEvents GridColumn4 As DevExpress.XtraGrid.Columns.GridColumn
    Friend WithEvents GridColumn5 As DevExpress.XtraGrid.Columns.GridColumn
    Friend WithEvents txtDataFim As DevExpress.XtraEditors.DateEdit
    Friend WithEvents txtDataInicio As DevExpress.XtraEditors.DateEdit
    Friend WithEvents Label2 As System.Windows.Forms.Label
    Friend WithEvents Label1 As System.Windows.Forms.Label
    Friend WithEvents ColSubTotal As DevExpress.XtraGrid.Columns.GridColumn
    Friend WithEvents ColDesconto As DevExpress.XtraGrid.Columns.GridColumn
    Friend WithEvents ColValorEntrega As DevExpress.XtraGrid.Columns.GridColumn
    Friend WithEvents GridColumn7 As DevExpress.XtraGrid.Columns.GridColumn
    Friend WithEvents GridColumn8 As DevExpress.XtraGrid.Columns.GridColumn
    Friend WithEvents ColDocumentoCliente As DevExpress.XtraGrid.Columns.GridColumn
    Friend WithEvents PictureBox1 As System.Windows.Forms.PictureBox
    ''' <summary>
    ''' The bar manager owns barMenu and its items; the e-mail button sits under the operations
    ''' sub-menu.
    ''' </summary>
    Friend WithEvents dlfMenu As DevExpress.LookAndFeel.DefaultLookAndFeel
    Friend WithEvents bmrMenu As DevExpress.XtraBars.BarManager
    Friend WithEvents barMenu As DevExpress.XtraBars.Bar
    Friend WithEvents btnMenuOperacoes As DevExpress.XtraBars.BarSubItem
    Friend WithEvents btnMenuEnviarEmail As DevExpress.XtraBars.BarButtonItem

#Region " Variaveis "

    ''' <summary>
    ''' Starts as Nothing and stays so until code assigns a quote, so readers must check for Nothing
    ''' first.
    ''' </summary>
    Dim _OrcamentoSelecionado As Orcamento
    ''' <summary>
    ''' Created by the field initializer, which runs before the constructor body, so the list
    ''' exists, empty, as soon as the form is built. Being an ArrayList, its items are Object and
    ''' must be cast when read.
    ''' </summary>
    Dim _SelectedRows As New ArrayList

    ''' <summary>
    ''' Kept apart from _OrcamentoSelecionado, so both can hold different quotes at once.
    ''' </summary>
    Dim _OrcamentoRelatorio As Orcamento

#End Region

    ''' <summary>
    ''' Until InitializeComponent returns, every control field above is Nothing, so no control may
    ''' be touched before this call.
    ''' </summary>
    Public Sub New()
        InitializeComponent()
    End Sub

    'Descartar substituições de formulário para limpar a lista de componentes.
    Protected Overrides Sub Dispose(ByVal disposing As Boolean)
        ' components can be Nothing when no designer component needed the container; when
        ' disposing is False the call comes from finalization, where managed objects must not be
        ' touched.
        If disposing AndAlso components IsNot Nothing Then
            components.Dispose()
        End If
        ' Always called, on both paths, so the base form can release its own resources.
        MyBase.Dispose(disposing)
    End Sub

End Class
