Imports System.Drawing.Image
Imports System.Data.SqlClient
Imports Microsoft.Win32
Imports Stimulsoft.Controls
Imports DevExpress.XtraEditors
Imports DevExpress.XtraEditors.Controls

Partial Public Class FRM_Cadastro_Produtos_Servicos
    Inherits DevExpress.XtraEditors.XtraForm

#Region " Windows Form Designer generated code "
    <System.Diagnostics.DebuggerStepThrough()> Private Sub InitializeComponentPart3()
        '
        'chkAtualizacaoNaoExibirCardapio
        '
        Me.chkAtualizacaoNaoExibirCardapio.Size = New System.Drawing.Size(136, 24)
        Me.chkAtualizacaoNaoExibirCardapio.TabIndex = 1
        Me.chkAtualizacaoNaoExibirCardapio.Text = "Não Exibir no Cardápio"
        '
        'OutlookPanelFoto
        '
        Me.OutlookPanelFoto.Collapsed = False
        Me.OutlookPanelFoto.Controls.Add(Me.GridControl1)
        Me.OutlookPanelFoto.Dock = System.Windows.Forms.DockStyle.Top
        Me.OutlookPanelFoto.Location = New System.Drawing.Point(0, 330)
        Me.OutlookPanelFoto.Name = "OutlookPanelFoto"
        Me.OutlookPanelFoto.Size = New System.Drawing.Size(270, 22)
        Me.OutlookPanelFoto.TabIndex = 14
        Me.OutlookPanelFoto.Text = "Foto"
        '
        'GridControl1.EmbeddedNavigator
        '
        Me.GridControl1.EmbeddedNavigator.Name = ""
        '
        'GridControl1
        '
        Me.GridControl1.Location = New System.Drawing.Point(10, 31)
        Me.GridControl1.MainView = Me.GridView1
        Me.GridControl1.Name = "GridControl1"
        Me.GridControl1.RepositoryItems.AddRange(New DevExpress.XtraEditors.Repository.RepositoryItem() {Me.RepositoryItemPictureEdit1})
        Me.GridControl1.Size = New System.Drawing.Size(230, 185)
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
        Me.GridView1.OptionsView.ShowFilterPanel = False
        Me.GridView1.OptionsView.ShowGroupPanel = False
        Me.GridView1.OptionsView.ShowHorzLines = False
        Me.GridView1.OptionsView.ShowIndicator = False
        Me.GridView1.OptionsView.ShowVertLines = False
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
        Me.RepositoryItemPictureEdit1.ShowMenu = False
        Me.RepositoryItemPictureEdit1.SizeMode = DevExpress.XtraEditors.Controls.PictureSizeMode.Clip
        '
        'OutlookPanelHappyHour
        '
        Me.OutlookPanelHappyHour.Collapsed = False
        Me.OutlookPanelHappyHour.Controls.Add(Me.chkProdutoHappyHour)
        Me.OutlookPanelHappyHour.Controls.Add(Me.chkAbateProdutoHappyHour)
        Me.OutlookPanelHappyHour.Controls.Add(Me.txtCodigoHappyHour)
        Me.OutlookPanelHappyHour.Controls.Add(Me.Label11)
        Me.OutlookPanelHappyHour.Dock = System.Windows.Forms.DockStyle.Top
        Me.OutlookPanelHappyHour.Location = New System.Drawing.Point(0, 308)
        Me.OutlookPanelHappyHour.Name = "OutlookPanelHappyHour"
        Me.OutlookPanelHappyHour.Size = New System.Drawing.Size(270, 22)
        Me.OutlookPanelHappyHour.TabIndex = 13
        Me.OutlookPanelHappyHour.Text = "Happy Hour"
        '
        'chkProdutoHappyHour
        '
        Me.chkProdutoHappyHour.BackColor = System.Drawing.Color.WhiteSmoke
        Me.chkProdutoHappyHour.ForeColor = System.Drawing.Color.Navy
        Me.chkProdutoHappyHour.Image = Nothing
        Me.chkProdutoHappyHour.Location = New System.Drawing.Point(8, 27)
        Me.chkProdutoHappyHour.Name = "chkProdutoHappyHour"
        Me.chkProdutoHappyHour.Size = New System.Drawing.Size(136, 24)
        Me.chkProdutoHappyHour.TabIndex = 0
        Me.chkProdutoHappyHour.Text = " Produto Happy Hour"
        '
        'chkAbateProdutoHappyHour
        '
        Me.chkAbateProdutoHappyHour.BackColor = System.Drawing.Color.WhiteSmoke
        Me.chkAbateProdutoHappyHour.ForeColor = System.Drawing.Color.Navy
        Me.chkAbateProdutoHappyHour.Image = Nothing
        Me.chkAbateProdutoHappyHour.Location = New System.Drawing.Point(8, 51)
        Me.chkAbateProdutoHappyHour.Name = "chkAbateProdutoHappyHour"
        Me.chkAbateProdutoHappyHour.Size = New System.Drawing.Size(168, 24)
        Me.chkAbateProdutoHappyHour.TabIndex = 1
        Me.chkAbateProdutoHappyHour.Text = " Abate Produto Happy Hour"
        '
        'txtCodigoHappyHour
        '
        Me.txtCodigoHappyHour.AutoCompletar = Controles.TextoNumerico.SimNao.Nao
        Me.txtCodigoHappyHour.BackColor = System.Drawing.Color.White
        Me.txtCodigoHappyHour.CorDeFundo = Controles.TextoNumerico.TipoCorDeFundo.Blue
        Me.txtCodigoHappyHour.EnterTab = Controles.TextoNumerico.SimNao.Nao
        Me.txtCodigoHappyHour.Foco = Controles.TextoNumerico.TipoGotFocus.SelectText
        Me.txtCodigoHappyHour.Font = New System.Drawing.Font("Microsoft Sans Serif", 8.25!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.txtCodigoHappyHour.ForeColor = System.Drawing.Color.Navy
        Me.txtCodigoHappyHour.Formatacao = Controles.TextoNumerico.TipoFormatacao.Inteiro
        Me.txtCodigoHappyHour.FormatacaoTexto = Controles.TextoNumerico.TipoFonteEscolhida.Default
        Me.txtCodigoHappyHour.Location = New System.Drawing.Point(112, 80)
        Me.txtCodigoHappyHour.MaxLength = 13
        Me.txtCodigoHappyHour.Name = "txtCodigoHappyHour"
        Me.txtCodigoHappyHour.Size = New System.Drawing.Size(104, 20)
        Me.txtCodigoHappyHour.TabIndex = 2
        Me.txtCodigoHappyHour.Text = "1234"
        '
        'Label11
        '
        Me.Label11.Font = New System.Drawing.Font("Arial", 8.25!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.Label11.ForeColor = System.Drawing.SystemColors.ControlText
        Me.Label11.Location = New System.Drawing.Point(8, 84)
        Me.Label11.Name = "Label11"
        Me.Label11.Size = New System.Drawing.Size(120, 12)
        Me.Label11.TabIndex = 180
        Me.Label11.Text = "Código Happy Hour"
        Me.Label11.TextAlign = System.Drawing.ContentAlignment.MiddleLeft
        '
        'otlpnlPromocao
        '
        Me.otlpnlPromocao.Collapsed = False
        Me.otlpnlPromocao.Controls.Add(Me.txtPromoHoraFim)
        Me.otlpnlPromocao.Controls.Add(Me.txtPromoHoraInicio)
        Me.otlpnlPromocao.Controls.Add(Me.Label27)
        Me.otlpnlPromocao.Controls.Add(Me.Label28)
        Me.otlpnlPromocao.Controls.Add(Me.txtPromoDataFim)
        Me.otlpnlPromocao.Controls.Add(Me.Label26)
        Me.otlpnlPromocao.Controls.Add(Me.txtPromoDataInicio)
        Me.otlpnlPromocao.Controls.Add(Me.chkPromoHabilitado)
        Me.otlpnlPromocao.Controls.Add(Me.Label25)
        Me.otlpnlPromocao.Controls.Add(Me.chkPromoSabado)
        Me.otlpnlPromocao.Controls.Add(Me.chkPromoSegunda)
        Me.otlpnlPromocao.Controls.Add(Me.chkPromoTerca)
        Me.otlpnlPromocao.Controls.Add(Me.chkPromoQuarta)
        Me.otlpnlPromocao.Controls.Add(Me.chkPromoDomingo)
        Me.otlpnlPromocao.Controls.Add(Me.chkPromoSexta)
        Me.otlpnlPromocao.Controls.Add(Me.chkPromoQuinta)
        Me.otlpnlPromocao.Controls.Add(Me.chkPromoPercentual)
        Me.otlpnlPromocao.Controls.Add(Me.txtPromoPreco)
        Me.otlpnlPromocao.Controls.Add(Me.Label29)
        Me.otlpnlPromocao.Controls.Add(Me.chkVenderEmPromocao)
        Me.otlpnlPromocao.Dock = System.Windows.Forms.DockStyle.Top
        Me.otlpnlPromocao.Location = New System.Drawing.Point(0, 286)
        Me.otlpnlPromocao.Name = "otlpnlPromocao"
        Me.otlpnlPromocao.Size = New System.Drawing.Size(270, 22)
        Me.otlpnlPromocao.TabIndex = 16
        Me.otlpnlPromocao.Text = "Promoção"
        '
        'txtPromoHoraFim
        '
        Me.txtPromoHoraFim.EditValue = "10:30"
        Me.txtPromoHoraFim.Location = New System.Drawing.Point(72, 160)
        Me.txtPromoHoraFim.Name = "txtPromoHoraFim"
        Me.txtPromoHoraFim.Properties.Appearance.ForeColor = System.Drawing.Color.Navy
        Me.txtPromoHoraFim.Properties.Appearance.Options.UseForeColor = True
        Me.txtPromoHoraFim.Properties.Appearance.Options.UseTextOptions = True
        Me.txtPromoHoraFim.Properties.Appearance.TextOptions.HAlignment = DevExpress.Utils.HorzAlignment.Center
        Me.txtPromoHoraFim.Properties.AppearanceDisabled.ForeColor = System.Drawing.Color.Navy
        Me.txtPromoHoraFim.Properties.AppearanceDisabled.Options.UseForeColor = True
        Me.txtPromoHoraFim.Properties.AppearanceDisabled.Options.UseTextOptions = True
        Me.txtPromoHoraFim.Properties.AppearanceDisabled.TextOptions.HAlignment = DevExpress.Utils.HorzAlignment.Center
        Me.txtPromoHoraFim.Properties.AppearanceFocused.ForeColor = System.Drawing.Color.Navy
        Me.txtPromoHoraFim.Properties.AppearanceFocused.Options.UseForeColor = True
        Me.txtPromoHoraFim.Properties.AppearanceFocused.Options.UseTextOptions = True
        Me.txtPromoHoraFim.Properties.AppearanceFocused.TextOptions.HAlignment = DevExpress.Utils.HorzAlignment.Center
        Me.txtPromoHoraFim.Properties.BorderStyle = DevExpress.XtraEditors.Controls.BorderStyles.Simple
        Me.txtPromoHoraFim.Properties.Mask.EditMask = "\d?\d:\d\d"
        Me.txtPromoHoraFim.Properties.Mask.MaskType = DevExpress.XtraEditors.Mask.MaskType.RegEx
        Me.txtPromoHoraFim.Size = New System.Drawing.Size(56, 20)
        Me.txtPromoHoraFim.TabIndex = 5
        '
        'txtPromoHoraInicio
        '
        Me.txtPromoHoraInicio.EditValue = "10:30"
        Me.txtPromoHoraInicio.Location = New System.Drawing.Point(72, 133)
        Me.txtPromoHoraInicio.Name = "txtPromoHoraInicio"
        Me.txtPromoHoraInicio.Properties.Appearance.ForeColor = System.Drawing.Color.Navy
        Me.txtPromoHoraInicio.Properties.Appearance.Options.UseForeColor = True
        Me.txtPromoHoraInicio.Properties.Appearance.Options.UseTextOptions = True
        Me.txtPromoHoraInicio.Properties.Appearance.TextOptions.HAlignment = DevExpress.Utils.HorzAlignment.Center
        Me.txtPromoHoraInicio.Properties.AppearanceDisabled.ForeColor = System.Drawing.Color.Navy
        Me.txtPromoHoraInicio.Properties.AppearanceDisabled.Options.UseForeColor = True
        Me.txtPromoHoraInicio.Properties.AppearanceDisabled.Options.UseTextOptions = True
        Me.txtPromoHoraInicio.Properties.AppearanceDisabled.TextOptions.HAlignment = DevExpress.Utils.HorzAlignment.Center
        Me.txtPromoHoraInicio.Properties.AppearanceFocused.ForeColor = System.Drawing.Color.Navy
        Me.txtPromoHoraInicio.Properties.AppearanceFocused.Options.UseForeColor = True
        Me.txtPromoHoraInicio.Properties.AppearanceFocused.Options.UseTextOptions = True
        Me.txtPromoHoraInicio.Properties.AppearanceFocused.TextOptions.HAlignment = DevExpress.Utils.HorzAlignment.Center
        Me.txtPromoHoraInicio.Properties.BorderStyle = DevExpress.XtraEditors.Controls.BorderStyles.Simple
        Me.txtPromoHoraInicio.Properties.Mask.EditMask = "\d?\d:\d\d"
        Me.txtPromoHoraInicio.Properties.Mask.MaskType = DevExpress.XtraEditors.Mask.MaskType.RegEx
        Me.txtPromoHoraInicio.Size = New System.Drawing.Size(56, 20)
        Me.txtPromoHoraInicio.TabIndex = 4
        '
        'Label27
        '
        Me.Label27.BackColor = System.Drawing.Color.Transparent
        Me.Label27.Font = New System.Drawing.Font("Arial", 8.25!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.Label27.ImageAlign = System.Drawing.ContentAlignment.MiddleLeft
        Me.Label27.Location = New System.Drawing.Point(8, 160)
        Me.Label27.Name = "Label27"
        Me.Label27.Size = New System.Drawing.Size(56, 20)
        Me.Label27.TabIndex = 37
        Me.Label27.Text = "Hora Fim"
        Me.Label27.TextAlign = System.Drawing.ContentAlignment.MiddleLeft
        '
        'Label28
        '
        Me.Label28.BackColor = System.Drawing.Color.Transparent
        Me.Label28.Font = New System.Drawing.Font("Arial", 8.25!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.Label28.ImageAlign = System.Drawing.ContentAlignment.MiddleLeft
        Me.Label28.Location = New System.Drawing.Point(8, 133)
        Me.Label28.Name = "Label28"
        Me.Label28.Size = New System.Drawing.Size(69, 20)
        Me.Label28.TabIndex = 35
        Me.Label28.Text = "Hora Início"
        Me.Label28.TextAlign = System.Drawing.ContentAlignment.MiddleLeft
        '
        'txtPromoDataFim
        '
        Me.txtPromoDataFim.AutoCompletar = Controles.TextoNumerico.SimNao.Sim
        Me.txtPromoDataFim.BackColor = System.Drawing.Color.White
        Me.txtPromoDataFim.CorDeFundo = Controles.TextoNumerico.TipoCorDeFundo.Blue
        Me.txtPromoDataFim.EnterTab = Controles.TextoNumerico.SimNao.Nao
        Me.txtPromoDataFim.Foco = Controles.TextoNumerico.TipoGotFocus.SelectText
        Me.txtPromoDataFim.ForeColor = System.Drawing.Color.Navy
        Me.txtPromoDataFim.Formatacao = Controles.TextoNumerico.TipoFormatacao.Data
        Me.txtPromoDataFim.FormatacaoTexto = Controles.TextoNumerico.TipoFonteEscolhida.Default
        Me.txtPromoDataFim.Location = New System.Drawing.Point(72, 106)
        Me.txtPromoDataFim.MaxLength = 10
        Me.txtPromoDataFim.Name = "txtPromoDataFim"
        Me.txtPromoDataFim.Size = New System.Drawing.Size(72, 20)
        Me.txtPromoDataFim.TabIndex = 3
        Me.txtPromoDataFim.Text = "10/10/2008"
        Me.txtPromoDataFim.TextAlign = System.Windows.Forms.HorizontalAlignment.Center
        '
        'Label26
        '
        Me.Label26.BackColor = System.Drawing.Color.Transparent
        Me.Label26.Font = New System.Drawing.Font("Arial", 8.25!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.Label26.ImageAlign = System.Drawing.ContentAlignment.MiddleLeft
        Me.Label26.Location = New System.Drawing.Point(8, 106)
        Me.Label26.Name = "Label26"
        Me.Label26.Size = New System.Drawing.Size(56, 20)
        Me.Label26.TabIndex = 32
        Me.Label26.Text = "Data Fim"
        Me.Label26.TextAlign = System.Drawing.ContentAlignment.MiddleLeft
        '
        'txtPromoDataInicio
        '
        Me.txtPromoDataInicio.AutoCompletar = Controles.TextoNumerico.SimNao.Sim
        Me.txtPromoDataInicio.BackColor = System.Drawing.Color.White
        Me.txtPromoDataInicio.CorDeFundo = Controles.TextoNumerico.TipoCorDeFundo.Blue
        Me.txtPromoDataInicio.EnterTab = Controles.TextoNumerico.SimNao.Nao
        Me.txtPromoDataInicio.Foco = Controles.TextoNumerico.TipoGotFocus.SelectText
        Me.txtPromoDataInicio.ForeColor = System.Drawing.Color.Navy
        Me.txtPromoDataInicio.Formatacao = Controles.TextoNumerico.TipoFormatacao.Data
        Me.txtPromoDataInicio.FormatacaoTexto = Controles.TextoNumerico.TipoFonteEscolhida.Default
        Me.txtPromoDataInicio.Location = New System.Drawing.Point(72, 79)
        Me.txtPromoDataInicio.MaxLength = 10
        Me.txtPromoDataInicio.Name = "txtPromoDataInicio"
        Me.txtPromoDataInicio.Size = New System.Drawing.Size(72, 20)
        Me.txtPromoDataInicio.TabIndex = 2
        Me.txtPromoDataInicio.Text = "10/10/2008"
        Me.txtPromoDataInicio.TextAlign = System.Windows.Forms.HorizontalAlignment.Center
        '
        'chkPromoHabilitado
        '
        Me.chkPromoHabilitado.BackColor = System.Drawing.Color.Transparent
        Me.chkPromoHabilitado.ForeColor = System.Drawing.Color.Navy
        Me.chkPromoHabilitado.Image = Nothing
        Me.chkPromoHabilitado.Location = New System.Drawing.Point(8, 27)
        Me.chkPromoHabilitado.Name = "chkPromoHabilitado"
        Me.chkPromoHabilitado.Size = New System.Drawing.Size(88, 24)
        Me.chkPromoHabilitado.TabIndex = 0
        Me.chkPromoHabilitado.Text = "Habilitado"
        '
        'Label25
        '
        Me.Label25.BackColor = System.Drawing.Color.Transparent
        Me.Label25.Font = New System.Drawing.Font("Arial", 8.25!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.Label25.ImageAlign = System.Drawing.ContentAlignment.MiddleLeft
        Me.Label25.Location = New System.Drawing.Point(8, 79)
        Me.Label25.Name = "Label25"
        Me.Label25.Size = New System.Drawing.Size(69, 20)
        Me.Label25.TabIndex = 29
        Me.Label25.Text = "Data Início"
        Me.Label25.TextAlign = System.Drawing.ContentAlignment.MiddleLeft
        '
        'chkPromoSabado
        '
        Me.chkPromoSabado.BackColor = System.Drawing.Color.Transparent
        Me.chkPromoSabado.ForeColor = System.Drawing.Color.Navy
        Me.chkPromoSabado.Image = Nothing
        Me.chkPromoSabado.Location = New System.Drawing.Point(8, 262)
        Me.chkPromoSabado.Name = "chkPromoSabado"
        Me.chkPromoSabado.Size = New System.Drawing.Size(88, 24)
        Me.chkPromoSabado.TabIndex = 12
        Me.chkPromoSabado.Text = "Sábado"
        '
        'chkPromoSegunda
        '
        Me.chkPromoSegunda.BackColor = System.Drawing.Color.Transparent
        Me.chkPromoSegunda.ForeColor = System.Drawing.Color.Navy
        Me.chkPromoSegunda.Image = Nothing
        Me.chkPromoSegunda.Location = New System.Drawing.Point(104, 190)
        Me.chkPromoSegunda.Name = "chkPromoSegunda"
        Me.chkPromoSegunda.TabIndex = 7
        Me.chkPromoSegunda.Text = "Segunda Feira"
        '
        'chkPromoTerca
        '
        Me.chkPromoTerca.BackColor = System.Drawing.Color.Transparent
        Me.chkPromoTerca.ForeColor = System.Drawing.Color.Navy
        Me.chkPromoTerca.Image = Nothing
        Me.chkPromoTerca.Location = New System.Drawing.Point(8, 214)
        Me.chkPromoTerca.Name = "chkPromoTerca"
        Me.chkPromoTerca.Size = New System.Drawing.Size(88, 24)
        Me.chkPromoTerca.TabIndex = 8
        Me.chkPromoTerca.Text = "Terça Feira"
        '
        'chkPromoQuarta
        '
        Me.chkPromoQuarta.BackColor = System.Drawing.Color.Transparent
        Me.chkPromoQuarta.ForeColor = System.Drawing.Color.Navy
        Me.chkPromoQuarta.Image = Nothing
        Me.chkPromoQuarta.Location = New System.Drawing.Point(104, 214)
        Me.chkPromoQuarta.Name = "chkPromoQuarta"
        Me.chkPromoQuarta.TabIndex = 9
        Me.chkPromoQuarta.Text = "Quarta Feira"
        '
        'chkPromoDomingo
        '
        Me.chkPromoDomingo.BackColor = System.Drawing.Color.Transparent
        Me.chkPromoDomingo.ForeColor = System.Drawing.Color.Navy
        Me.chkPromoDomingo.Image = Nothing
        Me.chkPromoDomingo.Location = New System.Drawing.Point(8, 190)
        Me.chkPromoDomingo.Name = "chkPromoDomingo"
        Me.chkPromoDomingo.Size = New System.Drawing.Size(88, 24)
        Me.chkPromoDomingo.TabIndex = 6
        Me.chkPromoDomingo.Text = "Domigo"
        '
        'chkPromoSexta
        '
        Me.chkPromoSexta.BackColor = System.Drawing.Color.Transparent
        Me.chkPromoSexta.ForeColor = System.Drawing.Color.Navy
        Me.chkPromoSexta.Image = Nothing
        Me.chkPromoSexta.Location = New System.Drawing.Point(104, 238)
        Me.chkPromoSexta.Name = "chkPromoSexta"
        Me.chkPromoSexta.TabIndex = 11
        Me.chkPromoSexta.Text = "Sexta Feira"
        '
        'chkPromoQuinta
        '
        Me.chkPromoQuinta.BackColor = System.Drawing.Color.Transparent
        Me.chkPromoQuinta.ForeColor = System.Drawing.Color.Navy
        Me.chkPromoQuinta.Image = Nothing
        Me.chkPromoQuinta.Location = New System.Drawing.Point(8, 238)
        Me.chkPromoQuinta.Name = "chkPromoQuinta"
        Me.chkPromoQuinta.Size = New System.Drawing.Size(88, 24)
        Me.chkPromoQuinta.TabIndex = 10
        Me.chkPromoQuinta.Text = "Quinta Feira"
        '
        'chkPromoPercentual
        '
        Me.chkPromoPercentual.BackColor = System.Drawing.Color.Transparent
        Me.chkPromoPercentual.ForeColor = System.Drawing.Color.Navy
        Me.chkPromoPercentual.Image = Nothing
        Me.chkPromoPercentual.Location = New System.Drawing.Point(176, 294)
        Me.chkPromoPercentual.Name = "chkPromoPercentual"
        Me.chkPromoPercentual.Size = New System.Drawing.Size(48, 20)
        Me.chkPromoPercentual.TabIndex = 14
        Me.chkPromoPercentual.Text = " [%]"
        '
        'txtPromoPreco
        '
        Me.txtPromoPreco.AutoCompletar = Controles.TextoNumerico.SimNao.Nao
        Me.txtPromoPreco.BackColor = System.Drawing.Color.White
        Me.txtPromoPreco.CorDeFundo = Controles.TextoNumerico.TipoCorDeFundo.Blue
        Me.txtPromoPreco.EnterTab = Controles.TextoNumerico.SimNao.Nao
        Me.txtPromoPreco.Foco = Controles.TextoNumerico.TipoGotFocus.SelectText
        Me.txtPromoPreco.Font = New System.Drawing.Font("Microsoft Sans Serif", 8.25!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.txtPromoPreco.ForeColor = System.Drawing.Color.Navy
        Me.txtPromoPreco.Formatacao = Controles.TextoNumerico.TipoFormatacao.DuasCasasDecimais
        Me.txtPromoPreco.FormatacaoTexto = Controles.TextoNumerico.TipoFonteEscolhida.Default
        Me.txtPromoPreco.Location = New System.Drawing.Point(96, 294)
        Me.txtPromoPreco.MaxLength = 10
        Me.txtPromoPreco.Name = "txtPromoPreco"
        Me.txtPromoPreco.Size = New System.Drawing.Size(72, 20)
        Me.txtPromoPreco.TabIndex = 13
        Me.txtPromoPreco.Text = "2.000,00"
        '
        'Label29
        '
        Me.Label29.Font = New System.Drawing.Font("Arial", 8.25!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.Label29.ForeColor = System.Drawing.SystemColors.ControlText
        Me.Label29.Location = New System.Drawing.Point(8, 294)
        Me.Label29.Name = "Label29"
        Me.Label29.Size = New System.Drawing.Size(104, 20)
        Me.Label29.TabIndex = 55
        Me.Label29.Text = "Preço/Desconto"
        Me.Label29.TextAlign = System.Drawing.ContentAlignment.MiddleLeft
        '
        'chkVenderEmPromocao
        '
        Me.chkVenderEmPromocao.BackColor = System.Drawing.Color.Transparent
        Me.chkVenderEmPromocao.ForeColor = System.Drawing.Color.Navy
        Me.chkVenderEmPromocao.Image = Nothing
        Me.chkVenderEmPromocao.Location = New System.Drawing.Point(8, 48)
        Me.chkVenderEmPromocao.Name = "chkVenderEmPromocao"
        Me.chkVenderEmPromocao.Size = New System.Drawing.Size(192, 24)
        Me.chkVenderEmPromocao.TabIndex = 1
        Me.chkVenderEmPromocao.Text = "Vender Apenas em Promoção"
        '
        'OutlookPanelEntrega
        '
        Me.OutlookPanelEntrega.Collapsed = False
        Me.OutlookPanelEntrega.Controls.Add(Me.txtTempoEntregaAdicional)
        Me.OutlookPanelEntrega.Controls.Add(Me.Label8)
        Me.OutlookPanelEntrega.Controls.Add(Me.txtnDiasProdutoMarketing)
        Me.OutlookPanelEntrega.Controls.Add(Me.chkProdutoMarkentig)
        Me.OutlookPanelEntrega.Controls.Add(Me.Label7)
        Me.OutlookPanelEntrega.Dock = System.Windows.Forms.DockStyle.Top
        Me.OutlookPanelEntrega.Location = New System.Drawing.Point(0, 264)
        Me.OutlookPanelEntrega.Name = "OutlookPanelEntrega"
        Me.OutlookPanelEntrega.Size = New System.Drawing.Size(270, 22)
        Me.OutlookPanelEntrega.TabIndex = 12
        Me.OutlookPanelEntrega.Text = "Entregas"
        '
        'txtTempoEntregaAdicional
        '
        Me.txtTempoEntregaAdicional.AutoCompletar = Controles.TextoNumerico.SimNao.Nao
        Me.txtTempoEntregaAdicional.BackColor = System.Drawing.Color.White
        Me.txtTempoEntregaAdicional.CorDeFundo = Controles.TextoNumerico.TipoCorDeFundo.Blue
        Me.txtTempoEntregaAdicional.EnterTab = Controles.TextoNumerico.SimNao.Nao
        Me.txtTempoEntregaAdicional.Foco = Controles.TextoNumerico.TipoGotFocus.SelectText
        Me.txtTempoEntregaAdicional.ForeColor = System.Drawing.Color.Navy
        Me.txtTempoEntregaAdicional.Formatacao = Controles.TextoNumerico.TipoFormatacao.Inteiro
        Me.txtTempoEntregaAdicional.FormatacaoTexto = Controles.TextoNumerico.TipoFonteEscolhida.Default
        Me.txtTempoEntregaAdicional.Location = New System.Drawing.Point(160, 84)
        Me.txtTempoEntregaAdicional.MaxLength = 4
        Me.txtTempoEntregaAdicional.Name = "txtTempoEntregaAdicional"
        Me.txtTempoEntregaAdicional.Size = New System.Drawing.Size(80, 20)
        Me.txtTempoEntregaAdicional.TabIndex = 2
        Me.txtTempoEntregaAdicional.Text = "5"
        '
        'Label8
        '
        Me.Label8.BackColor = System.Drawing.Color.Transparent
        Me.Label8.Font = New System.Drawing.Font("Arial", 8.25!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.Label8.ImageAlign = System.Drawing.ContentAlignment.MiddleLeft
        Me.Label8.Location = New System.Drawing.Point(8, 86)
        Me.Label8.Name = "Label8"
        Me.Label8.Size = New System.Drawing.Size(136, 16)
        Me.Label8.TabIndex = 30
        Me.Label8.Text = "Tempo Entrega Adicional"
        '
        'txtnDiasProdutoMarketing
        '
        Me.txtnDiasProdutoMarketing.AutoCompletar = Controles.TextoNumerico.SimNao.Nao
        Me.txtnDiasProdutoMarketing.BackColor = System.Drawing.Color.White
        Me.txtnDiasProdutoMarketing.CorDeFundo = Controles.TextoNumerico.TipoCorDeFundo.Blue
        Me.txtnDiasProdutoMarketing.EnterTab = Controles.TextoNumerico.SimNao.Nao
        Me.txtnDiasProdutoMarketing.Foco = Controles.TextoNumerico.TipoGotFocus.SelectText
        Me.txtnDiasProdutoMarketing.ForeColor = System.Drawing.Color.Navy
        Me.txtnDiasProdutoMarketing.Formatacao = Controles.TextoNumerico.TipoFormatacao.Inteiro
        Me.txtnDiasProdutoMarketing.FormatacaoTexto = Controles.TextoNumerico.TipoFonteEscolhida.Default
        Me.txtnDiasProdutoMarketing.Location = New System.Drawing.Point(160, 56)
        Me.txtnDiasProdutoMarketing.MaxLength = 4
        Me.txtnDiasProdutoMarketing.Name = "txtnDiasProdutoMarketing"
        Me.txtnDiasProdutoMarketing.Size = New System.Drawing.Size(80, 20)
        Me.txtnDiasProdutoMarketing.TabIndex = 1
        Me.txtnDiasProdutoMarketing.Text = "60"
        '
        'chkProdutoMarkentig
        '
        Me.chkProdutoMarkentig.BackColor = System.Drawing.Color.Transparent
        Me.chkProdutoMarkentig.Checked = True
        Me.chkProdutoMarkentig.CheckState = System.Windows.Forms.CheckState.Checked
        Me.chkProdutoMarkentig.ForeColor = System.Drawing.Color.Navy
        Me.chkProdutoMarkentig.Image = Nothing
        Me.chkProdutoMarkentig.Location = New System.Drawing.Point(8, 27)
        Me.chkProdutoMarkentig.Name = "chkProdutoMarkentig"
        Me.chkProdutoMarkentig.Size = New System.Drawing.Size(112, 24)
        Me.chkProdutoMarkentig.TabIndex = 0
        Me.chkProdutoMarkentig.Text = "Produto Marketing"
        '
        'Label7
        '
        Me.Label7.BackColor = System.Drawing.Color.Transparent
        Me.Label7.Font = New System.Drawing.Font("Arial", 8.25!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.Label7.ImageAlign = System.Drawing.ContentAlignment.MiddleLeft
        Me.Label7.Location = New System.Drawing.Point(8, 58)
        Me.Label7.Name = "Label7"
        Me.Label7.Size = New System.Drawing.Size(128, 16)
        Me.Label7.TabIndex = 28
        Me.Label7.Text = "nº Dias Marketing"
        '
        'OutlookPanelIntegracao
        '
        Me.OutlookPanelIntegracao.Collapsed = False
        Me.OutlookPanelIntegracao.Controls.Add(Me.txtLinhaWisr)
        Me.OutlookPanelIntegracao.Controls.Add(Me.lblLinhaWisr)
        Me.OutlookPanelIntegracao.Controls.Add(Me.chkChoppControl)
        Me.OutlookPanelIntegracao.Controls.Add(Me.chkDigitot)
        Me.OutlookPanelIntegracao.Controls.Add(Me.txtDigitotMedidor)
        Me.OutlookPanelIntegracao.Controls.Add(Me.Label10)
        Me.OutlookPanelIntegracao.Dock = System.Windows.Forms.DockStyle.Top
        Me.OutlookPanelIntegracao.Location = New System.Drawing.Point(0, 242)
        Me.OutlookPanelIntegracao.Name = "OutlookPanelIntegracao"
        Me.OutlookPanelIntegracao.Size = New System.Drawing.Size(270, 22)
        Me.OutlookPanelIntegracao.TabIndex = 11
        Me.OutlookPanelIntegracao.Text = "Integração"
        '
        'txtLinhaWisr
        '
        Me.txtLinhaWisr.AutoCompletar = Controles.TextoNumerico.SimNao.Nao
        Me.txtLinhaWisr.BackColor = System.Drawing.Color.White
        Me.txtLinhaWisr.CorDeFundo = Controles.TextoNumerico.TipoCorDeFundo.Blue
        Me.txtLinhaWisr.EnterTab = Controles.TextoNumerico.SimNao.Nao
        Me.txtLinhaWisr.Foco = Controles.TextoNumerico.TipoGotFocus.SelectText
        Me.txtLinhaWisr.ForeColor = System.Drawing.Color.Navy
        Me.txtLinhaWisr.Formatacao = Controles.TextoNumerico.TipoFormatacao.Inteiro
        Me.txtLinhaWisr.FormatacaoTexto = Controles.TextoNumerico.TipoFonteEscolhida.Default
        Me.txtLinhaWisr.Location = New System.Drawing.Point(104, 110)
        Me.txtLinhaWisr.MaxLength = 4
        Me.txtLinhaWisr.Name = "txtLinhaWisr"
        Me.txtLinhaWisr.Size = New System.Drawing.Size(64, 20)
        Me.txtLinhaWisr.TabIndex = 3
        Me.txtLinhaWisr.Text = ""
        '
        'lblLinhaWisr
        '
        Me.lblLinhaWisr.BackColor = System.Drawing.Color.Transparent
        Me.lblLinhaWisr.Font = New System.Drawing.Font("Arial", 8.25!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.lblLinhaWisr.ImageAlign = System.Drawing.ContentAlignment.MiddleLeft
        Me.lblLinhaWisr.Location = New System.Drawing.Point(8, 112)
        Me.lblLinhaWisr.Name = "lblLinhaWisr"
        Me.lblLinhaWisr.Size = New System.Drawing.Size(96, 16)
        Me.lblLinhaWisr.TabIndex = 31
        Me.lblLinhaWisr.Text = "Linha Wisr"
        '
        'chkChoppControl
        '
        Me.chkChoppControl.BackColor = System.Drawing.Color.Transparent
        Me.chkChoppControl.ForeColor = System.Drawing.Color.Navy
        Me.chkChoppControl.Image = Nothing
        Me.chkChoppControl.Location = New System.Drawing.Point(8, 80)
        Me.chkChoppControl.Name = "chkChoppControl"
        Me.chkChoppControl.TabIndex = 2
        Me.chkChoppControl.Text = "Chopp Control"
        '
        'chkDigitot
        '
        Me.chkDigitot.BackColor = System.Drawing.Color.Transparent
        Me.chkDigitot.ForeColor = System.Drawing.Color.Navy
        Me.chkDigitot.Image = Nothing
        Me.chkDigitot.Location = New System.Drawing.Point(8, 24)
        Me.chkDigitot.Name = "chkDigitot"
        Me.chkDigitot.Size = New System.Drawing.Size(56, 24)
        Me.chkDigitot.TabIndex = 0
        Me.chkDigitot.Text = "Digitot"
        '
        'txtDigitotMedidor
        '
        Me.txtDigitotMedidor.AutoCompletar = Controles.TextoNumerico.SimNao.Nao
        Me.txtDigitotMedidor.BackColor = System.Drawing.Color.White
        Me.txtDigitotMedidor.CorDeFundo = Controles.TextoNumerico.TipoCorDeFundo.Blue
        Me.txtDigitotMedidor.EnterTab = Controles.TextoNumerico.SimNao.Nao
        Me.txtDigitotMedidor.Foco = Controles.TextoNumerico.TipoGotFocus.SelectText
        Me.txtDigitotMedidor.ForeColor = System.Drawing.Color.Navy
        Me.txtDigitotMedidor.Formatacao = Controles.TextoNumerico.TipoFormatacao.DuasCasasDecimais
        Me.txtDigitotMedidor.FormatacaoTexto = Controles.TextoNumerico.TipoFonteEscolhida.Default
        Me.txtDigitotMedidor.Location = New System.Drawing.Point(104, 54)
        Me.txtDigitotMedidor.MaxLength = 10
        Me.txtDigitotMedidor.Name = "txtDigitotMedidor"
        Me.txtDigitotMedidor.Size = New System.Drawing.Size(64, 20)
        Me.txtDigitotMedidor.TabIndex = 1
        Me.txtDigitotMedidor.Text = ""
        '
        'Label10
        '
        Me.Label10.BackColor = System.Drawing.Color.Transparent
        Me.Label10.Font = New System.Drawing.Font("Arial", 8.25!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.Label10.ImageAlign = System.Drawing.ContentAlignment.MiddleLeft
        Me.Label10.Location = New System.Drawing.Point(8, 56)
        Me.Label10.Name = "Label10"
        Me.Label10.Size = New System.Drawing.Size(96, 16)
        Me.Label10.TabIndex = 29
        Me.Label10.Text = "Medidor de Fluxo"
        '
        'OutlookPanelSintegra
        '
        Me.OutlookPanelSintegra.Collapsed = False
        Me.OutlookPanelSintegra.Controls.Add(Me.txtCfopCompra)
        Me.OutlookPanelSintegra.Controls.Add(Me.lblCfopCompra)
        Me.OutlookPanelSintegra.Controls.Add(Me.cbTributoCompra)
        Me.OutlookPanelSintegra.Controls.Add(Me.Label4)
        Me.OutlookPanelSintegra.Controls.Add(Me.txtReducaoICMS)
        Me.OutlookPanelSintegra.Controls.Add(Me.Label6)
        Me.OutlookPanelSintegra.Controls.Add(Me.txtIPI)
        Me.OutlookPanelSintegra.Controls.Add(Me.Label5)
        Me.OutlookPanelSintegra.Controls.Add(Me.txtCST)
        Me.OutlookPanelSintegra.Controls.Add(Me.Label2)
        Me.OutlookPanelSintegra.Controls.Add(Me.txtPlano1)
        Me.OutlookPanelSintegra.Controls.Add(Me.Label22)
        Me.OutlookPanelSintegra.Controls.Add(Me.txtPlano2)
        Me.OutlookPanelSintegra.Controls.Add(Me.Label24)
        Me.OutlookPanelSintegra.Dock = System.Windows.Forms.DockStyle.Top
        Me.OutlookPanelSintegra.Location = New System.Drawing.Point(0, 220)
        Me.OutlookPanelSintegra.Name = "OutlookPanelSintegra"
        Me.OutlookPanelSintegra.Size = New System.Drawing.Size(270, 22)
        Me.OutlookPanelSintegra.TabIndex = 10
        Me.OutlookPanelSintegra.Text = "Compras"
        '
        'txtCfopCompra
        '
        Me.txtCfopCompra.AutoCompletar = Controles.TextoNumerico.SimNao.Nao
        Me.txtCfopCompra.BackColor = System.Drawing.Color.White
        Me.txtCfopCompra.CorDeFundo = Controles.TextoNumerico.TipoCorDeFundo.Blue
        Me.txtCfopCompra.EnterTab = Controles.TextoNumerico.SimNao.Nao
        Me.txtCfopCompra.Foco = Controles.TextoNumerico.TipoGotFocus.SelectText
        Me.txtCfopCompra.ForeColor = System.Drawing.Color.Navy
        Me.txtCfopCompra.Formatacao = Controles.TextoNumerico.TipoFormatacao.Inteiro
        Me.txtCfopCompra.FormatacaoTexto = Controles.TextoNumerico.TipoFonteEscolhida.Default
        Me.txtCfopCompra.Location = New System.Drawing.Point(72, 32)
        Me.txtCfopCompra.MaxLength = 4
        Me.txtCfopCompra.Name = "txtCfopCompra"
        Me.txtCfopCompra.ReadOnly = True
        Me.txtCfopCompra.Size = New System.Drawing.Size(56, 20)
        Me.txtCfopCompra.TabIndex = 1
        Me.txtCfopCompra.Text = "5102"
        '
        'lblCfopCompra
        '
        Me.lblCfopCompra.BackColor = System.Drawing.Color.Transparent
        Me.lblCfopCompra.Font = New System.Drawing.Font("Arial", 8.25!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.lblCfopCompra.ImageAlign = System.Drawing.ContentAlignment.MiddleLeft
        Me.lblCfopCompra.Location = New System.Drawing.Point(24, 32)
        Me.lblCfopCompra.Name = "lblCfopCompra"
        Me.lblCfopCompra.Size = New System.Drawing.Size(40, 16)
        Me.lblCfopCompra.TabIndex = 44
        Me.lblCfopCompra.Text = "CFOP"
        '
        'cbTributoCompra
        '
        Me.cbTributoCompra.BackColor = System.Drawing.Color.White
        Me.cbTributoCompra.DropDownStyle = System.Windows.Forms.ComboBoxStyle.DropDownList
        Me.cbTributoCompra.Font = New System.Drawing.Font("Arial", 7.5!)
        Me.cbTributoCompra.ForeColor = System.Drawing.Color.Navy
        Me.cbTributoCompra.Items.AddRange(New Object() {"I", "T", "F", "N", "S"})
        Me.cbTributoCompra.Location = New System.Drawing.Point(184, 96)
        Me.cbTributoCompra.MaxLength = 100
        Me.cbTributoCompra.Name = "cbTributoCompra"
        Me.cbTributoCompra.Size = New System.Drawing.Size(56, 20)
        Me.cbTributoCompra.TabIndex = 5
        '
        'Label4
        '
        Me.Label4.BackColor = System.Drawing.Color.WhiteSmoke
        Me.Label4.Font = New System.Drawing.Font("Arial", 8.25!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.Label4.ImageAlign = System.Drawing.ContentAlignment.MiddleLeft
        Me.Label4.Location = New System.Drawing.Point(136, 96)
        Me.Label4.Name = "Label4"
        Me.Label4.Size = New System.Drawing.Size(44, 16)
        Me.Label4.TabIndex = 38
        Me.Label4.Text = "Tributo"
        '
        'txtReducaoICMS
        '
        Me.txtReducaoICMS.AutoCompletar = Controles.TextoNumerico.SimNao.Nao
        Me.txtReducaoICMS.BackColor = System.Drawing.Color.White
        Me.txtReducaoICMS.CorDeFundo = Controles.TextoNumerico.TipoCorDeFundo.Blue
        Me.txtReducaoICMS.EnterTab = Controles.TextoNumerico.SimNao.Nao
        Me.txtReducaoICMS.Foco = Controles.TextoNumerico.TipoGotFocus.SelectText
        Me.txtReducaoICMS.ForeColor = System.Drawing.Color.Navy
        Me.txtReducaoICMS.Formatacao = Controles.TextoNumerico.TipoFormatacao.DuasCasasDecimais
        Me.txtReducaoICMS.FormatacaoTexto = Controles.TextoNumerico.TipoFonteEscolhida.Default
        Me.txtReducaoICMS.Location = New System.Drawing.Point(72, 96)
        Me.txtReducaoICMS.MaxLength = 10
        Me.txtReducaoICMS.Name = "txtReducaoICMS"
        Me.txtReducaoICMS.Size = New System.Drawing.Size(56, 20)
        Me.txtReducaoICMS.TabIndex = 4
        Me.txtReducaoICMS.Text = "2,50"
        '
        'Label6
        '
        Me.Label6.BackColor = System.Drawing.Color.Transparent
        Me.Label6.Font = New System.Drawing.Font("Arial", 8.25!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.Label6.ImageAlign = System.Drawing.ContentAlignment.MiddleLeft
        Me.Label6.Location = New System.Drawing.Point(8, 96)
        Me.Label6.Name = "Label6"
        Me.Label6.Size = New System.Drawing.Size(64, 16)
        Me.Label6.TabIndex = 36
        Me.Label6.Text = "ICMS (%)"
        '
        'txtIPI
        '
        Me.txtIPI.AutoCompletar = Controles.TextoNumerico.SimNao.Nao
        Me.txtIPI.BackColor = System.Drawing.Color.White
        Me.txtIPI.CorDeFundo = Controles.TextoNumerico.TipoCorDeFundo.Blue
        Me.txtIPI.EnterTab = Controles.TextoNumerico.SimNao.Nao
        Me.txtIPI.Foco = Controles.TextoNumerico.TipoGotFocus.SelectText
        Me.txtIPI.ForeColor = System.Drawing.Color.Navy
        Me.txtIPI.Formatacao = Controles.TextoNumerico.TipoFormatacao.DuasCasasDecimais
    End Sub
#End Region

End Class
