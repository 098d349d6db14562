' Splits the amount in txtValorAssinada among up to twelve customer rows on this form. On load,
' PageLoad clears every row and applies the search and store settings from Config. It then sizes
' the window and reveals one row per customer counted in QtdeClientes before working out each
' customer's share. DividiValores keeps the cents apart in CentavosTotalConta and lowers the whole
' part until it splits evenly, counting the units taken off in Contador; the share is left in
' ValorParcela for PreencheTxtValores. Escape asks for confirmation, then calls FiadoArrayDeleta
' and closes, and F2 hands over to FinalizaParcelamento.
Imports System
Imports System.ComponentModel
Imports System.Drawing.Printing
Imports Outras_Telas_Pagamento_Dinheiro
Imports FuncoesDados
Imports TecladoTouch.FuncoesTeclas
Imports System.Data.SqlClient
Imports TecladoTouch
Imports Nota_Fiscal
Imports ClassesMisterChefNet
Imports ClassesMisterChefNet.Pedido
Imports ClassesMisterChefNet.Configuracoes
Imports System.Globalization.CultureInfo
Imports System.Threading.Thread
Imports RenroNex

Partial Public Class FRM_Divide_Assinada
    Inherits DevExpress.XtraEditors.XtraForm

#Region "Abertura e Fechamento"

    ''' <summary>
    ''' Carrega a tela de pagamento
    ''' </summary>
    Private Sub FRM_Faturamento_Pagamento_Parcelas_Load(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles MyBase.Load
        ' Any exception from registering the skin or from PageLoad is caught here and nothing more
        ' happens, so the form stays open; only a False returned by PageLoad closes it.
        Try
            ' The skin's assembly is registered before PageLoad runs, so the skin it holds is
            ' available to the DevExpress controls on this form.
            DevExpress.Skins.SkinManager.Default.RegisterAssembly(GetType(DevExpress.UserSkins.TaldaviaMisterChefSkindefault).Assembly)
            If Not PageLoad() Then
                Me.Close()
                Return
            End If
        Catch ex As Exception
        End Try
    End Sub

    ''' <summary>
    ''' Carrega Funções Para o Caregamento da Página
    ''' </summary>
    ''' <returns>True se conseguiu carregar ou False se ocorreu um erro</returns>
    Private Function PageLoad() As Boolean

        ' Setting the result to False first means any path that does not reach Return True reports
        ' failure to the Load handler, which then closes the form.
        PageLoad = False

        Try
            'Método para limpar os campos
            LimpaCampos()

            ' The flag is reset on every load, so a value set during an earlier split does not
            ' carry into this one.
            JaPediuAcessoBloqueio = False

            cboPesquisa.SelectedIndex = ClassesMisterChefNet.Configuracoes.Config.Config_Vendas_Busca_Padrao_Pedura

            'Esconde a loja
            If ClassesMisterChefNet.Configuracoes.Config.Config_Controle_Usar_Busca_Cliente_Loja = False Then
                ' When store search is off in Config, the store combo and its label stay hidden
                ' and the combo is never filled from the database.
                cboLoja.Visible = False
                lblLoja.Visible = False
            Else
                cboLoja.Visible = True
                lblLoja.Visible = True
                ' The combo gets each store name from the Clientes table once, in alphabetical
                ' order; a failed fill shows an error and returns False, which closes the form.
                If PreencheComboBox(cboLoja, "SELECT DISTINCT(Loja) FROM [Clientes] ORDER BY [Loja]", "Loja", "Loja") = False Then
                    MontaMsgBox("Erro ao carregar as lojas!", 3, ClassesMisterChefNet.Configuracoes.Config.paf_nome)
                    Return False
                End If

                ' The count comes from the combo's bound data source; when Clientes holds no
                ' stores, the default store from ClasseFuncoesGerais.ConfigLoja is not applied.
                Dim total As Object = CType(cboLoja.Properties.DataSource, IListSource).GetList.Count
                If total > 0 Then
                    ' The configured store is typed in as the combo's selected text rather than
                    ' chosen by value.
                    cboLoja.SelectedText = ClasseFuncoesGerais.ConfigLoja
                End If

            End If

            ' The window is sized and the extra customer rows shown before the amount is divided;
            ' each of these steps that returns False stops the load and closes the form.
            If RedimensionaTela() = False Then
                Return False
            End If

            If TxtBoxVisivel() = False Then
                Return False
            End If

            If DividiValores() = False Then
                Return False
            End If

            Return True
        Catch ex As Exception
            ' Errors are both shown to the user and recorded through MontaInsertErro before the
            ' load reports failure.
            ClasseFuncoesGerais.MontaMsgErro(ex.Message, True)

            'Monta Insert
            ClasseFuncoesGerais.MontaInsertErro(ex.Message)
            Return False
        End Try

    End Function

    ''' <summary>
    ''' Escape goes through the close confirmation and F2 goes to FinalizaParcelamento; e.Handled is
    ''' left False in both cases, so the key is not marked as consumed. Other keys are ignored here.
    ''' </summary>
    Private Sub FRM_Faturamento_Pagamento_Parcelas_KeyDown(ByVal sender As System.Object, ByVal e As System.Windows.Forms.KeyEventArgs) Handles Me.KeyDown
        Try
            If e.KeyCode = Keys.Escape Then
                FechaTela()
                e.Handled = False
                Exit Sub
            End If

            If e.KeyCode = Keys.F2 Then
                FinalizaParcelamento()
                e.Handled = False
                Exit Sub
            End If

        Catch ex As Exception
        End Try
    End Sub

    ''' <summary>
    ''' Fecha esta tela
    ''' </summary>
    Private Sub FechaTela()
        ' Declining the prompt leaves the form and its data as they are; confirming runs
        ' FiadoArrayDeleta before Close, so the Escape path always calls it before the form goes
        ' away.
        Try
            If MontaMsgBox("Encerrar essa tela?", 5, Config.paf_nome) = DialogResult.Yes Then
                FiadoArrayDeleta()
                Me.Close()
            End If
        Catch ex As Exception
        End Try
    End Sub

#End Region

#Region "Botões"
    ''' <summary>
    ''' Passing True to every LimpaCamposN clears all twelve customer rows, including the search
    ''' text and typed value of each row.
    ''' </summary>
    Private Sub LimpaCampos()
        Try
            LimpaCampos1(True)
            LimpaCampos2(True)
            LimpaCampos3(True)
            LimpaCampos4(True)
            LimpaCampos5(True)
            LimpaCampos6(True)
            LimpaCampos7(True)
            LimpaCampos8(True)
            LimpaCampos9(True)
            LimpaCampos10(True)
            LimpaCampos11(True)
            LimpaCampos12(True)
        Catch ex As Exception
            ClasseFuncoesGerais.MontaMsgErro(ex.Message, True)

            'Monta Insert
            ClasseFuncoesGerais.MontaInsertErro(ex.Message)
        End Try
    End Sub

    ''' <summary>
    ''' With LimparBusca True, row 1's search text and typed value are cleared too. With False, only
    ''' the name, limit, balance, allowed, phone, code, blocked and store fields are reset, keeping
    ''' what the user typed. LimpaCampos2 to LimpaCampos12 do the same for their own rows.
    ''' </summary>
    Private Sub LimpaCampos1(ByVal LimparBusca As Boolean)
        Try
            If LimparBusca Then
                txtBusca1.Text = ""
                txtValor1.Text = ""
            End If

            txtNome1.Text = ""
            txtLimite1.Text = ""
            txtSaldo1.Text = ""
            txtPermitido1.Text = ""
            txtTelefone1.Text = ""
            txtCodigo1.Text = ""
            chkBloqueado1.Checked = False
            txtLoja1.Text = ""
        Catch ex As Exception
        End Try
    End Sub

    Private Sub LimpaCampos2(ByVal LimparBusca As Boolean)
        Try

            If LimparBusca Then
                txtBusca2.Text = ""
                txtValor2.Text = ""
            End If

            txtNome2.Text = ""
            txtLimite2.Text = ""
            txtSaldo2.Text = ""
            txtPermitido2.Text = ""
            txtTelefone2.Text = ""
            txtCodigo2.Text = ""
            chkBloqueado2.Checked = False
            txtLoja2.Text = ""
        Catch ex As Exception
        End Try
    End Sub

    Private Sub LimpaCampos3(ByVal LimparBusca As Boolean)
        Try
            If LimparBusca Then
                txtBusca3.Text = ""
                txtValor3.Text = ""
            End If

            txtNome3.Text = ""
            txtLimite3.Text = ""
            txtSaldo3.Text = ""
            txtPermitido3.Text = ""
            txtTelefone3.Text = ""
            txtCodigo3.Text = ""
            chkBloqueado3.Checked = False
            txtLoja3.Text = ""
        Catch ex As Exception
        End Try
    End Sub

    Private Sub LimpaCampos4(ByVal LimparBusca As Boolean)
        Try
            If LimparBusca Then
                txtBusca4.Text = ""
                txtValor4.Text = ""
            End If

            txtNome4.Text = ""
            txtLimite4.Text = ""
            txtSaldo4.Text = ""
            txtPermitido4.Text = ""
            txtTelefone4.Text = ""
            txtCodigo4.Text = ""
            chkBloqueado4.Checked = False
            txtLoja4.Text = ""
        Catch ex As Exception
        End Try
    End Sub

    Private Sub LimpaCampos5(ByVal LimparBusca As Boolean)
        Try
            If LimparBusca Then
                txtBusca5.Text = ""
                txtValor5.Text = ""
            End If

            txtNome5.Text = ""
            txtLimite5.Text = ""
            txtSaldo5.Text = ""
            txtPermitido5.Text = ""
            txtTelefone5.Text = ""
            txtCodigo5.Text = ""
            chkBloqueado5.Checked = False
            txtLoja5.Text = ""
        Catch ex As Exception
        End Try
    End Sub

    Private Sub LimpaCampos6(ByVal LimparBusca As Boolean)
        Try
            If LimparBusca Then
                txtBusca6.Text = ""
                txtValor6.Text = ""
            End If

            txtNome6.Text = ""
            txtLimite6.Text = ""
            txtSaldo6.Text = ""
            txtPermitido6.Text = ""
            txtTelefone6.Text = ""
            txtCodigo6.Text = ""
            chkBloqueado6.Checked = False
            txtLoja6.Text = ""
        Catch ex As Exception
        End Try
    End Sub

    Private Sub LimpaCampos7(ByVal LimparBusca As Boolean)
        Try
            If LimparBusca Then
                txtBusca7.Text = ""
                txtValor7.Text = ""
            End If

            txtNome7.Text = ""
            txtLimite7.Text = ""
            txtSaldo7.Text = ""
            txtPermitido7.Text = ""
            txtTelefone7.Text = ""
            txtCodigo7.Text = ""
            chkBloqueado7.Checked = False
            txtLoja7.Text = ""
        Catch ex As Exception
        End Try
    End Sub

    Private Sub LimpaCampos8(ByVal LimparBusca As Boolean)
        Try
            If LimparBusca Then
                txtBusca8.Text = ""
                txtValor8.Text = ""
            End If

            txtNome8.Text = ""
            txtLimite8.Text = ""
            txtSaldo8.Text = ""
            txtPermitido8.Text = ""
            txtTelefone8.Text = ""
            txtCodigo8.Text = ""
            chkBloqueado8.Checked = False
            txtLoja8.Text = ""
        Catch ex As Exception
        End Try
    End Sub

    Private Sub LimpaCampos9(ByVal LimparBusca As Boolean)
        Try
            If LimparBusca Then
                txtBusca9.Text = ""
                txtValor9.Text = ""
            End If

            txtNome9.Text = ""
            txtLimite9.Text = ""
            txtSaldo9.Text = ""
            txtPermitido9.Text = ""
            txtTelefone9.Text = ""
            txtCodigo9.Text = ""
            chkBloqueado9.Checked = False
            txtLoja9.Text = ""
        Catch ex As Exception
        End Try
    End Sub

    Private Sub LimpaCampos10(ByVal LimparBusca As Boolean)
        Try
            If LimparBusca Then
                txtBusca10.Text = ""
                txtValor10.Text = ""
            End If

            txtNome10.Text = ""
            txtLimite10.Text = ""
            txtSaldo10.Text = ""
            txtPermitido10.Text = ""
            txtTelefone10.Text = ""
            txtCodigo10.Text = ""
            chkBloqueado10.Checked = False
            txtLoja10.Text = ""
        Catch ex As Exception
        End Try
    End Sub

    Private Sub LimpaCampos11(ByVal LimparBusca As Boolean)
        Try
            If LimparBusca Then
                txtBusca11.Text = ""
                txtValor11.Text = ""
            End If

            txtNome11.Text = ""
            txtLimite11.Text = ""
            txtSaldo11.Text = ""
            txtPermitido11.Text = ""
            txtTelefone11.Text = ""
            txtCodigo11.Text = ""
            chkBloqueado11.Checked = False
            txtLoja11.Text = ""
        Catch ex As Exception
        End Try
    End Sub

    ''' <summary>
    ''' Row 12 is the last row these helpers clear, matching the twelve rows TxtBoxVisivel can
    ''' reveal.
    ''' </summary>
    Private Sub LimpaCampos12(ByVal LimparBusca As Boolean)
        Try
            If LimparBusca Then
                txtBusca12.Text = ""
                txtValor12.Text = ""
            End If

            txtNome12.Text = ""
            txtLimite12.Text = ""
            txtSaldo12.Text = ""
            txtPermitido12.Text = ""
            txtTelefone12.Text = ""
            txtCodigo12.Text = ""
            chkBloqueado12.Checked = False
            txtLoja12.Text = ""
        Catch ex As Exception
        End Try
    End Sub

#End Region

#Region "Divisão de Valores"
    ''' <summary>
    ''' Height starts at 192 for one customer and grows by 32 for each further customer, so 3
    ''' customers give 192 + 2 × 32 = 256 and 12 customers give 192 + 11 × 32 = 544.
    ''' </summary>
    Private Function RedimensionaTela() As Boolean
        RedimensionaTela = False
        Try
            Dim Tela As Integer = 192
            ' With one customer or fewer the loop is skipped and the height stays at 192.
            If CDblMister(QtdeClientes) > 1 Then
                Dim x As Integer
                For x = 2 To QtdeClientes
                    Tela = Tela + 32
                Next
            End If
            Me.Height = Tela
            Return True
        Catch ex As Exception
            ClasseFuncoesGerais.MontaMsgErro(ex.Message, True)

            'Monta Insert
            ClasseFuncoesGerais.MontaInsertErro(ex.Message)
            Return False
        End Try
    End Function

    ''' <summary>
    ''' Rows are revealed cumulatively: a count of 4 passes the tests for rows 2, 3 and 4, while row
    ''' 1 is never touched here. Only Visible = True is ever set, so a smaller count does not hide
    ''' rows shown earlier. Each row gets its label, search, name, limit, balance, allowed and value
    ''' boxes; the phone, code, blocked and store controls are not changed.
    ''' </summary>
    Private Function TxtBoxVisivel() As Boolean
        TxtBoxVisivel = False
        Try
            ' QtdeClientes is converted with CDblMister in every test, so any count of 12 or more
            ' shows all twelve rows and a count below 2 shows none of them.
            If CDblMister(QtdeClientes) >= 2 Then
                lblParcela2.Visible = True
                txtBusca2.Visible = True
                txtNome2.Visible = True
                txtLimite2.Visible = True
                txtSaldo2.Visible = True
                txtPermitido2.Visible = True
                txtValor2.Visible = True
            End If

            If CDblMister(QtdeClientes) >= 3 Then
                lblParcela3.Visible = True
                txtBusca3.Visible = True
                txtNome3.Visible = True
                txtLimite3.Visible = True
                txtSaldo3.Visible = True
                txtPermitido3.Visible = True
                txtValor3.Visible = True
            End If

            If CDblMister(QtdeClientes) >= 4 Then
                lblParcela4.Visible = True
                txtBusca4.Visible = True
                txtNome4.Visible = True
                txtLimite4.Visible = True
                txtSaldo4.Visible = True
                txtPermitido4.Visible = True
                txtValor4.Visible = True
            End If

            If CDblMister(QtdeClientes) >= 5 Then
                lblParcela5.Visible = True
                txtBusca5.Visible = True
                txtNome5.Visible = True
                txtLimite5.Visible = True
                txtSaldo5.Visible = True
                txtPermitido5.Visible = True
                txtValor5.Visible = True
            End If

            If CDblMister(QtdeClientes) >= 6 Then
                lblParcela6.Visible = True
                txtBusca6.Visible = True
                txtNome6.Visible = True
                txtLimite6.Visible = True
                txtSaldo6.Visible = True
                txtPermitido6.Visible = True
                txtValor6.Visible = True
            End If

            If CDblMister(QtdeClientes) >= 7 Then
                lblParcela7.Visible = True
                txtBusca7.Visible = True
                txtNome7.Visible = True
                txtLimite7.Visible = True
                txtSaldo7.Visible = True
                txtPermitido7.Visible = True
                txtValor7.Visible = True
            End If

            If CDblMister(QtdeClientes) >= 8 Then
                lblParcela8.Visible = True
                txtBusca8.Visible = True
                txtNome8.Visible = True
                txtLimite8.Visible = True
                txtSaldo8.Visible = True
                txtPermitido8.Visible = True
                txtValor8.Visible = True
            End If

            If CDblMister(QtdeClientes) >= 9 Then
                lblParcela9.Visible = True
                txtBusca9.Visible = True
                txtNome9.Visible = True
                txtLimite9.Visible = True
                txtSaldo9.Visible = True
                txtPermitido9.Visible = True
                txtValor9.Visible = True
            End If

            If CDblMister(QtdeClientes) >= 10 Then
                lblParcela10.Visible = True
                txtBusca10.Visible = True
                txtNome10.Visible = True
                txtLimite10.Visible = True
                txtSaldo10.Visible = True
                txtPermitido10.Visible = True
                txtValor10.Visible = True
            End If

            If CDblMister(QtdeClientes) >= 11 Then
                lblParcela11.Visible = True
                txtBusca11.Visible = True
                txtNome11.Visible = True
                txtLimite11.Visible = True
                txtSaldo11.Visible = True
                txtPermitido11.Visible = True
                txtValor11.Visible = True
            End If

            If CDblMister(QtdeClientes) >= 12 Then
                lblParcela12.Visible = True
                txtBusca12.Visible = True
                txtNome12.Visible = True
                txtLimite12.Visible = True
                txtSaldo12.Visible = True
                txtPermitido12.Visible = True
                txtValor12.Visible = True
            End If

            Return True
        Catch ex As Exception
            ClasseFuncoesGerais.MontaMsgErro(ex.Message, True)

            'Monta Insert
            ClasseFuncoesGerais.MontaInsertErro(ex.Message)
            Return False
        End Try
    End Function

    ''' <summary>
    ''' Resets the state that DividiValores builds on, so every division starts with no units
    ''' removed, no share and no cents.
    ''' </summary>
    Private Sub LimpaValores()
        Try
            Contador = 0
            ValorParcela = ""
            CentavosTotalConta = ""
        Catch ex As Exception
        End Try
    End Sub

    ''' <summary>
    ''' The amount is handled as whole units plus cents, and only the whole part is divided among
    ''' the customers.
    ''' </summary>
    Private Function DividiValores() As Boolean
        DividiValores = False
        Try
            LimpaValores()

            ' The cents are the value minus its Int part, kept as text; for 125.40 this leaves
            ' about 0.4, and 125 goes on to be divided.
            CentavosTotalConta = CStr(CDblMister(txtValorAssinada.Text) - CDblMister(CStr(Int(txtValorAssinada.Text))))

            ' The whole part is stored as text because the loop below converts it back and forth
            ' through CDblMister on every pass.
            Dim ValorParaDividir As String = CStr(CDblMister(CStr(Int(txtValorAssinada.Text))))

            ' Each pass divides the remaining whole amount by QtdeClientes and stops when the
            ' share, read back from text and multiplied by the count, gives the same amount;
            ' otherwise one unit is taken off and the pass repeats. For example, 90 among 3 gives
            ' "30" on the first pass with Contador still 0. For a nonzero count, reaching 0 also
            ' ends the loop, since 0 divided and multiplied back is 0.
            Do
                ValorParcela = CStr(CDblMister(ValorParaDividir) / CDblMister(QtdeClientes))

                If CDblMister(ValorParcela) * CDblMister(QtdeClientes) = CDblMister(ValorParaDividir) Then
                    Exit Do
                End If

                ' Contador ends up holding how many whole units were taken off, which are the
                ' units not covered by ValorParcela times QtdeClientes.
                Contador += 1

                ' Lowering the amount one unit at a time means the first amount that splits evenly
                ' is the largest one not above the original whole part.
                ValorParaDividir = CStr(CDblMister(ValorParaDividir) - 1)
            Loop

            ' PreencheTxtValores is called only after ValorParcela, Contador and
            ' CentavosTotalConta have been set; a False from it shows an error and makes
            ' DividiValores, and with it the load, fail.
            If PreencheTxtValores() = False Then
                MontaMsgBox("Erro ao carregar os valores!", 2, Config.paf_nome)
                Return False
            End If
            Return True
        Catch ex As Exception
            ClasseFuncoesGerais.MontaMsgErro(ex.Message, True)

            'Monta Insert
            ClasseFuncoesGerais.MontaInsertErro(ex.Message)
            Return False
        End Try
    End Function

#End Region

End Class
