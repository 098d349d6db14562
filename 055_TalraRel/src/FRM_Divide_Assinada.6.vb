#Region " Option / Import "
Option Explicit On
Option Strict On
#End Region

#Region " Imports "
Imports ClassesSelleRioNet
Imports System.Data.SqlClient
#End Region

Partial Public Class FRM_Divide_Assinada
    Inherits DevExpress.XtraEditors.XtraForm

    <System.Diagnostics.DebuggerStepThrough()> _
    Private Sub InitializeComponentPart5()
        '
        'PanelInfos
        '
        PanelInfos.Controls.Add(txtTelefone1)
        PanelInfos.Controls.Add(chkBloqueado1)
        PanelInfos.Location = New System.Drawing.Point(296, 0)
        PanelInfos.Name = "PanelInfos"
        PanelInfos.Size = New System.Drawing.Size(456, 32)
        PanelInfos.TabIndex = 299
        PanelInfos.Visible = False
        '
        'txtCodigo12
        '
        txtCodigo12.Font = New System.Drawing.Font("Arial", 8.25!, System.Drawing.FontStyle.Bold, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        txtCodigo12.ForeColor = System.Drawing.Color.Navy
        txtCodigo12.Location = New System.Drawing.Point(111, 272)
        txtCodigo12.Name = "txtCodigo12"
        txtCodigo12.Size = New System.Drawing.Size(81, 22)
        txtCodigo12.TabIndex = 330
        txtCodigo12.Text = "Codigo 12"
        txtCodigo12.TextAlign = System.Drawing.ContentAlignment.MiddleLeft
        txtCodigo12.Visible = False
        '
        'txtTelefone12
        '
        txtTelefone12.Font = New System.Drawing.Font("Arial", 8.25!, System.Drawing.FontStyle.Bold, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        txtTelefone12.ForeColor = System.Drawing.Color.Navy
        txtTelefone12.Location = New System.Drawing.Point(15, 272)
        txtTelefone12.Name = "txtTelefone12"
        txtTelefone12.Size = New System.Drawing.Size(81, 22)
        txtTelefone12.TabIndex = 331
        txtTelefone12.Text = "Telefone 12"
        txtTelefone12.TextAlign = System.Drawing.ContentAlignment.MiddleLeft
        txtTelefone12.Visible = False
        '
        'chkBloqueado12
        '
        chkBloqueado12.Font = New System.Drawing.Font("Tahoma", 8.25!, System.Drawing.FontStyle.Bold)
        chkBloqueado12.ForeColor = System.Drawing.Color.Navy
        chkBloqueado12.Location = New System.Drawing.Point(207, 272)
        chkBloqueado12.Name = "chkBloqueado12"
        chkBloqueado12.Size = New System.Drawing.Size(161, 22)
        chkBloqueado12.TabIndex = 329
        chkBloqueado12.TabStop = False
        chkBloqueado12.Text = "Nao aceitar Pendura 12"
        chkBloqueado12.Visible = False
        '
        'txtCodigo11
        '
        txtCodigo11.Font = New System.Drawing.Font("Arial", 8.25!, System.Drawing.FontStyle.Bold, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        txtCodigo11.ForeColor = System.Drawing.Color.Navy
        txtCodigo11.Location = New System.Drawing.Point(111, 248)
        txtCodigo11.Name = "txtCodigo11"
        txtCodigo11.Size = New System.Drawing.Size(81, 22)
        txtCodigo11.TabIndex = 327
        txtCodigo11.Text = "Codigo 11"
        txtCodigo11.TextAlign = System.Drawing.ContentAlignment.MiddleLeft
        txtCodigo11.Visible = False
        '
        'txtTelefone11
        '
        txtTelefone11.Font = New System.Drawing.Font("Arial", 8.25!, System.Drawing.FontStyle.Bold, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        txtTelefone11.ForeColor = System.Drawing.Color.Navy
        txtTelefone11.Location = New System.Drawing.Point(15, 248)
        txtTelefone11.Name = "txtTelefone11"
        txtTelefone11.Size = New System.Drawing.Size(81, 22)
        txtTelefone11.TabIndex = 328
        txtTelefone11.Text = "Telefone 11"
        txtTelefone11.TextAlign = System.Drawing.ContentAlignment.MiddleLeft
        txtTelefone11.Visible = False
        '
        'chkBloqueado11
        '
        chkBloqueado11.Font = New System.Drawing.Font("Tahoma", 8.25!, System.Drawing.FontStyle.Bold)
        chkBloqueado11.ForeColor = System.Drawing.Color.Navy
        chkBloqueado11.Location = New System.Drawing.Point(207, 248)
        chkBloqueado11.Name = "chkBloqueado11"
        chkBloqueado11.Size = New System.Drawing.Size(161, 22)
        chkBloqueado11.TabIndex = 326
        chkBloqueado11.TabStop = False
        chkBloqueado11.Text = "Nao aceitar Pendura 11"
        chkBloqueado11.Visible = False
        '
        'txtCodigo10
        '
        txtCodigo10.Font = New System.Drawing.Font("Arial", 8.25!, System.Drawing.FontStyle.Bold, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        txtCodigo10.ForeColor = System.Drawing.Color.Navy
        txtCodigo10.Location = New System.Drawing.Point(111, 224)
        txtCodigo10.Name = "txtCodigo10"
        txtCodigo10.Size = New System.Drawing.Size(81, 22)
        txtCodigo10.TabIndex = 324
        txtCodigo10.Text = "Codigo 10"
        txtCodigo10.TextAlign = System.Drawing.ContentAlignment.MiddleLeft
        txtCodigo10.Visible = False
        '
        'txtTelefone10
        '
        txtTelefone10.Font = New System.Drawing.Font("Arial", 8.25!, System.Drawing.FontStyle.Bold, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        txtTelefone10.ForeColor = System.Drawing.Color.Navy
        txtTelefone10.Location = New System.Drawing.Point(15, 224)
        txtTelefone10.Name = "txtTelefone10"
        txtTelefone10.Size = New System.Drawing.Size(81, 22)
        txtTelefone10.TabIndex = 325
        txtTelefone10.Text = "Telefone 10"
        txtTelefone10.TextAlign = System.Drawing.ContentAlignment.MiddleLeft
        txtTelefone10.Visible = False
        '
        'chkBloqueado10
        '
        chkBloqueado10.Font = New System.Drawing.Font("Tahoma", 8.25!, System.Drawing.FontStyle.Bold)
        chkBloqueado10.ForeColor = System.Drawing.Color.Navy
        chkBloqueado10.Location = New System.Drawing.Point(207, 224)
        chkBloqueado10.Name = "chkBloqueado10"
        chkBloqueado10.Size = New System.Drawing.Size(161, 22)
        chkBloqueado10.TabIndex = 323
        chkBloqueado10.TabStop = False
        chkBloqueado10.Text = "Nao aceitar Pendura 10"
        chkBloqueado10.Visible = False
        '
        'txtCodigo9
        '
        txtCodigo9.Font = New System.Drawing.Font("Arial", 8.25!, System.Drawing.FontStyle.Bold, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        txtCodigo9.ForeColor = System.Drawing.Color.Navy
        txtCodigo9.Location = New System.Drawing.Point(111, 200)
        txtCodigo9.Name = "txtCodigo9"
        txtCodigo9.Size = New System.Drawing.Size(81, 22)
        txtCodigo9.TabIndex = 321
        txtCodigo9.Text = "Codigo 9"
        txtCodigo9.TextAlign = System.Drawing.ContentAlignment.MiddleLeft
        txtCodigo9.Visible = False
        '
        'txtTelefone9
        '
        txtTelefone9.Font = New System.Drawing.Font("Arial", 8.25!, System.Drawing.FontStyle.Bold, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        txtTelefone9.ForeColor = System.Drawing.Color.Navy
        txtTelefone9.Location = New System.Drawing.Point(15, 200)
        txtTelefone9.Name = "txtTelefone9"
        txtTelefone9.Size = New System.Drawing.Size(81, 22)
        txtTelefone9.TabIndex = 322
        txtTelefone9.Text = "Telefone 9"
        txtTelefone9.TextAlign = System.Drawing.ContentAlignment.MiddleLeft
        txtTelefone9.Visible = False
        '
        'chkBloqueado9
        '
        chkBloqueado9.Font = New System.Drawing.Font("Tahoma", 8.25!, System.Drawing.FontStyle.Bold)
        chkBloqueado9.ForeColor = System.Drawing.Color.Navy
        chkBloqueado9.Location = New System.Drawing.Point(207, 200)
        chkBloqueado9.Name = "chkBloqueado9"
        chkBloqueado9.Size = New System.Drawing.Size(161, 22)
        chkBloqueado9.TabIndex = 320
        chkBloqueado9.TabStop = False
        chkBloqueado9.Text = "Nao aceitar Pendura 9"
        chkBloqueado9.Visible = False
        '
        'txtCodigo8
        '
        txtCodigo8.Font = New System.Drawing.Font("Arial", 8.25!, System.Drawing.FontStyle.Bold, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        txtCodigo8.ForeColor = System.Drawing.Color.Navy
        txtCodigo8.Location = New System.Drawing.Point(111, 176)
        txtCodigo8.Name = "txtCodigo8"
        txtCodigo8.Size = New System.Drawing.Size(81, 22)
        txtCodigo8.TabIndex = 318
        txtCodigo8.Text = "Codigo 8"
        txtCodigo8.TextAlign = System.Drawing.ContentAlignment.MiddleLeft
        txtCodigo8.Visible = False
        '
        'txtTelefone8
        '
        txtTelefone8.Font = New System.Drawing.Font("Arial", 8.25!, System.Drawing.FontStyle.Bold, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        txtTelefone8.ForeColor = System.Drawing.Color.Navy
        txtTelefone8.Location = New System.Drawing.Point(15, 176)
        txtTelefone8.Name = "txtTelefone8"
        txtTelefone8.Size = New System.Drawing.Size(81, 22)
        txtTelefone8.TabIndex = 319
        txtTelefone8.Text = "Telefone 8"
        txtTelefone8.TextAlign = System.Drawing.ContentAlignment.MiddleLeft
        txtTelefone8.Visible = False
        '
        'chkBloqueado8
        '
        chkBloqueado8.Font = New System.Drawing.Font("Tahoma", 8.25!, System.Drawing.FontStyle.Bold)
        chkBloqueado8.ForeColor = System.Drawing.Color.Navy
        chkBloqueado8.Location = New System.Drawing.Point(207, 176)
        chkBloqueado8.Name = "chkBloqueado8"
        chkBloqueado8.Size = New System.Drawing.Size(161, 22)
        chkBloqueado8.TabIndex = 317
        chkBloqueado8.TabStop = False
        chkBloqueado8.Text = "Nao aceitar Pendura 8"
        chkBloqueado8.Visible = False
        '
        'txtCodigo7
        '
        txtCodigo7.Font = New System.Drawing.Font("Arial", 8.25!, System.Drawing.FontStyle.Bold, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        txtCodigo7.ForeColor = System.Drawing.Color.Navy
        txtCodigo7.Location = New System.Drawing.Point(111, 152)
        txtCodigo7.Name = "txtCodigo7"
        txtCodigo7.Size = New System.Drawing.Size(81, 22)
        txtCodigo7.TabIndex = 315
        txtCodigo7.Text = "Codigo 7"
        txtCodigo7.TextAlign = System.Drawing.ContentAlignment.MiddleLeft
        txtCodigo7.Visible = False
        '
        'txtTelefone7
        '
        txtTelefone7.Font = New System.Drawing.Font("Arial", 8.25!, System.Drawing.FontStyle.Bold, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        txtTelefone7.ForeColor = System.Drawing.Color.Navy
        txtTelefone7.Location = New System.Drawing.Point(15, 152)
        txtTelefone7.Name = "txtTelefone7"
        txtTelefone7.Size = New System.Drawing.Size(81, 22)
        txtTelefone7.TabIndex = 316
        txtTelefone7.Text = "Telefone 7"
        txtTelefone7.TextAlign = System.Drawing.ContentAlignment.MiddleLeft
        txtTelefone7.Visible = False
        '
        'chkBloqueado7
        '
        chkBloqueado7.Font = New System.Drawing.Font("Tahoma", 8.25!, System.Drawing.FontStyle.Bold)
        chkBloqueado7.ForeColor = System.Drawing.Color.Navy
        chkBloqueado7.Location = New System.Drawing.Point(207, 152)
        chkBloqueado7.Name = "chkBloqueado7"
        chkBloqueado7.Size = New System.Drawing.Size(161, 22)
        chkBloqueado7.TabIndex = 314
        chkBloqueado7.TabStop = False
        chkBloqueado7.Text = "Nao aceitar Pendura 7"
        chkBloqueado7.Visible = False
        '
        'txtCodigo6
        '
        txtCodigo6.Font = New System.Drawing.Font("Arial", 8.25!, System.Drawing.FontStyle.Bold, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        txtCodigo6.ForeColor = System.Drawing.Color.Navy
        txtCodigo6.Location = New System.Drawing.Point(111, 128)
        txtCodigo6.Name = "txtCodigo6"
        txtCodigo6.Size = New System.Drawing.Size(81, 22)
        txtCodigo6.TabIndex = 312
        txtCodigo6.Text = "Codigo 6"
        txtCodigo6.TextAlign = System.Drawing.ContentAlignment.MiddleLeft
        txtCodigo6.Visible = False
        '
        'txtTelefone6
        '
        txtTelefone6.Font = New System.Drawing.Font("Arial", 8.25!, System.Drawing.FontStyle.Bold, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        txtTelefone6.ForeColor = System.Drawing.Color.Navy
        txtTelefone6.Location = New System.Drawing.Point(15, 128)
        txtTelefone6.Name = "txtTelefone6"
        txtTelefone6.Size = New System.Drawing.Size(81, 22)
        txtTelefone6.TabIndex = 313
        txtTelefone6.Text = "Telefone 6"
        txtTelefone6.TextAlign = System.Drawing.ContentAlignment.MiddleLeft
        txtTelefone6.Visible = False
        '
        'chkBloqueado6
        '
        chkBloqueado6.Font = New System.Drawing.Font("Tahoma", 8.25!, System.Drawing.FontStyle.Bold)
        chkBloqueado6.ForeColor = System.Drawing.Color.Navy
        chkBloqueado6.Location = New System.Drawing.Point(207, 128)
        chkBloqueado6.Name = "chkBloqueado6"
        chkBloqueado6.Size = New System.Drawing.Size(161, 22)
        chkBloqueado6.TabIndex = 311
        chkBloqueado6.TabStop = False
        chkBloqueado6.Text = "Nao aceitar Pendura 6"
        chkBloqueado6.Visible = False
        '
        'txtCodigo5
        '
        txtCodigo5.Font = New System.Drawing.Font("Arial", 8.25!, System.Drawing.FontStyle.Bold, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        txtCodigo5.ForeColor = System.Drawing.Color.Navy
        txtCodigo5.Location = New System.Drawing.Point(111, 104)
        txtCodigo5.Name = "txtCodigo5"
        txtCodigo5.Size = New System.Drawing.Size(81, 22)
        txtCodigo5.TabIndex = 309
        txtCodigo5.Text = "Codigo 5"
        txtCodigo5.TextAlign = System.Drawing.ContentAlignment.MiddleLeft
        txtCodigo5.Visible = False
        '
        'txtTelefone5
        '
        txtTelefone5.Font = New System.Drawing.Font("Arial", 8.25!, System.Drawing.FontStyle.Bold, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        txtTelefone5.ForeColor = System.Drawing.Color.Navy
        txtTelefone5.Location = New System.Drawing.Point(15, 104)
        txtTelefone5.Name = "txtTelefone5"
        txtTelefone5.Size = New System.Drawing.Size(81, 22)
        txtTelefone5.TabIndex = 310
        txtTelefone5.Text = "Telefone 5"
        txtTelefone5.TextAlign = System.Drawing.ContentAlignment.MiddleLeft
        txtTelefone5.Visible = False
        '
        'chkBloqueado5
        '
        chkBloqueado5.Font = New System.Drawing.Font("Tahoma", 8.25!, System.Drawing.FontStyle.Bold)
        chkBloqueado5.ForeColor = System.Drawing.Color.Navy
        chkBloqueado5.Location = New System.Drawing.Point(207, 104)
        chkBloqueado5.Name = "chkBloqueado5"
        chkBloqueado5.Size = New System.Drawing.Size(161, 22)
        chkBloqueado5.TabIndex = 308
        chkBloqueado5.TabStop = False
        chkBloqueado5.Text = "Nao aceitar Pendura 5"
        chkBloqueado5.Visible = False
        '
        'txtCodigo4
        '
        txtCodigo4.Font = New System.Drawing.Font("Arial", 8.25!, System.Drawing.FontStyle.Bold, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        txtCodigo4.ForeColor = System.Drawing.Color.Navy
        txtCodigo4.Location = New System.Drawing.Point(111, 80)
        txtCodigo4.Name = "txtCodigo4"
        txtCodigo4.Size = New System.Drawing.Size(81, 22)
        txtCodigo4.TabIndex = 306
        txtCodigo4.Text = "Codigo 4"
        txtCodigo4.TextAlign = System.Drawing.ContentAlignment.MiddleLeft
        txtCodigo4.Visible = False
        '
        'txtTelefone4
        '
        txtTelefone4.Font = New System.Drawing.Font("Arial", 8.25!, System.Drawing.FontStyle.Bold, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        txtTelefone4.ForeColor = System.Drawing.Color.Navy
        txtTelefone4.Location = New System.Drawing.Point(15, 80)
        txtTelefone4.Name = "txtTelefone4"
        txtTelefone4.Size = New System.Drawing.Size(81, 22)
        txtTelefone4.TabIndex = 307
        txtTelefone4.Text = "Telefone 4"
        txtTelefone4.TextAlign = System.Drawing.ContentAlignment.MiddleLeft
        txtTelefone4.Visible = False
        '
        'chkBloqueado4
        '
        chkBloqueado4.Font = New System.Drawing.Font("Tahoma", 8.25!, System.Drawing.FontStyle.Bold)
        chkBloqueado4.ForeColor = System.Drawing.Color.Navy
        chkBloqueado4.Location = New System.Drawing.Point(207, 80)
        chkBloqueado4.Name = "chkBloqueado4"
        chkBloqueado4.Size = New System.Drawing.Size(161, 22)
        chkBloqueado4.TabIndex = 305
        chkBloqueado4.TabStop = False
        chkBloqueado4.Text = "Nao aceitar Pendura 4"
        chkBloqueado4.Visible = False
        '
        'txtCodigo3
        '
        txtCodigo3.Font = New System.Drawing.Font("Arial", 8.25!, System.Drawing.FontStyle.Bold, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        txtCodigo3.ForeColor = System.Drawing.Color.Navy
        txtCodigo3.Location = New System.Drawing.Point(111, 56)
        txtCodigo3.Name = "txtCodigo3"
        txtCodigo3.Size = New System.Drawing.Size(81, 22)
        txtCodigo3.TabIndex = 303
        txtCodigo3.Text = "Codigo 3"
        txtCodigo3.TextAlign = System.Drawing.ContentAlignment.MiddleLeft
        txtCodigo3.Visible = False
        '
        'txtTelefone3
        '
        txtTelefone3.Font = New System.Drawing.Font("Arial", 8.25!, System.Drawing.FontStyle.Bold, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        txtTelefone3.ForeColor = System.Drawing.Color.Navy
        txtTelefone3.Location = New System.Drawing.Point(15, 56)
        txtTelefone3.Name = "txtTelefone3"
        txtTelefone3.Size = New System.Drawing.Size(81, 22)
        txtTelefone3.TabIndex = 304
        txtTelefone3.Text = "Telefone 3"
        txtTelefone3.TextAlign = System.Drawing.ContentAlignment.MiddleLeft
        txtTelefone3.Visible = False
        '
        'chkBloqueado3
        '
        chkBloqueado3.Font = New System.Drawing.Font("Tahoma", 8.25!, System.Drawing.FontStyle.Bold)
        chkBloqueado3.ForeColor = System.Drawing.Color.Navy
        chkBloqueado3.Location = New System.Drawing.Point(207, 56)
        chkBloqueado3.Name = "chkBloqueado3"
        chkBloqueado3.Size = New System.Drawing.Size(161, 22)
        chkBloqueado3.TabIndex = 302
        chkBloqueado3.TabStop = False
        chkBloqueado3.Text = "Nao aceitar Pendura 3"
        chkBloqueado3.Visible = False
        '
        'txtCodigo2
        '
        txtCodigo2.Font = New System.Drawing.Font("Arial", 8.25!, System.Drawing.FontStyle.Bold, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        txtCodigo2.ForeColor = System.Drawing.Color.Navy
        txtCodigo2.Location = New System.Drawing.Point(111, 32)
        txtCodigo2.Name = "txtCodigo2"
        txtCodigo2.Size = New System.Drawing.Size(81, 22)
        txtCodigo2.TabIndex = 300
        txtCodigo2.Text = "Codigo 2"
        txtCodigo2.TextAlign = System.Drawing.ContentAlignment.MiddleLeft
        txtCodigo2.Visible = False
        '
        'txtTelefone2
        '
        txtTelefone2.Font = New System.Drawing.Font("Arial", 8.25!, System.Drawing.FontStyle.Bold, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        txtTelefone2.ForeColor = System.Drawing.Color.Navy
        txtTelefone2.Location = New System.Drawing.Point(15, 32)
        txtTelefone2.Name = "txtTelefone2"
        txtTelefone2.Size = New System.Drawing.Size(81, 22)
        txtTelefone2.TabIndex = 301
        txtTelefone2.Text = "Telefone 2"
        txtTelefone2.TextAlign = System.Drawing.ContentAlignment.MiddleLeft
        txtTelefone2.Visible = False
        '
        'chkBloqueado2
        '
        chkBloqueado2.Font = New System.Drawing.Font("Tahoma", 8.25!, System.Drawing.FontStyle.Bold)
        chkBloqueado2.ForeColor = System.Drawing.Color.Navy
        chkBloqueado2.Location = New System.Drawing.Point(207, 32)
        chkBloqueado2.Name = "chkBloqueado2"
        chkBloqueado2.Size = New System.Drawing.Size(161, 22)
        chkBloqueado2.TabIndex = 299
        chkBloqueado2.TabStop = False
        chkBloqueado2.Text = "Nao aceitar Pendura 2"
        chkBloqueado2.Visible = False
        '
        'txtLoja12
        '
        txtLoja12.Font = New System.Drawing.Font("Arial", 8.25!, System.Drawing.FontStyle.Bold, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        txtLoja12.ForeColor = System.Drawing.Color.Navy
        txtLoja12.Location = New System.Drawing.Point(384, 271)
        txtLoja12.Name = "txtLoja12"
        txtLoja12.Size = New System.Drawing.Size(56, 22)
        txtLoja12.TabIndex = 343
        txtLoja12.Text = "Loja 12"
        txtLoja12.TextAlign = System.Drawing.ContentAlignment.MiddleLeft
        txtLoja12.Visible = False
        '
        'txtLoja11
        '
        txtLoja11.Font = New System.Drawing.Font("Arial", 8.25!, System.Drawing.FontStyle.Bold, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        txtLoja11.ForeColor = System.Drawing.Color.Navy
        txtLoja11.Location = New System.Drawing.Point(384, 247)
        txtLoja11.Name = "txtLoja11"
        txtLoja11.Size = New System.Drawing.Size(56, 22)
        txtLoja11.TabIndex = 342
        txtLoja11.Text = "Loja 11"
        txtLoja11.TextAlign = System.Drawing.ContentAlignment.MiddleLeft
        txtLoja11.Visible = False
        '
        'txtLoja10
        '
        txtLoja10.Font = New System.Drawing.Font("Arial", 8.25!, System.Drawing.FontStyle.Bold, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        txtLoja10.ForeColor = System.Drawing.Color.Navy
        txtLoja10.Location = New System.Drawing.Point(384, 223)
        txtLoja10.Name = "txtLoja10"
        txtLoja10.Size = New System.Drawing.Size(56, 22)
        txtLoja10.TabIndex = 341
        txtLoja10.Text = "Loja 10"
        txtLoja10.TextAlign = System.Drawing.ContentAlignment.MiddleLeft
        txtLoja10.Visible = False
        '
        'txtLoja9
        '
        txtLoja9.Font = New System.Drawing.Font("Arial", 8.25!, System.Drawing.FontStyle.Bold, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        txtLoja9.ForeColor = System.Drawing.Color.Navy
        txtLoja9.Location = New System.Drawing.Point(384, 199)
        txtLoja9.Name = "txtLoja9"
        txtLoja9.Size = New System.Drawing.Size(56, 22)
        txtLoja9.TabIndex = 340
        txtLoja9.Text = "Loja 9"
        txtLoja9.TextAlign = System.Drawing.ContentAlignment.MiddleLeft
        txtLoja9.Visible = False
        '
        'txtLoja8
        '
        txtLoja8.Font = New System.Drawing.Font("Arial", 8.25!, System.Drawing.FontStyle.Bold, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        txtLoja8.ForeColor = System.Drawing.Color.Navy
        txtLoja8.Location = New System.Drawing.Point(384, 175)
        txtLoja8.Name = "txtLoja8"
        txtLoja8.Size = New System.Drawing.Size(56, 22)
        txtLoja8.TabIndex = 339
        txtLoja8.Text = "Loja 8"
        txtLoja8.TextAlign = System.Drawing.ContentAlignment.MiddleLeft
        txtLoja8.Visible = False
        '
        'txtLoja7
        '
        txtLoja7.Font = New System.Drawing.Font("Arial", 8.25!, System.Drawing.FontStyle.Bold, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        txtLoja7.ForeColor = System.Drawing.Color.Navy
        txtLoja7.Location = New System.Drawing.Point(384, 151)
        txtLoja7.Name = "txtLoja7"
        txtLoja7.Size = New System.Drawing.Size(56, 22)
        txtLoja7.TabIndex = 338
        txtLoja7.Text = "Loja 7"
        txtLoja7.TextAlign = System.Drawing.ContentAlignment.MiddleLeft
        txtLoja7.Visible = False
        '
        'txtLoja6
        '
        txtLoja6.Font = New System.Drawing.Font("Arial", 8.25!, System.Drawing.FontStyle.Bold, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        txtLoja6.ForeColor = System.Drawing.Color.Navy
        txtLoja6.Location = New System.Drawing.Point(384, 127)
        txtLoja6.Name = "txtLoja6"
        txtLoja6.Size = New System.Drawing.Size(56, 22)
        txtLoja6.TabIndex = 337
        txtLoja6.Text = "Loja 6"
        txtLoja6.TextAlign = System.Drawing.ContentAlignment.MiddleLeft
        txtLoja6.Visible = False
        '
        'txtLoja5
        '
        txtLoja5.Font = New System.Drawing.Font("Arial", 8.25!, System.Drawing.FontStyle.Bold, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        txtLoja5.ForeColor = System.Drawing.Color.Navy
        txtLoja5.Location = New System.Drawing.Point(384, 103)
        txtLoja5.Name = "txtLoja5"
        txtLoja5.Size = New System.Drawing.Size(56, 22)
        txtLoja5.TabIndex = 336
        txtLoja5.Text = "Loja 5"
        txtLoja5.TextAlign = System.Drawing.ContentAlignment.MiddleLeft
        txtLoja5.Visible = False
        '
        'txtLoja4
        '
        txtLoja4.Font = New System.Drawing.Font("Arial", 8.25!, System.Drawing.FontStyle.Bold, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        txtLoja4.ForeColor = System.Drawing.Color.Navy
        txtLoja4.Location = New System.Drawing.Point(384, 79)
        txtLoja4.Name = "txtLoja4"
        txtLoja4.Size = New System.Drawing.Size(56, 22)
        txtLoja4.TabIndex = 335
        txtLoja4.Text = "Loja 4"
        txtLoja4.TextAlign = System.Drawing.ContentAlignment.MiddleLeft
        txtLoja4.Visible = False
        '
        'txtLoja3
        '
        txtLoja3.Font = New System.Drawing.Font("Arial", 8.25!, System.Drawing.FontStyle.Bold, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        txtLoja3.ForeColor = System.Drawing.Color.Navy
        txtLoja3.Location = New System.Drawing.Point(384, 55)
        txtLoja3.Name = "txtLoja3"
        txtLoja3.Size = New System.Drawing.Size(56, 22)
        txtLoja3.TabIndex = 334
        txtLoja3.Text = "Loja 3"
        txtLoja3.TextAlign = System.Drawing.ContentAlignment.MiddleLeft
        txtLoja3.Visible = False
        '
        'txtLoja2
        '
        txtLoja2.Font = New System.Drawing.Font("Arial", 8.25!, System.Drawing.FontStyle.Bold, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        txtLoja2.ForeColor = System.Drawing.Color.Navy
        txtLoja2.Location = New System.Drawing.Point(384, 31)
        txtLoja2.Name = "txtLoja2"
        txtLoja2.Size = New System.Drawing.Size(56, 22)
        txtLoja2.TabIndex = 333
        txtLoja2.Text = "Loja 2"
        txtLoja2.TextAlign = System.Drawing.ContentAlignment.MiddleLeft
        txtLoja2.Visible = False
        '
        'txtLoja1
        '
        txtLoja1.Font = New System.Drawing.Font("Arial", 8.25!, System.Drawing.FontStyle.Bold, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        txtLoja1.ForeColor = System.Drawing.Color.Navy
        txtLoja1.Location = New System.Drawing.Point(384, 7)
        txtLoja1.Name = "txtLoja1"
        txtLoja1.Size = New System.Drawing.Size(56, 22)
        txtLoja1.TabIndex = 332
        txtLoja1.Text = "Loja 1"
        txtLoja1.TextAlign = System.Drawing.ContentAlignment.MiddleLeft
        txtLoja1.Visible = False
        '
        'lblLoja
        '
        lblLoja.Font = New System.Drawing.Font("Tahoma", 8.25!, System.Drawing.FontStyle.Bold)
        lblLoja.ForeColor = System.Drawing.Color.Navy
        lblLoja.Location = New System.Drawing.Point(232, 12)
        lblLoja.Name = "lblLoja"
        lblLoja.Size = New System.Drawing.Size(48, 22)
        lblLoja.TabIndex = 367
        lblLoja.Text = "Loja :"
        lblLoja.TextAlign = System.Drawing.ContentAlignment.MiddleLeft
        '
        'cbLoja
        '
        cbLoja.Font = New System.Drawing.Font("Tahoma", 8.25!, System.Drawing.FontStyle.Bold)
        cbLoja.ForeColor = System.Drawing.Color.Navy
        cbLoja.Location = New System.Drawing.Point(272, 12)
        cbLoja.MaxLength = 4
        cbLoja.Name = "cbLoja"
        cbLoja.Size = New System.Drawing.Size(64, 22)
        cbLoja.TabIndex = 368
        '
        'FRM_Divide_Assinada
        '
        Me.Appearance.BackColor = System.Drawing.Color.FromArgb(CType(CType(166, Byte), Integer), CType(CType(198, Byte), Integer), CType(CType(239, Byte), Integer))
        Me.Appearance.Options.UseBackColor = True
        Me.AutoScaleBaseSize = New System.Drawing.Size(5, 14)
        Me.ClientSize = New System.Drawing.Size(762, 512)
        Me.ControlBox = False
        Me.Controls.Add(PanelInfos)
        Me.Controls.Add(PowerButtonGaveta)
        Me.Controls.Add(PowerButtonFim)
        Me.Controls.Add(PowerButton7)
        Me.Controls.Add(Panel1)
        Me.FormBorderStyle = System.Windows.Forms.FormBorderStyle.FixedSingle
        Me.KeyPreview = True
        Me.MaximizeBox = False
        Me.MinimizeBox = False
        Me.Name = "FRM_Divide_Assinada"
        Me.ShowInTaskbar = False
        Me.StartPosition = System.Windows.Forms.FormStartPosition.CenterScreen
        Me.Text = ":: Clientes Conta Assinada ::"
        Me.Panel1.ResumeLayout(False)
        Me.PanelInfos.ResumeLayout(False)
        Me.ResumeLayout(False)
    End Sub

End Class
