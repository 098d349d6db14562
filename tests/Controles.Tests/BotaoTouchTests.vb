Imports Xunit

Public Class BotaoTouchTests

    ''' <summary>
    ''' The touch till handles both Click and OnCliqueDoMouse with the same sale, so a mouse click
    ''' raises only OnCliqueDoMouse; a press released outside the button is no click.
    ''' </summary>
    <Fact>
    Public Sub CliqueDoMouseLevantaSoOnCliqueDoMouse()
        Using f As New Form, b As New Controles.BotaoTouch With {.Size = New Size(80, 60), .TextoBotao = "Pizza"}
            f.Controls.Add(b)
            f.Show()
            Dim cliques, clicks As Integer
            AddHandler b.OnCliqueDoMouse, Sub(s, e) cliques += 1
            AddHandler b.Click, Sub(s, e) clicks += 1
            Mouse(b, &H201, 10, 10)
            Mouse(b, &H202, 10, 10)
            Mouse(b, &H201, 10, 10)
            Mouse(b, &H202, 200, 10)
            Assert.Equal(1, cliques)
            Assert.Equal(0, clicks)
            Assert.Equal("Pizza", b.Text)
        End Using
    End Sub

    Private Shared Sub Mouse(ByVal c As Control, ByVal msg As Integer, ByVal x As Integer, ByVal y As Integer)
        Dim wndProc = GetType(Control).GetMethod("WndProc", Reflection.BindingFlags.NonPublic Or Reflection.BindingFlags.Instance)
        wndProc.Invoke(c, New Object() {Message.Create(c.Handle, msg, New IntPtr(If(msg = &H201, 1, 0)), New IntPtr(y << 16 Or x))})
    End Sub

End Class
