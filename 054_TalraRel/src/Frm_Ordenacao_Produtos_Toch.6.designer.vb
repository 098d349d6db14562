Partial Class Frm_Ordenacao_Produtos_Toch
    Inherits System.Windows.Forms.Form

    'OBRIGATÓRIO PARA O DESIGNER
    'Pode ser modificado usando o Designer do Windows.  
    'Não o modifique usando o editor de códigos.
    <System.Diagnostics.DebuggerStepThrough()> _
    Private Sub InitializeComponentPart4()
        Dim resources As System.ComponentModel.ComponentResourceManager = New System.ComponentModel.ComponentResourceManager(GetType(Frm_Ordenacao_Produtos_Toch))
        Me.btnObservacoes8.Appearance.TextOptions.HAlignment = DevExpress.Utils.HorzAlignment.Center
        Me.btnObservacoes8.Appearance.TextOptions.VAlignment = DevExpress.Utils.VertAlignment.Center
        Me.btnObservacoes8.Appearance.TextOptions.WordWrap = DevExpress.Utils.WordWrap.Wrap
        Me.btnObservacoes8.ButtonStyle = DevExpress.XtraEditors.Controls.BorderStyles.Style3D
        Me.btnObservacoes8.ImageLocation = DevExpress.XtraEditors.ImageLocation.MiddleCenter
        Me.btnObservacoes8.Location = New System.Drawing.Point(106, 432)
        Me.btnObservacoes8.Name = "btnObservacoes8"
        Me.btnObservacoes8.Size = New System.Drawing.Size(80, 48)
        Me.btnObservacoes8.TabIndex = 331
        Me.btnObservacoes9.Anchor = System.Windows.Forms.AnchorStyles.None
        Me.btnObservacoes9.Appearance.BackColor = System.Drawing.Color.FromArgb(CType(CType(177, Byte), Integer), CType(CType(192, Byte), Integer), CType(CType(140, Byte), Integer))
        Me.btnObservacoes9.Appearance.BackColor2 = System.Drawing.Color.LightYellow
        Me.btnObservacoes9.Appearance.BorderColor = System.Drawing.Color.Transparent
        Me.btnObservacoes9.Appearance.Font = New System.Drawing.Font("Arial", 8.25!, System.Drawing.FontStyle.Bold)
        Me.btnObservacoes9.Appearance.ForeColor = System.Drawing.Color.Navy
        Me.btnObservacoes9.Appearance.Options.UseBackColor = True
        Me.btnObservacoes9.Appearance.Options.UseBorderColor = True
        Me.btnObservacoes9.Appearance.Options.UseFont = True
        Me.btnObservacoes9.Appearance.Options.UseForeColor = True
        Me.btnObservacoes9.Appearance.Options.UseTextOptions = True
        Me.btnObservacoes9.Appearance.TextOptions.HAlignment = DevExpress.Utils.HorzAlignment.Center
        Me.btnObservacoes9.Appearance.TextOptions.VAlignment = DevExpress.Utils.VertAlignment.Center
        Me.btnObservacoes9.Appearance.TextOptions.WordWrap = DevExpress.Utils.WordWrap.Wrap
        Me.btnObservacoes9.ButtonStyle = DevExpress.XtraEditors.Controls.BorderStyles.Style3D
        Me.btnObservacoes9.ImageLocation = DevExpress.XtraEditors.ImageLocation.MiddleCenter
        Me.btnObservacoes9.Location = New System.Drawing.Point(190, 432)
        Me.btnObservacoes9.Name = "btnObservacoes9"
        Me.btnObservacoes9.Size = New System.Drawing.Size(80, 48)
        Me.btnObservacoes9.TabIndex = 330
        Me.btnObservacoes10.Anchor = System.Windows.Forms.AnchorStyles.None
        Me.btnObservacoes10.Appearance.BackColor = System.Drawing.Color.FromArgb(CType(CType(177, Byte), Integer), CType(CType(192, Byte), Integer), CType(CType(140, Byte), Integer))
        Me.btnObservacoes10.Appearance.BackColor2 = System.Drawing.Color.LightYellow
        Me.btnObservacoes10.Appearance.BorderColor = System.Drawing.Color.Transparent
        Me.btnObservacoes10.Appearance.Font = New System.Drawing.Font("Arial", 8.25!, System.Drawing.FontStyle.Bold)
        Me.btnObservacoes10.Appearance.ForeColor = System.Drawing.Color.Navy
        Me.btnObservacoes10.Appearance.Options.UseBackColor = True
        Me.btnObservacoes10.Appearance.Options.UseBorderColor = True
        Me.btnObservacoes10.Appearance.Options.UseFont = True
        Me.btnObservacoes10.Appearance.Options.UseForeColor = True
        Me.btnObservacoes10.Appearance.Options.UseTextOptions = True
        Me.btnObservacoes10.Appearance.TextOptions.HAlignment = DevExpress.Utils.HorzAlignment.Center
        Me.btnObservacoes10.Appearance.TextOptions.VAlignment = DevExpress.Utils.VertAlignment.Center
        Me.btnObservacoes10.Appearance.TextOptions.WordWrap = DevExpress.Utils.WordWrap.Wrap
        Me.btnObservacoes10.ButtonStyle = DevExpress.XtraEditors.Controls.BorderStyles.Style3D
        Me.btnObservacoes10.ImageLocation = DevExpress.XtraEditors.ImageLocation.MiddleCenter
        Me.btnObservacoes10.Location = New System.Drawing.Point(274, 432)
        Me.btnObservacoes10.Name = "btnObservacoes10"
        Me.btnObservacoes10.Size = New System.Drawing.Size(80, 48)
        Me.btnObservacoes10.TabIndex = 329
        Me.btnObservacoes11.Anchor = System.Windows.Forms.AnchorStyles.None
        Me.btnObservacoes11.Appearance.BackColor = System.Drawing.Color.FromArgb(CType(CType(177, Byte), Integer), CType(CType(192, Byte), Integer), CType(CType(140, Byte), Integer))
        Me.btnObservacoes11.Appearance.BackColor2 = System.Drawing.Color.LightYellow
        Me.btnObservacoes11.Appearance.BorderColor = System.Drawing.Color.Transparent
        Me.btnObservacoes11.Appearance.Font = New System.Drawing.Font("Arial", 8.25!, System.Drawing.FontStyle.Bold)
        Me.btnObservacoes11.Appearance.ForeColor = System.Drawing.Color.Navy
        Me.btnObservacoes11.Appearance.Options.UseBackColor = True
        Me.btnObservacoes11.Appearance.Options.UseBorderColor = True
        Me.btnObservacoes11.Appearance.Options.UseFont = True
        Me.btnObservacoes11.Appearance.Options.UseForeColor = True
        Me.btnObservacoes11.Appearance.Options.UseTextOptions = True
        Me.btnObservacoes11.Appearance.TextOptions.HAlignment = DevExpress.Utils.HorzAlignment.Center
        Me.btnObservacoes11.Appearance.TextOptions.VAlignment = DevExpress.Utils.VertAlignment.Center
        Me.btnObservacoes11.Appearance.TextOptions.WordWrap = DevExpress.Utils.WordWrap.Wrap
        Me.btnObservacoes11.ButtonStyle = DevExpress.XtraEditors.Controls.BorderStyles.Style3D
        Me.btnObservacoes11.ImageLocation = DevExpress.XtraEditors.ImageLocation.MiddleCenter
        Me.btnObservacoes11.Location = New System.Drawing.Point(358, 432)
        Me.btnObservacoes11.Name = "btnObservacoes11"
        Me.btnObservacoes11.Size = New System.Drawing.Size(80, 48)
        Me.btnObservacoes11.TabIndex = 328
        Me.btnObservacoes12.Anchor = System.Windows.Forms.AnchorStyles.None
        Me.btnObservacoes12.Appearance.BackColor = System.Drawing.Color.FromArgb(CType(CType(177, Byte), Integer), CType(CType(192, Byte), Integer), CType(CType(140, Byte), Integer))
        Me.btnObservacoes12.Appearance.BackColor2 = System.Drawing.Color.LightYellow
        Me.btnObservacoes12.Appearance.BorderColor = System.Drawing.Color.Transparent
        Me.btnObservacoes12.Appearance.Font = New System.Drawing.Font("Arial", 8.25!, System.Drawing.FontStyle.Bold)
        Me.btnObservacoes12.Appearance.ForeColor = System.Drawing.Color.Navy
        Me.btnObservacoes12.Appearance.Options.UseBackColor = True
        Me.btnObservacoes12.Appearance.Options.UseBorderColor = True
        Me.btnObservacoes12.Appearance.Options.UseFont = True
        Me.btnObservacoes12.Appearance.Options.UseForeColor = True
        Me.btnObservacoes12.Appearance.Options.UseTextOptions = True
        Me.btnObservacoes12.Appearance.TextOptions.HAlignment = DevExpress.Utils.HorzAlignment.Center
        Me.btnObservacoes12.Appearance.TextOptions.VAlignment = DevExpress.Utils.VertAlignment.Center
        Me.btnObservacoes12.Appearance.TextOptions.WordWrap = DevExpress.Utils.WordWrap.Wrap
        Me.btnObservacoes12.ButtonStyle = DevExpress.XtraEditors.Controls.BorderStyles.Style3D
        Me.btnObservacoes12.ImageLocation = DevExpress.XtraEditors.ImageLocation.MiddleCenter
        Me.btnObservacoes12.Location = New System.Drawing.Point(442, 432)
        Me.btnObservacoes12.Name = "btnObservacoes12"
        Me.btnObservacoes12.Size = New System.Drawing.Size(80, 48)
        Me.btnObservacoes12.TabIndex = 327
        Me.btnObservacoes13.Anchor = System.Windows.Forms.AnchorStyles.None
        Me.btnObservacoes13.Appearance.BackColor = System.Drawing.Color.FromArgb(CType(CType(177, Byte), Integer), CType(CType(192, Byte), Integer), CType(CType(140, Byte), Integer))
        Me.btnObservacoes13.Appearance.BackColor2 = System.Drawing.Color.LightYellow
        Me.btnObservacoes13.Appearance.BorderColor = System.Drawing.Color.Transparent
        Me.btnObservacoes13.Appearance.Font = New System.Drawing.Font("Arial", 8.25!, System.Drawing.FontStyle.Bold)
        Me.btnObservacoes13.Appearance.ForeColor = System.Drawing.Color.Navy
        Me.btnObservacoes13.Appearance.Options.UseBackColor = True
        Me.btnObservacoes13.Appearance.Options.UseBorderColor = True
        Me.btnObservacoes13.Appearance.Options.UseFont = True
        Me.btnObservacoes13.Appearance.Options.UseForeColor = True
        Me.btnObservacoes13.Appearance.Options.UseTextOptions = True
        Me.btnObservacoes13.Appearance.TextOptions.HAlignment = DevExpress.Utils.HorzAlignment.Center
        Me.btnObservacoes13.Appearance.TextOptions.VAlignment = DevExpress.Utils.VertAlignment.Center
        Me.btnObservacoes13.Appearance.TextOptions.WordWrap = DevExpress.Utils.WordWrap.Wrap
        Me.btnObservacoes13.ButtonStyle = DevExpress.XtraEditors.Controls.BorderStyles.Style3D
        Me.btnObservacoes13.ImageLocation = DevExpress.XtraEditors.ImageLocation.MiddleCenter
        Me.btnObservacoes13.Location = New System.Drawing.Point(22, 484)
        Me.btnObservacoes13.Name = "btnObservacoes13"
        Me.btnObservacoes13.Size = New System.Drawing.Size(80, 48)
        Me.btnObservacoes13.TabIndex = 326
        Me.btnObservacoes14.Anchor = System.Windows.Forms.AnchorStyles.None
        Me.btnObservacoes14.Appearance.BackColor = System.Drawing.Color.FromArgb(CType(CType(177, Byte), Integer), CType(CType(192, Byte), Integer), CType(CType(140, Byte), Integer))
        Me.btnObservacoes14.Appearance.BackColor2 = System.Drawing.Color.LightYellow
        Me.btnObservacoes14.Appearance.BorderColor = System.Drawing.Color.Transparent
        Me.btnObservacoes14.Appearance.Font = New System.Drawing.Font("Arial", 8.25!, System.Drawing.FontStyle.Bold)
        Me.btnObservacoes14.Appearance.ForeColor = System.Drawing.Color.Navy
        Me.btnObservacoes14.Appearance.Options.UseBackColor = True
        Me.btnObservacoes14.Appearance.Options.UseBorderColor = True
        Me.btnObservacoes14.Appearance.Options.UseFont = True
        Me.btnObservacoes14.Appearance.Options.UseForeColor = True
        Me.btnObservacoes14.Appearance.Options.UseTextOptions = True
        Me.btnObservacoes14.Appearance.TextOptions.HAlignment = DevExpress.Utils.HorzAlignment.Center
        Me.btnObservacoes14.Appearance.TextOptions.VAlignment = DevExpress.Utils.VertAlignment.Center
        Me.btnObservacoes14.Appearance.TextOptions.WordWrap = DevExpress.Utils.WordWrap.Wrap
        Me.btnObservacoes14.ButtonStyle = DevExpress.XtraEditors.Controls.BorderStyles.Style3D
        Me.btnObservacoes14.ImageLocation = DevExpress.XtraEditors.ImageLocation.MiddleCenter
        Me.btnObservacoes14.Location = New System.Drawing.Point(106, 484)
        Me.btnObservacoes14.Name = "btnObservacoes14"
        Me.btnObservacoes14.Size = New System.Drawing.Size(80, 48)
        Me.btnObservacoes14.TabIndex = 325
        Me.btnObservacoes15.Anchor = System.Windows.Forms.AnchorStyles.None
        Me.btnObservacoes15.Appearance.BackColor = System.Drawing.Color.FromArgb(CType(CType(177, Byte), Integer), CType(CType(192, Byte), Integer), CType(CType(140, Byte), Integer))
        Me.btnObservacoes15.Appearance.BackColor2 = System.Drawing.Color.LightYellow
        Me.btnObservacoes15.Appearance.BorderColor = System.Drawing.Color.Transparent
        Me.btnObservacoes15.Appearance.Font = New System.Drawing.Font("Arial", 8.25!, System.Drawing.FontStyle.Bold)
        Me.btnObservacoes15.Appearance.ForeColor = System.Drawing.Color.Navy
        Me.btnObservacoes15.Appearance.Options.UseBackColor = True
        Me.btnObservacoes15.Appearance.Options.UseBorderColor = True
        Me.btnObservacoes15.Appearance.Options.UseFont = True
        Me.btnObservacoes15.Appearance.Options.UseForeColor = True
        Me.btnObservacoes15.Appearance.Options.UseTextOptions = True
        Me.btnObservacoes15.Appearance.TextOptions.HAlignment = DevExpress.Utils.HorzAlignment.Center
        Me.btnObservacoes15.Appearance.TextOptions.VAlignment = DevExpress.Utils.VertAlignment.Center
        Me.btnObservacoes15.Appearance.TextOptions.WordWrap = DevExpress.Utils.WordWrap.Wrap
        Me.btnObservacoes15.ButtonStyle = DevExpress.XtraEditors.Controls.BorderStyles.Style3D
        Me.btnObservacoes15.ImageLocation = DevExpress.XtraEditors.ImageLocation.MiddleCenter
        Me.btnObservacoes15.Location = New System.Drawing.Point(190, 484)
        Me.btnObservacoes15.Name = "btnObservacoes15"
        Me.btnObservacoes15.Size = New System.Drawing.Size(80, 48)
        Me.btnObservacoes15.TabIndex = 324
        Me.btnObservacoes16.Anchor = System.Windows.Forms.AnchorStyles.None
        Me.btnObservacoes16.Appearance.BackColor = System.Drawing.Color.FromArgb(CType(CType(177, Byte), Integer), CType(CType(192, Byte), Integer), CType(CType(140, Byte), Integer))
        Me.btnObservacoes16.Appearance.BackColor2 = System.Drawing.Color.LightYellow
        Me.btnObservacoes16.Appearance.BorderColor = System.Drawing.Color.Transparent
        Me.btnObservacoes16.Appearance.Font = New System.Drawing.Font("Arial", 8.25!, System.Drawing.FontStyle.Bold)
        Me.btnObservacoes16.Appearance.ForeColor = System.Drawing.Color.Navy
        Me.btnObservacoes16.Appearance.Options.UseBackColor = True
        Me.btnObservacoes16.Appearance.Options.UseBorderColor = True
        Me.btnObservacoes16.Appearance.Options.UseFont = True
        Me.btnObservacoes16.Appearance.Options.UseForeColor = True
        Me.btnObservacoes16.Appearance.Options.UseTextOptions = True
        Me.btnObservacoes16.Appearance.TextOptions.HAlignment = DevExpress.Utils.HorzAlignment.Center
        Me.btnObservacoes16.Appearance.TextOptions.VAlignment = DevExpress.Utils.VertAlignment.Center
        Me.btnObservacoes16.Appearance.TextOptions.WordWrap = DevExpress.Utils.WordWrap.Wrap
        Me.btnObservacoes16.ButtonStyle = DevExpress.XtraEditors.Controls.BorderStyles.Style3D
        Me.btnObservacoes16.ImageLocation = DevExpress.XtraEditors.ImageLocation.MiddleCenter
        Me.btnObservacoes16.Location = New System.Drawing.Point(274, 484)
        Me.btnObservacoes16.Name = "btnObservacoes16"
        Me.btnObservacoes16.Size = New System.Drawing.Size(80, 48)
        Me.btnObservacoes16.TabIndex = 323
        Me.btnObservacoes17.Anchor = System.Windows.Forms.AnchorStyles.None
        Me.btnObservacoes17.Appearance.BackColor = System.Drawing.Color.FromArgb(CType(CType(177, Byte), Integer), CType(CType(192, Byte), Integer), CType(CType(140, Byte), Integer))
        Me.btnObservacoes17.Appearance.BackColor2 = System.Drawing.Color.LightYellow
        Me.btnObservacoes17.Appearance.BorderColor = System.Drawing.Color.Transparent
        Me.btnObservacoes17.Appearance.Font = New System.Drawing.Font("Arial", 8.25!, System.Drawing.FontStyle.Bold)
        Me.btnObservacoes17.Appearance.ForeColor = System.Drawing.Color.Navy
        Me.btnObservacoes17.Appearance.Options.UseBackColor = True
        Me.btnObservacoes17.Appearance.Options.UseBorderColor = True
        Me.btnObservacoes17.Appearance.Options.UseFont = True
        Me.btnObservacoes17.Appearance.Options.UseForeColor = True
        Me.btnObservacoes17.Appearance.Options.UseTextOptions = True
        Me.btnObservacoes17.Appearance.TextOptions.HAlignment = DevExpress.Utils.HorzAlignment.Center
        Me.btnObservacoes17.Appearance.TextOptions.VAlignment = DevExpress.Utils.VertAlignment.Center
        Me.btnObservacoes17.Appearance.TextOptions.WordWrap = DevExpress.Utils.WordWrap.Wrap
        Me.btnObservacoes17.ButtonStyle = DevExpress.XtraEditors.Controls.BorderStyles.Style3D
        Me.btnObservacoes17.ImageLocation = DevExpress.XtraEditors.ImageLocation.MiddleCenter
        Me.btnObservacoes17.Location = New System.Drawing.Point(358, 484)
        Me.btnObservacoes17.Name = "btnObservacoes17"
        Me.btnObservacoes17.Size = New System.Drawing.Size(80, 48)
        Me.btnObservacoes17.TabIndex = 322
        Me.btnObservacoes18.Anchor = System.Windows.Forms.AnchorStyles.None
        Me.btnObservacoes18.Appearance.BackColor = System.Drawing.Color.FromArgb(CType(CType(177, Byte), Integer), CType(CType(192, Byte), Integer), CType(CType(140, Byte), Integer))
        Me.btnObservacoes18.Appearance.BackColor2 = System.Drawing.Color.LightYellow
        Me.btnObservacoes18.Appearance.BorderColor = System.Drawing.Color.Transparent
        Me.btnObservacoes18.Appearance.Font = New System.Drawing.Font("Arial", 8.25!, System.Drawing.FontStyle.Bold)
        Me.btnObservacoes18.Appearance.ForeColor = System.Drawing.Color.Navy
        Me.btnObservacoes18.Appearance.Options.UseBackColor = True
        Me.btnObservacoes18.Appearance.Options.UseBorderColor = True
        Me.btnObservacoes18.Appearance.Options.UseFont = True
        Me.btnObservacoes18.Appearance.Options.UseForeColor = True
        Me.btnObservacoes18.Appearance.Options.UseTextOptions = True
        Me.btnObservacoes18.Appearance.TextOptions.HAlignment = DevExpress.Utils.HorzAlignment.Center
        Me.btnObservacoes18.Appearance.TextOptions.VAlignment = DevExpress.Utils.VertAlignment.Center
        Me.btnObservacoes18.Appearance.TextOptions.WordWrap = DevExpress.Utils.WordWrap.Wrap
        Me.btnObservacoes18.ButtonStyle = DevExpress.XtraEditors.Controls.BorderStyles.Style3D
        Me.btnObservacoes18.ImageLocation = DevExpress.XtraEditors.ImageLocation.MiddleCenter
        Me.btnObservacoes18.Location = New System.Drawing.Point(442, 484)
        Me.btnObservacoes18.Name = "btnObservacoes18"
        Me.btnObservacoes18.Size = New System.Drawing.Size(80, 48)
        Me.btnObservacoes18.TabIndex = 321
        Me.btnObservacoes1.Anchor = System.Windows.Forms.AnchorStyles.None
        Me.btnObservacoes1.Appearance.BackColor = System.Drawing.Color.FromArgb(CType(CType(177, Byte), Integer), CType(CType(192, Byte), Integer), CType(CType(140, Byte), Integer))
        Me.btnObservacoes1.Appearance.BackColor2 = System.Drawing.Color.LightYellow
        Me.btnObservacoes1.Appearance.BorderColor = System.Drawing.Color.Transparent
        Me.btnObservacoes1.Appearance.Font = New System.Drawing.Font("Arial", 8.25!, System.Drawing.FontStyle.Bold)
        Me.btnObservacoes1.Appearance.ForeColor = System.Drawing.Color.Navy
        Me.btnObservacoes1.Appearance.Options.UseBackColor = True
        Me.btnObservacoes1.Appearance.Options.UseBorderColor = True
        Me.btnObservacoes1.Appearance.Options.UseFont = True
        Me.btnObservacoes1.Appearance.Options.UseForeColor = True
        Me.btnObservacoes1.Appearance.Options.UseTextOptions = True
        Me.btnObservacoes1.Appearance.TextOptions.HAlignment = DevExpress.Utils.HorzAlignment.Center
        Me.btnObservacoes1.Appearance.TextOptions.VAlignment = DevExpress.Utils.VertAlignment.Center
        Me.btnObservacoes1.Appearance.TextOptions.WordWrap = DevExpress.Utils.WordWrap.Wrap
        Me.btnObservacoes1.ButtonStyle = DevExpress.XtraEditors.Controls.BorderStyles.Style3D
        Me.btnObservacoes1.ImageLocation = DevExpress.XtraEditors.ImageLocation.MiddleCenter
        Me.btnObservacoes1.Location = New System.Drawing.Point(22, 380)
        Me.btnObservacoes1.Name = "btnObservacoes1"
        Me.btnObservacoes1.Size = New System.Drawing.Size(80, 48)
        Me.btnObservacoes1.TabIndex = 320
        Me.ImageList2.ImageStream = CType(resources.GetObject("ImageList2.ImageStream"), System.Windows.Forms.ImageListStreamer)
        Me.ImageList2.TransparentColor = System.Drawing.Color.Transparent
        Me.ImageList2.Images.SetKeyName(0, "")
        Me.ImageList2.Images.SetKeyName(1, "")
        Me.ImageList2.Images.SetKeyName(2, "")
        Me.RepositoryItemImageComboBox3.AutoHeight = False
        Me.RepositoryItemImageComboBox3.Buttons.AddRange(New DevExpress.XtraEditors.Controls.EditorButton() {New DevExpress.XtraEditors.Controls.EditorButton(DevExpress.XtraEditors.Controls.ButtonPredefines.Combo)})
        Me.RepositoryItemImageComboBox3.Items.AddRange(New DevExpress.XtraEditors.Controls.ImageComboBoxItem() {New DevExpress.XtraEditors.Controls.ImageComboBoxItem("", True, 1)})
        Me.RepositoryItemImageComboBox3.Name = "RepositoryItemImageComboBox3"
        Me.BarManager1.DockControls.Add(Me.barDockControlTop)
        Me.BarManager1.DockControls.Add(Me.barDockControlBottom)
        Me.BarManager1.DockControls.Add(Me.barDockControlLeft)
        Me.BarManager1.DockControls.Add(Me.barDockControlRight)
        Me.BarManager1.Form = Me
        Me.BarManager1.Items.AddRange(New DevExpress.XtraBars.BarItem() {Me.BarButtonItem1, Me.BarButtonItem2, Me.btnMenuGravarLojas, Me.btnMenuFim, Me.btnMenuCopiaOutrasLojasOrdemSubgrupo, Me.btnMenuCopiaOutrasLojasOrdemMaisVendidos})
        Me.BarManager1.MaxItemId = 6
        Me.PopupMenu1.LinksPersistInfo.AddRange(New DevExpress.XtraBars.LinkPersistInfo() {New DevExpress.XtraBars.LinkPersistInfo(Me.btnMenuGravarLojas), New DevExpress.XtraBars.LinkPersistInfo(Me.btnMenuFim)})
        Me.PopupMenu1.Manager = Me.BarManager1
        Me.PopupMenu1.Name = "PopupMenu1"
        Me.btnMenuGravarLojas.Caption = "Copiar Outras Lojas"
        Me.btnMenuGravarLojas.Id = 2
        Me.btnMenuGravarLojas.ItemAppearance.Normal.Font = New System.Drawing.Font("Arial", 14.25!, System.Drawing.FontStyle.Bold, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.btnMenuGravarLojas.ItemAppearance.Normal.ForeColor = System.Drawing.Color.Navy
        Me.btnMenuGravarLojas.ItemAppearance.Normal.Options.UseFont = True
        Me.btnMenuGravarLojas.ItemAppearance.Normal.Options.UseForeColor = True
        Me.btnMenuGravarLojas.LinksPersistInfo.AddRange(New DevExpress.XtraBars.LinkPersistInfo() {New DevExpress.XtraBars.LinkPersistInfo(Me.btnMenuCopiaOutrasLojasOrdemSubgrupo), New DevExpress.XtraBars.LinkPersistInfo(Me.btnMenuCopiaOutrasLojasOrdemMaisVendidos)})
        Me.btnMenuGravarLojas.Name = "btnMenuGravarLojas"
        Me.btnMenuCopiaOutrasLojasOrdemSubgrupo.Caption = "Ordem Subgrupo"
        Me.btnMenuCopiaOutrasLojasOrdemSubgrupo.Id = 4
        Me.btnMenuCopiaOutrasLojasOrdemSubgrupo.ItemAppearance.Normal.Font = New System.Drawing.Font("Arial", 14.25!, System.Drawing.FontStyle.Bold)
        Me.btnMenuCopiaOutrasLojasOrdemSubgrupo.ItemAppearance.Normal.ForeColor = System.Drawing.Color.Navy
        Me.btnMenuCopiaOutrasLojasOrdemSubgrupo.ItemAppearance.Normal.Options.UseFont = True
        Me.btnMenuCopiaOutrasLojasOrdemSubgrupo.ItemAppearance.Normal.Options.UseForeColor = True
        Me.btnMenuCopiaOutrasLojasOrdemSubgrupo.Name = "btnMenuCopiaOutrasLojasOrdemSubgrupo"
        Me.btnMenuCopiaOutrasLojasOrdemMaisVendidos.Caption = "Ordem Mais Vendidos"
        Me.btnMenuCopiaOutrasLojasOrdemMaisVendidos.Id = 5
        Me.btnMenuCopiaOutrasLojasOrdemMaisVendidos.ItemAppearance.Normal.Font = New System.Drawing.Font("Arial", 14.25!, System.Drawing.FontStyle.Bold)
        Me.btnMenuCopiaOutrasLojasOrdemMaisVendidos.ItemAppearance.Normal.ForeColor = System.Drawing.Color.Navy
        Me.btnMenuCopiaOutrasLojasOrdemMaisVendidos.ItemAppearance.Normal.Options.UseFont = True
        Me.btnMenuCopiaOutrasLojasOrdemMaisVendidos.ItemAppearance.Normal.Options.UseForeColor = True
        Me.btnMenuCopiaOutrasLojasOrdemMaisVendidos.Name = "btnMenuCopiaOutrasLojasOrdemMaisVendidos"
        Me.btnMenuFim.Caption = "Fim"
        Me.btnMenuFim.Id = 3
        Me.btnMenuFim.ItemAppearance.Normal.Font = New System.Drawing.Font("Arial", 14.25!, System.Drawing.FontStyle.Bold)
        Me.btnMenuFim.ItemAppearance.Normal.ForeColor = System.Drawing.Color.Navy
        Me.btnMenuFim.ItemAppearance.Normal.Options.UseFont = True
        Me.btnMenuFim.ItemAppearance.Normal.Options.UseForeColor = True
        Me.btnMenuFim.Name = "btnMenuFim"
        Me.barDockControlTop.CausesValidation = False
        Me.barDockControlTop.Dock = System.Windows.Forms.DockStyle.Top
        Me.barDockControlTop.Location = New System.Drawing.Point(0, 0)
        Me.barDockControlTop.Size = New System.Drawing.Size(598, 0)
        Me.barDockControlBottom.CausesValidation = False
        Me.barDockControlBottom.Dock = System.Windows.Forms.DockStyle.Bottom
        Me.barDockControlBottom.Location = New System.Drawing.Point(0, 688)
        Me.barDockControlBottom.Size = New System.Drawing.Size(598, 0)
        Me.barDockControlLeft.CausesValidation = False
        Me.barDockControlLeft.Dock = System.Windows.Forms.DockStyle.Left
        Me.barDockControlLeft.Location = New System.Drawing.Point(0, 0)
        Me.barDockControlLeft.Size = New System.Drawing.Size(0, 688)
        Me.barDockControlRight.CausesValidation = False
        Me.barDockControlRight.Dock = System.Windows.Forms.DockStyle.Right
        Me.barDockControlRight.Location = New System.Drawing.Point(598, 0)
        Me.barDockControlRight.Size = New System.Drawing.Size(0, 688)
        Me.BarButtonItem1.Caption = "Gravar Lojas"
        Me.BarButtonItem1.Id = 0
        Me.BarButtonItem1.Name = "BarButtonItem1"
        Me.BarButtonItem2.Caption = "Sair"
        Me.BarButtonItem2.Id = 1
        Me.BarButtonItem2.Name = "BarButtonItem2"
        Me.AutoScaleBaseSize = New System.Drawing.Size(5, 13)
        Me.BackColor = System.Drawing.Color.FromArgb(CType(CType(166, Byte), Integer), CType(CType(198, Byte), Integer), CType(CType(239, Byte), Integer))
        Me.ClientSize = New System.Drawing.Size(598, 688)
        Me.ControlBox = False
        Me.Controls.Add(Me.PnProdutos)
        Me.Controls.Add(Me.Label13)
        Me.Controls.Add(Me.Label12)
        Me.Controls.Add(Me.barDockControlLeft)
        Me.Controls.Add(Me.barDockControlRight)
        Me.Controls.Add(Me.barDockControlBottom)
        Me.Controls.Add(Me.barDockControlTop)
        Me.FormBorderStyle = System.Windows.Forms.FormBorderStyle.FixedSingle
        Me.KeyPreview = True
        Me.MaximizeBox = False
        Me.MinimizeBox = False
        Me.Name = "Frm_Ordenacao_Produtos_Toch"
        Me.ShowInTaskbar = False
        Me.StartPosition = System.Windows.Forms.FormStartPosition.CenterScreen
        Me.PnProdutos.ResumeLayout(False)
        CType(Me.RepositoryItemImageComboBox3, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.BarManager1, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.PopupMenu1, System.ComponentModel.ISupportInitialize).EndInit()
        Me.ResumeLayout(False)

    End Sub

End Class
