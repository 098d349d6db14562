Imports System.Windows.Forms
Imports Xunit

''' <summary>
''' Manutenção ▸ Licenças and Sobre (the till's functions 097 and 106 open the same
''' screens), behind the licence check: what the passed check left is shown.
''' </summary>
Public Class LicencasSobreTests
    Implements IDisposable

    Public Sub New()
        Tela.Retaguarda()
    End Sub

    Public Sub Dispose() Implements IDisposable.Dispose
        Tela.Fim()
    End Sub

    ' Licenças: the licence's owner, this computer's disk key and terminal, and the
    ' modules licensed (here the back office), grouped in the grid
    <Fact>
    Public Sub LicencasListaDadosEModulos()
        Dim proprietario = FuncoesDados.UsarCLS.ConfigProprietarioLicenca
        FuncoesDados.UsarCLS.ConfigProprietarioLicenca = "TESTE J154 LTDA"
        Dim linhas As DataTable = Nothing
        Try
            Tela.Abre(Of FRM_Licencas)(Sub() FuncoesDados.TelaLicenca(),
                                       Sub(t) linhas = CType(CType(Tela.Membro(t, "GridControl1"), DevExpress.XtraGrid.GridControl).DataSource, DataTable))
        Finally
            FuncoesDados.UsarCLS.ConfigProprietarioLicenca = proprietario
        End Try
        Dim valor = Function(grupo As String, descricao As String) linhas.Rows.Cast(Of DataRow)().Single(Function(r) CStr(r("Grupo")) = grupo AndAlso CStr(r("Descrição")) = descricao)("Habilitação")
        Assert.Equal("TESTE J154 LTDA", valor("Dados do cliente", "Proprietário da Licença"))
        Assert.Equal(New SegurancaMisterChef.ClasseCriptografia().RetornaSerialHD(), valor("Computador", "Chave 1"))
        Assert.Equal(FuncoesDados.UsarCLS.TerminalNumero, valor("Computador", "Terminal"))
        Assert.Equal("Sim", valor("Office", "Retaguarda"))
    End Sub

    ' Sobre: the version and the store's CNPJ
    <Fact>
    Public Sub SobreMostraVersaoECnpj()
        Dim cnpj = FuncoesDados.UsarCLS.ConfigCNPJ
        FuncoesDados.UsarCLS.ConfigCNPJ = "11.222.333/0001-54"
        Dim versao As String = "", licenciado As String = ""
        Try
            Tela.Abre(Of FRM_Sobre)(Sub() FuncoesDados.TelaSobre(),
                                    Sub(t)
                                        versao = CType(Tela.Membro(t, "lblVersao"), Label).Text
                                        licenciado = CType(Tela.Membro(t, "lblLicenciado"), Label).Text
                                    End Sub)
        Finally
            FuncoesDados.UsarCLS.ConfigCNPJ = cnpj
        End Try
        Assert.Matches("^Versão \d\d\.\d\d", versao)
        Assert.StartsWith("CNPJ: 11.222.333/0001-54", licenciado)
    End Sub

End Class
