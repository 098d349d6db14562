' Generates a numbered range of consumption cards and manages the ranges already generated. A run
' starts in Cartao_Geracao_FRM and goes through five steps in order: form validation, a per-number
' check for cards already generated, a range query that fills lstBloqueado with blocked numbers,
' per-card creation with a ticket sale in GeraLocalFRM, and the sequence insert. Several fields
' carry state between these steps. ArmazenaPreco comes from the product lookup,
' ArmazenaTextoBloqueio collects the blocked numbers that were skipped, and CartaoInicio/CartaoFim
' come from the focused grid row and are used by range deletion. Deletion of one range or of the
' whole movement is refused while any card in scope still has open consumption.
Option Strict Off
Option Explicit On
Imports DevExpress.Utils
Imports DevExpress.XtraEditors.CheckEdit
Imports System.ComponentModel
Imports System.Data.SqlClient
Imports Pelvatra.PowerTouch.PowerButtonEnum
Imports FuncoesDados

Public Class FRM_Gerar_Cartoes

    ''' <summary>
    ''' Range bounds read from the focused grid row by SelecionaLinhaGrid, which empties them first.
    ''' LimparIntervalo uses them in its confirmation text, its consumption check and its delete
    ''' command.
    ''' </summary>
    Public CartaoInicio As String
    Public CartaoFim As String
    ''' <summary>
    ''' Sale price of the ticket product, taken from the fifth lookup return in
    ''' AnalisaEnterCodigoProduto. It is passed to VendeProdutoMovimento for every generated card.
    ''' LimpaTxtTela does not reset it, so it keeps the last successful lookup.
    ''' </summary>
    Public ArmazenaPreco As String
    ''' <summary>
    ''' Blocked numbers skipped during generation, each followed by ", ". VerificaCartaoBloqueado
    ''' resets it, ProcuraListaBloqueado appends to it, and Cartao_Geracao_FRM trims it and shows
    ''' it.
    ''' </summary>
    Public ArmazenaTextoBloqueio As String
    ''' <summary>
    ''' Focused row handle of GridView2. A negative value means no data row is focused.
    ''' </summary>
    Dim Row As Double

    Public Sub New()
        MyBase.New()

        'Chamada exigida pelo Windows Form Designer.
        InitializeComponent()

    End Sub

    ''' <summary>
    ''' Closes the form when PageLoadFRM returns False, for example when the grid of generated
    ''' sequences cannot be loaded.
    ''' </summary>
    Private Sub FRM_Gerar_Cartoes_Load(ByVal sender As Object, ByVal e As System.EventArgs) Handles MyBase.Load
        Try
            If Not (PageLoadFRM()) Then
                Me.Close()
                Exit Sub
            End If
        Catch exc As Exception
        End Try
    End Sub

    ''' <summary>
    ''' RotinaErro, FormularioProgramaErro and ExeProgramaErro are set before the work so that
    ''' MontaMsgErro/MontaInsertErro report where a failure happened. The result starts as False, so
    ''' an exception also makes the form close. The operator name goes into the bar and the operator
    ''' code into its Tag.
    ''' </summary>
    Private Function PageLoadFRM() As Boolean
        PageLoadFRM = False
        UsarCLS.RotinaErro = "PageLoadFRM"
        Try
            UsarCLS.FormularioProgramaErro = "Vendas Geracao de Cartoes"
            UsarCLS.ExeProgramaErro = "TalraRel"
            PbarraOperador.Text = UsarCLS.ConfigUsuarioNomeProvisorio
            PbarraOperador.Tag = UsarCLS.ConfigUsuarioCodigoProvisorio

            LimpaTxtTela()
            If Not (ModoCarregamentoGrade()) Then
                Return False
            End If
            PageLoadFRM = True
        Catch ex As Exception
            Call UsarCLS.MontaMsgErro(ex.Message, True)
            Call UsarCLS.MontaInsertErro(ex.Message)
        End Try
    End Function
    Private Sub PbMenuLimpaCampos_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles PbMenuLimpaCampos.Click
        Try
            ' Fields are reset only after a Yes answer, because the reset also restores configured
            ' consumption and limit values.
            If MontaMsgBox("Limpar campos da tela ?", MsgBoxStyle.YesNo, UsarCLS.paf_nome) = vbYes Then
                LimpaTxtTela()
            End If
        Catch ex As Exception

        End Try
    End Sub
    ''' <summary>
    ''' Restores the configured defaults rather than blanking everything. Setting
    ''' chkCobrarConsumacao can raise CheckedChanged and run TiraConsumacao when the value actually
    ''' changes.
    ''' </summary>
    Private Sub LimpaTxtTela()
        Try
            txtCartaoInicial.Text = ""
            txtCartaoFinal.Text = ""
            txtExibe.Text = ""
            chkHomem.Checked = False
            ' The flag is set before the two values below, so the configured consumption values
            ' end up in the boxes whatever TiraConsumacao wrote. When the flag is off,
            ' VerificaTxtObrigatorio zeroes them again at generation time.
            chkCobrarConsumacao.Checked = UsarCLS.Config_Cartao_Cobrar_Consumacao
            txtConsumoHomem.Text = FormataPreco(UsarCLS.Config_ConsumacaoHomem)
            txtConsumoMulher.Text = FormataPreco(UsarCLS.Config_ConsumacaoMulher)
            ' The limit starts from the male configuration value regardless of the gender
            ' checkbox.
            txtLimite.Text = FormataPreco(UsarCLS.Config_Limite_Homem)
            txtEvento.Text = ""
            txtCodigoIngresso.Text = ""
            txtNomeIngresso.Text = ""
            LimpaeFoco(txtCartaoInicial, False)
        Catch ex As Exception
        End Try
    End Sub
    ''' <summary>
    ''' Fills GridControl2 with the generated sequences. It runs at load, after a generation and
    ''' after each deletion. The grid's "Cartão Início" and "Cartão Fim" columns feed
    ''' SelecionaLinhaGrid.
    ''' </summary>
    Private Function ModoCarregamentoGrade() As Boolean
        ModoCarregamentoGrade = False
        UsarCLS.RotinaErro = "ModoCarregamentoGrade"
        Try
            If Not (CarregaGridTotalLocal(UsarCLS.ConexaoDados, GridControl2, "Execute Gera_Cartoes_Seleciona_Sequencias_Geradas", False)) Then
                Return False
            End If
            ModoCarregamentoGrade = True
        Catch ex As Exception
            Call UsarCLS.MontaMsgErro(ex.Message, True)
            Call UsarCLS.MontaInsertErro(ex.Message)
        End Try
    End Function


    Private Sub PbMenuCriarCartoes_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles PbMenuCriarCartoes.Click
        Try
            Call Cartao_Geracao_FRM()
        Catch exc As Exception
        Finally
            ' Runs whatever the outcome, so focus returns to the initial card box after success,
            ' validation failure or error.
            LimpaeFoco(txtCartaoInicial, False)
        End Try
    End Sub
    ''' <summary>
    ''' The form stays disabled for the whole run. The Finally block re-enables it, hides the
    ''' progress box and resets the cursor, so every early Return False leaves the screen usable.
    ''' Each step returns False and stops the chain, so nothing after a failed step runs.
    ''' </summary>
    Private Function Cartao_Geracao_FRM() As Boolean
        Cartao_Geracao_FRM = False
        UsarCLS.RotinaErro = "Cartao_Geracao_FRM"
        Try
            Me.Enabled = False
            Cursor.Current = Cursors.WaitCursor
            If Not (VerificaTxtObrigatorio()) Then
                Return False
            End If
            ' The progress box shows text and DoEvents repaints before the slow database checks.
            ' While it is visible, Fim refuses to close the form.
            txtExibe.Text = "Aguarde..."
            txtExibe.Visible = True
            System.Windows.Forms.Application.DoEvents()

            ' Already generated numbers abort the whole run. Blocked numbers found next do not;
            ' they are only skipped later in GeraLocalFRM.
            If Not (VerificaCartaoJaCadastrado()) Then
                Return False
            End If
            If Not (VerificaCartaoBloqueado()) Then
                Return False
            End If
            txtExibe.Visible = True
            System.Windows.Forms.Application.DoEvents()
            If Not (GeraLocalFRM()) Then
                Return False
            End If
            ' After the per-card records exist, the whole range is stored as one sequence using
            ' the raw box texts. This is what ModoCarregamentoGrade lists afterwards.
            If Not UsarCLS.CartaoSequenciaInsert(UsarCLS.ConexaoDados, txtCartaoInicial.Text, txtCartaoFinal.Text, PbarraOperador.Text, chkHomem.Checked, txtLimite.Text, chkCobrarConsumacao.Checked, False, txtConsumoHomem.Text, txtConsumoMulher.Text, txtEvento.Text, txtCodigoIngresso.Text, txtNomeIngresso.Text) Then : Return False : End If
            ' The text is non-empty only when ProcuraListaBloqueado matched during generation. For
            ' example, blocked cards 5 and 7 in 1..10 give "5, 7, ", which is trimmed to "5, 7".
            ' The singular or plural wording follows the count of lstBloqueado, which holds every
            ' blocked number returned for the range.
            If ArmazenaTextoBloqueio <> Nothing Then
                ArmazenaTextoBloqueio = Mid(ArmazenaTextoBloqueio, 1, ArmazenaTextoBloqueio.Length - 2) 'tira a ultima virgula e o espaco
                If lstBloqueado.Items.Count() = 1 Then
                    MontaMsgBox("O cartão " & ArmazenaTextoBloqueio & " não foi gerado porque está bloqueado !", 2, UsarCLS.paf_nome)
                Else
                    MontaMsgBox("Os cartões " & ArmazenaTextoBloqueio & " não foram gerados porque estão bloqueados !", 2, UsarCLS.paf_nome)
                End If
            End If
            ' The screen is reset and the grid reloaded so the new sequence appears. The grid
            ' result is not checked here.
            LimpaTxtTela()
            ModoCarregamentoGrade()
            Return True
        Catch exc As Exception
            Call UsarCLS.MontaMsgErro(exc.Message, True)
            Call UsarCLS.MontaInsertErro(exc.Message)
        Finally
            Me.Enabled = True
            txtExibe.Visible = False
            Cursor.Current = Cursors.Default
        End Try
    End Function
    ''' <summary>
    ''' Checks run in a fixed order and the first failure wins. Each failure shows a message,
    ''' re-enables the form, focuses the offending box and returns False.
    ''' </summary>
    Private Function VerificaTxtObrigatorio() As Boolean
        VerificaTxtObrigatorio = False
        UsarCLS.RotinaErro = "VerificaTxtObrigatorio"
        Try
            If txtCartaoInicial.Text = "" Then
                MontaMsgBox("Cartão inicial em branco !", 2, UsarCLS.paf_nome)
                Me.Enabled = True
                LimpaeFoco(txtCartaoInicial, False)
                Exit Function
            End If
            If txtCartaoFinal.Text = "" Then
                MontaMsgBox("Cartão final em branco !", 2, UsarCLS.paf_nome)
                Me.Enabled = True
                LimpaeFoco(txtCartaoFinal, False)
                Exit Function
            End If
            ' CDbl2 compares the values as numbers, so "9" to "10" passes the order check.
            ' Compared as strings, "9" would sort after "10".
            If CDbl2(txtCartaoInicial.Text) = 0 Then
                MontaMsgBox("Cartão inicial igual a zero !", 2, UsarCLS.paf_nome)
                Me.Enabled = True
                LimpaeFoco(txtCartaoInicial, False)
                Exit Function
            End If
            If CDbl2(txtCartaoInicial.Text) > CDbl2(txtCartaoFinal.Text) Then
                MontaMsgBox("Cartão inicial maior que cartão final !", 2, UsarCLS.paf_nome)
                Me.Enabled = True
                LimpaeFoco(txtCartaoInicial, False)
                Exit Function
            End If
            ' With consumption off, both values are forced to zero so zero reaches the stored
            ' procedure. With it on, only the gender being generated is checked: the male value
            ' when chkHomem is ticked, otherwise the female value. A zero value needs
            ' confirmation.
            If chkCobrarConsumacao.Checked = False Then
                txtConsumoHomem.Text = FormataPreco(0)
                txtConsumoMulher.Text = FormataPreco(0)
            Else
                If chkHomem.Checked = True Then
                    If CDbl2(txtConsumoHomem.Text) = 0 Then
                        If MontaMsgBox("Confirma valor de consumação homem igual a zero ?", 5, UsarCLS.paf_nome) = vbNo Then
                            Me.Enabled = True
                            LimpaeFoco(txtConsumoHomem, False)
                            Exit Function
                        End If
                    End If
                Else
                    If CDbl2(txtConsumoMulher.Text) = 0 Then
                        If MontaMsgBox("Confirma valor de consumação mulher igual a zero ?", 5, UsarCLS.paf_nome) = vbNo Then
                            Me.Enabled = True
                            LimpaeFoco(txtConsumoMulher, False)
                            Exit Function
                        End If
                    End If
                End If
            End If
            ' Both fields are required. The name is filled only by a successful lookup with Enter
            ' and is cleared whenever the code changes, so a typed but unconfirmed code stops
            ' here.
            If txtCodigoIngresso.Text = "" Or txtNomeIngresso.Text = "" Then
                MontaMsgBox("Escolha o ingresso !", 2, UsarCLS.paf_nome)
                Me.Enabled = True
                LimpaeFoco(txtCodigoIngresso, False)
                Exit Function
            End If
            VerificaTxtObrigatorio = True
        Catch ex As Exception
            Call UsarCLS.MontaMsgErro(ex.Message, True)
            Call UsarCLS.MontaInsertErro(ex.Message)
        End Try
    End Function   'Ele verifica se todos os TXTS obrigatórios foram preenchidos.
    ''' <summary>
    ''' Opens one connection and runs one query per number in the range. Each non-null "Cartão"
    ''' returned is appended with ", ". For example, range 1..3 with card 2 already generated gives
    ''' "2", which triggers the singular message and a False result.
    ''' </summary>
    Private Function VerificaCartaoJaCadastrado() As Boolean
        Dim CartaoJaCadastrado As String
        VerificaCartaoJaCadastrado = False
        UsarCLS.RotinaErro = "VerificaCartaoJaCadastrado"
        Dim ConexaoFuncoesDados2 As SqlClient.SqlConnection = Nothing
        Try
            ConexaoFuncoesDados2 = New SqlClient.SqlConnection(UsarCLS.ConexaoDados)
            ConexaoFuncoesDados2.Open()
            ' With Option Strict Off, the box texts convert to Long implicitly. Text that cannot
            ' convert throws, lands in the Catch and gives False.
            For count As Long = txtCartaoInicial.Text To txtCartaoFinal.Text
                Dim comandoFuncoesDados2 As New SqlClient.SqlCommand("Execute Gera_Cartoes_Verifica_Cadastrado " & Formata_Numerico_Dados(count), ConexaoFuncoesDados2)
                Dim LeitorFuncoesDados2 As SqlDataReader = comandoFuncoesDados2.ExecuteReader
                If LeitorFuncoesDados2.Read Then
                    If Not (IsDBNull(LeitorFuncoesDados2("Cartão"))) Then
                        CartaoJaCadastrado = CartaoJaCadastrado + (LeitorFuncoesDados2("Cartão") & ", ")
                    End If
                End If
                ' Each reader is closed before the next command. Without multiple active result
                ' sets, a SqlConnection allows only one open reader at a time.
                Try
                    LeitorFuncoesDados2.Close()
                Catch ex As Exception
                End Try
            Next count
            Try
                ConexaoFuncoesDados2.Close()
            Catch ex As Exception
            End Try
            ' Trims the trailing ", ". The presence of a comma afterwards decides between one card
            ' and several in the message, and either way the function ends with False.
            If CartaoJaCadastrado <> Nothing Then
                CartaoJaCadastrado = Mid(CartaoJaCadastrado, 1, CartaoJaCadastrado.Length - 2) 'tira a ultima virgula e o espaco
                If InStr(CartaoJaCadastrado, ",", CompareMethod.Binary) = 0 Then
                    MontaMsgBox("Sequência inválida, o cartão " & CartaoJaCadastrado & " já foi gerado !", 2, UsarCLS.paf_nome)
                Else
                    MontaMsgBox("Sequência inválida, os cartões " & CartaoJaCadastrado & " já foram gerados !", 2, UsarCLS.paf_nome)
                    Exit Function
                End If
                Exit Function
            End If
            VerificaCartaoJaCadastrado = True
        Catch exc As Exception
            Call UsarCLS.MontaMsgErro(exc.Message, True)
            Call UsarCLS.MontaInsertErro(exc.Message)
        Finally
            ' Covers the exception path as well; closing an already closed SqlConnection is
            ' harmless.
            If ConexaoFuncoesDados2 IsNot Nothing Then ConexaoFuncoesDados2.Close()
        End Try
    End Function 'Ele verifica se os cartões já foram cadastrados.
    ''' <summary>
    ''' Runs one query for the whole range and loads each blocked number into lstBloqueado. The list
    ''' and the skipped text are reset first so a previous run cannot leak into this one. It returns
    ''' True even when blocked numbers exist, because blocking only skips cards and does not stop
    ''' generation.
    ''' </summary>
    Private Function VerificaCartaoBloqueado() As Boolean
        VerificaCartaoBloqueado = False
        UsarCLS.RotinaErro = "VerificaCartaoBloqueado"
        Dim ConexaoFuncoesDados2 As SqlClient.SqlConnection = Nothing
        Try
            ArmazenaTextoBloqueio = Nothing
            lstBloqueado.Items.Clear()
            ConexaoFuncoesDados2 = New SqlClient.SqlConnection(UsarCLS.ConexaoDados)
            ConexaoFuncoesDados2.Open()

            Dim comandoFuncoesDados2 As New SqlClient.SqlCommand("Execute Gera_Cartoes_Verifica_Bloqueados " & Formata_Numerico_Dados(txtCartaoInicial.Text) & "," & Formata_Numerico_Dados(txtCartaoFinal.Text), ConexaoFuncoesDados2)
            Dim LeitorFuncoesDados2 As SqlDataReader = comandoFuncoesDados2.ExecuteReader
            Do While LeitorFuncoesDados2.Read
                AdicionaListaBloqueado(lstBloqueado, LeitorFuncoesDados2("Cartão"))
            Loop
            Try
                ConexaoFuncoesDados2.Close()
            Catch ex As Exception
            End Try
            VerificaCartaoBloqueado = True
        Catch exc As Exception
            Call UsarCLS.MontaMsgErro(exc.Message, True)
            Call UsarCLS.MontaInsertErro(exc.Message)
        Finally
            If ConexaoFuncoesDados2 IsNot Nothing Then ConexaoFuncoesDados2.Close()
        End Try
    End Function

    ''' <summary>
    ''' Walks the range on one connection. For each number not in lstBloqueado it shows progress,
    ''' builds a positional Gera_Cartoes_Consumo_Nova call, executes it and sells the ticket product
    ''' to that card. The argument order in the built command must match the procedure's parameter
    ''' order.
    ''' </summary>
    Private Function GeraLocalFRM() As Boolean
        GeraLocalFRM = False
        UsarCLS.RotinaErro = "GeraLocalFRM1"
        Dim ConexaoFuncoesDados As SqlClient.SqlConnection = Nothing
        Try
            ConexaoFuncoesDados = New SqlClient.SqlConnection(UsarCLS.ConexaoDados)
            ConexaoFuncoesDados.Open()
            For count As Long = txtCartaoInicial.Text To txtCartaoFinal.Text
                If ProcuraListaBloqueado(count) = False Then
                    txtExibe.Text = count
                    System.Windows.Forms.Application.DoEvents()
                    Dim comandoGeraConsumo As String = "Execute Gera_Cartoes_Consumo_Nova "
                    comandoGeraConsumo = comandoGeraConsumo & "" & Formata_Texto_Dados(count)
                    ' Default card name is "Nome" followed by the number, so card 15 becomes
                    ' "Nome15".
                    comandoGeraConsumo = comandoGeraConsumo & "," & Formata_Texto_Dados("Nome" & count)
                    comandoGeraConsumo = comandoGeraConsumo & "," & Formata_Booelano_Dados(chkHomem.Checked) 'checkhomem
                    comandoGeraConsumo = comandoGeraConsumo & "," & Formata_Numerico_Dados(txtLimite.Text) 'limite
                    comandoGeraConsumo = comandoGeraConsumo & "," & Formata_Booelano_Dados(False) 'desabilitado
                    comandoGeraConsumo = comandoGeraConsumo & "," & Formata_Booelano_Dados(chkCobrarConsumacao.Checked) 'checkconsumacao
                    comandoGeraConsumo = comandoGeraConsumo & "," & Formata_Texto_Dados(txtEvento.Text) 'evento
                    comandoGeraConsumo = comandoGeraConsumo & "," & Formata_Numerico_Dados(txtConsumoHomem.Text) 'consumohomem
                    comandoGeraConsumo = comandoGeraConsumo & "," & Formata_Numerico_Dados(txtConsumoMulher.Text) 'consumomulher
                    Dim VaiSerUsado As Boolean
                    ' The card stays unused when either portaria registration or micro terminal
                    ' validation is configured. Otherwise it is created already marked as used.
                    If UsarCLS.Config_Cartao_Cadastro_Portaria = True Or UsarCLS.Config_Cartao_Validar_Cartao_Micro_Terminal = True Then
                        VaiSerUsado = False
                    Else
                        VaiSerUsado = True
                    End If
                    comandoGeraConsumo = comandoGeraConsumo & "," & Formata_Booelano_Dados(VaiSerUsado) 'se for controle de acesso fica com cinza senao fica automaticamente usado
                    comandoGeraConsumo = comandoGeraConsumo & "," & Formata_Texto_Dados(PbarraOperador.Text) 'operador
                    comandoGeraConsumo = comandoGeraConsumo & "," & Formata_Texto_Dados(UsarCLS.TerminalNumero) 'terminal
                    ' The consumption value matching the selected gender is sent again as its own
                    ' argument.
                    If chkHomem.Checked = True Then
                        comandoGeraConsumo = comandoGeraConsumo & "," & Formata_Numerico_Dados(txtConsumoHomem.Text) 'se for homem manda o valor da consumacao homem
                    Else
                        comandoGeraConsumo = comandoGeraConsumo & "," & Formata_Numerico_Dados(txtConsumoMulher.Text) 'se for mulher manda o valor da consumacao mulher
                    End If
                    comandoGeraConsumo = comandoGeraConsumo & "," & Formata_Booelano_Dados(UsarCLS.Config_Cartao_Pre_Pago) 'cartao pre-pago
                    Dim comandoFuncoesDados As New SqlClient.SqlCommand(comandoGeraConsumo, ConexaoFuncoesDados)
                    comandoFuncoesDados.ExecuteNonQuery()
                    If txtCodigoIngresso.Text <> "" And txtNomeIngresso.Text <> "" Then
                        ' Sells quantity "1" of the ticket at ArmazenaPreco to this card. On
                        ' failure the loop stops with False, and the caller then skips the
                        ' sequence insert. Cards created earlier in the loop are not undone here.
                        If UsarCLS.VendeProdutoMovimento(UsarCLS.ConexaoDados, False, count, UsarCLS.ConfigUsuarioCodigo, txtCodigoIngresso.Text, "1", ArmazenaPreco, "", "MESA ABERTA", "", UsarCLS.ConfigPeriodo, "", "", "", "", UsarCLS.ConfigUsuarioNome, UsarCLS.TerminalNumero, False, 1, "", "", "", False, "", "", "", "", "", False, "", False, "", UsarCLS.ConfigLoja, True, "", UsarCLS.UsandoECF, False, UsarCLS.Config_Data_Movimento_ECF, True, UsarCLS.Config_Cartao_Happy_Hour, UsarCLS.Config_Vendas_Cobrar_Servico, False, 0) = False Then : ConexaoFuncoesDados.Close() : Return False : End If
                    Else
                        ' Without a ticket, the card is only created and the loop moves on without
                        ' reaching the closing step below.
                        Continue For
                    End If
                End If
                ' The closing call runs when the loop reaches the final number, even if that
                ' number was blocked, because blocked numbers fall through to this check. For
                ' example, in 1..10 with card 10 blocked, card 10 is skipped but the order is
                ' still closed.
                If CDbl2(count) = CDbl2(txtCartaoFinal.Text) Then
                    If Not (UsarCLS.InserirAtualizaRegistro(UsarCLS.ConexaoDados, "Execute Gera_Cartoes_Encerra_Pedido " & UsarCLS.TerminalNumero, False)) Then : ConexaoFuncoesDados.Close() : Return False : End If
                End If
            Next count
            Try
                ConexaoFuncoesDados.Close()
            Catch ex As Exception
            End Try

            GeraLocalFRM = True
        Catch exc As Exception
            Call UsarCLS.MontaMsgErro(exc.Message, True)
            Call UsarCLS.MontaInsertErro(exc.Message)
        Finally
            If ConexaoFuncoesDados IsNot Nothing Then ConexaoFuncoesDados.Close()
        End Try
    End Function
    ''' <summary>
    ''' Scans lstBloqueado linearly, comparing each item's text with the number converted to string;
    ''' the text must match exactly. On a match it appends the number to ArmazenaTextoBloqueio and
    ''' returns True. GeraLocalFRM calls it once per number, so each blocked card is listed once.
    ''' </summary>
    Private Function ProcuraListaBloqueado(ByVal Cartao As String) As Boolean
        ProcuraListaBloqueado = False
        Dim contabloq As Integer
        UsarCLS.RotinaErro = "LocalizaItemLista_Bloqueados1"
        Try
            If lstBloqueado.Items.Count() > 0 Then
                For contabloq = 0 To lstBloqueado.Items.Count() - 1
                    If lstBloqueado.Items.Item(contabloq).Text.ToString = Cartao Then
                        ArmazenaTextoBloqueio = ArmazenaTextoBloqueio & Cartao & ", "
                        Return True
                    End If
                Next contabloq
            End If
        Catch exc As Exception
            Call UsarCLS.MontaMsgErro(exc.Message, True)
            Call UsarCLS.MontaInsertErro(exc.Message)
        End Try
    End Function
    ''' <summary>
    ''' Enter on an empty box fills in a formatted zero so the numeric conversions later never see
    ''' empty text.
    ''' </summary>
    Private Sub txtConsumoHomem_KeyDown(ByVal sender As Object, ByVal e As System.Windows.Forms.KeyEventArgs) Handles txtConsumoHomem.KeyDown
        Try
            If e.KeyCode = 13 Then
                If txtConsumoHomem.Text = "" Then
                    txtConsumoHomem.Text = FormataPreco(0)
                    e.Handled = False
                    Exit Sub
                End If
            End If
        Catch ex As Exception

        End Try
    End Sub
    ''' <summary>
    ''' Same empty-to-zero rule for the female consumption value.
    ''' </summary>
    Private Sub txtConsumoMulher_KeyDown(ByVal sender As Object, ByVal e As System.Windows.Forms.KeyEventArgs) Handles txtConsumoMulher.KeyDown
        Try
            If e.KeyCode = 13 Then
                If txtConsumoMulher.Text = "" Then
                    txtConsumoMulher.Text = FormataPreco(0)
                    e.Handled = False
                    Exit Sub
                End If
            End If
        Catch ex As Exception

        End Try
    End Sub

    ''' <summary>
    ''' Same empty-to-zero rule for the limit.
    ''' </summary>
    Private Sub txtLimite_KeyDown(ByVal sender As Object, ByVal e As System.Windows.Forms.KeyEventArgs) Handles txtLimite.KeyDown
        Try
            If e.KeyCode = 13 Then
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
    ''' Shared by both checkboxes: Enter moves focus to the next control as Tab would, and Handled
    ''' stops the Enter character itself.
    ''' </summary>
    Private Sub chkHomem_KeyPress(ByVal sender As Object, ByVal e As System.Windows.Forms.KeyPressEventArgs) Handles chkHomem.KeyPress, chkCobrarConsumacao.KeyPress
        Try
            If e.KeyChar = ChrW(Keys.Enter) Then
                SendKeys.Send("{Tab}")
                e.Handled = True
            End If
        Catch ex As Exception

        End Try
    End Sub
    ''' <summary>
    ''' Range deletion carries its own row, password and confirmation gates; focus returns to the
    ''' initial card box afterwards.
    ''' </summary>
    Private Sub PbMenuDeletarIntervalo_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles PbMenuDeletarIntervalo.Click
        Try
            LimparIntervalo()
            LimpaeFoco(txtCartaoInicial, False)
        Catch ex As Exception

        End Try
    End Sub
    ''' <summary>
    ''' Escape goes through Fim, which does not close the form while a generation run is showing
    ''' progress.
    ''' </summary>
    Private Sub FRM_Gerar_Cartoes_KeyDown(ByVal sender As Object, ByVal e As System.Windows.Forms.KeyEventArgs) Handles MyBase.KeyDown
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
    ''' Deletion passes four gates in order: a focused grid row, the password screen, a
    ''' confirmation, and a check that no card in the range has open consumption. Only then does
    ''' Gera_Gartoes_Limpa_Geral run with the range, followed by a grid reload. The Finally block
    ''' re-enables the form on every path.
    ''' </summary>
    Private Function LimparIntervalo() As Boolean
        LimparIntervalo = False
        UsarCLS.RotinaErro = "LimparConsumo"
        Try

            If SelecionaLinhaGrid() = False Then
                Return (False)
            End If

            If TelaPassword(False, "LIMPAR INTERVALO DE CARTÕES GERADOS", "Excluir", True) = False Then
                Return False
            End If
            If MontaMsgBox("Deletar o intervalo de cartões de : " & CartaoInicio & " a " & CartaoFim & "?", MsgBoxStyle.YesNo, UsarCLS.paf_nome) = vbNo Then
                Return False
            End If
            Me.Enabled = False
            Dim total_a_checar As Decimal
            ' Only the row count of the first returned table is used. For example, 3 rows shows "3
            ' cartões estão em aberto" and aborts.
            total_a_checar = UsarCLS.RetornaDataSet(ConexaoFuncoesDados, "Exec Gera_Cartoes_Verifica_Consumo " & Formata_Numerico_Dados(CartaoInicio) & "," & Formata_Numerico_Dados(CartaoFim), False).Tables(0).Rows.Count
            If total_a_checar > 0 Then
                If total_a_checar = 1 Then
                    MsgBox("Atenção  !!!" & vbCr & total_a_checar & " cartão está em aberto com consumo !", MsgBoxStyle.Information, UsarCLS.paf_nome)
                Else
                    MsgBox("Atenção  !!!" & vbCr & total_a_checar & " cartões estão em aberto com consumo !", MsgBoxStyle.Information, UsarCLS.paf_nome)
                End If
                Me.Enabled = True
                Return False
            End If
            Cursor.Current = Cursors.WaitCursor
            Dim comando As String = "Execute Gera_Gartoes_Limpa_Geral " & Formata_Numerico_Dados(CartaoInicio) & "," & Formata_Numerico_Dados(CartaoFim)
            If Not (UsarCLS.DeletaRegistro(ConexaoFuncoesDados, comando, False)) Then
                Return False
            End If
            If ModoCarregamentoGrade() = False Then : Exit Function : End If
            LimpaeFoco(txtCartaoInicial, False)
            Return True
        Catch ex As Exception
            Call UsarCLS.MontaMsgErro(ex.Message, True)
            Call UsarCLS.MontaInsertErro(ex.Message)
        Finally
            Me.Enabled = True
            Cursor.Current = Cursors.Default
        End Try
    End Function
    ''' <summary>
    ''' Empties both bounds first so a failed selection never leaves a stale range for
    ''' LimparIntervalo. A row with either display text empty is also rejected.
    ''' </summary>
    Private Function SelecionaLinhaGrid() As Boolean
        SelecionaLinhaGrid = False
        UsarCLS.RotinaErro = "SelecionaLinhaGrid"
        Try
            CartaoInicio = ""
            CartaoFim = ""
            Row = GridView2.FocusedRowHandle
            If Row < 0 Then
                Exit Function
            End If
            CartaoInicio = GridView2.GetRowCellDisplayText(CInt(Row), "Cartão Início")
            CartaoFim = GridView2.GetRowCellDisplayText(CInt(Row), "Cartão Fim")
            If CartaoInicio = "" Or CartaoFim = "" Then : Exit Function : End If
            Return True
        Catch ex As Exception
            Call UsarCLS.MontaMsgErro(ex.Message, True)
            Call UsarCLS.MontaInsertErro(ex.Message)
        End Try
    End Function

    Private Sub PbMenuLimparConsumo_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles PbMenuLimparConsumo.Click
        LimparConsumo()
        txtCartaoInicial.Focus()
    End Sub
    ''' <summary>
    ''' Clears the whole movement instead of one range. It requires the password, two confirmations
    ''' and a consumption check with 0,0 arguments. If any row comes back, nothing is deleted.
    ''' </summary>
    Private Function LimparConsumo() As Boolean
        LimparConsumo = False
        UsarCLS.RotinaErro = "LimparConsumo"
        Try
            If Not (TelaPassword(False, "LIMPAR CONSUMO", "Excluir", True)) Then : Return False : End If

            If MontaMsgBox("Deseja relamente limpar o movimento?" & vbCr & "(esta rotina limpa todo o movimento de cartões abertos)", 5, UsarCLS.paf_nome) = vbNo Then
                Return False
            End If
            If MontaMsgBox("Tem certeza?", 5, UsarCLS.paf_nome) = vbNo Then
                Return False
            End If
            Me.Enabled = False
            Dim total_a_checar As Decimal
            total_a_checar = UsarCLS.RetornaDataSet(ConexaoFuncoesDados, "Exec Gera_Cartoes_Verifica_Consumo 0,0", False).Tables(0).Rows.Count
            If total_a_checar > 0 Then
                If total_a_checar = 1 Then
                    MsgBox("Atenção  !!!" & vbCr & total_a_checar & " cartão está em aberto com consumo !", MsgBoxStyle.Information, UsarCLS.paf_nome)
                Else
                    MsgBox("Atenção  !!!" & vbCr & total_a_checar & " cartões estão em aberto com consumo !", MsgBoxStyle.Information, UsarCLS.paf_nome)
                End If
                Me.Enabled = True
                Return False
            End If
            Cursor.Current = Cursors.WaitCursor

            ' Uses the same delete procedure as range deletion, but with empty values instead of
            ' range bounds.
            Dim comando As String = "Execute Gera_Gartoes_Limpa_Geral " & Formata_Numerico_Dados("") & "," & Formata_Numerico_Dados("")
            If Not (UsarCLS.DeletaRegistro(ConexaoFuncoesDados, comando, False)) Then
                Return False
            End If
            If ModoCarregamentoGrade() = False Then : Exit Function : End If
            LimpaTxtTela()
            LimparConsumo = True
            txtCartaoInicial.Focus()
        Catch ex As Exception
            Call UsarCLS.MontaMsgErro(ex.Message, True)
            Call UsarCLS.MontaInsertErro(ex.Message)
        Finally
            Me.Enabled = True
            Cursor.Current = Cursors.Default
        End Try
    End Function
    Private Sub PbMenuFim_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles PbMenuFim.Click
        Fim()
    End Sub
    ''' <summary>
    ''' Closing is refused while txtExibe is visible, which is the case during a generation run.
    ''' Cartao_Geracao_FRM hides it in its Finally block.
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

    Private Sub txtCodigoIngresso_TextChanged(ByVal sender As Object, ByVal e As System.EventArgs) Handles txtCodigoIngresso.TextChanged
        Try
            ' Any edit to the code invalidates the looked-up name, so validation demands a new
            ' lookup with Enter.
            txtNomeIngresso.Text = ""
        Catch ex As Exception

        End Try
    End Sub

    Private Sub txtCodigoIngresso_KeyDown(ByVal sender As Object, ByVal e As System.Windows.Forms.KeyEventArgs) Handles txtCodigoIngresso.KeyDown
        UsarCLS.RotinaErro = "txtMesaPrincipal_KeyDown"
        Try
            If e.KeyValue = Keys.Enter Then
                ' The code box is disabled before the lookup, so further keys cannot change the
                ' code while it runs.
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
    ''' ProcuraCampos returns values in the order of the requested fields: Retorno1 holds "Nome
    ''' Produto" and Retorno5 holds "Preço Venda". An empty name means not found, and in that case
    ''' ArmazenaPreco keeps its previous value. The inner Try reports a lookup failure and leaves
    ''' with False.
    ''' </summary>
    Private Function AnalisaEnterCodigoProduto() As Boolean
        AnalisaEnterCodigoProduto = False
        UsarCLS.RotinaErro = "SelecionaProdutoDigitado"
        Try
            If txtCodigoIngresso.Text = "" Then : Exit Function : End If
            ''aqui eu coloquei o preco de venda
            Try
                UsarCLS.ProcuraCampos("Nome Produto", "Pesável", "Quantidade Venda", "Créditos", "Preço Venda", "Permitir Venda Fracionada", "", "", "", "", ConexaoFuncoesDados, "Execute Produto_Seleciona_Dados_Venda " & Formata_Texto_Dados(txtCodigoIngresso.Text) & "," & Formata_Numerico_Dados(UsarCLS.ConfigLoja), False)
            Catch ex As Exception : Call UsarCLS.MontaMsgErro(ex.Message, True) : Call UsarCLS.MontaInsertErro(ex.Message) : Exit Function : End Try
            If UsarCLS.Retorno1 = "" Then
                MontaMsgBox("Produto não encontrado!", 2, UsarCLS.paf_nome)
                Exit Function
            End If
            txtNomeIngresso.Text = UsarCLS.Retorno1
            ArmazenaPreco = UsarCLS.Retorno5
            Return True
        Catch ex As Exception
            Call UsarCLS.MontaMsgErro(ex.Message, True)
            Call UsarCLS.MontaInsertErro(ex.Message)
        End Try
    End Function

    Private Sub FRM_Gerar_Cartoes_Paint(ByVal sender As Object, ByVal e As System.Windows.Forms.PaintEventArgs) Handles Me.Paint
        Try
            ' Forces the maximized state on every repaint, so the window cannot stay restored or
            ' resized.
            Me.WindowState = FormWindowState.Maximized
        Catch ex As Exception
        End Try
    End Sub
    Private Sub GridView2_KeyDown(ByVal sender As Object, ByVal e As System.Windows.Forms.KeyEventArgs) Handles GridView2.KeyDown
        Try
            ' The Delete key triggers range deletion with the same gates as the menu button.
            If e.KeyCode = Keys.Delete Then
                LimparIntervalo()
                e.Handled = False
                Exit Sub
            End If
        Catch ex As Exception
        End Try
    End Sub

    Private Sub chkCobrarConsumacao_CheckedChanged(ByVal sender As Object, ByVal e As System.EventArgs) Handles chkCobrarConsumacao.CheckedChanged
        Try
            TiraConsumacao()
        Catch ex As Exception
        End Try
    End Sub

    Private Sub chkCobrarConsumacao_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles chkCobrarConsumacao.Click

    End Sub
    ''' <summary>
    ''' With consumption off, both boxes are disabled and zeroed. With it on, they are enabled and
    ''' reloaded from configuration. Values are shown with two decimals through FormatNumber.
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
                txtConsumoHomem.Text = FormatNumber(CDbl2(UsarCLS.Config_ConsumacaoHomem), 2)
                txtConsumoMulher.Text = FormatNumber(CDbl2(UsarCLS.Config_ConsumacaoMulher), 2)
            End If
        Catch ex As Exception
        End Try
    End Sub

    Private Sub PbMenuOperacoes_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles PbMenuOperacoes.Click

    End Sub
End Class
