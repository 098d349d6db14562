<Global.Microsoft.VisualBasic.CompilerServices.DesignerGenerated()> _
Partial Class Frm_Reimpressao_Caixas
    Inherits System.Windows.Forms.Form

    'Form overrides dispose to clean up the component list.
    <System.Diagnostics.DebuggerNonUserCode()> _
    Protected Overrides Sub Dispose(ByVal disposing As Boolean)
        If disposing AndAlso components IsNot Nothing Then
            components.Dispose()
        End If
        MyBase.Dispose(disposing)
    End Sub
    Friend WithEvents PanelControl1 As DevExpress.XtraEditors.PanelControl
    Friend WithEvents GridControl2 As DevExpress.XtraGrid.GridControl
    Friend WithEvents GridView1 As DevExpress.XtraGrid.Views.Grid.GridView
    Friend WithEvents RepositoryItemCalcEdit1 As DevExpress.XtraEditors.Repository.RepositoryItemCalcEdit
    Friend WithEvents RepositoryItemLookUpEdit2 As DevExpress.XtraEditors.Repository.RepositoryItemLookUpEdit
    Friend WithEvents GridView4 As DevExpress.XtraGrid.Views.Grid.GridView
    Friend WithEvents ColunaDataCaixa As DevExpress.XtraGrid.Columns.GridColumn
    Protected WithEvents ColunaNFechamento As DevExpress.XtraGrid.Columns.GridColumn
    Friend WithEvents ColunaNCaixa As DevExpress.XtraGrid.Columns.GridColumn
    Friend WithEvents ColunaLoja As DevExpress.XtraGrid.Columns.GridColumn
    Friend WithEvents GroupBox1 As System.Windows.Forms.GroupBox
    Friend WithEvents ColArquivo As DevExpress.XtraGrid.Columns.GridColumn
    Friend WithEvents Timer1 As System.Windows.Forms.Timer
    Friend WithEvents ColPeriodo As DevExpress.XtraGrid.Columns.GridColumn
    Friend WithEvents imlMenu As System.Windows.Forms.ImageList
    Friend WithEvents dlfMenu As DevExpress.LookAndFeel.DefaultLookAndFeel
    Friend WithEvents bmrMenu As DevExpress.XtraBars.BarManager
    Friend WithEvents barMenu As DevExpress.XtraBars.Bar
    Friend WithEvents cboMenuOperacoes As DevExpress.XtraBars.BarSubItem
    Friend WithEvents btnMenuImprimir As DevExpress.XtraBars.BarButtonItem
    Friend WithEvents btnFim As DevExpress.XtraBars.BarButtonItem
    Friend WithEvents barDockControlTop As DevExpress.XtraBars.BarDockControl
    Friend WithEvents barDockControlBottom As DevExpress.XtraBars.BarDockControl
    Friend WithEvents barDockControlLeft As DevExpress.XtraBars.BarDockControl
    Friend WithEvents barDockControlRight As DevExpress.XtraBars.BarDockControl
    Friend WithEvents LabelControl1 As DevExpress.XtraEditors.LabelControl
    Friend WithEvents lblAguarde As DevExpress.XtraEditors.LabelControl
    Private components As System.ComponentModel.IContainer
    Friend WithEvents progressBarControl3 As DevExpress.XtraEditors.ProgressBarControl

    'NOTE: The following procedure is required by the Windows Form Designer
    'It can be modified using the Windows Form Designer.  
    'Do not modify it using the code editor.
    <System.Diagnostics.DebuggerStepThrough()> _
    Private Sub InitializeComponent()
        Me.components = New System.ComponentModel.Container()
        Dim resources As System.ComponentModel.ComponentResourceManager = New System.ComponentModel.ComponentResourceManager(GetType(Frm_Reimpressao_Caixas))
        Me.PanelControl1 = New DevExpress.XtraEditors.PanelControl()
        Me.lblAguarde = New DevExpress.XtraEditors.LabelControl()
        Me.progressBarControl3 = New DevExpress.XtraEditors.ProgressBarControl()
        Me.GridControl2 = New DevExpress.XtraGrid.GridControl()
        Me.GridView1 = New DevExpress.XtraGrid.Views.Grid.GridView()
        Me.ColunaDataCaixa = New DevExpress.XtraGrid.Columns.GridColumn()
        Me.ColunaNFechamento = New DevExpress.XtraGrid.Columns.GridColumn()
        Me.ColunaNCaixa = New DevExpress.XtraGrid.Columns.GridColumn()
        Me.RepositoryItemCalcEdit1 = New DevExpress.XtraEditors.Repository.RepositoryItemCalcEdit()
        Me.ColunaLoja = New DevExpress.XtraGrid.Columns.GridColumn()
        Me.ColArquivo = New DevExpress.XtraGrid.Columns.GridColumn()
        Me.ColPeriodo = New DevExpress.XtraGrid.Columns.GridColumn()
        Me.RepositoryItemLookUpEdit2 = New DevExpress.XtraEditors.Repository.RepositoryItemLookUpEdit()
        Me.GridView4 = New DevExpress.XtraGrid.Views.Grid.GridView()
        Me.GroupBox1 = New System.Windows.Forms.GroupBox()
        Me.Timer1 = New System.Windows.Forms.Timer(Me.components)
        Me.imlMenu = New System.Windows.Forms.ImageList(Me.components)
        Me.dlfMenu = New DevExpress.LookAndFeel.DefaultLookAndFeel(Me.components)
        Me.bmrMenu = New DevExpress.XtraBars.BarManager(Me.components)
        Me.barMenu = New DevExpress.XtraBars.Bar()
        Me.cboMenuOperacoes = New DevExpress.XtraBars.BarSubItem()
        Me.btnMenuImprimir = New DevExpress.XtraBars.BarButtonItem()
        Me.btnFim = New DevExpress.XtraBars.BarButtonItem()
        Me.barDockControlTop = New DevExpress.XtraBars.BarDockControl()
        Me.barDockControlBottom = New DevExpress.XtraBars.BarDockControl()
        Me.barDockControlLeft = New DevExpress.XtraBars.BarDockControl()
        Me.barDockControlRight = New DevExpress.XtraBars.BarDockControl()
        Me.LabelControl1 = New DevExpress.XtraEditors.LabelControl()
        CType(Me.PanelControl1, System.ComponentModel.ISupportInitialize).BeginInit()
        Me.PanelControl1.SuspendLayout()
        CType(Me.progressBarControl3.Properties, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.GridControl2, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.GridView1, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.RepositoryItemCalcEdit1, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.RepositoryItemLookUpEdit2, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.GridView4, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.bmrMenu, System.ComponentModel.ISupportInitialize).BeginInit()
        Me.SuspendLayout()
        '
        'PanelControl1
        '
        Me.PanelControl1.Anchor = CType(((System.Windows.Forms.AnchorStyles.Top Or System.Windows.Forms.AnchorStyles.Bottom) _
                    Or System.Windows.Forms.AnchorStyles.Left) _
                    Or System.Windows.Forms.AnchorStyles.Right, System.Windows.Forms.AnchorStyles)
        Me.PanelControl1.Appearance.BackColor = System.Drawing.Color.WhiteSmoke
        Me.PanelControl1.Appearance.Options.UseBackColor = True
        Me.PanelControl1.BorderStyle = DevExpress.XtraEditors.Controls.BorderStyles.Simple
        Me.PanelControl1.Controls.Add(Me.lblAguarde)
        Me.PanelControl1.Controls.Add(Me.progressBarControl3)
        Me.PanelControl1.Controls.Add(Me.GridControl2)
        Me.PanelControl1.Location = New System.Drawing.Point(8, 37)
        Me.PanelControl1.Name = "PanelControl1"
        Me.PanelControl1.Size = New System.Drawing.Size(576, 325)
        Me.PanelControl1.TabIndex = 0
        Me.PanelControl1.TabStop = True
        '
        'lblAguarde
        '
        Me.lblAguarde.Appearance.BackColor = System.Drawing.Color.LimeGreen
        Me.lblAguarde.Appearance.BackColor2 = System.Drawing.Color.Green
        Me.lblAguarde.Appearance.Font = New System.Drawing.Font("Arial", 14.0!, CType((System.Drawing.FontStyle.Bold Or System.Drawing.FontStyle.Italic), System.Drawing.FontStyle))
        Me.lblAguarde.Appearance.ForeColor = System.Drawing.Color.White
        Me.lblAguarde.Appearance.GradientMode = System.Drawing.Drawing2D.LinearGradientMode.Vertical
        Me.lblAguarde.Appearance.TextOptions.HAlignment = DevExpress.Utils.HorzAlignment.Center
        Me.lblAguarde.AutoSizeMode = DevExpress.XtraEditors.LabelAutoSizeMode.None
        Me.lblAguarde.Location = New System.Drawing.Point(107, 125)
        Me.lblAguarde.Name = "lblAguarde"
        Me.lblAguarde.Size = New System.Drawing.Size(384, 47)
        Me.lblAguarde.TabIndex = 500
        Me.lblAguarde.Text = " Aguarde, baixando arquivos..."
        Me.lblAguarde.Visible = False
        '
        'progressBarControl3
        '
        Me.progressBarControl3.EditValue = 100
        Me.progressBarControl3.Location = New System.Drawing.Point(12, 302)
        Me.progressBarControl3.Name = "progressBarControl3"
        Me.progressBarControl3.Properties.AccessibleName = "custom"
        Me.progressBarControl3.Properties.Appearance.BackColor = System.Drawing.Color.FromArgb(CType(CType(172, Byte), Integer), CType(CType(204, Byte), Integer), CType(CType(247, Byte), Integer))
        Me.progressBarControl3.Properties.BorderStyle = DevExpress.XtraEditors.Controls.BorderStyles.HotFlat
        Me.progressBarControl3.Properties.EndColor = System.Drawing.Color.MidnightBlue
        Me.progressBarControl3.Properties.LookAndFeel.UseDefaultLookAndFeel = False
        Me.progressBarControl3.Properties.ProgressViewStyle = DevExpress.XtraEditors.Controls.ProgressViewStyle.Broken
        Me.progressBarControl3.Properties.StartColor = System.Drawing.Color.CornflowerBlue
        Me.progressBarControl3.Size = New System.Drawing.Size(552, 15)
        Me.progressBarControl3.TabIndex = 49
        '
        'GridControl2
        '
        Me.GridControl2.Anchor = CType(((System.Windows.Forms.AnchorStyles.Top Or System.Windows.Forms.AnchorStyles.Bottom) _
                    Or System.Windows.Forms.AnchorStyles.Left) _
                    Or System.Windows.Forms.AnchorStyles.Right, System.Windows.Forms.AnchorStyles)
        Me.GridControl2.Location = New System.Drawing.Point(12, 11)
        Me.GridControl2.LookAndFeel.Style = DevExpress.LookAndFeel.LookAndFeelStyle.UltraFlat
        Me.GridControl2.MainView = Me.GridView1
        Me.GridControl2.Name = "GridControl2"
        Me.GridControl2.RepositoryItems.AddRange(New DevExpress.XtraEditors.Repository.RepositoryItem() {Me.RepositoryItemCalcEdit1, Me.RepositoryItemLookUpEdit2})
        Me.GridControl2.Size = New System.Drawing.Size(552, 285)
        Me.GridControl2.TabIndex = 0
        Me.GridControl2.ViewCollection.AddRange(New DevExpress.XtraGrid.Views.Base.BaseView() {Me.GridView1, Me.GridView4})
        '
        'GridView1
        '
        Me.GridView1.Appearance.ColumnFilterButton.BackColor = System.Drawing.Color.FromArgb(CType(CType(221, Byte), Integer), CType(CType(236, Byte), Integer), CType(CType(254, Byte), Integer))
        Me.GridView1.Appearance.ColumnFilterButton.BackColor2 = System.Drawing.Color.FromArgb(CType(CType(132, Byte), Integer), CType(CType(171, Byte), Integer), CType(CType(228, Byte), Integer))
        Me.GridView1.Appearance.ColumnFilterButton.BorderColor = System.Drawing.Color.FromArgb(CType(CType(221, Byte), Integer), CType(CType(236, Byte), Integer), CType(CType(254, Byte), Integer))
        Me.GridView1.Appearance.ColumnFilterButton.ForeColor = System.Drawing.Color.Black
        Me.GridView1.Appearance.ColumnFilterButton.GradientMode = System.Drawing.Drawing2D.LinearGradientMode.Vertical
        Me.GridView1.Appearance.ColumnFilterButton.Options.UseBackColor = True
        Me.GridView1.Appearance.ColumnFilterButton.Options.UseBorderColor = True
        Me.GridView1.Appearance.ColumnFilterButton.Options.UseForeColor = True
        Me.GridView1.Appearance.ColumnFilterButtonActive.BackColor = System.Drawing.Color.FromArgb(CType(CType(247, Byte), Integer), CType(CType(251, Byte), Integer), CType(CType(255, Byte), Integer))
        Me.GridView1.Appearance.ColumnFilterButtonActive.BackColor2 = System.Drawing.Color.FromArgb(CType(CType(154, Byte), Integer), CType(CType(190, Byte), Integer), CType(CType(243, Byte), Integer))
        Me.GridView1.Appearance.ColumnFilterButtonActive.BorderColor = System.Drawing.Color.FromArgb(CType(CType(247, Byte), Integer), CType(CType(251, Byte), Integer), CType(CType(255, Byte), Integer))
        Me.GridView1.Appearance.ColumnFilterButtonActive.ForeColor = System.Drawing.Color.Black
        Me.GridView1.Appearance.ColumnFilterButtonActive.GradientMode = System.Drawing.Drawing2D.LinearGradientMode.Vertical
        Me.GridView1.Appearance.ColumnFilterButtonActive.Options.UseBackColor = True
        Me.GridView1.Appearance.ColumnFilterButtonActive.Options.UseBorderColor = True
        Me.GridView1.Appearance.ColumnFilterButtonActive.Options.UseForeColor = True
        Me.GridView1.Appearance.Empty.BackColor = System.Drawing.Color.White
        Me.GridView1.Appearance.Empty.Options.UseBackColor = True
        Me.GridView1.Appearance.EvenRow.BackColor = System.Drawing.Color.FromArgb(CType(CType(231, Byte), Integer), CType(CType(242, Byte), Integer), CType(CType(254, Byte), Integer))
        Me.GridView1.Appearance.EvenRow.Font = New System.Drawing.Font("Arial", 9.0!, System.Drawing.FontStyle.Bold)
        Me.GridView1.Appearance.EvenRow.ForeColor = System.Drawing.Color.Navy
        Me.GridView1.Appearance.EvenRow.Options.UseBackColor = True
        Me.GridView1.Appearance.EvenRow.Options.UseFont = True
        Me.GridView1.Appearance.EvenRow.Options.UseForeColor = True
        Me.GridView1.Appearance.FilterCloseButton.BackColor = System.Drawing.Color.FromArgb(CType(CType(221, Byte), Integer), CType(CType(236, Byte), Integer), CType(CType(254, Byte), Integer))
        Me.GridView1.Appearance.FilterCloseButton.BackColor2 = System.Drawing.Color.FromArgb(CType(CType(132, Byte), Integer), CType(CType(171, Byte), Integer), CType(CType(228, Byte), Integer))
        Me.GridView1.Appearance.FilterCloseButton.BorderColor = System.Drawing.Color.FromArgb(CType(CType(221, Byte), Integer), CType(CType(236, Byte), Integer), CType(CType(254, Byte), Integer))
        Me.GridView1.Appearance.FilterCloseButton.ForeColor = System.Drawing.Color.Black
        Me.GridView1.Appearance.FilterCloseButton.GradientMode = System.Drawing.Drawing2D.LinearGradientMode.Vertical
        Me.GridView1.Appearance.FilterCloseButton.Options.UseBackColor = True
        Me.GridView1.Appearance.FilterCloseButton.Options.UseBorderColor = True
        Me.GridView1.Appearance.FilterCloseButton.Options.UseForeColor = True
        Me.GridView1.Appearance.FilterPanel.BackColor = System.Drawing.Color.FromArgb(CType(CType(62, Byte), Integer), CType(CType(109, Byte), Integer), CType(CType(185, Byte), Integer))
        Me.GridView1.Appearance.FilterPanel.ForeColor = System.Drawing.Color.White
        Me.GridView1.Appearance.FilterPanel.Options.UseBackColor = True
        Me.GridView1.Appearance.FilterPanel.Options.UseForeColor = True
        Me.GridView1.Appearance.FixedLine.BackColor = System.Drawing.Color.FromArgb(CType(CType(59, Byte), Integer), CType(CType(97, Byte), Integer), CType(CType(156, Byte), Integer))
        Me.GridView1.Appearance.FixedLine.Options.UseBackColor = True
        Me.GridView1.Appearance.FocusedCell.BackColor = System.Drawing.Color.White
        Me.GridView1.Appearance.FocusedCell.Font = New System.Drawing.Font("Arial", 8.25!)
        Me.GridView1.Appearance.FocusedCell.ForeColor = System.Drawing.Color.Navy
        Me.GridView1.Appearance.FocusedCell.Options.UseBackColor = True
        Me.GridView1.Appearance.FocusedCell.Options.UseFont = True
        Me.GridView1.Appearance.FocusedCell.Options.UseForeColor = True
        Me.GridView1.Appearance.FocusedRow.BackColor = System.Drawing.Color.FromArgb(CType(CType(49, Byte), Integer), CType(CType(106, Byte), Integer), CType(CType(197, Byte), Integer))
        Me.GridView1.Appearance.FocusedRow.Font = New System.Drawing.Font("Arial", 8.25!)
        Me.GridView1.Appearance.FocusedRow.ForeColor = System.Drawing.Color.White
        Me.GridView1.Appearance.FocusedRow.Options.UseBackColor = True
        Me.GridView1.Appearance.FocusedRow.Options.UseFont = True
        Me.GridView1.Appearance.FocusedRow.Options.UseForeColor = True
        Me.GridView1.Appearance.FooterPanel.BackColor = System.Drawing.Color.FromArgb(CType(CType(221, Byte), Integer), CType(CType(236, Byte), Integer), CType(CType(254, Byte), Integer))
        Me.GridView1.Appearance.FooterPanel.BackColor2 = System.Drawing.Color.FromArgb(CType(CType(132, Byte), Integer), CType(CType(171, Byte), Integer), CType(CType(228, Byte), Integer))
        Me.GridView1.Appearance.FooterPanel.BorderColor = System.Drawing.Color.FromArgb(CType(CType(221, Byte), Integer), CType(CType(236, Byte), Integer), CType(CType(254, Byte), Integer))
        Me.GridView1.Appearance.FooterPanel.Font = New System.Drawing.Font("Arial", 9.75!, System.Drawing.FontStyle.Bold)
        Me.GridView1.Appearance.FooterPanel.ForeColor = System.Drawing.Color.Red
        Me.GridView1.Appearance.FooterPanel.GradientMode = System.Drawing.Drawing2D.LinearGradientMode.Vertical
        Me.GridView1.Appearance.FooterPanel.Options.UseBackColor = True
        Me.GridView1.Appearance.FooterPanel.Options.UseBorderColor = True
        Me.GridView1.Appearance.FooterPanel.Options.UseFont = True
        Me.GridView1.Appearance.FooterPanel.Options.UseForeColor = True
        Me.GridView1.Appearance.GroupButton.BackColor = System.Drawing.Color.FromArgb(CType(CType(193, Byte), Integer), CType(CType(216, Byte), Integer), CType(CType(247, Byte), Integer))
        Me.GridView1.Appearance.GroupButton.BorderColor = System.Drawing.Color.FromArgb(CType(CType(193, Byte), Integer), CType(CType(216, Byte), Integer), CType(CType(247, Byte), Integer))
        Me.GridView1.Appearance.GroupButton.ForeColor = System.Drawing.Color.Black
        Me.GridView1.Appearance.GroupButton.Options.UseBackColor = True
        Me.GridView1.Appearance.GroupButton.Options.UseBorderColor = True
        Me.GridView1.Appearance.GroupButton.Options.UseForeColor = True
        Me.GridView1.Appearance.GroupFooter.BackColor = System.Drawing.Color.FromArgb(CType(CType(193, Byte), Integer), CType(CType(216, Byte), Integer), CType(CType(247, Byte), Integer))
        Me.GridView1.Appearance.GroupFooter.BorderColor = System.Drawing.Color.FromArgb(CType(CType(193, Byte), Integer), CType(CType(216, Byte), Integer), CType(CType(247, Byte), Integer))
        Me.GridView1.Appearance.GroupFooter.ForeColor = System.Drawing.Color.Black
        Me.GridView1.Appearance.GroupFooter.Options.UseBackColor = True
        Me.GridView1.Appearance.GroupFooter.Options.UseBorderColor = True
        Me.GridView1.Appearance.GroupFooter.Options.UseForeColor = True
        Me.GridView1.Appearance.GroupPanel.BackColor = System.Drawing.Color.FromArgb(CType(CType(62, Byte), Integer), CType(CType(109, Byte), Integer), CType(CType(185, Byte), Integer))
        Me.GridView1.Appearance.GroupPanel.ForeColor = System.Drawing.Color.White
        Me.GridView1.Appearance.GroupPanel.Options.UseBackColor = True
        Me.GridView1.Appearance.GroupPanel.Options.UseForeColor = True
        Me.GridView1.Appearance.GroupRow.BackColor = System.Drawing.Color.FromArgb(CType(CType(193, Byte), Integer), CType(CType(216, Byte), Integer), CType(CType(247, Byte), Integer))
        Me.GridView1.Appearance.GroupRow.BorderColor = System.Drawing.Color.FromArgb(CType(CType(193, Byte), Integer), CType(CType(216, Byte), Integer), CType(CType(247, Byte), Integer))
        Me.GridView1.Appearance.GroupRow.Font = New System.Drawing.Font("Tahoma", 8.0!, System.Drawing.FontStyle.Bold)
        Me.GridView1.Appearance.GroupRow.ForeColor = System.Drawing.Color.Navy
        Me.GridView1.Appearance.GroupRow.Options.UseBackColor = True
        Me.GridView1.Appearance.GroupRow.Options.UseBorderColor = True
        Me.GridView1.Appearance.GroupRow.Options.UseFont = True
        Me.GridView1.Appearance.GroupRow.Options.UseForeColor = True
        Me.GridView1.Appearance.HeaderPanel.BackColor = System.Drawing.Color.FromArgb(CType(CType(221, Byte), Integer), CType(CType(236, Byte), Integer), CType(CType(254, Byte), Integer))
        Me.GridView1.Appearance.HeaderPanel.BackColor2 = System.Drawing.Color.FromArgb(CType(CType(132, Byte), Integer), CType(CType(171, Byte), Integer), CType(CType(228, Byte), Integer))
        Me.GridView1.Appearance.HeaderPanel.BorderColor = System.Drawing.Color.FromArgb(CType(CType(221, Byte), Integer), CType(CType(236, Byte), Integer), CType(CType(254, Byte), Integer))
        Me.GridView1.Appearance.HeaderPanel.Font = New System.Drawing.Font("Arial", 8.25!)
        Me.GridView1.Appearance.HeaderPanel.ForeColor = System.Drawing.Color.Navy
        Me.GridView1.Appearance.HeaderPanel.GradientMode = System.Drawing.Drawing2D.LinearGradientMode.Vertical
        Me.GridView1.Appearance.HeaderPanel.Options.UseBackColor = True
        Me.GridView1.Appearance.HeaderPanel.Options.UseBorderColor = True
        Me.GridView1.Appearance.HeaderPanel.Options.UseFont = True
        Me.GridView1.Appearance.HeaderPanel.Options.UseForeColor = True
        Me.GridView1.Appearance.HideSelectionRow.BackColor = System.Drawing.Color.FromArgb(CType(CType(106, Byte), Integer), CType(CType(153, Byte), Integer), CType(CType(228, Byte), Integer))
        Me.GridView1.Appearance.HideSelectionRow.ForeColor = System.Drawing.Color.FromArgb(CType(CType(208, Byte), Integer), CType(CType(224, Byte), Integer), CType(CType(251, Byte), Integer))
        Me.GridView1.Appearance.HideSelectionRow.Options.UseBackColor = True
        Me.GridView1.Appearance.HideSelectionRow.Options.UseForeColor = True
        Me.GridView1.Appearance.HorzLine.BackColor = System.Drawing.Color.FromArgb(CType(CType(99, Byte), Integer), CType(CType(127, Byte), Integer), CType(CType(196, Byte), Integer))
        Me.GridView1.Appearance.HorzLine.Options.UseBackColor = True
        Me.GridView1.Appearance.OddRow.BackColor = System.Drawing.Color.White
        Me.GridView1.Appearance.OddRow.Font = New System.Drawing.Font("Arial", 9.0!, System.Drawing.FontStyle.Bold)
        Me.GridView1.Appearance.OddRow.ForeColor = System.Drawing.Color.Navy
        Me.GridView1.Appearance.OddRow.Options.UseBackColor = True
        Me.GridView1.Appearance.OddRow.Options.UseFont = True
        Me.GridView1.Appearance.OddRow.Options.UseForeColor = True
        Me.GridView1.Appearance.Preview.BackColor = System.Drawing.Color.FromArgb(CType(CType(249, Byte), Integer), CType(CType(252, Byte), Integer), CType(CType(255, Byte), Integer))
        Me.GridView1.Appearance.Preview.ForeColor = System.Drawing.Color.FromArgb(CType(CType(88, Byte), Integer), CType(CType(129, Byte), Integer), CType(CType(185, Byte), Integer))
        Me.GridView1.Appearance.Preview.Options.UseBackColor = True
        Me.GridView1.Appearance.Preview.Options.UseForeColor = True
        Me.GridView1.Appearance.Row.BackColor = System.Drawing.Color.White
        Me.GridView1.Appearance.Row.Font = New System.Drawing.Font("Arial", 9.0!, System.Drawing.FontStyle.Bold)
        Me.GridView1.Appearance.Row.ForeColor = System.Drawing.Color.Navy
        Me.GridView1.Appearance.Row.Options.UseBackColor = True
        Me.GridView1.Appearance.Row.Options.UseFont = True
        Me.GridView1.Appearance.Row.Options.UseForeColor = True
        Me.GridView1.Appearance.RowSeparator.BackColor = System.Drawing.Color.White
        Me.GridView1.Appearance.RowSeparator.Options.UseBackColor = True
        Me.GridView1.Appearance.SelectedRow.BackColor = System.Drawing.Color.FromArgb(CType(CType(69, Byte), Integer), CType(CType(126, Byte), Integer), CType(CType(217, Byte), Integer))
        Me.GridView1.Appearance.SelectedRow.Font = New System.Drawing.Font("Arial", 9.0!, System.Drawing.FontStyle.Bold)
        Me.GridView1.Appearance.SelectedRow.ForeColor = System.Drawing.Color.White
        Me.GridView1.Appearance.SelectedRow.Options.UseBackColor = True
        Me.GridView1.Appearance.SelectedRow.Options.UseFont = True
        Me.GridView1.Appearance.SelectedRow.Options.UseForeColor = True
        Me.GridView1.Appearance.VertLine.BackColor = System.Drawing.Color.FromArgb(CType(CType(99, Byte), Integer), CType(CType(127, Byte), Integer), CType(CType(196, Byte), Integer))
        Me.GridView1.Appearance.VertLine.Options.UseBackColor = True
        Me.GridView1.BorderStyle = DevExpress.XtraEditors.Controls.BorderStyles.Simple
        Me.GridView1.Columns.AddRange(New DevExpress.XtraGrid.Columns.GridColumn() {Me.ColunaDataCaixa, Me.ColunaNFechamento, Me.ColunaNCaixa, Me.ColunaLoja, Me.ColArquivo, Me.ColPeriodo})
        Me.GridView1.CustomizationFormBounds = New System.Drawing.Rectangle(806, 491, 208, 154)
        Me.GridView1.GridControl = Me.GridControl2
        Me.GridView1.GroupCount = 1
        Me.GridView1.GroupFooterShowMode = DevExpress.XtraGrid.Views.Grid.GroupFooterShowMode.Hidden
        Me.GridView1.GroupPanelText = "Clique na coluna, arraste e solte aqui pra agrupar."
        Me.GridView1.GroupRowHeight = 0
        Me.GridView1.Name = "GridView1"
        Me.GridView1.OptionsMenu.EnableGroupPanelMenu = False
        Me.GridView1.OptionsNavigation.EnterMoveNextColumn = True
        Me.GridView1.OptionsNavigation.UseTabKey = False
        Me.GridView1.OptionsPrint.PrintDetails = True
        Me.GridView1.OptionsPrint.PrintFilterInfo = True
        Me.GridView1.OptionsPrint.PrintPreview = True
        Me.GridView1.OptionsView.EnableAppearanceEvenRow = True
        Me.GridView1.OptionsView.EnableAppearanceOddRow = True
        Me.GridView1.OptionsView.ShowAutoFilterRow = True
        Me.GridView1.OptionsView.ShowHorizontalLines = DevExpress.Utils.DefaultBoolean.[False]
        Me.GridView1.OptionsView.ShowIndicator = False
        Me.GridView1.PaintStyleName = "MixedXP"
        Me.GridView1.SortInfo.AddRange(New DevExpress.XtraGrid.Columns.GridColumnSortInfo() {New DevExpress.XtraGrid.Columns.GridColumnSortInfo(Me.ColunaLoja, DevExpress.Data.ColumnSortOrder.Ascending), New DevExpress.XtraGrid.Columns.GridColumnSortInfo(Me.ColunaDataCaixa, DevExpress.Data.ColumnSortOrder.Descending)})
        '
        'ColunaDataCaixa
        '
        Me.ColunaDataCaixa.AppearanceCell.Font = New System.Drawing.Font("Arial", 8.25!)
        Me.ColunaDataCaixa.AppearanceCell.ForeColor = System.Drawing.Color.Navy
        Me.ColunaDataCaixa.AppearanceCell.Options.UseFont = True
        Me.ColunaDataCaixa.AppearanceCell.Options.UseForeColor = True
        Me.ColunaDataCaixa.AppearanceCell.Options.UseTextOptions = True
        Me.ColunaDataCaixa.AppearanceCell.TextOptions.HAlignment = DevExpress.Utils.HorzAlignment.Near
        Me.ColunaDataCaixa.AppearanceHeader.Options.UseTextOptions = True
        Me.ColunaDataCaixa.AppearanceHeader.TextOptions.HAlignment = DevExpress.Utils.HorzAlignment.Near
        Me.ColunaDataCaixa.Caption = "Data de Caixa"
        Me.ColunaDataCaixa.DisplayFormat.FormatString = "d"
        Me.ColunaDataCaixa.DisplayFormat.FormatType = DevExpress.Utils.FormatType.DateTime
        Me.ColunaDataCaixa.FieldName = "Data Caixa"
        Me.ColunaDataCaixa.Name = "ColunaDataCaixa"
        Me.ColunaDataCaixa.OptionsColumn.AllowEdit = False
        Me.ColunaDataCaixa.OptionsColumn.AllowFocus = False
        Me.ColunaDataCaixa.OptionsColumn.AllowSort = DevExpress.Utils.DefaultBoolean.[True]
        Me.ColunaDataCaixa.OptionsColumn.ReadOnly = True
        Me.ColunaDataCaixa.OptionsFilter.AutoFilterCondition = DevExpress.XtraGrid.Columns.AutoFilterCondition.Equals
        Me.ColunaDataCaixa.Visible = True
        Me.ColunaDataCaixa.VisibleIndex = 0
        Me.ColunaDataCaixa.Width = 146
        '
        'ColunaNFechamento
        '
        Me.ColunaNFechamento.AppearanceCell.Font = New System.Drawing.Font("Arial", 8.25!)
        Me.ColunaNFechamento.AppearanceCell.ForeColor = System.Drawing.Color.Navy
        Me.ColunaNFechamento.AppearanceCell.Options.UseFont = True
        Me.ColunaNFechamento.AppearanceCell.Options.UseForeColor = True
        Me.ColunaNFechamento.AppearanceCell.Options.UseTextOptions = True
        Me.ColunaNFechamento.AppearanceCell.TextOptions.HAlignment = DevExpress.Utils.HorzAlignment.Far
        Me.ColunaNFechamento.AppearanceHeader.Options.UseTextOptions = True
        Me.ColunaNFechamento.AppearanceHeader.TextOptions.HAlignment = DevExpress.Utils.HorzAlignment.Near
        Me.ColunaNFechamento.Caption = "Nº Fechamento"
        Me.ColunaNFechamento.FieldName = "Nº Fechamento"
        Me.ColunaNFechamento.Name = "ColunaNFechamento"
        Me.ColunaNFechamento.OptionsColumn.AllowEdit = False
        Me.ColunaNFechamento.OptionsColumn.AllowFocus = False
        Me.ColunaNFechamento.OptionsColumn.AllowSort = DevExpress.Utils.DefaultBoolean.[True]
        Me.ColunaNFechamento.OptionsColumn.ReadOnly = True
        Me.ColunaNFechamento.OptionsFilter.AutoFilterCondition = DevExpress.XtraGrid.Columns.AutoFilterCondition.Equals
        Me.ColunaNFechamento.Visible = True
        Me.ColunaNFechamento.VisibleIndex = 1
        Me.ColunaNFechamento.Width = 134
        '
        'ColunaNCaixa
        '
        Me.ColunaNCaixa.AppearanceCell.Font = New System.Drawing.Font("Arial", 8.25!)
        Me.ColunaNCaixa.AppearanceCell.ForeColor = System.Drawing.Color.Navy
        Me.ColunaNCaixa.AppearanceCell.Options.UseFont = True
        Me.ColunaNCaixa.AppearanceCell.Options.UseForeColor = True
        Me.ColunaNCaixa.AppearanceCell.Options.UseTextOptions = True
        Me.ColunaNCaixa.AppearanceCell.TextOptions.HAlignment = DevExpress.Utils.HorzAlignment.Far
        Me.ColunaNCaixa.AppearanceHeader.Options.UseTextOptions = True
        Me.ColunaNCaixa.AppearanceHeader.TextOptions.HAlignment = DevExpress.Utils.HorzAlignment.Near
        Me.ColunaNCaixa.Caption = "Nº Caixa"
        Me.ColunaNCaixa.ColumnEdit = Me.RepositoryItemCalcEdit1
        Me.ColunaNCaixa.FieldName = "Nº Caixa"
        Me.ColunaNCaixa.Name = "ColunaNCaixa"
        Me.ColunaNCaixa.OptionsColumn.AllowEdit = False
        Me.ColunaNCaixa.OptionsColumn.AllowFocus = False
        Me.ColunaNCaixa.OptionsColumn.AllowSort = DevExpress.Utils.DefaultBoolean.[True]
        Me.ColunaNCaixa.OptionsColumn.ReadOnly = True
        Me.ColunaNCaixa.OptionsFilter.AutoFilterCondition = DevExpress.XtraGrid.Columns.AutoFilterCondition.Equals
        Me.ColunaNCaixa.Visible = True
        Me.ColunaNCaixa.VisibleIndex = 3
        Me.ColunaNCaixa.Width = 135
        '
        'RepositoryItemCalcEdit1
        '
        Me.RepositoryItemCalcEdit1.AutoHeight = False
        Me.RepositoryItemCalcEdit1.Buttons.AddRange(New DevExpress.XtraEditors.Controls.EditorButton() {New DevExpress.XtraEditors.Controls.EditorButton(DevExpress.XtraEditors.Controls.ButtonPredefines.Combo)})
        Me.RepositoryItemCalcEdit1.Name = "RepositoryItemCalcEdit1"
        '
        'ColunaLoja
        '
        Me.ColunaLoja.AppearanceCell.Font = New System.Drawing.Font("Arial", 8.25!)
        Me.ColunaLoja.AppearanceCell.ForeColor = System.Drawing.Color.Navy
        Me.ColunaLoja.AppearanceCell.Options.UseFont = True
        Me.ColunaLoja.AppearanceCell.Options.UseForeColor = True
        Me.ColunaLoja.AppearanceCell.Options.UseTextOptions = True
        Me.ColunaLoja.AppearanceCell.TextOptions.HAlignment = DevExpress.Utils.HorzAlignment.Near
        Me.ColunaLoja.AppearanceHeader.Options.UseTextOptions = True
        Me.ColunaLoja.AppearanceHeader.TextOptions.HAlignment = DevExpress.Utils.HorzAlignment.Near
        Me.ColunaLoja.Caption = "Loja"
        Me.ColunaLoja.ColumnEdit = Me.RepositoryItemCalcEdit1
        Me.ColunaLoja.FieldName = "Loja"
        Me.ColunaLoja.Name = "ColunaLoja"
        Me.ColunaLoja.OptionsColumn.AllowEdit = False
        Me.ColunaLoja.OptionsColumn.AllowFocus = False
        Me.ColunaLoja.OptionsColumn.AllowSort = DevExpress.Utils.DefaultBoolean.[True]
        Me.ColunaLoja.OptionsColumn.ReadOnly = True
        Me.ColunaLoja.OptionsFilter.AllowAutoFilter = False
        Me.ColunaLoja.OptionsFilter.AllowFilter = False
        Me.ColunaLoja.Width = 103
        '
        'ColArquivo
        '
        Me.ColArquivo.AppearanceCell.Font = New System.Drawing.Font("Arial", 8.25!)
        Me.ColArquivo.AppearanceCell.ForeColor = System.Drawing.Color.Navy
        Me.ColArquivo.AppearanceCell.Options.UseFont = True
        Me.ColArquivo.AppearanceCell.Options.UseForeColor = True
        Me.ColArquivo.AppearanceHeader.Options.UseTextOptions = True
        Me.ColArquivo.AppearanceHeader.TextOptions.HAlignment = DevExpress.Utils.HorzAlignment.Near
        Me.ColArquivo.Caption = "Arquivo"
        Me.ColArquivo.FieldName = "Arquivo"
        Me.ColArquivo.Name = "ColArquivo"
        Me.ColArquivo.OptionsColumn.AllowEdit = False
        Me.ColArquivo.OptionsColumn.AllowFocus = False
        Me.ColArquivo.OptionsColumn.AllowSort = DevExpress.Utils.DefaultBoolean.[True]
        Me.ColArquivo.OptionsColumn.ReadOnly = True
        Me.ColArquivo.OptionsFilter.AllowAutoFilter = False
        '
        'ColPeriodo
        '
        Me.ColPeriodo.AppearanceCell.Font = New System.Drawing.Font("Arial", 8.25!)
        Me.ColPeriodo.AppearanceCell.Options.UseFont = True
        Me.ColPeriodo.AppearanceCell.Options.UseTextOptions = True
        Me.ColPeriodo.AppearanceCell.TextOptions.HAlignment = DevExpress.Utils.HorzAlignment.Far
        Me.ColPeriodo.AppearanceHeader.Options.UseTextOptions = True
        Me.ColPeriodo.AppearanceHeader.TextOptions.HAlignment = DevExpress.Utils.HorzAlignment.Near
        Me.ColPeriodo.Caption = "Periodo"
        Me.ColPeriodo.FieldName = "Período"
        Me.ColPeriodo.Name = "ColPeriodo"
        Me.ColPeriodo.OptionsColumn.AllowEdit = False
        Me.ColPeriodo.OptionsColumn.AllowFocus = False
        Me.ColPeriodo.OptionsColumn.AllowSort = DevExpress.Utils.DefaultBoolean.[True]
        Me.ColPeriodo.OptionsColumn.ReadOnly = True
        Me.ColPeriodo.OptionsFilter.AutoFilterCondition = DevExpress.XtraGrid.Columns.AutoFilterCondition.Equals
        Me.ColPeriodo.Visible = True
        Me.ColPeriodo.VisibleIndex = 2
        Me.ColPeriodo.Width = 135
        '
        'RepositoryItemLookUpEdit2
        '
        Me.RepositoryItemLookUpEdit2.AllowNullInput = DevExpress.Utils.DefaultBoolean.[True]
        Me.RepositoryItemLookUpEdit2.Appearance.Font = New System.Drawing.Font("Arial", 12.0!, System.Drawing.FontStyle.Bold, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.RepositoryItemLookUpEdit2.Appearance.ForeColor = System.Drawing.Color.Navy
        Me.RepositoryItemLookUpEdit2.Appearance.Options.UseFont = True
        Me.RepositoryItemLookUpEdit2.Appearance.Options.UseForeColor = True
        Me.RepositoryItemLookUpEdit2.AppearanceDropDown.Font = New System.Drawing.Font("Arial", 10.0!, System.Drawing.FontStyle.Bold, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.RepositoryItemLookUpEdit2.AppearanceDropDown.ForeColor = System.Drawing.Color.Navy
        Me.RepositoryItemLookUpEdit2.AppearanceDropDown.Options.UseFont = True
        Me.RepositoryItemLookUpEdit2.AppearanceDropDown.Options.UseForeColor = True
        Me.RepositoryItemLookUpEdit2.AppearanceDropDownHeader.Font = New System.Drawing.Font("Arial", 8.0!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.RepositoryItemLookUpEdit2.AppearanceDropDownHeader.ForeColor = System.Drawing.Color.Navy
        Me.RepositoryItemLookUpEdit2.AppearanceDropDownHeader.Options.UseFont = True
        Me.RepositoryItemLookUpEdit2.AppearanceDropDownHeader.Options.UseForeColor = True
        Me.RepositoryItemLookUpEdit2.AppearanceFocused.Font = New System.Drawing.Font("Arial", 12.0!, System.Drawing.FontStyle.Bold, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.RepositoryItemLookUpEdit2.AppearanceFocused.ForeColor = System.Drawing.Color.Navy
        Me.RepositoryItemLookUpEdit2.AppearanceFocused.Options.UseFont = True
        Me.RepositoryItemLookUpEdit2.AppearanceFocused.Options.UseForeColor = True
        Me.RepositoryItemLookUpEdit2.AutoHeight = False
        Me.RepositoryItemLookUpEdit2.Buttons.AddRange(New DevExpress.XtraEditors.Controls.EditorButton() {New DevExpress.XtraEditors.Controls.EditorButton(DevExpress.XtraEditors.Controls.ButtonPredefines.Combo)})
        Me.RepositoryItemLookUpEdit2.CaseSensitiveSearch = True
        Me.RepositoryItemLookUpEdit2.CharacterCasing = System.Windows.Forms.CharacterCasing.Upper
        Me.RepositoryItemLookUpEdit2.Columns.AddRange(New DevExpress.XtraEditors.Controls.LookUpColumnInfo() {New DevExpress.XtraEditors.Controls.LookUpColumnInfo("Código Conta", "Código", 10, DevExpress.Utils.FormatType.None, "", False, DevExpress.Utils.HorzAlignment.[Default]), New DevExpress.XtraEditors.Controls.LookUpColumnInfo("Nome Conta", "Conta", 25, DevExpress.Utils.FormatType.None, "", True, DevExpress.Utils.HorzAlignment.[Default], DevExpress.Data.ColumnSortOrder.Ascending)})
        Me.RepositoryItemLookUpEdit2.Name = "RepositoryItemLookUpEdit2"
        Me.RepositoryItemLookUpEdit2.NullText = ""
        Me.RepositoryItemLookUpEdit2.PopupBorderStyle = DevExpress.XtraEditors.Controls.PopupBorderStyles.Flat
        Me.RepositoryItemLookUpEdit2.ValidateOnEnterKey = True
        '
        'GridView4
        '
        Me.GridView4.GridControl = Me.GridControl2
        Me.GridView4.Name = "GridView4"
        '
        'GroupBox1
        '
        Me.GroupBox1.Anchor = CType(((System.Windows.Forms.AnchorStyles.Top Or System.Windows.Forms.AnchorStyles.Bottom) _
                    Or System.Windows.Forms.AnchorStyles.Left) _
                    Or System.Windows.Forms.AnchorStyles.Right, System.Windows.Forms.AnchorStyles)
        Me.GroupBox1.Location = New System.Drawing.Point(264, 327)
        Me.GroupBox1.Name = "GroupBox1"
        Me.GroupBox1.Size = New System.Drawing.Size(128, 87)
        Me.GroupBox1.TabIndex = 439
        Me.GroupBox1.TabStop = False
        '
        'Timer1
        '
        Me.Timer1.Interval = 2000
        '
        'imlMenu
        '
        Me.imlMenu.ImageStream = CType(resources.GetObject("imlMenu.ImageStream"), System.Windows.Forms.ImageListStreamer)
        Me.imlMenu.TransparentColor = System.Drawing.Color.Transparent
        Me.imlMenu.Images.SetKeyName(0, "PbMenuFim.DisabledImage.gif")
        Me.imlMenu.Images.SetKeyName(1, "PowerButtonOperacoes.Image.gif")
        '
        'dlfMenu
        '
        Me.dlfMenu.LookAndFeel.SkinName = "FcamaraMisterChefSkindefault"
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
        Me.bmrMenu.Items.AddRange(New DevExpress.XtraBars.BarItem() {Me.cboMenuOperacoes, Me.btnFim, Me.btnMenuImprimir})
        Me.bmrMenu.LargeImages = Me.imlMenu
        Me.bmrMenu.MaxItemId = 24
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
        Me.cboMenuOperacoes.LinksPersistInfo.AddRange(New DevExpress.XtraBars.LinkPersistInfo() {New DevExpress.XtraBars.LinkPersistInfo(Me.btnMenuImprimir)})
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
        'btnMenuImprimir
        '
        Me.btnMenuImprimir.Caption = "Imprimir"
        Me.btnMenuImprimir.Id = 22
        Me.btnMenuImprimir.ItemShortcut = New DevExpress.XtraBars.BarShortcut(System.Windows.Forms.Keys.F2)
        Me.btnMenuImprimir.Name = "btnMenuImprimir"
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
        Me.barDockControlTop.Size = New System.Drawing.Size(594, 37)
        '
        'barDockControlBottom
        '
        Me.barDockControlBottom.CausesValidation = False
        Me.barDockControlBottom.Dock = System.Windows.Forms.DockStyle.Bottom
        Me.barDockControlBottom.Location = New System.Drawing.Point(0, 384)
        Me.barDockControlBottom.Size = New System.Drawing.Size(594, 0)
        '
        'barDockControlLeft
        '
        Me.barDockControlLeft.CausesValidation = False
        Me.barDockControlLeft.Dock = System.Windows.Forms.DockStyle.Left
        Me.barDockControlLeft.Location = New System.Drawing.Point(0, 37)
        Me.barDockControlLeft.Size = New System.Drawing.Size(0, 347)
        '
        'barDockControlRight
        '
        Me.barDockControlRight.CausesValidation = False
        Me.barDockControlRight.Dock = System.Windows.Forms.DockStyle.Right
        Me.barDockControlRight.Location = New System.Drawing.Point(594, 37)
        Me.barDockControlRight.Size = New System.Drawing.Size(0, 347)
        '
        'LabelControl1
        '
        Me.LabelControl1.Appearance.BackColor = System.Drawing.Color.FromArgb(CType(CType(203, Byte), Integer), CType(CType(225, Byte), Integer), CType(CType(252, Byte), Integer))
        Me.LabelControl1.Appearance.BackColor2 = System.Drawing.Color.FromArgb(CType(CType(125, Byte), Integer), CType(CType(165, Byte), Integer), CType(CType(224, Byte), Integer))
        Me.LabelControl1.Appearance.ForeColor = System.Drawing.Color.Navy
        Me.LabelControl1.Appearance.GradientMode = System.Drawing.Drawing2D.LinearGradientMode.Vertical
        Me.LabelControl1.AutoSizeMode = DevExpress.XtraEditors.LabelAutoSizeMode.None
        Me.LabelControl1.Location = New System.Drawing.Point(-2, 364)
        Me.LabelControl1.Name = "LabelControl1"
        Me.LabelControl1.Size = New System.Drawing.Size(606, 22)
        Me.LabelControl1.TabIndex = 459
        Me.LabelControl1.Text = "  F2 - Imprime"
        '
        'Frm_Reimpressao_Caixas
        '
        Me.AutoScaleBaseSize = New System.Drawing.Size(5, 13)
        Me.BackColor = System.Drawing.Color.FromArgb(CType(CType(166, Byte), Integer), CType(CType(198, Byte), Integer), CType(CType(239, Byte), Integer))
        Me.ClientSize = New System.Drawing.Size(594, 384)
        Me.ControlBox = False
        Me.Controls.Add(Me.LabelControl1)
        Me.Controls.Add(Me.PanelControl1)
        Me.Controls.Add(Me.GroupBox1)
        Me.Controls.Add(Me.barDockControlLeft)
        Me.Controls.Add(Me.barDockControlRight)
        Me.Controls.Add(Me.barDockControlBottom)
        Me.Controls.Add(Me.barDockControlTop)
        Me.FormBorderStyle = System.Windows.Forms.FormBorderStyle.FixedSingle
        Me.KeyPreview = True
        Me.MaximizeBox = False
        Me.MinimizeBox = False
        Me.Name = "Frm_Reimpressao_Caixas"
        Me.ShowInTaskbar = False
        Me.StartPosition = System.Windows.Forms.FormStartPosition.CenterScreen
        Me.Text = ":: Reimpressao de Fechamento de Caixa ::"
        CType(Me.PanelControl1, System.ComponentModel.ISupportInitialize).EndInit()
        Me.PanelControl1.ResumeLayout(False)
        CType(Me.progressBarControl3.Properties, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.GridControl2, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.GridView1, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.RepositoryItemCalcEdit1, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.RepositoryItemLookUpEdit2, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.GridView4, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.bmrMenu, System.ComponentModel.ISupportInitialize).EndInit()
        Me.ResumeLayout(False)

    End Sub

End Class
