Imports System.Reflection
Imports Xunit

' Windows Forms of one process are driven from one thread at a time.
<Assembly: CollectionBehavior(DisableTestParallelization:=True)>

Public Class TextoNumericoTests

    ''' <summary>Types each character as the window gets it from the keyboard (WM_CHAR).</summary>
    Friend Shared Sub Digita(ByVal c As Control, ByVal teclas As String)
        Dim wndProc As MethodInfo = GetType(Control).GetMethod("WndProc", BindingFlags.NonPublic Or BindingFlags.Instance)
        For Each ch As Char In teclas
            wndProc.Invoke(c, New Object() {Message.Create(c.Handle, &H102, New IntPtr(AscW(ch)), IntPtr.Zero)})
        Next
    End Sub

    Private Shared Function Digitado(ByVal formatacao As Controles.TextoNumerico.TipoFormatacao, ByVal teclas As String) As String
        Using f As New Form, t As New Controles.TextoNumerico With {.Formatacao = formatacao}
            f.Controls.Add(t)
            f.Show()
            Digita(t, teclas)
            Return t.Text
        End Using
    End Function

    <Fact>
    Public Sub CpfEMoedaFormatadosNaDigitacaoECpfInvalidoRecusado()
        Assert.Equal("123.456.789-09", Digitado(Controles.TextoNumerico.TipoFormatacao.CPF, "12345678909"))
        Assert.Equal("1234,56", Digitado(Controles.TextoNumerico.TipoFormatacao.Moeda, "1234.5a6"))
        Using t As New Controles.TextoNumerico With {.Formatacao = Controles.TextoNumerico.TipoFormatacao.CPF, .Text = "123.456.789-00"}
            Assert.False(t.ValidaDados(False))
            Assert.Equal("123.456.789-00", t.Text)
            Assert.False(t.ValidaCPF("111.111.111-11"))
            t.Text = "123.456.789-09"
            Assert.True(t.ValidaDados(False))
        End Using
    End Sub

    ' A Data box without AutoCompletar holding more than ten characters that are no date (a
    ' digit typed twice) is refused, not thrown from
    <Fact>
    Public Sub DataLongaInvalidaRecusada()
        Using t As New Controles.TextoNumerico With {.Formatacao = Controles.TextoNumerico.TipoFormatacao.Data, .AutoCompletar = Controles.TextoNumerico.SimNao.Não, .Text = "31/12/20266"}
            Assert.False(t.ValidaDados(False))
        End Using
    End Sub

    ''' <summary>Names the forms' designer code sets act as the members they name.</summary>
    <Fact>
    Public Sub NomesDoDesignerValemOQueDizem()
        Using f As New Form, outro As New TextBox
            Dim padrao As New Controles.TextoNumerico With {.FormatacaoTexto = Controles.TextoNumerico.TipoFonteEscolhida.Padrao, .CorDeFundo = Controles.TextoNumerico.TipoCorDeFundo.Branco}
            Dim normal As New Controles.TextoNumerico With {.FormatacaoTexto = Controles.TextoNumerico.TipoFonteEscolhida.Normal, .CorDeFundo = Controles.TextoNumerico.TipoCorDeFundo.Padrao, .BackColor = Color.Pink}
            f.Controls.AddRange(New Control() {padrao, normal, outro})
            f.Show()
            For Each t As Controles.TextoNumerico In New Controles.TextoNumerico() {padrao, normal}
                t.Focus()
                Digita(t, "Caixa")
                outro.Focus()
            Next
            Assert.Equal("CAIXA", padrao.Text)
            Assert.Equal(Color.White, padrao.BackColor)
            Assert.Equal(Color.Navy, padrao.ForeColor)
            Assert.Equal("Caixa", normal.Text)
            Assert.Equal(Color.Pink, normal.BackColor)
        End Using
    End Sub

End Class
