' Runs the tools window's menu commands: it attaches and detaches the application's two SQL Server
' databases, starts the database engine setup, and calls maintenance routines kept elsewhere on
' the form. Most handlers only wrap one such routine in a Try block with an empty Catch, so an
' exception escaping that routine is dropped without any message. The attach and detach handlers
' treat the main database and the photos database independently: each outcome goes into its own
' flag, and the pair of flags selects one of three success messages. On detach, the main data and
' log files are also copied into a new time-stamped backup folder. Two helpers sit alongside:
' C_Texto turns free text into a single-quoted, upper-cased SQL literal, and carregaFRM_Instancia
' reports whether the instance dialog left usable login fields.
Imports ClassesMisterChefNet.Configuracoes
Imports ClassesMisterChefNet.BancoDados.Util

Partial Public Class Frm_Ferramentas
    Inherits System.Windows.Forms.Form

    ''Seta caracteres.
    Private Function C_Texto(ByVal Texto As String) As String
        ' Builds the literal in this order: remove quotes, the null character and most ASCII
        ' punctuation; fold the listed accented capitals to plain letters; upper-case; wrap in
        ' single quotes. Letters, digits and spaces are kept. Example: JOÃO's #1 loses the
        ' apostrophe (JOÃOs #1), Ã becomes A (JOAOs #1), # is dropped (JOAOs 1), and the result is
        ' 'JOAOS 1'.
        Try

            ' In VB, comparing a String with Nothing using = is also true for "", so both null and
            ' empty input return the empty SQL literal '' here. The Else branch below therefore
            ' only ever runs for non-empty text.
            If Texto = Nothing Then
                C_Texto = "''"
                Exit Function
            End If

            If Texto = "" Then
                C_Texto = "''"
            Else
                ' Single and double quotes are stripped so that no quote character is left inside
                ' the returned literal to end it early.
                Texto = Replace(Texto, "'", "")
                Texto = Replace(Texto, Chr(0), "")
                Texto = Replace(Texto, Chr(34), "")
                Texto = Replace(Texto, "A", "A")
                Texto = Replace(Texto, "Á", "A")
                Texto = Replace(Texto, "À", "A")
                Texto = Replace(Texto, "Ã", "A")
                Texto = Replace(Texto, "É", "E")
                Texto = Replace(Texto, "È", "E")
                Texto = Replace(Texto, "E", "E")
                Texto = Replace(Texto, "Ì", "I")
                Texto = Replace(Texto, "Í", "I")
                Texto = Replace(Texto, "Ó", "O")
                Texto = Replace(Texto, "Ò", "O")
                Texto = Replace(Texto, "Ô", "O")
                Texto = Replace(Texto, "Õ", "O")
                Texto = Replace(Texto, "Ú", "U")
                Texto = Replace(Texto, "Ù", "U")
                Texto = Replace(Texto, "Ç", "C")
                Texto = Replace(Texto, "!", "")
                Texto = Replace(Texto, Chr(34), "")
                Texto = Replace(Texto, "#", "")
                Texto = Replace(Texto, "$", "")
                Texto = Replace(Texto, "%", "")
                Texto = Replace(Texto, "&", "")
                Texto = Replace(Texto, "'", "")
                Texto = Replace(Texto, "(", "")
                Texto = Replace(Texto, ")", "")
                Texto = Replace(Texto, "*", "")
                Texto = Replace(Texto, "+", "")
                Texto = Replace(Texto, ",", "")
                Texto = Replace(Texto, "-", "")
                Texto = Replace(Texto, ".", "")
                Texto = Replace(Texto, "/", "")
                Texto = Replace(Texto, ":", "")
                Texto = Replace(Texto, ";", "")
                Texto = Replace(Texto, "<", "")
                Texto = Replace(Texto, "=", "")
                Texto = Replace(Texto, ">", "")
                Texto = Replace(Texto, "?", "")
                Texto = Replace(Texto, "@", "")

                ' Brackets, backslash, caret, underscore, backtick, braces, pipe and tilde are
                ' also removed. Spaces are left alone, so the words of multi-word text stay
                ' separated.
                Texto = Replace(Texto, "[", "")
                Texto = Replace(Texto, "\", "")
                Texto = Replace(Texto, "]", "")
                Texto = Replace(Texto, "^", "")
                Texto = Replace(Texto, "_", "")
                Texto = Replace(Texto, "`", "")
                Texto = Replace(Texto, "{", "")
                Texto = Replace(Texto, "|", "")
                Texto = Replace(Texto, "}", "")
                Texto = Replace(Texto, "~", "")
                Texto = Replace(Texto, "]", "")
                Texto = Replace(Texto, "[", "")

                If IsNothing(Texto) Then Texto = " "
                ' The upper-casing happens after the accent replacements, and those replacements
                ' only list capital letters. Wrapping in single quotes makes the result ready to
                ' be concatenated into SQL as a string value.
                C_Texto = "'" & Convert.ToString(Texto).ToUpper & "'"
            End If

        Catch ex As Exception
            ' If an exception occurs, the user sees its message and the function returns Nothing,
            ' because the return variable was never assigned.
            MsgBox(ex.Message)
        End Try
    End Function
    ''' <summary>
    ''' Shows the instance dialog modally and only inspects its effect once the dialog has closed.
    ''' It returns True when the database name, user and password fields read through
    ''' Frm_FuncoesFerramentas are all non-blank after trimming, so the dialog is expected to fill
    ''' those fields.
    ''' </summary>
    Public Function carregaFRM_Instancia() As Boolean
        carregaFRM_Instancia = False
        Try
            Dim form As New FRM_InstanciaBD
            form.ShowDialog()
            ' And, unlike AndAlso, evaluates all three operands. If any field is Nothing, .Trim
            ' throws, the Catch runs, and the result stays False as set at the start.
            If Not Frm_FuncoesFerramentas.nomeBD_Colibri.Trim.Length = 0 And _
                Not Frm_FuncoesFerramentas.usuarioBD_Colibri.Trim.Length = 0 And _
                Not Frm_FuncoesFerramentas.senhaBD_Colibri.Trim.Length = 0 _
                 Then
                carregaFRM_Instancia = True
            Else
                carregaFRM_Instancia = False

            End If

        Catch ex As Exception
            ' Errors are both shown to the user and recorded through MontaInsertErro. The function
            ' then returns False.
            ClassesMisterChefNet.ClasseFuncoesGerais.MontaMsgErro(ex.Message, True)
            ClassesMisterChefNet.ClasseFuncoesGerais.MontaInsertErro(ex.Message)
        End Try
    End Function

    ''' <summary>
    ''' Attaches the main database, whose name comes from Config.dtBaseMDB, and the photos database,
    ''' each from its fixed data file and log file.
    ''' </summary>
    Private Sub btnMenuSQLAtacha_ItemClick(ByVal sender As System.Object, ByVal e As DevExpress.XtraBars.ItemClickEventArgs) Handles btnMenuSQLAtacha.ItemClick
        Try

            Dim MisterChefNet As Boolean = False
            Dim MisterChefNetFotos As Boolean = False


            ' The two attach calls do not depend on each other: a failure on the first only shows
            ' an error box, and the second is still attempted.
            If Not DBUtil.AtacharSQL(Config.dtBaseMDB, "C:\Ms\MisterChefNet\Dados\MISTERCHEFNET.MDF", "C:\Ms\MisterChefNet\Dados\MISTERCHEFNET_log.LDF") Then
                MsgBox("Erro ao tentar atachar MISTERCHEFNET !", MsgBoxStyle.Critical, "Ferramentas.net")
            Else
                MisterChefNet = True
            End If

            If Not DBUtil.AtacharSQL("MISTERCHEFNETFOTOS", "C:\Ms\MisterChefNet\Dados\MISTERCHEFNETFOTOS.MDF", "C:\Ms\MisterChefNet\Dados\MISTERCHEFNETFOTOS_log.LDF") Then
                MsgBox("Erro ao tentar atachar MISTERCHEFNETFOTOS !", MsgBoxStyle.Critical, "Ferramentas.net")
            Else
                MisterChefNetFotos = True
            End If

            ' When both attaches fail, no summary appears; the user sees only the two error boxes.
            ' Any exception in this handler is discarded silently.
            If MisterChefNet And MisterChefNetFotos Then
                MsgBox("(MISTERCHEFNET) e (MISTERCHEFNETFOTOS) ATACHADOS com sucesso !", MsgBoxStyle.Information, "Ferramentas.net")
            ElseIf MisterChefNet And Not MisterChefNetFotos Then
                MsgBox("(MISTERCHEFNET) ATACHADO com sucesso !", MsgBoxStyle.Information, "Ferramentas.net")
            ElseIf Not MisterChefNet And MisterChefNetFotos Then
                MsgBox("(MISTERCHEFNETFOTOS) ATACHADO com sucesso !", MsgBoxStyle.Information, "Ferramentas.net")
            End If

        Catch ex As Exception

        End Try
    End Sub
    ''' <summary>
    ''' Detaches both databases and backs up the main database's files. The wait cursor stays on
    ''' until the summary message, and the Finally restores it on every exit path.
    ''' </summary>
    Private Sub btnMenuSQLDesatacha_ItemClick(ByVal sender As System.Object, ByVal e As DevExpress.XtraBars.ItemClickEventArgs) Handles btnMenuSQLDesatacha.ItemClick
        Me.Cursor = Cursors.WaitCursor
        Try
            Dim MisterChefNet As Boolean = False
            Dim MisterChefNetFotos As Boolean = False

            ' The backup copy is made only after a successful detach, that is, once the files are
            ' no longer attached to the server. If the detach fails, no backup is taken.
            If Not DBUtil.DesatacharSQL(Config.dtBaseMDB, False) Then
                MsgBox("Erro ao tentar DESATACHAR MISTERCHEFNET !", MsgBoxStyle.Exclamation, "Ferramentas.net")
            Else

                Dim caminho As String = "C:\Ms\Misterchefnet\Dados\Backup\"

                Dim conint As New ClassesMisterChefNet.ClassesInternet
                conint.VerificaCaminho(caminho)

                ' The subfolder name is day, month, year, hour, minute and second, separated by
                ' spaces and not zero-padded. Two runs within the same second produce the same
                ' folder. File.Copy without its overwrite argument fails when the target file
                ' already exists, and that failure leads to the backup error below.
                caminho = caminho & Now.Day & " " & Now.Month & " " & Now.Year & " " & Now.Hour & " " & Now.Minute & " " & Now.Second
                conint.VerificaCaminho(caminho)

                Try

                    ' The data file and its log file are copied as a pair into the stamped folder.
                    System.IO.File.Copy("C:\Ms\Misterchefnet\Dados\MISTERCHEFNET.MDF", caminho & "\MISTERCHEFNET.MDF")
                    System.IO.File.Copy("C:\Ms\Misterchefnet\Dados\MISTERCHEFNET_log.LDF", caminho & "\MISTERCHEFNET_log.LDF")

                Catch ex As Exception
                    MsgBox("Erro ao fazer backup!", MsgBoxStyle.Critical, "Ferramentas.net")
                    ' If the copy fails, the handler returns at once. The photos database is then
                    ' not detached and no summary is shown, although the Finally still resets the
                    ' cursor.
                    Exit Sub
                End Try

                MisterChefNet = True

            End If

            ' The photos database is detached whether or not the main database was, except when
            ' the backup exit above has already left the handler.
            If Not DBUtil.DesatacharSQL("MISTERCHEFNETFOTOS", False) Then
                MsgBox("Erro ao tentar DESATACHAR MISTERCHEFNETFOTOS !", MsgBoxStyle.Exclamation, "Ferramentas.net")
            Else
                MisterChefNetFotos = True
            End If

            Me.Cursor = Cursors.Default

            If MisterChefNet And MisterChefNetFotos Then
                MsgBox("(MISTERCHEFNET) e (MISTERCHEFNETFOTOS) DESATACHADOS com sucesso !", MsgBoxStyle.Information, "Ferramentas.net")
            ElseIf MisterChefNet And Not MisterChefNetFotos Then
                MsgBox("(MISTERCHEFNET) DESATACHADO com sucesso !", MsgBoxStyle.Information, "Ferramentas.net")
            ElseIf Not MisterChefNet And MisterChefNetFotos Then
                MsgBox("(MISTERCHEFNETFOTOS) DESATACHADO com sucesso !", MsgBoxStyle.Information, "Ferramentas.net")
            End If

        Catch ex As Exception
            MsgBox(ex.Message)
        Finally
            Me.Cursor = Cursors.Default
        End Try
    End Sub

    ''' <summary>
    ''' Launches the engine setup with the SA password read from the ini file's Ferramentas section,
    ''' network protocols enabled, and SQL security mode. Process.Start returns without waiting for
    ''' the setup to finish.
    ''' </summary>
    Private Sub btnMenuInstalaMSDE_ItemClick(ByVal sender As System.Object, ByVal e As DevExpress.XtraBars.ItemClickEventArgs) Handles btnMenuInstalaMSDE.ItemClick
        Try
            Dim oProcess As System.Diagnostics.Process = System.Diagnostics.Process.Start("C:\Ms\MisterChefNet\sql2ksp3\MSDE\Setup", "SAPWD=" & Config.LeDadoArquivoIni("Ferramentas", "Senha SA", "SA_PASSWORD_PLACEHOLDER", "C:\Ms\MisterChefNet\Misterchefnet.ini") & " DISABLENETWORKPROTOCOLS=0 SECURITYMODE=SQL")
        Catch ex As Exception
            MsgBox(ex.Message, MsgBoxStyle.Critical, "Ferramentas.net")
        End Try

    End Sub

    ''' <summary>
    ''' Like the maintenance handlers that follow, this one delegates to a single routine on the
    ''' form and discards any exception it raises.
    ''' </summary>
    Private Sub btnMenuManutencaoZeraEstoque_ItemClick(ByVal sender As System.Object, ByVal e As DevExpress.XtraBars.ItemClickEventArgs) Handles btnMenuManutencaoZeraEstoque.ItemClick
        Try

            ZeraEstoque()

        Catch ex As Exception
        End Try
    End Sub

    Private Sub btnMenuManutencaoZeraEstoqueAuxiliar_ItemClick(ByVal sender As System.Object, ByVal e As DevExpress.XtraBars.ItemClickEventArgs) Handles btnMenuManutencaoZeraEstoqueAuxiliar.ItemClick
        Try

            ZeraEstoqueAuxiliar()

        Catch ex As Exception
        End Try
    End Sub

    Private Sub btnMenuManutencaoLimparEstoqueAuxiliar_ItemClick(ByVal sender As System.Object, ByVal e As DevExpress.XtraBars.ItemClickEventArgs) Handles btnMenuManutencaoLimparEstoqueAuxiliar.ItemClick
        Try

            EliminarEstoqueAuxiliar()

        Catch ex As Exception
        End Try
    End Sub

    Private Sub btnMenuManutencaoZeraEncomendado_ItemClick(ByVal sender As System.Object, ByVal e As DevExpress.XtraBars.ItemClickEventArgs) Handles btnMenuManutencaoZeraEncomendado.ItemClick
        Try
            ZeraEncomendado()

        Catch ex As Exception
        End Try
    End Sub

    Private Sub btnMenuManutencaoLimparCaixa_ItemClick(ByVal sender As System.Object, ByVal e As DevExpress.XtraBars.ItemClickEventArgs) Handles btnMenuManutencaoLimparCaixa.ItemClick

        Try
            ZeraCaixaAberto()
        Catch ex As Exception

        End Try
    End Sub

    ''' <summary>
    ''' This handler is bound to btnMenuManutencaoLimparFaturamentoProduto and runs
    ''' FaturamentoLimpeza. The rename menu item is handled separately by btnMenuRenomeia_ItemClick.
    ''' </summary>
    Private Sub btMenuRenomeia_ItemClick(ByVal sender As System.Object, ByVal e As DevExpress.XtraBars.ItemClickEventArgs) Handles btnMenuManutencaoLimparFaturamentoProduto.ItemClick
        Try
            FaturamentoLimpeza()

        Catch ex As Exception
        End Try
    End Sub

    ''' <summary>
    ''' This handler is bound to btnMenuManutencaoAlterarTaxaEntrega and runs UpdateTaxaEntrega.
    ''' </summary>
    Private Sub btnMenuManutencaoLimparAssinadas_ItemClick(ByVal sender As System.Object, ByVal e As DevExpress.XtraBars.ItemClickEventArgs) Handles btnMenuManutencaoAlterarTaxaEntrega.ItemClick
        Try
            UpdateTaxaEntrega()

        Catch ex As Exception
        End Try
    End Sub

    Private Sub btnMenuDefine_vinculo_Plano_Contas_ItemClick(ByVal sender As System.Object, ByVal e As DevExpress.XtraBars.ItemClickEventArgs) Handles btnMenuDefine_vinculo_Plano_Contas.ItemClick

        Try
            ' The wait cursor is set before the confirmation prompt, so it is already showing
            ' while the question is on screen. The Finally resets it whatever the answer.
            Me.Cursor = Cursors.WaitCursor
            If MsgBox("Definir Vinculo para os planos de contas usados em comum nas tabelas ([Formas de Pagamento], [Estoque] e [Contas a Pagar])? ", MsgBoxStyle.Question + MsgBoxStyle.YesNo, "Ferramentas") = MsgBoxResult.Yes Then
                ' The routine reports failure by returning False, and only that case produces the
                ' error box. A True result shows no message.
                If Not Ajuste_Vinculo_Plano_de_Contas() Then
                    MsgBox("Erro ao ajustar plano de contas", MsgBoxStyle.Critical, "Franquias")
                End If
            End If

        Catch ex As Exception
            MsgBox(ex.Message)
        Finally
            Me.Cursor = Cursors.Default
        End Try

    End Sub

    Private Sub btnMenuZerarControleAbertura_ItemClick(ByVal sender As System.Object, ByVal e As DevExpress.XtraBars.ItemClickEventArgs) Handles btnMenuZerarControleAbertura.ItemClick
        Try
            If MsgBox("Zerar o controle de abertura de caixa ?", MsgBoxStyle.Question + MsgBoxStyle.YesNo, "Ferramentas.net") = MsgBoxResult.Yes Then
                ' After confirmation, deletes every row of [Abertura Controle] on the local data
                ' connection. The success message appears only when QueryExecuteBD returns True.
                If DBUtil.QueryExecuteBD(Config.ConexaoDadosLocal, "DELETE FROM [Abertura Controle]", False, True, False) Then
                    MsgBox("Controle de abertura de caixa zerado !", MsgBoxStyle.Information, "Ferramentas.net")
                End If
            End If
        Catch ex As Exception

        End Try
    End Sub

    Private Sub btnMenuManutencaoArquivoMDBProduto_ItemClick(ByVal sender As System.Object, ByVal e As DevExpress.XtraBars.ItemClickEventArgs) Handles btnMenuManutencaoArquivoMDBProduto.ItemClick
        Try
            ArquivoEstoqueMDB()
        Catch ex As Exception

        End Try
    End Sub

    Private Sub btnMenuManutencaoAjustaNumeroFechamento_ItemClick(ByVal sender As System.Object, ByVal e As DevExpress.XtraBars.ItemClickEventArgs) Handles btnMenuManutencaoAjustaNumeroFechamento.ItemClick
        Try
            AjustaNumeroFechamento()
        Catch ex As Exception

        End Try
    End Sub

    Private Sub btnMenuManutencaoImportaCEP_ItemClick(ByVal sender As System.Object, ByVal e As DevExpress.XtraBars.ItemClickEventArgs) Handles btnMenuManutencaoImportaCEP.ItemClick
        Try
            ImportaRuaCEP()
        Catch ex As Exception

        End Try
    End Sub

    ''' <summary>
    ''' DesconverteTaxaEntrega here and ConverteTaxaEntrega in the next handler are separate menu
    ''' items, and either can be chosen independently of the other.
    ''' </summary>
    Private Sub btnMenuManutencaoDesconverteTaxaEntrega_ItemClick(ByVal sender As System.Object, ByVal e As DevExpress.XtraBars.ItemClickEventArgs) Handles btnMenuManutencaoDesconverteTaxaEntrega.ItemClick
        Try
            DesconverteTaxaEntrega()
        Catch ex As Exception

        End Try
    End Sub

    Private Sub btnMenuManutencaoConverteTaxaEntrega_ItemClick(ByVal sender As System.Object, ByVal e As DevExpress.XtraBars.ItemClickEventArgs) Handles btnMenuManutencaoConverteTaxaEntrega.ItemClick
        Try
            ConverteTaxaEntrega()
        Catch ex As Exception

        End Try
    End Sub

    Private Sub btnMenuManutencaoAJustaAberturaCaixa_ItemClick(ByVal sender As System.Object, ByVal e As DevExpress.XtraBars.ItemClickEventArgs) Handles btnMenuManutencaoAJustaAberturaCaixa.ItemClick
        Try
            AjustaDataAberturaCaixa()
        Catch ex As Exception

        End Try
    End Sub

    Private Sub btnMenuManutencaoLimpaCaixasUso_ItemClick(ByVal sender As System.Object, ByVal e As DevExpress.XtraBars.ItemClickEventArgs) Handles btnMenuManutencaoLimpaCaixasUso.ItemClick
        Try
            LimparCaixasUso()
        Catch ex As Exception

        End Try
    End Sub

    Private Sub btnMenuManutencaoJuntarBanco_ItemClick(ByVal sender As System.Object, ByVal e As DevExpress.XtraBars.ItemClickEventArgs) Handles btnMenuManutencaoJuntarBanco.ItemClick
        Try
            JuntarBancoDados()
        Catch ex As Exception

        End Try
    End Sub

    Private Sub btnMenuManutencaoAjustaProdutoPeltebex_ItemClick(ByVal sender As System.Object, ByVal e As DevExpress.XtraBars.ItemClickEventArgs) Handles btnMenuManutencaoAjustaProdutoPeltebex.ItemClick
        Try
            AjustaProdutoPeltebex()
        Catch ex As Exception

        End Try
    End Sub

    Private Sub btnMenuManutencaoAjustaDataMovimento_ItemClick(ByVal sender As System.Object, ByVal e As DevExpress.XtraBars.ItemClickEventArgs) Handles btnMenuManutencaoAjustaDataMovimento.ItemClick
        Try
            AjustarDataMovimento()
        Catch ex As Exception

        End Try
    End Sub

    Private Sub btnMenuManutencaoTrocaLoja_ItemClick(ByVal sender As System.Object, ByVal e As DevExpress.XtraBars.ItemClickEventArgs) Handles btnMenuManutencaoTrocaLoja.ItemClick
        Try
            TrocaLojaBancoDados()
        Catch ex As Exception

        End Try
    End Sub

    ''' <summary>
    ''' Opens the rename window modally, so this handler does not continue until that window closes.
    ''' </summary>
    Private Sub btnMenuRenomeia_ItemClick(ByVal sender As System.Object, ByVal e As DevExpress.XtraBars.ItemClickEventArgs) Handles btnMenuRenomeia.ItemClick
        Try
            Dim frm As New Frm_Renomeia
            frm.ShowDialog()
        Catch ex As Exception

        End Try
    End Sub

    ''' <summary>
    ''' Opens the support copy window modally. Any exception raised while creating or showing it is
    ''' dropped.
    ''' </summary>
    Private Sub btnMenuSuporteCopiarBancoParaEnvio_ItemClick(ByVal sender As System.Object, ByVal e As DevExpress.XtraBars.ItemClickEventArgs) Handles btnMenuSuporteCopiarBancoParaEnvio.ItemClick
        Try
            Dim frm As New FRM_Suporte_Copia_Banco_Dados
            frm.ShowDialog()
        Catch ex As Exception

        End Try
    End Sub

    ''' <summary>
    ''' Unlike the other maintenance items, this one calls a routine through Frm_FuncoesFerramentas
    ''' rather than a method of this form.
    ''' </summary>
    Private Sub btnMenuVisitaMensalMaster_ItemClick(ByVal sender As System.Object, ByVal e As DevExpress.XtraBars.ItemClickEventArgs) Handles btnMenuVisitaMensalMaster.ItemClick
        Try
            Frm_FuncoesFerramentas.TelaVisitaMensalTELSAREX()
        Catch ex As Exception

        End Try
    End Sub

    ''' <summary>
    ''' Calls TrocaBandoDados, which is a different routine from the TrocaLojaBancoDados used by the
    ''' store-switch item above.
    ''' </summary>
    Private Sub btnMenuTrocaBanco_ItemClick(ByVal sender As System.Object, ByVal e As DevExpress.XtraBars.ItemClickEventArgs) Handles btnMenuTrocaBanco.ItemClick
        Try
            TrocaBandoDados()
        Catch ex As Exception

        End Try
    End Sub

End Class
