' Opens a cash register shift. On load, the form claims the local [Abertura Controle] table so
' that only one register opens at a time, reads the last closing balance, and fills in the date,
' balance, operator and period. Confirming the change amount runs FinalizaAbertura, which puts the
' fiscal printer and the register in use, prints the cash supply and saves the opening record.
' Closing the form deletes the control row only if this instance inserted it. In touch mode,
' Timer2 polls the on-screen keypad to fill the change field or close the form.
Imports FuncoesDados.UsarCLS
Imports FuncoesDados.UsarECF
Imports FuncoesDados
Imports ClassesSelleRioNet
Imports System.IO

Public Class FRM_Abertura_Caixa
    Inherits DevExpress.XtraEditors.XtraForm


    ''' <summary>
    ''' Set only after this form inserted its own row into [Abertura Controle]. Closing checks it,
    ''' so a form that found another register's row does not delete that row.
    ''' </summary>
    Dim arzControle As Boolean = False
    ''' <summary>
    ''' Once closing has begun, this stops Timer2_Tick from re-enabling the timer in its Finally
    ''' block.
    ''' </summary>
    Dim frmFechando As Boolean = False

    ''' <summary>
    ''' If FrmLayout returns False, the constructor calls Close and skips the rest of the setup.
    ''' </summary>
    Public Sub New()
        MyBase.New()
        Me.InitializeComponent()

        If Me.FrmLayout = False Then
            Me.Close()
            Exit Sub
        End If

    End Sub
    ''' <summary>
    ''' Any False result from FrmLoad closes the form, whether another register holds the control
    ''' row, the balance query failed or an exception occurred. Exceptions raised here are
    ''' swallowed.
    ''' </summary>
    Private Sub FRM_Observacao_Produto_Load(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles MyBase.Load
        Try
            If Me.FrmLoad = False Then
                Me.Close()
                Exit Sub
            End If
        Catch ex As Exception

        End Try
    End Sub
    ''' <summary>
    ''' With arzClose True, it deletes every row of [Abertura Controle] and reports whether the
    ''' delete worked. Otherwise it reads "Nº Caixa" into Retorno1 and decides from that value.
    ''' Example: if the table holds 3 and CaixaNumero is 5, it shows "(03)" and returns False; if it
    ''' holds 5 or zero, it inserts a row for 5, sets arzControle and returns True.
    ''' </summary>
    Private Function FrmControle(ByVal StringConnL As String, ByVal arzClose As Boolean) As Boolean
        FrmControle = False
        Try
            If arzClose = True Then

                If QueryExecuteBD(StringConnL, "DELETE FROM [Abertura Controle]", False) = True Then
                    FrmControle = True
                Else
                    FrmControle = False
                End If

                Exit Function
            End If
            '
            If CampoOptional(StringConnL, "SELECT * FROM [Abertura Controle]", False, True, "Nº Caixa", "", "", "", "", "", "", "", "", "", "", "", "", "", "", _
                            "", "", "", "", "", "", "", "", "", "", "", "", "", "", "", "", "", "", "", "", "", "", "", "", "", "", "", "", "", "", "", "", "", _
                            "", "", "", "") = False Then
                FrmControle = False
                Exit Function
            End If

            ' Retorno1 holds the "Nº Caixa" value that CampoOptional just fetched.
            If CDbl2(Retorno1) <> 0 Then

                If CDbl2(Retorno1) <> CDbl2(CaixaNumero) Then

                    ' Style 48 shows the exclamation icon with an OK button. The "00" format pads
                    ' the number to two digits.
                    MsgBox("O caixa (" & CDbl2(Retorno1).ToString("00") & ") está realizando a abertura, aguarde um momento !", 48, paf_nome)

                    Exit Function

                End If

            End If


            '
            If QueryExecuteBD(StringConnL, "INSERT INTO [Abertura Controle]([Nº Caixa]) VALUES (" & crtNumero(CaixaNumero) & ")", False) = True Then
                arzControle = True
                FrmControle = True
            Else
                FrmControle = False
            End If


        Catch ex As Exception
            MsgBox(ex.Message)
        End Try
    End Function
    ''' <summary>
    ''' The order is fixed: take the control row, clear the fields, then fetch the balance. FrmErase
    ''' also resets CaixaAbriuOk, so an earlier opening result does not linger.
    ''' </summary>
    Private Function FrmLoad() As Boolean
        FrmLoad = False
        Try
            '
            If FrmControle(ConexaoDadosLocal, False) = True Then
                FrmErase()
            Else
                FrmLoad = False
                Exit Function
            End If

            ' The stored procedure takes the register and store numbers. Its "Saldo Fechamento"
            ' column lands in Retorno1 and is shown as the current balance.
            If CampoOptional(ConexaoDadosLocal, "Execute Abertura_Caixa_Seleciona_Saldo " & crtNumero(CaixaNumero) & "," & crtNumero(ConfigLoja), False, True, "Saldo Fechamento", "", "", "", "", "", "", "", "", "", "", "", "", "", "", "", "", "", "", "", "", "", "", "", "", "", "", "", "", "", "", "", "", "", "", "", "", "", "", "", "", "", "", "", "", "", "", "", "", "", "", "", "", "", "", "", "") = False Then
                FrmLoad = False
                Exit Function
            End If

            '
            txtDataHoraAbertura.Text = Format(Now, "dd/MM/yyyy HH:mm:ss")
            txtSaldoAtual.Text = FuncoesDados.FormataPreco(CDbl2(Retorno1))
            txtTroco.Text = FuncoesDados.FormataPreco(0)
            txtOperador.Text = ConfigUsuarioNome
            '
            If Hour(Now()) >= 0 And Hour(Now()) < 12 Then
                cbPeriodoAbertura.SelectedIndex = 0
            End If
            If Hour(Now()) >= 12 And Hour(Now()) < 18 Then
                cbPeriodoAbertura.SelectedIndex = 1
            End If
            If Hour(Now()) >= 18 And Hour(Now()) <= 23 Then
                cbPeriodoAbertura.SelectedIndex = 2
            End If
            '
            If Licenca_DiretorioSite <> "" And Config_Caixa_Fechamento_Arquivo_FTP = True Then
                VerificaPendente()
            End If
            '
            FrmLoad = True
        Catch ex As Exception
            MsgBox(ex.Message)
        End Try
    End Function
    ''' <summary>
    ''' Without touch, the form uses a small window and Timer2 stays off. With touch, it uses a
    ''' larger window, starts Timer2 polling and shows fingerprint input when the INI key "Leitor
    ''' Digitais"/"Ativado" is "1". If the keypad cannot be configured for "Valor" input, FrmLayout
    ''' returns False.
    ''' </summary>
    Private Function FrmLayout() As Boolean
        FrmLayout = False
        Try

            If UsandoTouch = False Then
                Me.Size = New System.Drawing.Size(448, 384)
                Timer2.Enabled = False
            Else
                ' Carregar Teclado
                Me.Size = New System.Drawing.Size(776, 456)
                Timer2.Enabled = True
                If CampoRetornoINI("Leitor Digitais", "Ativado", "0", arqConfig) = "1" Then
                    ControleTeclado1.ExibeDigitais(True)
                Else
                    Me.ControleTeclado1.ExibeDigitais(False)
                End If

                If ControleTeclado1.Configura_Teclado("Valor") = False Then
                    FrmLayout = False
                    Exit Function
                End If
            End If
            Me.StartPosition = FormStartPosition.CenterScreen
            FrmLayout = True
        Catch ex As Exception
            MsgBox(ex.Message)
        End Try
    End Function
    ''' <summary>
    ''' Counts LJ*.zip files in the pending folder. If there are any, it runs EnviaCaixasNet.exe and
    ''' waits for it to exit before loading continues. A missing folder makes GetFiles throw, and
    ''' the message is shown.
    ''' </summary>
    Private Sub VerificaPendente()
        Dim Fi As FileInfo
        Dim arqZip As String
        Dim arqEnviado As String
        Try

            Dim ClassesInter As New ClassesInternet
            ClassesInter.CaminhoImportacao()

            arqZip = "C:\Ms\SelleRioNet\Dados\Fechamentos\Pendentes\"
            Dim di As New IO.DirectoryInfo(arqZip)
            arqEnviado = "C:\Ms\SelleRioNet\Dados\Fechamentos\Enviados\"

            Dim iTotalFiles As Integer = 0

            For Each Fi In di.GetFiles("LJ*.zip")

                iTotalFiles = iTotalFiles + 1


            Next
            If iTotalFiles > 0 Then
                Shell("C:\Ms\SelleRioNet\EnviaCaixasNet.exe", AppWinStyle.NormalFocus, True)
            End If


        Catch ex As Exception
            MsgBox(ex.Message)
        End Try
    End Sub
    Private Sub FrmErase()
        Try
            EmBranco(txtDataHoraAbertura)
            EmBranco(txtSaldoAtual)
            EmBranco(txtTroco)
            EmBranco(txtOperador)
            CaixaAbriuOk = False
        Catch ex As Exception

        End Try
    End Sub
    ''' <summary>
    ''' Escape goes through the same confirmation as the close button.
    ''' </summary>
    Private Sub FRM_Fechamento_de_Caixa_KeyDown(ByVal sender As Object, ByVal e As System.Windows.Forms.KeyEventArgs) Handles MyBase.KeyDown
        Try
            If e.KeyCode = System.Windows.Forms.Keys.Escape Then
                Call CloseFRM()
                e.Handled = False
                Exit Sub
            End If
        Catch ex As Exception

        End Try
    End Sub
    Private Sub PbMenuFim_Click(ByVal sender As Object, ByVal e As System.EventArgs) Handles PbMenuFim.Click
        Try
            Call CloseFRM()
        Catch ex As Exception

        End Try
    End Sub
    ''' <summary>
    ''' Answering No (buttons style 4 is Yes/No) returns focus to the change field. Otherwise it
    ''' clears CaixaAbriuOk, so the register counts as not opened, and Close triggers the Closing
    ''' handler.
    ''' </summary>
    Private Sub CloseFRM()
        Try
            '
            If MontaMsgBox("Encerrar esta tela ?", 4, paf_nome) = vbNo Then
                LimpaeFoco(txtTroco, False)
                Exit Sub
            End If
            '
            CaixaAbriuOk = False
            '
            Me.Close()
        Catch ex As Exception
        End Try
    End Sub
    ''' <summary>
    ''' Enter in the period combo, the save button and the touch button all run FinalizaAbertura.
    ''' </summary>
    Private Sub cbPeriodoAbertura_KeyDown(ByVal sender As Object, ByVal e As System.Windows.Forms.KeyEventArgs) Handles cbPeriodoAbertura.KeyDown
        Try
            If e.KeyCode = Keys.Enter Then
                Call FinalizaAbertura()
                e.Handled = False
                Exit Sub
            End If
        Catch ex As Exception

        End Try
    End Sub
    Private Sub PbMenuGrava_Click(ByVal sender As Object, ByVal e As System.EventArgs) Handles PbMenuGrava.Click
        Try
            Call FinalizaAbertura()
        Catch ex As Exception

        End Try

    End Sub
    Private Sub PbAbreCaixa_Touch_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles PbAbreCaixa_Touch.Click
        Try
            Call FinalizaAbertura()
        Catch ex As Exception

        End Try
    End Sub
    ''' <summary>
    ''' After confirmation, the form is hidden while the steps run. Every failing step shows it
    ''' again with focus in the change field, so the user can retry. Only full success sets the
    ''' shift globals and CaixaAbriuOk, then closes.
    ''' </summary>
    Private Sub FinalizaAbertura()
        Dim stringPeriodo As String
        Dim IECF As Boolean
        Try

            If Trim(txtTroco.Text) = "" Then
                MsgBox("Por favor, coloque o valor do troco !", 48, paf_nome)
                LimpaeFoco(txtTroco, False)
                Exit Sub
            End If
            '
            If MsgBox("Confirma o valor do troco de " & FormataPreco(txtTroco.Text) & " ?", vbQuestion Or vbYesNo, paf_nome) = 6 Then 'Sim
                Me.Hide()
            Else
                LimpaeFoco(txtTroco, False)
                Exit Sub
            End If
            '
            If Config_Caixa_Zerar_Numero_Cupom = True Then
                If ZerarNumeroCupom(ConexaoDados, True) = False Then
                    ' 36 + 256 gives a question icon with Yes/No buttons and No as the default
                    ' button.
                    If MsgBox("O nº de cupom não foi zerado, deseja abrir o caixa mesmo assim ?", 36 + 256, paf_nome) = vbNo Then
                        Me.Show()
                        LimpaeFoco(txtTroco, False)
                        Exit Sub
                    End If
                End If
            End If
            ' The movement day is validated against the fiscal printer only when an ECF is in use
            ' and the state is SC.
            If UsandoECF = True And ConfigEstado = "SC" Then
                If ValidaDiaMovimentoECF(ConexaoDados, ConsultaNomePC(), Config_Data_Movimento_ECF) = False Then
                    Me.Show()
                    LimpaeFoco(txtTroco, False)
                    Exit Sub
                End If
            End If

            '
            If ColocaECFemUso(ConexaoDados, Config_Data_Movimento_ECF, True, True) = False Then
                MsgBox("Erro ao colocar ECF em uso !", 16, paf_nome)
                Me.Show()
                LimpaeFoco(txtTroco, False)
                Exit Sub
            End If
            If ColocaCaixaemUSO(True, True, CaixaNumero, txtDataHoraAbertura.Text, ConfigLoja) = False Then
                MsgBox("Erro ao colocar o caixa em uso !", 16, paf_nome)
                Me.Show()
                LimpaeFoco(txtTroco, False)
                Exit Sub
            End If
            '
            If Config_MultiLojas_Envia_Caixa_XML = True Then


                ' This count is read after the register was put in use. A value of exactly 1 means
                ' no other register is open, and only then is the timestamp file written and the
                ' sender run, with the code waiting for it to exit.
                If ProcuraCampoBD1("Quantidade", ConexaoDados, "SELECT COUNT(*) 'Quantidade' FROM [Caixas em Uso]", False) = False Then
                    Me.Show()
                    LimpaeFoco(txtTroco, False)
                    Exit Sub
                End If
                If CDbl2(Retorno1) = 1 Then

                    If GravaArquivoTexto("C:\Ms\Sellerionet\Envioxml.txt", Format(Now, "dd/MM/yyyy HH:mm:ss")) = True Then
                        Shell("C:\Ms\SelleRioNet\EnviaCaixasNet.exe", AppWinStyle.NormalFocus, True)
                    Else
                        Me.Show()
                        LimpaeFoco(txtTroco, False)
                        Exit Sub
                    End If

                End If

            End If
            '
            If UsandoECF = True And ECF_OK = True Then
                ' A supply receipt is printed as "DINHEIRO" only for a positive change amount.
                ' Text that CDbl cannot convert throws, and the Catch block shows the form again.
                If CDbl(txtTroco.Text) > 0 And IECF = False Then
                    '
                    If UsarECF.SuprimentoImprimeECF(Config_Perifericos_Modelo_ECF, txtTroco.Text, "DINHEIRO", Config_Perifericos_Serie_ECF, ComPAF, ConexaoDadosLocal, Config_Data_Movimento_ECF, CaixaNumero, ConfigLoja, Config_Perifericos_Numero_ECF, ConfigEstado) = False Then
                        Me.Show()
                        LimpaeFoco(txtTroco, False)
                        Exit Sub
                    End If

                End If
            End If
            '
            stringPeriodo = CStr(cbPeriodoAbertura.SelectedIndex + 1)


            ' The period is stored 1-based, so combo index 2 is saved as "3".
            If CaixaInsertAbertura(ConexaoDadosLocal, txtDataHoraAbertura.Text, txtSaldoAtual.Text, txtTroco.Text, txtOperador.Text, stringPeriodo, CaixaNumero, ConsultaNomePC()) = False Then

                Me.Show()
                LimpaeFoco(txtTroco, False)
                Exit Sub

            End If
            '
            ZerarNumeroCupom(ConexaoDados, False)
            '
            ConfigDataCaixa = CDate2(txtDataHoraAbertura.Text)
            ConfigPeriodo = stringPeriodo
            ConfigCxUnificado = CaixaNumero
            ' CaixaAbriuOk becomes True last, only after the opening record was inserted. The
            ' shift date, period and unified register globals set just above are what the program
            ' reads afterwards.
            CaixaAbriuOk = True
            Me.Close()

        Catch ex As Exception
            ' Any exception leaves the form usable, showing it again with focus in the change
            ' field.
            MsgBox(ex.Message)
            Me.Show()
            LimpaeFoco(txtTroco, False)
        End Try
    End Sub

    ''' <summary>
    ''' The timer is disabled while it works so ticks do not overlap. A keypad value is formatted to
    ''' two decimals, for example 15 becomes 15.00 with the culture's separator. Tag "Limpa Tudo"
    ''' clears the field and "Fim" asks to close.
    ''' </summary>
    Private Sub Timer2_Tick(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles Timer2.Tick
        Try
            Timer2.Enabled = False
            If ControleTeclado1.ExibeValor <> "" Then
                txtTroco.Text = FormatNumber(ControleTeclado1.ExibeValor, 2)
                ControleTeclado1.CleanRetorno()
            ElseIf ControleTeclado1.Tag = "Limpa Tudo" Then
                ControleTeclado1.Tag = ""
                txtTroco.Text = ""
            ElseIf ControleTeclado1.Tag = "Fim" Then
                ControleTeclado1.Tag = ""
                CloseFRM()
            End If
        Catch ex As Exception
        Finally
            If frmFechando = False Then Timer2.Enabled = True
        End Try
    End Sub

    ''' <summary>
    ''' The coupon number is zeroed on demand, and focus returns to the change field in every case.
    ''' </summary>
    Private Sub PbZeraCupom_Touch_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles PbZeraCupom_Touch.Click
        Try
            Call ZerarNumeroCupom(ConexaoDados, True)
        Catch ex As Exception

        Finally
            LimpaeFoco(txtTroco, False)
        End Try
    End Sub

    Private Sub PbMenuZerarCupoom_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles PbMenuZerarCupoom.Click
        Try
            Call ZerarNumeroCupom(ConexaoDados, True)
        Catch ex As Exception

        Finally
            LimpaeFoco(txtTroco, False)
        End Try
    End Sub
    ''' <summary>
    ''' Setting frmFechando and stopping Timer2 comes first, so a pending tick cannot restart the
    ''' timer. The control rows are deleted only if this instance inserted one.
    ''' </summary>
    Private Sub FRM_Abertura_Caixa_Closing(ByVal sender As Object, ByVal e As System.ComponentModel.CancelEventArgs) Handles MyBase.Closing
        Try
            frmFechando = True
            Timer2.Enabled = False
            If arzControle = True Then
                FrmControle(ConexaoDadosLocal, True)
            End If

        Catch ex As Exception

        End Try
    End Sub

End Class
