' Holds the shared state and helper routines behind the report generator screens. Three report
' entry points open the builder, the saved-report list, or the execute dialog followed by the
' viewer. Each one runs the same sequence: save the logged user and the web flag, optionally ask
' for a password and swap users, check access, switch to the default store, show the dialog, then
' restore. Module fields carry data between steps: TelaExecutar blanks the Tratada fields, and
' DataInicio, DataFim, TituloRelatorio and Figura feed the printed page header. The remaining
' routines build quoted SQL literals, load combos and grids, write files, export, and draw page
' headers and footers with DevExpress printing.
Imports DevExpress.XtraPrinting
Imports ClassesSelleRioNet.Configuracoes.Config
Imports System.IO

Module FuncoesDados

    ''' <summary>
    ''' Single shared helper instance. TelaConstrutorRelatorio reads its Retorno1 to Retorno3 after
    ''' the access check, and the loaders and TrocaLojaPadrao also go through it.
    ''' </summary>
    Public ComCLS As New ClassesSelleRioNet.ClasseFuncoesGerais
    ''' <summary>
    ''' Initialized once, when the module is first used, so it keeps the connection string of that
    ''' moment; PreencheComboBox instead reads Config.ConexaoDados anew on every call.
    ''' </summary>
    Public ConexaoFuncoesDados As String = ClassesSelleRioNet.Configuracoes.Config.ConexaoDados
    ''' <summary>
    ''' TelaExecutar blanks these three before opening the execute dialog and passes them, not its
    ''' own SQL arguments, to the viewer. An empty ConsultaSqlTratada after that dialog means no
    ''' viewer is shown.
    ''' </summary>
    Public ConsultaSqlTratada, TituloSqlTratado, SubTituloSqlTratado As String
    ''' <summary>
    ''' TituloRelatorio becomes the title row of the printed inner page header, so it must be set
    ''' before the link builds its areas.
    ''' </summary>
    Public TituloRelatorio, SubTituloRelatorio As String
    ''' <summary>
    ''' Drawn as the first row of the page header. CreatePageHeader reads its Width and Height, so
    ''' it must be assigned before printing.
    ''' </summary>
    Public Figura As Bitmap
    ''' <summary>
    ''' The header prints a period line only when DataInicio is not empty; DataFim is shown as
    ''' given, without checks.
    ''' </summary>
    Public DataInicio, DataFim As String
    ''' <summary>
    ''' TelaExecutar has parameters with the same names as this field and the four below. Inside
    ''' that method those parameters shadow these fields, so the viewer gets the arguments, not
    ''' these values.
    ''' </summary>
    Public ColunasAgrupamentoSql As String
    Public SomarSql As String
    Public MinimoSql As String
    Public MaximoSql As String
    Public ContarSql As String
    Public Media As String

    'construtor relatorios
    Public Function TelaConstrutorRelatorio(ByVal PedeSenha As Boolean, ByVal WebS As Boolean) As Boolean
        ' The result stays False for every path that leaves through Exit Function or the Catch.
        TelaConstrutorRelatorio = False
        Try
            ' Copies the current user code and name into the Original slots so that
            ' VoltaUsuarioLogado can put them back after a password swap.
            If UsuarioArmazenaLogado() = False Then
                Return False
            End If
            'se pede senha
            If PedeSenha Then
                ' Opens the password form for this permission name. When it is accepted, the
                ' provisional user becomes the logged one for the rest of this call.
                If TelaPassword(False, "VISUALIZA RELATORIOS GERADOS", "Visualizar", True) = False Then
                    Return False
                Else
                    If UsuarioTrocaLogado() = False Then
                        Return False
                    End If
                End If
            End If
            ' Only one fixed user code passes this check. Any other user gets a warning, the saved
            ' user is restored, and the function leaves with False.
            If ConfigUsuarioCodigo <> "9999" Then
                MontaMsgBoxLocal("Acesso negado !" & vbCr & "Somente usuário Master é permitido !", 2, paf_nome)
                VoltaUsuarioLogado()
                Exit Function
            End If
            ' The permission is checked for whichever user is now current, which is the
            ' provisional one when a password was asked.
            If ComCLS.ChecaDireitoAcesso("VISUALIZA RELATORIOS GERADOS", ConfigUsuarioCodigo, "", 0, 0, 0, 1) = False Then
                MontaMsgBox("Acesso negado!", 3, paf_nome)
                VoltaUsuarioLogado()
                Exit Function
            End If
            ' Keeps the old TemWEB so it can be restored later, then forces it to WebS while the
            ' dialogs run.
            If ValorTemOriginalWEB() = False Then
                Return False
            End If
            TemWEB = WebS
            If TrocaLojaPadrao() = False Then
                Return False
            End If
            ' Retorno1 to Retorno3 are read from ComCLS right after the access check and handed to
            ' the form as its Inserir, Gravar and Excluir flags.
            Dim ObjForm As New FRM_GR_Construtor
            ObjForm.Inserir = ComCLS.Retorno1
            ObjForm.Gravar = ComCLS.Retorno2
            ObjForm.Excluir = ComCLS.Retorno3
            ObjForm.ShowDialog()
            ' The default store is set again after the dialog closes, then the web flag and the
            ' user are restored in that order. A failing step returns False and skips the later
            ' ones.
            If TrocaLojaPadrao() = False Then
                Return False
            End If
            If VoltaTemOriginalWEB() = False Then
                Return False
            End If
            If VoltaUsuarioLogado() = False Then
                Return False
            End If
            Return True
        Catch ex As Exception
            ClassesSelleRioNet.ClasseFuncoesGerais.MontaMsgErro(ex.Message, True)
            ClassesSelleRioNet.ClasseFuncoesGerais.MontaInsertErro(ex.Message)
        End Try
    End Function

    'construtor meus relatorios
    Public Function TelaConstrutorMeusRelatorios(ByVal PedeSenha As Boolean, ByVal WebS As Boolean) As Boolean
        ' Same flow as TelaConstrutorRelatorio but without the fixed-user check, so any user
        ' holding the permission gets the list.
        TelaConstrutorMeusRelatorios = False
        Try
            If UsuarioArmazenaLogado() = False Then
                Return False
            End If
            'se pede senha
            If PedeSenha Then
                If TelaPassword(False, "VISUALIZA RELATORIOS GERADOS", "Visualizar", True) = False Then
                    Return False
                Else
                    If UsuarioTrocaLogado() = False Then
                        Return False
                    End If
                End If
            End If
            If ComCLS.ChecaDireitoAcesso("VISUALIZA RELATORIOS GERADOS", ConfigUsuarioCodigo, "", 0, 0, 0, 1) = False Then
                MontaMsgBox("Acesso negado!", 3, paf_nome)
                VoltaUsuarioLogado()
                Exit Function
            End If
            If ValorTemOriginalWEB() = False Then
                Return False
            End If
            TemWEB = WebS
            If TrocaLojaPadrao() = False Then
                Return False
            End If
            ' The list form receives no permission flags.
            Dim ObjForm As New FRM_GR_Relatorios
            ObjForm.ShowDialog()
            If TrocaLojaPadrao() = False Then
                Return False
            End If
            If VoltaTemOriginalWEB() = False Then
                Return False
            End If
            If VoltaUsuarioLogado() = False Then
                Return False
            End If
            Return True
        Catch ex As Exception
            ClassesSelleRioNet.ClasseFuncoesGerais.MontaMsgErro(ex.Message, True)
            ClassesSelleRioNet.ClasseFuncoesGerais.MontaInsertErro(ex.Message)
        End Try
    End Function

    'execute
    Public Function TelaExecutar(ByVal PedeSenha As Boolean,
                                ByVal WebS As Boolean, ByVal ConsultaSql As String,
                                ByVal TituloSql As String, ByVal SubTituloSql As String,
                                ByVal ColunasAgrupamentoSql As String, ByVal SomarSql As String,
                                ByVal MinimoSql As String, ByVal MaximoSql As String,
                                ByVal ContarSql As String, ByVal Media As String,
                                ByVal modoExibicao As Integer) As Boolean
        ' Cleared before the dialog so that a query left over from an earlier run can't reach the
        ' viewer.
        ConsultaSqlTratada = ""
        TituloSqlTratado = ""
        SubTituloSqlTratado = ""
        TelaExecutar = False
        Try
            If UsuarioArmazenaLogado() = False Then
                Return False
            End If
            'se pede senha
            If PedeSenha Then
                If TelaPassword(False, "VISUALIZA RELATORIOS GERADOS", "Visualizar", True) = False Then
                    Return False
                Else
                    If UsuarioTrocaLogado() = False Then
                        Return False
                    End If
                End If
            End If
            If ComCLS.ChecaDireitoAcesso("VISUALIZA RELATORIOS GERADOS", ConfigUsuarioCodigo, "", 0, 0, 0, 1) = False Then
                MontaMsgBox("Acesso negado!", 3, paf_nome)
                VoltaUsuarioLogado()
                Exit Function
            End If
            If ValorTemOriginalWEB() = False Then
                Return False
            End If
            TemWEB = WebS
            If TrocaLojaPadrao() = False Then
                Return False
            End If
            ' The execute form gets the raw query, title and subtitle; the viewer later receives
            ' the Tratada fields instead.
            Dim ObjForm As New FRM_GR_Execute
            ObjForm.ConsultaSql = ConsultaSql
            ObjForm.TituloSql = TituloSql
            ObjForm.SubTituloSql = SubTituloSql
            ObjForm.Hide()
            ObjForm.ShowDialog()
            If TrocaLojaPadrao() = False Then
                Return False
            End If
            'se o sql veio em branco, não mostra
            If ConsultaSqlTratada.Trim.Length = 0 Then
                VoltaTemOriginalWEB()
                VoltaUsuarioLogado()
                Return False
            End If
            ' The viewer gets the treated query and titles, plus the aggregation column lists and
            ' display mode taken straight from this method's parameters.
            Dim ObjFormVisualizador As New FRM_GR_Visualizador_Relatorio
            ObjFormVisualizador.ConsultaSql = ConsultaSqlTratada
            ObjFormVisualizador.TituloSql = TituloSqlTratado
            ObjFormVisualizador.SubTituloSql = SubTituloSqlTratado
            'novas  colunas sql
            ObjFormVisualizador.ColunasAgrupamentoSql = ColunasAgrupamentoSql
            ObjFormVisualizador.SomarSql = SomarSql
            ObjFormVisualizador.MinimoSql = MinimoSql
            ObjFormVisualizador.MaximoSql = MaximoSql
            ObjFormVisualizador.ContarSql = ContarSql
            ObjFormVisualizador.Media = Media
            ObjFormVisualizador.ModoExibicao = modoExibicao
            ObjFormVisualizador.ShowDialog()
            If VoltaTemOriginalWEB() = False Then
                Return False
            End If
            If VoltaUsuarioLogado() = False Then
                Return False
            End If
            Return True
        Catch ex As Exception
            ClassesSelleRioNet.ClasseFuncoesGerais.MontaMsgErro(ex.Message, True)
            ClassesSelleRioNet.ClasseFuncoesGerais.MontaInsertErro(ex.Message)
        End Try
    End Function

    ''' <summary>
    ''' Saves the current user; its counterpart is VoltaUsuarioLogado, and each entry point calls
    ''' this first.
    ''' </summary>
    Public Function UsuarioArmazenaLogado() As Boolean
        UsuarioArmazenaLogado = False
        Try
            ClassesSelleRioNet.Configuracoes.Config.ConfigUsuarioCodigoOriginal = ClassesSelleRioNet.Configuracoes.Config.ConfigUsuarioCodigo
            ClassesSelleRioNet.Configuracoes.Config.ConfigUsuarioNomeOriginal = ClassesSelleRioNet.Configuracoes.Config.ConfigUsuarioNome
            Return True
        Catch ex As Exception
        End Try
    End Function

    ''' <summary>
    ''' Shows the password form up to twice. If building or showing it throws, the Catch sets ok to
    ''' 1 and jumps back to Restart once. A second exception, or a form closed without
    ''' AcessoPermitido, leaves the function returning False.
    ''' </summary>
    Public Function TelaPassword(ByVal abertura As Boolean,
                              ByVal tela As String,
                              ByVal tipoAcesso As String, Optional ByVal fecha As Boolean = True) As Boolean
        Dim ok As Integer = 0
Restart:
        Try
            Util.Formulario.evento()
            ' Cleared before each attempt so that only a grant made during this dialog counts.
            ClassesSelleRioNet.ClasseFuncoesGerais.AcessoPermitido = False
            Dim password = New FRM_Senha()
            password.setAbertura(abertura)
            password.setTela(tela)
            password.setAcesso(tipoAcesso)
            password.ShowDialog()
            ' Disposed right after ShowDialog, because a form shown modally is not disposed when
            ' it closes.
            password.Dispose()
            If ClassesSelleRioNet.ClasseFuncoesGerais.AcessoPermitido Then
                Return True
            End If
        Catch ex As Exception
            If ok = 0 Then
                ok = 1
                GoTo Restart
            End If
        End Try
    End Function

    ''' <summary>
    ''' Makes the provisional user code and name the logged ones. In this file it is called only
    ''' after TelaPassword has returned True.
    ''' </summary>
    Public Function UsuarioTrocaLogado() As Boolean
        UsuarioTrocaLogado = False
        Try
            ClassesSelleRioNet.Configuracoes.Config.ConfigUsuarioCodigo = ClassesSelleRioNet.Configuracoes.Config.ConfigUsuarioCodigoProvisorio
            ClassesSelleRioNet.Configuracoes.Config.ConfigUsuarioNome = ClassesSelleRioNet.Configuracoes.Config.ConfigUsuarioNomeProvisorio
            Return True
        Catch ex As Exception
        End Try
    End Function

    ''' <summary>
    ''' Maps Botao 1 to 9 to a MsgBoxStyle combination and returns the pressed button converted to
    ''' String. Any other Botao shows nothing and returns Nothing. DoEvents first lets pending
    ''' window messages run before the modal box.
    ''' </summary>
    Public Function MontaMsgBox(ByVal Prompt As String, ByVal Botao As Integer, ByVal Titulo As String) As String
        Try
            System.Windows.Forms.Application.DoEvents()
            Select Case Botao
                Case 1
                    Return MsgBox((Prompt), MsgBoxStyle.Information, (Titulo))
                Case 2
                    Return MsgBox((Prompt), MsgBoxStyle.Exclamation, (Titulo))
                Case 3
                    Return MsgBox((Prompt), MsgBoxStyle.Critical, (Titulo))
                Case 4
                    Return MsgBox((Prompt), MsgBoxStyle.YesNo + MsgBoxStyle.Question, (Titulo))
                Case 5
                    Return MsgBox((Prompt), MsgBoxStyle.YesNo + MsgBoxStyle.Question + MsgBoxStyle.DefaultButton2, (Titulo))
                Case 6
                    Return MsgBox((Prompt), MsgBoxStyle.OkCancel + MsgBoxStyle.AbortRetryIgnore + MsgBoxStyle.Question, (Titulo))
                Case 7
                    Return MsgBox((Prompt), MsgBoxStyle.OkCancel + MsgBoxStyle.Critical + MsgBoxStyle.Question, (Titulo))
                Case 8
                    Return MsgBox((Prompt), MsgBoxStyle.OkCancel + MsgBoxStyle.AbortRetryIgnore + MsgBoxStyle.Question + MsgBoxStyle.DefaultButton2, (Titulo))
                Case 9
                    Return MsgBox((Prompt), MsgBoxStyle.OkCancel + MsgBoxStyle.AbortRetryIgnore + MsgBoxStyle.Question + MsgBoxStyle.DefaultButton3, (Titulo))
            End Select
        Catch ex As Exception
            ClassesSelleRioNet.ClasseFuncoesGerais.MontaMsgErro(ex.Message, True)
            ClassesSelleRioNet.ClasseFuncoesGerais.MontaInsertErro(ex.Message)
        End Try
    End Function

    ''' <summary>
    ''' Saves TemWEB in TemOriginalWEB, and VoltaTemOriginalWEB copies it back. A second save before
    ''' a restore would overwrite the first one.
    ''' </summary>
    Public Function ValorTemOriginalWEB() As Boolean
        ValorTemOriginalWEB = False
        Try
            TemOriginalWEB = TemWEB
            Return True
        Catch ex As Exception
        End Try
    End Function

    ''' <summary>
    ''' Points the shared store configuration at ComCLS.ConfigLojaPadrao. Errors show a plain
    ''' message box and return False.
    ''' </summary>
    Public Function TrocaLojaPadrao() As Boolean
        TrocaLojaPadrao = False
        Try
            ClassesSelleRioNet.ClasseFuncoesGerais.ConfigLoja = ComCLS.ConfigLojaPadrao
            Return True
        Catch ex As Exception
            MsgBox(ex.Message)
        End Try
    End Function

    ''' <summary>
    ''' Reverse of UsuarioArmazenaLogado: puts back the code and name that method saved.
    ''' </summary>
    Public Function VoltaUsuarioLogado() As Boolean
        VoltaUsuarioLogado = False
        Try
            ClassesSelleRioNet.Configuracoes.Config.ConfigUsuarioCodigo = ClassesSelleRioNet.Configuracoes.Config.ConfigUsuarioCodigoOriginal
            ClassesSelleRioNet.Configuracoes.Config.ConfigUsuarioNome = ClassesSelleRioNet.Configuracoes.Config.ConfigUsuarioNomeOriginal
            Return True
        Catch ex As Exception
        End Try
    End Function

    ''' <summary>
    ''' Reverse of ValorTemOriginalWEB.
    ''' </summary>
    Public Function VoltaTemOriginalWEB() As Boolean
        VoltaTemOriginalWEB = False
        Try
            TemWEB = TemOriginalWEB
            Return True
        Catch ex As Exception
        End Try
    End Function

    ''' <summary>
    ''' Controle is late-bound and must expose DataSource, DisplayMember and ValueMember. It binds
    ''' the first table of the query result, loaded with the current TemWEB, and sets the display
    ''' and value columns after the data source.
    ''' </summary>
    Public Function PreencheComboBox(ByVal Controle As Object, ByVal Selecao As String,
                                      ByVal ChaveGeralDisplay As String, ByVal ChaveGeralValor As String) As Boolean
        PreencheComboBox = False
        Try
            Controle.DataSource = ComCLS.CarregaGridTotal(ClassesSelleRioNet.Configuracoes.Config.ConexaoDados, Selecao, TemWEB).Tables(0)
            Controle.DisplayMember = ChaveGeralDisplay
            Controle.ValueMember = ChaveGeralValor
            Return True
        Catch ex As Exception
            ClassesSelleRioNet.ClasseFuncoesGerais.MontaMsgErro(ex.Message, True)
            ClassesSelleRioNet.ClasseFuncoesGerais.MontaInsertErro(ex.Message)
        End Try
    End Function

    ''' <summary>
    ''' Same loading as PreencheComboBox, but the connection and web flag come from the caller and
    ''' only DataSource is set.
    ''' </summary>
    Public Function CarregaGridTotalLocal(ByVal strConn As String,
                                      ByVal Controle As Object, ByVal Consulta As String, ByVal WebService As Boolean) As Boolean
        CarregaGridTotalLocal = False
        Try
            Controle.DataSource = ComCLS.CarregaGridTotal(strConn, Consulta, WebService).Tables(0)
            Return True
        Catch ex As Exception
            ClassesSelleRioNet.ClasseFuncoesGerais.MontaMsgErro(ex.Message, True)
            ClassesSelleRioNet.ClasseFuncoesGerais.MontaInsertErro(ex.Message)
        End Try
    End Function

    ''' <summary>
    ''' Builds a quoted, uppercased SQL text literal: NUL characters and double quotes are dropped
    ''' and each single quote is doubled. For example, abc"d'e becomes 'ABCD''E'. Both Nothing and
    ''' "" give '', since VB compares a Nothing string as equal to "".
    ''' </summary>
    Public Function Formata_Texto_Dados(ByVal Texto As String) As String
        Try
            If Texto = Nothing Then
                Return "''"
            End If
            If Texto = "" Then
                Return "''"
            Else
                'limpa o parametro
                Texto = Replace(Texto, Chr(0), "")
                Texto = Replace(Texto, Chr(34), "")
                Texto = Replace(Texto, Chr(39), Chr(39) & Chr(39))
                'mote a string novamente
                Formata_Texto_Dados = Chr(39) & Convert.ToString(Texto).ToUpper() & Chr(39)
                Exit Function
            End If
        Catch ex As Exception
            MsgBox(ex.Message)
        End Try
    End Function

    ''' <summary>
    ''' Turns comma-decimal text into dot-decimal. Dots are removed first as thousand separators,
    ''' then the comma becomes a dot, so "1.234,56" gives "1234.56"; done the other way round, the
    ''' new dot would be removed too. Blank text or Nothing gives "0". Other text is returned
    ''' unchecked.
    ''' </summary>
    Public Function Formata_Numerico_Dados(ByVal Texto As String) As String
        Try
            If Texto = Nothing Then
                Return "0"
            End If
            If Texto.Trim = "" Then
                Return "0"
            Else
                'tira o ponto de milhar
                Texto = Replace(Texto, ".", "")
                'Concerta o ponto para virgula
                Texto = Replace(Texto, ",", ".")
                Return Texto
            End If
        Catch ex As Exception
            ClassesSelleRioNet.ClasseFuncoesGerais.MontaMsgErro(ex.Message, True)
            ClassesSelleRioNet.ClasseFuncoesGerais.MontaInsertErro(ex.Message)
        End Try
    End Function

    ''' <summary>
    ''' Returns a quoted year-month-day SQL literal or the bare word null. IsDate and CDate parse
    ''' under the current culture, and unparsable text or a date before the DateValue cutoff gives
    ''' null. Month and day are not zero-padded, so the third day of the fifth month ends in -5-3.
    ''' </summary>
    Public Function Formata_Data_Dados_ST(ByVal Texto As String) As String
        Try
            If Texto = Nothing Then
                Return "null"
            End If
            If IsDate(Texto) = False Then
                Return "null"
            End If
            If CDate(Texto) < DateValue("01/01/1900") Then
                Return "null"
            Else
                Return Chr(39) & CStr(CDate(Texto).Year) & "-" & CStr(CDate(Texto).Month) & "-" & CStr(CDate(Texto).Day) & Chr(39)
            End If
        Catch ex As Exception
            ClassesSelleRioNet.ClasseFuncoesGerais.MontaMsgErro(ex.Message, True)
            ClassesSelleRioNet.ClasseFuncoesGerais.MontaInsertErro(ex.Message)
        End Try
    End Function

    ''' <summary>
    ''' Makes sure Diretorio exists, then replaces arqName with Texto followed by a line break.
    ''' arqName is used as given and is not combined with Diretorio. Errors show a message box and
    ''' return False.
    ''' </summary>
    Public Function WriteFileIO(ByVal Diretorio As String, ByVal arqName As String, ByVal Texto As String) As Boolean
        Try
            VerificaDiretorio(Diretorio)
            Dim arq As New System.IO.FileInfo(arqName)
            If arq.Exists Then
                arq.Delete()
            End If
            Dim filestream = New System.IO.StreamWriter(arqName)
            filestream.WriteLine(Texto)
            filestream.Close()
            Return True
        Catch ex As Exception
            MsgBox(ex.Message)
        End Try
    End Function

    ''' <summary>
    ''' Controle is late-bound and must expose ExportToXls. The fixed folder is created whatever
    ''' DiretorioInicial holds. Errors are shown in a message box, and Finally always puts back the default
    ''' cursor.
    ''' </summary>
    Public Sub ExportaRelatoriosExcel(ByVal Controle As Object, ByVal DiretorioInicial As String, ByVal NomeArquivoOriginal As String, ByVal Filtro As String)
        Try
            VerificaDiretorio("C:\Ms\SelleRioNet\Relatorios\GeradorDeRelatorios")
            Dim ArquivoSalvar As String = ProcuraArquivoSalvar(NomeArquivoOriginal, DiretorioInicial, Filtro)
            ' An empty path means the save dialog was cancelled, so nothing is exported and no
            ' message is shown.
            If ArquivoSalvar <> "" Then
                Cursor.Current = System.Windows.Forms.Cursors.WaitCursor
                Controle.ExportToXls(ArquivoSalvar)
                Cursor.Current = System.Windows.Forms.Cursors.Default
                MsgBox("Exportação concluída !", MsgBoxStyle.Information, "Pririro Chef")

            End If
        Catch ex As Exception
            MsgBox(ex.Message)
        Finally
            Cursor.Current = System.Windows.Forms.Cursors.Default
        End Try
    End Sub

    ''' <summary>
    ''' Controle is late-bound and must expose ExportToHTML. The fixed folder is created whatever
    ''' DiretorioInicial holds. Errors are shown in a message box, and Finally always puts back the default
    ''' cursor.
    ''' </summary>
    Public Sub ExportaRelatoriosHTML(ByVal Controle As Object, ByVal DiretorioInicial As String, ByVal NomeArquivoOriginal As String, ByVal Filtro As String)
        Try
            VerificaDiretorio("C:\Ms\SelleRioNet\Relatorios\GeradorDeRelatorios")
            Dim ArquivoSalvar As String = ProcuraArquivoSalvar(NomeArquivoOriginal, DiretorioInicial, Filtro)
            ' An empty path means the save dialog was cancelled, so nothing is exported.
            If ArquivoSalvar <> "" Then
                Cursor.Current = System.Windows.Forms.Cursors.WaitCursor
                Controle.ExportToHTML(ArquivoSalvar)
                Cursor.Current = System.Windows.Forms.Cursors.Default
                MsgBox("Exportação concluída !", MsgBoxStyle.Information, "Pririro Chef")

            End If
        Catch ex As Exception
            MsgBox(ex.Message)
        Finally
            Cursor.Current = System.Windows.Forms.Cursors.Default
        End Try
    End Sub

    ''' <summary>
    ''' Controle is late-bound and must expose ExportToText. The fixed folder is created whatever
    ''' DiretorioInicial holds. Errors are shown in a message box, and Finally always puts back the default
    ''' cursor.
    ''' </summary>
    Public Sub ExportaRelatoriosTXT(ByVal Controle As Object, ByVal DiretorioInicial As String, ByVal NomeArquivoOriginal As String, ByVal Filtro As String)
        Try
            VerificaDiretorio("C:\Ms\SelleRioNet\Relatorios\GeradorDeRelatorios")
            Dim ArquivoSalvar As String = ProcuraArquivoSalvar(NomeArquivoOriginal, DiretorioInicial, Filtro)
            ' An empty path means the save dialog was cancelled, so nothing is exported.
            If ArquivoSalvar <> "" Then
                Cursor.Current = System.Windows.Forms.Cursors.WaitCursor
                Controle.ExportToText(ArquivoSalvar)
                Cursor.Current = System.Windows.Forms.Cursors.Default
                MsgBox("Exportação concluída !", MsgBoxStyle.Information, "Pririro Chef")

            End If
        Catch ex As Exception
            MsgBox(ex.Message)
        Finally
            Cursor.Current = System.Windows.Forms.Cursors.Default
        End Try
    End Sub

    ''' <summary>
    ''' Creates the folder, including any missing parent folders, when it is absent. If that fails,
    ''' it shows a message box and returns False.
    ''' </summary>
    Public Function VerificaDiretorio(ByVal Caminho As String) As Boolean
        VerificaDiretorio = False
        Try
            If Directory.Exists(Caminho) = False Then
                Directory.CreateDirectory(Caminho)
            End If
            Return True
        Catch ex As Exception
            MsgBox(ex.Message)
        End Try
    End Function

    ''' <summary>
    ''' Shows a save dialog seeded with the folder, filter and suggested name, and returns the
    ''' chosen path or "" on cancel. FilterIndex is 1-based, so 2 preselects the second description
    ''' and pattern pair of Filtro.
    ''' </summary>
    Public Function ProcuraArquivoSalvar(ByVal NomeArquivoSugerido As String, ByVal DiretorioInicial As String, ByVal Filtro As String) As String
        Dim retorno As String = ""
        Dim saveFileDialog1 = New SaveFileDialog()
        saveFileDialog1.InitialDirectory = DiretorioInicial
        saveFileDialog1.Filter = Filtro
        saveFileDialog1.FileName = NomeArquivoSugerido
        saveFileDialog1.FilterIndex = 2
        ' Makes the dialog put back the process current directory after browsing, so relative
        ' paths used elsewhere keep working.
        saveFileDialog1.RestoreDirectory = True
        If saveFileDialog1.ShowDialog() = Windows.Forms.DialogResult.OK Then
            retorno = saveFileDialog1.FileName
        Else
            retorno = ""
        End If
        Return retorno
    End Function

    ''' <summary>
    ''' Same idea as MontaMsgBox, but it has no DoEvents and handles only codes 1 to 7, with
    ''' different styles for 6 and 7. Errors are shown plainly and not logged.
    ''' </summary>
    Public Function MontaMsgBoxLocal(ByVal PromptMsg As String, ByVal BotaoMsg As Integer, ByVal TituloMsg As String) As String
        Try
            Select Case BotaoMsg
                Case 1
                    Return MsgBox((PromptMsg), MsgBoxStyle.Information, (TituloMsg))
                Case 2
                    Return MsgBox((PromptMsg), MsgBoxStyle.Exclamation, (TituloMsg))
                Case 3
                    Return MsgBox((PromptMsg), MsgBoxStyle.Critical, (TituloMsg))
                Case 4
                    Return MsgBox((PromptMsg), MsgBoxStyle.YesNo + MsgBoxStyle.Question, (TituloMsg))
                Case 5
                    Return MsgBox((PromptMsg), MsgBoxStyle.YesNo + MsgBoxStyle.Question + MsgBoxStyle.DefaultButton2, (TituloMsg))
                Case 6
                    Return MsgBox((PromptMsg), MsgBoxStyle.YesNo + MsgBoxStyle.Critical + MsgBoxStyle.Question + MsgBoxStyle.DefaultButton2, (TituloMsg))
                Case 7
                    Return MsgBox((PromptMsg), MsgBoxStyle.OkCancel + MsgBoxStyle.AbortRetryIgnore + MsgBoxStyle.Question + MsgBoxStyle.DefaultButton3, (TituloMsg))
            End Select
        Catch ex As Exception
            MsgBox(ex.Message)
        End Try
    End Function

    ''' <summary>
    ''' Handler for a printing link's CreateInnerPageHeaderArea event. It reads DataInicio, DataFim,
    ''' TituloRelatorio and Figura when the area is built, so those must be set first. Header and
    ''' footer go into the same graphics, and the footer switches the modifier. If the header
    ''' throws, for example because Figura is Nothing, the footer is not drawn.
    ''' </summary>
    Public Sub Link_CreateInnerPageHeaderArea(ByVal sender As Object, ByVal e As CreateAreaEventArgs)
        Try
            CreatePageHeader(DataInicio, DataFim, e.Graph, TituloRelatorio, Figura, Color.Black)
            CreatePageFooter(e.Graph)
        Catch ex As Exception
            MsgBox(ex.Message)
        End Try
    End Sub

    ''' <summary>
    ''' Draws a two-row table, with the image above the title, followed by a period line. Each
    ''' rectangle's height comes from the font set just before it, so the font must be changed
    ''' before the rectangle is built.
    ''' </summary>
    Private Sub CreatePageHeader(ByVal DataInicio As String,
                                 ByVal DataFim As String,
                                 ByVal gr As BrickGraphics,
                                 ByVal reportName As String,
                                 ByVal imgTitle As Image, ByVal c As Color)
        gr.BackColor = Color.Transparent
        gr.Modifier = BrickModifier.InnerPageHeader
        gr.Font = New Font("Arial", 10, FontStyle.Bold)
        ' Zero width and a height equal to the 10-point bold font height just assigned to gr.
        Dim titleRect As New RectangleF(0, 0, 0, gr.Font.Height)
        Dim tb As New PageTableBrick()
        Dim tbImage As New TableRow()
        Dim imageCell As New PageImageBrick()
        imageCell.Image = imgTitle
        ' The cell is sized to the image's own width and height, which is why the image must not
        ' be Nothing.
        imageCell.Rect = New RectangleF(0, 0, imgTitle.Width, imgTitle.Height)
        imageCell.Sides = BorderSide.None
        imageCell.BackColor = Color.Transparent
        tbImage.Bricks.Add(imageCell)
        tb.Rows.Add(tbImage)
        Dim PageInfoNamerBrick As New PageInfoBrick()
        ' reportName is used as the brick's format string.
        PageInfoNamerBrick.Format = reportName
        PageInfoNamerBrick.ForeColor = c
        PageInfoNamerBrick.Rect = titleRect
        PageInfoNamerBrick.Sides = BorderSide.None
        tb.Rows.AddRow().Bricks.Add(PageInfoNamerBrick)
        gr.DrawBrick(tb)
        ' Recomputes the table size after the table has been drawn with its two rows.
        tb.UpdateSize()
        gr.Font = New Font("Arial", 8, FontStyle.Bold)
        Dim PageInfoBrick As PageInfoBrick
        Dim subTitleRect As New RectangleF(0, 0, 0, gr.Font.Height)
        Dim r As New RectangleF(0, 0, 100, 60)
        Dim msg As String = ""
        ' Without a start date msg stays empty, but the brick below is still drawn with empty
        ' text.
        If DataInicio <> "" Then
            msg = "Periodo: " & DataInicio & " a " & DataFim
        End If
        ' With PageInfo.None the brick shows msg as plain text in a 100 by 60 box. It is centered
        ' horizontally, pushed to the bottom by LineAlignment Far, and widened as needed by
        ' AutoWidth.
        PageInfoBrick = gr.DrawPageInfo(PageInfo.None, msg, Color.Black, r, BorderSide.None)
        PageInfoBrick.Alignment = BrickAlignment.Center
        PageInfoBrick.LineAlignment = BrickAlignment.Far
        PageInfoBrick.AutoWidth = True
    End Sub

    ''' <summary>
    ''' Draws the print date at the left and a page counter starting at x=100. Exceptions are shown
    ''' in a message box.
    ''' </summary>
    Private Sub CreatePageFooter(ByVal gr As BrickGraphics)
        Try
            gr.Font = New Font("Arial", 8, FontStyle.Regular)
            gr.BackColor = Color.Transparent
            gr.Modifier = BrickModifier.InnerPageFooter
            Dim PageInfoBrick As PageInfoBrick
            Dim pageInfoRect1 As New RectangleF(100, 0, 0, gr.Font.Height)
            Dim pageInfoRect2 As New RectangleF(0, 0, 0, gr.Font.Height)
            ' The DateTime brick shows the date it is rendered, in day/month/year order.
            PageInfoBrick = gr.DrawPageInfo(PageInfo.DateTime, "dd/MM/yyyy", Color.Black, pageInfoRect2, BorderSide.None)
            ' NumberOfTotal fills {0} with the current page and {1} with the page count, so the
            ' second of five pages reads Pág. 2 de 5 after the fixed text.
            PageInfoBrick = gr.DrawPageInfo(PageInfo.NumberOfTotal, "Pririro Chef                             Pág. {0} de {1}", Color.Black, pageInfoRect1, BorderSide.None)
            ' Url makes the counter clickable, and Hint reuses the same text as its tooltip.
            PageInfoBrick.Url = "www.sellerio.net"
            PageInfoBrick.Hint = PageInfoBrick.Url
            PageInfoBrick.Alignment = BrickAlignment.Center
            PageInfoBrick.AutoWidth = True
        Catch ex As Exception
            MsgBox(ex.Message)
        End Try
    End Sub

End Module
