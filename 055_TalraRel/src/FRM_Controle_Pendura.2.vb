' Looks up a customer by phone, customer code or external code and shows their credit, limit,
' blocked flag, open penduras and the products of the selected pendura. Pressing Enter in a search
' box calls AnalisaEnterBusca, which locks the boxes and calls SelecionaRegistro; that routine
' runs the Seleciona_Cliente_Codigo procedure. No rows shows a message, one row fills the form,
' and several rows open the picker through TelaPesquisa, which searches again by the chosen code.
' CarregaGradePenduras then fills ListaPenduras and totals it so the remaining allowance can be
' shown. Every routine writes its name to the shared UsarCLS.RotinaErro before working, so errors
' are reported under the latest routine.
Imports ClassesSelleRioNet
Imports ClassesSelleRioNet.FuncoesCompraVenda
Imports ClassesSelleRioNet.FuncoesGerencial

Partial Public Class FRM_Controle_Pendura
    Inherits DevExpress.XtraEditors.XtraForm

#Region "Page Load"

    ''' <summary>
    ''' If PageLoad returns False, the form closes right away; exceptions here are swallowed.
    ''' </summary>
    Private Sub FRM_Controle_Pendura_Load(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles MyBase.Load

        Try
            If Not PageLoad() Then
                Me.Close()
                Exit Sub
            End If
        Catch ex As Exception

        End Try
    End Sub

    ''' <summary>
    ''' Returns True only when setup finishes; on an exception the error is shown and logged, the
    ''' result stays False, and the Load handler closes the form.
    ''' </summary>
    Private Function PageLoad() As Boolean
        PageLoad = False
        UsarCLS.RotinaErro = "PageLoad"

        Try
            UsarCLS.FormularioProgramaErro = "Controle de Penduras"
            UsarCLS.ExeProgramaErro = "TalraRel"

            LimpaCampos(True, True, True)

            ' The configured default picks the first search box: 0 goes to code, 1 to external
            ' code, any other value to phone.
            Select Case UsarCLS.Config_Vendas_Busca_Padrao_Pedura
                Case 0
                    txtCodigo.Focus()
                Case 1
                    txtCodigoExterno.Focus()
                Case Else
                    txtTelefone.Focus()
            End Select

            PageLoad = True
        Catch ex As Exception
            UsarCLS.MontaMsgErro(ex.Message, True)
            UsarCLS.MontaInsertErro(ex.Message)
        End Try

    End Function

#End Region

#Region "Cancelar"

    ''' <summary>
    ''' Cancel resets everything and always focuses the phone box, whatever the configured default
    ''' is.
    ''' </summary>
    Private Sub PbMenuCancela_Click(ByVal sender As Object, ByVal e As System.EventArgs) Handles PbMenuCancela.Click

        Try
            LimpaCampos(True, True, True)

            txtTelefone.Focus()
        Catch ex As Exception

        End Try

    End Sub

    ''' <summary>
    ''' The three flags choose which search boxes to empty; the name, all totals, the blocked flag
    ''' and the three lists are always reset. The TextChanged handlers pass False for the box being
    ''' edited, so the typed text is kept.
    ''' </summary>
    Private Sub LimpaCampos(ByVal LimpaTelefone As Boolean, ByVal LimpaCodigo As Boolean, ByVal LimpaCodigoExterno As Boolean)
        UsarCLS.RotinaErro = "LimpaCampos"

        Try
            ' The name is cleared before the search boxes, so the TextChanged handlers fired by
            ' clearing them see an empty name and do not call back into this routine.
            txtNomeCliente.Text = ""

            If LimpaTelefone Then
                txtTelefone.Text = ""
            End If

            If LimpaCodigo Then
                txtCodigo.Text = ""
            End If

            If LimpaCodigoExterno Then
                txtCodigoExterno.Text = ""
            End If

            txtCreditos.Text = FormatNumber(0, 2)
            txtTotalPendurado.Text = FormatNumber(0, 2)
            txtLimite.Text = FormatNumber(0, 2)
            txtTotalPermitido.Text = FormatNumber(0, 2)

            chkBloqueado.Checked = False
            txtTotalPagamento.Text = FormatNumber(0, 2)

            ListaPenduras.Items.Clear()
            ListaPendurasCopia.Items.Clear()
            ListaProdutos.Items.Clear()
        Catch ex As Exception
            UsarCLS.MontaMsgErro(ex.Message, True)
            UsarCLS.MontaInsertErro(ex.Message)
        End Try
    End Sub

    Private Sub HabilitaTxt()

        Try

            txtTelefone.Enabled = True
            txtCodigo.Enabled = True
            txtCodigoExterno.Enabled = True
        Catch ex As Exception

        End Try
    End Sub

    ''' <summary>
    ''' Used while a lookup runs so no second search can start; AnalisaEnterBusca re-enables the
    ''' boxes in its Finally block.
    ''' </summary>
    Private Sub DesabilitaTxt()
        Try
            txtTelefone.Enabled = False
            txtCodigo.Enabled = False
            txtCodigoExterno.Enabled = False
        Catch ex As Exception

        End Try
    End Sub

    ''' <summary>
    ''' Runs after a "not found" result and returns focus to the box that was searched, so the user
    ''' can correct it; DoEvents lets the re-enable be processed before Focus is called.
    ''' </summary>
    Private Sub ParaFoco(ByVal BuscaPor As String)

        Try
            HabilitaTxt()

            System.Windows.Forms.Application.DoEvents()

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
    ''' Runs after a successful search and moves focus on: phone goes to code, code goes to external
    ''' code, and external code stays where it is.
    ''' </summary>
    Private Sub ParaFocoProxiomo(ByVal BuscaPor)

        Try
            HabilitaTxt()

            System.Windows.Forms.Application.DoEvents()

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

    ''' <summary>
    ''' Only Enter starts a search; other keys pass through unchanged.
    ''' </summary>
    Private Sub txtTelefone_KeyDown(ByVal sender As Object, ByVal e As System.Windows.Forms.KeyEventArgs) Handles txtTelefone.KeyDown

        Try
            If e.KeyCode = Keys.Enter Then

                AnalisaEnterBusca("Telefone")

                e.Handled = False
                Exit Sub
            End If
        Catch ex As Exception

        End Try
    End Sub

    Private Sub txtCodigo_KeyDown(ByVal sender As Object, ByVal e As System.Windows.Forms.KeyEventArgs) Handles txtCodigo.KeyDown
        Try
            If e.KeyCode = Keys.Enter Then

                AnalisaEnterBusca("Código")

                e.Handled = False
                Exit Sub
            End If
        Catch ex As Exception

        End Try
    End Sub

    Private Sub txtCodigoExterno_KeyDown(ByVal sender As Object, ByVal e As System.Windows.Forms.KeyEventArgs) Handles txtCodigoExterno.KeyDown
        Try
            If e.KeyCode = Keys.Enter Then

                AnalisaEnterBusca("Código Externo")

                e.Handled = False
                Exit Sub
            End If
        Catch ex As Exception

        End Try
    End Sub

    ''' <summary>
    ''' Turns the search type into the procedure's two arguments. A code search sends the box text
    ''' as the numeric first argument; phone and external code searches send an empty first argument
    ''' and the text as the second. An empty box returns False before anything is locked or queried.
    ''' </summary>
    Private Function AnalisaEnterBusca(ByVal BuscarPor As String) As Boolean
        AnalisaEnterBusca = False
        UsarCLS.RotinaErro = "AnalisaEnterBusca"

        Dim Pesquisa_1 As String
        Dim TextoPesquisa_2 As String

        Try

            Select Case BuscarPor
                Case "Telefone"
                    If txtTelefone.Text = "" Then
                        Exit Function
                    End If
                    Pesquisa_1 = ""
                    TextoPesquisa_2 = txtTelefone.Text
                Case "Código"
                    If txtCodigo.Text = "" Then
                        Exit Function
                    End If
                    Pesquisa_1 = txtCodigo.Text
                    TextoPesquisa_2 = ""
                Case "Código Externo"
                    If txtCodigoExterno.Text = "" Then
                        Exit Function
                    End If
                    Pesquisa_1 = ""
                    TextoPesquisa_2 = txtCodigoExterno.Text
            End Select

            DesabilitaTxt()

            ' On failure the function returns False, but the Finally block still unlocks the
            ' boxes.
            If SelecionaRegistro(BuscarPor, Pesquisa_1, TextoPesquisa_2) = False Then
                Exit Function
            End If

            ParaFocoProxiomo(BuscarPor)

            AnalisaEnterBusca = True
        Catch ex As Exception
            UsarCLS.MontaMsgErro(ex.Message, True)
            UsarCLS.MontaInsertErro(ex.Message)

        Finally
            ' Finally also runs on the early exits, so the boxes are enabled on every path.
            HabilitaTxt()
        End Try

    End Function

#Region "Seleciona Registro"

    ''' <summary>
    ''' Returns True when one customer was loaded or when the picker was opened for several matches;
    ''' returns False on no match or on an error.
    ''' </summary>
    Private Function SelecionaRegistro(ByVal PesquisarPor As String, ByVal Pesquisa_1 As String, ByVal TextoPesquisa_2 As String) As Boolean
        SelecionaRegistro = False
        UsarCLS.RotinaErro = "SelecionaRegistro"

        Dim sSql As String
        Dim Ds_Cliente As DataSet

        Try

            ' The search type, code, text and current store (UsarCLS.ConfigLoja) are passed in
            ' that order, each formatted by the FuncoesDados helpers.
            sSql = "Execute Seleciona_Cliente_Codigo " & FuncoesDados.Formata_Texto_Dados(PesquisarPor) & "," & FuncoesDados.Formata_Numerico_Dados(Pesquisa_1) & "," & FuncoesDados.Formata_Texto_Dados(TextoPesquisa_2) _
                & "," & FuncoesDados.Formata_Numerico_Dados(UsarCLS.ConfigLoja)
            Ds_Cliente = FuncoesDados.UsarCLS.RetornaDataSet(FuncoesDados.UsarCLS.ConexaoDados, sSql, FuncoesDados.UsarCLS.TemWEB)

            If Ds_Cliente.Tables(0).Rows.Count = 0 Then
                MontaMsgBox("Cliente não cadastrado!", 2, UsarCLS.paf_nome)
                ParaFoco(PesquisarPor)
                Exit Function
            End If

            ' Existe mais de um cliente
            If Ds_Cliente.Tables(0).Rows.Count > 1 Then
                ' Only a phone search passes its text to the picker. The result is True whatever
                ' the picker returns, because TelaPesquisa does its own reload.
                TelaPesquisa(If(PesquisarPor = "Telefone", TextoPesquisa_2, ""))
                SelecionaRegistro = True
                Exit Function
            End If


            ' Clearing first means any column that is null keeps its blank or zero default rather
            ' than the previous customer's value.
            LimpaCampos(True, True, True)

            If Not IsDBNull(Ds_Cliente.Tables(0).Rows(0)("Telefone")) Then
                ' The search boxes are filled before the name on purpose. While the name is still
                ' empty, their TextChanged handlers do nothing. If the name were set first,
                ' setting the phone would call LimpaCampos and wipe the row just loaded.
                txtTelefone.Text = Convert.ToString(Ds_Cliente.Tables(0).Rows(0)("Telefone"))
            End If

            If Not IsDBNull(Ds_Cliente.Tables(0).Rows(0)("Código Cliente")) Then
                txtCodigo.Text = Convert.ToString(Ds_Cliente.Tables(0).Rows(0)("Código Cliente"))
            End If

            If Not IsDBNull(Ds_Cliente.Tables(0).Rows(0)("Código Externo")) Then
                txtCodigoExterno.Text = Convert.ToString(Ds_Cliente.Tables(0).Rows(0)("Código Externo"))
            End If

            If Not IsDBNull(Ds_Cliente.Tables(0).Rows(0)("Nome Cliente")) Then
                txtNomeCliente.Text = Convert.ToString(Ds_Cliente.Tables(0).Rows(0)("Nome Cliente"))
            End If

            If Not IsDBNull(Ds_Cliente.Tables(0).Rows(0)("Crédito")) Then
                txtCreditos.Text = FormatNumber(Convert.ToString(Ds_Cliente.Tables(0).Rows(0)("Crédito")), 2)
            End If

            If Not IsDBNull(Ds_Cliente.Tables(0).Rows(0)("Limite")) Then
                txtLimite.Text = FormatNumber(Convert.ToString(Ds_Cliente.Tables(0).Rows(0)("Limite")), 2)
            End If


            If Not IsDBNull(Ds_Cliente.Tables(0).Rows(0)("Não aceitar Pendura")) Then
                ' Assigns a String to a Boolean through VB's implicit conversion, so the column
                ' text must convert, such as "True", "False" or a number.
                chkBloqueado.Checked = Convert.ToString(Ds_Cliente.Tables(0).Rows(0)("Não aceitar Pendura"))
            End If

            ' If the pendura list fails to load, the customer still counts as loaded, and Total
            ' Permitido keeps the 0,00 that LimpaCampos set.
            If CarregaGradePenduras() = False Then
                SelecionaRegistro = True
                Exit Function
            End If

            ' The allowance is the limit minus the amount owed. For example, a limit of 500 with
            ' 120.50 owed shows 379.50 in local format, and a limit of 100 with 150 owed shows
            ' -50.00. A limit of zero or less means no cap, shown as "Sem Limite".
            If FuncoesDados.CDblMister(txtLimite.Text) > 0 Then
                txtTotalPermitido.Text = FormatNumber(FuncoesDados.CDblMister(txtLimite.Text) - FuncoesDados.CDblMister(txtTotalPendurado.Text), 2)
            Else
                txtTotalPermitido.Text = "Sem Limite"
            End If

            SelecionaRegistro = True


        Catch ex As Exception
            UsarCLS.MontaMsgErro(ex.Message, True)
            UsarCLS.MontaInsertErro(ex.Message)
        End Try

    End Function

    ' Carrega Grade Pendura sem os Produtos
    Private Function CarregaGradePenduras() As Boolean
        ' Depends on txtCodigo already holding the loaded customer's code, which SelecionaRegistro
        ' fills before calling this function.
        CarregaGradePenduras = False
        UsarCLS.RotinaErro = "CalculaTotalPendurado"

        Dim Total As String
        Dim I As Integer

        Try
            If SelecionaListaPenduras(UsarCLS.ConexaoDados, ListaPenduras, txtCodigo.Text, UsarCLS.ConfigLoja) = False Then
                CarregaGradePenduras = False
                Exit Function
            End If

            ' Adds the third column of every row, parsed with CDblMister. For example, rows of
            ' 10,00 and 25,50 give 35,50, and an empty list gives 0,00.
            Total = 0

            If ListaPenduras.Items.Count > 0 Then

                For I = 0 To ListaPenduras.Items.Count - 1
                    Total = Total + FuncoesDados.CDblMister(ListaPenduras.Items(I).SubItems(2).Text.ToString)
                Next I

            End If

            txtTotalPendurado.Text = FormatNumber(Total, 2)


            CarregaGradePenduras = True

        Catch ex As Exception
            UsarCLS.MontaMsgErro(ex.Message, True)
            UsarCLS.MontaInsertErro(ex.Message)
        End Try
    End Function

    ''' <summary>
    ''' The toolbar search opens the picker with no phone filled in.
    ''' </summary>
    Private Sub PbMenuProcura_Click(ByVal sender As Object, ByVal e As System.EventArgs) Handles PbMenuProcura.Click
        Try

            TelaPesquisa("")
        Catch ex As Exception

        End Try
    End Sub

#End Region

    ''' <summary>
    ''' The picker is scoped to the configured store when the store combo is hidden, and to the
    ''' combo's text when it is shown. After a confirmed choice, the code and store are read back
    ''' from UsarCLS.ClienteNumeroCFG and ClienteLojaCFG, and the customer is reloaded by code.
    ''' </summary>
    Private Function TelaPesquisa(ByVal BuscarPor As String) As Boolean
        TelaPesquisa = False
        UsarCLS.RotinaErro = "TelaPesquisa"

        Dim Loja As String

        Try

            If cbLoja.Visible = False Then
                Loja = UsarCLS.ConfigLoja
            Else
                Loja = cbLoja.Text
            End If


            If TelaPesquisaCliente(BuscarPor, Loja, False, "", "") Then
                ' Setting the code fires txtCodigo_TextChanged, which clears the other fields if a
                ' customer was already shown, before the reload fills them again.
                txtCodigo.Text = UsarCLS.ClienteNumeroCFG
            Else
                Exit Function
            End If

            If cbLoja.Visible Then
                cbLoja.Text = UsarCLS.ClienteLojaCFG
            End If

            ' Lets pending UI messages be processed before the database query blocks the thread.
            System.Windows.Forms.Application.DoEvents()

            If SelecionaRegistro("Código", txtCodigo.Text, "") = False Then
                Exit Function
            End If

            TelaPesquisa = True
        Catch ex As Exception
            UsarCLS.MontaMsgErro(ex.Message, True)
            UsarCLS.MontaInsertErro(ex.Message)
        End Try
    End Function

#End Region

    ''' <summary>
    ''' The exit button and the Escape key both go through FechaTela, so closing always asks for
    ''' confirmation.
    ''' </summary>
    Private Sub PwBtFim_Click(ByVal sender As Object, ByVal e As System.EventArgs) Handles PwBtFim.Click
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
                Exit Sub
            End If
        Catch ex As Exception

        End Try
    End Sub

    Private Sub FechaTela()

        Try
            ' The form closes only when the dialog answer is vbYes; any other answer leaves it
            ' open.
            If MontaMsgBox("Encerrar esta tela?", 4, UsarCLS.paf_nome) = vbYes Then
                Me.Close()
                Exit Sub
            End If
        Catch ex As Exception

        End Try
    End Sub

#Region "Movimento do Foco"

    Private Sub chkBloqueado_KeyPress(ByVal sender As Object, ByVal e As System.Windows.Forms.KeyPressEventArgs) Handles chkBloqueado.KeyPress

        Try
            ' Enter moves focus on by sending Tab, and Handled stops the Enter keypress itself
            ' from reaching the checkbox.
            If e.KeyChar = Chr(13) Then
                SendKeys.Send("{Tab}")
                System.Windows.Forms.Application.DoEvents()

                e.Handled = True
                Exit Sub
            End If
        Catch ex As Exception

        End Try
    End Sub

#End Region


    ' Libera os dados se o campo for alterado
    Private Sub txtTelefone_TextChanged(ByVal sender As Object, ByVal e As System.EventArgs) Handles txtTelefone.TextChanged

        ' Runs only while a customer is shown, so after the first clear the name is empty and
        ' later keystrokes do no extra clearing. The phone text is kept and the other fields are
        ' reset.
        Try
            If txtNomeCliente.Text <> "" Then
                LimpaCampos(False, True, True)
                Exit Sub
            End If
        Catch ex As Exception

        End Try
    End Sub

    Private Sub txtCodigo_TextChanged(ByVal sender As Object, ByVal e As System.EventArgs) Handles txtCodigo.TextChanged

        Try
            ' Same guard as the phone box; the code being typed is kept and everything else is
            ' cleared.
            If txtNomeCliente.Text <> "" Then
                LimpaCampos(True, False, True)
                Exit Sub
            End If
        Catch ex As Exception

        End Try
    End Sub

    Private Sub txtCodigoExterno_TextChanged(ByVal sender As Object, ByVal e As System.EventArgs) Handles txtCodigoExterno.TextChanged

        Try
            ' Same guard; the external code being typed is kept and everything else is cleared.
            If txtNomeCliente.Text <> "" Then
                LimpaCampos(True, True, False)
                Exit Sub
            End If
        Catch ex As Exception

        End Try
    End Sub

    Private Sub ListaPenduras_DoubleClick(ByVal sender As Object, ByVal e As System.EventArgs) Handles ListaPenduras.DoubleClick

    End Sub

    Private Sub ListaPenduras_KeyDown(ByVal sender As Object, ByVal e As System.Windows.Forms.KeyEventArgs) Handles ListaPenduras.KeyDown


        Try
            If e.KeyCode = Keys.Enter Then

                e.Handled = False
                Exit Sub
            End If
        Catch ex As Exception

        End Try
    End Sub

    Private Sub ListaPenduras_SelectedIndexChanged(ByVal sender As Object, ByVal e As System.EventArgs) Handles ListaPenduras.SelectedIndexChanged

        Try
            ' Every selection change reloads the product list for the newly selected pendura.
            SelecionaProdutos()
        Catch ex As Exception

        End Try
    End Sub

    ''' <summary>
    ''' Empties ListaProdutos, then loads products for the first selected row only, passing its
    ''' text, its second and fifth columns and the store. With no row selected, the list stays empty
    ''' and the result is True.
    ''' </summary>
    Private Function SelecionaProdutos() As Boolean
        SelecionaProdutos = False
        UsarCLS.RotinaErro = "SelecionaProdutos"

        Dim I As Integer

        Try


            ListaProdutos.Items.Clear()

            For I = 0 To ListaPenduras.Items.Count - 1

                If ListaPenduras.Items(I).Selected = True Then
                    If Not SelecionaProdutosPendura(UsarCLS.ConexaoDados, ListaProdutos, ListaPenduras.Items(I).Text.ToString, ListaPenduras.Items(I).SubItems(1).Text.ToString, ListaPenduras.Items(I).SubItems(4).Text.ToString, UsarCLS.ConfigLoja) Then
                        SelecionaProdutos = False
                        Exit Function
                    Else
                        Exit For
                    End If
                End If
            Next I

            SelecionaProdutos = True
        Catch ex As Exception
            UsarCLS.MontaMsgErro(ex.Message, True)
            UsarCLS.MontaInsertErro(ex.Message)
        End Try
    End Function

    Private Sub ListaPenduras_Click(ByVal sender As Object, ByVal e As System.EventArgs) Handles ListaPenduras.Click

        Try
        Catch ex As Exception

        End Try
    End Sub

    Private Sub ListaPenduras_ItemCheck(ByVal sender As Object, ByVal e As System.Windows.Forms.ItemCheckEventArgs) Handles ListaPenduras.ItemCheck

        Try
            ' Setting e.NewValue inside ItemCheck changes the state that is applied, so when
            ' AdicionaListaCopia returns False the check is cancelled and the row stays unchecked.
            If AdicionaListaCopia(e.Index) = False Then
                e.NewValue = CheckState.Unchecked
                Exit Sub
            End If
        Catch ex As Exception

        End Try
    End Sub

End Class
