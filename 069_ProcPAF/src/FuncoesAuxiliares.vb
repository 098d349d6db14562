' Shared helpers for the application's forms, built around module-level fields that carry state
' between calls: the report title, logo and period strings that the print header reads, and the
' value the keyboard form leaves in VariavelInputPadrao. Dialog wrappers open a modal form and
' then decide success by inspecting a shared field or form property once it closes. Export
' functions get a target path from a save dialog and hand it to the late-bound control's own
' export method, showing errors in a message box and returning False. The last functions pass PAF
' formatting calls through to ComCLS and list the program and its DLL files.
Imports ProcPAF.Propriedades

Public Module FuncoesAuxiliares

    Friend cSeg As New ClassesSelleRioNet.ClasseSegurancaInterna
    ''' <summary>
    ''' Used as the starting return value of Meio, so a failed Mid call still yields this string.
    ''' </summary>
    Public Nullo As String = ""

    ''' <summary>
    ''' Read only by CreatePageFooter, which branches on whether it is empty.
    ''' </summary>
    Public LojaTexto As String = ""

    ''' <summary>
    ''' TelaEscolhePeriodo and TelaEscolheIntervalo treat an empty FuncaoPeriodoInicio after their
    ''' dialog closes as a cancelled choice.
    ''' </summary>
    Public FuncaoPeriodoInicio, FuncaoPeriodoFinall As String

    Public PerfilSPED As String
    Public TipoSPED As String
    Public RetificacaoSPED As Boolean
    Public Pre_SpedPisCofins As Boolean
    ''' <summary>
    ''' These four fields must be set before printing, because Link_CreateInnerPageHeaderArea reads
    ''' them to build the header: title text, logo image, and the start and end of the period line.
    ''' </summary>
    Public TituloRelatorio As String
    Public Figura As System.Drawing.Bitmap
    Public arzDataUmRelatorio As String
    Public arzDataDoisRelatorio As String

    Public ComCLS As New ClassesSelleRioNet.ClasseFuncoesGerais

    ''' <summary>
    ''' Receives the text typed in the keyboard form; TelaTecladoInputPadrao reads it after the
    ''' dialog closes and treats an empty string as cancelled.
    ''' </summary>
    Public VariavelInputPadrao As String

    ''' <summary>
    ''' Opens the keyboard dialog with TextoLabel as its caption and copies the entered value into
    ''' the Text property of the object passed in, resolved late-bound at run time. Returns True
    ''' only when a non-empty value came back; otherwise Objeto is left unchanged and False is
    ''' returned.
    ''' </summary>
    Public Function FrmTeclado(ByVal Objeto As Object, ByVal TextoLabel As String) As Boolean

        FrmTeclado = False

        Try
            If Not (TelaTecladoInputPadrao(TextoLabel, "Valor", False)) Then
                Exit Function
            Else
                Objeto.Text = VariavelInputPadrao
            End If

            Return True

        Catch ex As Exception
            MsgBox(ex.Message)
        End Try

    End Function

    ''' <summary>
    ''' Backing field for the lazily created keyboard form; the same instance is reused for every
    ''' TelaTecladoInputPadrao call, so settings from an earlier call stay on it until overwritten.
    ''' </summary>
    Private FRM_TecladoAux As ProcPAF.FRM_Teclado_Input_Padrao
    ''' <summary>
    ''' Creates the form on first read and returns the cached instance afterwards.
    ''' </summary>
    Public Property FRM_Teclado() As ProcPAF.FRM_Teclado_Input_Padrao
        Get
            If FRM_TecladoAux Is Nothing Then
                FRM_TecladoAux = New ProcPAF.FRM_Teclado_Input_Padrao()
            End If
            Return FRM_TecladoAux
        End Get
        Set(ByVal value As ProcPAF.FRM_Teclado_Input_Padrao)

        End Set
    End Property

    ''' <summary>
    ''' Configures the shared keyboard form with the caption, operation name and whether zero is
    ''' accepted, shows it modally and reports success by checking VariavelInputPadrao afterwards.
    ''' Errors go to the library's message and error-insert routines and the function returns False.
    ''' </summary>
    Public Function TelaTecladoInputPadrao(ByVal TextolblOperacao As String, ByVal OperacaoTeclado As String, ByVal AceitaZero As Boolean) As Boolean

        TelaTecladoInputPadrao = False

        Try
            FRM_Teclado.lblOperacao.Text = TextolblOperacao
            FRM_Teclado.OperacaoTeclado = OperacaoTeclado
            FRM_Teclado.AceitaZero = AceitaZero

            'usar data
            FRM_Teclado.blnDate = True
            ' ShowDialog blocks until the form closes, so the check below sees whatever value the
            ' form left behind.
            FRM_Teclado.ShowDialog()

            If Not (VariavelInputPadrao = "") Then

                TelaTecladoInputPadrao = True
                Exit Function

            Else

                TelaTecladoInputPadrao = False
                Exit Function

            End If

        Catch ex As Exception

            ClassesSelleRioNet.ClasseFuncoesGerais.MontaMsgErro(ex.Message, True)
            ClassesSelleRioNet.ClasseFuncoesGerais.MontaInsertErro(ex.Message)

        End Try

    End Function

#Region "EXPORTANDO PARA PDF / PRINT VIEW"

    ''' <summary>
    ''' Handler for a DevExpress link's inner page header event; both header and footer are drawn
    ''' from this one event, taking the period, title and logo from the module fields.
    ''' </summary>
    Public Sub Link_CreateInnerPageHeaderArea(ByVal sender As Object, ByVal e As DevExpress.XtraPrinting.CreateAreaEventArgs)
        Try

            CreatePageHeader(arzDataUmRelatorio, arzDataDoisRelatorio, e.Graph, TituloRelatorio, Figura, Color.Black)

            ' The footer is drawn from the header event; CreatePageFooter switches the brick
            ' modifier to InnerPageFooter so its bricks land in the footer area.
            CreatePageFooter(e.Graph)

        Catch ex As Exception
            MsgBox(ex.Message)
        End Try
    End Sub
    ''' <summary>
    ''' Draws the print date at the left and a version line with a page counter, then styles the
    ''' last brick drawn.
    ''' </summary>
    Private Sub CreatePageFooter(ByVal gr As DevExpress.XtraPrinting.BrickGraphics)
        Try

            gr.Font = New System.Drawing.Font("Arial", 8, System.Drawing.FontStyle.Regular)
            gr.BackColor = Color.Transparent
            gr.Modifier = DevExpress.XtraPrinting.BrickModifier.InnerPageFooter

            Dim bpi As DevExpress.XtraPrinting.PageInfoBrick
            ' The counter rectangle starts 100 units from the left and the date rectangle at 0;
            ' both have zero width and are one line of the 8-point font high.
            Dim rf As New RectangleF(100, 0, 0, gr.Font.Height)

            Dim rfData As New RectangleF(0, 0, 0, gr.Font.Height)

            If LojaTexto = "" Then

                bpi = gr.DrawPageInfo(DevExpress.XtraPrinting.PageInfo.DateTime, "dd/MM/yyyy", Color.Black, rfData, DevExpress.XtraPrinting.BorderSide.None)

                ' NumberOfTotal fills {0} with the current page and {1} with the page count,
                ' giving for example "Pág. 3 de 10".
                bpi = gr.DrawPageInfo(DevExpress.XtraPrinting.PageInfo.NumberOfTotal, "Sistema Pririro Sellerio Versão " & ClassesSelleRioNet.Configuracoes.Config.ConfigTextoVersao & "                            Pág. {0} de {1}", Color.Black, rf, DevExpress.XtraPrinting.BorderSide.None)

            Else

                bpi = gr.DrawPageInfo(DevExpress.XtraPrinting.PageInfo.DateTime, "dd/MM/yyyy", Color.Black, rfData, DevExpress.XtraPrinting.BorderSide.None)

                bpi = gr.DrawPageInfo(DevExpress.XtraPrinting.PageInfo.NumberOfTotal, "Sistema Pririro Sellerio Versão " & ClassesSelleRioNet.Configuracoes.Config.ConfigTextoVersao & "                            Pág. {0} de {1}", Color.Black, rf, DevExpress.XtraPrinting.BorderSide.None)

            End If

            ' Only the page-counter brick, the last one assigned to bpi, receives the link,
            ' tooltip, centring and automatic width.
            bpi.Url = "www.sistema-restaurante.example"
            bpi.Hint = bpi.Url
            bpi.Alignment = DevExpress.XtraPrinting.BrickAlignment.Center
            bpi.AutoWidth = True

        Catch ex As Exception
            MsgBox(ex.Message)
        End Try
    End Sub
    ''' <summary>
    ''' Builds a two-row table, the logo image in a 216 by 40 rectangle and then the report title,
    ''' followed by a period line built from the two date strings.
    ''' </summary>
    Private Sub CreatePageHeader(ByVal DataInicio As String, ByVal DataFim As String, ByVal gr As DevExpress.XtraPrinting.BrickGraphics, ByVal reportName As String, _
            ByVal imgTitle As Image, ByVal c As Color)

        gr.BackColor = Color.Transparent
        gr.Modifier = DevExpress.XtraPrinting.BrickModifier.InnerPageHeader

        gr.Font = New System.Drawing.Font("Courier New", 14, System.Drawing.FontStyle.Bold)

        ' Zero-width rectangle one line of the 14-point bold font high, used for the title row.
        Dim rf As New RectangleF(0, 0, 0, gr.Font.Height)
        Dim table As New DevExpress.XtraPrinting.PageTableBrick()
        Dim rowTitle As New DevExpress.XtraPrinting.TableRow()

        Dim bpi As DevExpress.XtraPrinting.PageImageBrick = New DevExpress.XtraPrinting.PageImageBrick()
        bpi.Image = imgTitle
        bpi.Rect = New RectangleF(0, 0, 216.0F, 40.0F)
        bpi.Sides = DevExpress.XtraPrinting.BorderSide.None
        bpi.BackColor = Color.Transparent

        rowTitle.Bricks.Add(bpi)
        table.Rows.Add(rowTitle)

        Dim piTitle As DevExpress.XtraPrinting.PageInfoBrick = New DevExpress.XtraPrinting.PageInfoBrick()
        piTitle.Format = reportName
        piTitle.ForeColor = c
        piTitle.Rect = rf
        piTitle.Sides = DevExpress.XtraPrinting.BorderSide.None
        table.Rows.AddRow().Bricks.Add(piTitle)

        gr.DrawBrick(table)
        ' The size is recalculated after drawing, once both rows are in the table.
        table.UpdateSize()

        ' The font switches to 8-point bold before the period line, so it is drawn smaller than
        ' the title.
        gr.Font = New System.Drawing.Font("Arial", 8, System.Drawing.FontStyle.Bold)

        Dim rfPeriodo As New RectangleF(0, 0, 0, gr.Font.Height)

        Dim rfDataLoja As New RectangleF(0, 0, 100, 60)

        Dim Periodo As String = ""

        ' A start S and end E give "Periodo: S a E"; with only a start the " a " part is dropped,
        ' and an empty start leaves Periodo empty even when DataFim is set.
        If Not (DataInicio = "") Then

            Periodo = "Periodo: " & DataInicio

            If Not (DataFim = "") Then

                Periodo = Periodo & " a " & DataFim

            End If

        End If

        ' PageInfo.None draws the period text as given, in a 100 by 60 rectangle, centred
        ' horizontally and aligned to the far (bottom) edge.
        piTitle = gr.DrawPageInfo(DevExpress.XtraPrinting.PageInfo.None, Periodo, Color.Black, rfDataLoja, DevExpress.XtraPrinting.BorderSide.None)
        piTitle.Alignment = DevExpress.XtraPrinting.BrickAlignment.Center
        piTitle.LineAlignment = DevExpress.XtraPrinting.BrickAlignment.Far
        piTitle.AutoWidth = True

    End Sub

#End Region

#Region "EXPORTANDO PARA XLS"

    ''' <summary>
    ''' Creates the default reports folder, asks the user for a target file, then exports the grid's
    ''' MainView through an XLS provider. Controle is late-bound and must expose MainView with
    ''' CreateExportLink. Returns False when the dialog is cancelled or an error occurs.
    ''' </summary>
    Public Function ExportaRelatoriosExcel(ByVal Controle As Object, ByVal DiretorioInicial As String, ByVal NomeArquivoOriginal As String, ByVal Filtro As String) As Boolean

        ExportaRelatoriosExcel = False

        Dim arz As String
        Dim exp As DevExpress.XtraGrid.Export.GridViewExportLink
        Dim xls As DevExpress.XtraExport.ExportXlsProvider

        Try

            ' The fixed folder is created even when DiretorioInicial points elsewhere; a failure
            ' there is shown by VerificaDiretorio and the export still continues.
            VerificaDiretorio("C:\Ms\SelleRioNet\Relatorios")

            arz = ProcuraArquivoSalvar(NomeArquivoOriginal, DiretorioInicial, Filtro)

            If Not (arz = "") Then

                xls = New DevExpress.XtraExport.ExportXlsProvider(arz)

                exp = Controle.MainView.CreateExportLink(xls)
                ' With ExportCellsAsDisplayText False the cell values are written rather than
                ' their formatted display text.
                exp.ExportCellsAsDisplayText = False
                exp.ExportTo(True)

                MsgBox("Exportação concluída !", MsgBoxStyle.Information, ClassesSelleRioNet.Configuracoes.Config.paf_nome)

                Return True

            End If

        Catch ex As Exception
            MsgBox(ex.Message)
        End Try
    End Function
    ''' <summary>
    ''' Returns the chosen path, or an empty string when the dialog is not closed with OK; each
    ''' exporter treats the empty string as cancel.
    ''' </summary>
    Public Function ProcuraArquivoSalvar(ByVal NomeArquivoSugerido As String, ByVal DiretorioInicial As String, ByVal Filtro As String) As String

        Dim saveFileDialog1 As SaveFileDialog
        Dim arz As String = ""

        saveFileDialog1 = New SaveFileDialog()

        saveFileDialog1.InitialDirectory = DiretorioInicial
        saveFileDialog1.Filter = Filtro
        saveFileDialog1.FileName = NomeArquivoSugerido
        ' FilterIndex is 1-based, so the second entry of Filtro is preselected: with
        ' "Texto|*.txt|Excel|*.xls" the Excel entry is chosen.
        saveFileDialog1.FilterIndex = 2
        ' RestoreDirectory puts the current directory back after the dialog closes, so browsing
        ' does not change relative paths used elsewhere.
        saveFileDialog1.RestoreDirectory = True

        If saveFileDialog1.ShowDialog() = Windows.Forms.DialogResult.OK Then
            arz = saveFileDialog1.FileName
        Else
            arz = ""
        End If

        ProcuraArquivoSalvar = arz

    End Function

#End Region

#Region "EXPORTANDO PARA TXT"

    ''' <summary>
    ''' Unlike the other exporters, a caller can pass arqName to skip the dialog and ComMsg False to
    ''' suppress the completion message, which allows a silent export to a known file.
    ''' </summary>
    Public Function ExportaRelatoriosTXT(ByVal Controle As Object, ByVal arqPath As String, ByVal arqOriginal As String, ByVal Filtro As String, _
        Optional ByVal arqName As String = "", Optional ByVal ComMsg As Boolean = True) As Boolean

        ExportaRelatoriosTXT = False

        Try

            ' The folder is created and the dialog shown only when no name is given; a name of
            ' only spaces counts as none.
            If Trim(arqName) = "" Then
                VerificaDiretorio("C:\Ms\SelleRioNet\Relatorios")
                arqName = ProcuraArquivoSalvar(arqOriginal, arqPath, Filtro)
            End If

            If Not (Trim(arqName) = "") Then

                ' Controle is late-bound and must provide an ExportToText method taking a path.
                Controle.ExportToText(arqName)

                If ComMsg = True Then
                    MsgBox("Exportação concluída !", MsgBoxStyle.Information, ClassesSelleRioNet.Configuracoes.Config.paf_nome)
                End If

                Return True

            End If


        Catch ex As Exception
            MsgBox(ex.Message)
        End Try
    End Function

#End Region

#Region "EXPORTANDO PARA HTML"

    ''' <summary>
    ''' Same flow as the XLS export, but the control writes the HTML itself through its ExportToHTML
    ''' method.
    ''' </summary>
    Public Function ExportaRelatoriosHTML(ByVal Controle As Object, ByVal DiretorioInicial As String, ByVal NomeArquivoOriginal As String, ByVal Filtro As String) As Boolean

        ExportaRelatoriosHTML = False

        Dim arz As String

        Try

            VerificaDiretorio("C:\Ms\SelleRioNet\Relatorios")

            arz = ProcuraArquivoSalvar(NomeArquivoOriginal, DiretorioInicial, Filtro)

            If Not (arz = "") Then

                Controle.ExportToHTML(arz)

                MsgBox("Exportação concluída !", MsgBoxStyle.Information, ClassesSelleRioNet.Configuracoes.Config.paf_nome)

                Return True

            End If

        Catch ex As Exception
            MsgBox(ex.Message)
        End Try
    End Function

#End Region

#Region "DIRETORIO"

    ''' <summary>
    ''' Creates the folder and any missing parents when absent; errors appear in a message box and
    ''' are not passed on, so callers cannot tell whether it failed.
    ''' </summary>
    Public Sub VerificaDiretorio(ByVal Caminho As String)
        Try

            If (System.IO.Directory.Exists(Caminho) = False) Then System.IO.Directory.CreateDirectory(Caminho)

        Catch ex As Exception
            MsgBox(ex.Message)
        End Try
    End Sub

#End Region

#Region "FUNCOES DE COMPATIBILIDADE"

    ''' <summary>
    ''' Deletes the file if it exists and ignores any error, such as a locked file, without a
    ''' message.
    ''' </summary>
    Public Sub FileClear(ByVal arqName As String)
        Try

            If System.IO.File.Exists(arqName) Then System.IO.File.Delete(arqName)

        Catch ex As Exception

        End Try
    End Sub

    ''' <summary>
    ''' Returns the time part of a date string as long time text, or the literal "null" for empty or
    ''' unparseable input or a value not later than the cutoff below.
    ''' </summary>
    Public Function C_Hora(ByVal Texto As String) As String
        Try
            ' Comparing a String with Nothing is also true for an empty string, so both give
            ' "null".
            If Texto = Nothing Then
                C_Hora = "null"
                Exit Function
            End If

            If Not IsDate(Texto) Then
                C_Hora = "null"
                Exit Function
            End If

            ' DateValue parses the cutoff with the current culture; the text reads as the same
            ' date whether day or month comes first.
            If CDate(Texto) > DateValue("01/01/1900") Then
                C_Hora = CDate(Texto).ToLongTimeString()
            Else
                C_Hora = "null"
            End If
        Catch ex As Exception
            MsgBox(ex.Message)
        End Try
    End Function

    ''' <summary>
    ''' Converts text to Double, returning 0 for Nothing, empty or blank input. CDbl follows the
    ''' current culture, so under a comma-decimal culture "1,5" gives 1.5. Non-numeric text raises
    ''' an error that is shown in a message box, and the function then returns 0.
    ''' </summary>
    Public Function C_dblCampo(ByVal Campo As String) As Double

        Try

            If Campo = Nothing Then C_dblCampo = 0 : Exit Function

            If Trim(Campo) = "" Then
                C_dblCampo = 0
            Else
                C_dblCampo = CDbl(Campo)
            End If

        Catch ex As Exception
            MsgBox(ex.Message)
        End Try
    End Function

    Public Function ReadConfig(ByVal Grupo As String, ByVal Key As String, ByVal ValueDefault As String, ByVal arqName As String) As String

        ' Starting with the default means an error in the INI reader still returns ValueDefault
        ' once the message is shown.
        ReadConfig = ValueDefault

        Try
            ReadConfig = ClassesSelleRioNet.ClasseFuncoesGerais.CampoLeINI(Grupo, Key, ValueDefault, arqName)

        Catch ex As Exception
            MsgBox(ex.Message)
        End Try
    End Function

    ''' <summary>
    ''' Wraps Mid with a 1-based Start, e.g. Meio("ABCDEF", 2, 3) gives "BCD"; Mid raises an error
    ''' for a Start below 1 or a negative Length, in which case the message is shown and Nullo is
    ''' returned.
    ''' </summary>
    Public Function Meio(ByVal Target As String, ByVal Start As Integer, ByVal Length As Integer) As String
        Meio = Nullo
        Try
            Meio = Mid(Target, Start, Length)
        Catch ex As Exception
            MsgBox(ex.Message)
        End Try
    End Function

    ''' <summary>
    ''' Formats a date string as day/month/year with a zero-padded day and month, so day 5 and month
    ''' 3 become "05" and "03" while the year is written as its plain number; empty or unparseable
    ''' text, or a date not after the cutoff, gives an empty string.
    ''' </summary>
    Public Function C_Date(ByVal Texto As String) As String

        Try
            If Texto = Nothing Then
                C_Date = ""
                Exit Function
            End If

            If Not IsDate(Texto) Then
                C_Date = ""
                Exit Function
            End If

            If CDate(Texto) > DateValue("01/01/1900") Then
                C_Date = CDate(Texto).Day.ToString("00") & "/" & CDate(Texto).Month.ToString("00") & "/" & CDate(Texto).Year
            Else
                C_Date = ""
            End If
        Catch ex As Exception
            MsgBox(ex.Message)
        End Try
    End Function

    ''' <summary>
    ''' Produces the same result as C_Date for every input.
    ''' </summary>
    Public Function CDate2(ByVal Texto As String) As String

        Try
            If Texto = Nothing Then
                CDate2 = ""
                Exit Function
            End If

            If Not IsDate(Texto) Then
                CDate2 = ""
                Exit Function
            End If

            If CDate(Texto) > DateValue("01/01/1900") Then
                CDate2 = CDate(Texto).Day.ToString("00") & "/" & CDate(Texto).Month.ToString("00") & "/" & CDate(Texto).Year
            Else
                CDate2 = ""
            End If
        Catch ex As Exception
            MsgBox(ex.Message)
        End Try
    End Function

#End Region

#Region "FUNCOES GERAIS"

    ''' <summary>
    ''' True for empty or all-space text; Trim of Nothing gives an empty string, so Nothing also
    ''' yields True.
    ''' </summary>
    Public Function SeVazio(ByVal Texto As String) As Boolean

        SeVazio = False

        Try

            If Trim(Texto) = "" Then
                SeVazio = True
                Exit Function
            End If

            SeVazio = False

        Catch ex As Exception

        End Try
    End Function

    ''' <summary>
    ''' Lets pending window messages be processed, e.g. to repaint the UI during a long loop.
    ''' </summary>
    Public Sub FrmEvento()
        Try

            System.Windows.Forms.Application.DoEvents()

        Catch ex As Exception

        End Try
    End Sub

    ''' <summary>
    ''' Objeto is late-bound and must have Text, Enabled and Focus; it is enabled before Focus
    ''' because a disabled control cannot take focus.
    ''' </summary>
    Public Sub LimpaeFoco(ByVal Objeto As Object, ByVal Limpa As Boolean)
        Try

            If (Limpa = True) Then
                Objeto.text = ""
            End If

            Objeto.Enabled = True
            Objeto.Focus()

        Catch ex As Exception
            cComCLS.cErro.GravaLogErro(ex, Nothing, "", False)
        End Try
    End Sub

    ''' <summary>
    ''' Maps a style code to MsgBox flags and returns the button pressed through the String return
    ''' type. Codes outside 1 to 9 show nothing and return Nothing; code 7 shows OK and Cancel with
    ''' the critical icon.
    ''' </summary>
    Public Function MontaMsgBox(ByVal Prompt As String, ByVal Botao As Integer, ByVal Titulo As String) As String
        Try

            ' DoEvents first lets the UI repaint before the modal box appears.
            Application.DoEvents()

            ' 1 = Informação
            ' 2 = Aviso
            ' 3 = Bloqueio
            ' 4 = Questao, botões sim e não
            ' 5 = Questao, botões sim e não, com foco no não.
            ' 6 = Questao, multi botões, com foco em sim
            ' 8 = Questao, multi botões, com foco em não

            Select Case Botao
                Case 1 : MontaMsgBox = MsgBox(Prompt, MsgBoxStyle.Information, Titulo)
                Case 2 : MontaMsgBox = MsgBox(Prompt, MsgBoxStyle.Exclamation, Titulo)
                Case 3 : MontaMsgBox = MsgBox(Prompt, MsgBoxStyle.Critical, Titulo)
                Case 4 : MontaMsgBox = MsgBox(Prompt, MsgBoxStyle.YesNo + MsgBoxStyle.Question, Titulo)
                Case 5 : MontaMsgBox = MsgBox(Prompt, MsgBoxStyle.YesNo + MsgBoxStyle.Question + MsgBoxStyle.DefaultButton2, Titulo)
                ' OkCancel (1) plus AbortRetryIgnore (2) adds up to 3, the YesNoCancel value, so
                ' codes 6, 8 and 9 show Yes, No and Cancel; codes 8 and 9 put the default on the
                ' second and third button.
                Case 6 : MontaMsgBox = MsgBox(Prompt, MsgBoxStyle.OkCancel + MsgBoxStyle.AbortRetryIgnore + MsgBoxStyle.Question, Titulo)
                Case 7 : MontaMsgBox = MsgBox(Prompt, MsgBoxStyle.OkCancel + MsgBoxStyle.Critical, Titulo)
                Case 8 : MontaMsgBox = MsgBox(Prompt, MsgBoxStyle.OkCancel + MsgBoxStyle.AbortRetryIgnore + MsgBoxStyle.Question + MsgBoxStyle.DefaultButton2, Titulo)
                Case 9 : MontaMsgBox = MsgBox(Prompt, MsgBoxStyle.OkCancel + MsgBoxStyle.AbortRetryIgnore + MsgBoxStyle.Question + MsgBoxStyle.DefaultButton3, Titulo)
            End Select

        Catch ex As Exception
            cComCLS.cErro.GravaLogErro(ex, Nothing, "", False)
        End Try
    End Function

#End Region

#Region "JANELAS"

    ''' <summary>
    ''' Filled by TelaEscolhePeriodo from the form's two date boxes after a confirmed choice.
    ''' </summary>
    Public PeriodoInicio As DateTime
    Public PeriodoFim As DateTime

    ''' <summary>
    ''' Passes the optional start and end through Util.Data.formato before giving them to
    ''' FRM_Periodo, shows it, and on success parses txtData1 and txtData2 into PeriodoInicio and
    ''' PeriodoFim. Success is judged by FuncaoPeriodoInicio being non-empty after the form closes,
    ''' not by the form's dialog result.
    ''' </summary>
    Public Function TelaEscolhePeriodo(Optional DataInicial As Object = "", Optional DataFinal As Object = "", Optional ByVal itemEFD As Boolean = False, Optional ByVal spedFiscal As String = "F") As Boolean

        TelaEscolhePeriodo = False

        Try

            Dim frm As New FRM_Periodo

            DataInicial = Util.Data.formato(CStr(DataInicial), False, False, False)
            DataFinal = Util.Data.formato(CStr(DataFinal), False, False, False)

            ' Blank values are not assigned, so the form's properties are left untouched.
            If Not (SeVazio(DataInicial)) Then
                frm.DataInicial = DataInicial
            End If

            If Not (SeVazio(DataFinal)) Then
                frm.DataFinal = DataFinal
            End If

            If itemEFD Then
                frm.itemEFD = True
            End If

            frm.tipoSPED = spedFiscal

            frm.ShowDialog()

            If Not (FuncaoPeriodoInicio = "") Then

                PeriodoInicio = Convert.ToDateTime(frm.txtData1.Text)
                ' Convert.ToDateTime uses the current culture; text it cannot parse raises an
                ' error, shown in a message box, and the function returns False.
                PeriodoFim = Convert.ToDateTime(frm.txtData2.Text)

                Return True

            Else

                Return False

            End If

        Catch ex As Exception

            MsgBox(ex.Message)

        End Try
    End Function

    ''' <summary>
    ''' Shows FRM_Intervalo in date or non-date mode per usarData; like TelaEscolhePeriodo it
    ''' reports success by a non-empty FuncaoPeriodoInicio and leaves reading the values to the
    ''' caller.
    ''' </summary>
    Public Function TelaEscolheIntervalo(ByVal usarData As Boolean) As Boolean

        TelaEscolheIntervalo = False

        Try
            Dim frm As New FRM_Intervalo()

            frm.tipoTelaData = usarData

            frm.TopLevel = True
            frm.ShowDialog()

            If Not (FuncaoPeriodoInicio = "") Then

                Return True

            Else

                Return False

            End If

        Catch ex As Exception

            MsgBox(ex.Message)

        End Try
    End Function

    ''' <summary>
    ''' Success here is read from cComCLS.Retorno1 once the form closes.
    ''' </summary>
    Public Function TelaEscolheECF() As Boolean

        TelaEscolheECF = False

        Try

            Dim frm As New FRM_Cadastro_ECF

            frm.ShowDialog()

            If Not (cComCLS.Retorno1 = "") Then

                Return True

            Else

                Return False

            End If

        Catch ex As Exception

            MsgBox(ex.Message)

        End Try
    End Function

    ''' <summary>
    ''' When the form leaves TipoMF unset, the caller's variable is untouched and False is returned;
    ''' otherwise it receives the choice through ByRef. On error the result stays at its default,
    ''' False.
    ''' </summary>
    Public Function TelaEscolheMF(ByRef TipoMF As Integer) As Boolean

        Try
            Dim frm As New FRM_Seletor_Tipo_Arquivo_MF
            frm.ShowDialog()

            If frm.TipoMF Is Nothing Then

                TelaEscolheMF = False

                Exit Function

            Else

                TipoMF = frm.TipoMF

                TelaEscolheMF = True

            End If

        Catch ex As Exception
            cComCLS.cErro.GravaLogErro(ex, Nothing, "", True)
        End Try
    End Function

#End Region

#Region "FUNCOES DE BANCO DE DADOS"

    ''' <summary>
    ''' Binds the first table of the query result to the control's DataSource; the late-bound
    ''' Controle must have that property, and WEB is passed on unchanged.
    ''' </summary>
    Public Function GridLoadModulo(ByVal StringConnR As String, ByVal Controle As Object, ByVal Comando As String, ByVal WEB As Boolean) As Boolean

        GridLoadModulo = False

        Try
            Controle.DataSource = cComCLS.CarregaGridTotal(StringConnR, Comando, WEB).Tables(0)
            Return True

        Catch ex As Exception
            MsgBox(ex.Message)
        End Try
    End Function

    ''' <summary>
    ''' dsC is ByRef, so the caller's variable is replaced by the returned DataSet; the empty
    ''' DataSet created first stays in place if the query call throws.
    ''' </summary>
    Public Function RetornaConsulta(ByRef dsC As Data.DataSet, ByVal StringConexao As String, ByVal QueryCmd As String, Optional ByVal TemWEB As Boolean = False) As Boolean

        RetornaConsulta = False

        Try
            dsC = New Data.DataSet

            dsC = cComCLS.RetornaDataSet(StringConexao, QueryCmd, TemWEB, True)

            Return True

        Catch exx As Exception
            cComCLS.cErro.GravaLogErro(exx, Nothing, "", False)
        End Try
    End Function

#End Region

#Region "COMP"

    ''' <summary>
    ''' Capitalises the first letter and lowercases the rest, e.g. "cAIXA" becomes "Caixa"; "KG" in
    ''' any letter case becomes "kg". Nothing makes Texto.Length throw, and the catch then returns
    ''' Texto unchanged.
    ''' </summary>
    Public Function PrimeiroDigitoUP(ByVal Texto As String) As String
        Try
            If (Texto.Length = 0) Then
                PrimeiroDigitoUP = Texto
                Exit Function
            End If

            If UCase(Texto) = "KG" Then
                PrimeiroDigitoUP = "kg"
            Else
                PrimeiroDigitoUP = UCase(Mid(Texto, 1, 1)) & LCase(Mid(Texto, 2, Texto.Length - 1))
            End If

        Catch ex As Exception
            PrimeiroDigitoUP = Texto 'se não funcionar, devolve o texto recebido.
        End Try
    End Function

    ''' <summary>
    ''' Like VerificaDiretorio, but reports the outcome: True when the folder exists or was created.
    ''' </summary>
    Public Function pathCreate(ByVal Caminho As String) As Boolean

        pathCreate = False

        Try

            If (System.IO.Directory.Exists(Caminho) = False) Then
                System.IO.Directory.CreateDirectory(Caminho)
            End If

            pathCreate = True

        Catch ex As Exception
            MsgBox(ex.Message)
        End Try

    End Function

    ''' <summary>
    ''' Same binding as GridLoadModulo, but errors are logged through GravaLogErro rather than shown
    ''' in a message box.
    ''' </summary>
    Public Function CarregaGridTotalLocal(ByVal strConn As String, ByVal Controle As Object, ByVal Consulta As String, ByVal WebService As Boolean) As Boolean

        CarregaGridTotalLocal = False

        Try
            Controle.DataSource = cComCLS.CarregaGridTotal(strConn, Consulta, WebService).Tables(0)
            Return True

        Catch ex As Exception
            cComCLS.cErro.GravaLogErro(ex, Nothing, "", False)
        End Try

    End Function

    ''' <summary>
    ''' Loops the product list dialog, collecting each picked code into a comma-separated string and
    ''' warning on repeats, until the user answers No. Example: picking 12, then 7, then 12 again
    ''' builds ",12 ,7 " with one warning, and dropping the leading comma returns "12 ,7 ".
    ''' </summary>
    Public Function SelecionaProdutoEstoque() As String

        Dim Resp As MsgBoxResult
        Dim arz As String
        Dim Ar As String

        Try
            Do

                ' TelaCardapio clears ArmazenaCodigoCardapio first, so closing the list without a
                ' choice leaves it empty and nothing is added.
                TelaCardapio(0, "Cardápio", False, False, "")

                If Not (Trim(ArmazenaCodigoCardapio) = "") Then

                    ' Each code is wrapped as ",code " so the search matches whole codes: ",1 "
                    ' does not match inside ",12 ".
                    If InStr(Ar, "," & ArmazenaCodigoCardapio & " ") > 0 Then

                        MsgBox("O produto " & ArmazenaCodigoCardapio & " - " & ArmazenaProdutoCardapio & " já foi selecionado.", MsgBoxStyle.Information, ClassesSelleRioNet.Configuracoes.Config.paf_nome)

                    Else

                        Ar = Ar & "," & ArmazenaCodigoCardapio & " "

                    End If

                End If

                Resp = MsgBox("Deseja selecionar mais produtos?", MsgBoxStyle.Question + MsgBoxStyle.YesNo, ClassesSelleRioNet.Configuracoes.Config.paf_nome)

            Loop While Resp = MsgBoxResult.Yes

            If Not (Trim(Ar) = "") Then Ar = Mid(Ar, 2)

            arz = Ar

        Catch ex As Exception
            cComCLS.cErro.GravaLogErro(ex, Nothing, "", False)
        End Try

        SelecionaProdutoEstoque = arz

    End Function

#End Region

#Region "Menu_de_Lançamento"

    ''' <summary>
    ''' Sets the web flag in the shared configuration, then opens FRM_Lista_Produtos modally with
    ''' the search settings. The return value stays False; callers read the choice from
    ''' ArmazenaCodigoCardapio.
    ''' </summary>
    Public Function TelaCardapio(ByVal IndexBusca As Integer, ByVal TipoBusca As String, ByVal ProdutoInsumo As Boolean, _
                    ByVal WEB As Boolean, Optional CodReferencia As String = "") As Boolean

        TelaCardapio = False

        Try
            ArmazenaCodigoCardapio = ""

            ' This writes a shared configuration value, so it stays changed for later code after
            ' the list closes.
            ClassesSelleRioNet.Configuracoes.Config.TemWEB = WEB

            Dim frm As New FRM_Lista_Produtos

            frm.IndiceBusca = IndexBusca
            frm.TipoBusca = TipoBusca
            frm.CodReferencia = CodReferencia
            frm.ProdutosInsumos = ProdutoInsumo

            frm.ShowDialog()

        Catch ex As Exception
            cComCLS.cErro.GravaLogErro(ex, Nothing, "", True)
        End Try

    End Function

#End Region

    ' The PAF file formatting of the core library, under the names the forms call it by
    Public Function StringFormatoPAF(ByVal Registro As String, ByVal Campo As String, ByVal Texto As String, ByVal Tamanho As String) As String
        Return ComCLS.StringFormatoPAF(Registro, Campo, Texto, Tamanho)
    End Function

    Public Function NumeroFormatoPAF(ByVal Registro As String, ByVal Campo As String, ByVal Texto As String, ByVal Tamanho As String, ByVal Virgula As Boolean, Optional ByVal Decimais As Integer = 2) As String
        Return ComCLS.NumeroFormatoPAF(Registro, Campo, Texto, Tamanho, Virgula, Decimais)
    End Function

    Public Function QuantidadeFormatoPAF(ByVal Registro As String, ByVal Campo As String, ByVal Texto As String, ByVal Tamanho As String, ByVal Virgula As Boolean) As String
        Return ComCLS.QuantidadeFormatoPAF(Registro, Campo, Texto, Tamanho, Virgula)
    End Function

    Public Function TextoLimpoPAF(ByVal Texto As String, ByVal IE As Boolean) As String
        Return ComCLS.TextoLimpoPAF(Texto, IE)
    End Function

    Public Function PeriodoFormatoPAF(ByVal Registro As String, ByVal Campo As String, ByVal Texto As String, ByVal ComVazio As Boolean) As String
        Return ComCLS.PeriodoFormatoPAF(Registro, Campo, Texto, ComVazio)
    End Function

    Public Function WriteFileIO(ByVal file As String, ByVal texto As String, Optional ByVal comQuebra As Boolean = True) As Boolean
        Return ComCLS.WriteFileIO(file, texto, comQuebra)
    End Function

    ''' <summary>
    ''' The files of the application whose MD5 the PAF lists: the program and the libraries of its
    ''' folder, one row each with the name (column 0) and the full path (column 1).
    ''' </summary>
    Public Function ListaArqsPAF() As String(,)
        ' BaseDirectory is the folder the program runs from, so the list holds
        ' Config.paf_aplicativo followed by every DLL found there.
        Dim pasta As String = AppDomain.CurrentDomain.BaseDirectory
        ' Distinct drops a DLL name equal to the program's name, so each file appears once; the
        ' comparison is case-sensitive.
        Dim arqs As String() = {Config.paf_aplicativo}.Concat(IO.Directory.GetFiles(pasta, "*.dll").Select(Function(a) IO.Path.GetFileName(a))).Distinct().ToArray()
        ' VB array bounds are upper indexes, so this allocates arqs.Length rows by 2 columns.
        Dim lista(arqs.Length - 1, 1) As String
        For i As Integer = 0 To arqs.Length - 1
            lista(i, 0) = arqs(i)
            lista(i, 1) = IO.Path.Combine(pasta, arqs(i))
        Next
        Return lista
    End Function

End Module
