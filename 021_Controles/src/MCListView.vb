''' <summary>
''' ListView de detalhes com cabeçalho de fonte e cor próprias (HeaderFont, HeaderForeColor, sobre
''' um fundo na cor do texto da lista) e uma coluna, ColumnIndexFill, que ocupa a largura que as
''' outras deixam livre. Com OwnerDraw só o cabeçalho é desenhado aqui; os itens, como de costume.
''' </summary>
Public Class MCListView
    Inherits ListView

    Public Property HeaderFont As Font
    Public Property HeaderForeColor As Color = SystemColors.ControlText
    Public Property ColumnIndexFill As Integer = -1

    Protected Overrides Sub OnDrawColumnHeader(ByVal e As DrawListViewColumnHeaderEventArgs)
        Using Fundo As New SolidBrush(ForeColor)
            e.Graphics.FillRectangle(Fundo, e.Bounds)
        End Using
        ControlPaint.DrawBorder(e.Graphics, e.Bounds, BackColor, ButtonBorderStyle.Solid)
        TextRenderer.DrawText(e.Graphics, e.Header.Text, If(HeaderFont, Font), Rectangle.Inflate(e.Bounds, -3, 0), HeaderForeColor, TextFormatFlags.VerticalCenter Or TextFormatFlags.Left Or TextFormatFlags.EndEllipsis)
        MyBase.OnDrawColumnHeader(e)
    End Sub

    Protected Overrides Sub OnDrawItem(ByVal e As DrawListViewItemEventArgs)
        e.DrawDefault = True
        MyBase.OnDrawItem(e)
    End Sub

    Protected Overrides Sub OnDrawSubItem(ByVal e As DrawListViewSubItemEventArgs)
        e.DrawDefault = True
        MyBase.OnDrawSubItem(e)
    End Sub

    Protected Overrides Sub OnResize(ByVal e As EventArgs)
        MyBase.OnResize(e)
        AjustaColunaFill()
    End Sub

    Protected Overrides Sub OnColumnWidthChanged(ByVal e As ColumnWidthChangedEventArgs)
        MyBase.OnColumnWidthChanged(e)
        If e.ColumnIndex <> ColumnIndexFill Then AjustaColunaFill()
    End Sub

    Private Sub AjustaColunaFill()
        If ColumnIndexFill < 0 OrElse ColumnIndexFill >= Columns.Count Then Exit Sub
        Dim Livre As Integer = ClientSize.Width
        For Each Coluna As ColumnHeader In Columns
            If Coluna.Index <> ColumnIndexFill Then Livre -= Coluna.Width
        Next
        If Livre > 0 AndAlso Columns(ColumnIndexFill).Width <> Livre Then Columns(ColumnIndexFill).Width = Livre
    End Sub

End Class
