' Declares the state and controls of a touch form with 36 numbered product buttons, numbered group
' buttons, up and down buttons for groups and products, and ordering actions. The constructor
' calls FrmSize and uses its Boolean result to choose between two layout builders. Only one of
' them runs, so both must create every control declared here. The string and flag fields start
' empty and hold selection and reorder state between control events. Dispose releases the designer
' component container before the base form.
Imports System.Data.SqlClient
Imports DevExpress.XtraEditors.Repository
Imports System.Math
Imports System.Collections.Generic
Imports System.DateTime
Imports System.Drawing.Image
Imports System.Drawing
Imports Fidelidade.ClassesPontosFidelidade

Partial Public Class Frm_Ordenacao_Produtos_Toch
    Inherits System.Windows.Forms.Form

    ''' <summary>
    ''' The three index fields start at 0, as VB does for Integer fields.
    ''' </summary>
    Dim IndiceGrupos As Integer
    Dim IndiceProdutos As Integer
    Dim IndiceObservacoes As Integer

    ''' <summary>
    ''' There are 36 arzOrdem fields, numbered 1 to 36, the same range as the PWBTProduto buttons.
    ''' Each starts as Nothing, so code that reads one before it is assigned must allow for Nothing.
    ''' </summary>
    Dim arzOrdem1 As String
    Dim arzOrdem2 As String
    Dim arzOrdem3 As String
    Dim arzOrdem4 As String
    Dim arzOrdem5 As String
    Dim arzOrdem6 As String
    Dim arzOrdem7 As String
    Dim arzOrdem8 As String
    Dim arzOrdem9 As String
    Dim arzOrdem10 As String
    Dim arzOrdem11 As String
    Dim arzOrdem12 As String
    Dim arzOrdem13 As String
    Dim arzOrdem14 As String
    Dim arzOrdem15 As String
    Dim arzOrdem16 As String
    Dim arzOrdem17 As String
    Dim arzOrdem18 As String
    Dim arzOrdem19 As String
    Dim arzOrdem20 As String
    Dim arzOrdem21 As String
    Dim arzOrdem22 As String
    Dim arzOrdem23 As String
    Dim arzOrdem24 As String
    Dim arzOrdem25 As String
    Dim arzOrdem26 As String
    Dim arzOrdem27 As String
    Dim arzOrdem28 As String
    Dim arzOrdem29 As String
    Dim arzOrdem30 As String
    Dim arzOrdem31 As String
    Dim arzOrdem32 As String
    Dim arzOrdem33 As String
    Dim arzOrdem34 As String
    Dim arzOrdem35 As String
    Dim arzOrdem36 As String

    ''' <summary>
    ''' AllowClose is set to True after MyBase.New returns and before the layout method runs.
    ''' </summary>
    Private AllowClose As Boolean = True


#Region " Windows Form Designer generated code "

    ''' <summary>
    ''' FrmSize is evaluated once per instance. If it returns True, only InitializeComponent800x600
    ''' runs; otherwise only InitializeComponent runs. A control added to one builder and not the
    ''' other stays Nothing under the other layout.
    ''' </summary>
    Public Sub New()
        ' MyBase.New must be the first statement. VB runs the field initializers, AllowClose and
        ' TrocandoOrdem, right after it, so they are already set when the layout method is called.
        MyBase.New()

        'Chamada necessária pelo designer.

        If (FrmSize()) Then
            InitializeComponent800x600()
        Else
            InitializeComponent()
        End If

        'Adicione qualquer inicialização após a chamada InitializeComponent().

    End Sub
    ''' <summary>
    ''' TrocandoOrdem starts False for each new form instance. The fields that follow start as
    ''' Nothing or False.
    ''' </summary>
    Dim TrocandoOrdem As Boolean = False
    Dim arzCodProduto As String
    Dim arzProd_OrigemMaisVendido As Boolean
    Dim arzOrdemProduto As String
    Dim arzProd_DestinoMaisVendido As Boolean
    Dim arzGrupo As String

    'Form overrides dispose to clean up the component list.
    Protected Overloads Overrides Sub Dispose(ByVal disposing As Boolean)
        ' disposing is True only on an explicit Dispose call. On the finalizer path, managed
        ' objects are left alone.
        If disposing Then
            ' components can still be Nothing if no designer component was created, so the check
            ' avoids a NullReferenceException.
            If Not (components Is Nothing) Then
                components.Dispose()
            End If
        End If
        ' The base call runs on both paths and releases the window handle and the child controls.
        MyBase.Dispose(disposing)
    End Sub

    'Required by the Windows Form Designer
    Private components As System.ComponentModel.IContainer

    ''' <summary>
    ''' WithEvents lets Handles clauses attach event handlers to these fields. Assigning a new
    ''' control to one of them moves its handlers to the new control.
    ''' </summary>
    Friend WithEvents PWBTProduto5 As Pelvatra.PowerTouch.PowerButton
    Friend WithEvents PWBTProduto4 As Pelvatra.PowerTouch.PowerButton
    Friend WithEvents PWBTProduto15 As Pelvatra.PowerTouch.PowerButton
    Friend WithEvents PWBTProduto3 As Pelvatra.PowerTouch.PowerButton
    Friend WithEvents PWBTProduto2 As Pelvatra.PowerTouch.PowerButton
    Friend WithEvents PbMaisVendidos As Pelvatra.PowerTouch.PowerButton
    Friend WithEvents PbCancelaTudo As Pelvatra.PowerTouch.PowerButton
    Friend WithEvents PWBTProduto14 As Pelvatra.PowerTouch.PowerButton
    Friend WithEvents PbTrocaOrdem As Pelvatra.PowerTouch.PowerButton
    Friend WithEvents PWBTProduto1 As Pelvatra.PowerTouch.PowerButton
    Friend WithEvents PbOrdemAlfabetica As Pelvatra.PowerTouch.PowerButton
    Friend WithEvents Label7 As System.Windows.Forms.Label
    Friend WithEvents PWBTProdutoDesce As Pelvatra.PowerTouch.PowerButton
    Friend WithEvents PWBtGrupo11 As Pelvatra.PowerTouch.PowerButton
    Friend WithEvents PWBTProduto16 As Pelvatra.PowerTouch.PowerButton
    Friend WithEvents PWBtGrupo10 As Pelvatra.PowerTouch.PowerButton
    Friend WithEvents PWBtGrupo9 As Pelvatra.PowerTouch.PowerButton
    Friend WithEvents PWBtGrupo8 As Pelvatra.PowerTouch.PowerButton
    ''' <summary>
    ''' ImageList1, ImageList2 and ImageList3 are separate image sources. A control uses images only
    ''' from the list assigned to it.
    ''' </summary>
    Friend WithEvents ImageList1 As System.Windows.Forms.ImageList
    Friend WithEvents PWBTProduto26 As Pelvatra.PowerTouch.PowerButton
    Friend WithEvents PWBTProduto13 As Pelvatra.PowerTouch.PowerButton
    Friend WithEvents PWBTProduto30 As Pelvatra.PowerTouch.PowerButton
    Friend WithEvents PWBTProduto29 As Pelvatra.PowerTouch.PowerButton
    Friend WithEvents PWBTProduto17 As Pelvatra.PowerTouch.PowerButton
    Friend WithEvents PWBTProduto18 As Pelvatra.PowerTouch.PowerButton
    Friend WithEvents PWBTProduto19 As Pelvatra.PowerTouch.PowerButton
    Friend WithEvents PWBTProduto25 As Pelvatra.PowerTouch.PowerButton
    Friend WithEvents PWBTProduto7 As Pelvatra.PowerTouch.PowerButton
    Friend WithEvents PWBTProduto36 As Pelvatra.PowerTouch.PowerButton
    Friend WithEvents PWBtGrupo1 As Pelvatra.PowerTouch.PowerButton
    Friend WithEvents PWBTProduto35 As Pelvatra.PowerTouch.PowerButton
    Friend WithEvents PWBTProduto20 As Pelvatra.PowerTouch.PowerButton
    ''' <summary>
    ''' The DevExpress repository item is declared alongside the touch buttons. Like every field
    ''' here, it exists only if the chosen layout method creates it.
    ''' </summary>
    Friend WithEvents RepositoryItemImageComboBox3 As DevExpress.XtraEditors.Repository.RepositoryItemImageComboBox
    Friend WithEvents Label12 As System.Windows.Forms.Label
    Friend WithEvents PWBTProduto21 As Pelvatra.PowerTouch.PowerButton
    Friend WithEvents PWBTProduto22 As Pelvatra.PowerTouch.PowerButton
    Friend WithEvents PWBTProduto34 As Pelvatra.PowerTouch.PowerButton
    Friend WithEvents PWBtGrupo2 As Pelvatra.PowerTouch.PowerButton
    Friend WithEvents PWBTProduto23 As Pelvatra.PowerTouch.PowerButton
    Friend WithEvents PWBtGrupo7 As Pelvatra.PowerTouch.PowerButton
    Friend WithEvents PWBTProduto24 As Pelvatra.PowerTouch.PowerButton
    Friend WithEvents PWBTProduto6 As Pelvatra.PowerTouch.PowerButton
    Friend WithEvents PWBTProdutoSobe As Pelvatra.PowerTouch.PowerButton
    Friend WithEvents PWBtGrupoSobe As Pelvatra.PowerTouch.PowerButton
    Friend WithEvents PWBTProduto12 As Pelvatra.PowerTouch.PowerButton
    Friend WithEvents PWBtGrupoDesce As Pelvatra.PowerTouch.PowerButton
    Friend WithEvents PWBtGrupo12 As Pelvatra.PowerTouch.PowerButton
    Friend WithEvents PWBTProduto8 As Pelvatra.PowerTouch.PowerButton
    Friend WithEvents txtSubgrupoSelect As System.Windows.Forms.Label
    Friend WithEvents PWBtGrupo3 As Pelvatra.PowerTouch.PowerButton
    Friend WithEvents PWBTProduto33 As Pelvatra.PowerTouch.PowerButton
    Friend WithEvents ImageList2 As System.Windows.Forms.ImageList
    Friend WithEvents ImageList3 As System.Windows.Forms.ImageList
    ''' <summary>
    ''' PnProdutos is a panel. Controls placed in it move and hide together with it.
    ''' </summary>
    Friend WithEvents PnProdutos As System.Windows.Forms.Panel
    Friend WithEvents Label13 As System.Windows.Forms.Label
    Friend WithEvents PWBTProduto32 As Pelvatra.PowerTouch.PowerButton
    Friend WithEvents PWBTProduto31 As Pelvatra.PowerTouch.PowerButton
    Friend WithEvents PWBtGrupo6 As Pelvatra.PowerTouch.PowerButton
    Friend WithEvents PWBTProduto11 As Pelvatra.PowerTouch.PowerButton
    Friend WithEvents PWBtGrupo4 As Pelvatra.PowerTouch.PowerButton
    Friend WithEvents PWBTProduto28 As Pelvatra.PowerTouch.PowerButton
    Friend WithEvents PWBTProduto9 As Pelvatra.PowerTouch.PowerButton
    Friend WithEvents PWBTProduto27 As Pelvatra.PowerTouch.PowerButton
    Friend WithEvents PWBtObservacoes6 As Pelvatra.PowerTouch.PowerButton
    Friend WithEvents PWBTProduto10 As Pelvatra.PowerTouch.PowerButton
    Friend WithEvents PWBtGrupo5 As Pelvatra.PowerTouch.PowerButton
    ''' <summary>
    ''' PwBtObservacaoDigitada and PWBtObservacoes6 are the only fields here with Observacao in
    ''' their names. IndiceObservacoes also starts at 0.
    ''' </summary>
    Friend WithEvents PwBtObservacaoDigitada As Pelvatra.PowerTouch.PowerButton

#End Region

End Class
