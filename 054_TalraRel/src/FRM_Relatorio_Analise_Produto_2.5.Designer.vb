Partial Class FRM_Relatorio_Analise_Produto_2
    Inherits DevExpress.XtraEditors.XtraForm

    'NOTE: The following procedure is required by the Windows Form Designer
    'It can be modified using the Windows Form Designer.  
    'Do not modify it using the code editor.
    <System.Diagnostics.DebuggerStepThrough()> _
    Private Sub InitializeComponentPart2()
        '
        'RepositoryItemLookUpEdit10
        '
        Me.RepositoryItemLookUpEdit10.Columns.AddRange(New DevExpress.XtraEditors.Controls.LookUpColumnInfo() {New DevExpress.XtraEditors.Controls.LookUpColumnInfo("Código Conta", "Código", 10, DevExpress.Utils.FormatType.None, "", False, DevExpress.Utils.HorzAlignment.Default), New DevExpress.XtraEditors.Controls.LookUpColumnInfo("Nome Conta", "Conta", 25, DevExpress.Utils.FormatType.None, "", True, DevExpress.Utils.HorzAlignment.Default, DevExpress.Data.ColumnSortOrder.Ascending)})
        Me.RepositoryItemLookUpEdit10.Name = "RepositoryItemLookUpEdit10"
        Me.RepositoryItemLookUpEdit10.NullText = ""
        Me.RepositoryItemLookUpEdit10.PopupBorderStyle = DevExpress.XtraEditors.Controls.PopupBorderStyles.Flat
        Me.RepositoryItemLookUpEdit10.ValidateOnEnterKey = True
        '
        'GridView20
        '
        Me.GridView20.GridControl = Me.gcTransferenciaLojaEntrada
        Me.GridView20.Name = "GridView20"
        '
        'sopTransferenciaLojaSaida
        '
        Me.sopTransferenciaLojaSaida.Collapsed = False
        Me.sopTransferenciaLojaSaida.Controls.Add(Me.gcTransferenciaLojaSaida)
        Me.sopTransferenciaLojaSaida.Dock = System.Windows.Forms.DockStyle.Top
        Me.sopTransferenciaLojaSaida.Location = New System.Drawing.Point(0, 154)
        Me.sopTransferenciaLojaSaida.Name = "sopTransferenciaLojaSaida"
        Me.sopTransferenciaLojaSaida.Padding = New System.Windows.Forms.Padding(2, 22, 2, 0)
        Me.sopTransferenciaLojaSaida.Size = New System.Drawing.Size(708, 22)
        Me.sopTransferenciaLojaSaida.TabIndex = 8
        Me.sopTransferenciaLojaSaida.Text = "Transferências entre Lojas - Saídas"
        '
        'gcTransferenciaLojaSaida
        '
        Me.gcTransferenciaLojaSaida.Anchor = CType(((System.Windows.Forms.AnchorStyles.Top Or System.Windows.Forms.AnchorStyles.Left) _
            Or System.Windows.Forms.AnchorStyles.Right), System.Windows.Forms.AnchorStyles)
        Me.gcTransferenciaLojaSaida.Location = New System.Drawing.Point(6, 26)
        Me.gcTransferenciaLojaSaida.LookAndFeel.Style = DevExpress.LookAndFeel.LookAndFeelStyle.UltraFlat
        Me.gcTransferenciaLojaSaida.MainView = Me.GridView15
        Me.gcTransferenciaLojaSaida.Name = "gcTransferenciaLojaSaida"
        Me.gcTransferenciaLojaSaida.RepositoryItems.AddRange(New DevExpress.XtraEditors.Repository.RepositoryItem() {Me.RepositoryItemCalcEdit8, Me.RepositoryItemLookUpEdit8})
        Me.gcTransferenciaLojaSaida.Size = New System.Drawing.Size(696, 128)
        Me.gcTransferenciaLojaSaida.TabIndex = 52
        Me.gcTransferenciaLojaSaida.ViewCollection.AddRange(New DevExpress.XtraGrid.Views.Base.BaseView() {Me.GridView15, Me.GridView16})
        '
        'GridView15
        '
        Me.GridView15.Appearance.ColumnFilterButton.BackColor = System.Drawing.Color.FromArgb(CType(CType(221, Byte), Integer), CType(CType(236, Byte), Integer), CType(CType(254, Byte), Integer))
        Me.GridView15.Appearance.ColumnFilterButton.BackColor2 = System.Drawing.Color.FromArgb(CType(CType(132, Byte), Integer), CType(CType(171, Byte), Integer), CType(CType(228, Byte), Integer))
        Me.GridView15.Appearance.ColumnFilterButton.BorderColor = System.Drawing.Color.FromArgb(CType(CType(221, Byte), Integer), CType(CType(236, Byte), Integer), CType(CType(254, Byte), Integer))
        Me.GridView15.Appearance.ColumnFilterButton.ForeColor = System.Drawing.Color.Black
        Me.GridView15.Appearance.ColumnFilterButton.GradientMode = System.Drawing.Drawing2D.LinearGradientMode.Vertical
        Me.GridView15.Appearance.ColumnFilterButton.Options.UseBackColor = True
        Me.GridView15.Appearance.ColumnFilterButton.Options.UseBorderColor = True
        Me.GridView15.Appearance.ColumnFilterButton.Options.UseForeColor = True
        Me.GridView15.Appearance.ColumnFilterButtonActive.BackColor = System.Drawing.Color.FromArgb(CType(CType(247, Byte), Integer), CType(CType(251, Byte), Integer), CType(CType(255, Byte), Integer))
        Me.GridView15.Appearance.ColumnFilterButtonActive.BackColor2 = System.Drawing.Color.FromArgb(CType(CType(154, Byte), Integer), CType(CType(190, Byte), Integer), CType(CType(243, Byte), Integer))
        Me.GridView15.Appearance.ColumnFilterButtonActive.BorderColor = System.Drawing.Color.FromArgb(CType(CType(247, Byte), Integer), CType(CType(251, Byte), Integer), CType(CType(255, Byte), Integer))
        Me.GridView15.Appearance.ColumnFilterButtonActive.ForeColor = System.Drawing.Color.Black
        Me.GridView15.Appearance.ColumnFilterButtonActive.GradientMode = System.Drawing.Drawing2D.LinearGradientMode.Vertical
        Me.GridView15.Appearance.ColumnFilterButtonActive.Options.UseBackColor = True
        Me.GridView15.Appearance.ColumnFilterButtonActive.Options.UseBorderColor = True
        Me.GridView15.Appearance.ColumnFilterButtonActive.Options.UseForeColor = True
        Me.GridView15.Appearance.Empty.BackColor = System.Drawing.Color.White
        Me.GridView15.Appearance.Empty.Options.UseBackColor = True
        Me.GridView15.Appearance.EvenRow.BackColor = System.Drawing.Color.FromArgb(CType(CType(231, Byte), Integer), CType(CType(242, Byte), Integer), CType(CType(254, Byte), Integer))
        Me.GridView15.Appearance.EvenRow.Font = New System.Drawing.Font("Arial", 9.0!)
        Me.GridView15.Appearance.EvenRow.ForeColor = System.Drawing.Color.Navy
        Me.GridView15.Appearance.EvenRow.Options.UseBackColor = True
        Me.GridView15.Appearance.EvenRow.Options.UseFont = True
        Me.GridView15.Appearance.EvenRow.Options.UseForeColor = True
        Me.GridView15.Appearance.FilterCloseButton.BackColor = System.Drawing.Color.FromArgb(CType(CType(221, Byte), Integer), CType(CType(236, Byte), Integer), CType(CType(254, Byte), Integer))
        Me.GridView15.Appearance.FilterCloseButton.BackColor2 = System.Drawing.Color.FromArgb(CType(CType(132, Byte), Integer), CType(CType(171, Byte), Integer), CType(CType(228, Byte), Integer))
        Me.GridView15.Appearance.FilterCloseButton.BorderColor = System.Drawing.Color.FromArgb(CType(CType(221, Byte), Integer), CType(CType(236, Byte), Integer), CType(CType(254, Byte), Integer))
        Me.GridView15.Appearance.FilterCloseButton.ForeColor = System.Drawing.Color.Black
        Me.GridView15.Appearance.FilterCloseButton.GradientMode = System.Drawing.Drawing2D.LinearGradientMode.Vertical
        Me.GridView15.Appearance.FilterCloseButton.Options.UseBackColor = True
        Me.GridView15.Appearance.FilterCloseButton.Options.UseBorderColor = True
        Me.GridView15.Appearance.FilterCloseButton.Options.UseForeColor = True
        Me.GridView15.Appearance.FilterPanel.BackColor = System.Drawing.Color.FromArgb(CType(CType(62, Byte), Integer), CType(CType(109, Byte), Integer), CType(CType(185, Byte), Integer))
        Me.GridView15.Appearance.FilterPanel.ForeColor = System.Drawing.Color.White
        Me.GridView15.Appearance.FilterPanel.Options.UseBackColor = True
        Me.GridView15.Appearance.FilterPanel.Options.UseForeColor = True
        Me.GridView15.Appearance.FixedLine.BackColor = System.Drawing.Color.FromArgb(CType(CType(59, Byte), Integer), CType(CType(97, Byte), Integer), CType(CType(156, Byte), Integer))
        Me.GridView15.Appearance.FixedLine.Options.UseBackColor = True
        Me.GridView15.Appearance.FocusedCell.BackColor = System.Drawing.Color.White
        Me.GridView15.Appearance.FocusedCell.Font = New System.Drawing.Font("Arial", 9.0!, System.Drawing.FontStyle.Bold)
        Me.GridView15.Appearance.FocusedCell.ForeColor = System.Drawing.Color.Navy
        Me.GridView15.Appearance.FocusedCell.Options.UseBackColor = True
        Me.GridView15.Appearance.FocusedCell.Options.UseFont = True
        Me.GridView15.Appearance.FocusedCell.Options.UseForeColor = True
        Me.GridView15.Appearance.FocusedRow.BackColor = System.Drawing.Color.FromArgb(CType(CType(49, Byte), Integer), CType(CType(106, Byte), Integer), CType(CType(197, Byte), Integer))
        Me.GridView15.Appearance.FocusedRow.Font = New System.Drawing.Font("Arial", 8.25!)
        Me.GridView15.Appearance.FocusedRow.ForeColor = System.Drawing.Color.White
        Me.GridView15.Appearance.FocusedRow.Options.UseBackColor = True
        Me.GridView15.Appearance.FocusedRow.Options.UseFont = True
        Me.GridView15.Appearance.FocusedRow.Options.UseForeColor = True
        Me.GridView15.Appearance.FooterPanel.BackColor = System.Drawing.Color.FromArgb(CType(CType(221, Byte), Integer), CType(CType(236, Byte), Integer), CType(CType(254, Byte), Integer))
        Me.GridView15.Appearance.FooterPanel.BackColor2 = System.Drawing.Color.FromArgb(CType(CType(132, Byte), Integer), CType(CType(171, Byte), Integer), CType(CType(228, Byte), Integer))
        Me.GridView15.Appearance.FooterPanel.BorderColor = System.Drawing.Color.FromArgb(CType(CType(221, Byte), Integer), CType(CType(236, Byte), Integer), CType(CType(254, Byte), Integer))
        Me.GridView15.Appearance.FooterPanel.Font = New System.Drawing.Font("Arial", 9.0!, System.Drawing.FontStyle.Bold)
        Me.GridView15.Appearance.FooterPanel.ForeColor = System.Drawing.Color.Navy
        Me.GridView15.Appearance.FooterPanel.GradientMode = System.Drawing.Drawing2D.LinearGradientMode.Vertical
        Me.GridView15.Appearance.FooterPanel.Options.UseBackColor = True
        Me.GridView15.Appearance.FooterPanel.Options.UseBorderColor = True
        Me.GridView15.Appearance.FooterPanel.Options.UseFont = True
        Me.GridView15.Appearance.FooterPanel.Options.UseForeColor = True
        Me.GridView15.Appearance.GroupButton.BackColor = System.Drawing.Color.FromArgb(CType(CType(193, Byte), Integer), CType(CType(216, Byte), Integer), CType(CType(247, Byte), Integer))
        Me.GridView15.Appearance.GroupButton.BorderColor = System.Drawing.Color.FromArgb(CType(CType(193, Byte), Integer), CType(CType(216, Byte), Integer), CType(CType(247, Byte), Integer))
        Me.GridView15.Appearance.GroupButton.Font = New System.Drawing.Font("Arial", 7.0!)
        Me.GridView15.Appearance.GroupButton.ForeColor = System.Drawing.Color.Navy
        Me.GridView15.Appearance.GroupButton.Options.UseBackColor = True
        Me.GridView15.Appearance.GroupButton.Options.UseBorderColor = True
        Me.GridView15.Appearance.GroupButton.Options.UseFont = True
        Me.GridView15.Appearance.GroupButton.Options.UseForeColor = True
        Me.GridView15.Appearance.GroupFooter.BackColor = System.Drawing.Color.FromArgb(CType(CType(193, Byte), Integer), CType(CType(216, Byte), Integer), CType(CType(247, Byte), Integer))
        Me.GridView15.Appearance.GroupFooter.BorderColor = System.Drawing.Color.FromArgb(CType(CType(193, Byte), Integer), CType(CType(216, Byte), Integer), CType(CType(247, Byte), Integer))
        Me.GridView15.Appearance.GroupFooter.Font = New System.Drawing.Font("Arial", 9.0!, System.Drawing.FontStyle.Bold)
        Me.GridView15.Appearance.GroupFooter.ForeColor = System.Drawing.Color.Navy
        Me.GridView15.Appearance.GroupFooter.Options.UseBackColor = True
        Me.GridView15.Appearance.GroupFooter.Options.UseBorderColor = True
        Me.GridView15.Appearance.GroupFooter.Options.UseFont = True
        Me.GridView15.Appearance.GroupFooter.Options.UseForeColor = True
        Me.GridView15.Appearance.GroupPanel.BackColor = System.Drawing.Color.FromArgb(CType(CType(62, Byte), Integer), CType(CType(109, Byte), Integer), CType(CType(185, Byte), Integer))
        Me.GridView15.Appearance.GroupPanel.Font = New System.Drawing.Font("Arial", 9.0!, System.Drawing.FontStyle.Bold)
        Me.GridView15.Appearance.GroupPanel.ForeColor = System.Drawing.Color.Navy
        Me.GridView15.Appearance.GroupPanel.Options.UseBackColor = True
        Me.GridView15.Appearance.GroupPanel.Options.UseFont = True
        Me.GridView15.Appearance.GroupPanel.Options.UseForeColor = True
        Me.GridView15.Appearance.GroupRow.BackColor = System.Drawing.Color.FromArgb(CType(CType(193, Byte), Integer), CType(CType(216, Byte), Integer), CType(CType(247, Byte), Integer))
        Me.GridView15.Appearance.GroupRow.BorderColor = System.Drawing.Color.FromArgb(CType(CType(193, Byte), Integer), CType(CType(216, Byte), Integer), CType(CType(247, Byte), Integer))
        Me.GridView15.Appearance.GroupRow.Font = New System.Drawing.Font("Arial", 9.0!, System.Drawing.FontStyle.Bold)
        Me.GridView15.Appearance.GroupRow.ForeColor = System.Drawing.Color.Navy
        Me.GridView15.Appearance.GroupRow.Options.UseBackColor = True
        Me.GridView15.Appearance.GroupRow.Options.UseBorderColor = True
        Me.GridView15.Appearance.GroupRow.Options.UseFont = True
        Me.GridView15.Appearance.GroupRow.Options.UseForeColor = True
        Me.GridView15.Appearance.HeaderPanel.BackColor = System.Drawing.Color.FromArgb(CType(CType(221, Byte), Integer), CType(CType(236, Byte), Integer), CType(CType(254, Byte), Integer))
        Me.GridView15.Appearance.HeaderPanel.BackColor2 = System.Drawing.Color.FromArgb(CType(CType(132, Byte), Integer), CType(CType(171, Byte), Integer), CType(CType(228, Byte), Integer))
        Me.GridView15.Appearance.HeaderPanel.BorderColor = System.Drawing.Color.FromArgb(CType(CType(221, Byte), Integer), CType(CType(236, Byte), Integer), CType(CType(254, Byte), Integer))
        Me.GridView15.Appearance.HeaderPanel.Font = New System.Drawing.Font("Arial", 8.25!)
        Me.GridView15.Appearance.HeaderPanel.ForeColor = System.Drawing.Color.Navy
        Me.GridView15.Appearance.HeaderPanel.GradientMode = System.Drawing.Drawing2D.LinearGradientMode.Vertical
        Me.GridView15.Appearance.HeaderPanel.Options.UseBackColor = True
        Me.GridView15.Appearance.HeaderPanel.Options.UseBorderColor = True
        Me.GridView15.Appearance.HeaderPanel.Options.UseFont = True
        Me.GridView15.Appearance.HeaderPanel.Options.UseForeColor = True
        Me.GridView15.Appearance.HideSelectionRow.BackColor = System.Drawing.Color.FromArgb(CType(CType(106, Byte), Integer), CType(CType(153, Byte), Integer), CType(CType(228, Byte), Integer))
        Me.GridView15.Appearance.HideSelectionRow.ForeColor = System.Drawing.Color.FromArgb(CType(CType(208, Byte), Integer), CType(CType(224, Byte), Integer), CType(CType(251, Byte), Integer))
        Me.GridView15.Appearance.HideSelectionRow.Options.UseBackColor = True
        Me.GridView15.Appearance.HideSelectionRow.Options.UseForeColor = True
        Me.GridView15.Appearance.HorzLine.BackColor = System.Drawing.Color.FromArgb(CType(CType(99, Byte), Integer), CType(CType(127, Byte), Integer), CType(CType(196, Byte), Integer))
        Me.GridView15.Appearance.HorzLine.Options.UseBackColor = True
        Me.GridView15.Appearance.OddRow.BackColor = System.Drawing.Color.White
        Me.GridView15.Appearance.OddRow.Font = New System.Drawing.Font("Arial", 9.0!)
        Me.GridView15.Appearance.OddRow.ForeColor = System.Drawing.Color.Navy
        Me.GridView15.Appearance.OddRow.Options.UseBackColor = True
        Me.GridView15.Appearance.OddRow.Options.UseFont = True
        Me.GridView15.Appearance.OddRow.Options.UseForeColor = True
        Me.GridView15.Appearance.Preview.BackColor = System.Drawing.Color.FromArgb(CType(CType(249, Byte), Integer), CType(CType(252, Byte), Integer), CType(CType(255, Byte), Integer))
        Me.GridView15.Appearance.Preview.ForeColor = System.Drawing.Color.FromArgb(CType(CType(88, Byte), Integer), CType(CType(129, Byte), Integer), CType(CType(185, Byte), Integer))
        Me.GridView15.Appearance.Preview.Options.UseBackColor = True
        Me.GridView15.Appearance.Preview.Options.UseForeColor = True
        Me.GridView15.Appearance.Row.BackColor = System.Drawing.Color.White
        Me.GridView15.Appearance.Row.Font = New System.Drawing.Font("Arial", 9.0!)
        Me.GridView15.Appearance.Row.ForeColor = System.Drawing.Color.Navy
        Me.GridView15.Appearance.Row.Options.UseBackColor = True
        Me.GridView15.Appearance.Row.Options.UseFont = True
        Me.GridView15.Appearance.Row.Options.UseForeColor = True
        Me.GridView15.Appearance.RowSeparator.BackColor = System.Drawing.Color.White
        Me.GridView15.Appearance.RowSeparator.Options.UseBackColor = True
        Me.GridView15.Appearance.SelectedRow.BackColor = System.Drawing.Color.FromArgb(CType(CType(69, Byte), Integer), CType(CType(126, Byte), Integer), CType(CType(217, Byte), Integer))
        Me.GridView15.Appearance.SelectedRow.Font = New System.Drawing.Font("Arial", 9.0!, System.Drawing.FontStyle.Bold)
        Me.GridView15.Appearance.SelectedRow.ForeColor = System.Drawing.Color.White
        Me.GridView15.Appearance.SelectedRow.Options.UseBackColor = True
        Me.GridView15.Appearance.SelectedRow.Options.UseFont = True
        Me.GridView15.Appearance.SelectedRow.Options.UseForeColor = True
        Me.GridView15.Appearance.VertLine.BackColor = System.Drawing.Color.FromArgb(CType(CType(99, Byte), Integer), CType(CType(127, Byte), Integer), CType(CType(196, Byte), Integer))
        Me.GridView15.Appearance.VertLine.Options.UseBackColor = True
        Me.GridView15.AppearancePrint.EvenRow.BackColor = System.Drawing.Color.FromArgb(CType(CType(224, Byte), Integer), CType(CType(224, Byte), Integer), CType(CType(224, Byte), Integer))
        Me.GridView15.AppearancePrint.EvenRow.Font = New System.Drawing.Font("Arial", 6.75!)
        Me.GridView15.AppearancePrint.EvenRow.Options.UseBackColor = True
        Me.GridView15.AppearancePrint.EvenRow.Options.UseFont = True
        Me.GridView15.AppearancePrint.EvenRow.Options.UseTextOptions = True
        Me.GridView15.AppearancePrint.EvenRow.TextOptions.VAlignment = DevExpress.Utils.VertAlignment.Top
        Me.GridView15.AppearancePrint.FilterPanel.Font = New System.Drawing.Font("Arial", 8.25!)
        Me.GridView15.AppearancePrint.FilterPanel.Options.UseFont = True
        Me.GridView15.AppearancePrint.FooterPanel.BackColor = System.Drawing.Color.White
        Me.GridView15.AppearancePrint.FooterPanel.Font = New System.Drawing.Font("Arial", 9.75!, System.Drawing.FontStyle.Bold)
        Me.GridView15.AppearancePrint.FooterPanel.Options.UseBackColor = True
        Me.GridView15.AppearancePrint.FooterPanel.Options.UseFont = True
        Me.GridView15.AppearancePrint.FooterPanel.Options.UseTextOptions = True
        Me.GridView15.AppearancePrint.FooterPanel.TextOptions.HAlignment = DevExpress.Utils.HorzAlignment.Far
        Me.GridView15.AppearancePrint.GroupFooter.BackColor = System.Drawing.Color.White
        Me.GridView15.AppearancePrint.GroupFooter.BackColor2 = System.Drawing.Color.White
        Me.GridView15.AppearancePrint.GroupFooter.BorderColor = System.Drawing.Color.White
        Me.GridView15.AppearancePrint.GroupFooter.Font = New System.Drawing.Font("Arial", 9.0!, CType((System.Drawing.FontStyle.Bold Or System.Drawing.FontStyle.Italic), System.Drawing.FontStyle))
        Me.GridView15.AppearancePrint.GroupFooter.GradientMode = System.Drawing.Drawing2D.LinearGradientMode.Vertical
        Me.GridView15.AppearancePrint.GroupFooter.Options.UseBackColor = True
        Me.GridView15.AppearancePrint.GroupFooter.Options.UseBorderColor = True
        Me.GridView15.AppearancePrint.GroupFooter.Options.UseFont = True
        Me.GridView15.AppearancePrint.GroupFooter.Options.UseTextOptions = True
        Me.GridView15.AppearancePrint.GroupFooter.TextOptions.HAlignment = DevExpress.Utils.HorzAlignment.Far
        Me.GridView15.AppearancePrint.GroupFooter.TextOptions.WordWrap = DevExpress.Utils.WordWrap.NoWrap
        Me.GridView15.AppearancePrint.GroupRow.BackColor = System.Drawing.Color.LightGray
        Me.GridView15.AppearancePrint.GroupRow.BackColor2 = System.Drawing.Color.White
        Me.GridView15.AppearancePrint.GroupRow.BorderColor = System.Drawing.Color.White
        Me.GridView15.AppearancePrint.GroupRow.Font = New System.Drawing.Font("Arial", 9.0!, System.Drawing.FontStyle.Bold)
        Me.GridView15.AppearancePrint.GroupRow.Options.UseBackColor = True
        Me.GridView15.AppearancePrint.GroupRow.Options.UseBorderColor = True
        Me.GridView15.AppearancePrint.GroupRow.Options.UseFont = True
        Me.GridView15.AppearancePrint.GroupRow.Options.UseTextOptions = True
        Me.GridView15.AppearancePrint.GroupRow.TextOptions.HAlignment = DevExpress.Utils.HorzAlignment.Near
        Me.GridView15.AppearancePrint.HeaderPanel.BackColor = System.Drawing.Color.FromArgb(CType(CType(224, Byte), Integer), CType(CType(224, Byte), Integer), CType(CType(224, Byte), Integer))
        Me.GridView15.AppearancePrint.HeaderPanel.BackColor2 = System.Drawing.Color.White
        Me.GridView15.AppearancePrint.HeaderPanel.BorderColor = System.Drawing.Color.White
        Me.GridView15.AppearancePrint.HeaderPanel.Font = New System.Drawing.Font("Arial", 8.25!)
        Me.GridView15.AppearancePrint.HeaderPanel.Options.UseBackColor = True
        Me.GridView15.AppearancePrint.HeaderPanel.Options.UseBorderColor = True
        Me.GridView15.AppearancePrint.HeaderPanel.Options.UseFont = True
        Me.GridView15.AppearancePrint.Lines.BackColor = System.Drawing.Color.Gray
        Me.GridView15.AppearancePrint.Lines.Font = New System.Drawing.Font("Arial", 8.25!)
        Me.GridView15.AppearancePrint.Lines.Options.UseBackColor = True
        Me.GridView15.AppearancePrint.Lines.Options.UseFont = True
        Me.GridView15.AppearancePrint.OddRow.BackColor = System.Drawing.Color.White
        Me.GridView15.AppearancePrint.OddRow.Font = New System.Drawing.Font("Arial", 6.75!)
        Me.GridView15.AppearancePrint.OddRow.Options.UseBackColor = True
        Me.GridView15.AppearancePrint.OddRow.Options.UseFont = True
        Me.GridView15.AppearancePrint.OddRow.Options.UseTextOptions = True
        Me.GridView15.AppearancePrint.OddRow.TextOptions.VAlignment = DevExpress.Utils.VertAlignment.Top
        Me.GridView15.AppearancePrint.Preview.Font = New System.Drawing.Font("Arial", 8.25!)
        Me.GridView15.AppearancePrint.Preview.Options.UseFont = True
        Me.GridView15.AppearancePrint.Row.Font = New System.Drawing.Font("Arial", 8.25!)
        Me.GridView15.AppearancePrint.Row.Options.UseFont = True
        Me.GridView15.AppearancePrint.Row.Options.UseTextOptions = True
        Me.GridView15.AppearancePrint.Row.TextOptions.VAlignment = DevExpress.Utils.VertAlignment.Top
        Me.GridView15.BorderStyle = DevExpress.XtraEditors.Controls.BorderStyles.Simple
        Me.GridView15.Columns.AddRange(New DevExpress.XtraGrid.Columns.GridColumn() {Me.ColDataTransferenciaLojaSaida, Me.ColQtdeTransferenciaLojaSaida, Me.ColQtdeTransferenciaLojaSaidaUnCompra})
        Me.GridView15.CustomizationFormBounds = New System.Drawing.Rectangle(806, 491, 208, 154)
        Me.GridView15.GridControl = Me.gcTransferenciaLojaSaida
        Me.GridView15.GroupRowHeight = 0
        Me.GridView15.Name = "GridView15"
        Me.GridView15.OptionsMenu.EnableGroupPanelMenu = False
        Me.GridView15.OptionsNavigation.UseTabKey = False
        Me.GridView15.OptionsPrint.PrintDetails = True
        Me.GridView15.OptionsPrint.PrintFilterInfo = True
        Me.GridView15.OptionsPrint.PrintPreview = True
        Me.GridView15.OptionsPrint.PrintVertLines = False
        Me.GridView15.OptionsView.EnableAppearanceEvenRow = True
        Me.GridView15.OptionsView.EnableAppearanceOddRow = True
        Me.GridView15.OptionsView.ShowFooter = True
        Me.GridView15.OptionsView.ShowGroupPanel = False
        Me.GridView15.OptionsView.ShowHorizontalLines = DevExpress.Utils.DefaultBoolean.[False]
        Me.GridView15.OptionsView.ShowIndicator = False
        Me.GridView15.PaintStyleName = "MixedXP"
        '
        'ColDataTransferenciaLojaSaida
        '
        Me.ColDataTransferenciaLojaSaida.AppearanceCell.Font = New System.Drawing.Font("Arial", 8.25!)
        Me.ColDataTransferenciaLojaSaida.AppearanceCell.ForeColor = System.Drawing.Color.Navy
        Me.ColDataTransferenciaLojaSaida.AppearanceCell.Options.UseFont = True
        Me.ColDataTransferenciaLojaSaida.AppearanceCell.Options.UseForeColor = True
        Me.ColDataTransferenciaLojaSaida.AppearanceCell.Options.UseTextOptions = True
        Me.ColDataTransferenciaLojaSaida.AppearanceCell.TextOptions.HAlignment = DevExpress.Utils.HorzAlignment.Center
        Me.ColDataTransferenciaLojaSaida.AppearanceHeader.Font = New System.Drawing.Font("Arial", 8.25!)
        Me.ColDataTransferenciaLojaSaida.AppearanceHeader.Options.UseFont = True
        Me.ColDataTransferenciaLojaSaida.AppearanceHeader.Options.UseTextOptions = True
        Me.ColDataTransferenciaLojaSaida.AppearanceHeader.TextOptions.HAlignment = DevExpress.Utils.HorzAlignment.Center
        Me.ColDataTransferenciaLojaSaida.Caption = "Data"
        Me.ColDataTransferenciaLojaSaida.FieldName = "Data"
        Me.ColDataTransferenciaLojaSaida.Name = "ColDataTransferenciaLojaSaida"
        Me.ColDataTransferenciaLojaSaida.OptionsColumn.AllowEdit = False
        Me.ColDataTransferenciaLojaSaida.OptionsColumn.AllowFocus = False
        Me.ColDataTransferenciaLojaSaida.OptionsColumn.AllowSort = DevExpress.Utils.DefaultBoolean.[True]
        Me.ColDataTransferenciaLojaSaida.OptionsColumn.ReadOnly = True
        Me.ColDataTransferenciaLojaSaida.Visible = True
        Me.ColDataTransferenciaLojaSaida.VisibleIndex = 0
        Me.ColDataTransferenciaLojaSaida.Width = 245
        '
        'ColQtdeTransferenciaLojaSaida
        '
        Me.ColQtdeTransferenciaLojaSaida.AppearanceCell.Font = New System.Drawing.Font("Arial", 8.25!)
        Me.ColQtdeTransferenciaLojaSaida.AppearanceCell.ForeColor = System.Drawing.Color.Navy
        Me.ColQtdeTransferenciaLojaSaida.AppearanceCell.Options.UseFont = True
        Me.ColQtdeTransferenciaLojaSaida.AppearanceCell.Options.UseForeColor = True
        Me.ColQtdeTransferenciaLojaSaida.AppearanceCell.Options.UseTextOptions = True
        Me.ColQtdeTransferenciaLojaSaida.AppearanceCell.TextOptions.HAlignment = DevExpress.Utils.HorzAlignment.Far
        Me.ColQtdeTransferenciaLojaSaida.AppearanceHeader.Font = New System.Drawing.Font("Arial", 8.25!)
        Me.ColQtdeTransferenciaLojaSaida.AppearanceHeader.Options.UseFont = True
        Me.ColQtdeTransferenciaLojaSaida.AppearanceHeader.Options.UseTextOptions = True
        Me.ColQtdeTransferenciaLojaSaida.AppearanceHeader.TextOptions.HAlignment = DevExpress.Utils.HorzAlignment.Far
        Me.ColQtdeTransferenciaLojaSaida.Caption = "Qtde"
        Me.ColQtdeTransferenciaLojaSaida.FieldName = "Quantidade"
        Me.ColQtdeTransferenciaLojaSaida.Name = "ColQtdeTransferenciaLojaSaida"
        Me.ColQtdeTransferenciaLojaSaida.OptionsColumn.AllowEdit = False
        Me.ColQtdeTransferenciaLojaSaida.OptionsColumn.AllowFocus = False
        Me.ColQtdeTransferenciaLojaSaida.OptionsColumn.AllowSort = DevExpress.Utils.DefaultBoolean.[True]
        Me.ColQtdeTransferenciaLojaSaida.OptionsColumn.ReadOnly = True
        Me.ColQtdeTransferenciaLojaSaida.Summary.AddRange(New DevExpress.XtraGrid.GridSummaryItem() {New DevExpress.XtraGrid.GridColumnSummaryItem(DevExpress.Data.SummaryItemType.Sum, "Quantidade", "{0:n3}")})
        Me.ColQtdeTransferenciaLojaSaida.Visible = True
        Me.ColQtdeTransferenciaLojaSaida.VisibleIndex = 1
        Me.ColQtdeTransferenciaLojaSaida.Width = 244
        '
        'ColQtdeTransferenciaLojaSaidaUnCompra
        '
        Me.ColQtdeTransferenciaLojaSaidaUnCompra.AppearanceCell.Font = New System.Drawing.Font("Arial", 8.25!)
        Me.ColQtdeTransferenciaLojaSaidaUnCompra.AppearanceCell.ForeColor = System.Drawing.Color.Navy
        Me.ColQtdeTransferenciaLojaSaidaUnCompra.AppearanceCell.Options.UseFont = True
        Me.ColQtdeTransferenciaLojaSaidaUnCompra.AppearanceCell.Options.UseForeColor = True
        Me.ColQtdeTransferenciaLojaSaidaUnCompra.AppearanceCell.Options.UseTextOptions = True
        Me.ColQtdeTransferenciaLojaSaidaUnCompra.AppearanceCell.TextOptions.HAlignment = DevExpress.Utils.HorzAlignment.Far
        Me.ColQtdeTransferenciaLojaSaidaUnCompra.AppearanceHeader.Font = New System.Drawing.Font("Arial", 8.25!)
        Me.ColQtdeTransferenciaLojaSaidaUnCompra.AppearanceHeader.Options.UseFont = True
        Me.ColQtdeTransferenciaLojaSaidaUnCompra.AppearanceHeader.Options.UseTextOptions = True
        Me.ColQtdeTransferenciaLojaSaidaUnCompra.AppearanceHeader.TextOptions.HAlignment = DevExpress.Utils.HorzAlignment.Far
        Me.ColQtdeTransferenciaLojaSaidaUnCompra.Caption = "Qtde Un. Compra"
        Me.ColQtdeTransferenciaLojaSaidaUnCompra.DisplayFormat.FormatString = "{0:n3}"
        Me.ColQtdeTransferenciaLojaSaidaUnCompra.DisplayFormat.FormatType = DevExpress.Utils.FormatType.Numeric
        Me.ColQtdeTransferenciaLojaSaidaUnCompra.FieldName = "Quantidade Compra"
        Me.ColQtdeTransferenciaLojaSaidaUnCompra.Name = "ColQtdeTransferenciaLojaSaidaUnCompra"
        Me.ColQtdeTransferenciaLojaSaidaUnCompra.OptionsColumn.AllowEdit = False
        Me.ColQtdeTransferenciaLojaSaidaUnCompra.OptionsColumn.AllowFocus = False
        Me.ColQtdeTransferenciaLojaSaidaUnCompra.OptionsColumn.AllowSort = DevExpress.Utils.DefaultBoolean.[True]
        Me.ColQtdeTransferenciaLojaSaidaUnCompra.OptionsColumn.ReadOnly = True
        Me.ColQtdeTransferenciaLojaSaidaUnCompra.Summary.AddRange(New DevExpress.XtraGrid.GridSummaryItem() {New DevExpress.XtraGrid.GridColumnSummaryItem(DevExpress.Data.SummaryItemType.Sum, "Quantidade Compra", "{0:n3}")})
        Me.ColQtdeTransferenciaLojaSaidaUnCompra.Visible = True
        Me.ColQtdeTransferenciaLojaSaidaUnCompra.VisibleIndex = 2
        Me.ColQtdeTransferenciaLojaSaidaUnCompra.Width = 205
        '
        'RepositoryItemCalcEdit8
        '
        Me.RepositoryItemCalcEdit8.AutoHeight = False
        Me.RepositoryItemCalcEdit8.Buttons.AddRange(New DevExpress.XtraEditors.Controls.EditorButton() {New DevExpress.XtraEditors.Controls.EditorButton(DevExpress.XtraEditors.Controls.ButtonPredefines.Combo)})
        Me.RepositoryItemCalcEdit8.Name = "RepositoryItemCalcEdit8"
        '
        'RepositoryItemLookUpEdit8
        '
        Me.RepositoryItemLookUpEdit8.AllowNullInput = DevExpress.Utils.DefaultBoolean.[True]
        Me.RepositoryItemLookUpEdit8.Appearance.Font = New System.Drawing.Font("Arial", 12.0!, System.Drawing.FontStyle.Bold, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.RepositoryItemLookUpEdit8.Appearance.ForeColor = System.Drawing.Color.Navy
        Me.RepositoryItemLookUpEdit8.Appearance.Options.UseFont = True
        Me.RepositoryItemLookUpEdit8.Appearance.Options.UseForeColor = True
        Me.RepositoryItemLookUpEdit8.AppearanceDropDown.Font = New System.Drawing.Font("Arial", 10.0!, System.Drawing.FontStyle.Bold, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.RepositoryItemLookUpEdit8.AppearanceDropDown.ForeColor = System.Drawing.Color.Navy
        Me.RepositoryItemLookUpEdit8.AppearanceDropDown.Options.UseFont = True
        Me.RepositoryItemLookUpEdit8.AppearanceDropDown.Options.UseForeColor = True
        Me.RepositoryItemLookUpEdit8.AppearanceDropDownHeader.Font = New System.Drawing.Font("Arial", 8.0!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.RepositoryItemLookUpEdit8.AppearanceDropDownHeader.ForeColor = System.Drawing.Color.Navy
        Me.RepositoryItemLookUpEdit8.AppearanceDropDownHeader.Options.UseFont = True
        Me.RepositoryItemLookUpEdit8.AppearanceDropDownHeader.Options.UseForeColor = True
        Me.RepositoryItemLookUpEdit8.AppearanceFocused.Font = New System.Drawing.Font("Arial", 12.0!, System.Drawing.FontStyle.Bold, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.RepositoryItemLookUpEdit8.AppearanceFocused.ForeColor = System.Drawing.Color.Navy
        Me.RepositoryItemLookUpEdit8.AppearanceFocused.Options.UseFont = True
        Me.RepositoryItemLookUpEdit8.AppearanceFocused.Options.UseForeColor = True
        Me.RepositoryItemLookUpEdit8.AutoHeight = False
        Me.RepositoryItemLookUpEdit8.Buttons.AddRange(New DevExpress.XtraEditors.Controls.EditorButton() {New DevExpress.XtraEditors.Controls.EditorButton(DevExpress.XtraEditors.Controls.ButtonPredefines.Combo)})
        Me.RepositoryItemLookUpEdit8.CaseSensitiveSearch = True
        Me.RepositoryItemLookUpEdit8.CharacterCasing = System.Windows.Forms.CharacterCasing.Upper
        Me.RepositoryItemLookUpEdit8.Columns.AddRange(New DevExpress.XtraEditors.Controls.LookUpColumnInfo() {New DevExpress.XtraEditors.Controls.LookUpColumnInfo("Código Conta", "Código", 10, DevExpress.Utils.FormatType.None, "", False, DevExpress.Utils.HorzAlignment.Default), New DevExpress.XtraEditors.Controls.LookUpColumnInfo("Nome Conta", "Conta", 25, DevExpress.Utils.FormatType.None, "", True, DevExpress.Utils.HorzAlignment.Default, DevExpress.Data.ColumnSortOrder.Ascending)})
        Me.RepositoryItemLookUpEdit8.Name = "RepositoryItemLookUpEdit8"
        Me.RepositoryItemLookUpEdit8.NullText = ""
        Me.RepositoryItemLookUpEdit8.PopupBorderStyle = DevExpress.XtraEditors.Controls.PopupBorderStyles.Flat
        Me.RepositoryItemLookUpEdit8.ValidateOnEnterKey = True
        '
        'GridView16
        '
        Me.GridView16.GridControl = Me.gcTransferenciaLojaSaida
        Me.GridView16.Name = "GridView16"
        '
        'sopTransferenciaEstoqueEntrada
        '
        Me.sopTransferenciaEstoqueEntrada.Collapsed = False
        Me.sopTransferenciaEstoqueEntrada.Controls.Add(Me.gcTransferenciaEstoqueEntrada)
        Me.sopTransferenciaEstoqueEntrada.Dock = System.Windows.Forms.DockStyle.Top
        Me.sopTransferenciaEstoqueEntrada.Location = New System.Drawing.Point(0, 132)
        Me.sopTransferenciaEstoqueEntrada.Name = "sopTransferenciaEstoqueEntrada"
        Me.sopTransferenciaEstoqueEntrada.Padding = New System.Windows.Forms.Padding(2, 22, 2, 0)
        Me.sopTransferenciaEstoqueEntrada.Size = New System.Drawing.Size(708, 22)
        Me.sopTransferenciaEstoqueEntrada.TabIndex = 7
        Me.sopTransferenciaEstoqueEntrada.Text = "Transferências entre Estoques - Entradas"
        '
        'gcTransferenciaEstoqueEntrada
        '
        Me.gcTransferenciaEstoqueEntrada.Anchor = CType(((System.Windows.Forms.AnchorStyles.Top Or System.Windows.Forms.AnchorStyles.Left) _
            Or System.Windows.Forms.AnchorStyles.Right), System.Windows.Forms.AnchorStyles)
        Me.gcTransferenciaEstoqueEntrada.Location = New System.Drawing.Point(6, 26)
        Me.gcTransferenciaEstoqueEntrada.LookAndFeel.Style = DevExpress.LookAndFeel.LookAndFeelStyle.UltraFlat
        Me.gcTransferenciaEstoqueEntrada.MainView = Me.GridView17
        Me.gcTransferenciaEstoqueEntrada.Name = "gcTransferenciaEstoqueEntrada"
        Me.gcTransferenciaEstoqueEntrada.RepositoryItems.AddRange(New DevExpress.XtraEditors.Repository.RepositoryItem() {Me.RepositoryItemCalcEdit9, Me.RepositoryItemLookUpEdit9})
        Me.gcTransferenciaEstoqueEntrada.Size = New System.Drawing.Size(696, 128)
        Me.gcTransferenciaEstoqueEntrada.TabIndex = 53
        Me.gcTransferenciaEstoqueEntrada.ViewCollection.AddRange(New DevExpress.XtraGrid.Views.Base.BaseView() {Me.GridView17, Me.GridView18})
        '
        'GridView17
        '
        Me.GridView17.Appearance.ColumnFilterButton.BackColor = System.Drawing.Color.FromArgb(CType(CType(221, Byte), Integer), CType(CType(236, Byte), Integer), CType(CType(254, Byte), Integer))
        Me.GridView17.Appearance.ColumnFilterButton.BackColor2 = System.Drawing.Color.FromArgb(CType(CType(132, Byte), Integer), CType(CType(171, Byte), Integer), CType(CType(228, Byte), Integer))
        Me.GridView17.Appearance.ColumnFilterButton.BorderColor = System.Drawing.Color.FromArgb(CType(CType(221, Byte), Integer), CType(CType(236, Byte), Integer), CType(CType(254, Byte), Integer))
        Me.GridView17.Appearance.ColumnFilterButton.ForeColor = System.Drawing.Color.Black
        Me.GridView17.Appearance.ColumnFilterButton.GradientMode = System.Drawing.Drawing2D.LinearGradientMode.Vertical
        Me.GridView17.Appearance.ColumnFilterButton.Options.UseBackColor = True
        Me.GridView17.Appearance.ColumnFilterButton.Options.UseBorderColor = True
        Me.GridView17.Appearance.ColumnFilterButton.Options.UseForeColor = True
        Me.GridView17.Appearance.ColumnFilterButtonActive.BackColor = System.Drawing.Color.FromArgb(CType(CType(247, Byte), Integer), CType(CType(251, Byte), Integer), CType(CType(255, Byte), Integer))
        Me.GridView17.Appearance.ColumnFilterButtonActive.BackColor2 = System.Drawing.Color.FromArgb(CType(CType(154, Byte), Integer), CType(CType(190, Byte), Integer), CType(CType(243, Byte), Integer))
        Me.GridView17.Appearance.ColumnFilterButtonActive.BorderColor = System.Drawing.Color.FromArgb(CType(CType(247, Byte), Integer), CType(CType(251, Byte), Integer), CType(CType(255, Byte), Integer))
        Me.GridView17.Appearance.ColumnFilterButtonActive.ForeColor = System.Drawing.Color.Black
        Me.GridView17.Appearance.ColumnFilterButtonActive.GradientMode = System.Drawing.Drawing2D.LinearGradientMode.Vertical
        Me.GridView17.Appearance.ColumnFilterButtonActive.Options.UseBackColor = True
        Me.GridView17.Appearance.ColumnFilterButtonActive.Options.UseBorderColor = True
        Me.GridView17.Appearance.ColumnFilterButtonActive.Options.UseForeColor = True
        Me.GridView17.Appearance.Empty.BackColor = System.Drawing.Color.White
        Me.GridView17.Appearance.Empty.Options.UseBackColor = True
        Me.GridView17.Appearance.EvenRow.BackColor = System.Drawing.Color.FromArgb(CType(CType(231, Byte), Integer), CType(CType(242, Byte), Integer), CType(CType(254, Byte), Integer))
        Me.GridView17.Appearance.EvenRow.Font = New System.Drawing.Font("Arial", 9.0!)
        Me.GridView17.Appearance.EvenRow.ForeColor = System.Drawing.Color.Navy
        Me.GridView17.Appearance.EvenRow.Options.UseBackColor = True
        Me.GridView17.Appearance.EvenRow.Options.UseFont = True
        Me.GridView17.Appearance.EvenRow.Options.UseForeColor = True
        Me.GridView17.Appearance.FilterCloseButton.BackColor = System.Drawing.Color.FromArgb(CType(CType(221, Byte), Integer), CType(CType(236, Byte), Integer), CType(CType(254, Byte), Integer))
        Me.GridView17.Appearance.FilterCloseButton.BackColor2 = System.Drawing.Color.FromArgb(CType(CType(132, Byte), Integer), CType(CType(171, Byte), Integer), CType(CType(228, Byte), Integer))
        Me.GridView17.Appearance.FilterCloseButton.BorderColor = System.Drawing.Color.FromArgb(CType(CType(221, Byte), Integer), CType(CType(236, Byte), Integer), CType(CType(254, Byte), Integer))
        Me.GridView17.Appearance.FilterCloseButton.ForeColor = System.Drawing.Color.Black
        Me.GridView17.Appearance.FilterCloseButton.GradientMode = System.Drawing.Drawing2D.LinearGradientMode.Vertical
        Me.GridView17.Appearance.FilterCloseButton.Options.UseBackColor = True
        Me.GridView17.Appearance.FilterCloseButton.Options.UseBorderColor = True
        Me.GridView17.Appearance.FilterCloseButton.Options.UseForeColor = True
        Me.GridView17.Appearance.FilterPanel.BackColor = System.Drawing.Color.FromArgb(CType(CType(62, Byte), Integer), CType(CType(109, Byte), Integer), CType(CType(185, Byte), Integer))
        Me.GridView17.Appearance.FilterPanel.ForeColor = System.Drawing.Color.White
        Me.GridView17.Appearance.FilterPanel.Options.UseBackColor = True
        Me.GridView17.Appearance.FilterPanel.Options.UseForeColor = True
        Me.GridView17.Appearance.FixedLine.BackColor = System.Drawing.Color.FromArgb(CType(CType(59, Byte), Integer), CType(CType(97, Byte), Integer), CType(CType(156, Byte), Integer))
        Me.GridView17.Appearance.FixedLine.Options.UseBackColor = True
        Me.GridView17.Appearance.FocusedCell.BackColor = System.Drawing.Color.White
        Me.GridView17.Appearance.FocusedCell.Font = New System.Drawing.Font("Arial", 9.0!, System.Drawing.FontStyle.Bold)
        Me.GridView17.Appearance.FocusedCell.ForeColor = System.Drawing.Color.Navy
        Me.GridView17.Appearance.FocusedCell.Options.UseBackColor = True
        Me.GridView17.Appearance.FocusedCell.Options.UseFont = True
        Me.GridView17.Appearance.FocusedCell.Options.UseForeColor = True
        Me.GridView17.Appearance.FocusedRow.BackColor = System.Drawing.Color.FromArgb(CType(CType(49, Byte), Integer), CType(CType(106, Byte), Integer), CType(CType(197, Byte), Integer))
        Me.GridView17.Appearance.FocusedRow.Font = New System.Drawing.Font("Arial", 8.25!)
        Me.GridView17.Appearance.FocusedRow.ForeColor = System.Drawing.Color.White
        Me.GridView17.Appearance.FocusedRow.Options.UseBackColor = True
        Me.GridView17.Appearance.FocusedRow.Options.UseFont = True
        Me.GridView17.Appearance.FocusedRow.Options.UseForeColor = True
        Me.GridView17.Appearance.FooterPanel.BackColor = System.Drawing.Color.FromArgb(CType(CType(221, Byte), Integer), CType(CType(236, Byte), Integer), CType(CType(254, Byte), Integer))
        Me.GridView17.Appearance.FooterPanel.BackColor2 = System.Drawing.Color.FromArgb(CType(CType(132, Byte), Integer), CType(CType(171, Byte), Integer), CType(CType(228, Byte), Integer))
        Me.GridView17.Appearance.FooterPanel.BorderColor = System.Drawing.Color.FromArgb(CType(CType(221, Byte), Integer), CType(CType(236, Byte), Integer), CType(CType(254, Byte), Integer))
        Me.GridView17.Appearance.FooterPanel.Font = New System.Drawing.Font("Arial", 9.0!, System.Drawing.FontStyle.Bold)
        Me.GridView17.Appearance.FooterPanel.ForeColor = System.Drawing.Color.Navy
        Me.GridView17.Appearance.FooterPanel.GradientMode = System.Drawing.Drawing2D.LinearGradientMode.Vertical
        Me.GridView17.Appearance.FooterPanel.Options.UseBackColor = True
        Me.GridView17.Appearance.FooterPanel.Options.UseBorderColor = True
        Me.GridView17.Appearance.FooterPanel.Options.UseFont = True
        Me.GridView17.Appearance.FooterPanel.Options.UseForeColor = True
        Me.GridView17.Appearance.GroupButton.BackColor = System.Drawing.Color.FromArgb(CType(CType(193, Byte), Integer), CType(CType(216, Byte), Integer), CType(CType(247, Byte), Integer))
        Me.GridView17.Appearance.GroupButton.BorderColor = System.Drawing.Color.FromArgb(CType(CType(193, Byte), Integer), CType(CType(216, Byte), Integer), CType(CType(247, Byte), Integer))
        Me.GridView17.Appearance.GroupButton.Font = New System.Drawing.Font("Arial", 7.0!)
        Me.GridView17.Appearance.GroupButton.ForeColor = System.Drawing.Color.Navy
        Me.GridView17.Appearance.GroupButton.Options.UseBackColor = True
        Me.GridView17.Appearance.GroupButton.Options.UseBorderColor = True
        Me.GridView17.Appearance.GroupButton.Options.UseFont = True
        Me.GridView17.Appearance.GroupButton.Options.UseForeColor = True
        Me.GridView17.Appearance.GroupFooter.BackColor = System.Drawing.Color.FromArgb(CType(CType(193, Byte), Integer), CType(CType(216, Byte), Integer), CType(CType(247, Byte), Integer))
        Me.GridView17.Appearance.GroupFooter.BorderColor = System.Drawing.Color.FromArgb(CType(CType(193, Byte), Integer), CType(CType(216, Byte), Integer), CType(CType(247, Byte), Integer))
        Me.GridView17.Appearance.GroupFooter.Font = New System.Drawing.Font("Arial", 9.0!, System.Drawing.FontStyle.Bold)
        Me.GridView17.Appearance.GroupFooter.ForeColor = System.Drawing.Color.Navy
        Me.GridView17.Appearance.GroupFooter.Options.UseBackColor = True
        Me.GridView17.Appearance.GroupFooter.Options.UseBorderColor = True
        Me.GridView17.Appearance.GroupFooter.Options.UseFont = True
        Me.GridView17.Appearance.GroupFooter.Options.UseForeColor = True
        Me.GridView17.Appearance.GroupPanel.BackColor = System.Drawing.Color.FromArgb(CType(CType(62, Byte), Integer), CType(CType(109, Byte), Integer), CType(CType(185, Byte), Integer))
        Me.GridView17.Appearance.GroupPanel.Font = New System.Drawing.Font("Arial", 9.0!, System.Drawing.FontStyle.Bold)
        Me.GridView17.Appearance.GroupPanel.ForeColor = System.Drawing.Color.Navy
        Me.GridView17.Appearance.GroupPanel.Options.UseBackColor = True
        Me.GridView17.Appearance.GroupPanel.Options.UseFont = True
        Me.GridView17.Appearance.GroupPanel.Options.UseForeColor = True
        Me.GridView17.Appearance.GroupRow.BackColor = System.Drawing.Color.FromArgb(CType(CType(193, Byte), Integer), CType(CType(216, Byte), Integer), CType(CType(247, Byte), Integer))
        Me.GridView17.Appearance.GroupRow.BorderColor = System.Drawing.Color.FromArgb(CType(CType(193, Byte), Integer), CType(CType(216, Byte), Integer), CType(CType(247, Byte), Integer))
        Me.GridView17.Appearance.GroupRow.Font = New System.Drawing.Font("Arial", 9.0!, System.Drawing.FontStyle.Bold)
        Me.GridView17.Appearance.GroupRow.ForeColor = System.Drawing.Color.Navy
        Me.GridView17.Appearance.GroupRow.Options.UseBackColor = True
        Me.GridView17.Appearance.GroupRow.Options.UseBorderColor = True
        Me.GridView17.Appearance.GroupRow.Options.UseFont = True
        Me.GridView17.Appearance.GroupRow.Options.UseForeColor = True
        Me.GridView17.Appearance.HeaderPanel.BackColor = System.Drawing.Color.FromArgb(CType(CType(221, Byte), Integer), CType(CType(236, Byte), Integer), CType(CType(254, Byte), Integer))
        Me.GridView17.Appearance.HeaderPanel.BackColor2 = System.Drawing.Color.FromArgb(CType(CType(132, Byte), Integer), CType(CType(171, Byte), Integer), CType(CType(228, Byte), Integer))
        Me.GridView17.Appearance.HeaderPanel.BorderColor = System.Drawing.Color.FromArgb(CType(CType(221, Byte), Integer), CType(CType(236, Byte), Integer), CType(CType(254, Byte), Integer))
        Me.GridView17.Appearance.HeaderPanel.Font = New System.Drawing.Font("Arial", 8.25!)
        Me.GridView17.Appearance.HeaderPanel.ForeColor = System.Drawing.Color.Navy
        Me.GridView17.Appearance.HeaderPanel.GradientMode = System.Drawing.Drawing2D.LinearGradientMode.Vertical
        Me.GridView17.Appearance.HeaderPanel.Options.UseBackColor = True
        Me.GridView17.Appearance.HeaderPanel.Options.UseBorderColor = True
        Me.GridView17.Appearance.HeaderPanel.Options.UseFont = True
        Me.GridView17.Appearance.HeaderPanel.Options.UseForeColor = True
        Me.GridView17.Appearance.HideSelectionRow.BackColor = System.Drawing.Color.FromArgb(CType(CType(106, Byte), Integer), CType(CType(153, Byte), Integer), CType(CType(228, Byte), Integer))
        Me.GridView17.Appearance.HideSelectionRow.ForeColor = System.Drawing.Color.FromArgb(CType(CType(208, Byte), Integer), CType(CType(224, Byte), Integer), CType(CType(251, Byte), Integer))
        Me.GridView17.Appearance.HideSelectionRow.Options.UseBackColor = True
        Me.GridView17.Appearance.HideSelectionRow.Options.UseForeColor = True
        Me.GridView17.Appearance.HorzLine.BackColor = System.Drawing.Color.FromArgb(CType(CType(99, Byte), Integer), CType(CType(127, Byte), Integer), CType(CType(196, Byte), Integer))
        Me.GridView17.Appearance.HorzLine.Options.UseBackColor = True
        Me.GridView17.Appearance.OddRow.BackColor = System.Drawing.Color.White
        Me.GridView17.Appearance.OddRow.Font = New System.Drawing.Font("Arial", 9.0!)
        Me.GridView17.Appearance.OddRow.ForeColor = System.Drawing.Color.Navy
        Me.GridView17.Appearance.OddRow.Options.UseBackColor = True
        Me.GridView17.Appearance.OddRow.Options.UseFont = True
        Me.GridView17.Appearance.OddRow.Options.UseForeColor = True
        Me.GridView17.Appearance.Preview.BackColor = System.Drawing.Color.FromArgb(CType(CType(249, Byte), Integer), CType(CType(252, Byte), Integer), CType(CType(255, Byte), Integer))
        Me.GridView17.Appearance.Preview.ForeColor = System.Drawing.Color.FromArgb(CType(CType(88, Byte), Integer), CType(CType(129, Byte), Integer), CType(CType(185, Byte), Integer))
        Me.GridView17.Appearance.Preview.Options.UseBackColor = True
        Me.GridView17.Appearance.Preview.Options.UseForeColor = True
        Me.GridView17.Appearance.Row.BackColor = System.Drawing.Color.White
        Me.GridView17.Appearance.Row.Font = New System.Drawing.Font("Arial", 9.0!)
        Me.GridView17.Appearance.Row.ForeColor = System.Drawing.Color.Navy
        Me.GridView17.Appearance.Row.Options.UseBackColor = True
        Me.GridView17.Appearance.Row.Options.UseFont = True
        Me.GridView17.Appearance.Row.Options.UseForeColor = True
        Me.GridView17.Appearance.RowSeparator.BackColor = System.Drawing.Color.White
        Me.GridView17.Appearance.RowSeparator.Options.UseBackColor = True
        Me.GridView17.Appearance.SelectedRow.BackColor = System.Drawing.Color.FromArgb(CType(CType(69, Byte), Integer), CType(CType(126, Byte), Integer), CType(CType(217, Byte), Integer))
        Me.GridView17.Appearance.SelectedRow.Font = New System.Drawing.Font("Arial", 9.0!, System.Drawing.FontStyle.Bold)
        Me.GridView17.Appearance.SelectedRow.ForeColor = System.Drawing.Color.White
        Me.GridView17.Appearance.SelectedRow.Options.UseBackColor = True
        Me.GridView17.Appearance.SelectedRow.Options.UseFont = True
        Me.GridView17.Appearance.SelectedRow.Options.UseForeColor = True
        Me.GridView17.Appearance.VertLine.BackColor = System.Drawing.Color.FromArgb(CType(CType(99, Byte), Integer), CType(CType(127, Byte), Integer), CType(CType(196, Byte), Integer))
        Me.GridView17.Appearance.VertLine.Options.UseBackColor = True
        Me.GridView17.AppearancePrint.EvenRow.BackColor = System.Drawing.Color.FromArgb(CType(CType(224, Byte), Integer), CType(CType(224, Byte), Integer), CType(CType(224, Byte), Integer))
        Me.GridView17.AppearancePrint.EvenRow.Font = New System.Drawing.Font("Arial", 6.75!)
        Me.GridView17.AppearancePrint.EvenRow.Options.UseBackColor = True
        Me.GridView17.AppearancePrint.EvenRow.Options.UseFont = True
        Me.GridView17.AppearancePrint.EvenRow.Options.UseTextOptions = True
        Me.GridView17.AppearancePrint.EvenRow.TextOptions.VAlignment = DevExpress.Utils.VertAlignment.Top
        Me.GridView17.AppearancePrint.FilterPanel.Font = New System.Drawing.Font("Arial", 8.25!)
        Me.GridView17.AppearancePrint.FilterPanel.Options.UseFont = True
        Me.GridView17.AppearancePrint.FooterPanel.BackColor = System.Drawing.Color.White
        Me.GridView17.AppearancePrint.FooterPanel.Font = New System.Drawing.Font("Arial", 9.75!, System.Drawing.FontStyle.Bold)
        Me.GridView17.AppearancePrint.FooterPanel.Options.UseBackColor = True
        Me.GridView17.AppearancePrint.FooterPanel.Options.UseFont = True
        Me.GridView17.AppearancePrint.FooterPanel.Options.UseTextOptions = True
        Me.GridView17.AppearancePrint.FooterPanel.TextOptions.HAlignment = DevExpress.Utils.HorzAlignment.Far
        Me.GridView17.AppearancePrint.GroupFooter.BackColor = System.Drawing.Color.White
        Me.GridView17.AppearancePrint.GroupFooter.BackColor2 = System.Drawing.Color.White
        Me.GridView17.AppearancePrint.GroupFooter.BorderColor = System.Drawing.Color.White
        Me.GridView17.AppearancePrint.GroupFooter.Font = New System.Drawing.Font("Arial", 9.0!, CType((System.Drawing.FontStyle.Bold Or System.Drawing.FontStyle.Italic), System.Drawing.FontStyle))
        Me.GridView17.AppearancePrint.GroupFooter.GradientMode = System.Drawing.Drawing2D.LinearGradientMode.Vertical
        Me.GridView17.AppearancePrint.GroupFooter.Options.UseBackColor = True
        Me.GridView17.AppearancePrint.GroupFooter.Options.UseBorderColor = True
        Me.GridView17.AppearancePrint.GroupFooter.Options.UseFont = True
        Me.GridView17.AppearancePrint.GroupFooter.Options.UseTextOptions = True
        Me.GridView17.AppearancePrint.GroupFooter.TextOptions.HAlignment = DevExpress.Utils.HorzAlignment.Far
        Me.GridView17.AppearancePrint.GroupFooter.TextOptions.WordWrap = DevExpress.Utils.WordWrap.NoWrap
        Me.GridView17.AppearancePrint.GroupRow.BackColor = System.Drawing.Color.LightGray
        Me.GridView17.AppearancePrint.GroupRow.BackColor2 = System.Drawing.Color.White
        Me.GridView17.AppearancePrint.GroupRow.BorderColor = System.Drawing.Color.White
        Me.GridView17.AppearancePrint.GroupRow.Font = New System.Drawing.Font("Arial", 9.0!, System.Drawing.FontStyle.Bold)
        Me.GridView17.AppearancePrint.GroupRow.Options.UseBackColor = True
        Me.GridView17.AppearancePrint.GroupRow.Options.UseBorderColor = True
        Me.GridView17.AppearancePrint.GroupRow.Options.UseFont = True
        Me.GridView17.AppearancePrint.GroupRow.Options.UseTextOptions = True
        Me.GridView17.AppearancePrint.GroupRow.TextOptions.HAlignment = DevExpress.Utils.HorzAlignment.Near
        Me.GridView17.AppearancePrint.HeaderPanel.BackColor = System.Drawing.Color.FromArgb(CType(CType(224, Byte), Integer), CType(CType(224, Byte), Integer), CType(CType(224, Byte), Integer))
        Me.GridView17.AppearancePrint.HeaderPanel.BackColor2 = System.Drawing.Color.White
        Me.GridView17.AppearancePrint.HeaderPanel.BorderColor = System.Drawing.Color.White
        Me.GridView17.AppearancePrint.HeaderPanel.Font = New System.Drawing.Font("Arial", 8.25!)
        Me.GridView17.AppearancePrint.HeaderPanel.Options.UseBackColor = True
        Me.GridView17.AppearancePrint.HeaderPanel.Options.UseBorderColor = True
        Me.GridView17.AppearancePrint.HeaderPanel.Options.UseFont = True
        Me.GridView17.AppearancePrint.Lines.BackColor = System.Drawing.Color.Gray
        Me.GridView17.AppearancePrint.Lines.Font = New System.Drawing.Font("Arial", 8.25!)
        Me.GridView17.AppearancePrint.Lines.Options.UseBackColor = True
        Me.GridView17.AppearancePrint.Lines.Options.UseFont = True
        Me.GridView17.AppearancePrint.OddRow.BackColor = System.Drawing.Color.White
        Me.GridView17.AppearancePrint.OddRow.Font = New System.Drawing.Font("Arial", 6.75!)
        Me.GridView17.AppearancePrint.OddRow.Options.UseBackColor = True
        Me.GridView17.AppearancePrint.OddRow.Options.UseFont = True
        Me.GridView17.AppearancePrint.OddRow.Options.UseTextOptions = True
        Me.GridView17.AppearancePrint.OddRow.TextOptions.VAlignment = DevExpress.Utils.VertAlignment.Top
        Me.GridView17.AppearancePrint.Preview.Font = New System.Drawing.Font("Arial", 8.25!)
        Me.GridView17.AppearancePrint.Preview.Options.UseFont = True
        Me.GridView17.AppearancePrint.Row.Font = New System.Drawing.Font("Arial", 8.25!)
        Me.GridView17.AppearancePrint.Row.Options.UseFont = True
        Me.GridView17.AppearancePrint.Row.Options.UseTextOptions = True
        Me.GridView17.AppearancePrint.Row.TextOptions.VAlignment = DevExpress.Utils.VertAlignment.Top
        Me.GridView17.BorderStyle = DevExpress.XtraEditors.Controls.BorderStyles.Simple
        Me.GridView17.Columns.AddRange(New DevExpress.XtraGrid.Columns.GridColumn() {Me.ColDataTransferenciaEstoqueEntrada, Me.ColQtdeTransferenciaEstoqueEntrada, Me.ColDataTransferenciaEstoqueEntradaUnCompra})
        Me.GridView17.CustomizationFormBounds = New System.Drawing.Rectangle(806, 491, 208, 154)
        Me.GridView17.GridControl = Me.gcTransferenciaEstoqueEntrada
        Me.GridView17.GroupRowHeight = 0
        Me.GridView17.Name = "GridView17"
        Me.GridView17.OptionsMenu.EnableGroupPanelMenu = False
        Me.GridView17.OptionsNavigation.UseTabKey = False
        Me.GridView17.OptionsPrint.PrintDetails = True
        Me.GridView17.OptionsPrint.PrintFilterInfo = True
        Me.GridView17.OptionsPrint.PrintPreview = True
        Me.GridView17.OptionsPrint.PrintVertLines = False
        Me.GridView17.OptionsView.EnableAppearanceEvenRow = True
        Me.GridView17.OptionsView.EnableAppearanceOddRow = True
        Me.GridView17.OptionsView.ShowFooter = True
        Me.GridView17.OptionsView.ShowGroupPanel = False
        Me.GridView17.OptionsView.ShowHorizontalLines = DevExpress.Utils.DefaultBoolean.[False]
        Me.GridView17.OptionsView.ShowIndicator = False
        Me.GridView17.PaintStyleName = "MixedXP"
    End Sub

End Class
