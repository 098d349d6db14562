Imports System.Text.RegularExpressions
Imports IntegracaoSocioTorcedor
Imports System.Web
Imports ClassesMisterChefNet
Imports ClassesMisterChefNet.Configuracoes

''' <summary>
''' Shared helper with no state of its own. Its effect outside the return value is the member left
''' in ComCLS.SocioTorcedor.AssociadoAtual.
''' </summary>
Public Class IntegrarSocioTorcedor

#Region " Métodos "

    ''' <summary>
    ''' Método que verifica se esta mesa é de um sócio torcedor, utilizado para enviar o CPF para a emissão da NF-e
    ''' </summary>
    ''' <param name="vendaIniciada">Se a venda já foi iniciada não importa o resultado será ""</param>
    ''' <param name="mesa">Número da mesa, onde deve ser verificada se há CPF já cadastrado</param>
    ''' <param name="frm">Formulário preto utilizado para enviar mensagens</param>
    ''' <returns>CPF para validação</returns>
    ''' <remarks></remarks>
    Public Shared Function GetCpfSocioTorcedor(ByVal vendaIniciada As Boolean, ByVal mesa As String, ByRef frm As Form) As String

        ' Strips every non-digit so Convert.ToInt64 gets digits only, e.g. "123.456.789-09"
        ' becomes "12345678909".
        Dim regex As New Regex("[^\d]")
        Dim result As String = ""

        'adicionando o cpf se for sócio torcedor
        'Entendi que como o socio torcedor só aplicará para restaurantes, nas vendas de MESA caso haja o retorno do cliente, 
        'seria preciso a digitação de CPF novamente. Mas entendi que a leitura de CPF (passar cartão), aconteceria somente para 
        'venda em comanda onde o cliente fez seus pedidos e deseja sair do ponto de venda. Nesse caso não seria necessário 
        'a leitura do CPF novamente caso voltasse, mas o sistema pode oferecer um botão para informar o CPF novamente, independente 
        'da venda estar em mesa ou comanda.
        If ComCLS.VerificarSocioTorcedor() Then
            'Limpando para verificar se o novo CPF é da base do sócio torcedor ...
            'Adicionando um novo objeto de associado ...
            ComCLS.SocioTorcedor.AssociadoAtual = New IntegracaoSocioTorcedor.Associado

            ' Cpf is a Long, so 0 serves as "no member" throughout this method. A CPF with leading
            ' zeros keeps only its significant digits here.
            ComCLS.SocioTorcedor.AssociadoAtual.Cpf = CLng(ComCLS.SocioTorcedor.GetCpfSocioTorcedorVenda(Config.ConexaoDados, mesa))

            'Verificar se há cliente (via nfe) , quando da chamada da tela de CPF e ainda sem alguma informação
            If vendaIniciada = False And ComCLS.SocioTorcedor.AssociadoAtual.Cpf = 0 Then

                'Utilizar o CPF informado no Cadastro do cliente vindo do Fidelidade WEB
                If Config.Config_Fidelidade_FidelidadeWeb = True And Config.Licenca_FidelidadeWeb = True And Not String.IsNullOrEmpty(ClienteEcfNfe.CPF) Then

                    ' Answering No returns an empty string and leaves AssociadoAtual as the new
                    ' empty Associado created above.
                    If MessageBox.Show(Nothing, "Deseja usar o CPF informado para o Sócio Torcedor?" & Environment.NewLine & _
                                   "Se clicar em <NÃO>, o sistema não utilizará o Sócio Torcedor!", Config.paf_aplicativo, _
                                   MessageBoxButtons.YesNo, MessageBoxIcon.Question) = DialogResult.Yes Then

                        result = regex.Replace(ClienteEcfNfe.CPF, "")

                    Else
                        'sair da rotina, para que a NFe seja emitida sem CPF ...
                        Return result
                    End If

                Else
                    'Verificando se, não obtido o CPF da base, a base do sócio torcedor possua dados ...
                    'Mostrando a tela para o CPF ...
                    Dim frm_CPF_Socio_Torcedor As New FRM_Vendas_CPF_Socio_Torcedor
                    frm_CPF_Socio_Torcedor.TopLevel = True
                    ' Passing frm as owner makes the dialog modal to the caller's form, so the CPF
                    ' is read only after it closes.
                    frm_CPF_Socio_Torcedor.ShowDialog(frm)

                    'Grvando o CPF digitado na string result ...
                    result = frm_CPF_Socio_Torcedor.CPF_Socio_Torcedor
                    frm_CPF_Socio_Torcedor.Dispose()
                    frm_CPF_Socio_Torcedor = Nothing
                End If

                'se o CPF foi digitado, verificar se é da base do sócio torcedor utilizada ...
                If Not String.IsNullOrEmpty(result) Then
                    'Buscando o CPF na base do Sócio Torcedor, irando verificar um novo cadastro ...
                    ComCLS.SocioTorcedor.AssociadoAtual = ComCLS.SocioTorcedor.EncontrarAssociado(Convert.ToInt64(result))

                    'verificando se o cliente foi encontrado ...
                    If ComCLS.SocioTorcedor.AssociadoAtual.Cpf = 0 Then
                        ' Both resets are needed so a failed lookup returns an empty string and
                        ' leaves no partial member behind.
                        result = ""
                        ComCLS.SocioTorcedor.AssociadoAtual = New Associado With {.Cpf = 0, .NomeClube = ""}

                        Dim strMessage As New System.Text.StringBuilder

                        ' Starts as OK so only an explicit Yes from the prompt below triggers a
                        ' retry.
                        Dim res As System.Windows.Forms.DialogResult = Windows.Forms.DialogResult.OK
                        strMessage.AppendLine("CPF não encontrado na base de dados do Sócio Torcedor!")

                        ' With Fidelidade Web configured and licensed, the user is only informed.
                        ' res stays OK, so there is no retry.
                        If Config.Config_Fidelidade_FidelidadeWeb = True And Config.Licenca_FidelidadeWeb = True Then
                            strMessage.AppendLine("O sistema não utilizará o Sócio Torcedor!")
                            MessageBox.Show(Nothing, strMessage.ToString, Config.paf_aplicativo, MessageBoxButtons.OK, MessageBoxIcon.Information)
                        Else
                            strMessage.AppendLine("Deseja digitar o CPF novamente?")
                            strMessage.AppendLine("Se clicar em <NÃO>, o sistema não utilizará o Sócio Torcedor!")

                            res = MessageBox.Show(Nothing, strMessage.ToString, Config.paf_aplicativo, _
                               MessageBoxButtons.YesNo, MessageBoxIcon.Question)
                        End If

                        'se a opção for sim, irar exibir novamente a tela para informar um CPF de um assosiado ...
                        If res = Windows.Forms.DialogResult.Yes Then
                            ClienteEcfNfe.CPF = Nothing
                            ' Yes runs the whole lookup again recursively with the same
                            ' vendaIniciada and owner form. Its result replaces this one.
                            result = GetCpfSocioTorcedor(vendaIniciada, "-999999999", frm)
                        End If
                    End If
                End If
            End If
        End If
        Return result

    End Function

#End Region

End Class
