' Holds a support-ticket detail form's state as public and private fields, alongside DevExpress
' bar-menu items, check boxes, a combo box and labels declared WithEvents. The constructor only
' calls InitializeComponent. Dispose releases the components container before handing off to the
' base Form. Outside code can read and write the public fields at any time, and the class imposes
' no call order on them.
Imports Controles.ComboBox_Busca
Imports DevExpress.XtraGrid.Views.Grid
Imports ClassesSelleRioNet

Partial Public Class FRM_Atendimento_Suporte_Detalhe
    Inherits System.Windows.Forms.Form

    ''' <summary>
    ''' Public fields have no validation or change notification, and each string stays Nothing until
    ''' something assigns it.
    ''' </summary>
    Public ArmazenaCliente As String

    Public ArmazenaEmpresa As String

    ''' <summary>
    ''' The Boolean fields start as False until set, so a False value can't be told apart from one
    ''' that was never assigned.
    ''' </summary>
    Public ArmazenaBloqueado As Boolean

    Public ArmazenaProtocolo As String

    Public ArmazenaAtendimentoOK As Boolean

    Public ArmazenaDiretoTELSAREX As Boolean

    Friend WithEvents barMenu As DevExpress.XtraBars.Bar
    Friend WithEvents cboOperacoes As DevExpress.XtraBars.BarSubItem
    Friend WithEvents imlMenu As System.Windows.Forms.ImageList
    Friend WithEvents bmrMenu As DevExpress.XtraBars.BarManager
    Friend WithEvents BarDockControl2 As DevExpress.XtraBars.BarDockControl
    Friend WithEvents BarDockControl3 As DevExpress.XtraBars.BarDockControl
    Friend WithEvents BarDockControl4 As DevExpress.XtraBars.BarDockControl
    Friend WithEvents BarDockControl5 As DevExpress.XtraBars.BarDockControl
    Friend WithEvents PbMenuRelatórios_Comparativo_Vendas_Promo As DevExpress.XtraBars.BarButtonItem
    Friend WithEvents PbMenuRelatórios_Crescimento_Anual As DevExpress.XtraBars.BarButtonItem
    Friend WithEvents PbMenuRelatórios_Lucro_Promocional As DevExpress.XtraBars.BarButtonItem
    Friend WithEvents PbMenuRelatórios_Listagem_inventário As DevExpress.XtraBars.BarButtonItem
    Friend WithEvents dlfMenu As DevExpress.LookAndFeel.DefaultLookAndFeel
    Friend WithEvents btnMenuFinalizaAtendimento As DevExpress.XtraBars.BarButtonItem
    Friend WithEvents btnMenuGravaAtendimento As DevExpress.XtraBars.BarButtonItem
    Friend WithEvents btnMenuMaiorInformacao As DevExpress.XtraBars.BarButtonItem
    Friend WithEvents btnMenuCarregaMaiorInformacao As DevExpress.XtraBars.BarButtonItem
    Friend WithEvents btnMenuSolucionaProblema As DevExpress.XtraBars.BarButtonItem
    Friend WithEvents lblBarraTempo As System.Windows.Forms.Label
    Friend WithEvents btnFim As DevExpress.XtraBars.BarButtonItem
    Friend WithEvents BarButtonItem1 As DevExpress.XtraBars.BarButtonItem

    ''' <summary>
    ''' This field is the only private data field, reachable only from inside the class; it also
    ''' starts as Nothing.
    ''' </summary>
    Private ArmazenaPessoaAtendida As String

    Private components As System.ComponentModel.IContainer
    Friend WithEvents Panel1 As System.Windows.Forms.Panel
    Friend WithEvents txtCodigoAtendimentoInterno As System.Windows.Forms.Label
    Friend WithEvents Label1 As System.Windows.Forms.Label
    Friend WithEvents cbMicroTerminal As Stimulsoft.Controls.StiComboBox
    Friend WithEvents chkBandaLarga As DevExpress.XtraEditors.CheckEdit
    Friend WithEvents chkEnviaCaixa As DevExpress.XtraEditors.CheckEdit
    Friend WithEvents chkMultiLojas As DevExpress.XtraEditors.CheckEdit
    Friend WithEvents chkRede As DevExpress.XtraEditors.CheckEdit

    Public Sub New()
        InitializeComponent()
    End Sub

    Protected Overrides Sub Dispose(ByVal disposing As Boolean)
        ' components can be Nothing, so the check avoids a NullReferenceException. Managed objects
        ' are released only when disposing is True, not on the finalizer path.
        If disposing AndAlso components IsNot Nothing Then
            components.Dispose()
        End If
        ' The base call runs in every case so that the Form's own resources are released.
        MyBase.Dispose(disposing)
    End Sub

End Class
