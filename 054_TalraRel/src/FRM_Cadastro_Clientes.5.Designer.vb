Partial Class FRM_Cadastro_Clientes
    Inherits DevExpress.XtraEditors.XtraForm

    'OBSERVAÇÃO: O procedimento a seguir é exigido pelo Windows Form Designer
    'Pode ser modificado usando o Windows Form Designer.  
    'NÃO o modifique usando o editor de códigos.
    <System.Diagnostics.DebuggerStepThrough()> _
    Private Sub InitializeComponentPart3()

        Label21.Size = New System.Drawing.Size(152, 12)
        Label21.TabIndex = 311
        Label21.Text = "E-mail Alternativo"
        Label21.TextAlign = System.Drawing.ContentAlignment.MiddleLeft
        '
        'txtEmailAlternativo
        '
        Me.txtEmailAlternativo.AutoCompletar = Controles.TextoNumerico.SimNao.Sim
        Me.txtEmailAlternativo.CorDeFundo = Controles.TextoNumerico.TipoCorDeFundo.Padrao
        Me.txtEmailAlternativo.EnterTab = Controles.TextoNumerico.SimNao.Sim
        Me.txtEmailAlternativo.Foco = Controles.TextoNumerico.TipoGotFocus.Padrao
        Me.txtEmailAlternativo.Font = New System.Drawing.Font("Microsoft Sans Serif", 8.25!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.txtEmailAlternativo.ForeColor = System.Drawing.Color.Navy
        Me.txtEmailAlternativo.Formatacao = Controles.TextoNumerico.TipoFormatacao.Texto_Normal
        Me.txtEmailAlternativo.FormatacaoTexto = Controles.TextoNumerico.TipoFonteEscolhida.Todas_Letras_Maiusculas
        Me.txtEmailAlternativo.Location = New System.Drawing.Point(8, 248)
        Me.txtEmailAlternativo.MaxLength = 100
        Me.txtEmailAlternativo.MostrarMensagem = True
        Me.txtEmailAlternativo.Name = "txtEmailAlternativo"
        Me.txtEmailAlternativo.Size = New System.Drawing.Size(168, 20)
        Me.txtEmailAlternativo.TabIndex = 294
        Me.txtEmailAlternativo.Tag = "OBRIGATORIO"
        '
        'Label20
        '
        Me.Label20.BackColor = System.Drawing.Color.Transparent
        Me.Label20.Font = New System.Drawing.Font("Arial", 8.25!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.Label20.ForeColor = System.Drawing.SystemColors.ControlText
        Me.Label20.Location = New System.Drawing.Point(8, 192)
        Me.Label20.Name = "Label20"
        Me.Label20.Size = New System.Drawing.Size(64, 12)
        Me.Label20.TabIndex = 307
        Me.Label20.Text = "E-mail"
        Me.Label20.TextAlign = System.Drawing.ContentAlignment.MiddleLeft
        '
        'txtEmail
        '
        Me.txtEmail.AutoCompletar = Controles.TextoNumerico.SimNao.Sim
        Me.txtEmail.CorDeFundo = Controles.TextoNumerico.TipoCorDeFundo.Padrao
        Me.txtEmail.EnterTab = Controles.TextoNumerico.SimNao.Sim
        Me.txtEmail.Foco = Controles.TextoNumerico.TipoGotFocus.Padrao
        Me.txtEmail.Font = New System.Drawing.Font("Microsoft Sans Serif", 8.25!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.txtEmail.ForeColor = System.Drawing.Color.Navy
        Me.txtEmail.Formatacao = Controles.TextoNumerico.TipoFormatacao.Texto_Normal
        Me.txtEmail.FormatacaoTexto = Controles.TextoNumerico.TipoFonteEscolhida.Todas_Letras_Maiusculas
        Me.txtEmail.Location = New System.Drawing.Point(8, 208)
        Me.txtEmail.MaxLength = 100
        Me.txtEmail.MostrarMensagem = True
        Me.txtEmail.Name = "txtEmail"
        Me.txtEmail.Size = New System.Drawing.Size(168, 20)
        Me.txtEmail.TabIndex = 293
        Me.txtEmail.Tag = "OBRIGATORIO"
        '
        'txtFax
        '
        Me.txtFax.AutoCompletar = Controles.TextoNumerico.SimNao.Sim
        Me.txtFax.CorDeFundo = Controles.TextoNumerico.TipoCorDeFundo.Padrao
        Me.txtFax.EnterTab = Controles.TextoNumerico.SimNao.Sim
        Me.txtFax.Foco = Controles.TextoNumerico.TipoGotFocus.Padrao
        Me.txtFax.Font = New System.Drawing.Font("Microsoft Sans Serif", 8.25!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.txtFax.ForeColor = System.Drawing.Color.Navy
        Me.txtFax.Formatacao = Controles.TextoNumerico.TipoFormatacao.Telefone_Fixo
        Me.txtFax.FormatacaoTexto = Controles.TextoNumerico.TipoFonteEscolhida.Todas_Letras_Maiusculas
        Me.txtFax.Location = New System.Drawing.Point(48, 168)
        Me.txtFax.MaxLength = 12
        Me.txtFax.MostrarMensagem = True
        Me.txtFax.Name = "txtFax"
        Me.txtFax.Size = New System.Drawing.Size(88, 20)
        Me.txtFax.TabIndex = 292
        Me.txtFax.Text = "5555-0101"
        '
        'txtDDDFax
        '
        Me.txtDDDFax.AutoCompletar = Controles.TextoNumerico.SimNao.Sim
        Me.txtDDDFax.CorDeFundo = Controles.TextoNumerico.TipoCorDeFundo.Padrao
        Me.txtDDDFax.EnterTab = Controles.TextoNumerico.SimNao.Sim
        Me.txtDDDFax.Foco = Controles.TextoNumerico.TipoGotFocus.Padrao
        Me.txtDDDFax.Font = New System.Drawing.Font("Microsoft Sans Serif", 8.25!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.txtDDDFax.ForeColor = System.Drawing.Color.Navy
        Me.txtDDDFax.Formatacao = Controles.TextoNumerico.TipoFormatacao.Telefone_Fixo
        Me.txtDDDFax.FormatacaoTexto = Controles.TextoNumerico.TipoFonteEscolhida.Todas_Letras_Maiusculas
        Me.txtDDDFax.Location = New System.Drawing.Point(8, 168)
        Me.txtDDDFax.MaxLength = 2
        Me.txtDDDFax.MostrarMensagem = True
        Me.txtDDDFax.Name = "txtDDDFax"
        Me.txtDDDFax.Size = New System.Drawing.Size(24, 20)
        Me.txtDDDFax.TabIndex = 291
        Me.txtDDDFax.Tag = "OBRIGATORIO"
        Me.txtDDDFax.Text = "16"
        Me.txtDDDFax.TextAlign = System.Windows.Forms.HorizontalAlignment.Center
        '
        'Label15
        '
        Me.Label15.BackColor = System.Drawing.Color.Transparent
        Me.Label15.Font = New System.Drawing.Font("Arial", 8.25!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.Label15.ForeColor = System.Drawing.SystemColors.ControlText
        Me.Label15.Location = New System.Drawing.Point(8, 152)
        Me.Label15.Name = "Label15"
        Me.Label15.Size = New System.Drawing.Size(32, 12)
        Me.Label15.TabIndex = 303
        Me.Label15.Text = "DDD"
        Me.Label15.TextAlign = System.Drawing.ContentAlignment.MiddleLeft
        '
        'lblFax
        '
        Me.lblFax.Font = New System.Drawing.Font("Arial", 8.25!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.lblFax.ForeColor = System.Drawing.SystemColors.ControlText
        Me.lblFax.Location = New System.Drawing.Point(48, 152)
        Me.lblFax.Name = "lblFax"
        Me.lblFax.RightToLeft = System.Windows.Forms.RightToLeft.No
        Me.lblFax.Size = New System.Drawing.Size(32, 12)
        Me.lblFax.TabIndex = 302
        Me.lblFax.Text = "Fax"
        Me.lblFax.TextAlign = System.Drawing.ContentAlignment.MiddleLeft
        '
        'txtTelefoneComercial
        '
        Me.txtTelefoneComercial.AutoCompletar = Controles.TextoNumerico.SimNao.Sim
        Me.txtTelefoneComercial.CorDeFundo = Controles.TextoNumerico.TipoCorDeFundo.Padrao
        Me.txtTelefoneComercial.EnterTab = Controles.TextoNumerico.SimNao.Sim
        Me.txtTelefoneComercial.Foco = Controles.TextoNumerico.TipoGotFocus.Padrao
        Me.txtTelefoneComercial.Font = New System.Drawing.Font("Microsoft Sans Serif", 8.25!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.txtTelefoneComercial.ForeColor = System.Drawing.Color.Navy
        Me.txtTelefoneComercial.Formatacao = Controles.TextoNumerico.TipoFormatacao.Telefone_Fixo
        Me.txtTelefoneComercial.FormatacaoTexto = Controles.TextoNumerico.TipoFonteEscolhida.Todas_Letras_Maiusculas
        Me.txtTelefoneComercial.Location = New System.Drawing.Point(48, 128)
        Me.txtTelefoneComercial.MaxLength = 12
        Me.txtTelefoneComercial.MostrarMensagem = True
        Me.txtTelefoneComercial.Name = "txtTelefoneComercial"
        Me.txtTelefoneComercial.Size = New System.Drawing.Size(88, 20)
        Me.txtTelefoneComercial.TabIndex = 290
        Me.txtTelefoneComercial.Text = "5555-0101"
        '
        'txtDDDComercial
        '
        Me.txtDDDComercial.AutoCompletar = Controles.TextoNumerico.SimNao.Sim
        Me.txtDDDComercial.CorDeFundo = Controles.TextoNumerico.TipoCorDeFundo.Padrao
        Me.txtDDDComercial.EnterTab = Controles.TextoNumerico.SimNao.Sim
        Me.txtDDDComercial.Foco = Controles.TextoNumerico.TipoGotFocus.Padrao
        Me.txtDDDComercial.Font = New System.Drawing.Font("Microsoft Sans Serif", 8.25!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.txtDDDComercial.ForeColor = System.Drawing.Color.Navy
        Me.txtDDDComercial.Formatacao = Controles.TextoNumerico.TipoFormatacao.Telefone_Fixo
        Me.txtDDDComercial.FormatacaoTexto = Controles.TextoNumerico.TipoFonteEscolhida.Todas_Letras_Maiusculas
        Me.txtDDDComercial.Location = New System.Drawing.Point(8, 128)
        Me.txtDDDComercial.MaxLength = 2
        Me.txtDDDComercial.MostrarMensagem = True
        Me.txtDDDComercial.Name = "txtDDDComercial"
        Me.txtDDDComercial.Size = New System.Drawing.Size(24, 20)
        Me.txtDDDComercial.TabIndex = 289
        Me.txtDDDComercial.Tag = "OBRIGATORIO"
        Me.txtDDDComercial.Text = "16"
        Me.txtDDDComercial.TextAlign = System.Windows.Forms.HorizontalAlignment.Center
        '
        'Label16
        '
        Me.Label16.BackColor = System.Drawing.Color.Transparent
        Me.Label16.Font = New System.Drawing.Font("Arial", 8.25!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.Label16.ForeColor = System.Drawing.SystemColors.ControlText
        Me.Label16.Location = New System.Drawing.Point(8, 72)
        Me.Label16.Name = "Label16"
        Me.Label16.Size = New System.Drawing.Size(32, 12)
        Me.Label16.TabIndex = 299
        Me.Label16.Text = "DDD"
        Me.Label16.TextAlign = System.Drawing.ContentAlignment.MiddleLeft
        '
        'Label17
        '
        Me.Label17.Font = New System.Drawing.Font("Arial", 8.25!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.Label17.ForeColor = System.Drawing.SystemColors.ControlText
        Me.Label17.Location = New System.Drawing.Point(48, 72)
        Me.Label17.Name = "Label17"
        Me.Label17.RightToLeft = System.Windows.Forms.RightToLeft.No
        Me.Label17.Size = New System.Drawing.Size(96, 12)
        Me.Label17.TabIndex = 298
        Me.Label17.Text = "Telefone Celular"
        Me.Label17.TextAlign = System.Drawing.ContentAlignment.MiddleLeft
        '
        'Label19
        '
        Me.Label19.Font = New System.Drawing.Font("Arial", 8.25!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.Label19.ForeColor = System.Drawing.SystemColors.ControlText
        Me.Label19.Location = New System.Drawing.Point(48, 112)
        Me.Label19.Name = "Label19"
        Me.Label19.RightToLeft = System.Windows.Forms.RightToLeft.No
        Me.Label19.Size = New System.Drawing.Size(128, 12)
        Me.Label19.TabIndex = 296
        Me.Label19.Text = "Telefone Comercial"
        Me.Label19.TextAlign = System.Drawing.ContentAlignment.MiddleLeft
        '
        'txtDDDCelular
        '
        Me.txtDDDCelular.AutoCompletar = Controles.TextoNumerico.SimNao.Sim
        Me.txtDDDCelular.CorDeFundo = Controles.TextoNumerico.TipoCorDeFundo.Padrao
        Me.txtDDDCelular.EnterTab = Controles.TextoNumerico.SimNao.Sim
        Me.txtDDDCelular.Foco = Controles.TextoNumerico.TipoGotFocus.Padrao
        Me.txtDDDCelular.Font = New System.Drawing.Font("Microsoft Sans Serif", 8.25!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.txtDDDCelular.ForeColor = System.Drawing.Color.Navy
        Me.txtDDDCelular.Formatacao = Controles.TextoNumerico.TipoFormatacao.Telefone_Fixo
        Me.txtDDDCelular.FormatacaoTexto = Controles.TextoNumerico.TipoFonteEscolhida.Todas_Letras_Maiusculas
        Me.txtDDDCelular.Location = New System.Drawing.Point(8, 88)
        Me.txtDDDCelular.MaxLength = 2
        Me.txtDDDCelular.MostrarMensagem = True
        Me.txtDDDCelular.Name = "txtDDDCelular"
        Me.txtDDDCelular.Size = New System.Drawing.Size(24, 20)
        Me.txtDDDCelular.TabIndex = 287
        Me.txtDDDCelular.Tag = "OBRIGATORIO"
        Me.txtDDDCelular.Text = "16"
        Me.txtDDDCelular.TextAlign = System.Windows.Forms.HorizontalAlignment.Center
        '
        'txtTelefoneCelular
        '
        Me.txtTelefoneCelular.AutoCompletar = Controles.TextoNumerico.SimNao.Sim
        Me.txtTelefoneCelular.CorDeFundo = Controles.TextoNumerico.TipoCorDeFundo.Padrao
        Me.txtTelefoneCelular.EnterTab = Controles.TextoNumerico.SimNao.Sim
        Me.txtTelefoneCelular.Foco = Controles.TextoNumerico.TipoGotFocus.Padrao
        Me.txtTelefoneCelular.Font = New System.Drawing.Font("Microsoft Sans Serif", 8.25!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.txtTelefoneCelular.ForeColor = System.Drawing.Color.Navy
        Me.txtTelefoneCelular.Formatacao = Controles.TextoNumerico.TipoFormatacao.Telefone_Fixo
        Me.txtTelefoneCelular.FormatacaoTexto = Controles.TextoNumerico.TipoFonteEscolhida.Todas_Letras_Maiusculas
        Me.txtTelefoneCelular.Location = New System.Drawing.Point(48, 88)
        Me.txtTelefoneCelular.MaxLength = 12
        Me.txtTelefoneCelular.MostrarMensagem = True
        Me.txtTelefoneCelular.Name = "txtTelefoneCelular"
        Me.txtTelefoneCelular.Size = New System.Drawing.Size(88, 20)
        Me.txtTelefoneCelular.TabIndex = 288
        Me.txtTelefoneCelular.Text = "5555-0101"
        '
        'Label18
        '
        Me.Label18.BackColor = System.Drawing.Color.Transparent
        Me.Label18.Font = New System.Drawing.Font("Arial", 8.25!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.Label18.ForeColor = System.Drawing.SystemColors.ControlText
        Me.Label18.Location = New System.Drawing.Point(8, 112)
        Me.Label18.Name = "Label18"
        Me.Label18.Size = New System.Drawing.Size(32, 12)
        Me.Label18.TabIndex = 297
        Me.Label18.Text = "DDD"
        Me.Label18.TextAlign = System.Drawing.ContentAlignment.MiddleLeft
        '
        'lblTelefone
        '
        Me.lblTelefone.Font = New System.Drawing.Font("Arial", 8.25!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.lblTelefone.ForeColor = System.Drawing.SystemColors.ControlText
        Me.lblTelefone.Location = New System.Drawing.Point(48, 32)
        Me.lblTelefone.Name = "lblTelefone"
        Me.lblTelefone.RightToLeft = System.Windows.Forms.RightToLeft.No
        Me.lblTelefone.Size = New System.Drawing.Size(112, 12)
        Me.lblTelefone.TabIndex = 287
        Me.lblTelefone.Text = "Telefone Residencial"
        Me.lblTelefone.TextAlign = System.Drawing.ContentAlignment.MiddleLeft
        '
        'txtTelefone
        '
        Me.txtTelefone.AutoCompletar = Controles.TextoNumerico.SimNao.Sim
        Me.txtTelefone.CorDeFundo = Controles.TextoNumerico.TipoCorDeFundo.Padrao
        Me.txtTelefone.EnterTab = Controles.TextoNumerico.SimNao.Sim
        Me.txtTelefone.Foco = Controles.TextoNumerico.TipoGotFocus.Padrao
        Me.txtTelefone.Font = New System.Drawing.Font("Microsoft Sans Serif", 8.25!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.txtTelefone.ForeColor = System.Drawing.Color.Navy
        Me.txtTelefone.Formatacao = Controles.TextoNumerico.TipoFormatacao.Telefone_Fixo
        Me.txtTelefone.FormatacaoTexto = Controles.TextoNumerico.TipoFonteEscolhida.Todas_Letras_Maiusculas
        Me.txtTelefone.Location = New System.Drawing.Point(48, 48)
        Me.txtTelefone.MaxLength = 12
        Me.txtTelefone.MostrarMensagem = True
        Me.txtTelefone.Name = "txtTelefone"
        Me.txtTelefone.Size = New System.Drawing.Size(88, 20)
        Me.txtTelefone.TabIndex = 286
        Me.txtTelefone.Text = "5555-0102"
        '
        'lblDDD
        '
        Me.lblDDD.BackColor = System.Drawing.Color.Transparent
        Me.lblDDD.Font = New System.Drawing.Font("Arial", 8.25!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.lblDDD.ForeColor = System.Drawing.SystemColors.ControlText
        Me.lblDDD.Location = New System.Drawing.Point(8, 32)
        Me.lblDDD.Name = "lblDDD"
        Me.lblDDD.Size = New System.Drawing.Size(32, 12)
        Me.lblDDD.TabIndex = 285
        Me.lblDDD.Text = "DDD"
        Me.lblDDD.TextAlign = System.Drawing.ContentAlignment.MiddleLeft
        '
        'txtDDD
        '
        Me.txtDDD.AutoCompletar = Controles.TextoNumerico.SimNao.Sim
        Me.txtDDD.CorDeFundo = Controles.TextoNumerico.TipoCorDeFundo.Padrao
        Me.txtDDD.EnterTab = Controles.TextoNumerico.SimNao.Sim
        Me.txtDDD.Foco = Controles.TextoNumerico.TipoGotFocus.Padrao
        Me.txtDDD.Font = New System.Drawing.Font("Microsoft Sans Serif", 8.25!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.txtDDD.ForeColor = System.Drawing.Color.Navy
        Me.txtDDD.Formatacao = Controles.TextoNumerico.TipoFormatacao.Telefone_Fixo
        Me.txtDDD.FormatacaoTexto = Controles.TextoNumerico.TipoFonteEscolhida.Todas_Letras_Maiusculas
        Me.txtDDD.Location = New System.Drawing.Point(8, 48)
        Me.txtDDD.MaxLength = 2
        Me.txtDDD.MostrarMensagem = True
        Me.txtDDD.Name = "txtDDD"
        Me.txtDDD.Size = New System.Drawing.Size(24, 20)
        Me.txtDDD.TabIndex = 284
        Me.txtDDD.Tag = "OBRIGATORIO"
        Me.txtDDD.Text = "16"
        Me.txtDDD.TextAlign = System.Windows.Forms.HorizontalAlignment.Center
        '
        'OutlookPanelFoto
        '
        Me.OutlookPanelFoto.Collapsed = False
        Me.OutlookPanelFoto.Controls.Add(Me.pboxFoto)
        Me.OutlookPanelFoto.Controls.Add(Me.BtProcurarFoto)
        Me.OutlookPanelFoto.Controls.Add(Me.BtFoto)
        Me.OutlookPanelFoto.Controls.Add(Me.GridControl1)
        Me.OutlookPanelFoto.Dock = System.Windows.Forms.DockStyle.Top
        Me.OutlookPanelFoto.Location = New System.Drawing.Point(0, 154)
        Me.OutlookPanelFoto.Name = "OutlookPanelFoto"
        Me.OutlookPanelFoto.Padding = New System.Windows.Forms.Padding(2, 22, 2, 0)
        Me.OutlookPanelFoto.Size = New System.Drawing.Size(202, 22)
        Me.OutlookPanelFoto.TabIndex = 7
        Me.OutlookPanelFoto.Text = "Foto"
        '
        'pboxFoto
        '
        Me.pboxFoto.Anchor = CType((System.Windows.Forms.AnchorStyles.Top Or System.Windows.Forms.AnchorStyles.Right), System.Windows.Forms.AnchorStyles)
        Me.pboxFoto.BackColor = System.Drawing.Color.WhiteSmoke
        Me.pboxFoto.BorderStyle = System.Windows.Forms.BorderStyle.FixedSingle
        Me.pboxFoto.Location = New System.Drawing.Point(25, 32)
        Me.pboxFoto.Name = "pboxFoto"
        Me.pboxFoto.Size = New System.Drawing.Size(167, 177)
        Me.pboxFoto.SizeMode = System.Windows.Forms.PictureBoxSizeMode.StretchImage
        Me.pboxFoto.TabIndex = 425
        Me.pboxFoto.TabStop = False
        Me.pboxFoto.Visible = False
        '
        'BtProcurarFoto
        '
        Me.BtProcurarFoto.BackColor = System.Drawing.Color.Transparent
        Me.BtProcurarFoto.Image = Nothing
        Me.BtProcurarFoto.Location = New System.Drawing.Point(80, 214)
        Me.BtProcurarFoto.Name = "BtProcurarFoto"
        Me.BtProcurarFoto.Size = New System.Drawing.Size(60, 22)
        Me.BtProcurarFoto.TabIndex = 281
        Me.BtProcurarFoto.Text = "Procurar"
        Me.BtProcurarFoto.UseVisualStyleBackColor = False
        '
        'BtFoto
        '
        Me.BtFoto.BackColor = System.Drawing.Color.Transparent
        Me.BtFoto.Image = Nothing
        Me.BtFoto.Location = New System.Drawing.Point(8, 214)
        Me.BtFoto.Name = "BtFoto"
        Me.BtFoto.Size = New System.Drawing.Size(60, 22)
        Me.BtFoto.TabIndex = 280
        Me.BtFoto.Text = "Tirar Foto"
        Me.BtFoto.UseVisualStyleBackColor = False
        '
        'GridControl1
        '
        Me.GridControl1.Anchor = CType(((System.Windows.Forms.AnchorStyles.Top Or System.Windows.Forms.AnchorStyles.Left) _
                    Or System.Windows.Forms.AnchorStyles.Right), System.Windows.Forms.AnchorStyles)
        Me.GridControl1.Location = New System.Drawing.Point(8, 32)
        Me.GridControl1.MainView = Me.GridView1
        Me.GridControl1.Name = "GridControl1"
        Me.GridControl1.RepositoryItems.AddRange(New DevExpress.XtraEditors.Repository.RepositoryItem() {Me.RepositoryItemPictureEdit1})
        Me.GridControl1.Size = New System.Drawing.Size(184, 177)
        Me.GridControl1.TabIndex = 7
        Me.GridControl1.ViewCollection.AddRange(New DevExpress.XtraGrid.Views.Base.BaseView() {Me.GridView1})
        '
        'GridView1
        '
        Me.GridView1.Columns.AddRange(New DevExpress.XtraGrid.Columns.GridColumn() {Me.colFoto})
        Me.GridView1.GridControl = Me.GridControl1
        Me.GridView1.Name = "GridView1"
        Me.GridView1.OptionsView.RowAutoHeight = True
        Me.GridView1.OptionsView.ShowColumnHeaders = False
        Me.GridView1.OptionsView.ShowDetailButtons = False
        Me.GridView1.OptionsView.ShowFilterPanelMode = DevExpress.XtraGrid.Views.Base.ShowFilterPanelMode.Never
        Me.GridView1.OptionsView.ShowGroupPanel = False
        Me.GridView1.OptionsView.ShowHorizontalLines = DevExpress.Utils.DefaultBoolean.[False]
        Me.GridView1.OptionsView.ShowIndicator = False
        Me.GridView1.OptionsView.ShowVerticalLines = DevExpress.Utils.DefaultBoolean.[False]
        '
        'colFoto
        '
        Me.colFoto.Caption = "Foto"
        Me.colFoto.ColumnEdit = Me.RepositoryItemPictureEdit1
        Me.colFoto.FieldName = "Foto"
        Me.colFoto.ImageAlignment = System.Drawing.StringAlignment.Center
        Me.colFoto.Name = "colFoto"
        Me.colFoto.Visible = True
        Me.colFoto.VisibleIndex = 0
        '
        'RepositoryItemPictureEdit1
        '
        Me.RepositoryItemPictureEdit1.BorderStyle = DevExpress.XtraEditors.Controls.BorderStyles.NoBorder
        Me.RepositoryItemPictureEdit1.Name = "RepositoryItemPictureEdit1"
        Me.RepositoryItemPictureEdit1.PictureStoreMode = DevExpress.XtraEditors.Controls.PictureStoreMode.Image
        Me.RepositoryItemPictureEdit1.ReadOnly = True
        Me.RepositoryItemPictureEdit1.ShowMenu = False
        '
        'OutlookPanelDelivery
        '
        Me.OutlookPanelDelivery.Collapsed = False
        Me.OutlookPanelDelivery.Controls.Add(Me.txtTextoClienteEspecial)
        Me.OutlookPanelDelivery.Controls.Add(Me.lblTextoClienteEspecial)
        Me.OutlookPanelDelivery.Controls.Add(Me.chkClienteEspecial)
        Me.OutlookPanelDelivery.Dock = System.Windows.Forms.DockStyle.Top
        Me.OutlookPanelDelivery.Location = New System.Drawing.Point(0, 132)
        Me.OutlookPanelDelivery.Name = "OutlookPanelDelivery"
        Me.OutlookPanelDelivery.Padding = New System.Windows.Forms.Padding(2, 22, 2, 0)
        Me.OutlookPanelDelivery.Size = New System.Drawing.Size(202, 22)
        Me.OutlookPanelDelivery.TabIndex = 6
        Me.OutlookPanelDelivery.Text = "Entregas"
        '
        'txtTextoClienteEspecial
        '
        Me.txtTextoClienteEspecial.Anchor = CType(((System.Windows.Forms.AnchorStyles.Top Or System.Windows.Forms.AnchorStyles.Left) _
                    Or System.Windows.Forms.AnchorStyles.Right), System.Windows.Forms.AnchorStyles)
        Me.txtTextoClienteEspecial.AutoCompletar = Controles.TextoNumerico.SimNao.Sim
        Me.txtTextoClienteEspecial.CorDeFundo = Controles.TextoNumerico.TipoCorDeFundo.Padrao
        Me.txtTextoClienteEspecial.EnterTab = Controles.TextoNumerico.SimNao.Sim
        Me.txtTextoClienteEspecial.Foco = Controles.TextoNumerico.TipoGotFocus.Padrao
        Me.txtTextoClienteEspecial.Font = New System.Drawing.Font("Microsoft Sans Serif", 8.25!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.txtTextoClienteEspecial.ForeColor = System.Drawing.Color.Navy
        Me.txtTextoClienteEspecial.Formatacao = Controles.TextoNumerico.TipoFormatacao.Texto_Normal
        Me.txtTextoClienteEspecial.FormatacaoTexto = Controles.TextoNumerico.TipoFonteEscolhida.Todas_Letras_Maiusculas
        Me.txtTextoClienteEspecial.Location = New System.Drawing.Point(8, 72)
        Me.txtTextoClienteEspecial.MaxLength = 255
        Me.txtTextoClienteEspecial.MostrarMensagem = True
        Me.txtTextoClienteEspecial.Multiline = True
        Me.txtTextoClienteEspecial.Name = "txtTextoClienteEspecial"
        Me.txtTextoClienteEspecial.Size = New System.Drawing.Size(184, 88)
        Me.txtTextoClienteEspecial.TabIndex = 1
        Me.txtTextoClienteEspecial.Text = "TEXTO SUGESTAO CLIENTE ESPECIAL"
        '
        'lblTextoClienteEspecial
        '
        Me.lblTextoClienteEspecial.Font = New System.Drawing.Font("Arial", 8.25!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.lblTextoClienteEspecial.ForeColor = System.Drawing.SystemColors.ControlText
        Me.lblTextoClienteEspecial.Location = New System.Drawing.Point(8, 53)
        Me.lblTextoClienteEspecial.Name = "lblTextoClienteEspecial"
        Me.lblTextoClienteEspecial.Size = New System.Drawing.Size(96, 16)
        Me.lblTextoClienteEspecial.TabIndex = 281
        Me.lblTextoClienteEspecial.Text = "Texto Sugestão"
        Me.lblTextoClienteEspecial.TextAlign = System.Drawing.ContentAlignment.MiddleLeft
        '
        'chkClienteEspecial
        '
        Me.chkClienteEspecial.Font = New System.Drawing.Font("Microsoft Sans Serif", 8.25!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.chkClienteEspecial.ForeColor = System.Drawing.Color.DarkBlue
        Me.chkClienteEspecial.Image = Nothing
        Me.chkClienteEspecial.Location = New System.Drawing.Point(8, 28)
        Me.chkClienteEspecial.Name = "chkClienteEspecial"
        Me.chkClienteEspecial.Size = New System.Drawing.Size(112, 19)
        Me.chkClienteEspecial.TabIndex = 0
        Me.chkClienteEspecial.Text = "Cliente Especial"
        '
        'OutlookPanelCartaoCredito
        '
        Me.OutlookPanelCartaoCredito.Collapsed = False
        Me.OutlookPanelCartaoCredito.Controls.Add(Me.lblNumeroCartaoCredito)
        Me.OutlookPanelCartaoCredito.Controls.Add(Me.txtValidadeCartao)
        Me.OutlookPanelCartaoCredito.Controls.Add(Me.txtCartaoCredito)
        Me.OutlookPanelCartaoCredito.Controls.Add(Me.lblCartaoCredito)
        Me.OutlookPanelCartaoCredito.Controls.Add(Me.Label3)
        Me.OutlookPanelCartaoCredito.Controls.Add(Me.Label2)
        Me.OutlookPanelCartaoCredito.Controls.Add(Me.txtCodSegurancaCartao)
        Me.OutlookPanelCartaoCredito.Controls.Add(Me.txtNumeroCartaoCredito)
        Me.OutlookPanelCartaoCredito.Dock = System.Windows.Forms.DockStyle.Top
        Me.OutlookPanelCartaoCredito.Location = New System.Drawing.Point(0, 110)
        Me.OutlookPanelCartaoCredito.Name = "OutlookPanelCartaoCredito"
        Me.OutlookPanelCartaoCredito.Padding = New System.Windows.Forms.Padding(2, 22, 2, 0)
        Me.OutlookPanelCartaoCredito.Size = New System.Drawing.Size(202, 22)
        Me.OutlookPanelCartaoCredito.TabIndex = 5
        Me.OutlookPanelCartaoCredito.Text = "Cartão de Crédito"
        '
        'lblNumeroCartaoCredito
        '
        Me.lblNumeroCartaoCredito.Font = New System.Drawing.Font("Arial", 8.25!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.lblNumeroCartaoCredito.ForeColor = System.Drawing.SystemColors.ControlText
        Me.lblNumeroCartaoCredito.Location = New System.Drawing.Point(8, 64)
        Me.lblNumeroCartaoCredito.Name = "lblNumeroCartaoCredito"
        Me.lblNumeroCartaoCredito.RightToLeft = System.Windows.Forms.RightToLeft.No
        Me.lblNumeroCartaoCredito.Size = New System.Drawing.Size(64, 12)
        Me.lblNumeroCartaoCredito.TabIndex = 270
        Me.lblNumeroCartaoCredito.Text = "Nº Cartão"
        Me.lblNumeroCartaoCredito.TextAlign = System.Drawing.ContentAlignment.MiddleLeft
        '
        'txtValidadeCartao
        '
        Me.txtValidadeCartao.AutoCompletar = Controles.TextoNumerico.SimNao.Sim
        Me.txtValidadeCartao.CorDeFundo = Controles.TextoNumerico.TipoCorDeFundo.Padrao
        Me.txtValidadeCartao.EnterTab = Controles.TextoNumerico.SimNao.Sim
        Me.txtValidadeCartao.Foco = Controles.TextoNumerico.TipoGotFocus.Padrao
        Me.txtValidadeCartao.Font = New System.Drawing.Font("Microsoft Sans Serif", 8.25!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.txtValidadeCartao.ForeColor = System.Drawing.Color.Navy
        Me.txtValidadeCartao.Formatacao = Controles.TextoNumerico.TipoFormatacao.Texto_Normal
        Me.txtValidadeCartao.FormatacaoTexto = Controles.TextoNumerico.TipoFonteEscolhida.Todas_Letras_Maiusculas
        Me.txtValidadeCartao.Location = New System.Drawing.Point(104, 120)
        Me.txtValidadeCartao.MaxLength = 5
        Me.txtValidadeCartao.MostrarMensagem = True
        Me.txtValidadeCartao.Name = "txtValidadeCartao"
        Me.txtValidadeCartao.Size = New System.Drawing.Size(72, 20)
        Me.txtValidadeCartao.TabIndex = 3
        '
        'txtCartaoCredito
        '
        Me.txtCartaoCredito.AutoCompletar = Controles.TextoNumerico.SimNao.Sim
        Me.txtCartaoCredito.CorDeFundo = Controles.TextoNumerico.TipoCorDeFundo.Padrao
        Me.txtCartaoCredito.EnterTab = Controles.TextoNumerico.SimNao.Sim
        Me.txtCartaoCredito.Foco = Controles.TextoNumerico.TipoGotFocus.Padrao
        Me.txtCartaoCredito.Font = New System.Drawing.Font("Microsoft Sans Serif", 8.25!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.txtCartaoCredito.ForeColor = System.Drawing.Color.Navy
        Me.txtCartaoCredito.Formatacao = Controles.TextoNumerico.TipoFormatacao.Texto_Normal
        Me.txtCartaoCredito.FormatacaoTexto = Controles.TextoNumerico.TipoFonteEscolhida.Todas_Letras_Maiusculas
        Me.txtCartaoCredito.Location = New System.Drawing.Point(8, 40)
        Me.txtCartaoCredito.MaxLength = 50
        Me.txtCartaoCredito.MostrarMensagem = True
        Me.txtCartaoCredito.Name = "txtCartaoCredito"
        Me.txtCartaoCredito.Size = New System.Drawing.Size(168, 20)
        Me.txtCartaoCredito.TabIndex = 0
        '
        'lblCartaoCredito
        '
        Me.lblCartaoCredito.Font = New System.Drawing.Font("Arial", 8.25!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.lblCartaoCredito.ForeColor = System.Drawing.SystemColors.ControlText
        Me.lblCartaoCredito.Location = New System.Drawing.Point(8, 24)
        Me.lblCartaoCredito.Name = "lblCartaoCredito"
        Me.lblCartaoCredito.RightToLeft = System.Windows.Forms.RightToLeft.No
        Me.lblCartaoCredito.Size = New System.Drawing.Size(72, 12)
        Me.lblCartaoCredito.TabIndex = 269
        Me.lblCartaoCredito.Text = "Bandeira"
        Me.lblCartaoCredito.TextAlign = System.Drawing.ContentAlignment.MiddleLeft
        '
        'Label3
        '
        Me.Label3.Font = New System.Drawing.Font("Arial", 8.25!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.Label3.ForeColor = System.Drawing.SystemColors.ControlText
        Me.Label3.Location = New System.Drawing.Point(104, 104)
        Me.Label3.Name = "Label3"
        Me.Label3.RightToLeft = System.Windows.Forms.RightToLeft.No
        Me.Label3.Size = New System.Drawing.Size(72, 12)
        Me.Label3.TabIndex = 278
        Me.Label3.Text = "Validade"
        Me.Label3.TextAlign = System.Drawing.ContentAlignment.MiddleLeft
        '
        'Label2
        '
        Me.Label2.Font = New System.Drawing.Font("Arial", 8.25!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.Label2.ForeColor = System.Drawing.SystemColors.ControlText
        Me.Label2.Location = New System.Drawing.Point(8, 104)
        Me.Label2.Name = "Label2"
        Me.Label2.RightToLeft = System.Windows.Forms.RightToLeft.No
        Me.Label2.Size = New System.Drawing.Size(64, 12)
        Me.Label2.TabIndex = 276
        Me.Label2.Text = "Segurança"
        Me.Label2.TextAlign = System.Drawing.ContentAlignment.MiddleLeft
        '
        'txtCodSegurancaCartao
        '
        Me.txtCodSegurancaCartao.AutoCompletar = Controles.TextoNumerico.SimNao.Sim
        Me.txtCodSegurancaCartao.CorDeFundo = Controles.TextoNumerico.TipoCorDeFundo.Padrao
        Me.txtCodSegurancaCartao.EnterTab = Controles.TextoNumerico.SimNao.Sim
        Me.txtCodSegurancaCartao.Foco = Controles.TextoNumerico.TipoGotFocus.Padrao
        Me.txtCodSegurancaCartao.Font = New System.Drawing.Font("Microsoft Sans Serif", 8.25!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.txtCodSegurancaCartao.ForeColor = System.Drawing.Color.Navy
        Me.txtCodSegurancaCartao.Formatacao = Controles.TextoNumerico.TipoFormatacao.Texto_Normal
        Me.txtCodSegurancaCartao.FormatacaoTexto = Controles.TextoNumerico.TipoFonteEscolhida.Todas_Letras_Maiusculas
        Me.txtCodSegurancaCartao.Location = New System.Drawing.Point(8, 120)
        Me.txtCodSegurancaCartao.MaxLength = 10
        Me.txtCodSegurancaCartao.MostrarMensagem = True
        Me.txtCodSegurancaCartao.Name = "txtCodSegurancaCartao"
        Me.txtCodSegurancaCartao.Size = New System.Drawing.Size(72, 20)
        Me.txtCodSegurancaCartao.TabIndex = 2
        '
        'txtNumeroCartaoCredito
        '
        Me.txtNumeroCartaoCredito.AutoCompletar = Controles.TextoNumerico.SimNao.Sim
        Me.txtNumeroCartaoCredito.CorDeFundo = Controles.TextoNumerico.TipoCorDeFundo.Padrao
        Me.txtNumeroCartaoCredito.EnterTab = Controles.TextoNumerico.SimNao.Sim
        Me.txtNumeroCartaoCredito.Foco = Controles.TextoNumerico.TipoGotFocus.Padrao
        Me.txtNumeroCartaoCredito.Font = New System.Drawing.Font("Microsoft Sans Serif", 8.25!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.txtNumeroCartaoCredito.ForeColor = System.Drawing.Color.Navy
        Me.txtNumeroCartaoCredito.Formatacao = Controles.TextoNumerico.TipoFormatacao.Texto_Normal
        Me.txtNumeroCartaoCredito.FormatacaoTexto = Controles.TextoNumerico.TipoFonteEscolhida.Todas_Letras_Maiusculas
        Me.txtNumeroCartaoCredito.Location = New System.Drawing.Point(8, 80)
        Me.txtNumeroCartaoCredito.MaxLength = 50
        Me.txtNumeroCartaoCredito.MostrarMensagem = True
        Me.txtNumeroCartaoCredito.Name = "txtNumeroCartaoCredito"
        Me.txtNumeroCartaoCredito.Size = New System.Drawing.Size(168, 20)
        Me.txtNumeroCartaoCredito.TabIndex = 1
        '
        'OutlookPanelConvenio
        '
        Me.OutlookPanelConvenio.Collapsed = False
        Me.OutlookPanelConvenio.Controls.Add(Me.txtNumeroCracha)
        Me.OutlookPanelConvenio.Controls.Add(Me.Label12)
        Me.OutlookPanelConvenio.Controls.Add(Me.txtNomeTipoFuncionario)
        Me.OutlookPanelConvenio.Controls.Add(Me.Label10)
        Me.OutlookPanelConvenio.Controls.Add(Me.txtCodigoTipoFuncionario)
        Me.OutlookPanelConvenio.Controls.Add(Me.Label9)
        Me.OutlookPanelConvenio.Controls.Add(Me.txtNomeSetorEmpresa)
        Me.OutlookPanelConvenio.Controls.Add(Me.txtCodigoSetorEmpresa)
        Me.OutlookPanelConvenio.Controls.Add(Me.Label8)
        Me.OutlookPanelConvenio.Controls.Add(Me.txtNomeEmpresa)
        Me.OutlookPanelConvenio.Controls.Add(Me.Label7)
        Me.OutlookPanelConvenio.Controls.Add(Me.txtCNPJEmpresa)
        Me.OutlookPanelConvenio.Controls.Add(Me.Label6)
        Me.OutlookPanelConvenio.Controls.Add(Me.Label11)
        Me.OutlookPanelConvenio.Dock = System.Windows.Forms.DockStyle.Top
        Me.OutlookPanelConvenio.Location = New System.Drawing.Point(0, 88)
        Me.OutlookPanelConvenio.Name = "OutlookPanelConvenio"
        Me.OutlookPanelConvenio.Padding = New System.Windows.Forms.Padding(2, 22, 2, 0)
        Me.OutlookPanelConvenio.Size = New System.Drawing.Size(202, 22)
        Me.OutlookPanelConvenio.TabIndex = 4
        Me.OutlookPanelConvenio.Text = "Convênio"
        '
        'txtNumeroCracha
        '
        Me.txtNumeroCracha.AutoCompletar = Controles.TextoNumerico.SimNao.Sim
        Me.txtNumeroCracha.CorDeFundo = Controles.TextoNumerico.TipoCorDeFundo.Padrao
        Me.txtNumeroCracha.EnterTab = Controles.TextoNumerico.SimNao.Sim
        Me.txtNumeroCracha.Foco = Controles.TextoNumerico.TipoGotFocus.Padrao
        Me.txtNumeroCracha.Font = New System.Drawing.Font("Microsoft Sans Serif", 8.25!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.txtNumeroCracha.ForeColor = System.Drawing.Color.Navy
        Me.txtNumeroCracha.Formatacao = Controles.TextoNumerico.TipoFormatacao.Telefone_Fixo
        Me.txtNumeroCracha.FormatacaoTexto = Controles.TextoNumerico.TipoFonteEscolhida.Todas_Letras_Maiusculas
        Me.txtNumeroCracha.Location = New System.Drawing.Point(8, 120)
        Me.txtNumeroCracha.MaxLength = 12
        Me.txtNumeroCracha.MostrarMensagem = True
        Me.txtNumeroCracha.Name = "txtNumeroCracha"
        Me.txtNumeroCracha.Size = New System.Drawing.Size(168, 20)
        Me.txtNumeroCracha.TabIndex = 2
        Me.txtNumeroCracha.Text = "123456789012"
        '
        'Label12
        '
        Me.Label12.BackColor = System.Drawing.Color.Transparent
        Me.Label12.Font = New System.Drawing.Font("Arial", 8.25!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.Label12.ForeColor = System.Drawing.SystemColors.ControlText
        Me.Label12.Location = New System.Drawing.Point(8, 104)
        Me.Label12.Name = "Label12"
        Me.Label12.Size = New System.Drawing.Size(104, 12)
        Me.Label12.TabIndex = 300
        Me.Label12.Text = "Número Crachá"
        Me.Label12.TextAlign = System.Drawing.ContentAlignment.MiddleLeft
        '
        'txtNomeTipoFuncionario
        '
        Me.txtNomeTipoFuncionario.AutoCompletar = Controles.TextoNumerico.SimNao.Sim
        Me.txtNomeTipoFuncionario.CorDeFundo = Controles.TextoNumerico.TipoCorDeFundo.Padrao
        Me.txtNomeTipoFuncionario.EnterTab = Controles.TextoNumerico.SimNao.Sim
        Me.txtNomeTipoFuncionario.Foco = Controles.TextoNumerico.TipoGotFocus.Padrao
        Me.txtNomeTipoFuncionario.Font = New System.Drawing.Font("Microsoft Sans Serif", 8.25!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.txtNomeTipoFuncionario.ForeColor = System.Drawing.Color.Navy
        Me.txtNomeTipoFuncionario.Formatacao = Controles.TextoNumerico.TipoFormatacao.Texto_Normal
        Me.txtNomeTipoFuncionario.FormatacaoTexto = Controles.TextoNumerico.TipoFonteEscolhida.Todas_Letras_Maiusculas
        Me.txtNomeTipoFuncionario.Location = New System.Drawing.Point(57, 200)
        Me.txtNomeTipoFuncionario.MaxLength = 20
        Me.txtNomeTipoFuncionario.MostrarMensagem = True
        Me.txtNomeTipoFuncionario.Name = "txtNomeTipoFuncionario"
        Me.txtNomeTipoFuncionario.Size = New System.Drawing.Size(119, 20)
        Me.txtNomeTipoFuncionario.TabIndex = 6
        Me.txtNomeTipoFuncionario.Text = "ESTAGIARIO"
        '
        'Label10
        '
        Me.Label10.BackColor = System.Drawing.Color.Transparent
        Me.Label10.Font = New System.Drawing.Font("Arial", 8.25!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.Label10.ForeColor = System.Drawing.SystemColors.ControlText
        Me.Label10.Location = New System.Drawing.Point(49, 200)
        Me.Label10.Name = "Label10"
        Me.Label10.Size = New System.Drawing.Size(8, 16)
        Me.Label10.TabIndex = 297
        Me.Label10.Text = "-"
        Me.Label10.TextAlign = System.Drawing.ContentAlignment.MiddleCenter
        '
        'txtCodigoTipoFuncionario
        '
        Me.txtCodigoTipoFuncionario.AutoCompletar = Controles.TextoNumerico.SimNao.Sim
        Me.txtCodigoTipoFuncionario.CorDeFundo = Controles.TextoNumerico.TipoCorDeFundo.Padrao
        Me.txtCodigoTipoFuncionario.EnterTab = Controles.TextoNumerico.SimNao.Sim
        Me.txtCodigoTipoFuncionario.Foco = Controles.TextoNumerico.TipoGotFocus.Padrao
        Me.txtCodigoTipoFuncionario.Font = New System.Drawing.Font("Microsoft Sans Serif", 8.25!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.txtCodigoTipoFuncionario.ForeColor = System.Drawing.Color.Navy
        Me.txtCodigoTipoFuncionario.Formatacao = Controles.TextoNumerico.TipoFormatacao.Telefone_Fixo
        Me.txtCodigoTipoFuncionario.FormatacaoTexto = Controles.TextoNumerico.TipoFonteEscolhida.Todas_Letras_Maiusculas
        Me.txtCodigoTipoFuncionario.Location = New System.Drawing.Point(8, 200)
        Me.txtCodigoTipoFuncionario.MaxLength = 2
        Me.txtCodigoTipoFuncionario.MostrarMensagem = True
        Me.txtCodigoTipoFuncionario.Name = "txtCodigoTipoFuncionario"
        Me.txtCodigoTipoFuncionario.Size = New System.Drawing.Size(40, 20)
        Me.txtCodigoTipoFuncionario.TabIndex = 5
        Me.txtCodigoTipoFuncionario.Text = "01"
        Me.txtCodigoTipoFuncionario.TextAlign = System.Windows.Forms.HorizontalAlignment.Center
        '
        'Label9
        '
        Me.Label9.BackColor = System.Drawing.Color.Transparent
        Me.Label9.Font = New System.Drawing.Font("Arial", 8.25!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.Label9.ForeColor = System.Drawing.SystemColors.ControlText
        Me.Label9.Location = New System.Drawing.Point(8, 184)
        Me.Label9.Name = "Label9"
        Me.Label9.Size = New System.Drawing.Size(40, 12)
        Me.Label9.TabIndex = 295
        Me.Label9.Text = "Tipo"
        Me.Label9.TextAlign = System.Drawing.ContentAlignment.MiddleLeft
        '
        'txtNomeSetorEmpresa
        '
        Me.txtNomeSetorEmpresa.AutoCompletar = Controles.TextoNumerico.SimNao.Sim
        Me.txtNomeSetorEmpresa.CorDeFundo = Controles.TextoNumerico.TipoCorDeFundo.Padrao
        Me.txtNomeSetorEmpresa.EnterTab = Controles.TextoNumerico.SimNao.Sim
        Me.txtNomeSetorEmpresa.Foco = Controles.TextoNumerico.TipoGotFocus.Padrao
        Me.txtNomeSetorEmpresa.Font = New System.Drawing.Font("Microsoft Sans Serif", 8.25!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.txtNomeSetorEmpresa.ForeColor = System.Drawing.Color.Navy
        Me.txtNomeSetorEmpresa.Formatacao = Controles.TextoNumerico.TipoFormatacao.Texto_Normal
        Me.txtNomeSetorEmpresa.FormatacaoTexto = Controles.TextoNumerico.TipoFonteEscolhida.Todas_Letras_Maiusculas
        Me.txtNomeSetorEmpresa.Location = New System.Drawing.Point(57, 160)
        Me.txtNomeSetorEmpresa.MaxLength = 40
        Me.txtNomeSetorEmpresa.MostrarMensagem = True
        Me.txtNomeSetorEmpresa.Name = "txtNomeSetorEmpresa"
        Me.txtNomeSetorEmpresa.Size = New System.Drawing.Size(119, 20)
        Me.txtNomeSetorEmpresa.TabIndex = 4
        Me.txtNomeSetorEmpresa.Text = "INFORMATICA"
        '
        'txtCodigoSetorEmpresa
        '
        Me.txtCodigoSetorEmpresa.AutoCompletar = Controles.TextoNumerico.SimNao.Sim
        Me.txtCodigoSetorEmpresa.CorDeFundo = Controles.TextoNumerico.TipoCorDeFundo.Padrao
        Me.txtCodigoSetorEmpresa.EnterTab = Controles.TextoNumerico.SimNao.Sim
        Me.txtCodigoSetorEmpresa.Foco = Controles.TextoNumerico.TipoGotFocus.Padrao
        Me.txtCodigoSetorEmpresa.Font = New System.Drawing.Font("Microsoft Sans Serif", 8.25!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.txtCodigoSetorEmpresa.ForeColor = System.Drawing.Color.Navy
        Me.txtCodigoSetorEmpresa.Formatacao = Controles.TextoNumerico.TipoFormatacao.Telefone_Fixo
        Me.txtCodigoSetorEmpresa.FormatacaoTexto = Controles.TextoNumerico.TipoFonteEscolhida.Todas_Letras_Maiusculas
        Me.txtCodigoSetorEmpresa.Location = New System.Drawing.Point(8, 160)
        Me.txtCodigoSetorEmpresa.MaxLength = 10
        Me.txtCodigoSetorEmpresa.MostrarMensagem = True
        Me.txtCodigoSetorEmpresa.Name = "txtCodigoSetorEmpresa"
        Me.txtCodigoSetorEmpresa.Size = New System.Drawing.Size(40, 20)
        Me.txtCodigoSetorEmpresa.TabIndex = 3
        Me.txtCodigoSetorEmpresa.Text = "316"
        Me.txtCodigoSetorEmpresa.TextAlign = System.Windows.Forms.HorizontalAlignment.Center
        '
        'Label8
        '
        Me.Label8.BackColor = System.Drawing.Color.Transparent
        Me.Label8.Font = New System.Drawing.Font("Arial", 8.25!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.Label8.ForeColor = System.Drawing.SystemColors.ControlText
        Me.Label8.Location = New System.Drawing.Point(8, 144)
        Me.Label8.Name = "Label8"
        Me.Label8.Size = New System.Drawing.Size(48, 12)
        Me.Label8.TabIndex = 292
        Me.Label8.Text = "Setor"
        Me.Label8.TextAlign = System.Drawing.ContentAlignment.MiddleLeft
        '
        'txtNomeEmpresa
        '
        Me.txtNomeEmpresa.AutoCompletar = Controles.TextoNumerico.SimNao.Sim
        Me.txtNomeEmpresa.CorDeFundo = Controles.TextoNumerico.TipoCorDeFundo.Padrao
        Me.txtNomeEmpresa.EnterTab = Controles.TextoNumerico.SimNao.Sim
        Me.txtNomeEmpresa.Foco = Controles.TextoNumerico.TipoGotFocus.Padrao
    End Sub

End Class
