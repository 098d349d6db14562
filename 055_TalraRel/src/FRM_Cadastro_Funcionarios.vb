' Employee registration form built on DevExpress's XtraForm, holding dataset and table references,
' insert/update/delete permission flags and a saving flag beside its designer-declared buttons,
' grid and search controls. Construction runs the base form setup and then InitializeComponent,
' and disposal releases the component container before the base form.
Partial Public Class FRM_Cadastro_Funcionarios
    Inherits DevExpress.XtraEditors.XtraForm

    Private ds2 As DataSet
    Private dt2 As DataTable
    Private itemRow As Double
    ''' <summary>
    ''' Starts True while YesGravando starts False, so a new form can close and is not saving.
    ''' </summary>
    Private AllowClose As Boolean = True
    Private YesGravando As Boolean = False
    ''' <summary>
    ''' These public permission flags have no initializer, so each is False until a caller sets it.
    ''' </summary>
    Public AllowInsert As Boolean
    Public AllowUpdate As Boolean
    Public AllowDelete As Boolean
    Private itemPerfil As Boolean
    Private itemMembro As Integer

#Region " Código gerado pelo Windows Form Designer "

    ''' <summary>
    ''' WithEvents lets handlers bind to these controls through Handles clauses.
    ''' </summary>
    Friend WithEvents PowerButton7 As Pelvatra.PowerTouch.PowerButton
    Friend WithEvents PowerButtonProximo As Pelvatra.PowerTouch.PowerButton
    Friend WithEvents PowerButtonMenuItem5 As Pelvatra.PowerTouch.PowerButtonMenuItem
    Friend WithEvents PowerButtonFim As Pelvatra.PowerTouch.PowerButton
    Friend WithEvents PowerButtonAnterior As Pelvatra.PowerTouch.PowerButton
    Friend WithEvents PowerButtonMenuItem4 As Pelvatra.PowerTouch.PowerButtonMenuItem
    Friend WithEvents GridControl2 As DevExpress.XtraGrid.GridControl
    Friend WithEvents btRestaurar As Stimulsoft.Controls.StiButton
    Friend WithEvents cBoxPesquisa As Stimulsoft.Controls.StiComboBox
    Friend WithEvents txtBuscaRapida As Controles.TextoNumerico
    Friend WithEvents btFiltrar As Stimulsoft.Controls.StiButton
    Friend WithEvents GridView2 As DevExpress.XtraGrid.Views.Grid.GridView
    Friend WithEvents RepositoryItemImageComboBox1 As DevExpress.XtraEditors.Repository.RepositoryItemImageComboBox
    Friend WithEvents GridView3 As DevExpress.XtraGrid.Views.Grid.GridView
    Friend WithEvents PowerButton4 As Pelvatra.PowerTouch.PowerButton
    Friend WithEvents PowerButtonMenuItem11 As Pelvatra.PowerTouch.PowerButtonMenuItem
    Friend WithEvents PowerButtonMenuItem12 As Pelvatra.PowerTouch.PowerButtonMenuItem
    Friend WithEvents PowerButtonMenuItem13 As Pelvatra.PowerTouch.PowerButtonMenuItem
    Friend WithEvents panelDadosProduto As System.Windows.Forms.Panel
    Friend WithEvents txtOperador As System.Windows.Forms.Label
    Friend WithEvents PowerButtonOperacoes As Pelvatra.PowerTouch.PowerButton
    Friend WithEvents PbMenuNovo As Pelvatra.PowerTouch.PowerButtonMenuItem
    Friend WithEvents PbMenuCancelar As Pelvatra.PowerTouch.PowerButtonMenuItem
    Friend WithEvents PbMenuGravar As Pelvatra.PowerTouch.PowerButtonMenuItem

    ''' <summary>
    ''' MyBase.New runs first so the XtraForm base exists before InitializeComponent creates and
    ''' adds the controls.
    ''' </summary>
    Public Sub New()
        MyBase.New()

        'Chamada requerida pelo Windows Form Designer
        InitializeComponent()

    End Sub

    'Descartar substituições de formulário para limpar a lista de componentes.
    Protected Overloads Overrides Sub Dispose(ByVal disposing As Boolean)
        ' Components are released only on an explicit Dispose call, and the Nothing check skips
        ' this when no container was assigned.
        If disposing Then
            If Not (components Is Nothing) Then
                components.Dispose()
            End If
        End If
        ' Reached on both paths, so the base form always frees its own resources.
        MyBase.Dispose(disposing)
    End Sub

    'Exigido pelo Windows Form Designer
    Private components As System.ComponentModel.IContainer

#End Region

End Class
