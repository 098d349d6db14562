' Loads peripheral-device settings into the shared Config object when the program starts or
' refreshes its settings. One flag comes from a local INI file, and the rest come from the first
' row that the Configuracoes_Perifericos_Seleciona procedure returns. Each non-null column
' overwrites one Config field; null columns leave the field as it was. The method then checks the
' turnstile integration folder: it enables or disables the integration, creates the folder if
' needed and normalises its path. Any exception is logged and swallowed, so settings already
' copied stay in place and the ones after the failing step are skipped.
#Region "Imports"

Imports System.Drawing
Imports System.IO
Imports System.Linq
Imports System.Data.SqlClient
Imports System.ComponentModel.Design
Imports System.Web.Mail
Imports System.Windows
Imports ElroTor
Imports System.Xml
Imports ClassesMisterChefNet.Configuracoes
Imports ClassesMisterChefNet.cErro
Imports ClassesMisterChefNet.ClasseQuestionario
Imports ClassesMisterChefNet.Seguranca
Imports ClassesMisterChefNet.ClasseMovimentoCaixa
Imports ClassesMisterChefNet.ClasseFuncoesGerais
Imports DevExpress.XtraEditors
Imports ClassesMisterChefNet.CtrlXeumaeTEF
Imports RalreTix.Models
Imports ICSharpCode.SharpZipLib.Zip

#End Region

Namespace ClassesMisterChefNet
Partial Public Class ClasseFuncoesGerais

    ''' <summary>
    ''' ConexaoBD is only passed on to RetornaDataSet; nothing here checks or opens it. Callers get
    ''' no result and no exception, so a failed load can be seen only in the error log.
    ''' </summary>
    Private Sub LerConfiguracoesPerifericos(ConexaoBD As String)
        Try
            ' The default "1" is used when the INI has no value; CType turns numeric strings into
            ' Boolean, so "1" gives True and "0" gives False. A value that is neither numeric nor
            ' True/False throws InvalidCastException, which the outer Catch handles, and then none
            ' of the database settings are loaded.
            Config.ConfigServicoECF = CType(Config.LeDadoArquivoIni("ECF", "Servico", "1", "C:\Ms\MisterChefNet\misterchefnet.ini"), Boolean)
            ' The Using block disposes the dataset when the block ends, including when an
            ' exception leaves it early.
            Using dsConfPer = Me.RetornaDataSet(ConexaoBD, "Execute Configuracoes_Perifericos_Seleciona", False, True)
                ' Only row 0 is read. An empty result leaves every Config field, including the
                ' turnstile flag, exactly as it was.
                If (dsConfPer.Tables(0).Rows.Count <> 0) Then
                    ' Every column is read by its exact name. A column missing from the result
                    ' throws ArgumentException, which stops the run at that point, so fields
                    ' assigned earlier keep their new values and later ones keep their old values.
                    If Not IsDBNull(dsConfPer.Tables(0).Rows(0)("Imprimir Conferência Produtos")) Then
                        Config.Config_Perifericos_Imprimir_Conferencia_Produtos = Convert.ToString(dsConfPer.Tables(0).Rows(0)("Imprimir Conferência Produtos"))
                    End If
                    If Not IsDBNull(dsConfPer.Tables(0).Rows(0)("Não Imprimir Código Interno Cupom")) Then
                        Config.Config_Perifericos_NaoImprimir_Codigo_Interno_NoCupom = Convert.ToString(dsConfPer.Tables(0).Rows(0)("Não Imprimir Código Interno Cupom"))
                    End If
                    If Not IsDBNull(dsConfPer.Tables(0).Rows(0)("Porta ECF")) Then
                        Config.Config_Perifericos_PortaECF = Convert.ToString(dsConfPer.Tables(0).Rows(0)("Porta ECF"))
                    End If
                    ' The non-short-circuit And evaluates all three parts. The ECF model is copied
                    ' only when neither Licenca_NFCe nor Licenca_SAT is set; otherwise the field
                    ' keeps its previous value.
                    If Not IsDBNull(dsConfPer.Tables(0).Rows(0)("Modelo ECF")) And Not Config.Licenca_NFCe And Not Config.Licenca_SAT Then
                        Config.Config_Perifericos_Modelo_ECF = Convert.ToString(dsConfPer.Tables(0).Rows(0)("Modelo ECF"))
                    End If
                    If Not IsDBNull(dsConfPer.Tables(0).Rows(0)("Não Aceitar Preço Zero")) Then
                        Config.Config_Perifericos_Nao_Aceitar_Preco_Zero = Convert.ToString(dsConfPer.Tables(0).Rows(0)("Não Aceitar Preço Zero"))
                    End If
                    If Not IsDBNull(dsConfPer.Tables(0).Rows(0)("Emitir Z Fechamento Caixa")) Then
                        Config.Config_Perifericos_EmitirZ_Fechamento_Caixa = Convert.ToString(dsConfPer.Tables(0).Rows(0)("Emitir Z Fechamento Caixa"))
                    End If
                    If Not IsDBNull(dsConfPer.Tables(0).Rows(0)("Modelo Gaveta")) Then
                        Config.Config_Perifericos_Modelo_Gaveta = Convert.ToString(dsConfPer.Tables(0).Rows(0)("Modelo Gaveta"))
                    End If
                    If Not IsDBNull(dsConfPer.Tables(0).Rows(0)("Controle Abertura Gaveta")) Then
                        Config.Config_Perifericos_Controle_Abertura_Gaveta = Convert.ToString(dsConfPer.Tables(0).Rows(0)("Controle Abertura Gaveta"))
                    End If
                    If Not IsDBNull(dsConfPer.Tables(0).Rows(0)("Modelo Display Torre Cliente")) Then
                        Config.Config_Perifericos_Display_Torre = Convert.ToString(dsConfPer.Tables(0).Rows(0)("Modelo Display Torre Cliente"))
                    End If
                    If Not IsDBNull(dsConfPer.Tables(0).Rows(0)("Serial Display Torre Cliente")) Then
                        Config.Config_Perifericos_Display_Torre_Serial = Convert.ToString(dsConfPer.Tables(0).Rows(0)("Serial Display Torre Cliente"))
                    End If
                    If Not IsDBNull(dsConfPer.Tables(0).Rows(0)("Modelo PinPad Pendura")) Then
                        Config.Config_Perifericos_PinPad_Pendura = Convert.ToString(dsConfPer.Tables(0).Rows(0)("Modelo PinPad Pendura"))
                    End If
                    If Not IsDBNull(dsConfPer.Tables(0).Rows(0)("Modelo Etiqueta Balança")) Then
                        Config.Config_Perifericos_Etiqueta_Balanca = Convert.ToString(dsConfPer.Tables(0).Rows(0)("Modelo Etiqueta Balança"))
                    End If
                    If Not IsDBNull(dsConfPer.Tables(0).Rows(0)("TEF Dedicado")) Then
                        Config.Config_Perifericos_TEF_Dedicado = Convert.ToString(dsConfPer.Tables(0).Rows(0)("TEF Dedicado"))
                    End If
                    If Not IsDBNull(dsConfPer.Tables(0).Rows(0)("Dividir Vários Cupons Para Cartão Crédito")) Then
                        Config.Config_Perifericos_Dividir_Varios_Cupons_Cartao_Credito = Convert.ToString(dsConfPer.Tables(0).Rows(0)("Dividir Vários Cupons Para Cartão Crédito"))
                    End If
                    If Not IsDBNull(dsConfPer.Tables(0).Rows(0)("Serial PinPad Pendura")) Then
                        Config.Config_Perifericos_PinPad_Pendura_Serial = Convert.ToString(dsConfPer.Tables(0).Rows(0)("Serial PinPad Pendura"))
                    End If
                    If Not IsDBNull(dsConfPer.Tables(0).Rows(0)("ECF Restaurante")) Then
                        Config.Config_Perifericos_ECF_Restaurante = Convert.ToString(dsConfPer.Tables(0).Rows(0)("ECF Restaurante"))
                    End If
                    If Not IsDBNull(dsConfPer.Tables(0).Rows(0)("Balança Porta Serial")) Then
                        Config.Config_Balanca_Porta = Convert.ToString(dsConfPer.Tables(0).Rows(0)("Balança Porta Serial"))
                    End If
                    If Not IsDBNull(dsConfPer.Tables(0).Rows(0)("Balança Bits por Segundo")) Then
                        Config.Config_Balanca_Bits_Segundos = Convert.ToString(dsConfPer.Tables(0).Rows(0)("Balança Bits por Segundo"))
                    End If
                    If Not IsDBNull(dsConfPer.Tables(0).Rows(0)("Balança Paridade")) Then
                        Config.Config_Balanca_Paridade = Convert.ToString(dsConfPer.Tables(0).Rows(0)("Balança Paridade"))
                    End If
                    If Not IsDBNull(dsConfPer.Tables(0).Rows(0)("Balança Bits de Dados")) Then
                        Config.Config_Balanca_Bits_Dados = Convert.ToString(dsConfPer.Tables(0).Rows(0)("Balança Bits de Dados"))
                    End If
                    If Not IsDBNull(dsConfPer.Tables(0).Rows(0)("Balança Bits de Parada")) Then
                        Config.Config_Balanca_Bits_Parada = Convert.ToString(dsConfPer.Tables(0).Rows(0)("Balança Bits de Parada"))
                    End If
                    If Not IsDBNull(dsConfPer.Tables(0).Rows(0)("BalancaProtoloco")) Then
                        Config.Config_Balanca_Protocolo = Convert.ToString(dsConfPer.Tables(0).Rows(0)("BalancaProtoloco"))
                    End If
                    If Not IsDBNull(dsConfPer.Tables(0).Rows(0)("Checar Venda Bruta")) Then
                        Config.Config_Perifericos_Checar_Venda_Bruta = Convert.ToString(dsConfPer.Tables(0).Rows(0)("Checar Venda Bruta"))
                    End If
                    If Not IsDBNull(dsConfPer.Tables(0).Rows(0)("Senha Abertura Gaveta")) Then
                        Config.Config_Perifericos_Senha_Abertura_Gaveta = Convert.ToString(dsConfPer.Tables(0).Rows(0)("Senha Abertura Gaveta"))
                    End If
                    If Not IsDBNull(dsConfPer.Tables(0).Rows(0)("G-ECF Remoto")) Then
                        Config.Config_Perifericos_GECF_Remoto = Not Config.Licenca_NFCe And Not Config.Licenca_SAT And Convert.ToString(dsConfPer.Tables(0).Rows(0)("G-ECF Remoto"))
                    End If
                    If Not IsDBNull(dsConfPer.Tables(0).Rows(0)("IPServidorTEF")) Then
                        Config.Config_Perifericos_IP_Servidor_TEF = Convert.ToString(dsConfPer.Tables(0).Rows(0)("IPServidorTEF"))
                    End If
                    If Not IsDBNull(dsConfPer.Tables(0).Rows(0)("CodigoEmpresaTEF")) Then
                        Config.Config_Perifericos_Codigo_Empresa_TEF = Convert.ToString(dsConfPer.Tables(0).Rows(0)("CodigoEmpresaTEF"))
                    End If
                    If Not IsDBNull(dsConfPer.Tables(0).Rows(0)("CaminhoArquivoIntegracaoCatraca")) Then
                        Config.Config_Perifericos_CaminhoArquivoIntegracaoCatraca = Convert.ToString(dsConfPer.Tables(0).Rows(0)("CaminhoArquivoIntegracaoCatraca"))
                    End If

                    If Not IsDBNull(dsConfPer.Tables(0).Rows(0)("MascaraIntegracaoCatraca")) Then
                        Config.Config_Perifericos_MascaraIntegracaoCatraca = Convert.ToString(dsConfPer.Tables(0).Rows(0)("MascaraIntegracaoCatraca"))
                    End If
                    If Not IsDBNull(dsConfPer.Tables(0).Rows(0)("RecebimentoComanda")) Then
                        Config.Config_Perifericos_RecebimentoComanda = Convert.ToString(dsConfPer.Tables(0).Rows(0)("RecebimentoComanda"))
                    End If
                    If Not IsDBNull(dsConfPer.Tables(0).Rows(0)("ImprimirRelatoriosImpressoraCaixa")) Then
                        Config.Config_Perifericos_Imprimir_Relatorios_Impressora_Caixa = Convert.ToString(dsConfPer.Tables(0).Rows(0)("ImprimirRelatoriosImpressoraCaixa"))
                    End If

                    ' The field tested here can still hold a path from an earlier call if the
                    ' column was null this time. Any non-empty value switches the integration on.
                    If Not String.IsNullOrEmpty(Config.Config_Perifericos_CaminhoArquivoIntegracaoCatraca) Then
                        Config.Config_Perifericos_UsandoIntegracaoCatraca = True
                        If Not Directory.Exists(Config.Config_Perifericos_CaminhoArquivoIntegracaoCatraca) Then
                            Try

                                ' Creating the directory can fail, for example on an invalid path,
                                ' a missing drive or denied access. That failure is handled by the
                                ' fallback below instead of aborting the whole load.
                                Directory.CreateDirectory((Config.Config_Perifericos_CaminhoArquivoIntegracaoCatraca))
                            Catch ex4 As Exception
                                ' The configured path is replaced by a fixed local folder, so the
                                ' integration stays on but writes to a different location than the
                                ' database states.
                                Config.Config_Perifericos_CaminhoArquivoIntegracaoCatraca = "C:\Ms\Misterchefnet\Catraca\XML\"
                                ' If the fallback folder cannot be created either, the exception
                                ' goes to the outer Catch and the trailing-backslash step is
                                ' skipped.
                                If Not Directory.Exists((Config.Config_Perifericos_CaminhoArquivoIntegracaoCatraca)) Then
                                    Directory.CreateDirectory((Config.Config_Perifericos_CaminhoArquivoIntegracaoCatraca))
                                End If
                            End Try
                        End If
                        ' This ensures the path ends with exactly one separator, so code can
                        ' append file names directly; for example "D:\Cat" becomes "D:\Cat\" and
                        ' "D:\Cat\" stays the same. IIf evaluates both branches, which is harmless
                        ' here because neither has side effects.
                        Config.Config_Perifericos_CaminhoArquivoIntegracaoCatraca = IIf((Config.Config_Perifericos_CaminhoArquivoIntegracaoCatraca.EndsWith("\")), Config.Config_Perifericos_CaminhoArquivoIntegracaoCatraca, Config.Config_Perifericos_CaminhoArquivoIntegracaoCatraca + "\")
                    Else
                        ' An empty or null path disables the integration, even if it was enabled
                        ' by an earlier call.
                        Config.Config_Perifericos_UsandoIntegracaoCatraca = False
                    End If
                End If
            End Using
        Catch ex As Exception
            ' All exceptions from the INI read, the query, the column reads and the fallback
            ' directory creation end up here.
            cErro.GravaLogErro(ex, Me, "", False)

        End Try
    End Sub

End Class
End Namespace
