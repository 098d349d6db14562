Partial Class FRM_Calendario_Recebimento_Alteracao
    Inherits DevExpress.XtraEditors.XtraForm

#Region " Código gerado pelo Windows Form Designer "

    'Form overrides dispose to clean up the component list.
    Protected Overloads Overrides Sub Dispose(ByVal disposing As Boolean)
        If disposing Then
            If Not (components Is Nothing) Then
                components.Dispose()
            End If
        End If
        MyBase.Dispose(disposing)
    End Sub

    'Required by the Windows Form Designer
    Private components As System.ComponentModel.IContainer

    <System.Diagnostics.DebuggerStepThrough()> Private Sub InitializeComponent()
        Dim resources As System.Resources.ResourceManager = New System.Resources.ResourceManager(GetType(FRM_Calendario_Recebimento_Alteracao))
        Me.lblDataVencimento = New System.Windows.Forms.Label
        Me.GroupBox1 = New System.Windows.Forms.GroupBox
        Me.txtDataVencimento = New DevExpress.XtraEditors.DateEdit
        Me.cbContaDeposito = New Stimulsoft.Controls.StiComboBox
        Me.lblContaDeposito = New System.Windows.Forms.Label
        Me.txtTaxa = New Controles.TextoNumerico
        Me.lblTaxa = New System.Windows.Forms.Label
        Me.PanelControl1 = New DevExpress.XtraEditors.PanelControl
        Me.txtNControle = New System.Windows.Forms.Label
        Me.txtNFechamento = New System.Windows.Forms.Label
        Me.txtTipoPagamento = New System.Windows.Forms.Label
        Me.txtNCaixa = New System.Windows.Forms.Label
        Me.txtDataCaixa = New System.Windows.Forms.Label
        Me.txtTaxaAntiga = New System.Windows.Forms.Label
        Me.txtValorTotal = New System.Windows.Forms.Label
        Me.txtValorLiquido = New System.Windows.Forms.Label
        Me.txtContaDeposito = New System.Windows.Forms.Label
        Me.chkCartao = New System.Windows.Forms.CheckBox
        Me.chkTicket = New System.Windows.Forms.CheckBox
        Me.GroupBox1.SuspendLayout()
        CType(Me.txtDataVencimento.Properties, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.PanelControl1, System.ComponentModel.ISupportInitialize).BeginInit()
        Me.PanelControl1.SuspendLayout()
        Me.SuspendLayout()
        '
        'lblDataVencimento
        '
        Me.lblDataVencimento.Font = New System.Drawing.Font("Arial", 10.0!, System.Drawing.FontStyle.Bold, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.lblDataVencimento.ForeColor = System.Drawing.Color.Navy
        Me.lblDataVencimento.Location = New System.Drawing.Point(8, 22)
        Me.lblDataVencimento.Name = "lblDataVencimento"
        Me.lblDataVencimento.Size = New System.Drawing.Size(136, 20)
        Me.lblDataVencimento.TabIndex = 8
        Me.lblDataVencimento.Text = "Data Vencimento:"
        Me.lblDataVencimento.TextAlign = System.Drawing.ContentAlignment.MiddleLeft
        '
        'GroupBox1
        '
        Me.GroupBox1.Anchor = CType(((System.Windows.Forms.AnchorStyles.Top Or System.Windows.Forms.AnchorStyles.Left) _
                    Or System.Windows.Forms.AnchorStyles.Right), System.Windows.Forms.AnchorStyles)
        Me.GroupBox1.Controls.Add(Me.txtDataVencimento)
        Me.GroupBox1.Controls.Add(Me.cbContaDeposito)
        Me.GroupBox1.Controls.Add(Me.lblDataVencimento)
        Me.GroupBox1.Controls.Add(Me.lblContaDeposito)
        Me.GroupBox1.Controls.Add(Me.txtTaxa)
        Me.GroupBox1.Controls.Add(Me.lblTaxa)
        Me.GroupBox1.ForeColor = System.Drawing.Color.RoyalBlue
        Me.GroupBox1.Location = New System.Drawing.Point(8, 8)
        Me.GroupBox1.Name = "GroupBox1"
        Me.GroupBox1.Size = New System.Drawing.Size(736, 56)
        Me.GroupBox1.TabIndex = 0
        Me.GroupBox1.TabStop = False
        Me.GroupBox1.Text = " Dados do Recebimento"
        '
        'txtDataVencimento
        '
        Me.txtDataVencimento.EditValue = New Date(2005, 10, 21, 0, 0, 0, 0)
        Me.txtDataVencimento.EnterMoveNextControl = True
        Me.txtDataVencimento.Location = New System.Drawing.Point(136, 22)
        Me.txtDataVencimento.Name = "txtDataVencimento"
        CType(Me.txtDataVencimento.Properties, DevExpress.XtraEditors.Repository.RepositoryItemTextEdit).AllowNullInput = DevExpress.Utils.DefaultBoolean.False
        Me.txtDataVencimento.Properties.Appearance.Font = New System.Drawing.Font("Microsoft Sans Serif", 9.0!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.txtDataVencimento.Properties.Appearance.ForeColor = System.Drawing.Color.Navy
        Me.txtDataVencimento.Properties.Appearance.Options.UseFont = True
        Me.txtDataVencimento.Properties.Appearance.Options.UseForeColor = True
        Me.txtDataVencimento.Properties.Buttons.AddRange(New DevExpress.XtraEditors.Controls.EditorButton() {New DevExpress.XtraEditors.Controls.EditorButton(DevExpress.XtraEditors.Controls.ButtonPredefines.Combo)})
        Me.txtDataVencimento.Size = New System.Drawing.Size(96, 23)
        Me.txtDataVencimento.TabIndex = 0
        '
        'cbContaDeposito
        '
        Me.cbContaDeposito.DropDownStyle = System.Windows.Forms.ComboBoxStyle.DropDownList
        Me.cbContaDeposito.Font = New System.Drawing.Font("Arial", 8.25!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.cbContaDeposito.ForeColor = System.Drawing.Color.Navy
        Me.cbContaDeposito.Location = New System.Drawing.Point(576, 22)
        Me.cbContaDeposito.Name = "cbContaDeposito"
        Me.cbContaDeposito.Size = New System.Drawing.Size(144, 21)
        Me.cbContaDeposito.TabIndex = 2
        '
        'lblContaDeposito
        '
        Me.lblContaDeposito.Font = New System.Drawing.Font("Arial", 10.0!, System.Drawing.FontStyle.Bold, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.lblContaDeposito.ForeColor = System.Drawing.Color.Navy
        Me.lblContaDeposito.Location = New System.Drawing.Point(448, 22)
        Me.lblContaDeposito.Name = "lblContaDeposito"
        Me.lblContaDeposito.Size = New System.Drawing.Size(136, 20)
        Me.lblContaDeposito.TabIndex = 100
        Me.lblContaDeposito.Text = "Conta p/ Depósito:"
        Me.lblContaDeposito.TextAlign = System.Drawing.ContentAlignment.MiddleLeft
        '
        'txtTaxa
        '
        Me.txtTaxa.AutoCompletar = Controles.TextoNumerico.SimNao.Nao
        Me.txtTaxa.BackColor = System.Drawing.Color.White
        Me.txtTaxa.CorDeFundo = Controles.TextoNumerico.TipoCorDeFundo.Nenhum
        Me.txtTaxa.EnterTab = Controles.TextoNumerico.SimNao.Nao
        Me.txtTaxa.Foco = Controles.TextoNumerico.TipoGotFocus.Numeros
        Me.txtTaxa.Font = New System.Drawing.Font("Microsoft Sans Serif", 8.25!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.txtTaxa.ForeColor = System.Drawing.Color.Navy
        Me.txtTaxa.Formatacao = Controles.TextoNumerico.TipoFormatacao.fmNenhum
        Me.txtTaxa.Location = New System.Drawing.Point(344, 22)
        Me.txtTaxa.MaxLength = 50
        Me.txtTaxa.Name = "txtTaxa"
        Me.txtTaxa.Size = New System.Drawing.Size(64, 20)
        Me.txtTaxa.TabIndex = 1
        Me.txtTaxa.Tag = "OBRIGATORIO"
        Me.txtTaxa.Text = "2,30"
        Me.txtTaxa.TextAlign = System.Windows.Forms.HorizontalAlignment.Right
        '
        'lblTaxa
        '
        Me.lblTaxa.Font = New System.Drawing.Font("Arial", 10.0!, System.Drawing.FontStyle.Bold, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.lblTaxa.ForeColor = System.Drawing.Color.Navy
        Me.lblTaxa.Location = New System.Drawing.Point(272, 22)
        Me.lblTaxa.Name = "lblTaxa"
        Me.lblTaxa.Size = New System.Drawing.Size(80, 20)
        Me.lblTaxa.TabIndex = 18
        Me.lblTaxa.Text = "Taxa (%):"
        Me.lblTaxa.TextAlign = System.Drawing.ContentAlignment.MiddleLeft
        '
        'PanelControl1
        '
        Me.PanelControl1.Anchor = CType(((System.Windows.Forms.AnchorStyles.Top Or System.Windows.Forms.AnchorStyles.Left) _
                    Or System.Windows.Forms.AnchorStyles.Right), System.Windows.Forms.AnchorStyles)
        Me.PanelControl1.Appearance.BackColor = System.Drawing.Color.WhiteSmoke
        Me.PanelControl1.Appearance.Options.UseBackColor = True
        Me.PanelControl1.BorderStyle = DevExpress.XtraEditors.Controls.BorderStyles.Simple
        Me.PanelControl1.Controls.Add(Me.GroupBox1)
        Me.PanelControl1.Location = New System.Drawing.Point(0, 0)
        Me.PanelControl1.Name = "PanelControl1"
        Me.PanelControl1.Size = New System.Drawing.Size(752, 72)
        Me.PanelControl1.TabIndex = 0
        Me.PanelControl1.Text = "PanelControl1"
        '
        'txtNControle
        '
        Me.txtNControle.Font = New System.Drawing.Font("Arial", 10.0!, System.Drawing.FontStyle.Bold, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.txtNControle.ForeColor = System.Drawing.Color.Navy
        Me.txtNControle.Location = New System.Drawing.Point(16, 96)
        Me.txtNControle.Name = "txtNControle"
        Me.txtNControle.Size = New System.Drawing.Size(72, 20)
        Me.txtNControle.TabIndex = 9
        Me.txtNControle.Text = "NControle"
        Me.txtNControle.TextAlign = System.Drawing.ContentAlignment.MiddleLeft
        Me.txtNControle.Visible = False
        '
        'txtNFechamento
        '
        Me.txtNFechamento.Font = New System.Drawing.Font("Arial", 10.0!, System.Drawing.FontStyle.Bold, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.txtNFechamento.ForeColor = System.Drawing.Color.Navy
        Me.txtNFechamento.Location = New System.Drawing.Point(264, 96)
        Me.txtNFechamento.Name = "txtNFechamento"
        Me.txtNFechamento.Size = New System.Drawing.Size(120, 20)
        Me.txtNFechamento.TabIndex = 10
        Me.txtNFechamento.Text = "NFechamento"
        Me.txtNFechamento.TextAlign = System.Drawing.ContentAlignment.MiddleLeft
        Me.txtNFechamento.Visible = False
        '
        'txtTipoPagamento
        '
        Me.txtTipoPagamento.Font = New System.Drawing.Font("Arial", 10.0!, System.Drawing.FontStyle.Bold, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.txtTipoPagamento.ForeColor = System.Drawing.Color.Navy
        Me.txtTipoPagamento.Location = New System.Drawing.Point(376, 96)
        Me.txtTipoPagamento.Name = "txtTipoPagamento"
        Me.txtTipoPagamento.Size = New System.Drawing.Size(120, 20)
        Me.txtTipoPagamento.TabIndex = 11
        Me.txtTipoPagamento.Text = "Tipo Pagamento"
        Me.txtTipoPagamento.TextAlign = System.Drawing.ContentAlignment.MiddleLeft
        Me.txtTipoPagamento.Visible = False
        '
        'txtNCaixa
        '
        Me.txtNCaixa.Font = New System.Drawing.Font("Arial", 10.0!, System.Drawing.FontStyle.Bold, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.txtNCaixa.ForeColor = System.Drawing.Color.Navy
        Me.txtNCaixa.Location = New System.Drawing.Point(192, 96)
        Me.txtNCaixa.Name = "txtNCaixa"
        Me.txtNCaixa.Size = New System.Drawing.Size(64, 20)
        Me.txtNCaixa.TabIndex = 12
        Me.txtNCaixa.Text = "NCaixa"
        Me.txtNCaixa.TextAlign = System.Drawing.ContentAlignment.MiddleLeft
        Me.txtNCaixa.Visible = False
        '
        'txtDataCaixa
        '
        Me.txtDataCaixa.Font = New System.Drawing.Font("Arial", 10.0!, System.Drawing.FontStyle.Bold, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.txtDataCaixa.ForeColor = System.Drawing.Color.Navy
        Me.txtDataCaixa.Location = New System.Drawing.Point(96, 96)
        Me.txtDataCaixa.Name = "txtDataCaixa"
        Me.txtDataCaixa.Size = New System.Drawing.Size(96, 20)
        Me.txtDataCaixa.TabIndex = 14
        Me.txtDataCaixa.Text = "Data Caixa"
        Me.txtDataCaixa.TextAlign = System.Drawing.ContentAlignment.MiddleLeft
        Me.txtDataCaixa.Visible = False
        '
        'txtTaxaAntiga
        '
        Me.txtTaxaAntiga.Font = New System.Drawing.Font("Arial", 10.0!, System.Drawing.FontStyle.Bold, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.txtTaxaAntiga.ForeColor = System.Drawing.Color.Navy
        Me.txtTaxaAntiga.Location = New System.Drawing.Point(512, 96)
        Me.txtTaxaAntiga.Name = "txtTaxaAntiga"
        Me.txtTaxaAntiga.Size = New System.Drawing.Size(120, 20)
        Me.txtTaxaAntiga.TabIndex = 15
        Me.txtTaxaAntiga.Text = "Taxa Antiga"
        Me.txtTaxaAntiga.TextAlign = System.Drawing.ContentAlignment.MiddleLeft
        Me.txtTaxaAntiga.Visible = False
        '
        'txtValorTotal
        '
        Me.txtValorTotal.Font = New System.Drawing.Font("Arial", 10.0!, System.Drawing.FontStyle.Bold, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.txtValorTotal.ForeColor = System.Drawing.Color.Navy
        Me.txtValorTotal.Location = New System.Drawing.Point(624, 96)
        Me.txtValorTotal.Name = "txtValorTotal"
        Me.txtValorTotal.Size = New System.Drawing.Size(88, 20)
        Me.txtValorTotal.TabIndex = 16
        Me.txtValorTotal.Text = "ValorTotal"
        Me.txtValorTotal.TextAlign = System.Drawing.ContentAlignment.MiddleLeft
        Me.txtValorTotal.Visible = False
        '
        'txtValorLiquido
        '
        Me.txtValorLiquido.Font = New System.Drawing.Font("Arial", 10.0!, System.Drawing.FontStyle.Bold, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.txtValorLiquido.ForeColor = System.Drawing.Color.Navy
        Me.txtValorLiquido.Location = New System.Drawing.Point(16, 128)
        Me.txtValorLiquido.Name = "txtValorLiquido"
        Me.txtValorLiquido.Size = New System.Drawing.Size(96, 20)
        Me.txtValorLiquido.TabIndex = 17
        Me.txtValorLiquido.Text = "Valor Liquido"
        Me.txtValorLiquido.TextAlign = System.Drawing.ContentAlignment.MiddleLeft
        Me.txtValorLiquido.Visible = False
        '
        'txtContaDeposito
        '
        Me.txtContaDeposito.Font = New System.Drawing.Font("Arial", 10.0!, System.Drawing.FontStyle.Bold, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.txtContaDeposito.ForeColor = System.Drawing.Color.Navy
        Me.txtContaDeposito.Location = New System.Drawing.Point(136, 128)
        Me.txtContaDeposito.Name = "txtContaDeposito"
        Me.txtContaDeposito.Size = New System.Drawing.Size(120, 20)
        Me.txtContaDeposito.TabIndex = 18
        Me.txtContaDeposito.Text = "Conta Deposito"
        Me.txtContaDeposito.TextAlign = System.Drawing.ContentAlignment.MiddleLeft
        Me.txtContaDeposito.Visible = False
        '
        'chkCartao
        '
        Me.chkCartao.Font = New System.Drawing.Font("Tahoma", 8.25!, System.Drawing.FontStyle.Bold)
        Me.chkCartao.ForeColor = System.Drawing.Color.Navy
        Me.chkCartao.Location = New System.Drawing.Point(264, 128)
        Me.chkCartao.Name = "chkCartao"
        Me.chkCartao.Size = New System.Drawing.Size(72, 24)
        Me.chkCartao.TabIndex = 19
        Me.chkCartao.Text = "Cartão"
        Me.chkCartao.Visible = False
        '
        'chkTicket
        '
        Me.chkTicket.Font = New System.Drawing.Font("Tahoma", 8.25!, System.Drawing.FontStyle.Bold)
        Me.chkTicket.ForeColor = System.Drawing.Color.Navy
        Me.chkTicket.Location = New System.Drawing.Point(344, 128)
        Me.chkTicket.Name = "chkTicket"
        Me.chkTicket.Size = New System.Drawing.Size(72, 24)
        Me.chkTicket.TabIndex = 20
        Me.chkTicket.Text = "Ticket"
        Me.chkTicket.Visible = False
        '
        'FRM_Calendario_Recebimento_Alteracao
        '
        Me.Appearance.BackColor = System.Drawing.Color.FromArgb(CType(CType(166, Byte), Integer), CType(CType(198, Byte), Integer), CType(CType(239, Byte), Integer))
        Me.Appearance.Options.UseBackColor = True
        Me.AutoScaleBaseSize = New System.Drawing.Size(5, 14)
        Me.ClientSize = New System.Drawing.Size(752, 72)
        Me.ControlBox = False
        Me.Controls.Add(Me.chkTicket)
        Me.Controls.Add(Me.chkCartao)
        Me.Controls.Add(Me.PanelControl1)
        Me.Controls.Add(Me.txtValorLiquido)
        Me.Controls.Add(Me.txtValorTotal)
        Me.Controls.Add(Me.txtTaxaAntiga)
        Me.Controls.Add(Me.txtNCaixa)
        Me.Controls.Add(Me.txtDataCaixa)
        Me.Controls.Add(Me.txtTipoPagamento)
        Me.Controls.Add(Me.txtNControle)
        Me.Controls.Add(Me.txtContaDeposito)
        Me.Controls.Add(Me.txtNFechamento)
        Me.FormBorderStyle = System.Windows.Forms.FormBorderStyle.FixedToolWindow
        Me.Icon = CType(resources.GetObject("$this.Icon"), System.Drawing.Icon)
        Me.KeyPreview = True
        Me.MaximizeBox = False
        Me.MinimizeBox = False
        Me.Name = "FRM_Calendario_Recebimento_Alteracao"
        Me.ShowInTaskbar = False
        Me.StartPosition = System.Windows.Forms.FormStartPosition.CenterScreen
        Me.Text = ":: Calendário de Recebimento - Alteração ::"
        Me.GroupBox1.ResumeLayout(False)
        CType(Me.txtDataVencimento.Properties, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.PanelControl1, System.ComponentModel.ISupportInitialize).EndInit()
        Me.PanelControl1.ResumeLayout(False)
        Me.ResumeLayout(False)

    End Sub

    Friend WithEvents GroupBox1 As System.Windows.Forms.GroupBox
    Friend WithEvents PanelControl1 As DevExpress.XtraEditors.PanelControl
    Friend WithEvents lblDataVencimento As System.Windows.Forms.Label
    Friend WithEvents txtDataVencimento As DevExpress.XtraEditors.DateEdit
    Friend WithEvents cbContaDeposito As Stimulsoft.Controls.StiComboBox
    Friend WithEvents txtTaxa As Controles.TextoNumerico
    Friend WithEvents lblTaxa As System.Windows.Forms.Label
    Friend WithEvents lblContaDeposito As System.Windows.Forms.Label
    Friend WithEvents txtNControle As System.Windows.Forms.Label
    Friend WithEvents txtNFechamento As System.Windows.Forms.Label
    Friend WithEvents txtTipoPagamento As System.Windows.Forms.Label
    Friend WithEvents txtNCaixa As System.Windows.Forms.Label
    Friend WithEvents txtDataCaixa As System.Windows.Forms.Label
    Friend WithEvents txtTaxaAntiga As System.Windows.Forms.Label
    Friend WithEvents txtValorTotal As System.Windows.Forms.Label
    Friend WithEvents txtValorLiquido As System.Windows.Forms.Label
    Friend WithEvents txtContaDeposito As System.Windows.Forms.Label
    Friend WithEvents chkCartao As System.Windows.Forms.CheckBox
    Friend WithEvents chkTicket As System.Windows.Forms.CheckBox

#End Region


End Class
