Imports System.Reflection
Imports System.Windows.Forms
Imports Xunit

''' <summary>
''' The register: opened with a float, a cash drop, closed; its rows in [Abertura
''' Caixa], [Sangrias] and [Fechamento de Caixa].
''' </summary>
Public Class CaixaTests
    Implements IDisposable

    Public Sub New()
        Ambiente.Prepara()
        Assert.True(Config.DefineModoSistema({"MisterChefNet.exe", "RETAGUARDA"}))
        Assert.True(ComCLS.ConfiguracaoMrCHEF(True, False))
        Licenca_Office = True
        ClassesMisterChefNet.ClasseFuncoesGerais.ConfigLoja = "1"
        Config.CaixaNumero = "9"
        Config.ConfigUsuarioNome = "ADMINISTRADOR"
        Config.ConfigUsuarioNomeProvisorio = "ADMINISTRADOR"
        Limpa()
    End Sub

    Public Sub Dispose() Implements IDisposable.Dispose
        Limpa()
        Licenca_Office = False
        Config.CaixaNumero = "1"
    End Sub

    Private Shared Sub Limpa()
        Ambiente.Consulta("DELETE FROM [Abertura Caixa] WHERE [Nº Caixa] = 9; DELETE FROM [Abertura Controle]; DELETE FROM [Fechamento de Caixa] WHERE [Nº Caixa] = 9; DELETE FROM [Nº Cupons Zerados] WHERE [Nº Caixa] = 9; DELETE FROM [Recebimentos] WHERE [Operador] = 'TESTE CAIXA'; DELETE FROM [Caixas em Uso] WHERE [Numero Caixa] = 9; DELETE FROM [Caixa Local] WHERE [Nº Cupom] = 99909; DELETE FROM [Contas Fechadas] WHERE [Nº Cupom] = 99909")
    End Sub

    ' The register opens with the float typed on its screen
    <Fact>
    Public Sub AberturaGravaTroco()
        Dim relogio As New Timer With {.Interval = 300}
        AddHandler relogio.Tick, Sub()
                                     For Each tela In Application.OpenForms.OfType(Of FRM_Abertura_Caixa)().Where(Function(f) f.Visible).ToList()
                                         relogio.Stop()
                                         tela.txtTroco.Text = "150,00"
                                         tela.FinalizaAbertura(True)
                                     Next
                                 End Sub
        relogio.Start()
        Dim aberto As Boolean
        Dim mensagens = Respondendo(Sub() aberto = TelaAbreCaixa())
        relogio.Dispose()
        Assert.True(aberto, String.Join(" / ", mensagens))
        Dim linhas = Ambiente.Consulta("SELECT [Troco], [Operador Abertura] FROM [Abertura Caixa] WHERE [Nº Caixa] = 9")
        Assert.Equal(1, linhas.Rows.Count)
        Assert.Equal(150D, CDec(linhas.Rows(0)("Troco")))
    End Sub

    ' the opening refuses a blank float with its own message and writes nothing
    <Fact>
    Public Sub AberturaSemTrocoRecusada()
        Dim relogio As New Timer With {.Interval = 300}
        AddHandler relogio.Tick, Sub()
                                     For Each tela In Application.OpenForms.OfType(Of FRM_Abertura_Caixa)().Where(Function(f) f.Visible).ToList()
                                         relogio.Stop()
                                         tela.txtTroco.Text = ""
                                         tela.FinalizaAbertura(True)
                                         tela.Close()
                                     Next
                                 End Sub
        relogio.Start()
        Dim aberto As Boolean = True
        Dim mensagens = Respondendo(Sub() aberto = TelaAbreCaixa())
        relogio.Dispose()
        Assert.False(aberto)
        Assert.Contains(mensagens, Function(m) m.Contains("coloque o valor do troco"))
        Assert.Equal(0, Ambiente.Consulta("SELECT * FROM [Abertura Caixa] WHERE [Nº Caixa] = 9").Rows.Count)
    End Sub

    ' A cash drop asks its reason and is recorded as the register's payment "SANGRIA DINHEIRO"
    <Fact>
    Public Sub SangriaGravaComMotivo()
        Ambiente.Consulta("INSERT INTO [Abertura Caixa] ([Data/Hora Abertura], [Troco], [Operador Abertura], [Período Abertura], [Nº Caixa]) VALUES (DATEADD(minute, -5, GETDATE()), 100, 'TESTE CAIXA', '1', 9)")
        Config.ConfigUsuarioNomeProvisorio = "TESTE CAIXA"
        Dim relogio As New Timer With {.Interval = 300}
        AddHandler relogio.Tick, Sub()
                                     For Each tela In Application.OpenForms.OfType(Of FRM_Motivo_Padrao)().Where(Function(f) f.Visible).ToList()
                                         relogio.Stop()
                                         CType(Membro(tela, "txtMotivo"), Control).Text = "TESTE SANGRIA"
                                         GetType(FRM_Motivo_Padrao).GetMethod("EnterInput", BindingFlags.Instance Or BindingFlags.NonPublic).Invoke(tela, Nothing)
                                     Next
                                 End Sub
        relogio.Start()
        Dim feita As Boolean
        Dim mensagens = Respondendo(Sub() feita = CaixaRealizaSangria(Config.ConexaoDadosLocal, Config.ConexaoDados, "40,00", "Balcão", True, "DINHEIRO", False, ""))
        relogio.Dispose()
        Assert.True(feita, String.Join(" / ", mensagens))
        Dim linhas = Ambiente.Consulta("SELECT [Valor Líquido] FROM [Recebimentos] WHERE [Operador] = 'TESTE CAIXA' AND [Tipo Pagamento] = 'SANGRIA DINHEIRO'")
        Assert.Equal(1, linhas.Rows.Count)
        Assert.Equal(40D, CDec(linhas.Rows(0)(0)))
    End Sub

    ' The closing moves the register's tables from the till's database to the server's (TabelasMovimentoInsertALL)
    ' The closing records the register's closing, finalised, and closes its opening
    <Fact>
    Public Sub FechamentoGravaEFinaliza()
        Ambiente.Consulta("Execute Abertura_Caixa_Inserir '" & Now.AddMinutes(-5).ToString("yyyy-MM-dd HH:mm:ss") & "', 0, 120, 'TESTE CAIXA', 1, 9, '" & Config.ConsultaNomePC.Replace("'", "''") & "'")
        ' the folder the installation leaves for the closing tapes
        IO.Directory.CreateDirectory("C:/Ms/MisterChefNet/PDV/Dados/Fechamentos/Impressos")
        Finaliza()
        Dim fechamento = Ambiente.Consulta("SELECT [Nº Fechamento], [Finalizado], [Troco] FROM [Fechamento de Caixa] WHERE [Nº Caixa] = 9")
        Assert.Equal(1, fechamento.Rows.Count)
        Assert.True(CBool(fechamento.Rows(0)("Finalizado")))
        Assert.Equal(120D, CDec(fechamento.Rows(0)("Troco")))
        Dim abertura = Ambiente.Consulta("SELECT [Nº Fechamento] FROM [Abertura Caixa] WHERE [Nº Caixa] = 9 AND [Data/Hora Fechamento] IS NOT NULL")
        Assert.Equal(CInt(fechamento.Rows(0)("Nº Fechamento")), CInt(abertura.Rows(0)(0)))
    End Sub

    ' The closing's expected cash: a cash drop is taken off the cash once, also when the cash
    ' takings show in two rows (one of them a cancellation note)
    <Fact>
    Public Sub FechamentoTiraSangriaUmaVezDoDinheiro()
        Ambiente.Consulta("Execute Abertura_Caixa_Inserir '" & Now.AddMinutes(-5).ToString("yyyy-MM-dd HH:mm:ss") & "', 0, 120, 'TESTE CAIXA', 1, 9, '" & Config.ConsultaNomePC.Replace("'", "''") & "'")
        Ambiente.Consulta("INSERT INTO [Caixa Local] ([Nº Cupom], [tipo pagamento], [valor total], [Valor Apurado], [sangria], [nº caixa], [Loja], [Informativo_Cancelamento]) VALUES (99909, 'DINHEIRO', 100, 0, 0, '9', 1, 0), (99909, 'DINHEIRO', 50, 0, 0, '9', 1, 1), (99909, 'SANGRIA DINHEIRO', 30, 0, 1, '9', 1, 0)")
        Dim tela As New FRM_Fechamento_Caixa_New
        Dim dinheiro As Decimal = -1
        Dim relogio As New Timer With {.Interval = 300}
        AddHandler relogio.Tick, Sub()
                                     If Not tela.Visible Then Return
                                     relogio.Stop()
                                     Dim grade = CType(Membro(tela, "GridView2"), DevExpress.XtraGrid.Views.Grid.GridView)
                                     dinheiro = Enumerable.Range(0, grade.DataRowCount).Where(Function(i) CStr(grade.GetRowCellValue(i, "Tipo Pagamento")) = "DINHEIRO").Sum(Function(i) CDec(grade.GetRowCellValue(i, "Total")))
                                     tela.Close()
                                 End Sub
        relogio.Start()
        Dim mensagens = Respondendo(Sub() tela.ShowDialog())
        relogio.Dispose()
        ' 100 + 50 - 30 here, with what other rows of the till's tables add
        Dim esperado = CDec(Ambiente.Consulta("SELECT (SELECT SUM([valor total]) FROM [Caixa Local] WHERE [tipo pagamento] = 'DINHEIRO') - (SELECT SUM([valor total]) FROM [Caixa Local] WHERE [tipo pagamento] = 'SANGRIA DINHEIRO') - (SELECT ISNULL(SUM([Valor]), 0) FROM [Sangrias Local] WHERE [Tipo Pagamento] = 'DINHEIRO')").Rows(0)(0))
        Assert.True(dinheiro = esperado, dinheiro & " <> " & esperado & ": " & String.Join(" / ", mensagens))
    End Sub

    ' The closing's receipts: a cash drop counted with the cash is received once, in the
    ' DINHEIRO receipt, not again as a receipt of its own
    <Fact>
    Public Sub FechamentoRecebeSangriaUmaVez()
        Ambiente.Consulta("Execute Abertura_Caixa_Inserir '" & Now.AddMinutes(-5).ToString("yyyy-MM-dd HH:mm:ss") & "', 0, 120, 'TESTE CAIXA', 1, 9, '" & Config.ConsultaNomePC.Replace("'", "''") & "'")
        Ambiente.Consulta("INSERT INTO [Caixa Local] ([Nº Cupom], [tipo pagamento], [valor total], [Valor Apurado], [sangria], [nº caixa], [Loja], [Informativo_Cancelamento]) VALUES (99909, 'DINHEIRO', 100, 70, 0, '9', 1, 0), (99909, 'SANGRIA DINHEIRO', 30, 30, 1, '9', 1, 0)")
        IO.Directory.CreateDirectory("C:/Ms/MisterChefNet/PDV/Dados/Fechamentos/Impressos")
        Config.ConfigUsuarioNome = "TESTE CAIXA"
        Finaliza()
        Dim recebido = Ambiente.Consulta("SELECT SUM([Valor Líquido]) FROM [Recebimentos] WHERE [Operador] = 'TESTE CAIXA' AND [Nº Caixa] = 9").Rows(0)(0)
        Assert.Equal(100D, CDec(recebido))
    End Sub

    ' A closing's zipped tape, listed by Caixa ▸ Reimprime Fechamentos, is sent to the
    ' spool again
    <Fact>
    Public Sub ReimpressaoDoFechamentoVaiAoSpool()
        Ambiente.Consulta("Execute Abertura_Caixa_Inserir '" & Now.AddMinutes(-5).ToString("yyyy-MM-dd HH:mm:ss") & "', 0, 120, 'TESTE CAIXA', 1, 9, '" & Config.ConsultaNomePC.Replace("'", "''") & "'")
        IO.Directory.CreateDirectory("C:/Ms/MisterChefNet/PDV/Dados/Fechamentos/Impressos")
        IO.Directory.CreateDirectory("C:/Ms/Spool")
        Dim fechamento As New FRM_Fechamento_Caixa_New
        Dim relogio As New Timer With {.Interval = 300}
        AddHandler relogio.Tick, Sub()
                                     If Not fechamento.Visible Then Return
                                     relogio.Stop()
                                     fechamento.finaliza(True, False)
                                     fechamento.Close()
                                 End Sub
        relogio.Start()
        Respondendo(Sub() fechamento.ShowDialog())
        relogio.Dispose()
        Dim zip = ComCLS.ArquivoTxtFechamentoZip.Replace(".txt", ".zip")
        Assert.True(IO.File.Exists("C:/Ms/MisterChefNet/PDV/Dados/Fechamentos/Impressos/" & zip), zip)
        Dim spool = "C:/Ms/Spool/" & ComCLS.ArquivoTxtFechamentoZip
        If IO.File.Exists(spool) Then IO.File.Delete(spool)
        ' operator 1, with every right
        Config.ConfigUsuarioCodigo = "1"
        Dim mensagens = Tela.Abre(Of Frm_Reimpressao_Caixas)(Sub() TelaReimprimeFechamentosCaixas(False),
            Sub(t)
                Dim grade = CType(Tela.Membro(t, "GridView1"), DevExpress.XtraGrid.Views.Grid.GridView)
                Dim ate = Date.Now.AddSeconds(10)
                While grade.DataRowCount = 0 AndAlso Date.Now < ate
                    Application.DoEvents()
                    Threading.Thread.Sleep(50)
                End While
                Try
                    For i = 0 To grade.DataRowCount - 1
                        If CStr(grade.GetRowCellValue(i, "Arquivo")) = zip Then grade.FocusedRowHandle = i
                    Next
                    Tela.Clica(t, "btnMenuImprimir")
                Finally
                    ' the screen closes only through Fim
                    Tela.Clica(t, "btnFim")
                End Try
            End Sub)
        Assert.Contains("Impressao solicitada !", mensagens)
        Assert.True(IO.File.Exists(spool), String.Join(" / ", mensagens))
    End Sub

    ' In ECF mode: the closing offers the day's Z reduction and asks again before it; the
    ' Z checks the ECF's serial against the licence file, which is absent here, so the ECF is left
    ' untouched with the program's own messages while the register's closing stays recorded
    <Fact>
    Public Sub FechamentoEmECFPedeReducaoZEChecaLicenca()
        Ambiente.Consulta("Execute Abertura_Caixa_Inserir '" & Now.AddMinutes(-5).ToString("yyyy-MM-dd HH:mm:ss") & "', 0, 120, 'TESTE CAIXA', 1, 9, '" & Config.ConsultaNomePC.Replace("'", "''") & "'")
        IO.Directory.CreateDirectory("C:/Ms/MisterChefNet/PDV/Dados/Fechamentos/Impressos")
        ' a register with a Bematech ECF that closes the fiscal day with the register
        Dim modelo = Config.Config_Perifericos_Modelo_ECF, serie = Config.Config_Perifericos_Serie_ECF, emiteZ = Config.Config_Perifericos_EmitirZ_Fechamento_Caixa
        ' its reports on the till printer (no PAF requirement keeping them off it), so the closing
        ' report is printed and the day's Z is what reaches the ECF
        Dim requisitos = Config.dsPafRequisitos
        Dim perifericos = Ambiente.Consulta("SELECT [Modelo ECF], [Emitir Z Fechamento Caixa], [ImprimirRelatoriosImpressoraCaixa] FROM [Configurações Periféricos]").Rows(0)
        ' in the peripherals settings too, which the closing screen loads again
        Ambiente.Consulta("UPDATE [Configurações Periféricos] SET [Modelo ECF] = 'BEMATECH MP4200', [Emitir Z Fechamento Caixa] = 1, [ImprimirRelatoriosImpressoraCaixa] = 1")
        Config.dsPafRequisitos = New DataSet()
        Config.dsPafRequisitos.Tables.Add().Columns.AddRange({New DataColumn("Perfil"), New DataColumn("DscItem")})
        Config.Config_Perifericos_Modelo_ECF = "BEMATECH MP4200"
        Config.Config_Perifericos_Serie_ECF = "BE091010100011234567"
        Config.Config_Perifericos_EmitirZ_Fechamento_Caixa = True
        ComCLS.UsandoECF = True
        Dim antes = If(IO.File.Exists("BemaFI32.txt"), IO.File.ReadAllText("BemaFI32.txt"), "")
        Try
            Dim tela As New FRM_Fechamento_Caixa_New
            Dim fechado As Boolean
            Dim relogio As New Timer With {.Interval = 300}
            AddHandler relogio.Tick, Sub()
                                         If Not tela.Visible Then Return
                                         relogio.Stop()
                                         fechado = tela.finaliza(True, False)
                                         tela.Close()
                                     End Sub
            relogio.Start()
            Dim mensagens = Respondendo(Sub() tela.ShowDialog(), "Redução Z")
            relogio.Dispose()
            Assert.True(fechado, String.Join(" / ", mensagens))
            Assert.Equal(2, mensagens.Where(Function(m) m.Contains("Redução Z deste ECF")).Count())
            Assert.Contains(mensagens, Function(m) m.Contains("Arquivo de licença não encontrado"))
            Assert.Contains(mensagens, Function(m) m.Contains("Erro ao efetuar a redução Z"))
            Assert.DoesNotContain("ReducaoZ|", If(IO.File.Exists("BemaFI32.txt"), IO.File.ReadAllText("BemaFI32.txt"), "").Substring(antes.Length))
            ' the closing is written for this register (its ECF text reloads the settings, which take
            ' the register back from the licence record, so the finishing mark goes to that one)
            Assert.True(Ambiente.Consulta("SELECT 1 FROM [Fechamento de Caixa] WHERE [Nº Caixa] = 9").Rows.Count = 1, String.Join(" / ", mensagens))
        Finally
            ComCLS.UsandoECF = False
            Ambiente.Consulta("UPDATE [Configurações Periféricos] SET [Modelo ECF] = " & Valor(perifericos(0)) & ", [Emitir Z Fechamento Caixa] = " & Valor(perifericos(1)) & ", [ImprimirRelatoriosImpressoraCaixa] = " & Valor(perifericos(2)))
            Config.dsPafRequisitos = requisitos
            Config.Config_Perifericos_Modelo_ECF = modelo
            Config.Config_Perifericos_Serie_ECF = serie
            Config.Config_Perifericos_EmitirZ_Fechamento_Caixa = emiteZ
        End Try
    End Sub

    ' Zerar Cupom (the opening's button) refused at its password screen: the count is not zeroed,
    ' and the closed accounts ([Contas Fechadas]) are kept
    <Fact>
    Public Sub ZerarCupomRecusadoNaSenhaGuardaContasFechadas()
        ' no reading or zeroing today and no register open, so the zeroing reaches its password
        Ambiente.Consulta("DELETE FROM [Nº Cupons Zerados] WHERE [Data Zeramento] >= CONVERT(date, GETDATE()); DELETE FROM [Caixas em Uso]")
        Ambiente.Consulta("INSERT INTO [Contas Fechadas] ([Nº Cupom], [Mesa]) VALUES (99909, 0)")
        Dim zerado As Boolean = True
        ' the password screen is closed unanswered
        Dim mensagens = Tela.Abre(Of FRM_Senha)(Sub() zerado = ZerarNumeroCupom(Config.ConexaoDados, True), Sub(t) Return)
        Assert.False(zerado, String.Join(" / ", mensagens))
        Assert.Equal(1, Ambiente.Consulta("SELECT 1 FROM [Contas Fechadas] WHERE [Nº Cupom] = 99909").Rows.Count)
    End Sub

    ' opens the closing and finalises it as its confirm button does, answering its messages
    Private Shared Sub Finaliza()
        Dim tela As New FRM_Fechamento_Caixa_New
        Dim fechado As Boolean
        Dim relogio As New Timer With {.Interval = 300}
        AddHandler relogio.Tick, Sub()
                                     If Not tela.Visible Then Return
                                     relogio.Stop()
                                     fechado = tela.finaliza(True, False)
                                     tela.Close()
                                 End Sub
        relogio.Start()
        Dim mensagens = Respondendo(Sub() tela.ShowDialog())
        relogio.Dispose()
        Assert.True(fechado, String.Join(" / ", mensagens))
    End Sub

    ' runs acao, answering each message box with its default button (the screens stay open), and
    ' Yes to those whose text holds sim
    Private Shared Function Respondendo(ByVal acao As Action, Optional ByVal sim As String = Nothing) As List(Of String)
        Dim textos As New List(Of String)
        Dim fechador As New Timer With {.Interval = 300}
        AddHandler fechador.Tick, Sub()
                                      For Each f In Application.OpenForms.Cast(Of Form)().Where(Function(x) x.GetType().Name = "MessageBoxForm").ToList()
                                          textos.Add(String.Join("|", f.GetType().GetFields(BindingFlags.Instance Or BindingFlags.NonPublic).Where(Function(x) x.FieldType Is GetType(String)).Select(Function(x) CStr(x.GetValue(f)))))
                                          ' the default button, as Enter answers it
                                          Dim yes = f.Controls.OfType(Of Button)().FirstOrDefault(Function(b) b.DialogResult = DialogResult.Yes)
                                          If sim IsNot Nothing AndAlso yes IsNot Nothing AndAlso textos.Last().Contains(sim) Then
                                              yes.PerformClick()
                                          ElseIf f.AcceptButton IsNot Nothing Then
                                              f.AcceptButton.PerformClick()
                                          Else
                                              f.Close()
                                          End If
                                      Next
                                  End Sub
        fechador.Start()
        Try
            acao()
        Finally
            fechador.Dispose()
        End Try
        Return textos
    End Function

    Private Shared Function Membro(ByVal o As Object, ByVal nome As String) As Object
        Return o.GetType().GetProperty(nome, BindingFlags.Instance Or BindingFlags.NonPublic).GetValue(o)
    End Function
End Class
