' Writes PayGo request files as lines of code = value pairs, either a sale or an administrative
' call. Each request carries a fresh identifier and the software house fields, and ends with a
' 999-999 line.
Imports System.Text
Imports ClassesSelleRioNet.Configuracoes

Namespace ClassesMisterChefNet
Public Class PayGoCommunicator
    Inherits TEFDiscadoCommunicator

    Public Sub New(ByVal ComCLS As ClasseFuncoesGerais, ByVal configuracao As ConfiguracaoTEF)
        MyBase.New(ComCLS, configuracao)
    End Sub

    Protected Overrides Function CriarTemplateVenda(ByVal transacao As TransacaoTEF) As String
        Dim sb = New StringBuilder
        Dim tipooperacao As String
        ' Any operation other than CHEQUE, in any letter case, is sent as CRT.
        If (transacao.Operacao.ToUpper() = "CHEQUE") Then
            tipooperacao = "CHQ"
        Else
            tipooperacao = "CRT"
        End If
        ' The sale's identifier is kept in Numero_Gerado, while the administrative call's
        ' identifier is not stored.
        Numero_Gerado = GerarIdentificacao()
        sb.AppendLine($"{CODIGO_TIPO_OPERACAO} = {tipooperacao}")
        sb.AppendLine($"001-000 = {Numero_Gerado}")
        sb.AppendLine($"002-000 = {transacao.NumeroCupom}")
        ' The amount is sent as cents text: 12.5 formats as 12,50 under pt-BR, and removing the
        ' comma gives 1250.
        sb.AppendLine($"003-000 = {transacao.ValorOperacao.ToString("f2", CULTURA_PTBR).Replace(",", String.Empty)}")
        sb.AppendLine($"004-000 = 0")


        IncluirDadosSoftwareHouse(sb)
        ' Append is used rather than AppendLine, so the closing line has no trailing line break.
        sb.Append($"999-999 = 0")
        Return sb.ToString()
    End Function

    Protected Overrides Function CriarTemplateChamadaAdministrador() As String
        Dim sb = New StringBuilder
        sb.AppendLine($"{CODIGO_TIPO_OPERACAO} = {"ADM"}")
        sb.AppendLine($"001-000 = {GerarIdentificacao()}")
        IncluirDadosSoftwareHouse(sb)
        sb.Append($"999-999 = 0")
        Return sb.ToString()
    End Function

    Private Function IncluirDadosSoftwareHouse(template As System.Text.StringBuilder) As System.Text.StringBuilder
        If template Is Nothing Then Return template
        template.AppendLine($"701-000 = BEMATECH SELLERIO {Config.ConfigTextoVersao}")
        template.AppendLine($"706-000 = 2")
        template.AppendLine($"716-000 = Sellerio Sistemas de Automação Ltda ")
        Return template
    End Function
End Class
End Namespace
