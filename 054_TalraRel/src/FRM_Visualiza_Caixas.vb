' Shows the sales totals of every till currently in use and prints them as a report. The form's
' Load only starts Timer1. The first tick calls LoadFrm, then CaixaExibe. CaixaExibe asks the
' central database for the tills in use, connects to each till's own SQL Server and runs
' VisualizaCaixas there. The results go into the shared fields dtC and dsC (prepared by
' PreparaDataset), which are bound to GridControl2. The three print buttons call
' PrintVisualizaCaixas, which reads the grid's display text and column summaries. It then either
' writes a spool file or prints a management report on the ECF.
Imports DevExpress.XtraGrid.Columns
Imports ClassesMisterChefNet
Imports ClassesMisterChefNet.Configuracoes
Imports ClassesMisterChefNet.BancoDados.Util

Public Class FRM_Visualiza_Caixas
    Dim dsC As DataSet
    Dim drC As DataRow
    Dim dtC As DataTable

    Private Sub FRM_Visualiza_Caixas_Load(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles MyBase.Load
        ' In Pdv mode the PAF submenu is added to the bar and kept in cboMenuPaf, whose Popup
        ' event is handled by cboMenuPaf_Popup.
        If Config.MODO_SISTEMA = ModoSistema.Pdv Then cboMenuPaf = menu1.AddMenuPaf(barMenu, bmrMenu, 2, 1)

        'LookANdFel Personalizado
        DevExpress.Skins.SkinManager.Default.RegisterAssembly(GetType(DevExpress.UserSkins.FcamaraMisterChefSkindefault).Assembly)


        'AJUSTES COMPLETO 
        Try
            ' The data load runs from Timer1_Tick, not here, so the form and the waiting label can
            ' be shown first; DoEvents processes the pending paint messages before Load returns.
            Timer1.Enabled = True
            lblAguarde.Visible = True
            Application.DoEvents()
        Catch ex As Exception
        End Try
    End Sub
    ''' <summary>
    ''' Returns True only when CaixaExibe returns True. It returns False when CaixaExibe fails or
    ''' throws (the exception is shown in a MsgBox), and Timer1_Tick then closes the form.
    ''' </summary>
    Private Function LoadFrm() As Boolean
        Dim retorno As Boolean = False
        Try
            ' These two values name this form and program in ClasseFuncoesGerais before any query
            ' runs.
            ClasseFuncoesGerais.FormularioProgramaErro = "Visualiza Caixas"
            ClasseFuncoesGerais.ExeProgramaErro = "TalraRel"

            'Cacelamento de transação cancelada
            CancelaTxt()

            'Exibe Grid com dados do caixa
            If CaixaExibe() = True Then
                retorno = True
            Else
                retorno = False
            End If
        Catch ex As Exception
            MsgBox(ex.Message)
        End Try
        Return retorno
    End Function

    Private Sub CancelaTxt()
        Try
        Catch ex As Exception

        End Try

    End Sub
   
    ''' <summary>
    ''' Creates a new dsC and dtC on every call, so a reload starts from an empty table. The column
    ''' names must match the names that CaixaExibe writes to and that PrintVisualizaCaixas reads by
    ''' field name, including the accented "Cartão". No DataType is set, so each column holds String
    ''' and stores the text already formatted by FormataPreco.
    ''' </summary>
    Private Sub PreparaDataset()
        Try
            dtC = New DataTable
            dsC = New DataSet
            Dim Col1 As New DataColumn, col2 As New DataColumn, col3 As New DataColumn, col4 As New DataColumn
            Dim col5 As New DataColumn, col6 As New DataColumn, col7 As New DataColumn
            Dim col8 As New DataColumn, col9 As New DataColumn, col10 As New DataColumn
            dsC.Tables.Clear()
            dtC.TableName = "Tabela"

            Col1.ColumnName = "Caixa"
            dtC.Columns.Add(Col1)

            col2.ColumnName = "Operador"
            dtC.Columns.Add(col2)

            col3.ColumnName = "Dinheiro"
            dtC.Columns.Add(col3)

            col4.ColumnName = "Cheque"
            dtC.Columns.Add(col4)

            col5.ColumnName = "Cartão"
            dtC.Columns.Add(col5)

            col6.ColumnName = "Ticket"
            dtC.Columns.Add(col6)

            col7.ColumnName = "Total"
            dtC.Columns.Add(col7)
        Catch ex As Exception
            ClasseFuncoesGerais.MontaMsgErro(ex.Message, True)
            ClasseFuncoesGerais.MontaInsertErro(ex.Message)
        End Try
    End Sub
    ''' <summary>
    ''' Builds the grid in two levels: the outer reader lists the tills in use from the central
    ''' database, and for each reachable till an inner reader returns that till's totals. It returns
    ''' False if the central linked-server check fails or an exception occurs. It returns True once
    ''' the loop finishes, even if no till gave a row. The outer Finally hides the label and
    ''' restores the cursor on every path, including the early Return.
    ''' </summary>
    Private Function CaixaExibe() As Boolean
        Dim retorno As Boolean = False
        Try
            Dim cmd As SqlClient.SqlCommand
            Dim ler As SqlClient.SqlDataReader
            Dim con As SqlClient.SqlConnection

            Dim cmdLinked As SqlClient.SqlCommand
            Dim LerCaixa As SqlClient.SqlDataReader
            Dim conLinked As SqlClient.SqlConnection

            Try
                lblAguarde.Visible = True
                Me.Cursor = Cursors.WaitCursor

                ' The table must exist before any row is added in the loop below.
                Call PreparaDataset()
                Dim ok As Boolean = False

                'Inicialização de variáveis
                'SQL Conexao
                con = New SqlClient.SqlConnection(Config.ConexaoDados)
                'Comando do SQL
                cmd = New SqlClient.SqlCommand("Execute CaixasemUso_Select ", con)
                con.Open()
                'Leitura de informações de uma tabela
                ler = cmd.ExecuteReader

                ' This check runs after the central reader is open. If it fails, the function
                ' returns False, the inner Finally disposes con, and LoadFrm makes Timer1_Tick
                ' close the form.
                If Not LinkedServer.linkedValida(Config.ServidorDados, Config.ConexaoDadosLocal) Then
                    Return False
                End If

                'Percorre tabela para fazer a query no SQL Configurado no SP
                Do While ler.Read = True

                    ' Column 0 of each CaixasemUso_Select row identifies the till. TestarInstancia
                    ' combines it with the local instance setting to form the data source used
                    ' below.
                    Dim StrConexao As String = Config.TestarInstancia(Config.InstanciaDadosLocal, ler.Item(0).ToString)

                    ' A till for which ConexaoRemotaPC returns False is skipped without a message,
                    ' so it simply does not appear in the grid.
                    If ComCLS.ConexaoRemotaPC(StrConexao) Then

                        ' The raw column 0 value, not StrConexao, is passed to the linked-server
                        ' check.
                        If LinkedServer.linkedValida(ler.Item(0), Config.ConexaoDadosLocal) Then
                            'SQL conexao com o próprio caixa que foi retornado no SP
                            conLinked = New SqlClient.SqlConnection("data source=" & StrConexao & ";" & _
                                                                    "DataBase=" & Config.BancoDados & ";" & _
                                                                    "UID=" & Config.UsuarioDadosLocal & ";" & _
                                                                    " pwd=" & Config.SenhaDadosLocal & ";" & _
                                                                    "Pooling = false;")

                            'Comando SQL para verificar dados do caixa selecionado para exibição.
                            cmdLinked = New SqlClient.SqlCommand("Execute VisualizaCaixas", conLinked)
                            ' The connection string uses the local user credentials, the shared
                            ' BancoDados database name, and Pooling = false, so each till
                            ' connection is opened and closed physically.
                            conLinked.Open()
                            'leitura sql
                            LerCaixa = cmdLinked.ExecuteReader

                            'Preenche grid com dados do caixa pelo select do SQL.
                            Dim Dinheiro As Decimal
                            ' These four accumulators hold raw decimals, so the total is added up
                            ' before any text formatting.
                            Dim Cheque As Decimal
                            Dim Cartao As Decimal
                            Dim Ticket As Decimal

                            ' Each VisualizaCaixas row becomes one grid row. A till that returns
                            ' several rows shows several lines with the same Caixa value, and
                            ' Operador is always left blank.
                            While LerCaixa.Read = True
                                'Coloca dados de cadastro para bsucar depois
                                drC = dtC.NewRow()

                                drC("Caixa") = ler(0)
                                drC("Operador") = ""

                                ' The amounts are reset for each row so that a NULL column shows
                                ' as 0 instead of keeping the previous row's value.
                                Dinheiro = 0
                                Cheque = 0
                                Cartao = 0
                                Ticket = 0

                                'Valida se existe dados de fato para exibição.
                                If IsDBNull(LerCaixa.Item("DINHEIRO")) = False Then Dinheiro = LerCaixa.Item("DINHEIRO")
                                ' The assignment from the reader's Object to Decimal relies on
                                ' implicit conversion; a non-numeric value would throw and end the
                                ' whole load in the Catch.
                                If IsDBNull(LerCaixa.Item("CHEQUE")) = False Then Cheque = LerCaixa.Item("CHEQUE")
                                If IsDBNull(LerCaixa.Item("CARTAO")) = False Then Cartao = LerCaixa.Item("CARTAO")
                                If IsDBNull(LerCaixa.Item("TICKET")) = False Then Ticket = LerCaixa.Item("TICKET")

                                ' Only the formatted text is stored in the grid, so any later
                                ' reading of these cells gets display strings, not numbers.
                                drC("Dinheiro") = FormataPreco(Dinheiro)
                                drC("Cheque") = FormataPreco(Cheque)
                                drC("Cartão") = FormataPreco(Cartao)
                                drC("Ticket") = FormataPreco(Ticket)

                                'Calcula o Total.
                                Dim tt As Decimal = Dinheiro + Cheque + Cartao + Ticket
                                ' Worked example: Dinheiro 10.50, Cheque NULL (0), Cartao 20.00
                                ' and Ticket 5.25 give tt = 35.75, which is then formatted.
                                drC("Total") = FormataPreco(tt)

                                dtC.Rows.Add(drC)
                                ' ok becomes True only when at least one till returned at least
                                ' one row.
                                ok = True 'True quando houver ao menos 1 caixa com movimento
                            End While
                            ' Closing the till connection also ends LerCaixa before the loop moves
                            ' to the next till.
                            conLinked.Close()

                        End If

                    End If
                Loop

                'Exibe no grid caso de informações
                If ok = True Then
                    ' The table is bound only when ok is True. Otherwise the grid gets no data
                    ' source, GridView1.DataRowCount stays 0, and printing shows the "no data"
                    ' message.
                    dsC.Tables.Add(dtC)
                    Me.GridControl2.DataSource = dsC.Tables(0)
                End If
                Return True
            Catch ex As Exception
                MsgBox(ex.Message)
            Finally
                If conLinked IsNot Nothing Then conLinked.Dispose()
                If con IsNot Nothing Then con.Dispose()
            End Try
            Return retorno
        Finally
            ' This outer Finally runs after the inner Try has finished, on every exit.
            lblAguarde.Visible = False
            Me.Cursor = Cursors.Default
        End Try
    End Function

    Private Sub btnFim_ItemClick(ByVal sender As System.Object, ByVal e As DevExpress.XtraBars.ItemClickEventArgs) Handles btnFim.ItemClick
        Try
            Me.FechaTela()
        Catch ex As Exception

        End Try
    End Sub
    ''' <summary>
    ''' Escape closes this form through FechaTela.
    ''' </summary>
    Private Sub FRM_Bloqueio2_KeyDown(ByVal sender As Object, ByVal e As System.Windows.Forms.KeyEventArgs) Handles Me.KeyDown
        Try
            If e.KeyCode = Keys.Escape Then
                FechaTela()
                e.Handled = False
            End If
        Catch ex As Exception
        End Try
    End Sub
    Private Sub FechaTela()
        Try
            Me.Close()
        Catch ex As Exception
        End Try
    End Sub

    ''' <summary>
    ''' After the user groups by a column, all groups are expanded so the rows stay visible instead
    ''' of collapsing under their group headers.
    ''' </summary>
    Private Sub GridView1_EndGrouping(ByVal sender As Object, ByVal e As System.EventArgs) Handles GridView1.EndGrouping
        Try
            GridView1.ExpandAllGroups()
        Catch ex As Exception

        End Try
    End Sub
  
    ''' <summary>
    ''' DebuggerStepThrough makes the debugger step over this handler. The timer disables itself
    ''' first, so LoadFrm runs once; if LoadFrm returns False, the form closes.
    ''' </summary>
    <System.Diagnostics.DebuggerStepThrough()> _
    Private Sub Timer1_Tick(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles Timer1.Tick
        Try
            Timer1.Enabled = False
            If Not LoadFrm() Then
                Me.Close()
            End If
        Catch ex As Exception
        End Try
    End Sub
    ''' <summary>
    ''' menu1 builds the PAF submenu in Load, and cboMenuPaf is the item it returns.
    ''' </summary>
    Friend WithEvents menu1 As New MenuPAF.TaldaviaMenuFiscal
    Friend WithEvents cboMenuPaf As DevExpress.XtraBars.BarSubItem

    ''' <summary>
    ''' Complete report: both flags are False, so it prints every till followed by the general
    ''' total.
    ''' </summary>
    Private Sub btnMenuImprimeCompleto_ItemClick(ByVal sender As System.Object, ByVal e As DevExpress.XtraBars.ItemClickEventArgs) Handles btnMenuImprimeCompleto.ItemClick
        Try
            PrintVisualizaCaixas(False, False)
        Catch ex As Exception

        End Try
    End Sub

    ''' <summary>
    ''' PrintCaixa = True leaves out the "Total Geral" section, so only the per-till blocks are
    ''' printed.
    ''' </summary>
    Private Sub btnMenuImprimeCaixa_ItemClick(ByVal sender As System.Object, ByVal e As DevExpress.XtraBars.ItemClickEventArgs) Handles btnMenuImprimeCaixa.ItemClick
        Try
            PrintVisualizaCaixas(True, False)
        Catch ex As Exception

        End Try
    End Sub

    ''' <summary>
    ''' PrintTotal = True leaves out the per-till blocks, so only the general total is printed.
    ''' </summary>
    Private Sub btnMenuImprimeTotal_ItemClick(ByVal sender As System.Object, ByVal e As DevExpress.XtraBars.ItemClickEventArgs) Handles btnMenuImprimeTotal.ItemClick
        Try
            PrintVisualizaCaixas(False, True)
        Catch ex As Exception

        End Try
    End Sub

    ''' <summary>
    ''' Builds the report text from the grid, with ComCLS.Normal and ComCLS.Expandido as font
    ''' markers and PulaLinhaImpressao as line breaks. It then adds the header and a trailer taken
    ''' from the printer settings. It returns True only after "Impresso OK", and also returns True
    ''' when the ECF is required but not started. It returns False on an empty grid, a cut-character
    ''' failure, a failed write or print, or an exception.
    ''' </summary>
    Private Function PrintVisualizaCaixas(ByVal PrintCaixa As Boolean, ByVal PrintTotal As Boolean) As Boolean
        Dim retorno As Boolean = False
        If ComCLS.UsandoECF And ECF_OK = False Then
            MsgBox("PAF-ECF NÃO INICIADO", MsgBoxStyle.Information, Config.paf_nome)
            Return True
        End If
        Try
            ' Exit Function returns retorno, which is still False, and the Finally still restores
            ' the cursor.
            If GridView1.DataRowCount = 0 Then
                MontaMsgBox("Lista sem dados para ser impresso!", RenroNex.MsgTipo.Exclamation, Config.paf_nome)
                Exit Function
            End If
            Me.Cursor = Cursors.WaitCursor

            Dim AuxMontaCabecalhoArquivoImpresso As String
            Dim AuxMontaCorteArquivoImpresso As String
            Dim AuxMontaDestinoArquivosImpresso As String
            Dim AuxMontaModeloArquivoImpressao As String

            Dim CaixaImpressora As String
            Dim TerminalImpressora As String

            Dim arq, Arquivo1 As String

            CaixaImpressora = "CAIXA"
            TerminalImpressora = Config.TerminalNumero
            ' The ini file, the "CAIXA" printer name and the terminal number are the keys that
            ' every ComCLS printer helper below uses to choose the settings.
            arq = "C:\Ms\MisterChefNet\MisterChefNet.ini"

            'Carrega arquivo com configurações de impressora
            ComCLS.CarregaFonteImpressao(Config.ConexaoDadosLocal, CaixaImpressora, arq, Config.TerminalNumero)

            'Monta cabeçalho
            AuxMontaCabecalhoArquivoImpresso = ComCLS.MontaCabecalhoArquivoImpressao(arq, CaixaImpressora, TerminalImpressora)

            Dim Output As String
            'Monta o corpo da impressão
            Output = ComCLS.Normal & "========================================" & ComCLS.PulaLinhaImpressao
            Output = Output & ComCLS.Expandido & "   CAIXAS ABERTOS   " & ComCLS.PulaLinhaImpressao
            Output = Output & ComCLS.Normal & "========================================" & ComCLS.PulaLinhaImpressao
            Output = Output & ComCLS.Normal & "Data: " & Now.ToShortDateString & " " & Now.ToShortTimeString & ComCLS.PulaLinhaImpressao

            ' PrintTotal skips the per-till loop, so only the header and the general total are
            ' printed.
            If PrintTotal Then

            Else
                Dim NLinha As Integer

                ' The loop goes by data row handle from 0 to DataRowCount - 1 and reads each
                ' cell's display text, so the printed values are exactly what the grid shows.
                For NLinha = 0 To GridView1.DataRowCount - 1
                    Output = Output & ComCLS.Expandido & "Caixa: " & GridView1.GetRowCellDisplayText(NLinha, "Caixa") & ComCLS.PulaLinhaImpressao
                    Output = Output & ComCLS.Normal & "========================================" & ComCLS.PulaLinhaImpressao

                    'Formata Dinheiro
                    If Not GridView1.GetRowCellDisplayText(NLinha, "Dinheiro") = "" Then
                        Output = Output & ComCLS.Normal & Util.Conversoes.Converters.Formata_Texto_Fixo("Dinheiro", 20, 1) & Util.Conversoes.Converters.Formata_Texto_Fixo(GridView1.GetRowCellDisplayText(NLinha, "Dinheiro"), 20, 3) & ComCLS.PulaLinhaImpressao
                    End If
                    'Formata Cheque
                    If Not GridView1.GetRowCellDisplayText(NLinha, "Cheque") = "" Then
                        Output = Output & ComCLS.Normal & Util.Conversoes.Converters.Formata_Texto_Fixo("Cheque", 20, 1) & Util.Conversoes.Converters.Formata_Texto_Fixo(GridView1.GetRowCellDisplayText(NLinha, "Cheque"), 20, 3) & ComCLS.PulaLinhaImpressao
                    End If

                    'Formata Cartao
                    If Not GridView1.GetRowCellDisplayText(NLinha, "Cartão") = "" Then
                        Output = Output & ComCLS.Normal & Util.Conversoes.Converters.Formata_Texto_Fixo("Cartao", 20, 1) & Util.Conversoes.Converters.Formata_Texto_Fixo(GridView1.GetRowCellDisplayText(NLinha, "Cartão"), 20, 3) & ComCLS.PulaLinhaImpressao
                    End If

                    'Formata Ticket
                    If Not GridView1.GetRowCellDisplayText(NLinha, "Ticket") = "" Then
                        Output = Output & ComCLS.Normal & Util.Conversoes.Converters.Formata_Texto_Fixo("Ticket", 20, 1) & Util.Conversoes.Converters.Formata_Texto_Fixo(GridView1.GetRowCellDisplayText(NLinha, "Ticket"), 20, 3) & ComCLS.PulaLinhaImpressao
                    End If

                    Output = Output & ComCLS.Normal & "========================================" & ComCLS.PulaLinhaImpressao
                    'Formata Total
                    If Not GridView1.GetRowCellDisplayText(NLinha, "Total") = "" Then
                        ' In expanded mode the total line is "Total " (6 characters) plus a
                        ' 14-character value, which is 20 characters.
                        Output = Output & ComCLS.Expandido & "Total " & Util.Conversoes.Converters.Formata_Texto_Fixo(GridView1.GetRowCellDisplayText(NLinha, "Total"), 14, 3) & ComCLS.PulaLinhaImpressao
                    End If
                    Output = Output & ComCLS.Normal & " " & ComCLS.PulaLinhaImpressao

                Next
            End If

            ' SummaryText is the footer summary text that GridView1 holds for each column, so
            ' these totals come from the grid's configured summaries, not from the per-till loop.
            If PrintCaixa Then
            Else
                Output = Output & ComCLS.Expandido & "Total Geral" & ComCLS.PulaLinhaImpressao
                Output = Output & ComCLS.Normal & "========================================" & ComCLS.PulaLinhaImpressao

                'Formata Dinheiro
                Output = Output & ComCLS.Normal & Util.Conversoes.Converters.Formata_Texto_Fixo("Dinheiro", 20, 1) & Util.Conversoes.Converters.Formata_Texto_Fixo(GridView1.Columns("Dinheiro").SummaryText, 20, 3) & ComCLS.PulaLinhaImpressao

                'Formata Cheque
                Output = Output & ComCLS.Normal & Util.Conversoes.Converters.Formata_Texto_Fixo("Cheque", 20, 1) & Util.Conversoes.Converters.Formata_Texto_Fixo(GridView1.Columns("Cheque").SummaryText, 20, 3) & ComCLS.PulaLinhaImpressao

                'Formata Cartao
                Output = Output & ComCLS.Normal & Util.Conversoes.Converters.Formata_Texto_Fixo("Cartao", 20, 1) & Util.Conversoes.Converters.Formata_Texto_Fixo(GridView1.Columns("Cartão").SummaryText, 20, 3) & ComCLS.PulaLinhaImpressao

                'Formata Ticket
                Output = Output & ComCLS.Normal & Util.Conversoes.Converters.Formata_Texto_Fixo("Ticket", 20, 1) & Util.Conversoes.Converters.Formata_Texto_Fixo(GridView1.Columns("Ticket").SummaryText, 20, 3) & ComCLS.PulaLinhaImpressao
                Output = Output & ComCLS.Normal & "========================================" & ComCLS.PulaLinhaImpressao
                'Formata Total
                Output = Output & ComCLS.Expandido & "Total " & Util.Conversoes.Converters.Formata_Texto_Fixo(GridView1.Columns("Total").SummaryText, 14, 3) & ComCLS.PulaLinhaImpressao
                Output = Output & ComCLS.Normal & " " & ComCLS.PulaLinhaImpressao

            End If

            'Monta Rodapé 
            Dim Versao As String = "V." & Config.ConfigTextoVersao
            ' The footer closes the report body with the version text from
            ' Config.ConfigTextoVersao.
            Output = Output & ComCLS.Normal & "==PRIRIRO MISTERCHEF=" & Versao & "=" & ComCLS.PulaLinhaImpressao

            'Monta avanço
            AuxMontaModeloArquivoImpressao = "997"
            ' The trailer is built from the sections "997" (advance setting), an optional "998"
            ' (cut character) and "999", and it is appended after the body.
            AuxMontaModeloArquivoImpressao = AuxMontaModeloArquivoImpressao & ComCLS.MontaAvancoArquivoImpressao(arq, CaixaImpressora, TerminalImpressora) & ComCLS.PulaLinhaImpressao

            'Monta corte
            AuxMontaCorteArquivoImpresso = ComCLS.MontaCorteArquivoImpressao(arq, CaixaImpressora, TerminalImpressora)
            'Valida o corte
            If AuxMontaCorteArquivoImpresso = "1" Then
                ' The cut character is looked up as "Corte Parcial" in ImpressoraCaracteres for
                ' the configured printer model, and the result is read from ComCLS.Retorno1
                ' afterwards. If the lookup fails, the function returns False without printing.
                If ComCLS.ProcuraCampos1("Corte Parcial", Config.ConexaoDados, "ImpressoraCaracteres " & Formata_Texto_Dados(ComCLS.MontaModeloArquivoImpressao(arq, CaixaImpressora, TerminalImpressora)), False) = False Then
                    MontaMsgBox("Erro ao carregar o caracter de corte!", RenroNex.MsgTipo.Erro, Config.paf_nome)
                    Exit Function
                Else
                    Arquivo1 = ComCLS.Retorno1
                    'Monta Corte Correto
                    AuxMontaModeloArquivoImpressao = AuxMontaModeloArquivoImpressao & "998" & Arquivo1 & ComCLS.PulaLinhaImpressao
                End If
            End If

            'Monta corpo do arquivo nº 999 
            AuxMontaModeloArquivoImpressao = AuxMontaModeloArquivoImpressao & "999"

            ' When VerificaImprimirECF(False) is False, the report is written as a spool file;
            ' otherwise it is printed as a management report on the ECF.
            If ComCLS.VerificaImprimirECF(False) = False Then
                Dim NomeMaquina, AuxEndGravaArquivoImpresso, AuxNumeroArquivoImpresso As String

                NomeMaquina = Config.ConsultaNomePC
                AuxEndGravaArquivoImpresso = ComCLS.MontaDestinoArquivoImpressao(arq, CaixaImpressora, TerminalImpressora)
                ' The per-machine number from ControleImpressaoRetornaNumero makes the file name
                ' different each time. For example, machine PDV01 with number 15 gives
                ' C:\Ms\Spool\PDV0115.txt locally, or \\SERVIDOR\Spool\PDV0115.txt when the
                ' destination is SERVIDOR.
                AuxNumeroArquivoImpresso = ComCLS.ControleImpressaoRetornaNumero(NomeMaquina)
                'Monta o diretório do arquivo.
                If Trim(UCase(AuxEndGravaArquivoImpresso)) = Config.ConsultaNomePC Then
                    AuxMontaDestinoArquivosImpresso = "C:\Ms\Spool\" & NomeMaquina & AuxNumeroArquivoImpresso & ".txt"
                Else
                    AuxMontaDestinoArquivosImpresso = "\\" & AuxEndGravaArquivoImpresso & "\Spool\" & NomeMaquina & AuxNumeroArquivoImpresso & ".txt"
                End If
                'Grava Arquivo em impresso no diretório.
                If Util.FileIO.Grava_Arquivo_Texto(AuxMontaDestinoArquivosImpresso, AuxMontaCabecalhoArquivoImpresso & Output & AuxMontaModeloArquivoImpressao) = False Then
                    MontaMsgBox("Erro ao tentar imprimir no computador: " & AuxEndGravaArquivoImpresso & Chr(13) & MENSAGEM_ERRO, RenroNex.MsgTipo.Erro, Config.paf_nome)
                    Exit Function
                End If
            Else
                ' ExpandidoECF rewrites the Expandido and Normal markers for the configured ECF
                ' model. A blank first line is added before the report is sent.
                Output = ComCLS.ExpandidoECF(Config.Config_Perifericos_Modelo_ECF, Output, ComCLS.Expandido, ComCLS.Normal, "C:\ms\misterchefnet\misterchefnet.ini", "")
                If UsarECF.ImprimeRelatorioGerencialECF(Config.Config_Perifericos_Modelo_ECF, " " & ComCLS.PulaLinhaImpressao & Output, "Gerenciais", Config.ConfigEstado, ComCLS.comTempECF, Config.Config_Perifericos_Serie_ECF, Config.ConexaoDadosLocal, Config.Config_Data_Movimento_ECF, Config.CaixaNumero, ClasseFuncoesGerais.ConfigLoja, Config.Config_Perifericos_Numero_ECF, True, ComCLS.Verifica_GECF_Remoto, True, "") = False Then
                    MontaMsgBox("Erro ao imprimir no ECF!", RenroNex.MsgTipo.Erro, "ECF")
                    Exit Function
                End If
            End If
            ' The one-second pause blocks the UI thread before the success message appears.
            System.Threading.Thread.Sleep(1000)
            MontaMsgBox("Impresso OK!", RenroNex.MsgTipo.Information, Config.paf_nome)
            retorno = True
        Catch ex As Exception
            ClasseFuncoesGerais.MontaMsgErro(ex.Message, True)
            ClasseFuncoesGerais.MontaInsertErro(ex.Message)
        Finally
            Me.Cursor = Cursors.Default
        End Try
        Return retorno
    End Function
    Private Sub TESTEAGRUPAMENTO()
        Try
        Catch ex As Exception

        End Try


    End Sub

    ''' <summary>
    ''' Each time the PAF submenu opens, it gets this form's ComCLS and UsarECF and has its ECF
    ''' items hidden.
    ''' </summary>
    Private Sub cboMenuPaf_Popup(sender As Object, e As System.EventArgs) Handles cboMenuPaf.Popup
        Try
            menu1.ComCLS = ComCLS
            menu1.UsarECF = UsarECF
            menu1.ExibirItensECF = False
        Catch ex As Exception
            ComCLS.cErro.GravaLogErro(ex, Me, "", False)
        End Try
    End Sub
End Class
