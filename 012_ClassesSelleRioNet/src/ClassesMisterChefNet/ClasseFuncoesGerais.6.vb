' Loads two groups of settings from the database into shared configuration objects: purchasing
' e-mail and SMTP settings from a table query, and fiscal defaults from a stored procedure. Both
' methods read only the first row of the first returned table and copy each non-null column into
' its configuration property. A null column, or an empty result, leaves the matching property with
' whatever value it already held. Exceptions are logged instead of raised, so callers never see a
' failed load.
Namespace ClassesMisterChefNet
Partial Public Class ClasseFuncoesGerais

    Private Sub LerConfiguracoesCompras( _
        ByVal ConexaoBD As String)
        Try
            ' The data set is declared As Object, so Tables, Rows and Item are resolved by late
            ' binding at run time; a misspelled column name fails only when executed and ends up
            ' in the catch below.
            Using dtsCompras As Object = RetornaDataSet(ConexaoBD, "SELECT * FROM [Configurações Compras]", False, True)
                ' With zero rows nothing is assigned, and extra rows beyond the first are ignored.
                If dtsCompras.Tables(0).Rows.Count <> 0 Then

                    If Not IsDBNull(dtsCompras.Tables(0).Rows(0).Item("e-mail")) Then
                        Configuracoes.Config.Config_Compras_Email = Convert.ToString(dtsCompras.Tables(0).Rows(0).Item("e-mail"))
                    End If

                    If Not IsDBNull(dtsCompras.Tables(0).Rows(0).Item("Nome do Email")) Then
                        Configuracoes.Config.Config_Compras_Nome_Email = Convert.ToString(dtsCompras.Tables(0).Rows(0).Item("Nome do Email"))
                    End If

                    If Not IsDBNull(dtsCompras.Tables(0).Rows(0).Item("smtp")) Then
                        Configuracoes.Config.Config_Compras_Servidor_SMTP = Convert.ToString(dtsCompras.Tables(0).Rows(0).Item("smtp"))
                    End If

                    If Not IsDBNull(dtsCompras.Tables(0).Rows(0).Item("smtp Usuario")) Then
                        Configuracoes.Config.Config_Compras_Usuario_SMTP = Convert.ToString(dtsCompras.Tables(0).Rows(0).Item("smtp Usuario"))
                    End If

                    If Not IsDBNull(dtsCompras.Tables(0).Rows(0).Item("smtp Senha")) Then
                        Configuracoes.Config.Config_Compras_Senha_SMTP = Convert.ToString(dtsCompras.Tables(0).Rows(0).Item("smtp Senha"))
                    End If

                    If Not IsDBNull(dtsCompras.Tables(0).Rows(0).Item("Enviar Pedido Email")) Then
                        Configuracoes.Config.Config_Compras_Enviar_Email_Fornecedor = Convert.ToString(dtsCompras.Tables(0).Rows(0).Item("Enviar Pedido Email"))
                    End If

                    If Not IsDBNull(dtsCompras.Tables(0).Rows(0).Item("Atualizar Custo dos Produtos Compostos")) Then
                        ' The value is turned into text before CBool, so words like True or False
                        ' and numeric text both convert; any other text throws and is logged.
                        Configuracoes.Config.Config_Compras_Atualizar_Custo_Produtos_Compostos = CBool(Convert.ToString(dtsCompras.Tables(0).Rows(0).Item("Atualizar Custo dos Produtos Compostos")))
                    End If

                End If
            End Using

        Catch ex As Exception
            ' Properties assigned before the failing column keep their new values, while later
            ' ones are left unchanged.
            cErro.GravaLogErro(ex, Me, "", False)
        End Try
    End Sub

    Private Sub LerConfiguracoesDadosFiscaisCnfmn( _
       ByVal ConexaoBD As String)
        Try
            ' This passes a procedure name instead of a SELECT statement, but the result is read
            ' the same way, using only its first row.
            Using dtsFiscal As Object = RetornaDataSet(ConexaoBD, "ConfiguracaoDadosFiscaisCNFM_Select", False, False)
                If dtsFiscal.Tables(0).Rows.Count <> 0 Then

                    If Not IsDBNull(dtsFiscal.Tables(0).Rows(0).Item("Aliquota")) Then
                        ConfiguracoesDadosFiscaisCnfm.Aliquota = C_decCampo(Convert.ToString(dtsFiscal.Tables(0).Rows(0).Item("Aliquota")))
                    End If
                    If Not IsDBNull(dtsFiscal.Tables(0).Rows(0).Item("Tributo")) Then
                        ConfiguracoesDadosFiscaisCnfm.Tributo = Convert.ToString(dtsFiscal.Tables(0).Rows(0).Item("Tributo"))
                    End If
                    If Not IsDBNull(dtsFiscal.Tables(0).Rows(0).Item("CFOP")) Then
                        ConfiguracoesDadosFiscaisCnfm.CFOP = C_intCampo(Convert.ToString(dtsFiscal.Tables(0).Rows(0).Item("CFOP")))
                    End If
                    If Not IsDBNull(dtsFiscal.Tables(0).Rows(0).Item("CST")) Then
                        ConfiguracoesDadosFiscaisCnfm.CST = Convert.ToString(dtsFiscal.Tables(0).Rows(0).Item("CST"))
                    End If
                    If Not IsDBNull(dtsFiscal.Tables(0).Rows(0).Item("CSOSN")) Then
                        ' Unlike the CBool above, Convert.ToBoolean gets the raw column value
                        ' rather than its text.
                        ConfiguracoesDadosFiscaisCnfm.CSOSN = Convert.ToBoolean(dtsFiscal.Tables(0).Rows(0).Item("CSOSN"))
                    End If

                End If
            End Using

        Catch ex As Exception
            cErro.GravaLogErro(ex, Me, "", False)
        End Try
    End Sub

End Class
End Namespace
