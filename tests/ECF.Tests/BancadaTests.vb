Imports System.IO
Imports System.Reflection
Imports System.Windows.Forms
Imports Xunit

''' <summary>
''' The ECF test bench (Frm_Teste): its buttons run the ECF library's jobs on the model chosen in
''' its list, here a Bematech (the BemaFI32.dll stand-in, which logs what it prints to BemaFI32.txt
''' in the working folder); the result or the error lands in its return box.
''' </summary>
Public Class BancadaTests

    Public Sub New()
        Ambiente.Prepara()
    End Sub

    Private Shared Function Clica(ByVal botao As String) As String
        Using bancada As New ECF.Frm_Teste
            Dim modelo = CType(GetType(ECF.Frm_Teste).GetField("_cbModelo", BindingFlags.Instance Or BindingFlags.NonPublic).GetValue(bancada), ComboBox)
            modelo.Text = "BEMATECH MP20"
            GetType(ECF.Frm_Teste).GetMethod(botao & "_Click", BindingFlags.Instance Or BindingFlags.NonPublic).Invoke(bancada, {bancada, EventArgs.Empty})
            Return CType(GetType(ECF.Frm_Teste).GetField("_txtRetorno", BindingFlags.Instance Or BindingFlags.NonPublic).GetValue(bancada), TextBox).Text
        End Using
    End Function

    Private Shared Function Impresso() As String
        Return If(File.Exists("BemaFI32.txt"), File.ReadAllText("BemaFI32.txt"), "")
    End Function

    ' The COO button reads the printer's receipt counter and shows the next receipt's number
    <Fact>
    Public Sub COOLidoDaImpressora()
        Dim retorno As String = Nothing
        Dim mensagens = Ambiente.FechandoMensagens(Sub() retorno = Clica("Button1"))
        Assert.True(mensagens.Count = 0, String.Join(" / ", mensagens))
        ' the printer's memory (serial, CNPJ, IE, COO ...), none until its first document
        Dim coo As Long = If(File.Exists("BemaFI32.ecf"), CLng(File.ReadAllText("BemaFI32.ecf").Split(" "c)(3)), 0)
        Assert.True(IsNumeric(retorno), retorno)
        Assert.Equal(coo + 1, CLng(retorno))
    End Sub

    ' the Leitura X button goes through the library's check of the printer's serial against the
    ' licence (Licenca.seg), which stays in force: without a licence nothing is printed
    <Fact>
    Public Sub LeituraXSemLicencaRecusada()
        Dim antes = Impresso().Length
        Dim retorno As String = Nothing
        Dim mensagens = Ambiente.FechandoMensagens(Sub() retorno = Clica("Button18"))
        Assert.Contains(mensagens, Function(m) m.Contains("Arquivo de licença não encontrado"))
        Assert.StartsWith(">>>>>>>", retorno)
        Assert.DoesNotContain("LeituraX", Impresso().Substring(antes))
    End Sub
End Class
