Imports ClassesMisterChefNet
Imports ClassesMisterChefNet.Configuracoes
Imports Xunit

Public Class FiscalTests

    <Fact>
    Public Sub CamposSintegraENomeCotepe()
        Ambiente.Prepara()
        Dim cls As New ClasseFuncoesGerais
        ' a Sintegra record is built from fixed-width fields: text padded right, amounts with
        ' implied cents and quantities with three implied decimals, zero-padded left
        Dim linha As String = "60" & cls.SintegraCampoString("60", "Modelo", "2D", 2) &
                              cls.SintegraCampoNumero("60", "Valor", "1.234,5", 12) &
                              cls.SintegraCampoNumero("60", "Inteiro", "15", 6) &
                              cls.SintegraCampoQtde("60", "Quantidade", "2,5", 8)
        Assert.Equal("602D000000123450000015" & "00002500", linha)
        ' the COTEPE file name packs the date one character per part (25 -> P, 12 -> C, 26 -> Q)
        Assert.Equal("EPSON654321.PCQ", cls.MontaNomeArquivoCotepe("EPSON", "EP0987654321", "EPSON", "25/12/2026"))
        Assert.Null(cls.MontaNomeArquivoCotepe("BEMATECH", "BE01", "BEMATECH MP4200", "25/12/2026"))
    End Sub

    <Fact>
    Public Sub LogDoEcfGravado()
        Ambiente.Prepara()
        Ambiente.Consulta("DELETE FROM [Log ECF]")
        Dim cls As New ClasseFuncoesGerais
        Assert.True(cls.GravaLogbdECF(Config.ConexaoDados, False))
        Assert.Equal(0, CInt(Ambiente.Consulta("SELECT [Código] FROM [Log ECF]").Rows(0)(0)))
    End Sub

    <Fact>
    Public Sub CorrecaoDosDescontosFechaSuasConexoes()
        Ambiente.Prepara()
        Dim sessoes As Func(Of Integer) = Function() CInt(Ambiente.Consulta("SELECT COUNT(*) FROM master..sysprocesses").Rows(0)(0))
        Dim cls As New ClasseFuncoesGerais
        Dim antes As Integer = sessoes()
        For i As Integer = 1 To 3
            cls.ExecutaProcDesconto(#12/1/2026#, #12/14/2026#, "1")
        Next
        ' the server ends a session shortly after its client closes it
        For i As Integer = 1 To 50
            If sessoes() <= antes Then Exit For
            Threading.Thread.Sleep(100)
        Next
        Assert.Equal(antes, sessoes())
    End Sub

End Class
