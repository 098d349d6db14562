' Keeps each employee's tablita number range for the configured store. On load, GridControl2 is
' filled with every employee's range. Entering a code (Enter or a double-click on that grid) loads
' the employee into the text boxes and their entries into GridControl1; Enter in the end box saves
' a new range, and a menu item zeroes it. The text boxes are the shared state: txtNome is filled
' only by a successful load and cleared whenever txtCodigo changes, so saving and zeroing use it
' as proof that the shown code was actually loaded. The print menu turns GridView2 into a
' 40-column report for a spool file or the fiscal printer.
Imports ClassesMisterChefNet.Configuracoes
Imports Util.FileIO
Imports Util.Conversoes
Imports ClassesMisterChefNet.ClasseFuncoesGerais
Imports MisterNetECF.ClassesFiscais
Imports System.Threading
Imports System.Data.SqlClient

Public Class FRM_Controle_Tablita

#Region "Formularios"

#Region "FormLoad"

    ''' <summary>
    ''' Registers the skin assembly before anything else runs, then closes the form if the initial
    ''' grid load fails; exceptions here are swallowed.
    ''' </summary>
    Private Sub FRM_Gerar_Cartoes_Load(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles MyBase.Load

        Try

            ' FICAR AQUI
            DevExpress.Skins.SkinManager.Default.RegisterAssembly(GetType(DevExpress.UserSkins.TaldaviaMisterChefSkindefault).Assembly)
            ' FICAR AQUI

            If Not PageLoadFRM() Then
                Me.Close()
                Exit Sub
            End If

        Catch ex As Exception
        End Try
    End Sub

    ''' <summary>
    ''' Returns True only when the store-wide employee grid loads; any exception reports the message
    ''' and leaves the result False.
    ''' </summary>
    Private Function PageLoadFRM() As Boolean
        PageLoadFRM = False

        Try

            Me.Cursor = Cursors.WaitCursor

            LimpaTxtTela(True)

            ' These shared names are assigned before any call below that can fail.
            FormularioProgramaErro = "Controle de Tablita"
            ExeProgramaErro = "TalraRel"

            ' The stored procedure takes only the store number, so GridControl2 lists every
            ' employee of ConfigLoja.
            If Not CarregaGridTotalLocal(Config.ConexaoDados, GridControl2, "Execute Controle_Tablita_Carrega_Grade_Funcionario " & Formata_Numerico_Dados(ConfigLoja), False) Then
                PageLoadFRM = False
                Exit Function
            Else
                PageLoadFRM = True
            End If

        Catch ex As Exception
            MontaMsgErro(ex.Message, True)
            MontaInsertErro(ex.Message)
        Finally
            Me.Cursor = Cursors.Default
        End Try

    End Function

    ''' <summary>
    ''' Codigo=True also empties the code box; txtCodigo_TextChanged passes False so the code being
    ''' typed survives while name, range fields and the per-employee grid are reset.
    ''' </summary>
    Private Sub LimpaTxtTela(ByVal Codigo As Boolean)

        Try

            If Codigo Then
                txtCodigo.Text = ""
            End If

            txtNome.Text = ""
            txtTablitaInicio.Text = ""
            txtTablitaFim.Text = ""

            ' Dropping the data source empties the per-employee entries grid until an employee is
            ' loaded again.
            GridControl1.DataSource = Nothing


        Catch ex As Exception

        End Try


    End Sub

#End Region

#Region "Formularios Click/KeyDown/KeyPress"

    ''' <summary>
    ''' Escape closes the form from anywhere, since it is handled at form level.
    ''' </summary>
    Private Sub FRM_Procura_Cartoes_Portaria_KeyDown(ByVal sender As System.Object, ByVal e As System.Windows.Forms.KeyEventArgs) Handles MyBase.KeyDown

        Try
            Select Case e.KeyCode
                Case Keys.Escape
                    Me.Close()
                    e.Handled = 0
                Case Else


            End Select
        Catch ex As Exception

        End Try

    End Sub

    ''' <summary>
    ''' Runs on every repaint, so the form is forced back to maximized whenever it is restored.
    ''' </summary>
    Private Sub FRM_Procura_Cartoes_Portaria_Paint(ByVal sender As Object, ByVal e As System.Windows.Forms.PaintEventArgs) Handles MyBase.Paint
        Try
            Me.WindowState = FormWindowState.Maximized
        Catch ex As Exception
        End Try
    End Sub

#End Region

#End Region

#Region "Controle"

#Region "TextBox"

#Region "TextChanged"

    ''' <summary>
    ''' Any edit to the code invalidates what was loaded, which also blanks txtNome and blocks
    ''' saving until Enter reloads.
    ''' </summary>
    Private Sub txtCodigo_TextChanged(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles txtCodigo.TextChanged
        Try

            LimpaTxtTela(False)

        Catch ex As Exception

        End Try
    End Sub
#End Region

#Region "KeyDown"

    ''' <summary>
    ''' Enter in the code box runs the lookup.
    ''' </summary>
    Private Sub txtCodigo_KeyDown(ByVal sender As System.Object, ByVal e As System.Windows.Forms.KeyEventArgs) Handles txtCodigo.KeyDown
        Try
            Select Case e.KeyCode
                Case Keys.Enter
                    ' Carrega Funcionario selecionado
                    CarregaFuncionario()
                    e.Handled = 0
                Case Else
            End Select
        Catch ex As Exception

        End Try
    End Sub

#End Region

#End Region

#Region "Funcoes"

    ''' <summary>
    ''' Looks up the typed code for the store, rejects unknown or disabled employees, fills the name
    ''' and a suggested start, then loads that employee's entries into GridControl1. An empty box
    ''' returns False silently; a code that converts to 0 gets a warning.
    ''' </summary>
    Private Function CarregaFuncionario() As Boolean
        CarregaFuncionario = False

        Try

            If txtCodigo.Text = "" Then
                CarregaFuncionario = False
                Exit Function
            End If

            If CDblMister(txtCodigo.Text) = 0 Then
                MontaMsgBox("Codigo zero invalido !", 2, Config.paf_nome)
                Exit Function
            End If

            ' The four column names map in order to Retorno1..Retorno4: code, name, range end and
            ' the enabled flag used below.
            If Not ComCLS.ProcuraCampos("Código Funcionário", _
                                        "Nome Funcionário", _
                                        "Tablita Fim", _
                                        "Tablita", _
                                        "", "", "", "", "", "", Config.ConexaoDados, "Execute Controle_Tablita_Seleciona_Funcionario " & Formata_Numerico_Dados(txtCodigo.Text) & "," & Formata_Numerico_Dados(ConfigLoja), False) Then

                ' Nao existe codigo de funcionario digitado
                MontaMsgBox("Funcionario nao cadastrado !", 2, Config.paf_nome)
                LimpaeFoco(txtCodigo, False)
                Exit Function

            End If


            ' The fourth column must convert to True; otherwise the employee exists but may not
            ' receive tablitas.
            If Not CBoolMister(ComCLS.Retorno4) Then
                MontaMsgBox("Funcionario nao habilitado para usar tablita !", 2, Config.paf_nome)
                LimpaeFoco(txtCodigo, False)
                Exit Function
            End If

            ' The code must be set before the name: if the text differs, TextChanged clears name,
            ' range fields and GridControl1, so everything assigned after this line survives.
            txtCodigo.Text = ComCLS.Retorno1
            txtNome.Text = ComCLS.Retorno2

            ' Suggests the next start as the last end plus one, e.g. an end of 500 gives 501; with
            ' no previous end (0) the start stays blank for manual entry.
            If CDblMister(ComCLS.Retorno3) > 0 Then
                txtTablitaInicio.Text = CDblMister(ComCLS.Retorno3) + 1
            End If

            ' Loads this employee's range history for the store into the lower grid.
            If Not CarregaGridTotalLocal(Config.ConexaoDados, GridControl1, "Execute Controle_Tablita_Carrega_Lcto_Funcionario " & Formata_Numerico_Dados(txtCodigo.Text) & "," & Formata_Numerico_Dados(ConfigLoja), False) Then
                CarregaFuncionario = False
                Exit Function
            End If

            ' Forca os eventos do windows
            Application.DoEvents()

            ' The cursor moves to the start box so the range can be typed next.
            LimpaeFoco(txtTablitaInicio, False)

            CarregaFuncionario = True

        Catch ex As Exception
            MontaMsgErro(ex.Message, True)
            MontaInsertErro(ex.Message)
        End Try


    End Function

    ''' <summary>
    ''' Enter in the end box saves the range.
    ''' </summary>
    Private Sub txtTablitaFim_KeyDown(ByVal sender As System.Object, ByVal e As System.Windows.Forms.KeyEventArgs) Handles txtTablitaFim.KeyDown
        Try
            Select Case e.KeyCode
                Case Keys.Enter
                    AtualizaTablita()
                    e.Handled = 0
                Case Else
            End Select
        Catch ex As Exception

        End Try
    End Sub

    ''' <summary>
    ''' Validates in order: employee loaded, start filled, start not zero, end filled, start not
    ''' above end. Then it updates the employee record, logs the range, and reloads the store grid.
    ''' Returns True once both writes succeed.
    ''' </summary>
    Private Function AtualizaTablita() As Boolean

        AtualizaTablita = False

        Try

            If txtNome.Text = "" Then
                MontaMsgBox("Escolha um atendente para lancar tablita !", 2, Config.paf_nome)
                LimpaeFoco(txtCodigo, False)
                Exit Function
            End If

            If txtTablitaInicio.Text = "" Then
                MontaMsgBox("Coloque o numero da tablita inicial !", 2, Config.paf_nome)
                LimpaeFoco(txtTablitaInicio, False)
                Exit Function
            End If

            If CDblMister(txtTablitaInicio.Text) = 0 Then
                MontaMsgBox("Tablita inicial zero nao eh permitido !", 2, Config.paf_nome)
                LimpaeFoco(txtTablitaInicio, False)
                Exit Function
            End If

            If txtTablitaFim.Text = "" Then
                MontaMsgBox("Coloque o numero da tablita final !", 2, Config.paf_nome)
                LimpaeFoco(txtTablitaFim, False)
                Exit Function
            End If

            ' Compared numerically, so start 501 with end 600 passes, while start 601 with end 600
            ' stops here.
            If CDblMister(txtTablitaInicio.Text) > CDblMister(txtTablitaFim.Text) Then
                MontaMsgBox("Tablita inicial maior que tablita final !", 2, Config.paf_nome)
                LimpaeFoco(txtTablitaInicio, False)
                Exit Function
            End If


            ' Atualizando a ficha do atendente
            If Not ComCLS.TablitaAtualizaGarcom(Config.ConexaoDados, txtCodigo.Text, ConfigLoja, txtTablitaInicio.Text, txtTablitaFim.Text, CDblMister(txtTablitaInicio.Text) - 1, False) Then
                MontaMsgBox("Erro ao atualizar tablita na ficha do atendente !", 3, Config.paf_nome)
                Exit Function
            End If

            ' Inserindo cada sequencia de tablitas
            If Not ComCLS.TablitaInsertRegistro(Config.ConexaoDados, txtTablitaInicio.Text, txtTablitaFim.Text, Config.ConfigUsuarioNome, Now, txtCodigo.Text, ConfigLoja, False) Then
                MontaMsgBox("Erro ao gravar sequencia de tablita !", 3, Config.paf_nome)
                Exit Function
            End If

            ' The data is already saved here, so a failed grid reload still returns True, but it
            ' skips the focus reset.
            If Not CarregaGridTotalLocal(Config.ConexaoDados, GridControl2, "Execute Controle_Tablita_Carrega_Grade_Funcionario " & Formata_Numerico_Dados(ConfigLoja), False) Then
                AtualizaTablita = True
                Exit Function
            End If

            ' Forca os eventos do windows
            Application.DoEvents()

            LimpaeFoco(txtCodigo, True)

            AtualizaTablita = True


        Catch ex As Exception
            MontaMsgErro(ex.Message, True)
            MontaInsertErro(ex.Message)
        End Try


    End Function

    ''' <summary>
    ''' Clears the loaded employee's range after a Yes/No confirmation by passing Nothing for start,
    ''' end and current. It then reloads the store grid the same way AtualizaTablita does.
    ''' </summary>
    Private Function ZerarTablita() As Boolean

        ZerarTablita = False

        Try

            If txtNome.Text = "" Then
                MontaMsgBox("Selecione um atendente para zerar a tablita !", 2, Config.paf_nome)
                LimpaeFoco(txtCodigo, False)
                Exit Function
            End If

            ' Style 4 and result 7 match the Yes/No style and the No answer of VB's MsgBox, so
            ' answering No cancels without changes.
            If CDbl(MontaMsgBox("Tem certeza que deseja zerar as tablitas do atendente: " & txtNome.Text & " ?", 4, Config.paf_nome)) = 7 Then
                ZerarTablita = False
                Exit Function
            End If

            ' Zerando a ficha do atendente
            If Not ComCLS.TablitaAtualizaGarcom(Config.ConexaoDados, txtCodigo.Text, ConfigLoja, Nothing, Nothing, Nothing, False) Then
                MontaMsgBox("Erro ao atualizar tablita na ficha do atendente !", 3, Config.paf_nome)
                Exit Function
            End If

            ' As in AtualizaTablita, the reset already happened, so a reload failure still reports
            ' success.
            If Not CarregaGridTotalLocal(Config.ConexaoDados, GridControl2, "Execute Controle_Tablita_Carrega_Grade_Funcionario " & Formata_Numerico_Dados(ConfigLoja), False) Then
                ZerarTablita = True
                Exit Function
            End If

            ' Forca os eventos do windows
            Application.DoEvents()

            LimpaeFoco(txtCodigo, True)

            ZerarTablita = True


        Catch ex As Exception
            MontaMsgErro(ex.Message, True)
            MontaInsertErro(ex.Message)
        End Try


    End Function


    ''' <summary>
    ''' Double-clicking a row selects that employee.
    ''' </summary>
    Private Sub GridControl2_DoubleClick(ByVal sender As Object, ByVal e As System.EventArgs) Handles GridControl2.DoubleClick
        Try
            EscolheAtendenteGrade()
        Catch ex As Exception

        End Try

    End Sub

    ''' <summary>
    ''' Requires a non-empty grid and a focused data row (a negative handle means none). It copies
    ''' the row's code into txtCodigo, which triggers the clear, and reruns the normal lookup.
    ''' Returns True even if that lookup rejects the employee.
    ''' </summary>
    Private Function EscolheAtendenteGrade() As Boolean

        EscolheAtendenteGrade = False

        Try


            If GridView2.DataRowCount = 0 Then
                EscolheAtendenteGrade = False
                Exit Function
            End If

            If GridView2.FocusedRowHandle < 0 Then
                EscolheAtendenteGrade = False
                Exit Function
            End If

            txtCodigo.Text = GridView2.GetRowCellDisplayText(GridView2.FocusedRowHandle, "Código Funcionário")

            CarregaFuncionario()

            EscolheAtendenteGrade = True

        Catch ex As Exception
            MontaMsgErro(ex.Message, True)
            MontaInsertErro(ex.Message)
        End Try

    End Function

    Private Function PrintTablita40Coluna() As Boolean

        Dim Mensagem As String

        PrintTablita40Coluna = False

        Try

            Dim ComandoCorte As String
            Dim Impressora As String
            Dim UsaControleImpressao As String
            Dim Impressao1 As String
            Dim versao As String
            Dim DestinoImpressao As String
            Dim ArquivoImpresso As String
            Dim NomePC As String
            Dim ImpressoraCED As String
            Dim CaminhoCliente As String
            Dim CabecalhoImpressao As String
            Dim CaracterCorte As String

            If GridView2.DataRowCount = 0 Then
                MontaMsgBox("Lista sem dados para ser impresso!", 2, Config.paf_nome)
                Exit Function
            End If

            Me.Cursor = Cursors.WaitCursor

            ' Verifica Impressao por CEDCLS
            Impressora = "CAIXA"

            ImpressoraCED = Config.TerminalNumero

            CaminhoCliente = "C:\Ms\MisterChefNet\MisterChefNet.ini"

            ' Carrega Fonte Impressao
            ComCLS.CarregaFonteImpressao(Config.ConexaoDadosLocal, Impressora, CaminhoCliente, Config.TerminalNumero)

            ' Carrega Cabecalho impressao
            CabecalhoImpressao = ComCLS.MontaCabecalhoArquivoImpressao(CaminhoCliente, Impressora, ImpressoraCED)

            ' Header lines are exactly 40 characters to match the 40-column printer width.
            Mensagem = Mensagem & ComCLS.Normal & "========================================" & ComCLS.PulaLinhaImpressao
            Mensagem = Mensagem & ComCLS.Normal & "           CONTROLE DE TABLITA          " & ComCLS.PulaLinhaImpressao
            Mensagem = Mensagem & ComCLS.Normal & "========================================" & ComCLS.PulaLinhaImpressao
            ' Column captions end at positions 19, 26, 33 and 40, matching the row layout below.
            Mensagem = Mensagem & ComCLS.Normal & "ATENDENTE    INICIO    FIM  ATUAL  RESTA" & ComCLS.PulaLinhaImpressao
            Mensagem = Mensagem & ComCLS.Normal & "========================================" & ComCLS.PulaLinhaImpressao


            ' Each row is code plus name fixed to 10, three spaces, then four 6-wide fields each
            ' preceded by a space: 10+3+6+1+6+1+6+1+6 = 40 characters.
            For RowHandle As Integer = 0 To GridView2.DataRowCount - 1
                Mensagem = Mensagem & ComCLS.Normal & _
                            Converters.Formata_Texto_Fixo(GridView2.GetRowCellDisplayText(RowHandle, "Código Funcionário") & " " & GridView2.GetRowCellDisplayText(RowHandle, "Nome Funcionário"), 10, 1) & _
                            "   " & _
                            Converters.Formata_Texto_Fixo(GridView2.GetRowCellDisplayText(RowHandle, "Tablita Início"), 6, 3) & " " & _
                            Converters.Formata_Texto_Fixo(GridView2.GetRowCellDisplayText(RowHandle, "Tablita Fim"), 6, 3) & " " & _
                            Converters.Formata_Texto_Fixo(GridView2.GetRowCellDisplayText(RowHandle, "Tablita Atual"), 6, 3) & " " & _
                            Converters.Formata_Texto_Fixo(GridView2.GetRowCellDisplayText(RowHandle, "Restante"), 6, 3) & ComCLS.PulaLinhaImpressao
            Next

            versao = "V." & Config.ConfigTextoVersao

            Mensagem = Mensagem & ComCLS.Normal & _
                            "==PRIRIRO MISTERCHEF=" & _
                            versao & "=" & _
                            ComCLS.PulaLinhaImpressao

            ' The trailer is assembled as "997" with the paper feed, then optionally "998" with a
            ' cut character, and always closes with "999".
            ComandoCorte = "997" & ComCLS.MontaAvancoArquivoImpressao(CaminhoCliente, Impressora, ImpressoraCED) & ComCLS.PulaLinhaImpressao

            Impressao1 = ComCLS.MontaCorteArquivoImpressao(CaminhoCliente, Impressora, ImpressoraCED)

            ' Only when the cut setting is "1" is the partial-cut character looked up for the
            ' printer model; a failed lookup aborts the print.
            If Impressao1 = "1" Then

                If Not ComCLS.ProcuraCampos1("Corte Parcial", Config.ConexaoDados, "ImpressoraCaracteres " & Formata_Texto_Dados(ComCLS.MontaModeloArquivoImpressao(CaminhoCliente, Impressora, ImpressoraCED)), False) Then
                    MontaMsgBox("Erro ao carregar o caracter de corte!", 3, Config.paf_nome)
                    Exit Function
                End If

                CaracterCorte = ComCLS.Retorno1

                ComandoCorte = ComandoCorte & "998" & CaracterCorte & ComCLS.PulaLinhaImpressao

            End If

            ComandoCorte = ComandoCorte & "999"

            ' Verifica se CED eh para imprimir pelo windows ou diretamente na COM
            If Not ComCLS.VerificaImprimirECF(False) Then

                NomePC = Config.ConsultaNomePC()
                DestinoImpressao = ComCLS.MontaDestinoArquivoImpressao(CaminhoCliente, Impressora, ImpressoraCED)

                UsaControleImpressao = ComCLS.ControleImpressaoRetornaNumero(NomePC)

                ' A destination equal to this PC's name uses the local spool folder; any other
                ' name uses that machine's share. For example, PC CAIXA01 with control number 3
                ' writes CAIXA013.txt.
                If Trim(UCase(DestinoImpressao)) = Config.ConsultaNomePC() Then
                    ArquivoImpresso = "C:\Ms\Spool\" & NomePC & UsaControleImpressao & ".txt"
                Else
                    ArquivoImpresso = "\\" & DestinoImpressao & "\Spool\" & NomePC & UsaControleImpressao & ".txt"
                End If

                If Not Util.FileIO.Grava_Arquivo_Texto(ArquivoImpresso, CabecalhoImpressao & Mensagem & ComandoCorte) Then
                    MontaMsgBox("Erro ao tentar imprimir no computador: " & DestinoImpressao & vbCr & MENSAGEM_ERRO, 3, Config.paf_nome)
                    Exit Function
                End If

                ' Skips the fiscal-printer branch once the spool file is written.
                GoTo ArquivoGravadoOk

            End If
            ' Final CED

            Mensagem = ComCLS.ExpandidoECF(Config.Config_Perifericos_Modelo_ECF, Mensagem, ComCLS.Expandido, ComCLS.Normal, "C:\ms\misterchefnet\misterchefnet.ini", "")

            ' On the fiscal-printer path only the body, with expanded formatting applied, goes out
            ' as a management report titled "Informativos"; the spool header and cut trailer are
            ' not used.
            If Not UsarECF.ImprimeRelatorioGerencialECF(Config.Config_Perifericos_Modelo_ECF, " " & ComCLS.PulaLinhaImpressao & Mensagem, "Informativos", Config.ConfigEstado, ComCLS.comTempECF, Config.Config_Perifericos_Serie_ECF, Config.ConexaoDadosLocal, Config.Config_Data_Movimento_ECF, Config.CaixaNumero, ConfigLoja, Config.Config_Perifericos_Numero_ECF, True, ComCLS.Verifica_GECF_Remoto(), True, "") Then
                MontaMsgBox("Erro ao imprimir no ECF!", 3, "ECF")
                Exit Function
            End If
            ' Final ECF

ArquivoGravadoOk:

            ' Both print paths wait one second here before confirming.
            Thread.Sleep(1000)

            MontaMsgBox("Impresso OK!", 1, Config.paf_nome)

            PrintTablita40Coluna = True


        Catch ex As Exception

            MontaMsgErro(ex.Message, True)
            MontaInsertErro(ex.Message)

        Finally
            ' Restores the cursor on every exit, including validation failures after it was set to
            ' wait.
            Me.Cursor = Cursors.Default
        End Try

    End Function


    ''' <summary>
    ''' Closes the form from the toolbar.
    ''' </summary>
    Private Sub btnFim_ItemClick(ByVal sender As System.Object, ByVal e As DevExpress.XtraBars.ItemClickEventArgs) Handles btnFim.ItemClick
        Try
            Me.Close()
        Catch ex As Exception

        End Try
    End Sub

    ''' <summary>
    ''' Prints the store-wide list currently shown in GridControl2.
    ''' </summary>
    Private Sub btnMenuImprimirLista_ItemClick(ByVal sender As System.Object, ByVal e As DevExpress.XtraBars.ItemClickEventArgs) Handles btnMenuImprimirLista.ItemClick
        Try
            PrintTablita40Coluna()
        Catch ex As Exception

        End Try
    End Sub

    ''' <summary>
    ''' Zeroes the range of the employee currently loaded in the text boxes.
    ''' </summary>
    Private Sub btnMenuZerarTablitaGarcom_ItemClick(ByVal sender As System.Object, ByVal e As DevExpress.XtraBars.ItemClickEventArgs) Handles btnMenuZerarTablitaGarcom.ItemClick
        Try
            ZerarTablita()
        Catch ex As Exception

        End Try
    End Sub

#End Region

#End Region

End Class
