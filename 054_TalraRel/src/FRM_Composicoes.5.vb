' Manages a product's preparation text and copies its composition, across the current store and,
' where allowed, other stores. GravarPreparo replaces the preparation text for the current store
' and then for each store returned by ValidacoesMultilojasRetornaLojas. CopyComposição either
' keeps the current product code or has the user pick a destination product, copies the
' composition locally, then copies it to the other stores when Licenca_Multilojas is set. In both
' routines, stores that lack the product are collected and reported together after the loop. The
' form-level flags FrmOpen and FrmBloked, and the shared ArmazenaCodigoCardapio, decide which
' event handlers act.
Imports TalraRel.FuncoesDados
Imports System.Math
Imports TalraRel.FuncoesTEF
Imports ClassesDraveDex
Imports ClassesDraveDex.Configuracoes
Imports System.Reflection.MethodBase
Imports System.Linq
Imports System.Data.SqlClient
Imports Microsoft.Win32
Imports TalraRel.FuncoesCupom
Imports TalraRel.FuncoesMarmitex
Imports ClassesDraveDex.BancoDados
Imports ClassesDraveDex.BancoDados.Util
Imports System.Data.OleDb

Partial Public Class FRM_Composicoes
    Inherits DevExpress.XtraEditors.XtraForm

    ''' <summary>
    ''' Returns True only after every store is written; an empty product code, a "No" answer, a
    ''' failed statement or an exception all end it with False.
    ''' </summary>
    Private Function GravarPreparo() As Boolean
        Try
            If (SeVazio(txtCodigoComposto.Text)) Then
                MsgBox("Selecione um produto !", vbExclamation + vbOKOnly, Config.paf_nome)
                Exit Function
            End If
            If MsgBox("Gravar o modo de preparo ?", vbYesNo + vbQuestion, Config.paf_nome) = vbNo Then Return False
            ' Deleting before inserting makes the save a replacement, so saving twice leaves one
            ' row per product and store; if either statement fails the function stops before the
            ' success message.
            If DBUtil.QueryExecuteBD(Config.ConexaoDados, "Exec Modo_Preparo_Delete " + crtNumero(txtCodigoComposto.Text) + "," + crtNumero(ClasseFuncoesGerais.ConfigLoja), Config.TemWEB, True, False) = False Then Return False
            If DBUtil.QueryExecuteBD(Config.ConexaoDados, "Exec Modo_Preparo_Insert " + crtNumero(txtCodigoComposto.Text) + "," + crtNumero(ClasseFuncoesGerais.ConfigLoja) + "," + crtTexto(txtReceita.Text), Config.TemWEB, True, False) = False Then Return False
            ' A Nothing result skips the multistore part entirely and still reports success for
            ' the current store.
            Dim dsL = ValidacoesMultilojasRetornaLojas(Me, False)
            If dsL IsNot Nothing Then
                Dim produtosLojaNaoEncontrado As New ArrayList
                For i As Integer = 0 To dsL.Tables(0).Rows.Count - 1 Step 1
                    ' Rows with a null store code are skipped silently and are not counted as
                    ' missing.
                    If Not IsDBNull(dsL.Tables(0).Rows(i).Item("Código Loja")) Then
                        If verificarProdutoLoja(txtCodigoComposto.Text, C_numCampo(dsL.Tables(0).Rows(i).Item("Código Loja"), False)) Then
                            If DBUtil.QueryExecuteBD(Config.ConexaoDados, "Exec Modo_Preparo_Delete " + crtNumero(txtCodigoComposto.Text) + "," + C_numCampo(dsL.Tables(0).Rows(i).Item("Código Loja"), False), Config.TemWEB, True, False) = False Then Return False
                            If DBUtil.QueryExecuteBD(Config.ConexaoDados, "Exec Modo_Preparo_Insert " + crtNumero(txtCodigoComposto.Text) + "," + C_numCampo(dsL.Tables(0).Rows(i).Item("Código Loja"), False) + "," + crtTexto(txtReceita.Text), Config.TemWEB, True, False) = False Then Return False
                        Else
                            ' Stores where the product does not exist get no write; their codes
                            ' are gathered so one warning lists them all.
                            produtosLojaNaoEncontrado.Add(C_numCampo((dsL.Tables(0).Rows(i).Item("Código Loja")), False))
                        End If
                    End If
                Next
                If produtosLojaNaoEncontrado.Count > 0 Then
                    exibirAvisoProdutoLojaNaoEncontrado(txtCodigoComposto.Text, produtosLojaNaoEncontrado)
                End If
            End If

            MsgBox("Modo de preparo gravado !", vbInformation, Config.paf_nome)
            Return True

        Catch ex As Exception
            MsgBox(ex.Message)
        End Try
    End Function

    ''' <summary>
    ''' The Boolean result is ignored here, because GravarPreparo already shows its own messages.
    ''' </summary>
    Private Sub btnGravar_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles btnGravar.Click
        Try
            GravarPreparo()
        Catch ex As Exception

        End Try
    End Sub

    Private Sub GridView1_DoubleClick(ByVal sender As Object, ByVal e As System.EventArgs) Handles GridView1.DoubleClick
        Try
            ' While the form is blocked, double-clicking the grid does not load the row.
            If Not FrmBloked Then
                CarregaItem()
            End If
        Catch ex As Exception
        End Try

    End Sub

    ''' <summary>
    ''' With CopyLoja True the destination is the current product itself, so only the other-store
    ''' copy runs; with False the user chooses a local destination first. An early Exit Function
    ''' returns False.
    ''' </summary>
    Private Function CopyComposição(ByVal CopyLoja As Boolean) As Boolean
        Dim CustoComposicao As String
        Dim Res As Boolean = False
        Dim CustoUnitario As String
        Try

            ' An empty grid is taken to mean the product has no composition to copy.
            If GridView1.RowCount = 0 Then
                MsgBox("Este produto não possui composição !", vbExclamation + vbOKOnly, Config.paf_nome)
                Exit Function
            End If

            CustoUnitario = Nullo


            If CopyLoja = True Then
                'Copia para cardapio
                ArmazenaCodigoCardapio = Me.txtCodigoComposto.Text
            Else
                ' After the selection screen, ArmazenaCodigoCardapio is read as the chosen
                ' destination; an empty value means nothing was picked.
                TelaCardapio(1, "Composto", True, Config.TemWEB, "", False, "", 0, False)
                FrmEvento()
                If SeVazio(ArmazenaCodigoCardapio) Then Return False
                ' The codes are compared as numbers, not as text, so differently formatted copies
                ' of the same code are still rejected.
                If CDbl2(ArmazenaCodigoCardapio) = CDbl2(Me.txtCodigoComposto.Text) Then
                    MsgBox("O produto destino nao pode ser o mesmo de origem !", vbExclamation + vbOKOnly, Config.paf_nome)
                    Exit Function
                End If

                ' On success, Retorno1 is read as the composite flag and Retorno2 as the product
                ' name in the checks below.
                If Not ComCLS.ProcuraCampoBD("Produto Composto", "Nome Produto", Config.ConexaoDados, "SELECT * FROM [Estoque] WHERE [Código Produto] = " + crtNumero(ArmazenaCodigoCardapio) + " AND [Loja] = " + crtNumero(ClasseFuncoesGerais.ConfigLoja), Config.TemWEB) Then
                    MsgBox("Produto não encontrado !", vbExclamation + vbOKOnly, Config.paf_nome)
                    Exit Function
                End If
                If Not CBool2(ComCLS.Retorno1) Then
                    MsgBox("O produto: " + ComCLS.Retorno2 + " não é composto !", vbExclamation + vbOKOnly, Config.paf_nome)
                    Exit Function
                End If

                If MsgBox("Copiar a composição para a ficha do produto (" + ComCLS.Retorno2 + ") ?", vbYesNo + vbQuestion, Config.paf_nome) = vbNo Then Exit Function
                ' If the destination already has composition rows in this store, the default
                ' button is "No", so the existing composition is kept unless replacement is
                ' confirmed.
                If ComCLS.ProcuraCampos1("Código Composto", Config.ConexaoDados, "SELECT * FROM [Composições] WHERE [Código Composto] = " + crtNumero(ArmazenaCodigoCardapio) + " AND [Loja] = " + crtNumero(ClasseFuncoesGerais.ConfigLoja), Config.TemWEB) = True Then
                    If MsgBox("Este produto já possui composição, deseja substituir a atual ?", vbYesNo + vbQuestion + vbDefaultButton2, Config.paf_nome) = vbNo Then Exit Function
                End If
                If Not ComCLS.ComposiçãoCopia(Config.ConexaoDados, ClasseFuncoesGerais.ConfigLoja, Me.txtCodigoComposto.Text, ClasseFuncoesGerais.ConfigLoja, ArmazenaCodigoCardapio, Config.TemWEB, Config.ConfigUsuarioNome) Then
                    Exit Function
                End If
                If CopyLoja = False Then
                    MsgBox("Composição copiada com sucesso na loja atual!", vbInformation + vbOKOnly, Config.paf_nome)
                    FrmEvento()
                End If
            End If


            'Copia para outra loja
            If Licenca_Multilojas Then
                ' This block runs in both modes, and it uses ArmazenaCodigoCardapio as the
                ' destination code in every other store.
                Dim ds = ValidacoesMultilojasRetornaLojas(Me, False)
                If ds IsNot Nothing Then
                    Dim produtosLojaNaoEncontrado As New ArrayList
                    For i As Integer = 0 To ds.Tables(0).Rows.Count - 1 Step 1
                        If Not IsDBNull(ds.Tables(0).Rows(i).Item("Código Loja")) Then
                            If verificarProdutoLoja(txtCodigoComposto.Text, C_numCampo(ds.Tables(0).Rows(i).Item("Código Loja"), False)) Then
                                ' A store is skipped without error when this check fails.
                                ' CustoComposicao goes to this check and is later passed to
                                ' GravaArqComposicao.
                                If Not VerificaExisteComposicao(txtCodigoComposto.Text, ClasseFuncoesGerais.ConfigLoja, C_numCampo(ds.Tables(0).Rows(i).Item("Código Loja"), False), CustoComposicao) Then
                                    Continue For
                                End If
                                ' A failed copy aborts with False. Stores copied earlier in the
                                ' loop keep their new composition.
                                If Not ComCLS.ComposiçãoCopia(Config.ConexaoDados, ClasseFuncoesGerais.ConfigLoja, Me.txtCodigoComposto.Text, C_numCampo(ds.Tables(0).Rows(i).Item("Código Loja"), False), ArmazenaCodigoCardapio, Config.TemWEB, Config.ConfigUsuarioNome) Then Return False
                            Else
                                produtosLojaNaoEncontrado.Add(C_numCampo(ds.Tables(0).Rows(i).Item("Código Loja"), False))
                            End If
                        End If
                    Next

                    ' Runs once after the loop with the source product code, whether or not any
                    ' store was copied.
                    GravaArqComposicao(C_numCampo(txtCodigoComposto.Text, False), CustoComposicao)

                    If produtosLojaNaoEncontrado.Count > 0 Then
                        exibirAvisoProdutoLojaNaoEncontrado(txtCodigoComposto.Text, produtosLojaNaoEncontrado)
                    End If
                    ' listaComposicaoNaoEncontrada is not filled in this routine. The message
                    ' points to a fixed text file, and "Yes" opens it with the program associated
                    ' with .txt files.
                    If listaComposicaoNaoEncontrada.Count > 0 Then
                        Dim TipoMensagem As MsgBoxResult = CType(MessageBox.Show(Me, "Alguns produtos da composição não foram encontrados!" & vbCrLf &
                                                                                     "A relação desses produtos está em:" & vbCrLf &
                                                                                     "C:\Ms\Dravedex\Retaguarda\ComposicaoNaoEncontrada.txt" & vbCrLf & vbCrLf &
                                                                                     "Deseja visualizar o arquivo?", Config.paf_nome, MessageBoxButtons.YesNo, MessageBoxIcon.Information), MsgBoxResult)
                        Select Case TipoMensagem
                            Case MsgBoxResult.Yes
                                System.Diagnostics.Process.Start("C:\Ms\Dravedex\Retaguarda\ComposicaoNaoEncontrada.txt")
                        End Select
                    End If

                    ' Shown even when some stores were skipped or reported as missing.
                    MsgBox("Composição copiada para as outras lojas !", vbInformation + vbOKOnly, Config.paf_nome)
                End If

            End If

            ' Reached only without an early exit; without the multistore license, success follows
            ' the local copy directly.
            Res = True

        Catch ex As Exception
            MsgBox(ex.Message)
        End Try
        Return Res
    End Function

    Private Sub chkExibirVenda_KeyPress(ByVal sender As Object, ByVal e As System.Windows.Forms.KeyPressEventArgs) Handles chkExibirVenda.KeyPress
        Try
            ' Enter behaves like Tab and moves focus to the next control; marking the key handled
            ' stops the checkbox from processing it again.
            If e.KeyChar = ChrW(13) Then
                System.Windows.Forms.SendKeys.Send("{Tab}")
                e.Handled = True
            End If
        Catch ex As Exception

        End Try

    End Sub

    Private Sub FRM_Composicoes_Paint(ByVal sender As Object, ByVal e As System.Windows.Forms.PaintEventArgs) Handles Me.Paint
        Try
            ' On the first paint after opening, a loaded composite that is not blocked has its
            ' item field cleared and focused. The Finally block resets FrmOpen, so later repaints
            ' do nothing.
            If FrmOpen AndAlso (Not SeVazio(txtCodigoComposto.Text) And Not FrmBloked) Then
                FuncoesDados.LimpaeFoco(txtCodigoProduto, False)
            End If

        Catch ex As Exception
        Finally
            FrmOpen = False
        End Try
    End Sub

    Private Sub btnFim_ItemClick(ByVal sender As System.Object, ByVal e As DevExpress.XtraBars.ItemClickEventArgs) Handles btnFim.ItemClick
        Try
            ' Closing goes through FrmClose; exceptions from it are discarded.
            FrmClose()
        Catch ex As Exception
        End Try
    End Sub

    Private Sub btnMenuOperacoesCusto_ItemClick(ByVal sender As System.Object, ByVal e As DevExpress.XtraBars.ItemClickEventArgs) Handles btnMenuOperacoesCusto.ItemClick
        Try
            ' Recalculation happens inside AtualizaCusto, and any error it raises is ignored here.
            AtualizaCusto()
        Catch ex As Exception
        End Try
    End Sub

    Private Sub btnMenuOperacoesCopiar_ItemClick(ByVal sender As System.Object, ByVal e As DevExpress.XtraBars.ItemClickEventArgs) Handles btnMenuOperacoesCopiar.ItemClick
        Try
            ' The menu copy always uses the pick-a-destination mode; the result is ignored.
            CopyComposição(False)
        Catch ex As Exception

        End Try
    End Sub
End Class
