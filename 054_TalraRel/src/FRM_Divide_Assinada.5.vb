' Lets up to twelve customers on account each take a share of a charge: every row has a search
' box, code and phone labels, name, blocked flag, limit, balance, permitted amount, store and
' value. Pressing Enter in a row's search box looks the customer up by code or barcode, and F7
' opens a search dialog. Pressing Enter in a row's value box calls FinalizaParcelamento, but only
' when that row is the last one shown. PreencheValoresCliente copies one row's controls into the
' shared ArrayFiado slot for a position. All rows share cboPesquisa and cboLoja, so a change made
' while serving one row carries over to later searches in every row.
Imports System.Data.SqlClient
Imports DevExpress.XtraEditors
Imports TalraRel.ClassesFidelidade
Imports System.IO.Ports
Imports DevExpress.XtraSplashScreen
Imports TalraRel.FuncoesDados
Imports System.Windows.Forms
Imports ClassesMisterChefNet

Partial Public Class FRM_Divide_Assinada
    Inherits DevExpress.XtraEditors.XtraForm

    ''' <summary>
    ''' Copies a row's code, phone, name, balance, value and store texts into ArrayFiado at index
    ''' Posicao and returns True once every assignment succeeds. Balance and value are taken
    ''' straight from the box text, with no parsing here.
    ''' </summary>
    Private Function PreencheValoresCliente(ByVal txtCodigo As Label, ByVal txtTelefone As Label, ByVal txtNome As TextBox, ByVal txtSaldo As TextBox, ByVal txtValor As TextBox, ByVal txtLoja As Label, ByVal Posicao As Integer) As Boolean
        ' The result starts at False, so any exception caught below makes the function return
        ' False after the message and log.
        PreencheValoresCliente = False

        Try
            ' Posicao must be a valid index of ArrayFiado. If any assignment throws, the fields
            ' already written to that slot stay written, and the function still returns False.
            ArrayFiado(Posicao).Codigo = txtCodigo.Text
            ArrayFiado(Posicao).Telefone = txtTelefone.Text
            ArrayFiado(Posicao).Cliente = txtNome.Text
            ArrayFiado(Posicao).Saldo = txtSaldo.Text
            ArrayFiado(Posicao).Preco = txtValor.Text
            ArrayFiado(Posicao).Loja = txtLoja.Text

            PreencheValoresCliente = True
        Catch ex As Exception
            ClassesMisterChefNet.ClasseFuncoesGerais.MontaMsgErro(ex.Message, True)
            ClassesMisterChefNet.ClasseFuncoesGerais.MontaInsertErro(ex.Message)
        End Try
    End Function


    Private Sub txtValor1_KeyDown(ByVal sender As Object, ByVal e As System.Windows.Forms.KeyEventArgs) Handles txtValor1.KeyDown
        ' Any exception raised while finishing the split is shown and logged here.
        Try
            ' Only Enter is acted on here. Every other key passes through untouched.
            If e.KeyCode = Keys.Enter Then
                ' The split is finished from row 1 only when row 2's name box is hidden, meaning
                ' row 1 is the last row on screen. If more rows are shown, Enter here does
                ' nothing.
                If txtNome2.Visible = False Then
                    FinalizaParcelamento()
                    ' Handled is left False, so the Enter key still goes on to normal key
                    ' processing after the split is finished.
                    e.Handled = False
                End If
            End If
        Catch ex As Exception
            ClassesMisterChefNet.ClasseFuncoesGerais.MontaMsgErro(ex.Message, True)
            ClassesMisterChefNet.ClasseFuncoesGerais.MontaInsertErro(ex.Message)
        End Try
    End Sub


    ''' <summary>
    ''' Rows 2 to 11 follow the same rule as row 1, each checking the name box of the row after it.
    ''' Their empty Catch blocks discard exceptions without showing or logging them.
    ''' </summary>
    Private Sub txtValor2_KeyDown(ByVal sender As Object, ByVal e As System.Windows.Forms.KeyEventArgs) Handles txtValor2.KeyDown
        Try
            If e.KeyCode = Keys.Enter Then
                ' Example: with three rows shown, txtNome3 is visible, so Enter in row 2 does
                ' nothing. Enter in row 3 finishes the split, because txtNome4 is hidden.
                If txtNome3.Visible = False Then
                    FinalizaParcelamento()
                    e.Handled = False
                End If
            End If
        Catch ex As Exception
        End Try
    End Sub

    Private Sub txtValor3_KeyDown(ByVal sender As Object, ByVal e As System.Windows.Forms.KeyEventArgs) Handles txtValor3.KeyDown
        Try
            If e.KeyCode = Keys.Enter Then
                If txtNome4.Visible = False Then
                    FinalizaParcelamento()
                    e.Handled = False
                End If
            End If
        Catch ex As Exception
        End Try

    End Sub

    Private Sub txtValor4_KeyDown(ByVal sender As Object, ByVal e As System.Windows.Forms.KeyEventArgs) Handles txtValor4.KeyDown
        Try
            If e.KeyCode = Keys.Enter Then
                If txtNome5.Visible = False Then
                    FinalizaParcelamento()
                    e.Handled = False
                End If
            End If
        Catch ex As Exception
        End Try
    End Sub

    Private Sub txtValor5_KeyDown(ByVal sender As Object, ByVal e As System.Windows.Forms.KeyEventArgs) Handles txtValor5.KeyDown
        Try
            If e.KeyCode = Keys.Enter Then
                If txtNome6.Visible = False Then
                    FinalizaParcelamento()
                    e.Handled = False
                End If
            End If
        Catch ex As Exception
        End Try
    End Sub

    Private Sub txtValor6_KeyDown(ByVal sender As Object, ByVal e As System.Windows.Forms.KeyEventArgs) Handles txtValor6.KeyDown
        Try
            If e.KeyCode = Keys.Enter Then
                If txtNome7.Visible = False Then
                    FinalizaParcelamento()
                    e.Handled = False
                End If
            End If
        Catch ex As Exception
        End Try
    End Sub

    Private Sub txtValor7_KeyDown(ByVal sender As Object, ByVal e As System.Windows.Forms.KeyEventArgs) Handles txtValor7.KeyDown
        Try
            If e.KeyCode = Keys.Enter Then
                If txtNome8.Visible = False Then
                    FinalizaParcelamento()
                    e.Handled = False
                End If
            End If
        Catch ex As Exception
        End Try
    End Sub

    Private Sub txtValor8_KeyDown(ByVal sender As Object, ByVal e As System.Windows.Forms.KeyEventArgs) Handles txtValor8.KeyDown
        Try
            If e.KeyCode = Keys.Enter Then
                If txtNome9.Visible = False Then
                    FinalizaParcelamento()
                    e.Handled = False
                End If
            End If
        Catch ex As Exception
        End Try

    End Sub

    Private Sub txtValor9_KeyDown(ByVal sender As Object, ByVal e As System.Windows.Forms.KeyEventArgs) Handles txtValor9.KeyDown
        Try
            If e.KeyCode = Keys.Enter Then
                If txtNome10.Visible = False Then
                    FinalizaParcelamento()
                    e.Handled = False
                End If
            End If
        Catch ex As Exception
        End Try
    End Sub

    Private Sub txtValor10_KeyDown(ByVal sender As Object, ByVal e As System.Windows.Forms.KeyEventArgs) Handles txtValor10.KeyDown
        Try
            If e.KeyCode = Keys.Enter Then
                If txtNome11.Visible = False Then
                    FinalizaParcelamento()
                    e.Handled = False
                End If
            End If
        Catch ex As Exception
        End Try
    End Sub

    Private Sub txtValor11_KeyDown(ByVal sender As Object, ByVal e As System.Windows.Forms.KeyEventArgs) Handles txtValor11.KeyDown
        Try
            If e.KeyCode = Keys.Enter Then
                If txtNome12.Visible = False Then
                    FinalizaParcelamento()
                    e.Handled = False
                End If
            End If
        Catch ex As Exception
        End Try
    End Sub

    ''' <summary>
    ''' Row 12 has no row after it, so Enter in its value box always finishes the split.
    ''' </summary>
    Private Sub txtValor12_KeyDown(ByVal sender As Object, ByVal e As System.Windows.Forms.KeyEventArgs) Handles txtValor12.KeyDown
        Try
            If e.KeyCode = Keys.Enter Then
                FinalizaParcelamento()
                e.Handled = False
            End If
        Catch ex As Exception
        End Try
    End Sub

    ''' <summary>
    ''' Enter runs a lookup for row 1, and F7 opens the customer search dialog for it. Every search
    ''' handler passes its own row's controls, so a lookup fills only that row.
    ''' </summary>
    Private Sub txtBusca1_KeyDown(ByVal sender As Object, ByVal e As System.Windows.Forms.KeyEventArgs) Handles txtBusca1.KeyDown
        Try
            If e.KeyCode = Keys.Enter Then
                ' The lookup runs only while the row's name is empty. Pressing Enter again on a
                ' filled row leaves the customer already there.
                If txtNome1.Text = "" Then
                    AnalisaEnter(txtBusca1, txtCodigo1, txtTelefone1, txtNome1, chkBloqueado1, txtLimite1, txtSaldo1, txtPermitido1, txtLoja1)
                End If
                e.Handled = False
            Else
                If e.KeyCode = Keys.F7 Then
                    ' F7 starts the dialog with an empty code. The Boolean returned by
                    ' PesquisaCliente is not used here.
                    PesquisaCliente("", txtBusca1, txtCodigo1, txtTelefone1, txtNome1, chkBloqueado1, txtLimite1, txtSaldo1, txtPermitido1, txtLoja1)
                    e.Handled = False
                End If
            End If
        Catch ex As Exception
        End Try
    End Sub


    ''' <summary>
    ''' Row 2 uses the same Enter/F7 logic as row 1, passing row 2's controls.
    ''' </summary>
    Private Sub txtBusca2_KeyDown(ByVal sender As Object, ByVal e As System.Windows.Forms.KeyEventArgs) Handles txtBusca2.KeyDown
        Try
            If e.KeyCode = Keys.Enter Then
                If txtNome2.Text = "" Then
                    AnalisaEnter(txtBusca2, txtCodigo2, txtTelefone2, txtNome2, chkBloqueado2, txtLimite2, txtSaldo2, txtPermitido2, txtLoja2)
                End If
                e.Handled = False
            Else
                If e.KeyCode = Keys.F7 Then
                    PesquisaCliente("", txtBusca2, txtCodigo2, txtTelefone2, txtNome2, chkBloqueado2, txtLimite2, txtSaldo2, txtPermitido2, txtLoja2)

                    e.Handled = False
                End If
            End If
        Catch ex As Exception
        End Try
    End Sub

    ''' <summary>
    ''' Rows 3 to 11 repeat the same pattern, each wired to its own numbered controls.
    ''' </summary>
    Private Sub txtBusca3_KeyDown(ByVal sender As Object, ByVal e As System.Windows.Forms.KeyEventArgs) Handles txtBusca3.KeyDown
        Try
            If e.KeyCode = Keys.Enter Then
                If txtNome3.Text = "" Then
                    AnalisaEnter(txtBusca3, txtCodigo3, txtTelefone3, txtNome3, chkBloqueado3, txtLimite3, txtSaldo3, txtPermitido3, txtLoja3)
                End If
                e.Handled = False
            Else
                If e.KeyCode = Keys.F7 Then
                    PesquisaCliente("", txtBusca3, txtCodigo3, txtTelefone3, txtNome3, chkBloqueado3, txtLimite3, txtSaldo3, txtPermitido3, txtLoja3)
                    e.Handled = False
                End If
            End If
        Catch ex As Exception
        End Try
    End Sub

    Private Sub txtBusca4_KeyDown(ByVal sender As Object, ByVal e As System.Windows.Forms.KeyEventArgs) Handles txtBusca4.KeyDown
        Try
            If e.KeyCode = Keys.Enter Then
                If txtNome4.Text = "" Then
                    AnalisaEnter(txtBusca4, txtCodigo4, txtTelefone4, txtNome4, chkBloqueado4, txtLimite4, txtSaldo4, txtPermitido4, txtLoja4)
                End If
                e.Handled = False
            Else
                If e.KeyCode = Keys.F7 Then
                    PesquisaCliente("", txtBusca4, txtCodigo4, txtTelefone4, txtNome4, chkBloqueado4, txtLimite4, txtSaldo4, txtPermitido4, txtLoja4)
                    e.Handled = False
                End If
            End If
        Catch ex As Exception
        End Try
    End Sub

    Private Sub txtBusca5_KeyDown(ByVal sender As Object, ByVal e As System.Windows.Forms.KeyEventArgs) Handles txtBusca5.KeyDown
        Try
            If e.KeyCode = Keys.Enter Then
                If txtNome5.Text = "" Then
                    AnalisaEnter(txtBusca5, txtCodigo5, txtTelefone5, txtNome5, chkBloqueado5, txtLimite5, txtSaldo5, txtPermitido5, txtLoja5)
                End If
                e.Handled = False
            Else
                If e.KeyCode = Keys.F7 Then
                    PesquisaCliente("", txtBusca5, txtCodigo5, txtTelefone5, txtNome5, chkBloqueado5, txtLimite5, txtSaldo5, txtPermitido5, txtLoja5)
                    e.Handled = False
                End If
            End If
        Catch ex As Exception
        End Try
    End Sub

    Private Sub txtBusca6_KeyDown(ByVal sender As Object, ByVal e As System.Windows.Forms.KeyEventArgs) Handles txtBusca6.KeyDown
        Try
            If e.KeyCode = Keys.Enter Then
                If txtNome6.Text = "" Then
                    AnalisaEnter(txtBusca6, txtCodigo6, txtTelefone6, txtNome6, chkBloqueado6, txtLimite6, txtSaldo6, txtPermitido6, txtLoja6)
                End If
                e.Handled = False
            Else
                If e.KeyCode = Keys.F7 Then
                    PesquisaCliente("", txtBusca6, txtCodigo6, txtTelefone6, txtNome6, chkBloqueado6, txtLimite6, txtSaldo6, txtPermitido6, txtLoja6)

                    e.Handled = False
                End If
            End If
        Catch ex As Exception
        End Try
    End Sub

    Private Sub txtBusca7_KeyDown(ByVal sender As Object, ByVal e As System.Windows.Forms.KeyEventArgs) Handles txtBusca7.KeyDown
        Try
            If e.KeyCode = Keys.Enter Then
                If txtNome7.Text = "" Then
                    AnalisaEnter(txtBusca7, txtCodigo7, txtTelefone7, txtNome7, chkBloqueado7, txtLimite7, txtSaldo7, txtPermitido7, txtLoja7)
                End If
                e.Handled = False
            Else
                If e.KeyCode = Keys.F7 Then
                    PesquisaCliente("", txtBusca7, txtCodigo7, txtTelefone7, txtNome7, chkBloqueado7, txtLimite7, txtSaldo7, txtPermitido7, txtLoja7)

                    e.Handled = False
                End If
            End If
        Catch ex As Exception
        End Try
    End Sub

    Private Sub txtBusca8_KeyDown(ByVal sender As Object, ByVal e As System.Windows.Forms.KeyEventArgs) Handles txtBusca8.KeyDown
        Try
            If e.KeyCode = Keys.Enter Then
                If txtNome8.Text = "" Then
                    AnalisaEnter(txtBusca8, txtCodigo8, txtTelefone8, txtNome8, chkBloqueado8, txtLimite8, txtSaldo8, txtPermitido8, txtLoja8)
                End If
                e.Handled = False
            Else
                If e.KeyCode = Keys.F7 Then
                    PesquisaCliente("", txtBusca8, txtCodigo8, txtTelefone8, txtNome8, chkBloqueado8, txtLimite8, txtSaldo8, txtPermitido8, _
                                    txtLoja8)

                    e.Handled = False
                End If
            End If
        Catch ex As Exception
        End Try
    End Sub

    Private Sub txtBusca9_KeyDown(ByVal sender As Object, ByVal e As System.Windows.Forms.KeyEventArgs) Handles txtBusca9.KeyDown
        Try
            If e.KeyCode = Keys.Enter Then
                If txtNome9.Text = "" Then
                    AnalisaEnter(txtBusca9, txtCodigo9, txtTelefone9, txtNome9, chkBloqueado9, txtLimite9, txtSaldo9, txtPermitido9, txtLoja9)
                End If
                e.Handled = False
            Else
                If e.KeyCode = Keys.F7 Then
                    PesquisaCliente("", txtBusca9, txtCodigo9, txtTelefone9, txtNome9, chkBloqueado9, txtLimite9, txtSaldo9, txtPermitido9, txtLoja9)

                    e.Handled = False
                End If
            End If
        Catch ex As Exception
        End Try
    End Sub

    Private Sub txtBusca10_KeyDown(ByVal sender As Object, ByVal e As System.Windows.Forms.KeyEventArgs) Handles txtBusca10.KeyDown
        Try
            If e.KeyCode = Keys.Enter Then
                If txtNome10.Text = "" Then
                    AnalisaEnter(txtBusca10, txtCodigo10, txtTelefone10, txtNome10, chkBloqueado10, txtLimite10, txtSaldo10, txtPermitido10, txtLoja10)
                End If
                e.Handled = False
            Else
                If e.KeyCode = Keys.F7 Then
                    PesquisaCliente("", txtBusca10, txtCodigo10, txtTelefone10, txtNome10, chkBloqueado10, txtLimite10, txtSaldo10, txtPermitido10, txtLoja10)

                    e.Handled = False
                End If
            End If
        Catch ex As Exception
        End Try
    End Sub

    Private Sub txtBusca11_KeyDown(ByVal sender As Object, ByVal e As System.Windows.Forms.KeyEventArgs) Handles txtBusca11.KeyDown
        Try
            If e.KeyCode = Keys.Enter Then
                If txtNome11.Text = "" Then
                    AnalisaEnter(txtBusca11, txtCodigo11, txtTelefone11, txtNome11, chkBloqueado11, txtLimite11, txtSaldo11, txtPermitido11, txtLoja11)
                End If
                e.Handled = False
            Else
                If e.KeyCode = Keys.F7 Then
                    PesquisaCliente("", txtBusca11, txtCodigo11, txtTelefone11, txtNome11, chkBloqueado11, txtLimite11, txtSaldo11, txtPermitido11, txtLoja11)

                    e.Handled = False
                End If
            End If
        Catch ex As Exception
        End Try
    End Sub

    ''' <summary>
    ''' Row 12 is the last searchable row and follows the same Enter/F7 pattern.
    ''' </summary>
    Private Sub txtBusca12_KeyDown(ByVal sender As Object, ByVal e As System.Windows.Forms.KeyEventArgs) Handles txtBusca12.KeyDown
        Try
            If e.KeyCode = Keys.Enter Then
                If txtNome12.Text = "" Then
                    AnalisaEnter(txtBusca12, txtCodigo12, txtTelefone12, txtNome12, chkBloqueado12, txtLimite12, txtSaldo12, txtPermitido12, txtLoja12)
                End If
                e.Handled = False
            Else
                If e.KeyCode = Keys.F7 Then
                    PesquisaCliente("", txtBusca12, txtCodigo12, txtTelefone12, txtNome12, chkBloqueado12, txtLimite12, txtSaldo12, txtPermitido12, txtLoja12)

                    e.Handled = False
                End If
            End If
        Catch ex As Exception
        End Try
    End Sub

    ''' <summary>
    ''' Turns the text in a row's search box into a lookup. cboPesquisa index 0 means search by
    ''' code, and any other index means search by barcode. If the lookup finds nothing, it hands off
    ''' to NovoCliente.
    ''' </summary>
    Private Sub AnalisaEnter(ByVal txtBusca As TextBox, ByVal txtCodigo As Label, ByVal txtTelefone As Label, ByVal txtNome As TextBox,
                             chkBloqueado As CheckBox, ByVal txtLimite As TextBox, ByVal txtSaldo As TextBox, ByVal txtPermitido As TextBox, ByVal txtLoja As Label)
        Dim Codigo As String
        Dim CodigoBarras As String
        ' Any exception here is shown and logged, as in PesquisaCliente, which also shows and
        ' logs its errors.
        Try
            ' An empty search box ends here with no message, no lookup and no NovoCliente call.
            If txtBusca.Text = "" Then Exit Sub

            ' Code searches must be numeric and at most 8 characters long. For example,
            ' "123456789" (9 characters) is rejected by the length check and "12A" by IsNumeric.
            ' Either way focus returns to the search box.
            If cboPesquisa.SelectedIndex = 0 Then
                If IsNumeric(txtBusca.Text) = False Then
                    MontaMsgBox("Pesquisa por código apenas números são aceitos!", 2, Configuracoes.Config.paf_nome)
                    txtBusca.Focus()
                    Exit Sub
                End If
                If txtBusca.Text.Length > 8 Then
                    MontaMsgBox("Pesquisa por código não serão aceitos mais que 8 caracteres!", 2, Configuracoes.Config.paf_nome)
                    txtBusca.Focus()
                    Exit Sub
                End If
            End If

            ' Exactly one of Codigo and CodigoBarras carries the typed text, and the other is set
            ' to empty. SelecionaRegistro therefore receives a single search key.
            If cboPesquisa.SelectedIndex = 0 Then
                Codigo = txtBusca.Text
                CodigoBarras = ""
            Else
                Codigo = ""
                CodigoBarras = txtBusca.Text
            End If

            ' When SelecionaRegistro returns False, NovoCliente is called with only the search
            ' box. The row's other controls are not passed to it.
            If SelecionaRegistro(Codigo, CodigoBarras, txtBusca, txtCodigo, txtTelefone, txtNome, chkBloqueado, _
                                 txtLimite, txtSaldo, txtPermitido, txtLoja) = False Then

                NovoCliente(txtBusca)

            End If

        Catch ex As Exception
            ClassesMisterChefNet.ClasseFuncoesGerais.MontaMsgErro(ex.Message, True)
            ClassesMisterChefNet.ClasseFuncoesGerais.MontaInsertErro(ex.Message)
        End Try
    End Sub

    ''' <summary>
    ''' Opens FRM_Pagamento_Pesquisa_Cliente modally, starting from the given code and a store. It
    ''' then reads the chosen customer back from Configuracoes.Config, fills the row through
    ''' SelecionaRegistro and returns whether that step succeeded.
    ''' </summary>
    Private Function PesquisaCliente(ByVal Codigo As String, ByVal txtBusca As TextBox, ByVal txtCodigo As Label, ByVal txtTelefone As Label, ByVal txtNome As TextBox,
                             chkBloqueado As CheckBox, ByVal txtLimite As TextBox, ByVal txtSaldo As TextBox, ByVal txtPermitido As TextBox, ByVal txtLoja As Label) As Boolean
        ' The result starts at False, so an exception returns False after the message and log.
        PesquisaCliente = False
        Try
            Dim Pesquisa As New FRM_Pagamento_Pesquisa_Cliente
            Pesquisa.CodigoInicioArz = Codigo
            ' ProcuraCartaoArz is set to False before the dialog is shown, alongside the starting
            ' code and store.
            Pesquisa.ProcuraCartaoArz = False

            ' When the store combo is hidden, the configured store from ClasseFuncoesGerais is
            ' used. Otherwise the store currently shown in cboLoja is used.
            If cboLoja.Visible = False Then
                Pesquisa.LojaInicioArz = ClasseFuncoesGerais.ConfigLoja
            Else
                Pesquisa.LojaInicioArz = cboLoja.Text
            End If

            ' ShowDialog blocks until the dialog closes, so the configuration values read below
            ' are the ones the dialog left behind. The dialog is disposed right after it closes.
            Pesquisa.ShowDialog()
            Pesquisa.Dispose()

            ' An empty ClienteNumeroCFG returns True without touching the row. Callers cannot tell
            ' this case apart from a customer that was found and filled in.
            If Configuracoes.Config.ClienteNumeroCFG = "" Then
                PesquisaCliente = True
                Exit Function
            Else
                ' Forcing index 0 makes the selected number count as a code. This setting stays on
                ' the shared combo, so later Enter searches in any row also use code mode.
                cboPesquisa.SelectedIndex = 0
                txtBusca.Text = Configuracoes.Config.ClienteNumeroCFG
                ' The store combo takes the store read back from configuration, which may differ
                ' from the store the dialog started with.
                cboLoja.Text = Configuracoes.Config.ClienteLojaCFG
                ' DoEvents lets pending window messages, such as those raised by the text and
                ' combo changes above, run before the lookup.
                Application.DoEvents()
                ' The number is looked up by code with an empty barcode. Unlike AnalisaEnter, a
                ' failed lookup here returns False and does not call NovoCliente.
                If SelecionaRegistro(txtBusca.Text, "", txtBusca, txtCodigo, txtTelefone, txtNome, chkBloqueado, _
                                     txtLimite, txtSaldo, txtPermitido, txtLoja) = False Then
                    PesquisaCliente = False
                    Exit Function
                End If
                ' True here means the dialog returned a number and SelecionaRegistro accepted it
                ' for this row.
                PesquisaCliente = True
            End If
        Catch ex As Exception
            ClassesMisterChefNet.ClasseFuncoesGerais.MontaMsgErro(ex.Message, True)
            ClassesMisterChefNet.ClasseFuncoesGerais.MontaInsertErro(ex.Message)
        End Try

    End Function

End Class
