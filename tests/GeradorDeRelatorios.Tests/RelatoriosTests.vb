Imports System.Reflection
Imports System.Windows.Forms
Imports Xunit

''' <summary>
''' The report builder (045) behind its licence check, as 054 starts it (Relatórios ▸ Meus
''' Relatórios: the operator passed in, the settings loaded): a saved report is picked in Meus
''' Relatórios, its parameter typed, and its rows shown in the viewer's grid with its totals.
''' </summary>
Public Class RelatoriosTests
    Implements IDisposable
    Private Const Titulo As String = "ZZ LOJAS A PARTIR DE"
    Private ReadOnly Assembly045 As Assembly = GetType(GeradorDeRelatorios.FRM_GR_MenuPrincipal).Assembly

    Public Sub New()
        Ambiente.Prepara()
        Assert.True((New ClasseFuncoesGerais).ConfiguracaoTeltaBex(False, False))
        Limpa()
        Ambiente.Consulta("INSERT INTO [Lojas] ([Código Loja], [NOME LOJA]) VALUES (9901, 'ZZ LOJA UM'); INSERT INTO [Lojas] ([Código Loja], [NOME LOJA]) VALUES (9902, 'ZZ LOJA DOIS'); INSERT INTO [Lojas] ([Código Loja], [NOME LOJA]) VALUES (9903, 'ZZ LOJA TRES')")
        ' saved as the builder saves it: quotes as "|", the parameter as \(#TX_NAME#)\
        Ambiente.Consulta("INSERT INTO [ConsultaSQL] ([TituloSQL], [SubTituloSQL], [ModoExibicaoSQL], [ConsultaSQL], [GrupoSQL], [ContarSQL]) VALUES ('" & Titulo & "', 'Loja (#TX_LOJA#)', 0, " &
                          "'SELECT [Código Loja], [NOME LOJA] FROM [Lojas] WHERE [Código Loja] >= \(#TX_LOJA#)\ AND [NOME LOJA] LIKE |ZZ LOJA%| ORDER BY [Código Loja]', 'TESTE', 'NOME LOJA')")
    End Sub

    Private Const TituloNovo As String = "ZZ RELATORIO NOVO"

    Private Sub Limpa()
        Ambiente.Consulta("DELETE FROM [Lojas] WHERE [Código Loja] IN (9901, 9902, 9903); DELETE FROM [ConsultaSQL] WHERE [TituloSQL] IN ('" & Titulo & "', '" & TituloNovo & "')")
    End Sub

    ' the message box's answer: the button with one of the texts (Yes/No as Mono names them), else OK
    Private Shared Sub Responde(ByVal caixa As Form, ParamArray textos As String())
        Dim botao = caixa.Controls.Cast(Of Control)().OfType(Of Button)().FirstOrDefault(Function(b) textos.Contains(b.Text.Replace("&", "")))
        If botao IsNot Nothing Then botao.PerformClick() Else caixa.Close()
    End Sub

    ' A new report typed in the builder is saved (its quotes as "|", as Meus Relatórios reads it back)
    <Fact>
    Public Sub ConstrutorGravaNovoRelatorio()
        ' the builder is the master user's (9999) only
        Config.ConfigUsuarioCodigo = "9999"
        Config.ConfigUsuarioNome = "MASTER"
        Modulo("ConfigUsuarioCodigo", "9999")
        Modulo("ConfigUsuarioNome", "MASTER")
        Dim etapa As Integer = 0
        Dim grupo As String = Nothing
        Dim perguntas As New List(Of String)
        Dim espera As Integer = 0
        Dim relogio As New Timer With {.Interval = 200}
        AddHandler relogio.Tick,
            Sub()
                ' a flow that went wrong ends after about 30 s instead of waiting on a window
                espera += 1
                If espera > 150 Then
                    For Each f As Form In Application.OpenForms.Cast(Of Form)().ToList()
                        f.Close()
                    Next
                    Return
                End If
                For Each f As Form In Application.OpenForms.Cast(Of Form)().ToList()
                    If f.GetType().Name = "MessageBoxForm" Then
                        Dim texto = String.Join("|", f.GetType().GetFields(BindingFlags.Instance Or BindingFlags.NonPublic).Where(Function(x) x.FieldType Is GetType(String)).Select(Function(x) CStr(x.GetValue(f))))
                        perguntas.Add(texto)
                        If texto.Contains("mais fichas") Then Responde(f, "No", "Não") Else Responde(f, "Yes", "Sim")
                    ElseIf f.GetType().Name = "FRM_GR_Construtor" Then
                        Dim novo = CType(Membro(f, "btnMenuNovo"), DevExpress.XtraBars.BarItem)
                        Select Case etapa
                            Case 0
                                etapa = 1
                                f.BeginInvoke(New Action(Sub() novo.PerformClick()))
                            Case 1
                                etapa = 2
                                CType(Membro(f, "txtTitulo"), Control).Text = TituloNovo
                                CType(Membro(f, "txtSQL"), Control).Text = "SELECT [NOME LOJA] FROM [Lojas] WHERE [NOME LOJA] LIKE 'ZZ%'"
                                CType(Membro(f, "cbExibicao"), ComboBox).SelectedIndex = 3
                                CType(Membro(f, "cbGrupo"), ComboBox).SelectedIndex = 0
                                grupo = CType(Membro(f, "cbGrupo"), ComboBox).Text
                                f.BeginInvoke(New Action(Sub() novo.PerformClick()))
                            Case 2
                                If Not CBool(Membro(f, "VariavelGravacao")) Then
                                    etapa = 3
                                    f.BeginInvoke(New Action(Sub() CType(Membro(f, "btnFim"), DevExpress.XtraBars.BarItem).PerformClick()))
                                End If
                        End Select
                    End If
                Next
            End Sub
        relogio.Start()
        Dim tela = Assembly045.GetType("GeradorDeRelatorios.FuncoesDados").GetMethod("TelaConstrutorRelatorio")
        Dim ok = CBool(tela.Invoke(Nothing, {False, False}))
        relogio.Dispose()

        Assert.True(ok, String.Join(" / ", perguntas))
        Dim linha = Ambiente.Consulta("SELECT [ConsultaSQL], [ModoExibicaoSQL], [GrupoSQL], [Operador] FROM [ConsultaSQL] WHERE [TituloSQL] = '" & TituloNovo & "'").Rows.Cast(Of DataRow)().Single()
        Assert.Equal("SELECT [NOME LOJA] FROM [LOJAS] WHERE [NOME LOJA] LIKE |ZZ%|", CStr(linha(0)))
        Assert.Equal(3, CInt(linha(1)))
        Assert.Equal(grupo.ToUpper(), CStr(linha(2)))
        Assert.Equal("MASTER", CStr(linha(3)))
    End Sub

    Public Sub Dispose() Implements IDisposable.Dispose
        Limpa()
    End Sub

    Private Shared Function Membro(ByVal objeto As Object, ByVal nome As String) As Object
        Dim tipo = objeto.GetType()
        Dim p = tipo.GetProperty(nome, BindingFlags.Instance Or BindingFlags.NonPublic Or BindingFlags.Public)
        If p IsNot Nothing Then Return p.GetValue(objeto)
        Return tipo.GetField(nome, BindingFlags.Instance Or BindingFlags.NonPublic Or BindingFlags.Public).GetValue(objeto)
    End Function

    Private Sub Modulo(ByVal nome As String, ByVal valor As Object)
        Assembly045.GetType("GeradorDeRelatorios.Modulo").GetField(nome).SetValue(Nothing, valor)
    End Sub

    ' Pick the report, type its parameter, run it: the viewer shows the seeded rows
    <Fact>
    Public Sub RelatorioComParametroMostraAsLinhas()
        ' the operator 054 passes on its command line (FRM_GR_MenuPrincipal.ExcutaNormal)
        Config.ConfigUsuarioCodigo = "1"
        Config.ConfigUsuarioNome = "ADMINISTRADOR"
        Modulo("ConfigUsuarioCodigo", "1")
        Modulo("ConfigUsuarioNome", "ADMINISTRADOR")

        Dim executado, digitado As Boolean
        Dim lojas As New List(Of String)
        Dim contagem As String = Nothing, subtitulo As String = Nothing
        Dim mensagens As New List(Of String)
        Dim espera As Integer = 0
        Dim relogio As New Timer With {.Interval = 200}
        AddHandler relogio.Tick,
            Sub()
                ' a flow that went wrong ends after about 30 s instead of waiting on a window
                espera += 1
                If espera > 150 Then
                    For Each f As Form In Application.OpenForms.Cast(Of Form)().ToList()
                        f.Close()
                    Next
                    Return
                End If
                For Each f As Form In Application.OpenForms.Cast(Of Form)().ToList()
                    Select Case f.GetType().Name
                        Case "FRM_GR_Visualizador_Relatorio"
                            If lojas.Count = 0 Then
                                Dim vista = CType(Membro(f, "GridView1"), DevExpress.XtraGrid.Views.Grid.GridView)
                                For i = 0 To vista.DataRowCount - 1
                                    lojas.Add(CStr(vista.GetRowCellValue(i, "NOME LOJA")))
                                Next
                                contagem = vista.Columns.ColumnByFieldName("NOME LOJA").SummaryText
                                subtitulo = CType(Membro(f, "lblSubTitulo"), Control).Text
                                f.Close()
                            End If
                        Case "FRM_GR_Execute"
                            If Not digitado Then
                                digitado = True
                                Dim loja = f.Controls.Cast(Of Control)().First(Function(c) c.Name = "TX_LOJA")
                                loja.Text = "9902"
                                f.BeginInvoke(New Action(Sub() CType(Membro(f, "btnMenuImprime"), DevExpress.XtraBars.BarItem).PerformClick()))
                            End If
                        Case "FRM_GR_Relatorios"
                            If Not executado Then
                                executado = True
                                Dim vista = CType(Membro(f, "GridView1"), DevExpress.XtraGrid.Views.Grid.GridView)
                                For i = 0 To vista.DataRowCount - 1
                                    If CStr(vista.GetRowCellValue(i, "TituloSQL")) = Titulo Then vista.FocusedRowHandle = i
                                Next
                                f.BeginInvoke(New Action(Sub() CType(Membro(f, "btnMenuExecutar"), DevExpress.XtraBars.BarItem).PerformClick()))
                            ElseIf lojas.Count > 0 AndAlso Not Application.OpenForms.Cast(Of Form)().Any(Function(x) x.GetType().Name = "FRM_GR_Visualizador_Relatorio") Then
                                f.Close()
                            End If
                        Case "MessageBoxForm"
                            mensagens.Add(String.Join("|", f.GetType().GetFields(BindingFlags.Instance Or BindingFlags.NonPublic).Where(Function(x) x.FieldType Is GetType(String)).Select(Function(x) CStr(x.GetValue(f)))))
                            f.Close()
                    End Select
                Next
            End Sub
        relogio.Start()
        Dim tela = Assembly045.GetType("GeradorDeRelatorios.FuncoesDados").GetMethod("TelaConstrutorMeusRelatorios")
        Dim ok = CBool(tela.Invoke(Nothing, {False, False}))
        relogio.Dispose()

        Assert.Empty(mensagens)
        Assert.True(ok)
        Assert.Equal({"ZZ LOJA DOIS", "ZZ LOJA TRES"}, lojas)
        Assert.Equal("2", contagem)
        Assert.Equal("Loja 9902", subtitulo)
    End Sub

    ' The operator's password: a wrong one is refused, the right one lets the operator in
    <Fact>
    Public Sub SenhaDoOperadorConfere()
        Dim anterior = Ambiente.Consulta("SELECT [Senha] FROM [Funcionários] WHERE [Código Funcionário] = 1").Rows(0)(0)
        Try
            Ambiente.Consulta("UPDATE [Funcionários] SET [Senha] = '" & (New ClasseSegurancaInterna).CriptografaMisterChef("4321", True) & "' WHERE [Código Funcionário] = 1")
            Dim abertura = Assembly045.GetType("GeradorDeRelatorios.Modulo").GetMethod("sistemaAbertura")
            Dim aceito As Boolean = True
            Dim mensagens = Ambiente.FechandoMensagens(Sub() aceito = CBool(abertura.Invoke(Nothing, {"VISUALIZA RELATORIOS GERADOS", "1", "1234", False, "", "Visualizar"})))
            Assert.False(aceito)
            Assert.Contains(mensagens, Function(m) m.Contains("Acesso negado"))
            mensagens = Ambiente.FechandoMensagens(Sub() aceito = CBool(abertura.Invoke(Nothing, {"VISUALIZA RELATORIOS GERADOS", "1", "4321", False, "", "Visualizar"})))
            Assert.True(aceito, String.Join(" / ", mensagens))
        Finally
            Ambiente.Consulta("UPDATE [Funcionários] SET [Senha] = " & If(IsDBNull(anterior), "NULL", "'" & CStr(anterior).Replace("'", "''") & "'") & " WHERE [Código Funcionário] = 1")
        End Try
    End Sub

End Class
