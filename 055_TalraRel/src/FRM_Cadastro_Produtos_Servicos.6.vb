Imports System.Data.SqlClient
Imports Xceed.Chart
Imports Xceed.Chart.Utilities
Imports Util.FormatoDados
Imports Util.ConexaoBD
Imports DevExpress.XtraEditors.Repository
Imports Util.ConfiguracoesUsuario
Imports System.Drawing.Image
Imports TecladoTouch
Imports TorneVan
Imports Stimulsoft.Controls
Imports TalraRel.MisterNetECF.ECF
Imports Util.ACBrNFeUtil
Imports Util
Imports VB = Microsoft.VisualBasic
Imports ACBrNFeUtilNS
Imports CalendarioSelleRioNet
Imports Controles.SistemaControle
Imports Controles
Imports DevExpress.XtraGrid.Columns
Imports DevExpress.XtraBars
Imports TalraRel.Util.FuncoesVendas
Imports DevExpress.XtraGrid.Views.Base
Imports DevExpress.XtraEditors
Imports DevExpress.XtraGrid.Views.Grid
Imports DevExpress.XtraGrid
Imports Pelvatra.PowerTouch
Imports ClassesSelleRioNet
Imports WSCalculoSelleRioNet
Imports VintaSoft.Twain
Imports TalraRel.Util
Imports TalraRel.Util.Imagem
Imports Util.TAMimagem
Imports FiltroOLDSellerioNet
Imports System.Web
Imports RelacionamentoSelleRioNet
Imports Util.Email

Partial Public Class FRM_Cadastro_Produtos_Servicos
    Inherits DevExpress.XtraEditors.XtraForm

    <System.Diagnostics.DebuggerStepThrough()> _
    Private Sub InitializeComponentPart4()
        Dim resources As System.Resources.ResourceManager = New System.Resources.ResourceManager(GetType(FRM_Cadastro_Produtos_Servicos))
        Me.txtIPI.FormatacaoTexto = Controles.TextoNumerico.TipoFonteEscolhida.Normal
        Me.txtIPI.Location = New System.Drawing.Point(184, 64)
        Me.txtIPI.MaxLength = 10
        Me.txtIPI.Name = "txtIPI"
        Me.txtIPI.Size = New System.Drawing.Size(56, 20)
        Me.txtIPI.TabIndex = 3
        Me.txtIPI.Text = "2,50"
        'Label5
        Me.Label5.BackColor = System.Drawing.Color.Transparent
        Me.Label5.Font = New System.Drawing.Font("Arial", 8.25!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.Label5.ImageAlign = System.Drawing.ContentAlignment.MiddleLeft
        Me.Label5.Location = New System.Drawing.Point(136, 64)
        Me.Label5.Name = "Label5"
        Me.Label5.Size = New System.Drawing.Size(56, 16)
        Me.Label5.TabIndex = 34
        Me.Label5.Text = "Valor IPI"
        'txtCST
        Me.txtCST.AutoCompletar = Controles.TextoNumerico.SimNao.Nao
        Me.txtCST.BackColor = System.Drawing.Color.White
        Me.txtCST.CorDeFundo = Controles.TextoNumerico.TipoCorDeFundo.Branco_Leitura
        Me.txtCST.EnterTab = Controles.TextoNumerico.SimNao.Nao
        Me.txtCST.Foco = Controles.TextoNumerico.TipoGotFocus.Selecionado
        Me.txtCST.ForeColor = System.Drawing.Color.Navy
        Me.txtCST.Formatacao = Controles.TextoNumerico.TipoFormatacao.Numerico
        Me.txtCST.FormatacaoTexto = Controles.TextoNumerico.TipoFonteEscolhida.Normal
        Me.txtCST.Location = New System.Drawing.Point(72, 64)
        Me.txtCST.MaxLength = 10
        Me.txtCST.Name = "txtCST"
        Me.txtCST.ReadOnly = True
        Me.txtCST.Size = New System.Drawing.Size(56, 20)
        Me.txtCST.TabIndex = 2
        Me.txtCST.Text = "5102"
        'Label2
        Me.Label2.BackColor = System.Drawing.Color.Transparent
        Me.Label2.Font = New System.Drawing.Font("Arial", 8.25!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.Label2.ImageAlign = System.Drawing.ContentAlignment.MiddleLeft
        Me.Label2.Location = New System.Drawing.Point(32, 64)
        Me.Label2.Name = "Label2"
        Me.Label2.Size = New System.Drawing.Size(32, 16)
        Me.Label2.TabIndex = 30
        Me.Label2.Text = "CST"
        'txtPlano1
        Me.txtPlano1.AutoCompletar = Controles.TextoNumerico.SimNao.Nao
        Me.txtPlano1.BackColor = System.Drawing.Color.White
        Me.txtPlano1.CorDeFundo = Controles.TextoNumerico.TipoCorDeFundo.Branco_Leitura
        Me.txtPlano1.EnterTab = Controles.TextoNumerico.SimNao.Nao
        Me.txtPlano1.Foco = Controles.TextoNumerico.TipoGotFocus.Selecionado
        Me.txtPlano1.ForeColor = System.Drawing.Color.Navy
        Me.txtPlano1.Formatacao = Controles.TextoNumerico.TipoFormatacao.Nenhum
        Me.txtPlano1.FormatacaoTexto = Controles.TextoNumerico.TipoFonteEscolhida.Normal
        Me.txtPlano1.Location = New System.Drawing.Point(72, 128)
        Me.txtPlano1.MaxLength = 10
        Me.txtPlano1.Name = "txtPlano1"
        Me.txtPlano1.ReadOnly = True
        Me.txtPlano1.Size = New System.Drawing.Size(168, 20)
        Me.txtPlano1.TabIndex = 6
        Me.txtPlano1.Text = ""
        'Label22
        Me.Label22.BackColor = System.Drawing.Color.Transparent
        Me.Label22.Font = New System.Drawing.Font("Arial", 8.25!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.Label22.ImageAlign = System.Drawing.ContentAlignment.MiddleLeft
        Me.Label22.Location = New System.Drawing.Point(8, 128)
        Me.Label22.Name = "Label22"
        Me.Label22.Size = New System.Drawing.Size(56, 16)
        Me.Label22.TabIndex = 34
        Me.Label22.Text = "Plano 1"
        'txtPlano2
        Me.txtPlano2.AutoCompletar = Controles.TextoNumerico.SimNao.Nao
        Me.txtPlano2.BackColor = System.Drawing.Color.White
        Me.txtPlano2.CorDeFundo = Controles.TextoNumerico.TipoCorDeFundo.Branco_Leitura
        Me.txtPlano2.EnterTab = Controles.TextoNumerico.SimNao.Nao
        Me.txtPlano2.Foco = Controles.TextoNumerico.TipoGotFocus.Selecionado
        Me.txtPlano2.ForeColor = System.Drawing.Color.Navy
        Me.txtPlano2.Formatacao = Controles.TextoNumerico.TipoFormatacao.Nenhum
        Me.txtPlano2.FormatacaoTexto = Controles.TextoNumerico.TipoFonteEscolhida.Normal
        Me.txtPlano2.Location = New System.Drawing.Point(72, 160)
        Me.txtPlano2.MaxLength = 10
        Me.txtPlano2.Name = "txtPlano2"
        Me.txtPlano2.ReadOnly = True
        Me.txtPlano2.Size = New System.Drawing.Size(168, 20)
        Me.txtPlano2.TabIndex = 7
        Me.txtPlano2.Text = ""
        'Label24
        Me.Label24.BackColor = System.Drawing.Color.Transparent
        Me.Label24.Font = New System.Drawing.Font("Arial", 8.25!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.Label24.ImageAlign = System.Drawing.ContentAlignment.MiddleLeft
        Me.Label24.Location = New System.Drawing.Point(8, 160)
        Me.Label24.Name = "Label24"
        Me.Label24.Size = New System.Drawing.Size(56, 16)
        Me.Label24.TabIndex = 34
        Me.Label24.Text = "Plano 2"
        'OutlookPanelPocket
        Me.OutlookPanelPocket.Collapsed = False
        Me.OutlookPanelPocket.Controls.Add(Me.txtTextoPocket)
        Me.OutlookPanelPocket.Controls.Add(Me.Label12)
        Me.OutlookPanelPocket.Controls.Add(Me.PnPrdPocket)
        Me.OutlookPanelPocket.Controls.Add(Me.Label13)
        Me.OutlookPanelPocket.Dock = System.Windows.Forms.DockStyle.Top
        Me.OutlookPanelPocket.Location = New System.Drawing.Point(0, 198)
        Me.OutlookPanelPocket.Name = "OutlookPanelPocket"
        Me.OutlookPanelPocket.Size = New System.Drawing.Size(270, 22)
        Me.OutlookPanelPocket.TabIndex = 9
        Me.OutlookPanelPocket.Text = "Pocket"
        'txtTextoPocket
        Me.txtTextoPocket.AutoCompletar = Controles.TextoNumerico.SimNao.Nao
        Me.txtTextoPocket.BackColor = System.Drawing.Color.White
        Me.txtTextoPocket.CorDeFundo = Controles.TextoNumerico.TipoCorDeFundo.Branco_Leitura
        Me.txtTextoPocket.EnterTab = Controles.TextoNumerico.SimNao.Nao
        Me.txtTextoPocket.Foco = Controles.TextoNumerico.TipoGotFocus.Selecionado
        Me.txtTextoPocket.ForeColor = System.Drawing.Color.Navy
        Me.txtTextoPocket.Formatacao = Controles.TextoNumerico.TipoFormatacao.Nenhum
        Me.txtTextoPocket.FormatacaoTexto = Controles.TextoNumerico.TipoFonteEscolhida.Negrito
        Me.txtTextoPocket.Location = New System.Drawing.Point(88, 29)
        Me.txtTextoPocket.MaxLength = 21
        Me.txtTextoPocket.Name = "txtTextoPocket"
        Me.txtTextoPocket.Size = New System.Drawing.Size(152, 20)
        Me.txtTextoPocket.TabIndex = 0
        Me.txtTextoPocket.Text = "Marguerita Marguerita"
        'Label12
        Me.Label12.BackColor = System.Drawing.Color.WhiteSmoke
        Me.Label12.Font = New System.Drawing.Font("Arial", 8.25!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.Label12.ImageAlign = System.Drawing.ContentAlignment.MiddleLeft
        Me.Label12.Location = New System.Drawing.Point(8, 32)
        Me.Label12.Name = "Label12"
        Me.Label12.Size = New System.Drawing.Size(82, 16)
        Me.Label12.TabIndex = 18
        Me.Label12.Text = "Texto do Botao"
        'PnPrdPocket
        Me.PnPrdPocket.BackColor = System.Drawing.Color.Khaki
        Me.PnPrdPocket.BorderStyle = System.Windows.Forms.BorderStyle.FixedSingle
        Me.PnPrdPocket.Controls.Add(Me.lblQtdePocket)
        Me.PnPrdPocket.Controls.Add(Me.lblPrdPocket)
        Me.PnPrdPocket.Location = New System.Drawing.Point(88, 56)
        Me.PnPrdPocket.Name = "PnPrdPocket"
        Me.PnPrdPocket.Size = New System.Drawing.Size(73, 22)
        Me.PnPrdPocket.TabIndex = 1
        'lblQtdePocket
        Me.lblQtdePocket.Font = New System.Drawing.Font("Arial", 8.0!, System.Drawing.FontStyle.Bold)
        Me.lblQtdePocket.ForeColor = System.Drawing.Color.Maroon
        Me.lblQtdePocket.Location = New System.Drawing.Point(52, 0)
        Me.lblQtdePocket.Name = "lblQtdePocket"
        Me.lblQtdePocket.Size = New System.Drawing.Size(23, 13)
        Me.lblQtdePocket.TabIndex = 1
        Me.lblQtdePocket.Text = "x1"
        'lblPrdPocket
        Me.lblPrdPocket.Font = New System.Drawing.Font("Arial", 7.0!)
        Me.lblPrdPocket.ForeColor = System.Drawing.Color.Maroon
        Me.lblPrdPocket.Location = New System.Drawing.Point(1, -1)
        Me.lblPrdPocket.Name = "lblPrdPocket"
        Me.lblPrdPocket.Size = New System.Drawing.Size(51, 22)
        Me.lblPrdPocket.TabIndex = 2
        Me.lblPrdPocket.Text = "Marguerita Marguerita"
        'Label13
        Me.Label13.BackColor = System.Drawing.Color.WhiteSmoke
        Me.Label13.Font = New System.Drawing.Font("Arial", 8.25!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.Label13.ImageAlign = System.Drawing.ContentAlignment.MiddleLeft
        Me.Label13.Location = New System.Drawing.Point(8, 59)
        Me.Label13.Name = "Label13"
        Me.Label13.Size = New System.Drawing.Size(56, 16)
        Me.Label13.TabIndex = 19
        Me.Label13.Text = "Aparencia"
        Me.Label13.TextAlign = System.Drawing.ContentAlignment.MiddleLeft
        'OutlookPanelTouch
        Me.OutlookPanelTouch.BackColor = System.Drawing.Color.WhiteSmoke
        Me.OutlookPanelTouch.Collapsed = False
        Me.OutlookPanelTouch.Controls.Add(Me.txtQuantidadeMaximaAdicionais)
        Me.OutlookPanelTouch.Controls.Add(Me.chkNaoVenderAdicional)
        Me.OutlookPanelTouch.Controls.Add(Me.chkApenasUmAdicional)
        Me.OutlookPanelTouch.Controls.Add(Me.chkAdicionalApenasCascata)
        Me.OutlookPanelTouch.Controls.Add(Me.chkExibeAdicional)
        Me.OutlookPanelTouch.Controls.Add(Me.chkMaisVendido)
        Me.OutlookPanelTouch.Controls.Add(Me.txtOrdemMaisVendido)
        Me.OutlookPanelTouch.Controls.Add(Me.Label20)
        Me.OutlookPanelTouch.Controls.Add(Me.txtOrdemSubgrupo)
        Me.OutlookPanelTouch.Controls.Add(Me.ColorEdit3)
        Me.OutlookPanelTouch.Controls.Add(Me.ChkDescontoAutomatico)
        Me.OutlookPanelTouch.Controls.Add(Me.ChkComplemento)
        Me.OutlookPanelTouch.Controls.Add(Me.ColorEdit2)
        Me.OutlookPanelTouch.Controls.Add(Me.ColorEdit1)
        Me.OutlookPanelTouch.Controls.Add(Me.lblCorTouch2)
        Me.OutlookPanelTouch.Controls.Add(Me.Panel2)
        Me.OutlookPanelTouch.Controls.Add(Me.txtTextoBotao)
        Me.OutlookPanelTouch.Controls.Add(Me.lblTextoBotaoTouch)
        Me.OutlookPanelTouch.Controls.Add(Me.lblCorTouch1)
        Me.OutlookPanelTouch.Controls.Add(Me.Label1)
        Me.OutlookPanelTouch.Controls.Add(Me.Label23)
        Me.OutlookPanelTouch.Controls.Add(Me.lblQuantidadeMaximaAdicionais)
        Me.OutlookPanelTouch.Dock = System.Windows.Forms.DockStyle.Top
        Me.OutlookPanelTouch.Location = New System.Drawing.Point(0, 176)
        Me.OutlookPanelTouch.Name = "OutlookPanelTouch"
        Me.OutlookPanelTouch.Size = New System.Drawing.Size(270, 22)
        Me.OutlookPanelTouch.TabIndex = 8
        Me.OutlookPanelTouch.Text = "Touch Screen"
        'txtQuantidadeMaximaAdicionais
        Me.txtQuantidadeMaximaAdicionais.AutoCompletar = Controles.TextoNumerico.SimNao.Nao
        Me.txtQuantidadeMaximaAdicionais.BackColor = System.Drawing.Color.White
        Me.txtQuantidadeMaximaAdicionais.CorDeFundo = Controles.TextoNumerico.TipoCorDeFundo.Branco_Leitura
        Me.txtQuantidadeMaximaAdicionais.EnterTab = Controles.TextoNumerico.SimNao.Nao
        Me.txtQuantidadeMaximaAdicionais.Foco = Controles.TextoNumerico.TipoGotFocus.Selecionado
        Me.txtQuantidadeMaximaAdicionais.ForeColor = System.Drawing.Color.Navy
        Me.txtQuantidadeMaximaAdicionais.Formatacao = Controles.TextoNumerico.TipoFormatacao.Numerico
        Me.txtQuantidadeMaximaAdicionais.FormatacaoTexto = Controles.TextoNumerico.TipoFonteEscolhida.Normal
        Me.txtQuantidadeMaximaAdicionais.Location = New System.Drawing.Point(160, 286)
        Me.txtQuantidadeMaximaAdicionais.MaxLength = 4
        Me.txtQuantidadeMaximaAdicionais.Name = "txtQuantidadeMaximaAdicionais"
        Me.txtQuantidadeMaximaAdicionais.Size = New System.Drawing.Size(64, 20)
        Me.txtQuantidadeMaximaAdicionais.TabIndex = 9
        Me.txtQuantidadeMaximaAdicionais.Text = "3"
        'chkNaoVenderAdicional
        Me.chkNaoVenderAdicional.BackColor = System.Drawing.Color.Transparent
        Me.chkNaoVenderAdicional.ForeColor = System.Drawing.Color.Navy
        Me.chkNaoVenderAdicional.Image = Nothing
        Me.chkNaoVenderAdicional.Location = New System.Drawing.Point(8, 381)
        Me.chkNaoVenderAdicional.Name = "chkNaoVenderAdicional"
        Me.chkNaoVenderAdicional.Size = New System.Drawing.Size(144, 24)
        Me.chkNaoVenderAdicional.TabIndex = 13
        Me.chkNaoVenderAdicional.Text = "Não Vender Adicional"
        'chkApenasUmAdicional
        Me.chkApenasUmAdicional.BackColor = System.Drawing.Color.Transparent
        Me.chkApenasUmAdicional.ForeColor = System.Drawing.Color.Navy
        Me.chkApenasUmAdicional.Image = Nothing
        Me.chkApenasUmAdicional.Location = New System.Drawing.Point(8, 357)
        Me.chkApenasUmAdicional.Name = "chkApenasUmAdicional"
        Me.chkApenasUmAdicional.Size = New System.Drawing.Size(144, 24)
        Me.chkApenasUmAdicional.TabIndex = 12
        Me.chkApenasUmAdicional.Text = "Apenas Um Adicional"
        'chkAdicionalApenasCascata
        Me.chkAdicionalApenasCascata.BackColor = System.Drawing.Color.Transparent
        Me.chkAdicionalApenasCascata.ForeColor = System.Drawing.Color.Navy
        Me.chkAdicionalApenasCascata.Image = Nothing
        Me.chkAdicionalApenasCascata.Location = New System.Drawing.Point(8, 333)
        Me.chkAdicionalApenasCascata.Name = "chkAdicionalApenasCascata"
        Me.chkAdicionalApenasCascata.Size = New System.Drawing.Size(184, 24)
        Me.chkAdicionalApenasCascata.TabIndex = 11
        Me.chkAdicionalApenasCascata.Text = "Adicional Apenas em Cascata"
        'chkExibeAdicional
        Me.chkExibeAdicional.BackColor = System.Drawing.Color.Transparent
        Me.chkExibeAdicional.ForeColor = System.Drawing.Color.Navy
        Me.chkExibeAdicional.Image = Nothing
        Me.chkExibeAdicional.Location = New System.Drawing.Point(8, 309)
        Me.chkExibeAdicional.Name = "chkExibeAdicional"
        Me.chkExibeAdicional.Size = New System.Drawing.Size(152, 24)
        Me.chkExibeAdicional.TabIndex = 10
        Me.chkExibeAdicional.Text = "Exibe Adicional"
        'chkMaisVendido
        Me.chkMaisVendido.BackColor = System.Drawing.Color.Transparent
        Me.chkMaisVendido.ForeColor = System.Drawing.Color.Navy
        Me.chkMaisVendido.Image = Nothing
        Me.chkMaisVendido.Location = New System.Drawing.Point(112, 197)
        Me.chkMaisVendido.Name = "chkMaisVendido"
        Me.chkMaisVendido.TabIndex = 6
        Me.chkMaisVendido.Text = "Mais Vendidos"
        'txtOrdemMaisVendido
        Me.txtOrdemMaisVendido.AutoCompletar = Controles.TextoNumerico.SimNao.Nao
        Me.txtOrdemMaisVendido.BackColor = System.Drawing.Color.White
        Me.txtOrdemMaisVendido.CorDeFundo = Controles.TextoNumerico.TipoCorDeFundo.Branco_Leitura
        Me.txtOrdemMaisVendido.EnterTab = Controles.TextoNumerico.SimNao.Nao
        Me.txtOrdemMaisVendido.Foco = Controles.TextoNumerico.TipoGotFocus.Selecionado
        Me.txtOrdemMaisVendido.ForeColor = System.Drawing.Color.Navy
        Me.txtOrdemMaisVendido.Formatacao = Controles.TextoNumerico.TipoFormatacao.Numerico
        Me.txtOrdemMaisVendido.FormatacaoTexto = Controles.TextoNumerico.TipoFonteEscolhida.Normal
        Me.txtOrdemMaisVendido.Location = New System.Drawing.Point(160, 259)
        Me.txtOrdemMaisVendido.MaxLength = 4
        Me.txtOrdemMaisVendido.Name = "txtOrdemMaisVendido"
        Me.txtOrdemMaisVendido.ReadOnly = True
        Me.txtOrdemMaisVendido.Size = New System.Drawing.Size(64, 20)
        Me.txtOrdemMaisVendido.TabIndex = 8
        Me.txtOrdemMaisVendido.Text = "10"
        'Label20
        Me.Label20.BackColor = System.Drawing.Color.Transparent
        Me.Label20.Font = New System.Drawing.Font("Arial", 8.25!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.Label20.ImageAlign = System.Drawing.ContentAlignment.MiddleLeft
        Me.Label20.Location = New System.Drawing.Point(8, 234)
        Me.Label20.Name = "Label20"
        Me.Label20.Size = New System.Drawing.Size(136, 16)
        Me.Label20.TabIndex = 25
        Me.Label20.Text = "Ordenação no Subgrupo"
        'txtOrdemSubgrupo
        Me.txtOrdemSubgrupo.AutoCompletar = Controles.TextoNumerico.SimNao.Nao
        Me.txtOrdemSubgrupo.BackColor = System.Drawing.Color.White
        Me.txtOrdemSubgrupo.CorDeFundo = Controles.TextoNumerico.TipoCorDeFundo.Branco_Leitura
        Me.txtOrdemSubgrupo.EnterTab = Controles.TextoNumerico.SimNao.Nao
        Me.txtOrdemSubgrupo.Foco = Controles.TextoNumerico.TipoGotFocus.Selecionado
        Me.txtOrdemSubgrupo.ForeColor = System.Drawing.Color.Navy
        Me.txtOrdemSubgrupo.Formatacao = Controles.TextoNumerico.TipoFormatacao.Numerico
        Me.txtOrdemSubgrupo.FormatacaoTexto = Controles.TextoNumerico.TipoFonteEscolhida.Normal
        Me.txtOrdemSubgrupo.Location = New System.Drawing.Point(160, 232)
        Me.txtOrdemSubgrupo.MaxLength = 4
        Me.txtOrdemSubgrupo.Name = "txtOrdemSubgrupo"
        Me.txtOrdemSubgrupo.ReadOnly = True
        Me.txtOrdemSubgrupo.Size = New System.Drawing.Size(64, 20)
        Me.txtOrdemSubgrupo.TabIndex = 7
        Me.txtOrdemSubgrupo.Text = "10"
        'ColorEdit3
        Me.ColorEdit3.EditValue = System.Drawing.Color.Empty
        Me.ColorEdit3.EnterMoveNextControl = True
        Me.ColorEdit3.Location = New System.Drawing.Point(88, 112)
        Me.ColorEdit3.Name = "ColorEdit3"
        Me.ColorEdit3.Properties.Appearance.BackColor = System.Drawing.Color.White
        Me.ColorEdit3.Properties.Appearance.Options.UseBackColor = True
        Me.ColorEdit3.Properties.Buttons.AddRange(New DevExpress.XtraEditors.Controls.EditorButton() {New DevExpress.XtraEditors.Controls.EditorButton(DevExpress.XtraEditors.Controls.ButtonPredefines.Combo)})
        Me.ColorEdit3.Size = New System.Drawing.Size(152, 23)
        Me.ColorEdit3.TabIndex = 3
        'ChkDescontoAutomatico
        Me.ChkDescontoAutomatico.BackColor = System.Drawing.Color.Transparent
        Me.ChkDescontoAutomatico.ForeColor = System.Drawing.Color.Navy
        Me.ChkDescontoAutomatico.Image = Nothing
        Me.ChkDescontoAutomatico.Location = New System.Drawing.Point(112, 173)
        Me.ChkDescontoAutomatico.Name = "ChkDescontoAutomatico"
        Me.ChkDescontoAutomatico.Size = New System.Drawing.Size(128, 24)
        Me.ChkDescontoAutomatico.TabIndex = 5
        Me.ChkDescontoAutomatico.Text = "Desconto Automático"
        'ChkComplemento
        Me.ChkComplemento.BackColor = System.Drawing.Color.Transparent
        Me.ChkComplemento.ForeColor = System.Drawing.Color.Navy
        Me.ChkComplemento.Image = Nothing
        Me.ChkComplemento.Location = New System.Drawing.Point(112, 149)
        Me.ChkComplemento.Name = "ChkComplemento"
        Me.ChkComplemento.Size = New System.Drawing.Size(88, 24)
        Me.ChkComplemento.TabIndex = 4
        Me.ChkComplemento.Text = "Complemento"
        'ColorEdit2
        Me.ColorEdit2.EditValue = System.Drawing.Color.Empty
        Me.ColorEdit2.EnterMoveNextControl = True
        Me.ColorEdit2.Location = New System.Drawing.Point(88, 84)
        Me.ColorEdit2.Name = "ColorEdit2"
        Me.ColorEdit2.Properties.Appearance.BackColor = System.Drawing.Color.White
        Me.ColorEdit2.Properties.Appearance.Options.UseBackColor = True
        Me.ColorEdit2.Properties.Buttons.AddRange(New DevExpress.XtraEditors.Controls.EditorButton() {New DevExpress.XtraEditors.Controls.EditorButton(DevExpress.XtraEditors.Controls.ButtonPredefines.Combo)})
        Me.ColorEdit2.Size = New System.Drawing.Size(152, 23)
        Me.ColorEdit2.TabIndex = 2
        'ColorEdit1
        Me.ColorEdit1.EditValue = System.Drawing.Color.Empty
        Me.ColorEdit1.EnterMoveNextControl = True
        Me.ColorEdit1.Location = New System.Drawing.Point(88, 56)
        Me.ColorEdit1.Name = "ColorEdit1"
        Me.ColorEdit1.Properties.Appearance.BackColor = System.Drawing.Color.White
        Me.ColorEdit1.Properties.Appearance.Options.UseBackColor = True
        Me.ColorEdit1.Properties.Buttons.AddRange(New DevExpress.XtraEditors.Controls.EditorButton() {New DevExpress.XtraEditors.Controls.EditorButton(DevExpress.XtraEditors.Controls.ButtonPredefines.Combo)})
        Me.ColorEdit1.Size = New System.Drawing.Size(152, 23)
        Me.ColorEdit1.TabIndex = 1
        'lblCorTouch2
        Me.lblCorTouch2.BackColor = System.Drawing.Color.WhiteSmoke
        Me.lblCorTouch2.Font = New System.Drawing.Font("Arial", 8.25!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.lblCorTouch2.ImageAlign = System.Drawing.ContentAlignment.MiddleLeft
        Me.lblCorTouch2.Location = New System.Drawing.Point(6, 87)
        Me.lblCorTouch2.Name = "lblCorTouch2"
        Me.lblCorTouch2.Size = New System.Drawing.Size(82, 16)
        Me.lblCorTouch2.TabIndex = 21
        Me.lblCorTouch2.Text = "Cor do Botao 2"
        'Panel2
        Me.Panel2.BackColor = System.Drawing.Color.WhiteSmoke
        Me.Panel2.Controls.Add(Me.Label21)
        Me.Panel2.Controls.Add(Me.PButtonTouch)
        Me.Panel2.Location = New System.Drawing.Point(13, 144)
        Me.Panel2.Name = "Panel2"
        Me.Panel2.Size = New System.Drawing.Size(88, 80)
        Me.Panel2.TabIndex = 8
        'Label21
        Me.Label21.BackColor = System.Drawing.Color.WhiteSmoke
        Me.Label21.Font = New System.Drawing.Font("Arial", 8.25!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.Label21.ImageAlign = System.Drawing.ContentAlignment.MiddleLeft
        Me.Label21.Location = New System.Drawing.Point(-136, 8)
        Me.Label21.Name = "Label21"
        Me.Label21.Size = New System.Drawing.Size(136, 16)
        Me.Label21.TabIndex = 19
        Me.Label21.Text = "Foto"
        'PButtonTouch
        Me.PButtonTouch.AppearanceStyle = PowerTouch.PowerButtonEnum.asdAppearanceStyle.asdAppearanceStyleGradient
        Me.PButtonTouch.BackColor = System.Drawing.Color.WhiteSmoke
        Me.PButtonTouch.BorderColor = System.Drawing.Color.FromArgb(CType(CType(0, Byte), Integer), CType(CType(60, Byte), Integer), CType(CType(116, Byte), Integer))
        Me.PButtonTouch.BorderStyle = PowerTouch.PowerButtonEnum.asdBorderStyle.asdBorderStyleDefault
        Me.PButtonTouch.CornerRoundingLevel = "2;2;2;2"
        Me.PButtonTouch.CornerStyle = "2;2;2;2"
        Me.PButtonTouch.DisabledBorderColor = System.Drawing.Color.FromArgb(CType(CType(201, Byte), Integer), CType(CType(199, Byte), Integer), CType(CType(186, Byte), Integer))
        Me.PButtonTouch.DisabledFont = New System.Drawing.Font("Microsoft Sans Serif", 8.0!)
        Me.PButtonTouch.DisabledGradient = True
        Me.PButtonTouch.DownFont = New System.Drawing.Font("Microsoft Sans Serif", 8.0!)
        Me.PButtonTouch.DownGradient = True
        Me.PButtonTouch.DownGradientColor1 = System.Drawing.Color.FromArgb(CType(CType(247, Byte), Integer), CType(CType(218, Byte), Integer), CType(CType(124, Byte), Integer))
        Me.PButtonTouch.DownGradientColor2 = System.Drawing.Color.FromArgb(CType(CType(232, Byte), Integer), CType(CType(127, Byte), Integer), CType(CType(8, Byte), Integer))
        Me.PButtonTouch.DownGradientStyleVariant = PowerTouch.PowerButtonEnum.asdGradientStyleVariant.asdGradientStyleVariantVerticalReverse
        Me.PButtonTouch.Font = New System.Drawing.Font("Arial", 8.25!, System.Drawing.FontStyle.Bold, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.PButtonTouch.ForeColor = System.Drawing.SystemColors.ControlText
        Me.PButtonTouch.Gradient = True
        Me.PButtonTouch.GradientColor1 = System.Drawing.Color.FromArgb(CType(CType(203, Byte), Integer), CType(CType(225, Byte), Integer), CType(CType(252, Byte), Integer))
        Me.PButtonTouch.GradientColor2 = System.Drawing.Color.FromArgb(CType(CType(125, Byte), Integer), CType(CType(165, Byte), Integer), CType(CType(224, Byte), Integer))
        Me.PButtonTouch.Image = CType(resources.GetObject("PButtonTouch.Image"), System.Drawing.Image)
        Me.PButtonTouch.ImageAlign = System.Drawing.ContentAlignment.TopCenter
        Me.PButtonTouch.ImageMargins = "5;5;6;6"
        Me.PButtonTouch.Location = New System.Drawing.Point(4, 8)
        Me.PButtonTouch.MouseInFont = New System.Drawing.Font("Microsoft Sans Serif", 8.0!)
        Me.PButtonTouch.MouseInGradient = True
        Me.PButtonTouch.MouseInGradientColor1 = System.Drawing.Color.FromArgb(CType(CType(255, Byte), Integer), CType(CType(255, Byte), Integer), CType(CType(220, Byte), Integer))
        Me.PButtonTouch.MouseInGradientColor2 = System.Drawing.Color.FromArgb(CType(CType(247, Byte), Integer), CType(CType(192, Byte), Integer), CType(CType(91, Byte), Integer))
        Me.PButtonTouch.Name = "PButtonTouch"
        Me.PButtonTouch.Size = New System.Drawing.Size(80, 64)
        Me.PButtonTouch.TabIndex = 0
        Me.PButtonTouch.TabStop = False
        Me.PButtonTouch.Text = "[Nome Produto]"
        Me.PButtonTouch.TextAlign = System.Drawing.ContentAlignment.BottomCenter
        Me.PButtonTouch.TextMargins = "0;0;0;2"
        Me.PButtonTouch.TextWrap = True
        Me.PButtonTouch.XPColorScheme = PowerTouch.PowerButtonEnum.asdXPColorScheme.asdXPColorSchemeCustom
        'txtTextoBotao
        Me.txtTextoBotao.AutoCompletar = Controles.TextoNumerico.SimNao.Nao
        Me.txtTextoBotao.BackColor = System.Drawing.Color.White
        Me.txtTextoBotao.CorDeFundo = Controles.TextoNumerico.TipoCorDeFundo.Branco_Leitura
        Me.txtTextoBotao.EnterTab = Controles.TextoNumerico.SimNao.Nao
        Me.txtTextoBotao.Foco = Controles.TextoNumerico.TipoGotFocus.Selecionado
        Me.txtTextoBotao.ForeColor = System.Drawing.Color.Navy
        Me.txtTextoBotao.Formatacao = Controles.TextoNumerico.TipoFormatacao.Nenhum
        Me.txtTextoBotao.FormatacaoTexto = Controles.TextoNumerico.TipoFonteEscolhida.Normal
        Me.txtTextoBotao.Location = New System.Drawing.Point(88, 29)
        Me.txtTextoBotao.MaxLength = 50
        Me.txtTextoBotao.Name = "txtTextoBotao"
        Me.txtTextoBotao.Size = New System.Drawing.Size(152, 20)
        Me.txtTextoBotao.TabIndex = 0
        Me.txtTextoBotao.Text = "COCA COLA"
        'lblTextoBotaoTouch
        Me.lblTextoBotaoTouch.BackColor = System.Drawing.Color.WhiteSmoke
        Me.lblTextoBotaoTouch.Font = New System.Drawing.Font("Arial", 8.25!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.lblTextoBotaoTouch.ImageAlign = System.Drawing.ContentAlignment.MiddleLeft
        Me.lblTextoBotaoTouch.Location = New System.Drawing.Point(6, 31)
        Me.lblTextoBotaoTouch.Name = "lblTextoBotaoTouch"
        Me.lblTextoBotaoTouch.Size = New System.Drawing.Size(82, 16)
        Me.lblTextoBotaoTouch.TabIndex = 16
        Me.lblTextoBotaoTouch.Text = "Texto do Botão"
        'lblCorTouch1
        Me.lblCorTouch1.BackColor = System.Drawing.Color.WhiteSmoke
        Me.lblCorTouch1.Font = New System.Drawing.Font("Arial", 8.25!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.lblCorTouch1.ImageAlign = System.Drawing.ContentAlignment.MiddleLeft
        Me.lblCorTouch1.Location = New System.Drawing.Point(6, 58)
        Me.lblCorTouch1.Name = "lblCorTouch1"
        Me.lblCorTouch1.Size = New System.Drawing.Size(82, 16)
        Me.lblCorTouch1.TabIndex = 18
        Me.lblCorTouch1.Text = "Cor do Botao 1"
        'Label1
        Me.Label1.BackColor = System.Drawing.Color.WhiteSmoke
        Me.Label1.Font = New System.Drawing.Font("Arial", 8.25!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.Label1.ImageAlign = System.Drawing.ContentAlignment.MiddleLeft
        Me.Label1.Location = New System.Drawing.Point(6, 114)
        Me.Label1.Name = "Label1"
        Me.Label1.Size = New System.Drawing.Size(72, 16)
        Me.Label1.TabIndex = 23
        Me.Label1.Text = "Cor da Letra"
        'Label23
        Me.Label23.BackColor = System.Drawing.Color.Transparent
        Me.Label23.Font = New System.Drawing.Font("Arial", 8.25!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.Label23.ImageAlign = System.Drawing.ContentAlignment.MiddleLeft
        Me.Label23.Location = New System.Drawing.Point(8, 261)
        Me.Label23.Name = "Label23"
        Me.Label23.Size = New System.Drawing.Size(144, 16)
        Me.Label23.TabIndex = 29
        Me.Label23.Text = "Ordenação Mais Vendidos"
        'lblQuantidadeMaximaAdicionais
        Me.lblQuantidadeMaximaAdicionais.BackColor = System.Drawing.Color.Transparent
        Me.lblQuantidadeMaximaAdicionais.Font = New System.Drawing.Font("Arial", 8.25!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.lblQuantidadeMaximaAdicionais.ImageAlign = System.Drawing.ContentAlignment.MiddleLeft
        Me.lblQuantidadeMaximaAdicionais.Location = New System.Drawing.Point(8, 288)
        Me.lblQuantidadeMaximaAdicionais.Name = "lblQuantidadeMaximaAdicionais"
        Me.lblQuantidadeMaximaAdicionais.Size = New System.Drawing.Size(160, 16)
        Me.lblQuantidadeMaximaAdicionais.TabIndex = 31
        Me.lblQuantidadeMaximaAdicionais.Text = "Qtde Máxima de Adicionais"
        'OutlookPanelEstoqueAux
        Me.OutlookPanelEstoqueAux.Collapsed = False
        Me.OutlookPanelEstoqueAux.Controls.Add(Me.txtEstoqueTotal)
        Me.OutlookPanelEstoqueAux.Controls.Add(Me.Label9)
        Me.OutlookPanelEstoqueAux.Controls.Add(Me.GradeEstoqueAux)
        Me.OutlookPanelEstoqueAux.Dock = System.Windows.Forms.DockStyle.Top
        Me.OutlookPanelEstoqueAux.Location = New System.Drawing.Point(0, 154)
        Me.OutlookPanelEstoqueAux.Name = "OutlookPanelEstoqueAux"
        Me.OutlookPanelEstoqueAux.Size = New System.Drawing.Size(270, 22)
        Me.OutlookPanelEstoqueAux.TabIndex = 7
        Me.OutlookPanelEstoqueAux.Text = "Estoque Auxiliar"
        'txtEstoqueTotal
        Me.txtEstoqueTotal.AutoCompletar = Controles.TextoNumerico.SimNao.Nao
        Me.txtEstoqueTotal.BackColor = System.Drawing.Color.White
        Me.txtEstoqueTotal.CorDeFundo = Controles.TextoNumerico.TipoCorDeFundo.Branco_Leitura
        Me.txtEstoqueTotal.EnterTab = Controles.TextoNumerico.SimNao.Nao
        Me.txtEstoqueTotal.Foco = Controles.TextoNumerico.TipoGotFocus.Selecionado
        Me.txtEstoqueTotal.Font = New System.Drawing.Font("Microsoft Sans Serif", 8.25!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.txtEstoqueTotal.ForeColor = System.Drawing.Color.Navy
        Me.txtEstoqueTotal.Formatacao = Controles.TextoNumerico.TipoFormatacao.Quantidade
        Me.txtEstoqueTotal.FormatacaoTexto = Controles.TextoNumerico.TipoFonteEscolhida.Normal
        Me.txtEstoqueTotal.Location = New System.Drawing.Point(168, 179)
        Me.txtEstoqueTotal.MaxLength = 10
        Me.txtEstoqueTotal.Name = "txtEstoqueTotal"
        Me.txtEstoqueTotal.ReadOnly = True
        Me.txtEstoqueTotal.Size = New System.Drawing.Size(88, 20)
        Me.txtEstoqueTotal.TabIndex = 209
        Me.txtEstoqueTotal.Text = "2.000,00"
        Me.txtEstoqueTotal.TextAlign = System.Windows.Forms.HorizontalAlignment.Right
        'Label9
        Me.Label9.Font = New System.Drawing.Font("Arial", 8.25!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.Label9.ForeColor = System.Drawing.SystemColors.ControlText
        Me.Label9.Location = New System.Drawing.Point(72, 183)
        Me.Label9.Name = "Label9"
        Me.Label9.Size = New System.Drawing.Size(93, 12)
        Me.Label9.TabIndex = 210
        Me.Label9.Text = "Total em Estoque"
        Me.Label9.TextAlign = System.Drawing.ContentAlignment.MiddleRight
        'GradeEstoqueAux
        Me.GradeEstoqueAux.Anchor = CType(((System.Windows.Forms.AnchorStyles.Top Or System.Windows.Forms.AnchorStyles.Left) _
            Or System.Windows.Forms.AnchorStyles.Right), System.Windows.Forms.AnchorStyles)
        Me.GradeEstoqueAux.EmbeddedNavigator.Name = ""
        Me.GradeEstoqueAux.Location = New System.Drawing.Point(8, 32)
        Me.GradeEstoqueAux.LookAndFeel.Style = DevExpress.LookAndFeel.LookAndFeelStyle.UltraFlat
        Me.GradeEstoqueAux.MainView = Me.GridView4
        Me.GradeEstoqueAux.Name = "GradeEstoqueAux"
        Me.GradeEstoqueAux.RepositoryItems.AddRange(New DevExpress.XtraEditors.Repository.RepositoryItem() {Me.RepositoryItemImageComboBox2})
        Me.GradeEstoqueAux.Size = New System.Drawing.Size(249, 136)
        Me.GradeEstoqueAux.TabIndex = 1
        Me.GradeEstoqueAux.ViewCollection.AddRange(New DevExpress.XtraGrid.Views.Base.BaseView() {Me.GridView4, Me.GridView5})
        'GridView4
        Me.GridView4.Appearance.ColumnFilterButton.BackColor = System.Drawing.Color.FromArgb(CType(CType(221, Byte), Integer), CType(CType(236, Byte), Integer), CType(CType(254, Byte), Integer))
        Me.GridView4.Appearance.ColumnFilterButton.BackColor2 = System.Drawing.Color.FromArgb(CType(CType(132, Byte), Integer), CType(CType(171, Byte), Integer), CType(CType(228, Byte), Integer))
        Me.GridView4.Appearance.ColumnFilterButton.BorderColor = System.Drawing.Color.FromArgb(CType(CType(221, Byte), Integer), CType(CType(236, Byte), Integer), CType(CType(254, Byte), Integer))
        Me.GridView4.Appearance.ColumnFilterButton.ForeColor = System.Drawing.Color.Black
        Me.GridView4.Appearance.ColumnFilterButton.GradientMode = System.Drawing.Drawing2D.LinearGradientMode.Vertical
        Me.GridView4.Appearance.ColumnFilterButton.Options.UseBackColor = True
        Me.GridView4.Appearance.ColumnFilterButton.Options.UseBorderColor = True
        Me.GridView4.Appearance.ColumnFilterButton.Options.UseForeColor = True
        Me.GridView4.Appearance.ColumnFilterButtonActive.BackColor = System.Drawing.Color.FromArgb(CType(CType(247, Byte), Integer), CType(CType(251, Byte), Integer), CType(CType(255, Byte), Integer))
        Me.GridView4.Appearance.ColumnFilterButtonActive.BackColor2 = System.Drawing.Color.FromArgb(CType(CType(154, Byte), Integer), CType(CType(190, Byte), Integer), CType(CType(243, Byte), Integer))
        Me.GridView4.Appearance.ColumnFilterButtonActive.BorderColor = System.Drawing.Color.FromArgb(CType(CType(247, Byte), Integer), CType(CType(251, Byte), Integer), CType(CType(255, Byte), Integer))
        Me.GridView4.Appearance.ColumnFilterButtonActive.ForeColor = System.Drawing.Color.Black
        Me.GridView4.Appearance.ColumnFilterButtonActive.GradientMode = System.Drawing.Drawing2D.LinearGradientMode.Vertical
        Me.GridView4.Appearance.ColumnFilterButtonActive.Options.UseBackColor = True
        Me.GridView4.Appearance.ColumnFilterButtonActive.Options.UseBorderColor = True
        Me.GridView4.Appearance.ColumnFilterButtonActive.Options.UseForeColor = True
        Me.GridView4.Appearance.Empty.BackColor = System.Drawing.Color.White
        Me.GridView4.Appearance.Empty.Options.UseBackColor = True
        Me.GridView4.Appearance.EvenRow.BackColor = System.Drawing.Color.White
        Me.GridView4.Appearance.EvenRow.Font = New System.Drawing.Font("Arial", 8.25!)
        Me.GridView4.Appearance.EvenRow.ForeColor = System.Drawing.Color.Navy
        Me.GridView4.Appearance.EvenRow.Options.UseBackColor = True
        Me.GridView4.Appearance.EvenRow.Options.UseFont = True
        Me.GridView4.Appearance.EvenRow.Options.UseForeColor = True
        Me.GridView4.Appearance.FilterCloseButton.BackColor = System.Drawing.Color.FromArgb(CType(CType(221, Byte), Integer), CType(CType(236, Byte), Integer), CType(CType(254, Byte), Integer))
        Me.GridView4.Appearance.FilterCloseButton.BackColor2 = System.Drawing.Color.FromArgb(CType(CType(132, Byte), Integer), CType(CType(171, Byte), Integer), CType(CType(228, Byte), Integer))
        Me.GridView4.Appearance.FilterCloseButton.BorderColor = System.Drawing.Color.FromArgb(CType(CType(221, Byte), Integer), CType(CType(236, Byte), Integer), CType(CType(254, Byte), Integer))
        Me.GridView4.Appearance.FilterCloseButton.ForeColor = System.Drawing.Color.Black
        Me.GridView4.Appearance.FilterCloseButton.GradientMode = System.Drawing.Drawing2D.LinearGradientMode.Vertical
        Me.GridView4.Appearance.FilterCloseButton.Options.UseBackColor = True
        Me.GridView4.Appearance.FilterCloseButton.Options.UseBorderColor = True
        Me.GridView4.Appearance.FilterCloseButton.Options.UseForeColor = True
        Me.GridView4.Appearance.FilterPanel.BackColor = System.Drawing.Color.FromArgb(CType(CType(62, Byte), Integer), CType(CType(109, Byte), Integer), CType(CType(185, Byte), Integer))
        Me.GridView4.Appearance.FilterPanel.ForeColor = System.Drawing.Color.White
        Me.GridView4.Appearance.FilterPanel.Options.UseBackColor = True
        Me.GridView4.Appearance.FilterPanel.Options.UseForeColor = True
        Me.GridView4.Appearance.FixedLine.BackColor = System.Drawing.Color.FromArgb(CType(CType(59, Byte), Integer), CType(CType(97, Byte), Integer), CType(CType(156, Byte), Integer))
        Me.GridView4.Appearance.FixedLine.Options.UseBackColor = True
        Me.GridView4.Appearance.FocusedCell.BackColor = System.Drawing.Color.FromArgb(CType(CType(49, Byte), Integer), CType(CType(106, Byte), Integer), CType(CType(197, Byte), Integer))
        Me.GridView4.Appearance.FocusedCell.ForeColor = System.Drawing.Color.White
        Me.GridView4.Appearance.FocusedCell.Options.UseBackColor = True
        Me.GridView4.Appearance.FocusedCell.Options.UseForeColor = True
        Me.GridView4.Appearance.FocusedRow.BackColor = System.Drawing.Color.FromArgb(CType(CType(49, Byte), Integer), CType(CType(106, Byte), Integer), CType(CType(197, Byte), Integer))
        Me.GridView4.Appearance.FocusedRow.ForeColor = System.Drawing.Color.White
        Me.GridView4.Appearance.FocusedRow.Options.UseBackColor = True
        Me.GridView4.Appearance.FocusedRow.Options.UseForeColor = True
        Me.GridView4.Appearance.FooterPanel.BackColor = System.Drawing.Color.FromArgb(CType(CType(221, Byte), Integer), CType(CType(236, Byte), Integer), CType(CType(254, Byte), Integer))
        Me.GridView4.Appearance.FooterPanel.BackColor2 = System.Drawing.Color.FromArgb(CType(CType(132, Byte), Integer), CType(CType(171, Byte), Integer), CType(CType(228, Byte), Integer))
        Me.GridView4.Appearance.FooterPanel.BorderColor = System.Drawing.Color.FromArgb(CType(CType(221, Byte), Integer), CType(CType(236, Byte), Integer), CType(CType(254, Byte), Integer))
        Me.GridView4.Appearance.FooterPanel.ForeColor = System.Drawing.Color.Black
        Me.GridView4.Appearance.FooterPanel.GradientMode = System.Drawing.Drawing2D.LinearGradientMode.Vertical
        Me.GridView4.Appearance.FooterPanel.Options.UseBackColor = True
        Me.GridView4.Appearance.FooterPanel.Options.UseBorderColor = True
        Me.GridView4.Appearance.FooterPanel.Options.UseForeColor = True
        Me.GridView4.Appearance.GroupButton.BackColor = System.Drawing.Color.FromArgb(CType(CType(193, Byte), Integer), CType(CType(216, Byte), Integer), CType(CType(247, Byte), Integer))
        Me.GridView4.Appearance.GroupButton.BorderColor = System.Drawing.Color.FromArgb(CType(CType(193, Byte), Integer), CType(CType(216, Byte), Integer), CType(CType(247, Byte), Integer))
        Me.GridView4.Appearance.GroupButton.ForeColor = System.Drawing.Color.Black
        Me.GridView4.Appearance.GroupButton.Options.UseBackColor = True
        Me.GridView4.Appearance.GroupButton.Options.UseBorderColor = True
        Me.GridView4.Appearance.GroupButton.Options.UseForeColor = True
        Me.GridView4.Appearance.GroupFooter.BackColor = System.Drawing.Color.FromArgb(CType(CType(193, Byte), Integer), CType(CType(216, Byte), Integer), CType(CType(247, Byte), Integer))
        Me.GridView4.Appearance.GroupFooter.BorderColor = System.Drawing.Color.FromArgb(CType(CType(193, Byte), Integer), CType(CType(216, Byte), Integer), CType(CType(247, Byte), Integer))
        Me.GridView4.Appearance.GroupFooter.ForeColor = System.Drawing.Color.Black
        Me.GridView4.Appearance.GroupFooter.Options.UseBackColor = True
        Me.GridView4.Appearance.GroupFooter.Options.UseBorderColor = True
        Me.GridView4.Appearance.GroupFooter.Options.UseForeColor = True
        Me.GridView4.Appearance.GroupPanel.BackColor = System.Drawing.Color.FromArgb(CType(CType(62, Byte), Integer), CType(CType(109, Byte), Integer), CType(CType(185, Byte), Integer))
        Me.GridView4.Appearance.GroupPanel.ForeColor = System.Drawing.Color.FromArgb(CType(CType(221, Byte), Integer), CType(CType(236, Byte), Integer), CType(CType(254, Byte), Integer))
        Me.GridView4.Appearance.GroupPanel.Options.UseBackColor = True
        Me.GridView4.Appearance.GroupPanel.Options.UseForeColor = True
        Me.GridView4.Appearance.GroupRow.BackColor = System.Drawing.Color.FromArgb(CType(CType(193, Byte), Integer), CType(CType(216, Byte), Integer), CType(CType(247, Byte), Integer))
        Me.GridView4.Appearance.GroupRow.BorderColor = System.Drawing.Color.FromArgb(CType(CType(193, Byte), Integer), CType(CType(216, Byte), Integer), CType(CType(247, Byte), Integer))
        Me.GridView4.Appearance.GroupRow.Font = New System.Drawing.Font("Arial", 8.25!, System.Drawing.FontStyle.Bold)
        Me.GridView4.Appearance.GroupRow.ForeColor = System.Drawing.Color.Navy
        Me.GridView4.Appearance.GroupRow.Options.UseBackColor = True
        Me.GridView4.Appearance.GroupRow.Options.UseBorderColor = True
        Me.GridView4.Appearance.GroupRow.Options.UseFont = True
        Me.GridView4.Appearance.GroupRow.Options.UseForeColor = True
        Me.GridView4.Appearance.HeaderPanel.BackColor = System.Drawing.Color.FromArgb(CType(CType(221, Byte), Integer), CType(CType(236, Byte), Integer), CType(CType(254, Byte), Integer))
        Me.GridView4.Appearance.HeaderPanel.BackColor2 = System.Drawing.Color.FromArgb(CType(CType(132, Byte), Integer), CType(CType(171, Byte), Integer), CType(CType(228, Byte), Integer))
        Me.GridView4.Appearance.HeaderPanel.BorderColor = System.Drawing.Color.FromArgb(CType(CType(221, Byte), Integer), CType(CType(236, Byte), Integer), CType(CType(254, Byte), Integer))
        Me.GridView4.Appearance.HeaderPanel.Font = New System.Drawing.Font("Arial", 8.25!)
        Me.GridView4.Appearance.HeaderPanel.ForeColor = System.Drawing.Color.Navy
        Me.GridView4.Appearance.HeaderPanel.GradientMode = System.Drawing.Drawing2D.LinearGradientMode.Vertical
        Me.GridView4.Appearance.HeaderPanel.Options.UseBackColor = True
        Me.GridView4.Appearance.HeaderPanel.Options.UseBorderColor = True
        Me.GridView4.Appearance.HeaderPanel.Options.UseFont = True
        Me.GridView4.Appearance.HeaderPanel.Options.UseForeColor = True
        Me.GridView4.Appearance.HideSelectionRow.BackColor = System.Drawing.Color.FromArgb(CType(CType(106, Byte), Integer), CType(CType(153, Byte), Integer), CType(CType(228, Byte), Integer))
        Me.GridView4.Appearance.HideSelectionRow.ForeColor = System.Drawing.Color.FromArgb(CType(CType(208, Byte), Integer), CType(CType(224, Byte), Integer), CType(CType(251, Byte), Integer))
        Me.GridView4.Appearance.HideSelectionRow.Options.UseBackColor = True
        Me.GridView4.Appearance.HideSelectionRow.Options.UseForeColor = True
        Me.GridView4.Appearance.HorzLine.BackColor = System.Drawing.Color.FromArgb(CType(CType(99, Byte), Integer), CType(CType(127, Byte), Integer), CType(CType(196, Byte), Integer))
    End Sub

End Class
