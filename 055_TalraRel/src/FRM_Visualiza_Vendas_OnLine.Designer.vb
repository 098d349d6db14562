Option Strict Off
Option Explicit On 
Partial Class FRM_Visualiza_Vendas_OnLine
    Inherits DevExpress.XtraEditors.XtraForm

    'Descartar substituições de formulário para limpar a lista de componentes.
    Protected Overloads Overrides Sub Dispose(ByVal disposing As Boolean)
        If disposing Then
            If Not (components Is Nothing) Then
                components.Dispose()
            End If
        End If
        MyBase.Dispose(disposing)
    End Sub

    'Exigido pelo Windows Form Designer
    Private components As System.ComponentModel.IContainer

    Friend WithEvents PwBtExibeMesaRecebimento As Pelvatra.PowerTouch.PowerButton
    'OBSERVAÇÃO: o procedimento a seguir é exigido pelo Windows Form Designer
    'Pode ser modificado usando o Windows Form Designer.  
    'Não o modifique usando o editor de códigos.
    <System.Diagnostics.DebuggerStepThrough()> Private Sub InitializeComponent()
        Me.components = New System.ComponentModel.Container
        Dim resources As System.Resources.ResourceManager = New System.Resources.ResourceManager(GetType(FRM_Visualiza_Vendas_OnLine))
        Me.ImageList3 = New System.Windows.Forms.ImageList(Me.components)
        Me.PwBtExibeMesaRecebimento = New Pelvatra.PowerTouch.PowerButton
        Me.PwBtFim = New Pelvatra.PowerTouch.PowerButton
        Me.Timer1 = New System.Windows.Forms.Timer(Me.components)
        Me.PwBtOperador = New Pelvatra.PowerTouch.PowerButton
        Me.GridControl2 = New DevExpress.XtraGrid.GridControl
        Me.GridView2 = New DevExpress.XtraGrid.Views.Grid.GridView
        Me.ColunaCodigo = New DevExpress.XtraGrid.Columns.GridColumn
        Me.ColunaProduto = New DevExpress.XtraGrid.Columns.GridColumn
        Me.ColunaQuantidade = New DevExpress.XtraGrid.Columns.GridColumn
        Me.ColunaAtendente = New DevExpress.XtraGrid.Columns.GridColumn
        Me.ColunaItem = New DevExpress.XtraGrid.Columns.GridColumn
        Me.ColunaHora = New DevExpress.XtraGrid.Columns.GridColumn
        Me.RepositoryItemTextEdit1 = New DevExpress.XtraEditors.Repository.RepositoryItemTextEdit
        Me.GridView3 = New DevExpress.XtraGrid.Views.Grid.GridView
        Me.Panel1 = New System.Windows.Forms.Panel
        Me.lblMesaCartao = New Pelvatra.PowerTouch.PowerButton
        Me.txtMesaCartao = New Pelvatra.PowerTouch.PowerButton
        Me.PowerButton2 = New Pelvatra.PowerTouch.PowerButton
        Me.txtTerminal = New Pelvatra.PowerTouch.PowerButton
        Me.ListViewMapaTerminais = New System.Windows.Forms.ListView
        Me.PowerButton1 = New Pelvatra.PowerTouch.PowerButton
        Me.txtTotalProdutos = New Pelvatra.PowerTouch.PowerButton
        Me.Timer2 = New System.Windows.Forms.Timer(Me.components)
        CType(Me.GridControl2, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.GridView2, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.RepositoryItemTextEdit1, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.GridView3, System.ComponentModel.ISupportInitialize).BeginInit()
        Me.Panel1.SuspendLayout()
        Me.SuspendLayout()
        '
        'ImageList3
        '
        Me.ImageList3.ImageSize = New System.Drawing.Size(32, 32)
        Me.ImageList3.ImageStream = CType(resources.GetObject("ImageList3.ImageStream"), System.Windows.Forms.ImageListStreamer)
        Me.ImageList3.TransparentColor = System.Drawing.Color.Transparent
        '
        'PwBtExibeMesaRecebimento
        '
        Me.PwBtExibeMesaRecebimento.Active = False
        Me.PwBtExibeMesaRecebimento.Anchor = CType(((System.Windows.Forms.AnchorStyles.Top Or System.Windows.Forms.AnchorStyles.Left) _
                    Or System.Windows.Forms.AnchorStyles.Right), System.Windows.Forms.AnchorStyles)
        Me.PwBtExibeMesaRecebimento.AppearanceStyle = Pelvatra.PowerTouch.PowerButtonEnum.asdAppearanceStyle.asSimpleButton
        Me.PwBtExibeMesaRecebimento.BackColor = System.Drawing.SystemColors.Control
        Me.PwBtExibeMesaRecebimento.BorderColor = System.Drawing.Color.FromArgb(CType(CType(0, Byte), Integer), CType(CType(0, Byte), Integer), CType(CType(0, Byte), Integer))
        Me.PwBtExibeMesaRecebimento.BorderStyle = Pelvatra.PowerTouch.PowerButtonEnum.asdBorderStyle.asNoBorder
        Me.PwBtExibeMesaRecebimento.DisabledFont = New System.Drawing.Font("Microsoft Sans Serif", 8.0!)
        Me.PwBtExibeMesaRecebimento.DisabledGradient = True
        Me.PwBtExibeMesaRecebimento.DisabledGradientColor1 = System.Drawing.Color.FromArgb(CType(CType(203, Byte), Integer), CType(CType(225, Byte), Integer), CType(CType(252, Byte), Integer))
        Me.PwBtExibeMesaRecebimento.DisabledGradientColor2 = System.Drawing.Color.FromArgb(CType(CType(125, Byte), Integer), CType(CType(165, Byte), Integer), CType(CType(224, Byte), Integer))
        Me.PwBtExibeMesaRecebimento.DownBorderColor = System.Drawing.Color.FromArgb(CType(CType(0, Byte), Integer), CType(CType(0, Byte), Integer), CType(CType(128, Byte), Integer))
        Me.PwBtExibeMesaRecebimento.DownFont = New System.Drawing.Font("Arial", 8.25!)
        Me.PwBtExibeMesaRecebimento.DownGradient = True
        Me.PwBtExibeMesaRecebimento.DownGradientColor1 = System.Drawing.Color.FromArgb(CType(CType(247, Byte), Integer), CType(CType(218, Byte), Integer), CType(CType(124, Byte), Integer))
        Me.PwBtExibeMesaRecebimento.DownGradientColor2 = System.Drawing.Color.FromArgb(CType(CType(232, Byte), Integer), CType(CType(127, Byte), Integer), CType(CType(8, Byte), Integer))
        Me.PwBtExibeMesaRecebimento.DownGradientStyleVariant = Pelvatra.PowerTouch.PowerButtonEnum.asdGradientStyleVariant.asGSTLinearUp
        Me.PwBtExibeMesaRecebimento.FlatStyle = Pelvatra.PowerTouch.PowerButtonEnum.asdFlatStyle.asFSBorderHot
        Me.PwBtExibeMesaRecebimento.Font = New System.Drawing.Font("Arial", 14.0!, System.Drawing.FontStyle.Bold, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.PwBtExibeMesaRecebimento.ForeColor = System.Drawing.Color.Navy
        Me.PwBtExibeMesaRecebimento.Gradient = True
        Me.PwBtExibeMesaRecebimento.GradientColor1 = System.Drawing.Color.FromArgb(CType(CType(203, Byte), Integer), CType(CType(225, Byte), Integer), CType(CType(252, Byte), Integer))
        Me.PwBtExibeMesaRecebimento.GradientColor2 = System.Drawing.Color.FromArgb(CType(CType(125, Byte), Integer), CType(CType(165, Byte), Integer), CType(CType(224, Byte), Integer))
        Me.PwBtExibeMesaRecebimento.ImageAlign = System.Drawing.ContentAlignment.MiddleLeft
        Me.PwBtExibeMesaRecebimento.ImageEffectWhenMouseDown = Pelvatra.PowerTouch.PowerButtonEnum.asdImageEffect.asMoveDown
        Me.PwBtExibeMesaRecebimento.ImageEffectWhenMouseOver = Pelvatra.PowerTouch.PowerButtonEnum.asdImageEffect.asUnderLine
        Me.PwBtExibeMesaRecebimento.ImageMargins = "2;1;0;0"
        Me.PwBtExibeMesaRecebimento.Location = New System.Drawing.Point(64, 0)
        Me.PwBtExibeMesaRecebimento.MenuButtonStyle = Pelvatra.PowerTouch.PowerButtonEnum.asdMenuButtonStyle.asMenuButton
        Me.PwBtExibeMesaRecebimento.MenuFont = New System.Drawing.Font("Arial", 8.25!)
        Me.PwBtExibeMesaRecebimento.MouseInBorderColor = System.Drawing.Color.FromArgb(CType(CType(0, Byte), Integer), CType(CType(0, Byte), Integer), CType(CType(128, Byte), Integer))
        Me.PwBtExibeMesaRecebimento.MouseInFont = New System.Drawing.Font("Arial", 8.25!, System.Drawing.FontStyle.Italic)
        Me.PwBtExibeMesaRecebimento.MouseInGradient = True
        Me.PwBtExibeMesaRecebimento.MouseInGradientColor1 = System.Drawing.Color.FromArgb(CType(CType(255, Byte), Integer), CType(CType(255, Byte), Integer), CType(CType(220, Byte), Integer))
        Me.PwBtExibeMesaRecebimento.MouseInGradientColor2 = System.Drawing.Color.FromArgb(CType(CType(247, Byte), Integer), CType(CType(192, Byte), Integer), CType(CType(91, Byte), Integer))
        Me.PwBtExibeMesaRecebimento.Name = "PwBtExibeMesaRecebimento"
        Me.PwBtExibeMesaRecebimento.ShowDefaultBorder = False
        Me.PwBtExibeMesaRecebimento.Size = New System.Drawing.Size(736, 30)
        Me.PwBtExibeMesaRecebimento.TabIndex = 286
        Me.PwBtExibeMesaRecebimento.TextMargins = "0;1;0;0"
        Me.PwBtExibeMesaRecebimento.XPColorScheme = Pelvatra.PowerTouch.PowerButtonEnum.asdXPColorScheme.asXPBlue
        '
        'PwBtFim
        '
        Me.PwBtFim.AppearanceStyle = Pelvatra.PowerTouch.PowerButtonEnum.asdAppearanceStyle.asSimpleButton
        Me.PwBtFim.BackColor = System.Drawing.SystemColors.Control
        Me.PwBtFim.BorderColor = System.Drawing.Color.FromArgb(CType(CType(0, Byte), Integer), CType(CType(0, Byte), Integer), CType(CType(0, Byte), Integer))
        Me.PwBtFim.BorderStyle = Pelvatra.PowerTouch.PowerButtonEnum.asdBorderStyle.asNoBorder
        Me.PwBtFim.ClickSound = Pelvatra.PowerTouch.PowerButtonEnum.asdClickSound.asclkNoSound
        Me.PwBtFim.DisabledFont = New System.Drawing.Font("Microsoft Sans Serif", 8.0!)
        Me.PwBtFim.DisabledGradient = True
        Me.PwBtFim.DisabledGradientColor1 = System.Drawing.Color.FromArgb(CType(CType(203, Byte), Integer), CType(CType(225, Byte), Integer), CType(CType(252, Byte), Integer))
        Me.PwBtFim.DisabledGradientColor2 = System.Drawing.Color.FromArgb(CType(CType(125, Byte), Integer), CType(CType(165, Byte), Integer), CType(CType(224, Byte), Integer))
        Me.PwBtFim.DownBorderColor = System.Drawing.Color.FromArgb(CType(CType(0, Byte), Integer), CType(CType(0, Byte), Integer), CType(CType(128, Byte), Integer))
        Me.PwBtFim.DownFont = New System.Drawing.Font("Arial", 8.25!)
        Me.PwBtFim.DownGradient = True
        Me.PwBtFim.DownGradientColor1 = System.Drawing.Color.FromArgb(CType(CType(247, Byte), Integer), CType(CType(218, Byte), Integer), CType(CType(124, Byte), Integer))
        Me.PwBtFim.DownGradientColor2 = System.Drawing.Color.FromArgb(CType(CType(232, Byte), Integer), CType(CType(127, Byte), Integer), CType(CType(8, Byte), Integer))
        Me.PwBtFim.DownGradientStyleVariant = Pelvatra.PowerTouch.PowerButtonEnum.asdGradientStyleVariant.asGSTLinearUp
        Me.PwBtFim.FlatStyle = Pelvatra.PowerTouch.PowerButtonEnum.asdFlatStyle.asFSBorderHot
        Me.PwBtFim.Font = New System.Drawing.Font("Arial", 8.25!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.PwBtFim.ForeColor = System.Drawing.Color.Navy
        Me.PwBtFim.Gradient = True
        Me.PwBtFim.GradientColor1 = System.Drawing.Color.FromArgb(CType(CType(203, Byte), Integer), CType(CType(225, Byte), Integer), CType(CType(252, Byte), Integer))
        Me.PwBtFim.GradientColor2 = System.Drawing.Color.FromArgb(CType(CType(125, Byte), Integer), CType(CType(165, Byte), Integer), CType(CType(224, Byte), Integer))
        Me.PwBtFim.Image = CType(resources.GetObject("PwBtFim.Image"), System.Drawing.Image)
        Me.PwBtFim.ImageAlign = System.Drawing.ContentAlignment.MiddleLeft
        Me.PwBtFim.ImageEffectWhenMouseDown = Pelvatra.PowerTouch.PowerButtonEnum.asdImageEffect.asMoveDown
        Me.PwBtFim.ImageEffectWhenMouseOver = Pelvatra.PowerTouch.PowerButtonEnum.asdImageEffect.asUnderLine
        Me.PwBtFim.ImageMargins = "3;0;0;0"
        Me.PwBtFim.ImageTransparentColor = System.Drawing.Color.FromArgb(CType(CType(255, Byte), Integer), CType(CType(0, Byte), Integer), CType(CType(255, Byte), Integer))
        Me.PwBtFim.Location = New System.Drawing.Point(0, 0)
        Me.PwBtFim.MenuFont = New System.Drawing.Font("Arial", 8.25!)
        Me.PwBtFim.MouseInBorderColor = System.Drawing.Color.FromArgb(CType(CType(0, Byte), Integer), CType(CType(0, Byte), Integer), CType(CType(128, Byte), Integer))
        Me.PwBtFim.MouseInFont = New System.Drawing.Font("Arial", 8.25!, System.Drawing.FontStyle.Italic)
        Me.PwBtFim.MouseInGradient = True
        Me.PwBtFim.MouseInGradientColor1 = System.Drawing.Color.FromArgb(CType(CType(255, Byte), Integer), CType(CType(255, Byte), Integer), CType(CType(220, Byte), Integer))
        Me.PwBtFim.MouseInGradientColor2 = System.Drawing.Color.FromArgb(CType(CType(247, Byte), Integer), CType(CType(192, Byte), Integer), CType(CType(91, Byte), Integer))
        Me.PwBtFim.MouseInSound = Pelvatra.PowerTouch.PowerButtonEnum.asdClickSound.asclkNoSound
        Me.PwBtFim.Name = "PwBtFim"
        Me.PwBtFim.ShowDefaultBorder = False
        Me.PwBtFim.ShowMenuButtonTriangle = False
        Me.PwBtFim.Size = New System.Drawing.Size(64, 30)
        Me.PwBtFim.TabIndex = 285
        Me.PwBtFim.TabStop = False
        Me.PwBtFim.Text = "&Fim"
        Me.PwBtFim.TextAlign = System.Drawing.ContentAlignment.MiddleRight
        Me.PwBtFim.TextMargins = "0;0;10;0"
        Me.PwBtFim.XPColorScheme = Pelvatra.PowerTouch.PowerButtonEnum.asdXPColorScheme.asXPBlue
        '
        'Timer1
        '
        Me.Timer1.Interval = 5000
        '
        'PwBtOperador
        '
        Me.PwBtOperador.Active = False
        Me.PwBtOperador.Anchor = CType(((System.Windows.Forms.AnchorStyles.Bottom Or System.Windows.Forms.AnchorStyles.Left) _
                    Or System.Windows.Forms.AnchorStyles.Right), System.Windows.Forms.AnchorStyles)
        Me.PwBtOperador.AppearanceStyle = Pelvatra.PowerTouch.PowerButtonEnum.asdAppearanceStyle.asSimpleButton
        Me.PwBtOperador.BackColor = System.Drawing.SystemColors.Control
        Me.PwBtOperador.BorderColor = System.Drawing.Color.FromArgb(CType(CType(0, Byte), Integer), CType(CType(0, Byte), Integer), CType(CType(0, Byte), Integer))
        Me.PwBtOperador.BorderStyle = Pelvatra.PowerTouch.PowerButtonEnum.asdBorderStyle.asNoBorder
        Me.PwBtOperador.DisabledFont = New System.Drawing.Font("Arial", 8.25!, System.Drawing.FontStyle.Bold)
        Me.PwBtOperador.DisabledGradient = True
        Me.PwBtOperador.DisabledGradientColor1 = System.Drawing.Color.FromArgb(CType(CType(125, Byte), Integer), CType(CType(165, Byte), Integer), CType(CType(224, Byte), Integer))
        Me.PwBtOperador.DisabledGradientColor2 = System.Drawing.Color.FromArgb(CType(CType(203, Byte), Integer), CType(CType(225, Byte), Integer), CType(CType(252, Byte), Integer))
        Me.PwBtOperador.DownBorderColor = System.Drawing.Color.FromArgb(CType(CType(0, Byte), Integer), CType(CType(0, Byte), Integer), CType(CType(128, Byte), Integer))
        Me.PwBtOperador.DownFont = New System.Drawing.Font("Arial", 8.25!)
        Me.PwBtOperador.DownGradient = True
        Me.PwBtOperador.DownGradientColor1 = System.Drawing.Color.FromArgb(CType(CType(247, Byte), Integer), CType(CType(218, Byte), Integer), CType(CType(124, Byte), Integer))
        Me.PwBtOperador.DownGradientColor2 = System.Drawing.Color.FromArgb(CType(CType(232, Byte), Integer), CType(CType(127, Byte), Integer), CType(CType(8, Byte), Integer))
        Me.PwBtOperador.DownGradientStyleVariant = Pelvatra.PowerTouch.PowerButtonEnum.asdGradientStyleVariant.asGSTLinearUp
        Me.PwBtOperador.FlatStyle = Pelvatra.PowerTouch.PowerButtonEnum.asdFlatStyle.asFSBorderHot
        Me.PwBtOperador.Font = New System.Drawing.Font("Arial", 8.25!, System.Drawing.FontStyle.Bold)
        Me.PwBtOperador.ForeColor = System.Drawing.Color.Navy
        Me.PwBtOperador.Gradient = True
        Me.PwBtOperador.GradientColor1 = System.Drawing.Color.FromArgb(CType(CType(203, Byte), Integer), CType(CType(225, Byte), Integer), CType(CType(252, Byte), Integer))
        Me.PwBtOperador.GradientColor2 = System.Drawing.Color.FromArgb(CType(CType(125, Byte), Integer), CType(CType(165, Byte), Integer), CType(CType(224, Byte), Integer))
        Me.PwBtOperador.ImageAlign = System.Drawing.ContentAlignment.MiddleLeft
        Me.PwBtOperador.ImageEffectWhenMouseDown = Pelvatra.PowerTouch.PowerButtonEnum.asdImageEffect.asMoveDown
        Me.PwBtOperador.ImageEffectWhenMouseOver = Pelvatra.PowerTouch.PowerButtonEnum.asdImageEffect.asUnderLine
        Me.PwBtOperador.ImageMargins = "3;0;0;0"
        Me.PwBtOperador.ImageTransparentColor = System.Drawing.Color.FromArgb(CType(CType(255, Byte), Integer), CType(CType(0, Byte), Integer), CType(CType(255, Byte), Integer))
        Me.PwBtOperador.Location = New System.Drawing.Point(0, 550)
        Me.PwBtOperador.MenuFont = New System.Drawing.Font("Arial", 8.25!)
        Me.PwBtOperador.MenuForeColor = System.Drawing.Color.Navy
        Me.PwBtOperador.MouseInBorderColor = System.Drawing.Color.FromArgb(CType(CType(0, Byte), Integer), CType(CType(0, Byte), Integer), CType(CType(128, Byte), Integer))
        Me.PwBtOperador.MouseInFont = New System.Drawing.Font("Arial", 8.25!, System.Drawing.FontStyle.Italic)
        Me.PwBtOperador.MouseInGradient = True
        Me.PwBtOperador.MouseInGradientColor1 = System.Drawing.Color.FromArgb(CType(CType(255, Byte), Integer), CType(CType(255, Byte), Integer), CType(CType(220, Byte), Integer))
        Me.PwBtOperador.MouseInGradientColor2 = System.Drawing.Color.FromArgb(CType(CType(247, Byte), Integer), CType(CType(192, Byte), Integer), CType(CType(91, Byte), Integer))
        Me.PwBtOperador.Name = "PwBtOperador"
        Me.PwBtOperador.ShowDefaultBorder = False
        Me.PwBtOperador.ShowMenuButtonTriangle = False
        Me.PwBtOperador.Size = New System.Drawing.Size(800, 19)
        Me.PwBtOperador.TabIndex = 388
        Me.PwBtOperador.TabStop = False
        Me.PwBtOperador.TextAlign = System.Drawing.ContentAlignment.MiddleLeft
        Me.PwBtOperador.TextMargins = "0;0;0;0"
        Me.PwBtOperador.XPColorScheme = Pelvatra.PowerTouch.PowerButtonEnum.asdXPColorScheme.asXPBlue
        '
        'GridControl2
        '
        Me.GridControl2.Anchor = CType((((System.Windows.Forms.AnchorStyles.Top Or System.Windows.Forms.AnchorStyles.Bottom) _
                    Or System.Windows.Forms.AnchorStyles.Left) _
                    Or System.Windows.Forms.AnchorStyles.Right), System.Windows.Forms.AnchorStyles)
        Me.GridControl2.EmbeddedNavigator.Name = ""
        Me.GridControl2.Location = New System.Drawing.Point(13, 8)
        Me.GridControl2.LookAndFeel.Style = DevExpress.LookAndFeel.LookAndFeelStyle.UltraFlat
        Me.GridControl2.MainView = Me.GridView2
        Me.GridControl2.Name = "GridControl2"
        Me.GridControl2.RepositoryItems.AddRange(New DevExpress.XtraEditors.Repository.RepositoryItem() {Me.RepositoryItemTextEdit1})
        Me.GridControl2.Size = New System.Drawing.Size(744, 312)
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
        Me.GridView2.BorderStyle = DevExpress.XtraEditors.Controls.BorderStyles.Simple
        Me.GridView2.Columns.AddRange(New DevExpress.XtraGrid.Columns.GridColumn() {Me.ColunaCodigo, Me.ColunaProduto, Me.ColunaQuantidade, Me.ColunaAtendente, Me.ColunaItem, Me.ColunaHora})
        Me.GridView2.CustomizationFormBounds = New System.Drawing.Rectangle(592, 337, 208, 154)
        Me.GridView2.GridControl = Me.GridControl2
        Me.GridView2.GroupFooterShowMode = DevExpress.XtraGrid.Views.Grid.GroupFooterShowMode.Hidden
        Me.GridView2.GroupPanelText = "Clique na coluna, arraste e solte aqui pra agrupar."
        Me.GridView2.GroupRowHeight = 0
        Me.GridView2.Name = "GridView2"
        Me.GridView2.OptionsBehavior.AllowIncrementalSearch = True
        Me.GridView2.OptionsNavigation.UseTabKey = False
        Me.GridView2.OptionsPrint.PrintDetails = True
        Me.GridView2.OptionsPrint.PrintFilterInfo = True
        Me.GridView2.OptionsPrint.PrintPreview = True
        Me.GridView2.OptionsView.EnableAppearanceEvenRow = True
        Me.GridView2.OptionsView.EnableAppearanceOddRow = True
        Me.GridView2.OptionsView.ShowFooter = True
        Me.GridView2.OptionsView.ShowGroupPanel = False
        Me.GridView2.OptionsView.ShowHorzLines = False
        Me.GridView2.OptionsView.ShowIndicator = False
        Me.GridView2.PaintStyleName = "MixedXP"
        Me.GridView2.ShowButtonMode = DevExpress.XtraGrid.Views.Base.ShowButtonModeEnum.ShowForFocusedRow
        Me.GridView2.SortInfo.AddRange(New DevExpress.XtraGrid.Columns.GridColumnSortInfo() {New DevExpress.XtraGrid.Columns.GridColumnSortInfo(Me.ColunaItem, DevExpress.Data.ColumnSortOrder.Ascending)})
        '
        'ColunaCodigo
        '
        Me.ColunaCodigo.AppearanceCell.Options.UseTextOptions = True
        Me.ColunaCodigo.AppearanceCell.TextOptions.HAlignment = DevExpress.Utils.HorzAlignment.Near
        Me.ColunaCodigo.AppearanceHeader.Options.UseTextOptions = True
        Me.ColunaCodigo.AppearanceHeader.TextOptions.HAlignment = DevExpress.Utils.HorzAlignment.Near
        Me.ColunaCodigo.Caption = "Código"
        Me.ColunaCodigo.FieldName = "Código Produto"
        Me.ColunaCodigo.Name = "ColunaCodigo"
        Me.ColunaCodigo.OptionsColumn.AllowEdit = False
        Me.ColunaCodigo.OptionsColumn.AllowGroup = DevExpress.Utils.DefaultBoolean.[True]
        Me.ColunaCodigo.OptionsColumn.AllowSort = DevExpress.Utils.DefaultBoolean.[True]
        Me.ColunaCodigo.OptionsColumn.ReadOnly = True
        Me.ColunaCodigo.OptionsFilter.AllowAutoFilter = False
        Me.ColunaCodigo.OptionsFilter.AllowFilter = False
        Me.ColunaCodigo.Visible = True
        Me.ColunaCodigo.VisibleIndex = 0
        Me.ColunaCodigo.Width = 114
        '
        'ColunaProduto
        '
        Me.ColunaProduto.Caption = "Produto"
        Me.ColunaProduto.FieldName = "Nome Produto"
        Me.ColunaProduto.Name = "ColunaProduto"
        Me.ColunaProduto.OptionsColumn.AllowEdit = False
        Me.ColunaProduto.OptionsColumn.AllowGroup = DevExpress.Utils.DefaultBoolean.[True]
        Me.ColunaProduto.OptionsColumn.AllowSort = DevExpress.Utils.DefaultBoolean.[True]
        Me.ColunaProduto.OptionsColumn.ReadOnly = True
        Me.ColunaProduto.OptionsFilter.AllowAutoFilter = False
        Me.ColunaProduto.OptionsFilter.AllowFilter = False
        Me.ColunaProduto.Visible = True
        Me.ColunaProduto.VisibleIndex = 1
        Me.ColunaProduto.Width = 223
        '
        'ColunaQuantidade
        '
        Me.ColunaQuantidade.AppearanceCell.Options.UseTextOptions = True
        Me.ColunaQuantidade.AppearanceCell.TextOptions.HAlignment = DevExpress.Utils.HorzAlignment.Far
        Me.ColunaQuantidade.AppearanceHeader.Options.UseTextOptions = True
        Me.ColunaQuantidade.AppearanceHeader.TextOptions.HAlignment = DevExpress.Utils.HorzAlignment.Far
        Me.ColunaQuantidade.Caption = "Qtde"
        Me.ColunaQuantidade.DisplayFormat.FormatString = "n3"
        Me.ColunaQuantidade.DisplayFormat.FormatType = DevExpress.Utils.FormatType.Numeric
        Me.ColunaQuantidade.FieldName = "Quantidade"
        Me.ColunaQuantidade.Name = "ColunaQuantidade"
        Me.ColunaQuantidade.OptionsColumn.AllowEdit = False
        Me.ColunaQuantidade.OptionsColumn.AllowGroup = DevExpress.Utils.DefaultBoolean.[True]
        Me.ColunaQuantidade.OptionsColumn.AllowSort = DevExpress.Utils.DefaultBoolean.[True]
        Me.ColunaQuantidade.OptionsColumn.ReadOnly = True
        Me.ColunaQuantidade.OptionsFilter.AllowAutoFilter = False
        Me.ColunaQuantidade.OptionsFilter.AllowFilter = False
        Me.ColunaQuantidade.Visible = True
        Me.ColunaQuantidade.VisibleIndex = 2
        Me.ColunaQuantidade.Width = 95
        '
        'ColunaAtendente
        '
        Me.ColunaAtendente.AppearanceCell.Options.UseTextOptions = True
        Me.ColunaAtendente.AppearanceCell.TextOptions.HAlignment = DevExpress.Utils.HorzAlignment.Near
        Me.ColunaAtendente.AppearanceHeader.Options.UseTextOptions = True
        Me.ColunaAtendente.AppearanceHeader.TextOptions.HAlignment = DevExpress.Utils.HorzAlignment.Near
        Me.ColunaAtendente.Caption = "Atendente"
        Me.ColunaAtendente.FieldName = "Nome Funcionário"
        Me.ColunaAtendente.Name = "ColunaAtendente"
        Me.ColunaAtendente.OptionsColumn.AllowEdit = False
        Me.ColunaAtendente.OptionsColumn.AllowGroup = DevExpress.Utils.DefaultBoolean.[True]
        Me.ColunaAtendente.OptionsColumn.AllowSort = DevExpress.Utils.DefaultBoolean.[True]
        Me.ColunaAtendente.OptionsColumn.ReadOnly = True
        Me.ColunaAtendente.OptionsFilter.AllowAutoFilter = False
        Me.ColunaAtendente.OptionsFilter.AllowFilter = False
        Me.ColunaAtendente.Visible = True
        Me.ColunaAtendente.VisibleIndex = 3
        Me.ColunaAtendente.Width = 148
        '
        'ColunaItem
        '
        Me.ColunaItem.AppearanceCell.Options.UseTextOptions = True
        Me.ColunaItem.AppearanceCell.TextOptions.HAlignment = DevExpress.Utils.HorzAlignment.Near
        Me.ColunaItem.AppearanceHeader.Options.UseTextOptions = True
        Me.ColunaItem.AppearanceHeader.TextOptions.HAlignment = DevExpress.Utils.HorzAlignment.Near
        Me.ColunaItem.Caption = "Item"
        Me.ColunaItem.FieldName = "Contador Inteiros"
        Me.ColunaItem.Name = "ColunaItem"
        Me.ColunaItem.OptionsColumn.AllowEdit = False
        Me.ColunaItem.OptionsColumn.AllowGroup = DevExpress.Utils.DefaultBoolean.[True]
        Me.ColunaItem.OptionsColumn.AllowSort = DevExpress.Utils.DefaultBoolean.[True]
        Me.ColunaItem.OptionsColumn.ReadOnly = True
        Me.ColunaItem.OptionsFilter.AllowAutoFilter = False
        Me.ColunaItem.OptionsFilter.AllowFilter = False
        Me.ColunaItem.Visible = True
        Me.ColunaItem.VisibleIndex = 4
        Me.ColunaItem.Width = 88
        '
        'ColunaHora
        '
        Me.ColunaHora.Caption = "Data/Hora"
        Me.ColunaHora.DisplayFormat.FormatString = "G"
        Me.ColunaHora.DisplayFormat.FormatType = DevExpress.Utils.FormatType.DateTime
        Me.ColunaHora.FieldName = "Data/Hora"
        Me.ColunaHora.Name = "ColunaHora"
        Me.ColunaHora.OptionsColumn.AllowEdit = False
        Me.ColunaHora.OptionsColumn.AllowGroup = DevExpress.Utils.DefaultBoolean.[True]
        Me.ColunaHora.OptionsColumn.AllowSort = DevExpress.Utils.DefaultBoolean.[True]
        Me.ColunaHora.OptionsColumn.ReadOnly = True
        Me.ColunaHora.OptionsFilter.AllowAutoFilter = False
        Me.ColunaHora.OptionsFilter.AllowFilter = False
        Me.ColunaHora.Visible = True
        Me.ColunaHora.VisibleIndex = 5
        Me.ColunaHora.Width = 138
        '
        'RepositoryItemTextEdit1
        '
        Me.RepositoryItemTextEdit1.AutoHeight = False
        Me.RepositoryItemTextEdit1.Name = "RepositoryItemTextEdit1"
        '
        'GridView3
        '
        Me.GridView3.GridControl = Me.GridControl2
        Me.GridView3.Name = "GridView3"
        '
        'Panel1
        '
        Me.Panel1.Anchor = CType((((System.Windows.Forms.AnchorStyles.Top Or System.Windows.Forms.AnchorStyles.Bottom) _
                    Or System.Windows.Forms.AnchorStyles.Left) _
                    Or System.Windows.Forms.AnchorStyles.Right), System.Windows.Forms.AnchorStyles)
        Me.Panel1.BackColor = System.Drawing.Color.WhiteSmoke
        Me.Panel1.BorderStyle = System.Windows.Forms.BorderStyle.FixedSingle
        Me.Panel1.Controls.Add(Me.lblMesaCartao)
        Me.Panel1.Controls.Add(Me.txtMesaCartao)
        Me.Panel1.Controls.Add(Me.PowerButton2)
        Me.Panel1.Controls.Add(Me.txtTerminal)
        Me.Panel1.Controls.Add(Me.ListViewMapaTerminais)
        Me.Panel1.Controls.Add(Me.GridControl2)
        Me.Panel1.Controls.Add(Me.PowerButton1)
        Me.Panel1.Controls.Add(Me.txtTotalProdutos)
        Me.Panel1.Location = New System.Drawing.Point(11, 41)
        Me.Panel1.Name = "Panel1"
        Me.Panel1.Size = New System.Drawing.Size(772, 498)
        Me.Panel1.TabIndex = 0
        '
        'lblMesaCartao
        '
        Me.lblMesaCartao.Active = False
        Me.lblMesaCartao.Anchor = System.Windows.Forms.AnchorStyles.Bottom
        Me.lblMesaCartao.AppearanceStyle = Pelvatra.PowerTouch.PowerButtonEnum.asdAppearanceStyle.asSimpleButton
        Me.lblMesaCartao.BackColor = System.Drawing.SystemColors.Control
        Me.lblMesaCartao.Bevel = Pelvatra.PowerTouch.PowerButtonEnum.asdBevel.asDontCare
        Me.lblMesaCartao.BorderColor = System.Drawing.Color.FromArgb(CType(CType(0, Byte), Integer), CType(CType(0, Byte), Integer), CType(CType(0, Byte), Integer))
        Me.lblMesaCartao.BorderStyle = Pelvatra.PowerTouch.PowerButtonEnum.asdBorderStyle.asNoBorder
        Me.lblMesaCartao.ClickSound = Pelvatra.PowerTouch.PowerButtonEnum.asdClickSound.asclkNoSound
        Me.lblMesaCartao.CornerRoundingLevel = "0;0;0;0"
        Me.lblMesaCartao.CornerStyle = "1;1;0;0"
        Me.lblMesaCartao.DisabledBorderColor = System.Drawing.Color.FromArgb(CType(CType(11, Byte), Integer), CType(CType(0, Byte), Integer), CType(CType(0, Byte), Integer))
        Me.lblMesaCartao.DisabledFont = New System.Drawing.Font("Microsoft Sans Serif", 8.0!)
        Me.lblMesaCartao.DisabledGradient = True
        Me.lblMesaCartao.DownBorderColor = System.Drawing.Color.FromArgb(CType(CType(0, Byte), Integer), CType(CType(0, Byte), Integer), CType(CType(128, Byte), Integer))
        Me.lblMesaCartao.DownFont = New System.Drawing.Font("Microsoft Sans Serif", 8.0!)
        Me.lblMesaCartao.DownGradient = True
        Me.lblMesaCartao.DownGradientColor1 = System.Drawing.Color.FromArgb(CType(CType(41, Byte), Integer), CType(CType(93, Byte), Integer), CType(CType(167, Byte), Integer))
        Me.lblMesaCartao.DownGradientColor2 = System.Drawing.Color.FromArgb(CType(CType(91, Byte), Integer), CType(CType(123, Byte), Integer), CType(CType(167, Byte), Integer))
        Me.lblMesaCartao.DownGradientStyleVariant = Pelvatra.PowerTouch.PowerButtonEnum.asdGradientStyleVariant.asGSTLinearUp
        Me.lblMesaCartao.FlatStyle = Pelvatra.PowerTouch.PowerButtonEnum.asdFlatStyle.asFSBorderHot
        Me.lblMesaCartao.Font = New System.Drawing.Font("Arial", 14.0!, System.Drawing.FontStyle.Bold, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.lblMesaCartao.ForeColor = System.Drawing.Color.WhiteSmoke
        Me.lblMesaCartao.Gradient = True
        Me.lblMesaCartao.GradientColor1 = System.Drawing.Color.FromArgb(CType(CType(67, Byte), Integer), CType(CType(97, Byte), Integer), CType(CType(161, Byte), Integer))
        Me.lblMesaCartao.GradientColor2 = System.Drawing.Color.FromArgb(CType(CType(100, Byte), Integer), CType(CType(149, Byte), Integer), CType(CType(237, Byte), Integer))
        Me.lblMesaCartao.ImageAlign = System.Drawing.ContentAlignment.TopCenter
        Me.lblMesaCartao.Location = New System.Drawing.Point(279, 448)
        Me.lblMesaCartao.Menu = True
        Me.lblMesaCartao.MenuButtonStyle = Pelvatra.PowerTouch.PowerButtonEnum.asdMenuButtonStyle.asMenuButton
        Me.lblMesaCartao.MenuSelectionBackColor = System.Drawing.Color.FromArgb(CType(CType(106, Byte), Integer), CType(CType(140, Byte), Integer), CType(CType(203, Byte), Integer))
        Me.lblMesaCartao.MouseInBorderColor = System.Drawing.Color.FromArgb(CType(CType(0, Byte), Integer), CType(CType(0, Byte), Integer), CType(CType(128, Byte), Integer))
        Me.lblMesaCartao.MouseInBorderStyle = Pelvatra.PowerTouch.PowerButtonEnum.asdBorderStyle.asNoBorder
        Me.lblMesaCartao.MouseInFont = New System.Drawing.Font("Microsoft Sans Serif", 8.0!)
        Me.lblMesaCartao.MouseInGradient = True
        Me.lblMesaCartao.MouseInGradientColor1 = System.Drawing.Color.FromArgb(CType(CType(41, Byte), Integer), CType(CType(93, Byte), Integer), CType(CType(167, Byte), Integer))
        Me.lblMesaCartao.MouseInGradientColor2 = System.Drawing.Color.FromArgb(CType(CType(91, Byte), Integer), CType(CType(123, Byte), Integer), CType(CType(167, Byte), Integer))
        Me.lblMesaCartao.MouseInSound = Pelvatra.PowerTouch.PowerButtonEnum.asdClickSound.asclkNoSound
        Me.lblMesaCartao.Name = "lblMesaCartao"
        Me.lblMesaCartao.RightToLeft = System.Windows.Forms.RightToLeft.Yes
        Me.lblMesaCartao.ShowDefaultBorder = False
        Me.lblMesaCartao.ShowMenuButtonTriangle = False
        Me.lblMesaCartao.Size = New System.Drawing.Size(112, 40)
        Me.lblMesaCartao.TabIndex = 390
        Me.lblMesaCartao.TabStop = False
        Me.lblMesaCartao.Text = "Mesa"
        Me.lblMesaCartao.TextAlign = System.Drawing.ContentAlignment.MiddleLeft
        Me.lblMesaCartao.TextMargins = "0;0;4;0"
        Me.lblMesaCartao.TextWrap = True
        Me.lblMesaCartao.XPColorScheme = Pelvatra.PowerTouch.PowerButtonEnum.asdXPColorScheme.asXPBlue
        '
        'txtMesaCartao
        '
        Me.txtMesaCartao.Active = False
        Me.txtMesaCartao.Anchor = System.Windows.Forms.AnchorStyles.Bottom
        Me.txtMesaCartao.AppearanceStyle = Pelvatra.PowerTouch.PowerButtonEnum.asdAppearanceStyle.asSimpleButton
        Me.txtMesaCartao.BackColor = System.Drawing.SystemColors.Control
        Me.txtMesaCartao.Bevel = Pelvatra.PowerTouch.PowerButtonEnum.asdBevel.asDontCare
        Me.txtMesaCartao.BorderColor = System.Drawing.Color.FromArgb(CType(CType(0, Byte), Integer), CType(CType(0, Byte), Integer), CType(CType(0, Byte), Integer))
        Me.txtMesaCartao.BorderStyle = Pelvatra.PowerTouch.PowerButtonEnum.asdBorderStyle.asNoBorder
        Me.txtMesaCartao.ClickSound = Pelvatra.PowerTouch.PowerButtonEnum.asdClickSound.asclkNoSound
        Me.txtMesaCartao.CornerRoundingLevel = "0;0;0;0"
        Me.txtMesaCartao.CornerStyle = "0;0;1;1"
        Me.txtMesaCartao.DisabledBorderColor = System.Drawing.Color.FromArgb(CType(CType(11, Byte), Integer), CType(CType(0, Byte), Integer), CType(CType(0, Byte), Integer))
        Me.txtMesaCartao.DisabledFont = New System.Drawing.Font("Microsoft Sans Serif", 8.0!)
        Me.txtMesaCartao.DisabledGradient = True
        Me.txtMesaCartao.DownBorderColor = System.Drawing.Color.FromArgb(CType(CType(0, Byte), Integer), CType(CType(0, Byte), Integer), CType(CType(128, Byte), Integer))
        Me.txtMesaCartao.DownFont = New System.Drawing.Font("Microsoft Sans Serif", 8.0!)
        Me.txtMesaCartao.DownGradient = True
        Me.txtMesaCartao.DownGradientColor1 = System.Drawing.Color.FromArgb(CType(CType(41, Byte), Integer), CType(CType(93, Byte), Integer), CType(CType(167, Byte), Integer))
        Me.txtMesaCartao.DownGradientColor2 = System.Drawing.Color.FromArgb(CType(CType(91, Byte), Integer), CType(CType(123, Byte), Integer), CType(CType(167, Byte), Integer))
        Me.txtMesaCartao.DownGradientStyleVariant = Pelvatra.PowerTouch.PowerButtonEnum.asdGradientStyleVariant.asGSTLinearUp
        Me.txtMesaCartao.FlatStyle = Pelvatra.PowerTouch.PowerButtonEnum.asdFlatStyle.asFSBorderHot
        Me.txtMesaCartao.Font = New System.Drawing.Font("Arial", 14.0!, System.Drawing.FontStyle.Bold, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.txtMesaCartao.ForeColor = System.Drawing.Color.WhiteSmoke
        Me.txtMesaCartao.Gradient = True
        Me.txtMesaCartao.GradientColor1 = System.Drawing.Color.FromArgb(CType(CType(67, Byte), Integer), CType(CType(97, Byte), Integer), CType(CType(161, Byte), Integer))
        Me.txtMesaCartao.GradientColor2 = System.Drawing.Color.FromArgb(CType(CType(100, Byte), Integer), CType(CType(149, Byte), Integer), CType(CType(237, Byte), Integer))
        Me.txtMesaCartao.ImageAlign = System.Drawing.ContentAlignment.TopCenter
        Me.txtMesaCartao.Location = New System.Drawing.Point(383, 448)
        Me.txtMesaCartao.Menu = True
        Me.txtMesaCartao.MenuButtonStyle = Pelvatra.PowerTouch.PowerButtonEnum.asdMenuButtonStyle.asMenuButton
        Me.txtMesaCartao.MenuSelectionBackColor = System.Drawing.Color.FromArgb(CType(CType(106, Byte), Integer), CType(CType(140, Byte), Integer), CType(CType(203, Byte), Integer))
        Me.txtMesaCartao.MouseInBorderColor = System.Drawing.Color.FromArgb(CType(CType(0, Byte), Integer), CType(CType(0, Byte), Integer), CType(CType(128, Byte), Integer))
        Me.txtMesaCartao.MouseInBorderStyle = Pelvatra.PowerTouch.PowerButtonEnum.asdBorderStyle.asNoBorder
        Me.txtMesaCartao.MouseInFont = New System.Drawing.Font("Microsoft Sans Serif", 8.0!)
        Me.txtMesaCartao.MouseInGradient = True
        Me.txtMesaCartao.MouseInGradientColor1 = System.Drawing.Color.FromArgb(CType(CType(41, Byte), Integer), CType(CType(93, Byte), Integer), CType(CType(167, Byte), Integer))
        Me.txtMesaCartao.MouseInGradientColor2 = System.Drawing.Color.FromArgb(CType(CType(91, Byte), Integer), CType(CType(123, Byte), Integer), CType(CType(167, Byte), Integer))
        Me.txtMesaCartao.MouseInSound = Pelvatra.PowerTouch.PowerButtonEnum.asdClickSound.asclkNoSound
        Me.txtMesaCartao.Name = "txtMesaCartao"
        Me.txtMesaCartao.ShowDefaultBorder = False
        Me.txtMesaCartao.ShowMenuButtonTriangle = False
        Me.txtMesaCartao.Size = New System.Drawing.Size(112, 40)
        Me.txtMesaCartao.TabIndex = 389
        Me.txtMesaCartao.TabStop = False
        Me.txtMesaCartao.Text = "430,80"
        Me.txtMesaCartao.TextAlign = System.Drawing.ContentAlignment.MiddleRight
        Me.txtMesaCartao.TextMargins = "0;0;4;0"
        Me.txtMesaCartao.TextWrap = True
        Me.txtMesaCartao.XPColorScheme = Pelvatra.PowerTouch.PowerButtonEnum.asdXPColorScheme.asXPBlue
        '
        'PowerButton2
        '
        Me.PowerButton2.Active = False
        Me.PowerButton2.Anchor = CType((System.Windows.Forms.AnchorStyles.Bottom Or System.Windows.Forms.AnchorStyles.Left), System.Windows.Forms.AnchorStyles)
        Me.PowerButton2.AppearanceStyle = Pelvatra.PowerTouch.PowerButtonEnum.asdAppearanceStyle.asSimpleButton
        Me.PowerButton2.BackColor = System.Drawing.SystemColors.Control
        Me.PowerButton2.Bevel = Pelvatra.PowerTouch.PowerButtonEnum.asdBevel.asDontCare
        Me.PowerButton2.BorderColor = System.Drawing.Color.FromArgb(CType(CType(0, Byte), Integer), CType(CType(0, Byte), Integer), CType(CType(0, Byte), Integer))
        Me.PowerButton2.BorderStyle = Pelvatra.PowerTouch.PowerButtonEnum.asdBorderStyle.asNoBorder
        Me.PowerButton2.ClickSound = Pelvatra.PowerTouch.PowerButtonEnum.asdClickSound.asclkNoSound
        Me.PowerButton2.CornerRoundingLevel = "0;0;0;0"
        Me.PowerButton2.CornerStyle = "1;1;0;0"
        Me.PowerButton2.DisabledBorderColor = System.Drawing.Color.FromArgb(CType(CType(11, Byte), Integer), CType(CType(0, Byte), Integer), CType(CType(0, Byte), Integer))
        Me.PowerButton2.DisabledFont = New System.Drawing.Font("Microsoft Sans Serif", 8.0!)
        Me.PowerButton2.DisabledGradient = True
        Me.PowerButton2.DownBorderColor = System.Drawing.Color.FromArgb(CType(CType(0, Byte), Integer), CType(CType(0, Byte), Integer), CType(CType(128, Byte), Integer))
        Me.PowerButton2.DownFont = New System.Drawing.Font("Microsoft Sans Serif", 8.0!)
        Me.PowerButton2.DownGradient = True
        Me.PowerButton2.DownGradientColor1 = System.Drawing.Color.FromArgb(CType(CType(41, Byte), Integer), CType(CType(93, Byte), Integer), CType(CType(167, Byte), Integer))
        Me.PowerButton2.DownGradientColor2 = System.Drawing.Color.FromArgb(CType(CType(91, Byte), Integer), CType(CType(123, Byte), Integer), CType(CType(167, Byte), Integer))
        Me.PowerButton2.DownGradientStyleVariant = Pelvatra.PowerTouch.PowerButtonEnum.asdGradientStyleVariant.asGSTLinearUp
        Me.PowerButton2.FlatStyle = Pelvatra.PowerTouch.PowerButtonEnum.asdFlatStyle.asFSBorderHot
        Me.PowerButton2.Font = New System.Drawing.Font("Arial", 14.0!, System.Drawing.FontStyle.Bold, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.PowerButton2.ForeColor = System.Drawing.Color.WhiteSmoke
        Me.PowerButton2.Gradient = True
        Me.PowerButton2.GradientColor1 = System.Drawing.Color.FromArgb(CType(CType(0, Byte), Integer), CType(CType(128, Byte), Integer), CType(CType(0, Byte), Integer))
        Me.PowerButton2.GradientColor2 = System.Drawing.Color.FromArgb(CType(CType(50, Byte), Integer), CType(CType(205, Byte), Integer), CType(CType(50, Byte), Integer))
        Me.PowerButton2.ImageAlign = System.Drawing.ContentAlignment.TopCenter
        Me.PowerButton2.Location = New System.Drawing.Point(13, 448)
        Me.PowerButton2.Menu = True
        Me.PowerButton2.MenuButtonStyle = Pelvatra.PowerTouch.PowerButtonEnum.asdMenuButtonStyle.asMenuButton
        Me.PowerButton2.MenuSelectionBackColor = System.Drawing.Color.FromArgb(CType(CType(106, Byte), Integer), CType(CType(140, Byte), Integer), CType(CType(203, Byte), Integer))
        Me.PowerButton2.MouseInBorderColor = System.Drawing.Color.FromArgb(CType(CType(0, Byte), Integer), CType(CType(0, Byte), Integer), CType(CType(128, Byte), Integer))
        Me.PowerButton2.MouseInBorderStyle = Pelvatra.PowerTouch.PowerButtonEnum.asdBorderStyle.asNoBorder
        Me.PowerButton2.MouseInFont = New System.Drawing.Font("Microsoft Sans Serif", 8.0!)
        Me.PowerButton2.MouseInGradient = True
        Me.PowerButton2.MouseInGradientColor1 = System.Drawing.Color.FromArgb(CType(CType(41, Byte), Integer), CType(CType(93, Byte), Integer), CType(CType(167, Byte), Integer))
        Me.PowerButton2.MouseInGradientColor2 = System.Drawing.Color.FromArgb(CType(CType(91, Byte), Integer), CType(CType(123, Byte), Integer), CType(CType(167, Byte), Integer))
        Me.PowerButton2.MouseInSound = Pelvatra.PowerTouch.PowerButtonEnum.asdClickSound.asclkNoSound
        Me.PowerButton2.Name = "PowerButton2"
        Me.PowerButton2.RightToLeft = System.Windows.Forms.RightToLeft.Yes
        Me.PowerButton2.ShowDefaultBorder = False
        Me.PowerButton2.ShowMenuButtonTriangle = False
        Me.PowerButton2.Size = New System.Drawing.Size(112, 40)
        Me.PowerButton2.TabIndex = 388
        Me.PowerButton2.TabStop = False
        Me.PowerButton2.Text = "Terminal"
        Me.PowerButton2.TextAlign = System.Drawing.ContentAlignment.MiddleLeft
        Me.PowerButton2.TextMargins = "0;0;4;0"
        Me.PowerButton2.TextWrap = True
        Me.PowerButton2.XPColorScheme = Pelvatra.PowerTouch.PowerButtonEnum.asdXPColorScheme.asXPBlue
        '
        'txtTerminal
        '
        Me.txtTerminal.Active = False
        Me.txtTerminal.Anchor = CType((System.Windows.Forms.AnchorStyles.Bottom Or System.Windows.Forms.AnchorStyles.Left), System.Windows.Forms.AnchorStyles)
        Me.txtTerminal.AppearanceStyle = Pelvatra.PowerTouch.PowerButtonEnum.asdAppearanceStyle.asSimpleButton
        Me.txtTerminal.BackColor = System.Drawing.SystemColors.Control
        Me.txtTerminal.Bevel = Pelvatra.PowerTouch.PowerButtonEnum.asdBevel.asDontCare
        Me.txtTerminal.BorderColor = System.Drawing.Color.FromArgb(CType(CType(0, Byte), Integer), CType(CType(0, Byte), Integer), CType(CType(0, Byte), Integer))
        Me.txtTerminal.BorderStyle = Pelvatra.PowerTouch.PowerButtonEnum.asdBorderStyle.asNoBorder
        Me.txtTerminal.ClickSound = Pelvatra.PowerTouch.PowerButtonEnum.asdClickSound.asclkNoSound
        Me.txtTerminal.CornerRoundingLevel = "0;0;0;0"
        Me.txtTerminal.CornerStyle = "0;0;1;1"
        Me.txtTerminal.DisabledBorderColor = System.Drawing.Color.FromArgb(CType(CType(11, Byte), Integer), CType(CType(0, Byte), Integer), CType(CType(0, Byte), Integer))
        Me.txtTerminal.DisabledFont = New System.Drawing.Font("Microsoft Sans Serif", 8.0!)
        Me.txtTerminal.DisabledGradient = True
        Me.txtTerminal.DownBorderColor = System.Drawing.Color.FromArgb(CType(CType(0, Byte), Integer), CType(CType(0, Byte), Integer), CType(CType(128, Byte), Integer))
        Me.txtTerminal.DownFont = New System.Drawing.Font("Microsoft Sans Serif", 8.0!)
        Me.txtTerminal.DownGradient = True
        Me.txtTerminal.DownGradientColor1 = System.Drawing.Color.FromArgb(CType(CType(41, Byte), Integer), CType(CType(93, Byte), Integer), CType(CType(167, Byte), Integer))
        Me.txtTerminal.DownGradientColor2 = System.Drawing.Color.FromArgb(CType(CType(91, Byte), Integer), CType(CType(123, Byte), Integer), CType(CType(167, Byte), Integer))
        Me.txtTerminal.DownGradientStyleVariant = Pelvatra.PowerTouch.PowerButtonEnum.asdGradientStyleVariant.asGSTLinearUp
        Me.txtTerminal.FlatStyle = Pelvatra.PowerTouch.PowerButtonEnum.asdFlatStyle.asFSBorderHot
        Me.txtTerminal.Font = New System.Drawing.Font("Arial", 14.0!, System.Drawing.FontStyle.Bold, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.txtTerminal.ForeColor = System.Drawing.Color.WhiteSmoke
        Me.txtTerminal.Gradient = True
        Me.txtTerminal.GradientColor1 = System.Drawing.Color.FromArgb(CType(CType(0, Byte), Integer), CType(CType(128, Byte), Integer), CType(CType(0, Byte), Integer))
        Me.txtTerminal.GradientColor2 = System.Drawing.Color.FromArgb(CType(CType(50, Byte), Integer), CType(CType(205, Byte), Integer), CType(CType(50, Byte), Integer))
        Me.txtTerminal.ImageAlign = System.Drawing.ContentAlignment.TopCenter
        Me.txtTerminal.Location = New System.Drawing.Point(117, 448)
        Me.txtTerminal.Menu = True
        Me.txtTerminal.MenuButtonStyle = Pelvatra.PowerTouch.PowerButtonEnum.asdMenuButtonStyle.asMenuButton
        Me.txtTerminal.MenuSelectionBackColor = System.Drawing.Color.FromArgb(CType(CType(106, Byte), Integer), CType(CType(140, Byte), Integer), CType(CType(203, Byte), Integer))
        Me.txtTerminal.MouseInBorderColor = System.Drawing.Color.FromArgb(CType(CType(0, Byte), Integer), CType(CType(0, Byte), Integer), CType(CType(128, Byte), Integer))
        Me.txtTerminal.MouseInBorderStyle = Pelvatra.PowerTouch.PowerButtonEnum.asdBorderStyle.asNoBorder
        Me.txtTerminal.MouseInFont = New System.Drawing.Font("Microsoft Sans Serif", 8.0!)
        Me.txtTerminal.MouseInGradient = True
        Me.txtTerminal.MouseInGradientColor1 = System.Drawing.Color.FromArgb(CType(CType(41, Byte), Integer), CType(CType(93, Byte), Integer), CType(CType(167, Byte), Integer))
        Me.txtTerminal.MouseInGradientColor2 = System.Drawing.Color.FromArgb(CType(CType(91, Byte), Integer), CType(CType(123, Byte), Integer), CType(CType(167, Byte), Integer))
        Me.txtTerminal.MouseInSound = Pelvatra.PowerTouch.PowerButtonEnum.asdClickSound.asclkNoSound
        Me.txtTerminal.Name = "txtTerminal"
        Me.txtTerminal.ShowDefaultBorder = False
        Me.txtTerminal.ShowMenuButtonTriangle = False
        Me.txtTerminal.Size = New System.Drawing.Size(112, 40)
        Me.txtTerminal.TabIndex = 387
        Me.txtTerminal.TabStop = False
        Me.txtTerminal.Text = "430,80"
        Me.txtTerminal.TextAlign = System.Drawing.ContentAlignment.MiddleRight
        Me.txtTerminal.TextMargins = "0;0;4;0"
        Me.txtTerminal.TextWrap = True
        Me.txtTerminal.XPColorScheme = Pelvatra.PowerTouch.PowerButtonEnum.asdXPColorScheme.asXPBlue
        '
        'ListViewMapaTerminais
        '
        Me.ListViewMapaTerminais.Anchor = CType(((System.Windows.Forms.AnchorStyles.Bottom Or System.Windows.Forms.AnchorStyles.Left) _
                    Or System.Windows.Forms.AnchorStyles.Right), System.Windows.Forms.AnchorStyles)
        Me.ListViewMapaTerminais.BackColor = System.Drawing.SystemColors.Info
        Me.ListViewMapaTerminais.BorderStyle = System.Windows.Forms.BorderStyle.FixedSingle
        Me.ListViewMapaTerminais.LargeImageList = Me.ImageList3
        Me.ListViewMapaTerminais.Location = New System.Drawing.Point(13, 328)
        Me.ListViewMapaTerminais.Name = "ListViewMapaTerminais"
        Me.ListViewMapaTerminais.Size = New System.Drawing.Size(744, 112)
        Me.ListViewMapaTerminais.SmallImageList = Me.ImageList3
        Me.ListViewMapaTerminais.TabIndex = 386
        '
        'PowerButton1
        '
        Me.PowerButton1.Active = False
        Me.PowerButton1.Anchor = CType((System.Windows.Forms.AnchorStyles.Bottom Or System.Windows.Forms.AnchorStyles.Right), System.Windows.Forms.AnchorStyles)
        Me.PowerButton1.AppearanceStyle = Pelvatra.PowerTouch.PowerButtonEnum.asdAppearanceStyle.asSimpleButton
        Me.PowerButton1.BackColor = System.Drawing.SystemColors.Control
        Me.PowerButton1.Bevel = Pelvatra.PowerTouch.PowerButtonEnum.asdBevel.asDontCare
        Me.PowerButton1.BorderColor = System.Drawing.Color.FromArgb(CType(CType(0, Byte), Integer), CType(CType(0, Byte), Integer), CType(CType(0, Byte), Integer))
        Me.PowerButton1.BorderStyle = Pelvatra.PowerTouch.PowerButtonEnum.asdBorderStyle.asNoBorder
        Me.PowerButton1.ClickSound = Pelvatra.PowerTouch.PowerButtonEnum.asdClickSound.asclkNoSound
        Me.PowerButton1.CornerRoundingLevel = "0;0;0;0"
        Me.PowerButton1.CornerStyle = "1;1;0;0"
        Me.PowerButton1.DisabledBorderColor = System.Drawing.Color.FromArgb(CType(CType(11, Byte), Integer), CType(CType(0, Byte), Integer), CType(CType(0, Byte), Integer))
        Me.PowerButton1.DisabledFont = New System.Drawing.Font("Microsoft Sans Serif", 8.0!)
        Me.PowerButton1.DisabledGradient = True
        Me.PowerButton1.DownBorderColor = System.Drawing.Color.FromArgb(CType(CType(0, Byte), Integer), CType(CType(0, Byte), Integer), CType(CType(128, Byte), Integer))
        Me.PowerButton1.DownFont = New System.Drawing.Font("Microsoft Sans Serif", 8.0!)
        Me.PowerButton1.DownGradient = True
        Me.PowerButton1.DownGradientColor1 = System.Drawing.Color.FromArgb(CType(CType(41, Byte), Integer), CType(CType(93, Byte), Integer), CType(CType(167, Byte), Integer))
        Me.PowerButton1.DownGradientColor2 = System.Drawing.Color.FromArgb(CType(CType(91, Byte), Integer), CType(CType(123, Byte), Integer), CType(CType(167, Byte), Integer))
        Me.PowerButton1.DownGradientStyleVariant = Pelvatra.PowerTouch.PowerButtonEnum.asdGradientStyleVariant.asGSTLinearUp
        Me.PowerButton1.FlatStyle = Pelvatra.PowerTouch.PowerButtonEnum.asdFlatStyle.asFSBorderHot
        Me.PowerButton1.Font = New System.Drawing.Font("Arial", 14.0!, System.Drawing.FontStyle.Bold, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.PowerButton1.ForeColor = System.Drawing.Color.WhiteSmoke
        Me.PowerButton1.Gradient = True
        Me.PowerButton1.GradientColor1 = System.Drawing.Color.FromArgb(CType(CType(128, Byte), Integer), CType(CType(0, Byte), Integer), CType(CType(0, Byte), Integer))
        Me.PowerButton1.GradientColor2 = System.Drawing.Color.FromArgb(CType(CType(255, Byte), Integer), CType(CType(69, Byte), Integer), CType(CType(0, Byte), Integer))
        Me.PowerButton1.ImageAlign = System.Drawing.ContentAlignment.TopCenter
        Me.PowerButton1.Location = New System.Drawing.Point(540, 448)
        Me.PowerButton1.Menu = True
        Me.PowerButton1.MenuButtonStyle = Pelvatra.PowerTouch.PowerButtonEnum.asdMenuButtonStyle.asMenuButton
        Me.PowerButton1.MenuSelectionBackColor = System.Drawing.Color.FromArgb(CType(CType(106, Byte), Integer), CType(CType(140, Byte), Integer), CType(CType(203, Byte), Integer))
        Me.PowerButton1.MouseInBorderColor = System.Drawing.Color.FromArgb(CType(CType(0, Byte), Integer), CType(CType(0, Byte), Integer), CType(CType(128, Byte), Integer))
        Me.PowerButton1.MouseInBorderStyle = Pelvatra.PowerTouch.PowerButtonEnum.asdBorderStyle.asNoBorder
        Me.PowerButton1.MouseInFont = New System.Drawing.Font("Microsoft Sans Serif", 8.0!)
        Me.PowerButton1.MouseInGradient = True
        Me.PowerButton1.MouseInGradientColor1 = System.Drawing.Color.FromArgb(CType(CType(41, Byte), Integer), CType(CType(93, Byte), Integer), CType(CType(167, Byte), Integer))
        Me.PowerButton1.MouseInGradientColor2 = System.Drawing.Color.FromArgb(CType(CType(91, Byte), Integer), CType(CType(123, Byte), Integer), CType(CType(167, Byte), Integer))
        Me.PowerButton1.MouseInSound = Pelvatra.PowerTouch.PowerButtonEnum.asdClickSound.asclkNoSound
        Me.PowerButton1.Name = "PowerButton1"
        Me.PowerButton1.RightToLeft = System.Windows.Forms.RightToLeft.Yes
        Me.PowerButton1.ShowDefaultBorder = False
        Me.PowerButton1.ShowMenuButtonTriangle = False
        Me.PowerButton1.Size = New System.Drawing.Size(112, 40)
        Me.PowerButton1.TabIndex = 384
        Me.PowerButton1.TabStop = False
        Me.PowerButton1.Text = "Total"
        Me.PowerButton1.TextAlign = System.Drawing.ContentAlignment.MiddleLeft
        Me.PowerButton1.TextMargins = "0;0;4;0"
        Me.PowerButton1.TextWrap = True
        Me.PowerButton1.XPColorScheme = Pelvatra.PowerTouch.PowerButtonEnum.asdXPColorScheme.asXPBlue
        '
        'txtTotalProdutos
        '
        Me.txtTotalProdutos.Active = False
        Me.txtTotalProdutos.Anchor = CType((System.Windows.Forms.AnchorStyles.Bottom Or System.Windows.Forms.AnchorStyles.Right), System.Windows.Forms.AnchorStyles)
        Me.txtTotalProdutos.AppearanceStyle = Pelvatra.PowerTouch.PowerButtonEnum.asdAppearanceStyle.asSimpleButton
        Me.txtTotalProdutos.BackColor = System.Drawing.SystemColors.Control
        Me.txtTotalProdutos.Bevel = Pelvatra.PowerTouch.PowerButtonEnum.asdBevel.asDontCare
        Me.txtTotalProdutos.BorderColor = System.Drawing.Color.FromArgb(CType(CType(0, Byte), Integer), CType(CType(0, Byte), Integer), CType(CType(0, Byte), Integer))
        Me.txtTotalProdutos.BorderStyle = Pelvatra.PowerTouch.PowerButtonEnum.asdBorderStyle.asNoBorder
        Me.txtTotalProdutos.ClickSound = Pelvatra.PowerTouch.PowerButtonEnum.asdClickSound.asclkNoSound
        Me.txtTotalProdutos.CornerRoundingLevel = "0;0;0;0"
        Me.txtTotalProdutos.CornerStyle = "0;0;1;1"
        Me.txtTotalProdutos.DisabledBorderColor = System.Drawing.Color.FromArgb(CType(CType(11, Byte), Integer), CType(CType(0, Byte), Integer), CType(CType(0, Byte), Integer))
        Me.txtTotalProdutos.DisabledFont = New System.Drawing.Font("Microsoft Sans Serif", 8.0!)
        Me.txtTotalProdutos.DisabledGradient = True
        Me.txtTotalProdutos.DownBorderColor = System.Drawing.Color.FromArgb(CType(CType(0, Byte), Integer), CType(CType(0, Byte), Integer), CType(CType(128, Byte), Integer))
        Me.txtTotalProdutos.DownFont = New System.Drawing.Font("Microsoft Sans Serif", 8.0!)
        Me.txtTotalProdutos.DownGradient = True
        Me.txtTotalProdutos.DownGradientColor1 = System.Drawing.Color.FromArgb(CType(CType(41, Byte), Integer), CType(CType(93, Byte), Integer), CType(CType(167, Byte), Integer))
        Me.txtTotalProdutos.DownGradientColor2 = System.Drawing.Color.FromArgb(CType(CType(91, Byte), Integer), CType(CType(123, Byte), Integer), CType(CType(167, Byte), Integer))
        Me.txtTotalProdutos.DownGradientStyleVariant = Pelvatra.PowerTouch.PowerButtonEnum.asdGradientStyleVariant.asGSTLinearUp
        Me.txtTotalProdutos.FlatStyle = Pelvatra.PowerTouch.PowerButtonEnum.asdFlatStyle.asFSBorderHot
        Me.txtTotalProdutos.Font = New System.Drawing.Font("Arial", 14.0!, System.Drawing.FontStyle.Bold, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.txtTotalProdutos.ForeColor = System.Drawing.Color.WhiteSmoke
        Me.txtTotalProdutos.Gradient = True
        Me.txtTotalProdutos.GradientColor1 = System.Drawing.Color.FromArgb(CType(CType(128, Byte), Integer), CType(CType(0, Byte), Integer), CType(CType(0, Byte), Integer))
        Me.txtTotalProdutos.GradientColor2 = System.Drawing.Color.FromArgb(CType(CType(255, Byte), Integer), CType(CType(69, Byte), Integer), CType(CType(0, Byte), Integer))
        Me.txtTotalProdutos.ImageAlign = System.Drawing.ContentAlignment.TopCenter
        Me.txtTotalProdutos.Location = New System.Drawing.Point(644, 448)
        Me.txtTotalProdutos.Menu = True
        Me.txtTotalProdutos.MenuButtonStyle = Pelvatra.PowerTouch.PowerButtonEnum.asdMenuButtonStyle.asMenuButton
        Me.txtTotalProdutos.MenuSelectionBackColor = System.Drawing.Color.FromArgb(CType(CType(106, Byte), Integer), CType(CType(140, Byte), Integer), CType(CType(203, Byte), Integer))
        Me.txtTotalProdutos.MouseInBorderColor = System.Drawing.Color.FromArgb(CType(CType(0, Byte), Integer), CType(CType(0, Byte), Integer), CType(CType(128, Byte), Integer))
        Me.txtTotalProdutos.MouseInBorderStyle = Pelvatra.PowerTouch.PowerButtonEnum.asdBorderStyle.asNoBorder
        Me.txtTotalProdutos.MouseInFont = New System.Drawing.Font("Microsoft Sans Serif", 8.0!)
        Me.txtTotalProdutos.MouseInGradient = True
        Me.txtTotalProdutos.MouseInGradientColor1 = System.Drawing.Color.FromArgb(CType(CType(41, Byte), Integer), CType(CType(93, Byte), Integer), CType(CType(167, Byte), Integer))
        Me.txtTotalProdutos.MouseInGradientColor2 = System.Drawing.Color.FromArgb(CType(CType(91, Byte), Integer), CType(CType(123, Byte), Integer), CType(CType(167, Byte), Integer))
        Me.txtTotalProdutos.MouseInSound = Pelvatra.PowerTouch.PowerButtonEnum.asdClickSound.asclkNoSound
        Me.txtTotalProdutos.Name = "txtTotalProdutos"
        Me.txtTotalProdutos.ShowDefaultBorder = False
        Me.txtTotalProdutos.ShowMenuButtonTriangle = False
        Me.txtTotalProdutos.Size = New System.Drawing.Size(112, 40)
        Me.txtTotalProdutos.TabIndex = 383
        Me.txtTotalProdutos.TabStop = False
        Me.txtTotalProdutos.Text = "430,80"
        Me.txtTotalProdutos.TextAlign = System.Drawing.ContentAlignment.MiddleRight
        Me.txtTotalProdutos.TextMargins = "0;0;4;0"
        Me.txtTotalProdutos.TextWrap = True
        Me.txtTotalProdutos.XPColorScheme = Pelvatra.PowerTouch.PowerButtonEnum.asdXPColorScheme.asXPBlue
        '
        'Timer2
        '
        Me.Timer2.Interval = 2000
        '
        'FRM_Visualiza_Vendas_OnLine
        '
        Me.Appearance.BackColor = System.Drawing.Color.FromArgb(CType(CType(166, Byte), Integer), CType(CType(198, Byte), Integer), CType(CType(239, Byte), Integer))
        Me.Appearance.Options.UseBackColor = True
        Me.AutoScaleBaseSize = New System.Drawing.Size(5, 14)
        Me.ClientSize = New System.Drawing.Size(794, 568)
        Me.ControlBox = False
        Me.Controls.Add(Me.Panel1)
        Me.Controls.Add(Me.PwBtExibeMesaRecebimento)
        Me.Controls.Add(Me.PwBtFim)
        Me.Controls.Add(Me.PwBtOperador)
        Me.FormBorderStyle = System.Windows.Forms.FormBorderStyle.FixedSingle
        Me.KeyPreview = True
        Me.MaximizeBox = False
        Me.MinimizeBox = False
        Me.Name = "FRM_Visualiza_Vendas_OnLine"
        Me.ShowInTaskbar = False
        Me.StartPosition = System.Windows.Forms.FormStartPosition.CenterScreen
        Me.Text = ".:Visualiza movimentação de terminal:."
        Me.WindowState = System.Windows.Forms.FormWindowState.Maximized
        CType(Me.GridControl2, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.GridView2, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.RepositoryItemTextEdit1, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.GridView3, System.ComponentModel.ISupportInitialize).EndInit()
        Me.Panel1.ResumeLayout(False)
        Me.ResumeLayout(False)

    End Sub
    Friend WithEvents PwBtFim As Pelvatra.PowerTouch.PowerButton
    Protected WithEvents ColunaProduto As DevExpress.XtraGrid.Columns.GridColumn
    Friend WithEvents PowerButton2 As Pelvatra.PowerTouch.PowerButton
    Friend WithEvents lblMesaCartao As Pelvatra.PowerTouch.PowerButton
    Friend WithEvents txtMesaCartao As Pelvatra.PowerTouch.PowerButton
    Friend WithEvents Timer2 As System.Windows.Forms.Timer
    Friend WithEvents GridControl2 As DevExpress.XtraGrid.GridControl
    Friend WithEvents GridView2 As DevExpress.XtraGrid.Views.Grid.GridView
    Friend WithEvents ColunaAtendente As DevExpress.XtraGrid.Columns.GridColumn
    Friend WithEvents txtTerminal As Pelvatra.PowerTouch.PowerButton
    Friend WithEvents txtTotalProdutos As Pelvatra.PowerTouch.PowerButton
    Friend WithEvents GridView3 As DevExpress.XtraGrid.Views.Grid.GridView
    Friend WithEvents PowerButton1 As Pelvatra.PowerTouch.PowerButton
    Friend WithEvents ColunaCodigo As DevExpress.XtraGrid.Columns.GridColumn
    Friend WithEvents ListViewMapaTerminais As System.Windows.Forms.ListView
    Friend WithEvents ImageList3 As System.Windows.Forms.ImageList
    Friend WithEvents ColunaQuantidade As DevExpress.XtraGrid.Columns.GridColumn
    Friend WithEvents PwBtOperador As Pelvatra.PowerTouch.PowerButton
    Friend WithEvents Panel1 As System.Windows.Forms.Panel
    Friend WithEvents ColunaHora As DevExpress.XtraGrid.Columns.GridColumn
    Friend WithEvents RepositoryItemTextEdit1 As DevExpress.XtraEditors.Repository.RepositoryItemTextEdit
    Friend WithEvents Timer1 As System.Windows.Forms.Timer
    Friend WithEvents ColunaItem As DevExpress.XtraGrid.Columns.GridColumn
End Class
