' Builds and sends the printed slip for a total cancellation of a table, card, counter or delivery
' order. The method starts from a configured print header, adds the order details and the reason,
' and then lists products from two stored procedures (whole items and fractional items) as
' 40-character rows with a running total. Feed, cut and target machine come from the "IMPRESSORA
' <ponto>" section of the given ini file. The text is then written as a spool file on the local or
' a remote machine, or, when ECF printing is active, only converted into TextoCaixaECF.
' CupomTelaBalcao and NomeTelaBalcao must be set before a "Balcão" cancellation.
Imports System.Data.SqlClient
Imports ClassesMisterChefNet.Acesso
Imports System.ServiceProcess
Imports System.Data.OleDb
Imports Util.FileIO
Imports Util.Conversoes.Converters
Imports ClassesMisterChefNet.ClassePublicVariaveis
Imports ClassesMisterChefNet.Configuracoes
Imports ClassesMisterChefNet
Imports Util.Printer.Win32.Imports
Imports ElroTor
Imports Util.UtilizarSistema

Namespace ClassesMisterChefNet
Partial Public Class ClasseFuncoesGerais

    ''' <summary>
    ''' Counter coupon number printed only when OpTela is "Balcão"; callers must assign it before
    ''' the call because the method takes no parameter for it.
    ''' </summary>
    Public CupomTelaBalcao As String
    ''' <summary>
    ''' Customer name printed under the counter coupon in the "Balcão" case, set by the caller like
    ''' CupomTelaBalcao.
    ''' </summary>
    Public NomeTelaBalcao As String

    ''' <summary>
    ''' Returns True once the slip has been spooled or prepared for the ECF. It returns False
    ''' (explicitly, through Exit Function, or after the catch-all message) when the header, the cut
    ''' character or the spool write fails. CEEntrega skips the product lists for orders cancelled
    ''' by the delivery central, and CupomCE adds that central's order number.
    ''' </summary>
    Public Function NumeroImprimeCancelamento(ByVal Conn As String, ByVal PTProducao As String, ByVal ArquivoINI As String, ByVal Mesa As String, ByVal Operador As String, ByVal dtHora As String, ByVal OpTela As String, ByVal Motivo As String, Optional ByVal CEEntrega As Boolean = False, Optional ByVal CupomCE As String = "") As Boolean
        ' Running sum of the printed row totals, later formatted into the "TOTAL DE PRODUTOS"
        ' line.
        Dim RetornoInfo As String = Nothing
        ' Cleared first so a failed call does not leave the previous slip's ECF text behind.
        TextoCaixaECF = Nullo
        Try
            Dim PontoW As String
            Dim Preco As String
            Dim qtde As String
            Dim total As String
            Dim produto As String
            Dim i As Integer
            Dim ContarInteiros As Integer
            Dim ds As DataSet
            Dim Textocortar As String
            ' The header is built before anything else; an empty result is treated below as an
            ' unreadable ini file.
            Dim CabecalhoPaf = MontaCabecalhoArquivoImpressao(ArquivoINI, PTProducao, Config.TerminalNumero)
            Dim CabecalhoExpandido As String = ""

            ' Font loading errors are swallowed so a cancellation slip can still print with
            ' whatever font state exists.
            Try
                Call CarregaFonteImpressao(Conn, PTProducao, ArquivoINI, Config.TerminalNumero)
            Catch ex As Exception

            End Try

            ' When the ini path does not contain "Misterchefnet.ini" (case-insensitive) the
            ' failure is silent and False is returned; otherwise the user sees a message box and
            ' Exit Function also yields False. The same pattern repeats for the cut and spool
            ' errors.
            If CabecalhoPaf = "" Then
                If InStr(UCase(ArquivoINI), UCase("Misterchefnet.ini")) = 0 Then
                    Return False
                Else
                    MsgBox("Erro ao ler arquivo " & ArquivoINI & " de impressão do ponto: " & PTProducao, MsgBoxStyle.Critical, "Erro de impressora")
                    Exit Function
                End If
            End If
            ds = New DataSet
            ' Every separator is 40 characters, the slip width that the fixed column sizes below
            ' add up to (12+7+10+11).
            CabecalhoExpandido = CabecalhoExpandido & Normal & "========================================" & PulaLinhaImpressao
            CabecalhoExpandido = CabecalhoExpandido & Expandido & " CANCELAMENTO TOTAL " & PulaLinhaImpressao
            CabecalhoExpandido = CabecalhoExpandido & Normal & "========================================" & PulaLinhaImpressao
            ' Only the four listed screen names add an identification line; any other OpTela value
            ' prints no table, card or order number.
            Select Case OpTela
                Case "Mesa"
                    CabecalhoExpandido = CabecalhoExpandido & Expandido & "Mesa: " & Mesa & PulaLinhaImpressao
                Case "Cartão"
                    CabecalhoExpandido = CabecalhoExpandido & Expandido & "Cartao: " & Mesa & PulaLinhaImpressao
                Case "Balcão"
                    CabecalhoExpandido = CabecalhoExpandido & Expandido & "Cupom Balcao: " & CupomTelaBalcao & PulaLinhaImpressao
                    CabecalhoExpandido = CabecalhoExpandido & Normal & "Nome: " & NomeTelaBalcao & PulaLinhaImpressao
                Case "Entrega"
                    CabecalhoExpandido = CabecalhoExpandido & Expandido & "Pedido: " & CupomEntrega & PulaLinhaImpressao
                    If CupomCE <> "" Then CabecalhoExpandido = CabecalhoExpandido & Normal & "Pedido Central: " & CupomCE & PulaLinhaImpressao
            End Select
            CabecalhoExpandido = CabecalhoExpandido & Normal & "Operador: " & Operador & PulaLinhaImpressao
            CabecalhoExpandido = CabecalhoExpandido & Normal & dtHora & PulaLinhaImpressao
            CabecalhoExpandido = CabecalhoExpandido & Normal & "Motivo: " & Motivo & PulaLinhaImpressao
            CabecalhoExpandido = CabecalhoExpandido & Normal & "========================================" & PulaLinhaImpressao
            CabecalhoExpandido = CabecalhoExpandido & Normal & "PRODUTO        QTDE VALOR UN.      VALOR" & PulaLinhaImpressao
            CabecalhoExpandido = CabecalhoExpandido & Normal & "========================================" & PulaLinhaImpressao
            ContarInteiros = 0
            ' Delivery-central cancellations print a notice instead of products and jump past both
            ' listings, so no product total line appears.
            If CEEntrega = True Then
                CabecalhoExpandido = CabecalhoExpandido & Normal & Space(1) & PulaLinhaImpressao
                CabecalhoExpandido = CabecalhoExpandido & Normal & "     Nao ha produto, cancelado pela     " & PulaLinhaImpressao
                CabecalhoExpandido = CabecalhoExpandido & Normal & "          central de entregas.          " & PulaLinhaImpressao
                CabecalhoExpandido = CabecalhoExpandido & Normal & Space(1) & PulaLinhaImpressao
                CabecalhoExpandido = CabecalhoExpandido & Normal & "==============================F9========" & PulaLinhaImpressao
                GoTo PulouProduto
            End If
            Try
                ds.Dispose()
            Catch EXCECAO As Exception

            End Try
            ' Whole (non-fractional) items of the table; the config flag decides whether
            ' zero-price items are included.
            ds = RetornaDataSet(Conn, "Execute Fechamento_Conta_Seleciona_Produtos " & crtNumero(Mesa) & "," & Formata_Booelano_Dados(Config.Config_Conta_Imprimir_Produtos_Preco_Zero), False, True)
            For i = 0 To ds.Tables(0).Rows.Count - 1
                If IsDBNull(ds.Tables(0).Rows(i).Item("Nome Produto")) = True Then
                    produto = VazioTxt
                Else
                    produto = Formata_Texto_Fixo(ds.Tables(0).Rows(i).Item("Nome Produto"), 12, 1)
                End If
                If IsDBNull(ds.Tables(0).Rows(i).Item("Quantidade")) = True Then
                    qtde = VazioTxt
                Else
                    qtde = Formata_Texto_Fixo(FormataQTDE(ds.Tables(0).Rows(i).Item("Quantidade")), 7, 3)
                End If
                If IsDBNull(ds.Tables(0).Rows(i).Item("Preço")) = True Then
                    Preco = VazioTxt
                Else
                    Preco = Formata_Texto_Fixo(FormataPreco(ds.Tables(0).Rows(i).Item("Preço")), 10, 3)
                End If
                If qtde = "" Or Preco = "" Then
                    total = VazioTxt
                Else
                    ' The total is recomputed from the already formatted quantity and price text,
                    ' parsed back with CDbl2; e.g. quantity 2 and price 3,50 give 7,00 in an
                    ' 11-character column.
                    total = Formata_Texto_Fixo(FormataPreco(CDbl2(qtde) * CDbl2(Preco)), 11, 3)
                End If
                If CabecalhoExpandido <> "" Then
                    CabecalhoExpandido = CabecalhoExpandido & Normal & produto & qtde & Preco & total & PulaLinhaImpressao
                Else
                    CabecalhoExpandido = CabecalhoExpandido & Normal & produto & qtde & Preco & total & PulaLinhaImpressao
                End If

                ' Both branches add the row total to the running sum, so every whole-item row
                ' counts.
                If CDbl2(total) = 0 Then
                    RetornoInfo = RetornoInfo + CDbl2(total)
                Else
                    RetornoInfo = RetornoInfo + CDbl2(total)
                End If
            Next
            Try
                ds.Dispose()
            Catch EXCECAO As Exception

            End Try
            ' Second pass lists fractional items for the same table with the same zero-price flag.
            ds = CarregaGridTotal(Conn, "Execute Fechamento_Conta_Seleciona_Produtos_Fracionados " & Formata_Numerico_Dados(Mesa) & "," & Formata_Booelano_Dados(Config.Config_Conta_Imprimir_Produtos_Preco_Zero), False)
            For i = 0 To ds.Tables(0).Rows.Count - 1
                If IsDBNull(ds.Tables(0).Rows(i).Item("Nome Produto")) = True Then
                    produto = VazioTxt
                Else
                    produto = Formata_Texto_Fixo(ds.Tables(0).Rows(i).Item("Nome Produto"), 12, 1)
                End If
                If IsDBNull(ds.Tables(0).Rows(i).Item("Quantidade")) = True Then
                    qtde = VazioTxt
                Else
                    qtde = Formata_Texto_Fixo(FormataQTDE(ds.Tables(0).Rows(i).Item("Quantidade")), 7, 3)
                End If
                ' Fractions are priced normally when the highest-price rule is off or the row is
                ' not a fraction (ID_FRACAO 0), using the raw quantity times the formatted price.
                If Not Config.Config_Vendas_Cobrar_Fracoes_Pelo_Preco_Maior Or ds.Tables(0).Rows(i).Item("ID_FRACAO") = 0 Then
                    Preco = Formata_Texto_Fixo(FormataPreco(ds.Tables(0).Rows(i).Item("Preço")), 10, 3)
                    total = Formata_Texto_Fixo(FormataPreco(CDbl2(ds.Tables(0).Rows(i).Item("Quantidade")) * CDbl2(Preco)), 11, 3)
                Else
                    ' Under the highest-price rule, rows sharing a "Contador Inteiros" value form
                    ' one whole item: only the first row of a run shows the item price in the
                    ' total column. For example, counters 1,1,2 print a price on the first and
                    ' third rows and leave the second blank.
                    If IsDBNull(ds.Tables(0).Rows(i).Item("Contador Inteiros")) OrElse ContarInteiros <> ds.Tables(0).Rows(i).Item("Contador Inteiros") Then
                        Preco = Formata_Texto_Fixo(Space(1), 10, 1)
                        total = Formata_Texto_Fixo(FormataPreco(ds.Tables(0).Rows(i).Item("Preço")), 11, 3)
                    Else
                        Preco = Formata_Texto_Fixo(Space(1), 10, 1)
                        total = Formata_Texto_Fixo(Space(1), 11, 1)
                    End If
                End If
                ' The counter is remembered after the price decision so the next row can be
                ' compared with this one; a null counter resets it to 0.
                If IsDBNull(ds.Tables(0).Rows(i).Item("Contador Inteiros")) = True Then
                    ContarInteiros = 0
                Else
                    ContarInteiros = ds.Tables(0).Rows(i).Item("Contador Inteiros")
                End If
                If CabecalhoExpandido <> "" Then
                    CabecalhoExpandido = CabecalhoExpandido & Normal & produto & qtde & Preco & total & PulaLinhaImpressao
                Else
                    CabecalhoExpandido = CabecalhoExpandido & Normal & produto & qtde & Preco & total & PulaLinhaImpressao
                End If

                ' Blank totals from grouped fraction rows are skipped, so each whole item is
                ' summed once.
                If total.Trim <> "" Then
                    RetornoInfo = RetornoInfo + CDbl2(total)
                End If
            Next
            CabecalhoExpandido = CabecalhoExpandido & Normal & "========================================" & PulaLinhaImpressao
            ' The 18-character label plus a 22-character value keeps the total line at 40
            ' characters.
            CabecalhoExpandido = CabecalhoExpandido & Normal & "TOTAL DE PRODUTOS " & Formata_Texto_Fixo(FormataPreco(RetornoInfo), 22, 3) & PulaLinhaImpressao
            CabecalhoExpandido = CabecalhoExpandido & Normal & "==============================F9========" & PulaLinhaImpressao

' Both the product listing and the delivery-central notice continue here with the signature
' footer.
PulouProduto:


            CabecalhoExpandido = CabecalhoExpandido & Normal & Space(1) & PulaLinhaImpressao
            CabecalhoExpandido = CabecalhoExpandido & Normal & Space(1) & PulaLinhaImpressao
            CabecalhoExpandido = CabecalhoExpandido & Normal & Space(1) & PulaLinhaImpressao

            CabecalhoExpandido = CabecalhoExpandido & Normal & Space(1) & PulaLinhaImpressao
            CabecalhoExpandido = CabecalhoExpandido & Normal & "========================================" & PulaLinhaImpressao
            CabecalhoExpandido = CabecalhoExpandido & Normal & "               ASSINATURA               " & PulaLinhaImpressao
            ' Feed marker used only for non-ECF printing, followed by the ini "Avanco" value
            ' (default "8").
            If Not VerificaImprimirECF(False) Then CabecalhoExpandido = CabecalhoExpandido & "997" & Config.LeDadoArquivoIni("IMPRESSORA " & PTProducao, "Avanco", "8", ArquivoINI) & PulaLinhaImpressao

            ' Cut is enabled only when the ini "Corte" value is exactly "1"; the cut character is
            ' looked up for the printer model (default "MECAF 402"), and ProcuraCampos1 leaves it
            ' in Retorno1.
            Textocortar = (Config.LeDadoArquivoIni("IMPRESSORA " & PTProducao, "Corte", "0", ArquivoINI))
            If Textocortar = "1" Then
                If ProcuraCampos1("Corte Parcial", Conn, "ImpressoraCaracteres " & Formata_Texto_Dados(Config.LeDadoArquivoIni("IMPRESSORA " & PTProducao, "Modelo", "MECAF 402", ArquivoINI)), False) = True Then
                    CabecalhoExpandido = CabecalhoExpandido & "998" & Retorno1 & PulaLinhaImpressao
                Else
                    If InStr(UCase(ArquivoINI), UCase("Misterchefnet.ini")) = 0 Then
                        Return False
                    Else
                        MsgBox("Erro ao carregar o caracter de corte !", MsgBoxStyle.Critical, Config.paf_nome)
                        Exit Function
                    End If
                End If
            End If
            ' End marker appended only for spool-file printing; the ECF path gets the text without
            ' it.
            If Not VerificaImprimirECF(False) Then CabecalhoExpandido = CabecalhoExpandido & "999"
            Dim NomePC As String = Config.ConsultaNomePC
            ' Target machine defaults to this PC; PCPID comes from ControleImpressaoRetornaNumero
            ' and is added to the file name to make it distinct per PC.
            Dim Maquina As String = Config.LeDadoArquivoIni("IMPRESSORA " & PTProducao, "Maquina", Config.ConsultaNomePC, ArquivoINI)
            Dim PCPID As String = ControleImpressaoRetornaNumero(NomePC)
            If Not VerificaImprimirECF(False) Then
                ' Matching the local PC name writes to the local spool folder; any other machine
                ' is reached through its shared Spool folder by UNC path.
                If Trim(UCase(Maquina)) = Config.ConsultaNomePC Then
                    PontoW = "C:\Ms\Spool\" & NomePC & PCPID & ".txt"
                Else
                    PontoW = "\\" & Maquina & "\Spool\" & NomePC & PCPID & ".txt"
                End If
                ' The ECF text is still prepared in the spool branch, with a leading blank line
                ' that the ECF-only branch does not add.
                TextoCaixaECF = ExpandidoECF(Config.Config_Perifericos_Modelo_ECF, Space(1) & vbCrLf & CabecalhoExpandido, Expandido, Normal, "C:\ms\misterchefnet\misterchefnet.ini", "")
                ' The spool file is written only when ValidaImpressao allows it; if it refuses, no
                ' file is written and the method still returns True.
                If (ValidaImpressao(True)) Then
                    ' The file holds the configured header followed by the body; a failed write
                    ' follows the same silent-or-message rule as the other errors.
                    If Not GravaArquivoTexto(PontoW, CabecalhoPaf & CabecalhoExpandido) Then
                        If InStr(UCase(ArquivoINI), UCase("Misterchefnet.ini")) = 0 Then
                            Return False
                        Else
                            MsgBox("Erro ao tentar imprimir no computador: " & Maquina & vbCr & MENSAGEM_ERRO, MsgBoxStyle.Critical, Config.paf_nome)
                            Exit Function
                        End If

                    End If
                End If
            Else
                ' In ECF mode no file is written; the caller must pick up the text from
                ' TextoCaixaECF.
                TextoCaixaECF = ExpandidoECF(Config.Config_Perifericos_Modelo_ECF, CabecalhoExpandido, Expandido, Normal, "C:\ms\misterchefnet\misterchefnet.ini", "")
            End If

            Return True

        Catch ex As Exception
            ' Any unexpected error is only shown to the user, and the function then returns its
            ' default False.
            MsgBox(ex.Message)
        End Try
    End Function

End Class
End Namespace
