<Global.Microsoft.VisualBasic.CompilerServices.DesignerGenerated()> _
Partial Class FRM_Pagamento_Pesquisa_Cliente
    Inherits DevExpress.XtraEditors.XtraForm

    'Form overrides dispose to clean up the component list.
    <System.Diagnostics.DebuggerNonUserCode()> _
    Protected Overrides Sub Dispose(ByVal disposing As Boolean)
        If disposing Then
            If Not (components Is Nothing) Then
                components.Dispose()
            End If
        End If
        MyBase.Dispose(disposing)
    End Sub

    'Required by the Windows Form Designer
    Private components As System.ComponentModel.IContainer

    Friend WithEvents chkClientes As Stimulsoft.Controls.StiCheckBox
    Friend WithEvents chkRevendas As Stimulsoft.Controls.StiCheckBox
    Friend WithEvents cBoxPesquisa As Stimulsoft.Controls.StiComboBox
    Friend WithEvents txtBuscaRapida As Controles.TextoNumerico
    Friend WithEvents btFiltrar As Stimulsoft.Controls.StiButton
    Friend WithEvents GridControl2 As DevExpress.XtraGrid.GridControl
    Friend WithEvents GridView2 As DevExpress.XtraGrid.Views.Grid.GridView
    Friend WithEvents RepositoryItemImageComboBox1 As DevExpress.XtraEditors.Repository.RepositoryItemImageComboBox
    Friend WithEvents GridView3 As DevExpress.XtraGrid.Views.Grid.GridView
    Friend WithEvents GroupBox1 As System.Windows.Forms.GroupBox
    Friend WithEvents Panel1 As System.Windows.Forms.Panel
    Friend WithEvents Col_Codigo As DevExpress.XtraGrid.Columns.GridColumn
    Friend WithEvents Col_Telefone As DevExpress.XtraGrid.Columns.GridColumn
    Protected WithEvents Col_Nome As DevExpress.XtraGrid.Columns.GridColumn
    Friend WithEvents Col_Endereco As DevExpress.XtraGrid.Columns.GridColumn
    Friend WithEvents PbOK_Touch As Pelvatra.PowerTouch.PowerButton
    Friend WithEvents cbLoja As Stimulsoft.Controls.StiComboBox
    Friend WithEvents lblLoja As System.Windows.Forms.Label
    Friend WithEvents PbTeclado_Touch As Pelvatra.PowerTouch.PowerButton
    Friend WithEvents PbFim_Touch As Pelvatra.PowerTouch.PowerButton
    Friend WithEvents Col_Loja As DevExpress.XtraGrid.Columns.GridColumn
    Friend WithEvents Col_Empresa As DevExpress.XtraGrid.Columns.GridColumn
    Friend WithEvents Col_Nascimento As DevExpress.XtraGrid.Columns.GridColumn
    Friend WithEvents Col_Codigo_Externo As DevExpress.XtraGrid.Columns.GridColumn
    Friend WithEvents Col_Cracha As DevExpress.XtraGrid.Columns.GridColumn
    'NOTE: The following procedure is required by the Windows Form Designer
    'It can be modified using the Windows Form Designer.  
    'Do not modify it using the code editor.
    <System.Diagnostics.DebuggerStepThrough()> _
    Private Sub InitializeComponent()
        Me.chkClientes = New Stimulsoft.Controls.StiCheckBox
        Me.chkRevendas = New Stimulsoft.Controls.StiCheckBox
        Me.cBoxPesquisa = New Stimulsoft.Controls.StiComboBox
        Me.txtBuscaRapida = New Controles.TextoNumerico
        Me.btFiltrar = New Stimulsoft.Controls.StiButton
        Me.GridControl2 = New DevExpress.XtraGrid.GridControl
        Me.GridView2 = New DevExpress.XtraGrid.Views.Grid.GridView
        Me.Col_Empresa = New DevExpress.XtraGrid.Columns.GridColumn
        Me.Col_Codigo = New DevExpress.XtraGrid.Columns.GridColumn
        Me.Col_Telefone = New DevExpress.XtraGrid.Columns.GridColumn
        Me.Col_Nome = New DevExpress.XtraGrid.Columns.GridColumn
        Me.Col_Cracha = New DevExpress.XtraGrid.Columns.GridColumn
        Me.Col_Endereco = New DevExpress.XtraGrid.Columns.GridColumn
        Me.Col_Nascimento = New DevExpress.XtraGrid.Columns.GridColumn
        Me.Col_Loja = New DevExpress.XtraGrid.Columns.GridColumn
        Me.Col_Codigo_Externo = New DevExpress.XtraGrid.Columns.GridColumn
        Me.RepositoryItemImageComboBox1 = New DevExpress.XtraEditors.Repository.RepositoryItemImageComboBox
        Me.GridView3 = New DevExpress.XtraGrid.Views.Grid.GridView
        Me.GroupBox1 = New System.Windows.Forms.GroupBox
        Me.cbLoja = New Stimulsoft.Controls.StiComboBox
        Me.lblLoja = New System.Windows.Forms.Label
        Me.Panel1 = New System.Windows.Forms.Panel
        Me.PbOK_Touch = New Pelvatra.PowerTouch.PowerButton
        Me.PbTeclado_Touch = New Pelvatra.PowerTouch.PowerButton
        Me.PbFim_Touch = New Pelvatra.PowerTouch.PowerButton
        CType(Me.GridControl2, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.GridView2, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.RepositoryItemImageComboBox1, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.GridView3, System.ComponentModel.ISupportInitialize).BeginInit()
        Me.GroupBox1.SuspendLayout()
        Me.Panel1.SuspendLayout()
        Me.SuspendLayout()
        '
        'chkClientes
        '
        Me.chkClientes.Checked = True
        Me.chkClientes.CheckState = System.Windows.Forms.CheckState.Checked
        Me.chkClientes.Font = New System.Drawing.Font("Microsoft Sans Serif", 8.25!, System.Drawing.FontStyle.Bold, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.chkClientes.ForeColor = System.Drawing.Color.Navy
        Me.chkClientes.Image = Nothing
        Me.chkClientes.Location = New System.Drawing.Point(744, 44)
        Me.chkClientes.Name = "chkClientes"
        Me.chkClientes.Size = New System.Drawing.Size(64, 19)
        Me.chkClientes.TabIndex = 4
        Me.chkClientes.Text = "Clientes"
        Me.chkClientes.Visible = False
        '
        'chkRevendas
        '
        Me.chkRevendas.Font = New System.Drawing.Font("Microsoft Sans Serif", 8.25!, System.Drawing.FontStyle.Bold, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.chkRevendas.ForeColor = System.Drawing.Color.Navy
        Me.chkRevendas.Image = Nothing
        Me.chkRevendas.Location = New System.Drawing.Point(744, 20)
        Me.chkRevendas.Name = "chkRevendas"
        Me.chkRevendas.Size = New System.Drawing.Size(88, 19)
        Me.chkRevendas.TabIndex = 5
        Me.chkRevendas.Text = "Funcionários"
        Me.chkRevendas.Visible = False
        '
        'cBoxPesquisa
        '
        Me.cBoxPesquisa.DropDownStyle = System.Windows.Forms.ComboBoxStyle.DropDownList
        Me.cBoxPesquisa.Font = New System.Drawing.Font("Arial", 16.0!, System.Drawing.FontStyle.Bold)
        Me.cBoxPesquisa.ForeColor = System.Drawing.Color.Navy
        Me.cBoxPesquisa.Items.AddRange(New Object() {"Código", "Código Externo", "Endereço", "Nome", "Telefone", "Cracha", "CPF", "CNPJ"})
        Me.cBoxPesquisa.Location = New System.Drawing.Point(184, 24)
        Me.cBoxPesquisa.Name = "cBoxPesquisa"
        Me.cBoxPesquisa.Size = New System.Drawing.Size(160, 33)
        Me.cBoxPesquisa.TabIndex = 1
        '
        'txtBuscaRapida
        '
        Me.txtBuscaRapida.AutoCompletar = Controles.TextoNumerico.SimNao.Nao
        Me.txtBuscaRapida.CorDeFundo = Controles.TextoNumerico.TipoCorDeFundo.B_U
        Me.txtBuscaRapida.EnterTab = Controles.TextoNumerico.SimNao.Sim
        Me.txtBuscaRapida.Foco = Controles.TextoNumerico.TipoGotFocus.Nenhum
        Me.txtBuscaRapida.Font = New System.Drawing.Font("Arial", 16.0!, System.Drawing.FontStyle.Bold)
        Me.txtBuscaRapida.ForeColor = System.Drawing.Color.Navy
        Me.txtBuscaRapida.Formatacao = Controles.TextoNumerico.TipoFormatacao.Nenhum
        Me.txtBuscaRapida.FormatacaoTexto = Controles.TextoNumerico.TipoFonteEscolhida.Times
        Me.txtBuscaRapida.Location = New System.Drawing.Point(368, 24)
        Me.txtBuscaRapida.MaxLength = 100
        Me.txtBuscaRapida.Name = "txtBuscaRapida"
        Me.txtBuscaRapida.Size = New System.Drawing.Size(248, 32)
        Me.txtBuscaRapida.TabIndex = 2
        Me.txtBuscaRapida.Text = "55550123"
        '
        'btFiltrar
        '
        Me.btFiltrar.BackColor = System.Drawing.Color.Transparent
        Me.btFiltrar.Font = New System.Drawing.Font("Arial", 12.0!, System.Drawing.FontStyle.Bold)
        Me.btFiltrar.Image = Nothing
        Me.btFiltrar.Location = New System.Drawing.Point(640, 24)
        Me.btFiltrar.Name = "btFiltrar"
        Me.btFiltrar.Size = New System.Drawing.Size(80, 32)
        Me.btFiltrar.TabIndex = 3
        Me.btFiltrar.Text = "Filtrar"
        '
        'GridControl2
        '
        '
        'GridControl2.EmbeddedNavigator
        '
        Me.GridControl2.EmbeddedNavigator.Name = ""
        Me.GridControl2.Location = New System.Drawing.Point(9, 88)
        Me.GridControl2.LookAndFeel.Style = DevExpress.LookAndFeel.LookAndFeelStyle.UltraFlat
        Me.GridControl2.MainView = Me.GridView2
        Me.GridControl2.Name = "GridControl2"
        Me.GridControl2.RepositoryItems.AddRange(New DevExpress.XtraEditors.Repository.RepositoryItem() {Me.RepositoryItemImageComboBox1})
        Me.GridControl2.Size = New System.Drawing.Size(735, 256)
        Me.GridControl2.TabIndex = 0
        Me.GridControl2.ViewCollection.AddRange(New DevExpress.XtraGrid.Views.Base.BaseView() {Me.GridView2, Me.GridView3})
        '
        'GridView2
        '
        Me.GridView2.Appearance.ColumnFilterButton.BackColor = System.Drawing.Color.FromArgb(CType(CType(221, Byte), Integer), CType(CType(236, Byte), Integer), CType(CType(254, Byte), Integer))
        Me.GridView2.Appearance.ColumnFilterButton.BackColor2 = System.Drawing.Color.FromArgb(CType(CType(132, Byte), Integer), CType(CType(171, Byte), Integer), CType(CType(228, Byte), Integer))
        Me.GridView2.Appearance.ColumnFilterButton.BorderColor = System.Drawing.Color.FromArgb(CType(CType(221, Byte), Integer), CType(CType(236, Byte), Integer), CType(CType(254, Byte), Integer))
        Me.GridView2.Appearance.ColumnFilterButton.ForeColor = System.Drawing.Color.Black
        Me.GridView2.Appearance.ColumnFilterButton.GradientMode = System.Drawing.Drawing2D.LinearGradientMode.Vertical
        Me.GridView2.Appearance.ColumnFilterButton.Options.UseBackColor = True
        Me.GridView2.Appearance.ColumnFilterButton.Options.UseBorderColor = True
        Me.GridView2.Appearance.ColumnFilterButton.Options.UseForeColor = True
        Me.GridView2.Appearance.ColumnFilterButtonActive.BackColor = System.Drawing.Color.FromArgb(CType(CType(247, Byte), Integer), CType(CType(251, Byte), Integer), CType(CType(255, Byte), Integer))
        Me.GridView2.Appearance.ColumnFilterButtonActive.BackColor2 = System.Drawing.Color.FromArgb(CType(CType(154, Byte), Integer), CType(CType(190, Byte), Integer), CType(CType(243, Byte), Integer))
        Me.GridView2.Appearance.ColumnFilterButtonActive.BorderColor = System.Drawing.Color.FromArgb(CType(CType(247, Byte), Integer), CType(CType(251, Byte), Integer), CType(CType(255, Byte), Integer))
        Me.GridView2.Appearance.ColumnFilterButtonActive.ForeColor = System.Drawing.Color.Black
        Me.GridView2.Appearance.ColumnFilterButtonActive.GradientMode = System.Drawing.Drawing2D.LinearGradientMode.Vertical
        Me.GridView2.Appearance.ColumnFilterButtonActive.Options.UseBackColor = True
        Me.GridView2.Appearance.ColumnFilterButtonActive.Options.UseBorderColor = True
        Me.GridView2.Appearance.ColumnFilterButtonActive.Options.UseForeColor = True
        Me.GridView2.Appearance.Empty.BackColor = System.Drawing.Color.White
        Me.GridView2.Appearance.Empty.Options.UseBackColor = True
        Me.GridView2.Appearance.EvenRow.BackColor = System.Drawing.Color.FromArgb(CType(CType(231, Byte), Integer), CType(CType(242, Byte), Integer), CType(CType(254, Byte), Integer))
        Me.GridView2.Appearance.EvenRow.ForeColor = System.Drawing.Color.Navy
        Me.GridView2.Appearance.EvenRow.Options.UseBackColor = True
        Me.GridView2.Appearance.EvenRow.Options.UseForeColor = True
        Me.GridView2.Appearance.FilterCloseButton.BackColor = System.Drawing.Color.FromArgb(CType(CType(221, Byte), Integer), CType(CType(236, Byte), Integer), CType(CType(254, Byte), Integer))
        Me.GridView2.Appearance.FilterCloseButton.BackColor2 = System.Drawing.Color.FromArgb(CType(CType(132, Byte), Integer), CType(CType(171, Byte), Integer), CType(CType(228, Byte), Integer))
        Me.GridView2.Appearance.FilterCloseButton.BorderColor = System.Drawing.Color.FromArgb(CType(CType(221, Byte), Integer), CType(CType(236, Byte), Integer), CType(CType(254, Byte), Integer))
        Me.GridView2.Appearance.FilterCloseButton.ForeColor = System.Drawing.Color.Black
        Me.GridView2.Appearance.FilterCloseButton.GradientMode = System.Drawing.Drawing2D.LinearGradientMode.Vertical
        Me.GridView2.Appearance.FilterCloseButton.Options.UseBackColor = True
        Me.GridView2.Appearance.FilterCloseButton.Options.UseBorderColor = True
        Me.GridView2.Appearance.FilterCloseButton.Options.UseForeColor = True
        Me.GridView2.Appearance.FilterPanel.BackColor = System.Drawing.Color.FromArgb(CType(CType(62, Byte), Integer), CType(CType(109, Byte), Integer), CType(CType(185, Byte), Integer))
        Me.GridView2.Appearance.FilterPanel.ForeColor = System.Drawing.Color.White
        Me.GridView2.Appearance.FilterPanel.Options.UseBackColor = True
        Me.GridView2.Appearance.FilterPanel.Options.UseForeColor = True
        Me.GridView2.Appearance.FixedLine.BackColor = System.Drawing.Color.FromArgb(CType(CType(59, Byte), Integer), CType(CType(97, Byte), Integer), CType(CType(156, Byte), Integer))
        Me.GridView2.Appearance.FixedLine.Options.UseBackColor = True
        Me.GridView2.Appearance.FocusedCell.BackColor = System.Drawing.Color.White
        Me.GridView2.Appearance.FocusedCell.Font = New System.Drawing.Font("Arial", 8.25!)
        Me.GridView2.Appearance.FocusedCell.ForeColor = System.Drawing.Color.Navy
        Me.GridView2.Appearance.FocusedCell.Options.UseBackColor = True
        Me.GridView2.Appearance.FocusedCell.Options.UseFont = True
        Me.GridView2.Appearance.FocusedCell.Options.UseForeColor = True
        Me.GridView2.Appearance.FocusedRow.BackColor = System.Drawing.Color.FromArgb(CType(CType(49, Byte), Integer), CType(CType(106, Byte), Integer), CType(CType(197, Byte), Integer))
        Me.GridView2.Appearance.FocusedRow.Font = New System.Drawing.Font("Arial", 8.25!)
        Me.GridView2.Appearance.FocusedRow.ForeColor = System.Drawing.Color.White
        Me.GridView2.Appearance.FocusedRow.Options.UseBackColor = True
        Me.GridView2.Appearance.FocusedRow.Options.UseFont = True
        Me.GridView2.Appearance.FocusedRow.Options.UseForeColor = True
        Me.GridView2.Appearance.FooterPanel.BackColor = System.Drawing.Color.FromArgb(CType(CType(221, Byte), Integer), CType(CType(236, Byte), Integer), CType(CType(254, Byte), Integer))
        Me.GridView2.Appearance.FooterPanel.BackColor2 = System.Drawing.Color.FromArgb(CType(CType(132, Byte), Integer), CType(CType(171, Byte), Integer), CType(CType(228, Byte), Integer))
        Me.GridView2.Appearance.FooterPanel.BorderColor = System.Drawing.Color.FromArgb(CType(CType(221, Byte), Integer), CType(CType(236, Byte), Integer), CType(CType(254, Byte), Integer))
        Me.GridView2.Appearance.FooterPanel.ForeColor = System.Drawing.Color.Black
        Me.GridView2.Appearance.FooterPanel.GradientMode = System.Drawing.Drawing2D.LinearGradientMode.Vertical
        Me.GridView2.Appearance.FooterPanel.Options.UseBackColor = True
        Me.GridView2.Appearance.FooterPanel.Options.UseBorderColor = True
        Me.GridView2.Appearance.FooterPanel.Options.UseForeColor = True
        Me.GridView2.Appearance.GroupButton.BackColor = System.Drawing.Color.FromArgb(CType(CType(193, Byte), Integer), CType(CType(216, Byte), Integer), CType(CType(247, Byte), Integer))
        Me.GridView2.Appearance.GroupButton.BorderColor = System.Drawing.Color.FromArgb(CType(CType(193, Byte), Integer), CType(CType(216, Byte), Integer), CType(CType(247, Byte), Integer))
        Me.GridView2.Appearance.GroupButton.ForeColor = System.Drawing.Color.Black
        Me.GridView2.Appearance.GroupButton.Options.UseBackColor = True
        Me.GridView2.Appearance.GroupButton.Options.UseBorderColor = True
        Me.GridView2.Appearance.GroupButton.Options.UseForeColor = True
        Me.GridView2.Appearance.GroupFooter.BackColor = System.Drawing.Color.FromArgb(CType(CType(193, Byte), Integer), CType(CType(216, Byte), Integer), CType(CType(247, Byte), Integer))
        Me.GridView2.Appearance.GroupFooter.BorderColor = System.Drawing.Color.FromArgb(CType(CType(193, Byte), Integer), CType(CType(216, Byte), Integer), CType(CType(247, Byte), Integer))
        Me.GridView2.Appearance.GroupFooter.ForeColor = System.Drawing.Color.Black
        Me.GridView2.Appearance.GroupFooter.Options.UseBackColor = True
        Me.GridView2.Appearance.GroupFooter.Options.UseBorderColor = True
        Me.GridView2.Appearance.GroupFooter.Options.UseForeColor = True
        Me.GridView2.Appearance.GroupPanel.BackColor = System.Drawing.Color.FromArgb(CType(CType(62, Byte), Integer), CType(CType(109, Byte), Integer), CType(CType(185, Byte), Integer))
        Me.GridView2.Appearance.GroupPanel.ForeColor = System.Drawing.Color.White
        Me.GridView2.Appearance.GroupPanel.Options.UseBackColor = True
        Me.GridView2.Appearance.GroupPanel.Options.UseForeColor = True
        Me.GridView2.Appearance.GroupRow.BackColor = System.Drawing.Color.FromArgb(CType(CType(193, Byte), Integer), CType(CType(216, Byte), Integer), CType(CType(247, Byte), Integer))
        Me.GridView2.Appearance.GroupRow.BorderColor = System.Drawing.Color.FromArgb(CType(CType(193, Byte), Integer), CType(CType(216, Byte), Integer), CType(CType(247, Byte), Integer))
        Me.GridView2.Appearance.GroupRow.Font = New System.Drawing.Font("Tahoma", 8.0!, System.Drawing.FontStyle.Bold)
        Me.GridView2.Appearance.GroupRow.ForeColor = System.Drawing.Color.Navy
        Me.GridView2.Appearance.GroupRow.Options.UseBackColor = True
        Me.GridView2.Appearance.GroupRow.Options.UseBorderColor = True
        Me.GridView2.Appearance.GroupRow.Options.UseFont = True
        Me.GridView2.Appearance.GroupRow.Options.UseForeColor = True
        Me.GridView2.Appearance.HeaderPanel.BackColor = System.Drawing.Color.FromArgb(CType(CType(221, Byte), Integer), CType(CType(236, Byte), Integer), CType(CType(254, Byte), Integer))
        Me.GridView2.Appearance.HeaderPanel.BackColor2 = System.Drawing.Color.FromArgb(CType(CType(132, Byte), Integer), CType(CType(171, Byte), Integer), CType(CType(228, Byte), Integer))
        Me.GridView2.Appearance.HeaderPanel.BorderColor = System.Drawing.Color.FromArgb(CType(CType(221, Byte), Integer), CType(CType(236, Byte), Integer), CType(CType(254, Byte), Integer))
        Me.GridView2.Appearance.HeaderPanel.ForeColor = System.Drawing.Color.Navy
        Me.GridView2.Appearance.HeaderPanel.GradientMode = System.Drawing.Drawing2D.LinearGradientMode.Vertical
        Me.GridView2.Appearance.HeaderPanel.Options.UseBackColor = True
        Me.GridView2.Appearance.HeaderPanel.Options.UseBorderColor = True
        Me.GridView2.Appearance.HeaderPanel.Options.UseForeColor = True
        Me.GridView2.Appearance.HideSelectionRow.BackColor = System.Drawing.Color.FromArgb(CType(CType(106, Byte), Integer), CType(CType(153, Byte), Integer), CType(CType(228, Byte), Integer))
        Me.GridView2.Appearance.HideSelectionRow.ForeColor = System.Drawing.Color.FromArgb(CType(CType(208, Byte), Integer), CType(CType(224, Byte), Integer), CType(CType(251, Byte), Integer))
        Me.GridView2.Appearance.HideSelectionRow.Options.UseBackColor = True
        Me.GridView2.Appearance.HideSelectionRow.Options.UseForeColor = True
        Me.GridView2.Appearance.HorzLine.BackColor = System.Drawing.Color.FromArgb(CType(CType(99, Byte), Integer), CType(CType(127, Byte), Integer), CType(CType(196, Byte), Integer))
        Me.GridView2.Appearance.HorzLine.Options.UseBackColor = True
        Me.GridView2.Appearance.OddRow.BackColor = System.Drawing.Color.White
        Me.GridView2.Appearance.OddRow.ForeColor = System.Drawing.Color.Navy
        Me.GridView2.Appearance.OddRow.Options.UseBackColor = True
        Me.GridView2.Appearance.OddRow.Options.UseForeColor = True
        Me.GridView2.Appearance.Preview.BackColor = System.Drawing.Color.FromArgb(CType(CType(249, Byte), Integer), CType(CType(252, Byte), Integer), CType(CType(255, Byte), Integer))
        Me.GridView2.Appearance.Preview.ForeColor = System.Drawing.Color.FromArgb(CType(CType(88, Byte), Integer), CType(CType(129, Byte), Integer), CType(CType(185, Byte), Integer))
        Me.GridView2.Appearance.Preview.Options.UseBackColor = True
        Me.GridView2.Appearance.Preview.Options.UseForeColor = True
        Me.GridView2.Appearance.Row.BackColor = System.Drawing.Color.White
        Me.GridView2.Appearance.Row.ForeColor = System.Drawing.Color.Navy
        Me.GridView2.Appearance.Row.Options.UseBackColor = True
        Me.GridView2.Appearance.Row.Options.UseForeColor = True
        Me.GridView2.Appearance.RowSeparator.BackColor = System.Drawing.Color.White
        Me.GridView2.Appearance.RowSeparator.Options.UseBackColor = True
        Me.GridView2.Appearance.SelectedRow.BackColor = System.Drawing.Color.FromArgb(CType(CType(69, Byte), Integer), CType(CType(126, Byte), Integer), CType(CType(217, Byte), Integer))
        Me.GridView2.Appearance.SelectedRow.ForeColor = System.Drawing.Color.White
        Me.GridView2.Appearance.SelectedRow.Options.UseBackColor = True
        Me.GridView2.Appearance.SelectedRow.Options.UseForeColor = True
        Me.GridView2.Appearance.VertLine.BackColor = System.Drawing.Color.FromArgb(CType(CType(99, Byte), Integer), CType(CType(127, Byte), Integer), CType(CType(196, Byte), Integer))
        Me.GridView2.Appearance.VertLine.Options.UseBackColor = True
        Me.GridView2.BorderStyle = DevExpress.XtraEditors.Controls.BorderStyles.NoBorder
        Me.GridView2.Columns.AddRange(New DevExpress.XtraGrid.Columns.GridColumn() {Me.Col_Empresa, Me.Col_Codigo, Me.Col_Telefone, Me.Col_Nome, Me.Col_Cracha, Me.Col_Endereco, Me.Col_Nascimento, Me.Col_Loja, Me.Col_Codigo_Externo})
        Me.GridView2.CustomizationFormBounds = New System.Drawing.Rectangle(592, 337, 208, 154)
        Me.GridView2.GridControl = Me.GridControl2
        Me.GridView2.GroupFooterShowMode = DevExpress.XtraGrid.Views.Grid.GroupFooterShowMode.Hidden
        Me.GridView2.GroupPanelText = "Clique no cabeçalho da coluna, arraste e solte aqui pra agrupar."
        Me.GridView2.GroupRowHeight = 0
        Me.GridView2.Name = "GridView2"
        Me.GridView2.OptionsBehavior.AllowIncrementalSearch = True
        Me.GridView2.OptionsMenu.EnableGroupPanelMenu = False
        Me.GridView2.OptionsNavigation.UseTabKey = False
        Me.GridView2.OptionsPrint.PrintDetails = True
        Me.GridView2.OptionsPrint.PrintFilterInfo = True
        Me.GridView2.OptionsPrint.PrintPreview = True
        Me.GridView2.OptionsView.EnableAppearanceEvenRow = True
        Me.GridView2.OptionsView.EnableAppearanceOddRow = True
        Me.GridView2.OptionsView.ShowAutoFilterRow = True
        Me.GridView2.OptionsView.ShowFooter = True
        Me.GridView2.OptionsView.ShowGroupPanel = False
        Me.GridView2.OptionsView.ShowHorzLines = False
        Me.GridView2.OptionsView.ShowIndicator = False
        Me.GridView2.PaintStyleName = "MixedXP"
        Me.GridView2.SortInfo.AddRange(New DevExpress.XtraGrid.Columns.GridColumnSortInfo() {New DevExpress.XtraGrid.Columns.GridColumnSortInfo(Me.Col_Codigo, DevExpress.Data.ColumnSortOrder.Ascending)})
        '
        'Col_Empresa
        '
        Me.Col_Empresa.Caption = "Empresa"
        Me.Col_Empresa.FieldName = "Nome Empresa"
        Me.Col_Empresa.Name = "Col_Empresa"
        Me.Col_Empresa.OptionsColumn.AllowEdit = False
        Me.Col_Empresa.OptionsColumn.AllowFocus = False
        Me.Col_Empresa.OptionsColumn.AllowGroup = DevExpress.Utils.DefaultBoolean.[True]
        Me.Col_Empresa.OptionsColumn.AllowSort = DevExpress.Utils.DefaultBoolean.[True]
        Me.Col_Empresa.OptionsColumn.ReadOnly = True
        Me.Col_Empresa.OptionsFilter.AutoFilterCondition = DevExpress.XtraGrid.Columns.AutoFilterCondition.Equals
        Me.Col_Empresa.Width = 115
        '
        'Col_Codigo
        '
        Me.Col_Codigo.AppearanceCell.Font = New System.Drawing.Font("Arial", 8.25!)
        Me.Col_Codigo.AppearanceCell.ForeColor = System.Drawing.Color.Navy
        Me.Col_Codigo.AppearanceCell.Options.UseFont = True
        Me.Col_Codigo.AppearanceCell.Options.UseForeColor = True
        Me.Col_Codigo.AppearanceCell.Options.UseTextOptions = True
        Me.Col_Codigo.AppearanceCell.TextOptions.HAlignment = DevExpress.Utils.HorzAlignment.Near
        Me.Col_Codigo.AppearanceHeader.Font = New System.Drawing.Font("Arial", 8.25!)
        Me.Col_Codigo.AppearanceHeader.ForeColor = System.Drawing.Color.Navy
        Me.Col_Codigo.AppearanceHeader.Options.UseFont = True
        Me.Col_Codigo.AppearanceHeader.Options.UseForeColor = True
        Me.Col_Codigo.AppearanceHeader.Options.UseTextOptions = True
        Me.Col_Codigo.AppearanceHeader.TextOptions.HAlignment = DevExpress.Utils.HorzAlignment.Near
        Me.Col_Codigo.Caption = "Codigo"
        Me.Col_Codigo.DisplayFormat.FormatType = DevExpress.Utils.FormatType.Numeric
        Me.Col_Codigo.FieldName = "Código Cliente"
        Me.Col_Codigo.Name = "Col_Codigo"
        Me.Col_Codigo.OptionsColumn.AllowEdit = False
        Me.Col_Codigo.OptionsColumn.AllowFocus = False
        Me.Col_Codigo.OptionsColumn.AllowGroup = DevExpress.Utils.DefaultBoolean.[False]
        Me.Col_Codigo.OptionsColumn.AllowSort = DevExpress.Utils.DefaultBoolean.[True]
        Me.Col_Codigo.OptionsColumn.ReadOnly = True
        Me.Col_Codigo.OptionsFilter.AutoFilterCondition = DevExpress.XtraGrid.Columns.AutoFilterCondition.Equals
        Me.Col_Codigo.SortMode = DevExpress.XtraGrid.ColumnSortMode.Value
        Me.Col_Codigo.Visible = True
        Me.Col_Codigo.VisibleIndex = 0
        Me.Col_Codigo.Width = 123
        '
        'Col_Telefone
        '
        Me.Col_Telefone.AppearanceCell.Font = New System.Drawing.Font("Arial", 8.25!)
        Me.Col_Telefone.AppearanceCell.ForeColor = System.Drawing.Color.Navy
        Me.Col_Telefone.AppearanceCell.Options.UseFont = True
        Me.Col_Telefone.AppearanceCell.Options.UseForeColor = True
        Me.Col_Telefone.AppearanceCell.Options.UseTextOptions = True
        Me.Col_Telefone.AppearanceCell.TextOptions.HAlignment = DevExpress.Utils.HorzAlignment.Near
        Me.Col_Telefone.AppearanceHeader.Font = New System.Drawing.Font("Arial", 8.25!)
        Me.Col_Telefone.AppearanceHeader.ForeColor = System.Drawing.Color.Navy
        Me.Col_Telefone.AppearanceHeader.Options.UseFont = True
        Me.Col_Telefone.AppearanceHeader.Options.UseForeColor = True
        Me.Col_Telefone.AppearanceHeader.Options.UseTextOptions = True
        Me.Col_Telefone.AppearanceHeader.TextOptions.HAlignment = DevExpress.Utils.HorzAlignment.Near
        Me.Col_Telefone.Caption = "Telefone"
        Me.Col_Telefone.FieldName = "Telefone"
        Me.Col_Telefone.Name = "Col_Telefone"
        Me.Col_Telefone.OptionsColumn.AllowEdit = False
        Me.Col_Telefone.OptionsColumn.AllowFocus = False
        Me.Col_Telefone.OptionsColumn.AllowGroup = DevExpress.Utils.DefaultBoolean.[False]
        Me.Col_Telefone.OptionsColumn.AllowSort = DevExpress.Utils.DefaultBoolean.[True]
        Me.Col_Telefone.OptionsColumn.ReadOnly = True
        Me.Col_Telefone.OptionsFilter.AutoFilterCondition = DevExpress.XtraGrid.Columns.AutoFilterCondition.Equals
        Me.Col_Telefone.Visible = True
        Me.Col_Telefone.VisibleIndex = 1
        Me.Col_Telefone.Width = 126
        '
        'Col_Nome
        '
        Me.Col_Nome.AppearanceCell.Font = New System.Drawing.Font("Arial", 8.25!)
        Me.Col_Nome.AppearanceCell.ForeColor = System.Drawing.Color.Navy
        Me.Col_Nome.AppearanceCell.Options.UseFont = True
        Me.Col_Nome.AppearanceCell.Options.UseForeColor = True
        Me.Col_Nome.AppearanceCell.Options.UseTextOptions = True
        Me.Col_Nome.AppearanceCell.TextOptions.HAlignment = DevExpress.Utils.HorzAlignment.Near
        Me.Col_Nome.AppearanceHeader.Font = New System.Drawing.Font("Arial", 8.25!)
        Me.Col_Nome.AppearanceHeader.ForeColor = System.Drawing.Color.Navy
        Me.Col_Nome.AppearanceHeader.Options.UseFont = True
        Me.Col_Nome.AppearanceHeader.Options.UseForeColor = True
        Me.Col_Nome.AppearanceHeader.Options.UseTextOptions = True
        Me.Col_Nome.AppearanceHeader.TextOptions.HAlignment = DevExpress.Utils.HorzAlignment.Near
        Me.Col_Nome.Caption = "Nome"
        Me.Col_Nome.FieldName = "Nome Cliente"
        Me.Col_Nome.Name = "Col_Nome"
        Me.Col_Nome.OptionsColumn.AllowEdit = False
        Me.Col_Nome.OptionsColumn.AllowFocus = False
        Me.Col_Nome.OptionsColumn.AllowGroup = DevExpress.Utils.DefaultBoolean.[False]
        Me.Col_Nome.OptionsColumn.AllowSort = DevExpress.Utils.DefaultBoolean.[True]
        Me.Col_Nome.OptionsColumn.ReadOnly = True
        Me.Col_Nome.OptionsFilter.AutoFilterCondition = DevExpress.XtraGrid.Columns.AutoFilterCondition.Equals
        Me.Col_Nome.Visible = True
        Me.Col_Nome.VisibleIndex = 2
        Me.Col_Nome.Width = 294
        '
        'Col_Cracha
        '
        Me.Col_Cracha.Caption = "Cracha"
        Me.Col_Cracha.FieldName = "Numero Cracha"
        Me.Col_Cracha.Name = "Col_Cracha"
        Me.Col_Cracha.OptionsColumn.AllowEdit = False
        Me.Col_Cracha.OptionsColumn.AllowFocus = False
        Me.Col_Cracha.OptionsColumn.AllowGroup = DevExpress.Utils.DefaultBoolean.[False]
        Me.Col_Cracha.OptionsColumn.AllowSort = DevExpress.Utils.DefaultBoolean.[True]
        Me.Col_Cracha.OptionsColumn.ReadOnly = True
        Me.Col_Cracha.OptionsFilter.AutoFilterCondition = DevExpress.XtraGrid.Columns.AutoFilterCondition.Equals
        Me.Col_Cracha.Width = 103
        '
        'Col_Endereco
        '
        Me.Col_Endereco.AppearanceCell.Font = New System.Drawing.Font("Arial", 8.25!)
        Me.Col_Endereco.AppearanceCell.ForeColor = System.Drawing.Color.Navy
        Me.Col_Endereco.AppearanceCell.Options.UseFont = True
        Me.Col_Endereco.AppearanceCell.Options.UseForeColor = True
        Me.Col_Endereco.AppearanceCell.Options.UseTextOptions = True
        Me.Col_Endereco.AppearanceCell.TextOptions.HAlignment = DevExpress.Utils.HorzAlignment.Near
        Me.Col_Endereco.AppearanceHeader.Font = New System.Drawing.Font("Arial", 8.25!)
        Me.Col_Endereco.AppearanceHeader.ForeColor = System.Drawing.Color.Navy
        Me.Col_Endereco.AppearanceHeader.Options.UseFont = True
        Me.Col_Endereco.AppearanceHeader.Options.UseForeColor = True
        Me.Col_Endereco.AppearanceHeader.Options.UseTextOptions = True
        Me.Col_Endereco.AppearanceHeader.TextOptions.HAlignment = DevExpress.Utils.HorzAlignment.Near
        Me.Col_Endereco.Caption = "Endereco"
        Me.Col_Endereco.FieldName = "Endereço"
        Me.Col_Endereco.Name = "Col_Endereco"
        Me.Col_Endereco.OptionsColumn.AllowEdit = False
        Me.Col_Endereco.OptionsColumn.AllowFocus = False
        Me.Col_Endereco.OptionsColumn.AllowGroup = DevExpress.Utils.DefaultBoolean.[False]
        Me.Col_Endereco.OptionsColumn.AllowSort = DevExpress.Utils.DefaultBoolean.[True]
        Me.Col_Endereco.OptionsColumn.ReadOnly = True
        Me.Col_Endereco.OptionsFilter.AutoFilterCondition = DevExpress.XtraGrid.Columns.AutoFilterCondition.Equals
        Me.Col_Endereco.Visible = True
        Me.Col_Endereco.VisibleIndex = 3
        Me.Col_Endereco.Width = 241
        '
        'Col_Nascimento
        '
        Me.Col_Nascimento.Caption = "Nascimento"
        Me.Col_Nascimento.FieldName = "Data Nascimento"
        Me.Col_Nascimento.Name = "Col_Nascimento"
        Me.Col_Nascimento.OptionsColumn.AllowEdit = False
        Me.Col_Nascimento.OptionsColumn.AllowFocus = False
        Me.Col_Nascimento.OptionsColumn.AllowGroup = DevExpress.Utils.DefaultBoolean.[True]
        Me.Col_Nascimento.OptionsColumn.AllowSort = DevExpress.Utils.DefaultBoolean.[True]
        Me.Col_Nascimento.OptionsColumn.ReadOnly = True
        Me.Col_Nascimento.OptionsFilter.AutoFilterCondition = DevExpress.XtraGrid.Columns.AutoFilterCondition.Equals
        Me.Col_Nascimento.Width = 98
        '
        'Col_Loja
        '
        Me.Col_Loja.Caption = "Loja"
        Me.Col_Loja.FieldName = "Loja"
        Me.Col_Loja.Name = "Col_Loja"
        Me.Col_Loja.OptionsColumn.AllowEdit = False
        Me.Col_Loja.OptionsColumn.AllowFocus = False
        Me.Col_Loja.OptionsColumn.AllowGroup = DevExpress.Utils.DefaultBoolean.[True]
        Me.Col_Loja.OptionsColumn.AllowSort = DevExpress.Utils.DefaultBoolean.[True]
        Me.Col_Loja.OptionsColumn.ReadOnly = True
        Me.Col_Loja.OptionsFilter.AutoFilterCondition = DevExpress.XtraGrid.Columns.AutoFilterCondition.Equals
        '
        'Col_Codigo_Externo
        '
        Me.Col_Codigo_Externo.Caption = "Codigo Externo"
        Me.Col_Codigo_Externo.FieldName = "Código Externo"
        Me.Col_Codigo_Externo.Name = "Col_Codigo_Externo"
        Me.Col_Codigo_Externo.OptionsColumn.AllowEdit = False
        Me.Col_Codigo_Externo.OptionsColumn.AllowFocus = False
        Me.Col_Codigo_Externo.OptionsColumn.AllowGroup = DevExpress.Utils.DefaultBoolean.[False]
        Me.Col_Codigo_Externo.OptionsColumn.AllowSort = DevExpress.Utils.DefaultBoolean.[True]
        Me.Col_Codigo_Externo.OptionsColumn.ReadOnly = True
        Me.Col_Codigo_Externo.OptionsFilter.AutoFilterCondition = DevExpress.XtraGrid.Columns.AutoFilterCondition.Equals
        '
        'RepositoryItemImageComboBox1
        '
        Me.RepositoryItemImageComboBox1.AutoHeight = False
        Me.RepositoryItemImageComboBox1.Buttons.AddRange(New DevExpress.XtraEditors.Controls.EditorButton() {New DevExpress.XtraEditors.Controls.EditorButton(DevExpress.XtraEditors.Controls.ButtonPredefines.Combo)})
        Me.RepositoryItemImageComboBox1.Items.AddRange(New Object() {New DevExpress.XtraEditors.Controls.ImageComboBoxItem("", True, 1)})
        Me.RepositoryItemImageComboBox1.Name = "RepositoryItemImageComboBox1"
        '
        'GridView3
        '
        Me.GridView3.GridControl = Me.GridControl2
        Me.GridView3.Name = "GridView3"
        '
        'GroupBox1
        '
        Me.GroupBox1.Controls.Add(Me.txtBuscaRapida)
        Me.GroupBox1.Controls.Add(Me.cBoxPesquisa)
        Me.GroupBox1.Controls.Add(Me.chkRevendas)
        Me.GroupBox1.Controls.Add(Me.chkClientes)
        Me.GroupBox1.Controls.Add(Me.btFiltrar)
        Me.GroupBox1.Controls.Add(Me.cbLoja)
        Me.GroupBox1.Controls.Add(Me.lblLoja)
        Me.GroupBox1.ForeColor = System.Drawing.Color.RoyalBlue
        Me.GroupBox1.Location = New System.Drawing.Point(8, 8)
        Me.GroupBox1.Name = "GroupBox1"
        Me.GroupBox1.Size = New System.Drawing.Size(736, 72)
        Me.GroupBox1.TabIndex = 1
        Me.GroupBox1.TabStop = False
        Me.GroupBox1.Text = " Busca"
        '
        'cbLoja
        '
        Me.cbLoja.Font = New System.Drawing.Font("Arial", 16.0!, System.Drawing.FontStyle.Bold)
        Me.cbLoja.ForeColor = System.Drawing.Color.Navy
        Me.cbLoja.Location = New System.Drawing.Point(72, 24)
        Me.cbLoja.MaxLength = 4
        Me.cbLoja.Name = "cbLoja"
        Me.cbLoja.Size = New System.Drawing.Size(88, 33)
        Me.cbLoja.TabIndex = 0
        '
        'lblLoja
        '
        Me.lblLoja.Font = New System.Drawing.Font("Arial", 12.0!, System.Drawing.FontStyle.Bold)
        Me.lblLoja.ForeColor = System.Drawing.Color.Navy
        Me.lblLoja.Location = New System.Drawing.Point(16, 32)
        Me.lblLoja.Name = "lblLoja"
        Me.lblLoja.RightToLeft = System.Windows.Forms.RightToLeft.No
        Me.lblLoja.Size = New System.Drawing.Size(72, 20)
        Me.lblLoja.TabIndex = 481
        Me.lblLoja.Text = "Loja :"
        Me.lblLoja.TextAlign = System.Drawing.ContentAlignment.MiddleLeft
        '
        'Panel1
        '
        Me.Panel1.Anchor = CType((((System.Windows.Forms.AnchorStyles.Top Or System.Windows.Forms.AnchorStyles.Bottom) _
                        Or System.Windows.Forms.AnchorStyles.Left) _
                        Or System.Windows.Forms.AnchorStyles.Right), System.Windows.Forms.AnchorStyles)
        Me.Panel1.BackColor = System.Drawing.Color.WhiteSmoke
        Me.Panel1.BorderStyle = System.Windows.Forms.BorderStyle.FixedSingle
        Me.Panel1.Controls.Add(Me.PbOK_Touch)
        Me.Panel1.Controls.Add(Me.PbTeclado_Touch)
        Me.Panel1.Controls.Add(Me.PbFim_Touch)
        Me.Panel1.Controls.Add(Me.GridControl2)
        Me.Panel1.Controls.Add(Me.GroupBox1)
        Me.Panel1.Location = New System.Drawing.Point(8, 8)
        Me.Panel1.Name = "Panel1"
        Me.Panel1.Size = New System.Drawing.Size(753, 432)
        Me.Panel1.TabIndex = 0
        '
        'PbOK_Touch
        '
        Me.PbOK_Touch.AppearanceStyle = Pelvatra.PowerTouch.PowerButtonEnum.asdAppearanceStyle.XP
        Me.PbOK_Touch.BackColor = System.Drawing.SystemColors.Control
        Me.PbOK_Touch.BorderColor = System.Drawing.Color.FromArgb(CType(CType(128, Byte), Integer), CType(CType(128, Byte), Integer), CType(CType(128, Byte), Integer))
        Me.PbOK_Touch.CornerRoundingLevel = "2;2;2;2"
        Me.PbOK_Touch.CornerStyle = "2;2;2;2"
        Me.PbOK_Touch.DisabledBorderColor = System.Drawing.Color.FromArgb(CType(CType(128, Byte), Integer), CType(CType(128, Byte), Integer), CType(CType(128, Byte), Integer))
        Me.PbOK_Touch.DisabledFont = New System.Drawing.Font("Arial", 14.0!, System.Drawing.FontStyle.Bold)
        Me.PbOK_Touch.DisabledForeColor = System.Drawing.Color.FromArgb(CType(CType(224, Byte), Integer), CType(CType(255, Byte), Integer), CType(CType(255, Byte), Integer))
        Me.PbOK_Touch.DisabledGradient = True
        Me.PbOK_Touch.DisabledGradientColor1 = System.Drawing.Color.FromArgb(CType(CType(67, Byte), Integer), CType(CType(97, Byte), Integer), CType(CType(161, Byte), Integer))
        Me.PbOK_Touch.DisabledGradientColor2 = System.Drawing.Color.FromArgb(CType(CType(100, Byte), Integer), CType(CType(149, Byte), Integer), CType(CType(237, Byte), Integer))
        Me.PbOK_Touch.DownBorderColor = System.Drawing.Color.FromArgb(CType(CType(0, Byte), Integer), CType(CType(0, Byte), Integer), CType(CType(128, Byte), Integer))
        Me.PbOK_Touch.DownFont = New System.Drawing.Font("Microsoft Sans Serif", 10.0!)
        Me.PbOK_Touch.DownGradient = True
        Me.PbOK_Touch.DownGradientColor1 = System.Drawing.Color.FromArgb(CType(CType(247, Byte), Integer), CType(CType(218, Byte), Integer), CType(CType(124, Byte), Integer))
        Me.PbOK_Touch.DownGradientColor2 = System.Drawing.Color.FromArgb(CType(CType(232, Byte), Integer), CType(CType(127, Byte), Integer), CType(CType(8, Byte), Integer))
        Me.PbOK_Touch.DownGradientStyleVariant = Pelvatra.PowerTouch.PowerButtonEnum.asdGradientStyleVariant.Down
        Me.PbOK_Touch.FlatStyle = Pelvatra.PowerTouch.PowerButtonEnum.asdFlatStyle.Themed
        Me.PbOK_Touch.Font = New System.Drawing.Font("Arial", 14.0!, System.Drawing.FontStyle.Bold, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.PbOK_Touch.ForeColor = System.Drawing.Color.LightCyan
        Me.PbOK_Touch.Gradient = True
        Me.PbOK_Touch.GradientColor1 = System.Drawing.Color.FromArgb(CType(CType(67, Byte), Integer), CType(CType(97, Byte), Integer), CType(CType(161, Byte), Integer))
        Me.PbOK_Touch.GradientColor2 = System.Drawing.Color.FromArgb(CType(CType(100, Byte), Integer), CType(CType(149, Byte), Integer), CType(CType(237, Byte), Integer))
        Me.PbOK_Touch.ImageAlign = System.Drawing.ContentAlignment.TopCenter
        Me.PbOK_Touch.ImageMargins = "4;3;6;6"
        Me.PbOK_Touch.Location = New System.Drawing.Point(592, 360)
        Me.PbOK_Touch.MouseInBorderColor = System.Drawing.Color.FromArgb(CType(CType(128, Byte), Integer), CType(CType(128, Byte), Integer), CType(CType(128, Byte), Integer))
        Me.PbOK_Touch.MouseInFont = New System.Drawing.Font("Arial", 14.0!, System.Drawing.FontStyle.Bold)
        Me.PbOK_Touch.MouseInForeColor = System.Drawing.Color.FromArgb(CType(CType(224, Byte), Integer), CType(CType(255, Byte), Integer), CType(CType(255, Byte), Integer))
        Me.PbOK_Touch.MouseInGradient = True
        Me.PbOK_Touch.MouseInGradientColor1 = System.Drawing.Color.FromArgb(CType(CType(67, Byte), Integer), CType(CType(97, Byte), Integer), CType(CType(161, Byte), Integer))
        Me.PbOK_Touch.MouseInGradientColor2 = System.Drawing.Color.FromArgb(CType(CType(100, Byte), Integer), CType(CType(149, Byte), Integer), CType(CType(237, Byte), Integer))
        Me.PbOK_Touch.Name = "PbOK_Touch"
        Me.PbOK_Touch.Size = New System.Drawing.Size(64, 56)
        Me.PbOK_Touch.TabIndex = 479
        Me.PbOK_Touch.Text = "Ok"
        Me.PbOK_Touch.TextMargins = "0;0;0;0"
        Me.PbOK_Touch.TextWrap = True
        Me.PbOK_Touch.XPColorScheme = Pelvatra.PowerTouch.PowerButtonEnum.asdXPColorScheme.Blue
        '
        'PbTeclado_Touch
        '
        Me.PbTeclado_Touch.AppearanceStyle = Pelvatra.PowerTouch.PowerButtonEnum.asdAppearanceStyle.XP
        Me.PbTeclado_Touch.BackColor = System.Drawing.SystemColors.Control
        Me.PbTeclado_Touch.BorderColor = System.Drawing.Color.FromArgb(CType(CType(128, Byte), Integer), CType(CType(128, Byte), Integer), CType(CType(128, Byte), Integer))
        Me.PbTeclado_Touch.CornerRoundingLevel = "2;2;2;2"
        Me.PbTeclado_Touch.CornerStyle = "2;2;2;2"
        Me.PbTeclado_Touch.DisabledBorderColor = System.Drawing.Color.FromArgb(CType(CType(128, Byte), Integer), CType(CType(128, Byte), Integer), CType(CType(128, Byte), Integer))
        Me.PbTeclado_Touch.DisabledFont = New System.Drawing.Font("Arial", 14.0!, System.Drawing.FontStyle.Bold)
        Me.PbTeclado_Touch.DisabledForeColor = System.Drawing.Color.FromArgb(CType(CType(224, Byte), Integer), CType(CType(255, Byte), Integer), CType(CType(255, Byte), Integer))
        Me.PbTeclado_Touch.DisabledGradient = True
        Me.PbTeclado_Touch.DisabledGradientColor1 = System.Drawing.Color.FromArgb(CType(CType(67, Byte), Integer), CType(CType(97, Byte), Integer), CType(CType(161, Byte), Integer))
        Me.PbTeclado_Touch.DisabledGradientColor2 = System.Drawing.Color.FromArgb(CType(CType(100, Byte), Integer), CType(CType(149, Byte), Integer), CType(CType(237, Byte), Integer))
        Me.PbTeclado_Touch.DownBorderColor = System.Drawing.Color.FromArgb(CType(CType(0, Byte), Integer), CType(CType(0, Byte), Integer), CType(CType(128, Byte), Integer))
        Me.PbTeclado_Touch.DownFont = New System.Drawing.Font("Microsoft Sans Serif", 10.0!)
        Me.PbTeclado_Touch.DownGradient = True
        Me.PbTeclado_Touch.DownGradientColor1 = System.Drawing.Color.FromArgb(CType(CType(247, Byte), Integer), CType(CType(218, Byte), Integer), CType(CType(124, Byte), Integer))
        Me.PbTeclado_Touch.DownGradientColor2 = System.Drawing.Color.FromArgb(CType(CType(232, Byte), Integer), CType(CType(127, Byte), Integer), CType(CType(8, Byte), Integer))
        Me.PbTeclado_Touch.DownGradientStyleVariant = Pelvatra.PowerTouch.PowerButtonEnum.asdGradientStyleVariant.Down
        Me.PbTeclado_Touch.FlatStyle = Pelvatra.PowerTouch.PowerButtonEnum.asdFlatStyle.Themed
        Me.PbTeclado_Touch.Font = New System.Drawing.Font("Arial", 14.0!, System.Drawing.FontStyle.Bold, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.PbTeclado_Touch.ForeColor = System.Drawing.Color.LightCyan
        Me.PbTeclado_Touch.Gradient = True
        Me.PbTeclado_Touch.GradientColor1 = System.Drawing.Color.FromArgb(CType(CType(67, Byte), Integer), CType(CType(97, Byte), Integer), CType(CType(161, Byte), Integer))
        Me.PbTeclado_Touch.GradientColor2 = System.Drawing.Color.FromArgb(CType(CType(100, Byte), Integer), CType(CType(149, Byte), Integer), CType(CType(237, Byte), Integer))
        Me.PbTeclado_Touch.ImageAlign = System.Drawing.ContentAlignment.TopCenter
        Me.PbTeclado_Touch.ImageMargins = "4;3;6;6"
        Me.PbTeclado_Touch.Location = New System.Drawing.Point(456, 360)
        Me.PbTeclado_Touch.MouseInBorderColor = System.Drawing.Color.FromArgb(CType(CType(128, Byte), Integer), CType(CType(128, Byte), Integer), CType(CType(128, Byte), Integer))
        Me.PbTeclado_Touch.MouseInFont = New System.Drawing.Font("Arial", 14.0!, System.Drawing.FontStyle.Bold)
        Me.PbTeclado_Touch.MouseInForeColor = System.Drawing.Color.FromArgb(CType(CType(224, Byte), Integer), CType(CType(255, Byte), Integer), CType(CType(255, Byte), Integer))
        Me.PbTeclado_Touch.MouseInGradient = True
        Me.PbTeclado_Touch.MouseInGradientColor1 = System.Drawing.Color.FromArgb(CType(CType(67, Byte), Integer), CType(CType(97, Byte), Integer), CType(CType(161, Byte), Integer))
        Me.PbTeclado_Touch.MouseInGradientColor2 = System.Drawing.Color.FromArgb(CType(CType(100, Byte), Integer), CType(CType(149, Byte), Integer), CType(CType(237, Byte), Integer))
        Me.PbTeclado_Touch.Name = "PbTeclado_Touch"
        Me.PbTeclado_Touch.Size = New System.Drawing.Size(112, 56)
        Me.PbTeclado_Touch.TabIndex = 478
        Me.PbTeclado_Touch.Text = "Teclado"
        Me.PbTeclado_Touch.TextMargins = "0;0;0;0"
        Me.PbTeclado_Touch.TextWrap = True
        Me.PbTeclado_Touch.XPColorScheme = Pelvatra.PowerTouch.PowerButtonEnum.asdXPColorScheme.Blue
        '
        'PbFim_Touch
        '
        Me.PbFim_Touch.AppearanceStyle = Pelvatra.PowerTouch.PowerButtonEnum.asdAppearanceStyle.XP
        Me.PbFim_Touch.BackColor = System.Drawing.SystemColors.Control
        Me.PbFim_Touch.BorderColor = System.Drawing.Color.FromArgb(CType(CType(128, Byte), Integer), CType(CType(128, Byte), Integer), CType(CType(128, Byte), Integer))
        Me.PbFim_Touch.CornerRoundingLevel = "2;2;2;2"
        Me.PbFim_Touch.CornerStyle = "2;2;2;2"
        Me.PbFim_Touch.DisabledBorderColor = System.Drawing.Color.FromArgb(CType(CType(128, Byte), Integer), CType(CType(128, Byte), Integer), CType(CType(128, Byte), Integer))
        Me.PbFim_Touch.DisabledFont = New System.Drawing.Font("Arial", 14.0!, System.Drawing.FontStyle.Bold)
        Me.PbFim_Touch.DisabledForeColor = System.Drawing.Color.FromArgb(CType(CType(224, Byte), Integer), CType(CType(255, Byte), Integer), CType(CType(255, Byte), Integer))
        Me.PbFim_Touch.DisabledGradient = True
        Me.PbFim_Touch.DisabledGradientColor1 = System.Drawing.Color.FromArgb(CType(CType(128, Byte), Integer), CType(CType(0, Byte), Integer), CType(CType(0, Byte), Integer))
        Me.PbFim_Touch.DisabledGradientColor2 = System.Drawing.Color.FromArgb(CType(CType(255, Byte), Integer), CType(CType(69, Byte), Integer), CType(CType(0, Byte), Integer))
        Me.PbFim_Touch.DownBorderColor = System.Drawing.Color.FromArgb(CType(CType(0, Byte), Integer), CType(CType(0, Byte), Integer), CType(CType(128, Byte), Integer))
        Me.PbFim_Touch.DownFont = New System.Drawing.Font("Microsoft Sans Serif", 10.0!)
        Me.PbFim_Touch.DownGradient = True
        Me.PbFim_Touch.DownGradientColor1 = System.Drawing.Color.FromArgb(CType(CType(247, Byte), Integer), CType(CType(218, Byte), Integer), CType(CType(124, Byte), Integer))
        Me.PbFim_Touch.DownGradientColor2 = System.Drawing.Color.FromArgb(CType(CType(232, Byte), Integer), CType(CType(127, Byte), Integer), CType(CType(8, Byte), Integer))
        Me.PbFim_Touch.DownGradientStyleVariant = Pelvatra.PowerTouch.PowerButtonEnum.asdGradientStyleVariant.Down
        Me.PbFim_Touch.FlatStyle = Pelvatra.PowerTouch.PowerButtonEnum.asdFlatStyle.Themed
        Me.PbFim_Touch.Font = New System.Drawing.Font("Arial", 14.0!, System.Drawing.FontStyle.Bold, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.PbFim_Touch.ForeColor = System.Drawing.Color.LightCyan
        Me.PbFim_Touch.Gradient = True
        Me.PbFim_Touch.GradientColor1 = System.Drawing.Color.FromArgb(CType(CType(128, Byte), Integer), CType(CType(0, Byte), Integer), CType(CType(0, Byte), Integer))
        Me.PbFim_Touch.GradientColor2 = System.Drawing.Color.FromArgb(CType(CType(255, Byte), Integer), CType(CType(69, Byte), Integer), CType(CType(0, Byte), Integer))
        Me.PbFim_Touch.ImageAlign = System.Drawing.ContentAlignment.TopCenter
        Me.PbFim_Touch.ImageMargins = "4;3;6;6"
        Me.PbFim_Touch.Location = New System.Drawing.Point(680, 360)
        Me.PbFim_Touch.MouseInBorderColor = System.Drawing.Color.FromArgb(CType(CType(128, Byte), Integer), CType(CType(128, Byte), Integer), CType(CType(128, Byte), Integer))
        Me.PbFim_Touch.MouseInFont = New System.Drawing.Font("Arial", 14.0!, System.Drawing.FontStyle.Bold)
        Me.PbFim_Touch.MouseInForeColor = System.Drawing.Color.FromArgb(CType(CType(224, Byte), Integer), CType(CType(255, Byte), Integer), CType(CType(255, Byte), Integer))
        Me.PbFim_Touch.MouseInGradient = True
        Me.PbFim_Touch.MouseInGradientColor1 = System.Drawing.Color.FromArgb(CType(CType(128, Byte), Integer), CType(CType(0, Byte), Integer), CType(CType(0, Byte), Integer))
        Me.PbFim_Touch.MouseInGradientColor2 = System.Drawing.Color.FromArgb(CType(CType(255, Byte), Integer), CType(CType(69, Byte), Integer), CType(CType(0, Byte), Integer))
        Me.PbFim_Touch.Name = "PbFim_Touch"
        Me.PbFim_Touch.Size = New System.Drawing.Size(64, 56)
        Me.PbFim_Touch.TabIndex = 477
        Me.PbFim_Touch.Text = "Fim"
        Me.PbFim_Touch.TextMargins = "0;0;0;0"
        Me.PbFim_Touch.TextWrap = True
        Me.PbFim_Touch.XPColorScheme = Pelvatra.PowerTouch.PowerButtonEnum.asdXPColorScheme.Blue
        '
        'FRM_Pagamento_Pesquisa_Cliente
        '
        Me.Appearance.BackColor = System.Drawing.Color.FromArgb(CType(CType(166, Byte), Integer), CType(CType(198, Byte), Integer), CType(CType(239, Byte), Integer))
        Me.Appearance.Options.UseBackColor = True
        Me.AutoScaleBaseSize = New System.Drawing.Size(5, 14)
        Me.ClientSize = New System.Drawing.Size(770, 448)
        Me.ControlBox = False
        Me.Controls.Add(Me.Panel1)
        Me.FormBorderStyle = System.Windows.Forms.FormBorderStyle.FixedSingle
        Me.KeyPreview = True
        Me.MaximizeBox = False
        Me.MinimizeBox = False
        Me.Name = "FRM_Pagamento_Pesquisa_Cliente"
        Me.ShowInTaskbar = False
        Me.StartPosition = System.Windows.Forms.FormStartPosition.CenterScreen
        Me.Text = ":: Pesquisa de Clientes ::"
        CType(Me.GridControl2, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.GridView2, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.RepositoryItemImageComboBox1, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.GridView3, System.ComponentModel.ISupportInitialize).EndInit()
        Me.GroupBox1.ResumeLayout(False)
        Me.Panel1.ResumeLayout(False)
        Me.ResumeLayout(False)

    End Sub

End Class
