<Global.Microsoft.VisualBasic.CompilerServices.DesignerGenerated()> _
Partial Class FrmGeraArquivoSeguranca
    Inherits System.Windows.Forms.Form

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

    Friend WithEvents BtAutentica As Stimulsoft.Controls.StiButton
    Friend WithEvents txtComputador As Controles.TextoNumerico
    Friend WithEvents txtSerie As Controles.TextoNumerico
    'OBSERVAÇÃO: o procedimento a seguir é exigido pelo Windows Form Designer
    'Pode ser modificado usando o Windows Form Designer.  
    'Não o modifique usando o editor de códigos.
    <System.Diagnostics.DebuggerStepThrough()> _
    Private Sub InitializeComponent()
        Dim resources As System.Resources.ResourceManager = New System.Resources.ResourceManager(GetType(FrmGeraArquivoSeguranca))
        Me.BtAutentica = New Stimulsoft.Controls.StiButton
        Me.txtComputador = New Controles.TextoNumerico
        Me.txtSerie = New Controles.TextoNumerico
        Me.SuspendLayout()
        '
        'BtAutentica
        '
        Me.BtAutentica.BackColor = System.Drawing.Color.Transparent
        Me.BtAutentica.Image = Nothing
        Me.BtAutentica.Location = New System.Drawing.Point(32, 104)
        Me.BtAutentica.Name = "BtAutentica"
        Me.BtAutentica.TabIndex = 7
        Me.BtAutentica.Text = "&Gerar"
        '
        'txtComputador
        '
        Me.txtComputador.AutoCompletar = Controles.TextoNumerico.SimNao.Nao
        Me.txtComputador.CorDeFundo = Controles.TextoNumerico.TipoCorDeFundo.Cinza
        Me.txtComputador.EnterTab = Controles.TextoNumerico.SimNao.Nao
        Me.txtComputador.Foco = Controles.TextoNumerico.TipoGotFocus.Textoinverso
        Me.txtComputador.Formatacao = Controles.TextoNumerico.TipoFormatacao.Texto
        Me.txtComputador.Location = New System.Drawing.Point(34, 64)
        Me.txtComputador.Name = "txtComputador"
        Me.txtComputador.Size = New System.Drawing.Size(224, 20)
        Me.txtComputador.TabIndex = 6
        Me.txtComputador.Text = "01"
        '
        'txtSerie
        '
        Me.txtSerie.AutoCompletar = Controles.TextoNumerico.SimNao.Nao
        Me.txtSerie.CorDeFundo = Controles.TextoNumerico.TipoCorDeFundo.Cinza
        Me.txtSerie.Enabled = False
        Me.txtSerie.EnterTab = Controles.TextoNumerico.SimNao.Nao
        Me.txtSerie.Foco = Controles.TextoNumerico.TipoGotFocus.Textoinverso
        Me.txtSerie.Formatacao = Controles.TextoNumerico.TipoFormatacao.Texto
        Me.txtSerie.Location = New System.Drawing.Point(34, 32)
        Me.txtSerie.Name = "txtSerie"
        Me.txtSerie.Size = New System.Drawing.Size(224, 20)
        Me.txtSerie.TabIndex = 5
        Me.txtSerie.Text = "96700001"
        '
        'FrmGeraArquivoSeguranca
        '
        Me.AutoScaleBaseSize = New System.Drawing.Size(5, 13)
        Me.BackColor = System.Drawing.Color.FromArgb(CType(CType(166, Byte), Integer), CType(CType(198, Byte), Integer), CType(CType(239, Byte), Integer))
        Me.ClientSize = New System.Drawing.Size(288, 158)
        Me.ControlBox = False
        Me.Controls.Add(Me.BtAutentica)
        Me.Controls.Add(Me.txtComputador)
        Me.Controls.Add(Me.txtSerie)
        Me.Icon = CType(resources.GetObject("$this.Icon"), System.Drawing.Icon)
        Me.KeyPreview = True
        Me.Name = "FrmGeraArquivoSeguranca"
        Me.StartPosition = System.Windows.Forms.FormStartPosition.CenterScreen
        Me.Text = "Gerar Arquivo Segurança"
        Me.ResumeLayout(False)

    End Sub

End Class
