<Global.Microsoft.VisualBasic.CompilerServices.DesignerGenerated()> _
    Partial Class frmPrincipal
    Inherits System.Windows.Forms.Form

    'Form overrides dispose to clean up the component list.
    <System.Diagnostics.DebuggerNonUserCode()> _
    Protected Overrides Sub Dispose(ByVal disposing As Boolean)
        If disposing AndAlso components IsNot Nothing Then
            components.Dispose()
        End If
        MyBase.Dispose(disposing)
    End Sub

    'Required by the Windows Form Designer
    Private components As System.ComponentModel.IContainer

    Friend WithEvents btnOK As System.Windows.Forms.Button
    Friend WithEvents Label1 As System.Windows.Forms.Label
    Friend WithEvents Label22 As System.Windows.Forms.Label
    Friend WithEvents gbxUm As System.Windows.Forms.GroupBox
    Friend WithEvents lbl_Laudo As System.Windows.Forms.Label
    Friend WithEvents lbl_CNPJ As System.Windows.Forms.Label
    Friend WithEvents lbl_Empresa As System.Windows.Forms.Label
    Friend WithEvents lbl_Endereco As System.Windows.Forms.Label
    Friend WithEvents lbl_Telefone As System.Windows.Forms.Label
    Friend WithEvents lbl_NomeComercial As System.Windows.Forms.Label
    Friend WithEvents lbl_Versao As System.Windows.Forms.Label
    Friend WithEvents lbl_Contato As System.Windows.Forms.Label
    Friend WithEvents lbl_MD5 As System.Windows.Forms.Label
    Friend WithEvents lbl_ArquivoExecutavel As System.Windows.Forms.Label
    Friend WithEvents txt_Laudo As System.Windows.Forms.Label
    Friend WithEvents txt_CNPJ As System.Windows.Forms.Label
    Friend WithEvents txt_Endereco As System.Windows.Forms.Label
    Friend WithEvents txt_Empresa As System.Windows.Forms.Label
    Friend WithEvents txt_NomeComercial As System.Windows.Forms.Label
    Friend WithEvents txt_Contato As System.Windows.Forms.Label
    Friend WithEvents txt_Telefone As System.Windows.Forms.Label
    Friend WithEvents txt_Versao As System.Windows.Forms.Label
    Friend WithEvents txt_MD5 As System.Windows.Forms.Label
    Friend WithEvents txt_ArquivoExecutavel As System.Windows.Forms.Label
    'NOTE: The following procedure is required by the Windows Form Designer
    'It can be modified using the Windows Form Designer.  
    'Do not modify it using the code editor.
    <System.Diagnostics.DebuggerStepThrough()> _
    Private Sub InitializeComponent()
        Me.btnOK = New System.Windows.Forms.Button
        Me.gbxUm = New System.Windows.Forms.GroupBox
        Me.Label22 = New System.Windows.Forms.Label
        Me.txt_MD5 = New System.Windows.Forms.Label
        Me.txt_ArquivoExecutavel = New System.Windows.Forms.Label
        Me.txt_Versao = New System.Windows.Forms.Label
        Me.txt_NomeComercial = New System.Windows.Forms.Label
        Me.txt_Contato = New System.Windows.Forms.Label
        Me.txt_Telefone = New System.Windows.Forms.Label
        Me.txt_Endereco = New System.Windows.Forms.Label
        Me.txt_Empresa = New System.Windows.Forms.Label
        Me.txt_CNPJ = New System.Windows.Forms.Label
        Me.txt_Laudo = New System.Windows.Forms.Label
        Me.lbl_MD5 = New System.Windows.Forms.Label
        Me.lbl_ArquivoExecutavel = New System.Windows.Forms.Label
        Me.lbl_Versao = New System.Windows.Forms.Label
        Me.lbl_NomeComercial = New System.Windows.Forms.Label
        Me.lbl_Telefone = New System.Windows.Forms.Label
        Me.lbl_Endereco = New System.Windows.Forms.Label
        Me.lbl_Empresa = New System.Windows.Forms.Label
        Me.lbl_CNPJ = New System.Windows.Forms.Label
        Me.lbl_Laudo = New System.Windows.Forms.Label
        Me.Label1 = New System.Windows.Forms.Label
        Me.lbl_Contato = New System.Windows.Forms.Label
        Me.gbxUm.SuspendLayout()
        Me.SuspendLayout()
        '
        'btnOK
        '
        Me.btnOK.Location = New System.Drawing.Point(168, 383)
        Me.btnOK.Name = "btnOK"
        Me.btnOK.TabIndex = 0
        Me.btnOK.Text = "OK"
        '
        'gbxUm
        '
        Me.gbxUm.Anchor = CType((((System.Windows.Forms.AnchorStyles.Top Or System.Windows.Forms.AnchorStyles.Bottom) _
                    Or System.Windows.Forms.AnchorStyles.Left) _
                    Or System.Windows.Forms.AnchorStyles.Right), System.Windows.Forms.AnchorStyles)
        Me.gbxUm.Controls.Add(Me.Label22)
        Me.gbxUm.Controls.Add(Me.txt_MD5)
        Me.gbxUm.Controls.Add(Me.txt_ArquivoExecutavel)
        Me.gbxUm.Controls.Add(Me.txt_Versao)
        Me.gbxUm.Controls.Add(Me.txt_NomeComercial)
        Me.gbxUm.Controls.Add(Me.txt_Contato)
        Me.gbxUm.Controls.Add(Me.txt_Telefone)
        Me.gbxUm.Controls.Add(Me.txt_Endereco)
        Me.gbxUm.Controls.Add(Me.txt_Empresa)
        Me.gbxUm.Controls.Add(Me.txt_CNPJ)
        Me.gbxUm.Controls.Add(Me.txt_Laudo)
        Me.gbxUm.Controls.Add(Me.lbl_MD5)
        Me.gbxUm.Controls.Add(Me.lbl_ArquivoExecutavel)
        Me.gbxUm.Controls.Add(Me.lbl_Versao)
        Me.gbxUm.Controls.Add(Me.lbl_NomeComercial)
        Me.gbxUm.Controls.Add(Me.lbl_Telefone)
        Me.gbxUm.Controls.Add(Me.lbl_Endereco)
        Me.gbxUm.Controls.Add(Me.lbl_Empresa)
        Me.gbxUm.Controls.Add(Me.lbl_CNPJ)
        Me.gbxUm.Controls.Add(Me.lbl_Laudo)
        Me.gbxUm.Controls.Add(Me.Label1)
        Me.gbxUm.Controls.Add(Me.lbl_Contato)
        Me.gbxUm.Font = New System.Drawing.Font("Microsoft Sans Serif", 8.25!, System.Drawing.FontStyle.Bold, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.gbxUm.ForeColor = System.Drawing.Color.Navy
        Me.gbxUm.Location = New System.Drawing.Point(9, 8)
        Me.gbxUm.Name = "gbxUm"
        Me.gbxUm.Size = New System.Drawing.Size(391, 368)
        Me.gbxUm.TabIndex = 1
        Me.gbxUm.TabStop = False
        '
        'Label22
        '
        Me.Label22.Font = New System.Drawing.Font("Microsoft Sans Serif", 9.0!, CType((System.Drawing.FontStyle.Bold Or System.Drawing.FontStyle.Underline), System.Drawing.FontStyle), System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.Label22.ForeColor = System.Drawing.Color.Red
        Me.Label22.Location = New System.Drawing.Point(19, 305)
        Me.Label22.Name = "Label22"
        Me.Label22.Size = New System.Drawing.Size(352, 48)
        Me.Label22.TabIndex = 21
        Me.Label22.Text = "Importante: Entrar em contato com a Secretária de Fazenda do seu Estado e comunic" & _
            "ar-los da atualização de versão do seu aplicativo de automação comercial PAF-ECF" & _
            "."
        Me.Label22.TextAlign = System.Drawing.ContentAlignment.MiddleCenter
        '
        'txt_MD5
        '
        Me.txt_MD5.Font = New System.Drawing.Font("Microsoft Sans Serif", 8.25!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.txt_MD5.Location = New System.Drawing.Point(136, 272)
        Me.txt_MD5.Name = "txt_MD5"
        Me.txt_MD5.Size = New System.Drawing.Size(216, 23)
        Me.txt_MD5.TabIndex = 20
        Me.txt_MD5.Text = "333e6a621902212c77017b36b986d5d5"
        Me.txt_MD5.TextAlign = System.Drawing.ContentAlignment.MiddleLeft
        '
        'txt_ArquivoExecutavel
        '
        Me.txt_ArquivoExecutavel.Font = New System.Drawing.Font("Microsoft Sans Serif", 8.25!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.txt_ArquivoExecutavel.Location = New System.Drawing.Point(136, 248)
        Me.txt_ArquivoExecutavel.Name = "txt_ArquivoExecutavel"
        Me.txt_ArquivoExecutavel.Size = New System.Drawing.Size(216, 23)
        Me.txt_ArquivoExecutavel.TabIndex = 19
        Me.txt_ArquivoExecutavel.Text = "SelleRio.exe"
        Me.txt_ArquivoExecutavel.TextAlign = System.Drawing.ContentAlignment.MiddleLeft
        '
        'txt_Versao
        '
        Me.txt_Versao.Font = New System.Drawing.Font("Microsoft Sans Serif", 8.25!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.txt_Versao.Location = New System.Drawing.Point(136, 224)
        Me.txt_Versao.Name = "txt_Versao"
        Me.txt_Versao.Size = New System.Drawing.Size(216, 23)
        Me.txt_Versao.TabIndex = 18
        Me.txt_Versao.Text = "01.36"
        Me.txt_Versao.TextAlign = System.Drawing.ContentAlignment.MiddleLeft
        '
        'txt_NomeComercial
        '
        Me.txt_NomeComercial.Font = New System.Drawing.Font("Microsoft Sans Serif", 8.25!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.txt_NomeComercial.Location = New System.Drawing.Point(136, 200)
        Me.txt_NomeComercial.Name = "txt_NomeComercial"
        Me.txt_NomeComercial.Size = New System.Drawing.Size(216, 23)
        Me.txt_NomeComercial.TabIndex = 17
        Me.txt_NomeComercial.Text = "Pririro SelleRio"
        Me.txt_NomeComercial.TextAlign = System.Drawing.ContentAlignment.MiddleLeft
        '
        'txt_Contato
        '
        Me.txt_Contato.Font = New System.Drawing.Font("Microsoft Sans Serif", 8.25!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.txt_Contato.Location = New System.Drawing.Point(136, 176)
        Me.txt_Contato.Name = "txt_Contato"
        Me.txt_Contato.Size = New System.Drawing.Size(216, 23)
        Me.txt_Contato.TabIndex = 16
        Me.txt_Contato.Text = "Maria"
        Me.txt_Contato.TextAlign = System.Drawing.ContentAlignment.MiddleLeft
        '
        'txt_Telefone
        '
        Me.txt_Telefone.Font = New System.Drawing.Font("Microsoft Sans Serif", 8.25!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.txt_Telefone.Location = New System.Drawing.Point(136, 152)
        Me.txt_Telefone.Name = "txt_Telefone"
        Me.txt_Telefone.Size = New System.Drawing.Size(216, 23)
        Me.txt_Telefone.TabIndex = 15
        Me.txt_Telefone.Text = "(11) 5555-0100"
        Me.txt_Telefone.TextAlign = System.Drawing.ContentAlignment.MiddleLeft
        '
        'txt_Endereco
        '
        Me.txt_Endereco.Font = New System.Drawing.Font("Microsoft Sans Serif", 8.25!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.txt_Endereco.Location = New System.Drawing.Point(136, 128)
        Me.txt_Endereco.Name = "txt_Endereco"
        Me.txt_Endereco.Size = New System.Drawing.Size(216, 23)
        Me.txt_Endereco.TabIndex = 14
        Me.txt_Endereco.Text = "Rua das Flores, 100 - 1º andar "
        Me.txt_Endereco.TextAlign = System.Drawing.ContentAlignment.MiddleLeft
        '
        'txt_Empresa
        '
        Me.txt_Empresa.Font = New System.Drawing.Font("Microsoft Sans Serif", 8.25!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.txt_Empresa.Location = New System.Drawing.Point(136, 104)
        Me.txt_Empresa.Name = "txt_Empresa"
        Me.txt_Empresa.Size = New System.Drawing.Size(216, 23)
        Me.txt_Empresa.TabIndex = 13
        Me.txt_Empresa.Text = "Sellerio Sistemas de Automação"
        Me.txt_Empresa.TextAlign = System.Drawing.ContentAlignment.MiddleLeft
        '
        'txt_CNPJ
        '
        Me.txt_CNPJ.Font = New System.Drawing.Font("Microsoft Sans Serif", 8.25!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.txt_CNPJ.Location = New System.Drawing.Point(136, 80)
        Me.txt_CNPJ.Name = "txt_CNPJ"
        Me.txt_CNPJ.Size = New System.Drawing.Size(216, 23)
        Me.txt_CNPJ.TabIndex = 12
        Me.txt_CNPJ.Text = "00.000.000/0001-00"
        Me.txt_CNPJ.TextAlign = System.Drawing.ContentAlignment.MiddleLeft
        '
        'txt_Laudo
        '
        Me.txt_Laudo.Font = New System.Drawing.Font("Microsoft Sans Serif", 8.25!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.txt_Laudo.Location = New System.Drawing.Point(136, 56)
        Me.txt_Laudo.Name = "txt_Laudo"
        Me.txt_Laudo.Size = New System.Drawing.Size(216, 23)
        Me.txt_Laudo.TabIndex = 11
        Me.txt_Laudo.Text = "POL3112010"
        Me.txt_Laudo.TextAlign = System.Drawing.ContentAlignment.MiddleLeft
        '
        'lbl_MD5
        '
        Me.lbl_MD5.Location = New System.Drawing.Point(24, 272)
        Me.lbl_MD5.Name = "lbl_MD5"
        Me.lbl_MD5.Size = New System.Drawing.Size(120, 23)
        Me.lbl_MD5.TabIndex = 9
        Me.lbl_MD5.Text = "MD-5:"
        Me.lbl_MD5.TextAlign = System.Drawing.ContentAlignment.MiddleLeft
        '
        'lbl_ArquivoExecutavel
        '
        Me.lbl_ArquivoExecutavel.Location = New System.Drawing.Point(24, 248)
        Me.lbl_ArquivoExecutavel.Name = "lbl_ArquivoExecutavel"
        Me.lbl_ArquivoExecutavel.Size = New System.Drawing.Size(120, 23)
        Me.lbl_ArquivoExecutavel.TabIndex = 8
        Me.lbl_ArquivoExecutavel.Text = "Arquivo Executável:"
        Me.lbl_ArquivoExecutavel.TextAlign = System.Drawing.ContentAlignment.MiddleLeft
        '
        'lbl_Versao
        '
        Me.lbl_Versao.Location = New System.Drawing.Point(24, 224)
        Me.lbl_Versao.Name = "lbl_Versao"
        Me.lbl_Versao.Size = New System.Drawing.Size(120, 23)
        Me.lbl_Versao.TabIndex = 7
        Me.lbl_Versao.Text = "Versão:"
        Me.lbl_Versao.TextAlign = System.Drawing.ContentAlignment.MiddleLeft
        '
        'lbl_NomeComercial
        '
        Me.lbl_NomeComercial.Location = New System.Drawing.Point(24, 200)
        Me.lbl_NomeComercial.Name = "lbl_NomeComercial"
        Me.lbl_NomeComercial.Size = New System.Drawing.Size(120, 23)
        Me.lbl_NomeComercial.TabIndex = 6
        Me.lbl_NomeComercial.Text = "Nome Comercial:"
        Me.lbl_NomeComercial.TextAlign = System.Drawing.ContentAlignment.MiddleLeft
        '
        'lbl_Telefone
        '
        Me.lbl_Telefone.Location = New System.Drawing.Point(24, 152)
        Me.lbl_Telefone.Name = "lbl_Telefone"
        Me.lbl_Telefone.Size = New System.Drawing.Size(120, 23)
        Me.lbl_Telefone.TabIndex = 5
        Me.lbl_Telefone.Text = "Telefone:"
        Me.lbl_Telefone.TextAlign = System.Drawing.ContentAlignment.MiddleLeft
        '
        'lbl_Endereco
        '
        Me.lbl_Endereco.Location = New System.Drawing.Point(24, 128)
        Me.lbl_Endereco.Name = "lbl_Endereco"
        Me.lbl_Endereco.Size = New System.Drawing.Size(120, 23)
        Me.lbl_Endereco.TabIndex = 4
        Me.lbl_Endereco.Text = "Endereço:"
        Me.lbl_Endereco.TextAlign = System.Drawing.ContentAlignment.MiddleLeft
        '
        'lbl_Empresa
        '
        Me.lbl_Empresa.Location = New System.Drawing.Point(24, 104)
        Me.lbl_Empresa.Name = "lbl_Empresa"
        Me.lbl_Empresa.Size = New System.Drawing.Size(120, 23)
        Me.lbl_Empresa.TabIndex = 3
        Me.lbl_Empresa.Text = "Empresa:"
        Me.lbl_Empresa.TextAlign = System.Drawing.ContentAlignment.MiddleLeft
        '
        'lbl_CNPJ
        '
        Me.lbl_CNPJ.Location = New System.Drawing.Point(24, 80)
        Me.lbl_CNPJ.Name = "lbl_CNPJ"
        Me.lbl_CNPJ.Size = New System.Drawing.Size(120, 23)
        Me.lbl_CNPJ.TabIndex = 2
        Me.lbl_CNPJ.Text = "CNPJ:"
        Me.lbl_CNPJ.TextAlign = System.Drawing.ContentAlignment.MiddleLeft
        '
        'lbl_Laudo
        '
        Me.lbl_Laudo.Location = New System.Drawing.Point(24, 56)
        Me.lbl_Laudo.Name = "lbl_Laudo"
        Me.lbl_Laudo.Size = New System.Drawing.Size(120, 23)
        Me.lbl_Laudo.TabIndex = 1
        Me.lbl_Laudo.Text = "Nº do Laudo:"
        Me.lbl_Laudo.TextAlign = System.Drawing.ContentAlignment.MiddleLeft
        '
        'Label1
        '
        Me.Label1.Font = New System.Drawing.Font("Microsoft Sans Serif", 8.25!, CType((System.Drawing.FontStyle.Bold Or System.Drawing.FontStyle.Underline), System.Drawing.FontStyle), System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.Label1.Location = New System.Drawing.Point(67, 24)
        Me.Label1.Name = "Label1"
        Me.Label1.Size = New System.Drawing.Size(280, 23)
        Me.Label1.TabIndex = 0
        Me.Label1.Text = "Instalação do PAF-ECF concluída com sucesso"
        '
        'lbl_Contato
        '
        Me.lbl_Contato.Location = New System.Drawing.Point(24, 176)
        Me.lbl_Contato.Name = "lbl_Contato"
        Me.lbl_Contato.Size = New System.Drawing.Size(120, 23)
        Me.lbl_Contato.TabIndex = 10
        Me.lbl_Contato.Text = "Contato:"
        Me.lbl_Contato.TextAlign = System.Drawing.ContentAlignment.MiddleLeft
        '
        'frmPrincipal
        '
        Me.AutoScaleBaseSize = New System.Drawing.Size(5, 13)
        Me.ClientSize = New System.Drawing.Size(410, 412)
        Me.Controls.Add(Me.gbxUm)
        Me.Controls.Add(Me.btnOK)
        Me.FormBorderStyle = System.Windows.Forms.FormBorderStyle.FixedSingle
        Me.MaximizeBox = False
        Me.MinimizeBox = False
        Me.Name = "frmPrincipal"
        Me.StartPosition = System.Windows.Forms.FormStartPosition.CenterScreen
        Me.Text = "Pririro SelleRio"
        Me.gbxUm.ResumeLayout(False)
        Me.ResumeLayout(False)

    End Sub

End Class
