Imports Xunit

' Windows Forms of one process are driven from one thread at a time.
<Assembly: CollectionBehavior(DisableTestParallelization:=True)>

Public Class ControleTecladoTests

    ''' <summary>A touch on a keypad button: it takes the focus (Enter), then is clicked.</summary>
    Private Shared Sub Toca(ByVal teclado As Control, ByVal ParamArray botoes() As String)
        For Each nome As String In botoes
            Dim b As Button = CType(teclado.Controls.Find(nome, True)(0), Button)
            b.Focus()
            Application.DoEvents()
            b.PerformClick()
            Application.DoEvents()
        Next
    End Sub

    <Fact>
    Public Sub TeclasTocadasEnchemODisplayEEnterDaOValor()
        Using f As New Form, k As New TecladoTouch.ControleTeclado
            f.Controls.Add(k)
            f.Show()
            k.Configura_Teclado("Valor")
            Toca(k, "btn1", "btn2", "btnponto", "btn5")
            Assert.Equal("12,5", k.ValorPadrao)
            Toca(k, "btnponto")
            Assert.Equal("12,5", k.ValorPadrao)
            Toca(k, "btnenter")
            Assert.Equal("12,5", k.ExibeValor)
            Assert.Equal("", k.ValorPadrao)
        End Using
    End Sub

    ''' <summary>
    ''' Login is two steps: the operator code, then the password (masked); an empty Limpa on the
    ''' password goes back to the code. LoginClick comes with both values in place.
    ''' </summary>
    <Fact>
    Public Sub LoginPedeCodigoDepoisSenha()
        Using f As New Form, k As New TecladoTouch.ControleTeclado
            f.Controls.Add(k)
            f.Show()
            Dim login As String = Nothing
            AddHandler k.LoginClick, Sub(s, e) login = k.ExibeValor & "/" & k.ExibeValor2
            k.Configura_Teclado("Senha")
            Toca(k, "btn1", "btn2", "btnenter", "btnlimpa")
            Assert.Equal("", k.ExibeValor)
            Toca(k, "btn1", "btn2", "btnenter")
            Dim display As TextBox = CType(k.Controls.Find("txtDisplay", True)(0), TextBox)
            Assert.Equal("*"c, display.PasswordChar)
            Toca(k, "btn3", "btn4", "btnenter")
            Assert.Equal("12/34", login)
        End Using
    End Sub

    ''' <summary>Back from the password, the operator code again takes its ten characters.</summary>
    <Fact>
    Public Sub CodigoDoOperadorTemDezDigitosAoVoltarDaSenha()
        Using f As New Form, k As New TecladoTouch.ControleTeclado
            f.Controls.Add(k)
            f.Show()
            k.Configura_Teclado("Senha")
            Toca(k, "btn1", "btnenter", "btnlimpa")
            Toca(k, "btn1", "btn2", "btn3", "btn4", "btn5", "btn6", "btn7", "btn8", "btn9", "btn0")
            Assert.Equal("1234567890", k.ValorPadrao)
        End Using
    End Sub

    ''' <summary>A code the host clears takes new digits from the keypad.</summary>
    <Fact>
    Public Sub CodigoLimpoPeloHostAceitaNovosDigitos()
        Using f As New Form, t As New TecladoTouch.TecladoCodigo
            f.Controls.Add(t)
            f.Show()
            Toca(t, "btn1", "btn2", "btn3", "btn4", "btn5", "btn6", "btn7", "btn8", "btn9", "btn0")
            Assert.Equal("1234567890", t.getCodigo())
            t.setCodigo("")
            Toca(t, "btn4", "btn2")
            Assert.Equal("42", t.getCodigo())
        End Using
    End Sub

End Class
