' Collects a start and end value for a range, as dates/times or as numbers depending on
' tipoTelaData, and hands them back through the shared FuncoesAuxiliares.FuncaoPeriodoInicio and
' FuncaoPeriodoFinall fields. Loading resets both fields to Nullo, so a caller reading them after
' the form closes gets Nullo unless Enter in the second box accepted a valid range. tipoTelaData
' has to be set before the form loads, because LoadFrm chooses the box formatting only once.
Imports Controles

Public Class FRM_Intervalo

    ''' <summary>
    ''' Read by LoadFrm and by both KeyDown handlers; True selects date/time entry and comparison,
    ''' False selects numeric.
    ''' </summary>
    Public tipoTelaData As Boolean = False

    Private Sub FRM_Agrupamento_Load(ByVal sender As Object, ByVal e As System.EventArgs) Handles Me.Load
        Try

            If LoadFrm() = False Then Me.Close() : Exit Sub

        Catch ex As Exception
        End Try
    End Sub

#Region "Funções"

    Private Function LoadFrm() As Boolean
        Dim Load As Boolean = False

        Try

            ' The fields are reset before any input, so closing by Escape or by failure leaves
            ' them at Nullo.
            FuncoesAuxiliares.FuncaoPeriodoInicio = FuncoesAuxiliares.Nullo
            FuncoesAuxiliares.FuncaoPeriodoFinall = FuncoesAuxiliares.Nullo

            txtData1.Text = FuncoesAuxiliares.Nullo
            txtData2.Text = FuncoesAuxiliares.Nullo
            txtData1.Focus()

            If tipoTelaData = True Then
                txtData1.Formatacao = TextoNumerico.TipoFormatacao.SomenteDATAeHORA
                txtData2.Formatacao = TextoNumerico.TipoFormatacao.SomenteDATAeHORA

            Else
                txtData1.Formatacao = TextoNumerico.TipoFormatacao.SomenteNumeros
                txtData2.Formatacao = TextoNumerico.TipoFormatacao.SomenteNumeros
            End If

            Load = True

        Catch ex As Exception
            MsgBox(ex.Message)
        End Try

        Return Load

    End Function

#End Region

    Private Sub PbMenuFim_Click(ByVal sender As Object, ByVal e As System.EventArgs)
        Try
            Me.Close()

        Catch ex As Exception
        End Try
    End Sub

    Private Sub txtData2_KeyDown(ByVal sender As Object, ByVal e As System.Windows.Forms.KeyEventArgs) Handles txtData2.KeyDown
        Try
            If e.KeyCode = Keys.Enter Then
                ' Enter on an empty second box copies the first value and moves the caret to its
                ' end, so a second Enter accepts a single-value range.
                If txtData2.Text = "" Then
                    txtData2.Text = txtData1.Text
                    txtData2.SelectionStart = txtData2.Text.Length
                Else

                    If tipoTelaData = True Then
                        ' With either box empty, Enter does nothing.
                        If txtData1.Text <> "" And txtData2.Text <> "" Then
                            ' Compares as DateTime rather than as text; unparsable text throws and
                            ' only the message is shown.
                            If Convert.ToDateTime(txtData1.Text) > Convert.ToDateTime(txtData2.Text) Then
                                MsgBox("Sequência inicial superior a final. Tente novamente.", MsgBoxStyle.Information, ClassesSelleRioNet.Configuracoes.Config.paf_nome)
                                txtData1.Focus()
                            Else
                                FuncoesAuxiliares.FuncaoPeriodoInicio = txtData1.Text
                                FuncoesAuxiliares.FuncaoPeriodoFinall = txtData2.Text
                                Me.Close()
                            End If
                        End If

                    Else

                        If txtData1.Text <> "" And txtData2.Text <> "" Then
                            ' A numeric comparison, so 9 to 10 is accepted, while a text
                            ' comparison would put "9" after "10".
                            If Convert.ToDecimal(txtData1.Text) > Convert.ToDecimal(txtData2.Text) Then
                                MsgBox("Sequência inicial superior a final. Tente novamente.", MsgBoxStyle.Information, ClassesSelleRioNet.Configuracoes.Config.paf_nome)
                                txtData1.Focus()
                            Else
                                FuncoesAuxiliares.FuncaoPeriodoInicio = txtData1.Text
                                FuncoesAuxiliares.FuncaoPeriodoFinall = txtData2.Text
                                Me.Close()
                            End If
                        End If

                    End If

                End If
            End If

        Catch ex As Exception
            MsgBox(ex.Message)
        End Try
    End Sub

    Private Sub FRM_Periodo_KeyDown(ByVal sender As Object, ByVal e As System.Windows.Forms.KeyEventArgs) Handles Me.KeyDown
        Try
            ' Escape closes without storing anything, leaving the shared fields at Nullo.
            If e.KeyCode = Keys.Escape Then e.Handled = False : Me.Close() : Exit Sub
        Catch ex As Exception
        End Try
    End Sub

    Private Sub txtData1_KeyDown(ByVal sender As Object, ByVal e As System.Windows.Forms.KeyEventArgs) Handles txtData1.KeyDown
        If e.KeyCode = Keys.Enter Then
            If tipoTelaData = True Then
                ' Only in date mode does Enter on an empty first box fill it with today's short
                ' date.
                If txtData1.Text = "" Then
                    txtData1.Text = DateTime.Now.ToShortDateString
                    Exit Sub
                End If
            End If
        End If
    End Sub
End Class
