Partial Class Form1
    Inherits System.Windows.Forms.Form

    'Form overrides dispose to clean up the component list.
    Protected Overloads Overrides Sub Dispose(ByVal disposing As Boolean)
        If disposing Then
            If Not (components Is Nothing) Then
                components.Dispose()
            End If
        End If
        MyBase.Dispose(disposing)
    End Sub
    Friend WithEvents txtSerie As Controles.TextoNumerico
    Friend WithEvents txtComputador As Controles.TextoNumerico
    Friend WithEvents txtChave1 As Controles.TextoNumerico
    Friend WithEvents txtChave2 As Controles.TextoNumerico
    Friend WithEvents BtAutentica As Stimulsoft.Controls.StiButton
    Friend WithEvents txtRetorno As Controles.TextoNumerico
    Friend WithEvents BtProcurar As Stimulsoft.Controls.StiButton
    Friend WithEvents txtArquivoUsado As Controles.TextoNumerico
    Friend WithEvents lblArquivo As System.Windows.Forms.Label
    Friend WithEvents Label1 As System.Windows.Forms.Label
    Friend WithEvents Label2 As System.Windows.Forms.Label
    Friend WithEvents Label3 As System.Windows.Forms.Label
    Friend WithEvents Label4 As System.Windows.Forms.Label
    Friend WithEvents BtColetar As Stimulsoft.Controls.StiButton
    Friend WithEvents PictureBox2 As System.Windows.Forms.PictureBox
    Friend WithEvents PictureBox3 As System.Windows.Forms.PictureBox
    Friend WithEvents StiButton1 As Stimulsoft.Controls.StiButton
    'Required by the Windows Form Designer
    Private components As System.ComponentModel.IContainer

    'NOTE: The following procedure is required by the Windows Form Designer
    'It can be modified using the Windows Form Designer. 
    'Do not modify it using the code editor.
    <System.Diagnostics.DebuggerStepThrough()> Private Sub InitializeComponent()
        Dim resources As System.Resources.ResourceManager = New System.Resources.ResourceManager(GetType(Form1))
        Me.txtSerie = New Controles.TextoNumerico
        Me.txtComputador = New Controles.TextoNumerico
        Me.txtChave1 = New Controles.TextoNumerico
        Me.txtChave2 = New Controles.TextoNumerico
        Me.BtAutentica = New Stimulsoft.Controls.StiButton
        Me.txtRetorno = New Controles.TextoNumerico
        Me.BtProcurar = New Stimulsoft.Controls.StiButton
        Me.txtArquivoUsado = New Controles.TextoNumerico
        Me.lblArquivo = New System.Windows.Forms.Label
        Me.Label1 = New System.Windows.Forms.Label
        Me.Label2 = New System.Windows.Forms.Label
        Me.Label3 = New System.Windows.Forms.Label
        Me.Label4 = New System.Windows.Forms.Label
        Me.BtColetar = New Stimulsoft.Controls.StiButton
        Me.PictureBox2 = New System.Windows.Forms.PictureBox
        Me.PictureBox3 = New System.Windows.Forms.PictureBox
        Me.StiButton1 = New Stimulsoft.Controls.StiButton
        Me.SuspendLayout()
        '
        'txtSerie
        '
        Me.txtSerie.AutoCompletar = Controles.TextoNumerico.SimNao.Nao
        Me.txtSerie.CorDeFundo = Controles.TextoNumerico.TipoCorDeFundo.Azul
        Me.txtSerie.Enabled = False
        Me.txtSerie.EnterTab = Controles.TextoNumerico.SimNao.Nao
        Me.txtSerie.Foco = Controles.TextoNumerico.TipoGotFocus.Azul
        Me.txtSerie.Formatacao = Controles.TextoNumerico.TipoFormatacao.Nenhum
        Me.txtSerie.Location = New System.Drawing.Point(112, 36)
        Me.txtSerie.Name = "txtSerie"
        Me.txtSerie.Size = New System.Drawing.Size(208, 20)
        Me.txtSerie.TabIndex = 0
        Me.txtSerie.Text = ""
        '
        'txtComputador
        '
        Me.txtComputador.AutoCompletar = Controles.TextoNumerico.SimNao.Nao
        Me.txtComputador.CorDeFundo = Controles.TextoNumerico.TipoCorDeFundo.Azul
        Me.txtComputador.Enabled = False
        Me.txtComputador.EnterTab = Controles.TextoNumerico.SimNao.Nao
        Me.txtComputador.Foco = Controles.TextoNumerico.TipoGotFocus.Azul
        Me.txtComputador.Formatacao = Controles.TextoNumerico.TipoFormatacao.Nenhum
        Me.txtComputador.Location = New System.Drawing.Point(112, 64)
        Me.txtComputador.Name = "txtComputador"
        Me.txtComputador.Size = New System.Drawing.Size(208, 20)
        Me.txtComputador.TabIndex = 1
        Me.txtComputador.Text = ""
        '
        'txtChave1
        '
        Me.txtChave1.AutoCompletar = Controles.TextoNumerico.SimNao.Nao
        Me.txtChave1.CorDeFundo = Controles.TextoNumerico.TipoCorDeFundo.Azul
        Me.txtChave1.Enabled = False
        Me.txtChave1.EnterTab = Controles.TextoNumerico.SimNao.Nao
        Me.txtChave1.Foco = Controles.TextoNumerico.TipoGotFocus.Azul
        Me.txtChave1.Formatacao = Controles.TextoNumerico.TipoFormatacao.Nenhum
        Me.txtChave1.Location = New System.Drawing.Point(112, 92)
        Me.txtChave1.Name = "txtChave1"
        Me.txtChave1.Size = New System.Drawing.Size(208, 20)
        Me.txtChave1.TabIndex = 2
        Me.txtChave1.Text = ""
        '
        'txtChave2
        '
        Me.txtChave2.AutoCompletar = Controles.TextoNumerico.SimNao.Nao
        Me.txtChave2.CorDeFundo = Controles.TextoNumerico.TipoCorDeFundo.Azul
        Me.txtChave2.Enabled = False
        Me.txtChave2.EnterTab = Controles.TextoNumerico.SimNao.Nao
        Me.txtChave2.Foco = Controles.TextoNumerico.TipoGotFocus.Azul
        Me.txtChave2.Formatacao = Controles.TextoNumerico.TipoFormatacao.Nenhum
        Me.txtChave2.Location = New System.Drawing.Point(112, 120)
        Me.txtChave2.Name = "txtChave2"
        Me.txtChave2.Size = New System.Drawing.Size(208, 20)
        Me.txtChave2.TabIndex = 3
        Me.txtChave2.Text = ""
        '
        'BtAutentica
        '
        Me.BtAutentica.BackColor = System.Drawing.Color.Transparent
        Me.BtAutentica.Image = Nothing
        Me.BtAutentica.Location = New System.Drawing.Point(488, 120)
        Me.BtAutentica.Name = "BtAutentica"
        Me.BtAutentica.TabIndex = 4
        Me.BtAutentica.Text = "&Autenticar"
        '
        'txtRetorno
        '
        Me.txtRetorno.AutoCompletar = Controles.TextoNumerico.SimNao.Nao
        Me.txtRetorno.CorDeFundo = Controles.TextoNumerico.TipoCorDeFundo.Azul
        Me.txtRetorno.Enabled = False
        Me.txtRetorno.EnterTab = Controles.TextoNumerico.SimNao.Nao
        Me.txtRetorno.Foco = Controles.TextoNumerico.TipoGotFocus.Azul
        Me.txtRetorno.Font = New System.Drawing.Font("Courier New", 8.25!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.txtRetorno.Formatacao = Controles.TextoNumerico.TipoFormatacao.Nenhum
        Me.txtRetorno.Location = New System.Drawing.Point(264, 16)
        Me.txtRetorno.Multiline = True
        Me.txtRetorno.Name = "txtRetorno"
        Me.txtRetorno.Size = New System.Drawing.Size(280, 72)
        Me.txtRetorno.TabIndex = 5
        Me.txtRetorno.Text = ""
        Me.txtRetorno.Visible = False
        '
        'BtProcurar
        '
        Me.BtProcurar.BackColor = System.Drawing.Color.Transparent
        Me.BtProcurar.Image = Nothing
        Me.BtProcurar.Location = New System.Drawing.Point(408, 120)
        Me.BtProcurar.Name = "BtProcurar"
        Me.BtProcurar.TabIndex = 6
        Me.BtProcurar.Text = "&Procurar"
        '
        'txtArquivoUsado
        '
        Me.txtArquivoUsado.AutoCompletar = Controles.TextoNumerico.SimNao.Nao
        Me.txtArquivoUsado.CorDeFundo = Controles.TextoNumerico.TipoCorDeFundo.Azul
        Me.txtArquivoUsado.Enabled = False
        Me.txtArquivoUsado.EnterTab = Controles.TextoNumerico.SimNao.Nao
        Me.txtArquivoUsado.Foco = Controles.TextoNumerico.TipoGotFocus.Azul
        Me.txtArquivoUsado.Formatacao = Controles.TextoNumerico.TipoFormatacao.Nenhum
        Me.txtArquivoUsado.Location = New System.Drawing.Point(112, 8)
        Me.txtArquivoUsado.Name = "txtArquivoUsado"
        Me.txtArquivoUsado.Size = New System.Drawing.Size(208, 20)
        Me.txtArquivoUsado.TabIndex = 7
        Me.txtArquivoUsado.Text = ""
        '
        'lblArquivo
        '
        Me.lblArquivo.Location = New System.Drawing.Point(11, 8)
        Me.lblArquivo.Name = "lblArquivo"
        Me.lblArquivo.Size = New System.Drawing.Size(112, 23)
        Me.lblArquivo.TabIndex = 8
        Me.lblArquivo.Text = "Arquivo Segurança:"
        '
        'Label1
        '
        Me.Label1.Location = New System.Drawing.Point(11, 36)
        Me.Label1.Name = "Label1"
        Me.Label1.Size = New System.Drawing.Size(112, 23)
        Me.Label1.TabIndex = 9
        Me.Label1.Text = "Licença:"
        '
        'Label2
        '
        Me.Label2.Location = New System.Drawing.Point(11, 64)
        Me.Label2.Name = "Label2"
        Me.Label2.Size = New System.Drawing.Size(112, 23)
        Me.Label2.TabIndex = 10
        Me.Label2.Text = "Computador:"
        '
        'Label3
        '
        Me.Label3.Location = New System.Drawing.Point(11, 92)
        Me.Label3.Name = "Label3"
        Me.Label3.Size = New System.Drawing.Size(112, 23)
        Me.Label3.TabIndex = 11
        Me.Label3.Text = "Chave 1:"
        '
        'Label4
        '
        Me.Label4.Location = New System.Drawing.Point(11, 120)
        Me.Label4.Name = "Label4"
        Me.Label4.Size = New System.Drawing.Size(112, 23)
        Me.Label4.TabIndex = 12
        Me.Label4.Text = "Chave 2 :"
        '
        'BtColetar
        '
        Me.BtColetar.BackColor = System.Drawing.Color.Transparent
        Me.BtColetar.Image = Nothing
        Me.BtColetar.Location = New System.Drawing.Point(328, 120)
        Me.BtColetar.Name = "BtColetar"
        Me.BtColetar.TabIndex = 13
        Me.BtColetar.Text = "&Coletar"
        '
        'PictureBox2
        '
        Me.PictureBox2.Image = CType(resources.GetObject("PictureBox2.Image"), System.Drawing.Image)
        Me.PictureBox2.Location = New System.Drawing.Point(336, 72)
        Me.PictureBox2.Name = "PictureBox2"
        Me.PictureBox2.Size = New System.Drawing.Size(224, 40)
        Me.PictureBox2.SizeMode = System.Windows.Forms.PictureBoxSizeMode.StretchImage
        Me.PictureBox2.TabIndex = 15
        Me.PictureBox2.TabStop = False
        '
        'PictureBox3
        '
        Me.PictureBox3.Image = CType(resources.GetObject("PictureBox3.Image"), System.Drawing.Image)
        Me.PictureBox3.Location = New System.Drawing.Point(428, 11)
        Me.PictureBox3.Name = "PictureBox3"
        Me.PictureBox3.Size = New System.Drawing.Size(44, 61)
        Me.PictureBox3.SizeMode = System.Windows.Forms.PictureBoxSizeMode.StretchImage
        Me.PictureBox3.TabIndex = 16
        Me.PictureBox3.TabStop = False
        '
        'StiButton1
        '
        Me.StiButton1.BackColor = System.Drawing.Color.Transparent
        Me.StiButton1.Image = Nothing
        Me.StiButton1.Location = New System.Drawing.Point(328, 16)
        Me.StiButton1.Name = "StiButton1"
        Me.StiButton1.TabIndex = 17
        Me.StiButton1.Text = "&Fulano"
        '
        'Form1
        '
        Me.AutoScaleBaseSize = New System.Drawing.Size(5, 13)
        Me.BackColor = System.Drawing.Color.FromArgb(CType(CType(166, Byte), Integer), CType(CType(198, Byte), Integer), CType(CType(239, Byte), Integer))
        Me.ClientSize = New System.Drawing.Size(576, 149)
        Me.ControlBox = False
        Me.Controls.Add(Me.StiButton1)
        Me.Controls.Add(Me.PictureBox3)
        Me.Controls.Add(Me.PictureBox2)
        Me.Controls.Add(Me.BtColetar)
        Me.Controls.Add(Me.txtArquivoUsado)
        Me.Controls.Add(Me.BtProcurar)
        Me.Controls.Add(Me.txtRetorno)
        Me.Controls.Add(Me.BtAutentica)
        Me.Controls.Add(Me.txtChave2)
        Me.Controls.Add(Me.txtChave1)
        Me.Controls.Add(Me.txtComputador)
        Me.Controls.Add(Me.txtSerie)
        Me.Controls.Add(Me.Label4)
        Me.Controls.Add(Me.Label3)
        Me.Controls.Add(Me.Label2)
        Me.Controls.Add(Me.Label1)
        Me.Controls.Add(Me.lblArquivo)
        Me.KeyPreview = True
        Me.Name = "Form1"
        Me.StartPosition = System.Windows.Forms.FormStartPosition.CenterScreen
        Me.Text = "Autenticador"
        Me.ResumeLayout(False)

    End Sub

End Class
