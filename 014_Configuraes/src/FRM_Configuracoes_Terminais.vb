' Declares a Windows Forms form holding a DevExpress bar menu with its buttons, dock controls,
' image list and look-and-feel, plus two picture boxes and a label, all declared WithEvents so
' Handles clauses can bind to them. Construction only calls InitializeComponent, and disposal
' releases the components container before handing off to the base Form.
Partial Public Class FRM_Configuracoes_Terminais
    Inherits System.Windows.Forms.Form

    Private ModeloPadraoAnterior As Integer = 0
    Private ModeloAuxiliarAnterior As Integer = 0
#Region " Windows Form Designer generated code "

    Friend WithEvents pbTop As System.Windows.Forms.Label
    Friend WithEvents barMenu As DevExpress.XtraBars.Bar
    Friend WithEvents cboMenuOperacoes As DevExpress.XtraBars.BarSubItem
    Friend WithEvents btnGravar As DevExpress.XtraBars.BarButtonItem
    Friend WithEvents bmrMenu As DevExpress.XtraBars.BarManager
    Friend WithEvents barDockControlTop As DevExpress.XtraBars.BarDockControl
    Friend WithEvents barDockControlBottom As DevExpress.XtraBars.BarDockControl
    Friend WithEvents barDockControlLeft As DevExpress.XtraBars.BarDockControl
    Friend WithEvents barDockControlRight As DevExpress.XtraBars.BarDockControl
    Friend WithEvents imlMenu As System.Windows.Forms.ImageList
    Friend WithEvents dlfMenu As DevExpress.LookAndFeel.DefaultLookAndFeel
    Friend WithEvents btnMenuTesteGeral As DevExpress.XtraBars.BarButtonItem
    Friend WithEvents btnMenuTestaSelecionada As DevExpress.XtraBars.BarButtonItem
    Friend WithEvents btnPMenuConfigSerialPadrao As DevExpress.XtraBars.BarButtonItem
    Friend WithEvents btnMenuConfigSerialAuxiliar As DevExpress.XtraBars.BarButtonItem
    Friend WithEvents Btn_MenuConfigPadrao As DevExpress.XtraBars.BarButtonItem
    Friend WithEvents btnMenuCopiaAtalhos As DevExpress.XtraBars.BarButtonItem
    Friend WithEvents btnMenuCadastroIPS As DevExpress.XtraBars.BarButtonItem
    Friend WithEvents btnFim As DevExpress.XtraBars.BarButtonItem
    Friend WithEvents btnMenuConfigPadrao As DevExpress.XtraBars.BarButtonItem

#End Region

    Friend WithEvents picImagemPadrao As System.Windows.Forms.PictureBox
    Friend WithEvents picImagemAuxiliar As System.Windows.Forms.PictureBox
    ''' <summary>
    ''' Absolute fixed path on drive C, so the location does not depend on the working directory; as
    ''' a compile-time constant, changing it needs a rebuild.
    ''' </summary>
    Const ArquivoTerminaisINI As String = "C:\ms\sellerionet\TerminaisAtalhos.ini"
    ''' <summary>
    ''' Can stay Nothing, which is why Dispose checks it before use.
    ''' </summary>
    Private components As System.ComponentModel.IContainer

    Public Sub New()
        InitializeComponent()
    End Sub

    'Descartar substituições de formulário para limpar a lista de componentes.
    Protected Overrides Sub Dispose(ByVal disposing As Boolean)
        ' Components are released only on an explicit Dispose (disposing True) and only if the
        ' container exists.
        If disposing AndAlso components IsNot Nothing Then
            components.Dispose()
        End If
        ' Runs in both cases, so the Form's own resources are always released.
        MyBase.Dispose(disposing)
    End Sub

    Friend WithEvents Label14 As System.Windows.Forms.Label

End Class
