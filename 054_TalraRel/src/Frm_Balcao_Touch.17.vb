' Drives the touch group buttons 10 to 12 and the item-cancel buttons of the counter sales form.
' Each group button has a Click handler and an OnCliqueDoMouse twin that differ only in reading
' Text or TextoBotao, so any change must be made in both. The handlers test btnGrupo1.Visible to
' pick a mode. When it is visible, a button selects a subgroup: its caption goes into
' txtSubgrupoSelect and products, and possibly observations, are reloaded. When it is hidden,
' buttons 10 and 11 write a fraction into lblQtde, and button 12 backs out of fraction entry,
' driven by arzParteFracao. Every handler swallows exceptions with an empty Catch.
Imports MenuPAF.LICENSE
Imports TorneVan
Imports ClassesMisterChefNet
Imports ClassesMisterChefNet.Configuracoes
Imports MenuPAF
Imports RenbeTia
Imports SQL_ADO_Toolkit.SQLTK.DB
Imports SQL_ADO_Toolkit.SQLTK
Imports DevExpress.XtraEditors
Imports MisterChefNet.Enumeradores
Imports ClassesMisterChefNet.ModuloMesaComanda
Imports DevExpress.XtraEditors.Controls
Imports DevExpress.Utils
Imports ClassesMisterChefNet.ModuloOS
Imports ClassesMisterChefNet.ModuloNotaEntrada
Imports Microsoft.VisualBasic.Logging
Imports ClassesMisterChefNet.ModuloImpressao
Imports ClassesMisterChefNet.ModuloProduto
Imports System.Data.SqlClient
Imports TalraRel.Biblioteca
Imports ClassesMisterChefNet.ModuloValeCredito

Partial Public Class Frm_Balcao_Touch
    Inherits System.Windows.Forms.Form

#Region "Botões"

    ''' <summary>
    ''' An empty caption marks an unused slot, so the press is ignored before either mode is tested.
    ''' </summary>
    Private Sub btnGrupo10_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles btnGrupo10.Click

        Try

            If btnGrupo10.Text = "" Then Exit Sub

            If btnGrupo1.Visible = True Then

                txtSubgrupoSelect.Text = btnGrupo10.Text
                ' IndexProduto is zeroed before CarregaProduto, so the product listing for the
                ' newly chosen subgroup starts from index 0 rather than the previous subgroup's
                ' position.
                IndexProduto = 0

                ' Observations are reloaded here only when they depend on the subgroup;
                ' ObservaçãoIndex is reset first so the reload starts at 0.
                If Config.Config_Vendas_Usar_Observacoes_Por_Subgrupo Then
                    ObservaçãoIndex = 0
                    CarregaObservação(False, "")
                End If

                CarregaProduto(btnGrupo10.Text)
            Else
                ' In fraction mode this button loads no products; it only sets lblQtde to the text
                ' "1/3".
                lblQtde.Text = "1/3"
            End If
        Catch ex As Exception

        End Try

    End Sub

    ''' <summary>
    ''' Same logic as btnGrupo10_Click, but it reads TextoBotao instead of Text.
    ''' </summary>
    Private Sub btnGrupo10_OnCliqueDoMouse(ByVal sender As System.Object, ByVal e As System.Windows.Forms.MouseEventArgs) Handles btnGrupo10.OnCliqueDoMouse

        Try

            If btnGrupo10.TextoBotao = "" Then Exit Sub

            If btnGrupo1.Visible = True Then

                txtSubgrupoSelect.Text = btnGrupo10.TextoBotao
                IndexProduto = 0

                If Config.Config_Vendas_Usar_Observacoes_Por_Subgrupo Then
                    ObservaçãoIndex = 0
                    CarregaObservação(False, "")
                End If

                CarregaProduto(btnGrupo10.TextoBotao)
            Else
                lblQtde.Text = "1/3"
            End If
        Catch ex As Exception

        End Try

    End Sub

    ''' <summary>
    ''' Identical to btnGrupo10_Click except that the fraction-mode text is "2/3".
    ''' </summary>
    Private Sub btnGrupo11_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles btnGrupo11.Click

        Try

            If btnGrupo11.Text = "" Then Exit Sub

            If btnGrupo1.Visible = True Then

                txtSubgrupoSelect.Text = btnGrupo11.Text

                IndexProduto = 0

                If Config.Config_Vendas_Usar_Observacoes_Por_Subgrupo Then
                    ObservaçãoIndex = 0
                    CarregaObservação(False, "")
                End If

                CarregaProduto(btnGrupo11.Text)
            Else
                lblQtde.Text = "2/3"
            End If

        Catch ex As Exception

        End Try

    End Sub

    ''' <summary>
    ''' Mouse twin of btnGrupo11_Click, reading TextoBotao.
    ''' </summary>
    Private Sub btnGrupo11_OnCliqueDoMouse(ByVal sender As System.Object, ByVal e As System.Windows.Forms.MouseEventArgs) Handles btnGrupo11.OnCliqueDoMouse

        Try

            If btnGrupo11.TextoBotao = "" Then Exit Sub

            If btnGrupo1.Visible = True Then

                txtSubgrupoSelect.Text = btnGrupo11.TextoBotao

                IndexProduto = 0

                If Config.Config_Vendas_Usar_Observacoes_Por_Subgrupo Then
                    ObservaçãoIndex = 0
                    CarregaObservação(False, "")
                End If

                CarregaProduto(btnGrupo11.TextoBotao)
            Else
                lblQtde.Text = "2/3"
            End If

        Catch ex As Exception

        End Try

    End Sub

    ''' <summary>
    ''' In subgroup mode this behaves like buttons 10 and 11. In fraction mode it does not set a
    ''' fraction; it leaves or undoes fraction entry depending on arzParteFracao.
    ''' </summary>
    Private Sub btnGrupo12_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles btnGrupo12.Click

        Try

            If btnGrupo12.Text = "" Then Exit Sub

            If btnGrupo1.Visible = True Then

                txtSubgrupoSelect.Text = btnGrupo12.Text

                IndexProduto = 0

                If Config.Config_Vendas_Usar_Observacoes_Por_Subgrupo Then
                    ObservaçãoIndex = 0
                    CarregaObservação(False, "")
                End If

                CarregaProduto(btnGrupo12.Text)
            Else

                ' With arzParteFracao at 0 no fraction part is pending, so the press returns to
                ' the first entry step instead of deleting an item.
                If arzParteFracao = 0 Then

                    'está na segunda ou mais digitação (pulando o zero da divisão do lblQtde)
                    'neste caso, volta para a primeira digitação !

                    If Config.Config_Balcao_Digitacao_Codigo_Touch = True Then
                        ' In touch code-entry mode only the quantity label is reset to 1, and the
                        ' button layout is left unchanged. The Integer is turned into "1" by VB's
                        ' implicit conversion.
                        lblQtde.Text = 1
                    Else

                        ' Otherwise the grid is rebuilt in subgroup mode: the indices are zeroed,
                        ' the subgroup and observation buttons are erased, and the captions of 7
                        ' to 12 are realigned.
                        GroupIndex = 0
                        ObservaçãoIndex = 0

                        ' The current subgroup is saved before CarregaSubgrupo and the observation
                        ' reload run, then written back at the end so its products are reloaded.
                        Dim GrupoQueSeraSelecionado As String = txtSubgrupoSelect.Text

                        Me.FrmEraseBotaoSubgrupo()
                        Me.FrmEraseBotaoObservacao()
                        Me.AlinhaTexto(btnGrupo7, VertAlignment.Bottom, HorzAlignment.Center)
                        Me.AlinhaTexto(btnGrupo8, VertAlignment.Bottom, HorzAlignment.Center)
                        Me.AlinhaTexto(btnGrupo9, VertAlignment.Bottom, HorzAlignment.Center)
                        Me.AlinhaTexto(btnGrupo10, VertAlignment.Bottom, HorzAlignment.Center)
                        Me.AlinhaTexto(btnGrupo11, VertAlignment.Bottom, HorzAlignment.Center)
                        Me.AlinhaTexto(btnGrupo12, VertAlignment.Bottom, HorzAlignment.Center)


                        ' Showing btnGrupo1 again is what switches every handler in this class
                        ' back to subgroup mode on the next press, because each one tests
                        ' btnGrupo1.Visible.
                        btnGrupo1.Visible = True
                        btnGrupo2.Visible = True
                        btnGrupo3.Visible = True
                        btnGrupo4.Visible = True
                        btnGrupo5.Visible = True
                        btnGrupo6.Visible = True
                        btnGrupoSobe.Visible = True
                        btnGrupoDesce.Visible = True

                        lblQtde.Text = 1
                        CarregaSubgrupo()
                        ' Observations that are not tied to a subgroup are loaded once here,
                        ' whereas per-subgroup ones load when a subgroup is pressed.
                        If Config.Config_Vendas_Usar_Observacoes_Por_Subgrupo = False Then
                            CarregaObservação(False, "")
                        End If

                        txtSubgrupoSelect.Text = GrupoQueSeraSelecionado

                        CarregaProduto(txtSubgrupoSelect.Text)
                    End If

                Else

                    ' A fraction part is pending. The label returns to "1/2" in normal mode or "1"
                    ' in touch code-entry mode, and this happens before the deletion is attempted.
                    If Config.Config_Balcao_Digitacao_Codigo_Touch = False Then
                        lblQtde.Text = "1/2"
                    Else
                        lblQtde.Text = "1"
                    End If

                    'Careca de saber que isso vai gerar gambi na impressão !

                    ' Removes the last fractional entry. The fraction state is cleared and the
                    ' buttons shown only when the deletion succeeds.
                    If ItemPedidoDeleta(True, False, True, False, False, False, False, True) Then

                        ' Zeroing arzParteFracao sends the next press of this button into the
                        ' branch above. If ItemPedidoDeleta returns False, arzParteFracao keeps
                        ' its value even though lblQtde already shows the reset text.
                        arzMaiorPreco = 0
                        arzParteFracao = 0

                        ' The fraction buttons are shown again, whatever their visibility was
                        ' before.
                        btnGrupo7.Visible = True
                        btnGrupo8.Visible = True
                        btnGrupo9.Visible = True
                        btnGrupo10.Visible = True
                        btnGrupo11.Visible = True
                        btnGrupo12.Visible = True
                    End If
                End If

            End If
        Catch ex As Exception

        End Try

    End Sub

    ''' <summary>
    ''' Mouse-click twin of btnGrupo12_Click, reading TextoBotao. As there, the fraction reset waits
    ''' for the deletion result.
    ''' </summary>
    Private Sub btnGrupo12_OnCliqueDoMouse(ByVal sender As System.Object, ByVal e As System.Windows.Forms.MouseEventArgs) Handles btnGrupo12.OnCliqueDoMouse

        Try

            If btnGrupo12.TextoBotao = "" Then Exit Sub

            If btnGrupo1.Visible = True Then

                txtSubgrupoSelect.Text = btnGrupo12.TextoBotao

                IndexProduto = 0

                If Config.Config_Vendas_Usar_Observacoes_Por_Subgrupo Then
                    ObservaçãoIndex = 0
                    CarregaObservação(False, "")
                End If

                CarregaProduto(btnGrupo12.TextoBotao)
            Else

                ' Same two-way split on arzParteFracao as in btnGrupo12_Click.
                If arzParteFracao = 0 Then

                    'está na segunda ou mais digitação (pulando o zero da divisão do lblQtde)
                    'neste caso, volta para a primeira digitação !

                    If Config.Config_Balcao_Digitacao_Codigo_Touch = True Then
                        lblQtde.Text = 1
                    Else

                        GroupIndex = 0
                        ObservaçãoIndex = 0

                        Dim GrupoQueSeraSelecionado As String = txtSubgrupoSelect.Text

                        Me.FrmEraseBotaoSubgrupo()
                        Me.FrmEraseBotaoObservacao()
                        Me.AlinhaTexto(btnGrupo7, VertAlignment.Bottom, HorzAlignment.Center)
                        Me.AlinhaTexto(btnGrupo8, VertAlignment.Bottom, HorzAlignment.Center)
                        Me.AlinhaTexto(btnGrupo9, VertAlignment.Bottom, HorzAlignment.Center)
                        Me.AlinhaTexto(btnGrupo10, VertAlignment.Bottom, HorzAlignment.Center)
                        Me.AlinhaTexto(btnGrupo11, VertAlignment.Bottom, HorzAlignment.Center)
                        Me.AlinhaTexto(btnGrupo12, VertAlignment.Bottom, HorzAlignment.Center)


                        btnGrupo1.Visible = True
                        btnGrupo2.Visible = True
                        btnGrupo3.Visible = True
                        btnGrupo4.Visible = True
                        btnGrupo5.Visible = True
                        btnGrupo6.Visible = True
                        btnGrupoSobe.Visible = True
                        btnGrupoDesce.Visible = True

                        lblQtde.Text = 1
                        CarregaSubgrupo()
                        If Config.Config_Vendas_Usar_Observacoes_Por_Subgrupo = False Then
                            CarregaObservação(False, "")
                        End If

                        txtSubgrupoSelect.Text = GrupoQueSeraSelecionado

                        CarregaProduto(txtSubgrupoSelect.Text)
                    End If

                Else

                    ' Label reset happens before the deletion, exactly as in the Click handler.
                    If Config.Config_Balcao_Digitacao_Codigo_Touch = False Then
                        lblQtde.Text = "1/2"
                    Else
                        lblQtde.Text = "1"
                    End If

                    If ItemPedidoDeleta(True, False, True, False, False, False, False, True) Then

                        arzMaiorPreco = 0
                        arzParteFracao = 0

                        btnGrupo7.Visible = True
                        btnGrupo8.Visible = True
                        btnGrupo9.Visible = True
                        btnGrupo10.Visible = True
                        btnGrupo11.Visible = True
                        btnGrupo12.Visible = True
                    End If
                End If

            End If
        Catch ex As Exception

        End Try

    End Sub

    ''' <summary>
    ''' Cancelling an item is allowed in subgroup mode or when no fraction part is pending;
    ''' otherwise the user is told to use the cancel button. Because this uses Or rather than
    ''' OrElse, both operands are evaluated.
    ''' </summary>
    Private Sub btnCancelaItem_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles btnCancelaItem.Click

        Try

            'Defende contra o inimigo !
            If btnGrupo1.Visible = True Or arzParteFracao = 0 Then

                ' The first argument here is False, whereas the cancel-last path passes True. The
                ' Boolean result is not checked before the minimum-complement check runs.
                ItemPedidoDeleta(False, False, True, False, False, False, False, True)

                ' GetLstIndex returns -1 when there is nothing to check, which skips the
                ' complement check and the selection of the last row.
                Dim index As Int32 = FuncoesDados.GetLstIndex(lstProduto)
                If index <> -1 Then

                    FRM_Complemento_Minimo_Verifica(index)

                    lstProduto.Items(lstProduto.Items.Count - 1).Selected = True

                End If

            Else
                MsgBox("Operação impossível, use o botão cancela !", MsgBoxStyle.Exclamation, Config.paf_nome)
            End If
        Catch ex As Exception

        End Try

    End Sub

    ''' <summary>
    ''' Calls with UltimoEspecial False, so a successful cancel also runs the minimum-complement
    ''' check on the last row.
    ''' </summary>
    Private Sub btnCancelaUltimo_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles btnCancelaUltimo.Click

        Try

            FRM_Cancela_Ultimo(False, True)

        Catch ex As Exception

        End Try

    End Sub

#End Region

#Region "Função"

    ''' <summary>
    ''' Returns True when ItemPedidoDeleta succeeds and False when it refuses. The default True set
    ''' on the first line is also what comes back from the message branch and after a swallowed
    ''' exception.
    ''' </summary>
    Private Function FRM_Cancela_Ultimo(Optional UltimoEspecial As Boolean = False, Optional FinalizouEspecial As Boolean = True) As Boolean

        FRM_Cancela_Ultimo = True

        Try

            If btnGrupo1.Visible = True Then

                'Defende contra o inimigo !
                If ItemPedidoDeleta(True, False, True, False, UltimoEspecial, False, False, FinalizouEspecial) Then

                    ' The complement check is skipped for special cancels and otherwise runs on
                    ' index Count - 1, the last row of lstProduto.
                    If UltimoEspecial = False Then FRM_Complemento_Minimo_Verifica(lstProduto.Items.Count - 1)
                    Return True

                Else
                    Return False
                End If
            Else
                MsgBox("Operação impossível, use o botão cancela !", MsgBoxStyle.Exclamation, Config.paf_nome)
            End If
        Catch ex As Exception

        End Try

    End Function

    ''' <summary>
    ''' Returns True, after showing an error, only when every condition holds: the index is not -1,
    ''' the first column is non-empty and does not start with "----", Col_ItemExcluido reads exactly
    ''' "True", and the product text does not start with "&gt;". For example, a row marked "True"
    ''' with product "Pizza" gives True, while the same row with product "&gt;Borda" gives False.
    ''' AndAlso stops at index -1, so Items(-1) is never read.
    ''' </summary>
    Private Function VerificarProdutoJaCancelado(ByVal index As Int32) As Boolean

        If index > -1 AndAlso Not lstProduto.Items(index).SubItems(0).Text.StartsWith("----") AndAlso _
            Not String.IsNullOrEmpty(lstProduto.Items(index).SubItems(0).Text) AndAlso _
            (lstProduto.Items(index).SubItems(ColunasLista.Col_ItemExcluido).Text = "True" And _
            Not lstProduto.Items(index).SubItems(ColunasLista.Col_Produto).Text.StartsWith(">")) Then

            MessageBox.Show(Me, "Cancelamento não permitido." & Environment.NewLine & "Item já cancelado.", "Atenção", MessageBoxButtons.OK, MessageBoxIcon.Error)
            Return True
        End If

        ' Everything else gives False with no message, including index -1, separator rows and rows
        ' whose Col_ItemExcluido text is anything other than "True".
        Return False

    End Function

#End Region

End Class
