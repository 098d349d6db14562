Imports ClassesDraveDex
Imports ClassesDraveDex.Configuracoes

' Parte da classe que contém os controles e a tela e procedimentos relacionados.
Partial Public Class Frm_Balcao_Touch
    Inherits System.Windows.Forms.Form

    ' Index do produto no DataView

    ' Index do observação produto no DataView

    ' Retorna se o agrupamento está ok, pelo menos para passar para abertura de conta
    Private Function CartaoAgrupaFRM(Optional ByVal pBotaoCartaoTouch As Boolean = False) As Boolean

        ' Every early Exit Function returns False. Only reaching the final assignment returns
        ' True, and an exception also returns False after the error is shown and recorded.
        CartaoAgrupaFRM = False

        Try

            'Quando tiver impressora fiscal, então não permitir lançar mais cartão se impressora fiscal estiver off
            If ComCLS.UsandoECF And ECF_OK = False And Not TemBNF() Then
                MsgBox("Operação não permitida, ECF com problema !", MsgBoxStyle.Exclamation, "Mister Chet.net")
                Exit Function
            End If

            ' A table or card already on screen ends here with False and no message. Only the card
            ' button path, with pBotaoCartaoTouch True, may replace it.
            If txtMesa.Text <> "" And Not pBotaoCartaoTouch Then
                CartaoAgrupaFRM = False
                Exit Function
            End If

            ' Only the Cartão and Mesa sale modes may group. Any other FrmVenda value returns
            ' False silently.
            If ComCLS.FrmVenda <> "Cartão" And ComCLS.FrmVenda <> "Mesa" Then
                CartaoAgrupaFRM = False
                Exit Function
            End If

            ' When TelaAgrupamento returns False, no table is entered, yet the function still
            ' reaches the final assignment and returns True.
            If TelaAgrupamento() Then

                'Quando clicar no botão de cartões da tela rápida, o text box txtMesa deve receber o número do cartão para que o
                'sistema possa verificar se o cartão está aberto e apresentar o produto na tela.
                txtMesa.Text = RetornoMesaMapa

                'Refresh dos controles
                Try
                    ' Lets the label repaint with the new number before EntraNaMesa runs. Any
                    ' exception from the message pump is ignored so the flow goes on.
                    System.Windows.Forms.Application.DoEvents()
                Catch ex As Exception

                End Try

                ' If entering fails, txtMesa keeps the number set above and the function returns
                ' False.
                If EntraNaMesa(False, False) = False Then
                    CartaoAgrupaFRM = False
                    Exit Function
                End If

                ' Happy hour rules are applied only after the table or card was entered.
                TrataItensHappyHour()

            End If

            CartaoAgrupaFRM = True

        Catch ex As Exception

            ClasseFuncoesGerais.MontaMsgErro(ex.Message, True)
            ClasseFuncoesGerais.MontaInsertErro(ex.Message)

        Finally

        End Try

    End Function

    ' Retorna se a mesa já está escolhida
    Function ValidaNumeroEscolhido() As Boolean

        ValidaNumeroEscolhido = False

        Try

            ' InStr returning 0 means FrmVenda does not contain "Balcão". Any mode containing it
            ' passes even with txtMesa empty.
            If InStr(ComCLS.FrmVenda, "Balcão") = 0 And txtMesa.Text = "" Then

                ' Every non-Balcão mode other than Mesa gets the card message.
                If ComCLS.FrmVenda = "Mesa" Then

                    MsgBox("Escolha uma mesa para lançamento !", MsgBoxStyle.Exclamation, Config.paf_nome)

                Else

                    MsgBox("Escolha um cartão para lançamento !", MsgBoxStyle.Exclamation, Config.paf_nome)

                End If

                Exit Function

            End If

            ' An exception leaves the False set at the top, with no message shown.
            ValidaNumeroEscolhido = True
        Catch ex As System.Exception

        End Try
    End Function

#Region "Buttons"

    ' Insere uma observação com atendimento
    Private Sub btnObservacoes1_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles btnObservacoes1.Click, btnObservacoes2.Click, btnObservacoes3.Click, btnObservacoes4.Click, btnObservacoes5.Click, btnObservacoes6.Click, btnObservacoes7.Click, btnObservacoes8.Click, btnObservacoes9.Click, btnObservacoes10.Click, btnObservacoes11.Click, btnObservacoes12.Click, btnObservacoes13.Click, btnObservacoes14.Click, btnObservacoes15.Click, btnObservacoes16.Click, btnObservacoes17.Click, btnObservacoes18.Click

        Dim item_str As String
        Dim Subgrupo As String
        Dim SQL As String
        Dim codigo As String
        Dim Contador As Integer
        Dim ContadorSelecionado As Integer
        Dim myconn As System.Data.SqlClient.SqlConnection
        Dim mycmd As System.Data.SqlClient.SqlCommand
        Dim mydt As System.Data.SqlClient.SqlDataReader
        Dim ObservacaoExisteSubgrupo As String

        Try

            If Not ProdutoFoiDigitado() Then
                MsgBox("Digite o produto e em seguida a observação !", MsgBoxStyle.Exclamation, Config.paf_nome)
                Exit Sub
            End If

            Contador = GetLstIndex(lstProduto)
            If Contador = -1 Then
                MsgBox("Selecione um produto para acrescentar uma observação !", MsgBoxStyle.Exclamation, Config.paf_nome)
                Exit Sub
            End If

            ' All eighteen observation buttons share this handler, and sender.Text is the
            ' observation itself. A button with no text does nothing.
            If sender.Text = "" Then Exit Sub

            item_str = lstProduto.Items(Contador).SubItems(0).Text

            ' Rows whose first column starts with "----" never take an observation.
            If item_str.StartsWith("----") Then
                Exit Sub
            End If

            codigo = lstProduto.Items(Contador).SubItems(ColunasLista.ColCodigo).Text

            ' Rows starting with "----" or ">" skip the printed-item check below. Only the
            ' cancelled check applies to them.
            If item_str.StartsWith("----") = False And item_str.StartsWith(">") = False Then
                If lstProduto.Items(Contador).SubItems(ColunasLista.Col_ItemExcluido).Text = "True" Then
                    MessageBox.Show(Me, "Observação não permitida." & System.Environment.NewLine & "Item já cancelado.", "Atenção", MessageBoxButtons.OK, MessageBoxIcon.Error)
                    Exit Sub
                End If

                'Enquanto estiver em vendas Balcão será permitido colocar observações em itens já impressos
                If InStr(ComCLS.FrmVenda, "Balcão") = 0 And lstProduto.Items(Contador).SubItems(ColunasLista.Col_Produto).ForeColor = Color.Navy Then
                    MessageBox.Show(Me, "Observação não permitida." & System.Environment.NewLine & "Item já impresso.", "Atenção", MessageBoxButtons.OK, MessageBoxIcon.Error)
                    Exit Sub
                End If
            Else
                If lstProduto.Items(Contador).SubItems(ColunasLista.Col_ItemExcluido).Text = "True" Then
                    MsgBox("Selecione um produto para acrescentar uma observação !", MsgBoxStyle.Exclamation, Config.paf_nome)
                    Exit Sub
                End If
            End If

            Subgrupo = lstProduto.Items(Contador).SubItems(ColunasLista.Col_Subgrupo).Text
            ' DISTINCT on a column fixed by the WHERE clause yields at most one row. A row comes
            ' back only when the observation is linked to this row's subgroup. The values go in as
            ' parameters, so quotes in the button text or subgroup do not change the SQL.
            SQL = "SELECT DISTINCT(Observações.[Observação]) "
            SQL = SQL & "FROM [Observações] "
            SQL = SQL & "INNER JOIN [Observações Subgrupos] ON [Observações Subgrupos].[Código Observação] = Observações.[Código Observação] "
            SQL = SQL & "WHERE [Observação] = @Observacao "
            SQL = SQL & "AND [Observações Subgrupos].Subgrupo = @Subgrupo "

            myconn = New System.Data.SqlClient.SqlConnection(Config.ConexaoDados)
            mycmd = New System.Data.SqlClient.SqlCommand(SQL, myconn)
            mycmd.Parameters.AddWithValue("@Observacao", CStr(sender.Text))
            mycmd.Parameters.AddWithValue("@Subgrupo", Subgrupo)
            myconn.Open()
            mydt = mycmd.ExecuteReader

            ' Only the last value read is kept. Given the query, that is the single match or
            ' nothing.
            While mydt.Read
                ObservacaoExisteSubgrupo = mydt(0).ToString
            End While

            ' The reader and connection are closed here on the normal path. They must close before
            ' any of the early exits below.
            If mydt.IsClosed = False Then mydt.Close()
            If myconn.State = ConnectionState.Open Then myconn.Close()

            ' No match means the observation is not linked to the subgroup, so it is rejected and
            ' nothing is inserted.
            If ObservacaoExisteSubgrupo = String.Empty Then
                MsgBox("Observação não pertence ao mesmo subgrupo do item selecionado! Item: " & item_str & " Subgrupo: " & Subgrupo, MsgBoxStyle.Exclamation, Config.paf_nome)
                Exit Sub
            End If

            ContadorSelecionado = GetLstIndex(lstProduto)

            Dim FrmIndex As String = lstProduto.Items(Contador).SubItems(ColunasLista.ColCodigo).Text
            Dim ListIndex As String = lstProduto.SelectedItems(0).Index.ToString
            ' The observation is appended with a trailing ";" as separator. ListIndex + 1 is a
            ' numeric sum, pointing to the row just below the selected one.
            If VendeCondimento(lstProduto, sender.Text & ";", FrmIndex, ListIndex + 1) = False Then
                MsgBox("Erro ao inserir a observação na lista !", MsgBoxStyle.Exclamation, Config.paf_nome)
                Exit Sub
            End If

            Dim ifAdicional As Boolean = False
            ' Convert.ToInt16 throws on a non-numeric Col_Adicional. That exception is caught and
            ' logged below, and the row already inserted above stays in the list.
            If Convert.ToInt16(lstProduto.Items(Contador).SubItems(ColunasLista.Col_Adicional).Text) = 1 Then
                ifAdicional = True
            End If

            Dim NumItem As String
            If ifAdicional = True Then
                ' For an additional row, Contador is reused to walk upward to the nearest row
                ' whose Col_Adicional is 0. The update then uses that row's item number and code.
                ' Example: selected row 5 with rows 4 and 3 marked 1 and row 2 marked 0 uses row
                ' 2.
                For Contador = Contador To 0 Step -1
                    If IsNumeric(lstProduto.Items(Contador).SubItems(ColunasLista.Col_Adicional).Text) Then
                        If Convert.ToInt16(lstProduto.Items(Contador).SubItems(ColunasLista.Col_Adicional).Text) = 0 Then
                            NumItem = lstProduto.Items(Contador).SubItems(ColunasLista.Col_Item).Text
                            codigo = lstProduto.Items(Contador).SubItems(ColunasLista.ColCodigo).Text
                            Exit For
                        End If
                    End If
                Next
            Else
                NumItem = lstProduto.Items(Contador).SubItems(ColunasLista.Col_Item).Text
                codigo = lstProduto.Items(Contador).SubItems(ColunasLista.ColCodigo).Text
            End If

            ' txtMesa.Text is the table or card number for the update. The list row was already
            ' inserted by this point, and a False here exits without removing it.
            If ProdutoCondimentoUpdate(txtMesa.Text, NumItem, sender.Text & ";", codigo, True) = False Then
                Exit Sub
            End If


        Catch ex As Exception
            ' The log names the pressed button, so it identifies which observation failed.
            ComCLS.cErro.GravaLogErro(ex, Me, "Botao:" & sender.name.ToString, True)
        End Try
    End Sub
#End Region

    ' Rotina específica para carregar o grupo Mais Vendido
    Private Sub GrupoMaisVendido()

        Try

            ' Mais Vendido has no subgroup name, so the selection is set to Nullo and the products
            ' load from that value. As with the group buttons, IndexProduto starts from the first.
            txtSubgrupoSelect.Text = Nullo
            IndexProduto = 0

            If Config.Config_Vendas_Usar_Observacoes_Por_Subgrupo Then
                ' Restarts the observation list from its first entry before loading the most-sold
                ' observations.
                ObservaçãoIndex = 0
                CarregaObservaçãoMaisVendidos()
            End If

            CarregaProduto(txtSubgrupoSelect.Text)

        Catch ex As Exception

        End Try

    End Sub

    ' Rotina que carrega os itens do grupo no click do botão e mouse
    Private Sub CarregaGrupo1()

        Try

            ' A button with empty TextoBotao holds no group, so the click is ignored.
            If btnGrupo1.TextoBotao = "" Then Exit Sub

            txtSubgrupoSelect.Text = btnGrupo1.TextoBotao

            ' Restarts the product list at the first item of the newly chosen group.
            IndexProduto = 0

            If Config.Config_Vendas_Usar_Observacoes_Por_Subgrupo Then
                ObservaçãoIndex = 0
                ' Observations reload only when they are configured per subgroup. ObservaçãoIndex
                ' is reset first so the new subgroup starts at its first page.
                CarregaObservação(False, "")
            End If

            CarregaProduto(btnGrupo1.TextoBotao)

        Catch ex As Exception

        End Try

    End Sub

    ' Click do botão
    Private Sub btnGrupo1_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles btnGrupo1.Click

        Try

            CarregaGrupo1()

        Catch ex As Exception

        End Try

    End Sub

    ' Mouse do botão
    Private Sub btnGrupo1_OnCliqueDoMouse(ByVal sender As Object, ByVal e As System.Windows.Forms.MouseEventArgs) Handles btnGrupo1.OnCliqueDoMouse

        Try

            CarregaGrupo1()

        Catch ex As Exception

        End Try

    End Sub

    ' Click do botão
    Private Sub btnGrupo2_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles btnGrupo2.Click

        Try

            If btnGrupo2.TextoBotao = "" Then Exit Sub

            'Guarda o valor do grupo em um objeto para usar na replicação.
            txtSubgrupoSelect.Text = btnGrupo2.TextoBotao

            IndexProduto = 0

            If Config.Config_Vendas_Usar_Observacoes_Por_Subgrupo Then
                ObservaçãoIndex = 0
                CarregaObservação(False, "")
            End If

            CarregaProduto(btnGrupo2.TextoBotao)

        Catch ex As Exception

        End Try

    End Sub

    ' Mouse do botão
    Private Sub btnGrupo2_OnCliqueDoMouse(ByVal sender As Object, ByVal e As System.Windows.Forms.MouseEventArgs) Handles btnGrupo2.OnCliqueDoMouse

        Try

            If btnGrupo2.TextoBotao = "" Then Exit Sub

            txtSubgrupoSelect.Text = btnGrupo2.TextoBotao

            IndexProduto = 0

            If Config.Config_Vendas_Usar_Observacoes_Por_Subgrupo Then
                ObservaçãoIndex = 0
                CarregaObservação(False, "")
            End If

            CarregaProduto(btnGrupo2.TextoBotao)

        Catch ex As Exception

        End Try

    End Sub

    ' Click do botão
    Private Sub btnGrupo3_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles btnGrupo3.Click

        Try

            ' This Click handler reads Text, while the mouse handler reads TextoBotao. Both must
            ' hold the group name for the two paths to load the same group.
            If btnGrupo3.Text = "" Then Exit Sub

            txtSubgrupoSelect.Text = btnGrupo3.Text

            IndexProduto = 0

            If Config.Config_Vendas_Usar_Observacoes_Por_Subgrupo Then
                ObservaçãoIndex = 0
                CarregaObservação(False, "")
            End If

            CarregaProduto(btnGrupo3.Text)

        Catch ex As Exception

        End Try

    End Sub

    ' Mouse do botão
    Private Sub btnGrupo3_OnCliqueDoMouse(ByVal sender As Object, ByVal e As System.Windows.Forms.MouseEventArgs) Handles btnGrupo3.OnCliqueDoMouse

        Try

            If btnGrupo3.TextoBotao = "" Then Exit Sub

            txtSubgrupoSelect.Text = btnGrupo3.TextoBotao

            IndexProduto = 0

            If Config.Config_Vendas_Usar_Observacoes_Por_Subgrupo Then
                ObservaçãoIndex = 0
                CarregaObservação(False, "")
            End If

            CarregaProduto(btnGrupo3.TextoBotao)

        Catch ex As Exception

        End Try

    End Sub

    ' Click do botão
    Private Sub btnGrupo4_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles btnGrupo4.Click

        Try

            If btnGrupo4.Text = "" Then Exit Sub

            'Guarda o valor do grupo em um objeto para usar na replicação.
            txtSubgrupoSelect.Text = btnGrupo4.Text

            IndexProduto = 0

            If Config.Config_Vendas_Usar_Observacoes_Por_Subgrupo Then
                ObservaçãoIndex = 0
                CarregaObservação(False, "")
            End If

            CarregaProduto(btnGrupo4.Text)

        Catch ex As Exception

        End Try

    End Sub

    ' Mouse do botão
    Private Sub btnGrupo4_OnCliqueDoMouse(ByVal sender As Object, ByVal e As System.Windows.Forms.MouseEventArgs) Handles btnGrupo4.OnCliqueDoMouse

        Try

            If btnGrupo4.TextoBotao = "" Then Exit Sub

            txtSubgrupoSelect.Text = btnGrupo4.TextoBotao

            IndexProduto = 0

            If Config.Config_Vendas_Usar_Observacoes_Por_Subgrupo Then
                ObservaçãoIndex = 0
                CarregaObservação(False, "")
            End If

            CarregaProduto(btnGrupo4.TextoBotao)

        Catch ex As Exception

        End Try

    End Sub

    ' Click do botão
    Private Sub btnGrupo5_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles btnGrupo5.Click

        Try

            If btnGrupo5.Text = "" Then Exit Sub

            'Guarda o valor do grupo em um objeto para usar na replicação.
            txtSubgrupoSelect.Text = btnGrupo5.Text

            IndexProduto = 0

            If Config.Config_Vendas_Usar_Observacoes_Por_Subgrupo Then
                ObservaçãoIndex = 0
                CarregaObservação(False, "")
            End If

            CarregaProduto(btnGrupo5.Text)

        Catch ex As Exception

        End Try

    End Sub

    ' Mouse do botão
    Private Sub btnGrupo5_OnCliqueDoMouse(ByVal sender As Object, ByVal e As System.Windows.Forms.MouseEventArgs) Handles btnGrupo5.OnCliqueDoMouse

        Try

            If btnGrupo5.TextoBotao = "" Then Exit Sub

            txtSubgrupoSelect.Text = btnGrupo5.TextoBotao

            IndexProduto = 0

            If Config.Config_Vendas_Usar_Observacoes_Por_Subgrupo Then
                ObservaçãoIndex = 0
                CarregaObservação(False, "")
            End If

            CarregaProduto(btnGrupo5.TextoBotao)

        Catch ex As Exception

        End Try

    End Sub

    ' Click do botão
    Private Sub btnGrupo6_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles btnGrupo6.Click

        Try

            If btnGrupo6.Text = "" Then Exit Sub

            'Guarda o valor do grupo em um objeto para usar na replicação.
            txtSubgrupoSelect.Text = btnGrupo6.Text

            IndexProduto = 0

            If Config.Config_Vendas_Usar_Observacoes_Por_Subgrupo Then
                ObservaçãoIndex = 0
                CarregaObservação(False, "")
            End If

            CarregaProduto(btnGrupo6.Text)

        Catch ex As Exception

        End Try

    End Sub

    ' Mouse do botão
    Private Sub btnGrupo6_OnCliqueDoMouse(ByVal sender As Object, ByVal e As System.Windows.Forms.MouseEventArgs) Handles btnGrupo6.OnCliqueDoMouse

        Try

            If btnGrupo6.TextoBotao = "" Then Exit Sub

            txtSubgrupoSelect.Text = btnGrupo6.TextoBotao

            IndexProduto = 0

            If Config.Config_Vendas_Usar_Observacoes_Por_Subgrupo Then
                ObservaçãoIndex = 0
                CarregaObservação(False, "")
            End If

            CarregaProduto(btnGrupo6.TextoBotao)

        Catch ex As Exception

        End Try

    End Sub

    ' Click do botão
    Private Sub btnGrupo7_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles btnGrupo7.Click

        Try

            If btnGrupo7.Text = "" Then Exit Sub

            'Se TouchGrupoBotao1 estiver visível trata os botões com os subgrupos, caso contrário trata como botões de quantidades
            If btnGrupo1.Visible Then

                'Guarda o valor do grupo em um objeto para usar na replicação.
                txtSubgrupoSelect.Text = btnGrupo7.Text

                IndexProduto = 0

                If Config.Config_Vendas_Usar_Observacoes_Por_Subgrupo Then
                    ObservaçãoIndex = 0
                    CarregaObservação(False, "")
                End If

                CarregaProduto(btnGrupo7.Text)

            Else
                ' Hidden group row: this button sets a half quantity and leaves the selected group
                ' and product list unchanged.
                lblQtde.Text = "1/2"
            End If

        Catch ex As Exception

        End Try

    End Sub

    ' Mouse do botão
    Private Sub btnGrupo7_OnCliqueDoMouse(ByVal sender As Object, ByVal e As System.Windows.Forms.MouseEventArgs) Handles btnGrupo7.OnCliqueDoMouse

        Try

            If btnGrupo7.TextoBotao = "" Then Exit Sub

            'Se TouchGrupoBotao1 estiver visível trata os botões com os subgrupos, caso contrário trata como botões de quantidades
            If btnGrupo1.Visible Then

                txtSubgrupoSelect.Text = btnGrupo7.TextoBotao

                IndexProduto = 0

                If Config.Config_Vendas_Usar_Observacoes_Por_Subgrupo Then
                    ObservaçãoIndex = 0
                    CarregaObservação(False, "")
                End If

                CarregaProduto(btnGrupo7.TextoBotao)
            Else
                lblQtde.Text = "1/2"
            End If

        Catch ex As Exception

        End Try

    End Sub

    ' Click do botão
    Private Sub btnGrupo8_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles btnGrupo8.Click

        Try

            If btnGrupo8.Text = "" Then Exit Sub

            'Se TouchGrupoBotao1 estiver visível trata os botões com os subgrupos, caso contrário trata como botões de quantidades
            If btnGrupo1.Visible Then

                'Guarda o valor do grupo em um objeto para usar na replicação.
                txtSubgrupoSelect.Text = btnGrupo8.Text

                IndexProduto = 0

                If Config.Config_Vendas_Usar_Observacoes_Por_Subgrupo Then
                    ObservaçãoIndex = 0
                    CarregaObservação(False, "")
                End If

                CarregaProduto(btnGrupo8.Text)

            Else
                ' Hidden group row: this button sets a quarter quantity.
                lblQtde.Text = "1/4"
            End If

        Catch ex As Exception

        End Try

    End Sub

    ' Mouse do botão
    Private Sub btnGrupo8_OnCliqueDoMouse(ByVal sender As Object, ByVal e As System.Windows.Forms.MouseEventArgs) Handles btnGrupo8.OnCliqueDoMouse

        Try

            If btnGrupo8.TextoBotao = "" Then Exit Sub

            'Se TouchGrupoBotao1 estiver visível trata os botões com os subgrupos, caso contrário trata como botões de quantidades
            If btnGrupo1.Visible Then

                txtSubgrupoSelect.Text = btnGrupo8.TextoBotao

                IndexProduto = 0

                If Config.Config_Vendas_Usar_Observacoes_Por_Subgrupo Then
                    ObservaçãoIndex = 0
                    CarregaObservação(False, "")
                End If

                CarregaProduto(btnGrupo8.TextoBotao)

            Else
                lblQtde.Text = "1/4"
            End If

        Catch ex As Exception

        End Try

    End Sub

    ' Click do botão
    Private Sub btnGrupo9_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles btnGrupo9.Click

        Try

            If btnGrupo9.Text = "" Then Exit Sub

            'Se TouchGrupoBotao1 estiver visível trata os botões com os subgrupos, caso contrário trata como botões de quantidades
            If btnGrupo1.Visible Then

                'Guarda o valor do grupo em um objeto para usar na replicação.
                txtSubgrupoSelect.Text = btnGrupo9.Text

                IndexProduto = 0

                If Config.Config_Vendas_Usar_Observacoes_Por_Subgrupo Then
                    ObservaçãoIndex = 0
                    CarregaObservação(False, "")
                End If

                CarregaProduto(btnGrupo9.Text)

            Else
                ' Hidden group row: this button sets a three-quarter quantity.
                lblQtde.Text = "3/4"
            End If

        Catch ex As Exception

        End Try

    End Sub

    ' Mouse do botão
    Private Sub btnGrupo9_OnCliqueDoMouse(ByVal sender As Object, ByVal e As System.Windows.Forms.MouseEventArgs) Handles btnGrupo9.OnCliqueDoMouse

        Try

            If btnGrupo9.TextoBotao = "" Then Exit Sub

            'Se TouchGrupoBotao1 estiver visível trata os botões com os subgrupos, caso contrário trata como botões de quantidades
            If btnGrupo1.Visible Then

                'Guarda o valor do grupo em um objeto para usar na replicação.
                txtSubgrupoSelect.Text = btnGrupo9.TextoBotao

                IndexProduto = 0

                If Config.Config_Vendas_Usar_Observacoes_Por_Subgrupo Then
                    ObservaçãoIndex = 0
                    CarregaObservação(False, "")
                End If

                CarregaProduto(btnGrupo9.TextoBotao)

            Else
                lblQtde.Text = "3/4"
            End If

        Catch ex As Exception

        End Try

    End Sub
 
End Class
