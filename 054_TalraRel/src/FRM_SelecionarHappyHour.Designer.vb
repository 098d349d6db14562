Partial Class FRM_SelecionarHappyHour
    Inherits DevExpress.XtraEditors.XtraForm

    'Descartar substituições de formulário para limpar a lista de componentes.
    <System.Diagnostics.DebuggerNonUserCode()> _
    Protected Overrides Sub Dispose(ByVal disposing As Boolean)
        If disposing AndAlso components IsNot Nothing Then
            components.Dispose()
        End If
        MyBase.Dispose(disposing)
    End Sub

    'Exigido pelo Windows Form Designer
    Private components As System.ComponentModel.IContainer

    <System.Diagnostics.DebuggerStepThrough()> _
    Private Sub InitializeComponent()
        Me.gcItens = New DevExpress.XtraGrid.GridControl()
        Me.gvItens = New DevExpress.XtraGrid.Views.Grid.GridView()
        Me.ColunaNomeProduto = New DevExpress.XtraGrid.Columns.GridColumn()
        Me.ColunaQtdDisponivel = New DevExpress.XtraGrid.Columns.GridColumn()
        Me.ColunaQtdEntregar = New DevExpress.XtraGrid.Columns.GridColumn()
        Me.ColunaMais = New DevExpress.XtraGrid.Columns.GridColumn()
        Me.ColunaMenos = New DevExpress.XtraGrid.Columns.GridColumn()
        Me.btnOK = New DevExpress.XtraEditors.SimpleButton()
        Me.btnCancelar = New DevExpress.XtraEditors.SimpleButton()
        Me.SuspendLayout()
        '
        'gcItens
        '
        Me.gcItens.Location = New System.Drawing.Point(8, 8)
        Me.gcItens.MainView = Me.gvItens
        Me.gcItens.Name = "gcItens"
        Me.gcItens.Size = New System.Drawing.Size(584, 320)
        Me.gcItens.TabIndex = 0
        Me.gcItens.ViewCollection.AddRange(New DevExpress.XtraGrid.Views.Base.BaseView() {Me.gvItens})
        '
        'gvItens
        '
        Me.gvItens.Columns.AddRange(New DevExpress.XtraGrid.Columns.GridColumn() {Me.ColunaNomeProduto, Me.ColunaQtdDisponivel, Me.ColunaQtdEntregar, Me.ColunaMais, Me.ColunaMenos})
        Me.gvItens.GridControl = Me.gcItens
        Me.gvItens.Name = "gvItens"
        Me.gvItens.OptionsBehavior.Editable = False
        Me.gvItens.OptionsView.ShowGroupPanel = False
        '
        'Colunas
        '
        Me.ColunaNomeProduto.Caption = "Produto"
        Me.ColunaNomeProduto.FieldName = "NomeProduto"
        Me.ColunaNomeProduto.Visible = True
        Me.ColunaNomeProduto.VisibleIndex = 0
        Me.ColunaNomeProduto.Width = 300
        Me.ColunaQtdDisponivel.Caption = "Disponível"
        Me.ColunaQtdDisponivel.FieldName = "QtdDisponivel"
        Me.ColunaQtdDisponivel.Visible = True
        Me.ColunaQtdDisponivel.VisibleIndex = 1
        Me.ColunaQtdEntregar.Caption = "Entregar"
        Me.ColunaQtdEntregar.FieldName = "QtdEntregar"
        Me.ColunaQtdEntregar.Visible = True
        Me.ColunaQtdEntregar.VisibleIndex = 2
        Me.ColunaMais.Caption = "+"
        Me.ColunaMais.FieldName = "Mais"
        Me.ColunaMais.Visible = True
        Me.ColunaMais.VisibleIndex = 3
        Me.ColunaMenos.Caption = "-"
        Me.ColunaMenos.FieldName = "Menos"
        Me.ColunaMenos.Visible = True
        Me.ColunaMenos.VisibleIndex = 4
        '
        'btnOK
        '
        Me.btnOK.Location = New System.Drawing.Point(376, 336)
        Me.btnOK.Name = "btnOK"
        Me.btnOK.Size = New System.Drawing.Size(104, 40)
        Me.btnOK.TabIndex = 1
        Me.btnOK.Text = "OK"
        '
        'btnCancelar
        '
        Me.btnCancelar.Location = New System.Drawing.Point(488, 336)
        Me.btnCancelar.Name = "btnCancelar"
        Me.btnCancelar.Size = New System.Drawing.Size(104, 40)
        Me.btnCancelar.TabIndex = 2
        Me.btnCancelar.Text = "Cancelar"
        '
        'FRM_SelecionarHappyHour
        '
        Me.ClientSize = New System.Drawing.Size(600, 384)
        Me.Controls.Add(Me.gcItens)
        Me.Controls.Add(Me.btnOK)
        Me.Controls.Add(Me.btnCancelar)
        Me.FormBorderStyle = System.Windows.Forms.FormBorderStyle.FixedDialog
        Me.KeyPreview = True
        Me.Name = "FRM_SelecionarHappyHour"
        Me.StartPosition = System.Windows.Forms.FormStartPosition.CenterScreen
        Me.Text = "Happy Hour"
        Me.ResumeLayout(False)

    End Sub

    Friend WithEvents gcItens As DevExpress.XtraGrid.GridControl
    Friend WithEvents gvItens As DevExpress.XtraGrid.Views.Grid.GridView
    Friend WithEvents ColunaNomeProduto As DevExpress.XtraGrid.Columns.GridColumn
    Friend WithEvents ColunaQtdDisponivel As DevExpress.XtraGrid.Columns.GridColumn
    Friend WithEvents ColunaQtdEntregar As DevExpress.XtraGrid.Columns.GridColumn
    Friend WithEvents ColunaMais As DevExpress.XtraGrid.Columns.GridColumn
    Friend WithEvents ColunaMenos As DevExpress.XtraGrid.Columns.GridColumn
    Friend WithEvents btnOK As DevExpress.XtraEditors.SimpleButton
    Friend WithEvents btnCancelar As DevExpress.XtraEditors.SimpleButton
End Class
