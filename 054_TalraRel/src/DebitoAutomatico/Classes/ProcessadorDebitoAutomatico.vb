' Turns a header and a list of direct-debit records into remittance files and then records them.
' GerarArquivoDebitoAutomatico writes the files, and GravarBackupArquivoRemessa stores each file's
' text in the database and keeps the returned id on that file's header.
' GravarCalendarioDeRecebimento then inserts receivables and marks the remittance-control rows,
' and last a notice email built from a template is sent for each record. ProcessarDebitoAutomatico
' runs these steps in this fixed order; both database steps share _conn, each in its own
' transaction. A database failure rolls back that transaction and deletes the generated files
' before rethrowing.
Imports System.Text
Imports System.Math
Imports System.IO

Namespace DebitoAutomatico.Classes
Public Class ProcessadorDebitoAutomatico

    ''' <summary>
    ''' Both database steps use this connection: each opens it and starts its own transaction, and
    ''' each recreates it from ConexaoDados if it is Nothing.
    ''' </summary>
    Private _conn As ClassesDraveDex.claConnection

    Public Sub New()
        _conn = New ClassesDraveDex.claConnection(ClassesDraveDex.Configuracoes.Config.ConexaoDados)
    End Sub

    Public Function ProcessarDebitoAutomatico(cabecalho As RegistroA, registros As List(Of RegistroE), nomeArquivoPrincipal As String) As String
        Try
            Dim geradorArquivo As GeradorDeArquivo = New GeradorDeArquivo()
            ' Only the directory of nomeArquivoPrincipal is used; the generated files are written
            ' there, not to that file name.
            Dim fi As FileInfo = New FileInfo(nomeArquivoPrincipal)
            Dim path As String = fi.DirectoryName

            Try
                geradorArquivo.GerarArquivoDebitoAutomatico(cabecalho, registros, path)
            Catch ex As Exception
                Throw New Exception("Falha ao Gerar arquivo de Remessa. Motivo: " + ex.Message)
            End Try

            ' The backup must run before the calendar step, because the control-row update there
            ' writes the header's IdBackupBackupArquivoRemessa, which this step fills.
            Try
                GravarBackupArquivoRemessa(geradorArquivo)
            Catch ex As Exception
                Throw New Exception("Falha ao Realizar backup do arquivo de Remessa. Motivo: " + ex.Message)
            End Try

            Try
                ' The keys are the generated file paths, passed so a failure can delete them. If
                ' this step fails, backup rows already committed by the previous step stay
                ' committed.
                GravarCalendarioDeRecebimento(registros, geradorArquivo.Arquivos.Keys.ToList)
            Catch ex As Exception
                Throw ex
            End Try

            Try
                ' A failed email undoes nothing. The result is a heading plus one line per unsent
                ' record, and an empty string means there is nothing to report.
                Dim listaNaoEncaminhada = EnviarEmail_DebitoAutomatico(registros, cabecalho)

                If listaNaoEncaminhada.Count > 0 Then
                    Dim sb As New StringBuilder()
                    sb.AppendLine("Emails abaixo não foram enviados:")
                    For i = 0 To listaNaoEncaminhada.Count - 1
                        sb.AppendLine(listaNaoEncaminhada(i))
                    Next

                    Return sb.ToString()
                End If

                Return ""
            Catch ex As Exception
                Throw ex
            End Try
        Catch ex As Exception
            Throw ex
        End Try

    End Function

    Private Sub GravarBackupArquivoRemessa(ByRef gerador As GeradorDeArquivo)
        Try
            If _conn Is Nothing Then
                _conn = New ClassesDraveDex.claConnection(ClassesDraveDex.Configuracoes.Config.ConexaoDados)
            End If

            _conn.AbreConexao()
            _conn.OpenTransection = True

            ' Keys are file paths and values the generated Arquivo. There is one insert per file,
            ' its scalar result is kept as the backup id on that file's header, and all inserts
            ' commit together.
            For Each kv As KeyValuePair(Of String, Arquivo) In gerador.Arquivos
                kv.Value.Cabecalho.IdBackupBackupArquivoRemessa = _
                    _conn.ExecutaEscalar(String.Format("BackupArquivoRemessa_INSERT {0}, {1}", _
                                                       C_strCampo(kv.Key, False, 3, False), _
                                                       C_strCampo(kv.Value.TextoArquivo, False, 3, False)))
            Next

            _conn.CommitTransection()
        Catch ex As Exception
            ' The rollback and the deletion of every generated file leave neither rows nor files
            ' from this run. The exception goes back to the caller, which wraps its message.
            _conn.RoolbackTransection()
            For Each pathArquivo As String In gerador.Arquivos.Keys.ToList
                File.Delete(pathArquivo)
            Next
            Throw ex
        End Try
    End Sub

    Private Sub GravarCalendarioDeRecebimento(registros As List(Of RegistroE), arquivos As List(Of String))
        Try
            If _conn Is Nothing Then
                _conn = New ClassesDraveDex.claConnection(ClassesDraveDex.Configuracoes.Config.ConexaoDados)
            End If

            _conn.AbreConexao()
            _conn.OpenTransection = True

            ' Looked up once for the whole batch; it supplies the payment name and the two
            ' plan-of-accounts codes for every receivable.
            Dim formaPagamento As FormaDePagamento = GetFormaPagamentoDebitoAutomatico()
            Dim dataVencimento As String

            For Each registro As RegistroE In registros
                dataVencimento = DesformatarData(registro.DataVencimento)

                ' Only movement code 0 creates a receivable. Records with any other code, such as
                ' 1, go straight to the control-row update.
                If registro.CodigoMovimento = 0 Then

                    If Not ComCLS.RecebimentoInsert(ClassesDraveDex.Configuracoes.Config.ConexaoDados, ClassesDraveDex.ClasseFuncoesGerais.ConfigLoja, Date.Today.ToString, ClassesDraveDex.Configuracoes.Config.CaixaNumero, 0, ClassesDraveDex.Configuracoes.Config.ConfigUsuarioNome, formaPagamento.NomeFormaPagamento, "", registro.ValorDebito, registro.Cabecalho.CodigoConta, dataVencimento, False, False, ClassesDraveDex.Configuracoes.Config.ConfigPeriodo, formaPagamento.PlanoDeContas1, formaPagamento.PlanoDeContas2, 0, "CREDOR", ClassesDraveDex.Configuracoes.Config.TemWEB, _conn, registro.UsoDaEmpresa) Then
                        Throw New Exception("Erro ao Incluir no Calendário de Recebimento")
                    End If

                End If

                ' Every record, whatever its code, has its control row (found by
                ' IdControleRemessa) marked as generated. Text values have single quotes doubled,
                ' so ab'c becomes ab''c, while numeric values are inserted as they are.
                Dim sqlAtualizarControleRemessa As New StringBuilder
                sqlAtualizarControleRemessa.AppendLine("UPDATE [ControleRemessaDebitoAutomatico] SET ")
                sqlAtualizarControleRemessa.AppendFormat(" [RemessaGerada] = 1, [DataGeracao] = GETDATE(), [Operador] = '{0}', [NumeroSequencialArquivo] = {1},", _
                                                         Replace(ClassesDraveDex.Configuracoes.Config.ConfigUsuarioNome, "'", "''"), _
                                                         registro.Cabecalho.NumeroSequencialArquivo).AppendLine()
                sqlAtualizarControleRemessa.AppendFormat(" [NumeroDocumento] = '{0}', [CodigoConvenio] = '{1}', [DigitoConvenio] = '{2}', [IdBackupArquivoRemessa] = {3}, ", _
                                                         Replace(registro.UsoDaEmpresa, "'", "''"), _
                                                         Replace(registro.Cabecalho.CodigoConvenioSemDigito, "'", "''"), _
                                                         Replace(registro.Cabecalho.DigitoCodigoConvenio, "'", "''"), _
                                                         registro.Cabecalho.IdBackupBackupArquivoRemessa).AppendLine()
                sqlAtualizarControleRemessa.AppendFormat(" [CodigoContaFinanceira] = {0} WHERE ID = {1}", _
                                                         registro.Cabecalho.CodigoConta, _
                                                         registro.IdControleRemessa)

                ' A False result aborts the whole loop. The rollback then covers everything done
                ' on _conn for earlier records in this batch.
                If Not _conn.ExecutaComando(sqlAtualizarControleRemessa.ToString) Then
                    Throw New Exception("Erro ao Atualizar Controle de Remessa")
                End If
            Next

            _conn.CommitTransection()
        Catch ex As Exception
            _conn.RoolbackTransection()
            For Each arquivo As String In arquivos
                File.Delete(arquivo)
            Next
            Throw ex
        End Try
    End Sub

    Private Function GetFormaPagamentoDebitoAutomatico() As FormaDePagamento
        ' Takes the first 'DEBITO AUTOMATICO' row for the configured store. If none exists, the
        ' loop does not run and the returned object keeps default field values.
        Dim dt As DataTable = _conn.GetDataTable("SELECT TOP 1 * FROM [Formas de Pagamento] WHERE [Nome Forma Pagamento] = 'DEBITO AUTOMATICO' AND Loja = " & ClassesDraveDex.ClasseFuncoesGerais.ConfigLoja)
        Dim formPagamento As New FormaDePagamento

        For Each dr As DataRow In dt.Rows
            formPagamento.CodigoFormaPagamento = dr.Item("Código Forma Pagamento")
            formPagamento.NomeFormaPagamento = dr.Item("Nome Forma Pagamento")
            formPagamento.ContaParaDeposito = dr.Item("Conta p/ Depósito")
            formPagamento.PlanoDeContas1 = dr.Item("Plano de Contas 1")
            formPagamento.PlanoDeContas2 = dr.Item("Plano de Contas 2")
        Next

        Return formPagamento
    End Function

    ''' <summary>
    ''' The four filters split records by movement code and business days until the due date: code 0
    ''' at five days, code 1 at two, and each pair is complementary. For example, a due date three
    ''' business days away puts a code 0 record in the below-five list and a code 1 record in the
    ''' at-or-above-two list. Records with other codes appear in none.
    ''' </summary>
    Public Function GetDebitosAcimaDeCincoDiasUteis(registros As List(Of RegistroE)) As List(Of RegistroE)
        Return (From x In registros
                Where GetQtdeDiasUteis(Date.Today, DesformatarData(x.DataVencimento)) >= 5 And _
                x.CodigoMovimento = 0).ToList
    End Function

    Public Function GetCancelamentosDebitosAcimaDeDoisDiasUteis(registros As List(Of RegistroE)) As List(Of RegistroE)
        Return (From x In registros
                Where GetQtdeDiasUteis(Date.Today, DesformatarData(x.DataVencimento)) >= 2 And _
                x.CodigoMovimento = 1).ToList
    End Function

    Public Function GetDebitosAbaixoDeCincoDiasUteis(registros As List(Of RegistroE)) As List(Of RegistroE)
        Return (From x In registros
                Where GetQtdeDiasUteis(Date.Today, DesformatarData(x.DataVencimento)) < 5 And _
                x.CodigoMovimento = 0).ToList
    End Function

    Public Function GetCancelamentosDebitosAbaixoDeDoisDiasUteis(registros As List(Of RegistroE)) As List(Of RegistroE)
        Return (From x In registros
                Where GetQtdeDiasUteis(Date.Today, DesformatarData(x.DataVencimento)) < 2 And _
                x.CodigoMovimento = 1).ToList
    End Function

    ''' <summary>
    ''' Only records with ReceberEmail are sent. A missing template gives no text, and the record is
    ''' skipped without being listed. A record fails only when building or sending its email throws. Each failure is listed as
    ''' CodigoTaxa-Loja:CodigoLoja-EmailLoja and the loop goes on.
    ''' </summary>
    Private Function EnviarEmail_DebitoAutomatico(registros As List(Of RegistroE), cabecalho As RegistroA) As List(Of String)
        Try
            Dim objClassesInternet As New ClassesDraveDex.ClassesInternet
            Dim email As String = ""
            ' Declared once outside the loop and filled by reference. A template without an
            ' ASSUNTO line leaves the subject of the previous record in place.
            Dim Subject As String = ""
            Dim temEmail As Boolean = False
            Dim listaNaoEncaminhada As New List(Of String)

            For i = 0 To registros.Count - 1
                If registros(i).ReceberEmail Then
                    Try
                        email = MontarTextoEmail_DebitoAutomatico(registros(i), cabecalho, Subject)
                        ' In VB a Nothing string compares equal to "", so a template that yields
                        ' no body lines is also skipped.
                        If email = "" Then
                            Continue For
                        End If

                        temEmail = objClassesInternet.EnviarEmail(registros(i).EmailLoja, ClassesDraveDex.Configuracoes.Config.Config_Email_SmtpRemetente, ClassesDraveDex.Configuracoes.Config.Config_Email_SmtpServer, Subject, "", email, ClassesDraveDex.Configuracoes.Config.Config_Email_SmtpUser, ClassesDraveDex.Configuracoes.Config.Config_Email_SmtpPassword, ClassesDraveDex.Configuracoes.Config.Config_Email_SmtpPorta, ClassesDraveDex.Configuracoes.Config.Config_Email_SmtpSSL, True, cabecalho.EmailCentral, True)
                    Catch ex As Net.Mail.SmtpException
                        listaNaoEncaminhada.Add(String.Format("{0}-Loja:{1}-{2}", registros(i).CodigoTaxa.ToString, registros(i).CodigoLoja.ToString, registros(i).EmailLoja))
                    Catch ex As Exception
                        listaNaoEncaminhada.Add(String.Format("{0}-Loja:{1}-{2}", registros(i).CodigoTaxa.ToString, registros(i).CodigoLoja.ToString, registros(i).EmailLoja))
                    End Try
                End If
            Next

            Return listaNaoEncaminhada

        Catch ex As Exception
            ComCLS.cErro.GravaLogErro(ex, Me, "", True)
        End Try
    End Function

    Private Function MontarTextoEmail_DebitoAutomatico(registroE As RegistroE, registroA As RegistroA, ByRef Subject As String) As String
        Try
            Dim filename As String = ""

            ' The template is chosen by CodigoTaxa. Any other value leaves filename empty,
            ' File.Exists is then false, and the method returns "".
            Select Case registroE.CodigoTaxa
                Case EnumTipoTaxa.Franquia
                    filename = "c:\ms\dravedex\Retaguarda\Arquivos\aviso_debito_taxa_franquia.txt"
                Case EnumTipoTaxa.Propaganda
                    filename = "c:\ms\dravedex\Retaguarda\Arquivos\aviso_debito_taxa_propaganda.txt"
                Case EnumTipoTaxa.CancelamentoFranquia
                    filename = "c:\ms\dravedex\Retaguarda\Arquivos\aviso_cancelamento_debito_taxa_franquia.txt"
                Case EnumTipoTaxa.CancelamentoPropaganda
                    filename = "c:\ms\dravedex\Retaguarda\Arquivos\aviso_cancelamento_debito_taxa_propaganda.txt"
            End Select

            If File.Exists(filename) Then
                Dim email As String
                ' Templates are read as ISO-8859-1, so accented text keeps its characters.
                Dim linhas As List(Of String) = File.ReadAllLines(filename, Encoding.GetEncoding("ISO8859-1")).ToList()
                Dim linhaASSUNTO As Integer = -1

                For k As Integer = 0 To linhas.Count - 1
                    ' Any line containing ASSUNTO becomes the subject once its tags are stripped,
                    ' and a later such line overwrites an earlier one. These lines are never added
                    ' to the body.
                    If linhas(k).Contains("ASSUNTO") Then
                        Subject = linhas(k).Replace("<ASSUNTO>", "").Replace("</ASSUNTO>", "")
                        linhaASSUNTO = k
                    Else
                        ' The value is rounded to two decimals, e.g. 150.456 gives 150.46, and
                        ' turned into text with the current culture. Each body line ends with
                        ' <br>, so the joined lines render as separate HTML lines.
                        linhas(k) = linhas(k).Replace("<VALOR>", Round(registroE.ValorDebito, 2))
                        linhas(k) = linhas(k).Replace("<DATAVENCIMENTO>", DesformatarData(registroE.DataVencimento))
                        linhas(k) = linhas(k).Replace("<PERIODO>", registroE.Periodo)
                        linhas(k) = linhas(k).Replace("<NOMEFRANQUIA>", registroA.NomeEmpresa)
                        linhas(k) = linhas(k).Replace("<NUMEROCONTA>", registroE.IdentificacaoClienteNoBanco)
                        linhas(k) = linhas(k).Replace("<NOMEBANCO>", registroA.NomeBanco)
                        linhas(k) = linhas(k).Replace("<NOMEFRANQUEADO>", registroE.NomeFranqueado)
                        linhas(k) &= "<br>"

                        If Not k = linhaASSUNTO Then
                            email &= linhas(k)
                        End If

                    End If
                Next

                Return email

            Else
                Return ""
            End If

        Catch ex As Exception
            ComCLS.cErro.GravaLogErro(ex, Me, "", False)
            ' Logged and then rethrown, so the caller's catch lists this record as not sent.
            Throw
        End Try
    End Function

    Public Function ValidarLojaCentral() As Boolean
        Try
            Dim sql As String = String.Format("SELECT [Central] FROM [Lojas] WHERE [Código Loja] = {0}", ClassesDraveDex.ClasseFuncoesGerais.ConfigLoja)
            ' The result is read back from ComCLS.Retorno1 and converted by C_dblBoolean. On any
            ' exception the error is logged and the function returns its default, False.
            ComCLS.ProcuraCampoBD1("Central", ClassesDraveDex.Configuracoes.Config.ConexaoDados, sql, ClassesDraveDex.Configuracoes.Config.TemWEB, True)

            Return C_dblBoolean(ComCLS.Retorno1)

        Catch ex As Exception
            ComCLS.cErro.GravaLogErro(ex, Me, "", False)
        End Try
    End Function

End Class
End Namespace
