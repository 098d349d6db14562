Imports System.IO
Imports System.Windows.Forms
Imports Xunit

''' <summary>
''' The till's Menu Fiscal (036's TaldaviaMenuFiscal), as the counter sale screen hands it the
''' library, the ECF and the ECF's state when it pops up.
''' </summary>
Public Class MenuFiscalCaixaTests
    Implements IDisposable

    Public Sub New()
        Tela.Retaguarda()
    End Sub

    Public Sub Dispose() Implements IDisposable.Dispose
        ComCLS.UsandoECF = False
        Tela.Fim()
    End Sub

    ' Movimento por ECF: the ECF chosen among [ECFs] and a day give the ECF's movement
    ' file (R01 with the ECF's serial), written to C:\Ms\SelleRioNet\PAF
    <Fact>
    Public Sub MovimentoPorEcfEmArquivo()
        Ambiente.Consulta("DELETE FROM [ECFs] WHERE [Numero ECF] = 36; INSERT INTO [ECFs] ([Numero ECF], [SERIE ECF], [modelo ecf], [marca ecf], [tipo ecf], [versao do sb], [DATA/HORA INSTALACAO SB], [Cnpj], [IE], [Nº Caixa]) VALUES (36, 'BE091010100036000004', 'MP-4000 TH FI', 'BEMATECH', 'ECF-IF', '01.00.02', '2026-01-05 10:00', '11222333000181', '123456789', 1)")
        ' the PAF-ECF's developer row, as the launcher's start writes it
        Dim semPaf = CInt(Ambiente.Consulta("SELECT COUNT(*) FROM [CAD_PAFECF]").Rows(0)(0)) = 0
        ComCLS.GravaDadosPAFECF("0123456789ABCDEF0123456789ABCDEF")
        Dim pasta = "C:/Ms/SelleRioNet/PAF"
        If Directory.Exists(pasta) Then Directory.Delete(pasta, True)
        Dim menu As New MenuPAF.TaldaviaMenuFiscal
        menu.ComCLS = ComCLS
        menu.UsarECF = UsarECF
        menu.ExibirItensECF = True
        ComCLS.UsandoECF = True
        menu.GetType().GetMethod("cboMenuPaf_ItemPress", Flags).Invoke(menu, {Nothing, Nothing})
        Dim mensagens As New List(Of String)
        Dim relogio As New Timer With {.Interval = 150}
        AddHandler relogio.Tick, Sub()
                                     For Each f In Application.OpenForms.Cast(Of Form)().ToList()
                                         Select Case f.GetType().Name
                                             Case "MessageBoxForm"
                                                 mensagens.Add(CStr(Membro(f, "msgbox_text")))
                                                 f.Close()
                                             Case "FRM_Cadastro_ECF"
                                                 Dim lista = CType(Membro(f, "lstECF"), ListView)
                                                 lista.Items.Cast(Of ListViewItem)().Single(Function(i) i.Text = "36").Selected = True
                                                 f.GetType().GetMethod("btnSeleciona_Click", Flags).Invoke(f, {Nothing, EventArgs.Empty})
                                             Case "FRM_Periodo"
                                                 Dim fim = CType(Membro(f, "txtData2"), Control)
                                                 CType(Membro(f, "txtData1"), Control).Text = Now.ToShortDateString()
                                                 fim.Text = Now.ToShortDateString()
                                                 f.GetType().GetMethod("txtData2_KeyDown", Flags).Invoke(f, {fim, New KeyEventArgs(Keys.Enter)})
                                         End Select
                                     Next
                                 End Sub
        relogio.Start()
        Try
            menu.GetType().GetMethod("btnMenuFiscalMovimentoECF_itemClick", Flags).Invoke(menu, {Nothing, EventArgs.Empty})
        Finally
            relogio.Dispose()
            Ambiente.Consulta("DELETE FROM [ECFs] WHERE [Numero ECF] = 36" & If(semPaf, "; DELETE FROM [CAD_PAFECF]", ""))
        End Try
        Assert.True(Directory.Exists(pasta), String.Join(" / ", mensagens))
        Dim linhas = File.ReadAllLines(Directory.GetFiles(pasta).Single())
        Assert.StartsWith("R01BE091010100036000004", linhas.First())
    End Sub

    ' One click on LMFC › Período de Data runs its item once: with the PAF-ECF not started,
    ' its warning shows once
    <Fact>
    Public Sub LmfcPorDataRodaUmaVezPorClique()
        Dim menu As New MenuPAF.TaldaviaMenuFiscal
        menu.ComCLS = ComCLS
        menu.ExibirItensECF = False
        menu.EmetiuZ = False
        Dim mensagens = Fiscal3Tests.Mensagens(Sub() CType(Membro(menu, "btnMenuFiscalLMFCData"), DevExpress.XtraBars.BarButtonItem).PerformClick())
        Assert.Equal({"PAF-ECF NÃO INICIADO"}, mensagens)
    End Sub

End Class
