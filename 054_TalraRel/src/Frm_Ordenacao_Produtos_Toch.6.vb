' Copies a touch-screen product ordering from the current store to other stores, numbers products
' alphabetically inside that ordering, and adds or removes one selected product in the
' best-sellers group. GravarLojas reads the target stores, clears the chosen order column there,
' copies values from the current store by product code, then calls OrdemAlfabetica for each store
' to number the rows still left Null. OrdemAlfabetica writes sequential numbers sorted by [Texto
' Botão Touch], and EnviaMaisVendidos edits a single product. All three refuse to run while
' TrocandoOrdem is set, and they share the selection fields arzCodProduto and arzOrdemProduto and
' the text of txtSubgrupoSelect.
Imports ClassesDraveDex
Imports ClassesDraveDex.BancoDados.Util

Partial Public Class Frm_Ordenacao_Produtos_Toch

    Inherits System.Windows.Forms.Form

    ''' <summary>
    ''' Returns True when the user is refused, cancels, no store is found, or the copy completes; it
    ''' returns False only when an exception is caught, because the result is set to False at the
    ''' start and the Catch block never changes it.
    ''' </summary>
    Private Function GravarLojas(Optional ByVal MaisVendidos As Boolean = False) As Boolean
        GravarLojas = False
        Dim MarcaTodas As Boolean

        Dim SQL, TextoLojas As String
        Dim ds As DataSet
        Try

            ' An order swap still in progress blocks the copy, so the two operations never change
            ' the same columns at the same time.
            If TrocandoOrdem = True Then
                MsgBox("Finalize primeiro a operação de troca !", MsgBoxStyle.Exclamation, Configuracoes.Config.paf_nome)
                Return True
            End If

            If MaisVendidos = False Then
                If MsgBox("Deseja copiar a ordenação de todos os subgrupos para outras lojas ?", MsgBoxStyle.Question Or MsgBoxStyle.YesNo, Configuracoes.Config.paf_nome) = MsgBoxResult.No Then
                    Return True
                End If
            Else
                If MsgBox("Deseja copiar mais vendidos para outras lojas ?", MsgBoxStyle.Question Or MsgBoxStyle.YesNo, Configuracoes.Config.paf_nome) = MsgBoxResult.No Then
                    Return True
                End If
            End If

            ' The "Marcado" INI key sets whether the store picker opens with every store ticked;
            ' it defaults to "1", which ticks them all.
            If Configuracoes.Config.LeDadoArquivoIni("Produto", "Marcado", "1", "C:\Ms\DraveDex\Dravedex.ini") = "1" Then
                MarcaTodas = True : Application.DoEvents()
            Else
                MarcaTodas = False : Application.DoEvents()
            End If

            ' With "Escolhe Loja" at its default "0", every store except the current one is a
            ' target and no picker is shown.
            If Configuracoes.Config.LeDadoArquivoIni("Produto", "Escolhe Loja", "0", "C:\Ms\DraveDex\Dravedex.ini") = "0" Then
                SQL = "SELECT "
                SQL = SQL & "     [Código Loja] "
                SQL = SQL & "FROM "
                SQL = SQL & "     [Lojas] "
                SQL = SQL & " Where [Código Loja]<> " & FuncoesDados.crtNumero(ClassesDraveDex.ClasseFuncoesGerais.ConfigLoja)
                SQL = SQL & "ORDER BY "
                SQL = SQL & "     [Código Loja]"

            Else
                ' A False result from the picker ends the method with True and leaves the database
                ' unchanged.
                If FuncoesDados.TelaEscolheLoja("WHERE [Código Loja] <> " & FuncoesDados.crtNumero(ClassesDraveDex.ClasseFuncoesGerais.ConfigLoja), MarcaTodas, False) = False Then
                    Return True
                End If

                SQL = "SELECT "
                SQL = SQL & "     [Código Loja] "
                SQL = SQL & "FROM "
                SQL = SQL & "     [Lojas] "
                SQL = SQL & "WHERE "
                ' The picker's filter text uses [Loja], while the Lojas table uses [Código Loja],
                ' so the column name is swapped before the filter goes into the WHERE clause.
                SQL = SQL & "     " & Replace(FuncoesDados.TextoSelecaoLojas, "[Loja]", "[Código Loja]")
                SQL = SQL & "ORDER BY "
                SQL = SQL & "     [Código Loja]"
            End If

            ds = New DataSet
            ds = FuncoesDados.ComCLS.RetornaDataSet(Configuracoes.Config.ConexaoDados, SQL, Configuracoes.Config.TemWEB, True)

            ' With no target stores there is nothing to copy, so the method stops before building
            ' an empty IN list.
            If ds.Tables(0).Rows.Count = 0 Then
                MsgBox("Nenhuma loja encontrada no cadastro !", MsgBoxStyle.Exclamation, Configuracoes.Config.paf_nome)
                Return True
            End If

            ' Builds the SQL IN list from the non-null store codes; for example, codes 2, 3 and 7
            ' give "(2, 3, 7)".
            TextoLojas = ""
            For i = 0 To ds.Tables(0).Rows.Count - 1
                If IsDBNull(ds.Tables(0).Rows(i)("Código Loja")) = False Then
                    If TextoLojas = "" Then
                        TextoLojas = "(" & ds.Tables(0).Rows(i)("Código Loja")
                    Else
                        TextoLojas = TextoLojas + ", " & ds.Tables(0).Rows(i)("Código Loja")
                    End If
                End If
            Next
            TextoLojas = TextoLojas & ")"

            ' Clears the target column in every target store first. Products that have no row in
            ' the current store then stay Null after the copy, and the later OrdemAlfabetica pass
            ' numbers them.
            If MaisVendidos = True Then
                SQL = "Update "
                SQL = SQL & "Estoque "
                SQL = SQL & "Set "
                SQL = SQL & "Estoque.[Ordem Mais Vendidos] = Null "
                SQL = SQL & "From "
                SQL = SQL & "Estoque "
                SQL = SQL & "Where "
                SQL = SQL & "Estoque.[Loja] IN " & TextoLojas
            Else
                SQL = "Update "
                SQL = SQL & "Estoque "
                SQL = SQL & "Set "
                SQL = SQL & "Estoque.[Ordem touch] = Null "
                SQL = SQL & "From "
                SQL = SQL & "Estoque "
                SQL = SQL & "Where "
                SQL = SQL & "Estoque.[Loja] IN " & TextoLojas
            End If

            If DBUtil.QueryExecuteBD(Configuracoes.Config.ConexaoDados, SQL, Configuracoes.Config.TemWEB, True, False) = False Then
                MsgBox("Erro ao deletar ordenação das demais lojas !", MsgBoxStyle.Critical, Configuracoes.Config.paf_nome)
            End If

            ' Joins Estoque to itself by product code, so each target-store row takes the value
            ' held by the same product in the current store (P.Loja). Rows with no match are
            ' skipped and keep the Null written above.
            If MaisVendidos = True Then
                SQL = "Update "
                SQL = SQL & "Estoque "
                SQL = SQL & "Set "
                ' In best-sellers mode the membership flag is copied along with the order, so the
                ' target stores end up with the same group members as the current store.
                SQL = SQL & "Estoque.[Mais Vendidos] = P.[Mais Vendidos], "
                SQL = SQL & "Estoque.[Ordem Mais Vendidos] = P.[Ordem Mais Vendidos] "
                SQL = SQL & "From "
                SQL = SQL & "Estoque "
                SQL = SQL & "Inner Join "
                SQL = SQL & "Estoque P On "
                SQL = SQL & "Estoque.[Código Produto] = P.[Código Produto] "
                SQL = SQL & "Where "
                SQL = SQL & "Estoque.[Loja] IN " & TextoLojas & " And "
                SQL = SQL & "P.Loja = " & ClassesDraveDex.ClasseFuncoesGerais.ConfigLoja
            Else
                SQL = "Update "
                SQL = SQL & "Estoque "
                SQL = SQL & "Set "
                SQL = SQL & "Estoque.[Ordem touch] = P.[Ordem touch] "
                SQL = SQL & "From "
                SQL = SQL & "Estoque "
                SQL = SQL & "Inner Join "
                SQL = SQL & "Estoque P On "
                SQL = SQL & "Estoque.[Código Produto] = P.[Código Produto] "
                SQL = SQL & "Where "
                SQL = SQL & "Estoque.[Loja] IN " & TextoLojas & " And "
                SQL = SQL & "P.Loja = " & ClassesDraveDex.ClasseFuncoesGerais.ConfigLoja
            End If

            If DBUtil.QueryExecuteBD(Configuracoes.Config.ConexaoDados, SQL, Configuracoes.Config.TemWEB, True, False) = False Then
                MsgBox("Erro ao copiar ordenação !", MsgBoxStyle.Critical, Configuracoes.Config.paf_nome)
            End If

            ' Clearing txtSubgrupoSelect sends OrdemAlfabetica, with All False, into its "MAIS
            ' VENDIDOS" branch.
            If MaisVendidos = True Then
                txtSubgrupoSelect.Text = ""
                For i = 0 To ds.Tables(0).Rows.Count - 1
                    If IsDBNull(ds.Tables(0).Rows(i)("Código Loja")) = False Then
                        ' Visible products are numbered first and hidden ones second. Only the
                        ' second call, with NaoExibirNoCardapio True, runs FrmErase, so the form
                        ' is refreshed once per store. ComecaDoZero False limits numbering to rows
                        ' whose order is still Null.
                        If Me.OrdemAlfabetica(False, False, ds.Tables(0).Rows(i)("Código Loja"), False) = False Then
                            MsgBox("Erro ao copiar ordenação !", MsgBoxStyle.Critical, Configuracoes.Config.paf_nome)
                        End If
                        If Me.OrdemAlfabetica(False, True, ds.Tables(0).Rows(i)("Código Loja"), False) = False Then
                            MsgBox("Erro ao copiar ordenação !", MsgBoxStyle.Critical, Configuracoes.Config.paf_nome)
                        End If
                    End If
                Next
            Else
                ' With All True, OrdemAlfabetica goes through every subgroup of the store that
                ' still has Null [Ordem Touch] rows, so txtSubgrupoSelect is not needed here.
                For i = 0 To ds.Tables(0).Rows.Count - 1
                    If IsDBNull(ds.Tables(0).Rows(i)("Código Loja")) = False Then
                        If Me.OrdemAlfabetica(True, False, ds.Tables(0).Rows(i)("Código Loja"), False) = False Then
                            MsgBox("Erro ao copiar ordenação !", MsgBoxStyle.Critical, Configuracoes.Config.paf_nome)
                        End If
                        If Me.OrdemAlfabetica(True, True, ds.Tables(0).Rows(i)("Código Loja"), False) = False Then
                            MsgBox("Erro ao copiar ordenação !", MsgBoxStyle.Critical, Configuracoes.Config.paf_nome)
                        End If
                    End If
                Next
            End If

            ' Errors in the update or numbering steps only show a message, so the loop goes on and
            ' the success message below still appears.
            If Not ds Is Nothing Then
                ds.Dispose()
            End If

            MsgBox("Ordenação concluída nas lojas com sucesso !", MsgBoxStyle.Information, Configuracoes.Config.paf_nome)
            Return True

        Catch ex As Exception
            MsgBox(ex.Message, MsgBoxStyle.Critical, Configuracoes.Config.paf_nome)
        End Try

    End Function

    ''' <summary>
    ''' Closes the form only while AllowClose is set; any exception from FrmClose is caught and
    ''' dropped without a message.
    ''' </summary>
    Private Sub btnMenuFim_ItemClick(ByVal sender As Object, ByVal e As DevExpress.XtraBars.ItemClickEventArgs) Handles btnMenuFim.ItemClick

        Try

            If AllowClose = True Then
                FrmClose(True)
            Else
                MsgBox("Conclua ou cancele a operação atual !", MsgBoxStyle.Exclamation, Configuracoes.Config.paf_nome)
            End If

        Catch ex As Exception

        End Try

    End Sub

    ''' <summary>
    ''' Gives products sequential order numbers sorted by [Texto Botão Touch], for one subgroup, for
    ''' the best-sellers group, or for every subgroup of store Loja (All). ComecaDoZero True
    ''' renumbers every matching product; False numbers only products whose order is Null,
    ''' continuing from MaximaOrdemTouch. Visible and hidden products are numbered in separate
    ''' calls, chosen by NaoExibirNoCardapio.
    ''' </summary>
    Private Function OrdemAlfabetica(ByVal All As Boolean, ByVal NaoExibirNoCardapio As Boolean, ByVal Loja As Integer, Optional ByVal ComecaDoZero As Boolean = True) As Boolean

        OrdemAlfabetica = False

        Dim NCMsg As String
        Dim SQL As String
        Dim ds, ds2 As DataSet
        Dim vlr As Integer
        Dim strSubGrupo As String
        Dim i, j As Integer

        Try

            If TrocandoOrdem = True Then
                MsgBox("Finalize primeiro a operação de troca !", MsgBoxStyle.Exclamation, Configuracoes.Config.paf_nome)
                Return True
            End If

            ' Each call handles only one of the two visibility groups, so a store needs two calls
            ' to cover all of its products.
            If NaoExibirNoCardapio = True Then
                NCMsg = "[Não Exibir no Cardápio]=1"
            Else
                NCMsg = "[Não Exibir no Cardápio]=0"
            End If

            ' An empty subgroup box means the best-sellers list is the one on screen.
            If txtSubgrupoSelect.Text = "" Then
                strSubGrupo = "MAIS VENDIDOS"
            Else
                strSubGrupo = txtSubgrupoSelect.Text
            End If

            If All = True Then

                ' When filling gaps, only subgroups with at least one Null [Ordem Touch] are
                ' visited.
                If ComecaDoZero = True Then
                    SQL = "Select Distinct([Subgrupo]) " & " From Estoque " & "Where loja = " & Loja
                Else
                    SQL = "Select Distinct([Subgrupo]) " & " From Estoque " & "Where loja = " & Loja & " And [Ordem Touch] Is Null "
                End If

                ds2 = FuncoesDados.ComCLS.RetornaDataSet(Configuracoes.Config.ConexaoDados, SQL, Configuracoes.Config.TemWEB, True)

                ' The message appears only for a full renumber. When filling gaps, finding no Null
                ' rows is normal. This early return skips clearing the selection and calling
                ' FrmErase.
                If ds2.Tables(0).Rows.Count <= 0 Then
                    If ComecaDoZero = True Then
                        MsgBox("Nenhum subgrupo encontrado !", MsgBoxStyle.Exclamation, Configuracoes.Config.paf_nome)
                    End If
                    If Not ds2 Is Nothing Then
                        ds2.Dispose()
                    End If
                    Return True
                End If

                For j = 0 To ds2.Tables(0).Rows.Count - 1
                    strSubGrupo = ds2.Tables(0).Rows(j)("Subgrupo")
                    If ComecaDoZero = True Then
                        SQL = "Select [Código Produto], [Nome Produto] from estoque where " & NCMsg & " And [SubGrupo]=" & FuncoesDados.crtTexto(strSubGrupo) & " and loja = " & Loja & " Order By [Texto Botão Touch]"
                    Else
                        SQL = "Select [Código Produto], [Nome Produto] from estoque where " & NCMsg & " And [SubGrupo]=" & FuncoesDados.crtTexto(strSubGrupo) & " and loja = " & Loja & " And [Ordem Touch] Is Null Order By [Texto Botão Touch]"
                    End If
                    ds = FuncoesDados.ComCLS.RetornaDataSet(Configuracoes.Config.ConexaoDados, SQL, Configuracoes.Config.TemWEB, True)
                    ' Chooses where numbering starts. When filling gaps, or for hidden products,
                    ' vlr is MaximaOrdemTouch minus 1; visible products on a full renumber start
                    ' from 0.
                    If ComecaDoZero = False Then
                        vlr = FuncoesDados.ComCLS.MaximaOrdemTouch(Configuracoes.Config.ConexaoDados, Loja, False, strSubGrupo, False)
                        vlr -= 1
                    ElseIf NaoExibirNoCardapio = True Then
                        vlr = FuncoesDados.ComCLS.MaximaOrdemTouch(Configuracoes.Config.ConexaoDados, Loja, False, strSubGrupo, True)
                        vlr -= 1
                    Else
                        vlr = 0
                    End If
                    For i = 0 To ds.Tables(0).Rows.Count - 1
                        ' Each row gets vlr + i + 1. If MaximaOrdemTouch returns 8, vlr is 7 and
                        ' three products get 8, 9 and 10; with vlr 0 they get 1, 2 and 3.
                        SQL = "Update Estoque set [Ordem Touch]=" & vlr + i + 1 & " Where [Código Produto]=" & ds.Tables(0).Rows(i)("Código Produto") & " And Loja=" & Loja
                        If DBUtil.QueryExecuteBD(Configuracoes.Config.ConexaoDados, SQL, Configuracoes.Config.TemWEB, True, False) = False Then
                            MsgBox("Erro ao executar comando no banco de dados !", MsgBoxStyle.Critical, Configuracoes.Config.paf_nome)
                            ' Exit For leaves only the loop over products. With All True, the next
                            ' subgroup is still processed, and the method still returns True.
                            Exit For
                        End If
                    Next
                Next
            ElseIf strSubGrupo = "MAIS VENDIDOS" Then
                ' Best-sellers numbering uses [Mais Vendidos]=1 and writes [Ordem Mais Vendidos]
                ' instead of [Ordem Touch]. MaximaOrdemTouch is called with True and an empty
                ' subgroup.
                If ComecaDoZero = True Then
                    SQL = "Select [Código Produto], [Nome Produto] from estoque where " & NCMsg & " And [Mais Vendidos]=1 And Loja = " & Loja & "Order By [Texto Botão Touch]"
                Else
                    SQL = "Select [Código Produto], [Nome Produto] from estoque where " & NCMsg & " And [Mais Vendidos]=1 And Loja = " & Loja & " And [Ordem Mais Vendidos] Is Null Order By [Texto Botão Touch]"
                End If
                ds = FuncoesDados.ComCLS.RetornaDataSet(Configuracoes.Config.ConexaoDados, SQL, Configuracoes.Config.TemWEB, True)
                If ComecaDoZero = False Then
                    vlr = FuncoesDados.ComCLS.MaximaOrdemTouch(Configuracoes.Config.ConexaoDados, Loja, True, "", False)
                    vlr -= 1
                ElseIf NaoExibirNoCardapio = True Then
                    vlr = FuncoesDados.ComCLS.MaximaOrdemTouch(Configuracoes.Config.ConexaoDados, Loja, True, "", True)
                    vlr -= 1
                Else
                    vlr = 0
                End If
                For i = 0 To ds.Tables(0).Rows.Count - 1
                    SQL = "Update Estoque set [Ordem Mais Vendidos]=" & vlr + i + 1 & " Where [Código Produto]=" & ds.Tables(0).Rows(i)("Código Produto") & " And Loja=" & Loja
                    If DBUtil.QueryExecuteBD(Configuracoes.Config.ConexaoDados, SQL, Configuracoes.Config.TemWEB, True, False) = False Then
                        MsgBox("Erro ao executar comando no banco de dados !", MsgBoxStyle.Critical, Configuracoes.Config.paf_nome)
                        Exit For
                    End If
                Next
            Else
                ' Handles the single subgroup named in txtSubgrupoSelect, using the same
                ' start-value rules as the All branch.
                If ComecaDoZero = False Then
                    vlr = FuncoesDados.ComCLS.MaximaOrdemTouch(Configuracoes.Config.ConexaoDados, Loja, False, strSubGrupo, False)
                    vlr -= 1
                    SQL = "Select [Código Produto], [Nome Produto] from estoque where " & NCMsg & " And [SubGrupo]=" & FuncoesDados.crtTexto(strSubGrupo) & " and loja = " & Loja & " And [Ordem Touch] Is Null  Order By [Texto Botão Touch]"
                Else
                    If NaoExibirNoCardapio = True Then
                        vlr = FuncoesDados.ComCLS.MaximaOrdemTouch(Configuracoes.Config.ConexaoDados, Loja, False, strSubGrupo, True)
                        vlr -= 1
                    Else
                        vlr = 0
                    End If
                    SQL = "Select [Código Produto], [Nome Produto] from estoque where " & NCMsg & " And [SubGrupo]=" & FuncoesDados.crtTexto(strSubGrupo) & " and loja = " & Loja & "  Order By [Texto Botão Touch]"
                End If
                ds = FuncoesDados.ComCLS.RetornaDataSet(Configuracoes.Config.ConexaoDados, SQL, Configuracoes.Config.TemWEB, True)
                For i = 0 To ds.Tables(0).Rows.Count - 1
                    SQL = "Update Estoque set [Ordem Touch]=" & vlr + i + 1 & " Where [Código Produto]=" & ds.Tables(0).Rows(i)("Código Produto") & " And Loja=" & Loja
                    If DBUtil.QueryExecuteBD(Configuracoes.Config.ConexaoDados, SQL, Configuracoes.Config.TemWEB, True, False) = False Then
                        MsgBox("Erro ao executar comando no banco de dados !", MsgBoxStyle.Critical, Configuracoes.Config.paf_nome)
                        Exit For
                    End If
                Next
            End If

            If Not ds Is Nothing Then
                ds.Dispose()
            End If

            If Not ds2 Is Nothing Then
                ds2.Dispose()
            End If

            ' Clears any product selection, because the numbers that selection was based on may
            ' have just changed.
            arzCodProduto = FuncoesDados.Nullo
            arzOrdemProduto = FuncoesDados.Nullo

            ' FrmErase runs only after the hidden-product call, which callers make second. Its
            ' argument repeats ComecaDoZero.
            If NaoExibirNoCardapio = True Then
                If ComecaDoZero = True Then
                    FrmErase(True)
                Else
                    FrmErase(False)
                End If
            End If

            Return True

        Catch ex As Exception
            MsgBox(ex.Message)
        End Try

    End Function

    ''' <summary>
    ''' Adds the selected product (arzCodProduto) to the current store's best-sellers group when a
    ''' subgroup is shown, or removes it when the best-sellers list is shown. While a swap is in
    ''' progress it shows a message and changes nothing.
    ''' </summary>
    Private Function EnviaMaisVendidos() As Boolean

        Dim nCampo, SQL As String

        Try

            ' Without a selected product there is no row to update.
            If arzCodProduto = "" Then
                MsgBox("Selecione um produto primeiro !", MsgBoxStyle.Exclamation, Configuracoes.Config.paf_nome)
                Exit Function
            End If

            ' An empty subgroup box means the best-sellers list is displayed, so this action
            ' removes the product from that group.
            If txtSubgrupoSelect.Text = "" Then

                If TrocandoOrdem = False Then

                    If MsgBox("Deseja remover o produto do grupo de Mais Vendidos ?", MsgBoxStyle.Question Or MsgBoxStyle.YesNo, Configuracoes.Config.paf_nome) <> MsgBoxResult.Yes Then
                        Exit Function
                    End If

                    ' Removal clears both the order and the flag, so the product no longer appears
                    ' in the group.
                    SQL = "Update estoque set [Ordem Mais Vendidos] = Null, [Mais Vendidos]= 0 Where [Código Produto]=" & arzCodProduto & " And Loja=" & ClassesDraveDex.ClasseFuncoesGerais.ConfigLoja
                    If DBUtil.QueryExecuteBD(Configuracoes.Config.ConexaoDados, SQL, Configuracoes.Config.TemWEB, True, False) = False Then
                        MsgBox("Erro ao executar comando no banco de dados !", MsgBoxStyle.Critical, Configuracoes.Config.paf_nome)
                        ' The form is refreshed whether or not the update succeeded.
                        FrmErase(False)
                    Else
                        FrmErase(False)
                        MsgBox("Produto excluído do grupo Mais Vendidos com sucesso !", MsgBoxStyle.Information, Configuracoes.Config.paf_nome)
                    End If
                    arzCodProduto = FuncoesDados.Nullo
                    arzOrdemProduto = FuncoesDados.Nullo

                Else
                    MsgBox("Finalize primeiro a operação de troca !", MsgBoxStyle.Exclamation, Configuracoes.Config.paf_nome)
                End If

                Exit Function

            End If

            If TrocandoOrdem = False Then
                ' A product already in the group is rejected and only arzCodProduto is cleared;
                ' arzOrdemProduto is left as it was.
                If FuncoesDados.ComCLS.CampoOptional(Configuracoes.Config.ConexaoDados, "Select [Código Produto] from Estoque where [Código Produto]=" & arzCodProduto & " And [Mais Vendidos] = 1 And loja=" & ClassesDraveDex.ClasseFuncoesGerais.ConfigLoja, Configuracoes.Config.TemWEB, False, "Código Produto") = True Then
                    MsgBox("Este produto já esta adicionado ao grupo (Mais Vendidos) !", MsgBoxStyle.Exclamation, Configuracoes.Config.paf_nome)
                    arzCodProduto = FuncoesDados.Nullo
                    Exit Function
                End If
                ' Unlike OrdemAlfabetica, the value from MaximaOrdemTouch is stored without
                ' subtracting 1, so the product takes that number directly; for example, a result
                ' of 12 becomes [Ordem Mais Vendidos] = 12.
                nCampo = FuncoesDados.ComCLS.MaximaOrdemTouch(Configuracoes.Config.ConexaoDados, ClassesDraveDex.ClasseFuncoesGerais.ConfigLoja, True, "", False)
                SQL = "Update estoque set [Ordem Mais Vendidos] = " & FuncoesDados.CDbl2(nCampo) & ", [Mais Vendidos]= 1 Where [Código Produto]=" & arzCodProduto & " And Loja=" & ClassesDraveDex.ClasseFuncoesGerais.ConfigLoja
                If DBUtil.QueryExecuteBD(Configuracoes.Config.ConexaoDados, SQL, Configuracoes.Config.TemWEB, True, False) = False Then
                    MsgBox("Erro ao executar comando no banco de dados !", MsgBoxStyle.Critical, Configuracoes.Config.paf_nome)
                Else
                    MsgBox("Produto enviado ao grupo (Mais Vendidos) com sucesso !", MsgBoxStyle.Information, Configuracoes.Config.paf_nome)
                End If
                ' After the update the selection is cleared whether it succeeded or failed. This
                ' path does not call FrmErase.
                arzCodProduto = FuncoesDados.Nullo
                arzOrdemProduto = FuncoesDados.Nullo
            Else
                MsgBox("Finalize primeiro a operação de troca !", MsgBoxStyle.Exclamation, Configuracoes.Config.paf_nome)
            End If

        Catch ex As Exception
            MsgBox(ex.Message)
        End Try

    End Function

End Class
