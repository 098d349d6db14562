' Registers a new delivery customer or updates an existing one. On load the form picks the store
' whose records it searches and writes to, sets which address fields can be edited according to
' the delivery configuration, and fills the region, day, year and state lists. It loads an
' existing customer if the caller filled in a code, then puts focus on the first empty phone
' field. When the record is saved, the required fields are checked and a new customer is either
' inserted under a fresh GUID or an existing one is updated. The resulting customer code is left
' in ComCLS.NewRegistroCadastrado before the form closes.
Imports System.Collections
Imports ClassesMisterChefNet
Imports RenroNex
Imports Controles
Imports ProcPAF.FuncoesBD
Imports TalraRel.FuncoesDados
Imports TecladoTouch
Imports Util
Imports ClassesMisterChefNet.Configuracoes
Imports System.Net.Mail
Imports System.Drawing.Bitmap
Imports DevExpress.XtraEditors
Imports Vintasoft.Twain
Imports System.Drawing.Imaging
Imports System.Runtime.InteropServices
Imports System.Data.SqlClient
Imports System.ComponentModel
Imports ElroTor.FuncoesSAT
Imports Fidelidade.Fidelidade
Imports Fidelidade.Models.CadastroDadosCliente
Imports FuncoesSAT

Partial Public Class FRM_Cadastro_Cliente_Entrega
    Inherits DevExpress.XtraEditors.XtraForm

    Private Sub FRM_Cadastro_Clientes_Load(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles MyBase.Load
        ' The skin assembly is registered before any setup runs. If PageLoad returns False the
        ' form closes itself, and any exception thrown here is swallowed without a message.
        DevExpress.Skins.SkinManager.Default.RegisterAssembly(GetType(DevExpress.UserSkins.TaldaviaMisterChefSkindefault).Assembly)
        Try
            If Not PageLoad() Then Me.Close()
        Catch ex As Exception
        End Try
    End Sub

    ''' <summary>
    ''' Returns True only when every step below finishes; an exception shows and logs the message
    ''' and returns False, which makes the Load handler close the form.
    ''' </summary>
    Private Function PageLoad() As Boolean
        PageLoad = False
        Try
            ClasseFuncoesGerais.FormularioProgramaErro = "Cadastro de Novo Cliente"
            ClasseFuncoesGerais.ExeProgramaErro = "Mister Chef Principal"

            ' Store selection: with the central delivery option off the local store is used; with
            ' it on, the configured central store is used, falling back to the local store when
            ' that setting is empty.
            If Not Config.Config_Entrega_Central_de_Entrega_Habilitado Then
                LojaProcuraArz = ClasseFuncoesGerais.ConfigLoja
            Else
                If Config.Config_Entrega_Loja_Central <> "" Then
                    LojaProcuraArz = Config.Config_Entrega_Loja_Central
                Else
                    LojaProcuraArz = ClasseFuncoesGerais.ConfigLoja
                End If
            End If

            ' On a layout failure this returns False before any fields are cleared or combos
            ' filled.
            If Not MontaTela() Then
                MontaMsgBox("Erro ao carregar tela !", 2, Config.paf_nome)
                Exit Function
            End If

            LimpaNewRegistro()
            CarregaTipoMidia(cbTipoMidia)

            txtOperador.Text = Config.ConfigUsuarioNome
            txtDataAtualizacao.Text = Now.ToShortDateString

            'se carregar a regiao
            Dim Query As String = "SELECT Codigo_Regiao, Nome_regiao FROM [Regiao_Cadastro] ORDER BY [NOME_REGIAO]"
            PreencheComboBox(cbRegiao, Query, "Nome_regiao", "Codigo_Regiao")
            ' The first region is selected only when the query returned rows, because setting
            ' SelectedIndex 0 on an empty list throws.
            If cbRegiao.Items.Count > 0 Then
                cbRegiao.SelectedIndex = 0
            End If

            'Montagem dos dias
            Dim l As Integer
            Dim arr As ArrayList
            arr = New ArrayList()
            ' The leading blank entry lets the birth day stay unset, so index n holds day n.
            arr.Add("")
            For l = 1 To 31
                arr.Add(Convert.ToString(l))
            Next
            cbDia.DataSource = arr
            cbDia.SelectedIndex = 0
            'Montagem dos dias

            'Montagem dos Anos
            Dim i As Integer
            Dim arr1 As ArrayList
            arr1 = New ArrayList()
            arr1.Add("")
            ' With a current year Y the list runs from Y-91 to Y, which gives 92 years after the
            ' blank entry.
            For i = (Now.Year - 1) - 90 To Now.Year
                arr1.Add(Convert.ToString(i))
            Next
            cbAno.DataSource = arr1
            cbAno.SelectedIndex = 0
            'Montagem dos Anos

            If txtCodigo.Text <> "" Then
                ' This runs only when a caller filled in txtCodigo before the form loaded, and it
                ' runs before the state list is filled and the default state and city are applied.
                ProcuraDadosCliente()
            End If
            Query = "SELECT [Codigo IBGE] as 'Codigo', [Sigla UF] as 'Sigla' FROM [IBGE UF] order by [Sigla UF] asc"
            PreencheComboBox(cbEstado, Query, "Sigla", "Codigo")
            PreencheUFCidadeDefault()


            ' Focus goes to the first empty field of DDD and phone; when both are filled it goes
            ' to the customer name.
            If txtDDD.Text = "" Then
                LimpaeFoco(txtDDD)
                Me.ActiveControl = txtDDD
            Else
                If txtTelefone.Text = "" Then
                    LimpaeFoco(txtTelefone)
                    Me.ActiveControl = txtTelefone
                Else
                    LimpaeFoco(txtNomeCliente)
                    Me.ActiveControl = txtNomeCliente
                End If
            End If

            PageLoad = True

        Catch ex As Exception
            ClasseFuncoesGerais.MontaMsgErro(ex.Message, True)
            ClasseFuncoesGerais.MontaInsertErro(ex.Message)
        End Try
    End Function

    ''' <summary>
    ''' Returns False only if an exception is raised while setting up the controls.
    ''' </summary>
    Private Function MontaTela() As Boolean
        MontaTela = False
        Try
            ' In street/CEP register mode the address, neighbourhood, fee, city and state controls
            ' are disabled and city and state are greyed, and the footer advertises only the CEP
            ' search.
            If Config.Config_Entrega_Usar_Cadastro_Rua_CEP Then
                txtEndereco.Enabled = False
                txtBairro.Enabled = False
                txtTaxaEntrega.Enabled = False
                cbCidade.Enabled = False
                cbCidade.ForeColor = SystemColors.InactiveCaptionText
                cbEstado.Enabled = False
                cbEstado.ForeColor = cbCidade.ForeColor
                lblEndereco.Text = "Logradouro"
                lblRodaPE.Text = "F2 - Procura CEP  |  F3 - Gravar   "
            Else
                ' With the neighbourhood register in use, the neighbourhood and delivery fee can
                ' be read but not typed into; otherwise both are editable.
                If Config.Config_Entrega_Usar_Cadastro_Bairros Then
                    txtBairro.ReadOnly = True
                    txtTaxaEntrega.ReadOnly = True
                Else
                    txtBairro.ReadOnly = False
                    txtTaxaEntrega.ReadOnly = False
                End If

                txtEndereco.Enabled = True
                lblEndereco.Text = "Endereço"
                lblRodaPE.Text = "F2 - Procura CEP, Bairro  |  F3 - Gravar   "
            End If
            Me.StartPosition = FormStartPosition.CenterScreen

            MontaTela = True
        Catch ex As Exception
        End Try
    End Function

    ''' <summary>
    ''' Date, state and person-type combos are cleared to no selection, while media and dwelling
    ''' type go back to their first item. An exception stops the reset at the failing field without
    ''' a message.
    ''' </summary>
    Private Sub LimpaTxtTela()
        Try
            txtOperador.Text = Config.ConfigUsuarioNome
            txtDataAtualizacao.Text = Now.ToShortDateString
            chkHomem.Checked = False
            txtNomeCliente.Text = ""
            txtEndereco.Text = ""
            txtBairro.Text = ""
            txtCEP.Text = ""
            cbDia.SelectedIndex = -1
            cbMes.SelectedIndex = -1
            cbAno.SelectedIndex = -1
            cbEstado.SelectedIndex = -1
            cbTipoPessoa.SelectedIndex = -1
            txtDDDCelular.Text = ""
            txtTelefoneCelular.Text = ""
            txtDDDComercial.Text = ""
            txtTelefoneComercial.Text = ""
            txtEmail.Text = ""
            txtEmailAlternativo.Text = ""
            txtObservacao.Text = ""
            txtEmail.Text = ""
            txtTaxaEntrega.Text = ""
            txtComplemento.Text = ""
            txtCartaoCredito.Text = ""
            txtNumeroCartaoCredito.Text = ""
            txtCodSegurancaCartao.Text = ""
            txtValidadeCartaoCredito.Text = ""
            cbTipoMidia.SelectedIndex = 0
            cbTipoMoradia.SelectedIndex = 0
            txtCPF.Text = ""
            txtCNPJ.Text = ""

        Catch ex As Exception
        End Try
    End Sub

    Private Sub txtObservacao_KeyDown(ByVal sender As System.Object, ByVal e As System.Windows.Forms.KeyEventArgs) Handles txtObservacao.KeyDown

    End Sub


    ''' <summary>
    ''' Returns False when validation, the insert lookup or the update fails. On success it stores
    ''' the customer code for the caller and closes the form, while an exception leaves the form
    ''' open.
    ''' </summary>
    Private Function ClienteInsertAtualiza() As Boolean
        ClienteInsertAtualiza = False
        Try
            If VerificaTxtObrigatorio() = False Then
                Exit Function
            End If

            ' This GUID is saved with the new record so the database code assigned to it can be
            ' found again afterwards.
            Dim identificador As String = System.Guid.NewGuid.ToString
            Dim BairroCel As String
            BairroCel = txtEndereco.Text
            ' A new record is inserted when there is no customer code or when TelefoneIgualArz is
            ' set; otherwise the existing record is updated.
            If txtCodigo.Text = "" Or TelefoneIgualArz = True Then
                ' For sales orders and quotes the city and state come from the combos and the IE
                ' field is sent. Other callers send the configured city and state and an empty IE.
                ' In both calls the birth date is built from the day text, the month combo's index
                ' and the year text, so day "5", index 3 and year "1980" give "5/3/1980", and
                ' blank selections give "//".
                If FuncoesDados.ComCLS.FrmVenda.ToUpper = "PEDIDOVENDA" Or FuncoesDados.ComCLS.FrmVenda.ToUpper = "ORCAMENTO" Then

                    ' The region passes SelectedValue only when one is selected, and the person
                    ' type passes the combo index; with no selection, CInt(Nothing) sends 0.
                    If Not FuncoesDados.ComCLS.ClienteInsert(Config.ConexaoDados, Config.TemWEB, txtNomeCliente.Text, Config.ConfigUsuarioNome, BairroCel.Trim, txtBairro.Text, cbCidade.Text, cbEstado.Text, txtCEP.Text, txtDDD.Text, txtTelefone.Text, "", txtEmail.Text, "", txtCPF.Text, txtCartaoCredito.Text, txtNumeroCartaoCredito.Text, False, cbDia.Text & "/" & cbMes.SelectedIndex & "/" & cbAno.Text, "", True, txtObservacao.Text, True, chkHomem.Checked, True, txtTaxaEntrega.Text, "", "", "", LojaProcuraArz, txtCNPJ.Text, txtIE.Text, identificador, "", "", False, "", txtCodSegurancaCartao.Text, txtValidadeCartaoCredito.Text, cbTipoMidia.Text, cbTipoMoradia.Text, txtContadorCEP.Text, False, True, "", "", "", "", "", "", Nothing, Nothing, Convert.ToInt32(Numero.c_double(txtNumero.Text)), txtComplemento.Text, 0, 0, CInt(IIf(cbRegiao.SelectedIndex >= 0, cbRegiao.SelectedValue, Nothing)), "", txtDDDCelular.Text, txtTelefoneCelular.Text, Nothing, txtDDDComercial.Text, txtTelefoneComercial.Text, txtEmailAlternativo.Text, CInt(IIf(cbTipoPessoa.SelectedIndex >= 0, cbTipoPessoa.SelectedIndex, Nothing)), 0, chkFidelidadeWeb.Checked, chkCpfNoCupomFiscal.Checked, txtNomeTimeFutebol.Text) Then
                        ClienteInsertAtualiza = False
                        Exit Function
                    End If
                Else
                    If Not FuncoesDados.ComCLS.ClienteInsert(Config.ConexaoDados, Config.TemWEB, txtNomeCliente.Text, Config.ConfigUsuarioNome, BairroCel.Trim, txtBairro.Text, Config.ConfigCidade, Config.ConfigEstado, txtCEP.Text, txtDDD.Text, txtTelefone.Text, "", txtEmail.Text, "", txtCPF.Text, txtCartaoCredito.Text, txtNumeroCartaoCredito.Text, False, cbDia.Text & "/" & cbMes.SelectedIndex & "/" & cbAno.Text, "", True, txtObservacao.Text, True, chkHomem.Checked, True, txtTaxaEntrega.Text, "", "", "", LojaProcuraArz, txtCNPJ.Text, "", identificador, "", "", False, "", txtCodSegurancaCartao.Text, txtValidadeCartaoCredito.Text, cbTipoMidia.Text, cbTipoMoradia.Text, txtContadorCEP.Text, False, True, "", "", "", "", "", "", Nothing, Nothing, Convert.ToInt32(Numero.c_double(txtNumero.Text)), txtComplemento.Text, 0, 0, CInt(IIf(cbRegiao.SelectedIndex >= 0, cbRegiao.SelectedValue, Nothing)), "", txtDDDCelular.Text, txtTelefoneCelular.Text, Nothing, txtDDDComercial.Text, txtTelefoneComercial.Text, txtEmailAlternativo.Text, CInt(IIf(cbTipoPessoa.SelectedIndex >= 0, cbTipoPessoa.SelectedIndex, Nothing)), 0, chkFidelidadeWeb.Checked, chkCpfNoCupomFiscal.Checked, txtNomeTimeFutebol.Text) Then
                        ClienteInsertAtualiza = False
                    End If
                End If

                ' Finds the new customer by its GUID within LojaProcuraArz, the same store used
                ' for the insert.
                If Not FuncoesDados.ComCLS.ProcuraCampoBD1("Código Cliente", Config.ConexaoDados, "Execute Clientes_Seleciona_Registro_GUID " & crtTexto(identificador) & "," & crtNumero(LojaProcuraArz), Config.TemWEB, True) Then

                    ClienteInsertAtualiza = False
                    Exit Function

                End If

            Else
                ' The update path writes the existing code into Retorno1, so both paths leave the
                ' code where the next line reads it.
                If Not AtualizarCliente() Then
                    Exit Function
                End If
                FuncoesDados.ComCLS.Retorno1 = txtCodigo.Text
            End If
            ' The caller reads the saved or updated customer code from NewRegistroCadastrado once
            ' this form has closed.
            FuncoesDados.ComCLS.NewRegistroCadastrado = FuncoesDados.ComCLS.Retorno1

            ClienteInsertAtualiza = True


            Me.Close()
        Catch ex As Exception
            ClasseFuncoesGerais.MontaMsgErro(ex.Message, True)
            ClasseFuncoesGerais.MontaInsertErro(ex.Message)
        End Try
    End Function

End Class
