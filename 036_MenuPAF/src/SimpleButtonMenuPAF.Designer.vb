Partial Class SimpleButtonMenuPAF
    Inherits DevExpress.XtraEditors.SimpleButton

    Private components As System.ComponentModel.IContainer

    Friend WithEvents BrMPopUp As DevExpress.XtraBars.BarManager 'Trecho adicionado
    Friend WithEvents barDockControlTop As DevExpress.XtraBars.BarDockControl 'Trecho adicionado
    Friend WithEvents barDockControlBottom As DevExpress.XtraBars.BarDockControl 'Trecho adicionado
    Friend WithEvents barDockControlLeft As DevExpress.XtraBars.BarDockControl 'Trecho adicionado
    Friend WithEvents barDockControlRight As DevExpress.XtraBars.BarDockControl 'Trecho adicionado
    Friend WithEvents PopUpTela As DevExpress.XtraBars.PopupMenu 'Trecho adicionado

    Private Sub InitializeComponent()
        Me.Controls.Add(objTaldaVia)
        objTaldaVia.Name = "ListaMenuFiscal"
        objTaldaVia.Size = New System.Drawing.Size(0, 0)
        Me.components = New System.ComponentModel.Container
        Me.PopUpTela = New DevExpress.XtraBars.PopupMenu(Me.components)
        Me.BrMPopUp = New DevExpress.XtraBars.BarManager(Me.components)
        Me.barDockControlTop = New DevExpress.XtraBars.BarDockControl
        Me.barDockControlBottom = New DevExpress.XtraBars.BarDockControl
        Me.barDockControlLeft = New DevExpress.XtraBars.BarDockControl
        Me.barDockControlRight = New DevExpress.XtraBars.BarDockControl
        CType(Me.PopUpTela, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.BrMPopUp, System.ComponentModel.ISupportInitialize).BeginInit()
        Me.SuspendLayout()
        '
        'PopUpTela
        '
        Me.PopUpTela.Manager = Me.BrMPopUp
        Me.PopUpTela.Name = "PopUpTela"
        '
        'BrMPopUp
        '
        Me.BrMPopUp.DockControls.Add(Me.barDockControlTop)
        Me.BrMPopUp.DockControls.Add(Me.barDockControlBottom)
        Me.BrMPopUp.DockControls.Add(Me.barDockControlLeft)
        Me.BrMPopUp.DockControls.Add(Me.barDockControlRight)
        Me.BrMPopUp.Form = Me
        Me.BrMPopUp.MaxItemId = 1
        '
        'barDockControlTop
        '
        Me.barDockControlTop.CausesValidation = False
        Me.barDockControlTop.Dock = System.Windows.Forms.DockStyle.Top
        Me.barDockControlTop.Location = New System.Drawing.Point(0, 0)
        Me.barDockControlTop.Size = New System.Drawing.Size(75, 0)
        '
        'barDockControlBottom
        '
        Me.barDockControlBottom.CausesValidation = False
        Me.barDockControlBottom.Dock = System.Windows.Forms.DockStyle.Bottom
        Me.barDockControlBottom.Location = New System.Drawing.Point(0, 23)
        Me.barDockControlBottom.Size = New System.Drawing.Size(75, 0)
        '
        'barDockControlLeft
        '
        Me.barDockControlLeft.CausesValidation = False
        Me.barDockControlLeft.Dock = System.Windows.Forms.DockStyle.Left
        Me.barDockControlLeft.Location = New System.Drawing.Point(0, 0)
        Me.barDockControlLeft.Size = New System.Drawing.Size(0, 23)
        '
        'barDockControlRight
        '
        Me.barDockControlRight.CausesValidation = False
        Me.barDockControlRight.Dock = System.Windows.Forms.DockStyle.Right
        Me.barDockControlRight.Location = New System.Drawing.Point(75, 0)
        Me.barDockControlRight.Size = New System.Drawing.Size(0, 23)
        '
        'SimpleButtonMenuPAF
        '
        Me.Controls.Add(Me.barDockControlLeft)
        Me.Controls.Add(Me.barDockControlRight)
        Me.Controls.Add(Me.barDockControlBottom)
        Me.Controls.Add(Me.barDockControlTop)
        CType(Me.PopUpTela, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.BrMPopUp, System.ComponentModel.ISupportInitialize).EndInit()
        Me.ResumeLayout(False)

    End Sub

End Class
