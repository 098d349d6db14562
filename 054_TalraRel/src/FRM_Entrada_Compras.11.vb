' Handles the NF-e menu actions of the purchase-entry form. Two handlers flip the
' discount-in-total and freight-in-total flags in the INI file and redraw the menus. The import
' handler calls LeDadoNFe. LeDadoNFe picks an XML file, starts a new order and locks the form
' while PreencheCamposNFe fills it. It then copies the XML into the received folder. FormataCampo
' turns raw strings into CPF/CNPJ masks, dates or comma-decimal numbers.
Imports System.Data.Sql
Imports System.Data.SqlClient
Imports ClassesMisterChefNet.Configuracoes
Imports ClassesMisterChefNet.Enum_Configuracoes
Imports System.IO

Imports DevExpress.XtraGrid.Views
Imports DevExpress.XtraEditors.Repository
Imports DevExpress.XtraGrid.Columns
Imports DevExpress.XtraGrid
Imports DevExpress.XtraBars
Imports DevExpress.XtraLayout
Imports DevExpress.XtraLayout.Utils


Partial Public Class FRM_Entrada_Compras
    Inherits DevExpress.XtraEditors.XtraForm

#Region "NFE - 03.09.2012"

    Private Sub btnMenuOperacoesNFe_Configurar_Desconto_ItemClick(sender As Object, e As ItemClickEventArgs) Handles btnMenuOperacoesNFe_Configurar_Desconto.ItemClick
        Try
            ' The setting can only change while the item grid is empty; any row means a note is
            ' already loaded.
            If GridView2.RowCount > 0 Then
                MsgBox("Não permitido configurar com NF em uso !", MsgBoxStyle.Exclamation, paf_nome)
                Exit Sub
            End If

            ' The read defaults to "0", so a missing key counts as off; writing the opposite value
            ' makes each click alternate between "0" and "1".
            If CBool2(ClasseFuncoesGerais.CampoLeINI("NFE", "Desconto no Total", "0", "C:\ms\misterchefnet\misterchefnet.ini")) = True Then
                ComCLS.WriteFileINI("NFE", "Desconto no Total", "0", "C:\ms\misterchefnet\misterchefnet.ini")
            Else
                ComCLS.WriteFileINI("NFE", "Desconto no Total", "1", "C:\ms\misterchefnet\misterchefnet.ini")
            End If

            ' Redraws the NFe menus so they show the flag just written.
            ConfiguraMenusNFE()

        Catch ex As Exception
            MsgBox(ex.Message)
        End Try
    End Sub

    Private Sub btnMenuOperacoesNFe_Configurar_Frete_ItemClick(sender As Object, e As ItemClickEventArgs) Handles btnMenuOperacoesNFe_Configurar_Frete.ItemClick
        Try
            If GridView2.RowCount > 0 Then
                MsgBox("Não permitido configurar com NF em uso !", MsgBoxStyle.Exclamation, paf_nome)
                Exit Sub
            End If

            ' Same toggle as the discount handler, on the freight key.
            If CBool2(ClasseFuncoesGerais.CampoLeINI("NFE", "Frete no Total", "0", "C:\ms\misterchefnet\misterchefnet.ini")) = True Then
                ComCLS.WriteFileINI("NFE", "Frete no Total", "0", "C:\ms\misterchefnet\misterchefnet.ini")
            Else
                ComCLS.WriteFileINI("NFE", "Frete no Total", "1", "C:\ms\misterchefnet\misterchefnet.ini")
            End If

            ConfiguraMenusNFE()

        Catch ex As Exception
            MsgBox(ex.Message)
        End Try
    End Sub

    Private Sub btnMenuOperacoesNFe_Importar_ItemClick(sender As Object, e As DevExpress.XtraBars.ItemClickEventArgs) Handles btnMenuOperacoesNFe_Importar.ItemClick
        Try
            ' Import runs only when Licenca_NFe is set; any exception here is swallowed without a
            ' message.
            If Licenca_NFe Then
                LeDadoNFe()
            End If

        Catch ex As Exception
        End Try
    End Sub

#Region "VÁRIAS NOTAS FISCAIS"
    ''' <summary>
    ''' Returns True only when an order was started and filled from the XML, and False on cancel,
    ''' empty path, fill failure or exception. Passing xmlNFe skips the in-progress check and both
    ''' confirmation prompts.
    ''' </summary>
    Private Function LeDadoNFe(Optional xmlNFe As String = "") As Boolean
        Dim myFile As String
        Dim pasta, doca_recebimento, caminho_letras As String

        LeDadoNFe = False

        Try
            caminho_letras = "C:\Ms\Misterchefnet\NFe\"
            doca_recebimento = "C:\Ms\Misterchefnet\NFe\Recebidos"

            If Not String.IsNullOrWhiteSpace(xmlNFe) Then
                myFile = xmlNFe
            Else
                If PedidoIniciado Then
                    MsgBox("Encerre o pedido antes de iniciar um novo !", MsgBoxStyle.Exclamation, paf_nome)
                    Exit Function
                End If

                If MsgBox("Importar arquivo de nota fiscal eletrônica ?", MsgBoxStyle.Question + MsgBoxStyle.YesNo, paf_nome) = MsgBoxResult.No Then
                    Return False
                End If

                If MsgBox("A data de entrada da mercadoria será hoje (" & Now.Date & "), certifique-se de que a mercadoria encontra-se no estoque, continuar ?", MsgBoxStyle.Question + MsgBoxStyle.YesNo, paf_nome) = MsgBoxResult.No Then
                    Return False
                End If

                ' The received folder must exist before the copy at the end.
                VerificaCaminho(doca_recebimento)

                myFile = ProcuraArquivo("", caminho_letras, "xml files (*.xml)|*.xml")
            End If

            ' An empty path means the file dialog was cancelled.
            If SeVazio(myFile) Then
                Return False
            End If

            ' Selects the third order type before FrmPedido(True) opens the order; if
            ' PedidoIniciado stays False, there is nothing to fill.
            RdTipoPedido.SelectedIndex = 2
            FrmPedido(True)

            If PedidoIniciado = False Then
                Return False
            End If

            ' Form disabled and menus hidden during the fill; the Finally block restores them on
            ' every exit, including early returns and exceptions.
            Me.Enabled = False
            lblAguarde.Visible = True
            Me.Enabled = False

            cboMenuOperacoes.Visibility = BarItemVisibility.Never
            cboCadastros.Visibility = BarItemVisibility.Never
            btnFim.Visibility = BarItemVisibility.Never

            Prepara_Campos_NFE()

            ' #### #### #### PREENCHE OS CAMPOS DO XML NO DE ENTRADA 
            If PreencheCamposNFe(myFile) Then
                ' #### #### #### GERANDO ARQUIVO NA PASTA NF RECEBIDAS
                pasta = doca_recebimento & "\" & Strings.Left(ComCLS.ReplaceCaracteresInvalidos(txtFornecedor.Text), 30) & " - NF" & txtNumeroNotaFiscal.Text & ".xml"
                ' Paths are compared in full form and case-insensitively. This skips the copy when
                ' the chosen file already is the destination, since deleting the destination first
                ' would remove the source. The destination name is the supplier name, cleaned and
                ' cut to 30 characters, plus " - NF" and the note number, e.g. "ACME - NF123.xml".
                If Not String.Equals(System.IO.Path.GetFullPath(myFile), System.IO.Path.GetFullPath(pasta), StringComparison.OrdinalIgnoreCase) Then
                    If System.IO.File.Exists(pasta) Then System.IO.File.Delete(pasta)
                    FileCopy(myFile, pasta)
                End If
            Else
                ' On fill failure the form is cleared, the grid emptied and the fields locked
                ' before returning False.
                FrmClear()
                LimpaGrade()
                FrmBloqueia()
                Return False
            End If

            lblAguarde.Visible = False
            Me.Enabled = True
            txtDataVencimento.Focus()

            cboMenuOperacoes.Visibility = BarItemVisibility.Always
            cboCadastros.Visibility = BarItemVisibility.Always
            btnFim.Visibility = BarItemVisibility.Always

            Return True

        Catch ex As Exception
            MsgBox(ex.Message)
        Finally
            lblAguarde.Visible = False
            Me.Enabled = True

            cboMenuOperacoes.Visibility = BarItemVisibility.Always
            cboCadastros.Visibility = BarItemVisibility.Always
            btnFim.Visibility = BarItemVisibility.Always
        End Try
    End Function

#End Region

    ''' <summary>
    ''' Returns Nothing for unknown types, and for empty text with types 1-4.
    ''' </summary>
    Private Function FormataCampo(ByVal Texto As String, ByVal TipoFormatacao As Integer) As String
        ' 1 - CPF
        ' 2 - CNPJ
        Try
            ' Types 5-7 run even on empty text, so they can return a zero default.
            If Not SeVazio(Texto) Or TipoFormatacao = 5 Or TipoFormatacao = 6 Or TipoFormatacao = 7 Then
                Select Case TipoFormatacao
                    Case 1
                        ' "12345678901" becomes "123.456.789-01".
                        FormataCampo = Mid(Texto, 1, 3) & "." & Mid(Texto, 4, 3) & "." & Mid(Texto, 7, 3) & "-" & Mid(Texto, 10, 2)
                    Case 2
                        ' "12345678000199" becomes "12.345.678/0001-99".
                        FormataCampo = Mid(Texto, 1, 2) & "." & Mid(Texto, 3, 3) & "." & Mid(Texto, 6, 3) & "/" & Mid(Texto, 9, 4) & "-" & Mid(Texto, 13, 2)
                    Case 3
                        ' Groups twelve characters as 3.3.3.3.
                        FormataCampo = Mid(Texto, 1, 3) & "." & Mid(Texto, 4, 3) & "." & Mid(Texto, 7, 3) & "." & Mid(Texto, 10, 3)
                    Case 4
                        ' Reads yyyy-mm-dd text: "2012-09-03" becomes "03/09/2012".
                        FormataCampo = Mid(Texto, 9, 2) & "/" & Mid(Texto, 6, 2) & "/" & Mid(Texto, 1, 4)
                    Case 5
                        ' "" or "0" gives "0"; otherwise dots become commas, so "12.5" gives
                        ' "12,5".
                        If Texto = "0" Or Texto = "" Then
                            FormataCampo = "0"
                        Else
                            FormataCampo = Replace(Texto, ".", ",")
                        End If
                    Case 6
                        If Texto = "0" Or Texto = "" Then
                            ' Zero default with two decimals.
                            FormataCampo = "0,00"
                        Else
                            FormataCampo = Replace(Texto, ".", ",")
                        End If
                    Case 7
                        If Texto = "0" Or Texto = "" Then
                            ' Zero default with three decimals.
                            FormataCampo = "0,000"
                        Else
                            FormataCampo = Replace(Texto, ".", ",")
                        End If
                End Select
            End If
        Catch ex As Exception
        End Try
    End Function
#End Region

End Class
