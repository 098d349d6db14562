Partial Class FRM_Pagamento_Parcelas
    Inherits DevExpress.XtraEditors.XtraForm

    Public NumeroLinhasVisivel As String
    Public ValorTotalConta As String
    Public ValorParcela As String
    Public CentavosValorTotalPedido As String
    Public Contador As Integer = 0

    Public Sub New()
        InitializeComponent()
    End Sub

    'Descartar substituições de formulário para limpar a lista de componentes.
    Protected Overloads Overrides Sub Dispose(ByVal disposing As Boolean)
        If disposing Then
            If Not (components Is Nothing) Then
                components.Dispose()
            End If
        End If
        MyBase.Dispose(disposing)
    End Sub

    'Exigido pelo Windows Form Designer
    Private components As System.ComponentModel.IContainer

    Friend WithEvents PowerButtonGaveta As Pelvatra.PowerTouch.PowerButton
    Friend WithEvents PowerButtonMenuItem10 As Pelvatra.PowerTouch.PowerButtonMenuItem
    Friend WithEvents PowerButtonFim As Pelvatra.PowerTouch.PowerButton
    Friend WithEvents PowerButton7 As Pelvatra.PowerTouch.PowerButton
    Friend WithEvents PowerButtonMenuItem13 As Pelvatra.PowerTouch.PowerButtonMenuItem
    Friend WithEvents PowerButtonMenuItem12 As Pelvatra.PowerTouch.PowerButtonMenuItem
    Friend WithEvents PowerButtonMenuItem11 As Pelvatra.PowerTouch.PowerButtonMenuItem
    Friend WithEvents PowerButtonMenuItem9 As Pelvatra.PowerTouch.PowerButtonMenuItem
    Friend WithEvents PowerButtonMenuItem8 As Pelvatra.PowerTouch.PowerButtonMenuItem
    Friend WithEvents PowerButtonMenuItem6 As Pelvatra.PowerTouch.PowerButtonMenuItem
    Friend WithEvents PowerButtonMenuItem5 As Pelvatra.PowerTouch.PowerButtonMenuItem
    Friend WithEvents PowerButtonMenuItem4 As Pelvatra.PowerTouch.PowerButtonMenuItem
    Friend WithEvents PowerButtonMenuItem3 As Pelvatra.PowerTouch.PowerButtonMenuItem
    Friend WithEvents PowerButtonMenuItem2 As Pelvatra.PowerTouch.PowerButtonMenuItem
    Friend WithEvents PowerButtonMenuItem1 As Pelvatra.PowerTouch.PowerButtonMenuItem
    Friend WithEvents PowerButtonMenuItem7 As Pelvatra.PowerTouch.PowerButtonMenuItem
    Friend WithEvents lblNome As System.Windows.Forms.Label
    Friend WithEvents lblTelefone As System.Windows.Forms.Label
    Friend WithEvents lblCarteira As System.Windows.Forms.Label
    Friend WithEvents lblValor As System.Windows.Forms.Label
    Friend WithEvents lblData As System.Windows.Forms.Label
    Friend WithEvents PowerButton12Parcela As Pelvatra.PowerTouch.PowerButton
    Friend WithEvents PowerButton11Parcela As Pelvatra.PowerTouch.PowerButton
    Friend WithEvents PowerButton10Parcela As Pelvatra.PowerTouch.PowerButton
    Friend WithEvents PowerButton9Parcela As Pelvatra.PowerTouch.PowerButton
    Friend WithEvents PowerButton8Parcela As Pelvatra.PowerTouch.PowerButton
    Friend WithEvents PowerButton7Parcela As Pelvatra.PowerTouch.PowerButton
    Friend WithEvents PowerButton6Parcela As Pelvatra.PowerTouch.PowerButton
    Friend WithEvents PowerButton5Parcela As Pelvatra.PowerTouch.PowerButton
    Friend WithEvents PowerButton4Parcela As Pelvatra.PowerTouch.PowerButton
    Friend WithEvents PowerButton3Parcela As Pelvatra.PowerTouch.PowerButton
    Friend WithEvents PowerButton2Parcela As Pelvatra.PowerTouch.PowerButton
    Friend WithEvents PowerButton1Parcela As Pelvatra.PowerTouch.PowerButton
    Friend WithEvents lblNumeroChequeBoleto As System.Windows.Forms.Label
    Friend WithEvents StiGroupLineFormaPgto As Stimulsoft.Controls.StiGroupLine
    Friend WithEvents StiComboBox1 As Stimulsoft.Controls.StiComboBox
    Friend WithEvents StiComboBox2 As Stimulsoft.Controls.StiComboBox
    Friend WithEvents StiComboBox3 As Stimulsoft.Controls.StiComboBox
    Friend WithEvents txtData1 As DevExpress.XtraEditors.DateEdit
    Friend WithEvents txtData2 As DevExpress.XtraEditors.DateEdit
    Friend WithEvents txtData3 As DevExpress.XtraEditors.DateEdit
    Friend WithEvents txtData4 As DevExpress.XtraEditors.DateEdit
    Friend WithEvents txtData5 As DevExpress.XtraEditors.DateEdit
    Friend WithEvents txtData6 As DevExpress.XtraEditors.DateEdit
    Friend WithEvents txtData7 As DevExpress.XtraEditors.DateEdit
    Friend WithEvents txtData8 As DevExpress.XtraEditors.DateEdit
    Friend WithEvents txtData9 As DevExpress.XtraEditors.DateEdit
    Friend WithEvents txtData10 As DevExpress.XtraEditors.DateEdit
    Friend WithEvents txtData11 As DevExpress.XtraEditors.DateEdit
    Friend WithEvents txtData12 As DevExpress.XtraEditors.DateEdit
    Friend WithEvents txtCheque1 As Controles.TextoNumerico
    Friend WithEvents txtCheque2 As Controles.TextoNumerico
    Friend WithEvents txtCheque3 As Controles.TextoNumerico
    Friend WithEvents txtCheque4 As Controles.TextoNumerico
    Friend WithEvents txtCheque5 As Controles.TextoNumerico
    Friend WithEvents txtCheque6 As Controles.TextoNumerico
    Friend WithEvents txtCheque7 As Controles.TextoNumerico
    Friend WithEvents txtCheque8 As Controles.TextoNumerico
    Friend WithEvents txtCheque9 As Controles.TextoNumerico
    Friend WithEvents txtCheque10 As Controles.TextoNumerico
    Friend WithEvents txtCheque11 As Controles.TextoNumerico
    Friend WithEvents txtCheque12 As Controles.TextoNumerico
    Friend WithEvents txtTelefone1 As Controles.TextoNumerico
    Friend WithEvents txtTelefone2 As Controles.TextoNumerico
    Friend WithEvents txtTelefone3 As Controles.TextoNumerico
    Friend WithEvents txtTelefone4 As Controles.TextoNumerico
    Friend WithEvents txtTelefone5 As Controles.TextoNumerico
    Friend WithEvents txtTelefone6 As Controles.TextoNumerico
    Friend WithEvents txtTelefone7 As Controles.TextoNumerico
    Friend WithEvents txtTelefone8 As Controles.TextoNumerico
    Friend WithEvents txtTelefone9 As Controles.TextoNumerico
    Friend WithEvents txtTelefone10 As Controles.TextoNumerico
    Friend WithEvents txtTelefone11 As Controles.TextoNumerico
    Friend WithEvents txtTelefone12 As Controles.TextoNumerico
    Friend WithEvents txtBanco1 As Controles.TextoNumerico
    Friend WithEvents txtBanco2 As Controles.TextoNumerico
    Friend WithEvents txtBanco3 As Controles.TextoNumerico
    Friend WithEvents txtBanco4 As Controles.TextoNumerico
    Friend WithEvents txtBanco5 As Controles.TextoNumerico
    Friend WithEvents txtBanco6 As Controles.TextoNumerico
    Friend WithEvents txtBanco7 As Controles.TextoNumerico
    Friend WithEvents txtBanco8 As Controles.TextoNumerico
    Friend WithEvents txtBanco9 As Controles.TextoNumerico
    Friend WithEvents txtBanco10 As Controles.TextoNumerico
    Friend WithEvents txtBanco11 As Controles.TextoNumerico
    Friend WithEvents txtBanco12 As Controles.TextoNumerico
    Friend WithEvents txtNome1 As Controles.TextoNumerico
    Friend WithEvents txtNome2 As Controles.TextoNumerico
    Friend WithEvents txtNome3 As Controles.TextoNumerico
    Friend WithEvents txtNome4 As Controles.TextoNumerico
    Friend WithEvents txtNome5 As Controles.TextoNumerico
    Friend WithEvents txtNome6 As Controles.TextoNumerico
    Friend WithEvents txtNome7 As Controles.TextoNumerico
    Friend WithEvents txtNome8 As Controles.TextoNumerico
    Friend WithEvents txtNome9 As Controles.TextoNumerico
    Friend WithEvents txtNome10 As Controles.TextoNumerico
    Friend WithEvents txtNome11 As Controles.TextoNumerico
    Friend WithEvents txtNome12 As Controles.TextoNumerico
    Friend WithEvents txtValor1 As Controles.TextoNumerico
    Friend WithEvents txtValor2 As Controles.TextoNumerico
    Friend WithEvents txtValor3 As Controles.TextoNumerico
    Friend WithEvents txtValor4 As Controles.TextoNumerico
    Friend WithEvents txtValor5 As Controles.TextoNumerico
    Friend WithEvents txtValor6 As Controles.TextoNumerico
    Friend WithEvents txtValor7 As Controles.TextoNumerico
    Friend WithEvents txtValor8 As Controles.TextoNumerico
    Friend WithEvents txtValor9 As Controles.TextoNumerico
    Friend WithEvents txtValor10 As Controles.TextoNumerico
    Friend WithEvents txtValor11 As Controles.TextoNumerico
    Friend WithEvents txtValor12 As Controles.TextoNumerico
End Class
