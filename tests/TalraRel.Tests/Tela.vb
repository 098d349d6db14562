Imports System.Reflection
Imports System.Windows.Forms
Imports Xunit

''' <summary>
''' Opens a register as its menu item does (the FuncoesDados opener, which shows it modal) and
''' drives it from the message loop: the steps run once the screen is up, each message box it
''' shows is answered with its default button and its text kept, and the screen is closed after
''' the steps. Mono fires no timer again while its Tick runs, so the boxes have a timer of their own.
''' </summary>
Public Module Tela
    Public Const Flags As BindingFlags = BindingFlags.Instance Or BindingFlags.NonPublic Or BindingFlags.Public

    ''' <summary>Operator 1 (all rights) in store 1, as a passed licence check leaves the back office.</summary>
    Public Sub Retaguarda()
        Ambiente.Prepara()
        Config.DefineModoSistema({"MisterChefNet.exe", "RETAGUARDA"})
        ComCLS.ConfiguracaoMrCHEF(True, False)
        Licenca_Office = True
        ' a plain licence, without terminal-server seats (whose checks end the process)
        Licenca_TerminalServer = "0"
        Config.ConfigUsuarioCodigo = "1"
        Config.ConfigUsuarioNome = "ADMINISTRADOR"
        ClasseFuncoesGerais.ConfigLoja = "1"
        ' the terminal's register, as the start leaves it (the main window's monthly SPED inventory passes it on)
        If String.IsNullOrEmpty(Config.CaixaNumero) Then Config.CaixaNumero = "1"
        ' the user's personal certificate store under the name MY, as start links it
        Dim certificados = IO.Path.Combine(Environment.GetFolderPath(Environment.SpecialFolder.ApplicationData), ".mono/certs")
        IO.Directory.CreateDirectory(IO.Path.Combine(certificados, "My"))
        If Not IO.Directory.Exists(IO.Path.Combine(certificados, "MY")) Then symlink("My", IO.Path.Combine(certificados, "MY"))
    End Sub

    ''' <summary>The till as a passed licence check with NFC-e starts it (mInicio "PDV"), on the
    ''' register given opened today, with the operator's session on this terminal.</summary>
    Public Sub Pdv(ByVal caixa As String)
        Config.Licenca_NFCe = True
        Assert.True(Config.DefineModoSistema({"MisterChefNet.exe", "PDV"}))
        Assert.True(ComCLS.ConfiguracaoMrCHEF(True, False))
        Licenca_Office = True
        Licenca_TerminalServer = "0"
        Config.ConfigUsuarioCodigo = "1"
        Config.ConfigUsuarioNome = "ADMINISTRADOR"
        ClassesMisterChefNet.ClasseFuncoesGerais.ConfigLoja = "1"
        Config.CaixaNumero = caixa
        Ambiente.Consulta("Execute Abertura_Caixa_Inserir '" & Now.AddMinutes(-5).ToString("yyyy-MM-dd HH:mm:ss") & "', 0, 50, 'ADMINISTRADOR', 1, " & caixa & ", '" & Config.ConsultaNomePC.Replace("'", "''") & "'")
        Sessao()
    End Sub

    ''' <summary>The operator's session on this terminal, as the sign-in leaves it.</summary>
    Public Sub Sessao()
        Config.ConfigGuidUsuario = Guid.NewGuid().ToString()
        Ambiente.Consulta("DELETE FROM [Controle Acesso] WHERE [Terminal] = " & Config.TerminalNumero & "; INSERT INTO [Controle Acesso] ([Código Funcionário], [GUID], [Terminal], [Loja], [PED], [Data/Hora]) VALUES (1, '" & Config.ConfigGuidUsuario & "', " & Config.TerminalNumero & ", 1, 0, GETDATE())")
    End Sub

    Private Declare Function symlink Lib "libc" (ByVal alvo As String, ByVal link As String) As Integer

    ''' <summary>Leaves the licence flag as the other tests expect it.</summary>
    Public Sub Fim()
        Licenca_Office = False
    End Sub

    ''' <summary>Boxes answered otherwise than with their default button: the start of their text and the button (0 the first, Yes / OK). Cleared after each Abre.</summary>
    Public ReadOnly Respostas As New Dictionary(Of String, Integer)

    Public Function Abre(Of T As Form)(ByVal abrir As Action, ByVal passos As Action(Of T)) As List(Of String)
        Dim mensagens As New List(Of String)
        Dim conduzida As Boolean = False
        Dim falha As Exception = Nothing
        Dim aberta As Form = Nothing
        Dim limite = Date.Now.AddSeconds(60)
        Dim vistas As New HashSet(Of Form)
        Dim caixas As New Timer With {.Interval = 150}
        AddHandler caixas.Tick, Sub()
                                    vistas.UnionWith(Application.OpenForms.Cast(Of Form)())
                                    For Each f In Application.OpenForms.Cast(Of Form)().Where(Function(x) x.GetType().Name = "MessageBoxForm" AndAlso x.Visible).ToList()
                                        ' the default button, as Enter answers it
                                        Dim botoes = CType(Membro(f, "buttons"), Button())
                                        Dim padrao = CInt(Membro(f, "msgbox_default")) \ 256
                                        Dim texto = CStr(Membro(f, "msgbox_text"))
                                        For Each resposta In Respostas.Where(Function(r) texto.StartsWith(r.Key))
                                            padrao = resposta.Value
                                        Next
                                        mensagens.Add(texto)
                                        If botoes IsNot Nothing AndAlso padrao < botoes.Length AndAlso botoes(padrao) IsNot Nothing Then botoes(padrao).PerformClick() Else f.Close()
                                    Next
                                    ' a screen that hangs fails its test instead of the run
                                    If Date.Now > limite Then
                                        For Each f In Application.OpenForms.Cast(Of Form)().ToList()
                                            mensagens.Add("aberta após 60 s: " & f.GetType().Name & " " & f.Text)
                                            ' the sale screens refuse to close unless allowed
                                            f.GetType().GetField("AllowClose", Flags)?.SetValue(f, True)
                                            f.Close()
                                        Next
                                    End If
                                End Sub
        Dim relogio As New Timer With {.Interval = 200}
        AddHandler relogio.Tick, Sub()
                                     If conduzida Then Return
                                     Dim tela = Application.OpenForms.OfType(Of T)().FirstOrDefault()
                                     If tela Is Nothing OrElse Not tela.Visible Then Return
                                     ' not while its Load runs (a DoEvents in Load runs this timer): once it is shown
                                     If Not CBool(GetType(Form).GetField("shown_raised", Flags).GetValue(tela)) Then Return
                                     conduzida = True
                                     aberta = tela
                                     relogio.Stop()
                                     Try
                                         passos(tela)
                                     Catch ex As Exception
                                         falha = ex
                                     Finally
                                         ' an insert left open is cancelled first, as the screens refuse to close during one
                                         Dim cancela = TryCast(If(tela.GetType().GetProperty("btnMenuCancelar", Flags), Nothing)?.GetValue(tela), DevExpress.XtraBars.BarItem)
                                         If cancela IsNot Nothing AndAlso cancela.Enabled Then cancela.PerformClick()
                                         tela.Close()
                                     End Try
                                 End Sub
        caixas.Start()
        relogio.Start()
        Try
            abrir()
        Finally
            relogio.Dispose()
            caixas.Dispose()
            Respostas.Clear()
            ' the openers leave the modal screen undisposed; it is disposed here, on this thread,
            ' and not by Mono's finalizer thread
            If aberta IsNot Nothing Then aberta.Dispose()
            ' FuncoesDados keeps the sale screens (FRM_Vendas_*_MemoriaAux), which the program never
            ' disposes: one disposed here is let go, or the next sale screen's opener makes a hidden
            ' copy of it, its clock ticking, only to hide it
            For Each c In GetType(FuncoesDados).GetFields(BindingFlags.Static Or BindingFlags.NonPublic).Where(Function(x) GetType(Form).IsAssignableFrom(x.FieldType))
                If CType(c.GetValue(Nothing), Form)?.IsDisposed Then c.SetValue(Nothing, Nothing)
            Next
            ' the sale screens stop their clock (a System.Timers.Timer) only on their own way out;
            ' closed here, a clock left running ticks on a pool thread against the closed screen
            ' and overwrites the shared ComCLS.Retorno fields a later screen's opener reads
            For Each f In vistas.Where(Function(x) Not Application.OpenForms.Cast(Of Form)().Contains(x))
                ParaRelogios(f)
            Next
        End Try
        If falha IsNot Nothing Then Throw New Exception(falha.Message & " (mensagens: " & String.Join(" / ", mensagens) & ")", falha)
        Assert.True(conduzida, GetType(T).Name & " did not open: " & String.Join(" / ", mensagens))
        Assert.False(mensagens.Any(Function(m) m.StartsWith("aberta após 60 s")), String.Join(" / ", mensagens))
        Return mensagens
    End Function

    ''' <summary>Stops a screen's clocks (its System.Timers.Timer fields), as its own way out stops them.</summary>
    Public Sub ParaRelogios(ByVal f As Form)
        For Each c In f.GetType().GetFields(Flags).Where(Function(x) x.FieldType Is GetType(System.Timers.Timer))
            CType(c.GetValue(f), System.Timers.Timer)?.Stop()
        Next
    End Sub

    ''' <summary>A value read from the database as SQL text, to put it back as it was.</summary>
    Public Function Valor(ByVal v As Object) As String
        If IsDBNull(v) Then Return "NULL"
        If TypeOf v Is Boolean Then Return If(CBool(v), "1", "0")
        Return "'" & CStr(v).Replace("'", "''") & "'"
    End Function

    ''' <summary>A designer field (Friend WithEvents property) or private field of the form.</summary>
    Public Function Membro(ByVal o As Object, ByVal nome As String) As Object
        Dim p = o.GetType().GetProperty(nome, Flags)
        If p IsNot Nothing Then Return p.GetValue(o)
        Return o.GetType().GetField(nome, Flags).GetValue(o)
    End Function

    ''' <summary>Types the text on the form's touch keypad and presses its Enter.</summary>
    Public Sub Digita(ByVal f As Form, ByVal texto As String)
        Dim teclado = CType(Membro(f, "ControleTeclado1"), TecladoTouch.ControleTeclado)
        CType(Membro(teclado, "txtDisplay"), TextBox).Text = texto
        GetType(TecladoTouch.ControleTeclado).GetMethod("btEnter", Flags).Invoke(teclado, Nothing)
    End Sub

    ''' <summary>Clicks a tool bar item of the form, as the user does.</summary>
    Public Sub Clica(ByVal o As Object, ByVal nome As String)
        CType(Membro(o, nome), DevExpress.XtraBars.BarItem).PerformClick()
        Application.DoEvents()
    End Sub
End Module
