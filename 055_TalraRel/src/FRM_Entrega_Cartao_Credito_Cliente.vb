' Shows and collects one customer credit card for a delivery, for the card slot given by Indice.
' On load, PageLoad clears the fields. For slot 1 it also reads the stored card of the current
' module customer and store from Clientes. For other slots only the card name from Modelo is
' shown. Pressing Enter in the validity field runs EnterFinaliza, which stores the card in
' FuncoesDados.CartaoDelivery(Indice) and sets PreencheuCartao. Escape or the end button closes
' the form with PreencheuCartao false. The caller sets Indice, Valor and Modelo before showing the
' form.
Imports System.data
Imports System.data.sqlclient
Imports System.diagnostics
Imports System.math
Public Class FRM_Entrega_Cartao_Credito_Cliente
    Inherits DevExpress.XtraEditors.XtraForm

    ''' <summary>
    ''' Read by the caller after the form closes. It is True only when EnterFinaliza reached the
    ''' end; PageLoad and CloseFRM reset it.
    ''' </summary>
    Public PreencheuCartao As Boolean
    ''' <summary>
    ''' Slot in FuncoesDados.CartaoDelivery; the value 1 also selects the card stored on the
    ''' customer record.
    ''' </summary>
    Public Indice As Integer
    ''' <summary>
    ''' Copied unchanged into the slot's Valor on confirmation.
    ''' </summary>
    Public Valor As String
    ''' <summary>
    ''' Card name placed in txtCartaoCredito; for slot 1 it is shown instead of the stored name.
    ''' </summary>
    Public Modelo As String

    ''' <summary>
    ''' The form closes itself when PageLoad returns False, which happens only when PageLoad caught
    ''' an exception.
    ''' </summary>
    Private Sub FRM_Cadastro_Livro_Caixa_Transferencia_Load(ByVal sender As Object, ByVal e As System.EventArgs) Handles MyBase.Load
        Try
            If PageLoad(False) = False Then
                Me.Close()
                Exit Sub
            End If

        Catch ex As Exception

        End Try
    End Sub


    Private Function PageLoad(ByVal MudaLoja As Boolean) As Boolean
        PageLoad = False
        FuncoesDados.UsarCLS.RotinaErro = "PageLoad"
        Try
            LimpaCampos()

            PreencheuCartao = False

            If Indice = 1 Then
                Me.Text = ":: Cartao de Credito ::"

                ' A failed lookup only shows a message. The number, security code and validity are
                ' still filled from Retorno2 to Retorno4.
                If FuncoesDados.UsarCLS.ProcuraCampoBD5("Cartão de Crédito", "Nº Cartão", "Código Segurança Cartão", "Validade Cartão", "", _
                                     FuncoesDados.UsarCLS.ConexaoDados, "SELECT [Cartão de Crédito], [Nº Cartão], [Código Segurança Cartão], [Validade Cartão] FROM Clientes WHERE [Código Cliente] = " & FuncoesDados.ModuloClienteCodigo & " AND Loja = " & FuncoesDados.ModuloClienteLoja, _
                                     False) = False Then
                    FuncoesDados.MontaMsgBox("Erro ao procurar os dados do cartão do cliente!", 3, FuncoesDados.UsarCLS.paf_nome)
                End If

                txtCartaoCredito.Text = Modelo

                txtNumero.Text = FuncoesDados.UsarCLS.Retorno2
                txtSeguranca.Text = FuncoesDados.UsarCLS.Retorno3
                txtValidade.Text = FuncoesDados.UsarCLS.Retorno4
            Else
                ' For example, Indice 2 gives the title ":: Cartao de Credito (2) ::" and empty
                ' card fields.
                Me.Text = ":: Cartao de Credito (" & "" & Indice & ") ::"
                txtCartaoCredito.Text = Modelo
            End If

            PageLoad = True

        Catch ex As Exception
            FuncoesDados.UsarCLS.MontaMsgErro(ex.Message, True)
            FuncoesDados.UsarCLS.MontaInsertErro(ex.Message)
        End Try
    End Function

    Private Sub LimpaCampos()
        Try
            txtCartaoCredito.Text = ""
            txtNumero.Text = ""
            txtSeguranca.Text = ""
            txtValidade.Text = ""
        Catch
            'ignora qlqr erro aki
        End Try
    End Sub

    ''' <summary>
    ''' Escape cancels through CloseFRM, so the caller sees no card filled.
    ''' </summary>
    Private Sub FRM_Cadastro_Livro_Caixa_Transferencia_KeyDown(ByVal sender As System.Object, ByVal e As System.Windows.Forms.KeyEventArgs) Handles Me.KeyDown
        Try
            Select Case e.KeyCode

                Case Keys.Escape
                    CloseFRM()
                    e.Handled = False
                    Exit Sub

            End Select
        Catch
            'ignora qlqr erro aki
        End Try
    End Sub

    ''' <summary>
    ''' Clears the flag before closing, so a card confirmed earlier in this instance is not
    ''' reported.
    ''' </summary>
    Private Sub CloseFRM()
        Try
            PreencheuCartao = False
            Me.Close()
        Catch

            'ignora qlqr erro aki
        End Try
    End Sub

    Private Sub PowerButtonFim_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles PowerButtonFim.Click
        Try
            CloseFRM()
        Catch
            'ignora qlqr erro aki
        End Try
    End Sub


    ''' <summary>
    ''' Only Enter in the validity field, the last field, confirms the card.
    ''' </summary>
    Private Sub txtValidade_KeyDown(ByVal sender As System.Object, ByVal e As System.Windows.Forms.KeyEventArgs) Handles txtValidade.KeyDown
        Try
            Select Case e.KeyCode
                Case Keys.Enter
                    EnterFinaliza()
                    e.Handled = False
                    Exit Sub
            End Select
        Catch
            'ignora qlqr erro aki
        End Try
    End Sub


    ''' <summary>
    ''' Checks the fields in screen order and stops at the first empty one, showing a message and
    ''' focusing that field. Returns True only after the slot is filled.
    ''' </summary>
    Private Function EnterFinaliza() As Boolean
        EnterFinaliza = False
        FuncoesDados.UsarCLS.RotinaErro = "PageLoad"
        Try
            If txtCartaoCredito.Text = "" Then
                FuncoesDados.MontaMsgBox("Preencha o nome do cartão !", 2, FuncoesDados.UsarCLS.paf_nome)
                FuncoesDados.LimpaeFoco(txtCartaoCredito, False)
                Exit Function
            End If

            If txtNumero.Text = "" Then
                FuncoesDados.MontaMsgBox("Preencha o nº do cartão !", 2, FuncoesDados.UsarCLS.paf_nome)
                FuncoesDados.LimpaeFoco(txtNumero, False)
                Exit Function
            End If

            If txtSeguranca.Text = "" Then
                FuncoesDados.MontaMsgBox("Preencha o código de segurança do cartão !", 2, FuncoesDados.UsarCLS.paf_nome)
                FuncoesDados.LimpaeFoco(txtSeguranca, False)
                Exit Function
            End If

            If txtValidade.Text = "" Then
                FuncoesDados.MontaMsgBox("Preencha a validade do cartão !", 2, FuncoesDados.UsarCLS.paf_nome)
                FuncoesDados.LimpaeFoco(txtValidade, False)
                Exit Function
            End If

            ' Only slot 1 is written back to the customer record; other slots are kept only in
            ' CartaoDelivery.
            If Me.Indice = 1 Then
                ' Each value passes through Formata_Texto_Dados before being joined into the
                ' UPDATE text.
                Dim valorSql As String = "UPDATE Clientes SET [Cartão de Crédito] = " & FuncoesDados.Formata_Texto_Dados(txtCartaoCredito.Text) & ", "
                valorSql = valorSql & "[Nº Cartão] = " & FuncoesDados.Formata_Texto_Dados(txtNumero.Text) & ", "
                valorSql = valorSql & "[Código Segurança Cartão] = " & FuncoesDados.Formata_Texto_Dados(txtSeguranca.Text) & ", "
                valorSql = valorSql & "[Validade Cartão] = " & FuncoesDados.Formata_Texto_Dados(txtValidade.Text) & " "
                valorSql = valorSql & "WHERE [Código Cliente] = " & FuncoesDados.ModuloClienteCodigo & " AND Loja = " & FuncoesDados.ModuloClienteLoja

                ' On failure the slot is left untouched and the form stays open for another
                ' attempt.
                If FuncoesDados.UsarCLS.InserirAtualizaRegistro(FuncoesDados.UsarCLS.ConexaoDados, valorSql, False) = False Then
                    FuncoesDados.MontaMsgBox("Erro ao atualizar os dados do cartão !", 3, FuncoesDados.UsarCLS.paf_nome)
                    Exit Function
                End If
            End If

            ' The slot at Indice receives the four texts, with Valor taken from the caller rather
            ' than from a field.
            FuncoesDados.CartaoDelivery(Me.Indice).Cartao = txtCartaoCredito.Text
            FuncoesDados.CartaoDelivery(Me.Indice).nCartao = txtNumero.Text
            FuncoesDados.CartaoDelivery(Me.Indice).Seguranca = txtSeguranca.Text
            FuncoesDados.CartaoDelivery(Me.Indice).Validade = txtValidade.Text
            FuncoesDados.CartaoDelivery(Me.Indice).Valor = Me.Valor
            PreencheuCartao = True
            ' The form closes before the return value is set to True.
            Me.Close()

            EnterFinaliza = True

        Catch ex As Exception
            FuncoesDados.UsarCLS.MontaMsgErro(ex.Message, True)
            FuncoesDados.UsarCLS.MontaInsertErro(ex.Message)
        End Try
    End Function

End Class
