' Loads general settings from the "Configuracoes_Geral" procedure into the shared Config object
' and the ConfigLoja value, in two passes. The first pass uses the connection string passed in and
' reads the store number, address and contact fields, the default CFOP codes, the tax flags and
' the consumer-data prompts. The second pass runs only when TerminalOffLine is false. It calls the
' same procedure on Config.ConexaoDados and reads the BNF numbering range, series and system
' version. Each pass reads only the first row and has its own error handler, so a failure in the
' first pass does not stop the second.
Imports ClassesMisterChefNet.Configuracoes

Namespace ClassesMisterChefNet
    Partial Public Class ClasseFuncoesGerais

        ''' <summary>
        ''' Returns nothing and writes straight into shared configuration. A column that is null
        ''' usually leaves the earlier value in place, so results from earlier calls can remain.
        ''' </summary>
        Private Sub LerConfiguracoesGeral(ByVal ConexaoBD As String)
            'Config Geral
            Try
                ' The Using block disposes the DataSet once the first row has been copied into
                ' Config.
                Using tabela As DataSet = Me.RetornaDataSet(ConexaoBD, "Execute Configuracoes_Geral", False, True)

                    ' When the procedure returns no rows, nothing in this block runs. That
                    ' includes the CFOP defaults below, so every field keeps whatever value it had
                    ' before.
                    If tabela.Tables(0).Rows.Count <> 0 Then
                        ' The store number goes to ConfigLoja directly, not to a member of Config.
                        If Not IsDBNull(tabela.Tables(0).Rows(0)("Nº Loja")) Then
                            ConfigLoja = Convert.ToString(tabela.Tables(0).Rows(0)("Nº Loja"))
                        End If

                        If Not IsDBNull(tabela.Tables(0).Rows(0)("Bairro")) Then
                            Config.ConfigBairro = Convert.ToString(tabela.Tables(0).Rows(0)("Bairro"))
                        End If

                        If Not IsDBNull(tabela.Tables(0).Rows(0)("DDD")) Then
                            Config.ConfigDDD = Convert.ToString(tabela.Tables(0).Rows(0)("DDD"))
                        End If

                        If Not IsDBNull(tabela.Tables(0).Rows(0)("País")) Then
                            Config.ConfigPais = Convert.ToString(tabela.Tables(0).Rows(0)("País"))
                        End If

                        ' The default is assigned first and replaced only by a non-null value that
                        ' has characters other than spaces. For example, "   " keeps 5401. The
                        ' spaces are removed only for this check, so a replacing value is stored
                        ' as read, without trimming.
                        Config.ConfigCFOP_Substituicao = "5401"
                        If Not IsDBNull(tabela.Tables(0).Rows(0)("CFOP Substituicao")) Then
                            If Replace(CType(tabela.Tables(0).Rows(0)("CFOP Substituicao"), String), " ", "") <> "" Then
                                Config.ConfigCFOP_Substituicao = CType(tabela.Tables(0).Rows(0)("CFOP Substituicao"), String)
                            End If
                        End If

                        Config.ConfigCFOP_Tributado = "5101"
                        If Not IsDBNull(tabela.Tables(0).Rows(0)("CFOP Tributado")) Then
                            If Replace(CType(tabela.Tables(0).Rows(0)("CFOP Tributado"), String), " ", "") <> "" Then
                                Config.ConfigCFOP_Tributado = CType(tabela.Tables(0).Rows(0)("CFOP Tributado"), String)
                            End If
                        End If

                        Config.ConfigCFOP_Servico = "5933"
                        If Not IsDBNull(tabela.Tables(0).Rows(0)("cfop_servico")) Then
                            If Replace(CType(tabela.Tables(0).Rows(0)("cfop_servico"), String), " ", "") <> "" Then
                                Config.ConfigCFOP_Servico = CType(tabela.Tables(0).Rows(0)("cfop_servico"), String)
                            End If
                        End If

                        ' Unlike the CFOP checks above, this compares the raw value with ""
                        ' without removing spaces. A value of "  " therefore passes the check and
                        ' is stored trimmed, as an empty string.
                        Config.ConfigNatureza_Operacao = "102/5405"
                        If Not IsDBNull(tabela.Tables(0).Rows(0)("Natureza Operacao")) Then
                            If tabela.Tables(0).Rows(0)("Natureza Operacao") <> "" Then
                                Config.ConfigNatureza_Operacao = Convert.ToString(tabela.Tables(0).Rows(0)("Natureza Operacao")).Trim()
                            End If
                        End If

                        ' A null here sets the flag to False explicitly. Most other flags in this
                        ' method keep their previous value on null.
                        If IsDBNull(tabela.Tables(0).Rows(0)("Simples Estadual")) Then
                            Config.ConfigSimples_Estadual = False
                        Else
                            Config.ConfigSimples_Estadual = Convert.ToBoolean(tabela.Tables(0).Rows(0)("Simples Estadual"))
                        End If

                        If Not IsDBNull(tabela.Tables(0).Rows(0)("Mensagem Simples ICMS")) Then
                            Config.ConfigSimples_Mensagem_ICMS = Convert.ToString(tabela.Tables(0).Rows(0)("Mensagem Simples ICMS"))
                        End If

                        If Not IsDBNull(tabela.Tables(0).Rows(0)("Mensagem Simples ICMS 2")) Then
                            Config.ConfigSimples_Mensagem_ICMS_2 = Convert.ToString(tabela.Tables(0).Rows(0)("Mensagem Simples ICMS 2"))
                        End If

                        ' The column is converted to a string and then passed to CBool. This
                        ' accepts "True" or "False" as well as numeric strings such as "1" or "0".
                        ' Any other text throws, and the Catch below handles it.
                        If Not IsDBNull(tabela.Tables(0).Rows(0)("CIB")) Then
                            Config.Config_Geral_CIB = CBool(Convert.ToString(tabela.Tables(0).Rows(0)("CIB")))
                        End If

                        ' A null falls back to 5202. Any other value is trimmed and stored even if
                        ' it ends up empty, because there is no empty check here.
                        If IsDBNull(tabela.Tables(0).Rows(0)("CFOP Devolucao")) Then
                            Config.Config_CFOP_Devolucao = "5202"
                        Else
                            Config.Config_CFOP_Devolucao = CType(tabela.Tables(0).Rows(0)("CFOP Devolucao"), String).Trim()
                        End If

                        If Not IsDBNull(tabela.Tables(0).Rows(0)("Sodexho")) Then
                            Config.Config_Geral_Sodexho = CBool(Convert.ToString(tabela.Tables(0).Rows(0)("Sodexho")))
                        End If

                        If Not IsDBNull(tabela.Tables(0).Rows(0)("Pedir Dados Consumidor NFD")) Then
                            Config.Config_Pedir_Dados_Consumidor_NFD = CBool(Convert.ToString(tabela.Tables(0).Rows(0)("Pedir Dados Consumidor NFD")))
                        End If

                        If Not IsDBNull(tabela.Tables(0).Rows(0)("Pedir Dados Consumidor ECF")) Then
                            Config.Config_Pedir_Dados_Consumidor_ECF = CBool(Convert.ToString(tabela.Tables(0).Rows(0)("Pedir Dados Consumidor ECF")))
                        End If

                        If Not IsDBNull(tabela.Tables(0).Rows(0)("Galetos")) Then
                            Config.Config_Geral_Galetos = CBool(Convert.ToString(tabela.Tables(0).Rows(0)("Galetos")))
                        End If

                        ' Both null and an exact empty string map to Nullo. Anything else is
                        ' trimmed and stored, so a value made only of spaces becomes an empty
                        ' string.
                        If IsDBNull(tabela.Tables(0).Rows(0)("CFOP Cortesia")) Then
                            Config.ConfigCFOP_Cortesia = Nullo
                        Else
                            If tabela.Tables(0).Rows(0)("CFOP Cortesia") = "" Then
                                Config.ConfigCFOP_Cortesia = Nullo
                            Else
                                Config.ConfigCFOP_Cortesia = CType(tabela.Tables(0).Rows(0)("CFOP Cortesia"), String).Trim()
                            End If
                        End If

                        If Not IsDBNull(tabela.Tables(0).Rows(0)("Nota Fiscal Avulsa")) Then
                            Config.Config_Geral_NFD_Avulsa = CBool(Convert.ToString(tabela.Tables(0).Rows(0)("Nota Fiscal Avulsa")))
                        End If

                        If Not IsDBNull(tabela.Tables(0).Rows(0)("Email")) Then
                            Config.ConfigEmail = Convert.ToString(tabela.Tables(0).Rows(0)("Email"))
                        End If

                        ' Unlike the flags above, this converts the column value to Boolean
                        ' directly, without going through a string.
                        If Not IsDBNull(tabela.Tables(0).Rows(0)("ConcessaoDF")) Then
                            Config.ConcessaoDF = CType(tabela.Tables(0).Rows(0)("ConcessaoDF"), Boolean)
                        End If

                        If Not IsDBNull(tabela.Tables(0).Rows(0)("EnderecoCliFinalNaNfeRetornoConsignacao")) Then
                            Config.ConfigEnderecoCliFinalNaNfeRetornoConsignacao = CType(tabela.Tables(0).Rows(0)("EnderecoCliFinalNaNfeRetornoConsignacao"), Boolean)
                        End If

                        If Not IsDBNull(tabela.Tables(0).Rows(0)("EnderecoCliFinalNaNfeRetornoComodato")) Then
                            Config.ConfigEnderecoCliFinalNaNfeRetornoComodato = CType(tabela.Tables(0).Rows(0)("EnderecoCliFinalNaNfeRetornoComodato"), Boolean)
                        End If

                    End If

                End Using
            Catch ex As Exception
                ' The exception is logged and swallowed. Fields assigned before the failing column
                ' keep their new values, fields after it keep their old ones, and execution
                ' continues with the second pass.
                cErro.GravaLogErro(ex, Me, "", False)
            End Try

            ' When TerminalOffLine is true, the BNF numbering and version fields are not read at
            ' all and keep their earlier values.
            If Not TerminalOffLine Then

                Try

                    ' This is the same procedure as above, but it runs on Config.ConexaoDados
                    ' instead of the parameter, and only the BNF and version columns are read from
                    ' its first row.
                    Using tabela As DataSet = Me.RetornaDataSet(Config.ConexaoDados, "Execute Configuracoes_Geral", False, True)

                        If tabela.Tables(0).Rows.Count <> 0 Then

                            ' The numbering range and series are kept as strings, and each is
                            ' updated only when its column is not null.
                            If Not IsDBNull(tabela.Tables(0).Rows(0)("Numero Inicio BNF")) Then
                                Config.Config_Geral_Numero_Inicio_BNF = Convert.ToString(tabela.Tables(0).Rows(0)("Numero Inicio BNF"))
                            End If

                            If Not IsDBNull(tabela.Tables(0).Rows(0)("Numero Fim BNF")) Then
                                Config.Config_Geral_Numero_Fim_BNF = Convert.ToString(tabela.Tables(0).Rows(0)("Numero Fim BNF"))
                            End If

                            If Not IsDBNull(tabela.Tables(0).Rows(0)("Serie BNF")) Then
                                Config.Config_Geral_Serie_BNF = Convert.ToString(tabela.Tables(0).Rows(0)("Serie BNF"))
                            End If

                            If Not IsDBNull(tabela.Tables(0).Rows(0)("Subserie BNF")) Then
                                Config.Config_Geral_Subserie_BNF = Convert.ToString(tabela.Tables(0).Rows(0)("Subserie BNF"))
                            End If

                            If Not IsDBNull(tabela.Tables(0).Rows(0)("Versão Sistema")) Then
                                Config.Config_Geral_VersaoSistema = Convert.ToString(tabela.Tables(0).Rows(0)("Versão Sistema"))
                            End If

                        End If

                    End Using

                Catch ex As Exception
                    ' As in the first pass, a failure here is only logged, so the method always
                    ' returns normally.
                    cErro.GravaLogErro(ex, Me, "", False)
                End Try

            End If

        End Sub

    End Class
End Namespace
