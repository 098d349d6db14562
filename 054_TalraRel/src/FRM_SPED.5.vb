Partial Public Class FRM_SPED
    Inherits DevExpress.XtraEditors.XtraForm

    ''' <summary>
    ''' What btFiltrar_Click hands to the background thread: en is the file the SPED is written to,
    ''' and z.eq runs the generation job (eo) on that file.
    ''' </summary>
    Private Class v
        Public en As String

        Public Class z
            Public ep As v
            Public eo As Action(Of String)

            Public Sub eq()
                Try
                    eo(ep.en)
                Catch ex As Exception
                    FuncoesDados.ComCLS.cErro.GravaLogErro(ex, Nothing, "SPED", True)
                End Try
            End Sub
        End Class
    End Class

    ''' <summary>
    ''' The generation job for one store and profile: the EFD file of the period on screen, with the
    ''' blocks checked on screen, written by the SPED classes (Fiscal.SpedFiscal).
    ''' </summary>
    Private Function ObterComandoSPED(ByVal Loja As Integer, ByVal Perfil As String) As Action(Of String)
        Dim filtros As New ClassesMisterChefNet.ClasseSpedFiscalFiltros
        filtros.Gerar0450 = chk0450.Checked
        filtros.Gerar0460 = chk0460.Checked
        filtros.GerarC100 = chkC100.Checked
        filtros.GerarC110 = chkC110.Checked
        filtros.GerarC113 = chkC113.Checked
        filtros.GerarC114 = chkC114.Checked
        filtros.GerarC170 = chkC170.Checked
        filtros.GerarC190 = chkC190.Checked
        filtros.GerarC195 = chkC195.Checked
        filtros.GerarC300 = chkC300.Checked
        filtros.GerarC320 = chkC320.Checked
        filtros.GerarC321 = chkC321.Checked
        filtros.GerarC350 = chkC350.Checked
        filtros.GerarC370 = chkC370.Checked
        filtros.GerarC390 = chkC390.Checked
        filtros.GerarC400 = chkC400.Checked
        filtros.GerarC405 = chkC405.Checked
        filtros.GerarC410 = chkC410.Checked
        filtros.GerarC420 = chkC420.Checked
        filtros.GerarC425 = chkC425.Checked
        filtros.GerarC460 = chkC460.Checked
        filtros.GerarC470 = chkC470.Checked
        filtros.GerarC490 = chkC490.Checked
        filtros.GerarC495 = chkC495.Checked
        filtros.GerarC800 = chkC800.Checked
        filtros.GerarC850 = chkC850.Checked
        filtros.GerarC860 = chkC860.Checked
        filtros.GerarC890 = chkC890.Checked
        Dim inicio As Date = CDate(txtDataInicio.Text)
        Dim fim As Date = CDate(txtDataFim.Text)
        Dim gerador As New Global.Fiscal.SpedFiscal(ClassesMisterChefNet.Configuracoes.Config.ConexaoDados, pbControle, gbTexto, Me)
        Return Sub(arquivo As String) gerador.GerarEFD(arquivo, inicio, fim, Loja, Perfil, filtros)
    End Function

End Class
