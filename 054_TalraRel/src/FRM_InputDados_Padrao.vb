' A modal input dialog that takes one value and hands it back to the caller through the shared
' VariavelInputPadrao. The caller sets TelaTP and AceitaZero before showing it. Load sizes the
' window, clears the shared value and picks the caption, prompt, format and length for the given
' TelaTP. Only EnterInput writes a value back, and only when the text is non-empty and, unless
' zero is allowed, non-zero. Escape and the finish button reset the value to Nullo. In touch mode
' an on-screen keyboard fills the box, passing its text through the same shared variable.
Imports ClassesMisterChefNet
Imports ClassesMisterChefNet.Configuracoes

Public Class FRM_InputDados_Padrao
    ''' <summary>
    ''' Selects which prompt configuration LoadFrm applies; a value matching no case leaves the
    ''' designer's caption and prompt and still loads normally.
    ''' </summary>
    Public TelaTP As String
    ''' <summary>
    ''' When False, EnterInput rejects entries that convert to zero; the value is also passed on to
    ''' the on-screen keyboard.
    ''' </summary>
    Public AceitaZero As Boolean

    Private Sub FRM_Muda_Consumacao_Load(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles MyBase.Load
        Try
            DevExpress.Skins.SkinManager.Default.RegisterAssembly(GetType(DevExpress.UserSkins.TaldaviaMisterChefSkindefault).Assembly)
            ' LoadFrm returns False only when an exception was raised (and shown), so the dialog
            ' closes instead of showing a half-configured form.
            If Not LoadFrm() Then Me.Close()

        Catch ex As Exception

        End Try
    End Sub
    Private Function LoadFrm() As Boolean
        LoadFrm = False
        Try
            If ComCLS.UsandoTouch = False Then
                Me.Size = New System.Drawing.Size(320, 216)
                ' Clearing the shared result on load means a caller reading it after close sees
                ' Nullo unless EnterInput stored the typed text.
                VariavelInputPadrao = Nullo
            Else
                Me.Size = New System.Drawing.Size(320, 288)
                VariavelInputPadrao = Nullo
            End If
            Select Case TelaTP
                Case "NSU"
                    NomeFrm(":: TEF :: ", "Digite o número de controle do TEF", 0, 2, 6)
                Case "Saldo"
                    NomeFrm(":: Saldo :: ", "Valor do saldo p/ o próximo caixa ...", 0, 2, 8)
                Case "Crédito"
                    NomeFrm(":: Crédito :: ", "Valor do crédito ...", 0, 2, 8)
                Case "Produto"
                    NomeFrm(":: Troca Produto :: ", "Código do novo produto", "", 1, 13)
                Case "Quantidade"
                    ' Keeps numeric text already placed in the box as the starting quantity;
                    ' anything non-numeric is cleared.
                    If IsNumeric(txtInput.Text) Then
                        NomeFrm(":: Troca Quantidade :: ", "Entre com a nova quantidade", txtInput.Text, 2, 6)
                    Else
                        NomeFrm(":: Troca Quantidade :: ", "Entre com a nova quantidade", "", 2, 6)
                    End If
                Case "Destravar"
                    NomeFrm(":: Liberar Mesa/Cartão :: ", "Nº da Mesa/Cartão", "", 1, 13)
                Case "Atendente"
                    NomeFrm(":: Transferência de Atendimento :: ", "Código do atendente destino", "", 1, 8)
                Case "Restaurar"
                    NomeFrm(":: Restaura Cupom :: ", "Numero da Mesa/Cartão", "", 1, 13)
                Case "Pontos"
                    NomeFrm(":: Liquida Pontos :: ", "Quantos pontos deseja liquidar ?", "", 1, 13)
            End Select
            LoadFrm = True
        Catch ex As Exception
            MsgBox(ex.Message)
        End Try
    End Function
    Private Sub NomeFrm(ByVal FRMTela As String, ByVal txtLabel As String, ByVal txtText As String, ByVal Formatacao As Integer, ByVal Tamanho As Integer)
        Try
            Me.Text = FRMTela
            lblInput.Text = txtLabel
            txtInput.Text = txtText
            ' Mode 1 is alphanumeric and 2 is money formatting; any other mode leaves format and
            ' MaxLength untouched. For example "Saldo" passes 2 and 8, giving money format limited
            ' to 8 characters.
            Select Case Formatacao
                Case 1
                    Me.txtInput.Formatacao = Controles.TextoNumerico.TipoFormatacao.Alfanumerico
                    txtInput.MaxLength = Tamanho
                Case 2
                    Me.txtInput.Formatacao = Controles.TextoNumerico.TipoFormatacao.MoneyBoleto
                    txtInput.MaxLength = Tamanho
            End Select
        Catch ex As Exception

        End Try
    End Sub
    Private Sub FRM_InputDados_Padrao_KeyDown(ByVal sender As System.Object, ByVal e As System.Windows.Forms.KeyEventArgs) Handles Me.KeyDown
        Try
            If e.KeyCode = Keys.Escape Then
                VariavelInputPadrao = Nullo
                e.Handled = False
                Me.Close()
            End If
        Catch ex As Exception

        End Try
    End Sub
    Private Sub txtInput_KeyDown(ByVal sender As System.Object, ByVal e As System.Windows.Forms.KeyEventArgs) Handles txtInput.KeyDown
        Try
            If e.KeyCode = Keys.Enter Then
                ' Disabling the box stops further typing while the entry is evaluated.
                txtInput.Enabled = False
                Call EnterInput()
                e.Handled = False
                LimpaeFoco(txtInput, True)
            End If
        Catch ex As Exception

        End Try
    End Sub
    Private Function EnterInput() As Boolean
        EnterInput = False
        Try
            ' Empty text fails silently and the form stays open.
            If txtInput.Text = "" Then
                EnterInput = False
            ElseIf CDbl2(txtInput.Text) = 0 And AceitaZero = False Then
                MsgBox("Valor zero não é permitido !", MsgBoxStyle.Exclamation, Config.paf_nome)
            Else
                EnterInput = True
                VariavelInputPadrao = txtInput.Text
                Me.Close()
            End If
        Catch ex As Exception
            ' Conversion or other errors are shown and logged; the result stays False and nothing
            ' is stored.
            ClasseFuncoesGerais.MontaMsgErro(ex.Message, True)
            ClasseFuncoesGerais.MontaInsertErro(ex.Message)
        End Try
    End Function
    Private Sub CloseFrm()
        Try
            VariavelInputPadrao = Nullo
            Me.Close()
        Catch ex As Exception

        End Try
    End Sub
    Private Sub btnTeclado_Touch_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles btnTeclado_Touch.Click
        Try
            Call TecladoFRM(txtInput, "Valor")
        Catch ex As Exception

        End Try
    End Sub
    Private Function TecladoFRM(ByVal Objeto As Object, ByVal Texto As String) As Boolean
        TecladoFRM = False
        Try
            ' The keyboard returns its text through VariavelInputPadrao; on False the box keeps
            ' its current text.
            If TelaTecladoInputPadrao(Texto, "Valor", AceitaZero) = False Then
                TecladoFRM = False
                Exit Function
            End If
            ' Mid cuts the keyboard text to the box's MaxLength, e.g. eight characters with
            ' MaxLength 6 keep the first six; the shared variable is then cleared so it is not
            ' taken for this dialog's result.
            Objeto.Text = Mid(VariavelInputPadrao, 1, Objeto.MaxLength)
            VariavelInputPadrao = Nullo
            LimpaeFoco(btnOk_Touch, False)
            TecladoFRM = True
        Catch ex As Exception

        End Try
    End Function
    Private Sub txtInput_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles txtInput.Click
        Try
            ' Only in touch mode does clicking the box open the on-screen keyboard.
            If ComCLS.UsandoTouch Then
                Call TecladoFRM(txtInput, "Valor")
            End If

        Catch ex As Exception

        End Try
    End Sub
    Private Sub btnFim_ItemClick(ByVal sender As System.Object, ByVal e As DevExpress.XtraBars.ItemClickEventArgs) Handles btnFim.ItemClick
        Try
            Call CloseFrm()
        Catch ex As Exception

        End Try
    End Sub
    Private Sub btnOk_Touch_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles btnOk_Touch.Click
        Try
            ' Uses the same validation as Enter, but without disabling the box first.
            Call EnterInput()
        Catch ex As Exception

        End Try
    End Sub
End Class
