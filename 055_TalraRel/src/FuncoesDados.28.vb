' Helpers for the sales screens. They keep two linked account-plan fields in step, move a number
' to a destination through a dialog, and open the reduction Z registration under a temporary user
' and store. They also compute average and margin-based prices, save and restore grid layouts as
' XML, generate fiscal export files and wrap config and data reads. Query results arrive through
' UsarCLS.Retorno1 to Retorno3, so each read must come right after the call that filled them. The
' module flags LimpaPlano2 and UltimoPlano1 are shared between PlanoContasSelect and PlanoUmEdita.
' Most functions return False by default and show exception messages in a MsgBox.
Imports System.Math
Imports ClassesSelleRioNet
Imports System.Windows.Forms
Imports TalraRel.Controles.FormGridView
Imports DevExpress.XtraEditors
Imports DevExpress.XtraGrid.Columns
Imports DevExpress.XtraGrid.Views.Grid.ViewInfo
Imports TalraRel.FuncoesFiscais
Imports System.IO.File

Partial Module FuncoesDados

#Region "Variaveis Globais"

#End Region

#Region "COMPARTILHADO"

#End Region

#Region "SISTEMA DE VENDAS"

    ''' <summary>
    ''' Opens the level-2 picker, then looks up the level-1 name for the chosen level-2 account
    ''' through CampoPlanoUm. If a name comes back, it fills the level-1 field and stores it in
    ''' UltimoPlano1. It returns False when the count query fails, or when level 2 has sub-accounts
    ''' and the user kept the same level-2 text.
    ''' </summary>
    Public Function PlanoContasSelect(ByVal PlanoObjeto1 As Object, ByVal PlanoObjeto2 As Object, ByVal TextoPlano1 As String, ByVal TextoPlano2 As String) As Boolean
        PlanoContasSelect = False
        Try
            ' The level-2 text from before the picker opened, compared afterwards to tell whether
            ' the user changed the selection.
            Dim AtualPlano As String = TextoPlano2

            TelaEscolheItem("PlanoContas2", PlanoObjeto2, TextoPlano1)

            CampoPlanoUm(UsarCLS.ConexaoDados, PlanoObjeto2.Text, UsarCLS.TemWEB) 'Nome Plano 1

            If Not SeNullo(UsarCLS.Retorno1) = "" Then
                ' LimpaPlano2 is False while the level-1 text is assigned and True afterwards, so
                ' anything reading it during the assignment sees False.
                LimpaPlano2 = False
                PlanoObjeto1.Text = UsarCLS.Retorno1  'Plano um com descrição
                UltimoPlano1 = UsarCLS.Retorno1
                LimpaPlano2 = True
                PlanoContasSelect = True
                Exit Function
            End If

            ' Não tem descrição no plano um, boto descrição
            If UsarCLS.CampoOptional(UsarCLS.ConexaoDados, "SELECT COUNT(*) as [Valor] FROM [Plano de Contas] WHERE [Plano 1] = (SELECT [Código Conta] FROM [Plano de Contas] WHERE [Nome Conta] = " & crtTexto(PlanoObjeto1.Text) & " And [Número Plano] = 1)", UsarCLS.TemWEB, True, "Valor") = False Then
                Exit Function
            End If

            If SeNullo(UsarCLS.Retorno1) = "" Then ' Não tem plano 2 cadastrado
                LimpaPlano2 = False
                ' The level-1 field is cleared and focused only when it is already empty and the
                ' level-2 selection changed.
                If PlanoObjeto1.Text = "" And Not AtualPlano = PlanoObjeto2.Text Then LimpaeFoco(PlanoObjeto1, False)
                PlanoContasSelect = True
                Exit Function

            ElseIf Not AtualPlano = PlanoObjeto2.Text Then
                LimpaPlano2 = False
                EmBranco(PlanoObjeto1)
                LimpaeFoco(PlanoObjeto1, False)
                LimpaPlano2 = False
                PlanoContasSelect = True
                Exit Function
            End If
        Catch ex As Exception
            MsgBox(ex.Message)
        End Try
    End Function

    ''' <summary>
    ''' Runs when the level-1 text is edited. It sets LimpaPlano2 to tell whether the level-2 field
    ''' must be cleared, and records AtualPlano1 in UltimoPlano1 on every successful path. Each
    ''' query result is read from Retorno1 before the next query overwrites it.
    ''' </summary>
    Public Function PlanoUmEdita(ByVal AtualPlano1 As String, ByVal AtualPlano2 As String, ByVal PlanoObjeto1 As Object, ByVal PlanoObjeto2 As Object) As Boolean
        PlanoUmEdita = False
        Try
            ' The batch first resolves the level-1 name to its code in @Codigo_1, then counts
            ' level-2 accounts under that code.
            If UsarCLS.CampoOptional(UsarCLS.ConexaoDados, "DECLARE @Codigo_1 [NVARCHAR](100) SELECT @Codigo_1 = [Código Conta] FROM [Plano de Contas] WHERE [Nome Conta] = " & crtTexto(AtualPlano1) & " And [Número Plano] = 1 " & _
                                                         " SELECT COUNT(*) as [Valor] FROM [Plano de Contas] WHERE [Plano 1] = @Codigo_1 And [Número Plano] = 2", UsarCLS.TemWEB, True, "Valor") = False Then ' Não tem plano 2
                Exit Function
            End If

            ' No level-2 accounts under the new level 1, so the decision rests on whether the
            ' current level-2 account has a parent at all.
            If SeNullo(UsarCLS.Retorno1) = Nullo Then
                If UsarCLS.CampoOptional(UsarCLS.ConexaoDados, "SELECT [Plano 1] FROM [Plano de Contas] WHERE [Nome Conta] =  " & crtTexto(AtualPlano2) & " And [Número Plano] = 2", UsarCLS.TemWEB, True, "Plano 1") = False Then ' Não tem plano 1
                    Exit Function

                End If
                ' A level-2 account without a parent is kept, and LimpaPlano2 is False; if it has
                ' a parent, it is flagged for clearing.
                If SeNullo(UsarCLS.Retorno1) = Nullo Then
                    LimpaPlano2 = False
                    UltimoPlano1 = AtualPlano1
                    PlanoUmEdita = True
                    Exit Function
                End If
                LimpaPlano2 = True
                UltimoPlano1 = AtualPlano1
                PlanoUmEdita = True
                Exit Function
            End If

            ' Checks whether the current level-2 name is a child of the new level-1 account; a
            ' zero or empty count means it belongs elsewhere.
            If UsarCLS.CampoOptional(UsarCLS.ConexaoDados, "DECLARE @Codigo_1 [NVARCHAR](100) SELECT @Codigo_1 =[Código Conta] FROM [Plano de Contas] WHERE [Nome Conta] = " & crtTexto(AtualPlano1) & " SELECT COUNT(*) as [Valor] FROM [Plano de Contas] WHERE [Plano 1] = @Codigo_1 AND [Nome Conta] = " & crtTexto(AtualPlano2), UsarCLS.TemWEB, True, "Valor") = False Then
                Exit Function
            End If

            If SeNullo(UsarCLS.Retorno1) = Nullo Then
                ' The level-2 text is blanked here directly, besides setting LimpaPlano2.
                PlanoObjeto2.Text = Nullo
                LimpaPlano2 = True

                UltimoPlano1 = AtualPlano1
                PlanoUmEdita = True
                Exit Function

            ElseIf AtualPlano1 = UltimoPlano1 Then
                LimpaPlano2 = False
                UltimoPlano1 = AtualPlano1
                PlanoUmEdita = True
                Exit Function
            End If

            LimpaPlano2 = True

            UltimoPlano1 = AtualPlano1
            PlanoUmEdita = True
        Catch ex As Exception
            MsgBox(ex.Message)
        End Try
    End Function

    ''' <summary>
    ''' Runs a chain of checks on the destination; each failure shows a message or leaves it to the
    ''' validator and returns False. It then reserves the destination's status for this terminal,
    ''' runs the transfer dialog and returns whether that dialog finished.
    ''' </summary>
    Public Function TransfereNumeroNovo(ByVal NumeroOrigem As String, ByVal NumeroDestino As String) As Boolean
        ' Keeps the destination as typed, because NumeroDestino may be replaced below by the
        ' number of its group.
        Dim tempNumero As String = NumeroDestino
        ' Set only after ValidaStatusNumero succeeds, so the Finally block releases only a status
        ' this call actually took.
        Dim TerminalUsaNumero As Boolean = False
        Try

            If SeVazio(NumeroDestino) Then
                MsgBox("Informe o destino !", 48, UsarCLS.paf_nome)
                Exit Function
            End If

            If SeZero(NumeroDestino) Then
                MsgBox("Destino inválido !", 48, UsarCLS.paf_nome)
                Exit Function
            End If

            ' Origin and destination are compared after CDbl2 conversion rather than as text.
            If CDbl2(NumeroOrigem) = CDbl2(NumeroDestino) Then
                MsgBox("Transferência inválida, origem igual ao destino !", 48, UsarCLS.paf_nome)
                Exit Function

            End If

            If Not UsarCLS.ValidaNumeroMC(NumeroDestino, True, UsarCLS.FrmVenda) Then
                TransfereNumeroNovo = False
                Exit Function

            End If

            ' A non-empty result means the destination belongs to a group, and the group's number
            ' from Retorno1 becomes the real destination.
            If Not SeVazio(UsarCLS.ValidaNumeroAgrupada(UsarCLS.ConexaoDados, NumeroDestino)) Then
                NumeroDestino = UsarCLS.Retorno1
                FrmEvento()
            End If

            If UsarCLS.ValidaNumeroFechado(UsarCLS.ConexaoDados, NumeroDestino) Then
                MsgBox("Transferência inválida, destino fechado !", 48, UsarCLS.paf_nome)
                Exit Function

            End If

            If Not UsarCLS.ValidaStatusNumero(UsarCLS.ConexaoDados, NumeroDestino, UsarCLS.TerminalNumero, UsarCLS.FrmVenda, True, False) Then
                TransfereNumeroNovo = False
                Exit Function

            End If

            TerminalUsaNumero = True

            Dim NovaTransferencia As New FRM_Vendas_Transferencias

            NovaTransferencia.FinalizouItem = False
            NovaTransferencia.NumeroOrigem = NumeroOrigem
            NovaTransferencia.NumeroDestino = NumeroDestino
            ' The dialog receives both the resolved destination and the one the user typed.
            NovaTransferencia.orgNumeroDestino = tempNumero

            NovaTransferencia.ShowDialog()
            FrmEvento()

            If NovaTransferencia.FinalizouItem = True Then
                TransfereNumeroNovo = True
            Else
                TransfereNumeroNovo = False

            End If
        Catch ex As Exception
            MsgBox(ex.Message)
            Exit Function
        Finally
            If TerminalUsaNumero = True Then
                ' Releases the same NumeroDestino that ValidaStatusNumero reserved, including
                ' after an exception raised by the dialog.
                UsarCLS.StatusNumeroDelete(UsarCLS.ConexaoDados, NumeroDestino, UsarCLS.TerminalNumero, UsarCLS.FrmVenda, False)
            End If
        End Try
    End Function

    ''' <summary>
    ''' Saves the logged user and, when arzPWD is set, asks for a password and switches user. It
    ''' then checks access, switches the WEB flag and store, and opens the dialog. Afterwards it
    ''' restores store, WEB flag and user, and the result is the success of restoring the user.
    ''' </summary>
    Public Function TelaCadastroReducaoZ(ByVal arzPWD As Boolean, ByVal TemWEB As Boolean) As Boolean
        TelaCadastroReducaoZ = False
        Try
            If Not UsuarioArmazenaLogado() Then Exit Function

            If arzPWD = True Then
                If Not TelaPassword(False, "CADASTRO DE DADOS DE REDUÇÃO Z", "Visualizar", True) Then Exit Function
                If Not UsuarioTrocaLogado() Then Exit Function
            End If

            If Not UsarCLS.acessoConfirma("CADASTRO DE DADOS DE REDUÇÃO Z", UsarCLS.ConfigUsuarioCodigo, "", 0, 0, 0, 1, True) Then Exit Function
            ' The WEB flag is replaced by the TemWEB argument only when the original value could
            ' be stored; otherwise the function aborts.
            If ValorTemOriginalWEB() = True Then UsarCLS.TemWEB = TemWEB Else Exit Function
            If Not TrocaLojaPadrao() Then Exit Function

            Dim cuz As New FRM_Cadastro_Ultima_Z

            ' CBool turns Retorno1 to Retorno3 into the insert, update and delete rights of the
            ' dialog; text CBool cannot convert raises an exception that the Catch reports.
            cuz.arzINSERT = CBool(UsarCLS.Retorno1)
            cuz.arzUPDATE = CBool(UsarCLS.Retorno2)
            cuz.arzDELETE = CBool(UsarCLS.Retorno3)

            cuz.ShowDialog()

            If Not TrocaLojaPadrao() Then Exit Function
            If Not VoltaTemOriginalWEB() Then Exit Function
            If VoltaUsuarioLogado() Then TelaCadastroReducaoZ = True Else TelaCadastroReducaoZ = False
        Catch ex As Exception
            MsgBox(ex.Message)
        End Try
    End Function

    ''' <summary>
    ''' Weighted average price: for example Valor_Origem 100, Quantidade_Origem 10, Preco_Origem 5
    ''' and Quantidade_Destino 10 give (100 + 10*5) / (10 + 10) = 7.5. Errors are swallowed, and the
    ''' result is then an empty string.
    ''' </summary>
    Public Function CalculaPrecoMedio(ByVal Valor_Origem As String, ByVal Quantidade_Origem As String, ByVal Preco_Origem As String, ByVal Quantidade_Destino As String) As String
        CalculaPrecoMedio = ""
        Try
            ' The INI key defaults to "1"; "0" turns averaging off. A destination quantity of zero
            ' or less also falls back to the formatted incoming price.
            If UsarCLS.CampoRetornoINI("Compras", "Preço Medio", "1", UsarCLS.arqConfig) = "0" OrElse CDbl2(Quantidade_Destino) <= 0 Then
                CalculaPrecoMedio = FormataPreco(CDbl2(Preco_Origem))
            Else
                CalculaPrecoMedio = FormataPreco(CDbl2(CDbl2(Valor_Origem) + (CDbl2(Quantidade_Origem) * CDbl2(Preco_Origem))) / CDbl2(CDbl2(Quantidade_Destino) + CDbl2(Quantidade_Origem)))
            End If
        Catch ex As Exception

        End Try
    End Function

    ''' <summary>
    ''' GridView is late-bound, so any object with SaveLayoutToXml works; anything else raises an
    ''' exception that is reported, and the function returns False.
    ''' </summary>
    Public Function SaveLeiauteRelatorio(ByVal GridView As Object, ByVal Name As String, ByVal Path As String, Optional ByVal ValidaPath As Boolean = True) As Boolean
        SaveLeiauteRelatorio = False

        Dim NameFile As String

        Try
            If ValidaPath = True Then
                ' Name is appended to Path with no separator, so Path must already end with one;
                ' with ValidaPath False, Path is the full file name and no folder is created.
                NameFile = Path & Name
            Else
                NameFile = Path
            End If

            If ValidaPath = True Then
                If Not IO.Directory.Exists(Path) Then
                    IO.Directory.CreateDirectory(Path)
                End If
            End If

            If IO.File.Exists(NameFile) Then
                ' Any earlier layout file is deleted before the new one is written.
                IO.File.Delete(NameFile)
            End If

            GridView.SaveLayoutToXml(NameFile)

            SaveLeiauteRelatorio = True
        Catch ex As Exception
            MsgBox(ex.Message)
        End Try
    End Function

    ''' <summary>
    ''' A missing file returns True after a warning when AlertaNaoEcontrado is set, and False
    ''' silently otherwise; the layout is restored only when the file exists.
    ''' </summary>
    Public Function RestoreLeiauteRelatorio(ByVal GridView As Object, ByVal Path As String, Optional ByVal AlertaNaoEcontrado As Boolean = False) As Boolean
        RestoreLeiauteRelatorio = False

        Try
            If IO.File.Exists(Path) = False Then
                If AlertaNaoEcontrado = True Then
                    MsgBox("Arquivo de Leiaute não encontrado", 48, UsarCLS.paf_nome)
                    Return True
                Else
                    Exit Function
                End If
            End If

            GridView.RestoreLayoutFromXml(Path)

            RestoreLeiauteRelatorio = True
        Catch ex As Exception
            MsgBox(ex.Message)
        End Try
    End Function

    ''' <summary>
    ''' Returns the chosen folder, or an empty string on cancel or on any error.
    ''' </summary>
    Public Function ProcuraPastaSalvar(ByVal DiretorioInicial As String) As String
        ProcuraPastaSalvar = ""
        Try
            Dim fdlg As New FolderBrowserDialog
            fdlg.SelectedPath = DiretorioInicial
            fdlg.ShowNewFolderButton = True
            ' Browsing is rooted at the desktop tree, and SelectedPath preselects the starting
            ' folder inside it.
            fdlg.RootFolder = Environment.SpecialFolder.Desktop
            fdlg.Description = "Selecione a pasta para salvar o banco de dados."
            If fdlg.ShowDialog = DialogResult.OK Then
                ProcuraPastaSalvar = fdlg.SelectedPath
            Else
                ProcuraPastaSalvar = ""
            End If
        Catch ex As Exception

        End Try
    End Function

    ''' <summary>
    ''' Sale price = cost + margin% of cost: cost 20 with margin 50 gives 20 + 50/100*20 = 30,
    ''' written to Estoque for that product and store. A non-empty Margem overrides the stored
    ''' margin.
    ''' </summary>
    Public Function CalcularMargemLucro_Global(ByVal Codigo_Produto As String, ByVal Loja As String, Optional ByVal Margem As String = "") As Boolean
        CalcularMargemLucro_Global = False
        Dim PrecoVendaCalculado As String
        Dim MargemLucro As String
        ' This initial value is replaced by the query's cost at 317 before it is used.
        Dim PrecoCompra As String = UsarCLS.Retorno2
        Try
            If Not UsarCLS.CampoOptional(UsarCLS.ConexaoDados, "SELECT [Margem Lucro], [Preço Compra] FROM Estoque WHERE [Código Produto]=" & CDbl2(Codigo_Produto) & " AND [Loja]=" & CDbl2(Loja), UsarCLS.TemWEB, True, "Margem Lucro", "Preço Compra") Then Exit Function

            If Not SeVazio(Margem) Then
                MargemLucro = Margem
            Else
                MargemLucro = UsarCLS.Retorno1
            End If

            PrecoCompra = UsarCLS.Retorno2

            ' An empty or zero margin or cost returns False without writing, so such products keep
            ' their current sale price.
            If SeVazio(MargemLucro) Then Return False
            If CDbl2(MargemLucro) = 0 Then Return False
            If SeVazio(PrecoCompra) Then Return False
            If CDbl2(PrecoCompra) = 0 Then Return False

            PrecoVendaCalculado = FormataPreco(CDbl2(PrecoCompra) + (CDbl2(MargemLucro) / 100 * CDbl2(PrecoCompra)))

            If Not UsarCLS.QueryExecuteBD(UsarCLS.ConexaoDados, "UPDATE Estoque SET [Preço Venda]=" & crtNumero(CDbl2(PrecoVendaCalculado)) & " WHERE [Código Produto]=" & crtNumero(CDbl2(Codigo_Produto)) & " AND [Loja]=" & crtNumero(CDbl2(Loja)), UsarCLS.TemWEB) Then Exit Function
            Return True

        Catch ex As Exception
            MsgBox(ex.Message)
            Exit Function
        End Try
    End Function

    ''' <summary>
    ''' Reports the module's Licenca_Promo flag.
    ''' </summary>
    Public Function ComPromo() As Boolean
        ComPromo = False
        Try
            If Licenca_Promo = True Then
                Return True
            Else
                Return False
            End If

        Catch ex As Exception
            MsgBox(ex.Message)
        End Try
    End Function

    ''' <summary>
    ''' Does anything only when UsandoECF is set; otherwise, or when the user answers No, it returns
    ''' False.
    ''' </summary>
    Public Function RelatorioTabelaComposto(ByVal Controle As Object) As Boolean
        Try
            If UsarCLS.UsandoECF = True Then

                If MsgBox("Gerar o arquivo de tabela de índices técnicos de produção ?", 36, "PAF-ECF") = MsgBoxResult.No Then
                    LimpaeFoco(Controle, False)
                    Exit Function
                End If

                FrmEvento()
                ' The previous file is deleted first, so the existence check below only finds a
                ' file written in this run.
                FileClear("C:\Ms\SelleRioNet\TabComposto.txt")

                Dim ComposicoesRPT As New FRM_RelatorioComposicoesPAF
                ComposicoesRPT.ComVND = True
                ' FrmCarrega runs before FrmTexto, which produces the text file.
                ComposicoesRPT.FrmCarrega()
                ComposicoesRPT.FrmTexto()

                If Not IO.File.Exists("C:\Ms\SelleRioNet\TabComposto.txt") Then
                    ' No file produced counts as success, but without the EAD step or the
                    ' confirmation message.
                    Return True
                End If

                Dim Ret As String = ComSEG.PAFGeraEAD("C:\Ms\SelleRioNet\TabComposto.txt")

                ' A non-empty return from PAFGeraEAD is shown as a message, but the function still
                ' reports success.
                If Ret <> "" Then MsgBox(Ret)

                RelatorioTabelaComposto = True
                MsgBox("O arquivo (C:\Ms\SelleRioNet\TabComposto.txt) foi gerado !", 64, UsarCLS.paf_nome)

                Exit Function
            End If

        Catch ex As Exception
            MsgBox(ex.Message)
            Exit Function
        End Try
    End Function

    ''' <summary>
    ''' Deletes the file if present; any error is ignored.
    ''' </summary>
    Public Sub FileClear(ByVal arqName As String)
        Try
            If Not IO.File.Exists(arqName) Then Exit Sub
            IO.File.Delete(arqName)

        Catch ex As Exception

        End Try
    End Sub

    ''' <summary>
    ''' Nothing or blank text gives 0; other text goes through implicit String-to-Double conversion.
    ''' Text that does not convert raises an error that is shown, and the result is then 0.
    ''' </summary>
    Public Function C_dblCampo(ByVal Campo As String) As Double
        Try
            If Campo = Nothing Then
                C_dblCampo = 0
                Exit Function
            End If
            If Trim(Campo) = "" Then
                C_dblCampo = 0
                Exit Function
            End If
            C_dblCampo = Campo

        Catch ex As Exception
            MsgBox(ex.Message)
            Exit Function
        End Try
    End Function

    ''' <summary>
    ''' Only when UsandoECF is set and a period is chosen. itemEFD selects the EFD export, and
    ''' otherwise the Sintegra one.
    ''' </summary>
    Public Function RelatorioVendasPeriodo(ByVal Controle As Object, ByVal itemEFD As Boolean) As Boolean
        Try
            If UsarCLS.UsandoECF = True Then

                If TelaEscolhePeriodo() = False Then
                    LimpaeFoco(Controle, False)
                    Exit Function
                End If

                Dim ECF As String
                If itemEFD = True Then
                    FrmEvento()
                    Dim EFD As New Frm_Vendas_Periodo

                    EFD.FrmLoad()
                    EFD.FrmEFD(ECF)

                Else
                    FrmEvento()

                    Dim sint As New Frm_Vendas_Periodo

                    sint.FrmLoad()
                    sint.FrmSintegra(ECF)
                End If

                ' ECF is passed to the chosen export method and then used as the generated file's
                ' path; if no file exists there, the function returns True without the EAD step.
                If Not IO.File.Exists(ECF) Then
                    Return True
                End If

                Dim Ret As String = ComSEG.PAFGeraEAD(ECF)

                If Ret <> "" Then MsgBox(Ret)

                RelatorioVendasPeriodo = True
                MsgBox("O arquivo (" & ECF & ") foi gerado !", 64, UsarCLS.paf_nome)

                Exit Function
            End If

        Catch ex As Exception
            MsgBox(ex.Message)
            Exit Function
        End Try
    End Function

    ''' <summary>
    ''' dsC is replaced by the DataSet from RetornaDataSet. If that call throws, the error is
    ''' swallowed, the result is False and dsC keeps the new empty DataSet.
    ''' </summary>
    Public Function RetornaConsulta(ByRef dsC As DataSet, ByVal StringConexao As String, ByVal QueryCmd As String, ByVal TemWEB As Boolean) As Boolean
        RetornaConsulta = False
        Try
            dsC = New DataSet
            dsC = UsarCLS.RetornaDataSet(StringConexao, QueryCmd, TemWEB)

            Return True
        Catch ex As Exception

        End Try
    End Function

    Public Function ReadConfig(ByVal Grupo As String, ByVal Key As String, ByVal ValueDefault As String, ByVal arqName As String) As String
        ' The default is set first, so it is returned if CampoLeINI throws.
        ReadConfig = ValueDefault
        Try
            ReadConfig = UsarCLS.CampoLeINI(Grupo, Key, ValueDefault, arqName)
        Catch ex As Exception
            MsgBox(ex.Message)
        End Try
    End Function

#End Region

End Module
