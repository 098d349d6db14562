<Global.Microsoft.VisualBasic.CompilerServices.DesignerGenerated()> _
Partial Class FRM_Cadastro_ClientesEnderecos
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

    Friend WithEvents lblOperador As System.Windows.Forms.Label
    Friend WithEvents panelDataGrid As System.Windows.Forms.Panel
    Friend WithEvents gridControlEnderecos As DevExpress.XtraGrid.GridControl
    Friend WithEvents gridViewEnderecos As DevExpress.XtraGrid.Views.Grid.GridView
    Friend WithEvents txtOperador As System.Windows.Forms.Label
    Friend WithEvents txtDataAtualizacao As System.Windows.Forms.Label
    Friend WithEvents lblDataAtualizacao As System.Windows.Forms.Label
    Friend WithEvents GroupBox1 As System.Windows.Forms.GroupBox
    Friend WithEvents txtIdentificacao As Controles.TextoNumerico
    Friend WithEvents lblIdentificacao As System.Windows.Forms.Label
    'NOTE: O procedimento a seguir é exigido pelo Windows Form Designer
    'Pode ser modificado usando o Windows Form Designer.  
    'Não o modifique usando o editor de códigos.
    <System.Diagnostics.DebuggerStepThrough()> _
    Private Sub InitializeComponent()
        Me.components = New System.ComponentModel.Container
        Dim resources As System.ComponentModel.ComponentResourceManager = New System.ComponentModel.ComponentResourceManager(GetType(FRM_Cadastro_ClientesEnderecos))
        Me.txtOperador = New System.Windows.Forms.Label
        Me.lblOperador = New System.Windows.Forms.Label
        Me.txtIdentificacao = New Controles.TextoNumerico
        Me.lblIdentificacao = New System.Windows.Forms.Label
        Me.panelDataGrid = New System.Windows.Forms.Panel
        Me.GroupBox1 = New System.Windows.Forms.GroupBox
        Me.lblRestricao = New System.Windows.Forms.Label
        Me.lblRegiao = New System.Windows.Forms.Label
        Me.cboRegiao = New Stimulsoft.Controls.StiComboBox
        Me.txtCEP = New Controles.TextoNumerico
        Me.lblCEP = New System.Windows.Forms.Label
        Me.txtBairro = New Controles.TextoNumerico
        Me.lblBairro = New System.Windows.Forms.Label
        Me.lblCidade = New System.Windows.Forms.Label
        Me.cboCidade = New Stimulsoft.Controls.StiComboBox
        Me.lblUF = New System.Windows.Forms.Label
        Me.cboUF = New Stimulsoft.Controls.StiComboBox
        Me.txtComplemento = New Controles.TextoNumerico
        Me.lblComplemento = New System.Windows.Forms.Label
        Me.txtNumero = New Controles.TextoNumerico
        Me.lblNumero = New System.Windows.Forms.Label
        Me.txtEndereco = New Controles.TextoNumerico
        Me.lblEndereco = New System.Windows.Forms.Label
        Me.txtDataAtualizacao = New System.Windows.Forms.Label
        Me.lblDataAtualizacao = New System.Windows.Forms.Label
        Me.gridControlEnderecos = New DevExpress.XtraGrid.GridControl
        Me.gridViewEnderecos = New DevExpress.XtraGrid.Views.Grid.GridView
        Me.ColObjectId = New DevExpress.XtraGrid.Columns.GridColumn
        Me.ColIdentificacao = New DevExpress.XtraGrid.Columns.GridColumn
        Me.ColEndereco = New DevExpress.XtraGrid.Columns.GridColumn
        Me.ColNumero = New DevExpress.XtraGrid.Columns.GridColumn
        Me.ColBairro = New DevExpress.XtraGrid.Columns.GridColumn
        Me.ColUF = New DevExpress.XtraGrid.Columns.GridColumn
        Me.ColCidade = New DevExpress.XtraGrid.Columns.GridColumn
        Me.ColCEP = New DevExpress.XtraGrid.Columns.GridColumn
        Me.ColCodigoCidadeIbge = New DevExpress.XtraGrid.Columns.GridColumn
        Me.ColCodigoUfIbge = New DevExpress.XtraGrid.Columns.GridColumn
        Me.ColComplemento = New DevExpress.XtraGrid.Columns.GridColumn
        Me.ColNomeRegiao = New DevExpress.XtraGrid.Columns.GridColumn
        Me.ColCodigoRegiao = New DevExpress.XtraGrid.Columns.GridColumn
        Me.ColDataAtualizacao = New DevExpress.XtraGrid.Columns.GridColumn
        Me.ColOperador = New DevExpress.XtraGrid.Columns.GridColumn
        Me.ColAtivo = New DevExpress.XtraGrid.Columns.GridColumn
        Me.ColPrincipal = New DevExpress.XtraGrid.Columns.GridColumn
        Me.imlMenu = New System.Windows.Forms.ImageList(Me.components)
        Me.bmrMenu = New DevExpress.XtraBars.BarManager(Me.components)
        Me.barMenu = New DevExpress.XtraBars.Bar
        Me.cboMenuOperacoes = New DevExpress.XtraBars.BarSubItem
        Me.btnMenuNovo = New DevExpress.XtraBars.BarButtonItem
        Me.btnMenuCancelar = New DevExpress.XtraBars.BarButtonItem
        Me.btnMenuGravar = New DevExpress.XtraBars.BarButtonItem
        Me.btnMenuAtivarDesativar = New DevExpress.XtraBars.BarButtonItem
        Me.btnFim = New DevExpress.XtraBars.BarButtonItem
        Me.barDockControlTop = New DevExpress.XtraBars.BarDockControl
        Me.barDockControlBottom = New DevExpress.XtraBars.BarDockControl
        Me.barDockControlLeft = New DevExpress.XtraBars.BarDockControl
        Me.barDockControlRight = New DevExpress.XtraBars.BarDockControl
        Me.dlfMenu = New DevExpress.LookAndFeel.DefaultLookAndFeel(Me.components)
        Me.lblRodaPe = New DevExpress.XtraEditors.LabelControl
        Me.panelDataGrid.SuspendLayout()
        Me.GroupBox1.SuspendLayout()
        CType(Me.gridControlEnderecos, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.gridViewEnderecos, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.bmrMenu, System.ComponentModel.ISupportInitialize).BeginInit()
        Me.SuspendLayout()
        '
        'txtOperador
        '
        Me.txtOperador.Font = New System.Drawing.Font("Microsoft Sans Serif", 8.25!, System.Drawing.FontStyle.Bold, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.txtOperador.ForeColor = System.Drawing.Color.Navy
        Me.txtOperador.Location = New System.Drawing.Point(72, 17)
        Me.txtOperador.Name = "txtOperador"
        Me.txtOperador.Size = New System.Drawing.Size(168, 12)
        Me.txtOperador.TabIndex = 215
        Me.txtOperador.Text = "JOAO EXEMPLO"
        Me.txtOperador.TextAlign = System.Drawing.ContentAlignment.MiddleLeft
        '
        'lblOperador
        '
        Me.lblOperador.Font = New System.Drawing.Font("Arial", 8.25!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.lblOperador.ForeColor = System.Drawing.SystemColors.ControlText
        Me.lblOperador.Location = New System.Drawing.Point(16, 17)
        Me.lblOperador.Name = "lblOperador"
        Me.lblOperador.Size = New System.Drawing.Size(104, 14)
        Me.lblOperador.TabIndex = 213
        Me.lblOperador.Text = "Operador:"
        Me.lblOperador.TextAlign = System.Drawing.ContentAlignment.MiddleLeft
        '
        'txtIdentificacao
        '
        Me.txtIdentificacao.AutoCompletar = Controles.TextoNumerico.SimNao.Nao
        Me.txtIdentificacao.BackColor = System.Drawing.Color.White
        Me.txtIdentificacao.CorDeFundo = Controles.TextoNumerico.TipoCorDeFundo.Branco
        Me.txtIdentificacao.EnterTab = Controles.TextoNumerico.SimNao.Nao
        Me.txtIdentificacao.Foco = Controles.TextoNumerico.TipoGotFocus.Nenhum
        Me.txtIdentificacao.Font = New System.Drawing.Font("Microsoft Sans Serif", 8.25!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.txtIdentificacao.ForeColor = System.Drawing.Color.Navy
        Me.txtIdentificacao.Formatacao = Controles.TextoNumerico.TipoFormatacao.Normal
        Me.txtIdentificacao.FormatacaoTexto = Controles.TextoNumerico.TipoFonteEscolhida.Calibri11
        Me.txtIdentificacao.Location = New System.Drawing.Point(16, 57)
        Me.txtIdentificacao.MaxLength = 100
        Me.txtIdentificacao.MostrarMensagem = True
        Me.txtIdentificacao.Name = "txtIdentificacao"
        Me.txtIdentificacao.Size = New System.Drawing.Size(211, 20)
        Me.txtIdentificacao.TabIndex = 0
        Me.txtIdentificacao.Tag = "OBRIGATORIO"
        Me.txtIdentificacao.Text = "CASA DA PRAIA"
        '
        'lblIdentificacao
        '
        Me.lblIdentificacao.AutoSize = True
        Me.lblIdentificacao.BackColor = System.Drawing.Color.Transparent
        Me.lblIdentificacao.Font = New System.Drawing.Font("Arial", 8.25!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.lblIdentificacao.ForeColor = System.Drawing.SystemColors.ControlText
        Me.lblIdentificacao.Location = New System.Drawing.Point(16, 41)
        Me.lblIdentificacao.Name = "lblIdentificacao"
        Me.lblIdentificacao.Size = New System.Drawing.Size(132, 14)
        Me.lblIdentificacao.TabIndex = 156
        Me.lblIdentificacao.Text = "Identificacao do Endereço"
        Me.lblIdentificacao.TextAlign = System.Drawing.ContentAlignment.MiddleLeft
        '
        'panelDataGrid
        '
        Me.panelDataGrid.Anchor = CType((((System.Windows.Forms.AnchorStyles.Top Or System.Windows.Forms.AnchorStyles.Bottom) _
                    Or System.Windows.Forms.AnchorStyles.Left) _
                    Or System.Windows.Forms.AnchorStyles.Right), System.Windows.Forms.AnchorStyles)
        Me.panelDataGrid.BackColor = System.Drawing.Color.WhiteSmoke
        Me.panelDataGrid.BorderStyle = System.Windows.Forms.BorderStyle.FixedSingle
        Me.panelDataGrid.Controls.Add(Me.GroupBox1)
        Me.panelDataGrid.Controls.Add(Me.gridControlEnderecos)
        Me.panelDataGrid.Location = New System.Drawing.Point(10, 41)
        Me.panelDataGrid.Name = "panelDataGrid"
        Me.panelDataGrid.Size = New System.Drawing.Size(590, 461)
        Me.panelDataGrid.TabIndex = 0
        '
        'GroupBox1
        '
        Me.GroupBox1.Anchor = CType(((System.Windows.Forms.AnchorStyles.Top Or System.Windows.Forms.AnchorStyles.Left) _
                    Or System.Windows.Forms.AnchorStyles.Right), System.Windows.Forms.AnchorStyles)
        Me.GroupBox1.Controls.Add(Me.lblRestricao)
        Me.GroupBox1.Controls.Add(Me.lblRegiao)
        Me.GroupBox1.Controls.Add(Me.cboRegiao)
        Me.GroupBox1.Controls.Add(Me.txtCEP)
        Me.GroupBox1.Controls.Add(Me.lblCEP)
        Me.GroupBox1.Controls.Add(Me.txtBairro)
        Me.GroupBox1.Controls.Add(Me.lblBairro)
        Me.GroupBox1.Controls.Add(Me.lblCidade)
        Me.GroupBox1.Controls.Add(Me.cboCidade)
        Me.GroupBox1.Controls.Add(Me.lblUF)
        Me.GroupBox1.Controls.Add(Me.cboUF)
        Me.GroupBox1.Controls.Add(Me.txtComplemento)
        Me.GroupBox1.Controls.Add(Me.lblComplemento)
        Me.GroupBox1.Controls.Add(Me.txtNumero)
        Me.GroupBox1.Controls.Add(Me.lblNumero)
        Me.GroupBox1.Controls.Add(Me.txtEndereco)
        Me.GroupBox1.Controls.Add(Me.lblEndereco)
        Me.GroupBox1.Controls.Add(Me.txtOperador)
        Me.GroupBox1.Controls.Add(Me.lblOperador)
        Me.GroupBox1.Controls.Add(Me.txtIdentificacao)
        Me.GroupBox1.Controls.Add(Me.lblIdentificacao)
        Me.GroupBox1.Controls.Add(Me.txtDataAtualizacao)
        Me.GroupBox1.Controls.Add(Me.lblDataAtualizacao)
        Me.GroupBox1.ForeColor = System.Drawing.Color.RoyalBlue
        Me.GroupBox1.Location = New System.Drawing.Point(10, 8)
        Me.GroupBox1.Name = "GroupBox1"
        Me.GroupBox1.Size = New System.Drawing.Size(568, 187)
        Me.GroupBox1.TabIndex = 0
        Me.GroupBox1.TabStop = False
        Me.GroupBox1.Text = " Cadastro"
        '
        'lblRestricao
        '
        Me.lblRestricao.BackColor = System.Drawing.Color.Transparent
        Me.lblRestricao.Font = New System.Drawing.Font("Arial", 8.25!, System.Drawing.FontStyle.Bold, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.lblRestricao.ForeColor = System.Drawing.Color.Red
        Me.lblRestricao.Location = New System.Drawing.Point(6, 169)
        Me.lblRestricao.Name = "lblRestricao"
        Me.lblRestricao.Size = New System.Drawing.Size(556, 15)
        Me.lblRestricao.TabIndex = 239
        Me.lblRestricao.Text = "O Endereço Principal  só poderá ser alterado pelo Cadastro de Clientes"
        Me.lblRestricao.TextAlign = System.Drawing.ContentAlignment.MiddleCenter
        Me.lblRestricao.Visible = False
        '
        'lblRegiao
        '
        Me.lblRegiao.AutoSize = True
        Me.lblRegiao.BackColor = System.Drawing.Color.Transparent
        Me.lblRegiao.Font = New System.Drawing.Font("Arial", 8.25!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.lblRegiao.ForeColor = System.Drawing.SystemColors.ControlText
        Me.lblRegiao.Location = New System.Drawing.Point(327, 126)
        Me.lblRegiao.Name = "lblRegiao"
        Me.lblRegiao.Size = New System.Drawing.Size(40, 14)
        Me.lblRegiao.TabIndex = 238
        Me.lblRegiao.Text = "Regiao"
        Me.lblRegiao.TextAlign = System.Drawing.ContentAlignment.MiddleLeft
        '
        'cboRegiao
        '
        Me.cboRegiao.DropDownStyle = System.Windows.Forms.ComboBoxStyle.DropDownList
        Me.cboRegiao.ForeColor = System.Drawing.Color.Navy
        Me.cboRegiao.Location = New System.Drawing.Point(330, 143)
        Me.cboRegiao.Name = "cboRegiao"
        Me.cboRegiao.Size = New System.Drawing.Size(222, 22)
        Me.cboRegiao.TabIndex = 8
        '
        'txtCEP
        '
        Me.txtCEP.AutoCompletar = Controles.TextoNumerico.SimNao.Nao
        Me.txtCEP.BackColor = System.Drawing.Color.White
        Me.txtCEP.CorDeFundo = Controles.TextoNumerico.TipoCorDeFundo.Branco
        Me.txtCEP.EnterTab = Controles.TextoNumerico.SimNao.Nao
        Me.txtCEP.Foco = Controles.TextoNumerico.TipoGotFocus.Nenhum
        Me.txtCEP.Font = New System.Drawing.Font("Microsoft Sans Serif", 8.25!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.txtCEP.ForeColor = System.Drawing.Color.Navy
        Me.txtCEP.Formatacao = Controles.TextoNumerico.TipoFormatacao.CEP
        Me.txtCEP.FormatacaoTexto = Controles.TextoNumerico.TipoFonteEscolhida.Calibri11
        Me.txtCEP.Location = New System.Drawing.Point(233, 144)
        Me.txtCEP.MaxLength = 10
        Me.txtCEP.MostrarMensagem = True
        Me.txtCEP.Name = "txtCEP"
        Me.txtCEP.Size = New System.Drawing.Size(91, 20)
        Me.txtCEP.TabIndex = 7
        Me.txtCEP.Tag = "OBRIGATORIO"
        Me.txtCEP.Text = "00000-000"
        '
        'lblCEP
        '
        Me.lblCEP.AutoSize = True
        Me.lblCEP.BackColor = System.Drawing.Color.Transparent
        Me.lblCEP.Font = New System.Drawing.Font("Arial", 8.25!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.lblCEP.ForeColor = System.Drawing.SystemColors.ControlText
        Me.lblCEP.Location = New System.Drawing.Point(233, 128)
        Me.lblCEP.Name = "lblCEP"
        Me.lblCEP.Size = New System.Drawing.Size(26, 14)
        Me.lblCEP.TabIndex = 236
        Me.lblCEP.Text = "CEP"
        Me.lblCEP.TextAlign = System.Drawing.ContentAlignment.MiddleLeft
        '
        'txtBairro
        '
        Me.txtBairro.AutoCompletar = Controles.TextoNumerico.SimNao.Nao
        Me.txtBairro.BackColor = System.Drawing.Color.White
        Me.txtBairro.CorDeFundo = Controles.TextoNumerico.TipoCorDeFundo.Branco
        Me.txtBairro.EnterTab = Controles.TextoNumerico.SimNao.Nao
        Me.txtBairro.Foco = Controles.TextoNumerico.TipoGotFocus.Nenhum
        Me.txtBairro.Font = New System.Drawing.Font("Microsoft Sans Serif", 8.25!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.txtBairro.ForeColor = System.Drawing.Color.Navy
        Me.txtBairro.Formatacao = Controles.TextoNumerico.TipoFormatacao.Normal
        Me.txtBairro.FormatacaoTexto = Controles.TextoNumerico.TipoFonteEscolhida.Calibri11
        Me.txtBairro.Location = New System.Drawing.Point(233, 103)
        Me.txtBairro.MaxLength = 100
        Me.txtBairro.MostrarMensagem = True
        Me.txtBairro.Name = "txtBairro"
        Me.txtBairro.Size = New System.Drawing.Size(319, 20)
        Me.txtBairro.TabIndex = 4
        Me.txtBairro.Tag = "OBRIGATORIO"
        Me.txtBairro.Text = "BAIRRO EXEMPLO"
        '
        'lblBairro
        '
        Me.lblBairro.AutoSize = True
        Me.lblBairro.BackColor = System.Drawing.Color.Transparent
        Me.lblBairro.Font = New System.Drawing.Font("Arial", 8.25!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.lblBairro.ForeColor = System.Drawing.SystemColors.ControlText
        Me.lblBairro.Location = New System.Drawing.Point(233, 87)
        Me.lblBairro.Name = "lblBairro"
        Me.lblBairro.Size = New System.Drawing.Size(36, 14)
        Me.lblBairro.TabIndex = 234
        Me.lblBairro.Text = "Bairro"
        Me.lblBairro.TextAlign = System.Drawing.ContentAlignment.MiddleLeft
        '
        'lblCidade
        '
        Me.lblCidade.AutoSize = True
        Me.lblCidade.BackColor = System.Drawing.Color.Transparent
        Me.lblCidade.Font = New System.Drawing.Font("Arial", 8.25!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.lblCidade.ForeColor = System.Drawing.SystemColors.ControlText
        Me.lblCidade.Location = New System.Drawing.Point(69, 127)
        Me.lblCidade.Name = "lblCidade"
        Me.lblCidade.Size = New System.Drawing.Size(40, 14)
        Me.lblCidade.TabIndex = 232
        Me.lblCidade.Text = "Cidade"
        Me.lblCidade.TextAlign = System.Drawing.ContentAlignment.MiddleLeft
        '
        'cboCidade
        '
        Me.cboCidade.DropDownStyle = System.Windows.Forms.ComboBoxStyle.DropDownList
        Me.cboCidade.ForeColor = System.Drawing.Color.Navy
        Me.cboCidade.Location = New System.Drawing.Point(72, 144)
        Me.cboCidade.Name = "cboCidade"
        Me.cboCidade.Size = New System.Drawing.Size(155, 22)
        Me.cboCidade.TabIndex = 6
        '
        'lblUF
        '
        Me.lblUF.AutoSize = True
        Me.lblUF.BackColor = System.Drawing.Color.Transparent
        Me.lblUF.Font = New System.Drawing.Font("Arial", 8.25!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.lblUF.ForeColor = System.Drawing.SystemColors.ControlText
        Me.lblUF.Location = New System.Drawing.Point(16, 128)
        Me.lblUF.Name = "lblUF"
        Me.lblUF.Size = New System.Drawing.Size(28, 14)
        Me.lblUF.TabIndex = 231
        Me.lblUF.Text = "U. F."
        Me.lblUF.TextAlign = System.Drawing.ContentAlignment.MiddleLeft
        '
        'cboUF
        '
        Me.cboUF.DropDownStyle = System.Windows.Forms.ComboBoxStyle.DropDownList
        Me.cboUF.ForeColor = System.Drawing.Color.Navy
        Me.cboUF.Location = New System.Drawing.Point(16, 144)
        Me.cboUF.Name = "cboUF"
        Me.cboUF.Size = New System.Drawing.Size(51, 22)
        Me.cboUF.TabIndex = 5
        '
        'txtComplemento
        '
        Me.txtComplemento.AutoCompletar = Controles.TextoNumerico.SimNao.Nao
        Me.txtComplemento.BackColor = System.Drawing.Color.White
        Me.txtComplemento.CorDeFundo = Controles.TextoNumerico.TipoCorDeFundo.Branco
        Me.txtComplemento.EnterTab = Controles.TextoNumerico.SimNao.Nao
        Me.txtComplemento.Foco = Controles.TextoNumerico.TipoGotFocus.Nenhum
        Me.txtComplemento.Font = New System.Drawing.Font("Microsoft Sans Serif", 8.25!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.txtComplemento.ForeColor = System.Drawing.Color.Navy
        Me.txtComplemento.Formatacao = Controles.TextoNumerico.TipoFormatacao.Normal
        Me.txtComplemento.FormatacaoTexto = Controles.TextoNumerico.TipoFonteEscolhida.Calibri11
        Me.txtComplemento.Location = New System.Drawing.Point(72, 103)
        Me.txtComplemento.MaxLength = 50
        Me.txtComplemento.MostrarMensagem = True
        Me.txtComplemento.Name = "txtComplemento"
        Me.txtComplemento.Size = New System.Drawing.Size(155, 20)
        Me.txtComplemento.TabIndex = 3
        Me.txtComplemento.Tag = "OBRIGATORIO"
        Me.txtComplemento.Text = "DE FRENTE PRO MAR"
        '
        'lblComplemento
        '
        Me.lblComplemento.AutoSize = True
        Me.lblComplemento.BackColor = System.Drawing.Color.Transparent
        Me.lblComplemento.Font = New System.Drawing.Font("Arial", 8.25!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.lblComplemento.ForeColor = System.Drawing.SystemColors.ControlText
        Me.lblComplemento.Location = New System.Drawing.Point(72, 87)
        Me.lblComplemento.Name = "lblComplemento"
        Me.lblComplemento.Size = New System.Drawing.Size(71, 14)
        Me.lblComplemento.TabIndex = 229
        Me.lblComplemento.Text = "Complemento"
        Me.lblComplemento.TextAlign = System.Drawing.ContentAlignment.MiddleLeft
        '
        'txtNumero
        '
        Me.txtNumero.AutoCompletar = Controles.TextoNumerico.SimNao.Nao
        Me.txtNumero.BackColor = System.Drawing.Color.White
        Me.txtNumero.CorDeFundo = Controles.TextoNumerico.TipoCorDeFundo.Branco
        Me.txtNumero.EnterTab = Controles.TextoNumerico.SimNao.Nao
        Me.txtNumero.Foco = Controles.TextoNumerico.TipoGotFocus.Nenhum
        Me.txtNumero.Font = New System.Drawing.Font("Microsoft Sans Serif", 8.25!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.txtNumero.ForeColor = System.Drawing.Color.Navy
        Me.txtNumero.Formatacao = Controles.TextoNumerico.TipoFormatacao.Inteiro
        Me.txtNumero.FormatacaoTexto = Controles.TextoNumerico.TipoFonteEscolhida.Calibri11
        Me.txtNumero.Location = New System.Drawing.Point(16, 103)
        Me.txtNumero.MaxLength = 8
        Me.txtNumero.MostrarMensagem = True
        Me.txtNumero.Name = "txtNumero"
        Me.txtNumero.Size = New System.Drawing.Size(51, 20)
        Me.txtNumero.TabIndex = 2
        Me.txtNumero.Tag = "OBRIGATORIO"
        Me.txtNumero.Text = "666"
        '
        'lblNumero
        '
        Me.lblNumero.AutoSize = True
        Me.lblNumero.BackColor = System.Drawing.Color.Transparent
        Me.lblNumero.Font = New System.Drawing.Font("Arial", 8.25!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.lblNumero.ForeColor = System.Drawing.SystemColors.ControlText
        Me.lblNumero.Location = New System.Drawing.Point(13, 87)
        Me.lblNumero.Name = "lblNumero"
        Me.lblNumero.Size = New System.Drawing.Size(44, 14)
        Me.lblNumero.TabIndex = 227
        Me.lblNumero.Text = "Número"
        Me.lblNumero.TextAlign = System.Drawing.ContentAlignment.MiddleLeft
        '
        'txtEndereco
        '
        Me.txtEndereco.AutoCompletar = Controles.TextoNumerico.SimNao.Nao
        Me.txtEndereco.BackColor = System.Drawing.Color.White
        Me.txtEndereco.CorDeFundo = Controles.TextoNumerico.TipoCorDeFundo.Branco
        Me.txtEndereco.EnterTab = Controles.TextoNumerico.SimNao.Nao
        Me.txtEndereco.Foco = Controles.TextoNumerico.TipoGotFocus.Nenhum
        Me.txtEndereco.Font = New System.Drawing.Font("Microsoft Sans Serif", 8.25!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.txtEndereco.ForeColor = System.Drawing.Color.Navy
        Me.txtEndereco.Formatacao = Controles.TextoNumerico.TipoFormatacao.Normal
        Me.txtEndereco.FormatacaoTexto = Controles.TextoNumerico.TipoFonteEscolhida.Calibri11
        Me.txtEndereco.Location = New System.Drawing.Point(233, 57)
        Me.txtEndereco.MaxLength = 100
        Me.txtEndereco.MostrarMensagem = True
        Me.txtEndereco.Name = "txtEndereco"
        Me.txtEndereco.Size = New System.Drawing.Size(319, 20)
        Me.txtEndereco.TabIndex = 1
        Me.txtEndereco.Tag = "OBRIGATORIO"
        Me.txtEndereco.Text = "RUA DOIS"
        '
        'lblEndereco
        '
        Me.lblEndereco.AutoSize = True
        Me.lblEndereco.BackColor = System.Drawing.Color.Transparent
        Me.lblEndereco.Font = New System.Drawing.Font("Arial", 8.25!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.lblEndereco.ForeColor = System.Drawing.SystemColors.ControlText
        Me.lblEndereco.Location = New System.Drawing.Point(233, 41)
        Me.lblEndereco.Name = "lblEndereco"
        Me.lblEndereco.Size = New System.Drawing.Size(53, 14)
        Me.lblEndereco.TabIndex = 225
        Me.lblEndereco.Text = "Endereço"
        Me.lblEndereco.TextAlign = System.Drawing.ContentAlignment.MiddleLeft
        '
        'txtDataAtualizacao
        '
        Me.txtDataAtualizacao.Font = New System.Drawing.Font("Microsoft Sans Serif", 8.25!, System.Drawing.FontStyle.Bold, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.txtDataAtualizacao.ForeColor = System.Drawing.Color.Navy
        Me.txtDataAtualizacao.Location = New System.Drawing.Point(482, 16)
        Me.txtDataAtualizacao.Name = "txtDataAtualizacao"
        Me.txtDataAtualizacao.Size = New System.Drawing.Size(80, 12)
        Me.txtDataAtualizacao.TabIndex = 223
        Me.txtDataAtualizacao.Text = "25/08/2015"
        Me.txtDataAtualizacao.TextAlign = System.Drawing.ContentAlignment.MiddleLeft
        '
        'lblDataAtualizacao
        '
        Me.lblDataAtualizacao.Font = New System.Drawing.Font("Arial", 8.25!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.lblDataAtualizacao.ForeColor = System.Drawing.SystemColors.ControlText
        Me.lblDataAtualizacao.Location = New System.Drawing.Point(394, 16)
        Me.lblDataAtualizacao.Name = "lblDataAtualizacao"
        Me.lblDataAtualizacao.Size = New System.Drawing.Size(91, 14)
        Me.lblDataAtualizacao.TabIndex = 222
        Me.lblDataAtualizacao.Text = "Data Atualização:"
        Me.lblDataAtualizacao.TextAlign = System.Drawing.ContentAlignment.MiddleLeft
        '
        'gridControlEnderecos
        '
        Me.gridControlEnderecos.Anchor = CType((((System.Windows.Forms.AnchorStyles.Top Or System.Windows.Forms.AnchorStyles.Bottom) _
                    Or System.Windows.Forms.AnchorStyles.Left) _
                    Or System.Windows.Forms.AnchorStyles.Right), System.Windows.Forms.AnchorStyles)
        Me.gridControlEnderecos.Location = New System.Drawing.Point(10, 201)
        Me.gridControlEnderecos.LookAndFeel.Style = DevExpress.LookAndFeel.LookAndFeelStyle.UltraFlat
        Me.gridControlEnderecos.MainView = Me.gridViewEnderecos
        Me.gridControlEnderecos.Name = "gridControlEnderecos"
        Me.gridControlEnderecos.Size = New System.Drawing.Size(568, 249)
        Me.gridControlEnderecos.TabIndex = 2
        Me.gridControlEnderecos.ViewCollection.AddRange(New DevExpress.XtraGrid.Views.Base.BaseView() {Me.gridViewEnderecos})
        '
        'gridViewEnderecos
        '
        Me.gridViewEnderecos.Appearance.ColumnFilterButton.BackColor = System.Drawing.Color.FromArgb(CType(CType(221, Byte), Integer), CType(CType(236, Byte), Integer), CType(CType(254, Byte), Integer))
        Me.gridViewEnderecos.Appearance.ColumnFilterButton.BackColor2 = System.Drawing.Color.FromArgb(CType(CType(132, Byte), Integer), CType(CType(171, Byte), Integer), CType(CType(228, Byte), Integer))
        Me.gridViewEnderecos.Appearance.ColumnFilterButton.BorderColor = System.Drawing.Color.FromArgb(CType(CType(221, Byte), Integer), CType(CType(236, Byte), Integer), CType(CType(254, Byte), Integer))
        Me.gridViewEnderecos.Appearance.ColumnFilterButton.ForeColor = System.Drawing.Color.Black
        Me.gridViewEnderecos.Appearance.ColumnFilterButton.GradientMode = System.Drawing.Drawing2D.LinearGradientMode.Vertical
        Me.gridViewEnderecos.Appearance.ColumnFilterButton.Options.UseBackColor = True
        Me.gridViewEnderecos.Appearance.ColumnFilterButton.Options.UseBorderColor = True
        Me.gridViewEnderecos.Appearance.ColumnFilterButton.Options.UseForeColor = True
        Me.gridViewEnderecos.Appearance.ColumnFilterButtonActive.BackColor = System.Drawing.Color.FromArgb(CType(CType(247, Byte), Integer), CType(CType(251, Byte), Integer), CType(CType(255, Byte), Integer))
        Me.gridViewEnderecos.Appearance.ColumnFilterButtonActive.BackColor2 = System.Drawing.Color.FromArgb(CType(CType(154, Byte), Integer), CType(CType(190, Byte), Integer), CType(CType(243, Byte), Integer))
        Me.gridViewEnderecos.Appearance.ColumnFilterButtonActive.BorderColor = System.Drawing.Color.FromArgb(CType(CType(247, Byte), Integer), CType(CType(251, Byte), Integer), CType(CType(255, Byte), Integer))
        Me.gridViewEnderecos.Appearance.ColumnFilterButtonActive.ForeColor = System.Drawing.Color.Black
        Me.gridViewEnderecos.Appearance.ColumnFilterButtonActive.GradientMode = System.Drawing.Drawing2D.LinearGradientMode.Vertical
        Me.gridViewEnderecos.Appearance.ColumnFilterButtonActive.Options.UseBackColor = True
        Me.gridViewEnderecos.Appearance.ColumnFilterButtonActive.Options.UseBorderColor = True
        Me.gridViewEnderecos.Appearance.ColumnFilterButtonActive.Options.UseForeColor = True
        Me.gridViewEnderecos.Appearance.Empty.BackColor = System.Drawing.Color.White
        Me.gridViewEnderecos.Appearance.Empty.Options.UseBackColor = True
        Me.gridViewEnderecos.Appearance.EvenRow.BackColor = System.Drawing.Color.FromArgb(CType(CType(231, Byte), Integer), CType(CType(242, Byte), Integer), CType(CType(254, Byte), Integer))
        Me.gridViewEnderecos.Appearance.EvenRow.ForeColor = System.Drawing.Color.Navy
        Me.gridViewEnderecos.Appearance.EvenRow.Options.UseBackColor = True
        Me.gridViewEnderecos.Appearance.EvenRow.Options.UseForeColor = True
        Me.gridViewEnderecos.Appearance.FilterCloseButton.BackColor = System.Drawing.Color.FromArgb(CType(CType(221, Byte), Integer), CType(CType(236, Byte), Integer), CType(CType(254, Byte), Integer))
        Me.gridViewEnderecos.Appearance.FilterCloseButton.BackColor2 = System.Drawing.Color.FromArgb(CType(CType(132, Byte), Integer), CType(CType(171, Byte), Integer), CType(CType(228, Byte), Integer))
        Me.gridViewEnderecos.Appearance.FilterCloseButton.BorderColor = System.Drawing.Color.FromArgb(CType(CType(221, Byte), Integer), CType(CType(236, Byte), Integer), CType(CType(254, Byte), Integer))
        Me.gridViewEnderecos.Appearance.FilterCloseButton.ForeColor = System.Drawing.Color.Black
        Me.gridViewEnderecos.Appearance.FilterCloseButton.GradientMode = System.Drawing.Drawing2D.LinearGradientMode.Vertical
        Me.gridViewEnderecos.Appearance.FilterCloseButton.Options.UseBackColor = True
        Me.gridViewEnderecos.Appearance.FilterCloseButton.Options.UseBorderColor = True
        Me.gridViewEnderecos.Appearance.FilterCloseButton.Options.UseForeColor = True
        Me.gridViewEnderecos.Appearance.FilterPanel.BackColor = System.Drawing.Color.FromArgb(CType(CType(62, Byte), Integer), CType(CType(109, Byte), Integer), CType(CType(185, Byte), Integer))
        Me.gridViewEnderecos.Appearance.FilterPanel.ForeColor = System.Drawing.Color.White
        Me.gridViewEnderecos.Appearance.FilterPanel.Options.UseBackColor = True
        Me.gridViewEnderecos.Appearance.FilterPanel.Options.UseForeColor = True
        Me.gridViewEnderecos.Appearance.FixedLine.BackColor = System.Drawing.Color.FromArgb(CType(CType(59, Byte), Integer), CType(CType(97, Byte), Integer), CType(CType(156, Byte), Integer))
        Me.gridViewEnderecos.Appearance.FixedLine.Options.UseBackColor = True
        Me.gridViewEnderecos.Appearance.FocusedCell.BackColor = System.Drawing.Color.White
        Me.gridViewEnderecos.Appearance.FocusedCell.ForeColor = System.Drawing.Color.Black
        Me.gridViewEnderecos.Appearance.FocusedCell.Options.UseBackColor = True
        Me.gridViewEnderecos.Appearance.FocusedCell.Options.UseForeColor = True
        Me.gridViewEnderecos.Appearance.FocusedRow.BackColor = System.Drawing.Color.FromArgb(CType(CType(49, Byte), Integer), CType(CType(106, Byte), Integer), CType(CType(197, Byte), Integer))
        Me.gridViewEnderecos.Appearance.FocusedRow.ForeColor = System.Drawing.Color.White
        Me.gridViewEnderecos.Appearance.FocusedRow.Options.UseBackColor = True
        Me.gridViewEnderecos.Appearance.FocusedRow.Options.UseForeColor = True
        Me.gridViewEnderecos.Appearance.FooterPanel.BackColor = System.Drawing.Color.FromArgb(CType(CType(221, Byte), Integer), CType(CType(236, Byte), Integer), CType(CType(254, Byte), Integer))
        Me.gridViewEnderecos.Appearance.FooterPanel.BackColor2 = System.Drawing.Color.FromArgb(CType(CType(132, Byte), Integer), CType(CType(171, Byte), Integer), CType(CType(228, Byte), Integer))
        Me.gridViewEnderecos.Appearance.FooterPanel.BorderColor = System.Drawing.Color.FromArgb(CType(CType(221, Byte), Integer), CType(CType(236, Byte), Integer), CType(CType(254, Byte), Integer))
        Me.gridViewEnderecos.Appearance.FooterPanel.ForeColor = System.Drawing.Color.Black
        Me.gridViewEnderecos.Appearance.FooterPanel.GradientMode = System.Drawing.Drawing2D.LinearGradientMode.Vertical
        Me.gridViewEnderecos.Appearance.FooterPanel.Options.UseBackColor = True
        Me.gridViewEnderecos.Appearance.FooterPanel.Options.UseBorderColor = True
        Me.gridViewEnderecos.Appearance.FooterPanel.Options.UseForeColor = True
        Me.gridViewEnderecos.Appearance.GroupButton.BackColor = System.Drawing.Color.FromArgb(CType(CType(193, Byte), Integer), CType(CType(216, Byte), Integer), CType(CType(247, Byte), Integer))
        Me.gridViewEnderecos.Appearance.GroupButton.BorderColor = System.Drawing.Color.FromArgb(CType(CType(193, Byte), Integer), CType(CType(216, Byte), Integer), CType(CType(247, Byte), Integer))
        Me.gridViewEnderecos.Appearance.GroupButton.ForeColor = System.Drawing.Color.Black
        Me.gridViewEnderecos.Appearance.GroupButton.Options.UseBackColor = True
        Me.gridViewEnderecos.Appearance.GroupButton.Options.UseBorderColor = True
        Me.gridViewEnderecos.Appearance.GroupButton.Options.UseForeColor = True
        Me.gridViewEnderecos.Appearance.GroupFooter.BackColor = System.Drawing.Color.FromArgb(CType(CType(193, Byte), Integer), CType(CType(216, Byte), Integer), CType(CType(247, Byte), Integer))
        Me.gridViewEnderecos.Appearance.GroupFooter.BorderColor = System.Drawing.Color.FromArgb(CType(CType(193, Byte), Integer), CType(CType(216, Byte), Integer), CType(CType(247, Byte), Integer))
        Me.gridViewEnderecos.Appearance.GroupFooter.ForeColor = System.Drawing.Color.Black
        Me.gridViewEnderecos.Appearance.GroupFooter.Options.UseBackColor = True
        Me.gridViewEnderecos.Appearance.GroupFooter.Options.UseBorderColor = True
        Me.gridViewEnderecos.Appearance.GroupFooter.Options.UseForeColor = True
        Me.gridViewEnderecos.Appearance.GroupPanel.BackColor = System.Drawing.Color.FromArgb(CType(CType(62, Byte), Integer), CType(CType(109, Byte), Integer), CType(CType(185, Byte), Integer))
        Me.gridViewEnderecos.Appearance.GroupPanel.ForeColor = System.Drawing.Color.White
        Me.gridViewEnderecos.Appearance.GroupPanel.Options.UseBackColor = True
        Me.gridViewEnderecos.Appearance.GroupPanel.Options.UseForeColor = True
        Me.gridViewEnderecos.Appearance.GroupRow.BackColor = System.Drawing.Color.FromArgb(CType(CType(193, Byte), Integer), CType(CType(216, Byte), Integer), CType(CType(247, Byte), Integer))
        Me.gridViewEnderecos.Appearance.GroupRow.BorderColor = System.Drawing.Color.FromArgb(CType(CType(193, Byte), Integer), CType(CType(216, Byte), Integer), CType(CType(247, Byte), Integer))
        Me.gridViewEnderecos.Appearance.GroupRow.Font = New System.Drawing.Font("Tahoma", 8.0!, System.Drawing.FontStyle.Bold)
        Me.gridViewEnderecos.Appearance.GroupRow.ForeColor = System.Drawing.Color.Black
        Me.gridViewEnderecos.Appearance.GroupRow.Options.UseBackColor = True
        Me.gridViewEnderecos.Appearance.GroupRow.Options.UseBorderColor = True
        Me.gridViewEnderecos.Appearance.GroupRow.Options.UseFont = True
        Me.gridViewEnderecos.Appearance.GroupRow.Options.UseForeColor = True
        Me.gridViewEnderecos.Appearance.HeaderPanel.BackColor = System.Drawing.Color.FromArgb(CType(CType(221, Byte), Integer), CType(CType(236, Byte), Integer), CType(CType(254, Byte), Integer))
        Me.gridViewEnderecos.Appearance.HeaderPanel.BackColor2 = System.Drawing.Color.FromArgb(CType(CType(132, Byte), Integer), CType(CType(171, Byte), Integer), CType(CType(228, Byte), Integer))
        Me.gridViewEnderecos.Appearance.HeaderPanel.BorderColor = System.Drawing.Color.FromArgb(CType(CType(221, Byte), Integer), CType(CType(236, Byte), Integer), CType(CType(254, Byte), Integer))
        Me.gridViewEnderecos.Appearance.HeaderPanel.ForeColor = System.Drawing.Color.Navy
        Me.gridViewEnderecos.Appearance.HeaderPanel.GradientMode = System.Drawing.Drawing2D.LinearGradientMode.Vertical
        Me.gridViewEnderecos.Appearance.HeaderPanel.Options.UseBackColor = True
        Me.gridViewEnderecos.Appearance.HeaderPanel.Options.UseBorderColor = True
        Me.gridViewEnderecos.Appearance.HeaderPanel.Options.UseForeColor = True
        Me.gridViewEnderecos.Appearance.HideSelectionRow.BackColor = System.Drawing.Color.FromArgb(CType(CType(106, Byte), Integer), CType(CType(153, Byte), Integer), CType(CType(228, Byte), Integer))
        Me.gridViewEnderecos.Appearance.HideSelectionRow.ForeColor = System.Drawing.Color.FromArgb(CType(CType(208, Byte), Integer), CType(CType(224, Byte), Integer), CType(CType(251, Byte), Integer))
        Me.gridViewEnderecos.Appearance.HideSelectionRow.Options.UseBackColor = True
        Me.gridViewEnderecos.Appearance.HideSelectionRow.Options.UseForeColor = True
        Me.gridViewEnderecos.Appearance.HorzLine.BackColor = System.Drawing.Color.FromArgb(CType(CType(99, Byte), Integer), CType(CType(127, Byte), Integer), CType(CType(196, Byte), Integer))
        Me.gridViewEnderecos.Appearance.HorzLine.Options.UseBackColor = True
        Me.gridViewEnderecos.Appearance.OddRow.BackColor = System.Drawing.Color.White
        Me.gridViewEnderecos.Appearance.OddRow.ForeColor = System.Drawing.Color.Navy
        Me.gridViewEnderecos.Appearance.OddRow.Options.UseBackColor = True
        Me.gridViewEnderecos.Appearance.OddRow.Options.UseForeColor = True
        Me.gridViewEnderecos.Appearance.Preview.BackColor = System.Drawing.Color.FromArgb(CType(CType(249, Byte), Integer), CType(CType(252, Byte), Integer), CType(CType(255, Byte), Integer))
        Me.gridViewEnderecos.Appearance.Preview.ForeColor = System.Drawing.Color.FromArgb(CType(CType(88, Byte), Integer), CType(CType(129, Byte), Integer), CType(CType(185, Byte), Integer))
        Me.gridViewEnderecos.Appearance.Preview.Options.UseBackColor = True
        Me.gridViewEnderecos.Appearance.Preview.Options.UseForeColor = True
        Me.gridViewEnderecos.Appearance.Row.BackColor = System.Drawing.Color.White
        Me.gridViewEnderecos.Appearance.Row.ForeColor = System.Drawing.Color.Navy
        Me.gridViewEnderecos.Appearance.Row.Options.UseBackColor = True
        Me.gridViewEnderecos.Appearance.Row.Options.UseForeColor = True
        Me.gridViewEnderecos.Appearance.RowSeparator.BackColor = System.Drawing.Color.White
        Me.gridViewEnderecos.Appearance.RowSeparator.Options.UseBackColor = True
        Me.gridViewEnderecos.Appearance.SelectedRow.BackColor = System.Drawing.Color.FromArgb(CType(CType(69, Byte), Integer), CType(CType(126, Byte), Integer), CType(CType(217, Byte), Integer))
        Me.gridViewEnderecos.Appearance.SelectedRow.ForeColor = System.Drawing.Color.White
        Me.gridViewEnderecos.Appearance.SelectedRow.Options.UseBackColor = True
        Me.gridViewEnderecos.Appearance.SelectedRow.Options.UseForeColor = True
        Me.gridViewEnderecos.Appearance.VertLine.BackColor = System.Drawing.Color.FromArgb(CType(CType(99, Byte), Integer), CType(CType(127, Byte), Integer), CType(CType(196, Byte), Integer))
        Me.gridViewEnderecos.Appearance.VertLine.Options.UseBackColor = True
        Me.gridViewEnderecos.BorderStyle = DevExpress.XtraEditors.Controls.BorderStyles.Simple
        Me.gridViewEnderecos.Columns.AddRange(New DevExpress.XtraGrid.Columns.GridColumn() {Me.ColObjectId, Me.ColIdentificacao, Me.ColEndereco, Me.ColNumero, Me.ColBairro, Me.ColUF, Me.ColCidade, Me.ColCEP, Me.ColCodigoCidadeIbge, Me.ColCodigoUfIbge, Me.ColComplemento, Me.ColNomeRegiao, Me.ColCodigoRegiao, Me.ColDataAtualizacao, Me.ColOperador, Me.ColAtivo, Me.ColPrincipal})
        Me.gridViewEnderecos.CustomizationFormBounds = New System.Drawing.Rectangle(806, 491, 208, 154)
        Me.gridViewEnderecos.GridControl = Me.gridControlEnderecos
        Me.gridViewEnderecos.GroupFooterShowMode = DevExpress.XtraGrid.Views.Grid.GroupFooterShowMode.Hidden
        Me.gridViewEnderecos.GroupPanelText = "Clique no cabeçalho da coluna, arraste e solte aqui pra agrupar."
        Me.gridViewEnderecos.GroupRowHeight = 0
        Me.gridViewEnderecos.Name = "gridViewEnderecos"
        Me.gridViewEnderecos.OptionsBehavior.AllowAddRows = DevExpress.Utils.DefaultBoolean.False
        Me.gridViewEnderecos.OptionsBehavior.AllowDeleteRows = DevExpress.Utils.DefaultBoolean.False
        Me.gridViewEnderecos.OptionsBehavior.AllowFixedGroups = DevExpress.Utils.DefaultBoolean.False
        Me.gridViewEnderecos.OptionsBehavior.Editable = False
        Me.gridViewEnderecos.OptionsBehavior.ReadOnly = True
        Me.gridViewEnderecos.OptionsMenu.EnableGroupPanelMenu = False
        Me.gridViewEnderecos.OptionsNavigation.UseTabKey = False
        Me.gridViewEnderecos.OptionsPrint.PrintDetails = True
        Me.gridViewEnderecos.OptionsPrint.PrintFilterInfo = True
        Me.gridViewEnderecos.OptionsPrint.PrintPreview = True
        Me.gridViewEnderecos.OptionsView.EnableAppearanceEvenRow = True
        Me.gridViewEnderecos.OptionsView.EnableAppearanceOddRow = True
        Me.gridViewEnderecos.OptionsView.ShowAutoFilterRow = True
        Me.gridViewEnderecos.OptionsView.ShowFooter = True
        Me.gridViewEnderecos.OptionsView.ShowGroupPanel = False
        Me.gridViewEnderecos.OptionsView.ShowHorizontalLines = DevExpress.Utils.DefaultBoolean.False
        Me.gridViewEnderecos.OptionsView.ShowIndicator = False
        Me.gridViewEnderecos.PaintStyleName = "MixedXP"
        '
        'ColObjectId
        '
        Me.ColObjectId.Caption = "Id"
        Me.ColObjectId.FieldName = "ObjectID"
        Me.ColObjectId.Name = "ColObjectId"
        '
        'ColIdentificacao
        '
        Me.ColIdentificacao.Caption = "Identificação"
        Me.ColIdentificacao.FieldName = "Identificacao"
        Me.ColIdentificacao.Name = "ColIdentificacao"
        Me.ColIdentificacao.Visible = True
        Me.ColIdentificacao.VisibleIndex = 0
        '
        'ColEndereco
        '
        Me.ColEndereco.Caption = "Endereço"
        Me.ColEndereco.FieldName = "Endereco"
        Me.ColEndereco.Name = "ColEndereco"
        Me.ColEndereco.Visible = True
        Me.ColEndereco.VisibleIndex = 1
        Me.ColEndereco.Width = 150
        '
        'ColNumero
        '
        Me.ColNumero.Caption = "Número"
        Me.ColNumero.FieldName = "Numero"
        Me.ColNumero.Name = "ColNumero"
        Me.ColNumero.Visible = True
        Me.ColNumero.VisibleIndex = 2
        Me.ColNumero.Width = 46
        '
        'ColBairro
        '
        Me.ColBairro.Caption = "Bairro"
        Me.ColBairro.FieldName = "Bairro"
        Me.ColBairro.Name = "ColBairro"
        Me.ColBairro.Visible = True
        Me.ColBairro.VisibleIndex = 3
        Me.ColBairro.Width = 100
        '
        'ColUF
        '
        Me.ColUF.Caption = "UF"
        Me.ColUF.FieldName = "UF"
        Me.ColUF.Name = "ColUF"
        Me.ColUF.Visible = True
        Me.ColUF.VisibleIndex = 4
        Me.ColUF.Width = 35
        '
        'ColCidade
        '
        Me.ColCidade.Caption = "Cidade"
        Me.ColCidade.FieldName = "Cidade"
        Me.ColCidade.Name = "ColCidade"
        Me.ColCidade.Visible = True
        Me.ColCidade.VisibleIndex = 5
        Me.ColCidade.Width = 100
        '
        'ColCEP
        '
        Me.ColCEP.Caption = "CEP"
        Me.ColCEP.FieldName = "CEP"
        Me.ColCEP.Name = "ColCEP"
        Me.ColCEP.Visible = True
        Me.ColCEP.VisibleIndex = 6
        Me.ColCEP.Width = 60
        '
        'ColCodigoCidadeIbge
        '
        Me.ColCodigoCidadeIbge.Caption = "Codigo Cidade IBGE"
        Me.ColCodigoCidadeIbge.FieldName = "IbgeMunicipio"
        Me.ColCodigoCidadeIbge.Name = "ColCodigoCidadeIbge"
        '
        'ColCodigoUfIbge
        '
        Me.ColCodigoUfIbge.Caption = "Codigo UF IBGE"
        Me.ColCodigoUfIbge.FieldName = "IbgeUF"
        Me.ColCodigoUfIbge.Name = "ColCodigoUfIbge"
        '
        'ColComplemento
        '
        Me.ColComplemento.Caption = "Complemento"
        Me.ColComplemento.FieldName = "Complemento"
        Me.ColComplemento.Name = "ColComplemento"
        '
        'ColNomeRegiao
        '
        Me.ColNomeRegiao.Caption = "Região"
        Me.ColNomeRegiao.FieldName = "NomeRegiao"
        Me.ColNomeRegiao.Name = "ColNomeRegiao"
        '
        'ColCodigoRegiao
        '
        Me.ColCodigoRegiao.Caption = "Codigo Regiao"
        Me.ColCodigoRegiao.FieldName = "CodigoRegiao"
        Me.ColCodigoRegiao.Name = "ColCodigoRegiao"
        '
        'ColDataAtualizacao
        '
        Me.ColDataAtualizacao.Caption = "Data Atualização"
        Me.ColDataAtualizacao.FieldName = "DataAtualizacao"
        Me.ColDataAtualizacao.Name = "ColDataAtualizacao"
        '
        'ColOperador
        '
        Me.ColOperador.Caption = "Operador"
        Me.ColOperador.FieldName = "Operador"
        Me.ColOperador.Name = "ColOperador"
        '
        'ColAtivo
        '
        Me.ColAtivo.Caption = "Ativo"
        Me.ColAtivo.FieldName = "Ativo"
        Me.ColAtivo.Name = "ColAtivo"
        '
        'ColPrincipal
        '
        Me.ColPrincipal.Caption = "Principal"
        Me.ColPrincipal.FieldName = "Principal"
        Me.ColPrincipal.Name = "ColPrincipal"
        '
        'imlMenu
        '
        Me.imlMenu.ImageStream = CType(resources.GetObject("imlMenu.ImageStream"), System.Windows.Forms.ImageListStreamer)
        Me.imlMenu.TransparentColor = System.Drawing.Color.Transparent
        Me.imlMenu.Images.SetKeyName(0, "PbMenuFim.DisabledImage.gif")
        Me.imlMenu.Images.SetKeyName(1, "PowerButtonProximo.Image.gif")
        Me.imlMenu.Images.SetKeyName(2, "PwBtSQL.Image.png")
        Me.imlMenu.Images.SetKeyName(3, "PowerButtonAnterior.Image.gif")
        '
        'bmrMenu
        '
        Me.bmrMenu.AllowShowToolbarsPopup = False
        Me.bmrMenu.Bars.AddRange(New DevExpress.XtraBars.Bar() {Me.barMenu})
        Me.bmrMenu.DockControls.Add(Me.barDockControlTop)
        Me.bmrMenu.DockControls.Add(Me.barDockControlBottom)
        Me.bmrMenu.DockControls.Add(Me.barDockControlLeft)
        Me.bmrMenu.DockControls.Add(Me.barDockControlRight)
        Me.bmrMenu.Form = Me
        Me.bmrMenu.Images = Me.imlMenu
        Me.bmrMenu.Items.AddRange(New DevExpress.XtraBars.BarItem() {Me.cboMenuOperacoes, Me.btnFim, Me.btnMenuNovo, Me.btnMenuCancelar, Me.btnMenuGravar, Me.btnMenuAtivarDesativar})
        Me.bmrMenu.LargeImages = Me.imlMenu
        Me.bmrMenu.MaxItemId = 30
        '
        'barMenu
        '
        Me.barMenu.BarAppearance.Normal.BackColor = System.Drawing.Color.Black
        Me.barMenu.BarAppearance.Normal.BackColor2 = System.Drawing.Color.Black
        Me.barMenu.BarAppearance.Normal.BorderColor = System.Drawing.Color.Black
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
        Me.barMenu.LinksPersistInfo.AddRange(New DevExpress.XtraBars.LinkPersistInfo() {New DevExpress.XtraBars.LinkPersistInfo(Me.cboMenuOperacoes), New DevExpress.XtraBars.LinkPersistInfo(Me.btnFim)})
        Me.barMenu.OptionsBar.AllowQuickCustomization = False
        Me.barMenu.OptionsBar.DrawDragBorder = False
        Me.barMenu.OptionsBar.MultiLine = True
        Me.barMenu.OptionsBar.UseWholeRow = True
        Me.barMenu.Text = "Tools"
        '
        'cboMenuOperacoes
        '
        Me.cboMenuOperacoes.Caption = "&Operações"
        Me.cboMenuOperacoes.Id = 0
        Me.cboMenuOperacoes.ImageIndex = 2
        Me.cboMenuOperacoes.ItemAppearance.Disabled.BackColor = System.Drawing.Color.RosyBrown
        Me.cboMenuOperacoes.ItemAppearance.Disabled.BorderColor = System.Drawing.Color.RosyBrown
        Me.cboMenuOperacoes.ItemAppearance.Disabled.ForeColor = System.Drawing.Color.RosyBrown
        Me.cboMenuOperacoes.ItemAppearance.Disabled.Options.UseBackColor = True
        Me.cboMenuOperacoes.ItemAppearance.Disabled.Options.UseBorderColor = True
        Me.cboMenuOperacoes.ItemAppearance.Disabled.Options.UseForeColor = True
        Me.cboMenuOperacoes.ItemAppearance.Hovered.BackColor = System.Drawing.Color.RosyBrown
        Me.cboMenuOperacoes.ItemAppearance.Hovered.BorderColor = System.Drawing.Color.RosyBrown
        Me.cboMenuOperacoes.ItemAppearance.Hovered.Options.UseBackColor = True
        Me.cboMenuOperacoes.ItemAppearance.Hovered.Options.UseBorderColor = True
        Me.cboMenuOperacoes.ItemAppearance.Normal.BorderColor = System.Drawing.Color.Lime
        Me.cboMenuOperacoes.ItemAppearance.Normal.Options.UseBorderColor = True
        Me.cboMenuOperacoes.ItemAppearance.Pressed.BackColor = System.Drawing.Color.RosyBrown
        Me.cboMenuOperacoes.ItemAppearance.Pressed.BorderColor = System.Drawing.Color.RosyBrown
        Me.cboMenuOperacoes.ItemAppearance.Pressed.Options.UseBackColor = True
        Me.cboMenuOperacoes.ItemAppearance.Pressed.Options.UseBorderColor = True
        Me.cboMenuOperacoes.ItemInMenuAppearance.Disabled.BackColor = System.Drawing.Color.RoyalBlue
        Me.cboMenuOperacoes.ItemInMenuAppearance.Disabled.BorderColor = System.Drawing.Color.RoyalBlue
        Me.cboMenuOperacoes.ItemInMenuAppearance.Disabled.ForeColor = System.Drawing.Color.RoyalBlue
        Me.cboMenuOperacoes.ItemInMenuAppearance.Disabled.Options.UseBackColor = True
        Me.cboMenuOperacoes.ItemInMenuAppearance.Disabled.Options.UseBorderColor = True
        Me.cboMenuOperacoes.ItemInMenuAppearance.Disabled.Options.UseForeColor = True
        Me.cboMenuOperacoes.ItemInMenuAppearance.Hovered.BackColor = System.Drawing.Color.RoyalBlue
        Me.cboMenuOperacoes.ItemInMenuAppearance.Hovered.BorderColor = System.Drawing.Color.RoyalBlue
        Me.cboMenuOperacoes.ItemInMenuAppearance.Hovered.ForeColor = System.Drawing.Color.RoyalBlue
        Me.cboMenuOperacoes.ItemInMenuAppearance.Hovered.Options.UseBackColor = True
        Me.cboMenuOperacoes.ItemInMenuAppearance.Hovered.Options.UseBorderColor = True
        Me.cboMenuOperacoes.ItemInMenuAppearance.Hovered.Options.UseForeColor = True
        Me.cboMenuOperacoes.ItemInMenuAppearance.Normal.BackColor = System.Drawing.Color.FromArgb(CType(CType(192, Byte), Integer), CType(CType(0, Byte), Integer), CType(CType(192, Byte), Integer))
        Me.cboMenuOperacoes.ItemInMenuAppearance.Normal.BorderColor = System.Drawing.Color.FromArgb(CType(CType(255, Byte), Integer), CType(CType(255, Byte), Integer), CType(CType(192, Byte), Integer))
        Me.cboMenuOperacoes.ItemInMenuAppearance.Normal.ForeColor = System.Drawing.Color.RoyalBlue
        Me.cboMenuOperacoes.ItemInMenuAppearance.Normal.Options.UseBackColor = True
        Me.cboMenuOperacoes.ItemInMenuAppearance.Normal.Options.UseBorderColor = True
        Me.cboMenuOperacoes.ItemInMenuAppearance.Normal.Options.UseForeColor = True
        Me.cboMenuOperacoes.ItemInMenuAppearance.Pressed.BackColor = System.Drawing.Color.White
        Me.cboMenuOperacoes.ItemInMenuAppearance.Pressed.BorderColor = System.Drawing.Color.White
        Me.cboMenuOperacoes.ItemInMenuAppearance.Pressed.Options.UseBackColor = True
        Me.cboMenuOperacoes.ItemInMenuAppearance.Pressed.Options.UseBorderColor = True
        Me.cboMenuOperacoes.LargeImageIndex = 0
        Me.cboMenuOperacoes.LinksPersistInfo.AddRange(New DevExpress.XtraBars.LinkPersistInfo() {New DevExpress.XtraBars.LinkPersistInfo(Me.btnMenuNovo), New DevExpress.XtraBars.LinkPersistInfo(Me.btnMenuCancelar), New DevExpress.XtraBars.LinkPersistInfo(Me.btnMenuGravar), New DevExpress.XtraBars.LinkPersistInfo(Me.btnMenuAtivarDesativar)})
        Me.cboMenuOperacoes.MenuAppearance.AppearanceMenu.Normal.BackColor = System.Drawing.Color.FromArgb(CType(CType(125, Byte), Integer), CType(CType(165, Byte), Integer), CType(CType(224, Byte), Integer))
        Me.cboMenuOperacoes.MenuAppearance.AppearanceMenu.Normal.BackColor2 = System.Drawing.Color.FromArgb(CType(CType(203, Byte), Integer), CType(CType(225, Byte), Integer), CType(CType(252, Byte), Integer))
        Me.cboMenuOperacoes.MenuAppearance.AppearanceMenu.Normal.BorderColor = System.Drawing.Color.FromArgb(CType(CType(166, Byte), Integer), CType(CType(198, Byte), Integer), CType(CType(239, Byte), Integer))
        Me.cboMenuOperacoes.MenuAppearance.AppearanceMenu.Normal.ForeColor = System.Drawing.Color.Navy
        Me.cboMenuOperacoes.MenuAppearance.AppearanceMenu.Normal.Options.UseForeColor = True
        Me.cboMenuOperacoes.MenuAppearance.SideStrip.BackColor = System.Drawing.Color.White
        Me.cboMenuOperacoes.MenuAppearance.SideStrip.BackColor2 = System.Drawing.Color.White
        Me.cboMenuOperacoes.MenuAppearance.SideStrip.BorderColor = System.Drawing.Color.White
        Me.cboMenuOperacoes.MenuAppearance.SideStrip.ForeColor = System.Drawing.Color.Navy
        Me.cboMenuOperacoes.MenuAppearance.SideStrip.GradientMode = System.Drawing.Drawing2D.LinearGradientMode.Vertical
        Me.cboMenuOperacoes.MenuAppearance.SideStrip.Options.UseForeColor = True
        Me.cboMenuOperacoes.Name = "cboMenuOperacoes"
        Me.cboMenuOperacoes.PaintStyle = DevExpress.XtraBars.BarItemPaintStyle.CaptionGlyph
        '
        'btnMenuNovo
        '
        Me.btnMenuNovo.Caption = "Inserir Nova Ficha"
        Me.btnMenuNovo.Id = 22
        Me.btnMenuNovo.ItemShortcut = New DevExpress.XtraBars.BarShortcut(System.Windows.Forms.Keys.F3)
        Me.btnMenuNovo.Name = "btnMenuNovo"
        '
        'btnMenuCancelar
        '
        Me.btnMenuCancelar.Caption = "Cancelar Operação"
        Me.btnMenuCancelar.Enabled = False
        Me.btnMenuCancelar.Id = 26
        Me.btnMenuCancelar.ItemShortcut = New DevExpress.XtraBars.BarShortcut(System.Windows.Forms.Keys.F4)
        Me.btnMenuCancelar.Name = "btnMenuCancelar"
        '
        'btnMenuGravar
        '
        Me.btnMenuGravar.Caption = "Gravar Dados na Ficha"
        Me.btnMenuGravar.Id = 27
        Me.btnMenuGravar.ItemShortcut = New DevExpress.XtraBars.BarShortcut(System.Windows.Forms.Keys.F5)
        Me.btnMenuGravar.Name = "btnMenuGravar"
        '
        'btnMenuAtivarDesativar
        '
        Me.btnMenuAtivarDesativar.Caption = "Desativar Endereço"
        Me.btnMenuAtivarDesativar.Id = 28
        Me.btnMenuAtivarDesativar.ItemShortcut = New DevExpress.XtraBars.BarShortcut(System.Windows.Forms.Keys.F6)
        Me.btnMenuAtivarDesativar.Name = "btnMenuAtivarDesativar"
        '
        'btnFim
        '
        Me.btnFim.Alignment = DevExpress.XtraBars.BarItemLinkAlignment.Right
        Me.btnFim.Caption = "&Fim"
        Me.btnFim.Id = 21
        Me.btnFim.ImageIndex = 0
        Me.btnFim.Name = "btnFim"
        Me.btnFim.PaintStyle = DevExpress.XtraBars.BarItemPaintStyle.CaptionGlyph
        '
        'barDockControlTop
        '
        Me.barDockControlTop.CausesValidation = False
        Me.barDockControlTop.Dock = System.Windows.Forms.DockStyle.Top
        Me.barDockControlTop.Location = New System.Drawing.Point(0, 0)
        Me.barDockControlTop.Size = New System.Drawing.Size(610, 37)
        '
        'barDockControlBottom
        '
        Me.barDockControlBottom.CausesValidation = False
        Me.barDockControlBottom.Dock = System.Windows.Forms.DockStyle.Bottom
        Me.barDockControlBottom.Location = New System.Drawing.Point(0, 529)
        Me.barDockControlBottom.Size = New System.Drawing.Size(610, 0)
        '
        'barDockControlLeft
        '
        Me.barDockControlLeft.CausesValidation = False
        Me.barDockControlLeft.Dock = System.Windows.Forms.DockStyle.Left
        Me.barDockControlLeft.Location = New System.Drawing.Point(0, 37)
        Me.barDockControlLeft.Size = New System.Drawing.Size(0, 492)
        '
        'barDockControlRight
        '
        Me.barDockControlRight.CausesValidation = False
        Me.barDockControlRight.Dock = System.Windows.Forms.DockStyle.Right
        Me.barDockControlRight.Location = New System.Drawing.Point(610, 37)
        Me.barDockControlRight.Size = New System.Drawing.Size(0, 492)
        '
        'dlfMenu
        '
        Me.dlfMenu.LookAndFeel.SkinName = "FcamaraMisterChefSkindefault"
        '
        'lblRodaPe
        '
        Me.lblRodaPe.Appearance.BackColor = System.Drawing.Color.FromArgb(CType(CType(203, Byte), Integer), CType(CType(225, Byte), Integer), CType(CType(252, Byte), Integer))
        Me.lblRodaPe.Appearance.BackColor2 = System.Drawing.Color.FromArgb(CType(CType(125, Byte), Integer), CType(CType(165, Byte), Integer), CType(CType(224, Byte), Integer))
        Me.lblRodaPe.Appearance.ForeColor = System.Drawing.Color.Navy
        Me.lblRodaPe.Appearance.GradientMode = System.Drawing.Drawing2D.LinearGradientMode.Vertical
        Me.lblRodaPe.AutoSizeMode = DevExpress.XtraEditors.LabelAutoSizeMode.None
        Me.lblRodaPe.Dock = System.Windows.Forms.DockStyle.Bottom
        Me.lblRodaPe.Location = New System.Drawing.Point(0, 507)
        Me.lblRodaPe.Name = "lblRodaPe"
        Me.lblRodaPe.Size = New System.Drawing.Size(610, 22)
        Me.lblRodaPe.TabIndex = 488
        Me.lblRodaPe.Text = "   F3 - Inserir   |   F4 - Cancelar   |   F5 - Gravar   |   F6 - Excluir  "
        '
        'FRM_Cadastro_ClientesEnderecos
        '
        Me.Appearance.BackColor = System.Drawing.Color.FromArgb(CType(CType(166, Byte), Integer), CType(CType(198, Byte), Integer), CType(CType(239, Byte), Integer))
        Me.Appearance.Options.UseBackColor = True
        Me.AutoScaleBaseSize = New System.Drawing.Size(5, 14)
        Me.ClientSize = New System.Drawing.Size(610, 529)
        Me.ControlBox = False
        Me.Controls.Add(Me.lblRodaPe)
        Me.Controls.Add(Me.panelDataGrid)
        Me.Controls.Add(Me.barDockControlLeft)
        Me.Controls.Add(Me.barDockControlRight)
        Me.Controls.Add(Me.barDockControlBottom)
        Me.Controls.Add(Me.barDockControlTop)
        Me.FormBorderStyle = System.Windows.Forms.FormBorderStyle.FixedSingle
        Me.KeyPreview = True
        Me.MaximizeBox = False
        Me.MinimizeBox = False
        Me.Name = "FRM_Cadastro_ClientesEnderecos"
        Me.ShowInTaskbar = False
        Me.StartPosition = System.Windows.Forms.FormStartPosition.CenterScreen
        Me.Text = ":: Cadastro de Endereços do Cliente ::"
        Me.panelDataGrid.ResumeLayout(False)
        Me.GroupBox1.ResumeLayout(False)
        Me.GroupBox1.PerformLayout()
        CType(Me.gridControlEnderecos, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.gridViewEnderecos, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.bmrMenu, System.ComponentModel.ISupportInitialize).EndInit()
        Me.ResumeLayout(False)

    End Sub
    Friend WithEvents imlMenu As System.Windows.Forms.ImageList
    Friend WithEvents bmrMenu As DevExpress.XtraBars.BarManager
    Friend WithEvents barMenu As DevExpress.XtraBars.Bar
    Friend WithEvents cboMenuOperacoes As DevExpress.XtraBars.BarSubItem
    Friend WithEvents btnMenuNovo As DevExpress.XtraBars.BarButtonItem
    Friend WithEvents btnMenuCancelar As DevExpress.XtraBars.BarButtonItem
    Friend WithEvents btnMenuGravar As DevExpress.XtraBars.BarButtonItem
    Friend WithEvents btnMenuAtivarDesativar As DevExpress.XtraBars.BarButtonItem
    Friend WithEvents btnFim As DevExpress.XtraBars.BarButtonItem
    Friend WithEvents barDockControlTop As DevExpress.XtraBars.BarDockControl
    Friend WithEvents barDockControlBottom As DevExpress.XtraBars.BarDockControl
    Friend WithEvents barDockControlLeft As DevExpress.XtraBars.BarDockControl
    Friend WithEvents barDockControlRight As DevExpress.XtraBars.BarDockControl
    Friend WithEvents dlfMenu As DevExpress.LookAndFeel.DefaultLookAndFeel
    Friend WithEvents lblRodaPe As DevExpress.XtraEditors.LabelControl
    Friend WithEvents txtNumero As Controles.TextoNumerico
    Friend WithEvents lblNumero As System.Windows.Forms.Label
    Friend WithEvents txtEndereco As Controles.TextoNumerico
    Friend WithEvents lblEndereco As System.Windows.Forms.Label
    Friend WithEvents txtComplemento As Controles.TextoNumerico
    Friend WithEvents lblComplemento As System.Windows.Forms.Label
    Friend WithEvents cboUF As Stimulsoft.Controls.StiComboBox
    Friend WithEvents txtBairro As Controles.TextoNumerico
    Friend WithEvents lblBairro As System.Windows.Forms.Label
    Friend WithEvents lblCidade As System.Windows.Forms.Label
    Friend WithEvents cboCidade As Stimulsoft.Controls.StiComboBox
    Friend WithEvents lblUF As System.Windows.Forms.Label
    Friend WithEvents lblRegiao As System.Windows.Forms.Label
    Friend WithEvents cboRegiao As Stimulsoft.Controls.StiComboBox
    Friend WithEvents txtCEP As Controles.TextoNumerico
    Friend WithEvents lblCEP As System.Windows.Forms.Label
    Friend WithEvents ColObjectId As DevExpress.XtraGrid.Columns.GridColumn
    Friend WithEvents ColIdentificacao As DevExpress.XtraGrid.Columns.GridColumn
    Friend WithEvents ColEndereco As DevExpress.XtraGrid.Columns.GridColumn
    Friend WithEvents ColNumero As DevExpress.XtraGrid.Columns.GridColumn
    Friend WithEvents ColBairro As DevExpress.XtraGrid.Columns.GridColumn
    Friend WithEvents ColUF As DevExpress.XtraGrid.Columns.GridColumn
    Friend WithEvents ColCidade As DevExpress.XtraGrid.Columns.GridColumn
    Friend WithEvents ColCEP As DevExpress.XtraGrid.Columns.GridColumn
    Friend WithEvents ColCodigoCidadeIbge As DevExpress.XtraGrid.Columns.GridColumn
    Friend WithEvents ColCodigoUfIbge As DevExpress.XtraGrid.Columns.GridColumn
    Friend WithEvents ColNomeRegiao As DevExpress.XtraGrid.Columns.GridColumn
    Friend WithEvents ColCodigoRegiao As DevExpress.XtraGrid.Columns.GridColumn
    Friend WithEvents ColDataAtualizacao As DevExpress.XtraGrid.Columns.GridColumn
    Friend WithEvents ColOperador As DevExpress.XtraGrid.Columns.GridColumn
    Friend WithEvents ColAtivo As DevExpress.XtraGrid.Columns.GridColumn
    Friend WithEvents ColPrincipal As DevExpress.XtraGrid.Columns.GridColumn
    Friend WithEvents lblRestricao As System.Windows.Forms.Label
    Friend WithEvents ColComplemento As DevExpress.XtraGrid.Columns.GridColumn

End Class
