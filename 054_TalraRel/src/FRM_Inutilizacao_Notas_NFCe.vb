' Lets the user void a range of NFC-e numbers and send that request to SEFAZ. On load the three
' text boxes are cleared. Pressing Enter in the reason box runs the whole process: it validates
' the input and reads the series and current number from the local NFe table. It then asks for
' confirmation, builds the request from the store's CNPJ and state IBGE code, and sends it through
' the lazily created NFCe object. If the voided range reaches the current number, it can also
' advance that number. Escape closes the form at any time.
Imports EmissorEletronico

Public Class FRM_Inutilizacao_Notas_NFCe

#Region "Propriedades"


    ''' <summary>
    ''' Created on first use with ComCLS and cached in m_NFCe, so every send from this form reuses
    ''' one instance.
    ''' </summary>
    Private ReadOnly Property NFCe As ClassesMisterChefNet.NotaFiscalNFCe
        Get
            If m_NFCe Is Nothing Then
                m_NFCe = New ClassesMisterChefNet.NotaFiscalNFCe(ComCLS)
            End If
            Return m_NFCe
        End Get
    End Property

    Private m_NFCe As ClassesMisterChefNet.NotaFiscalNFCe


#End Region

    ''' <summary>
    ''' Evento que sera disparado ao Carregar o formulario
    ''' </summary>
    ''' <param name="sender"></param>
    ''' <param name="e"></param>
    ''' <remarks></remarks>
    Private Sub FRM_Inutilizacao_Notas_NFCe_Load(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles MyBase.Load
        ' If PageLoad reports failure the form closes at once; any exception here is silently
        ' ignored.
        Try

            'chama a rotina que carrega o formulario.
            If PageLoad() = False Then
                CloseFRM()
                Exit Sub
            End If

        Catch ex As Exception

        End Try
    End Sub

    ''' <summary>
    ''' funcao para carregar o formulario
    ''' </summary>
    ''' <remarks></remarks>
    Private Function PageLoad() As Boolean
        ' Stays False unless all three fields are cleared without error; a failure is shown to the
        ' user and also logged.
        PageLoad = False
        Try

            LimpaeFoco(Me.txtMotivoInutilizacao, True)
            LimpaeFoco(Me.txtNumeroFinal, True)
            LimpaeFoco(Me.txtNumeroInicial, True)

            PageLoad = True
        Catch exc As Exception
            ClassesMisterChefNet.ClasseFuncoesGerais.MontaMsgErro(exc.Message, True)
            ClassesMisterChefNet.ClasseFuncoesGerais.MontaInsertErro(exc.Message)
        End Try
    End Function

    Private Function Validar() As Boolean
        Validar = False

        ' Val reads only leading digits, so empty or non-numeric text becomes 0 and is rejected
        ' here; for example "abc" gives 0.
        If Convert.ToInt64(Val(txtNumeroInicial.Text)) <= 0 Then
            MontaMsgBox("O Número inicial deve ser superior a zero !", 3, ClassesMisterChefNet.Configuracoes.Config.paf_nome)
            LimpaeFoco(txtNumeroInicial, False)
            Exit Function
        End If

        If Convert.ToInt64(Val(txtNumeroFinal.Text)) <= 0 Then
            MontaMsgBox("O Número final deve ser superior a zero !", 3, ClassesMisterChefNet.Configuracoes.Config.paf_nome)
            LimpaeFoco(txtNumeroFinal, False)
            Exit Function
        End If

        ' Equal numbers pass, so an initial and final of 5 voids that single number.
        If Convert.ToInt64(txtNumeroInicial.Text) > Convert.ToInt64(txtNumeroFinal.Text) Then
            MontaMsgBox("O Número inicial deve ser inferior ao número final !", 3, ClassesMisterChefNet.Configuracoes.Config.paf_nome)
            LimpaeFoco(txtNumeroInicial, False)
            Exit Function
        End If

        ' Text made only of spaces counts as blank.
        If String.IsNullOrWhiteSpace(txtMotivoInutilizacao.Text) Then

            MontaMsgBox("Motivo da inutilização em branco !", 3, ClassesMisterChefNet.Configuracoes.Config.paf_nome)
            LimpaeFoco(txtMotivoInutilizacao, False)
            Exit Function

        End If

        ' True is reached only after all four checks pass; each failed check leaves False and puts
        ' focus on the offending field.
        Return True

    End Function

    Private Sub PbMenuFim_Click(ByVal sender As Object, ByVal e As System.EventArgs)
        Try
            CloseFRM()
        Catch ex As Exception

        End Try
    End Sub

    Private Sub txtMotivoInutilizacao_KeyDown(ByVal sender As Object, ByVal e As System.Windows.Forms.KeyEventArgs) Handles txtMotivoInutilizacao.KeyDown
        Try

            ' Enter in the reason box is the only trigger for the voiding process; other keys do
            ' nothing here.
            If e.KeyCode = Keys.Enter Then

                If Not Validar() Then
                    Exit Sub
                End If

                Dim msgConfirm As String
                Dim Serie As String
                Dim numeroNotaAtual As Int32

                ' No WHERE clause is used. The series and current number come back in Retorno1 and
                ' Retorno2, in the order the field names are passed.
                Dim SQL As String = "SELECT NumeroSerie_NFCe, NumeroNotaAtual_NFCe FROM NFe "

                'Primeiro obtemos a serie NFCe
                If Not ComCLS.CampoOptional(ClassesMisterChefNet.Configuracoes.Config.ConexaoDadosLocal, SQL, False, False, "NumeroSerie_NFCe", "NumeroNotaAtual_NFCe", "", "", "", "", "", "", "", "", "", "", "", "", "", "", "", "", "", "", "", "", "", "", "", "", "", "", "", "", "", "", "", "", "", "", "", "", "", "", "", "", "", "", "", "", "", "", "", "", "", "", "", "", "", "", "", "", "", "") Then
                    MontaMsgBox("Erro ao obter dados de configuração da NFC-e !", 3, ClassesMisterChefNet.Configuracoes.Config.paf_nome)
                    Exit Sub
                End If

                Serie = ComCLS.Retorno1
                ' Val followed by CInt turns an empty or non-numeric value into 0.
                numeroNotaAtual = CInt(Val(ComCLS.Retorno2))

                msgConfirm = String.Format("Confirma a inutilização das notas de {0} á {1} da série {2} ?", txtNumeroInicial.Text, txtNumeroFinal.Text, Serie)

                'Pergunta se deseja inutilizar
                If (Windows.Forms.MessageBox.Show(msgConfirm, ClassesMisterChefNet.Configuracoes.Config.paf_nome, MessageBoxButtons.YesNo, MessageBoxIcon.Question) <> Windows.Forms.DialogResult.Yes) Then
                    CloseFRM()
                    Exit Sub
                End If

                Dim InutilizacaoNFCe As New ClassesMisterChefNet.InutilizacaoNFCe

                ' An offline terminal reads the store data from the local database instead of the
                ' main one.
                Dim ConexaoBanco As String = ClassesMisterChefNet.Configuracoes.Config.ConexaoDados
                If ComCLS.TerminalOffLine Then
                    ConexaoBanco = ClassesMisterChefNet.Configuracoes.Config.ConexaoDadosLocal
                End If

                SQL = "p_Obter_Loja_Por_ID " & Util.Numero.banco(ClassesMisterChefNet.ClasseFuncoesGerais.ConfigLoja, False)
                Dim ds = FuncoesDados.ComCLS.RetornaDataSet(ConexaoBanco, SQL, False, False)

                InutilizacaoNFCe.Serie = Serie
                ' Uses the first row of the first table, so the store returned by
                ' p_Obter_Loja_Por_ID must exist.
                InutilizacaoNFCe.CNPJ = ds.Tables(0).Rows(0)("CNPJ").ToString

                InutilizacaoNFCe.UFCodigoIBGE = CInt(ds.Tables(0).Rows(0)("IBGE Estado").ToString)
                InutilizacaoNFCe.NumeroNotaInicial = Convert.ToInt64(txtNumeroInicial.Text)
                InutilizacaoNFCe.NumeroNotaFinal = Convert.ToInt64(txtNumeroFinal.Text)
                ' A fixed prefix is added to the trimmed reason; for example "erro" becomes
                ' "INUTILIZACAO DE NUMERACAO erro".
                InutilizacaoNFCe.Motivo = "INUTILIZACAO DE NUMERACAO " & txtMotivoInutilizacao.Text.Trim

                Dim ResultadoInutiliza As EmissorEletronico.NFCeCommunicator.ResultadoEventoNFCe

                'Aqui sera inutilizado as notas
                ResultadoInutiliza = NFCe.InutilizarNotasNFCe(InutilizacaoNFCe)

                ' Success needs both a DadosSefaz object and its Sucesso flag.
                If ResultadoInutiliza.DadosSefaz IsNot Nothing AndAlso ResultadoInutiliza.DadosSefaz.Sucesso Then

                    'Verifica se ultima nota inutilizada é maior que o numero atual

                    If Convert.ToInt64(txtNumeroFinal.Text) >= numeroNotaAtual Then

                        ' Only offered when the final voided number is at or above the current
                        ' one. For example, current 100 and range 95 to 120 offers to advance to
                        ' 121.
                        If Windows.Forms.MessageBox.Show(String.Format("A numeração atual da NFC-e é {0}, deseja avançar para {1} ?", numeroNotaAtual, Convert.ToInt64(txtNumeroFinal.Text) + 1), ClassesMisterChefNet.Configuracoes.Config.paf_nome, MessageBoxButtons.YesNo, MessageBoxIcon.Question) = Windows.Forms.DialogResult.Yes Then
                            ' Stores the final number itself, for example 120, and the statement
                            ' updates every row of NFe.
                            SQL = "UPDATE NFe SET NumeroNotaAtual_NFCe = " & Util.Numero.banco(CStr(Convert.ToInt64(txtNumeroFinal.Text)), False)
                            ClassesMisterChefNet.BancoDados.Util.DBUtil.QueryExecuteBD(ClassesMisterChefNet.Configuracoes.Config.ConexaoDadosLocal, SQL, False, False, False)
                        End If

                    End If

                    ' A contingency result still counts as success; the message tells the user the
                    ' request is queued until FiscalManager is back online.
                    If ResultadoInutiliza.DadosSefaz.EmitidaEmContigencia Then
                        Windows.Forms.MessageBox.Show("FiscalManager OffLine, a inutilização só será enviada ao SEFAZ quando o FiscalManager ficar on-line novamente!", ClassesMisterChefNet.Configuracoes.Config.paf_nome, MessageBoxButtons.OK, MessageBoxIcon.Information)
                    Else
                        Windows.Forms.MessageBox.Show("Notas inutilizadas com sucesso.", ClassesMisterChefNet.Configuracoes.Config.paf_nome, MessageBoxButtons.OK, MessageBoxIcon.Information)
                    End If

                Else

                    ' On failure the SEFAZ error is shown and the form stays open, so the user can
                    ' retry.
                    Windows.Forms.MessageBox.Show(ResultadoInutiliza.DadosSefaz.MensagemErro, ClassesMisterChefNet.Configuracoes.Config.paf_nome, MessageBoxButtons.OK, MessageBoxIcon.Error)
                    Exit Sub

                End If

                'Fecha Formulario
                CloseFRM()

            End If

        Catch ex As Exception
            ' Any exception in the process, such as a parse error or a missing store row, is shown
            ' and leaves the form open.
            MontaMsgBox(ex.Message, 3, ClassesMisterChefNet.Configuracoes.Config.paf_nome)
        End Try
    End Sub

    Private Sub FRM_Inutilizacao_Notas_NFCe_KeyDown(ByVal sender As Object, ByVal e As System.Windows.Forms.KeyEventArgs) Handles Me.KeyDown
        Try

            ' Escape closes the form without any confirmation.
            If e.KeyCode = Keys.Escape Then

                CloseFRM()
                Exit Sub

            End If

        Catch ex As Exception

        End Try
    End Sub

    ''' <summary>
    ''' Every exit path in the form goes through here, and any error raised while closing is
    ''' ignored.
    ''' </summary>
    Private Sub CloseFRM()
        Try

            'Fecha o form
            Me.Close()

        Catch ex As Exception

        End Try
    End Sub
End Class
