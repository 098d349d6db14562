<Global.Microsoft.VisualBasic.CompilerServices.DesignerGenerated()> _
Partial Class FRM_Senha
  Inherits System.Windows.Forms.Form

  'Descartar substituições de formulário para limpar a lista de componentes.
  <System.Diagnostics.DebuggerNonUserCode()> _
  Protected Overrides Sub Dispose(ByVal disposing As Boolean)
    If disposing AndAlso components IsNot Nothing Then
      components.Dispose()
    End If
    MyBase.Dispose(disposing)
  End Sub
  Friend WithEvents pnlTeclado As System.Windows.Forms.Panel
  Friend WithEvents ControleTeclado1 As TecladoTouch.ControleTeclado
  Friend WithEvents btnMenuFiscal As MenuPAF.SimpleButtonMenuPAF

  'Exigido pelo Windows Form Designer 
  Private components As System.ComponentModel.IContainer

  ' OBSERVAÇÃO: o procedimento a seguir é exigido pelo Windows Form Designer
  ' Pode ser modificado usando o Windows Form Designer.  
  ' Não o modifique usando o editor de códigos.
  <System.Diagnostics.DebuggerStepThrough()> _
  Private Sub InitializeComponent()
    Dim resources As System.ComponentModel.ComponentResourceManager = New System.ComponentModel.ComponentResourceManager(GetType(FRM_Senha))
    Me.pnlTeclado = New System.Windows.Forms.Panel()
    Me.btnMenuFiscal = New MenuPAF.SimpleButtonMenuPAF()
    Me.ControleTeclado1 = New TecladoTouch.ControleTeclado()
    Me.pnlTeclado.SuspendLayout()
    Me.SuspendLayout()
    '
    'pnlTeclado
    '
    Me.pnlTeclado.AutoSize = True
    Me.pnlTeclado.BorderStyle = System.Windows.Forms.BorderStyle.FixedSingle
    Me.pnlTeclado.Controls.Add(Me.btnMenuFiscal)
    Me.pnlTeclado.Controls.Add(Me.ControleTeclado1)
    Me.pnlTeclado.Location = New System.Drawing.Point(7, 7)
    Me.pnlTeclado.Name = "pnlTeclado"
    Me.pnlTeclado.Size = New System.Drawing.Size(313, 352)
    Me.pnlTeclado.TabIndex = 2
    '
    'btnMenuFiscal
    '
    Me.btnMenuFiscal.Anchor = System.Windows.Forms.AnchorStyles.None
    Me.btnMenuFiscal.Appearance.BackColor = System.Drawing.Color.FromArgb(CType(CType(166, Byte), Integer), CType(CType(198, Byte), Integer), CType(CType(239, Byte), Integer))
    Me.btnMenuFiscal.Appearance.BackColor2 = System.Drawing.Color.FromArgb(CType(CType(166, Byte), Integer), CType(CType(198, Byte), Integer), CType(CType(239, Byte), Integer))
    Me.btnMenuFiscal.Appearance.BorderColor = System.Drawing.Color.Black
    Me.btnMenuFiscal.Appearance.Font = New System.Drawing.Font("Arial", 8.25!)
    Me.btnMenuFiscal.Appearance.ForeColor = System.Drawing.Color.Navy
    Me.btnMenuFiscal.Appearance.Options.UseBackColor = True
    Me.btnMenuFiscal.Appearance.Options.UseBorderColor = True
    Me.btnMenuFiscal.Appearance.Options.UseFont = True
    Me.btnMenuFiscal.Appearance.Options.UseForeColor = True
    Me.btnMenuFiscal.Appearance.Options.UseTextOptions = True
    Me.btnMenuFiscal.Appearance.TextOptions.VAlignment = DevExpress.Utils.VertAlignment.Center
    Me.btnMenuFiscal.Appearance.TextOptions.WordWrap = DevExpress.Utils.WordWrap.NoWrap
    Me.btnMenuFiscal.ButtonStyle = DevExpress.XtraEditors.Controls.BorderStyles.Office2003
    Me.btnMenuFiscal.ComCLS = Nothing
    Me.btnMenuFiscal.ExibirItensECF = False
    Me.btnMenuFiscal.FontMenu = New System.Drawing.Font("Microsoft Sans Serif", 15.75!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
    Me.btnMenuFiscal.ForeColorMenu = System.Drawing.Color.Navy
    Me.btnMenuFiscal.ImageLocation = CType(4, DevExpress.XtraEditors.ImageLocation)
    Me.btnMenuFiscal.Location = New System.Drawing.Point(230, 1)
    Me.btnMenuFiscal.Name = "btnMenuFiscal"
    Me.btnMenuFiscal.Size = New System.Drawing.Size(80, 24)
    Me.btnMenuFiscal.TabIndex = 594
    Me.btnMenuFiscal.Text = "Menu Fiscal"
    Me.btnMenuFiscal.UsarECF = Nothing
    '
    'ControleTeclado1
    '
    Me.ControleTeclado1.BackColor = System.Drawing.Color.FromArgb(CType(CType(166, Byte), Integer), CType(CType(198, Byte), Integer), CType(CType(239, Byte), Integer))
    Me.ControleTeclado1.EnterAtivado = Nothing
    Me.ControleTeclado1.ExibeLeitorDigitais = ""
    Me.ControleTeclado1.ExibeValor = ""
    Me.ControleTeclado1.ExibeValor2 = ""
    Me.ControleTeclado1.ExibeValor3 = ""
    Me.ControleTeclado1.Location = New System.Drawing.Point(8, 8)
    Me.ControleTeclado1.Name = "ControleTeclado1"
    Me.ControleTeclado1.Size = New System.Drawing.Size(296, 336)
    Me.ControleTeclado1.TabIndex = 2
    '
    'FRM_Senha
    '
    Me.AutoScaleBaseSize = New System.Drawing.Size(5, 13)
    Me.BackColor = System.Drawing.Color.FromArgb(CType(CType(166, Byte), Integer), CType(CType(198, Byte), Integer), CType(CType(239, Byte), Integer))
    Me.ClientSize = New System.Drawing.Size(330, 368)
    Me.ControlBox = False
    Me.Controls.Add(Me.pnlTeclado)
    Me.FormBorderStyle = System.Windows.Forms.FormBorderStyle.FixedSingle
    Me.Icon = CType(resources.GetObject("$this.Icon"), System.Drawing.Icon)
    Me.KeyPreview = True
    Me.Name = "FRM_Senha"
    Me.StartPosition = System.Windows.Forms.FormStartPosition.CenterScreen
    Me.Text = "Digite o Operador e Senha"
    Me.pnlTeclado.ResumeLayout(False)
    Me.ResumeLayout(False)
    Me.PerformLayout()

  End Sub

End Class
