''' <summary>
''' Collects a start and end date from two text boxes and publishes them through FuncaoPeriodoInicio
''' and FuncaoPeriodoFinall. On load both outputs are cleared, and the boxes are filled from
''' DataInicial and DataFinal when those are non-empty. Pressing Enter in the second box checks both
''' dates and writes the outputs and closes only when both parse and the start is not later than the
''' end. Escape and a failed load close through CloseFRM, which clears the outputs first, so empty
''' outputs mean no period was accepted.
''' </summary>
Public Class FRM_Periodo
    Inherits DevExpress.XtraEditors.XtraForm

#Region " Windows Form Designer generated code "


#End Region

    ' Dates the caller hands in; PageLoad puts them in the boxes.
    Public DataInicial, DataFinal As String

    Private Sub FRM_Agrupamento_Load(ByVal sender As Object, ByVal e As System.EventArgs) Handles MyBase.Load
        Try
            ' PageLoad returns False only when an exception was caught.
            If PageLoad() = False Then CloseFRM()
        Catch ex As Exception

        End Try
    End Sub

    Public Function PageLoad() As Boolean
        Dim sucesso As Boolean = False
        UsarCLS.RotinaErro = "PageLoad1"
        Try
            'Usado para limpar as variaveis que vamos usar no 
            'caso de serem usadas varias vezes de forma incorreta
            LimpaTxtTela()
            LimpaeFoco(txtData2, True)
            LimpaeFoco(txtData1, True)
            If DataInicial <> "" Then txtData1.Text = DataInicial
            If DataFinal <> "" Then txtData2.Text = DataFinal
            sucesso = True
        Catch ex As Exception
            UsarCLS.MontaMsgErro(ex.Message, True)
            UsarCLS.MontaInsertErro(ex.Message)
        End Try
        Return sucesso
    End Function

    Private Sub LimpaTxtTela()
        Try
            FuncaoPeriodoInicio = ""
            FuncaoPeriodoFinall = ""
        Catch ex As Exception

        End Try
    End Sub

    Private Sub PbMenuFim_Click(ByVal sender As System.Object, ByVal e As System.EventArgs)
        Try
            CloseFRM()
        Catch ex As Exception

        End Try
    End Sub

    Private Sub txtData1_KeyDown(ByVal sender As Object, ByVal e As System.Windows.Forms.KeyEventArgs) Handles txtData1.KeyDown
        Try
            If e.KeyCode = Keys.Enter Then
                ' Enter on an empty start box fills in today's date in the current culture's short
                ' format.
                If txtData1.Text = "" Then txtData1.Text = Now.ToShortDateString
            End If
        Catch ex As Exception

        End Try
    End Sub

    Private Sub txtData2_KeyDown(ByVal sender As Object, ByVal e As System.Windows.Forms.KeyEventArgs) Handles txtData2.KeyDown
        Try
            If e.KeyCode = Keys.Enter Then
                If txtData2.Text = "" Then
                    ' An empty end box takes the start text, so a second Enter accepts a one-day
                    ' period, since equal dates are not greater.
                    txtData2.Text = txtData1.Text
                    txtData2.SelectionStart = txtData2.Text.Length
                Else
                    ' With either box empty, Enter does nothing here.
                    If txtData1.Text <> "" And txtData2.Text <> "" Then
                        ' Text that is not a valid date shows a message and the dialog stays
                        ' open.
                        If Not IsDate(txtData1.Text) Or Not IsDate(txtData2.Text) Then
                            MontaMsgBox("Data invalida !", 2, UsarCLS.paf_nome)
                            LimpaeFoco(txtData1, False)
                        ElseIf CDate(txtData1.Text) > CDate(txtData2.Text) Then
                            MontaMsgBox("Data inicial superior a final !", 2, UsarCLS.paf_nome)
                            LimpaeFoco(txtData1, False)
                        Else
                            ' The outputs keep the text as typed, not a reformatted date.
                            FuncaoPeriodoInicio = txtData1.Text
                            FuncaoPeriodoFinall = txtData2.Text
                            ' This calls Me.Close rather than CloseFRM, so the outputs just set
                            ' are not cleared.
                            Me.Close()
                        End If
                    End If
                End If
            End If
        Catch ex As Exception

        End Try
    End Sub

    Private Sub FRM_Periodo_KeyDown(ByVal sender As Object, ByVal e As System.Windows.Forms.KeyEventArgs) Handles MyBase.KeyDown
        Try
            If e.KeyCode = Keys.Escape Then Call CloseFRM()
        Catch ex As Exception

        End Try
    End Sub

    ''' <summary>
    ''' Clears the outputs before closing so that cancelling never leaves a period from an earlier
    ''' use.
    ''' </summary>
    Private Sub CloseFRM()
        Try
            LimpaTxtTela()
            Me.Close()
        Catch ex As Exception

        End Try
    End Sub
End Class
