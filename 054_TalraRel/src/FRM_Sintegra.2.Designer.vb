Imports DevExpress.XtraBars
Imports Stimulsoft.Controls
Imports Controles

Partial Class FRM_Sintegra
    Inherits DevExpress.XtraEditors.XtraForm

    'NOTE: The following procedure is required by the Windows Form Designer
    'It can be modified using the Windows Form Designer.  
    'Do not modify it using the code editor.
    <System.Diagnostics.DebuggerStepThrough()> _
    Private Sub InitializeComponent()
        Me.components = New System.ComponentModel.Container()
        Dim resources As System.ComponentModel.ComponentResourceManager = New System.ComponentModel.ComponentResourceManager(GetType(FRM_Sintegra))
        Me.PanelControl1 = New DevExpress.XtraEditors.PanelControl()
        Me.gbTexto = New System.Windows.Forms.GroupBox()
        Me.pbControle = New DevExpress.XtraEditors.ProgressBarControl()
        Me.rTxtSintegra = New System.Windows.Forms.RichTextBox()
        Me.StiOutlookBarInfosProdutos = New Stimulsoft.Controls.StiOutlookBar()
        Me.OtkPanelLoja = New Stimulsoft.Controls.StiOutlookPanel()
        Me.gdControl = New DevExpress.XtraGrid.GridControl()
        Me.GridView5 = New DevExpress.XtraGrid.Views.Grid.GridView()
        Me.ColMarcar = New DevExpress.XtraGrid.Columns.GridColumn()
        Me.ColCodigo = New DevExpress.XtraGrid.Columns.GridColumn()
        Me.ColLoja = New DevExpress.XtraGrid.Columns.GridColumn()
        Me.ColCidade = New DevExpress.XtraGrid.Columns.GridColumn()
        Me.ColEstado = New DevExpress.XtraGrid.Columns.GridColumn()
        Me.ColCNPJ = New DevExpress.XtraGrid.Columns.GridColumn()
        Me.ColIE = New DevExpress.XtraGrid.Columns.GridColumn()
        Me.ColFax = New DevExpress.XtraGrid.Columns.GridColumn()
        Me.ColTelefone = New DevExpress.XtraGrid.Columns.GridColumn()
        Me.ColCEP = New DevExpress.XtraGrid.Columns.GridColumn()
        Me.ColRazaoSocial = New DevExpress.XtraGrid.Columns.GridColumn()
        Me.ColEndereco = New DevExpress.XtraGrid.Columns.GridColumn()
        Me.ColNumero = New DevExpress.XtraGrid.Columns.GridColumn()
        Me.ColComplemento = New DevExpress.XtraGrid.Columns.GridColumn()
        Me.ColBairro = New DevExpress.XtraGrid.Columns.GridColumn()
        Me.RepositoryItemImageComboBox3 = New DevExpress.XtraEditors.Repository.RepositoryItemImageComboBox()
        Me.GridView6 = New DevExpress.XtraGrid.Views.Grid.GridView()
        Me.OtkPanelPeriodo = New Stimulsoft.Controls.StiOutlookPanel()
        Me.grpRegistro74Inventario = New System.Windows.Forms.GroupBox()
        Me.txtMesInventario = New System.Windows.Forms.NumericUpDown()
        Me.Label6 = New System.Windows.Forms.Label()
        Me.txtAnoInventario = New System.Windows.Forms.NumericUpDown()
        Me.Label7 = New System.Windows.Forms.Label()
        Me.GroupBox2 = New System.Windows.Forms.GroupBox()
        Me.txtContato = New Controles.TextoNumerico()
        Me.Label5 = New System.Windows.Forms.Label()
        Me.txtConvenio = New Controles.TextoNumerico()
        Me.txtFinalidade = New Controles.TextoNumerico()
        Me.lblNoLoja = New System.Windows.Forms.Label()
        Me.txtNaturezaOP = New Controles.TextoNumerico()
        Me.Label4 = New System.Windows.Forms.Label()
        Me.Label3 = New System.Windows.Forms.Label()
        Me.btFiltrar = New Stimulsoft.Controls.StiButton()
        Me.txtMes = New System.Windows.Forms.NumericUpDown()
        Me.Label2 = New System.Windows.Forms.Label()
        Me.txtAno = New System.Windows.Forms.NumericUpDown()
        Me.GroupBox1 = New System.Windows.Forms.GroupBox()
        Me.chkReg88EAN = New DevExpress.XtraEditors.CheckEdit()
        Me.chkReg54S = New DevExpress.XtraEditors.CheckEdit()
        Me.chkReg61 = New DevExpress.XtraEditors.CheckEdit()
        Me.chkReg61R = New DevExpress.XtraEditors.CheckEdit()
        Me.chkReg88 = New DevExpress.XtraEditors.CheckEdit()
        Me.chkReg75 = New DevExpress.XtraEditors.CheckEdit()
        Me.chkReg74 = New DevExpress.XtraEditors.CheckEdit()
        Me.chkReg70 = New DevExpress.XtraEditors.CheckEdit()
        Me.chkReg55 = New DevExpress.XtraEditors.CheckEdit()
        Me.chkReg51 = New DevExpress.XtraEditors.CheckEdit()
        Me.chkReg53 = New DevExpress.XtraEditors.CheckEdit()
        Me.chkReg54 = New DevExpress.XtraEditors.CheckEdit()
        Me.chkReg50 = New DevExpress.XtraEditors.CheckEdit()
        Me.chkReg50S = New DevExpress.XtraEditors.CheckEdit()
        Me.chkReg60I = New DevExpress.XtraEditors.CheckEdit()
        Me.chkReg60D = New DevExpress.XtraEditors.CheckEdit()
        Me.chkReg60R = New DevExpress.XtraEditors.CheckEdit()
        Me.chkReg60A = New DevExpress.XtraEditors.CheckEdit()
        Me.chkReg60M = New DevExpress.XtraEditors.CheckEdit()
        Me.Label1 = New System.Windows.Forms.Label()
        Me.lblAguarde = New DevExpress.XtraEditors.LabelControl()
        Me.imlMenu = New System.Windows.Forms.ImageList(Me.components)
        Me.dlfMenu = New DevExpress.LookAndFeel.DefaultLookAndFeel(Me.components)
        Me.bmrMenu = New DevExpress.XtraBars.BarManager(Me.components)
        Me.barMenu = New DevExpress.XtraBars.Bar()
        Me.btnMenuOperacoes = New DevExpress.XtraBars.BarSubItem()
        Me.btnMenuGeraTxtSintegra = New DevExpress.XtraBars.BarButtonItem()
        Me.btnMenuMarcarLojas = New DevExpress.XtraBars.BarButtonItem()
        Me.btnMenuDesmarcarLoja = New DevExpress.XtraBars.BarButtonItem()
        Me.btnFim = New DevExpress.XtraBars.BarButtonItem()
        Me.BarDockControl1 = New DevExpress.XtraBars.BarDockControl()
        Me.BarDockControl2 = New DevExpress.XtraBars.BarDockControl()
        Me.BarDockControl3 = New DevExpress.XtraBars.BarDockControl()
        Me.BarDockControl4 = New DevExpress.XtraBars.BarDockControl()
        Me.BarSubItem1 = New DevExpress.XtraBars.BarSubItem()
        Me.RepositoryItemImageEdit1 = New DevExpress.XtraEditors.Repository.RepositoryItemImageEdit()
        Me.RepositoryItemTextEdit3 = New DevExpress.XtraEditors.Repository.RepositoryItemTextEdit()
        Me.lblRodape = New DevExpress.XtraEditors.LabelControl()
        CType(Me.PanelControl1, System.ComponentModel.ISupportInitialize).BeginInit()
        Me.PanelControl1.SuspendLayout()
        Me.gbTexto.SuspendLayout()
        CType(Me.pbControle.Properties, System.ComponentModel.ISupportInitialize).BeginInit()
        Me.StiOutlookBarInfosProdutos.SuspendLayout()
        Me.OtkPanelLoja.SuspendLayout()
        CType(Me.gdControl, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.GridView5, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.RepositoryItemImageComboBox3, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.GridView6, System.ComponentModel.ISupportInitialize).BeginInit()
        Me.OtkPanelPeriodo.SuspendLayout()
        Me.grpRegistro74Inventario.SuspendLayout()
        CType(Me.txtMesInventario, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.txtAnoInventario, System.ComponentModel.ISupportInitialize).BeginInit()
        Me.GroupBox2.SuspendLayout()
        CType(Me.txtMes, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.txtAno, System.ComponentModel.ISupportInitialize).BeginInit()
        Me.GroupBox1.SuspendLayout()
        CType(Me.chkReg88EAN.Properties, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.chkReg54S.Properties, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.chkReg61.Properties, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.chkReg61R.Properties, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.chkReg88.Properties, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.chkReg75.Properties, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.chkReg74.Properties, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.chkReg70.Properties, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.chkReg55.Properties, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.chkReg51.Properties, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.chkReg53.Properties, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.chkReg54.Properties, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.chkReg50.Properties, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.chkReg50S.Properties, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.chkReg60I.Properties, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.chkReg60D.Properties, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.chkReg60R.Properties, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.chkReg60A.Properties, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.chkReg60M.Properties, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.bmrMenu, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.RepositoryItemImageEdit1, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.RepositoryItemTextEdit3, System.ComponentModel.ISupportInitialize).BeginInit()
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
        Me.PanelControl1.Controls.Add(Me.gbTexto)
        Me.PanelControl1.Controls.Add(Me.rTxtSintegra)
        Me.PanelControl1.Location = New System.Drawing.Point(7, 39)
        Me.PanelControl1.Name = "PanelControl1"
        Me.PanelControl1.Size = New System.Drawing.Size(721, 636)
        Me.PanelControl1.TabIndex = 1
        Me.PanelControl1.TabStop = True
        '
        'gbTexto
        '
        Me.gbTexto.Anchor = CType(((System.Windows.Forms.AnchorStyles.Bottom Or System.Windows.Forms.AnchorStyles.Left) _
                    Or System.Windows.Forms.AnchorStyles.Right), System.Windows.Forms.AnchorStyles)
        Me.gbTexto.Controls.Add(Me.pbControle)
        Me.gbTexto.ForeColor = System.Drawing.Color.RoyalBlue
        Me.gbTexto.Location = New System.Drawing.Point(9, 572)
        Me.gbTexto.Name = "gbTexto"
        Me.gbTexto.Size = New System.Drawing.Size(704, 56)
        Me.gbTexto.TabIndex = 453
        Me.gbTexto.TabStop = False
        Me.gbTexto.Text = " Texto"
        '
        'pbControle
        '
        Me.pbControle.Anchor = CType(((System.Windows.Forms.AnchorStyles.Bottom Or System.Windows.Forms.AnchorStyles.Left) _
                    Or System.Windows.Forms.AnchorStyles.Right), System.Windows.Forms.AnchorStyles)
        Me.pbControle.Location = New System.Drawing.Point(8, 16)
        Me.pbControle.Name = "pbControle"
        Me.pbControle.Properties.AccessibleName = "custom"
        Me.pbControle.Properties.Appearance.BackColor = System.Drawing.Color.FromArgb(CType(CType(172, Byte), Integer), CType(CType(204, Byte), Integer), CType(CType(247, Byte), Integer))
        Me.pbControle.Properties.BorderStyle = DevExpress.XtraEditors.Controls.BorderStyles.HotFlat
        Me.pbControle.Properties.EndColor = System.Drawing.Color.MidnightBlue
        Me.pbControle.Properties.LookAndFeel.UseDefaultLookAndFeel = False
        Me.pbControle.Properties.ProgressViewStyle = DevExpress.XtraEditors.Controls.ProgressViewStyle.Broken
        Me.pbControle.Properties.StartColor = System.Drawing.Color.CornflowerBlue
        Me.pbControle.Size = New System.Drawing.Size(688, 32)
        Me.pbControle.TabIndex = 452
        '
        'rTxtSintegra
        '
        Me.rTxtSintegra.Anchor = CType((((System.Windows.Forms.AnchorStyles.Top Or System.Windows.Forms.AnchorStyles.Bottom) _
                    Or System.Windows.Forms.AnchorStyles.Left) _
                    Or System.Windows.Forms.AnchorStyles.Right), System.Windows.Forms.AnchorStyles)
        Me.rTxtSintegra.BackColor = System.Drawing.Color.White
        Me.rTxtSintegra.BorderStyle = System.Windows.Forms.BorderStyle.FixedSingle
        Me.rTxtSintegra.Cursor = System.Windows.Forms.Cursors.IBeam
        Me.rTxtSintegra.Location = New System.Drawing.Point(9, 8)
        Me.rTxtSintegra.Name = "rTxtSintegra"
        Me.rTxtSintegra.ReadOnly = True
        Me.rTxtSintegra.Size = New System.Drawing.Size(703, 556)
        Me.rTxtSintegra.TabIndex = 1
        Me.rTxtSintegra.Text = "[Texto Sintegra]"
        '
        'StiOutlookBarInfosProdutos
        '
        Me.StiOutlookBarInfosProdutos.Anchor = CType(((System.Windows.Forms.AnchorStyles.Top Or System.Windows.Forms.AnchorStyles.Bottom) _
                    Or System.Windows.Forms.AnchorStyles.Right), System.Windows.Forms.AnchorStyles)
        Me.StiOutlookBarInfosProdutos.AutoScroll = True
        Me.StiOutlookBarInfosProdutos.BackColor = System.Drawing.Color.WhiteSmoke
        Me.StiOutlookBarInfosProdutos.BorderStyle = System.Windows.Forms.BorderStyle.FixedSingle
        Me.StiOutlookBarInfosProdutos.Controls.Add(Me.OtkPanelLoja)
        Me.StiOutlookBarInfosProdutos.Controls.Add(Me.OtkPanelPeriodo)
        Me.StiOutlookBarInfosProdutos.Location = New System.Drawing.Point(737, 39)
        Me.StiOutlookBarInfosProdutos.Name = "StiOutlookBarInfosProdutos"
        Me.StiOutlookBarInfosProdutos.Size = New System.Drawing.Size(272, 636)
        Me.StiOutlookBarInfosProdutos.TabIndex = 0
        '
        'OtkPanelLoja
        '
        Me.OtkPanelLoja.Collapsed = True
        Me.OtkPanelLoja.Controls.Add(Me.gdControl)
        Me.OtkPanelLoja.Dock = System.Windows.Forms.DockStyle.Top
        Me.OtkPanelLoja.Location = New System.Drawing.Point(0, 481)
        Me.OtkPanelLoja.Name = "OtkPanelLoja"
        Me.OtkPanelLoja.Padding = New System.Windows.Forms.Padding(2, 22, 2, 2)
        Me.OtkPanelLoja.Size = New System.Drawing.Size(253, 338)
        Me.OtkPanelLoja.TabIndex = 1
        Me.OtkPanelLoja.Text = "Lojas"
        Me.OtkPanelLoja.Visible = False
        '
        'gdControl
        '
        Me.gdControl.Anchor = CType(((System.Windows.Forms.AnchorStyles.Top Or System.Windows.Forms.AnchorStyles.Left) _
                    Or System.Windows.Forms.AnchorStyles.Right), System.Windows.Forms.AnchorStyles)
        Me.gdControl.Location = New System.Drawing.Point(9, 29)
        Me.gdControl.LookAndFeel.Style = DevExpress.LookAndFeel.LookAndFeelStyle.UltraFlat
        Me.gdControl.MainView = Me.GridView5
        Me.gdControl.Name = "gdControl"
        Me.gdControl.RepositoryItems.AddRange(New DevExpress.XtraEditors.Repository.RepositoryItem() {Me.RepositoryItemImageComboBox3})
        Me.gdControl.Size = New System.Drawing.Size(230, 299)
        Me.gdControl.TabIndex = 454
        Me.gdControl.ViewCollection.AddRange(New DevExpress.XtraGrid.Views.Base.BaseView() {Me.GridView5, Me.GridView6})
        '
        'GridView5
        '
        Me.GridView5.Appearance.ColumnFilterButton.BackColor = System.Drawing.Color.FromArgb(CType(CType(221, Byte), Integer), CType(CType(236, Byte), Integer), CType(CType(254, Byte), Integer))
        Me.GridView5.Appearance.ColumnFilterButton.BackColor2 = System.Drawing.Color.FromArgb(CType(CType(132, Byte), Integer), CType(CType(171, Byte), Integer), CType(CType(228, Byte), Integer))
        Me.GridView5.Appearance.ColumnFilterButton.BorderColor = System.Drawing.Color.FromArgb(CType(CType(221, Byte), Integer), CType(CType(236, Byte), Integer), CType(CType(254, Byte), Integer))
        Me.GridView5.Appearance.ColumnFilterButton.ForeColor = System.Drawing.Color.Black
        Me.GridView5.Appearance.ColumnFilterButton.GradientMode = System.Drawing.Drawing2D.LinearGradientMode.Vertical
        Me.GridView5.Appearance.ColumnFilterButton.Options.UseBackColor = True
        Me.GridView5.Appearance.ColumnFilterButton.Options.UseBorderColor = True
        Me.GridView5.Appearance.ColumnFilterButton.Options.UseForeColor = True
        Me.GridView5.Appearance.ColumnFilterButtonActive.BackColor = System.Drawing.Color.FromArgb(CType(CType(247, Byte), Integer), CType(CType(251, Byte), Integer), CType(CType(255, Byte), Integer))
        Me.GridView5.Appearance.ColumnFilterButtonActive.BackColor2 = System.Drawing.Color.FromArgb(CType(CType(154, Byte), Integer), CType(CType(190, Byte), Integer), CType(CType(243, Byte), Integer))
        Me.GridView5.Appearance.ColumnFilterButtonActive.BorderColor = System.Drawing.Color.FromArgb(CType(CType(247, Byte), Integer), CType(CType(251, Byte), Integer), CType(CType(255, Byte), Integer))
        Me.GridView5.Appearance.ColumnFilterButtonActive.ForeColor = System.Drawing.Color.Black
        Me.GridView5.Appearance.ColumnFilterButtonActive.GradientMode = System.Drawing.Drawing2D.LinearGradientMode.Vertical
        Me.GridView5.Appearance.ColumnFilterButtonActive.Options.UseBackColor = True
        Me.GridView5.Appearance.ColumnFilterButtonActive.Options.UseBorderColor = True
        Me.GridView5.Appearance.ColumnFilterButtonActive.Options.UseForeColor = True
        Me.GridView5.Appearance.Empty.BackColor = System.Drawing.Color.White
        Me.GridView5.Appearance.Empty.Options.UseBackColor = True
        Me.GridView5.Appearance.EvenRow.BackColor = System.Drawing.Color.FromArgb(CType(CType(231, Byte), Integer), CType(CType(242, Byte), Integer), CType(CType(254, Byte), Integer))
        Me.GridView5.Appearance.EvenRow.Font = New System.Drawing.Font("Arial", 8.25!)
        Me.GridView5.Appearance.EvenRow.ForeColor = System.Drawing.Color.Navy
        Me.GridView5.Appearance.EvenRow.Options.UseBackColor = True
        Me.GridView5.Appearance.EvenRow.Options.UseFont = True
        Me.GridView5.Appearance.EvenRow.Options.UseForeColor = True
        Me.GridView5.Appearance.FilterCloseButton.BackColor = System.Drawing.Color.FromArgb(CType(CType(221, Byte), Integer), CType(CType(236, Byte), Integer), CType(CType(254, Byte), Integer))
        Me.GridView5.Appearance.FilterCloseButton.BackColor2 = System.Drawing.Color.FromArgb(CType(CType(132, Byte), Integer), CType(CType(171, Byte), Integer), CType(CType(228, Byte), Integer))
        Me.GridView5.Appearance.FilterCloseButton.BorderColor = System.Drawing.Color.FromArgb(CType(CType(221, Byte), Integer), CType(CType(236, Byte), Integer), CType(CType(254, Byte), Integer))
        Me.GridView5.Appearance.FilterCloseButton.ForeColor = System.Drawing.Color.Black
        Me.GridView5.Appearance.FilterCloseButton.GradientMode = System.Drawing.Drawing2D.LinearGradientMode.Vertical
        Me.GridView5.Appearance.FilterCloseButton.Options.UseBackColor = True
        Me.GridView5.Appearance.FilterCloseButton.Options.UseBorderColor = True
        Me.GridView5.Appearance.FilterCloseButton.Options.UseForeColor = True
        Me.GridView5.Appearance.FilterPanel.BackColor = System.Drawing.Color.FromArgb(CType(CType(62, Byte), Integer), CType(CType(109, Byte), Integer), CType(CType(185, Byte), Integer))
        Me.GridView5.Appearance.FilterPanel.ForeColor = System.Drawing.Color.White
        Me.GridView5.Appearance.FilterPanel.Options.UseBackColor = True
        Me.GridView5.Appearance.FilterPanel.Options.UseForeColor = True
        Me.GridView5.Appearance.FixedLine.BackColor = System.Drawing.Color.FromArgb(CType(CType(59, Byte), Integer), CType(CType(97, Byte), Integer), CType(CType(156, Byte), Integer))
        Me.GridView5.Appearance.FixedLine.Options.UseBackColor = True
        Me.GridView5.Appearance.FocusedCell.BackColor = System.Drawing.Color.White
        Me.GridView5.Appearance.FocusedCell.ForeColor = System.Drawing.Color.Black
        Me.GridView5.Appearance.FocusedCell.Options.UseBackColor = True
        Me.GridView5.Appearance.FocusedCell.Options.UseForeColor = True
        Me.GridView5.Appearance.FocusedRow.BackColor = System.Drawing.Color.FromArgb(CType(CType(49, Byte), Integer), CType(CType(106, Byte), Integer), CType(CType(197, Byte), Integer))
        Me.GridView5.Appearance.FocusedRow.ForeColor = System.Drawing.Color.White
        Me.GridView5.Appearance.FocusedRow.Options.UseBackColor = True
        Me.GridView5.Appearance.FocusedRow.Options.UseForeColor = True
        Me.GridView5.Appearance.FooterPanel.BackColor = System.Drawing.Color.FromArgb(CType(CType(221, Byte), Integer), CType(CType(236, Byte), Integer), CType(CType(254, Byte), Integer))
        Me.GridView5.Appearance.FooterPanel.BackColor2 = System.Drawing.Color.FromArgb(CType(CType(132, Byte), Integer), CType(CType(171, Byte), Integer), CType(CType(228, Byte), Integer))
        Me.GridView5.Appearance.FooterPanel.BorderColor = System.Drawing.Color.FromArgb(CType(CType(221, Byte), Integer), CType(CType(236, Byte), Integer), CType(CType(254, Byte), Integer))
        Me.GridView5.Appearance.FooterPanel.ForeColor = System.Drawing.Color.Black
        Me.GridView5.Appearance.FooterPanel.GradientMode = System.Drawing.Drawing2D.LinearGradientMode.Vertical
        Me.GridView5.Appearance.FooterPanel.Options.UseBackColor = True
        Me.GridView5.Appearance.FooterPanel.Options.UseBorderColor = True
        Me.GridView5.Appearance.FooterPanel.Options.UseForeColor = True
        Me.GridView5.Appearance.GroupButton.BackColor = System.Drawing.Color.FromArgb(CType(CType(193, Byte), Integer), CType(CType(216, Byte), Integer), CType(CType(247, Byte), Integer))
        Me.GridView5.Appearance.GroupButton.BorderColor = System.Drawing.Color.FromArgb(CType(CType(193, Byte), Integer), CType(CType(216, Byte), Integer), CType(CType(247, Byte), Integer))
        Me.GridView5.Appearance.GroupButton.ForeColor = System.Drawing.Color.Black
        Me.GridView5.Appearance.GroupButton.Options.UseBackColor = True
        Me.GridView5.Appearance.GroupButton.Options.UseBorderColor = True
        Me.GridView5.Appearance.GroupButton.Options.UseForeColor = True
        Me.GridView5.Appearance.GroupFooter.BackColor = System.Drawing.Color.FromArgb(CType(CType(193, Byte), Integer), CType(CType(216, Byte), Integer), CType(CType(247, Byte), Integer))
        Me.GridView5.Appearance.GroupFooter.BorderColor = System.Drawing.Color.FromArgb(CType(CType(193, Byte), Integer), CType(CType(216, Byte), Integer), CType(CType(247, Byte), Integer))
        Me.GridView5.Appearance.GroupFooter.ForeColor = System.Drawing.Color.Black
        Me.GridView5.Appearance.GroupFooter.Options.UseBackColor = True
        Me.GridView5.Appearance.GroupFooter.Options.UseBorderColor = True
        Me.GridView5.Appearance.GroupFooter.Options.UseForeColor = True
        Me.GridView5.Appearance.GroupPanel.BackColor = System.Drawing.Color.FromArgb(CType(CType(62, Byte), Integer), CType(CType(109, Byte), Integer), CType(CType(185, Byte), Integer))
        Me.GridView5.Appearance.GroupPanel.ForeColor = System.Drawing.Color.FromArgb(CType(CType(221, Byte), Integer), CType(CType(236, Byte), Integer), CType(CType(254, Byte), Integer))
        Me.GridView5.Appearance.GroupPanel.Options.UseBackColor = True
        Me.GridView5.Appearance.GroupPanel.Options.UseForeColor = True
        Me.GridView5.Appearance.GroupRow.BackColor = System.Drawing.Color.FromArgb(CType(CType(193, Byte), Integer), CType(CType(216, Byte), Integer), CType(CType(247, Byte), Integer))
        Me.GridView5.Appearance.GroupRow.BorderColor = System.Drawing.Color.FromArgb(CType(CType(193, Byte), Integer), CType(CType(216, Byte), Integer), CType(CType(247, Byte), Integer))
        Me.GridView5.Appearance.GroupRow.Font = New System.Drawing.Font("Arial", 8.25!, System.Drawing.FontStyle.Bold, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.GridView5.Appearance.GroupRow.ForeColor = System.Drawing.Color.Navy
        Me.GridView5.Appearance.GroupRow.Options.UseBackColor = True
        Me.GridView5.Appearance.GroupRow.Options.UseBorderColor = True
        Me.GridView5.Appearance.GroupRow.Options.UseFont = True
        Me.GridView5.Appearance.GroupRow.Options.UseForeColor = True
        Me.GridView5.Appearance.HeaderPanel.BackColor = System.Drawing.Color.FromArgb(CType(CType(221, Byte), Integer), CType(CType(236, Byte), Integer), CType(CType(254, Byte), Integer))
        Me.GridView5.Appearance.HeaderPanel.BackColor2 = System.Drawing.Color.FromArgb(CType(CType(132, Byte), Integer), CType(CType(171, Byte), Integer), CType(CType(228, Byte), Integer))
        Me.GridView5.Appearance.HeaderPanel.BorderColor = System.Drawing.Color.FromArgb(CType(CType(221, Byte), Integer), CType(CType(236, Byte), Integer), CType(CType(254, Byte), Integer))
        Me.GridView5.Appearance.HeaderPanel.Font = New System.Drawing.Font("Arial", 8.25!)
        Me.GridView5.Appearance.HeaderPanel.ForeColor = System.Drawing.Color.Navy
        Me.GridView5.Appearance.HeaderPanel.GradientMode = System.Drawing.Drawing2D.LinearGradientMode.Vertical
        Me.GridView5.Appearance.HeaderPanel.Options.UseBackColor = True
        Me.GridView5.Appearance.HeaderPanel.Options.UseBorderColor = True
        Me.GridView5.Appearance.HeaderPanel.Options.UseFont = True
        Me.GridView5.Appearance.HeaderPanel.Options.UseForeColor = True
        Me.GridView5.Appearance.HideSelectionRow.BackColor = System.Drawing.Color.FromArgb(CType(CType(106, Byte), Integer), CType(CType(153, Byte), Integer), CType(CType(228, Byte), Integer))
        Me.GridView5.Appearance.HideSelectionRow.ForeColor = System.Drawing.Color.FromArgb(CType(CType(208, Byte), Integer), CType(CType(224, Byte), Integer), CType(CType(251, Byte), Integer))
        Me.GridView5.Appearance.HideSelectionRow.Options.UseBackColor = True
        Me.GridView5.Appearance.HideSelectionRow.Options.UseForeColor = True
        Me.GridView5.Appearance.HorzLine.BackColor = System.Drawing.Color.FromArgb(CType(CType(99, Byte), Integer), CType(CType(127, Byte), Integer), CType(CType(196, Byte), Integer))
        Me.GridView5.Appearance.HorzLine.Options.UseBackColor = True
        Me.GridView5.Appearance.OddRow.BackColor = System.Drawing.Color.White
        Me.GridView5.Appearance.OddRow.Font = New System.Drawing.Font("Arial", 8.25!)
        Me.GridView5.Appearance.OddRow.ForeColor = System.Drawing.Color.Navy
        Me.GridView5.Appearance.OddRow.Options.UseBackColor = True
        Me.GridView5.Appearance.OddRow.Options.UseFont = True
        Me.GridView5.Appearance.OddRow.Options.UseForeColor = True
        Me.GridView5.Appearance.Preview.BackColor = System.Drawing.Color.FromArgb(CType(CType(249, Byte), Integer), CType(CType(252, Byte), Integer), CType(CType(255, Byte), Integer))
        Me.GridView5.Appearance.Preview.ForeColor = System.Drawing.Color.FromArgb(CType(CType(88, Byte), Integer), CType(CType(129, Byte), Integer), CType(CType(185, Byte), Integer))
        Me.GridView5.Appearance.Preview.Options.UseBackColor = True
        Me.GridView5.Appearance.Preview.Options.UseForeColor = True
        Me.GridView5.Appearance.Row.BackColor = System.Drawing.Color.White
        Me.GridView5.Appearance.Row.Font = New System.Drawing.Font("Arial", 8.25!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.GridView5.Appearance.Row.ForeColor = System.Drawing.Color.Navy
        Me.GridView5.Appearance.Row.Options.UseBackColor = True
        Me.GridView5.Appearance.Row.Options.UseFont = True
        Me.GridView5.Appearance.Row.Options.UseForeColor = True
        Me.GridView5.Appearance.RowSeparator.BackColor = System.Drawing.Color.White
        Me.GridView5.Appearance.RowSeparator.Options.UseBackColor = True
        Me.GridView5.Appearance.SelectedRow.BackColor = System.Drawing.Color.FromArgb(CType(CType(69, Byte), Integer), CType(CType(126, Byte), Integer), CType(CType(217, Byte), Integer))
        Me.GridView5.Appearance.SelectedRow.ForeColor = System.Drawing.Color.White
        Me.GridView5.Appearance.SelectedRow.Options.UseBackColor = True
        Me.GridView5.Appearance.SelectedRow.Options.UseForeColor = True
        Me.GridView5.Appearance.VertLine.BackColor = System.Drawing.Color.FromArgb(CType(CType(99, Byte), Integer), CType(CType(127, Byte), Integer), CType(CType(196, Byte), Integer))
        Me.GridView5.Appearance.VertLine.Options.UseBackColor = True
        Me.GridView5.BorderStyle = DevExpress.XtraEditors.Controls.BorderStyles.Simple
        Me.GridView5.Columns.AddRange(New DevExpress.XtraGrid.Columns.GridColumn() {Me.ColMarcar, Me.ColCodigo, Me.ColLoja, Me.ColCidade, Me.ColEstado, Me.ColCNPJ, Me.ColIE, Me.ColFax, Me.ColTelefone, Me.ColCEP, Me.ColRazaoSocial, Me.ColEndereco, Me.ColNumero, Me.ColComplemento, Me.ColBairro})
        Me.GridView5.CustomizationFormBounds = New System.Drawing.Rectangle(592, 337, 208, 154)
        Me.GridView5.GridControl = Me.gdControl
        Me.GridView5.GroupCount = 2
        Me.GridView5.GroupFooterShowMode = DevExpress.XtraGrid.Views.Grid.GroupFooterShowMode.Hidden
        Me.GridView5.GroupPanelText = "Arraste a coluna para agrupar"
        Me.GridView5.GroupRowHeight = 0
        Me.GridView5.Name = "GridView5"
        Me.GridView5.OptionsBehavior.AllowIncrementalSearch = True
        Me.GridView5.OptionsMenu.EnableGroupPanelMenu = False
        Me.GridView5.OptionsNavigation.UseTabKey = False
        Me.GridView5.OptionsPrint.PrintDetails = True
        Me.GridView5.OptionsPrint.PrintFilterInfo = True
        Me.GridView5.OptionsPrint.PrintPreview = True
        Me.GridView5.OptionsView.EnableAppearanceEvenRow = True
        Me.GridView5.OptionsView.EnableAppearanceOddRow = True
        Me.GridView5.OptionsView.ShowHorizontalLines = DevExpress.Utils.DefaultBoolean.[False]
        Me.GridView5.OptionsView.ShowIndicator = False
        Me.GridView5.PaintStyleName = "Style3D"
        Me.GridView5.SortInfo.AddRange(New DevExpress.XtraGrid.Columns.GridColumnSortInfo() {New DevExpress.XtraGrid.Columns.GridColumnSortInfo(Me.ColEstado, DevExpress.Data.ColumnSortOrder.Ascending), New DevExpress.XtraGrid.Columns.GridColumnSortInfo(Me.ColCidade, DevExpress.Data.ColumnSortOrder.Ascending)})
        '
        'ColMarcar
        '
        Me.ColMarcar.AppearanceCell.ForeColor = System.Drawing.Color.Navy
        Me.ColMarcar.AppearanceCell.Options.UseForeColor = True
        Me.ColMarcar.AppearanceCell.Options.UseTextOptions = True
        Me.ColMarcar.AppearanceCell.TextOptions.HAlignment = DevExpress.Utils.HorzAlignment.Center
        Me.ColMarcar.AppearanceHeader.ForeColor = System.Drawing.Color.Navy
        Me.ColMarcar.AppearanceHeader.Options.UseForeColor = True
        Me.ColMarcar.AppearanceHeader.Options.UseTextOptions = True
        Me.ColMarcar.AppearanceHeader.TextOptions.HAlignment = DevExpress.Utils.HorzAlignment.Center
        Me.ColMarcar.Caption = "[x]"
        Me.ColMarcar.FieldName = "Marcar"
        Me.ColMarcar.Name = "ColMarcar"
        Me.ColMarcar.OptionsColumn.AllowGroup = DevExpress.Utils.DefaultBoolean.[True]
        Me.ColMarcar.OptionsColumn.AllowSort = DevExpress.Utils.DefaultBoolean.[True]
        Me.ColMarcar.Visible = True
        Me.ColMarcar.VisibleIndex = 0
        Me.ColMarcar.Width = 105
        '
        'ColCodigo
        '
        Me.ColCodigo.AppearanceCell.ForeColor = System.Drawing.Color.Navy
        Me.ColCodigo.AppearanceCell.Options.UseForeColor = True
        Me.ColCodigo.AppearanceCell.Options.UseTextOptions = True
        Me.ColCodigo.AppearanceCell.TextOptions.HAlignment = DevExpress.Utils.HorzAlignment.Near
        Me.ColCodigo.AppearanceHeader.ForeColor = System.Drawing.Color.Navy
        Me.ColCodigo.AppearanceHeader.Options.UseForeColor = True
        Me.ColCodigo.AppearanceHeader.Options.UseTextOptions = True
        Me.ColCodigo.AppearanceHeader.TextOptions.HAlignment = DevExpress.Utils.HorzAlignment.Near
        Me.ColCodigo.Caption = "Loja"
        Me.ColCodigo.FieldName = "Código Loja"
        Me.ColCodigo.Name = "ColCodigo"
        Me.ColCodigo.OptionsColumn.AllowEdit = False
        Me.ColCodigo.OptionsColumn.AllowFocus = False
        Me.ColCodigo.OptionsColumn.AllowGroup = DevExpress.Utils.DefaultBoolean.[False]
        Me.ColCodigo.OptionsColumn.AllowSort = DevExpress.Utils.DefaultBoolean.[True]
        Me.ColCodigo.OptionsColumn.ReadOnly = True
        Me.ColCodigo.Visible = True
        Me.ColCodigo.VisibleIndex = 1
        Me.ColCodigo.Width = 225
        '
        'ColLoja
        '
        Me.ColLoja.AppearanceCell.ForeColor = System.Drawing.Color.Navy
        Me.ColLoja.AppearanceCell.Options.UseForeColor = True
        Me.ColLoja.AppearanceCell.Options.UseTextOptions = True
        Me.ColLoja.AppearanceCell.TextOptions.HAlignment = DevExpress.Utils.HorzAlignment.Near
        Me.ColLoja.AppearanceHeader.ForeColor = System.Drawing.Color.Navy
        Me.ColLoja.AppearanceHeader.Options.UseForeColor = True
        Me.ColLoja.AppearanceHeader.Options.UseTextOptions = True
        Me.ColLoja.AppearanceHeader.TextOptions.HAlignment = DevExpress.Utils.HorzAlignment.Near
        Me.ColLoja.Caption = "Nome"
        Me.ColLoja.FieldName = "Nome Loja"
        Me.ColLoja.Name = "ColLoja"
        Me.ColLoja.OptionsColumn.AllowEdit = False
        Me.ColLoja.OptionsColumn.AllowFocus = False
        Me.ColLoja.OptionsColumn.AllowGroup = DevExpress.Utils.DefaultBoolean.[False]
        Me.ColLoja.OptionsColumn.AllowSort = DevExpress.Utils.DefaultBoolean.[True]
        Me.ColLoja.OptionsColumn.ReadOnly = True
        Me.ColLoja.Visible = True
        Me.ColLoja.VisibleIndex = 2
        Me.ColLoja.Width = 513
        '
        'ColCidade
        '
        Me.ColCidade.AppearanceCell.ForeColor = System.Drawing.Color.Navy
        Me.ColCidade.AppearanceCell.Options.UseForeColor = True
        Me.ColCidade.AppearanceCell.Options.UseTextOptions = True
        Me.ColCidade.AppearanceCell.TextOptions.HAlignment = DevExpress.Utils.HorzAlignment.Near
        Me.ColCidade.AppearanceHeader.ForeColor = System.Drawing.Color.Navy
        Me.ColCidade.AppearanceHeader.Options.UseForeColor = True
        Me.ColCidade.AppearanceHeader.Options.UseTextOptions = True
        Me.ColCidade.AppearanceHeader.TextOptions.HAlignment = DevExpress.Utils.HorzAlignment.Near
        Me.ColCidade.Caption = "Cidade"
        Me.ColCidade.FieldName = "Cidade"
        Me.ColCidade.Name = "ColCidade"
        Me.ColCidade.OptionsColumn.AllowEdit = False
        Me.ColCidade.OptionsColumn.AllowFocus = False
        Me.ColCidade.OptionsColumn.AllowGroup = DevExpress.Utils.DefaultBoolean.[True]
        Me.ColCidade.OptionsColumn.AllowSort = DevExpress.Utils.DefaultBoolean.[True]
        Me.ColCidade.OptionsColumn.ReadOnly = True
        Me.ColCidade.Width = 55
        '
        'ColEstado
        '
        Me.ColEstado.AppearanceCell.ForeColor = System.Drawing.Color.Navy
        Me.ColEstado.AppearanceCell.Options.UseForeColor = True
        Me.ColEstado.AppearanceCell.Options.UseTextOptions = True
        Me.ColEstado.AppearanceCell.TextOptions.HAlignment = DevExpress.Utils.HorzAlignment.Center
        Me.ColEstado.AppearanceHeader.ForeColor = System.Drawing.Color.Navy
        Me.ColEstado.AppearanceHeader.Options.UseForeColor = True
        Me.ColEstado.AppearanceHeader.Options.UseTextOptions = True
        Me.ColEstado.AppearanceHeader.TextOptions.HAlignment = DevExpress.Utils.HorzAlignment.Center
        Me.ColEstado.Caption = "UF"
        Me.ColEstado.FieldName = "Estado"
        Me.ColEstado.Name = "ColEstado"
        Me.ColEstado.OptionsColumn.AllowEdit = False
        Me.ColEstado.OptionsColumn.AllowFocus = False
        Me.ColEstado.OptionsColumn.AllowGroup = DevExpress.Utils.DefaultBoolean.[True]
        Me.ColEstado.OptionsColumn.AllowSort = DevExpress.Utils.DefaultBoolean.[True]
        Me.ColEstado.OptionsColumn.ReadOnly = True
        Me.ColEstado.Width = 24
        '
        'ColCNPJ
        '
        Me.ColCNPJ.AppearanceCell.ForeColor = System.Drawing.Color.Navy
        Me.ColCNPJ.AppearanceCell.Options.UseForeColor = True
        Me.ColCNPJ.AppearanceCell.Options.UseTextOptions = True
        Me.ColCNPJ.AppearanceCell.TextOptions.HAlignment = DevExpress.Utils.HorzAlignment.Near
        Me.ColCNPJ.AppearanceHeader.ForeColor = System.Drawing.Color.Navy
        Me.ColCNPJ.AppearanceHeader.Options.UseForeColor = True
        Me.ColCNPJ.AppearanceHeader.Options.UseTextOptions = True
        Me.ColCNPJ.AppearanceHeader.TextOptions.HAlignment = DevExpress.Utils.HorzAlignment.Near
        Me.ColCNPJ.Caption = "CNPJ"
        Me.ColCNPJ.FieldName = "CNPJ"
        Me.ColCNPJ.Name = "ColCNPJ"
        Me.ColCNPJ.OptionsColumn.AllowEdit = False
        Me.ColCNPJ.OptionsColumn.AllowFocus = False
        Me.ColCNPJ.OptionsColumn.AllowGroup = DevExpress.Utils.DefaultBoolean.[False]
        Me.ColCNPJ.OptionsColumn.AllowSort = DevExpress.Utils.DefaultBoolean.[True]
        Me.ColCNPJ.OptionsColumn.ReadOnly = True
        '
        'ColIE
        '
        Me.ColIE.AppearanceCell.ForeColor = System.Drawing.Color.Navy
        Me.ColIE.AppearanceCell.Options.UseForeColor = True
        Me.ColIE.AppearanceCell.Options.UseTextOptions = True
        Me.ColIE.AppearanceCell.TextOptions.HAlignment = DevExpress.Utils.HorzAlignment.Near
        Me.ColIE.AppearanceHeader.ForeColor = System.Drawing.Color.Navy
        Me.ColIE.AppearanceHeader.Options.UseForeColor = True
        Me.ColIE.AppearanceHeader.Options.UseTextOptions = True
        Me.ColIE.AppearanceHeader.TextOptions.HAlignment = DevExpress.Utils.HorzAlignment.Near
        Me.ColIE.Caption = "IE"
        Me.ColIE.FieldName = "Inscrição Estadual"
        Me.ColIE.Name = "ColIE"
        Me.ColIE.OptionsColumn.AllowEdit = False
        Me.ColIE.OptionsColumn.AllowFocus = False
        Me.ColIE.OptionsColumn.AllowGroup = DevExpress.Utils.DefaultBoolean.[False]
        Me.ColIE.OptionsColumn.AllowSort = DevExpress.Utils.DefaultBoolean.[True]
        Me.ColIE.OptionsColumn.ReadOnly = True
        '
        'ColFax
        '
        Me.ColFax.AppearanceCell.ForeColor = System.Drawing.Color.Navy
        Me.ColFax.AppearanceCell.Options.UseForeColor = True
        Me.ColFax.AppearanceCell.Options.UseTextOptions = True
        Me.ColFax.AppearanceCell.TextOptions.HAlignment = DevExpress.Utils.HorzAlignment.Near
        Me.ColFax.AppearanceHeader.ForeColor = System.Drawing.Color.Navy
        Me.ColFax.AppearanceHeader.Options.UseForeColor = True
        Me.ColFax.AppearanceHeader.Options.UseTextOptions = True
        Me.ColFax.AppearanceHeader.TextOptions.HAlignment = DevExpress.Utils.HorzAlignment.Near
        Me.ColFax.Caption = "Fax"
        Me.ColFax.FieldName = "Fax"
        Me.ColFax.Name = "ColFax"
        Me.ColFax.OptionsColumn.AllowEdit = False
        Me.ColFax.OptionsColumn.AllowFocus = False
        Me.ColFax.OptionsColumn.AllowGroup = DevExpress.Utils.DefaultBoolean.[False]
        Me.ColFax.OptionsColumn.AllowSort = DevExpress.Utils.DefaultBoolean.[True]
        Me.ColFax.OptionsColumn.ReadOnly = True
        '
        'ColTelefone
        '
        Me.ColTelefone.AppearanceCell.ForeColor = System.Drawing.Color.Navy
        Me.ColTelefone.AppearanceCell.Options.UseForeColor = True
        Me.ColTelefone.AppearanceCell.Options.UseTextOptions = True
        Me.ColTelefone.AppearanceCell.TextOptions.HAlignment = DevExpress.Utils.HorzAlignment.Near
        Me.ColTelefone.AppearanceHeader.ForeColor = System.Drawing.Color.Navy
        Me.ColTelefone.AppearanceHeader.Options.UseForeColor = True
        Me.ColTelefone.AppearanceHeader.Options.UseTextOptions = True
        Me.ColTelefone.AppearanceHeader.TextOptions.HAlignment = DevExpress.Utils.HorzAlignment.Near
        Me.ColTelefone.Caption = "Telefone"
        Me.ColTelefone.FieldName = "Telefone"
        Me.ColTelefone.Name = "ColTelefone"
        Me.ColTelefone.OptionsColumn.AllowEdit = False
        Me.ColTelefone.OptionsColumn.AllowFocus = False
        Me.ColTelefone.OptionsColumn.AllowGroup = DevExpress.Utils.DefaultBoolean.[False]
        Me.ColTelefone.OptionsColumn.AllowSort = DevExpress.Utils.DefaultBoolean.[True]
        Me.ColTelefone.OptionsColumn.ReadOnly = True
        '
        'ColCEP
        '
        Me.ColCEP.AppearanceCell.ForeColor = System.Drawing.Color.Navy
        Me.ColCEP.AppearanceCell.Options.UseForeColor = True
        Me.ColCEP.AppearanceCell.Options.UseTextOptions = True
        Me.ColCEP.AppearanceCell.TextOptions.HAlignment = DevExpress.Utils.HorzAlignment.Near
        Me.ColCEP.AppearanceHeader.ForeColor = System.Drawing.Color.Navy
        Me.ColCEP.AppearanceHeader.Options.UseForeColor = True
        Me.ColCEP.AppearanceHeader.Options.UseTextOptions = True
        Me.ColCEP.AppearanceHeader.TextOptions.HAlignment = DevExpress.Utils.HorzAlignment.Near
        Me.ColCEP.Caption = "CEP"
        Me.ColCEP.FieldName = "CEP"
        Me.ColCEP.Name = "ColCEP"
        Me.ColCEP.OptionsColumn.AllowEdit = False
        Me.ColCEP.OptionsColumn.AllowFocus = False
        Me.ColCEP.OptionsColumn.AllowGroup = DevExpress.Utils.DefaultBoolean.[False]
        Me.ColCEP.OptionsColumn.AllowSort = DevExpress.Utils.DefaultBoolean.[True]
        Me.ColCEP.OptionsColumn.ReadOnly = True
        '
        'ColRazaoSocial
        '
        Me.ColRazaoSocial.AppearanceCell.ForeColor = System.Drawing.Color.Navy
        Me.ColRazaoSocial.AppearanceCell.Options.UseForeColor = True
        Me.ColRazaoSocial.AppearanceHeader.ForeColor = System.Drawing.Color.Navy
        Me.ColRazaoSocial.AppearanceHeader.Options.UseForeColor = True
        Me.ColRazaoSocial.AppearanceHeader.Options.UseTextOptions = True
        Me.ColRazaoSocial.AppearanceHeader.TextOptions.HAlignment = DevExpress.Utils.HorzAlignment.Near
        Me.ColRazaoSocial.Caption = "Razão Social"
        Me.ColRazaoSocial.FieldName = "Razão Social"
        Me.ColRazaoSocial.Name = "ColRazaoSocial"
        Me.ColRazaoSocial.OptionsColumn.AllowEdit = False
        Me.ColRazaoSocial.OptionsColumn.AllowFocus = False
        Me.ColRazaoSocial.OptionsColumn.AllowGroup = DevExpress.Utils.DefaultBoolean.[False]
        Me.ColRazaoSocial.OptionsColumn.AllowSort = DevExpress.Utils.DefaultBoolean.[True]
        Me.ColRazaoSocial.OptionsColumn.ReadOnly = True
        '
        'ColEndereco
        '
        Me.ColEndereco.AppearanceCell.ForeColor = System.Drawing.Color.Navy
        Me.ColEndereco.AppearanceCell.Options.UseForeColor = True
        Me.ColEndereco.AppearanceCell.Options.UseTextOptions = True
        Me.ColEndereco.AppearanceCell.TextOptions.HAlignment = DevExpress.Utils.HorzAlignment.Far
        Me.ColEndereco.Caption = "Endereço"
        Me.ColEndereco.FieldName = "Endereço"
        Me.ColEndereco.Name = "ColEndereco"
        Me.ColEndereco.OptionsColumn.AllowEdit = False
        Me.ColEndereco.OptionsColumn.AllowFocus = False
        Me.ColEndereco.OptionsColumn.AllowGroup = DevExpress.Utils.DefaultBoolean.[True]
        Me.ColEndereco.OptionsColumn.AllowSort = DevExpress.Utils.DefaultBoolean.[True]
        Me.ColEndereco.OptionsColumn.ReadOnly = True
        '
        'ColNumero
        '
        Me.ColNumero.AppearanceCell.ForeColor = System.Drawing.Color.Navy
        Me.ColNumero.AppearanceCell.Options.UseForeColor = True
        Me.ColNumero.AppearanceCell.Options.UseTextOptions = True
        Me.ColNumero.AppearanceCell.TextOptions.HAlignment = DevExpress.Utils.HorzAlignment.Near
        Me.ColNumero.Caption = "Número"
        Me.ColNumero.FieldName = "Número"
        Me.ColNumero.Name = "ColNumero"
        Me.ColNumero.OptionsColumn.AllowEdit = False
        Me.ColNumero.OptionsColumn.AllowFocus = False
        Me.ColNumero.OptionsColumn.AllowGroup = DevExpress.Utils.DefaultBoolean.[True]
        Me.ColNumero.OptionsColumn.AllowSort = DevExpress.Utils.DefaultBoolean.[True]
        Me.ColNumero.OptionsColumn.ReadOnly = True
        '
        'ColComplemento
        '
        Me.ColComplemento.AppearanceCell.ForeColor = System.Drawing.Color.Navy
        Me.ColComplemento.AppearanceCell.Options.UseForeColor = True
        Me.ColComplemento.AppearanceCell.Options.UseTextOptions = True
        Me.ColComplemento.AppearanceCell.TextOptions.HAlignment = DevExpress.Utils.HorzAlignment.Far
        Me.ColComplemento.Caption = "Complemento"
        Me.ColComplemento.FieldName = "Complemento"
        Me.ColComplemento.Name = "ColComplemento"
        Me.ColComplemento.OptionsColumn.AllowEdit = False
        Me.ColComplemento.OptionsColumn.AllowFocus = False
        Me.ColComplemento.OptionsColumn.AllowGroup = DevExpress.Utils.DefaultBoolean.[True]
        Me.ColComplemento.OptionsColumn.AllowSort = DevExpress.Utils.DefaultBoolean.[True]
        Me.ColComplemento.OptionsColumn.ReadOnly = True
        '
        'ColBairro
        '
        Me.ColBairro.AppearanceCell.ForeColor = System.Drawing.Color.Navy
        Me.ColBairro.AppearanceCell.Options.UseForeColor = True
        Me.ColBairro.AppearanceCell.Options.UseTextOptions = True
        Me.ColBairro.AppearanceCell.TextOptions.HAlignment = DevExpress.Utils.HorzAlignment.Far
        Me.ColBairro.Caption = "Bairro"
        Me.ColBairro.FieldName = "Bairro"
        Me.ColBairro.Name = "ColBairro"
        Me.ColBairro.OptionsColumn.AllowEdit = False
        Me.ColBairro.OptionsColumn.AllowFocus = False
        Me.ColBairro.OptionsColumn.AllowGroup = DevExpress.Utils.DefaultBoolean.[True]
        Me.ColBairro.OptionsColumn.AllowSort = DevExpress.Utils.DefaultBoolean.[True]
        Me.ColBairro.OptionsColumn.ReadOnly = True
        '
        'RepositoryItemImageComboBox3
        '
        Me.RepositoryItemImageComboBox3.AutoHeight = False
        Me.RepositoryItemImageComboBox3.Buttons.AddRange(New DevExpress.XtraEditors.Controls.EditorButton() {New DevExpress.XtraEditors.Controls.EditorButton(DevExpress.XtraEditors.Controls.ButtonPredefines.Combo)})
        Me.RepositoryItemImageComboBox3.Items.AddRange(New DevExpress.XtraEditors.Controls.ImageComboBoxItem() {New DevExpress.XtraEditors.Controls.ImageComboBoxItem("", True, 1)})
        Me.RepositoryItemImageComboBox3.Name = "RepositoryItemImageComboBox3"
        '
        'GridView6
        '
        Me.GridView6.GridControl = Me.gdControl
        Me.GridView6.Name = "GridView6"
        '
        'OtkPanelPeriodo
        '
        Me.OtkPanelPeriodo.Collapsed = True
        Me.OtkPanelPeriodo.Controls.Add(Me.grpRegistro74Inventario)
        Me.OtkPanelPeriodo.Controls.Add(Me.GroupBox2)
        Me.OtkPanelPeriodo.Controls.Add(Me.btFiltrar)
        Me.OtkPanelPeriodo.Controls.Add(Me.txtMes)
        Me.OtkPanelPeriodo.Controls.Add(Me.Label2)
        Me.OtkPanelPeriodo.Controls.Add(Me.txtAno)
        Me.OtkPanelPeriodo.Controls.Add(Me.GroupBox1)
        Me.OtkPanelPeriodo.Controls.Add(Me.Label1)
        Me.OtkPanelPeriodo.Dock = System.Windows.Forms.DockStyle.Top
        Me.OtkPanelPeriodo.Location = New System.Drawing.Point(0, 0)
        Me.OtkPanelPeriodo.Name = "OtkPanelPeriodo"
        Me.OtkPanelPeriodo.Padding = New System.Windows.Forms.Padding(2, 22, 2, 2)
        Me.OtkPanelPeriodo.Size = New System.Drawing.Size(253, 481)
        Me.OtkPanelPeriodo.TabIndex = 0
        Me.OtkPanelPeriodo.Text = "Período"
        '
        'grpRegistro74Inventario
        '
        Me.grpRegistro74Inventario.Controls.Add(Me.txtMesInventario)
        Me.grpRegistro74Inventario.Controls.Add(Me.Label6)
        Me.grpRegistro74Inventario.Controls.Add(Me.txtAnoInventario)
        Me.grpRegistro74Inventario.Controls.Add(Me.Label7)
        Me.grpRegistro74Inventario.ForeColor = System.Drawing.Color.RoyalBlue
        Me.grpRegistro74Inventario.Location = New System.Drawing.Point(11, 406)
        Me.grpRegistro74Inventario.Name = "grpRegistro74Inventario"
        Me.grpRegistro74Inventario.Size = New System.Drawing.Size(229, 65)
        Me.grpRegistro74Inventario.TabIndex = 10
        Me.grpRegistro74Inventario.TabStop = False
        Me.grpRegistro74Inventario.Text = "Registro 74 - Inventário"
        Me.grpRegistro74Inventario.Visible = False
        '
        'txtMesInventario
        '
        Me.txtMesInventario.BorderStyle = System.Windows.Forms.BorderStyle.FixedSingle
        Me.txtMesInventario.ForeColor = System.Drawing.Color.Navy
        Me.txtMesInventario.Location = New System.Drawing.Point(8, 33)
        Me.txtMesInventario.Maximum = New Decimal(New Integer() {12, 0, 0, 0})
        Me.txtMesInventario.Minimum = New Decimal(New Integer() {1, 0, 0, 0})
        Me.txtMesInventario.Name = "txtMesInventario"
        Me.txtMesInventario.Size = New System.Drawing.Size(64, 21)
        Me.txtMesInventario.TabIndex = 10
        Me.txtMesInventario.Value = New Decimal(New Integer() {1, 0, 0, 0})
        '
        'Label6
        '
        Me.Label6.BackColor = System.Drawing.Color.Transparent
        Me.Label6.ForeColor = System.Drawing.SystemColors.ControlText
        Me.Label6.Location = New System.Drawing.Point(8, 17)
        Me.Label6.Name = "Label6"
        Me.Label6.Size = New System.Drawing.Size(48, 16)
        Me.Label6.TabIndex = 13
        Me.Label6.Text = "Mês"
        '
        'txtAnoInventario
        '
        Me.txtAnoInventario.BorderStyle = System.Windows.Forms.BorderStyle.FixedSingle
        Me.txtAnoInventario.ForeColor = System.Drawing.Color.Navy
        Me.txtAnoInventario.Location = New System.Drawing.Point(94, 33)
        Me.txtAnoInventario.Maximum = New Decimal(New Integer() {2030, 0, 0, 0})
        Me.txtAnoInventario.Minimum = New Decimal(New Integer() {2000, 0, 0, 0})
        Me.txtAnoInventario.Name = "txtAnoInventario"
        Me.txtAnoInventario.Size = New System.Drawing.Size(64, 21)
        Me.txtAnoInventario.TabIndex = 11
        Me.txtAnoInventario.Value = New Decimal(New Integer() {2000, 0, 0, 0})
        '
        'Label7
        '
        Me.Label7.BackColor = System.Drawing.Color.Transparent
        Me.Label7.ForeColor = System.Drawing.SystemColors.ControlText
        Me.Label7.Location = New System.Drawing.Point(94, 17)
        Me.Label7.Name = "Label7"
        Me.Label7.Size = New System.Drawing.Size(32, 16)
        Me.Label7.TabIndex = 12
        Me.Label7.Text = "Ano"
        '
        'GroupBox2
        '
        Me.GroupBox2.Controls.Add(Me.txtContato)
        Me.GroupBox2.Controls.Add(Me.Label5)
        Me.GroupBox2.Controls.Add(Me.txtConvenio)
        Me.GroupBox2.Controls.Add(Me.txtFinalidade)
        Me.GroupBox2.Controls.Add(Me.lblNoLoja)
        Me.GroupBox2.Controls.Add(Me.txtNaturezaOP)
        Me.GroupBox2.Controls.Add(Me.Label4)
        Me.GroupBox2.Controls.Add(Me.Label3)
        Me.GroupBox2.ForeColor = System.Drawing.Color.RoyalBlue
        Me.GroupBox2.Location = New System.Drawing.Point(11, 80)
        Me.GroupBox2.Name = "GroupBox2"
        Me.GroupBox2.Size = New System.Drawing.Size(229, 152)
        Me.GroupBox2.TabIndex = 2
        Me.GroupBox2.TabStop = False
        Me.GroupBox2.Text = " Outros"
        '
        'txtContato
        '
        Me.txtContato.AutoCompletar = Controles.TextoNumerico.SimNao.Sim
        Me.txtContato.BackColor = System.Drawing.Color.White
        Me.txtContato.CorDeFundo = Controles.TextoNumerico.TipoCorDeFundo.Padrao
        Me.txtContato.EnterTab = Controles.TextoNumerico.SimNao.Sim
        Me.txtContato.Foco = Controles.TextoNumerico.TipoGotFocus.Avancado
        Me.txtContato.Font = New System.Drawing.Font("Microsoft Sans Serif", 8.25!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.txtContato.ForeColor = System.Drawing.Color.Navy
        Me.txtContato.Formatacao = Controles.TextoNumerico.TipoFormatacao.Normal
        Me.txtContato.FormatacaoTexto = Controles.TextoNumerico.TipoFonteEscolhida.PadraoCadastro
        Me.txtContato.Location = New System.Drawing.Point(64, 23)
        Me.txtContato.MaxLength = 28
        Me.txtContato.MostrarMensagem = True
        Me.txtContato.Name = "txtContato"
        Me.txtContato.Size = New System.Drawing.Size(144, 20)
        Me.txtContato.TabIndex = 0
        '
        'Label5
        '
        Me.Label5.BackColor = System.Drawing.Color.WhiteSmoke
        Me.Label5.Font = New System.Drawing.Font("Arial", 8.25!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.Label5.ForeColor = System.Drawing.SystemColors.ControlText
        Me.Label5.Location = New System.Drawing.Point(8, 23)
        Me.Label5.Name = "Label5"
        Me.Label5.Size = New System.Drawing.Size(56, 20)
        Me.Label5.TabIndex = 103
        Me.Label5.Text = "Contato:"
        Me.Label5.TextAlign = System.Drawing.ContentAlignment.MiddleLeft
        '
        'txtConvenio
        '
        Me.txtConvenio.AutoCompletar = Controles.TextoNumerico.SimNao.Sim
        Me.txtConvenio.BackColor = System.Drawing.Color.White
        Me.txtConvenio.CorDeFundo = Controles.TextoNumerico.TipoCorDeFundo.Padrao
        Me.txtConvenio.EnterTab = Controles.TextoNumerico.SimNao.Sim
        Me.txtConvenio.Foco = Controles.TextoNumerico.TipoGotFocus.Avancado
        Me.txtConvenio.Font = New System.Drawing.Font("Microsoft Sans Serif", 8.25!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.txtConvenio.ForeColor = System.Drawing.Color.Navy
        Me.txtConvenio.Formatacao = Controles.TextoNumerico.TipoFormatacao.UmCaracter
        Me.txtConvenio.FormatacaoTexto = Controles.TextoNumerico.TipoFonteEscolhida.PadraoCadastro
        Me.txtConvenio.Location = New System.Drawing.Point(136, 55)
        Me.txtConvenio.MaxLength = 1
        Me.txtConvenio.MostrarMensagem = True
        Me.txtConvenio.Name = "txtConvenio"
        Me.txtConvenio.Size = New System.Drawing.Size(72, 20)
        Me.txtConvenio.TabIndex = 1
        Me.txtConvenio.Text = "3"
        '
        'txtFinalidade
        '
        Me.txtFinalidade.AutoCompletar = Controles.TextoNumerico.SimNao.Sim
        Me.txtFinalidade.BackColor = System.Drawing.Color.White
        Me.txtFinalidade.CorDeFundo = Controles.TextoNumerico.TipoCorDeFundo.Padrao
        Me.txtFinalidade.EnterTab = Controles.TextoNumerico.SimNao.Sim
        Me.txtFinalidade.Foco = Controles.TextoNumerico.TipoGotFocus.Avancado
        Me.txtFinalidade.Font = New System.Drawing.Font("Microsoft Sans Serif", 8.25!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.txtFinalidade.ForeColor = System.Drawing.Color.Navy
        Me.txtFinalidade.Formatacao = Controles.TextoNumerico.TipoFormatacao.UmCaracter
        Me.txtFinalidade.FormatacaoTexto = Controles.TextoNumerico.TipoFonteEscolhida.PadraoCadastro
        Me.txtFinalidade.Location = New System.Drawing.Point(136, 119)
        Me.txtFinalidade.MaxLength = 1
        Me.txtFinalidade.MostrarMensagem = True
        Me.txtFinalidade.Name = "txtFinalidade"
        Me.txtFinalidade.Size = New System.Drawing.Size(72, 20)
        Me.txtFinalidade.TabIndex = 3
        Me.txtFinalidade.Text = "1"
        '
        'lblNoLoja
        '
        Me.lblNoLoja.BackColor = System.Drawing.Color.WhiteSmoke
        Me.lblNoLoja.Font = New System.Drawing.Font("Arial", 8.25!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.lblNoLoja.ForeColor = System.Drawing.SystemColors.ControlText
        Me.lblNoLoja.Location = New System.Drawing.Point(8, 55)
        Me.lblNoLoja.Name = "lblNoLoja"
        Me.lblNoLoja.Size = New System.Drawing.Size(120, 20)
        Me.lblNoLoja.TabIndex = 97
        Me.lblNoLoja.Text = "Código do Convênio:"
        Me.lblNoLoja.TextAlign = System.Drawing.ContentAlignment.MiddleLeft
        '
        'txtNaturezaOP
        '
        Me.txtNaturezaOP.AutoCompletar = Controles.TextoNumerico.SimNao.Sim
        Me.txtNaturezaOP.BackColor = System.Drawing.Color.White
        Me.txtNaturezaOP.CorDeFundo = Controles.TextoNumerico.TipoCorDeFundo.Padrao
        Me.txtNaturezaOP.EnterTab = Controles.TextoNumerico.SimNao.Sim
        Me.txtNaturezaOP.Foco = Controles.TextoNumerico.TipoGotFocus.Avancado
        Me.txtNaturezaOP.Font = New System.Drawing.Font("Microsoft Sans Serif", 8.25!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.txtNaturezaOP.ForeColor = System.Drawing.Color.Navy
        Me.txtNaturezaOP.Formatacao = Controles.TextoNumerico.TipoFormatacao.UmCaracter
        Me.txtNaturezaOP.FormatacaoTexto = Controles.TextoNumerico.TipoFonteEscolhida.PadraoCadastro
        Me.txtNaturezaOP.Location = New System.Drawing.Point(136, 87)
        Me.txtNaturezaOP.MaxLength = 1
        Me.txtNaturezaOP.MostrarMensagem = True
        Me.txtNaturezaOP.Name = "txtNaturezaOP"
        Me.txtNaturezaOP.Size = New System.Drawing.Size(72, 20)
        Me.txtNaturezaOP.TabIndex = 2
        Me.txtNaturezaOP.Text = "3"
        '
        'Label4
        '
        Me.Label4.BackColor = System.Drawing.Color.WhiteSmoke
        Me.Label4.Font = New System.Drawing.Font("Arial", 8.25!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.Label4.ForeColor = System.Drawing.SystemColors.ControlText
        Me.Label4.Location = New System.Drawing.Point(8, 119)
        Me.Label4.Name = "Label4"
        Me.Label4.Size = New System.Drawing.Size(120, 20)
        Me.Label4.TabIndex = 101
        Me.Label4.Text = "Código da Finalidade:"
        Me.Label4.TextAlign = System.Drawing.ContentAlignment.MiddleLeft
        '
        'Label3
        '
        Me.Label3.BackColor = System.Drawing.Color.WhiteSmoke
        Me.Label3.Font = New System.Drawing.Font("Arial", 8.25!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.Label3.ForeColor = System.Drawing.SystemColors.ControlText
        Me.Label3.Location = New System.Drawing.Point(8, 87)
        Me.Label3.Name = "Label3"
        Me.Label3.Size = New System.Drawing.Size(128, 20)
        Me.Label3.TabIndex = 99
        Me.Label3.Text = "Natureza da Operação:"
        Me.Label3.TextAlign = System.Drawing.ContentAlignment.MiddleLeft
        '
        'btFiltrar
        '
        Me.btFiltrar.BackColor = System.Drawing.Color.Transparent
        Me.btFiltrar.Image = Nothing
        Me.btFiltrar.Location = New System.Drawing.Point(186, 43)
        Me.btFiltrar.Name = "btFiltrar"
        Me.btFiltrar.Size = New System.Drawing.Size(48, 22)
        Me.btFiltrar.TabIndex = 4
        Me.btFiltrar.Text = "Gerar"
        Me.btFiltrar.UseVisualStyleBackColor = False
        '
        'txtMes
        '
        Me.txtMes.BorderStyle = System.Windows.Forms.BorderStyle.FixedSingle
        Me.txtMes.ForeColor = System.Drawing.Color.Navy
        Me.txtMes.Location = New System.Drawing.Point(11, 45)
        Me.txtMes.Maximum = New Decimal(New Integer() {12, 0, 0, 0})
        Me.txtMes.Minimum = New Decimal(New Integer() {1, 0, 0, 0})
        Me.txtMes.Name = "txtMes"
        Me.txtMes.Size = New System.Drawing.Size(64, 21)
        Me.txtMes.TabIndex = 0
        Me.txtMes.Value = New Decimal(New Integer() {1, 0, 0, 0})
        '
        'Label2
        '
        Me.Label2.BackColor = System.Drawing.Color.Transparent
        Me.Label2.Location = New System.Drawing.Point(11, 29)
        Me.Label2.Name = "Label2"
        Me.Label2.Size = New System.Drawing.Size(48, 16)
        Me.Label2.TabIndex = 9
        Me.Label2.Text = "Mês"
        '
        'txtAno
        '
        Me.txtAno.BorderStyle = System.Windows.Forms.BorderStyle.FixedSingle
        Me.txtAno.ForeColor = System.Drawing.Color.Navy
        Me.txtAno.Location = New System.Drawing.Point(97, 45)
        Me.txtAno.Maximum = New Decimal(New Integer() {2030, 0, 0, 0})
        Me.txtAno.Minimum = New Decimal(New Integer() {2000, 0, 0, 0})
        Me.txtAno.Name = "txtAno"
        Me.txtAno.Size = New System.Drawing.Size(64, 21)
        Me.txtAno.TabIndex = 1
        Me.txtAno.Value = New Decimal(New Integer() {2000, 0, 0, 0})
        '
        'GroupBox1
        '
        Me.GroupBox1.BackColor = System.Drawing.Color.WhiteSmoke
        Me.GroupBox1.Controls.Add(Me.chkReg88EAN)
        Me.GroupBox1.Controls.Add(Me.chkReg54S)
        Me.GroupBox1.Controls.Add(Me.chkReg61)
        Me.GroupBox1.Controls.Add(Me.chkReg61R)
        Me.GroupBox1.Controls.Add(Me.chkReg88)
        Me.GroupBox1.Controls.Add(Me.chkReg75)
        Me.GroupBox1.Controls.Add(Me.chkReg74)
        Me.GroupBox1.Controls.Add(Me.chkReg70)
        Me.GroupBox1.Controls.Add(Me.chkReg55)
        Me.GroupBox1.Controls.Add(Me.chkReg51)
        Me.GroupBox1.Controls.Add(Me.chkReg53)
        Me.GroupBox1.Controls.Add(Me.chkReg54)
        Me.GroupBox1.Controls.Add(Me.chkReg50)
        Me.GroupBox1.Controls.Add(Me.chkReg50S)
        Me.GroupBox1.Controls.Add(Me.chkReg60I)
        Me.GroupBox1.Controls.Add(Me.chkReg60D)
        Me.GroupBox1.Controls.Add(Me.chkReg60R)
        Me.GroupBox1.Controls.Add(Me.chkReg60A)
        Me.GroupBox1.Controls.Add(Me.chkReg60M)
        Me.GroupBox1.Font = New System.Drawing.Font("Arial", 8.25!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.GroupBox1.ForeColor = System.Drawing.Color.RoyalBlue
        Me.GroupBox1.Location = New System.Drawing.Point(11, 248)
        Me.GroupBox1.Name = "GroupBox1"
        Me.GroupBox1.Size = New System.Drawing.Size(229, 152)
        Me.GroupBox1.TabIndex = 3
        Me.GroupBox1.TabStop = False
        Me.GroupBox1.Text = " Registros"
        '
        'chkReg88EAN
        '
        Me.chkReg88EAN.Location = New System.Drawing.Point(173, 74)
        Me.chkReg88EAN.Name = "chkReg88EAN"
        Me.chkReg88EAN.Properties.Appearance.Font = New System.Drawing.Font("Arial", 8.25!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.chkReg88EAN.Properties.Appearance.ForeColor = System.Drawing.Color.Navy
        Me.chkReg88EAN.Properties.Appearance.Options.UseFont = True
        Me.chkReg88EAN.Properties.Appearance.Options.UseForeColor = True
        Me.chkReg88EAN.Properties.Caption = "88EAN"
        Me.chkReg88EAN.Size = New System.Drawing.Size(62, 19)
        Me.chkReg88EAN.TabIndex = 18
        '
        'chkReg54S
        '
        Me.chkReg54S.Location = New System.Drawing.Point(116, 50)
        Me.chkReg54S.Name = "chkReg54S"
        Me.chkReg54S.Properties.Appearance.Font = New System.Drawing.Font("Arial", 8.25!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.chkReg54S.Properties.Appearance.ForeColor = System.Drawing.Color.Navy
        Me.chkReg54S.Properties.Appearance.Options.UseFont = True
        Me.chkReg54S.Properties.Appearance.Options.UseForeColor = True
        Me.chkReg54S.Properties.Caption = "54 (S)"
        Me.chkReg54S.Size = New System.Drawing.Size(56, 19)
        Me.chkReg54S.TabIndex = 11
        Me.chkReg54S.ToolTip = "Registro 54 de saída."
        '
        'chkReg61
        '
        Me.chkReg61.Location = New System.Drawing.Point(116, 74)
        Me.chkReg61.Name = "chkReg61"
        Me.chkReg61.Properties.Appearance.Font = New System.Drawing.Font("Arial", 8.25!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.chkReg61.Properties.Appearance.ForeColor = System.Drawing.Color.Navy
        Me.chkReg61.Properties.Appearance.Options.UseFont = True
        Me.chkReg61.Properties.Appearance.Options.UseForeColor = True
        Me.chkReg61.Properties.Caption = "61"
        Me.chkReg61.Size = New System.Drawing.Size(40, 19)
        Me.chkReg61.TabIndex = 12
        '
        'chkReg61R
        '
        Me.chkReg61R.Location = New System.Drawing.Point(116, 98)
        Me.chkReg61R.Name = "chkReg61R"
        Me.chkReg61R.Properties.Appearance.Font = New System.Drawing.Font("Arial", 8.25!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.chkReg61R.Properties.Appearance.ForeColor = System.Drawing.Color.Navy
        Me.chkReg61R.Properties.Appearance.Options.UseFont = True
        Me.chkReg61R.Properties.Appearance.Options.UseForeColor = True
        Me.chkReg61R.Properties.Caption = "61 R"
        Me.chkReg61R.Size = New System.Drawing.Size(48, 19)
        Me.chkReg61R.TabIndex = 13
        '
        'chkReg88
        '
        Me.chkReg88.Location = New System.Drawing.Point(173, 98)
        Me.chkReg88.Name = "chkReg88"
        Me.chkReg88.Properties.Appearance.Font = New System.Drawing.Font("Arial", 8.25!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.chkReg88.Properties.Appearance.ForeColor = System.Drawing.Color.Navy
        Me.chkReg88.Properties.Appearance.Options.UseFont = True
        Me.chkReg88.Properties.Appearance.Options.UseForeColor = True
        Me.chkReg88.Properties.Caption = "88"
        Me.chkReg88.Size = New System.Drawing.Size(40, 19)
        Me.chkReg88.TabIndex = 17
        Me.chkReg88.Visible = False
        '
        'chkReg75
        '
        Me.chkReg75.Location = New System.Drawing.Point(172, 50)
        Me.chkReg75.Name = "chkReg75"
        Me.chkReg75.Properties.Appearance.Font = New System.Drawing.Font("Arial", 8.25!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.chkReg75.Properties.Appearance.ForeColor = System.Drawing.Color.Navy
        Me.chkReg75.Properties.Appearance.Options.UseFont = True
        Me.chkReg75.Properties.Appearance.Options.UseForeColor = True
        Me.chkReg75.Properties.Caption = "75"
        Me.chkReg75.Size = New System.Drawing.Size(40, 19)
        Me.chkReg75.TabIndex = 16
        '
        'chkReg74
        '
        Me.chkReg74.Location = New System.Drawing.Point(172, 26)
        Me.chkReg74.Name = "chkReg74"
        Me.chkReg74.Properties.Appearance.Font = New System.Drawing.Font("Arial", 8.25!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.chkReg74.Properties.Appearance.ForeColor = System.Drawing.Color.Navy
        Me.chkReg74.Properties.Appearance.Options.UseFont = True
        Me.chkReg74.Properties.Appearance.Options.UseForeColor = True
        Me.chkReg74.Properties.Caption = "74"
        Me.chkReg74.Size = New System.Drawing.Size(40, 19)
        Me.chkReg74.TabIndex = 15
        '
        'chkReg70
        '
        Me.chkReg70.Location = New System.Drawing.Point(116, 122)
        Me.chkReg70.Name = "chkReg70"
        Me.chkReg70.Properties.Appearance.Font = New System.Drawing.Font("Arial", 8.25!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.chkReg70.Properties.Appearance.ForeColor = System.Drawing.Color.Navy
        Me.chkReg70.Properties.Appearance.Options.UseFont = True
        Me.chkReg70.Properties.Appearance.Options.UseForeColor = True
        Me.chkReg70.Properties.Caption = "70"
        Me.chkReg70.Size = New System.Drawing.Size(40, 19)
        Me.chkReg70.TabIndex = 14
        Me.chkReg70.ToolTip = "Conhecimento de Frete"
        '
        'chkReg55
        '
        Me.chkReg55.Location = New System.Drawing.Point(60, 122)
        Me.chkReg55.Name = "chkReg55"
        Me.chkReg55.Properties.Appearance.Font = New System.Drawing.Font("Arial", 8.25!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.chkReg55.Properties.Appearance.ForeColor = System.Drawing.Color.Navy
        Me.chkReg55.Properties.Appearance.Options.UseFont = True
        Me.chkReg55.Properties.Appearance.Options.UseForeColor = True
        Me.chkReg55.Properties.Caption = "55"
        Me.chkReg55.Size = New System.Drawing.Size(40, 19)
        Me.chkReg55.TabIndex = 9
        Me.chkReg55.Visible = False
        '
        'chkReg51
        '
        Me.chkReg51.Location = New System.Drawing.Point(60, 74)
        Me.chkReg51.Name = "chkReg51"
        Me.chkReg51.Properties.Appearance.Font = New System.Drawing.Font("Arial", 8.25!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.chkReg51.Properties.Appearance.ForeColor = System.Drawing.Color.Navy
        Me.chkReg51.Properties.Appearance.Options.UseFont = True
        Me.chkReg51.Properties.Appearance.Options.UseForeColor = True
        Me.chkReg51.Properties.Caption = "51"
        Me.chkReg51.Size = New System.Drawing.Size(40, 19)
        Me.chkReg51.TabIndex = 7
        '
        'chkReg53
        '
        Me.chkReg53.Location = New System.Drawing.Point(60, 98)
        Me.chkReg53.Name = "chkReg53"
        Me.chkReg53.Properties.Appearance.Font = New System.Drawing.Font("Arial", 8.25!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.chkReg53.Properties.Appearance.ForeColor = System.Drawing.Color.Navy
        Me.chkReg53.Properties.Appearance.Options.UseFont = True
        Me.chkReg53.Properties.Appearance.Options.UseForeColor = True
        Me.chkReg53.Properties.Caption = "53"
        Me.chkReg53.Size = New System.Drawing.Size(40, 19)
        Me.chkReg53.TabIndex = 8
        '
        'chkReg54
        '
        Me.chkReg54.Location = New System.Drawing.Point(60, 50)
        Me.chkReg54.Name = "chkReg54"
        Me.chkReg54.Properties.Appearance.Font = New System.Drawing.Font("Arial", 8.25!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.chkReg54.Properties.Appearance.ForeColor = System.Drawing.Color.Navy
        Me.chkReg54.Properties.Appearance.Options.UseFont = True
        Me.chkReg54.Properties.Appearance.Options.UseForeColor = True
        Me.chkReg54.Properties.Caption = "54 (E)"
        Me.chkReg54.Size = New System.Drawing.Size(64, 19)
        Me.chkReg54.TabIndex = 6
        Me.chkReg54.ToolTip = "Registro 54 de entrada."
        '
        'chkReg50
        '
        Me.chkReg50.Location = New System.Drawing.Point(60, 26)
        Me.chkReg50.Name = "chkReg50"
        Me.chkReg50.Properties.Appearance.Font = New System.Drawing.Font("Arial", 8.25!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.chkReg50.Properties.Appearance.ForeColor = System.Drawing.Color.Navy
        Me.chkReg50.Properties.Appearance.Options.UseFont = True
        Me.chkReg50.Properties.Appearance.Options.UseForeColor = True
        Me.chkReg50.Properties.Caption = "50 (E)"
        Me.chkReg50.Size = New System.Drawing.Size(56, 19)
        Me.chkReg50.TabIndex = 5
        Me.chkReg50.ToolTip = "Registro 50 de entrada."
        '
        'chkReg50S
        '
        Me.chkReg50S.Location = New System.Drawing.Point(116, 26)
        Me.chkReg50S.Name = "chkReg50S"
        Me.chkReg50S.Properties.Appearance.Font = New System.Drawing.Font("Arial", 8.25!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.chkReg50S.Properties.Appearance.ForeColor = System.Drawing.Color.Navy
        Me.chkReg50S.Properties.Appearance.Options.UseFont = True
        Me.chkReg50S.Properties.Appearance.Options.UseForeColor = True
        Me.chkReg50S.Properties.Caption = "50 (S)"
        Me.chkReg50S.Size = New System.Drawing.Size(56, 19)
        Me.chkReg50S.TabIndex = 10
        Me.chkReg50S.ToolTip = "Registro 50 de saída."
        '
        'chkReg60I
        '
        Me.chkReg60I.Location = New System.Drawing.Point(7, 98)
        Me.chkReg60I.Name = "chkReg60I"
        Me.chkReg60I.Properties.Appearance.Font = New System.Drawing.Font("Arial", 8.25!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.chkReg60I.Properties.Appearance.ForeColor = System.Drawing.Color.Navy
        Me.chkReg60I.Properties.Appearance.Options.UseFont = True
        Me.chkReg60I.Properties.Appearance.Options.UseForeColor = True
        Me.chkReg60I.Properties.Caption = "60 I"
        Me.chkReg60I.Size = New System.Drawing.Size(56, 19)
        Me.chkReg60I.TabIndex = 3
        '
        'chkReg60D
        '
        Me.chkReg60D.Location = New System.Drawing.Point(7, 74)
        Me.chkReg60D.Name = "chkReg60D"
        Me.chkReg60D.Properties.Appearance.Font = New System.Drawing.Font("Arial", 8.25!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.chkReg60D.Properties.Appearance.ForeColor = System.Drawing.Color.Navy
        Me.chkReg60D.Properties.Appearance.Options.UseFont = True
        Me.chkReg60D.Properties.Appearance.Options.UseForeColor = True
        Me.chkReg60D.Properties.Caption = "60 D"
        Me.chkReg60D.Size = New System.Drawing.Size(56, 19)
        Me.chkReg60D.TabIndex = 2
        '
        'chkReg60R
        '
        Me.chkReg60R.Location = New System.Drawing.Point(7, 122)
        Me.chkReg60R.Name = "chkReg60R"
        Me.chkReg60R.Properties.Appearance.Font = New System.Drawing.Font("Arial", 8.25!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.chkReg60R.Properties.Appearance.ForeColor = System.Drawing.Color.Navy
        Me.chkReg60R.Properties.Appearance.Options.UseFont = True
        Me.chkReg60R.Properties.Appearance.Options.UseForeColor = True
        Me.chkReg60R.Properties.Caption = "60 R"
        Me.chkReg60R.Size = New System.Drawing.Size(56, 19)
        Me.chkReg60R.TabIndex = 4
        '
        'chkReg60A
        '
        Me.chkReg60A.Location = New System.Drawing.Point(7, 50)
        Me.chkReg60A.Name = "chkReg60A"
        Me.chkReg60A.Properties.Appearance.Font = New System.Drawing.Font("Arial", 8.25!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.chkReg60A.Properties.Appearance.ForeColor = System.Drawing.Color.Navy
        Me.chkReg60A.Properties.Appearance.Options.UseFont = True
        Me.chkReg60A.Properties.Appearance.Options.UseForeColor = True
        Me.chkReg60A.Properties.Caption = "60 A"
        Me.chkReg60A.Size = New System.Drawing.Size(56, 19)
        Me.chkReg60A.TabIndex = 1
        '
        'chkReg60M
        '
        Me.chkReg60M.Location = New System.Drawing.Point(7, 26)
        Me.chkReg60M.Name = "chkReg60M"
        Me.chkReg60M.Properties.Appearance.Font = New System.Drawing.Font("Arial", 8.25!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.chkReg60M.Properties.Appearance.ForeColor = System.Drawing.Color.Navy
        Me.chkReg60M.Properties.Appearance.Options.UseFont = True
        Me.chkReg60M.Properties.Appearance.Options.UseForeColor = True
        Me.chkReg60M.Properties.Caption = "60 M"
        Me.chkReg60M.Size = New System.Drawing.Size(56, 19)
        Me.chkReg60M.TabIndex = 0
        '
        'Label1
        '
        Me.Label1.BackColor = System.Drawing.Color.Transparent
        Me.Label1.Location = New System.Drawing.Point(97, 29)
        Me.Label1.Name = "Label1"
        Me.Label1.Size = New System.Drawing.Size(32, 16)
        Me.Label1.TabIndex = 6
        Me.Label1.Text = "Ano"
        '
        'lblAguarde
        '
        Me.lblAguarde.Appearance.BackColor = System.Drawing.Color.LimeGreen
        Me.lblAguarde.Appearance.BackColor2 = System.Drawing.Color.Green
        Me.lblAguarde.Appearance.Font = New System.Drawing.Font("Arial", 16.0!, CType((System.Drawing.FontStyle.Bold Or System.Drawing.FontStyle.Italic), System.Drawing.FontStyle))
        Me.lblAguarde.Appearance.ForeColor = System.Drawing.Color.WhiteSmoke
        Me.lblAguarde.Appearance.GradientMode = System.Drawing.Drawing2D.LinearGradientMode.Vertical
        Me.lblAguarde.Appearance.TextOptions.HAlignment = DevExpress.Utils.HorzAlignment.Center
        Me.lblAguarde.AutoSizeMode = DevExpress.XtraEditors.LabelAutoSizeMode.None
        Me.lblAguarde.Location = New System.Drawing.Point(172, 282)
        Me.lblAguarde.Name = "lblAguarde"
        Me.lblAguarde.Size = New System.Drawing.Size(384, 51)
        Me.lblAguarde.TabIndex = 504
        Me.lblAguarde.Text = "Aguarde, gerando dados..."
        Me.lblAguarde.Visible = False
        '
        'imlMenu
        '
        Me.imlMenu.ImageStream = CType(resources.GetObject("imlMenu.ImageStream"), System.Windows.Forms.ImageListStreamer)
        Me.imlMenu.TransparentColor = System.Drawing.Color.Transparent
        Me.imlMenu.Images.SetKeyName(0, "79.bmp")
        Me.imlMenu.Images.SetKeyName(1, "PbMenuImpressos.Image.gif")
        '
        'dlfMenu
        '
        Me.dlfMenu.LookAndFeel.SkinName = "FcamaraMisterChefSkindefault"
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
        Me.bmrMenu.Items.AddRange(New DevExpress.XtraBars.BarItem() {Me.btnFim, Me.btnMenuOperacoes, Me.BarSubItem1, Me.btnMenuGeraTxtSintegra, Me.btnMenuMarcarLojas, Me.btnMenuDesmarcarLoja})
        Me.bmrMenu.LargeImages = Me.imlMenu
        Me.bmrMenu.MaxItemId = 78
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
        Me.barMenu.LinksPersistInfo.AddRange(New DevExpress.XtraBars.LinkPersistInfo() {New DevExpress.XtraBars.LinkPersistInfo(Me.btnMenuOperacoes, True), New DevExpress.XtraBars.LinkPersistInfo(Me.btnFim)})
        Me.barMenu.OptionsBar.AllowQuickCustomization = False
        Me.barMenu.OptionsBar.DrawDragBorder = False
        Me.barMenu.OptionsBar.MultiLine = True
        Me.barMenu.OptionsBar.UseWholeRow = True
        Me.barMenu.Text = "Tools"
        '
        'btnMenuOperacoes
        '
        Me.btnMenuOperacoes.Caption = "&Operações"
        Me.btnMenuOperacoes.Id = 32
        Me.btnMenuOperacoes.ImageIndex = 1
        Me.btnMenuOperacoes.LinksPersistInfo.AddRange(New DevExpress.XtraBars.LinkPersistInfo() {New DevExpress.XtraBars.LinkPersistInfo(Me.btnMenuGeraTxtSintegra), New DevExpress.XtraBars.LinkPersistInfo(Me.btnMenuMarcarLojas), New DevExpress.XtraBars.LinkPersistInfo(Me.btnMenuDesmarcarLoja)})
        Me.btnMenuOperacoes.Name = "btnMenuOperacoes"
        Me.btnMenuOperacoes.PaintStyle = DevExpress.XtraBars.BarItemPaintStyle.CaptionGlyph
        '
        'btnMenuGeraTxtSintegra
        '
        Me.btnMenuGeraTxtSintegra.Caption = "Gerar Sintegra"
        Me.btnMenuGeraTxtSintegra.Id = 75
        Me.btnMenuGeraTxtSintegra.ItemShortcut = New DevExpress.XtraBars.BarShortcut(System.Windows.Forms.Keys.F2)
        Me.btnMenuGeraTxtSintegra.Name = "btnMenuGeraTxtSintegra"
        '
        'btnMenuMarcarLojas
        '
        Me.btnMenuMarcarLojas.Caption = "Marcar Lojas"
        Me.btnMenuMarcarLojas.Id = 76
        Me.btnMenuMarcarLojas.ItemShortcut = New DevExpress.XtraBars.BarShortcut(System.Windows.Forms.Keys.F9)
        Me.btnMenuMarcarLojas.Name = "btnMenuMarcarLojas"
        '
        'btnMenuDesmarcarLoja
        '
        Me.btnMenuDesmarcarLoja.Caption = "Desmarcar Lojas"
        Me.btnMenuDesmarcarLoja.Id = 77
        Me.btnMenuDesmarcarLoja.ItemShortcut = New DevExpress.XtraBars.BarShortcut(System.Windows.Forms.Keys.F10)
        Me.btnMenuDesmarcarLoja.Name = "btnMenuDesmarcarLoja"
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
        Me.BarDockControl1.Size = New System.Drawing.Size(1018, 37)
        '
        'BarDockControl2
        '
        Me.BarDockControl2.CausesValidation = False
        Me.BarDockControl2.Dock = System.Windows.Forms.DockStyle.Bottom
        Me.BarDockControl2.Location = New System.Drawing.Point(0, 700)
        Me.BarDockControl2.Size = New System.Drawing.Size(1018, 0)
        '
        'BarDockControl3
        '
        Me.BarDockControl3.CausesValidation = False
        Me.BarDockControl3.Dock = System.Windows.Forms.DockStyle.Left
        Me.BarDockControl3.Location = New System.Drawing.Point(0, 37)
        Me.BarDockControl3.Size = New System.Drawing.Size(0, 663)
        '
        'BarDockControl4
        '
        Me.BarDockControl4.CausesValidation = False
        Me.BarDockControl4.Dock = System.Windows.Forms.DockStyle.Right
        Me.BarDockControl4.Location = New System.Drawing.Point(1018, 37)
        Me.BarDockControl4.Size = New System.Drawing.Size(0, 663)
        '
        'BarSubItem1
        '
        Me.BarSubItem1.Caption = "Exportar"
        Me.BarSubItem1.Id = 40
        Me.BarSubItem1.Name = "BarSubItem1"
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
        'lblRodape
        '
        Me.lblRodape.Appearance.BackColor = System.Drawing.Color.FromArgb(CType(CType(203, Byte), Integer), CType(CType(225, Byte), Integer), CType(CType(252, Byte), Integer))
        Me.lblRodape.Appearance.BackColor2 = System.Drawing.Color.FromArgb(CType(CType(125, Byte), Integer), CType(CType(165, Byte), Integer), CType(CType(224, Byte), Integer))
        Me.lblRodape.Appearance.Font = New System.Drawing.Font("Arial", 8.25!)
        Me.lblRodape.Appearance.ForeColor = System.Drawing.Color.Navy
        Me.lblRodape.Appearance.GradientMode = System.Drawing.Drawing2D.LinearGradientMode.Vertical
        Me.lblRodape.AutoSizeMode = DevExpress.XtraEditors.LabelAutoSizeMode.None
        Me.lblRodape.Dock = System.Windows.Forms.DockStyle.Bottom
        Me.lblRodape.Location = New System.Drawing.Point(0, 683)
        Me.lblRodape.Name = "lblRodape"
        Me.lblRodape.Size = New System.Drawing.Size(1018, 17)
        Me.lblRodape.TabIndex = 505
        Me.lblRodape.Text = "F2 - Gerar Sintegra  "
        '
        'FRM_Sintegra
        '
        Appearance.BackColor = System.Drawing.Color.FromArgb(CType(CType(166, Byte), Integer), CType(CType(198, Byte), Integer), CType(CType(239, Byte), Integer))
        Appearance.Options.UseBackColor = True
        Me.AutoScaleBaseSize = New System.Drawing.Size(5, 14)
        Me.ClientSize = New System.Drawing.Size(1018, 700)
        Me.ControlBox = False
        Me.Controls.Add(Me.lblRodape)
        Me.Controls.Add(Me.lblAguarde)
        Me.Controls.Add(Me.StiOutlookBarInfosProdutos)
        Me.Controls.Add(Me.PanelControl1)
        Me.Controls.Add(Me.BarDockControl3)
        Me.Controls.Add(Me.BarDockControl4)
        Me.Controls.Add(Me.BarDockControl2)
        Me.Controls.Add(Me.BarDockControl1)
        Me.FormBorderStyle = System.Windows.Forms.FormBorderStyle.FixedSingle
        Me.Icon = CType(resources.GetObject("$this.Icon"), System.Drawing.Icon)
        Me.KeyPreview = True
        Me.MinimizeBox = False
        Me.Name = "FRM_Sintegra"
        Me.StartPosition = System.Windows.Forms.FormStartPosition.CenterScreen
        Me.Text = ":: Gerador de Sintegra ::"
        Me.WindowState = System.Windows.Forms.FormWindowState.Maximized
        CType(Me.PanelControl1, System.ComponentModel.ISupportInitialize).EndInit()
        Me.PanelControl1.ResumeLayout(False)
        Me.gbTexto.ResumeLayout(False)
        CType(Me.pbControle.Properties, System.ComponentModel.ISupportInitialize).EndInit()
        Me.StiOutlookBarInfosProdutos.ResumeLayout(False)
        Me.OtkPanelLoja.ResumeLayout(False)
        CType(Me.gdControl, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.GridView5, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.RepositoryItemImageComboBox3, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.GridView6, System.ComponentModel.ISupportInitialize).EndInit()
        Me.OtkPanelPeriodo.ResumeLayout(False)
        Me.grpRegistro74Inventario.ResumeLayout(False)
        CType(Me.txtMesInventario, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.txtAnoInventario, System.ComponentModel.ISupportInitialize).EndInit()
        Me.GroupBox2.ResumeLayout(False)
        Me.GroupBox2.PerformLayout()
        CType(Me.txtMes, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.txtAno, System.ComponentModel.ISupportInitialize).EndInit()
        Me.GroupBox1.ResumeLayout(False)
        CType(Me.chkReg88EAN.Properties, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.chkReg54S.Properties, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.chkReg61.Properties, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.chkReg61R.Properties, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.chkReg88.Properties, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.chkReg75.Properties, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.chkReg74.Properties, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.chkReg70.Properties, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.chkReg55.Properties, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.chkReg51.Properties, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.chkReg53.Properties, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.chkReg54.Properties, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.chkReg50.Properties, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.chkReg50S.Properties, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.chkReg60I.Properties, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.chkReg60D.Properties, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.chkReg60R.Properties, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.chkReg60A.Properties, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.chkReg60M.Properties, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.bmrMenu, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.RepositoryItemImageEdit1, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.RepositoryItemTextEdit3, System.ComponentModel.ISupportInitialize).EndInit()
        Me.ResumeLayout(False)

    End Sub
End Class
