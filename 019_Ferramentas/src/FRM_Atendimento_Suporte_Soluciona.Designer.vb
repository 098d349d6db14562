<Global.Microsoft.VisualBasic.CompilerServices.DesignerGenerated()> _
Partial Class FRM_Atendimento_Suporte_Soluciona
    Inherits DevExpress.XtraEditors.XtraForm

    'Descartar substituições de formulário para limpar a lista de componentes.
    <System.Diagnostics.DebuggerNonUserCode()> _
    Protected Overrides Sub Dispose(ByVal disposing As Boolean)
        If disposing AndAlso components IsNot Nothing Then
            components.Dispose()
        End If
        MyBase.Dispose(disposing)
    End Sub

    'Required by the Windows Form Designer
    Private components As System.ComponentModel.IContainer

    'NOTE: The following procedure is required by the Windows Form Designer
    'It can be modified using the Windows Form Designer.  
    'Do not modify it using the code editor.
    <System.Diagnostics.DebuggerStepThrough()> Private Sub InitializeComponent()
        Me.components = New System.ComponentModel.Container
        Dim resources As System.ComponentModel.ComponentResourceManager = New System.ComponentModel.ComponentResourceManager(GetType(FRM_Atendimento_Suporte_Soluciona))
        Me.Panel1 = New System.Windows.Forms.Panel
        Me.GroupBox1 = New System.Windows.Forms.GroupBox
        Me.GroupBox2 = New System.Windows.Forms.GroupBox
        Me.txtProblema = New System.Windows.Forms.RichTextBox
        Me.GroupBox3 = New System.Windows.Forms.GroupBox
        Me.txtSolucao = New System.Windows.Forms.RichTextBox
        Me.txtCodigoAtendimento = New System.Windows.Forms.Label
        Me.lblCodigoAtendimento = New System.Windows.Forms.Label
        Me.txtDataAtendimento = New System.Windows.Forms.Label
        Me.lblDataAtendimento = New System.Windows.Forms.Label
        Me.Label2 = New System.Windows.Forms.Label
        Me.chkAbandonado = New DevExpress.XtraEditors.CheckEdit
        Me.lblVersao = New System.Windows.Forms.Label
        Me.lblRelease = New System.Windows.Forms.Label
        Me.cbTipoSolucao = New Stimulsoft.Controls.StiComboBox
        Me.lblTipoSolucao = New System.Windows.Forms.Label
        Me.cbQuemResolveu = New Stimulsoft.Controls.StiComboBox
        Me.lblQuemResolveu = New System.Windows.Forms.Label
        Me.txtDataSolucao = New System.Windows.Forms.Label
        Me.Label3 = New System.Windows.Forms.Label
        Me.lblSolucao = New System.Windows.Forms.Label
        Me.lblMutante = New System.Windows.Forms.Label
        Me.cbAvaliacao = New Stimulsoft.Controls.StiComboBox
        Me.txtEmail = New Controles.TextoNumerico
        Me.txtRelease = New Controles.TextoNumerico
        Me.txtVersao = New Controles.TextoNumerico
        Me.txtVersaoAtendimento = New System.Windows.Forms.Label
        Me.txtRevenda = New System.Windows.Forms.Label
        Me.txtCliente = New System.Windows.Forms.Label
        Me.txtAvaliado = New System.Windows.Forms.Label
        Me.cbo_Operacoes = New DevExpress.XtraBars.BarSubItem
        Me.BarDockControl5 = New DevExpress.XtraBars.BarDockControl
        Me.BarDockControl1 = New DevExpress.XtraBars.BarDockControl
        Me.BarDockControl6 = New DevExpress.XtraBars.BarDockControl
        Me.BarDockControl7 = New DevExpress.XtraBars.BarDockControl
        Me.BarDockControl8 = New DevExpress.XtraBars.BarDockControl
        Me.BarDockControl9 = New DevExpress.XtraBars.BarDockControl
        Me.barDockControlLeft = New DevExpress.XtraBars.BarDockControl
        Me.BarDockControl10 = New DevExpress.XtraBars.BarDockControl
        Me.barDockControlBottom = New DevExpress.XtraBars.BarDockControl
        Me.BarDockControl11 = New DevExpress.XtraBars.BarDockControl
        Me.BarDockControl12 = New DevExpress.XtraBars.BarDockControl
        Me.barDockControlTop = New DevExpress.XtraBars.BarDockControl
        Me.BarDockControl13 = New DevExpress.XtraBars.BarDockControl
        Me.BarDockControl14 = New DevExpress.XtraBars.BarDockControl
        Me.BarDockControl15 = New DevExpress.XtraBars.BarDockControl
        Me.BarDockControl4 = New DevExpress.XtraBars.BarDockControl
        Me.BarDockControl2 = New DevExpress.XtraBars.BarDockControl
        Me.BarDockControl3 = New DevExpress.XtraBars.BarDockControl
        Me.BarDockControl16 = New DevExpress.XtraBars.BarDockControl
        Me.barDockControlRight = New DevExpress.XtraBars.BarDockControl
        Me.BarDockControl17 = New DevExpress.XtraBars.BarDockControl
        Me.BarDockControl18 = New DevExpress.XtraBars.BarDockControl
        Me.BarDockControl19 = New DevExpress.XtraBars.BarDockControl
        Me.BarDockControl20 = New DevExpress.XtraBars.BarDockControl
        Me.BarDockControl21 = New DevExpress.XtraBars.BarDockControl
        Me.BarDockControl22 = New DevExpress.XtraBars.BarDockControl
        Me.BarDockControl23 = New DevExpress.XtraBars.BarDockControl
        Me.BarDockControl24 = New DevExpress.XtraBars.BarDockControl
        Me.BarDockControl25 = New DevExpress.XtraBars.BarDockControl
        Me.BarDockControl29 = New DevExpress.XtraBars.BarDockControl
        Me.barMenu = New DevExpress.XtraBars.Bar
        Me.cboOperacoes = New DevExpress.XtraBars.BarSubItem
        Me.btnSolucao = New DevExpress.XtraBars.BarButtonItem
        Me.btnFim = New DevExpress.XtraBars.BarButtonItem
        Me.dlfMenu = New DevExpress.LookAndFeel.DefaultLookAndFeel(Me.components)
        Me.bmrMenu = New DevExpress.XtraBars.BarManager(Me.components)
        Me.BarDockControl26 = New DevExpress.XtraBars.BarDockControl
        Me.BarDockControl27 = New DevExpress.XtraBars.BarDockControl
        Me.BarDockControl28 = New DevExpress.XtraBars.BarDockControl
        Me.BarDockControl30 = New DevExpress.XtraBars.BarDockControl
        Me.imlMenu = New System.Windows.Forms.ImageList(Me.components)
        Me.Panel1.SuspendLayout()
        Me.GroupBox1.SuspendLayout()
        Me.GroupBox2.SuspendLayout()
        Me.GroupBox3.SuspendLayout()
        CType(Me.chkAbandonado.Properties, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.bmrMenu, System.ComponentModel.ISupportInitialize).BeginInit()
        Me.SuspendLayout()
        '
        'Panel1
        '
        Me.Panel1.Anchor = CType(((System.Windows.Forms.AnchorStyles.Top Or System.Windows.Forms.AnchorStyles.Bottom) _
                    Or System.Windows.Forms.AnchorStyles.Left), System.Windows.Forms.AnchorStyles)
        Me.Panel1.BackColor = System.Drawing.Color.WhiteSmoke
        Me.Panel1.BorderStyle = System.Windows.Forms.BorderStyle.FixedSingle
        Me.Panel1.Controls.Add(Me.GroupBox1)
        Me.Panel1.Location = New System.Drawing.Point(8, 40)
        Me.Panel1.Name = "Panel1"
        Me.Panel1.Size = New System.Drawing.Size(560, 568)
        Me.Panel1.TabIndex = 0
        '
        'GroupBox1
        '
        Me.GroupBox1.Controls.Add(Me.GroupBox2)
        Me.GroupBox1.Controls.Add(Me.GroupBox3)
        Me.GroupBox1.Controls.Add(Me.txtCodigoAtendimento)
        Me.GroupBox1.Controls.Add(Me.lblCodigoAtendimento)
        Me.GroupBox1.Controls.Add(Me.txtDataAtendimento)
        Me.GroupBox1.Controls.Add(Me.lblDataAtendimento)
        Me.GroupBox1.Controls.Add(Me.Label2)
        Me.GroupBox1.Controls.Add(Me.chkAbandonado)
        Me.GroupBox1.Controls.Add(Me.lblVersao)
        Me.GroupBox1.Controls.Add(Me.lblRelease)
        Me.GroupBox1.Controls.Add(Me.cbTipoSolucao)
        Me.GroupBox1.Controls.Add(Me.lblTipoSolucao)
        Me.GroupBox1.Controls.Add(Me.cbQuemResolveu)
        Me.GroupBox1.Controls.Add(Me.lblQuemResolveu)
        Me.GroupBox1.Controls.Add(Me.txtDataSolucao)
        Me.GroupBox1.Controls.Add(Me.Label3)
        Me.GroupBox1.Controls.Add(Me.lblSolucao)
        Me.GroupBox1.Controls.Add(Me.lblMutante)
        Me.GroupBox1.Controls.Add(Me.cbAvaliacao)
        Me.GroupBox1.Controls.Add(Me.txtEmail)
        Me.GroupBox1.Controls.Add(Me.txtRelease)
        Me.GroupBox1.Controls.Add(Me.txtVersao)
        Me.GroupBox1.ForeColor = System.Drawing.Color.RoyalBlue
        Me.GroupBox1.Location = New System.Drawing.Point(8, 8)
        Me.GroupBox1.Name = "GroupBox1"
        Me.GroupBox1.Size = New System.Drawing.Size(544, 552)
        Me.GroupBox1.TabIndex = 0
        Me.GroupBox1.TabStop = False
        Me.GroupBox1.Text = " Solucao"
        '
        'GroupBox2
        '
        Me.GroupBox2.Controls.Add(Me.txtProblema)
        Me.GroupBox2.Location = New System.Drawing.Point(16, 72)
        Me.GroupBox2.Name = "GroupBox2"
        Me.GroupBox2.Size = New System.Drawing.Size(512, 144)
        Me.GroupBox2.TabIndex = 0
        Me.GroupBox2.TabStop = False
        '
        'txtProblema
        '
        Me.txtProblema.Anchor = CType(((System.Windows.Forms.AnchorStyles.Top Or System.Windows.Forms.AnchorStyles.Bottom) _
                    Or System.Windows.Forms.AnchorStyles.Left) _
                    Or System.Windows.Forms.AnchorStyles.Right, System.Windows.Forms.AnchorStyles)
        Me.txtProblema.BackColor = System.Drawing.Color.White
        Me.txtProblema.BorderStyle = System.Windows.Forms.BorderStyle.None
        Me.txtProblema.ForeColor = System.Drawing.Color.Navy
        Me.txtProblema.Location = New System.Drawing.Point(2, 7)
        Me.txtProblema.MaxLength = 10000
        Me.txtProblema.Name = "txtProblema"
        Me.txtProblema.ReadOnly = True
        Me.txtProblema.Size = New System.Drawing.Size(508, 134)
        Me.txtProblema.TabIndex = 0
        Me.txtProblema.TabStop = False
        Me.txtProblema.Text = ""
        '
        'GroupBox3
        '
        Me.GroupBox3.Controls.Add(Me.txtSolucao)
        Me.GroupBox3.Location = New System.Drawing.Point(16, 370)
        Me.GroupBox3.Name = "GroupBox3"
        Me.GroupBox3.Size = New System.Drawing.Size(512, 168)
        Me.GroupBox3.TabIndex = 8
        Me.GroupBox3.TabStop = False
        '
        'txtSolucao
        '
        Me.txtSolucao.Anchor = CType(((System.Windows.Forms.AnchorStyles.Top Or System.Windows.Forms.AnchorStyles.Bottom) _
                    Or System.Windows.Forms.AnchorStyles.Left) _
                    Or System.Windows.Forms.AnchorStyles.Right, System.Windows.Forms.AnchorStyles)
        Me.txtSolucao.BackColor = System.Drawing.Color.White
        Me.txtSolucao.BorderStyle = System.Windows.Forms.BorderStyle.None
        Me.txtSolucao.ForeColor = System.Drawing.Color.Navy
        Me.txtSolucao.Location = New System.Drawing.Point(1, 7)
        Me.txtSolucao.MaxLength = 10000
        Me.txtSolucao.Name = "txtSolucao"
        Me.txtSolucao.Size = New System.Drawing.Size(508, 158)
        Me.txtSolucao.TabIndex = 0
        Me.txtSolucao.Text = ""
        '
        'txtCodigoAtendimento
        '
        Me.txtCodigoAtendimento.Font = New System.Drawing.Font("Tahoma", 8.25!, System.Drawing.FontStyle.Bold)
        Me.txtCodigoAtendimento.ForeColor = System.Drawing.Color.Navy
        Me.txtCodigoAtendimento.Location = New System.Drawing.Point(120, 24)
        Me.txtCodigoAtendimento.Name = "txtCodigoAtendimento"
        Me.txtCodigoAtendimento.Size = New System.Drawing.Size(56, 20)
        Me.txtCodigoAtendimento.TabIndex = 8
        Me.txtCodigoAtendimento.Text = "19705"
        Me.txtCodigoAtendimento.TextAlign = System.Drawing.ContentAlignment.MiddleLeft
        '
        'lblCodigoAtendimento
        '
        Me.lblCodigoAtendimento.Font = New System.Drawing.Font("Arial", 8.25!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.lblCodigoAtendimento.ForeColor = System.Drawing.SystemColors.ControlText
        Me.lblCodigoAtendimento.Location = New System.Drawing.Point(16, 24)
        Me.lblCodigoAtendimento.Name = "lblCodigoAtendimento"
        Me.lblCodigoAtendimento.Size = New System.Drawing.Size(112, 20)
        Me.lblCodigoAtendimento.TabIndex = 7
        Me.lblCodigoAtendimento.Text = "Codigo Atendimento:"
        Me.lblCodigoAtendimento.TextAlign = System.Drawing.ContentAlignment.MiddleLeft
        '
        'txtDataAtendimento
        '
        Me.txtDataAtendimento.Font = New System.Drawing.Font("Tahoma", 8.25!, System.Drawing.FontStyle.Bold)
        Me.txtDataAtendimento.ForeColor = System.Drawing.Color.Navy
        Me.txtDataAtendimento.Location = New System.Drawing.Point(376, 24)
        Me.txtDataAtendimento.Name = "txtDataAtendimento"
        Me.txtDataAtendimento.Size = New System.Drawing.Size(88, 20)
        Me.txtDataAtendimento.TabIndex = 10
        Me.txtDataAtendimento.Text = "10/10/2005"
        Me.txtDataAtendimento.TextAlign = System.Drawing.ContentAlignment.MiddleLeft
        '
        'lblDataAtendimento
        '
        Me.lblDataAtendimento.Font = New System.Drawing.Font("Arial", 8.25!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.lblDataAtendimento.ForeColor = System.Drawing.SystemColors.ControlText
        Me.lblDataAtendimento.Location = New System.Drawing.Point(280, 24)
        Me.lblDataAtendimento.Name = "lblDataAtendimento"
        Me.lblDataAtendimento.Size = New System.Drawing.Size(112, 20)
        Me.lblDataAtendimento.TabIndex = 9
        Me.lblDataAtendimento.Text = "Data Atendimento:"
        Me.lblDataAtendimento.TextAlign = System.Drawing.ContentAlignment.MiddleLeft
        '
        'Label2
        '
        Me.Label2.Font = New System.Drawing.Font("Arial", 8.25!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.Label2.ForeColor = System.Drawing.SystemColors.ControlText
        Me.Label2.Location = New System.Drawing.Point(16, 56)
        Me.Label2.Name = "Label2"
        Me.Label2.Size = New System.Drawing.Size(128, 12)
        Me.Label2.TabIndex = 1
        Me.Label2.Text = "Descricao do Problema"
        Me.Label2.TextAlign = System.Drawing.ContentAlignment.MiddleLeft
        '
        'chkAbandonado
        '
        Me.chkAbandonado.Location = New System.Drawing.Point(16, 226)
        Me.chkAbandonado.Name = "chkAbandonado"
        Me.chkAbandonado.Properties.Appearance.Font = New System.Drawing.Font("Tahoma", 8.25!, System.Drawing.FontStyle.Bold)
        Me.chkAbandonado.Properties.Appearance.ForeColor = System.Drawing.Color.Navy
        Me.chkAbandonado.Properties.Appearance.Options.UseFont = True
        Me.chkAbandonado.Properties.Appearance.Options.UseForeColor = True
        Me.chkAbandonado.Properties.Caption = "Abandonado?"
        Me.chkAbandonado.Size = New System.Drawing.Size(104, 18)
        Me.chkAbandonado.TabIndex = 1
        '
        'lblVersao
        '
        Me.lblVersao.BackColor = System.Drawing.Color.Transparent
        Me.lblVersao.Font = New System.Drawing.Font("Arial", 8.25!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.lblVersao.ForeColor = System.Drawing.SystemColors.ControlText
        Me.lblVersao.Location = New System.Drawing.Point(16, 258)
        Me.lblVersao.Name = "lblVersao"
        Me.lblVersao.Size = New System.Drawing.Size(56, 12)
        Me.lblVersao.TabIndex = 193
        Me.lblVersao.Text = "Versao"
        Me.lblVersao.TextAlign = System.Drawing.ContentAlignment.MiddleLeft
        '
        'lblRelease
        '
        Me.lblRelease.BackColor = System.Drawing.Color.Transparent
        Me.lblRelease.Font = New System.Drawing.Font("Arial", 8.25!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.lblRelease.ForeColor = System.Drawing.SystemColors.ControlText
        Me.lblRelease.Location = New System.Drawing.Point(128, 258)
        Me.lblRelease.Name = "lblRelease"
        Me.lblRelease.Size = New System.Drawing.Size(48, 12)
        Me.lblRelease.TabIndex = 195
        Me.lblRelease.Text = "Release"
        Me.lblRelease.TextAlign = System.Drawing.ContentAlignment.MiddleLeft
        '
        'cbTipoSolucao
        '
        Me.cbTipoSolucao.DropDownStyle = System.Windows.Forms.ComboBoxStyle.DropDownList
        Me.cbTipoSolucao.ForeColor = System.Drawing.Color.Navy
        Me.cbTipoSolucao.Items.AddRange(New Object() {"DUVIDA ESCLARECIDA", "MAIS INFORMAÇÕES", "NOVIDADE", "CORREÇÃO", "ATUALIZAÇÃO"})
        Me.cbTipoSolucao.Location = New System.Drawing.Point(280, 274)
        Me.cbTipoSolucao.MaxLength = 2
        Me.cbTipoSolucao.Name = "cbTipoSolucao"
        Me.cbTipoSolucao.Size = New System.Drawing.Size(248, 22)
        Me.cbTipoSolucao.TabIndex = 4
        '
        'lblTipoSolucao
        '
        Me.lblTipoSolucao.BackColor = System.Drawing.Color.Transparent
        Me.lblTipoSolucao.Font = New System.Drawing.Font("Arial", 8.25!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.lblTipoSolucao.ForeColor = System.Drawing.SystemColors.ControlText
        Me.lblTipoSolucao.Location = New System.Drawing.Point(280, 258)
        Me.lblTipoSolucao.Name = "lblTipoSolucao"
        Me.lblTipoSolucao.Size = New System.Drawing.Size(96, 12)
        Me.lblTipoSolucao.TabIndex = 271
        Me.lblTipoSolucao.Text = "Tipo Solucao"
        Me.lblTipoSolucao.TextAlign = System.Drawing.ContentAlignment.MiddleLeft
        '
        'cbQuemResolveu
        '
        Me.cbQuemResolveu.DropDownStyle = System.Windows.Forms.ComboBoxStyle.DropDownList
        Me.cbQuemResolveu.ForeColor = System.Drawing.Color.Navy
        Me.cbQuemResolveu.Items.AddRange(New Object() {"ANDRE", "BRUNO", "CARLOS", "DIEGO", "EDSON", "FABIO"})
        Me.cbQuemResolveu.Location = New System.Drawing.Point(16, 322)
        Me.cbQuemResolveu.MaxLength = 2
        Me.cbQuemResolveu.Name = "cbQuemResolveu"
        Me.cbQuemResolveu.Size = New System.Drawing.Size(208, 22)
        Me.cbQuemResolveu.TabIndex = 5
        '
        'lblQuemResolveu
        '
        Me.lblQuemResolveu.BackColor = System.Drawing.Color.Transparent
        Me.lblQuemResolveu.Font = New System.Drawing.Font("Arial", 8.25!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.lblQuemResolveu.ForeColor = System.Drawing.SystemColors.ControlText
        Me.lblQuemResolveu.Location = New System.Drawing.Point(16, 306)
        Me.lblQuemResolveu.Name = "lblQuemResolveu"
        Me.lblQuemResolveu.Size = New System.Drawing.Size(152, 12)
        Me.lblQuemResolveu.TabIndex = 202
        Me.lblQuemResolveu.Text = "Responsavel pela Solucao"
        Me.lblQuemResolveu.TextAlign = System.Drawing.ContentAlignment.MiddleLeft
        '
        'txtDataSolucao
        '
        Me.txtDataSolucao.Font = New System.Drawing.Font("Tahoma", 8.25!, System.Drawing.FontStyle.Bold)
        Me.txtDataSolucao.ForeColor = System.Drawing.Color.Navy
        Me.txtDataSolucao.Location = New System.Drawing.Point(355, 226)
        Me.txtDataSolucao.Name = "txtDataSolucao"
        Me.txtDataSolucao.Size = New System.Drawing.Size(88, 20)
        Me.txtDataSolucao.TabIndex = 279
        Me.txtDataSolucao.Text = "10/10/2005"
        Me.txtDataSolucao.TextAlign = System.Drawing.ContentAlignment.MiddleLeft
        '
        'Label3
        '
        Me.Label3.Font = New System.Drawing.Font("Arial", 8.25!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.Label3.ForeColor = System.Drawing.SystemColors.ControlText
        Me.Label3.Location = New System.Drawing.Point(280, 226)
        Me.Label3.Name = "Label3"
        Me.Label3.Size = New System.Drawing.Size(104, 20)
        Me.Label3.TabIndex = 278
        Me.Label3.Text = "Data Solucao:"
        Me.Label3.TextAlign = System.Drawing.ContentAlignment.MiddleLeft
        '
        'lblSolucao
        '
        Me.lblSolucao.Font = New System.Drawing.Font("Arial", 8.25!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.lblSolucao.ForeColor = System.Drawing.SystemColors.ControlText
        Me.lblSolucao.Location = New System.Drawing.Point(16, 354)
        Me.lblSolucao.Name = "lblSolucao"
        Me.lblSolucao.Size = New System.Drawing.Size(88, 12)
        Me.lblSolucao.TabIndex = 197
        Me.lblSolucao.Text = "Solucao"
        Me.lblSolucao.TextAlign = System.Drawing.ContentAlignment.MiddleLeft
        '
        'lblMutante
        '
        Me.lblMutante.BackColor = System.Drawing.Color.Transparent
        Me.lblMutante.Font = New System.Drawing.Font("Arial", 8.25!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.lblMutante.ForeColor = System.Drawing.SystemColors.ControlText
        Me.lblMutante.Location = New System.Drawing.Point(280, 306)
        Me.lblMutante.Name = "lblMutante"
        Me.lblMutante.Size = New System.Drawing.Size(64, 12)
        Me.lblMutante.TabIndex = 273
        Me.lblMutante.Text = "Avaliacao:"
        Me.lblMutante.TextAlign = System.Drawing.ContentAlignment.MiddleLeft
        '
        'cbAvaliacao
        '
        Me.cbAvaliacao.DropDownStyle = System.Windows.Forms.ComboBoxStyle.DropDownList
        Me.cbAvaliacao.ForeColor = System.Drawing.Color.Navy
        Me.cbAvaliacao.Items.AddRange(New Object() {"ANDRE", "BRUNO", "CARLOS", "DIEGO", "EDSON", "FABIO"})
        Me.cbAvaliacao.Location = New System.Drawing.Point(280, 322)
        Me.cbAvaliacao.MaxLength = 2
        Me.cbAvaliacao.Name = "cbAvaliacao"
        Me.cbAvaliacao.Size = New System.Drawing.Size(248, 22)
        Me.cbAvaliacao.TabIndex = 6
        '
        'txtEmail
        '
        Me.txtEmail.AutoCompletar = Controles.TextoNumerico.SimNao.Nao
        Me.txtEmail.BackColor = System.Drawing.SystemColors.Window
        Me.txtEmail.CorDeFundo = Controles.TextoNumerico.TipoCorDeFundo.Transparente
        Me.txtEmail.EnterTab = Controles.TextoNumerico.SimNao.Nao
        Me.txtEmail.Foco = Controles.TextoNumerico.TipoGotFocus.Nenhum
        Me.txtEmail.Font = New System.Drawing.Font("Microsoft Sans Serif", 8.25!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.txtEmail.ForeColor = System.Drawing.Color.Navy
        Me.txtEmail.Formatacao = Controles.TextoNumerico.TipoFormatacao.Nenhum_
        Me.txtEmail.FormatacaoTexto = Controles.TextoNumerico.TipoFonteEscolhida.Normal
        Me.txtEmail.Location = New System.Drawing.Point(280, 322)
        Me.txtEmail.MaxLength = 100
        Me.txtEmail.Name = "txtEmail"
        Me.txtEmail.Size = New System.Drawing.Size(248, 20)
        Me.txtEmail.TabIndex = 7
        Me.txtEmail.Text = "suporte@empresa.example"
        '
        'txtRelease
        '
        Me.txtRelease.AutoCompletar = Controles.TextoNumerico.SimNao.Nao
        Me.txtRelease.BackColor = System.Drawing.Color.White
        Me.txtRelease.CorDeFundo = Controles.TextoNumerico.TipoCorDeFundo.Transparente
        Me.txtRelease.EnterTab = Controles.TextoNumerico.SimNao.Nao
        Me.txtRelease.Foco = Controles.TextoNumerico.TipoGotFocus.Nenhum
        Me.txtRelease.Font = New System.Drawing.Font("Microsoft Sans Serif", 8.25!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.txtRelease.ForeColor = System.Drawing.Color.Navy
        Me.txtRelease.Formatacao = Controles.TextoNumerico.TipoFormatacao.Inteiro
        Me.txtRelease.FormatacaoTexto = Controles.TextoNumerico.TipoFonteEscolhida.Normal
        Me.txtRelease.Location = New System.Drawing.Point(128, 274)
        Me.txtRelease.MaxLength = 2
        Me.txtRelease.Name = "txtRelease"
        Me.txtRelease.ReadOnly = True
        Me.txtRelease.Size = New System.Drawing.Size(96, 20)
        Me.txtRelease.TabIndex = 3
        Me.txtRelease.TabStop = False
        Me.txtRelease.Text = "20"
        '
        'txtVersao
        '
        Me.txtVersao.AutoCompletar = Controles.TextoNumerico.SimNao.Nao
        Me.txtVersao.BackColor = System.Drawing.Color.White
        Me.txtVersao.CorDeFundo = Controles.TextoNumerico.TipoCorDeFundo.Transparente
        Me.txtVersao.EnterTab = Controles.TextoNumerico.SimNao.Nao
        Me.txtVersao.Foco = Controles.TextoNumerico.TipoGotFocus.Nenhum
        Me.txtVersao.Font = New System.Drawing.Font("Microsoft Sans Serif", 8.25!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.txtVersao.ForeColor = System.Drawing.Color.Navy
        Me.txtVersao.Formatacao = Controles.TextoNumerico.TipoFormatacao.Inteiro
        Me.txtVersao.FormatacaoTexto = Controles.TextoNumerico.TipoFonteEscolhida.Normal
        Me.txtVersao.Location = New System.Drawing.Point(16, 274)
        Me.txtVersao.MaxLength = 2
        Me.txtVersao.Name = "txtVersao"
        Me.txtVersao.ReadOnly = True
        Me.txtVersao.Size = New System.Drawing.Size(96, 20)
        Me.txtVersao.TabIndex = 2
        Me.txtVersao.TabStop = False
        Me.txtVersao.Text = "01"
        '
        'txtVersaoAtendimento
        '
        Me.txtVersaoAtendimento.Font = New System.Drawing.Font("Tahoma", 8.25!, System.Drawing.FontStyle.Bold)
        Me.txtVersaoAtendimento.ForeColor = System.Drawing.Color.Navy
        Me.txtVersaoAtendimento.Location = New System.Drawing.Point(169, 9)
        Me.txtVersaoAtendimento.Name = "txtVersaoAtendimento"
        Me.txtVersaoAtendimento.Size = New System.Drawing.Size(88, 20)
        Me.txtVersaoAtendimento.TabIndex = 277
        Me.txtVersaoAtendimento.Text = "Versao: 1.15"
        Me.txtVersaoAtendimento.TextAlign = System.Drawing.ContentAlignment.MiddleLeft
        Me.txtVersaoAtendimento.Visible = False
        '
        'txtRevenda
        '
        Me.txtRevenda.Font = New System.Drawing.Font("Tahoma", 8.25!, System.Drawing.FontStyle.Bold)
        Me.txtRevenda.ForeColor = System.Drawing.Color.Navy
        Me.txtRevenda.Location = New System.Drawing.Point(259, 10)
        Me.txtRevenda.Name = "txtRevenda"
        Me.txtRevenda.Size = New System.Drawing.Size(88, 20)
        Me.txtRevenda.TabIndex = 284
        Me.txtRevenda.Text = "Representante"
        Me.txtRevenda.TextAlign = System.Drawing.ContentAlignment.MiddleLeft
        Me.txtRevenda.Visible = False
        '
        'txtCliente
        '
        Me.txtCliente.Font = New System.Drawing.Font("Tahoma", 8.25!, System.Drawing.FontStyle.Bold)
        Me.txtCliente.ForeColor = System.Drawing.Color.Navy
        Me.txtCliente.Location = New System.Drawing.Point(348, 8)
        Me.txtCliente.Name = "txtCliente"
        Me.txtCliente.Size = New System.Drawing.Size(56, 20)
        Me.txtCliente.TabIndex = 285
        Me.txtCliente.Text = "Cliente"
        Me.txtCliente.TextAlign = System.Drawing.ContentAlignment.MiddleLeft
        Me.txtCliente.Visible = False
        '
        'txtAvaliado
        '
        Me.txtAvaliado.Font = New System.Drawing.Font("Tahoma", 8.25!, System.Drawing.FontStyle.Bold)
        Me.txtAvaliado.ForeColor = System.Drawing.Color.Navy
        Me.txtAvaliado.Location = New System.Drawing.Point(403, 9)
        Me.txtAvaliado.Name = "txtAvaliado"
        Me.txtAvaliado.Size = New System.Drawing.Size(78, 20)
        Me.txtAvaliado.TabIndex = 286
        Me.txtAvaliado.Text = "Avaliado"
        Me.txtAvaliado.TextAlign = System.Drawing.ContentAlignment.MiddleLeft
        Me.txtAvaliado.Visible = False
        '
        'cbo_Operacoes
        '
        Me.cbo_Operacoes.Caption = "Operações"
        Me.cbo_Operacoes.Id = 0
        Me.cbo_Operacoes.ImageIndex = 0
        Me.cbo_Operacoes.ItemAppearance.Disabled.BackColor = System.Drawing.Color.RosyBrown
        Me.cbo_Operacoes.ItemAppearance.Disabled.BorderColor = System.Drawing.Color.RosyBrown
        Me.cbo_Operacoes.ItemAppearance.Disabled.ForeColor = System.Drawing.Color.RosyBrown
        Me.cbo_Operacoes.ItemAppearance.Disabled.Options.UseBackColor = True
        Me.cbo_Operacoes.ItemAppearance.Disabled.Options.UseBorderColor = True
        Me.cbo_Operacoes.ItemAppearance.Disabled.Options.UseForeColor = True
        Me.cbo_Operacoes.ItemAppearance.Hovered.BackColor = System.Drawing.Color.RosyBrown
        Me.cbo_Operacoes.ItemAppearance.Hovered.BorderColor = System.Drawing.Color.RosyBrown
        Me.cbo_Operacoes.ItemAppearance.Hovered.Options.UseBackColor = True
        Me.cbo_Operacoes.ItemAppearance.Hovered.Options.UseBorderColor = True
        Me.cbo_Operacoes.ItemAppearance.Normal.BorderColor = System.Drawing.Color.Lime
        Me.cbo_Operacoes.ItemAppearance.Normal.Options.UseBorderColor = True
        Me.cbo_Operacoes.ItemAppearance.Pressed.BackColor = System.Drawing.Color.RosyBrown
        Me.cbo_Operacoes.ItemAppearance.Pressed.BorderColor = System.Drawing.Color.RosyBrown
        Me.cbo_Operacoes.ItemAppearance.Pressed.Options.UseBackColor = True
        Me.cbo_Operacoes.ItemAppearance.Pressed.Options.UseBorderColor = True
        Me.cbo_Operacoes.ItemInMenuAppearance.Disabled.BackColor = System.Drawing.Color.RoyalBlue
        Me.cbo_Operacoes.ItemInMenuAppearance.Disabled.BorderColor = System.Drawing.Color.RoyalBlue
        Me.cbo_Operacoes.ItemInMenuAppearance.Disabled.ForeColor = System.Drawing.Color.RoyalBlue
        Me.cbo_Operacoes.ItemInMenuAppearance.Disabled.Options.UseBackColor = True
        Me.cbo_Operacoes.ItemInMenuAppearance.Disabled.Options.UseBorderColor = True
        Me.cbo_Operacoes.ItemInMenuAppearance.Disabled.Options.UseForeColor = True
        Me.cbo_Operacoes.ItemInMenuAppearance.Hovered.BackColor = System.Drawing.Color.RoyalBlue
        Me.cbo_Operacoes.ItemInMenuAppearance.Hovered.BorderColor = System.Drawing.Color.RoyalBlue
        Me.cbo_Operacoes.ItemInMenuAppearance.Hovered.ForeColor = System.Drawing.Color.RoyalBlue
        Me.cbo_Operacoes.ItemInMenuAppearance.Hovered.Options.UseBackColor = True
        Me.cbo_Operacoes.ItemInMenuAppearance.Hovered.Options.UseBorderColor = True
        Me.cbo_Operacoes.ItemInMenuAppearance.Hovered.Options.UseForeColor = True
        Me.cbo_Operacoes.ItemInMenuAppearance.Normal.BackColor = System.Drawing.Color.FromArgb(CType(CType(192, Byte), Integer), CType(CType(0, Byte), Integer), CType(CType(192, Byte), Integer))
        Me.cbo_Operacoes.ItemInMenuAppearance.Normal.BorderColor = System.Drawing.Color.FromArgb(CType(CType(255, Byte), Integer), CType(CType(255, Byte), Integer), CType(CType(192, Byte), Integer))
        Me.cbo_Operacoes.ItemInMenuAppearance.Normal.ForeColor = System.Drawing.Color.RoyalBlue
        Me.cbo_Operacoes.ItemInMenuAppearance.Normal.Options.UseBackColor = True
        Me.cbo_Operacoes.ItemInMenuAppearance.Normal.Options.UseBorderColor = True
        Me.cbo_Operacoes.ItemInMenuAppearance.Normal.Options.UseForeColor = True
        Me.cbo_Operacoes.ItemInMenuAppearance.Pressed.BackColor = System.Drawing.Color.RoyalBlue
        Me.cbo_Operacoes.ItemInMenuAppearance.Pressed.BorderColor = System.Drawing.Color.RoyalBlue
        Me.cbo_Operacoes.ItemInMenuAppearance.Pressed.Options.UseBackColor = True
        Me.cbo_Operacoes.ItemInMenuAppearance.Pressed.Options.UseBorderColor = True
        Me.cbo_Operacoes.LargeImageIndex = 0
        Me.cbo_Operacoes.MenuAppearance.AppearanceMenu.Normal.BackColor = System.Drawing.Color.FromArgb(CType(CType(125, Byte), Integer), CType(CType(165, Byte), Integer), CType(CType(224, Byte), Integer))
        Me.cbo_Operacoes.MenuAppearance.AppearanceMenu.Normal.BackColor2 = System.Drawing.Color.FromArgb(CType(CType(203, Byte), Integer), CType(CType(225, Byte), Integer), CType(CType(252, Byte), Integer))
        Me.cbo_Operacoes.MenuAppearance.AppearanceMenu.Normal.BorderColor = System.Drawing.Color.FromArgb(CType(CType(166, Byte), Integer), CType(CType(198, Byte), Integer), CType(CType(239, Byte), Integer))
        Me.cbo_Operacoes.MenuAppearance.AppearanceMenu.Normal.ForeColor = System.Drawing.Color.Navy
        Me.cbo_Operacoes.MenuAppearance.AppearanceMenu.Normal.Options.UseBackColor = True
        Me.cbo_Operacoes.MenuAppearance.AppearanceMenu.Normal.Options.UseBorderColor = True
        Me.cbo_Operacoes.MenuAppearance.AppearanceMenu.Normal.Options.UseForeColor = True
        Me.cbo_Operacoes.MenuAppearance.SideStrip.BackColor = System.Drawing.Color.FromArgb(CType(CType(125, Byte), Integer), CType(CType(165, Byte), Integer), CType(CType(224, Byte), Integer))
        Me.cbo_Operacoes.MenuAppearance.SideStrip.BackColor2 = System.Drawing.Color.FromArgb(CType(CType(203, Byte), Integer), CType(CType(225, Byte), Integer), CType(CType(252, Byte), Integer))
        Me.cbo_Operacoes.MenuAppearance.SideStrip.BorderColor = System.Drawing.Color.FromArgb(CType(CType(166, Byte), Integer), CType(CType(198, Byte), Integer), CType(CType(239, Byte), Integer))
        Me.cbo_Operacoes.MenuAppearance.SideStrip.ForeColor = System.Drawing.Color.Navy
        Me.cbo_Operacoes.MenuAppearance.SideStrip.GradientMode = System.Drawing.Drawing2D.LinearGradientMode.Vertical
        Me.cbo_Operacoes.MenuAppearance.SideStrip.Options.UseBackColor = True
        Me.cbo_Operacoes.MenuAppearance.SideStrip.Options.UseBorderColor = True
        Me.cbo_Operacoes.MenuAppearance.SideStrip.Options.UseForeColor = True
        Me.cbo_Operacoes.Name = "cbo_Operacoes"
        Me.cbo_Operacoes.PaintStyle = DevExpress.XtraBars.BarItemPaintStyle.CaptionGlyph
        '
        'BarDockControl5
        '
        Me.BarDockControl5.CausesValidation = False
        Me.BarDockControl5.Dock = System.Windows.Forms.DockStyle.Right
        Me.BarDockControl5.Location = New System.Drawing.Point(578, 37)
        Me.BarDockControl5.Size = New System.Drawing.Size(0, 595)
        '
        'BarDockControl1
        '
        Me.BarDockControl1.CausesValidation = False
        Me.BarDockControl1.Dock = System.Windows.Forms.DockStyle.Left
        Me.BarDockControl1.Location = New System.Drawing.Point(3, 17)
        Me.BarDockControl1.Size = New System.Drawing.Size(0, 532)
        '
        'BarDockControl6
        '
        Me.BarDockControl6.CausesValidation = False
        Me.BarDockControl6.Dock = System.Windows.Forms.DockStyle.Right
        Me.BarDockControl6.Location = New System.Drawing.Point(541, 17)
        Me.BarDockControl6.Size = New System.Drawing.Size(0, 532)
        '
        'BarDockControl7
        '
        Me.BarDockControl7.CausesValidation = False
        Me.BarDockControl7.Dock = System.Windows.Forms.DockStyle.Bottom
        Me.BarDockControl7.Location = New System.Drawing.Point(3, 549)
        Me.BarDockControl7.Size = New System.Drawing.Size(538, 0)
        '
        'BarDockControl8
        '
        Me.BarDockControl8.CausesValidation = False
        Me.BarDockControl8.Dock = System.Windows.Forms.DockStyle.Top
        Me.BarDockControl8.Location = New System.Drawing.Point(3, 17)
        Me.BarDockControl8.Size = New System.Drawing.Size(538, 0)
        '
        'BarDockControl9
        '
        Me.BarDockControl9.CausesValidation = False
        Me.BarDockControl9.Dock = System.Windows.Forms.DockStyle.Right
        Me.BarDockControl9.Location = New System.Drawing.Point(0, 0)
        Me.BarDockControl9.Size = New System.Drawing.Size(0, 0)
        '
        'barDockControlLeft
        '
        Me.barDockControlLeft.CausesValidation = False
        Me.barDockControlLeft.Dock = System.Windows.Forms.DockStyle.Left
        Me.barDockControlLeft.Location = New System.Drawing.Point(0, 0)
        Me.barDockControlLeft.Size = New System.Drawing.Size(0, 0)
        '
        'BarDockControl10
        '
        Me.BarDockControl10.CausesValidation = False
        Me.BarDockControl10.Dock = System.Windows.Forms.DockStyle.Right
        Me.BarDockControl10.Location = New System.Drawing.Point(0, 0)
        Me.BarDockControl10.Size = New System.Drawing.Size(0, 0)
        '
        'barDockControlBottom
        '
        Me.barDockControlBottom.CausesValidation = False
        Me.barDockControlBottom.Dock = System.Windows.Forms.DockStyle.Bottom
        Me.barDockControlBottom.Location = New System.Drawing.Point(0, 0)
        Me.barDockControlBottom.Size = New System.Drawing.Size(0, 0)
        '
        'BarDockControl11
        '
        Me.BarDockControl11.CausesValidation = False
        Me.BarDockControl11.Dock = System.Windows.Forms.DockStyle.Left
        Me.BarDockControl11.Location = New System.Drawing.Point(0, 0)
        Me.BarDockControl11.Size = New System.Drawing.Size(0, 0)
        '
        'BarDockControl12
        '
        Me.BarDockControl12.CausesValidation = False
        Me.BarDockControl12.Dock = System.Windows.Forms.DockStyle.Right
        Me.BarDockControl12.Location = New System.Drawing.Point(0, 0)
        Me.BarDockControl12.Size = New System.Drawing.Size(0, 0)
        '
        'barDockControlTop
        '
        Me.barDockControlTop.CausesValidation = False
        Me.barDockControlTop.Dock = System.Windows.Forms.DockStyle.Top
        Me.barDockControlTop.Location = New System.Drawing.Point(0, 0)
        Me.barDockControlTop.Size = New System.Drawing.Size(0, 0)
        '
        'BarDockControl13
        '
        Me.BarDockControl13.CausesValidation = False
        Me.BarDockControl13.Dock = System.Windows.Forms.DockStyle.Bottom
        Me.BarDockControl13.Location = New System.Drawing.Point(0, 0)
        Me.BarDockControl13.Size = New System.Drawing.Size(0, 0)
        '
        'BarDockControl14
        '
        Me.BarDockControl14.CausesValidation = False
        Me.BarDockControl14.Dock = System.Windows.Forms.DockStyle.Left
        Me.BarDockControl14.Location = New System.Drawing.Point(0, 0)
        Me.BarDockControl14.Size = New System.Drawing.Size(0, 0)
        '
        'BarDockControl15
        '
        Me.BarDockControl15.CausesValidation = False
        Me.BarDockControl15.Dock = System.Windows.Forms.DockStyle.Right
        Me.BarDockControl15.Location = New System.Drawing.Point(0, 0)
        Me.BarDockControl15.Size = New System.Drawing.Size(0, 0)
        '
        'BarDockControl4
        '
        Me.BarDockControl4.CausesValidation = False
        Me.BarDockControl4.Dock = System.Windows.Forms.DockStyle.Left
        Me.BarDockControl4.Location = New System.Drawing.Point(0, 0)
        Me.BarDockControl4.Size = New System.Drawing.Size(0, 632)
        '
        'BarDockControl2
        '
        Me.BarDockControl2.CausesValidation = False
        Me.BarDockControl2.Dock = System.Windows.Forms.DockStyle.Right
        Me.BarDockControl2.Location = New System.Drawing.Point(578, 0)
        Me.BarDockControl2.Size = New System.Drawing.Size(0, 632)
        '
        'BarDockControl3
        '
        Me.BarDockControl3.CausesValidation = False
        Me.BarDockControl3.Dock = System.Windows.Forms.DockStyle.Bottom
        Me.BarDockControl3.Location = New System.Drawing.Point(0, 632)
        Me.BarDockControl3.Size = New System.Drawing.Size(578, 0)
        '
        'BarDockControl16
        '
        Me.BarDockControl16.CausesValidation = False
        Me.BarDockControl16.Dock = System.Windows.Forms.DockStyle.Top
        Me.BarDockControl16.Location = New System.Drawing.Point(0, 0)
        Me.BarDockControl16.Size = New System.Drawing.Size(578, 0)
        '
        'barDockControlRight
        '
        Me.barDockControlRight.CausesValidation = False
        Me.barDockControlRight.Dock = System.Windows.Forms.DockStyle.Right
        Me.barDockControlRight.Location = New System.Drawing.Point(0, 0)
        Me.barDockControlRight.Size = New System.Drawing.Size(0, 0)
        '
        'BarDockControl17
        '
        Me.BarDockControl17.CausesValidation = False
        Me.BarDockControl17.Dock = System.Windows.Forms.DockStyle.Left
        Me.BarDockControl17.Location = New System.Drawing.Point(0, 0)
        Me.BarDockControl17.Size = New System.Drawing.Size(0, 0)
        '
        'BarDockControl18
        '
        Me.BarDockControl18.CausesValidation = False
        Me.BarDockControl18.Dock = System.Windows.Forms.DockStyle.Right
        Me.BarDockControl18.Location = New System.Drawing.Point(0, 0)
        Me.BarDockControl18.Size = New System.Drawing.Size(0, 0)
        '
        'BarDockControl19
        '
        Me.BarDockControl19.CausesValidation = False
        Me.BarDockControl19.Dock = System.Windows.Forms.DockStyle.Bottom
        Me.BarDockControl19.Location = New System.Drawing.Point(0, 0)
        Me.BarDockControl19.Size = New System.Drawing.Size(0, 0)
        '
        'BarDockControl20
        '
        Me.BarDockControl20.CausesValidation = False
        Me.BarDockControl20.Dock = System.Windows.Forms.DockStyle.Left
        Me.BarDockControl20.Location = New System.Drawing.Point(0, 0)
        Me.BarDockControl20.Size = New System.Drawing.Size(0, 0)
        '
        'BarDockControl21
        '
        Me.BarDockControl21.CausesValidation = False
        Me.BarDockControl21.Dock = System.Windows.Forms.DockStyle.Right
        Me.BarDockControl21.Location = New System.Drawing.Point(0, 0)
        Me.BarDockControl21.Size = New System.Drawing.Size(0, 0)
        '
        'BarDockControl22
        '
        Me.BarDockControl22.CausesValidation = False
        Me.BarDockControl22.Dock = System.Windows.Forms.DockStyle.Top
        Me.BarDockControl22.Location = New System.Drawing.Point(0, 0)
        Me.BarDockControl22.Size = New System.Drawing.Size(0, 0)
        '
        'BarDockControl23
        '
        Me.BarDockControl23.CausesValidation = False
        Me.BarDockControl23.Dock = System.Windows.Forms.DockStyle.Bottom
        Me.BarDockControl23.Location = New System.Drawing.Point(0, 0)
        Me.BarDockControl23.Size = New System.Drawing.Size(0, 0)
        '
        'BarDockControl24
        '
        Me.BarDockControl24.CausesValidation = False
        Me.BarDockControl24.Dock = System.Windows.Forms.DockStyle.Left
        Me.BarDockControl24.Location = New System.Drawing.Point(0, 0)
        Me.BarDockControl24.Size = New System.Drawing.Size(0, 0)
        '
        'BarDockControl25
        '
        Me.BarDockControl25.CausesValidation = False
        Me.BarDockControl25.Dock = System.Windows.Forms.DockStyle.Right
        Me.BarDockControl25.Location = New System.Drawing.Point(0, 0)
        Me.BarDockControl25.Size = New System.Drawing.Size(0, 0)
        '
        'BarDockControl29
        '
        Me.BarDockControl29.CausesValidation = False
        Me.BarDockControl29.Dock = System.Windows.Forms.DockStyle.Right
        Me.BarDockControl29.Location = New System.Drawing.Point(578, 37)
        Me.BarDockControl29.Size = New System.Drawing.Size(0, 595)
        '
        'barMenu
        '
        Me.barMenu.BarAppearance.Normal.BackColor = System.Drawing.Color.FromArgb(CType(CType(125, Byte), Integer), CType(CType(165, Byte), Integer), CType(CType(224, Byte), Integer))
        Me.barMenu.BarAppearance.Normal.BackColor2 = System.Drawing.Color.FromArgb(CType(CType(203, Byte), Integer), CType(CType(225, Byte), Integer), CType(CType(252, Byte), Integer))
        Me.barMenu.BarAppearance.Normal.BorderColor = System.Drawing.Color.FromArgb(CType(CType(166, Byte), Integer), CType(CType(198, Byte), Integer), CType(CType(239, Byte), Integer))
        Me.barMenu.BarAppearance.Normal.ForeColor = System.Drawing.Color.Navy
        Me.barMenu.BarAppearance.Normal.GradientMode = System.Drawing.Drawing2D.LinearGradientMode.Vertical
        Me.barMenu.BarAppearance.Normal.Options.UseBackColor = True
        Me.barMenu.BarAppearance.Normal.Options.UseBorderColor = True
        Me.barMenu.BarAppearance.Normal.Options.UseForeColor = True
        Me.barMenu.BarItemHorzIndent = 8
        Me.barMenu.BarItemVertIndent = 1
        Me.barMenu.BarName = "Tools"
        Me.barMenu.CanDockStyle = DevExpress.XtraBars.BarCanDockStyle.Top
        Me.barMenu.DockCol = 0
        Me.barMenu.DockRow = 0
        Me.barMenu.DockStyle = DevExpress.XtraBars.BarDockStyle.Top
        Me.barMenu.LinksPersistInfo.AddRange(New DevExpress.XtraBars.LinkPersistInfo() {New DevExpress.XtraBars.LinkPersistInfo(Me.cboOperacoes, True), New DevExpress.XtraBars.LinkPersistInfo(Me.btnFim)})
        Me.barMenu.OptionsBar.AllowQuickCustomization = False
        Me.barMenu.OptionsBar.DrawDragBorder = False
        Me.barMenu.OptionsBar.MultiLine = True
        Me.barMenu.OptionsBar.UseWholeRow = True
        Me.barMenu.Text = "Tools"
        '
        'cboOperacoes
        '
        Me.cboOperacoes.Caption = "Operações"
        Me.cboOperacoes.Id = 0
        Me.cboOperacoes.ImageIndex = 0
        Me.cboOperacoes.ItemAppearance.Disabled.BackColor = System.Drawing.Color.RosyBrown
        Me.cboOperacoes.ItemAppearance.Disabled.BorderColor = System.Drawing.Color.RosyBrown
        Me.cboOperacoes.ItemAppearance.Disabled.ForeColor = System.Drawing.Color.RosyBrown
        Me.cboOperacoes.ItemAppearance.Disabled.Options.UseBackColor = True
        Me.cboOperacoes.ItemAppearance.Disabled.Options.UseBorderColor = True
        Me.cboOperacoes.ItemAppearance.Disabled.Options.UseForeColor = True
        Me.cboOperacoes.ItemAppearance.Hovered.BackColor = System.Drawing.Color.RosyBrown
        Me.cboOperacoes.ItemAppearance.Hovered.BorderColor = System.Drawing.Color.RosyBrown
        Me.cboOperacoes.ItemAppearance.Hovered.Options.UseBackColor = True
        Me.cboOperacoes.ItemAppearance.Hovered.Options.UseBorderColor = True
        Me.cboOperacoes.ItemAppearance.Normal.BorderColor = System.Drawing.Color.Lime
        Me.cboOperacoes.ItemAppearance.Normal.Options.UseBorderColor = True
        Me.cboOperacoes.ItemAppearance.Pressed.BackColor = System.Drawing.Color.RosyBrown
        Me.cboOperacoes.ItemAppearance.Pressed.BorderColor = System.Drawing.Color.RosyBrown
        Me.cboOperacoes.ItemAppearance.Pressed.Options.UseBackColor = True
        Me.cboOperacoes.ItemAppearance.Pressed.Options.UseBorderColor = True
        Me.cboOperacoes.ItemInMenuAppearance.Disabled.BackColor = System.Drawing.Color.RoyalBlue
        Me.cboOperacoes.ItemInMenuAppearance.Disabled.BorderColor = System.Drawing.Color.RoyalBlue
        Me.cboOperacoes.ItemInMenuAppearance.Disabled.ForeColor = System.Drawing.Color.RoyalBlue
        Me.cboOperacoes.ItemInMenuAppearance.Disabled.Options.UseBackColor = True
        Me.cboOperacoes.ItemInMenuAppearance.Disabled.Options.UseBorderColor = True
        Me.cboOperacoes.ItemInMenuAppearance.Disabled.Options.UseForeColor = True
        Me.cboOperacoes.ItemInMenuAppearance.Hovered.BackColor = System.Drawing.Color.RoyalBlue
        Me.cboOperacoes.ItemInMenuAppearance.Hovered.BorderColor = System.Drawing.Color.RoyalBlue
        Me.cboOperacoes.ItemInMenuAppearance.Hovered.ForeColor = System.Drawing.Color.RoyalBlue
        Me.cboOperacoes.ItemInMenuAppearance.Hovered.Options.UseBackColor = True
        Me.cboOperacoes.ItemInMenuAppearance.Hovered.Options.UseBorderColor = True
        Me.cboOperacoes.ItemInMenuAppearance.Hovered.Options.UseForeColor = True
        Me.cboOperacoes.ItemInMenuAppearance.Normal.BackColor = System.Drawing.Color.FromArgb(CType(CType(192, Byte), Integer), CType(CType(0, Byte), Integer), CType(CType(192, Byte), Integer))
        Me.cboOperacoes.ItemInMenuAppearance.Normal.BorderColor = System.Drawing.Color.FromArgb(CType(CType(255, Byte), Integer), CType(CType(255, Byte), Integer), CType(CType(192, Byte), Integer))
        Me.cboOperacoes.ItemInMenuAppearance.Normal.ForeColor = System.Drawing.Color.RoyalBlue
        Me.cboOperacoes.ItemInMenuAppearance.Normal.Options.UseBackColor = True
        Me.cboOperacoes.ItemInMenuAppearance.Normal.Options.UseBorderColor = True
        Me.cboOperacoes.ItemInMenuAppearance.Normal.Options.UseForeColor = True
        Me.cboOperacoes.ItemInMenuAppearance.Pressed.BackColor = System.Drawing.Color.RoyalBlue
        Me.cboOperacoes.ItemInMenuAppearance.Pressed.BorderColor = System.Drawing.Color.RoyalBlue
        Me.cboOperacoes.ItemInMenuAppearance.Pressed.Options.UseBackColor = True
        Me.cboOperacoes.ItemInMenuAppearance.Pressed.Options.UseBorderColor = True
        Me.cboOperacoes.LargeImageIndex = 0
        Me.cboOperacoes.LinksPersistInfo.AddRange(New DevExpress.XtraBars.LinkPersistInfo() {New DevExpress.XtraBars.LinkPersistInfo(Me.btnSolucao)})
        Me.cboOperacoes.MenuAppearance.AppearanceMenu.Normal.BackColor = System.Drawing.Color.FromArgb(CType(CType(125, Byte), Integer), CType(CType(165, Byte), Integer), CType(CType(224, Byte), Integer))
        Me.cboOperacoes.MenuAppearance.AppearanceMenu.Normal.BackColor2 = System.Drawing.Color.FromArgb(CType(CType(203, Byte), Integer), CType(CType(225, Byte), Integer), CType(CType(252, Byte), Integer))
        Me.cboOperacoes.MenuAppearance.AppearanceMenu.Normal.BorderColor = System.Drawing.Color.FromArgb(CType(CType(166, Byte), Integer), CType(CType(198, Byte), Integer), CType(CType(239, Byte), Integer))
        Me.cboOperacoes.MenuAppearance.AppearanceMenu.Normal.ForeColor = System.Drawing.Color.Navy
        Me.cboOperacoes.MenuAppearance.AppearanceMenu.Normal.Options.UseForeColor = True
        Me.cboOperacoes.MenuAppearance.SideStrip.BackColor = System.Drawing.Color.FromArgb(CType(CType(125, Byte), Integer), CType(CType(165, Byte), Integer), CType(CType(224, Byte), Integer))
        Me.cboOperacoes.MenuAppearance.SideStrip.BackColor2 = System.Drawing.Color.FromArgb(CType(CType(203, Byte), Integer), CType(CType(225, Byte), Integer), CType(CType(252, Byte), Integer))
        Me.cboOperacoes.MenuAppearance.SideStrip.BorderColor = System.Drawing.Color.FromArgb(CType(CType(166, Byte), Integer), CType(CType(198, Byte), Integer), CType(CType(239, Byte), Integer))
        Me.cboOperacoes.MenuAppearance.SideStrip.ForeColor = System.Drawing.Color.Navy
        Me.cboOperacoes.MenuAppearance.SideStrip.GradientMode = System.Drawing.Drawing2D.LinearGradientMode.Vertical
        Me.cboOperacoes.MenuAppearance.SideStrip.Options.UseForeColor = True
        Me.cboOperacoes.Name = "cboOperacoes"
        Me.cboOperacoes.PaintStyle = DevExpress.XtraBars.BarItemPaintStyle.CaptionGlyph
        '
        'btnSolucao
        '
        Me.btnSolucao.Caption = "Solucao"
        Me.btnSolucao.Id = 26
        Me.btnSolucao.ItemShortcut = New DevExpress.XtraBars.BarShortcut(System.Windows.Forms.Keys.F2)
        Me.btnSolucao.Name = "btnSolucao"
        '
        'btnFim
        '
        Me.btnFim.Alignment = DevExpress.XtraBars.BarItemLinkAlignment.Right
        Me.btnFim.Caption = "&Fim"
        Me.btnFim.Id = 27
        Me.btnFim.ImageIndex = 1
        Me.btnFim.Name = "btnFim"
        Me.btnFim.PaintStyle = DevExpress.XtraBars.BarItemPaintStyle.CaptionGlyph
        '
        'dlfMenu
        '
        Me.dlfMenu.LookAndFeel.SkinName = "FcamaraMisterChefSkindefault"
        '
        'bmrMenu
        '
        Me.bmrMenu.AllowShowToolbarsPopup = False
        Me.bmrMenu.Bars.AddRange(New DevExpress.XtraBars.Bar() {Me.barMenu})
        Me.bmrMenu.DockControls.Add(Me.BarDockControl26)
        Me.bmrMenu.DockControls.Add(Me.BarDockControl27)
        Me.bmrMenu.DockControls.Add(Me.BarDockControl28)
        Me.bmrMenu.DockControls.Add(Me.BarDockControl30)
        Me.bmrMenu.Form = Me
        Me.bmrMenu.Images = Me.imlMenu
        Me.bmrMenu.Items.AddRange(New DevExpress.XtraBars.BarItem() {Me.cboOperacoes, Me.btnSolucao, Me.btnFim})
        Me.bmrMenu.LargeImages = Me.imlMenu
        Me.bmrMenu.MaxItemId = 28
        '
        'BarDockControl26
        '
        Me.BarDockControl26.CausesValidation = False
        Me.BarDockControl26.Dock = System.Windows.Forms.DockStyle.Top
        Me.BarDockControl26.Location = New System.Drawing.Point(0, 0)
        Me.BarDockControl26.Size = New System.Drawing.Size(578, 37)
        '
        'BarDockControl27
        '
        Me.BarDockControl27.CausesValidation = False
        Me.BarDockControl27.Dock = System.Windows.Forms.DockStyle.Bottom
        Me.BarDockControl27.Location = New System.Drawing.Point(0, 632)
        Me.BarDockControl27.Size = New System.Drawing.Size(578, 0)
        '
        'BarDockControl28
        '
        Me.BarDockControl28.CausesValidation = False
        Me.BarDockControl28.Dock = System.Windows.Forms.DockStyle.Left
        Me.BarDockControl28.Location = New System.Drawing.Point(0, 37)
        Me.BarDockControl28.Size = New System.Drawing.Size(0, 595)
        '
        'BarDockControl30
        '
        Me.BarDockControl30.CausesValidation = False
        Me.BarDockControl30.Dock = System.Windows.Forms.DockStyle.Right
        Me.BarDockControl30.Location = New System.Drawing.Point(578, 37)
        Me.BarDockControl30.Size = New System.Drawing.Size(0, 595)
        '
        'imlMenu
        '
        Me.imlMenu.ImageStream = CType(resources.GetObject("imlMenu.ImageStream"), System.Windows.Forms.ImageListStreamer)
        Me.imlMenu.TransparentColor = System.Drawing.Color.Transparent
        Me.imlMenu.Images.SetKeyName(0, "82.bmp")
        Me.imlMenu.Images.SetKeyName(1, "79.bmp")
        '
        'Appearance
        '
        Me.Appearance.BackColor = System.Drawing.Color.FromArgb(CType(CType(166, Byte), Integer), CType(CType(198, Byte), Integer), CType(CType(239, Byte), Integer))
        Me.Appearance.Options.UseBackColor = True
        Me.AutoScaleBaseSize = New System.Drawing.Size(5, 14)
        Me.ClientSize = New System.Drawing.Size(578, 632)
        Me.ControlBox = False
        Me.Controls.Add(Me.txtAvaliado)
        Me.Controls.Add(Me.Panel1)
        Me.Controls.Add(Me.txtVersaoAtendimento)
        Me.Controls.Add(Me.BarDockControl5)
        Me.Controls.Add(Me.txtRevenda)
        Me.Controls.Add(Me.BarDockControl29)
        Me.Controls.Add(Me.txtCliente)
        Me.Controls.Add(Me.BarDockControl28)
        Me.Controls.Add(Me.BarDockControl30)
        Me.Controls.Add(Me.BarDockControl27)
        Me.Controls.Add(Me.BarDockControl26)
        Me.FormBorderStyle = System.Windows.Forms.FormBorderStyle.FixedSingle
        Me.KeyPreview = True
        Me.MaximizeBox = False
        Me.MinimizeBox = False
        Me.Name = "FRM_Atendimento_Suporte_Soluciona"
        Me.StartPosition = System.Windows.Forms.FormStartPosition.CenterScreen
        Me.Text = ":: Atendimento - Solucao ::"
        Me.Panel1.ResumeLayout(False)
        Me.GroupBox1.ResumeLayout(False)
        Me.GroupBox1.PerformLayout()
        Me.GroupBox2.ResumeLayout(False)
        Me.GroupBox3.ResumeLayout(False)
        CType(Me.chkAbandonado.Properties, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.bmrMenu, System.ComponentModel.ISupportInitialize).EndInit()
        Me.ResumeLayout(False)

    End Sub
    Friend WithEvents cbo_Operacoes As DevExpress.XtraBars.BarSubItem
    Friend WithEvents BarDockControl5 As DevExpress.XtraBars.BarDockControl
    Friend WithEvents BarDockControl1 As DevExpress.XtraBars.BarDockControl
    Friend WithEvents BarDockControl6 As DevExpress.XtraBars.BarDockControl
    Friend WithEvents BarDockControl7 As DevExpress.XtraBars.BarDockControl
    Friend WithEvents BarDockControl8 As DevExpress.XtraBars.BarDockControl
    Friend WithEvents BarDockControl9 As DevExpress.XtraBars.BarDockControl
    Friend WithEvents barDockControlLeft As DevExpress.XtraBars.BarDockControl
    Friend WithEvents BarDockControl10 As DevExpress.XtraBars.BarDockControl
    Friend WithEvents barDockControlBottom As DevExpress.XtraBars.BarDockControl
    Friend WithEvents BarDockControl11 As DevExpress.XtraBars.BarDockControl
    Friend WithEvents BarDockControl12 As DevExpress.XtraBars.BarDockControl
    Friend WithEvents barDockControlTop As DevExpress.XtraBars.BarDockControl
    Friend WithEvents BarDockControl13 As DevExpress.XtraBars.BarDockControl
    Friend WithEvents BarDockControl14 As DevExpress.XtraBars.BarDockControl
    Friend WithEvents BarDockControl15 As DevExpress.XtraBars.BarDockControl
    Friend WithEvents BarDockControl4 As DevExpress.XtraBars.BarDockControl
    Friend WithEvents BarDockControl2 As DevExpress.XtraBars.BarDockControl
    Friend WithEvents BarDockControl3 As DevExpress.XtraBars.BarDockControl
    Friend WithEvents BarDockControl16 As DevExpress.XtraBars.BarDockControl
    Friend WithEvents barDockControlRight As DevExpress.XtraBars.BarDockControl
    Friend WithEvents BarDockControl17 As DevExpress.XtraBars.BarDockControl
    Friend WithEvents BarDockControl18 As DevExpress.XtraBars.BarDockControl
    Friend WithEvents BarDockControl19 As DevExpress.XtraBars.BarDockControl
    Friend WithEvents BarDockControl20 As DevExpress.XtraBars.BarDockControl
    Friend WithEvents BarDockControl21 As DevExpress.XtraBars.BarDockControl
    Friend WithEvents BarDockControl22 As DevExpress.XtraBars.BarDockControl
    Friend WithEvents BarDockControl23 As DevExpress.XtraBars.BarDockControl
    Friend WithEvents BarDockControl24 As DevExpress.XtraBars.BarDockControl
    Friend WithEvents BarDockControl25 As DevExpress.XtraBars.BarDockControl
    Friend WithEvents BarDockControl29 As DevExpress.XtraBars.BarDockControl
    Friend WithEvents barMenu As DevExpress.XtraBars.Bar
    Friend WithEvents cboOperacoes As DevExpress.XtraBars.BarSubItem
    Friend WithEvents btnSolucao As DevExpress.XtraBars.BarButtonItem
    Friend WithEvents dlfMenu As DevExpress.LookAndFeel.DefaultLookAndFeel
    Friend WithEvents bmrMenu As DevExpress.XtraBars.BarManager
    Friend WithEvents BarDockControl26 As DevExpress.XtraBars.BarDockControl
    Friend WithEvents BarDockControl27 As DevExpress.XtraBars.BarDockControl
    Friend WithEvents BarDockControl28 As DevExpress.XtraBars.BarDockControl
    Friend WithEvents BarDockControl30 As DevExpress.XtraBars.BarDockControl
    Friend WithEvents imlMenu As System.Windows.Forms.ImageList
    Friend WithEvents btnFim As DevExpress.XtraBars.BarButtonItem
    Friend WithEvents Panel1 As System.Windows.Forms.Panel
    Friend WithEvents lblRelease As System.Windows.Forms.Label
    Friend WithEvents lblVersao As System.Windows.Forms.Label
    Friend WithEvents txtCodigoAtendimento As System.Windows.Forms.Label
    Friend WithEvents lblCodigoAtendimento As System.Windows.Forms.Label
    Friend WithEvents lblTipoSolucao As System.Windows.Forms.Label
    Friend WithEvents chkAbandonado As DevExpress.XtraEditors.CheckEdit
    Friend WithEvents lblQuemResolveu As System.Windows.Forms.Label
    Friend WithEvents lblSolucao As System.Windows.Forms.Label
    Friend WithEvents txtDataAtendimento As System.Windows.Forms.Label
    Friend WithEvents lblDataAtendimento As System.Windows.Forms.Label
    Friend WithEvents cbTipoSolucao As Stimulsoft.Controls.StiComboBox
    Friend WithEvents cbQuemResolveu As Stimulsoft.Controls.StiComboBox
    Friend WithEvents Label3 As System.Windows.Forms.Label
    Friend WithEvents GroupBox1 As System.Windows.Forms.GroupBox
    Friend WithEvents Label2 As System.Windows.Forms.Label
    Friend WithEvents GroupBox3 As System.Windows.Forms.GroupBox
    Friend WithEvents txtSolucao As System.Windows.Forms.RichTextBox
    Friend WithEvents txtRevenda As System.Windows.Forms.Label
    Friend WithEvents txtCliente As System.Windows.Forms.Label
    Friend WithEvents txtVersaoAtendimento As System.Windows.Forms.Label
    Friend WithEvents txtDataSolucao As System.Windows.Forms.Label
    Friend WithEvents GroupBox2 As System.Windows.Forms.GroupBox
    Friend WithEvents txtProblema As System.Windows.Forms.RichTextBox
    Friend WithEvents txtAvaliado As System.Windows.Forms.Label
    Friend WithEvents lblMutante As System.Windows.Forms.Label
    Friend WithEvents cbAvaliacao As Stimulsoft.Controls.StiComboBox
    Friend WithEvents txtEmail As Controles.TextoNumerico
    Friend WithEvents txtRelease As Controles.TextoNumerico
    Friend WithEvents txtVersao As Controles.TextoNumerico
End Class
