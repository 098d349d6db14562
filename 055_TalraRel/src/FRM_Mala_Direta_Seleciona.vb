' Holds the form's fields and disposal for a DevExpress form that shows an address block (street,
' neighborhood, city, state, postal code, phone, fax, observation) and a set of navigation
' buttons. The constructor calls InitializeComponent, and Dispose releases the designer's
' component container before the base form.
Imports System.Data.OleDb
Imports DevExpress.XtraGrid.Columns
#Region " Class Principal "
Partial Public Class FRM_Mala_Direta_Seleciona
    Inherits DevExpress.XtraEditors.XtraForm

#Region " Atributos "

    ''' <summary>
    ''' Created for each form instance as a field initializer, which runs before the constructor
    ''' body calls InitializeComponent.
    ''' </summary>
    Private PS As New DevExpress.XtraPrinting.PrintingSystem()
    Private Row As Double
    Private GUID As String
#End Region

    ''' <summary>
    ''' Code added here that touches the WithEvents controls must come after InitializeComponent.
    ''' </summary>
    Public Sub New()
        InitializeComponent()
    End Sub

    'Descartar substituições de formulário para limpar a lista de componentes.
    Protected Overloads Overrides Sub Dispose(ByVal disposing As Boolean)
        ' The flag is False on the finalizer path, where other managed objects must not be
        ' touched.
        If disposing Then
            ' The components container can be Nothing, so it is checked before it is disposed.
            If Not (components Is Nothing) Then
                components.Dispose()
            End If
        End If
        ' This call runs in every case, so the base form always releases its own resources.
        MyBase.Dispose(disposing)
    End Sub

    'Exigido pelo Windows Form Designer
    Private components As System.ComponentModel.IContainer

    ''' <summary>
    ''' Because these are WithEvents fields, assigning a new control to one moves its Handles-bound
    ''' handlers to that new control.
    ''' </summary>
    Friend WithEvents PowerButton7 As Pelvatra.PowerTouch.PowerButton
    Friend WithEvents PowerButtonProximo As Pelvatra.PowerTouch.PowerButton
    Friend WithEvents PowerButtonMenuItem5 As Pelvatra.PowerTouch.PowerButtonMenuItem
    Friend WithEvents PowerButtonFim As Pelvatra.PowerTouch.PowerButton
    Friend WithEvents PowerButtonAnterior As Pelvatra.PowerTouch.PowerButton
    Friend WithEvents PowerButtonMenuItem4 As Pelvatra.PowerTouch.PowerButtonMenuItem
    Friend WithEvents PowerButton4 As Pelvatra.PowerTouch.PowerButton
    Friend WithEvents PowerButtonMenuItem11 As Pelvatra.PowerTouch.PowerButtonMenuItem
    Friend WithEvents PowerButtonMenuItem12 As Pelvatra.PowerTouch.PowerButtonMenuItem
    Friend WithEvents PowerButtonMenuItem13 As Pelvatra.PowerTouch.PowerButtonMenuItem
    Friend WithEvents panelDadosProduto As System.Windows.Forms.Panel
    Friend WithEvents PowerButtonOperacoes As Pelvatra.PowerTouch.PowerButton
    Friend WithEvents lblEndereco As System.Windows.Forms.Label
    Friend WithEvents txtEndereco As Controles.TextoNumerico
    Friend WithEvents txtBairro As Controles.TextoNumerico
    Friend WithEvents lblBairro As System.Windows.Forms.Label
    Friend WithEvents txtCidade As Controles.TextoNumerico
    Friend WithEvents lblCidade As System.Windows.Forms.Label
    ''' <summary>
    ''' The state is picked from a Stimulsoft combo box, while the other address fields use
    ''' TextoNumerico boxes.
    ''' </summary>
    Friend WithEvents cbEstado As Stimulsoft.Controls.StiComboBox
    Friend WithEvents txtCEP As Controles.TextoNumerico
    Friend WithEvents lblCEP As System.Windows.Forms.Label
    Friend WithEvents lblEstado As System.Windows.Forms.Label
    Friend WithEvents txtFax As Controles.TextoNumerico
    Friend WithEvents lblFax As System.Windows.Forms.Label
    Friend WithEvents txtTelefone As Controles.TextoNumerico
    Friend WithEvents lblTelefone As System.Windows.Forms.Label
    Friend WithEvents lblObservacao As System.Windows.Forms.Label

End Class
#End Region
