' A DevExpress form for handing out ranges of tablita numbers to the staff of the current store
' (UsarCLS.ConfigLoja). On load, GridControl2 is filled with a per-employee summary. The user
' picks an employee by typing a code and pressing Enter, or by double-clicking the summary grid.
' CarregaFuncionario then loads that employee's details into the text boxes and their entries into
' GridControl1. Pressing Enter in the end box saves the range, the zero button clears it, and the
' print button sends the summary as 40-column text to a spool file or to the ECF. A non-empty
' txtNome marks a loaded employee, because every edit of txtCodigo clears it.
Imports System.Threading
Imports MisterChefNet.AdministracaoClasses

Public Class FRM_Controle_Tablita

    Inherits DevExpress.XtraEditors.XtraForm

#Region " Windows Form Designer generated code "

    Public Sub New()
        MyBase.New()

        'This call is required by the Windows Form Designer.
        InitializeComponent()

        'Add any initialization after the InitializeComponent() call
    End Sub

#End Region

#Region " Funcoes "
    ''' <summary>
    ''' If PageLoadFRM fails, the form closes as soon as it opens, so a failed summary query leaves
    ''' the user with no screen; exceptions here are swallowed.
    ''' </summary>
    Private Sub FRM_Gerar_Cartoes_Load(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles MyBase.Load
        Try
            If Not PageLoadFRM() Then
                Me.Close()
            End If
        Catch ex As Exception

        End Try
    End Sub
    Private Function PageLoadFRM() As Boolean
        PageLoadFRM = False
        ' Stores the routine name in the shared UsarCLS state before any step that can report an
        ' error through MontaMsgErro or MontaInsertErro.
        UsarCLS.RotinaErro = "PageLoad"
        Try
            Me.Cursor = Cursors.WaitCursor
            ' Passing True also empties the code box, so the form starts with no employee
            ' selected.
            Call LimpaTxtTela(True)
            UsarCLS.FormularioProgramaErro = "Controle de Tablita"
            UsarCLS.ExeProgramaErro = "TalraRel"

            ' The store number, formatted by Formata_Numerico_Dados, is appended as the procedure
            ' argument. This summary grid is the source for both the double-click selection and
            ' the printed list.
            If Not CarregaGridTotalLocal(UsarCLS.ConexaoDados, GridControl2, "Execute Controle_Tablita_Carrega_Grade_Funcionario " & Formata_Numerico_Dados(UsarCLS.ConfigLoja), False) Then
                PageLoadFRM = False
                Exit Function
            End If

            PageLoadFRM = True
        Catch ex As Exception
            UsarCLS.MontaMsgErro(ex.Message, True)
            Call UsarCLS.MontaInsertErro(ex.Message)
        Finally
            ' Runs on every exit path, including the early Exit Function, so the wait cursor never
            ' sticks.
            Me.Cursor = Cursors.Default
        End Try
    End Function

    ''' <summary>
    ''' Codigo chooses whether the code box is cleared too. The TextChanged handler passes False so
    ''' the text being typed survives, while the name, the range boxes and the detail grid are
    ''' wiped. This keeps one employee's data from showing beside another code.
    ''' </summary>
    Private Sub LimpaTxtTela(ByVal Codigo As Boolean)
        Try
            If Codigo Then
                txtCodigo.Text = ""
            End If
            txtNome.Text = ""
            txtTablitaInicio.Text = ""
            txtTablitaFim.Text = ""

            GridControl1.DataSource = Nothing
        Catch ex As Exception

        End Try
    End Sub
    Private Sub FRM_Procura_Cartoes_Portaria_KeyDown(ByVal sender As Object, ByVal e As System.Windows.Forms.KeyEventArgs) Handles MyBase.KeyDown
        Try
            ' Escape closes the form from anywhere, since the form itself handles KeyDown.
            If e.KeyCode = Keys.Escape Then ' ESCAPE
                Me.Close()
                e.Handled = False
            End If
        Catch ex As Exception

        End Try
    End Sub
    Private Sub PbMenuFim_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles PbMenuFim.Click
        Try
            Me.Close()
        Catch ex As Exception

        End Try
    End Sub

    ''' <summary>
    ''' The window is forced back to maximized on every repaint, so any attempt to restore or resize
    ''' it is undone at the next paint.
    ''' </summary>
    Private Sub FRM_Procura_Cartoes_Portaria_Paint(ByVal sender As Object, ByVal e As System.Windows.Forms.PaintEventArgs) Handles Me.Paint
        Try
            Me.WindowState = FormWindowState.Maximized
        Catch ex As Exception

        End Try
    End Sub

    ''' <summary>
    ''' Any change to the code, including one made by code, clears txtNome, so updating or zeroing
    ''' is blocked until CarregaFuncionario runs again.
    ''' </summary>
    Private Sub txtCodigo_TextChanged(ByVal sender As Object, ByVal e As System.EventArgs) Handles txtCodigo.TextChanged
        Try
            Call LimpaTxtTela(False)
        Catch ex As Exception

        End Try
    End Sub

    Private Sub txtCodigo_KeyDown(ByVal sender As Object, ByVal e As System.Windows.Forms.KeyEventArgs) Handles txtCodigo.KeyDown
        Try
            If e.KeyCode = Keys.Enter Then
                Call CarregaFuncionario()
                e.Handled = False
            End If
        Catch ex As Exception

        End Try
    End Sub
    ''' <summary>
    ''' Validates the typed code, looks the employee up, fills the form, and loads the employee's
    ''' entries. It returns True only when every step succeeds.
    ''' </summary>
    Private Function CarregaFuncionario() As Boolean
        CarregaFuncionario = False
        UsarCLS.RotinaErro = "CarregaFuncionario"
        Try

            ' An empty code returns quietly with no message, so pressing Enter on a blank box does
            ' nothing.
            If txtCodigo.Text = "" Then
                CarregaFuncionario = False
                Exit Function
            End If
            If CDblMister(txtCodigo.Text) = 0 Then
                Call MontaMsgBox("Codigo zero invalido !", 2, UsarCLS.paf_nome)
                Exit Function
            End If
            ' Four column names are requested, and the code below reads Retorno1 to Retorno4 in
            ' that order: code, name, end of the last range, and the tablita flag.
            If Not UsarCLS.ProcuraCampos("Código Funcionário", "Nome Funcionário", "Tablita Fim", "Tablita", "", "", "", "", "", "", UsarCLS.ConexaoDados, "Execute Controle_Tablita_Seleciona_Funcionario " & Formata_Numerico_Dados(txtCodigo.Text) & "," & Formata_Numerico_Dados(UsarCLS.ConfigLoja), False) Then
                Call MontaMsgBox("Funcionario nao cadastrado !", 2, UsarCLS.paf_nome)
                Call LimpaeFoco(txtCodigo, False)
                Exit Function
            End If
            ' Retorno4 is read as a flag; an employee without it is rejected before any field is
            ' filled.
            If Not CBoolMister(UsarCLS.Retorno4) Then
                Call MontaMsgBox("Funcionario nao habilitado para usar tablita !", 2, UsarCLS.paf_nome)
                Call LimpaeFoco(txtCodigo, False)
                Exit Function
            End If
            ' The code must be written before the name and range. If this assignment changes the
            ' text, TextChanged clears the other fields, and writing them first would lose them.
            txtCodigo.Text = UsarCLS.Retorno1
            txtNome.Text = UsarCLS.Retorno2
            ' The suggested start follows the last saved end. For example, a stored end of 150
            ' gives 151; an end of zero leaves the box empty for the user to fill.
            If CDblMister(UsarCLS.Retorno3) > 0 Then
                txtTablitaInicio.Text = CDblMister(UsarCLS.Retorno3) + 1
            End If
            If Not CarregaGridTotalLocal(UsarCLS.ConexaoDados, GridControl1, "Execute Controle_Tablita_Carrega_Lcto_Funcionario " & Formata_Numerico_Dados(txtCodigo.Text) & "," & Formata_Numerico_Dados(UsarCLS.ConfigLoja), False) Then
                CarregaFuncionario = False
                Exit Function
            End If
            ' Lets the freshly bound grid paint before focus moves on.
            Application.DoEvents()

            ' Sends the user on to the start box, so the flow is code, Enter, start, end, Enter.
            Call LimpaeFoco(txtTablitaInicio, False)
            CarregaFuncionario = True
        Catch ex As Exception
            UsarCLS.MontaMsgErro(ex.Message, True)
            Call UsarCLS.MontaInsertErro(ex.Message)
        End Try

    End Function

    Private Sub txtTablitaFim_KeyDown(ByVal sender As Object, ByVal e As System.Windows.Forms.KeyEventArgs) Handles txtTablitaFim.KeyDown
        Try
            If e.KeyCode = Keys.Enter Then
                AtualizaTablita()
                e.Handled = False
            End If
        Catch ex As Exception

        End Try
    End Sub
    ''' <summary>
    ''' Checks run in a fixed order: employee loaded, start present and non-zero, end present, then
    ''' start not greater than end. The first failure shows its message and moves focus to the box
    ''' at fault.
    ''' </summary>
    Private Function AtualizaTablita() As Boolean
        AtualizaTablita = False
        UsarCLS.RotinaErro = "AtualizaTablita"
        Try
            If txtNome.Text = "" Then
                Call MontaMsgBox("Escolha um atendente para lancar tablita !", 2, UsarCLS.paf_nome)
                Call LimpaeFoco(txtCodigo, False)
                Exit Function
            End If

            If txtTablitaInicio.Text = "" Then
                Call MontaMsgBox("Coloque o numero da tablita inicial !", 2, UsarCLS.paf_nome)
                Call LimpaeFoco(txtTablitaInicio, False)
                Exit Function
            End If

            If CDblMister(txtTablitaInicio.Text) = 0 Then
                Call MontaMsgBox("Tablita inicial zero nao eh permitido !", 2, UsarCLS.paf_nome)
                Call LimpaeFoco(txtTablitaInicio, False)
                Exit Function
            End If

            If txtTablitaFim.Text = "" Then
                Call MontaMsgBox("Coloque o numero da tablita final !", 2, UsarCLS.paf_nome)
                Call LimpaeFoco(txtTablitaFim, False)
                Exit Function
            End If

            ' The comparison is numeric, so equal values pass. A range of 151 to 151 is accepted,
            ' and because the start is non-zero, the end is as well.
            If CDblMister(txtTablitaInicio.Text) > CDblMister(txtTablitaFim.Text) Then
                Call MontaMsgBox("Tablita inicial maior que tablita final !", 2, UsarCLS.paf_nome)
                Call LimpaeFoco(txtTablitaInicio, False)
                Exit Function
            End If
            ' Start and end go as text, and the seventh argument is start minus one. For example,
            ' a range of 151 to 200 sends 150.
            If Not UsarCLS.TablitaAtualizaGarcom(UsarCLS.ConexaoDados, txtCodigo.Text, UsarCLS.ConfigLoja, txtTablitaInicio.Text, txtTablitaFim.Text, CDblMister(txtTablitaInicio.Text) - 1, False) Then
                Call MontaMsgBox("Erro ao atualizar tablita na ficha do atendente !", 3, UsarCLS.paf_nome)
                Exit Function
            End If

            ' Logs the range with the signed-in user name and the current time, after the employee
            ' record has been written.
            If Not UsarCLS.TablitaInsertRegistro(UsarCLS.ConexaoDados, txtTablitaInicio.Text, txtTablitaFim.Text, UsarCLS.ConfigUsuarioNome, Now, txtCodigo.Text, UsarCLS.ConfigLoja, False) Then
                Call MontaMsgBox("Erro ao gravar sequencia de tablita !", 3, UsarCLS.paf_nome)
                Exit Function
            End If
            ' A failed summary reload still returns True, because both writes are already done;
            ' only the final refocus is skipped.
            If Not CarregaGridTotalLocal(UsarCLS.ConexaoDados, GridControl2, "Execute Controle_Tablita_Carrega_Grade_Funcionario " & Formata_Numerico_Dados(UsarCLS.ConfigLoja), False) Then
                AtualizaTablita = True
                Exit Function
            End If
            Application.DoEvents()

            ' Returns focus to the code box for the next employee.
            Call LimpaeFoco(txtCodigo, True)
            AtualizaTablita = True
        Catch ex As Exception
            UsarCLS.MontaMsgErro(ex.Message, True)
            Call UsarCLS.MontaInsertErro(ex.Message)
        End Try
    End Function

    Private Sub PbMenuZerarTablitaGarcom_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles PbMenuZerarTablitaGarcom.Click
        Try
            Call ZerarTablita()
        Catch ex As Exception

        End Try
    End Sub
    ''' <summary>
    ''' Clears an employee's range after confirmation, then refreshes the summary grid.
    ''' </summary>
    Private Function ZerarTablita() As Boolean
        ZerarTablita = False
        UsarCLS.RotinaErro = "ZerarTablita"
        Try
            If txtNome.Text = "" Then
                Call MontaMsgBox("Selecione um atendente para zerar a tablita !", 2, UsarCLS.paf_nome)
                Call LimpaeFoco(txtCodigo, False)
                Exit Function
            End If


            ' A reply of 7 cancels with no change; any other reply goes ahead.
            If MontaMsgBox("Tem certeza que deseja zerar as tablitas do atendente: " & txtNome.Text & " ?", 4, UsarCLS.paf_nome) = 7 Then
                ZerarTablita = False
                Exit Function
            End If
            ' Passing Nothing for start, end and the seventh argument is what clears the
            ' employee's range, using the same routine that saves one.
            If Not UsarCLS.TablitaAtualizaGarcom(UsarCLS.ConexaoDados, txtCodigo.Text, UsarCLS.ConfigLoja, Nothing, Nothing, Nothing, False) Then
                Call MontaMsgBox("Erro ao atualizar tablita na ficha do atendente !", 3, UsarCLS.paf_nome)
                Exit Function
            End If
            ' As in AtualizaTablita, the data is already written, so a failed reload still counts
            ' as success.
            If Not CarregaGridTotalLocal(UsarCLS.ConexaoDados, GridControl2, "Execute Controle_Tablita_Carrega_Grade_Funcionario " & Formata_Numerico_Dados(UsarCLS.ConfigLoja), False) Then
                ZerarTablita = True
                Exit Function
            End If

            Application.DoEvents()

            Call LimpaeFoco(txtCodigo, True)
            ZerarTablita = True
        Catch ex As Exception
            UsarCLS.MontaMsgErro(ex.Message, True)
            Call UsarCLS.MontaInsertErro(ex.Message)
        End Try
    End Function

    Private Sub GridControl2_DoubleClick(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles GridControl2.DoubleClick
        Try
            Call EscolheAtendenteGrade()
        Catch ex As Exception

        End Try
    End Sub
    ''' <summary>
    ''' Copies the focused summary row's code into the code box and loads that employee.
    ''' </summary>
    Private Function EscolheAtendenteGrade() As Boolean
        EscolheAtendenteGrade = False
        Try

            If GridView2.DataRowCount = 0 Then
                EscolheAtendenteGrade = False
                Exit Function
            End If
            ' DevExpress uses negative row handles when no data row is focused, such as for group
            ' rows, so those are ignored.
            If GridView2.FocusedRowHandle < 0 Then
                EscolheAtendenteGrade = False
                Exit Function
            End If
            ' This assignment fires TextChanged and clears the form, and CarregaFuncionario then
            ' refills it. True is returned even if that load fails.
            txtCodigo.Text = GridView2.GetRowCellDisplayText(GridView2.FocusedRowHandle, "Código Funcionário")
            Call CarregaFuncionario()
            EscolheAtendenteGrade = True
        Catch ex As Exception
            UsarCLS.MontaMsgErro(ex.Message, True)
            Call UsarCLS.MontaInsertErro(ex.Message)
        End Try
    End Function

    Private Sub PbMenuImprimirLista_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles PbMenuImprimirLista.Click
        Try
            Call PrintTablita40Coluna()
        Catch ex As Exception

        End Try
    End Sub

    ''' <summary>
    ''' Builds the summary as 40-column text from the rows of GridView2. It writes that text to a
    ''' spool file, or sends it to the ECF as a management report.
    ''' </summary>
    Private Function PrintTablita40Coluna() As Boolean
        PrintTablita40Coluna = False
        UsarCLS.RotinaErro = "PrintTablita40Coluna"
        Try
            Dim MontaCorte As String
            Dim Corte As String
            Dim MontaCabecalho As String
            Dim Cabecalho As String
            Dim Destino As String
            Dim ComputadorNome As String
            Dim PCNumero As String
            Dim i As Integer
            Dim Rodape As String
            Dim FormularioImpressora As String
            Dim ModeloImpressora As String
            Dim LogoMarca As String
            Dim ArquivoSpool As String
            Dim ArquivoNome As String
            Dim ArquivoComputador As String

            If GridView2.DataRowCount = 0 Then
                Call MontaMsgBox("Lista sem dados para ser impresso!", 2, UsarCLS.paf_nome)
                Exit Function
            End If
            Me.Cursor = Cursors.WaitCursor

            LogoMarca = "CAIXA"
            ModeloImpressora = UsarCLS.TerminalNumero
            Cabecalho = ""
            ' The configuration file from which the header, feed, cut, model and destination
            ' settings for the CAIXA printer are read.
            ArquivoNome = "C:\Ms\MisterChefNet\MisterChefNet.ini"
            FormularioImpressora = UsarCLS.Normal


            Call UsarCLS.CarregaFonteImpressao(ConexaoFuncoesDadosLocal, LogoMarca, ArquivoNome, UsarCLS.TerminalNumero)
            '-----------------------------------------
            MontaCabecalho = UsarCLS.MontaCabecalhoArquivoImpressao(ArquivoNome, LogoMarca, ModeloImpressora)
            ' Each printed line begins with the normal-print code and ends with
            ' PulaLinhaImpressao, so every line can be sent on its own.
            Cabecalho = Cabecalho & FormularioImpressora & "========================================" & UsarCLS.PulaLinhaImpressao

            Cabecalho = Cabecalho & FormularioImpressora & "           CONTROLE DE TABLITA          " & UsarCLS.PulaLinhaImpressao

            Cabecalho = Cabecalho & FormularioImpressora & "========================================" & UsarCLS.PulaLinhaImpressao

            Cabecalho = Cabecalho & FormularioImpressora & "ATENDENTE    INICIO    FIM  ATUAL  RESTA" & UsarCLS.PulaLinhaImpressao

            Cabecalho = Cabecalho & FormularioImpressora & "========================================" & UsarCLS.PulaLinhaImpressao

            '------------------------------------------------------------------------------------------

            For i = 0 To GridView2.DataRowCount - 1

                ' Widths add up to the 40-column header: 10 for code and name, 3 spaces, then four
                ' 6-wide numbers with a single space between each, which is 10 + 3 + 24 + 3 = 40.
                ' A long name is cut to fit the first 10 columns.
                Cabecalho = Cabecalho & FormularioImpressora & UsarCLS.Formata_Texto_Fixo(GridView2.GetRowCellDisplayText(i, "Código Funcionário") & " " & GridView2.GetRowCellDisplayText(i, "Nome Funcionário"), 10, 1) & "   " & UsarCLS.Formata_Texto_Fixo(GridView2.GetRowCellDisplayText(i, "Tablita Início"), 6, 3) & " " & UsarCLS.Formata_Texto_Fixo(GridView2.GetRowCellDisplayText(i, "Tablita Fim"), 6, 3) & " " & UsarCLS.Formata_Texto_Fixo(GridView2.GetRowCellDisplayText(i, "Tablita Atual"), 6, 3) & " " & UsarCLS.Formata_Texto_Fixo(GridView2.GetRowCellDisplayText(i, "Restante"), 6, 3) & UsarCLS.PulaLinhaImpressao
            Next i

            '-----------------------------------------
            Rodape = "V." & UsarCLS.ConfigVersao & "." & UsarCLS.ConfigRelease
            Cabecalho = Cabecalho & FormularioImpressora & "===MISTER CHEF.net===========" & Rodape & "====" & UsarCLS.PulaLinhaImpressao

            ' The printer control block starts after the report text; 997 carries the feed
            ' sequence from the configuration.
            ArquivoSpool = "997" & UsarCLS.MontaAvancoArquivoImpressao(ArquivoNome, LogoMarca, ModeloImpressora) & UsarCLS.PulaLinhaImpressao
            '-----------------------------------------
            'Montar corte do papel, 997 linhas feed e 998 corte do papel,
            'e 999 para final de configuracoes da impressora.
            MontaCorte = UsarCLS.MontaCorteArquivoImpressao(ArquivoNome, LogoMarca, ModeloImpressora)
            ' The cut code is looked up by printer model only when the configuration asks for a
            ' partial cut; otherwise no 998 line is written.
            If MontaCorte = "1" Then
                '-----------------------------------------
                'CORTE PARCIAL
                If Not UsarCLS.ProcuraCampos1("Corte Parcial", UsarCLS.ConexaoDados, "ImpressoraCaracteres " & Formata_Texto_Dados(UsarCLS.MontaModeloArquivoImpressao(ArquivoNome, LogoMarca, ModeloImpressora)), False) Then
                    Call MontaMsgBox("Erro ao carregar o caracter de corte!", 3, UsarCLS.paf_nome)
                    Exit Function
                End If
                Corte = UsarCLS.Retorno1
                '-----------------------------------------
                ArquivoSpool = ArquivoSpool & "998" & Corte & UsarCLS.PulaLinhaImpressao
            End If
            ' 999 always closes the block, whether or not a cut line was added.
            ArquivoSpool = ArquivoSpool & "999"
            '-----------------------------------------
            If Not UsarCLS.VerificaImprimirECF() Then
                ComputadorNome = UsarCLS.ConsultaNomePC()
                Destino = UsarCLS.MontaDestinoArquivoImpressao(ArquivoNome, LogoMarca, ModeloImpressora)
                PCNumero = UsarCLS.ControleImpressaoRetornaNumero(ComputadorNome)
                ' If the configured destination is this computer, the spool file goes to the local
                ' folder; otherwise it goes to the Spool share on that machine. For example, a
                ' computer named PC1 with number 2 writes PC12.txt.
                If Trim(UCase(Destino)) = UsarCLS.ConsultaNomePC() Then
                    ArquivoComputador = "C:\Ms\Spool\" & ComputadorNome & PCNumero & ".txt"
                Else
                    ArquivoComputador = "\\" & Destino & "\Spool\" & ComputadorNome & PCNumero & ".txt"
                End If
                '-----------------------------------------
                If Not UsarCLS.Grava_Arquivo_Texto(ArquivoComputador, MontaCabecalho & Cabecalho & ArquivoSpool) Then
                    Call MontaMsgBox("Erro ao tentar imprimir no computador: " & Destino & vbCr & MENSAGEM_ERRO, 3, UsarCLS.paf_nome)
                    Exit Function
                End If
            Else

                '-----------------------------------------
                Dim cupom As String
                ' Only the report body goes to the ECF; the configured header and the 997 to 999
                ' control block are used only in the spool file.
                cupom = UsarCLS.ExpandidoECF(UsarCLS.Config_Perifericos_Modelo_ECF, Cabecalho, UsarCLS.Expandido, UsarCLS.Normal)
                '-----------------------------------------
                If Not UsarECF.ImprimeRelatorioGerencialECF(UsarCLS.Config_Perifericos_Modelo_ECF, " " & UsarCLS.PulaLinhaImpressao & cupom, "GERAL", UsarCLS.ConfigEstado, UsarCLS.ComPAF, UsarCLS.Config_Perifericos_Serie_ECF, UsarCLS.ConexaoDadosLocal, UsarCLS.Config_Data_Movimento_ECF, UsarCLS.CaixaNumero, UsarCLS.ConfigLoja, UsarCLS.Config_Perifericos_Numero_ECF, True) Then
                    Call MontaMsgBox("Erro ao imprimir no ECF!", 3, "ECF")
                    Exit Function
                End If


            End If
            ' Blocks the UI thread for one second before the success message.
            System.Threading.Thread.Sleep(1000)
            Call MontaMsgBox("Impresso OK!", 1, UsarCLS.paf_nome)
            PrintTablita40Coluna = True
        Catch ex As Exception
            UsarCLS.MontaMsgErro(ex.Message, True)
            UsarCLS.MontaInsertErro(ex.Message)
        Finally
            ' Restores the cursor even when the function returns early because of a print or cut
            ' error.
            Me.Cursor = Cursors.Default
        End Try
    End Function

#End Region

End Class
