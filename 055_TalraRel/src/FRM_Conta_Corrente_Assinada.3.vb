' Code-behind for a customer current-account screen: it lists the customer's account movements,
' shows the products behind a selected coupon and cancels a coupon-generated entry. It also blocks
' or unblocks the account, launches a credit entry through FRM1, moves through the grid and prints
' statements. The focused row of GridView2 drives CarregaProduto and FrmDelete, and GridView2 is
' the view FiltraGrade checks after loading GridControl1, with GridControl2 receiving the product
' list. The store number is taken from cbLoja when that combo is visible and from ConfigLoja
' otherwise. txtNomeCliente and txtCodigo identify the loaded customer and gate most actions, so a
' customer must be loaded before filtering, crediting, blocking or printing.
Imports FuncoesDados.UsarCLS
Imports Ostrich.Funcoes.FuncoesString
Imports System.Web.Mail
Imports System.Math
Imports System.Security.Cryptography
Imports ClassesMisterChefNet.Modulo_String
Imports ClassesMisterChefNet.Modulo_DateTimer
Imports ClassesMisterChefNet.Modulo_Variaveis
Imports System.Net.Mime.MediaTypeNames

Partial Public Class FRM_Conta_Corrente_Assinada
    Inherits DevExpress.XtraEditors.XtraForm

    ''' <summary>
    ''' Fills GridControl2 with the products of the coupon on the focused movement row. It returns
    ''' False when there is nothing to show and True when a lookup ran, even if no products were
    ''' found. The product grid is emptied first so a stale list never remains beside a different
    ''' row.
    ''' </summary>
    Private Function CarregaProduto() As Boolean
        Try
            GridControl2.DataSource = Nothing

            If GridView2.DataRowCount = 0 Then
                CarregaProduto = False
                Exit Function
            End If
            If GridView2.FocusedRowHandle < 0 Then
                CarregaProduto = False
                Exit Function
            End If

            Dim ValorEntrada As String = GridView2.GetRowCellDisplayText(GridView2.FocusedRowHandle, "Entrada")
            Dim Cupom As String = GridView2.GetRowCellDisplayText(GridView2.FocusedRowHandle, "Nº Cupom")
            Dim DataCaixa As String = GridView2.GetRowCellDisplayText(GridView2.FocusedRowHandle, "Data Caixa")
            Dim NºFechamento As String = GridView2.GetRowCellDisplayText(GridView2.FocusedRowHandle, "Nº Fechamento")

            ' Rows with a positive Entrada value are incoming payments, not sales, so no product
            ' lookup is done for them.
            If CDbl2(ValorEntrada) > 0 Then
                CarregaProduto = False
                Exit Function
            End If

            ' Set after the early exits; the Finally block restores the default cursor on every
            ' path, including Exit Function inside the Try.
            Cursor = Cursors.WaitCursor

            Dim Loja As String
            If cbLoja.Visible = False Then
                Loja = ConfigLoja
            Else
                Loja = cbLoja.Text
            End If

            Dim SQL As String
            Dim Conexao As String

            ' A closed cash session (positive Nº Fechamento) has its items in the central
            ' [Produto] table, filtered by coupon, cash date and store. An open one only has them
            ' in [Produto Local] on the register machines.
            If CDbl2(NºFechamento) > 0 Then
                SQL = "SELECT "
                SQL = SQL & "	[Código Produto], "
                SQL = SQL & "	[Nome Produto], "
                ' Quantity is cast to text so the column can later hold the string produced by
                ' FormataQTDE.
                SQL = SQL & "	CAST([Quantidade] As nvarchar) as [Quantidade], "
                SQL = SQL & "	[Quantidade] * [Preço] as [Valor] "
                SQL = SQL & "FROM "
                SQL = SQL & "	[Produto] "
                SQL = SQL & "WHERE "
                SQL = SQL & "	[Nº Cupom] = " & crtNumero(Cupom) & " AND [Data Caixa] = " & crtData(DataCaixa) & " AND [Loja] = " & crtNumero(Loja) & " AND [Composição] = 0 "
                SQL = SQL & "ORDER BY "
                SQL = SQL & "    [Contador Inteiros], "
                SQL = SQL & "    [Data/Hora Venda]"

                Conexao = ConexaoDados
            ElseIf CDbl2(Cupom) > 0 Then
                Dim cn As New SqlClient.SqlConnection(ConexaoDados)
                Dim cm As New SqlClient.SqlCommand("SELECT * FROM [Caixas em Uso] ORDER BY [Nome Caixa]", cn)
                Dim dr As SqlClient.SqlDataReader
                Dim Encontrou As Boolean = False
                cn.Open()

                dr = cm.ExecuteReader()
                Do While dr.Read()
                    ' Both checks run on every row because And does not short-circuit; a register
                    ' is queried only when both return True.
                    If ConexaoRemotaPC(dr(0)) And linkedRemotoValida(dr(0), ConexaoDados) Then
                        Conexao = "data source=" & dr(0) & ";DataBase=" & BancoDados & ";UID=" & UsuarioDadosLocal & "; pwd=" & SenhaDadosLocal & ";Pooling = false;"
                        Dim cn2 As New SqlClient.SqlConnection(Conexao)

                        SQL = "SELECT "
                        SQL = SQL & "	[Código Produto], "
                        SQL = SQL & "	[Nome Produto], "
                        SQL = SQL & "	CAST([Quantidade] As nvarchar) as [Quantidade], "
                        SQL = SQL & "	[Quantidade] * [Preço] as [Valor] "
                        SQL = SQL & "FROM "
                        SQL = SQL & "	[Produto Local] "
                        SQL = SQL & "WHERE "
                        ' Only the coupon number filters here, because the local table holds just
                        ' the register's own open session.
                        SQL = SQL & "	[Nº Cupom] = " & crtNumero(Cupom) & " AND [Composição] = 0 "
                        SQL = SQL & "ORDER BY "
                        SQL = SQL & "    [Contador Inteiros], "
                        SQL = SQL & "    [Data/Hora Venda]"

                        If ProcuraCampos1("Código Produto", Conexao, SQL, False) Then
                            Encontrou = True
                            Exit Do
                        End If
                    End If
                Loop
                dr.Close()
                cn.Close()

                ' No register had the coupon, so the grid stays empty but the call still counts as
                ' handled.
                If Not Encontrou Then
                    CarregaProduto = True
                    Exit Function
                End If
            Else
                ' Coupon 0 means the row did not come from a sale, so there is nothing to list.
                CarregaProduto = True
                Exit Function
            End If

            ' Conexao and SQL hold whichever branch above succeeded, either the central database
            ' or the register that answered.
            Dim ds As New DataSet
            ds = RetornaDataSet(Conexao, SQL, False)

            For i As Integer = 0 To ds.Tables(0).Rows.Count - 1
                ' Example: a Quantidade of "2" is read back through Val as 2 and replaced by its
                ' FormataQTDE text; null quantities are left untouched.
                If IsDBNull(ds.Tables(0).Rows(i).Item("Quantidade")) = False Then
                    ds.Tables(0).Rows(i).Item("Quantidade") = FormataQTDE(Val(ds.Tables(0).Rows(i).Item("Quantidade")))
                End If
            Next

            GridControl2.DataSource = ds.Tables(0)

            CarregaProduto = True
            Exit Function
        Catch ex As Exception
            MsgBox(ex.Message)
        Finally
            Cursor = Cursors.Default
        End Try
        CarregaProduto = False
    End Function

    ''' <summary>
    ''' Every menu and key handler in this class swallows exceptions in an empty Catch, so a failure
    ''' in the called routine does not reach the user beyond what that routine itself shows.
    ''' </summary>
    Private Sub PbMenuDeletarRegistro_Click(ByVal sender As Object, ByVal e As EventArgs) Handles PbMenuDeletarRegistro.Click
        Try
            FrmDelete()
        Catch ex As Exception
        End Try
    End Sub

    ''' <summary>
    ''' Cancels the coupon behind the focused movement and removes its received-coupon records, then
    ''' reloads the screen. Each guard exits with False before anything is changed.
    ''' </summary>
    Private Function FrmDelete() As Boolean
        Try
            If GridView2.DataRowCount = 0 Then
                FrmDelete = False
                Exit Function
            End If
            If GridView2.FocusedRowHandle < 0 Then
                FrmDelete = False
                Exit Function
            End If

            Dim Cupom As String = GridView2.GetRowCellDisplayText(GridView2.FocusedRowHandle, "Nº Cupom")
            Dim ValorEntrada As String = GridView2.GetRowCellDisplayText(GridView2.FocusedRowHandle, "Entrada")
            Dim DataCaixa As String = GridView2.GetRowCellDisplayText(GridView2.FocusedRowHandle, "Data Caixa")
            Dim NºFechamento As String = GridView2.GetRowCellDisplayText(GridView2.FocusedRowHandle, "Nº Fechamento")
            Dim NºCaixa As String = GridView2.GetRowCellDisplayText(GridView2.FocusedRowHandle, "Nº Caixa")

            ' Rows without a coupon number cannot be traced to a sale and are ignored silently.
            If CDbl2(Cupom) = 0 Then
                FrmDelete = False
                Exit Function
            End If

            ' Any text in Nº Fechamento marks the session as closed; this exit leaves the
            ' function's default False.
            If NºFechamento <> "" Then
                MsgBox("Este registro é de um caixa que já foi fechado e não pode ser deletado !", MsgBoxStyle.Exclamation, paf_nome)
                Exit Function
            End If

            ' DefaultButton2 makes No the default answer, so pressing Enter does not cancel the
            ' coupon.
            If MsgBox("O cancelamento do registro resultara também no cancelamento do cupom que o gerou, continuar ?", MsgBoxStyle.Question + MsgBoxStyle.YesNo + MsgBoxStyle.DefaultButton2, paf_nome) = MsgBoxResult.No Then
                FrmDelete = False
                Exit Function
            End If

            If TelaPassword(False, "DELETAR ASSINADA", "Visualizar", True) = False Then
                FrmDelete = False
                Exit Function
            End If

            ' The explanation typed on this screen is read back from arzExpliquePadrao just below.
            If TelaExpliquePadrao("Cancelamentos", Nothing, Nothing) = False Then
                FrmDelete = False
                Exit Function
            End If

            ' The current date and time are converted to text once, so both cancellation calls
            ' record the same timestamp, user and reason.
            Dim dtHoje As String = Now
            Dim Usuario As String = ConfigUsuarioNomeProvisorio
            Dim Expl As String = arzExpliquePadrao

            ' The coupon is cancelled first; if that fails, the received-coupon records are left
            ' as they are.
            If CancelaCupomImprime(ConexaoDadosLocal, ConexaoDados, "CAIXA", arqConfig, Cupom, Usuario, dtHoje, Expl, False, DataCaixa, ConfigLoja, NºCaixa, "Caixa Local", True) = False Then
                FrmDelete = False
                Exit Function
            End If

            If CuponsRecebidoDelete(ConexaoDadosLocal, ConexaoDados, Cupom, Expl, Usuario, dtHoje, DataCaixa, ConfigLoja, NºCaixa, "Caixa Local", "Produto Local", True, CaixaNumero, False) = False Then
                FrmDelete = False
                Exit Function
            End If

            ' Reloads the form so the grid no longer shows the deleted movement; a failed reload
            ' returns False even though the deletion already happened.
            If FrmCarrega() Then
                FrmDelete = True
                Exit Function
            End If

            FrmDelete = False
            Exit Function
        Catch ex As Exception
            MsgBox(ex.Message)
        End Try
        FrmDelete = False
    End Function

    Private Sub PbMenuBloquearContaAssinada_Click(ByVal sender As Object, ByVal e As EventArgs) Handles PbMenuBloquearContaAssinada.Click
        Try
            FrmBloqueia(True)
        Catch ex As Exception
        End Try
    End Sub

    Private Sub PbMenuDesbloquearContaAssinada_Click(ByVal sender As Object, ByVal e As EventArgs) Handles PbMenuDesbloquearContaAssinada.Click
        Try
            FrmBloqueia(False)
        Catch ex As Exception
        End Try
    End Sub

    ''' <summary>
    ''' Sets the account's blocked state to Bloquear for the loaded customer and store, passing the
    ''' checkbox's current state along. It then reloads the customer by code so the form shows the
    ''' stored values.
    ''' </summary>
    Private Function FrmBloqueia(Bloquear As Boolean) As Boolean
        Try
            ' Without a loaded customer the function exits with its default False.
            If SeVazio(txtNomeCliente.Text) Then
                MsgBox("Selecione um cliente !", MsgBoxStyle.Exclamation, paf_nome)
                Exit Function
            End If

            Dim Loja As String

            If cbLoja.Visible Then
                Loja = cbLoja.Text
            Else
                Loja = ConfigLoja
            End If

            If BloqueiaContaAssinada_Dados(ConexaoDados, Bloquear, chkBloqueado.Checked, txtCodigo.Text, Loja) = False Then
                FrmBloqueia = False
                Exit Function
            End If

            If SelectRegistro("Código", txtCodigo.Text, "", False) Then
                FrmBloqueia = True
                Exit Function
            End If

            FrmBloqueia = False
            Exit Function
        Catch ex As Exception
            MsgBox(ex.Message)
        End Try
        FrmBloqueia = False
    End Function

    Private Sub PbMenuCreditos_Click(ByVal sender As Object, ByVal e As EventArgs) Handles PbMenuCreditos.Click
        Try
            FrmCredito()
        Catch ex As Exception
        End Try
    End Sub

    ''' <summary>
    ''' Opens FRM1 as a modal entry screen to post a credit to the loaded customer, after a password
    ''' check. On return it reloads the customer by code so the new balance appears.
    ''' </summary>
    Private Function FrmCredito() As Boolean
        Try
            If Not EscolhaCliente() Then
                FrmCredito = False
                Exit Function
            End If

            If TelaPassword(False, "LANÇAR CRÉDITO CLIENTE", "Visualizar", True) = False Then
                FrmCredito = False
                Exit Function
            End If

            ' The customer code and store are placed in the module-level ModuloCliente variables,
            ' which are shared state rather than arguments.
            ModuloClienteCodigo = txtCodigo.Text
            FrmNullo()

            If cbLoja.Visible Then
                ModuloClienteLoja = cbLoja.Text
            Else
                ModuloClienteLoja = ConfigLoja
            End If

            ' When the balance lookup succeeds, the value comes back through the global Retorno1;
            ' otherwise the balance shown is zero.
            If ContaCorrenteProcuraSaldo(ConexaoDados, ModuloClienteCodigo, ModuloClienteLoja, False) = False Then
                ArrayFiado(1).Saldo = FormataPreco(0)
            Else
                ArrayFiado(1).Saldo = FormataPreco(CDbl2(Retorno1))
            End If

            ' FRM1 is loaded and its totals and card fields reset before ShowDialog, so values
            ' left from an earlier use do not carry over.
            ArmazenaTextoMesa = "Crédito Cliente: " & txtCodigo.Text
            FRM1.FrmLoad()
            FRM1.nPessoasCartao = 0
            FRM1.arzNumero = Nothing
            FRM1.txtSubtotal.Text = FormataPreco(0)
            FRM1.txtServico.Text = FormataPreco(0)
            FRM1.txtDesconto.Text = FormataPreco(0)
            FRM1.txtTotal.Text = FormataPreco(0)
            FRM1.ShowDialog()

            If FrmEnter("Código", False) Then
                FrmCredito = True
                Exit Function
            End If
            FrmCredito = False
            Exit Function
        Catch ex As Exception
            MsgBox(ex.Message)
        Finally
            ' Runs on every exit, including the early returns after a failed customer or password
            ' check.
            ClienteResetTxt()
        End Try
        FrmCredito = False
    End Function

    ''' <summary>
    ''' True exactly when a customer name is loaded; otherwise it warns the user and returns False.
    ''' </summary>
    Private Function EscolhaCliente() As Boolean
        Try
            If txtNomeCliente.Text <> "" Then
                EscolhaCliente = True
                Exit Function
            End If
            MsgBox("Escolha um cliente !", MsgBoxStyle.Exclamation, paf_nome)
        Catch ex As Exception
        End Try
        EscolhaCliente = False
    End Function

    Private Sub PbMenuLimpa_Click(ByVal sender As Object, ByVal e As EventArgs) Handles PbMenuLimpa.Click
        Try
            FrmClear(True, True, True)

            ' The configured default search picks where focus goes: "0" is the code field, "1" the
            ' external code, and any other value the telephone field.
            Dim ConfigLocalBusca As String = Config_Vendas_Busca_Padrao_Pedura

            If ConfigLocalBusca = "0" Then
                LimpaeFoco(txtCodigo, False)
            ElseIf ConfigLocalBusca = "1" Then
                LimpaeFoco(txtCodigoExterno, False)
            Else
                LimpaeFoco(txtTelefone, False)
            End If
        Catch ex As Exception
        End Try
    End Sub

    ''' <summary>
    ''' Changing the store while a customer is loaded clears the customer data, since it was read
    ''' for the previous store.
    ''' </summary>
    Private Sub cbLoja_TextChanged(ByVal sender As Object, ByVal e As EventArgs) Handles cbLoja.TextChanged
        Try
            If txtNomeCliente.Text <> Nothing Then
                FrmClear(True, False, True)
            End If
        Catch ex As Exception
        End Try
    End Sub

    Private Sub cbLoja_SelectionChangeCommitted(ByVal sender As Object, ByVal e As EventArgs) Handles cbLoja.SelectionChangeCommitted
        Try
            If txtNomeCliente.Text <> Nothing Then
                FrmClear(True, False, True)
            End If
        Catch ex As Exception
        End Try
    End Sub

    ''' <summary>
    ''' Converts grid or textbox text to a number with the current culture. Nothing or blank text
    ''' gives 0. Text CDbl cannot parse throws into the empty Catch and leaves the default 0, so
    ''' "abc" also yields 0.
    ''' </summary>
    Private Function CDbl2(Texto As String) As Double
        Try
            If Texto = Nothing Then
                CDbl2 = 0
                Exit Function
            End If
            If Texto.Trim = "" Then
                CDbl2 = 0
                Exit Function
            End If
            CDbl2 = CDbl(Texto)
            Exit Function
        Catch ex As Exception
        End Try
    End Function

    Private Sub pbUpConsumo_Click(ByVal sender As Object, ByVal e As EventArgs) Handles pbUpConsumo.Click
        Try
            ProximaLinhaRetorna()
        Catch ex As Exception
        End Try
    End Sub

    Private Sub pbDownConsumo_Click(ByVal sender As Object, ByVal e As EventArgs) Handles pbDownConsumo.Click
        Try
            ProximaLinhaAvanca()
        Catch ex As Exception
        End Try
    End Sub

    Private Sub PbLimpaTxtTela_Click(ByVal sender As Object, ByVal e As EventArgs) Handles PbLimpaTxtTela.Click
        Try
            FrmClear(True, True, True)
        Catch ex As Exception
        End Try
    End Sub

    ''' <summary>
    ''' Moves focus one row down from the first selected row and returns focus to GridControl1.
    ''' Example: with 5 rows and row 4 selected, 4 + 1 equals 5, so nothing moves and the result is
    ''' False.
    ''' </summary>
    Private Function ProximaLinhaAvanca() As Boolean
        Try
            If GridView2.RowCount = 0 Then
                ProximaLinhaAvanca = False
                Exit Function
            End If

            ' With no selected row, indexing the empty array throws, which the Catch reports as a
            ' message.
            If GridView2.GetSelectedRows()(0) + 1 = GridView2.RowCount Then
                ProximaLinhaAvanca = False
                Exit Function
            End If

            GridView2.FocusedRowHandle = GridView2.GetSelectedRows()(0) + 1

            LimpaeFoco(GridControl1, False)

            ProximaLinhaAvanca = True
            Exit Function
        Catch ex As Exception
            MsgBox(ex.Message)
        End Try
        ProximaLinhaAvanca = False
    End Function

    ''' <summary>
    ''' Moves focus one row up from the first selected row; at row 0 it stops and returns False.
    ''' </summary>
    Private Function ProximaLinhaRetorna() As Boolean
        Try
            If GridView2.RowCount = 0 Then
                ProximaLinhaRetorna = False
                Exit Function
            End If

            If GridView2.GetSelectedRows()(0) = 0 Then
                ProximaLinhaRetorna = False
                Exit Function
            End If

            GridView2.FocusedRowHandle = GridView2.GetSelectedRows()(0) - 1

            LimpaeFoco(GridControl1, False)

            ProximaLinhaRetorna = True
            Exit Function
        Catch ex As Exception
            MsgBox(ex.Message)
        End Try
        ProximaLinhaRetorna = False
    End Function

    ''' <summary>
    ''' Shared by the store combo and the blocked checkbox: Enter jumps to the configured search
    ''' field, using the same rule as PbMenuLimpa_Click.
    ''' </summary>
    Private Sub cbLoja_KeyDown(ByVal sender As Object, ByVal e As KeyEventArgs) Handles cbLoja.KeyDown, chkBloqueado.KeyDown
        Try
            If e.KeyCode = Keys.Enter Then
                Dim ConfigLocalBusca As String = Config_Vendas_Busca_Padrao_Pedura

                If ConfigLocalBusca = "0" Then
                    LimpaeFoco(txtCodigo, False)
                ElseIf ConfigLocalBusca = "1" Then
                    LimpaeFoco(txtCodigoExterno, False)
                Else
                    LimpaeFoco(txtTelefone, False)
                End If
            End If
        Catch ex As Exception
        End Try
    End Sub

    Private Sub btFiltrar_Click(ByVal sender As Object, ByVal e As EventArgs) Handles btFiltrar.Click
        Try
            FiltraGrade()
        Catch ex As Exception
        End Try
    End Sub

    Private Sub txtDataBusca2_KeyDown(ByVal sender As Object, ByVal e As KeyEventArgs) Handles txtDataBusca2.KeyDown
        Try
            If e.KeyCode = Keys.Enter Then
                FiltraGrade()
                ' Handled is left False, so the Enter key continues through normal processing
                ' after the filter runs.
                e.Handled = False
            End If
        Catch ex As Exception
        End Try
    End Sub

    ''' <summary>
    ''' Reloads the movement grid for the loaded customer and the date range from the two date
    ''' boxes. It needs a loaded customer and a period VerificaPeriodoValido accepts, and clears
    ''' both grids so no product list outlives its movements.
    ''' </summary>
    Private Function FiltraGrade() As Boolean
        Try
            If EscolhaCliente() = False Then
                txtCodigo.Focus()
                Exit Function
            End If

            If VerificaPeriodoValido(txtDataBusca1.Text, txtDataBusca2.Text) = False Then
                txtDataBusca1.Focus()
                Exit Function
            End If

            GridControl1.DataSource = Nothing
            GridControl2.DataSource = Nothing

            Dim SQL As String
            ' The stored procedure takes the customer code, store, start date and end date, in
            ' that order, each formatted by crtNumero or crtData.
            SQL = "Execute Conta_Corrente_Filtra_Grade " & crtNumero(txtCodigo.Text)

            If cbLoja.Visible = False Then
                SQL = SQL & "," & crtNumero(ConfigLoja)
            Else
                SQL = SQL & "," & crtNumero(cbLoja.Text)
            End If

            SQL = SQL & "," & crtData(txtDataBusca1.Text)
            SQL = SQL & "," & crtData(txtDataBusca2.Text)

            If GridLoadModulo(ConexaoDados, GridControl1, SQL, False) = False Then
                FiltraGrade = False
                Exit Function
            End If

            ' An empty result is reported to the user and returns the function's default False.
            If GridView2.DataRowCount = 0 Then
                MsgBox("Nenhum registro encontrado !", MsgBoxStyle.Exclamation, paf_nome)
                Exit Function
            End If

            FiltraGrade = True
            Exit Function
        Catch ex As Exception
            MsgBox(ex.Message)
        End Try
        FiltraGrade = False
    End Function

    ''' <summary>
    ''' Prints the 40-column statement for the loaded customer. When the store combo is visible its
    ''' text must be present and numeric, so "" or "2a" stops the print before it starts.
    ''' </summary>
    Private Sub PbMenuExtrato40Col_Click(ByVal sender As Object, ByVal e As EventArgs) Handles PbMenuExtrato40Col.Click
        Try
            If Not EscolhaCliente() Then
                LimpaeFoco(txtCodigo, True)
                Exit Sub
            End If

            If cbLoja.Visible And cbLoja.Text = "" Then
                MsgBox("Escolha um nº de loja !", MsgBoxStyle.Exclamation, paf_nome)
                LimpaeFoco(cbLoja, False)
                Exit Sub
            ElseIf cbLoja.Visible And IsNumeric(cbLoja.Text) = False Then
                MsgBox("Apenas números são aceitos no campo loja !", MsgBoxStyle.Exclamation, paf_nome)
                LimpaeFoco(cbLoja, False)
                Exit Sub
            End If
            ' Focus goes back to the code field only after a successful print; on failure it stays
            ' where it was.
            If ImprimeExtrato40Col(ConexaoDados, "CAIXA", arqConfig, False) Then
                LimpaeFoco(txtCodigo, False)
                Exit Sub
            End If
        Catch ex As Exception
            MsgBox(ex.Message)
        End Try
    End Sub

    ''' <summary>
    ''' Unlike the single-customer statement, this handler does not require a loaded customer before
    ''' printing.
    ''' </summary>
    Private Sub PbMenuExtratoTodos40Col_Click(ByVal sender As Object, ByVal e As EventArgs) Handles PbMenuExtratoTodos40Col.Click
        Try
            ImprimeExtratoTodos40Col()
        Catch ex As Exception
        End Try
    End Sub

End Class
