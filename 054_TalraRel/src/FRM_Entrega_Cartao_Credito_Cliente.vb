''' <summary>
''' Collects one credit card (card name, number, security code and validity) for a numbered card
''' slot of a delivery payment, and hands the result back through public fields. The caller sets
''' Indice, Valor and Modelo before showing the form. On load, PageLoad clears the boxes and, for
''' slot 1 only, fills them from the current customer's record. Pressing Enter in the validity box
''' runs EnterFinaliza, which validates the boxes, writes slot 1 back to Clientes, copies the data
''' into FuncoesDados.CartaoDelivery(Indice) and closes the form. PreencheuCartao tells the caller
''' whether that happened; Escape or the finish button close the form with it False.
''' </summary>
Public Class FRM_Entrega_Cartao_Credito_Cliente

    ''' <summary>
    ''' True only after EnterFinaliza has stored the card; it is reset to False on load and on
    ''' cancel.
    ''' </summary>
    Public PreencheuCartao As Boolean
    ''' <summary>
    ''' Picks the CartaoDelivery slot to fill; the value 1 also makes the form read and update the
    ''' customer's own card columns.
    ''' </summary>
    Public Indice As Integer
    ''' <summary>
    ''' Copied unchanged into the slot's Valor when the card is confirmed.
    ''' </summary>
    Public Valor As String
    ''' <summary>
    ''' Prefills the card name box in both load branches.
    ''' </summary>
    Public Modelo As String

    Private Sub FRM_Cadastro_Livro_Caixa_Transferencia_Load(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles MyBase.Load
        Try

            DevExpress.Skins.SkinManager.Default.RegisterAssembly(GetType(DevExpress.UserSkins.TaldaviaMisterChefSkindefault).Assembly)

            ' If PageLoad fails, the form closes at once and PreencheuCartao stays False for the
            ' caller.
            If Not PageLoad(False) Then
                Me.Close()
                Exit Sub
            End If

        Catch ex As Exception

        End Try
    End Sub

    Private Function PageLoad(ByVal MudaLoja As Boolean) As Boolean

        PageLoad = False

        Try


            Call LimpaCampos()

            ' Reset here so a reused form instance does not report an earlier fill.
            PreencheuCartao = False

            If Indice = 1 Then
                Me.Text = ":: Cartao de Credito ::"


                ' Reads the four card columns of the customer given by ModuloClienteCodigo and
                ' ModuloClienteLoja into ComCLS.Retorno1 to Retorno4. A failed lookup only shows a
                ' message, and the boxes below are still filled from whatever Retorno2 to Retorno4
                ' hold.
                If Not FuncoesDados.ComCLS.ProcuraCampoBD5("Cartão de Crédito", "Nº Cartão", "Código Segurança Cartão", "Validade Cartão", "", ClassesMisterChefNet.Configuracoes.Config.ConexaoDados, "SELECT [Cartão de Crédito], [Nº Cartão], [Código Segurança Cartão], [Validade Cartão] FROM Clientes WHERE [Código Cliente] = " & FuncoesDados.ModuloClienteCodigo & " AND Loja = " & FuncoesDados.ModuloClienteLoja, False) Then
                    FuncoesDados.MontaMsgBox("Erro ao procurar os dados do cartão do cliente!", 3, ClassesMisterChefNet.Configuracoes.Config.paf_nome)
                End If

                ' The card name comes from Modelo, so the first column read (Retorno1) is never
                ' shown.
                txtCartaoCredito.Text = Me.Modelo
                txtNumero.Text = FuncoesDados.ComCLS.Retorno2
                txtSeguranca.Text = FuncoesDados.ComCLS.Retorno3
                txtValidade.Text = FuncoesDados.ComCLS.Retorno4

            Else
                ' Other slots show their number in the title, e.g. "(2)", and start with only the
                ' card name filled in.
                Me.Text = ":: Cartao de Credito (" & Me.Indice & ") ::"
                txtCartaoCredito.Text = Me.Modelo
            End If

            PageLoad = True

        Catch ex As Exception

            ClassesMisterChefNet.ClasseFuncoesGerais.MontaMsgErro(ex.Message, True)
            ClassesMisterChefNet.ClasseFuncoesGerais.MontaInsertErro(ex.Message)

        End Try

    End Function

    Private Sub LimpaCampos()

        Try


            Me.txtCartaoCredito.Text = ""
            Me.txtNumero.Text = ""
            Me.txtSeguranca.Text = ""
            Me.txtValidade.Text = ""

        Catch ex As Exception

        End Try

    End Sub

    Private Sub FRM_Cadastro_Livro_Caixa_Transferencia_KeyDown(ByVal sender As Object, ByVal e As System.Windows.Forms.KeyEventArgs) Handles MyBase.KeyDown

        Try

            If e.KeyCode = Keys.Escape Then
                Call CloseFRM()
                e.Handled = False
                Exit Sub
            End If


        Catch ex As Exception

        End Try

    End Sub

    Private Sub CloseFRM()

        Try

            ' Cancelling always reports False, even if a card was typed.
            PreencheuCartao = False

            Me.Close()

        Catch ex As Exception

        End Try
    End Sub

    Private Sub txtValidade_KeyDown(ByVal sender As Object, ByVal e As System.Windows.Forms.KeyEventArgs) Handles txtValidade.KeyDown

        Try

            ' Only Enter in the validity box finishes the entry, so the boxes are expected to be
            ' filled in order.
            If e.KeyCode = Keys.Enter Then
                Call EnterFinaliza()
                e.Handled = False
                Exit Sub
            End If

        Catch ex As Exception

        End Try
    End Sub

    Private Function EnterFinaliza() As Boolean

        EnterFinaliza = False

        Try

            ' Checks run in screen order. The first empty box gets a message and focus, and the
            ' function returns False without closing the form.
            If Me.txtCartaoCredito.Text = "" Then
                FuncoesDados.MontaMsgBox("Preencha o nome do cartão !", 2, ClassesMisterChefNet.Configuracoes.Config.paf_nome)
                FuncoesDados.LimpaeFoco(Me.txtCartaoCredito, False)
                Exit Function
            End If

            If Me.txtNumero.Text = "" Then
                FuncoesDados.MontaMsgBox("Preencha o nº do cartão !", 2, ClassesMisterChefNet.Configuracoes.Config.paf_nome)
                FuncoesDados.LimpaeFoco(Me.txtNumero, False)
                Exit Function
            End If

            If Me.txtSeguranca.Text = "" Then
                FuncoesDados.MontaMsgBox("Preencha o código de segurança do cartão !", 2, ClassesMisterChefNet.Configuracoes.Config.paf_nome)
                FuncoesDados.LimpaeFoco(Me.txtSeguranca, False)
                Exit Function
            End If

            If Me.txtValidade.Text = "" Then
                FuncoesDados.MontaMsgBox("Preencha a validade do cartão !", 2, ClassesMisterChefNet.Configuracoes.Config.paf_nome)
                FuncoesDados.LimpaeFoco(Me.txtValidade, False)
                Exit Function
            End If

            ' Only slot 1 is saved to the customer record; other slots exist only in
            ' CartaoDelivery.
            If Me.Indice = 1 Then
                Dim SQL As String

                SQL = "UPDATE Clientes SET [Cartão de Crédito] = " & FuncoesDados.Formata_Texto_Dados(txtCartaoCredito.Text) & ", "
                SQL = SQL & "[Nº Cartão] = " & FuncoesDados.Formata_Texto_Dados(txtNumero.Text) & ", "
                SQL = SQL & "[Código Segurança Cartão] = " & FuncoesDados.Formata_Texto_Dados(txtSeguranca.Text) & ", "
                SQL = SQL & "[Validade Cartão] = " & FuncoesDados.Formata_Texto_Dados(txtValidade.Text) & " "
                SQL = SQL & "WHERE [Código Cliente] = " & FuncoesDados.ModuloClienteCodigo & " AND Loja = " & FuncoesDados.ModuloClienteLoja


                ' On a failed update the function returns before CartaoDelivery is touched or the
                ' form closes, so the user can try again.
                If Not ClassesMisterChefNet.ClasseFuncoesGerais.InserirAtualizaRegistro(ClassesMisterChefNet.Configuracoes.Config.ConexaoDados, SQL, False) Then
                    FuncoesDados.MontaMsgBox("Erro ao atualizar os dados do cartão !", 3, ClassesMisterChefNet.Configuracoes.Config.paf_nome)
                    Exit Function
                End If
            End If


            FuncoesDados.CartaoDelivery(Indice).Cartao = txtCartaoCredito.Text
            FuncoesDados.CartaoDelivery(Indice).nCartao = txtNumero.Text
            FuncoesDados.CartaoDelivery(Indice).Seguranca = txtSeguranca.Text
            FuncoesDados.CartaoDelivery(Indice).Validade = txtValidade.Text
            FuncoesDados.CartaoDelivery(Indice).Valor = Me.Valor


            ' Set before Close so the caller sees True once the dialog returns.
            PreencheuCartao = True

            Me.Close()

            EnterFinaliza = True

        Catch ex As Exception

            ClassesMisterChefNet.ClasseFuncoesGerais.MontaMsgErro(ex.Message, True)
            ClassesMisterChefNet.ClasseFuncoesGerais.MontaInsertErro(ex.Message)

        End Try

    End Function

    Private Sub btnFim_ItemClick(ByVal sender As System.Object, ByVal e As DevExpress.XtraBars.ItemClickEventArgs) Handles btnFim.ItemClick

        Try

            ' The finish button cancels exactly like Escape.
            Call CloseFRM()

        Catch ex As Exception

        End Try

    End Sub
End Class
