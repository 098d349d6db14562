' Declares the controls and state fields of a DevExpress form: buttons, a picture box, a panel,
' and grid views and columns for product stock figures. The constructor builds the controls
' through InitializeComponent, and Dispose releases the component container before the base form.
' Field initializers run first, so the configuration value is read before any control exists.
Imports System.Data.SqlClient

Imports FuncoesObjetos
Imports FuncoesDados
Imports FuncoesNumericas
Imports FuncoesTexto

Partial Public Class FRM_Relatorio_Analise_Produto
    Inherits DevExpress.XtraEditors.XtraForm

    ''' <summary>
    ''' Declared WithEvents so that any Handles clause for these controls is attached whenever the
    ''' field is assigned.
    ''' </summary>
    Friend WithEvents PbBarraRodape As Pelvatra.PowerTouch.PowerButton
    Friend WithEvents PowerButton1 As Pelvatra.PowerTouch.PowerButton
    Friend WithEvents ColValorConsumo As DevExpress.XtraGrid.Columns.GridColumn
    Friend WithEvents PanelControl1 As DevExpress.XtraEditors.PanelControl
    Friend WithEvents PowerButton6 As Pelvatra.PowerTouch.PowerButton
    Friend WithEvents PowerButton7 As Pelvatra.PowerTouch.PowerButton
    Friend WithEvents GridView3 As DevExpress.XtraGrid.Views.Grid.GridView
    Friend WithEvents ColUnidade As DevExpress.XtraGrid.Columns.GridColumn
    Friend WithEvents RepositoryItemImageComboBox1 As DevExpress.XtraEditors.Repository.RepositoryItemImageComboBox
    Friend WithEvents PowerButton2 As Pelvatra.PowerTouch.PowerButton
    Friend WithEvents GridView2 As DevExpress.XtraGrid.Views.Grid.GridView
    Friend WithEvents PbAguarde As Pelvatra.PowerTouch.PowerButton
    Friend WithEvents GridControl2 As DevExpress.XtraGrid.GridControl
    Friend WithEvents ColEntradaEstoque As DevExpress.XtraGrid.Columns.GridColumn
    Friend WithEvents ColEntradaLoja As DevExpress.XtraGrid.Columns.GridColumn
    Friend WithEvents ColSaidaEstoque As DevExpress.XtraGrid.Columns.GridColumn
    Friend WithEvents ColAlmoxarifado As DevExpress.XtraGrid.Columns.GridColumn
    Friend WithEvents ColSaidaLoja As DevExpress.XtraGrid.Columns.GridColumn
    Friend WithEvents ColValorDesvio As DevExpress.XtraGrid.Columns.GridColumn
    Friend WithEvents PictureBox1 As System.Windows.Forms.PictureBox
    Friend WithEvents ColDesvio As DevExpress.XtraGrid.Columns.GridColumn
    Friend WithEvents ColConsumoSistema As DevExpress.XtraGrid.Columns.GridColumn
    Friend WithEvents ColConsumo As DevExpress.XtraGrid.Columns.GridColumn
    Friend WithEvents ColEstoqueFinal As DevExpress.XtraGrid.Columns.GridColumn
    Friend WithEvents ColCompras As DevExpress.XtraGrid.Columns.GridColumn
    Friend WithEvents ColProduto As DevExpress.XtraGrid.Columns.GridColumn
    Friend WithEvents ColEstoqueInicial As DevExpress.XtraGrid.Columns.GridColumn
    Friend WithEvents ColDataInicial As DevExpress.XtraGrid.Columns.GridColumn
    Friend WithEvents PbMenuFim As Pelvatra.PowerTouch.PowerButton

    Dim ArmazenaMarcado As Boolean = False
    Dim ArmazenaExpandeLoja As Boolean = True
    Dim SelecaoLojaC As String = ""
    Dim SelecaoLoja As String = ""
    Dim ds3 As DataSet
    Dim dt3 As DataTable
    ''' <summary>
    ''' Read from the configuration file when the form is created, with "0" as the default. CBool
    ''' turns that default into False. Text that is neither numeric nor True/False throws, and the
    ''' form is then never constructed.
    ''' </summary>
    Dim UsaDataAnterior As Boolean = CBool(UsarCLS.LeDadoArquivoIni("Inventario", "Data Anterior", CStr(0), UsarCLS.arqConfig))
    Dim LinhaDataRow As DataRow
    Dim CarregandoTela As Boolean = True
    Dim CodigoCardapio As String

    Dim ArmazenaDataExporta As String
    Dim ArmazenaLojaExporta As String

    ''' <summary>
    ''' Holds the components that are disposed together in Dispose. It stays Nothing if none are
    ''' added.
    ''' </summary>
    Private components As System.ComponentModel.IContainer

    ''' <summary>
    ''' The field initializers, including the configuration read, have already run when
    ''' InitializeComponent builds the controls.
    ''' </summary>
    Public Sub New()
        InitializeComponent()
    End Sub

    ''' <summary>
    ''' The container is released only on an explicit Dispose, not during finalization.
    ''' MyBase.Dispose always runs, so the form's own resources are still freed.
    ''' </summary>
    Protected Overrides Sub Dispose(ByVal disposing As Boolean)
        If disposing AndAlso components IsNot Nothing Then
            components.Dispose()
        End If
        MyBase.Dispose(disposing)
    End Sub

End Class
