' Handles the sales form's menu actions for card and table consumption: grouping cards, picking
' from the table map, opening the cash drawer, closing the form, showing the table status and the
' extra action for each operation mode. The grouping and map dialogs report their choice through
' RetornoMesaMapa, which is copied into txtInputDado for the later steps. Most actions run only
' when txtInputDado is empty and lblOperacoes reads "Cartão" or "Mesa". ComCLS.FrmVenda holds the
' current sale mode, and ComCLS.Retorno1 carries the results of database lookups between calls.
Imports ClassesMisterChefNet
Imports System.Windows.Forms
Imports System.Drawing
Imports DevExpress.XtraEditors
Imports TaldaviaMisterChefSkin
Imports ClassesMisterChefNet.Configuracoes
Imports Fidelidade.Fidelidade_fncs
Imports IntegracaoSocioTorcedor
Imports DevExpress.XtraBars
Imports ClassesMisterChefNet.Cartao

Partial Public Class FRM_Vendas_Cartao_Consumo
    Inherits DevExpress.XtraEditors.XtraForm

#Region "Variaveis_Globais"

#End Region

#Region "btnMenuAgrupamento_ItemClick"

    ''' <summary>
    ''' Any exception is swallowed here, because CartaoAgrupaFRM logs its own errors.
    ''' </summary>
    Private Sub btnMenuAgrupamento_ItemClick(ByVal sender As System.Object, ByVal e As DevExpress.XtraBars.ItemClickEventArgs) Handles btnMenuAgrupamento.ItemClick

        Try

            CartaoAgrupaFRM()

        Catch ex As Exception

        End Try

    End Sub

#End Region


#Region "CartaoAgrupaFRM"

    ''' <summary>
    ''' Returns False on every early exit and True when the body completes, including when the
    ''' grouping screen returns False. The Finally block runs on every exit, including the ECF exit
    ''' taken before the menu was locked, so it always re-enables the menu with Ctrl+G.
    ''' </summary>
    Private Function CartaoAgrupaFRM() As Boolean

        CartaoAgrupaFRM = False

        Try

            ' VB's And does not short-circuit, so TemBNF() is evaluated even when UsandoECF is
            ' False.
            If ComCLS.UsandoECF And (ECF_OK = False) And (TemBNF() = False) Then
                MsgBox("Operação não permitida, ECF com problema !", MsgBoxStyle.Exclamation, "Mister Chet.net")
                Exit Function
            End If

            txtInputDado.Enabled = False

            BloqueiaMenu(btnMenuAgrupamento)

            ' Any text already typed stops the grouping before the dialog opens, so it is never
            ' replaced by the grouped selection.
            If txtInputDado.Text <> "" Then
                CartaoAgrupaFRM = False
                Exit Function
            End If

            ' Both inequalities must hold to exit, so grouping continues only when the mode label
            ' is exactly "Cartão" or "Mesa".
            If lblOperacoes.Text <> "Cartão" And lblOperacoes.Text <> "Mesa" Then
                CartaoAgrupaFRM = False
                Exit Function
            End If

            If FuncoesDados.TelaAgrupamento() Then

                ' The grouping dialog's choice is read from RetornoMesaMapa, and the happy-hour
                ' calls and EntraNaMesa then work from txtInputDado.
                txtInputDado.Text = RetornoMesaMapa

                Try
                    Application.DoEvents()
                Catch ex As Exception

                End Try

                ' The discount is calculated only after the product grouping succeeds, and either
                ' failure returns False without entering the table.
                If Config_Cartao_Happy_Hour Then

                    If ComCLS.HappyGroupProduto(Config.ConexaoDados, txtInputDado.Text, ClasseFuncoesGerais.ConfigLoja) = False Then
                        MontaMsgBox("Erro ao calcular o abatimento happy hour !", 3, paf_nome)
                        Exit Function
                    Else
                        If ComCLS.HappyCalculaDesconto(Config.ConexaoDados, txtInputDado.Text, ClasseFuncoesGerais.ConfigLoja) = False Then
                            MontaMsgBox("Erro ao calcular o abatimento happy hour !", 3, paf_nome)
                            Exit Function
                        End If
                    End If

                End If

                If EntraNaMesa(False, False, True, False) = False Then
                    CartaoAgrupaFRM = False
                    Exit Function
                End If


            End If

            CartaoAgrupaFRM = True

        Catch ex As Exception
            ComCLS.cErro.GravaLogErro(ex, Me, , True)
        Finally

            LimpaeFoco(txtInputDado, False)

            DesbloqueiaMenu(btnMenuAgrupamento, Shortcut.CtrlG)

        End Try

    End Function

#End Region

#Region "btnMapaMesaCartao_ItemClick"

    Private Sub btnMapaMesaCartao_ItemClick(ByVal sender As System.Object, ByVal e As DevExpress.XtraBars.ItemClickEventArgs) Handles btnMapaMesaCartao.ItemClick

        Try
            TelaMapaMesaCartao(False)
        Catch ex As Exception

        End Try

    End Sub

#End Region

#Region "CartaoMesaMapaFRM"

    ''' <summary>
    ''' Verificar defaults to True, but the menu button passes False, which skips the
    ''' Config_Vendas_Bloquear_Enter_Mapa block. Returns True only when the map dialog leaves a
    ''' non-empty RetornoMesaMapa.
    ''' </summary>
    Private Function TelaMapaMesaCartao(Optional ByVal Verificar As Boolean = True) As Boolean
        TelaMapaMesaCartao = False
        Try

            txtInputDado.Enabled = False

            If txtInputDado.Text <> "" Then
                TelaMapaMesaCartao = False
                Exit Function
            End If

            If lblOperacoes.Text <> "Cartão" And lblOperacoes.Text <> "Mesa" Then
                TelaMapaMesaCartao = False
                Exit Function
            End If

            If Verificar Then
                If Config_Vendas_Bloquear_Enter_Mapa Then
                    TelaMapaMesaCartao = False
                    Exit Function
                End If
            End If

            ' In "Mesa" mode the map opens straight away. In any other mode the user is asked
            ' first unless Config_Cartao_Entrar_NoMapa_Sem_Perguntar is set.
            Select Case ComCLS.FrmVenda
                Case "Mesa"
                    FRM2.PageLoad()
                    FRM2.ShowDialog()
                Case Else
                    If Config_Cartao_Entrar_NoMapa_Sem_Perguntar = False Then
                        If MontaMsgBox("Entrar no Mapa?", 5, paf_nome) = vbNo Then
                            TelaMapaMesaCartao = False
                            Exit Function
                        End If
                    End If
                    FRM2.PageLoad()
                    FRM2.ShowDialog()
            End Select

            ' An empty return means no table or card was picked, so the input box is left
            ' unchanged.
            If RetornoMesaMapa = "" Then
                TelaMapaMesaCartao = False
                Exit Function
            End If

            txtInputDado.Text = RetornoMesaMapa

            Application.DoEvents()

            TelaMapaMesaCartao = True

        Catch ex As Exception
            ComCLS.cErro.GravaLogErro(ex, Me, , True)
        Finally
            LimpaeFoco(txtInputDado, False)
        End Try
    End Function

#End Region

#Region "btnMenuGaveta_ItemClick"

    Private Sub btnMenuGaveta_ItemClick(ByVal sender As System.Object, ByVal e As DevExpress.XtraBars.ItemClickEventArgs) Handles btnMenuGaveta.ItemClick

        Try
            GavetaDinheito(True)
        Catch ex As Exception

        End Try

    End Sub

#End Region


#Region "btnMenuFim_ItemClick"

    Private Sub btnMenuFim_ItemClick(ByVal sender As System.Object, ByVal e As DevExpress.XtraBars.ItemClickEventArgs) Handles btnMenuFim.ItemClick

        Try
            CloseFRM(False)
        Catch ex As Exception

        End Try

    End Sub

#End Region

#Region "CloseFRM"

    ''' <summary>
    ''' With Alerta False, which the menu button passes, the user is asked to confirm unless the ECF
    ''' is in use, not OK and there is no BNF. In that case, and whenever Alerta is True, the form
    ''' closes without asking.
    ''' </summary>
    Private Sub CloseFRM(Optional ByVal Alerta As Boolean = True)

        Try

            If Alerta = False Then

                If Not ((ComCLS.UsandoECF) And (ECF_OK = False) And (TemBNF() = False)) Then

                    ' Closing is refused while ValidaEmDigitacao reports a pending entry.
                    If ValidaEmDigitacao(False) = False Then
                        LimpaeFoco(txtInputDado, False)
                        Exit Sub
                    End If

                    If MsgBox("Encerrar esta tela ?", MsgBoxStyle.Question + MsgBoxStyle.YesNo, Config.paf_nome) = vbNo Then
                        LimpaeFoco(txtInputDado, False)
                        Exit Sub
                    End If

                End If

            End If

            ' AllowClose is set before Me.Close, and the sale mode, timer and EncerraTelaVendas
            ' are reset, so the close goes ahead as a deliberate exit.
            AllowClose = True

            ComCLS.FrmVenda = Nothing

            Timer1.Enabled = False

            EncerraTelaVendas = True

            Me.Close()

        Catch ex As Exception
            ComCLS.cErro.GravaLogErro(ex, Me, , True)
        End Try

    End Sub

#End Region


    ''' <summary>
    ''' Copies the typed number into txtMesa and shows the status. In "Cartão" mode the feminine
    ''' table wording becomes masculine; for example, "Fechada" shows "Fechado" with the
    ''' closed-table picture. Any other status leaves both the card-mode text and the picture
    ''' unchanged.
    ''' </summary>
    Private Function FiguraStatusNumero(ByVal Status As String) As Boolean

        FiguraStatusNumero = False

        Try

            txtMesa.Text = txtInputDado.Text

            If ComCLS.FrmVenda <> "Cartão" Then
                txtStatusMesa.Text = Status
            Else
                Select Case Status
                    Case "Aberta"
                        txtStatusMesa.Text = "Aberto"
                    Case "Fechada"
                        txtStatusMesa.Text = "Fechado"
                    Case "Agrupada"
                        txtStatusMesa.Text = "Agrupado"
                End Select
            End If

            Select Case Status
                Case "Aberta"
                    Me.pboxStatusMesa.Image = pboxMesaAberta.Image
                Case "Fechada"
                    Me.pboxStatusMesa.Image = pboxMesaFechada.Image
                Case "Agrupada"
                    Me.pboxStatusMesa.Image = pboxMesaAgrupada.Image
            End Select

            FiguraStatusNumero = True

        Catch Ex As Exception
            ' Errors here are only shown to the user and are not logged through cErro.
            MsgBox(Ex.Message)
        End Try

    End Function

#Region "AnalisaMais"

    ''' <summary>
    ''' Runs a different extra action for each operation mode. "Cartão" and "Mesa" open the
    ''' calculator, and "Código" opens the grouped-product screen, each refocusing input the same
    ''' way whatever the result. "Tablita" attaches the attendant's tablita to the table's latest
    ''' movement.
    ''' </summary>
    Private Sub AnalisaMais()

        Try
            Select Case lblOperacoes.Text
                Case "Cartão", "Mesa"
                    If AbreTelaCalculadora() = False Then
                        LimpaeFoco(txtInputDado, True)
                        Exit Sub
                    Else
                        LimpaeFoco(txtInputDado, True)
                        Exit Sub
                    End If
                Case "Código"
                    If TelaProdutoAgrupado(txtMesa.Text, txtSubtotal.Text, txtServico.Text, txtTotal.Text) = False Then
                        LimpaeFoco(txtInputDado, False)
                        Exit Sub
                    Else
                        LimpaeFoco(txtInputDado, False)
                        Exit Sub
                    End If
                Case "Tablita"
                    If ComCLS.ProcuraTablitaAtendente(Config.ConexaoDados, txtMesa.Text, ArmazenaAtendente, ClasseFuncoesGerais.ConfigLoja, False, True) Then
                        ' The tablita must be stored before the next lookup, because
                        ' ProcuraCampoBD1 also returns its result through ComCLS.Retorno1.
                        ArmazenaTablita = ComCLS.Retorno1
                    Else
                        LimpaeFoco(txtInputDado, False)
                        Exit Sub
                    End If

                    ' txtMesa.Text is concatenated straight into the SQL below, so a non-numeric
                    ' value stops the flow here.
                    If Not IsNumeric(txtMesa.Text) Then
                        MontaMsgBox("Erro ao procurar o maximo contador da mesa !", 3, Config.paf_nome)
                        Exit Sub
                    End If

                    ' Finds the highest [Contador Inteiros] for the table; for example, rows 3, 7
                    ' and 12 give 12, read back from Retorno1 in the update.
                    If ComCLS.ProcuraCampoBD1("Contador", Config.ConexaoDados, "SELECT MAX([Contador Inteiros]) 'Contador' FROM Movimentação WHERE Mesa = " & txtMesa.Text, False, True) = False Then
                        MontaMsgBox("Erro ao procurar o maximo contador da mesa !", 3, Config.paf_nome)
                        Exit Sub
                    End If

                    ' Only that latest row gets the tablita, and FrmErase runs only when the
                    ' update succeeds.
                    If ClasseFuncoesGerais.InserirAtualizaRegistro(Config.ConexaoDados, "UPDATE Movimentação SET Tablita = " & ArmazenaTablita & " WHERE [Contador Inteiros] = " & ComCLS.Retorno1 & " AND Mesa = " & txtMesa.Text, False) Then
                        FrmErase(txtMesa.Text, Config.TerminalNumero)
                    Else
                        MontaMsgBox("Erro ao atualizar a tablita do maximo contador da mesa !", 3, Config.paf_nome)
                        Exit Sub
                    End If
            End Select

        Catch ex As Exception
            ComCLS.cErro.GravaLogErro(ex, Me, , True)
        End Try

    End Sub

#End Region

End Class
