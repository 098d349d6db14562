<Global.Microsoft.VisualBasic.CompilerServices.DesignerGenerated()> _
Partial Class FRM_Compensa_Debito_Automatico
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

    Friend WithEvents panelDataGrid As System.Windows.Forms.Panel
    Friend WithEvents txtNSA As Controles.TextoNumerico
    Friend WithEvents lblNSA As System.Windows.Forms.Label
    Friend WithEvents imlMenu As System.Windows.Forms.ImageList
    Friend WithEvents dlfMenu As DevExpress.LookAndFeel.DefaultLookAndFeel
    Friend WithEvents bmrMenu As DevExpress.XtraBars.BarManager
    Friend WithEvents barMenu As DevExpress.XtraBars.Bar
    Friend WithEvents cboMenuOperacoes As DevExpress.XtraBars.BarSubItem
    Friend WithEvents btnFim As DevExpress.XtraBars.BarButtonItem
    Friend WithEvents barDockControlTop As DevExpress.XtraBars.BarDockControl
    Friend WithEvents barDockControlBottom As DevExpress.XtraBars.BarDockControl
    Friend WithEvents barDockControlLeft As DevExpress.XtraBars.BarDockControl
    Friend WithEvents barDockControlRight As DevExpress.XtraBars.BarDockControl
    Friend WithEvents txtArquivoRetorno As Controles.TextoNumerico
    Friend WithEvents lblNomeArquivo As System.Windows.Forms.Label
    Friend WithEvents lblBanco As System.Windows.Forms.Label
    Friend WithEvents txtBanco As Controles.TextoNumerico
    Friend WithEvents txtCodigoBanco As Controles.TextoNumerico
    Friend WithEvents lblCodigoBanco As System.Windows.Forms.Label
    Friend WithEvents btnMenuConfirmar As DevExpress.XtraBars.BarButtonItem
    Friend WithEvents lblRodaPe As DevExpress.XtraEditors.LabelControl
    Friend WithEvents GroupRegistroCalendarioRecebimento As System.Windows.Forms.GroupBox
    Friend WithEvents GroupRegistroArquivoRetorno As System.Windows.Forms.GroupBox
    Friend WithEvents gridRegistroArquivoRetorno As DevExpress.XtraGrid.GridControl
    Friend WithEvents gvRegistroArquivoRetorno As DevExpress.XtraGrid.Views.Grid.GridView
    Friend WithEvents ColunaConciliado As DevExpress.XtraGrid.Columns.GridColumn
    Friend WithEvents GridView2 As DevExpress.XtraGrid.Views.Grid.GridView
    Friend WithEvents GridColumn2 As DevExpress.XtraGrid.Columns.GridColumn
    Friend WithEvents GridColumn3 As DevExpress.XtraGrid.Columns.GridColumn
    Friend WithEvents GridColumn6 As DevExpress.XtraGrid.Columns.GridColumn
    Friend WithEvents GridColumn4 As DevExpress.XtraGrid.Columns.GridColumn
    Friend WithEvents GridColumn5 As DevExpress.XtraGrid.Columns.GridColumn
    Friend WithEvents gridRegistroCalendarioRecebimento As DevExpress.XtraGrid.GridControl
    Friend WithEvents gvRegistroCalendarioRecebimento As DevExpress.XtraGrid.Views.Grid.GridView
    Friend WithEvents GridView4 As DevExpress.XtraGrid.Views.Grid.GridView
    Friend WithEvents GridColumn12 As DevExpress.XtraGrid.Columns.GridColumn
    Friend WithEvents GridColumn11 As DevExpress.XtraGrid.Columns.GridColumn
    Friend WithEvents GridColumn10 As DevExpress.XtraGrid.Columns.GridColumn
    Friend WithEvents GridColumn9 As DevExpress.XtraGrid.Columns.GridColumn
    Friend WithEvents GridColumn8 As DevExpress.XtraGrid.Columns.GridColumn
    Friend WithEvents GridColumn7 As DevExpress.XtraGrid.Columns.GridColumn
    Friend WithEvents ColunaConciliadoRecebimento As DevExpress.XtraGrid.Columns.GridColumn
    Friend WithEvents GridColumn14 As DevExpress.XtraGrid.Columns.GridColumn
    Friend WithEvents GridColumn15 As DevExpress.XtraGrid.Columns.GridColumn
    Friend WithEvents GridColumn16 As DevExpress.XtraGrid.Columns.GridColumn
    Friend WithEvents GridColumn17 As DevExpress.XtraGrid.Columns.GridColumn
    Private WithEvents btnArquivo As System.Windows.Forms.Button
    Friend WithEvents RepositoryItemCheckEdit1 As DevExpress.XtraEditors.Repository.RepositoryItemCheckEdit
    Friend WithEvents RepositoryItemCheckEdit2 As DevExpress.XtraEditors.Repository.RepositoryItemCheckEdit
    Friend WithEvents GridColumn18 As DevExpress.XtraGrid.Columns.GridColumn
    Friend WithEvents GridColumn1 As DevExpress.XtraGrid.Columns.GridColumn
    Friend WithEvents GridColumn13 As DevExpress.XtraGrid.Columns.GridColumn
    Friend WithEvents groupDadosRemessa As System.Windows.Forms.GroupBox
    <System.Diagnostics.DebuggerStepThrough()> _
  Private Sub InitializeComponent()
        Me.components = New System.ComponentModel.Container
        Dim resources As System.ComponentModel.ComponentResourceManager = New System.ComponentModel.ComponentResourceManager(GetType(FRM_Compensa_Debito_Automatico))
        Me.txtNSA = New Controles.TextoNumerico
        Me.lblNSA = New System.Windows.Forms.Label
        Me.panelDataGrid = New System.Windows.Forms.Panel
        Me.GroupRegistroCalendarioRecebimento = New System.Windows.Forms.GroupBox
        Me.gridRegistroCalendarioRecebimento = New DevExpress.XtraGrid.GridControl
        Me.gvRegistroCalendarioRecebimento = New DevExpress.XtraGrid.Views.Grid.GridView
        Me.ColunaConciliadoRecebimento = New DevExpress.XtraGrid.Columns.GridColumn
        Me.RepositoryItemCheckEdit2 = New DevExpress.XtraEditors.Repository.RepositoryItemCheckEdit
        Me.GridColumn14 = New DevExpress.XtraGrid.Columns.GridColumn
        Me.GridColumn15 = New DevExpress.XtraGrid.Columns.GridColumn
        Me.GridColumn16 = New DevExpress.XtraGrid.Columns.GridColumn
        Me.GridColumn17 = New DevExpress.XtraGrid.Columns.GridColumn
        Me.GridColumn1 = New DevExpress.XtraGrid.Columns.GridColumn
        Me.GridView4 = New DevExpress.XtraGrid.Views.Grid.GridView
        Me.GroupRegistroArquivoRetorno = New System.Windows.Forms.GroupBox
        Me.gridRegistroArquivoRetorno = New DevExpress.XtraGrid.GridControl
        Me.gvRegistroArquivoRetorno = New DevExpress.XtraGrid.Views.Grid.GridView
        Me.ColunaConciliado = New DevExpress.XtraGrid.Columns.GridColumn
        Me.RepositoryItemCheckEdit1 = New DevExpress.XtraEditors.Repository.RepositoryItemCheckEdit
        Me.GridColumn2 = New DevExpress.XtraGrid.Columns.GridColumn
        Me.GridColumn3 = New DevExpress.XtraGrid.Columns.GridColumn
        Me.GridColumn6 = New DevExpress.XtraGrid.Columns.GridColumn
        Me.GridColumn4 = New DevExpress.XtraGrid.Columns.GridColumn
        Me.GridColumn5 = New DevExpress.XtraGrid.Columns.GridColumn
        Me.GridColumn18 = New DevExpress.XtraGrid.Columns.GridColumn
        Me.GridColumn13 = New DevExpress.XtraGrid.Columns.GridColumn
        Me.GridView2 = New DevExpress.XtraGrid.Views.Grid.GridView
        Me.groupDadosRemessa = New System.Windows.Forms.GroupBox
        Me.btnArquivo = New System.Windows.Forms.Button
        Me.txtArquivoRetorno = New Controles.TextoNumerico
        Me.lblNomeArquivo = New System.Windows.Forms.Label
        Me.txtBanco = New Controles.TextoNumerico
        Me.txtCodigoBanco = New Controles.TextoNumerico
        Me.lblCodigoBanco = New System.Windows.Forms.Label
        Me.lblBanco = New System.Windows.Forms.Label
        Me.bmrMenu = New DevExpress.XtraBars.BarManager(Me.components)
        Me.barMenu = New DevExpress.XtraBars.Bar
        Me.cboMenuOperacoes = New DevExpress.XtraBars.BarSubItem
        Me.btnMenuConfirmar = New DevExpress.XtraBars.BarButtonItem
        Me.btnFim = New DevExpress.XtraBars.BarButtonItem
        Me.barDockControlTop = New DevExpress.XtraBars.BarDockControl
        Me.barDockControlBottom = New DevExpress.XtraBars.BarDockControl
        Me.barDockControlLeft = New DevExpress.XtraBars.BarDockControl
        Me.barDockControlRight = New DevExpress.XtraBars.BarDockControl
        Me.imlMenu = New System.Windows.Forms.ImageList(Me.components)
        Me.dlfMenu = New DevExpress.LookAndFeel.DefaultLookAndFeel(Me.components)
        Me.lblRodaPe = New DevExpress.XtraEditors.LabelControl
        Me.GridColumn12 = New DevExpress.XtraGrid.Columns.GridColumn
        Me.GridColumn11 = New DevExpress.XtraGrid.Columns.GridColumn
        Me.GridColumn10 = New DevExpress.XtraGrid.Columns.GridColumn
        Me.GridColumn9 = New DevExpress.XtraGrid.Columns.GridColumn
        Me.GridColumn8 = New DevExpress.XtraGrid.Columns.GridColumn
        Me.GridColumn7 = New DevExpress.XtraGrid.Columns.GridColumn
        Me.panelDataGrid.SuspendLayout()
        Me.GroupRegistroCalendarioRecebimento.SuspendLayout()
        CType(Me.gridRegistroCalendarioRecebimento, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.gvRegistroCalendarioRecebimento, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.RepositoryItemCheckEdit2, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.GridView4, System.ComponentModel.ISupportInitialize).BeginInit()
        Me.GroupRegistroArquivoRetorno.SuspendLayout()
        CType(Me.gridRegistroArquivoRetorno, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.gvRegistroArquivoRetorno, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.RepositoryItemCheckEdit1, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.GridView2, System.ComponentModel.ISupportInitialize).BeginInit()
        Me.groupDadosRemessa.SuspendLayout()
        CType(Me.bmrMenu, System.ComponentModel.ISupportInitialize).BeginInit()
        Me.SuspendLayout()
        '
        'txtNSA
        '
        Me.txtNSA.AutoCompletar = Controles.TextoNumerico.SimNao.Nao
        Me.txtNSA.CorDeFundo = Controles.TextoNumerico.TipoCorDeFundo.Foco
        Me.txtNSA.Enabled = False
        Me.txtNSA.EnterTab = Controles.TextoNumerico.SimNao.Nao
        Me.txtNSA.Foco = Controles.TextoNumerico.TipoGotFocus.SemSelecao
        Me.txtNSA.Font = New System.Drawing.Font("Microsoft Sans Serif", 8.25!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.txtNSA.ForeColor = System.Drawing.Color.Navy
        Me.txtNSA.Formatacao = Controles.TextoNumerico.TipoFormatacao.Nenhum
        Me.txtNSA.FormatacaoTexto = Controles.TextoNumerico.TipoFonteEscolhida.PadraoDaEmpresa
        Me.txtNSA.Location = New System.Drawing.Point(9, 85)
        Me.txtNSA.MaxLength = 100
        Me.txtNSA.MostrarMensagem = True
        Me.txtNSA.Name = "txtNSA"
        Me.txtNSA.ReadOnly = True
        Me.txtNSA.Size = New System.Drawing.Size(46, 20)
        Me.txtNSA.TabIndex = 0
        Me.txtNSA.Tag = ""
        '
        'lblNSA
        '
        Me.lblNSA.BackColor = System.Drawing.Color.Transparent
        Me.lblNSA.Font = New System.Drawing.Font("Arial", 8.25!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.lblNSA.ForeColor = System.Drawing.SystemColors.ControlText
        Me.lblNSA.Location = New System.Drawing.Point(6, 62)
        Me.lblNSA.Name = "lblNSA"
        Me.lblNSA.Size = New System.Drawing.Size(195, 20)
        Me.lblNSA.TabIndex = 222
        Me.lblNSA.Text = "Número Sequencial do Arquivo (NSA)"
        Me.lblNSA.TextAlign = System.Drawing.ContentAlignment.MiddleLeft
        '
        'panelDataGrid
        '
        Me.panelDataGrid.Anchor = CType((((System.Windows.Forms.AnchorStyles.Top Or System.Windows.Forms.AnchorStyles.Bottom) _
                    Or System.Windows.Forms.AnchorStyles.Left) _
                    Or System.Windows.Forms.AnchorStyles.Right), System.Windows.Forms.AnchorStyles)
        Me.panelDataGrid.BackColor = System.Drawing.Color.WhiteSmoke
        Me.panelDataGrid.BorderStyle = System.Windows.Forms.BorderStyle.FixedSingle
        Me.panelDataGrid.Controls.Add(Me.GroupRegistroCalendarioRecebimento)
        Me.panelDataGrid.Controls.Add(Me.GroupRegistroArquivoRetorno)
        Me.panelDataGrid.Controls.Add(Me.groupDadosRemessa)
        Me.panelDataGrid.Font = New System.Drawing.Font("Tahoma", 8.25!)
        Me.panelDataGrid.Location = New System.Drawing.Point(0, 45)
        Me.panelDataGrid.Name = "panelDataGrid"
        Me.panelDataGrid.Size = New System.Drawing.Size(700, 494)
        Me.panelDataGrid.TabIndex = 0
        Me.panelDataGrid.TabStop = True
        '
        'GroupRegistroCalendarioRecebimento
        '
        Me.GroupRegistroCalendarioRecebimento.Anchor = CType(((System.Windows.Forms.AnchorStyles.Top Or System.Windows.Forms.AnchorStyles.Left) _
                    Or System.Windows.Forms.AnchorStyles.Right), System.Windows.Forms.AnchorStyles)
        Me.GroupRegistroCalendarioRecebimento.Controls.Add(Me.gridRegistroCalendarioRecebimento)
        Me.GroupRegistroCalendarioRecebimento.ForeColor = System.Drawing.Color.RoyalBlue
        Me.GroupRegistroCalendarioRecebimento.Location = New System.Drawing.Point(12, 379)
        Me.GroupRegistroCalendarioRecebimento.Name = "GroupRegistroCalendarioRecebimento"
        Me.GroupRegistroCalendarioRecebimento.Size = New System.Drawing.Size(679, 110)
        Me.GroupRegistroCalendarioRecebimento.TabIndex = 232
        Me.GroupRegistroCalendarioRecebimento.TabStop = False
        Me.GroupRegistroCalendarioRecebimento.Text = "Registros Calendário de Recebimento"
        '
        'gridRegistroCalendarioRecebimento
        '
        Me.gridRegistroCalendarioRecebimento.Anchor = CType((System.Windows.Forms.AnchorStyles.Bottom Or System.Windows.Forms.AnchorStyles.Left), System.Windows.Forms.AnchorStyles)
        Me.gridRegistroCalendarioRecebimento.Location = New System.Drawing.Point(2, 20)
        Me.gridRegistroCalendarioRecebimento.LookAndFeel.Style = DevExpress.LookAndFeel.LookAndFeelStyle.UltraFlat
        Me.gridRegistroCalendarioRecebimento.MainView = Me.gvRegistroCalendarioRecebimento
        Me.gridRegistroCalendarioRecebimento.Name = "gridRegistroCalendarioRecebimento"
        Me.gridRegistroCalendarioRecebimento.RepositoryItems.AddRange(New DevExpress.XtraEditors.Repository.RepositoryItem() {Me.RepositoryItemCheckEdit2})
        Me.gridRegistroCalendarioRecebimento.Size = New System.Drawing.Size(676, 84)
        Me.gridRegistroCalendarioRecebimento.TabIndex = 7
        Me.gridRegistroCalendarioRecebimento.ViewCollection.AddRange(New DevExpress.XtraGrid.Views.Base.BaseView() {Me.gvRegistroCalendarioRecebimento, Me.GridView4})
        '
        'gvRegistroCalendarioRecebimento
        '
        Me.gvRegistroCalendarioRecebimento.Appearance.ColumnFilterButton.BackColor = System.Drawing.Color.FromArgb(CType(CType(221, Byte), Integer), CType(CType(236, Byte), Integer), CType(CType(254, Byte), Integer))
        Me.gvRegistroCalendarioRecebimento.Appearance.ColumnFilterButton.BackColor2 = System.Drawing.Color.FromArgb(CType(CType(132, Byte), Integer), CType(CType(171, Byte), Integer), CType(CType(228, Byte), Integer))
        Me.gvRegistroCalendarioRecebimento.Appearance.ColumnFilterButton.BorderColor = System.Drawing.Color.FromArgb(CType(CType(221, Byte), Integer), CType(CType(236, Byte), Integer), CType(CType(254, Byte), Integer))
        Me.gvRegistroCalendarioRecebimento.Appearance.ColumnFilterButton.ForeColor = System.Drawing.Color.Black
        Me.gvRegistroCalendarioRecebimento.Appearance.ColumnFilterButton.GradientMode = System.Drawing.Drawing2D.LinearGradientMode.Vertical
        Me.gvRegistroCalendarioRecebimento.Appearance.ColumnFilterButton.Options.UseBackColor = True
        Me.gvRegistroCalendarioRecebimento.Appearance.ColumnFilterButton.Options.UseBorderColor = True
        Me.gvRegistroCalendarioRecebimento.Appearance.ColumnFilterButton.Options.UseForeColor = True
        Me.gvRegistroCalendarioRecebimento.Appearance.ColumnFilterButtonActive.BackColor = System.Drawing.Color.FromArgb(CType(CType(247, Byte), Integer), CType(CType(251, Byte), Integer), CType(CType(255, Byte), Integer))
        Me.gvRegistroCalendarioRecebimento.Appearance.ColumnFilterButtonActive.BackColor2 = System.Drawing.Color.FromArgb(CType(CType(154, Byte), Integer), CType(CType(190, Byte), Integer), CType(CType(243, Byte), Integer))
        Me.gvRegistroCalendarioRecebimento.Appearance.ColumnFilterButtonActive.BorderColor = System.Drawing.Color.FromArgb(CType(CType(247, Byte), Integer), CType(CType(251, Byte), Integer), CType(CType(255, Byte), Integer))
        Me.gvRegistroCalendarioRecebimento.Appearance.ColumnFilterButtonActive.ForeColor = System.Drawing.Color.Black
        Me.gvRegistroCalendarioRecebimento.Appearance.ColumnFilterButtonActive.GradientMode = System.Drawing.Drawing2D.LinearGradientMode.Vertical
        Me.gvRegistroCalendarioRecebimento.Appearance.ColumnFilterButtonActive.Options.UseBackColor = True
        Me.gvRegistroCalendarioRecebimento.Appearance.ColumnFilterButtonActive.Options.UseBorderColor = True
        Me.gvRegistroCalendarioRecebimento.Appearance.ColumnFilterButtonActive.Options.UseForeColor = True
        Me.gvRegistroCalendarioRecebimento.Appearance.Empty.BackColor = System.Drawing.Color.White
        Me.gvRegistroCalendarioRecebimento.Appearance.Empty.Options.UseBackColor = True
        Me.gvRegistroCalendarioRecebimento.Appearance.EvenRow.BackColor = System.Drawing.Color.FromArgb(CType(CType(231, Byte), Integer), CType(CType(242, Byte), Integer), CType(CType(254, Byte), Integer))
        Me.gvRegistroCalendarioRecebimento.Appearance.EvenRow.Font = New System.Drawing.Font("Arial", 8.25!)
        Me.gvRegistroCalendarioRecebimento.Appearance.EvenRow.ForeColor = System.Drawing.Color.Navy
        Me.gvRegistroCalendarioRecebimento.Appearance.EvenRow.Options.UseBackColor = True
        Me.gvRegistroCalendarioRecebimento.Appearance.EvenRow.Options.UseFont = True
        Me.gvRegistroCalendarioRecebimento.Appearance.EvenRow.Options.UseForeColor = True
        Me.gvRegistroCalendarioRecebimento.Appearance.FilterCloseButton.BackColor = System.Drawing.Color.FromArgb(CType(CType(221, Byte), Integer), CType(CType(236, Byte), Integer), CType(CType(254, Byte), Integer))
        Me.gvRegistroCalendarioRecebimento.Appearance.FilterCloseButton.BackColor2 = System.Drawing.Color.FromArgb(CType(CType(132, Byte), Integer), CType(CType(171, Byte), Integer), CType(CType(228, Byte), Integer))
        Me.gvRegistroCalendarioRecebimento.Appearance.FilterCloseButton.BorderColor = System.Drawing.Color.FromArgb(CType(CType(221, Byte), Integer), CType(CType(236, Byte), Integer), CType(CType(254, Byte), Integer))
        Me.gvRegistroCalendarioRecebimento.Appearance.FilterCloseButton.ForeColor = System.Drawing.Color.Black
        Me.gvRegistroCalendarioRecebimento.Appearance.FilterCloseButton.GradientMode = System.Drawing.Drawing2D.LinearGradientMode.Vertical
        Me.gvRegistroCalendarioRecebimento.Appearance.FilterCloseButton.Options.UseBackColor = True
        Me.gvRegistroCalendarioRecebimento.Appearance.FilterCloseButton.Options.UseBorderColor = True
        Me.gvRegistroCalendarioRecebimento.Appearance.FilterCloseButton.Options.UseForeColor = True
        Me.gvRegistroCalendarioRecebimento.Appearance.FilterPanel.BackColor = System.Drawing.Color.FromArgb(CType(CType(62, Byte), Integer), CType(CType(109, Byte), Integer), CType(CType(185, Byte), Integer))
        Me.gvRegistroCalendarioRecebimento.Appearance.FilterPanel.ForeColor = System.Drawing.Color.White
        Me.gvRegistroCalendarioRecebimento.Appearance.FilterPanel.Options.UseBackColor = True
        Me.gvRegistroCalendarioRecebimento.Appearance.FilterPanel.Options.UseForeColor = True
        Me.gvRegistroCalendarioRecebimento.Appearance.FixedLine.BackColor = System.Drawing.Color.FromArgb(CType(CType(59, Byte), Integer), CType(CType(97, Byte), Integer), CType(CType(156, Byte), Integer))
        Me.gvRegistroCalendarioRecebimento.Appearance.FixedLine.Options.UseBackColor = True
        Me.gvRegistroCalendarioRecebimento.Appearance.FocusedCell.BackColor = System.Drawing.Color.White
        Me.gvRegistroCalendarioRecebimento.Appearance.FocusedCell.ForeColor = System.Drawing.Color.Black
        Me.gvRegistroCalendarioRecebimento.Appearance.FocusedCell.Options.UseBackColor = True
        Me.gvRegistroCalendarioRecebimento.Appearance.FocusedCell.Options.UseForeColor = True
        Me.gvRegistroCalendarioRecebimento.Appearance.FocusedRow.BackColor = System.Drawing.Color.FromArgb(CType(CType(49, Byte), Integer), CType(CType(106, Byte), Integer), CType(CType(197, Byte), Integer))
        Me.gvRegistroCalendarioRecebimento.Appearance.FocusedRow.ForeColor = System.Drawing.Color.White
        Me.gvRegistroCalendarioRecebimento.Appearance.FocusedRow.Options.UseBackColor = True
        Me.gvRegistroCalendarioRecebimento.Appearance.FocusedRow.Options.UseForeColor = True
        Me.gvRegistroCalendarioRecebimento.Appearance.FooterPanel.BackColor = System.Drawing.Color.FromArgb(CType(CType(221, Byte), Integer), CType(CType(236, Byte), Integer), CType(CType(254, Byte), Integer))
        Me.gvRegistroCalendarioRecebimento.Appearance.FooterPanel.BackColor2 = System.Drawing.Color.FromArgb(CType(CType(132, Byte), Integer), CType(CType(171, Byte), Integer), CType(CType(228, Byte), Integer))
        Me.gvRegistroCalendarioRecebimento.Appearance.FooterPanel.BorderColor = System.Drawing.Color.FromArgb(CType(CType(221, Byte), Integer), CType(CType(236, Byte), Integer), CType(CType(254, Byte), Integer))
        Me.gvRegistroCalendarioRecebimento.Appearance.FooterPanel.ForeColor = System.Drawing.Color.Black
        Me.gvRegistroCalendarioRecebimento.Appearance.FooterPanel.GradientMode = System.Drawing.Drawing2D.LinearGradientMode.Vertical
        Me.gvRegistroCalendarioRecebimento.Appearance.FooterPanel.Options.UseBackColor = True
        Me.gvRegistroCalendarioRecebimento.Appearance.FooterPanel.Options.UseBorderColor = True
        Me.gvRegistroCalendarioRecebimento.Appearance.FooterPanel.Options.UseForeColor = True
        Me.gvRegistroCalendarioRecebimento.Appearance.GroupButton.BackColor = System.Drawing.Color.FromArgb(CType(CType(193, Byte), Integer), CType(CType(216, Byte), Integer), CType(CType(247, Byte), Integer))
        Me.gvRegistroCalendarioRecebimento.Appearance.GroupButton.BorderColor = System.Drawing.Color.FromArgb(CType(CType(193, Byte), Integer), CType(CType(216, Byte), Integer), CType(CType(247, Byte), Integer))
        Me.gvRegistroCalendarioRecebimento.Appearance.GroupButton.ForeColor = System.Drawing.Color.Black
        Me.gvRegistroCalendarioRecebimento.Appearance.GroupButton.Options.UseBackColor = True
        Me.gvRegistroCalendarioRecebimento.Appearance.GroupButton.Options.UseBorderColor = True
        Me.gvRegistroCalendarioRecebimento.Appearance.GroupButton.Options.UseForeColor = True
        Me.gvRegistroCalendarioRecebimento.Appearance.GroupFooter.BackColor = System.Drawing.Color.FromArgb(CType(CType(193, Byte), Integer), CType(CType(216, Byte), Integer), CType(CType(247, Byte), Integer))
        Me.gvRegistroCalendarioRecebimento.Appearance.GroupFooter.BorderColor = System.Drawing.Color.FromArgb(CType(CType(193, Byte), Integer), CType(CType(216, Byte), Integer), CType(CType(247, Byte), Integer))
        Me.gvRegistroCalendarioRecebimento.Appearance.GroupFooter.ForeColor = System.Drawing.Color.Black
        Me.gvRegistroCalendarioRecebimento.Appearance.GroupFooter.Options.UseBackColor = True
        Me.gvRegistroCalendarioRecebimento.Appearance.GroupFooter.Options.UseBorderColor = True
        Me.gvRegistroCalendarioRecebimento.Appearance.GroupFooter.Options.UseForeColor = True
        Me.gvRegistroCalendarioRecebimento.Appearance.GroupPanel.BackColor = System.Drawing.Color.FromArgb(CType(CType(62, Byte), Integer), CType(CType(109, Byte), Integer), CType(CType(185, Byte), Integer))
        Me.gvRegistroCalendarioRecebimento.Appearance.GroupPanel.ForeColor = System.Drawing.Color.FromArgb(CType(CType(221, Byte), Integer), CType(CType(236, Byte), Integer), CType(CType(254, Byte), Integer))
        Me.gvRegistroCalendarioRecebimento.Appearance.GroupPanel.Options.UseBackColor = True
        Me.gvRegistroCalendarioRecebimento.Appearance.GroupPanel.Options.UseForeColor = True
        Me.gvRegistroCalendarioRecebimento.Appearance.GroupRow.BackColor = System.Drawing.Color.FromArgb(CType(CType(193, Byte), Integer), CType(CType(216, Byte), Integer), CType(CType(247, Byte), Integer))
        Me.gvRegistroCalendarioRecebimento.Appearance.GroupRow.BorderColor = System.Drawing.Color.FromArgb(CType(CType(193, Byte), Integer), CType(CType(216, Byte), Integer), CType(CType(247, Byte), Integer))
        Me.gvRegistroCalendarioRecebimento.Appearance.GroupRow.Font = New System.Drawing.Font("Arial", 8.25!, System.Drawing.FontStyle.Bold, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.gvRegistroCalendarioRecebimento.Appearance.GroupRow.ForeColor = System.Drawing.Color.Navy
        Me.gvRegistroCalendarioRecebimento.Appearance.GroupRow.Options.UseBackColor = True
        Me.gvRegistroCalendarioRecebimento.Appearance.GroupRow.Options.UseBorderColor = True
        Me.gvRegistroCalendarioRecebimento.Appearance.GroupRow.Options.UseFont = True
        Me.gvRegistroCalendarioRecebimento.Appearance.GroupRow.Options.UseForeColor = True
        Me.gvRegistroCalendarioRecebimento.Appearance.HeaderPanel.BackColor = System.Drawing.Color.FromArgb(CType(CType(221, Byte), Integer), CType(CType(236, Byte), Integer), CType(CType(254, Byte), Integer))
        Me.gvRegistroCalendarioRecebimento.Appearance.HeaderPanel.BackColor2 = System.Drawing.Color.FromArgb(CType(CType(132, Byte), Integer), CType(CType(171, Byte), Integer), CType(CType(228, Byte), Integer))
        Me.gvRegistroCalendarioRecebimento.Appearance.HeaderPanel.BorderColor = System.Drawing.Color.FromArgb(CType(CType(221, Byte), Integer), CType(CType(236, Byte), Integer), CType(CType(254, Byte), Integer))
        Me.gvRegistroCalendarioRecebimento.Appearance.HeaderPanel.Font = New System.Drawing.Font("Arial", 8.25!)
        Me.gvRegistroCalendarioRecebimento.Appearance.HeaderPanel.ForeColor = System.Drawing.Color.Navy
        Me.gvRegistroCalendarioRecebimento.Appearance.HeaderPanel.GradientMode = System.Drawing.Drawing2D.LinearGradientMode.Vertical
        Me.gvRegistroCalendarioRecebimento.Appearance.HeaderPanel.Options.UseBackColor = True
        Me.gvRegistroCalendarioRecebimento.Appearance.HeaderPanel.Options.UseBorderColor = True
        Me.gvRegistroCalendarioRecebimento.Appearance.HeaderPanel.Options.UseFont = True
        Me.gvRegistroCalendarioRecebimento.Appearance.HeaderPanel.Options.UseForeColor = True
        Me.gvRegistroCalendarioRecebimento.Appearance.HideSelectionRow.BackColor = System.Drawing.Color.FromArgb(CType(CType(106, Byte), Integer), CType(CType(153, Byte), Integer), CType(CType(228, Byte), Integer))
        Me.gvRegistroCalendarioRecebimento.Appearance.HideSelectionRow.ForeColor = System.Drawing.Color.FromArgb(CType(CType(208, Byte), Integer), CType(CType(224, Byte), Integer), CType(CType(251, Byte), Integer))
        Me.gvRegistroCalendarioRecebimento.Appearance.HideSelectionRow.Options.UseBackColor = True
        Me.gvRegistroCalendarioRecebimento.Appearance.HideSelectionRow.Options.UseForeColor = True
        Me.gvRegistroCalendarioRecebimento.Appearance.HorzLine.BackColor = System.Drawing.Color.FromArgb(CType(CType(99, Byte), Integer), CType(CType(127, Byte), Integer), CType(CType(196, Byte), Integer))
        Me.gvRegistroCalendarioRecebimento.Appearance.HorzLine.Options.UseBackColor = True
        Me.gvRegistroCalendarioRecebimento.Appearance.OddRow.BackColor = System.Drawing.Color.White
        Me.gvRegistroCalendarioRecebimento.Appearance.OddRow.Font = New System.Drawing.Font("Arial", 8.25!)
        Me.gvRegistroCalendarioRecebimento.Appearance.OddRow.ForeColor = System.Drawing.Color.Navy
        Me.gvRegistroCalendarioRecebimento.Appearance.OddRow.Options.UseBackColor = True
        Me.gvRegistroCalendarioRecebimento.Appearance.OddRow.Options.UseFont = True
        Me.gvRegistroCalendarioRecebimento.Appearance.OddRow.Options.UseForeColor = True
        Me.gvRegistroCalendarioRecebimento.Appearance.Preview.BackColor = System.Drawing.Color.FromArgb(CType(CType(249, Byte), Integer), CType(CType(252, Byte), Integer), CType(CType(255, Byte), Integer))
        Me.gvRegistroCalendarioRecebimento.Appearance.Preview.ForeColor = System.Drawing.Color.FromArgb(CType(CType(88, Byte), Integer), CType(CType(129, Byte), Integer), CType(CType(185, Byte), Integer))
        Me.gvRegistroCalendarioRecebimento.Appearance.Preview.Options.UseBackColor = True
        Me.gvRegistroCalendarioRecebimento.Appearance.Preview.Options.UseForeColor = True
        Me.gvRegistroCalendarioRecebimento.Appearance.Row.BackColor = System.Drawing.Color.White
        Me.gvRegistroCalendarioRecebimento.Appearance.Row.Font = New System.Drawing.Font("Arial", 8.25!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.gvRegistroCalendarioRecebimento.Appearance.Row.ForeColor = System.Drawing.Color.Navy
        Me.gvRegistroCalendarioRecebimento.Appearance.Row.Options.UseBackColor = True
        Me.gvRegistroCalendarioRecebimento.Appearance.Row.Options.UseFont = True
        Me.gvRegistroCalendarioRecebimento.Appearance.Row.Options.UseForeColor = True
        Me.gvRegistroCalendarioRecebimento.Appearance.RowSeparator.BackColor = System.Drawing.Color.White
        Me.gvRegistroCalendarioRecebimento.Appearance.RowSeparator.Options.UseBackColor = True
        Me.gvRegistroCalendarioRecebimento.Appearance.SelectedRow.BackColor = System.Drawing.Color.FromArgb(CType(CType(69, Byte), Integer), CType(CType(126, Byte), Integer), CType(CType(217, Byte), Integer))
        Me.gvRegistroCalendarioRecebimento.Appearance.SelectedRow.ForeColor = System.Drawing.Color.White
        Me.gvRegistroCalendarioRecebimento.Appearance.SelectedRow.Options.UseBackColor = True
        Me.gvRegistroCalendarioRecebimento.Appearance.SelectedRow.Options.UseForeColor = True
        Me.gvRegistroCalendarioRecebimento.Appearance.VertLine.BackColor = System.Drawing.Color.FromArgb(CType(CType(99, Byte), Integer), CType(CType(127, Byte), Integer), CType(CType(196, Byte), Integer))
        Me.gvRegistroCalendarioRecebimento.Appearance.VertLine.Options.UseBackColor = True
        Me.gvRegistroCalendarioRecebimento.BorderStyle = DevExpress.XtraEditors.Controls.BorderStyles.Simple
        Me.gvRegistroCalendarioRecebimento.Columns.AddRange(New DevExpress.XtraGrid.Columns.GridColumn() {Me.ColunaConciliadoRecebimento, Me.GridColumn14, Me.GridColumn15, Me.GridColumn16, Me.GridColumn17, Me.GridColumn1})
        Me.gvRegistroCalendarioRecebimento.CustomizationFormBounds = New System.Drawing.Rectangle(592, 337, 208, 154)
        Me.gvRegistroCalendarioRecebimento.GridControl = Me.gridRegistroCalendarioRecebimento
        Me.gvRegistroCalendarioRecebimento.GroupFooterShowMode = DevExpress.XtraGrid.Views.Grid.GroupFooterShowMode.Hidden
        Me.gvRegistroCalendarioRecebimento.GroupPanelText = "Arraste a coluna para agrupar"
        Me.gvRegistroCalendarioRecebimento.GroupRowHeight = 0
        Me.gvRegistroCalendarioRecebimento.Name = "gvRegistroCalendarioRecebimento"
        Me.gvRegistroCalendarioRecebimento.OptionsBehavior.AllowIncrementalSearch = True
        Me.gvRegistroCalendarioRecebimento.OptionsBehavior.AutoExpandAllGroups = True
        Me.gvRegistroCalendarioRecebimento.OptionsMenu.EnableGroupPanelMenu = False
        Me.gvRegistroCalendarioRecebimento.OptionsNavigation.UseTabKey = False
        Me.gvRegistroCalendarioRecebimento.OptionsPrint.PrintDetails = True
        Me.gvRegistroCalendarioRecebimento.OptionsPrint.PrintFilterInfo = True
        Me.gvRegistroCalendarioRecebimento.OptionsPrint.PrintPreview = True
        Me.gvRegistroCalendarioRecebimento.OptionsView.EnableAppearanceEvenRow = True
        Me.gvRegistroCalendarioRecebimento.OptionsView.EnableAppearanceOddRow = True
        Me.gvRegistroCalendarioRecebimento.OptionsView.ShowGroupPanel = False
        Me.gvRegistroCalendarioRecebimento.OptionsView.ShowHorizontalLines = DevExpress.Utils.DefaultBoolean.[False]
        Me.gvRegistroCalendarioRecebimento.OptionsView.ShowIndicator = False
        Me.gvRegistroCalendarioRecebimento.PaintStyleName = "Style3D"
        '
        'ColunaConciliadoRecebimento
        '
        Me.ColunaConciliadoRecebimento.Caption = "Conciliado"
        Me.ColunaConciliadoRecebimento.ColumnEdit = Me.RepositoryItemCheckEdit2
        Me.ColunaConciliadoRecebimento.FieldName = "Compensado"
        Me.ColunaConciliadoRecebimento.Name = "ColunaConciliadoRecebimento"
        Me.ColunaConciliadoRecebimento.OptionsColumn.AllowEdit = False
        Me.ColunaConciliadoRecebimento.OptionsColumn.AllowFocus = False
        Me.ColunaConciliadoRecebimento.OptionsColumn.AllowGroup = DevExpress.Utils.DefaultBoolean.[False]
        Me.ColunaConciliadoRecebimento.OptionsColumn.AllowMove = False
        Me.ColunaConciliadoRecebimento.OptionsColumn.ReadOnly = True
        Me.ColunaConciliadoRecebimento.Visible = True
        Me.ColunaConciliadoRecebimento.VisibleIndex = 0
        '
        'RepositoryItemCheckEdit2
        '
        Me.RepositoryItemCheckEdit2.AutoHeight = False
        Me.RepositoryItemCheckEdit2.Name = "RepositoryItemCheckEdit2"
        Me.RepositoryItemCheckEdit2.ReadOnly = True
        '
        'GridColumn14
        '
        Me.GridColumn14.Caption = "Documento"
        Me.GridColumn14.FieldName = "NumeroDocumentoDebitoAutomatico"
        Me.GridColumn14.Name = "GridColumn14"
        Me.GridColumn14.OptionsColumn.AllowEdit = False
        Me.GridColumn14.OptionsColumn.AllowFocus = False
        Me.GridColumn14.OptionsColumn.AllowGroup = DevExpress.Utils.DefaultBoolean.[False]
        Me.GridColumn14.OptionsColumn.AllowMove = False
        Me.GridColumn14.OptionsColumn.ReadOnly = True
        Me.GridColumn14.Visible = True
        Me.GridColumn14.VisibleIndex = 1
        '
        'GridColumn15
        '
        Me.GridColumn15.Caption = "Valor"
        Me.GridColumn15.DisplayFormat.FormatString = "{0:n2}"
        Me.GridColumn15.DisplayFormat.FormatType = DevExpress.Utils.FormatType.Custom
        Me.GridColumn15.FieldName = "Valor Líquido"
        Me.GridColumn15.Name = "GridColumn15"
        Me.GridColumn15.OptionsColumn.AllowEdit = False
        Me.GridColumn15.OptionsColumn.AllowFocus = False
        Me.GridColumn15.OptionsColumn.AllowGroup = DevExpress.Utils.DefaultBoolean.[False]
        Me.GridColumn15.OptionsColumn.AllowMove = False
        Me.GridColumn15.OptionsColumn.ReadOnly = True
        Me.GridColumn15.Visible = True
        Me.GridColumn15.VisibleIndex = 2
        '
        'GridColumn16
        '
        Me.GridColumn16.Caption = "Conta"
        Me.GridColumn16.FieldName = "Nome Conta"
        Me.GridColumn16.Name = "GridColumn16"
        Me.GridColumn16.OptionsColumn.AllowEdit = False
        Me.GridColumn16.OptionsColumn.AllowFocus = False
        Me.GridColumn16.OptionsColumn.AllowGroup = DevExpress.Utils.DefaultBoolean.[False]
        Me.GridColumn16.OptionsColumn.AllowMove = False
        Me.GridColumn16.OptionsColumn.ReadOnly = True
        Me.GridColumn16.Visible = True
        Me.GridColumn16.VisibleIndex = 3
        '
        'GridColumn17
        '
        Me.GridColumn17.Caption = "Data Caixa"
        Me.GridColumn17.FieldName = "Data Caixa"
        Me.GridColumn17.Name = "GridColumn17"
        Me.GridColumn17.OptionsColumn.AllowEdit = False
        Me.GridColumn17.OptionsColumn.AllowFocus = False
        Me.GridColumn17.OptionsColumn.AllowGroup = DevExpress.Utils.DefaultBoolean.[False]
        Me.GridColumn17.OptionsColumn.AllowMove = False
        Me.GridColumn17.OptionsColumn.ReadOnly = True
        Me.GridColumn17.Visible = True
        Me.GridColumn17.VisibleIndex = 4
        '
        'GridColumn1
        '
        Me.GridColumn1.Caption = "GridColumn1"
        Me.GridColumn1.FieldName = "Loja"
        Me.GridColumn1.Name = "GridColumn1"
        '
        'GridView4
        '
        Me.GridView4.GridControl = Me.gridRegistroCalendarioRecebimento
        Me.GridView4.Name = "GridView4"
        '
        'GroupRegistroArquivoRetorno
        '
        Me.GroupRegistroArquivoRetorno.Anchor = CType(((System.Windows.Forms.AnchorStyles.Top Or System.Windows.Forms.AnchorStyles.Left) _
                    Or System.Windows.Forms.AnchorStyles.Right), System.Windows.Forms.AnchorStyles)
        Me.GroupRegistroArquivoRetorno.Controls.Add(Me.gridRegistroArquivoRetorno)
        Me.GroupRegistroArquivoRetorno.ForeColor = System.Drawing.Color.RoyalBlue
        Me.GroupRegistroArquivoRetorno.Location = New System.Drawing.Point(11, 134)
        Me.GroupRegistroArquivoRetorno.Name = "GroupRegistroArquivoRetorno"
        Me.GroupRegistroArquivoRetorno.Size = New System.Drawing.Size(679, 239)
        Me.GroupRegistroArquivoRetorno.TabIndex = 231
        Me.GroupRegistroArquivoRetorno.TabStop = False
        Me.GroupRegistroArquivoRetorno.Text = "Registros do Arquivo de Retorno"
        '
        'gridRegistroArquivoRetorno
        '
        Me.gridRegistroArquivoRetorno.Anchor = CType((System.Windows.Forms.AnchorStyles.Bottom Or System.Windows.Forms.AnchorStyles.Left), System.Windows.Forms.AnchorStyles)
        Me.gridRegistroArquivoRetorno.Location = New System.Drawing.Point(3, 20)
        Me.gridRegistroArquivoRetorno.LookAndFeel.Style = DevExpress.LookAndFeel.LookAndFeelStyle.UltraFlat
        Me.gridRegistroArquivoRetorno.MainView = Me.gvRegistroArquivoRetorno
        Me.gridRegistroArquivoRetorno.Name = "gridRegistroArquivoRetorno"
        Me.gridRegistroArquivoRetorno.RepositoryItems.AddRange(New DevExpress.XtraEditors.Repository.RepositoryItem() {Me.RepositoryItemCheckEdit1})
        Me.gridRegistroArquivoRetorno.Size = New System.Drawing.Size(676, 213)
        Me.gridRegistroArquivoRetorno.TabIndex = 6
        Me.gridRegistroArquivoRetorno.ViewCollection.AddRange(New DevExpress.XtraGrid.Views.Base.BaseView() {Me.gvRegistroArquivoRetorno, Me.GridView2})
        '
        'gvRegistroArquivoRetorno
        '
        Me.gvRegistroArquivoRetorno.Appearance.ColumnFilterButton.BackColor = System.Drawing.Color.FromArgb(CType(CType(221, Byte), Integer), CType(CType(236, Byte), Integer), CType(CType(254, Byte), Integer))
        Me.gvRegistroArquivoRetorno.Appearance.ColumnFilterButton.BackColor2 = System.Drawing.Color.FromArgb(CType(CType(132, Byte), Integer), CType(CType(171, Byte), Integer), CType(CType(228, Byte), Integer))
        Me.gvRegistroArquivoRetorno.Appearance.ColumnFilterButton.BorderColor = System.Drawing.Color.FromArgb(CType(CType(221, Byte), Integer), CType(CType(236, Byte), Integer), CType(CType(254, Byte), Integer))
        Me.gvRegistroArquivoRetorno.Appearance.ColumnFilterButton.ForeColor = System.Drawing.Color.Black
        Me.gvRegistroArquivoRetorno.Appearance.ColumnFilterButton.GradientMode = System.Drawing.Drawing2D.LinearGradientMode.Vertical
        Me.gvRegistroArquivoRetorno.Appearance.ColumnFilterButton.Options.UseBackColor = True
        Me.gvRegistroArquivoRetorno.Appearance.ColumnFilterButton.Options.UseBorderColor = True
        Me.gvRegistroArquivoRetorno.Appearance.ColumnFilterButton.Options.UseForeColor = True
        Me.gvRegistroArquivoRetorno.Appearance.ColumnFilterButtonActive.BackColor = System.Drawing.Color.FromArgb(CType(CType(247, Byte), Integer), CType(CType(251, Byte), Integer), CType(CType(255, Byte), Integer))
        Me.gvRegistroArquivoRetorno.Appearance.ColumnFilterButtonActive.BackColor2 = System.Drawing.Color.FromArgb(CType(CType(154, Byte), Integer), CType(CType(190, Byte), Integer), CType(CType(243, Byte), Integer))
        Me.gvRegistroArquivoRetorno.Appearance.ColumnFilterButtonActive.BorderColor = System.Drawing.Color.FromArgb(CType(CType(247, Byte), Integer), CType(CType(251, Byte), Integer), CType(CType(255, Byte), Integer))
        Me.gvRegistroArquivoRetorno.Appearance.ColumnFilterButtonActive.ForeColor = System.Drawing.Color.Black
        Me.gvRegistroArquivoRetorno.Appearance.ColumnFilterButtonActive.GradientMode = System.Drawing.Drawing2D.LinearGradientMode.Vertical
        Me.gvRegistroArquivoRetorno.Appearance.ColumnFilterButtonActive.Options.UseBackColor = True
        Me.gvRegistroArquivoRetorno.Appearance.ColumnFilterButtonActive.Options.UseBorderColor = True
        Me.gvRegistroArquivoRetorno.Appearance.ColumnFilterButtonActive.Options.UseForeColor = True
        Me.gvRegistroArquivoRetorno.Appearance.Empty.BackColor = System.Drawing.Color.White
        Me.gvRegistroArquivoRetorno.Appearance.Empty.Options.UseBackColor = True
        Me.gvRegistroArquivoRetorno.Appearance.EvenRow.BackColor = System.Drawing.Color.FromArgb(CType(CType(231, Byte), Integer), CType(CType(242, Byte), Integer), CType(CType(254, Byte), Integer))
        Me.gvRegistroArquivoRetorno.Appearance.EvenRow.Font = New System.Drawing.Font("Arial", 8.25!)
        Me.gvRegistroArquivoRetorno.Appearance.EvenRow.ForeColor = System.Drawing.Color.Navy
        Me.gvRegistroArquivoRetorno.Appearance.EvenRow.Options.UseBackColor = True
        Me.gvRegistroArquivoRetorno.Appearance.EvenRow.Options.UseFont = True
        Me.gvRegistroArquivoRetorno.Appearance.EvenRow.Options.UseForeColor = True
        Me.gvRegistroArquivoRetorno.Appearance.FilterCloseButton.BackColor = System.Drawing.Color.FromArgb(CType(CType(221, Byte), Integer), CType(CType(236, Byte), Integer), CType(CType(254, Byte), Integer))
        Me.gvRegistroArquivoRetorno.Appearance.FilterCloseButton.BackColor2 = System.Drawing.Color.FromArgb(CType(CType(132, Byte), Integer), CType(CType(171, Byte), Integer), CType(CType(228, Byte), Integer))
        Me.gvRegistroArquivoRetorno.Appearance.FilterCloseButton.BorderColor = System.Drawing.Color.FromArgb(CType(CType(221, Byte), Integer), CType(CType(236, Byte), Integer), CType(CType(254, Byte), Integer))
        Me.gvRegistroArquivoRetorno.Appearance.FilterCloseButton.ForeColor = System.Drawing.Color.Black
        Me.gvRegistroArquivoRetorno.Appearance.FilterCloseButton.GradientMode = System.Drawing.Drawing2D.LinearGradientMode.Vertical
        Me.gvRegistroArquivoRetorno.Appearance.FilterCloseButton.Options.UseBackColor = True
        Me.gvRegistroArquivoRetorno.Appearance.FilterCloseButton.Options.UseBorderColor = True
        Me.gvRegistroArquivoRetorno.Appearance.FilterCloseButton.Options.UseForeColor = True
        Me.gvRegistroArquivoRetorno.Appearance.FilterPanel.BackColor = System.Drawing.Color.FromArgb(CType(CType(62, Byte), Integer), CType(CType(109, Byte), Integer), CType(CType(185, Byte), Integer))
        Me.gvRegistroArquivoRetorno.Appearance.FilterPanel.ForeColor = System.Drawing.Color.White
        Me.gvRegistroArquivoRetorno.Appearance.FilterPanel.Options.UseBackColor = True
        Me.gvRegistroArquivoRetorno.Appearance.FilterPanel.Options.UseForeColor = True
        Me.gvRegistroArquivoRetorno.Appearance.FixedLine.BackColor = System.Drawing.Color.FromArgb(CType(CType(59, Byte), Integer), CType(CType(97, Byte), Integer), CType(CType(156, Byte), Integer))
        Me.gvRegistroArquivoRetorno.Appearance.FixedLine.Options.UseBackColor = True
        Me.gvRegistroArquivoRetorno.Appearance.FixedLine.Options.UseTextOptions = True
        Me.gvRegistroArquivoRetorno.Appearance.FixedLine.TextOptions.WordWrap = DevExpress.Utils.WordWrap.Wrap
        Me.gvRegistroArquivoRetorno.Appearance.FocusedCell.BackColor = System.Drawing.Color.White
        Me.gvRegistroArquivoRetorno.Appearance.FocusedCell.ForeColor = System.Drawing.Color.Black
        Me.gvRegistroArquivoRetorno.Appearance.FocusedCell.Options.UseBackColor = True
        Me.gvRegistroArquivoRetorno.Appearance.FocusedCell.Options.UseForeColor = True
        Me.gvRegistroArquivoRetorno.Appearance.FocusedRow.BackColor = System.Drawing.Color.FromArgb(CType(CType(49, Byte), Integer), CType(CType(106, Byte), Integer), CType(CType(197, Byte), Integer))
        Me.gvRegistroArquivoRetorno.Appearance.FocusedRow.ForeColor = System.Drawing.Color.White
        Me.gvRegistroArquivoRetorno.Appearance.FocusedRow.Options.UseBackColor = True
        Me.gvRegistroArquivoRetorno.Appearance.FocusedRow.Options.UseForeColor = True
        Me.gvRegistroArquivoRetorno.Appearance.FooterPanel.BackColor = System.Drawing.Color.FromArgb(CType(CType(221, Byte), Integer), CType(CType(236, Byte), Integer), CType(CType(254, Byte), Integer))
        Me.gvRegistroArquivoRetorno.Appearance.FooterPanel.BackColor2 = System.Drawing.Color.FromArgb(CType(CType(132, Byte), Integer), CType(CType(171, Byte), Integer), CType(CType(228, Byte), Integer))
        Me.gvRegistroArquivoRetorno.Appearance.FooterPanel.BorderColor = System.Drawing.Color.FromArgb(CType(CType(221, Byte), Integer), CType(CType(236, Byte), Integer), CType(CType(254, Byte), Integer))
        Me.gvRegistroArquivoRetorno.Appearance.FooterPanel.ForeColor = System.Drawing.Color.Black
        Me.gvRegistroArquivoRetorno.Appearance.FooterPanel.GradientMode = System.Drawing.Drawing2D.LinearGradientMode.Vertical
        Me.gvRegistroArquivoRetorno.Appearance.FooterPanel.Options.UseBackColor = True
        Me.gvRegistroArquivoRetorno.Appearance.FooterPanel.Options.UseBorderColor = True
        Me.gvRegistroArquivoRetorno.Appearance.FooterPanel.Options.UseForeColor = True
        Me.gvRegistroArquivoRetorno.Appearance.GroupButton.BackColor = System.Drawing.Color.FromArgb(CType(CType(193, Byte), Integer), CType(CType(216, Byte), Integer), CType(CType(247, Byte), Integer))
        Me.gvRegistroArquivoRetorno.Appearance.GroupButton.BorderColor = System.Drawing.Color.FromArgb(CType(CType(193, Byte), Integer), CType(CType(216, Byte), Integer), CType(CType(247, Byte), Integer))
        Me.gvRegistroArquivoRetorno.Appearance.GroupButton.ForeColor = System.Drawing.Color.Black
        Me.gvRegistroArquivoRetorno.Appearance.GroupButton.Options.UseBackColor = True
        Me.gvRegistroArquivoRetorno.Appearance.GroupButton.Options.UseBorderColor = True
        Me.gvRegistroArquivoRetorno.Appearance.GroupButton.Options.UseForeColor = True
        Me.gvRegistroArquivoRetorno.Appearance.GroupFooter.BackColor = System.Drawing.Color.FromArgb(CType(CType(193, Byte), Integer), CType(CType(216, Byte), Integer), CType(CType(247, Byte), Integer))
        Me.gvRegistroArquivoRetorno.Appearance.GroupFooter.BorderColor = System.Drawing.Color.FromArgb(CType(CType(193, Byte), Integer), CType(CType(216, Byte), Integer), CType(CType(247, Byte), Integer))
        Me.gvRegistroArquivoRetorno.Appearance.GroupFooter.ForeColor = System.Drawing.Color.Black
        Me.gvRegistroArquivoRetorno.Appearance.GroupFooter.Options.UseBackColor = True
        Me.gvRegistroArquivoRetorno.Appearance.GroupFooter.Options.UseBorderColor = True
        Me.gvRegistroArquivoRetorno.Appearance.GroupFooter.Options.UseForeColor = True
        Me.gvRegistroArquivoRetorno.Appearance.GroupPanel.BackColor = System.Drawing.Color.FromArgb(CType(CType(62, Byte), Integer), CType(CType(109, Byte), Integer), CType(CType(185, Byte), Integer))
        Me.gvRegistroArquivoRetorno.Appearance.GroupPanel.ForeColor = System.Drawing.Color.FromArgb(CType(CType(221, Byte), Integer), CType(CType(236, Byte), Integer), CType(CType(254, Byte), Integer))
        Me.gvRegistroArquivoRetorno.Appearance.GroupPanel.Options.UseBackColor = True
        Me.gvRegistroArquivoRetorno.Appearance.GroupPanel.Options.UseForeColor = True
        Me.gvRegistroArquivoRetorno.Appearance.GroupRow.BackColor = System.Drawing.Color.FromArgb(CType(CType(193, Byte), Integer), CType(CType(216, Byte), Integer), CType(CType(247, Byte), Integer))
        Me.gvRegistroArquivoRetorno.Appearance.GroupRow.BorderColor = System.Drawing.Color.FromArgb(CType(CType(193, Byte), Integer), CType(CType(216, Byte), Integer), CType(CType(247, Byte), Integer))
        Me.gvRegistroArquivoRetorno.Appearance.GroupRow.Font = New System.Drawing.Font("Arial", 8.25!, System.Drawing.FontStyle.Bold, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.gvRegistroArquivoRetorno.Appearance.GroupRow.ForeColor = System.Drawing.Color.Navy
        Me.gvRegistroArquivoRetorno.Appearance.GroupRow.Options.UseBackColor = True
        Me.gvRegistroArquivoRetorno.Appearance.GroupRow.Options.UseBorderColor = True
        Me.gvRegistroArquivoRetorno.Appearance.GroupRow.Options.UseFont = True
        Me.gvRegistroArquivoRetorno.Appearance.GroupRow.Options.UseForeColor = True
        Me.gvRegistroArquivoRetorno.Appearance.HeaderPanel.BackColor = System.Drawing.Color.FromArgb(CType(CType(221, Byte), Integer), CType(CType(236, Byte), Integer), CType(CType(254, Byte), Integer))
        Me.gvRegistroArquivoRetorno.Appearance.HeaderPanel.BackColor2 = System.Drawing.Color.FromArgb(CType(CType(132, Byte), Integer), CType(CType(171, Byte), Integer), CType(CType(228, Byte), Integer))
        Me.gvRegistroArquivoRetorno.Appearance.HeaderPanel.BorderColor = System.Drawing.Color.FromArgb(CType(CType(221, Byte), Integer), CType(CType(236, Byte), Integer), CType(CType(254, Byte), Integer))
        Me.gvRegistroArquivoRetorno.Appearance.HeaderPanel.Font = New System.Drawing.Font("Arial", 8.25!)
        Me.gvRegistroArquivoRetorno.Appearance.HeaderPanel.ForeColor = System.Drawing.Color.Navy
        Me.gvRegistroArquivoRetorno.Appearance.HeaderPanel.GradientMode = System.Drawing.Drawing2D.LinearGradientMode.Vertical
        Me.gvRegistroArquivoRetorno.Appearance.HeaderPanel.Options.UseBackColor = True
        Me.gvRegistroArquivoRetorno.Appearance.HeaderPanel.Options.UseBorderColor = True
        Me.gvRegistroArquivoRetorno.Appearance.HeaderPanel.Options.UseFont = True
        Me.gvRegistroArquivoRetorno.Appearance.HeaderPanel.Options.UseForeColor = True
        Me.gvRegistroArquivoRetorno.Appearance.HideSelectionRow.BackColor = System.Drawing.Color.FromArgb(CType(CType(106, Byte), Integer), CType(CType(153, Byte), Integer), CType(CType(228, Byte), Integer))
        Me.gvRegistroArquivoRetorno.Appearance.HideSelectionRow.ForeColor = System.Drawing.Color.FromArgb(CType(CType(208, Byte), Integer), CType(CType(224, Byte), Integer), CType(CType(251, Byte), Integer))
        Me.gvRegistroArquivoRetorno.Appearance.HideSelectionRow.Options.UseBackColor = True
        Me.gvRegistroArquivoRetorno.Appearance.HideSelectionRow.Options.UseForeColor = True
        Me.gvRegistroArquivoRetorno.Appearance.HorzLine.BackColor = System.Drawing.Color.FromArgb(CType(CType(99, Byte), Integer), CType(CType(127, Byte), Integer), CType(CType(196, Byte), Integer))
        Me.gvRegistroArquivoRetorno.Appearance.HorzLine.Options.UseBackColor = True
        Me.gvRegistroArquivoRetorno.Appearance.OddRow.BackColor = System.Drawing.Color.White
        Me.gvRegistroArquivoRetorno.Appearance.OddRow.Font = New System.Drawing.Font("Arial", 8.25!)
        Me.gvRegistroArquivoRetorno.Appearance.OddRow.ForeColor = System.Drawing.Color.Navy
        Me.gvRegistroArquivoRetorno.Appearance.OddRow.Options.UseBackColor = True
        Me.gvRegistroArquivoRetorno.Appearance.OddRow.Options.UseFont = True
        Me.gvRegistroArquivoRetorno.Appearance.OddRow.Options.UseForeColor = True
        Me.gvRegistroArquivoRetorno.Appearance.Preview.BackColor = System.Drawing.Color.FromArgb(CType(CType(249, Byte), Integer), CType(CType(252, Byte), Integer), CType(CType(255, Byte), Integer))
        Me.gvRegistroArquivoRetorno.Appearance.Preview.ForeColor = System.Drawing.Color.FromArgb(CType(CType(88, Byte), Integer), CType(CType(129, Byte), Integer), CType(CType(185, Byte), Integer))
        Me.gvRegistroArquivoRetorno.Appearance.Preview.Options.UseBackColor = True
        Me.gvRegistroArquivoRetorno.Appearance.Preview.Options.UseForeColor = True
        Me.gvRegistroArquivoRetorno.Appearance.Row.BackColor = System.Drawing.Color.White
        Me.gvRegistroArquivoRetorno.Appearance.Row.Font = New System.Drawing.Font("Arial", 8.25!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.gvRegistroArquivoRetorno.Appearance.Row.ForeColor = System.Drawing.Color.Navy
        Me.gvRegistroArquivoRetorno.Appearance.Row.Options.UseBackColor = True
        Me.gvRegistroArquivoRetorno.Appearance.Row.Options.UseFont = True
        Me.gvRegistroArquivoRetorno.Appearance.Row.Options.UseForeColor = True
        Me.gvRegistroArquivoRetorno.Appearance.RowSeparator.BackColor = System.Drawing.Color.White
        Me.gvRegistroArquivoRetorno.Appearance.RowSeparator.Options.UseBackColor = True
        Me.gvRegistroArquivoRetorno.Appearance.SelectedRow.BackColor = System.Drawing.Color.FromArgb(CType(CType(69, Byte), Integer), CType(CType(126, Byte), Integer), CType(CType(217, Byte), Integer))
        Me.gvRegistroArquivoRetorno.Appearance.SelectedRow.ForeColor = System.Drawing.Color.White
        Me.gvRegistroArquivoRetorno.Appearance.SelectedRow.Options.UseBackColor = True
        Me.gvRegistroArquivoRetorno.Appearance.SelectedRow.Options.UseForeColor = True
        Me.gvRegistroArquivoRetorno.Appearance.VertLine.BackColor = System.Drawing.Color.FromArgb(CType(CType(99, Byte), Integer), CType(CType(127, Byte), Integer), CType(CType(196, Byte), Integer))
        Me.gvRegistroArquivoRetorno.Appearance.VertLine.Options.UseBackColor = True
        Me.gvRegistroArquivoRetorno.BestFitMaxRowCount = 2
        Me.gvRegistroArquivoRetorno.BorderStyle = DevExpress.XtraEditors.Controls.BorderStyles.Simple
        Me.gvRegistroArquivoRetorno.Columns.AddRange(New DevExpress.XtraGrid.Columns.GridColumn() {Me.ColunaConciliado, Me.GridColumn2, Me.GridColumn3, Me.GridColumn6, Me.GridColumn4, Me.GridColumn5, Me.GridColumn18, Me.GridColumn13})
        Me.gvRegistroArquivoRetorno.CustomizationFormBounds = New System.Drawing.Rectangle(592, 337, 208, 154)
        Me.gvRegistroArquivoRetorno.GridControl = Me.gridRegistroArquivoRetorno
        Me.gvRegistroArquivoRetorno.GroupFooterShowMode = DevExpress.XtraGrid.Views.Grid.GroupFooterShowMode.Hidden
        Me.gvRegistroArquivoRetorno.GroupPanelText = "Arraste a coluna para agrupar"
        Me.gvRegistroArquivoRetorno.GroupRowHeight = 0
        Me.gvRegistroArquivoRetorno.Name = "gvRegistroArquivoRetorno"
        Me.gvRegistroArquivoRetorno.OptionsBehavior.AllowIncrementalSearch = True
        Me.gvRegistroArquivoRetorno.OptionsBehavior.AutoExpandAllGroups = True
        Me.gvRegistroArquivoRetorno.OptionsMenu.EnableGroupPanelMenu = False
        Me.gvRegistroArquivoRetorno.OptionsNavigation.UseTabKey = False
        Me.gvRegistroArquivoRetorno.OptionsPrint.PrintDetails = True
        Me.gvRegistroArquivoRetorno.OptionsPrint.PrintFilterInfo = True
        Me.gvRegistroArquivoRetorno.OptionsPrint.PrintPreview = True
        Me.gvRegistroArquivoRetorno.OptionsView.EnableAppearanceEvenRow = True
        Me.gvRegistroArquivoRetorno.OptionsView.EnableAppearanceOddRow = True
        Me.gvRegistroArquivoRetorno.OptionsView.RowAutoHeight = True
        Me.gvRegistroArquivoRetorno.OptionsView.ShowGroupPanel = False
        Me.gvRegistroArquivoRetorno.OptionsView.ShowHorizontalLines = DevExpress.Utils.DefaultBoolean.[False]
        Me.gvRegistroArquivoRetorno.OptionsView.ShowIndicator = False
        Me.gvRegistroArquivoRetorno.PaintStyleName = "Style3D"
        '
        'ColunaConciliado
        '
        Me.ColunaConciliado.Caption = "Conciliado"
        Me.ColunaConciliado.ColumnEdit = Me.RepositoryItemCheckEdit1
        Me.ColunaConciliado.FieldName = "Conciliado"
        Me.ColunaConciliado.Name = "ColunaConciliado"
        Me.ColunaConciliado.OptionsColumn.AllowFocus = False
        Me.ColunaConciliado.OptionsColumn.AllowGroup = DevExpress.Utils.DefaultBoolean.[False]
        Me.ColunaConciliado.OptionsColumn.AllowMove = False
        Me.ColunaConciliado.OptionsColumn.AllowSort = DevExpress.Utils.DefaultBoolean.[True]
        Me.ColunaConciliado.OptionsColumn.ReadOnly = True
        Me.ColunaConciliado.UnboundType = DevExpress.Data.UnboundColumnType.[Boolean]
        Me.ColunaConciliado.Visible = True
        Me.ColunaConciliado.VisibleIndex = 0
        Me.ColunaConciliado.Width = 86
        '
        'RepositoryItemCheckEdit1
        '
        Me.RepositoryItemCheckEdit1.AutoHeight = False
        Me.RepositoryItemCheckEdit1.Name = "RepositoryItemCheckEdit1"
        '
        'GridColumn2
        '
        Me.GridColumn2.Caption = "Tipo Operação"
        Me.GridColumn2.FieldName = "TipoOperacao"
        Me.GridColumn2.Name = "GridColumn2"
        Me.GridColumn2.OptionsColumn.AllowEdit = False
        Me.GridColumn2.OptionsColumn.AllowFocus = False
        Me.GridColumn2.OptionsColumn.AllowGroup = DevExpress.Utils.DefaultBoolean.[False]
        Me.GridColumn2.OptionsColumn.AllowMove = False
        Me.GridColumn2.OptionsColumn.ReadOnly = True
        Me.GridColumn2.Visible = True
        Me.GridColumn2.VisibleIndex = 1
        Me.GridColumn2.Width = 86
        '
        'GridColumn3
        '
        Me.GridColumn3.Caption = "Documento"
        Me.GridColumn3.FieldName = "UsoDaEmpresa"
        Me.GridColumn3.Name = "GridColumn3"
        Me.GridColumn3.OptionsColumn.AllowEdit = False
        Me.GridColumn3.OptionsColumn.AllowFocus = False
        Me.GridColumn3.OptionsColumn.AllowGroup = DevExpress.Utils.DefaultBoolean.[False]
        Me.GridColumn3.OptionsColumn.AllowMove = False
        Me.GridColumn3.OptionsColumn.ReadOnly = True
        Me.GridColumn3.Visible = True
        Me.GridColumn3.VisibleIndex = 2
        Me.GridColumn3.Width = 85
        '
        'GridColumn6
        '
        Me.GridColumn6.Caption = "Valor"
        Me.GridColumn6.DisplayFormat.FormatString = "{0:n2}"
        Me.GridColumn6.DisplayFormat.FormatType = DevExpress.Utils.FormatType.Custom
        Me.GridColumn6.FieldName = "ValorOriginalDebito"
        Me.GridColumn6.Name = "GridColumn6"
        Me.GridColumn6.OptionsColumn.AllowEdit = False
        Me.GridColumn6.OptionsColumn.AllowFocus = False
        Me.GridColumn6.OptionsColumn.AllowGroup = DevExpress.Utils.DefaultBoolean.[False]
        Me.GridColumn6.OptionsColumn.AllowMove = False
        Me.GridColumn6.OptionsColumn.ReadOnly = True
        Me.GridColumn6.Visible = True
        Me.GridColumn6.VisibleIndex = 3
        Me.GridColumn6.Width = 85
        '
        'GridColumn4
        '
        Me.GridColumn4.Caption = "Data Débito"
        Me.GridColumn4.FieldName = "DataVencimentoOuDebito"
        Me.GridColumn4.Name = "GridColumn4"
        Me.GridColumn4.OptionsColumn.AllowEdit = False
        Me.GridColumn4.OptionsColumn.AllowFocus = False
        Me.GridColumn4.OptionsColumn.AllowGroup = DevExpress.Utils.DefaultBoolean.[False]
        Me.GridColumn4.OptionsColumn.AllowMove = False
        Me.GridColumn4.OptionsColumn.ReadOnly = True
        Me.GridColumn4.Visible = True
        Me.GridColumn4.VisibleIndex = 4
        Me.GridColumn4.Width = 85
        '
        'GridColumn5
        '
        Me.GridColumn5.AppearanceCell.Options.UseTextOptions = True
        Me.GridColumn5.AppearanceCell.TextOptions.WordWrap = DevExpress.Utils.WordWrap.Wrap
        Me.GridColumn5.Caption = "Status"
        Me.GridColumn5.FieldName = "Status"
        Me.GridColumn5.MinWidth = 247
        Me.GridColumn5.Name = "GridColumn5"
        Me.GridColumn5.OptionsColumn.AllowFocus = False
        Me.GridColumn5.OptionsColumn.AllowMove = False
        Me.GridColumn5.OptionsColumn.ReadOnly = True
        Me.GridColumn5.Visible = True
        Me.GridColumn5.VisibleIndex = 5
        Me.GridColumn5.Width = 247
        '
        'GridColumn18
        '
        Me.GridColumn18.Caption = "GridColumn18"
        Me.GridColumn18.FieldName = "IdentificacaoClienteNaEmpresa"
        Me.GridColumn18.Name = "GridColumn18"
        '
        'GridColumn13
        '
        Me.GridColumn13.Caption = "GridColumn13"
        Me.GridColumn13.FieldName = "CodigoRetorno"
        Me.GridColumn13.Name = "GridColumn13"
        '
        'GridView2
        '
        Me.GridView2.GridControl = Me.gridRegistroArquivoRetorno
        Me.GridView2.Name = "GridView2"
        '
        'groupDadosRemessa
        '
        Me.groupDadosRemessa.Anchor = CType(((System.Windows.Forms.AnchorStyles.Top Or System.Windows.Forms.AnchorStyles.Left) _
                    Or System.Windows.Forms.AnchorStyles.Right), System.Windows.Forms.AnchorStyles)
        Me.groupDadosRemessa.Controls.Add(Me.btnArquivo)
        Me.groupDadosRemessa.Controls.Add(Me.txtArquivoRetorno)
        Me.groupDadosRemessa.Controls.Add(Me.lblNomeArquivo)
        Me.groupDadosRemessa.Controls.Add(Me.txtBanco)
        Me.groupDadosRemessa.Controls.Add(Me.txtCodigoBanco)
        Me.groupDadosRemessa.Controls.Add(Me.lblCodigoBanco)
        Me.groupDadosRemessa.Controls.Add(Me.txtNSA)
        Me.groupDadosRemessa.Controls.Add(Me.lblNSA)
        Me.groupDadosRemessa.Controls.Add(Me.lblBanco)
        Me.groupDadosRemessa.ForeColor = System.Drawing.Color.RoyalBlue
        Me.groupDadosRemessa.Location = New System.Drawing.Point(11, 8)
        Me.groupDadosRemessa.Name = "groupDadosRemessa"
        Me.groupDadosRemessa.Size = New System.Drawing.Size(679, 120)
        Me.groupDadosRemessa.TabIndex = 0
        Me.groupDadosRemessa.TabStop = False
        '
        'btnArquivo
        '
        Me.btnArquivo.Location = New System.Drawing.Point(598, 33)
        Me.btnArquivo.Name = "btnArquivo"
        Me.btnArquivo.Size = New System.Drawing.Size(75, 23)
        Me.btnArquivo.TabIndex = 231
        Me.btnArquivo.Text = "Procurar..."
        Me.btnArquivo.UseVisualStyleBackColor = True
        '
        'txtArquivoRetorno
        '
        Me.txtArquivoRetorno.AutoCompletar = Controles.TextoNumerico.SimNao.Nao
        Me.txtArquivoRetorno.CorDeFundo = Controles.TextoNumerico.TipoCorDeFundo.Foco
        Me.txtArquivoRetorno.Enabled = False
        Me.txtArquivoRetorno.EnterTab = Controles.TextoNumerico.SimNao.Nao
        Me.txtArquivoRetorno.Foco = Controles.TextoNumerico.TipoGotFocus.SemSelecao
        Me.txtArquivoRetorno.Font = New System.Drawing.Font("Microsoft Sans Serif", 8.25!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.txtArquivoRetorno.ForeColor = System.Drawing.Color.Navy
        Me.txtArquivoRetorno.Formatacao = Controles.TextoNumerico.TipoFormatacao.Nenhum
        Me.txtArquivoRetorno.FormatacaoTexto = Controles.TextoNumerico.TipoFonteEscolhida.PadraoDaEmpresa
        Me.txtArquivoRetorno.Location = New System.Drawing.Point(9, 36)
        Me.txtArquivoRetorno.MaxLength = 100
        Me.txtArquivoRetorno.MostrarMensagem = True
        Me.txtArquivoRetorno.Name = "txtArquivoRetorno"
        Me.txtArquivoRetorno.ReadOnly = True
        Me.txtArquivoRetorno.Size = New System.Drawing.Size(583, 20)
        Me.txtArquivoRetorno.TabIndex = 229
        Me.txtArquivoRetorno.Tag = ""
        '
        'lblNomeArquivo
        '
        Me.lblNomeArquivo.BackColor = System.Drawing.Color.Transparent
        Me.lblNomeArquivo.Font = New System.Drawing.Font("Arial", 8.25!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.lblNomeArquivo.ForeColor = System.Drawing.SystemColors.ControlText
        Me.lblNomeArquivo.Location = New System.Drawing.Point(6, 13)
        Me.lblNomeArquivo.Name = "lblNomeArquivo"
        Me.lblNomeArquivo.Size = New System.Drawing.Size(135, 20)
        Me.lblNomeArquivo.TabIndex = 230
        Me.lblNomeArquivo.Text = "Arquivo de Retorno"
        Me.lblNomeArquivo.TextAlign = System.Drawing.ContentAlignment.MiddleLeft
        '
        'txtBanco
        '
        Me.txtBanco.AutoCompletar = Controles.TextoNumerico.SimNao.Nao
        Me.txtBanco.CorDeFundo = Controles.TextoNumerico.TipoCorDeFundo.Foco
        Me.txtBanco.Enabled = False
        Me.txtBanco.EnterTab = Controles.TextoNumerico.SimNao.Nao
        Me.txtBanco.Foco = Controles.TextoNumerico.TipoGotFocus.SemSelecao
        Me.txtBanco.Font = New System.Drawing.Font("Microsoft Sans Serif", 8.25!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.txtBanco.ForeColor = System.Drawing.Color.Navy
        Me.txtBanco.Formatacao = Controles.TextoNumerico.TipoFormatacao.Nenhum
        Me.txtBanco.FormatacaoTexto = Controles.TextoNumerico.TipoFonteEscolhida.PadraoDaEmpresa
        Me.txtBanco.Location = New System.Drawing.Point(292, 85)
        Me.txtBanco.MaxLength = 100
        Me.txtBanco.MostrarMensagem = True
        Me.txtBanco.Name = "txtBanco"
        Me.txtBanco.ReadOnly = True
        Me.txtBanco.Size = New System.Drawing.Size(300, 20)
        Me.txtBanco.TabIndex = 225
        Me.txtBanco.Tag = ""
        '
        'txtCodigoBanco
        '
        Me.txtCodigoBanco.AutoCompletar = Controles.TextoNumerico.SimNao.Nao
        Me.txtCodigoBanco.CorDeFundo = Controles.TextoNumerico.TipoCorDeFundo.Foco
        Me.txtCodigoBanco.Enabled = False
        Me.txtCodigoBanco.EnterTab = Controles.TextoNumerico.SimNao.Nao
        Me.txtCodigoBanco.Foco = Controles.TextoNumerico.TipoGotFocus.SemSelecao
        Me.txtCodigoBanco.Font = New System.Drawing.Font("Microsoft Sans Serif", 8.25!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.txtCodigoBanco.ForeColor = System.Drawing.Color.Navy
        Me.txtCodigoBanco.Formatacao = Controles.TextoNumerico.TipoFormatacao.Nenhum
        Me.txtCodigoBanco.FormatacaoTexto = Controles.TextoNumerico.TipoFonteEscolhida.PadraoDaEmpresa
        Me.txtCodigoBanco.Location = New System.Drawing.Point(210, 85)
        Me.txtCodigoBanco.MaxLength = 100
        Me.txtCodigoBanco.MostrarMensagem = True
        Me.txtCodigoBanco.Name = "txtCodigoBanco"
        Me.txtCodigoBanco.ReadOnly = True
        Me.txtCodigoBanco.Size = New System.Drawing.Size(61, 20)
        Me.txtCodigoBanco.TabIndex = 223
        Me.txtCodigoBanco.Tag = ""
        '
        'lblCodigoBanco
        '
        Me.lblCodigoBanco.BackColor = System.Drawing.Color.Transparent
        Me.lblCodigoBanco.Font = New System.Drawing.Font("Arial", 8.25!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.lblCodigoBanco.ForeColor = System.Drawing.SystemColors.ControlText
        Me.lblCodigoBanco.Location = New System.Drawing.Point(207, 62)
        Me.lblCodigoBanco.Name = "lblCodigoBanco"
        Me.lblCodigoBanco.Size = New System.Drawing.Size(64, 20)
        Me.lblCodigoBanco.TabIndex = 224
        Me.lblCodigoBanco.Text = "Cód. Banco"
        Me.lblCodigoBanco.TextAlign = System.Drawing.ContentAlignment.MiddleLeft
        '
        'lblBanco
        '
        Me.lblBanco.BackColor = System.Drawing.Color.Transparent
        Me.lblBanco.Font = New System.Drawing.Font("Arial", 8.25!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.lblBanco.ForeColor = System.Drawing.SystemColors.ControlText
        Me.lblBanco.Location = New System.Drawing.Point(289, 62)
        Me.lblBanco.Name = "lblBanco"
        Me.lblBanco.Size = New System.Drawing.Size(64, 20)
        Me.lblBanco.TabIndex = 228
        Me.lblBanco.Text = "Banco"
        Me.lblBanco.TextAlign = System.Drawing.ContentAlignment.MiddleLeft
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
        Me.bmrMenu.Items.AddRange(New DevExpress.XtraBars.BarItem() {Me.cboMenuOperacoes, Me.btnFim, Me.btnMenuConfirmar})
        Me.bmrMenu.LargeImages = Me.imlMenu
        Me.bmrMenu.MaxItemId = 38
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
        Me.cboMenuOperacoes.LinksPersistInfo.AddRange(New DevExpress.XtraBars.LinkPersistInfo() {New DevExpress.XtraBars.LinkPersistInfo(Me.btnMenuConfirmar)})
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
        Me.cboMenuOperacoes.PaintStyle = DevExpress.XtraBars.BarItemPaintStyle.CaptionInMenu
        '
        'btnMenuConfirmar
        '
        Me.btnMenuConfirmar.Caption = "Confirmar"
        Me.btnMenuConfirmar.Id = 35
        Me.btnMenuConfirmar.ItemShortcut = New DevExpress.XtraBars.BarShortcut(System.Windows.Forms.Keys.F2)
        Me.btnMenuConfirmar.Name = "btnMenuConfirmar"
        '
        'btnFim
        '
        Me.btnFim.Alignment = DevExpress.XtraBars.BarItemLinkAlignment.Right
        Me.btnFim.Caption = "&Fim"
        Me.btnFim.Id = 21
        Me.btnFim.ImageIndex = 0
        Me.btnFim.Name = "btnFim"
        Me.btnFim.PaintStyle = DevExpress.XtraBars.BarItemPaintStyle.CaptionInMenu
        '
        'barDockControlTop
        '
        Me.barDockControlTop.CausesValidation = False
        Me.barDockControlTop.Dock = System.Windows.Forms.DockStyle.Top
        Me.barDockControlTop.Location = New System.Drawing.Point(0, 0)
        Me.barDockControlTop.Size = New System.Drawing.Size(700, 37)
        '
        'barDockControlBottom
        '
        Me.barDockControlBottom.CausesValidation = False
        Me.barDockControlBottom.Dock = System.Windows.Forms.DockStyle.Bottom
        Me.barDockControlBottom.Location = New System.Drawing.Point(0, 568)
        Me.barDockControlBottom.Size = New System.Drawing.Size(700, 0)
        '
        'barDockControlLeft
        '
        Me.barDockControlLeft.CausesValidation = False
        Me.barDockControlLeft.Dock = System.Windows.Forms.DockStyle.Left
        Me.barDockControlLeft.Location = New System.Drawing.Point(0, 37)
        Me.barDockControlLeft.Size = New System.Drawing.Size(0, 531)
        '
        'barDockControlRight
        '
        Me.barDockControlRight.CausesValidation = False
        Me.barDockControlRight.Dock = System.Windows.Forms.DockStyle.Right
        Me.barDockControlRight.Location = New System.Drawing.Point(700, 37)
        Me.barDockControlRight.Size = New System.Drawing.Size(0, 531)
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
        Me.lblRodaPe.Location = New System.Drawing.Point(0, 545)
        Me.lblRodaPe.Name = "lblRodaPe"
        Me.lblRodaPe.Size = New System.Drawing.Size(700, 22)
        Me.lblRodaPe.TabIndex = 487
        Me.lblRodaPe.Text = "    F2 - Confirmar"
        '
        'GridColumn12
        '
        Me.GridColumn12.Caption = "Status"
        Me.GridColumn12.FieldName = "Status"
        Me.GridColumn12.Name = "GridColumn12"
        Me.GridColumn12.Width = 244
        '
        'GridColumn11
        '
        Me.GridColumn11.Caption = "Data Débito"
        Me.GridColumn11.FieldName = "Data Debito"
        Me.GridColumn11.Name = "GridColumn11"
        Me.GridColumn11.Width = 86
        '
        'GridColumn10
        '
        Me.GridColumn10.Caption = "Valor"
        Me.GridColumn10.FieldName = "Valor"
        Me.GridColumn10.Name = "GridColumn10"
        Me.GridColumn10.Width = 86
        '
        'GridColumn9
        '
        Me.GridColumn9.Caption = "Documento"
        Me.GridColumn9.FieldName = "Documento"
        Me.GridColumn9.Name = "GridColumn9"
        Me.GridColumn9.Width = 86
        '
        'GridColumn8
        '
        Me.GridColumn8.Caption = "Tipo Operação"
        Me.GridColumn8.FieldName = "TipoOperacao"
        Me.GridColumn8.Name = "GridColumn8"
        Me.GridColumn8.Width = 86
        '
        'GridColumn7
        '
        Me.GridColumn7.Caption = "Conciliado"
        Me.GridColumn7.FieldName = "Conciliado"
        Me.GridColumn7.Name = "GridColumn7"
        Me.GridColumn7.OptionsColumn.AllowGroup = DevExpress.Utils.DefaultBoolean.[True]
        Me.GridColumn7.OptionsColumn.AllowSort = DevExpress.Utils.DefaultBoolean.[True]
        Me.GridColumn7.OptionsColumn.ReadOnly = True
        Me.GridColumn7.Width = 86
        '
        'FRM_Compensa_Debito_Automatico
        '
        Me.Appearance.BackColor = System.Drawing.Color.FromArgb(CType(CType(166, Byte), Integer), CType(CType(198, Byte), Integer), CType(CType(239, Byte), Integer))
        Me.Appearance.Options.UseBackColor = True
        Me.AutoScaleBaseSize = New System.Drawing.Size(5, 14)
        Me.ClientSize = New System.Drawing.Size(700, 568)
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
        Me.Name = "FRM_Compensa_Debito_Automatico"
        Me.ShowInTaskbar = False
        Me.StartPosition = System.Windows.Forms.FormStartPosition.CenterScreen
        Me.Text = "Compensação de Débito Automático"
        Me.panelDataGrid.ResumeLayout(False)
        Me.GroupRegistroCalendarioRecebimento.ResumeLayout(False)
        CType(Me.gridRegistroCalendarioRecebimento, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.gvRegistroCalendarioRecebimento, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.RepositoryItemCheckEdit2, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.GridView4, System.ComponentModel.ISupportInitialize).EndInit()
        Me.GroupRegistroArquivoRetorno.ResumeLayout(False)
        CType(Me.gridRegistroArquivoRetorno, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.gvRegistroArquivoRetorno, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.RepositoryItemCheckEdit1, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.GridView2, System.ComponentModel.ISupportInitialize).EndInit()
        Me.groupDadosRemessa.ResumeLayout(False)
        Me.groupDadosRemessa.PerformLayout()
        CType(Me.bmrMenu, System.ComponentModel.ISupportInitialize).EndInit()
        Me.ResumeLayout(False)

    End Sub

End Class
