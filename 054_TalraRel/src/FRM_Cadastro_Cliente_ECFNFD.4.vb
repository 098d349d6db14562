' A customer entry form that loads an existing customer into its fields, looks customers up by CPF
' or CNPJ when Enter is pressed, and saves new ones. A lookup goes from the txtCPF/txtCNPJ key
' handlers to Pesquisa_Cliente. That runs Pesquisa_Clientes_Texto and, based on the row count,
' offers to register, opens the search screen through pesquisa(False), or loads the single match
' through pesquisa(True). pesquisa reads the record through ComCLS.CampoOptional, stores its
' Retorno values in the arz fields, then copies them into the controls. ClienteInsertAtualiza
' saves with a fresh GUID and reads the new code and store back by that GUID. ModuloClienteCodigo,
' ModuloClienteLoja and NewCliente are shared by all these paths and decide which lookups run.
Imports ClassesMisterChefNet
Imports Util
Imports ClassesMisterChefNet.Configuracoes
Imports Controles
Imports System.ComponentModel
Imports System.Data.SqlClient
Imports EmissorEletronico
Imports RenroNex.Extensions

Partial Public Class FRM_Cadastro_Cliente_ECFNFD
    Inherits DevExpress.XtraEditors.XtraForm

    'Começo da pesquisa por REFERENCIA
    Private Sub pesquisa(ByVal abertura As Boolean, Optional ByVal CPF As String = "", Optional ByVal CNPJ As String = "") 'Abertura indica se acabou de entrar na tela ou se ta pesquisando por REFERENCIA
        ' Any exception here is swallowed by the empty Catch, so loading stops silently and leaves
        ' whatever fields were already filled.
        Try

            ' On opening, the key comes from ModuloClienteCodigo/ModuloClienteLoja. Otherwise
            ' TelaPesquisaCliente is shown, and nothing is loaded when it returns False. Either
            ' way, the query below reads Config.ClienteNumeroCFG and Config.ClienteLojaCFG.
            If abertura = True Then
                Config.ClienteNumeroCFG = ModuloClienteCodigo
                Config.ClienteLojaCFG = ModuloClienteLoja
            Else
                If Not TelaPesquisaCliente(0, ClasseFuncoesGerais.ConfigLoja, False, CPF, CNPJ) Then
                    Exit Sub
                End If
            End If

            ' The labels are matched by position to ComCLS.Retorno1, Retorno2 and so on, as the
            ' assignments below show: label 7 "CPF" goes to Retorno7, label 8 "CGC" to Retorno8,
            ' and "Código Cliente" at position 16 to Retorno16. The trailing empty strings fill
            ' unused slots. A False result runs BloqueiaCampos(False) instead.
            If ComCLS.CampoOptional(Config.ConexaoDados, "Execute Clientes_Seleciona_Registro " & Formata_Numerico_Dados(Config.ClienteNumeroCFG) & "," & Formata_Numerico_Dados(Config.ClienteLojaCFG), False, False _
                                   , "Nome Cliente", "Telefone", "Endereço", "Cidade", "Estado", "CEP", "CPF", "CGC", "Inscrição Estadual", "Bairro", "DDD", "Numero", "Complemento", "IBGE Municipio", "IBGE UF", "Código Cliente", "e-mail", "Data Nascimento", "NomeTimeFutebol", "", "", "", "", "", "", "", "", "", "", "", "", "", "", "", "", "", "", "", "", "", "", "", "", "", "", "", "", "", "", "", "", "", "", "", "", "", "", "", "") = True Then

                arzCPF = ComCLS.Retorno7 : arzCNPJ = ComCLS.Retorno8 : arzIE = ComCLS.Retorno9 : arzNomeCLiente = ComCLS.Retorno1 : arzDDD = ComCLS.Retorno11
                arzTelefone = ComCLS.Retorno2 : arzCEP = ComCLS.Retorno6 : arzEndereco = ComCLS.Retorno3 : arzNumero = ComCLS.Retorno12 : arzComplemento = ComCLS.Retorno13
                arzBairro = ComCLS.Retorno10 : arzEstado = ComCLS.Retorno5 : arzCidade = ComCLS.Retorno4 : arzEmail = ComCLS.Retorno17 : arzDataNascimento = ComCLS.Retorno18
                arzNomeTimeFutebol = ComCLS.Retorno19


                ' The date combos are cleared first so a customer without a birth date does not
                ' keep the previous customer's date.
                cboDia.SelectedIndex = -1 : cboMes.SelectedIndex = -1 : cboAno.SelectedIndex = -1

                ' "01/01/1900" counts as no date. Month and day indexes assume the combos list
                ' 1–12 and 1–31 from index 0. For example, a date read as 15 March 1990 selects
                ' the year item with text "1990", month index 2 and day index 14.
                If (Not String.IsNullOrWhiteSpace(arzDataNascimento)) AndAlso (arzDataNascimento <> "01/01/1900") Then
                    Dim dtAux As DateTime
                    ' The implicit String-to-DateTime conversion uses the current culture. A text
                    ' it cannot read throws into the outer Catch, which skips filling every field
                    ' below.
                    dtAux = arzDataNascimento
                    Me.cboAno.SelectedIndex = Me.cboAno.FindStringExact(Convert.ToString(dtAux.Year))
                    Me.cboMes.SelectedIndex = dtAux.Month - 1
                    Me.cboDia.SelectedIndex = dtAux.Day - 1
                End If


                txtNomeCliente.Text = arzNomeCLiente
                ModuloClienteCodigo = ComCLS.Retorno16 'codigo 
                ' After a search, the store is replaced by ClasseFuncoesGerais.ConfigLoja. On
                ' opening, ModuloClienteLoja keeps the value it came with.
                If abertura = False Then 'Se foi pesquisa por limpa campos mantem loja antiga 
                    ModuloClienteLoja = ClasseFuncoesGerais.ConfigLoja 'caso contrario pega a loja configurada 
                End If
                txtTelefone.Text = arzTelefone
                txtEndereco.Text = arzEndereco
                If arzEstado <> "" Then
                    ' FindString matches by prefix. When there is no match, index 0 is selected
                    ' instead of leaving the combo empty.
                    cbEstado.SelectedIndex = cbEstado.FindString(arzEstado)
                    If cbEstado.SelectedIndex = -1 Then 'se nao achar da erro como se fosse vazio ""
                        cbEstado.SelectedIndex = 0
                    End If
                End If
                If arzCidade <> "" Then
                    cbCidade.SelectedIndex = cbCidade.FindString(arzCidade)
                    If cbCidade.SelectedIndex = -1 Then 'se nao achar da erro como se fosse vazio ""
                        cbCidade.SelectedIndex = 0
                    End If
                End If
                txtCEP.Text = arzCEP
                ' Spaces are removed. A value that already contains "." is shown as stored, and
                ' plain digits are formatted by StringToCPF.
                If Not String.IsNullOrWhiteSpace(arzCPF) Then
                    arzCPF = arzCPF.Replace(" ", "")
                End If
                If arzCPF.Contains(".") Then
                    txtCPF.Text = arzCPF
                Else
                    If Not String.IsNullOrWhiteSpace(arzCPF) Then
                        txtCPF.Text = arzCPF.StringToCPF()
                    End If
                End If

                'arzCNPJ
                If Not String.IsNullOrWhiteSpace(arzCNPJ) Then
                    ' CNPJ follows the same rule as CPF: spaces removed, dotted values kept, bare
                    ' digits formatted by StringToCNPJ.
                    arzCNPJ = arzCNPJ.Replace(" ", "")
                End If
                If arzCNPJ.Contains(".") Then
                    txtCNPJ.Text = arzCNPJ
                Else
                    If Not String.IsNullOrWhiteSpace(arzCNPJ) Then
                        txtCNPJ.Text = arzCNPJ.StringToCNPJ()
                    End If
                End If

                ' With no CPF/CNPJ argument (opening or menu search), the person type follows the
                ' CNPJ box: non-blank gives index 1, blank gives index 0. A CNPJ lookup forces
                ' index 1. A CPF lookup leaves the type unchanged.
                If (CPF = "" And CNPJ = "") Then
                    If txtCNPJ.Text <> "" Then
                        cbFisicaJuridica.SelectedIndex = 1
                    End If

                    If txtCNPJ.Text.Trim() <> "" Then
                        'se tem valor de CNPJ, utiliza juridica
                        cbFisicaJuridica.SelectedIndex = 1
                    Else
                        cbFisicaJuridica.SelectedIndex = 0
                    End If
                Else
                    If (CNPJ <> "") Then
                        cbFisicaJuridica.SelectedIndex = 1
                    End If
                End If


                txtIE.Text = arzIE
                txtBairro.Text = arzBairro
                ' DDD is only overwritten when the record has one, so a DDD already in the box
                ' (for example from PreencheUFCidadeDefault) is kept otherwise.
                If arzDDD <> "" Then
                    txtDDD.Text = arzDDD
                End If
                txtNumero.Text = arzNumero
                txtComplemento.Text = arzComplemento
                txtEmail.Text = arzEmail
                txtNomeTimeFutebol.Text = arzNomeTimeFutebol

                ' The argument to DesbloqueiaCampos depends on whether both the CPF and CNPJ boxes
                ' ended up blank.
                If SeVazio(txtCPF.Text.Trim) = True And SeVazio(txtCNPJ.Text.Trim) = True Then
                    DesbloqueiaCampos(True)
                Else
                    DesbloqueiaCampos(False)
                End If

            Else
                BloqueiaCampos(False)
            End If
        Catch ex As Exception
        End Try
    End Sub


    Private Sub btnMenu_Pesquisa_Cliente_ItemClick(sender As System.Object, e As DevExpress.XtraBars.ItemClickEventArgs) Handles btnMenu_Pesquisa_Cliente.ItemClick
        'REFERENCIA
        pesquisa(False)
    End Sub

    Private Sub btnMenu_Consumidor_Padrao_ItemClick(sender As System.Object, e As DevExpress.XtraBars.ItemClickEventArgs) Handles btnMenu_Consumidor_Padrao.ItemClick
        defaultConsumidor()
    End Sub

    Private Sub btnMenu_Cadastro_Cliente_ItemClick(sender As System.Object, e As DevExpress.XtraBars.ItemClickEventArgs) Handles btnMenu_Cadastro_Cliente.ItemClick
        AbreTelaCadastroClientes()
    End Sub

    ''' <summary>
    ''' Declared as Function but returns nothing. The first argument to TelaCadastroClientes is True
    ''' when ChecaDireitoAcesso returns False for "CADASTRO DE CLIENTES". Afterwards, the form
    ''' reloads from ModuloClienteCodigo when that is non-empty.
    ''' </summary>
    Private Function AbreTelaCadastroClientes()
        Try
            If ComCLS.ChecaDireitoAcesso("CADASTRO DE CLIENTES", Config.ConfigUsuarioCodigo, "", 0, 0, 0, 1) = False Then
                TelaCadastroClientes(True, Config.TemWEB)
            Else
                TelaCadastroClientes(False, Config.TemWEB)
            End If
            If ModuloClienteCodigo <> "" Then
                pesquisa(True)
            End If
        Catch ex As Exception
            MsgBox(ex.Message)
        End Try
    End Function

    ''' <summary>
    ''' Sets state, city and DDD to the configured defaults and clears the name and document fields.
    ''' After Formulario.evento(), it closes the form if finaliza(False) succeeds.
    ''' </summary>
    Private Sub defaultConsumidor()
        PreencheUFCidadeDefault()
        txtNomeCliente.Text = ""
        txtCNPJ.Text = ""
        txtIE.Text = ""
        txtCPF.Text = ""
        Formulario.evento()

        If finaliza(False) = True Then
            Me.Close()
            Exit Sub
        End If

    End Sub

    Private Sub cbCidade_KeyDown(sender As Object, e As System.Windows.Forms.KeyEventArgs) Handles cbCidade.KeyDown
        If e.KeyCode = Keys.Enter Then
            ' Enter is turned into a Tab keystroke so focus moves to the next control.
            SendKeys.Send("{Tab}")
            e.Handled = False
        End If
    End Sub

    Private Sub txtBairro_KeyDown(sender As Object, e As System.Windows.Forms.KeyEventArgs) Handles txtBairro.KeyDown
        Try
            ' Enter in the neighbourhood box finishes the entry only while cbEstado is disabled.
            If e.KeyCode = Keys.Enter And cbEstado.Enabled = False Then
                If finaliza(True) = True Then
                    Me.Close()
                End If
                e.Handled = False
            End If
        Catch ex As Exception
            MsgBox(ex.Message)
        End Try

    End Sub

    Private Sub cbFisicaJuridica_KeyPress(ByVal sender As System.Object, ByVal e As System.Windows.Forms.KeyPressEventArgs) Handles cbFisicaJuridica.KeyPress

        ' Chr(13) is Enter. Setting Handled to True stops the Enter character itself from reaching
        ' the combo after the Tab is sent.
        If e.KeyChar = Chr(13) Then
            System.Windows.Forms.SendKeys.Send("{Tab}")
            e.Handled = True

        End If

    End Sub

    Private Sub cbEstado_KeyDown(sender As Object, e As System.Windows.Forms.KeyEventArgs) Handles cbEstado.KeyDown
        If e.KeyCode = Keys.Enter Then
            SendKeys.Send("{Tab}")
            e.Handled = False
        End If
    End Sub

    Private Sub cbEstado_SelectedIndexChanged(sender As Object, e As System.EventArgs) Handles cbEstado.SelectedIndexChanged

        Try
            ' While the combo is being bound, SelectedValue is a DataRowView and is skipped.
            ' Otherwise, cities are loaded whose IBGE code starts with the state value; for
            ' example, a value of 12 keeps codes beginning with "12". The value is concatenated
            ' straight into the SQL text.
            If cbEstado.SelectedValue.ToString <> "System.Data.DataRowView" AndAlso cbEstado.SelectedValue >= 0 Then
                PreencheComboBox(cbCidade, "SELECT [Codigo IBGE] as 'Codigo', [Municipio] as 'Cidade' FROM [IBGE Municipio] where left(cast([Codigo IBGE] as nvarchar),2) = '" & cbEstado.SelectedValue & "' order by [Municipio] asc", "Cidade", "Codigo")
            End If
        Catch ex As Exception

        End Try

    End Sub

    Private Sub PreencheUFCidadeDefault()
        ' State is set before city because changing cbEstado reloads cbCidade through
        ' SelectedIndexChanged, so the city is searched in the refreshed list.
        cbEstado.SelectedIndex = cbEstado.FindString(Config.ConfigEstado)
        cbCidade.SelectedIndex = cbCidade.FindString(Config.ConfigCidade)
        txtDDD.Text = Config.ConfigDDD
    End Sub

    Private Sub FRM_Cadastro_Cliente_ECFNFD_Closing(ByVal sender As System.Object, ByVal e As System.ComponentModel.CancelEventArgs) Handles Me.Closing
        ' Every close is cancelled unless allowClose is True, so the Me.Close() calls in this
        ' class only take effect when it was set beforehand.
        If allowClose = True Then
            e.Cancel = False
        Else
            e.Cancel = True
        End If
        Exit Sub
    End Sub

    Private Sub txtCPF_KeyDown(sender As Object, e As KeyEventArgs) Handles txtCPF.KeyDown
        Try
            If e.KeyCode = Keys.Enter Then
                ' A lookup runs only when no new customer is being registered and none is loaded.
                ' In registration mode, Enter clears and focuses the name box instead.
                If NewCliente = False And ModuloClienteCodigo = "" Then
                    Pesquisa_Cliente(txtCPF.Text, "")
                End If
                If NewCliente = True Then
                    FuncoesDados.LimpaeFoco(txtNomeCliente, False)
                End If
                Exit Sub
            End If

        Catch ex As Exception
            MsgBox(ex.Message)
        End Try
    End Sub

    Private Sub txtCNPJ_KeyDown(sender As Object, e As KeyEventArgs) Handles txtCNPJ.KeyDown
        Try
            If e.KeyCode = Keys.Enter Then
                ' As with CPF, a CNPJ lookup is skipped once a customer is loaded or registration
                ' has started.
                If NewCliente = False And ModuloClienteCodigo = "" Then
                    Pesquisa_Cliente("", txtCNPJ.Text)
                End If

            End If

        Catch ex As Exception
            MsgBox(ex.Message)
        End Try
    End Sub

    'NOVA PESQUISA
    Private Function Pesquisa_Cliente(ByVal CPF As String, ByVal CNPJ As String)
        ' The CPF/CNPJ arguments only choose the branch; validation and the query read the text
        ' boxes. An invalid CPF shows a message and refocuses its box, while an invalid CNPJ
        ' returns without a message.
        Try
            'CPF
            If CPF <> "" Then
                If ComCLS.ValidaCPF(txtCPF.Text) = False Then
                    MsgBox("CPF Invalido, Tente Novamente!")
                    txtCPF.Focus()
                    Exit Function
                End If
            End If

            'CNPJ
            If CNPJ <> "" Then
                If ComCLS.ValidaCNPJ(txtCNPJ.Text) = False Then
                    Exit Function
                End If
            End If

            Dim selec As String = ""

            If CPF <> "" Then
                ' Punctuation is removed before the search, so "111.222.333-44" is sent as
                ' "11122233344". The CNPJ branch also removes "/".
                selec = "Execute Pesquisa_Clientes_Texto " & Texto.banco("CPF", 0, False) & "," & Texto.banco(txtCPF.Text.Replace(".", "").Replace("-", ""), 0, False) & "," & Numero.banco(ClasseFuncoesGerais.ConfigLoja, False)
            ElseIf CNPJ <> "" Then
                selec = "Execute Pesquisa_Clientes_Texto " & Texto.banco("CNPJ", 0, False) & "," & Texto.banco(txtCNPJ.Text.Replace(".", "").Replace("-", "").Replace("/", ""), 0, False) & "," & Numero.banco(ClasseFuncoesGerais.ConfigLoja, False)
            Else

                ' With neither document given, focus returns to the box for the current person
                ' type and no query runs.
                If cbFisicaJuridica.SelectedIndex = 0 Then
                    FuncoesDados.LimpaeFoco(txtCPF, False)
                Else
                    FuncoesDados.LimpaeFoco(txtCNPJ, False)
                End If

                DesbloqueiaCampos(True)
                Exit Function
            End If


            Dim B As New Util.Banco(Config.ConexaoDados)
            Dim ds As DataSet
            ds = B.ds(selec, False)

            ' The row count decides the path: zero asks whether to register, more than one opens
            ' the search screen filtered by the document, and exactly one loads that customer
            ' directly.
            If ds.Tables(0).Rows.Count = 0 Then

                Dim ResultadoMSG As MsgBoxResult
                ResultadoMSG = MsgBox("Cliente não encontrado em nossa base de dados, deseja cadastrar ?", MsgBoxStyle.YesNo + MsgBoxStyle.Question, Config.paf_nome)

                If ResultadoMSG = MsgBoxResult.Yes Then
                    ' Answering Yes sets NewCliente, which stops further document lookups and
                    ' sends Enter in txtCPF to the name box.
                    NewCliente = True
                Else
                    If cbFisicaJuridica.SelectedIndex = 0 Then
                        FuncoesDados.LimpaeFoco(txtCPF, False)
                    Else
                        FuncoesDados.LimpaeFoco(txtCNPJ, False)
                    End If
                End If


                DesbloqueiaCampos(True)
            ElseIf ds.Tables(0).Rows.Count > 1 Then
                pesquisa(False, CPF, CNPJ)
            ElseIf ds.Tables(0).Rows.Count = 1 Then
                ' The code and store are taken from the single row before pesquisa(True) reads
                ' them as its key.
                ModuloClienteCodigo = ds.Tables(0).Rows(0).Item("Código CLiente")
                ModuloClienteLoja = ds.Tables(0).Rows(0).Item("loja")
                pesquisa(True, CPF, CNPJ)
                If cbFisicaJuridica.SelectedIndex = 0 Then
                    FuncoesDados.LimpaeFoco(txtCPF, False)
                Else
                    FuncoesDados.LimpaeFoco(txtCNPJ, False)
                End If
            End If

            'Mem Leak
            If Not ds Is Nothing Then
                ' Only the paths that reach the query get here; the early exits above return
                ' before a DataSet exists.
                ds.Dispose()
            End If

        Catch ex As Exception
            MsgBox(ex.Message)
        End Try
    End Function

    Private Sub btnMenu_Limpa_campos_ItemClick(ByVal sender As System.Object, ByVal e As DevExpress.XtraBars.ItemClickEventArgs) Handles btnMenu_Limpa_campos.ItemClick
        Try
            limpa()
            ' Clearing the code and store lets the Enter lookups in txtCPF/txtCNPJ run again.
            ModuloClienteCodigo = ""
            ModuloClienteLoja = ""
            If cbFisicaJuridica.SelectedIndex = 0 Then
                FuncoesDados.LimpaeFoco(txtCPF, False)
            Else
                FuncoesDados.LimpaeFoco(txtCNPJ, False)
            End If
            NewCliente = False
        Catch ex As Exception
            MsgBox(ex.Message)
        End Try
    End Sub

    Private Function ClienteInsertAtualiza() As Boolean
        ' Returns True only after obrigatorio passes, the birth date parses, the insert succeeds
        ' and the new row is read back. Any failure or exception leaves False.
        ClienteInsertAtualiza = False
        Dim GUID, dataNascimento, endereco As String
        Try

            'Funcao para montar o text pra insert
            If obrigatorio() = False Then
                ClienteInsertAtualiza = False
                Exit Function
            End If

            ' The new GUID tags the inserted row so it can be found again with
            ' Clientes_Seleciona_Registro_GUID, which returns the generated code.
            GUID = System.Guid.NewGuid.ToString()

            endereco = txtEndereco.Text

            dataNascimento = ""
            ' An unparseable birth date stops the save with a message.
            If GetDataNascimento(dataNascimento) = False Then
                MsgBox("Data de nascimento inválida, verifique dia, mês e ano!", MsgBoxStyle.Exclamation, Config.paf_nome)
                cboDia.Focus()
                ClienteInsertAtualiza = False
                Exit Function
            End If
#Region "Insert/Atualiza"
            ' Arguments are positional. The street number goes through Numero.c_double and CInt,
            ' and the person type is passed both as the selected item and as the integer
            ' SelectedValue. Case True continues to the read-back.
            Select Case ComCLS.ClienteInsert(Config.ConexaoDados, Config.TemWEB, txtNomeCliente.Text, Config.ConfigUsuarioNome, endereco.Trim, txtBairro.Text, cbCidade.Text, cbEstado.Text, txtCEP.Text, txtDDD.Text, txtTelefone.Text, "", txtEmail.Text, "", txtCPF.Text, "", "", False, dataNascimento,
                                              cbFisicaJuridica.SelectedItem, True, "", True, True, True, "", "", "", "", ClasseFuncoesGerais.ConfigLoja, txtCNPJ.Text, txtIE.Text, GUID, "", "", False, "", "", "", "", "", "", False, True, "", "", "", "", "", "", Nothing, Nothing, CInt(Numero.c_double(txtNumero.Text)), txtComplemento.Text, 0, 0, 0,
                                              "", "", "", "", "", "", "", CInt(cbFisicaJuridica.SelectedValue), 0, False, True, txtNomeTimeFutebol.Text)
                Case True
                Case False
                    ClienteInsertAtualiza = False
                    Exit Function
            End Select
#End Region

            If ComCLS.CampoOptional(Config.ConexaoDados, "Execute Clientes_Seleciona_Registro_GUID " & crtTexto(GUID) & "," & crtNumero(ClasseFuncoesGerais.ConfigLoja), False, True, "Código Cliente", "Loja", "", "", "", "", "", "",
                                   "", "", "", "", "", "", "", "", "", "", "", "", "", "", "", "", "", "", "", "", "", "", "",
                                   "", "", "", "", "", "", "", "", "", "", "", "", "", "", "", "", "", "", "", "", "", "", "",
                                   "", "", "") = False Then
                ClienteInsertAtualiza = False
                Exit Function
            End If


            ' Retorno1 and Retorno2 hold "Código Cliente" and "Loja" in the label order of the
            ' call above.
            ModuloClienteCodigo = ComCLS.Retorno1
            ModuloClienteLoja = ComCLS.Retorno2
            ClienteInsertAtualiza = True
        Catch ex As Exception
            MsgBox(ex.Message)
        End Try
    End Function

    Private Function GetDataNascimento(ByRef dataNascimento As String) As Boolean

        ' When all three combos are empty, the date is "" and counts as valid. Otherwise the day,
        ' month and year texts are joined as "day/month/year" and parsed with the current culture.
        If (cboDia.Text.Length > 0) Or (cboMes.Text.Length > 0) Or (cboAno.Text.Length > 0) Then

            Dim validDateTime As DateTime
            Dim dt As String() = New String(4) {}
            dt(0) = cboDia.Text
            dt(1) = "/"
            dt(2) = cboMes.Text
            dt(3) = "/"
            dt(4) = cboAno.Text

            If (DateTime.TryParse(String.Concat(dt), validDateTime) = False) Then
                Return False
            Else
                ' The stored value is the parsed date re-rendered as a current-culture short date,
                ' not the raw combo texts.
                dataNascimento = validDateTime.ToShortDateString
                Return True
            End If

        End If

        dataNascimento = ""
        Return True

    End Function

End Class
