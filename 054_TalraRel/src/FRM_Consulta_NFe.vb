' Declares the instance state and the WithEvents control references of a DevExpress XtraForm that
' combines a grid, search inputs for a number and a CPF/CNPJ value, status check boxes and a bar
' menu with print and export items. Sub New calls InitializeComponent, so the control fields stay
' Nothing until that call returns. Dispose releases the components container before the base form
' is disposed.
Imports System.Data.OleDb
Imports System.Data.SqlClient
Imports DevExpress.XtraEditors
Imports System.Net.Mail
Imports DevExpress.XtraPrinting
Imports System.Drawing.Printing
Imports ClassesMisterChefNet.Cadastro
Imports ClassesMisterChefNet.Venda
Imports ClassesMisterChefNet.Diversos
Imports ClassesMisterChefNet.Cadastro.Login
Imports ClassesMisterChefNet.Cadastro.DWPerfis
Imports ClassesMisterChefNet.Cadastro.DWModulos
Imports ClassesMisterChefNet.Globais
Imports ClassesMisterChefNet.Conexao
Imports ClassesMisterChefNet.Estrutura
Imports ClassesMisterChefNet.Configuracoes
Imports ClassesMisterChefNet.Contas
Imports ClassesMisterChefNet.Cadastro.Produto


Partial Public Class FRM_Consulta_NFe
    Inherits DevExpress.XtraEditors.XtraForm

    ''' <summary>
    ''' These three flags get no initializer, so they start as False until some code assigns them.
    ''' </summary>
    Dim Inserir As Boolean
    Dim Gravar As Boolean
    Dim Excluir As Boolean

    ''' <summary>
    ''' ArmazenaMarcado starts False and ArmazenaExpandeLoja starts True. The two selection strings
    ''' start empty rather than Nothing, so they can be compared or concatenated before any store is
    ''' picked.
    ''' </summary>
    Dim ArmazenaMarcado As Boolean = False
    Dim ArmazenaExpandeLoja As Boolean = True
    Dim SelecaoLojaC As String = ""
    Dim SelecaoLoja As String = ""
    ''' <summary>
    ''' Both export fields have no initializer and stay Nothing until assigned, so code reading them
    ''' must allow for that.
    ''' </summary>
    Dim ArmazenaDataExporta As String
    Dim ArmazenaLojaExporta As String
    ''' <summary>
    ''' CarregandoTela starts True, so any code that reads it sees True until something sets it to
    ''' False.
    ''' </summary>
    Dim CarregandoTela As Boolean = True
    ''' <summary>
    ''' A field initializer runs once per instance, before the body of Sub New and so before
    ''' InitializeComponent. The connection string is therefore captured when the form is
    ''' constructed, and later changes to Config.ConexaoDadosLocal do not reach this instance.
    ''' </summary>
    Dim NovaConexaoLOcal As String = ClassesMisterChefNet.Configuracoes.Config.ConexaoDadosLocal

    ''' <summary>
    ''' WithEvents lets Handles clauses bind to these controls. Assigning a different object to one
    ''' of these fields moves those handlers to the new object.
    ''' </summary>
    Friend WithEvents lblAguarde As DevExpress.XtraEditors.LabelControl
    Friend WithEvents lblRodape As DevExpress.XtraEditors.LabelControl
    Friend WithEvents imlMenu As System.Windows.Forms.ImageList
    Friend WithEvents dlfMenu As DevExpress.LookAndFeel.DefaultLookAndFeel
    Friend WithEvents bmrMenu As DevExpress.XtraBars.BarManager
    Friend WithEvents barMenu As DevExpress.XtraBars.Bar
    Friend WithEvents btnMenuOperacoes As DevExpress.XtraBars.BarSubItem
    Friend WithEvents btnMenuImprime As DevExpress.XtraBars.BarButtonItem
    Friend WithEvents btnMenuExportar As DevExpress.XtraBars.BarSubItem
    Friend WithEvents btnMenuExportaExcel As DevExpress.XtraBars.BarButtonItem
    Friend WithEvents btnMenuExportaHtml As DevExpress.XtraBars.BarButtonItem
    Friend WithEvents btnMenuExportaTXT As DevExpress.XtraBars.BarButtonItem
    Friend WithEvents btnFim As DevExpress.XtraBars.BarButtonItem
    Friend WithEvents BarDockControl1 As DevExpress.XtraBars.BarDockControl
    Friend WithEvents BarDockControl2 As DevExpress.XtraBars.BarDockControl
    Friend WithEvents BarDockControl3 As DevExpress.XtraBars.BarDockControl
    Friend WithEvents BarDockControl4 As DevExpress.XtraBars.BarDockControl
    Friend WithEvents BarSubItem1 As DevExpress.XtraBars.BarSubItem
    Friend WithEvents RepositoryItemImageEdit1 As DevExpress.XtraEditors.Repository.RepositoryItemImageEdit
    Friend WithEvents RepositoryItemTextEdit3 As DevExpress.XtraEditors.Repository.RepositoryItemTextEdit
    Friend WithEvents Label4 As System.Windows.Forms.Label
    Friend WithEvents txtNumNFe As Controles.TextoNumerico
    Friend WithEvents GroupBox2 As System.Windows.Forms.GroupBox
    Friend WithEvents TxtCpfCnpj As Controles.TextoNumerico
    Friend WithEvents lblCpfCnpj As System.Windows.Forms.Label
    Friend WithEvents chkStatusCancelada As DevExpress.XtraEditors.CheckEdit
    Friend WithEvents cbCpfCnpj As Stimulsoft.Controls.StiComboBox
    Friend WithEvents Label6 As System.Windows.Forms.Label
    Friend WithEvents ColCpfCnpj As DevExpress.XtraGrid.Columns.GridColumn
    Friend WithEvents ColDataHoraEmiss As DevExpress.XtraGrid.Columns.GridColumn
    Friend WithEvents ColTotalDocumento As DevExpress.XtraGrid.Columns.GridColumn
    Friend WithEvents ColCancelado As DevExpress.XtraGrid.Columns.GridColumn
    Friend WithEvents ColCodLoja As DevExpress.XtraGrid.Columns.GridColumn
    Friend WithEvents ToolTipController As DevExpress.Utils.ToolTipController
    Friend WithEvents ToolTip As System.Windows.Forms.ToolTip
    Friend WithEvents lblTopo As DevExpress.XtraEditors.LabelControl
    Friend WithEvents ColCodigoCliente As DevExpress.XtraGrid.Columns.GridColumn
    Friend WithEvents ColTotal As DevExpress.XtraGrid.Columns.GridColumn
    Friend WithEvents ColChaveNfe As DevExpress.XtraGrid.Columns.GridColumn
    Friend WithEvents ChkCaixaAberto As DevExpress.XtraEditors.CheckEdit
    Friend WithEvents ColGuidNfe As DevExpress.XtraGrid.Columns.GridColumn
    Friend WithEvents ColTipoNota As DevExpress.XtraGrid.Columns.GridColumn
    Friend WithEvents ColNumTipoNota As DevExpress.XtraGrid.Columns.GridColumn
    Friend WithEvents cbCnpjCpf As Stimulsoft.Controls.StiComboBox

    'Exigido pelo Windows Form Designer
    Private components As System.ComponentModel.IContainer

    Friend WithEvents PanelControl1 As DevExpress.XtraEditors.PanelControl
    Friend WithEvents GridControl2 As DevExpress.XtraGrid.GridControl

    ''' <summary>
    ''' InitializeComponent must run first, because every WithEvents control field is Nothing before
    ''' it.
    ''' </summary>
    Public Sub New()
        InitializeComponent()
    End Sub

    'Descartar substituições de formulário para limpar a lista de componentes.
    Protected Overrides Sub Dispose(ByVal disposing As Boolean)
        ' components is Nothing when no designer component needed a container, and the check
        ' avoids calling Dispose on it. When disposing is False, the call comes from finalization
        ' and the managed components are left alone.
        If disposing AndAlso components IsNot Nothing Then
            components.Dispose()
        End If
        ' The base call runs in both cases, so the form itself is still disposed.
        MyBase.Dispose(disposing)
    End Sub
End Class
