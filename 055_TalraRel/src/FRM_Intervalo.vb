''' <summary>
''' Asks for a start and end value and passes them to the shared FuncoesDados fields
''' FuncaoPeriodoInicio and FuncaoPeriodoFinall. Loading resets those fields to FuncoesDados.Nullo,
''' so after closing by Escape or a load failure the caller reads Nullo. Only Enter in the second
''' box with an ordered pair sets them.
''' </summary>
Public Class FRM_Intervalo

    Public Sub New()
        MyBase.New()
        InitializeComponent()
    End Sub

    Private Sub FRM_Agrupamento_Load(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles MyBase.Load
        Try
            If LoadFrm() = False Then Me.Close() : Exit Sub
        Catch ex As Exception
        End Try
    End Sub

    Private Function LoadFrm() As Boolean

        ' Stays False if anything below throws, which makes the Load handler close the form.
        LoadFrm = False

        Try

            FuncoesDados.FuncaoPeriodoInicio = FuncoesDados.Nullo
            FuncoesDados.FuncaoPeriodoFinall = FuncoesDados.Nullo

            txtData1.Text = FuncoesDados.Nullo
            txtData2.Text = FuncoesDados.Nullo

            txtData1.Focus()

            Return True

        Catch ex As Exception
            MsgBox(ex.Message)
        End Try

    End Function

    Private Sub PbMenuFim_Click(ByVal sender As System.Object, ByVal e As System.EventArgs)
        Try
            Me.Close()
        Catch ex As Exception
        End Try
    End Sub

    Private Sub txtData2_KeyDown(ByVal sender As Object, ByVal e As System.Windows.Forms.KeyEventArgs) Handles txtData2.KeyDown
        Try

            If e.KeyCode = Keys.Enter Then
                ' An empty second box is filled from the first, with the cursor at its end, so a
                ' further Enter is needed to confirm.
                If txtData2.Text = "" Then
                    txtData2.Text = txtData1.Text
                    txtData2.SelectionStart = txtData2.Text.Length
                    Exit Sub
                End If
                If Not txtData1.Text = "" And Not txtData2.Text = "" Then
                    ' Compared as numbers, so 10 then 5 is rejected while 5 then 10 passes;
                    ' non-numeric text throws and is shown by the handler below.
                    If CDbl(txtData1.Text) > CDbl(txtData2.Text) Then
                        MsgBox("Sequência inicial superior a final. Tente novamente.", 64 + 0, FuncoesDados.UsarCLS.paf_nome)
                        txtData1.Focus()
                        Exit Sub
                    End If
                    FuncoesDados.FuncaoPeriodoInicio = txtData1.Text
                    FuncoesDados.FuncaoPeriodoFinall = txtData2.Text
                    '
                    Me.Close()
                End If
            End If

        Catch ex As Exception
            MsgBox(ex.Message)
        End Try
    End Sub

    Private Sub FRM_Periodo_KeyDown(ByVal sender As Object, ByVal e As System.Windows.Forms.KeyEventArgs) Handles MyBase.KeyDown
        Try
            If e.KeyCode = Keys.Escape Then
                e.Handled = False
                Me.Close()
                Exit Sub
            End If
        Catch ex As Exception
        End Try
    End Sub

End Class
