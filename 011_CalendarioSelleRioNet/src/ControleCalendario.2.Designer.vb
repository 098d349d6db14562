Partial Class ControleCalendario
	Inherits System.Windows.Forms.UserControl

	'NOTE: The following procedure is required by the Windows Form Designer
	'It can be modified using the Windows Form Designer.  
	'Do not modify it using the code editor.
	<System.Diagnostics.DebuggerStepThrough()> _
	Private Sub InitializeComponent()
		Dim resources As System.ComponentModel.ComponentResourceManager = New System.ComponentModel.ComponentResourceManager(GetType(ControleCalendario))
		Me.PainelDia = New Microsoft.VisualBasic.Compatibility.VB6.PanelArray()
		Me._PainelDia_42 = New System.Windows.Forms.Panel
		Me._lblDia_42 = New System.Windows.Forms.Label
		Me._lblValor_42 = New System.Windows.Forms.Label
		Me._PainelDia_41 = New System.Windows.Forms.Panel
		Me._lblValor_41 = New System.Windows.Forms.Label
		Me._lblDia_41 = New System.Windows.Forms.Label
		Me._PainelDia_40 = New System.Windows.Forms.Panel
		Me._lblValor_40 = New System.Windows.Forms.Label
		Me._lblDia_40 = New System.Windows.Forms.Label
		Me._PainelDia_39 = New System.Windows.Forms.Panel
		Me._lblDia_39 = New System.Windows.Forms.Label
		Me._lblValor_39 = New System.Windows.Forms.Label
		Me._PainelDia_38 = New System.Windows.Forms.Panel
		Me._lblDia_38 = New System.Windows.Forms.Label
		Me._lblValor_38 = New System.Windows.Forms.Label
		Me._PainelDia_37 = New System.Windows.Forms.Panel
		Me._lblDia_37 = New System.Windows.Forms.Label
		Me._lblValor_37 = New System.Windows.Forms.Label
		Me._PainelDia_36 = New System.Windows.Forms.Panel
		Me._lblValor_36 = New System.Windows.Forms.Label
		Me._lblDia_36 = New System.Windows.Forms.Label
		Me._PainelDia_35 = New System.Windows.Forms.Panel
		Me._lblDia_35 = New System.Windows.Forms.Label
		Me._lblValor_35 = New System.Windows.Forms.Label
		Me._PainelDia_34 = New System.Windows.Forms.Panel
		Me._lblValor_34 = New System.Windows.Forms.Label
		Me._lblDia_34 = New System.Windows.Forms.Label
		Me._PainelDia_33 = New System.Windows.Forms.Panel
		Me._lblValor_33 = New System.Windows.Forms.Label
		Me._lblDia_33 = New System.Windows.Forms.Label
		Me._PainelDia_32 = New System.Windows.Forms.Panel
		Me._lblDia_32 = New System.Windows.Forms.Label
		Me._lblValor_32 = New System.Windows.Forms.Label
		Me._PainelDia_31 = New System.Windows.Forms.Panel
		Me._lblDia_31 = New System.Windows.Forms.Label
		Me._lblValor_31 = New System.Windows.Forms.Label
		Me._PainelDia_30 = New System.Windows.Forms.Panel
		Me._lblDia_30 = New System.Windows.Forms.Label
		Me._lblValor_30 = New System.Windows.Forms.Label
		Me._PainelDia_29 = New System.Windows.Forms.Panel
		Me._lblValor_29 = New System.Windows.Forms.Label
		Me._lblDia_29 = New System.Windows.Forms.Label
		Me._PainelDia_28 = New System.Windows.Forms.Panel
		Me._lblDia_28 = New System.Windows.Forms.Label
		Me._lblValor_28 = New System.Windows.Forms.Label
		Me._PainelDia_27 = New System.Windows.Forms.Panel
		Me._lblValor_27 = New System.Windows.Forms.Label
		Me._lblDia_27 = New System.Windows.Forms.Label
		Me._PainelDia_26 = New System.Windows.Forms.Panel
		Me._lblValor_26 = New System.Windows.Forms.Label
		Me._lblDia_26 = New System.Windows.Forms.Label
		Me._PainelDia_25 = New System.Windows.Forms.Panel
		Me._lblDia_25 = New System.Windows.Forms.Label
		Me._lblValor_25 = New System.Windows.Forms.Label
		Me._PainelDia_24 = New System.Windows.Forms.Panel
		Me._lblDia_24 = New System.Windows.Forms.Label
		Me._lblValor_24 = New System.Windows.Forms.Label
		Me._PainelDia_23 = New System.Windows.Forms.Panel
		Me._lblDia_23 = New System.Windows.Forms.Label
		Me._lblValor_23 = New System.Windows.Forms.Label
		Me._PainelDia_22 = New System.Windows.Forms.Panel
		Me._lblValor_22 = New System.Windows.Forms.Label
		Me._lblDia_22 = New System.Windows.Forms.Label
		Me._PainelDia_21 = New System.Windows.Forms.Panel
		Me._lblDia_21 = New System.Windows.Forms.Label
		Me._lblValor_21 = New System.Windows.Forms.Label
		Me._PainelDia_20 = New System.Windows.Forms.Panel
		Me._lblValor_20 = New System.Windows.Forms.Label
		Me._lblDia_20 = New System.Windows.Forms.Label
		Me._PainelDia_19 = New System.Windows.Forms.Panel
		Me._lblValor_19 = New System.Windows.Forms.Label
		Me._lblDia_19 = New System.Windows.Forms.Label
		Me._PainelDia_18 = New System.Windows.Forms.Panel
		Me._lblDia_18 = New System.Windows.Forms.Label
		Me._lblValor_18 = New System.Windows.Forms.Label
		Me._PainelDia_17 = New System.Windows.Forms.Panel
		Me._lblDia_17 = New System.Windows.Forms.Label
		Me._lblValor_17 = New System.Windows.Forms.Label
		Me._PainelDia_16 = New System.Windows.Forms.Panel
		Me._lblDia_16 = New System.Windows.Forms.Label
		Me._lblValor_16 = New System.Windows.Forms.Label
		Me._PainelDia_15 = New System.Windows.Forms.Panel
		Me._lblValor_15 = New System.Windows.Forms.Label
		Me._lblDia_15 = New System.Windows.Forms.Label
		Me._PainelDia_14 = New System.Windows.Forms.Panel
		Me._lblDia_14 = New System.Windows.Forms.Label
		Me._lblValor_14 = New System.Windows.Forms.Label
		Me._PainelDia_13 = New System.Windows.Forms.Panel
		Me._lblValor_13 = New System.Windows.Forms.Label
		Me._lblDia_13 = New System.Windows.Forms.Label
		Me._PainelDia_12 = New System.Windows.Forms.Panel
		Me._lblValor_12 = New System.Windows.Forms.Label
		Me._lblDia_12 = New System.Windows.Forms.Label
		Me._PainelDia_11 = New System.Windows.Forms.Panel
		Me._lblDia_11 = New System.Windows.Forms.Label
		Me._lblValor_11 = New System.Windows.Forms.Label
		Me._PainelDia_10 = New System.Windows.Forms.Panel
		Me._lblDia_10 = New System.Windows.Forms.Label
		Me._lblValor_10 = New System.Windows.Forms.Label
		Me._PainelDia_9 = New System.Windows.Forms.Panel
		Me._lblDia_9 = New System.Windows.Forms.Label
		Me._lblValor_9 = New System.Windows.Forms.Label
		Me._PainelDia_8 = New System.Windows.Forms.Panel
		Me._lblValor_8 = New System.Windows.Forms.Label
		Me._lblDia_8 = New System.Windows.Forms.Label
		Me._PainelDia_7 = New System.Windows.Forms.Panel
		Me._lblValor_7 = New System.Windows.Forms.Label
		Me._lblDia_7 = New System.Windows.Forms.Label
		Me._PainelDia_6 = New System.Windows.Forms.Panel
		Me._lblDia_6 = New System.Windows.Forms.Label
		Me._lblValor_6 = New System.Windows.Forms.Label
		Me._PainelDia_5 = New System.Windows.Forms.Panel
		Me._lblDia_5 = New System.Windows.Forms.Label
		Me._lblValor_5 = New System.Windows.Forms.Label
		Me._PainelDia_4 = New System.Windows.Forms.Panel
		Me._lblValor_4 = New System.Windows.Forms.Label
		Me._lblDia_4 = New System.Windows.Forms.Label
		Me._PainelDia_3 = New System.Windows.Forms.Panel
		Me._lblValor_3 = New System.Windows.Forms.Label
		Me._lblDia_3 = New System.Windows.Forms.Label
		Me._PainelDia_2 = New System.Windows.Forms.Panel
		Me._lblValor_2 = New System.Windows.Forms.Label
		Me._lblDia_2 = New System.Windows.Forms.Label
		Me._PainelDia_1 = New System.Windows.Forms.Panel
		Me._lblDia_1 = New System.Windows.Forms.Label
		Me._lblValor_1 = New System.Windows.Forms.Label
		Me.lblDia = New Microsoft.VisualBasic.Compatibility.VB6.LabelArray()
		Me.lblValor = New Microsoft.VisualBasic.Compatibility.VB6.LabelArray()
		Me.txtValor = New System.Windows.Forms.TextBox
		Me.txtData = New System.Windows.Forms.TextBox
		Me.txtPanelSelecionado = New System.Windows.Forms.TextBox
		Me.txtMes = New System.Windows.Forms.TextBox
		Me.txtAno = New System.Windows.Forms.TextBox
		Me.txtCorFundoOriginal = New System.Windows.Forms.TextBox
		Me.lblDomingo = New System.Windows.Forms.Label
		Me.lblSegunda = New System.Windows.Forms.Label
		Me.lblTerca = New System.Windows.Forms.Label
		Me.lblQuarta = New System.Windows.Forms.Label
		Me.lblQuinta = New System.Windows.Forms.Label
		Me.lblSexta = New System.Windows.Forms.Label
		Me.lblSabado = New System.Windows.Forms.Label
		Me.GridControl1 = New DevExpress.XtraGrid.GridControl
		Me.GridView1 = New DevExpress.XtraGrid.Views.Grid.GridView
		Me.GridColumn1 = New DevExpress.XtraGrid.Columns.GridColumn
		Me.GridColumn2 = New DevExpress.XtraGrid.Columns.GridColumn
		Me.pnlRodaPe = New System.Windows.Forms.Panel
		Me.btnTotal = New DevExpress.XtraEditors.SimpleButton
		Me.btnProximo = New DevExpress.XtraEditors.SimpleButton
		Me.btnAnterior = New DevExpress.XtraEditors.SimpleButton
		Me.pnlTopo = New System.Windows.Forms.Panel
		Me.Panel2 = New System.Windows.Forms.Panel
		Me.Label1 = New System.Windows.Forms.Label
		Me.Label2 = New System.Windows.Forms.Label
		Me.lblAno = New System.Windows.Forms.Label
		Me.lblMes = New System.Windows.Forms.Label
		CType(Me.PainelDia, System.ComponentModel.ISupportInitialize).BeginInit()
		Me._PainelDia_42.SuspendLayout()
		Me._PainelDia_41.SuspendLayout()
		Me._PainelDia_40.SuspendLayout()
		Me._PainelDia_39.SuspendLayout()
		Me._PainelDia_38.SuspendLayout()
		Me._PainelDia_37.SuspendLayout()
		Me._PainelDia_36.SuspendLayout()
		Me._PainelDia_35.SuspendLayout()
		Me._PainelDia_34.SuspendLayout()
		Me._PainelDia_33.SuspendLayout()
		Me._PainelDia_32.SuspendLayout()
		Me._PainelDia_31.SuspendLayout()
		Me._PainelDia_30.SuspendLayout()
		Me._PainelDia_29.SuspendLayout()
		Me._PainelDia_28.SuspendLayout()
		Me._PainelDia_27.SuspendLayout()
		Me._PainelDia_26.SuspendLayout()
		Me._PainelDia_25.SuspendLayout()
		Me._PainelDia_24.SuspendLayout()
		Me._PainelDia_23.SuspendLayout()
		Me._PainelDia_22.SuspendLayout()
		Me._PainelDia_21.SuspendLayout()
		Me._PainelDia_20.SuspendLayout()
		Me._PainelDia_19.SuspendLayout()
		Me._PainelDia_18.SuspendLayout()
		Me._PainelDia_17.SuspendLayout()
		Me._PainelDia_16.SuspendLayout()
		Me._PainelDia_15.SuspendLayout()
		Me._PainelDia_14.SuspendLayout()
		Me._PainelDia_13.SuspendLayout()
		Me._PainelDia_12.SuspendLayout()
		Me._PainelDia_11.SuspendLayout()
		Me._PainelDia_10.SuspendLayout()
		Me._PainelDia_9.SuspendLayout()
		Me._PainelDia_8.SuspendLayout()
		Me._PainelDia_7.SuspendLayout()
		Me._PainelDia_6.SuspendLayout()
		Me._PainelDia_5.SuspendLayout()
		Me._PainelDia_4.SuspendLayout()
		Me._PainelDia_3.SuspendLayout()
		Me._PainelDia_2.SuspendLayout()
		Me._PainelDia_1.SuspendLayout()
		CType(Me.lblDia, System.ComponentModel.ISupportInitialize).BeginInit()
		CType(Me.lblValor, System.ComponentModel.ISupportInitialize).BeginInit()
		CType(Me.GridControl1, System.ComponentModel.ISupportInitialize).BeginInit()
		CType(Me.GridView1, System.ComponentModel.ISupportInitialize).BeginInit()
		Me.pnlRodaPe.SuspendLayout()
		Me.pnlTopo.SuspendLayout()
		Me.Panel2.SuspendLayout()
		Me.SuspendLayout()
		'
		'_PainelDia_42
		'
		Me._PainelDia_42.BackColor = System.Drawing.SystemColors.InactiveCaption
		Me._PainelDia_42.BorderStyle = System.Windows.Forms.BorderStyle.FixedSingle
		Me._PainelDia_42.Controls.Add(Me._lblDia_42)
		Me._PainelDia_42.Controls.Add(Me._lblValor_42)
		Me._PainelDia_42.Cursor = System.Windows.Forms.Cursors.Default
		Me._PainelDia_42.Font = New System.Drawing.Font("Arial", 8.0!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
		Me._PainelDia_42.ForeColor = System.Drawing.SystemColors.WindowText
		Me.PainelDia.SetIndex(Me._PainelDia_42, CType(42, Short))
		Me._PainelDia_42.Location = New System.Drawing.Point(371, 312)
		Me._PainelDia_42.Name = "_PainelDia_42"
		Me._PainelDia_42.RightToLeft = System.Windows.Forms.RightToLeft.No
		Me._PainelDia_42.Size = New System.Drawing.Size(61, 49)
		Me._PainelDia_42.TabIndex = 124
		Me._PainelDia_42.TabStop = True
		'
		'_lblDia_42
		'
		Me._lblDia_42.AutoSize = True
		Me._lblDia_42.BackColor = System.Drawing.Color.Transparent
		Me._lblDia_42.Cursor = System.Windows.Forms.Cursors.Default
		Me._lblDia_42.Font = New System.Drawing.Font("Arial", 8.0!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
		Me._lblDia_42.ForeColor = System.Drawing.SystemColors.ControlText
		Me.lblDia.SetIndex(Me._lblDia_42, CType(42, Short))
		Me._lblDia_42.Location = New System.Drawing.Point(2, 2)
		Me._lblDia_42.Name = "_lblDia_42"
		Me._lblDia_42.RightToLeft = System.Windows.Forms.RightToLeft.No
		Me._lblDia_42.Size = New System.Drawing.Size(13, 14)
		Me._lblDia_42.TabIndex = 126
		Me._lblDia_42.Text = "1"
		'
		'_lblValor_42
		'
		Me._lblValor_42.AutoSize = True
		Me._lblValor_42.BackColor = System.Drawing.Color.Transparent
		Me._lblValor_42.Cursor = System.Windows.Forms.Cursors.Default
		Me._lblValor_42.Font = New System.Drawing.Font("Arial", 8.0!, System.Drawing.FontStyle.Bold, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
		Me._lblValor_42.ForeColor = System.Drawing.SystemColors.ControlText
		Me.lblValor.SetIndex(Me._lblValor_42, CType(42, Short))
		Me._lblValor_42.Location = New System.Drawing.Point(0, 27)
		Me._lblValor_42.Name = "_lblValor_42"
		Me._lblValor_42.RightToLeft = System.Windows.Forms.RightToLeft.No
		Me._lblValor_42.Size = New System.Drawing.Size(61, 14)
		Me._lblValor_42.TabIndex = 125
		Me._lblValor_42.Text = "999.999,00"
		Me._lblValor_42.TextAlign = System.Drawing.ContentAlignment.TopRight
		'
		'_PainelDia_41
		'
		Me._PainelDia_41.BackColor = System.Drawing.SystemColors.Window
		Me._PainelDia_41.BorderStyle = System.Windows.Forms.BorderStyle.FixedSingle
		Me._PainelDia_41.Controls.Add(Me._lblValor_41)
		Me._PainelDia_41.Controls.Add(Me._lblDia_41)
		Me._PainelDia_41.Cursor = System.Windows.Forms.Cursors.Default
		Me._PainelDia_41.Font = New System.Drawing.Font("Arial", 8.0!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
		Me._PainelDia_41.ForeColor = System.Drawing.SystemColors.WindowText
		Me.PainelDia.SetIndex(Me._PainelDia_41, CType(41, Short))
		Me._PainelDia_41.Location = New System.Drawing.Point(311, 312)
		Me._PainelDia_41.Name = "_PainelDia_41"
		Me._PainelDia_41.RightToLeft = System.Windows.Forms.RightToLeft.No
		Me._PainelDia_41.Size = New System.Drawing.Size(61, 49)
		Me._PainelDia_41.TabIndex = 121
		Me._PainelDia_41.TabStop = True
		'
		'_lblValor_41
		'
		Me._lblValor_41.AutoSize = True
		Me._lblValor_41.BackColor = System.Drawing.Color.Transparent
		Me._lblValor_41.Cursor = System.Windows.Forms.Cursors.Default
		Me._lblValor_41.Font = New System.Drawing.Font("Arial", 8.0!, System.Drawing.FontStyle.Bold, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
		Me._lblValor_41.ForeColor = System.Drawing.SystemColors.ControlText
		Me.lblValor.SetIndex(Me._lblValor_41, CType(41, Short))
		Me._lblValor_41.Location = New System.Drawing.Point(0, 27)
		Me._lblValor_41.Name = "_lblValor_41"
		Me._lblValor_41.RightToLeft = System.Windows.Forms.RightToLeft.No
		Me._lblValor_41.Size = New System.Drawing.Size(61, 14)
		Me._lblValor_41.TabIndex = 123
		Me._lblValor_41.Text = "999.999,00"
		Me._lblValor_41.TextAlign = System.Drawing.ContentAlignment.TopRight
		'
		'_lblDia_41
		'
		Me._lblDia_41.AutoSize = True
		Me._lblDia_41.BackColor = System.Drawing.Color.Transparent
		Me._lblDia_41.Cursor = System.Windows.Forms.Cursors.Default
		Me._lblDia_41.Font = New System.Drawing.Font("Arial", 8.0!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
		Me._lblDia_41.ForeColor = System.Drawing.SystemColors.ControlText
		Me.lblDia.SetIndex(Me._lblDia_41, CType(41, Short))
		Me._lblDia_41.Location = New System.Drawing.Point(2, 2)
		Me._lblDia_41.Name = "_lblDia_41"
		Me._lblDia_41.RightToLeft = System.Windows.Forms.RightToLeft.No
		Me._lblDia_41.Size = New System.Drawing.Size(13, 14)
		Me._lblDia_41.TabIndex = 122
		Me._lblDia_41.Text = "1"
		'
		'_PainelDia_40
		'
		Me._PainelDia_40.BackColor = System.Drawing.SystemColors.Window
		Me._PainelDia_40.BorderStyle = System.Windows.Forms.BorderStyle.FixedSingle
		Me._PainelDia_40.Controls.Add(Me._lblValor_40)
		Me._PainelDia_40.Controls.Add(Me._lblDia_40)
		Me._PainelDia_40.Cursor = System.Windows.Forms.Cursors.Default
		Me._PainelDia_40.Font = New System.Drawing.Font("Arial", 8.0!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
		Me._PainelDia_40.ForeColor = System.Drawing.SystemColors.WindowText
		Me.PainelDia.SetIndex(Me._PainelDia_40, CType(40, Short))
		Me._PainelDia_40.Location = New System.Drawing.Point(251, 312)
		Me._PainelDia_40.Name = "_PainelDia_40"
		Me._PainelDia_40.RightToLeft = System.Windows.Forms.RightToLeft.No
		Me._PainelDia_40.Size = New System.Drawing.Size(61, 49)
		Me._PainelDia_40.TabIndex = 118
		Me._PainelDia_40.TabStop = True
		'
		'_lblValor_40
		'
		Me._lblValor_40.AutoSize = True
		Me._lblValor_40.BackColor = System.Drawing.Color.Transparent
		Me._lblValor_40.Cursor = System.Windows.Forms.Cursors.Default
		Me._lblValor_40.Font = New System.Drawing.Font("Arial", 8.0!, System.Drawing.FontStyle.Bold, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
		Me._lblValor_40.ForeColor = System.Drawing.SystemColors.ControlText
		Me.lblValor.SetIndex(Me._lblValor_40, CType(40, Short))
		Me._lblValor_40.Location = New System.Drawing.Point(0, 27)
		Me._lblValor_40.Name = "_lblValor_40"
		Me._lblValor_40.RightToLeft = System.Windows.Forms.RightToLeft.No
		Me._lblValor_40.Size = New System.Drawing.Size(61, 14)
		Me._lblValor_40.TabIndex = 120
		Me._lblValor_40.Text = "999.999,00"
		Me._lblValor_40.TextAlign = System.Drawing.ContentAlignment.TopRight
		'
		'_lblDia_40
		'
		Me._lblDia_40.AutoSize = True
		Me._lblDia_40.BackColor = System.Drawing.Color.Transparent
		Me._lblDia_40.Cursor = System.Windows.Forms.Cursors.Default
		Me._lblDia_40.Font = New System.Drawing.Font("Arial", 8.0!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
		Me._lblDia_40.ForeColor = System.Drawing.SystemColors.ControlText
		Me.lblDia.SetIndex(Me._lblDia_40, CType(40, Short))
		Me._lblDia_40.Location = New System.Drawing.Point(2, 2)
		Me._lblDia_40.Name = "_lblDia_40"
		Me._lblDia_40.RightToLeft = System.Windows.Forms.RightToLeft.No
		Me._lblDia_40.Size = New System.Drawing.Size(13, 14)
		Me._lblDia_40.TabIndex = 119
		Me._lblDia_40.Text = "1"
		'
		'_PainelDia_39
		'
		Me._PainelDia_39.BackColor = System.Drawing.SystemColors.Window
		Me._PainelDia_39.BorderStyle = System.Windows.Forms.BorderStyle.FixedSingle
		Me._PainelDia_39.Controls.Add(Me._lblDia_39)
		Me._PainelDia_39.Controls.Add(Me._lblValor_39)
		Me._PainelDia_39.Cursor = System.Windows.Forms.Cursors.Default
		Me._PainelDia_39.Font = New System.Drawing.Font("Arial", 8.0!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
		Me._PainelDia_39.ForeColor = System.Drawing.SystemColors.WindowText
		Me.PainelDia.SetIndex(Me._PainelDia_39, CType(39, Short))
		Me._PainelDia_39.Location = New System.Drawing.Point(191, 312)
		Me._PainelDia_39.Name = "_PainelDia_39"
		Me._PainelDia_39.RightToLeft = System.Windows.Forms.RightToLeft.No
		Me._PainelDia_39.Size = New System.Drawing.Size(61, 49)
		Me._PainelDia_39.TabIndex = 115
		Me._PainelDia_39.TabStop = True
		'
		'_lblDia_39
		'
		Me._lblDia_39.AutoSize = True
		Me._lblDia_39.BackColor = System.Drawing.Color.Transparent
		Me._lblDia_39.Cursor = System.Windows.Forms.Cursors.Default
		Me._lblDia_39.Font = New System.Drawing.Font("Arial", 8.0!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
		Me._lblDia_39.ForeColor = System.Drawing.SystemColors.ControlText
		Me.lblDia.SetIndex(Me._lblDia_39, CType(39, Short))
		Me._lblDia_39.Location = New System.Drawing.Point(2, 2)
		Me._lblDia_39.Name = "_lblDia_39"
		Me._lblDia_39.RightToLeft = System.Windows.Forms.RightToLeft.No
		Me._lblDia_39.Size = New System.Drawing.Size(13, 14)
		Me._lblDia_39.TabIndex = 117
		Me._lblDia_39.Text = "1"
		'
		'_lblValor_39
		'
		Me._lblValor_39.AutoSize = True
		Me._lblValor_39.BackColor = System.Drawing.Color.Transparent
		Me._lblValor_39.Cursor = System.Windows.Forms.Cursors.Default
		Me._lblValor_39.Font = New System.Drawing.Font("Arial", 8.0!, System.Drawing.FontStyle.Bold, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
		Me._lblValor_39.ForeColor = System.Drawing.SystemColors.ControlText
		Me.lblValor.SetIndex(Me._lblValor_39, CType(39, Short))
		Me._lblValor_39.Location = New System.Drawing.Point(0, 27)
		Me._lblValor_39.Name = "_lblValor_39"
		Me._lblValor_39.RightToLeft = System.Windows.Forms.RightToLeft.No
		Me._lblValor_39.Size = New System.Drawing.Size(61, 14)
		Me._lblValor_39.TabIndex = 116
		Me._lblValor_39.Text = "999.999,00"
		Me._lblValor_39.TextAlign = System.Drawing.ContentAlignment.TopRight
		'
		'_PainelDia_38
		'
		Me._PainelDia_38.BackColor = System.Drawing.SystemColors.Window
		Me._PainelDia_38.BorderStyle = System.Windows.Forms.BorderStyle.FixedSingle
		Me._PainelDia_38.Controls.Add(Me._lblDia_38)
		Me._PainelDia_38.Controls.Add(Me._lblValor_38)
		Me._PainelDia_38.Cursor = System.Windows.Forms.Cursors.Default
		Me._PainelDia_38.Font = New System.Drawing.Font("Arial", 8.0!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
		Me._PainelDia_38.ForeColor = System.Drawing.SystemColors.WindowText
		Me.PainelDia.SetIndex(Me._PainelDia_38, CType(38, Short))
		Me._PainelDia_38.Location = New System.Drawing.Point(131, 312)
		Me._PainelDia_38.Name = "_PainelDia_38"
		Me._PainelDia_38.RightToLeft = System.Windows.Forms.RightToLeft.No
		Me._PainelDia_38.Size = New System.Drawing.Size(61, 49)
		Me._PainelDia_38.TabIndex = 112
		Me._PainelDia_38.TabStop = True
		'
		'_lblDia_38
		'
		Me._lblDia_38.AutoSize = True
		Me._lblDia_38.BackColor = System.Drawing.Color.Transparent
		Me._lblDia_38.Cursor = System.Windows.Forms.Cursors.Default
		Me._lblDia_38.Font = New System.Drawing.Font("Arial", 8.0!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
		Me._lblDia_38.ForeColor = System.Drawing.SystemColors.ControlText
		Me.lblDia.SetIndex(Me._lblDia_38, CType(38, Short))
		Me._lblDia_38.Location = New System.Drawing.Point(2, 2)
		Me._lblDia_38.Name = "_lblDia_38"
		Me._lblDia_38.RightToLeft = System.Windows.Forms.RightToLeft.No
		Me._lblDia_38.Size = New System.Drawing.Size(13, 14)
		Me._lblDia_38.TabIndex = 114
		Me._lblDia_38.Text = "1"
		'
		'_lblValor_38
		'
		Me._lblValor_38.AutoSize = True
		Me._lblValor_38.BackColor = System.Drawing.Color.Transparent
		Me._lblValor_38.Cursor = System.Windows.Forms.Cursors.Default
		Me._lblValor_38.Font = New System.Drawing.Font("Arial", 8.0!, System.Drawing.FontStyle.Bold, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
		Me._lblValor_38.ForeColor = System.Drawing.SystemColors.ControlText
		Me.lblValor.SetIndex(Me._lblValor_38, CType(38, Short))
		Me._lblValor_38.Location = New System.Drawing.Point(0, 27)
		Me._lblValor_38.Name = "_lblValor_38"
		Me._lblValor_38.RightToLeft = System.Windows.Forms.RightToLeft.No
		Me._lblValor_38.Size = New System.Drawing.Size(61, 14)
		Me._lblValor_38.TabIndex = 113
		Me._lblValor_38.Text = "999.999,00"
		Me._lblValor_38.TextAlign = System.Drawing.ContentAlignment.TopRight
		'
		'_PainelDia_37
		'
		Me._PainelDia_37.BackColor = System.Drawing.SystemColors.Window
		Me._PainelDia_37.BorderStyle = System.Windows.Forms.BorderStyle.FixedSingle
		Me._PainelDia_37.Controls.Add(Me._lblDia_37)
		Me._PainelDia_37.Controls.Add(Me._lblValor_37)
		Me._PainelDia_37.Cursor = System.Windows.Forms.Cursors.Default
		Me._PainelDia_37.Font = New System.Drawing.Font("Arial", 8.0!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
		Me._PainelDia_37.ForeColor = System.Drawing.SystemColors.WindowText
		Me.PainelDia.SetIndex(Me._PainelDia_37, CType(37, Short))
		Me._PainelDia_37.Location = New System.Drawing.Point(71, 312)
		Me._PainelDia_37.Name = "_PainelDia_37"
		Me._PainelDia_37.RightToLeft = System.Windows.Forms.RightToLeft.No
		Me._PainelDia_37.Size = New System.Drawing.Size(61, 49)
		Me._PainelDia_37.TabIndex = 109
		Me._PainelDia_37.TabStop = True
		'
		'_lblDia_37
		'
		Me._lblDia_37.AutoSize = True
		Me._lblDia_37.BackColor = System.Drawing.Color.Transparent
		Me._lblDia_37.Cursor = System.Windows.Forms.Cursors.Default
		Me._lblDia_37.Font = New System.Drawing.Font("Arial", 8.0!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
		Me._lblDia_37.ForeColor = System.Drawing.SystemColors.ControlText
		Me.lblDia.SetIndex(Me._lblDia_37, CType(37, Short))
		Me._lblDia_37.Location = New System.Drawing.Point(2, 2)
		Me._lblDia_37.Name = "_lblDia_37"
		Me._lblDia_37.RightToLeft = System.Windows.Forms.RightToLeft.No
		Me._lblDia_37.Size = New System.Drawing.Size(13, 14)
		Me._lblDia_37.TabIndex = 111
		Me._lblDia_37.Text = "1"
		'
		'_lblValor_37
		'
		Me._lblValor_37.AutoSize = True
		Me._lblValor_37.BackColor = System.Drawing.Color.Transparent
		Me._lblValor_37.Cursor = System.Windows.Forms.Cursors.Default
		Me._lblValor_37.Font = New System.Drawing.Font("Arial", 8.0!, System.Drawing.FontStyle.Bold, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
		Me._lblValor_37.ForeColor = System.Drawing.SystemColors.ControlText
		Me.lblValor.SetIndex(Me._lblValor_37, CType(37, Short))
		Me._lblValor_37.Location = New System.Drawing.Point(0, 27)
		Me._lblValor_37.Name = "_lblValor_37"
		Me._lblValor_37.RightToLeft = System.Windows.Forms.RightToLeft.No
		Me._lblValor_37.Size = New System.Drawing.Size(61, 14)
		Me._lblValor_37.TabIndex = 110
		Me._lblValor_37.Text = "999.999,00"
		Me._lblValor_37.TextAlign = System.Drawing.ContentAlignment.TopRight
		'
		'_PainelDia_36
		'
		Me._PainelDia_36.BackColor = System.Drawing.SystemColors.InactiveCaption
		Me._PainelDia_36.BorderStyle = System.Windows.Forms.BorderStyle.FixedSingle
		Me._PainelDia_36.Controls.Add(Me._lblValor_36)
		Me._PainelDia_36.Controls.Add(Me._lblDia_36)
		Me._PainelDia_36.Cursor = System.Windows.Forms.Cursors.Default
		Me._PainelDia_36.Font = New System.Drawing.Font("Arial", 8.0!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
		Me._PainelDia_36.ForeColor = System.Drawing.SystemColors.WindowText
		Me.PainelDia.SetIndex(Me._PainelDia_36, CType(36, Short))
		Me._PainelDia_36.Location = New System.Drawing.Point(11, 312)
		Me._PainelDia_36.Name = "_PainelDia_36"
		Me._PainelDia_36.RightToLeft = System.Windows.Forms.RightToLeft.No
		Me._PainelDia_36.Size = New System.Drawing.Size(61, 49)
		Me._PainelDia_36.TabIndex = 106
		Me._PainelDia_36.TabStop = True
		'
		'_lblValor_36
		'
		Me._lblValor_36.AutoSize = True
		Me._lblValor_36.BackColor = System.Drawing.Color.Transparent
		Me._lblValor_36.Cursor = System.Windows.Forms.Cursors.Default
		Me._lblValor_36.Font = New System.Drawing.Font("Arial", 8.0!, System.Drawing.FontStyle.Bold, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
		Me._lblValor_36.ForeColor = System.Drawing.SystemColors.ControlText
		Me.lblValor.SetIndex(Me._lblValor_36, CType(36, Short))
		Me._lblValor_36.Location = New System.Drawing.Point(0, 27)
		Me._lblValor_36.Name = "_lblValor_36"
		Me._lblValor_36.RightToLeft = System.Windows.Forms.RightToLeft.No
		Me._lblValor_36.Size = New System.Drawing.Size(61, 14)
		Me._lblValor_36.TabIndex = 108
		Me._lblValor_36.Text = "999.999,00"
		Me._lblValor_36.TextAlign = System.Drawing.ContentAlignment.TopRight
		'
		'_lblDia_36
		'
		Me._lblDia_36.AutoSize = True
		Me._lblDia_36.BackColor = System.Drawing.Color.Transparent
		Me._lblDia_36.Cursor = System.Windows.Forms.Cursors.Default
		Me._lblDia_36.Font = New System.Drawing.Font("Arial", 8.0!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
		Me._lblDia_36.ForeColor = System.Drawing.SystemColors.ControlText
		Me.lblDia.SetIndex(Me._lblDia_36, CType(36, Short))
		Me._lblDia_36.Location = New System.Drawing.Point(2, 2)
		Me._lblDia_36.Name = "_lblDia_36"
		Me._lblDia_36.RightToLeft = System.Windows.Forms.RightToLeft.No
		Me._lblDia_36.Size = New System.Drawing.Size(13, 14)
		Me._lblDia_36.TabIndex = 107
		Me._lblDia_36.Text = "1"
		'
		'_PainelDia_35
		'
		Me._PainelDia_35.BackColor = System.Drawing.SystemColors.InactiveCaption
		Me._PainelDia_35.BorderStyle = System.Windows.Forms.BorderStyle.FixedSingle
		Me._PainelDia_35.Controls.Add(Me._lblDia_35)
		Me._PainelDia_35.Controls.Add(Me._lblValor_35)
		Me._PainelDia_35.Cursor = System.Windows.Forms.Cursors.Default
		Me._PainelDia_35.Font = New System.Drawing.Font("Arial", 8.0!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
		Me._PainelDia_35.ForeColor = System.Drawing.SystemColors.WindowText
		Me.PainelDia.SetIndex(Me._PainelDia_35, CType(35, Short))
		Me._PainelDia_35.Location = New System.Drawing.Point(371, 264)
		Me._PainelDia_35.Name = "_PainelDia_35"
		Me._PainelDia_35.RightToLeft = System.Windows.Forms.RightToLeft.No
		Me._PainelDia_35.Size = New System.Drawing.Size(61, 49)
		Me._PainelDia_35.TabIndex = 103
		Me._PainelDia_35.TabStop = True
		'
		'_lblDia_35
		'
		Me._lblDia_35.AutoSize = True
		Me._lblDia_35.BackColor = System.Drawing.Color.Transparent
		Me._lblDia_35.Cursor = System.Windows.Forms.Cursors.Default
		Me._lblDia_35.Font = New System.Drawing.Font("Arial", 8.0!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
		Me._lblDia_35.ForeColor = System.Drawing.SystemColors.ControlText
		Me.lblDia.SetIndex(Me._lblDia_35, CType(35, Short))
		Me._lblDia_35.Location = New System.Drawing.Point(2, 2)
		Me._lblDia_35.Name = "_lblDia_35"
		Me._lblDia_35.RightToLeft = System.Windows.Forms.RightToLeft.No
		Me._lblDia_35.Size = New System.Drawing.Size(13, 14)
		Me._lblDia_35.TabIndex = 105
		Me._lblDia_35.Text = "1"
		'
		'_lblValor_35
		'
		Me._lblValor_35.AutoSize = True
		Me._lblValor_35.BackColor = System.Drawing.Color.Transparent
		Me._lblValor_35.Cursor = System.Windows.Forms.Cursors.Default
		Me._lblValor_35.Font = New System.Drawing.Font("Arial", 8.0!, System.Drawing.FontStyle.Bold, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
		Me._lblValor_35.ForeColor = System.Drawing.SystemColors.ControlText
		Me.lblValor.SetIndex(Me._lblValor_35, CType(35, Short))
		Me._lblValor_35.Location = New System.Drawing.Point(0, 27)
		Me._lblValor_35.Name = "_lblValor_35"
		Me._lblValor_35.RightToLeft = System.Windows.Forms.RightToLeft.No
		Me._lblValor_35.Size = New System.Drawing.Size(61, 14)
		Me._lblValor_35.TabIndex = 104
		Me._lblValor_35.Text = "999.999,00"
		Me._lblValor_35.TextAlign = System.Drawing.ContentAlignment.TopRight
		'
		'_PainelDia_34
		'
		Me._PainelDia_34.BackColor = System.Drawing.SystemColors.Window
		Me._PainelDia_34.BorderStyle = System.Windows.Forms.BorderStyle.FixedSingle
		Me._PainelDia_34.Controls.Add(Me._lblValor_34)
		Me._PainelDia_34.Controls.Add(Me._lblDia_34)
		Me._PainelDia_34.Cursor = System.Windows.Forms.Cursors.Default
		Me._PainelDia_34.Font = New System.Drawing.Font("Arial", 8.0!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
		Me._PainelDia_34.ForeColor = System.Drawing.SystemColors.WindowText
		Me.PainelDia.SetIndex(Me._PainelDia_34, CType(34, Short))
		Me._PainelDia_34.Location = New System.Drawing.Point(311, 264)
		Me._PainelDia_34.Name = "_PainelDia_34"
		Me._PainelDia_34.RightToLeft = System.Windows.Forms.RightToLeft.No
		Me._PainelDia_34.Size = New System.Drawing.Size(61, 49)
		Me._PainelDia_34.TabIndex = 100
		Me._PainelDia_34.TabStop = True
		'
		'_lblValor_34
		'
		Me._lblValor_34.AutoSize = True
		Me._lblValor_34.BackColor = System.Drawing.Color.Transparent
		Me._lblValor_34.Cursor = System.Windows.Forms.Cursors.Default
		Me._lblValor_34.Font = New System.Drawing.Font("Arial", 8.0!, System.Drawing.FontStyle.Bold, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
		Me._lblValor_34.ForeColor = System.Drawing.SystemColors.ControlText
		Me.lblValor.SetIndex(Me._lblValor_34, CType(34, Short))
		Me._lblValor_34.Location = New System.Drawing.Point(0, 27)
		Me._lblValor_34.Name = "_lblValor_34"
		Me._lblValor_34.RightToLeft = System.Windows.Forms.RightToLeft.No
		Me._lblValor_34.Size = New System.Drawing.Size(61, 14)
		Me._lblValor_34.TabIndex = 102
		Me._lblValor_34.Text = "999.999,00"
		Me._lblValor_34.TextAlign = System.Drawing.ContentAlignment.TopRight
		'
		'_lblDia_34
		'
		Me._lblDia_34.AutoSize = True
		Me._lblDia_34.BackColor = System.Drawing.Color.Transparent
		Me._lblDia_34.Cursor = System.Windows.Forms.Cursors.Default
		Me._lblDia_34.Font = New System.Drawing.Font("Arial", 8.0!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
		Me._lblDia_34.ForeColor = System.Drawing.SystemColors.ControlText
		Me.lblDia.SetIndex(Me._lblDia_34, CType(34, Short))
		Me._lblDia_34.Location = New System.Drawing.Point(2, 2)
		Me._lblDia_34.Name = "_lblDia_34"
		Me._lblDia_34.RightToLeft = System.Windows.Forms.RightToLeft.No
		Me._lblDia_34.Size = New System.Drawing.Size(13, 14)
		Me._lblDia_34.TabIndex = 101
		Me._lblDia_34.Text = "1"
		'
		'_PainelDia_33
		'
		Me._PainelDia_33.BackColor = System.Drawing.SystemColors.Window
		Me._PainelDia_33.BorderStyle = System.Windows.Forms.BorderStyle.FixedSingle
		Me._PainelDia_33.Controls.Add(Me._lblValor_33)
		Me._PainelDia_33.Controls.Add(Me._lblDia_33)
		Me._PainelDia_33.Cursor = System.Windows.Forms.Cursors.Default
		Me._PainelDia_33.Font = New System.Drawing.Font("Arial", 8.0!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
		Me._PainelDia_33.ForeColor = System.Drawing.SystemColors.WindowText
		Me.PainelDia.SetIndex(Me._PainelDia_33, CType(33, Short))
		Me._PainelDia_33.Location = New System.Drawing.Point(251, 264)
		Me._PainelDia_33.Name = "_PainelDia_33"
		Me._PainelDia_33.RightToLeft = System.Windows.Forms.RightToLeft.No
		Me._PainelDia_33.Size = New System.Drawing.Size(61, 49)
		Me._PainelDia_33.TabIndex = 97
		Me._PainelDia_33.TabStop = True
		'
		'_lblValor_33
		'
		Me._lblValor_33.AutoSize = True
		Me._lblValor_33.BackColor = System.Drawing.Color.Transparent
		Me._lblValor_33.Cursor = System.Windows.Forms.Cursors.Default
		Me._lblValor_33.Font = New System.Drawing.Font("Arial", 8.0!, System.Drawing.FontStyle.Bold, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
		Me._lblValor_33.ForeColor = System.Drawing.SystemColors.ControlText
		Me.lblValor.SetIndex(Me._lblValor_33, CType(33, Short))
		Me._lblValor_33.Location = New System.Drawing.Point(0, 27)
		Me._lblValor_33.Name = "_lblValor_33"
		Me._lblValor_33.RightToLeft = System.Windows.Forms.RightToLeft.No
		Me._lblValor_33.Size = New System.Drawing.Size(61, 14)
		Me._lblValor_33.TabIndex = 99
		Me._lblValor_33.Text = "999.999,00"
		Me._lblValor_33.TextAlign = System.Drawing.ContentAlignment.TopRight
		'
		'_lblDia_33
		'
		Me._lblDia_33.AutoSize = True
		Me._lblDia_33.BackColor = System.Drawing.Color.Transparent
		Me._lblDia_33.Cursor = System.Windows.Forms.Cursors.Default
		Me._lblDia_33.Font = New System.Drawing.Font("Arial", 8.0!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
		Me._lblDia_33.ForeColor = System.Drawing.SystemColors.ControlText
		Me.lblDia.SetIndex(Me._lblDia_33, CType(33, Short))
		Me._lblDia_33.Location = New System.Drawing.Point(2, 2)
		Me._lblDia_33.Name = "_lblDia_33"
		Me._lblDia_33.RightToLeft = System.Windows.Forms.RightToLeft.No
		Me._lblDia_33.Size = New System.Drawing.Size(13, 14)
		Me._lblDia_33.TabIndex = 98
		Me._lblDia_33.Text = "1"
		'
		'_PainelDia_32
		'
		Me._PainelDia_32.BackColor = System.Drawing.SystemColors.Window
		Me._PainelDia_32.BorderStyle = System.Windows.Forms.BorderStyle.FixedSingle
		Me._PainelDia_32.Controls.Add(Me._lblDia_32)
		Me._PainelDia_32.Controls.Add(Me._lblValor_32)
		Me._PainelDia_32.Cursor = System.Windows.Forms.Cursors.Default
		Me._PainelDia_32.Font = New System.Drawing.Font("Arial", 8.0!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
		Me._PainelDia_32.ForeColor = System.Drawing.SystemColors.WindowText
		Me.PainelDia.SetIndex(Me._PainelDia_32, CType(32, Short))
		Me._PainelDia_32.Location = New System.Drawing.Point(191, 264)
		Me._PainelDia_32.Name = "_PainelDia_32"
		Me._PainelDia_32.RightToLeft = System.Windows.Forms.RightToLeft.No
		Me._PainelDia_32.Size = New System.Drawing.Size(61, 49)
		Me._PainelDia_32.TabIndex = 94
		Me._PainelDia_32.TabStop = True
		'
		'_lblDia_32
		'
		Me._lblDia_32.AutoSize = True
		Me._lblDia_32.BackColor = System.Drawing.Color.Transparent
		Me._lblDia_32.Cursor = System.Windows.Forms.Cursors.Default
		Me._lblDia_32.Font = New System.Drawing.Font("Arial", 8.0!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
		Me._lblDia_32.ForeColor = System.Drawing.SystemColors.ControlText
		Me.lblDia.SetIndex(Me._lblDia_32, CType(32, Short))
		Me._lblDia_32.Location = New System.Drawing.Point(2, 2)
		Me._lblDia_32.Name = "_lblDia_32"
		Me._lblDia_32.RightToLeft = System.Windows.Forms.RightToLeft.No
		Me._lblDia_32.Size = New System.Drawing.Size(13, 14)
		Me._lblDia_32.TabIndex = 96
		Me._lblDia_32.Text = "1"
		'
		'_lblValor_32
		'
		Me._lblValor_32.AutoSize = True
		Me._lblValor_32.BackColor = System.Drawing.Color.Transparent
		Me._lblValor_32.Cursor = System.Windows.Forms.Cursors.Default
		Me._lblValor_32.Font = New System.Drawing.Font("Arial", 8.0!, System.Drawing.FontStyle.Bold, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
		Me._lblValor_32.ForeColor = System.Drawing.SystemColors.ControlText
		Me.lblValor.SetIndex(Me._lblValor_32, CType(32, Short))
		Me._lblValor_32.Location = New System.Drawing.Point(0, 27)
		Me._lblValor_32.Name = "_lblValor_32"
		Me._lblValor_32.RightToLeft = System.Windows.Forms.RightToLeft.No
		Me._lblValor_32.Size = New System.Drawing.Size(61, 14)
		Me._lblValor_32.TabIndex = 95
		Me._lblValor_32.Text = "999.999,00"
		Me._lblValor_32.TextAlign = System.Drawing.ContentAlignment.TopRight
		'
		'_PainelDia_31
		'
		Me._PainelDia_31.BackColor = System.Drawing.SystemColors.Window
		Me._PainelDia_31.BorderStyle = System.Windows.Forms.BorderStyle.FixedSingle
		Me._PainelDia_31.Controls.Add(Me._lblDia_31)
		Me._PainelDia_31.Controls.Add(Me._lblValor_31)
		Me._PainelDia_31.Cursor = System.Windows.Forms.Cursors.Default
		Me._PainelDia_31.Font = New System.Drawing.Font("Arial", 8.0!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
		Me._PainelDia_31.ForeColor = System.Drawing.SystemColors.WindowText
		Me.PainelDia.SetIndex(Me._PainelDia_31, CType(31, Short))
		Me._PainelDia_31.Location = New System.Drawing.Point(131, 264)
		Me._PainelDia_31.Name = "_PainelDia_31"
		Me._PainelDia_31.RightToLeft = System.Windows.Forms.RightToLeft.No
		Me._PainelDia_31.Size = New System.Drawing.Size(61, 49)
		Me._PainelDia_31.TabIndex = 91
		Me._PainelDia_31.TabStop = True
		'
		'_lblDia_31
		'
		Me._lblDia_31.AutoSize = True
		Me._lblDia_31.BackColor = System.Drawing.Color.Transparent
		Me._lblDia_31.Cursor = System.Windows.Forms.Cursors.Default
		Me._lblDia_31.Font = New System.Drawing.Font("Arial", 8.0!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
		Me._lblDia_31.ForeColor = System.Drawing.SystemColors.ControlText
		Me.lblDia.SetIndex(Me._lblDia_31, CType(31, Short))
		Me._lblDia_31.Location = New System.Drawing.Point(2, 2)
		Me._lblDia_31.Name = "_lblDia_31"
		Me._lblDia_31.RightToLeft = System.Windows.Forms.RightToLeft.No
		Me._lblDia_31.Size = New System.Drawing.Size(13, 14)
		Me._lblDia_31.TabIndex = 93
		Me._lblDia_31.Text = "1"
		'
		'_lblValor_31
		'
		Me._lblValor_31.AutoSize = True
		Me._lblValor_31.BackColor = System.Drawing.Color.Transparent
		Me._lblValor_31.Cursor = System.Windows.Forms.Cursors.Default
		Me._lblValor_31.Font = New System.Drawing.Font("Arial", 8.0!, System.Drawing.FontStyle.Bold, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
		Me._lblValor_31.ForeColor = System.Drawing.SystemColors.ControlText
		Me.lblValor.SetIndex(Me._lblValor_31, CType(31, Short))
		Me._lblValor_31.Location = New System.Drawing.Point(0, 27)
		Me._lblValor_31.Name = "_lblValor_31"
		Me._lblValor_31.RightToLeft = System.Windows.Forms.RightToLeft.No
		Me._lblValor_31.Size = New System.Drawing.Size(61, 14)
		Me._lblValor_31.TabIndex = 92
		Me._lblValor_31.Text = "999.999,00"
		Me._lblValor_31.TextAlign = System.Drawing.ContentAlignment.TopRight
		'
		'_PainelDia_30
		'
		Me._PainelDia_30.BackColor = System.Drawing.SystemColors.Window
		Me._PainelDia_30.BorderStyle = System.Windows.Forms.BorderStyle.FixedSingle
		Me._PainelDia_30.Controls.Add(Me._lblDia_30)
		Me._PainelDia_30.Controls.Add(Me._lblValor_30)
		Me._PainelDia_30.Cursor = System.Windows.Forms.Cursors.Default
		Me._PainelDia_30.Font = New System.Drawing.Font("Arial", 8.0!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
		Me._PainelDia_30.ForeColor = System.Drawing.SystemColors.WindowText
		Me.PainelDia.SetIndex(Me._PainelDia_30, CType(30, Short))
		Me._PainelDia_30.Location = New System.Drawing.Point(71, 264)
		Me._PainelDia_30.Name = "_PainelDia_30"
		Me._PainelDia_30.RightToLeft = System.Windows.Forms.RightToLeft.No
		Me._PainelDia_30.Size = New System.Drawing.Size(61, 49)
		Me._PainelDia_30.TabIndex = 88
		Me._PainelDia_30.TabStop = True
		'
		'_lblDia_30
		'
		Me._lblDia_30.AutoSize = True
		Me._lblDia_30.BackColor = System.Drawing.Color.Transparent
		Me._lblDia_30.Cursor = System.Windows.Forms.Cursors.Default
		Me._lblDia_30.Font = New System.Drawing.Font("Arial", 8.0!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
		Me._lblDia_30.ForeColor = System.Drawing.SystemColors.ControlText
		Me.lblDia.SetIndex(Me._lblDia_30, CType(30, Short))
		Me._lblDia_30.Location = New System.Drawing.Point(2, 2)
		Me._lblDia_30.Name = "_lblDia_30"
		Me._lblDia_30.RightToLeft = System.Windows.Forms.RightToLeft.No
		Me._lblDia_30.Size = New System.Drawing.Size(13, 14)
		Me._lblDia_30.TabIndex = 90
		Me._lblDia_30.Text = "1"
		'
		'_lblValor_30
		'
		Me._lblValor_30.AutoSize = True
		Me._lblValor_30.BackColor = System.Drawing.Color.Transparent
		Me._lblValor_30.Cursor = System.Windows.Forms.Cursors.Default
		Me._lblValor_30.Font = New System.Drawing.Font("Arial", 8.0!, System.Drawing.FontStyle.Bold, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
		Me._lblValor_30.ForeColor = System.Drawing.SystemColors.ControlText
		Me.lblValor.SetIndex(Me._lblValor_30, CType(30, Short))
		Me._lblValor_30.Location = New System.Drawing.Point(0, 27)
		Me._lblValor_30.Name = "_lblValor_30"
		Me._lblValor_30.RightToLeft = System.Windows.Forms.RightToLeft.No
		Me._lblValor_30.Size = New System.Drawing.Size(61, 14)
		Me._lblValor_30.TabIndex = 89
		Me._lblValor_30.Text = "999.999,00"
		Me._lblValor_30.TextAlign = System.Drawing.ContentAlignment.TopRight
		'
		'_PainelDia_29
		'
		Me._PainelDia_29.BackColor = System.Drawing.SystemColors.InactiveCaption
		Me._PainelDia_29.BorderStyle = System.Windows.Forms.BorderStyle.FixedSingle
		Me._PainelDia_29.Controls.Add(Me._lblValor_29)
		Me._PainelDia_29.Controls.Add(Me._lblDia_29)
		Me._PainelDia_29.Cursor = System.Windows.Forms.Cursors.Default
		Me._PainelDia_29.Font = New System.Drawing.Font("Arial", 8.0!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
		Me._PainelDia_29.ForeColor = System.Drawing.SystemColors.WindowText
		Me.PainelDia.SetIndex(Me._PainelDia_29, CType(29, Short))
		Me._PainelDia_29.Location = New System.Drawing.Point(11, 264)
		Me._PainelDia_29.Name = "_PainelDia_29"
		Me._PainelDia_29.RightToLeft = System.Windows.Forms.RightToLeft.No
		Me._PainelDia_29.Size = New System.Drawing.Size(61, 49)
		Me._PainelDia_29.TabIndex = 85
		Me._PainelDia_29.TabStop = True
		'
		'_lblValor_29
		'
		Me._lblValor_29.AutoSize = True
		Me._lblValor_29.BackColor = System.Drawing.Color.Transparent
		Me._lblValor_29.Cursor = System.Windows.Forms.Cursors.Default
		Me._lblValor_29.Font = New System.Drawing.Font("Arial", 8.0!, System.Drawing.FontStyle.Bold, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
		Me._lblValor_29.ForeColor = System.Drawing.SystemColors.ControlText
		Me.lblValor.SetIndex(Me._lblValor_29, CType(29, Short))
		Me._lblValor_29.Location = New System.Drawing.Point(0, 27)
		Me._lblValor_29.Name = "_lblValor_29"
		Me._lblValor_29.RightToLeft = System.Windows.Forms.RightToLeft.No
		Me._lblValor_29.Size = New System.Drawing.Size(61, 14)
		Me._lblValor_29.TabIndex = 87
		Me._lblValor_29.Text = "999.999,00"
		Me._lblValor_29.TextAlign = System.Drawing.ContentAlignment.TopRight
		'
		'_lblDia_29
		'
		Me._lblDia_29.AutoSize = True
		Me._lblDia_29.BackColor = System.Drawing.Color.Transparent
		Me._lblDia_29.Cursor = System.Windows.Forms.Cursors.Default
		Me._lblDia_29.Font = New System.Drawing.Font("Arial", 8.0!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
		Me._lblDia_29.ForeColor = System.Drawing.SystemColors.ControlText
		Me.lblDia.SetIndex(Me._lblDia_29, CType(29, Short))
		Me._lblDia_29.Location = New System.Drawing.Point(2, 2)
		Me._lblDia_29.Name = "_lblDia_29"
		Me._lblDia_29.RightToLeft = System.Windows.Forms.RightToLeft.No
		Me._lblDia_29.Size = New System.Drawing.Size(13, 14)
		Me._lblDia_29.TabIndex = 86
		Me._lblDia_29.Text = "1"
		'
		'_PainelDia_28
		'
		Me._PainelDia_28.BackColor = System.Drawing.SystemColors.InactiveCaption
		Me._PainelDia_28.BorderStyle = System.Windows.Forms.BorderStyle.FixedSingle
		Me._PainelDia_28.Controls.Add(Me._lblDia_28)
		Me._PainelDia_28.Controls.Add(Me._lblValor_28)
		Me._PainelDia_28.Cursor = System.Windows.Forms.Cursors.Default
		Me._PainelDia_28.Font = New System.Drawing.Font("Arial", 8.0!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
		Me._PainelDia_28.ForeColor = System.Drawing.SystemColors.WindowText
		Me.PainelDia.SetIndex(Me._PainelDia_28, CType(28, Short))
		Me._PainelDia_28.Location = New System.Drawing.Point(371, 216)
		Me._PainelDia_28.Name = "_PainelDia_28"
		Me._PainelDia_28.RightToLeft = System.Windows.Forms.RightToLeft.No
		Me._PainelDia_28.Size = New System.Drawing.Size(61, 49)
		Me._PainelDia_28.TabIndex = 82
		Me._PainelDia_28.TabStop = True
		'
		'_lblDia_28
		'
		Me._lblDia_28.AutoSize = True
		Me._lblDia_28.BackColor = System.Drawing.Color.Transparent
		Me._lblDia_28.Cursor = System.Windows.Forms.Cursors.Default
		Me._lblDia_28.Font = New System.Drawing.Font("Arial", 8.0!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
		Me._lblDia_28.ForeColor = System.Drawing.SystemColors.ControlText
		Me.lblDia.SetIndex(Me._lblDia_28, CType(28, Short))
		Me._lblDia_28.Location = New System.Drawing.Point(2, 2)
		Me._lblDia_28.Name = "_lblDia_28"
		Me._lblDia_28.RightToLeft = System.Windows.Forms.RightToLeft.No
		Me._lblDia_28.Size = New System.Drawing.Size(13, 14)
		Me._lblDia_28.TabIndex = 84
		Me._lblDia_28.Text = "1"
		'
		'_lblValor_28
		'
		Me._lblValor_28.AutoSize = True
		Me._lblValor_28.BackColor = System.Drawing.Color.Transparent
		Me._lblValor_28.Cursor = System.Windows.Forms.Cursors.Default
		Me._lblValor_28.Font = New System.Drawing.Font("Arial", 8.0!, System.Drawing.FontStyle.Bold, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
		Me._lblValor_28.ForeColor = System.Drawing.SystemColors.ControlText
		Me.lblValor.SetIndex(Me._lblValor_28, CType(28, Short))
		Me._lblValor_28.Location = New System.Drawing.Point(0, 27)
		Me._lblValor_28.Name = "_lblValor_28"
		Me._lblValor_28.RightToLeft = System.Windows.Forms.RightToLeft.No
		Me._lblValor_28.Size = New System.Drawing.Size(61, 14)
		Me._lblValor_28.TabIndex = 83
		Me._lblValor_28.Text = "999.999,00"
		Me._lblValor_28.TextAlign = System.Drawing.ContentAlignment.TopRight
		'
		'_PainelDia_27
		'
		Me._PainelDia_27.BackColor = System.Drawing.SystemColors.Window
		Me._PainelDia_27.BorderStyle = System.Windows.Forms.BorderStyle.FixedSingle
		Me._PainelDia_27.Controls.Add(Me._lblValor_27)
		Me._PainelDia_27.Controls.Add(Me._lblDia_27)
		Me._PainelDia_27.Cursor = System.Windows.Forms.Cursors.Default
		Me._PainelDia_27.Font = New System.Drawing.Font("Arial", 8.0!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
		Me._PainelDia_27.ForeColor = System.Drawing.SystemColors.WindowText
		Me.PainelDia.SetIndex(Me._PainelDia_27, CType(27, Short))
		Me._PainelDia_27.Location = New System.Drawing.Point(311, 216)
		Me._PainelDia_27.Name = "_PainelDia_27"
		Me._PainelDia_27.RightToLeft = System.Windows.Forms.RightToLeft.No
		Me._PainelDia_27.Size = New System.Drawing.Size(61, 49)
		Me._PainelDia_27.TabIndex = 79
		Me._PainelDia_27.TabStop = True
		'
		'_lblValor_27
		'
		Me._lblValor_27.AutoSize = True
		Me._lblValor_27.BackColor = System.Drawing.Color.Transparent
		Me._lblValor_27.Cursor = System.Windows.Forms.Cursors.Default
		Me._lblValor_27.Font = New System.Drawing.Font("Arial", 8.0!, System.Drawing.FontStyle.Bold, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
		Me._lblValor_27.ForeColor = System.Drawing.SystemColors.ControlText
		Me.lblValor.SetIndex(Me._lblValor_27, CType(27, Short))
		Me._lblValor_27.Location = New System.Drawing.Point(0, 27)
		Me._lblValor_27.Name = "_lblValor_27"
		Me._lblValor_27.RightToLeft = System.Windows.Forms.RightToLeft.No
		Me._lblValor_27.Size = New System.Drawing.Size(61, 14)
		Me._lblValor_27.TabIndex = 81
		Me._lblValor_27.Text = "999.999,00"
		Me._lblValor_27.TextAlign = System.Drawing.ContentAlignment.TopRight
		'
		'_lblDia_27
		'
		Me._lblDia_27.AutoSize = True
		Me._lblDia_27.BackColor = System.Drawing.Color.Transparent
		Me._lblDia_27.Cursor = System.Windows.Forms.Cursors.Default
		Me._lblDia_27.Font = New System.Drawing.Font("Arial", 8.0!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
		Me._lblDia_27.ForeColor = System.Drawing.SystemColors.ControlText
		Me.lblDia.SetIndex(Me._lblDia_27, CType(27, Short))
		Me._lblDia_27.Location = New System.Drawing.Point(2, 2)
		Me._lblDia_27.Name = "_lblDia_27"
		Me._lblDia_27.RightToLeft = System.Windows.Forms.RightToLeft.No
		Me._lblDia_27.Size = New System.Drawing.Size(13, 14)
		Me._lblDia_27.TabIndex = 80
		Me._lblDia_27.Text = "1"
		'
		'_PainelDia_26
		'
		Me._PainelDia_26.BackColor = System.Drawing.SystemColors.Window
		Me._PainelDia_26.BorderStyle = System.Windows.Forms.BorderStyle.FixedSingle
		Me._PainelDia_26.Controls.Add(Me._lblValor_26)
		Me._PainelDia_26.Controls.Add(Me._lblDia_26)
		Me._PainelDia_26.Cursor = System.Windows.Forms.Cursors.Default
		Me._PainelDia_26.Font = New System.Drawing.Font("Arial", 8.0!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
		Me._PainelDia_26.ForeColor = System.Drawing.SystemColors.WindowText
		Me.PainelDia.SetIndex(Me._PainelDia_26, CType(26, Short))
		Me._PainelDia_26.Location = New System.Drawing.Point(251, 216)
		Me._PainelDia_26.Name = "_PainelDia_26"
		Me._PainelDia_26.RightToLeft = System.Windows.Forms.RightToLeft.No
		Me._PainelDia_26.Size = New System.Drawing.Size(61, 49)
		Me._PainelDia_26.TabIndex = 76
		Me._PainelDia_26.TabStop = True
		'
		'_lblValor_26
		'
		Me._lblValor_26.AutoSize = True
		Me._lblValor_26.BackColor = System.Drawing.Color.Transparent
		Me._lblValor_26.Cursor = System.Windows.Forms.Cursors.Default
		Me._lblValor_26.Font = New System.Drawing.Font("Arial", 8.0!, System.Drawing.FontStyle.Bold, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
		Me._lblValor_26.ForeColor = System.Drawing.SystemColors.ControlText
		Me.lblValor.SetIndex(Me._lblValor_26, CType(26, Short))
		Me._lblValor_26.Location = New System.Drawing.Point(0, 27)
		Me._lblValor_26.Name = "_lblValor_26"
		Me._lblValor_26.RightToLeft = System.Windows.Forms.RightToLeft.No
		Me._lblValor_26.Size = New System.Drawing.Size(61, 14)
		Me._lblValor_26.TabIndex = 78
		Me._lblValor_26.Text = "999.999,00"
		Me._lblValor_26.TextAlign = System.Drawing.ContentAlignment.TopRight
		'
		'_lblDia_26
		'
		Me._lblDia_26.AutoSize = True
		Me._lblDia_26.BackColor = System.Drawing.Color.Transparent
		Me._lblDia_26.Cursor = System.Windows.Forms.Cursors.Default
		Me._lblDia_26.Font = New System.Drawing.Font("Arial", 8.0!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
		Me._lblDia_26.ForeColor = System.Drawing.SystemColors.ControlText
		Me.lblDia.SetIndex(Me._lblDia_26, CType(26, Short))
		Me._lblDia_26.Location = New System.Drawing.Point(2, 2)
		Me._lblDia_26.Name = "_lblDia_26"
		Me._lblDia_26.RightToLeft = System.Windows.Forms.RightToLeft.No
		Me._lblDia_26.Size = New System.Drawing.Size(13, 14)
		Me._lblDia_26.TabIndex = 77
		Me._lblDia_26.Text = "1"
		'
		'_PainelDia_25
		'
		Me._PainelDia_25.BackColor = System.Drawing.SystemColors.Window
		Me._PainelDia_25.BorderStyle = System.Windows.Forms.BorderStyle.FixedSingle
		Me._PainelDia_25.Controls.Add(Me._lblDia_25)
		Me._PainelDia_25.Controls.Add(Me._lblValor_25)
		Me._PainelDia_25.Cursor = System.Windows.Forms.Cursors.Default
		Me._PainelDia_25.Font = New System.Drawing.Font("Arial", 8.0!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
		Me._PainelDia_25.ForeColor = System.Drawing.SystemColors.WindowText
		Me.PainelDia.SetIndex(Me._PainelDia_25, CType(25, Short))
		Me._PainelDia_25.Location = New System.Drawing.Point(191, 216)
		Me._PainelDia_25.Name = "_PainelDia_25"
		Me._PainelDia_25.RightToLeft = System.Windows.Forms.RightToLeft.No
		Me._PainelDia_25.Size = New System.Drawing.Size(61, 49)
		Me._PainelDia_25.TabIndex = 73
		Me._PainelDia_25.TabStop = True
		'
		'_lblDia_25
		'
		Me._lblDia_25.AutoSize = True
		Me._lblDia_25.BackColor = System.Drawing.Color.Transparent
		Me._lblDia_25.Cursor = System.Windows.Forms.Cursors.Default
		Me._lblDia_25.Font = New System.Drawing.Font("Arial", 8.0!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
		Me._lblDia_25.ForeColor = System.Drawing.SystemColors.ControlText
		Me.lblDia.SetIndex(Me._lblDia_25, CType(25, Short))
		Me._lblDia_25.Location = New System.Drawing.Point(2, 2)
		Me._lblDia_25.Name = "_lblDia_25"
		Me._lblDia_25.RightToLeft = System.Windows.Forms.RightToLeft.No
		Me._lblDia_25.Size = New System.Drawing.Size(13, 14)
		Me._lblDia_25.TabIndex = 75
		Me._lblDia_25.Text = "1"
		'
		'_lblValor_25
		'
		Me._lblValor_25.AutoSize = True
		Me._lblValor_25.BackColor = System.Drawing.Color.Transparent
		Me._lblValor_25.Cursor = System.Windows.Forms.Cursors.Default
		Me._lblValor_25.Font = New System.Drawing.Font("Arial", 8.0!, System.Drawing.FontStyle.Bold, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
		Me._lblValor_25.ForeColor = System.Drawing.SystemColors.ControlText
		Me.lblValor.SetIndex(Me._lblValor_25, CType(25, Short))
		Me._lblValor_25.Location = New System.Drawing.Point(0, 27)
		Me._lblValor_25.Name = "_lblValor_25"
		Me._lblValor_25.RightToLeft = System.Windows.Forms.RightToLeft.No
		Me._lblValor_25.Size = New System.Drawing.Size(61, 14)
		Me._lblValor_25.TabIndex = 74
		Me._lblValor_25.Text = "999.999,00"
		Me._lblValor_25.TextAlign = System.Drawing.ContentAlignment.TopRight
		'
		'_PainelDia_24
		'
		Me._PainelDia_24.BackColor = System.Drawing.SystemColors.Window
		Me._PainelDia_24.BorderStyle = System.Windows.Forms.BorderStyle.FixedSingle
		Me._PainelDia_24.Controls.Add(Me._lblDia_24)
		Me._PainelDia_24.Controls.Add(Me._lblValor_24)
		Me._PainelDia_24.Cursor = System.Windows.Forms.Cursors.Default
		Me._PainelDia_24.Font = New System.Drawing.Font("Arial", 8.0!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
		Me._PainelDia_24.ForeColor = System.Drawing.SystemColors.WindowText
		Me.PainelDia.SetIndex(Me._PainelDia_24, CType(24, Short))
		Me._PainelDia_24.Location = New System.Drawing.Point(131, 216)
		Me._PainelDia_24.Name = "_PainelDia_24"
		Me._PainelDia_24.RightToLeft = System.Windows.Forms.RightToLeft.No
		Me._PainelDia_24.Size = New System.Drawing.Size(61, 49)
		Me._PainelDia_24.TabIndex = 70
		Me._PainelDia_24.TabStop = True
		'
		'_lblDia_24
		'
		Me._lblDia_24.AutoSize = True
		Me._lblDia_24.BackColor = System.Drawing.Color.Transparent
		Me._lblDia_24.Cursor = System.Windows.Forms.Cursors.Default
		Me._lblDia_24.Font = New System.Drawing.Font("Arial", 8.0!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
		Me._lblDia_24.ForeColor = System.Drawing.SystemColors.ControlText
		Me.lblDia.SetIndex(Me._lblDia_24, CType(24, Short))
		Me._lblDia_24.Location = New System.Drawing.Point(2, 2)
		Me._lblDia_24.Name = "_lblDia_24"
		Me._lblDia_24.RightToLeft = System.Windows.Forms.RightToLeft.No
		Me._lblDia_24.Size = New System.Drawing.Size(13, 14)
		Me._lblDia_24.TabIndex = 72
		Me._lblDia_24.Text = "1"
		'
		'_lblValor_24
		'
		Me._lblValor_24.AutoSize = True
		Me._lblValor_24.BackColor = System.Drawing.Color.Transparent
		Me._lblValor_24.Cursor = System.Windows.Forms.Cursors.Default
		Me._lblValor_24.Font = New System.Drawing.Font("Arial", 8.0!, System.Drawing.FontStyle.Bold, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
		Me._lblValor_24.ForeColor = System.Drawing.SystemColors.ControlText
		Me.lblValor.SetIndex(Me._lblValor_24, CType(24, Short))
		Me._lblValor_24.Location = New System.Drawing.Point(0, 27)
		Me._lblValor_24.Name = "_lblValor_24"
		Me._lblValor_24.RightToLeft = System.Windows.Forms.RightToLeft.No
		Me._lblValor_24.Size = New System.Drawing.Size(61, 14)
		Me._lblValor_24.TabIndex = 71
		Me._lblValor_24.Text = "999.999,00"
		Me._lblValor_24.TextAlign = System.Drawing.ContentAlignment.TopRight
		'
		'_PainelDia_23
		'
		Me._PainelDia_23.BackColor = System.Drawing.SystemColors.Window
		Me._PainelDia_23.BorderStyle = System.Windows.Forms.BorderStyle.FixedSingle
		Me._PainelDia_23.Controls.Add(Me._lblDia_23)
		Me._PainelDia_23.Controls.Add(Me._lblValor_23)
		Me._PainelDia_23.Cursor = System.Windows.Forms.Cursors.Default
		Me._PainelDia_23.Font = New System.Drawing.Font("Arial", 8.0!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
		Me._PainelDia_23.ForeColor = System.Drawing.SystemColors.WindowText
		Me.PainelDia.SetIndex(Me._PainelDia_23, CType(23, Short))
		Me._PainelDia_23.Location = New System.Drawing.Point(71, 216)
		Me._PainelDia_23.Name = "_PainelDia_23"
		Me._PainelDia_23.RightToLeft = System.Windows.Forms.RightToLeft.No
		Me._PainelDia_23.Size = New System.Drawing.Size(61, 49)
		Me._PainelDia_23.TabIndex = 67
		Me._PainelDia_23.TabStop = True
		'
		'_lblDia_23
		'
		Me._lblDia_23.AutoSize = True
		Me._lblDia_23.BackColor = System.Drawing.Color.Transparent
		Me._lblDia_23.Cursor = System.Windows.Forms.Cursors.Default
		Me._lblDia_23.Font = New System.Drawing.Font("Arial", 8.0!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
		Me._lblDia_23.ForeColor = System.Drawing.SystemColors.ControlText
		Me.lblDia.SetIndex(Me._lblDia_23, CType(23, Short))
		Me._lblDia_23.Location = New System.Drawing.Point(2, 2)
		Me._lblDia_23.Name = "_lblDia_23"
		Me._lblDia_23.RightToLeft = System.Windows.Forms.RightToLeft.No
		Me._lblDia_23.Size = New System.Drawing.Size(13, 14)
		Me._lblDia_23.TabIndex = 69
		Me._lblDia_23.Text = "1"
		'
		'_lblValor_23
		'
		Me._lblValor_23.AutoSize = True
		Me._lblValor_23.BackColor = System.Drawing.Color.Transparent
		Me._lblValor_23.Cursor = System.Windows.Forms.Cursors.Default
		Me._lblValor_23.Font = New System.Drawing.Font("Arial", 8.0!, System.Drawing.FontStyle.Bold, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
		Me._lblValor_23.ForeColor = System.Drawing.SystemColors.ControlText
		Me.lblValor.SetIndex(Me._lblValor_23, CType(23, Short))
		Me._lblValor_23.Location = New System.Drawing.Point(0, 27)
		Me._lblValor_23.Name = "_lblValor_23"
		Me._lblValor_23.RightToLeft = System.Windows.Forms.RightToLeft.No
		Me._lblValor_23.Size = New System.Drawing.Size(61, 14)
		Me._lblValor_23.TabIndex = 68
		Me._lblValor_23.Text = "999.999,00"
		Me._lblValor_23.TextAlign = System.Drawing.ContentAlignment.TopRight
		'
		'_PainelDia_22
		'
		Me._PainelDia_22.BackColor = System.Drawing.SystemColors.InactiveCaption
		Me._PainelDia_22.BorderStyle = System.Windows.Forms.BorderStyle.FixedSingle
		Me._PainelDia_22.Controls.Add(Me._lblValor_22)
		Me._PainelDia_22.Controls.Add(Me._lblDia_22)
		Me._PainelDia_22.Cursor = System.Windows.Forms.Cursors.Default
		Me._PainelDia_22.Font = New System.Drawing.Font("Arial", 8.0!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
		Me._PainelDia_22.ForeColor = System.Drawing.SystemColors.WindowText
		Me.PainelDia.SetIndex(Me._PainelDia_22, CType(22, Short))
		Me._PainelDia_22.Location = New System.Drawing.Point(11, 216)
		Me._PainelDia_22.Name = "_PainelDia_22"
		Me._PainelDia_22.RightToLeft = System.Windows.Forms.RightToLeft.No
		Me._PainelDia_22.Size = New System.Drawing.Size(61, 49)
		Me._PainelDia_22.TabIndex = 64
		Me._PainelDia_22.TabStop = True
		'
		'_lblValor_22
		'
		Me._lblValor_22.AutoSize = True
		Me._lblValor_22.BackColor = System.Drawing.Color.Transparent
		Me._lblValor_22.Cursor = System.Windows.Forms.Cursors.Default
		Me._lblValor_22.Font = New System.Drawing.Font("Arial", 8.0!, System.Drawing.FontStyle.Bold, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
		Me._lblValor_22.ForeColor = System.Drawing.SystemColors.ControlText
		Me.lblValor.SetIndex(Me._lblValor_22, CType(22, Short))
		Me._lblValor_22.Location = New System.Drawing.Point(0, 27)
		Me._lblValor_22.Name = "_lblValor_22"
		Me._lblValor_22.RightToLeft = System.Windows.Forms.RightToLeft.No
		Me._lblValor_22.Size = New System.Drawing.Size(61, 14)
		Me._lblValor_22.TabIndex = 66
		Me._lblValor_22.Text = "999.999,00"
		Me._lblValor_22.TextAlign = System.Drawing.ContentAlignment.TopRight
		'
		'_lblDia_22
		'
		Me._lblDia_22.AutoSize = True
		Me._lblDia_22.BackColor = System.Drawing.Color.Transparent
		Me._lblDia_22.Cursor = System.Windows.Forms.Cursors.Default
		Me._lblDia_22.Font = New System.Drawing.Font("Arial", 8.0!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
		Me._lblDia_22.ForeColor = System.Drawing.SystemColors.ControlText
		Me.lblDia.SetIndex(Me._lblDia_22, CType(22, Short))
		Me._lblDia_22.Location = New System.Drawing.Point(2, 2)
		Me._lblDia_22.Name = "_lblDia_22"
		Me._lblDia_22.RightToLeft = System.Windows.Forms.RightToLeft.No
		Me._lblDia_22.Size = New System.Drawing.Size(13, 14)
		Me._lblDia_22.TabIndex = 65
		Me._lblDia_22.Text = "1"
		'
		'_PainelDia_21
		'
		Me._PainelDia_21.BackColor = System.Drawing.SystemColors.InactiveCaption
		Me._PainelDia_21.BorderStyle = System.Windows.Forms.BorderStyle.FixedSingle
		Me._PainelDia_21.Controls.Add(Me._lblDia_21)
		Me._PainelDia_21.Controls.Add(Me._lblValor_21)
		Me._PainelDia_21.Cursor = System.Windows.Forms.Cursors.Default
		Me._PainelDia_21.Font = New System.Drawing.Font("Arial", 8.0!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
		Me._PainelDia_21.ForeColor = System.Drawing.SystemColors.WindowText
		Me.PainelDia.SetIndex(Me._PainelDia_21, CType(21, Short))
		Me._PainelDia_21.Location = New System.Drawing.Point(371, 168)
		Me._PainelDia_21.Name = "_PainelDia_21"
		Me._PainelDia_21.RightToLeft = System.Windows.Forms.RightToLeft.No
		Me._PainelDia_21.Size = New System.Drawing.Size(61, 49)
		Me._PainelDia_21.TabIndex = 61
		Me._PainelDia_21.TabStop = True
		'
		'_lblDia_21
		'
		Me._lblDia_21.AutoSize = True
		Me._lblDia_21.BackColor = System.Drawing.Color.Transparent
		Me._lblDia_21.Cursor = System.Windows.Forms.Cursors.Default
		Me._lblDia_21.Font = New System.Drawing.Font("Arial", 8.0!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
		Me._lblDia_21.ForeColor = System.Drawing.SystemColors.ControlText
		Me.lblDia.SetIndex(Me._lblDia_21, CType(21, Short))
		Me._lblDia_21.Location = New System.Drawing.Point(2, 2)
		Me._lblDia_21.Name = "_lblDia_21"
		Me._lblDia_21.RightToLeft = System.Windows.Forms.RightToLeft.No
		Me._lblDia_21.Size = New System.Drawing.Size(13, 14)
		Me._lblDia_21.TabIndex = 63
		Me._lblDia_21.Text = "1"
		'
		'_lblValor_21
		'
		Me._lblValor_21.AutoSize = True
		Me._lblValor_21.BackColor = System.Drawing.Color.Transparent
		Me._lblValor_21.Cursor = System.Windows.Forms.Cursors.Default
		Me._lblValor_21.Font = New System.Drawing.Font("Arial", 8.0!, System.Drawing.FontStyle.Bold, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
		Me._lblValor_21.ForeColor = System.Drawing.SystemColors.ControlText
		Me.lblValor.SetIndex(Me._lblValor_21, CType(21, Short))
		Me._lblValor_21.Location = New System.Drawing.Point(0, 27)
		Me._lblValor_21.Name = "_lblValor_21"
		Me._lblValor_21.RightToLeft = System.Windows.Forms.RightToLeft.No
		Me._lblValor_21.Size = New System.Drawing.Size(61, 14)
		Me._lblValor_21.TabIndex = 62
		Me._lblValor_21.Text = "999.999,00"
		Me._lblValor_21.TextAlign = System.Drawing.ContentAlignment.TopRight
		'
		'_PainelDia_20
		'
		Me._PainelDia_20.BackColor = System.Drawing.SystemColors.Window
		Me._PainelDia_20.BorderStyle = System.Windows.Forms.BorderStyle.FixedSingle
		Me._PainelDia_20.Controls.Add(Me._lblValor_20)
		Me._PainelDia_20.Controls.Add(Me._lblDia_20)
		Me._PainelDia_20.Cursor = System.Windows.Forms.Cursors.Default
		Me._PainelDia_20.Font = New System.Drawing.Font("Arial", 8.0!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
		Me._PainelDia_20.ForeColor = System.Drawing.SystemColors.WindowText
		Me.PainelDia.SetIndex(Me._PainelDia_20, CType(20, Short))
		Me._PainelDia_20.Location = New System.Drawing.Point(311, 168)
		Me._PainelDia_20.Name = "_PainelDia_20"
		Me._PainelDia_20.RightToLeft = System.Windows.Forms.RightToLeft.No
		Me._PainelDia_20.Size = New System.Drawing.Size(61, 49)
		Me._PainelDia_20.TabIndex = 58
		Me._PainelDia_20.TabStop = True
		'
		'_lblValor_20
		'
		Me._lblValor_20.AutoSize = True
		Me._lblValor_20.BackColor = System.Drawing.Color.Transparent
		Me._lblValor_20.Cursor = System.Windows.Forms.Cursors.Default
		Me._lblValor_20.Font = New System.Drawing.Font("Arial", 8.0!, System.Drawing.FontStyle.Bold, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
		Me._lblValor_20.ForeColor = System.Drawing.SystemColors.ControlText
		Me.lblValor.SetIndex(Me._lblValor_20, CType(20, Short))
		Me._lblValor_20.Location = New System.Drawing.Point(0, 27)
		Me._lblValor_20.Name = "_lblValor_20"
		Me._lblValor_20.RightToLeft = System.Windows.Forms.RightToLeft.No
		Me._lblValor_20.Size = New System.Drawing.Size(61, 14)
		Me._lblValor_20.TabIndex = 60
		Me._lblValor_20.Text = "999.999,00"
		Me._lblValor_20.TextAlign = System.Drawing.ContentAlignment.TopRight
		'
		'_lblDia_20
		'
		Me._lblDia_20.AutoSize = True
		Me._lblDia_20.BackColor = System.Drawing.Color.Transparent
		Me._lblDia_20.Cursor = System.Windows.Forms.Cursors.Default
		Me._lblDia_20.Font = New System.Drawing.Font("Arial", 8.0!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
		Me._lblDia_20.ForeColor = System.Drawing.SystemColors.ControlText
		Me.lblDia.SetIndex(Me._lblDia_20, CType(20, Short))
		Me._lblDia_20.Location = New System.Drawing.Point(2, 2)
		Me._lblDia_20.Name = "_lblDia_20"
		Me._lblDia_20.RightToLeft = System.Windows.Forms.RightToLeft.No
		Me._lblDia_20.Size = New System.Drawing.Size(13, 14)
		Me._lblDia_20.TabIndex = 59
		Me._lblDia_20.Text = "1"
		'
		'_PainelDia_19
		'
		Me._PainelDia_19.BackColor = System.Drawing.SystemColors.Window
		Me._PainelDia_19.BorderStyle = System.Windows.Forms.BorderStyle.FixedSingle
		Me._PainelDia_19.Controls.Add(Me._lblValor_19)
		Me._PainelDia_19.Controls.Add(Me._lblDia_19)
		Me._PainelDia_19.Cursor = System.Windows.Forms.Cursors.Default
		Me._PainelDia_19.Font = New System.Drawing.Font("Arial", 8.0!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
		Me._PainelDia_19.ForeColor = System.Drawing.SystemColors.WindowText
		Me.PainelDia.SetIndex(Me._PainelDia_19, CType(19, Short))
		Me._PainelDia_19.Location = New System.Drawing.Point(251, 168)
		Me._PainelDia_19.Name = "_PainelDia_19"
		Me._PainelDia_19.RightToLeft = System.Windows.Forms.RightToLeft.No
		Me._PainelDia_19.Size = New System.Drawing.Size(61, 49)
		Me._PainelDia_19.TabIndex = 55
		Me._PainelDia_19.TabStop = True
		'
		'_lblValor_19
		'
		Me._lblValor_19.AutoSize = True
		Me._lblValor_19.BackColor = System.Drawing.Color.Transparent
		Me._lblValor_19.Cursor = System.Windows.Forms.Cursors.Default
		Me._lblValor_19.Font = New System.Drawing.Font("Arial", 8.0!, System.Drawing.FontStyle.Bold, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
		Me._lblValor_19.ForeColor = System.Drawing.SystemColors.ControlText
		Me.lblValor.SetIndex(Me._lblValor_19, CType(19, Short))
		Me._lblValor_19.Location = New System.Drawing.Point(0, 27)
		Me._lblValor_19.Name = "_lblValor_19"
		Me._lblValor_19.RightToLeft = System.Windows.Forms.RightToLeft.No
		Me._lblValor_19.Size = New System.Drawing.Size(61, 14)
		Me._lblValor_19.TabIndex = 57
		Me._lblValor_19.Text = "999.999,00"
		Me._lblValor_19.TextAlign = System.Drawing.ContentAlignment.TopRight
		'
		'_lblDia_19
		'
		Me._lblDia_19.AutoSize = True
		Me._lblDia_19.BackColor = System.Drawing.Color.Transparent
		Me._lblDia_19.Cursor = System.Windows.Forms.Cursors.Default
		Me._lblDia_19.Font = New System.Drawing.Font("Arial", 8.0!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
		Me._lblDia_19.ForeColor = System.Drawing.SystemColors.ControlText
		Me.lblDia.SetIndex(Me._lblDia_19, CType(19, Short))
		Me._lblDia_19.Location = New System.Drawing.Point(2, 2)
		Me._lblDia_19.Name = "_lblDia_19"
		Me._lblDia_19.RightToLeft = System.Windows.Forms.RightToLeft.No
		Me._lblDia_19.Size = New System.Drawing.Size(13, 14)
		Me._lblDia_19.TabIndex = 56
		Me._lblDia_19.Text = "1"
		'
		'_PainelDia_18
		'
		Me._PainelDia_18.BackColor = System.Drawing.SystemColors.Window
		Me._PainelDia_18.BorderStyle = System.Windows.Forms.BorderStyle.FixedSingle
		Me._PainelDia_18.Controls.Add(Me._lblDia_18)
		Me._PainelDia_18.Controls.Add(Me._lblValor_18)
		Me._PainelDia_18.Cursor = System.Windows.Forms.Cursors.Default
		Me._PainelDia_18.Font = New System.Drawing.Font("Arial", 8.0!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
		Me._PainelDia_18.ForeColor = System.Drawing.SystemColors.WindowText
		Me.PainelDia.SetIndex(Me._PainelDia_18, CType(18, Short))
		Me._PainelDia_18.Location = New System.Drawing.Point(191, 168)
		Me._PainelDia_18.Name = "_PainelDia_18"
		Me._PainelDia_18.RightToLeft = System.Windows.Forms.RightToLeft.No
		Me._PainelDia_18.Size = New System.Drawing.Size(61, 49)
		Me._PainelDia_18.TabIndex = 52
		Me._PainelDia_18.TabStop = True
		'
		'_lblDia_18
		'
		Me._lblDia_18.AutoSize = True
		Me._lblDia_18.BackColor = System.Drawing.Color.Transparent
		Me._lblDia_18.Cursor = System.Windows.Forms.Cursors.Default
		Me._lblDia_18.Font = New System.Drawing.Font("Arial", 8.0!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
		Me._lblDia_18.ForeColor = System.Drawing.SystemColors.ControlText
		Me.lblDia.SetIndex(Me._lblDia_18, CType(18, Short))
		Me._lblDia_18.Location = New System.Drawing.Point(2, 2)
		Me._lblDia_18.Name = "_lblDia_18"
		Me._lblDia_18.RightToLeft = System.Windows.Forms.RightToLeft.No
		Me._lblDia_18.Size = New System.Drawing.Size(13, 14)
		Me._lblDia_18.TabIndex = 54
		Me._lblDia_18.Text = "1"
		'
		'_lblValor_18
		'
		Me._lblValor_18.AutoSize = True
		Me._lblValor_18.BackColor = System.Drawing.Color.Transparent
		Me._lblValor_18.Cursor = System.Windows.Forms.Cursors.Default
		Me._lblValor_18.Font = New System.Drawing.Font("Arial", 8.0!, System.Drawing.FontStyle.Bold, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
		Me._lblValor_18.ForeColor = System.Drawing.SystemColors.ControlText
		Me.lblValor.SetIndex(Me._lblValor_18, CType(18, Short))
		Me._lblValor_18.Location = New System.Drawing.Point(0, 27)
		Me._lblValor_18.Name = "_lblValor_18"
		Me._lblValor_18.RightToLeft = System.Windows.Forms.RightToLeft.No
		Me._lblValor_18.Size = New System.Drawing.Size(61, 14)
		Me._lblValor_18.TabIndex = 53
		Me._lblValor_18.Text = "999.999,00"
		Me._lblValor_18.TextAlign = System.Drawing.ContentAlignment.TopRight
		'
		'_PainelDia_17
		'
		Me._PainelDia_17.BackColor = System.Drawing.SystemColors.Window
		Me._PainelDia_17.BorderStyle = System.Windows.Forms.BorderStyle.FixedSingle
		Me._PainelDia_17.Controls.Add(Me._lblDia_17)
		Me._PainelDia_17.Controls.Add(Me._lblValor_17)
		Me._PainelDia_17.Cursor = System.Windows.Forms.Cursors.Default
		Me._PainelDia_17.Font = New System.Drawing.Font("Arial", 8.0!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
		Me._PainelDia_17.ForeColor = System.Drawing.SystemColors.WindowText
		Me.PainelDia.SetIndex(Me._PainelDia_17, CType(17, Short))
		Me._PainelDia_17.Location = New System.Drawing.Point(131, 168)
		Me._PainelDia_17.Name = "_PainelDia_17"
		Me._PainelDia_17.RightToLeft = System.Windows.Forms.RightToLeft.No
		Me._PainelDia_17.Size = New System.Drawing.Size(61, 49)
		Me._PainelDia_17.TabIndex = 49
		Me._PainelDia_17.TabStop = True
		'
		'_lblDia_17
		'
		Me._lblDia_17.AutoSize = True
		Me._lblDia_17.BackColor = System.Drawing.Color.Transparent
		Me._lblDia_17.Cursor = System.Windows.Forms.Cursors.Default
		Me._lblDia_17.Font = New System.Drawing.Font("Arial", 8.0!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
		Me._lblDia_17.ForeColor = System.Drawing.SystemColors.ControlText
		Me.lblDia.SetIndex(Me._lblDia_17, CType(17, Short))
		Me._lblDia_17.Location = New System.Drawing.Point(2, 2)
		Me._lblDia_17.Name = "_lblDia_17"
		Me._lblDia_17.RightToLeft = System.Windows.Forms.RightToLeft.No
		Me._lblDia_17.Size = New System.Drawing.Size(13, 14)
		Me._lblDia_17.TabIndex = 51
		Me._lblDia_17.Text = "1"
		'
		'_lblValor_17
		'
		Me._lblValor_17.AutoSize = True
		Me._lblValor_17.BackColor = System.Drawing.Color.Transparent
		Me._lblValor_17.Cursor = System.Windows.Forms.Cursors.Default
		Me._lblValor_17.Font = New System.Drawing.Font("Arial", 8.0!, System.Drawing.FontStyle.Bold, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
		Me._lblValor_17.ForeColor = System.Drawing.SystemColors.ControlText
		Me.lblValor.SetIndex(Me._lblValor_17, CType(17, Short))
		Me._lblValor_17.Location = New System.Drawing.Point(0, 27)
		Me._lblValor_17.Name = "_lblValor_17"
		Me._lblValor_17.RightToLeft = System.Windows.Forms.RightToLeft.No
		Me._lblValor_17.Size = New System.Drawing.Size(61, 14)
		Me._lblValor_17.TabIndex = 50
		Me._lblValor_17.Text = "999.999,00"
		Me._lblValor_17.TextAlign = System.Drawing.ContentAlignment.TopRight
		'
		'_PainelDia_16
		'
		Me._PainelDia_16.BackColor = System.Drawing.SystemColors.Window
		Me._PainelDia_16.BorderStyle = System.Windows.Forms.BorderStyle.FixedSingle
		Me._PainelDia_16.Controls.Add(Me._lblDia_16)
		Me._PainelDia_16.Controls.Add(Me._lblValor_16)
		Me._PainelDia_16.Cursor = System.Windows.Forms.Cursors.Default
		Me._PainelDia_16.Font = New System.Drawing.Font("Arial", 8.0!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
		Me._PainelDia_16.ForeColor = System.Drawing.SystemColors.WindowText
		Me.PainelDia.SetIndex(Me._PainelDia_16, CType(16, Short))
		Me._PainelDia_16.Location = New System.Drawing.Point(71, 168)
		Me._PainelDia_16.Name = "_PainelDia_16"
		Me._PainelDia_16.RightToLeft = System.Windows.Forms.RightToLeft.No
		Me._PainelDia_16.Size = New System.Drawing.Size(61, 49)
		Me._PainelDia_16.TabIndex = 46
		Me._PainelDia_16.TabStop = True
		'
		'_lblDia_16
		'
		Me._lblDia_16.AutoSize = True
		Me._lblDia_16.BackColor = System.Drawing.Color.Transparent
		Me._lblDia_16.Cursor = System.Windows.Forms.Cursors.Default
		Me._lblDia_16.Font = New System.Drawing.Font("Arial", 8.0!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
		Me._lblDia_16.ForeColor = System.Drawing.SystemColors.ControlText
		Me.lblDia.SetIndex(Me._lblDia_16, CType(16, Short))
		Me._lblDia_16.Location = New System.Drawing.Point(2, 2)
		Me._lblDia_16.Name = "_lblDia_16"
		Me._lblDia_16.RightToLeft = System.Windows.Forms.RightToLeft.No
		Me._lblDia_16.Size = New System.Drawing.Size(13, 14)
		Me._lblDia_16.TabIndex = 48
		Me._lblDia_16.Text = "1"
		'
		'_lblValor_16
		'
		Me._lblValor_16.AutoSize = True
		Me._lblValor_16.BackColor = System.Drawing.Color.Transparent
		Me._lblValor_16.Cursor = System.Windows.Forms.Cursors.Default
		Me._lblValor_16.Font = New System.Drawing.Font("Arial", 8.0!, System.Drawing.FontStyle.Bold, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
		Me._lblValor_16.ForeColor = System.Drawing.SystemColors.ControlText
		Me.lblValor.SetIndex(Me._lblValor_16, CType(16, Short))
		Me._lblValor_16.Location = New System.Drawing.Point(0, 27)
		Me._lblValor_16.Name = "_lblValor_16"
		Me._lblValor_16.RightToLeft = System.Windows.Forms.RightToLeft.No
		Me._lblValor_16.Size = New System.Drawing.Size(61, 14)
		Me._lblValor_16.TabIndex = 47
		Me._lblValor_16.Text = "999.999,00"
		Me._lblValor_16.TextAlign = System.Drawing.ContentAlignment.TopRight
		'
		'_PainelDia_15
		'
		Me._PainelDia_15.BackColor = System.Drawing.SystemColors.InactiveCaption
		Me._PainelDia_15.BorderStyle = System.Windows.Forms.BorderStyle.FixedSingle
		Me._PainelDia_15.Controls.Add(Me._lblValor_15)
		Me._PainelDia_15.Controls.Add(Me._lblDia_15)
		Me._PainelDia_15.Cursor = System.Windows.Forms.Cursors.Default
		Me._PainelDia_15.Font = New System.Drawing.Font("Arial", 8.0!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
		Me._PainelDia_15.ForeColor = System.Drawing.SystemColors.WindowText
		Me.PainelDia.SetIndex(Me._PainelDia_15, CType(15, Short))
		Me._PainelDia_15.Location = New System.Drawing.Point(11, 168)
		Me._PainelDia_15.Name = "_PainelDia_15"
		Me._PainelDia_15.RightToLeft = System.Windows.Forms.RightToLeft.No
		Me._PainelDia_15.Size = New System.Drawing.Size(61, 49)
		Me._PainelDia_15.TabIndex = 43
		Me._PainelDia_15.TabStop = True
		'
		'_lblValor_15
		'
		Me._lblValor_15.AutoSize = True
		Me._lblValor_15.BackColor = System.Drawing.Color.Transparent
		Me._lblValor_15.Cursor = System.Windows.Forms.Cursors.Default
		Me._lblValor_15.Font = New System.Drawing.Font("Arial", 8.0!, System.Drawing.FontStyle.Bold, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
		Me._lblValor_15.ForeColor = System.Drawing.SystemColors.ControlText
		Me.lblValor.SetIndex(Me._lblValor_15, CType(15, Short))
		Me._lblValor_15.Location = New System.Drawing.Point(0, 27)
		Me._lblValor_15.Name = "_lblValor_15"
		Me._lblValor_15.RightToLeft = System.Windows.Forms.RightToLeft.No
		Me._lblValor_15.Size = New System.Drawing.Size(61, 14)
		Me._lblValor_15.TabIndex = 45
		Me._lblValor_15.Text = "999.999,00"
		Me._lblValor_15.TextAlign = System.Drawing.ContentAlignment.TopRight
		'
		'_lblDia_15
		'
		Me._lblDia_15.AutoSize = True
		Me._lblDia_15.BackColor = System.Drawing.Color.Transparent
		Me._lblDia_15.Cursor = System.Windows.Forms.Cursors.Default
		Me._lblDia_15.Font = New System.Drawing.Font("Arial", 8.0!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
		Me._lblDia_15.ForeColor = System.Drawing.SystemColors.ControlText
		Me.lblDia.SetIndex(Me._lblDia_15, CType(15, Short))
		Me._lblDia_15.Location = New System.Drawing.Point(2, 2)
		Me._lblDia_15.Name = "_lblDia_15"
		Me._lblDia_15.RightToLeft = System.Windows.Forms.RightToLeft.No
		Me._lblDia_15.Size = New System.Drawing.Size(13, 14)
		Me._lblDia_15.TabIndex = 44
		Me._lblDia_15.Text = "1"
		'
		'_PainelDia_14
		'
		Me._PainelDia_14.BackColor = System.Drawing.SystemColors.InactiveCaption
		Me._PainelDia_14.BorderStyle = System.Windows.Forms.BorderStyle.FixedSingle
		Me._PainelDia_14.Controls.Add(Me._lblDia_14)
		Me._PainelDia_14.Controls.Add(Me._lblValor_14)
		Me._PainelDia_14.Cursor = System.Windows.Forms.Cursors.Default
		Me._PainelDia_14.Font = New System.Drawing.Font("Arial", 8.0!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
		Me._PainelDia_14.ForeColor = System.Drawing.SystemColors.WindowText
		Me.PainelDia.SetIndex(Me._PainelDia_14, CType(14, Short))
		Me._PainelDia_14.Location = New System.Drawing.Point(371, 120)
		Me._PainelDia_14.Name = "_PainelDia_14"
		Me._PainelDia_14.RightToLeft = System.Windows.Forms.RightToLeft.No
		Me._PainelDia_14.Size = New System.Drawing.Size(61, 49)
		Me._PainelDia_14.TabIndex = 40
		Me._PainelDia_14.TabStop = True
		'
		'_lblDia_14
		'
		Me._lblDia_14.AutoSize = True
		Me._lblDia_14.BackColor = System.Drawing.Color.Transparent
		Me._lblDia_14.Cursor = System.Windows.Forms.Cursors.Default
		Me._lblDia_14.Font = New System.Drawing.Font("Arial", 8.0!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
		Me._lblDia_14.ForeColor = System.Drawing.SystemColors.ControlText
		Me.lblDia.SetIndex(Me._lblDia_14, CType(14, Short))
		Me._lblDia_14.Location = New System.Drawing.Point(2, 2)
		Me._lblDia_14.Name = "_lblDia_14"
		Me._lblDia_14.RightToLeft = System.Windows.Forms.RightToLeft.No
		Me._lblDia_14.Size = New System.Drawing.Size(13, 14)
		Me._lblDia_14.TabIndex = 42
		Me._lblDia_14.Text = "1"
		'
		'_lblValor_14
		'
		Me._lblValor_14.AutoSize = True
		Me._lblValor_14.BackColor = System.Drawing.Color.Transparent
		Me._lblValor_14.Cursor = System.Windows.Forms.Cursors.Default
		Me._lblValor_14.Font = New System.Drawing.Font("Arial", 8.0!, System.Drawing.FontStyle.Bold, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
		Me._lblValor_14.ForeColor = System.Drawing.SystemColors.ControlText
		Me.lblValor.SetIndex(Me._lblValor_14, CType(14, Short))
		Me._lblValor_14.Location = New System.Drawing.Point(0, 27)
		Me._lblValor_14.Name = "_lblValor_14"
		Me._lblValor_14.RightToLeft = System.Windows.Forms.RightToLeft.No
		Me._lblValor_14.Size = New System.Drawing.Size(61, 14)
		Me._lblValor_14.TabIndex = 41
		Me._lblValor_14.Text = "999.999,00"
		Me._lblValor_14.TextAlign = System.Drawing.ContentAlignment.TopRight
		'
		'_PainelDia_13
		'
		Me._PainelDia_13.BackColor = System.Drawing.SystemColors.Window
		Me._PainelDia_13.BorderStyle = System.Windows.Forms.BorderStyle.FixedSingle
		Me._PainelDia_13.Controls.Add(Me._lblValor_13)
		Me._PainelDia_13.Controls.Add(Me._lblDia_13)
		Me._PainelDia_13.Cursor = System.Windows.Forms.Cursors.Default
		Me._PainelDia_13.Font = New System.Drawing.Font("Arial", 8.0!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
		Me._PainelDia_13.ForeColor = System.Drawing.SystemColors.WindowText
		Me.PainelDia.SetIndex(Me._PainelDia_13, CType(13, Short))
		Me._PainelDia_13.Location = New System.Drawing.Point(311, 120)
		Me._PainelDia_13.Name = "_PainelDia_13"
		Me._PainelDia_13.RightToLeft = System.Windows.Forms.RightToLeft.No
		Me._PainelDia_13.Size = New System.Drawing.Size(61, 49)
		Me._PainelDia_13.TabIndex = 37
		Me._PainelDia_13.TabStop = True
		'
		'_lblValor_13
		'
		Me._lblValor_13.AutoSize = True
		Me._lblValor_13.BackColor = System.Drawing.Color.Transparent
		Me._lblValor_13.Cursor = System.Windows.Forms.Cursors.Default
		Me._lblValor_13.Font = New System.Drawing.Font("Arial", 8.0!, System.Drawing.FontStyle.Bold, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
		Me._lblValor_13.ForeColor = System.Drawing.SystemColors.ControlText
		Me.lblValor.SetIndex(Me._lblValor_13, CType(13, Short))
		Me._lblValor_13.Location = New System.Drawing.Point(0, 27)
		Me._lblValor_13.Name = "_lblValor_13"
		Me._lblValor_13.RightToLeft = System.Windows.Forms.RightToLeft.No
		Me._lblValor_13.Size = New System.Drawing.Size(61, 14)
		Me._lblValor_13.TabIndex = 39
		Me._lblValor_13.Text = "999.999,00"
		Me._lblValor_13.TextAlign = System.Drawing.ContentAlignment.TopRight
		'
		'_lblDia_13
		'
		Me._lblDia_13.AutoSize = True
		Me._lblDia_13.BackColor = System.Drawing.Color.Transparent
		Me._lblDia_13.Cursor = System.Windows.Forms.Cursors.Default
		Me._lblDia_13.Font = New System.Drawing.Font("Arial", 8.0!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
		Me._lblDia_13.ForeColor = System.Drawing.SystemColors.ControlText
		Me.lblDia.SetIndex(Me._lblDia_13, CType(13, Short))
		Me._lblDia_13.Location = New System.Drawing.Point(2, 2)
		Me._lblDia_13.Name = "_lblDia_13"
		Me._lblDia_13.RightToLeft = System.Windows.Forms.RightToLeft.No
		Me._lblDia_13.Size = New System.Drawing.Size(13, 14)
		Me._lblDia_13.TabIndex = 38
		Me._lblDia_13.Text = "1"
		'
		'_PainelDia_12
		'
		Me._PainelDia_12.BackColor = System.Drawing.SystemColors.Window
		Me._PainelDia_12.BorderStyle = System.Windows.Forms.BorderStyle.FixedSingle
		Me._PainelDia_12.Controls.Add(Me._lblValor_12)
		Me._PainelDia_12.Controls.Add(Me._lblDia_12)
		Me._PainelDia_12.Cursor = System.Windows.Forms.Cursors.Default
		Me._PainelDia_12.Font = New System.Drawing.Font("Arial", 8.0!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
		Me._PainelDia_12.ForeColor = System.Drawing.SystemColors.WindowText
		Me.PainelDia.SetIndex(Me._PainelDia_12, CType(12, Short))
		Me._PainelDia_12.Location = New System.Drawing.Point(251, 120)
		Me._PainelDia_12.Name = "_PainelDia_12"
		Me._PainelDia_12.RightToLeft = System.Windows.Forms.RightToLeft.No
		Me._PainelDia_12.Size = New System.Drawing.Size(61, 49)
		Me._PainelDia_12.TabIndex = 34
		Me._PainelDia_12.TabStop = True
		'
		'_lblValor_12
		'
		Me._lblValor_12.AutoSize = True
		Me._lblValor_12.BackColor = System.Drawing.Color.Transparent
		Me._lblValor_12.Cursor = System.Windows.Forms.Cursors.Default
		Me._lblValor_12.Font = New System.Drawing.Font("Arial", 8.0!, System.Drawing.FontStyle.Bold, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
		Me._lblValor_12.ForeColor = System.Drawing.SystemColors.ControlText
		Me.lblValor.SetIndex(Me._lblValor_12, CType(12, Short))
		Me._lblValor_12.Location = New System.Drawing.Point(0, 27)
		Me._lblValor_12.Name = "_lblValor_12"
		Me._lblValor_12.RightToLeft = System.Windows.Forms.RightToLeft.No
		Me._lblValor_12.Size = New System.Drawing.Size(61, 14)
		Me._lblValor_12.TabIndex = 36
		Me._lblValor_12.Text = "999.999,00"
		Me._lblValor_12.TextAlign = System.Drawing.ContentAlignment.TopRight
		'
		'_lblDia_12
		'
		Me._lblDia_12.AutoSize = True
		Me._lblDia_12.BackColor = System.Drawing.Color.Transparent
		Me._lblDia_12.Cursor = System.Windows.Forms.Cursors.Default
		Me._lblDia_12.Font = New System.Drawing.Font("Arial", 8.0!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
		Me._lblDia_12.ForeColor = System.Drawing.SystemColors.ControlText
		Me.lblDia.SetIndex(Me._lblDia_12, CType(12, Short))
		Me._lblDia_12.Location = New System.Drawing.Point(2, 2)
		Me._lblDia_12.Name = "_lblDia_12"
		Me._lblDia_12.RightToLeft = System.Windows.Forms.RightToLeft.No
		Me._lblDia_12.Size = New System.Drawing.Size(13, 14)
		Me._lblDia_12.TabIndex = 35
		Me._lblDia_12.Text = "1"
		'
		'_PainelDia_11
		'
		Me._PainelDia_11.BackColor = System.Drawing.SystemColors.Window
		Me._PainelDia_11.BorderStyle = System.Windows.Forms.BorderStyle.FixedSingle
		Me._PainelDia_11.Controls.Add(Me._lblDia_11)
		Me._PainelDia_11.Controls.Add(Me._lblValor_11)
		Me._PainelDia_11.Cursor = System.Windows.Forms.Cursors.Default
		Me._PainelDia_11.Font = New System.Drawing.Font("Arial", 8.0!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
		Me._PainelDia_11.ForeColor = System.Drawing.SystemColors.WindowText
		Me.PainelDia.SetIndex(Me._PainelDia_11, CType(11, Short))
		Me._PainelDia_11.Location = New System.Drawing.Point(191, 120)
		Me._PainelDia_11.Name = "_PainelDia_11"
		Me._PainelDia_11.RightToLeft = System.Windows.Forms.RightToLeft.No
		Me._PainelDia_11.Size = New System.Drawing.Size(61, 49)
		Me._PainelDia_11.TabIndex = 31
		Me._PainelDia_11.TabStop = True
		'
		'_lblDia_11
		'
		Me._lblDia_11.AutoSize = True
		Me._lblDia_11.BackColor = System.Drawing.Color.Transparent
		Me._lblDia_11.Cursor = System.Windows.Forms.Cursors.Default
		Me._lblDia_11.Font = New System.Drawing.Font("Arial", 8.0!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
		Me._lblDia_11.ForeColor = System.Drawing.SystemColors.ControlText
		Me.lblDia.SetIndex(Me._lblDia_11, CType(11, Short))
		Me._lblDia_11.Location = New System.Drawing.Point(2, 2)
		Me._lblDia_11.Name = "_lblDia_11"
		Me._lblDia_11.RightToLeft = System.Windows.Forms.RightToLeft.No
		Me._lblDia_11.Size = New System.Drawing.Size(13, 14)
		Me._lblDia_11.TabIndex = 33
		Me._lblDia_11.Text = "1"
		'
		'_lblValor_11
		'
		Me._lblValor_11.AutoSize = True
		Me._lblValor_11.BackColor = System.Drawing.Color.Transparent
		Me._lblValor_11.Cursor = System.Windows.Forms.Cursors.Default
		Me._lblValor_11.Font = New System.Drawing.Font("Arial", 8.0!, System.Drawing.FontStyle.Bold, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
		Me._lblValor_11.ForeColor = System.Drawing.SystemColors.ControlText
		Me.lblValor.SetIndex(Me._lblValor_11, CType(11, Short))
		Me._lblValor_11.Location = New System.Drawing.Point(0, 27)
		Me._lblValor_11.Name = "_lblValor_11"
		Me._lblValor_11.RightToLeft = System.Windows.Forms.RightToLeft.No
		Me._lblValor_11.Size = New System.Drawing.Size(61, 14)
		Me._lblValor_11.TabIndex = 32
		Me._lblValor_11.Text = "999.999,00"
		Me._lblValor_11.TextAlign = System.Drawing.ContentAlignment.TopRight
		'
		'_PainelDia_10
		'
		Me._PainelDia_10.BackColor = System.Drawing.SystemColors.Window
		Me._PainelDia_10.BorderStyle = System.Windows.Forms.BorderStyle.FixedSingle
		Me._PainelDia_10.Controls.Add(Me._lblDia_10)
		Me._PainelDia_10.Controls.Add(Me._lblValor_10)
		Me._PainelDia_10.Cursor = System.Windows.Forms.Cursors.Default
		Me._PainelDia_10.Font = New System.Drawing.Font("Arial", 8.0!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
		Me._PainelDia_10.ForeColor = System.Drawing.SystemColors.WindowText
		Me.PainelDia.SetIndex(Me._PainelDia_10, CType(10, Short))
		Me._PainelDia_10.Location = New System.Drawing.Point(131, 120)
		Me._PainelDia_10.Name = "_PainelDia_10"
		Me._PainelDia_10.RightToLeft = System.Windows.Forms.RightToLeft.No
		Me._PainelDia_10.Size = New System.Drawing.Size(61, 49)
		Me._PainelDia_10.TabIndex = 28
		Me._PainelDia_10.TabStop = True
		'
		'_lblDia_10
		'
		Me._lblDia_10.AutoSize = True
		Me._lblDia_10.BackColor = System.Drawing.Color.Transparent
		Me._lblDia_10.Cursor = System.Windows.Forms.Cursors.Default
		Me._lblDia_10.Font = New System.Drawing.Font("Arial", 8.0!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
		Me._lblDia_10.ForeColor = System.Drawing.SystemColors.ControlText
		Me.lblDia.SetIndex(Me._lblDia_10, CType(10, Short))
		Me._lblDia_10.Location = New System.Drawing.Point(2, 2)
		Me._lblDia_10.Name = "_lblDia_10"
		Me._lblDia_10.RightToLeft = System.Windows.Forms.RightToLeft.No
		Me._lblDia_10.Size = New System.Drawing.Size(13, 14)
		Me._lblDia_10.TabIndex = 30
		Me._lblDia_10.Text = "1"
		'
		'_lblValor_10
		'
		Me._lblValor_10.AutoSize = True
		Me._lblValor_10.BackColor = System.Drawing.Color.Transparent
		Me._lblValor_10.Cursor = System.Windows.Forms.Cursors.Default
		Me._lblValor_10.Font = New System.Drawing.Font("Arial", 8.0!, System.Drawing.FontStyle.Bold, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
		Me._lblValor_10.ForeColor = System.Drawing.SystemColors.ControlText
		Me.lblValor.SetIndex(Me._lblValor_10, CType(10, Short))
		Me._lblValor_10.Location = New System.Drawing.Point(0, 27)
		Me._lblValor_10.Name = "_lblValor_10"
		Me._lblValor_10.RightToLeft = System.Windows.Forms.RightToLeft.No
		Me._lblValor_10.Size = New System.Drawing.Size(61, 14)
		Me._lblValor_10.TabIndex = 29
		Me._lblValor_10.Text = "999.999,00"
		Me._lblValor_10.TextAlign = System.Drawing.ContentAlignment.TopRight
		'
		'_PainelDia_9
		'
		Me._PainelDia_9.BackColor = System.Drawing.SystemColors.Window
		Me._PainelDia_9.BorderStyle = System.Windows.Forms.BorderStyle.FixedSingle
		Me._PainelDia_9.Controls.Add(Me._lblDia_9)
		Me._PainelDia_9.Controls.Add(Me._lblValor_9)
		Me._PainelDia_9.Cursor = System.Windows.Forms.Cursors.Default
		Me._PainelDia_9.Font = New System.Drawing.Font("Arial", 8.0!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
		Me._PainelDia_9.ForeColor = System.Drawing.SystemColors.WindowText
		Me.PainelDia.SetIndex(Me._PainelDia_9, CType(9, Short))
		Me._PainelDia_9.Location = New System.Drawing.Point(71, 120)
		Me._PainelDia_9.Name = "_PainelDia_9"
		Me._PainelDia_9.RightToLeft = System.Windows.Forms.RightToLeft.No
		Me._PainelDia_9.Size = New System.Drawing.Size(61, 49)
		Me._PainelDia_9.TabIndex = 25
		Me._PainelDia_9.TabStop = True
		'
		'_lblDia_9
		'
		Me._lblDia_9.AutoSize = True
		Me._lblDia_9.BackColor = System.Drawing.Color.Transparent
		Me._lblDia_9.Cursor = System.Windows.Forms.Cursors.Default
		Me._lblDia_9.Font = New System.Drawing.Font("Arial", 8.0!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
		Me._lblDia_9.ForeColor = System.Drawing.SystemColors.ControlText
		Me.lblDia.SetIndex(Me._lblDia_9, CType(9, Short))
		Me._lblDia_9.Location = New System.Drawing.Point(2, 2)
		Me._lblDia_9.Name = "_lblDia_9"
		Me._lblDia_9.RightToLeft = System.Windows.Forms.RightToLeft.No
		Me._lblDia_9.Size = New System.Drawing.Size(13, 14)
		Me._lblDia_9.TabIndex = 27
		Me._lblDia_9.Text = "1"
		'
		'_lblValor_9
		'
		Me._lblValor_9.AutoSize = True
		Me._lblValor_9.BackColor = System.Drawing.Color.Transparent
		Me._lblValor_9.Cursor = System.Windows.Forms.Cursors.Default
		Me._lblValor_9.Font = New System.Drawing.Font("Arial", 8.0!, System.Drawing.FontStyle.Bold, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
		Me._lblValor_9.ForeColor = System.Drawing.SystemColors.ControlText
		Me.lblValor.SetIndex(Me._lblValor_9, CType(9, Short))
		Me._lblValor_9.Location = New System.Drawing.Point(0, 27)
		Me._lblValor_9.Name = "_lblValor_9"
		Me._lblValor_9.RightToLeft = System.Windows.Forms.RightToLeft.No
		Me._lblValor_9.Size = New System.Drawing.Size(61, 14)
		Me._lblValor_9.TabIndex = 26
		Me._lblValor_9.Text = "999.999,00"
		Me._lblValor_9.TextAlign = System.Drawing.ContentAlignment.TopRight
		'
		'_PainelDia_8
		'
		Me._PainelDia_8.BackColor = System.Drawing.SystemColors.InactiveCaption
		Me._PainelDia_8.BorderStyle = System.Windows.Forms.BorderStyle.FixedSingle
		Me._PainelDia_8.Controls.Add(Me._lblValor_8)
		Me._PainelDia_8.Controls.Add(Me._lblDia_8)
		Me._PainelDia_8.Cursor = System.Windows.Forms.Cursors.Default
		Me._PainelDia_8.Font = New System.Drawing.Font("Arial", 8.0!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
		Me._PainelDia_8.ForeColor = System.Drawing.SystemColors.WindowText
		Me.PainelDia.SetIndex(Me._PainelDia_8, CType(8, Short))
		Me._PainelDia_8.Location = New System.Drawing.Point(11, 120)
		Me._PainelDia_8.Name = "_PainelDia_8"
		Me._PainelDia_8.RightToLeft = System.Windows.Forms.RightToLeft.No
		Me._PainelDia_8.Size = New System.Drawing.Size(61, 49)
		Me._PainelDia_8.TabIndex = 22
		Me._PainelDia_8.TabStop = True
		'
		'_lblValor_8
		'
		Me._lblValor_8.AutoSize = True
		Me._lblValor_8.BackColor = System.Drawing.Color.Transparent
		Me._lblValor_8.Cursor = System.Windows.Forms.Cursors.Default
		Me._lblValor_8.Font = New System.Drawing.Font("Arial", 8.0!, System.Drawing.FontStyle.Bold, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
		Me._lblValor_8.ForeColor = System.Drawing.SystemColors.ControlText
		Me.lblValor.SetIndex(Me._lblValor_8, CType(8, Short))
		Me._lblValor_8.Location = New System.Drawing.Point(0, 27)
		Me._lblValor_8.Name = "_lblValor_8"
		Me._lblValor_8.RightToLeft = System.Windows.Forms.RightToLeft.No
		Me._lblValor_8.Size = New System.Drawing.Size(61, 14)
		Me._lblValor_8.TabIndex = 24
		Me._lblValor_8.Text = "999.999,00"
		Me._lblValor_8.TextAlign = System.Drawing.ContentAlignment.TopRight
		'
		'_lblDia_8
		'
		Me._lblDia_8.AutoSize = True
		Me._lblDia_8.BackColor = System.Drawing.Color.Transparent
		Me._lblDia_8.Cursor = System.Windows.Forms.Cursors.Default
		Me._lblDia_8.Font = New System.Drawing.Font("Arial", 8.0!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
		Me._lblDia_8.ForeColor = System.Drawing.SystemColors.ControlText
		Me.lblDia.SetIndex(Me._lblDia_8, CType(8, Short))
		Me._lblDia_8.Location = New System.Drawing.Point(2, 2)
		Me._lblDia_8.Name = "_lblDia_8"
		Me._lblDia_8.RightToLeft = System.Windows.Forms.RightToLeft.No
		Me._lblDia_8.Size = New System.Drawing.Size(13, 14)
		Me._lblDia_8.TabIndex = 23
		Me._lblDia_8.Text = "1"
		'
		'_PainelDia_7
		'
		Me._PainelDia_7.BackColor = System.Drawing.SystemColors.InactiveCaption
		Me._PainelDia_7.BorderStyle = System.Windows.Forms.BorderStyle.FixedSingle
		Me._PainelDia_7.Controls.Add(Me._lblValor_7)
		Me._PainelDia_7.Controls.Add(Me._lblDia_7)
		Me._PainelDia_7.Cursor = System.Windows.Forms.Cursors.Default
		Me._PainelDia_7.Font = New System.Drawing.Font("Arial", 8.0!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
		Me._PainelDia_7.ForeColor = System.Drawing.SystemColors.WindowText
		Me.PainelDia.SetIndex(Me._PainelDia_7, CType(7, Short))
		Me._PainelDia_7.Location = New System.Drawing.Point(371, 72)
		Me._PainelDia_7.Name = "_PainelDia_7"
		Me._PainelDia_7.RightToLeft = System.Windows.Forms.RightToLeft.No
		Me._PainelDia_7.Size = New System.Drawing.Size(61, 49)
		Me._PainelDia_7.TabIndex = 19
		Me._PainelDia_7.TabStop = True
		'
		'_lblValor_7
		'
		Me._lblValor_7.AutoSize = True
		Me._lblValor_7.BackColor = System.Drawing.Color.Transparent
		Me._lblValor_7.Cursor = System.Windows.Forms.Cursors.Default
		Me._lblValor_7.Font = New System.Drawing.Font("Arial", 8.0!, System.Drawing.FontStyle.Bold, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
		Me._lblValor_7.ForeColor = System.Drawing.SystemColors.ControlText
		Me.lblValor.SetIndex(Me._lblValor_7, CType(7, Short))
		Me._lblValor_7.Location = New System.Drawing.Point(0, 27)
		Me._lblValor_7.Name = "_lblValor_7"
		Me._lblValor_7.RightToLeft = System.Windows.Forms.RightToLeft.No
		Me._lblValor_7.Size = New System.Drawing.Size(61, 14)
		Me._lblValor_7.TabIndex = 21
		Me._lblValor_7.Text = "999.999,00"
		Me._lblValor_7.TextAlign = System.Drawing.ContentAlignment.TopRight
		'
		'_lblDia_7
		'
		Me._lblDia_7.AutoSize = True
		Me._lblDia_7.BackColor = System.Drawing.Color.Transparent
		Me._lblDia_7.Cursor = System.Windows.Forms.Cursors.Default
		Me._lblDia_7.Font = New System.Drawing.Font("Arial", 8.0!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
		Me._lblDia_7.ForeColor = System.Drawing.SystemColors.ControlText
		Me.lblDia.SetIndex(Me._lblDia_7, CType(7, Short))
		Me._lblDia_7.Location = New System.Drawing.Point(2, 2)
		Me._lblDia_7.Name = "_lblDia_7"
		Me._lblDia_7.RightToLeft = System.Windows.Forms.RightToLeft.No
		Me._lblDia_7.Size = New System.Drawing.Size(13, 14)
		Me._lblDia_7.TabIndex = 20
		Me._lblDia_7.Text = "1"
		'
		'_PainelDia_6
		'
		Me._PainelDia_6.BackColor = System.Drawing.SystemColors.Window
		Me._PainelDia_6.BorderStyle = System.Windows.Forms.BorderStyle.FixedSingle
		Me._PainelDia_6.Controls.Add(Me._lblDia_6)
		Me._PainelDia_6.Controls.Add(Me._lblValor_6)
		Me._PainelDia_6.Cursor = System.Windows.Forms.Cursors.Default
		Me._PainelDia_6.Font = New System.Drawing.Font("Arial", 8.0!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
		Me._PainelDia_6.ForeColor = System.Drawing.SystemColors.WindowText
		Me.PainelDia.SetIndex(Me._PainelDia_6, CType(6, Short))
		Me._PainelDia_6.Location = New System.Drawing.Point(311, 72)
		Me._PainelDia_6.Name = "_PainelDia_6"
		Me._PainelDia_6.RightToLeft = System.Windows.Forms.RightToLeft.No
		Me._PainelDia_6.Size = New System.Drawing.Size(61, 49)
		Me._PainelDia_6.TabIndex = 16
		Me._PainelDia_6.TabStop = True
		'
		'_lblDia_6
		'
		Me._lblDia_6.AutoSize = True
		Me._lblDia_6.BackColor = System.Drawing.Color.Transparent
		Me._lblDia_6.Cursor = System.Windows.Forms.Cursors.Default
		Me._lblDia_6.Font = New System.Drawing.Font("Arial", 8.0!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
		Me._lblDia_6.ForeColor = System.Drawing.SystemColors.ControlText
		Me.lblDia.SetIndex(Me._lblDia_6, CType(6, Short))
		Me._lblDia_6.Location = New System.Drawing.Point(2, 2)
		Me._lblDia_6.Name = "_lblDia_6"
		Me._lblDia_6.RightToLeft = System.Windows.Forms.RightToLeft.No
		Me._lblDia_6.Size = New System.Drawing.Size(13, 14)
		Me._lblDia_6.TabIndex = 18
		Me._lblDia_6.Text = "1"
		'
		'_lblValor_6
		'
		Me._lblValor_6.AutoSize = True
		Me._lblValor_6.BackColor = System.Drawing.Color.Transparent
		Me._lblValor_6.Cursor = System.Windows.Forms.Cursors.Default
		Me._lblValor_6.Font = New System.Drawing.Font("Arial", 8.0!, System.Drawing.FontStyle.Bold, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
		Me._lblValor_6.ForeColor = System.Drawing.SystemColors.ControlText
		Me.lblValor.SetIndex(Me._lblValor_6, CType(6, Short))
		Me._lblValor_6.Location = New System.Drawing.Point(0, 27)
		Me._lblValor_6.Name = "_lblValor_6"
		Me._lblValor_6.RightToLeft = System.Windows.Forms.RightToLeft.No
		Me._lblValor_6.Size = New System.Drawing.Size(61, 14)
		Me._lblValor_6.TabIndex = 17
		Me._lblValor_6.Text = "999.999,00"
		Me._lblValor_6.TextAlign = System.Drawing.ContentAlignment.TopRight
		'
		'_PainelDia_5
		'
		Me._PainelDia_5.BackColor = System.Drawing.SystemColors.Window
		Me._PainelDia_5.BorderStyle = System.Windows.Forms.BorderStyle.FixedSingle
		Me._PainelDia_5.Controls.Add(Me._lblDia_5)
		Me._PainelDia_5.Controls.Add(Me._lblValor_5)
		Me._PainelDia_5.Cursor = System.Windows.Forms.Cursors.Default
		Me._PainelDia_5.Font = New System.Drawing.Font("Arial", 8.0!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
		Me._PainelDia_5.ForeColor = System.Drawing.SystemColors.WindowText
		Me.PainelDia.SetIndex(Me._PainelDia_5, CType(5, Short))
		Me._PainelDia_5.Location = New System.Drawing.Point(251, 72)
		Me._PainelDia_5.Name = "_PainelDia_5"
		Me._PainelDia_5.RightToLeft = System.Windows.Forms.RightToLeft.No
		Me._PainelDia_5.Size = New System.Drawing.Size(61, 49)
		Me._PainelDia_5.TabIndex = 13
		Me._PainelDia_5.TabStop = True
		'
		'_lblDia_5
		'
		Me._lblDia_5.AutoSize = True
		Me._lblDia_5.BackColor = System.Drawing.Color.Transparent
		Me._lblDia_5.Cursor = System.Windows.Forms.Cursors.Default
		Me._lblDia_5.Font = New System.Drawing.Font("Arial", 8.0!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
		Me._lblDia_5.ForeColor = System.Drawing.SystemColors.ControlText
		Me.lblDia.SetIndex(Me._lblDia_5, CType(5, Short))
		Me._lblDia_5.Location = New System.Drawing.Point(2, 2)
		Me._lblDia_5.Name = "_lblDia_5"
		Me._lblDia_5.RightToLeft = System.Windows.Forms.RightToLeft.No
		Me._lblDia_5.Size = New System.Drawing.Size(13, 14)
		Me._lblDia_5.TabIndex = 15
		Me._lblDia_5.Text = "1"
		'
		'_lblValor_5
		'
		Me._lblValor_5.AutoSize = True
		Me._lblValor_5.BackColor = System.Drawing.Color.Transparent
		Me._lblValor_5.Cursor = System.Windows.Forms.Cursors.Default
		Me._lblValor_5.Font = New System.Drawing.Font("Arial", 8.0!, System.Drawing.FontStyle.Bold, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
		Me._lblValor_5.ForeColor = System.Drawing.SystemColors.ControlText
		Me.lblValor.SetIndex(Me._lblValor_5, CType(5, Short))
		Me._lblValor_5.Location = New System.Drawing.Point(0, 27)
		Me._lblValor_5.Name = "_lblValor_5"
		Me._lblValor_5.RightToLeft = System.Windows.Forms.RightToLeft.No
		Me._lblValor_5.Size = New System.Drawing.Size(61, 14)
		Me._lblValor_5.TabIndex = 14
		Me._lblValor_5.Text = "999.999,00"
		Me._lblValor_5.TextAlign = System.Drawing.ContentAlignment.TopRight
		'
		'_PainelDia_4
		'
		Me._PainelDia_4.BackColor = System.Drawing.SystemColors.Window
		Me._PainelDia_4.BorderStyle = System.Windows.Forms.BorderStyle.FixedSingle
		Me._PainelDia_4.Controls.Add(Me._lblValor_4)
		Me._PainelDia_4.Controls.Add(Me._lblDia_4)
		Me._PainelDia_4.Cursor = System.Windows.Forms.Cursors.Default
		Me._PainelDia_4.Font = New System.Drawing.Font("Arial", 8.0!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
		Me._PainelDia_4.ForeColor = System.Drawing.SystemColors.WindowText
		Me.PainelDia.SetIndex(Me._PainelDia_4, CType(4, Short))
		Me._PainelDia_4.Location = New System.Drawing.Point(191, 72)
		Me._PainelDia_4.Name = "_PainelDia_4"
		Me._PainelDia_4.RightToLeft = System.Windows.Forms.RightToLeft.No
		Me._PainelDia_4.Size = New System.Drawing.Size(61, 49)
		Me._PainelDia_4.TabIndex = 10
		Me._PainelDia_4.TabStop = True
		'
		'_lblValor_4
		'
		Me._lblValor_4.AutoSize = True
		Me._lblValor_4.BackColor = System.Drawing.Color.Transparent
		Me._lblValor_4.Cursor = System.Windows.Forms.Cursors.Default
		Me._lblValor_4.Font = New System.Drawing.Font("Arial", 8.0!, System.Drawing.FontStyle.Bold, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
		Me._lblValor_4.ForeColor = System.Drawing.SystemColors.ControlText
		Me.lblValor.SetIndex(Me._lblValor_4, CType(4, Short))
		Me._lblValor_4.Location = New System.Drawing.Point(0, 27)
		Me._lblValor_4.Name = "_lblValor_4"
		Me._lblValor_4.RightToLeft = System.Windows.Forms.RightToLeft.No
		Me._lblValor_4.Size = New System.Drawing.Size(61, 14)
		Me._lblValor_4.TabIndex = 12
		Me._lblValor_4.Text = "999.999,00"
		Me._lblValor_4.TextAlign = System.Drawing.ContentAlignment.TopRight
		'
		'_lblDia_4
		'
		Me._lblDia_4.AutoSize = True
		Me._lblDia_4.BackColor = System.Drawing.Color.Transparent
		Me._lblDia_4.Cursor = System.Windows.Forms.Cursors.Default
		Me._lblDia_4.Font = New System.Drawing.Font("Arial", 8.0!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
		Me._lblDia_4.ForeColor = System.Drawing.SystemColors.ControlText
		Me.lblDia.SetIndex(Me._lblDia_4, CType(4, Short))
		Me._lblDia_4.Location = New System.Drawing.Point(2, 2)
		Me._lblDia_4.Name = "_lblDia_4"
		Me._lblDia_4.RightToLeft = System.Windows.Forms.RightToLeft.No
		Me._lblDia_4.Size = New System.Drawing.Size(13, 14)
		Me._lblDia_4.TabIndex = 11
		Me._lblDia_4.Text = "1"
		'
		'_PainelDia_3
		'
		Me._PainelDia_3.BackColor = System.Drawing.SystemColors.Window
		Me._PainelDia_3.BorderStyle = System.Windows.Forms.BorderStyle.FixedSingle
		Me._PainelDia_3.Controls.Add(Me._lblValor_3)
		Me._PainelDia_3.Controls.Add(Me._lblDia_3)
		Me._PainelDia_3.Cursor = System.Windows.Forms.Cursors.Default
		Me._PainelDia_3.Font = New System.Drawing.Font("Arial", 8.0!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
		Me._PainelDia_3.ForeColor = System.Drawing.SystemColors.WindowText
		Me.PainelDia.SetIndex(Me._PainelDia_3, CType(3, Short))
		Me._PainelDia_3.Location = New System.Drawing.Point(131, 72)
		Me._PainelDia_3.Name = "_PainelDia_3"
		Me._PainelDia_3.RightToLeft = System.Windows.Forms.RightToLeft.No
		Me._PainelDia_3.Size = New System.Drawing.Size(61, 49)
		Me._PainelDia_3.TabIndex = 7
		Me._PainelDia_3.TabStop = True
		'
		'_lblValor_3
		'
		Me._lblValor_3.AutoSize = True
		Me._lblValor_3.BackColor = System.Drawing.Color.Transparent
		Me._lblValor_3.Cursor = System.Windows.Forms.Cursors.Default
		Me._lblValor_3.Font = New System.Drawing.Font("Arial", 8.0!, System.Drawing.FontStyle.Bold, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
		Me._lblValor_3.ForeColor = System.Drawing.SystemColors.ControlText
		Me.lblValor.SetIndex(Me._lblValor_3, CType(3, Short))
		Me._lblValor_3.Location = New System.Drawing.Point(0, 27)
		Me._lblValor_3.Name = "_lblValor_3"
		Me._lblValor_3.RightToLeft = System.Windows.Forms.RightToLeft.No
		Me._lblValor_3.Size = New System.Drawing.Size(61, 14)
		Me._lblValor_3.TabIndex = 9
		Me._lblValor_3.Text = "999.999,00"
		Me._lblValor_3.TextAlign = System.Drawing.ContentAlignment.TopRight
		'
		'_lblDia_3
		'
		Me._lblDia_3.AutoSize = True
		Me._lblDia_3.BackColor = System.Drawing.Color.Transparent
		Me._lblDia_3.Cursor = System.Windows.Forms.Cursors.Default
		Me._lblDia_3.Font = New System.Drawing.Font("Arial", 8.0!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
		Me._lblDia_3.ForeColor = System.Drawing.SystemColors.ControlText
		Me.lblDia.SetIndex(Me._lblDia_3, CType(3, Short))
		Me._lblDia_3.Location = New System.Drawing.Point(2, 2)
		Me._lblDia_3.Name = "_lblDia_3"
		Me._lblDia_3.RightToLeft = System.Windows.Forms.RightToLeft.No
		Me._lblDia_3.Size = New System.Drawing.Size(13, 14)
		Me._lblDia_3.TabIndex = 8
		Me._lblDia_3.Text = "1"
		'
		'_PainelDia_2
		'
		Me._PainelDia_2.BackColor = System.Drawing.SystemColors.Window
		Me._PainelDia_2.BorderStyle = System.Windows.Forms.BorderStyle.FixedSingle
		Me._PainelDia_2.Controls.Add(Me._lblValor_2)
		Me._PainelDia_2.Controls.Add(Me._lblDia_2)
		Me._PainelDia_2.Cursor = System.Windows.Forms.Cursors.Default
		Me._PainelDia_2.Font = New System.Drawing.Font("Arial", 8.0!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
		Me._PainelDia_2.ForeColor = System.Drawing.SystemColors.WindowText
		Me.PainelDia.SetIndex(Me._PainelDia_2, CType(2, Short))
		Me._PainelDia_2.Location = New System.Drawing.Point(71, 72)
		Me._PainelDia_2.Name = "_PainelDia_2"
		Me._PainelDia_2.RightToLeft = System.Windows.Forms.RightToLeft.No
		Me._PainelDia_2.Size = New System.Drawing.Size(61, 49)
		Me._PainelDia_2.TabIndex = 4
		Me._PainelDia_2.TabStop = True
		'
		'_lblValor_2
		'
		Me._lblValor_2.AutoSize = True
		Me._lblValor_2.BackColor = System.Drawing.Color.Transparent
		Me._lblValor_2.Cursor = System.Windows.Forms.Cursors.Default
		Me._lblValor_2.Font = New System.Drawing.Font("Arial", 8.0!, System.Drawing.FontStyle.Bold, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
		Me._lblValor_2.ForeColor = System.Drawing.SystemColors.ControlText
		Me.lblValor.SetIndex(Me._lblValor_2, CType(2, Short))
		Me._lblValor_2.Location = New System.Drawing.Point(0, 27)
		Me._lblValor_2.Name = "_lblValor_2"
		Me._lblValor_2.RightToLeft = System.Windows.Forms.RightToLeft.No
		Me._lblValor_2.Size = New System.Drawing.Size(61, 14)
		Me._lblValor_2.TabIndex = 6
		Me._lblValor_2.Text = "999.999,00"
		Me._lblValor_2.TextAlign = System.Drawing.ContentAlignment.TopRight
		'
		'_lblDia_2
		'
		Me._lblDia_2.AutoSize = True
		Me._lblDia_2.BackColor = System.Drawing.Color.Transparent
		Me._lblDia_2.Cursor = System.Windows.Forms.Cursors.Default
		Me._lblDia_2.Font = New System.Drawing.Font("Arial", 8.0!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
		Me._lblDia_2.ForeColor = System.Drawing.SystemColors.ControlText
		Me.lblDia.SetIndex(Me._lblDia_2, CType(2, Short))
		Me._lblDia_2.Location = New System.Drawing.Point(2, 2)
		Me._lblDia_2.Name = "_lblDia_2"
		Me._lblDia_2.RightToLeft = System.Windows.Forms.RightToLeft.No
		Me._lblDia_2.Size = New System.Drawing.Size(13, 14)
		Me._lblDia_2.TabIndex = 5
		Me._lblDia_2.Text = "1"
		'
		'_PainelDia_1
		'
		Me._PainelDia_1.BackColor = System.Drawing.SystemColors.InactiveCaption
		Me._PainelDia_1.BorderStyle = System.Windows.Forms.BorderStyle.FixedSingle
		Me._PainelDia_1.Controls.Add(Me._lblDia_1)
		Me._PainelDia_1.Controls.Add(Me._lblValor_1)
		Me._PainelDia_1.Cursor = System.Windows.Forms.Cursors.Default
		Me._PainelDia_1.Font = New System.Drawing.Font("Arial", 8.0!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
		Me._PainelDia_1.ForeColor = System.Drawing.SystemColors.WindowText
		Me.PainelDia.SetIndex(Me._PainelDia_1, CType(1, Short))
		Me._PainelDia_1.Location = New System.Drawing.Point(11, 72)
		Me._PainelDia_1.Name = "_PainelDia_1"
		Me._PainelDia_1.RightToLeft = System.Windows.Forms.RightToLeft.No
		Me._PainelDia_1.Size = New System.Drawing.Size(61, 49)
		Me._PainelDia_1.TabIndex = 1
		Me._PainelDia_1.TabStop = True
		'
		'_lblDia_1
		'
		Me._lblDia_1.AutoSize = True
		Me._lblDia_1.BackColor = System.Drawing.Color.Transparent
		Me._lblDia_1.Cursor = System.Windows.Forms.Cursors.Default
		Me._lblDia_1.Font = New System.Drawing.Font("Arial", 8.0!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
		Me._lblDia_1.ForeColor = System.Drawing.SystemColors.ControlText
		Me.lblDia.SetIndex(Me._lblDia_1, CType(1, Short))
		Me._lblDia_1.Location = New System.Drawing.Point(2, 2)
		Me._lblDia_1.Name = "_lblDia_1"
		Me._lblDia_1.RightToLeft = System.Windows.Forms.RightToLeft.No
		Me._lblDia_1.Size = New System.Drawing.Size(13, 14)
		Me._lblDia_1.TabIndex = 3
		Me._lblDia_1.Text = "1"
		'
		'_lblValor_1
		'
		Me._lblValor_1.AutoSize = True
		Me._lblValor_1.BackColor = System.Drawing.Color.Transparent
		Me._lblValor_1.Cursor = System.Windows.Forms.Cursors.Default
		Me._lblValor_1.Font = New System.Drawing.Font("Arial", 8.0!, System.Drawing.FontStyle.Bold, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
		Me._lblValor_1.ForeColor = System.Drawing.SystemColors.ControlText
		Me.lblValor.SetIndex(Me._lblValor_1, CType(1, Short))
		Me._lblValor_1.Location = New System.Drawing.Point(0, 27)
		Me._lblValor_1.Name = "_lblValor_1"
		Me._lblValor_1.RightToLeft = System.Windows.Forms.RightToLeft.No
		Me._lblValor_1.Size = New System.Drawing.Size(61, 14)
		Me._lblValor_1.TabIndex = 2
		Me._lblValor_1.Text = "999.999,00"
		Me._lblValor_1.TextAlign = System.Drawing.ContentAlignment.TopRight
		'
		'txtValor
		'
		Me.txtValor.Location = New System.Drawing.Point(632, 448)
		Me.txtValor.Name = "txtValor"
		Me.txtValor.Size = New System.Drawing.Size(100, 20)
		Me.txtValor.TabIndex = 2
		Me.txtValor.Visible = False
		'
		'txtData
		'
		Me.txtData.Location = New System.Drawing.Point(632, 440)
		Me.txtData.Name = "txtData"
		Me.txtData.Size = New System.Drawing.Size(100, 20)
		Me.txtData.TabIndex = 3
		Me.txtData.Visible = False
		'
		'txtPanelSelecionado
		'
		Me.txtPanelSelecionado.Location = New System.Drawing.Point(648, 456)
		Me.txtPanelSelecionado.Name = "txtPanelSelecionado"
		Me.txtPanelSelecionado.Size = New System.Drawing.Size(100, 20)
		Me.txtPanelSelecionado.TabIndex = 65
		Me.txtPanelSelecionado.Visible = False
		'
		'txtMes
		'
		Me.txtMes.Location = New System.Drawing.Point(440, 448)
		Me.txtMes.Name = "txtMes"
		Me.txtMes.Size = New System.Drawing.Size(40, 20)
		Me.txtMes.TabIndex = 66
		Me.txtMes.Visible = False
		'
		'txtAno
		'
		Me.txtAno.Location = New System.Drawing.Point(496, 448)
		Me.txtAno.Name = "txtAno"
		Me.txtAno.Size = New System.Drawing.Size(40, 20)
		Me.txtAno.TabIndex = 67
		Me.txtAno.Visible = False
		'
		'txtCorFundoOriginal
		'
		Me.txtCorFundoOriginal.Location = New System.Drawing.Point(544, 368)
		Me.txtCorFundoOriginal.Name = "txtCorFundoOriginal"
		Me.txtCorFundoOriginal.Size = New System.Drawing.Size(100, 20)
		Me.txtCorFundoOriginal.TabIndex = 126
		Me.txtCorFundoOriginal.Visible = False
		'
		'lblDomingo
		'
		Me.lblDomingo.AutoSize = True
		Me.lblDomingo.BackColor = System.Drawing.Color.Transparent
		Me.lblDomingo.Cursor = System.Windows.Forms.Cursors.Default
		Me.lblDomingo.Font = New System.Drawing.Font("Arial", 8.0!, System.Drawing.FontStyle.Bold, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
		Me.lblDomingo.ForeColor = System.Drawing.Color.Navy
		Me.lblDomingo.Location = New System.Drawing.Point(11, 56)
		Me.lblDomingo.Name = "lblDomingo"
		Me.lblDomingo.RightToLeft = System.Windows.Forms.RightToLeft.No
		Me.lblDomingo.Size = New System.Drawing.Size(56, 14)
		Me.lblDomingo.TabIndex = 127
		Me.lblDomingo.Text = "Domingo"
		'
		'lblSegunda
		'
		Me.lblSegunda.AutoSize = True
		Me.lblSegunda.BackColor = System.Drawing.Color.Transparent
		Me.lblSegunda.Cursor = System.Windows.Forms.Cursors.Default
		Me.lblSegunda.Font = New System.Drawing.Font("Arial", 8.0!, System.Drawing.FontStyle.Bold, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
		Me.lblSegunda.ForeColor = System.Drawing.Color.Navy
		Me.lblSegunda.Location = New System.Drawing.Point(71, 56)
		Me.lblSegunda.Name = "lblSegunda"
		Me.lblSegunda.RightToLeft = System.Windows.Forms.RightToLeft.No
		Me.lblSegunda.Size = New System.Drawing.Size(55, 14)
		Me.lblSegunda.TabIndex = 128
		Me.lblSegunda.Text = "Segunda"
		'
		'lblTerca
		'
		Me.lblTerca.AutoSize = True
		Me.lblTerca.BackColor = System.Drawing.Color.Transparent
		Me.lblTerca.Cursor = System.Windows.Forms.Cursors.Default
		Me.lblTerca.Font = New System.Drawing.Font("Arial", 8.0!, System.Drawing.FontStyle.Bold, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
		Me.lblTerca.ForeColor = System.Drawing.Color.Navy
		Me.lblTerca.Location = New System.Drawing.Point(131, 56)
		Me.lblTerca.Name = "lblTerca"
		Me.lblTerca.RightToLeft = System.Windows.Forms.RightToLeft.No
		Me.lblTerca.Size = New System.Drawing.Size(37, 14)
		Me.lblTerca.TabIndex = 129
		Me.lblTerca.Text = "Terça"
		'
		'lblQuarta
		'
		Me.lblQuarta.AutoSize = True
		Me.lblQuarta.BackColor = System.Drawing.Color.Transparent
		Me.lblQuarta.Cursor = System.Windows.Forms.Cursors.Default
		Me.lblQuarta.Font = New System.Drawing.Font("Arial", 8.0!, System.Drawing.FontStyle.Bold, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
		Me.lblQuarta.ForeColor = System.Drawing.Color.Navy
		Me.lblQuarta.Location = New System.Drawing.Point(191, 56)
		Me.lblQuarta.Name = "lblQuarta"
		Me.lblQuarta.RightToLeft = System.Windows.Forms.RightToLeft.No
		Me.lblQuarta.Size = New System.Drawing.Size(43, 14)
		Me.lblQuarta.TabIndex = 130
		Me.lblQuarta.Text = "Quarta"
		'
		'lblQuinta
		'
		Me.lblQuinta.AutoSize = True
		Me.lblQuinta.BackColor = System.Drawing.Color.Transparent
		Me.lblQuinta.Cursor = System.Windows.Forms.Cursors.Default
		Me.lblQuinta.Font = New System.Drawing.Font("Arial", 8.0!, System.Drawing.FontStyle.Bold, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
		Me.lblQuinta.ForeColor = System.Drawing.Color.Navy
		Me.lblQuinta.Location = New System.Drawing.Point(251, 56)
		Me.lblQuinta.Name = "lblQuinta"
		Me.lblQuinta.RightToLeft = System.Windows.Forms.RightToLeft.No
		Me.lblQuinta.Size = New System.Drawing.Size(42, 14)
		Me.lblQuinta.TabIndex = 131
		Me.lblQuinta.Text = "Quinta"
		'
		'lblSexta
		'
		Me.lblSexta.AutoSize = True
		Me.lblSexta.BackColor = System.Drawing.Color.Transparent
		Me.lblSexta.Cursor = System.Windows.Forms.Cursors.Default
		Me.lblSexta.Font = New System.Drawing.Font("Arial", 8.0!, System.Drawing.FontStyle.Bold, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
		Me.lblSexta.ForeColor = System.Drawing.Color.Navy
		Me.lblSexta.Location = New System.Drawing.Point(311, 56)
		Me.lblSexta.Name = "lblSexta"
		Me.lblSexta.RightToLeft = System.Windows.Forms.RightToLeft.No
		Me.lblSexta.Size = New System.Drawing.Size(37, 14)
		Me.lblSexta.TabIndex = 132
		Me.lblSexta.Text = "Sexta"
		'
		'lblSabado
		'
		Me.lblSabado.AutoSize = True
		Me.lblSabado.BackColor = System.Drawing.Color.Transparent
		Me.lblSabado.Cursor = System.Windows.Forms.Cursors.Default
		Me.lblSabado.Font = New System.Drawing.Font("Arial", 8.0!, System.Drawing.FontStyle.Bold, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
		Me.lblSabado.ForeColor = System.Drawing.Color.Navy
		Me.lblSabado.Location = New System.Drawing.Point(371, 56)
		Me.lblSabado.Name = "lblSabado"
		Me.lblSabado.RightToLeft = System.Windows.Forms.RightToLeft.No
		Me.lblSabado.Size = New System.Drawing.Size(47, 14)
		Me.lblSabado.TabIndex = 133
		Me.lblSabado.Text = "Sábado"
		'
		'GridControl1
		'
		Me.GridControl1.Location = New System.Drawing.Point(21, 409)
		Me.GridControl1.MainView = Me.GridView1
		Me.GridControl1.Name = "GridControl1"
		Me.GridControl1.Size = New System.Drawing.Size(400, 279)
		Me.GridControl1.TabIndex = 134
		Me.GridControl1.ViewCollection.AddRange(New DevExpress.XtraGrid.Views.Base.BaseView() {Me.GridView1})
		Me.GridControl1.Visible = False
		'
		'GridView1
		'
		Me.GridView1.Columns.AddRange(New DevExpress.XtraGrid.Columns.GridColumn() {Me.GridColumn1, Me.GridColumn2})
		Me.GridView1.GridControl = Me.GridControl1
		Me.GridView1.Name = "GridView1"
		'
		'GridColumn1
		'
		Me.GridColumn1.Caption = "GridColumn1"
		Me.GridColumn1.DisplayFormat.FormatString = "d"
		Me.GridColumn1.DisplayFormat.FormatType = DevExpress.Utils.FormatType.DateTime
		Me.GridColumn1.FieldName = "Data Vencimento"
		Me.GridColumn1.Name = "GridColumn1"
		Me.GridColumn1.Visible = True
		Me.GridColumn1.VisibleIndex = 0
		'
		'GridColumn2
		'
		Me.GridColumn2.Caption = "GridColumn2"
		Me.GridColumn2.FieldName = "Valor"
		Me.GridColumn2.Name = "GridColumn2"
		Me.GridColumn2.Visible = True
		Me.GridColumn2.VisibleIndex = 1
		'
		'pnlRodaPe
		'
		Me.pnlRodaPe.BackgroundImage = CType(resources.GetObject("pnlRodaPe.BackgroundImage"), System.Drawing.Image)
		Me.pnlRodaPe.Controls.Add(Me.btnTotal)
		Me.pnlRodaPe.Controls.Add(Me.btnProximo)
		Me.pnlRodaPe.Controls.Add(Me.btnAnterior)
		Me.pnlRodaPe.Location = New System.Drawing.Point(11, 364)
		Me.pnlRodaPe.Name = "pnlRodaPe"
		Me.pnlRodaPe.Size = New System.Drawing.Size(423, 39)
		Me.pnlRodaPe.TabIndex = 136
		'
		'btnTotal
		'
		Me.btnTotal.Appearance.BackColor = System.Drawing.Color.FromArgb(CType(CType(203, Byte), Integer), CType(CType(225, Byte), Integer), CType(CType(252, Byte), Integer))
		Me.btnTotal.Appearance.BackColor2 = System.Drawing.Color.FromArgb(CType(CType(125, Byte), Integer), CType(CType(165, Byte), Integer), CType(CType(224, Byte), Integer))
		Me.btnTotal.Appearance.BorderColor = System.Drawing.Color.Transparent
		Me.btnTotal.Appearance.Font = New System.Drawing.Font("Arial", 9.0!, System.Drawing.FontStyle.Bold)
		Me.btnTotal.Appearance.ForeColor = System.Drawing.Color.Navy
		Me.btnTotal.Appearance.Options.UseBackColor = True
		Me.btnTotal.Appearance.Options.UseBorderColor = True
		Me.btnTotal.Appearance.Options.UseFont = True
		Me.btnTotal.Appearance.Options.UseForeColor = True
		Me.btnTotal.ButtonStyle = DevExpress.XtraEditors.Controls.BorderStyles.Office2003
		Me.btnTotal.Location = New System.Drawing.Point(169, 3)
		Me.btnTotal.Name = "btnTotal"
		Me.btnTotal.Padding = New System.Windows.Forms.Padding(0, 0, 8, 0)
		Me.btnTotal.Size = New System.Drawing.Size(84, 32)
		Me.btnTotal.TabIndex = 2
		'
		'btnProximo
		'
		Me.btnProximo.Appearance.BackColor = System.Drawing.Color.FromArgb(CType(CType(203, Byte), Integer), CType(CType(225, Byte), Integer), CType(CType(252, Byte), Integer))
		Me.btnProximo.Appearance.BackColor2 = System.Drawing.Color.FromArgb(CType(CType(125, Byte), Integer), CType(CType(165, Byte), Integer), CType(CType(224, Byte), Integer))
		Me.btnProximo.Appearance.BorderColor = System.Drawing.Color.Transparent
		Me.btnProximo.Appearance.Font = New System.Drawing.Font("Arial", 9.0!, System.Drawing.FontStyle.Bold)
		Me.btnProximo.Appearance.ForeColor = System.Drawing.Color.Navy
		Me.btnProximo.Appearance.Options.UseBackColor = True
		Me.btnProximo.Appearance.Options.UseBorderColor = True
		Me.btnProximo.Appearance.Options.UseFont = True
		Me.btnProximo.Appearance.Options.UseForeColor = True
		Me.btnProximo.ButtonStyle = DevExpress.XtraEditors.Controls.BorderStyles.Office2003
		Me.btnProximo.Image = CType(resources.GetObject("btnProximo.Image"), System.Drawing.Image)
		Me.btnProximo.Location = New System.Drawing.Point(329, 4)
		Me.btnProximo.Name = "btnProximo"
		Me.btnProximo.Padding = New System.Windows.Forms.Padding(0, 0, 8, 0)
		Me.btnProximo.Size = New System.Drawing.Size(88, 32)
		Me.btnProximo.TabIndex = 1
		Me.btnProximo.Text = "&Próximo"
		'
		'btnAnterior
		'
		Me.btnAnterior.Appearance.BackColor = System.Drawing.Color.FromArgb(CType(CType(203, Byte), Integer), CType(CType(225, Byte), Integer), CType(CType(252, Byte), Integer))
		Me.btnAnterior.Appearance.BackColor2 = System.Drawing.Color.FromArgb(CType(CType(125, Byte), Integer), CType(CType(165, Byte), Integer), CType(CType(224, Byte), Integer))
		Me.btnAnterior.Appearance.BorderColor = System.Drawing.Color.Transparent
		Me.btnAnterior.Appearance.Font = New System.Drawing.Font("Arial", 9.0!, System.Drawing.FontStyle.Bold)
		Me.btnAnterior.Appearance.ForeColor = System.Drawing.Color.Navy
		Me.btnAnterior.Appearance.Options.UseBackColor = True
		Me.btnAnterior.Appearance.Options.UseBorderColor = True
		Me.btnAnterior.Appearance.Options.UseFont = True
		Me.btnAnterior.Appearance.Options.UseForeColor = True
		Me.btnAnterior.ButtonStyle = DevExpress.XtraEditors.Controls.BorderStyles.Office2003
		Me.btnAnterior.Image = CType(resources.GetObject("btnAnterior.Image"), System.Drawing.Image)
		Me.btnAnterior.Location = New System.Drawing.Point(5, 4)
		Me.btnAnterior.Name = "btnAnterior"
		Me.btnAnterior.Padding = New System.Windows.Forms.Padding(0, 0, 8, 0)
		Me.btnAnterior.Size = New System.Drawing.Size(84, 32)
		Me.btnAnterior.TabIndex = 0
		Me.btnAnterior.Text = "&Anterior"
		'
		'pnlTopo
		'
		Me.pnlTopo.BackgroundImage = CType(resources.GetObject("pnlTopo.BackgroundImage"), System.Drawing.Image)
		Me.pnlTopo.Controls.Add(Me.Panel2)
		Me.pnlTopo.Controls.Add(Me.lblAno)
		Me.pnlTopo.Controls.Add(Me.lblMes)
		Me.pnlTopo.Location = New System.Drawing.Point(11, 12)
		Me.pnlTopo.Name = "pnlTopo"
		Me.pnlTopo.Size = New System.Drawing.Size(423, 39)
		Me.pnlTopo.TabIndex = 135
		'
		'Panel2
		'
		Me.Panel2.BackgroundImage = CType(resources.GetObject("Panel2.BackgroundImage"), System.Drawing.Image)
		Me.Panel2.Controls.Add(Me.Label1)
		Me.Panel2.Controls.Add(Me.Label2)
		Me.Panel2.Location = New System.Drawing.Point(8, 67)
		Me.Panel2.Name = "Panel2"
		Me.Panel2.Size = New System.Drawing.Size(423, 39)
		Me.Panel2.TabIndex = 8
		'
		'Label1
		'
		Me.Label1.AutoSize = True
		Me.Label1.BackColor = System.Drawing.Color.Transparent
		Me.Label1.Font = New System.Drawing.Font("Arial", 9.0!, System.Drawing.FontStyle.Bold)
		Me.Label1.ForeColor = System.Drawing.Color.Navy
		Me.Label1.Location = New System.Drawing.Point(351, 12)
		Me.Label1.Name = "Label1"
		Me.Label1.Size = New System.Drawing.Size(35, 15)
		Me.Label1.TabIndex = 1
		Me.Label1.Text = "2005"
		'
		'Label2
		'
		Me.Label2.AutoSize = True
		Me.Label2.BackColor = System.Drawing.Color.Transparent
		Me.Label2.Font = New System.Drawing.Font("Arial", 9.0!, System.Drawing.FontStyle.Bold)
		Me.Label2.ForeColor = System.Drawing.Color.Navy
		Me.Label2.Location = New System.Drawing.Point(62, 12)
		Me.Label2.Name = "Label2"
		Me.Label2.Size = New System.Drawing.Size(53, 15)
		Me.Label2.TabIndex = 0
		Me.Label2.Text = "Outubro"
		'
		'lblAno
		'
		Me.lblAno.AutoSize = True
		Me.lblAno.BackColor = System.Drawing.Color.Transparent
		Me.lblAno.Font = New System.Drawing.Font("Arial", 9.0!, System.Drawing.FontStyle.Bold)
		Me.lblAno.ForeColor = System.Drawing.Color.Navy
		Me.lblAno.Location = New System.Drawing.Point(365, 12)
		Me.lblAno.Name = "lblAno"
		Me.lblAno.Size = New System.Drawing.Size(35, 15)
		Me.lblAno.TabIndex = 1
		Me.lblAno.Text = "2005"
		'
		'lblMes
		'
		Me.lblMes.AutoSize = True
		Me.lblMes.BackColor = System.Drawing.Color.Transparent
		Me.lblMes.Font = New System.Drawing.Font("Arial", 9.0!, System.Drawing.FontStyle.Bold)
		Me.lblMes.ForeColor = System.Drawing.Color.Navy
		Me.lblMes.Location = New System.Drawing.Point(157, 12)
		Me.lblMes.Name = "lblMes"
		Me.lblMes.Size = New System.Drawing.Size(53, 15)
		Me.lblMes.TabIndex = 0
		Me.lblMes.Text = "Outubro"
		'
		'ControleCalendario
		'
		Me.BackColor = System.Drawing.Color.FromArgb(CType(CType(166, Byte), Integer), CType(CType(198, Byte), Integer), CType(CType(239, Byte), Integer))
		Me.Controls.Add(Me.pnlRodaPe)
		Me.Controls.Add(Me.pnlTopo)
		Me.Controls.Add(Me.GridControl1)
		Me.Controls.Add(Me.txtCorFundoOriginal)
		Me.Controls.Add(Me.txtAno)
		Me.Controls.Add(Me.txtMes)
		Me.Controls.Add(Me.txtPanelSelecionado)
		Me.Controls.Add(Me.txtData)
		Me.Controls.Add(Me.txtValor)
		Me.Controls.Add(Me._PainelDia_42)
		Me.Controls.Add(Me._PainelDia_41)
		Me.Controls.Add(Me._PainelDia_40)
		Me.Controls.Add(Me._PainelDia_39)
		Me.Controls.Add(Me._PainelDia_38)
		Me.Controls.Add(Me._PainelDia_37)
		Me.Controls.Add(Me._PainelDia_36)
		Me.Controls.Add(Me._PainelDia_35)
		Me.Controls.Add(Me._PainelDia_34)
		Me.Controls.Add(Me._PainelDia_33)
		Me.Controls.Add(Me._PainelDia_32)
		Me.Controls.Add(Me._PainelDia_31)
		Me.Controls.Add(Me._PainelDia_30)
		Me.Controls.Add(Me._PainelDia_29)
		Me.Controls.Add(Me._PainelDia_28)
		Me.Controls.Add(Me._PainelDia_27)
		Me.Controls.Add(Me._PainelDia_26)
		Me.Controls.Add(Me._PainelDia_25)
		Me.Controls.Add(Me._PainelDia_24)
		Me.Controls.Add(Me._PainelDia_23)
		Me.Controls.Add(Me._PainelDia_22)
		Me.Controls.Add(Me._PainelDia_21)
		Me.Controls.Add(Me._PainelDia_20)
		Me.Controls.Add(Me._PainelDia_19)
		Me.Controls.Add(Me._PainelDia_18)
		Me.Controls.Add(Me._PainelDia_17)
		Me.Controls.Add(Me._PainelDia_16)
		Me.Controls.Add(Me._PainelDia_15)
		Me.Controls.Add(Me._PainelDia_14)
		Me.Controls.Add(Me._PainelDia_13)
		Me.Controls.Add(Me._PainelDia_12)
		Me.Controls.Add(Me._PainelDia_11)
		Me.Controls.Add(Me._PainelDia_10)
		Me.Controls.Add(Me._PainelDia_9)
		Me.Controls.Add(Me._PainelDia_8)
		Me.Controls.Add(Me._PainelDia_7)
		Me.Controls.Add(Me._PainelDia_6)
		Me.Controls.Add(Me._PainelDia_5)
		Me.Controls.Add(Me._PainelDia_4)
		Me.Controls.Add(Me._PainelDia_3)
		Me.Controls.Add(Me._PainelDia_2)
		Me.Controls.Add(Me._PainelDia_1)
		Me.Controls.Add(Me.lblSabado)
		Me.Controls.Add(Me.lblSexta)
		Me.Controls.Add(Me.lblQuinta)
		Me.Controls.Add(Me.lblQuarta)
		Me.Controls.Add(Me.lblTerca)
		Me.Controls.Add(Me.lblSegunda)
		Me.Controls.Add(Me.lblDomingo)
		Me.Name = "ControleCalendario"
		Me.Size = New System.Drawing.Size(442, 415)
		CType(Me.PainelDia, System.ComponentModel.ISupportInitialize).EndInit()
		Me._PainelDia_42.ResumeLayout(False)
		Me._PainelDia_42.PerformLayout()
		Me._PainelDia_41.ResumeLayout(False)
		Me._PainelDia_41.PerformLayout()
		Me._PainelDia_40.ResumeLayout(False)
		Me._PainelDia_40.PerformLayout()
		Me._PainelDia_39.ResumeLayout(False)
		Me._PainelDia_39.PerformLayout()
		Me._PainelDia_38.ResumeLayout(False)
		Me._PainelDia_38.PerformLayout()
		Me._PainelDia_37.ResumeLayout(False)
		Me._PainelDia_37.PerformLayout()
		Me._PainelDia_36.ResumeLayout(False)
		Me._PainelDia_36.PerformLayout()
		Me._PainelDia_35.ResumeLayout(False)
		Me._PainelDia_35.PerformLayout()
		Me._PainelDia_34.ResumeLayout(False)
		Me._PainelDia_34.PerformLayout()
		Me._PainelDia_33.ResumeLayout(False)
		Me._PainelDia_33.PerformLayout()
		Me._PainelDia_32.ResumeLayout(False)
		Me._PainelDia_32.PerformLayout()
		Me._PainelDia_31.ResumeLayout(False)
		Me._PainelDia_31.PerformLayout()
		Me._PainelDia_30.ResumeLayout(False)
		Me._PainelDia_30.PerformLayout()
		Me._PainelDia_29.ResumeLayout(False)
		Me._PainelDia_29.PerformLayout()
		Me._PainelDia_28.ResumeLayout(False)
		Me._PainelDia_28.PerformLayout()
		Me._PainelDia_27.ResumeLayout(False)
		Me._PainelDia_27.PerformLayout()
		Me._PainelDia_26.ResumeLayout(False)
		Me._PainelDia_26.PerformLayout()
		Me._PainelDia_25.ResumeLayout(False)
		Me._PainelDia_25.PerformLayout()
		Me._PainelDia_24.ResumeLayout(False)
		Me._PainelDia_24.PerformLayout()
		Me._PainelDia_23.ResumeLayout(False)
		Me._PainelDia_23.PerformLayout()
		Me._PainelDia_22.ResumeLayout(False)
		Me._PainelDia_22.PerformLayout()
		Me._PainelDia_21.ResumeLayout(False)
		Me._PainelDia_21.PerformLayout()
		Me._PainelDia_20.ResumeLayout(False)
		Me._PainelDia_20.PerformLayout()
		Me._PainelDia_19.ResumeLayout(False)
		Me._PainelDia_19.PerformLayout()
		Me._PainelDia_18.ResumeLayout(False)
		Me._PainelDia_18.PerformLayout()
		Me._PainelDia_17.ResumeLayout(False)
		Me._PainelDia_17.PerformLayout()
		Me._PainelDia_16.ResumeLayout(False)
		Me._PainelDia_16.PerformLayout()
		Me._PainelDia_15.ResumeLayout(False)
		Me._PainelDia_15.PerformLayout()
		Me._PainelDia_14.ResumeLayout(False)
		Me._PainelDia_14.PerformLayout()
		Me._PainelDia_13.ResumeLayout(False)
		Me._PainelDia_13.PerformLayout()
		Me._PainelDia_12.ResumeLayout(False)
		Me._PainelDia_12.PerformLayout()
		Me._PainelDia_11.ResumeLayout(False)
		Me._PainelDia_11.PerformLayout()
		Me._PainelDia_10.ResumeLayout(False)
		Me._PainelDia_10.PerformLayout()
		Me._PainelDia_9.ResumeLayout(False)
		Me._PainelDia_9.PerformLayout()
		Me._PainelDia_8.ResumeLayout(False)
		Me._PainelDia_8.PerformLayout()
		Me._PainelDia_7.ResumeLayout(False)
		Me._PainelDia_7.PerformLayout()
		Me._PainelDia_6.ResumeLayout(False)
		Me._PainelDia_6.PerformLayout()
		Me._PainelDia_5.ResumeLayout(False)
		Me._PainelDia_5.PerformLayout()
		Me._PainelDia_4.ResumeLayout(False)
		Me._PainelDia_4.PerformLayout()
		Me._PainelDia_3.ResumeLayout(False)
		Me._PainelDia_3.PerformLayout()
		Me._PainelDia_2.ResumeLayout(False)
		Me._PainelDia_2.PerformLayout()
		Me._PainelDia_1.ResumeLayout(False)
		Me._PainelDia_1.PerformLayout()
		CType(Me.lblDia, System.ComponentModel.ISupportInitialize).EndInit()
		CType(Me.lblValor, System.ComponentModel.ISupportInitialize).EndInit()
		CType(Me.GridControl1, System.ComponentModel.ISupportInitialize).EndInit()
		CType(Me.GridView1, System.ComponentModel.ISupportInitialize).EndInit()
		Me.pnlRodaPe.ResumeLayout(False)
		Me.pnlTopo.ResumeLayout(False)
		Me.pnlTopo.PerformLayout()
		Me.Panel2.ResumeLayout(False)
		Me.Panel2.PerformLayout()
		Me.ResumeLayout(False)
		Me.PerformLayout()

	End Sub
End Class
