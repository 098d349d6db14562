''' <summary>
''' The period dialog (055's FRM_Periodo, linked) as the fiscal processes use it: the SPED kind and
''' EFD switch callers set, and the check that takes the handed-in dates as the period without
''' showing the dialog.
''' </summary>
Partial Class FRM_Periodo

    Public ComCLS As ClassesSelleRioNet.ClasseFuncoesGerais
    Public itemEFD As Boolean
    Public tipoSPED As String

    ''' <summary>
    ''' After PageLoad: the dates in the boxes become the period, as Enter on the final date does.
    ''' </summary>
    Public Sub validaInformacoesDataPerfil()
        Try
            If CDate(txtData1.Text) > CDate(txtData2.Text) Then
                MontaMsgBox("Data inicial superior a final !", 2, UsarCLS.paf_nome)
            Else
                FuncaoPeriodoInicio = txtData1.Text
                FuncaoPeriodoFinall = txtData2.Text
                FuncoesAuxiliares.TipoSPED = tipoSPED
            End If
        Catch ex As Exception
            UsarCLS.MontaMsgErro(ex.Message, True)
            UsarCLS.MontaInsertErro(ex.Message)
        End Try
    End Sub

End Class
