<Global.Microsoft.VisualBasic.CompilerServices.DesignerGenerated()> _
Partial Class frmEscolhaImpressao
    Inherits System.Windows.Forms.Form

    'Form overrides dispose to clean up the component list.
    <System.Diagnostics.DebuggerNonUserCode()> _
    Protected Overrides Sub Dispose(ByVal disposing As Boolean)
        Try
            If disposing AndAlso components IsNot Nothing Then
                components.Dispose()
            End If
        Finally
            MyBase.Dispose(disposing)
        End Try
    End Sub

    'Required by the Windows Form Designer
    Private components As System.ComponentModel.IContainer

    'NOTE: The following procedure is required by the Windows Form Designer
    'It can be modified using the Windows Form Designer.  
    'Do not modify it using the code editor.
    <System.Diagnostics.DebuggerStepThrough()> _
    Private Sub InitializeComponent()
        Me.btnImpressoraNaoFiscal = New System.Windows.Forms.Button()
        Me.btnImpressaoA4 = New System.Windows.Forms.Button()
        Me.btnNaoImprimir = New System.Windows.Forms.Button()
        Me.Label1 = New System.Windows.Forms.Label()
        Me.SuspendLayout()
        '
        'btnImpressoraNaoFiscal
        '
        Me.btnImpressoraNaoFiscal.Font = New System.Drawing.Font("Microsoft Sans Serif", 10.0!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.btnImpressoraNaoFiscal.Location = New System.Drawing.Point(12, 50)
        Me.btnImpressoraNaoFiscal.Name = "btnImpressoraNaoFiscal"
        Me.btnImpressoraNaoFiscal.Size = New System.Drawing.Size(86, 65)
        Me.btnImpressoraNaoFiscal.TabIndex = 0
        Me.btnImpressoraNaoFiscal.Text = "Mini Impressora"
        Me.btnImpressoraNaoFiscal.UseVisualStyleBackColor = True
        '
        'btnImpressaoA4
        '
        Me.btnImpressaoA4.Font = New System.Drawing.Font("Microsoft Sans Serif", 10.0!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.btnImpressaoA4.Location = New System.Drawing.Point(135, 50)
        Me.btnImpressaoA4.Name = "btnImpressaoA4"
        Me.btnImpressaoA4.Size = New System.Drawing.Size(86, 65)
        Me.btnImpressaoA4.TabIndex = 1
        Me.btnImpressaoA4.Text = "Imprimir A4"
        Me.btnImpressaoA4.UseVisualStyleBackColor = True
        '
        'btnNaoImprimir
        '
        Me.btnNaoImprimir.Font = New System.Drawing.Font("Microsoft Sans Serif", 14.0!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.btnNaoImprimir.Location = New System.Drawing.Point(257, 50)
        Me.btnNaoImprimir.Name = "btnNaoImprimir"
        Me.btnNaoImprimir.Size = New System.Drawing.Size(86, 65)
        Me.btnNaoImprimir.TabIndex = 2
        Me.btnNaoImprimir.Text = "Sair"
        Me.btnNaoImprimir.UseVisualStyleBackColor = True
        '
        'Label1
        '
        Me.Label1.Font = New System.Drawing.Font("Microsoft Sans Serif", 10.0!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.Label1.Location = New System.Drawing.Point(9, 9)
        Me.Label1.Name = "Label1"
        Me.Label1.Size = New System.Drawing.Size(329, 38)
        Me.Label1.TabIndex = 4
        Me.Label1.Text = "Escolha uma opção para a impressão do comprovante de pagamento:"
        '
        'frmEscolhaImpressao
        '
        Me.AutoScaleDimensions = New System.Drawing.SizeF(6.0!, 13.0!)
        Me.AutoScaleMode = System.Windows.Forms.AutoScaleMode.Font
        Me.ClientSize = New System.Drawing.Size(350, 127)
        Me.Controls.Add(Me.Label1)
        Me.Controls.Add(Me.btnNaoImprimir)
        Me.Controls.Add(Me.btnImpressaoA4)
        Me.Controls.Add(Me.btnImpressoraNaoFiscal)
        Me.FormBorderStyle = System.Windows.Forms.FormBorderStyle.FixedDialog
        Me.MaximizeBox = False
        Me.MinimizeBox = False
        Me.Name = "frmEscolhaImpressao"
        Me.StartPosition = System.Windows.Forms.FormStartPosition.CenterParent
        Me.Text = "Escolha o Tipo de Impressão"
        Me.ResumeLayout(False)

    End Sub
    Friend WithEvents btnImpressoraNaoFiscal As System.Windows.Forms.Button
    Friend WithEvents btnImpressaoA4 As System.Windows.Forms.Button
    Friend WithEvents btnNaoImprimir As System.Windows.Forms.Button
    Friend WithEvents Label1 As System.Windows.Forms.Label
End Class
