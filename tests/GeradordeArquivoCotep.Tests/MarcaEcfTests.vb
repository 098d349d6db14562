Imports System.Reflection
Imports System.Windows.Forms
Imports Xunit

''' <summary>
''' The CAT-52 generator's main form (FRM_Principal) past its licence check: its Load reads the
''' settings and opens the screen of the ECF brand they name.
''' </summary>
Public Class MarcaEcfTests

    ' A BEMATECH MP20 in the peripherals' settings ([Configurações Periféricos].[Modelo
    ' ECF]) opens the Bematech screen, the one the models of that brand share, and leaves the model
    ' as the settings hold it
    <Fact>
    Public Sub MarcaDoEcfDasConfiguracoes()
        Ambiente.Prepara()
        Dim anterior = Ambiente.Consulta("SELECT [Modelo ECF] FROM [Configurações Periféricos]").Rows(0)(0)
        Ambiente.Consulta("UPDATE [Configurações Periféricos] SET [Modelo ECF] = 'BEMATECH MP20'")
        ' the form as its constructor leaves it once the licence has passed (the check itself ends the
        ' process without a licence)
        Dim tipo = GetType(Gerador_de_Arquivo_Cotep.FRM_Principal)
        Dim tela = CType(Runtime.Serialization.FormatterServices.GetUninitializedObject(tipo), Form)
        GetType(Form).GetConstructor(Type.EmptyTypes).Invoke(tela, Nothing)
        tipo.GetMethod("InitializeComponent", BindingFlags.Instance Or BindingFlags.NonPublic).Invoke(tela, Nothing)
        Dim abertas As New List(Of String)
        Dim relogio As New Timer With {.Interval = 200}
        AddHandler relogio.Tick, Sub()
                                     For Each f In Application.OpenForms.Cast(Of Form)().Where(Function(x) x.Modal).ToList()
                                         abertas.Add(f.GetType().Name & " " & CStr(f.GetType().GetField("msgbox_text", BindingFlags.Instance Or BindingFlags.NonPublic)?.GetValue(f)))
                                         f.Close()
                                     Next
                                 End Sub
        relogio.Start()
        Try
            tipo.GetMethod("FRM_Principal_Load", BindingFlags.Instance Or BindingFlags.NonPublic).Invoke(tela, {tela, EventArgs.Empty})
        Finally
            relogio.Dispose()
            Ambiente.Consulta("UPDATE [Configurações Periféricos] SET [Modelo ECF] = " & If(IsDBNull(anterior), "NULL", "'" & CStr(anterior) & "'"))
        End Try
        Assert.Equal({"FRM_Bematech "}, abertas)
        Assert.Equal("BEMATECH MP20", Config.Config_Perifericos_Modelo_ECF)
        tela.Dispose()
    End Sub

End Class
