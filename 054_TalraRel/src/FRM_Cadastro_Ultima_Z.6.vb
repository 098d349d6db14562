' Event handlers for a Z-reduction record form. Enter keys, toolbar items and the first paint hand
' off to the form's insert, save, cancel, delete, navigation and focus routines. The ComGravacao
' flag decides the path: while it is set, Enter on the sales field inserts, the two key fields run
' a duplicate check, and navigation and ledger generation are refused. The ledger item checks the
' fiscal ledger table for an existing entry and, if there is none, runs a stored procedure built
' from the record's fields.
Imports Util

Imports ClassesMisterChefNet.BancoDados.Util
Partial Public Class FRM_Cadastro_Ultima_Z
    Inherits DevExpress.XtraEditors.XtraForm

#Region "Variaveis"
#End Region
#Region "Eventos Form"
    ''' <summary>
    ''' Paint fires on every repaint, but the work runs only while FrmOpen is True, and the Finally
    ''' clears it. So focus moves to the quick search box once after FrmOpen is set, not on later
    ''' repaints. Every branch makes the same LimpaeFoco call, so the result does not depend on
    ''' TemWEB or on the grid row count.
    ''' </summary>
    Private Sub FRM_Cadastro_Plano_Contas_Paint(ByVal sender As Object, ByVal e As System.Windows.Forms.PaintEventArgs) Handles Me.Paint
        Try
            If FrmOpen Then


                If ClassesMisterChefNet.Configuracoes.Config.TemWEB Then
                    LimpaeFoco(txtBuscaRapida, False)
                Else
                    If GridView2.DataRowCount > 0 Then
                        LimpaeFoco(txtBuscaRapida, False)
                    Else
                        LimpaeFoco(txtBuscaRapida, False)
                    End If

                End If

            End If
        Catch ex As Exception
        Finally
            ' This sits in Finally so the flag is cleared even if LimpaeFoco throws. Otherwise
            ' every later repaint would pull focus back to the search box.
            FrmOpen = False
        End Try

    End Sub
#End Region
#Region "Evendo do txtbox e campos"

    ''' <summary>
    ''' Enter commits the record. With ComGravacao set it calls BotaoInserir, otherwise BotaoGravar.
    ''' Handled stays False, so the key is not suppressed.
    ''' </summary>
    Private Sub txtVendaBruta_KeyDown(sender As Object, e As System.Windows.Forms.KeyEventArgs) Handles txtVendaBruta.KeyDown
        Try
            If e.KeyCode = Keys.Enter Then
                If ComGravacao Then
                    BotaoInserir()
                    e.Handled = False
                Else
                    BotaoGravar()
                    e.Handled = False
                End If
            End If
        Catch ex As Exception
        End Try

    End Sub

    ''' <summary>
    ''' One handler serves all sixteen cbTP combo boxes. Enter (character 13) is sent on as a Tab to
    ''' move to the next control, and Handled = True stops the Enter character from reaching the
    ''' combo box itself.
    ''' </summary>
    Private Sub cbTP01_KeyPress(ByVal sender As Object, ByVal e As System.Windows.Forms.KeyPressEventArgs) Handles cbTP01.KeyPress, cbTP08.KeyPress, cbTP07.KeyPress, cbTP06.KeyPress, cbTP05.KeyPress, cbTP04.KeyPress, cbTP03.KeyPress, cbTP16.KeyPress, cbTP15.KeyPress, cbTP14.KeyPress, cbTP13.KeyPress, cbTP12.KeyPress, cbTP11.KeyPress, cbTP10.KeyPress, cbTP09.KeyPress, cbTP02.KeyPress
        Try
            If e.KeyChar = Chr(13) Then
                SendKeys.Send("{Tab}")
                e.Handled = True
            End If
        Catch ex As Exception
        End Try
    End Sub

    ''' <summary>
    ''' The check runs only for Enter while ComGravacao is set; the non-short-circuit And evaluates
    ''' both operands either way. When ValidaDuplicado returns True, the date field is passed to
    ''' LimpaeFoco; when it returns False, nothing else happens.
    ''' </summary>
    Private Sub txtDataMovimento_KeyDown(ByVal sender As Object, ByVal e As System.Windows.Forms.KeyEventArgs) Handles txtDataMovimento.KeyDown
        Try
            If e.KeyCode = Keys.Enter And ComGravacao = True Then

                If ValidaDuplicado() = False Then
                    e.Handled = False
                Else
                    LimpaeFoco(txtDataMovimento, False)
                    e.Handled = False
                End If
            End If
        Catch ex As Exception
        End Try
    End Sub

    ''' <summary>
    ''' This repeats the movement-date logic for the ECF serial field, so either key field can
    ''' trigger the duplicate check.
    ''' </summary>
    Private Sub txtNumeroSerieECF_KeyDown(ByVal sender As Object, ByVal e As System.Windows.Forms.KeyEventArgs) Handles txtNumeroSerieECF.KeyDown
        Try
            If e.KeyCode = Keys.Enter And ComGravacao = True Then

                If ValidaDuplicado() = False Then
                    e.Handled = False
                Else
                    LimpaeFoco(txtNumeroSerieECF, False)
                    e.Handled = False
                End If
            End If
        Catch ex As Exception
        End Try
    End Sub

#End Region
#Region "Menus"
    Private Sub btnFim_ItemClick(ByVal sender As Object, ByVal e As DevExpress.XtraBars.ItemClickEventArgs) Handles btnFim.ItemClick
        Try
            FrmClose()
        Catch ex As Exception
        End Try
    End Sub

    ''' <summary>
    ''' Moving to another record is ignored while ComGravacao is set, so pending edits are not left
    ''' behind.
    ''' </summary>
    Private Sub btnProximo_ItemClick(ByVal sender As Object, ByVal e As DevExpress.XtraBars.ItemClickEventArgs) Handles btnProximo.ItemClick
        Try
            If ComGravacao = False Then ProximoRegistro()
        Catch ex As Exception
        End Try
    End Sub

    ''' <summary>
    ''' This follows the same rule as Next: moving back does nothing while ComGravacao is set.
    ''' </summary>
    Private Sub btnAnterior_ItemClick(ByVal sender As Object, ByVal e As DevExpress.XtraBars.ItemClickEventArgs) Handles btnAnterior.ItemClick

        Try
            If ComGravacao = False Then AnteriorRegistro()
        Catch ex As Exception
        End Try
    End Sub
    Private Sub btnMenuNovo_ItemClick(ByVal sender As Object, ByVal e As DevExpress.XtraBars.ItemClickEventArgs) Handles btnMenuNovo.ItemClick
        Try
            BotaoInserir()
        Catch ex As Exception
        End Try
    End Sub
    Private Sub btnMenuCancelar_ItemClick(ByVal sender As Object, ByVal e As DevExpress.XtraBars.ItemClickEventArgs) Handles btnMenuCancelar.ItemClick
        Try
            BotaoCancela()
        Catch ex As Exception
        End Try
    End Sub
    Private Sub btnMenuGravar_ItemClick(ByVal sender As Object, ByVal e As DevExpress.XtraBars.ItemClickEventArgs) Handles btnMenuGravar.ItemClick
        Try
            BotaoGravar()
        Catch ex As Exception
        End Try
    End Sub
    Private Sub btnMenuExcluir_ItemClick(ByVal sender As Object, ByVal e As DevExpress.XtraBars.ItemClickEventArgs) Handles btnMenuExcluir.ItemClick
        Try
            BotaoExcluir()
        Catch ex As Exception
        End Try
    End Sub
    Private Sub btnMenuFocoPesquisa_ItemClick(ByVal sender As Object, ByVal e As DevExpress.XtraBars.ItemClickEventArgs) Handles btnMenuFocoPesquisa.ItemClick
        Try
            LimpaeFoco(txtBuscaRapida, False)
        Catch ex As Exception
        End Try
    End Sub
#End Region

    ''' <summary>
    ''' Generation is blocked with a warning while ComGravacao is set. With an empty lblID, meaning
    ''' no record is loaded, the click does nothing and shows no message.
    ''' </summary>
    Private Sub btnGerarLivrosFiscaisReducao_ItemClick(ByVal sender As Object, ByVal e As DevExpress.XtraBars.ItemClickEventArgs) Handles btnGerarLivrosFiscaisReducao.ItemClick
        Try
            If ComGravacao Then
                MsgBox("Finalize ou cancele a gravão!", vbExclamation, ClassesMisterChefNet.Configuracoes.Config.paf_aplicativo)
            Else
                If lblID.Text <> "" Then
                    ' Entries are generated only when no ledger row matches this ECF series,
                    ' movement date, register number and a final Z counter one below txtCRZ. For
                    ' CRZ 120 the lookup is for 119. A non-numeric txtCRZ makes the subtraction
                    ' throw, and the Catch shows an error message.
                    If FuncoesDados.ComCLS.CampoOptional(ClassesMisterChefNet.Configuracoes.Config.ConexaoDados, "SELECT [Contador Z Final] FROM [Livros Fiscais] WHERE [Nº Serie ECF] = " & Util.Texto.banco(txtNumeroSerieECF.Text, 0, False) & " AND [Contador Z Final] = " & Util.Numero.banco(txtCRZ.Text - 1, False) & " AND [Data Movimento] = " & Util.Data.banco(txtDataMovimento.Text, False) & " AND [Nº Caixa] = " & Util.Numero.banco(txtNumeroCaixa.Text, False), ClassesMisterChefNet.Configuracoes.Config.TemWEB, False, "Contador Z Final") = False Then
                        ' The procedure's arguments are, in order: the CRZ, the store setting
                        ' ConfigLoja, the ECF serial and the movement date. A False result from
                        ' QueryExecuteBD is shown as a failure and nothing is retried.
                        If ClassesMisterChefNet.BancoDados.Util.DBUtil.QueryExecuteBD(ClassesMisterChefNet.Configuracoes.Config.ConexaoDados, "EXECUTE [LivrosFicais_From_MapaResumo_Insert] " & Util.Numero.banco(txtCRZ.Text, False) & "," & Util.Numero.banco(ClassesMisterChefNet.ClasseFuncoesGerais.ConfigLoja, False) & "," & Util.Texto.banco(txtNumeroSerieECF.Text, 0, False) & "," & Util.Data.banco(txtDataMovimento.Text, False), ClassesMisterChefNet.Configuracoes.Config.TemWEB, True, False) = False Then
                            MsgBox("Erro ao gerar Livros fiscais", MsgBoxStyle.Critical, ClassesMisterChefNet.Configuracoes.Config.paf_aplicativo)
                        Else
                            MsgBox("Livros fiscais gerado com sucesso!", MsgBoxStyle.Information, ClassesMisterChefNet.Configuracoes.Config.paf_aplicativo)
                        End If

                    Else
                        ' An entry already exists for the preceding Z counter, so nothing is
                        ' generated and the user is told the data is already present.
                        MsgBox("Livros fiscais já possui dados desta redução z", MsgBoxStyle.Information, ClassesMisterChefNet.Configuracoes.Config.paf_aplicativo)
                    End If
                End If
            End If

        Catch ex As Exception
            ' Any exception from the lookup, the text-to-number conversion or the procedure call
            ' ends up here, and the user sees its message.
            MsgBox("Erro ao gerar Livros fiscais: " & ex.Message, MsgBoxStyle.Critical, ClassesMisterChefNet.Configuracoes.Config.paf_aplicativo)
        End Try
    End Sub
End Class
