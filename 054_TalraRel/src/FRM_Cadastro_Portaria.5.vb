' Gets a customer photo into pboxFoto, either from a TWAIN device or from an image file chosen on
' disk, and runs the form's customer lookup by card or telephone, its keyboard navigation and its
' menu actions. Both photo paths overwrite the fixed file c:\ms\dravedex\foto.jpg, shrink the
' image to 214x214, show it stretched and hide GridControl1. Device capture follows one order:
' CapturaImagem or TestaCamera resets _sessionCount and _imageCount, reopens _deviceManager, lets
' the user select a device, subscribes the handlers, then calls Acquire. Completion, cancel,
' failure and UI-close events end in CloseDevice, which removes the handlers before closing the
' device and lets a pending form close finish.
Imports System.Data.SqlClient
Imports Stimulsoft.Report
Imports System.Threading.Thread
Imports ClassesDraveDex
Imports RenroNex
Imports System.IO.File
Imports TalraRel.FuncoesDados
Imports Controles
Imports System.IO
Imports Stimulsoft.Controls.Classes
Imports DevExpress.XtraEditors
Imports DevExpress.XtraGrid.Views.Grid
Imports DevExpress.XtraGrid.Columns
Imports DevExpress.Utils
Imports DevExpress.XtraBars
Imports Microsoft.Win32
Imports Vintasoft.Twain
Imports System.Drawing.Imaging
Imports System.Drawing.Drawing2D


Partial Public Class FRM_Cadastro_Portaria
    Inherits DevExpress.XtraEditors.XtraForm

    ' Holds the reference to the DeviceManager object.
    ' Holds the reference to the Device object.
    ' Holds the scan session count.
    ' Holds the acquired images count.

    Private Function ClienteEncontra() As Boolean
        ' Needs a card number first while txtCartao is enabled. When the customer search succeeds,
        ' copies Configuracoes.Config.ClienteNumeroCFG into txtFidelidade and loads that customer.
        ' A cancelled search or a caught exception reaches End Function without a Return, so VB
        ' returns False.
        Dim Msg As String
        Dim Resposta As Boolean = False
        Try
            If txtCartao.Enabled = True Then
                If Me.txtCartao.Text = "" Then
                    Msg = "Digite o cartão a ser utilizado primeiro !"
                    MsgBox(Msg, MsgBoxStyle.Exclamation, Configuracoes.Config.paf_nome)
                    LimpaeFoco(txtCartao, False)
                    Return False
                Else
                    ' From here txtCartao stays disabled, whether or not CarregaNumero succeeds,
                    ' so a second call skips the card check.
                    txtCartao.Enabled = False
                    If CarregaNumero(True) = False Then
                        Resposta = False
                        Return False
                    End If
                End If
            End If

            If TelaPesquisaCliente("", ClasseFuncoesGerais.ConfigLoja, False, "", "") = True Then
                Me.txtFidelidade.Text = Configuracoes.Config.ClienteNumeroCFG
                FrmEvento()
                CarregaFidelidade(True)
                Resposta = True
                Return Resposta
            End If

        Catch ex As Exception
            MsgBox(ex.Message)
        End Try
    End Function
    ''' <summary>
    ''' Opens the capture with the device's own scan UI; the returned flag and any exception are
    ''' dropped.
    ''' </summary>
    Private Sub pboxFoto_Click(ByVal sender As Object, ByVal e As System.EventArgs) Handles pboxFoto.Click
        Try
            If CapturaImagem() = True Then
                Exit Sub
            End If
        Catch ex As Exception

        End Try
    End Sub
    ''' <summary>
    ''' Both capture entry points call this for each device they select. AddHandler adds one more
    ''' delegate on every call, so each subscription must be undone by UnsubscribeFromDeviceEvents
    ''' through CloseDevice, or every event would reach its handler twice.
    ''' </summary>
    Private Sub SubscribeToDeviceEvents()
        If _device Is Nothing Then
            Return
        End If

        AddHandler _device.ImageAcquired, AddressOf _device_ImageAcquired
        AddHandler _device.ScanCompleted, AddressOf _device_ScanCompleted
        AddHandler _device.UserInterfaceClosed, AddressOf _device_UserInterfaceClosed
        AddHandler _device.ScanCanceled, AddressOf _device_ScanCanceled
        AddHandler _device.ScanFailed, AddressOf _device_ScanFailed
    End Sub

    ''' <summary>
    ''' The device is released before the form closes, so a close that was put off while scanning
    ''' can finish here.
    ''' </summary>
    Private Sub _device_ScanCanceled(sender As Object, e As System.EventArgs)
        CloseDevice()
        If isFormClosing Then
            Me.Close()
        Else
            MessageBox.Show("Scan canceled.", "Info")
        End If
    End Sub


    ''' <summary>
    ''' e.ErrorString holds the library's description of the failure.
    ''' </summary>
    Private Sub _device_ScanFailed(sender As Object, e As Vintasoft.Twain.ScanFailedEventArgs)
        CloseDevice()
        MessageBox.Show(e.ErrorString, "Error", MessageBoxButtons.OK, MessageBoxIcon.Error)
    End Sub


    ''' <summary>
    ''' Mirrors SubscribeToDeviceEvents handler for handler; does nothing when no device was ever
    ''' selected.
    ''' </summary>
    Private Sub UnsubscribeFromDeviceEvents()
        If _device Is Nothing Then
            Return
        End If

        RemoveHandler _device.ImageAcquired, AddressOf _device_ImageAcquired
        RemoveHandler _device.ScanCompleted, AddressOf _device_ScanCompleted
        RemoveHandler _device.UserInterfaceClosed, AddressOf _device_UserInterfaceClosed
        RemoveHandler _device.ScanCanceled, AddressOf _device_ScanCanceled
        RemoveHandler _device.ScanFailed, AddressOf _device_ScanFailed
    End Sub


    ''' <summary>
    ''' Counts images delivered in the current run; both capture entry points set it back to 0
    ''' first.
    ''' </summary>
    Private Sub _device_ImageAcquired(sender As Object, e As Vintasoft.Twain.ImageAcquiredEventArgs)
        _imageCount += 1
    End Sub


    ''' <summary>
    ''' Handlers are removed before Close, so no more events from this device reach the form while
    ''' it closes or after it has closed.
    ''' </summary>
    Private Sub CloseDevice()
        UnsubscribeFromDeviceEvents()
        If _device IsNot Nothing Then
            _device.Close()
        End If
    End Sub
    ''' <summary>
    ''' Disposes the displayed bitmap before dropping the reference, so its GDI handle is freed at
    ''' once and not left to the garbage collector; DoEvents lets the empty box repaint. Does
    ''' nothing when no image is shown.
    ''' </summary>
    Private Sub ClearPictureBox()
        If (pboxFoto.Image IsNot Nothing) Then
            ' Dispose original image.
            pboxFoto.Image.Dispose()
            pboxFoto.Image = Nothing
            Application.DoEvents()
        End If
    End Sub


    ''' <summary>
    ''' Runs once per finished scan. Writes the newest acquired image to c:\ms\dravedex\foto.jpg,
    ''' then shows a 214x214 copy in pboxFoto. Any error goes to MontaMsgErro and MontaInsertErro,
    ''' and the Finally puts the cursor back even then. The device is closed afterwards only in the
    ''' no-UI mode.
    ''' </summary>
    Private Sub _device_ScanCompleted(sender As Object, e As EventArgs)
        _sessionCount += 1
        ' Change cursor type to wait cursor.
        Cursor = Cursors.WaitCursor
        Try

            Try

                Application.DoEvents()
                ClearPictureBox()
                ' The old photo is deleted first so the Save below writes a fresh file.
                If System.IO.File.Exists("c:\ms\dravedex\foto.jpg") Then
                    Kill("c:\ms\dravedex\foto.jpg")
                End If
                Application.DoEvents()

                ' AcquiredImages can hold several pages; only the last, the most recent, is saved
                ' and shown.
                _device.AcquiredImages.Last.Save("c:\ms\dravedex\foto.jpg")

                Dim FotoOriginal As Image = _device.AcquiredImages.Last.GetAsBitmap
                ' Copies the pixels into a separate bitmap so the library's image can be disposed
                ' on the next line.
                Dim FotoNova As Bitmap = New Bitmap(FotoOriginal)
                FotoOriginal.Dispose()
                ' Width and height are forced to 214 without keeping the aspect ratio. A 640x480
                ' scan is shrunk about 2.99 times across but only about 2.24 times down, so it
                ' looks narrower.
                Dim NovaFotoRedimensionada As New Bitmap(214, 214) ' criar um bitmap nas dimens?es desejadas
                Dim GraphResize As Graphics = Graphics.FromImage(NovaFotoRedimensionada)

                GraphResize.InterpolationMode = Drawing2D.InterpolationMode.HighQualityBicubic 'configurar interpola??o
                'fazer redesenho da imagem e coloc?-la na nova
                GraphResize.DrawImage(FotoNova, New Rectangle(0, 0, NovaFotoRedimensionada.Width, NovaFotoRedimensionada.Height))

                ' string que ira guardar a imagem em formato Stream (cadeia de bytes)
                Dim ms As New MemoryStream()

                NovaFotoRedimensionada.Save(ms, Imaging.ImageFormat.Jpeg) ' formato Jpeg ? adotado pelo Sitema Fidelidade.

                ' The box receives its own copy, so disposing NovaFotoRedimensionada below does
                ' not blank the displayed picture.
                pboxFoto.Image = New Bitmap(NovaFotoRedimensionada) ' carregar imagem no Pbox
                GraphResize.Dispose()
                FotoNova.Dispose()
                NovaFotoRedimensionada.Dispose()
                ms.Dispose()
                ' StretchImage makes the 214x214 bitmap fill the box at whatever size the box has.
                pboxFoto.SizeMode = PictureBoxSizeMode.StretchImage
                pboxFoto.Visible = True
                GridControl1.Visible = False

            Catch ex As Exception
                Cursor = Cursors.Default
                ClasseFuncoesGerais.MontaMsgErro(ex.Message, True)
                ClasseFuncoesGerais.MontaInsertErro(ex.Message)
            End Try

        Finally

            Cursor = Cursors.Default
        End Try

        ' Close device if "Show UI" option was not selected.
        If Not _device.ShowUI Then
            CloseDevice()
        End If
    End Sub


    ''' <summary>
    ''' Fires when the user closes the device's own dialog; the device is always released here, and
    ''' the form is closed as well if a close was already requested.
    ''' </summary>
    Private Sub _device_UserInterfaceClosed(sender As Object, e As EventArgs)
        CloseDevice()
        If isFormClosing Then
            Me.Close()
        End If
    End Sub
    ''' <summary>
    ''' Same camera test as btnMenuTestaCamera; any exception is dropped.
    ''' </summary>
    Private Sub PbMenuTestaCamera_Click(ByVal sender As Object, ByVal e As System.EventArgs)
        Try
            TestaCamera()
        Catch ex As Exception
            Exit Sub
        End Try
    End Sub
    ''' <summary>
    ''' Scans without the device UI. The device is opened explicitly, set to inches and RGB pixels,
    ''' and DisableAfterAcquire is True. With no As clause the function returns Object: True once a
    ''' device is chosen, otherwise Nothing, including after an exception is logged.
    ''' </summary>
    Private Function TestaCamera()

        Try
            Cursor = Cursors.WaitCursor
            ' Reset the scan session count.
            _sessionCount = 0
            ' Reset the acquired images count.
            _imageCount = 0

            ' Open the device manager.
            _deviceManager.Close()
            ' Close comes before Open on every run, so repeated tests always start from a newly
            ' opened manager.
            _deviceManager.Open()

            ' If the source manager is successfully opened.
            If _deviceManager.Devices.Select() Then
                ' Save the selected device.
                _device = _deviceManager.Devices.Current
                ' Subscribe to the device events.
                SubscribeToDeviceEvents()

                ' Hide the scan UI.
                _device.ShowUI = False

                ' Enable the source after scanning completes.
                _device.DisableAfterAcquire = True

                ' Open the device.
                _device.Open()

                ' These values are set only after _device.Open(), once the device is open, and
                ' before Acquire.
                _device.UnitOfMeasure = UnitOfMeasure.Inches
                _device.PixelType = PixelType.RGB

                ' Start the scanning process.
                _device.Acquire()

                Return True
            End If
        Catch ex As Exception

            ClasseFuncoesGerais.MontaMsgErro(ex.Message, True)
            ClasseFuncoesGerais.MontaInsertErro(ex.Message)
        Finally
            ' Change cursor type to default cursor.
            Cursor = Cursors.Default
        End Try
    End Function
    ''' <summary>
    ''' Returns True only while txtConsumHomem is empty and chkHomem is still enabled. Any other
    ''' state means a registration is under way: it shows a warning and returns False, and the card
    ''' menus then do nothing.
    ''' </summary>
    Private Function ValidaEmDigitacao() As Boolean
        Dim Resposta As Boolean = False
        Try

            If txtConsumHomem.Text <> "" Or chkHomem.Enabled = False Then

                MsgBox("Cadastro iniciado...", MsgBoxStyle.Exclamation, Configuracoes.Config.paf_nome)
            Else
                Resposta = True
            End If

        Catch ex As Exception
            MsgBox(ex.Message)
        End Try

        Return Resposta
    End Function

    ''' <summary>
    ''' Enter runs the telephone lookup; Handled stays False so the key is still processed normally.
    ''' </summary>
    Private Sub txtTelefone_KeyDown(ByVal sender As Object, ByVal e As System.Windows.Forms.KeyEventArgs) Handles txtTelefone.KeyDown
        Try
            If e.KeyCode = Keys.Enter Then
                CarregaTelefone()
                e.Handled = False
            End If

        Catch ex As Exception
            Exit Sub
        End Try
    End Sub
    ''' <summary>
    ''' Searches only when no loyalty number is shown yet, a phone number is typed and the config
    ''' allows phone search. If nothing is found, focus goes to txtDDD. If a customer is found, the
    ''' fields are filled and locked, then ValidaBloqueado is checked. When that check fails, the
    ''' fields are cleared and the function exits without a Return, giving False. Exceptions also
    ''' give False.
    ''' </summary>
    Private Function CarregaTelefone() As Boolean

        Try

            If txtFidelidade.Text = "" And txtTelefone.Text <> "" And Configuracoes.Config.Config_Cartao_Busca_Telefone_Portaria = True Then
                If ProcuraPeloCliente("Telefone", txtTelefone.Text) = False Then
                    FrmEvento()
                    LimpaeFoco(txtDDD, False)
                Else
                    arzCampoTexto()
                    FrmDisabled()
                    If ValidaBloqueado() = False Then
                        LimpaTxtCliente(True)
                        LimpaeFoco(txtTelefone, False)
                        Exit Function
                    End If

                End If
            End If

            Return True

        Catch ex As Exception
            MsgBox(ex.Message)
        End Try

    End Function

    ''' <summary>
    ''' The config option picks the first field: txtTelefone when phone search is on, txtRG
    ''' otherwise.
    ''' </summary>
    Private Sub FocoObjeto()

        Try

            If Configuracoes.Config.Config_Cartao_Busca_Telefone_Portaria = False Then
                LimpaeFoco(txtRG, False)
            Else
                LimpaeFoco(txtTelefone, False)
            End If

        Catch ex As Exception
            Exit Sub
        End Try

    End Sub
    ''' <summary>
    ''' Enter acts like Tab in the three checkboxes; Handled stops the Enter from being processed
    ''' any further.
    ''' </summary>
    Private Sub chkHomem_KeyPress(sender As Object, e As KeyPressEventArgs) Handles chkCobrarConsumacao.KeyPress, chkHomem.KeyPress, chkMulher.KeyPress
        Try
            If e.KeyChar = ChrW(Keys.Enter) Then
                SendKeys.Send("{Tab}")
                e.Handled = True
                Exit Sub
            End If

        Catch ex As Exception
            Exit Sub
        End Try
    End Sub

    ''' <summary>
    ''' Checking one box clears the other, but clearing one never sets the other, so both can end up
    ''' unchecked. The cleared box's CheckedChanged does run, but only acts when it becomes checked,
    ''' so there is no loop.
    ''' </summary>
    Private Sub chkHomem_CheckedChanged(sender As Object, e As EventArgs) Handles chkHomem.CheckedChanged
        Try
            If chkHomem.Checked = True Then
                chkMulher.Checked = False
                Exit Sub
            End If

        Catch ex As Exception
            Exit Sub
        End Try
    End Sub

    Private Sub chkMulher_CheckedChanged(sender As Object, e As EventArgs) Handles chkMulher.CheckedChanged
        Try
            If chkMulher.Checked = True Then
                chkHomem.Checked = False
                Exit Sub
            End If

        Catch ex As Exception
            Exit Sub
        End Try
    End Sub
    Private Sub btnFim_ItemClick(sender As System.Object, e As DevExpress.XtraBars.ItemClickEventArgs) Handles btnFim.ItemClick
        Try
            CloseFrm()

        Catch ex As Exception
            Exit Sub
        End Try
    End Sub
    ''' <summary>
    ''' Opens the card range screen only when no registration is under way, then clears txtCartao
    ''' and puts the focus on it.
    ''' </summary>
    Private Sub btnMenuGerarCartao_ItemClick(sender As System.Object, e As DevExpress.XtraBars.ItemClickEventArgs) Handles btnMenuGerarCartao.ItemClick
        Try

            If ValidaEmDigitacao() Then
                TelaIntervaloCartao()
                LimpaeFoco(txtCartao, True)
            End If

        Catch ex As Exception
            Exit Sub
        End Try
    End Sub


    Private Sub btnMenuFocoFidelidade_ItemClick(sender As System.Object, e As DevExpress.XtraBars.ItemClickEventArgs) Handles btnMenuFocoFidelidade.ItemClick
        Try
            txtFidelidade.Focus()

        Catch ex As Exception
            Exit Sub
        End Try
    End Sub

    Private Sub btnMenuCapturaFoto_ItemClick(sender As System.Object, e As DevExpress.XtraBars.ItemClickEventArgs) Handles btnMenuCapturaFoto.ItemClick
        Try

            CapturaImagem()
        Catch ex As Exception
            Exit Sub
        End Try
    End Sub

    ''' <summary>
    ''' Same guard as card generation, before opening the card search for this screen.
    ''' </summary>
    Private Sub btnMenuCartoesCadastrados_ItemClick(sender As System.Object, e As DevExpress.XtraBars.ItemClickEventArgs) Handles btnMenuCartoesCadastrados.ItemClick
        Try

            If ValidaEmDigitacao() Then
                TelaProcuraCartaoPortaria()
                LimpaeFoco(txtCartao, True)
            End If

        Catch ex As Exception
            Exit Sub
        End Try
    End Sub

    ''' <summary>
    ''' FrmErase runs only after the user answers Yes.
    ''' </summary>
    Private Sub btnMenuCancelaOperacao_ItemClick(sender As System.Object, e As DevExpress.XtraBars.ItemClickEventArgs) Handles btnMenuCancelaOperacao.ItemClick
        Try
            Dim Msg As String
            Msg = "Cancelar os dados da tela ?"
            If MsgBox(Msg, MsgBoxStyle.Question + MsgBoxStyle.YesNo, Configuracoes.Config.paf_nome) = MsgBoxResult.Yes Then

                FrmErase()

            End If
        Catch ex As Exception
            Exit Sub
        End Try
    End Sub
    Private Sub btnMenuTestaCamera_ItemClick(sender As System.Object, e As DevExpress.XtraBars.ItemClickEventArgs) Handles btnMenuTestaCamera.ItemClick
        Try
            TestaCamera()
        Catch ex As Exception
            Exit Sub
        End Try
    End Sub

    Private Sub btnMenuGravarCartao_ItemClick(sender As System.Object, e As DevExpress.XtraBars.ItemClickEventArgs) Handles btnMenuGravarCartao.ItemClick
        Try
            CartaoFinaliza()
        Catch ex As Exception
            Exit Sub
        End Try

    End Sub

    Private Sub btnMenuProcuraClientes_ItemClick(sender As System.Object, e As DevExpress.XtraBars.ItemClickEventArgs) Handles btnMenuProcuraClientes.ItemClick
        Try
            ClienteEncontra()

        Catch ex As Exception
            Exit Sub
        End Try
    End Sub

    Private Sub pbBoxFotoOriginal_Click(ByVal sender As Object, ByVal e As System.EventArgs)


    End Sub
    ''' <summary>
    ''' Device UI shown and DisableAfterAcquire False, so the device stays open after a scan until
    ''' its UI is closed. Returns True once a device is chosen; a cancelled selection reaches End
    ''' Function and returns False. Only TwainException is caught here; other exceptions go up to
    ''' the callers, which all drop them.
    ''' </summary>
    Function CapturaImagem() As Boolean

        Try
            ' Reset the scan session count.
            _sessionCount = 0
            ' Reset the acquired images count.
            _imageCount = 0
            _deviceManager.Close()
            ' Open the device manager.
            _deviceManager.Open()


            ' If the source manager is successfully opened.
            If _deviceManager.Devices.Select() Then
                ' Save the selected device.
                _device = _deviceManager.Devices.Current

                ' Subscribe to the device events.
                SubscribeToDeviceEvents()

                ' Show the default scan UI.
                _device.ShowUI = True

                ' Do not unload the device after scanning is complete.
                _device.DisableAfterAcquire = False

                ' Start the scanning process.
                _device.Acquire()
                Return True
            End If

        Catch ex As Vintasoft.Twain.TwainException
            MessageBox.Show(ex.Message, "Error", MessageBoxButtons.OK, MessageBoxIcon.Error)
            Return False
        End Try

    End Function
    ''' <summary>
    ''' Same capture as clicking pboxFoto.
    ''' </summary>
    Private Sub Button2_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles Button2.Click
        Try
            If CapturaImagem() = True Then
                Exit Sub
            End If
        Catch ex As Exception
        End Try

    End Sub
    ''' <summary>
    ''' Loads a photo from an image file the user picks, starting in C:\Ms\DraveDex; an empty result
    ''' means the pick was cancelled.
    ''' </summary>
    Private Sub Button3_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles Button3.Click

        Dim Image1 As Bitmap
        Dim Foto As String

        Foto = ProcuraArquivo("Foto.jpg", "C:\Ms\DraveDex", "Image files (*.jpg)|*.jpg")

        If Foto = "" Then
            Exit Sub
        End If

        ' Full paths are compared without regard to case, so "C:\Ms\DraveDex\Foto.jpg" counts as
        ' the fixed photo. In that case it is neither deleted nor copied onto itself.
        Dim MesmoArquivo As Boolean = String.Equals(Path.GetFullPath(Foto), Path.GetFullPath("c:\ms\dravedex\foto.jpg"), StringComparison.OrdinalIgnoreCase)
        ' File.Copy without overwrite throws when the target exists, so the old photo is removed
        ' first.
        If Not MesmoArquivo AndAlso System.IO.File.Exists("c:\ms\dravedex\foto.jpg") Then
            Kill("c:\ms\dravedex\foto.jpg")
        End If

        Try
            If Not MesmoArquivo Then System.IO.File.Copy(Foto, "c:\ms\dravedex\foto.jpg")
        Catch ex As Exception
            MsgBox("Não foi possivel copiar o arquivo!", MsgBoxStyle.Critical, Configuracoes.Config.paf_nome)
            Exit Sub
        End Try

        Try

            ' The image is read from the chosen file, not from the copy.
            Image1 = New Bitmap(Foto)
            Dim Nova_foto_redimensionada As New Bitmap(214, 214) ' criar um bitmap nas dimens?es desejadas
            Dim GraphResize As Graphics = Graphics.FromImage(Nova_foto_redimensionada)

            GraphResize.InterpolationMode = Drawing2D.InterpolationMode.HighQualityBicubic 'configurar interpola??o
            'fazer redesenho da imagem e coloc?-la na nova
            GraphResize.DrawImage(Image1, New Rectangle(0, 0, Nova_foto_redimensionada.Width, Nova_foto_redimensionada.Height))
            ' Disposed right after drawing, so the bitmap's hold on the chosen file ends before
            ' the box is updated.
            Image1.Dispose()
            GraphResize.Dispose()

            ' string que ira guardar a imagem em formato Stream (cadeia de bytes)
            Dim ms As New MemoryStream()

            Nova_foto_redimensionada.Save(ms, Imaging.ImageFormat.Jpeg) ' formato Jpeg ? adotado pelo Sitema Fidelidade.

            ' The old displayed image is disposed before the new copy is assigned, and the new
            ' copy lets Nova_foto_redimensionada be disposed right after.
            ClearPictureBox()
            pboxFoto.Image = New Bitmap(Nova_foto_redimensionada) ' carregar imagem no Pbox
            Nova_foto_redimensionada.Dispose()
            ms.Dispose()
            pboxFoto.Visible = True
            GridControl1.Visible = False

        Catch ex As Exception
            MsgBox(ex.Message)
        End Try

    End Sub

End Class
