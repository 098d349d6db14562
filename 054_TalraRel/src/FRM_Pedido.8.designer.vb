Partial Class FRM_Pedido
    Inherits DevExpress.XtraEditors.XtraForm

    'OBSERVAÇÃO: A procedure a seguir é exigida pelo Windows Form Designer
    'Pode ser modificado usando o Windows Form Designer.  
    'Não o modifique usando o editor de códigos.
    <System.Diagnostics.DebuggerStepThrough()> _
    Private Sub InitializeComponentPart5()
        Me.RepositoryItemImageEdit1.Name = "RepositoryItemImageEdit1"
        Me.RepositoryItemTextEdit3.AutoHeight = False
        Me.RepositoryItemTextEdit3.Name = "RepositoryItemTextEdit3"
        ' 
        'dlfMenu
        ' 
        Me.dlfMenu.LookAndFeel.SkinName = "FcamaraMisterChefSkindefault"
        '
        'lblBarraNomeProprietario
        '
        Me.lblBarraNomeProprietario.Anchor = AnchorStyles.Top Or AnchorStyles.Left Or AnchorStyles.Right
        Me.lblBarraNomeProprietario.Appearance.BackColor = System.Drawing.Color.FromArgb(CType(CType(125, Byte), Integer), CType(CType(165, Byte), Integer), CType(CType(224, Byte), Integer))
        Me.lblBarraNomeProprietario.Appearance.BackColor2 = System.Drawing.Color.FromArgb(CType(CType(203, Byte), Integer), CType(CType(225, Byte), Integer), CType(CType(252, Byte), Integer))
        Me.lblBarraNomeProprietario.Appearance.Font = New System.Drawing.Font("Arial", 22.0!, System.Drawing.FontStyle.Bold)
        Me.lblBarraNomeProprietario.Appearance.ForeColor = System.Drawing.Color.Navy
        Me.lblBarraNomeProprietario.Appearance.GradientMode = System.Drawing.Drawing2D.LinearGradientMode.Vertical
        Me.lblBarraNomeProprietario.Appearance.TextOptions.HAlignment = DevExpress.Utils.HorzAlignment.Center
        Me.lblBarraNomeProprietario.Appearance.TextOptions.VAlignment = DevExpress.Utils.VertAlignment.Center
        Me.lblBarraNomeProprietario.AutoSizeMode = DevExpress.XtraEditors.LabelAutoSizeMode.None
        Me.lblBarraNomeProprietario.Location = New System.Drawing.Point(0, 32)
        Me.lblBarraNomeProprietario.Name = "lblBarraNomeProprietario"
        Me.lblBarraNomeProprietario.Size = New System.Drawing.Size(794, 36)
        Me.lblBarraNomeProprietario.TabIndex = 480
        Me.lblBarraNomeProprietario.Text = "NOME DO PROPRIETÁRIO"
        '
        'txtHora
        '
        Me.txtHora.Anchor = AnchorStyles.Bottom Or AnchorStyles.Left Or AnchorStyles.Right
        Me.txtHora.Appearance.BackColor = System.Drawing.Color.FromArgb(CType(CType(125, Byte), Integer), CType(CType(165, Byte), Integer), CType(CType(224, Byte), Integer))
        Me.txtHora.Appearance.BackColor2 = System.Drawing.Color.FromArgb(CType(CType(91, Byte), Integer), CType(CType(123, Byte), Integer), CType(CType(167, Byte), Integer))
        Me.txtHora.Appearance.Font = New System.Drawing.Font("Arial", 8.25!, System.Drawing.FontStyle.Bold)
        Me.txtHora.Appearance.ForeColor = System.Drawing.Color.LightCyan
        Me.txtHora.Appearance.GradientMode = System.Drawing.Drawing2D.LinearGradientMode.Vertical
        Me.txtHora.Appearance.TextOptions.HAlignment = DevExpress.Utils.HorzAlignment.Far
        Me.txtHora.Appearance.TextOptions.VAlignment = DevExpress.Utils.VertAlignment.Center
        Me.txtHora.AutoSizeMode = DevExpress.XtraEditors.LabelAutoSizeMode.None
        Me.txtHora.Location = New System.Drawing.Point(920, 556)
        Me.txtHora.Name = "txtHora"
        Me.txtHora.Size = New System.Drawing.Size(0, 18)
        Me.txtHora.TabIndex = 527
        Me.txtHora.Text = "Hora"
        '
        'lblOperador
        '
        Me.lblOperador.Anchor = AnchorStyles.Bottom Or AnchorStyles.Left Or AnchorStyles.Right
        Me.lblOperador.Appearance.BackColor = System.Drawing.Color.FromArgb(CType(CType(125, Byte), Integer), CType(CType(165, Byte), Integer), CType(CType(224, Byte), Integer))
        Me.lblOperador.Appearance.BackColor2 = System.Drawing.Color.FromArgb(CType(CType(91, Byte), Integer), CType(CType(123, Byte), Integer), CType(CType(167, Byte), Integer))
        Me.lblOperador.Appearance.Font = New System.Drawing.Font("Arial", 8.25!, System.Drawing.FontStyle.Bold)
        Me.lblOperador.Appearance.ForeColor = System.Drawing.Color.LightCyan
        Me.lblOperador.Appearance.GradientMode = System.Drawing.Drawing2D.LinearGradientMode.Vertical
        Me.lblOperador.Appearance.TextOptions.HAlignment = DevExpress.Utils.HorzAlignment.Far
        Me.lblOperador.Appearance.TextOptions.VAlignment = DevExpress.Utils.VertAlignment.Center
        Me.lblOperador.AutoSizeMode = DevExpress.XtraEditors.LabelAutoSizeMode.None
        Me.lblOperador.Location = New System.Drawing.Point(768, 556)
        Me.lblOperador.Name = "lblOperador"
        Me.lblOperador.Size = New System.Drawing.Size(0, 18)
        Me.lblOperador.TabIndex = 525
        Me.lblOperador.Text = "Op.:  "
        '
        'txtOperador
        '
        Me.txtOperador.Anchor = AnchorStyles.Bottom Or AnchorStyles.Left Or AnchorStyles.Right
        Me.txtOperador.Appearance.BackColor = System.Drawing.Color.FromArgb(CType(CType(125, Byte), Integer), CType(CType(165, Byte), Integer), CType(CType(224, Byte), Integer))
        Me.txtOperador.Appearance.BackColor2 = System.Drawing.Color.FromArgb(CType(CType(91, Byte), Integer), CType(CType(123, Byte), Integer), CType(CType(167, Byte), Integer))
        Me.txtOperador.Appearance.Font = New System.Drawing.Font("Arial", 8.25!, System.Drawing.FontStyle.Bold)
        Me.txtOperador.Appearance.ForeColor = System.Drawing.Color.LightCyan
        Me.txtOperador.Appearance.GradientMode = System.Drawing.Drawing2D.LinearGradientMode.Vertical
        Me.txtOperador.Appearance.TextOptions.HAlignment = DevExpress.Utils.HorzAlignment.Near
        Me.txtOperador.Appearance.TextOptions.VAlignment = DevExpress.Utils.VertAlignment.Center
        Me.txtOperador.AutoSizeMode = DevExpress.XtraEditors.LabelAutoSizeMode.None
        Me.txtOperador.Location = New System.Drawing.Point(808, 556)
        Me.txtOperador.Name = "txtOperador"
        Me.txtOperador.Size = New System.Drawing.Size(0, 18)
        Me.txtOperador.TabIndex = 526
        Me.txtOperador.Text = "USUARIO MASTER"
        '
        'txtVersaoAtual
        '
        Me.txtVersaoAtual.Anchor = AnchorStyles.Bottom Or AnchorStyles.Left Or AnchorStyles.Right
        Me.txtVersaoAtual.Appearance.BackColor = System.Drawing.Color.FromArgb(CType(CType(125, Byte), Integer), CType(CType(165, Byte), Integer), CType(CType(224, Byte), Integer))
        Me.txtVersaoAtual.Appearance.BackColor2 = System.Drawing.Color.FromArgb(CType(CType(91, Byte), Integer), CType(CType(123, Byte), Integer), CType(CType(167, Byte), Integer))
        Me.txtVersaoAtual.Appearance.Font = New System.Drawing.Font("Arial", 8.25!, System.Drawing.FontStyle.Bold)
        Me.txtVersaoAtual.Appearance.ForeColor = System.Drawing.Color.LightCyan
        Me.txtVersaoAtual.Appearance.GradientMode = System.Drawing.Drawing2D.LinearGradientMode.Vertical
        Me.txtVersaoAtual.Appearance.TextOptions.HAlignment = DevExpress.Utils.HorzAlignment.Near
        Me.txtVersaoAtual.Appearance.TextOptions.VAlignment = DevExpress.Utils.VertAlignment.Center
        Me.txtVersaoAtual.AutoSizeMode = DevExpress.XtraEditors.LabelAutoSizeMode.None
        Me.txtVersaoAtual.Location = New System.Drawing.Point(-1, 556)
        Me.txtVersaoAtual.Name = "txtVersaoAtual"
        Me.txtVersaoAtual.Size = New System.Drawing.Size(795, 18)
        Me.txtVersaoAtual.TabIndex = 524
        Me.txtVersaoAtual.Text = "F2 - Consultar Pedido |  F4 - Recebimento  |  F5 - Gravar Pedido  |  F8 - Consult" & _
        "ar Cliente"
        ' 
        'btnMenuAssinadas
        ' 
        Me.btnMenuAssinadas.Caption = "&Assinadas"
        Me.btnMenuAssinadas.Id = 65
        Me.btnMenuAssinadas.ImageIndex = 2
        Me.btnMenuAssinadas.Name = "btnMenuAssinadas"
        ' 
        'BarButtonItem1
        ' 
        Me.BarButtonItem1.Caption = "&Assinadas"
        Me.BarButtonItem1.Id = 65
        Me.BarButtonItem1.ImageIndex = 2
        Me.BarButtonItem1.Name = "BarButtonItem1"
        ' 
        'BarButtonItem2
        ' 
        Me.BarButtonItem2.Caption = "&Assinadas"
        Me.BarButtonItem2.Id = 65
        Me.BarButtonItem2.ImageIndex = 2
        Me.BarButtonItem2.Name = "BarButtonItem2"
        ' 
        'BarButtonItem3
        ' 
        Me.BarButtonItem3.Caption = "F&aturamento"
        Me.BarButtonItem3.Id = 60
        Me.BarButtonItem3.ImageIndex = 4
        Me.BarButtonItem3.Name = "BarButtonItem3"
        ' 
        'FRM_Pedido
        ' 
        Me.Appearance.BackColor = System.Drawing.Color.FromArgb(CType(CType(166, Byte), Integer), CType(CType(198, Byte), Integer), CType(CType(239, Byte), Integer))
        Me.Appearance.Options.UseBackColor = True
        Me.AutoScaleBaseSize = New System.Drawing.Size(5, 14)
        Me.ClientSize = New System.Drawing.Size(794, 572)
        Me.ControlBox = False
        Me.Controls.Add(Me.txtHora)
        Me.Controls.Add(Me.lblOperador)
        Me.Controls.Add(Me.txtOperador)
        Me.Controls.Add(Me.txtVersaoAtual)
        Me.Controls.Add(Me.lblBarraNomeProprietario)
        Me.Controls.Add(Me.Panel1)
        Me.Controls.Add(Me.Panel2)
        Me.Controls.Add(Me.BarDockControl3)
        Me.Controls.Add(Me.BarDockControl4)
        Me.Controls.Add(Me.BarDockControl2)
        Me.Controls.Add(Me.BarDockControl1)
        Me.FormBorderStyle = System.Windows.Forms.FormBorderStyle.FixedSingle
        Me.KeyPreview = True
        Me.MaximizeBox = False
        Me.MinimizeBox = False
        Me.Name = "FRM_Pedido"
        Me.StartPosition = System.Windows.Forms.FormStartPosition.CenterScreen
        Me.Text = "Mister Chef - Pedido"
        CType(Me.GridView1, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.GridControl2, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.GridView4, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.RepositoryItemImageComboBox2, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.GridView2, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.GridControl1, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.GridView3, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.RepositoryItemImageComboBox1, System.ComponentModel.ISupportInitialize).EndInit()
        Me.Panel2.ResumeLayout(False)
        Me.Panel2.PerformLayout()
        Me.Panel1.ResumeLayout(False)
        CType(Me.gridItens, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.gridImpressao, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.RepositoryItemCalcEdit1, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.RepositoryItemLookUpEdit2, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.RepositoryItemCheckEdit4, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.RepositoryItemCheckEdit3, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.GridView5, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.PanelControl1, System.ComponentModel.ISupportInitialize).EndInit()
        Me.PanelControl1.ResumeLayout(False)
        Me.StiOutlookBarInfosProdutos.ResumeLayout(False)
        Me.StiOutlookPagamentos.ResumeLayout(False)
        Me.StiOutlookHistorico.ResumeLayout(False)
        Me.stiOutlookPanelEntrega.ResumeLayout(False)
        Me.stiOutlookPanelEntrega.PerformLayout()
        CType(Me.PControl_Cliente, System.ComponentModel.ISupportInitialize).EndInit()
        Me.PControl_Cliente.ResumeLayout(False)
        Me.PControl_Cliente.PerformLayout()
        CType(Me.timer_Orcamento, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.bmrMenu, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.RepositoryItemImageEdit1, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.RepositoryItemTextEdit3, System.ComponentModel.ISupportInitialize).EndInit()
        Me.ResumeLayout(False)

    End Sub

End Class
