' Cancels the current sale or a single item, and makes sure the previous month's SPED inventory
' has been generated before work continues. PropertyF8 drives the full cancel. It calls TemProduto
' to learn whether the order has rows, and TelaBNF to offer emergency mode when a G-ECF printer
' fails validation. It then uses shared form routines to cancel the fiscal coupon, remove products
' and clear the screen. AnalisaMenos removes one item and recomputes combo discounts and totals.
' VerificaInventarioSPED relies on UltimoDataInventarioSPED filling the dataInventario and
' statusInventario fields, then runs the database procedure through RealizaInventarioSPED and
' records failures with AlteraStatusInventarioSPED.
Imports ClassesDraveDex.BancoDados
Imports ClassesDraveDex.Configuracoes
Imports ClassesDraveDex.FTPFlexivel
Imports ClassesDraveDex
Imports Util
Imports Util.FuncoesGlobais
Imports Util.Conversoes
Imports Util.Numeros

Imports Stimulsoft.Base
Imports Stimulsoft.Report
Imports Stimulsoft.Report.Dialogs
Imports Stimulsoft.Report.Components
Imports Stimulsoft.Report.Styles
Imports Stimulsoft.Base.Json
Imports Stimulsoft.Report.Dictionary
Imports Stimulsoft.Report.Export
Imports Stimulsoft.Report.Design
Imports Stimulsoft.Report.Engine
Imports Stimulsoft.Report.Mvc
Imports Stimulsoft.Report.Painters

Imports DevExpress.XtraReports.UI
Imports DevExpress.XtraReports.Parameters


Imports System.Drawing.Drawing2D
Imports System.Drawing.Printing

Imports System.Runtime.Serialization.Formatters.Binary
Imports System.Data.SqlClient
Imports System.ServiceModel
Imports System.Data.SqlTypes

Imports System.Security.Cryptography
Imports System.Net.Mail
Imports System.Linq
Imports System.Threading

Imports RenbeTia
Imports RalreTix.Models.Model
Imports JsonClasses
Imports ElroTor
Imports ElroTor.VendaSatModels
Imports System.Web.UI

Partial Public Class FRM_Vendas_Balcao
    Inherits DevExpress.XtraEditors.XtraForm

    ''' <summary>
    ''' Latest Data_Referencia read by UltimoDataInventarioSPED. It is left at the DateTime default
    ''' when the table is empty, which makes it older than any reference month.
    ''' </summary>
    Dim dataInventario As DateTime
    ''' <summary>
    ''' Status of that latest row. VerificaInventarioSPED returns at once on 0, waits while it is 1,
    ''' and reruns the procedure in continue mode on 2. Status 2 is also what this code writes back
    ''' on failure.
    ''' </summary>
    Dim statusInventario As Int16

    Private _GuidAdicional As String

    ''' <summary>
    ''' Cancels the whole current operation and returns True only after ZeraTela has cleared the
    ''' screen. Declining the prompt, failing the password or explanation, or any failed cancel step
    ''' returns False. The Finally block restores the cursor, input focus and F8 menu on every exit,
    ''' including early returns and exceptions, so a new exit needs no cleanup of its own.
    ''' </summary>
    Private Function PropertyF8() As Boolean
        PropertyF8 = False
        Try

            ' Menu and input stay locked while the cancel runs, so a second F8 or typing cannot
            ' interleave with it.
            BloqueiaMenu(btnMenuCancela_Operacao_F8)
            txtInputDado.Enabled = False

            ' Picks the local connection when the terminal is offline. Only the
            ' CancelaProdutoCanceladoECF call on the order path uses it; the cancelaECF path
            ' passes the main connection.
            Dim ConexaoDadosNS As String = If(ClassesDraveDex.FTPFlexivel.ComCLS.TerminalOffLine, Config.ConexaoDadosLocal, Config.ConexaoDados)

            ' With no order started, every step in this block is skipped and control falls through
            ' to cancelaECF.
            If ComecoPedido Then

                'POR ISSO INFORMA ZERO PARA QDTE BALCAO
                'ENTÃO CANCELAR TODOS OS ITENS

                Dim retornoCancelamento As Boolean = True

                If MsgBox("Cancelar operação atual ?", MsgBoxStyle.YesNo + MsgBoxStyle.Question, Config.paf_nome) = MsgBoxResult.No Then
                    Return False
                End If


                'TIREI MSG NAO TEMS PRODUTOS PRIMEIRO SENAO DAVA ERRO DE SENHA ANTES
                If TemProduto() = False Then
                    ' This check sits before the password gates, so an order with no movement rows
                    ' skips them and only the coupon is cancelled.
                    GoTo cancelaECF
                End If

                Me.Cursor = Cursors.WaitCursor

                ' DoEvents lets the wait cursor paint before the password screens open.
                Application.DoEvents()

                ' Two optional gates: the F8 password and then, if configured, a written
                ' explanation. Backing out of either returns False.
                If Config.Config_Balcao_Pedir_Senha_Cancelamento_F8 Then

                    'Conferida a senha
                    retornoCancelamento = True
                    If TelaPassword(False, "CANCELAMENTO F8 BALCAO", "Visualizar", True) Then
                        FrmEvento()
                    Else
                        Return False

                    End If


                    If Config.Config_Vendas_Pedir_Senha_Cancelamento Then

                        If TelaExpliquePadrao("Cancelamentos", "", "") Then
                            FrmEvento()
                        Else
                            Return False
                        End If
                    End If
                End If

                ' Clears the pending Topay order reference so the next sale does not carry it.
                _pedidoTopay = False
                _numPedidoTopay = ""

                ' G-ECF path. The printer is validated first; if validation fails, TelaBNF decides
                ' whether to continue in emergency mode, and if it passes, ECF_OK is set and the
                ' alert is shown. Products are then removed with an empty serial and COO, the
                ' coupon is cancelled, and control jumps to cancelaVenda, skipping the second
                ' removal below.
                If ComCLS.UsandoECF And Config.Config_Perifericos_Modelo_ECF = "G-ECF" Then

                    If Not UsarECF.ValidaGECF(True, False) Then
                        If Not TelaBNF() Then
                            Return False
                        End If
                    Else
                        ECF_OK = True
                        Call frmAlerta()
                    End If

                    If Not ComCLS.VendaExcluiProduto(Config.ConexaoDadosLocal,
                                                    Config.ConexaoDados,
                                                    arzMesa,
                                                    Nullo,
                                                    ClassesDraveDex.ClasseFuncoesGerais.arzExpliquePadrao,
                                                    retornoCancelamento,
                                                    Config.ConfigUsuarioNomeProvisorio, ClassesDraveDex.ClasseFuncoesGerais.ConfigLoja, Now,
                                                    Config.ConfigDataCaixa, 0, Config.ConfigEstado, ComCLS.FrmVenda,
                                                    False,
                                                    False, True,
                                                    False, True,
                                                    GuidVendaGravar.ToString, "", "") Then
                        Return False
                    End If

                    If Not CancelaCupomFiscal() Then
                        Return False
                    Else

                        GoTo cancelaVenda
                    End If

                End If

                ' For other printers, or with no ECF, the coupon is cancelled first so its COO can
                ' be read back for the removal record.
                If Not CancelaCupomFiscal() Then
                    Return False
                End If

                '******Montagem do novo SQL de cancelamento*****
                Dim GetGuidECF As String = ""
                Dim NumeroSerieECF As String = ""
                ' The COO text and printer serial are filled only when ECF_OK is set. In emergency
                ' mode both stay empty strings.
                If ECF_OK Then
                    If UsarECF.ChecaCOOECF(Config.Config_Perifericos_Modelo_ECF, True, False, True) Then
                        GetGuidECF = UsarECF.RetornoTexto
                    End If
                    NumeroSerieECF = Config.Config_Perifericos_Serie_ECF
                End If
                '******Montagem do novo SQL de cancelamento*****

                If Not ComCLS.VendaExcluiProduto(Config.ConexaoDadosLocal,
                                            Config.ConexaoDados,
                                            arzMesa,
                                            Nullo,
                                            ClassesDraveDex.ClasseFuncoesGerais.arzExpliquePadrao,
                                            retornoCancelamento,
                                            Config.ConfigUsuarioNomeProvisorio, ClassesDraveDex.ClasseFuncoesGerais.ConfigLoja, Now,
                                            Config.ConfigDataCaixa, 0, Config.ConfigEstado, ComCLS.FrmVenda,
                                            False, False, True, False, False,
                                            GuidVendaGravar.ToString, NumeroSerieECF, GetGuidECF) Then
                    Return False
                End If


                ' Runs after the product removal and uses the connection chosen above, which is
                ' local when offline.
                If Not ComCLS.CancelaProdutoCanceladoECF( _
                                   arzMesa,
                                   ConexaoDadosNS,
                                   False) Then Return False
' Shared end of the order path. A sale not held as pending is simply cleared. A pending one is
' first updated through BalcaoPendenteF8 with the provisional user and the explanation gathered
' above.
cancelaVenda:
                'LIMPA BALCAO
                If Not arzBalcaoPendente Then
                    Call ZeraTela(arzBalcaoPendente)
                    Return True
                End If
                If Not ComCLS.BalcaoPendenteF8(Config.ConexaoDados,
                                                ComCLS.CupomTelaBalcao,
                                                arzMesa,
                                                -9999,
                                                Config.ConfigUsuarioNomeProvisorio, ClassesDraveDex.ClasseFuncoesGerais.arzExpliquePadrao,
                                                Config.CaixaNumero) Then
                    Return False
                End If
                Call ZeraTela(arzBalcaoPendente)
                Return True

            End If
' Reached directly when no order is in progress, or by GoTo when the order has no product rows.
cancelaECF:
            If Not CancelaCupomFiscal() Then
                Return False
            End If

            ' On this path, G-ECF printers skip the printer-cancelled product step.
            If ComCLS.UsandoECF And (Config.Config_Perifericos_Modelo_ECF <> "G-ECF") Then
                If Not ComCLS.CancelaProdutoCanceladoECF( _
                                        arzMesa,
                                        Config.ConexaoDados,
                                        False) Then Return False
            End If


            If Not arzBalcaoPendente Then
                Call ZeraTela(arzBalcaoPendente)
                Return True
            End If

            ' Unlike the order path, this records the logged-in user and a fixed description
            ' instead of the gathered explanation.
            If Not ComCLS.BalcaoPendenteF8(Config.ConexaoDados,
                                            ComCLS.CupomTelaBalcao,
                                            arzMesa,
                                            -9999,
                                            Config.ConfigUsuarioNome, "F8 - BALCAO PENDENTE",
                                            Config.CaixaNumero) Then Return False

            Call ZeraTela(arzBalcaoPendente)

            Return True


        Catch ex As Exception
            ' Errors are shown but not logged. The result stays False from its initialisation.
            MsgBox(ex.Message)
        Finally

            Me.Cursor = Cursors.Default

            Call LimpaeFoco(txtInputDado, False)
            DesbloqueiaMenu(btnMenuCancela_Operacao_F8, Shortcut.F8)
        End Try
    End Function


    ''' <summary>
    ''' Decides whether to continue in emergency mode after a G-ECF validation failure. TemBNF must
    ''' allow it, the printer error must not be "ERRO VENDA BRUTA", the user must confirm, and
    ''' TelaNotaFiscalNumero must succeed; any refusal returns False. ECF_OK is cleared as soon as
    ''' TemBNF passes, even if a later step refuses.
    ''' </summary>
    Private Function TelaBNF() As Boolean
        Try
            If TemBNF() Then
                ECF_OK = False
            Else
                Return False
            End If


            If UsarECF.RetornoErro = "ERRO VENDA BRUTA" Then
                Return False
            End If

            If MsgBox("Problemas com o ECF, deseja operar no modo emergencial ?" + Chr(13) + Chr(13) + _
                        "Caso escolha sim, não esqueça de anotar os documentos emitidos no seu livro RUDFTO !", MsgBoxStyle.YesNo + MsgBoxStyle.Question, "ECF") = MsgBoxResult.No Then
                Return False
            End If

            If Not TelaNotaFiscalNumero(False, False) Then
                Return False
            End If

            Call frmAlerta()

            Return True
        Catch ex As Exception
            ' The exception is logged and the function ends with the Boolean default, False.
            ComCLS.cErro.GravaLogErro(ex, Me, "", False)
        End Try
    End Function

    ''' <summary>
    ''' First refreshes the service field with the fractional surcharge for the current sale, then
    ''' reports whether the movement table holds any row for arzMesa. COUNT always yields one row,
    ''' so the result depends on its value: 3 gives True and 0 gives False. An exception is logged
    ''' and returns False.
    ''' </summary>
    Private Function TemProduto() As Boolean
        Try
            Dim Produtos As DataTable

            Dim TotalAcrescimoFracionado As Decimal = ComCLS.GetAcrescimoFracionado(GuidVendaGravar.ToString)
            ' Both branches make the service field visible; only the shown value differs, the
            ' surcharge or zero.
            If TotalAcrescimoFracionado > 0 Then
                txtServico.Visible = True
                lblServico.Visible = True
                txtServico.Text = FormataPreco(TotalAcrescimoFracionado)

            Else
                txtServico.Visible = True
                lblServico.Visible = True
                txtServico.Text = FormataPreco("0,00")
            End If

            Produtos = ComCLS.GetDataTable(Config.ConexaoDados, _
                                           "SELECT COUNT(Mesa) AS TotalMesa" & _
                                           " FROM [MOVIMENTAÇÃO]" & _
                                           " WHERE MESA = " & arzMesa, True)
            ' The 1 or 0 from If is converted to the Boolean return, so nonzero becomes True.
            Return If(Produtos IsNot Nothing AndAlso Produtos.Rows.Count > 0 AndAlso ComCLS.C_intCampo(Produtos.Rows(0).Item(0)) > 0, 1, 0)
        Catch ex As Exception
            ComCLS.cErro.GravaLogErro(ex, Me, "", True)
            Return False
        End Try
    End Function

    ''' <summary>
    ''' Cancels one item of the current order and recomputes the displayed totals. With no order
    ''' started, it only warns or switches input mode. The processandoCancalemto flag makes a call
    ''' that arrives during another cancel return at once.
    ''' </summary>
    Private Function AnalisaMenos(Optional ByVal UltimoEspecial As Boolean = False, Optional ByVal FinalizouEspecial As Boolean = True) As Boolean
        AnalisaMenos = False

        Try
            If processandoCancalemto Then Exit Function

            If ComecoPedido Then

                If Not ProdutoCancelaVenda(lstProduto,
                                        arzMesa,
                                        True,
                                        Config.Config_Balcao_Pedir_Senha_Cancelamento_F9,
                                        False, False, False,
                                       Config.ConfigEstado, ComCLS.FrmVenda,
                                        False, False,
                                        Config.Config_Cartao_Happy_Hour,
                                        Config.Config_Balcao_Gravar_Historico_F9,
                                        arzMesa,
                                          lblNumeroItens, ModoContingencia, comboDesconto,
                                          GuidVendaGravar.ToString, False, FinalizouEspecial) Then
                    Return False

                Else
                    ' The item count drops by one for a whole item, or by the fraction cancelled.
                    ' For example, with 5 shown and totItensFracaoCanc at 0.5, the label becomes
                    ' 4.5.
                    lblNumeroItens.Text = CDbl2(lblNumeroItens.Text) - IIf(totItensFracaoCanc = 0, 1, totItensFracaoCanc)
                End If

                'Calcula descontos do combo novamente, pois a variável compartilhada "comboComValor" não é mais 
                'verdadeira. Pode haver combos não contabilizados girando na lista
                CalculaDescontoCombo(comboDesconto, lstProduto, 0, 0, 0, 0, Me.lblDesconto, Me.txtDesconto, CDec(Me.txtTotal.Text), GuidVendaGravar)

                ' If the totals cannot be recalculated, the whole screen is cleared rather than
                ' left showing stale values.
                If Not PropertyCalculaNumero(arzMesa, Me.txtSubtotal, _
                                    Me.txtServico, Me.txtDesconto, Me.txtTotal, Me.txtContadorInteiros, ComCLS.FrmVenda, Me.txtTaxaEntrega, 0, comboDesconto.Resumo.ValorCombos,
                                       0, 0, False, ComCLS.DescontoTrocaFidelidade) Then
                    ZeraTela(arzBalcaoPendente)
                    Exit Function
                End If

                ' TemProduto is called here only to refresh the service field with the recomputed
                ' fractional surcharge; its result is ignored.
                If ClassesDraveDex.Configuracoes.Config.Config_Vendas_Cobrar_Fracoes_Pelo_Preco_Maior And ComCLS.FrmVenda = "Balcão" Then
                    'recalcula total de fracoes de mesmo produto ate cancelar por completo, caso true
                    TemProduto()
                End If

            Else
                ' A pending sale with no started order cannot lose its last item. Otherwise, when
                ' the input is in code mode, the minus action switches it back to function mode.
                If arzBalcaoPendente Then

                    MsgBox("Não é possível cancelar último item !", MsgBoxStyle.Exclamation, Config.paf_nome)

                    Exit Function

                Else

                    If Me.lblOperacoes.Text = "Código" Then
                        Call MudaStatusDigitacao(Me.lblOperacoes, Me.txtInputDado, "Função", 3, "", False)
                        Exit Function
                    End If

                End If

            End If

        Catch ex As Exception
            MsgBox(ex.Message)
        End Try
    End Function
    ''' <summary>
    ''' Discards the stored quantity so the next item does not reuse it.
    ''' </summary>
    Private Sub FrmClearQTDE()
        Try
            ArmazenaQuantidade = vbNullString

        Catch ex As Exception
        End Try
    End Sub
    ''' <summary>
    ''' Makes sure the previous month's inventory exists. The reference month is the first day of
    ''' the month before today: in March it is February 1, and in January it is December 1 of the
    ''' previous year. If the latest stored reference is older, generation starts once the
    ''' configured start time has passed; otherwise the latest row's status decides. Returns False
    ''' when generation fails, when the start time has not arrived (via SAIR), or when the status is
    ''' not 0, 1 or 2.
    ''' </summary>
    Private Function VerificaInventarioSPED() As Boolean
        Try
            Dim prox_mes As DateTime
            If DateTime.Today.Month = 1 Then
                prox_mes = New DateTime(DateTime.Today.Year - 1, 12, 1)
            Else
                prox_mes = New DateTime(DateTime.Today.Year, DateTime.Today.Month - 1, 1)
            End If
            VerificaInventarioSPED = False
            UltimoDataInventarioSPED()
            ' An empty table leaves dataInventario at the DateTime default, which is earlier than
            ' any reference month, so generation runs.
            If dataInventario < prox_mes Then

                If RetornaHorarioInventarioSPED() <= DateTime.Now Then
                    ' "N" starts a fresh run. On failure the row is marked status 2, so the next
                    ' check retries with "S".
                    If Not Me.RealizaInventarioSPED(prox_mes, "N") Then
                        MsgBox("Ocorreu um erro durante a geração do inventário, por favor, abra o programa e tente novamente. !", MsgBoxStyle.Exclamation, ClassesDraveDex.Configuracoes.Config.paf_nome)
                        Me.AlteraStatusInventarioSPED(prox_mes, 2)
                        Return False
                    Else
                        Return True
                    End If
                Else
                    GoTo SAIR
                End If
            Else
                Select Case statusInventario
                    Case 0
                        Return True
                    Case 1
                        lblAguarde2.Text = "Por favor, aguarde a geração do Inventário Mensal para o SPED...."
                        Me.Cursor = Cursors.WaitCursor
                        lblAguarde2.Visible = True
                        Application.DoEvents()
                        ' This polls the table once a second on the UI thread until another
                        ' terminal leaves status 1. The wait label only shows because of the
                        ' DoEvents call before the loop.
                        While (statusInventario = 1)
                            ' Each pass refreshes statusInventario. When the table is empty or the
                            ' query fails, the call returns the default value, which ends the
                            ' wait.
                            If UltimoDataInventarioSPED() = Nothing Then Exit While
                            System.Threading.Thread.Sleep(1000)
                        End While
                        lblAguarde2.Visible = False
                        Me.Cursor = Cursors.Default
                        Return True
                    Case 2
                        ' Status 2 reruns the procedure with "S" for the same reference month.
                        If Not Me.RealizaInventarioSPED(prox_mes, "S") Then
                            MsgBox("Ocorreu um erro durante a geração do arquivo, por favor, abra o programa e tente novamente. !", MsgBoxStyle.Exclamation, ClassesDraveDex.Configuracoes.Config.paf_nome)
                            Me.AlteraStatusInventarioSPED(prox_mes, 2)
                            Return False
                        Else
                            Return True
                        End If
                End Select
            End If
SAIR:
        Catch ex As Exception
            MsgBox(ex.Message)
        End Try
    End Function
    ''' <summary>
    ''' Reads the newest row of Invetario_SPED_Auxiliar into dataInventario and statusInventario and
    ''' returns its reference date. With no rows it returns Nothing and leaves statusInventario
    ''' unchanged. If the query fails it returns the DateTime default and touches neither field.
    ''' </summary>
    Private Function UltimoDataInventarioSPED() As DateTime
        Try
            Dim myDs As DataSet = New DataSet
            Dim Query4 As String = "SELECT TOP 1 [Data_Referencia], STATUS FROM [Invetario_SPED_Auxiliar] ORDER BY [Data_Referencia] DESC"
            If myDs IsNot Nothing Then
                myDs.Dispose()
            End If
            If Not FuncoesDados.RetornaConsulta(myDs, Config.ConexaoDados, Query4, False) Then
                Exit Function
            End If
            If myDs.Tables(0).Rows.Count > 0 Then
                Me.dataInventario = Convert.ToDateTime(myDs.Tables(0).Rows(0)("Data_Referencia"))
                UltimoDataInventarioSPED = Convert.ToDateTime(myDs.Tables(0).Rows(0)("Data_Referencia"))
                Me.statusInventario = Convert.ToInt16(myDs.Tables(0).Rows(0)("STATUS"))
            Else
                Me.dataInventario = Nothing
                UltimoDataInventarioSPED = Nothing
            End If
            myDs.Dispose()
        Catch ex As Exception
            MsgBox(ex.Message)
        End Try
    End Function
    ''' <summary>
    ''' Returns the configured time after which monthly generation may start. When the configuration
    ''' table has no row it uses 08:00 on today's date. A failed query returns the DateTime default,
    ''' which is earlier than now.
    ''' </summary>
    Private Function RetornaHorarioInventarioSPED() As DateTime
        Try
            Dim myDs As DataSet = New DataSet
            Dim Query4 As String = "SELECT TOP 1 [hora_inicio_inventario_SPED] FROM [Configurações Controles]"
            If myDs IsNot Nothing Then
                myDs.Dispose()
            End If
            If Not FuncoesDados.RetornaConsulta(myDs, Config.ConexaoDados, Query4, False) Then
                Exit Function
            End If
            If myDs.Tables(0).Rows.Count > 0 Then
                RetornaHorarioInventarioSPED = Convert.ToDateTime(myDs.Tables(0).Rows(0)("hora_inicio_inventario_SPED"))
            Else
                RetornaHorarioInventarioSPED = Convert.ToDateTime("08:00:00")
            End If
            myDs.Dispose()
        Catch ex As Exception
            MsgBox(ex.Message)
        End Try
    End Function
    ''' <summary>
    ''' Sets the status of the row whose reference equals data, rewriting the reference to the same
    ''' value. Returns False when the statement fails or throws.
    ''' </summary>
    Private Function AlteraStatusInventarioSPED(ByVal data As String, ByVal status As Int32) As Boolean
        Try
            AlteraStatusInventarioSPED = True
            Dim sql = "UPDATE [Invetario_SPED_Auxiliar]" & _
                      " SET [Data_Referencia] = " & Util.Conversoes.Converters.C_dateCampo(data) & ",  [Status] = " & status.ToString & _
                      " WHERE [Data_Referencia] = " & Util.Conversoes.Converters.C_dateCampo(data)
            If Not ClassesDraveDex.BancoDados.Util.DBUtil.QueryExecuteBD(ClassesDraveDex.Configuracoes.Config.ConexaoDados, sql, False, True, False) Then
                AlteraStatusInventarioSPED = False : GoTo SAIR
            End If
SAIR:
        Catch ex As Exception
            MsgBox(ex.Message)
            Return False

        End Try
    End Function
    ''' <summary>
    ''' Runs the Inventario_Mensal_SPED procedure with the reference date, the one-character
    ''' continue flag and the register number, showing the wait label while it runs. Returns True
    ''' only when the statement succeeds. An exception shows a message and returns False. Finally
    ''' always hides the label and restores the cursor.
    ''' </summary>
    Private Function RealizaInventarioSPED(ByVal data_ref As String, ByVal continua As String) As Boolean
        Try
            lblAguarde2.Text = "Por favor, aguarde a geração do Inventário Mensal para o SPED...."
            Me.Cursor = Cursors.WaitCursor
            lblAguarde2.Visible = True
            ' DoEvents repaints so the label and cursor show before the procedure blocks the UI
            ' thread.
            Application.DoEvents()
            Dim sqlinsert As String = "Execute Inventario_Mensal_SPED "
            sqlinsert &= FuncoesDados.C_dateCampo(data_ref) & ", "
            sqlinsert &= FuncoesDados.C_strCampo(continua, False, 1, False) & ", "
            sqlinsert &= ClassesDraveDex.Configuracoes.Config.CaixaNumero
            If ClassesDraveDex.BancoDados.Util.DBUtil.QueryExecuteBD(ClassesDraveDex.Configuracoes.Config.ConexaoDados, sqlinsert, False, True, False) Then
                Return True
            Else
                Return False
            End If
        Catch ex As Exception
            MsgBox(ex.Message)
        Finally
            lblAguarde2.Visible = False
            Me.Cursor = Cursors.Default
        End Try
    End Function

    ''' <summary>
    ''' Plain wrapper over _GuidAdicional with no checks on the value.
    ''' </summary>
    Private Property GuidAdicional As String
        Get
            Return _GuidAdicional
        End Get
        Set(value As String)
            _GuidAdicional = value
        End Set
    End Property
End Class
