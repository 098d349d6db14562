' Shared helpers for the sales screens. They read a value through a query lookup and check that
' this terminal's session GUID still matches the one stored in the database, exiting the program
' when it does not. They also switch the fiscal menu and logos, and open the map, grouping and
' password dialogs, whose outcome is read back from module state (RetornoMesaMapa,
' ClasseFuncoesGerais.AcessoPermitido) after the dialog closes. Other helpers probe the local,
' photo and server SQL connections, calling DBUtil.AtacharSQL with fixed file paths when a local
' one fails, and reset the module-level product and total fields.
Imports System.Data.SqlClient
Imports DevExpress.XtraEditors
Imports Stimulsoft.Report
Imports Util
Imports ClassesMisterChefNet
Imports ClassesMisterChefNet.Configuracoes
Imports ClassesMisterChefNet.My
Partial Public Module FuncoesDados


#Region "Classes"
#End Region

    ''' <summary>
    ''' Runs Consulta through ComCLS.ProcuraCampos1 for NomeCampo and returns ComCLS.Retorno1 when
    ''' the lookup succeeds. If the lookup reports failure, Exit Function leaves the implicit return
    ''' value, which is Nothing. Exceptions are shown and logged through MontaMsgErro and
    ''' MontaInsertErro, and Retorno is then returned.
    ''' </summary>
    Function SelecionaIndexComboBox(ByVal Controle As Object, ByVal NomeCampo As String, ByVal Consulta As String) As String

        Dim Retorno As String = ""

        Try

            If Not ComCLS.ProcuraCampos1(NomeCampo, ConexaoFuncoesDados, Consulta, Config.TemWEB) Then
                Retorno = ""
                Exit Function
            End If

            Retorno = ComCLS.Retorno1

        Catch ex As Exception
            ClasseFuncoesGerais.MontaMsgErro(ex.Message)
            ClasseFuncoesGerais.MontaInsertErro(ex.Message)
        End Try


        Return Retorno

    End Function


    ''' <summary>
    ''' Returns True only if every GUID check passes. On a missing row or a mismatch it shows a
    ''' message and End stops the whole process, so the False result is never seen by the caller. An
    ''' exception only shows its message and returns False.
    ''' </summary>
    Function acessoControle(ByVal operador As String, ByVal guid As String, ByVal tsGuid As String) As Boolean


        acessoControle = False

        Try
            Dim tabelaGuid As String
            ' ControleAcessoSelect receives the terminal, the store, the order flag and three mode
            ' flags. With ModoSistema.Venda_Mesa, for example, they are false, true and false.
            ' Retorno2 holds the "GUID" column of the returned row.
            If ComCLS.CampoOptional(Config.ConexaoDados, "Execute ControleAcessoSelect 0," & Util.Numero.banco(Config.TerminalNumero) & "," & Util.Numero.banco(ClasseFuncoesGerais.ConfigLoja) & "," & Util.Booleano.banco(getPed()) & "," & Util.Booleano.banco(Config.MODO_SISTEMA = ModoSistema.Venda_Normal Or Config.MODO_SISTEMA = ModoSistema.Venda_Cartao Or Config.MODO_SISTEMA = ModoSistema.VendaRotativaMultiMesa) & "," & Util.Booleano.banco(Config.MODO_SISTEMA = ModoSistema.Venda_Mesa) & "," & Util.Booleano.banco(Config.MODO_SISTEMA = ModoSistema.Venda_Entrega), False, False, "Terminal", "GUID") = False Then
                acessoControle = False
                MsgBox("Outro operador entrou com seu login na rede, você será desconectado !", MsgBoxStyle.Exclamation, Config.paf_nome)
                End
                Exit Function
            Else
                ' UCase on both sides makes the GUID comparison case-insensitive.
                If UCase(Config.ConfigGuidUsuario) <> UCase(ComCLS.Retorno2) Then
                    MsgBox("Outro terminal entrou com mesmo número na rede, você será desconectado !", MsgBoxStyle.Exclamation, Config.paf_nome)
                    acessoControle = False
                    End
                    Exit Function
                End If
            End If

            ' A zero license value skips the second check, which is made against the local
            ' [terminal server] table.
            If Util.Numero.c_double(Licenca_TerminalServer) <> 0 Then

                ' In order mode the GUID is read from column guid_ped, otherwise from guid, and it
                ' is compared with the caller's tsGuid.
                If getPed() = True Then
                    tabelaGuid = "guid_ped"
                Else
                    tabelaGuid = "guid"
                End If

                If ComCLS.CampoOptional(Config.ConexaoDadosLocal, "select * from [terminal server] where [terminal] = " & Util.Numero.banco(NumeroPcExp), False, False, "terminal", tabelaGuid) = False Then
                    acessoControle = False
                    MsgBox("Outro operador entrou com seu login na rede, você será desconectado !", MsgBoxStyle.Exclamation, Config.paf_nome)
                    End
                    Exit Function
                Else
                    If UCase(tsGuid) <> UCase(ComCLS.Retorno2) Then
                        MsgBox("Outro terminal entrou com mesmo número na rede, você será desconectado !", MsgBoxStyle.Exclamation, Config.paf_nome)
                        acessoControle = False
                        End
                        Exit Function
                    End If
                End If
            End If

            acessoControle = True

        Catch ex As Exception
            MsgBox(ex.Message)
        End Try

    End Function

#Region " Dim Globais "

    ''' <summary>
    ''' Per-product working fields, private to the module; in this code they are only reset, by
    ''' ProdutoClearModulo.
    ''' </summary>
    Dim FuncaoCodigo As String
    Dim FuncaoProduto As String
    Dim FuncaoQuantidade As String
    Dim FuncaoPreco As String
    Dim FuncaoValorDesconto As String
    Dim FuncaoDataHora As String
    Dim FuncaoFuncionario As String
    Dim FuncaoPromoto As String
    Dim FuncaoObservacao As String
    Dim FuncaoImgIndex As Integer
    Dim FuncaoBtTouch As String
    Dim FuncaoFracao As Boolean
    Dim FuncaoUnidade As String
    Dim FuncaoAdd, FuncaoAddMin As String

    ''' <summary>
    ''' Totals are kept as strings, so ZeraTotalFuncao's numeric 0 is stored as "0".
    ''' </summary>
    Public ArmazenaSubtotalFuncao, ArmazenaServicoFuncao, ArmazenaDescontoFuncao, ArmazenaTotalFuncao, ValorDiferencaConsumacao As String

    ''' <summary>
    ''' Selection result of the map and grouping dialogs. A non-empty value makes TelaMapa and
    ''' TelaAgrupamento return True.
    ''' </summary>
    Public RetornoMesaMapa As String

    ''' <summary>
    ''' Any value that c_double turns into a non-zero number enables the terminal-server GUID check
    ''' in acessoControle.
    ''' </summary>
    Public Licenca_TerminalServer As String

    ''' <summary>
    ''' Terminal key used to find this machine's row in [terminal server].
    ''' </summary>
    Public NumeroPcExp As String

#End Region

    ''' <summary>
    ''' When MudaNFD is True, nothing changes and the result is True. When ECF is True but no ECF
    ''' model is configured, the user is asked, and the result is False whatever the answer. The
    ''' controls are late-bound Objects, so they must expose Visible (and Enabled for MenuFiscal).
    ''' </summary>
    Function Verifica_NFD_ECF(ByVal NFD As Boolean, ByVal ECF As Boolean, ByVal LogoNFD As Object, ByVal LogoECF As Object, ByVal MenuFiscal As Object, ByVal MudaNFD As Boolean) As Boolean

        Verifica_NFD_ECF = False
        Try

            If MudaNFD Then

            Else

                If ECF = True Then

                    If Config.Config_Perifericos_Modelo_ECF = "" Then
                        If MontaMsgBox("ECF não configurado, deseja abrir o aplicativo de configuração?", 4, Config.paf_nome) = 1 Then
                        End If
                        Exit Function
                    Else

                        MenuFiscal.Visible = True
                        MenuFiscal.Enabled = True

                        LogoNFD.Visible = False
                        LogoECF.Visible = True

                    End If

                Else
                    If NFD = True Then
                        LogoNFD.Visible = True
                        LogoECF.Visible = False
                    End If
                End If

            End If

            Verifica_NFD_ECF = True

        Catch ex As Exception
            ClasseFuncoesGerais.MontaMsgErro(ex.Message)
            ClasseFuncoesGerais.MontaInsertErro(ex.Message)
        End Try

    End Function


    ''' <summary>
    ''' Converts the zero-based linha to the list's one-based ListItems index; linha 0 reads
    ''' ListItems(1). coluna indexes SubItems directly. Any failure, such as a bad index, returns ""
    ''' and logs the error.
    ''' </summary>
    Function LeLista(ByVal Lista As Object, ByVal linha As Integer, ByVal coluna As Integer) As String

        LeLista = ""
        Try

            Dim LinhaLista As System.Windows.Forms.ListViewItem
            LinhaLista = Lista.ListItems(linha + 1)
            LeLista = LinhaLista.SubItems(coluna).Text

        Catch ex As Exception
            LeLista = ""
            ClasseFuncoesGerais.MontaMsgErro(ex.Message)
            ClasseFuncoesGerais.MontaInsertErro(ex.Message)
        End Try

    End Function

    ''' <summary>
    ''' Chooses the dialog from ComCLS.FrmVenda. For any other value no dialog opens, and the result
    ''' then depends only on what RetornoMesaMapa already holds.
    ''' </summary>
    Function TelaMapa(ByVal OpTela As String) As Boolean

        TelaMapa = False
        Try

            Select Case ComCLS.FrmVenda

                Case "Cartão", "Cartão Touch"

                    ' Card modes ask first unless configured to enter directly. Answering No
                    ' returns False without opening the map.
                    If Config.Config_Cartao_Entrar_NoMapa_Sem_Perguntar = False Then
                        If MontaMsgBox("Entrar no Mapa?", 5, Config.paf_nome) = MsgBoxResult.No Then
                            TelaMapa = False
                            Exit Function
                        End If
                    End If

                    Dim Frm_mesa As New FRM_Vendas_Mapa_Mesas()
                    Frm_mesa.ShowDialog()

                Case "Mesa", "Mesa Touch"

                    Dim Frm_mesa As New FRM_Vendas_Mapa_Mesas()
                    Frm_mesa.ShowDialog()

                Case "Entrega"

                    Dim Frm_entrega As New FRM_Vendas_Entrega_Mapa()
                    ' Integer 0 is converted to the text "0" for the customer field.
                    Frm_entrega.txtClienteMapa.Text = 0
                    Frm_entrega.ShowDialog()

            End Select


            ' The dialog reports a chosen table or delivery only through RetornoMesaMapa, so an
            ' empty string means nothing was selected.
            If RetornoMesaMapa <> "" Then
                TelaMapa = True
            Else
                TelaMapa = False
            End If

        Catch ex As Exception
            ClasseFuncoesGerais.MontaMsgErro(ex.Message)
            ClasseFuncoesGerais.MontaInsertErro(ex.Message)
        End Try

    End Function

    ''' <summary>
    ''' Same result rule as TelaMapa: True only when RetornoMesaMapa is non-empty after the grouping
    ''' dialog closes.
    ''' </summary>
    Function TelaAgrupamento() As Boolean

        TelaAgrupamento = False
        Try

            Dim Frm_agrupamento As New FRM_Agrupamento()
            Frm_agrupamento.ShowDialog()


            If RetornoMesaMapa <> "" Then
                TelaAgrupamento = True
            Else
                TelaAgrupamento = False
            End If

        Catch ex As Exception
            ClasseFuncoesGerais.MontaMsgErro(ex.Message)
            ClasseFuncoesGerais.MontaInsertErro(ex.Message)
        End Try

    End Function


    ''' <summary>
    ''' Shows the virtual keypad or FRM_Senha depending on configuration, and returns True only when
    ''' the dialog set AcessoPermitido. An exception triggers one retry through the label. A second
    ''' exception or a denial falls through to the default Boolean, False.
    ''' </summary>
    Function TelaPassword(Optional ByVal abertura As Boolean = False, Optional ByVal tela As String = "", Optional ByVal tipoAcesso As String = "Visualizar", Optional ByVal fecha As Boolean = True) As Boolean

        Dim i As Integer = 0

tentaNovamente:
        Try
            Util.Formulario.evento()
            ' Cleared before each dialog so that a grant left from an earlier prompt cannot pass
            ' this one.
            ClasseFuncoesGerais.AcessoPermitido = False
            If Config.Config_Controle_Senha_Teclado_Virtual Then
                Dim tc As New frmTecladoCodigo
                tc.setAbertura(abertura)
                tc.setTela(tela)
                tc.setAcesso(tipoAcesso)
                tc.ShowDialog()
                tc.Dispose()
            Else
                Dim secao As New FRM_Senha
                secao.abertura = abertura
                secao.tela = tela
                secao.tipoAcesso = tipoAcesso
                secao.fecha = fecha
                secao.BringToFront()
                secao.ShowDialog()
                secao.Dispose()
            End If

            If ClasseFuncoesGerais.AcessoPermitido = True Then
                Return True
            End If
        Catch ex As Exception
            If i = 0 Then
                i = 1
                GoTo tentaNovamente
            End If
        End Try

    End Function


    ''' <summary>
    ''' Opening and closing the connection serves only as a probe. On failure it warns, then
    ''' attaches the files named by Config.dtBaseMDB from the fixed data folder. If attaching fails,
    ''' End terminates the program. No return type is declared and no value is assigned.
    ''' </summary>
    Function localConexao()

        Try
            Dim conect As New SqlConnection(Config.ConexaoDadosLocal)
            conect.Open()
            conect.Close()
        Catch err As Exception
            MsgBox("O banco de dados " & "MISTERCHEFNET" & " será anexado agora. Não desligue o computador " & _
                   "antes de terminar esta operação.", MsgBoxStyle.Exclamation + MsgBoxStyle.OkOnly, Config.paf_nome)

            If Not ClassesMisterChefNet.BancoDados.Util.DBUtil.AtacharSQL(Config.dtBaseMDB, "C:\Ms\MisterChefNet\Dados\" & "MISTERCHEFNET" & ".MDF", "C:\Ms\MisterChefNet\Dados\" & "MISTERCHEFNET" & "_log.LDF") Then
                MsgBox("Não foi possível anexar o banco de dados. Reinicie o Windows e tente novamente.", MsgBoxStyle.Exclamation, Config.paf_nome)
                End
            End If

        End Try

    End Function

    ''' <summary>
    ''' Reports whether a connection with ConexaoSemTimeOut can be opened; every error maps to
    ''' False.
    ''' </summary>
    Function servidorConexao() As Boolean

        Try

            Dim conect As New SqlConnection(ConexaoSemTimeOut)
            conect.Open()
            conect.Close()
            Return True

        Catch err As Exception
            Return False
        End Try

    End Function

    ''' <summary>
    ''' Works like localConexao for the photo database, but first copies both files from the
    ''' Original folder when the main data file is missing.
    ''' </summary>
    Function fotosConexao()

        Try
            Dim conect As New SqlConnection(ConexaoSemTimeOutLocalFOTOS)
            conect.Open()
            conect.Close()
        Catch err As Exception
            MsgBox("O banco de dados " & "MISTERCHEFNETFOTOS" & " será anexado agora. Não desligue o computador " & _
                   "antes de terminar esta operação.", MsgBoxStyle.Exclamation + MsgBoxStyle.OkOnly, Config.paf_nome)

            ' Only the MDF file's existence is tested; the LDF is copied together with it.
            If Not System.IO.File.Exists("C:\Ms\MisterChefNet\Dados\" & "MISTERCHEFNETFOTOS" & ".MDF") Then
                FileCopy("C:\Ms\MisterChefNet\Dados\Original\MISTERCHEFNETFOTOS.MDF", "C:\Ms\MisterChefNet\Dados\" & "MISTERCHEFNETFOTOS.MDF")
                FileCopy("C:\Ms\MisterChefNet\Dados\Original\MISTERCHEFNETFOTOS_log.LDF", "C:\Ms\MisterChefNet\Dados\" & "MISTERCHEFNETFOTOS_log.LDF")
            End If

            If Not ClassesMisterChefNet.BancoDados.Util.DBUtil.AtacharSQL("MISTERCHEFNETFOTOS", "C:\Ms\MisterChefNet\Dados\" & "MISTERCHEFNETFOTOS" & ".MDF", "C:\Ms\MisterChefNet\Dados\" & "MISTERCHEFNETFOTOS" & "_log.LDF") Then
                MsgBox("Não foi possível anexar o banco de dados. Reinicie o Windows e tente novamente.", MsgBoxStyle.Exclamation, Config.paf_nome)
                End
            End If

        End Try

    End Function


    ''' <summary>
    ''' Errors from these assignments are swallowed.
    ''' </summary>
    Private Sub ZeraTotalFuncao()

        Try

            ArmazenaSubtotalFuncao = 0
            ArmazenaServicoFuncao = 0
            ArmazenaDescontoFuncao = 0
            ArmazenaTotalFuncao = 0
            ValorDiferencaConsumacao = 0

        Catch ex As Exception

        End Try

    End Sub

    ''' <summary>
    ''' Empties the product fields. The image index resets to 1, not 0, and FuncaoAdd and
    ''' FuncaoAddMin, being strings, receive the text "False".
    ''' </summary>
    Public Sub ProdutoClearModulo()

        FuncaoCodigo = ""
        FuncaoProduto = ""
        FuncaoQuantidade = ""
        FuncaoPreco = ""
        FuncaoValorDesconto = String.Empty
        FuncaoDataHora = ""
        FuncaoFuncionario = ""
        FuncaoPromoto = ""
        FuncaoObservacao = ""
        FuncaoImgIndex = 1
        FuncaoBtTouch = ""
        FuncaoFracao = False
        FuncaoUnidade = ""

        FuncaoAdd = False
        FuncaoAddMin = False

    End Sub


End Module
