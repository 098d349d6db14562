' Prints the employee list shown in GridView2 as a text spool file written to a local or network
' Spool folder, loads the city combo from the IBGE municipality table whenever a state is chosen,
' and routes menu bar clicks to record navigation, insert, cancel, save, delete, quick search,
' printing, access rights and password change. Navigation and access-rights buttons act only while
' YesGravando is False. Most handlers swallow their exceptions, so a failing action simply does
' nothing visible.
Imports RenbeTia._Combos


Imports ClassesMisterChefNet.Configuracoes
Imports ClassesMisterChefNet.ClasseFuncoesGerais
Imports Util.Conversoes.Converters
Partial Public Class FRM_Cadastro_Funcionarios
    Inherits DevExpress.XtraEditors.XtraForm


#Region "Função Print Cadastro de Funcionário"
    ''' <summary>
    ''' Returns True only after the spool file is written. Every early exit leaves retorno False,
    ''' and because Exit Function inside Try still runs Finally, the cursor is restored on those
    ''' paths too.
    ''' </summary>
    Private Function PrintCadastro() As Boolean
        Dim retorno As Boolean = False
        Try

            ' Checked before the wait cursor is set, so an empty grid exits with the cursor
            ' untouched.
            If GridView2.DataRowCount = 0 Then
                MsgBox("Lista sem dados para ser impresso !", MsgBoxStyle.Exclamation, Config.paf_nome)
                Exit Function
            End If

            Me.Cursor = Cursors.WaitCursor

            Dim ArquivoINI As String
            Dim TipoImpressao As String
            Dim CaracterCorte, NomePC, ImpressoraCaracterCorte, _
            NomeArquivoImpressao, Comando, _
            TerminalNumero, TextoImpressao, CaminhoCompleto, AvancoEtiqueta As String
            Dim linha As Integer


            'imprimir resumo
            TipoImpressao = "CAIXA"
            TerminalNumero = Config.TerminalNumero

            ArquivoINI = "C:\Ms\MisterChefNet\MisterChefNet.ini"


            'Carrega na classe de compatibilidade os valores das variaveis
            ComCLS.CarregaFonteImpressao(Config.ConexaoDadosLocal, TipoImpressao, ArquivoINI, Config.TerminalNumero)

            TextoImpressao = ComCLS.MontaCabecalhoArquivoImpressao(ArquivoINI, TipoImpressao, TerminalNumero)


            Comando = ComCLS.Normal & "========================================" & ComCLS.PulaLinhaImpressao
            Comando = Comando & ComCLS.Expandido & "    FUNCIONARIOS    " & ComCLS.PulaLinhaImpressao
            Comando = Comando & ComCLS.Normal & "========================================" & ComCLS.PulaLinhaImpressao

            Comando = Comando & ComCLS.Normal & "Data: " & Now.ToShortDateString & " " & Now.ToShortTimeString & ComCLS.PulaLinhaImpressao
            Comando = Comando & ComCLS.Normal & "Cod       Funcionario                   " & ComCLS.PulaLinhaImpressao
            Comando = Comando & ComCLS.Normal & "========================================" & ComCLS.PulaLinhaImpressao

            ' Each grid row becomes one 40-character line: an 8-wide code, two spaces, then a
            ' 30-wide name. This matches the 40-character separators and the column heading above.
            For linha = 0 To GridView2.DataRowCount - 1

                ' Cells are read by their display text through the column names, so renaming
                ' either grid column breaks this line.
                Comando = Comando & ComCLS.Normal & Formata_Texto_Fixo(GridView2.GetRowCellDisplayText(linha, "Código Funcionário"), 8, 1) _
                & "  " & Formata_Texto_Fixo(GridView2.GetRowCellDisplayText(linha, "Nome Funcionário"), 30, 1) & ComCLS.PulaLinhaImpressao

            Next
            Dim versao As String = "V." & Config.ConfigTextoVersao
            Comando = Comando & "==BEMATECH MISTERCHEF=" & versao & "=" & ComCLS.PulaLinhaImpressao
            ' The trailer is built from prefixed lines: 997 with the feed value, an optional 998
            ' with the cut characters, then a closing 999 with no line break.
            AvancoEtiqueta = "997" & ComCLS.MontaAvancoArquivoImpressao(ArquivoINI, TipoImpressao, TerminalNumero) & ComCLS.PulaLinhaImpressao

            CaracterCorte = ComCLS.MontaCorteArquivoImpressao(ArquivoINI, TipoImpressao, TerminalNumero)

            ' The cut characters are looked up only when the configured cut value is exactly "1".
            ' If that lookup fails, the whole print is abandoned and no file is written.
            If CaracterCorte = "1" Then
                If Not ComCLS.ProcuraCampos1("Corte Parcial", Config.ConexaoDados, "ImpressoraCaracteres " & _
                                      C_strCampo(ComCLS.MontaModeloArquivoImpressao(ArquivoINI, TipoImpressao, TerminalNumero), _
                                            False, 1, False), False) Then

                    MontaMsgBox("Erro ao carregar o caracter de corte!", 3, Config.paf_nome)
                    Exit Function

                End If
                ImpressoraCaracterCorte = ComCLS.Retorno1
                AvancoEtiqueta = AvancoEtiqueta & "998" & ImpressoraCaracterCorte & ComCLS.PulaLinhaImpressao

            End If
            AvancoEtiqueta = AvancoEtiqueta & "999"
            NomePC = Config.ConsultaNomePC()
            NomeArquivoImpressao = ComCLS.MontaDestinoArquivoImpressao(ArquivoINI, TipoImpressao, TerminalNumero)
            Dim ControleImpressao As String = ComCLS.ControleImpressaoRetornaNumero(NomePC)
            ' If the configured destination, trimmed and upper-cased, equals this PC's name, the
            ' file goes to C:\Ms\Spool\. Otherwise it goes to the \Spool\ share of that machine.
            ' The file name is the PC name followed by the control number, so PC "CAIXA1" with
            ' number "5" gives "CAIXA15.txt".
            If Trim(UCase(NomeArquivoImpressao)) = Config.ConsultaNomePC() Then
                CaminhoCompleto = "C:\Ms\Spool\" & NomePC & ControleImpressao & ".txt"
            Else
                CaminhoCompleto = "\\" & NomeArquivoImpressao & "\Spool\" & NomePC & ControleImpressao & ".txt"
            End If

            ' The file contents are, in order, the header from the INI settings, the report body
            ' and the trailer.
            If Not Util.FileIO.Grava_Arquivo_Texto(CaminhoCompleto, TextoImpressao & Comando & AvancoEtiqueta) Then
                MontaMsgBox("Erro ao tentar imprimir no computador: " & _
                            NomeArquivoImpressao & vbCr & MENSAGEM_ERRO, 3, Config.paf_nome)
                Exit Function
            End If

            ' Blocks the UI thread for two seconds before the success message is shown.
            Threading.Thread.Sleep(2000)

            MontaMsgBox("Impresso OK!", 1, Config.paf_nome)
            retorno = True


        Catch ex As Exception
            ' The error is shown and recorded, and the function returns False.
            MontaMsgErro(ex.Message, True)
            MontaInsertErro(ex.Message)
        Finally


            Me.Cursor = Cursors.Default


        End Try


        Return retorno
    End Function
#End Region


    ''' <summary>
    ''' Appends a row with the given code and profile as the first two columns of ds2's first table.
    ''' Any failure, such as a missing table, is silently ignored.
    ''' </summary>
    Private Sub rowColunaDataset(ByVal Codigo As String, ByVal Perfil As String)
        Try

            Dim row As DataRow = ds2.Tables(0).NewRow()

            row(0) = Codigo
            row(1) = Perfil

            ds2.Tables(0).Rows.Add(row)
        Catch ex As Exception

        End Try

    End Sub


    Private Sub txtRepique_KeyDown(ByVal sender As Object, ByVal e As KeyEventArgs) Handles txtRepique.KeyDown
        Try
            If e.KeyCode = Keys.Enter Then
                ' Pressing Enter fills txtRepique with the default "0,00" value. Handled stays
                ' False so other Enter handling still runs.
                PreencheComValorPadrao(txtRepique, "0,00")
                e.Handled = False
            End If
        Catch ex As Exception

        End Try

    End Sub

    Private Sub cbEstado_SelectedIndexChanged(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles cbEstado.SelectedIndexChanged
        Try


            ' While the combo is being data-bound, SelectedValue can still be the bound
            ' DataRowView rather than a state value, so that case is skipped.
            If cbEstado.SelectedValue.ToString <> "System.Data.DataRowView" Then

                If cbEstado.SelectedValue >= 0 Then
                    Dim command As String

                    ' Keeps municipalities whose IBGE code starts with the selected state value,
                    ' so "35" matches every code beginning 35. Single quotes are doubled, and the
                    ' results are ordered by name. The aliases Cidade and Codigo become the
                    ' display and value members below.
                    command = "SELECT [Codigo IBGE] as '" & _
                                "Codigo" & "', [Municipio] as '" & _
                                "Cidade" & "' FROM [IBGE Municipio]" & _
                         " where left(cast([Codigo IBGE] as nvarchar),2) = '" & Replace(CStr(cbEstado.SelectedValue), "'", "''") & "' order by [Municipio] asc"

                    PreencheComboBox(cbCidade, command, "Cidade", "Codigo")

                End If

            End If
        Catch ex As Exception

        End Try
    End Sub

    ''' <summary>
    ''' State is selected first so that its SelectedIndexChanged reloads the city list before the
    ''' configured city is searched. If no exact text match exists, FindStringExact gives -1 and the
    ''' selection is cleared.
    ''' </summary>
    Private Sub PreencheUFCidadeDefault()

        'Selecionando valores default
        cbEstado.SelectedIndex = cbEstado.FindStringExact(Config.ConfigEstado)
        cbCidade.SelectedIndex = cbCidade.FindStringExact(Config.ConfigCidade)

    End Sub


    Private Sub cbCidade_GotFocus(ByVal sender As Object, ByVal e As EventArgs) Handles cbCidade.GotFocus

    End Sub

    Private Sub cbEstado_GotFocus(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles cbEstado.GotFocus

    End Sub

#Region "Menu"

    Private Sub btnFim_ItemClick(ByVal sender As System.Object, ByVal e As DevExpress.XtraBars.ItemClickEventArgs) Handles btnFim.ItemClick
        Try
            FrmClose()
        Catch ex As Exception

        End Try

    End Sub


    Private Sub btnProximo_ItemClick(ByVal sender As System.Object, ByVal e As DevExpress.XtraBars.ItemClickEventArgs) Handles btnProximo.ItemClick
        Try
            ' Ignored while a save is in progress.
            If YesGravando = False Then
                ProximoRegistro()
            End If
        Catch ex As Exception

        End Try

    End Sub

    Private Sub btnAnterior_ItemClick(ByVal sender As System.Object, ByVal e As DevExpress.XtraBars.ItemClickEventArgs) Handles btnAnterior.ItemClick
        Try
            If YesGravando = False Then
                AnteriorRegistro()
            End If
        Catch ex As Exception

        End Try

    End Sub


    Private Sub btnMenuNovo_ItemClick(ByVal sender As System.Object, ByVal e As DevExpress.XtraBars.ItemClickEventArgs) Handles btnMenuNovo.ItemClick
        Try
            btnInsert()
        Catch ex As Exception

        End Try

    End Sub

    Private Sub btnMenuCancelar_ItemClick(ByVal sender As System.Object, ByVal e As DevExpress.XtraBars.ItemClickEventArgs) Handles btnMenuCancelar.ItemClick
        Try
            btnCancela()
        Catch ex As Exception

        End Try

    End Sub

    Private Sub btnMenuGravar_ItemClick(ByVal sender As System.Object, ByVal e As DevExpress.XtraBars.ItemClickEventArgs) Handles btnMenuGravar.ItemClick
        Try
            btnUpdate()
        Catch ex As Exception

        End Try

    End Sub


    Private Sub btnMenuExcluir_ItemClick(ByVal sender As System.Object, ByVal e As DevExpress.XtraBars.ItemClickEventArgs) Handles btnMenuExcluir.ItemClick
        Try
            btnDelete()
        Catch ex As Exception

        End Try

    End Sub


    Private Sub btnMenuFocoPesquisa_ItemClick(ByVal sender As System.Object, ByVal e As DevExpress.XtraBars.ItemClickEventArgs) Handles btnMenuFocoPesquisa.ItemClick

        Try
            LimpaeFoco(txtBuscaRapida, False)
        Catch ex As Exception

        End Try


    End Sub

    Private Sub btnMenuImprimirCadastro_ItemClick(ByVal sender As System.Object, ByVal e As DevExpress.XtraBars.ItemClickEventArgs) Handles btnMenuImprimirCadastro.ItemClick
        Try
            ' The Boolean result is discarded, since PrintCadastro already shows its own success
            ' or error messages.
            PrintCadastro()
        Catch ex As Exception

        End Try

    End Sub


    Private Sub btnDireitosAcesso_ItemClick(ByVal sender As System.Object, ByVal e As DevExpress.XtraBars.ItemClickEventArgs) Handles btnDireitosAcesso.ItemClick

        Try
            ' Requires a loaded employee code. The profile checkbox state is passed along with the
            ' code and name.
            If (YesGravando = False) And (txtCodigoFuncionario.Text <> "") Then
                TelaControleAcesso(txtCodigoFuncionario.Text, txtNomeFuncionario.Text, chkPerfil.Checked)
            End If
        Catch ex As Exception

        End Try
    End Sub


    Private Sub btnTrocaSenha_ItemClick(ByVal sender As System.Object, ByVal e As DevExpress.XtraBars.ItemClickEventArgs) Handles btnTrocaSenha.ItemClick

        ' Unlike the other menu handlers this call has no Try block, so exceptions from
        ' PasswdUpdate propagate to the caller.
        PasswdUpdate()


    End Sub

#End Region


End Class
