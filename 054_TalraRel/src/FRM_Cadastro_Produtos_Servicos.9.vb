' Supports the product and service registration form: loading an image file into the touch button
' or the product picture, enabling or disabling the multiple PIS/COFINS groups, and the insert
' flow. BotaoInserir locks the PIS/COFINS groups, then either starts editing or validates, saves,
' and decides whether to close, start a new record or finish.
Imports ClassesMisterChefNet.Configuracoes
Imports System.IO
Imports ClassesMisterChefNet.Vendas.PAF
Imports ClassesMisterChefNet

Partial Public Class FRM_Cadastro_Produtos_Servicos
    Inherits DevExpress.XtraEditors.XtraForm

    Private Sub CarregarImagem(ByVal nomeArquivoOriginal As String, ByVal botao As Boolean)

        ' Clearing first means a missing file leaves the target with no image instead of a stale
        ' one.
        If botao Then
            Me.btnTouch.Image = Nothing
        Else
            Me.PctProduto.Image = Nothing
        End If

        If System.IO.File.Exists(nomeArquivoOriginal) Then

            Dim imagemProduto As Bitmap

            ' Carrega a imagem sem travar o arquivo original
            Using filmeStream = New FileStream(nomeArquivoOriginal, FileMode.Open, FileAccess.Read)
                Using imagemOriginal = System.Drawing.Image.FromStream(filmeStream)
                    ' Copying into a new Bitmap detaches the image from the stream, so both usings
                    ' can close the file while the control keeps a usable image.
                    imagemProduto = New Bitmap(imagemOriginal)
                End Using
            End Using

            If botao Then
                Me.btnTouch.Image = imagemProduto
            Else
                Me.PctProduto.Image = imagemProduto
                Me.PctProduto.SizeMode = PictureBoxSizeMode.StretchImage
            End If

            'Garante que libera o arquivo original
            GC.WaitForPendingFinalizers()
            GC.Collect()
        End If
    End Sub

    Private Sub BloquearDesbloqueiarPainelPisCofinsMultiplos(ByVal Bloquear As Boolean)

        ' When multiple PIS/COFINS per product is not enabled in config, the groups are left
        ' exactly as they are.
        If Config.Config_Fiscal_Permitir_Multiplos_Pis_Cofins_Por_Produto Then

            If Bloquear Then
                Me.UcDadosFiscais1.grpPISMultiplos.Enabled = False
                Me.UcDadosFiscais1.grpCofinsMultiplos.Enabled = False

            Else
                Me.UcDadosFiscais1.grpPISMultiplos.Enabled = True
                Me.UcDadosFiscais1.grpCofinsMultiplos.Enabled = True
            End If

        End If

    End Sub

    Private Function BotaoInserir() As Boolean
        Try
            'Bloqueia o painel de PIS/COFINS Múltiplos somente durante o cadastro de produtos
            Me.BloquearDesbloqueiarPainelPisCofinsMultiplos(True)


            ' When not gravando, the call only runs ComecaUpdate(False) and returns True without
            ' saving; validation and insert run only when gravando is set.
            If Not gravando Then
                ComecaUpdate(False)
                Return True
            Else
                If Not PreencheCampoNulo() Then
                    Return False
                End If
                If Not ValidaCampo() Then
                    Return False
                End If

                If Me.chkCodigoBarras.Checked Then
                    Dim tamanho As Integer
                    tamanho = Me.txtCodigoProduto.TextLength
                    ' Accepted lengths are 8, 12, 13 and 14: for example 10 fails because it is
                    ' neither 8 nor within 12 to 14.
                    If tamanho <> 8 AndAlso (tamanho < 12 Or tamanho > 14) Then
                        MsgBox("Quantidade de Caracteres Inválida para Código de Barras" & Environment.NewLine & "Utilize 8, 12, 13 ou 14 Caracteres quando estiver com a opção de Código de Barras Habilitado", MsgBoxStyle.Information, "Atenção")
                        Me.txtCodigoProduto.Focus()
                        Return False
                    End If
                End If

                If CadastroInsert() Then
                    Util.Formulario.evento() 'evento pai

                Else
                    Return False 'não salvou em nenhuma tabela
                End If

                ' The function value is never set on this path, so it returns False even though
                ' the record was saved.
                If arzNewRowNFe = True Then
                    Me.Close()
                    Exit Function
                End If

                ' Yes clears the form and falls through to the grid refresh; No finalizes, returns
                ' True and is the only path that unlocks the PIS/COFINS groups.
                If MsgBox("Deseja cadastrar mais fichas ?", MsgBoxStyle.Question + MsgBoxStyle.YesNo, Config.paf_nome) = MsgBoxResult.Yes Then
                    FrmErase()
                Else
                    FinalizaGravacao()
                    LimpaeFoco(txtCodigoProduto)
                    BotaoInserir = True
                    BloquearDesbloqueiarPainelPisCofinsMultiplos(False)
                    Exit Function
                End If

                'web = quando for terminal de consulta não pode habilitar 
                If Config.TemWEB Then
                    ' With Config.TemWEB the grid is emptied instead of reloaded by GradePreenche.
                    Me.GridControl2.DataSource = Nothing
                    LimpaeFoco(txtCodigoProduto)
                    Return True
                Else
                    If Not GradePreenche() Then
                        Return False
                    End If
                End If

                LimpaeFoco(txtCodigoProduto)
                Return True
            End If

        Catch ex As Exception
            ' After the message the function returns False, its default value, and the PIS/COFINS
            ' groups stay locked.
            MsgBox(ex.Message)
        End Try
    End Function


End Class
