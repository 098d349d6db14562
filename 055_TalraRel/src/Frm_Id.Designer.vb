Partial Public Class Frm_Id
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

    Friend WithEvents btnLoadFile As System.Windows.Forms.Button
    Friend WithEvents btnDBClear As System.Windows.Forms.Button
    Friend WithEvents btnSaveFile As System.Windows.Forms.Button
    Friend WithEvents btnDBRemove As System.Windows.Forms.Button
    Friend WithEvents btnExit As System.Windows.Forms.Button
    Friend WithEvents groupBox2 As System.Windows.Forms.GroupBox
    Friend WithEvents progressIdentify As System.Windows.Forms.ProgressBar
    Friend WithEvents btnIdentify As System.Windows.Forms.Button
    Friend WithEvents columnSampleNo As System.Windows.Forms.ColumnHeader
    Friend WithEvents columnFpID As System.Windows.Forms.ColumnHeader
    Friend WithEvents listResult As System.Windows.Forms.ListView
    Friend WithEvents columnHeader1 As System.Windows.Forms.ColumnHeader
    Friend WithEvents columnHeader2 As System.Windows.Forms.ColumnHeader
    Friend WithEvents columnHeader3 As System.Windows.Forms.ColumnHeader
    Friend WithEvents groupBox1 As System.Windows.Forms.GroupBox
    Friend WithEvents label1 As System.Windows.Forms.Label
    Friend WithEvents btnRegist As System.Windows.Forms.Button
    Friend WithEvents textUserID As System.Windows.Forms.TextBox
    Friend WithEvents listSearchDB As System.Windows.Forms.ListView
    Friend WithEvents columnUserID As System.Windows.Forms.ColumnHeader
    Friend WithEvents Button1 As System.Windows.Forms.Button
    Friend WithEvents Timer1 As System.Windows.Forms.Timer
    Friend WithEvents Button2 As System.Windows.Forms.Button
    Friend WithEvents txtDigital As System.Windows.Forms.TextBox

    'Required by the Windows Form Designer
    Private components As System.ComponentModel.IContainer

    'NOTE: The following procedure is required by the Windows Form Designer
    'It can be modified using the Windows Form Designer.  
    'Do not modify it using the code editor.
    <System.Diagnostics.DebuggerStepThrough()> Private Sub InitializeComponent()
        Me.components = New System.ComponentModel.Container
        Me.btnLoadFile = New System.Windows.Forms.Button
        Me.btnDBClear = New System.Windows.Forms.Button
        Me.btnSaveFile = New System.Windows.Forms.Button
        Me.btnDBRemove = New System.Windows.Forms.Button
        Me.btnExit = New System.Windows.Forms.Button
        Me.groupBox2 = New System.Windows.Forms.GroupBox
        Me.progressIdentify = New System.Windows.Forms.ProgressBar
        Me.btnIdentify = New System.Windows.Forms.Button
        Me.columnSampleNo = New System.Windows.Forms.ColumnHeader
        Me.columnFpID = New System.Windows.Forms.ColumnHeader
        Me.listResult = New System.Windows.Forms.ListView
        Me.columnHeader1 = New System.Windows.Forms.ColumnHeader
        Me.columnHeader2 = New System.Windows.Forms.ColumnHeader
        Me.columnHeader3 = New System.Windows.Forms.ColumnHeader
        Me.groupBox1 = New System.Windows.Forms.GroupBox
        Me.label1 = New System.Windows.Forms.Label
        Me.btnRegist = New System.Windows.Forms.Button
        Me.textUserID = New System.Windows.Forms.TextBox
        Me.listSearchDB = New System.Windows.Forms.ListView
        Me.columnUserID = New System.Windows.Forms.ColumnHeader
        Me.Button1 = New System.Windows.Forms.Button
        Me.Timer1 = New System.Windows.Forms.Timer(Me.components)
        Me.Button2 = New System.Windows.Forms.Button
        Me.txtDigital = New System.Windows.Forms.TextBox
        Me.groupBox2.SuspendLayout()
        Me.groupBox1.SuspendLayout()
        Me.SuspendLayout()
        '
        'btnLoadFile
        '
        Me.btnLoadFile.Location = New System.Drawing.Point(160, 352)
        Me.btnLoadFile.Name = "btnLoadFile"
        Me.btnLoadFile.Size = New System.Drawing.Size(144, 24)
        Me.btnLoadFile.TabIndex = 13
        Me.btnLoadFile.Text = "Load DB from File"
        '
        'btnDBClear
        '
        Me.btnDBClear.Location = New System.Drawing.Point(8, 352)
        Me.btnDBClear.Name = "btnDBClear"
        Me.btnDBClear.Size = New System.Drawing.Size(144, 24)
        Me.btnDBClear.TabIndex = 12
        Me.btnDBClear.Text = "Clear DB"
        '
        'btnSaveFile
        '
        Me.btnSaveFile.Location = New System.Drawing.Point(160, 320)
        Me.btnSaveFile.Name = "btnSaveFile"
        Me.btnSaveFile.Size = New System.Drawing.Size(144, 24)
        Me.btnSaveFile.TabIndex = 10
        Me.btnSaveFile.Text = "Save DB to File"
        '
        'btnDBRemove
        '
        Me.btnDBRemove.Location = New System.Drawing.Point(8, 320)
        Me.btnDBRemove.Name = "btnDBRemove"
        Me.btnDBRemove.Size = New System.Drawing.Size(144, 24)
        Me.btnDBRemove.TabIndex = 9
        Me.btnDBRemove.Text = "Remove Data"
        '
        'btnExit
        '
        Me.btnExit.Location = New System.Drawing.Point(480, 352)
        Me.btnExit.Name = "btnExit"
        Me.btnExit.Size = New System.Drawing.Size(128, 24)
        Me.btnExit.TabIndex = 15
        Me.btnExit.Text = "&Exit"
        '
        'groupBox2
        '
        Me.groupBox2.Controls.Add(Me.progressIdentify)
        Me.groupBox2.Controls.Add(Me.btnIdentify)
        Me.groupBox2.Location = New System.Drawing.Point(312, 8)
        Me.groupBox2.Name = "groupBox2"
        Me.groupBox2.Size = New System.Drawing.Size(296, 64)
        Me.groupBox2.TabIndex = 11
        Me.groupBox2.TabStop = False
        Me.groupBox2.Text = "Search"
        '
        'progressIdentify
        '
        Me.progressIdentify.Location = New System.Drawing.Point(8, 48)
        Me.progressIdentify.Name = "progressIdentify"
        Me.progressIdentify.Size = New System.Drawing.Size(280, 8)
        Me.progressIdentify.TabIndex = 2
        '
        'btnIdentify
        '
        Me.btnIdentify.Location = New System.Drawing.Point(88, 16)
        Me.btnIdentify.Name = "btnIdentify"
        Me.btnIdentify.Size = New System.Drawing.Size(120, 24)
        Me.btnIdentify.TabIndex = 1
        Me.btnIdentify.Text = "Identify User"
        '
        'columnSampleNo
        '
        Me.columnSampleNo.Text = "Sample No."
        Me.columnSampleNo.Width = 93
        '
        'columnFpID
        '
        Me.columnFpID.Text = "Fp ID"
        Me.columnFpID.Width = 101
        '
        'listResult
        '
        Me.listResult.Columns.AddRange(New System.Windows.Forms.ColumnHeader() {Me.columnHeader1, Me.columnHeader2, Me.columnHeader3})
        Me.listResult.FullRowSelect = True
        Me.listResult.GridLines = True
        Me.listResult.Location = New System.Drawing.Point(312, 80)
        Me.listResult.Name = "listResult"
        Me.listResult.Size = New System.Drawing.Size(296, 232)
        Me.listResult.TabIndex = 14
        Me.listResult.View = System.Windows.Forms.View.Details
        '
        'columnHeader1
        '
        Me.columnHeader1.Text = "User ID"
        Me.columnHeader1.Width = 93
        '
        'columnHeader2
        '
        Me.columnHeader2.Text = "Fp ID"
        Me.columnHeader2.Width = 101
        '
        'columnHeader3
        '
        Me.columnHeader3.Text = "Sample No."
        Me.columnHeader3.Width = 95
        '
        'groupBox1
        '
        Me.groupBox1.Controls.Add(Me.label1)
        Me.groupBox1.Controls.Add(Me.btnRegist)
        Me.groupBox1.Controls.Add(Me.textUserID)
        Me.groupBox1.Location = New System.Drawing.Point(8, 8)
        Me.groupBox1.Name = "groupBox1"
        Me.groupBox1.Size = New System.Drawing.Size(296, 64)
        Me.groupBox1.TabIndex = 8
        Me.groupBox1.TabStop = False
        Me.groupBox1.Text = "Registration"
        '
        'label1
        '
        Me.label1.Location = New System.Drawing.Point(8, 24)
        Me.label1.Name = "label1"
        Me.label1.Size = New System.Drawing.Size(48, 24)
        Me.label1.TabIndex = 2
        Me.label1.Text = "UserID:"
        Me.label1.TextAlign = System.Drawing.ContentAlignment.MiddleLeft
        '
        'btnRegist
        '
        Me.btnRegist.Location = New System.Drawing.Point(168, 24)
        Me.btnRegist.Name = "btnRegist"
        Me.btnRegist.Size = New System.Drawing.Size(112, 24)
        Me.btnRegist.TabIndex = 1
        Me.btnRegist.Text = "Regist FP to DB"
        '
        'textUserID
        '
        Me.textUserID.Location = New System.Drawing.Point(64, 24)
        Me.textUserID.Name = "textUserID"
        Me.textUserID.Size = New System.Drawing.Size(88, 20)
        Me.textUserID.TabIndex = 0
        Me.textUserID.Text = ""
        '
        'listSearchDB
        '
        Me.listSearchDB.Columns.AddRange(New System.Windows.Forms.ColumnHeader() {Me.columnUserID, Me.columnFpID, Me.columnSampleNo})
        Me.listSearchDB.FullRowSelect = True
        Me.listSearchDB.GridLines = True
        Me.listSearchDB.Location = New System.Drawing.Point(8, 80)
        Me.listSearchDB.Name = "listSearchDB"
        Me.listSearchDB.Size = New System.Drawing.Size(296, 232)
        Me.listSearchDB.TabIndex = 7
        Me.listSearchDB.View = System.Windows.Forms.View.Details
        '
        'columnUserID
        '
        Me.columnUserID.Text = "User ID"
        Me.columnUserID.Width = 93
        '
        'Button1
        '
        Me.Button1.Location = New System.Drawing.Point(312, 352)
        Me.Button1.Name = "Button1"
        Me.Button1.Size = New System.Drawing.Size(128, 24)
        Me.Button1.TabIndex = 16
        Me.Button1.Text = "&Exit"
        '
        'Timer1
        '
        Me.Timer1.Interval = 1000
        '
        'Button2
        '
        Me.Button2.Location = New System.Drawing.Point(312, 320)
        Me.Button2.Name = "Button2"
        Me.Button2.TabIndex = 17
        Me.Button2.Text = "Button2"
        '
        'txtDigital
        '
        Me.txtDigital.Location = New System.Drawing.Point(312, 80)
        Me.txtDigital.Multiline = True
        Me.txtDigital.Name = "txtDigital"
        Me.txtDigital.Size = New System.Drawing.Size(288, 216)
        Me.txtDigital.TabIndex = 18
        Me.txtDigital.Text = ""
        '
        'Frm_Id
        '
        Me.AutoScaleBaseSize = New System.Drawing.Size(5, 13)
        Me.ClientSize = New System.Drawing.Size(616, 381)
        Me.Controls.Add(Me.txtDigital)
        Me.Controls.Add(Me.Button2)
        Me.Controls.Add(Me.Button1)
        Me.Controls.Add(Me.btnLoadFile)
        Me.Controls.Add(Me.btnDBClear)
        Me.Controls.Add(Me.btnSaveFile)
        Me.Controls.Add(Me.btnDBRemove)
        Me.Controls.Add(Me.btnExit)
        Me.Controls.Add(Me.groupBox2)
        Me.Controls.Add(Me.listResult)
        Me.Controls.Add(Me.groupBox1)
        Me.Controls.Add(Me.listSearchDB)
        Me.Name = "Frm_Id"
        Me.Opacity = 0
        Me.Text = "Frm_Id"
        Me.groupBox2.ResumeLayout(False)
        Me.groupBox1.ResumeLayout(False)
        Me.ResumeLayout(False)

    End Sub

End Class
