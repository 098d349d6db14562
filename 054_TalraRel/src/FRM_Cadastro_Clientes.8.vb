' Runs the keyboard flow and side tools of a customer registration form built on a DevExpress
' form. Enter keys move focus through the fields and collapsible Outlook panels, and some of them
' end by inserting or saving the record. Other handlers look up a postal code (CEP), fill the city
' combo from the selected state, set the photo from a TWAIN scanner, a database image column or a
' file, and open the history, delivery-fee and map screens. The shared flag VariavelGravacao
' decides whether Enter calls BotaoInserir or BotaoGravar, and it blocks the history and
' delivery-fee screens while it is True. AberturaTela makes the first paint choose the starting
' focus.
#Region "Imports"

Imports ClassesMisterChefNet
Imports Stimulsoft.Controls
Imports Stimulsoft
Imports System.Data.SqlClient
Imports System.IO
Imports System.Drawing
Imports DevExpress.Utils.Menu
Imports DevExpress.XtraGrid.Views.Base
Imports DevExpress.XtraGrid.Views.BandedGrid
Imports DevExpress.XtraGrid.Columns
Imports DevExpress.XtraBars.ToolbarForm
Imports DevExpress.XtraBars
Imports DevExpress.XtraBars.Docking
Imports System.Drawing.Drawing2D
Imports Vintasoft.Twain
Imports Vintasoft.Twain.TwainConstants
Imports DevExpress.XtraGrid.Views.Grid

#End Region

Partial Public Class FRM_Cadastro_Clientes
	Inherits DevExpress.XtraEditors.XtraForm

#Region "Menu Bar"

    ''' <summary>
    ''' Backspace clears the whole customer-type text rather than one character, and e.Handled stays
    ''' False so the key still reaches the control; any exception is ignored.
    ''' </summary>
    Private Sub txtTipoCliente_KeyDown(sender As Object, e As KeyEventArgs) Handles txtTipoCliente.KeyDown

        Try

            If e.KeyCode = Keys.Back Then

                txtTipoCliente.Text = ""
                e.Handled = False
                Exit Sub

            End If

        Catch ex As Exception

        End Try

    End Sub

    ''' <summary>
    ''' Restores the panel layout through VoltaPanelOriginal and then returns focus to the quick
    ''' search box.
    ''' </summary>
    Private Sub btnMenuVoltaPanels_ItemClick(sender As System.Object, e As DevExpress.XtraBars.ItemClickEventArgs) Handles btnMenuVoltaPanels.ItemClick

        Try

            VoltaPanelOriginal()
            txtBuscaRapida.Focus()

        Catch ex As Exception

        End Try

    End Sub

    ''' <summary>
    ''' On Enter with a non-empty address, an e-mail that fails ValidaEMail keeps focus in the
    ''' field. DoEvents runs first so pending messages are processed before focus is set again.
    ''' </summary>
    Private Sub txtEmail_KeyDown(sender As Object, e As KeyEventArgs)

        Try

            If e.KeyCode = Keys.Enter And Not txtEmail.Text = "" Then

                If FuncoesDados.ComCLS.ValidaEMail(txtEmail.Text) = False Then
                    Application.DoEvents()
                    txtEmail.Focus()
                End If

                e.Handled = False
                Exit Sub

            End If

        Catch ex As Exception

        End Try

    End Sub

    Private Sub btnMenuFocoPesquisa_ItemClick(sender As System.Object, e As DevExpress.XtraBars.ItemClickEventArgs) Handles btnMenuFocoPesquisa.ItemClick

        Try

            txtBuscaRapida.Focus()

        Catch ex As Exception

        End Try

    End Sub

#End Region

#Region "Multiloja"

    ''' <summary>
    ''' Returns True when the license check or the store count query succeeded, and False when the
    ''' query failed or an exception was raised. Only the query path changes ColunaLoja's
    ''' visibility. Without a multi-store license it returns True at once and leaves the column as
    ''' it is.
    ''' </summary>
    Private Function ExibeColunaLoja() As Boolean

        ExibeColunaLoja = False

        Try

            If FuncoesDados.Licenca_Multilojas = False Then

                ExibeColunaLoja = True
                Exit Function

            End If

            ' Runs the stored procedure through ProcuraCampoBD, and the value of its "N Lojas"
            ' field comes back in ComCLS.Retorno1; a False result skips any change to the column.
            If FuncoesDados.ComCLS.ProcuraCampoBD("N Lojas", "", Config.ConexaoDados, "Execute Clientes_Procura_NLojas", Config.TemWEB) = False Then

                ExibeColunaLoja = False
                Exit Function

            End If

            ' The store column shows only when more than one store exists. For example, a count of
            ' 3 shows it and a count of 1 hides it.
            If FuncoesDados.CDblMister(FuncoesDados.ComCLS.Retorno1) > 1 Then
                ColunaLoja.Visible = True
            Else
                ColunaLoja.Visible = False
            End If

            ExibeColunaLoja = True

        Catch ex As Exception

            ' Shows the error message and records it through MontaInsertErro, and the function
            ' keeps its default False result.
            ClassesMisterChefNet.ClasseFuncoesGerais.MontaMsgErro(ex.Message, True)
            ClassesMisterChefNet.ClasseFuncoesGerais.MontaInsertErro(ex.Message)

        End Try

    End Function

#End Region

#Region "Grid & Grid View"

    ''' <summary>
    ''' Enter in the state combo fills it with Config.ConfigEstado through PreencheComValorPadrao.
    ''' </summary>
    Private Sub cbEstado_KeyDown(sender As Object, e As KeyEventArgs) Handles cbEstado.KeyDown

        Try

            If e.KeyCode = Keys.Enter Then

                FuncoesDados.PreencheComValorPadrao(cbEstado, Config.ConfigEstado)
                Exit Sub

            End If

        Catch ex As Exception

        End Try

    End Sub

    ''' <summary>
    ''' Enter in the area-code field fills it with Config.ConfigDDD through PreencheComValorPadrao.
    ''' </summary>
    Private Sub txtDDD_KeyDown(sender As Object, e As KeyEventArgs)

        Try

            If e.KeyCode = Keys.Enter Then

                FuncoesDados.PreencheComValorPadrao(txtDDD, Config.ConfigDDD)

                Exit Sub

            End If

        Catch ex As Exception

        End Try

    End Sub

    ''' <summary>
    ''' The phone is required: Enter on an empty field shows a message and keeps focus there, and a
    ''' filled field lets Enter pass on unchanged.
    ''' </summary>
    Private Sub txtTelefone_KeyDown(sender As Object, e As KeyEventArgs)

        Try

            If e.KeyCode = Keys.Enter Then

                If txtTelefone.Text = "" Then

                    FuncoesDados.MontaMsgBox("O telefone é obrigatório!", 2, Config.paf_nome)
                    txtTelefone.Focus()

                    Exit Sub

                End If

            End If

        Catch ex As Exception

        End Try

    End Sub

    ''' <summary>
    ''' ModoCarregamentoGrade is called for its own effects, and its result changes nothing in this
    ''' handler.
    ''' </summary>
    Private Sub cboLojaPesquisa_SelectionChangeCommitted(sender As Object, e As EventArgs) Handles cboLojaPesquisa.SelectionChangeCommitted

        Try

            If ModoCarregamentoGrade() = True Then

            Else

                Exit Sub

            End If


        Catch ex As Exception

        End Try

    End Sub

#End Region

#Region "Comandos ao abrir a tela"

    ''' <summary>
    ''' AberturaTela is cleared after every paint, so the starting focus is chosen only once. With
    ''' web mode on, or with rows already in GridView2, focus goes to the quick search box, and
    ''' otherwise to chkHomem.
    ''' </summary>
    Private Sub FRM_Cadastro_Clientes_Paint(sender As Object, e As PaintEventArgs) Handles MyBase.Paint

        Try

            If AberturaTela Then

                If Config.TemWEB = True Then
                    txtBuscaRapida.Focus()
                ElseIf GridView2.DataRowCount > 0 Then
                    txtBuscaRapida.Focus()
                Else
                    chkHomem.Focus()
                End If

            End If

            AberturaTela = False

        Catch ex As Exception

        End Try

    End Sub

#End Region

#Region "Ao deixar o campo CEP"

    ''' <summary>
    ''' F2 asks for the street, writes its CEP and then runs PesquisaCEP. Enter only runs
    ''' PesquisaCEP.
    ''' </summary>
    Private Sub txtCEP_KeyDown(sender As Object, e As KeyEventArgs) Handles txtCEP.KeyDown

        Try

            If e.KeyCode = Keys.F2 Then

                EncontraCEP()
                PesquisaCEP()

                e.Handled = False
                Exit Sub

            End If

            If e.KeyCode = Keys.Enter Then

                If PesquisaCEP() = False Then
                    Exit Sub
                End If

            End If

        Catch ex As Exception

        End Try

    End Sub

    ''' <summary>
    ''' Returns True only when a street was picked in the street search screen and its index record
    ''' was found, and the CEP field then holds the formatted code.
    ''' </summary>
    Private Function EncontraCEP() As Boolean

        EncontraCEP = False

        Try

            Dim IdRua As String

            ' The street search screen starts from the current address and city, and the chosen
            ' street id comes back in ComCLS.Retorno1.
            If FuncoesDados.TelaPesquisaRuaCEP(True, txtEndereco.Text, cbCidade.Text) = True Then
                IdRua = FuncoesDados.ComCLS.Retorno1
            Else
                EncontraCEP = False
                Exit Function
            End If

            If FuncoesDados.ComCLS.ProcuraCEPIndex(Config.ConexaoDados, IdRua) = False Then
                EncontraCEP = False
                Exit Function
            End If

            ' Inserts a hyphen after the fifth digit. For example, Retorno7 "12345678" gives
            ' Mid(1,5) "12345" and Mid(6,8) "678", so the field shows "12345-678".
            txtCEP.Text = Mid(FuncoesDados.ComCLS.Retorno7, 1, 5) & "-" & Mid(FuncoesDados.ComCLS.Retorno7, 6, 8)
            ' The id is written after the CEP text, so a handler that clears txtContadorCEP when
            ' the CEP changes, such as txtCEP_TextChanged, cannot wipe the new id.
            txtContadorCEP.Text = IdRua

            txtCEP.Focus()
            ' Places the caret at the end of the CEP so more typing does not overwrite it.
            txtCEP.SelectionStart = txtCEP.Text.Length

            EncontraCEP = True

        Catch ex As Exception

            ClassesMisterChefNet.ClasseFuncoesGerais.MontaMsgErro(ex.Message, True)
            ClassesMisterChefNet.ClasseFuncoesGerais.MontaInsertErro(ex.Message)

        End Try

    End Function

#End Region

#Region "Cliente Especial"

    ''' <summary>
    ''' Enter in the special-customer text ends the entry: it calls BotaoInserir when
    ''' VariavelGravacao is True and BotaoGravar otherwise.
    ''' </summary>
    Private Sub txtTextoClienteEspecial_KeyDown(sender As Object, e As KeyEventArgs)

        Try

            If e.KeyCode = Keys.Enter Then

                If VariavelGravacao = True Then
                    BotaoInserir()
                Else
                    BotaoGravar()
                End If

                e.Handled = False
                Exit Sub

            End If

        Catch ex As Exception

        End Try

    End Sub

#End Region

#Region "Codigo Externo"

    ''' <summary>
    ''' Enter collapses the agreement panel and moves focus to the company CNPJ field. The
    ''' signatures panel opens only when VariavelGravacao is True. DoEvents lets the collapse finish
    ''' before focus moves.
    ''' </summary>
    Private Sub txtCodigoExterno_KeyDown(sender As Object, e As KeyEventArgs)

        Try

            If e.KeyCode = Keys.Enter Then

                OutlookPanelConvenio.Collapsed = True
                Application.DoEvents()
                txtCNPJEmpresa.Focus()
                Application.DoEvents()

                If VariavelGravacao = True Then

                    OutlookPanelAssinadas.Collapsed = False

                End If

            End If

        Catch ex As Exception

        End Try

    End Sub

#End Region

#Region "Historico"

    Private Sub btnMenuHistorico_ItemClick(sender As System.Object, e As DevExpress.XtraBars.ItemClickEventArgs) Handles btnMenuHistorico.ItemClick

        Try

            HistoricoCliente()

        Catch ex As Exception

        End Try

    End Sub

    ''' <summary>
    ''' Refused while VariavelGravacao is True. Otherwise a customer code is required, and it is
    ''' passed with the store from txtLoja.
    ''' </summary>
    Private Sub HistoricoCliente()

        Try

            If VariavelGravacao = True Then

                MsgBox("Encerre ou conclua a gravação antes de abrir o histórico !", MsgBoxStyle.Exclamation, Config.paf_nome)
                Exit Sub

            End If

            If Not txtCodigoCliente.Text = "" Then
                FuncoesDados.TelaHistoricoCliente(txtCodigoCliente.Text, txtLoja.Text)
            Else
                MsgBox("Escolha um cliente para abrir o histórico !", MsgBoxStyle.Information, Config.paf_nome)
            End If

        Catch ex As Exception

            MsgBox(ex.Message)

        End Try

    End Sub

#End Region

#Region "Adicionais"

    ''' <summary>
    ''' Enter collapses the delivery panel and focuses the special-customer check box, and the
    ''' credit card panel opens only when VariavelGravacao is True.
    ''' </summary>
    Private Sub txtValidadeCartao_KeyDown(sender As Object, e As KeyEventArgs)

        Try

            If e.KeyCode = Keys.Enter Then

                OutlookPanelDelivery.Collapsed = True
                Application.DoEvents()
                chkClienteEspecial.Focus()
                Application.DoEvents()

                If VariavelGravacao = True Then

                    OutlookPanelCartaoCredito.Collapsed = False

                End If

            End If

        Catch ex As Exception

        End Try

    End Sub

    ''' <summary>
    ''' Enter collapses the loyalty panel and focuses chkFidelidade, and the additional-data panel
    ''' opens only when VariavelGravacao is True.
    ''' </summary>
    Private Sub cbTipoMoradia_KeyDown(sender As Object, e As KeyEventArgs)

        Try

            If e.KeyCode = Keys.Enter Then

                OutlookPanelFidelidade.Collapsed = True
                Application.DoEvents()
                chkFidelidade.Focus()
                Application.DoEvents()

                If VariavelGravacao = True Then

                    OutlookPanelAdicionais.Collapsed = False

                End If

            End If

        Catch ex As Exception

        End Try

    End Sub

    ''' <summary>
    ''' Any edit to the CEP drops the stored street id, so a typed CEP never keeps the id of a
    ''' street picked earlier.
    ''' </summary>
    Private Sub txtCEP_TextChanged(sender As Object, e As EventArgs)

        Try

            txtContadorCEP.Text = ""

        Catch ex As Exception

        End Try

    End Sub

#End Region

#Region "Atualizar Taxa Entrega"

    Private Sub btnMenuAtualizaTaxaEntrega_ItemClick(sender As System.Object, e As DevExpress.XtraBars.ItemClickEventArgs) Handles btnMenuAtualizaTaxaEntrega.ItemClick

        Try

            AtualizaTaxaEntrega()

        Catch ex As Exception

        End Try

    End Sub

    ''' <summary>
    ''' Opens the delivery-fee update screen only when VariavelGravacao is not True, and shows a
    ''' message otherwise.
    ''' </summary>
    Private Sub AtualizaTaxaEntrega()
        Try
            If Not VariavelGravacao = True Then
                FuncoesDados.TelaAtualizaTaxaEntrega()
            Else
                FuncoesDados.MontaMsgBox("Encerre ou conclua a gravação antes de abrir o histórico!", 2, Config.paf_nome)
            End If
        Catch ex As Exception
        End Try
    End Sub

#End Region

#Region "Cartao Credito"

    ''' <summary>
    ''' Enter collapses the credit card panel and focuses txtCartaoCredito, and the agreement panel
    ''' opens only when VariavelGravacao is True.
    ''' </summary>
    Private Sub TextoNumerico5_KeyDown(sender As Object, e As KeyEventArgs)

        Try

            If e.KeyCode = Keys.Enter Then

                OutlookPanelCartaoCredito.Collapsed = True
                Application.DoEvents()
                txtCartaoCredito.Focus()
                Application.DoEvents()

                If VariavelGravacao = True Then

                    OutlookPanelConvenio.Collapsed = False

                End If

            End If

        Catch ex As Exception

        End Try

    End Sub

#End Region

#Region "MAPA"

    Private Sub btnMenuMapaRua_ItemClick(sender As Object, e As DevExpress.XtraBars.ItemClickEventArgs) Handles btnMenuMapaRua.ItemClick

        Try

            ' The map screen reads its address from the shared ArmazenaEnderecoMapa, so it must be
            ' set before TelaMapaGoogle runs. The address has the form "street - city,state".
            FuncoesDados.ArmazenaEnderecoMapa = txtEndereco.Text & " - " & cbCidade.Text & "," & cbEstado.Text
            FuncoesDados.TelaMapaGoogle()

        Catch ex As Exception

            MsgBox(ex.Message)

        End Try

    End Sub

    Private Sub btnMenuMapaCep_ItemClick(sender As Object, e As DevExpress.XtraBars.ItemClickEventArgs) Handles btnMenuMapaCep.ItemClick

        Try

            ' Same as the street map, but with the CEP text in place of the street.
            FuncoesDados.ArmazenaEnderecoMapa = txtCEP.Text & " - " & cbCidade.Text & "," & cbEstado.Text
            FuncoesDados.TelaMapaGoogle()

        Catch ex As Exception

            MsgBox(ex.Message)

        End Try

    End Sub

#End Region

#Region "Inserir imagem"

    Private Sub BtFoto_Click(sender As Object, e As EventArgs) Handles BtFoto.Click

        Try

            If CapturaImagem() Then
                Exit Sub
            End If

        Catch ex As Exception

        End Try

    End Sub

    ''' <summary>
    ''' True means a device was selected in the TWAIN dialog and Acquire was called. Only
    ''' TwainException is caught here, so other errors go to the caller.
    ''' </summary>
    Public Function CapturaImagem() As Boolean

        CapturaImagem = False

        Try

            ' Resets the session and image counters before a new acquisition.
            _sessionCount = 0
            _imageCount = 0

            ' открываем менеджер сканеров
            _deviceManager.Open()

            ' открываем выбранный сканер
            If _deviceManager.Devices.Select() Then
                _device = _deviceManager.Devices.Current
                ' Events are subscribed before Acquire so no device event is missed. ShowUI shows
                ' the driver's own dialog, and DisableAfterAcquire False keeps the device enabled
                ' after a scan.
                SubscribeToDeviceEvents()
                _device.ShowUI = True
                _device.DisableAfterAcquire = False
                ' выполняем захват изображения(й)
                _device.Acquire()
                CapturaImagem = True
            End If

        Catch exception As TwainException
            MessageBox.Show(exception.Message, "Error", MessageBoxButtons.OK, MessageBoxIcon.Error)
            CapturaImagem = False
        End Try

    End Function

    ''' <summary>
    ''' Reads only the first row of the query Selecao and loads column Campo1 into pboxFoto. It
    ''' returns False when there is no row, and True when a row exists, even if the column is null
    ''' and the picture stays unchanged.
    ''' </summary>
    Public Function ProcuraCampos1Figura(ByVal Campo1 As String, ByVal Conexao As String, ByVal Selecao As String, ByVal WebService As Boolean) As Boolean

        Dim SqlConn As SqlConnection

        ProcuraCampos1Figura = False

        Try
            SqlConn = New SqlConnection(Conexao)
            Dim SqlComm As New SqlCommand(Selecao, SqlConn)
            Dim SqlDtr As SqlDataReader

            SqlConn.Open()

            SqlDtr = SqlComm.ExecuteReader

            If SqlDtr.Read = False Then
                ProcuraCampos1Figura = False
                Exit Function
            End If

            If Not IsDBNull(SqlDtr.Item(Campo1)) Then
                Dim Image As Byte()
                Image = SqlDtr.Item(Campo1)
                ' The stream is not closed, because GDI+ needs the source stream of an image
                ' loaded with FromStream for the whole life of the image.
                Dim Stream As New MemoryStream(Image)
                pboxFoto.Image = Bitmap.FromStream(Stream)
            End If

            ProcuraCampos1Figura = True

        Catch ex As Exception
            MsgBox(ex.Message)
        Finally
            SqlConn.Close()
        End Try

    End Function

    ''' <summary>
    ''' Copies the chosen JPEG to a fixed foto.jpg path and shows a 167x177 copy in pboxFoto. The
    ''' copy is stretched to that size, so the aspect ratio is not kept.
    ''' </summary>
    Private Sub BtProcurarFoto_Click(sender As Object, e As EventArgs) Handles BtProcurarFoto.Click

        Dim ImageURL As String

        ' ProcuraArquivo returns an empty string when no file is chosen, and the method then stops
        ' before touching any file.
        ImageURL = FuncoesDados.ProcuraArquivo("Foto.jpg", "C:\Ms\MisterChefNet", "Image files (*.jpg)|*.jpg")

        If ImageURL = "" Then
            Exit Sub
        End If

        ' The full paths are compared without regard to case, so picking the destination file
        ' itself neither deletes it nor copies it onto itself.
        Dim MesmoArquivo As Boolean = String.Equals(Path.GetFullPath(ImageURL), Path.GetFullPath("c:\ms\misterchefnet\foto.jpg"), StringComparison.OrdinalIgnoreCase)
        ' File.Copy is called without overwrite, so an existing destination file is deleted first.
        If File.Exists("c:\ms\misterchefnet\foto.jpg") And Not MesmoArquivo Then
            Kill("c:\ms\misterchefnet\foto.jpg")
        End If

        Try

            Try
                If Not MesmoArquivo Then
                    File.Copy(ImageURL, "c:\ms\misterchefnet\foto.jpg")
                End If
            Catch ex As Exception
                MsgBox("Não foi possivel copiar o arquivo!", MsgBoxStyle.Critical, Config.paf_nome)
                Exit Sub
            End Try

            ' Scales the original into a fixed-size bitmap with bicubic interpolation, and the
            ' source bitmap is disposed right after drawing.
            Dim tGrande As New Bitmap(ImageURL)
            Dim tPequeno As New Bitmap(167, 177)
            Dim g As Graphics = Graphics.FromImage(tPequeno)
            g.InterpolationMode = InterpolationMode.HighQualityBicubic
            g.DrawImage(tGrande, New Rectangle(0, 0, tPequeno.Width, tPequeno.Height))
            g.Dispose()
            tGrande.Dispose()
            Dim ms As New MemoryStream
            tPequeno.Save(ms, System.Drawing.Imaging.ImageFormat.Jpeg)
            ' The old image is disposed before it is replaced. New Bitmap(tPequeno) makes a
            ' separate copy, so tPequeno can be disposed afterwards.
            If Not pboxFoto.Image Is Nothing Then pboxFoto.Image.Dispose()
            pboxFoto.Image = New Bitmap(tPequeno)
            ms.Dispose()
            tPequeno.Dispose()
            pboxFoto.Visible = True
            ' The photo takes the place of the grid on screen.
            GridControl1.Visible = False


        Catch ex As Exception
            MsgBox(ex.Message)
        End Try

    End Sub

#End Region

    Private Sub cbEstado_SelectedIndexChanged(sender As Object, e As EventArgs) Handles cbEstado.SelectedIndexChanged

        Try

            ' Skips the call made while the combo is still binding, when SelectedValue is the
            ' bound DataRowView and not a state code.
            If Not cbEstado.SelectedValue.ToString = "System.Data.DataRowView" Then
                If cbEstado.SelectedValue >= 0 Then
                    Dim SelectCidade As String
                    ' Cities are filtered by the first two digits of their IBGE code. For example,
                    ' a state value of 12 matches codes that begin with "12".
                    SelectCidade = "SELECT [Codigo IBGE] as 'Codigo', [Municipio] as 'Cidade' FROM [IBGE Municipio] where left(cast([Codigo IBGE] as nvarchar),2) = '" & CLng(cbEstado.SelectedValue) & "' order by [Municipio] asc"
                    FuncoesDados.PreencheComboBox(cbCidade, SelectCidade, "Cidade", "Codigo")
                End If
            End If

        Catch ex As Exception

        End Try

    End Sub

    ''' <summary>
    ''' cbEstado is set first because its SelectedIndexChanged refills cbCidade, so the city is then
    ''' searched in the new list. FindStringExact returns -1 when nothing matches, which clears the
    ''' selection.
    ''' </summary>
    Private Sub PreencheUFCidadeDefault()

        cbEstado.SelectedIndex = cbEstado.FindStringExact(Config.ConfigEstado)
        cbCidade.SelectedIndex = cbCidade.FindStringExact(Config.ConfigCidade)

    End Sub

    ''' <summary>
    ''' Enter inserts or saves according to VariavelGravacao. F2 collapses the person panel, calls
    ''' Util.Formulario.evento and moves focus to the RG field.
    ''' </summary>
    Private Sub txtObservacao_KeyDown(sender As Object, e As KeyEventArgs) Handles txtObservacao.KeyDown

        Try

            If e.KeyCode = Keys.Enter Then

                If VariavelGravacao = True Then
                    BotaoInserir()
                    e.Handled = False
                Else
                    BotaoGravar()
                    e.Handled = False
                End If

                Exit Sub

            ElseIf e.KeyCode = Keys.F2 Then


                OutlookPanelPessoa.Collapsed = True

                Util.Formulario.evento()
                txtRG.Focus()
                e.Handled = False
                Exit Sub


            End If

        Catch ex As Exception

        End Try

    End Sub

    ''' <summary>
    ''' Enter first fills the city with Config.ConfigCidade through PreencheComValorPadrao, and then
    ''' inserts or saves according to VariavelGravacao.
    ''' </summary>
    Private Sub txtCidade_KeyDown(sender As Object, e As KeyEventArgs) Handles txtCidade.KeyDown

        Try

            If e.KeyCode = Keys.Enter Then

                FuncoesDados.PreencheComValorPadrao(txtCidade, Config.ConfigCidade)

                If VariavelGravacao = True Then
                    BotaoInserir()
                    e.Handled = False
                Else
                    BotaoGravar()
                    e.Handled = False
                End If

                Exit Sub

            End If

        Catch ex As Exception

        End Try

    End Sub

    Private Sub cbCidade_GotFocus(sender As Object, e As EventArgs) Handles cbCidade.GotFocus

    End Sub

    Private Sub cbEstado_GotFocus(sender As Object, e As EventArgs) Handles cbEstado.GotFocus

    End Sub

    ''' <summary>
    ''' Turns Enter into Tab so focus moves to the next control. e.Handled stops the Enter itself
    ''' from reaching the combo.
    ''' </summary>
    Private Sub cbTipoPessoa_KeyPress(sender As Object, e As KeyPressEventArgs) Handles cbTipoPessoa.KeyPress

        Try

            If e.KeyChar = Chr(Keys.Enter) Then

                SendKeys.Send("{Tab}")
                e.Handled = True
                Exit Sub

            End If

        Catch ex As Exception

        End Try

    End Sub

    ''' <summary>
    ''' Each line reduces to a test of whether index 1 is selected. Index 1 shows CNPJ, contact, IE
    ''' and IE-exempt and hides CPF and RG, and any other index does the reverse.
    ''' </summary>
    Private Sub cbTipoPessoa_SelectedIndexChanged(sender As Object, e As EventArgs) Handles cbTipoPessoa.SelectedIndexChanged

        lblCNPJ.Visible = Not cbTipoPessoa.SelectedIndex <> 1
        txtCNPJ.Visible = Not cbTipoPessoa.SelectedIndex <> 1
        txtCPF.Visible = Not cbTipoPessoa.SelectedIndex = 1
        lblCPF.Visible = Not cbTipoPessoa.SelectedIndex = 1
        lblRG.Visible = Not cbTipoPessoa.SelectedIndex = 1
        txtRG.Visible = Not cbTipoPessoa.SelectedIndex = 1
        lblContato.Visible = Not cbTipoPessoa.SelectedIndex <> 1
        txtContato.Visible = Not cbTipoPessoa.SelectedIndex <> 1
        lblIE.Visible = Not cbTipoPessoa.SelectedIndex <> 1
        txtIE.Visible = Not cbTipoPessoa.SelectedIndex <> 1
        chkIEisento.Visible = Not cbTipoPessoa.SelectedIndex <> 1

    End Sub

    ''' <summary>
    ''' Enter moves on like Tab in the year combo, as in cbTipoPessoa_KeyPress.
    ''' </summary>
    Private Sub cbAno_KeyPress(sender As Object, e As KeyPressEventArgs) Handles cbAno.KeyPress

        Try

            If e.KeyChar = Chr(Keys.Enter) Then

                SendKeys.Send("{Tab}")
                e.Handled = True
                Exit Sub

            End If

        Catch ex As Exception

        End Try

    End Sub

    ''' <summary>
    ''' Enter moves on like Tab in the day combo.
    ''' </summary>
    Private Sub cbDia_KeyPress(sender As Object, e As KeyPressEventArgs) Handles cbDia.KeyPress

        Try

            If e.KeyChar = Chr(Keys.Enter) Then

                SendKeys.Send("{Tab}")
                e.Handled = True
                Exit Sub

            End If

        Catch ex As Exception

        End Try

    End Sub

    ''' <summary>
    ''' Enter moves on like Tab in the month combo.
    ''' </summary>
    Private Sub cbMes_KeyPress(sender As Object, e As KeyPressEventArgs) Handles cbMes.KeyPress

        Try

            If e.KeyChar = Chr(Keys.Enter) Then

                SendKeys.Send("{Tab}")
                e.Handled = True
                Exit Sub

            End If

        Catch ex As Exception

        End Try

    End Sub

End Class
