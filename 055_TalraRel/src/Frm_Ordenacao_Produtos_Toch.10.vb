' Records and swaps the display order of products on touch buttons, and can save an XML backup of
' the Estoque table. Each button handler for positions 22 to 36 passes its Tag, its position
' number and its arzOrdemNN value to PreparaTocaProduto. That method relies on the form-level
' TrocandoOrdem flag: when it is False the touch stores the source product in the shared arz
' fields, and when it is True the touch is the destination and TrocaOrdem receives both sides.
' BackupSeguranca builds a timestamped file name and an optional store filter, then hands both to
' BackupBDSegurancaEmXML.
Imports System.Data.OleDb
Imports TalraRel.FuncoesDados
Imports Pelvatra.PowerTouch
Imports ClassesSelleRioNet
Imports Fidelidade
Imports System.IO.Ports

Partial Public Class Frm_Ordenacao_Produtos_Toch
    Inherits System.Windows.Forms.Form


    Private Sub PWBTProduto22_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles PWBTProduto22.Click

        ' Errors inside PreparaTocaProduto are shown there in a message box, so this empty Catch
        ' only drops exceptions that escape it. Every handler below follows the same pattern with
        ' its own position number.
        Try
            PreparaTocaProduto(PWBTProduto22.Tag, 22, arzOrdem22)
        Catch ex As Exception
        End Try

    End Sub

    Private Sub PWBTProduto23_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles PWBTProduto23.Click

        Try
            PreparaTocaProduto(PWBTProduto23.Tag, 23, arzOrdem23)
        Catch ex As Exception
        End Try

    End Sub

    Private Sub PWBTProduto24_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles PWBTProduto24.Click
        Try
            PreparaTocaProduto(PWBTProduto24.Tag, 24, arzOrdem24)
        Catch ex As Exception
        End Try

    End Sub

    Private Sub PWBTProduto25_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles PWBTProduto25.Click

        Try
            PreparaTocaProduto(PWBTProduto25.Tag, 25, arzOrdem25)
        Catch ex As Exception
        End Try

    End Sub

    Private Sub PWBTProduto26_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles PWBTProduto26.Click

        Try
            PreparaTocaProduto(PWBTProduto26.Tag, 26, arzOrdem26)
        Catch ex As Exception

        End Try

    End Sub

    Private Sub PWBTProduto27_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles PWBTProduto27.Click

        Try
            PreparaTocaProduto(PWBTProduto27.Tag, 27, arzOrdem27)
        Catch ex As Exception
        End Try

    End Sub

    Private Sub PWBTProduto28_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles PWBTProduto28.Click

        Try
            PreparaTocaProduto(PWBTProduto28.Tag, 28, arzOrdem28)
        Catch ex As Exception
        End Try

    End Sub

    Private Sub PWBTProduto29_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles PWBTProduto29.Click

        Try
            PreparaTocaProduto(PWBTProduto29.Tag, 29, arzOrdem29)
        Catch ex As Exception
        End Try

    End Sub

    Private Sub PWBTProduto30_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles PWBTProduto30.Click

        Try
            PreparaTocaProduto(PWBTProduto30.Tag, 30, arzOrdem30)
        Catch ex As Exception
        End Try

    End Sub

    Private Sub PWBTProduto31_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles PWBTProduto31.Click
        Try
            PreparaTocaProduto(PWBTProduto31.Tag, 31, arzOrdem31)
        Catch ex As Exception
        End Try

    End Sub

    Private Sub PWBTProduto32_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles PWBTProduto32.Click

        Try
            PreparaTocaProduto(PWBTProduto32.Tag, 32, arzOrdem32)
        Catch ex As Exception
        End Try

    End Sub

    Private Sub PWBTProduto33_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles PWBTProduto33.Click

        Try
            PreparaTocaProduto(PWBTProduto33.Tag, 33, arzOrdem33)
        Catch ex As Exception
        End Try

    End Sub

    Private Sub PWBTProduto34_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles PWBTProduto34.Click

        Try
            PreparaTocaProduto(PWBTProduto34.Tag, 34, arzOrdem34)
        Catch ex As Exception
        End Try

    End Sub

    Private Sub PWBTProduto35_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles PWBTProduto35.Click

        Try
            PreparaTocaProduto(PWBTProduto35.Tag, 35, arzOrdem35)
        Catch ex As Exception
        End Try
    End Sub
    Private Sub PWBTProduto36_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles PWBTProduto36.Click

        Try
            PreparaTocaProduto(PWBTProduto36.Tag, 36, arzOrdem36)
        Catch ex As Exception
        End Try
    End Sub

    '''''''''''''''''''''''''''
    'Acerta variaveis globais antes de toca produto

    Private Function PreparaTocaProduto(ByVal Prod As String, ByVal OrdemPB As String, ByVal Ordem As String)
        Try

            ' The first touch, with TrocandoOrdem False, only fills the arz fields. The
            ' TrocandoOrdem flag is read here but not set in this method.
            If Not TrocandoOrdem Then

                'prepara array
                If Prod = FuncoesDados.Nullo Then
                    ' A button with no product has no stored order, so its order is derived from
                    ' its position. For example, if IndiceProdutos were 36, button 22 would give
                    ' order 58.
                    arzCodProduto = ""
                    arzOrdemProduto = FuncoesDados.CDbl2(OrdemPB) + IndiceProdutos
                Else
                    arzCodProduto = FuncoesDados.CDbl2(Prod)
                    arzOrdemProduto = Ordem
                End If
                If Me.txtSubgrupoSelect.Text = "" Then
                    arzProd_OrigemMaisVendido = True
                Else
                    arzProd_OrigemMaisVendido = False
                End If

            Else

                ' Swap mode detects an empty button by comparing with "", while the first-touch
                ' branch compares with FuncoesDados.Nullo. Only the local Ordem is rebuilt from
                ' the position.
                If Prod = "" Then
                    Ordem = FuncoesDados.CDbl2(OrdemPB) + IndiceProdutos

                End If
                If Me.txtSubgrupoSelect.Text = "" Then
                    arzProd_DestinoMaisVendido = True
                Else
                    arzProd_DestinoMaisVendido = False
                End If

                ' The destination product code and order come from this touch, and the source code
                ' and order come from the fields filled on the earlier touch. After the swap
                ' arzGrupo is cleared.
                TrocaOrdem(FuncoesDados.CDbl2(Prod), arzOrdemProduto, arzCodProduto, Ordem)
                arzGrupo = ""

            End If
        Catch ex As Exception
            MsgBox(ex.Message, MsgBoxStyle.Critical, FuncoesDados.UsarCLS.paf_nome)
        Finally

        End Try
    End Function


    Private Function BackupSeguranca(ByVal NomeLOG As String, Optional ByVal Loja As String = "") As Boolean
        Dim RetornoVenda As Boolean = False
        Try
            Dim Destino, Sel, Arquivo As String

            Destino = "C:\Ms\Sellerionet\Dados\XML\Ordenacao Produtos\"
            ' Date and time parts are appended without zero padding, separated by spaces. Two
            ' calls with the same NomeLOG in the same second therefore produce the same file name.
            Arquivo = NomeLOG & Now.Day & " " & Now.Month & " " & Now.Year & " " & Now.Hour & " " & Now.Minute & " " & Now.Second & ".xml"
            Sel = "Select * from Estoque "
            ' With no Loja argument the whole Estoque table is selected. Otherwise Loja is passed
            ' through crtNumero before being concatenated into the Where clause.
            If Loja <> "" Then
                Sel = Sel & " Where Loja=" & crtNumero(Loja)
            End If
            BackupBDSegurancaEmXML(Destino, Arquivo, Sel)
            ' The result is True only when BackupBDSegurancaEmXML returns without throwing. Any
            ' exception is shown in a message box and leaves the result False.
            RetornoVenda = True
        Catch ex As Exception
            MsgBox(ex.Message, MsgBoxStyle.Critical, FuncoesDados.UsarCLS.paf_nome)
        End Try
        Return RetornoVenda
    End Function

End Class
