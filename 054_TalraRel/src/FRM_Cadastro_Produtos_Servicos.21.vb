' Replicates a product edited on this form to each store returned by the multi-store lookup. For
' each store, a query on Estoque picks one of two paths. The update path runs
' ComandoAtualizarMultilojas, copies the COFINS, PIS and IPI rates from the current store when
' that setting is on, creates the group and subgroup in the target store if they are absent, and
' rewrites the marketing entry. The other path runs ComandoInserirMultilojas. A failing update or
' marketing call stops the loop and returns False, so later stores are not processed.
Imports ClassesMisterChefNet
Imports ClassesMisterChefNet.Configuracoes

Partial Public Class FRM_Cadastro_Produtos_Servicos
    Inherits DevExpress.XtraEditors.XtraForm

    Public Function ReplicarUpdatePorLojas() As Boolean
        Dim Sql As String
        Dim BD As Object
        Dim EProdutoMarketing As Boolean
        Dim EProdutoMarcado As Boolean
        Dim i As Integer

        ' Starts as True, so an empty or missing store list, or a caught exception, still returns
        ' True; only the explicit failure branches set False.
        ReplicarUpdatePorLojas = True

        Try

            'AQUI VC VERIFICA SE A REPLICACAO ESTA HABIILITADA OU NAO NAS LOJAS!
            If ReadConfig("Produto", "Produto Marketing", "1", "C:\ms\misterchefnet\misterchefnet.ini") = "1" Then
                EProdutoMarketing = True
                Call FrmEvento()
            Else
                EProdutoMarketing = False
                Call FrmEvento()
            End If



            If ReadConfig("Produto", "Marcado", "1", "C:\ms\misterchefnet\misterchefnet.ini") = "1" Then
                EProdutoMarcado = True
                Call FrmEvento()
            Else
                EProdutoMarcado = False
                Call FrmEvento()
            End If

            ' Each row of Tables(0) supplies a target store in the "Código Loja" column; rows
            ' where that column is DBNull are skipped.
            BD = ValidacoesMultilojasRetornaLojas(Me, False)

            If BD Is Nothing Then Exit Function

            If BD.Tables(0).Rows.Count = 0 Then Exit Function

            For i = 0 To BD.Tables(0).Rows.Count - 1

                If IsDBNull(BD.Tables(0).Rows(i).Item("Código Loja")) = False Then


                    ' Looks up this product's name in Estoque for the target store; the
                    ' CampoOptional result on this query chooses between the update branch and the
                    ' insert branch below.
                    Sql = "SELECT [Nome Produto] 'Produto' FROM Estoque WHERE [Código Produto] = " & C_numCampo(txtCodigoProduto.Text) & _
                    " AND [Loja] = " & C_numCampo(BD.Tables(0).Rows(i).Item("Código Loja"))


                    'SE NAO EXISTIR PRODUTO NA LOJA, SIMPLESMENTE IRA INSERIR....
                    If ComCLS.CampoOptional(Config.ConexaoDados, Sql, Config.TemWEB, False, "Produto") = True Then

                        ' A failed update returns False at once; with three stores and the second
                        ' failing, the first keeps its changes and the third is never visited.
                        If ComandoAtualizarMultilojas(BD.Tables(0).Rows(i).Item("Código Loja").ToString) = False Then ReplicarUpdatePorLojas = False : Exit Function


                        'ALTERACAO 0 - NESTA ROTINA ABAIXO PEGA AS 3 ALIQUOTAS DA LOJA MATRIZ E INSERIU EM CADA LOJA!
                        'POR FAVOR NAO ALTERE ESTA ROTINA!!
                        If Config.Config_Fiscal_Permitir_Multiplos_Pis_Cofins_Por_Produto = True Then
                            ' Copies the rate of each tax type from the store in
                            ' ClasseFuncoesGerais.ConfigLoja to the target store, one call per
                            ' type: COFINS, PIS, then IPI.
                            Call CopiaLojaPISCofinsIPI(txtCodigoProduto.Text, ClasseFuncoesGerais.ConfigLoja, BD.Tables(0).Rows(i).Item("Código Loja").ToString, Config.ConfigUsuarioNome, TipoTriburacao.Cofins)

                            Call CopiaLojaPISCofinsIPI(txtCodigoProduto.Text, ClasseFuncoesGerais.ConfigLoja, BD.Tables(0).Rows(i).Item("Código Loja").ToString, Config.ConfigUsuarioNome, TipoTriburacao.PIS)

                            Call CopiaLojaPISCofinsIPI(txtCodigoProduto.Text, ClasseFuncoesGerais.ConfigLoja, BD.Tables(0).Rows(i).Item("Código Loja").ToString, Config.ConfigUsuarioNome, TipoTriburacao.IPI)

                        End If

                        'ALTERACAO 1 - FAZ A VERIFICACAO DO GRUPO E SUBGRUPO NA LOJA DESTINO
                        'SE O GRUPO NAO EXISTIR EH CRIADO, SE O SUBGRUPO NAO EXISTIR TAMBEM EH CRIADO!

                        Sql = "SELECT [DESCRIÇÃO] FROM [Grupo Subgrupo] WHERE [Loja] = " & C_numCampo(BD.Tables(0).Rows(i).Item("Código Loja")) & _
                               " 	AND ([DESCRIÇÃO] = '" & txtGrupo.Text.Replace("'", "''") & "' AND [GRUPO] = 'GRUPO')"

                        ' When the group description is not found for this store, it is created
                        ' there; single quotes are doubled in the query text so a name like D'Ouro
                        ' stays one literal.
                        If ComCLS.CampoOptional(Config.ConexaoDados, Sql, Config.TemWEB, False, "DESCRIÇÃO") = False Then

                            Call ReplicarGrupoSubgrupoMultilojas(BD.Tables(0).Rows(i).Item("Código Loja"), txtGrupo.Text, "GRUPO")

                        End If


                        Sql = "SELECT [DESCRIÇÃO] FROM [Grupo Subgrupo] WHERE [Loja] = " & C_numCampo(BD.Tables(0).Rows(i).Item("Código Loja")) & _
                        " 	AND ([DESCRIÇÃO] = '" & txtSubgrupo.Text.Replace("'", "''") & "' AND [GRUPO] = 'SUBGRUPO')"

                        ' Same check for the subgroup, matched on 'SUBGRUPO' instead of 'GRUPO'.
                        If ComCLS.CampoOptional(Config.ConexaoDados, Sql, Config.TemWEB, False, "DESCRIÇÃO") = False Then

                            Call ReplicarGrupoSubgrupoMultilojas(BD.Tables(0).Rows(i).Item("Código Loja"), txtSubgrupo.Text, "SUBGRUPO")

                        End If


                        'SE ESTA LIGADO QUE O PRODUTO DE MARKETING A REPLICACAO ESTA LIGADA
                        If EProdutoMarketing = True Then

                            ' With marketing replication on, the store's marketing row is deleted
                            ' first, so an unchecked box leaves the store without one and a
                            ' checked box replaces it instead of adding a second.
                            If ComCLS.ProdutoMarketDelete(Config.ConexaoDados, txtCodigoProduto.Text, BD.Tables(0).Rows(i).Item("Código Loja"), Config.TemWEB) = False Then
                                ReplicarUpdatePorLojas = False
                                Exit Function
                            End If

                        End If

                        If chkProdutoMarkentig.Checked Then

                            If EProdutoMarketing = True Then

                                ' Reinserts the marketing entry with the day count from
                                ' txtnDiasProdutoMarketing; a failure returns False like the
                                ' delete.
                                If ComCLS.ProdutoMarketInsert(Config.ConexaoDados, txtCodigoProduto.Text, txtnDiasProdutoMarketing.Text, BD.Tables(0).Rows(i).Item("Código Loja"), Config.TemWEB) = False Then
                                    ReplicarUpdatePorLojas = False
                                    Exit Function
                                End If
                            End If

                        End If

                    Else
                        ' Stores where the lookup returns False take this path, which skips the
                        ' tax, group and marketing steps.
                        ComandoInserirMultilojas(BD.Tables(0).Rows(i).Item("Código Loja").ToString)
                    End If

                End If

            Next

        Catch ex As Exception
            ' Errors are only shown to the user; the function then returns True, since False is
            ' only set just before an Exit Function.
            MsgBox(ex.Message)
        End Try

    End Function

End Class
