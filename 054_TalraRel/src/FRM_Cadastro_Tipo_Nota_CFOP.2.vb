' Part of a DevExpress form that keeps flag fields, one CFOP instance per form and WithEvents PIS
' and COFINS controls; the constructor builds the controls via InitializeComponent, and Dispose
' frees the component container before the base form cleans up.
Imports ClassesMisterChefNet.BLL.NFe
Imports ClassesMisterChefNet.DAO.NFe
Imports ClassesMisterChefNet
Partial Public Class FRM_Cadastro_Tipo_Nota_CFOP
    Inherits DevExpress.XtraEditors.XtraForm

    Public Inserindo As Boolean = False
    Dim AberturaTela As Boolean = True
    Dim limpandoSelecao As Boolean = False
    Dim ConfigPedidoVenda As Boolean = False
    Dim ConfigNfe As Boolean = False
    Dim cfop As New CFOP
    ''' <summary>
    ''' WithEvents lets Handles clauses in this class receive events from any control assigned to
    ''' these fields.
    ''' </summary>
    Public WithEvents txtAliquotaCOFINSValor As Controles.TextoNumerico
    Public WithEvents cbTipoCalculoCOFINS As Stimulsoft.Controls.StiComboBox
    Public WithEvents txtAliquotaCOFINSPer As Controles.TextoNumerico
    Public WithEvents txtCstCOFINS As Controles.TextoNumerico
    Public WithEvents txtAliquotaPISValor As Controles.TextoNumerico
    Public WithEvents cbTipoCalculoPIS As Stimulsoft.Controls.StiComboBox
    Public WithEvents txtAliquotaPISPer As Controles.TextoNumerico
    Public WithEvents txtCstPIS As Controles.TextoNumerico
    Private comboFinalidadeNFeCarregado As Boolean = False
    ''' <summary>
    ''' Starts at the origin (0,0) until code assigns it.
    ''' </summary>
    Dim tributosLocation As Point = New Point

    Public Sub New()
        InitializeComponent()
    End Sub

    Protected Overrides Sub Dispose(ByVal disposing As Boolean)
        ' The component container is disposed only on an explicit Dispose, not when the finalizer
        ' passes disposing as False.
        If disposing AndAlso components IsNot Nothing Then
            components.Dispose()
        End If
        MyBase.Dispose(disposing)
    End Sub

End Class
