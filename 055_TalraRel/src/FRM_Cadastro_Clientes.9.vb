' Handles the client form's photo, map, state-and-city and keyboard actions, with the
' VariavelGravacao flag deciding whether Enter calls BotaoInserir or BotaoGravar and whether the
' delivery-fee screen may open. Photos come from three sources: a TWAIN scan saved to a fixed jpg
' path, a file picked from disk and copied to that same path, or image bytes read from a SQL
' column. Each source ends by showing the picture in pboxFoto and hiding GridControl1. Choosing a
' state reloads cbCidade with matching IBGE municipalities. The map buttons store an address
' string in FuncoesDados and then open its map screen.
Partial Public Class FRM_Cadastro_Clientes
    Inherits DevExpress.XtraEditors.XtraForm

#Region "TaxadeEntrega"

    Private Sub PbMenuAtualizaTaxaEntrega_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles PbMenuAtualizaTaxaEntrega.Click
        Try
            'Faz chamada de tela
            AtualizaTaxaEntrega()
        Catch ex As Exception
        End Try
    End Sub

    ''' <summary>
    ''' Opens the delivery-fee screen only when VariavelGravacao is False. Otherwise MontaMsgBox
    ''' asks the user to finish or conclude the save first.
    ''' </summary>
    Private Sub AtualizaTaxaEntrega()
        Try
            'Se estiver gravando
            If VariavelGravacao = False Then
                TelaAtualizaTaxaEntrega()
            Else
                MontaMsgBox("Encerre ou conclua a gravação antes de abrir o histórico!", 2, UsarCLS.paf_nome)
            End If
        Catch ex As Exception
        End Try
    End Sub

#End Region

#Region "Navegação"

    ''' <summary>
    ''' On Enter, collapses the credit-card panel and moves focus to txtCartaoCredito. DoEvents
    ''' processes pending messages between the two steps. The agreements panel is expanded only
    ''' while VariavelGravacao is True.
    ''' </summary>
    Private Sub TextoNumerico5_KeyDown(ByVal sender As Object, ByVal e As System.Windows.Forms.KeyEventArgs) Handles txtNomeTipoFuncionario.KeyDown
        Try
            If e.KeyCode = Keys.Enter Then
                OutlookPanelCartaoCredito.Collapsed = True
                Application.DoEvents()
                txtCartaoCredito.Focus()
                Application.DoEvents()
                'Convenios
                If VariavelGravacao = True Then
                    OutlookPanelConvenio.Collapsed = False
                End If
            End If

        Catch ex As Exception
        End Try
    End Sub

#End Region

#Region "Foto"

    '4-7 - revisado
    'Carrega rotinas com o webbrowser (USER CONTROL)
#Region "Mapa"

    Private Sub PbMenuMaparua_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles PbMenuMapaRua.Click
        Try

            ' Builds the address as street, city and state, so "Rua A 10", "Niterói" and "RJ" give
            ' "Rua A 10 - Niterói,RJ". It is stored before TelaMapaGoogle is called so the shared
            ' value is already in place.
            FuncoesDados.ArmazenaEnderecoMapa = _
                txtEndereco.Text & " - " & _
                cbCidade.Text & "," & _
                cbEstado.Text

            FuncoesDados.TelaMapaGoogle()

        Catch ex As Exception
            MsgBox(ex.Message)
        End Try
    End Sub

    Private Sub PbMenuMapaCEP_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles PbMenuMapaCEP.Click
        Try
            Dim Endereco As String

            ' Same layout as the street map but with the CEP first, e.g. "24000-000 - Niterói,RJ".
            Endereco = txtCEP.Text & " - " & cbCidade.Text & "," & cbEstado.Text
            FuncoesDados.ArmazenaEnderecoMapa = Endereco
            FuncoesDados.TelaMapaGoogle()


        Catch ex As Exception
            MsgBox(ex.Message)
        End Try
    End Sub

#End Region

    ''' <summary>
    ''' Runs after a scan. When e.flag is False, a message appears only if errorCode is nonzero.
    ''' Otherwise the old picture is disposed, the fixed jpg is deleted and rewritten from image 0,
    ''' and the scanner's current image is shown. The cursor is reset in Finally on every path,
    ''' including the Exit Sub after a failed save.
    ''' </summary>
    Private Sub VsTwain1_PostScan(ByVal sender As Object, ByVal e As VintaSoft.Twain.PostScanEventArgs)

        Cursor = Cursors.WaitCursor

        'Muda rotina de erro
        UsarCLS.RotinaErro = "_RecuperaImagem"

        Try

            '1-Cancelou operação
            If e.flag = False Then
                If VsTwain1.errorCode <> 0 Then
                    MsgBox(VsTwain1.errorString)
                End If
            Else
                Application.DoEvents()

                '----------------------------------
                'Captura imagem

                '2-Verifica se tem imagem
                If pboxFoto.Image Is Nothing = False Then
                    ' Disposing releases the old image's resources before the reference is
                    ' cleared.
                    pboxFoto.Image.Dispose()
                    pboxFoto.Image = Nothing
                    Application.DoEvents()
                End If

                '3-Se existir substitui
                If System.IO.File.Exists("c:\ms\sellerionet\foto.jpg") = True Then
                    ' The old file is removed first so the saved file holds only the new scan.
                    Kill("c:\ms\sellerionet\foto.jpg")
                End If

                Application.DoEvents()

                '4-Grava imagem em arquivo
                If VsTwain1.SaveImage(0, "c:\ms\sellerionet\foto.jpg") = False Then
                    ' Exiting here leaves pboxFoto empty, because the old image was already
                    ' cleared above.
                    MsgBox("Erro ao gravar imagem !", 16, UsarCLS.paf_nome)
                    Exit Sub
                End If

                '5-Mostra imagem
                pboxFoto.Image = VsTwain1.GetCurrentImage()
                pboxFoto.Visible = True
                GridControl1.Visible = False
            End If

        Catch ex As Exception
            Cursor = Cursors.Default

            'Monta mensagem de erro
            UsarCLS.MontaMsgErro(ex.Message, True)

            'Monta log de erro
            UsarCLS.MontaInsertErro(ex.Message)
        Finally
            Cursor = Cursors.Default
        End Try

    End Sub

    Private Sub BtFoto_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles BtFoto.Click
        Try

            ' Both branches exit, so the result of CapturaImagem does not change what happens
            ' next.
            If CapturaImagem(VsTwain1) = True Then Exit Sub

            Exit Sub

        Catch ex As Exception
        End Try
    End Sub

    ''' <summary>
    ''' Disables pboxFoto, shows the wait cursor and calls Acquire only when StartDevice succeeds.
    ''' It returns True whenever no exception is thrown, even if the device did not start. The
    ''' cursor is restored in Finally.
    ''' </summary>
    Public Function CapturaImagem(ByVal Camera As Object) As Boolean
        CapturaImagem = False

        UsarCLS.RotinaErro = "CapturaImagem"

        Try
            pboxFoto.Enabled = False

            Cursor = Cursors.WaitCursor

            If VsTwain1.StartDevice() Then
                VsTwain1.Acquire()
            End If
            CapturaImagem = True

            Exit Function

        Catch ex As Exception
            'Monta mensagem de erro
            UsarCLS.MontaMsgErro(ex.Message, True)

            'Monta log de erro
            UsarCLS.MontaInsertErro(ex.Message)
        Finally

            Cursor = Cursors.Default

        End Try


    End Function

    ''' <summary>
    ''' Runs Selecao on a new connection and reads only the first row. It returns False when no row
    ''' comes back. It returns True when a row is read, even if Campo1 is DBNull, in which case
    ''' pboxFoto is left unchanged. It returns False after an error, which is shown in a MsgBox.
    ''' </summary>
    Public Function ProcuraCampos1Figura(ByVal Campo1 As String, ByVal Conexao As String, ByVal Selecao As String, ByVal WebService As Boolean) As Boolean
        Dim cnn As System.Data.SqlClient.SqlConnection
        Dim cmd As System.Data.SqlClient.SqlCommand
        Dim dtr As System.Data.SqlClient.SqlDataReader
        Dim TamanhoFoto As Byte()
        Dim msbuffer As IO.MemoryStream

        'Variavel de retorno
        ProcuraCampos1Figura = False

        Try

            cnn = New System.Data.SqlClient.SqlConnection(Conexao)
            cmd = New System.Data.SqlClient.SqlCommand(Selecao, cnn)

            'Conecta SQL
            cnn.Open()

            'Faz Leitura
            dtr = cmd.ExecuteReader

            'Verifica se leu algum registro
            If dtr.Read() = False Then
                ProcuraCampos1Figura = False
                Exit Function
            End If

            'Se o campo estiver com DBNull não exibe a foto
            If IsDBNull(dtr.Item(Campo1)) = False Then
                ' The column value is assigned directly to a byte array, so Campo1 must hold
                ' binary data.
                TamanhoFoto = dtr.Item(Campo1)

                'Atribui valores na memoria
                msbuffer = New IO.MemoryStream(TamanhoFoto)
                pboxFoto.Image = System.Drawing.Image.FromStream(msbuffer)
            End If

            'Objeto foi inicializado
            ProcuraCampos1Figura = True

            Exit Function

        Catch ex As Exception
            MsgBox(ex.Message)
        Finally
            ' Runs on every exit, including both Exit Function paths.
            cnn.Close()
        End Try

    End Function

    Private Sub BtProcurarFoto_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles BtProcurarFoto.Click
        Dim arqImagem As String

        ' Offers jpg files, suggesting Foto.jpg in the application folder. An empty path stops the
        ' routine with nothing changed.
        arqImagem = ProcuraArquivo("Foto.jpg", "C:\Ms\SelleRioNet", "Image files (*.jpg)|*.jpg")

        If arqImagem = "" Then Exit Sub

        'Se existir substitui
        Dim MesmoArquivo As Boolean = String.Equals(System.IO.Path.GetFullPath(arqImagem), System.IO.Path.GetFullPath("c:\ms\sellerionet\foto.jpg"), StringComparison.OrdinalIgnoreCase)
        If System.IO.File.Exists("c:\ms\sellerionet\foto.jpg") = True And Not MesmoArquivo Then
            Kill("c:\ms\sellerionet\foto.jpg")
        End If

        Try

            Try
                ' Copy does not overwrite, so it relies on the target having been deleted just
                ' above.
                If Not MesmoArquivo Then System.IO.File.Copy(arqImagem, "c:\ms\sellerionet\foto.jpg")
            Catch ex As Exception
                MsgBox("Não foi possivel copiar o arquivo!", 16, UsarCLS.paf_nome)
                Exit Sub
            End Try

            ' The old image is disposed only after the new Bitmap is assigned, so pboxFoto never
            ' holds a disposed image. The Bitmap is loaded from the picked file, not from the
            ' copy.
            Dim imagemAnterior As System.Drawing.Image = pboxFoto.Image
            pboxFoto.Image = New System.Drawing.Bitmap(arqImagem)
            If imagemAnterior IsNot Nothing Then imagemAnterior.Dispose()
            pboxFoto.Visible = True
            GridControl1.Visible = False

        Catch ex As Exception
            MsgBox(ex.Message)
        End Try
    End Sub

#End Region

#Region "Cidade e Estado"

    ''' <summary>
    ''' SelectedValue is matched against the first two digits of the IBGE code, so value 33 selects
    ''' codes starting with 33. Quotes are doubled before concatenation. PreencheComboBox fills
    ''' cbCidade with Municipio as text and the code as value.
    ''' </summary>
    Private Sub cbEstado_SelectedIndexChanged(ByVal sender As Object, ByVal e As System.EventArgs) Handles cbEstado.SelectedIndexChanged
        Try
            Dim Selecao As String

            'Se pelo menos uma coluna estiver selecionada
            If cbEstado.SelectedValue >= 0 Then

                'Estabelece seleção
                Selecao = "SELECT [Codigo IBGE] as 'Codigo', [Municipio] as 'Cidade' FROM [IBGE Municipio] where left(cast([Codigo IBGE] as nvarchar),2) = '" & Replace(CStr(cbEstado.SelectedValue), "'", "''") & "' order by [Municipio] asc"
                'Chama tela
                FuncoesDados.PreencheComboBox(cbCidade, Selecao, "Cidade", "Codigo")

            End If

        Catch ex As Exception
        End Try
    End Sub

    'Seleciona coluna de default
    Private Sub PreencheUFCidadeDefault()

        'Preenche UF
        cbEstado.SelectedIndex = cbEstado.FindStringExact(UsarCLS.ConfigEstado)
        ' The state is set first because its SelectedIndexChanged reloads cbCidade, and
        ' ConfigCidade can only be found after that reload. FindStringExact returns -1 when there
        ' is no match, which clears the selection.
        cbCidade.SelectedIndex = cbCidade.FindStringExact(UsarCLS.ConfigCidade)

    End Sub

#End Region


    ''' <summary>
    ''' Enter saves, using BotaoInserir when VariavelGravacao is True and BotaoGravar otherwise. F2
    ''' collapses the person panel and sends focus to txtRG.
    ''' </summary>
    Private Sub txtObservacao_KeyDown(ByVal sender As Object, ByVal e As System.Windows.Forms.KeyEventArgs) Handles txtObservacao.KeyDown
        Try

            If e.KeyCode = Keys.Enter Then
                'Parametro usado para gravar dados do cliente
                If (VariavelGravacao = True) Then BotaoInserir() Else BotaoGravar()
                e.Handled = False
            ElseIf e.KeyCode = Keys.F2 Then
                OutlookPanelPessoa.Collapsed = True
                Util.Formulario.evento()
                txtRG.Focus()
                e.Handled = False
            End If

        Catch ex As Exception
        End Try
    End Sub

    Private Sub txtCidade_KeyDown(ByVal sender As Object, ByVal e As System.Windows.Forms.KeyEventArgs) Handles txtCidade.KeyDown
        Try
            If e.KeyCode = Keys.Enter Then
                ' Passes ConfigCidade to PreencheComValorPadrao before saving, then makes the same
                ' insert-or-save choice as txtObservacao.
                FuncoesDados.PreencheComValorPadrao(txtCidade, UsarCLS.ConfigCidade)
                'Parametro usado para gravar dados do cliente
                If (VariavelGravacao = True) Then BotaoInserir() Else BotaoGravar()
                e.Handled = False
            End If

        Catch ex As Exception
        End Try
    End Sub

    ''' <summary>
    ''' Both combo focus handlers are empty, so gaining focus triggers nothing here.
    ''' </summary>
    Private Sub cbCidade_GotFocus(ByVal sender As Object, ByVal e As System.EventArgs) Handles cbCidade.GotFocus
    End Sub

    Private Sub cbEstado_GotFocus(ByVal sender As Object, ByVal e As System.EventArgs) Handles cbEstado.GotFocus
    End Sub
End Class
