Imports System.Reflection
Imports System.Runtime.Serialization
Imports System.Windows.Forms

''' <summary>
''' Behind the licence check: the settings as the program's constructor loads them once its check
''' has passed (ComCLS.ConfiguracaoMrCHEF), the operator it signs in, and the program's screens
''' made as their designers make them, with message boxes answered as an operator would.
''' </summary>
Public Module Tela
    Private pronto As Boolean

    Public Sub Prepara()
        Ambiente.Prepara()
        If pronto Then Return
        pronto = True
        Xunit.Assert.True(CType(DoModulo("ComCLS"), ClasseFuncoesGerais).ConfiguracaoMrCHEF(False, False))
        NoModulo("ConfigUsuarioCodigo", "1")
        NoModulo("ConfigUsuarioNome", "ADMINISTRADOR")
        ' a licence for 10 order-pad terminals
        NoModulo("Licenca_MT", 10)
    End Sub

    ''' <summary>The program's module (Modulo, a Friend module): its fields, read and set.</summary>
    Public ReadOnly Modulo As Type = GetType(FRM_Configuracoes_Geral).Assembly.GetType("Configurações.Modulo")

    Public Function DoModulo(ByVal nome As String) As Object
        Return Modulo.GetField(nome, BindingFlags.Static Or BindingFlags.Public Or BindingFlags.NonPublic).GetValue(Nothing)
    End Function

    Public Sub NoModulo(ByVal nome As String, ByVal valor As Object)
        Modulo.GetField(nome, BindingFlags.Static Or BindingFlags.Public Or BindingFlags.NonPublic).SetValue(Nothing, valor)
    End Sub

    ''' <summary>
    ''' A form of the program whose constructor does the licence check: its designer, without that
    ''' constructor (as the constructor leaves it once the check has passed).
    ''' </summary>
    Public Function SemConstrutor(Of T As Form)() As T
        Dim f = CType(FormatterServices.GetUninitializedObject(GetType(T)), T)
        GetType(T).BaseType.GetConstructor(BindingFlags.Instance Or BindingFlags.Public Or BindingFlags.NonPublic, Nothing, Type.EmptyTypes, Nothing).Invoke(f, Nothing)
        Chama(f, "InitializeComponent")
        Return f
    End Function

    Public Function Chama(ByVal alvo As Object, ByVal metodo As String, ParamArray argumentos As Object()) As Object
        Dim m = alvo.GetType().GetMethod(metodo, BindingFlags.Instance Or BindingFlags.Public Or BindingFlags.NonPublic)
        Try
            Return m.Invoke(alvo, argumentos)
        Catch ex As TargetInvocationException
            Throw ex.InnerException
        End Try
    End Function

    Public Function Campo(ByVal alvo As Object, ByVal nome As String) As Object
        Dim t = alvo.GetType()
        While t IsNot Nothing
            Dim p = t.GetProperty(nome, BindingFlags.Instance Or BindingFlags.Public Or BindingFlags.NonPublic Or BindingFlags.DeclaredOnly)
            If p IsNot Nothing Then Return p.GetValue(alvo)
            Dim f = t.GetField(nome, BindingFlags.Instance Or BindingFlags.Public Or BindingFlags.NonPublic Or BindingFlags.DeclaredOnly)
            If f IsNot Nothing Then Return f.GetValue(alvo)
            t = t.BaseType
        End While
        Throw New MissingMemberException(alvo.GetType().Name, nome)
    End Function

    ''' <summary>
    ''' Runs acao answering each message box with the button whose text is resposta ("Yes", "OK"...);
    ''' returns the messages' texts.
    ''' </summary>
    Public Function Respondendo(ByVal resposta As String, ByVal acao As Action) As List(Of String)
        Dim textos As New List(Of String)
        Dim relogio As New Timer With {.Interval = 100}
        AddHandler relogio.Tick, Sub()
                                     For Each f In Application.OpenForms.Cast(Of Form)().Where(Function(x) x.GetType().Name = "MessageBoxForm").ToList()
                                         textos.Add(String.Join("|", f.GetType().GetFields(BindingFlags.Instance Or BindingFlags.NonPublic).Where(Function(x) x.FieldType Is GetType(String)).Select(Function(x) CStr(x.GetValue(f)))))
                                         Dim botao = f.Controls.OfType(Of Button)().FirstOrDefault(Function(b) b.Text.Replace("&", "") = resposta)
                                         If botao IsNot Nothing Then botao.PerformClick() Else f.Close()
                                     Next
                                 End Sub
        relogio.Start()
        Try
            acao()
        Finally
            relogio.Dispose()
        End Try
        Return textos
    End Function
End Module
