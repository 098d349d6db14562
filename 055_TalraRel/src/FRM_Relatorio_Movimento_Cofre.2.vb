#Region "Option & Imports"


Option Explicit On
Option Strict On

Imports Cash = ClassesMisterChefNet.Cash


Imports System.Web.Mail
Imports Microsoft.Win32
Imports System.IO.File
Imports System.Math
Imports Stimulsoft.Report
Imports System.Runtime.InteropServices

Imports System.Data.SqlClient
Imports System.Web
Imports ClassesMisterChefNet.Script

Imports System.Drawing.Printing

Imports System.Drawing
Imports System.Windows.Forms
Imports Controles

#End Region

Partial Public Class FRM_Relatorio_Movimento_Cofre
    Inherits DevExpress.XtraEditors.XtraForm

#Region "Visual Studio - My PC"

    <System.Diagnostics.DebuggerStepThrough()> _
    Private Sub InitializeComponentPart2()

        Dim resources As System.Resources.ResourceManager = New System.Resources.ResourceManager(GetType(FRM_Relatorio_Movimento_Cofre))
        '
        'PictureBox18
        '
        Me.PictureBox18.Name = "PictureBox18"
        Me.PictureBox18.Size = New System.Drawing.Size(326, 2)
        Me.PictureBox18.SizeMode = System.Windows.Forms.PictureBoxSizeMode.StretchImage
        Me.PictureBox18.TabIndex = 208
        Me.PictureBox18.TabStop = False
        '
        'txtCampo1_17
        '
        Me.txtCampo1_17.AutoCompletar = Controles.TextoNumerico.SimNao.Nao
        Me.txtCampo1_17.BackColor = System.Drawing.Color.White
        Me.txtCampo1_17.CorDeFundo = Controles.TextoNumerico.TipoCorDeFundo.AzulEsquerda
        Me.txtCampo1_17.EnterTab = Controles.TextoNumerico.SimNao.Nao
        Me.txtCampo1_17.Foco = Controles.TextoNumerico.TipoGotFocus.SelecionarTexto
        Me.txtCampo1_17.Font = New System.Drawing.Font("Microsoft Sans Serif", 8.25!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.txtCampo1_17.ForeColor = System.Drawing.Color.Navy
        Me.txtCampo1_17.Formatacao = Controles.TextoNumerico.TipoFormatacao.ValorDinheiroSemR
        Me.txtCampo1_17.FormatacaoTexto = Controles.TextoNumerico.TipoFonteEscolhida.Nenhuma
        Me.txtCampo1_17.Location = New System.Drawing.Point(257, 536)
        Me.txtCampo1_17.MaxLength = 10
        Me.txtCampo1_17.Name = "txtCampo1_17"
        Me.txtCampo1_17.Size = New System.Drawing.Size(72, 20)
        Me.txtCampo1_17.TabIndex = 16
        Me.txtCampo1_17.Tag = ""
        Me.txtCampo1_17.Text = "15,92"
        Me.txtCampo1_17.TextAlign = System.Windows.Forms.HorizontalAlignment.Right
        '
        'lblCampo1_17
        '
        Me.lblCampo1_17.BackColor = System.Drawing.Color.Transparent
        Me.lblCampo1_17.Font = New System.Drawing.Font("Arial", 8.25!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.lblCampo1_17.ForeColor = System.Drawing.SystemColors.ControlText
        Me.lblCampo1_17.Location = New System.Drawing.Point(9, 536)
        Me.lblCampo1_17.Name = "lblCampo1_17"
        Me.lblCampo1_17.Size = New System.Drawing.Size(240, 20)
        Me.lblCampo1_17.TabIndex = 207
        Me.lblCampo1_17.Text = "1.17 (+) Sobra de Caixa"
        Me.lblCampo1_17.TextAlign = System.Drawing.ContentAlignment.MiddleLeft
        '
        'PictureBox17
        '
        Me.PictureBox17.Image = CType(resources.GetObject("PictureBox17.Image"), System.Drawing.Image)
        Me.PictureBox17.Location = New System.Drawing.Point(9, 528)
        Me.PictureBox17.Name = "PictureBox17"
        Me.PictureBox17.Size = New System.Drawing.Size(326, 2)
        Me.PictureBox17.SizeMode = System.Windows.Forms.PictureBoxSizeMode.StretchImage
        Me.PictureBox17.TabIndex = 205
        Me.PictureBox17.TabStop = False
        '
        'txtCampo1_16
        '
        Me.txtCampo1_16.AutoCompletar = Controles.TextoNumerico.SimNao.Nao
        Me.txtCampo1_16.BackColor = System.Drawing.Color.White
        Me.txtCampo1_16.CorDeFundo = Controles.TextoNumerico.TipoCorDeFundo.AzulEsquerda
        Me.txtCampo1_16.EnterTab = Controles.TextoNumerico.SimNao.Nao
        Me.txtCampo1_16.Foco = Controles.TextoNumerico.TipoGotFocus.SelecionarTexto
        Me.txtCampo1_16.Font = New System.Drawing.Font("Microsoft Sans Serif", 8.25!, System.Drawing.FontStyle.Bold, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.txtCampo1_16.ForeColor = System.Drawing.Color.Navy
        Me.txtCampo1_16.Formatacao = Controles.TextoNumerico.TipoFormatacao.ValorDinheiroSemR
        Me.txtCampo1_16.FormatacaoTexto = Controles.TextoNumerico.TipoFonteEscolhida.Nenhuma
        Me.txtCampo1_16.Location = New System.Drawing.Point(257, 504)
        Me.txtCampo1_16.MaxLength = 10
        Me.txtCampo1_16.Name = "txtCampo1_16"
        Me.txtCampo1_16.ReadOnly = True
        Me.txtCampo1_16.Size = New System.Drawing.Size(72, 20)
        Me.txtCampo1_16.TabIndex = 15
        Me.txtCampo1_16.TabStop = False
        Me.txtCampo1_16.Tag = ""
        Me.txtCampo1_16.Text = "2095,08"
        Me.txtCampo1_16.TextAlign = System.Windows.Forms.HorizontalAlignment.Right
        '
        'lblCampo1_16
        '
        Me.lblCampo1_16.BackColor = System.Drawing.Color.Transparent
        Me.lblCampo1_16.Font = New System.Drawing.Font("Arial", 8.25!, System.Drawing.FontStyle.Bold, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.lblCampo1_16.ForeColor = System.Drawing.SystemColors.ControlText
        Me.lblCampo1_16.Location = New System.Drawing.Point(9, 504)
        Me.lblCampo1_16.Name = "lblCampo1_16"
        Me.lblCampo1_16.Size = New System.Drawing.Size(240, 20)
        Me.lblCampo1_16.TabIndex = 204
        Me.lblCampo1_16.Text = "1.16 Total de Vendas Líquida"
        Me.lblCampo1_16.TextAlign = System.Drawing.ContentAlignment.MiddleLeft
        '
        'PictureBox16
        '
        Me.PictureBox16.Image = CType(resources.GetObject("PictureBox16.Image"), System.Drawing.Image)
        Me.PictureBox16.Location = New System.Drawing.Point(9, 496)
        Me.PictureBox16.Name = "PictureBox16"
        Me.PictureBox16.Size = New System.Drawing.Size(326, 2)
        Me.PictureBox16.SizeMode = System.Windows.Forms.PictureBoxSizeMode.StretchImage
        Me.PictureBox16.TabIndex = 202
        Me.PictureBox16.TabStop = False
        '
        'txtCampo1_15
        '
        Me.txtCampo1_15.AutoCompletar = Controles.TextoNumerico.SimNao.Nao
        Me.txtCampo1_15.BackColor = System.Drawing.Color.White
        Me.txtCampo1_15.CorDeFundo = Controles.TextoNumerico.TipoCorDeFundo.AzulEsquerda
        Me.txtCampo1_15.EnterTab = Controles.TextoNumerico.SimNao.Nao
        Me.txtCampo1_15.Foco = Controles.TextoNumerico.TipoGotFocus.SelecionarTexto
        Me.txtCampo1_15.Font = New System.Drawing.Font("Microsoft Sans Serif", 8.25!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.txtCampo1_15.ForeColor = System.Drawing.Color.Navy
        Me.txtCampo1_15.Formatacao = Controles.TextoNumerico.TipoFormatacao.ValorDinheiroSemR
        Me.txtCampo1_15.FormatacaoTexto = Controles.TextoNumerico.TipoFonteEscolhida.Nenhuma
        Me.txtCampo1_15.Location = New System.Drawing.Point(257, 472)
        Me.txtCampo1_15.MaxLength = 10
        Me.txtCampo1_15.Name = "txtCampo1_15"
        Me.txtCampo1_15.Size = New System.Drawing.Size(72, 20)
        Me.txtCampo1_15.TabIndex = 14
        Me.txtCampo1_15.Tag = ""
        Me.txtCampo1_15.Text = "0,00"
        Me.txtCampo1_15.TextAlign = System.Windows.Forms.HorizontalAlignment.Right
        '
        'lblCampo1_15
        '
        Me.lblCampo1_15.BackColor = System.Drawing.Color.Transparent
        Me.lblCampo1_15.Font = New System.Drawing.Font("Arial", 8.25!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.lblCampo1_15.ForeColor = System.Drawing.SystemColors.ControlText
        Me.lblCampo1_15.Location = New System.Drawing.Point(9, 472)
        Me.lblCampo1_15.Name = "lblCampo1_15"
        Me.lblCampo1_15.Size = New System.Drawing.Size(240, 20)
        Me.lblCampo1_15.TabIndex = 201
        Me.lblCampo1_15.Text = "1.15 (-) Pagamentos Diversos"
        Me.lblCampo1_15.TextAlign = System.Drawing.ContentAlignment.MiddleLeft
        '
        'PictureBox15
        '
        Me.PictureBox15.Image = CType(resources.GetObject("PictureBox15.Image"), System.Drawing.Image)
        Me.PictureBox15.Location = New System.Drawing.Point(9, 464)
        Me.PictureBox15.Name = "PictureBox15"
        Me.PictureBox15.Size = New System.Drawing.Size(326, 2)
        Me.PictureBox15.SizeMode = System.Windows.Forms.PictureBoxSizeMode.StretchImage
        Me.PictureBox15.TabIndex = 199
        Me.PictureBox15.TabStop = False
        '
        'txtCampo1_14
        '
        Me.txtCampo1_14.AutoCompletar = Controles.TextoNumerico.SimNao.Nao
        Me.txtCampo1_14.BackColor = System.Drawing.Color.White
        Me.txtCampo1_14.CorDeFundo = Controles.TextoNumerico.TipoCorDeFundo.AzulEsquerda
        Me.txtCampo1_14.EnterTab = Controles.TextoNumerico.SimNao.Nao
        Me.txtCampo1_14.Foco = Controles.TextoNumerico.TipoGotFocus.SelecionarTexto
        Me.txtCampo1_14.Font = New System.Drawing.Font("Microsoft Sans Serif", 8.25!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.txtCampo1_14.ForeColor = System.Drawing.Color.Navy
        Me.txtCampo1_14.Formatacao = Controles.TextoNumerico.TipoFormatacao.ValorDinheiroSemR
        Me.txtCampo1_14.FormatacaoTexto = Controles.TextoNumerico.TipoFonteEscolhida.Nenhuma
        Me.txtCampo1_14.Location = New System.Drawing.Point(257, 440)
        Me.txtCampo1_14.MaxLength = 10
        Me.txtCampo1_14.Name = "txtCampo1_14"
        Me.txtCampo1_14.Size = New System.Drawing.Size(72, 20)
        Me.txtCampo1_14.TabIndex = 13
        Me.txtCampo1_14.Tag = ""
        Me.txtCampo1_14.Text = "17,00"
        Me.txtCampo1_14.TextAlign = System.Windows.Forms.HorizontalAlignment.Right
        '
        'lblCampo1_14
        '
        Me.lblCampo1_14.BackColor = System.Drawing.Color.Transparent
        Me.lblCampo1_14.Font = New System.Drawing.Font("Arial", 8.25!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.lblCampo1_14.ForeColor = System.Drawing.SystemColors.ControlText
        Me.lblCampo1_14.Location = New System.Drawing.Point(9, 440)
        Me.lblCampo1_14.Name = "lblCampo1_14"
        Me.lblCampo1_14.Size = New System.Drawing.Size(240, 20)
        Me.lblCampo1_14.TabIndex = 198
        Me.lblCampo1_14.Text = "1.14 (-) Cupons Devolvidos"
        Me.lblCampo1_14.TextAlign = System.Drawing.ContentAlignment.MiddleLeft
        '
        'lblCampo1_1
        '
        Me.lblCampo1_1.BackColor = System.Drawing.Color.Transparent
        Me.lblCampo1_1.Font = New System.Drawing.Font("Arial", 8.25!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.lblCampo1_1.ForeColor = System.Drawing.SystemColors.ControlText
        Me.lblCampo1_1.Location = New System.Drawing.Point(8, 24)
        Me.lblCampo1_1.Name = "lblCampo1_1"
        Me.lblCampo1_1.Size = New System.Drawing.Size(240, 20)
        Me.lblCampo1_1.TabIndex = 196
        Me.lblCampo1_1.Text = "1.1 Total Venda Bruta do Dia"
        Me.lblCampo1_1.TextAlign = System.Drawing.ContentAlignment.MiddleLeft
        '
        'PictureBox14
        '
        Me.PictureBox14.Image = CType(resources.GetObject("PictureBox14.Image"), System.Drawing.Image)
        Me.PictureBox14.Location = New System.Drawing.Point(9, 432)
        Me.PictureBox14.Name = "PictureBox14"
        Me.PictureBox14.Size = New System.Drawing.Size(326, 2)
        Me.PictureBox14.SizeMode = System.Windows.Forms.PictureBoxSizeMode.StretchImage
        Me.PictureBox14.TabIndex = 195
        Me.PictureBox14.TabStop = False
        '
        'txtCampo1_13
        '
        Me.txtCampo1_13.AutoCompletar = Controles.TextoNumerico.SimNao.Nao
        Me.txtCampo1_13.BackColor = System.Drawing.Color.White
        Me.txtCampo1_13.CorDeFundo = Controles.TextoNumerico.TipoCorDeFundo.AzulEsquerda
        Me.txtCampo1_13.EnterTab = Controles.TextoNumerico.SimNao.Nao
        Me.txtCampo1_13.Foco = Controles.TextoNumerico.TipoGotFocus.SelecionarTexto
        Me.txtCampo1_13.Font = New System.Drawing.Font("Microsoft Sans Serif", 8.25!, System.Drawing.FontStyle.Bold, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.txtCampo1_13.ForeColor = System.Drawing.Color.Navy
        Me.txtCampo1_13.Formatacao = Controles.TextoNumerico.TipoFormatacao.ValorDinheiroSemR
        Me.txtCampo1_13.FormatacaoTexto = Controles.TextoNumerico.TipoFonteEscolhida.Nenhuma
        Me.txtCampo1_13.Location = New System.Drawing.Point(257, 408)
        Me.txtCampo1_13.MaxLength = 10
        Me.txtCampo1_13.Name = "txtCampo1_13"
        Me.txtCampo1_13.ReadOnly = True
        Me.txtCampo1_13.Size = New System.Drawing.Size(72, 20)
        Me.txtCampo1_13.TabIndex = 12
        Me.txtCampo1_13.TabStop = False
        Me.txtCampo1_13.Tag = ""
        Me.txtCampo1_13.Text = "2112,08"
        Me.txtCampo1_13.TextAlign = System.Windows.Forms.HorizontalAlignment.Right
        '
        'lblCampo1_13
        '
        Me.lblCampo1_13.BackColor = System.Drawing.Color.Transparent
        Me.lblCampo1_13.Font = New System.Drawing.Font("Arial", 8.25!, System.Drawing.FontStyle.Bold, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.lblCampo1_13.ForeColor = System.Drawing.SystemColors.ControlText
        Me.lblCampo1_13.Location = New System.Drawing.Point(9, 408)
        Me.lblCampo1_13.Name = "lblCampo1_13"
        Me.lblCampo1_13.Size = New System.Drawing.Size(240, 20)
        Me.lblCampo1_13.TabIndex = 194
        Me.lblCampo1_13.Text = "1.13 Total de Vendas em Dinheiro Loja"
        Me.lblCampo1_13.TextAlign = System.Drawing.ContentAlignment.MiddleLeft
        '
        'PictureBox13
        '
        Me.PictureBox13.Image = CType(resources.GetObject("PictureBox13.Image"), System.Drawing.Image)
        Me.PictureBox13.Location = New System.Drawing.Point(9, 400)
        Me.PictureBox13.Name = "PictureBox13"
        Me.PictureBox13.Size = New System.Drawing.Size(326, 2)
        Me.PictureBox13.SizeMode = System.Windows.Forms.PictureBoxSizeMode.StretchImage
        Me.PictureBox13.TabIndex = 192
        Me.PictureBox13.TabStop = False
        '
        'txtCampo1_12
        '
        Me.txtCampo1_12.AutoCompletar = Controles.TextoNumerico.SimNao.Nao
        Me.txtCampo1_12.BackColor = System.Drawing.Color.White
        Me.txtCampo1_12.CorDeFundo = Controles.TextoNumerico.TipoCorDeFundo.AzulEsquerda
        Me.txtCampo1_12.EnterTab = Controles.TextoNumerico.SimNao.Nao
        Me.txtCampo1_12.Foco = Controles.TextoNumerico.TipoGotFocus.SelecionarTexto
        Me.txtCampo1_12.Font = New System.Drawing.Font("Microsoft Sans Serif", 8.25!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.txtCampo1_12.ForeColor = System.Drawing.Color.Navy
        Me.txtCampo1_12.Formatacao = Controles.TextoNumerico.TipoFormatacao.ValorDinheiroSemR
        Me.txtCampo1_12.FormatacaoTexto = Controles.TextoNumerico.TipoFonteEscolhida.Nenhuma
        Me.txtCampo1_12.Location = New System.Drawing.Point(257, 376)
        Me.txtCampo1_12.MaxLength = 10
        Me.txtCampo1_12.Name = "txtCampo1_12"
        Me.txtCampo1_12.Size = New System.Drawing.Size(72, 20)
        Me.txtCampo1_12.TabIndex = 11
        Me.txtCampo1_12.TabStop = False
        Me.txtCampo1_12.Tag = ""
        Me.txtCampo1_12.Text = "1409,04"
        Me.txtCampo1_12.TextAlign = System.Windows.Forms.HorizontalAlignment.Right
        '
        'lblCampo1_12
        '
        Me.lblCampo1_12.BackColor = System.Drawing.Color.Transparent
        Me.lblCampo1_12.Font = New System.Drawing.Font("Arial", 8.25!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.lblCampo1_12.ForeColor = System.Drawing.SystemColors.ControlText
        Me.lblCampo1_12.Location = New System.Drawing.Point(9, 376)
        Me.lblCampo1_12.Name = "lblCampo1_12"
        Me.lblCampo1_12.Size = New System.Drawing.Size(240, 20)
        Me.lblCampo1_12.TabIndex = 191
        Me.lblCampo1_12.Text = "1.12 (-) Cortesia"
        Me.lblCampo1_12.TextAlign = System.Drawing.ContentAlignment.MiddleLeft
        '
        'PictureBox12
        '
        Me.PictureBox12.Image = CType(resources.GetObject("PictureBox12.Image"), System.Drawing.Image)
        Me.PictureBox12.Location = New System.Drawing.Point(9, 368)
        Me.PictureBox12.Name = "PictureBox12"
        Me.PictureBox12.Size = New System.Drawing.Size(326, 2)
        Me.PictureBox12.SizeMode = System.Windows.Forms.PictureBoxSizeMode.StretchImage
        Me.PictureBox12.TabIndex = 189
        Me.PictureBox12.TabStop = False
        '
        'txtCampo1_11
        '
        Me.txtCampo1_11.AutoCompletar = Controles.TextoNumerico.SimNao.Nao
        Me.txtCampo1_11.BackColor = System.Drawing.Color.White
        Me.txtCampo1_11.CorDeFundo = Controles.TextoNumerico.TipoCorDeFundo.AzulEsquerda
        Me.txtCampo1_11.EnterTab = Controles.TextoNumerico.SimNao.Nao
        Me.txtCampo1_11.Foco = Controles.TextoNumerico.TipoGotFocus.SelecionarTexto
        Me.txtCampo1_11.Font = New System.Drawing.Font("Microsoft Sans Serif", 8.25!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.txtCampo1_11.ForeColor = System.Drawing.Color.Navy
        Me.txtCampo1_11.Formatacao = Controles.TextoNumerico.TipoFormatacao.ValorDinheiroSemR
        Me.txtCampo1_11.FormatacaoTexto = Controles.TextoNumerico.TipoFonteEscolhida.Nenhuma
        Me.txtCampo1_11.Location = New System.Drawing.Point(257, 344)
        Me.txtCampo1_11.MaxLength = 10
        Me.txtCampo1_11.Name = "txtCampo1_11"
        Me.txtCampo1_11.Size = New System.Drawing.Size(72, 20)
        Me.txtCampo1_11.TabIndex = 10
        Me.txtCampo1_11.TabStop = False
        Me.txtCampo1_11.Tag = ""
        Me.txtCampo1_11.Text = "512,57"
        Me.txtCampo1_11.TextAlign = System.Windows.Forms.HorizontalAlignment.Right
        '
        'lblCampo1_11
        '
        Me.lblCampo1_11.BackColor = System.Drawing.Color.Transparent
        Me.lblCampo1_11.Font = New System.Drawing.Font("Arial", 8.25!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.lblCampo1_11.ForeColor = System.Drawing.SystemColors.ControlText
        Me.lblCampo1_11.Location = New System.Drawing.Point(9, 344)
        Me.lblCampo1_11.Name = "lblCampo1_11"
        Me.lblCampo1_11.Size = New System.Drawing.Size(240, 20)
        Me.lblCampo1_11.TabIndex = 188
        Me.lblCampo1_11.Text = "1.11 (-) Assinada"
        Me.lblCampo1_11.TextAlign = System.Drawing.ContentAlignment.MiddleLeft
        '
        'PictureBox11
        '
        Me.PictureBox11.Image = CType(resources.GetObject("PictureBox11.Image"), System.Drawing.Image)
        Me.PictureBox11.Location = New System.Drawing.Point(9, 336)
        Me.PictureBox11.Name = "PictureBox11"
        Me.PictureBox11.Size = New System.Drawing.Size(326, 2)
        Me.PictureBox11.SizeMode = System.Windows.Forms.PictureBoxSizeMode.StretchImage
        Me.PictureBox11.TabIndex = 186
        Me.PictureBox11.TabStop = False
        '
        'txtCampo1_10
        '
        Me.txtCampo1_10.AutoCompletar = Controles.TextoNumerico.SimNao.Nao
        Me.txtCampo1_10.BackColor = System.Drawing.Color.White
        Me.txtCampo1_10.CorDeFundo = Controles.TextoNumerico.TipoCorDeFundo.AzulEsquerda
        Me.txtCampo1_10.EnterTab = Controles.TextoNumerico.SimNao.Nao
        Me.txtCampo1_10.Foco = Controles.TextoNumerico.TipoGotFocus.SelecionarTexto
        Me.txtCampo1_10.Font = New System.Drawing.Font("Microsoft Sans Serif", 8.25!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.txtCampo1_10.ForeColor = System.Drawing.Color.Navy
        Me.txtCampo1_10.Formatacao = Controles.TextoNumerico.TipoFormatacao.ValorDinheiroSemR
        Me.txtCampo1_10.FormatacaoTexto = Controles.TextoNumerico.TipoFonteEscolhida.Nenhuma
        Me.txtCampo1_10.Location = New System.Drawing.Point(257, 312)
        Me.txtCampo1_10.MaxLength = 10
        Me.txtCampo1_10.Name = "txtCampo1_10"
        Me.txtCampo1_10.Size = New System.Drawing.Size(72, 20)
        Me.txtCampo1_10.TabIndex = 9
        Me.txtCampo1_10.TabStop = False
        Me.txtCampo1_10.Tag = ""
        Me.txtCampo1_10.Text = "434,85"
        Me.txtCampo1_10.TextAlign = System.Windows.Forms.HorizontalAlignment.Right
        '
        'lblCampo1_10
        '
        Me.lblCampo1_10.BackColor = System.Drawing.Color.Transparent
        Me.lblCampo1_10.Font = New System.Drawing.Font("Arial", 8.25!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.lblCampo1_10.ForeColor = System.Drawing.SystemColors.ControlText
        Me.lblCampo1_10.Location = New System.Drawing.Point(9, 312)
        Me.lblCampo1_10.Name = "lblCampo1_10"
        Me.lblCampo1_10.Size = New System.Drawing.Size(240, 20)
        Me.lblCampo1_10.TabIndex = 185
        Me.lblCampo1_10.Text = "1.10 (-) Contra-Vale"
        Me.lblCampo1_10.TextAlign = System.Drawing.ContentAlignment.MiddleLeft
        '
        'PictureBox10
        '
        Me.PictureBox10.Image = CType(resources.GetObject("PictureBox10.Image"), System.Drawing.Image)
        Me.PictureBox10.Location = New System.Drawing.Point(9, 304)
        Me.PictureBox10.Name = "PictureBox10"
        Me.PictureBox10.Size = New System.Drawing.Size(326, 2)
        Me.PictureBox10.SizeMode = System.Windows.Forms.PictureBoxSizeMode.StretchImage
        Me.PictureBox10.TabIndex = 183
        Me.PictureBox10.TabStop = False
        '
        'txtCampo1_9
        '
        Me.txtCampo1_9.AutoCompletar = Controles.TextoNumerico.SimNao.Nao
        Me.txtCampo1_9.BackColor = System.Drawing.Color.White
        Me.txtCampo1_9.CorDeFundo = Controles.TextoNumerico.TipoCorDeFundo.AzulEsquerda
        Me.txtCampo1_9.EnterTab = Controles.TextoNumerico.SimNao.Nao
        Me.txtCampo1_9.Foco = Controles.TextoNumerico.TipoGotFocus.SelecionarTexto
        Me.txtCampo1_9.Font = New System.Drawing.Font("Microsoft Sans Serif", 8.25!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.txtCampo1_9.ForeColor = System.Drawing.Color.Navy
        Me.txtCampo1_9.Formatacao = Controles.TextoNumerico.TipoFormatacao.ValorDinheiroSemR
        Me.txtCampo1_9.FormatacaoTexto = Controles.TextoNumerico.TipoFonteEscolhida.Nenhuma
        Me.txtCampo1_9.Location = New System.Drawing.Point(257, 280)
        Me.txtCampo1_9.MaxLength = 10
        Me.txtCampo1_9.Name = "txtCampo1_9"
        Me.txtCampo1_9.Size = New System.Drawing.Size(72, 20)
        Me.txtCampo1_9.TabIndex = 8
        Me.txtCampo1_9.TabStop = False
        Me.txtCampo1_9.Tag = ""
        Me.txtCampo1_9.Text = "0,00"
        Me.txtCampo1_9.TextAlign = System.Windows.Forms.HorizontalAlignment.Right
        '
        'lblCampo1_9
        '
        Me.lblCampo1_9.BackColor = System.Drawing.Color.Transparent
        Me.lblCampo1_9.Font = New System.Drawing.Font("Arial", 8.25!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.lblCampo1_9.ForeColor = System.Drawing.SystemColors.ControlText
        Me.lblCampo1_9.Location = New System.Drawing.Point(9, 280)
        Me.lblCampo1_9.Name = "lblCampo1_9"
        Me.lblCampo1_9.Size = New System.Drawing.Size(240, 20)
        Me.lblCampo1_9.TabIndex = 182
        Me.lblCampo1_9.Text = "1.9 (-) Ticket"
        Me.lblCampo1_9.TextAlign = System.Drawing.ContentAlignment.MiddleLeft
        '
        'PictureBox9
        '
        Me.PictureBox9.Image = CType(resources.GetObject("PictureBox9.Image"), System.Drawing.Image)
        Me.PictureBox9.Location = New System.Drawing.Point(9, 272)
        Me.PictureBox9.Name = "PictureBox9"
        Me.PictureBox9.Size = New System.Drawing.Size(326, 2)
        Me.PictureBox9.SizeMode = System.Windows.Forms.PictureBoxSizeMode.StretchImage
        Me.PictureBox9.TabIndex = 180
        Me.PictureBox9.TabStop = False
        '
        'txtCampo1_8
        '
        Me.txtCampo1_8.AutoCompletar = Controles.TextoNumerico.SimNao.Nao
        Me.txtCampo1_8.BackColor = System.Drawing.Color.White
        Me.txtCampo1_8.CorDeFundo = Controles.TextoNumerico.TipoCorDeFundo.AzulEsquerda
        Me.txtCampo1_8.EnterTab = Controles.TextoNumerico.SimNao.Nao
        Me.txtCampo1_8.Foco = Controles.TextoNumerico.TipoGotFocus.SelecionarTexto
        Me.txtCampo1_8.Font = New System.Drawing.Font("Microsoft Sans Serif", 8.25!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.txtCampo1_8.ForeColor = System.Drawing.Color.Navy
        Me.txtCampo1_8.Formatacao = Controles.TextoNumerico.TipoFormatacao.ValorDinheiroSemR
        Me.txtCampo1_8.FormatacaoTexto = Controles.TextoNumerico.TipoFonteEscolhida.Nenhuma
        Me.txtCampo1_8.Location = New System.Drawing.Point(257, 248)
        Me.txtCampo1_8.MaxLength = 10
        Me.txtCampo1_8.Name = "txtCampo1_8"
        Me.txtCampo1_8.Size = New System.Drawing.Size(72, 20)
        Me.txtCampo1_8.TabIndex = 7
        Me.txtCampo1_8.TabStop = False
        Me.txtCampo1_8.Tag = ""
        Me.txtCampo1_8.Text = "98,30"
        Me.txtCampo1_8.TextAlign = System.Windows.Forms.HorizontalAlignment.Right
        '
        'lblCampo1_8
        '
        Me.lblCampo1_8.BackColor = System.Drawing.Color.Transparent
        Me.lblCampo1_8.Font = New System.Drawing.Font("Arial", 8.25!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.lblCampo1_8.ForeColor = System.Drawing.SystemColors.ControlText
        Me.lblCampo1_8.Location = New System.Drawing.Point(9, 248)
        Me.lblCampo1_8.Name = "lblCampo1_8"
        Me.lblCampo1_8.Size = New System.Drawing.Size(240, 20)
        Me.lblCampo1_8.TabIndex = 179
        Me.lblCampo1_8.Text = "1.8 (-) Cartão"
        Me.lblCampo1_8.TextAlign = System.Drawing.ContentAlignment.MiddleLeft
        '
        'PictureBox8
        '
        Me.PictureBox8.Image = CType(resources.GetObject("PictureBox8.Image"), System.Drawing.Image)
        Me.PictureBox8.Location = New System.Drawing.Point(9, 240)
        Me.PictureBox8.Name = "PictureBox8"
        Me.PictureBox8.Size = New System.Drawing.Size(326, 2)
        Me.PictureBox8.SizeMode = System.Windows.Forms.PictureBoxSizeMode.StretchImage
        Me.PictureBox8.TabIndex = 177
        Me.PictureBox8.TabStop = False
        '
        'txtCampo1_7
        '
        Me.txtCampo1_7.AutoCompletar = Controles.TextoNumerico.SimNao.Nao
        Me.txtCampo1_7.BackColor = System.Drawing.Color.White
        Me.txtCampo1_7.CorDeFundo = Controles.TextoNumerico.TipoCorDeFundo.AzulEsquerda
        Me.txtCampo1_7.EnterTab = Controles.TextoNumerico.SimNao.Nao
        Me.txtCampo1_7.Foco = Controles.TextoNumerico.TipoGotFocus.SelecionarTexto
        Me.txtCampo1_7.Font = New System.Drawing.Font("Microsoft Sans Serif", 8.25!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.txtCampo1_7.ForeColor = System.Drawing.Color.Navy
        Me.txtCampo1_7.Formatacao = Controles.TextoNumerico.TipoFormatacao.ValorDinheiroSemR
        Me.txtCampo1_7.FormatacaoTexto = Controles.TextoNumerico.TipoFonteEscolhida.Nenhuma
        Me.txtCampo1_7.Location = New System.Drawing.Point(257, 216)
        Me.txtCampo1_7.MaxLength = 10
        Me.txtCampo1_7.Name = "txtCampo1_7"
        Me.txtCampo1_7.Size = New System.Drawing.Size(72, 20)
        Me.txtCampo1_7.TabIndex = 6
        Me.txtCampo1_7.TabStop = False
        Me.txtCampo1_7.Tag = ""
        Me.txtCampo1_7.Text = "0,00"
        Me.txtCampo1_7.TextAlign = System.Windows.Forms.HorizontalAlignment.Right
        '
        'lblCampo1_7
        '
        Me.lblCampo1_7.BackColor = System.Drawing.Color.Transparent
        Me.lblCampo1_7.Font = New System.Drawing.Font("Arial", 8.25!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.lblCampo1_7.ForeColor = System.Drawing.SystemColors.ControlText
        Me.lblCampo1_7.Location = New System.Drawing.Point(9, 216)
        Me.lblCampo1_7.Name = "lblCampo1_7"
        Me.lblCampo1_7.Size = New System.Drawing.Size(240, 20)
        Me.lblCampo1_7.TabIndex = 176
        Me.lblCampo1_7.Text = "1.7 (-) Cheque"
        Me.lblCampo1_7.TextAlign = System.Drawing.ContentAlignment.MiddleLeft
        '
        'PictureBox7
        '
        Me.PictureBox7.Image = CType(resources.GetObject("PictureBox7.Image"), System.Drawing.Image)
        Me.PictureBox7.Location = New System.Drawing.Point(9, 208)
        Me.PictureBox7.Name = "PictureBox7"
        Me.PictureBox7.Size = New System.Drawing.Size(326, 2)
        Me.PictureBox7.SizeMode = System.Windows.Forms.PictureBoxSizeMode.StretchImage
        Me.PictureBox7.TabIndex = 174
        Me.PictureBox7.TabStop = False
        '
        'txtCampo1_6
        '
        Me.txtCampo1_6.AutoCompletar = Controles.TextoNumerico.SimNao.Nao
        Me.txtCampo1_6.BackColor = System.Drawing.Color.White
        Me.txtCampo1_6.CorDeFundo = Controles.TextoNumerico.TipoCorDeFundo.AzulEsquerda
        Me.txtCampo1_6.EnterTab = Controles.TextoNumerico.SimNao.Nao
        Me.txtCampo1_6.Foco = Controles.TextoNumerico.TipoGotFocus.SelecionarTexto
        Me.txtCampo1_6.Font = New System.Drawing.Font("Microsoft Sans Serif", 8.25!, System.Drawing.FontStyle.Bold, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.txtCampo1_6.ForeColor = System.Drawing.Color.Navy
        Me.txtCampo1_6.Formatacao = Controles.TextoNumerico.TipoFormatacao.ValorDinheiroSemR
        Me.txtCampo1_6.FormatacaoTexto = Controles.TextoNumerico.TipoFonteEscolhida.Nenhuma
        Me.txtCampo1_6.Location = New System.Drawing.Point(257, 184)
        Me.txtCampo1_6.MaxLength = 10
        Me.txtCampo1_6.Name = "txtCampo1_6"
        Me.txtCampo1_6.ReadOnly = True
        Me.txtCampo1_6.Size = New System.Drawing.Size(72, 20)
        Me.txtCampo1_6.TabIndex = 5
        Me.txtCampo1_6.TabStop = False
        Me.txtCampo1_6.Tag = ""
        Me.txtCampo1_6.Text = "4.566,84"
        Me.txtCampo1_6.TextAlign = System.Windows.Forms.HorizontalAlignment.Right
        '
        'lblCampo1_6
        '
        Me.lblCampo1_6.BackColor = System.Drawing.Color.Transparent
        Me.lblCampo1_6.Font = New System.Drawing.Font("Arial", 8.25!, System.Drawing.FontStyle.Bold, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.lblCampo1_6.ForeColor = System.Drawing.SystemColors.ControlText
        Me.lblCampo1_6.Location = New System.Drawing.Point(9, 184)
        Me.lblCampo1_6.Name = "lblCampo1_6"
        Me.lblCampo1_6.Size = New System.Drawing.Size(240, 20)
        Me.lblCampo1_6.TabIndex = 173
        Me.lblCampo1_6.Text = "1.6 Total dos Recebimentos Dia"
        Me.lblCampo1_6.TextAlign = System.Drawing.ContentAlignment.MiddleLeft
        '
        'PictureBox6
        '
        Me.PictureBox6.Image = CType(resources.GetObject("PictureBox6.Image"), System.Drawing.Image)
        Me.PictureBox6.Location = New System.Drawing.Point(9, 176)
        Me.PictureBox6.Name = "PictureBox6"
        Me.PictureBox6.Size = New System.Drawing.Size(326, 2)
        Me.PictureBox6.SizeMode = System.Windows.Forms.PictureBoxSizeMode.StretchImage
        Me.PictureBox6.TabIndex = 171
        Me.PictureBox6.TabStop = False
        '
        'txtCampo1_5
        '
        Me.txtCampo1_5.AutoCompletar = Controles.TextoNumerico.SimNao.Nao
        Me.txtCampo1_5.BackColor = System.Drawing.Color.White
        Me.txtCampo1_5.CorDeFundo = Controles.TextoNumerico.TipoCorDeFundo.AzulEsquerda
        Me.txtCampo1_5.EnterTab = Controles.TextoNumerico.SimNao.Nao
        Me.txtCampo1_5.Foco = Controles.TextoNumerico.TipoGotFocus.SelecionarTexto
        Me.txtCampo1_5.Font = New System.Drawing.Font("Microsoft Sans Serif", 8.25!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.txtCampo1_5.ForeColor = System.Drawing.Color.Navy
        Me.txtCampo1_5.Formatacao = Controles.TextoNumerico.TipoFormatacao.ValorDinheiroSemR
        Me.txtCampo1_5.FormatacaoTexto = Controles.TextoNumerico.TipoFonteEscolhida.Nenhuma
        Me.txtCampo1_5.Location = New System.Drawing.Point(257, 152)
        Me.txtCampo1_5.MaxLength = 10
        Me.txtCampo1_5.Name = "txtCampo1_5"
        Me.txtCampo1_5.Size = New System.Drawing.Size(72, 20)
        Me.txtCampo1_5.TabIndex = 4
        Me.txtCampo1_5.Tag = ""
        Me.txtCampo1_5.Text = "0,00"
        Me.txtCampo1_5.TextAlign = System.Windows.Forms.HorizontalAlignment.Right
        '
        'lblCampo1_5
        '
        Me.lblCampo1_5.BackColor = System.Drawing.Color.Transparent
        Me.lblCampo1_5.Font = New System.Drawing.Font("Arial", 8.25!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.lblCampo1_5.ForeColor = System.Drawing.SystemColors.ControlText
        Me.lblCampo1_5.Location = New System.Drawing.Point(9, 152)
        Me.lblCampo1_5.Name = "lblCampo1_5"
        Me.lblCampo1_5.Size = New System.Drawing.Size(240, 20)
        Me.lblCampo1_5.TabIndex = 170
        Me.lblCampo1_5.Text = "1.5 (+) Outros Recebimentos"
        Me.lblCampo1_5.TextAlign = System.Drawing.ContentAlignment.MiddleLeft
        '
        'PictureBox5
        '
        Me.PictureBox5.Image = CType(resources.GetObject("PictureBox5.Image"), System.Drawing.Image)
        Me.PictureBox5.Location = New System.Drawing.Point(9, 144)
        Me.PictureBox5.Name = "PictureBox5"
        Me.PictureBox5.Size = New System.Drawing.Size(326, 2)
        Me.PictureBox5.SizeMode = System.Windows.Forms.PictureBoxSizeMode.StretchImage
        Me.PictureBox5.TabIndex = 168
        Me.PictureBox5.TabStop = False
        '
        'txtCampo1_4
        '
        Me.txtCampo1_4.AutoCompletar = Controles.TextoNumerico.SimNao.Nao
        Me.txtCampo1_4.BackColor = System.Drawing.Color.White
        Me.txtCampo1_4.CorDeFundo = Controles.TextoNumerico.TipoCorDeFundo.AzulEsquerda
        Me.txtCampo1_4.EnterTab = Controles.TextoNumerico.SimNao.Nao
        Me.txtCampo1_4.Foco = Controles.TextoNumerico.TipoGotFocus.SelecionarTexto
        Me.txtCampo1_4.Font = New System.Drawing.Font("Microsoft Sans Serif", 8.25!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.txtCampo1_4.ForeColor = System.Drawing.Color.Navy
        Me.txtCampo1_4.Formatacao = Controles.TextoNumerico.TipoFormatacao.ValorDinheiroSemR
        Me.txtCampo1_4.FormatacaoTexto = Controles.TextoNumerico.TipoFonteEscolhida.Nenhuma
        Me.txtCampo1_4.Location = New System.Drawing.Point(257, 120)
        Me.txtCampo1_4.MaxLength = 10
        Me.txtCampo1_4.Name = "txtCampo1_4"
        Me.txtCampo1_4.Size = New System.Drawing.Size(72, 20)
        Me.txtCampo1_4.TabIndex = 3
        Me.txtCampo1_4.Tag = ""
        Me.txtCampo1_4.Text = "0,00"
        Me.txtCampo1_4.TextAlign = System.Windows.Forms.HorizontalAlignment.Right
        '
        'lblCampo1_4
        '
        Me.lblCampo1_4.BackColor = System.Drawing.Color.Transparent
        Me.lblCampo1_4.Font = New System.Drawing.Font("Arial", 8.25!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.lblCampo1_4.ForeColor = System.Drawing.SystemColors.ControlText
        Me.lblCampo1_4.Location = New System.Drawing.Point(9, 120)
        Me.lblCampo1_4.Name = "lblCampo1_4"
        Me.lblCampo1_4.Size = New System.Drawing.Size(240, 20)
        Me.lblCampo1_4.TabIndex = 167
        Me.lblCampo1_4.Text = "1.4 (+) Recebimentos Antecipados de Festas"
        Me.lblCampo1_4.TextAlign = System.Drawing.ContentAlignment.MiddleLeft
        '
        'PictureBox4
        '
        Me.PictureBox4.Image = CType(resources.GetObject("PictureBox4.Image"), System.Drawing.Image)
        Me.PictureBox4.Location = New System.Drawing.Point(9, 112)
        Me.PictureBox4.Name = "PictureBox4"
        Me.PictureBox4.Size = New System.Drawing.Size(326, 2)
        Me.PictureBox4.SizeMode = System.Windows.Forms.PictureBoxSizeMode.StretchImage
        Me.PictureBox4.TabIndex = 165
        Me.PictureBox4.TabStop = False
        '
        'txtCampo1_3
        '
        Me.txtCampo1_3.AutoCompletar = Controles.TextoNumerico.SimNao.Nao
        Me.txtCampo1_3.BackColor = System.Drawing.Color.White
        Me.txtCampo1_3.CorDeFundo = Controles.TextoNumerico.TipoCorDeFundo.AzulEsquerda
        Me.txtCampo1_3.EnterTab = Controles.TextoNumerico.SimNao.Nao
        Me.txtCampo1_3.Foco = Controles.TextoNumerico.TipoGotFocus.SelecionarTexto
        Me.txtCampo1_3.Font = New System.Drawing.Font("Microsoft Sans Serif", 8.25!, System.Drawing.FontStyle.Bold, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.txtCampo1_3.ForeColor = System.Drawing.Color.Navy
        Me.txtCampo1_3.Formatacao = Controles.TextoNumerico.TipoFormatacao.ValorDinheiroSemR
        Me.txtCampo1_3.FormatacaoTexto = Controles.TextoNumerico.TipoFonteEscolhida.Nenhuma
        Me.txtCampo1_3.Location = New System.Drawing.Point(257, 88)
        Me.txtCampo1_3.MaxLength = 10
        Me.txtCampo1_3.Name = "txtCampo1_3"
        Me.txtCampo1_3.ReadOnly = True
        Me.txtCampo1_3.Size = New System.Drawing.Size(72, 20)
        Me.txtCampo1_3.TabIndex = 2
        Me.txtCampo1_3.TabStop = False
        Me.txtCampo1_3.Tag = ""
        Me.txtCampo1_3.Text = "4.566,84"
        Me.txtCampo1_3.TextAlign = System.Windows.Forms.HorizontalAlignment.Right
        '
        'lblCampo1_3
        '
        Me.lblCampo1_3.BackColor = System.Drawing.Color.Transparent
        Me.lblCampo1_3.Font = New System.Drawing.Font("Arial", 8.25!, System.Drawing.FontStyle.Bold, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.lblCampo1_3.ForeColor = System.Drawing.SystemColors.ControlText
        Me.lblCampo1_3.Location = New System.Drawing.Point(9, 88)
        Me.lblCampo1_3.Name = "lblCampo1_3"
        Me.lblCampo1_3.Size = New System.Drawing.Size(240, 20)
        Me.lblCampo1_3.TabIndex = 164
        Me.lblCampo1_3.Text = "1.3 Totais do Dia"
        Me.lblCampo1_3.TextAlign = System.Drawing.ContentAlignment.MiddleLeft
        '
        'PictureBox3
        '
        Me.PictureBox3.Image = CType(resources.GetObject("PictureBox3.Image"), System.Drawing.Image)
        Me.PictureBox3.Location = New System.Drawing.Point(9, 80)
        Me.PictureBox3.Name = "PictureBox3"
        Me.PictureBox3.Size = New System.Drawing.Size(326, 2)
        Me.PictureBox3.SizeMode = System.Windows.Forms.PictureBoxSizeMode.StretchImage
        Me.PictureBox3.TabIndex = 162
        Me.PictureBox3.TabStop = False
        '
        'txtCampo1_2
        '
        Me.txtCampo1_2.AutoCompletar = Controles.TextoNumerico.SimNao.Nao
        Me.txtCampo1_2.BackColor = System.Drawing.Color.White
        Me.txtCampo1_2.CorDeFundo = Controles.TextoNumerico.TipoCorDeFundo.AzulEsquerda
        Me.txtCampo1_2.EnterTab = Controles.TextoNumerico.SimNao.Nao
        Me.txtCampo1_2.Foco = Controles.TextoNumerico.TipoGotFocus.SelecionarTexto
        Me.txtCampo1_2.Font = New System.Drawing.Font("Microsoft Sans Serif", 8.25!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.txtCampo1_2.ForeColor = System.Drawing.Color.Navy
        Me.txtCampo1_2.Formatacao = Controles.TextoNumerico.TipoFormatacao.ValorDinheiroSemR
        Me.txtCampo1_2.FormatacaoTexto = Controles.TextoNumerico.TipoFonteEscolhida.Nenhuma
        Me.txtCampo1_2.Location = New System.Drawing.Point(257, 56)
        Me.txtCampo1_2.MaxLength = 10
        Me.txtCampo1_2.Name = "txtCampo1_2"
        Me.txtCampo1_2.Size = New System.Drawing.Size(72, 20)
        Me.txtCampo1_2.TabIndex = 1
        Me.txtCampo1_2.Tag = ""
        Me.txtCampo1_2.Text = "0,00"
        Me.txtCampo1_2.TextAlign = System.Windows.Forms.HorizontalAlignment.Right
        '
        'lblCampo1_2
        '
        Me.lblCampo1_2.BackColor = System.Drawing.Color.Transparent
        Me.lblCampo1_2.Font = New System.Drawing.Font("Arial", 8.25!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.lblCampo1_2.ForeColor = System.Drawing.SystemColors.ControlText
        Me.lblCampo1_2.Location = New System.Drawing.Point(9, 56)
        Me.lblCampo1_2.Name = "lblCampo1_2"
        Me.lblCampo1_2.Size = New System.Drawing.Size(240, 20)
        Me.lblCampo1_2.TabIndex = 161
        Me.lblCampo1_2.Text = "1.2 (-) Descontos 15%"
        Me.lblCampo1_2.TextAlign = System.Drawing.ContentAlignment.MiddleLeft
        '
        'PictureBox2
        '
        Me.PictureBox2.Image = CType(resources.GetObject("PictureBox2.Image"), System.Drawing.Image)
        Me.PictureBox2.Location = New System.Drawing.Point(8, 48)
        Me.PictureBox2.Name = "PictureBox2"
        Me.PictureBox2.Size = New System.Drawing.Size(326, 2)
        Me.PictureBox2.SizeMode = System.Windows.Forms.PictureBoxSizeMode.StretchImage
        Me.PictureBox2.TabIndex = 159
        Me.PictureBox2.TabStop = False
        '
        'txtCampo1_1
        '
        Me.txtCampo1_1.AutoCompletar = Controles.TextoNumerico.SimNao.Nao
        Me.txtCampo1_1.BackColor = System.Drawing.Color.White
        Me.txtCampo1_1.CorDeFundo = Controles.TextoNumerico.TipoCorDeFundo.AzulEsquerda
        Me.txtCampo1_1.EnterTab = Controles.TextoNumerico.SimNao.Nao
        Me.txtCampo1_1.Foco = Controles.TextoNumerico.TipoGotFocus.SelecionarTexto
        Me.txtCampo1_1.Font = New System.Drawing.Font("Microsoft Sans Serif", 8.25!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.txtCampo1_1.ForeColor = System.Drawing.Color.Navy
        Me.txtCampo1_1.Formatacao = Controles.TextoNumerico.TipoFormatacao.ValorDinheiroSemR
        Me.txtCampo1_1.FormatacaoTexto = Controles.TextoNumerico.TipoFonteEscolhida.Nenhuma
        Me.txtCampo1_1.Location = New System.Drawing.Point(256, 24)
        Me.txtCampo1_1.MaxLength = 10
        Me.txtCampo1_1.Name = "txtCampo1_1"
        Me.txtCampo1_1.ReadOnly = True
        Me.txtCampo1_1.Size = New System.Drawing.Size(72, 20)
        Me.txtCampo1_1.TabIndex = 0
        Me.txtCampo1_1.TabStop = False
        Me.txtCampo1_1.Tag = ""
        Me.txtCampo1_1.Text = "4.566,84"
        Me.txtCampo1_1.TextAlign = System.Windows.Forms.HorizontalAlignment.Right
        '
        'gboxTres
        '
        Me.gboxTres.BackColor = System.Drawing.Color.WhiteSmoke
        Me.gboxTres.Controls.Add(Me.txtCampo3_11)
        Me.gboxTres.Controls.Add(Me.lblCampo3_11)
        Me.gboxTres.Controls.Add(Me.PictureBox30)
        Me.gboxTres.Controls.Add(Me.txtCampo3_10)
        Me.gboxTres.Controls.Add(Me.lblCampo3_10)
        Me.gboxTres.Controls.Add(Me.PictureBox31)
        Me.gboxTres.Controls.Add(Me.txtCampo3_9)

    End Sub

#End Region

End Class
