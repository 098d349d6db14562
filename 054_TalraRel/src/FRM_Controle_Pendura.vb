' Looks up one customer by phone, customer code or external code and shows their credit, limit,
' blocked flag and open penduras, with the products of the selected pendura. Enter in a search box
' goes through AnalisaEnterBusca to SelecionaRegistro, which runs the Seleciona_Cliente_Codigo
' procedure. No match shows a message, several matches open the search window through
' TelaPesquisa, and one match fills the fields and calls CarregaGradePenduras to load and total
' the pendura list. The TextChanged handlers tie the three search boxes together: once a customer
' name is shown, editing any box clears the others. RotinaErro is reset at the start of each
' routine and read by the shared error helpers.
Imports FuncoesDados
Imports FuncoesDados.UsarCLS
Partial Public Class FRM_Controle_Pendura
    Inherits DevExpress.XtraEditors.XtraForm

#Region " Windows Form Designer generated code "

    Private Sub FRM_Controle_Pendura_Load(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles MyBase.Load
        Try

            ' A False result from PageLoad means its setup threw and was already reported, so the
            ' form closes instead of staying half initialised.
            If PageLoad() = False Then
                Me.Close()
            End If

        Catch ex As Exception

        End Try
    End Sub

#End Region

#Region "Rotina de Carregamento"

    Private Function PageLoad() As Boolean
        PageLoad = False

        RotinaErro = "PageLoad"

        Try
            ' These shared error-context values are set before any step that can throw, so the
            ' catch below reports under this screen.
            FormularioProgramaErro = "Controle de Penduras"
            ExeProgramaErro = "TalraRel"

            ' The screen opens empty, with every amount shown as a formatted zero.
            LimpaCampos(True, True, True)

            'Posiciona o Cursor
            Select Case Config_Vendas_Busca_Padrao_Pedura
                Case 0 ' Código Cliente
                    txtCodigo.Focus()
                Case 1 ' Código Externo
                    txtCodigoExterno.Focus()
                Case Else ' Telefone
                    txtTelefone.Focus()
            End Select

            PageLoad = True
        Catch ex As Exception
            MontaMsgErro(ex.Message, True)
            MontaInsertErro(ex.Message)
        End Try

    End Function
#End Region

#Region "Rotina de Limpeza dos Campos"

    Private Sub PbMenuCancela_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles PbMenuCancela.Click
        Try
            ' Cancel clears every field and always goes to the phone box, whatever default
            ' PageLoad used.
            LimpaCampos(True, True, True)
            txtTelefone.Focus()
        Catch ex As Exception

        End Try
    End Sub

    Private Sub LimpaCampos(ByVal LimpaTelefone As Boolean, ByVal LimpaCodigo As Boolean, ByVal LimpaCodigoExterno As Boolean)
        RotinaErro = "LimpaCampos"
        Try

            ' The name is cleared first on purpose. Each search box's TextChanged handler calls
            ' LimpaCampos only while a name is shown, so clearing the boxes afterwards does not
            ' start nested clears.
            txtNomeCliente.Text = ""
            If LimpaTelefone Then txtTelefone.Text = ""
            If LimpaCodigo Then txtCodigo.Text = ""
            If LimpaCodigoExterno Then txtCodigoExterno.Text = ""

            txtCreditos.Text = FormatNumber(0, )
            txtTotalPendurado.Text = FormatNumber(0, )
            txtLimite.Text = FormatNumber(0, )
            txtTotalPermitido.Text = FormatNumber(0, )

            chkBloqueado.Checked = False

            txtTotalPagamento.Text = FormatNumber(0, )

            ' Clearing the pendura list, its copy and the product list together keeps the grids
            ' from showing rows of a previous customer.
            ListaPenduras.Items.Clear()
            ListaPendurasCopia.Items.Clear()
            ListaProdutos.Items.Clear()
        Catch ex As Exception
            MontaMsgErro(ex.Message, True)
            MontaInsertErro(ex.Message)
        End Try
    End Sub
#End Region

#Region "Habilita/Desabilita Campos"

    Private Sub HabilitaTxt()

        Try
            txtTelefone.Enabled = True
            txtCodigo.Enabled = True
            txtCodigoExterno.Enabled = True

        Catch ex As Exception

        End Try

    End Sub

    Private Sub DesabilitaTxt()

        Try
            txtTelefone.Enabled = False
            txtCodigo.Enabled = False
            txtCodigoExterno.Enabled = False

        Catch ex As Exception

        End Try


    End Sub
#End Region

#Region " Rotina de Selecão de Registro "

    Private Sub ParaFoco(ByVal BuscaPor As String)
        Try
            ' The boxes are re-enabled and pending events processed before Focus, because a
            ' disabled control cannot take focus.
            HabilitaTxt()
            Application.DoEvents()

            Select Case BuscaPor
                Case "Telefone"
                    txtTelefone.Focus()
                Case "Código"
                    txtCodigo.Focus()
                Case "Código Externo"
                    txtCodigoExterno.Focus()
            End Select
        Catch ex As Exception

        End Try


    End Sub

    ''' <summary>
    ''' After a successful search, focus moves to the next box: phone goes to code, code goes to
    ''' external code, and external code stays where it is.
    ''' </summary>
    Private Sub ParaFocoProxiomo(ByVal BuscaPor As Object)
        Try
            HabilitaTxt()
            Application.DoEvents()


            Select Case BuscaPor
                Case "Telefone"
                    txtCodigo.Focus()
                Case "Código"
                    txtCodigoExterno.Focus()
                Case "Código Externo"
                    txtCodigoExterno.Focus()
            End Select
        Catch ex As Exception

        End Try


    End Sub

    Private Sub txtTelefone_KeyDown(ByVal sender As System.Object, ByVal e As System.Windows.Forms.KeyEventArgs) Handles txtTelefone.KeyDown
        Try
            If e.KeyCode = Keys.Enter Then
                AnalisaEnterBusca("Telefone")
                ' Leaving Handled False lets the Enter key continue through normal processing
                ' after the search.
                e.Handled = False
            End If

        Catch ex As Exception

        End Try
    End Sub

    Private Sub txtCodigo_KeyDown(ByVal sender As System.Object, ByVal e As System.Windows.Forms.KeyEventArgs) Handles txtCodigo.KeyDown
        Try
            If e.KeyCode = Keys.Enter Then
                AnalisaEnterBusca("Código")
                e.Handled = False
            End If

        Catch ex As Exception

        End Try
    End Sub

    Private Sub txtCodigoExterno_KeyDown(ByVal sender As System.Object, ByVal e As System.Windows.Forms.KeyEventArgs) Handles txtCodigoExterno.KeyDown
        Try
            If e.KeyCode = Keys.Enter Then
                AnalisaEnterBusca("Código Externo")
                e.Handled = False
            End If
        Catch ex As Exception

        End Try
    End Sub

    Private Function AnalisaEnterBusca(ByVal BuscarPor As String) As Boolean
        Dim PesquisaTelefone As String, PesquisaNome As String
        AnalisaEnterBusca = False

        RotinaErro = "AnalisaEnterBusca"

        Try

            ' Phone and external code go in the text slot and the customer code in the numeric
            ' slot. BuscarPor is sent along so the procedure knows which slot to match. An empty
            ' box leaves without a search.
            Select Case BuscarPor
                Case "Telefone"
                    If txtTelefone.Text = "" Then
                        Exit Function
                    Else
                        PesquisaTelefone = ""
                        PesquisaNome = txtTelefone.Text
                    End If
                Case "Código"
                    If txtCodigo.Text = "" Then
                        Exit Function
                    Else
                        PesquisaTelefone = txtCodigo.Text
                        PesquisaNome = ""
                    End If
                Case "Código Externo"
                    If txtCodigoExterno.Text = "" Then
                        Exit Function
                    Else
                        PesquisaTelefone = ""
                        PesquisaNome = txtCodigoExterno.Text
                    End If
            End Select

            ' The boxes are locked while the lookup runs so typing cannot change them mid-search.
            ' The Finally block unlocks them on every exit, including the early ones.
            DesabilitaTxt()

            If SelecionaRegistro(BuscarPor, PesquisaTelefone, PesquisaNome) = False Then
                Exit Function
            End If

            ' Focus moves on only after a successful lookup. On failure SelecionaRegistro has
            ' already placed focus itself when nothing was found.
            ParaFocoProxiomo(BuscarPor)

            AnalisaEnterBusca = True

        Catch ex As Exception
            MontaMsgErro(ex.Message, True)
            MontaInsertErro(ex.Message)
        Finally
            HabilitaTxt()
        End Try

    End Function

    ''' <summary>
    ''' Pesquisa_1 is formatted as a number and TextoPesquisa_2 as text. They are passed to the
    ''' procedure with the search mode and ConfigLoja as its store argument.
    ''' </summary>
    Private Function SelecionaRegistro(ByVal PesquisarPor As String, ByVal Pesquisa_1 As String, ByVal TextoPesquisa_2 As String) As Boolean
        SelecionaRegistro = False

        RotinaErro = "SelecionaRegistro"

        Try
            Dim TmpSql As String
            Dim DsData As DataSet


            'Carrega Informações Gerais do Cliente
            TmpSql = "Execute Seleciona_Cliente_Codigo " _
                                       & Formata_Texto_Dados(PesquisarPor) & "," _
                                       & Formata_Numerico_Dados(Pesquisa_1) & "," _
                                       & Formata_Texto_Dados(TextoPesquisa_2) & "," _
                                       & Formata_Numerico_Dados(UsarCls.ConfigLoja)

            DsData = UsarCls.RetornaDataSet(ConexaoDados, TmpSql, TemWeb, True)


            ' No match warns the user and puts focus back in the box that was searched.
            If DsData.Tables(0).Rows.Count = 0 Then
                MontaMsgBox("Cliente não cadastrado!", 2, paf_nome)
                ParaFoco(PesquisarPor)
                Exit Function
            End If

            ' Several matches open the search window, seeded with the searched phone (the window
            ' searches its start value as a phone), and the call counts as a success.
            If DsData.Tables(0).Rows.Count > 1 Then
                TelaPesquisa(If(PesquisarPor = "Telefone", TextoPesquisa_2, ""))
                SelecionaRegistro = True
                Exit Function
            End If

            ' Everything is cleared before filling. The search boxes are written before the name,
            ' so their TextChanged handlers still see an empty name and do not wipe what was just
            ' loaded.
            LimpaCampos(True, True, True)

            If Not IsDBNull(DsData.Tables(0).Rows(0).Item("Telefone")) Then
                txtTelefone.Text = Convert.ToString(DsData.Tables(0).Rows(0).Item("Telefone"))
            End If

            If Not IsDBNull(DsData.Tables(0).Rows(0).Item("Código Cliente")) Then
                txtCodigo.Text = Convert.ToString(DsData.Tables(0).Rows(0).Item("Código Cliente"))
            End If

            If Not IsDBNull(DsData.Tables(0).Rows(0).Item("Código Externo")) Then
                txtCodigoExterno.Text = Convert.ToString(DsData.Tables(0).Rows(0).Item("Código Externo"))
            End If

            If Not IsDBNull(DsData.Tables(0).Rows(0).Item("Nome Cliente")) Then
                txtNomeCliente.Text = Convert.ToString(DsData.Tables(0).Rows(0).Item("Nome Cliente"))
            End If

            If Not IsDBNull(DsData.Tables(0).Rows(0).Item("Crédito")) Then
                txtCreditos.Text = FormatNumber(Convert.ToString(DsData.Tables(0).Rows(0).Item("Crédito")), )
            End If

            If Not IsDBNull(DsData.Tables(0).Rows(0).Item("Limite")) Then
                txtLimite.Text = FormatNumber(Convert.ToString(DsData.Tables(0).Rows(0).Item("Limite")), )
            End If

            If Not IsDBNull(DsData.Tables(0).Rows(0).Item("Não aceitar Pendura")) Then
                ' The column text is assigned straight to Checked and relies on VB's implicit
                ' string-to-Boolean conversion.
                chkBloqueado.Checked = Convert.ToString(DsData.Tables(0).Rows(0).Item("Não aceitar Pendura"))
            End If

            ' If the pendura list fails to load, the call still counts as a success, but Total
            ' Permitido keeps the zero set by LimpaCampos.
            If CarregaGradePenduras() = False Then
                SelecionaRegistro = True
                Exit Function
            End If

            ' A positive limit leaves limit minus open total. Example: limit 500,00 and pendurado
            ' 320,00 give 180,00. A zero or negative limit shows "Sem Limite".
            If CDblMister(txtLimite.Text) > 0 Then
                txtTotalPermitido.Text = FormatNumber(CDblMister(txtLimite.Text) - CDblMister(txtTotalPendurado.Text), )
            Else
                txtTotalPermitido.Text = "Sem Limite"
            End If


            SelecionaRegistro = True

        Catch ex As Exception
            MontaMsgErro(ex.Message, True)
            MontaInsertErro(ex.Message)
        End Try

    End Function

    Private Function CarregaGradePenduras() As Boolean
        CarregaGradePenduras = False

        RotinaErro = "CalculaTotalPendurado"

        Try
            Dim IContpe As Integer, CCreditos As String



            ' The list is loaded by the customer code now in txtCodigo, so SelecionaRegistro must
            ' fill that box before calling this.
            If SelecionaListaPenduras(ConexaoDados, ListaPenduras, txtCodigo.Text, UsarCls.ConfigLoja) = False Then
                Exit Function
            End If


            CCreditos = 0
            If ListaPenduras.Items.Count > 0 Then
                ' The third column (SubItems(2)) of every row is summed. Example: rows of 10,00
                ' and 5,50 give 15,50 as the open total.
                For IContpe = 0 To ListaPenduras.Items.Count - 1
                    CCreditos += CDblMister(ListaPenduras.Items(IContpe).SubItems(2).Text.ToString())
                Next
            End If

            txtTotalPendurado.Text = FormatNumber(CCreditos, )

            CarregaGradePenduras = True

        Catch ex As Exception
            MontaMsgErro(ex.Message, True)
            MontaInsertErro(ex.Message)
        End Try

    End Function

#End Region

#Region " Rotina de Chamar a Tela de Pesquisa "

    Private Sub PbMenuProcura_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles PbMenuProcura.Click
        Try
            TelaPesquisa()

        Catch ex As Exception

        End Try
    End Sub

    Private Function TelaPesquisa(Optional ByVal BuscarPor As String = "") As Boolean
        TelaPesquisa = False

        RotinaErro = "TelaPesquisa"

        Try
            Dim VLojaCliente As String

            ' The store comes from cbLoja when that combo is visible, otherwise from the
            ' configured store.
            If cbLoja.Visible = False Then
                VLojaCliente = ConfigLoja
            Else
                VLojaCliente = cbLoja.Text
            End If


            ' A confirmed pick leaves the chosen customer in ClienteNumeroCFG and ClienteLojaCFG.
            ' Writing the number into txtCodigo fires its TextChanged handler, which clears the
            ' other fields if a customer was shown.
            If TelaPesquisaCliente(BuscarPor, VLojaCliente, False, "", "") = True Then
                txtCodigo.Text = ClienteNumeroCFG
            Else
                Exit Function
            End If


            If cbLoja.Visible = True Then
                cbLoja.Text = ClienteLojaCFG
            End If

            Application.DoEvents()

            ' The picked customer is reloaded by code, so the screen fills the same way as a
            ' direct code search.
            If SelecionaRegistro("Código", txtCodigo.Text, "") = False Then
                Exit Function
            End If


            TelaPesquisa = True

        Catch ex As Exception
            MontaMsgErro(ex.Message, True)
            MontaInsertErro(ex.Message)
        End Try

    End Function
#End Region

#Region "Rotina Bottom Sair"

    Private Sub PwBtFim_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles PwBtFim.Click
        Try
            FechaTela()
        Catch ex As Exception

        End Try
    End Sub

    Private Sub FRM_Pagamento_Escolha_Cliente_KeyDown(ByVal sender As Object, ByVal e As System.Windows.Forms.KeyEventArgs) Handles Me.KeyDown
        Try
            If e.KeyCode = Keys.Escape Then
                FechaTela()
                e.Handled = False
            End If
        Catch ex As Exception

        End Try
    End Sub

    Private Sub FechaTela()
        Try
            ' The answer is compared with 6, the value of MsgBoxResult.Yes, so the form closes
            ' only on a Yes.
            If CDbl(MontaMsgBox("Encerrar esta tela?", 4, paf_nome)) = 6 Then
                Me.Close()
            End If
        Catch ex As Exception

        End Try
    End Sub

#End Region

#Region "Rotinas de Tecla Enter"

    Private Sub chkBloqueado_KeyPress(ByVal sender As Object, ByVal e As System.Windows.Forms.KeyPressEventArgs) Handles chkBloqueado.KeyPress
        Try
            ' Enter on the checkbox is turned into Tab to move to the next control. Handled stops
            ' the Enter itself from being processed further.
            If e.KeyChar = Chr(13) Then
                System.Windows.Forms.SendKeys.Send("{Tab}")
                System.Windows.Forms.Application.DoEvents()
                e.Handled = True
            End If
        Catch ex As Exception

        End Try
    End Sub

#End Region

#Region "Rotina de Initialização de Variáveis Ao Digitar o Telefone/CPF"

    Private Sub txtTelefone_TextChanged(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles txtTelefone.TextChanged
        Try
            ' These handlers act only while a customer is displayed. Typing in one search box then
            ' clears the other two and every loaded value, so a half-edited search never shows
            ' another customer's data.
            If txtNomeCliente.Text <> "" Then
                LimpaCampos(False, True, True)
            End If
        Catch ex As Exception

        End Try
    End Sub

    Private Sub txtCodigo_TextChanged(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles txtCodigo.TextChanged
        Try
            If txtNomeCliente.Text <> "" Then
                LimpaCampos(True, False, True)
            End If
        Catch ex As Exception

        End Try
    End Sub

    Private Sub txtCodigoExterno_TextChanged(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles txtCodigoExterno.TextChanged
        Try
            If txtNomeCliente.Text <> "" Then
                LimpaCampos(True, True, False)
            End If
        Catch ex As Exception

        End Try
    End Sub

#End Region

#Region " Sub Rotina de Seleção de Penduras "

    Private Sub ListaPenduras_DoubleClick(ByVal sender As Object, ByVal e As System.EventArgs) Handles ListaPenduras.DoubleClick

    End Sub

    Private Sub ListaPenduras_KeyDown(ByVal sender As Object, ByVal e As System.Windows.Forms.KeyEventArgs) Handles ListaPenduras.KeyDown
        Try
            If e.KeyCode = Keys.Enter Then
                e.Handled = False
            End If

        Catch ex As Exception

        End Try
    End Sub

    Private Sub ListaPenduras_SelectedIndexChanged(ByVal sender As Object, ByVal e As System.EventArgs) Handles ListaPenduras.SelectedIndexChanged
        Try
            SelecionaProdutos()

        Catch ex As Exception

        End Try
    End Sub

    Private Function SelecionaProdutos() As Boolean
        SelecionaProdutos = False

        RotinaErro = "SelecionaProdutos"

        Try
            Dim IComt As Integer

            ' The product list is cleared first, so a change that leaves no row selected shows no
            ' products.
            ListaProdutos.Items.Clear()

            For IComt = 0 To ListaPenduras.Items.Count - 1
                If ListaPenduras.Items(IComt).Selected Then
                    ' Products are loaded for the first selected row only, using its first column,
                    ' the date in column 1, column 4 and the configured store. The loop then
                    ' stops, and a failed load returns False at once.
                    If SelecionaProdutosPendura(ConexaoDados, ListaProdutos, ListaPenduras.Items(IComt).Text.ToString(), CDate(ListaPenduras. _
                                                      Items(IComt).SubItems(1).Text.ToString), ListaPenduras. _
                            Items(IComt).SubItems(4).Text.ToString, UsarCls.ConfigLoja) = True Then
                        Exit For
                    Else
                        SelecionaProdutos = False
                        Exit Function
                    End If
                End If
            Next

            SelecionaProdutos = True
        Catch ex As Exception
            MontaMsgErro(ex.Message, True)
            MontaInsertErro(ex.Message)
        End Try

    End Function

    Private Sub ListaPenduras_Click(ByVal sender As Object, ByVal e As System.EventArgs) Handles ListaPenduras.Click
        Try

        Catch ex As Exception

        End Try
    End Sub


    Private Sub ListaPenduras_ItemCheck(ByVal sender As Object, ByVal e As System.Windows.Forms.ItemCheckEventArgs) Handles ListaPenduras.ItemCheck
        Try
            ' When AdicionaListaCopia returns False, the check is refused by setting NewValue
            ' before the change is applied, so the row stays unchecked.
            If AdicionaListaCopia(e.Index) = False Then
                e.NewValue = CheckState.Unchecked
                Exit Sub
            End If

        Catch ex As Exception

        End Try
    End Sub

#End Region

End Class
