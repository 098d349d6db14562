<Global.Microsoft.VisualBasic.CompilerServices.DesignerGenerated()> Partial Class FRM_Bloqueio2
    Inherits DevExpress.XtraEditors.XtraForm

    'Descartar substituições de formulário para limpar a lista de componentes.
    <System.Diagnostics.DebuggerNonUserCode()> _
    Protected Overrides Sub Dispose(ByVal disposing As Boolean)
        If disposing Then
            If Not (components Is Nothing) Then
                components.Dispose()
            End If
        End If
        MyBase.Dispose(disposing)
    End Sub

    'Exigido pelo Windows Form Designer
    Private components As System.ComponentModel.IContainer

    Friend WithEvents PbBarraRodape As Pelvatra.PowerTouch.PowerButton
    Friend WithEvents GridControl2 As DevExpress.XtraGrid.GridControl
    Friend WithEvents GridView2 As DevExpress.XtraGrid.Views.Grid.GridView
    Protected WithEvents ColunaBloqueados As DevExpress.XtraGrid.Columns.GridColumn
    Friend WithEvents RepositoryItemImageComboBox1 As DevExpress.XtraEditors.Repository.RepositoryItemImageComboBox
    Friend WithEvents GridView3 As DevExpress.XtraGrid.Views.Grid.GridView
    Friend WithEvents PowerButton1 As Pelvatra.PowerTouch.PowerButton
    Friend WithEvents PowerButton3 As Pelvatra.PowerTouch.PowerButton
    Friend WithEvents PowerButtonMenuItem1 As Pelvatra.PowerTouch.PowerButtonMenuItem
    Friend WithEvents txtNCartao As Controles.TextoNumerico
    Friend WithEvents chkDesbloqueio As DevExpress.XtraEditors.CheckEdit
    Friend WithEvents chkBloqueio As DevExpress.XtraEditors.CheckEdit
    Friend WithEvents PanelControl1 As DevExpress.XtraEditors.PanelControl
    Friend WithEvents PowerButton2 As Pelvatra.PowerTouch.PowerButton
    Friend WithEvents PowerButtonMenuItem2 As Pelvatra.PowerTouch.PowerButtonMenuItem
    Friend WithEvents PowerButton4 As Pelvatra.PowerTouch.PowerButton
    Friend WithEvents PowerButtonMenuItem3 As Pelvatra.PowerTouch.PowerButtonMenuItem
    Friend WithEvents PowerButton5 As Pelvatra.PowerTouch.PowerButton
    Friend WithEvents PowerButtonMenuItem4 As Pelvatra.PowerTouch.PowerButtonMenuItem
    Friend WithEvents Panel1 As System.Windows.Forms.Panel
    Friend WithEvents GroupBox1 As System.Windows.Forms.GroupBox
    Friend WithEvents lblIntervaloCartoes As System.Windows.Forms.Label
    'OBSERVAÇÃO: o procedimento a seguir é exigido pelo Windows Form Designer
    'Ele pode ser modificado usando o Windows Form Designer.  
    'Não o modifique usando o editor de códigos.
    <System.Diagnostics.DebuggerStepThrough()> _
    Private Sub InitializeComponent()
        Dim resources As System.Resources.ResourceManager = New System.Resources.ResourceManager(GetType(FRM_Bloqueio2))
        Me.txtNCartao = New Controles.TextoNumerico
        Me.chkDesbloqueio = New DevExpress.XtraEditors.CheckEdit
        Me.chkBloqueio = New DevExpress.XtraEditors.CheckEdit
        Me.GridControl2 = New DevExpress.XtraGrid.GridControl
        Me.GridView2 = New DevExpress.XtraGrid.Views.Grid.GridView
        Me.ColunaBloqueados = New DevExpress.XtraGrid.Columns.GridColumn
        Me.RepositoryItemImageComboBox1 = New DevExpress.XtraEditors.Repository.RepositoryItemImageComboBox
        Me.GridView3 = New DevExpress.XtraGrid.Views.Grid.GridView
        Me.PowerButton3 = New Pelvatra.PowerTouch.PowerButton
        Me.PowerButtonMenuItem1 = New Pelvatra.PowerTouch.PowerButtonMenuItem
        Me.PbBarraRodape = New Pelvatra.PowerTouch.PowerButton
        Me.PowerButton1 = New Pelvatra.PowerTouch.PowerButton
        Me.PanelControl1 = New DevExpress.XtraEditors.PanelControl
        Me.PowerButton2 = New Pelvatra.PowerTouch.PowerButton
        Me.PowerButtonMenuItem2 = New Pelvatra.PowerTouch.PowerButtonMenuItem
        Me.PowerButton4 = New Pelvatra.PowerTouch.PowerButton
        Me.PowerButtonMenuItem3 = New Pelvatra.PowerTouch.PowerButtonMenuItem
        Me.PowerButton5 = New Pelvatra.PowerTouch.PowerButton
        Me.PowerButtonMenuItem4 = New Pelvatra.PowerTouch.PowerButtonMenuItem
        Me.Panel1 = New System.Windows.Forms.Panel
        Me.GroupBox1 = New System.Windows.Forms.GroupBox
        Me.lblIntervaloCartoes = New System.Windows.Forms.Label
        CType(Me.chkDesbloqueio.Properties, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.chkBloqueio.Properties, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.GridControl2, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.GridView2, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.RepositoryItemImageComboBox1, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.GridView3, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.PanelControl1, System.ComponentModel.ISupportInitialize).BeginInit()
        Me.PanelControl1.SuspendLayout()
        Me.Panel1.SuspendLayout()
        Me.GroupBox1.SuspendLayout()
        Me.SuspendLayout()
        '
        'txtNCartao
        '
        Me.txtNCartao.AutoCompletar = Controles.TextoNumerico.SimNao.Nao
        Me.txtNCartao.BackColor = System.Drawing.Color.White
        Me.txtNCartao.CorDeFundo = Controles.TextoNumerico.TipoCorDeFundo.Padrao
        Me.txtNCartao.EnterTab = Controles.TextoNumerico.SimNao.Sim
        Me.txtNCartao.Foco = Controles.TextoNumerico.TipoGotFocus.Padrao
        Me.txtNCartao.Font = New System.Drawing.Font("Arial", 20.0!, System.Drawing.FontStyle.Bold, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.txtNCartao.ForeColor = System.Drawing.Color.Navy
        Me.txtNCartao.Formatacao = Controles.TextoNumerico.TipoFormatacao.NumeroInteiro
        Me.txtNCartao.FormatacaoTexto = Controles.TextoNumerico.TipoFonteEscolhida.Padrao
        Me.txtNCartao.Location = New System.Drawing.Point(16, 45)
        Me.txtNCartao.MaxLength = 14
        Me.txtNCartao.Name = "txtNCartao"
        Me.txtNCartao.Size = New System.Drawing.Size(224, 38)
        Me.txtNCartao.TabIndex = 0
        Me.txtNCartao.Text = "1251"
        '
        'chkDesbloqueio
        '
        Me.chkDesbloqueio.Location = New System.Drawing.Point(128, 101)
        Me.chkDesbloqueio.Name = "chkDesbloqueio"
        Me.chkDesbloqueio.Properties.Appearance.Font = New System.Drawing.Font("Tahoma", 10.0!, System.Drawing.FontStyle.Bold)
        Me.chkDesbloqueio.Properties.Appearance.ForeColor = System.Drawing.Color.Navy
        Me.chkDesbloqueio.Properties.Appearance.Options.UseFont = True
        Me.chkDesbloqueio.Properties.Appearance.Options.UseForeColor = True
        Me.chkDesbloqueio.Properties.Caption = "Desbloqueio"
        Me.chkDesbloqueio.Properties.CheckStyle = DevExpress.XtraEditors.Controls.CheckStyles.Standard
        Me.chkDesbloqueio.Size = New System.Drawing.Size(104, 22)
        Me.chkDesbloqueio.TabIndex = 2
        '
        'chkBloqueio
        '
        Me.chkBloqueio.EditValue = True
        Me.chkBloqueio.Location = New System.Drawing.Point(16, 101)
        Me.chkBloqueio.Name = "chkBloqueio"
        Me.chkBloqueio.Properties.Appearance.Font = New System.Drawing.Font("Tahoma", 10.0!, System.Drawing.FontStyle.Bold)
        Me.chkBloqueio.Properties.Appearance.ForeColor = System.Drawing.Color.Navy
        Me.chkBloqueio.Properties.Appearance.Options.UseFont = True
        Me.chkBloqueio.Properties.Appearance.Options.UseForeColor = True
        Me.chkBloqueio.Properties.Caption = "Bloqueio"
        Me.chkBloqueio.Properties.CheckStyle = DevExpress.XtraEditors.Controls.CheckStyles.Standard
        Me.chkBloqueio.Size = New System.Drawing.Size(104, 22)
        Me.chkBloqueio.TabIndex = 1
        '
        'GridControl2
        '
        Me.GridControl2.EmbeddedNavigator.Name = ""
        Me.GridControl2.Location = New System.Drawing.Point(286, 7)
        Me.GridControl2.LookAndFeel.Style = DevExpress.LookAndFeel.LookAndFeelStyle.UltraFlat
        Me.GridControl2.MainView = Me.GridView2
        Me.GridControl2.Name = "GridControl2"
        Me.GridControl2.RepositoryItems.AddRange(New DevExpress.XtraEditors.Repository.RepositoryItem() {Me.RepositoryItemImageComboBox1})
        Me.GridControl2.Size = New System.Drawing.Size(144, 128)
        Me.GridControl2.TabIndex = 1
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
        Me.GridView2.Appearance.FocusedCell.ForeColor = System.Drawing.Color.Black
        Me.GridView2.Appearance.FocusedCell.Options.UseBackColor = True
        Me.GridView2.Appearance.FocusedCell.Options.UseForeColor = True
        Me.GridView2.Appearance.FocusedRow.BackColor = System.Drawing.Color.FromArgb(CType(CType(49, Byte), Integer), CType(CType(106, Byte), Integer), CType(CType(197, Byte), Integer))
        Me.GridView2.Appearance.FocusedRow.ForeColor = System.Drawing.Color.White
        Me.GridView2.Appearance.FocusedRow.Options.UseBackColor = True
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
        Me.GridView2.Appearance.GroupPanel.ForeColor = System.Drawing.Color.FromArgb(CType(CType(221, Byte), Integer), CType(CType(236, Byte), Integer), CType(CType(254, Byte), Integer))
        Me.GridView2.Appearance.GroupPanel.Options.UseBackColor = True
        Me.GridView2.Appearance.GroupPanel.Options.UseForeColor = True
        Me.GridView2.Appearance.GroupRow.BackColor = System.Drawing.Color.FromArgb(CType(CType(193, Byte), Integer), CType(CType(216, Byte), Integer), CType(CType(247, Byte), Integer))
        Me.GridView2.Appearance.GroupRow.BorderColor = System.Drawing.Color.FromArgb(CType(CType(193, Byte), Integer), CType(CType(216, Byte), Integer), CType(CType(247, Byte), Integer))
        Me.GridView2.Appearance.GroupRow.Font = New System.Drawing.Font("Tahoma", 8.0!, System.Drawing.FontStyle.Bold)
        Me.GridView2.Appearance.GroupRow.ForeColor = System.Drawing.Color.Black
        Me.GridView2.Appearance.GroupRow.Options.UseBackColor = True
        Me.GridView2.Appearance.GroupRow.Options.UseBorderColor = True
        Me.GridView2.Appearance.GroupRow.Options.UseFont = True
        Me.GridView2.Appearance.GroupRow.Options.UseForeColor = True
        Me.GridView2.Appearance.HeaderPanel.BackColor = System.Drawing.Color.FromArgb(CType(CType(221, Byte), Integer), CType(CType(236, Byte), Integer), CType(CType(254, Byte), Integer))
        Me.GridView2.Appearance.HeaderPanel.BackColor2 = System.Drawing.Color.FromArgb(CType(CType(132, Byte), Integer), CType(CType(171, Byte), Integer), CType(CType(228, Byte), Integer))
        Me.GridView2.Appearance.HeaderPanel.BorderColor = System.Drawing.Color.FromArgb(CType(CType(221, Byte), Integer), CType(CType(236, Byte), Integer), CType(CType(254, Byte), Integer))
        Me.GridView2.Appearance.HeaderPanel.Font = New System.Drawing.Font("Tahoma", 8.25!, System.Drawing.FontStyle.Bold)
        Me.GridView2.Appearance.HeaderPanel.ForeColor = System.Drawing.Color.Navy
        Me.GridView2.Appearance.HeaderPanel.GradientMode = System.Drawing.Drawing2D.LinearGradientMode.Vertical
        Me.GridView2.Appearance.HeaderPanel.Options.UseBackColor = True
        Me.GridView2.Appearance.HeaderPanel.Options.UseBorderColor = True
        Me.GridView2.Appearance.HeaderPanel.Options.UseFont = True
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
        Me.GridView2.BorderStyle = DevExpress.XtraEditors.Controls.BorderStyles.Simple
        Me.GridView2.Columns.AddRange(New DevExpress.XtraGrid.Columns.GridColumn() {Me.ColunaBloqueados})
        Me.GridView2.CustomizationFormBounds = New System.Drawing.Rectangle(806, 491, 208, 154)
        Me.GridView2.GridControl = Me.GridControl2
        Me.GridView2.GroupFooterShowMode = DevExpress.XtraGrid.Views.Grid.GroupFooterShowMode.Hidden
        Me.GridView2.GroupRowHeight = 0
        Me.GridView2.Name = "GridView2"
        Me.GridView2.OptionsBehavior.AllowIncrementalSearch = True
        Me.GridView2.OptionsMenu.EnableGroupPanelMenu = False
        Me.GridView2.OptionsNavigation.UseTabKey = False
        Me.GridView2.OptionsPrint.PrintDetails = True
        Me.GridView2.OptionsPrint.PrintFilterInfo = True
        Me.GridView2.OptionsPrint.PrintPreview = True
        Me.GridView2.OptionsSelection.InvertSelection = True
        Me.GridView2.OptionsView.EnableAppearanceEvenRow = True
        Me.GridView2.OptionsView.EnableAppearanceOddRow = True
        Me.GridView2.OptionsView.ShowGroupPanel = False
        Me.GridView2.OptionsView.ShowHorzLines = False
        Me.GridView2.OptionsView.ShowIndicator = False
        Me.GridView2.PaintStyleName = "MixedXP"
        Me.GridView2.SortInfo.AddRange(New DevExpress.XtraGrid.Columns.GridColumnSortInfo() {New DevExpress.XtraGrid.Columns.GridColumnSortInfo(Me.ColunaBloqueados, DevExpress.Data.ColumnSortOrder.Ascending)})
        '
        'ColunaBloqueados
        '
        Me.ColunaBloqueados.Caption = "Lista de Bloqueados"
        Me.ColunaBloqueados.FieldName = "Cartão"
        Me.ColunaBloqueados.Name = "ColunaBloqueados"
        Me.ColunaBloqueados.OptionsColumn.AllowEdit = False
        Me.ColunaBloqueados.OptionsColumn.AllowGroup = DevExpress.Utils.DefaultBoolean.[True]
        Me.ColunaBloqueados.OptionsColumn.AllowSort = DevExpress.Utils.DefaultBoolean.[True]
        Me.ColunaBloqueados.OptionsColumn.ReadOnly = True
        Me.ColunaBloqueados.OptionsFilter.AllowAutoFilter = False
        Me.ColunaBloqueados.OptionsFilter.AllowFilter = False
        Me.ColunaBloqueados.Visible = True
        Me.ColunaBloqueados.VisibleIndex = 0
        Me.ColunaBloqueados.Width = 232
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
        'PowerButton3
        '
        Me.PowerButton3.AppearanceStyle = Pelvatra.PowerTouch.PowerButtonEnum.asdAppearanceStyle.[Default]
        Me.PowerButton3.BackColor = System.Drawing.SystemColors.Control
        Me.PowerButton3.BorderColor = System.Drawing.Color.FromArgb(CType(CType(0, Byte), Integer), CType(CType(0, Byte), Integer), CType(CType(0, Byte), Integer))
        Me.PowerButton3.ClickSound = Pelvatra.PowerTouch.PowerButtonEnum.asdClickSound.Disable
        Me.PowerButton3.DisabledFont = New System.Drawing.Font("Arial", 9.75!, System.Drawing.FontStyle.Bold)
        Me.PowerButton3.DisabledForeColor = System.Drawing.Color.FromArgb(CType(CType(128, Byte), Integer), CType(CType(128, Byte), Integer), CType(CType(128, Byte), Integer))
        Me.PowerButton3.DisabledGradient = True
        Me.PowerButton3.DisabledGradientColor1 = System.Drawing.Color.FromArgb(CType(CType(97, Byte), Integer), CType(CType(135, Byte), Integer), CType(CType(208, Byte), Integer))
        Me.PowerButton3.DisabledGradientColor2 = System.Drawing.Color.FromArgb(CType(CType(67, Byte), Integer), CType(CType(97, Byte), Integer), CType(CType(161, Byte), Integer))
        Me.PowerButton3.DisabledImageAlign = System.Drawing.ContentAlignment.MiddleLeft
        Me.PowerButton3.DisabledImageTransparentColor = System.Drawing.Color.FromArgb(CType(CType(255, Byte), Integer), CType(CType(0, Byte), Integer), CType(CType(255, Byte), Integer))
        Me.PowerButton3.DownBorderColor = System.Drawing.Color.FromArgb(CType(CType(0, Byte), Integer), CType(CType(0, Byte), Integer), CType(CType(128, Byte), Integer))
        Me.PowerButton3.DownFont = New System.Drawing.Font("Arial", 8.25!)
        Me.PowerButton3.DownGradientColor1 = System.Drawing.Color.FromArgb(CType(CType(97, Byte), Integer), CType(CType(135, Byte), Integer), CType(CType(208, Byte), Integer))
        Me.PowerButton3.DownGradientColor2 = System.Drawing.Color.FromArgb(CType(CType(67, Byte), Integer), CType(CType(97, Byte), Integer), CType(CType(161, Byte), Integer))
        Me.PowerButton3.DownGradientStyleVariant = Pelvatra.PowerTouch.PowerButtonEnum.asdGradientStyleVariant.Variant_2
        Me.PowerButton3.EnableDownProperties = False
        Me.PowerButton3.EnableMouseInProperties = False
        Me.PowerButton3.FlatStyle = Pelvatra.PowerTouch.PowerButtonEnum.asdFlatStyle.Flat
        Me.PowerButton3.Font = New System.Drawing.Font("Arial", 9.75!, System.Drawing.FontStyle.Bold, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.PowerButton3.ForeColor = System.Drawing.Color.White
        Me.PowerButton3.Gradient = True
        Me.PowerButton3.GradientColor1 = System.Drawing.Color.FromArgb(CType(CType(97, Byte), Integer), CType(CType(135, Byte), Integer), CType(CType(208, Byte), Integer))
        Me.PowerButton3.GradientColor2 = System.Drawing.Color.FromArgb(CType(CType(67, Byte), Integer), CType(CType(97, Byte), Integer), CType(CType(161, Byte), Integer))
        Me.PowerButton3.ImageAlign = System.Drawing.ContentAlignment.MiddleRight
        Me.PowerButton3.ImageEffectWhenMouseDown = Pelvatra.PowerTouch.PowerButtonEnum.asdImageEffect.Zoom
        Me.PowerButton3.ImageEffectWhenMouseOver = Pelvatra.PowerTouch.PowerButtonEnum.asdImageEffect.Brightness
        Me.PowerButton3.ImageMargins = "5;5;5;5"
        Me.PowerButton3.ImageTransparentColor = System.Drawing.Color.FromArgb(CType(CType(255, Byte), Integer), CType(CType(0, Byte), Integer), CType(CType(255, Byte), Integer))
        Me.PowerButton3.Location = New System.Drawing.Point(376, 304)
        Me.PowerButton3.MenuButtonStyle = Pelvatra.PowerTouch.PowerButtonEnum.asdMenuButtonStyle.PullDownMenu
        Me.PowerButton3.MenuFont = New System.Drawing.Font("Arial", 8.25!)
        Me.PowerButton3.MenuItems.AddRange(New Pelvatra.PowerTouch.PowerButtonMenuItem() {Me.PowerButtonMenuItem1})
        Me.PowerButton3.MenuSidebar = True
        Me.PowerButton3.MouseInBorderColor = System.Drawing.Color.FromArgb(CType(CType(0, Byte), Integer), CType(CType(0, Byte), Integer), CType(CType(128, Byte), Integer))
        Me.PowerButton3.MouseInFont = New System.Drawing.Font("Arial", 8.25!, System.Drawing.FontStyle.Italic)
        Me.PowerButton3.MouseInGradientColor1 = System.Drawing.Color.FromArgb(CType(CType(97, Byte), Integer), CType(CType(135, Byte), Integer), CType(CType(208, Byte), Integer))
        Me.PowerButton3.MouseInGradientColor2 = System.Drawing.Color.FromArgb(CType(CType(67, Byte), Integer), CType(CType(97, Byte), Integer), CType(CType(161, Byte), Integer))
        Me.PowerButton3.MouseInSound = Pelvatra.PowerTouch.PowerButtonEnum.asdClickSound.Disable
        Me.PowerButton3.Name = "PowerButton3"
        Me.PowerButton3.ShowDefaultBorder = False
        Me.PowerButton3.Size = New System.Drawing.Size(144, 17)
        Me.PowerButton3.TabIndex = 431
        Me.PowerButton3.TabStop = False
        Me.PowerButton3.TextAlign = System.Drawing.ContentAlignment.MiddleLeft
        Me.PowerButton3.TextMargins = "2;0;0;0"
        Me.PowerButton3.XPColorScheme = Pelvatra.PowerTouch.PowerButtonEnum.asdXPColorScheme.Blue
        '
        'PowerButtonMenuItem1
        '
        Me.PowerButtonMenuItem1.Index = 0
        Me.PowerButtonMenuItem1.Shortcut = System.Windows.Forms.Shortcut.F4
        Me.PowerButtonMenuItem1.SidebarImage = CType(resources.GetObject("PowerButtonMenuItem1.SidebarImage"), System.Drawing.Image)
        Me.PowerButtonMenuItem1.Text = "Fechar Conta"
        '
        'PbBarraRodape
        '
        Me.PbBarraRodape.Active = False
        Me.PbBarraRodape.Anchor = CType((System.Windows.Forms.AnchorStyles.Bottom Or (System.Windows.Forms.AnchorStyles.Left Or System.Windows.Forms.AnchorStyles.Right)), System.Windows.Forms.AnchorStyles)
        Me.PbBarraRodape.AppearanceStyle = Pelvatra.PowerTouch.PowerButtonEnum.asdAppearanceStyle.[Default]
        Me.PbBarraRodape.BackColor = System.Drawing.SystemColors.Control
        Me.PbBarraRodape.BorderColor = System.Drawing.Color.FromArgb(CType(CType(0, Byte), Integer), CType(CType(0, Byte), Integer), CType(CType(0, Byte), Integer))
        Me.PbBarraRodape.BorderStyle = Pelvatra.PowerTouch.PowerButtonEnum.asdBorderStyle.None
        Me.PbBarraRodape.DisabledFont = New System.Drawing.Font("Arial", 8.25!, System.Drawing.FontStyle.Bold)
        Me.PbBarraRodape.DisabledGradient = True
        Me.PbBarraRodape.DisabledGradientColor1 = System.Drawing.Color.FromArgb(CType(CType(125, Byte), Integer), CType(CType(165, Byte), Integer), CType(CType(224, Byte), Integer))
        Me.PbBarraRodape.DisabledGradientColor2 = System.Drawing.Color.FromArgb(CType(CType(203, Byte), Integer), CType(CType(225, Byte), Integer), CType(CType(252, Byte), Integer))
        Me.PbBarraRodape.DownBorderColor = System.Drawing.Color.FromArgb(CType(CType(0, Byte), Integer), CType(CType(0, Byte), Integer), CType(CType(128, Byte), Integer))
        Me.PbBarraRodape.DownFont = New System.Drawing.Font("Arial", 8.25!)
        Me.PbBarraRodape.DownGradient = True
        Me.PbBarraRodape.DownGradientColor1 = System.Drawing.Color.FromArgb(CType(CType(247, Byte), Integer), CType(CType(218, Byte), Integer), CType(CType(124, Byte), Integer))
        Me.PbBarraRodape.DownGradientColor2 = System.Drawing.Color.FromArgb(CType(CType(232, Byte), Integer), CType(CType(127, Byte), Integer), CType(CType(8, Byte), Integer))
        Me.PbBarraRodape.DownGradientStyleVariant = Pelvatra.PowerTouch.PowerButtonEnum.asdGradientStyleVariant.Variant_2
        Me.PbBarraRodape.FlatStyle = Pelvatra.PowerTouch.PowerButtonEnum.asdFlatStyle.Flat
        Me.PbBarraRodape.Font = New System.Drawing.Font("Arial", 8.25!)
        Me.PbBarraRodape.ForeColor = System.Drawing.Color.Navy
        Me.PbBarraRodape.Gradient = True
        Me.PbBarraRodape.GradientColor1 = System.Drawing.Color.FromArgb(CType(CType(203, Byte), Integer), CType(CType(225, Byte), Integer), CType(CType(252, Byte), Integer))
        Me.PbBarraRodape.GradientColor2 = System.Drawing.Color.FromArgb(CType(CType(125, Byte), Integer), CType(CType(165, Byte), Integer), CType(CType(224, Byte), Integer))
        Me.PbBarraRodape.ImageAlign = System.Drawing.ContentAlignment.MiddleLeft
        Me.PbBarraRodape.ImageEffectWhenMouseDown = Pelvatra.PowerTouch.PowerButtonEnum.asdImageEffect.Zoom
        Me.PbBarraRodape.ImageEffectWhenMouseOver = Pelvatra.PowerTouch.PowerButtonEnum.asdImageEffect.Brightness
        Me.PbBarraRodape.ImageMargins = "3;0;0;0"
        Me.PbBarraRodape.ImageTransparentColor = System.Drawing.Color.FromArgb(CType(CType(255, Byte), Integer), CType(CType(0, Byte), Integer), CType(CType(255, Byte), Integer))
        Me.PbBarraRodape.Location = New System.Drawing.Point(0, 152)
        Me.PbBarraRodape.MenuFont = New System.Drawing.Font("Arial", 8.25!)
        Me.PbBarraRodape.MenuForeColor = System.Drawing.Color.Navy
        Me.PbBarraRodape.MouseInBorderColor = System.Drawing.Color.FromArgb(CType(CType(0, Byte), Integer), CType(CType(0, Byte), Integer), CType(CType(128, Byte), Integer))
        Me.PbBarraRodape.MouseInFont = New System.Drawing.Font("Arial", 8.25!, System.Drawing.FontStyle.Italic)
        Me.PbBarraRodape.MouseInGradient = True
        Me.PbBarraRodape.MouseInGradientColor1 = System.Drawing.Color.FromArgb(CType(CType(255, Byte), Integer), CType(CType(255, Byte), Integer), CType(CType(220, Byte), Integer))
        Me.PbBarraRodape.MouseInGradientColor2 = System.Drawing.Color.FromArgb(CType(CType(247, Byte), Integer), CType(CType(192, Byte), Integer), CType(CType(91, Byte), Integer))
        Me.PbBarraRodape.Name = "PbBarraRodape"
        Me.PbBarraRodape.ShowDefaultBorder = False
        Me.PbBarraRodape.ShowMenuButtonTriangle = False
        Me.PbBarraRodape.Size = New System.Drawing.Size(446, 19)
        Me.PbBarraRodape.TabIndex = 5
        Me.PbBarraRodape.TabStop = False
        Me.PbBarraRodape.TextAlign = System.Drawing.ContentAlignment.MiddleLeft
        Me.PbBarraRodape.TextMargins = "2;0;0;0"
        Me.PbBarraRodape.XPColorScheme = Pelvatra.PowerTouch.PowerButtonEnum.asdXPColorScheme.Blue
        '
        'PowerButton1
        '
        Me.PowerButton1.Active = False
        Me.PowerButton1.Anchor = CType(((System.Windows.Forms.AnchorStyles.Top Or System.Windows.Forms.AnchorStyles.Left) _
                    Or System.Windows.Forms.AnchorStyles.Right), System.Windows.Forms.AnchorStyles)
        Me.PowerButton1.AppearanceStyle = Pelvatra.PowerTouch.PowerButtonEnum.asdAppearanceStyle.[Default]
        Me.PowerButton1.BackColor = System.Drawing.SystemColors.Control
        Me.PowerButton1.BorderColor = System.Drawing.Color.FromArgb(CType(CType(0, Byte), Integer), CType(CType(0, Byte), Integer), CType(CType(0, Byte), Integer))
        Me.PowerButton1.BorderStyle = Pelvatra.PowerTouch.PowerButtonEnum.asdBorderStyle.None
        Me.PowerButton1.DisabledFont = New System.Drawing.Font("Arial", 8.25!, System.Drawing.FontStyle.Bold)
        Me.PowerButton1.DisabledGradient = True
        Me.PowerButton1.DisabledGradientColor1 = System.Drawing.Color.FromArgb(CType(CType(125, Byte), Integer), CType(CType(165, Byte), Integer), CType(CType(224, Byte), Integer))
        Me.PowerButton1.DisabledGradientColor2 = System.Drawing.Color.FromArgb(CType(CType(203, Byte), Integer), CType(CType(225, Byte), Integer), CType(CType(252, Byte), Integer))
        Me.PowerButton1.DownBorderColor = System.Drawing.Color.FromArgb(CType(CType(0, Byte), Integer), CType(CType(0, Byte), Integer), CType(CType(128, Byte), Integer))
        Me.PowerButton1.DownFont = New System.Drawing.Font("Arial", 8.25!)
        Me.PowerButton1.DownGradient = True
        Me.PowerButton1.DownGradientColor1 = System.Drawing.Color.FromArgb(CType(CType(247, Byte), Integer), CType(CType(218, Byte), Integer), CType(CType(124, Byte), Integer))
        Me.PowerButton1.DownGradientColor2 = System.Drawing.Color.FromArgb(CType(CType(232, Byte), Integer), CType(CType(127, Byte), Integer), CType(CType(8, Byte), Integer))
        Me.PowerButton1.DownGradientStyleVariant = Pelvatra.PowerTouch.PowerButtonEnum.asdGradientStyleVariant.Variant_2
        Me.PowerButton1.FlatStyle = Pelvatra.PowerTouch.PowerButtonEnum.asdFlatStyle.Flat
        Me.PowerButton1.Font = New System.Drawing.Font("Arial", 8.25!)
        Me.PowerButton1.ForeColor = System.Drawing.Color.Navy
        Me.PowerButton1.Gradient = True
        Me.PowerButton1.GradientColor1 = System.Drawing.Color.FromArgb(CType(CType(203, Byte), Integer), CType(CType(225, Byte), Integer), CType(CType(252, Byte), Integer))
        Me.PowerButton1.GradientColor2 = System.Drawing.Color.FromArgb(CType(CType(125, Byte), Integer), CType(CType(165, Byte), Integer), CType(CType(224, Byte), Integer))
        Me.PowerButton1.ImageAlign = System.Drawing.ContentAlignment.MiddleLeft
        Me.PowerButton1.ImageEffectWhenMouseDown = Pelvatra.PowerTouch.PowerButtonEnum.asdImageEffect.Zoom
        Me.PowerButton1.ImageEffectWhenMouseOver = Pelvatra.PowerTouch.PowerButtonEnum.asdImageEffect.Brightness
        Me.PowerButton1.ImageMargins = "3;0;0;0"
        Me.PowerButton1.ImageTransparentColor = System.Drawing.Color.FromArgb(CType(CType(255, Byte), Integer), CType(CType(0, Byte), Integer), CType(CType(255, Byte), Integer))
        Me.PowerButton1.Location = New System.Drawing.Point(0, -24)
        Me.PowerButton1.MenuFont = New System.Drawing.Font("Arial", 8.25!)
        Me.PowerButton1.MenuForeColor = System.Drawing.Color.Navy
        Me.PowerButton1.MouseInBorderColor = System.Drawing.Color.FromArgb(CType(CType(0, Byte), Integer), CType(CType(0, Byte), Integer), CType(CType(128, Byte), Integer))
        Me.PowerButton1.MouseInFont = New System.Drawing.Font("Arial", 8.25!, System.Drawing.FontStyle.Italic)
        Me.PowerButton1.MouseInGradient = True
        Me.PowerButton1.MouseInGradientColor1 = System.Drawing.Color.FromArgb(CType(CType(255, Byte), Integer), CType(CType(255, Byte), Integer), CType(CType(220, Byte), Integer))
        Me.PowerButton1.MouseInGradientColor2 = System.Drawing.Color.FromArgb(CType(CType(247, Byte), Integer), CType(CType(192, Byte), Integer), CType(CType(91, Byte), Integer))
        Me.PowerButton1.Name = "PowerButton1"
        Me.PowerButton1.ShowDefaultBorder = False
        Me.PowerButton1.ShowMenuButtonTriangle = False
        Me.PowerButton1.Size = New System.Drawing.Size(446, 24)
        Me.PowerButton1.TabIndex = 6
        Me.PowerButton1.TabStop = False
        Me.PowerButton1.TextAlign = System.Drawing.ContentAlignment.MiddleLeft
        Me.PowerButton1.TextMargins = "2;0;0;0"
        Me.PowerButton1.XPColorScheme = Pelvatra.PowerTouch.PowerButtonEnum.asdXPColorScheme.Blue
        '
        'PanelControl1
        '
        Me.PanelControl1.Appearance.BackColor = System.Drawing.Color.WhiteSmoke
        Me.PanelControl1.Appearance.Options.UseBackColor = True
        Me.PanelControl1.BorderStyle = DevExpress.XtraEditors.Controls.BorderStyles.Simple
        Me.PanelControl1.Controls.Add(Me.PowerButton2)
        Me.PanelControl1.Location = New System.Drawing.Point(112, 200)
        Me.PanelControl1.Name = "PanelControl1"
        Me.PanelControl1.Size = New System.Drawing.Size(250, 120)
        Me.PanelControl1.TabIndex = 0
        Me.PanelControl1.TabStop = True
        Me.PanelControl1.Text = "PanelControl1"
        '
        'PowerButton2
        '
        Me.PowerButton2.Anchor = CType(((System.Windows.Forms.AnchorStyles.Top Or System.Windows.Forms.AnchorStyles.Left) _
                    Or System.Windows.Forms.AnchorStyles.Right), System.Windows.Forms.AnchorStyles)
        Me.PowerButton2.AppearanceStyle = Pelvatra.PowerTouch.PowerButtonEnum.asdAppearanceStyle.[Default]
        Me.PowerButton2.BackColor = System.Drawing.SystemColors.Control
        Me.PowerButton2.BorderColor = System.Drawing.Color.FromArgb(CType(CType(0, Byte), Integer), CType(CType(0, Byte), Integer), CType(CType(0, Byte), Integer))
        Me.PowerButton2.ClickSound = Pelvatra.PowerTouch.PowerButtonEnum.asdClickSound.Disable
        Me.PowerButton2.DisabledFont = New System.Drawing.Font("Arial", 9.75!, System.Drawing.FontStyle.Bold)
        Me.PowerButton2.DisabledForeColor = System.Drawing.Color.FromArgb(CType(CType(128, Byte), Integer), CType(CType(128, Byte), Integer), CType(CType(128, Byte), Integer))
        Me.PowerButton2.DisabledGradient = True
        Me.PowerButton2.DisabledGradientColor1 = System.Drawing.Color.FromArgb(CType(CType(97, Byte), Integer), CType(CType(135, Byte), Integer), CType(CType(208, Byte), Integer))
        Me.PowerButton2.DisabledGradientColor2 = System.Drawing.Color.FromArgb(CType(CType(67, Byte), Integer), CType(CType(97, Byte), Integer), CType(CType(161, Byte), Integer))
        Me.PowerButton2.DisabledImageAlign = System.Drawing.ContentAlignment.MiddleLeft
        Me.PowerButton2.DisabledImageTransparentColor = System.Drawing.Color.FromArgb(CType(CType(255, Byte), Integer), CType(CType(0, Byte), Integer), CType(CType(255, Byte), Integer))
        Me.PowerButton2.DownBorderColor = System.Drawing.Color.FromArgb(CType(CType(0, Byte), Integer), CType(CType(0, Byte), Integer), CType(CType(128, Byte), Integer))
        Me.PowerButton2.DownFont = New System.Drawing.Font("Arial", 8.25!)
        Me.PowerButton2.DownGradientColor1 = System.Drawing.Color.FromArgb(CType(CType(97, Byte), Integer), CType(CType(135, Byte), Integer), CType(CType(208, Byte), Integer))
        Me.PowerButton2.DownGradientColor2 = System.Drawing.Color.FromArgb(CType(CType(67, Byte), Integer), CType(CType(97, Byte), Integer), CType(CType(161, Byte), Integer))
        Me.PowerButton2.DownGradientStyleVariant = Pelvatra.PowerTouch.PowerButtonEnum.asdGradientStyleVariant.Variant_2
        Me.PowerButton2.EnableDownProperties = False
        Me.PowerButton2.EnableMouseInProperties = False
        Me.PowerButton2.FlatStyle = Pelvatra.PowerTouch.PowerButtonEnum.asdFlatStyle.Flat
        Me.PowerButton2.Font = New System.Drawing.Font("Arial", 9.75!, System.Drawing.FontStyle.Bold, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.PowerButton2.ForeColor = System.Drawing.Color.White
        Me.PowerButton2.Gradient = True
        Me.PowerButton2.GradientColor1 = System.Drawing.Color.FromArgb(CType(CType(97, Byte), Integer), CType(CType(135, Byte), Integer), CType(CType(208, Byte), Integer))
        Me.PowerButton2.GradientColor2 = System.Drawing.Color.FromArgb(CType(CType(67, Byte), Integer), CType(CType(97, Byte), Integer), CType(CType(161, Byte), Integer))
        Me.PowerButton2.ImageAlign = System.Drawing.ContentAlignment.MiddleRight
        Me.PowerButton2.ImageEffectWhenMouseDown = Pelvatra.PowerTouch.PowerButtonEnum.asdImageEffect.Zoom
        Me.PowerButton2.ImageEffectWhenMouseOver = Pelvatra.PowerTouch.PowerButtonEnum.asdImageEffect.Brightness
        Me.PowerButton2.ImageMargins = "5;5;5;5"
        Me.PowerButton2.ImageTransparentColor = System.Drawing.Color.FromArgb(CType(CType(255, Byte), Integer), CType(CType(0, Byte), Integer), CType(CType(255, Byte), Integer))
        Me.PowerButton2.Location = New System.Drawing.Point(0, 0)
        Me.PowerButton2.MenuButtonStyle = Pelvatra.PowerTouch.PowerButtonEnum.asdMenuButtonStyle.PullDownMenu
        Me.PowerButton2.MenuFont = New System.Drawing.Font("Arial", 8.25!)
        Me.PowerButton2.MenuItems.AddRange(New Pelvatra.PowerTouch.PowerButtonMenuItem() {Me.PowerButtonMenuItem2})
        Me.PowerButton2.MenuSidebar = True
        Me.PowerButton2.MouseInBorderColor = System.Drawing.Color.FromArgb(CType(CType(0, Byte), Integer), CType(CType(0, Byte), Integer), CType(CType(128, Byte), Integer))
        Me.PowerButton2.MouseInFont = New System.Drawing.Font("Arial", 8.25!, System.Drawing.FontStyle.Italic)
        Me.PowerButton2.MouseInGradientColor1 = System.Drawing.Color.FromArgb(CType(CType(97, Byte), Integer), CType(CType(135, Byte), Integer), CType(CType(208, Byte), Integer))
        Me.PowerButton2.MouseInGradientColor2 = System.Drawing.Color.FromArgb(CType(CType(67, Byte), Integer), CType(CType(97, Byte), Integer), CType(CType(161, Byte), Integer))
        Me.PowerButton2.MouseInSound = Pelvatra.PowerTouch.PowerButtonEnum.asdClickSound.Disable
        Me.PowerButton2.Name = "PowerButton2"
        Me.PowerButton2.ShowDefaultBorder = False
        Me.PowerButton2.Size = New System.Drawing.Size(250, 21)
        Me.PowerButton2.TabIndex = 3
        Me.PowerButton2.TabStop = False
        Me.PowerButton2.Text = "Nº Cartão"
        Me.PowerButton2.TextAlign = System.Drawing.ContentAlignment.MiddleLeft
        Me.PowerButton2.TextMargins = "2;0;0;0"
        Me.PowerButton2.XPColorScheme = Pelvatra.PowerTouch.PowerButtonEnum.asdXPColorScheme.Blue
        '
        'PowerButtonMenuItem2
        '
        Me.PowerButtonMenuItem2.Index = 0
        Me.PowerButtonMenuItem2.Shortcut = System.Windows.Forms.Shortcut.F4
        Me.PowerButtonMenuItem2.SidebarImage = CType(resources.GetObject("PowerButtonMenuItem2.SidebarImage"), System.Drawing.Image)
        Me.PowerButtonMenuItem2.Text = "Fechar Conta"
        '
        'PowerButton4
        '
        Me.PowerButton4.AppearanceStyle = Pelvatra.PowerTouch.PowerButtonEnum.asdAppearanceStyle.[Default]
        Me.PowerButton4.BackColor = System.Drawing.SystemColors.Control
        Me.PowerButton4.BorderColor = System.Drawing.Color.FromArgb(CType(CType(0, Byte), Integer), CType(CType(0, Byte), Integer), CType(CType(0, Byte), Integer))
        Me.PowerButton4.ClickSound = Pelvatra.PowerTouch.PowerButtonEnum.asdClickSound.Disable
        Me.PowerButton4.DisabledFont = New System.Drawing.Font("Arial", 9.75!, System.Drawing.FontStyle.Bold)
        Me.PowerButton4.DisabledForeColor = System.Drawing.Color.FromArgb(CType(CType(128, Byte), Integer), CType(CType(128, Byte), Integer), CType(CType(128, Byte), Integer))
        Me.PowerButton4.DisabledGradient = True
        Me.PowerButton4.DisabledGradientColor1 = System.Drawing.Color.FromArgb(CType(CType(97, Byte), Integer), CType(CType(135, Byte), Integer), CType(CType(208, Byte), Integer))
        Me.PowerButton4.DisabledGradientColor2 = System.Drawing.Color.FromArgb(CType(CType(67, Byte), Integer), CType(CType(97, Byte), Integer), CType(CType(161, Byte), Integer))
        Me.PowerButton4.DisabledImageAlign = System.Drawing.ContentAlignment.MiddleLeft
        Me.PowerButton4.DisabledImageTransparentColor = System.Drawing.Color.FromArgb(CType(CType(255, Byte), Integer), CType(CType(0, Byte), Integer), CType(CType(255, Byte), Integer))
        Me.PowerButton4.DownBorderColor = System.Drawing.Color.FromArgb(CType(CType(0, Byte), Integer), CType(CType(0, Byte), Integer), CType(CType(128, Byte), Integer))
        Me.PowerButton4.DownFont = New System.Drawing.Font("Arial", 8.25!)
        Me.PowerButton4.DownGradientColor1 = System.Drawing.Color.FromArgb(CType(CType(97, Byte), Integer), CType(CType(135, Byte), Integer), CType(CType(208, Byte), Integer))
        Me.PowerButton4.DownGradientColor2 = System.Drawing.Color.FromArgb(CType(CType(67, Byte), Integer), CType(CType(97, Byte), Integer), CType(CType(161, Byte), Integer))
        Me.PowerButton4.DownGradientStyleVariant = Pelvatra.PowerTouch.PowerButtonEnum.asdGradientStyleVariant.Variant_2
        Me.PowerButton4.EnableDownProperties = False
        Me.PowerButton4.EnableMouseInProperties = False
        Me.PowerButton4.FlatStyle = Pelvatra.PowerTouch.PowerButtonEnum.asdFlatStyle.Flat
        Me.PowerButton4.Font = New System.Drawing.Font("Arial", 9.75!, System.Drawing.FontStyle.Bold, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.PowerButton4.ForeColor = System.Drawing.Color.White
        Me.PowerButton4.Gradient = True
        Me.PowerButton4.GradientColor1 = System.Drawing.Color.FromArgb(CType(CType(97, Byte), Integer), CType(CType(135, Byte), Integer), CType(CType(208, Byte), Integer))
        Me.PowerButton4.GradientColor2 = System.Drawing.Color.FromArgb(CType(CType(67, Byte), Integer), CType(CType(97, Byte), Integer), CType(CType(161, Byte), Integer))
        Me.PowerButton4.ImageAlign = System.Drawing.ContentAlignment.MiddleRight
        Me.PowerButton4.ImageEffectWhenMouseDown = Pelvatra.PowerTouch.PowerButtonEnum.asdImageEffect.Zoom
        Me.PowerButton4.ImageEffectWhenMouseOver = Pelvatra.PowerTouch.PowerButtonEnum.asdImageEffect.Brightness
        Me.PowerButton4.ImageMargins = "5;5;5;5"
        Me.PowerButton4.ImageTransparentColor = System.Drawing.Color.FromArgb(CType(CType(255, Byte), Integer), CType(CType(0, Byte), Integer), CType(CType(255, Byte), Integer))
        Me.PowerButton4.Location = New System.Drawing.Point(112, 304)
        Me.PowerButton4.MenuButtonStyle = Pelvatra.PowerTouch.PowerButtonEnum.asdMenuButtonStyle.PullDownMenu
        Me.PowerButton4.MenuFont = New System.Drawing.Font("Arial", 8.25!)
        Me.PowerButton4.MenuItems.AddRange(New Pelvatra.PowerTouch.PowerButtonMenuItem() {Me.PowerButtonMenuItem3})
        Me.PowerButton4.MenuSidebar = True
        Me.PowerButton4.MouseInBorderColor = System.Drawing.Color.FromArgb(CType(CType(0, Byte), Integer), CType(CType(0, Byte), Integer), CType(CType(128, Byte), Integer))
        Me.PowerButton4.MouseInFont = New System.Drawing.Font("Arial", 8.25!, System.Drawing.FontStyle.Italic)
        Me.PowerButton4.MouseInGradientColor1 = System.Drawing.Color.FromArgb(CType(CType(97, Byte), Integer), CType(CType(135, Byte), Integer), CType(CType(208, Byte), Integer))
        Me.PowerButton4.MouseInGradientColor2 = System.Drawing.Color.FromArgb(CType(CType(67, Byte), Integer), CType(CType(97, Byte), Integer), CType(CType(161, Byte), Integer))
        Me.PowerButton4.MouseInSound = Pelvatra.PowerTouch.PowerButtonEnum.asdClickSound.Disable
        Me.PowerButton4.Name = "PowerButton4"
        Me.PowerButton4.ShowDefaultBorder = False
        Me.PowerButton4.Size = New System.Drawing.Size(250, 17)
        Me.PowerButton4.TabIndex = 433
        Me.PowerButton4.TabStop = False
        Me.PowerButton4.TextAlign = System.Drawing.ContentAlignment.MiddleLeft
        Me.PowerButton4.TextMargins = "2;0;0;0"
        Me.PowerButton4.XPColorScheme = Pelvatra.PowerTouch.PowerButtonEnum.asdXPColorScheme.Blue
        '
        'PowerButtonMenuItem3
        '
        Me.PowerButtonMenuItem3.Index = 0
        Me.PowerButtonMenuItem3.Shortcut = System.Windows.Forms.Shortcut.F4
        Me.PowerButtonMenuItem3.SidebarImage = CType(resources.GetObject("PowerButtonMenuItem3.SidebarImage"), System.Drawing.Image)
        Me.PowerButtonMenuItem3.Text = "Fechar Conta"
        '
        'PowerButton5
        '
        Me.PowerButton5.AppearanceStyle = Pelvatra.PowerTouch.PowerButtonEnum.asdAppearanceStyle.[Default]
        Me.PowerButton5.BackColor = System.Drawing.SystemColors.Control
        Me.PowerButton5.BorderColor = System.Drawing.Color.FromArgb(CType(CType(0, Byte), Integer), CType(CType(0, Byte), Integer), CType(CType(0, Byte), Integer))
        Me.PowerButton5.ClickSound = Pelvatra.PowerTouch.PowerButtonEnum.asdClickSound.Disable
        Me.PowerButton5.DisabledFont = New System.Drawing.Font("Arial", 9.75!, System.Drawing.FontStyle.Bold)
        Me.PowerButton5.DisabledForeColor = System.Drawing.Color.FromArgb(CType(CType(128, Byte), Integer), CType(CType(128, Byte), Integer), CType(CType(128, Byte), Integer))
        Me.PowerButton5.DisabledGradient = True
        Me.PowerButton5.DisabledGradientColor1 = System.Drawing.Color.FromArgb(CType(CType(97, Byte), Integer), CType(CType(135, Byte), Integer), CType(CType(208, Byte), Integer))
        Me.PowerButton5.DisabledGradientColor2 = System.Drawing.Color.FromArgb(CType(CType(67, Byte), Integer), CType(CType(97, Byte), Integer), CType(CType(161, Byte), Integer))
        Me.PowerButton5.DisabledImageAlign = System.Drawing.ContentAlignment.MiddleLeft
        Me.PowerButton5.DisabledImageTransparentColor = System.Drawing.Color.FromArgb(CType(CType(255, Byte), Integer), CType(CType(0, Byte), Integer), CType(CType(255, Byte), Integer))
        Me.PowerButton5.DownBorderColor = System.Drawing.Color.FromArgb(CType(CType(0, Byte), Integer), CType(CType(0, Byte), Integer), CType(CType(128, Byte), Integer))
        Me.PowerButton5.DownFont = New System.Drawing.Font("Arial", 8.25!)
        Me.PowerButton5.DownGradientColor1 = System.Drawing.Color.FromArgb(CType(CType(97, Byte), Integer), CType(CType(135, Byte), Integer), CType(CType(208, Byte), Integer))
        Me.PowerButton5.DownGradientColor2 = System.Drawing.Color.FromArgb(CType(CType(67, Byte), Integer), CType(CType(97, Byte), Integer), CType(CType(161, Byte), Integer))
        Me.PowerButton5.DownGradientStyleVariant = Pelvatra.PowerTouch.PowerButtonEnum.asdGradientStyleVariant.Variant_2
        Me.PowerButton5.EnableDownProperties = False
        Me.PowerButton5.EnableMouseInProperties = False
        Me.PowerButton5.FlatStyle = Pelvatra.PowerTouch.PowerButtonEnum.asdFlatStyle.Flat
        Me.PowerButton5.Font = New System.Drawing.Font("Arial", 9.75!, System.Drawing.FontStyle.Bold, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.PowerButton5.ForeColor = System.Drawing.Color.White
        Me.PowerButton5.Gradient = True
        Me.PowerButton5.GradientColor1 = System.Drawing.Color.FromArgb(CType(CType(97, Byte), Integer), CType(CType(135, Byte), Integer), CType(CType(208, Byte), Integer))
        Me.PowerButton5.GradientColor2 = System.Drawing.Color.FromArgb(CType(CType(67, Byte), Integer), CType(CType(97, Byte), Integer), CType(CType(161, Byte), Integer))
        Me.PowerButton5.ImageAlign = System.Drawing.ContentAlignment.MiddleRight
        Me.PowerButton5.ImageEffectWhenMouseDown = Pelvatra.PowerTouch.PowerButtonEnum.asdImageEffect.Zoom
        Me.PowerButton5.ImageEffectWhenMouseOver = Pelvatra.PowerTouch.PowerButtonEnum.asdImageEffect.Brightness
        Me.PowerButton5.ImageMargins = "5;5;5;5"
        Me.PowerButton5.ImageTransparentColor = System.Drawing.Color.FromArgb(CType(CType(255, Byte), Integer), CType(CType(0, Byte), Integer), CType(CType(255, Byte), Integer))
        Me.PowerButton5.Location = New System.Drawing.Point(376, 200)
        Me.PowerButton5.MenuButtonStyle = Pelvatra.PowerTouch.PowerButtonEnum.asdMenuButtonStyle.PullDownMenu
        Me.PowerButton5.MenuFont = New System.Drawing.Font("Arial", 8.25!)
        Me.PowerButton5.MenuItems.AddRange(New Pelvatra.PowerTouch.PowerButtonMenuItem() {Me.PowerButtonMenuItem4})
        Me.PowerButton5.MenuSidebar = True
        Me.PowerButton5.MouseInBorderColor = System.Drawing.Color.FromArgb(CType(CType(0, Byte), Integer), CType(CType(0, Byte), Integer), CType(CType(128, Byte), Integer))
        Me.PowerButton5.MouseInFont = New System.Drawing.Font("Arial", 8.25!, System.Drawing.FontStyle.Italic)
        Me.PowerButton5.MouseInGradientColor1 = System.Drawing.Color.FromArgb(CType(CType(97, Byte), Integer), CType(CType(135, Byte), Integer), CType(CType(208, Byte), Integer))
        Me.PowerButton5.MouseInGradientColor2 = System.Drawing.Color.FromArgb(CType(CType(67, Byte), Integer), CType(CType(97, Byte), Integer), CType(CType(161, Byte), Integer))
        Me.PowerButton5.MouseInSound = Pelvatra.PowerTouch.PowerButtonEnum.asdClickSound.Disable
        Me.PowerButton5.Name = "PowerButton5"
        Me.PowerButton5.ShowDefaultBorder = False
        Me.PowerButton5.Size = New System.Drawing.Size(144, 21)
        Me.PowerButton5.TabIndex = 1
        Me.PowerButton5.TabStop = False
        Me.PowerButton5.Text = "Lista de Bloqueados"
        Me.PowerButton5.TextAlign = System.Drawing.ContentAlignment.MiddleLeft
        Me.PowerButton5.TextMargins = "2;0;0;0"
        Me.PowerButton5.Visible = False
        Me.PowerButton5.XPColorScheme = Pelvatra.PowerTouch.PowerButtonEnum.asdXPColorScheme.Blue
        '
        'PowerButtonMenuItem4
        '
        Me.PowerButtonMenuItem4.Index = 0
        Me.PowerButtonMenuItem4.Shortcut = System.Windows.Forms.Shortcut.F4
        Me.PowerButtonMenuItem4.SidebarImage = CType(resources.GetObject("PowerButtonMenuItem4.SidebarImage"), System.Drawing.Image)
        Me.PowerButtonMenuItem4.Text = "Fechar Conta"
        '
        'Panel1
        '
        Me.Panel1.BackColor = System.Drawing.Color.WhiteSmoke
        Me.Panel1.BorderStyle = System.Windows.Forms.BorderStyle.FixedSingle
        Me.Panel1.Controls.Add(Me.GroupBox1)
        Me.Panel1.Controls.Add(Me.GridControl2)
        Me.Panel1.Location = New System.Drawing.Point(0, 0)
        Me.Panel1.Name = "Panel1"
        Me.Panel1.Size = New System.Drawing.Size(440, 144)
        Me.Panel1.TabIndex = 0
        '
        'GroupBox1
        '
        Me.GroupBox1.Controls.Add(Me.lblIntervaloCartoes)
        Me.GroupBox1.Controls.Add(Me.txtNCartao)
        Me.GroupBox1.Controls.Add(Me.chkBloqueio)
        Me.GroupBox1.Controls.Add(Me.chkDesbloqueio)
        Me.GroupBox1.Font = New System.Drawing.Font("Tahoma", 8.25!, System.Drawing.FontStyle.Bold)
        Me.GroupBox1.ForeColor = System.Drawing.Color.FromArgb(CType(CType(255, Byte), Integer), CType(CType(128, Byte), Integer), CType(CType(0, Byte), Integer))
        Me.GroupBox1.Location = New System.Drawing.Point(8, 1)
        Me.GroupBox1.Name = "GroupBox1"
        Me.GroupBox1.Size = New System.Drawing.Size(264, 135)
        Me.GroupBox1.TabIndex = 0
        Me.GroupBox1.TabStop = False
        '
        'lblIntervaloCartoes
        '
        Me.lblIntervaloCartoes.BackColor = System.Drawing.Color.Transparent
        Me.lblIntervaloCartoes.Font = New System.Drawing.Font("Arial", 10.0!, System.Drawing.FontStyle.Bold, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.lblIntervaloCartoes.ForeColor = System.Drawing.Color.Navy
        Me.lblIntervaloCartoes.Location = New System.Drawing.Point(16, 21)
        Me.lblIntervaloCartoes.Name = "lblIntervaloCartoes"
        Me.lblIntervaloCartoes.Size = New System.Drawing.Size(104, 18)
        Me.lblIntervaloCartoes.TabIndex = 395
        Me.lblIntervaloCartoes.Text = "Nº Cartão"
        '
        'FRM_Bloqueio2
        '
        Me.Appearance.BackColor = System.Drawing.Color.FromArgb(CType(CType(166, Byte), Integer), CType(CType(198, Byte), Integer), CType(CType(239, Byte), Integer))
        Me.Appearance.Options.UseBackColor = True
        Me.AutoScaleBaseSize = New System.Drawing.Size(5, 14)
        Me.ClientSize = New System.Drawing.Size(440, 144)
        Me.ControlBox = False
        Me.Controls.Add(Me.Panel1)
        Me.Controls.Add(Me.PowerButton1)
        Me.Controls.Add(Me.PbBarraRodape)
        Me.Controls.Add(Me.PanelControl1)
        Me.Controls.Add(Me.PowerButton4)
        Me.Controls.Add(Me.PowerButton3)
        Me.Controls.Add(Me.PowerButton5)
        Me.FormBorderStyle = System.Windows.Forms.FormBorderStyle.FixedToolWindow
        Me.KeyPreview = True
        Me.MaximizeBox = False
        Me.MinimizeBox = False
        Me.Name = "FRM_Bloqueio2"
        Me.ShowInTaskbar = False
        Me.StartPosition = System.Windows.Forms.FormStartPosition.CenterScreen
        Me.Text = ":: Bloqueio / Desbloqueio de Cartões ::"
        CType(Me.chkDesbloqueio.Properties, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.chkBloqueio.Properties, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.GridControl2, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.GridView2, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.RepositoryItemImageComboBox1, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.GridView3, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.PanelControl1, System.ComponentModel.ISupportInitialize).EndInit()
        Me.PanelControl1.ResumeLayout(False)
        Me.Panel1.ResumeLayout(False)
        Me.GroupBox1.ResumeLayout(False)
        Me.ResumeLayout(False)

    End Sub

End Class
