Imports System.Reflection
Imports System.Windows.Forms
Imports Xunit

''' <summary>
''' The fiscal jobs that rest on the procedures of database/MISTERCHEFNET.Fiscal2.sql: the manual
''' invoice pad's numbers (the note identification screen), a note type's CFOP link removed on its
''' screen and the Ato COTEPE ICMS 35/2005 file of a month (report 88), behind the licence check, on rows the test seeds.
''' </summary>
Public Class Fiscal2Tests
    Implements IDisposable

    Public Sub New()
        Tela.Retaguarda()
        Config.CaixaNumero = "9"
        Limpa()
    End Sub

    Public Sub Dispose() Implements IDisposable.Dispose
        Limpa()
        Config.CaixaNumero = "1"
        Tela.Fim()
    End Sub

    Private Shared Sub Limpa()
        Ambiente.Consulta("DELETE FROM [Nº BNF Atual]")
        Ambiente.Consulta("DELETE FROM [TIPONF_CFOP] WHERE [CodigoTipoNota] = 99126")
        Ambiente.Consulta("DELETE FROM [TipoNota] WHERE [Codigo] = 99126")
        Ambiente.Consulta("DELETE FROM [Mapa Resumo] WHERE [Nº Serie ECF] = 'TESTEI26GECF'")
        Ambiente.Consulta("DELETE FROM [ECF Log] WHERE [Nº Serie ECF] = 'TESTEI26GECF'")
        Ambiente.Consulta("DELETE FROM [Caixa] WHERE [ordem nota fiscal] = 99126")
    End Sub

    ' the pad's number: the screen shows the one after the last used and holds it for this register
    ' (another register is refused it); confirming takes it and frees the pad
    <Fact>
    Public Sub BlocoNotasNumeracaoSequencial()
        Config.Config_Geral_Numero_Fim_BNF = "41"
        Config.Config_Geral_Serie_BNF = "D"
        Config.Config_Geral_Subserie_BNF = "1"
        ComCLS.NumeroBNF = ""
        Ambiente.Consulta("Execute BNF_AtualizaUltimoUtilizado 40")
        Dim mostrado As String = ""
        Dim mensagens = Tela.Abre(Of FRM_Nota_Fiscal_Identificacao)(
            Sub() FuncoesDados.TelaNotaFiscalNumero(False),
            Sub(t)
                mostrado = CType(Tela.Membro(t, "txtNumeroBNF"), Control).Text
                Dim preso = Ambiente.Consulta("SELECT [Bloqueado], [Nº Caixa] FROM [Nº BNF Atual] WHERE [Nº BNF Atual] = 40")
                Assert.True(CBool(preso.Rows(0)(0)))
                Assert.Equal(9, CInt(preso.Rows(0)(1)))
                Assert.True(CBool(Ambiente.Consulta("Execute BNF_Captura_Proximo_Numero 8").Rows(0)("Bloqueado")))
                Tela.Clica(t, "btnMenuOk")
            End Sub)
        Assert.Equal("41", mostrado)
        Assert.Equal("41", ComCLS.NumeroBNF)
        Assert.Equal("D", ComCLS.SerieBNF)
        Assert.Equal(0, Ambiente.Consulta("SELECT * FROM [Nº BNF Atual] WHERE [Bloqueado] = 1").Rows.Count)
        Assert.Equal(41L, CLng(Ambiente.Consulta("SELECT MAX([Nº BNF Atual]) FROM [Nº BNF Atual]").Rows(0)(0)))
    End Sub

    ' the note type's CFOP link removed on its screen (its delete, which no item of the tool bar
    ' reaches) leaves the other types' links
    <Fact>
    Public Sub TipoNotaCfopExcluido()
        Ambiente.Consulta("INSERT INTO [TipoNota] ([Codigo], [Descricao], [Saida]) VALUES (99126, 'TESTE I26G REMESSA', 1)")
        Ambiente.Consulta("INSERT INTO [TIPONF_CFOP] ([CodigoTipoNota], [ID_TIPO_NOTA], [NATUREZA_OPERACAO]) VALUES (99126, 99126, 'TESTE I26G')")
        Dim outros = Ambiente.Consulta("SELECT * FROM [TIPONF_CFOP] WHERE ISNULL([CodigoTipoNota], 0) <> 99126").Rows.Count
        Dim excluiu As Boolean
        Dim mensagens = Tela.Abre(Of FRM_Cadastro_Tipo_Nota_CFOP)(
            Sub() FuncoesDados.TelaCadastroTipoNotaCFOP(False, False),
            Sub(t)
                Dim tipos = CType(Tela.Membro(t, "cBoxTipoNota"), ComboBox)
                tipos.SelectedIndex = Enumerable.Range(0, tipos.Items.Count).First(Function(i) Convert.ToString(Tela.Membro(tipos.Items(i), "DisplayMember")) = "99126 - TESTE I26G REMESSA")
                Application.DoEvents()
                excluiu = CBool(GetType(FRM_Cadastro_Tipo_Nota_CFOP).GetMethod("BotaoExcluir", Tela.Flags).Invoke(t, Nothing))
            End Sub)
        Assert.True(excluiu, String.Join(" / ", mensagens))
        Assert.Equal(0, Ambiente.Consulta("SELECT * FROM [TIPONF_CFOP] WHERE [CodigoTipoNota] = 99126").Rows.Count)
        Assert.Equal(outros, Ambiente.Consulta("SELECT * FROM [TIPONF_CFOP] WHERE ISNULL([CodigoTipoNota], 0) <> 99126").Rows.Count)
    End Sub

    ' report 88, the Ato COTEPE ICMS 35/2005 file of a seeded month: the NF-e (C020), the manual
    ' pad's consumer note (C550) and the printer's Z reduction with its ICMS (C600), each on its line
    <Fact>
    Public Sub AtoCotepeArquivoDoMes()
        Ambiente.Consulta("INSERT INTO [Mapa Resumo] ([Nº Serie ECF], [Nº ECF], [Data Movimento], [Nº Loja], [CRZ], [CRO], [COO], [Venda Bruta], [TP 01], [Tipo TP 01], [Base Calculo TP 01]) " &
                          "VALUES ('TESTEI26GECF', 3, '2020-03-10', 1, 120, 2, 5000, '150,00', '18,00', 'T', 100)")
        Ambiente.Consulta("INSERT INTO [ECF Log] ([Nº Serie ECF], [Nº Loja], [coo], [DATA MOVIMENTO], [Data/Hora Emissao], [Cancelado], [SUBTOTAL DOCUMENTO], [Total Documento], [nf-e], [chave_nfe], [Num_Serie_NF], [TipoNota]) " &
                          "VALUES ('TESTEI26GECF', 1, 99126, '2020-03-11', '2020-03-11 10:00', 'N', 30, 30, 1, '35200399126', 1, 1)")
        Ambiente.Consulta("INSERT INTO [Caixa] ([loja], [data caixa], [ordem nota fiscal], [Serie Nota Fiscal], [Subserie Nota Fiscal], [Valor Total], [Sangria], [Repique], [Data Operação]) " &
                          "VALUES (1, '2020-03-12', 99126, 'D', '1', 12.5, 0, 0, '2020-03-12 13:00')")
        ' the taxed CFOP the consumer notes and Z reductions are given, as the settings screen stores it
        Dim cfop = Ambiente.Consulta("SELECT [CFOP Tributado] FROM [Configurações Geral]").Rows(0)(0)
        Ambiente.Consulta("UPDATE [Configurações Geral] SET [CFOP Tributado] = '5102'")
        Dim texto As String = ""
        Dim mensagens = Tela.Abre(Of FRM_Ato_COTEPE_ICMS_35_2005)(
            Sub()
                Dim relatorio As New FRM_Ato_COTEPE_ICMS_35_2005
                relatorio.ShowDialog()
            End Sub,
            Sub(t)
                CType(Tela.Membro(t, "txtDataInicio"), DevExpress.XtraEditors.DateEdit).EditValue = New Date(2020, 3, 1)
                CType(Tela.Membro(t, "txtDataFim"), DevExpress.XtraEditors.DateEdit).EditValue = New Date(2020, 3, 31)
                CType(Tela.Membro(t, "btFiltrar"), Stimulsoft.Controls.StiButton).PerformClick()
                texto = CType(Tela.Membro(t, "txtAtoCotepe"), Control).Text
            End Sub)
        Ambiente.Consulta("UPDATE [Configurações Geral] SET [CFOP Tributado] = " & If(IsDBNull(cfop), "NULL", "'" & cfop & "'"))
        Dim linhas = texto.Split({vbCr, vbLf}, StringSplitOptions.RemoveEmptyEntries)
        Assert.True(linhas.Any(Function(l) l.StartsWith("|C020|") AndAlso l.Contains("|55|") AndAlso l.Contains("|99126|") AndAlso l.Contains("35200399126")), String.Join(" / ", mensagens) & vbLf & texto)
        Assert.Contains(linhas, Function(l) l.StartsWith("|C550|") AndAlso l.Contains("|02|") AndAlso l.Contains("|D|") AndAlso l.Contains("|99126|") AndAlso l.Contains("|12,50|"))
        Assert.Contains(linhas, Function(l) l.StartsWith("|C600|") AndAlso l.Contains("|2D|") AndAlso l.Contains("|TESTEI26GECF|") AndAlso l.Contains("|150,00|") AndAlso l.Contains("|100,00|18,00|"))
    End Sub
End Class
