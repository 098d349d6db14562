' Module-level helpers: reset shared arrays, format numbers, open permission-checked screens,
' redeem customer points, and run the PAF-ECF fiscal printer reports. The two screen openers share
' one sequence. UsuarioArmazenaLogado runs first. When PedeSenha is True, a password prompt and
' UsuarioTrocaLogado follow. Then comes the access check, the modal form, and finally
' VoltaUsuarioLogado. Each Relatorio routine acts only when UsarCLS.UsandoECF is True, confirms
' with the user or picks a period or interval, then passes UsarCLS configuration and
' FuncaoPeriodoInicio/FuncaoPeriodoFinall to a UsarECF method. On cancel or success it calls
' LimpaeFoco on the calling control. Every Relatorio routine returns Nothing on all paths and
' reports exceptions with a plain MsgBox.
Option Strict Off
Option Explicit On

Imports DevExpress.XtraEditors
Imports System.Data.SqlClient
Imports TorneVan
Imports ClassesSelleRioNet
Imports System.Security.Cryptography
Imports System.Math

Partial Module FuncoesDados

    ''' <summary>
    ''' Array.Clear sets every element of CartaoDelivery to its type's default but keeps the array's
    ''' length. Any exception, such as the ArgumentNullException when the array is Nothing, is
    ''' swallowed.
    ''' </summary>
    Sub LimpaArrayCartaoDelivery()
        Try
            Array.Clear(CartaoDelivery, 0, CartaoDelivery.Length)
        Catch ex As Exception
        End Try
    End Sub

    ''' <summary>
    ''' Same reset as LimpaArrayCartaoDelivery, applied to ContaPagar: elements go back to their
    ''' default and the length is unchanged, with errors ignored.
    ''' </summary>
    Sub LimpaArrayContaPagar()
        Try
            Array.Clear(ContaPagar, 0, ContaPagar.Length)
        Catch ex As Exception
        End Try
    End Sub

    ''' <summary>
    ''' Same reset for ContasReceber; a failure, including a Nothing array, passes silently.
    ''' </summary>
    Sub LimpaArrayContasReceber()
        Try
            Array.Clear(ContasReceber, 0, ContasReceber.Length)
        Catch ex As Exception
        End Try
    End Sub


    ''' <summary>
    ''' Returns Texto formatted with DigitsAfterDecimal decimals, using regional grouping and
    ''' negative-number settings through TriState.UseDefault. For example, 1234.5 with 2 digits
    ''' gives "1,234.50" under a culture that uses commas for grouping. Nothing, or anything CDbl2
    ''' reads as zero, is formatted as plain 0. If an exception is swallowed, the function returns
    ''' Nothing instead of a string.
    ''' </summary>
    Function FormataDecimal(ByVal Texto As Object, ByVal DigitsAfterDecimal As Integer) As String

        Try
            If Texto = Nothing Then
                FormataDecimal = FormatNumber(0, DigitsAfterDecimal, TriState.UseDefault, TriState.UseDefault, TriState.UseDefault)
            Else
                ' The zero check formats the literal 0 rather than Texto itself, so every
                ' zero-valued input comes out in the same form.
                If CDbl2(Texto) = 0 Then
                    FormataDecimal = FormatNumber(0, DigitsAfterDecimal, TriState.UseDefault, TriState.UseDefault, TriState.UseDefault)
                Else
                    FormataDecimal = FormatNumber(Texto, DigitsAfterDecimal, TriState.UseDefault, TriState.UseDefault, TriState.UseDefault)
                End If
            End If
        Catch ex As Exception
        End Try

    End Function

    ''' <summary>
    ''' Opens FRM_Visualiza_Resumo only for a user holding the "VISUALIZA RESUMO DE MOVIMENTO"
    ''' right. It returns True only after the form closes and the stored user is restored. The
    ''' rights check reads UsarCLS.ConfigUsuarioCodigo, so when PedeSenha is True it applies to the
    ''' user switched in by the password prompt, not necessarily the original one.
    ''' </summary>
    Function TelaVisualizaResumo(ByVal PedeSenha As Boolean) As Boolean

        TelaVisualizaResumo = False

        UsarCLS.RotinaErro = "TelaVisualizaCaixas"

        Try

            ' Saving the current user must happen first, because VoltaUsuarioLogado later relies
            ' on it both on denial and after the form closes.
            If Not UsuarioArmazenaLogado() Then
                TelaVisualizaResumo = False
                Exit Function
            End If

            If PedeSenha Then

                If Not TelaPassword(False, "VISUALIZA RESUMO DE MOVIMENTO", "Visualizar", True) Then
                    TelaVisualizaResumo = False
                    Exit Function
                End If

                If Not UsuarioTrocaLogado() Then
                    TelaVisualizaResumo = False
                    Exit Function
                End If

            End If

            ' On denial the saved user is restored before leaving, so a temporary switch made by
            ' the password prompt does not outlive this call; the result stays False.
            If Not UsarCLS.ChecaDireitoAcesso("VISUALIZA RESUMO DE MOVIMENTO", UsarCLS.ConfigUsuarioCodigo, "", "0", "0", "0", "1") Then
                MontaMsgBox("Acesso negado !", 3, UsarCLS.paf_nome)
                VoltaUsuarioLogado()
                Exit Function
            End If

            Dim CadastroPadrao As New FRM_Visualiza_Resumo

            ' ShowDialog blocks until the form closes, so Dispose and the user restore run only
            ' after the user is done with the screen.
            CadastroPadrao.ShowDialog()
            CadastroPadrao.Dispose()

            If Not VoltaUsuarioLogado() Then
                TelaVisualizaResumo = False
                Exit Function
            End If

            TelaVisualizaResumo = True

        Catch ex As Exception
            ' Unlike the Relatorio routines, errors here are both shown and recorded through
            ' UsarCLS, and the function returns False.
            UsarCLS.MontaMsgErro(ex.Message, True)
            UsarCLS.MontaInsertErro(ex.Message)
        End Try

    End Function

    ''' <summary>
    ''' Redeems a number of loyalty points for one customer. The steps are: password prompt, then a
    ''' quantity typed into VariavelInputPadrao, then reading the current balance into
    ''' UsarCLS.Retorno1. If the request fits the balance, it runs the Clientes_Liquida_Ponto
    ''' procedure and re-reads the balance to display it. It returns True only when both the update
    ''' and the second read succeed; WebService is only passed through to InserirAtualizaRegistro.
    ''' </summary>
    Function VerificaLiquidaPonto(ByVal strConn As String, ByVal Cliente As String, ByVal LjCliente As String, ByVal WebService As Boolean) As Boolean

        VerificaLiquidaPonto = False

        UsarCLS.RotinaErro = "VerificaLiquidaPonto"

        Try

            If Not TelaPassword(False, "LIQUIDAR PONTOS DO CLIENTE", "Visualizar", True) Then
                VerificaLiquidaPonto = False
                Exit Function
            End If

            If Not TelaInputDados("Pontos", False) Then
                VerificaLiquidaPonto = False
                Exit Function
            End If

            ' Cliente and LjCliente go through Val before entering the SQL, so only their leading
            ' numeric part is used. For example, Val("12A") yields 12, and text with no leading
            ' digits yields 0. InvariantCulture keeps a decimal point out of locale-specific form.
            If Not UsarCLS.ProcuraCampoBD1("Pontos", strConn, "SELECT Pontos FROM Clientes WHERE [Código Cliente] = " & Val(Cliente).ToString(System.Globalization.CultureInfo.InvariantCulture) & " AND Loja = " & Val(LjCliente).ToString(System.Globalization.CultureInfo.InvariantCulture), False) Then
                VerificaLiquidaPonto = False
                Exit Function
            End If

            ' A request larger than the balance stops here with False. For example, asking for 50
            ' points when Retorno1 holds 30 shows the message and nothing is executed.
            If CDbl2(VariavelInputPadrao) > CDbl2(UsarCLS.Retorno1) Then
                MontaMsgBox("O cliente nao possui essa quantidade de pontos !", 2, UsarCLS.paf_nome)
                Exit Function
            End If

            Dim strInsert As String

            ' The procedure receives customer, store and point quantity in that order, each passed
            ' through Formata_Numerico_Dados; changing the order would change which argument the
            ' procedure reads as which.
            strInsert = "Execute Clientes_Liquida_Ponto "
            strInsert &= Formata_Numerico_Dados(Cliente)
            strInsert &= "," & Formata_Numerico_Dados(LjCliente)
            strInsert &= "," & Formata_Numerico_Dados(VariavelInputPadrao)

            If Not UsarCLS.InserirAtualizaRegistro(strConn, strInsert, WebService) Then
                VerificaLiquidaPonto = False
                Exit Function
            End If

            ' The same query runs again after the update so the message shows the balance the
            ' database now holds, not a value computed here.
            If UsarCLS.ProcuraCampoBD1("Pontos", strConn, "SELECT Pontos FROM Clientes WHERE [Código Cliente] = " & Val(Cliente).ToString(System.Globalization.CultureInfo.InvariantCulture) & " AND Loja = " & Val(LjCliente).ToString(System.Globalization.CultureInfo.InvariantCulture), False) Then
                MontaMsgBox("O cliente ficou com " & UsarCLS.Retorno1 & " pontos.", 2, UsarCLS.paf_nome)
            Else
                ' Reaching this branch means the update already ran, yet the function still
                ' returns False.
                MontaMsgBox("Erro ao procurar a nova quantidade de pontos do cliente.", 2, UsarCLS.paf_nome)
                Exit Function
            End If

            VerificaLiquidaPonto = True

        Catch ex As Exception
            UsarCLS.MontaMsgErro(ex.Message, True)
            UsarCLS.MontaInsertErro(ex.Message)
        End Try

    End Function

    ''' <summary>
    ''' Same permission-and-user-switch sequence as TelaVisualizaResumo, guarding
    ''' FRM_Controle_Tablita with the "CONTROLE DE TABLITA" right. It returns True only after the
    ''' form closes and the original user is restored.
    ''' </summary>
    Function TelaControleTablita(ByVal PedeSenha As Boolean) As Boolean

        TelaControleTablita = False

        UsarCLS.RotinaErro = "TelaControleTablita"

        Try

            If Not UsuarioArmazenaLogado() Then
                TelaControleTablita = False
                Exit Function
            End If

            If PedeSenha Then

                If Not TelaPassword(False, "CONTROLE DE TABLITA", "Visualizar", True) Then
                    TelaControleTablita = False
                    Exit Function
                End If

                If Not UsuarioTrocaLogado() Then
                    TelaControleTablita = False
                    Exit Function
                End If

            End If

            ' A denied user is restored with VoltaUsuarioLogado before exit so the switched
            ' identity does not persist; the return value remains False.
            If Not UsarCLS.ChecaDireitoAcesso("CONTROLE DE TABLITA", UsarCLS.ConfigUsuarioCodigo, "", "0", "0", "0", "1") Then
                MontaMsgBox("Acesso negado !", 3, UsarCLS.paf_nome)
                VoltaUsuarioLogado()
                Exit Function
            End If

            Dim CadastroPadrao As New FRM_Controle_Tablita

            CadastroPadrao.ShowDialog()
            CadastroPadrao.Dispose()

            If Not VoltaUsuarioLogado() Then
                TelaControleTablita = False
                Exit Function
            End If

            TelaControleTablita = True

        Catch ex As Exception
            UsarCLS.MontaMsgErro(ex.Message, True)
            UsarCLS.MontaInsertErro(ex.Message)
        End Try

    End Function

    ''' <summary>
    ''' Prints an X reading on the fiscal printer after a Yes/No confirmation. Declining only resets
    ''' the focus on Controle. On success an information message appears and the focus is reset; on
    ''' failure only the error message is shown and Controle keeps its state.
    ''' </summary>
    Function RelatorioLeituraX(ByVal Controle) As Object

        Try

            If UsarCLS.UsandoECF Then

                If MsgBox("Emitir a leitura x ?", MsgBoxStyle.Question + MsgBoxStyle.YesNo, "PAF-ECF") = MsgBoxResult.Yes Then
                    FrmEvento()
                Else
                    LimpaeFoco(Controle, False)
                    Exit Function
                End If

                ' Model, serial number, ComPAF and state come from UsarCLS configuration, so the
                ' reading goes to whichever printer that configuration currently describes.
                If Not UsarECF.LeituraXECF(UsarCLS.Config_Perifericos_Modelo_ECF, False, UsarCLS.Config_Perifericos_Serie_ECF, UsarCLS.ComPAF, UsarCLS.ConfigEstado) Then
                    MsgBox("Erro ao imprimir leitura x !", MsgBoxStyle.Critical, "PAF-ECF")
                    Exit Function
                Else
                    MsgBox("Leitura x impressa no ECF !", MsgBoxStyle.OkOnly + MsgBoxStyle.Information, "PAF-ECF")
                    LimpaeFoco(Controle, False)
                    Exit Function
                End If

            End If

        Catch ex As Exception
            MsgBox(ex.Message)
        End Try

    End Function

    ''' <summary>
    ''' Fiscal memory report by date range. The period dialog must succeed before anything is sent,
    ''' and the printer call then reads FuncaoPeriodoInicio and FuncaoPeriodoFinall. Simples is
    ''' passed through unchanged to LeituraMemoriaDataECF.
    ''' </summary>
    Function RelatorioFiscalData(ByVal Controle As Object, ByVal Simples As Boolean) As Object
        Try

            If UsarCLS.UsandoECF Then

                If TelaEscolhePeriodo() Then
                    FrmEvento()
                Else
                    LimpaeFoco(Controle, False)
                    Exit Function
                End If

                Dim Gravar As Boolean

                ' Answering Yes means print, so Gravar is False. Answering No means write a file,
                ' so Gravar is True. There is no cancel here: either answer proceeds to the
                ' printer call.
                If MsgBox("Emitir a leitura na impressora (não gera em arquivo) ?", MsgBoxStyle.Question + MsgBoxStyle.YesNo, "PAF-ECF") = MsgBoxResult.Yes Then
                    Gravar = False
                    FrmEvento()
                Else
                    Gravar = True
                    FrmEvento()
                End If

                If UsarECF.LeituraMemoriaDataECF(UsarCLS.Config_Perifericos_Modelo_ECF, FuncaoPeriodoInicio, FuncaoPeriodoFinall, Gravar, Simples, UsarCLS.Config_Perifericos_Serie_ECF, UsarCLS.ComPAF, UsarCLS.ConfigEstado) Then
                    LimpaeFoco(Controle, False)
                    Exit Function
                Else
                    ' Gravar only selects the wording of the failure message, file-generation
                    ' versus print; either way the function exits without resetting the focus.
                    If Gravar = True Then
                        MsgBox("Erro ao gerar o arquivo da MF por data !", MsgBoxStyle.Critical, "PAF-ECF")
                        Exit Function
                    End If

                    MsgBox("Erro ao imprimir o relatório da MF por data !", MsgBoxStyle.Critical, "PAF-ECF")
                    Exit Function

                End If

            End If

        Catch ex As Exception
            MsgBox(ex.Message)
        End Try

    End Function

    ''' <summary>
    ''' Same flow as RelatorioFiscalData, except the range comes from the interval dialog and is
    ''' sent to LeituraMemoriaReducoesECF. The Yes answer again means print, with Gravar False, and
    ''' No means write a file.
    ''' </summary>
    Function RelatorioFiscalReducao(ByVal Controle As Object, ByVal Simples As Boolean) As Object

        Try

            If UsarCLS.UsandoECF Then

                If TelaEscolheIntervalo() Then
                    FrmEvento()
                Else
                    LimpaeFoco(Controle, False)
                    Exit Function
                End If

                Dim Gravar As Boolean

                If MsgBox("Emitir a leitura na impressora (não gera em arquivo) ?", MsgBoxStyle.Question + MsgBoxStyle.YesNo, "PAF-ECF") = MsgBoxResult.Yes Then
                    Gravar = False
                    FrmEvento()
                Else
                    Gravar = True
                    FrmEvento()
                End If

                If UsarECF.LeituraMemoriaReducoesECF(UsarCLS.Config_Perifericos_Modelo_ECF, FuncaoPeriodoInicio, FuncaoPeriodoFinall, Gravar, Simples, UsarCLS.Config_Perifericos_Serie_ECF, UsarCLS.ComPAF, UsarCLS.ConfigEstado) Then
                    LimpaeFoco(Controle, False)
                    Exit Function
                Else

                    ' As in the date report, Gravar chooses between the file and print error
                    ' messages, and neither failure path calls LimpaeFoco.
                    If Gravar = True Then
                        MsgBox("Erro ao gerar o arquivo da MF por reduções !", MsgBoxStyle.Critical, "PAF-ECF")
                        Exit Function
                    End If

                    MsgBox("Erro ao imprimir o relatório da MF por reduções !", MsgBoxStyle.Critical, "PAF-ECF")
                    Exit Function

                End If

            End If

        Catch ex As Exception
            MsgBox(ex.Message)
        End Try

    End Function

    ''' <summary>
    ''' Downloads the fiscal printer's MFD memory. eTipo is read numerically, so " 1" still counts
    ''' as 1. A value of 1 asks for a period and 2 asks for an interval. Any other number skips both
    ''' dialogs and calls DownloadMemoriaECF with whatever the period variables already hold.
    ''' Non-numeric eTipo makes CDbl throw, which the Catch shows in a MsgBox.
    ''' </summary>
    Function RelatorioDownloadMFD(ByVal Controle As Object, ByVal eTipo As String) As Object

        Try

            If UsarCLS.UsandoECF Then

                If CDbl(eTipo) = 1 Then
                    If TelaEscolhePeriodo() Then
                        FrmEvento()
                    Else
                        LimpaeFoco(Controle, False)
                        Exit Function
                    End If
                End If

                If CDbl(eTipo) = 2 Then
                    If TelaEscolheIntervalo() Then
                        FrmEvento()
                    Else
                        LimpaeFoco(Controle, False)
                        Exit Function
                    End If
                End If

                ' eTipo is passed on as the original string, so the printer routine receives it
                ' exactly as given, not the converted number.
                If UsarECF.DownloadMemoriaECF(eTipo, UsarCLS.Config_Perifericos_Modelo_ECF, FuncaoPeriodoInicio, FuncaoPeriodoFinall, UsarCLS.Config_Perifericos_Serie_ECF, UsarCLS.ComPAF, UsarCLS.ConfigEstado) Then
                    LimpaeFoco(Controle, False)
                    Exit Function
                Else
                    MsgBox("Erro ao gerar arquivo espelho da MFD !", MsgBoxStyle.Critical, "PAF-ECF")
                    Exit Function
                End If

            End If

        Catch ex As Exception
            MsgBox(ex.Message)
        End Try

    End Function

    ''' <summary>
    ''' Generates the MFD file through GeraArquivoTipoE. eTipo is compared as exact text, so only
    ''' "1" opens the period dialog and only "2" the interval dialog; " 1" or "1.0" skip both,
    ''' unlike the numeric test in RelatorioDownloadMFD.
    ''' </summary>
    Function RelatorioArqMFD(ByVal Controle As Object, ByVal eTipo As String) As Object

        Try

            If UsarCLS.UsandoECF Then

                If eTipo = "1" Then
                    If TelaEscolhePeriodo() Then
                        FrmEvento()
                    Else
                        LimpaeFoco(Controle, False)
                        Exit Function
                    End If
                End If

                If eTipo = "2" Then
                    If TelaEscolheIntervalo() Then
                        FrmEvento()
                    Else
                        LimpaeFoco(Controle, False)
                        Exit Function
                    End If
                End If

                ' Besides the printer configuration, this call receives the licence owner,
                ' address, the eTipo string and the local data connection.
                If UsarECF.GeraArquivoTipoE(UsarCLS.Config_Perifericos_Modelo_ECF, FuncaoPeriodoInicio, FuncaoPeriodoFinall, UsarCLS.Config_Perifericos_Serie_ECF, UsarCLS.ComPAF, UsarCLS.ConfigProprietarioLicenca, UsarCLS.ConfigEndereco, UsarCLS.ConfigEstado, eTipo, UsarCLS.ConexaoDadosLocal) Then
                    LimpaeFoco(Controle, False)
                    Exit Function
                Else
                    MsgBox("Erro ao gerar arquivo MFD !", MsgBoxStyle.Critical, "PAF-ECF")
                    Exit Function
                End If

            End If

        Catch ex As Exception
            MsgBox(ex.Message)
        End Try

    End Function

    ''' <summary>
    ''' Produces the product table either as a file, when ComFile is True, or as a printout. ComFile
    ''' picks the confirmation text, is passed to TabelaProdutoECF, and picks the failure message.
    ''' </summary>
    Function RelatorioTabelaProduto(ByVal Controle As Object, ByVal ComFile As Boolean) As Object

        Try

            If UsarCLS.UsandoECF Then

                If ComFile Then
                    If MsgBox("Gerar o arquivo tabela de produtos ?", MsgBoxStyle.Question + MsgBoxStyle.YesNo, "PAF-ECF") = MsgBoxResult.Yes Then
                        FrmEvento()
                    Else
                        LimpaeFoco(Controle, False)
                        Exit Function
                    End If
                Else
                    If MsgBox("Imprimir a tabela de produtos ?", MsgBoxStyle.Question + MsgBoxStyle.YesNo, "PAF-ECF") = MsgBoxResult.Yes Then
                        FrmEvento()
                    Else
                        LimpaeFoco(Controle, False)
                        Exit Function
                    End If
                End If

                If UsarECF.TabelaProdutoECF(UsarCLS.Config_Perifericos_Modelo_ECF, UsarCLS.ConfigCNPJ, UsarCLS.ConfigIE, UsarCLS.ConfigLoja, UsarCLS.ConfigProprietarioLicenca, ComFile, UsarCLS.ConfigEstado, UsarCLS.ComPAF, UsarCLS.Config_Perifericos_Serie_ECF, UsarCLS.ConexaoDadosLocal, UsarCLS.Config_Data_Movimento_ECF, UsarCLS.CaixaNumero, UsarCLS.Config_Perifericos_Numero_ECF) Then
                    LimpaeFoco(Controle, False)
                    Exit Function
                Else
                    If ComFile Then
                        MsgBox("Erro ao gerar arquivo da tabela de produtos !", MsgBoxStyle.Critical, "PAF-ECF")
                        Exit Function
                    Else
                        MsgBox("Erro ao imprimir a tabela de produtos !", MsgBoxStyle.Critical, "PAF-ECF")
                        Exit Function
                    End If
                End If

            End If

        Catch ex As Exception
            MsgBox(ex.Message)
        End Try

    End Function

    ''' <summary>
    ''' Generates the stock table file. Only the Yes answer continues, and it sets Arquivo to True,
    ''' so TabelaEstoqueECF always receives True. A failure therefore always shows the
    ''' file-generation message.
    ''' </summary>
    Function RelatorioTabelaEstoque(ByVal Controle) As Object

        Try

            If UsarCLS.UsandoECF Then

                Dim Arquivo As Boolean

                If MsgBox("Gerar o arquivo tabela de estoque ?", MsgBoxStyle.Question + MsgBoxStyle.YesNo, "PAF-ECF") = MsgBoxResult.Yes Then
                    FrmEvento()
                    Arquivo = True
                Else
                    LimpaeFoco(Controle, False)
                    Exit Function
                End If

                ' This call gets both the main connection, ConexaoDados, and the local one,
                ' ConexaoDadosLocal, along with the printer, store and cash register settings.
                If UsarECF.TabelaEstoqueECF(UsarCLS.Config_Perifericos_Modelo_ECF, UsarCLS.ConfigCNPJ, UsarCLS.ConfigIE, UsarCLS.ConfigLoja, UsarCLS.ConfigProprietarioLicenca, UsarCLS.ConexaoDados, Arquivo, UsarCLS.ConfigEstado, UsarCLS.ComPAF, UsarCLS.Config_Perifericos_Serie_ECF, UsarCLS.ConexaoDadosLocal, UsarCLS.Config_Data_Movimento_ECF, UsarCLS.CaixaNumero, UsarCLS.Config_Perifericos_Numero_ECF) Then
                    LimpaeFoco(Controle, False)
                    Exit Function
                Else

                    If Arquivo Then
                        MsgBox("Erro ao gerar arquivo da tabela de estoque !", MsgBoxStyle.Critical, "PAF-ECF")
                        Exit Function
                    Else
                        MsgBox("Erro ao imprimir a tabela de estoque !", MsgBoxStyle.Critical, "PAF-ECF")
                        Exit Function
                    End If

                End If

            End If

        Catch ex As Exception
            MsgBox(ex.Message)
        End Try

    End Function

    ''' <summary>
    ''' Builds the sales-movement file for one printer chosen by the user, then for a chosen period.
    ''' Either dialog being cancelled resets the focus and ends the routine without generating
    ''' anything.
    ''' </summary>
    Function RelatorioMovimentoECF(ByVal Controle) As Object

        Try

            If UsarCLS.UsandoECF Then

                If Not TelaEscolheECF() Then
                    LimpaeFoco(Controle, False)
                    Exit Function
                End If

                Dim Numero As String
                ' Retorno1 and Retorno2 are copied right after TelaEscolheECF, before the period
                ' dialog runs. The ECF call therefore uses the number and serial present at that
                ' moment.
                Numero = UsarCLS.Retorno1

                Dim Serie As String
                Serie = UsarCLS.Retorno2

                If TelaEscolhePeriodo() Then
                    FrmEvento()
                Else
                    LimpaeFoco(Controle, False)
                    Exit Function
                End If

                ' ArquivoVendaECF takes the serial before the number, the reverse of the order in
                ' which they were read above; swapping these arguments would mix up the two.
                If UsarECF.ArquivoVendaECF(Serie, Numero, FuncaoPeriodoInicio, FuncaoPeriodoFinall, UsarCLS.ConfigLoja, UsarCLS.ConexaoDados, False) Then
                    LimpaeFoco(Controle, False)
                    Exit Function
                Else
                    MsgBox("Erro ao gerar arquivo de movimento por ECF !", MsgBoxStyle.Critical, "PAF-ECF")
                    Exit Function
                End If

            End If

        Catch ex As Exception
            MsgBox(ex.Message)
        End Try

    End Function

    ''' <summary>
    ''' Payment-method report: first a Yes/No confirmation, then the period, then TabelaPagamentoECF
    ''' with the False flag. Gravar is never assigned, so it keeps its default False, and a failure
    ''' always shows the print message.
    ''' </summary>
    Function RelatorioTipoPagamento(ByVal Controle) As Object

        Dim Gravar As Boolean

        Try

            If UsarCLS.UsandoECF Then

                If MsgBox("Imprimir o relatório de meios de pagamento ?", MsgBoxStyle.Question + MsgBoxStyle.YesNo, "PAF-ECF") = MsgBoxResult.Yes Then
                    FrmEvento()
                Else
                    LimpaeFoco(Controle, False)
                    Exit Function
                End If

                If TelaEscolhePeriodo() Then
                    FrmEvento()
                Else
                    LimpaeFoco(Controle, False)
                    Exit Function
                End If

                ' The flag argument is the literal False, so this call always uses the same mode
                ' whatever the user answered above.
                If UsarECF.TabelaPagamentoECF(UsarCLS.Config_Perifericos_Modelo_ECF, UsarCLS.ConexaoDados, UsarCLS.CaixaNumero, FuncaoPeriodoInicio, FuncaoPeriodoFinall, UsarCLS.ConfigLoja, UsarCLS.ConfigEstado, False, UsarCLS.ComPAF, UsarCLS.Config_Perifericos_Serie_ECF, UsarCLS.ConexaoDadosLocal, UsarCLS.Config_Data_Movimento_ECF, UsarCLS.Config_Perifericos_Numero_ECF) Then
                    LimpaeFoco(Controle, False)
                    Exit Function
                Else

                    If Gravar = True Then
                        MsgBox("Erro ao gerar arquivo de meios de pagamento !", MsgBoxStyle.Critical, "PAF-ECF")
                        Exit Function
                    End If

                    MsgBox("Erro ao imprimir os meios de pagamento !", MsgBoxStyle.Critical, "PAF-ECF")
                    Exit Function

                End If

            End If

        Catch ex As Exception
            MsgBox(ex.Message)
        End Try

    End Function

    ''' <summary>
    ''' Transfer report: a single confirmation, then TransferidoEmiteECF with the False flag and the
    ''' printer, cash register and store settings. Success resets the focus, while failure only
    ''' shows the error message.
    ''' </summary>
    Function RelatorioTransferenciaECF(ByVal Controle) As Object

        Try

            If UsarCLS.UsandoECF Then

                If MsgBox("Imprimir o relatório de transferências ?", MsgBoxStyle.Question + MsgBoxStyle.YesNo, "PAF-ECF") = MsgBoxResult.Yes Then
                    FrmEvento()
                Else
                    LimpaeFoco(Controle, False)
                    Exit Function
                End If

                If UsarECF.TransferidoEmiteECF(UsarCLS.ConexaoDados, UsarCLS.Config_Perifericos_Modelo_ECF, False, UsarCLS.ConfigEstado, UsarCLS.CaixaNumero, UsarCLS.ComPAF, UsarCLS.Config_Perifericos_Serie_ECF, UsarCLS.ConexaoDadosLocal, UsarCLS.Config_Data_Movimento_ECF, UsarCLS.ConfigLoja, UsarCLS.Config_Perifericos_Numero_ECF) Then
                    LimpaeFoco(Controle, False)
                    Exit Function
                Else
                    MsgBox("Erro ao imprimir o relatório de transferências !", MsgBoxStyle.Critical, "PAF-ECF")
                    Exit Function
                End If

            End If

        Catch ex As Exception
            MsgBox(ex.Message)
        End Try

    End Function

End Module
