' Adds cash-register and point-of-sale database routines to the shared class: clearing box tables
' after a closing, logging TEF operations, creating the master user, deciding whether a card may
' close without movement, writing scheduled-change history, reading a table's counters and
' creating a default RF.ini. Most methods build SQL or Execute text by concatenation and hand it
' to QueryExecuteBD, InserirAtualizaRegistro or ProcuraCampos1, while the history rows use a
' parameterised SqlCommand. Each method catches its own exceptions and reports them through MsgBox
' or MontaMsgErro/MontaInsertErro, so callers get False or Nullo rather than an exception.
' PermiteFecharContaSemMovimentacao depends on ValidaContadorMaximo, which returns
' ProcuraCampos1's Retorno1.
Imports ClassesMisterChefNet.BancoDados.Util
Imports ClassesMisterChefNet.Configuracoes
Imports Util
Imports Util.Conversoes

Namespace ClassesMisterChefNet
Partial Public Class ClasseFuncoesGerais

    ''' <summary>
    ''' Runs a fixed sequence of clean-up statements, some on the local connection (ConnL) and some
    ''' on the remote one (ConnR), and stops at the first one that fails; statements already run are
    ''' not undone here. Importação chooses between two paths: the import path resets flags for one
    ''' closing of one store and empties local copies, and the other path drops deleted monitor rows
    ''' and clears pending flags. The result is True only when every statement on the chosen path
    ''' succeeds.
    ''' </summary>
    Public Function TabelasCaixaDelete(ByVal arzCaixa As String, ByVal ConnL As String, ByVal ConnR As String, ByVal Importação As Boolean, _
    ByVal CxUnificado As String, ByVal Fechamento As String, ByVal Loja As String, _
    Optional ByVal validaEnvioInformacoesTabelaECF As Boolean = False, _
    Optional ByVal limparFechamentosRecebidos As Boolean = False) As Boolean
        TabelasCaixaDelete = False

        Try
            ' The cut-off date comes from the Caixa section of misterchefnet.ini, and the default
            ' shown applies when the key is absent.
            Dim dataEnviaECF As String = Me.CampoRetornoINI("Caixa", "Envia Pendencias Tabelas ECF", "01/01/2014", "C:\ms\misterchefnet\misterchefnet.ini")
            ' The cut-off date is passed to the procedure only when the caller asks for it and the
            ' INI value parses as a date; otherwise the procedure runs without an argument.
            If validaEnvioInformacoesTabelaECF And Not String.IsNullOrWhiteSpace(dataEnviaECF) And IsDate(dataEnviaECF) Then
                If Not QueryExecuteBD(ConnL, "Execute Fechamento_Caixa_Limpa_Locais " & Util.Data.banco(dataEnviaECF, False), False, True, False) Then TabelasCaixaDelete = False : Exit Function
            Else
                If Not QueryExecuteBD(ConnL, "Execute Fechamento_Caixa_Limpa_Locais", False, True, False) Then TabelasCaixaDelete = False : Exit Function
            End If

            ' Compared with case-sensitive <>, unlike the server and database test on the import
            ' path, which ignores case.
            If Config.ServidorDados <> Config.ServidorDadosLocal Then
                If Not QueryExecuteBD(ConnL, "DELETE FROM [INVETARIO_SPED]", False, True, False) Then TabelasCaixaDelete = False : Exit Function
            End If

            ' Runs on both paths, always filtered by this box only.
            If Not QueryExecuteBD(ConnR, "DELETE FROM [Cartões Pagos Local] WHERE [Nº Caixa] = " & Converters.crtNumero(arzCaixa), False, True, False) Then TabelasCaixaDelete = False : Exit Function

            If Importação Then
                ' The sales-order closing data is purged only when either the server name or the
                ' database name differs from its local counterpart; for example, "SRV" and "srv"
                ' count as equal.
                If Not String.Equals(Config.ServidorDados, Config.ServidorDadosLocal, StringComparison.CurrentCultureIgnoreCase) Or Not String.Equals(Config.BancoDados, Config.BancoDadosLocal, StringComparison.CurrentCultureIgnoreCase) Then
                    If Not QueryExecuteBD(ConnL, "PedidoVendas_DadosFechamento_Delete " & Converters.crtNumero(Loja) & "," & Converters.crtNumero(arzCaixa) & "," & Converters.crtNumero(Fechamento), False, True, False) Then TabelasCaixaDelete = False : Exit Function
                End If

                ' These two updates cover both ways a row may belong to this box: under its own
                ' number with no unified box, or with this box recorded as the unified box.
                If Not QueryExecuteBD(ConnR, "UPDATE [Conta Corrente Assinada] SET [Gravar em Moviment] = 0 WHERE [Nº Caixa] = " & Converters.crtNumero(arzCaixa) & " AND [Nº Fechamento] = " & Converters.crtNumero(Fechamento) & " AND [Loja] = " & Converters.crtNumero(Loja) & " AND [Nº Caixa Unificado] IS NULL", False, True, False) Then TabelasCaixaDelete = False : Exit Function
                If Not QueryExecuteBD(ConnR, "UPDATE [Conta Corrente Assinada] SET [Gravar em Moviment] = 0 WHERE [Nº Caixa Unificado] = " & Converters.crtNumero(arzCaixa) & " AND [Nº Fechamento] = " & Converters.crtNumero(Fechamento) & " AND [Loja] = " & Converters.crtNumero(Loja), False, True, False) Then TabelasCaixaDelete = False : Exit Function

                ' These three local tables are emptied completely, not filtered by box, store or
                ' closing.
                If Not QueryExecuteBD(ConnL, "DELETE FROM [Conta Corrente Assinada Local]", False, True, False) Then TabelasCaixaDelete = False : Exit Function
                If Not QueryExecuteBD(ConnL, "DELETE FROM [Livros Fiscais Local]", False, True, False) Then TabelasCaixaDelete = False : Exit Function
                If Not QueryExecuteBD(ConnL, "DELETE FROM [Mapa Resumo Local]", False, True, False) Then TabelasCaixaDelete = False : Exit Function

                ' Optional step that removes the received-closing record for exactly this box,
                ' closing and store.
                If limparFechamentosRecebidos Then
                    If Not QueryExecuteBD(ConnL, "DELETE FROM [fechamentos recebidos] WHERE [Nº Caixa] = " & Converters.crtNumero(arzCaixa) & " AND [Nº Fechamento] = " & Converters.crtNumero(Fechamento) & " AND [Loja] = " & Converters.crtNumero(Loja), False, True, False) Then TabelasCaixaDelete = False : Exit Function
                End If
            Else
                If Not QueryExecuteBD(ConnL, "DELETE FROM [Monitor] WHERE [Apagado] = 1", False, True, False) Then TabelasCaixaDelete = False : Exit Function

                ' The account rows are matched by CxUnificado, while the fiscal-book and
                ' summary-map updates below are matched by arzCaixa.
                If Not QueryExecuteBD(ConnR, "UPDATE [Conta Corrente Assinada] SET [Gravar em Moviment] = 0 WHERE [Nº Caixa Unificado] = " & Converters.crtNumero(CxUnificado) & " AND [Gravar em Moviment] = 1", False, True, False) Then TabelasCaixaDelete = False : Exit Function
                If Not QueryExecuteBD(ConnR, "UPDATE [Livros Fiscais] SET [Gravar em Moviment] = 0 WHERE [Nº Caixa] = " & Converters.crtNumero(arzCaixa) & " AND [Gravar em Moviment] = 1", False, True, False) Then TabelasCaixaDelete = False : Exit Function
                If Not QueryExecuteBD(ConnR, "UPDATE [Mapa Resumo] SET [Gravar em Moviment] = 0 WHERE [Nº Caixa] = " & Converters.crtNumero(arzCaixa) & " AND [Gravar em Moviment] = 1", False, True, False) Then TabelasCaixaDelete = False : Exit Function
                ' Runs on ConnR and only stamps the closing number on pending rows; their pending
                ' flag stays 1.
                If Not QueryExecuteBD(ConnR, "UPDATE [Mapa Resumo Local] SET [Nº Fechamento] = " & Converters.crtNumero(Fechamento) & " WHERE [Nº Caixa] = " & Converters.crtNumero(arzCaixa) & " AND [Gravar em Moviment] = 1", False, True, False) Then TabelasCaixaDelete = False : Exit Function
            End If

            TabelasCaixaDelete = True
        Catch ex As Exception
            ' The message is shown, and the function returns the False set at entry.
            MsgBox(ex.Message)
        End Try
    End Function

    ''' <summary>
    ''' Writes one TEF log row through TEFLOG_Insert, passing Config.TemWEB on to
    ''' InserirAtualizaRegistro. Returns True only when that insert succeeds; an exception is
    ''' reported and logged, and the result stays False.
    ''' </summary>
    Public Function Insere_TEF(ByVal TEFAdministradora As String, ByVal TEFValor As String, ByVal TEFOperacao As String, ByVal TEFControle As String) As Boolean
        Insere_TEF = False

        Try
            ' A non-numeric value or control number is replaced with 0 before numeric formatting;
            ' for example, TEFValor "abc" is sent as 0.
            If Not IsNumeric(TEFValor) Then TEFValor = 0
            If Not IsNumeric(TEFControle) Then TEFControle = 0

            Dim Exec_sql_GRV As String = "Execute TEFLOG_Insert "
            Exec_sql_GRV += Converters.Formata_Texto_Dados(TEFAdministradora)
            Exec_sql_GRV += "," & Converters.Formata_Numerico_Dados(TEFValor)
            Exec_sql_GRV += "," & Converters.Formata_Texto_Dados(TEFOperacao)
            Exec_sql_GRV += "," & Converters.Formata_Numerico_Dados(TEFControle)
            If Me.InserirAtualizaRegistro(Config.ConexaoDados, Exec_sql_GRV, Config.TemWEB) Then
                Insere_TEF = True
            Else
                Insere_TEF = False
                Exit Function
            End If
        Catch ex As Exception
            MontaMsgErro(ex.Message, True)
            MontaInsertErro(ex.Message)
        End Try
    End Function

    ''' <summary>
    ''' Creates the fixed master employee, code 9999, for the given store, then grants that employee
    ''' access to the same store. Every field except the password and the store is a literal; dates
    ''' are empty and the manager and e-mail flags are True.
    ''' </summary>
    Public Function UsuarioMasterInsert(ByVal Loja As String) As Boolean
        UsuarioMasterInsert = False

        Try
            Dim Exec_sql_GRV As String
            Exec_sql_GRV = "Execute Funcionarios_Inserir_Registro "
            Exec_sql_GRV += Converters.Formata_Numerico_Dados("9999") ' 1 Código
            Exec_sql_GRV += "," & Converters.Formata_Texto_Dados("USUARIO MASTER") ' 2 Nome
            Exec_sql_GRV += "," & Converters.Formata_Texto_Dados("USUARIO MASTER") ' 3 Apelido
            Exec_sql_GRV += "," & Converters.Formata_Texto_Dados("") ' 4 Empresa
            Exec_sql_GRV += "," & Converters.Formata_Texto_Dados("") ' 5 CNPJ
            Exec_sql_GRV += "," & Converters.Formata_Texto_Dados("") ' 6 Endereço
            Exec_sql_GRV += "," & Converters.Formata_Texto_Dados("") ' 7 Cidade
            Exec_sql_GRV += "," & Converters.Formata_Texto_Dados("") ' 8 Estado
            Exec_sql_GRV += "," & Converters.Formata_Texto_Dados("") ' 9 CEP
            Exec_sql_GRV += "," & Converters.Formata_Texto_Dados("") ' 10 Fone
            Exec_sql_GRV += "," & Converters.Formata_Texto_Dados("") ' 11 Fax
            Exec_sql_GRV += "," & Converters.Formata_Texto_Dados("") ' 12 E-mail
            Exec_sql_GRV += "," & Converters.Formata_Texto_Dados("") ' 13 Contato
            Exec_sql_GRV += "," & Converters.Formata_Texto_Dados("") ' 14 Observações
            Exec_sql_GRV += "," & Converters.Formata_Data_Dados_ST("") ' 15 Data Pagto Comissão
            Exec_sql_GRV += "," & Converters.Formata_Data_Dados_ST("") '16 Data Cadastro
            Exec_sql_GRV += "," & Converters.Formata_Data_Dados_ST("") '17 Data Alteração
            Exec_sql_GRV += "," & Converters.Formata_Booelano_Dados(True) ' 18 Enviar E-mail
            Exec_sql_GRV += "," & Converters.Formata_Texto_Dados("") ' 19 E-mail Autorização
            ' The password is read from the Geral section of the configuration INI and encrypted
            ' with CriptografaMisterChef. It is then wrapped in quotes by hand instead of going
            ' through Formata_Texto_Dados.
            Exec_sql_GRV += ",'" & UsarCPTO.CriptografaMisterChef(Config.LeDadoArquivoIni("Geral", "Senha Usuario Master", "1234"), True) & "'" ' 20 Senha Operação
            Exec_sql_GRV += "," & Converters.Formata_Numerico_Dados(0) ' 21 Visualização
            Exec_sql_GRV += "," & Converters.Formata_Booelano_Dados(True) ' 22 Gerente
            Exec_sql_GRV += "," & Converters.Formata_Texto_Dados("DIREITA") ' 23 Forma Digitação
            Exec_sql_GRV += "," & Converters.Formata_Texto_Dados("") ' 24 Senha Materia
            Exec_sql_GRV += "," & Converters.Formata_Numerico_Dados(Loja) ' 25 Loja
            Exec_sql_GRV += "," & Converters.Formata_Booelano_Dados(False) ' 26 Todas Lojas
            Exec_sql_GRV += "," & Converters.Formata_Numerico_Dados(0) ' 27 Permite fazer Sangria 

            ' Passes False instead of Config.TemWEB, unlike Insere_TEF.
            If Me.InserirAtualizaRegistro(Config.ConexaoDados, Exec_sql_GRV, False) Then
                UsuarioMasterInsert = True
            Else
                UsuarioMasterInsert = False
                Exit Function
            End If

            ' The result of the access insert is not checked, so the return value reflects only
            ' the employee insert.
            Dim SQL_Funcionarios_add As String
            SQL_Funcionarios_add = "Execute FuncionariosAcessoLojaInsert "
            SQL_Funcionarios_add += Converters.Formata_Numerico_Dados(9999)
            SQL_Funcionarios_add += "," & Converters.Formata_Numerico_Dados(Loja)
            Me.InserirAtualizaRegistro(Config.ConexaoDados, SQL_Funcionarios_add, False)
        Catch ex As Exception
            MontaMsgErro(ex.Message, True)
            MontaInsertErro(ex.Message)
        End Try
    End Function

    ''' <summary>
    ''' Whether a card's bill may close (the card screens' rule): one with movement always may. One
    ''' without may when it was registered at the entrance and minimum consumption is charged, or
    ''' when, with the free pass on, the operator asks for the pass and holds the right "RECEBER
    ''' CARTAO ZERADO". Every refusal shows its message here.
    ''' </summary>
    Public Function PermiteFecharContaSemMovimentacao(ByVal CadastroPortaria As Boolean, ByVal Mesa As String) As Boolean
        Try
            ' Any nonzero maximum counter for the table or card counts as movement, and the bill
            ' may close at once.
            If Util.Conversoes.Converters.C_dblCampo(ValidaContadorMaximo(Config.ConexaoDados, Mesa)) <> 0 Then Return True

            If CadastroPortaria And Config.Config_Cartao_Cobrar_Consumacao Then Return True

            If Config.Config_Cartao_Imprimi_Free_Pass Then
                ' Any answer other than Yes refuses without a further message; after Yes, the
                ' answer is the result of acessoConfirma for the operator in Config.
                If MsgBox(FrmVenda & " sem movimentação, deseja imprimir FREE PASS ?", MsgBoxStyle.Question + MsgBoxStyle.YesNo, Config.paf_nome) <> MsgBoxResult.Yes Then Return False
                Return acessoConfirma("RECEBER CARTAO ZERADO", Config.ConfigUsuarioCodigo, Config.ConfigGuidUsuario, 0, 0, 0, 1, True)
            End If

            ' Reached only when there is no movement, no charged entrance registration and no
            ' free-pass option.
            MsgBox(FrmVenda & " sem movimentação !", MsgBoxStyle.Exclamation, Config.paf_nome)
        Catch ex As Exception
            MontaMsgErro(ex.Message, True)
            MontaInsertErro(ex.Message)
        End Try
        ' Also reached after an exception, so a failure never allows the bill to close.
        Return False
    End Function

    ''' <summary>
    ''' The history row of a scheduled price change, written before the product's price takes it:
    ''' the time of the run, the product and store, the price before and the new one.
    ''' </summary>
    Public Function AjustePrecoInsert(ByVal StringConn As String, ByVal DataHora As Date, ByVal CodigoProduto As String, ByVal Loja As String,
                                      ByVal PrecoVenda As String, ByVal NovoPreco As String, ByVal TemWEB As Boolean) As Boolean
        ' Both prices are converted to decimal by C_decCampo before they become the @Anterior and
        ' @Novo parameters.
        Return AjusteHistoricoInsert(StringConn, "INSERT INTO [Ajuste Preço] ([Data Hora], [Código Produto], [Loja], [Preço Venda], [Novo Preço]) VALUES (@DataHora, @Produto, @Loja, @Anterior, @Novo)",
                                     DataHora, CodigoProduto, Loja, Util.Conversoes.Converters.C_decCampo(PrecoVenda), Util.Conversoes.Converters.C_decCampo(NovoPreco))
    End Function

    ''' <summary>
    ''' The history row of a scheduled change of the "não exibir no cardápio" flag, as
    ''' AjustePrecoInsert writes for a price.
    ''' </summary>
    Public Function AjusteNaoExibirnocardapioInsert(ByVal StringConn As String, ByVal DataHora As Date, ByVal CodigoProduto As String, ByVal Loja As String,
                                                    ByVal NaoExibir As String, ByVal NovoNaoExibir As String, ByVal TemWEB As Boolean) As Boolean
        ' Both flag values are converted by CBool2, so the history columns receive Boolean
        ' parameters.
        Return AjusteHistoricoInsert(StringConn, "INSERT INTO [Ajuste Não Exibir no Cardápio] ([Data Hora], [Código Produto], [Loja], [Não exibir no cardápio], [Atualização não Exibir no Cardápio]) VALUES (@DataHora, @Produto, @Loja, @Anterior, @Novo)",
                                     DataHora, CodigoProduto, Loja, CBool2(NaoExibir), CBool2(NovoNaoExibir))
    End Function

    ' The history rows go to the central base (TemWEB's web service takes no parameters).
    Private Function AjusteHistoricoInsert(ByVal StringConn As String, ByVal Comando As String, ByVal DataHora As Date, ByVal CodigoProduto As String,
                                           ByVal Loja As String, ByVal Anterior As Object, ByVal Novo As Object) As Boolean
        Try
            ' The Using block closes the connection even when the command throws.
            Using cn As New System.Data.SqlClient.SqlConnection(StringConn)
                Dim cmd As New System.Data.SqlClient.SqlCommand(Comando, cn)
                cmd.Parameters.AddWithValue("@DataHora", DataHora)
                ' The product code is sent as a double. The store goes through CInt, which rounds
                ' half to even, so "2.5" becomes 2 and "3.5" becomes 4.
                cmd.Parameters.AddWithValue("@Produto", Util.Conversoes.Converters.C_dblCampo(CodigoProduto))
                cmd.Parameters.AddWithValue("@Loja", CInt(Util.Conversoes.Converters.C_dblCampo(Loja)))
                ' AddWithValue takes the SQL type from the object the caller supplies: decimal for
                ' prices and Boolean for the display flag.
                cmd.Parameters.AddWithValue("@Anterior", Anterior)
                cmd.Parameters.AddWithValue("@Novo", Novo)
                cn.Open()
                cmd.ExecuteNonQuery()
            End Using
            ' True means the command ran without an exception; the number of affected rows is not
            ' checked.
            Return True
        Catch ex As Exception
            MontaMsgErro(ex.Message, True)
            MontaInsertErro(ex.Message)
        End Try
        Return False
    End Function

    ''' <summary>
    ''' Returns the Contador field that ProcuraCampos1 leaves in Retorno1 after running the
    ''' maximum-counter procedure for the table. When nothing is found or an exception occurs, it
    ''' returns Nullo.
    ''' </summary>
    Public Function ValidaContadorMaximo(ByVal StringConnR As String, ByVal arzMesa As String) As String
        ValidaContadorMaximo = Nullo
        Try
            If ProcuraCampos1("Contador", StringConnR, "Execute Movimentacao_Seleciona_Maximo_Contador_Inteiros " & Converters.crtNumero(arzMesa), False) Then
                ValidaContadorMaximo = Retorno1
            Else
                ValidaContadorMaximo = Nullo
            End If
        Catch ex As Exception
            MsgBox(ex.Message)
        End Try
    End Function

    ''' <summary>
    ''' Returns the highest Contador Unico among the table's open movement rows (Encerrado = 0)
    ''' through ProcuraCampos1's Retorno1. When the lookup fails or an exception occurs, it returns
    ''' Nullo.
    ''' </summary>
    Public Function ContadorUnicoRetorna(ByVal StringConnR As String, ByVal arzMesa As String) As String
        ContadorUnicoRetorna = Nullo
        Try
            If ProcuraCampos1("Contador Unico", StringConnR, "SELECT MAX([Contador Unico]) as [Contador Unico] FROM [Movimentação] WHERE [Encerrado] = 0 AND [Mesa] = " & Converters.crtNumero(arzMesa), False) Then
                ContadorUnicoRetorna = Retorno1
            Else
                ContadorUnicoRetorna = Nullo
            End If
        Catch ex As Exception
            MsgBox(ex.Message)
        End Try
    End Function

    ''' <summary>
    ''' Creates RF.ini with default general settings only when the file does not exist yet. An
    ''' existing file is left untouched and the function returns False; True means the file was
    ''' created and filled.
    ''' </summary>
    Public Function GerarRFINI() As Boolean
        GerarRFINI = False

        Try
            If System.IO.File.Exists("c:\ms\misterchefnet\RF.ini") Then
                GerarRFINI = False
                Exit Function
            Else
                ' The empty file is written first so that the INI writes below have an existing
                ' file to update.
                Util.FileIO.Grava_Arquivo_Texto("c:\ms\misterchefnet\RF.ini", "")
            End If

            Me.EscreveDadoArquivoIni("CONFIGURACOES GERAIS", "Serial", "1", "c:\ms\misterchefnet\RF.ini")
            Me.EscreveDadoArquivoIni("CONFIGURACOES GERAIS", "Licenca", "30000", "c:\ms\misterchefnet\RF.ini")
            Me.EscreveDadoArquivoIni("CONFIGURACOES GERAIS", "RF Inicial", "1", "c:\ms\misterchefnet\RF.ini")
            Me.EscreveDadoArquivoIni("CONFIGURACOES GERAIS", "RF Final", "1", "c:\ms\misterchefnet\RF.ini")
            Me.EscreveDadoArquivoIni("CONFIGURACOES GERAIS", "2500", "1", "c:\ms\misterchefnet\RF.ini")
            Me.EscreveDadoArquivoIni("CONFIGURACOES GERAIS", "Venda", "MESA", "c:\ms\misterchefnet\RF.ini")
            Me.EscreveDadoArquivoIni("CONFIGURACOES GERAIS", "Checar Mensagens", "1", "c:\ms\misterchefnet\RF.ini")
            Me.EscreveDadoArquivoIni("CONFIGURACOES GERAIS", "PedidoEnviado", "1", "c:\ms\misterchefnet\RF.ini")
            ' The path differs from the one above only in letter case, which Windows treats as the
            ' same file.
            Me.GravaSeparadorTxt("C:\Ms\Misterchefnet\RF.ini")

            GerarRFINI = True
        Catch ex As Exception
            MontaMsgErro(ex.Message, True)
            MontaInsertErro(ex.Message)
        End Try
    End Function

End Class
End Namespace
