' Implements part of the customer registration form: Enter-to-Tab navigation, a postal-code lookup
' that fills the address fields, a TWAIN scanning workflow for the customer photo, two mutually
' exclusive loyalty options, and buttons that open child registration dialogs. In the scanning
' flow, SubscribeToDeviceEvents attaches handlers to `_device`, and ScanCompleted saves and
' displays the last acquired image. Cancel, failure and UI close all go through CloseDevice, which
' detaches the handlers before closing the device. The handlers share `_device`, the counters
' `_imageCount` and `_sessionCount`, and `isFormClosing`, and the dialog buttons check
' `VariavelGravacao` first.
Imports System.IO
Imports RenroNex
Imports Stimulsoft.Base
Imports ClassesDraveDex
Imports Vintasoft.Twain
Imports BellaTo

Partial Public Class FRM_Cadastro_Clientes
    Inherits DevExpress.XtraEditors.XtraForm

    '---------------------SCANNER---------------------
    ' class members:

#Region "COMBOBOX REGIÃO"

    ''' <summary>
    ''' Enter is turned into a Tab keystroke so focus moves to the next control, and marking the key
    ''' handled stops the default Enter processing; any exception is ignored.
    ''' </summary>
    Private Sub cbRegiao_KeyPress(sender As Object, e As System.Windows.Forms.KeyPressEventArgs) Handles cbRegiao.KeyPress
        Try
            If e.KeyChar = ChrW(13) Then
                SendKeys.Send("{Tab}")
                e.Handled = True
            End If
        Catch ex As Exception

        End Try
    End Sub
#End Region

#Region " COMBOBOX TipoCartao"

    Private Sub cbTipoMidia_KeyPress(sender As Object, e As System.Windows.Forms.KeyPressEventArgs) Handles cbTipoMidia.KeyPress
    End Sub
#End Region



    Private Sub chkChequeSemFundo_KeyPress(sender As Object, e As System.Windows.Forms.KeyPressEventArgs) Handles chkChequeSemFundo.KeyPress
        Try
            If e.KeyChar = ChrW(13) Then
                SendKeys.Send("{Tab}")
                e.Handled = True
            End If
        Catch ex As Exception

        End Try
    End Sub


    ''' <summary>
    ''' Returns True whenever no exception occurs, including when the CEP box is empty; it returns
    ''' False only when the lookup or filling a field throws. Each field is overwritten only if the
    ''' lookup returned a non-empty value, so a partial result keeps the existing text in the other
    ''' fields.
    ''' </summary>
    Private Function PesquisaCEP() As Boolean
        PesquisaCEP = False
        Try
            If txtCEP.Text <> "" Then
                FuncoesDados.ComCLS.PesquisaCEP(txtCEP.Text)

                If txtCEP.Text <> "" Then
                    FuncoesDados.ComCLS.PesquisaCEP(txtCEP.Text)


                    If (FuncoesDados.ComCLS.CEP_UF <> "") Then
                        ' FindStringExact returns -1 when the state is not in the list, which
                        ' clears the combo selection.
                        cbEstado.SelectedIndex = cbEstado.FindStringExact(FuncoesDados.ComCLS.CEP_UF)
                    End If

                    If (FuncoesDados.ComCLS.CEP_Endereco <> "") Then
                        txtEndereco.Text = FuncoesDados.ComCLS.CEP_Endereco
                    End If

                    If (FuncoesDados.ComCLS.CEP_Bairro <> "") Then
                        txtBairro.Text = FuncoesDados.ComCLS.CEP_Bairro
                    End If

                    If (FuncoesDados.ComCLS.CEP_Cidade <> "") Then
                        cbCidade.SelectedIndex = cbCidade.FindStringExact(FuncoesDados.ComCLS.CEP_Cidade)
                    End If

                    ' The city goes both to the combo (by exact match) and to the free-text box,
                    ' so the name still appears when the combo has no matching entry.
                    If (FuncoesDados.ComCLS.CEP_Cidade <> "") Then
                        txtCidade.Text = FuncoesDados.ComCLS.CEP_Cidade
                    End If

                    If (FuncoesDados.ComCLS.CEP_TaxaEntrega <> "") Then
                        txtTaxaEntrega.Text = FuncoesDados.C_moneyCampo(FuncoesDados.ComCLS.CEP_TaxaEntrega)
                    End If
                End If
            End If 'End If de informar CEP
            PesquisaCEP = True

        Catch ex As Exception
            ' Shows the error and records it; the function then keeps its initial False result.
            ClassesDravedex.ClasseFuncoesGerais.MontaMsgErro(ex.Message, True)
            ClassesDravedex.ClasseFuncoesGerais.MontaInsertErro(ex.Message)
        End Try
    End Function


#Region "SCANNER"

    ''' <summary>
    ''' Must run after `_device` is assigned and before scanning starts; with no device it does
    ''' nothing.
    ''' </summary>
    Private Sub SubscribeToDeviceEvents()
        If _device Is Nothing Then
            Return
        End If

        AddHandler _device.ImageAcquired, AddressOf _device_ImageAcquired
        'set event handlers
        AddHandler _device.ScanCompleted, AddressOf _device_ScanCompleted
        AddHandler _device.UserInterfaceClosed, AddressOf _device_UserInterfaceClosed
        AddHandler _device.ScanCanceled, AddressOf _device_ScanCanceled
        AddHandler _device.ScanFailed, AddressOf _device_ScanFailed
    End Sub

    ''' <summary>
    ''' The device is released first. If the form was asked to close while a scan was running, the
    ''' close happens now instead of showing the message.
    ''' </summary>
    Private Sub _device_ScanCanceled(ByVal sender As Object, ByVal e As EventArgs)
        CloseDevice()

        If isFormClosing Then
            Me.Close()
        Else
            MessageBox.Show("Scan canceled.", "Info")
        End If
    End Sub

    Private Sub _device_ScanFailed(ByVal sender As Object, ByVal e As ScanFailedEventArgs)
        CloseDevice()

        MessageBox.Show(e.ErrorString, "Error", MessageBoxButtons.OK, MessageBoxIcon.[Error])
    End Sub

    ''' <summary>
    ''' Removes the same handler addresses that SubscribeToDeviceEvents added, so the form stops
    ''' receiving device events.
    ''' </summary>
    Private Sub UnsubscribeFromDeviceEvents()
        If _device Is Nothing Then
            Return
        End If

        ' unsubscribe 
        RemoveHandler _device.ImageAcquired, AddressOf _device_ImageAcquired
        'from events
        RemoveHandler _device.ScanCompleted, AddressOf _device_ScanCompleted
        RemoveHandler _device.UserInterfaceClosed, AddressOf _device_UserInterfaceClosed
        RemoveHandler _device.ScanCanceled, AddressOf _device_ScanCanceled
        RemoveHandler _device.ScanFailed, AddressOf _device_ScanFailed
    End Sub

    Private Sub _device_ImageAcquired(ByVal sender As Object, ByVal e As ImageAcquiredEventArgs)
        _imageCount += 1
    End Sub

    ''' <summary>
    ''' Handlers are detached before Close so that no device event reaches the form after the device
    ''' is shut.
    ''' </summary>
    Private Sub CloseDevice()
        'unsubscribe from events
        UnsubscribeFromDeviceEvents()

        If _device IsNot Nothing Then
            _device.Close()
        End If
    End Sub

    ''' <summary>
    ''' The old bitmap is disposed before the reference is dropped so its resources are freed right
    ''' away; DoEvents lets the empty picture box repaint.
    ''' </summary>
    Private Sub ClearPictureBox()
        ' dispose previous image
        If pboxFoto.Image IsNot Nothing Then
            pboxFoto.Image.Dispose()
            pboxFoto.Image = Nothing
            Application.DoEvents()
        End If
    End Sub


    ''' <summary>
    ''' Deletes the previous photo file, saves the most recent acquired image to the fixed path, and
    ''' shows a bitmap of it in place of the grid. If no image was acquired, Last() throws and the
    ''' catch reports the error.
    ''' </summary>
    Private Sub _device_ScanCompleted(ByVal sender As Object, ByVal e As EventArgs)
        _sessionCount += 1

        Cursor = Cursors.WaitCursor

        Try

            Application.DoEvents()

            ClearPictureBox()

            ' excluir o arquivo foto, caso exista
            If (IO.File.Exists("c:\ms\dravedex\foto.jpg")) Then
                Kill("c:\ms\dravedex\foto.jpg")
            End If

            Application.DoEvents()

            'Salva imagem da Camera
            _device.AcquiredImages.Last().Save("c:\ms\dravedex\foto.jpg")
            pboxFoto.Image = _device.AcquiredImages.Last().GetAsBitmap()

            'Seta visível o PictureBox, que conterá a Imagem do Produto
            pboxFoto.Visible = True
            GridControl1.Visible = False
        Catch ex As Exception
            Cursor = Cursors.Default
            ClassesDraveDex.ClasseFuncoesGerais.MontaMsgErro(ex.Message, True)
            ClassesDraveDex.ClasseFuncoesGerais.MontaInsertErro(ex.Message)
        Finally
            Cursor = Cursors.Default
        End Try

        ' release device lock
        If Not _device.ShowUI Then
            CloseDevice()
        End If
    End Sub

    Private Sub _device_UserInterfaceClosed(ByVal sender As Object, ByVal e As EventArgs)
        CloseDevice()

        If isFormClosing Then
            Me.Close()
        End If
    End Sub

#End Region

    ''' <summary>
    ''' Checking the box stores the literal "ISENTO" and locks the field; unchecking clears it and
    ''' lets the user type a registration number again.
    ''' </summary>
    Private Sub chkIEisento_CheckedChanged(sender As Object, e As System.EventArgs) Handles chkIEisento.CheckedChanged
        Try
            If chkIEisento.Checked Then
                txtIE.Text = "ISENTO"
                txtIE.Enabled = False
            Else
                txtIE.Text = FuncoesDados.VazioTxt
                txtIE.Enabled = True
            End If
        Catch ex As Exception
            MsgBox(ex.Message)
        End Try
    End Sub
    Private Sub cBoxPesquisa_SelectedIndexChanged(sender As System.Object, e As System.EventArgs) Handles cBoxPesquisa.SelectedIndexChanged
    End Sub

    ''' <summary>
    ''' Checking one loyalty option unchecks the other. Unchecking fires the other handler, but that
    ''' handler does nothing for an unchecked box, so the two handlers do not loop.
    ''' </summary>
    Private Sub chkFidelidadeWeb_CheckedChanged(sender As Object, e As EventArgs) Handles chkFidelidadeWeb.CheckedChanged
        If chkFidelidadeWeb.Checked = True Then
            chkFidelidade.Checked = False
        End If
    End Sub

    Private Sub chkFidelidade_CheckedChanged(sender As Object, e As EventArgs) Handles chkFidelidade.CheckedChanged
        If chkFidelidade.Checked = True Then
            chkFidelidadeWeb.Checked = False
        End If
    End Sub

    Private Sub cbCPFNota_KeyPress(sender As Object, e As System.Windows.Forms.KeyPressEventArgs) Handles cbCPFNota.KeyPress
        Try
            If e.KeyChar = ChrW(13) Then
                SendKeys.Send("{Tab}")
                e.Handled = True
            End If
        Catch ex As Exception

        End Try
    End Sub

    ''' <summary>
    ''' The dialog opens only while no new record is being saved; otherwise the user is told to
    ''' finish or cancel first.
    ''' </summary>
    Private Sub btnMenuCadastrarTimes_ItemClick(sender As System.Object, e As DevExpress.XtraBars.ItemClickEventArgs) Handles btnMenuCadastrarTimes.ItemClick
        If VariavelGravacao = False Then
            Dim Form As New FRM_Cadastro_TimesFutebol
            Form.ShowDialog(Me)
        Else
            FuncoesDados.MontaMsgBox("Conclua ou cancele a inclusão do novo item antes de cadastrar o time!", 2, ClassesDraveDex.Configuracoes.Config.paf_nome)
        End If
    End Sub


    Private Sub txtNomeTimeFutebol_KeyDown(sender As Object, e As KeyEventArgs) Handles txtNomeTimeFutebol.KeyDown
        ' `And` binds tighter than `Or`, so F2 always opens the picker, while Enter opens it only
        ' when the box is blank. For example, Enter with "Santos" typed does nothing here.
        If e.KeyCode = Keys.F2 Or e.KeyCode = Keys.Enter And String.IsNullOrEmpty(txtNomeTimeFutebol.Text.Trim) Then
            FuncoesDados.TelaEscolheItem("TimesFutebol", txtNomeTimeFutebol, "", True, "", "")
            e.Handled = False
        ElseIf e.KeyCode = Keys.Back Then
            FuncoesDados.LimpaeFoco(txtNomeTimeFutebol, True)
        End If

    End Sub

    Private Sub btnCadastroEnderecos_ItemClick(sender As System.Object, e As DevExpress.XtraBars.ItemClickEventArgs) Handles btnCadastroEnderecos.ItemClick
        If VariavelGravacao = False Then
            ' Passes the current client code and the store value from the focused row of GridView2
            ' to the address dialog.
            Dim Form As New FRM_Cadastro_ClientesEnderecos(FuncoesDados.ComCLS.C_intCampo(txtCodigoCliente.Text), CInt(GridView2.GetRowCellValue(GridView2.FocusedRowHandle, ColunaLoja)))
            Form.ShowDialog(Me)
        Else
            FuncoesDados.MontaMsgBox("Conclua ou cancele a inclusão do novo item antes cadastrar o endereço!", 2, ClassesDraveDex.Configuracoes.Config.paf_nome)
        End If
    End Sub

    Private Sub gridViewEnderecos_RowCellStyle(sender As System.Object, e As DevExpress.XtraGrid.Views.Grid.RowCellStyleEventArgs) Handles gridViewEnderecos.RowCellStyle

        ' Negative row handles belong to non-data rows, so only real address rows are read;
        ' inactive addresses are drawn in dark gray.
        If e.RowHandle >= 0 Then
            Dim ativo As Boolean = FuncoesDados.C_dblBoolean(gridViewEnderecos.GetRowCellValue(e.RowHandle, ColAtivo))
            If ativo = False Then
                e.Appearance.ForeColor = System.Drawing.Color.DarkGray
            End If
        End If
    End Sub
End Class
