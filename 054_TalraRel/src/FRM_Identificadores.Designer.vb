<Global.Microsoft.VisualBasic.CompilerServices.DesignerGenerated()> _
Partial Class FRM_Identificadores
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

    'OBSERVAÇÃO: o procedimento a seguir é exigido pelo Windows Form Designer
    'Pode ser modificado usando o Windows Form Designer.  
    'Não o modifique usando o editor de códigos.
    <System.Diagnostics.DebuggerStepThrough()> _
    Private Sub InitializeComponent()
        Me.components = New System.ComponentModel.Container()
        Dim resources As System.ComponentModel.ComponentResourceManager = New System.ComponentModel.ComponentResourceManager(GetType(FRM_Identificadores))
        Me.PanelControl2 = New DevExpress.XtraEditors.PanelControl()
        Me.GroupBox1 = New System.Windows.Forms.GroupBox()
        Me.txtCodProd = New Controles.TextoNumerico()
        Me.Label3 = New System.Windows.Forms.Label()
        Me.txtUndProd = New Controles.TextoNumerico()
        Me.txtGrpProd = New Controles.TextoNumerico()
        Me.txtSubgProd = New Controles.TextoNumerico()
        Me.Label4 = New System.Windows.Forms.Label()
        Me.Label5 = New System.Windows.Forms.Label()
        Me.txtNmProd = New Controles.TextoNumerico()
        Me.Label6 = New System.Windows.Forms.Label()
        Me.Label8 = New System.Windows.Forms.Label()
        Me.GBoxContaSelecionada = New System.Windows.Forms.GroupBox()
        Me.btnAcao = New DevExpress.XtraEditors.SimpleButton()
        Me.gridControl = New DevExpress.XtraGrid.GridControl()
        Me.grdIdentificadores = New DevExpress.XtraGrid.Views.Grid.GridView()
        Me.ID = New DevExpress.XtraGrid.Columns.GridColumn()
        Me.COD_STATUS = New DevExpress.XtraGrid.Columns.GridColumn()
        Me.ColCodigo = New DevExpress.XtraGrid.Columns.GridColumn()
        Me.ColStatus = New DevExpress.XtraGrid.Columns.GridColumn()
        Me.ColDtAtualizacao = New DevExpress.XtraGrid.Columns.GridColumn()
        Me.Calculadora = New DevExpress.XtraEditors.Repository.RepositoryItemCalcEdit()
        Me.RepositoryItemLookUpEdit1 = New DevExpress.XtraEditors.Repository.RepositoryItemLookUpEdit()
        Me.GridView4 = New DevExpress.XtraGrid.Views.Grid.GridView()
        Me.txtCodIdentificador = New Controles.TextoNumerico()
        Me.lblCodigoProduto = New System.Windows.Forms.Label()
        Me.bmrMenu = New DevExpress.XtraBars.BarManager(Me.components)
        Me.barMenu = New DevExpress.XtraBars.Bar()
        Me.btnMenuOperacoes = New DevExpress.XtraBars.BarSubItem()
        Me.btnMenuOperacoesGravar = New DevExpress.XtraBars.BarButtonItem()
        Me.btnMenuOperacoesCancelar = New DevExpress.XtraBars.BarButtonItem()
        Me.btnFim = New DevExpress.XtraBars.BarButtonItem()
        Me.BarDockControl1 = New DevExpress.XtraBars.BarDockControl()
        Me.BarDockControl2 = New DevExpress.XtraBars.BarDockControl()
        Me.BarDockControl3 = New DevExpress.XtraBars.BarDockControl()
        Me.BarDockControl4 = New DevExpress.XtraBars.BarDockControl()
        Me.imlMenu = New System.Windows.Forms.ImageList(Me.components)
        Me.btnMenuImprime = New DevExpress.XtraBars.BarButtonItem()
        Me.btnMenuImprimeProdutos = New DevExpress.XtraBars.BarButtonItem()
        Me.btnMenuCopiarProduto = New DevExpress.XtraBars.BarButtonItem()
        Me.btnMenuCopiarLoja = New DevExpress.XtraBars.BarButtonItem()
        Me.RepositoryItemImageEdit1 = New DevExpress.XtraEditors.Repository.RepositoryItemImageEdit()
        Me.RepositoryItemTextEdit3 = New DevExpress.XtraEditors.Repository.RepositoryItemTextEdit()
        Me.dlfMenu = New DevExpress.LookAndFeel.DefaultLookAndFeel(Me.components)
        Me.lblRodape = New DevExpress.XtraEditors.LabelControl()
        CType(Me.PanelControl2, System.ComponentModel.ISupportInitialize).BeginInit()
        Me.PanelControl2.SuspendLayout()
        Me.GroupBox1.SuspendLayout()
        Me.GBoxContaSelecionada.SuspendLayout()
        CType(Me.gridControl, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.grdIdentificadores, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.Calculadora, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.RepositoryItemLookUpEdit1, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.GridView4, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.bmrMenu, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.RepositoryItemImageEdit1, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.RepositoryItemTextEdit3, System.ComponentModel.ISupportInitialize).BeginInit()
        Me.SuspendLayout()
        '
        'PanelControl2
        '
        Me.PanelControl2.Anchor = CType(((System.Windows.Forms.AnchorStyles.Top Or System.Windows.Forms.AnchorStyles.Bottom) _
                    Or System.Windows.Forms.AnchorStyles.Left) _
                    Or System.Windows.Forms.AnchorStyles.Right, System.Windows.Forms.AnchorStyles)
        Me.PanelControl2.Appearance.BackColor = System.Drawing.Color.WhiteSmoke
        Me.PanelControl2.Appearance.Options.UseBackColor = True
        Me.PanelControl2.BorderStyle = DevExpress.XtraEditors.Controls.BorderStyles.Simple
        Me.PanelControl2.Controls.Add(Me.GroupBox1)
        Me.PanelControl2.Controls.Add(Me.GBoxContaSelecionada)
        Me.PanelControl2.Location = New System.Drawing.Point(9, 40)
        Me.PanelControl2.Name = "PanelControl2"
        Me.PanelControl2.Size = New System.Drawing.Size(776, 383)
        Me.PanelControl2.TabIndex = 0
        '
        'GroupBox1
        '
        Me.GroupBox1.Anchor = CType(((System.Windows.Forms.AnchorStyles.Top Or System.Windows.Forms.AnchorStyles.Left) _
                    Or System.Windows.Forms.AnchorStyles.Right), System.Windows.Forms.AnchorStyles)
        Me.GroupBox1.Controls.Add(Me.txtCodProd)
        Me.GroupBox1.Controls.Add(Me.Label3)
        Me.GroupBox1.Controls.Add(Me.txtUndProd)
        Me.GroupBox1.Controls.Add(Me.txtGrpProd)
        Me.GroupBox1.Controls.Add(Me.txtSubgProd)
        Me.GroupBox1.Controls.Add(Me.Label4)
        Me.GroupBox1.Controls.Add(Me.Label5)
        Me.GroupBox1.Controls.Add(Me.txtNmProd)
        Me.GroupBox1.Controls.Add(Me.Label6)
        Me.GroupBox1.Controls.Add(Me.Label8)
        Me.GroupBox1.ForeColor = System.Drawing.Color.RoyalBlue
        Me.GroupBox1.Location = New System.Drawing.Point(8, 8)
        Me.GroupBox1.Name = "GroupBox1"
        Me.GroupBox1.Size = New System.Drawing.Size(760, 64)
        Me.GroupBox1.TabIndex = 0
        Me.GroupBox1.TabStop = False
        Me.GroupBox1.Text = " Dados do Produto"
        '
        'txtCodProd
        '
        Me.txtCodProd.AutoCompletar = Controles.TextoNumerico.SimNao.Nao
        Me.txtCodProd.BackColor = System.Drawing.Color.White
        Me.txtCodProd.CorDeFundo = Controles.TextoNumerico.TipoCorDeFundo.ControlesEditaveis
        Me.txtCodProd.EnterTab = Controles.TextoNumerico.SimNao.Sim
        Me.txtCodProd.Foco = Controles.TextoNumerico.TipoGotFocus.GotFocusNormal
        Me.txtCodProd.Font = New System.Drawing.Font("Microsoft Sans Serif", 8.25!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.txtCodProd.ForeColor = System.Drawing.Color.Navy
        Me.txtCodProd.Formatacao = Controles.TextoNumerico.TipoFormatacao.SomenteAlfabeticoNumerico
        Me.txtCodProd.FormatacaoTexto = Controles.TextoNumerico.TipoFonteEscolhida.Padrao
        Me.txtCodProd.Location = New System.Drawing.Point(16, 32)
        Me.txtCodProd.MaxLength = 14
        Me.txtCodProd.MostrarMensagem = True
        Me.txtCodProd.Name = "txtCodProd"
        Me.txtCodProd.Size = New System.Drawing.Size(64, 20)
        Me.txtCodProd.TabIndex = 0
        '
        'Label3
        '
        Me.Label3.BackColor = System.Drawing.Color.WhiteSmoke
        Me.Label3.Font = New System.Drawing.Font("Arial", 8.25!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.Label3.ForeColor = System.Drawing.SystemColors.ControlText
        Me.Label3.Location = New System.Drawing.Point(515, 16)
        Me.Label3.Name = "Label3"
        Me.Label3.Size = New System.Drawing.Size(56, 13)
        Me.Label3.TabIndex = 207
        Me.Label3.Text = "Grupo"
        Me.Label3.TextAlign = System.Drawing.ContentAlignment.MiddleLeft
        '
        'txtUndProd
        '
        Me.txtUndProd.AutoCompletar = Controles.TextoNumerico.SimNao.Nao
        Me.txtUndProd.BackColor = System.Drawing.Color.White
        Me.txtUndProd.CorDeFundo = Controles.TextoNumerico.TipoCorDeFundo.ControlesEditaveis
        Me.txtUndProd.EnterTab = Controles.TextoNumerico.SimNao.Nao
        Me.txtUndProd.Foco = Controles.TextoNumerico.TipoGotFocus.GotFocusNormal
        Me.txtUndProd.ForeColor = System.Drawing.Color.Navy
        Me.txtUndProd.Formatacao = Controles.TextoNumerico.TipoFormatacao.Normal
        Me.txtUndProd.FormatacaoTexto = Controles.TextoNumerico.TipoFonteEscolhida.Padrao
        Me.txtUndProd.Location = New System.Drawing.Point(464, 32)
        Me.txtUndProd.MaxLength = 4
        Me.txtUndProd.MostrarMensagem = True
        Me.txtUndProd.Name = "txtUndProd"
        Me.txtUndProd.ReadOnly = True
        Me.txtUndProd.Size = New System.Drawing.Size(40, 21)
        Me.txtUndProd.TabIndex = 2
        Me.txtUndProd.TabStop = False
        '
        'txtGrpProd
        '
        Me.txtGrpProd.AutoCompletar = Controles.TextoNumerico.SimNao.Nao
        Me.txtGrpProd.BackColor = System.Drawing.Color.White
        Me.txtGrpProd.CorDeFundo = Controles.TextoNumerico.TipoCorDeFundo.ControlesEditaveis
        Me.txtGrpProd.EnterTab = Controles.TextoNumerico.SimNao.Nao
        Me.txtGrpProd.Foco = Controles.TextoNumerico.TipoGotFocus.GotFocusNormal
        Me.txtGrpProd.Font = New System.Drawing.Font("Microsoft Sans Serif", 8.25!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.txtGrpProd.ForeColor = System.Drawing.Color.Navy
        Me.txtGrpProd.Formatacao = Controles.TextoNumerico.TipoFormatacao.Normal
        Me.txtGrpProd.FormatacaoTexto = Controles.TextoNumerico.TipoFonteEscolhida.Padrao
        Me.txtGrpProd.Location = New System.Drawing.Point(515, 32)
        Me.txtGrpProd.MaxLength = 100
        Me.txtGrpProd.MostrarMensagem = True
        Me.txtGrpProd.Name = "txtGrpProd"
        Me.txtGrpProd.ReadOnly = True
        Me.txtGrpProd.Size = New System.Drawing.Size(103, 20)
        Me.txtGrpProd.TabIndex = 4
        Me.txtGrpProd.TabStop = False
        Me.txtGrpProd.Tag = "OBRIGATORIO"
        '
        'txtSubgProd
        '
        Me.txtSubgProd.AutoCompletar = Controles.TextoNumerico.SimNao.Nao
        Me.txtSubgProd.BackColor = System.Drawing.Color.White
        Me.txtSubgProd.CorDeFundo = Controles.TextoNumerico.TipoCorDeFundo.ControlesEditaveis
        Me.txtSubgProd.EnterTab = Controles.TextoNumerico.SimNao.Nao
        Me.txtSubgProd.Foco = Controles.TextoNumerico.TipoGotFocus.GotFocusNormal
        Me.txtSubgProd.Font = New System.Drawing.Font("Microsoft Sans Serif", 8.25!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.txtSubgProd.ForeColor = System.Drawing.Color.Navy
        Me.txtSubgProd.Formatacao = Controles.TextoNumerico.TipoFormatacao.Normal
        Me.txtSubgProd.FormatacaoTexto = Controles.TextoNumerico.TipoFonteEscolhida.Padrao
        Me.txtSubgProd.Location = New System.Drawing.Point(630, 32)
        Me.txtSubgProd.MaxLength = 100
        Me.txtSubgProd.MostrarMensagem = True
        Me.txtSubgProd.Name = "txtSubgProd"
        Me.txtSubgProd.ReadOnly = True
        Me.txtSubgProd.Size = New System.Drawing.Size(104, 20)
        Me.txtSubgProd.TabIndex = 5
        Me.txtSubgProd.TabStop = False
        Me.txtSubgProd.Tag = "OBRIGATORIO"
        '
        'Label4
        '
        Me.Label4.BackColor = System.Drawing.Color.WhiteSmoke
        Me.Label4.Font = New System.Drawing.Font("Arial", 8.25!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.Label4.ForeColor = System.Drawing.SystemColors.ControlText
        Me.Label4.Location = New System.Drawing.Point(632, 16)
        Me.Label4.Name = "Label4"
        Me.Label4.Size = New System.Drawing.Size(64, 13)
        Me.Label4.TabIndex = 206
        Me.Label4.Text = "Subgrupo"
        Me.Label4.TextAlign = System.Drawing.ContentAlignment.MiddleLeft
        '
        'Label5
        '
        Me.Label5.BackColor = System.Drawing.Color.WhiteSmoke
        Me.Label5.Font = New System.Drawing.Font("Arial", 8.25!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.Label5.ForeColor = System.Drawing.SystemColors.ControlText
        Me.Label5.Location = New System.Drawing.Point(96, 16)
        Me.Label5.Name = "Label5"
        Me.Label5.Size = New System.Drawing.Size(104, 13)
        Me.Label5.TabIndex = 205
        Me.Label5.Text = "Nome Produto"
        Me.Label5.TextAlign = System.Drawing.ContentAlignment.MiddleLeft
        '
        'txtNmProd
        '
        Me.txtNmProd.AutoCompletar = Controles.TextoNumerico.SimNao.Nao
        Me.txtNmProd.BackColor = System.Drawing.Color.White
        Me.txtNmProd.CorDeFundo = Controles.TextoNumerico.TipoCorDeFundo.ControlesEditaveis
        Me.txtNmProd.EnterTab = Controles.TextoNumerico.SimNao.Nao
        Me.txtNmProd.Foco = Controles.TextoNumerico.TipoGotFocus.GotFocusNormal
        Me.txtNmProd.Font = New System.Drawing.Font("Microsoft Sans Serif", 8.25!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.txtNmProd.ForeColor = System.Drawing.Color.Navy
        Me.txtNmProd.Formatacao = Controles.TextoNumerico.TipoFormatacao.Normal
        Me.txtNmProd.FormatacaoTexto = Controles.TextoNumerico.TipoFonteEscolhida.Padrao
        Me.txtNmProd.Location = New System.Drawing.Point(96, 32)
        Me.txtNmProd.MaxLength = 100
        Me.txtNmProd.MostrarMensagem = True
        Me.txtNmProd.Name = "txtNmProd"
        Me.txtNmProd.ReadOnly = True
        Me.txtNmProd.Size = New System.Drawing.Size(352, 20)
        Me.txtNmProd.TabIndex = 1
        Me.txtNmProd.TabStop = False
        Me.txtNmProd.Tag = "OBRIGATORIO"
        '
        'Label6
        '
        Me.Label6.BackColor = System.Drawing.Color.WhiteSmoke
        Me.Label6.Font = New System.Drawing.Font("Arial", 8.25!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.Label6.ForeColor = System.Drawing.SystemColors.ControlText
        Me.Label6.Location = New System.Drawing.Point(16, 16)
        Me.Label6.Name = "Label6"
        Me.Label6.Size = New System.Drawing.Size(64, 13)
        Me.Label6.TabIndex = 204
        Me.Label6.Text = "Código"
        Me.Label6.TextAlign = System.Drawing.ContentAlignment.MiddleLeft
        '
        'Label8
        '
        Me.Label8.BackColor = System.Drawing.Color.WhiteSmoke
        Me.Label8.Font = New System.Drawing.Font("Arial", 8.25!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.Label8.ForeColor = System.Drawing.SystemColors.ControlText
        Me.Label8.ImageAlign = System.Drawing.ContentAlignment.MiddleLeft
        Me.Label8.Location = New System.Drawing.Point(464, 16)
        Me.Label8.Name = "Label8"
        Me.Label8.Size = New System.Drawing.Size(24, 17)
        Me.Label8.TabIndex = 208
        Me.Label8.Text = "Un."
        '
        'GBoxContaSelecionada
        '
        Me.GBoxContaSelecionada.Anchor = CType(((System.Windows.Forms.AnchorStyles.Top Or System.Windows.Forms.AnchorStyles.Left) _
                    Or System.Windows.Forms.AnchorStyles.Right), System.Windows.Forms.AnchorStyles)
        Me.GBoxContaSelecionada.Controls.Add(Me.btnAcao)
        Me.GBoxContaSelecionada.Controls.Add(Me.gridControl)
        Me.GBoxContaSelecionada.Controls.Add(Me.txtCodIdentificador)
        Me.GBoxContaSelecionada.Controls.Add(Me.lblCodigoProduto)
        Me.GBoxContaSelecionada.ForeColor = System.Drawing.Color.RoyalBlue
        Me.GBoxContaSelecionada.Location = New System.Drawing.Point(8, 80)
        Me.GBoxContaSelecionada.Name = "GBoxContaSelecionada"
        Me.GBoxContaSelecionada.Size = New System.Drawing.Size(760, 296)
        Me.GBoxContaSelecionada.TabIndex = 1
        Me.GBoxContaSelecionada.TabStop = False
        Me.GBoxContaSelecionada.Text = " Identificadores"
        '
        'btnAcao
        '
        Me.btnAcao.Appearance.ForeColor = System.Drawing.Color.RoyalBlue
        Me.btnAcao.Appearance.Options.UseForeColor = True
        Me.btnAcao.Location = New System.Drawing.Point(408, 38)
        Me.btnAcao.Name = "btnAcao"
        Me.btnAcao.Size = New System.Drawing.Size(48, 22)
        Me.btnAcao.TabIndex = 1
        Me.btnAcao.Text = "Gravar"
        '
        'gridControl
        '
        Me.gridControl.Anchor = CType((((System.Windows.Forms.AnchorStyles.Top Or System.Windows.Forms.AnchorStyles.Bottom) _
                    Or System.Windows.Forms.AnchorStyles.Left) _
                    Or System.Windows.Forms.AnchorStyles.Right), System.Windows.Forms.AnchorStyles)
        Me.gridControl.Location = New System.Drawing.Point(16, 75)
        Me.gridControl.LookAndFeel.Style = DevExpress.LookAndFeel.LookAndFeelStyle.UltraFlat
        Me.gridControl.MainView = Me.grdIdentificadores
        Me.gridControl.Name = "gridControl"
        Me.gridControl.RepositoryItems.AddRange(New DevExpress.XtraEditors.Repository.RepositoryItem() {Me.Calculadora, Me.RepositoryItemLookUpEdit1})
        Me.gridControl.Size = New System.Drawing.Size(728, 205)
        Me.gridControl.TabIndex = 205
        Me.gridControl.ViewCollection.AddRange(New DevExpress.XtraGrid.Views.Base.BaseView() {Me.grdIdentificadores, Me.GridView4})
        '
        'grdIdentificadores
        '
        Me.grdIdentificadores.Appearance.ColumnFilterButton.BackColor = System.Drawing.Color.FromArgb(CType(CType(221, Byte), Integer), CType(CType(236, Byte), Integer), CType(CType(254, Byte), Integer))
        Me.grdIdentificadores.Appearance.ColumnFilterButton.BackColor2 = System.Drawing.Color.FromArgb(CType(CType(132, Byte), Integer), CType(CType(171, Byte), Integer), CType(CType(228, Byte), Integer))
        Me.grdIdentificadores.Appearance.ColumnFilterButton.BorderColor = System.Drawing.Color.FromArgb(CType(CType(221, Byte), Integer), CType(CType(236, Byte), Integer), CType(CType(254, Byte), Integer))
        Me.grdIdentificadores.Appearance.ColumnFilterButton.ForeColor = System.Drawing.Color.Black
        Me.grdIdentificadores.Appearance.ColumnFilterButton.GradientMode = System.Drawing.Drawing2D.LinearGradientMode.Vertical
        Me.grdIdentificadores.Appearance.ColumnFilterButton.Options.UseBackColor = True
        Me.grdIdentificadores.Appearance.ColumnFilterButton.Options.UseBorderColor = True
        Me.grdIdentificadores.Appearance.ColumnFilterButton.Options.UseForeColor = True
        Me.grdIdentificadores.Appearance.ColumnFilterButtonActive.BackColor = System.Drawing.Color.FromArgb(CType(CType(247, Byte), Integer), CType(CType(251, Byte), Integer), CType(CType(255, Byte), Integer))
        Me.grdIdentificadores.Appearance.ColumnFilterButtonActive.BackColor2 = System.Drawing.Color.FromArgb(CType(CType(154, Byte), Integer), CType(CType(190, Byte), Integer), CType(CType(243, Byte), Integer))
        Me.grdIdentificadores.Appearance.ColumnFilterButtonActive.BorderColor = System.Drawing.Color.FromArgb(CType(CType(247, Byte), Integer), CType(CType(251, Byte), Integer), CType(CType(255, Byte), Integer))
        Me.grdIdentificadores.Appearance.ColumnFilterButtonActive.ForeColor = System.Drawing.Color.Black
        Me.grdIdentificadores.Appearance.ColumnFilterButtonActive.GradientMode = System.Drawing.Drawing2D.LinearGradientMode.Vertical
        Me.grdIdentificadores.Appearance.ColumnFilterButtonActive.Options.UseBackColor = True
        Me.grdIdentificadores.Appearance.ColumnFilterButtonActive.Options.UseBorderColor = True
        Me.grdIdentificadores.Appearance.ColumnFilterButtonActive.Options.UseForeColor = True
        Me.grdIdentificadores.Appearance.Empty.BackColor = System.Drawing.Color.White
        Me.grdIdentificadores.Appearance.Empty.Options.UseBackColor = True
        Me.grdIdentificadores.Appearance.EvenRow.BackColor = System.Drawing.Color.FromArgb(CType(CType(231, Byte), Integer), CType(CType(242, Byte), Integer), CType(CType(254, Byte), Integer))
        Me.grdIdentificadores.Appearance.EvenRow.Font = New System.Drawing.Font("Arial", 8.25!)
        Me.grdIdentificadores.Appearance.EvenRow.ForeColor = System.Drawing.Color.Navy
        Me.grdIdentificadores.Appearance.EvenRow.Options.UseBackColor = True
        Me.grdIdentificadores.Appearance.EvenRow.Options.UseFont = True
        Me.grdIdentificadores.Appearance.EvenRow.Options.UseForeColor = True
        Me.grdIdentificadores.Appearance.FilterCloseButton.BackColor = System.Drawing.Color.FromArgb(CType(CType(221, Byte), Integer), CType(CType(236, Byte), Integer), CType(CType(254, Byte), Integer))
        Me.grdIdentificadores.Appearance.FilterCloseButton.BackColor2 = System.Drawing.Color.FromArgb(CType(CType(132, Byte), Integer), CType(CType(171, Byte), Integer), CType(CType(228, Byte), Integer))
        Me.grdIdentificadores.Appearance.FilterCloseButton.BorderColor = System.Drawing.Color.FromArgb(CType(CType(221, Byte), Integer), CType(CType(236, Byte), Integer), CType(CType(254, Byte), Integer))
        Me.grdIdentificadores.Appearance.FilterCloseButton.ForeColor = System.Drawing.Color.Black
        Me.grdIdentificadores.Appearance.FilterCloseButton.GradientMode = System.Drawing.Drawing2D.LinearGradientMode.Vertical
        Me.grdIdentificadores.Appearance.FilterCloseButton.Options.UseBackColor = True
        Me.grdIdentificadores.Appearance.FilterCloseButton.Options.UseBorderColor = True
        Me.grdIdentificadores.Appearance.FilterCloseButton.Options.UseForeColor = True
        Me.grdIdentificadores.Appearance.FilterPanel.BackColor = System.Drawing.Color.FromArgb(CType(CType(62, Byte), Integer), CType(CType(109, Byte), Integer), CType(CType(185, Byte), Integer))
        Me.grdIdentificadores.Appearance.FilterPanel.ForeColor = System.Drawing.Color.White
        Me.grdIdentificadores.Appearance.FilterPanel.Options.UseBackColor = True
        Me.grdIdentificadores.Appearance.FilterPanel.Options.UseForeColor = True
        Me.grdIdentificadores.Appearance.FixedLine.BackColor = System.Drawing.Color.FromArgb(CType(CType(59, Byte), Integer), CType(CType(97, Byte), Integer), CType(CType(156, Byte), Integer))
        Me.grdIdentificadores.Appearance.FixedLine.Options.UseBackColor = True
        Me.grdIdentificadores.Appearance.FocusedCell.BackColor = System.Drawing.Color.White
        Me.grdIdentificadores.Appearance.FocusedCell.Font = New System.Drawing.Font("Arial", 8.25!)
        Me.grdIdentificadores.Appearance.FocusedCell.ForeColor = System.Drawing.Color.Navy
        Me.grdIdentificadores.Appearance.FocusedCell.Options.UseBackColor = True
        Me.grdIdentificadores.Appearance.FocusedCell.Options.UseFont = True
        Me.grdIdentificadores.Appearance.FocusedCell.Options.UseForeColor = True
        Me.grdIdentificadores.Appearance.FocusedRow.BackColor = System.Drawing.Color.FromArgb(CType(CType(49, Byte), Integer), CType(CType(106, Byte), Integer), CType(CType(197, Byte), Integer))
        Me.grdIdentificadores.Appearance.FocusedRow.Font = New System.Drawing.Font("Arial", 8.25!)
        Me.grdIdentificadores.Appearance.FocusedRow.ForeColor = System.Drawing.Color.Gainsboro
        Me.grdIdentificadores.Appearance.FocusedRow.Options.UseBackColor = True
        Me.grdIdentificadores.Appearance.FocusedRow.Options.UseFont = True
        Me.grdIdentificadores.Appearance.FocusedRow.Options.UseForeColor = True
        Me.grdIdentificadores.Appearance.FooterPanel.BackColor = System.Drawing.Color.FromArgb(CType(CType(221, Byte), Integer), CType(CType(236, Byte), Integer), CType(CType(254, Byte), Integer))
        Me.grdIdentificadores.Appearance.FooterPanel.BackColor2 = System.Drawing.Color.FromArgb(CType(CType(132, Byte), Integer), CType(CType(171, Byte), Integer), CType(CType(228, Byte), Integer))
        Me.grdIdentificadores.Appearance.FooterPanel.BorderColor = System.Drawing.Color.FromArgb(CType(CType(221, Byte), Integer), CType(CType(236, Byte), Integer), CType(CType(254, Byte), Integer))
        Me.grdIdentificadores.Appearance.FooterPanel.Font = New System.Drawing.Font("Arial", 8.25!, System.Drawing.FontStyle.Bold)
        Me.grdIdentificadores.Appearance.FooterPanel.ForeColor = System.Drawing.Color.Navy
        Me.grdIdentificadores.Appearance.FooterPanel.GradientMode = System.Drawing.Drawing2D.LinearGradientMode.Vertical
        Me.grdIdentificadores.Appearance.FooterPanel.Options.UseBackColor = True
        Me.grdIdentificadores.Appearance.FooterPanel.Options.UseBorderColor = True
        Me.grdIdentificadores.Appearance.FooterPanel.Options.UseFont = True
        Me.grdIdentificadores.Appearance.FooterPanel.Options.UseForeColor = True
        Me.grdIdentificadores.Appearance.FooterPanel.Options.UseTextOptions = True
        Me.grdIdentificadores.Appearance.FooterPanel.TextOptions.HAlignment = DevExpress.Utils.HorzAlignment.Far
        Me.grdIdentificadores.Appearance.GroupButton.BackColor = System.Drawing.Color.FromArgb(CType(CType(193, Byte), Integer), CType(CType(216, Byte), Integer), CType(CType(247, Byte), Integer))
        Me.grdIdentificadores.Appearance.GroupButton.BorderColor = System.Drawing.Color.FromArgb(CType(CType(193, Byte), Integer), CType(CType(216, Byte), Integer), CType(CType(247, Byte), Integer))
        Me.grdIdentificadores.Appearance.GroupButton.ForeColor = System.Drawing.Color.Black
        Me.grdIdentificadores.Appearance.GroupButton.Options.UseBackColor = True
        Me.grdIdentificadores.Appearance.GroupButton.Options.UseBorderColor = True
        Me.grdIdentificadores.Appearance.GroupButton.Options.UseForeColor = True
        Me.grdIdentificadores.Appearance.GroupFooter.BackColor = System.Drawing.Color.FromArgb(CType(CType(193, Byte), Integer), CType(CType(216, Byte), Integer), CType(CType(247, Byte), Integer))
        Me.grdIdentificadores.Appearance.GroupFooter.BorderColor = System.Drawing.Color.FromArgb(CType(CType(193, Byte), Integer), CType(CType(216, Byte), Integer), CType(CType(247, Byte), Integer))
        Me.grdIdentificadores.Appearance.GroupFooter.Font = New System.Drawing.Font("Arial", 8.25!, CType((System.Drawing.FontStyle.Bold Or System.Drawing.FontStyle.Italic), System.Drawing.FontStyle))
        Me.grdIdentificadores.Appearance.GroupFooter.ForeColor = System.Drawing.Color.Navy
        Me.grdIdentificadores.Appearance.GroupFooter.Options.UseBackColor = True
        Me.grdIdentificadores.Appearance.GroupFooter.Options.UseBorderColor = True
        Me.grdIdentificadores.Appearance.GroupFooter.Options.UseFont = True
        Me.grdIdentificadores.Appearance.GroupFooter.Options.UseForeColor = True
        Me.grdIdentificadores.Appearance.GroupFooter.Options.UseTextOptions = True
        Me.grdIdentificadores.Appearance.GroupFooter.TextOptions.HAlignment = DevExpress.Utils.HorzAlignment.Far
        Me.grdIdentificadores.Appearance.GroupPanel.BackColor = System.Drawing.Color.FromArgb(CType(CType(62, Byte), Integer), CType(CType(109, Byte), Integer), CType(CType(185, Byte), Integer))
        Me.grdIdentificadores.Appearance.GroupPanel.Font = New System.Drawing.Font("Arial", 9.0!, System.Drawing.FontStyle.Bold)
        Me.grdIdentificadores.Appearance.GroupPanel.ForeColor = System.Drawing.Color.FromArgb(CType(CType(221, Byte), Integer), CType(CType(236, Byte), Integer), CType(CType(254, Byte), Integer))
        Me.grdIdentificadores.Appearance.GroupPanel.Options.UseBackColor = True
        Me.grdIdentificadores.Appearance.GroupPanel.Options.UseFont = True
        Me.grdIdentificadores.Appearance.GroupPanel.Options.UseForeColor = True
        Me.grdIdentificadores.Appearance.GroupRow.BackColor = System.Drawing.Color.FromArgb(CType(CType(193, Byte), Integer), CType(CType(216, Byte), Integer), CType(CType(247, Byte), Integer))
        Me.grdIdentificadores.Appearance.GroupRow.BorderColor = System.Drawing.Color.FromArgb(CType(CType(193, Byte), Integer), CType(CType(216, Byte), Integer), CType(CType(247, Byte), Integer))
        Me.grdIdentificadores.Appearance.GroupRow.Font = New System.Drawing.Font("Arial", 8.25!, System.Drawing.FontStyle.Bold)
        Me.grdIdentificadores.Appearance.GroupRow.ForeColor = System.Drawing.Color.Navy
        Me.grdIdentificadores.Appearance.GroupRow.Options.UseBackColor = True
        Me.grdIdentificadores.Appearance.GroupRow.Options.UseBorderColor = True
        Me.grdIdentificadores.Appearance.GroupRow.Options.UseFont = True
        Me.grdIdentificadores.Appearance.GroupRow.Options.UseForeColor = True
        Me.grdIdentificadores.Appearance.HeaderPanel.BackColor = System.Drawing.Color.FromArgb(CType(CType(221, Byte), Integer), CType(CType(236, Byte), Integer), CType(CType(254, Byte), Integer))
        Me.grdIdentificadores.Appearance.HeaderPanel.BackColor2 = System.Drawing.Color.FromArgb(CType(CType(132, Byte), Integer), CType(CType(171, Byte), Integer), CType(CType(228, Byte), Integer))
        Me.grdIdentificadores.Appearance.HeaderPanel.BorderColor = System.Drawing.Color.FromArgb(CType(CType(221, Byte), Integer), CType(CType(236, Byte), Integer), CType(CType(254, Byte), Integer))
        Me.grdIdentificadores.Appearance.HeaderPanel.Font = New System.Drawing.Font("Arial", 8.25!)
        Me.grdIdentificadores.Appearance.HeaderPanel.ForeColor = System.Drawing.Color.Navy
        Me.grdIdentificadores.Appearance.HeaderPanel.GradientMode = System.Drawing.Drawing2D.LinearGradientMode.Vertical
        Me.grdIdentificadores.Appearance.HeaderPanel.Options.UseBackColor = True
        Me.grdIdentificadores.Appearance.HeaderPanel.Options.UseBorderColor = True
        Me.grdIdentificadores.Appearance.HeaderPanel.Options.UseFont = True
        Me.grdIdentificadores.Appearance.HeaderPanel.Options.UseForeColor = True
        Me.grdIdentificadores.Appearance.HeaderPanel.Options.UseTextOptions = True
        Me.grdIdentificadores.Appearance.HeaderPanel.TextOptions.WordWrap = DevExpress.Utils.WordWrap.Wrap
        Me.grdIdentificadores.Appearance.HideSelectionRow.BackColor = System.Drawing.Color.FromArgb(CType(CType(106, Byte), Integer), CType(CType(153, Byte), Integer), CType(CType(228, Byte), Integer))
        Me.grdIdentificadores.Appearance.HideSelectionRow.ForeColor = System.Drawing.Color.FromArgb(CType(CType(208, Byte), Integer), CType(CType(224, Byte), Integer), CType(CType(251, Byte), Integer))
        Me.grdIdentificadores.Appearance.HideSelectionRow.Options.UseBackColor = True
        Me.grdIdentificadores.Appearance.HideSelectionRow.Options.UseForeColor = True
        Me.grdIdentificadores.Appearance.HorzLine.BackColor = System.Drawing.Color.FromArgb(CType(CType(99, Byte), Integer), CType(CType(127, Byte), Integer), CType(CType(196, Byte), Integer))
        Me.grdIdentificadores.Appearance.HorzLine.Options.UseBackColor = True
        Me.grdIdentificadores.Appearance.OddRow.BackColor = System.Drawing.Color.White
        Me.grdIdentificadores.Appearance.OddRow.Font = New System.Drawing.Font("Arial", 8.25!)
        Me.grdIdentificadores.Appearance.OddRow.ForeColor = System.Drawing.Color.Navy
        Me.grdIdentificadores.Appearance.OddRow.Options.UseBackColor = True
        Me.grdIdentificadores.Appearance.OddRow.Options.UseFont = True
        Me.grdIdentificadores.Appearance.OddRow.Options.UseForeColor = True
        Me.grdIdentificadores.Appearance.Preview.BackColor = System.Drawing.Color.FromArgb(CType(CType(249, Byte), Integer), CType(CType(252, Byte), Integer), CType(CType(255, Byte), Integer))
        Me.grdIdentificadores.Appearance.Preview.ForeColor = System.Drawing.Color.FromArgb(CType(CType(88, Byte), Integer), CType(CType(129, Byte), Integer), CType(CType(185, Byte), Integer))
        Me.grdIdentificadores.Appearance.Preview.Options.UseBackColor = True
        Me.grdIdentificadores.Appearance.Preview.Options.UseForeColor = True
        Me.grdIdentificadores.Appearance.Row.BackColor = System.Drawing.Color.White
        Me.grdIdentificadores.Appearance.Row.Font = New System.Drawing.Font("Arial", 8.25!)
        Me.grdIdentificadores.Appearance.Row.ForeColor = System.Drawing.Color.Navy
        Me.grdIdentificadores.Appearance.Row.Options.UseBackColor = True
        Me.grdIdentificadores.Appearance.Row.Options.UseFont = True
        Me.grdIdentificadores.Appearance.Row.Options.UseForeColor = True
        Me.grdIdentificadores.Appearance.RowSeparator.BackColor = System.Drawing.Color.White
        Me.grdIdentificadores.Appearance.RowSeparator.Options.UseBackColor = True
        Me.grdIdentificadores.Appearance.SelectedRow.BackColor = System.Drawing.Color.FromArgb(CType(CType(69, Byte), Integer), CType(CType(126, Byte), Integer), CType(CType(217, Byte), Integer))
        Me.grdIdentificadores.Appearance.SelectedRow.Font = New System.Drawing.Font("Arial", 9.0!, System.Drawing.FontStyle.Bold)
        Me.grdIdentificadores.Appearance.SelectedRow.ForeColor = System.Drawing.Color.White
        Me.grdIdentificadores.Appearance.SelectedRow.Options.UseBackColor = True
        Me.grdIdentificadores.Appearance.SelectedRow.Options.UseFont = True
        Me.grdIdentificadores.Appearance.SelectedRow.Options.UseForeColor = True
        Me.grdIdentificadores.Appearance.VertLine.BackColor = System.Drawing.Color.FromArgb(CType(CType(99, Byte), Integer), CType(CType(127, Byte), Integer), CType(CType(196, Byte), Integer))
        Me.grdIdentificadores.Appearance.VertLine.Options.UseBackColor = True
        Me.grdIdentificadores.AppearancePrint.EvenRow.BackColor = System.Drawing.Color.FromArgb(CType(CType(224, Byte), Integer), CType(CType(224, Byte), Integer), CType(CType(224, Byte), Integer))
        Me.grdIdentificadores.AppearancePrint.EvenRow.Font = New System.Drawing.Font("Arial", 6.75!)
        Me.grdIdentificadores.AppearancePrint.EvenRow.Options.UseBackColor = True
        Me.grdIdentificadores.AppearancePrint.EvenRow.Options.UseFont = True
        Me.grdIdentificadores.AppearancePrint.EvenRow.Options.UseTextOptions = True
        Me.grdIdentificadores.AppearancePrint.EvenRow.TextOptions.VAlignment = DevExpress.Utils.VertAlignment.Top
        Me.grdIdentificadores.AppearancePrint.FilterPanel.Font = New System.Drawing.Font("Arial", 8.25!)
        Me.grdIdentificadores.AppearancePrint.FilterPanel.Options.UseFont = True
        Me.grdIdentificadores.AppearancePrint.FooterPanel.BackColor = System.Drawing.Color.White
        Me.grdIdentificadores.AppearancePrint.FooterPanel.Font = New System.Drawing.Font("Arial", 8.25!, System.Drawing.FontStyle.Bold)
        Me.grdIdentificadores.AppearancePrint.FooterPanel.Options.UseBackColor = True
        Me.grdIdentificadores.AppearancePrint.FooterPanel.Options.UseFont = True
        Me.grdIdentificadores.AppearancePrint.FooterPanel.Options.UseTextOptions = True
        Me.grdIdentificadores.AppearancePrint.FooterPanel.TextOptions.HAlignment = DevExpress.Utils.HorzAlignment.Far
        Me.grdIdentificadores.AppearancePrint.GroupFooter.BackColor = System.Drawing.Color.White
        Me.grdIdentificadores.AppearancePrint.GroupFooter.BackColor2 = System.Drawing.Color.White
        Me.grdIdentificadores.AppearancePrint.GroupFooter.BorderColor = System.Drawing.Color.White
        Me.grdIdentificadores.AppearancePrint.GroupFooter.Font = New System.Drawing.Font("Arial", 9.0!, CType((System.Drawing.FontStyle.Bold Or System.Drawing.FontStyle.Italic), System.Drawing.FontStyle))
        Me.grdIdentificadores.AppearancePrint.GroupFooter.GradientMode = System.Drawing.Drawing2D.LinearGradientMode.Vertical
        Me.grdIdentificadores.AppearancePrint.GroupFooter.Options.UseBackColor = True
        Me.grdIdentificadores.AppearancePrint.GroupFooter.Options.UseBorderColor = True
        Me.grdIdentificadores.AppearancePrint.GroupFooter.Options.UseFont = True
        Me.grdIdentificadores.AppearancePrint.GroupFooter.Options.UseTextOptions = True
        Me.grdIdentificadores.AppearancePrint.GroupFooter.TextOptions.HAlignment = DevExpress.Utils.HorzAlignment.Far
        Me.grdIdentificadores.AppearancePrint.GroupFooter.TextOptions.WordWrap = DevExpress.Utils.WordWrap.Wrap
        Me.grdIdentificadores.AppearancePrint.GroupRow.BackColor = System.Drawing.Color.LightGray
        Me.grdIdentificadores.AppearancePrint.GroupRow.BackColor2 = System.Drawing.Color.White
        Me.grdIdentificadores.AppearancePrint.GroupRow.BorderColor = System.Drawing.Color.White
        Me.grdIdentificadores.AppearancePrint.GroupRow.Font = New System.Drawing.Font("Arial", 9.0!, System.Drawing.FontStyle.Bold)
        Me.grdIdentificadores.AppearancePrint.GroupRow.Options.UseBackColor = True
        Me.grdIdentificadores.AppearancePrint.GroupRow.Options.UseBorderColor = True
        Me.grdIdentificadores.AppearancePrint.GroupRow.Options.UseFont = True
        Me.grdIdentificadores.AppearancePrint.GroupRow.Options.UseTextOptions = True
        Me.grdIdentificadores.AppearancePrint.GroupRow.TextOptions.HAlignment = DevExpress.Utils.HorzAlignment.Near
        Me.grdIdentificadores.AppearancePrint.HeaderPanel.BackColor = System.Drawing.Color.FromArgb(CType(CType(224, Byte), Integer), CType(CType(224, Byte), Integer), CType(CType(224, Byte), Integer))
        Me.grdIdentificadores.AppearancePrint.HeaderPanel.BackColor2 = System.Drawing.Color.White
        Me.grdIdentificadores.AppearancePrint.HeaderPanel.BorderColor = System.Drawing.Color.White
        Me.grdIdentificadores.AppearancePrint.HeaderPanel.Font = New System.Drawing.Font("Arial", 8.25!)
        Me.grdIdentificadores.AppearancePrint.HeaderPanel.Options.UseBackColor = True
        Me.grdIdentificadores.AppearancePrint.HeaderPanel.Options.UseBorderColor = True
        Me.grdIdentificadores.AppearancePrint.HeaderPanel.Options.UseFont = True
        Me.grdIdentificadores.AppearancePrint.Lines.BackColor = System.Drawing.Color.White
        Me.grdIdentificadores.AppearancePrint.Lines.Font = New System.Drawing.Font("Arial", 8.25!)
        Me.grdIdentificadores.AppearancePrint.Lines.Options.UseBackColor = True
        Me.grdIdentificadores.AppearancePrint.Lines.Options.UseFont = True
        Me.grdIdentificadores.AppearancePrint.OddRow.BackColor = System.Drawing.Color.White
        Me.grdIdentificadores.AppearancePrint.OddRow.Font = New System.Drawing.Font("Arial", 6.75!)
        Me.grdIdentificadores.AppearancePrint.OddRow.Options.UseBackColor = True
        Me.grdIdentificadores.AppearancePrint.OddRow.Options.UseFont = True
        Me.grdIdentificadores.AppearancePrint.OddRow.Options.UseTextOptions = True
        Me.grdIdentificadores.AppearancePrint.OddRow.TextOptions.VAlignment = DevExpress.Utils.VertAlignment.Top
        Me.grdIdentificadores.AppearancePrint.Preview.Font = New System.Drawing.Font("Arial", 8.25!)
        Me.grdIdentificadores.AppearancePrint.Preview.Options.UseFont = True
        Me.grdIdentificadores.AppearancePrint.Row.Font = New System.Drawing.Font("Arial", 8.25!)
        Me.grdIdentificadores.AppearancePrint.Row.Options.UseFont = True
        Me.grdIdentificadores.AppearancePrint.Row.Options.UseTextOptions = True
        Me.grdIdentificadores.AppearancePrint.Row.TextOptions.VAlignment = DevExpress.Utils.VertAlignment.Top
        Me.grdIdentificadores.BorderStyle = DevExpress.XtraEditors.Controls.BorderStyles.Simple
        Me.grdIdentificadores.Columns.AddRange(New DevExpress.XtraGrid.Columns.GridColumn() {Me.ID, Me.COD_STATUS, Me.ColCodigo, Me.ColStatus, Me.ColDtAtualizacao})
        Me.grdIdentificadores.CustomizationFormBounds = New System.Drawing.Rectangle(806, 491, 208, 154)
        Me.grdIdentificadores.GridControl = Me.gridControl
        Me.grdIdentificadores.GroupRowHeight = 0
        Me.grdIdentificadores.Name = "grdIdentificadores"
        Me.grdIdentificadores.OptionsBehavior.AllowIncrementalSearch = True
        Me.grdIdentificadores.OptionsBehavior.AutoExpandAllGroups = True
        Me.grdIdentificadores.OptionsLayout.Columns.RemoveOldColumns = False
        Me.grdIdentificadores.OptionsMenu.EnableGroupPanelMenu = False
        Me.grdIdentificadores.OptionsNavigation.AutoMoveRowFocus = False
        Me.grdIdentificadores.OptionsNavigation.UseTabKey = False
        Me.grdIdentificadores.OptionsPrint.PrintDetails = True
        Me.grdIdentificadores.OptionsPrint.PrintFilterInfo = True
        Me.grdIdentificadores.OptionsPrint.PrintHorzLines = False
        Me.grdIdentificadores.OptionsPrint.PrintPreview = True
        Me.grdIdentificadores.OptionsPrint.PrintVertLines = False
        Me.grdIdentificadores.OptionsView.EnableAppearanceEvenRow = True
        Me.grdIdentificadores.OptionsView.EnableAppearanceOddRow = True
        Me.grdIdentificadores.OptionsView.ShowFooter = True
        Me.grdIdentificadores.OptionsView.ShowGroupPanel = False
        Me.grdIdentificadores.OptionsView.ShowHorizontalLines = DevExpress.Utils.DefaultBoolean.[False]
        Me.grdIdentificadores.OptionsView.ShowIndicator = False
        Me.grdIdentificadores.PaintStyleName = "MixedXP"
        '
        'ID
        '
        Me.ID.Caption = "ID"
        Me.ID.FieldName = "ID_IDENT"
        Me.ID.Name = "ID"
        Me.ID.OptionsColumn.AllowEdit = False
        Me.ID.OptionsColumn.ReadOnly = True
        '
        'COD_STATUS
        '
        Me.COD_STATUS.Caption = "STATUS"
        Me.COD_STATUS.FieldName = "COD_STATUS"
        Me.COD_STATUS.Name = "COD_STATUS"
        '
        'ColCodigo
        '
        Me.ColCodigo.AppearanceCell.Font = New System.Drawing.Font("Arial", 8.25!)
        Me.ColCodigo.AppearanceCell.Options.UseFont = True
        Me.ColCodigo.AppearanceCell.Options.UseTextOptions = True
        Me.ColCodigo.AppearanceCell.TextOptions.HAlignment = DevExpress.Utils.HorzAlignment.Near
        Me.ColCodigo.AppearanceCell.TextOptions.VAlignment = DevExpress.Utils.VertAlignment.Center
        Me.ColCodigo.AppearanceHeader.Font = New System.Drawing.Font("Arial", 8.25!, System.Drawing.FontStyle.Bold)
        Me.ColCodigo.AppearanceHeader.Options.UseFont = True
        Me.ColCodigo.AppearanceHeader.Options.UseTextOptions = True
        Me.ColCodigo.AppearanceHeader.TextOptions.HAlignment = DevExpress.Utils.HorzAlignment.Near
        Me.ColCodigo.Caption = "Código"
        Me.ColCodigo.FieldName = "COD_IDENT"
        Me.ColCodigo.Name = "ColCodigo"
        Me.ColCodigo.OptionsColumn.AllowEdit = False
        Me.ColCodigo.OptionsColumn.AllowSort = DevExpress.Utils.DefaultBoolean.[False]
        Me.ColCodigo.OptionsColumn.ReadOnly = True
        Me.ColCodigo.Visible = True
        Me.ColCodigo.VisibleIndex = 0
        Me.ColCodigo.Width = 95
        '
        'ColStatus
        '
        Me.ColStatus.AppearanceCell.Font = New System.Drawing.Font("Arial", 8.25!)
        Me.ColStatus.AppearanceCell.Options.UseFont = True
        Me.ColStatus.AppearanceHeader.Font = New System.Drawing.Font("Arial", 8.25!, System.Drawing.FontStyle.Bold)
        Me.ColStatus.AppearanceHeader.Options.UseFont = True
        Me.ColStatus.Caption = "Status"
        Me.ColStatus.FieldName = "DES_STATUS"
        Me.ColStatus.Name = "ColStatus"
        Me.ColStatus.OptionsColumn.AllowEdit = False
        Me.ColStatus.OptionsColumn.AllowSort = DevExpress.Utils.DefaultBoolean.[False]
        Me.ColStatus.OptionsColumn.ReadOnly = True
        Me.ColStatus.Visible = True
        Me.ColStatus.VisibleIndex = 1
        '
        'ColDtAtualizacao
        '
        Me.ColDtAtualizacao.AppearanceCell.Font = New System.Drawing.Font("Arial", 8.25!)
        Me.ColDtAtualizacao.AppearanceCell.Options.UseFont = True
        Me.ColDtAtualizacao.AppearanceHeader.Font = New System.Drawing.Font("Arial", 8.25!, System.Drawing.FontStyle.Bold)
        Me.ColDtAtualizacao.AppearanceHeader.Options.UseFont = True
        Me.ColDtAtualizacao.Caption = "Data Atualização"
        Me.ColDtAtualizacao.FieldName = "DT_ATUALIZACAO"
        Me.ColDtAtualizacao.Name = "ColDtAtualizacao"
        Me.ColDtAtualizacao.OptionsColumn.AllowEdit = False
        Me.ColDtAtualizacao.OptionsColumn.AllowSort = DevExpress.Utils.DefaultBoolean.[False]
        Me.ColDtAtualizacao.OptionsColumn.ReadOnly = True
        Me.ColDtAtualizacao.Visible = True
        Me.ColDtAtualizacao.VisibleIndex = 2
        '
        'Calculadora
        '
        Me.Calculadora.AutoHeight = False
        Me.Calculadora.Buttons.AddRange(New DevExpress.XtraEditors.Controls.EditorButton() {New DevExpress.XtraEditors.Controls.EditorButton(DevExpress.XtraEditors.Controls.ButtonPredefines.Combo)})
        Me.Calculadora.ButtonsStyle = DevExpress.XtraEditors.Controls.BorderStyles.Office2003
        Me.Calculadora.Name = "Calculadora"
        Me.Calculadora.ShowCloseButton = True
        Me.Calculadora.ValidateOnEnterKey = True
        '
        'RepositoryItemLookUpEdit1
        '
        Me.RepositoryItemLookUpEdit1.AllowNullInput = DevExpress.Utils.DefaultBoolean.[True]
        Me.RepositoryItemLookUpEdit1.Appearance.Font = New System.Drawing.Font("Arial", 8.25!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.RepositoryItemLookUpEdit1.Appearance.ForeColor = System.Drawing.Color.Navy
        Me.RepositoryItemLookUpEdit1.Appearance.Options.UseFont = True
        Me.RepositoryItemLookUpEdit1.Appearance.Options.UseForeColor = True
        Me.RepositoryItemLookUpEdit1.AppearanceDropDown.Font = New System.Drawing.Font("Arial", 8.25!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.RepositoryItemLookUpEdit1.AppearanceDropDown.ForeColor = System.Drawing.Color.Navy
        Me.RepositoryItemLookUpEdit1.AppearanceDropDown.Options.UseFont = True
        Me.RepositoryItemLookUpEdit1.AppearanceDropDown.Options.UseForeColor = True
        Me.RepositoryItemLookUpEdit1.AppearanceDropDownHeader.Font = New System.Drawing.Font("Arial", 8.25!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.RepositoryItemLookUpEdit1.AppearanceDropDownHeader.ForeColor = System.Drawing.Color.Navy
        Me.RepositoryItemLookUpEdit1.AppearanceDropDownHeader.Options.UseFont = True
        Me.RepositoryItemLookUpEdit1.AppearanceDropDownHeader.Options.UseForeColor = True
        Me.RepositoryItemLookUpEdit1.AppearanceFocused.Font = New System.Drawing.Font("Arial", 8.25!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.RepositoryItemLookUpEdit1.AppearanceFocused.ForeColor = System.Drawing.Color.Navy
        Me.RepositoryItemLookUpEdit1.AppearanceFocused.Options.UseFont = True
        Me.RepositoryItemLookUpEdit1.AppearanceFocused.Options.UseForeColor = True
        Me.RepositoryItemLookUpEdit1.AutoHeight = False
        Me.RepositoryItemLookUpEdit1.Buttons.AddRange(New DevExpress.XtraEditors.Controls.EditorButton() {New DevExpress.XtraEditors.Controls.EditorButton(DevExpress.XtraEditors.Controls.ButtonPredefines.Combo)})
        Me.RepositoryItemLookUpEdit1.CaseSensitiveSearch = True
        Me.RepositoryItemLookUpEdit1.CharacterCasing = System.Windows.Forms.CharacterCasing.Upper
        Me.RepositoryItemLookUpEdit1.Columns.AddRange(New DevExpress.XtraEditors.Controls.LookUpColumnInfo() {New DevExpress.XtraEditors.Controls.LookUpColumnInfo("Código Fornecedor", "Código", 10, DevExpress.Utils.FormatType.None, "", False, DevExpress.Utils.HorzAlignment.[Default]), New DevExpress.XtraEditors.Controls.LookUpColumnInfo("Fornecedor", "Fornecedor", 25, DevExpress.Utils.FormatType.None, "", True, DevExpress.Utils.HorzAlignment.[Default], DevExpress.Data.ColumnSortOrder.Ascending)})
        Me.RepositoryItemLookUpEdit1.Name = "RepositoryItemLookUpEdit1"
        Me.RepositoryItemLookUpEdit1.NullText = ""
        Me.RepositoryItemLookUpEdit1.PopupBorderStyle = DevExpress.XtraEditors.Controls.PopupBorderStyles.Flat
        Me.RepositoryItemLookUpEdit1.SortColumnIndex = 1
        Me.RepositoryItemLookUpEdit1.ValidateOnEnterKey = True
        '
        'GridView4
        '
        Me.GridView4.GridControl = Me.gridControl
        Me.GridView4.Name = "GridView4"
        '
        'txtCodIdentificador
        '
        Me.txtCodIdentificador.AutoCompletar = Controles.TextoNumerico.SimNao.Nao
        Me.txtCodIdentificador.BackColor = System.Drawing.Color.White
        Me.txtCodIdentificador.CorDeFundo = Controles.TextoNumerico.TipoCorDeFundo.ControlesEditaveis
        Me.txtCodIdentificador.EnterTab = Controles.TextoNumerico.SimNao.Sim
        Me.txtCodIdentificador.Foco = Controles.TextoNumerico.TipoGotFocus.GotFocusNormal
        Me.txtCodIdentificador.Font = New System.Drawing.Font("Microsoft Sans Serif", 8.25!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.txtCodIdentificador.ForeColor = System.Drawing.Color.Navy
        Me.txtCodIdentificador.Formatacao = Controles.TextoNumerico.TipoFormatacao.Normal
        Me.txtCodIdentificador.FormatacaoTexto = Controles.TextoNumerico.TipoFonteEscolhida.Padrao
        Me.txtCodIdentificador.Location = New System.Drawing.Point(16, 40)
        Me.txtCodIdentificador.MaxLength = 100
        Me.txtCodIdentificador.MostrarMensagem = True
        Me.txtCodIdentificador.Name = "txtCodIdentificador"
        Me.txtCodIdentificador.Size = New System.Drawing.Size(384, 20)
        Me.txtCodIdentificador.TabIndex = 0
        '
        'lblCodigoProduto
        '
        Me.lblCodigoProduto.BackColor = System.Drawing.Color.WhiteSmoke
        Me.lblCodigoProduto.Font = New System.Drawing.Font("Arial", 8.25!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.lblCodigoProduto.ForeColor = System.Drawing.SystemColors.ControlText
        Me.lblCodigoProduto.Location = New System.Drawing.Point(16, 24)
        Me.lblCodigoProduto.Name = "lblCodigoProduto"
        Me.lblCodigoProduto.Size = New System.Drawing.Size(120, 12)
        Me.lblCodigoProduto.TabIndex = 204
        Me.lblCodigoProduto.Text = "Nº Identiicação / Série"
        Me.lblCodigoProduto.TextAlign = System.Drawing.ContentAlignment.MiddleLeft
        '
        'bmrMenu
        '
        Me.bmrMenu.AllowShowToolbarsPopup = False
        Me.bmrMenu.Bars.AddRange(New DevExpress.XtraBars.Bar() {Me.barMenu})
        Me.bmrMenu.DockControls.Add(Me.BarDockControl1)
        Me.bmrMenu.DockControls.Add(Me.BarDockControl2)
        Me.bmrMenu.DockControls.Add(Me.BarDockControl3)
        Me.bmrMenu.DockControls.Add(Me.BarDockControl4)
        Me.bmrMenu.DockWindowTabFont = New System.Drawing.Font("Arial", 8.5!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.bmrMenu.Form = Me
        Me.bmrMenu.Images = Me.imlMenu
        Me.bmrMenu.Items.AddRange(New DevExpress.XtraBars.BarItem() {Me.btnFim, Me.btnMenuImprime, Me.btnMenuImprimeProdutos, Me.btnMenuOperacoes, Me.btnMenuCopiarProduto, Me.btnMenuCopiarLoja, Me.btnMenuOperacoesGravar, Me.btnMenuOperacoesCancelar})
        Me.bmrMenu.LargeImages = Me.imlMenu
        Me.bmrMenu.MaxItemId = 47
        Me.bmrMenu.RepositoryItems.AddRange(New DevExpress.XtraEditors.Repository.RepositoryItem() {Me.RepositoryItemImageEdit1, Me.RepositoryItemTextEdit3})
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
        Me.barMenu.LinksPersistInfo.AddRange(New DevExpress.XtraBars.LinkPersistInfo() {New DevExpress.XtraBars.LinkPersistInfo(Me.btnMenuOperacoes), New DevExpress.XtraBars.LinkPersistInfo(Me.btnFim)})
        Me.barMenu.OptionsBar.AllowQuickCustomization = False
        Me.barMenu.OptionsBar.DrawDragBorder = False
        Me.barMenu.OptionsBar.MultiLine = True
        Me.barMenu.OptionsBar.UseWholeRow = True
        Me.barMenu.Text = "Tools"
        '
        'btnMenuOperacoes
        '
        Me.btnMenuOperacoes.Caption = "&Operações"
        Me.btnMenuOperacoes.Id = 35
        Me.btnMenuOperacoes.ImageIndex = 1
        Me.btnMenuOperacoes.LinksPersistInfo.AddRange(New DevExpress.XtraBars.LinkPersistInfo() {New DevExpress.XtraBars.LinkPersistInfo(Me.btnMenuOperacoesGravar), New DevExpress.XtraBars.LinkPersistInfo(Me.btnMenuOperacoesCancelar)})
        Me.btnMenuOperacoes.Name = "btnMenuOperacoes"
        Me.btnMenuOperacoes.PaintStyle = DevExpress.XtraBars.BarItemPaintStyle.CaptionGlyph
        '
        'btnMenuOperacoesGravar
        '
        Me.btnMenuOperacoesGravar.Caption = "Gravar"
        Me.btnMenuOperacoesGravar.Id = 40
        Me.btnMenuOperacoesGravar.ItemShortcut = New DevExpress.XtraBars.BarShortcut(System.Windows.Forms.Keys.F5)
        Me.btnMenuOperacoesGravar.Name = "btnMenuOperacoesGravar"
        '
        'btnMenuOperacoesCancelar
        '
        Me.btnMenuOperacoesCancelar.Caption = "Cancelar"
        Me.btnMenuOperacoesCancelar.Id = 45
        Me.btnMenuOperacoesCancelar.ItemShortcut = New DevExpress.XtraBars.BarShortcut(System.Windows.Forms.Keys.F8)
        Me.btnMenuOperacoesCancelar.Name = "btnMenuOperacoesCancelar"
        '
        'btnFim
        '
        Me.btnFim.Alignment = DevExpress.XtraBars.BarItemLinkAlignment.Right
        Me.btnFim.Caption = "&Fim"
        Me.btnFim.Id = 18
        Me.btnFim.ImageIndex = 0
        Me.btnFim.Name = "btnFim"
        Me.btnFim.PaintStyle = DevExpress.XtraBars.BarItemPaintStyle.CaptionGlyph
        '
        'BarDockControl1
        '
        Me.BarDockControl1.CausesValidation = False
        Me.BarDockControl1.Dock = System.Windows.Forms.DockStyle.Top
        Me.BarDockControl1.Location = New System.Drawing.Point(0, 0)
        Me.BarDockControl1.Size = New System.Drawing.Size(794, 37)
        '
        'BarDockControl2
        '
        Me.BarDockControl2.CausesValidation = False
        Me.BarDockControl2.Dock = System.Windows.Forms.DockStyle.Bottom
        Me.BarDockControl2.Location = New System.Drawing.Point(0, 448)
        Me.BarDockControl2.Size = New System.Drawing.Size(794, 0)
        '
        'BarDockControl3
        '
        Me.BarDockControl3.CausesValidation = False
        Me.BarDockControl3.Dock = System.Windows.Forms.DockStyle.Left
        Me.BarDockControl3.Location = New System.Drawing.Point(0, 37)
        Me.BarDockControl3.Size = New System.Drawing.Size(0, 411)
        '
        'BarDockControl4
        '
        Me.BarDockControl4.CausesValidation = False
        Me.BarDockControl4.Dock = System.Windows.Forms.DockStyle.Right
        Me.BarDockControl4.Location = New System.Drawing.Point(794, 37)
        Me.BarDockControl4.Size = New System.Drawing.Size(0, 411)
        '
        'imlMenu
        '
        Me.imlMenu.ImageStream = CType(resources.GetObject("imlMenu.ImageStream"), System.Windows.Forms.ImageListStreamer)
        Me.imlMenu.TransparentColor = System.Drawing.Color.Transparent
        Me.imlMenu.Images.SetKeyName(0, "79.bmp")
        Me.imlMenu.Images.SetKeyName(1, "PbMenuOperacoes.Image.png")
        '
        'btnMenuImprime
        '
        Me.btnMenuImprime.Id = 46
        Me.btnMenuImprime.Name = "btnMenuImprime"
        '
        'btnMenuImprimeProdutos
        '
        Me.btnMenuImprimeProdutos.Caption = "Imprime &Produtos do Promoter"
        Me.btnMenuImprimeProdutos.Id = 34
        Me.btnMenuImprimeProdutos.ItemShortcut = New DevExpress.XtraBars.BarShortcut(System.Windows.Forms.Keys.F3)
        Me.btnMenuImprimeProdutos.Name = "btnMenuImprimeProdutos"
        '
        'btnMenuCopiarProduto
        '
        Me.btnMenuCopiarProduto.Caption = "Outro Produto"
        Me.btnMenuCopiarProduto.Id = 37
        Me.btnMenuCopiarProduto.ItemShortcut = New DevExpress.XtraBars.BarShortcut(System.Windows.Forms.Keys.F4)
        Me.btnMenuCopiarProduto.Name = "btnMenuCopiarProduto"
        '
        'btnMenuCopiarLoja
        '
        Me.btnMenuCopiarLoja.Caption = "Outra Loja"
        Me.btnMenuCopiarLoja.Id = 38
        Me.btnMenuCopiarLoja.ItemShortcut = New DevExpress.XtraBars.BarShortcut(System.Windows.Forms.Keys.F5)
        Me.btnMenuCopiarLoja.Name = "btnMenuCopiarLoja"
        '
        'RepositoryItemImageEdit1
        '
        Me.RepositoryItemImageEdit1.AutoHeight = False
        Me.RepositoryItemImageEdit1.Buttons.AddRange(New DevExpress.XtraEditors.Controls.EditorButton() {New DevExpress.XtraEditors.Controls.EditorButton(DevExpress.XtraEditors.Controls.ButtonPredefines.Combo)})
        Me.RepositoryItemImageEdit1.Name = "RepositoryItemImageEdit1"
        '
        'RepositoryItemTextEdit3
        '
        Me.RepositoryItemTextEdit3.AutoHeight = False
        Me.RepositoryItemTextEdit3.Name = "RepositoryItemTextEdit3"
        '
        'dlfMenu
        '
        Me.dlfMenu.LookAndFeel.SkinName = "FcamaraMisterChefSkindefault"
        '
        'lblRodape
        '
        Me.lblRodape.Appearance.BackColor = System.Drawing.Color.FromArgb(CType(CType(203, Byte), Integer), CType(CType(225, Byte), Integer), CType(CType(252, Byte), Integer))
        Me.lblRodape.Appearance.BackColor2 = System.Drawing.Color.FromArgb(CType(CType(125, Byte), Integer), CType(CType(165, Byte), Integer), CType(CType(224, Byte), Integer))
        Me.lblRodape.Appearance.Font = New System.Drawing.Font("Arial", 8.25!)
        Me.lblRodape.Appearance.ForeColor = System.Drawing.Color.Navy
        Me.lblRodape.Appearance.GradientMode = System.Drawing.Drawing2D.LinearGradientMode.Vertical
        Me.lblRodape.AutoSizeMode = DevExpress.XtraEditors.LabelAutoSizeMode.None
        Me.lblRodape.Dock = System.Windows.Forms.DockStyle.Bottom
        Me.lblRodape.Location = New System.Drawing.Point(0, 431)
        Me.lblRodape.Name = "lblRodape"
        Me.lblRodape.Size = New System.Drawing.Size(794, 17)
        Me.lblRodape.TabIndex = 501
        Me.lblRodape.Text = " F2 - Pesquisa"
        '
        'FRM_Identificadores
        '
        Me.Appearance.BackColor = System.Drawing.Color.FromArgb(CType(CType(166, Byte), Integer), CType(CType(198, Byte), Integer), CType(CType(239, Byte), Integer))
        Me.Appearance.Options.UseBackColor = True
        Me.AutoScaleBaseSize = New System.Drawing.Size(5, 14)
        Me.ClientSize = New System.Drawing.Size(794, 448)
        Me.ControlBox = False
        Me.Controls.Add(Me.lblRodape)
        Me.Controls.Add(Me.PanelControl2)
        Me.Controls.Add(Me.BarDockControl3)
        Me.Controls.Add(Me.BarDockControl4)
        Me.Controls.Add(Me.BarDockControl2)
        Me.Controls.Add(Me.BarDockControl1)
        Me.FormBorderStyle = System.Windows.Forms.FormBorderStyle.FixedSingle
        Me.KeyPreview = True
        Me.MaximizeBox = False
        Me.MinimizeBox = False
        Me.Name = "FRM_Identificadores"
        Me.ShowInTaskbar = False
        Me.StartPosition = System.Windows.Forms.FormStartPosition.CenterScreen
        Me.Text = ".: Identificadores de Produtos :."
        CType(Me.PanelControl2, System.ComponentModel.ISupportInitialize).EndInit()
        Me.PanelControl2.ResumeLayout(False)
        Me.GroupBox1.ResumeLayout(False)
        Me.GroupBox1.PerformLayout()
        Me.GBoxContaSelecionada.ResumeLayout(False)
        Me.GBoxContaSelecionada.PerformLayout()
        CType(Me.gridControl, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.grdIdentificadores, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.Calculadora, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.RepositoryItemLookUpEdit1, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.GridView4, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.bmrMenu, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.RepositoryItemImageEdit1, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.RepositoryItemTextEdit3, System.ComponentModel.ISupportInitialize).EndInit()
        Me.ResumeLayout(False)

    End Sub
    Friend WithEvents PanelControl2 As DevExpress.XtraEditors.PanelControl
    Friend WithEvents GBoxContaSelecionada As System.Windows.Forms.GroupBox
    Friend WithEvents lblCodigoProduto As System.Windows.Forms.Label
    Friend WithEvents GroupBox1 As System.Windows.Forms.GroupBox
    Friend WithEvents Label3 As System.Windows.Forms.Label
    Friend WithEvents Label4 As System.Windows.Forms.Label
    Friend WithEvents Label5 As System.Windows.Forms.Label
    Friend WithEvents Label6 As System.Windows.Forms.Label
    Friend WithEvents Label8 As System.Windows.Forms.Label
    Friend WithEvents ColCodigo As DevExpress.XtraGrid.Columns.GridColumn
    Friend WithEvents ColStatus As DevExpress.XtraGrid.Columns.GridColumn
    Friend WithEvents ColDtAtualizacao As DevExpress.XtraGrid.Columns.GridColumn
    Friend WithEvents Calculadora As DevExpress.XtraEditors.Repository.RepositoryItemCalcEdit
    Friend WithEvents RepositoryItemLookUpEdit1 As DevExpress.XtraEditors.Repository.RepositoryItemLookUpEdit
    Friend WithEvents GridView4 As DevExpress.XtraGrid.Views.Grid.GridView
    Friend WithEvents txtCodProd As Controles.TextoNumerico
    Friend WithEvents txtUndProd As Controles.TextoNumerico
    Friend WithEvents txtGrpProd As Controles.TextoNumerico
    Friend WithEvents txtSubgProd As Controles.TextoNumerico
    Friend WithEvents txtNmProd As Controles.TextoNumerico
    Friend WithEvents txtCodIdentificador As Controles.TextoNumerico
    Friend WithEvents gridControl As DevExpress.XtraGrid.GridControl
    Friend WithEvents grdIdentificadores As DevExpress.XtraGrid.Views.Grid.GridView
    Friend WithEvents ID As DevExpress.XtraGrid.Columns.GridColumn
    Friend WithEvents COD_STATUS As DevExpress.XtraGrid.Columns.GridColumn
    Friend WithEvents bmrMenu As DevExpress.XtraBars.BarManager
    Friend WithEvents barMenu As DevExpress.XtraBars.Bar
    Friend WithEvents btnMenuOperacoes As DevExpress.XtraBars.BarSubItem
    Friend WithEvents btnMenuOperacoesGravar As DevExpress.XtraBars.BarButtonItem
    Friend WithEvents btnFim As DevExpress.XtraBars.BarButtonItem
    Friend WithEvents BarDockControl1 As DevExpress.XtraBars.BarDockControl
    Friend WithEvents BarDockControl2 As DevExpress.XtraBars.BarDockControl
    Friend WithEvents BarDockControl3 As DevExpress.XtraBars.BarDockControl
    Friend WithEvents BarDockControl4 As DevExpress.XtraBars.BarDockControl
    Friend WithEvents imlMenu As System.Windows.Forms.ImageList
    Friend WithEvents btnMenuImprime As DevExpress.XtraBars.BarButtonItem
    Friend WithEvents btnMenuImprimeProdutos As DevExpress.XtraBars.BarButtonItem
    Friend WithEvents btnMenuCopiarProduto As DevExpress.XtraBars.BarButtonItem
    Friend WithEvents btnMenuCopiarLoja As DevExpress.XtraBars.BarButtonItem
    Friend WithEvents RepositoryItemImageEdit1 As DevExpress.XtraEditors.Repository.RepositoryItemImageEdit
    Friend WithEvents RepositoryItemTextEdit3 As DevExpress.XtraEditors.Repository.RepositoryItemTextEdit
    Friend WithEvents dlfMenu As DevExpress.LookAndFeel.DefaultLookAndFeel
    Friend WithEvents lblRodape As DevExpress.XtraEditors.LabelControl
    Friend WithEvents btnMenuOperacoesCancelar As DevExpress.XtraBars.BarButtonItem
    Friend WithEvents btnAcao As DevExpress.XtraEditors.SimpleButton
End Class
