' Helper routines for the data layer. Most of them are screen launchers that share one fixed
' sequence. That sequence saves the logged user, optionally asks for a password and switches user,
' then checks the access right for the screen title. It then saves Config.TemWEB and sets it from
' the caller, calls TrocaLojaPadrao, and opens the form modally with insert, save and delete flags
' taken from ComCLS.Retorno1 to Retorno3. Afterwards it calls TrocaLojaPadrao again and restores
' TemWEB and the user. The rest converts minutes to hours, checks that a store and a financial
' account exist, builds a stored-procedure call and fills a store combo.
Imports System.Data.SqlClient
Imports System.Data.OleDb
Imports System.io
Imports System.Globalization
Imports System.Security.Cryptography
Imports DevExpress.XtraEditors
Imports DevExpress.XtraPrinting
Imports DevExpress.XtraGrid.Views.Grid
Imports DevExpress.XtraGrid
Imports DevExpress.Utils
Imports DevExpress.XtraBars
Imports DevExpress.XtraGrid.Columns
Imports System.Web
Imports ClassesDraveDex.ClasseFuncoesGerais
Imports ClassesDraveDex.Configuracoes

Partial Public Module FuncoesDados

    ''' <summary>
    ''' When True, VerificaContaFinanceiraExiste also requires the store's row in Lojas before it
    ''' checks for a financial account.
    ''' </summary>
    Public Licenca_Multilojas As Boolean

    ''' <summary>
    ''' Turns a minute count given as text into hours and minutes by counting whole hours one
    ''' subtraction of 60 at a time. For example, "135" gives 75, then 15, then -45, so Hora is 2
    ''' and the remainder is 15. Each part goes through Formata_Numero_Fixo with arguments 2 and 0.
    ''' If an exception occurs before the result is assigned, the function returns Nothing.
    ''' </summary>
    Function ConverteMinutoHora(ByVal Texto As String) As String
        Dim Hora As Integer
        Try
            ' VB string equality treats Nothing and an empty string as equal, so both of them, and
            ' any value that CDbl2 reads as zero, return "00:00".
            If Texto = Nothing Then
                ConverteMinutoHora = "00:00"
            ElseIf CDbl2(Texto) = 0 Then
                ConverteMinutoHora = "00:00"
            Else
                Dim Valor As String
                Dim ValorUsar As String
                ValorUsar = Texto
                ' ValorUsar is a String, so each pass stores the numeric result back as text and
                ' rereads it with CDbl2. The loop runs once per whole hour plus one final pass.
                Do
                    ValorUsar = CDbl2(ValorUsar) - 60
                    If CDbl2(ValorUsar) >= 0 Then
                        Hora = Hora + 1
                    Else
                        Exit Do
                    End If
                Loop
                ' The remainder is the original value minus the counted hours. It keeps any
                ' fraction, so 90.5 leaves Hora 1 and Valor 30.5.
                Valor = CDbl2(Texto) - (Hora * 60)
                ' The remainder is negative only when Texto itself is negative. The first
                ' subtraction then already fails, so "-30" gives 0 hours, and the minutes are
                ' forced to 0.
                If CDbl2(Valor) < 0 Then
                    ConverteMinutoHora = Util.Conversoes.Converters.Formata_Numero_Fixo(CStr(Hora), 2, 0) & ":" & Util.Conversoes.Converters.Formata_Numero_Fixo(CStr(0), 2, 0)
                Else

                    ConverteMinutoHora = Util.Conversoes.Converters.Formata_Numero_Fixo(CStr(Hora), 2, 0) & ":" & Util.Conversoes.Converters.Formata_Numero_Fixo(CStr(Valor), 2, 0)
                End If
            End If
        Catch ex As Exception
            MontaMsgErro(ex.Message, True)
            MontaInsertErro(ex.Message)
        End Try
    End Function
    ''' <summary>
    ''' Shows the delivery-person receipt form modally and returns True once it closes without an
    ''' exception. The result says nothing about what the user did in the form.
    ''' </summary>
    Function TelaRec_Entregador(ByVal guidVendaGravar As String) As Boolean
        Dim Processo As Boolean = False
        Try
            Dim EntregadorRec As New FRM_Recebimento_Motoqueiro
            EntregadorRec.ShowDialog()
            EntregadorRec.Dispose()
            Processo = True
        Catch ex As Exception
            MontaMsgErro(ex.Message, True)
            MontaInsertErro(ex.Message)
        End Try
        Return Processo
    End Function
    ''' <summary>
    ''' Opens the CFOP screen. Every step that returns False makes this function return False at
    ''' once, so any restore steps after it don't run. True is returned only after the user and the
    ''' TemWEB value have both been put back.
    ''' </summary>
    Function TelaCadastroCFOP(ByVal PedeSenha As Boolean, ByVal WebS As Boolean) As Boolean
        TelaCadastroCFOP = False
        Try
            ' Saves the current user so that VoltaUsuarioLogado can undo the switch that
            ' TelaPassword and UsuarioTrocaLogado may make below.
            If UsuarioArmazenaLogado() = False Then
                TelaCadastroCFOP = False
                Exit Function
            End If
            ' With PedeSenha, the screen is checked against the user who typed the password rather
            ' than the one already logged in.
            If PedeSenha = True Then
                If TelaPassword(False, "CADASTRO DE CFOP", "Visualizar", True) = False Then
                    TelaCadastroCFOP = False
                    Exit Function
                End If
                If UsuarioTrocaLogado() = False Then
                    TelaCadastroCFOP = False
                    Exit Function
                End If
            End If
            ' The final arguments ask for the right by screen title. On success, Retorno1 to
            ' Retorno3 carry the permissions handed to the form. Those fields are shared:
            ' ProcuraCampoBD also writes Retorno1. Any new ComCLS call placed between here and the
            ' form setup could therefore change what the form receives.
            If ComCLS.ChecaDireitoAcesso("CADASTRO DE CFOP", Config.ConfigUsuarioCodigo, "", 0, 0, 0, 1) = False Then
                MontaMsgBox("Acesso negado!", 3, Config.paf_nome)
                ' On denial only the user needs restoring, because TemWEB and the store have not
                ' been changed yet. The result stays False.
                VoltaUsuarioLogado()
                Exit Function
            Else
                ' The snapshot must be taken before TemWEB is overwritten, or VoltaTemOriginalWEB
                ' would restore the WebS value instead of the caller's.
                If ValorTemOriginalWEB() = False Then
                    TelaCadastroCFOP = False
                    Exit Function
                End If
                Config.TemWEB = WebS
                ' TrocaLojaPadrao is called both before and after the dialog, bracketing the form
                ' in the same way as the user and TemWEB changes.
                If TrocaLojaPadrao() = False Then
                    TelaCadastroCFOP = False
                    Exit Function
                End If
                Dim FRMCFOP As New FRM_Cadastro_CFOP
                FRMCFOP.Inserir = ComCLS.Retorno1
                FRMCFOP.Gravar = ComCLS.Retorno2
                FRMCFOP.Excluir = ComCLS.Retorno3
                ' ShowDialog blocks until the form closes. Dispose then releases it, so the
                ' restore steps below run only after the user has finished.
                FRMCFOP.ShowDialog()
                FRMCFOP.Dispose()
                If TrocaLojaPadrao() = False Then
                    TelaCadastroCFOP = False
                    Exit Function
                End If
                If VoltaTemOriginalWEB() = False Then
                    TelaCadastroCFOP = False
                    Exit Function
                End If
                If VoltaUsuarioLogado() = False Then
                    TelaCadastroCFOP = False
                    Exit Function
                End If
            End If
            ' Reached only when every step, including all three restores, succeeded.
            TelaCadastroCFOP = True
        Catch ex As Exception
            ' The error is shown and recorded, and the result stays False. Any user or TemWEB
            ' change made before the exception is not undone here.
            MontaMsgErro(ex.Message, True)
            MontaInsertErro(ex.Message)
        End Try
    End Function
    ''' <summary>
    ''' Same sequence as TelaCadastroCFOP for the note-type screen. Errors go to
    ''' ComCLS.cErro.GravaLogErro instead of MontaMsgErro and MontaInsertErro.
    ''' </summary>
    Function TelaCadastroTipoNota(ByVal PedeSenha As Boolean, ByVal WebS As Boolean) As Boolean
        TelaCadastroTipoNota = False
        Try
            If UsuarioArmazenaLogado() = False Then
                TelaCadastroTipoNota = False
                Exit Function
            End If
            If PedeSenha = True Then
                If TelaPassword(False, "CADASTRO DE TIPO DE NOTA", "Visualizar", True) = False Then
                    TelaCadastroTipoNota = False
                    Exit Function
                End If
                If UsuarioTrocaLogado() = False Then
                    TelaCadastroTipoNota = False
                    Exit Function
                End If
            End If
            If ComCLS.ChecaDireitoAcesso("CADASTRO DE TIPO DE NOTA", Config.ConfigUsuarioCodigo, "", 0, 0, 0, 1) = False Then
                MontaMsgBox("Acesso negado!", 3, Config.paf_nome)
                VoltaUsuarioLogado()
                Exit Function
            Else
                If ValorTemOriginalWEB() = False Then
                    TelaCadastroTipoNota = False
                    Exit Function
                End If
                Config.TemWEB = WebS
                If TrocaLojaPadrao() = False Then
                    TelaCadastroTipoNota = False
                    Exit Function
                End If
                Dim FRMfab As New FRM_Cadastro_Tipo_Nota
                FRMfab.Inserir = ComCLS.Retorno1
                FRMfab.Gravar = ComCLS.Retorno2
                FRMfab.Excluir = ComCLS.Retorno3
                FRMfab.ShowDialog()
                FRMfab.Dispose()
                If TrocaLojaPadrao() = False Then
                    TelaCadastroTipoNota = False
                    Exit Function
                End If
                If VoltaTemOriginalWEB() = False Then
                    TelaCadastroTipoNota = False
                    Exit Function
                End If
                If VoltaUsuarioLogado() = False Then
                    TelaCadastroTipoNota = False
                    Exit Function
                End If
            End If
            TelaCadastroTipoNota = True
        Catch ex As Exception
            ComCLS.cErro.GravaLogErro(ex, "FuncoesDados", "", True)
        End Try
    End Function
    ''' <summary>
    ''' Same sequence for the note-type configuration screen. The form also receives two feature
    ''' flags before it opens.
    ''' </summary>
    Function TelaCadastroTipoNotaCFOP(ByVal PedeSenha As Boolean, ByVal WebS As Boolean) As Boolean
        TelaCadastroTipoNotaCFOP = False
        Try
            If UsuarioArmazenaLogado() = False Then
                TelaCadastroTipoNotaCFOP = False
                Exit Function
            End If
            If PedeSenha = True Then
                ' This title is repeated in the ChecaDireitoAcesso call, including its dash
                ' character. Keep the two strings identical when editing either one.
                If TelaPassword(False, "CADASTRO DE TIPO DE NOTA – CONFIGURAÇÕES", "Visualizar", True) = False Then
                    TelaCadastroTipoNotaCFOP = False
                    Exit Function
                End If
                If UsuarioTrocaLogado() = False Then
                    TelaCadastroTipoNotaCFOP = False
                    Exit Function
                End If
            End If
            If ComCLS.ChecaDireitoAcesso("CADASTRO DE TIPO DE NOTA – CONFIGURAÇÕES", Config.ConfigUsuarioCodigo, "", 0, 0, 0, 1) = False Then
                MontaMsgBox("Acesso negado!", 3, Config.paf_nome)
                VoltaUsuarioLogado()
                Exit Function
            Else
                If ValorTemOriginalWEB() = False Then
                    TelaCadastroTipoNotaCFOP = False
                    Exit Function
                End If
                Config.TemWEB = WebS
                If TrocaLojaPadrao() = False Then
                    TelaCadastroTipoNotaCFOP = False
                    Exit Function
                End If
                Dim FRMfab As New FRM_Cadastro_Tipo_Nota_CFOP
                FRMfab.Inserir = ComCLS.Retorno1
                FRMfab.Gravar = ComCLS.Retorno2
                FRMfab.Excluir = ComCLS.Retorno3
                ' ConfPedidoVenda and ConfNFe are set from the order/quote license and the NF-e
                ' emission setting, so the form can adapt to what is enabled. They are read when
                ' the form opens.
                FRMfab.ConfPedidoVenda = Config.Licenca_PedidoOrcamento
                FRMfab.ConfNFe = ComCLS.nfe_Emite
                FRMfab.ShowDialog()
                FRMfab.Dispose()
                If TrocaLojaPadrao() = False Then
                    TelaCadastroTipoNotaCFOP = False
                    Exit Function
                End If
                If VoltaTemOriginalWEB() = False Then
                    TelaCadastroTipoNotaCFOP = False
                    Exit Function
                End If
                If VoltaUsuarioLogado() = False Then
                    TelaCadastroTipoNotaCFOP = False
                    Exit Function
                End If
            End If
            TelaCadastroTipoNotaCFOP = True
        Catch ex As Exception
            ComCLS.cErro.GravaLogErro(ex, "FuncoesDados", "", True)
        End Try
    End Function

    ''' <summary>
    ''' Same sequence as TelaCadastroCFOP for the region screen, with MontaMsgErro-style error
    ''' handling.
    ''' </summary>
    Function TelaCadastroRegiao(ByVal PedeSenha As Boolean, ByVal WebS As Boolean) As Boolean
        TelaCadastroRegiao = False
        Try
            If UsuarioArmazenaLogado() = False Then
                TelaCadastroRegiao = False
                Exit Function
            End If
            If PedeSenha = True Then
                If TelaPassword(False, "CADASTRO DE REGIÕES", "Visualizar", True) = False Then
                    TelaCadastroRegiao = False
                    Exit Function
                End If
                If UsuarioTrocaLogado() = False Then
                    TelaCadastroRegiao = False
                    Exit Function
                End If
            End If
            If ComCLS.ChecaDireitoAcesso("CADASTRO DE REGIÕES", Config.ConfigUsuarioCodigo, "", 0, 0, 0, 1) = False Then
                MontaMsgBox("Acesso negado!", 3, Config.paf_nome)
                VoltaUsuarioLogado()
                Exit Function
            Else
                If ValorTemOriginalWEB() = False Then
                    TelaCadastroRegiao = False
                    Exit Function
                End If
                Config.TemWEB = WebS
                If TrocaLojaPadrao() = False Then
                    TelaCadastroRegiao = False
                    Exit Function
                End If
                Dim FRMReg As New FRM_Cadastro_Regiao
                FRMReg.Inserir = ComCLS.Retorno1
                FRMReg.Gravar = ComCLS.Retorno2
                FRMReg.Excluir = ComCLS.Retorno3
                FRMReg.ShowDialog()
                FRMReg.Dispose()
                If TrocaLojaPadrao() = False Then
                    TelaCadastroRegiao = False
                    Exit Function
                End If
                If VoltaTemOriginalWEB() = False Then
                    TelaCadastroRegiao = False
                    Exit Function
                End If
                If VoltaUsuarioLogado() = False Then
                    TelaCadastroRegiao = False
                    Exit Function
                End If
            End If
            TelaCadastroRegiao = True
        Catch ex As Exception
            ComCLS.cErro.GravaLogErro(ex, "FuncoesDados", "", True)
        End Try
    End Function

    ''' <summary>
    ''' Same sequence for the CST screen. Errors are shown with MontaMsgErro and recorded with
    ''' MontaInsertErro.
    ''' </summary>
    Function TelaCadastroCST(ByVal PedeSenha As Boolean, ByVal WebS As Boolean) As Boolean
        TelaCadastroCST = False
        Try
            If UsuarioArmazenaLogado() = False Then
                TelaCadastroCST = False
                Exit Function
            End If
            If PedeSenha = True Then
                If TelaPassword(False, "CADASTRO DE CST", "Visualizar", True) = False Then
                    TelaCadastroCST = False
                    Exit Function
                End If
                If UsuarioTrocaLogado() = False Then
                    TelaCadastroCST = False
                    Exit Function
                End If
            End If
            If ComCLS.ChecaDireitoAcesso("CADASTRO DE CST", Config.ConfigUsuarioCodigo, "", 0, 0, 0, 1) = False Then
                MontaMsgBox("Acesso negado!", 3, Config.paf_nome)
                VoltaUsuarioLogado()
                Exit Function
            Else
                If ValorTemOriginalWEB() = False Then
                    TelaCadastroCST = False
                    Exit Function
                End If
                Config.TemWEB = WebS
                If TrocaLojaPadrao() = False Then
                    TelaCadastroCST = False
                    Exit Function
                End If
                Dim FRMfab As New FRM_Cadastro_CST
                FRMfab.Inserir = ComCLS.Retorno1
                FRMfab.Gravar = ComCLS.Retorno2
                FRMfab.Excluir = ComCLS.Retorno3
                FRMfab.ShowDialog()
                FRMfab.Dispose()
                If TrocaLojaPadrao() = False Then
                    TelaCadastroCST = False
                    Exit Function
                End If
                If VoltaTemOriginalWEB() = False Then
                    TelaCadastroCST = False
                    Exit Function
                End If
                If VoltaUsuarioLogado() = False Then
                    TelaCadastroCST = False
                    Exit Function
                End If
            End If
            TelaCadastroCST = True
        Catch ex As Exception
            MontaMsgErro(ex.Message, True)
            MontaInsertErro(ex.Message)
        End Try
    End Function
    ''' <summary>
    ''' Same sequence for the financial accounts screen, with the same error handling as
    ''' TelaCadastroCST.
    ''' </summary>
    Function TelaCadastroContasFinanceiras(ByVal PedeSenha As Boolean, ByVal WebS As Boolean) As Boolean
        TelaCadastroContasFinanceiras = False
        Try
            If UsuarioArmazenaLogado() = False Then
                TelaCadastroContasFinanceiras = False
                Exit Function
            End If
            If PedeSenha = True Then
                If TelaPassword(False, "CADASTRO DE CONTAS FINANCEIRAS", "Visualizar", True) = False Then
                    TelaCadastroContasFinanceiras = False
                    Exit Function
                End If
                If UsuarioTrocaLogado() = False Then
                    TelaCadastroContasFinanceiras = False
                    Exit Function
                End If
            End If
            If ComCLS.ChecaDireitoAcesso("CADASTRO DE CONTAS FINANCEIRAS", Config.ConfigUsuarioCodigo, "", 0, 0, 0, 1) = False Then
                MontaMsgBox("Acesso negado!", 3, Config.paf_nome)
                VoltaUsuarioLogado()
                Exit Function
            Else
                If ValorTemOriginalWEB() = False Then
                    TelaCadastroContasFinanceiras = False
                    Exit Function
                End If
                Config.TemWEB = WebS
                If TrocaLojaPadrao() = False Then
                    TelaCadastroContasFinanceiras = False
                    Exit Function
                End If
                Dim FRMConta As New FRM_Cadastro_Contas_Financeiras
                FRMConta.Inserir = ComCLS.Retorno1
                FRMConta.Gravar = ComCLS.Retorno2
                FRMConta.Excluir = ComCLS.Retorno3
                FRMConta.ShowDialog()
                FRMConta.Dispose()
                If TrocaLojaPadrao() = False Then
                    TelaCadastroContasFinanceiras = False
                    Exit Function
                End If
                If VoltaTemOriginalWEB() = False Then
                    TelaCadastroContasFinanceiras = False
                    Exit Function
                End If
                If VoltaUsuarioLogado() = False Then
                    TelaCadastroContasFinanceiras = False
                    Exit Function
                End If
            End If
            TelaCadastroContasFinanceiras = True
        Catch ex As Exception
            MontaMsgErro(ex.Message, True)
            MontaInsertErro(ex.Message)
        End Try
    End Function
    ''' <summary>
    ''' Returns True only when the store (if multi-store licensing is on) and at least one financial
    ''' account for that store are found. It shows a message for each missing item.
    ''' </summary>
    Private Function VerificaContaFinanceiraExiste(ByVal strConn As String, ByVal Loja As String) As Boolean
        VerificaContaFinanceiraExiste = False
        Try
            ' Val keeps only the leading numeric part, so "12abc" becomes 12 and an empty string
            ' becomes 0. Only a plain number is placed in the SQL text. The invariant culture
            ' keeps the decimal separator as a dot.
            Dim LojaSql As String = Val(Loja).ToString(CultureInfo.InvariantCulture)
            If Licenca_Multilojas = True Then
                ' A False from ProcuraCampoBD means the lookup itself failed. No message is shown
                ' here for that case.
                If ComCLS.ProcuraCampoBD("Código Loja", "", strConn, "SELECT [Código Loja] FROM Lojas WHERE [Código Loja] = " & LojaSql, Config.TemWEB) = False Then
                    VerificaContaFinanceiraExiste = False
                    Exit Function
                End If
                ' After a successful lookup, an empty Retorno1 is treated as no matching store.
                ' The result stays False.
                If ComCLS.Retorno1 = "" Then
                    MontaMsgBox("Por favor, antes de usar o livro caixa cadastre a loja !", 2, Config.paf_nome)
                    Exit Function
                End If
            End If
            ' The account lookup runs in both licensing modes, filtered by the same numeric store
            ' code.
            If ComCLS.ProcuraCampoBD("Código Conta", "", strConn, "SELECT [Código Conta] FROM [Contas Financeiras] WHERE Loja = " & LojaSql, Config.TemWEB) = False Then
                VerificaContaFinanceiraExiste = False
                Exit Function
            End If
            ' An empty Retorno1 again means no account row for the store, so the caller gets False
            ' after the message.
            If ComCLS.Retorno1 = "" Then
                MontaMsgBox("Por favor, antes de usar o livro caixa cadastre uma conta financeira !", 2, Config.paf_nome)
                Exit Function
            End If
            VerificaContaFinanceiraExiste = True
        Catch ex As Exception
            MontaMsgErro(ex.Message, True)
            MontaInsertErro(ex.Message)
        End Try
    End Function
    ''' <summary>
    ''' Same sequence for the auxiliary stock screen. It opens FRM_Cadastro_Estoque with the three
    ''' permission flags.
    ''' </summary>
    Function TelaCadastroEstoqueAuxiliar(ByVal PedeSenha As Boolean, ByVal WebS As Boolean) As Boolean
        TelaCadastroEstoqueAuxiliar = False
        Try
            If UsuarioArmazenaLogado() = False Then
                TelaCadastroEstoqueAuxiliar = False
                Exit Function
            End If
            If PedeSenha = True Then
                If TelaPassword(False, "CADASTRO DE ESTOQUE AUXILIAR", "Visualizar", True) = False Then
                    TelaCadastroEstoqueAuxiliar = False
                    Exit Function
                End If
                If UsuarioTrocaLogado() = False Then
                    TelaCadastroEstoqueAuxiliar = False
                    Exit Function
                End If
            End If
            If ComCLS.ChecaDireitoAcesso("CADASTRO DE ESTOQUE AUXILIAR", Config.ConfigUsuarioCodigo, "", 0, 0, 0, 1) = False Then
                MontaMsgBox("Acesso negado!", 3, Config.paf_nome)
                VoltaUsuarioLogado()
                Exit Function
            Else
                If ValorTemOriginalWEB() = False Then
                    TelaCadastroEstoqueAuxiliar = False
                    Exit Function
                End If
                Config.TemWEB = WebS
                If TrocaLojaPadrao() = False Then
                    TelaCadastroEstoqueAuxiliar = False
                    Exit Function
                End If
                Dim FRMfab As New FRM_Cadastro_Estoque
                FRMfab.Inserir = ComCLS.Retorno1
                FRMfab.Gravar = ComCLS.Retorno2
                FRMfab.Excluir = ComCLS.Retorno3
                FRMfab.ShowDialog()
                FRMfab.Dispose()
                If TrocaLojaPadrao() = False Then
                    TelaCadastroEstoqueAuxiliar = False
                    Exit Function
                End If
                If VoltaTemOriginalWEB() = False Then
                    TelaCadastroEstoqueAuxiliar = False
                    Exit Function
                End If
                If VoltaUsuarioLogado() = False Then
                    TelaCadastroEstoqueAuxiliar = False
                    Exit Function
                End If
            End If
            TelaCadastroEstoqueAuxiliar = True
        Catch ex As Exception
            MontaMsgErro(ex.Message, True)
            MontaInsertErro(ex.Message)
        End Try
    End Function
    ''' <summary>
    ''' Shows the standard-reason form and reports whether ComCLS.arzMotivoPadrao is non-empty
    ''' afterwards. The field is not cleared here first, so a value already held when the form opens
    ''' also yields True. Errors are only shown with MsgBox and are not recorded.
    ''' </summary>
    Function TelaExpliqueTwo() As Boolean
        TelaExpliqueTwo = False
        Try
            Dim frmMotivoPadrao As New FRM_Motivo_Padrao
            frmMotivoPadrao.ShowDialog()
            frmMotivoPadrao.Dispose()
            If ComCLS.arzMotivoPadrao <> "" Then
                TelaExpliqueTwo = True
            Else
                TelaExpliqueTwo = False
            End If
        Catch ex As Exception
            MsgBox(ex.Message)
        End Try
    End Function
    ''' <summary>
    ''' Loads the stores into a temporary grid through CarregaLojasRelatorios, then binds the combo
    ''' to that grid's data source. The source must expose "Código Loja" and "Nome Loja" columns for
    ''' the value and display members.
    ''' </summary>
    Function CarregaComboLojas(ByVal Combo As ComboBox, ByVal Todas As Boolean) As Boolean
        CarregaComboLojas = False
        Try
            Dim GridLoja As New DevExpress.XtraGrid.GridControl
            CarregaLojasRelatorios(GridLoja)
            Combo.DataSource = GridLoja.DataSource
            Combo.ValueMember = "Código Loja"
            Combo.DisplayMember = "Nome Loja"
            CarregaComboLojas = True
        Catch ex As Exception
            MontaMsgErro(ex.Message, True)
            MontaInsertErro(ex.Message)
        End Try
    End Function
    ''' <summary>
    ''' Replaces the shared ClienteEcfNfe with a new ClienteEcf, discarding any customer data held
    ''' from the previous sale. Exceptions are swallowed.
    ''' </summary>
    Sub limpaVendaConsumidor()
        Try
            ClienteEcfNfe = New ClienteEcf
        Catch ex As Exception

        End Try
    End Sub
    ''' <summary>
    ''' Builds an "Execute Compras_Entregues_Delete" command with positional arguments and runs it
    ''' through InserirAtualizaRegistro. The order Pedido, Produto, Loja, Deletado, DataDel,
    ''' OperadorDel, Motivo must match the procedure's parameter order, because nothing here names
    ''' the parameters.
    ''' </summary>
    Function ComprasEntreguesDelete(ByVal strConn As String, ByVal Pedido As String, ByVal Produto As String, ByVal Loja As String, ByVal Deletado As Boolean, ByVal DataDel As String, ByVal OperadorDel As String, ByVal Motivo As String) As Boolean
        ComprasEntreguesDelete = False
        Try
            Dim Processo As String = "Execute Compras_Entregues_Delete "
            ' Each value goes through the Formata_* helper for its type, so numbers, the boolean,
            ' the date and the texts are written in the form the command text expects.
            Processo = Processo & Formata_Numerico_Dados(Pedido)
            Processo = Processo & "," & Formata_Numerico_Dados(Produto)
            Processo = Processo & "," & Formata_Numerico_Dados(Loja)
            Processo = Processo & "," & Formata_Booelano_Dados(Deletado)
            ' The date is formatted by Formata_DataHora_Dados_ST with "-" as its separator
            ' argument.
            Processo = Processo & "," & Formata_DataHora_Dados_ST(DataDel, "-")
            Processo = Processo & "," & Formata_Texto_Dados(OperadorDel)
            Processo = Processo & "," & Formata_Texto_Dados(Motivo)
            If InserirAtualizaRegistro(strConn, Processo, Config.TemWEB) = False Then
                ComprasEntreguesDelete = False
                Exit Function
            End If
            ComprasEntreguesDelete = True
        Catch ex As Exception
            ' On an exception, KeyBloqueado(False) runs before the error is reported, and the
            ' result stays False.
            KeyBloqueado(False)
            MontaMsgErro(ex.Message, True)
            MontaInsertErro(ex.Message)
        End Try
    End Function
    ''' <summary>
    ''' Copies the current TemWEB into TemOriginalWEB. There is only one saved slot, so a second
    ''' call before VoltaTemOriginalWEB overwrites the earlier snapshot.
    ''' </summary>
    Function ValorTemOriginalWEB() As Boolean
        ValorTemOriginalWEB = False
        Try
            Config.TemOriginalWEB = Config.TemWEB
            ValorTemOriginalWEB = True
        Catch ex As Exception

        End Try
    End Function
    ''' <summary>
    ''' Puts back the TemWEB value saved by ValorTemOriginalWEB. Calling it without a prior snapshot
    ''' restores whatever TemOriginalWEB last held.
    ''' </summary>
    Function VoltaTemOriginalWEB() As Boolean
        VoltaTemOriginalWEB = False
        Try
            Config.TemWEB = Config.TemOriginalWEB
            VoltaTemOriginalWEB = True
        Catch ex As Exception

        End Try
    End Function

End Module
