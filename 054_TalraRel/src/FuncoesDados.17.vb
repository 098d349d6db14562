' Exports a cash register closing and opens the back-office maintenance screens. GerarEnvioCaixa
' copies a template Access database into a working folder and links it through ComCLS helpers and
' LinkedServer. It then fills the copy with the closing's register and customer tables, zips it,
' and can queue the zip in a pending folder. BackupBDSegurancaEmXML dumps a query result to an XML
' file. Every Tela* function follows one order: save the logged user and web flag, check rights,
' call TrocaLojaPadrao, show the form modally, call TrocaLojaPadrao again, then put back the web
' flag and user.
Imports System.Data.SqlClient
Imports System.IO
Imports System.Data
Imports ClassesMisterChefNet
Imports ClassesMisterChefNet.Configuracoes
Imports Util.Conversoes
Imports Util.Conversoes.Converters
Imports TalraRel.FuncoesMSG
Imports TalraRel.FuncoesView
Imports MenuPAF
Imports DevExpress.Utils

Partial Public Module FuncoesDados


    ''' <summary>
    ''' Returns True only when every step succeeds: the template is copied, linked, filled, zipped
    ''' and, if configured, queued. Each failing step exits with False. An exception, such as a
    ''' dtAbertura that CDate cannot parse, is shown in a message box and also yields False, because
    ''' the function value is never set to True on that path.
    ''' </summary>
    Public Function GerarEnvioCaixa(ByVal Loja As String, ByVal Caixa As String, ByVal dtAbertura As String, ByVal Fechamento As String, ByVal Periodo As String) As Boolean

        Dim NomeArquivo As String
        Dim sNomeArquivoZip As String
        Dim CaminhoArquivoFechamento As String
        Dim DiretorioFTP As String
        Dim DiretorioFechamento As String

        Try

            ' When ComCLS.VerificaDiretorioFechamento fails, the function returns False without
            ' showing any message of its own.
            If Not ComCLS.VerificaDiretorioFechamento Then
                GerarEnvioCaixa = False
                Exit Function
            End If

            ' The template database is required, because each export starts as a fresh copy of it.
            If Not File.Exists(Config.arqEnvioCaixaMdb) Then
                MsgBox("O arquivo base de envio de caixa não existe, reinstale o sistema para que este seja criado !", MsgBoxStyle.Critical, Config.paf_nome)
                GerarEnvioCaixa = False
                Exit Function
            End If

            ' The base name is LJ + store + CX + register + DT + day, month and four-digit year of
            ' dtAbertura + No + closing number + Per + period. The widths passed to crtNumeroFixo
            ' are 5, 3, 2, 2, 4, 4 and 2, so each piece has a fixed position in the name. For
            ' store 12, register 3, day 5 and month 3, the name starts with the store piece, then
            ' the register piece, then DT, then the day and month pieces.
            NomeArquivo = "LJ" & crtNumeroFixo(Loja, 5, 0)
            NomeArquivo = NomeArquivo & "CX" & crtNumeroFixo(Caixa, 3, 0)
            NomeArquivo = NomeArquivo & "DT" & crtNumeroFixo(CStr(CDate(dtAbertura).Day), 2, 0)
            NomeArquivo = NomeArquivo & crtNumeroFixo(CStr(CDate(dtAbertura).Month), 2, 0)
            NomeArquivo = NomeArquivo & crtNumeroFixo(CStr(CDate(dtAbertura).Year), 4, 0)
            NomeArquivo = NomeArquivo & "No" & crtNumeroFixo(Fechamento, 4, 0)
            NomeArquivo = NomeArquivo & "Per" & crtNumeroFixo(Periodo, 2, 0)

            ' The .zip and the .mdb share the same base name, so the archive can be matched to the
            ' closing it came from.
            sNomeArquivoZip = NomeArquivo & ".zip"
            NomeArquivo = NomeArquivo & ".mdb"

            ' Three folders are used: the working folder where the .mdb is built and zipped,
            ' Pendentes where the zip is queued, and Enviados.
            CaminhoArquivoFechamento = "c:\ms\misterchefnet\PDV\Dados\Fechamentos\"
            DiretorioFTP = "c:\ms\misterchefnet\PDV\Dados\Fechamentos\Pendentes\"
            DiretorioFechamento = "c:\ms\misterchefnet\PDV\Dados\Fechamentos\Enviados\"

            ' Any earlier .mdb for the same closing is removed from all three folders. File.Copy
            ' below does not overwrite, so it would throw if the working copy already existed.
            If File.Exists(DiretorioFTP & NomeArquivo) Then
                File.Delete(DiretorioFTP & NomeArquivo)
            End If

            If File.Exists(DiretorioFechamento & NomeArquivo) Then
                File.Delete(DiretorioFechamento & NomeArquivo)
            End If

            If File.Exists(CaminhoArquivoFechamento & NomeArquivo) Then
                File.Delete(CaminhoArquivoFechamento & NomeArquivo)
            End If

            ' The template is checked a second time just before copying. This path exits without
            ' setting the result, so the function returns False.
            If File.Exists(Config.arqEnvioCaixaMdb) Then
                File.Copy(Config.arqEnvioCaixaMdb, CaminhoArquivoFechamento & NomeArquivo)
            Else
                MsgBox("Arquivo base para o fechamento de caixa nao encontrado !", MsgBoxStyle.Critical, Config.paf_nome)
                Exit Function
            End If

            ' limpando linkedserver
            ClassesMisterChefNet.BancoDados.Util.LinkedServer.linkedDelete(NomeArquivo, Config.ConexaoMDB, False)

            ' The earlier linkedDelete clears any leftover link with the same name. The fresh copy
            ' is then registered under the .mdb file name, and the table inserts below use that
            ' same name to reach it.
            If ClassesMisterChefNet.BancoDados.Util.LinkedServer.linkedMdbInsert(Config.ConexaoMDB, NomeArquivo, CaminhoArquivoFechamento & NomeArquivo) = False Then
                GerarEnvioCaixa = False
                Exit Function
            End If

            ' Fills the register tables of the linked copy for this closing. Fechamento must
            ' convert to Decimal, or CDec throws and the exception handler returns False.
            If ComCLS.TabelasCaixaInsertALL(CDec(Fechamento), NomeArquivo, True, Config.CaixaNumero, Config.ConexaoMDB, Config.ConexaoDados, Config.ConfigCxUnificado) = False Then
                GerarEnvioCaixa = False
                Exit Function
            End If


            ' Customer data goes in after the register tables, into the same linked file.
            If ComCLS.TabelasClientesInsert(Config.ConexaoMDB, Config.ConexaoDados, CDec(Fechamento), NomeArquivo, True) = False Then
                GerarEnvioCaixa = False
                Exit Function
            End If

            ' The zip is written next to the .mdb in the working folder and protected with
            ' ConfigSenhaZip. It must be created after both inserts so the archive holds the
            ' complete data.
            If ZipHelper.ZipaArquivo(CaminhoArquivoFechamento, sNomeArquivoZip, CaminhoArquivoFechamento, NomeArquivo, CStr(ConfigSenhaZip)) = False Then
                GerarEnvioCaixa = False
                Exit Function
            End If

            ' Only when FTP sending is enabled is the zip copied into Pendentes. Any zip already
            ' there for the same name is deleted first, because File.Copy does not overwrite.
            If Config.Config_Caixa_Fechamento_Arquivo_FTP Then
                If File.Exists(DiretorioFTP & sNomeArquivoZip) Then
                    File.Delete(DiretorioFTP & sNomeArquivoZip)
                End If
                File.Copy(CaminhoArquivoFechamento & sNomeArquivoZip, DiretorioFTP & sNomeArquivoZip)
            End If

            ' The INI value defaults to "1" when absent. Only the value "0" removes the link at
            ' this point.
            If ComCLS.CampoRetornoINI("Rede MDB", "Novo", "1", "C:\ms\misterchefnet\misterchefnet.ini") = "0" Then
                'REMOVENDO LINKEDSERVER ANTIGO
                ClassesMisterChefNet.BancoDados.Util.LinkedServer.linkedDelete(NomeArquivo, Config.ConexaoMDB, False)
            End If


            ' The working .mdb is deleted once it is zipped, so only the zip remains in the
            ' working folder.
            If File.Exists(CaminhoArquivoFechamento & NomeArquivo) Then
                File.Delete(CaminhoArquivoFechamento & NomeArquivo)
            End If

            GerarEnvioCaixa = True

        Catch ex As Exception
            ' Only the message text is shown. The function result stays False.
            MsgBox(ex.Message)
        End Try

    End Function
    ''' <summary>
    ''' Creates the folder only when it is missing. Any failure is shown to the user and not
    ''' rethrown, so callers cannot tell whether the folder exists afterwards.
    ''' </summary>
    Public Sub VerificaDiretorio(ByVal Caminho As String)
        Try
            If Not Directory.Exists(Caminho) Then
                Directory.CreateDirectory(Caminho)
            End If
        Catch ex As Exception
            MsgBox(ex.Message)
        End Try
    End Sub
    ''' <summary>
    ''' Returns True only after the XML file is written. A failed folder check or any exception
    ''' returns False.
    ''' </summary>
    Public Function BackupBDSegurancaEmXML(ByVal Caminho As String, ByVal NomeArq As String, ByVal Comando As String) As Boolean

        Dim ds As DataSet
        Try
            ' The ComCLS folder check is used here, not the local VerificaDiretorio, because its
            ' Boolean result lets the backup stop before querying.
            If Not ComCLS.VerificaDiretorio(Caminho) Then
                MsgBox("Erro ao efetuar backup dos dados", MsgBoxStyle.Critical, Config.paf_nome)
                Exit Function
            End If

            ' Comando runs against the main data connection, and Config.TemWEB is passed through,
            ' so the result follows the current web setting.
            ds = ComCLS.RetornaDataSet(Config.ConexaoDados, Comando, ClassesMisterChefNet.Configuracoes.Config.TemWEB, True)
            ' The path is plain concatenation, so Caminho needs a trailing separator. Without it
            ' the file name is glued onto the folder name.
            ds.WriteXml(Caminho & NomeArq)

            If Not ds Is Nothing Then ds.Dispose()

            BackupBDSegurancaEmXML = True

        Catch ex As Exception
            MsgBox(ex.Message, MsgBoxStyle.Critical, Config.paf_nome)
        End Try
    End Function
    ''' <summary>
    ''' Shows the neighbourhood form after the shared save, rights, store and restore sequence. The
    ''' result starts as False, so every early Exit Function returns False. True is set only after
    ''' the user has been put back.
    ''' </summary>
    Public Function TelaCadastroBairros(ByVal PedeSenha As Boolean, ByVal WebS As Boolean) As Boolean
        Dim tela As FRM_Cadastro_Bairros
        Try
            TelaCadastroBairros = False
            ' UsuarioArmazenaLogado runs first so that every later VoltaUsuarioLogado call has a
            ' saved user to go back to.
            If Not UsuarioArmazenaLogado() Then
                TelaCadastroBairros = False
                Exit Function
            End If
            ' With PedeSenha, a cancelled or failed password prompt ends here, before any state is
            ' changed. A successful prompt switches the logged user, so the rights check below is
            ' done for the user who typed the password.
            If PedeSenha Then
                If Not TelaPassword(False, "CADASTRO DE BAIRROS", "Visualizar", True) Then
                    Exit Function
                End If
                If Not UsuarioTrocaLogado() Then Exit Function
            End If
            ' A denied user gets the message, and the saved user is put back before returning
            ' False.
            If Not ComCLS.ChecaDireitoAcesso("CADASTRO DE BAIRROS", Config.ConfigUsuarioCodigo, "", CStr(0), CStr(0), CStr(0), CStr(1)) Then
                MontaMsgBox("Acesso negado!", 3, Config.paf_nome)
                VoltaUsuarioLogado()
                Exit Function
            End If
            ' The original web flag is recorded before Config.TemWEB is overwritten with WebS.
            ' VoltaTemOriginalWEB at the end is its counterpart.
            If Not ValorTemOriginalWEB() Then
                TelaCadastroBairros = False
                Exit Function
            End If
            Config.TemWEB = WebS
            If Not TrocaLojaPadrao() Then
                VoltaTemOriginalWEB()
                VoltaUsuarioLogado()
                Exit Function
            End If
            ' The form's insert, save and delete flags are read from ComCLS.Retorno1, Retorno2 and
            ' Retorno3 after the access check. ShowDialog blocks until the form closes, and the
            ' form is disposed before TrocaLojaPadrao runs a second time.
            tela = New FRM_Cadastro_Bairros
            tela.Inserir = ComCLS.Retorno1
            tela.Gravar = ComCLS.Retorno2
            tela.Excluir = ComCLS.Retorno3
            tela.ShowDialog()
            tela.Dispose()
            ' If this call fails, the web flag and user are restored before the function exits.
            If Not TrocaLojaPadrao() Then
                VoltaTemOriginalWEB()
                VoltaUsuarioLogado()
                Exit Function
            End If
            ' The web flag is put back before the user, the reverse of the order in which they
            ' were saved.
            If Not VoltaTemOriginalWEB() Then
                TelaCadastroBairros = False
                Exit Function
            End If
            If Not VoltaUsuarioLogado() Then
                Exit Function
            End If
            TelaCadastroBairros = True
        Catch ex As Exception
            ' Errors are both shown and passed to MontaInsertErro, and the function returns False.
            ClasseFuncoesGerais.MontaMsgErro(ex.Message, True)
            ClasseFuncoesGerais.MontaInsertErro(ex.Message)
        End Try
    End Function
    ''' <summary>
    ''' Follows the same sequence as TelaCadastroBairros. When either TrocaLojaPadrao call fails, it
    ''' returns False straight away, without calling VoltaTemOriginalWEB or VoltaUsuarioLogado. WebS
    ''' defaults to False when omitted.
    ''' </summary>
    Public Function TelaCadastroCartoesCredito(ByVal PedeSenha As Boolean, Optional ByVal WebS As Boolean = False) As Boolean
        Dim tela As FRM_Cadastro_Cartoes_Credito
        Try
            TelaCadastroCartoesCredito = False
            If Not UsuarioArmazenaLogado() Then
                TelaCadastroCartoesCredito = False
                Exit Function
            End If
            If PedeSenha Then
                If Not TelaPassword(False, "CADASTRO DE CARTÕES DE CRÉDITO", "Visualizar", True) Then
                    Exit Function
                End If
                If Not UsuarioTrocaLogado() Then Exit Function
            End If
            If Not ComCLS.ChecaDireitoAcesso("CADASTRO DE CARTÕES DE CRÉDITO", Config.ConfigUsuarioCodigo, "", CStr(0), CStr(0), CStr(0), CStr(1)) Then
                MontaMsgBox("Acesso negado!", 3, Config.paf_nome)
                VoltaUsuarioLogado()
                Exit Function
            End If
            If Not ValorTemOriginalWEB() Then
                TelaCadastroCartoesCredito = False
                Exit Function
            End If
            Config.TemWEB = WebS
            If Not TrocaLojaPadrao() Then
                Exit Function
            End If
            tela = New FRM_Cadastro_Cartoes_Credito
            tela.Inserir = ComCLS.Retorno1
            tela.Gravar = ComCLS.Retorno2
            tela.Excluir = ComCLS.Retorno3
            tela.ShowDialog()
            tela.Dispose()
            If Not TrocaLojaPadrao() Then
                Exit Function
            End If
            If Not VoltaTemOriginalWEB() Then
                TelaCadastroCartoesCredito = False
                Exit Function
            End If
            If Not VoltaUsuarioLogado() Then
                Exit Function
            End If
            TelaCadastroCartoesCredito = True
        Catch ex As Exception
            ClasseFuncoesGerais.MontaMsgErro(ex.Message, True)
            ClasseFuncoesGerais.MontaInsertErro(ex.Message)
        End Try
    End Function
    ''' <summary>
    ''' Follows the same sequence and the same early exits as TelaCadastroCartoesCredito, opening
    ''' the customer form with the three rights flags.
    ''' </summary>
    Public Function TelaCadastroClientes(ByVal PedeSenha As Boolean, Optional ByVal WebS As Boolean = False) As Boolean
        Dim tela As FRM_Cadastro_Clientes
        Try
            TelaCadastroClientes = False
            If Not UsuarioArmazenaLogado() Then
                TelaCadastroClientes = False
                Exit Function
            End If
            If PedeSenha Then
                If Not TelaPassword(False, "CADASTRO DE CLIENTES", "Visualizar", True) Then
                    Exit Function
                End If
                If Not UsuarioTrocaLogado() Then Exit Function
            End If
            If Not ComCLS.ChecaDireitoAcesso("CADASTRO DE CLIENTES", Config.ConfigUsuarioCodigo, "", CStr(0), CStr(0), CStr(0), CStr(1)) Then
                MontaMsgBox("Acesso negado!", 3, Config.paf_nome)
                VoltaUsuarioLogado()
                Exit Function
            End If
            If Not ValorTemOriginalWEB() Then
                TelaCadastroClientes = False
                Exit Function
            End If
            Config.TemWEB = WebS
            If Not TrocaLojaPadrao() Then
                Exit Function
            End If
            tela = New FRM_Cadastro_Clientes
            tela.Inserir = ComCLS.Retorno1
            tela.Gravar = ComCLS.Retorno2
            tela.Excluir = ComCLS.Retorno3
            tela.ShowDialog()
            tela.Dispose()
            If Not TrocaLojaPadrao() Then
                Exit Function
            End If
            If Not VoltaTemOriginalWEB() Then
                TelaCadastroClientes = False
                Exit Function
            End If
            If Not VoltaUsuarioLogado() Then
                Exit Function
            End If
            TelaCadastroClientes = True
        Catch ex As Exception
            ClasseFuncoesGerais.MontaMsgErro(ex.Message, True)
            ClasseFuncoesGerais.MontaInsertErro(ex.Message)
        End Try
    End Function
    ''' <summary>
    ''' Follows the shared sequence, but the report form gets no rights flags.
    ''' </summary>
    Public Function TelaRelatoriosDescritivos(ByVal PedeSenha As Boolean, ByVal WebS As Boolean) As Boolean
        Dim tela As FRM_Relatorios
        Try
            TelaRelatoriosDescritivos = False
            If Not UsuarioArmazenaLogado() Then
                TelaRelatoriosDescritivos = False
                Exit Function
            End If
            If PedeSenha Then
                If Not TelaPassword(False, "RELATÓRIOS DESCRITIVOS", "Visualizar", True) Then
                    Exit Function
                End If
                If Not UsuarioTrocaLogado() Then Exit Function
            End If
            If Not ComCLS.ChecaDireitoAcesso("RELATÓRIOS DESCRITIVOS", Config.ConfigUsuarioCodigo, "", CStr(0), CStr(0), CStr(0), CStr(1)) Then
                MontaMsgBox("Acesso negado!", 3, Config.paf_nome)
                VoltaUsuarioLogado()
                Exit Function
            End If
            If Not ValorTemOriginalWEB() Then
                TelaRelatoriosDescritivos = False
                Exit Function
            End If
            Config.TemWEB = WebS
            If Not TrocaLojaPadrao() Then
                Exit Function
            End If
            ' Errors from the report form are shown and logged here, so the store, web flag and user
            ' are still restored, and the method then returns False.
            Dim ErroRelatorio As Boolean = False
            ' The inner Try keeps a form error from skipping the second TrocaLojaPadrao call and
            ' the restore steps that follow it.
            Try
                tela = New FRM_Relatorios
                tela.ShowDialog()
                tela.Dispose()
            Catch ex As Exception
                ClasseFuncoesGerais.MontaMsgErro(ex.Message, True)
                ClasseFuncoesGerais.MontaInsertErro(ex.Message)
                ErroRelatorio = True
            End Try
            If Not TrocaLojaPadrao() Then
                Exit Function
            End If
            If Not VoltaTemOriginalWEB() Then
                TelaRelatoriosDescritivos = False
                Exit Function
            End If
            If Not VoltaUsuarioLogado() Then
                Exit Function
            End If
            ' The result is True only when the restore steps succeeded and the report form raised
            ' no error.
            TelaRelatoriosDescritivos = Not ErroRelatorio
        Catch ex As Exception
            ClasseFuncoesGerais.MontaMsgErro(ex.Message, True)
            ClasseFuncoesGerais.MontaInsertErro(ex.Message)
        End Try
    End Function
    ''' <summary>
    ''' Follows the same sequence as TelaCadastroCartoesCredito for the accounts payable form.
    ''' </summary>
    Public Function TelaCadastroContasPagar(ByVal PedeSenha As Boolean, ByVal WebS As Boolean) As Boolean
        Dim tela As FRM_Cadastro_Contas_Pagar
        Try
            TelaCadastroContasPagar = False
            If Not UsuarioArmazenaLogado() Then
                TelaCadastroContasPagar = False
                Exit Function
            End If
            If PedeSenha Then
                If Not TelaPassword(False, "CADASTRO DE CONTAS A PAGAR", "Visualizar", True) Then
                    Exit Function
                End If
                If Not UsuarioTrocaLogado() Then Exit Function
            End If
            If Not ComCLS.ChecaDireitoAcesso("CADASTRO DE CONTAS A PAGAR", Config.ConfigUsuarioCodigo, "", CStr(0), CStr(0), CStr(0), CStr(1)) Then
                MontaMsgBox("Acesso negado!", 3, Config.paf_nome)
                VoltaUsuarioLogado()
                Exit Function
            End If
            If Not ValorTemOriginalWEB() Then
                TelaCadastroContasPagar = False
                Exit Function
            End If
            Config.TemWEB = WebS
            If Not TrocaLojaPadrao() Then
                Exit Function
            End If
            tela = New FRM_Cadastro_Contas_Pagar
            tela.Inserir = ComCLS.Retorno1
            tela.Gravar = ComCLS.Retorno2
            tela.Excluir = ComCLS.Retorno3
            tela.ShowDialog()
            tela.Dispose()
            If Not TrocaLojaPadrao() Then
                Exit Function
            End If
            If Not VoltaTemOriginalWEB() Then
                TelaCadastroContasPagar = False
                Exit Function
            End If
            If Not VoltaUsuarioLogado() Then
                Exit Function
            End If
            TelaCadastroContasPagar = True
        Catch ex As Exception
            ClasseFuncoesGerais.MontaMsgErro(ex.Message, True)
            ClasseFuncoesGerais.MontaInsertErro(ex.Message)
        End Try
    End Function
    ''' <summary>
    ''' Follows the shared sequence with a different rights check and different form flag names.
    ''' Errors here are only shown in a message box, not passed to MontaInsertErro.
    ''' </summary>
    Public Function TelaCadastroDesconto(ByVal ComPWD As Boolean, ByVal ComWEB As Boolean) As Boolean
        Dim tela As FRM_Cadastro_Desconto
        Try
            TelaCadastroDesconto = False
            If Not UsuarioArmazenaLogado() Then
                TelaCadastroDesconto = False
                Exit Function
            End If
            If ComPWD Then
                If Not TelaPassword(False, "CADASTRO DE DESCONTOS", "Visualizar", True) Then
                    Exit Function
                End If
                If Not UsuarioTrocaLogado() Then Exit Function
            End If
            ' Uses acessoConfirma with an extra False argument in place of ChecaDireitoAcesso. The
            ' rights flags are still read from ComCLS.Retorno1 to Retorno3 afterwards.
            If Not ComCLS.acessoConfirma("CADASTRO DE DESCONTOS", Config.ConfigUsuarioCodigo, "", CStr(0), CStr(0), CStr(0), CStr(1), False) Then
                MsgBox("Acesso negado !", MsgBoxStyle.Exclamation + MsgBoxStyle.OkOnly, Config.paf_nome)
                VoltaUsuarioLogado()
                Exit Function
            End If
            ' The web flag is replaced only when the original was recorded successfully. Otherwise
            ' the function returns False.
            If ValorTemOriginalWEB() Then
                Config.TemWEB = ComWEB
            Else
                TelaCadastroDesconto = False
                Exit Function
            End If
            If Not TrocaLojaPadrao() Then Exit Function
            ' The same three rights flags go to arzIST, arzUPD and arzDEL on this form.
            tela = New FRM_Cadastro_Desconto
            tela.arzIST = ComCLS.Retorno1
            tela.arzUPD = ComCLS.Retorno2
            tela.arzDEL = ComCLS.Retorno3
            tela.ShowDialog()
            tela.Dispose()

            If Not TrocaLojaPadrao() Then Exit Function

            If Not VoltaTemOriginalWEB() Then
                TelaCadastroDesconto = False
                Exit Function
            End If
            ' The result here is simply whether putting back the saved user succeeded.
            If VoltaUsuarioLogado() Then
                TelaCadastroDesconto = True
            Else
                TelaCadastroDesconto = False
            End If
        Catch ex As Exception
            MsgBox(ex.Message)
        End Try
    End Function
    ''' <summary>
    ''' Follows the same sequence as TelaCadastroCartoesCredito for the supplier form.
    ''' </summary>
    Public Function TelaCadastroFornecedor(ByVal PedeSenha As Boolean, ByVal WebS As Boolean) As Boolean
        Dim tela As FRM_Cadastro_Fornecedor
        Try
            TelaCadastroFornecedor = False
            If Not UsuarioArmazenaLogado() Then
                TelaCadastroFornecedor = False
                Exit Function
            End If
            If PedeSenha Then
                If Not TelaPassword(False, "CADASTRO DE FORNECEDORES", "Visualizar", True) Then
                    Exit Function
                End If
                If Not UsuarioTrocaLogado() Then Exit Function
            End If
            If Not ComCLS.ChecaDireitoAcesso("CADASTRO DE FORNECEDORES", Config.ConfigUsuarioCodigo, "", CStr(0), CStr(0), CStr(0), CStr(1)) Then
                MontaMsgBox("Acesso negado!", 3, Config.paf_nome)
                VoltaUsuarioLogado()
                Exit Function
            End If
            If Not ValorTemOriginalWEB() Then
                TelaCadastroFornecedor = False
                Exit Function
            End If
            Config.TemWEB = WebS
            If Not TrocaLojaPadrao() Then
                Exit Function
            End If
            tela = New FRM_Cadastro_Fornecedor
            tela.Inserir = ComCLS.Retorno1
            tela.Gravar = ComCLS.Retorno2
            tela.Excluir = ComCLS.Retorno3
            tela.ShowDialog()
            tela.Dispose()
            If Not TrocaLojaPadrao() Then
                Exit Function
            End If
            If Not VoltaTemOriginalWEB() Then
                TelaCadastroFornecedor = False
                Exit Function
            End If
            If Not VoltaUsuarioLogado() Then
                Exit Function
            End If
            TelaCadastroFornecedor = True
        Catch ex As Exception
            ClasseFuncoesGerais.MontaMsgErro(ex.Message, True)
            ClasseFuncoesGerais.MontaInsertErro(ex.Message)
        End Try
    End Function
    ''' <summary>
    ''' Follows the shared sequence for the employee form. The Web parameter defaults to False when
    ''' omitted.
    ''' </summary>
    Public Function TelaCadastroFuncionarios(ByVal Password As Boolean, Optional ByVal Web As Boolean = False) As Boolean
        Dim tela As FRM_Cadastro_Funcionarios
        Try
            TelaCadastroFuncionarios = False
            If Not UsuarioArmazenaLogado() Then
                TelaCadastroFuncionarios = False
                Exit Function
            End If
            If Password Then
                If Not TelaPassword(False, "CADASTRO DE FUNCIONÁRIOS", "Visualizar", True) Then
                    Exit Function
                End If
                If Not UsuarioTrocaLogado() Then Exit Function
            End If
            ' The third argument here is Nothing, where the other screens pass an empty string.
            If Not ComCLS.ChecaDireitoAcesso("CADASTRO DE FUNCIONÁRIOS", Config.ConfigUsuarioCodigo, Nothing, CStr(0), CStr(0), CStr(0), CStr(1)) Then
                MontaMsgBox("Acesso negado !", 3, Config.paf_nome)
                VoltaUsuarioLogado()
                Exit Function
            End If
            If ValorTemOriginalWEB() Then
                Config.TemWEB = Web
            Else
                TelaCadastroFuncionarios = False
                Exit Function
            End If
            If Not TrocaLojaPadrao() Then
                Exit Function
            End If
            ' On this form the rights flags are named AllowInsert, AllowUpdate and AllowDelete.
            tela = New FRM_Cadastro_Funcionarios
            tela.AllowInsert = ComCLS.Retorno1
            tela.AllowUpdate = ComCLS.Retorno2
            tela.AllowDelete = ComCLS.Retorno3
            tela.ShowDialog()
            tela.Dispose()
            If Not TrocaLojaPadrao() Then
                Exit Function
            End If
            If Not VoltaTemOriginalWEB() Then
                TelaCadastroFuncionarios = False
                Exit Function
            End If

            ' The function returns True only when the saved user is put back.
            If Not VoltaUsuarioLogado() Then
                Exit Function
            End If
            TelaCadastroFuncionarios = True
        Catch ex As Exception
            ClasseFuncoesGerais.MontaMsgErro(ex.Message, True)
            ClasseFuncoesGerais.MontaInsertErro(ex.Message)
        End Try
    End Function

End Module
