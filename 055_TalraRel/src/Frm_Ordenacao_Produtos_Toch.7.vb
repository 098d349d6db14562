' Drives part of a touch-screen product-ordering form: it blanks the observation buttons, loads
' products for a chosen group or for the best-seller list, and copies the ordering to other
' stores. Each group button puts its text in txtSubgrupoSelect and resets IndiceProdutos. When
' per-subgroup observations are configured, it also resets IndiceObservacoes and reloads
' observations, then calls CarregaProduto with that text. While TrocandoOrdem is true, only the
' button whose text equals arzGrupo reacts. Every method wraps its body in a Try with an empty
' Catch, so an exception ends the step without any message.
Imports System.Data.SqlClient

Partial Public Class Frm_Ordenacao_Produtos_Toch
    Inherits System.Windows.Forms.Form


#Region "Declarações Locais PWButton"

#End Region

#Region "Form Clear Observacao"

    ''' <summary>
    ''' Resets Tag and Text on all 18 observation buttons to Nullo. This runs only when
    ''' Config_Balcao_Nao_Usar_Observacao_Touch is False; when it is True, the buttons keep whatever
    ''' they held.
    ''' </summary>
    Private Sub FrmClearObserver()
        Try
            ' The flag is negated: True means observations are not used on the touch screen, so
            ' there is nothing to clear.
            If Not UsarCLS.Config_Balcao_Nao_Usar_Observacao_Touch Then

                Me.PWBtObservacoes1.Tag = Nullo
                Me.PWBtObservacoes1.Text = Nullo

                Me.PWBtObservacoes2.Tag = Nullo
                Me.PWBtObservacoes2.Text = Nullo

                Me.PWBtObservacoes3.Tag = Nullo
                Me.PWBtObservacoes3.Text = Nullo

                Me.PWBtObservacoes4.Tag = Nullo
                Me.PWBtObservacoes4.Text = Nullo

                Me.PWBtObservacoes5.Tag = Nullo
                Me.PWBtObservacoes5.Text = Nullo

                Me.PWBtObservacoes6.Tag = Nullo
                Me.PWBtObservacoes6.Text = Nullo

                Me.PWBtObservacoes7.Tag = Nullo
                Me.PWBtObservacoes7.Text = Nullo

                Me.PWBtObservacoes8.Tag = Nullo
                Me.PWBtObservacoes8.Text = Nullo

                Me.PWBtObservacoes9.Tag = Nullo
                Me.PWBtObservacoes9.Text = Nullo

                Me.PWBtObservacoes10.Tag = Nullo
                Me.PWBtObservacoes10.Text = Nullo

                Me.PWBtObservacoes11.Tag = Nullo
                Me.PWBtObservacoes11.Text = Nullo

                Me.PWBtObservacoes12.Tag = Nullo
                Me.PWBtObservacoes12.Text = Nullo

                Me.PWBtObservacoes13.Tag = Nullo
                Me.PWBtObservacoes13.Text = Nullo

                Me.PWBtObservacoes14.Tag = Nullo
                Me.PWBtObservacoes14.Text = Nullo

                Me.PWBtObservacoes15.Tag = Nullo
                Me.PWBtObservacoes15.Text = Nullo

                Me.PWBtObservacoes16.Tag = Nullo
                Me.PWBtObservacoes16.Text = Nullo

                Me.PWBtObservacoes17.Tag = Nullo
                Me.PWBtObservacoes17.Text = Nullo

                Me.PWBtObservacoes18.Tag = Nullo
                Me.PWBtObservacoes18.Text = Nullo
            End If

        Catch ex As Exception

        End Try
    End Sub

#End Region

#Region "Carrega Maiores Vendas"

    ''' <summary>
    ''' Delegates entirely to CarregaGrupoMV, so the best-seller load can also be reached without a
    ''' click.
    ''' </summary>
    Private Sub PWBTMaisVendidos_Click(ByVal sender As Object, ByVal e As System.EventArgs) Handles PWBTMaisVendidos.Click
        Try
            CarregaGrupoMV()
        Catch ex As Exception

        End Try

    End Sub

    ''' <summary>
    ''' Loads the best-seller view by clearing the selected subgroup and passing that cleared text
    ''' to CarregaProduto. Unlike the group handlers, it leaves IndiceProdutos at whatever value an
    ''' earlier load set. Declared As Object but never assigns a return value, so callers receive
    ''' Nothing.
    ''' </summary>
    Private Function CarregaGrupoMV() As Object
        Try


            ' Must run before CarregaProduto reads the box: the loader receives Nullo instead of a
            ' group name.
            Me.txtSubgrupoSelect.Text = Nullo
            If UsarCLS.Config_Vendas_Usar_Observacoes_Por_Subgrupo Then
                IndiceObservacoes = 0
                ' Uses CarregaObservacaoMV, not CarregaObservacao(False, ""), so best sellers get
                ' their own observation set; IndiceObservacoes is zeroed first in both paths.
                CarregaObservacaoMV()
            End If
            CarregaProduto(Me.txtSubgrupoSelect.Text)

        Catch ex As Exception

        End Try

    End Function

#End Region

#Region "Carrega Grupo"

    ''' <summary>
    ''' Holds group 1's load steps in its own method, so they can run without the TrocandoOrdem
    ''' check made by PWBtGrupo1_Click. Buttons 2 to 12 repeat the same steps inline, so a change
    ''' here must be copied to all of them.
    ''' </summary>
    Private Sub CarregaGrupo1()
        Try
            ' A button with empty text has no group behind it, so the selection box and both
            ' indexes are left untouched.
            If Me.PWBtGrupo1.Text = "" Then Exit Sub
            Me.txtSubgrupoSelect.Text = Me.PWBtGrupo1.Text
            ' Both indexes are reset before either loader runs, so the new group starts at index 0
            ' rather than where the previous group stopped.
            IndiceProdutos = 0

            If UsarCLS.Config_Vendas_Usar_Observacoes_Por_Subgrupo Then
                IndiceObservacoes = 0
                CarregaObservacao(False, "")
            End If
            CarregaProduto(Me.PWBtGrupo1.Text)
        Catch ex As Exception

        End Try
    End Sub

    Private Sub PWBtGrupo1_Click(ByVal sender As Object, ByVal e As System.EventArgs) Handles PWBtGrupo1.Click
        Try
            ' In reorder mode, clicks on other groups are ignored. Example: TrocandoOrdem True and
            ' arzGrupo "Bebidas": a button reading "Lanches" exits here, while one reading
            ' "Bebidas" goes on to load. When TrocandoOrdem is False, every non-empty button
            ' loads.
            If TrocandoOrdem And Me.PWBtGrupo1.Text <> arzGrupo Then Exit Sub
            CarregaGrupo1()
        Catch ex As Exception

        End Try
    End Sub

    ''' <summary>
    ''' Inline copy of CarregaGrupo1 for button 2.
    ''' </summary>
    Private Sub PWBtGrupo2_Click(ByVal sender As Object, ByVal e As System.EventArgs) Handles PWBtGrupo2.Click
        Try
            If TrocandoOrdem And Me.PWBtGrupo2.Text <> arzGrupo Then Exit Sub
            ' The empty-text check comes after the reorder check. If arzGrupo is also empty, an
            ' empty button passes the first test and is stopped here.
            If Me.PWBtGrupo2.Text = "" Then Exit Sub

            ' The box is filled before the loaders run, matching CarregaGrupo1's order.
            Me.txtSubgrupoSelect.Text = Me.PWBtGrupo2.Text
            IndiceProdutos = 0

            If UsarCLS.Config_Vendas_Usar_Observacoes_Por_Subgrupo Then
                IndiceObservacoes = 0
                CarregaObservacao(False, "")
            End If
            CarregaProduto(Me.PWBtGrupo2.Text)
        Catch ex As Exception

        End Try
    End Sub

    ''' <summary>
    ''' Same steps for button 3.
    ''' </summary>
    Private Sub PWBtGrupo3_Click(ByVal sender As Object, ByVal e As System.EventArgs) Handles PWBtGrupo3.Click
        Try
            If TrocandoOrdem And Me.PWBtGrupo3.Text <> arzGrupo Then Exit Sub
            If Me.PWBtGrupo3.Text = "" Then Exit Sub

            Me.txtSubgrupoSelect.Text = Me.PWBtGrupo3.Text
            IndiceProdutos = 0

            If UsarCLS.Config_Vendas_Usar_Observacoes_Por_Subgrupo Then
                IndiceObservacoes = 0
                CarregaObservacao(False, "")
            End If
            CarregaProduto(Me.PWBtGrupo3.Text)
        Catch ex As Exception

        End Try
    End Sub

    ''' <summary>
    ''' Same steps for button 4. VB's And evaluates both operands, but both are plain Boolean reads,
    ''' so the result matches a short-circuit test.
    ''' </summary>
    Private Sub PWBtGrupo4_Click(ByVal sender As Object, ByVal e As System.EventArgs) Handles PWBtGrupo4.Click
        Try
            If TrocandoOrdem And Me.PWBtGrupo4.Text <> arzGrupo Then Exit Sub
            If Me.PWBtGrupo4.Text = "" Then Exit Sub

            Me.txtSubgrupoSelect.Text = Me.PWBtGrupo4.Text
            IndiceProdutos = 0

            If UsarCLS.Config_Vendas_Usar_Observacoes_Por_Subgrupo Then
                IndiceObservacoes = 0
                CarregaObservacao(False, "")
            End If
            CarregaProduto(Me.PWBtGrupo4.Text)
        Catch ex As Exception

        End Try
    End Sub

    ''' <summary>
    ''' Same steps for button 5; observations are reloaded before products, as in every group
    ''' handler.
    ''' </summary>
    Private Sub PWBtGrupo5_Click(ByVal sender As Object, ByVal e As System.EventArgs) Handles PWBtGrupo5.Click
        Try
            If TrocandoOrdem And Me.PWBtGrupo5.Text <> arzGrupo Then Exit Sub
            If Me.PWBtGrupo5.Text = "" Then Exit Sub

            Me.txtSubgrupoSelect.Text = Me.PWBtGrupo5.Text
            IndiceProdutos = 0

            If UsarCLS.Config_Vendas_Usar_Observacoes_Por_Subgrupo Then
                IndiceObservacoes = 0
                CarregaObservacao(False, "")
            End If
            CarregaProduto(Me.PWBtGrupo5.Text)
        Catch ex As Exception

        End Try
    End Sub

    ''' <summary>
    ''' Same steps for button 6.
    ''' </summary>
    Private Sub PWBtGrupo6_Click(ByVal sender As Object, ByVal e As System.EventArgs) Handles PWBtGrupo6.Click
        Try
            If TrocandoOrdem And Me.PWBtGrupo6.Text <> arzGrupo Then Exit Sub

            If Me.PWBtGrupo6.Text = "" Then Exit Sub

            Me.txtSubgrupoSelect.Text = Me.PWBtGrupo6.Text
            IndiceProdutos = 0

            If UsarCLS.Config_Vendas_Usar_Observacoes_Por_Subgrupo Then
                IndiceObservacoes = 0
                CarregaObservacao(False, "")
            End If
            CarregaProduto(Me.PWBtGrupo6.Text)
        Catch ex As Exception

        End Try
    End Sub

    ''' <summary>
    ''' Same steps for button 7.
    ''' </summary>
    Private Sub PWBtGrupo7_Click(ByVal sender As Object, ByVal e As System.EventArgs) Handles PWBtGrupo7.Click
        Try
            If TrocandoOrdem And Me.PWBtGrupo7.Text <> arzGrupo Then Exit Sub
            If Me.PWBtGrupo7.Text = "" Then Exit Sub

            Me.txtSubgrupoSelect.Text = Me.PWBtGrupo7.Text
            IndiceProdutos = 0

            If UsarCLS.Config_Vendas_Usar_Observacoes_Por_Subgrupo Then
                IndiceObservacoes = 0
                CarregaObservacao(False, "")
            End If
            CarregaProduto(Me.PWBtGrupo7.Text)
        Catch ex As Exception

        End Try
    End Sub

    ''' <summary>
    ''' Same steps for button 8.
    ''' </summary>
    Private Sub PWBtGrupo8_Click(ByVal sender As Object, ByVal e As System.EventArgs) Handles PWBtGrupo8.Click
        Try
            If TrocandoOrdem And Me.PWBtGrupo8.Text <> arzGrupo Then Exit Sub
            If Me.PWBtGrupo8.Text = "" Then Exit Sub

            Me.txtSubgrupoSelect.Text = Me.PWBtGrupo8.Text
            IndiceProdutos = 0

            If UsarCLS.Config_Vendas_Usar_Observacoes_Por_Subgrupo Then
                IndiceObservacoes = 0
                CarregaObservacao(False, "")
            End If
            CarregaProduto(Me.PWBtGrupo8.Text)
        Catch ex As Exception

        End Try
    End Sub

    ''' <summary>
    ''' Same steps for button 9.
    ''' </summary>
    Private Sub PWBtGrupo9_Click(ByVal sender As Object, ByVal e As System.EventArgs) Handles PWBtGrupo9.Click
        Try
            If TrocandoOrdem And Me.PWBtGrupo9.Text <> arzGrupo Then Exit Sub
            If Me.PWBtGrupo9.Text = "" Then Exit Sub

            Me.txtSubgrupoSelect.Text = Me.PWBtGrupo9.Text
            IndiceProdutos = 0

            If UsarCLS.Config_Vendas_Usar_Observacoes_Por_Subgrupo Then
                IndiceObservacoes = 0
                CarregaObservacao(False, "")
            End If
            CarregaProduto(Me.PWBtGrupo9.Text)
        Catch ex As Exception

        End Try
    End Sub

    ''' <summary>
    ''' Same steps for button 10.
    ''' </summary>
    Private Sub PWBtGrupo10_Click(ByVal sender As Object, ByVal e As System.EventArgs) Handles PWBtGrupo10.Click
        Try
            If TrocandoOrdem And Me.PWBtGrupo10.Text <> arzGrupo Then Exit Sub
            If Me.PWBtGrupo10.Text = "" Then Exit Sub

            Me.txtSubgrupoSelect.Text = Me.PWBtGrupo10.Text
            IndiceProdutos = 0

            If UsarCLS.Config_Vendas_Usar_Observacoes_Por_Subgrupo Then
                IndiceObservacoes = 0
                CarregaObservacao(False, "")
            End If
            CarregaProduto(Me.PWBtGrupo10.Text)
        Catch ex As Exception

        End Try
    End Sub

    ''' <summary>
    ''' Same steps for button 11.
    ''' </summary>
    Private Sub PWBtGrupo11_Click(ByVal sender As Object, ByVal e As System.EventArgs) Handles PWBtGrupo11.Click
        Try
            If TrocandoOrdem And Me.PWBtGrupo11.Text <> arzGrupo Then Exit Sub
            If Me.PWBtGrupo11.Text = "" Then Exit Sub

            Me.txtSubgrupoSelect.Text = Me.PWBtGrupo11.Text
            IndiceProdutos = 0

            If UsarCLS.Config_Vendas_Usar_Observacoes_Por_Subgrupo Then
                IndiceObservacoes = 0
                CarregaObservacao(False, "")
            End If
            CarregaProduto(Me.PWBtGrupo11.Text)
        Catch ex As Exception

        End Try
    End Sub

    ''' <summary>
    ''' Same steps for button 12, the last group button; a group beyond these twelve buttons cannot
    ''' be picked from this code.
    ''' </summary>
    Private Sub PWBtGrupo12_Click(ByVal sender As Object, ByVal e As System.EventArgs) Handles PWBtGrupo12.Click
        Try
            If TrocandoOrdem And Me.PWBtGrupo12.Text <> arzGrupo Then Exit Sub
            If Me.PWBtGrupo12.Text = "" Then Exit Sub

            Me.txtSubgrupoSelect.Text = Me.PWBtGrupo12.Text
            IndiceProdutos = 0

            If UsarCLS.Config_Vendas_Usar_Observacoes_Por_Subgrupo Then
                IndiceObservacoes = 0
                CarregaObservacao(False, "")
            End If
            CarregaProduto(Me.PWBtGrupo12.Text)
        Catch ex As Exception

        End Try
    End Sub

#End Region

#Region "Mandar para demais lojas"

    ''' <summary>
    ''' Calls GravarLojas(False) for the subgroup ordering. The error box appears only when
    ''' GravarLojas returns False; an exception it raises falls into the empty Catch and shows
    ''' nothing.
    ''' </summary>
    Private Sub PbCopiaOutrasLojasOrdemSubgrupo_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles PbCopiaOutrasLojasOrdemSubgrupo.Click
        Try
            If Not GravarLojas(False) Then
                ' The message box title comes from UsarCLS.paf_nome.
                MsgBox("Erro ao copiar ordenação subgrupos para outras lojas", MsgBoxStyle.Critical + MsgBoxStyle.OkOnly, UsarCLS.paf_nome)
            End If
        Catch ex As Exception
        End Try
    End Sub

    ''' <summary>
    ''' Same flow as the subgroup copy, but passes True to GravarLojas for the best-seller ordering,
    ''' with its own error text.
    ''' </summary>
    Private Sub PbCopiaOutrasLojasOrdemMaisVendidos_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles PbCopiaOutrasLojasOrdemMaisVendidos.Click
        Try
            If Not GravarLojas(True) Then
                MsgBox("Erro ao copiar mais vendidos para outras lojas", MsgBoxStyle.Critical + MsgBoxStyle.OkOnly, UsarCLS.paf_nome)
            End If
        Catch ex As Exception
        End Try
    End Sub

#End Region

#Region "Troco ordem"
#End Region
End Class
