<Global.Microsoft.VisualBasic.CompilerServices.DesignerGenerated()> _
Partial Class FRM_Pagamento_Varios_Cartoes_Tickets
    Inherits DevExpress.XtraEditors.XtraForm

    'Descartar substituições de formulário para limpar a lista de componentes.
    <System.Diagnostics.DebuggerNonUserCode()> _
    Protected Overrides Sub Dispose(ByVal disposing As Boolean)
        If disposing AndAlso components IsNot Nothing Then
            components.Dispose()
        End If
        MyBase.Dispose(disposing)
    End Sub
    Friend WithEvents lblValor As System.Windows.Forms.Label
    Friend WithEvents txtValor12 As Controles.TextoNumerico
    Friend WithEvents txtValor11 As Controles.TextoNumerico
    Friend WithEvents txtValor10 As Controles.TextoNumerico
    Friend WithEvents txtValor9 As Controles.TextoNumerico
    Friend WithEvents txtValor8 As Controles.TextoNumerico
    Friend WithEvents txtValor7 As Controles.TextoNumerico
    Friend WithEvents txtValor6 As Controles.TextoNumerico
    Friend WithEvents txtValor5 As Controles.TextoNumerico
    Friend WithEvents txtValor4 As Controles.TextoNumerico
    Friend WithEvents txtValor3 As Controles.TextoNumerico
    Friend WithEvents txtValor2 As Controles.TextoNumerico
    Friend WithEvents txtValor1 As Controles.TextoNumerico
    Friend WithEvents lblTotal As System.Windows.Forms.Label
    Friend WithEvents lblSomaTotal As System.Windows.Forms.Label
    Friend WithEvents lblTipoTela As System.Windows.Forms.Label
    'Exigido pelo Windows Form Designer
    Private components As System.ComponentModel.IContainer

    'OBSERVAÇÃO: o procedimento a seguir é exigido pelo Windows Form Designer
    'Pode ser modificado usando o Windows Form Designer.  
    'Não o modifique usando o editor de códigos.
    <System.Diagnostics.DebuggerStepThrough()> _
    Private Sub InitializeComponent()
        Me.components = New System.ComponentModel.Container
        Dim resources As System.ComponentModel.ComponentResourceManager = New System.ComponentModel.ComponentResourceManager(GetType(FRM_Pagamento_Varios_Cartoes_Tickets))
        Me.lblTipoTela = New System.Windows.Forms.Label
        Me.lblValor = New System.Windows.Forms.Label
        Me.txtValor12 = New Controles.TextoNumerico
        Me.txtValor11 = New Controles.TextoNumerico
        Me.txtValor10 = New Controles.TextoNumerico
        Me.txtValor9 = New Controles.TextoNumerico
        Me.txtValor8 = New Controles.TextoNumerico
        Me.txtValor7 = New Controles.TextoNumerico
        Me.txtValor6 = New Controles.TextoNumerico
        Me.txtValor5 = New Controles.TextoNumerico
        Me.txtValor4 = New Controles.TextoNumerico
        Me.txtValor3 = New Controles.TextoNumerico
        Me.txtValor2 = New Controles.TextoNumerico
        Me.txtValor1 = New Controles.TextoNumerico
        Me.lblSomaTotal = New System.Windows.Forms.Label
        Me.lblTotal = New System.Windows.Forms.Label
        Me.lblParcela1 = New DevExpress.XtraEditors.LabelControl
        Me.lblParcela2 = New DevExpress.XtraEditors.LabelControl
        Me.lblParcela3 = New DevExpress.XtraEditors.LabelControl
        Me.lblParcela4 = New DevExpress.XtraEditors.LabelControl
        Me.lblParcela5 = New DevExpress.XtraEditors.LabelControl
        Me.lblParcela6 = New DevExpress.XtraEditors.LabelControl
        Me.lblParcela7 = New DevExpress.XtraEditors.LabelControl
        Me.lblParcela8 = New DevExpress.XtraEditors.LabelControl
        Me.lblParcela9 = New DevExpress.XtraEditors.LabelControl
        Me.lblParcela10 = New DevExpress.XtraEditors.LabelControl
        Me.lblParcela11 = New DevExpress.XtraEditors.LabelControl
        Me.lblParcela12 = New DevExpress.XtraEditors.LabelControl
        Me.txtSomaTotal = New DevExpress.XtraEditors.LabelControl
        Me.txtTotal = New DevExpress.XtraEditors.LabelControl
        Me.BarDockControl4 = New DevExpress.XtraBars.BarDockControl
        Me.cboMenuOperacoes = New DevExpress.XtraBars.BarSubItem
        Me.imlMenu = New System.Windows.Forms.ImageList(Me.components)
        Me.bmrMenu = New DevExpress.XtraBars.BarManager(Me.components)
        Me.barMenu = New DevExpress.XtraBars.Bar
        Me.btnContinua = New DevExpress.XtraBars.BarButtonItem
        Me.btnFim = New DevExpress.XtraBars.BarButtonItem
        Me.BarDockControl1 = New DevExpress.XtraBars.BarDockControl
        Me.BarDockControl2 = New DevExpress.XtraBars.BarDockControl
        Me.BarDockControl3 = New DevExpress.XtraBars.BarDockControl
        Me.BarDockControl5 = New DevExpress.XtraBars.BarDockControl
        Me.RepositoryItemImageEdit1 = New DevExpress.XtraEditors.Repository.RepositoryItemImageEdit
        Me.RepositoryItemTextEdit1 = New DevExpress.XtraEditors.Repository.RepositoryItemTextEdit
        Me.dlfMenu = New DevExpress.LookAndFeel.DefaultLookAndFeel(Me.components)
        Me.cboCartaoTicket1 = New System.Windows.Forms.ComboBox
        Me.cboCartaoTicket2 = New System.Windows.Forms.ComboBox
        Me.cboCartaoTicket3 = New System.Windows.Forms.ComboBox
        Me.cboCartaoTicket4 = New System.Windows.Forms.ComboBox
        Me.cboCartaoTicket5 = New System.Windows.Forms.ComboBox
        Me.cboCartaoTicket6 = New System.Windows.Forms.ComboBox
        Me.cboCartaoTicket8 = New System.Windows.Forms.ComboBox
        Me.cboCartaoTicket7 = New System.Windows.Forms.ComboBox
        Me.cboCartaoTicket9 = New System.Windows.Forms.ComboBox
        Me.cboCartaoTicket10 = New System.Windows.Forms.ComboBox
        Me.cboCartaoTicket11 = New System.Windows.Forms.ComboBox
        Me.cboCartaoTicket12 = New System.Windows.Forms.ComboBox
        Me.PanelControl1 = New DevExpress.XtraEditors.PanelControl
        CType(Me.bmrMenu, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.RepositoryItemImageEdit1, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.RepositoryItemTextEdit1, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.PanelControl1, System.ComponentModel.ISupportInitialize).BeginInit()
        Me.SuspendLayout()
        '
        'lblTipoTela
        '
        Me.lblTipoTela.Font = New System.Drawing.Font("Tahoma", 8.25!, System.Drawing.FontStyle.Bold)
        Me.lblTipoTela.ForeColor = System.Drawing.Color.Navy
        Me.lblTipoTela.Location = New System.Drawing.Point(8, 61)
        Me.lblTipoTela.Name = "lblTipoTela"
        Me.lblTipoTela.Size = New System.Drawing.Size(80, 16)
        Me.lblTipoTela.TabIndex = 98
        Me.lblTipoTela.Text = "Nome Cartão"
        Me.lblTipoTela.TextAlign = System.Drawing.ContentAlignment.MiddleLeft
        '
        'lblValor
        '
        Me.lblValor.Font = New System.Drawing.Font("Tahoma", 8.25!, System.Drawing.FontStyle.Bold)
        Me.lblValor.ForeColor = System.Drawing.Color.Navy
        Me.lblValor.Location = New System.Drawing.Point(184, 61)
        Me.lblValor.Name = "lblValor"
        Me.lblValor.Size = New System.Drawing.Size(56, 16)
        Me.lblValor.TabIndex = 96
        Me.lblValor.Text = "Valor"
        Me.lblValor.TextAlign = System.Drawing.ContentAlignment.MiddleLeft
        '
        'txtValor12
        '
        Me.txtValor12.AutoCompletar = Controles.TextoNumerico.SimNao.Nao
        Me.txtValor12.CorDeFundo = Controles.TextoNumerico.TipoCorDeFundo.Padrao
        Me.txtValor12.EnterTab = Controles.TextoNumerico.SimNao.Nao
        Me.txtValor12.Foco = Controles.TextoNumerico.TipoGotFocus.Padrao
        Me.txtValor12.Font = New System.Drawing.Font("Microsoft Sans Serif", 8.25!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.txtValor12.ForeColor = System.Drawing.Color.Navy
        Me.txtValor12.Formatacao = Controles.TextoNumerico.TipoFormatacao.ComCentavos
        Me.txtValor12.FormatacaoTexto = Controles.TextoNumerico.TipoFonteEscolhida.Padrao
        Me.txtValor12.Location = New System.Drawing.Point(184, 435)
        Me.txtValor12.MaxLength = 8
        Me.txtValor12.MostrarMensagem = True
        Me.txtValor12.Name = "txtValor12"
        Me.txtValor12.Size = New System.Drawing.Size(70, 20)
        Me.txtValor12.TabIndex = 23
        Me.txtValor12.Text = "100,00"
        Me.txtValor12.TextAlign = System.Windows.Forms.HorizontalAlignment.Right
        Me.txtValor12.Visible = False
        '
        'txtValor11
        '
        Me.txtValor11.AutoCompletar = Controles.TextoNumerico.SimNao.Nao
        Me.txtValor11.CorDeFundo = Controles.TextoNumerico.TipoCorDeFundo.Padrao
        Me.txtValor11.EnterTab = Controles.TextoNumerico.SimNao.Nao
        Me.txtValor11.Foco = Controles.TextoNumerico.TipoGotFocus.Padrao
        Me.txtValor11.Font = New System.Drawing.Font("Microsoft Sans Serif", 8.25!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.txtValor11.ForeColor = System.Drawing.Color.Navy
        Me.txtValor11.Formatacao = Controles.TextoNumerico.TipoFormatacao.ComCentavos
        Me.txtValor11.FormatacaoTexto = Controles.TextoNumerico.TipoFonteEscolhida.Padrao
        Me.txtValor11.Location = New System.Drawing.Point(184, 403)
        Me.txtValor11.MaxLength = 8
        Me.txtValor11.MostrarMensagem = True
        Me.txtValor11.Name = "txtValor11"
        Me.txtValor11.Size = New System.Drawing.Size(70, 20)
        Me.txtValor11.TabIndex = 21
        Me.txtValor11.Text = "100,00"
        Me.txtValor11.TextAlign = System.Windows.Forms.HorizontalAlignment.Right
        Me.txtValor11.Visible = False
        '
        'txtValor10
        '
        Me.txtValor10.AutoCompletar = Controles.TextoNumerico.SimNao.Nao
        Me.txtValor10.CorDeFundo = Controles.TextoNumerico.TipoCorDeFundo.Padrao
        Me.txtValor10.EnterTab = Controles.TextoNumerico.SimNao.Nao
        Me.txtValor10.Foco = Controles.TextoNumerico.TipoGotFocus.Padrao
        Me.txtValor10.Font = New System.Drawing.Font("Microsoft Sans Serif", 8.25!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.txtValor10.ForeColor = System.Drawing.Color.Navy
        Me.txtValor10.Formatacao = Controles.TextoNumerico.TipoFormatacao.ComCentavos
        Me.txtValor10.FormatacaoTexto = Controles.TextoNumerico.TipoFonteEscolhida.Padrao
        Me.txtValor10.Location = New System.Drawing.Point(184, 371)
        Me.txtValor10.MaxLength = 8
        Me.txtValor10.MostrarMensagem = True
        Me.txtValor10.Name = "txtValor10"
        Me.txtValor10.Size = New System.Drawing.Size(70, 20)
        Me.txtValor10.TabIndex = 19
        Me.txtValor10.Text = "100,00"
        Me.txtValor10.TextAlign = System.Windows.Forms.HorizontalAlignment.Right
        Me.txtValor10.Visible = False
        '
        'txtValor9
        '
        Me.txtValor9.AutoCompletar = Controles.TextoNumerico.SimNao.Nao
        Me.txtValor9.CorDeFundo = Controles.TextoNumerico.TipoCorDeFundo.Padrao
        Me.txtValor9.EnterTab = Controles.TextoNumerico.SimNao.Nao
        Me.txtValor9.Foco = Controles.TextoNumerico.TipoGotFocus.Padrao
        Me.txtValor9.Font = New System.Drawing.Font("Microsoft Sans Serif", 8.25!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.txtValor9.ForeColor = System.Drawing.Color.Navy
        Me.txtValor9.Formatacao = Controles.TextoNumerico.TipoFormatacao.ComCentavos
        Me.txtValor9.FormatacaoTexto = Controles.TextoNumerico.TipoFonteEscolhida.Padrao
        Me.txtValor9.Location = New System.Drawing.Point(184, 339)
        Me.txtValor9.MaxLength = 8
        Me.txtValor9.MostrarMensagem = True
        Me.txtValor9.Name = "txtValor9"
        Me.txtValor9.Size = New System.Drawing.Size(70, 20)
        Me.txtValor9.TabIndex = 17
        Me.txtValor9.Text = "100,00"
        Me.txtValor9.TextAlign = System.Windows.Forms.HorizontalAlignment.Right
        Me.txtValor9.Visible = False
        '
        'txtValor8
        '
        Me.txtValor8.AutoCompletar = Controles.TextoNumerico.SimNao.Nao
        Me.txtValor8.CorDeFundo = Controles.TextoNumerico.TipoCorDeFundo.Padrao
        Me.txtValor8.EnterTab = Controles.TextoNumerico.SimNao.Nao
        Me.txtValor8.Foco = Controles.TextoNumerico.TipoGotFocus.Padrao
        Me.txtValor8.Font = New System.Drawing.Font("Microsoft Sans Serif", 8.25!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.txtValor8.ForeColor = System.Drawing.Color.Navy
        Me.txtValor8.Formatacao = Controles.TextoNumerico.TipoFormatacao.ComCentavos
        Me.txtValor8.FormatacaoTexto = Controles.TextoNumerico.TipoFonteEscolhida.Padrao
        Me.txtValor8.Location = New System.Drawing.Point(184, 307)
        Me.txtValor8.MaxLength = 8
        Me.txtValor8.MostrarMensagem = True
        Me.txtValor8.Name = "txtValor8"
        Me.txtValor8.Size = New System.Drawing.Size(70, 20)
        Me.txtValor8.TabIndex = 15
        Me.txtValor8.Text = "100,00"
        Me.txtValor8.TextAlign = System.Windows.Forms.HorizontalAlignment.Right
        Me.txtValor8.Visible = False
        '
        'txtValor7
        '
        Me.txtValor7.AutoCompletar = Controles.TextoNumerico.SimNao.Nao
        Me.txtValor7.CorDeFundo = Controles.TextoNumerico.TipoCorDeFundo.Padrao
        Me.txtValor7.EnterTab = Controles.TextoNumerico.SimNao.Nao
        Me.txtValor7.Foco = Controles.TextoNumerico.TipoGotFocus.Padrao
        Me.txtValor7.Font = New System.Drawing.Font("Microsoft Sans Serif", 8.25!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.txtValor7.ForeColor = System.Drawing.Color.Navy
        Me.txtValor7.Formatacao = Controles.TextoNumerico.TipoFormatacao.ComCentavos
        Me.txtValor7.FormatacaoTexto = Controles.TextoNumerico.TipoFonteEscolhida.Padrao
        Me.txtValor7.Location = New System.Drawing.Point(184, 275)
        Me.txtValor7.MaxLength = 8
        Me.txtValor7.MostrarMensagem = True
        Me.txtValor7.Name = "txtValor7"
        Me.txtValor7.Size = New System.Drawing.Size(70, 20)
        Me.txtValor7.TabIndex = 13
        Me.txtValor7.Text = "100,00"
        Me.txtValor7.TextAlign = System.Windows.Forms.HorizontalAlignment.Right
        Me.txtValor7.Visible = False
        '
        'txtValor6
        '
        Me.txtValor6.AutoCompletar = Controles.TextoNumerico.SimNao.Nao
        Me.txtValor6.CorDeFundo = Controles.TextoNumerico.TipoCorDeFundo.Padrao
        Me.txtValor6.EnterTab = Controles.TextoNumerico.SimNao.Nao
        Me.txtValor6.Foco = Controles.TextoNumerico.TipoGotFocus.Padrao
        Me.txtValor6.Font = New System.Drawing.Font("Microsoft Sans Serif", 8.25!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.txtValor6.ForeColor = System.Drawing.Color.Navy
        Me.txtValor6.Formatacao = Controles.TextoNumerico.TipoFormatacao.ComCentavos
        Me.txtValor6.FormatacaoTexto = Controles.TextoNumerico.TipoFonteEscolhida.Padrao
        Me.txtValor6.Location = New System.Drawing.Point(184, 243)
        Me.txtValor6.MaxLength = 8
        Me.txtValor6.MostrarMensagem = True
        Me.txtValor6.Name = "txtValor6"
        Me.txtValor6.Size = New System.Drawing.Size(70, 20)
        Me.txtValor6.TabIndex = 11
        Me.txtValor6.Text = "100,00"
        Me.txtValor6.TextAlign = System.Windows.Forms.HorizontalAlignment.Right
        Me.txtValor6.Visible = False
        '
        'txtValor5
        '
        Me.txtValor5.AutoCompletar = Controles.TextoNumerico.SimNao.Nao
        Me.txtValor5.CorDeFundo = Controles.TextoNumerico.TipoCorDeFundo.Padrao
        Me.txtValor5.EnterTab = Controles.TextoNumerico.SimNao.Nao
        Me.txtValor5.Foco = Controles.TextoNumerico.TipoGotFocus.Padrao
        Me.txtValor5.Font = New System.Drawing.Font("Microsoft Sans Serif", 8.25!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.txtValor5.ForeColor = System.Drawing.Color.Navy
        Me.txtValor5.Formatacao = Controles.TextoNumerico.TipoFormatacao.ComCentavos
        Me.txtValor5.FormatacaoTexto = Controles.TextoNumerico.TipoFonteEscolhida.Padrao
        Me.txtValor5.Location = New System.Drawing.Point(184, 211)
        Me.txtValor5.MaxLength = 8
        Me.txtValor5.MostrarMensagem = True
        Me.txtValor5.Name = "txtValor5"
        Me.txtValor5.Size = New System.Drawing.Size(70, 20)
        Me.txtValor5.TabIndex = 9
        Me.txtValor5.Text = "100,00"
        Me.txtValor5.TextAlign = System.Windows.Forms.HorizontalAlignment.Right
        Me.txtValor5.Visible = False
        '
        'txtValor4
        '
        Me.txtValor4.AutoCompletar = Controles.TextoNumerico.SimNao.Nao
        Me.txtValor4.CorDeFundo = Controles.TextoNumerico.TipoCorDeFundo.Padrao
        Me.txtValor4.EnterTab = Controles.TextoNumerico.SimNao.Nao
        Me.txtValor4.Foco = Controles.TextoNumerico.TipoGotFocus.Padrao
        Me.txtValor4.Font = New System.Drawing.Font("Microsoft Sans Serif", 8.25!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.txtValor4.ForeColor = System.Drawing.Color.Navy
        Me.txtValor4.Formatacao = Controles.TextoNumerico.TipoFormatacao.ComCentavos
        Me.txtValor4.FormatacaoTexto = Controles.TextoNumerico.TipoFonteEscolhida.Padrao
        Me.txtValor4.Location = New System.Drawing.Point(184, 179)
        Me.txtValor4.MaxLength = 8
        Me.txtValor4.MostrarMensagem = True
        Me.txtValor4.Name = "txtValor4"
        Me.txtValor4.Size = New System.Drawing.Size(70, 20)
        Me.txtValor4.TabIndex = 7
        Me.txtValor4.Text = "100,00"
        Me.txtValor4.TextAlign = System.Windows.Forms.HorizontalAlignment.Right
        Me.txtValor4.Visible = False
        '
        'txtValor3
        '
        Me.txtValor3.AutoCompletar = Controles.TextoNumerico.SimNao.Nao
        Me.txtValor3.CorDeFundo = Controles.TextoNumerico.TipoCorDeFundo.Padrao
        Me.txtValor3.EnterTab = Controles.TextoNumerico.SimNao.Nao
        Me.txtValor3.Foco = Controles.TextoNumerico.TipoGotFocus.Padrao
        Me.txtValor3.Font = New System.Drawing.Font("Microsoft Sans Serif", 8.25!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.txtValor3.ForeColor = System.Drawing.Color.Navy
        Me.txtValor3.Formatacao = Controles.TextoNumerico.TipoFormatacao.ComCentavos
        Me.txtValor3.FormatacaoTexto = Controles.TextoNumerico.TipoFonteEscolhida.Padrao
        Me.txtValor3.Location = New System.Drawing.Point(184, 147)
        Me.txtValor3.MaxLength = 8
        Me.txtValor3.MostrarMensagem = True
        Me.txtValor3.Name = "txtValor3"
        Me.txtValor3.Size = New System.Drawing.Size(70, 20)
        Me.txtValor3.TabIndex = 5
        Me.txtValor3.Text = "100,00"
        Me.txtValor3.TextAlign = System.Windows.Forms.HorizontalAlignment.Right
        Me.txtValor3.Visible = False
        '
        'txtValor2
        '
        Me.txtValor2.AutoCompletar = Controles.TextoNumerico.SimNao.Nao
        Me.txtValor2.CorDeFundo = Controles.TextoNumerico.TipoCorDeFundo.Padrao
        Me.txtValor2.EnterTab = Controles.TextoNumerico.SimNao.Nao
        Me.txtValor2.Foco = Controles.TextoNumerico.TipoGotFocus.Padrao
        Me.txtValor2.Font = New System.Drawing.Font("Microsoft Sans Serif", 8.25!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.txtValor2.ForeColor = System.Drawing.Color.Navy
        Me.txtValor2.Formatacao = Controles.TextoNumerico.TipoFormatacao.ComCentavos
        Me.txtValor2.FormatacaoTexto = Controles.TextoNumerico.TipoFonteEscolhida.Padrao
        Me.txtValor2.Location = New System.Drawing.Point(184, 115)
        Me.txtValor2.MaxLength = 8
        Me.txtValor2.MostrarMensagem = True
        Me.txtValor2.Name = "txtValor2"
        Me.txtValor2.Size = New System.Drawing.Size(70, 20)
        Me.txtValor2.TabIndex = 3
        Me.txtValor2.Text = "100,00"
        Me.txtValor2.TextAlign = System.Windows.Forms.HorizontalAlignment.Right
        Me.txtValor2.Visible = False
        '
        'txtValor1
        '
        Me.txtValor1.AutoCompletar = Controles.TextoNumerico.SimNao.Nao
        Me.txtValor1.CorDeFundo = Controles.TextoNumerico.TipoCorDeFundo.Padrao
        Me.txtValor1.EnterTab = Controles.TextoNumerico.SimNao.Nao
        Me.txtValor1.Foco = Controles.TextoNumerico.TipoGotFocus.Padrao
        Me.txtValor1.Font = New System.Drawing.Font("Microsoft Sans Serif", 8.25!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.txtValor1.ForeColor = System.Drawing.Color.Navy
        Me.txtValor1.Formatacao = Controles.TextoNumerico.TipoFormatacao.ComCentavos
        Me.txtValor1.FormatacaoTexto = Controles.TextoNumerico.TipoFonteEscolhida.Padrao
        Me.txtValor1.Location = New System.Drawing.Point(184, 83)
        Me.txtValor1.MaxLength = 8
        Me.txtValor1.MostrarMensagem = True
        Me.txtValor1.Name = "txtValor1"
        Me.txtValor1.Size = New System.Drawing.Size(70, 20)
        Me.txtValor1.TabIndex = 1
        Me.txtValor1.Text = "100,00"
        Me.txtValor1.TextAlign = System.Windows.Forms.HorizontalAlignment.Right
        '
        'lblSomaTotal
        '
        Me.lblSomaTotal.Font = New System.Drawing.Font("Tahoma", 8.25!, System.Drawing.FontStyle.Bold)
        Me.lblSomaTotal.ForeColor = System.Drawing.Color.Navy
        Me.lblSomaTotal.Location = New System.Drawing.Point(280, 61)
        Me.lblSomaTotal.Name = "lblSomaTotal"
        Me.lblSomaTotal.Size = New System.Drawing.Size(80, 16)
        Me.lblSomaTotal.TabIndex = 360
        Me.lblSomaTotal.Text = "Soma Total"
        Me.lblSomaTotal.TextAlign = System.Drawing.ContentAlignment.MiddleLeft
        '
        'lblTotal
        '
        Me.lblTotal.Font = New System.Drawing.Font("Tahoma", 8.25!, System.Drawing.FontStyle.Bold)
        Me.lblTotal.ForeColor = System.Drawing.Color.Navy
        Me.lblTotal.Location = New System.Drawing.Point(416, 61)
        Me.lblTotal.Name = "lblTotal"
        Me.lblTotal.Size = New System.Drawing.Size(112, 16)
        Me.lblTotal.TabIndex = 361
        Me.lblTotal.Text = "Total em Cartões"
        Me.lblTotal.TextAlign = System.Drawing.ContentAlignment.MiddleLeft
        '
        'lblParcela1
        '
        Me.lblParcela1.Appearance.BackColor = System.Drawing.Color.FromArgb(CType(CType(97, Byte), Integer), CType(CType(135, Byte), Integer), CType(CType(208, Byte), Integer))
        Me.lblParcela1.Appearance.BackColor2 = System.Drawing.Color.FromArgb(CType(CType(67, Byte), Integer), CType(CType(97, Byte), Integer), CType(CType(161, Byte), Integer))
        Me.lblParcela1.Appearance.BorderColor = System.Drawing.Color.FromArgb(CType(CType(64, Byte), Integer), CType(CType(64, Byte), Integer), CType(CType(64, Byte), Integer))
        Me.lblParcela1.AutoSizeMode = DevExpress.XtraEditors.LabelAutoSizeMode.None
        Me.lblParcela1.Location = New System.Drawing.Point(8, 80)
        Me.lblParcela1.Name = "lblParcela1"
        Me.lblParcela1.Size = New System.Drawing.Size(256, 28)
        Me.lblParcela1.TabIndex = 362
        '
        'lblParcela2
        '
        Me.lblParcela2.Appearance.BackColor = System.Drawing.Color.FromArgb(CType(CType(97, Byte), Integer), CType(CType(135, Byte), Integer), CType(CType(208, Byte), Integer))
        Me.lblParcela2.Appearance.BackColor2 = System.Drawing.Color.FromArgb(CType(CType(67, Byte), Integer), CType(CType(97, Byte), Integer), CType(CType(161, Byte), Integer))
        Me.lblParcela2.Appearance.BorderColor = System.Drawing.Color.FromArgb(CType(CType(64, Byte), Integer), CType(CType(64, Byte), Integer), CType(CType(64, Byte), Integer))
        Me.lblParcela2.AutoSizeMode = DevExpress.XtraEditors.LabelAutoSizeMode.None
        Me.lblParcela2.Location = New System.Drawing.Point(8, 112)
        Me.lblParcela2.Name = "lblParcela2"
        Me.lblParcela2.Size = New System.Drawing.Size(256, 28)
        Me.lblParcela2.TabIndex = 363
        Me.lblParcela2.Visible = False
        '
        'lblParcela3
        '
        Me.lblParcela3.Appearance.BackColor = System.Drawing.Color.FromArgb(CType(CType(97, Byte), Integer), CType(CType(135, Byte), Integer), CType(CType(208, Byte), Integer))
        Me.lblParcela3.Appearance.BackColor2 = System.Drawing.Color.FromArgb(CType(CType(67, Byte), Integer), CType(CType(97, Byte), Integer), CType(CType(161, Byte), Integer))
        Me.lblParcela3.Appearance.BorderColor = System.Drawing.Color.FromArgb(CType(CType(64, Byte), Integer), CType(CType(64, Byte), Integer), CType(CType(64, Byte), Integer))
        Me.lblParcela3.AutoSizeMode = DevExpress.XtraEditors.LabelAutoSizeMode.None
        Me.lblParcela3.Location = New System.Drawing.Point(8, 144)
        Me.lblParcela3.Name = "lblParcela3"
        Me.lblParcela3.Size = New System.Drawing.Size(256, 28)
        Me.lblParcela3.TabIndex = 364
        Me.lblParcela3.Visible = False
        '
        'lblParcela4
        '
        Me.lblParcela4.Appearance.BackColor = System.Drawing.Color.FromArgb(CType(CType(97, Byte), Integer), CType(CType(135, Byte), Integer), CType(CType(208, Byte), Integer))
        Me.lblParcela4.Appearance.BackColor2 = System.Drawing.Color.FromArgb(CType(CType(67, Byte), Integer), CType(CType(97, Byte), Integer), CType(CType(161, Byte), Integer))
        Me.lblParcela4.Appearance.BorderColor = System.Drawing.Color.FromArgb(CType(CType(64, Byte), Integer), CType(CType(64, Byte), Integer), CType(CType(64, Byte), Integer))
        Me.lblParcela4.AutoSizeMode = DevExpress.XtraEditors.LabelAutoSizeMode.None
        Me.lblParcela4.Location = New System.Drawing.Point(8, 176)
        Me.lblParcela4.Name = "lblParcela4"
        Me.lblParcela4.Size = New System.Drawing.Size(256, 28)
        Me.lblParcela4.TabIndex = 366
        Me.lblParcela4.Visible = False
        '
        'lblParcela5
        '
        Me.lblParcela5.Appearance.BackColor = System.Drawing.Color.FromArgb(CType(CType(97, Byte), Integer), CType(CType(135, Byte), Integer), CType(CType(208, Byte), Integer))
        Me.lblParcela5.Appearance.BackColor2 = System.Drawing.Color.FromArgb(CType(CType(67, Byte), Integer), CType(CType(97, Byte), Integer), CType(CType(161, Byte), Integer))
        Me.lblParcela5.Appearance.BorderColor = System.Drawing.Color.FromArgb(CType(CType(64, Byte), Integer), CType(CType(64, Byte), Integer), CType(CType(64, Byte), Integer))
        Me.lblParcela5.AutoSizeMode = DevExpress.XtraEditors.LabelAutoSizeMode.None
        Me.lblParcela5.Location = New System.Drawing.Point(8, 208)
        Me.lblParcela5.Name = "lblParcela5"
        Me.lblParcela5.Size = New System.Drawing.Size(256, 28)
        Me.lblParcela5.TabIndex = 367
        Me.lblParcela5.Visible = False
        '
        'lblParcela6
        '
        Me.lblParcela6.Appearance.BackColor = System.Drawing.Color.FromArgb(CType(CType(97, Byte), Integer), CType(CType(135, Byte), Integer), CType(CType(208, Byte), Integer))
        Me.lblParcela6.Appearance.BackColor2 = System.Drawing.Color.FromArgb(CType(CType(67, Byte), Integer), CType(CType(97, Byte), Integer), CType(CType(161, Byte), Integer))
        Me.lblParcela6.Appearance.BorderColor = System.Drawing.Color.FromArgb(CType(CType(64, Byte), Integer), CType(CType(64, Byte), Integer), CType(CType(64, Byte), Integer))
        Me.lblParcela6.AutoSizeMode = DevExpress.XtraEditors.LabelAutoSizeMode.None
        Me.lblParcela6.Location = New System.Drawing.Point(8, 240)
        Me.lblParcela6.Name = "lblParcela6"
        Me.lblParcela6.Size = New System.Drawing.Size(256, 28)
        Me.lblParcela6.TabIndex = 368
        Me.lblParcela6.Visible = False
        '
        'lblParcela7
        '
        Me.lblParcela7.Appearance.BackColor = System.Drawing.Color.FromArgb(CType(CType(97, Byte), Integer), CType(CType(135, Byte), Integer), CType(CType(208, Byte), Integer))
        Me.lblParcela7.Appearance.BackColor2 = System.Drawing.Color.FromArgb(CType(CType(67, Byte), Integer), CType(CType(97, Byte), Integer), CType(CType(161, Byte), Integer))
        Me.lblParcela7.Appearance.BorderColor = System.Drawing.Color.FromArgb(CType(CType(64, Byte), Integer), CType(CType(64, Byte), Integer), CType(CType(64, Byte), Integer))
        Me.lblParcela7.AutoSizeMode = DevExpress.XtraEditors.LabelAutoSizeMode.None
        Me.lblParcela7.Location = New System.Drawing.Point(8, 272)
        Me.lblParcela7.Name = "lblParcela7"
        Me.lblParcela7.Size = New System.Drawing.Size(256, 28)
        Me.lblParcela7.TabIndex = 369
        Me.lblParcela7.Visible = False
        '
        'lblParcela8
        '
        Me.lblParcela8.Appearance.BackColor = System.Drawing.Color.FromArgb(CType(CType(97, Byte), Integer), CType(CType(135, Byte), Integer), CType(CType(208, Byte), Integer))
        Me.lblParcela8.Appearance.BackColor2 = System.Drawing.Color.FromArgb(CType(CType(67, Byte), Integer), CType(CType(97, Byte), Integer), CType(CType(161, Byte), Integer))
        Me.lblParcela8.Appearance.BorderColor = System.Drawing.Color.FromArgb(CType(CType(64, Byte), Integer), CType(CType(64, Byte), Integer), CType(CType(64, Byte), Integer))
        Me.lblParcela8.AutoSizeMode = DevExpress.XtraEditors.LabelAutoSizeMode.None
        Me.lblParcela8.Location = New System.Drawing.Point(8, 304)
        Me.lblParcela8.Name = "lblParcela8"
        Me.lblParcela8.Size = New System.Drawing.Size(256, 28)
        Me.lblParcela8.TabIndex = 370
        Me.lblParcela8.Visible = False
        '
        'lblParcela9
        '
        Me.lblParcela9.Appearance.BackColor = System.Drawing.Color.FromArgb(CType(CType(97, Byte), Integer), CType(CType(135, Byte), Integer), CType(CType(208, Byte), Integer))
        Me.lblParcela9.Appearance.BackColor2 = System.Drawing.Color.FromArgb(CType(CType(67, Byte), Integer), CType(CType(97, Byte), Integer), CType(CType(161, Byte), Integer))
        Me.lblParcela9.Appearance.BorderColor = System.Drawing.Color.FromArgb(CType(CType(64, Byte), Integer), CType(CType(64, Byte), Integer), CType(CType(64, Byte), Integer))
        Me.lblParcela9.AutoSizeMode = DevExpress.XtraEditors.LabelAutoSizeMode.None
        Me.lblParcela9.Location = New System.Drawing.Point(8, 336)
        Me.lblParcela9.Name = "lblParcela9"
        Me.lblParcela9.Size = New System.Drawing.Size(256, 28)
        Me.lblParcela9.TabIndex = 371
        Me.lblParcela9.Visible = False
        '
        'lblParcela10
        '
        Me.lblParcela10.Appearance.BackColor = System.Drawing.Color.FromArgb(CType(CType(97, Byte), Integer), CType(CType(135, Byte), Integer), CType(CType(208, Byte), Integer))
        Me.lblParcela10.Appearance.BackColor2 = System.Drawing.Color.FromArgb(CType(CType(67, Byte), Integer), CType(CType(97, Byte), Integer), CType(CType(161, Byte), Integer))
        Me.lblParcela10.Appearance.BorderColor = System.Drawing.Color.FromArgb(CType(CType(64, Byte), Integer), CType(CType(64, Byte), Integer), CType(CType(64, Byte), Integer))
        Me.lblParcela10.AutoSizeMode = DevExpress.XtraEditors.LabelAutoSizeMode.None
        Me.lblParcela10.Location = New System.Drawing.Point(8, 368)
        Me.lblParcela10.Name = "lblParcela10"
        Me.lblParcela10.Size = New System.Drawing.Size(256, 28)
        Me.lblParcela10.TabIndex = 372
        Me.lblParcela10.Visible = False
        '
        'lblParcela11
        '
        Me.lblParcela11.Appearance.BackColor = System.Drawing.Color.FromArgb(CType(CType(97, Byte), Integer), CType(CType(135, Byte), Integer), CType(CType(208, Byte), Integer))
        Me.lblParcela11.Appearance.BackColor2 = System.Drawing.Color.FromArgb(CType(CType(67, Byte), Integer), CType(CType(97, Byte), Integer), CType(CType(161, Byte), Integer))
        Me.lblParcela11.Appearance.BorderColor = System.Drawing.Color.FromArgb(CType(CType(64, Byte), Integer), CType(CType(64, Byte), Integer), CType(CType(64, Byte), Integer))
        Me.lblParcela11.AutoSizeMode = DevExpress.XtraEditors.LabelAutoSizeMode.None
        Me.lblParcela11.Location = New System.Drawing.Point(8, 400)
        Me.lblParcela11.Name = "lblParcela11"
        Me.lblParcela11.Size = New System.Drawing.Size(256, 28)
        Me.lblParcela11.TabIndex = 373
        Me.lblParcela11.Visible = False
        '
        'lblParcela12
        '
        Me.lblParcela12.Appearance.BackColor = System.Drawing.Color.FromArgb(CType(CType(97, Byte), Integer), CType(CType(135, Byte), Integer), CType(CType(208, Byte), Integer))
        Me.lblParcela12.Appearance.BackColor2 = System.Drawing.Color.FromArgb(CType(CType(67, Byte), Integer), CType(CType(97, Byte), Integer), CType(CType(161, Byte), Integer))
        Me.lblParcela12.Appearance.BorderColor = System.Drawing.Color.FromArgb(CType(CType(64, Byte), Integer), CType(CType(64, Byte), Integer), CType(CType(64, Byte), Integer))
        Me.lblParcela12.AutoSizeMode = DevExpress.XtraEditors.LabelAutoSizeMode.None
        Me.lblParcela12.Location = New System.Drawing.Point(8, 432)
        Me.lblParcela12.Name = "lblParcela12"
        Me.lblParcela12.Size = New System.Drawing.Size(256, 28)
        Me.lblParcela12.TabIndex = 374
        Me.lblParcela12.Visible = False
        '
        'txtSomaTotal
        '
        Me.txtSomaTotal.Appearance.BackColor = System.Drawing.Color.Maroon
        Me.txtSomaTotal.Appearance.BackColor2 = System.Drawing.Color.OrangeRed
        Me.txtSomaTotal.Appearance.Font = CType(New System.Drawing.Font("Arial", 16.0!, System.Drawing.FontStyle.Bold), System.Drawing.Font)
        Me.txtSomaTotal.Appearance.ForeColor = System.Drawing.Color.AntiqueWhite
        Me.txtSomaTotal.Appearance.GradientMode = System.Drawing.Drawing2D.LinearGradientMode.Vertical
        Me.txtSomaTotal.AutoSizeMode = DevExpress.XtraEditors.LabelAutoSizeMode.None
        Me.txtSomaTotal.Location = New System.Drawing.Point(283, 80)
        Me.txtSomaTotal.Name = "txtSomaTotal"
        Me.txtSomaTotal.Size = New System.Drawing.Size(120, 27)
        Me.txtSomaTotal.TabIndex = 375
        Me.txtSomaTotal.Text = "55,30"
        '
        'txtTotal
        '
        Me.txtTotal.Appearance.BackColor = System.Drawing.Color.FromArgb(CType(CType(192, Byte), Integer), CType(CType(64, Byte), Integer), CType(CType(0, Byte), Integer))
        Me.txtTotal.Appearance.BackColor2 = System.Drawing.Color.SandyBrown
        Me.txtTotal.Appearance.Font = CType(New System.Drawing.Font("Arial", 16.0!, System.Drawing.FontStyle.Bold), System.Drawing.Font)
        Me.txtTotal.Appearance.ForeColor = System.Drawing.Color.AntiqueWhite
        Me.txtTotal.Appearance.GradientMode = System.Drawing.Drawing2D.LinearGradientMode.Vertical
        Me.txtTotal.AutoSizeMode = DevExpress.XtraEditors.LabelAutoSizeMode.None
        Me.txtTotal.Location = New System.Drawing.Point(419, 80)
        Me.txtTotal.Name = "txtTotal"
        Me.txtTotal.Size = New System.Drawing.Size(120, 27)
        Me.txtTotal.TabIndex = 376
        Me.txtTotal.Text = "55,30"
        '
        'BarDockControl4
        '
        Me.BarDockControl4.CausesValidation = False
        Me.BarDockControl4.Dock = System.Windows.Forms.DockStyle.Right
        Me.BarDockControl4.Location = New System.Drawing.Point(546, 37)
        Me.BarDockControl4.Size = New System.Drawing.Size(0, 139)
        '
        'cboMenuOperacoes
        '
        Me.cboMenuOperacoes.Caption = "&Operações"
        Me.cboMenuOperacoes.Id = 0
        Me.cboMenuOperacoes.ImageIndex = 2
        Me.cboMenuOperacoes.MenuAppearance.AppearanceMenu.Normal.ForeColor = System.Drawing.Color.Navy
        Me.cboMenuOperacoes.MenuAppearance.AppearanceMenu.Normal.Options.UseForeColor = True
        Me.cboMenuOperacoes.MenuAppearance.SideStrip.BackColor = System.Drawing.Color.FromArgb(CType(CType(153, Byte), Integer), CType(CType(187, Byte), Integer), CType(CType(234, Byte), Integer))
        Me.cboMenuOperacoes.MenuAppearance.SideStrip.ForeColor = System.Drawing.Color.Navy
        Me.cboMenuOperacoes.MenuAppearance.SideStrip.GradientMode = System.Drawing.Drawing2D.LinearGradientMode.Vertical
        Me.cboMenuOperacoes.MenuAppearance.SideStrip.Options.UseBackColor = True
        Me.cboMenuOperacoes.MenuAppearance.SideStrip.Options.UseForeColor = True
        Me.cboMenuOperacoes.Name = "cboMenuOperacoes"
        Me.cboMenuOperacoes.PaintStyle = DevExpress.XtraBars.BarItemPaintStyle.CaptionGlyph
        '
        'imlMenu
        '
        Me.imlMenu.ImageStream = CType(resources.GetObject("imlMenu.ImageStream"), System.Windows.Forms.ImageListStreamer)
        Me.imlMenu.TransparentColor = System.Drawing.Color.Transparent
        Me.imlMenu.Images.SetKeyName(0, "1247.bmp")
        Me.imlMenu.Images.SetKeyName(1, "79.bmp")
        Me.imlMenu.Images.SetKeyName(2, "PbMenuOperacoes.Image.png")
        Me.imlMenu.Images.SetKeyName(3, "btn7.BackgroundImage.jpg")
        '
        'bmrMenu
        '
        Me.bmrMenu.AllowShowToolbarsPopup = False
        Me.bmrMenu.Bars.AddRange(New DevExpress.XtraBars.Bar() {Me.barMenu})
        Me.bmrMenu.DockControls.Add(Me.BarDockControl1)
        Me.bmrMenu.DockControls.Add(Me.BarDockControl2)
        Me.bmrMenu.DockControls.Add(Me.BarDockControl3)
        Me.bmrMenu.DockControls.Add(Me.BarDockControl5)
        Me.bmrMenu.DockWindowTabFont = New System.Drawing.Font("Arial", 8.5!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.bmrMenu.Form = Me
        Me.bmrMenu.Images = Me.imlMenu
        Me.bmrMenu.Items.AddRange(New DevExpress.XtraBars.BarItem() {Me.btnFim, Me.btnContinua})
        Me.bmrMenu.LargeImages = Me.imlMenu
        Me.bmrMenu.MaxItemId = 22
        Me.bmrMenu.RepositoryItems.AddRange(New DevExpress.XtraEditors.Repository.RepositoryItem() {Me.RepositoryItemImageEdit1, Me.RepositoryItemTextEdit1})
        Me.bmrMenu.ShowCloseButton = True
        '
        'barMenu
        '
        Me.barMenu.BarAppearance.Normal.ForeColor = System.Drawing.Color.Navy
        Me.barMenu.BarAppearance.Normal.GradientMode = System.Drawing.Drawing2D.LinearGradientMode.Vertical
        Me.barMenu.BarAppearance.Normal.Options.UseForeColor = True
        Me.barMenu.BarItemHorzIndent = 8
        Me.barMenu.BarItemVertIndent = 1
        Me.barMenu.BarName = "Tools"
        Me.barMenu.CanDockStyle = DevExpress.XtraBars.BarCanDockStyle.Top
        Me.barMenu.DockCol = 0
        Me.barMenu.DockRow = 0
        Me.barMenu.DockStyle = DevExpress.XtraBars.BarDockStyle.Top
        Me.barMenu.LinksPersistInfo.AddRange(New DevExpress.XtraBars.LinkPersistInfo() {New DevExpress.XtraBars.LinkPersistInfo(Me.btnContinua), New DevExpress.XtraBars.LinkPersistInfo(Me.btnFim)})
        Me.barMenu.OptionsBar.AllowQuickCustomization = False
        Me.barMenu.OptionsBar.DrawDragBorder = False
        Me.barMenu.OptionsBar.MultiLine = True
        Me.barMenu.OptionsBar.UseWholeRow = True
        Me.barMenu.Text = "Tools"
        '
        'btnContinua
        '
        Me.btnContinua.Alignment = DevExpress.XtraBars.BarItemLinkAlignment.Left
        Me.btnContinua.Caption = "&Continua"
        Me.btnContinua.Id = 21
        Me.btnContinua.ImageIndex = 2
        Me.btnContinua.Name = "btnContinua"
        Me.btnContinua.PaintStyle = DevExpress.XtraBars.BarItemPaintStyle.CaptionGlyph
        '
        'btnFim
        '
        Me.btnFim.Alignment = DevExpress.XtraBars.BarItemLinkAlignment.Right
        Me.btnFim.Caption = "&Fim"
        Me.btnFim.Id = 18
        Me.btnFim.ImageIndex = 1
        Me.btnFim.Name = "btnFim"
        Me.btnFim.PaintStyle = DevExpress.XtraBars.BarItemPaintStyle.CaptionGlyph
        '
        'BarDockControl1
        '
        Me.BarDockControl1.CausesValidation = False
        Me.BarDockControl1.Dock = System.Windows.Forms.DockStyle.Top
        Me.BarDockControl1.Location = New System.Drawing.Point(0, 0)
        Me.BarDockControl1.Size = New System.Drawing.Size(546, 37)
        '
        'BarDockControl2
        '
        Me.BarDockControl2.CausesValidation = False
        Me.BarDockControl2.Dock = System.Windows.Forms.DockStyle.Bottom
        Me.BarDockControl2.Location = New System.Drawing.Point(0, 176)
        Me.BarDockControl2.Size = New System.Drawing.Size(546, 0)
        '
        'BarDockControl3
        '
        Me.BarDockControl3.CausesValidation = False
        Me.BarDockControl3.Dock = System.Windows.Forms.DockStyle.Left
        Me.BarDockControl3.Location = New System.Drawing.Point(0, 37)
        Me.BarDockControl3.Size = New System.Drawing.Size(0, 139)
        '
        'BarDockControl5
        '
        Me.BarDockControl5.CausesValidation = False
        Me.BarDockControl5.Dock = System.Windows.Forms.DockStyle.Right
        Me.BarDockControl5.Location = New System.Drawing.Point(546, 37)
        Me.BarDockControl5.Size = New System.Drawing.Size(0, 139)
        '
        'RepositoryItemImageEdit1
        '
        Me.RepositoryItemImageEdit1.AutoHeight = False
        Me.RepositoryItemImageEdit1.Buttons.AddRange(New DevExpress.XtraEditors.Controls.EditorButton() {New DevExpress.XtraEditors.Controls.EditorButton(DevExpress.XtraEditors.Controls.ButtonPredefines.Combo)})
        Me.RepositoryItemImageEdit1.Name = "RepositoryItemImageEdit1"
        '
        'RepositoryItemTextEdit1
        '
        Me.RepositoryItemTextEdit1.AutoHeight = False
        Me.RepositoryItemTextEdit1.Name = "RepositoryItemTextEdit1"
        '
        'dlfMenu
        '
        Me.dlfMenu.LookAndFeel.SkinName = "TaldaviaMisterChefSkindefault"
        '
        'cboCartaoTicket1
        '
        Me.cboCartaoTicket1.ForeColor = System.Drawing.Color.Navy
        Me.cboCartaoTicket1.FormattingEnabled = True
        Me.cboCartaoTicket1.Location = New System.Drawing.Point(16, 83)
        Me.cboCartaoTicket1.Name = "cboCartaoTicket1"
        Me.cboCartaoTicket1.Size = New System.Drawing.Size(152, 21)
        Me.cboCartaoTicket1.TabIndex = 0
        '
        'cboCartaoTicket2
        '
        Me.cboCartaoTicket2.ForeColor = System.Drawing.Color.Navy
        Me.cboCartaoTicket2.FormattingEnabled = True
        Me.cboCartaoTicket2.Location = New System.Drawing.Point(16, 115)
        Me.cboCartaoTicket2.Name = "cboCartaoTicket2"
        Me.cboCartaoTicket2.Size = New System.Drawing.Size(152, 21)
        Me.cboCartaoTicket2.TabIndex = 2
        '
        'cboCartaoTicket3
        '
        Me.cboCartaoTicket3.ForeColor = System.Drawing.Color.Navy
        Me.cboCartaoTicket3.FormattingEnabled = True
        Me.cboCartaoTicket3.Location = New System.Drawing.Point(16, 147)
        Me.cboCartaoTicket3.Name = "cboCartaoTicket3"
        Me.cboCartaoTicket3.Size = New System.Drawing.Size(152, 21)
        Me.cboCartaoTicket3.TabIndex = 4
        '
        'cboCartaoTicket4
        '
        Me.cboCartaoTicket4.ForeColor = System.Drawing.Color.Navy
        Me.cboCartaoTicket4.FormattingEnabled = True
        Me.cboCartaoTicket4.Location = New System.Drawing.Point(16, 179)
        Me.cboCartaoTicket4.Name = "cboCartaoTicket4"
        Me.cboCartaoTicket4.Size = New System.Drawing.Size(152, 21)
        Me.cboCartaoTicket4.TabIndex = 6
        '
        'cboCartaoTicket5
        '
        Me.cboCartaoTicket5.ForeColor = System.Drawing.Color.Navy
        Me.cboCartaoTicket5.FormattingEnabled = True
        Me.cboCartaoTicket5.Location = New System.Drawing.Point(16, 212)
        Me.cboCartaoTicket5.Name = "cboCartaoTicket5"
        Me.cboCartaoTicket5.Size = New System.Drawing.Size(152, 21)
        Me.cboCartaoTicket5.TabIndex = 8
        '
        'cboCartaoTicket6
        '
        Me.cboCartaoTicket6.ForeColor = System.Drawing.Color.Navy
        Me.cboCartaoTicket6.FormattingEnabled = True
        Me.cboCartaoTicket6.Location = New System.Drawing.Point(16, 244)
        Me.cboCartaoTicket6.Name = "cboCartaoTicket6"
        Me.cboCartaoTicket6.Size = New System.Drawing.Size(152, 21)
        Me.cboCartaoTicket6.TabIndex = 10
        '
        'cboCartaoTicket8
        '
        Me.cboCartaoTicket8.ForeColor = System.Drawing.Color.Navy
        Me.cboCartaoTicket8.FormattingEnabled = True
        Me.cboCartaoTicket8.Location = New System.Drawing.Point(16, 308)
        Me.cboCartaoTicket8.Name = "cboCartaoTicket8"
        Me.cboCartaoTicket8.Size = New System.Drawing.Size(152, 21)
        Me.cboCartaoTicket8.TabIndex = 14
        '
        'cboCartaoTicket7
        '
        Me.cboCartaoTicket7.ForeColor = System.Drawing.Color.Navy
        Me.cboCartaoTicket7.FormattingEnabled = True
        Me.cboCartaoTicket7.Location = New System.Drawing.Point(16, 276)
        Me.cboCartaoTicket7.Name = "cboCartaoTicket7"
        Me.cboCartaoTicket7.Size = New System.Drawing.Size(152, 21)
        Me.cboCartaoTicket7.TabIndex = 12
        '
        'cboCartaoTicket9
        '
        Me.cboCartaoTicket9.ForeColor = System.Drawing.Color.Navy
        Me.cboCartaoTicket9.FormattingEnabled = True
        Me.cboCartaoTicket9.Location = New System.Drawing.Point(16, 340)
        Me.cboCartaoTicket9.Name = "cboCartaoTicket9"
        Me.cboCartaoTicket9.Size = New System.Drawing.Size(152, 21)
        Me.cboCartaoTicket9.TabIndex = 16
        '
        'cboCartaoTicket10
        '
        Me.cboCartaoTicket10.ForeColor = System.Drawing.Color.Navy
        Me.cboCartaoTicket10.FormattingEnabled = True
        Me.cboCartaoTicket10.Location = New System.Drawing.Point(16, 372)
        Me.cboCartaoTicket10.Name = "cboCartaoTicket10"
        Me.cboCartaoTicket10.Size = New System.Drawing.Size(152, 21)
        Me.cboCartaoTicket10.TabIndex = 18
        '
        'cboCartaoTicket11
        '
        Me.cboCartaoTicket11.ForeColor = System.Drawing.Color.Navy
        Me.cboCartaoTicket11.FormattingEnabled = True
        Me.cboCartaoTicket11.Location = New System.Drawing.Point(16, 404)
        Me.cboCartaoTicket11.Name = "cboCartaoTicket11"
        Me.cboCartaoTicket11.Size = New System.Drawing.Size(152, 21)
        Me.cboCartaoTicket11.TabIndex = 20
        '
        'cboCartaoTicket12
        '
        Me.cboCartaoTicket12.ForeColor = System.Drawing.Color.Navy
        Me.cboCartaoTicket12.FormattingEnabled = True
        Me.cboCartaoTicket12.Location = New System.Drawing.Point(16, 436)
        Me.cboCartaoTicket12.Name = "cboCartaoTicket12"
        Me.cboCartaoTicket12.Size = New System.Drawing.Size(152, 21)
        Me.cboCartaoTicket12.TabIndex = 22
        '
        'PanelControl1
        '
        Me.PanelControl1.Location = New System.Drawing.Point(8, 50)
        Me.PanelControl1.Name = "PanelControl1"
        Me.PanelControl1.Size = New System.Drawing.Size(530, 3)
        Me.PanelControl1.TabIndex = 399
        '
        'Appearance
        '
        Me.Appearance.BackColor = System.Drawing.Color.FromArgb(CType(CType(166, Byte), Integer), CType(CType(198, Byte), Integer), CType(CType(239, Byte), Integer))
        Me.Appearance.Options.UseBackColor = True
        '
        'FRM_Pagamento_Varios_Cartoes_Tickets
        '
        Me.AutoScaleBaseSize = New System.Drawing.Size(5, 14)
        Me.ClientSize = New System.Drawing.Size(546, 176)
        Me.ControlBox = False
        Me.Controls.Add(Me.PanelControl1)
        Me.Controls.Add(Me.cboCartaoTicket12)
        Me.Controls.Add(Me.cboCartaoTicket11)
        Me.Controls.Add(Me.cboCartaoTicket10)
        Me.Controls.Add(Me.cboCartaoTicket9)
        Me.Controls.Add(Me.cboCartaoTicket7)
        Me.Controls.Add(Me.cboCartaoTicket8)
        Me.Controls.Add(Me.cboCartaoTicket6)
        Me.Controls.Add(Me.cboCartaoTicket5)
        Me.Controls.Add(Me.cboCartaoTicket4)
        Me.Controls.Add(Me.cboCartaoTicket3)
        Me.Controls.Add(Me.cboCartaoTicket2)
        Me.Controls.Add(Me.cboCartaoTicket1)
        Me.Controls.Add(Me.txtTotal)
        Me.Controls.Add(Me.lblTotal)
        Me.Controls.Add(Me.lblSomaTotal)
        Me.Controls.Add(Me.txtValor12)
        Me.Controls.Add(Me.txtValor11)
        Me.Controls.Add(Me.txtValor10)
        Me.Controls.Add(Me.txtValor9)
        Me.Controls.Add(Me.txtValor8)
        Me.Controls.Add(Me.txtValor7)
        Me.Controls.Add(Me.txtValor6)
        Me.Controls.Add(Me.txtValor5)
        Me.Controls.Add(Me.txtValor4)
        Me.Controls.Add(Me.txtValor3)
        Me.Controls.Add(Me.txtValor2)
        Me.Controls.Add(Me.txtValor1)
        Me.Controls.Add(Me.lblTipoTela)
        Me.Controls.Add(Me.lblValor)
        Me.Controls.Add(Me.lblParcela1)
        Me.Controls.Add(Me.lblParcela2)
        Me.Controls.Add(Me.lblParcela3)
        Me.Controls.Add(Me.lblParcela4)
        Me.Controls.Add(Me.lblParcela5)
        Me.Controls.Add(Me.lblParcela6)
        Me.Controls.Add(Me.lblParcela7)
        Me.Controls.Add(Me.lblParcela8)
        Me.Controls.Add(Me.lblParcela9)
        Me.Controls.Add(Me.lblParcela10)
        Me.Controls.Add(Me.lblParcela11)
        Me.Controls.Add(Me.lblParcela12)
        Me.Controls.Add(Me.txtSomaTotal)
        Me.Controls.Add(Me.BarDockControl4)
        Me.Controls.Add(Me.BarDockControl3)
        Me.Controls.Add(Me.BarDockControl5)
        Me.Controls.Add(Me.BarDockControl2)
        Me.Controls.Add(Me.BarDockControl1)
        Me.FormBorderStyle = System.Windows.Forms.FormBorderStyle.FixedSingle
        Me.KeyPreview = True
        Me.MaximizeBox = False
        Me.MinimizeBox = False
        Me.Name = "FRM_Pagamento_Varios_Cartoes_Tickets"
        Me.ShowInTaskbar = False
        Me.StartPosition = System.Windows.Forms.FormStartPosition.CenterScreen
        Me.Text = ":: Vários Cartões ::"
        CType(Me.bmrMenu, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.RepositoryItemImageEdit1, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.RepositoryItemTextEdit1, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.PanelControl1, System.ComponentModel.ISupportInitialize).EndInit()
        Me.ResumeLayout(False)
        Me.PerformLayout()

    End Sub
    Friend WithEvents lblParcela1 As DevExpress.XtraEditors.LabelControl
    Friend WithEvents lblParcela2 As DevExpress.XtraEditors.LabelControl
    Friend WithEvents lblParcela3 As DevExpress.XtraEditors.LabelControl
    Friend WithEvents lblParcela4 As DevExpress.XtraEditors.LabelControl
    Friend WithEvents lblParcela5 As DevExpress.XtraEditors.LabelControl
    Friend WithEvents lblParcela6 As DevExpress.XtraEditors.LabelControl
    Friend WithEvents lblParcela7 As DevExpress.XtraEditors.LabelControl
    Friend WithEvents lblParcela8 As DevExpress.XtraEditors.LabelControl
    Friend WithEvents lblParcela9 As DevExpress.XtraEditors.LabelControl
    Friend WithEvents lblParcela10 As DevExpress.XtraEditors.LabelControl
    Friend WithEvents lblParcela11 As DevExpress.XtraEditors.LabelControl
    Friend WithEvents lblParcela12 As DevExpress.XtraEditors.LabelControl
    Friend WithEvents txtSomaTotal As DevExpress.XtraEditors.LabelControl
    Friend WithEvents txtTotal As DevExpress.XtraEditors.LabelControl
    Friend WithEvents BarDockControl4 As DevExpress.XtraBars.BarDockControl
    Friend WithEvents cboMenuOperacoes As DevExpress.XtraBars.BarSubItem
    Friend WithEvents imlMenu As System.Windows.Forms.ImageList
    Friend WithEvents bmrMenu As DevExpress.XtraBars.BarManager
    Friend WithEvents barMenu As DevExpress.XtraBars.Bar
    Friend WithEvents btnContinua As DevExpress.XtraBars.BarButtonItem
    Friend WithEvents btnFim As DevExpress.XtraBars.BarButtonItem
    Friend WithEvents BarDockControl1 As DevExpress.XtraBars.BarDockControl
    Friend WithEvents BarDockControl2 As DevExpress.XtraBars.BarDockControl
    Friend WithEvents BarDockControl3 As DevExpress.XtraBars.BarDockControl
    Friend WithEvents BarDockControl5 As DevExpress.XtraBars.BarDockControl
    Friend WithEvents RepositoryItemImageEdit1 As DevExpress.XtraEditors.Repository.RepositoryItemImageEdit
    Friend WithEvents RepositoryItemTextEdit1 As DevExpress.XtraEditors.Repository.RepositoryItemTextEdit
    Friend WithEvents dlfMenu As DevExpress.LookAndFeel.DefaultLookAndFeel
    Friend WithEvents cboCartaoTicket1 As System.Windows.Forms.ComboBox
    Friend WithEvents cboCartaoTicket12 As System.Windows.Forms.ComboBox
    Friend WithEvents cboCartaoTicket11 As System.Windows.Forms.ComboBox
    Friend WithEvents cboCartaoTicket10 As System.Windows.Forms.ComboBox
    Friend WithEvents cboCartaoTicket9 As System.Windows.Forms.ComboBox
    Friend WithEvents cboCartaoTicket7 As System.Windows.Forms.ComboBox
    Friend WithEvents cboCartaoTicket8 As System.Windows.Forms.ComboBox
    Friend WithEvents cboCartaoTicket6 As System.Windows.Forms.ComboBox
    Friend WithEvents cboCartaoTicket5 As System.Windows.Forms.ComboBox
    Friend WithEvents cboCartaoTicket4 As System.Windows.Forms.ComboBox
    Friend WithEvents cboCartaoTicket3 As System.Windows.Forms.ComboBox
    Friend WithEvents cboCartaoTicket2 As System.Windows.Forms.ComboBox
    Friend WithEvents PanelControl1 As DevExpress.XtraEditors.PanelControl
End Class
