Imports System.Net.Sockets
Imports Fidelidade.Fidelidade
Imports Pelvatra.PowerTouch.PowerButtonEnum
Imports DevExpress.XtraBars
Imports System.Drawing.Printing
Imports TorneVan
Imports System.Data.SqlClient
Imports TalraRel.Util.Utilidades
Imports TalraRel.Controles
Imports DevExpress.XtraEditors.Controls
Imports TalraRel.Util
Imports System.Drawing

Partial Public Class FRM_Entrada_Compras
    Inherits DevExpress.XtraEditors.XtraForm

#Region " Windows Form Designer generated code "

	<System.Diagnostics.DebuggerStepThrough()> Private Sub InitializeComponentPart4()
		Dim resources As System.Resources.ResourceManager = New System.Resources.ResourceManager(GetType(FRM_Entrada_Compras))
		'
		'txtPlano1
		'
		Me.txtPlano1.Tag = "OBRIGATORIO"
		Me.txtPlano1.Text = ""
		'
		'Label9
		'
		Me.Label9.BackColor = System.Drawing.Color.Transparent
		Me.Label9.Font = New System.Drawing.Font("Arial", 8.25!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
		Me.Label9.ForeColor = System.Drawing.SystemColors.ControlText
		Me.Label9.Location = New System.Drawing.Point(101, 24)
		Me.Label9.Name = "Label9"
		Me.Label9.Size = New System.Drawing.Size(88, 12)
		Me.Label9.TabIndex = 293
		Me.Label9.Text = "Plano de Contas"
		Me.Label9.TextAlign = System.Drawing.ContentAlignment.MiddleLeft
		'
		'txtPedido
		'
		Me.txtPedido.AutoCompletar = Controles.TextoNumerico.SimNao.Desabilitado
		Me.txtPedido.BackColor = System.Drawing.Color.White
		Me.txtPedido.CorDeFundo = Controles.TextoNumerico.TipoCorDeFundo.Branco_Habilitado
		Me.txtPedido.EnterTab = Controles.TextoNumerico.SimNao.Desabilitado
		Me.txtPedido.Foco = Controles.TextoNumerico.TipoGotFocus.Padrao
		Me.txtPedido.Font = New System.Drawing.Font("Microsoft Sans Serif", 8.25!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
		Me.txtPedido.ForeColor = System.Drawing.Color.Navy
		Me.txtPedido.Formatacao = Controles.TextoNumerico.TipoFormatacao.NumericoDeNavegacao
		Me.txtPedido.FormatacaoTexto = Controles.TextoNumerico.TipoFonteEscolhida.Padrao
		Me.txtPedido.Location = New System.Drawing.Point(320, 40)
		Me.txtPedido.MaxLength = 100
		Me.txtPedido.Name = "txtPedido"
		Me.txtPedido.ReadOnly = True
		Me.txtPedido.Size = New System.Drawing.Size(53, 20)
		Me.txtPedido.TabIndex = 3
		Me.txtPedido.TabStop = False
		Me.txtPedido.Tag = "OBRIGATORIO"
		Me.txtPedido.Text = ""
		'
		'Label7
		'
		Me.Label7.Font = New System.Drawing.Font("Arial", 8.25!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
		Me.Label7.ForeColor = System.Drawing.SystemColors.ControlText
		Me.Label7.Location = New System.Drawing.Point(16, 24)
		Me.Label7.Name = "Label7"
		Me.Label7.Size = New System.Drawing.Size(72, 12)
		Me.Label7.TabIndex = 291
		Me.Label7.Text = "Data Vcto"
		Me.Label7.TextAlign = System.Drawing.ContentAlignment.MiddleLeft
		'
		'txtDataVencimento
		'
		Me.txtDataVencimento.AutoCompletar = Controles.TextoNumerico.SimNao.Desabilitado
		Me.txtDataVencimento.BackColor = System.Drawing.Color.White
		Me.txtDataVencimento.CorDeFundo = Controles.TextoNumerico.TipoCorDeFundo.Branco_Habilitado
		Me.txtDataVencimento.EnterTab = Controles.TextoNumerico.SimNao.Habilitado
		Me.txtDataVencimento.Foco = Controles.TextoNumerico.TipoGotFocus.Padrao
		Me.txtDataVencimento.Font = New System.Drawing.Font("Microsoft Sans Serif", 8.25!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
		Me.txtDataVencimento.ForeColor = System.Drawing.Color.Navy
		Me.txtDataVencimento.Formatacao = Controles.TextoNumerico.TipoFormatacao.Data
		Me.txtDataVencimento.FormatacaoTexto = Controles.TextoNumerico.TipoFonteEscolhida.Padrao
		Me.txtDataVencimento.Location = New System.Drawing.Point(16, 40)
		Me.txtDataVencimento.MaxLength = 10
		Me.txtDataVencimento.Name = "txtDataVencimento"
		Me.txtDataVencimento.Size = New System.Drawing.Size(72, 20)
		Me.txtDataVencimento.TabIndex = 0
		Me.txtDataVencimento.Text = "10/10/2005"
		'
		'DtVencimentoVarios
		'
		Me.DtVencimentoVarios.EditValue = New Date(2006, 1, 4, 23, 59, 57, 968)
		Me.DtVencimentoVarios.Location = New System.Drawing.Point(16, 40)
		Me.DtVencimentoVarios.Name = "DtVencimentoVarios"
		Me.DtVencimentoVarios.Properties.Appearance.Font = New System.Drawing.Font("Microsoft Sans Serif", 8.25!)
		Me.DtVencimentoVarios.Properties.Appearance.ForeColor = System.Drawing.Color.Navy
		Me.DtVencimentoVarios.Properties.Appearance.Options.UseFont = True
		Me.DtVencimentoVarios.Properties.Appearance.Options.UseForeColor = True
		Me.DtVencimentoVarios.Properties.AppearanceDropDown.BackColor = System.Drawing.Color.WhiteSmoke
		Me.DtVencimentoVarios.Properties.AppearanceDropDown.BackColor2 = System.Drawing.Color.WhiteSmoke
		Me.DtVencimentoVarios.Properties.AppearanceDropDown.BorderColor = System.Drawing.Color.WhiteSmoke
		Me.DtVencimentoVarios.Properties.AppearanceDropDown.Font = New System.Drawing.Font("Arial", 8.25!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
		Me.DtVencimentoVarios.Properties.AppearanceDropDown.ForeColor = System.Drawing.Color.Navy
		Me.DtVencimentoVarios.Properties.AppearanceDropDown.GradientMode = System.Drawing.Drawing2D.LinearGradientMode.Vertical
		Me.DtVencimentoVarios.Properties.AppearanceDropDown.Options.UseBackColor = True
		Me.DtVencimentoVarios.Properties.AppearanceDropDown.Options.UseBorderColor = True
		Me.DtVencimentoVarios.Properties.AppearanceDropDown.Options.UseFont = True
		Me.DtVencimentoVarios.Properties.AppearanceDropDown.Options.UseForeColor = True
		Me.DtVencimentoVarios.Properties.AppearanceDropDownHeader.Font = New System.Drawing.Font("Arial", 8.25!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
		Me.DtVencimentoVarios.Properties.AppearanceDropDownHeader.ForeColor = System.Drawing.Color.Navy
		Me.DtVencimentoVarios.Properties.AppearanceDropDownHeader.GradientMode = System.Drawing.Drawing2D.LinearGradientMode.Vertical
		Me.DtVencimentoVarios.Properties.AppearanceDropDownHeader.Options.UseFont = True
		Me.DtVencimentoVarios.Properties.AppearanceDropDownHeader.Options.UseForeColor = True
		Me.DtVencimentoVarios.Properties.Buttons.AddRange(New DevExpress.XtraEditors.Controls.EditorButton() {New DevExpress.XtraEditors.Controls.EditorButton(DevExpress.XtraEditors.Controls.ButtonPredefines.Combo)})
		Me.DtVencimentoVarios.Properties.Columns.AddRange(New DevExpress.XtraEditors.Controls.LookUpColumnInfo() {New DevExpress.XtraEditors.Controls.LookUpColumnInfo("Data Vencimento", "Vcto", 60, DevExpress.Utils.FormatType.DateTime, "d", True, DevExpress.Utils.HorzAlignment.Default, DevExpress.Data.ColumnSortOrder.None), New DevExpress.XtraEditors.Controls.LookUpColumnInfo("Valor", "Valor", 70, DevExpress.Utils.FormatType.Numeric, "n2", True, DevExpress.Utils.HorzAlignment.Default, DevExpress.Data.ColumnSortOrder.None), New DevExpress.XtraEditors.Controls.LookUpColumnInfo("Documento", "Doc", 60), New DevExpress.XtraEditors.Controls.LookUpColumnInfo("Histórico", "Histórico", 100)})
		Me.DtVencimentoVarios.Properties.DisplayMember = "Data Vencimento"
		Me.DtVencimentoVarios.Properties.DropDownRows = 10
		Me.DtVencimentoVarios.Properties.LookAndFeel.Style = DevExpress.LookAndFeel.LookAndFeelStyle.Office2003
		Me.DtVencimentoVarios.Properties.Mask.MaskType = DevExpress.XtraEditors.Mask.MaskType.DateTime
		Me.DtVencimentoVarios.Properties.NullText = ""
		Me.DtVencimentoVarios.Properties.PopupWidth = 300
		Me.DtVencimentoVarios.Properties.ShowDropDown = DevExpress.XtraEditors.Controls.ShowDropDown.DoubleClick
		Me.DtVencimentoVarios.Properties.ValueMember = "SupplierID"
		Me.DtVencimentoVarios.Size = New System.Drawing.Size(72, 19)
		Me.DtVencimentoVarios.TabIndex = 298
		Me.DtVencimentoVarios.Visible = False
		'
		'GroupBox3
		'
		Me.GroupBox3.Controls.Add(Me.txtCNPJTransportadora)
		Me.GroupBox3.Controls.Add(Me.Label24)
		Me.GroupBox3.Controls.Add(Me.txtTransportadora)
		Me.GroupBox3.Controls.Add(Me.Label25)
		Me.GroupBox3.Controls.Add(Me.cbFreteporConta)
		Me.GroupBox3.Controls.Add(Me.txtPlacaVeiculo)
		Me.GroupBox3.Controls.Add(Me.Label27)
		Me.GroupBox3.Controls.Add(Me.txtEstadoTransportadora)
		Me.GroupBox3.Controls.Add(Me.Label26)
		Me.GroupBox3.Controls.Add(Me.Label23)
		Me.GroupBox3.ForeColor = System.Drawing.Color.RoyalBlue
		Me.GroupBox3.Location = New System.Drawing.Point(584, 166)
		Me.GroupBox3.Name = "GroupBox3"
		Me.GroupBox3.Size = New System.Drawing.Size(392, 118)
		Me.GroupBox3.TabIndex = 5
		Me.GroupBox3.TabStop = False
		Me.GroupBox3.Text = " Frete"
		'
		'txtCNPJTransportadora
		'
		Me.txtCNPJTransportadora.AutoCompletar = Controles.TextoNumerico.SimNao.Desabilitado
		Me.txtCNPJTransportadora.BackColor = System.Drawing.Color.White
		Me.txtCNPJTransportadora.CorDeFundo = Controles.TextoNumerico.TipoCorDeFundo.Branco_Habilitado
		Me.txtCNPJTransportadora.EnterTab = Controles.TextoNumerico.SimNao.Desabilitado
		Me.txtCNPJTransportadora.Foco = Controles.TextoNumerico.TipoGotFocus.Padrao
		Me.txtCNPJTransportadora.Font = New System.Drawing.Font("Microsoft Sans Serif", 8.25!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
		Me.txtCNPJTransportadora.ForeColor = System.Drawing.Color.Navy
		Me.txtCNPJTransportadora.Formatacao = Controles.TextoNumerico.TipoFormatacao.Padrao
		Me.txtCNPJTransportadora.FormatacaoTexto = Controles.TextoNumerico.TipoFonteEscolhida.Padrao
		Me.txtCNPJTransportadora.Location = New System.Drawing.Point(16, 88)
		Me.txtCNPJTransportadora.MaxLength = 50
		Me.txtCNPJTransportadora.Name = "txtCNPJTransportadora"
		Me.txtCNPJTransportadora.ReadOnly = True
		Me.txtCNPJTransportadora.Size = New System.Drawing.Size(112, 20)
		Me.txtCNPJTransportadora.TabIndex = 2
		Me.txtCNPJTransportadora.Tag = "OBRIGATORIO"
		Me.txtCNPJTransportadora.Text = ""
		'
		'Label24
		'
		Me.Label24.BackColor = System.Drawing.Color.Transparent
		Me.Label24.Font = New System.Drawing.Font("Arial", 8.25!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
		Me.Label24.ForeColor = System.Drawing.SystemColors.ControlText
		Me.Label24.Location = New System.Drawing.Point(16, 72)
		Me.Label24.Name = "Label24"
		Me.Label24.Size = New System.Drawing.Size(72, 12)
		Me.Label24.TabIndex = 292
		Me.Label24.Text = "CNPJ/CPF"
		Me.Label24.TextAlign = System.Drawing.ContentAlignment.MiddleLeft
		'
		'txtTransportadora
		'
		Me.txtTransportadora.AutoCompletar = Controles.TextoNumerico.SimNao.Desabilitado
		Me.txtTransportadora.BackColor = System.Drawing.Color.White
		Me.txtTransportadora.CorDeFundo = Controles.TextoNumerico.TipoCorDeFundo.Branco_Habilitado
		Me.txtTransportadora.EnterTab = Controles.TextoNumerico.SimNao.Desabilitado
		Me.txtTransportadora.Foco = Controles.TextoNumerico.TipoGotFocus.Padrao
		Me.txtTransportadora.Font = New System.Drawing.Font("Microsoft Sans Serif", 8.25!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
		Me.txtTransportadora.ForeColor = System.Drawing.Color.Navy
		Me.txtTransportadora.Formatacao = Controles.TextoNumerico.TipoFormatacao.Padrao
		Me.txtTransportadora.FormatacaoTexto = Controles.TextoNumerico.TipoFonteEscolhida.Padrao
		Me.txtTransportadora.Location = New System.Drawing.Point(152, 40)
		Me.txtTransportadora.MaxLength = 100
		Me.txtTransportadora.Name = "txtTransportadora"
		Me.txtTransportadora.Size = New System.Drawing.Size(224, 20)
		Me.txtTransportadora.TabIndex = 1
		Me.txtTransportadora.Tag = "OBRIGATORIO"
		Me.txtTransportadora.Text = ""
		'
		'Label25
		'
		Me.Label25.BackColor = System.Drawing.Color.Transparent
		Me.Label25.Font = New System.Drawing.Font("Arial", 8.25!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
		Me.Label25.ForeColor = System.Drawing.SystemColors.ControlText
		Me.Label25.Location = New System.Drawing.Point(16, 24)
		Me.Label25.Name = "Label25"
		Me.Label25.Size = New System.Drawing.Size(96, 12)
		Me.Label25.TabIndex = 287
		Me.Label25.Text = "Frete por conta"
		Me.Label25.TextAlign = System.Drawing.ContentAlignment.MiddleLeft
		'
		'cbFreteporConta
		'
		Me.cbFreteporConta.BackColor = System.Drawing.Color.White
		Me.cbFreteporConta.DropDownStyle = System.Windows.Forms.ComboBoxStyle.DropDownList
		Me.cbFreteporConta.Font = New System.Drawing.Font("Arial", 8.25!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
		Me.cbFreteporConta.ForeColor = System.Drawing.Color.Navy
		Me.cbFreteporConta.Items.AddRange(New Object() {"Emitente", "Destinatário"})
		Me.cbFreteporConta.Location = New System.Drawing.Point(16, 40)
		Me.cbFreteporConta.Name = "cbFreteporConta"
		Me.cbFreteporConta.Size = New System.Drawing.Size(112, 21)
		Me.cbFreteporConta.TabIndex = 0
		'
		'txtPlacaVeiculo
		'
		Me.txtPlacaVeiculo.AutoCompletar = Controles.TextoNumerico.SimNao.Desabilitado
		Me.txtPlacaVeiculo.BackColor = System.Drawing.Color.White
		Me.txtPlacaVeiculo.CorDeFundo = Controles.TextoNumerico.TipoCorDeFundo.Branco_Habilitado
		Me.txtPlacaVeiculo.EnterTab = Controles.TextoNumerico.SimNao.Desabilitado
		Me.txtPlacaVeiculo.Foco = Controles.TextoNumerico.TipoGotFocus.Padrao
		Me.txtPlacaVeiculo.Font = New System.Drawing.Font("Microsoft Sans Serif", 8.25!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
		Me.txtPlacaVeiculo.ForeColor = System.Drawing.Color.Navy
		Me.txtPlacaVeiculo.Formatacao = Controles.TextoNumerico.TipoFormatacao.Padrao
		Me.txtPlacaVeiculo.FormatacaoTexto = Controles.TextoNumerico.TipoFonteEscolhida.Padrao
		Me.txtPlacaVeiculo.Location = New System.Drawing.Point(216, 88)
		Me.txtPlacaVeiculo.MaxLength = 10
		Me.txtPlacaVeiculo.Name = "txtPlacaVeiculo"
		Me.txtPlacaVeiculo.Size = New System.Drawing.Size(72, 20)
		Me.txtPlacaVeiculo.TabIndex = 4
		Me.txtPlacaVeiculo.Tag = "OBRIGATORIO"
		Me.txtPlacaVeiculo.Text = ""
		'
		'Label27
		'
		Me.Label27.BackColor = System.Drawing.Color.Transparent
		Me.Label27.Font = New System.Drawing.Font("Arial", 8.25!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
		Me.Label27.ForeColor = System.Drawing.SystemColors.ControlText
		Me.Label27.Location = New System.Drawing.Point(216, 72)
		Me.Label27.Name = "Label27"
		Me.Label27.Size = New System.Drawing.Size(80, 12)
		Me.Label27.TabIndex = 296
		Me.Label27.Text = "Placa Veículo"
		Me.Label27.TextAlign = System.Drawing.ContentAlignment.MiddleLeft
		'
		'txtEstadoTransportadora
		'
		Me.txtEstadoTransportadora.AutoCompletar = Controles.TextoNumerico.SimNao.Desabilitado
		Me.txtEstadoTransportadora.BackColor = System.Drawing.Color.White
		Me.txtEstadoTransportadora.CorDeFundo = Controles.TextoNumerico.TipoCorDeFundo.Branco_Habilitado
		Me.txtEstadoTransportadora.EnterTab = Controles.TextoNumerico.SimNao.Desabilitado
		Me.txtEstadoTransportadora.Foco = Controles.TextoNumerico.TipoGotFocus.Padrao
		Me.txtEstadoTransportadora.Font = New System.Drawing.Font("Microsoft Sans Serif", 8.25!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
		Me.txtEstadoTransportadora.ForeColor = System.Drawing.Color.Navy
		Me.txtEstadoTransportadora.Formatacao = Controles.TextoNumerico.TipoFormatacao.Padrao
		Me.txtEstadoTransportadora.FormatacaoTexto = Controles.TextoNumerico.TipoFonteEscolhida.Padrao
		Me.txtEstadoTransportadora.Location = New System.Drawing.Point(152, 88)
		Me.txtEstadoTransportadora.MaxLength = 2
		Me.txtEstadoTransportadora.Name = "txtEstadoTransportadora"
		Me.txtEstadoTransportadora.ReadOnly = True
		Me.txtEstadoTransportadora.Size = New System.Drawing.Size(48, 20)
		Me.txtEstadoTransportadora.TabIndex = 3
		Me.txtEstadoTransportadora.Tag = "OBRIGATORIO"
		Me.txtEstadoTransportadora.Text = ""
		'
		'Label26
		'
		Me.Label26.BackColor = System.Drawing.Color.Transparent
		Me.Label26.Font = New System.Drawing.Font("Arial", 8.25!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
		Me.Label26.ForeColor = System.Drawing.SystemColors.ControlText
		Me.Label26.Location = New System.Drawing.Point(152, 72)
		Me.Label26.Name = "Label26"
		Me.Label26.Size = New System.Drawing.Size(72, 12)
		Me.Label26.TabIndex = 294
		Me.Label26.Text = "Estado"
		Me.Label26.TextAlign = System.Drawing.ContentAlignment.MiddleLeft
		'
		'Label23
		'
		Me.Label23.BackColor = System.Drawing.Color.Transparent
		Me.Label23.Font = New System.Drawing.Font("Arial", 8.25!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
		Me.Label23.ForeColor = System.Drawing.SystemColors.ControlText
		Me.Label23.Location = New System.Drawing.Point(152, 24)
		Me.Label23.Name = "Label23"
		Me.Label23.Size = New System.Drawing.Size(96, 12)
		Me.Label23.TabIndex = 290
		Me.Label23.Text = "Transportadora"
		Me.Label23.TextAlign = System.Drawing.ContentAlignment.MiddleLeft
		'
		'GroupBox2
		'
		Me.GroupBox2.Controls.Add(Me.txtDataEmissao)
		Me.GroupBox2.Controls.Add(Me.Label8)
		Me.GroupBox2.Controls.Add(Me.txtSerieNota)
		Me.GroupBox2.Controls.Add(Me.Label4)
		Me.GroupBox2.Controls.Add(Me.txtModeloNota)
		Me.GroupBox2.Controls.Add(Me.Label3)
		Me.GroupBox2.Controls.Add(Me.txtNumeroNotaFiscal)
		Me.GroupBox2.Controls.Add(Me.Label2)
		Me.GroupBox2.Controls.Add(Me.txtDataEntrada)
		Me.GroupBox2.Controls.Add(Me.lblDataNascimento)
		Me.GroupBox2.ForeColor = System.Drawing.Color.RoyalBlue
		Me.GroupBox2.Location = New System.Drawing.Point(8, 86)
		Me.GroupBox2.Name = "GroupBox2"
		Me.GroupBox2.Size = New System.Drawing.Size(568, 72)
		Me.GroupBox2.TabIndex = 2
		Me.GroupBox2.TabStop = False
		Me.GroupBox2.Text = " Dados Nota"
		'
		'txtDataEmissao
		'
		Me.txtDataEmissao.AutoCompletar = Controles.TextoNumerico.SimNao.Desabilitado
		Me.txtDataEmissao.BackColor = System.Drawing.Color.White
		Me.txtDataEmissao.CorDeFundo = Controles.TextoNumerico.TipoCorDeFundo.Branco_Habilitado
		Me.txtDataEmissao.EnterTab = Controles.TextoNumerico.SimNao.Desabilitado
		Me.txtDataEmissao.Foco = Controles.TextoNumerico.TipoGotFocus.Padrao
		Me.txtDataEmissao.Font = New System.Drawing.Font("Microsoft Sans Serif", 8.25!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
		Me.txtDataEmissao.ForeColor = System.Drawing.Color.Navy
		Me.txtDataEmissao.Formatacao = Controles.TextoNumerico.TipoFormatacao.Data
		Me.txtDataEmissao.FormatacaoTexto = Controles.TextoNumerico.TipoFonteEscolhida.Padrao
		Me.txtDataEmissao.Location = New System.Drawing.Point(472, 40)
		Me.txtDataEmissao.MaxLength = 10
		Me.txtDataEmissao.Name = "txtDataEmissao"
		Me.txtDataEmissao.Size = New System.Drawing.Size(80, 20)
		Me.txtDataEmissao.TabIndex = 4
		Me.txtDataEmissao.Text = "10/10/2005"
		'
		'Label8
		'
		Me.Label8.Font = New System.Drawing.Font("Arial", 8.25!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
		Me.Label8.ForeColor = System.Drawing.SystemColors.ControlText
		Me.Label8.Location = New System.Drawing.Point(472, 24)
		Me.Label8.Name = "Label8"
		Me.Label8.Size = New System.Drawing.Size(80, 12)
		Me.Label8.TabIndex = 293
		Me.Label8.Text = "Data Emissão"
		Me.Label8.TextAlign = System.Drawing.ContentAlignment.MiddleLeft
		'
		'txtSerieNota
		'
		Me.txtSerieNota.AutoCompletar = Controles.TextoNumerico.SimNao.Desabilitado
		Me.txtSerieNota.BackColor = System.Drawing.Color.White
		Me.txtSerieNota.CorDeFundo = Controles.TextoNumerico.TipoCorDeFundo.Branco_Habilitado
		Me.txtSerieNota.EnterTab = Controles.TextoNumerico.SimNao.Desabilitado
		Me.txtSerieNota.Foco = Controles.TextoNumerico.TipoGotFocus.Padrao
		Me.txtSerieNota.Font = New System.Drawing.Font("Microsoft Sans Serif", 8.25!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
		Me.txtSerieNota.ForeColor = System.Drawing.Color.Navy
		Me.txtSerieNota.Formatacao = Controles.TextoNumerico.TipoFormatacao.Padrao
		Me.txtSerieNota.FormatacaoTexto = Controles.TextoNumerico.TipoFonteEscolhida.Padrao
		Me.txtSerieNota.Location = New System.Drawing.Point(136, 40)
		Me.txtSerieNota.MaxLength = 3
		Me.txtSerieNota.Name = "txtSerieNota"
		Me.txtSerieNota.Size = New System.Drawing.Size(84, 20)
		Me.txtSerieNota.TabIndex = 1
		Me.txtSerieNota.Tag = "OBRIGATORIO"
		Me.txtSerieNota.Text = ""
		'
		'Label4
		'
		Me.Label4.BackColor = System.Drawing.Color.Transparent
		Me.Label4.Font = New System.Drawing.Font("Arial", 8.25!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
		Me.Label4.ForeColor = System.Drawing.SystemColors.ControlText
		Me.Label4.Location = New System.Drawing.Point(136, 24)
		Me.Label4.Name = "Label4"
		Me.Label4.Size = New System.Drawing.Size(32, 12)
		Me.Label4.TabIndex = 289
		Me.Label4.Text = "Série"
		Me.Label4.TextAlign = System.Drawing.ContentAlignment.MiddleLeft
		'
		'txtModeloNota
		'
		Me.txtModeloNota.AutoCompletar = Controles.TextoNumerico.SimNao.Desabilitado
		Me.txtModeloNota.BackColor = System.Drawing.Color.White
		Me.txtModeloNota.CorDeFundo = Controles.TextoNumerico.TipoCorDeFundo.Branco_Habilitado
		Me.txtModeloNota.EnterTab = Controles.TextoNumerico.SimNao.Desabilitado
		Me.txtModeloNota.Foco = Controles.TextoNumerico.TipoGotFocus.Padrao
		Me.txtModeloNota.Font = New System.Drawing.Font("Microsoft Sans Serif", 8.25!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
		Me.txtModeloNota.ForeColor = System.Drawing.Color.Navy
		Me.txtModeloNota.Formatacao = Controles.TextoNumerico.TipoFormatacao.NumericoDeNavegacao
		Me.txtModeloNota.FormatacaoTexto = Controles.TextoNumerico.TipoFonteEscolhida.Padrao
		Me.txtModeloNota.Location = New System.Drawing.Point(16, 40)
		Me.txtModeloNota.MaxLength = 2
		Me.txtModeloNota.Name = "txtModeloNota"
		Me.txtModeloNota.Size = New System.Drawing.Size(88, 20)
		Me.txtModeloNota.TabIndex = 0
		Me.txtModeloNota.Tag = "OBRIGATORIO"
		Me.txtModeloNota.Text = ""
		'
		'Label3
		'
		Me.Label3.BackColor = System.Drawing.Color.Transparent
		Me.Label3.Font = New System.Drawing.Font("Arial", 8.25!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
		Me.Label3.ForeColor = System.Drawing.SystemColors.ControlText
		Me.Label3.Location = New System.Drawing.Point(16, 24)
		Me.Label3.Name = "Label3"
		Me.Label3.Size = New System.Drawing.Size(80, 12)
		Me.Label3.TabIndex = 287
		Me.Label3.Text = "Modelo Nota"
		Me.Label3.TextAlign = System.Drawing.ContentAlignment.MiddleLeft
		'
		'txtNumeroNotaFiscal
		'
		Me.txtNumeroNotaFiscal.AutoCompletar = Controles.TextoNumerico.SimNao.Desabilitado
		Me.txtNumeroNotaFiscal.BackColor = System.Drawing.Color.White
		Me.txtNumeroNotaFiscal.CorDeFundo = Controles.TextoNumerico.TipoCorDeFundo.Branco_Habilitado
		Me.txtNumeroNotaFiscal.EnterTab = Controles.TextoNumerico.SimNao.Habilitado
		Me.txtNumeroNotaFiscal.Foco = Controles.TextoNumerico.TipoGotFocus.Padrao
		Me.txtNumeroNotaFiscal.Font = New System.Drawing.Font("Microsoft Sans Serif", 8.25!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
		Me.txtNumeroNotaFiscal.ForeColor = System.Drawing.Color.Navy
		Me.txtNumeroNotaFiscal.Formatacao = Controles.TextoNumerico.TipoFormatacao.NumericoDeNavegacao
		Me.txtNumeroNotaFiscal.FormatacaoTexto = Controles.TextoNumerico.TipoFonteEscolhida.Padrao
		Me.txtNumeroNotaFiscal.Location = New System.Drawing.Point(248, 40)
		Me.txtNumeroNotaFiscal.MaxLength = 10
		Me.txtNumeroNotaFiscal.Name = "txtNumeroNotaFiscal"
		Me.txtNumeroNotaFiscal.Size = New System.Drawing.Size(80, 20)
		Me.txtNumeroNotaFiscal.TabIndex = 2
		Me.txtNumeroNotaFiscal.Tag = "OBRIGATORIO"
		Me.txtNumeroNotaFiscal.Text = ""
		'
		'Label2
		'
		Me.Label2.BackColor = System.Drawing.Color.Transparent
		Me.Label2.Font = New System.Drawing.Font("Arial", 8.25!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
		Me.Label2.ForeColor = System.Drawing.SystemColors.ControlText
		Me.Label2.Location = New System.Drawing.Point(248, 24)
		Me.Label2.Name = "Label2"
		Me.Label2.Size = New System.Drawing.Size(80, 12)
		Me.Label2.TabIndex = 285
		Me.Label2.Text = "Nº Nota Fiscal"
		Me.Label2.TextAlign = System.Drawing.ContentAlignment.MiddleLeft
		'
		'txtDataEntrada
		'
		Me.txtDataEntrada.AutoCompletar = Controles.TextoNumerico.SimNao.Desabilitado
		Me.txtDataEntrada.BackColor = System.Drawing.Color.White
		Me.txtDataEntrada.CorDeFundo = Controles.TextoNumerico.TipoCorDeFundo.Branco_Habilitado
		Me.txtDataEntrada.EnterTab = Controles.TextoNumerico.SimNao.Desabilitado
		Me.txtDataEntrada.Foco = Controles.TextoNumerico.TipoGotFocus.Padrao
		Me.txtDataEntrada.Font = New System.Drawing.Font("Microsoft Sans Serif", 8.25!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
		Me.txtDataEntrada.ForeColor = System.Drawing.Color.Navy
		Me.txtDataEntrada.Formatacao = Controles.TextoNumerico.TipoFormatacao.Data_de_Navegacao
		Me.txtDataEntrada.FormatacaoTexto = Controles.TextoNumerico.TipoFonteEscolhida.Padrao
		Me.txtDataEntrada.Location = New System.Drawing.Point(360, 40)
		Me.txtDataEntrada.MaxLength = 10
		Me.txtDataEntrada.Name = "txtDataEntrada"
		Me.txtDataEntrada.Size = New System.Drawing.Size(84, 20)
		Me.txtDataEntrada.TabIndex = 3
		Me.txtDataEntrada.Text = "10/10/2005"
		'
		'lblDataNascimento
		'
		Me.lblDataNascimento.Font = New System.Drawing.Font("Arial", 8.25!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
		Me.lblDataNascimento.ForeColor = System.Drawing.SystemColors.ControlText
		Me.lblDataNascimento.Location = New System.Drawing.Point(360, 24)
		Me.lblDataNascimento.Name = "lblDataNascimento"
		Me.lblDataNascimento.Size = New System.Drawing.Size(80, 12)
		Me.lblDataNascimento.TabIndex = 281
		Me.lblDataNascimento.Text = "Data Entrada"
		Me.lblDataNascimento.TextAlign = System.Drawing.ContentAlignment.MiddleLeft
		'
		'PbMenuOperacoes
		'
		Me.PbMenuOperacoes.AppearanceStyle = Pelvatra.PowerTouch.PowerButtonEnum.asdAppearanceStyle.Office2003
		Me.PbMenuOperacoes.BackColor = System.Drawing.SystemColors.Control
		Me.PbMenuOperacoes.BorderColor = System.Drawing.Color.FromArgb(CType(CType(0, Byte), Integer), CType(CType(0, Byte), Integer), CType(CType(0, Byte), Integer))
		Me.PbMenuOperacoes.BorderStyle = Pelvatra.PowerTouch.PowerButtonEnum.asdBorderStyle.None
		Me.PbMenuOperacoes.DisabledFont = New System.Drawing.Font("Arial", 8.25!)
		Me.PbMenuOperacoes.DisabledForeColor = System.Drawing.Color.FromArgb(CType(CType(128, Byte), Integer), CType(CType(128, Byte), Integer), CType(CType(128, Byte), Integer))
		Me.PbMenuOperacoes.DisabledGradient = True
		Me.PbMenuOperacoes.DisabledGradientColor1 = System.Drawing.Color.FromArgb(CType(CType(203, Byte), Integer), CType(CType(225, Byte), Integer), CType(CType(252, Byte), Integer))
		Me.PbMenuOperacoes.DisabledGradientColor2 = System.Drawing.Color.FromArgb(CType(CType(125, Byte), Integer), CType(CType(165, Byte), Integer), CType(CType(224, Byte), Integer))
		Me.PbMenuOperacoes.DisabledImageAlign = System.Drawing.ContentAlignment.MiddleLeft
		Me.PbMenuOperacoes.DisabledImageTransparentColor = System.Drawing.Color.FromArgb(CType(CType(255, Byte), Integer), CType(CType(0, Byte), Integer), CType(CType(255, Byte), Integer))
		Me.PbMenuOperacoes.DownBorderColor = System.Drawing.Color.FromArgb(CType(CType(0, Byte), Integer), CType(CType(0, Byte), Integer), CType(CType(128, Byte), Integer))
		Me.PbMenuOperacoes.DownFont = New System.Drawing.Font("Arial", 8.25!)
		Me.PbMenuOperacoes.DownGradient = True
		Me.PbMenuOperacoes.DownGradientColor1 = System.Drawing.Color.FromArgb(CType(CType(203, Byte), Integer), CType(CType(225, Byte), Integer), CType(CType(252, Byte), Integer))
		Me.PbMenuOperacoes.DownGradientColor2 = System.Drawing.Color.FromArgb(CType(CType(125, Byte), Integer), CType(CType(165, Byte), Integer), CType(CType(224, Byte), Integer))
		Me.PbMenuOperacoes.DownGradientStyleVariant = Pelvatra.PowerTouch.PowerButtonEnum.asdGradientStyleVariant.Vertical_In
		Me.PbMenuOperacoes.FlatStyle = Pelvatra.PowerTouch.PowerButtonEnum.asdFlatStyle.WindowsXP
		Me.PbMenuOperacoes.Font = New System.Drawing.Font("Arial", 8.25!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
		Me.PbMenuOperacoes.ForeColor = System.Drawing.Color.Navy
		Me.PbMenuOperacoes.Gradient = True
		Me.PbMenuOperacoes.GradientColor1 = System.Drawing.Color.FromArgb(CType(CType(203, Byte), Integer), CType(CType(225, Byte), Integer), CType(CType(252, Byte), Integer))
		Me.PbMenuOperacoes.GradientColor2 = System.Drawing.Color.FromArgb(CType(CType(125, Byte), Integer), CType(CType(165, Byte), Integer), CType(CType(224, Byte), Integer))
		Me.PbMenuOperacoes.Image = CType(resources.GetObject("PbMenuOperacoes.Image"), System.Drawing.Image)
		Me.PbMenuOperacoes.ImageAlign = System.Drawing.ContentAlignment.MiddleLeft
		Me.PbMenuOperacoes.ImageEffectWhenMouseDown = Pelvatra.PowerTouch.PowerButtonEnum.asdImageEffect.Standard
		Me.PbMenuOperacoes.ImageEffectWhenMouseOver = Pelvatra.PowerTouch.PowerButtonEnum.asdImageEffect.Soft
		Me.PbMenuOperacoes.ImageMargins = "5;3;5;5"
		Me.PbMenuOperacoes.ImageTransparentColor = System.Drawing.Color.FromArgb(CType(CType(255, Byte), Integer), CType(CType(0, Byte), Integer), CType(CType(255, Byte), Integer))
		Me.PbMenuOperacoes.Location = New System.Drawing.Point(0, 0)
		Me.PbMenuOperacoes.Menu = True
		Me.PbMenuOperacoes.MenuButtonStyle = Pelvatra.PowerTouch.PowerButtonEnum.asdMenuButtonStyle.Normal
		Me.PbMenuOperacoes.MenuFont = New System.Drawing.Font("Arial", 8.25!)
		Me.PbMenuOperacoes.MenuForeColor = System.Drawing.Color.Navy
		Me.PbMenuOperacoes.MenuItems.AddRange(New Pelvatra.PowerTouch.PowerButtonMenuItem() {Me.PbMenuOperacoesIniciarPedido, Me.PbMenuOperacoesPedidosPendentes, Me.PbMenuOperacoesPedidosEntregues, Me.PbMenuOperacoesCancelar, Me.PbMenuOperacoesProdutos, Me.PbMenuOperacoesNFe})
		Me.PbMenuOperacoes.MenuSelectionForeColor = System.Drawing.Color.Black
		Me.PbMenuOperacoes.MenuSidebar = True
		Me.PbMenuOperacoes.MouseInBorderColor = System.Drawing.Color.FromArgb(CType(CType(0, Byte), Integer), CType(CType(0, Byte), Integer), CType(CType(128, Byte), Integer))
		Me.PbMenuOperacoes.MouseInBorderStyle = Pelvatra.PowerTouch.PowerButtonEnum.asdBorderStyle.None
		Me.PbMenuOperacoes.MouseInFont = New System.Drawing.Font("Arial", 8.25!, System.Drawing.FontStyle.Italic)
		Me.PbMenuOperacoes.MouseInGradient = True
		Me.PbMenuOperacoes.MouseInGradientColor1 = System.Drawing.Color.FromArgb(CType(CType(203, Byte), Integer), CType(CType(225, Byte), Integer), CType(CType(252, Byte), Integer))
		Me.PbMenuOperacoes.MouseInGradientColor2 = System.Drawing.Color.FromArgb(CType(CType(125, Byte), Integer), CType(CType(165, Byte), Integer), CType(CType(224, Byte), Integer))
		Me.PbMenuOperacoes.Name = "PbMenuOperacoes"
		Me.PbMenuOperacoes.ShowDefaultBorder = False
		Me.PbMenuOperacoes.Size = New System.Drawing.Size(112, 32)
		Me.PbMenuOperacoes.TabIndex = 448
		Me.PbMenuOperacoes.TabStop = False
		Me.PbMenuOperacoes.Text = "&Operações"
		Me.PbMenuOperacoes.TextMargins = "16;0;0;0"
		Me.PbMenuOperacoes.XPColorScheme = Pelvatra.PowerTouch.PowerButtonEnum.asdXPColorScheme.Silver
		'
		'PbMenuOperacoesIniciarPedido
		'
		Me.PbMenuOperacoesIniciarPedido.Index = 0
		Me.PbMenuOperacoesIniciarPedido.Shortcut = System.Windows.Forms.Shortcut.F3
		Me.PbMenuOperacoesIniciarPedido.Text = "Iniciar Pedido"
		'
		'PbMenuOperacoesPedidosPendentes
		'
		Me.PbMenuOperacoesPedidosPendentes.Index = 1
		Me.PbMenuOperacoesPedidosPendentes.Shortcut = System.Windows.Forms.Shortcut.F7
		Me.PbMenuOperacoesPedidosPendentes.Text = "Pedidos Pendentes"
		'
		'PbMenuOperacoesPedidosEntregues
		'
		Me.PbMenuOperacoesPedidosEntregues.Index = 2
		Me.PbMenuOperacoesPedidosEntregues.Shortcut = System.Windows.Forms.Shortcut.F9
		Me.PbMenuOperacoesPedidosEntregues.Text = "Pedidos Entregues"
		'
		'PbMenuOperacoesCancelar
		'
		Me.PbMenuOperacoesCancelar.Index = 3
		Me.PbMenuOperacoesCancelar.MenuItems.AddRange(New Pelvatra.PowerTouch.PowerButtonMenuItem() {Me.PbMenuCancelarLinha, Me.PbMenuCancelarPedido})
		Me.PbMenuOperacoesCancelar.Text = "Cancelar"
		'
		'PbMenuCancelarLinha
		'
		Me.PbMenuCancelarLinha.Index = 0
		Me.PbMenuCancelarLinha.Shortcut = System.Windows.Forms.Shortcut.F6
		Me.PbMenuCancelarLinha.Text = "Produto, Grupo ou Subgrupo Selecionado"
		'
		'PbMenuCancelarPedido
		'
		Me.PbMenuCancelarPedido.Index = 1
		Me.PbMenuCancelarPedido.Shortcut = System.Windows.Forms.Shortcut.F8
		Me.PbMenuCancelarPedido.Text = "Entrada de Mercadoria Atual"
		'
		'PbMenuOperacoesProdutos
		'
		Me.PbMenuOperacoesProdutos.Index = 4
		Me.PbMenuOperacoesProdutos.Shortcut = System.Windows.Forms.Shortcut.F4
		Me.PbMenuOperacoesProdutos.Text = "Adicionar Produtos"
		'
		'PbMenuOperacoesNFe
		'
		Me.PbMenuOperacoesNFe.Index = 5

	End Sub

#End Region

End Class
