' Declares the designer half of a partial form class that derives from the DevExpress XtraForm.
' The constructor builds the base form and then calls InitializeComponent. Dispose releases the
' components container before handing off to the base class. The fields hold the form's controls,
' column headers, image lists and timer. Each field is declared WithEvents, so the other part of
' the class can bind handlers to it with Handles clauses.
Imports TorneVan
Imports SegurancaMisterChef.Senha
Imports ClassesMisterChefNet.ErrorLog
Imports System.Web.Services.Protocols
Partial Public Class FRM_Vendas_Mesas_Final
    Inherits DevExpress.XtraEditors.XtraForm

#Region " Windows Form Designer generated code "

    ''' <summary>
    ''' The base constructor runs first, then InitializeComponent creates and lays out the controls.
    ''' Any setup that touches a control field must come after that call, because before it every
    ''' field below is still Nothing.
    ''' </summary>
    Public Sub New()
        MyBase.New()

        'This call is required by the Windows Form Designer.
        InitializeComponent()

        'Add any initialization after the InitializeComponent() call

    End Sub

    'Form overrides dispose to clean up the component list.
    Protected Overloads Overrides Sub Dispose(ByVal disposing As Boolean)
        ' When disposing is True, Dispose was called explicitly and managed children can be
        ' released. When it is False, the call comes from finalization, and other managed objects
        ' must not be touched.
        If disposing Then
            ' The container stays Nothing when the designer placed no component that needs it, so
            ' the check prevents a NullReferenceException.
            If Not (components Is Nothing) Then
                components.Dispose()
            End If
        End If
        ' The base call runs on both paths, so the form's own handle and child controls are
        ' released even when components is Nothing.
        MyBase.Dispose(disposing)
    End Sub

    'Required by the Windows Form Designer
    Private components As System.ComponentModel.IContainer

    ''' <summary>
    ''' Friend makes the control reachable from anywhere in the assembly. Assigning a new object to
    ''' a WithEvents field unhooks the Handles-bound handlers from the old instance and hooks them
    ''' to the new one.
    ''' </summary>
    Friend WithEvents lblDesconto As System.Windows.Forms.Label
    Friend WithEvents PbMenuFechaConta As Pelvatra.PowerTouch.PowerButtonMenuItem
    Friend WithEvents pboxSemMesa As System.Windows.Forms.PictureBox
    Friend WithEvents PowerButtonMenuItem5 As Pelvatra.PowerTouch.PowerButtonMenuItem
    Friend WithEvents PwBtOperador As Pelvatra.PowerTouch.PowerButton
    Friend WithEvents Label1 As System.Windows.Forms.Label
    Friend WithEvents ColunaPreco As System.Windows.Forms.ColumnHeader
    Friend WithEvents PowerButton3 As Pelvatra.PowerTouch.PowerButton
    Friend WithEvents PowerButton13 As Pelvatra.PowerTouch.PowerButton
    Friend WithEvents Panel1 As System.Windows.Forms.Panel
    Friend WithEvents PWBtHora As Pelvatra.PowerTouch.PowerButton
    Friend WithEvents ColunaQtde As System.Windows.Forms.ColumnHeader
    Friend WithEvents ColumnCodigo As System.Windows.Forms.ColumnHeader
    Friend WithEvents PowerButton11 As Pelvatra.PowerTouch.PowerButton
    Friend WithEvents ListaAgrupadas As System.Windows.Forms.ListView
    Friend WithEvents ImageList1 As System.Windows.Forms.ImageList
    Friend WithEvents PowerButtonMenuItem4 As Pelvatra.PowerTouch.PowerButtonMenuItem
    Friend WithEvents Panel2 As System.Windows.Forms.Panel
    Friend WithEvents StiGroupBox1 As Stimulsoft.Controls.StiGroupBox
    Friend WithEvents PowerButton6 As Pelvatra.PowerTouch.PowerButton
    Friend WithEvents lblItens As System.Windows.Forms.Label
    Friend WithEvents PowerButton8 As Pelvatra.PowerTouch.PowerButton
    Friend WithEvents lblAtendenteProduto As System.Windows.Forms.Label
    Friend WithEvents Label12 As System.Windows.Forms.Label
    Friend WithEvents PowerButton1 As Pelvatra.PowerTouch.PowerButton
    Friend WithEvents StiGroupLine4 As Stimulsoft.Controls.StiGroupLine
    Friend WithEvents ColunaAtendente As System.Windows.Forms.ColumnHeader
    Friend WithEvents PowerButtonMenuItem2 As Pelvatra.PowerTouch.PowerButtonMenuItem
    Friend WithEvents PowerButton9 As Pelvatra.PowerTouch.PowerButton
    Friend WithEvents pboxStatusMesa As System.Windows.Forms.PictureBox
    ''' <summary>
    ''' A System.Timers.Timer raises Elapsed on a thread-pool thread unless its SynchronizingObject
    ''' is set. Handlers that update controls therefore need that property or a marshalled Invoke.
    ''' </summary>
    Friend WithEvents Timer1 As System.Timers.Timer
    Friend WithEvents lblStatusMesa As System.Windows.Forms.Label
    Friend WithEvents lblTotalMesasAbertas As System.Windows.Forms.Label
    Friend WithEvents lblSubtotal As System.Windows.Forms.Label
    Friend WithEvents PowerButton4 As Pelvatra.PowerTouch.PowerButton
    Friend WithEvents cmdSupport As Pelvatra.PowerTouch.PowerButton
    ''' <summary>
    ''' Despite its label-style name, this field is a PowerButton, so only PowerButton members apply
    ''' to it.
    ''' </summary>
    Friend WithEvents lblTotal As Pelvatra.PowerTouch.PowerButton
    Friend WithEvents Label8 As System.Windows.Forms.Label
    Friend WithEvents PBOperacoes As Pelvatra.PowerTouch.PowerButton
    Friend WithEvents PBExibicao As Pelvatra.PowerTouch.PowerButton
    Friend WithEvents Label4 As System.Windows.Forms.Label
    Friend WithEvents ColunaItem As System.Windows.Forms.ColumnHeader
    Friend WithEvents ImageList2 As System.Windows.Forms.ImageList
    Friend WithEvents ImageList3 As System.Windows.Forms.ImageList
    Friend WithEvents PowerButton20 As Pelvatra.PowerTouch.PowerButton
    Friend WithEvents PowerButtonMenuItem1 As Pelvatra.PowerTouch.PowerButtonMenuItem
    Friend WithEvents PowerButton18 As Pelvatra.PowerTouch.PowerButton
    Friend WithEvents Label2 As System.Windows.Forms.Label
    Friend WithEvents PowerButton17 As Pelvatra.PowerTouch.PowerButton
    Friend WithEvents ColumnHeader12 As System.Windows.Forms.ColumnHeader
    Friend WithEvents StiGroupLine3 As Stimulsoft.Controls.StiGroupLine
    Friend WithEvents cmdHome As Pelvatra.PowerTouch.PowerButton
    Friend WithEvents ColunaHora As System.Windows.Forms.ColumnHeader
    Friend WithEvents PowerButton19 As Pelvatra.PowerTouch.PowerButton
    Friend WithEvents StiGroupLine2 As Stimulsoft.Controls.StiGroupLine
    Friend WithEvents pboxMesaFechada As System.Windows.Forms.PictureBox
    Friend WithEvents StiGroupLine1 As Stimulsoft.Controls.StiGroupLine
    Friend WithEvents PowerButton29 As Pelvatra.PowerTouch.PowerButton
    Friend WithEvents PowerButton30 As Pelvatra.PowerTouch.PowerButton
    Friend WithEvents PowerButton14 As Pelvatra.PowerTouch.PowerButton
    ''' <summary>
    ''' This is one of two ListView fields on the form; the other is ListaAgrupadas. Each
    ''' ColumnHeader field only appears in a list once the designer code adds it to that list's
    ''' Columns collection.
    ''' </summary>
    Friend WithEvents ListaProdutos As System.Windows.Forms.ListView
    Friend WithEvents PowerButton31 As Pelvatra.PowerTouch.PowerButton
    Friend WithEvents PowerButton32 As Pelvatra.PowerTouch.PowerButton
    Friend WithEvents lblServico As System.Windows.Forms.Label
    Friend WithEvents Menu_Operacoes_Cancelar_Tudo As Pelvatra.PowerTouch.PowerButtonMenuItem
    Friend WithEvents cmdNext As Pelvatra.PowerTouch.PowerButton
    ''' <summary>
    ''' This is the only input field on the form, and it is typed as Controles.TextoNumerico rather
    ''' than a standard TextBox.
    ''' </summary>
    Friend WithEvents txtInputDado As Controles.TextoNumerico
    Friend WithEvents cmdPrevious As Pelvatra.PowerTouch.PowerButton
    Friend WithEvents Label10 As System.Windows.Forms.Label
    Friend WithEvents PowerButton15 As Pelvatra.PowerTouch.PowerButton
    Friend WithEvents PowerButton2 As Pelvatra.PowerTouch.PowerButton
    Friend WithEvents ColunaProduto As System.Windows.Forms.ColumnHeader
    Friend WithEvents pboxMesaAberta As System.Windows.Forms.PictureBox
    Friend WithEvents PwBtFim As Pelvatra.PowerTouch.PowerButton
    Friend WithEvents PbMenuRecebeConta As Pelvatra.PowerTouch.PowerButtonMenuItem
    Friend WithEvents PwBtVersaoMisterChef As Pelvatra.PowerTouch.PowerButton
    Friend WithEvents Label11 As System.Windows.Forms.Label
    ''' <summary>
    ''' This is a plain Label, even though its name does not follow the lbl prefix that the other
    ''' labels use.
    ''' </summary>
    Friend WithEvents ArmazenaMesa As System.Windows.Forms.Label
    ''' <summary>
    ''' The order in which these fields are declared has no effect on column or control layout,
    ''' which is decided by where InitializeComponent adds each object.
    ''' </summary>
    Friend WithEvents ColunaValor As System.Windows.Forms.ColumnHeader

#End Region

End Class
