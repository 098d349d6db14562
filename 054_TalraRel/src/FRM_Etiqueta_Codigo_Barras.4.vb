' Builds the list of products for barcode labels, either one product at a time or from a range of
' product codes, and drives the menu actions for printing, clearing, removing a line and opening
' the registration screens. The caption of btnMenuGerarIntervalo records which entry mode is
' shown, and MudaTelaIntervalo swaps the two group boxes to match. InserirIntervaloProdutos checks
' the range fields, locks the menus, reads the matching Estoque rows for the configured store and
' passes each row to AdicionaCodigo. Its Finally then restores the cursor and calls
' DesbloqueiaMenus. Most handlers swallow exceptions silently, and after an action focus goes back
' to the first field of whichever group box is visible.
Imports DevExpress.XtraEditors
Imports DevExpress.Utils.Drawing
Imports System.Drawing.Drawing2D
Imports ClassesMisterChefNet.ClasseFuncoesGerais
Imports ClassesMisterChefNet.Configuracoes
Imports Controles
Imports System.Runtime.InteropServices

Partial Public Class FRM_Etiqueta_Codigo_Barras
    Inherits DevExpress.XtraEditors.XtraForm

    ''' <summary>
    ''' Re-enables the four shortcut menu items (F3 print, F5 range, F9 cancel line, F8 cancel all)
    ''' together with the input controls and other menus. Because InserirIntervaloProdutos calls it
    ''' from its Finally block, the screen becomes usable again after a validation exit, a failed
    ''' insert or an exception.
    ''' </summary>
    Private Sub DesbloqueiaMenus()

        Try
            FuncoesDados.DesbloqueiaMenu(btnMenuImprimir, Shortcut.F3)
            FuncoesDados.DesbloqueiaMenu(btnMenuGerarIntervalo, Shortcut.F5)
            FuncoesDados.DesbloqueiaMenu(btnMenuCancelaLinha, Shortcut.F9)
            FuncoesDados.DesbloqueiaMenu(btnMenuCancelaTudo, Shortcut.F8)
            cboEtiqueta.Enabled = True
            txtCodigoProduto.Enabled = True
            btnMenuOperacoes.Enabled = True
            btnMenuCadastros.Enabled = True
            btnFim.Enabled = True
            txtCodigoInicial.Enabled = True
            txtCodigoFinal.Enabled = True
            txtQtdeLinhasIntervalo.Enabled = True

        Catch Expc As Exception
        End Try

    End Sub


    ''' <summary>
    ''' The caption doubles as the mode flag: "Gerar Intervalo" means single-product entry is
    ''' showing. Changing either literal without changing the other breaks the toggle. Each branch
    ''' clears the fields of the mode it is about to show.
    ''' </summary>
    Private Sub MudaTelaIntervalo()

        Try

            If btnMenuGerarIntervalo.Caption = "Gerar Intervalo" Then

                LimpaCamposIntervalo()

                btnMenuGerarIntervalo.Caption = "Gerar Unitário"
                gbProduto.Visible = False
                gbIntervalo.Visible = True
                txtCodigoInicial.Focus()

            Else

                LimpaCamposUnitario()

                btnMenuGerarIntervalo.Caption = "Gerar Intervalo"
                gbIntervalo.Visible = False
                gbProduto.Visible = True
                txtCodigoProduto.Focus()


            End If

        Catch Expc As Exception
        End Try

    End Sub

    ''' <summary>
    ''' Pressing Enter here only fills in a quantity of 1 when the field is blank. It does not move
    ''' focus or insert anything.
    ''' </summary>
    Private Sub txtCodigoFinal_KeyDown(sender As System.Object, e As System.Windows.Forms.KeyEventArgs) Handles txtCodigoFinal.KeyDown


        Try

            If e.KeyCode = Keys.Enter Then
                If txtQtdeLinhasIntervalo.Text = "" Then
                    txtQtdeLinhasIntervalo.Text = 1
                End If
            End If

        Catch ex As Exception
        End Try

    End Sub

    ''' <summary>
    ''' Focus returns to the initial code only on success. On a validation failure,
    ''' InserirIntervaloProdutos has already moved focus to the field at fault.
    ''' </summary>
    Private Sub txtQtdeLinhasIntervalo_KeyDown(sender As System.Object, e As System.Windows.Forms.KeyEventArgs) Handles txtQtdeLinhasIntervalo.KeyDown

        Try

            If e.KeyCode = Keys.Enter Then
                If InserirIntervaloProdutos() Then
                    txtCodigoInicial.Focus()
                End If
                e.Handled = False
                Exit Sub
            End If

        Catch ex As Exception
        End Try

    End Sub


    ''' <summary>
    ''' Returns True only if every check passes, the query runs and every row is added. Each "Exit
    ''' Try" leaves the inner block with the result still False, and the outer Finally still runs.
    ''' </summary>
    Private Function InserirIntervaloProdutos() As Boolean
        InserirIntervaloProdutos = False
        Try


            Try

                If txtCodigoInicial.Text = "" Then
                    MontaMsgBox("Código inicial em branco!", 2, paf_nome)
                    txtCodigoInicial.Focus()
                    Exit Try
                End If

                ' A code that converts to zero counts as invalid, so a range cannot start at
                ' product code 0.
                If CDblMister(txtCodigoInicial.Text) = 0 Then
                    MontaMsgBox("Código inicial inválido!", 2, paf_nome)
                    txtCodigoInicial.Focus()
                    Exit Try
                End If

                If txtCodigoFinal.Text = "" Then
                    MontaMsgBox("Código final em branco!", 2, paf_nome)
                    txtCodigoFinal.Focus()
                    Exit Try
                End If

                If CDblMister(txtCodigoFinal.Text) = 0 Then
                    MontaMsgBox("Código final inválido!", 2, paf_nome)
                    txtCodigoFinal.Focus()
                    Exit Try
                End If

                ' Numeric comparison, e.g. initial 100 with final 50 is rejected. Equal codes are
                ' accepted and select a single product.
                If CDblMister(txtCodigoFinal.Text) < CDblMister(txtCodigoInicial.Text) Then
                    MontaMsgBox("Código final não pode ser menor que código inicial!", 2, paf_nome)
                    txtCodigoFinal.Focus()
                    Exit Try
                End If


                ' A negative label count is rejected before any query or menu locking; zero gives one
                ' label.
                If CDblMister(txtQtdeLinhasIntervalo.Text) < 0 Then
                    MontaMsgBox("Quantidade de etiquetas inválida!", 2, paf_nome)

                    LimpaeFoco(txtQtdeLinhasIntervalo, True)

                    Exit Try
                End If

                ' A zero quantity is rewritten as 1 in the text box itself, and that text is later
                ' passed to AdicionaCodigo for every product.
                If CDblMister(txtQtdeLinhasIntervalo.Text) = 0 Then txtQtdeLinhasIntervalo.Text = 1

                Cursor = Cursors.WaitCursor

                ' Menus stay locked while the query and the inserts run. The outer Finally undoes
                ' this through DesbloqueiaMenus.
                BloqueiaMenus()

                Dim vProdutos = New DataSet
                Dim vComandoBusca As String
                ' Both bounds are inclusive and the rows are limited to the configured store and
                ' ordered by code. For example, 10 to 12 returns whichever of codes 10, 11 and 12
                ' exist in that store, in that order.
                vComandoBusca = "SELECT * FROM Estoque WHERE [Código Produto] >= " & Formata_Numerico_Dados(txtCodigoInicial.Text) & _
                                " AND [Código Produto] <= " & Formata_Numerico_Dados(txtCodigoFinal.Text) & _
                                " AND Loja = " & ClassesMisterChefNet.ClasseFuncoesGerais.ConfigLoja & " ORDER BY [Código Produto]"
                vProdutos = ComCLS.RetornaDataSet(Config.ConexaoDados, vComandoBusca, TemWEB, True)

                ' An empty result adds nothing, yet the function still clears the range fields and
                ' returns True.
                For x = 0 To vProdutos.Tables(0).Rows.Count - 1

                    ' Each product receives the same label quantity taken from the text box. A
                    ' null column would make CStr throw, and that error is reported by the Catch
                    ' below.
                    If Not AdicionaCodigo(CStr(vProdutos.Tables(0).Rows(x)("Código Produto")), CStr(vProdutos.Tables(0).Rows(x)("Nome Produto")), _
                                          CStr(vProdutos.Tables(0).Rows(x)("Preço Venda")), txtQtdeLinhasIntervalo.Text, False) Then

                        MontaMsgBox("Erro ao inserir produto na lista!", 2, paf_nome)
                        ' Stops at the first failed insert. Products already added stay in the
                        ' list, and the range fields are kept so the user can see what was
                        ' requested.
                        Exit Try

                    End If

                Next


                ' The fields are cleared only after every row has been added.
                LimpaCamposIntervalo()

                InserirIntervaloProdutos = True

            Catch ex As Exception
                ' Shows the error and also records it through MontaInsertErro. The function then
                ' returns False.
                MontaMsgErro(ex.Message, True)
                MontaInsertErro(ex.Message)
            End Try

        Finally
            Cursor = Cursors.Default
            DesbloqueiaMenus()
        End Try

    End Function


    ''' <summary>
    ''' Only the ten listed model names change the help text. Any other combo text leaves txtAjuda
    ''' as it was.
    ''' </summary>
    Private Sub HelpModeloEtiqueta()

        Try

            Select Case cboEtiqueta.Text
                Case "Modelo 1"
                    txtAjuda.Text = "Detalhes sobre a etiqueta modelo 1 ainda não disponível."

                Case "Modelo 2"
                    txtAjuda.Text = "Detalhes sobre a etiqueta modelo 2 ainda não disponível."

                Case "Modelo 3"
                    txtAjuda.Text = "Detalhes sobre a etiqueta modelo 3 ainda não disponível."

                Case "Modelo 4"
                    txtAjuda.Text = "Detalhes sobre a etiqueta modelo 4 ainda não disponível."

                Case "Modelo 5"
                    txtAjuda.Text = "Detalhes sobre a etiqueta modelo 5 ainda não disponível."

                Case "Modelo 6"
                    txtAjuda.Text = "Detalhes sobre a etiqueta modelo 6 ainda não disponível."

                Case "Modelo 7"
                    txtAjuda.Text = "Detalhes sobre a etiqueta modelo 7 ainda não disponível."

                Case "Modelo 8"
                    txtAjuda.Text = "Detalhes sobre a etiqueta modelo 8 ainda não disponível."

                Case "Modelo 9"
                    txtAjuda.Text = "Detalhes sobre a etiqueta modelo 9 ainda não disponível."

                Case "Modelo 10"
                    txtAjuda.Text = "Detalhes sobre a etiqueta modelo 10 ainda não disponível."

            End Select


        Catch ex As Exception
        End Try
    End Sub

    Private Sub btnFim_ItemClick(ByVal sender As System.Object, ByVal e As DevExpress.XtraBars.ItemClickEventArgs) Handles btnFim.ItemClick

        Try

            FechaTela()


        Catch ex As Exception
        End Try
    End Sub

    Private Sub btnMenuCadastroGrupoSubgrupo_ItemClick(ByVal sender As System.Object, ByVal e As DevExpress.XtraBars.ItemClickEventArgs) Handles btnMenuCadastroGrupoSubgrupo.ItemClick


        Try

            FuncoesDados.TelaCadastroGrupoSubgrupo(False, Config.TemWEB)

        Catch ex As Exception
        End Try

    End Sub

    Private Sub btnMenuCadastroProdutos_ItemClick(ByVal sender As System.Object, ByVal e As DevExpress.XtraBars.ItemClickEventArgs) Handles btnMenuCadastroProdutos.ItemClick


        Try

            FuncoesDados.TelaCadastroProdutos(False, Config.TemWEB, False, "", "", "", "", "")

        Catch ex As Exception
        End Try

    End Sub

    ''' <summary>
    ''' The fixed ini path, the "CODIGO BARRAS" label type and the terminal number are passed
    ''' straight to ImprimirEtiquetas. The offer to clear the list appears only when it returns
    ''' True.
    ''' </summary>
    Private Sub btnMenuImprimir_ItemClick(ByVal sender As System.Object, ByVal e As DevExpress.XtraBars.ItemClickEventArgs) Handles btnMenuImprimir.ItemClick

        Try

            If ImprimirEtiquetas(Config.ConexaoDados, "CODIGO BARRAS", "c:\ms\misterchefnet\misterchefnet.ini", Config.TerminalNumero) = True Then

                If MontaMsgBox("Impresso OK!" & vbCr & "Limpar a lista com os produtos?", 4, paf_nome) = MsgBoxResult.Yes Then
                    LimpaCampos()
                End If

            End If

            ' Focus is restored whether or not printing succeeded.
            If gbProduto.Visible Then
                txtCodigoProduto.Focus()
            Else
                txtCodigoInicial.Focus()
            End If

        Catch ex As Exception
        End Try
    End Sub

    Private Sub btnMenuGerarIntervalo_ItemClick(ByVal sender As System.Object, ByVal e As DevExpress.XtraBars.ItemClickEventArgs) Handles btnMenuGerarIntervalo.ItemClick


        Try

            MudaTelaIntervalo()

        Catch ex As Exception
        End Try

    End Sub

    Private Sub btnMenuCancelaTudo_ItemClick(ByVal sender As System.Object, ByVal e As DevExpress.XtraBars.ItemClickEventArgs) Handles btnMenuCancelaTudo.ItemClick
        Try

            ' The confirmation appears only when the grid has rows. An empty grid is cleared
            ' without asking.
            If GridView2.DataRowCount > 0 Then
                If MontaMsgBox("Limpar tudo?", 5, paf_nome) = MsgBoxResult.No Then
                    Exit Sub
                End If
            End If

            LimpaCampos()

            If gbProduto.Visible Then
                txtCodigoProduto.Focus()
            Else
                txtCodigoInicial.Focus()
            End If


        Catch ex As Exception
        End Try
    End Sub


    Private Sub cboEtiqueta_SelectedIndexChanged(sender As System.Object, e As System.EventArgs) Handles cboEtiqueta.SelectedIndexChanged


        Try

            HelpModeloEtiqueta()

        Catch ex As Exception
        End Try


    End Sub


    Private Sub btnMenuCancelaLinha_ItemClick(ByVal sender As System.Object, ByVal e As DevExpress.XtraBars.ItemClickEventArgs) Handles btnMenuCancelaLinha.ItemClick


        Try

            RemoveItem("")

        Catch ex As Exception
        End Try
    End Sub

End Class
