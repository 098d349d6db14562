Imports System.Data.SqlClient
Imports ClassesMisterChefNet
Imports ClassesMisterChefNet.Configuracoes
Imports ClassesMisterChefNet.BancoDados.Util

''' <summary>
''' Rotinas de banco de dados que os itens do menu Banco de Dados chamam (backup antes das
''' alterações, juntar banco, trocar loja, data de movimento e produtos Peltebex), escritas a partir
''' das chamadas e das rotinas vizinhas.
''' </summary>
Partial Public Class Frm_Ferramentas
    Inherits System.Windows.Forms.Form

    ''' <summary>
    ''' Backup completo do banco local em C:\Ms\MisterChefNet\Dados\, com o motivo e a data/hora no
    ''' nome do arquivo (MISTERCHEFNET_Zera Caixa_yyyyMMdd_HHmmss.bak).
    ''' </summary>
    Private Function BackupDataBase(ByVal Motivo As String) As Boolean
        BackupDataBase = False
        Try
            Dim Conexao As New SqlConnection("data source=" & Config.ServidorDadosLocal & ";database=master; UID=" & Config.UsuarioDadosLocal & "; pwd=" & Config.SenhaDadosLocal & ";Pooling = false;")
            Dim Comando As New SqlCommand("BACKUP DATABASE @DBName TO DISK = @FileName", Conexao)
            Comando.Parameters.AddWithValue("@DBName", Config.dtBaseMDB)
            Comando.Parameters.AddWithValue("@FileName", "C:\Ms\MisterChefNet\Dados\" & Config.dtBaseMDB & "_" & Motivo & "_" & Format(Now, "yyyyMMdd_HHmmss") & ".bak")
            Comando.CommandTimeout = 0
            Conexao.Open()
            Comando.ExecuteNonQuery()
            Conexao.Close()
            BackupDataBase = True
        Catch ex As Exception
            ClasseFuncoesGerais.MontaMsgErro(ex.Message, True)
            ClasseFuncoesGerais.MontaInsertErro(ex.Message)
        End Try
    End Function

#Region "Juntar Banco de Dados"
    ''' <summary>
    ''' Junta ao banco em uso as linhas das tabelas escolhidas (lista "Juncao") de outro
    ''' MISTERCHEFNET.MDF, atachado como JUNCAO e desatachado no fim.
    ''' </summary>
    Private Function JuntarBancoDados() As Boolean
        JuntarBancoDados = False
        Try
            If TelaSeletorTabelas("Juncao") = False Then Exit Function

            Dim mdffile As String = ProcuraArquivoSalvar("MISTERCHEFNET.MDF", "C:\MS\MISTERCHEFNET\DADOS\", "Bancos SQL (*.mdf)|*.mdf")
            If mdffile = "" Then Exit Function
            If UCase(mdffile) = "C:\MS\MISTERCHEFNET\DADOS\MISTERCHEFNET.MDF" Then
                MontaMsgBoxLocal("O arquivo escolhido nao pode ser o usado pelo Mister Chef.net !", 2, "Ferramentas.net")
                Exit Function
            End If
            Dim ldffile As String = Mid(mdffile, 1, Len(mdffile) - 4) & "_log.LDF"

            If MontaMsgBoxLocal("Juntar as tabelas escolhidas do banco " & mdffile & " ao banco em uso?", 5, "Ferramentas.net") = MsgBoxResult.No Then Exit Function

            Me.Cursor = Cursors.WaitCursor
            If BackupDataBase("Juntar Banco") = False Then
                MontaMsgBoxLocal("Erro ao fazer backup do banco MISTERCHEFNET !", 2, "Ferramentas.net")
                Exit Function
            End If

            If DBUtil.AtacharSQL("JUNCAO", mdffile, ldffile) = False Then
                MontaMsgBoxLocal("Erro ao tentar atachar o banco a juntar !", 3, "Ferramentas.net")
                Exit Function
            End If

            Dim ii As Integer = 1
            Try
                While TabelaEscolhida(ii).Tabela <> ""
                    Dim Tabela As String = "[" & Replace(TabelaEscolhida(ii).Tabela, "]", "]]") & "]"
                    If DBUtil.QueryExecuteBD(Config.ConexaoDadosLocal, "INSERT INTO " & Tabela & " SELECT * FROM [JUNCAO].dbo." & Tabela, False, True, False) = False Then
                        MontaMsgBoxLocal("Erro ao juntar a tabela " & TabelaEscolhida(ii).Tabela & "!", 3, "Ferramentas.net")
                        Exit Function
                    End If
                    ii += 1
                End While
            Finally
                DBUtil.DesatacharSQL("JUNCAO", False)
            End Try

            MontaMsgBoxLocal("Banco de dados juntado com sucesso !", 1, "Ferramentas.net")
            JuntarBancoDados = True
        Catch ex As Exception
            ClasseFuncoesGerais.MontaMsgErro(ex.Message, True)
            ClasseFuncoesGerais.MontaInsertErro(ex.Message)
        Finally
            Me.Cursor = Cursors.Default
        End Try
    End Function
#End Region

#Region "Trocar Numero de Loja"
    ''' <summary>
    ''' Troca o número da loja escolhida pelo número digitado em todas as tabelas do banco que têm a
    ''' coluna [Loja], e no cadastro [Lojas].
    ''' </summary>
    Private Function TrocaLojaBancoDados() As Boolean
        TrocaLojaBancoDados = False
        Try
            If TelaEscolheLoja() = False Then Exit Function
            Dim LojaAntiga As String = arzLoja(1).Numero

            If Not TelaSeletorValor(Controles.TextoNumerico.TipoFormatacao.Numerico) Then Exit Function
            Dim LojaNova As Integer = CInt(CDbl2(VarRetorno))

            If MontaMsgBoxLocal("Trocar a loja " & LojaAntiga & " pela loja " & LojaNova & " em todo o banco de dados?", 5, "Ferramentas.net") = MsgBoxResult.No Then Exit Function

            Me.Cursor = Cursors.WaitCursor
            If BackupDataBase("Troca Loja") = False Then
                MontaMsgBoxLocal("Erro ao fazer backup do banco MISTERCHEFNET !", 2, "Ferramentas.net")
                Exit Function
            End If

            Dim oDs As DataSet = ComCLS.RetornaDataSet(Config.ConexaoDados, "SELECT TABLE_NAME FROM INFORMATION_SCHEMA.COLUMNS WHERE COLUMN_NAME = 'Loja' ORDER BY TABLE_NAME", False, True)
            Using Conexao As New SqlConnection(Config.ConexaoDados)
                Conexao.Open()
                For Each Linha As DataRow In oDs.Tables(0).Rows
                    Dim Comando As New SqlCommand("UPDATE [" & Replace(Linha.Item("TABLE_NAME").ToString, "]", "]]") & "] SET [Loja] = @LojaNova WHERE [Loja] = @LojaAntiga", Conexao)
                    Comando.Parameters.AddWithValue("@LojaNova", LojaNova)
                    Comando.Parameters.AddWithValue("@LojaAntiga", CInt(LojaAntiga))
                    Comando.CommandTimeout = 0
                    Comando.ExecuteNonQuery()
                Next
                Dim ComandoLojas As New SqlCommand("UPDATE [Lojas] SET [Código Loja] = @LojaNova WHERE [Código Loja] = @LojaAntiga", Conexao)
                ComandoLojas.Parameters.AddWithValue("@LojaNova", LojaNova)
                ComandoLojas.Parameters.AddWithValue("@LojaAntiga", CInt(LojaAntiga))
                ComandoLojas.ExecuteNonQuery()
            End Using

            MontaMsgBoxLocal("Loja trocada com sucesso !", 1, "Ferramentas.net")
            TrocaLojaBancoDados = True
        Catch ex As Exception
            ClasseFuncoesGerais.MontaMsgErro(ex.Message, True)
            ClasseFuncoesGerais.MontaInsertErro(ex.Message)
        Finally
            Me.Cursor = Cursors.Default
        End Try
    End Function
#End Region

#Region "Ajustar Data de Movimento"
    ''' <summary>
    ''' Passa para a data digitada a [Data Movimento] dos lançamentos locais do caixa em aberto
    ''' ([Caixa Local], [ECF Log Local] e [ECF Item Log Local]).
    ''' </summary>
    Private Function AjustarDataMovimento() As Boolean
        AjustarDataMovimento = False
        Try
            If Not TelaSeletorValor(Controles.TextoNumerico.TipoFormatacao.Data) Then Exit Function
            If Not IsDate(VarRetorno) Then
                MontaMsgBoxLocal("Data invalida !", 2, "Ferramentas.net")
                Exit Function
            End If
            Dim DataMovimento As Date = CDate(VarRetorno)

            If MontaMsgBoxLocal("Ajustar a data de movimento do caixa aberto para " & Format(DataMovimento, "dd/MM/yyyy") & "?", 5, "Ferramentas.net") = MsgBoxResult.No Then Exit Function

            Me.Cursor = Cursors.WaitCursor
            If BackupDataBase("Ajusta Data Movimento") = False Then
                MontaMsgBoxLocal("Erro ao fazer backup do banco MISTERCHEFNET !", 2, "Ferramentas.net")
                Exit Function
            End If

            Using Conexao As New SqlConnection(Config.ConexaoDadosLocal)
                Conexao.Open()
                Dim Transacao As SqlTransaction = Conexao.BeginTransaction
                Try
                    For Each Tabela As String In New String() {"[Caixa Local]", "[ECF Log Local]", "[ECF Item Log Local]"}
                        Dim Comando As New SqlCommand("UPDATE " & Tabela & " SET [Data Movimento] = @DataMovimento", Conexao, Transacao)
                        Comando.Parameters.AddWithValue("@DataMovimento", DataMovimento.Date)
                        Comando.ExecuteNonQuery()
                    Next
                    Transacao.Commit()
                Catch ex As Exception
                    Transacao.Rollback()
                    Throw
                End Try
            End Using

            MontaMsgBoxLocal("Data de movimento ajustada com sucesso !", 1, "Ferramentas.net")
            AjustarDataMovimento = True
        Catch ex As Exception
            ClasseFuncoesGerais.MontaMsgErro(ex.Message, True)
            ClasseFuncoesGerais.MontaInsertErro(ex.Message)
        Finally
            Me.Cursor = Cursors.Default
        End Try
    End Function
#End Region

#Region "Ajustar Produtos Peltebex"
    ''' <summary>
    ''' Grava nos produtos de cada loja o imposto Peltebex configurado para ela
    ''' (Peltebex › Configurar Imposto, tabela [ConfiguracaoImpostoWelsaren]).
    ''' </summary>
    Private Function AjustaProdutoPeltebex() As Boolean
        AjustaProdutoPeltebex = False
        Try
            Dim oDs As DataSet = ComCLS.RetornaDataSet(Config.ConexaoDadosLocal, "SELECT [CodigoLoja], [Imposto] FROM [ConfiguracaoImpostoWelsaren]", False, True)
            If oDs.Tables(0).Rows.Count = 0 Then
                MontaMsgBoxLocal("Nenhum imposto Peltebex configurado !", 2, "Ferramentas.net")
                Exit Function
            End If

            If MontaMsgBoxLocal("Ajustar o imposto dos produtos pelo imposto Peltebex de cada loja?", 5, "Ferramentas.net") = MsgBoxResult.No Then Exit Function

            Using Conexao As New SqlConnection(Config.ConexaoDados)
                Conexao.Open()
                For Each Linha As DataRow In oDs.Tables(0).Rows
                    Dim Comando As New SqlCommand("UPDATE [Estoque] SET [Imposto] = @Imposto WHERE [Loja] = @Loja", Conexao)
                    Comando.Parameters.AddWithValue("@Imposto", Linha.Item("Imposto"))
                    Comando.Parameters.AddWithValue("@Loja", Linha.Item("CodigoLoja"))
                    Comando.ExecuteNonQuery()
                Next
            End Using

            MontaMsgBoxLocal("Produtos ajustados com sucesso !", 1, "Ferramentas.net")
            AjustaProdutoPeltebex = True
        Catch ex As Exception
            ClasseFuncoesGerais.MontaMsgErro(ex.Message, True)
            ClasseFuncoesGerais.MontaInsertErro(ex.Message)
        End Try
    End Function
#End Region

End Class
