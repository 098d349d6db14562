' Emails a quote file to a customer and reports whether the send succeeded. EnviarOrcamentoEmail
' loads the customer by customer and store code and joins the primary and alternate addresses into
' one recipient list. It then loads the SMTP settings and the quote email template, and sends the
' named file from a fixed folder as the attachment. Each failure shows a message and returns
' False. DeleteFile removes the attachment once processing reaches the end of the Try block.
Imports ClassesMisterChefNet
Imports ClassesMisterChefNet.FuncoesDados
Imports System.IO

Imports ClassesMisterChefNet.ConteudoEmail

Public Class EnvioOrcamento

    ''' <summary>
    ''' Returns True only when ClassesInternet.EnviarEmail returns True; a missing customer, missing
    ''' addresses, missing SMTP settings, a missing attachment or any exception gives False.
    ''' </summary>
    Public Function EnviarOrcamentoEmail(ByVal codigoCliente As Integer, ByVal codigoLoja As Integer, ByVal nomeArquivo As String) As Boolean

        ' Starts as True; each failure branch sets it to False, and on the send path it takes
        ' EnviarEmail's result.
        Dim emailEnviado As Boolean = True
        Dim caminho As String = "C:\Ms\MisterChefNet\Arquivos"
        Dim caminhoArquivo As String = caminho & "\" & nomeArquivo

        Try
            ' The stored procedure is called with the customer code and store code as its
            ' arguments; only the first returned row is used.
            Dim dtClientes As DataTable = ComCLS.CarregaDropGrid(Config.ConexaoDados, "Clientes_Seleciona_Registro " & codigoCliente.ToString & ", " & codigoLoja.ToString, "", False)

            If Not IsNothing(dtClientes) AndAlso dtClientes.Rows.Count > 0 Then

                Dim dClienteFisico As DataRow = dtClientes.Rows(0)

                Dim strNomeCliente As String = dClienteFisico("Nome Cliente").ToString.Trim
                Dim strEmailPrincipalCliente As String = dClienteFisico("e-mail").ToString.Trim
                Dim strEmailAlternativoCliente As String = dClienteFisico("Email_Alternativo").ToString.Trim
                Dim strBodyEmail As String

                If strEmailPrincipalCliente.Equals(String.Empty) AndAlso strEmailAlternativoCliente.Equals(String.Empty) Then
                    MsgBox("Cliente não possui e-mail cadastrado!", MsgBoxStyle.Information, Config.paf_nome)
                    emailEnviado = False
                Else

                    ' Monta a lista de destinatários de acordo com a quantidade de emails cadastrados no cliente
                    Dim strEmails As String = String.Empty
                    ' The separator is added only when both addresses exist. With primary P and
                    ' alternate A the list is "P, A"; with only A it is "A".
                    If Not strEmailPrincipalCliente.Equals(String.Empty) Then
                        strEmails = strEmails + strEmailPrincipalCliente

                        If Not strEmailAlternativoCliente.Equals(String.Empty) Then
                            strEmails = strEmails + ", "
                        End If
                    End If

                    If Not strEmailAlternativoCliente.Equals(String.Empty) Then
                        strEmails = strEmails + strEmailAlternativoCliente
                    End If

                    Dim EMail As New EMail
                    EMail.PesquisaConfiguracao()

                    Dim smtpServer As String = EMail.ServidorSMTP
                    Dim remetente As String = EMail.Remetente
                    Dim usuario As String = EMail.Usuario
                    Dim senha As String = EMail.Senha
                    Dim porta As Integer = EMail.Porta
                    Dim ssl As Boolean = EMail.SSL

                    ' Or evaluates all four checks, and any empty value aborts the send. Port and
                    ' SSL are not checked.
                    If smtpServer = String.Empty Or remetente = String.Empty Or usuario = String.Empty Or senha = String.Empty Then
                        MontaMsgBox("Configuração de e-mail não encontrada!", 64, Config.paf_nome)
                        emailEnviado = False
                        Exit Function
                    End If

                    Dim conteudoEmail As New ConteudoEmail
                    conteudoEmail.PesquisaConteudoEmail(ClassesMisterChefNet.ConteudoEmail.TipoEmailEnum.Orcamento)

                    Dim strSubject As String = conteudoEmail.Subject

                    ' For customer Ana the body starts "Sr(a). Ana,<br><br>", followed by the
                    ' template. Its CRLFs become <br> so the line breaks survive in the HTML body.
                    strBodyEmail = "Sr(a). " & strNomeCliente & "," _
                            & "<br><br>" & conteudoEmail.Body.Replace(vbCrLf, "<br>")


                    ' Envia o e-mail
                    If File.Exists(caminhoArquivo) Then

                        Dim ClassesInternet As New ClassesInternet
                        emailEnviado = ClassesInternet.EnviarEmail(strEmails, remetente, smtpServer, strSubject, caminhoArquivo, _
                            strBodyEmail, usuario, senha, porta, ssl, True, "", False)
                        ClassesInternet = Nothing
                    Else
                        MontaMsgBox("Anexo do orçamento não encontrado!", 64, Config.paf_nome)
                        emailEnviado = False
                    End If

                End If

            Else
                MontaMsgBox("Cliente não encontrado!", 64, Config.paf_nome)
                emailEnviado = False

            End If

            ' Runs after both success and failure branches, so the quote file is removed either
            ' way. It is not reached after the Exit Function above or when an exception is thrown
            ' earlier.
            Me.DeleteFile(caminhoArquivo)

        Catch ex As Exception
            ' Exceptions are swallowed without a message; the caller only sees False.
            emailEnviado = False
        End Try

        Return emailEnviado

    End Function

    ''' <summary>
    ''' Does nothing when the file is absent.
    ''' </summary>
    Private Sub DeleteFile(ByVal filePath As String)
        If System.IO.File.Exists(filePath) Then
            System.IO.File.Delete(filePath)
        End If
    End Sub

End Class
