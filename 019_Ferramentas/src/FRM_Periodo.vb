' Collects a start and end date and hands them to Frm_FuncoesFerramentas through its
' PeriodoInicial and PeriodoFinal members. Loading, the clear button and every close path go
' through LimpaCampos, which also calls Frm_FuncoesFerramentas.LimpaPeriodos. Only Finaliza writes
' the two dates and closes the form, and it is reached by Enter in the second date box or by the
' continue button.
Imports ClassesMisterChefNet.Configuracoes

Public Class FRM_Periodo


    Dim PodeFechar As Boolean
    Dim NºCartao As String

    Public Sub New()

        ' This call is required by the Windows Form Designer.
        InitializeComponent()

        ' Add any initialization after the InitializeComponent() call.
    End Sub

    Private Sub FRM_Agrupamento_Load(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles MyBase.Load
        ' The skin assembly is registered on each load, before the fields are reset.
        DevExpress.Skins.SkinManager.Default.RegisterAssembly(GetType(DevExpress.UserSkins.FcamaraMisterChefSkindefault).Assembly)
        Try
            PageLoad()
        Catch ex As Exception
        End Try
    End Sub

    Private Sub PageLoad()

        Try
            LimpaCampos()

            txtData1.Focus()


        Catch Ex As Exception
        End Try
    End Sub

    ''' <summary>
    ''' Resets the shared period as well as the two boxes, so load, the clear button and FechaTela
    ''' all start from the same state.
    ''' </summary>
    Private Sub LimpaCampos()
        Try
            Frm_FuncoesFerramentas.LimpaPeriodos()
            txtData1.Text = ""
            txtData2.Text = ""


        Catch ex As Exception

        End Try
    End Sub

    Private Sub FRM_Periodo_KeyDown(ByVal sender As Object, ByVal e As System.Windows.Forms.KeyEventArgs) Handles Me.KeyDown
        Try

            If e.KeyCode = Keys.Escape Then
                FechaTela()
                Exit Sub
            End If
        Catch Ex As Exception

        End Try
    End Sub

    ''' <summary>
    ''' Clearing before Close means that leaving with Escape or btnFim leaves the shared period as
    ''' LimpaPeriodos sets it, not holding the last typed dates.
    ''' </summary>
    Private Sub FechaTela()
        Try
            LimpaCampos()
            Me.Close()
        Catch Ex As Exception

        End Try
    End Sub

    ''' <summary>
    ''' Only Enter in the second box confirms the period, while Enter in the first box is not
    ''' handled here.
    ''' </summary>
    Private Sub txtData2_KeyDown(ByVal sender As Object, ByVal e As System.Windows.Forms.KeyEventArgs) Handles txtData2.KeyDown
        Try
            If e.KeyCode = Keys.Enter Then
                Finaliza()
                Exit Sub
            End If
        Catch Ex As Exception

        End Try
    End Sub

    Private Sub Finaliza()
        Try


            ' If either box is empty, nothing happens and no message is shown, so the dialog
            ' simply stays open.
            If txtData1.Text <> "" And txtData2.Text <> "" Then
                ' Equal dates are accepted. Text that is not a valid date shows a message and
                ' the dialog stays open.
                If Not IsDate(txtData1.Text) Or Not IsDate(txtData2.Text) Then
                    Frm_FuncoesFerramentas.MontaMsgBoxLocal("Data inválida!", 2, ClassesMisterChefNet.Configuracoes.Config.paf_nome)
                    txtData1.Focus()
                ElseIf CDate(txtData1.Text) > CDate(txtData2.Text) Then
                    Frm_FuncoesFerramentas.MontaMsgBoxLocal("Data inicial superior a final!", 2, ClassesMisterChefNet.Configuracoes.Config.paf_nome)
                    txtData1.Focus()
                Else
                    ' The raw text is stored, not the parsed date, so callers receive exactly what
                    ' was typed.
                    Frm_FuncoesFerramentas.PeriodoInicial = txtData1.Text
                    Frm_FuncoesFerramentas.PeriodoFinal = txtData2.Text
                    Me.Close()

                End If

            End If
        Catch Ex As Exception

        End Try
    End Sub

    Private Sub PbMenuContinuar_Click(ByVal sender As System.Object, ByVal e As System.EventArgs)

    End Sub

    Private Sub PbMenuLimpa_Click(ByVal sender As System.Object, ByVal e As System.EventArgs)

    End Sub


    Private Sub txtData2_TextChanged(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles txtData2.TextChanged

    End Sub


    Private Sub btnFim_ItemClick(ByVal sender As System.Object, ByVal e As DevExpress.XtraBars.ItemClickEventArgs) Handles btnFim.ItemClick
        Try
            FechaTela()

        Catch ex As Exception

        End Try
    End Sub

    Private Sub btnMenuContinuar_ItemClick(ByVal sender As System.Object, ByVal e As DevExpress.XtraBars.ItemClickEventArgs) Handles btnMenuContinuar.ItemClick
        Try
            Finaliza()

        Catch ex As Exception

        End Try
    End Sub

    Private Sub btnMenuLimpa_ItemClick(ByVal sender As System.Object, ByVal e As DevExpress.XtraBars.ItemClickEventArgs) Handles btnMenuLimpa.ItemClick
        Try
            LimpaCampos()
            ' Focus goes back to the first box, so entry starts again from the start date.
            txtData1.Focus()
        Catch ex As Exception

        End Try
    End Sub

End Class
