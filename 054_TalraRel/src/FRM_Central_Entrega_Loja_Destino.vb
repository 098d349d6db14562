' Dialog that picks the destination store for a neighborhood. The caller sets NomeBairro, and on
' load the form fills the store combo and preselects the store the Bairros table links to that
' neighborhood. Pressing Enter in the combo stores the selected store code in NumeroLoja and
' closes the form. Escape or the finish button blanks NumeroLoja before closing, so an empty
' NumeroLoja afterwards means no store was chosen. In retail mode a fiscal menu is added to the
' bar and refreshed on each popup.
Imports System.Windows.Forms
Imports VB = Microsoft.VisualBasic
Imports ClassesMisterChefNet.Configuracoes
Imports FuncoesDados
Imports DevExpress.Skins
Imports DevExpress.UserSkins

Public Class FRM_Central_Entrega_Loja_Destino
    Friend WithEvents menu As MenuPAF.TaldaviaMenuFiscal = New MenuPAF.TaldaviaMenuFiscal
    Friend WithEvents cboMenuPaf As DevExpress.XtraBars.BarSubItem
    ''' <summary>
    ''' NomeBairro is the input and is read only during load; NumeroLoja is the output and is filled
    ''' only by FinalizaEscolha.
    ''' </summary>
    Public NomeBairro As String
    Public NumeroLoja As String

    Private Sub FRM_Cadastro_Livro_Caixa_Transferencia_Load(ByVal sender As Object, ByVal e As System.EventArgs) Handles MyBase.Load

        If Config.MODO_SISTEMA = ModoSistema.Varejo Then
            cboMenuPaf = menu.AddMenuPaf(barMenu, bmrMenu, 1, 0)
        End If

        SkinManager.Default.RegisterAssembly(GetType(DevExpress.UserSkins.TaldaviaMisterChefSkindefault).Assembly)

        Try
            ' A failed load closes the form straight away; exceptions here are swallowed.
            If FrmLoad() = False Then Me.Close() : Exit Sub

        Catch ex As Exception

        End Try

    End Sub

    Private Function FrmLoad() As Boolean

        FrmLoad = False

        Try


            ' FrmClear blanks txtBairro, so it must run before the neighborhood name is copied in.
            FrmClear()

            txtBairro.Text = NomeBairro

            ' TOP limits the combo to the first stores by code, as many as Licenca_Multilojas_QTDE
            ' allows.
            If PreencheComboBox(cbLoja, "SELECT TOP " & Licenca_Multilojas_QTDE & " [Código Loja], [Nome Loja] FROM [Lojas] ORDER BY [Código Loja]", "Nome Loja", "Código Loja") = False Then
                FrmLoad = False
                Exit Function
            End If

            FrmNullo()

            Me.Cursor = Cursors.WaitCursor

            Dim SQL As String = "SELECT "
            SQL += "	B.[Bairro], "
            SQL += "	B.[Código Loja], "
            SQL += "	L.[Nome Loja] "
            SQL += "FROM "
            SQL += "	[Bairros] B INNER JOIN "
            SQL += "		[Lojas] L ON B.[Código Loja] = L.[Código Loja] "
            SQL += "WHERE "
            ' Single quotes are doubled so a name such as O'Neil stays inside the SQL string
            ' literal.
            SQL += "	B.[Bairro] = '" & Replace(txtBairro.Text, "'", "''") & "'"

            If ComCLS.ProcuraCampoBD1("Código Loja", Config.ConexaoDados, SQL, False, True) = False Then
                FrmLoad = False
                Exit Function
            End If

            ' A lookup value of zero or less is treated as no linked store, and the first combo
            ' item is chosen instead.
            If CDbl2(ComCLS.Retorno1) <= 0 Then
                ' Items.Count acts as a Boolean here: any nonzero count counts as True.
                If cbLoja.Items.Count Then
                    cbLoja.SelectedIndex = 0
                End If
            Else
                If cbLoja.Items.Count Then
                    cbLoja.SelectedValue = ComCLS.Retorno1
                End If
            End If

            FrmLoad = True

        Catch ex As Exception
            VB.MsgBox(ex.Message)
        Finally
            ' Finally resets the cursor even when an Exit Function inside the Try leaves early.
            Me.Cursor = Cursors.Default
        End Try

    End Function

    Private Sub FrmClear()

        Try

            txtBairro.Text = ""
            NumeroLoja = ""

        Catch ex As Exception

        End Try

    End Sub

    Private Sub FRM_Cadastro_Livro_Caixa_Transferencia_KeyDown(ByVal sender As Object, ByVal e As System.Windows.Forms.KeyEventArgs) Handles Me.KeyDown

        Try

            Select Case e.KeyCode

                Case Keys.Escape
                    ' Escape goes through FrmClose, so NumeroLoja ends up empty.
                    FrmClose() : e.Handled = False : Exit Select

            End Select

        Catch ex As Exception

        End Try

    End Sub

    Private Sub txtBairro_KeyDown(ByVal sender As Object, ByVal e As System.Windows.Forms.KeyEventArgs) Handles txtBairro.KeyDown

        Try

            Select Case e.KeyCode

                Case Keys.Enter
                    ' Enter in the neighborhood box moves focus to the store combo.
                    LimpaeFoco(cbLoja, False) : e.Handled = False : Exit Select

            End Select

        Catch ex As Exception

        End Try

    End Sub

    Private Sub cbLojaDestino_KeyDown(ByVal sender As Object, ByVal e As System.Windows.Forms.KeyEventArgs) Handles cbLoja.KeyDown

        Try

            Select Case e.KeyCode

                Case Keys.Enter
                    FinalizaEscolha() : e.Handled = False : Exit Select

            End Select

        Catch ex As Exception

        End Try

    End Sub


    Private Function FinalizaEscolha() As Boolean

        FinalizaEscolha = False

        Try

            ' The check is on the visible combo text, not on SelectedValue.
            If cbLoja.Text <> "" Then
                ' NumeroLoja is set before Close so the caller can read it after the form closes.
                NumeroLoja = cbLoja.SelectedValue
                Me.Close()
                FinalizaEscolha = True
            Else
                MsgBox("Escolha a loja de destino do pedido !", MsgBoxStyle.Exclamation, Config.paf_nome)
            End If

        Catch ex As Exception
            MsgBox(ex.Message)
        End Try

    End Function

    Private Sub btnFim_ItemClick(ByVal sender As System.Object, ByVal e As DevExpress.XtraBars.ItemClickEventArgs) Handles btnFim.ItemClick
        Try
            FrmClose()
        Catch ex As Exception

        End Try
    End Sub

    Private Sub FrmClose()
        Try
            FrmClear()
            Me.Close()
        Catch ex As Exception

        End Try
    End Sub

    Private Sub cboMenuPaf_Popup(ByVal sender As Object, ByVal e As System.EventArgs) Handles cboMenuPaf.Popup
        Try

            ' The menu is given the current ComCLS and ECF state each time it opens, not just once
            ' at load.
            menu.ComCLS = ComCLS
            menu.UsarECF = UsarECF
            menu.ExibirItensECF = ComCLS.UsandoECF

        Catch ex As Exception
            ComCLS.cErro.GravaLogErro(ex, Me, "", False)
        End Try
    End Sub

End Class
