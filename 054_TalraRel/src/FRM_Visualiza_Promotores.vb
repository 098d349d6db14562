' Builds a promoter sales screen by copying sold-product rows from the terminals listed by
' CaixasemUso_Select that can be reached into a local table, then showing credit totals per
' promoter and the products sold by the focused promoter. Loading is moved from the Load event to
' a one-shot timer so the waiting label can paint first. PageLoad calls ExibePromoter, which fills
' GridControl1 and then calls SelecionaProdutos to fill GridControl2. Clicking, Enter, arrow keys
' and page keys in GridView2 re-run SelecionaProdutos so the product grid follows the focused
' promoter. The two print routines turn the grid contents into fixed-width text and send it either
' to a spool file or to the ECF routine.
Imports ClassesMisterChefNet
Public Class FRM_Visualiza_Promotores

#Region "Variaveis"
    Dim PodeFechar As Boolean
#End Region

#Region "Metodos Locais"

#Region "Pagina"

    ''' <summary>
    ''' Returns True only when ExibePromoter succeeds. An exception here is shown and yields False,
    ''' which makes Timer1_Tick close the form.
    ''' </summary>
    Private Function PageLoad() As Boolean
        Dim pReturn As Boolean = False
        Try
            ' Sets these shared values in ClasseFuncoesGerais before any data access begins.
            ClasseFuncoesGerais.FormularioProgramaErro = "Controle de Promoters"
            ClasseFuncoesGerais.ExeProgramaErro = "TalraRel"

            CancelaTxt()

            If ExibePromoter() = True Then
                pReturn = True
            Else
                pReturn = False
            End If

        Catch ex As Exception
            MsgBox(ex.Message)
        End Try
        Return pReturn
    End Function

#Region "Desabilita Acentos"
    Private Sub CancelaTxt()
        Try

        Catch ex As Exception

        End Try
    End Sub

#End Region

    ''' <summary>
    ''' Rebuilds the local table and binds the per-promoter summary, returning True only when every
    ''' step through the grid binding completes. The early Return False paths still run the Finally
    ''' block, so the main reader and connection are closed and the cursor and waiting label are
    ''' reset.
    ''' </summary>
    Private Function ExibePromoter() As Boolean
        ExibePromoter = False
        Dim cmd As SqlClient.SqlCommand
        Dim dr As SqlClient.SqlDataReader
        Dim Instancia As String
        Dim Conex As SqlClient.SqlConnection
        Dim cmdLocal As SqlClient.SqlCommand
        Dim drLocal As SqlClient.SqlDataReader
        Dim ConexLocal As SqlClient.SqlConnection
        Dim Sql As String
        Dim ds As DataSet
        Try
            lblAguarde.Visible = True
            Me.Cursor = Cursors.WaitCursor

            'LIMPA TABELA LOCAL 
            Conex = New SqlClient.SqlConnection(Configuracoes.Config.ConexaoDados)

            ' The reader over CaixasemUso_Select stays open through the loop below, and each row's
            ' first column names a terminal whose database is read. It is closed only in the
            ' Finally block.
            cmd = New SqlClient.SqlCommand("Execute CaixasemUso_Select ", Conex)
            Conex.Open()
            dr = cmd.ExecuteReader


            ' The local table is cleared before the loop, so rows do not pile up across runs. If
            ' clearing fails, no terminal is read and the load reports failure.
            If Not BancoDados.Util.DBUtil.QueryExecuteBD(Configuracoes.Config.ConexaoDadosLocal, "Execute VisualizaProdutosLimpa", False, True, False) Then
                Return False
            End If

            ' The main data server must be valid as a linked server from the local database,
            ' because the summary query below joins to its employee table through a four-part
            ' name.
            If Not BancoDados.Util.LinkedServer.linkedValida(Configuracoes.Config.ServidorDados, Configuracoes.Config.ConexaoDadosLocal) Then
                Return False
            End If

            While dr.Read
                ' TestarInstancia combines the local instance setting with the terminal name. The
                ' result is used both for the reachability test and inside the four-part name of
                ' the insert.
                Instancia = Configuracoes.Config.TestarInstancia(Configuracoes.Config.InstanciaDadosLocal, dr(0).ToString)

                'TESTAR COMUNICAÇÃO ...
                If FuncoesDados.ComCLS.ConexaoRemotaPC(Instancia) Then
                    ' Only terminals that pass the connection test and are valid linked servers
                    ' are read. Others are skipped without a message, so the totals cover only the
                    ' terminals reached.
                    If BancoDados.Util.LinkedServer.linkedValida(CStr(dr(0)), Configuracoes.Config.ConexaoDadosLocal) Then

                        ConexLocal = New SqlClient.SqlConnection(Configuracoes.Config.ConexaoDadosLocal)
                        ' Copies the terminal's product rows into the local table, summing credits
                        ' and quantity per product, waiter, group, subgroup and promoter. Rows
                        ' whose Composição is not 0 are left out. For example, two rows for the
                        ' same product and promoter with credits 5 and 7 become one row with 12.
                        cmdLocal = New SqlClient.SqlCommand("INSERT INTO [Visualiza Produtos Vendidos] ([Código Produto], [Nome Produto], Garçom, Grupo, Subgrupo, Promotor, Créditos, Quantidade) " & _
                                                            "SELECT [Código Produto], [Nome Produto], Garçom, Grupo, Subgrupo, Promotor, SUM(Créditos) 'Créditos', SUM(Quantidade) 'Quantidade' FROM " & _
                                                            "[" & Instancia & "].[" & Configuracoes.Config.BancoDadosLocal & "].dbo.[Produto Local] WHERE [Composição] = 0 GROUP BY [Código Produto], [Nome Produto], Garçom, Grupo, Subgrupo, Promotor", ConexLocal)
                        ' A failure on one terminal is caught here and its connection closed, so
                        ' the loop moves on to the next terminal instead of aborting the whole
                        ' load.
                        Try
                            ConexLocal.Open()
                            drLocal = cmdLocal.ExecuteReader
                        Catch ex As Exception

                        Finally
                            ConexLocal.Close()
                        End Try
                    End If
                End If

            End While

            ' Sums credits per promoter from the collected rows and joins the employee table on
            ' the main server for each name, limited to employees of the configured store. A
            ' promoter code with no matching employee in that store drops out of the result.
            Sql = ""
            Sql &= "SELECT "
            Sql &= vbTab & "V.[Promotor], "
            Sql &= vbTab & "F.[Nome Funcionário], "
            Sql &= vbTab & "SUM(V.[Créditos]) as [Créditos] "
            Sql &= "FROM "
            Sql &= vbTab & "[Visualiza Produtos Vendidos] V INNER JOIN "
            Sql &= vbTab & "[" & Configuracoes.Config.ServidorDados & "].[" & Configuracoes.Config.BancoDados & "].dbo.[Funcionários] F ON V.[Promotor] = F.[Código Funcionário] "
            Sql &= "WHERE "
            Sql &= vbTab & "F.[Loja] =  " & FuncoesDados.crtNumero(ClasseFuncoesGerais.ConfigLoja)
            Sql &= "GROUP BY "
            Sql &= vbTab & "V.[Promotor], "
            Sql &= vbTab & "F.[Nome Funcionário]"

            ds = New DataSet
            ds = FuncoesDados.ComCLS.RetornaDataSet(Configuracoes.Config.ConexaoDadosLocal, Sql, False, True)

            ' DataSource is reset before rebinding so the grid is bound afresh to the new table.
            GridControl1.DataSource = Nothing
            GridControl1.DataSource = ds.Tables(0)
            ' Promoter rows are read from GridView2 after GridControl1 is bound. When at least one
            ' promoter is present, the grid gets focus and the product grid is loaded at once for
            ' the focused row.
            If GridView2.DataRowCount > 0 Then
                GridControl1.Focus()
                SelecionaProdutos()
            End If

            ExibePromoter = True

        Catch ex As Exception
            MsgBox(ex.Message)
        Finally
            If dr IsNot Nothing Then dr.Close()
            If Conex IsNot Nothing Then Conex.Close()
            lblAguarde.Visible = False
            Me.Cursor = Cursors.Default
        End Try


    End Function

   
#End Region

    ''' <summary>
    ''' Escape closes the form.
    ''' </summary>
    Private Sub FRM_Bloqueio2_KeyDown(ByVal sender As Object, ByVal e As System.Windows.Forms.KeyEventArgs) Handles MyBase.KeyDown
        Try
            If e.KeyCode = Keys.Escape Then
                FechaTela()
                e.Handled = False
                Exit Sub
            End If
        Catch ex As Exception

        End Try
    End Sub

    ''' <summary>
    ''' Calls CancelaTxt before closing. Both Escape and the exit button come through here.
    ''' </summary>
    Private Sub FechaTela()
        Try
            CancelaTxt()
            Me.Close()
        Catch ex As Exception

        End Try
    End Sub

    ''' <summary>
    ''' Whenever the user finishes grouping GridView1, all groups are expanded so product rows stay
    ''' visible instead of collapsed under group headers.
    ''' </summary>
    Private Sub GridView1_EndGrouping(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles GridView1.EndGrouping
        Try
            GridView1.ExpandAllGroups()
        Catch ex As Exception

        End Try
    End Sub

    ''' <summary>
    ''' Timer1 is started by the Load handler. Disabling it first makes the load run only once, and
    ''' a failed load closes the form.
    ''' </summary>
    <System.Diagnostics.DebuggerStepThrough()> _
    Private Sub Timer1_Tick(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles Timer1.Tick
        Try
            Me.Timer1.Enabled = False
            If Not PageLoad() Then
                Me.Close()
            End If
        Catch ex As Exception

        End Try
    End Sub

    ''' <summary>
    ''' Registers the skin assembly, then only starts Timer1 and shows the waiting label. DoEvents
    ''' lets the form and label paint before the slow load starts in the timer tick.
    ''' </summary>
    Private Sub FRM_Visualiza_Promotores_Load(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles MyBase.Load
        Try
            DevExpress.Skins.SkinManager.Default.RegisterAssembly(GetType(DevExpress.UserSkins.FcamaraMisterChefSkindefault).Assembly)
            Me.Timer1.Enabled = True
            Me.lblAguarde.Visible = True
            Application.DoEvents()
        Catch ex As Exception

        End Try
    End Sub

    ''' <summary>
    ''' Prints one line per promoter from GridView2 between a title block and a version line,
    ''' followed by the advance and cut footer. Returns True only after the text reaches a spool
    ''' file or the ECF routine. An empty list shows a notice and returns False, and exceptions are
    ''' shown and logged through ClasseFuncoesGerais.
    ''' </summary>
    Private Function PrintCreditosPromoter() As Boolean
        PrintCreditosPromoter = False
        Try
            Dim NomePC As String
            Dim Caixa As String
            Dim LinhaCabecalho As String
            Dim LinhaRodape As String
            Dim Rodape1 As String
            Dim ImpressoraCorte As String
            Dim LinhaCorte As String
            Dim ArquivoDestino As String
            Dim TerminalDestino As String
            Dim SList As String
            Dim CorteARQ As String
            Dim Versao As String
            Dim i As Integer

            Try
                If GridView2.DataRowCount = 0 Then
                    FuncoesDados.MontaMsgBox("Lista sem dados para ser impresso!", 2, Configuracoes.Config.paf_nome)
                    Exit Function
                End If

                ' The outer Finally restores the cursor on every exit, including the early Exit
                ' Function paths.
                Me.Cursor = Cursors.WaitCursor

                Caixa = "CAIXA"
                CorteARQ = Configuracoes.Config.TerminalNumero
                ' Printer settings are read from this INI path, the section name in Caixa and the
                ' terminal number in CorteARQ. The same three values feed the header, advance,
                ' cut, model and destination lookups below.
                ImpressoraCorte = "C:\Ms\MisterChefNet\MisterChefNet.ini"

                FuncoesDados.ComCLS.CarregaFonteImpressao(Configuracoes.Config.ConexaoDadosLocal, Caixa, ImpressoraCorte, Configuracoes.Config.TerminalNumero)

                LinhaCabecalho = FuncoesDados.ComCLS.MontaCabecalhoArquivoImpressao(ImpressoraCorte, Caixa, CorteARQ)

                LinhaRodape = FuncoesDados.ComCLS.Normal & "========================================" & FuncoesDados.ComCLS.PulaLinhaImpressao
                LinhaRodape = LinhaRodape & FuncoesDados.ComCLS.Expandido & "      PROMOTERS     " & FuncoesDados.ComCLS.PulaLinhaImpressao
                LinhaRodape = LinhaRodape & FuncoesDados.ComCLS.Normal & "========================================" & FuncoesDados.ComCLS.PulaLinhaImpressao
                ' Date and time are taken at the moment of printing, not at the moment of the data
                ' load.
                LinhaRodape = LinhaRodape & FuncoesDados.ComCLS.Normal & "Data: " & Now.ToShortDateString & " " & Now.ToShortTimeString & FuncoesDados.ComCLS.PulaLinhaImpressao

                For i = 0 To GridView2.DataRowCount - 1
                    ' Each line is the name padded to 28 with alignment 1, two spaces, then
                    ' credits padded to 10 with alignment 3. That makes 28 + 2 + 10 = 40
                    ' characters, the width of the separator lines. Values are the grid's display
                    ' text, so they print as formatted on screen.
                    LinhaRodape = LinhaRodape & FuncoesDados.ComCLS.Normal & Util.Conversoes.Converters.Formata_Texto_Fixo(GridView2.GetRowCellDisplayText(i, "Nome Funcionário"), 28, 1) & "  " & Util.Conversoes.Converters.Formata_Texto_Fixo(GridView2.GetRowCellDisplayText(i, "Créditos"), 10, 3) & FuncoesDados.ComCLS.PulaLinhaImpressao
                Next
                Versao = "V." & Configuracoes.Config.ConfigTextoVersao
                LinhaRodape = LinhaRodape & FuncoesDados.ComCLS.Normal & "==PRIRIRO MISTERCHEF=" & Versao & "=" & FuncoesDados.ComCLS.PulaLinhaImpressao
                ' The footer is built from prefixed sections: 997 with the advance text, 998 with
                ' the cut characters when present, and always a closing 999.
                Rodape1 = "997" & FuncoesDados.ComCLS.MontaAvancoArquivoImpressao(ImpressoraCorte, Caixa, CorteARQ) & FuncoesDados.ComCLS.PulaLinhaImpressao
                ArquivoDestino = FuncoesDados.ComCLS.MontaCorteArquivoImpressao(ImpressoraCorte, Caixa, CorteARQ)
                ' The cut characters are looked up only when MontaCorteArquivoImpressao returns
                ' "1". The printer model from the INI is passed to ImpressoraCaracteres, and the
                ' Corte Parcial field comes back in Retorno1. If the lookup fails, nothing is
                ' printed.
                If ArquivoDestino = "1" Then

                    If Not FuncoesDados.ComCLS.ProcuraCampos1("Corte Parcial", Configuracoes.Config.ConexaoDados, "ImpressoraCaracteres " & FuncoesDados.Formata_Texto_Dados(FuncoesDados.ComCLS.MontaModeloArquivoImpressao(ImpressoraCorte, Caixa, CorteARQ)), False) Then
                        FuncoesDados.MontaMsgBox("Erro ao carregar o caracter de corte!", 3, Configuracoes.Config.paf_nome)
                        Exit Function
                    Else
                        LinhaCorte = FuncoesDados.ComCLS.Retorno1
                        Rodape1 = Rodape1 & "998" & LinhaCorte & FuncoesDados.ComCLS.PulaLinhaImpressao
                    End If
                End If
                Rodape1 = Rodape1 & "999"

                ' When VerificaImprimirECF(False) is False, header, body and footer are written as
                ' one text file. Otherwise only the body goes to the ECF routine, without the
                ' header or the 997 to 999 footer.
                If Not FuncoesDados.ComCLS.VerificaImprimirECF(False) Then

                    NomePC = Configuracoes.Config.ConsultaNomePC()
                    TerminalDestino = FuncoesDados.ComCLS.MontaDestinoArquivoImpressao(ImpressoraCorte, Caixa, CorteARQ)
                    Dim Sequencia As String
                    ' The sequence number makes each file name distinct for the PC. For example,
                    ' PC CAIXA01 with sequence 15 gives CAIXA0115.txt.
                    Sequencia = FuncoesDados.ComCLS.ControleImpressaoRetornaNumero(NomePC)

                    ' The destination is trimmed and upper-cased before it is compared with
                    ' ConsultaNomePC. On a match the file goes to the local spool folder;
                    ' otherwise it goes to the Spool share on the destination machine through a
                    ' UNC path.
                    If Trim(UCase(TerminalDestino)) = Configuracoes.Config.ConsultaNomePC() Then

                        SList = "C:\Ms\Spool\" & NomePC & Sequencia & ".txt"

                    Else
                        SList = "\\" & TerminalDestino & "\Spool\" & NomePC & Sequencia & ".txt"

                    End If

                    If Not Util.FileIO.Grava_Arquivo_Texto(SList, LinhaCabecalho & LinhaRodape & Rodape1) Then
                        FuncoesDados.MontaMsgBox("Erro ao tentar imprimir no computador: " & TerminalDestino & vbCr & FuncoesDados.MENSAGEM_ERRO, 3, Configuracoes.Config.paf_nome)
                        Exit Function
                    End If

                Else

                    ' On the ECF path the body is passed through ExpandidoECF with the model and
                    ' the Expandido and Normal markers. A leading blank line is added before it is
                    ' sent as a Gerenciais report.
                    LinhaRodape = FuncoesDados.ComCLS.ExpandidoECF(Configuracoes.Config.Config_Perifericos_Modelo_ECF, LinhaRodape, FuncoesDados.ComCLS.Expandido, FuncoesDados.ComCLS.Normal, "C:\ms\misterchefnet\misterchefnet.ini", "")
                    If Not FuncoesDados.UsarECF.ImprimeRelatorioGerencialECF(Configuracoes.Config.Config_Perifericos_Modelo_ECF, " " & FuncoesDados.ComCLS.PulaLinhaImpressao & LinhaRodape, "Gerenciais", Configuracoes.Config.ConfigEstado, FuncoesDados.ComCLS.comTempECF, Configuracoes.Config.Config_Perifericos_Serie_ECF, Configuracoes.Config.ConexaoDadosLocal, Configuracoes.Config.Config_Data_Movimento_ECF, Configuracoes.Config.CaixaNumero, ClasseFuncoesGerais.ConfigLoja, Configuracoes.Config.Config_Perifericos_Numero_ECF, True, FuncoesDados.ComCLS.Verifica_GECF_Remoto(), True, "") Then
                        FuncoesDados.MontaMsgBox("Erro ao imprimir no ECF!", 3, "ECF")
                        Exit Function
                    End If
                End If
                ' Waits one second before showing the success message.
                System.Threading.Thread.Sleep(1000)

                FuncoesDados.MontaMsgBox("Impresso OK!", 1, Configuracoes.Config.paf_nome)
                PrintCreditosPromoter = True

            Catch ex As Exception
                ClasseFuncoesGerais.MontaMsgErro(ex.Message, True)
                ClasseFuncoesGerais.MontaInsertErro(ex.Message)
            End Try
        Finally
            Me.Cursor = Cursors.Default
        End Try
    End Function

    ''' <summary>
    ''' Centres the waiting label on each paint. For a form 600 pixels high and a label 40 pixels
    ''' high, Top becomes (600 - 40) / 2 = 280.
    ''' </summary>
    Private Sub FRM_Visualiza_Promotores_Paint(ByVal sender As Object, ByVal e As System.Windows.Forms.PaintEventArgs) Handles Me.Paint
        Try
            Me.lblAguarde.Top = (Me.Height - lblAguarde.Height) / 2
            Me.lblAguarde.Left = (Me.Width - lblAguarde.Width) / 2
        Catch ex As Exception

        End Try
    End Sub

    ''' <summary>
    ''' Enter on the promoter grid reloads the products of the focused promoter.
    ''' </summary>
    Private Sub GridView2_KeyDown(ByVal sender As Object, ByVal e As System.Windows.Forms.KeyEventArgs) Handles GridView2.KeyDown
        Try
            If e.KeyCode = Keys.Enter Then
                SelecionaProdutos()
                e.Handled = False
                Exit Sub
            End If
        Catch ex As Exception

        End Try
    End Sub

    ''' <summary>
    ''' Up, Down, PageDown (Next) and PageUp (Prior) are handled on KeyUp, after the focused row has
    ''' moved, so the product grid shows the newly focused promoter.
    ''' </summary>
    Private Sub GridView2_KeyUp(ByVal sender As Object, ByVal e As System.Windows.Forms.KeyEventArgs) Handles GridView2.KeyUp
        Try
            If e.KeyCode = Keys.Down Or e.KeyCode = Keys.Up Or e.KeyCode = Keys.Next Or e.KeyCode = Keys.Prior Then
                SelecionaProdutos()
                e.Handled = False
                Exit Sub
            End If
        Catch ex As Exception

        End Try
    End Sub

    ''' <summary>
    ''' A click reloads the products too, so mouse selection keeps both grids in step.
    ''' </summary>
    Private Sub GridView2_Click(ByVal sender As Object, ByVal e As System.EventArgs) Handles GridView2.Click
        Try
            SelecionaProdutos()
        Catch ex As Exception

        End Try
    End Sub

    ''' <summary>
    ''' Loads the products of the focused promoter from the local table into GridControl2, which the
    ''' product print routine reads through GridView1. When the promoter list is empty or the
    ''' focused handle is negative, it returns False without touching the grid, which keeps its
    ''' previous rows.
    ''' </summary>
    Private Function SelecionaProdutos() As Boolean
        SelecionaProdutos = False
        Try
            If GridView2.DataRowCount = 0 Then
                Exit Function
            End If

            If GridView2.FocusedRowHandle < 0 Then
                Exit Function
            End If
            Dim ds As DataSet
            ds = New DataSet
            ' The promoter code is the display text of the Promotor column, passed through
            ' crtNumero and appended to the procedure call.
            ds = FuncoesDados.ComCLS.RetornaDataSet(Configuracoes.Config.ConexaoDadosLocal, "Execute Visualiza_Produtos_Promotor_Select " & FuncoesDados.crtNumero(GridView2.GetRowCellDisplayText(GridView2.FocusedRowHandle, "Promotor")), False, True)

            GridControl2.DataSource = Nothing
            GridControl2.DataSource = ds.Tables(0)
            SelecionaProdutos = True
        Catch ex As Exception
            MsgBox(ex.Message)
        End Try
    End Function

    ''' <summary>
    ''' Prints the rows of GridView1 under the name of the promoter focused in GridView2, with group
    ''' and subgroup headings and quantity totals. Breaks are found only by comparing each row with
    ''' its neighbours, so the rows must arrive ordered by group and then subgroup. After the body,
    ''' the footer and output steps are the same as in PrintCreditosPromoter.
    ''' </summary>
    Private Function PrintProdutosAtendente() As Boolean
        PrintProdutosAtendente = False
        Try
            Dim NomePC As String
            Dim Caixa As String
            Dim LinhaCabecalho As String
            Dim LinhaRodape As String
            Dim Rodape1 As String
            Dim ImpressoraCorte As String
            Dim LinhaCorte As String
            Dim ArquivoDestino As String
            Dim TerminalDestino As String
            Dim SList As String
            Dim CorteARQ As String
            Dim Grupo As String
            Dim Subgrupo As String
            Dim TotalS As Decimal
            Dim TotalG As Decimal
            Dim Quantidade As String
            Dim GrupoQbra As Boolean
            Dim i As Integer
            Dim Versao As String
            Dim Sequencia As String
            Try
                If GridView1.DataRowCount = 0 Then
                    FuncoesDados.MontaMsgBox("Lista sem dados para ser impresso!", 2, Configuracoes.Config.paf_nome)
                    Exit Function
                End If

                Me.Cursor = Cursors.WaitCursor

                Caixa = "CAIXA"
                CorteARQ = Configuracoes.Config.TerminalNumero
                ImpressoraCorte = "C:\MS\MISTERCHEFNET\misterchefnet.ini"

                FuncoesDados.ComCLS.CarregaFonteImpressao(Configuracoes.Config.ConexaoDadosLocal, Caixa, ImpressoraCorte, Configuracoes.Config.TerminalNumero)

                LinhaCabecalho = FuncoesDados.ComCLS.MontaCabecalhoArquivoImpressao(ImpressoraCorte, Caixa, CorteARQ)

                LinhaRodape = FuncoesDados.ComCLS.Normal & "========================================" & FuncoesDados.ComCLS.PulaLinhaImpressao
                LinhaRodape = LinhaRodape & FuncoesDados.ComCLS.Expandido & " PRODUTOS VENDIDOS  " & FuncoesDados.ComCLS.PulaLinhaImpressao
                LinhaRodape = LinhaRodape & FuncoesDados.ComCLS.Normal & "========================================" & FuncoesDados.ComCLS.PulaLinhaImpressao
                LinhaRodape = LinhaRodape & FuncoesDados.ComCLS.Normal & "Data: " & Now.ToShortDateString & " " & Now.ToShortTimeString & FuncoesDados.ComCLS.PulaLinhaImpressao
                ' Mid keeps only the first 30 characters of the promoter name.
                LinhaRodape = LinhaRodape & FuncoesDados.ComCLS.Normal & "Promoter: " & Mid(GridView2.GetRowCellDisplayText(GridView2.FocusedRowHandle, "Nome Funcionário"), 1, 30) & FuncoesDados.ComCLS.PulaLinhaImpressao
                LinhaRodape = LinhaRodape & FuncoesDados.ComCLS.Normal & "========================================" & FuncoesDados.ComCLS.PulaLinhaImpressao

                ' Grupo and Subgrupo start empty, so the first row always opens a group heading
                ' and then a subgroup heading.
                Grupo = ""
                Subgrupo = ""
                TotalG = 0
                TotalS = 0
                GrupoQbra = False

                For i = 0 To GridView1.DataRowCount - 1

                    ' A change in the group text prints a new group heading, restarts the group
                    ' total and sets GrupoQbra.
                    If Grupo <> GridView1.GetRowCellDisplayText(i, "Grupo") Then
                        LinhaRodape = LinhaRodape & FuncoesDados.ComCLS.Expandido & Util.Conversoes.Converters.Formata_Texto_Fixo("G:" & GridView1.GetRowCellDisplayText(i, "Grupo"), 20, 1) & FuncoesDados.ComCLS.PulaLinhaImpressao
                        LinhaRodape = LinhaRodape & FuncoesDados.ComCLS.Normal & "========================================" & FuncoesDados.ComCLS.PulaLinhaImpressao
                        Grupo = GridView1.GetRowCellDisplayText(i, "Grupo")
                        TotalG = 0
                        GrupoQbra = True
                    End If

                    ' GrupoQbra forces a subgroup heading right after a new group even when the
                    ' subgroup text equals the last one seen, as when groups A and B both contain
                    ' subgroup X.
                    If Subgrupo <> GridView1.GetRowCellDisplayText(i, "Subgrupo") Or GrupoQbra = True Then
                        LinhaRodape = LinhaRodape & FuncoesDados.ComCLS.Expandido & Util.Conversoes.Converters.Formata_Texto_Fixo("  S:" & GridView1.GetRowCellDisplayText(i, "Subgrupo"), 20, 1) & FuncoesDados.ComCLS.PulaLinhaImpressao
                        LinhaRodape = LinhaRodape & FuncoesDados.ComCLS.Normal & "========================================" & FuncoesDados.ComCLS.PulaLinhaImpressao
                        Subgrupo = GridView1.GetRowCellDisplayText(i, "Subgrupo")
                        TotalS = 0
                    End If

                    GrupoQbra = False
                    ' Whole quantities print with no decimals and fractional ones with three. For
                    ' example, 2 prints as 2, and 1.5 prints with three decimal places.
                    If FuncoesDados.CDblMister(GridView1.GetRowCellDisplayText(i, "Quantidade")) = Int(FuncoesDados.CDblMister(GridView1.GetRowCellDisplayText(i, "Quantidade"))) Then
                        Quantidade = FormatNumber(GridView1.GetRowCellDisplayText(i, "Quantidade"), 0)
                    Else
                        Quantidade = FormatNumber(GridView1.GetRowCellDisplayText(i, "Quantidade"), 3)
                    End If
                    ' The product name padded to 29 plus the quantity padded to 11 makes the same
                    ' 40-character line width.
                    LinhaRodape = LinhaRodape & FuncoesDados.ComCLS.Normal & Util.Conversoes.Converters.Formata_Texto_Fixo(GridView1.GetRowCellDisplayText(i, "Nome Produto"), 29, 1) & Util.Conversoes.Converters.Formata_Texto_Fixo(Quantidade, 11, 3) & FuncoesDados.ComCLS.PulaLinhaImpressao
                    ' Both totals add the same quantity, and each one is reset only where its own
                    ' heading is printed.
                    TotalS = TotalS + Util.Conversoes.Converters.CDblMister(GridView1.GetRowCellDisplayText(i, "Quantidade"))
                    TotalG = TotalG + Util.Conversoes.Converters.CDblMister(GridView1.GetRowCellDisplayText(i, "Quantidade"))

                    ' Totals are printed by looking one row ahead. If the next row changes
                    ' subgroup or group, TOTAL S is printed; if it changes group, TOTAL G follows.
                    ' With rows (A,X), (A,Y), (B,Y): after row 0 comes TOTAL S for X, after row 1
                    ' come TOTAL S for Y and TOTAL G for A, and row 2 takes the Else branch.
                    If (i + 1) < GridView1.DataRowCount Then
                        If Subgrupo <> GridView1.GetRowCellDisplayText(i + 1, "Subgrupo") Or Grupo <> GridView1.GetRowCellDisplayText(i + 1, "Grupo") Then
                            LinhaRodape = LinhaRodape & FuncoesDados.ComCLS.Normal & "========================================" & FuncoesDados.ComCLS.PulaLinhaImpressao
                            If TotalS = Int(TotalS) Then
                                TotalS = FormatNumber(TotalS, 0)
                            Else
                                TotalS = FormatNumber(TotalS, 3)
                            End If
                            ' Total lines use 10 + 10 = 20 characters, the same width as the
                            ' expanded title and heading lines.
                            LinhaRodape = LinhaRodape & FuncoesDados.ComCLS.Expandido & Util.Conversoes.Converters.Formata_Texto_Fixo("  TOTAL S:", 10, 1) & Util.Conversoes.Converters.Formata_Texto_Fixo(CStr(TotalS), 10, 3) & FuncoesDados.ComCLS.PulaLinhaImpressao
                            LinhaRodape = LinhaRodape & FuncoesDados.ComCLS.Normal & " " & FuncoesDados.ComCLS.PulaLinhaImpressao
                        End If
                        If Grupo <> GridView1.GetRowCellDisplayText(i + 1, "Grupo") Then
                            LinhaRodape = LinhaRodape & FuncoesDados.ComCLS.Normal & "========================================" & FuncoesDados.ComCLS.PulaLinhaImpressao
                            If TotalG = Int(TotalG) Then
                                TotalG = FormatNumber(TotalG, 0)
                            Else
                                TotalG = FormatNumber(TotalG, 3)
                            End If
                            LinhaRodape = LinhaRodape & FuncoesDados.ComCLS.Expandido & Util.Conversoes.Converters.Formata_Texto_Fixo("TOTAL G:", 10, 1) & Util.Conversoes.Converters.Formata_Texto_Fixo(CStr(TotalG), 10, 3) & FuncoesDados.ComCLS.PulaLinhaImpressao
                            LinhaRodape = LinhaRodape & FuncoesDados.ComCLS.Normal & " " & FuncoesDados.ComCLS.PulaLinhaImpressao
                        End If
                    Else
                        ' The last row always closes both the current subgroup and the current
                        ' group, printing TOTAL S and then TOTAL G.
                        LinhaRodape = LinhaRodape & FuncoesDados.ComCLS.Normal & "========================================" & FuncoesDados.ComCLS.PulaLinhaImpressao
                        If TotalS = Int(TotalS) Then
                            TotalS = FormatNumber(TotalS, 0)
                        Else
                            TotalS = FormatNumber(TotalS, 3)
                        End If
                        LinhaRodape = LinhaRodape & FuncoesDados.ComCLS.Expandido & Util.Conversoes.Converters.Formata_Texto_Fixo("  TOTAL S:", 10, 1) & Util.Conversoes.Converters.Formata_Texto_Fixo(CStr(TotalS), 10, 3) & FuncoesDados.ComCLS.PulaLinhaImpressao
                        LinhaRodape = LinhaRodape & FuncoesDados.ComCLS.Normal & " " & FuncoesDados.ComCLS.PulaLinhaImpressao
                        LinhaRodape = LinhaRodape & FuncoesDados.ComCLS.Normal & "========================================" & FuncoesDados.ComCLS.PulaLinhaImpressao
                        If TotalG = Int(TotalG) Then
                            TotalG = FormatNumber(TotalG, 0)
                        Else
                            TotalG = FormatNumber(TotalG, 3)
                        End If
                        LinhaRodape = LinhaRodape & FuncoesDados.ComCLS.Expandido & Util.Conversoes.Converters.Formata_Texto_Fixo("TOTAL G:", 10, 1) & Util.Conversoes.Converters.Formata_Texto_Fixo(CStr(TotalG), 10, 3) & FuncoesDados.ComCLS.PulaLinhaImpressao
                        LinhaRodape = LinhaRodape & FuncoesDados.ComCLS.Normal & " " & FuncoesDados.ComCLS.PulaLinhaImpressao

                    End If

                Next

                Versao = "V." & Configuracoes.Config.ConfigTextoVersao
                LinhaRodape = LinhaRodape & FuncoesDados.ComCLS.Normal & "==PRIRIRO MISTERCHEF=" & Versao & "=" & FuncoesDados.ComCLS.PulaLinhaImpressao
                Rodape1 = "997" & FuncoesDados.ComCLS.MontaAvancoArquivoImpressao(ImpressoraCorte, Caixa, CorteARQ) & FuncoesDados.ComCLS.PulaLinhaImpressao
                ArquivoDestino = FuncoesDados.ComCLS.MontaCorteArquivoImpressao(ImpressoraCorte, Caixa, CorteARQ)
                ' The cut-character lookup runs only when the cut setting is "1", and a failed
                ' lookup stops the print, as in PrintCreditosPromoter.
                If ArquivoDestino = "1" Then

                    If Not FuncoesDados.ComCLS.ProcuraCampos1("Corte Parcial", Configuracoes.Config.ConexaoDados, "ImpressoraCaracteres " & FuncoesDados.Formata_Texto_Dados(FuncoesDados.ComCLS.MontaModeloArquivoImpressao(ImpressoraCorte, Caixa, CorteARQ)), False) Then
                        FuncoesDados.MontaMsgBox("Erro ao carregar o caracter de corte!", 3, Configuracoes.Config.paf_nome)
                        Exit Function
                    Else
                        LinhaCorte = FuncoesDados.ComCLS.Retorno1
                        Rodape1 = Rodape1 & "998" & LinhaCorte & FuncoesDados.ComCLS.PulaLinhaImpressao
                    End If
                End If
                Rodape1 = Rodape1 & "999"

                ' The destination is a spool text file, either in the local folder or on the
                ' destination machine's share, unless VerificaImprimirECF selects the ECF routine.
                If Not FuncoesDados.ComCLS.VerificaImprimirECF(False) Then

                    NomePC = Configuracoes.Config.ConsultaNomePC()
                    TerminalDestino = FuncoesDados.ComCLS.MontaDestinoArquivoImpressao(ImpressoraCorte, Caixa, CorteARQ)

                    Sequencia = FuncoesDados.ComCLS.ControleImpressaoRetornaNumero(NomePC)

                    If Trim(UCase(TerminalDestino)) = Configuracoes.Config.ConsultaNomePC() Then

                        SList = "C:\Ms\Spool\" & NomePC & Sequencia & ".txt"

                    Else
                        SList = "\\" & TerminalDestino & "\Spool\" & NomePC & Sequencia & ".txt"

                    End If

                    If Not Util.FileIO.Grava_Arquivo_Texto(SList, LinhaCabecalho & LinhaRodape & Rodape1) Then
                        FuncoesDados.MontaMsgBox("Erro ao tentar imprimir no computador: " & TerminalDestino & vbCr & FuncoesDados.MENSAGEM_ERRO, 3, Configuracoes.Config.paf_nome)
                        Exit Function
                    End If

                Else

                    LinhaRodape = FuncoesDados.ComCLS.ExpandidoECF(Configuracoes.Config.Config_Perifericos_Modelo_ECF, LinhaRodape, FuncoesDados.ComCLS.Expandido, FuncoesDados.ComCLS.Normal, "C:\ms\misterchefnet\misterchefnet.ini", "")
                    If Not FuncoesDados.UsarECF.ImprimeRelatorioGerencialECF(Configuracoes.Config.Config_Perifericos_Modelo_ECF, " " & FuncoesDados.ComCLS.PulaLinhaImpressao & LinhaRodape, "Gerenciais", Configuracoes.Config.ConfigEstado, FuncoesDados.ComCLS.comTempECF, Configuracoes.Config.Config_Perifericos_Serie_ECF, Configuracoes.Config.ConexaoDadosLocal, Configuracoes.Config.Config_Data_Movimento_ECF, Configuracoes.Config.CaixaNumero, ClasseFuncoesGerais.ConfigLoja, Configuracoes.Config.Config_Perifericos_Numero_ECF, True, FuncoesDados.ComCLS.Verifica_GECF_Remoto(), True, "") Then
                        FuncoesDados.MontaMsgBox("Erro ao imprimir no ECF!", 3, "ECF")
                        Exit Function
                    End If
                End If
                System.Threading.Thread.Sleep(1000)

                FuncoesDados.MontaMsgBox("Impresso OK!", 1, Configuracoes.Config.paf_nome)
                PrintProdutosAtendente = True

            Catch ex As Exception
                ClasseFuncoesGerais.MontaMsgErro(ex.Message, True)
                ClasseFuncoesGerais.MontaInsertErro(ex.Message)
            End Try
        Finally
            Me.Cursor = Cursors.Default
        End Try
    End Function

#End Region

#Region "Eventos"

    Private Sub btnFim_ItemClick(ByVal sender As System.Object, ByVal e As DevExpress.XtraBars.ItemClickEventArgs) Handles btnFim.ItemClick
        Try
            FechaTela()
        Catch ex As Exception

        End Try
    End Sub

    ''' <summary>
    ''' Prints the promoter credit list. The return value is not used, since the print routine shows
    ''' its own messages.
    ''' </summary>
    Private Sub btnMenuImprime_ItemClick(ByVal sender As System.Object, ByVal e As DevExpress.XtraBars.ItemClickEventArgs) Handles btnMenuImprime.ItemClick
        Try
            PrintCreditosPromoter()
        Catch ex As Exception

        End Try
    End Sub

    ''' <summary>
    ''' Prints the products of the focused promoter, which are the rows last loaded by
    ''' SelecionaProdutos.
    ''' </summary>
    Private Sub btnMenuImprimeProdutos_ItemClick(ByVal sender As System.Object, ByVal e As DevExpress.XtraBars.ItemClickEventArgs) Handles btnMenuImprimeProdutos.ItemClick
        Try
            PrintProdutosAtendente()
        Catch ex As Exception

        End Try
    End Sub
#End Region

#Region "Não utilizados"

#End Region

End Class
