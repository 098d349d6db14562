' Generates a range of numbered consumption cards, sells an optional ticket product onto each one,
' and lists the generated sequences in a grid where a range can be deleted or all open consumption
' cleared. Generation runs through Cartao_Geracao_FRM in a fixed order: field validation, a
' per-number check for cards already generated, collection of blocked cards into lstBloqueado,
' per-card inserts and ticket sales in GeraLocalFRM, and finally the sequence record. Several
' fields carry state between handlers. ArmazenaPreco comes from the ticket lookup,
' ArmazenaTextoBloqueio collects skipped blocked cards, and CartaoInicio/CartaoFim are filled from
' the focused grid row before a range is deleted.
Imports FuncoesDados
Imports System.Data.SqlClient

Public Class FRM_Gerar_Cartoes
    ''' <summary>
    ''' Filled only by SelecionaLinhaGrid from the focused grid row's display text, and read by
    ''' LimparIntervalo for both the open-consumption check and the delete command.
    ''' </summary>
    Public CartaoInicio As String
    Public CartaoFim As String
    ''' <summary>
    ''' Ticket price taken from the fifth field of the product lookup (Retorno5, requested as "Preço
    ''' Venda") and passed unchanged as the unit price of every ticket sale in GeraLocalFRM.
    ''' </summary>
    Public ArmazenaPreco As String
    ''' <summary>
    ''' Accumulates "number, " for each blocked card skipped during generation;
    ''' VerificaCartaoBloqueado resets it and Cartao_Geracao_FRM trims the trailing ", " before
    ''' showing it.
    ''' </summary>
    Public ArmazenaTextoBloqueio As String
    ''' <summary>
    ''' Focused row handle of GridView2; a negative value is treated as no usable row selected.
    ''' </summary>
    Private Row As Double

    ''' <summary>
    ''' Any failure of PageLoadFRM closes the form before it is used; exceptions here are swallowed
    ''' silently.
    ''' </summary>
    Private Sub FRM_Gerar_Cartoes_Load(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles Me.Load
        Try
            DevExpress.Skins.SkinManager.Default.RegisterAssembly(GetType(DevExpress.UserSkins.TaldaviaMisterChefSkindefault).Assembly)
            If PageLoadFRM() = False Then
                Close()
                Exit Sub
            End If
        Catch ex As Exception
        End Try
    End Sub

    ''' <summary>
    ''' Returns False on a grid load failure or on an exception, because the function value is
    ''' preset to False and the Catch never sets it.
    ''' </summary>
    Private Function PageLoadFRM() As Boolean
        PageLoadFRM = False
        Try
            ' These shared names are set before any step below that may call the error routines
            ' MontaMsgErro/MontaInsertErro.
            ClassesMisterChefNet.ClasseFuncoesGerais.FormularioProgramaErro = "Vendas Geracao de Cartoes"
            ClassesMisterChefNet.ClasseFuncoesGerais.ExeProgramaErro = "TalraRel"

            ' The label text holds the user name and its Tag holds the code; later card and
            ' sequence inserts send the text, not the code.
            lblBarraOperador.Text = ClassesMisterChefNet.Configuracoes.Config.ConfigUsuarioNomeProvisorio
            lblBarraOperador.Tag = ClassesMisterChefNet.Configuracoes.Config.ConfigUsuarioCodigoProvisorio
            LimpaTxtTela()
            If ModoCarregamentoGrade() = False Then
                Return False
            End If

            Return True

        Catch ex As Exception
            ClassesMisterChefNet.ClasseFuncoesGerais.MontaMsgErro(ex.Message, True)
            ClassesMisterChefNet.ClasseFuncoesGerais.MontaInsertErro(ex.Message)
        End Try
    End Function
    ''' <summary>
    ''' Resets every input to its configured default and focuses the first card box.
    ''' </summary>
    Private Sub LimpaTxtTela()
        Try
            txtCartaoInicial.Text = ""
            txtCartaoFinal.Text = ""
            txtExibe.Text = ""
            chkHomem.Checked = False
            ' Setting Checked raises CheckedChanged (and so TiraConsumacao) only when the value
            ' changes; the two consumption boxes are written after this line, so the FormataPreco
            ' values here win over what TiraConsumacao wrote.
            chkCobrarConsumacao.Checked = ClassesMisterChefNet.Configuracoes.Config.Config_Cartao_Cobrar_Consumacao
            txtConsumoHomem.Text = FormataPreco(ClassesMisterChefNet.Configuracoes.Config.Config_ConsumacaoHomem)
            txtConsumoMulher.Text = FormataPreco(ClassesMisterChefNet.Configuracoes.Config.Config_ConsumacaoMulher)
            txtLimite.Text = FormataPreco(ClassesMisterChefNet.Configuracoes.Config.Config_Limite_Homem)
            txtEvento.Text = ""
            txtCodigoIngresso.Text = ""
            txtNomeIngresso.Text = ""
            txtPromoterCodigo.Text = ""
            txtPromoterNome.Text = ""
            ' The supporter state is reset only when ComCLS reports that feature is active.
            If ComCLS.VerificarSocioTorcedor() Then
                ComCLS.SocioTorcedor.ReiniciaSocioTorcedor()
            End If
            LimpaeFoco(txtCartaoInicial, False)

        Catch ex As Exception
        End Try
    End Sub
    ''' <summary>
    ''' Refills GridControl2 with the list of generated sequences; called at load, after generation
    ''' and after each delete so the grid matches the database.
    ''' </summary>
    Private Function ModoCarregamentoGrade() As Boolean
        ModoCarregamentoGrade = False
        Try
            If CarregaGridTotalLocal(ClassesMisterChefNet.Configuracoes.Config.ConexaoDados, GridControl2, "Execute Gera_Cartoes_Seleciona_Sequencias_Geradas", False) = False Then
                Return False
            End If

            Return True

        Catch ex As Exception
            ClassesMisterChefNet.ClasseFuncoesGerais.MontaMsgErro(ex.Message, True)
            ClassesMisterChefNet.ClasseFuncoesGerais.MontaInsertErro(ex.Message)
        End Try
    End Function
    ''' <summary>
    ''' Returns False on the first failing step, and the Finally re-enables the form, hides txtExibe
    ''' and restores the cursor on every exit path, including early Returns.
    ''' </summary>
    Private Function Cartao_Geracao_FRM() As Boolean
        Try
            Me.Enabled = False
            Cursor.Current = Cursors.WaitCursor
            If VerificaTxtObrigatorio() = False Then
                Return False
            End If
            ' DoEvents lets the "Aguarde..." text paint before the slower database checks start;
            ' while txtExibe is visible, Fim refuses to close the form.
            txtExibe.Text = "Aguarde..."
            txtExibe.Visible = True
            System.Windows.Forms.Application.DoEvents()
            ' One query is made per number in the range, so a range of 500 cards means 500 round
            ' trips before generation starts.
            If VerificaCartaoJaCadastrado() = False Then
                Return False
            End If
            ' Blocked cards do not fail this step; they are only recorded in lstBloqueado so
            ' GeraLocalFRM can skip them.
            If VerificaCartaoBloqueado() = False Then
                Return False
            End If

            txtExibe.Visible = True
            System.Windows.Forms.Application.DoEvents()
            ' No transaction wraps the loop, so if it returns False partway, the cards inserted
            ' before that point stay in place and no sequence row is written.
            If GeraLocalFRM() = False Then
                Return False
            End If
            ' The sequence is recorded only after every card in the range was processed, using the
            ' raw text of the form fields.
            If ComCLS.CartaoSequenciaInsert(ClassesMisterChefNet.Configuracoes.Config.ConexaoDados, txtCartaoInicial.Text, txtCartaoFinal.Text, lblBarraOperador.Text, chkHomem.Checked, txtLimite.Text, chkCobrarConsumacao.Checked, False, txtConsumoHomem.Text, txtConsumoMulher.Text, txtEvento.Text, txtCodigoIngresso.Text, txtNomeIngresso.Text) = False Then
                Return False
            End If

            ' Example: cards 5 and 7 blocked gives "5, 7, " trimmed to "5, 7"; the plural message
            ' is chosen because lstBloqueado has two items.
            If ArmazenaTextoBloqueio <> Nothing Then
                ArmazenaTextoBloqueio = Mid(ArmazenaTextoBloqueio, 1, ArmazenaTextoBloqueio.Length - 2)
                If lstBloqueado.Items.Count = 1 Then
                    MontaMsgBox("O cartão " & ArmazenaTextoBloqueio & " não foi gerado porque está bloqueado !", 2, ClassesMisterChefNet.Configuracoes.Config.paf_nome)
                Else : MontaMsgBox("Os cartões " & ArmazenaTextoBloqueio & " não foram gerados porque estão bloqueados !", 2, ClassesMisterChefNet.Configuracoes.Config.paf_nome)

                End If
            End If

            ' The result of the grid reload is ignored, so a failed reload still returns True for
            ' a completed generation.
            LimpaTxtTela()
            ModoCarregamentoGrade()
            Return True
        Catch ex As Exception
            ClassesMisterChefNet.ClasseFuncoesGerais.MontaMsgErro(ex.Message, True)
            ClassesMisterChefNet.ClasseFuncoesGerais.MontaInsertErro(ex.Message)
        Finally
            Me.Enabled = True
            txtExibe.Visible = False
            Cursor.Current = Cursors.Default
        End Try
    End Function

    ''' <summary>
    ''' Checks run in a fixed order, and the first failure shows a message, re-enables the form,
    ''' focuses the offending field and exits with the default False.
    ''' </summary>
    Private Function VerificaTxtObrigatorio() As Boolean
        Try

            If txtCartaoInicial.Text = "" Then
                MontaMsgBox("Cartão inicial em branco !", 2, ClassesMisterChefNet.Configuracoes.Config.paf_nome)
                Me.Enabled = True
                LimpaeFoco(txtCartaoInicial, False)
                Exit Function
            End If

            If txtCartaoFinal.Text = "" Then
                MontaMsgBox("Cartão final em branco !", 2, ClassesMisterChefNet.Configuracoes.Config.paf_nome)
                Me.Enabled = True
                LimpaeFoco(txtCartaoFinal, False)
                Exit Function
            End If

            ' Example: start 10 and end 5 passes this zero check but fails the next one; start 0
            ' fails here whatever the end is.
            If CDbl2(txtCartaoInicial.Text) = 0 Then
                MontaMsgBox("Cartão inicial igual a zero !", 2, ClassesMisterChefNet.Configuracoes.Config.paf_nome)
                Me.Enabled = True
                LimpaeFoco(txtCartaoInicial, False)
                Exit Function
            End If

            If CDbl2(txtCartaoInicial.Text) > CDbl2(txtCartaoFinal.Text) Then
                MontaMsgBox("Cartão inicial maior que cartão final !", 2, ClassesMisterChefNet.Configuracoes.Config.paf_nome)
                Me.Enabled = True
                LimpaeFoco(txtCartaoInicial, False)
                Exit Function
            End If

            ' When consumption is not charged, both values are forced to a formatted zero so that
            ' zero is what GeraLocalFRM sends.
            If chkCobrarConsumacao.Checked = False Then
                txtConsumoHomem.Text = FormataPreco(0)
                txtConsumoMulher.Text = FormataPreco(0)
            Else
                ' Only the value for the chosen gender is checked, with chkHomem checked meaning
                ' the man's value; answering Yes to the prompt accepts a zero value.
                If chkHomem.Checked = True Then
                    If CDbl2(txtConsumoHomem.Text) = 0 Then
                        If MontaMsgBox("Confirma valor de consumação homem igual a zero ?", 5, ClassesMisterChefNet.Configuracoes.Config.paf_nome) = MsgBoxResult.No Then
                            Me.Enabled = True
                            LimpaeFoco(txtConsumoHomem, False)
                            Exit Function
                        End If
                    End If
                Else
                    If CDbl2(txtConsumoMulher.Text) = 0 Then
                        If MontaMsgBox("Confirma valor de consumação mulher igual a zero ?", 5, ClassesMisterChefNet.Configuracoes.Config.paf_nome) = MsgBoxResult.No Then
                            Me.Enabled = True
                            LimpaeFoco(txtConsumoMulher, False)
                            Exit Function
                        End If
                    End If
                End If
            End If

            ' The name is filled only by a successful product lookup and cleared whenever the code
            ' changes, so this requires a lookup after the last edit of the code.
            If txtCodigoIngresso.Text = "" Or txtNomeIngresso.Text = "" Then
                MontaMsgBox("Escolha o ingresso !", 2, ClassesMisterChefNet.Configuracoes.Config.paf_nome)
                Me.Enabled = True
                LimpaeFoco(txtCodigoIngresso, False)
                Exit Function
            End If

            Return True
        Catch ex As Exception
            ClassesMisterChefNet.ClasseFuncoesGerais.MontaMsgErro(ex.Message, True)
            ClassesMisterChefNet.ClasseFuncoesGerais.MontaInsertErro(ex.Message)
        End Try
    End Function
    ''' <summary>
    ''' Builds a comma list of every number in the range that the database reports as already
    ''' generated; any hit rejects the whole range.
    ''' </summary>
    Private Function VerificaCartaoJaCadastrado() As Boolean
        Dim Campos As String
        VerificaCartaoJaCadastrado = False
        Dim Conn As SqlClient.SqlConnection = Nothing
        Try
            Conn = New SqlClient.SqlConnection(ClassesMisterChefNet.Configuracoes.Config.ConexaoDados)
            Dim registro As SqlClient.SqlDataReader
            Conn.Open()
            Dim ind As Long
            ' CLng throws on non-numeric or overflowing text; the Catch then reports it and the
            ' function returns False.
            For ind = CLng(txtCartaoInicial.Text) To CLng(txtCartaoFinal.Text)
                Dim Cmd As New SqlClient.SqlCommand("Execute Gera_Cartoes_Verifica_Cadastrado " & Formata_Numerico_Dados(ind), Conn)
                registro = Cmd.ExecuteReader
                If registro.Read Then
                    If IsDBNull(registro("Cartão")) = False Then
                        ' Campos starts as Nothing, and VB string concatenation treats that as
                        ' empty, so the first hit gives "n, ".
                        Campos += registro("Cartão") & ", "

                    End If
                End If
                ' Each reader must be closed before the next command runs on the same connection,
                ' because SqlClient allows one open reader per connection unless MARS is enabled.
                Try
                    registro.Close()
                Catch ex As Exception
                End Try
            Next
            Try
                Conn.Close()
            Catch ex As Exception
            End Try
            ' Example: "12, 13, " is trimmed to "12, 13"; a comma left after trimming selects the
            ' plural message, and a single "12" selects the singular one.
            If Campos <> Nothing Then
                Campos = Mid(Campos, 1, Campos.Length - 2)
                If InStr(Campos, ",") = 0 Then
                    MontaMsgBox("Sequência inválida, o cartão " & Campos & " já foi gerado !", 2, ClassesMisterChefNet.Configuracoes.Config.paf_nome)
                Else : MontaMsgBox("Sequência inválida, os cartões " & Campos & " já foram gerados !", 2, ClassesMisterChefNet.Configuracoes.Config.paf_nome)
                End If
                Exit Function
            End If

            Return True

        Catch ex As Exception
            ClassesMisterChefNet.ClasseFuncoesGerais.MontaMsgErro(ex.Message, True)
            ClassesMisterChefNet.ClasseFuncoesGerais.MontaInsertErro(ex.Message)
        Finally
            ' Closing an already closed SqlConnection is allowed, so this second Close after the
            ' one in the Try is harmless.
            If Conn IsNot Nothing Then Conn.Close()
        End Try
    End Function
    ''' <summary>
    ''' Fetches all blocked cards between the start and end numbers in one query and stores them in
    ''' lstBloqueado; it returns True whether or not any are blocked.
    ''' </summary>
    Private Function VerificaCartaoBloqueado() As Boolean
        VerificaCartaoBloqueado = False
        Dim Conn As SqlConnection = Nothing
        Try
            ArmazenaTextoBloqueio = Nothing
            lstBloqueado.Items.Clear()
            Conn = New SqlConnection(ClassesMisterChefNet.Configuracoes.Config.ConexaoDados)
            Dim registro As SqlDataReader
            Conn.Open()
            Dim Cmd As New SqlCommand("Execute Gera_Cartoes_Verifica_Bloqueados " & Formata_Numerico_Dados(txtCartaoInicial.Text) & "," & Formata_Numerico_Dados(txtCartaoFinal.Text), Conn)
            registro = Cmd.ExecuteReader
            Do While registro.Read
                AdicionaListaBloqueado(lstBloqueado, registro("Cartão"))
            Loop
            Try
                Conn.Close()
            Catch ex As Exception
            End Try

            Return True

        Catch ex As Exception
            ClassesMisterChefNet.ClasseFuncoesGerais.MontaMsgErro(ex.Message, True)
            ClassesMisterChefNet.ClasseFuncoesGerais.MontaInsertErro(ex.Message)
        Finally
            If Conn IsNot Nothing Then Conn.Close()
        End Try
    End Function
    ''' <summary>
    ''' For each number in the range that is not blocked, inserts the card through a stored
    ''' procedure and sells the ticket onto it; at the final number it closes the terminal's order.
    ''' </summary>
    Private Function GeraLocalFRM() As Boolean
        GeraLocalFRM = False
        Dim Conn As SqlClient.SqlConnection = Nothing
        Try
            Conn = New SqlClient.SqlConnection(ClassesMisterChefNet.Configuracoes.Config.ConexaoDados)
            Dim Comando As String
            ' ComCLS.FrmVenda is shared; when it is empty it is set to "Cartão" before any sale is
            ' made.
            If String.IsNullOrEmpty(ComCLS.FrmVenda) Then
                ComCLS.FrmVenda = "Cartão"
            End If
            Conn.Open()
            Dim ind As Long
            For ind = CLng(txtCartaoInicial.Text) To CLng(txtCartaoFinal.Text)

                ' The implicit Long-to-String conversion means a match needs the list item text to
                ' equal the plain number, e.g. 105 matches "105"; a match also appends to
                ' ArmazenaTextoBloqueio.
                If Not (ProcuraListaBloqueado(ind)) Then

                    txtExibe.Text = ind

                    System.Windows.Forms.Application.DoEvents()

                    ' Arguments are positional, so their order here must match the parameter order
                    ' of Gera_Cartoes_Consumo_Nova; the card name is built from the number, e.g.
                    ' 105 gives "Nome105".
                    Comando = "Execute Gera_Cartoes_Consumo_Nova "
                    Comando += Formata_Texto_Dados(ind)
                    Comando += "," & Formata_Texto_Dados("Nome" & ind)
                    Comando += "," & Formata_Booelano_Dados(chkHomem.Checked)
                    Comando += "," & Formata_Numerico_Dados(txtLimite.Text)
                    Comando += "," & Formata_Booelano_Dados(False)
                    Comando += "," & Formata_Booelano_Dados(chkCobrarConsumacao.Checked)
                    Comando += "," & Formata_Texto_Dados(txtEvento.Text)
                    Comando += "," & Formata_Numerico_Dados(txtConsumoHomem.Text)
                    Comando += "," & Formata_Numerico_Dados(txtConsumoMulher.Text)
                    Dim SincronizaApp As Boolean
                    ' App sync is sent as False when either the gate registration option or the
                    ' micro-terminal validation option is on, and as True only when both are off.
                    If ClassesMisterChefNet.Configuracoes.Config.Config_Cartao_Cadastro_Portaria Or ClassesMisterChefNet.Configuracoes.Config.Config_Cartao_Validar_Cartao_Micro_Terminal Then
                        SincronizaApp = False
                    Else
                        SincronizaApp = True
                    End If
                    Comando += "," & Formata_Booelano_Dados(SincronizaApp)
                    Comando += "," & Formata_Texto_Dados(lblBarraOperador.Text)
                    Comando += "," & Formata_Texto_Dados(ClassesMisterChefNet.Configuracoes.Config.TerminalNumero)
                    ' The gender's consumption value is sent again after the terminal, using the
                    ' man's value when chkHomem is checked and the woman's otherwise.
                    If chkHomem.Checked = True Then
                        Comando += "," & Formata_Numerico_Dados(txtConsumoHomem.Text)
                    Else : Comando += "," & Formata_Numerico_Dados(txtConsumoMulher.Text)
                    End If
                    Comando += "," & Formata_Booelano_Dados(ClassesMisterChefNet.Configuracoes.Config.Config_Cartao_Pre_Pago)
                    Comando += "," & Formata_Numerico_Dados(txtPromoterCodigo.Text)

                    Dim Cmd As New SqlClient.SqlCommand(Comando, Conn)
                    Cmd.ExecuteNonQuery()


                    '# VENDER INGRESSO
                    If Not (txtCodigoIngresso.Text <> "" And txtNomeIngresso.Text <> "") Then
                        ' Continue For jumps straight to Next, so for this number the
                        ' order-closing step below is skipped as well.
                        Continue For
                    End If
                    ' The card number is the sale's target, with quantity "1", unit price
                    ' ArmazenaPreco and status "MESA ABERTA"; a failed sale stops the loop, and
                    ' cards already inserted stay.
                    If Not ComCLS.VendeProdutoMovimento(ClassesMisterChefNet.Configuracoes.Config.ConexaoDados,
                                                      False,
                                                      ind,
                                                      ClassesMisterChefNet.Configuracoes.Config.ConfigUsuarioCodigo,
                                                      txtCodigoIngresso.Text,
                                                      "1",
                                                      ArmazenaPreco,
                                                      "",
                                                      "MESA ABERTA",
                                                      "",
                                                      ClassesMisterChefNet.Configuracoes.Config.ConfigPeriodo,
                                                      "",
                                                      "",
                                                      "",
                                                      "",
                                                      ClassesMisterChefNet.Configuracoes.Config.ConfigUsuarioNome,
                                                      ClassesMisterChefNet.Configuracoes.Config.TerminalNumero,
                                                      False,
                                                      1,
                                                      "",
                                                      "",
                                                      "",
                                                      False,
                                                      "",
                                                      "",
                                                      "",
                                                      "",
                                                      "",
                                                      False,
                                                      "",
                                                      False,
                                                      "",
                                                      ClassesMisterChefNet.ClasseFuncoesGerais.ConfigLoja,
                                                      True,
                                                      ComCLS.ConfigUsuarioLoja,
                                                      ComCLS.UsandoECF,
                                                      False,
                                                      ClassesMisterChefNet.Configuracoes.Config.Config_Data_Movimento_ECF,
                                                      True,
                                                      ClassesMisterChefNet.Configuracoes.Config.Config_Cartao_Happy_Hour,
                                                      ClassesMisterChefNet.Configuracoes.Config.Config_Vendas_Cobrar_Servico,
                                                      False,
                                                      0,
                                                      True,
                                                      "",
                                                      "") Then
                        Try
                            Conn.Close()
                        Catch ex As Exception
                        End Try
                        Return False
                    End If
                End If

                '# ENCERRAR ATENDIMENTO
                If FuncoesDados.CDbl2(ind) = FuncoesDados.CDbl2(txtCartaoFinal.Text) Then
                    If Not ClassesMisterChefNet.ClasseFuncoesGerais.InserirAtualizaRegistro(ClassesMisterChefNet.Configuracoes.Config.ConexaoDados, "Execute Gera_Cartoes_Encerra_Pedido " & ClassesMisterChefNet.Configuracoes.Config.TerminalNumero, False) Then
                        Try
                            Conn.Close()
                        Catch ex As Exception
                        End Try
                        Return False
                    End If
                End If

            Next
            Try
                Conn.Close()
            Catch ex As Exception
            End Try

            Return True
        Catch ex As Exception
            ClassesMisterChefNet.ClasseFuncoesGerais.MontaMsgErro(ex.Message, True)
            ClassesMisterChefNet.ClasseFuncoesGerais.MontaInsertErro(ex.Message)
        Finally
            If Conn IsNot Nothing Then Conn.Close()
        End Try
    End Function
    ''' <summary>
    ''' Linear scan of lstBloqueado by item text; returns False when the list is empty, when nothing
    ''' matches or when an exception occurs.
    ''' </summary>
    Private Function ProcuraListaBloqueado(ByVal Cartao As String) As Boolean
        ProcuraListaBloqueado = False

        Try

            If lstBloqueado.Items.Count > 0 Then
                For ind = 0 To lstBloqueado.Items.Count - 1
                    If lstBloqueado.Items(ind).Text.ToString = Cartao Then
                        ArmazenaTextoBloqueio += Cartao & ", "
                        Return True
                    End If
                Next
            End If

        Catch ex As Exception
            ClassesMisterChefNet.ClasseFuncoesGerais.MontaMsgErro(ex.Message, True)
            ClassesMisterChefNet.ClasseFuncoesGerais.MontaInsertErro(ex.Message)
        End Try
    End Function
    ''' <summary>
    ''' Enter on an empty value box fills in a formatted zero; Handled stays False so the key is not
    ''' consumed here.
    ''' </summary>
    Private Sub txtConsumoHomem_KeyDown(ByVal sender As Object, ByVal e As System.Windows.Forms.KeyEventArgs) Handles txtConsumoHomem.KeyDown
        Try
            If e.KeyCode = Keys.Enter Then
                If txtConsumoHomem.Text = "" Then
                    txtConsumoHomem.Text = FormataPreco(0)
                    e.Handled = False
                    Exit Sub
                End If
            End If
        Catch ex As Exception
        End Try
    End Sub


    Private Sub txtConsumoMulher_KeyDown(ByVal sender As Object, ByVal e As System.Windows.Forms.KeyEventArgs) Handles txtConsumoMulher.KeyDown
        Try
            If e.KeyCode = Keys.Enter Then
                If txtConsumoMulher.Text = "" Then
                    txtConsumoMulher.Text = FormataPreco(0)
                    e.Handled = False
                    Exit Sub
                End If
            End If
        Catch ex As Exception
        End Try
    End Sub
    Private Sub txtLimite_KeyDown(ByVal sender As Object, ByVal e As System.Windows.Forms.KeyEventArgs) Handles txtLimite.KeyDown
        Try
            If e.KeyCode = Keys.Enter Then
                If txtLimite.Text = "" Then
                    txtLimite.Text = FormataPreco(0)
                    e.Handled = False
                    Exit Sub
                End If
            End If
        Catch ex As Exception
        End Try
    End Sub

    ''' <summary>
    ''' Handles both checkboxes, turning Enter into Tab and consuming the Enter itself.
    ''' </summary>
    Private Sub chkHomem_KeyPress(ByVal sender As Object, ByVal e As System.Windows.Forms.KeyPressEventArgs) Handles chkHomem.KeyPress, chkCobrarConsumacao.KeyPress
        Try
            If e.KeyChar = Chr(13) Then
                System.Windows.Forms.SendKeys.Send("{Tab}")
                e.Handled = True
            End If

        Catch ex As Exception
        End Try
    End Sub
    ''' <summary>
    ''' Escape goes through Fim, which does nothing while a generation is showing txtExibe.
    ''' </summary>
    Private Sub FRM_Gerar_Cartoes_KeyDown(ByVal sender As Object, ByVal e As System.Windows.Forms.KeyEventArgs) Handles Me.KeyDown
        Try
            If e.KeyCode = Keys.Escape Then
                Fim()
                e.Handled = False
                Exit Sub
            End If
        Catch ex As Exception
        End Try
    End Sub
    ''' <summary>
    ''' Deletes the sequence on the focused grid row after three gates: a valid selection, the
    ''' password screen and a confirmation; it then refuses if any card in the range still has open
    ''' consumption.
    ''' </summary>
    Private Function LimparIntervalo() As Boolean
        Try
            LimparIntervalo = False

            If SelecionaLinhaGrid() = False Then
                Return False
            End If

            If TelaPassword(False, "LIMPAR INTERVALO DE CARTÕES GERADOS", "Excluir", True) = False Then
                Return False
            End If

            If MontaMsgBox("Deletar o intervalo de cartões de : " & CartaoInicio & " a " & CartaoFim & "?", 4, ClassesMisterChefNet.Configuracoes.Config.paf_nome) = MsgBoxResult.No Then
                Return False
            End If

            ' VERIFICA SE HÁ ALGUM CARTÃO EM ABERTO
            Me.Enabled = False
            ' The count is the number of rows the check returns, with one row per unclosed card;
            ' for example 3 rows show the plural warning and abort.
            Dim QuantidadeCartoesNaoEncerrados As Decimal = ComCLS.RetornaDataSet(ConexaoFuncoesDados, "Exec Gera_Cartoes_Verifica_Consumo " & Formata_Numerico_Dados(CartaoInicio) & "," & Formata_Numerico_Dados(CartaoFim), False, True).Tables(0).Rows.Count
            If QuantidadeCartoesNaoEncerrados > 0 Then
                If QuantidadeCartoesNaoEncerrados = 1 Then
                    MsgBox("Atenção  !!!" & vbCr & QuantidadeCartoesNaoEncerrados & " cartão está em aberto com consumo !", MsgBoxStyle.Information, ClassesMisterChefNet.Configuracoes.Config.paf_nome)
                Else
                    MsgBox("Atenção  !!!" & vbCr & QuantidadeCartoesNaoEncerrados & " cartões estão em aberto com consumo !", MsgBoxStyle.Information, ClassesMisterChefNet.Configuracoes.Config.paf_nome)
                End If
                Me.Enabled = True
                Return False
            End If

            Cursor.Current = Cursors.WaitCursor
            Dim Comando As String
            Comando = "Execute Gera_Gartoes_Limpa_Geral " & Formata_Numerico_Dados(CartaoInicio) & "," & Formata_Numerico_Dados(CartaoFim)
            If ComCLS.DeletaRegistro(ConexaoFuncoesDados, Comando, False) = False Then
                Return False
            End If
            ' Grid reload failure exits with the function's preset False, even though the delete
            ' already succeeded.
            If ModoCarregamentoGrade() = False Then
                Exit Function
            End If
            LimpaeFoco(txtCartaoInicial, False)


            Return True

        Catch ex As Exception
            ClassesMisterChefNet.ClasseFuncoesGerais.MontaMsgErro(ex.Message, True)
            ClassesMisterChefNet.ClasseFuncoesGerais.MontaInsertErro(ex.Message)
        Finally
            Me.Enabled = True
            Cursor.Current = Cursors.Default
        End Try
    End Function
    ''' <summary>
    ''' Resets CartaoInicio/CartaoFim first, so a failed selection never leaves the previous row's
    ''' range behind for LimparIntervalo.
    ''' </summary>
    Private Function SelecionaLinhaGrid() As Boolean
        SelecionaLinhaGrid = False
        Try
            CartaoInicio = ""
            CartaoFim = ""
            Row = GridView2.FocusedRowHandle
            If Row < 0 Then
                Exit Function
            End If
            CartaoInicio = GridView2.GetRowCellDisplayText(Row, "Cartão Início")
            CartaoFim = GridView2.GetRowCellDisplayText(Row, "Cartão Fim")
            If CartaoInicio = "" Or CartaoFim = "" Then
                Exit Function
            End If

            Return True

        Catch ex As Exception
            ClassesMisterChefNet.ClasseFuncoesGerais.MontaMsgErro(ex.Message, True)
            ClassesMisterChefNet.ClasseFuncoesGerais.MontaInsertErro(ex.Message)
        End Try
    End Function
    ''' <summary>
    ''' Clears the whole card movement rather than one range, after a password and two
    ''' confirmations, and only when the open-consumption check finds no rows.
    ''' </summary>
    Private Function LimparConsumo() As Boolean
        Try
            If TelaPassword(False, "LIMPAR CONSUMO", "Excluir", True) = False Then
                Return False
            End If

            If MontaMsgBox("Deseja relamente limpar o movimento?" & vbCr & "(esta rotina limpa todo o movimento de cartões abertos)", 5, ClassesMisterChefNet.Configuracoes.Config.paf_nome) = MsgBoxResult.No Then
                Return False
            End If

            If MontaMsgBox("Tem certeza?", 5, ClassesMisterChefNet.Configuracoes.Config.paf_nome) = MsgBoxResult.No Then
                Return False
            End If

            ' VERIFICA SE HÁ ALGUM CARTÃO EM ABERTO
            Me.Enabled = False
            ' The check uses bounds 0,0 instead of a selected range, and the delete below passes
            ' formatted empty text for both bounds.
            Dim QuantidadeCartoesNaoEncerrados As Decimal = ComCLS.RetornaDataSet(ConexaoFuncoesDados, "Exec Gera_Cartoes_Verifica_Consumo 0,0", False, True).Tables(0).Rows.Count
            If QuantidadeCartoesNaoEncerrados > 0 Then
                If QuantidadeCartoesNaoEncerrados = 1 Then
                    MsgBox("Atenção  !!!" & vbCr & QuantidadeCartoesNaoEncerrados & " cartão está em aberto com consumo !", MsgBoxStyle.Information, ClassesMisterChefNet.Configuracoes.Config.paf_nome)
                Else
                    MsgBox("Atenção  !!!" & vbCr & QuantidadeCartoesNaoEncerrados & " cartões estão em aberto com consumo !", MsgBoxStyle.Information, ClassesMisterChefNet.Configuracoes.Config.paf_nome)
                End If
                Me.Enabled = True
                Return False
            End If

            Cursor.Current = Cursors.WaitCursor
            Dim Comando As String
            Comando = "Execute Gera_Gartoes_Limpa_Geral " & Formata_Numerico_Dados("") & "," & Formata_Numerico_Dados("")
            If ComCLS.DeletaRegistro(ConexaoFuncoesDados, Comando, False) = False Then
                Return False
            End If
            If ModoCarregamentoGrade() = False Then
                Exit Function
            End If
            LimpaTxtTela()
            LimparConsumo = True
            txtCartaoInicial.Focus()

        Catch ex As Exception
            ClassesMisterChefNet.ClasseFuncoesGerais.MontaMsgErro(ex.Message, True)
            ClassesMisterChefNet.ClasseFuncoesGerais.MontaInsertErro(ex.Message)
        Finally
            Me.Enabled = True
            Cursor.Current = Cursors.Default
        End Try
    End Function
    ''' <summary>
    ''' Closing is refused while txtExibe is visible, i.e. from the "Aguarde..." message until the
    ''' Finally of Cartao_Geracao_FRM hides it.
    ''' </summary>
    Private Sub Fim()
        Try
            If txtExibe.Visible = True Then
                Exit Sub
            End If
            Me.Close()
        Catch ex As Exception
        End Try
    End Sub
    ''' <summary>
    ''' Any edit to the code invalidates the looked-up name, so validation fails until Enter runs a
    ''' new lookup.
    ''' </summary>
    Private Sub txtCodigoIngresso_TextChanged(ByVal sender As Object, ByVal e As System.EventArgs) Handles txtCodigoIngresso.TextChanged
        Try
            txtNomeIngresso.Text = ""
        Catch ex As Exception
        End Try
    End Sub
    ''' <summary>
    ''' The lookup result is not checked here; a failed lookup leaves the name empty, and validation
    ''' later asks for the ticket.
    ''' </summary>
    Private Sub txtCodigoIngresso_KeyDown(ByVal sender As Object, ByVal e As System.Windows.Forms.KeyEventArgs) Handles txtCodigoIngresso.KeyDown
        Try
            If e.KeyValue = Keys.Enter Then
                txtCodigoIngresso.Enabled = False
                e.Handled = False
                AnalisaEnterCodigoProduto()
                LimpaeFoco(txtCodigoIngresso, False)
                Exit Sub
            End If
        Catch ex As Exception
        End Try
    End Sub
    ''' <summary>
    ''' Retrieves six product fields by code and store; only Retorno1 (name) and Retorno5 (price)
    ''' are used, and an empty Retorno1 means not found, leaving name and price unchanged.
    ''' </summary>
    Private Function AnalisaEnterCodigoProduto() As Boolean
        AnalisaEnterCodigoProduto = False

        Try
            If txtCodigoIngresso.Text = "" Then
                Exit Function
            End If

            Try
                ComCLS.ProcuraCampos("Nome Produto", "Pesável", "Quantidade Venda", "Créditos", "Preço Venda", "Permitir Venda Fracionada", "", "", "", "", ConexaoFuncoesDados, "Execute Produto_Seleciona_Dados_Venda " & Formata_Texto_Dados(txtCodigoIngresso.Text) & "," & Formata_Numerico_Dados(ClassesMisterChefNet.ClasseFuncoesGerais.ConfigLoja), False)
            Catch ex As Exception
                ClassesMisterChefNet.ClasseFuncoesGerais.MontaMsgErro(ex.Message, True)
                ClassesMisterChefNet.ClasseFuncoesGerais.MontaInsertErro(ex.Message)
                Exit Function
            End Try

            If ComCLS.Retorno1 = "" Then
                MontaMsgBox("Produto não encontrado!", 2, ClassesMisterChefNet.Configuracoes.Config.paf_nome)
                Exit Function
            End If

            txtNomeIngresso.Text = ComCLS.Retorno1
            ArmazenaPreco = ComCLS.Retorno5

            Return True
        Catch ex As Exception
            ClassesMisterChefNet.ClasseFuncoesGerais.MontaMsgErro(ex.Message, True)
            ClassesMisterChefNet.ClasseFuncoesGerais.MontaInsertErro(ex.Message)
        End Try
    End Function
    ''' <summary>
    ''' Forces the window maximized on every repaint, so the user cannot keep it restored or
    ''' resized.
    ''' </summary>
    Private Sub FRM_Gerar_Cartoes_Paint(ByVal sender As Object, ByVal e As System.Windows.Forms.PaintEventArgs) Handles Me.Paint
        Try
            WindowState = FormWindowState.Maximized
        Catch ex As Exception
        End Try
    End Sub
    ''' <summary>
    ''' Delete on the grid runs the same range deletion as the menu item, for the focused row.
    ''' </summary>
    Private Sub GridView2_KeyDown(ByVal sender As System.Object, ByVal e As System.Windows.Forms.KeyEventArgs) Handles GridView2.KeyDown
        Try
            If e.KeyCode = Keys.Delete Then
                LimparIntervalo()
                e.Handled = False
                Exit Sub
            End If
        Catch ex As Exception
        End Try
    End Sub

    Private Sub chkCobrarConsumacao_CheckedChanged(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles chkCobrarConsumacao.CheckedChanged
        Try
            TiraConsumacao()
        Catch ex As Exception
        End Try
    End Sub
    Private Sub chkCobrarConsumacao_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles chkCobrarConsumacao.Click
    End Sub
    ''' <summary>
    ''' Unchecked disables both value boxes and zeroes them; checked re-enables them and reloads the
    ''' configured defaults, overwriting anything typed.
    ''' </summary>
    Private Sub TiraConsumacao()
        Try
            If chkCobrarConsumacao.Checked = False Then
                txtConsumoHomem.Enabled = False
                txtConsumoMulher.Enabled = False
                txtConsumoHomem.Text = FormatNumber(0, 2)
                txtConsumoMulher.Text = FormatNumber(0, 2)
            Else
                txtConsumoHomem.Enabled = True
                txtConsumoMulher.Enabled = True
                txtConsumoHomem.Text = FormatNumber(CDbl2(ClassesMisterChefNet.Configuracoes.Config.Config_ConsumacaoHomem), 2)
                txtConsumoMulher.Text = FormatNumber(CDbl2(ClassesMisterChefNet.Configuracoes.Config.Config_ConsumacaoMulher), 2)
            End If
        Catch ex As Exception
        End Try
    End Sub

    Private Sub PbMenuOperacoes_Click(ByVal sender As System.Object, ByVal e As System.EventArgs)

    End Sub

    ''' <summary>
    ''' Looks up the promoter when Enter is released, so the whole code is typed before the query.
    ''' </summary>
    Private Sub txtPromoterCodigo_KeyUp(ByVal sender As Object, ByVal e As System.Windows.Forms.KeyEventArgs) Handles txtPromoterCodigo.KeyUp
        Try
            If e.KeyCode <> Keys.Enter Then
                Exit Sub
            End If
            ' The lookup result is discarded; SelecionaPromoterDigitado already updates the name
            ' box and warns on failure.
            Dim X As Boolean = SelecionaPromoterDigitado()
        Catch ex As Exception
        End Try
    End Sub

    ''' <summary>
    ''' Returns True only when a non-blank name comes back; a lookup exception silently clears the
    ''' name, while a blank result warns and clears the code too.
    ''' </summary>
    Private Function SelecionaPromoterDigitado() As Boolean
        Try
            SelecionaPromoterDigitado = False
            If txtPromoterCodigo.Text = "" Then
                Exit Function
            End If

            Dim Retorno1 As String
            Try
                ComCLS.ProcuraCampos1("Nome Funcionário", ConexaoFuncoesDados, "Execute Funcionario_Seleciona_Nome " & Formata_Numerico_Dados(txtPromoterCodigo.Text) & "," & Formata_Numerico_Dados(ClassesMisterChefNet.ClasseFuncoesGerais.ConfigLoja), False)

            Catch ex As Exception
                txtPromoterNome.Text = ""
                Exit Function
            End Try
            Retorno1 = ComCLS.Retorno1
            txtPromoterNome.Text = Trim(Retorno1)
            If txtPromoterNome.Text = "" Then
                MsgBox("Promoter não encontrado (" & txtPromoterCodigo.Text & ") !", MsgBoxStyle.Exclamation, ClassesMisterChefNet.Configuracoes.Config.paf_nome)
                txtPromoterCodigo.Text = ""
            End If
            Return Not (txtPromoterNome.Text = "")

        Catch ex As Exception
            ClassesMisterChefNet.ClasseFuncoesGerais.MontaMsgErro(ex.Message, True)
            ClassesMisterChefNet.ClasseFuncoesGerais.MontaInsertErro(ex.Message)
        End Try
    End Function

    ''' <summary>
    ''' KeyDown fires before the key changes the text, so this tests the text as it was; Backspace
    ''' or non-numeric text clears the name so that a stale promoter is not shown.
    ''' </summary>
    Private Sub txtPromoterCodigo_KeyDown(ByVal sender As System.Object, ByVal e As System.Windows.Forms.KeyEventArgs) Handles txtPromoterCodigo.KeyDown
        If (e.KeyCode = Keys.Back) Or Not IsNumeric(txtPromoterCodigo.Text) Then
            txtPromoterNome.Text = ""
        End If
    End Sub
    Private Sub btnFim_ItemClick(ByVal sender As System.Object, ByVal e As DevExpress.XtraBars.ItemClickEventArgs) Handles btnFim.ItemClick
        Fim()
    End Sub
    ''' <summary>
    ''' Focus returns to the first card box in every case, whether generation succeeded or failed.
    ''' </summary>
    Private Sub btnMenuCriarCartoes_ItemClick(ByVal sender As System.Object, ByVal e As DevExpress.XtraBars.ItemClickEventArgs) Handles btnMenuCriarCartoes.ItemClick
        Try
            Cartao_Geracao_FRM()
        Catch ex As Exception
            Exit Sub
        Finally
            LimpaeFoco(txtCartaoInicial, False)
        End Try
    End Sub
    Private Sub btnMenuLimpaCampos_ItemClick(ByVal sender As System.Object, ByVal e As DevExpress.XtraBars.ItemClickEventArgs) Handles btnMenuLimpaCampos.ItemClick
        Try
            If MontaMsgBox("Limpar campos da tela ?", 4, ClassesMisterChefNet.Configuracoes.Config.paf_nome) = MsgBoxResult.Yes Then
                LimpaTxtTela()
            End If

        Catch ex As Exception
        End Try
    End Sub
    ''' <summary>
    ''' Focus moves to the first card box whatever LimparConsumo returns.
    ''' </summary>
    Private Sub btnMenuLimparConsumo_ItemClick(ByVal sender As System.Object, ByVal e As DevExpress.XtraBars.ItemClickEventArgs) Handles btnMenuLimparConsumo.ItemClick
        LimparConsumo()
        txtCartaoInicial.Focus()
    End Sub
    ''' <summary>
    ''' Runs the same range deletion as the Delete key on the grid, then refocuses the first card
    ''' box.
    ''' </summary>
    Private Sub btnMenuDeletarIntervalo_ItemClick(ByVal sender As System.Object, ByVal e As DevExpress.XtraBars.ItemClickEventArgs) Handles btnMenuDeletarIntervalo.ItemClick
        Try
            LimparIntervalo()
            LimpaeFoco(txtCartaoInicial, False)
        Catch ex As Exception
        End Try
    End Sub


End Class
