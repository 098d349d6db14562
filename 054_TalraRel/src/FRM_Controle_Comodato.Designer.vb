<Global.Microsoft.VisualBasic.CompilerServices.DesignerGenerated()> _
Partial Class FRM_Controle_Comodato
    Inherits DevExpress.XtraEditors.XtraForm

    Friend WithEvents dlfMenu As DevExpress.LookAndFeel.DefaultLookAndFeel
    Friend WithEvents imlMenu As System.Windows.Forms.ImageList
    Friend WithEvents bmrMenu As DevExpress.XtraBars.BarManager
    Friend WithEvents barMenu As DevExpress.XtraBars.Bar
    Friend WithEvents cboMenuOperacoes As DevExpress.XtraBars.BarSubItem
    Friend WithEvents btnFim As DevExpress.XtraBars.BarButtonItem
    Friend WithEvents barDockControlTop As DevExpress.XtraBars.BarDockControl
    Friend WithEvents barDockControlBottom As DevExpress.XtraBars.BarDockControl
    Friend WithEvents barDockControlLeft As DevExpress.XtraBars.BarDockControl
    Friend WithEvents barDockControlRight As DevExpress.XtraBars.BarDockControl
    Friend WithEvents btnMenuOperacoesGrava As DevExpress.XtraBars.BarButtonItem
    Friend WithEvents lblRodaPe As DevExpress.XtraEditors.LabelControl
    Friend WithEvents MARCAR As DevExpress.XtraGrid.Columns.GridColumn
    Friend WithEvents RepositoryItemCheckEdit4 As DevExpress.XtraEditors.Repository.RepositoryItemCheckEdit
    Protected Overrides Sub Dispose(ByVal disposing As Boolean)
        If disposing AndAlso components IsNot Nothing Then
            components.Dispose()
        End If
        MyBase.Dispose(disposing)
    End Sub

    Private components As System.ComponentModel.IContainer

    <System.Diagnostics.DebuggerStepThrough()> _
    Private Sub InitializeComponent()
        Me.components = New System.ComponentModel.Container()
        Dim resources As System.ComponentModel.ComponentResourceManager = New System.ComponentModel.ComponentResourceManager(GetType(FRM_Controle_Comodato))
        Me.PanelControl2 = New DevExpress.XtraEditors.PanelControl()
        Me.GroupBox1 = New System.Windows.Forms.GroupBox()
        Me.btnTodos = New Stimulsoft.Controls.StiButton()
        Me.cbBusca = New Stimulsoft.Controls.StiComboBox()
        Me.txtBusca = New Controles.TextoNumerico()
        Me.btnFiltrar = New Stimulsoft.Controls.StiButton()
        Me.GBoxContaSelecionada = New System.Windows.Forms.GroupBox()
        Me.gridControl = New DevExpress.XtraGrid.GridControl()
        Me.grdIdentificadores = New DevExpress.XtraGrid.Views.Grid.GridView()
        Me.MARCAR = New DevExpress.XtraGrid.Columns.GridColumn()
        Me.RepositoryItemCheckEdit4 = New DevExpress.XtraEditors.Repository.RepositoryItemCheckEdit()
        Me.ID_IDENT = New DevExpress.XtraGrid.Columns.GridColumn()
        Me.COD_STATUS = New DevExpress.XtraGrid.Columns.GridColumn()
        Me.colCheck = New DevExpress.XtraGrid.Columns.GridColumn()
        Me.RepositoryItemCheckEdit3 = New DevExpress.XtraEditors.Repository.RepositoryItemCheckEdit()
        Me.colCOD_PROD = New DevExpress.XtraGrid.Columns.GridColumn()
        Me.colGRUPO = New DevExpress.XtraGrid.Columns.GridColumn()
        Me.colSUBGRUPO = New DevExpress.XtraGrid.Columns.GridColumn()
        Me.colDESC_PROD = New DevExpress.XtraGrid.Columns.GridColumn()
        Me.colCOD_IDENT = New DevExpress.XtraGrid.Columns.GridColumn()
        Me.colDESC_STATUS = New DevExpress.XtraGrid.Columns.GridColumn()
        Me.Calculadora = New DevExpress.XtraEditors.Repository.RepositoryItemCalcEdit()
        Me.RepositoryItemLookUpEdit1 = New DevExpress.XtraEditors.Repository.RepositoryItemLookUpEdit()
        Me.RepositoryItemCheckEdit1 = New DevExpress.XtraEditors.Repository.RepositoryItemCheckEdit()
        Me.RepositoryItemCheckEdit2 = New DevExpress.XtraEditors.Repository.RepositoryItemCheckEdit()
        Me.GridView4 = New DevExpress.XtraGrid.Views.Grid.GridView()
        Me.lblCodigoProduto = New System.Windows.Forms.Label()
        Me.cbStatus = New Stimulsoft.Controls.StiComboBox()
        Me.dlfMenu = New DevExpress.LookAndFeel.DefaultLookAndFeel(Me.components)
        Me.imlMenu = New System.Windows.Forms.ImageList(Me.components)
        Me.bmrMenu = New DevExpress.XtraBars.BarManager(Me.components)
        Me.barMenu = New DevExpress.XtraBars.Bar()
        Me.cboMenuOperacoes = New DevExpress.XtraBars.BarSubItem()
        Me.btnMenuOperacoesGrava = New DevExpress.XtraBars.BarButtonItem()
        Me.btnFim = New DevExpress.XtraBars.BarButtonItem()
        Me.barDockControlTop = New DevExpress.XtraBars.BarDockControl()
        Me.barDockControlBottom = New DevExpress.XtraBars.BarDockControl()
        Me.barDockControlLeft = New DevExpress.XtraBars.BarDockControl()
        Me.barDockControlRight = New DevExpress.XtraBars.BarDockControl()
        Me.lblRodaPe = New DevExpress.XtraEditors.LabelControl()
        CType(Me.PanelControl2, System.ComponentModel.ISupportInitialize).BeginInit()
        Me.PanelControl2.SuspendLayout()
        Me.GroupBox1.SuspendLayout()
        Me.GBoxContaSelecionada.SuspendLayout()
        CType(Me.gridControl, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.grdIdentificadores, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.RepositoryItemCheckEdit4, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.RepositoryItemCheckEdit3, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.Calculadora, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.RepositoryItemLookUpEdit1, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.RepositoryItemCheckEdit1, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.RepositoryItemCheckEdit2, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.GridView4, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.bmrMenu, System.ComponentModel.ISupportInitialize).BeginInit()
        Me.SuspendLayout()
        '
        'PanelControl2
        '
        Me.PanelControl2.Anchor = System.Windows.Forms.AnchorStyles.Top Or System.Windows.Forms.AnchorStyles.Bottom Or System.Windows.Forms.AnchorStyles.Left Or System.Windows.Forms.AnchorStyles.Right
        Me.PanelControl2.Appearance.BackColor = System.Drawing.Color.WhiteSmoke
        Me.PanelControl2.Appearance.Options.UseBackColor = True
        Me.PanelControl2.BorderStyle = DevExpress.XtraEditors.Controls.BorderStyles.Simple
        Me.PanelControl2.Controls.Add(Me.GroupBox1)
        Me.PanelControl2.Controls.Add(Me.GBoxContaSelecionada)
        Me.PanelControl2.Location = New System.Drawing.Point(9, 40)
        Me.PanelControl2.Name = "PanelControl2"
        Me.PanelControl2.Size = New System.Drawing.Size(808, 383)
        Me.PanelControl2.TabIndex = 0
        '
        'GroupBox1
        '
        Me.GroupBox1.Anchor = System.Windows.Forms.AnchorStyles.Top Or System.Windows.Forms.AnchorStyles.Left Or System.Windows.Forms.AnchorStyles.Right
        Me.GroupBox1.Controls.Add(Me.btnTodos)
        Me.GroupBox1.Controls.Add(Me.cbBusca)
        Me.GroupBox1.Controls.Add(Me.txtBusca)
        Me.GroupBox1.Controls.Add(Me.btnFiltrar)
        Me.GroupBox1.Font = New System.Drawing.Font("Arial", 8.25!)
        Me.GroupBox1.ForeColor = System.Drawing.Color.RoyalBlue
        Me.GroupBox1.Location = New System.Drawing.Point(8, 8)
        Me.GroupBox1.Name = "GroupBox1"
        Me.GroupBox1.Size = New System.Drawing.Size(792, 64)
        Me.GroupBox1.TabIndex = 0
        Me.GroupBox1.TabStop = False
        Me.GroupBox1.Text = " Busca"
        '
        'btnTodos
        '
        Me.btnTodos.Anchor = System.Windows.Forms.AnchorStyles.Top Or System.Windows.Forms.AnchorStyles.Right
        Me.btnTodos.BackColor = System.Drawing.Color.Transparent
        Me.btnTodos.Image = Nothing
        Me.btnTodos.Location = New System.Drawing.Point(720, 32)
        Me.btnTodos.Name = "btnTodos"
        Me.btnTodos.Size = New System.Drawing.Size(48, 22)
        Me.btnTodos.TabIndex = 7
        Me.btnTodos.Text = "Todos"
        Me.btnTodos.UseVisualStyleBackColor = False
        '
        'cbBusca
        '
        Me.cbBusca.Anchor = System.Windows.Forms.AnchorStyles.Top Or System.Windows.Forms.AnchorStyles.Right
        Me.cbBusca.BackColor = System.Drawing.Color.White
        Me.cbBusca.DropDownStyle = System.Windows.Forms.ComboBoxStyle.DropDownList
        Me.cbBusca.ForeColor = System.Drawing.Color.Navy
        Me.cbBusca.Location = New System.Drawing.Point(464, 32)
        Me.cbBusca.Name = "cbBusca"
        Me.cbBusca.Size = New System.Drawing.Size(184, 21)
        Me.cbBusca.TabIndex = 5
        '
        'txtBusca
        '
        Me.txtBusca.Anchor = System.Windows.Forms.AnchorStyles.Top Or System.Windows.Forms.AnchorStyles.Left Or System.Windows.Forms.AnchorStyles.Right
        Me.txtBusca.AutoCompletar = Controles.TextoNumerico.SimNao.Nao
        Me.txtBusca.BackColor = System.Drawing.Color.White
        Me.txtBusca.CorDeFundo = Controles.TextoNumerico.TipoCorDeFundo.Branco
        Me.txtBusca.EnterTab = Controles.TextoNumerico.SimNao.Sim
        Me.txtBusca.Foco = Controles.TextoNumerico.TipoGotFocus.SelecionarTudo
        Me.txtBusca.Font = New System.Drawing.Font("Microsoft Sans Serif", 9.0!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.txtBusca.ForeColor = System.Drawing.Color.Navy
        Me.txtBusca.Formatacao = Controles.TextoNumerico.TipoFormatacao.Nenhuma
        Me.txtBusca.FormatacaoTexto = Controles.TextoNumerico.TipoFonteEscolhida.Normal
        Me.txtBusca.Location = New System.Drawing.Point(16, 32)
        Me.txtBusca.MaxLength = 100
        Me.txtBusca.MostrarMensagem = True
        Me.txtBusca.Name = "txtBusca"
        Me.txtBusca.Size = New System.Drawing.Size(432, 21)
        Me.txtBusca.TabIndex = 4
        '
        'btnFiltrar
        '
        Me.btnFiltrar.Anchor = System.Windows.Forms.AnchorStyles.Top Or System.Windows.Forms.AnchorStyles.Right
        Me.btnFiltrar.BackColor = System.Drawing.Color.Transparent
        Me.btnFiltrar.Image = Nothing
        Me.btnFiltrar.Location = New System.Drawing.Point(664, 32)
        Me.btnFiltrar.Name = "btnFiltrar"
        Me.btnFiltrar.Size = New System.Drawing.Size(48, 22)
        Me.btnFiltrar.TabIndex = 6
        Me.btnFiltrar.Text = "Filtrar"
        Me.btnFiltrar.UseVisualStyleBackColor = False
        '
        'GBoxContaSelecionada
        '
        Me.GBoxContaSelecionada.Anchor = System.Windows.Forms.AnchorStyles.Top Or System.Windows.Forms.AnchorStyles.Left Or System.Windows.Forms.AnchorStyles.Right
        Me.GBoxContaSelecionada.Controls.Add(Me.gridControl)
        Me.GBoxContaSelecionada.Controls.Add(Me.lblCodigoProduto)
        Me.GBoxContaSelecionada.Controls.Add(Me.cbStatus)
        Me.GBoxContaSelecionada.Font = New System.Drawing.Font("Arial", 8.25!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.GBoxContaSelecionada.ForeColor = System.Drawing.Color.RoyalBlue
        Me.GBoxContaSelecionada.Location = New System.Drawing.Point(8, 80)
        Me.GBoxContaSelecionada.Name = "GBoxContaSelecionada"
        Me.GBoxContaSelecionada.Size = New System.Drawing.Size(792, 296)
        Me.GBoxContaSelecionada.TabIndex = 1
        Me.GBoxContaSelecionada.TabStop = False
        Me.GBoxContaSelecionada.Text = " Controle"
        '
        'gridControl
        '
        Me.gridControl.Anchor = System.Windows.Forms.AnchorStyles.Top Or System.Windows.Forms.AnchorStyles.Bottom Or System.Windows.Forms.AnchorStyles.Left Or System.Windows.Forms.AnchorStyles.Right
        Me.gridControl.Location = New System.Drawing.Point(16, 74)
        Me.gridControl.LookAndFeel.Style = DevExpress.LookAndFeel.LookAndFeelStyle.UltraFlat
        Me.gridControl.MainView = Me.grdIdentificadores
        Me.gridControl.Name = "gridControl"
        Me.gridControl.RepositoryItems.AddRange(New DevExpress.XtraEditors.Repository.RepositoryItem() {Me.Calculadora, Me.RepositoryItemLookUpEdit1, Me.RepositoryItemCheckEdit1, Me.RepositoryItemCheckEdit2, Me.RepositoryItemCheckEdit3, Me.RepositoryItemCheckEdit4})
        Me.gridControl.Size = New System.Drawing.Size(760, 206)
        Me.gridControl.TabIndex = 205
        Me.gridControl.ViewCollection.AddRange(New DevExpress.XtraGrid.Views.Base.BaseView() {Me.grdIdentificadores, Me.GridView4})
        '
        'grdIdentificadores
        '
        Me.grdIdentificadores.Appearance.ColumnFilterButton.BackColor = System.Drawing.Color.FromArgb(221, 236, 254)
        Me.grdIdentificadores.Appearance.ColumnFilterButton.BackColor2 = System.Drawing.Color.FromArgb(132, 171, 228)
        Me.grdIdentificadores.Appearance.ColumnFilterButton.BorderColor = System.Drawing.Color.FromArgb(221, 236, 254)
        Me.grdIdentificadores.Appearance.ColumnFilterButton.ForeColor = System.Drawing.Color.Black
        Me.grdIdentificadores.Appearance.ColumnFilterButton.GradientMode = System.Drawing.Drawing2D.LinearGradientMode.Vertical
        Me.grdIdentificadores.Appearance.ColumnFilterButton.Options.UseBackColor = True
        Me.grdIdentificadores.Appearance.ColumnFilterButton.Options.UseBorderColor = True
        Me.grdIdentificadores.Appearance.ColumnFilterButton.Options.UseForeColor = True
        Me.grdIdentificadores.Appearance.ColumnFilterButtonActive.BackColor = System.Drawing.Color.FromArgb(247, 251, 255)
        Me.grdIdentificadores.Appearance.ColumnFilterButtonActive.BackColor2 = System.Drawing.Color.FromArgb(154, 190, 243)
        Me.grdIdentificadores.Appearance.ColumnFilterButtonActive.BorderColor = System.Drawing.Color.FromArgb(247, 251, 255)
        Me.grdIdentificadores.Appearance.ColumnFilterButtonActive.ForeColor = System.Drawing.Color.Black
        Me.grdIdentificadores.Appearance.ColumnFilterButtonActive.GradientMode = System.Drawing.Drawing2D.LinearGradientMode.Vertical
        Me.grdIdentificadores.Appearance.ColumnFilterButtonActive.Options.UseBackColor = True
        Me.grdIdentificadores.Appearance.ColumnFilterButtonActive.Options.UseBorderColor = True
        Me.grdIdentificadores.Appearance.ColumnFilterButtonActive.Options.UseForeColor = True
        Me.grdIdentificadores.Appearance.Empty.BackColor = System.Drawing.Color.White
        Me.grdIdentificadores.Appearance.Empty.Options.UseBackColor = True
        Me.grdIdentificadores.Appearance.EvenRow.BackColor = System.Drawing.Color.FromArgb(231, 242, 254)
        Me.grdIdentificadores.Appearance.EvenRow.Font = New System.Drawing.Font("Arial", 8.25!)
        Me.grdIdentificadores.Appearance.EvenRow.ForeColor = System.Drawing.Color.Navy
        Me.grdIdentificadores.Appearance.EvenRow.Options.UseBackColor = True
        Me.grdIdentificadores.Appearance.EvenRow.Options.UseFont = True
        Me.grdIdentificadores.Appearance.EvenRow.Options.UseForeColor = True
        Me.grdIdentificadores.Appearance.FilterCloseButton.BackColor = System.Drawing.Color.FromArgb(221, 236, 254)
        Me.grdIdentificadores.Appearance.FilterCloseButton.BackColor2 = System.Drawing.Color.FromArgb(132, 171, 228)
        Me.grdIdentificadores.Appearance.FilterCloseButton.BorderColor = System.Drawing.Color.FromArgb(221, 236, 254)
        Me.grdIdentificadores.Appearance.FilterCloseButton.ForeColor = System.Drawing.Color.Black
        Me.grdIdentificadores.Appearance.FilterCloseButton.GradientMode = System.Drawing.Drawing2D.LinearGradientMode.Vertical
        Me.grdIdentificadores.Appearance.FilterCloseButton.Options.UseBackColor = True
        Me.grdIdentificadores.Appearance.FilterCloseButton.Options.UseBorderColor = True
        Me.grdIdentificadores.Appearance.FilterCloseButton.Options.UseForeColor = True
        Me.grdIdentificadores.Appearance.FilterPanel.BackColor = System.Drawing.Color.FromArgb(62, 109, 185)
        Me.grdIdentificadores.Appearance.FilterPanel.ForeColor = System.Drawing.Color.White
        Me.grdIdentificadores.Appearance.FilterPanel.Options.UseBackColor = True
        Me.grdIdentificadores.Appearance.FilterPanel.Options.UseForeColor = True
        Me.grdIdentificadores.Appearance.FixedLine.BackColor = System.Drawing.Color.FromArgb(59, 97, 156)
        Me.grdIdentificadores.Appearance.FixedLine.Options.UseBackColor = True
        Me.grdIdentificadores.Appearance.FocusedCell.BackColor = System.Drawing.Color.White
        Me.grdIdentificadores.Appearance.FocusedCell.Font = New System.Drawing.Font("Arial", 8.25!)
        Me.grdIdentificadores.Appearance.FocusedCell.ForeColor = System.Drawing.Color.Navy
        Me.grdIdentificadores.Appearance.FocusedCell.Options.UseBackColor = True
        Me.grdIdentificadores.Appearance.FocusedCell.Options.UseFont = True
        Me.grdIdentificadores.Appearance.FocusedCell.Options.UseForeColor = True
        Me.grdIdentificadores.Appearance.FocusedRow.BackColor = System.Drawing.Color.FromArgb(49, 106, 197)
        Me.grdIdentificadores.Appearance.FocusedRow.Font = New System.Drawing.Font("Arial", 8.25!)
        Me.grdIdentificadores.Appearance.FocusedRow.ForeColor = System.Drawing.Color.Gainsboro
        Me.grdIdentificadores.Appearance.FocusedRow.Options.UseBackColor = True
        Me.grdIdentificadores.Appearance.FocusedRow.Options.UseFont = True
        Me.grdIdentificadores.Appearance.FocusedRow.Options.UseForeColor = True
        Me.grdIdentificadores.Appearance.FooterPanel.BackColor = System.Drawing.Color.FromArgb(221, 236, 254)
        Me.grdIdentificadores.Appearance.FooterPanel.BackColor2 = System.Drawing.Color.FromArgb(132, 171, 228)
        Me.grdIdentificadores.Appearance.FooterPanel.BorderColor = System.Drawing.Color.FromArgb(221, 236, 254)
        Me.grdIdentificadores.Appearance.FooterPanel.Font = New System.Drawing.Font("Arial", 8.25!, System.Drawing.FontStyle.Bold)
        Me.grdIdentificadores.Appearance.FooterPanel.ForeColor = System.Drawing.Color.Navy
        Me.grdIdentificadores.Appearance.FooterPanel.GradientMode = System.Drawing.Drawing2D.LinearGradientMode.Vertical
        Me.grdIdentificadores.Appearance.FooterPanel.Options.UseBackColor = True
        Me.grdIdentificadores.Appearance.FooterPanel.Options.UseBorderColor = True
        Me.grdIdentificadores.Appearance.FooterPanel.Options.UseFont = True
        Me.grdIdentificadores.Appearance.FooterPanel.Options.UseForeColor = True
        Me.grdIdentificadores.Appearance.FooterPanel.Options.UseTextOptions = True
        Me.grdIdentificadores.Appearance.FooterPanel.TextOptions.HAlignment = DevExpress.Utils.HorzAlignment.Far
        Me.grdIdentificadores.Appearance.GroupButton.BackColor = System.Drawing.Color.FromArgb(193, 216, 247)
        Me.grdIdentificadores.Appearance.GroupButton.BorderColor = System.Drawing.Color.FromArgb(193, 216, 247)
        Me.grdIdentificadores.Appearance.GroupButton.ForeColor = System.Drawing.Color.Black
        Me.grdIdentificadores.Appearance.GroupButton.Options.UseBackColor = True
        Me.grdIdentificadores.Appearance.GroupButton.Options.UseBorderColor = True
        Me.grdIdentificadores.Appearance.GroupButton.Options.UseForeColor = True
        Me.grdIdentificadores.Appearance.GroupFooter.BackColor = System.Drawing.Color.FromArgb(193, 216, 247)
        Me.grdIdentificadores.Appearance.GroupFooter.BorderColor = System.Drawing.Color.FromArgb(193, 216, 247)
        Me.grdIdentificadores.Appearance.GroupFooter.Font = New System.Drawing.Font("Arial", 8.25!, System.Drawing.FontStyle.Bold Or System.Drawing.FontStyle.Italic)
        Me.grdIdentificadores.Appearance.GroupFooter.ForeColor = System.Drawing.Color.Navy
        Me.grdIdentificadores.Appearance.GroupFooter.Options.UseBackColor = True
        Me.grdIdentificadores.Appearance.GroupFooter.Options.UseBorderColor = True
        Me.grdIdentificadores.Appearance.GroupFooter.Options.UseFont = True
        Me.grdIdentificadores.Appearance.GroupFooter.Options.UseForeColor = True
        Me.grdIdentificadores.Appearance.GroupFooter.Options.UseTextOptions = True
        Me.grdIdentificadores.Appearance.GroupFooter.TextOptions.HAlignment = DevExpress.Utils.HorzAlignment.Far
        Me.grdIdentificadores.Appearance.GroupPanel.BackColor = System.Drawing.Color.FromArgb(62, 109, 185)
        Me.grdIdentificadores.Appearance.GroupPanel.Font = New System.Drawing.Font("Arial", 9.0!, System.Drawing.FontStyle.Bold)
        Me.grdIdentificadores.Appearance.GroupPanel.ForeColor = System.Drawing.Color.FromArgb(221, 236, 254)
        Me.grdIdentificadores.Appearance.GroupPanel.Options.UseBackColor = True
        Me.grdIdentificadores.Appearance.GroupPanel.Options.UseFont = True
        Me.grdIdentificadores.Appearance.GroupPanel.Options.UseForeColor = True
        Me.grdIdentificadores.Appearance.GroupRow.BackColor = System.Drawing.Color.FromArgb(193, 216, 247)
        Me.grdIdentificadores.Appearance.GroupRow.BorderColor = System.Drawing.Color.FromArgb(193, 216, 247)
        Me.grdIdentificadores.Appearance.GroupRow.Font = New System.Drawing.Font("Arial", 8.25!, System.Drawing.FontStyle.Bold)
        Me.grdIdentificadores.Appearance.GroupRow.ForeColor = System.Drawing.Color.Navy
        Me.grdIdentificadores.Appearance.GroupRow.Options.UseBackColor = True
        Me.grdIdentificadores.Appearance.GroupRow.Options.UseBorderColor = True
        Me.grdIdentificadores.Appearance.GroupRow.Options.UseFont = True
        Me.grdIdentificadores.Appearance.GroupRow.Options.UseForeColor = True
        Me.grdIdentificadores.Appearance.HeaderPanel.BackColor = System.Drawing.Color.FromArgb(221, 236, 254)
        Me.grdIdentificadores.Appearance.HeaderPanel.BackColor2 = System.Drawing.Color.FromArgb(132, 171, 228)
        Me.grdIdentificadores.Appearance.HeaderPanel.BorderColor = System.Drawing.Color.FromArgb(221, 236, 254)
        Me.grdIdentificadores.Appearance.HeaderPanel.Font = New System.Drawing.Font("Arial", 8.25!)
        Me.grdIdentificadores.Appearance.HeaderPanel.ForeColor = System.Drawing.Color.Navy
        Me.grdIdentificadores.Appearance.HeaderPanel.GradientMode = System.Drawing.Drawing2D.LinearGradientMode.Vertical
        Me.grdIdentificadores.Appearance.HeaderPanel.Options.UseBackColor = True
        Me.grdIdentificadores.Appearance.HeaderPanel.Options.UseBorderColor = True
        Me.grdIdentificadores.Appearance.HeaderPanel.Options.UseFont = True
        Me.grdIdentificadores.Appearance.HeaderPanel.Options.UseForeColor = True
        Me.grdIdentificadores.Appearance.HeaderPanel.Options.UseTextOptions = True
        Me.grdIdentificadores.Appearance.HeaderPanel.TextOptions.WordWrap = DevExpress.Utils.WordWrap.NoWrap
        Me.grdIdentificadores.Appearance.HideSelectionRow.BackColor = System.Drawing.Color.FromArgb(106, 153, 228)
        Me.grdIdentificadores.Appearance.HideSelectionRow.ForeColor = System.Drawing.Color.FromArgb(208, 224, 251)
        Me.grdIdentificadores.Appearance.HideSelectionRow.Options.UseBackColor = True
        Me.grdIdentificadores.Appearance.HideSelectionRow.Options.UseForeColor = True
        Me.grdIdentificadores.Appearance.HorzLine.BackColor = System.Drawing.Color.FromArgb(99, 127, 196)
        Me.grdIdentificadores.Appearance.HorzLine.Options.UseBackColor = True
        Me.grdIdentificadores.Appearance.OddRow.BackColor = System.Drawing.Color.White
        Me.grdIdentificadores.Appearance.OddRow.Font = New System.Drawing.Font("Arial", 8.25!)
        Me.grdIdentificadores.Appearance.OddRow.ForeColor = System.Drawing.Color.Navy
        Me.grdIdentificadores.Appearance.OddRow.Options.UseBackColor = True
        Me.grdIdentificadores.Appearance.OddRow.Options.UseFont = True
        Me.grdIdentificadores.Appearance.OddRow.Options.UseForeColor = True
        Me.grdIdentificadores.Appearance.Preview.BackColor = System.Drawing.Color.FromArgb(249, 252, 255)
        Me.grdIdentificadores.Appearance.Preview.ForeColor = System.Drawing.Color.FromArgb(88, 129, 185)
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
        Me.grdIdentificadores.Appearance.SelectedRow.BackColor = System.Drawing.Color.FromArgb(69, 126, 217)
        Me.grdIdentificadores.Appearance.SelectedRow.Font = New System.Drawing.Font("Arial", 9.0!, System.Drawing.FontStyle.Bold)
        Me.grdIdentificadores.Appearance.SelectedRow.ForeColor = System.Drawing.Color.White
        Me.grdIdentificadores.Appearance.SelectedRow.Options.UseBackColor = True
        Me.grdIdentificadores.Appearance.SelectedRow.Options.UseFont = True
        Me.grdIdentificadores.Appearance.SelectedRow.Options.UseForeColor = True
        Me.grdIdentificadores.Appearance.VertLine.BackColor = System.Drawing.Color.FromArgb(99, 127, 196)
        Me.grdIdentificadores.Appearance.VertLine.Options.UseBackColor = True
        Me.grdIdentificadores.AppearancePrint.EvenRow.BackColor = System.Drawing.Color.FromArgb(224, 224, 224)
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
        Me.grdIdentificadores.AppearancePrint.GroupFooter.Font = New System.Drawing.Font("Arial", 9.0!, System.Drawing.FontStyle.Bold Or System.Drawing.FontStyle.Italic)
        Me.grdIdentificadores.AppearancePrint.GroupFooter.GradientMode = System.Drawing.Drawing2D.LinearGradientMode.Vertical
        Me.grdIdentificadores.AppearancePrint.GroupFooter.Options.UseBackColor = True
        Me.grdIdentificadores.AppearancePrint.GroupFooter.Options.UseBorderColor = True
        Me.grdIdentificadores.AppearancePrint.GroupFooter.Options.UseFont = True
        Me.grdIdentificadores.AppearancePrint.GroupFooter.Options.UseTextOptions = True
        Me.grdIdentificadores.AppearancePrint.GroupFooter.TextOptions.HAlignment = DevExpress.Utils.HorzAlignment.Far
        Me.grdIdentificadores.AppearancePrint.GroupFooter.TextOptions.WordWrap = DevExpress.Utils.WordWrap.NoWrap
        Me.grdIdentificadores.AppearancePrint.GroupRow.BackColor = System.Drawing.Color.LightGray
        Me.grdIdentificadores.AppearancePrint.GroupRow.BackColor2 = System.Drawing.Color.White
        Me.grdIdentificadores.AppearancePrint.GroupRow.BorderColor = System.Drawing.Color.White
        Me.grdIdentificadores.AppearancePrint.GroupRow.Font = New System.Drawing.Font("Arial", 9.0!, System.Drawing.FontStyle.Bold)
        Me.grdIdentificadores.AppearancePrint.GroupRow.Options.UseBackColor = True
        Me.grdIdentificadores.AppearancePrint.GroupRow.Options.UseBorderColor = True
        Me.grdIdentificadores.AppearancePrint.GroupRow.Options.UseFont = True
        Me.grdIdentificadores.AppearancePrint.GroupRow.Options.UseTextOptions = True
        Me.grdIdentificadores.AppearancePrint.GroupRow.TextOptions.HAlignment = DevExpress.Utils.HorzAlignment.Near
        Me.grdIdentificadores.AppearancePrint.HeaderPanel.BackColor = System.Drawing.Color.FromArgb(224, 224, 224)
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
        Me.grdIdentificadores.Columns.AddRange(New DevExpress.XtraGrid.Columns.GridColumn() {Me.MARCAR, Me.ID_IDENT, Me.COD_STATUS, Me.colCheck, Me.colCOD_PROD, Me.colGRUPO, Me.colSUBGRUPO, Me.colDESC_PROD, Me.colCOD_IDENT, Me.colDESC_STATUS})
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
        Me.grdIdentificadores.OptionsSelection.MultiSelect = True
        Me.grdIdentificadores.OptionsView.EnableAppearanceEvenRow = True
        Me.grdIdentificadores.OptionsView.EnableAppearanceOddRow = True
        Me.grdIdentificadores.OptionsView.ShowFooter = True
        Me.grdIdentificadores.OptionsView.ShowGroupPanel = False
        Me.grdIdentificadores.OptionsView.ShowHorizontalLines = DevExpress.Utils.DefaultBoolean.[False]
        Me.grdIdentificadores.OptionsView.ShowIndicator = False
        Me.grdIdentificadores.PaintStyleName = "MixedXP"
        '
        'MARCAR
        '
        Me.MARCAR.Caption = "..."
        Me.MARCAR.ColumnEdit = Me.RepositoryItemCheckEdit4
        Me.MARCAR.FieldName = "MARCAR"
        Me.MARCAR.Name = "MARCAR"
        Me.MARCAR.Visible = True
        Me.MARCAR.VisibleIndex = 0
        Me.MARCAR.Width = 21
        '
        'RepositoryItemCheckEdit4
        '
        Me.RepositoryItemCheckEdit4.AutoHeight = False
        Me.RepositoryItemCheckEdit4.Name = "RepositoryItemCheckEdit4"
        Me.RepositoryItemCheckEdit4.ValueChecked = 1
        Me.RepositoryItemCheckEdit4.ValueUnchecked = 0
        '
        'ID_IDENT
        '
        Me.ID_IDENT.Caption = "ID"
        Me.ID_IDENT.FieldName = "ID_IDENT"
        Me.ID_IDENT.Name = "ID_IDENT"
        Me.ID_IDENT.OptionsColumn.AllowEdit = False
        Me.ID_IDENT.OptionsColumn.ReadOnly = True
        '
        'COD_STATUS
        '
        Me.COD_STATUS.Caption = "STATUS"
        Me.COD_STATUS.FieldName = "COD_STATUS"
        Me.COD_STATUS.Name = "COD_STATUS"
        '
        'colCheck
        '
        Me.colCheck.ColumnEdit = Me.RepositoryItemCheckEdit3
        Me.colCheck.FieldName = "colCheck"
        Me.colCheck.Name = "colCheck"
        Me.colCheck.OptionsFilter.AllowFilter = False
        Me.colCheck.UnboundType = DevExpress.Data.UnboundColumnType.[Boolean]
        Me.colCheck.Width = 21
        '
        'RepositoryItemCheckEdit3
        '
        Me.RepositoryItemCheckEdit3.AutoHeight = False
        Me.RepositoryItemCheckEdit3.Name = "RepositoryItemCheckEdit3"
        Me.RepositoryItemCheckEdit3.ValueChecked = 1
        Me.RepositoryItemCheckEdit3.ValueGrayed = False
        Me.RepositoryItemCheckEdit3.ValueUnchecked = 0
        '
        'colCOD_PROD
        '
        Me.colCOD_PROD.AppearanceCell.Font = New System.Drawing.Font("Arial", 8.25!)
        Me.colCOD_PROD.AppearanceCell.Options.UseFont = True
        Me.colCOD_PROD.AppearanceHeader.Font = New System.Drawing.Font("Arial", 8.25!, System.Drawing.FontStyle.Bold)
        Me.colCOD_PROD.AppearanceHeader.Options.UseFont = True
        Me.colCOD_PROD.Caption = "Produto"
        Me.colCOD_PROD.FieldName = "Código Produto"
        Me.colCOD_PROD.Name = "colCOD_PROD"
        Me.colCOD_PROD.OptionsColumn.AllowEdit = False
        Me.colCOD_PROD.OptionsColumn.AllowFocus = False
        Me.colCOD_PROD.OptionsColumn.ReadOnly = True
        Me.colCOD_PROD.OptionsFilter.AllowFilter = False
        Me.colCOD_PROD.Visible = True
        Me.colCOD_PROD.VisibleIndex = 1
        Me.colCOD_PROD.Width = 58
        '
        'colGRUPO
        '
        Me.colGRUPO.AppearanceCell.Font = New System.Drawing.Font("Arial", 8.25!)
        Me.colGRUPO.AppearanceCell.Options.UseFont = True
        Me.colGRUPO.AppearanceHeader.Font = New System.Drawing.Font("Arial", 8.25!, System.Drawing.FontStyle.Bold)
        Me.colGRUPO.AppearanceHeader.Options.UseFont = True
        Me.colGRUPO.Caption = "Grupo"
        Me.colGRUPO.FieldName = "Grupo"
        Me.colGRUPO.Name = "colGRUPO"
        Me.colGRUPO.OptionsColumn.AllowEdit = False
        Me.colGRUPO.OptionsColumn.AllowFocus = False
        Me.colGRUPO.OptionsColumn.ReadOnly = True
        Me.colGRUPO.OptionsFilter.AllowFilter = False
        Me.colGRUPO.Visible = True
        Me.colGRUPO.VisibleIndex = 2
        Me.colGRUPO.Width = 56
        '
        'colSUBGRUPO
        '
        Me.colSUBGRUPO.AppearanceCell.Font = New System.Drawing.Font("Arial", 8.25!)
        Me.colSUBGRUPO.AppearanceCell.Options.UseFont = True
        Me.colSUBGRUPO.AppearanceHeader.Font = New System.Drawing.Font("Arial", 8.25!, System.Drawing.FontStyle.Bold)
        Me.colSUBGRUPO.AppearanceHeader.Options.UseFont = True
        Me.colSUBGRUPO.Caption = "Subgrupo"
        Me.colSUBGRUPO.FieldName = "Subgrupo"
        Me.colSUBGRUPO.Name = "colSUBGRUPO"
        Me.colSUBGRUPO.OptionsColumn.AllowEdit = False
        Me.colSUBGRUPO.OptionsColumn.AllowFocus = False
        Me.colSUBGRUPO.OptionsColumn.ReadOnly = True
        Me.colSUBGRUPO.OptionsFilter.AllowFilter = False
        Me.colSUBGRUPO.Visible = True
        Me.colSUBGRUPO.VisibleIndex = 3
        Me.colSUBGRUPO.Width = 63
        '
        'colDESC_PROD
        '
        Me.colDESC_PROD.AppearanceCell.Font = New System.Drawing.Font("Arial", 8.25!)
        Me.colDESC_PROD.AppearanceCell.Options.UseFont = True
        Me.colDESC_PROD.AppearanceHeader.Font = New System.Drawing.Font("Arial", 8.25!, System.Drawing.FontStyle.Bold)
        Me.colDESC_PROD.AppearanceHeader.Options.UseFont = True
        Me.colDESC_PROD.Caption = "Descrição"
        Me.colDESC_PROD.FieldName = "Nome Produto"
        Me.colDESC_PROD.Name = "colDESC_PROD"
        Me.colDESC_PROD.OptionsColumn.AllowEdit = False
        Me.colDESC_PROD.OptionsColumn.AllowFocus = False
        Me.colDESC_PROD.OptionsColumn.ReadOnly = True
        Me.colDESC_PROD.OptionsFilter.AllowFilter = False
        Me.colDESC_PROD.Visible = True
        Me.colDESC_PROD.VisibleIndex = 4
        Me.colDESC_PROD.Width = 248
        '
        'colCOD_IDENT
        '
        Me.colCOD_IDENT.AppearanceCell.Font = New System.Drawing.Font("Arial", 8.25!)
        Me.colCOD_IDENT.AppearanceCell.Options.UseFont = True
        Me.colCOD_IDENT.AppearanceCell.Options.UseTextOptions = True
        Me.colCOD_IDENT.AppearanceCell.TextOptions.HAlignment = DevExpress.Utils.HorzAlignment.Near
        Me.colCOD_IDENT.AppearanceCell.TextOptions.VAlignment = DevExpress.Utils.VertAlignment.Center
        Me.colCOD_IDENT.AppearanceHeader.Font = New System.Drawing.Font("Arial", 8.25!, System.Drawing.FontStyle.Bold)
        Me.colCOD_IDENT.AppearanceHeader.Options.UseFont = True
        Me.colCOD_IDENT.AppearanceHeader.Options.UseTextOptions = True
        Me.colCOD_IDENT.AppearanceHeader.TextOptions.HAlignment = DevExpress.Utils.HorzAlignment.Near
        Me.colCOD_IDENT.Caption = "Identificador"
        Me.colCOD_IDENT.FieldName = "COD_IDENT"
        Me.colCOD_IDENT.Name = "colCOD_IDENT"
        Me.colCOD_IDENT.OptionsColumn.AllowEdit = False
        Me.colCOD_IDENT.OptionsColumn.AllowFocus = False
        Me.colCOD_IDENT.OptionsColumn.ReadOnly = True
        Me.colCOD_IDENT.OptionsFilter.AllowFilter = False
        Me.colCOD_IDENT.Visible = True
        Me.colCOD_IDENT.VisibleIndex = 5
        Me.colCOD_IDENT.Width = 137
        '
        'colDESC_STATUS
        '
        Me.colDESC_STATUS.AppearanceCell.Font = New System.Drawing.Font("Arial", 8.25!, System.Drawing.FontStyle.Bold)
        Me.colDESC_STATUS.AppearanceCell.Options.UseFont = True
        Me.colDESC_STATUS.AppearanceHeader.Font = New System.Drawing.Font("Arial", 8.25!, System.Drawing.FontStyle.Bold)
        Me.colDESC_STATUS.AppearanceHeader.Options.UseFont = True
        Me.colDESC_STATUS.Caption = "Status"
        Me.colDESC_STATUS.FieldName = "DES_STATUS"
        Me.colDESC_STATUS.Name = "colDESC_STATUS"
        Me.colDESC_STATUS.OptionsColumn.AllowEdit = False
        Me.colDESC_STATUS.OptionsColumn.AllowFocus = False
        Me.colDESC_STATUS.OptionsColumn.ReadOnly = True
        Me.colDESC_STATUS.OptionsFilter.AllowFilter = False
        Me.colDESC_STATUS.Visible = True
        Me.colDESC_STATUS.VisibleIndex = 6
        Me.colDESC_STATUS.Width = 154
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
        Me.RepositoryItemLookUpEdit1.PopupBorderStyle = DevExpress.XtraEditors.Controls.PopupBorderStyles.Simple
        Me.RepositoryItemLookUpEdit1.SortColumnIndex = 1
        Me.RepositoryItemLookUpEdit1.ValidateOnEnterKey = True
        '
        'RepositoryItemCheckEdit1
        '
        Me.RepositoryItemCheckEdit1.AutoHeight = False
        Me.RepositoryItemCheckEdit1.Caption = ""
        Me.RepositoryItemCheckEdit1.Name = "RepositoryItemCheckEdit1"
        Me.RepositoryItemCheckEdit1.NullStyle = DevExpress.XtraEditors.Controls.StyleIndeterminate.Inactive
        '
        'RepositoryItemCheckEdit2
        '
        Me.RepositoryItemCheckEdit2.AutoHeight = False
        Me.RepositoryItemCheckEdit2.Name = "RepositoryItemCheckEdit2"
        '
        'GridView4
        '
        Me.GridView4.GridControl = Me.gridControl
        Me.GridView4.Name = "GridView4"
        '
        'lblCodigoProduto
        '
        Me.lblCodigoProduto.BackColor = System.Drawing.Color.WhiteSmoke
        Me.lblCodigoProduto.Font = New System.Drawing.Font("Arial", 8.25!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.lblCodigoProduto.ForeColor = System.Drawing.SystemColors.ControlText
        Me.lblCodigoProduto.Location = New System.Drawing.Point(16, 24)
        Me.lblCodigoProduto.Name = "lblCodigoProduto"
        Me.lblCodigoProduto.Size = New System.Drawing.Size(64, 12)
        Me.lblCodigoProduto.TabIndex = 204
        Me.lblCodigoProduto.Text = "Status"
        Me.lblCodigoProduto.TextAlign = System.Drawing.ContentAlignment.MiddleLeft
        '
        'cbStatus
        '
        Me.cbStatus.Anchor = System.Windows.Forms.AnchorStyles.Top Or System.Windows.Forms.AnchorStyles.Right
        Me.cbStatus.BackColor = System.Drawing.Color.White
        Me.cbStatus.DropDownStyle = System.Windows.Forms.ComboBoxStyle.DropDownList
        Me.cbStatus.ForeColor = System.Drawing.Color.Navy
        Me.cbStatus.Location = New System.Drawing.Point(16, 42)
        Me.cbStatus.Name = "cbStatus"
        Me.cbStatus.Size = New System.Drawing.Size(216, 21)
        Me.cbStatus.TabIndex = 8
        '
        'dlfMenu
        '
        Me.dlfMenu.LookAndFeel.SkinName = "TaldaviaMisterChefSkindefault"
        '
        'imlMenu
        '
        Me.imlMenu.ImageStream = CType(resources.GetObject("imlMenu.ImageStream"), System.Windows.Forms.ImageListStreamer)
        Me.imlMenu.TransparentColor = System.Drawing.Color.Transparent
        Me.imlMenu.Images.SetKeyName(0, "PbMenuFim.DisabledImage.gif")
        Me.imlMenu.Images.SetKeyName(1, "PbPagamento.DisabledImage.png")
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
        Me.bmrMenu.Items.AddRange(New DevExpress.XtraBars.BarItem() {Me.cboMenuOperacoes, Me.btnFim, Me.btnMenuOperacoesGrava})
        Me.bmrMenu.LargeImages = Me.imlMenu
        Me.bmrMenu.MaxItemId = 25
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
        Me.cboMenuOperacoes.ImageIndex = 1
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
        Me.cboMenuOperacoes.ItemInMenuAppearance.Normal.BackColor = System.Drawing.Color.FromArgb(192, 0, 192)
        Me.cboMenuOperacoes.ItemInMenuAppearance.Normal.BorderColor = System.Drawing.Color.FromArgb(255, 255, 192)
        Me.cboMenuOperacoes.ItemInMenuAppearance.Normal.ForeColor = System.Drawing.Color.RoyalBlue
        Me.cboMenuOperacoes.ItemInMenuAppearance.Normal.Options.UseBackColor = True
        Me.cboMenuOperacoes.ItemInMenuAppearance.Normal.Options.UseBorderColor = True
        Me.cboMenuOperacoes.ItemInMenuAppearance.Normal.Options.UseForeColor = True
        Me.cboMenuOperacoes.ItemInMenuAppearance.Pressed.BackColor = System.Drawing.Color.White
        Me.cboMenuOperacoes.ItemInMenuAppearance.Pressed.BorderColor = System.Drawing.Color.White
        Me.cboMenuOperacoes.ItemInMenuAppearance.Pressed.Options.UseBackColor = True
        Me.cboMenuOperacoes.ItemInMenuAppearance.Pressed.Options.UseBorderColor = True
        Me.cboMenuOperacoes.LargeImageIndex = 0
        Me.cboMenuOperacoes.LinksPersistInfo.AddRange(New DevExpress.XtraBars.LinkPersistInfo() {New DevExpress.XtraBars.LinkPersistInfo(Me.btnMenuOperacoesGrava)})
        Me.cboMenuOperacoes.MenuAppearance.AppearanceMenu.Normal.BackColor = System.Drawing.Color.FromArgb(125, 165, 224)
        Me.cboMenuOperacoes.MenuAppearance.AppearanceMenu.Normal.BackColor2 = System.Drawing.Color.FromArgb(203, 225, 252)
        Me.cboMenuOperacoes.MenuAppearance.AppearanceMenu.Normal.BorderColor = System.Drawing.Color.FromArgb(166, 198, 239)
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
        'btnMenuOperacoesGrava
        '
        Me.btnMenuOperacoesGrava.Caption = "Gravar"
        Me.btnMenuOperacoesGrava.Id = 24
        Me.btnMenuOperacoesGrava.ItemShortcut = New DevExpress.XtraBars.BarShortcut(System.Windows.Forms.Keys.F5)
        Me.btnMenuOperacoesGrava.Name = "btnMenuOperacoesGrava"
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
        Me.barDockControlTop.Size = New System.Drawing.Size(826, 37)
        '
        'barDockControlBottom
        '
        Me.barDockControlBottom.CausesValidation = False
        Me.barDockControlBottom.Dock = System.Windows.Forms.DockStyle.Bottom
        Me.barDockControlBottom.Location = New System.Drawing.Point(0, 448)
        Me.barDockControlBottom.Size = New System.Drawing.Size(826, 0)
        '
        'barDockControlLeft
        '
        Me.barDockControlLeft.CausesValidation = False
        Me.barDockControlLeft.Dock = System.Windows.Forms.DockStyle.Left
        Me.barDockControlLeft.Location = New System.Drawing.Point(0, 37)
        Me.barDockControlLeft.Size = New System.Drawing.Size(0, 411)
        '
        'barDockControlRight
        '
        Me.barDockControlRight.CausesValidation = False
        Me.barDockControlRight.Dock = System.Windows.Forms.DockStyle.Right
        Me.barDockControlRight.Location = New System.Drawing.Point(826, 37)
        Me.barDockControlRight.Size = New System.Drawing.Size(0, 411)
        '
        'lblRodaPe
        '
        Me.lblRodaPe.Appearance.BackColor = System.Drawing.Color.FromArgb(203, 225, 252)
        Me.lblRodaPe.Appearance.BackColor2 = System.Drawing.Color.FromArgb(125, 165, 224)
        Me.lblRodaPe.Appearance.ForeColor = System.Drawing.Color.Navy
        Me.lblRodaPe.Appearance.GradientMode = System.Drawing.Drawing2D.LinearGradientMode.Vertical
        Me.lblRodaPe.AutoSizeMode = DevExpress.XtraEditors.LabelAutoSizeMode.None
        Me.lblRodaPe.Location = New System.Drawing.Point(-1, 428)
        Me.lblRodaPe.Name = "lblRodaPe"
        Me.lblRodaPe.Size = New System.Drawing.Size(837, 22)
        Me.lblRodaPe.TabIndex = 450
        '
        'FRM_Controle_Comodato
        '
        Me.Appearance.BackColor = System.Drawing.Color.FromArgb(166, 198, 239)
        Me.Appearance.Options.UseBackColor = True
        Me.AutoScaleBaseSize = New System.Drawing.Size(5, 14)
        Me.ClientSize = New System.Drawing.Size(826, 448)
        Me.ControlBox = False
        Me.Controls.Add(Me.lblRodaPe)
        Me.Controls.Add(Me.PanelControl2)
        Me.Controls.Add(Me.barDockControlLeft)
        Me.Controls.Add(Me.barDockControlRight)
        Me.Controls.Add(Me.barDockControlBottom)
        Me.Controls.Add(Me.barDockControlTop)
        Me.FormBorderStyle = System.Windows.Forms.FormBorderStyle.FixedSingle
        Me.KeyPreview = True
        Me.MaximizeBox = False
        Me.MinimizeBox = False
        Me.Name = "FRM_Controle_Comodato"
        Me.ShowInTaskbar = False
        Me.StartPosition = System.Windows.Forms.FormStartPosition.CenterScreen
        Me.Text = ".: Controle de Comodato :."
        CType(Me.PanelControl2, System.ComponentModel.ISupportInitialize).EndInit()
        Me.PanelControl2.ResumeLayout(False)
        Me.GroupBox1.ResumeLayout(False)
        Me.GroupBox1.PerformLayout()
        Me.GBoxContaSelecionada.ResumeLayout(False)
        CType(Me.gridControl, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.grdIdentificadores, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.RepositoryItemCheckEdit4, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.RepositoryItemCheckEdit3, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.Calculadora, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.RepositoryItemLookUpEdit1, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.RepositoryItemCheckEdit1, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.RepositoryItemCheckEdit2, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.GridView4, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.bmrMenu, System.ComponentModel.ISupportInitialize).EndInit()
        Me.ResumeLayout(False)

    End Sub

    Friend WithEvents PanelControl2 As DevExpress.XtraEditors.PanelControl
    Friend WithEvents GBoxContaSelecionada As System.Windows.Forms.GroupBox
    Friend WithEvents lblCodigoProduto As System.Windows.Forms.Label
    Friend WithEvents GroupBox1 As System.Windows.Forms.GroupBox
    Friend WithEvents Calculadora As DevExpress.XtraEditors.Repository.RepositoryItemCalcEdit
    Friend WithEvents RepositoryItemLookUpEdit1 As DevExpress.XtraEditors.Repository.RepositoryItemLookUpEdit
    Friend WithEvents GridView4 As DevExpress.XtraGrid.Views.Grid.GridView
    Friend WithEvents gridControl As DevExpress.XtraGrid.GridControl
    Friend WithEvents grdIdentificadores As DevExpress.XtraGrid.Views.Grid.GridView
    Friend WithEvents COD_STATUS As DevExpress.XtraGrid.Columns.GridColumn
    Friend WithEvents colCOD_IDENT As DevExpress.XtraGrid.Columns.GridColumn
    Friend WithEvents colDESC_STATUS As DevExpress.XtraGrid.Columns.GridColumn
    Friend WithEvents colDESC_PROD As DevExpress.XtraGrid.Columns.GridColumn
    Friend WithEvents colCOD_PROD As DevExpress.XtraGrid.Columns.GridColumn
    Friend WithEvents RepositoryItemCheckEdit1 As DevExpress.XtraEditors.Repository.RepositoryItemCheckEdit
    Friend WithEvents btnTodos As Stimulsoft.Controls.StiButton
    Friend WithEvents cbBusca As Stimulsoft.Controls.StiComboBox
    Friend WithEvents txtBusca As Controles.TextoNumerico
    Friend WithEvents btnFiltrar As Stimulsoft.Controls.StiButton
    Friend WithEvents cbStatus As Stimulsoft.Controls.StiComboBox
    Friend WithEvents colCheck As DevExpress.XtraGrid.Columns.GridColumn
    Friend WithEvents RepositoryItemCheckEdit2 As DevExpress.XtraEditors.Repository.RepositoryItemCheckEdit
    Friend WithEvents RepositoryItemCheckEdit3 As DevExpress.XtraEditors.Repository.RepositoryItemCheckEdit
    Friend WithEvents ID_IDENT As DevExpress.XtraGrid.Columns.GridColumn
    Friend WithEvents colGRUPO As DevExpress.XtraGrid.Columns.GridColumn
    Friend WithEvents colSUBGRUPO As DevExpress.XtraGrid.Columns.GridColumn
End Class
