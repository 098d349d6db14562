' Shared helpers for the sales and back-office forms: they keep a two-level chart-of-accounts pair
' of fields in step, move a sale number's items to another number through a transfer dialog, open
' the Z-reduction register under a temporarily switched user and WEB setting, compute average cost
' and margin-based sale prices, save and restore grid layouts as XML, and convert loosely typed
' values. Most data lookups go through a ComCLS query call and then read ComCLS.Retorno1..3, so
' each result must be read before the next ComCLS call overwrites it. PlanoContasSelect and
' PlanoUmEdita share LimpaPlano2 and UltimoPlano1. Most errors are shown in a message box or
' ignored, and the function's default return value stands.
Imports ClassesDraveDex.BancoDados.Dados
Imports ClassesDraveDex.BancoDados.Util
Imports ClassesDraveDex.Configuracoes
Imports System.Web
Imports System.Security.Cryptography
Imports Util

Partial Public Module FuncoesDados

    ''' <summary>
    ''' Promotion licence flag; ComPromo simply reports it.
    ''' </summary>
    Public Licenca_Promo As Boolean

    ''' <summary>
    ''' Runs after the user picks a level-2 account. It fills the level-1 field from the chosen
    ''' account's parent, or else decides whether the level-1 field must be blanked. Returns True
    ''' when it handled the pick. It returns False when the count query fails, and also when the
    ''' count has a value and the level-2 text did not change.
    ''' </summary>
    Public Function PlanoContasSelect(PlanoObjeto1 As Object, PlanoObjeto2 As Object, TextoPlano1 As String, TextoPlano2 As String) As Boolean

        PlanoContasSelect = False

        Try

            ' The level-2 text is captured before the chooser opens, so comparing it with
            ' PlanoObjeto2.Text afterwards shows whether the user picked a different item.
            Dim ValorAntes As String = TextoPlano2

            TelaEscolheItem("PlanoContas2", PlanoObjeto2, TextoPlano1, True, "", "")

            CampoPlanoUm(Config.ConexaoDados, PlanoObjeto2.Text, Config.TemWEB)

            ' Retorno1 here is the parent code that CampoPlanoUm found for the chosen level-2
            ' account.
            If SeNullo(ComCLS.Retorno1) <> "" Then

                LimpaPlano2 = False
                PlanoObjeto1.Text = ComCLS.Retorno1

                'guarda o plano um do ultimo select para ver se mudou
                UltimoPlano1 = ComCLS.Retorno1

                'limpa o item do plano2 se vier da consulta e ele tiver a configuração
                LimpaPlano2 = True

                Return True

            End If

            ' Counts the accounts whose [Plano 1] is the code of the level-1 account named in
            ' PlanoObjeto1.
            If ComCLS.CampoOptional(Config.ConexaoDados, "SELECT COUNT(*) as [Valor] FROM [Plano de Contas] WHERE [Plano 1] = " + "(SELECT TOP 1 [Código Conta] FROM [Plano de Contas] WHERE [Nome Conta] = " + crtTexto(PlanoObjeto1.Text) + " And [Número Plano] = 1)", Config.TemWEB, True, "Valor") = False Then
                Return False
            End If

            If SeNullo(ComCLS.Retorno1) = "" Then

                LimpaPlano2 = False

                ' The level-1 field is cleared only when it is empty and the level-2 choice
                ' changed.
                If PlanoObjeto1.Text = "" And ValorAntes <> PlanoObjeto2.Text Then
                    LimpaeFoco(PlanoObjeto1, False)
                End If

                Return True

            Else
                ' The count has a value and the level-2 choice changed, so the level-1 field is
                ' blanked and focused so the user picks it again.
                If ValorAntes <> PlanoObjeto2.Text Then

                    LimpaPlano2 = False

                    EmBranco(PlanoObjeto1)
                    LimpaeFoco(PlanoObjeto1, False)
                    LimpaPlano2 = False
                    Return True

                End If
            End If

        Catch ex As Exception

            MsgBox(ex.Message)

        End Try

    End Function

    ''' <summary>
    ''' Runs after the level-1 field is edited. It sets LimpaPlano2 to tell whether the level-2
    ''' field should be cleared, and it always records AtualPlano1 as UltimoPlano1 on success. Each
    ''' branch below is decided by a count query.
    ''' </summary>
    Public Function PlanoUmEdita(AtualPlano1 As String, AtualPlano2 As String, PlanoObjeto1 As Object, PlanoObjeto2 As Object) As Boolean

        PlanoUmEdita = False

        Try

            ' If no level-1 account has this name, @Codigo_1 stays NULL and the count matches no
            ' rows.
            If ComCLS.CampoOptional(Config.ConexaoDados, "DECLARE @Codigo_1 [NVARCHAR](100) SELECT @Codigo_1 = [Código Conta] FROM [Plano de Contas] WHERE [Nome Conta] = " + crtTexto(AtualPlano1) + " And [Número Plano] = 1  SELECT COUNT(*) as [Valor] FROM [Plano de Contas] WHERE [Plano 1] = @Codigo_1 And [Número Plano] = 2", Config.TemWEB, True, "Valor") = False Then
                Return False
            End If

            ' With no level-2 children counted, the level-2 field is flagged for clearing only if
            ' the current level-2 account has a parent.
            If SeNullo(ComCLS.Retorno1) = Nullo Then

                If ComCLS.CampoOptional(Config.ConexaoDados, "SELECT [Plano 1] FROM [Plano de Contas] WHERE [Nome Conta] =  " + crtTexto(AtualPlano2) + " And [Número Plano] = 2", Config.TemWEB, True, "Plano 1") = False Then
                    Return False
                End If

                If SeNullo(ComCLS.Retorno1) <> Nullo Then

                    LimpaPlano2 = True

                    UltimoPlano1 = AtualPlano1

                    Return True

                End If

                LimpaPlano2 = False

                UltimoPlano1 = AtualPlano1

                Return True

            End If

            ' Counts whether the current level-2 account belongs to the new level-1 account.
            If ComCLS.CampoOptional(Config.ConexaoDados, "DECLARE @Codigo_1 [NVARCHAR](100) SELECT @Codigo_1 =[Código Conta] FROM [Plano de Contas] WHERE [Nome Conta] = " + crtTexto(AtualPlano1) + " And [Número Plano] = 1 SELECT COUNT(*) as [Valor] FROM [Plano de Contas] WHERE [Plano 1] = @Codigo_1 AND [Nome Conta] = " + crtTexto(AtualPlano2), Config.TemWEB, True, "Valor") = False Then
                Return False
            End If

            ' The level-2 account does not belong to the new level-1 account, so its text is
            ' cleared here.
            If SeNullo(ComCLS.Retorno1) = Nullo Then

                PlanoObjeto2.Text = Nullo

                LimpaPlano2 = True

                UltimoPlano1 = AtualPlano1

                Return True

            End If

            ' The level-2 field is kept only if the level-1 field is unchanged since the last
            ' call. For example, if UltimoPlano1 is "A", re-entering "A" gives False and entering
            ' "B" gives True.
            If AtualPlano1 = UltimoPlano1 Then

                LimpaPlano2 = False

                UltimoPlano1 = AtualPlano1

            Else

                LimpaPlano2 = True

                UltimoPlano1 = AtualPlano1

            End If

            Return True

        Catch ex As Exception

            MsgBox(ex.Message)

        End Try

    End Function

    ''' <summary>
    ''' Validates the destination number and then opens FRM_Vendas_Transferencias to move items from
    ''' NumeroOrigem. Returns the dialog's FinalizouItem. Each validation failure returns False,
    ''' with a message for the simple checks.
    ''' </summary>
    Public Function TransfereNumeroNovo(NumeroOrigem As String, NumeroDestino As String, guidVendaGravar As String) As Boolean

        Dim Abriu_Transferencia As Boolean = False

        Dim orgNumeroDestino As String = NumeroDestino

        TransfereNumeroNovo = False

        Try

            If SeVazio(NumeroDestino) Then

                MsgBox("Informe o destino !", MsgBoxStyle.Exclamation, Config.paf_nome)


                Exit Function
            End If

            If SeZero(NumeroDestino) Then

                MsgBox("Destino inválido !", MsgBoxStyle.Exclamation, Config.paf_nome)

                Exit Function
            End If

            ' Origin and destination are compared after CDbl2 conversion rather than as text.
            If CDbl2(NumeroOrigem) = CDbl2(NumeroDestino) Then

                MsgBox("Transferência inválida, origem igual ao destino !", MsgBoxStyle.Exclamation, Config.paf_nome)

                Exit Function
            End If

            If ComCLS.ValidaNumeroMC(NumeroDestino, True, ComCLS.FrmVenda) = False Then
                Return False
            End If

            ' A non-empty result from ValidaNumeroAgrupada means the destination is part of a
            ' group, and Retorno1 replaces it. orgNumeroDestino still holds the number the user
            ' typed.
            If SeVazio(ComCLS.ValidaNumeroAgrupada(Config.ConexaoDados, NumeroDestino)) = False Then


                NumeroDestino = ComCLS.Retorno1

                FrmEvento()
            End If

            If ComCLS.ValidaNumeroFechado(Config.ConexaoDados, NumeroDestino) Then

                MsgBox("Transferência inválida, destino fechado !", MsgBoxStyle.Exclamation, Config.paf_nome)

                Exit Function
            End If


            ' Abriu_Transferencia becomes True only after this status check succeeds, so the
            ' Finally block calls StatusNumeroDelete only for a status that was claimed. It uses
            ' the same, possibly replaced, NumeroDestino.
            If ComCLS.ValidaStatusNumero(Config.ConexaoDados, NumeroDestino, Config.TerminalNumero, ComCLS.FrmVenda, True, False) = False Then Return False

            Abriu_Transferencia = True

            Dim FrmTrans As New FRM_Vendas_Transferencias
            FrmTrans.FinalizouItem = False

            FrmTrans.NumeroOrigem = NumeroOrigem
            FrmTrans.NumeroDestino = NumeroDestino
            FrmTrans.orgNumeroDestino = orgNumeroDestino
            ' The GUID passed to the dialog comes from the destination number.
            FrmTrans.GuidVendaGravar = ComCLS.GetGuidVenda(C_dblCampo(NumeroDestino))

            FrmTrans.ShowDialog()

            FrmEvento()

            If FrmTrans.FinalizouItem Then

                TransfereNumeroNovo = True

            Else

                TransfereNumeroNovo = False
            End If

        Catch ex As Exception
            MsgBox(ex.Message)
        Finally
            If Abriu_Transferencia Then
                ComCLS.StatusNumeroDelete(Config.ConexaoDados, NumeroDestino, Config.TerminalNumero, ComCLS.FrmVenda, False, False)
            End If
        End Try
    End Function


    ''' <summary>
    ''' Opens the Z-reduction register. The steps are: save the logged user, optionally prompt for a
    ''' password and switch user, confirm access, switch Config.TemWEB, change the default store,
    ''' show the form, then restore everything in reverse order. Returns True only if the final user
    ''' restore succeeds.
    ''' </summary>
    Function TelaCadastroReducaoZ(arzPWD As Boolean, TemWEB As Boolean) As Boolean

        TelaCadastroReducaoZ = False

        Dim TrocouWEB As Boolean = False

        Try

            If Not UsuarioArmazenaLogado() Then Return False

            If arzPWD Then
                If Not TelaPassword(False, "CADASTRO DE DADOS DE REDUÇÃO Z", "Visualizar", True) Then Return False
                If Not UsuarioTrocaLogado() Then Return False
            End If

            ' Access is denied here, so the user saved earlier is put back before leaving.
            If Not ComCLS.acessoConfirma("CADASTRO DE DADOS DE REDUÇÃO Z", Config.ConfigUsuarioCodigo, "", 0, 0, 0, 1, True) Then
                VoltaUsuarioLogado()
                Return False
            End If

            ' Once TrocouWEB is True, the Finally block restores the WEB setting and the user on
            ' any later early exit or exception.
            If ValorTemOriginalWEB() Then
                'troca o padrão para web
                Config.TemWEB = TemWEB
                TrocouWEB = True
            Else
                'sai
                Return False
            End If

            If Not TrocaLojaPadrao() Then Return False

            Dim FRM As New FRM_Cadastro_Ultima_Z

            ' The insert, update and delete permissions are read from ComCLS.Retorno1..3 as the
            ' preceding calls left them.
            FRM.arzINSERT = ComCLS.Retorno1
            FRM.arzUPDATE = ComCLS.Retorno2
            FRM.arzDELETE = ComCLS.Retorno3

            FRM.ShowDialog()

            If Not TrocaLojaPadrao() Then Return False

            ' TrocouWEB is cleared before the normal restore so the Finally block does not restore
            ' a second time.
            TrocouWEB = False
            If Not VoltaTemOriginalWEB() Then Return False

            If VoltaUsuarioLogado() Then

                TelaCadastroReducaoZ = True

            Else

                TelaCadastroReducaoZ = False

            End If

        Catch ex As Exception
            MsgBox(ex.Message)
        Finally
            If TrocouWEB Then
                VoltaTemOriginalWEB()
                VoltaUsuarioLogado()
            End If
        End Try

    End Function

    ''' <summary>
    ''' Returns a weighted average price: (Valor_Origem + Quantidade_Origem × Preco_Origem) /
    ''' (Quantidade_Destino + Quantidade_Origem). For example, 100, 10, 12 and 5 give 220/15, about
    ''' 14.67, before FormataPreco. Returns "" on any error.
    ''' </summary>
    Function CalculaPrecoMedio(Valor_Origem As String, Quantidade_Origem As String, Preco_Origem As String, Quantidade_Destino As String) As String

        CalculaPrecoMedio = ""

        Try


            ' The feature is on unless the [Compras] "Preco Medio" INI key is "0". A missing key
            ' defaults to "1".
            If ComCLS.CampoRetornoINI("Compras", "Preco Medio", "1", "C:\ms\dravedex\dravedex.ini") = "0" Then
                GoTo PrecoAtual

            ElseIf CDbl2(Quantidade_Destino) <= 0 Then
                GoTo PrecoAtual

            Else

                CalculaPrecoMedio = FormataPreco(CDbl2(CDbl2(Valor_Origem) + CDbl2(Quantidade_Origem) * CDbl2(Preco_Origem)) / CDbl2(CDbl2(Quantidade_Destino) + CDbl2(Quantidade_Origem)))

                Exit Function


            End If

PrecoAtual:

            CalculaPrecoMedio = FormataPreco(CDbl2(Preco_Origem))

        Catch ex As Exception

        End Try

    End Function

    ''' <summary>
    ''' With ValidaPath, Path is a folder that is created if needed, and Name is appended directly,
    ''' so Path must end with a separator. Without it, Path is the full file name. Any existing file
    ''' is deleted before the layout is written.
    ''' </summary>
    Public Function SaveLeiauteRelatorio(GridView As Object, Name As String, Path As String, Optional ValidaPath As Boolean = True) As Boolean

        SaveLeiauteRelatorio = False

        Try

            Dim FullPath As String

            If ValidaPath Then
                FullPath = Path & Name
            Else
                FullPath = Path
            End If

            If ValidaPath Then
                If Not System.IO.Directory.Exists(Path) Then
                    System.IO.Directory.CreateDirectory(Path)
                End If
            End If

            If System.IO.File.Exists(FullPath) Then
                System.IO.File.Delete(FullPath)
            End If

            ' GridView is typed Object, so SaveLayoutToXml is bound late and resolved at run time.
            GridView.SaveLayoutToXml(FullPath)

            SaveLeiauteRelatorio = True

        Catch ex As Exception
            MsgBox(ex.Message)
        End Try

    End Function

    ''' <summary>
    ''' Returns True when the layout is loaded. When the file is missing, it shows a message and
    ''' returns True if AlertaNaoEcontrado is set, or returns False silently otherwise.
    ''' </summary>
    Public Function RestoreLeiauteRelatorio(GridView As Object, Path As String, Optional AlertaNaoEcontrado As Boolean = False) As Boolean

        RestoreLeiauteRelatorio = False

        Try

            If Not System.IO.File.Exists(Path) Then

                If AlertaNaoEcontrado = True Then
                    MsgBox("Arquivo de Leiaute não encontrado", MsgBoxStyle.Exclamation, Config.paf_nome)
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
    ''' Returns the chosen folder, or "" on cancel or error.
    ''' </summary>
    Public Function ProcuraPastaSalvar(DiretorioInicial As String) As String

        ProcuraPastaSalvar = ""

        Try

            Dim FolderDlg As New FolderBrowserDialog()
            FolderDlg.SelectedPath = DiretorioInicial
            FolderDlg.ShowNewFolderButton = True
            FolderDlg.RootFolder = Environment.SpecialFolder.Desktop
            FolderDlg.Description = "Selecione a pasta para salvar o banco de dados."

            ' Show the FolderBrowserDialog. 
            If FolderDlg.ShowDialog() = DialogResult.OK Then

                ProcuraPastaSalvar = FolderDlg.SelectedPath

            Else

                ProcuraPastaSalvar = ""

            End If

        Catch ex As Exception

        End Try
    End Function

    ''' <summary>
    ''' Sets the stored sale price to purchase price × (1 + margin/100). A non-empty Margem
    ''' overrides the stored margin. For example, purchase 10 with margin 25 gives 12.50. Returns
    ''' False without updating when the margin or purchase price is empty or zero, or when a query
    ''' fails.
    ''' </summary>
    Public Function CalcularMargemLucro_Global(Codigo_Produto As String, Loja As String, Optional Margem As String = "") As Boolean
        CalcularMargemLucro_Global = False

        Dim Valor_Calculado As String
        Dim Margem_Buscada As String

        Dim Preco_Compra As String = ComCLS.Retorno2

        Try

            If Not ComCLS.CampoOptional(Config.ConexaoDados, "SELECT [Margem Lucro], [Preço Compra] FROM Estoque WHERE [Código Produto]=" + CStr(CDbl2(Codigo_Produto)) + " AND [Loja]=" + crtTexto(Loja), Config.TemWEB, True, "Margem Lucro", "Preço Compra") Then Exit Function

            If Not SeVazio(Margem) Then
                Margem_Buscada = Margem
            Else
                Margem_Buscada = ComCLS.Retorno1
            End If

            Preco_Compra = ComCLS.Retorno2

            If SeVazio(Margem_Buscada) Then Exit Function
            If CDbl2(Margem_Buscada) = 0 Then Exit Function

            If SeVazio(Preco_Compra) Then Exit Function
            If CDbl2(Preco_Compra) = 0 Then Exit Function

            Valor_Calculado = FormataPreco((CDbl2(Preco_Compra) + (CDbl2(Margem_Buscada) / 100) * CDbl2(Preco_Compra)))

            If Not ClassesDraveDex.BancoDados.Util.DBUtil.QueryExecuteBD(Config.ConexaoDados, "UPDATE Estoque SET [Preço Venda]=" + crtNumero(CDbl2(Valor_Calculado)) + " WHERE [Código Produto]=" + crtNumero(CDbl2(Codigo_Produto)) + " AND [Loja]=" + crtTexto(Loja), Config.TemWEB, True, False) Then Exit Function

            CalcularMargemLucro_Global = True

        Catch ex As Exception
            MsgBox(ex.Message)
        End Try

    End Function

    Public Function ComPromo() As Boolean

        ComPromo = False

        Try

            If Licenca_Promo Then
                Return True
            Else
                Return False
            End If

        Catch ex As Exception

            ClassesDraveDex.ClasseFuncoesGerais.KeyBloqueado(False)
            MsgBox(ex.Message)

        End Try

    End Function

    ''' <summary>
    ''' Deletes the file if it exists, and ignores any error.
    ''' </summary>
    Sub FileClear(arqName As String)

        Try

            If System.IO.File.Exists(arqName) Then

                System.IO.File.Delete(arqName)

            End If

        Catch ex As Exception

        End Try

    End Sub

    ''' <summary>
    ''' Nothing and blank text give 0. In VB, "" also equals Nothing. Other text is parsed with CDbl
    ''' under the current culture. A parse failure is logged and the function returns the default 0.
    ''' </summary>
    Function C_dblCampo(Campo As String) As Double
        Try
            If Campo = Nothing Then
                Return 0
            Else
                If Trim(Campo) = "" Then
                    Return 0
                Else
                    Return CDbl(Campo)
                End If
            End If
        Catch ex As Exception
            ComCLS.cErro.GravaLogErro(ex, , "Parametro = " & Campo, True)
        End Try
    End Function

    ''' <summary>
    ''' Same rules as C_dblCampo but returns a Decimal. On failure it also calls KeyBloqueado(False)
    ''' before logging.
    ''' </summary>
    Function C_decCampo(Campo As String) As Decimal
        Try
            If Campo = Nothing Then
                Return 0
            Else
                If Trim(Campo) = "" Then
                    Return 0
                Else
                    Return Convert.ToDecimal(Campo)
                End If
            End If
        Catch ex As Exception
            ClassesDraveDex.ClasseFuncoesGerais.KeyBloqueado(False)
            ComCLS.cErro.GravaLogErro(ex, , "Parametro = " & Campo, True)
        End Try
    End Function

    ''' <summary>
    ''' Returning Nothing from a Boolean function yields False, so null, DBNull and "" all give
    ''' False. Values CBool cannot convert show a message and also return False.
    ''' </summary>
    Function C_dblBoolean(Campo As Object) As Boolean
        Try
            If Campo Is Nothing OrElse Campo Is System.DBNull.Value OrElse Campo.ToString = "" Then
                Return Nothing
            Else
                Return CBool(Campo)
            End If

        Catch ex As Exception
            MsgBox(ex.Message)
        End Try

    End Function

    ''' <summary>
    ''' dsC is replaced by the query result. If RetornaDataSet throws, dsC keeps the empty DataSet
    ''' created just before and the function returns False.
    ''' </summary>
    Function RetornaConsulta(ByRef dsC As DataSet, StringConexao As String, QueryCmd As String, Optional TemWEB As Boolean = False) As Boolean

        RetornaConsulta = False

        Try

            dsC = New DataSet
            dsC = ComCLS.RetornaDataSet(StringConexao, QueryCmd, TemWEB, True)

            Return True

        Catch ex As Exception

        End Try

    End Function

    ''' <summary>
    ''' Because ValueDefault is assigned first, an exception while reading the INI file still
    ''' returns the default.
    ''' </summary>
    Public Function ReadConfig(Grupo As String, Key As String, ValueDefault As String, Optional arqName As String = "C:\ms\misterchefnet\misterchefnet.ini") As String

        ReadConfig = ValueDefault
        Try

            ReadConfig = ClassesDraveDex.ClasseFuncoesGerais.CampoLeINI(Grupo, Key, ValueDefault, arqName)

        Catch ex As Exception

            MsgBox(ex.Message)

        End Try

    End Function


End Module
