' Shows a 65-minute countdown that cannot be closed before it ends and that resumes after being
' reopened. The start time is kept in the HKCU value HORARIO_VERAO, so a later load computes the
' time left. On such a load it also sets the PC clock from the date and time given by
' BuscaDataHoraECF. Reaching zero deletes the value, sets DialogResult OK and lifts the close
' block in OnClosing.
Imports Microsoft.Win32
Public Class FRM_CountDown
    ''' <summary>
    ''' End of the countdown, in the form's own time base.
    ''' </summary>
    Private m_TargetDT As Date
    ''' <summary>
    ''' While True, OnClosing cancels every close, including the user's; only the final tick clears
    ''' it.
    ''' </summary>
    Private m_FechaForm As Boolean

    ''' <summary>
    ''' The form's own clock: taken from DateTime.Now once on load, then advanced by 500 ms per tick
    ''' instead of re-read, so changing the system clock does not move the countdown.
    ''' </summary>
    Private _horaOficial As DateTime

    Private Sub FRM_CountDown_Load(ByVal sender As Object, ByVal e As System.EventArgs) Handles MyBase.Load
        Try
            Dim HoraCorrigida As Object
            Dim diferencaTempo As TimeSpan
            Dim dataHoraECF As Date
            Dim timeStringFormat As Date
            Dim minAux As TimeSpan
            Dim _horaoOficialAux As TimeSpan
            Dim objFiscais As ClassesFiscais
            Dim dataECF As String
            Dim horaECF As String
            Dim modelo As String

            m_FechaForm = True
            tmrCountdown.Interval = 500

            ' Ajustar para o horario de verão caso esteja ativado.
            HoraCorrigida = Registry.CurrentUser.GetValue("HORARIO_VERAO")

            diferencaTempo = TimeSpan.FromMinutes(65)

            ' Declaração da Classe
            objFiscais = New ClassesFiscais

            _horaOficial = DateTime.Now

            ' A stored value means an earlier countdown began then. Time left is 65 minus the
            ' elapsed minutes: stored 10:00 and now 10:20 gives 45, ending at 11:05 as before.
            ' After more than 65 minutes the result is negative and the first tick ends the count.
            If Not (HoraCorrigida Is Nothing) Then

                _horaoOficialAux = _horaOficial.Subtract(HoraCorrigida)

                diferencaTempo = TimeSpan.FromMinutes(65 - (_horaoOficialAux.TotalMinutes))
                modelo = objFiscais.ComCLS.VerificaModeloECF()

                dataECF = ""
                horaECF = ""
                objFiscais.BuscaDataHoraECF(modelo, dataECF, horaECF)

                dataHoraECF = Convert.ToDateTime(dataECF + " " + horaECF)

                minAux = dataHoraECF.TimeOfDay

                timeStringFormat = dataECF + " " + minAux.ToString

                ' _horaOficial was captured before the PC clock is changed here, so the countdown
                ' is unaffected.
                HorarioVerao.TrocaDataPC(timeStringFormat)

            Else
                Registry.CurrentUser.SetValue("HORARIO_VERAO", _horaOficial)
            End If

            m_TargetDT = _horaOficial.Add(diferencaTempo)

            tmrCountdown.Start()

        Catch ex As System.Exception

            Throw ex
        End Try

    End Sub

    Private Sub tmrCountdown_Tick(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles tmrCountdown.Tick
        Try
            Dim auxTime As TimeSpan


            ' Assumes each tick lasts the 500 ms Interval set on load.
            _horaOficial = _horaOficial.AddMilliseconds(500)

            auxTime = m_TargetDT.Subtract(_horaOficial)


            If auxTime.TotalMilliseconds > 0 Then
                ' Only the hours, minutes and seconds parts are shown; any days part would not
                ' appear.
                lblTimer.Text = (auxTime.Hours.ToString("00") + ":" + auxTime.Minutes.ToString("00") + ":" + auxTime.Seconds.ToString("00"))
            Else
                lblTimer.Text = "00:00:00"

                tmrCountdown.Stop()


                m_FechaForm = False
                ' m_FechaForm is cleared first so that the close triggered by setting DialogResult
                ' on a modal form passes OnClosing.
                Me.DialogResult = Windows.Forms.DialogResult.OK
                ' Removing the start time makes the next load begin a fresh 65 minutes.
                Registry.CurrentUser.DeleteValue("HORARIO_VERAO")

            End If


        Catch ex As Exception
            Throw ex
        End Try
    End Sub

    Protected Overrides Sub OnClosing(ByVal e As System.ComponentModel.CancelEventArgs)
        e.Cancel = m_FechaForm

        MyBase.OnClosing(e)
    End Sub

End Class
