Partial Class Frm_Principal_Impressao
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

    'Required by the Windows Form Designer
    Private components As System.ComponentModel.IContainer

    'NOTE: The following procedure is required by the Windows Form Designer
    'It can be modified using the Windows Form Designer.  
    'Do not modify it using the code editor.
    Friend WithEvents lblMensagem As System.Windows.Forms.Label
    Friend WithEvents Timer1 As System.Windows.Forms.Timer
    Friend WithEvents Timer2 As System.Windows.Forms.Timer
    Friend WithEvents Timer3 As System.Windows.Forms.Timer
    Friend WithEvents Button1 As System.Windows.Forms.Button
    Friend WithEvents Button2 As System.Windows.Forms.Button
    Friend WithEvents Button3 As System.Windows.Forms.Button
    Friend WithEvents TextBox2 As System.Windows.Forms.TextBox
    Friend WithEvents Button4 As System.Windows.Forms.Button
    Friend WithEvents TextBox1 As System.Windows.Forms.TextBox
    Friend WithEvents Button5 As System.Windows.Forms.Button
    Friend WithEvents Label1 As System.Windows.Forms.Label
    Friend WithEvents lbl_Porta As System.Windows.Forms.Label
    Friend WithEvents lbl_Origem As System.Windows.Forms.Label
    Friend WithEvents Label3 As System.Windows.Forms.Label
    Friend WithEvents lbl_ModeloImpressora As System.Windows.Forms.Label
    Friend WithEvents Label4 As System.Windows.Forms.Label
    Friend WithEvents txtOrigem As System.Windows.Forms.TextBox
    Friend WithEvents txtDestino As System.Windows.Forms.TextBox
    Friend WithEvents Label2 As System.Windows.Forms.Label
    Friend WithEvents Label5 As System.Windows.Forms.Label
    Friend WithEvents Label6 As System.Windows.Forms.Label
    Friend WithEvents lbl_Contador As System.Windows.Forms.Label
    Friend WithEvents CheckBox1 As System.Windows.Forms.CheckBox
    Friend WithEvents Button6 As System.Windows.Forms.Button
    Friend WithEvents lblRetorno As System.Windows.Forms.Label
    Friend WithEvents Label8 As System.Windows.Forms.Label
    Friend WithEvents lblTipoRetorno As System.Windows.Forms.Label
    Friend WithEvents Label7 As System.Windows.Forms.Label
    Friend WithEvents Label10 As System.Windows.Forms.Label
    Friend WithEvents Label12 As System.Windows.Forms.Label
    Friend WithEvents lblModeloAuxiliar As System.Windows.Forms.Label
    Friend WithEvents lblPortaAuxiliar As System.Windows.Forms.Label
    Friend WithEvents Label11 As System.Windows.Forms.Label
    Friend WithEvents lblDestinoAuxiliar As System.Windows.Forms.Label
    Friend WithEvents ListView1 As System.Windows.Forms.ListView
    Friend WithEvents ColumnHeader4 As System.Windows.Forms.ColumnHeader
    Friend WithEvents ListView2 As System.Windows.Forms.ListView
    Friend WithEvents ColumnHeader1 As System.Windows.Forms.ColumnHeader
    Friend WithEvents ColumnHeader2 As System.Windows.Forms.ColumnHeader
    Friend WithEvents ColumnHeader3 As System.Windows.Forms.ColumnHeader
    Friend WithEvents ImageList1 As System.Windows.Forms.ImageList
    Friend WithEvents Button7 As System.Windows.Forms.Button
    Friend WithEvents Button8 As System.Windows.Forms.Button
    Friend WithEvents IO1 As AxIOLib.AxIO
    Friend WithEvents BotaoFechar As Stimulsoft.Controls.StiButton
    Friend WithEvents lblVersao As System.Windows.Forms.Label
    Friend WithEvents StiButton1 As Stimulsoft.Controls.StiButton
    Friend WithEvents btnMinimizar As System.Windows.Forms.Button
    Friend WithEvents Button9 As System.Windows.Forms.Button
    <System.Diagnostics.DebuggerStepThrough()> Private Sub InitializeComponent()
        Dim resources As System.ComponentModel.ComponentResourceManager = New System.ComponentModel.ComponentResourceManager(GetType(Frm_Principal_Impressao))
        Me.Button1 = New System.Windows.Forms.Button
        Me.Button2 = New System.Windows.Forms.Button
        Me.Button3 = New System.Windows.Forms.Button
        Me.TextBox2 = New System.Windows.Forms.TextBox
        Me.Button4 = New System.Windows.Forms.Button
        Me.TextBox1 = New System.Windows.Forms.TextBox
        Me.Button5 = New System.Windows.Forms.Button
        Me.Label1 = New System.Windows.Forms.Label
        Me.lbl_Porta = New System.Windows.Forms.Label
        Me.lbl_Origem = New System.Windows.Forms.Label
        Me.Label3 = New System.Windows.Forms.Label
        Me.lbl_ModeloImpressora = New System.Windows.Forms.Label
        Me.Label4 = New System.Windows.Forms.Label
        Me.txtOrigem = New System.Windows.Forms.TextBox
        Me.txtDestino = New System.Windows.Forms.TextBox
        Me.Label2 = New System.Windows.Forms.Label
        Me.Label5 = New System.Windows.Forms.Label
        Me.Label6 = New System.Windows.Forms.Label
        Me.lbl_Contador = New System.Windows.Forms.Label
        Me.CheckBox1 = New System.Windows.Forms.CheckBox
        Me.Button6 = New System.Windows.Forms.Button
        Me.lblRetorno = New System.Windows.Forms.Label
        Me.Label8 = New System.Windows.Forms.Label
        Me.lblTipoRetorno = New System.Windows.Forms.Label
        Me.Label7 = New System.Windows.Forms.Label
        Me.lblModeloAuxiliar = New System.Windows.Forms.Label
        Me.Label10 = New System.Windows.Forms.Label
        Me.lblPortaAuxiliar = New System.Windows.Forms.Label
        Me.Label12 = New System.Windows.Forms.Label
        Me.lblDestinoAuxiliar = New System.Windows.Forms.Label
        Me.Label11 = New System.Windows.Forms.Label
        Me.ListView1 = New System.Windows.Forms.ListView
        Me.ColumnHeader4 = New System.Windows.Forms.ColumnHeader
        Me.ListView2 = New System.Windows.Forms.ListView
        Me.ColumnHeader1 = New System.Windows.Forms.ColumnHeader
        Me.ColumnHeader2 = New System.Windows.Forms.ColumnHeader
        Me.ColumnHeader3 = New System.Windows.Forms.ColumnHeader
        Me.ImageList1 = New System.Windows.Forms.ImageList
        Me.Button7 = New System.Windows.Forms.Button
        Me.Button8 = New System.Windows.Forms.Button
        Me.IO1 = New AxIOLib.AxIO
        Me.BotaoFechar = New Stimulsoft.Controls.StiButton
        Me.lblVersao = New System.Windows.Forms.Label
        Me.StiButton1 = New Stimulsoft.Controls.StiButton
        Me.btnMinimizar = New System.Windows.Forms.Button
        Me.Button9 = New System.Windows.Forms.Button
        Me.lblMensagem = New System.Windows.Forms.Label
        Me.Timer1 = New System.Windows.Forms.Timer
        Me.Timer2 = New System.Windows.Forms.Timer
        Me.Timer3 = New System.Windows.Forms.Timer
        CType(Me.IO1, System.ComponentModel.ISupportInitialize).BeginInit()
        Me.SuspendLayout()
        '
        'Button1
        '
        Me.Button1.ImeMode = System.Windows.Forms.ImeMode.NoControl
        Me.Button1.Location = New System.Drawing.Point(256, 424)
        Me.Button1.Name = "Button1"
        Me.Button1.Size = New System.Drawing.Size(88, 23)
        Me.Button1.TabIndex = 1
        Me.Button1.Text = "ABRE PORTA"
        Me.Button1.Visible = False
        '
        'Button2
        '
        Me.Button2.ImeMode = System.Windows.Forms.ImeMode.NoControl
        Me.Button2.Location = New System.Drawing.Point(416, 384)
        Me.Button2.Name = "Button2"
        Me.Button2.Size = New System.Drawing.Size(96, 23)
        Me.Button2.TabIndex = 3
        Me.Button2.Text = "Fecha Porta"
        Me.Button2.Visible = False
        '
        'Button3
        '
        Me.Button3.ImeMode = System.Windows.Forms.ImeMode.NoControl
        Me.Button3.Location = New System.Drawing.Point(336, 384)
        Me.Button3.Name = "Button3"
        Me.Button3.Size = New System.Drawing.Size(75, 23)
        Me.Button3.TabIndex = 4
        Me.Button3.Text = "IMPRIME"
        Me.Button3.Visible = False
        '
        'TextBox2
        '
        Me.TextBox2.Font = New System.Drawing.Font("Courier New", 8.25!)
        Me.TextBox2.Location = New System.Drawing.Point(40, 512)
        Me.TextBox2.Multiline = True
        Me.TextBox2.Name = "TextBox2"
        Me.TextBox2.Size = New System.Drawing.Size(296, 224)
        Me.TextBox2.TabIndex = 5
        Me.TextBox2.Visible = False
        '
        'Button4
        '
        Me.Button4.ImeMode = System.Windows.Forms.ImeMode.NoControl
        Me.Button4.Location = New System.Drawing.Point(8, 416)
        Me.Button4.Name = "Button4"
        Me.Button4.Size = New System.Drawing.Size(75, 23)
        Me.Button4.TabIndex = 7
        Me.Button4.Text = "Grava Arquivo Teste"
        Me.Button4.Visible = False
        '
        'TextBox1
        '
        Me.TextBox1.Font = New System.Drawing.Font("Courier New", 8.25!)
        Me.TextBox1.Location = New System.Drawing.Point(64, 776)
        Me.TextBox1.Multiline = True
        Me.TextBox1.Name = "TextBox1"
        Me.TextBox1.Size = New System.Drawing.Size(296, 24)
        Me.TextBox1.TabIndex = 8
        Me.TextBox1.Text = "1234567890123456789012345678901234567890"
        Me.TextBox1.Visible = False
        '
        'Button5
        '
        Me.Button5.ImeMode = System.Windows.Forms.ImeMode.NoControl
        Me.Button5.Location = New System.Drawing.Point(160, 384)
        Me.Button5.Name = "Button5"
        Me.Button5.Size = New System.Drawing.Size(75, 23)
        Me.Button5.TabIndex = 9
        Me.Button5.Text = "Testa 4"
        Me.Button5.Visible = False
        '
        'Label1
        '
        Me.Label1.Font = New System.Drawing.Font("Arial", 9.0!, System.Drawing.FontStyle.Bold)
        Me.Label1.ForeColor = System.Drawing.SystemColors.Desktop
        Me.Label1.ImeMode = System.Windows.Forms.ImeMode.NoControl
        Me.Label1.Location = New System.Drawing.Point(8, 97)
        Me.Label1.Name = "Label1"
        Me.Label1.Size = New System.Drawing.Size(100, 16)
        Me.Label1.TabIndex = 12
        Me.Label1.Text = "Porta em Uso:"
        Me.Label1.Visible = False
        '
        'lbl_Porta
        '
        Me.lbl_Porta.Font = New System.Drawing.Font("Arial", 9.0!, System.Drawing.FontStyle.Bold)
        Me.lbl_Porta.ForeColor = System.Drawing.SystemColors.Desktop
        Me.lbl_Porta.ImeMode = System.Windows.Forms.ImeMode.NoControl
        Me.lbl_Porta.Location = New System.Drawing.Point(133, 97)
        Me.lbl_Porta.Name = "lbl_Porta"
        Me.lbl_Porta.Size = New System.Drawing.Size(100, 16)
        Me.lbl_Porta.TabIndex = 13
        Me.lbl_Porta.Visible = False
        '
        'lbl_Origem
        '
        Me.lbl_Origem.Font = New System.Drawing.Font("Arial", 9.0!, System.Drawing.FontStyle.Bold)
        Me.lbl_Origem.ForeColor = System.Drawing.SystemColors.Desktop
        Me.lbl_Origem.ImeMode = System.Windows.Forms.ImeMode.NoControl
        Me.lbl_Origem.Location = New System.Drawing.Point(133, 72)
        Me.lbl_Origem.Name = "lbl_Origem"
        Me.lbl_Origem.Size = New System.Drawing.Size(160, 16)
        Me.lbl_Origem.TabIndex = 15
        Me.lbl_Origem.Visible = False
        '
        'Label3
        '
        Me.Label3.Font = New System.Drawing.Font("Arial", 9.0!, System.Drawing.FontStyle.Bold)
        Me.Label3.ForeColor = System.Drawing.SystemColors.Desktop
        Me.Label3.ImeMode = System.Windows.Forms.ImeMode.NoControl
        Me.Label3.Location = New System.Drawing.Point(8, 72)
        Me.Label3.Name = "Label3"
        Me.Label3.Size = New System.Drawing.Size(100, 16)
        Me.Label3.TabIndex = 14
        Me.Label3.Text = "Origem:"
        Me.Label3.Visible = False
        '
        'lbl_ModeloImpressora
        '
        Me.lbl_ModeloImpressora.Font = New System.Drawing.Font("Arial", 9.0!, System.Drawing.FontStyle.Bold)
        Me.lbl_ModeloImpressora.ForeColor = System.Drawing.SystemColors.Desktop
        Me.lbl_ModeloImpressora.ImeMode = System.Windows.Forms.ImeMode.NoControl
        Me.lbl_ModeloImpressora.Location = New System.Drawing.Point(133, 122)
        Me.lbl_ModeloImpressora.Name = "lbl_ModeloImpressora"
        Me.lbl_ModeloImpressora.Size = New System.Drawing.Size(160, 16)
        Me.lbl_ModeloImpressora.TabIndex = 17
        Me.lbl_ModeloImpressora.Visible = False
        '
        'Label4
        '
        Me.Label4.Font = New System.Drawing.Font("Arial", 9.0!, System.Drawing.FontStyle.Bold)
        Me.Label4.ForeColor = System.Drawing.SystemColors.Desktop
        Me.Label4.ImeMode = System.Windows.Forms.ImeMode.NoControl
        Me.Label4.Location = New System.Drawing.Point(8, 122)
        Me.Label4.Name = "Label4"
        Me.Label4.Size = New System.Drawing.Size(100, 16)
        Me.Label4.TabIndex = 16
        Me.Label4.Text = "Modelo Impr.:"
        Me.Label4.Visible = False
        '
        'txtOrigem
        '
        Me.txtOrigem.Enabled = False
        Me.txtOrigem.Location = New System.Drawing.Point(8, 296)
        Me.txtOrigem.Name = "txtOrigem"
        Me.txtOrigem.Size = New System.Drawing.Size(100, 20)
        Me.txtOrigem.TabIndex = 19
        Me.txtOrigem.Text = "symenex"
        Me.txtOrigem.Visible = False
        '
        'txtDestino
        '
        Me.txtDestino.Enabled = False
        Me.txtDestino.Location = New System.Drawing.Point(120, 296)
        Me.txtDestino.Name = "txtDestino"
        Me.txtDestino.Size = New System.Drawing.Size(100, 20)
        Me.txtDestino.TabIndex = 20
        Me.txtDestino.Text = "symenex"
        Me.txtDestino.Visible = False
        '
        'Label2
        '
        Me.Label2.Font = New System.Drawing.Font("Arial", 9.0!, System.Drawing.FontStyle.Bold)
        Me.Label2.ForeColor = System.Drawing.SystemColors.Desktop
        Me.Label2.ImeMode = System.Windows.Forms.ImeMode.NoControl
        Me.Label2.Location = New System.Drawing.Point(8, 280)
        Me.Label2.Name = "Label2"
        Me.Label2.Size = New System.Drawing.Size(100, 16)
        Me.Label2.TabIndex = 21
        Me.Label2.Text = "Origem"
        Me.Label2.Visible = False
        '
        'Label5
        '
        Me.Label5.Font = New System.Drawing.Font("Arial", 9.0!, System.Drawing.FontStyle.Bold)
        Me.Label5.ForeColor = System.Drawing.SystemColors.Desktop
        Me.Label5.ImeMode = System.Windows.Forms.ImeMode.NoControl
        Me.Label5.Location = New System.Drawing.Point(120, 280)
        Me.Label5.Name = "Label5"
        Me.Label5.Size = New System.Drawing.Size(100, 16)
        Me.Label5.TabIndex = 22
        Me.Label5.Text = "Destino"
        Me.Label5.Visible = False
        '
        'Label6
        '
        Me.Label6.Font = New System.Drawing.Font("Arial", 9.0!, System.Drawing.FontStyle.Bold)
        Me.Label6.ForeColor = System.Drawing.SystemColors.Desktop
        Me.Label6.ImeMode = System.Windows.Forms.ImeMode.NoControl
        Me.Label6.Location = New System.Drawing.Point(232, 296)
        Me.Label6.Name = "Label6"
        Me.Label6.Size = New System.Drawing.Size(100, 16)
        Me.Label6.TabIndex = 23
        Me.Label6.Text = "Contador:"
        Me.Label6.Visible = False
        '
        'lbl_Contador
        '
        Me.lbl_Contador.Font = New System.Drawing.Font("Arial", 9.0!, System.Drawing.FontStyle.Bold)
        Me.lbl_Contador.ForeColor = System.Drawing.SystemColors.Desktop
        Me.lbl_Contador.ImeMode = System.Windows.Forms.ImeMode.NoControl
        Me.lbl_Contador.Location = New System.Drawing.Point(296, 296)
        Me.lbl_Contador.Name = "lbl_Contador"
        Me.lbl_Contador.Size = New System.Drawing.Size(32, 16)
        Me.lbl_Contador.TabIndex = 24
        Me.lbl_Contador.Text = "1"
        Me.lbl_Contador.Visible = False
        '
        'CheckBox1
        '
        Me.CheckBox1.ImeMode = System.Windows.Forms.ImeMode.NoControl
        Me.CheckBox1.Location = New System.Drawing.Point(280, 448)
        Me.CheckBox1.Name = "CheckBox1"
        Me.CheckBox1.Size = New System.Drawing.Size(72, 24)
        Me.CheckBox1.TabIndex = 25
        Me.CheckBox1.Text = "Servidor"
        Me.CheckBox1.Visible = False
        '
        'Button6
        '
        Me.Button6.ImeMode = System.Windows.Forms.ImeMode.NoControl
        Me.Button6.Location = New System.Drawing.Point(240, 384)
        Me.Button6.Name = "Button6"
        Me.Button6.Size = New System.Drawing.Size(88, 23)
        Me.Button6.TabIndex = 26
        Me.Button6.Text = "Inicio Socket"
        Me.Button6.Visible = False
        '
        'lblRetorno
        '
        Me.lblRetorno.Font = New System.Drawing.Font("Arial", 9.0!, System.Drawing.FontStyle.Bold)
        Me.lblRetorno.ForeColor = System.Drawing.SystemColors.Desktop
        Me.lblRetorno.ImeMode = System.Windows.Forms.ImeMode.NoControl
        Me.lblRetorno.Location = New System.Drawing.Point(133, 147)
        Me.lblRetorno.Name = "lblRetorno"
        Me.lblRetorno.Size = New System.Drawing.Size(160, 16)
        Me.lblRetorno.TabIndex = 32
        Me.lblRetorno.Visible = False
        '
        'Label8
        '
        Me.Label8.Font = New System.Drawing.Font("Arial", 9.0!, System.Drawing.FontStyle.Bold)
        Me.Label8.ForeColor = System.Drawing.SystemColors.Desktop
        Me.Label8.ImeMode = System.Windows.Forms.ImeMode.NoControl
        Me.Label8.Location = New System.Drawing.Point(8, 147)
        Me.Label8.Name = "Label8"
        Me.Label8.Size = New System.Drawing.Size(100, 16)
        Me.Label8.TabIndex = 31
        Me.Label8.Text = "Enviar Retorno:"
        Me.Label8.Visible = False
        '
        'lblTipoRetorno
        '
        Me.lblTipoRetorno.Font = New System.Drawing.Font("Arial", 9.0!, System.Drawing.FontStyle.Bold)
        Me.lblTipoRetorno.ForeColor = System.Drawing.SystemColors.Desktop
        Me.lblTipoRetorno.ImeMode = System.Windows.Forms.ImeMode.NoControl
        Me.lblTipoRetorno.Location = New System.Drawing.Point(133, 172)
        Me.lblTipoRetorno.Name = "lblTipoRetorno"
        Me.lblTipoRetorno.Size = New System.Drawing.Size(160, 16)
        Me.lblTipoRetorno.TabIndex = 34
        Me.lblTipoRetorno.Visible = False
        '
        'Label7
        '
        Me.Label7.Font = New System.Drawing.Font("Arial", 9.0!, System.Drawing.FontStyle.Bold)
        Me.Label7.ForeColor = System.Drawing.SystemColors.Desktop
        Me.Label7.ImeMode = System.Windows.Forms.ImeMode.NoControl
        Me.Label7.Location = New System.Drawing.Point(8, 172)
        Me.Label7.Name = "Label7"
        Me.Label7.Size = New System.Drawing.Size(100, 16)
        Me.Label7.TabIndex = 33
        Me.Label7.Text = "Tipo Retorno:"
        Me.Label7.Visible = False
        '
        'lblModeloAuxiliar
        '
        Me.lblModeloAuxiliar.Font = New System.Drawing.Font("Arial", 9.0!, System.Drawing.FontStyle.Bold)
        Me.lblModeloAuxiliar.ForeColor = System.Drawing.SystemColors.Desktop
        Me.lblModeloAuxiliar.ImeMode = System.Windows.Forms.ImeMode.NoControl
        Me.lblModeloAuxiliar.Location = New System.Drawing.Point(133, 247)
        Me.lblModeloAuxiliar.Name = "lblModeloAuxiliar"
        Me.lblModeloAuxiliar.Size = New System.Drawing.Size(160, 16)
        Me.lblModeloAuxiliar.TabIndex = 38
        Me.lblModeloAuxiliar.Visible = False
        '
        'Label10
        '
        Me.Label10.Font = New System.Drawing.Font("Arial", 9.0!, System.Drawing.FontStyle.Bold)
        Me.Label10.ForeColor = System.Drawing.SystemColors.Desktop
        Me.Label10.ImeMode = System.Windows.Forms.ImeMode.NoControl
        Me.Label10.Location = New System.Drawing.Point(8, 247)
        Me.Label10.Name = "Label10"
        Me.Label10.Size = New System.Drawing.Size(104, 16)
        Me.Label10.TabIndex = 37
        Me.Label10.Text = "Modelo Auxiliar:"
        Me.Label10.Visible = False
        '
        'lblPortaAuxiliar
        '
        Me.lblPortaAuxiliar.Font = New System.Drawing.Font("Arial", 9.0!, System.Drawing.FontStyle.Bold)
        Me.lblPortaAuxiliar.ForeColor = System.Drawing.SystemColors.Desktop
        Me.lblPortaAuxiliar.ImeMode = System.Windows.Forms.ImeMode.NoControl
        Me.lblPortaAuxiliar.Location = New System.Drawing.Point(133, 222)
        Me.lblPortaAuxiliar.Name = "lblPortaAuxiliar"
        Me.lblPortaAuxiliar.Size = New System.Drawing.Size(100, 16)
        Me.lblPortaAuxiliar.TabIndex = 36
        Me.lblPortaAuxiliar.Visible = False
        '
        'Label12
        '
        Me.Label12.Font = New System.Drawing.Font("Arial", 9.0!, System.Drawing.FontStyle.Bold)
        Me.Label12.ForeColor = System.Drawing.SystemColors.Desktop
        Me.Label12.ImeMode = System.Windows.Forms.ImeMode.NoControl
        Me.Label12.Location = New System.Drawing.Point(8, 222)
        Me.Label12.Name = "Label12"
        Me.Label12.Size = New System.Drawing.Size(100, 16)
        Me.Label12.TabIndex = 35
        Me.Label12.Text = "Porta Auxiliar:"
        Me.Label12.Visible = False
        '
        'lblDestinoAuxiliar
        '
        Me.lblDestinoAuxiliar.Font = New System.Drawing.Font("Arial", 9.0!, System.Drawing.FontStyle.Bold)
        Me.lblDestinoAuxiliar.ForeColor = System.Drawing.SystemColors.Desktop
        Me.lblDestinoAuxiliar.ImeMode = System.Windows.Forms.ImeMode.NoControl
        Me.lblDestinoAuxiliar.Location = New System.Drawing.Point(133, 197)
        Me.lblDestinoAuxiliar.Name = "lblDestinoAuxiliar"
        Me.lblDestinoAuxiliar.Size = New System.Drawing.Size(100, 16)
        Me.lblDestinoAuxiliar.TabIndex = 40
        Me.lblDestinoAuxiliar.Visible = False
        '
        'Label11
        '
        Me.Label11.Font = New System.Drawing.Font("Arial", 9.0!, System.Drawing.FontStyle.Bold)
        Me.Label11.ForeColor = System.Drawing.SystemColors.Desktop
        Me.Label11.ImeMode = System.Windows.Forms.ImeMode.NoControl
        Me.Label11.Location = New System.Drawing.Point(8, 197)
        Me.Label11.Name = "Label11"
        Me.Label11.Size = New System.Drawing.Size(100, 16)
        Me.Label11.TabIndex = 39
        Me.Label11.Text = "Destino Auxiliar:"
        Me.Label11.Visible = False
        '
        'ListView1
        '
        Me.ListView1.BackColor = System.Drawing.Color.FromArgb(CType(CType(81, Byte), Integer), CType(CType(123, Byte), Integer), CType(CType(167, Byte), Integer))
        Me.ListView1.BorderStyle = System.Windows.Forms.BorderStyle.FixedSingle
        Me.ListView1.Columns.AddRange(New System.Windows.Forms.ColumnHeader() {Me.ColumnHeader4})
        Me.ListView1.Font = New System.Drawing.Font("Arial Narrow", 9.0!)
        Me.ListView1.ForeColor = System.Drawing.SystemColors.ControlLight
        Me.ListView1.FullRowSelect = True
        Me.ListView1.HeaderStyle = System.Windows.Forms.ColumnHeaderStyle.None
        Me.ListView1.Location = New System.Drawing.Point(9, 31)
        Me.ListView1.Name = "ListView1"
        Me.ListView1.Size = New System.Drawing.Size(288, 104)
        Me.ListView1.Sorting = System.Windows.Forms.SortOrder.Ascending
        Me.ListView1.TabIndex = 52
        Me.ListView1.UseCompatibleStateImageBehavior = False
        Me.ListView1.View = System.Windows.Forms.View.Details
        '
        'ColumnHeader4
        '
        Me.ColumnHeader4.Text = "Impressões Pendentes"
        Me.ColumnHeader4.Width = 280
        '
        'ListView2
        '
        Me.ListView2.BackColor = System.Drawing.Color.FromArgb(CType(CType(81, Byte), Integer), CType(CType(123, Byte), Integer), CType(CType(167, Byte), Integer))
        Me.ListView2.BorderStyle = System.Windows.Forms.BorderStyle.FixedSingle
        Me.ListView2.Columns.AddRange(New System.Windows.Forms.ColumnHeader() {Me.ColumnHeader1, Me.ColumnHeader2, Me.ColumnHeader3})
        Me.ListView2.Font = New System.Drawing.Font("Arial Narrow", 9.0!)
        Me.ListView2.ForeColor = System.Drawing.SystemColors.ControlLight
        Me.ListView2.FullRowSelect = True
        Me.ListView2.HeaderStyle = System.Windows.Forms.ColumnHeaderStyle.None
        Me.ListView2.LargeImageList = Me.ImageList1
        Me.ListView2.Location = New System.Drawing.Point(9, 143)
        Me.ListView2.Name = "ListView2"
        Me.ListView2.Size = New System.Drawing.Size(288, 104)
        Me.ListView2.SmallImageList = Me.ImageList1
        Me.ListView2.Sorting = System.Windows.Forms.SortOrder.Ascending
        Me.ListView2.TabIndex = 246
        Me.ListView2.UseCompatibleStateImageBehavior = False
        Me.ListView2.View = System.Windows.Forms.View.Details
        '
        'ColumnHeader1
        '
        Me.ColumnHeader1.Text = "Impressões Pendentes"
        Me.ColumnHeader1.Width = 120
        '
        'ColumnHeader2
        '
        Me.ColumnHeader2.Text = "Data/Hora"
        Me.ColumnHeader2.Width = 100
        '
        'ColumnHeader3
        '
        Me.ColumnHeader3.Text = "Origem"
        '
        'ImageList1
        '
        Me.ImageList1.ImageStream = CType(resources.GetObject("ImageList1.ImageStream"), System.Windows.Forms.ImageListStreamer)
        Me.ImageList1.TransparentColor = System.Drawing.Color.Transparent
        Me.ImageList1.Images.SetKeyName(0, "")
        Me.ImageList1.Images.SetKeyName(1, "")
        Me.ImageList1.Images.SetKeyName(2, "")
        Me.ImageList1.Images.SetKeyName(3, "")
        Me.ImageList1.Images.SetKeyName(4, "")
        Me.ImageList1.Images.SetKeyName(5, "")
        '
        'Button7
        '
        Me.Button7.ImeMode = System.Windows.Forms.ImeMode.NoControl
        Me.Button7.Location = New System.Drawing.Point(80, 384)
        Me.Button7.Name = "Button7"
        Me.Button7.Size = New System.Drawing.Size(75, 23)
        Me.Button7.TabIndex = 249
        Me.Button7.Text = "Gera Nota Fiscal"
        Me.Button7.Visible = False
        '
        'Button8
        '
        Me.Button8.ImeMode = System.Windows.Forms.ImeMode.NoControl
        Me.Button8.Location = New System.Drawing.Point(0, 384)
        Me.Button8.Name = "Button8"
        Me.Button8.Size = New System.Drawing.Size(75, 23)
        Me.Button8.TabIndex = 250
        Me.Button8.Text = "Teste"
        Me.Button8.Visible = False
        '
        'IO1
        '
        Me.IO1.Enabled = True
        Me.IO1.Location = New System.Drawing.Point(336, 328)
        Me.IO1.Name = "IO1"
        Me.IO1.OcxState = CType(resources.GetObject("IO1.OcxState"), System.Windows.Forms.AxHost.State)
        Me.IO1.RightToLeft = False
        Me.IO1.Size = New System.Drawing.Size(48, 48)
        Me.IO1.TabIndex = 255
        Me.IO1.Visible = False
        '
        'BotaoFechar
        '
        Me.BotaoFechar.BackColor = System.Drawing.Color.Transparent
        Me.BotaoFechar.ForeColor = System.Drawing.SystemColors.Desktop
        Me.BotaoFechar.Image = Nothing
        Me.BotaoFechar.ImeMode = System.Windows.Forms.ImeMode.NoControl
        Me.BotaoFechar.Location = New System.Drawing.Point(512, 360)
        Me.BotaoFechar.Name = "BotaoFechar"
        Me.BotaoFechar.Size = New System.Drawing.Size(75, 23)
        Me.BotaoFechar.TabIndex = 253
        Me.BotaoFechar.Text = "&Fechar"
        Me.BotaoFechar.UseVisualStyleBackColor = False
        Me.BotaoFechar.Visible = False
        '
        'lblVersao
        '
        Me.lblVersao.Font = New System.Drawing.Font("Arial", 9.0!, System.Drawing.FontStyle.Bold)
        Me.lblVersao.ForeColor = System.Drawing.SystemColors.Desktop
        Me.lblVersao.ImeMode = System.Windows.Forms.ImeMode.NoControl
        Me.lblVersao.Location = New System.Drawing.Point(8, 40)
        Me.lblVersao.Name = "lblVersao"
        Me.lblVersao.Size = New System.Drawing.Size(100, 16)
        Me.lblVersao.TabIndex = 254
        Me.lblVersao.Text = "Versao"
        Me.lblVersao.Visible = False
        '
        'StiButton1
        '
        Me.StiButton1.BackColor = System.Drawing.Color.Transparent
        Me.StiButton1.ForeColor = System.Drawing.SystemColors.Desktop
        Me.StiButton1.Image = Nothing
        Me.StiButton1.ImeMode = System.Windows.Forms.ImeMode.NoControl
        Me.StiButton1.Location = New System.Drawing.Point(512, 383)
        Me.StiButton1.Name = "StiButton1"
        Me.StiButton1.Size = New System.Drawing.Size(75, 23)
        Me.StiButton1.TabIndex = 258
        Me.StiButton1.Text = "teste"
        Me.StiButton1.UseVisualStyleBackColor = False
        Me.StiButton1.Visible = False
        '
        'btnMinimizar
        '
        Me.btnMinimizar.ForeColor = System.Drawing.Color.Navy
        Me.btnMinimizar.Location = New System.Drawing.Point(235, 0)
        Me.btnMinimizar.Name = "btnMinimizar"
        Me.btnMinimizar.Size = New System.Drawing.Size(72, 23)
        Me.btnMinimizar.TabIndex = 263
        Me.btnMinimizar.Text = "&Minimizar"
        '
        'Button9
        '
        Me.Button9.Enabled = False
        Me.Button9.Location = New System.Drawing.Point(-5, 253)
        Me.Button9.Name = "Button9"
        Me.Button9.Size = New System.Drawing.Size(312, 12)
        Me.Button9.TabIndex = 264
        '
        'lblMensagem
        '
        Me.lblMensagem.AutoSize = True
        Me.lblMensagem.ForeColor = System.Drawing.Color.Navy
        Me.lblMensagem.Location = New System.Drawing.Point(12, 5)
        Me.lblMensagem.Name = "lblMensagem"
        Me.lblMensagem.Size = New System.Drawing.Size(0, 13)
        Me.lblMensagem.TabIndex = 266
        '
        'Frm_Principal_Impressao
        '
        Me.AutoScaleBaseSize = New System.Drawing.Size(5, 13)
        Me.BackColor = System.Drawing.Color.FromArgb(CType(CType(172, Byte), Integer), CType(CType(204, Byte), Integer), CType(CType(247, Byte), Integer))
        Me.ClientSize = New System.Drawing.Size(306, 260)
        Me.ControlBox = False
        Me.Controls.Add(Me.lblMensagem)
        Me.Controls.Add(Me.Button9)
        Me.Controls.Add(Me.btnMinimizar)
        Me.Controls.Add(Me.ListView1)
        Me.Controls.Add(Me.StiButton1)
        Me.Controls.Add(Me.lblVersao)
        Me.Controls.Add(Me.IO1)
        Me.Controls.Add(Me.BotaoFechar)
        Me.Controls.Add(Me.Button8)
        Me.Controls.Add(Me.Button7)
        Me.Controls.Add(Me.txtDestino)
        Me.Controls.Add(Me.txtOrigem)
        Me.Controls.Add(Me.TextBox1)
        Me.Controls.Add(Me.TextBox2)
        Me.Controls.Add(Me.ListView2)
        Me.Controls.Add(Me.lblDestinoAuxiliar)
        Me.Controls.Add(Me.Label11)
        Me.Controls.Add(Me.lblModeloAuxiliar)
        Me.Controls.Add(Me.Label10)
        Me.Controls.Add(Me.lblPortaAuxiliar)
        Me.Controls.Add(Me.Label12)
        Me.Controls.Add(Me.lblTipoRetorno)
        Me.Controls.Add(Me.Label7)
        Me.Controls.Add(Me.lblRetorno)
        Me.Controls.Add(Me.Label8)
        Me.Controls.Add(Me.lbl_Contador)
        Me.Controls.Add(Me.Button6)
        Me.Controls.Add(Me.CheckBox1)
        Me.Controls.Add(Me.Label6)
        Me.Controls.Add(Me.Label5)
        Me.Controls.Add(Me.Label2)
        Me.Controls.Add(Me.lbl_ModeloImpressora)
        Me.Controls.Add(Me.Label4)
        Me.Controls.Add(Me.lbl_Origem)
        Me.Controls.Add(Me.Label3)
        Me.Controls.Add(Me.lbl_Porta)
        Me.Controls.Add(Me.Label1)
        Me.Controls.Add(Me.Button5)
        Me.Controls.Add(Me.Button4)
        Me.Controls.Add(Me.Button3)
        Me.Controls.Add(Me.Button2)
        Me.Controls.Add(Me.Button1)
        Me.ForeColor = System.Drawing.Color.FromArgb(CType(CType(172, Byte), Integer), CType(CType(204, Byte), Integer), CType(CType(247, Byte), Integer))
        Me.FormBorderStyle = System.Windows.Forms.FormBorderStyle.FixedSingle
        Me.MaximizeBox = False
        Me.MinimizeBox = False
        Me.Name = "Frm_Principal_Impressao"
        Me.Opacity = 0
        Me.ShowInTaskbar = False
        Me.StartPosition = System.Windows.Forms.FormStartPosition.CenterScreen
        Me.Text = "Gerenciador de Impressão"
        CType(Me.IO1, System.ComponentModel.ISupportInitialize).EndInit()
        Me.ResumeLayout(False)
        Me.PerformLayout()

    End Sub
End Class
