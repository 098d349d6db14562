Imports DevExpress.XtraBars
Partial Public Class FRM_Atendimento_Suporte_Detalhe
    Inherits System.Windows.Forms.Form

#Region "Atendimento"
    ''' <summary>
    ''' Validation runs first, then confirmation, then the save, then the solution screen, then the
    ''' reload. Each later step runs only if the one before it succeeded. Returns True only when all
    ''' of them pass and the form is closed. Any exception shows its message and returns False.
    ''' </summary>
    Private Function SolucionaAtendimentoTELSAREX() As Boolean

        Dim solucionado As Boolean = False

        Try
            ' A ticket can be solved only after it has been finalized, which ArmazenaBloqueado
            ' records.
            If Me.ArmazenaBloqueado = False Then
                Frm_FuncoesFerramentas.MontaMsgBoxLocal("Este atendimento ainda nao foi finalizado, portanto nao pode ser solucionado !", 2, "Master.net")
                Exit Function
            End If

            ' Validation also fills the blank hardware defaults, so it must run before the save
            ' below reads those controls.
            If VerificaTxtObrigatorio() = False Then
                solucionado = False
                Exit Function
            End If

            Dim resposta As Double = Frm_FuncoesFerramentas.MontaMsgBoxLocal("Solucionar atendimento ?", 4, "Master.net")
            ' Only an explicit No cancels. Any other result from the message box goes on to the
            ' save.
            If resposta = Windows.Forms.DialogResult.No Then
                solucionado = False
                Exit Function
            End If

            ' The person comes from whichever control is visible, the same rule
            ' VerificaTxtObrigatorio uses when it checks the field.
            If txtPessoaAtendida.Visible = True Then
                ArmazenaPessoaAtendida = txtPessoaAtendida.Text
            Else
                ArmazenaPessoaAtendida = cbPessoaAtendida.Text
            End If

            ' The arguments are positional and must keep the order of AtendimentoDetalhadoUpdate's
            ' parameters. Some check boxes are passed as CStr text and others as Boolean, matching
            ' what that call takes.
            If Frm_FuncoesFerramentas.AtendimentoDetalhadoUpdate(Nothing, txtCodigoAtendimento.Text, txtCodigoAtendimentoInterno.Text, Me.ArmazenaCliente, txtProblema.Text, cbClassificacao.Text, cbPrioridade.Text, txtVersao.Text, txtRelease.Text, txtPrograma.Text, cbModuloPrograma.Text, txtModeloECF.Text, txtImpressoraNaoFiscal.Text, cbMultiSerial.Text, cbSistemaOperacional.Text, CStr(chkTestouUltimaVersao.Checked), chkRede.Checked, chkBandaLarga.Checked, cbAccessPoint.Text, cbMicroTerminal.Text, CStr(chkMultiLojas.Checked), chkEnviaCaixa.Checked, txtBancosSolicitados.Text, Me.txtQuemAtendeu.Text, ArmazenaPessoaAtendida, txtEmail.Text, True, txtTipoContato.Text) = True Then
                ' ArmazenaAtendimentoOK becomes True as soon as the save succeeds, even if the
                ' solution screen or the reload below fails afterwards.
                Me.ArmazenaAtendimentoOK = True
            Else
                solucionado = False
                Exit Function
            End If

            If Frm_FuncoesFerramentas.TelaSolucaoAtendimento(txtCodigoAtendimento.Text, txtCodigoAtendimentoInterno.Text, ArmazenaDiretoTELSAREX) = False Then
                solucionado = False
                Exit Function
            End If

            ' The ticket is reloaded by its internal code before closing. A failed reload keeps
            ' the form open and returns False.
            If CarregaAtendimentoTELSAREX(txtCodigoAtendimentoInterno.Text) = False Then
                solucionado = False
                Exit Function
            End If

            solucionado = True
            Me.Close()

        Catch ex As Exception
            MsgBox(ex.Message)
        End Try

        Return solucionado

    End Function

    ''' <summary>
    ''' Returns True only when every required field is filled. Each early Exit Function, and the
    ''' Catch path, return the Boolean default False. The aux variable plays no part in the result.
    ''' </summary>
    Private Function VerificaTxtObrigatorio() As Boolean

        Dim aux As Boolean = False

        Try

            If txtPessoaAtendida.Visible = True Then
                ' In Visual Basic, a Text of Nothing also compares equal to "", so a null text
                ' counts as blank.
                If txtPessoaAtendida.Text = "" Then

                    Frm_FuncoesFerramentas.MontaMsgBoxLocal("Escolha a pessoa atendida !", 2, "Master.net")
                    Frm_FuncoesFerramentas.LimpaeFoco(Me.txtPessoaAtendida, False)
                    Exit Function

                End If
            Else
                If cbPessoaAtendida.Text = "" Then

                    Frm_FuncoesFerramentas.MontaMsgBoxLocal("Escolha a pessoa atendida !", 2, "Master.net")
                    Frm_FuncoesFerramentas.LimpaeFoco(Me.cbPessoaAtendida, False)
                    Exit Function
                End If
            End If


            If txtEmail.Text = "" Then

                Frm_FuncoesFerramentas.MontaMsgBoxLocal("E-mail da pessoa atendida em branco !", 2, "Master.net")
                ' In combo mode the e-mail is filled by the combo's selection handler, which calls
                ' EmailPessoaAtendida. So focus goes back to the person combo rather than to the
                ' e-mail box.
                If txtPessoaAtendida.Visible = True Then
                    Frm_FuncoesFerramentas.LimpaeFoco(Me.txtEmail, False)
                Else
                    Frm_FuncoesFerramentas.LimpaeFoco(Me.cbPessoaAtendida, False)
                End If
                Exit Function

            End If

            If txtPrograma.Text = "" Then

                Frm_FuncoesFerramentas.MontaMsgBoxLocal("Escolha o programa !", 2, "Master.net")
                Frm_FuncoesFerramentas.LimpaeFoco(Me.txtPrograma, False)
                Exit Function

            End If

            If cbModuloPrograma.Text = "" Then

                Frm_FuncoesFerramentas.MontaMsgBoxLocal("Escolha o modulo !", 2, "Master.net")
                Frm_FuncoesFerramentas.LimpaeFoco(Me.cbModuloPrograma, False)
                Exit Function

            End If

            If txtVersao.Text = "" Then

                Frm_FuncoesFerramentas.MontaMsgBoxLocal("Escolha a versao !", 2, "Master.net")
                Frm_FuncoesFerramentas.LimpaeFoco(Me.txtVersao, False)
                Exit Function

            End If

            If txtRelease.Text = "" Then

                Frm_FuncoesFerramentas.MontaMsgBoxLocal("Escolha o release !", 2, "Master.net")
                Frm_FuncoesFerramentas.LimpaeFoco(Me.txtRelease, False)
                Exit Function

            End If

            If txtProblema.Text = "" Then

                Frm_FuncoesFerramentas.MontaMsgBoxLocal("Coloque a descricao do problema !", 2, "Master.net")
                Frm_FuncoesFerramentas.LimpaeFoco(Me.txtProblema, False)
                Exit Function
            End If

            ' Blank optional hardware fields get default texts here, so the save never receives
            ' blanks for them. These writes happen before the classification and priority checks
            ' below, so the defaults stay on screen even when those checks fail.
            If cbSistemaOperacional.Text = "" Then
                cbSistemaOperacional.Text = "WINDOWS XP PROFESSIONAL"
            End If

            If cbMicroTerminal.Text = "" Then
                cbMicroTerminal.Text = "NENHUM"
            End If

            If cbMultiSerial.Text = "" Then
                cbMultiSerial.Text = "NENHUMA"
            End If

            If cbAccessPoint.Text = "" Then
                cbAccessPoint.Text = "NENHUM"
            End If

            If txtModeloECF.Text = "" Then
                txtModeloECF.Text = "NENHUM"
            End If

            If txtImpressoraNaoFiscal.Text = "" Then
                txtImpressoraNaoFiscal.Text = "NENHUM"
            End If

            If txtBancosSolicitados.Text = "" Then
                txtBancosSolicitados.Text = "NENHUM"
            End If

            If cbClassificacao.Text = "" Then
                Frm_FuncoesFerramentas.MontaMsgBoxLocal("Coloque a classificacao do problema !", 2, "Master.net")
                Frm_FuncoesFerramentas.LimpaeFoco(Me.cbClassificacao, False)
                Exit Function
            End If

            If cbPrioridade.Text = "" Then
                Frm_FuncoesFerramentas.MontaMsgBoxLocal("Coloque a prioridade do problema !", 2, "Master.net")
                Frm_FuncoesFerramentas.LimpaeFoco(Me.cbPrioridade, False)
                Exit Function
            End If

            Return True


        Catch ex As Exception
            MsgBox(ex.Message)
        End Try

    End Function

    ''' <summary>
    ''' cbPrioridade is left out of the Enter-to-Tab handler below. Here, Enter on it ends the
    ''' ticket through EncerraAtendimento instead of moving focus.
    ''' </summary>
    Private Sub cbPrioridade_KeyDown(ByVal sender As Object, ByVal e As System.Windows.Forms.KeyEventArgs) Handles cbPrioridade.KeyDown
        Try
            If e.KeyCode = Keys.Enter Then

                EncerraAtendimento()
                e.Handled = False
                Exit Sub

            End If
        Catch ex As Exception
        End Try
    End Sub

    ''' <summary>
    ''' Enter acts as Tab on these controls. Setting Handled to True stops the Enter character from
    ''' reaching the control.
    ''' </summary>
    Private Sub cbPessoaAtendida_KeyPress(ByVal sender As Object, ByVal e As System.Windows.Forms.KeyPressEventArgs) Handles cbMicroTerminal.KeyPress, chkBandaLarga.KeyPress, chkEnviaCaixa.KeyPress, chkMultiLojas.KeyPress, chkRede.KeyPress, chkTestouUltimaVersao.KeyPress, cbBancosSolicitados.KeyPress, cbAccessPoint.KeyPress, cbImpressoraNaoFiscal.KeyPress, cbModeloECF.KeyPress, cbMultiSerial.KeyPress, cbSistemaOperacional.KeyPress, cbModuloPrograma.KeyPress, cbPessoaAtendida.KeyPress, cbClassificacao.KeyPress

        Try
            If e.KeyChar = Chr(13) Then
                SendKeys.Send("{Tab}")
                e.Handled = True
                Exit Sub

            End If
        Catch ex As Exception
        End Try

    End Sub

    Private Sub GridView1_DoubleClick(ByVal sender As Object, ByVal e As System.EventArgs) Handles GridView1.DoubleClick
        Try
            Me.MaiorInformacaoTela()
        Catch ex As Exception
        End Try
    End Sub

    ''' <summary>
    ''' Any key pressed in the grid refreshes the detail panel, not only Enter.
    ''' </summary>
    Private Sub GridView1_KeyDown(ByVal sender As Object, ByVal e As System.Windows.Forms.KeyEventArgs) Handles GridView1.KeyDown
        Try
            Me.MaiorInformacaoTela()
        Catch ex As Exception
        End Try

    End Sub

    Private Function MaiorInformacaoTela() As Boolean

        Try

            ' An empty grid has no row to show.
            If GridView1.DataRowCount = 0 Then
                Return False
            End If

            ' Negative row handles are not data rows (for example, group rows), so no cell text is
            ' read from them.
            If GridView1.FocusedRowHandle < 0 Then
                Return False
            End If

            ' The column field names "Quem Solicitou", "Data Solicitacao" and "Solicitacao" must
            ' match the grid's columns exactly. Display text is copied, so the values appear as
            ' the grid formats them.
            txtQuemSolicitouInfo.Text = GridView1.GetRowCellDisplayText(GridView1.FocusedRowHandle, "Quem Solicitou")
            txtDataMaiorInfo.Text = GridView1.GetRowCellDisplayText(GridView1.FocusedRowHandle, "Data Solicitacao")
            rtcMaioresInformacoes.Text = GridView1.GetRowCellDisplayText(GridView1.FocusedRowHandle, "Solicitacao")
            Return True

        Catch ex As Exception
            MsgBox(ex.Message)
        End Try

    End Function

    ''' <summary>
    ''' Only a committed selection updates the e-mail. Text typed into the combo does not trigger
    ''' it.
    ''' </summary>
    Private Sub cbPessoaAtendida_SelectionChangeCommitted(ByVal sender As Object, ByVal e As System.EventArgs) Handles cbPessoaAtendida.SelectionChangeCommitted
        Try
            Me.EmailPessoaAtendida(ArmazenaEmpresa)
        Catch ex As Exception
        End Try
    End Sub
#End Region

#Region "Controle"

    <System.Diagnostics.DebuggerStepThrough()>
    Private Sub Timer1_Tick(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles Timer1.Tick
        Try

        Catch ex As Exception
        End Try
    End Sub

    Private Function CarregaOpcaoAtendimento() As Boolean

        Dim ArrayAccessPoint, ArrayBanco, ArrayClassificacao, ArrayECF, ArrayImpressoraNaoFiscal, ArrayModulo, ArrayMT, ArrayMultiSerial, ArrayPrioridade, ArraySO As ArrayList
        Dim contador As Integer
        Dim ArmazenaLinha, ArmazenaAccessPoint, ArmazenaBanco, ArmazenaClassificacao, ArmazenaECF, ArmazenaImpressoraNaoFiscal, ArmazenaModulo, ArmazenaMT, ArmazenaMultiSerial, ArmazenaPrioridade, ArmazenaSO As String

        Try
            ' contador starts at 2, so the first line of each file is skipped.
            contador = 2

            '############################################# ACCESS POINT
            ArrayAccessPoint = New ArrayList
            ' The paths are fixed absolute paths. A read error on any file stops all later lists
            ' from loading, and the function returns False.
            ArmazenaAccessPoint = Util.FileIO.LeArquivoTexto("C:\Ms\MisterChefNet\Suporte\ACCESS POINT.txt", False)

            With ArrayAccessPoint
                While ArmazenaLinha <> "999"
                    ArmazenaLinha = Util.FileIO.LeLinhaArquivoTxt(ArmazenaAccessPoint, contador)

                    If ArmazenaLinha = "999" Then
                        ArmazenaLinha = Nothing
                        contador = 2
                        Exit While
                    Else

                        .Add(ArmazenaLinha)

                        contador = contador + 1
                    End If

                End While
            End With

            ' The combo is bound to the list it was given, so the items appear in the same order
            ' as the file's lines.
            cbAccessPoint.DataSource = ArrayAccessPoint

            '############################################# BANCO
            ArrayBanco = New ArrayList
            '###############################################################
            ArmazenaBanco = Util.FileIO.LeArquivoTexto("C:\Ms\MisterChefNet\Suporte\BD.txt", False)

            With ArrayBanco
                While ArmazenaLinha <> "999"
                    ArmazenaLinha = Util.FileIO.LeLinhaArquivoTxt(ArmazenaBanco, contador)

                    If ArmazenaLinha = "999" Then
                        ArmazenaLinha = Nothing
                        contador = 2
                        Exit While
                    Else

                        .Add(ArmazenaLinha)

                        contador = contador + 1
                    End If

                End While
            End With


            cbBancosSolicitados.DataSource = ArrayBanco

            '############################################# CLASSIFICACAO
            ArrayClassificacao = New ArrayList
            '###############################################################
            ArmazenaClassificacao = Util.FileIO.LeArquivoTexto("C:\Ms\MisterChefNet\Suporte\CLASSIFICACAO.txt", False)

            With ArrayClassificacao
                While ArmazenaLinha <> "999"
                    ArmazenaLinha = Util.FileIO.LeLinhaArquivoTxt(ArmazenaClassificacao, contador)

                    If ArmazenaLinha = "999" Then
                        ArmazenaLinha = Nothing
                        contador = 2
                        Exit While
                    Else

                        .Add(ArmazenaLinha)

                        contador = contador + 1
                    End If

                End While
            End With


            Me.cbClassificacao.DataSource = ArrayClassificacao

            '############################################# ECF
            ArrayECF = New ArrayList
            '###############################################################
            ArmazenaECF = Util.FileIO.LeArquivoTexto("C:\Ms\MisterChefNet\Suporte\ECF.txt", False)

            With ArrayECF
                While ArmazenaLinha <> "999"
                    ArmazenaLinha = Util.FileIO.LeLinhaArquivoTxt(ArmazenaECF, contador)

                    If ArmazenaLinha = "999" Then
                        ArmazenaLinha = Nothing
                        contador = 2
                        Exit While
                    Else

                        .Add(ArmazenaLinha)

                        contador = contador + 1
                    End If

                End While
            End With


            Me.cbModeloECF.DataSource = ArrayECF

            '############################################# IMPRESSORA NAO FISCAL
            ArrayImpressoraNaoFiscal = New ArrayList
            '###############################################################
            ArmazenaImpressoraNaoFiscal = Util.FileIO.LeArquivoTexto("C:\Ms\MisterChefNet\Suporte\IMPRESSORAS NAO FISCAL.txt", False)

            With ArrayImpressoraNaoFiscal
                While ArmazenaLinha <> "999"
                    ArmazenaLinha = Util.FileIO.LeLinhaArquivoTxt(ArmazenaImpressoraNaoFiscal, contador)

                    If ArmazenaLinha = "999" Then
                        ArmazenaLinha = Nothing
                        contador = 2
                        Exit While
                    Else

                        .Add(ArmazenaLinha)

                        contador = contador + 1
                    End If

                End While
            End With


            Me.cbImpressoraNaoFiscal.DataSource = ArrayImpressoraNaoFiscal

            '############################################# MODULO
            ArrayModulo = New ArrayList
            '###############################################################
            ArmazenaModulo = Util.FileIO.LeArquivoTexto("C:\Ms\MisterChefNet\Suporte\MODULO.txt", False)

            With ArrayModulo
                While ArmazenaLinha <> "999"
                    ArmazenaLinha = Util.FileIO.LeLinhaArquivoTxt(ArmazenaModulo, contador)

                    If ArmazenaLinha = "999" Then
                        ArmazenaLinha = Nothing
                        contador = 2
                        Exit While
                    Else

                        .Add(ArmazenaLinha)

                        contador = contador + 1
                    End If

                End While
            End With


            Me.cbModuloPrograma.DataSource = ArrayModulo

            '############################################# MT
            ArrayMT = New ArrayList
            '###############################################################
            ArmazenaMT = Util.FileIO.LeArquivoTexto("C:\Ms\MisterChefNet\Suporte\MT.txt", False)

            With ArrayMT
                While ArmazenaLinha <> "999"
                    ArmazenaLinha = Util.FileIO.LeLinhaArquivoTxt(ArmazenaMT, contador)

                    If ArmazenaLinha = "999" Then
                        ArmazenaLinha = Nothing
                        contador = 2
                        Exit While
                    Else

                        .Add(ArmazenaLinha)

                        contador = contador + 1
                    End If

                End While
            End With

            Me.cbMicroTerminal.DataSource = ArrayMT

            '############################################# MULTISERIAL
            ArrayMultiSerial = New ArrayList
            '###############################################################
            ArmazenaMultiSerial = Util.FileIO.LeArquivoTexto("C:\Ms\MisterChefNet\Suporte\MULTISERIAL.txt", False)

            With ArrayMultiSerial
                While ArmazenaLinha <> "999"
                    ArmazenaLinha = Util.FileIO.LeLinhaArquivoTxt(ArmazenaMultiSerial, contador)

                    If ArmazenaLinha = "999" Then
                        ArmazenaLinha = Nothing
                        contador = 2
                        Exit While
                    Else

                        .Add(ArmazenaLinha)

                        contador = contador + 1
                    End If

                End While
            End With

            Me.cbMultiSerial.DataSource = ArrayMultiSerial

            '############################################# PRIORIDADE
            ArrayPrioridade = New ArrayList
            '###############################################################
            ArmazenaPrioridade = Util.FileIO.LeArquivoTexto("C:\Ms\MisterChefNet\Suporte\PRIORIDADE.txt", False)

            With ArrayPrioridade
                While ArmazenaLinha <> "999"
                    ArmazenaLinha = Util.FileIO.LeLinhaArquivoTxt(ArmazenaPrioridade, contador)

                    If ArmazenaLinha = "999" Then
                        ArmazenaLinha = Nothing
                        contador = 2
                        Exit While
                    Else

                        .Add(ArmazenaLinha)

                        contador = contador + 1
                    End If

                End While
            End With

            Me.cbPrioridade.DataSource = ArrayPrioridade

            '############################################# SO
            ArraySO = New ArrayList
            '###############################################################
            ArmazenaSO = Util.FileIO.LeArquivoTexto("C:\Ms\MisterChefNet\Suporte\SO.txt", False)

            With ArraySO
                While ArmazenaLinha <> "999"
                    ArmazenaLinha = Util.FileIO.LeLinhaArquivoTxt(ArmazenaSO, contador)

                    If ArmazenaLinha = "999" Then
                        ArmazenaLinha = Nothing
                        contador = 2
                        Exit While
                    Else

                        .Add(ArmazenaLinha)

                        contador = contador + 1
                    End If

                End While
            End With

            Me.cbSistemaOperacional.DataSource = ArraySO

            ' True means every list was read and bound.
            Return True

        Catch ex As Exception
            MsgBox(ex.Message)
        End Try

    End Function

    Private Sub SimpleButton1_Click(ByVal sender As Object, ByVal e As System.EventArgs)
        Try
            Me.CloseFRM()
        Catch ex As Exception
        End Try

    End Sub

    ''' <summary>
    ''' Finalize and save both run EncerraAtendimento.
    ''' </summary>
    Private Sub btn_MenuFinalizaAtendimento_ItemClick(ByVal sender As Object, ByVal e As DevExpress.XtraBars.ItemClickEventArgs) Handles btnMenuFinalizaAtendimento.ItemClick
        Try
            Me.EncerraAtendimento()
        Catch ex As Exception
        End Try
    End Sub

    Private Sub btn_MenuGravaAtendimento_ItemClick(ByVal sender As Object, ByVal e As DevExpress.XtraBars.ItemClickEventArgs) Handles btnMenuGravaAtendimento.ItemClick
        Try
            Me.EncerraAtendimento()
        Catch ex As Exception
        End Try
    End Sub

    ''' <summary>
    ''' btnFim and BarButtonItem1 both close the form through CloseFRM.
    ''' </summary>
    Private Sub BarButtonItem1_ItemClick(ByVal sender As Object, ByVal e As DevExpress.XtraBars.ItemClickEventArgs) Handles btnFim.ItemClick, BarButtonItem1.ItemClick
        Try
            Me.CloseFRM()
        Catch ex As Exception
        End Try
    End Sub

#End Region

End Class
