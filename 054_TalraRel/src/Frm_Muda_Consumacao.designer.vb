<Global.Microsoft.VisualBasic.CompilerServices.DesignerGenerated()> _
Partial Class FRM_Muda_Consumacao
    Inherits DevExpress.XtraEditors.XtraForm

    'Descartar substituições de formulário para limpar a lista de componentes.
    <System.Diagnostics.DebuggerNonUserCode()> _
    Protected Overrides Sub Dispose(ByVal disposing As Boolean)
        If disposing AndAlso components IsNot Nothing Then
            components.Dispose()
        End If
        MyBase.Dispose(disposing)
    End Sub

    'Exigido pelo Windows Form Designer
    Private components As System.ComponentModel.IContainer

    Friend WithEvents txtConsumacao As Controles.TextoNumerico
    <System.Diagnostics.DebuggerStepThrough()> _
    Private Sub InitializeComponent()
        Me.txtConsumacao = New Controles.TextoNumerico
        Me.SuspendLayout()
        '
        'txtConsumacao
        '
        Me.txtConsumacao.AutoCompletar = Controles.TextoNumerico.SimNao.Nao
        Me.txtConsumacao.BackColor = System.Drawing.Color.White
        Me.txtConsumacao.CorDeFundo = Controles.TextoNumerico.TipoCorDeFundo.Normal
        Me.txtConsumacao.EnterTab = Controles.TextoNumerico.SimNao.Sim
        Me.txtConsumacao.Foco = Controles.TextoNumerico.TipoGotFocus.Normal
        Me.txtConsumacao.Font = New System.Drawing.Font("Arial", 22.0!, System.Drawing.FontStyle.Bold)
        Me.txtConsumacao.ForeColor = System.Drawing.Color.Navy
        Me.txtConsumacao.Formatacao = Controles.TextoNumerico.TipoFormatacao.NumeroRealPositivoDoisDigitos
        Me.txtConsumacao.FormatacaoTexto = Controles.TextoNumerico.TipoFonteEscolhida.ArialRemove_Bordas_Aumenta_Fonte
        Me.txtConsumacao.Location = New System.Drawing.Point(0, 0)
        Me.txtConsumacao.MaxLength = 8
        Me.txtConsumacao.Name = "txtConsumacao"
        Me.txtConsumacao.Size = New System.Drawing.Size(174, 41)
        Me.txtConsumacao.TabIndex = 0
        Me.txtConsumacao.Text = "10,00"
        '
        'FRM_Muda_Consumacao
        '
        Me.Appearance.BackColor = System.Drawing.Color.FromArgb(CType(CType(166, Byte), Integer), CType(CType(198, Byte), Integer), CType(CType(239, Byte), Integer))
        Me.Appearance.Options.UseBackColor = True
        Me.AutoScaleBaseSize = New System.Drawing.Size(5, 14)
        Me.ClientSize = New System.Drawing.Size(174, 41)
        Me.ControlBox = False
        Me.Controls.Add(Me.txtConsumacao)
        Me.FormBorderStyle = System.Windows.Forms.FormBorderStyle.FixedToolWindow
        Me.KeyPreview = True
        Me.MaximizeBox = False
        Me.MinimizeBox = False
        Me.Name = "FRM_Muda_Consumacao"
        Me.StartPosition = System.Windows.Forms.FormStartPosition.CenterScreen
        Me.Text = "Consumação"
        Me.ResumeLayout(False)

    End Sub
End Class
