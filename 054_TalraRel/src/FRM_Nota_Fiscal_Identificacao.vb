' Reserves the next manual invoice-pad (BNF) number for this cash register, shows it with the
' configured series and subseries, and records the user's choice to use it, skip it or register an
' existing manual note. LoadFRM asks the database for the next number and whether it is locked,
' and retries while another instance holds it. Finaliza validates the fields, then either consumes
' the number through a stored procedure or, in the VerificarBnfExistente mode, checks for a
' duplicate before storing it. The chosen number, series and subseries are handed on through
' FuncoesDados.ComCLS. The dblCampo flag tells the Closing handler whether the reserved number
' must be unlocked.
Imports ClassesMisterChefNet
Imports ClassesMisterChefNet.Configuracoes
Imports ClassesMisterChefNet.BancoDados.Util
Imports Util
Public Class FRM_Nota_Fiscal_Identificacao
    Private ObjFoco As String = 1
    ''' <summary>
    ''' Stays True until Finaliza consumes a number without skipping; while True, closing the form
    ''' releases the reservation made in LoadFRM.
    ''' </summary>
    Private dblCampo As Boolean = True
    ''' <summary>
    ''' When set before showing, the user may type any number, and Finaliza checks it against notes
    ''' already registered instead of generating the next one.
    ''' </summary>
    Public Property VerificarBnfExistente As Boolean = False

#Region " EVENTOS FORMULÁRIO"

    ''' <summary>
    ''' A False result from LoadFRM means no number could be reserved, so the form is closed at
    ''' once.
    ''' </summary>
    Private Sub FRM_Cadastro_Clientes_Load(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles MyBase.Load
        Try
            DevExpress.Skins.SkinManager.Default.RegisterAssembly(GetType(DevExpress.UserSkins.FcamaraMisterChefSkindefault).Assembly)

            If LoadFRM() = False Then
                CloseFRM()
            End If

        Catch ex As Exception

        End Try

    End Sub
    ''' <summary>
    ''' Returns True only when a free number was reserved and placed on screen; every early Exit
    ''' Function leaves blnRetorno False. Finaliza calls it again after a skip to reserve the
    ''' following number.
    ''' </summary>
    Public Function LoadFRM() As Boolean

        Dim blnRetorno As Boolean = False
        Try

            ' Sets the context that MontaMsgErro and MontaInsertErro report if an exception is
            ' caught.
            ClasseFuncoesGerais.FormularioProgramaErro = "Numeracao do BNF"
            ClasseFuncoesGerais.ExeProgramaErro = "Pririro Misterchef"

            If Not (PosicionaObjetos()) Then
                CloseFRM()
                Exit Function
            End If

            '..limpa os campos da tela
            CleanTxtTela()

            '..primeiro limpa os campos da instancia nesta tela
            FuncoesDados.ComCLS.CleanAtualTxtBNF()

            ' A zero end number means the pad range was never configured, so nothing is reserved.
            If CDbl2(Configuracoes.Config.Config_Geral_Numero_Fim_BNF) = 0 Then
                FuncoesDados.MontaMsgBox("A numeração do bloco de notas ainda não foi configurada no sistema !", 2, Configuracoes.Config.paf_nome)
                Exit Function
            End If

            ' The procedure returns "Bloqueado" into Retorno1 and the current number into
            ' Retorno2; a locked number is already in use by another instance, so the user may
            ' retry until it is free or give up.
            Do While True

                If FuncoesDados.ComCLS.ProcuraCampoBD("Bloqueado", "Nº BNF Atual", _
                                                     Config.ConexaoDados, "Execute BNF_Captura_Proximo_Numero " & Config.CaixaNumero, False) = False Then
                    blnRetorno = False
                    Exit Function
                Else

                    If CBool2(FuncoesDados.ComCLS.Retorno1) Then

                        FuncoesDados.MontaMsgBox("A numeração atual do bloco de notas está sendo usada !", 2, Configuracoes.Config.paf_nome)

                        ' 6 is the Yes answer of the Yes/No message box; any other answer abandons
                        ' the load.
                        If FuncoesDados.MontaMsgBox("Deseja tentar novamente ?", 4, Configuracoes.Config.paf_nome) = 6 Then
                            Continue Do
                        Else
                            blnRetorno = False
                            Exit Function
                        End If

                    Else

                        Exit Do
                    End If
                End If
            Loop

            ' The number to issue is the current one plus one, and it must not pass the configured
            ' end. With end 500 and current 499 the form shows 500; with current 500 the value 501
            ' exceeds the end, so the lock is released and the pad is reported as exhausted.
            If CDbl2(Configuracoes.Config.Config_Geral_Numero_Fim_BNF) < CDbl2(CDbl2(FuncoesDados.ComCLS.Retorno2) + 1) Then

                '..desbloqueia a numeração atual
                FuncoesDados.DesbloqueiaNumeroBNF(False)

                FuncoesDados.MontaMsgBox("Bloco de notas esgotado, configure a próxima numeração !", 2, Configuracoes.Config.paf_nome)

                Exit Function
            End If


            '..neste ponto a numeração esta bloqueada para esta instancia
            '..o usuario poderá cancelar ou usar a numeração

            '..joga na tela a nova numeração
            txtNumeroBNF.Text = CDbl2(FuncoesDados.ComCLS.Retorno2) + 1

            txtSerie.Text = Configuracoes.Config.Config_Geral_Serie_BNF
            txtSubserie.Text = Configuracoes.Config.Config_Geral_Subserie_BNF

            ' In this mode the proposed number is only a default, so focus goes to it for editing
            ' and the title changes.
            If Me.VerificarBnfExistente Then
                Me.txtNumeroBNF.Focus()
                Me.Text = "Registro de Nota Manual"
            End If

            blnRetorno = True

        Catch ex As Exception
            ClasseFuncoesGerais.MontaMsgErro(ex.Message, True)
            ClasseFuncoesGerais.MontaInsertErro(ex.Message)
        End Try

        Return blnRetorno

    End Function
#End Region

#Region " FUNÇÕES FORMULÁRIO"
    ''' <summary>
    ''' Sizes the window for touch or keyboard use and shows the touch OK and exit buttons only in
    ''' touch mode. Returns False only if an exception is raised.
    ''' </summary>
    Private Function PosicionaObjetos() As Boolean
        Dim blnRetorno As Boolean = False
        Try
            If FuncoesDados.ComCLS.UsandoTouch Then
                Me.Size = New System.Drawing.Size(704, 272)
                btnTeclado_Touch.Visible = False
                btnOk_Touch.Visible = True
                btnFim_Touch.Visible = True
            Else
                Me.Size = New System.Drawing.Size(704, 200)
                btnTeclado_Touch.Visible = False
                btnOk_Touch.Visible = False
                btnFim_Touch.Visible = False
            End If

            StartPosition = FormStartPosition.CenterScreen

            blnRetorno = True
        Catch ex As Exception

        End Try
        Return blnRetorno
    End Function
    Private Sub CleanTxtTela()

        Try
            txtNumeroBNF.Text = Nothing
            txtSerie.Text = Nothing
            txtSubserie.Text = Nothing
        Catch ex As Exception

        End Try

    End Sub

    ''' <summary>
    ''' Checks number, series and subseries in that order; the first empty one gets a message and
    ''' focus, and the result is False.
    ''' </summary>
    Private Function VerificaTxtObrigatorio() As Boolean
        Dim blnRetorno As Boolean = False
        Try

            If txtNumeroBNF.Text = "" Then
                FuncoesDados.MontaMsgBox("nº de ordem em branco !", 2, Configuracoes.Config.paf_nome)
                FuncoesDados.LimpaeFoco(txtNumeroBNF, False)
                Exit Function
            ElseIf txtSerie.Text = "" Then
                FuncoesDados.MontaMsgBox("Série em branco !", 2, Configuracoes.Config.paf_nome)
                FuncoesDados.LimpaeFoco(txtSerie, False)
                Exit Function
            ElseIf txtSubserie.Text = "" Then
                FuncoesDados.MontaMsgBox("Subsérie em branco !", 2, Configuracoes.Config.paf_nome)
                FuncoesDados.LimpaeFoco(txtSubserie, False)
                Exit Function
            End If

            blnRetorno = True

        Catch ex As Exception
            ClasseFuncoesGerais.MontaMsgErro(ex.Message, True)
            ClasseFuncoesGerais.MontaInsertErro(ex.Message)
        End Try
        Return blnRetorno
    End Function
    Private Sub CloseFRM()
        Try

            Me.Close()
        Catch ex As Exception

        End Try
    End Sub
    Private Sub FRM_Cadastro_Clientes_KeyDown(ByVal sender As Object, ByVal e As System.Windows.Forms.KeyEventArgs) Handles MyBase.KeyDown
        Try

            If e.KeyCode = Keys.Escape Then
                CloseFRM()
            End If

        Catch ex As Exception

        End Try
    End Sub
    ''' <summary>
    ''' Enter on the last field confirms the current number without skipping it.
    ''' </summary>
    Private Sub txtSubserie_KeyDown(ByVal sender As Object, ByVal e As System.Windows.Forms.KeyEventArgs) Handles txtSubserie.KeyDown
        Try

            If e.KeyCode = Keys.Enter Then
                Finaliza(False)
                e.Handled = False
            End If

        Catch ex As Exception

        End Try
    End Sub
    ''' <summary>
    ''' With plNota False the number is used and the form closes; with True, after confirmation, the
    ''' current number is consumed without being handed on and the next one is reserved.
    ''' </summary>
    Private Sub Finaliza(ByVal plNota As Boolean)
        Try

            Dim dt As DataTable

            If VerificaTxtObrigatorio() = False Then Exit Sub

            If plNota Then
                ' 7 is the No answer, which leaves the number untouched.
                If FuncoesDados.MontaMsgBox("Cancelar o número da nota atual ?", 4, Configuracoes.Config.paf_nome) = 7 Then
                    Exit Sub
                End If
            End If

            If Me.VerificarBnfExistente Then
                ' The typed number, series, subseries and store are passed to the duplicate check;
                ' any returned row means the note already exists, and its first column holds the
                ' date shown to the user.
                dt = FuncoesDados.ComCLS.GetDataTable(Config.ConexaoDados, _
                                                      String.Format("Execute VerificarBNFExistente {0}, {1}, {2}, {3}", _
                                                                   Texto.banco(txtNumeroBNF.Text, 0, False), _
                                                                   Texto.banco(txtSerie.Text, 0, False), _
                                                                   Texto.banco(txtSubserie.Text, 0, False), _
                                                                   Numero.banco(ClasseFuncoesGerais.ConfigLoja, False)), True)

                If dt.Rows.Count > 0 Then
                    FuncoesDados.MontaMsgBox("Nota Fiscal já cadastrada no sistema em " & Convert.ToDateTime(dt.Rows.Item(0).Item(0)).ToString("dd/MM/yyyy") & ".", 2, Configuracoes.Config.paf_nome)
                    Me.txtNumeroBNF.Focus()
                    Exit Sub
                Else
                    ' No duplicate was found, so the typed number is recorded as the last used and
                    ' handed on as typed.
                    DBUtil.QueryExecuteBD(Config.ConexaoDados, "Execute BNF_AtualizaUltimoUtilizado " & Numero.banco(txtNumeroBNF.Text, False), False, True, False)
                    FuncoesDados.ComCLS.NumeroBNF = txtNumeroBNF.Text
                    FuncoesDados.ComCLS.SerieBNF = txtSerie.Text
                    FuncoesDados.ComCLS.SubserieBNF = txtSubserie.Text
                End If
            Else
                ' Generating the next number reads "Nº BNF Atual" into Retorno1, so the stored
                ' number comes from the database and not from the text box.
                If Not FuncoesDados.ComCLS.ProcuraCampos1("Nº BNF Atual", Configuracoes.Config.ConexaoDados, "Execute BNF_Gera_Proximo_Numero", False) Then

                    FuncoesDados.MontaMsgBox("Erro ao gerar nº de ordem do bloco !", 2, Configuracoes.Config.paf_nome)

                    Exit Sub

                Else

                    If plNota = False Then

                        FuncoesDados.ComCLS.NumeroBNF = FuncoesDados.ComCLS.Retorno1

                        FuncoesDados.ComCLS.SerieBNF = txtSerie.Text
                        FuncoesDados.ComCLS.SubserieBNF = txtSubserie.Text

                        ' The number is now consumed, so Closing must not unlock it.
                        dblCampo = False
                    End If
                End If
            End If

            If plNota = False Then
                CloseFRM()
            Else

                ' After a skip a new number must be reserved; if that fails, for example because
                ' the pad is exhausted, the form closes.
                If LoadFRM() Then

                    FuncoesDados.MontaMsgBox("O número da nota atual foi cancelado, não esqueça de anotar a ocorrência no seu livro RUDFTO !", 1, Configuracoes.Config.paf_nome)

                Else
                    CloseFRM()
                    Exit Sub
                End If

            End If

        Catch ex As Exception
            ClasseFuncoesGerais.MontaMsgErro(ex.Message, True)
            ClasseFuncoesGerais.MontaInsertErro(ex.Message)
        End Try
    End Sub

    Private Function TecladoFRM(ByVal Objeto As Object) As Boolean

    End Function

    Private Sub btnTeclado_Touch_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles btnTeclado_Touch.Click

    End Sub
    Private Sub btnFim_Touch_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles btnFim_Touch.Click
        Try
            CloseFRM()

        Catch ex As Exception

        End Try
    End Sub
    Private Sub btnOK_Touch_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles btnOk_Touch.Click
        Try
            Finaliza(False)
        Catch ex As Exception

        End Try
    End Sub
    Private Sub txtOrdem_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles txtNumeroBNF.Click

    End Sub

    Private Sub txtSerie_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles txtSerie.Click

    End Sub

    Private Sub txtSubserie_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles txtSubserie.Click

    End Sub

    ''' <summary>
    ''' Acts only in touch mode, where it skips the current number the same way as the menu item.
    ''' </summary>
    Private Sub btnCancelaAtual_Touch_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles btnCancelaAtual_Touch.Click
        Try
            If FuncoesDados.ComCLS.UsandoTouch Then
                Finaliza(True)
                ObjFoco = 3
                TecladoFRM(txtSubserie)
            End If

        Catch ex As Exception

        End Try
    End Sub


    Private Sub FRM_Nota_Fiscal_Identificacao_Paint(ByVal sender As System.Object, ByVal e As System.Windows.Forms.PaintEventArgs) Handles Me.Paint

        Try
            If FuncoesDados.ComCLS.UsandoTouch Then

            End If
        Catch ex As Exception

        End Try
    End Sub

    ''' <summary>
    ''' Releases the number reserved by LoadFRM unless Finaliza consumed it, which also covers
    ''' closing after a failed load or by Escape.
    ''' </summary>
    Private Sub FRM_Nota_Fiscal_Identificacao_Closing(ByVal sender As Object, ByVal e As System.ComponentModel.CancelEventArgs) Handles Me.Closing
        Try
            If dblCampo Then
                FuncoesDados.DesbloqueiaNumeroBNF(False)
            End If
        Catch ex As Exception

        End Try
    End Sub

    Private Sub btnFim_ItemClick(ByVal sender As System.Object, ByVal e As DevExpress.XtraBars.ItemClickEventArgs) Handles btnFim.ItemClick
        Try
            CloseFRM()

        Catch ex As Exception

        End Try
    End Sub

    Private Sub btnMenuOk_ItemClick(ByVal sender As System.Object, ByVal e As DevExpress.XtraBars.ItemClickEventArgs) Handles btnMenuOk.ItemClick
        Try
            Finaliza(False)

        Catch ex As Exception

        End Try
    End Sub

    Private Sub btnMenuPulaNota_ItemClick(ByVal sender As System.Object, ByVal e As DevExpress.XtraBars.ItemClickEventArgs) Handles btnMenuPulaNota.ItemClick
        Try
            Finaliza(True)

        Catch ex As Exception

        End Try
    End Sub
#End Region

    ''' <summary>
    ''' Enter moves from number to series and from series to subseries; Enter on subseries then
    ''' confirms.
    ''' </summary>
    Private Sub txtNumeroBNF_KeyDown(ByVal sender As System.Object, ByVal e As System.Windows.Forms.KeyEventArgs) Handles txtNumeroBNF.KeyDown
        If e.KeyCode = Keys.Return Or e.KeyCode = Keys.Enter Then
            Me.txtSerie.Focus()
        End If
    End Sub

    Private Sub txtSerie_KeyDown(ByVal sender As System.Object, ByVal e As System.Windows.Forms.KeyEventArgs) Handles txtSerie.KeyDown
        If e.KeyCode = Keys.Return Or e.KeyCode = Keys.Enter Then
            Me.txtSubserie.Focus()
        End If
    End Sub

    ''' <summary>
    ''' Each activation puts focus back on the number field.
    ''' </summary>
    Private Sub FRM_Nota_Fiscal_Identificacao_Activated(ByVal sender As Object, ByVal e As System.EventArgs) Handles Me.Activated
        Me.txtNumeroBNF.Focus()
    End Sub
End Class
