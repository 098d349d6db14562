Imports System.Reflection
Imports System.Windows.Forms
Imports Xunit

Public Class LicencaMensagemTests

    ' The loyalty licence check (AtribuiLicenca) refuses a record whose disk key is not
    ' this machine's, and builds no loyalty database connection. The connection it builds from the
    ' record or [Configurações Fidelidade] lies past the check, which no test passes (no licence is
    ' made here).
    <Fact>
    Public Sub LicencaDeOutraMaquinaRecusadaSemConexao()
        Ambiente.Prepara()
        Dim modulo = GetType(Fidelidade.LoyaltyDatabase).Assembly.GetType("Fidelidade.Module1")
        Dim bd = CType(modulo.GetField("UsarFLD").GetValue(Nothing), Fidelidade.LoyaltyDatabase)
        bd.ConexaoBD = Nothing
        Dim registro = New String(" "c, 1130) & "OUTRAMAQUINA".PadRight(100) & New String(" "c, 1000)
        Assert.False(CBool(modulo.GetMethod("AtribuiLicenca").Invoke(Nothing, {registro})))
        Assert.True(String.IsNullOrEmpty(bd.ConexaoBD))
    End Sub

    ' The loyalty's own message box, as the payment screen shows its results: the text and
    ' title, the OK button only for an information, and the answer of the button clicked
    <Fact>
    Public Sub MensagemMostraOkERetornaResposta()
        Ambiente.Prepara()
        Dim visto As String = Nothing
        Dim relogio As New Timer With {.Interval = 200}
        AddHandler relogio.Tick, Sub()
                                     Dim caixa = Application.OpenForms.OfType(Of Fidelidade.FRM_Msgbox)().FirstOrDefault()
                                     ' once painted: the first paint sets up its buttons
                                     If caixa Is Nothing OrElse caixa.PaintLOAD Then Return
                                     relogio.Stop()
                                     ' its designer's controls (Friend)
                                     Dim controle = Function(nome As String) CType(caixa.GetType().GetProperty(nome, BindingFlags.Instance Or BindingFlags.NonPublic).GetValue(caixa), Control)
                                     visto = caixa.Text & "|" & controle("lblMsgBox").Text & "|" &
                                             String.Join(",", {"btOk1", "btSim2", "btNao2", "btSim3", "btNao3", "btCancela3"}.Where(Function(b) controle(b).Visible))
                                     CType(controle("btOk1"), Button).PerformClick()
                                 End Sub
        relogio.Start()
        Dim resposta As MsgBoxResult
        Try
            resposta = New Fidelidade.FRM_Fidelidade().Msgbox1("Nenhum desconto foi obtido !", MsgBoxStyle.OkOnly + MsgBoxStyle.Information, "Fidelidade")
        Finally
            relogio.Dispose()
        End Try
        Assert.Equal("Fidelidade|Nenhum desconto foi obtido !|btOk1", visto)
        Assert.Equal(MsgBoxResult.Ok, resposta)
    End Sub

End Class
