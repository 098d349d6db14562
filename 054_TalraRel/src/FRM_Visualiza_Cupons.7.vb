' Event handlers for a form that lists coupons in GridView2, bound to GridControl2. One handler
' saves a protocol number for the key in txtChave through a stored procedure, and the menu items
' hand off to deletion, restore, search clearing and printing routines. Each of the three exports
' first refuses an empty grid, then writes under the MisterChefNet reports folder. The last
' handler reprints a SAT extract for the focused row from its return xml file. Most handlers wrap
' their work in Try blocks, and several have empty Catch blocks, so errors there pass without any
' message.
Imports System.IO
Imports ClassesMisterChefNet
Imports ClassesMisterChefNet.Configuracoes
Imports DevExpress.XtraReports.UI
Imports System.Data.SqlClient
Imports DevExpress.XtraPrinting
Imports DevExpress.XtraGrid
Imports RenroNex.MensagemHelper
Imports System.Xml
Partial Public Class FRM_Visualiza_Cupons
    Inherits DevExpress.XtraEditors.XtraForm

    ''' <summary>
    ''' An empty protocol stops here with a notice. Otherwise the Boolean result of GravaProtocolo
    ''' is discarded, because that function already shows its own success or error message.
    ''' </summary>
    Private Sub btnGravar_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles btnGravar.Click
        Try
            If txtProtocolo.Text = "" Then
                FuncoesDados.MontaMsgBox("Insira o número do protocolo !", 2, Config.paf_nome)
                Exit Sub
            Else
                GravaProtocolo()
            End If
        Catch ex As Exception

        End Try
    End Sub


    ''' <summary>
    ''' Returns True only when InserirAtualizaRegistro reports success. A failed call leaves the
    ''' result False with no message, while an exception is shown in a MsgBox and also returns
    ''' False.
    ''' </summary>
    Private Function GravaProtocolo() As Boolean
        Dim Conexao As String
        Dim sSQL As String
        Dim retorno As Boolean = False

        Try

            Conexao = Config.ConexaoDados

            ' The procedure takes its arguments by position, so the key must come before the
            ' protocol. Each value goes through Formata_Texto_Dados before being joined into the
            ' statement text.
            sSQL = "Execute Visualiza_Cupons_Insere_Protocolo "
            sSQL += FuncoesDados.Formata_Texto_Dados(txtChave.Text)
            sSQL += "," & FuncoesDados.Formata_Texto_Dados(txtProtocolo.Text)

            If ClasseFuncoesGerais.InserirAtualizaRegistro(Conexao, sSQL, False) Then
                FuncoesDados.MontaMsgBox("Número do protocolo salvo com sucesso !", 2, Config.paf_nome)
                retorno = True
            Else
                retorno = False
            End If

        Catch ex As Exception
            MsgBox(ex.Message)
        Finally
            ' Runs on success, failure and exception alike, so the form's cursor is always put
            ' back to the default.
            Cursor = Cursors.Default
        End Try
        Return retorno
    End Function

    Private Sub btnFim_ItemClick(ByVal sender As System.Object, ByVal e As DevExpress.XtraBars.ItemClickEventArgs) Handles btnFim.ItemClick
        Try
            Me.Close()
        Catch ex As Exception

        End Try
    End Sub


    Private Sub btnMenuEliminaCupom_ItemClick(ByVal sender As System.Object, ByVal e As DevExpress.XtraBars.ItemClickEventArgs) Handles btnMenuEliminaCupom.ItemClick
        Try
            CupomDelete(False, Nothing, Nothing)
        Catch ex As Exception

        End Try
    End Sub

    Private Sub btnMenuRestauraMesa_ItemClick(ByVal sender As System.Object, ByVal e As DevExpress.XtraBars.ItemClickEventArgs) Handles btnMenuRestauraMesa.ItemClick
        Try
            CupomRestauro()
        Catch ex As Exception

        End Try
    End Sub

    Private Sub btnMenuLimpaPesquisa_ItemClick(ByVal sender As System.Object, ByVal e As DevExpress.XtraBars.ItemClickEventArgs) Handles btnMenuLimpaPesquisa.ItemClick
        Try
            LimpaTxtPesquisa()
        Catch ex As Exception

        End Try
    End Sub

    Private Sub btnMenuImprimir_ItemClick(ByVal sender As System.Object, ByVal e As DevExpress.XtraBars.ItemClickEventArgs) Handles btnMenuImprimir.ItemClick
        Try
            ImprimeRelatorio()
        Catch ex As Exception

        End Try
    End Sub

    Private Sub btnMenuExportarExcel_ItemClick(ByVal sender As System.Object, ByVal e As DevExpress.XtraBars.ItemClickEventArgs) Handles btnMenuExportarExcel.ItemClick
        Try
            ' The same empty-grid guard opens all three export handlers, so an empty list never
            ' produces a file.
            If GridView2.DataRowCount = 0 Then
                FuncoesDados.MontaMsgBox("Lista sem dados !", 2, Config.paf_nome)
                Exit Sub
            End If

            ' The Excel export is given GridControl2, while the HTML and TXT exports are given
            ' GridView2. The folder, default file name and dialog filter are passed as literals.
            FuncoesDados.ExportaRelatoriosExcel(GridControl2, "C:\Ms\MisterChefNet\Relatorios\", "VisualizaCupons.xls", "Arquivos Excel (*.xls)|*.xls")

        Catch ex As Exception
            MsgBox(ex.Message)

        End Try
    End Sub

    Private Sub btnMenuExportarHtml_ItemClick(ByVal sender As System.Object, ByVal e As DevExpress.XtraBars.ItemClickEventArgs) Handles btnMenuExportarHtml.ItemClick
        Try
            If GridView2.DataRowCount = 0 Then
                FuncoesDados.MontaMsgBox("Lista sem dados !", 2, Config.paf_nome)
                Exit Sub
            End If

            FuncoesDados.ExportaRelatoriosHTML(GridView2, "C:\Ms\MisterChefNet\Relatorios\", "VisualizaCupons.html", "Arquivos Texto (*.html)|*.html")
        Catch ex As Exception
            MsgBox(ex.Message)

        End Try
    End Sub

    Private Sub btnMenuExportarTXT_ItemClick(ByVal sender As System.Object, ByVal e As DevExpress.XtraBars.ItemClickEventArgs) Handles btnMenuExportarTXT.ItemClick
        Try
            If GridView2.DataRowCount = 0 Then
                FuncoesDados.MontaMsgBox("Lista sem dados !", 2, Config.paf_nome)
                Exit Sub
            End If

            FuncoesDados.ExportaRelatoriosTXT(GridView2, "C:\Ms\MisterChefNet\Relatorios\", "VisualizaCupons.txt", "Arquivos Texto (*.txt)|*.txt", "", True)
        Catch ex As Exception
            MsgBox(ex.Message)

        End Try

    End Sub

    Private Sub btnImprimirExtratoSatSelecionado_ItemClick(sender As System.Object, e As DevExpress.XtraBars.ItemClickEventArgs) Handles btnImprimirExtratoSatSelecionado.ItemClick
        Try
            ' With no focused row the cell value is Nothing, which converts to an empty key, so
            ' the xml check below reports the missing file.
            Dim chave As String = Convert.ToString(GridView2.GetRowCellValue(GridView2.FocusedRowHandle, ColunaChaveCFe))
            ' The cell value is assigned to a String without Convert. Only the value "1" is
            ' treated as cancelled, and any other value selects the normal file.
            Dim cancelado As String = GridView2.GetRowCellValue(GridView2.FocusedRowHandle, ColCancelado)
            Dim caminhoXml As String

            ' The path is the SAT return folder, then "\ADC" for a cancelled row or "\AD"
            ' otherwise, then the key and ".xml". For example, key 123 with cancelado "1" gives
            ' CaminhoRetorno\ADC123.xml.
            caminhoXml = Config.ConfiguracoesSat.CaminhoRetorno & IIf(cancelado = "1", "\ADC", "\AD") & chave & ".xml"

            If Not File.Exists(caminhoXml) Then
                MessageBox.Show(Me, "Não foi possível reimprimir o extrato selecionado." & Microsoft.VisualBasic.vbNewLine & "O arquivo xml não existe!", Config.paf_nome, MessageBoxButtons.OK, MessageBoxIcon.Information)
                Exit Sub
            End If

            Dim cupomSAT As CupomFiscalSAT = New CupomFiscalSAT(FuncoesDados.ComCLS)
            Dim impressoraExtrato As String = ""
            ' The print destination is read from the "CAIXA" section of the ini file for the
            ' current terminal number.
            impressoraExtrato = FuncoesDados.ComCLS.MontaDestinoArquivoImpressao("c:\ms\misterchefnet\misterchefnet.ini", "CAIXA", Config.TerminalNumero)
            ' The same cancelled test is passed on as a Boolean, so the extract is built from the
            ' file that matches the row's state.
            cupomSAT.GerarArquivoImpressao(caminhoXml, False, cancelado = "1", impressoraExtrato, True)

        Catch ex As Exception
            MsgBox(ex.Message)

        End Try
    End Sub
End Class
