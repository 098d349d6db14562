' Runs cash-drawer operations for a point-of-sale terminal: cash withdrawals (sangria), extra
' change added to the drawer, a limit on pending closings, resetting or reading the receipt number
' counter, and printing or exporting a bank payment slip. The drawer routines share one sequence:
' validate, print, and only after printing succeeds write the movement to the database. Printing
' goes to the fiscal printer (ECF) when ComCLS.UsandoECF is set and
' ComCLS.ImprimirRelatoriosNaImpressoraCaixa is not. Otherwise a receipt routine runs, and any
' text left in ComCLS.TextoCaixaECF is sent as a management report. State passes through the
' shared ComCLS and Config objects, for example ComCLS.arzMotivoPadrao, which is set during a
' withdrawal and then handed to printing and inserts, and ComCLS.Retorno1/Retorno2, which lookups
' fill and the next lines read.
Imports ClassesMisterChefNet
Imports ClassesMisterChefNet.BancoDados
Imports ClassesMisterChefNet.ClasseFuncoesGerais
Imports ClassesMisterChefNet.Configuracoes
Imports ClassesMisterChefNet.TiposDados
Imports MenuPAF
Imports GalreVia.TiposDados
Imports TorneVan
Imports Util.Criptografia
Imports Util.Conversoes
Imports Util.Formulario
Imports SegurancaMisterChef
Imports RenroNex
Imports System
Imports System.Data
Imports System.Data.SqlClient
Imports System.IO
Imports System.Math
Imports System.Convert
Imports CobreBemX
Imports System.Drawing
Imports System.Drawing.Printing
Imports System.Runtime.InteropServices
Imports System.Security.Cryptography
Imports System.Windows.Forms
Imports System.Web.UI.WebControls
Imports Microsoft.SqlServer.Management.Smo
Imports Microsoft.SqlServer.Management.Common
Imports DevExpress.XtraEditors
Imports DevExpress.XtraEditors.Repository
Imports DevExpress.XtraGrid.Views.Base
Imports DevExpress.XtraGrid.Views.Grid
Imports DevExpress.XtraGrid.Views.BandedGrid
Imports Util.Mensagem
Imports Util.Mensagem.Mensagens
Imports RalreTix.Models
Imports System.Net.Mail
Imports System.Text.RegularExpressions.Regex


Partial Public Module FuncoesDados


#Region "Tipos de Dados"

    ''' <summary>
    ''' Read only by CaixaRealizaSangria. In an automatic withdrawal, a caller's reason survives
    ''' only when this flag and Config_Entrega_Habilitar_Entrega_Programada are both True.
    ''' </summary>
    Public Licenca_Entrega_Programada As Boolean

#End Region

#Region "Fechamento de Caixa"

    ''' <summary>
    ''' Records a withdrawal of Valor. When arzConta is True the drawer balance is checked, a reason
    ''' is chosen, a new sequential coupon number is drawn and the movement is stored as a "SANGRIA
    ''' DINHEIRO" payment. When arzConta is False it goes through CaixaSangriaInsert with
    ''' TipoPagamento. The result is True only when that final insert succeeds. TelaTP names the
    ''' calling screen and decides whether a reason prompt or any printing happens.
    ''' </summary>
    Public Function CaixaRealizaSangria(ByVal ConnL As String, _
                                        ByVal ConnR As String, _
                                        ByVal Valor As String, _
                                        ByVal TelaTP As String, _
                                        ByVal arzConta As Boolean, _
                                        Optional ByVal TipoPagamento As String = "DINHEIRO", _
                                        Optional ByVal arzAUTO As Boolean = False, _
                                        Optional ByVal Motivo As String = "") As Boolean

        Dim RETURN_VALUE As Boolean = False
        Dim COO As String
        Dim cupomatual As String

        Try

            If arzConta Then

                ' The balance is checked before anything is printed, so a refused amount never
                ' produces a receipt.
                If Not ComCLS.CaixaTemSaldo(ConnL, Valor) Then
                    MsgBox("Valor não disponível no caixa !", 0 + 48, Config.paf_nome)
                    RETURN_VALUE = False
                    Exit Function
                End If

                ' Automatic withdrawals skip the reason prompt and set ComCLS.arzMotivoPadrao
                ' directly.
                If arzAUTO Then
                    ' Because this uses Or, turning off either setting discards the caller's
                    ' reason. For example, with the licence flag False and the config option True,
                    ' Motivo becomes "" and the default "TROCO EM DINHEIRO" is used.
                    If Config.Config_Entrega_Habilitar_Entrega_Programada = False Or Licenca_Entrega_Programada = False Then
                        Motivo = ""
                    End If
                    If Motivo.Trim.Length <> 0 Then
                        ComCLS.arzMotivoPadrao = Motivo
                    Else
                        ComCLS.arzMotivoPadrao = "TROCO EM DINHEIRO"
                        ' Only the default-reason branch copies the logged user into
                        ' ConfigUsuarioNomeProvisorio, the name the receipt and inserts below use.
                        Config.ConfigUsuarioNomeProvisorio = Config.ConfigUsuarioNome
                    End If
                ElseIf (TelaTP <> "PedidoVenda") And (TelaTP <> "CancelamentoNFe") Then
                    If TelaExpliqueTwo() = False Then
                        RETURN_VALUE = False
                        Exit Function
                    End If
                End If
            End If

            ' Chooses the print path. The fiscal printer is used only when the terminal has one
            ' and reports are not redirected to the cash printer.
            If ComCLS.UsandoECF And Not ComCLS.ImprimirRelatoriosNaImpressoraCaixa Then

                ' UCase turns the screen name into the uppercase accented literals below, so
                ' "Contingência Touch" matches. Contingency screens print nothing, and COO keeps
                ' no value.
                Select Case UCase(TelaTP)
                    Case "CONTINGÊNCIA", "CONTINGÊNCIA TOUCH"
                        'elimina as impressões
                    Case Else
                        ' A failed fiscal withdrawal aborts with False before any database write.
                        If UsarECF.SangriaImprimeECF(Config.Config_Perifericos_Modelo_ECF, _
                                                                    Valor, _
                                                                    Config.Config_Perifericos_Serie_ECF, _
                                                                    ComCLS.comTempECF, _
                                                                    Config.ConexaoDadosLocal, _
                                                                    Config.Config_Data_Movimento_ECF, _
                                                                    Config.CaixaNumero, _
                                                                    ConfigLoja, _
                                                                    Config.Config_Perifericos_Numero_ECF, _
                                                                    Config.ConfigEstado, _
                                                                    ComCLS.arzMotivoPadrao) = False Then
                            RETURN_VALUE = False
                            Exit Function
                        End If
                        ' After the fiscal withdrawal the printer's COO counter is read from
                        ' UsarECF.RetornoTexto and stored with the movement. If it can't be read,
                        ' the function returns False even though the withdrawal was already
                        ' printed.
                        If UsarECF.ChecaCOOECF(Config.Config_Perifericos_Modelo_ECF, True, False, True) Then
                            COO = Trim(UsarECF.RetornoTexto)
                        Else
                            RETURN_VALUE = False
                            Exit Function
                        End If
                End Select
            Else
                ' Receipt path without a fiscal printer: CaixaSangriaImprime gets the remote
                ' connection, the fixed ini path, the provisional user, the value and the reason.
                ' A False result stops the whole withdrawal.
                If ComCLS.CaixaSangriaImprime(ConnR, "CAIXA", "C:\ms\misterchefnet\misterchefnet.ini", Config.ConfigUsuarioNomeProvisorio, Valor, ComCLS.arzMotivoPadrao,
                                              arzConta, TipoPagamento) = False Then
                    RETURN_VALUE = False
                    Exit Function
                End If

                ' Mode 3 skips the management report. A report failure here only warns; the
                ' withdrawal is still recorded below.
                If Not (Config.MODO_SISTEMA = 3) And Not ComCLS.ImprimirRelatoriosNaImpressoraCaixa Then
                    If (Trim(ComCLS.TextoCaixaECF) <> "") Then
                        If UsarECF.ImprimeRelatorioGerencialECF(Config.Config_Perifericos_Modelo_ECF, ComCLS.TextoCaixaECF, _
                                                                "Gerenciais", _
                                                                Config.ConfigEstado, _
                                                                ComCLS.comTempECF, _
                                                                Config.Config_Perifericos_Serie_ECF, _
                                                                Config.ConexaoDadosLocal, _
                                                                Config.Config_Data_Movimento_ECF, _
                                                                Config.CaixaNumero, _
                                                                ConfigLoja, _
                                                                Config.Config_Perifericos_Numero_ECF, _
                                                                True, ComCLS.Verifica_GECF_Remoto, True, "") = False Then
                            MsgBox("Erro ao imprimir comprovante de sangria !", 0 + 48, Config.paf_nome)
                        End If
                    End If
                End If
            End If

            If arzConta Then
                ' The stored procedure produces the next sequential coupon number, read back from
                ' ComCLS.Retorno1 and used as this payment's coupon. If it fails, nothing is
                ' inserted.
                If ComCLS.ProcuraCampos1("Nº Cupom Atual", ConnR, "Execute Numero_Cupom_Gera_Sequencial", False) Then
                    cupomatual = ComCLS.Retorno1
                Else
                    RETURN_VALUE = False
                    Exit Function
                End If
                ' CaixaInsertPagamento takes a long positional list, so every argument must stay
                ' in the order of its signature. Valor goes in as both amount and paid amount, Now
                ' as both dates, and COO, the reason, the movement date, the provisional user and
                ' arzAUTO fill their fixed slots.
                If ComCLS.CaixaInsertPagamento(ConnL, _
                                                ConnR, _
                                                TelaTP, _
                                                Now, _
                                                Valor, _
                                                "SANGRIA DINHEIRO", _
                                                cupomatual, _
                                                Now, _
                                                True, _
                                                Valor, _
                                                0, _
                                                "", "", "", "", "", _
                                                False, _
                                                False, "", "", "", "", _
                                                False, _
                                                COO, _
                                                "", False, "", 0, False, True, "", ComCLS.arzMotivoPadrao, "", "", "", _
                                                False, _
                                                False, _
                                                Config.Config_Data_Movimento_ECF, _
                                                Config.ConfigUsuarioNomeProvisorio, arzAUTO, _
                                                False, Nothing, Nothing, False, Nothing, Nothing, False, False, Nothing) = True Then
                    ' Only contingency screens get this notice, because they are the only ones
                    ' that skipped the receipt.
                    If UCase(TelaTP) = "CONTINGÊNCIA" Or UCase(TelaTP) = "CONTINGÊNCIA TOUCH" Then
                        MsgBox("Sangria realizada com sucesso, sem a impressão de comprovante !", 64, Config.paf_nome)
                    End If
                    RETURN_VALUE = True
                Else
                    RETURN_VALUE = False
                End If
            Else
                ' A withdrawal not tied to an account is stored with its payment type, period,
                ' store, cash register number, cash date and the fiscal printer's number and
                ' serial.
                If ComCLS.CaixaSangriaInsert(ConnL, _
                                             False, _
                                             COO, _
                                             Now, _
                                             Valor, _
                                             TipoPagamento, _
                                             "", _
                                             Config.ConfigUsuarioNomeProvisorio, _
                                             Config.ConfigPeriodo, _
                                             ConfigLoja, _
                                             Config.CaixaNumero, _
                                             Config.ConfigDataCaixa, _
                                             True, ComCLS.FrmVenda, Config.Config_Data_Movimento_ECF, Config.Config_Perifericos_Numero_ECF, Config.Config_Perifericos_Serie_ECF, ComCLS.arzMotivoPadrao) Then
                    RETURN_VALUE = True
                Else
                    RETURN_VALUE = False
                End If
            End If

        Catch ex As Exception
            ' The exception text is shown and the function returns whatever RETURN_VALUE held,
            ' False unless an insert had already succeeded.
            MsgBox(ex.Message)
        End Try

        Return RETURN_VALUE

    End Function

    ''' <summary>
    ''' Adds extra change (a supply) of Valor to the drawer after the operator confirms. The receipt
    ''' is printed first, then the Troco_Extra_Update procedure records the amount. The result is
    ''' that procedure's success.
    ''' </summary>
    Public Function CaixaTrocoExtra(ByVal Conn As String, ByVal Valor As String) As Boolean

        Dim RETURN_VALUE As Boolean = False

        Try

            ' 7 is the No answer of a Yes/No box, so declining returns False with nothing printed
            ' or stored.
            If MsgBox("Confirma troco extra de " & FormataPreco(Valor) & " ?", vbYesNo + vbQuestion, Config.paf_nome) = 7 Then
                RETURN_VALUE = False
                Exit Function
            End If

            'MODO ECF
            If ComCLS.UsandoECF And Not ComCLS.ImprimirRelatoriosNaImpressoraCaixa Then

                ' In fiscal printer mode the extra change prints as a "DINHEIRO" supply, and a
                ' failure stops before the database update.
                If UsarECF.SuprimentoImprimeECF(Config.Config_Perifericos_Modelo_ECF, Valor, "DINHEIRO", Config.Config_Perifericos_Serie_ECF, ComCLS.comTempECF, Config.ConexaoDadosLocal, Config.Config_Data_Movimento_ECF, Config.CaixaNumero, ConfigLoja, Config.Config_Perifericos_Numero_ECF, Config.ConfigEstado) = False Then
                    RETURN_VALUE = False
                    Exit Function
                End If

                'MODO CUPOM FISCAL
            Else
                ' Failure shows an error and leaves with the default False.
                If ComCLS.TrocoExtraImprime(Conn, "CAIXA", "C:\ms\misterchefnet\misterchefnet.ini", Config.ConfigUsuarioNomeProvisorio, Valor) = False Then
                    MsgBox("Erro ao imprimir suprimento !", 0 + 16, Config.paf_nome)
                    Exit Function
                End If

                ' Unlike the withdrawal, this report is skipped only in mode 3. A report failure
                ' only warns, so the amount is still recorded.
                If Not Config.MODO_SISTEMA = 3 Then
                    If (Trim(ComCLS.TextoCaixaECF) <> "") Then
                        If UsarECF.ImprimeRelatorioGerencialECF(Config.Config_Perifericos_Modelo_ECF, ComCLS.TextoCaixaECF, _
                                                                "Gerenciais", Config.ConfigEstado, _
                                                                ComCLS.comTempECF, Config.Config_Perifericos_Serie_ECF, _
                                                                Config.ConexaoDadosLocal, Config.Config_Data_Movimento_ECF, _
                                                                Config.CaixaNumero, ConfigLoja, Config.Config_Perifericos_Numero_ECF, True, ComCLS.Verifica_GECF_Remoto, True, "") = False Then
                            MsgBox("Erro ao imprimir comprovante de troco extra !", 0 + 48, Config.paf_nome)
                        End If
                    End If
                End If

            End If

            ' Runs on both print paths. crtNumero turns Valor into the numeric text placed in the
            ' procedure call.
            If DBUtil.QueryExecuteBD(Conn, "Execute Troco_Extra_Update " & crtNumero(Valor), False, True, False) = True Then
                RETURN_VALUE = True
            Else
                RETURN_VALUE = False
            End If


        Catch ex As Exception
            MsgBox(ex.Message)
        End Try

        Return RETURN_VALUE

    End Function

    ''' <summary>
    ''' Gate for a cash closing: counts closing archives still waiting to be sent and refuses when
    ''' they exceed the configured limit. True means closing may go ahead. A disabled control or a
    ''' limit of 0 both mean no limit.
    ''' </summary>
    Private Function ControleEnvioPendente() As Boolean

        Dim RETURN_VALUE As Boolean = False
        Dim arquivo As FileInfo
        Dim Pasta As String
        Dim QtdeFechamPendentes As Integer
        Dim DirFechamentos As DirectoryInfo

        Try

            If Config.Config_Caixa_Controle_Envio_Fechamento_Central = False Then
                RETURN_VALUE = True
                Exit Function
            End If
            If CDbl2(Config.Config_Caixa_N_Fechamentos_Pendentes_Permitidos) = 0 Then
                RETURN_VALUE = True
                Exit Function
            End If

            ' The folder is created when missing, so a fresh terminal counts 0 pending files
            ' instead of failing.
            Pasta = "c:\ms\misterchefnet\PDV\Dados\Fechamentos\Pendentes\"

            If Not System.IO.Directory.Exists(Pasta) Then
                System.IO.Directory.CreateDirectory(Pasta)
            End If

            DirFechamentos = New DirectoryInfo("c:\ms\misterchefnet\PDV\Dados\Fechamentos\Pendentes\")

            QtdeFechamPendentes = 0
            ' Only files named LJ*.zip count; other files in the folder are ignored.
            For Each arquivo In DirFechamentos.GetFiles("LJ*.zip")
                QtdeFechamPendentes = QtdeFechamPendentes + 1
            Next

            ' The comparison is strict. With a limit of 3, three pending files still allow closing
            ' and a fourth blocks it.
            If QtdeFechamPendentes > CDbl2(Config.Config_Caixa_N_Fechamentos_Pendentes_Permitidos) Then
                MsgBox("Fechamento de caixa não permitido!" & vbCr & _
                       "O numero de fechamentos pendentes atingiu o limite, entre em contato com seu revendedor.", 0 + 48, Config.paf_nome)
                Exit Function
            End If

            RETURN_VALUE = True

        Catch ex As Exception
            ' Errors are shown and logged, and the result stays False, which blocks the closing.
            MontaMsgErro(ex.Message, True)
            MontaInsertErro(ex.Message)
        End Try

        Return RETURN_VALUE

    End Function

    ''' <summary>
    ''' With Zerado True, resets the receipt numbering. With False, only records a reading of the
    ''' current number. Four checks run in order: once per day, no open registers, no unfinished
    ''' orders, then password approval. After them a record of the current number is written, and
    ''' for a reset the counter is restarted.
    ''' </summary>
    Public Function ZerarNumeroCupom(ByVal StringConnR As String, _
                                     ByVal Zerado As Boolean) As Boolean

        Dim RETURN_VALUE As Boolean = False
        Dim DSCX As DataSet
        Dim DSP As DataSet
        Dim i As Integer
        Dim Conn As String
        Dim StrCaixas As String

        Try

            DSCX = New DataSet
            DSP = New DataSet

            '************************************************************************
            '           VERIFICACAO 1 - SÓ PERMITE UMA VEZ AO DIA
            '************************************************************************

            DSCX = New DataSet

            ' Offline terminals check today's record in the local database. Every later step uses
            ' StringConnR.
            If ComCLS.TerminalOffLine Then
                Conn = Config.ConexaoDadosLocal
            Else
                Conn = Config.ConexaoDados
            End If

            ' Looks for a row dated today. ProcuraCampos puts Operador in Retorno1 and the Zerado
            ' flag in Retorno2.
            If ComCLS.ProcuraCampos("Operador", "Zerado", _
                                    "", _
                                    "", _
                                    "", _
                                    "", _
                                    "", _
                                    "", _
                                    "", _
                                    "", _
                                    Conn, _
                                    "SELECT * FROM [Nº Cupons Zerados] WHERE [Data Zeramento] = " & crtData(Now), False) Then
                ' A reading asked for on a day that already has a record returns True and writes
                ' nothing more.
                If Zerado = False Then
                    RETURN_VALUE = True
                    Exit Function
                End If
                ' If today's record was only a reading, a reset is refused. If it was already a
                ' reset, the operator is told who did it and True is returned.
                If Not CBool2(ComCLS.Retorno2) Then
                    MsgBox("Hoje houve uma outra abertura de caixa, não é possível zerar o nº de cupom !", 0 + 48, Config.paf_nome)
                    Exit Function
                Else
                    MsgBox("O nº de cupom já foi zerado hoje pelo operador " & ComCLS.Retorno1, 0 + 48, Config.paf_nome)
                    RETURN_VALUE = True
                    Exit Function
                End If
            End If

            '************************************************************************
            '           VERIFICACAO 2 - SE CAIXAS ESTÃO ABERTOS
            '************************************************************************

            DSCX = ComCLS.RetornaDataSet(StringConnR, "SELECT * FROM [Caixas em Uso] ORDER BY [Numero Caixa]", False, True)

            ' Any row in [Caixas em Uso] blocks a reset. Each register is listed as a two-digit
            ' number plus its name, so register 3 named BALCAO shows as "03. BALCAO". Rows with a
            ' null number or name are left out of the list but still block.
            If Zerado Then
                If Not DSCX.Tables(0).Rows.Count = 0 Then
                    For i = 0 To DSCX.Tables(0).Rows.Count - 1
                        If Not IsDBNull(DSCX.Tables(0).Rows(i).Item("Nome Caixa")) And Not IsDBNull(DSCX.Tables(0).Rows(i).Item("Numero Caixa")) Then
                            StrCaixas += CDbl2(DSCX.Tables(0).Rows(i).Item("Numero Caixa")).ToString("00") + ". " & DSCX.Tables(0).Rows(i).Item("Nome Caixa") & ql
                        End If
                    Next
                    ' Only the wording changes between one open register and several; both cases
                    ' stop the reset.
                    If DSCX.Tables(0).Rows.Count = 1 Then
                        MsgBox("Existe um caixa aberto, não é possível zerar o número de cupom !" & ql & ql & StrCaixas, 0 + 48, Config.paf_nome)
                        Exit Function
                    Else
                        MsgBox("Existem caixas abertos, não é possível zerar o número de cupom !" & ql & ql & StrCaixas, 0 + 48, Config.paf_nome)
                        Exit Function
                    End If
                End If
            End If
            If Not DSCX Is Nothing Then
                DSCX.Dispose()
            End If

            '************************************************************************
            '           VERIFICACAO 3 - SE HÁ PEDIDOS FECHADOS NÃO FINALIZADOS
            '************************************************************************

            If ComCLS.ProcuraCampos1("Nº Cupom", StringConnR, "SELECT TOP 1(C.[Nº Cupom]) FROM [Contas Fechadas] C INNER JOIN [Movimentação] M ON C.[Nº Cupom] = M.[Nº Cupom Entrega]", False) Then
                ' A closed account whose coupon still matches a delivery movement means an
                ' unfinished order. A reset stops here; a reading goes on.
                If Zerado Then
                    MsgBox("Existem pedidos não finalizados, não é possível zerar o nº de cupom !", 0 + 48, Config.paf_nome)
                    Exit Function
                End If
            End If
            ' The same check for counter (balcão) movements.
            If ComCLS.ProcuraCampos1("Nº Cupom", StringConnR, "SELECT TOP 1(C.[Nº Cupom]) FROM [Contas Fechadas] C INNER JOIN [Movimentação] M ON C.[Nº Cupom] = M.[Nº Cupom Balcão]", False) Then
                If Zerado Then
                    MsgBox("Existem pedidos não finalizados, não é possível zerar o nº de cupom !", 0 + 48, Config.paf_nome)
                    Exit Function
                End If
            End If
            ' The same check for table service, matched by table number and counting only tables
            ' above 0.
            If ComCLS.ProcuraCampos1("Nº Cupom", StringConnR, "SELECT TOP 1(C.[Nº Cupom]) FROM [Contas Fechadas] C INNER JOIN [Movimentação] M ON C.[Mesa] = M.[Mesa] WHERE C.[Mesa] > 0", False) Then
                If Zerado Then
                    MsgBox("Existem pedidos não finalizados, não é possível zerar o nº de cupom !", 0 + 48, Config.paf_nome)
                    Exit Function
                End If
            End If

            '************************************************************************
            '           VERIFICACAO 4 - SE NÃO HÁ CONSISTENCIAS NO ZERAMENTO
            '************************************************************************

            If Zerado Then
                ' Every row of [Contas Fechadas] is deleted once the password screen has allowed
                ' the zeroing, so a refused password leaves the table as it was.
                If Not TelaPassword(False, "ZERAR NUMERO DE CUPOM", "Visualizar", True) Then
                    RETURN_VALUE = False
                    Exit Function
                End If
                ' If the delete fails, nothing is recorded and the counter stays as it was.
                If Not DBUtil.QueryExecuteBD(StringConnR, "DELETE FROM [Contas Fechadas]", False, True, False) Then
                    RETURN_VALUE = False
                    Exit Function
                End If
            End If

            '************************************************************************
            '            GRAVA A REDUÇÃO OU A LEITURA DO Nº DE CUPOM ATUAL
            '************************************************************************
            If Not ComCLS.ProcuraCampoBD1("Nº Cupom Atual", StringConnR, "SELECT [Nº Cupom Atual] FROM [Nº Cupom Atual]", False, True) Then
                ' Without the current number neither a reading nor a reset can be recorded, so the
                ' function returns False.
                RETURN_VALUE = False
                Exit Function
            End If

            ' A current number of 0 is recorded as 1.
            If CDbl2(ComCLS.Retorno1) = 0 Then
                ComCLS.Retorno1 = 1
            End If

            ' This record, with date, register, user, number and the Zerado flag, is what the
            ' first check finds on a later call the same day.
            If Not ComCLS.ZerarCupomInsert(StringConnR, False, Now, Config.CaixaNumero, Config.ConfigUsuarioNome, ComCLS.Retorno1, Zerado) Then
                RETURN_VALUE = True
                Exit Function
            End If

            If Zerado Then
                ' The counter is restarted only after the record exists, and success or failure is
                ' reported to the operator.
                If DBUtil.QueryExecuteBD(StringConnR, "Execute Numero_Cupom_Zeramento", False, True, False) Then
                    RETURN_VALUE = True
                    MsgBox("Cupom zerado com sucesso !", 0 + 64, Config.paf_nome)
                    Exit Function
                Else
                    RETURN_VALUE = False
                    MsgBox("Erro ao zerar nº de cupom !", 0 + 16, Config.paf_nome)
                End If
            Else
                ' A reading ends successfully once it has been recorded.
                RETURN_VALUE = True
            End If

        Catch ex As Exception
            MsgBox(ex.Message)
        End Try

        Return RETURN_VALUE

    End Function

#End Region

#Region "Imprimir Boleto"

    ''' <summary>
    ''' Builds a single bank payment slip through the late-bound COM component. It sets account,
    ''' payer, dates, amount and HTML texts, then either prints (with or without preview) or, when
    ''' GerarRemessa is True, writes a remittance file. Returns True once the component calls
    ''' complete, and False with the message shown on any exception.
    ''' </summary>
    Public Function ImprimeBoleto(ByVal ArquivoConfigBoleto As String, ByVal Agencia As String, _
                                  ByVal ContaCorrente As String, ByVal CodigoCedente As String, ByVal NossoNumero As String, _
                                  ByVal Logotipo As String, ByVal NumeroPedido As String, ByVal NomeSacado As String, _
                                  ByVal CNPJSacado As String, ByVal EnderecoSacado As String, ByVal BairroSacado As String, _
                                  ByVal CidadeSacado As String, ByVal EstadoSacado As String, ByVal CEPSacado As String, _
                                  ByVal DataDocumento As String, ByVal DataVencimento As String, ByVal ValorDocumento As String, _
                                  ByVal TextoHTMLDemonstrativo As String, ByVal TextoHTMLInstrucoesCaixa As String, _
                                  ByVal Impressora As Boolean, ByVal GerarRemessa As Boolean) As Boolean

        Dim RETURN_VALUE As Boolean = False
        Dim cbx As CobreBemX.ContaCorrente
        Dim docobjeto
        Dim Caminho As String

        Try

            Dim clid As Guid
            clid = New Guid("6552876E-0C0F-4A1D-885B-4388E37E188D")
            ' The component is created late-bound by its ProgId (the class of that CLSID), as Mono
            ' has no COM activation by CLSID.
            cbx = CreateObject("CobreBemX.ContaCorrente")

            ' The component reads its licence from this fixed file path.
            cbx.ArquivoLicenca = "C:\Ms\MisterChefNet\Boletos\12345678000190-341-175.conf"

            cbx.CodigoAgencia = Agencia
            cbx.NumeroContaCorrente = ContaCorrente
            cbx.CodigoCedente = CodigoCedente

            ' The component's slip number range is fixed at eight digits.
            cbx.InicioNossoNumero = "00000001"
            cbx.FimNossoNumero = "99999999"

            ' The next number given to the component is NossoNumero minus one: "125" becomes 124
            ' before Formata_Numero_Fixo formats it. CDbl throws on non-numeric text, which lands
            ' in the catch and returns False.
            cbx.ProximoNossoNumero = Converters.Formata_Numero_Fixo(CDbl(NossoNumero) - 1, 5, 0)

            Caminho = "C:\ms\misterchefnet\"

            ' Barcode images and the logo come from folders under Caminho and from the caller's
            ' path.
            cbx.PadroesBoleto.PadroesBoletoImpresso.CaminhoImagensCodigoBarras = Caminho & "Boletos\Imagens\"
            cbx.PadroesBoleto.PadroesBoletoImpresso.ArquivoLogotipo = Logotipo
            cbx.PadroesBoleto.PadroesBoletoImpresso.MargemSuperior = 10

            ' Add returns the new document. docobjeto has no declared type, so every property set
            ' below is resolved at run time.
            docobjeto = cbx.DocumentosCobranca.Add

            docobjeto.NumeroDocumento = NumeroPedido
            docobjeto.NomeSacado = NomeSacado
            ' The trimmed CNPJ goes into the component's CPFSacado field, which serves both
            ' document types.
            docobjeto.CPFSacado = CNPJSacado.Trim
            docobjeto.EnderecoSacado = EnderecoSacado
            docobjeto.BairroSacado = BairroSacado
            docobjeto.CidadeSacado = CidadeSacado
            docobjeto.EstadoSacado = EstadoSacado
            docobjeto.CepSacado = CEPSacado

            docobjeto.DataDocumento = DataDocumento
            docobjeto.DataVencimento = DataVencimento
            ' FormatNumber rounds the amount to two decimals using the current culture's number
            ' format.
            docobjeto.ValorDocumento = FormatNumber(ValorDocumento, 2)

            docobjeto.PadroesBoleto.Demonstrativo = TextoHTMLDemonstrativo
            docobjeto.PadroesBoleto.InstrucoesCaixa = TextoHTMLInstrucoesCaixa

            ' When not generating a remittance, Impressora True prints straight away, and False
            ' opens the component's preview.
            If Not GerarRemessa Then

                If Impressora Then
                    cbx.ImprimeBoletosSemPreview()
                Else
                    cbx.ImprimeBoletos()
                End If

            Else

                '**********************************************
                '        GERA REMESSA
                '**********************************************
                Try
                    ' Errors creating the folder are ignored here, so a missing folder only shows
                    ' up when the file is written.
                    If Not Directory.Exists("C:\Ms\Selvatra\Remessas") Then
                        Directory.CreateDirectory("C:\Ms\Selvatra\Remessas")
                    End If
                Catch ex As Exception
                End Try
                cbx.ArquivoRemessa.Diretorio = "C:\Ms\Selvatra\Remessas"
                ' The file name uses the component's ProximoNossoNumero, so each slip number gets
                ' its own remittance file.
                cbx.ArquivoRemessa.Arquivo = "Remessa" + cbx.ProximoNossoNumero + ".txt"
                cbx.ArquivoRemessa.Layout = "" 'layout pardrão temos 16 posições para escolher
                cbx.GravaArquivoRemessa() 'geramos a remessa

            End If

            ' Releases the reference to the COM object once printing or export is done.
            cbx = Nothing

            RETURN_VALUE = True

        Catch ex As Exception
            ' Any component or conversion error is shown to the user and the function returns
            ' False.
            MsgBox(ex.Message)
            RETURN_VALUE = False
        End Try

        Return RETURN_VALUE

    End Function

#End Region

End Module
