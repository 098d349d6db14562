' The form prints its grid of observations as a 40-column text file placed in a printer spool
' folder. The button handler calls ImprimeObs40, which loads the font settings for the "CAIXA"
' section and this terminal. It then builds a header, one fixed-width line per grid row and a
' footer, and appends a trailer with feed and optional cut codes. The destination machine and
' spool prefix are read from an ini file by computer name, and the file is written either to that
' machine's shared Spool folder or to the local one.
Partial Public Class FRM_RelatorioObservacoes
    Inherits DevExpress.XtraEditors.XtraForm

    ''' <summary>
    ''' Returns True only after the spool file is written. Every early exit (empty grid, failed cut
    ''' lookup, failed write, exception) keeps the False set on the first line.
    ''' </summary>
    Private Function ImprimeObs40() As Boolean
        ImprimeObs40 = False
        ' The routine name is set before the Try block, so it is already in place on every failure
        ' path.
        UsarCLS.RotinaErro = "ImprimeObs40"
        Try
            ' An empty grid stops here, before any settings are loaded or any file is written.
            If GridView1.DataRowCount = 0 Then
                MontaMsgBox("Não existem produtos para serem impressos!", 1, UsarCLS.paf_nome)
                Exit Function
            End If


            Dim SecaoImpressao As String = "CAIXA"
            Dim ArquivoImpressora As String = "C:\MS\MISTERCHEFNET\misterchefnet.ini"

            ' This runs first so the section's font settings are loaded before any text is
            ' assembled.
            UsarCLS.CarregaFonteImpressao(ConexaoFuncoesDadosLocal, SecaoImpressao, ArquivoImpressora, UsarCLS.TerminalNumero)

            Dim Msg As String
            Dim Cont As Integer
            Dim TextoCorte As String
            Dim TextoStringCorte As String
            Dim ImpPC As String
            Dim ImpSpool As String
            Dim CaminhoTotal As String
            Dim NumControleDados As String
            Dim RegistroDesconto As String
            Dim DescProduto As String


            Dim TextoCabecalhoRodape As String
            TextoCabecalhoRodape = ""
            'Monta o cabecalho do arquivo
            TextoCabecalhoRodape = TextoCabecalhoRodape & UsarCLS.MontaCabecalhoArquivoImpressao(ArquivoImpressora, _
                         SecaoImpressao, UsarCLS.TerminalNumero)

            TextoCabecalhoRodape = TextoCabecalhoRodape & UsarCLS.Normal & "========================================" & _
                                                                           UsarCLS.PulaLinhaImpressao
            TextoCabecalhoRodape = TextoCabecalhoRodape & UsarCLS.Expandido & "LISTA DE OBSERVACOES" & _
                                                                           UsarCLS.PulaLinhaImpressao
            TextoCabecalhoRodape = TextoCabecalhoRodape & UsarCLS.Normal & "========================================" & _
                                                                           UsarCLS.PulaLinhaImpressao

            TextoCabecalhoRodape = TextoCabecalhoRodape & UsarCLS.Normal & "Data: " & Now.ToShortDateString & " " & Now.ToShortTimeString & _
                                                                           UsarCLS.PulaLinhaImpressao
            TextoCabecalhoRodape = TextoCabecalhoRodape & UsarCLS.Normal & "========================================" & _
                                                                           UsarCLS.PulaLinhaImpressao

            RegistroDesconto = ""
            DescProduto = ""

            ' Each row becomes one line: the observation is fitted to 22 characters with mode 1
            ' and its code to 18 with mode 3. That gives 40 characters, the same width as the "="
            ' rules.
            For Cont = 0 To GridView1.DataRowCount - 1

                TextoCabecalhoRodape = TextoCabecalhoRodape & _
                UsarCLS.Normal & _
                UsarCLS.Formata_Texto_Fixo(GridView1.GetRowCellDisplayText(Cont, "Observação"), 22, 1) & _
                UsarCLS.Formata_Texto_Fixo(GridView1.GetRowCellDisplayText(Cont, "Código Observação"), 18, 3) & _
                            UsarCLS.PulaLinhaImpressao
            Next

            Dim VersaoSistema As String
            ' For example, version 3 and release 12 give "V.3.12".
            VersaoSistema = "V." & UsarCLS.ConfigVersao & "." & UsarCLS.ConfigRelease
            TextoCabecalhoRodape = TextoCabecalhoRodape & _
                UsarCLS.Normal & "===MISTER CHEF.net===========" & VersaoSistema & "====" & UsarCLS.PulaLinhaImpressao


            ' The trailer is built apart from the body: the "997" marker, the feed text from the
            ' ini file, and a line break.
            Msg = "997" & UsarCLS.MontaAvancoArquivoImpressao(ArquivoImpressora, _
                               SecaoImpressao, UsarCLS.TerminalNumero) & _
                                                       UsarCLS.PulaLinhaImpressao

            TextoCorte = UsarCLS.MontaCorteArquivoImpressao(ArquivoImpressora, _
                          SecaoImpressao, UsarCLS.TerminalNumero)

            ' The cut string is looked up in the database by printer model only when the ini cut
            ' setting is "1". If the lookup fails, the print is abandoned before anything is
            ' written.
            If TextoCorte = "1" Then
                If UsarCLS.ProcuraCampos1("Corte Parcial", UsarCLS.ConexaoDados, _
                    "ImpressoraCaracteres " & _
                    Formata_Texto_Dados(UsarCLS.MontaModeloArquivoImpressao(ArquivoImpressora, SecaoImpressao, UsarCLS.TerminalNumero)), False) = False Then
                    MontaMsgBox("Erro ao carregar o caracter de corte!", 3, UsarCLS.paf_nome)
                    Exit Function
                Else
                    TextoStringCorte = UsarCLS.Retorno1
                    Msg = Msg & "998" & TextoStringCorte & UsarCLS.PulaLinhaImpressao
                End If
            End If
            ' "999" ends the trailer whether or not a cut line was added.
            Msg = Msg & "999"

            ImpPC = UsarCLS.LeDadoArquivoIni("IMPRESSORA " & SecaoImpressao, "Destino", UsarCLS.ConsultaNomePC, _
                              ArquivoImpressora)

            ImpSpool = UsarCLS.LeDadoArquivoIni("IMPRESSORA " & SecaoImpressao, _
                               "Origem", UsarCLS.ConsultaNomePC, ArquivoImpressora)

            NumControleDados = UsarCLS.ControleImpressaoRetornaNumero(ImpSpool)

            ' Only the ini value is trimmed and uppercased. A destination "pc2" read on machine
            ' "PC1" therefore writes to \\pc2\Spool\, while a matching name writes to the local
            ' spool folder.
            If Trim(UCase(ImpPC)) <> UsarCLS.ConsultaNomePC Then
                CaminhoTotal = "\\" & ImpPC & "\Spool\" & ImpSpool & NumControleDados & ".txt"
            Else
                CaminhoTotal = "C:\Ms\Spool\" & ImpSpool & NumControleDados & ".txt"
            End If

            ' Header, rows, footer and trailer go into a single file. On failure, the message
            ' shows the target machine and MENSAGEM_ERRO.
            If Grava_Arquivo_Texto(CaminhoTotal, _
                 TextoCabecalhoRodape & Msg) = False Then
                MsgBox("Erro ao tentar imprimir no computador: " & _
                ImpPC & Chr(13) & MENSAGEM_ERRO, MsgBoxStyle.Critical, UsarCLS.paf_nome)
                Exit Function
            End If

            MontaMsgBox("Impresso OK!", 1, UsarCLS.paf_nome)

            Return True

        Catch ex As Exception

            ' Any exception is shown and then logged through UsarCLS, and the function returns
            ' False.
            UsarCLS.MontaMsgErro(ex.Message, True)

            UsarCLS.MontaInsertErro(ex.Message)

            Exit Function
        End Try

    End Function

    Private Sub PbMenuObservacoes40Colunas_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles PbMenuObservacoes40Colunas.Click
        ' The result is ignored because ImprimeObs40 already reports success or failure to the
        ' user.
        ImprimeObs40()
    End Sub

End Class
