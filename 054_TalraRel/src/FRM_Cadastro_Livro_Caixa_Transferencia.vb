Imports ClassesMisterChefNet.Entidades
Imports ClassesMisterChefNet
Imports RenroNex
Public Class FRM_Cadastro_Livro_Caixa_Transferencia

    ''' <summary>
    ''' The caller sets these before showing the dialog. They are read only by the same-account
    ''' check in FinalizaEscolha.
    ''' </summary>
    Public LojaOrigem As Integer
    Public ContaOrigem As Integer

    Private Sub FRM_Cadastro_Livro_Caixa_Transferencia_Load(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles MyBase.Load
        Try
            If PageLoad(False) = False Then
                Close()
            End If
        Catch exP As Exception
        End Try
    End Sub

    ''' <summary>
    ''' MudaLoja False is the first load, which builds the layout and the store list. True comes
    ''' from a store change and refills only the accounts.
    ''' </summary>
    Private Function PageLoad(ByVal MudaLoja As Boolean) As Boolean
        PageLoad = False
        Try
            If MudaLoja = False Then
                FormularioProgramaErro = "Livro Caixa - Transferencia"
                ExeProgramaErro = "Mister Chef Office"
                If MontaTela() = False Then
                    Exit Function
                End If
            End If
            'Zera as variaveis para limpar a tela
            LimpaCampos()
            Dim NumLoja As Integer
            'Se for multilojas ------------------------------------------------------------------------------
            If Licenca_Multilojas = True Then
                'Se a opção MudaLoja for falsa, então é necessário refazer os dropdown list de loja e contas
                'Caso contrário, refaça apenas o dropdown list de contas
                If MudaLoja = False Then
                    'Preencha e selecione a loja (caso seja multilojas)
                    If PreencheComboBox(cbLojaDestino, "Execute Livro_Caixa_Seleciona_Lojas ", "Nome Loja", "Código Loja") = False Then
                        ' Returning True keeps the Load handler from closing the form.
                        Return True
                    End If
                    'Seleciona a loja
                    cbLojaDestino.SelectedIndex = 0
                End If
                'Monta variavel para as proximas seleções
                NumLoja = cbLojaDestino.SelectedValue
            Else
                'Caso não for multilojas...
                NumLoja = ConfigLoja
            End If

            'Preencha e selecione a conta de Destino
            If PreencheComboBox(cbNomeContaDestino, "Execute Seleciona_Contas_Deposito " & Formata_Numerico_Dados(NumLoja), "Nome Conta", "Código Conta") = False Then
                Return True
            End If
            'Seleciona a loja e a conta
            If Licenca_Multilojas = True And MudaLoja = False Then
                ' Only on first load. After a store change, the user's picked store stays
                ' selected.
                cbLojaDestino.SelectedIndex = 0
            End If
            cbNomeContaDestino.SelectedIndex = 0
            Application.DoEvents()
            cbLojaDestino.Focus()
            Return True
        Catch exc As Exception
            MontaMsgErro(exc.Message, True)
            MontaInsertErro(exc.Message)
        End Try
    End Function

    Private Sub LimpaCampos()
        Try
            'Zera as variaveis para limpar a tela
            ComCLS.VarContaDestino = ""
            ComCLS.VarLojaDestino = ""
        Catch exP As Exception
        End Try
    End Sub

    Private Function MontaTela() As Boolean
        MontaTela = False
        Try
            'Se não for multilojas...
            If Licenca_Multilojas = False Then
                'Entao vamos ajeitar o formulario deixando o layout ideal para apenas um empresa
                Me.Height = 144
                'escondendo as combos desnecessárias
                lblLojaDestino.Visible = False
                cbLojaDestino.Visible = False
                'E posicionando as labels e combos de ID conta e conta selecionada para o padrão
                lblContaDestino.Location = New Point(14, 20)
                cbNomeContaDestino.Location = New Point(14, 44)
            End If
            Return True
        Catch exP As Exception
        End Try
    End Function

    Private Sub FRM_Cadastro_Livro_Caixa_Transferencia_KeyDown(ByVal sender As Object, ByVal e As System.Windows.Forms.KeyEventArgs) Handles MyBase.KeyDown
        Try
            If e.KeyCode = Keys.Escape Then
                LimpaCampos()
                Me.Close()
                e.Handled = False
            End If
        Catch ex As Exception
        End Try
    End Sub

    Private Sub cbNomeContaDestino_KeyDown(ByVal sender As Object, ByVal e As System.Windows.Forms.KeyEventArgs) Handles cbNomeContaDestino.KeyDown
        Try
            'Verifica se o botão precionado é o Enter, se for ele envia a seleçao da conta
            If e.KeyCode = Keys.Enter Then
                FinalizaEscolha()
                e.Handled = False
            End If
        Catch ex As Exception
        End Try
    End Sub

    Private Function FinalizaEscolha() As Boolean
        FinalizaEscolha = False
        Try
            'Após a escolha da loja e da conta devem ser montadas as seguintes varaiveis
            ComCLS.VarContaDestino = cbNomeContaDestino.SelectedValue
            'Verifica multiloja
            If Licenca_Multilojas = True Then
                ' Without multistore, the destination is always the configured store.
                ComCLS.VarLojaDestino = cbLojaDestino.SelectedValue
            Else
                ComCLS.VarLojaDestino = ConfigLoja
            End If
            'Se for multilojas, a loja de origem não pode ser igual a de destino, pois neste caso mesmo sendo loja diferente, mas se a conta de origem for diferente da destino, não pode fazer a tranferencia para a propria conta
            If (Licenca_Multilojas = True AndAlso LojaOrigem <> CDblMister(ComCLS.VarLojaDestino)) = False Then
                If ContaOrigem = CDblMister(ComCLS.VarContaDestino) Then
                    MontaMsgBox("A conta de ORIGEM não pode ser a mesma que a conta de DESTINO!", 2, Configuracoes.Config.paf_nome)
                    Exit Function
                End If
            End If
            ' The dialog closes here only after the destination passes the check. A refused pick
            ' keeps it open.
            Me.Close()
            Return True
        Catch ex As Exception
            MontaMsgErro(ex.Message, True)
            MontaInsertErro(ex.Message)
        End Try
    End Function

    Private Sub cbLojaDestino_KeyPress(ByVal sender As Object, ByVal e As System.Windows.Forms.KeyPressEventArgs) Handles cbLojaDestino.KeyPress
        Try
            If e.KeyChar = Chr(13) Then
                ' Enter on the store combo moves focus to the account combo instead of confirming.
                SendKeys.Send("{Tab}")
                e.Handled = True
            End If
        Catch ex As Exception

        End Try
    End Sub

    Private Sub cbLojaDestino_SelectionChangeCommitted(ByVal sender As Object, ByVal e As System.EventArgs) Handles cbLojaDestino.SelectionChangeCommitted
        Try

            ' The result is ignored, so a failed refill does not close the form.
            PageLoad(True)

        Catch ex As Exception

        End Try
    End Sub

End Class
