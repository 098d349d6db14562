' Loads startup settings into the shared Config object from database queries, from fixed-position
' fields of the arqSEG text and from the INI file named by Config.arqConfig. The TEF, loyalty and
' Sócio Torcedor loaders catch their own exceptions and log them through cErro instead of
' rethrowing, so a failed load leaves defaults or earlier values in Config. IniciarSocioTorcedor
' reads Config.Config_SocioTorcedor, so LerConfiguracaoSocioTorcedor must run first.
' IniciarSocioTorcedor and LerConfiguracaoEstado have no handler, so their exceptions reach the
' caller.
Imports System.DirectoryServices
Imports System.Management
Imports System.Data.SqlClient
Imports System.Data.OleDb
Imports System.IO.Ports
Imports Util
Imports System.Security.Cryptography
Imports System.Data
Imports System.Math
Imports System.Drawing.Printing
Imports RenroNex
Imports Vendas
Imports ClassesMisterChefNet
Imports ClassesMisterChefNet.Configuracoes
Imports System.Web
Imports System.Transactions
Imports System.Net.Mail

Namespace ClassesMisterChefNet
Partial Public Class ClasseFuncoesGerais
    ''' <summary>
    ''' Created on the first enabled call to IniciarSocioTorcedor and reused on later calls, so the
    ''' integration object outlives a single start.
    ''' </summary>
    Private _socioTorcedor As IntegracaoSocioTorcedor.SocioTorcedor

#Region "Configurações"

    '''<summary>
    ''' Método para carregar as configurações do Tef dll
    ''' </summary>
    ''' <remarks></remarks>
    Public Sub LerConfiguracoesTefDll(ByVal conexaoBD As String)

        Try
            Dim dtConfiguracoesTef As DataTable = GetDataTable(conexaoBD, "Execute Configuracoes_Tef_Seleciona", True)

            Dim listaConfiguracoesTef As New List(Of ConfiguracoesTefDll)
            ' Every row of the result is mapped, not only the selected one, so that one can stand
            ' in when no row is marked as selected.
            For Each dRow As DataRow In dtConfiguracoesTef.Rows

                'poupar codigo na declarção do objeto.
                Dim conftef = New ConfiguracoesTefDll With _
                                             {.Id = Convert.ToInt32(dRow("Id")),
                .NomeTef = Convert.ToString(dRow("NomeTef")),
                .CodigoLoja = Convert.ToString(dRow("CodigoLoja")),
                .Servidor = Convert.ToString(dRow("Servidor")),
                .NumeroTerminal = Convert.ToString(dRow("NumeroTerminal")),
                .NumeroVias = Convert.ToInt32(dRow("NumeroVias")),
                .TefSelecionado = Convert.ToBoolean(dRow("TefSelecionado")),
                .Porta = Convert.ToString(dRow("Porta")),
                .Estabelecimento = Convert.ToString(dRow("Estabelecimento")),
                .Protocolo = Convert.ToString(dRow("Protocolo")),
                .HabilitarCieloPremia = Convert.ToBoolean(dRow("HabilitarCieloPremia")),
                .PermitirCreditoParcelado = Convert.ToBoolean(dRow("PermitirCreditoParcelado"))}

                listaConfiguracoesTef.Add(conftef)
            Next

            ' When several rows have TefSelecionado set, the first one in query order wins.
            Config.ConfiguracaoTefDll = (From dado In listaConfiguracoesTef
              Where dado.TefSelecionado = True).FirstOrDefault

            'Caso não tenha nenhum tef selecionado, pega o primeiro da listagem.
            If IsNothing(Config.ConfiguracaoTefDll) Then
                ' First throws on an empty list. The catch block then sets a configuration named
                ' "Outros", so an empty table ends in the same state as a failed query.
                Config.ConfiguracaoTefDll = listaConfiguracoesTef.First
            End If

            ' For SiTef or Auttar, splitting credit-card payments over several receipts and the
            ' dedicated-TEF mode are switched off, whatever values were loaded earlier.
            If Config.ConfiguracaoTefDll.NomeTef.ToUpper = "SITEF" Or Config.ConfiguracaoTefDll.NomeTef.ToUpper = "AUTTAR" Then
                Config.Config_Perifericos_Dividir_Varios_Cupons_Cartao_Credito = False
                Config.Config_Perifericos_TEF_Dedicado = False
            End If

            ' Any name other than SITEF loads the Auttar table, including names that did not pass
            ' the check above. Only the SiTef query filters by the selected configuration's Id.
            If Config.ConfiguracaoTefDll.NomeTef.ToUpper = "SITEF" Then
                Config.DtBandeirasCartao = GetDataTable(Config.ConexaoDados, "SELECT * FROM BandeirasCartao WHERE Tef = " & Config.ConfiguracaoTefDll.Id, True)
            Else 'Quando for auttar
                Config.DtBandeirasCartao = GetDataTable(Config.ConexaoDados, "SELECT * FROM BandeirasCartaoAuttar", True)
            End If
        Catch ex As Exception
            ' On any failure only NomeTef is set. Other code sees "Outros" and default values for
            ' the remaining properties.
            Dim configuracoesTef = New ConfiguracoesTefDll With _
                                            {.NomeTef = "Outros"}
            Config.ConfiguracaoTefDll = configuracoesTef
            KeyBloqueado(False)
            Me.cErro.GravaLogErro(ex, Me, "", False)
        End Try
    End Sub


    ''' <summary>
    ''' Método para carregar dados na config de Fidelidade
    ''' </summary>
    ''' <param name="ConexaoBD"></param>
    ''' <remarks></remarks>
    Public Sub LerConfiguracoesFidelidade(ByVal ConexaoBD As String)
        Try
            Dim dtFidelidade = GetDataTable(ConexaoBD, "Execute Configuracoes_FidelidadeWeb_Seleciona", True)

            ' A missing or empty result leaves every loyalty setting at its earlier value. Only
            ' the first row is read.
            If (dtFidelidade IsNot Nothing) AndAlso dtFidelidade.Rows.Count > 0 Then

                ' Each column is copied only when it is not DBNull, so a null column keeps
                ' whatever Config already held instead of resetting it.
                If Not IsDBNull(dtFidelidade.Rows(0)("FidelidadeWeb")) Then
                    Config.Config_Fidelidade_FidelidadeWeb = Convert.ToBoolean(dtFidelidade.Rows(0)("FidelidadeWeb"))
                End If

                If Not IsDBNull(dtFidelidade.Rows(0)("SaldoPontoRecebimento")) Then
                    Config.Config_Fidelidade_SaldoPontoRecebimento = Convert.ToBoolean(dtFidelidade.Rows(0)("SaldoPontoRecebimento"))
                End If

                If Not IsDBNull(dtFidelidade.Rows(0)("ImprimirSaldo")) Then
                    Config.Config_Fidelidade_ImprimirSaldo = Convert.ToBoolean(dtFidelidade.Rows(0)("ImprimirSaldo"))
                End If

                If Not IsDBNull(dtFidelidade.Rows(0)("AbrirTelaFidelidadeWebAutomaticamente")) Then
                    Config.Config_Fidelidade_AbrirTeladeFidelidadeWebAutomaticamente = Convert.ToBoolean(dtFidelidade.Rows(0)("AbrirTelaFidelidadeWebAutomaticamente"))
                End If

                If Not IsDBNull(dtFidelidade.Rows(0)("EnderecoServico")) Then
                    Config.Config_Fidelidade_EnderecoServico = Convert.ToString(dtFidelidade.Rows(0)("EnderecoServico"))
                End If

                If Not IsDBNull(dtFidelidade.Rows(0)("TokenServico")) Then
                    Config.Config_Fidelidade_TokenServico = Convert.ToString(dtFidelidade.Rows(0)("TokenServico"))
                End If

                If Not IsDBNull(dtFidelidade.Rows(0)("RedeNome")) Then
                    Config.Config_Fidelidade_RedeNome = Convert.ToString(dtFidelidade.Rows(0)("RedeNome"))
                End If

                If Not IsDBNull(dtFidelidade.Rows(0)("DominioId")) Then
                    Config.Config_Fidelidade_DominioId = Convert.ToInt32(dtFidelidade.Rows(0)("DominioId"))
                End If

                If Not IsDBNull(dtFidelidade.Rows(0)("LojaIdFidelidade")) Then
                    Config.Config_Fidelidade_LojaId = Convert.ToInt32(dtFidelidade.Rows(0)("LojaIdFidelidade"))
                End If

                If Not IsDBNull(dtFidelidade.Rows(0)("ExpiracaoPonto")) Then
                    Config.Config_Fidelidade_ExpiracaoPonto = Convert.ToInt32(dtFidelidade.Rows(0)("ExpiracaoPonto"))
                End If

                If Not IsDBNull(dtFidelidade.Rows(0)("DiasParaConsultarPontos")) Then
                    Config.Config_Fidelidade_DiasParaConsultarPontos = Convert.ToInt32(dtFidelidade.Rows(0)("DiasParaConsultarPontos"))
                End If

                If Not IsDBNull(dtFidelidade.Rows(0)("PontoDobroSemanaAniversario")) Then
                    Config.Config_Fidelidade_PontoDobroSemanaAniversario = Convert.ToBoolean(dtFidelidade.Rows(0)("PontoDobroSemanaAniversario"))
                End If

                If Not IsDBNull(dtFidelidade.Rows(0)("FatorConversaoPontoCompra")) Then
                    ' Read as Decimal so the points conversion factor keeps its fractional part.
                    Config.Config_Fidelidade_FatorConversaoPontoCompra = Convert.ToDecimal(dtFidelidade.Rows(0)("FatorConversaoPontoCompra"))
                End If
            End If
        Catch ex As Exception
            cErro.GravaLogErro(ex, Me, "", False)
        End Try
    End Sub

    ''' <summary>
    ''' Método para ler as configurações de Sócio Torcedor
    ''' </summary>
    ''' <param name="arqSEG"></param>
    ''' <remarks></remarks>
    Public Sub LerConfiguracaoSocioTorcedor(ByVal arqSEG As String, ByVal ConexaoBD As String)
        Try
            ' Reset to a disabled configuration first, so that Habilitado is False if the arqSEG
            ' flag is off, the table is empty or anything below throws.
            Config.Config_SocioTorcedor = New IntegracaoSocioTorcedor.ConfigSocioTorcedor(False, False, "", "", "", "", "", "", "", "", "", "")
            Dim socioTorcedorSeg As String = Mid(arqSEG, 2871, 10).Trim
            ' The trimmed 10-character field at position 2871 is the switch. For example, "1"
            ' enables loading, while an empty field becomes "0" and skips it. A non-numeric value
            ' makes ToInt16 throw, which the catch block logs, leaving the disabled default in
            ' place.
            If (Convert.ToInt16(IIf((socioTorcedorSeg.Length > 0), socioTorcedorSeg, "0")) = 1) Then
                Dim dtSocioTorcedor = GetDataTable(ConexaoBD, "Execute ConfiguracoesSocioTorcedorSeleciona", True)
                If (dtSocioTorcedor IsNot Nothing) AndAlso dtSocioTorcedor.Rows.Count > 0 Then
                    ' Values come from the first row only. The stored Senha passes through
                    ' UsarCPTO.CriptografaMisterChef with False before it is stored. The two FTP
                    ' directories come from the INI file, with "FTPBema/OUT/" and "FTPBema/IN/"
                    ' used when the keys are missing.
                    Config.Config_SocioTorcedor = New IntegracaoSocioTorcedor.ConfigSocioTorcedor(Convert.ToBoolean(dtSocioTorcedor.Rows(0)("Habilitado")),
                                                      Convert.ToBoolean(dtSocioTorcedor.Rows(0)("GravarLog")),
                                                      Convert.ToString(dtSocioTorcedor.Rows(0)("CaminhoIntegracao")),
                                                      Convert.ToString(dtSocioTorcedor.Rows(0)("NomeArquivoAssociado")),
                                                      Convert.ToString(dtSocioTorcedor.Rows(0)("NomeArquivoProduto")),
                                                      Convert.ToString(dtSocioTorcedor.Rows(0)("ServidorFTP")),
                                                      Convert.ToString(dtSocioTorcedor.Rows(0)("Porta")),
                                                      Convert.ToString(dtSocioTorcedor.Rows(0)("Usuario")),
                                                      UsarCPTO.CriptografaMisterChef(Convert.ToString(dtSocioTorcedor.Rows(0)("Senha")), False),
                                                      Convert.ToString(dtSocioTorcedor.Rows(0)("CaminhoSaidaIntegracao")),
                                                      Config.LeDadoArquivoIni("Socio Torcedor", "DiretorioParaBaixarArquivos", "FTPBema/OUT/", Config.arqConfig),
                                                      Config.LeDadoArquivoIni("Socio Torcedor", "DiretorioParaSubirArquivos", "FTPBema/IN/", Config.arqConfig))
                End If

            End If

        Catch ex As Exception
            Me.cErro.GravaLogErro(ex, Me, "", False)
        End Try
    End Sub


    ''' <summary>
    ''' Método para iniciar a Integração com Sócio Torcedor
    ''' </summary>
    ''' <remarks></remarks>
    Public Sub IniciarSocioTorcedor()
        ' Reading Habilitado requires Config.Config_SocioTorcedor to be assigned.
        ' LerConfiguracaoSocioTorcedor assigns it even when the feature is off.
        If Config.Config_SocioTorcedor.Habilitado = True Then
            If _socioTorcedor Is Nothing Then
                _socioTorcedor = New IntegracaoSocioTorcedor.SocioTorcedor()
            End If
            ' IniciaSocioTorcedor and CarregarArquivos run on every enabled call, even when the
            ' instance is reused, so calling this twice starts the integration again and reloads
            ' its files.
            _socioTorcedor.IniciaSocioTorcedor(Config.Config_SocioTorcedor)
            _socioTorcedor.CarregarArquivos()
        End If
    End Sub
    Private Sub LerConfiguracaoEstado(ByVal arqSEG As String)
        ' A non-blank 100-character field at position 631 of arqSEG takes priority, and the INI
        ' file is then not read.
        If (Meio(arqSEG, 631, 100).Trim <> "") Then
            Config.ConfigEstado = Meio(arqSEG, 631, 100).Trim
        Else
            ' The current ConfigEstado is passed as the default, so a missing INI key returns the
            ' current value. The third test below then leaves it unchanged.
            Dim estadoIni As String = Util.ConfigFile.Ler("Dados do Cliente", "Estado", Config.ConfigEstado, Config.arqConfig)
            ' "NENHUM" and an empty value are both ignored, so either one keeps the current state.
            ' For example, an INI value of "SP" replaces a current "RJ", while "NENHUM" keeps
            ' "RJ".
            If estadoIni <> "NENHUM" And estadoIni <> "" And estadoIni <> Config.ConfigEstado Then
                Config.ConfigEstado = estadoIni
            End If
        End If
    End Sub

#End Region

End Class
End Namespace
