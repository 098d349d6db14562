' Collects the customer for a sale. The user picks person (CPF) or company (CNPJ), looks the
' customer up, and either registers a new one or changes the loaded one. The final values are then
' copied into shared module variables. Load calls abre, which clears the screen, fills the state
' list, applies the configured defaults, and then either loads a preselected customer through
' pesquisa or locks the detail fields. Lookups go through Pesquisa_Cliente and pesquisa, which
' keep a snapshot in the arz fields so ClienteUpdateAtualiza writes only when something changed.
' The Closing handler cancels every close while allowClose is False, so the form can only leave
' through the load failure path, the fecha confirmation or a successful finaliza.
Option Strict Off
Option Explicit On
Imports System.ComponentModel


Public Class FRM_Cadastro_Cliente_ECFNFD
    ''' <summary>
    ''' Close gate read by the Closing handler. It is set True only on a failed abre, a confirmed
    ''' fecha, or a successful finaliza.
    ''' </summary>
    Private allowClose As Boolean
    'Controls User defined
    Private NewCliente As Boolean
    Private AtualizaCliente As Boolean
    ''' <summary>
    ''' One-shot request for the first Paint to focus the document field. Focus given during Load
    ''' has no effect because the form is not visible yet.
    ''' </summary>
    Private Focar As Boolean = False

    ''' <summary>
    ''' The arz fields hold the customer record exactly as pesquisa last loaded it, and limpa
    ''' empties them. ClienteUpdateAtualiza compares the on-screen values against this snapshot and
    ''' skips the UPDATE when all of them match.
    ''' </summary>
    Dim arzCPF As String
    Dim arzCNPJ As String
    Dim arzIE As String
    Dim arzNomeCLiente As String
    Dim arzDDD As String
    Dim arzTelefone As String
    Dim arzCEP As String
    Dim arzEndereco As String
    Dim arzNumero As String
    Dim arzComplemento As String
    Dim arzBairro As String
    Dim arzEstado As String
    Dim arzCidade As String

    Public Sub New()
        MyBase.New()

        'This call is required by the Windows Form Designer.
        InitializeComponent()

    End Sub

    ''' <summary>
    ''' If abre fails, allowClose is set first; otherwise the Closing handler would cancel this
    ''' Close and leave a half-initialised form open.
    ''' </summary>
    Private Sub FRM_Cadastro_Clientes_Load(ByVal sender As Object, ByVal e As System.EventArgs) Handles MyBase.Load
        If Not abre() Then
            allowClose = True
            Me.Close()
            Exit Sub
        End If
    End Sub

    ''' <summary>
    ''' Returns True only when every setup step completes; any exception is shown and leaves the
    ''' result False, so Load closes the form. The state list must be filled before
    ''' PreencheUFCidadeDefault picks the configured state, because selecting a state fires
    ''' cbEstado_SelectedIndexChanged, which loads the cities the default city is then searched in.
    ''' </summary>
    Public Function abre() As Boolean
        abre = False
        Try

            ' In ECF mode the F5 default-consumer shortcut is enabled and the attention footer
            ' hidden. Otherwise F5 is blocked, and the footer width changes to fit the different
            ' key list.
            If UsarCLS.UsandoECF Then
                DesbloqueiaMenu(PbMenu_Consumidor_Padrao, Shortcut.F5)
                pbRodape.Text = "F2 - Continua  |  F5 - Consumidor Padrao  |  F7 - Procura Cliente|  F8 - Limpa  "
                pbRodape.Size = New Size(578, 17)

                pbRodapeAtencao.Visible = False
            Else
                BloqueiaMenu(PbMenu_Consumidor_Padrao)
                pbRodape.Text = "F2 - Continua | F7 - Procura Cliente | F8 - Limpa | F9 - Cadastro Cliente"
                pbRodape.Size = New Size(368, 17)

                pbRodapeAtencao.Visible = True
            End If
            allowClose = False
            Call limpa()
            ' Reset so a default-consumer choice from an earlier use of the screen does not carry
            ' over; finaliza sets it again.
            ClientePadraoECF = False
            Call PreencheComboBox(cbEstado, "SELECT [Codigo IBGE] 'Codigo', [Sigla UF] 'Sigla' FROM [IBGE UF] order by [Sigla UF] asc", "Sigla", "Codigo")
            Call PreencheUFCidadeDefault()
            ' A customer code and store already set by the caller are loaded directly (abertura
            ' True), without the search screen.
            If ModuloClienteCodigo <> "" And ModuloClienteLoja <> "" Then
                Call pesquisa(True)
            Else
                ' Index 0 is treated as the person/CPF choice here, in Paint, in the Continue
                ' handler and in the lookup focus logic.
                cbFisicaJuridica.SelectedIndex = 0
                Call BloqueiaCampos()
            End If
            NewCliente = False
            AtualizaCliente = False
            abre = True
            Focar = True
        Catch ex As Exception
            MsgBox(ex.Message)
        End Try

    End Function

    ''' <summary>
    ''' The flag is cleared before focusing so later repaints do not pull focus back to the document
    ''' field.
    ''' </summary>
    Private Sub FRM_Cadastro_Cliente_ECFNFD_Paint(ByVal sender As Object, ByVal e As System.Windows.Forms.PaintEventArgs) Handles MyBase.Paint
        Try
            If Focar Then
                Focar = False
                If cbFisicaJuridica.SelectedIndex = 0 Then
                    LimpaeFoco(txtCPF, False)
                Else
                    LimpaeFoco(txtCNPJ, False)
                End If
            End If
        Catch ex As Exception
            MsgBox(ex.Message)
        End Try
    End Sub

    ''' <summary>
    ''' Clears the text fields, the arz snapshot and the sale's consumer data through
    ''' FuncoesDados.limpaVendaConsumidor, then relocks the details. The combos and
    ''' ModuloClienteCodigo/Loja are left alone; the Limpa button clears the code and store itself.
    ''' </summary>
    Private Sub limpa()
        Try
            txtNomeCliente.Text = ""
            txtEndereco.Text = ""
            txtTelefone.Text = ""
            txtDDD.Text = ""
            txtComplemento.Text = ""
            txtNumero.Text = ""
            txtCEP.Text = ""
            txtCNPJ.Text = ""
            txtCPF.Text = ""
            txtIE.Text = ""
            txtBairro.Text = ""

            arzCPF = ""
            arzCNPJ = ""
            arzIE = ""
            arzNomeCLiente = ""
            arzDDD = ""
            arzTelefone = ""
            arzCEP = ""
            arzEndereco = ""
            arzNumero = ""
            arzComplemento = ""
            arzBairro = ""
            arzEstado = ""
            arzCidade = ""

            FuncoesDados.limpaVendaConsumidor()
            Call BloqueiaCampos()
        Catch ex As Exception
            MsgBox(ex.Message)
        End Try
    End Sub
    ''' <summary>
    ''' Has effect only when FuncoesDados.getPed is True; otherwise every field keeps its current
    ''' state. With All False the detail fields lock but CPF, CNPJ and the type stay editable, so a
    ''' document can still be typed and searched. All True locks those too.
    ''' </summary>
    Private Sub BloqueiaCampos(Optional ByVal All As Boolean = False)
        Try
            If FuncoesDados.getPed() Then
                txtNomeCliente.ReadOnly = True
                txtEndereco.ReadOnly = True
                txtTelefone.ReadOnly = True
                txtDDD.ReadOnly = True
                txtComplemento.ReadOnly = True
                txtNumero.ReadOnly = True
                txtCEP.ReadOnly = True
                txtIE.ReadOnly = True
                txtBairro.ReadOnly = True
                cbCidade.Enabled = False
                cbEstado.Enabled = False

                If All Then
                    txtCNPJ.ReadOnly = True
                    txtCPF.ReadOnly = True
                    cbFisicaJuridica.Enabled = False
                Else
                    txtCNPJ.ReadOnly = False
                    txtCPF.ReadOnly = False
                    cbFisicaJuridica.Enabled = True
                End If
            End If
        Catch ex As Exception
            MsgBox(ex.Message)
        End Try
    End Sub
    ''' <summary>
    ''' Mirror of BloqueiaCampos, also only when getPed is True. With All False (the way pesquisa
    ''' and Pesquisa_Cliente call it) the details unlock while CPF, CNPJ and the type lock, so the
    ''' identity of a loaded or new customer cannot change during editing.
    ''' </summary>
    Private Sub DesbloqueiaCampos(ByVal All As Boolean)
        Try
            If FuncoesDados.getPed() Then
                txtNomeCliente.ReadOnly = False
                txtEndereco.ReadOnly = False
                txtTelefone.ReadOnly = False
                txtDDD.ReadOnly = False
                txtComplemento.ReadOnly = False
                txtNumero.ReadOnly = False
                txtCEP.ReadOnly = False
                txtIE.ReadOnly = False
                txtBairro.ReadOnly = False
                cbCidade.Enabled = True
                cbEstado.Enabled = True

                If All Then
                    txtCNPJ.ReadOnly = False
                    txtCPF.ReadOnly = False
                    cbFisicaJuridica.Enabled = True
                Else
                    txtCNPJ.ReadOnly = True
                    txtCPF.ReadOnly = True
                    cbFisicaJuridica.Enabled = False
                End If
            End If
        Catch ex As Exception
            MsgBox(ex.Message)
        End Try
    End Sub
    ''' <summary>
    ''' Checks the fields in screen order and stops at the first failure, focusing that field and
    ''' returning False. The document matching the chosen type is always checked. The IE is required
    ''' only for companies outside ECF mode, and name, phone, address, neighbourhood and city only
    ''' when getPed is True. When ValidaCPF or ValidaCNPJ rejects a value, this method shows no
    ''' message of its own.
    ''' </summary>
    Private Function obrigatorio() As Boolean
        obrigatorio = False
        Try

            If cbFisicaJuridica.Text = "FISICA" Then
                If txtCPF.Text = "" Then
                    MsgBox("Formato inválido: CPF em branco !", MsgBoxStyle.Exclamation, UsarCLS.paf_nome)
                    Call LimpaeFoco(txtCPF, False)
                    Exit Function
                Else
                    If Not UsarCLS.ValidaCPF(txtCPF.Text) Then
                        Call LimpaeFoco(txtCPF, False)
                        Exit Function
                    End If
                End If
            Else
                If txtCNPJ.Text = "" Then
                    MsgBox("Formato inválido: CNPJ em branco !", MsgBoxStyle.Exclamation, UsarCLS.paf_nome)
                    Call LimpaeFoco(txtCNPJ, False)
                    Exit Function
                Else
                    If Not UsarCLS.ValidaCNPJ(txtCNPJ.Text) Then
                        Call LimpaeFoco(txtCNPJ, False)
                        Exit Function
                    End If
                End If
                If Not UsarCLS.UsandoECF Then
                    If txtIE.Text = "" Then
                        MsgBox("Formato inválido: Inscrição Estadual em branco !", MsgBoxStyle.Exclamation, UsarCLS.paf_nome)
                        Call LimpaeFoco(txtIE, False)
                        Exit Function
                    End If
                End If
            End If

            If FuncoesDados.getPed() Then
                If txtNomeCliente.Text = "" Then
                    MsgBox("Formato inválido: Nome em branco !", MsgBoxStyle.Exclamation, UsarCLS.paf_nome)
                    Call LimpaeFoco(txtNomeCliente, False)
                    Exit Function
                End If
                If txtDDD.Text = "" Then
                    MsgBox("Formato inválido: DDD em branco !", MsgBoxStyle.Exclamation, UsarCLS.paf_nome)
                    Call LimpaeFoco(txtDDD, False)
                    Exit Function
                End If
                If txtTelefone.Text = "" Then
                    MsgBox("Formato inválido: Telefone em branco !", MsgBoxStyle.Exclamation, UsarCLS.paf_nome)
                    Call LimpaeFoco(txtTelefone, False)
                    Exit Function
                End If
                If txtCEP.Text = "" Then
                    MsgBox("Formato inválido: CEP em branco !", MsgBoxStyle.Exclamation, UsarCLS.paf_nome)
                    Call LimpaeFoco(txtCEP, False)
                    Exit Function
                Else
                    ' Mid is 1-based, so "12345-678" (length 9, '-' at position 6) passes, while
                    ' "12345678" (length 8) and "123456-78" ('6' at position 6) are rejected.
                    If Len(txtCEP.Text) < 9 Or Mid(txtCEP.Text, 6, 1) <> "-" Then
                        MsgBox("Formato inválido: CEP !", MsgBoxStyle.Exclamation, UsarCLS.paf_nome)
                        Call LimpaeFoco(txtCEP, False)
                        Exit Function
                    End If
                End If
                If txtEndereco.Text = "" Then
                    MsgBox("Formato inválido: Endereço em branco !", MsgBoxStyle.Exclamation, UsarCLS.paf_nome)
                    Call LimpaeFoco(txtEndereco, False)
                    Exit Function
                End If

                If txtNumero.Text = "" Then
                    MsgBox("Formato inválido: Numero em branco !", MsgBoxStyle.Exclamation, UsarCLS.paf_nome)
                    Call LimpaeFoco(txtNumero, False)
                    Exit Function
                End If


                If txtBairro.Text = "" Then
                    MsgBox("Formato inválido: Bairro em branco !", MsgBoxStyle.Exclamation, UsarCLS.paf_nome)
                    Call LimpaeFoco(txtBairro, False)
                    Exit Function
                End If

                ' A city value of 0 is treated as no city chosen; with Option Strict Off the
                ' comparison is late-bound against whatever SelectedValue holds.
                If cbCidade.SelectedValue = 0 Then
                    MsgBox("Formato inválido: Selecione uma cidade !", MsgBoxStyle.Exclamation, UsarCLS.paf_nome)
                    Call LimpaeFoco(cbCidade, False)
                    Exit Function
                End If
            End If

            obrigatorio = True
        Catch ex As Exception
            MsgBox(ex.Message)
        End Try
    End Function

    Private Sub PowerButtonFim_Click(ByVal sender As Object, ByVal e As System.EventArgs) Handles PowerButtonFim.Click
        Call fecha()
    End Sub

    ''' <summary>
    ''' When FrmVenda is "Entrega", the only way out is confirming through finaliza. In every other
    ''' mode the user may leave without a customer after saying Yes.
    ''' </summary>
    Private Sub fecha()

        If UsarCLS.FrmVenda.Equals("Entrega") Then
            MsgBox("Essa tela só pode ser fechada com a confirmação dos dados!", MsgBoxStyle.Exclamation, UsarCLS.paf_nome)
        Else
            If MsgBox("Encerrar a tela sem informar o cliente ?", MsgBoxStyle.YesNo Or MsgBoxStyle.Question, UsarCLS.paf_nome) = MsgBoxResult.Yes Then
                allowClose = True
                Me.Close()
            End If
        End If
    End Sub

    Private Sub FRM_Cadastro_Clientes_KeyDown(ByVal sender As Object, ByVal e As System.Windows.Forms.KeyEventArgs) Handles MyBase.KeyDown
        If e.KeyCode = Keys.Escape Then
            fecha()
            e.Handled = False
            Exit Sub
        End If
    End Sub
    ''' <summary>
    ''' Enter with a full 9-character CEP and an empty address looks the CEP up. It fills the
    ''' address from Retorno2 (or "RUA" when empty) plus Retorno3, the neighbourhood from Retorno1,
    ''' and the city by prefix match on Retorno4. It then leaves the cursor after the trailing
    ''' space. An address already typed, or an incomplete CEP, only moves focus. Exceptions are
    ''' ignored, and Finally restores the cursor even if the lookup throws.
    ''' </summary>
    Private Sub txtCEP_KeyDown(ByVal sender As Object, ByVal e As System.Windows.Forms.KeyEventArgs) Handles txtCEP.KeyDown
        Try
            If e.KeyCode = Keys.Enter Then
                If txtCEP.Text <> "" And txtCEP.TextLength = 9 Then
                    If txtEndereco.Text <> "" Then
                        LimpaeFoco(txtEndereco, False)
                    Else
                        e.Handled = False
                        Me.Cursor = Cursors.WaitCursor
                        If UsarCLS.ProcuraCEP(UsarCLS.ConexaoDados, txtCEP.Text) Then
                            If UsarCLS.Retorno2 <> "" Then
                                txtEndereco.Text = UsarCLS.Retorno2 & Space(1) & UsarCLS.Retorno3 & Space(1)
                            Else
                                txtEndereco.Text = "RUA" & Space(1) & UsarCLS.Retorno3 & Space(1)
                            End If
                            txtBairro.Text = UsarCLS.Retorno1
                            ' FindString returns -1 when no city starts with that text, which
                            ' clears the city selection.
                            cbCidade.SelectedIndex = cbCidade.FindString(UsarCLS.Retorno4)
                        End If
                        LimpaeFoco(txtEndereco, False)
                        txtEndereco.SelectionStart = txtEndereco.Text.Length
                    End If
                Else : LimpaeFoco(txtEndereco, False)
                End If
            End If
        Catch ex As Exception
        Finally
            Me.Cursor = Cursors.Default
        End Try
    End Sub
    ''' <summary>
    ''' Shows only the document field for the chosen type. IE is cleared in both branches so a value
    ''' typed for one type does not survive a switch; the CPF and CNPJ texts are kept.
    ''' </summary>
    Private Sub cbFisicaJuridica_SelectedIndexChanged(ByVal sender As Object, ByVal e As System.EventArgs) Handles cbFisicaJuridica.SelectedIndexChanged
        If cbFisicaJuridica.Text = "FISICA" Then
            txtCNPJ.Visible = False
            lblCNPJ.Visible = False
            txtIE.Visible = False
            lblIE.Visible = False
            txtCPF.Visible = True
            lblCPF.Visible = True
            txtIE.Text = ""
        Else
            txtCNPJ.Visible = True
            lblCNPJ.Visible = True
            txtIE.Visible = True
            lblIE.Visible = True
            txtCPF.Visible = False
            lblCPF.Visible = False
            txtIE.Text = ""
        End If
    End Sub


    ''' <summary>
    ''' verifica False is the default-consumer path: no validation, no database write, and
    ''' ClientePadraoECF set True. verifica True must pass obrigatorio first. On success the screen
    ''' values are copied to the module variables and allowClose is set, but the form is not closed
    ''' here; callers close it when True is returned.
    ''' </summary>
    Private Function finaliza(ByVal verifica As Boolean) As Boolean
        finaliza = False
        Try
            If Not verifica Then
                ClientePadraoECF = True
            ElseIf obrigatorio() Then
                ClientePadraoECF = False
            Else : Exit Function
            End If
            ' The customer record is written only when getPed is true and not on the default-consumer
            ' path. NewCliente chooses insert over update, and a failed write keeps the screen open.
            If verifica And FuncoesDados.getPed() Then
                If NewCliente Then
                    If Not ClienteInsertAtualiza() Then Exit Function
                    NewCliente = False
                Else
                    If Not ClienteUpdateAtualiza(ModuloClienteCodigo, ModuloClienteLoja) Then Exit Function
                End If
            End If

            ' Missing key reads as "0", so NF-e confirmation is asked only when explicitly enabled
            ' and getPed is True.
            If Util.ConfigFile.Ler("NFe", "Habilitado", "0", Util.ConfigFile.file) = "1" And FuncoesDados.getPed() Then
                ' 36 is MsgBoxStyle.YesNo (4) plus MsgBoxStyle.Question (32); answering No keeps
                ' the screen open with allowClose unchanged.
                If (MsgBox("Confirmar os dados para emissão da NF-e?", 36, UsarCLS.paf_nome) = MsgBoxResult.No) Then
                    Exit Function
                End If
            End If

            ' CPFClienteECF receives whichever document matches the chosen type, so a company's
            ' CNPJ is stored in the same variable.
            If cbFisicaJuridica.Text = "FISICA" Then
                CPFClienteECF = txtCPF.Text
            Else
                CPFClienteECF = txtCNPJ.Text
            End If
            EscolheuTipoCPF = cbFisicaJuridica.Text
            NomeClienteECF = txtNomeCliente.Text
            TelefoneClienteECF = txtTelefone.Text
            CidadeClienteECF = cbCidade.Text
            EnderecoClienteECF = txtEndereco.Text
            CEPClienteECF = txtCEP.Text
            InscricaoClienteECF = txtIE.Text
            BairroClienteECF = txtBairro.Text
            DDDClienteECF = txtDDD.Text

            NumeroClienteECF = txtNumero.Text
            ComplementoClienteECF = txtComplemento.Text
            ' SelectedValue carries the "Codigo" column bound by PreencheComboBox, i.e. the IBGE
            ' codes of city and state.
            IBGECidadeClienteECF = cbCidade.SelectedValue
            IGBEestadoClienteECF = cbEstado.SelectedValue

            ' The state name is stored only when a city name exists; with a blank city,
            ' EstadoClienteECF keeps whatever value it had.
            If Trim(CidadeClienteECF) <> "" Then
                EstadoClienteECF = cbEstado.Text
            End If

            allowClose = True
            finaliza = True

        Catch ex As Exception
            MsgBox(ex.Message)
        End Try
    End Function

    ''' <summary>
    ''' With getPed True, no customer loaded and no registration in progress, Continue performs a
    ''' lookup by the typed document instead of finishing. Once a customer is loaded or NewCliente
    ''' is set, the same button validates, saves and closes.
    ''' </summary>
    Private Sub PbMenu_Continua_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles PbMenu_Continua.Click
        Try
            If FuncoesDados.getPed() And ModuloClienteCodigo = "" And ModuloClienteCodigo = "" And Not NewCliente Then
                If cbFisicaJuridica.SelectedIndex = 0 Then
                    If txtCPF.Text <> "" Then Call Pesquisa_Cliente(txtCPF.Text, "")
                Else
                    If txtCNPJ.Text <> "" Then Call Pesquisa_Cliente("", txtCNPJ.Text)
                End If
            Else
                If finaliza(True) Then
                    Me.Close()
                End If

            End If
        Catch ex As Exception
            MsgBox(ex.Message)
        End Try
    End Sub

    ''' <summary>
    ''' abertura True loads the customer whose code and store are already in
    ''' ModuloClienteCodigo/Loja. False opens the search screen, optionally filtered by CPF or CNPJ,
    ''' and returns if nothing is chosen. The Retorno values follow the order of the column names
    ''' given: "CPF" is the seventh name, so it arrives in Retorno7, and "Código Cliente" is the
    ''' sixteenth, so it arrives in Retorno16. Any exception is ignored silently.
    ''' </summary>
    Private Sub pesquisa(ByVal abertura As Boolean, Optional ByVal CPF As String = "", Optional ByVal CNPJ As String = "")
        Try
            If abertura Then
                UsarCLS.ClienteNumeroCFG = ModuloClienteCodigo
                UsarCLS.ClienteLojaCFG = ModuloClienteLoja
            Else
                If Not TelaPesquisaCliente(0, UsarCLS.ConfigLoja, False, CPF, CNPJ) Then Exit Sub
            End If
            If UsarCLS.CampoOptional(ConexaoDados, "Execute Clientes_Seleciona_Registro " & Formata_Numerico_Dados(UsarCLS.ClienteNumeroCFG) & "," & Formata_Numerico_Dados(UsarCLS.ClienteLojaCFG), False, False, "Nome Cliente", "Telefone", "Endereço", "Cidade", "Estado", "CEP", "CPF", "CGC", "Inscrição Estadual", "Bairro", "DDD", "Numero", "Complemento", "IBGE Municipio", "IBGE UF", "Código Cliente", "", "", "", "", "", "", "", "", "", "", "", "", "", "", "", "", "", "", "", "", "", "", "", "", "", "", "", "", "", "", "", "", "", "", "", "", "", "", "", "", "", "", "", "") Then

                arzCPF = UsarCLS.Retorno7
                arzCNPJ = UsarCLS.Retorno8
                arzIE = UsarCLS.Retorno9
                arzNomeCLiente = UsarCLS.Retorno1
                arzDDD = UsarCLS.Retorno11
                arzTelefone = UsarCLS.Retorno2
                arzCEP = UsarCLS.Retorno6
                arzEndereco = UsarCLS.Retorno3
                arzNumero = UsarCLS.Retorno12
                arzComplemento = UsarCLS.Retorno13
                arzBairro = UsarCLS.Retorno10
                arzEstado = UsarCLS.Retorno5
                arzCidade = UsarCLS.Retorno4

                txtNomeCliente.Text = arzNomeCLiente
                ModuloClienteCodigo = UsarCLS.Retorno16
                ' On the search-screen path the store comes from ConfigLoja; on the abertura path
                ' the store the caller set is kept.
                If Not abertura Then ModuloClienteLoja = UsarCLS.ConfigLoja
                txtTelefone.Text = arzTelefone
                txtEndereco.Text = arzEndereco
                ' State is set before city because changing the state reloads the city list. Each
                ' uses a prefix match and falls back to the first item when nothing matches.
                If arzEstado <> "" Then
                    cbEstado.SelectedIndex = cbEstado.FindString(arzEstado)
                    If cbEstado.SelectedIndex = -1 Then
                        cbEstado.SelectedIndex = 0
                    End If
                End If
                If arzCidade <> "" Then
                    cbCidade.SelectedIndex = cbCidade.FindString(arzCidade)
                    If cbCidade.SelectedIndex = -1 Then
                        cbCidade.SelectedIndex = 0
                    End If
                End If
                txtCEP.Text = arzCEP
                txtCPF.Text = arzCPF
                txtCNPJ.Text = arzCNPJ
                ' Without a document filter, a non-blank CNPJ selects company, otherwise person; a
                ' CNPJ filter forces company, and a CPF filter leaves the type as it is. The IE is
                ' assigned after this because a type change clears it.
                If CPF = "" And CNPJ = "" Then
                    If txtCNPJ.Text <> "" Then cbFisicaJuridica.SelectedIndex = 1
                    If txtCNPJ.Text.Trim <> "" Then
                        cbFisicaJuridica.SelectedIndex = 1
                    Else : cbFisicaJuridica.SelectedIndex = 0
                    End If
                ElseIf CNPJ <> "" Then
                    cbFisicaJuridica.SelectedIndex = 1
                End If

                txtIE.Text = arzIE
                txtBairro.Text = arzBairro
                ' An empty DDD in the record does not overwrite the configured default DDD put
                ' there by PreencheUFCidadeDefault.
                If arzDDD <> "" Then txtDDD.Text = arzDDD
                txtNumero.Text = arzNumero
                txtComplemento.Text = arzComplemento

                ' The record is loaded: details become editable while the document and type lock.
                ' When the record cannot be read, the details lock and the document stays editable
                ' for another search.
                Call DesbloqueiaCampos(False)
            Else
                Call BloqueiaCampos()
            End If

        Catch ex As Exception
        End Try
    End Sub
    Private Sub PbMenu_Pesquisa_Cliente_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles PbMenu_Pesquisa_Cliente.Click
        Call pesquisa(False)
    End Sub

    Private Sub PbMenu_Consumidor_Padrao_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles PbMenu_Consumidor_Padrao.Click
        Call defaultConsumidor()
    End Sub

    Private Sub PbMenu_Cadastro_Cliente_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles PbMenu_Cadastro_Cliente.Click
        Call AbreTelaCadastroClientes()
    End Sub
    ''' <summary>
    ''' The access check decides the first argument passed to TelaCadastroClientes. Afterwards, if a
    ''' customer code is set, that customer is reloaded into this screen.
    ''' </summary>
    Private Function AbreTelaCadastroClientes()
        Try
            If Not UsarCLS.ChecaDireitoAcesso("CADASTRO DE CLIENTES", UsarCLS.ConfigUsuarioCodigo, "", 0, 0, 0, 1) Then
                TelaCadastroClientes(True, UsarCLS.TemWEB)
            Else : TelaCadastroClientes(False, UsarCLS.TemWEB)
            End If
            If ModuloClienteCodigo <> "" Then Call pesquisa(True)

        Catch ex As Exception
            MsgBox(ex.Message)
        End Try
    End Function

    ''' <summary>
    ''' Resets state, city and DDD to the configured defaults, names the customer CONSUMIDOR and
    ''' clears the documents. It then finishes with verifica False, so nothing is validated or
    ''' written to the customer table.
    ''' </summary>
    Private Sub defaultConsumidor()
        PreencheUFCidadeDefault()
        txtNomeCliente.Text = "CONSUMIDOR"
        txtCNPJ.Text = ""
        txtIE.Text = ""
        txtCPF.Text = ""

        Call Util.Formulario.evento()
        If finaliza(False) Then
            Me.Close()
        End If
    End Sub

    ''' <summary>
    ''' Enter on the city finishes like Continue, but never takes Continue's lookup branch.
    ''' </summary>
    Private Sub cbCidade_KeyDown(ByVal sender As Object, ByVal e As System.Windows.Forms.KeyEventArgs) Handles cbCidade.KeyDown
        If e.KeyCode = Keys.Enter Then
            If finaliza(True) Then
                Me.Close()
            End If
            e.Handled = False
            Exit Sub
        End If
    End Sub

    ''' <summary>
    ''' Enter on the neighbourhood finishes only when the state combo is disabled, meaning the
    ''' details are locked; otherwise Enter does nothing here.
    ''' </summary>
    Private Sub txtBairro_KeyDown(ByVal sender As Object, ByVal e As System.Windows.Forms.KeyEventArgs) Handles txtBairro.KeyDown
        Try
            If e.KeyCode = Keys.Enter Then
                If Not cbEstado.Enabled Then
                    If finaliza(True) Then
                        Me.Close()
                    End If
                    e.Handled = False
                    Exit Sub
                End If
            End If
        Catch ex As Exception
            MsgBox(ex.Message)
        End Try
    End Sub

    ''' <summary>
    ''' Enter moves to the next control, and Handled suppresses the carriage return in the combo.
    ''' </summary>
    Private Sub cbFisicaJuridica_KeyPress(ByVal sender As Object, ByVal e As System.Windows.Forms.KeyPressEventArgs) Handles cbFisicaJuridica.KeyPress
        If e.KeyChar = Chr(13) Then
            SendKeys.Send("{Tab}")
            e.Handled = True
            Exit Sub
        End If
    End Sub

    Private Sub cbEstado_KeyDown(ByVal sender As Object, ByVal e As System.Windows.Forms.KeyEventArgs) Handles cbEstado.KeyDown
        If e.KeyCode = Keys.Enter Then
            SendKeys.Send("{Tab}")
            e.Handled = False
            Exit Sub
        End If
    End Sub

    ''' <summary>
    ''' Reloads the cities whose IBGE code starts with the state's code; for example, a state value
    ''' of 12 keeps municipalities whose code text begins with "12". Any exception is ignored,
    ''' leaving the city list as it was.
    ''' </summary>
    Private Sub cbEstado_SelectedIndexChanged(ByVal sender As Object, ByVal e As System.EventArgs) Handles cbEstado.SelectedIndexChanged
        Try
            If cbEstado.SelectedValue >= 0 Then
                PreencheComboBox(cbCidade, "SELECT [Codigo IBGE] as 'Codigo', [Municipio] as 'Cidade' FROM [IBGE Municipio] where left(cast([Codigo IBGE] as nvarchar),2) = '" & cbEstado.SelectedValue & "' order by [Municipio] asc", "Cidade", "Codigo")
            End If
        Catch
        End Try
    End Sub

    ''' <summary>
    ''' State first, so its change event fills the city list before the configured city is searched
    ''' for in it.
    ''' </summary>
    Private Sub PreencheUFCidadeDefault()
        cbEstado.SelectedIndex = cbEstado.FindString(UsarCLS.ConfigEstado)
        cbCidade.SelectedIndex = cbCidade.FindString(UsarCLS.ConfigCidade)
        txtDDD.Text = UsarCLS.ConfigDDD
    End Sub


    ''' <summary>
    ''' Every close is cancelled unless one of the exit paths set allowClose beforehand.
    ''' </summary>
    Private Sub FRM_Cadastro_Cliente_ECFNFD_Closing(ByVal sender As Object, ByVal e As System.ComponentModel.CancelEventArgs) Handles MyBase.Closing
        If allowClose Then
            e.Cancel = False
            'va em frente e feche o form
        Else
            e.Cancel = True
            'não deixe que ele seja fechado
        End If
    End Sub
    ''' <summary>
    ''' Enter searches by CPF only when getPed is True and no new registration is in progress.
    ''' </summary>
    Private Sub txtCPF_KeyDown(ByVal sender As Object, ByVal e As System.Windows.Forms.KeyEventArgs) Handles txtCPF.KeyDown
        Try
            If e.KeyCode = Keys.Enter Then
                If FuncoesDados.getPed() And Not NewCliente Then Call Pesquisa_Cliente(txtCPF.Text, "")
            End If
        Catch ex As Exception
            MsgBox(ex.Message)
        End Try
    End Sub
    ''' <summary>
    ''' Same as the CPF field, searching by CNPJ.
    ''' </summary>
    Private Sub txtCNPJ_KeyDown(ByVal sender As Object, ByVal e As System.Windows.Forms.KeyEventArgs) Handles txtCNPJ.KeyDown
        Try
            If e.KeyCode = Keys.Enter Then
                If FuncoesDados.getPed() And Not NewCliente Then Call Pesquisa_Cliente("", txtCNPJ.Text)
            End If
        Catch ex As Exception
            MsgBox(ex.Message)
        End Try
    End Sub

    ''' <summary>
    ''' Validates the typed document, then runs Pesquisa_Clientes_Texto filtered by document type,
    ''' value and store. With no row it offers registration: NewCliente is set and the details
    ''' unlock with the document locked. With several rows it opens the filtered search screen. With
    ''' exactly one row it takes the code and store from that row, loads the customer, and focuses
    ''' the document field again.
    ''' </summary>
    Private Function Pesquisa_Cliente(ByVal CPF As String, ByVal CNPJ As String)
        Try
            Dim bco As Util.Banco
            Dim Param As String
            Dim ds As DataSet
            ' The validators are given the text box contents, not the arguments; an invalid
            ' document ends the search here without querying.
            If CPF <> "" Then If Not UsarCLS.ValidaCPF(txtCPF.Text) Then Exit Function
            If CNPJ <> "" Then If Not UsarCLS.ValidaCNPJ(txtCNPJ.Text) Then Exit Function
            Param = ""
            ' A non-empty CPF argument selects the CPF search; any other call searches by CNPJ.
            If CPF <> "" Then Param = "Execute Pesquisa_Clientes_Texto " & Util.Texto.banco("CPF") & "," & Util.Texto.banco(txtCPF.Text) & "," & Util.Numero.banco(UsarCLS.ConfigLoja, False) Else Param = "Execute Pesquisa_Clientes_Texto " & Util.Texto.banco("CNPJ") & "," & Util.Texto.banco(txtCNPJ.Text) & "," & Util.Numero.banco(UsarCLS.ConfigLoja, False)

            bco = New Util.Banco(Util.Banco.redeServer)
            ds = bco.ds(Param, False)
            If ds.Tables(0).Rows.Count = 0 Then
                If MsgBox("Cliente não encontrado, deseja cadastrar ?", MsgBoxStyle.YesNo Or MsgBoxStyle.Question, UsarCLS.paf_nome) = MsgBoxResult.Yes Then
                    NewCliente = True
                    DesbloqueiaCampos(False)
                End If
            ElseIf ds.Tables(0).Rows.Count > 1 Then
                pesquisa(False, CPF, CNPJ)
            ElseIf ds.Tables(0).Rows.Count = 1 Then
                ModuloClienteCodigo = ds.Tables(0).Rows(0)("Código CLiente")
                ModuloClienteLoja = ds.Tables(0).Rows(0)("loja")
                pesquisa(True, CPF, CNPJ)
                If cbFisicaJuridica.SelectedIndex = 0 Then
                    LimpaeFoco(txtCPF, False)
                Else
                    LimpaeFoco(txtCNPJ, False)
                End If
            End If
            If Not ds Is Nothing Then ds.Dispose()
        Catch ex As Exception
            MsgBox(ex.Message)
        End Try
    End Function


    ''' <summary>
    ''' Clearing the loaded code and store, and NewCliente, makes the next Continue or Enter perform
    ''' a fresh lookup.
    ''' </summary>
    Private Sub PbMenu_Limpa_campos_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles PbMenu_Limpa_campos.Click
        Try
            limpa()
            ModuloClienteCodigo = ""
            ModuloClienteLoja = ""
            If cbFisicaJuridica.SelectedIndex = 0 Then
                LimpaeFoco(txtCPF, False)
            Else
                LimpaeFoco(txtCNPJ, False)
            End If
            NewCliente = False
        Catch ex As Exception
            MsgBox(ex.Message)
        End Try
    End Sub

    ''' <summary>
    ''' Revalidates, then inserts the customer tagged with a new GUID. The new code and store are
    ''' not returned by the insert, so they are read back by that GUID from
    ''' Clientes_Seleciona_Registro_GUID and stored in FuncoesDados. The number field goes through
    ''' c_double and CInt. Any failure or exception returns False, which keeps the screen open.
    ''' </summary>
    Private Function ClienteInsertAtualiza() As Boolean
        ClienteInsertAtualiza = False
        UsarCLS.RotinaErro = "ClienteInsertAtualiza1"
        Try

            Dim endereco As String
            Dim GUID As String

            If Not obrigatorio() Then Return False
            GUID = System.Guid.NewGuid.ToString
            endereco = Me.txtEndereco.Text
            If Not UsarCLS.ClienteInsert(UsarCLS.ConexaoDados, UsarCLS.TemWEB, Me.txtNomeCliente.Text, UsarCLS.ConfigUsuarioNome, endereco.Trim, Me.txtBairro.Text, Me.cbCidade.Text, Me.cbEstado.Text, Me.txtCEP.Text, Me.txtDDD.Text, Me.txtTelefone.Text, "", "", "", Me.txtCPF.Text, "", "", False, "", "", True, "", True, True, True, "", "", "", "", UsarCLS.ConfigLoja, Me.txtCNPJ.Text, "", GUID, "", "", False, "", "", "", "", "", "", False, True, "", "", "", "", "", "", Nothing, Nothing, CInt(Util.Numero.c_double(Me.txtNumero.Text)), Me.txtComplemento.Text, 0, 0) Then
                Return False
            End If

            If Not UsarCLS.CampoOptional(UsarCLS.ConexaoDados, "Execute Clientes_Seleciona_Registro_GUID " & crtTexto(GUID) & "," & crtNumero(UsarCLS.ConfigLoja), False, True, "Código Cliente", "Loja", "", "", "", "", "", "", "", "", "", "", "", "", "", "", "", "", "", "", "", "", "", "", "", "", "", "", "", "", "", "", "", "", "", "", "", "", "", "", "", "", "", "", "", "", "", "", "", "", "", "", "", "", "", "", "", "", "", "") Then
                Return False
            End If

            FuncoesDados.ModuloClienteCodigo = UsarCLS.Retorno1
            FuncoesDados.ModuloClienteLoja = UsarCLS.Retorno2
            Return True

        Catch ex As Exception
            MsgBox(ex.Message)
        End Try

    End Function

    ''' <summary>
    ''' Writes only when at least one field differs from the arz snapshot; an unchanged record
    ''' returns True without touching the database. Any exception is reported through MontaMsgErro
    ''' and MontaInsertErro and leaves the result False.
    ''' </summary>
    Private Function ClienteUpdateAtualiza(ByVal Codigo_Cliente As String, ByVal Loja_Cliente As String) As Boolean
        ClienteUpdateAtualiza = False
        UsarCLS.RotinaErro = "ClienteInsertAtualiza1"
        Try
            Dim sql1 As String

            If arzCPF <> txtCPF.Text Or _
                arzCNPJ <> txtCNPJ.Text Or _
                arzIE <> txtIE.Text Or _
                arzNomeCLiente <> txtNomeCliente.Text Or _
                arzDDD <> txtDDD.Text Or _
                arzTelefone <> txtTelefone.Text Or _
                arzCEP <> txtCEP.Text Or _
                arzEndereco <> txtEndereco.Text Or _
                arzNumero <> txtNumero.Text Or _
                arzComplemento <> txtComplemento.Text Or _
                arzBairro <> txtBairro.Text Or _
                arzEstado <> cbEstado.Text Or _
                arzCidade <> cbCidade.Text Then

                sql1 = " SET " & vbCrLf

                sql1 = sql1 & " [CPF] = " & crtTexto(txtCPF.Text) & vbCrLf
                sql1 = sql1 & ",[Data Atualização] = " & crtdtHora(GetDate()) & vbCrLf
                sql1 = sql1 & ",[CGC] = " & crtTexto(txtCNPJ.Text) & vbCrLf
                sql1 = sql1 & ",[Inscrição Estadual] = " & crtTexto(txtIE.Text) & vbCrLf
                sql1 = sql1 & ",[Nome Cliente] = " & crtTexto(txtNomeCliente.Text) & vbCrLf
                sql1 = sql1 & ",[DDD] = " & crtTexto(txtDDD.Text) & vbCrLf
                sql1 = sql1 & ",[Telefone] = " & crtTexto(txtTelefone.Text) & vbCrLf
                sql1 = sql1 & ",[CEP] = " & crtTexto(txtCEP.Text) & vbCrLf
                sql1 = sql1 & ",[Endereço] = " & crtTexto(txtEndereco.Text) & vbCrLf
                sql1 = sql1 & ",[Numero] = " & crtNumeroNullo(txtNumero.Text) & vbCrLf
                sql1 = sql1 & ",[Complemento] = " & crtTexto(txtComplemento.Text) & vbCrLf
                sql1 = sql1 & ",[Bairro] = " & crtTexto(txtBairro.Text) & vbCrLf
                sql1 = sql1 & ",[Estado] = " & crtTexto(cbEstado.Text) & vbCrLf
                sql1 = sql1 & ",[Cidade] = " & crtTexto(cbCidade.Text) & vbCrLf
                ' The [Novo] column is set to 1 when Config_Vendas_Checar_Importacao_Clientes is
                ' on, and to 0 otherwise.
                If UsarCLS.Config_Vendas_Checar_Importacao_Clientes Then sql1 = sql1 & ",[Novo] = 1" & vbCrLf Else sql1 = sql1 & ",[Novo] = 0" & vbCrLf
                If Not UsarCLS.InserirAtualizaRegistro(UsarCLS.ConexaoDados, "UPDATE [Clientes]  " & sql1 & " WHERE [Código Cliente] = " & crtNumero(Codigo_Cliente) & " AND Loja = " & crtNumero(Loja_Cliente), False) Then
                    MsgBox("Erro ao atualizar os dados do cliente !", MsgBoxStyle.Critical, UsarCLS.paf_nome)
                    Exit Function
                End If
            End If
            Return True

        Catch ex As Exception
            UsarCLS.MontaMsgErro(ex.Message, True)
            UsarCLS.MontaInsertErro(ex.Message)
        End Try
    End Function
End Class
