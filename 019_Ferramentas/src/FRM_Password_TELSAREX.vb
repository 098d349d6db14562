' Logs a support operator in and then opens, records and closes a support attendance. On load the
' form shows version text read from the database, or ends the application if that read fails. OK,
' or Enter in the password box, runs UsuarioAutenticaFRM: it validates the input and
' authenticates, checks the logged-in operator's data, refreshes the option files, replaces the
' access-control row, hides the form and runs ComecaAtendimentoFRM. If that fails,
' CancelaAtendimentoTELSAREX closes the record. It relies on ProtocoloFRM and ArmazenaHoraInicio
' having been set during the start, so it must run after it.
Imports Util.Conversoes.Converters
Imports Util.FileIO
Imports System.Data
Imports ClassesMisterChefNet.Configuracoes
Public Class FRM_Password_TELSAREX

    ''' <summary>
    ''' Failed logins so far. The check happens before the increment, so failures one to three show
    ''' "Acesso negado" and raise the count to 3, and the fourth failure ends the application.
    ''' </summary>
    Dim ContadorTentativa As Integer = 0
    ''' <summary>
    ''' Protocol returned through ComCLS.Retorno1 after the attendance insert. Cancellation treats a
    ''' value that CDbl2 turns into 0 as nothing to close.
    ''' </summary>
    Dim ProtocoloFRM As String
    ''' <summary>
    ''' Start and end times of the attendance as time-of-day strings. Their difference becomes the
    ''' recorded duration.
    ''' </summary>
    Dim ArmazenaHoraInicio As String
    Dim ArmazenaHoraFinall As String
    ''' <summary>
    ''' Makes the Paint handler clear the fields only on the first paint.
    ''' </summary>
    Dim TelaPintada As Boolean = False
    Public Sub New()
        ' This call is required by the Windows Form Designer.
        InitializeComponent()

    End Sub

    Private Sub FrmLogin_Load(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles MyBase.Load
        Try

            ' If the version query fails, End terminates the whole application. On success,
            ' ComCLS.Retorno1 holds the text shown in the footer.
            If Not ProcuraCampo1("Versao", Nothing, "Execute VersãoMasterSelect", True) Then
                MontaMsgBoxLocal("Problemas de comunicação, tente mais tarde !", 2, "Master.net")
                End
            End If
            lblRodaPe.Text = ComCLS.Retorno1.Trim

            LimpaTxtTela()

        Catch ex As Exception
            MsgBox(ex.Message)
        End Try
    End Sub

    Private Sub LimpaTxtTela()
        Try
            txtUsuario.Text = Nothing
            txtSenha.Text = Nothing
            LimpaeFoco(txtUsuario, False)
        Catch ex As Exception
        End Try
    End Sub

    Private Sub PowerButtonOK_Click(ByVal sender As Object, ByVal e As System.EventArgs) Handles btnOK.Click
        Try

            ' The result is ignored because every outcome is reported through message boxes.
            UsuarioAutenticaFRM()

        Catch ex As Exception
        End Try
    End Sub

    Private Function UsuarioAutenticaFRM() As Boolean
        UsuarioAutenticaFRM = False
        Try

            ' Each validation failure returns False and leaves the form open for another attempt.
            If txtUsuario.Text = "" Then
                MontaMsgBoxLocal("Usuário em branco !", 2, "Login")
                LimpaeFoco(txtUsuario, False)
                Exit Function
            End If

            If txtSenha.Text = "" Then
                MontaMsgBoxLocal("Senha em branco !", 2, "Login")
                LimpaeFoco(txtSenha, False)
                Exit Function
            End If

            If Not AutenticaUsuarioSiteTELSAREX(Nothing, txtUsuario.Text, txtSenha.Text, True) Then
                If ContadorTentativa >= 3 Then
                    End
                Else
                    ContadorTentativa = ContadorTentativa + 1
                    MontaMsgBoxLocal("Acesso negado !", 2, "Login")
                    LimpaTxtTela()
                    LimpaeFoco(txtUsuario, False)
                    Exit Function
                End If
            End If

            ' These globals are checked only after authentication succeeds. An empty name or code,
            ' or a company of 0, stops the login and clears the fields.
            If OperadorLogadoTELSAREX = "" Then
                MontaMsgBoxLocal("O nome desse usuário está em branco, acerte em sua ficha de cadastro !", 2, "Login")
                LimpaTxtTela()
                Exit Function
            End If

            If CodigoLogadoTELSAREX = "" Then
                MontaMsgBoxLocal("O Código desse usuário está em branco, acerte em sua ficha de cadastro !", 2, "Login")
                LimpaTxtTela()
                Exit Function
            End If

            If EmpresaLogadoTELSAREX = 0 Then
                MontaMsgBoxLocal("O campo empresa desse usuário está em branco, acerte em sua ficha de cadastro !", 2, "Login")
                LimpaTxtTela()
                Exit Function
            End If

            ' The option files must be refreshed before the session is registered. If they are
            ' not, the login stops here.
            If CarregaOpcaoAtendimento() = False Then
                MontaMsgBoxLocal("Erro ao carregar as opcoes do suporte !", 3, "Login")
                LimpaTxtTela()
                Exit Function
            End If
            ' A new GUID is made for every login and stored with the operator's access-control
            ' row.
            GUID_Login_TELSAREX = Guid.NewGuid.ToString

            ' An existing row for this operator is deleted first, so that the insert leaves
            ' exactly one row. The beep signals that an earlier session was replaced. A failed
            ' delete or insert terminates the application.
            If ProcuraCampo1("Código Funcionário", Nothing, "Execute ControleAcessoSelect " & crtNumero(CodigoLogadoTELSAREX), True) Then
                If Not QueryExecuteBD("", "Execute ControleAcessoDelete " & crtNumero(CodigoLogadoTELSAREX), True) Then
                    End
                End If
                Beep()
            End If

            If Not QueryExecuteBD("", "Execute ControleAcessoInsert " & crtNumero(CodigoLogadoTELSAREX) & "," & crtTexto(GUID_Login_TELSAREX), True) Then
                End
            Else
                ' The form is only hidden while the attendance runs. Every branch below closes it
                ' afterwards.
                Me.Hide()
            End If

            ' The function returns True when the attendance is recorded or cancelled successfully.
            ' It returns False only when the cancellation also fails.
            If ComecaAtendimentoFRM() Then
                MsgBox("Atendimento " & arzAtendimentoFuncao & " registrado com sucesso !", MsgBoxStyle.Information, Config.paf_nome)
                CloseFRM()
            Else

                If CancelaAtendimentoTELSAREX() Then
                    CloseFRM()
                Else
                    CloseFRM()
                    Exit Function
                End If
            End If
            Return True

        Catch ex As Exception
            MsgBox(ex.Message)
        End Try
    End Function

    ''' <summary>
    ''' Lowers the opacity in steps of 0.15 from 1 to about 0.1. DoEvents lets the form repaint
    ''' between steps.
    ''' </summary>
    Public Sub Efeito_Fecha_Tela(ByVal Frm As Form)
        Try

            Dim Opacidade As Double = 1
            Do
                Application.DoEvents()
                Frm.Opacity = Opacidade
                Opacidade = Opacidade - 0.15
            Loop While Opacidade >= 0.1
        Catch ex As Exception
        End Try
    End Sub

    Private Sub PowerButtonCancelar_Click(ByVal sender As Object, ByVal e As System.EventArgs) Handles btnCancelar.Click
        Try

            If OperadorLogadoTELSAREX <> "" Then
                CloseFRM()
            Else
                CloseFRM()
            End If
        Catch ex As Exception
        End Try
    End Sub

    Private Sub CloseFRM()
        Try
            Me.Close()
        Catch ex As Exception
        End Try
    End Sub

    Private Sub FrmLogin_Paint(ByVal sender As Object, ByVal e As System.Windows.Forms.PaintEventArgs) Handles MyBase.Paint
        Try
            ' The fields are cleared once, on the first paint.
            If Not TelaPintada Then
                TelaPintada = True
                LimpaTxtTela()
            End If

        Catch ex As Exception
        End Try
    End Sub

    Private Sub txtSenha_KeyDown(ByVal sender As Object, ByVal e As System.Windows.Forms.KeyEventArgs) Handles txtSenha.KeyDown
        Try
            ' Enter in the password box submits the login the same way the OK button does.
            If e.KeyCode = Keys.Enter Then
                UsuarioAutenticaFRM()
                e.Handled = False
                Exit Sub
            End If
        Catch ex As Exception
        End Try
    End Sub

#Region "OPERACOES BD"
    Private Function CarregaOpcaoAtendimento() As Boolean
        CarregaOpcaoAtendimento = False
        Try
            ' Rebuilds the option files at most once per day. The stored date defaults to
            ' yesterday, so a missing key also triggers a rebuild. For example, if the stored date
            ' is yesterday it is earlier than today and the files are rebuilt, while later logins
            ' on the same day skip straight to returning True.
            If CDate(CDate(Config.LeDadoArquivoIni("Atendimento Opcoes", "Data", CStr(DateAdd(DateInterval.Day, -1, Now)), "C:\Ms\MisterChefNet\Misterchefnet.ini")).ToShortDateString) < CDate(Now.ToShortDateString) Then
                Dim Ds As New DataSet
                ' The PROJETO, VERSAO and RELEASE types are excluded. Ordering by Tipo then Modelo
                ' writes each file's models in sorted order.
                Ds = RetornaDataSet(Nothing, "SELECT * FROM [Atendimento Opcoes] WHERE TIPO NOT IN ('PROJETO','VERSAO','RELEASE') ORDER BY [Tipo], [Modelo]", True)


                If Not ComCLS.VerificaDiretorio("C:\Ms\MisterChefNet\Suporte") Then
                    MontaMsgBoxLocal("Erro ao criar diretório C:\Ms\MisterChefNet\Suporte", 3, "Master.net")
                    Exit Function
                End If

                ' The eleven known files are written with empty text before appending. A Tipo
                ' outside this list is appended to a file that is not reset here.
                GravaArquivoTexto("C:\Ms\MisterChefNet\Suporte\ACCESS POINT.txt", "")
                GravaArquivoTexto("C:\Ms\MisterChefNet\Suporte\BD.txt", "")
                GravaArquivoTexto("C:\Ms\MisterChefNet\Suporte\BD 2.txt", "")
                GravaArquivoTexto("C:\Ms\MisterChefNet\Suporte\CLASSIFICACAO.txt", "")
                GravaArquivoTexto("C:\Ms\MisterChefNet\Suporte\ECF.txt", "")
                GravaArquivoTexto("C:\Ms\MisterChefNet\Suporte\IMPRESSORAS NAO FISCAL.txt", "")
                GravaArquivoTexto("C:\Ms\MisterChefNet\Suporte\MODULO.txt", "")
                GravaArquivoTexto("C:\Ms\MisterChefNet\Suporte\MT.txt", "")
                GravaArquivoTexto("C:\Ms\MisterChefNet\Suporte\MULTISERIAL.txt", "")
                GravaArquivoTexto("C:\Ms\MisterChefNet\Suporte\PRIORIDADE.txt", "")
                GravaArquivoTexto("C:\Ms\MisterChefNet\Suporte\SO.txt", "")

                ' Rows with a null Tipo are skipped. A null Modelo appends an empty entry to that
                ' Tipo's file.
                For i As Integer = 0 To Ds.Tables(0).Rows.Count - 1

                    If Not IsDBNull(Ds.Tables(0).Rows(i).Item("Tipo")) Then
                        If IsDBNull(Ds.Tables(0).Rows(i).Item("Modelo")) Then
                            ComCLS.AdicionaTextoTxt("C:\Ms\MisterChefNet\Suporte\" & Ds.Tables(0).Rows(i).Item("Tipo") & ".txt", "", False)
                        Else
                            ComCLS.AdicionaTextoTxt("C:\Ms\MisterChefNet\Suporte\" & Ds.Tables(0).Rows(i).Item("Tipo") & ".txt", CStr(Ds.Tables(0).Rows(i).Item("Modelo")), False)
                        End If
                    End If

                Next

                ' "999" is appended as the final entry of each of the eleven files.
                ComCLS.AdicionaTextoTxt("C:\Ms\MisterChefNet\Suporte\ACCESS POINT.txt", "999", False)
                ComCLS.AdicionaTextoTxt("C:\Ms\MisterChefNet\Suporte\BD.txt", "999", False)
                ComCLS.AdicionaTextoTxt("C:\Ms\MisterChefNet\Suporte\BD 2.txt", "999", False)
                ComCLS.AdicionaTextoTxt("C:\Ms\MisterChefNet\Suporte\CLASSIFICACAO.txt", "999", False)
                ComCLS.AdicionaTextoTxt("C:\Ms\MisterChefNet\Suporte\ECF.txt", "999", False)
                ComCLS.AdicionaTextoTxt("C:\Ms\MisterChefNet\Suporte\IMPRESSORAS NAO FISCAL.txt", "999", False)
                ComCLS.AdicionaTextoTxt("C:\Ms\MisterChefNet\Suporte\MODULO.txt", "999", False)
                ComCLS.AdicionaTextoTxt("C:\Ms\MisterChefNet\Suporte\MT.txt", "999", False)
                ComCLS.AdicionaTextoTxt("C:\Ms\MisterChefNet\Suporte\MULTISERIAL.txt", "999", False)
                ComCLS.AdicionaTextoTxt("C:\Ms\MisterChefNet\Suporte\PRIORIDADE.txt", "999", False)
                ComCLS.AdicionaTextoTxt("C:\Ms\MisterChefNet\Suporte\SO.txt", "999", False)

                ' The date is written last, so any failure above leaves the old date and the
                ' rebuild is retried at the next login.
                ComCLS.EscreveDadoArquivoIni("Atendimento Opcoes", "Data", Now.ToShortDateString, "C:\Ms\MisterChefNet\Misterchefnet.ini")

            End If

            CarregaOpcaoAtendimento = True
        Catch ex As Exception
            MsgBox(ex.Message)
        End Try
    End Function
#End Region

#Region " Registra atendimento de retaguarda TELSAREX"

    Private Function ComecaAtendimentoFRM() As Boolean
        ComecaAtendimentoFRM = False
        Try
            ' Single quotes in the license are doubled before the value is embedded in the SQL
            ' text. The client code comes back in ComCLS.Retorno1.
            If Not ProcuraCampo1("Código Empresa", Nothing, "SELECT [Código Empresa] FROM [Clientes] WHERE [Licença] = '" & Replace(Config.ConfigLicenca, "'", "''") & "'", True) Then
                MontaMsgBoxLocal("Erro ao procurar cliente !", 1, "Master.net")
                Exit Function
            Else
                ClienteArmazenaTELSAREX = ComCLS.Retorno1
            End If

            ArmazenaHoraInicio = CStr(TimeValue(Now.ToLongTimeString))

            ' The insert receives the start time, the client, the company, the origin
            ' "FERRAMENTAS", the operator, the current hour and a new GUID that is separate from
            ' the login GUID.
            If AtendimentoSuporteInsert(ArmazenaHoraInicio, ClienteArmazenaTELSAREX, CStr(EmpresaLogadoTELSAREX), "FERRAMENTAS", OperadorLogadoTELSAREX, CStr(Hour(CDate(Now.ToShortTimeString))), Guid.NewGuid.ToString) Then
                ProtocoloFRM = ComCLS.Retorno1
            Else
                ComecaAtendimentoFRM = False
                Exit Function
            End If

            ' The end time is recorded only if TelaVisitaMensalTELSAREX returns True. Otherwise
            ' the caller cancels the attendance using the protocol already obtained.
            If TelaVisitaMensalTELSAREX(ProtocoloFRM, CStr(0), False, ClienteArmazenaTELSAREX, CStr(EmpresaLogadoTELSAREX), False) Then
                ArmazenaHoraFinall = CStr(TimeValue(Now.ToLongTimeString))
            Else
                ComecaAtendimentoFRM = False
                Exit Function
            End If

            ' The duration is the difference of the two time-of-day values as OLE dates. For
            ' example, 10:15:00 to 10:47:30 gives about 0.02257 days, which converts to 00:32:30.
            ' The final False marks a normal close.
            If AtendimentoSuporteFinaliza(ProtocoloFRM, CStr(DateTime.FromOADate(TimeValue(ArmazenaHoraFinall).ToOADate - TimeValue(ArmazenaHoraInicio).ToOADate)), ArmazenaHoraFinall, False) Then
                ComecaAtendimentoFRM = True
                Exit Function
            End If
            ComecaAtendimentoFRM = False

        Catch ex As Exception
            MsgBox(ex.Message)
        End Try
    End Function
#End Region

#Region "REGISTRAR ATENDIMENTO"
    ''' <summary>
    ''' Closes an attendance that did not complete. Without a protocol there is nothing to close, so
    ''' it returns True. Otherwise it finalizes the record with the current time as the end, passing
    ''' True as the final argument.
    ''' </summary>
    Private Function CancelaAtendimentoTELSAREX() As Boolean
        CancelaAtendimentoTELSAREX = False
        Try

            If CDbl2(ProtocoloFRM) <> 0 Then
                ArmazenaHoraFinall = CStr(TimeValue(Now.ToLongTimeString))
            Else
                CancelaAtendimentoTELSAREX = True
                Exit Function
            End If

            If AtendimentoSuporteFinaliza(ProtocoloFRM, CStr(DateTime.FromOADate(TimeValue(ArmazenaHoraFinall).ToOADate - TimeValue(ArmazenaHoraInicio).ToOADate)), ArmazenaHoraFinall, True) Then
                CancelaAtendimentoTELSAREX = True
                Exit Function
            End If
            CancelaAtendimentoTELSAREX = False

        Catch ex As Exception
            MsgBox(ex.Message)
        End Try
    End Function
#End Region

    Private Sub PowerButton1_Click(ByVal sender As System.Object, ByVal e As System.EventArgs)

    End Sub
End Class
