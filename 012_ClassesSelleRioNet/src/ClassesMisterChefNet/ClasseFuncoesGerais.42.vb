' Builds the printable text of a bill or conference slip for one table, card, counter sale or
' delivery order. It reads the account, attendants, grouped tables and movement rows from SQL
' Server and lays them out in 40-column lines (47 when the order hour is shown) using the
' printer's Normal and Expandido codes. Its single method works from top to bottom: heading and
' screen title, table or order identification, whole-quantity items, fractional items, cancelled
' items, card minimum-consumption and service rules, totals and footer, then output. Text and
' running totals live in local strings, while lookups return their values through the shared
' Retorno1 to Retorno7 members, which are read straight after each call. The finished text goes to
' conta when one is passed, to the shared TextoCaixaECF for NFC-e, SAT, cashier or ECF printing,
' or, for delivery, to a spool text file.
Imports System.Data.SqlClient
Imports Util
Imports Util.FileIO
Imports Util.Conversoes
Imports Util.Criptografia
Imports Integracao.Misterchefnet
Imports Util.Zip
Imports System.Text
Imports System.Transactions
Imports ClassesMisterChefNet.Configuracoes
Imports ClassesMisterChefNet.Enums
Imports ClassesMisterChefNet.PagSeguro
Imports System.Web.Script.Serialization
Imports RalreTix.Models
Imports SegurancaMisterChef
Imports System.Text.RegularExpressions
Imports NFCe
Imports NFSe
Imports EmissorEletronico.NFSCE_Phoenix

Namespace ClassesMisterChefNet
Partial Public Class ClasseFuncoesGerais

#Region "Impressão"
    ''' <summary>
    ''' Builds the check slip for one table, card, counter or delivery account. The result either
    ''' fills conta, goes to the cashier or fiscal path through TextoCaixaECF, or is written to a
    ''' delivery spool file. Returns False when the print header, account data, first-order time or
    ''' cut character cannot be loaded.
    ''' </summary>
    Public Function ContaNumeroImprime(ByVal Conn As String, ByVal mEsa As String, ByVal TelaTP As String, _
    ByVal ImpressaoPT As String, ByVal aqrIni As String, ByVal Rotina As String, ByVal CPLTConsumo As String, _
    ByVal FormasPgto As String, ByVal Operador As String, ByVal TaxaEntrega As String, ByVal Terminal As String, _
    ByVal EntregarMesa As String, ByVal UF As String, ByRef ECF_OK As Boolean, _
    ByVal CupomSenhaExpandido As Boolean, ByVal Cliente As String, ByVal Endereco As String, _
    ByVal Bairro As String, ByVal Telefone As String, ByVal Observacao As String, _
    ByVal EntregaRetiradaBalcao As Boolean, _
    Optional ByVal NewPedidoEntrega As Boolean = False, Optional ByVal ComBNF As Boolean = False, Optional ByVal CanceloECF As Boolean = False, _
    Optional ByVal numeroEndereco As String = "", _
    Optional ByVal complementoEndereco As String = "", _
    Optional ByVal SrvSemConsumacao As Decimal = 0, _
    Optional ByVal srvComConsumacao As Decimal = 0, _
    Optional ByVal descontoCombo As Decimal = 0, _
    Optional conta As Conta = Nothing, _
    Optional ByVal mostrarMensagemErro As Boolean = True, _
    Optional ByVal naoCobrarServico As Boolean = False, _
    Optional ByVal ConferenciaMesaF1 As Boolean = False, _
    Optional ByVal TextoConferenciaMesaAgrupadoF1 As String = Nothing) As Boolean

        ' Sum of the minimum-consumption values of every card in this account, each chosen by the
        ' card's gender. It is filled only in the card block further down and stays 0 everywhere
        ' else. The card service rules compare the caller's srvComConsumacao against it, so with a
        ' 0 sum a non-negative srvComConsumacao never counts as below the minimum. It is also the
        ' amount that replaces the service base when service is charged on the minimum.
        Dim Conpenladopag As Decimal = 0

        Dim Continuar As Boolean = True
        Dim Sucesso As Boolean = False

        ' Cleared first so an early return never leaves the previous slip in the shared field.
        TextoCaixaECF = ""

        Try
            ' Trailer for the spool file only. It becomes "999" unless ECF printing with
            ' MISTERCHEFNET.INI is in use, and it is appended after the last copy of a delivery
            ' slip. It never reaches conta or TextoCaixaECF.
            Dim TextoFinal As String = Nullo
            ' Despite its name, this string holds the whole slip, not just a heading. Titles, item
            ' lines, totals and footer are all appended here in order, and it is the text that
            ' conta.TextoConta, ExpandidoECF and the spool file finally receive.
            Dim TextoCabecalhoArquivo As String = Nullo
            Dim Texto1 As String

            Dim SimplesConferencia As Boolean
            Dim TamanhoFonteTela As Short
            Dim numCupon As String
            Dim nPessoa As String
            Dim Desconto As String
            Dim SemServico As Boolean
            Dim numCupomCentral As String
            Dim SubTotalServico As String
            Dim Total As String
            Dim ProdutoCodigo As String
            Dim ProdutoNome As String
            Dim QTDEProduto As String
            Dim ProdutoPreco As String
            Dim ValorSemFormatacao As String
            Dim ProductHour As String
            Dim ObservacaoProduto As String
            Dim PrimeiroPedido As String

            If Not CarregaFonteImpressao(Conn, ImpressaoPT, aqrIni, Terminal) Then

            End If

            Dim CabecalhoArquivo As String

            ' Printer header read for this ini, printing point and terminal. It is kept apart from
            ' the slip body: only the delivery spool file gets it, once, in front of all copies,
            ' while conta and the fiscal or cashier path receive the body alone.
            CabecalhoArquivo = MontaCabecalhoArquivoImpressao(aqrIni, ImpressaoPT, Terminal)

            ' An empty header means the printing point's ini entry could not be read, so nothing
            ' else is built.
            If Trim(CabecalhoArquivo) = "" Then

                ' The message box depends on mostrarMensagemErro, but the False result does not,
                ' so silent callers must check the return value themselves.
                If mostrarMensagemErro Then MsgBox("Erro ao ler arquivo " & aqrIni & " de impressão do ponto: " & ImpressaoPT, MsgBoxStyle.Critical, "Erro de Impressora")
                Return False

            End If

            ' One string is reused for each query in turn: attendants, tablitas, then the
            ' whole-item, fractional and cancelled item lists, then the card minimum lookups. Each
            ' query is rebuilt from its first fragment, so nothing from the previous one is
            ' carried over.
            Dim Sql As String = ""

            Dim ComHoraConferenciaProduto As Boolean = False
            ' If the lookup fails, the hour column stays off. With it on, lines widen by 7 to 47
            ' columns, hence the longer separators.
            If ProcuraCampoBD1("ImprimeHoraConferenciaProduto", Config.ConexaoDadosLocal, _
            "SELECT ISNULL(IMPRIMEHORACONFERENCIAPRODUTO,0) IMPRIMEHORACONFERENCIAPRODUTO FROM [CONFIGURAÇÕES CONTA]", False, mostrarMensagemErro) Then
                ' The SELECT wraps the column in ISNULL(...,0), so a null setting converts to
                ' False instead of making Convert.ToBoolean fail. Only a failed lookup leaves the
                ' flag at its False default, and then neither the header nor the queries get the
                ' hour column.
                ComHoraConferenciaProduto = Convert.ToBoolean(Retorno1)
            End If

            ' SimplesConferencia is set only here; any other routine name leaves it False.
            If Rotina.ToUpper = "SIMPLES CONFERENCIA MESA" Or Rotina.ToUpper = "SIMPLES CONFERENCIA CARTAO" Then SimplesConferencia = True


            ' Only a real closing reads the account row. The simple-conference routines and the F1
            ' table conference skip it, so numCupon, numCupomCentral and SemServico stay unset on
            ' those slips. As a result the cupom and central lines are left out or printed empty,
            ' and service is never switched off by the account.
            If Not SimplesConferencia And Not ConferenciaMesaF1 Then
                ' On a cancel reprint nothing is loaded. numCupon, nPessoa and Desconto stay
                ' Nothing and SemServico stays False for the rest of the slip.
                If Not CanceloECF Then
                    'Imprime itens, total, taxa de entrega, descontos

                    'Carrega dados da Conta
                    If Not ProcuraCampoBD15("Nº Cupom", "Nº Pessoas", "Valor Desconto", "Sem Serviço",
                    "Nº Cupom Central", "ValorDescontoCombo", "ValorDescontoFidelidade", "", "", "", "", "",
                    "", "", "", Conn, "Execute Fechamento_Conta_Seleciona_Infos " & C_numCampo(mEsa, False), False, mostrarMensagemErro) Then
                        ' A failed account lookup ends the method with False before any slip text
                        ' is built. TextoCaixaECF has already been emptied, so the caller sees no
                        ' text from an earlier call.
                        Return False
                    End If
                    ' An empty Retorno1 means there is no account row. With a conta, the caller's
                    ' combo discount and the default people count are used and numCupon stays
                    ' Nothing. Without a conta, the slip is abandoned.
                    If Retorno1 <> "" Then
                        numCupon = Retorno1
                        nPessoa = Retorno2
                        ' Three discounts are added together: 5.00 + 2.50 + 0.00 gives 7.50.
                        Desconto = C_decCampo(Retorno3) + C_decCampo(Retorno6) + C_decCampo(Retorno7)
                        ' When SemServico is True, every service accumulation below is skipped.
                        ' For tables and cards no service line is printed and SubTotalServico adds
                        ' nothing to Total. CBool needs Retorno4 to hold a value that converts to
                        ' Boolean; otherwise the Catch ends the method with False.
                        SemServico = CBool(Retorno4)
                        numCupomCentral = Retorno5
                    ElseIf Not IsNothing(conta) Then
                        Desconto = descontoCombo
                        nPessoa = Config_Conta_Numero_Pessoas_Padrao
                    Else
                        Return False
                    End If
                End If
            Else
                ' Conference slips use only the caller's combo discount. nPessoa stays Nothing
                ' until the table and card block sets it to "1".
                Desconto = descontoCombo
            End If

            'Imprime Senha
            If CupomSenhaExpandido = True Then
                ' Expanded password line, centred in 20 columns. When no account row was read,
                ' numCupon is Nothing, so the line shows only "Senha: " with no number after it.
                TextoCabecalhoArquivo = TextoCabecalhoArquivo & Expandido & crtTextoFixo("Senha: " & numCupon, 20, 2) & vbCrLf
                ' The line after the expanded password starts with Normal, so the printer returns
                ' to the normal font before the separator that follows.
                TextoCabecalhoArquivo = TextoCabecalhoArquivo & Normal & Space(1) & vbCrLf
            End If
            'Imprime nome da loja 
            If Not ConferenciaMesaF1 Then

                ' The store-name block and its two separators are skipped for the F1 table
                ' conference. Its heading is built further down from the caller's grouped-table
                ' text instead.
                TextoCabecalhoArquivo = TextoCabecalhoArquivo & Normal & "========================================" & vbCrLf

                'Imprime o nome da loja centralizado
                If Normal = Expandido Then

                    ' When both codes are equal the expanded font is full width, so the name, cut
                    ' to 36, is centred in 40 columns. Otherwise an expanded line holds 20 columns
                    ' (16 on the two narrow ECF models), and the name is cut to 18 or 16.
                    TamanhoFonteTela = 40
                    TextoCabecalhoArquivo = TextoCabecalhoArquivo & Expandido & crtTextoFixo(Mid(ConfigNomeFantasia, 1, 36), 40, 2) & vbCrLf
                Else   'Se for metade ou tres quartos
                    Select Case Config_Perifericos_Modelo_ECF
                        Case "ZPM", "ELGIN LOGGER" 'Pq tem 16 de largura e começa a quebrar
                            ' Only this branch trims the store name before cutting it, so leading
                            ' spaces do not use up its 16 characters. The other two branches cut
                            ' the name as stored.
                            TextoCabecalhoArquivo = TextoCabecalhoArquivo & Expandido & crtTextoFixo(Mid(Trim(ConfigNomeFantasia), 1, 16), 16, 2) & vbCrLf
                            TamanhoFonteTela = 16
                        Case Else
                            TextoCabecalhoArquivo = TextoCabecalhoArquivo & Expandido & crtTextoFixo(Mid(ConfigNomeFantasia, 1, 18), 20, 2) & vbCrLf
                            ' TamanhoFonteTela is set only in this block. On ConferenciaMesaF1 it
                            ' stays 0, and the delivery title below is centred in that width.
                            TamanhoFonteTela = 20
                    End Select
                End If

                TextoCabecalhoArquivo = TextoCabecalhoArquivo & Normal & "========================================" & vbCrLf
            End If

            ' "Ã" is folded to "A" so CARTÃO and BALCÃO match the plain cases.
            Select Case Replace(UCase(TelaTP), "Ã", "A") 'Verifica a tela do fechamento
                Case "MESA", "CARTAO" 'Verifica se a tela é o F4 conta mesa

                    If ConferenciaMesaF1 = False Then

                        ' Table and card closings print this three-line conference title block.
                        ' The non-fiscal and licence lines that follow depend on their own
                        ' conditions, not on the screen.
                        TextoCabecalhoArquivo = TextoCabecalhoArquivo & Normal & "  C O N F E R E N C I A  DE  PRODUTOS   " & vbCrLf
                        TextoCabecalhoArquivo = TextoCabecalhoArquivo & Normal & "========================================" & vbCrLf
                        TextoCabecalhoArquivo = TextoCabecalhoArquivo & Normal & "**** CUPOM PARA SIMPLES CONFERENCIA ****" & vbCrLf

                        ' The non-fiscal warning is printed unless ECF printing is on and the ini
                        ' file is MISTERCHEFNET.INI. The same test recurs throughout the slip.
                        If Not VerificaImprimirECF(True) Or InStr(UCase(aqrIni), "MISTERCHEFNET.INI") = 0 Then
                            TextoCabecalhoArquivo = TextoCabecalhoArquivo & Normal & "******** NAO E DOCUMENTO FISCAL ********" & vbCrLf
                        End If

                        'verifica se trata-se dum MCR falsificado
                        If ConfigFraseRevenda = "ESTA LICENCA NAO PODE SER COMERCIALIZADA" Then
                            ' These lines are printed only when ConfigFraseRevenda equals this
                            ' fixed phrase. The same three lines appear on counter and delivery
                            ' slips.
                            TextoCabecalhoArquivo = TextoCabecalhoArquivo & Normal & "EM CASO DE SUSPEITA DE PIRATARIA ENTRAR " & vbCrLf
                            TextoCabecalhoArquivo = TextoCabecalhoArquivo & Normal & "EM CONTATO COM " & telefoneContato & " OU          " & vbCrLf
                            TextoCabecalhoArquivo = TextoCabecalhoArquivo & Normal & "www.revenda.example" & vbCrLf
                        End If
                    Else
                        ' The caller's grouped-table text comes first. This branch ends its lines
                        ' with PulaLinhaImpressao instead of vbCrLf.
                        TextoCabecalhoArquivo += IIf(TextoConferenciaMesaAgrupadoF1 = Nothing, "", TextoConferenciaMesaAgrupadoF1)

                        ' From here the F1 heading ends its lines with PulaLinhaImpressao. The
                        ' rest of the slip, including the table line printed next, goes back to
                        ' vbCrLf.
                        TextoCabecalhoArquivo = TextoCabecalhoArquivo & Normal & "========================================" & PulaLinhaImpressao

                        If Normal = Expandido Then
                            ' The 40-character title fits the full-width expanded font. The
                            ' 20-character one below fits the half-width font, matching the
                            ' store-name widths used elsewhere in the slip.
                            TextoCabecalhoArquivo = TextoCabecalhoArquivo & Expandido & "               CONFERENCIA              " & PulaLinhaImpressao
                        Else   'Se for metade ou tres quartos
                            TextoCabecalhoArquivo = TextoCabecalhoArquivo & Expandido & "     CONFERENCIA    " & PulaLinhaImpressao

                        End If

                        TextoCabecalhoArquivo = TextoCabecalhoArquivo & Normal & "========================================" & PulaLinhaImpressao
                        TextoCabecalhoArquivo = TextoCabecalhoArquivo & Normal & "**** CUPOM PARA SIMPLES CONFERENCIA ****" & PulaLinhaImpressao

                        If Not VerificaImprimirECF(True) Or InStr(UCase(aqrIni), "MISTERCHEFNET.INI") = 0 Then
                            TextoCabecalhoArquivo = TextoCabecalhoArquivo & Normal & "******** NAO E DOCUMENTO FISCAL ********" & PulaLinhaImpressao
                        End If
                    End If
                ' Counter closings get a closing title instead of the conference one. This Case
                ' matches only these two exact names, whereas the identification block further
                ' down uses InStr and accepts any screen name containing BALCAO.
                Case "BALCAO", "BALCAO TOUCH"
                    TextoCabecalhoArquivo = TextoCabecalhoArquivo & Normal & "  F E C H A M E N T O  D E  C O N T A   " & vbCrLf
                    TextoCabecalhoArquivo = TextoCabecalhoArquivo & Normal & "              B A L C A O               " & vbCrLf
                    TextoCabecalhoArquivo = TextoCabecalhoArquivo & Normal & "========================================" & vbCrLf

                    If Not VerificaImprimirECF(True) Or InStr(UCase(aqrIni), "MISTERCHEFNET.INI") = 0 Then
                        TextoCabecalhoArquivo = TextoCabecalhoArquivo & Normal & "******** NAO E DOCUMENTO FISCAL ********" & vbCrLf
                    End If

                    'verifica se trata-se dum MCR falsificado
                    If ConfigFraseRevenda = "ESTA LICENCA NAO PODE SER COMERCIALIZADA" Then
                        TextoCabecalhoArquivo = TextoCabecalhoArquivo & Normal & "EM CASO DE SUSPEITA DE PIRATARIA ENTRAR " & vbCrLf
                        TextoCabecalhoArquivo = TextoCabecalhoArquivo & Normal & "EM CONTATO COM " & telefoneContato & " OU          " & vbCrLf
                        TextoCabecalhoArquivo = TextoCabecalhoArquivo & Normal & "www.revenda.example" & vbCrLf
                    End If
                Case "ENTREGA" 'Verifica se a tela é o F5 Entrega
                    ' For delivery, the title is centred in TamanhoFonteTela, the expanded width
                    ' set by the store-name block: 40 with a full-width expanded font, otherwise
                    ' 20, or 16 on the two narrow ECF models.
                    TextoCabecalhoArquivo = TextoCabecalhoArquivo & Expandido & crtTextoFixo("CONFERENCIA", TamanhoFonteTela, 2) & vbCrLf
                    TextoCabecalhoArquivo = TextoCabecalhoArquivo & Normal & "========================================" & vbCrLf

                    TextoCabecalhoArquivo = TextoCabecalhoArquivo & Normal & "**** CUPOM PARA SIMPLES CONFERENCIA ****" & vbCrLf
                    ' The client name is appended as given, with no width limit. The address,
                    ' district, notes and extra information below go through Texto_Coluna_Fixo
                    ' instead.
                    TextoCabecalhoArquivo = TextoCabecalhoArquivo & Normal & "Cliente: " & Cliente & vbCrLf

                    If Trim(numeroEndereco) <> "" Then
                        ' Example: street "Rua A" with number "12" and complement "ap 3" becomes
                        ' "Rua A, 12 - ap 3". Empty parts add nothing.
                        Endereco = Trim(Endereco) & ", " & numeroEndereco
                    End If

                    If Trim(complementoEndereco) <> "" Then
                        Endereco = Trim(Endereco) & " - " & complementoEndereco
                    End If

                    ' Texto_Coluna_Fixo takes the text, the 40-column width, the font code and the
                    ' line end, plus the ini, printing point and terminal. It is used for
                    ' free-text fields, whereas fixed labels are cut with crtTextoFixo or Mid.
                    TextoCabecalhoArquivo = TextoCabecalhoArquivo & Texto_Coluna_Fixo("Endereco: " & Endereco, 40, Normal,
                    vbCrLf, aqrIni, ImpressaoPT, Terminal)

                    ' District and delivery-note lines appear only when those values are not
                    ' empty. The address line above always prints, even when the address is empty
                    ' and no number or complement was added.
                    If Bairro <> "" Then
                        TextoCabecalhoArquivo = TextoCabecalhoArquivo & Texto_Coluna_Fixo("Bairro: " & Bairro, 40, Normal,
                        vbCrLf, aqrIni, ImpressaoPT, Terminal)
                    End If

                    If Observacao <> "" Then
                        TextoCabecalhoArquivo = TextoCabecalhoArquivo & Texto_Coluna_Fixo("Obs. Entr: " & Observacao, 40, Normal,
                        vbCrLf, aqrIni, ImpressaoPT, Terminal)
                    End If

                    ' Trim returns "" for Nothing, so a missing cupom skips the lookup.
                    If Config_Entrega_Habilitar_Entrega_Programada And Trim(numCupon) <> "" Then
                        Dim dsEP As New DataSet
                        Dim Informacoes As String = ""
                        Dim p As Integer = 0

                        ' Reads the distinct extra-information texts of this delivery cupom's
                        ' movements marked [Nº Entrega Programada] = 1. There is no ORDER BY, so
                        ' the texts are joined in whatever order SQL Server returns them.
                        dsEP = RetornaDataSet(Conn, "Select Distinct Informacao from" & _
                        "[Movimentação] Where [Nº Entrega Programada] = 1 and " & _
                        "[Nº Cupom Entrega] = " & C_numCampo(numCupon, False), False, mostrarMensagemErro)
                        For p = 0 To dsEP.Tables(0).Rows.Count - 1
                            If Not IsDBNull(dsEP.Tables(0).Rows(p).Item("Informacao")) Then
                                ' Values are joined with no separator: "A" and "B" give "AB".
                                Informacoes += dsEP.Tables(0).Rows(p).Item("Informacao") & ""
                            End If
                        Next
                        ' Trim keeps text made only of spaces from printing. The joined values are
                        ' wrapped through Texto_Coluna_Fixo, like the address.
                        If Trim(Informacoes) <> "" Then
                            TextoCabecalhoArquivo = TextoCabecalhoArquivo & Texto_Coluna_Fixo("Inf. Adic: " & Informacoes, 40, Normal,
                          vbCrLf, aqrIni, ImpressaoPT, Terminal)
                        End If
                    End If

                    ' The phone line uses the expanded font and is not cut to a width, unlike the
                    ' Normal lines above it.
                    TextoCabecalhoArquivo = TextoCabecalhoArquivo & Expandido & "Telefone: " & Telefone & vbCrLf
                    If ConfigFraseRevenda = "ESTA LICENCA NAO PODE SER COMERCIALIZADA" Then
                        TextoCabecalhoArquivo = TextoCabecalhoArquivo & Normal & "EM CASO DE SUSPEITA DE PIRATARIA ENTRAR " & vbCrLf
                        TextoCabecalhoArquivo = TextoCabecalhoArquivo & Normal & "EM CONTATO COM " & telefoneContato & " OU          " & vbCrLf
                        TextoCabecalhoArquivo = TextoCabecalhoArquivo & Normal & "www.revenda.example" & vbCrLf
                    End If

            End Select

            ' This separator closes the screen-specific heading for every screen, including the F1
            ' conference and any screen name not matched by the Select above.
            TextoCabecalhoArquivo = TextoCabecalhoArquivo & Normal & "========================================" & vbCrLf
            Dim dsAtendentes As New DataSet
            Sql = "Execute Fechamento_Conta_Seleciona_Atendentes "
            ' The arguments are the table, the show-all-attendants flag and the store.
            Sql = Sql & C_numCampo(mEsa, False)
            Sql = Sql & "," & C_boolCampo(Config_Conta_Exibir_Todos_Atendentes_NaConta, False)
            Sql = Sql & "," & C_numCampo(ConfigLoja, False)
            ' The procedure takes the table, the show-all-attendants flag and the store. Only the
            ' non-null values of its "Nome Funcionário" column are joined, each followed by a
            ' comma.
            dsAtendentes = RetornaDataSet(Conn, Sql, False, mostrarMensagemErro)
            Dim Atendentes As String = ""
            Dim ContAtend As Integer
            For ContAtend = 0 To dsAtendentes.Tables(0).Rows.Count - 1
                If Not IsDBNull(dsAtendentes.Tables(0).Rows(ContAtend).Item("Nome Funcionário")) Then
                    Atendentes += dsAtendentes.Tables(0).Rows(ContAtend).Item("Nome Funcionário") & ","
                End If
            Next
            If Atendentes <> "" Then
                ' Drops the trailing comma, so "X,Y," becomes "X,Y". With no names the string
                ' stays "".
                Atendentes = Mid(Atendentes, 1, Len(Atendentes) - 1)
            End If
            ' Stays "" unless tablita control is on and this is not a cancel reprint. It is
            ' printed only on table and card slips.
            Dim Tablitas As String = ""
            If Not CanceloECF AndAlso Config_Vendas_Habilitar_Controle_Tablita Then
                Try
                    ' The DataSet is reused for the next query, so it is disposed first.
                    dsAtendentes.Dispose()
                Catch ex As Exception
                End Try
                ' Distinct tablita values over this table's movements, joined with commas like the
                ' attendants. There is no ORDER BY, so their order is whatever SQL Server returns.
                dsAtendentes = RetornaDataSet(Conn, "SELECT DISTINCT([Tablita]) FROM [Movimentação] WHERE [Mesa] = " & _
                C_numCampo(mEsa, False), False, mostrarMensagemErro)
                For ContAtend = 0 To dsAtendentes.Tables(0).Rows.Count - 1
                    If Not IsDBNull(dsAtendentes.Tables(0).Rows(ContAtend).Item("Tablita")) Then
                        Tablitas += dsAtendentes.Tables(0).Rows(ContAtend).Item("Tablita") & ","
                    End If
                Next
                If Tablitas <> "" Then
                    Tablitas = Mid(Tablitas, 1, Len(Tablitas) - 1)
                End If
            End If

            'Monta o número do caixa
            Dim NumCaixa As Integer
            Dim caixa As String
            ' Terminals above 31 are cashiers counted from 1, so terminal 33 prints "Caixa: 2". A
            ' non-numeric Terminal throws, and the method returns False.
            If Convert.ToDecimal(Terminal) > 31 Then
                NumCaixa = Convert.ToDecimal(Terminal) - 31
                ' The two trailing spaces separate the terminal text from the cupom on table and
                ' card slips. The counter and delivery branch trims them off before appending.
                caixa = "Caixa: " & NumCaixa & Space(2)
            Else
                caixa = "Term: " & Terminal & Space(2)
            End If

            Try
                ' Disposal errors are swallowed. The same DataSet variable is reassigned to every
                ' result set in the method, and each new query replaces the previous one.
                dsAtendentes.Dispose()
            Catch ex As Exception
            End Try

            ' Card numbers for the per-card minimum mode. A card adds itself and each grouped
            ' entry, while a table adds only its grouped entries, so the list's count decides
            ' whether per-card rules apply.
            Dim listMesaAgrupadaDinner As New List(Of Long)
            Dim TextoMesasAgrupadas As String
            'Imprime num. da mesa
            If UCase(TelaTP) = "MESA" Or Replace(UCase(TelaTP), "Ã", "A") = "CARTAO" Then
                'Pega num de pessoas
                If nPessoa Is Nothing Then nPessoa = "1"
                If nPessoa.Length = 0 Then nPessoa = "1"
                ' "1" replaces Nothing, empty and "0", which keeps the per-person division off
                ' zero.
                If nPessoa = "0" Then nPessoa = "1"

                ' Reads the entries grouped with this table or card from the "Mesa Agrupada"
                ' column. Unlike most queries here, this call passes True as its last argument
                ' instead of mostrarMensagemErro.
                dsAtendentes = RetornaDataSet(Conn, "Execute Vendas_Seleciona_Mesa_Agrupada " & C_numCampo(mEsa, False), False, True)


                If UCase(TelaTP) = "MESA" Then
                    TextoMesasAgrupadas = "Mesa: " + mEsa + ","
                Else
                    TextoMesasAgrupadas = "Cartao: " + mEsa + ","
                    ' Only a card adds its own number to listMesaAgrupadaDinner. mEsa must parse
                    ' as Long here.
                    listMesaAgrupadaDinner.Add(Long.Parse(mEsa))
                End If

                For ContAtend = 0 To dsAtendentes.Tables(0).Rows.Count - 1
                    If Not IsDBNull(dsAtendentes.Tables(0).Rows(ContAtend).Item("Mesa Agrupada")) Then
                        TextoMesasAgrupadas += dsAtendentes.Tables(0).Rows(ContAtend).Item("Mesa Agrupada") & ","

                        ' Each grouped value is also parsed as Long for the card list; a
                        ' non-numeric value throws, and the method returns False. Example: card 5
                        ' grouped with 6 and 7 gives the text "Cartao: 5,6,7" and the list 5, 6,
                        ' 7.
                        listMesaAgrupadaDinner.Add(Long.Parse(dsAtendentes.Tables(0).Rows(ContAtend).Item("Mesa Agrupada")))

                    End If
                Next

                ' The text always ends with a comma, since it starts with "Mesa: n," or "Cartao:
                ' n,". So "Mesa: 5,6," becomes "Mesa: 5,6".
                TextoCabecalhoArquivo = TextoCabecalhoArquivo & Expandido & Mid(TextoMesasAgrupadas, 1, Len(TextoMesasAgrupadas) - 1) & vbCrLf
                ' The table-to-deliver line and the name line are printed only for cards, and both
                ' are left out on a cancel reprint.
                If Replace(UCase(TelaTP), "Ã", "A") = "CARTAO" And Not CanceloECF Then

                    If Config_Cartao_Entregar_NaMesa And EntregarMesa <> "" Then
                        TextoCabecalhoArquivo = TextoCabecalhoArquivo & Expandido & "na Mesa: " & EntregarMesa & vbCrLf
                    End If

                    If Config_Cartao_Cadastro_Portaria And Config_Cartao_Nomes_Recebimento Then
                        ' ClienteContaFechada is a class member, not a parameter, so the name
                        ' printed is whatever that member holds when this method runs. Both card
                        ' settings must be on for the line to appear.
                        TextoCabecalhoArquivo = TextoCabecalhoArquivo & Normal & "Nome: " & ClienteContaFechada & vbCrLf
                    End If
                End If

                ' Attendants are listed when attendant entry or closing per operator is
                ' configured. With no names, the line reads "Atendente(s): " with nothing after
                ' it.
                If Not CanceloECF AndAlso (Config_Vendas_Pedir_Atendente Or Config_Conta_Fechar_Para_Operador) Then
                    TextoCabecalhoArquivo = TextoCabecalhoArquivo & Normal & "Atendente(s): " & Atendentes & vbCrLf
                End If

                ' The tablita line uses the same gate as the query that loaded the values, so it
                ' never prints a list that was not read.
                If Not CanceloECF AndAlso Config_Vendas_Habilitar_Controle_Tablita Then
                    TextoCabecalhoArquivo = TextoCabecalhoArquivo & Normal & "Tablita(s): " & Tablitas & vbCrLf
                End If

                ' Tables and cards print the full dd/MM/yyyy date on its own line. The counter and
                ' delivery branch uses dd/MM/yy so the date fits on one line with the operator and
                ' terminal.
                TextoCabecalhoArquivo = TextoCabecalhoArquivo & Normal & Format(Now, "dd/MM/yyyy HH:mm") & vbCrLf
                ' The terminal text opens a line that the cupom closes. On a cancel reprint the
                ' line is ended at once. When the cupom is empty, the line stays open until the "
                ' " and vbCrLf added before the next separator.
                TextoCabecalhoArquivo = TextoCabecalhoArquivo & Normal & caixa & Space(1)

                If CanceloECF Then
                    TextoCabecalhoArquivo = TextoCabecalhoArquivo & vbCrLf
                Else
                    If Trim(numCupon) <> "" Then
                        TextoCabecalhoArquivo = TextoCabecalhoArquivo & "Cupom: " & numCupon & vbCrLf
                    End If
                End If

            ElseIf InStr(Replace(UCase(TelaTP), "Ã", "A"), "BALCAO") <> 0 Or UCase(TelaTP) = "ENTREGA" Then 'Imprime o número do pedido

                ' Delivery prints the operator as attendant unless NewPedidoEntrega is set, then
                ' the expanded order number, the central number and the pick-up notice. Counters
                ' print the cupom and the operator instead.
                If UCase(TelaTP) = "ENTREGA" Then
                    If Not NewPedidoEntrega Then
                        TextoCabecalhoArquivo = TextoCabecalhoArquivo & "Atendente(s):" & Operador & vbCrLf
                    End If

                    If Trim(numCupon) <> "" Then
                        TextoCabecalhoArquivo = TextoCabecalhoArquivo & Expandido & "Pedido: " & numCupon & vbCrLf
                    End If

                    ' Printed when central delivery is on and this store is not the central one.
                    ' numCupomCentral comes from the account lookup, and is Nothing when no row
                    ' was read.
                    If Config_Entrega_Central_de_Entrega_Habilitado And Not Config_Entrega_Central_de_Entrega_Central Then
                        TextoCabecalhoArquivo = TextoCabecalhoArquivo & Normal & "na Central: " & numCupomCentral & vbCrLf
                    End If


                    If EntregaRetiradaBalcao Then
                        TextoCabecalhoArquivo = TextoCabecalhoArquivo & Expandido & "RETIRADA NO BALCAO !" & vbCrLf
                    End If

                Else
                    ' Unlike the table and delivery branches, the counter prints "Cupom: " even
                    ' when numCupon is empty or Nothing.
                    TextoCabecalhoArquivo = TextoCabecalhoArquivo & Expandido & "Cupom: " & numCupon & vbCrLf
                    ' Texto1 starts as Nothing, which concatenates as empty. The operator name is
                    ' cut to 10 characters to fit the line.
                    Texto1 = Texto1 & Normal & "Op: " & Mid(Operador, 1, 10) & Space(1)
                End If

                ' Both branches finish the same line with a short date, the time and the trimmed
                ' terminal text. For delivery the line starts with no font code, because Texto1
                ' was never given Normal there.
                Texto1 = Texto1 & Format(Now, "dd/MM/yy HH:mm") & Space(1)

                Texto1 = Texto1 & Trim(caixa)

                TextoCabecalhoArquivo = TextoCabecalhoArquivo & Texto1 & vbCrLf
                If UCase(TelaTP) = "ENTREGA" Then
                    If Atendentes <> "" Then
                        ' "Entregador: " is 12 characters, so 28 more fill the 40 columns.
                        TextoCabecalhoArquivo = TextoCabecalhoArquivo & Normal & "Entregador: " & Mid(Atendentes, 1, 28) & vbCrLf
                    End If
                Else
                    ' NomeTelaBalcao is a class member. Its name line appears on counter slips
                    ' only when it is not empty.
                    If NomeTelaBalcao <> "" Then
                        TextoCabecalhoArquivo = TextoCabecalhoArquivo & Normal & "Nome: " & NomeTelaBalcao & vbCrLf
                    End If
                End If
            End If

            If ComHoraConferenciaProduto And UCase(TelaTP) <> "ENTREGA" Then
                TextoCabecalhoArquivo = TextoCabecalhoArquivo & " " & vbCrLf & Normal & "===============================================" & vbCrLf
            Else
                TextoCabecalhoArquivo = TextoCabecalhoArquivo & " " & vbCrLf & Normal & "========================================" & vbCrLf
            End If

            Dim CabecalhoCamposQTDE As String = ""

            'Monta o cabeçalho das colunas
            If Not Config_Conta_Imprime_Produto_2_Linha Then 'Imprime cabeçalho normal

                ' PRODUTO padded to 15 characters, followed by QTDE, makes 19 columns. That
                ' matches an item line's 12-column name or code plus its 7-column right-aligned
                ' quantity.
                CabecalhoCamposQTDE = "PRODUTO        QTDE"
                If ComHoraConferenciaProduto And UCase(TelaTP) <> "ENTREGA" Then
                    CabecalhoCamposQTDE = CabecalhoCamposQTDE.Insert(0, "HORA   ")
                End If

                If Config_Conta_Imprimir_Valores_Na_Conferencia_De_Conta Then
                    ' IndexOf("E") finds the E of QTDE, because no earlier header word contains
                    ' one. So the 21 value characters land at the end: 19 + 21 = 40 columns, or 47
                    ' with the 7-character HORA column. A header word with an E placed before QTDE
                    ' would move them.
                    CabecalhoCamposQTDE = CabecalhoCamposQTDE.Insert(CabecalhoCamposQTDE.IndexOf("E") + 1, " VALOR UN.      VALOR")
                End If
            Else 'Imprime cabeçalho 2 linhas

                ' In two-line mode the name takes its own 40-column line, and CODIGO replaces
                ' PRODUTO on the second line.
                TextoCabecalhoArquivo = TextoCabecalhoArquivo & Normal & "PRODUTO                                 " & vbCrLf
                CabecalhoCamposQTDE = "CODIGO         QTDE"
                If ComHoraConferenciaProduto And UCase(TelaTP) <> "ENTREGA" Then
                    CabecalhoCamposQTDE = CabecalhoCamposQTDE.Insert(0, "HORA   ")
                End If

                If Config_Conta_Imprimir_Valores_Na_Conferencia_De_Conta Then
                    CabecalhoCamposQTDE = CabecalhoCamposQTDE.Insert(CabecalhoCamposQTDE.IndexOf("E") + 1, " VALOR UN.      VALOR")
                End If

            End If

            CabecalhoCamposQTDE = CabecalhoCamposQTDE & vbCrLf

            TextoCabecalhoArquivo = TextoCabecalhoArquivo & CabecalhoCamposQTDE

            If ComHoraConferenciaProduto And UCase(TelaTP) <> "ENTREGA" Then
                TextoCabecalhoArquivo = TextoCabecalhoArquivo & Normal & "===============================================" & vbCrLf
            Else
                TextoCabecalhoArquivo = TextoCabecalhoArquivo & Normal & "========================================" & vbCrLf
            End If

            ' Running totals are kept as strings and pass through CDec on every add, so they
            ' follow the current culture's decimal separator. SubTotalServico starts as Nothing,
            ' which CDec reads as 0.
            Dim SubTotal As String = 0
            Dim ContUm As Integer = 0
            Dim n As Integer = 0
            Dim TErminouImpresao As Boolean = False
            'tambem imprime o número de 1/3
            Dim CombinarUnitariosDeFraçoes As Boolean = Config_Vendas_Cobrar_Fracoes_Pelo_Preco_Maior

            'pizzas itens meios
            Dim ImprimirPrecoZero As Boolean = Config_Conta_Imprimir_Produtos_Preco_Zero
            ' These hold the previous row's Contador Inteiros and ID_FRACAO in the
            ' combined-fraction branch. Both start at 0, so a first combined row whose counter is
            ' 0 is not seen as a new item and prints a 0.00 total.
            Dim VarITEMDiferente As String = 0
            ' Per-unit discount, kept as a formatted string. It stays "0" until a row supplies a
            ' value.
            Dim VAlorDesconto As String = 0
            Dim ProdutoAnteriorIDfração As Integer = 0
            Dim descontoSocioTorcedor As Decimal = 0

            ' Table and card lists are always grouped. Delivery is grouped unless
            ' Config_Entrega_Imprimir_Produtos_Desagrupados is on.
            If UCase(TelaTP) <> "ENTREGA" Then
                ' With SUM(Quantidade) and the GROUP BY below, movement rows that agree on every
                ' grouped column print as one line. Example: two rows of the same product at
                ' 12.00, quantity 1 each, become one line with quantity 2 and a total of 24.00.
                Sql = "SELECT "
                Sql = Sql & "	[Mesa] "
                Sql = Sql & "	,[Mesa Antes Tranferencia] "
                Sql = Sql & "	,[Código Produto] "
                Sql = Sql & "	,[Nome Produto] "
                Sql = Sql & "	,[Preço] "
                Sql = Sql & "	,SUM(Quantidade) As Quantidade "
                Sql = Sql & "	,[Cobrar Serviço] "
                Sql = Sql & "	,[Cobrar Consumação] "
                Sql = Sql & "	,[Adicional] "
                Sql = Sql & "	,[Código Adicional] "
                ' Record mode needs these columns when the Produto items are filled below. They
                ' are also grouped on, so lines with different GuidAdicional or counters are never
                ' merged.
                If conta IsNot Nothing Then
                    Sql = Sql & "	,[GuidAdicional] "
                    Sql = Sql & "	,[Contador Inteiros]"
                    Sql = Sql & "	,[Impresso]"
                    Sql = Sql & "	,[Contador Unico]"
                End If
                If ComHoraConferenciaProduto Then Sql = Sql & "  ,CONVERT(VARCHAR(8),[data/hora],108) as Hora "
                ' Null discounts read as 0 in the output, but the GROUP BY uses the raw column. So
                ' a null row and a 0.00 row of the same product stay on separate lines, both
                ' showing no discount.
                Sql = Sql & "    ,IsNull([valor desconto], 0) AS  [valor desconto] "
                If Config_Conta_Imprime_Observacao_Produto Then
                    Sql = Sql & " ,[Observação] "
                End If
                Sql = Sql & "    ,SUM(IsNull([descontoSocioTorcedor],0)) AS [descontoSocioTorcedor] "
                ' Null parent codes come back as 0. The value is used only in record mode, where
                ' it fills CodProdutoPrincipalHappyHour.
                Sql = Sql & "	,ISNULL([CodProdutoPai],0) AS CodProdutoPai "
                Sql = Sql & "FROM "
                Sql = Sql & "	Movimentação "
                Sql = Sql & "WHERE "
                ' Quantidade = CAST(Quantidade AS Integer) keeps whole quantities only. The
                ' fractional query uses <>, so every movement row lands in exactly one of the two
                ' lists and is never counted twice.
                Sql = Sql & "	Mesa = " & C_numCampo(mEsa, False) & " AND Quantidade = CAST(Quantidade As Integer) "

                If Not ImprimirPrecoZero = True Then
                    ' ROUND with a non-zero third argument truncates. A line whose quantity times
                    ' price truncates to 0.00 is left out: 1 × 0.004 is dropped, 1 × 0.01 stays.
                    ' ImprimirPrecoZero turns this filter off.
                    Sql = Sql & "AND ROUND(CONVERT(DECIMAL(10,5) ,[QUANTIDADE]*[PREÇO]),2,2)>0 "
                End If


                Sql = Sql & "GROUP BY "
                Sql = Sql & "	[Mesa] "
                Sql = Sql & "	,[Mesa Antes Tranferencia] "
                Sql = Sql & "	,[Código Produto] "
                Sql = Sql & "	,[Nome Produto] "
                Sql = Sql & "	,[Preço] "
                Sql = Sql & "	,[Cobrar Serviço] "
                Sql = Sql & "	,[Cobrar Consumação] "
                Sql = Sql & "	,[Adicional] "
                Sql = Sql & "	,[Código Adicional] "
                ' Grouping on [valor desconto] keeps lines with different per-unit discounts
                ' apart. descontoSocioTorcedor, by contrast, is summed across the merged rows.
                Sql = Sql & "	,[valor desconto] "
                Sql = Sql & "    ,[CodProdutoPai]"
                If conta IsNot Nothing Then
                    Sql = Sql & "	,[GuidAdicional] "
                    Sql = Sql & "	,[Contador Inteiros]"
                    Sql = Sql & "	,[Impresso]"
                    Sql = Sql & "	,[Contador Unico]"
                End If
                ' Grouping on [data/hora] splits one product ordered at different times into
                ' separate lines, each with its own hour.
                If ComHoraConferenciaProduto Then Sql = Sql & "    ,[data/hora] "
                If Config_Conta_Imprime_Observacao_Produto Then
                    Sql = Sql & "    ,[Observação] "
                End If
                ' OfertaFidelidadeWeb is grouped on but not selected. It only keeps offer and
                ' non-offer lines of the same product apart.
                If Config_Fidelidade_FidelidadeWeb Then
                    Sql = Sql & " ,[OfertaFidelidadeWeb]"
                End If

                ' Sorting by product code keeps the lines of one product together, whatever the
                ' order time or transfer history.
                Sql = Sql & "ORDER BY "
                Sql = Sql & "	[Código Produto] "
            ElseIf Not Config_Entrega_Imprimir_Produtos_Desagrupados Then
                Sql = "SELECT "
                Sql = Sql & "	[Mesa] "
                Sql = Sql & "	,[Mesa Antes Tranferencia] "
                Sql = Sql & "	,[Código Produto] "
                Sql = Sql & "	,[Nome Produto] "
                Sql = Sql & "	,[Preço] "
                Sql = Sql & "	,SUM(Quantidade) As Quantidade "
                Sql = Sql & "	,[Cobrar Serviço] "
                Sql = Sql & "	,[Cobrar Consumação] "
                Sql = Sql & "	,[Adicional] "
                Sql = Sql & "	,[Código Adicional] "
                If conta IsNot Nothing Then
                    Sql = Sql & "	,[GuidAdicional] "
                    Sql = Sql & "	,[Contador Inteiros]"
                    Sql = Sql & "	,[Impresso]"
                    Sql = Sql & "	,[Contador Unico]"
                End If
                Sql = Sql & "    ,IsNull([valor desconto], 0) AS  [valor desconto] "
                If Config_Conta_Imprime_Observacao_Produto Then
                    Sql = Sql & "   ,[Observação] "
                End If
                Sql = Sql & "    ,SUM(IsNull([descontoSocioTorcedor],0)) AS [descontoSocioTorcedor] "
                Sql = Sql & "	,ISNULL([CodProdutoPai],0) AS CodProdutoPai "
                Sql = Sql & "FROM "
                Sql = Sql & "	Movimentação "
                Sql = Sql & "WHERE "
                Sql = Sql & "	Mesa = " & C_numCampo(mEsa, False) & " AND Quantidade = CAST(Quantidade As Integer) "

                If Not ImprimirPrecoZero = True Then
                    Sql = Sql & "AND ROUND(CONVERT(DECIMAL(10,5) ,[QUANTIDADE]*[PREÇO]),2,2)>0  "
                End If

                Sql = Sql & "GROUP BY "
                Sql = Sql & "	[Mesa] "
                Sql = Sql & "	,[Mesa Antes Tranferencia] "
                Sql = Sql & "	,[Código Produto] "
                Sql = Sql & "	,[Nome Produto] "
                Sql = Sql & "	,[Preço] "
                Sql = Sql & "	,[Cobrar Serviço] "
                Sql = Sql & "	,[Cobrar Consumação] "
                Sql = Sql & "	,[Adicional] "
                Sql = Sql & "	,[Código Adicional] "
                Sql = Sql & "	,[valor desconto] "
                Sql = Sql & "    ,[CodProdutoPai]"
                If conta IsNot Nothing Then
                    Sql = Sql & "	,[GuidAdicional] "
                    Sql = Sql & "	,[Contador Inteiros]"
                    Sql = Sql & "	,[Impresso]"
                    Sql = Sql & "	,[Contador Unico]"
                End If
                If Config_Conta_Imprime_Observacao_Produto Then
                    Sql = Sql & ",[Observação] "
                End If
                If Config_Fidelidade_FidelidadeWeb Then
                    Sql = Sql & " ,[OfertaFidelidadeWeb]"
                End If

                Sql = Sql & "ORDER BY "
                Sql = Sql & "	[Código Produto] "
            Else

                ' Ungrouped delivery lists each movement row in [Contador Inteiros] order. The
                ' supporter discount here is the row's own, not a sum.
                Sql = "SELECT "
                Sql = Sql & "	[Mesa] "
                Sql = Sql & "	,[Mesa Antes Tranferencia] "
                Sql = Sql & "	,[Código Produto] "
                Sql = Sql & "	,[Nome Produto] "
                Sql = Sql & "	,[Preço] "
                Sql = Sql & "	,Quantidade "
                Sql = Sql & "	,[Cobrar Serviço] "
                Sql = Sql & "	,[Cobrar Consumação] "
                Sql = Sql & "	,[Adicional] "
                Sql = Sql & "	,[Código Adicional] "
                If conta IsNot Nothing Then
                    Sql = Sql & "	,[GuidAdicional] "
                    Sql = Sql & "	,[Contador Inteiros]"
                    Sql = Sql & "	,[Impresso]"
                    Sql = Sql & "	,[Contador Unico]"
                End If
                Sql = Sql & "    ,IsNull([valor desconto], 0) AS  [valor desconto] "
                If Config_Conta_Imprime_Observacao_Produto Then
                    Sql = Sql & "     ,[Observação] "
                End If
                Sql = Sql & "    ,IsNull([descontoSocioTorcedor],0) AS [descontoSocioTorcedor] "
                Sql = Sql & "	,ISNULL([CodProdutoPai],0) AS CodProdutoPai "
                Sql = Sql & "FROM "
                Sql = Sql & "	[Movimentação] "
                Sql = Sql & "WHERE "
                Sql = Sql & "	[Mesa] = " & C_numCampo(mEsa, False) + " AND Quantidade = CAST(Quantidade As Integer) "

                If Not ImprimirPrecoZero = True Then
                    Sql = Sql & "AND ROUND(CONVERT(DECIMAL(10,5) ,[QUANTIDADE]*[PREÇO]),2,2)>0  "
                End If

                Sql = Sql & "ORDER BY "
                Sql = Sql & "	[Contador Inteiros] "
            End If

            ' The tablita or grouped-table result set is released before the item list replaces it
            ' in the same variable.
            dsAtendentes.Dispose()

            ' The item list is loaded from the query chosen above and written to the consumption
            ' log, row by row, before any item line is printed.
            dsAtendentes = RetornaDataSet(Conn, Sql, False, mostrarMensagemErro)
            Dim logText As New System.Text.StringBuilder()
            ' The query and its rows go to the consumption log. A row that cannot be read is
            ' logged as the exception text instead of stopping the slip.
            logText.AppendFormat("{0} - Linha: {1} {2}", DateTime.Now, 27218, "Query de consulta - Produtos Inteiros").AppendLine()
            logText.AppendFormat("Comando == {0}", Sql).AppendLine()
            logText.AppendFormat("{0} - Linha: {1} {2}", DateTime.Now, 35429, "Resultado da consulta").AppendLine().AppendLine()
            logText.Append("| [Mesa] | [Mesa Antes Tranferencia] | [Código Produto] | [Nome Produto]                                        | ")
            logText.Append("[Preço]         | [Quantidade]   | [Cobrar Serviço] | [Cobrar Consumação] | [Adicional] | [Código Adicional] | [valor desconto] | [descontoSocioTorcedor] |").AppendLine()
            Try
                For Each item As DataRow In dsAtendentes.Tables(0).Rows
                    ' The format items give fixed column widths. The negative width left-aligns
                    ' the product name in 60 characters, and the other columns are right-aligned.
                    logText.AppendFormat("|{0, 7} | {1, 25} | {2, 16} | {3, -60} | {4, 15} | {5, 15} | {6, 16} | {7, 19} | {8, 11} | {9, 18} | {10, 16} | {11, 23} |", _
                    item("Mesa"),
                    item("Mesa Antes Tranferencia"),
                    item("Código Produto"),
                    item("Nome Produto"),
                    item("Preço"),
                    item("Quantidade"),
                    item("Cobrar Serviço"),
                    item("Cobrar Consumação"),
                    item("Adicional"),
                    item("Código Adicional"),
                    item("valor desconto"),
                    item("descontoSocioTorcedor")).AppendLine()
                Next
            Catch ex As Exception
                logText.AppendLine(ex.ToString())
            End Try
            logText.AppendLine()
            GravarLogConsumacao(logText.ToString(), Not ConferenciaMesaF1, False)

            ' Each whole-quantity row is read with null fallbacks, priced, appended in the
            ' one-line or two-line layout, and added to SubTotal and the service base. In record
            ' mode it is also copied into conta.Produtos.
            For n = 0 To dsAtendentes.Tables(0).Rows.Count - 1   'Produtos sem 2/3

                If IsDBNull(dsAtendentes.Tables(0).Rows(n).Item("Código Produto")) Then
                    ' A null code or name becomes the label SEM CODIGO or SEM NOME, and a null
                    ' quantity becomes 0, so the line still prints.
                    ProdutoCodigo = "SEM CODIGO"
                Else
                    ProdutoCodigo = dsAtendentes.Tables(0).Rows(n).Item("Código Produto")
                End If

                If IsDBNull(dsAtendentes.Tables(0).Rows(n).Item("Nome Produto")) Then
                    ProdutoNome = "SEM NOME"
                Else
                    ProdutoNome = dsAtendentes.Tables(0).Rows(n).Item("Nome Produto")
                End If

                If IsDBNull(dsAtendentes.Tables(0).Rows(n).Item("Quantidade")) Then
                    QTDEProduto = 0
                Else
                    QTDEProduto = dsAtendentes.Tables(0).Rows(n).Item("Quantidade")
                End If

                'Se foi feita uma seleção a hora é necessária
                If UCase(TelaTP) <> "ENTREGA" Then
                    If ComHoraConferenciaProduto Then
                        If IsDBNull(dsAtendentes.Tables(0).Rows(n).Item("Hora")) Then
                            ProductHour = 0
                        Else
                            ProductHour = dsAtendentes.Tables(0).Rows.Item(n).Item("Hora").ToString
                            ' CONVERT style 108 gives hh:mm:ss, so the first five characters keep
                            ' hh:mm: "14:35:10" prints as "14:35". A null hour prints "0".
                            ProductHour = ProductHour.Substring(0, 5)
                        End If

                    End If
                End If

                ' And binds tighter than Or here. The discount is read for every non-delivery
                ' screen, but for delivery only when the fidelity web option is on and licensed.
                ' Otherwise VAlorDesconto keeps "0".
                If UCase(TelaTP) <> "ENTREGA" Or Config_Fidelidade_FidelidadeWeb And _
                Licenca_FidelidadeWeb Then
                    If IsDBNull(dsAtendentes.Tables(0).Rows(n).Item("valor desconto")) Then
                        VAlorDesconto = 0
                    Else
                        VAlorDesconto = FormataPreco(dsAtendentes.Tables(0).Rows(n).Item("valor desconto"))
                    End If
                End If

                If Not Config_Conta_Imprime_Observacao_Produto Then
                    ObservacaoProduto = Nothing
                ElseIf IsDBNull(dsAtendentes.Tables(0).Rows(n).Item("Observação")) Then
                    ObservacaoProduto = Nothing
                Else
                    ObservacaoProduto = CStr(dsAtendentes.Tables(0).Rows(n).Item("Observação"))
                End If

                'VERIFICA O VALOR DE DESCONTO DO SÓCIO TORCEDOR
                If VerificarSocioTorcedor() Then

                    ' The supporter discount is read only when VerificarSocioTorcedor returns
                    ' True. Otherwise descontoSocioTorcedor keeps its starting 0, and the row is
                    ' priced with valor desconto alone.
                    If Not IsDBNull(dsAtendentes.Tables(0).Rows(n).Item("descontoSocioTorcedor")) Then
                        ' Every query wraps this column in ISNULL to 0. So with the check on, each
                        ' row overwrites the value left by the previous row.
                        descontoSocioTorcedor = dsAtendentes.Tables(0).Rows(n).Item("descontoSocioTorcedor")
                    End If

                End If

                If IsDBNull(dsAtendentes.Tables(0).Rows(n).Item("Preço")) Then
                    ProdutoPreco = 0
                Else
                    ProdutoPreco = dsAtendentes.Tables(0).Rows(n).Item("Preço")

                    If descontoSocioTorcedor > 0 Then
                        ' The summed supporter discount is spread over the quantity. Example:
                        ' 10.00 at quantity 2 with 3.00 off gives 8.50 per unit and 17.00 for the
                        ' line.
                        ProdutoPreco = dsAtendentes.Tables(0).Rows(n).Item("Preço") - (descontoSocioTorcedor / CDec(QTDEProduto))
                    End If

                End If

                ' With a supporter discount, valor desconto is not subtracted. Otherwise the line
                ' total is price × qty − discount × qty, e.g. 12.00 × 3 − 1.00 × 3 = 33.00, while
                ' the unit column still shows 12.00.
                If descontoSocioTorcedor > 0 Then
                    ValorSemFormatacao = FormataPreco(ProdutoPreco * QTDEProduto)
                Else
                    ValorSemFormatacao = FormataPreco(ProdutoPreco * QTDEProduto - (VAlorDesconto * QTDEProduto))
                End If
                ' The unit price is rounded for display only after the line total was taken from
                ' the unrounded value. Example: 10.00 less 1.00 spread over 3 units gives 9.666…,
                ' so the line totals 29.00 while the unit prints 9.67.
                ProdutoPreco = FormataPreco(ProdutoPreco)

                ' In two-line mode, the name takes a full 40-column line and any note follows it,
                ' before the code line. In one-line mode the note comes after the single item
                ' line.
                If Config_Conta_Imprime_Produto_2_Linha Then 'Imprime em duas linhas

                    'Começa o texto
                    TextoCabecalhoArquivo = TextoCabecalhoArquivo & Normal & crtTextoFixo(ProdutoNome, 40, 1) & vbCrLf
                    ' For a String, <> Nothing compares with "", so an empty note is skipped just
                    ' like a missing one.
                    If Config_Conta_Imprime_Observacao_Produto And ObservacaoProduto <> Nothing Then
                        TextoCabecalhoArquivo = TextoCabecalhoArquivo & _
                        Texto_Coluna_Fixo(">>> " & ObservacaoProduto, 40, Normal, vbCrLf, aqrIni, ImpressaoPT, Terminal)
                    End If
                    If UCase(TelaTP) <> "ENTREGA" Then
                        ' Column widths are hour 7, code or name 12, quantity 7, unit 10 and total
                        ' 11. These add up to the header widths built above.
                        TextoCabecalhoArquivo += Normal & IIf(ComHoraConferenciaProduto, crtTextoFixo(ProductHour, 7, 1), "") & crtTextoFixo(ProdutoCodigo, 12, 1) & crtTextoFixo(FormataQTDE(QTDEProduto), 7, 3) & IIf(Config_Conta_Imprimir_Valores_Na_Conferencia_De_Conta, crtTextoFixo(FormataPreco(ProdutoPreco), 10, 3), "") & IIf(Config_Conta_Imprimir_Valores_Na_Conferencia_De_Conta, crtTextoFixo(FormataPreco(ValorSemFormatacao), 11, 3), "") & vbCrLf
                    Else
                        ' Delivery leaves out the hour column even when it is enabled, matching
                        ' its column header, which never gets the HORA prefix.
                        TextoCabecalhoArquivo = TextoCabecalhoArquivo & Normal & crtTextoFixo(ProdutoCodigo, 12, 1) & crtTextoFixo(FormataQTDE(QTDEProduto), 7, 3) & IIf(Config_Conta_Imprimir_Valores_Na_Conferencia_De_Conta, crtTextoFixo(FormataPreco(ProdutoPreco), 10, 3), "") & IIf(Config_Conta_Imprimir_Valores_Na_Conferencia_De_Conta, crtTextoFixo(FormataPreco(ValorSemFormatacao), 11, 3), "") & vbCrLf
                    End If

                Else
                    'Começa o texto
                    If UCase(TelaTP) = "ENTREGA" Then
                        ' One-line mode prints only the first 12 characters of the name. Two-line
                        ' mode prints up to 40 and moves the code to the second line.
                        TextoCabecalhoArquivo = TextoCabecalhoArquivo & Normal & crtTextoFixo(ProdutoNome, 12, 1) & crtTextoFixo(FormataQTDE(QTDEProduto), 7, 3) & IIf(Config_Conta_Imprimir_Valores_Na_Conferencia_De_Conta, crtTextoFixo(FormataPreco(ProdutoPreco), 10, 3), "") & IIf(Config_Conta_Imprimir_Valores_Na_Conferencia_De_Conta, crtTextoFixo(FormataPreco(ValorSemFormatacao), 11, 3), "") & vbCrLf
                    Else
                        TextoCabecalhoArquivo = TextoCabecalhoArquivo & Normal & IIf(ComHoraConferenciaProduto, crtTextoFixo(ProductHour, 7, 1), "") & crtTextoFixo(ProdutoNome, 12, 1) & crtTextoFixo(FormataQTDE(QTDEProduto), 7, 3) & IIf(Config_Conta_Imprimir_Valores_Na_Conferencia_De_Conta, crtTextoFixo(FormataPreco(ProdutoPreco), 10, 3), "") & IIf(Config_Conta_Imprimir_Valores_Na_Conferencia_De_Conta, crtTextoFixo(FormataPreco(ValorSemFormatacao), 11, 3), "") & vbCrLf
                    End If
                    If Config_Conta_Imprime_Observacao_Produto And ObservacaoProduto <> Nothing Then
                        TextoCabecalhoArquivo = TextoCabecalhoArquivo & Texto_Coluna_Fixo(">>> " & ObservacaoProduto, 40, Normal, vbCrLf, aqrIni, ImpressaoPT, Terminal)
                    End If
                End If

                If UCase(TelaTP) = "MESA" Or Replace(UCase(TelaTP), "Ã", "A") = "CARTAO" Then
                    ' The transfer note appears only for UF "SC" or when comTempECF is set.
                    If UF = "SC" Or comTempECF Then
                        ' The note prints only when the pre-transfer table is set and differs from
                        ' the current one. Example: a row on Mesa 12 with pre-transfer 7 prints
                        ' "transf. da Mesa 7", right-aligned in 40 columns.
                        If Not IsDBNull(dsAtendentes.Tables(0).Rows(n)("Mesa Antes Tranferencia")) AndAlso dsAtendentes.Tables(0).Rows(n)("Mesa") <> dsAtendentes.Tables(0).Rows(n)("Mesa Antes Tranferencia") Then
                            TextoCabecalhoArquivo = TextoCabecalhoArquivo & Normal & _
                            crtTextoFixo("transf. da Mesa " & dsAtendentes.Tables(0).Rows(n)("Mesa Antes Tranferencia"), 40, 3) & vbCrLf
                        End If
                    End If
                End If

                ' SubTotalServico gathers only the base amount of items flagged Cobrar Serviço.
                ' The rate is applied once, after all lists and the card minimum rules, e.g. a
                ' base of 100.00 × 0.10 = 10.00.
                If SemServico = False And Config_Vendas_Cobrar_Servico Then
                    If dsAtendentes.Tables(0).Rows(n)("Cobrar Serviço") = True Then
                        ' The base takes the discounted line total. In the example of 12.00 × 3
                        ' with 1.00 off per unit, service is charged on 33.00, not 36.00.
                        SubTotalServico = CDec(SubTotalServico) + CDec(FormataPreco(CDec(ValorSemFormatacao)))
                    End If
                End If

                ' SubTotal is the sum of the printed line totals. Cancelled items never reach it,
                ' and per-card mode later replaces it with raw sums.
                SubTotal = CDec(SubTotal) + CDec(ValorSemFormatacao)
                TErminouImpresao = True
                ContUm = ContUm + 1

                ' ContUm counts printed lines across both the whole and the fractional lists.
                ' Every tenth line, the non-fiscal warning is repeated.
                If (ContUm = 10) Then

                    If Not VerificaImprimirECF(True) Or InStr(UCase(aqrIni), "MISTERCHEFNET.INI") = 0 Then
                        TextoCabecalhoArquivo = TextoCabecalhoArquivo & Normal & "******** NAO E DOCUMENTO FISCAL ********" & vbCrLf
                    End If

                    'verifica se trata-se dum MCR falsificado
                    If Not ConfigFraseRevenda = "ESTA LICENCA NAO PODE SER COMERCIALIZADA" Then
                    Else
                        ' In this every-tenth-line block, the licence phrase is repeated in the
                        ' whole-item and cancelled loops. The fractional loop repeats only the
                        ' non-fiscal warning.
                        TextoCabecalhoArquivo = TextoCabecalhoArquivo & Normal & "ESTA LICENCA NAO PODE SER COMERCIALIZADA" & vbCrLf
                    End If
                    ContUm = 0
                End If

                ' In record mode, each printed line also becomes a Produto added to conta.Produtos
                ' in printed order. The list is created on first use; otherwise new items are
                ' appended, so products already in it stay.
                If conta IsNot Nothing Then

                    If conta.Produtos Is Nothing Then conta.Produtos = New List(Of Produto)
                    Dim produtoItem As New Produto

                    ' Convert.ToInt64 throws on "SEM CODIGO", so in record mode a row without a
                    ' code ends the method with False.
                    produtoItem.CodProduto = Convert.ToInt64(ProdutoCodigo)
                    produtoItem.Descricao = ProdutoNome
                    produtoItem.Quantidade = C_decCampo(QTDEProduto)
                    produtoItem.ValorUnidade = C_decCampo(ProdutoPreco)
                    ' ValorTotal is the rounded unit price times the quantity, so valor desconto
                    ' is not taken off here. Example: 12.00 × 3 records 36.00, while the printed
                    ' line shows 33.00.
                    produtoItem.ValorTotal = C_decCampo(FormataPreco((produtoItem.ValorUnidade * produtoItem.Quantidade).ToString))
                    produtoItem.Observacao = ObservacaoProduto
                    ' In this loop the recorded discount is the line's summed supporter discount.
                    ' The fractional loop records a per-unit figure instead.
                    produtoItem.ValorDesconto = descontoSocioTorcedor 'VALOR DE DESCONTO DO SÓCIO TORCEDOR
                    produtoItem.ValorAcrescimo = 0 'VALOR DE ACRESCIMO REFERENTE)
                    produtoItem.CobrarServico = Convert.ToBoolean(dsAtendentes.Tables(0).Rows(n)("Cobrar Serviço"))
                    produtoItem.CobrarConsumacao = Convert.ToBoolean(dsAtendentes.Tables(0).Rows(n)("Cobrar Consumação"))
                    produtoItem.EhAdicional = Convert.ToBoolean(dsAtendentes.Tables(0).Rows(n)("Adicional"))
                    ' In record mode, Código Adicional, Contador Inteiros and Impresso must be
                    ' non-null, because Convert on DBNull throws and the method returns False.
                    ' Only GuidAdicional has its own null check.
                    produtoItem.CodProdutoPrincipalAdicional = Convert.ToInt64(dsAtendentes.Tables(0).Rows(n)("Código Adicional"))
                    produtoItem.GuidAdicional = If(IsDBNull(dsAtendentes.Tables(0).Rows(n)("GuidAdicional")), Nothing, CType(dsAtendentes.Tables(0).Rows(n)("GuidAdicional"), Guid))
                    ' Contador Inteiros is stored as Int16, so in record mode a counter above
                    ' 32767 makes Convert.ToInt16 throw.
                    produtoItem.ContadorInteiros = Convert.ToInt16(dsAtendentes.Tables(0).Rows(n)("Contador Inteiros"))
                    produtoItem.Impresso = Convert.ToBoolean(dsAtendentes.Tables(0).Rows(n)("Impresso"))
                    produtoItem.ContadorUnico = C_intCampo(dsAtendentes.Tables(0).Rows(n)("Contador Unico"))
                    ' The query's ISNULL already turned a null CodProdutoPai into 0, so this
                    ' conversion always receives a number.
                    produtoItem.CodProdutoPrincipalHappyHour = Convert.ToInt64(dsAtendentes.Tables(0).Rows(n)("CodProdutoPai"))
                    conta.Produtos.Add(produtoItem)

                End If

            Next

            'imprime produtos fracionados

            Dim AcrescimoFracionadoSelect As Decimal = 0.0

            ' Fractional rows are read one by one, without grouping, so the parts of one item can
            ' be matched by Contador Inteiros and ID_FRACAO.
            Sql = "SELECT "
            Sql = Sql & "	[Mesa] "
            Sql = Sql & "	,[Mesa Antes Tranferencia] "
            Sql = Sql & "	,[Código Produto] "
            Sql = Sql & "	,[Nome Produto] "
            Sql = Sql & "	,[Preço] "
            Sql = Sql & "	,Quantidade "
            Sql = Sql & "	,[Cobrar Serviço] "
            Sql = Sql & "	,[Cobrar Consumação] "
            Sql = Sql & "	,[Contador Inteiros] "
            Sql = Sql & "	,[1/3] "
            If ComHoraConferenciaProduto Then Sql = Sql & "    ,CONVERT(VARCHAR(8),[data/hora],108) as Hora "

            Sql = Sql & "    ,[valor desconto] "
            Sql = Sql & "    ,[Observação] "
            Sql = Sql & "    ,IsNull([descontoSocioTorcedor],0) AS [descontoSocioTorcedor] "
            ' Null ID_FRACAO and AcrescimoFracionado read as 0. The [1/3] and [Contador Inteiros]
            ' columns come back raw.
            Sql = Sql & "    ,ISNULL([ID_FRACAO],0) AS [ID_FRACAO] "
            Sql = Sql & "    ,ISNULL(AcrescimoFracionado, 0) AS AcrescimoFracionado  "
            Sql = Sql & "	,[Adicional] "
            Sql = Sql & "	,[Código Adicional] "
            Sql = Sql & "	,[GuidAdicional] "
            Sql = Sql & "	,[Impresso] "
            Sql = Sql & "	,[Contador Unico]"
            Sql = Sql & "FROM "
            Sql = Sql & "	[Movimentação] "
            Sql = Sql & "WHERE "
            Sql = Sql & "	[Mesa] = " & C_numCampo(mEsa, False) + " AND Quantidade <> CAST(Quantidade As Integer) "

            If Not ImprimirPrecoZero = True Then
                Sql = Sql & "AND ROUND(CONVERT(DECIMAL(10,5) ,[QUANTIDADE]*[PREÇO]),2,2)>0 "
            End If

            Sql = Sql & "ORDER BY "
            ' Preço DESC puts the dearest part of each item first. So in the combined-fraction
            ' branch, the row that carries the item price is the one printed with it.
            Sql = Sql & "	[Contador Inteiros], [Preço] DESC"

            dsAtendentes.Dispose()
            dsAtendentes = RetornaDataSet(Conn, Sql, False, mostrarMensagemErro)

            ' The same StringBuilder is cleared and refilled, so each GravarLogConsumacao call
            ' writes one block: the query, a header row and one row per result.
            logText.Clear()
            logText.AppendFormat("{0} - Linha: {1} {2}", DateTime.Now, 27542, "Query de consulta - Produtos Fracionados").AppendLine()
            logText.AppendFormat("Comando == {0}", Sql).AppendLine()
            logText.AppendFormat("{0} - Linha: {1} {2}", DateTime.Now, 35429, "Resultado da consulta").AppendLine().AppendLine()
            logText.Append("| [Mesa] | [Mesa Antes Tranferencia] | [Código Produto] | [Nome Produto] | [Preço]         | [Quantidade]   | ")
            logText.Append("[Cobrar Serviço] | [Cobrar Consumação] | [Contador Inteiros] | [1/3] | [valor desconto] | [Observação] | ")
            logText.Append("[descontoSocioTorcedor] | [ID_FRACAO] | [AcrescimoFracionado] | [Adicional] | [Código Adicional] | [GuidAdicional] |").AppendLine()
            Try
                For Each item As DataRow In dsAtendentes.Tables(0).Rows
                    logText.AppendFormat("|{0, 6} | {1, 25} | {2, 16} | {3, 100} | {4, 15} | {5, 15} | {6, 16} | {7, 19} | {8, 11} | {9, 18} | {10, 16} | {11, 23} | {12, 23} | {13, 23} | {14, 23} | {15, 23} | {16, 23} | {17, 23} |", _
                    item("Mesa"), _
                    item("Mesa Antes Tranferencia"), _
                    item("Código Produto"), _
                    item("Nome Produto"), _
                    item("Preço"), _
                    item("Quantidade"), _
                    item("Cobrar Serviço"), _
                    item("Cobrar Consumação"), _
                    item("Contador Inteiros"), _
                    item("1/3"), _
                    item("valor desconto"), _
                    item("Observação"), _
                    item("descontoSocioTorcedor"), _
                    item("ID_FRACAO"), _
                    item("AcrescimoFracionado"), _
                    item("Adicional"), _
                    item("Código Adicional"), _
                    item("GuidAdicional") _
                    ).AppendLine()
                Next
            Catch ex As Exception
                logText.AppendLine(ex.ToString())
            End Try
            logText.AppendLine()
            GravarLogConsumacao(logText.ToString(), Not ConferenciaMesaF1, False)

            ' Each fractional row gets a per-unit supporter discount and a unit price that may be
            ' its group's maximum. It then takes one of three pricing paths: per part, per part
            ' for rows that cannot be matched, or once per whole item.
            For n = 0 To dsAtendentes.Tables(0).Rows.Count - 1   'Produtos com 2/3

                If IsDBNull(dsAtendentes.Tables(0).Rows(n).Item("Código Produto")) Then
                    ProdutoCodigo = "SEM CODIGO"
                Else
                    ProdutoCodigo = dsAtendentes.Tables(0).Rows(n).Item("Código Produto")
                End If

                If IsDBNull(dsAtendentes.Tables(0).Rows(n).Item("Nome Produto")) Then
                    ProdutoNome = "SEM NOME"
                Else
                    ProdutoNome = dsAtendentes.Tables(0).Rows(n).Item("Nome Produto")
                End If

                If IsDBNull(dsAtendentes.Tables(0).Rows(n).Item("Quantidade")) Then
                    QTDEProduto = 0
                Else
                    QTDEProduto = dsAtendentes.Tables(0).Rows(n).Item("Quantidade")
                End If

                ' Reset per row because the variable is shared with the whole-item loop. Nothing
                ' becomes 0 for a Decimal.
                descontoSocioTorcedor = Nothing

                'VERIFICA O VALOR DE DESCONTO DO SÓCIO TORCEDOR
                If VerificarSocioTorcedor() Then

                    If Not IsDBNull(dsAtendentes.Tables(0).Rows(n).Item("descontoSocioTorcedor")) Then
                        ' Here the summed supporter discount becomes a per-unit figure before it
                        ' meets the unit price: 2.00 over quantity 0.5 gives 4.00. A zero quantity
                        ' never reaches this query, because 0 equals its own integer cast and is
                        ' filtered out.
                        descontoSocioTorcedor = dsAtendentes.Tables(0).Rows(n).Item("descontoSocioTorcedor") / CDec(QTDEProduto)
                    End If

                End If

                If UCase(TelaTP) <> "ENTREGA" Then
                    If IsDBNull(dsAtendentes.Tables(0).Rows(n).Item("valor desconto")) Then
                        VAlorDesconto = 0
                    Else
                        VAlorDesconto = FormataPreco(dsAtendentes.Tables(0).Rows(n).Item("valor desconto"))
                    End If
                End If

                If IsDBNull(dsAtendentes.Tables(0).Rows(n).Item("Preço")) Then
                    ProdutoPreco = 0
                Else
                    Dim preco As Decimal = 0
                    ' With the higher-price option on, a row flagged 1/3 takes the highest Preço
                    ' among the rows that share its ID_FRACAO. Other rows, and all rows when the
                    ' option is off, use their own rounded price.
                    If CombinarUnitariosDeFraçoes And _
                    CBool(dsAtendentes.Tables(0).Rows(n).Item("1/3")) Then
                        ' The filter is applied to the DataTable already in memory, not to the
                        ' database. For a row whose ID_FRACAO is 14, it reads "[ID_FRACAO] = 14".
                        Dim myrowfilter As String = "[ID_FRACAO] = " _
                                & dsAtendentes.Tables(0).Rows(n).Item("ID_FRACAO").ToString() _
                                & ""
                        ' The current row always matches its own filter, so Compute always finds
                        ' at least one price. The maximum ignores both discounts and looks only at
                        ' rows of this result set.
                        Dim ValueFilter As Object = dsAtendentes.Tables(0).Compute("MAX(Preço)", myrowfilter)
                        preco = CDec(ValueFilter)
                    Else
                        preco = CDec(FormataPreco(dsAtendentes.Tables(0).Rows(n).Item("Preço")))
                    End If

                    ' Both discounts come off the unit price before any total is taken. Example:
                    ' 40.00 with valor desconto 4.00 and no supporter discount gives 36.00. At
                    ' quantity 0.5 the line total is 18.00.
                    ProdutoPreco = preco - (CDec(descontoSocioTorcedor) + CDec(VAlorDesconto))

                End If

                'Se foi feita uma seleção a hora é necessária
                If UCase(TelaTP) <> "ENTREGA" Then
                    If ComHoraConferenciaProduto Then
                        If IsDBNull(dsAtendentes.Tables(0).Rows(n).Item("Hora")) Then
                            ProductHour = 0
                        Else
                            ProductHour = CType(dsAtendentes.Tables(0).Rows(n).Item("Hora"), String)
                            ProductHour = ProductHour.Substring(0, 5)
                        End If
                    End If
                End If

                If Not Config_Conta_Imprime_Observacao_Produto Then
                    ObservacaoProduto = Nothing
                ElseIf IsDBNull(dsAtendentes.Tables(0).Rows(n).Item("Observação")) Then
                    ObservacaoProduto = Nothing
                Else
                    ObservacaoProduto = CStr(dsAtendentes.Tables(0).Rows(n).Item("Observação"))
                End If

                'VERIFICA SE FOI LOCADO O CAMPO ACRESCIMO FRACIONADO
                AcrescimoFracionadoSelect = C_decCampo(dsAtendentes.Tables(0).Rows(n).Item("AcrescimoFracionado").ToString())

                ' Without combining, each part is billed price times quantity. Example: halves at
                ' 40.00 and 50.00 give 20.00 + 25.00 = 45.00, against 50.00 when combined. Rows
                ' flagged 1/3 whose ID_FRACAO is 0 also take this path.
                If Not CombinarUnitariosDeFraçoes Or (CBool(dsAtendentes.Tables(0).Rows(n).Item("1/3")) And _
                dsAtendentes.Tables(0).Rows(n).Item("ID_FRACAO") = 0) Then

                    ValorSemFormatacao = FormataPreco(ProdutoPreco * QTDEProduto)

                    If Config_Conta_Imprime_Produto_2_Linha Then 'Imprime em duas linhas

                        'Começa o texto
                        TextoCabecalhoArquivo = TextoCabecalhoArquivo & Normal & crtTextoFixo(ProdutoNome, 40, 1) & vbCrLf
                        If Config_Conta_Imprime_Observacao_Produto And ObservacaoProduto <> Nothing Then
                            TextoCabecalhoArquivo = TextoCabecalhoArquivo & Texto_Coluna_Fixo(">>> " & ObservacaoProduto, 40, Normal,
                            vbCrLf, aqrIni, ImpressaoPT, Terminal)
                        End If
                        If UCase(TelaTP) <> "ENTREGA" Then
                            TextoCabecalhoArquivo += Normal & IIf(ComHoraConferenciaProduto,
                            crtTextoFixo(ProductHour, 7, 1), "") & crtTextoFixo(ProdutoCodigo, 12, 1) _
                            & crtTextoFixo(FormataQTDE(QTDEProduto), 7, 3) _
                            & IIf(Config_Conta_Imprimir_Valores_Na_Conferencia_De_Conta, _
                            crtTextoFixo(FormataPreco(ProdutoPreco), 10, 3), "") _
                            & IIf(Config_Conta_Imprimir_Valores_Na_Conferencia_De_Conta, _
                            crtTextoFixo(FormataPreco(ValorSemFormatacao), 11, 3), "") & vbCrLf
                        Else
                            TextoCabecalhoArquivo = TextoCabecalhoArquivo & Normal & _
                            crtTextoFixo(ProdutoCodigo, 12, 1) & _
                            crtTextoFixo(FormataQTDE(QTDEProduto), 7, 3) & _
                            IIf(Config_Conta_Imprimir_Valores_Na_Conferencia_De_Conta, _
                            crtTextoFixo(FormataPreco(ProdutoPreco), 10, 3), "") & _
                            IIf(Config_Conta_Imprimir_Valores_Na_Conferencia_De_Conta, _
                            crtTextoFixo(FormataPreco(ValorSemFormatacao), 11, 3), "") & vbCrLf
                        End If


                    Else
                        'Começa o texto
                        If UCase(TelaTP) = "ENTREGA" Then
                            TextoCabecalhoArquivo = TextoCabecalhoArquivo & Normal & crtTextoFixo(ProdutoNome, 12, 1) & crtTextoFixo(FormataQTDE(QTDEProduto), 7, 3) & IIf(Config_Conta_Imprimir_Valores_Na_Conferencia_De_Conta, crtTextoFixo(FormataPreco(ProdutoPreco), 10, 3), "") & IIf(Config_Conta_Imprimir_Valores_Na_Conferencia_De_Conta, crtTextoFixo(FormataPreco(ValorSemFormatacao), 11, 3), "") & vbCrLf
                        Else
                            TextoCabecalhoArquivo = TextoCabecalhoArquivo & Normal & IIf(ComHoraConferenciaProduto, crtTextoFixo(ProductHour, 7, 1), "") & crtTextoFixo(ProdutoNome, 12, 1) & crtTextoFixo(FormataQTDE(QTDEProduto), 7, 3) & IIf(Config_Conta_Imprimir_Valores_Na_Conferencia_De_Conta, crtTextoFixo(FormataPreco(ProdutoPreco), 10, 3), "") & IIf(Config_Conta_Imprimir_Valores_Na_Conferencia_De_Conta, crtTextoFixo(FormataPreco(ValorSemFormatacao), 11, 3), "") & vbCrLf
                        End If
                        If Config_Conta_Imprime_Observacao_Produto And ObservacaoProduto <> Nothing Then
                            TextoCabecalhoArquivo = TextoCabecalhoArquivo & Texto_Coluna_Fixo(">>> " & ObservacaoProduto, 40, Normal, vbCrLf, aqrIni, ImpressaoPT, Terminal)
                        End If
                    End If

                    If SemServico = False And Config_Vendas_Cobrar_Servico Then
                        If dsAtendentes.Tables(0).Rows(n)("Cobrar Serviço") = True Then
                            ' Here the service base is rebuilt from the discounted unit price
                            ' times the quantity, then rounded, rather than taken from
                            ' ValorSemFormatacao. For 36.00 × 0.5 both give 18.00.
                            SubTotalServico = CDec(SubTotalServico) + CDec(FormataPreco(CDec(ProdutoPreco) * CDec(QTDEProduto)))
                        End If
                    End If
                ElseIf IsDBNull(dsAtendentes.Tables(0).Rows(n)("Contador Inteiros")) Or
                IsDBNull(dsAtendentes.Tables(0).Rows(n)("1/3")) Then
                    ValorSemFormatacao = FormataPreco(ProdutoPreco * QTDEProduto)
                    If Config_Conta_Imprime_Produto_2_Linha Then 'Imprime em duas linhas

                        'Começa o texto
                        TextoCabecalhoArquivo = TextoCabecalhoArquivo & Normal & crtTextoFixo(ProdutoNome, 40, 1) & vbCrLf
                        If Config_Conta_Imprime_Observacao_Produto And ObservacaoProduto <> Nothing Then
                            TextoCabecalhoArquivo = TextoCabecalhoArquivo & Texto_Coluna_Fixo(">>> " & ObservacaoProduto, 40, Normal,
                            vbCrLf, aqrIni, ImpressaoPT, Terminal)
                        End If
                        If UCase(TelaTP) <> "ENTREGA" Then
                            TextoCabecalhoArquivo += Normal & IIf(ComHoraConferenciaProduto,
                            crtTextoFixo(ProductHour, 7, 1), "") & crtTextoFixo(ProdutoCodigo, 12, 1) _
                            & crtTextoFixo(FormataQTDE(QTDEProduto), 7, 3) & IIf(Config_Conta_Imprimir_Valores_Na_Conferencia_De_Conta,
                            crtTextoFixo(FormataPreco(ProdutoPreco), 10, 3), "") & IIf(Config_Conta_Imprimir_Valores_Na_Conferencia_De_Conta,
                            crtTextoFixo(FormataPreco(ValorSemFormatacao), 11, 3), "") & vbCrLf
                        Else
                            TextoCabecalhoArquivo = TextoCabecalhoArquivo & Normal & crtTextoFixo(ProdutoCodigo, 12, 1) & crtTextoFixo(FormataQTDE(QTDEProduto), 7, 3) & IIf(Config_Conta_Imprimir_Valores_Na_Conferencia_De_Conta, crtTextoFixo(FormataPreco(ProdutoPreco), 10, 3), "") & IIf(Config_Conta_Imprimir_Valores_Na_Conferencia_De_Conta, crtTextoFixo(FormataPreco(ValorSemFormatacao), 11, 3), "") & vbCrLf
                        End If

                    Else

                        'Começa o texto
                        If UCase(TelaTP) = "ENTREGA" Then
                            TextoCabecalhoArquivo = TextoCabecalhoArquivo & Normal & crtTextoFixo(ProdutoNome, 12, 1) & crtTextoFixo(FormataQTDE(QTDEProduto), 7, 3) & IIf(Config_Conta_Imprimir_Valores_Na_Conferencia_De_Conta, crtTextoFixo(FormataPreco(ProdutoPreco), 10, 3), "") & IIf(Config_Conta_Imprimir_Valores_Na_Conferencia_De_Conta, crtTextoFixo(FormataPreco(ValorSemFormatacao), 11, 3), "") & vbCrLf
                        Else
                            TextoCabecalhoArquivo = TextoCabecalhoArquivo & Normal & _
                            IIf(ComHoraConferenciaProduto, crtTextoFixo(ProductHour, 7, 1), "") & _
                            crtTextoFixo(ProdutoNome, 12, 1) & crtTextoFixo(FormataQTDE(QTDEProduto), 7, 3) & _
                            IIf(Config_Conta_Imprimir_Valores_Na_Conferencia_De_Conta, crtTextoFixo(FormataPreco(ProdutoPreco), 10, 3), "") & _
                            IIf(Config_Conta_Imprimir_Valores_Na_Conferencia_De_Conta, crtTextoFixo(FormataPreco(ValorSemFormatacao), 11, 3), "") & vbCrLf
                        End If
                        If Config_Conta_Imprime_Observacao_Produto And ObservacaoProduto <> Nothing Then
                            TextoCabecalhoArquivo = TextoCabecalhoArquivo & Texto_Coluna_Fixo(">>> " & ObservacaoProduto, 40, Normal,
                            vbCrLf, aqrIni, ImpressaoPT, Terminal)
                        End If
                    End If

                    If SemServico = False And Config_Vendas_Cobrar_Servico Then
                        If dsAtendentes.Tables(0).Rows(n)("Cobrar Serviço") = True Then
                            SubTotalServico = CDec(SubTotalServico) + CDec(FormataPreco(CDec(ProdutoPreco) * CDec(QTDEProduto)))
                        End If
                    End If
                Else

                    ' Combining is on, but this row is not flagged 1/3, so it is priced at its own
                    ' price times quantity, like an ordinary part.
                    If Not CBool(dsAtendentes.Tables(0).Rows(n)("1/3")) Then
                        ValorSemFormatacao = FormataPreco(ProdutoPreco * QTDEProduto)
                        If Config_Conta_Imprime_Produto_2_Linha Then 'Imprime em duas linhas

                            'Começa o texto
                            TextoCabecalhoArquivo = TextoCabecalhoArquivo & Normal & crtTextoFixo(ProdutoNome, 40, 1) & vbCrLf
                            If Config_Conta_Imprime_Observacao_Produto And ObservacaoProduto <> Nothing Then
                                TextoCabecalhoArquivo = TextoCabecalhoArquivo & Texto_Coluna_Fixo(">>> " & ObservacaoProduto, 40, Normal,
                                vbCrLf, aqrIni, ImpressaoPT, Terminal)
                            End If
                            If UCase(TelaTP) <> "ENTREGA" Then
                                TextoCabecalhoArquivo += Normal & IIf(ComHoraConferenciaProduto,
                            crtTextoFixo(ProductHour, 7, 1), "") & crtTextoFixo(ProdutoCodigo, 12, 1)
                                TextoCabecalhoArquivo += crtTextoFixo(FormataQTDE(QTDEProduto), 7, 3)
                                TextoCabecalhoArquivo += IIf(Config_Conta_Imprimir_Valores_Na_Conferencia_De_Conta,
                            crtTextoFixo(FormataPreco(ProdutoPreco), 10, 3), "") & IIf(Config_Conta_Imprimir_Valores_Na_Conferencia_De_Conta,
                            crtTextoFixo(FormataPreco(ValorSemFormatacao), 11, 3), "") & vbCrLf
                            Else
                                TextoCabecalhoArquivo = TextoCabecalhoArquivo & Normal & crtTextoFixo(ProdutoCodigo, 12, 1) & crtTextoFixo(FormataQTDE(QTDEProduto), 7, 3) & IIf(Config_Conta_Imprimir_Valores_Na_Conferencia_De_Conta, crtTextoFixo(FormataPreco(ProdutoPreco), 10, 3), "") & IIf(Config_Conta_Imprimir_Valores_Na_Conferencia_De_Conta, crtTextoFixo(FormataPreco(ValorSemFormatacao), 11, 3), "") & vbCrLf
                            End If

                        Else

                            'Começa o texto
                            If UCase(TelaTP) = "ENTREGA" Then
                                TextoCabecalhoArquivo = TextoCabecalhoArquivo & Normal & crtTextoFixo(ProdutoNome, 12, 1) & crtTextoFixo(FormataQTDE(QTDEProduto), 7, 3) & IIf(Config_Conta_Imprimir_Valores_Na_Conferencia_De_Conta, crtTextoFixo(FormataPreco(ProdutoPreco), 10, 3), "") & IIf(Config_Conta_Imprimir_Valores_Na_Conferencia_De_Conta, crtTextoFixo(FormataPreco(ValorSemFormatacao), 11, 3), "") & vbCrLf
                            Else
                                TextoCabecalhoArquivo = TextoCabecalhoArquivo & Normal & IIf(ComHoraConferenciaProduto, crtTextoFixo(ProductHour, 7, 1), "") & crtTextoFixo(ProdutoNome, 12, 1) & crtTextoFixo(FormataQTDE(QTDEProduto), 7, 3) & IIf(Config_Conta_Imprimir_Valores_Na_Conferencia_De_Conta, crtTextoFixo(FormataPreco(ProdutoPreco), 10, 3), "") & IIf(Config_Conta_Imprimir_Valores_Na_Conferencia_De_Conta, crtTextoFixo(FormataPreco(ValorSemFormatacao), 11, 3), "") & vbCrLf
                            End If
                            If Config_Conta_Imprime_Observacao_Produto And ObservacaoProduto <> Nothing Then
                                TextoCabecalhoArquivo = TextoCabecalhoArquivo & Texto_Coluna_Fixo(">>> " & ObservacaoProduto, 40, Normal,
                                vbCrLf, aqrIni, ImpressaoPT, Terminal)
                            End If

                        End If

                        If SemServico = False And Config_Vendas_Cobrar_Servico Then
                            If dsAtendentes.Tables(0).Rows(n)("Cobrar Serviço") = True Then
                                SubTotalServico = CDec(SubTotalServico) + CDec(FormataPreco(CDec(ProdutoPreco) * CDec(QTDEProduto)))
                            End If
                        End If
                    Else

                        ' Only the combined-fraction path reaches here. The first row of a new
                        ' whole item is the one whose Contador Inteiros and ID_FRACAO both differ
                        ' from the previous row. That row carries the whole item price once, not
                        ' price times quantity. Example: halves at 40.00 and 50.00 with one
                        ' ID_FRACAO both get the group maximum 50.00. The first prints 50.00, the
                        ' second 0.00, and SubTotal grows by 50.00.
                        If Not CDec(dsAtendentes.Tables(0).Rows(n)("Contador Inteiros")) = CDec(VarITEMDiferente) And dsAtendentes.Tables(0).Rows(n)("ID_FRACAO") <> ProdutoAnteriorIDfração Then
                            ValorSemFormatacao = FormataPreco(CStr(CDec(ProdutoPreco)))
                            If Config_Conta_Imprime_Produto_2_Linha Then 'Imprime em duas linhas

                                'Começa o texto
                                TextoCabecalhoArquivo = TextoCabecalhoArquivo & Normal & crtTextoFixo(ProdutoNome, 40, 1) & vbCrLf
                                If Config_Conta_Imprime_Observacao_Produto And ObservacaoProduto <> Nothing Then
                                    TextoCabecalhoArquivo = TextoCabecalhoArquivo & Texto_Coluna_Fixo(">>> " & ObservacaoProduto, 40, Normal,
                                    vbCrLf, aqrIni, ImpressaoPT, Terminal)
                                End If
                                If UCase(TelaTP) <> "ENTREGA" Then
                                    TextoCabecalhoArquivo += Normal & IIf(ComHoraConferenciaProduto,
                                    crtTextoFixo(ProductHour, 7, 1), "") & crtTextoFixo(ProdutoCodigo, 12, 1) _
                                    & crtTextoFixo(FormataQTDE(QTDEProduto), 7, 3) & _
                                    IIf(Config_Conta_Imprimir_Valores_Na_Conferencia_De_Conta, crtTextoFixo(FormataPreco(ProdutoPreco), 10, 3), "") & _
                                    IIf(Config_Conta_Imprimir_Valores_Na_Conferencia_De_Conta, crtTextoFixo(FormataPreco(ValorSemFormatacao), 11, 3), "") & vbCrLf
                                Else
                                    TextoCabecalhoArquivo = TextoCabecalhoArquivo & Normal & crtTextoFixo(ProdutoCodigo, 12, 1) & crtTextoFixo(FormataQTDE(QTDEProduto), 7, 3) & IIf(Config_Conta_Imprimir_Valores_Na_Conferencia_De_Conta, crtTextoFixo(FormataPreco(ProdutoPreco), 10, 3), "") & IIf(Config_Conta_Imprimir_Valores_Na_Conferencia_De_Conta, crtTextoFixo(FormataPreco(ValorSemFormatacao), 11, 3), "") & vbCrLf
                                End If

                            Else

                                'Começa o texto
                                If UCase(TelaTP) = "ENTREGA" Then
                                    TextoCabecalhoArquivo = TextoCabecalhoArquivo & Normal & crtTextoFixo(ProdutoNome, 12, 1) & crtTextoFixo(FormataQTDE(QTDEProduto), 7, 3) & IIf(Config_Conta_Imprimir_Valores_Na_Conferencia_De_Conta, crtTextoFixo(FormataPreco(ProdutoPreco), 10, 3), "") & IIf(Config_Conta_Imprimir_Valores_Na_Conferencia_De_Conta, crtTextoFixo(FormataPreco(ValorSemFormatacao), 11, 3), "") & vbCrLf
                                Else
                                    TextoCabecalhoArquivo = TextoCabecalhoArquivo & Normal & IIf(ComHoraConferenciaProduto, crtTextoFixo(ProductHour, 7, 1), "") & crtTextoFixo(ProdutoNome, 12, 1) & crtTextoFixo(FormataQTDE(QTDEProduto), 7, 3) & IIf(Config_Conta_Imprimir_Valores_Na_Conferencia_De_Conta, crtTextoFixo(FormataPreco(ProdutoPreco), 10, 3), "") & IIf(Config_Conta_Imprimir_Valores_Na_Conferencia_De_Conta, crtTextoFixo(FormataPreco(ValorSemFormatacao), 11, 3), "") & vbCrLf
                                End If
                                If Config_Conta_Imprime_Observacao_Produto And ObservacaoProduto <> Nothing Then
                                    TextoCabecalhoArquivo = TextoCabecalhoArquivo & Texto_Coluna_Fixo(">>> " & ObservacaoProduto, 40, Normal,
                                    vbCrLf, aqrIni, ImpressaoPT, Terminal)
                                End If

                            End If


                            If SemServico = False And Config_Vendas_Cobrar_Servico Then

                                If dsAtendentes.Tables(0).Rows(n)("Cobrar Serviço") = True Then
                                    ' The service base gets the whole item price once, matching
                                    ' the single amount this row adds to SubTotal.
                                    SubTotalServico = CDec(SubTotalServico) + CDec(FormataPreco(CStr(CDec(ProdutoPreco))))
                                End If
                            End If
                        Else
                            ' Later parts of an item that is already billed print their unit price
                            ' but a 0.00 total. They add nothing to SubTotal or to the service
                            ' base.
                            ValorSemFormatacao = FormataPreco(0)
                            If Config_Conta_Imprime_Produto_2_Linha Then 'Imprime em duas linhas

                                'Começa o texto
                                TextoCabecalhoArquivo = TextoCabecalhoArquivo & Normal & crtTextoFixo(ProdutoNome, 40, 1) & vbCrLf
                                If Config_Conta_Imprime_Observacao_Produto And ObservacaoProduto <> Nothing Then
                                    TextoCabecalhoArquivo = TextoCabecalhoArquivo & Texto_Coluna_Fixo(">>> " & ObservacaoProduto, 40, Normal,
                                    vbCrLf, aqrIni, ImpressaoPT, Terminal)
                                End If
                                If UCase(TelaTP) <> "ENTREGA" Then
                                    TextoCabecalhoArquivo += Normal & IIf(ComHoraConferenciaProduto,
                                    crtTextoFixo(ProductHour, 7, 1), "") & crtTextoFixo(ProdutoCodigo, 12, 1)
                                    TextoCabecalhoArquivo += crtTextoFixo(FormataQTDE(QTDEProduto), 7, 3)
                                    TextoCabecalhoArquivo += IIf(Config_Conta_Imprimir_Valores_Na_Conferencia_De_Conta,
                                    crtTextoFixo(FormataPreco(ProdutoPreco), 10, 3), "") & _
                                    IIf(Config_Conta_Imprimir_Valores_Na_Conferencia_De_Conta, crtTextoFixo(FormataPreco(ValorSemFormatacao), 11, 3), "") & vbCrLf
                                Else
                                    TextoCabecalhoArquivo = TextoCabecalhoArquivo & Normal & crtTextoFixo(ProdutoCodigo, 12, 1) & crtTextoFixo(FormataQTDE(QTDEProduto), 7, 3) & IIf(Config_Conta_Imprimir_Valores_Na_Conferencia_De_Conta, crtTextoFixo(FormataPreco(ProdutoPreco), 10, 3), "") & IIf(Config_Conta_Imprimir_Valores_Na_Conferencia_De_Conta, crtTextoFixo(FormataPreco(ValorSemFormatacao), 11, 3), "") & vbCrLf
                                End If

                            Else

                                'Começa o texto
                                If UCase(TelaTP) = "ENTREGA" Then
                                    TextoCabecalhoArquivo = TextoCabecalhoArquivo & Normal & crtTextoFixo(ProdutoNome, 12, 1) & crtTextoFixo(FormataQTDE(QTDEProduto), 7, 3) & IIf(Config_Conta_Imprimir_Valores_Na_Conferencia_De_Conta, crtTextoFixo(FormataPreco(ProdutoPreco), 10, 3), "") & IIf(Config_Conta_Imprimir_Valores_Na_Conferencia_De_Conta, crtTextoFixo(FormataPreco(ValorSemFormatacao), 11, 3), "") & vbCrLf
                                Else
                                    TextoCabecalhoArquivo = TextoCabecalhoArquivo & Normal & IIf(ComHoraConferenciaProduto, crtTextoFixo(ProductHour, 7, 1), "") & crtTextoFixo(ProdutoNome, 12, 1) & crtTextoFixo(FormataQTDE(QTDEProduto), 7, 3) & IIf(Config_Conta_Imprimir_Valores_Na_Conferencia_De_Conta, crtTextoFixo(FormataPreco(ProdutoPreco), 10, 3), "") & IIf(Config_Conta_Imprimir_Valores_Na_Conferencia_De_Conta, crtTextoFixo(FormataPreco(ValorSemFormatacao), 11, 3), "") & vbCrLf
                                End If
                                If Config_Conta_Imprime_Observacao_Produto And ObservacaoProduto <> Nothing Then
                                    TextoCabecalhoArquivo = TextoCabecalhoArquivo & Texto_Coluna_Fixo(">>> " & ObservacaoProduto, 40, Normal,
                                    vbCrLf, aqrIni, ImpressaoPT, Terminal)
                                End If

                            End If
                        End If
                    End If

                    ' The previous-row trackers advance only in the combined-fraction branch.
                    VarITEMDiferente = dsAtendentes.Tables(0).Rows(n)("Contador Inteiros")
                    ProdutoAnteriorIDfração = CInt(dsAtendentes.Tables(0).Rows(n)("ID_FRACAO"))

                End If

                If UCase(TelaTP) = "MESA" Or Replace(UCase(TelaTP), "Ã", "A") = "CARTAO" Then
                    If UF = "SC" Or comTempECF Then
                        If Not IsDBNull(dsAtendentes.Tables(0).Rows(n)("Mesa Antes Tranferencia")) AndAlso dsAtendentes.Tables(0).Rows(n)("Mesa") <> dsAtendentes.Tables(0).Rows(n)("Mesa Antes Tranferencia") Then
                            TextoCabecalhoArquivo = TextoCabecalhoArquivo & Normal & _
                            crtTextoFixo("transf. da Mesa " & dsAtendentes.Tables(0).Rows(n)("Mesa Antes Tranferencia"), 40, 3) & vbCrLf
                        End If
                    End If
                End If


                ' Later parts of a combined item add their 0.00 here. So only per-part rows and
                ' the first part of each whole item move SubTotal.
                SubTotal = CDec(SubTotal) + CDec(ValorSemFormatacao)

                TErminouImpresao = True
                ContUm = ContUm + 1

                If (ContUm = 10) Then

                    If Not VerificaImprimirECF(True) Or InStr(UCase(aqrIni), "MISTERCHEFNET.INI") = 0 Then
                        TextoCabecalhoArquivo = TextoCabecalhoArquivo & Normal & "******** NAO E DOCUMENTO FISCAL ********" & vbCrLf
                    End If

                    ContUm = 0
                End If

                If conta IsNot Nothing Then

                    If conta.Produtos Is Nothing Then conta.Produtos = New List(Of Produto)
                    Dim produtoItem As New Produto

                    produtoItem.CodProduto = Convert.ToInt64(ProdutoCodigo)
                    produtoItem.Descricao = ProdutoNome
                    produtoItem.Quantidade = C_decCampo(QTDEProduto)
                    ' ValorUnidade is the discounted unit price for every part, and ValorTotal is
                    ' recomputed as unit times quantity. So a later combined part records 50.00 ×
                    ' 0.5 = 25.00, while its printed total is 0.00.
                    produtoItem.ValorUnidade = C_decCampo(ProdutoPreco)
                    produtoItem.ValorTotal = C_decCampo(FormataPreco((produtoItem.ValorUnidade * produtoItem.Quantidade).ToString))
                    produtoItem.Observacao = ObservacaoProduto
                    ' Here ValorDesconto is the per-unit supporter discount computed above, not
                    ' the summed line amount that the whole-item loop stores.
                    produtoItem.ValorDesconto = descontoSocioTorcedor 'VALOR DE DESCONTO DO SÓCIO TORCEDOR
                    ' The whole-item loop records 0 here; the fractional loop records the row's
                    ' AcrescimoFracionado instead, which the query's ISNULL has already turned
                    ' from null to 0.
                    produtoItem.ValorAcrescimo = C_decCampo(dsAtendentes.Tables(0).Rows(n)("AcrescimoFracionado")) 'VALOR DE ACRESCIMO REFERENTE)
                    produtoItem.CobrarServico = Convert.ToBoolean(dsAtendentes.Tables(0).Rows(n)("Cobrar Serviço"))
                    produtoItem.CobrarConsumacao = Convert.ToBoolean(dsAtendentes.Tables(0).Rows(n)("Cobrar Consumação"))
                    produtoItem.ProdutoFracionado = Convert.ToBoolean(dsAtendentes.Tables(0).Rows(n)("1/3"))
                    produtoItem.IdFracao = Convert.ToInt32(dsAtendentes.Tables(0).Rows(n)("ID_FRACAO"))
                    produtoItem.ContadorInteiros = Convert.ToInt16(dsAtendentes.Tables(0).Rows(n)("Contador Inteiros"))
                    produtoItem.Impresso = Convert.ToBoolean(dsAtendentes.Tables(0).Rows(n)("Impresso"))
                    produtoItem.ContadorUnico = C_intCampo(dsAtendentes.Tables(0).Rows(n)("Contador Unico"))
                    conta.Produtos.Add(produtoItem)

                End If
            Next

            ' Shown when neither list printed a line, except on a cancel reprint.
            If Not CanceloECF AndAlso Not TErminouImpresao Then
                TextoCabecalhoArquivo = TextoCabecalhoArquivo & Normal & "       (((( SEM MOVIMENTACAO ))))       " & vbCrLf
            End If

            'imprime produtos cancelados ECF

            Sql = "SELECT "
            Sql = Sql & "	[Mesa] "
            Sql = Sql & "	,[Código Produto] "
            Sql = Sql & "	,[Nome Produto] "
            Sql = Sql & "	,[Preço] "
            ' The hour is selected through CONVERT, while the GROUP BY uses the full [data/hora].
            ' So cancellations made at different times stay on separate lines.
            If ComHoraConferenciaProduto Then Sql = Sql & "    ,CONVERT(VARCHAR(8),[data/hora],108) as Hora "
            Sql = Sql & "	,SUM(Quantidade) AS Quantidade "
            Sql = Sql & "FROM "
            ' Cancelled items come from the separate [Pedidos Cancelados ECF] table, not from
            ' [Movimentação]. Rows with a zero or negative price are left out by the filter below.
            Sql = Sql & "	[Pedidos Cancelados ECF] "
            Sql = Sql & "WHERE "
            ' Cancelled items are listed but never added to SubTotal or to the service base.
            Sql = Sql & "	[Mesa] = " & C_numCampo(mEsa, False) & " AND [Preço] > 0 "
            Sql = Sql & "GROUP BY "
            Sql = Sql & "	[Código Produto] "
            Sql = Sql & "	,[Mesa] "
            Sql = Sql & "	,[Nome Produto] "
            Sql = Sql & "	,[Preço] "
            ' Grouping also on [Quantidade] merges only cancellations of equal quantity. Two
            ' cancels of 1 make one line of 2, while a cancel of 1 and one of 2 stay apart.
            Sql = Sql & "	,[Quantidade] "
            If ComHoraConferenciaProduto Then Sql = Sql & "	,[data/hora] "
            Sql = Sql & "ORDER BY "
            Sql = Sql & "	[Código Produto] "

            dsAtendentes.Dispose()
            dsAtendentes = RetornaDataSet(Conn, Sql, False, mostrarMensagemErro)

            ' Grouped mode prints one heading. With Config_Conta_Nao_Agrupar_Cancelados, each line
            ' gets its own "Cancelado" mark instead.
            If Not Config_Conta_Nao_Agrupar_Cancelados AndAlso dsAtendentes.Tables(0).Rows.Count <> 0 Then
                TextoCabecalhoArquivo = TextoCabecalhoArquivo & Normal & "Itens cancelados (Nao entram no total)" & vbCrLf
            End If

            ' Cancelled lines use the same layouts as the sale lines. They never touch SubTotal,
            ' the service base, conta.Produtos or the ContUm counter.
            For n = 0 To dsAtendentes.Tables(0).Rows.Count - 1

                If IsDBNull(dsAtendentes.Tables(0).Rows(n).Item("Código Produto")) Then
                    ProdutoCodigo = "SEM CODIGO"
                Else
                    ProdutoCodigo = dsAtendentes.Tables(0).Rows(n).Item("Código Produto")
                End If

                If IsDBNull(dsAtendentes.Tables(0).Rows(n).Item("Nome Produto")) Then
                    ProdutoNome = "SEM NOME"
                Else
                    ProdutoNome = dsAtendentes.Tables(0).Rows(n).Item("Nome Produto")
                End If

                If IsDBNull(dsAtendentes.Tables(0).Rows(n).Item("Quantidade")) Then
                    QTDEProduto = 0
                Else
                    QTDEProduto = dsAtendentes.Tables(0).Rows(n).Item("Quantidade")
                End If

                If IsDBNull(dsAtendentes.Tables(0).Rows(n).Item("Preço")) Then
                    ProdutoPreco = 0
                Else
                    ProdutoPreco = dsAtendentes.Tables(0).Rows(n).Item("Preço")
                End If

                'Se foi feita uma seleção a hora é necessária
                If UCase(TelaTP) <> "ENTREGA" Then
                    If ComHoraConferenciaProduto Then
                        If IsDBNull(dsAtendentes.Tables(0).Rows(n).Item("Hora")) Then
                            ProductHour = 0
                        Else
                            ProductHour = dsAtendentes.Tables(0).Rows(n).Item("Hora")
                            ProductHour = ProductHour.Substring(0, 5)
                        End If

                    End If
                End If


                If Config_Conta_Imprime_Produto_2_Linha Then 'Imprime em duas linhas

                    'Começa o texto
                    TextoCabecalhoArquivo = TextoCabecalhoArquivo & Normal & crtTextoFixo(ProdutoNome, 40, 1) & vbCrLf

                    If UCase(TelaTP) <> "ENTREGA" Then
                        TextoCabecalhoArquivo += Normal & IIf(ComHoraConferenciaProduto,
                        crtTextoFixo(ProductHour, 7, 1), "") & crtTextoFixo(ProdutoCodigo, 12, 1)
                        ' A cancelled line's total is price times quantity with no discount of any
                        ' kind, e.g. 15.00 × 2 = 30.00.
                        TextoCabecalhoArquivo += crtTextoFixo(FormataQTDE(QTDEProduto), 7, 3) + IIf(Config_Conta_Imprimir_Valores_Na_Conferencia_De_Conta,
                        crtTextoFixo(FormataPreco(ProdutoPreco), 10, 3), "") + IIf(Config_Conta_Imprimir_Valores_Na_Conferencia_De_Conta,
                        crtTextoFixo(FormataPreco(ProdutoPreco * QTDEProduto), 11, 3), "") + vbCrLf
                    Else
                        TextoCabecalhoArquivo = TextoCabecalhoArquivo & Normal & crtTextoFixo(ProdutoCodigo, 12, 1) _
                                    & crtTextoFixo(FormataQTDE(QTDEProduto), 7, 3) & IIf(Config_Conta_Imprimir_Valores_Na_Conferencia_De_Conta, crtTextoFixo(FormataPreco(ProdutoPreco), 10, 3), "") & IIf(Config_Conta_Imprimir_Valores_Na_Conferencia_De_Conta, crtTextoFixo(FormataPreco(ProdutoPreco * QTDEProduto), 11, 3), "") & vbCrLf
                    End If

                Else
                    'Começa o texto
                    If UCase(TelaTP) = "ENTREGA" Then
                        ' In the one-line delivery layout, the cancelled line prints unit and
                        ' total values without checking
                        ' Config_Conta_Imprimir_Valores_Na_Conferencia_De_Conta, unlike the other
                        ' layouts.
                        TextoCabecalhoArquivo = TextoCabecalhoArquivo & Normal & crtTextoFixo(ProdutoNome, 12, 1) _
                        & crtTextoFixo(FormataQTDE(QTDEProduto), 7, 3) _
                        & crtTextoFixo(FormataPreco(ProdutoPreco), 10, 3) _
                        & crtTextoFixo(FormataPreco(ProdutoPreco * QTDEProduto), 11, 3) & vbCrLf
                    Else
                        TextoCabecalhoArquivo = TextoCabecalhoArquivo & Normal & IIf(ComHoraConferenciaProduto, crtTextoFixo(ProductHour, 7, 1), "") _
                        & crtTextoFixo(ProdutoNome, 12, 1) & crtTextoFixo(FormataQTDE(QTDEProduto), 7, 3) _
                        & IIf(Config_Conta_Imprimir_Valores_Na_Conferencia_De_Conta, crtTextoFixo(FormataPreco(ProdutoPreco), 10, 3), "") _
                        & IIf(Config_Conta_Imprimir_Valores_Na_Conferencia_De_Conta, crtTextoFixo(FormataPreco(ProdutoPreco * QTDEProduto), 11, 3), "") & vbCrLf
                    End If
                End If

                If Config_Conta_Nao_Agrupar_Cancelados Then
                    TextoCabecalhoArquivo = TextoCabecalhoArquivo & Normal & crtTextoFixo("Cancelado", 40, 3) & vbCrLf
                End If

                If (ContUm = 10) Then

                    If Not VerificaImprimirECF(True) Or InStr(UCase(aqrIni), "MISTERCHEFNET.INI") = 0 Then
                        TextoCabecalhoArquivo = TextoCabecalhoArquivo & Normal & "******** NAO E DOCUMENTO FISCAL ********" & vbCrLf
                    End If

                    'verifica se trata-se dum MCR falsificado
                    If Not ConfigFraseRevenda = "ESTA LICENCA NAO PODE SER COMERCIALIZADA" Then
                    Else
                        TextoCabecalhoArquivo = TextoCabecalhoArquivo & Normal & "ESTA LICENCA NAO PODE SER COMERCIALIZADA" & vbCrLf
                    End If
                    ContUm = 0
                End If
            Next
            'FIM IMPORT DE FRACOES JA CANCELADAS
            Dim CPLTserv1 As Decimal = 0.0
            ' CPLTserv1, declared just above, is built already multiplied by the rate and is used
            ' only in per-card mode. This block runs only for card screens with
            ' minimum-consumption charging on. Tables, counters and delivery keep SubTotalServico
            ' as it was accumulated from the item lines.
            If Replace(UCase(TelaTP), "Ã", "A") = "CARTAO" And Config_Cartao_Cobrar_Consumacao Then
                ' Finds the generated-card rows for each original card number seen in this
                ' account's movements. Cards grouped into the account are included along with its
                ' own.
                Sql = "SELECT  [Homem], [Valor Consumação Homem], [Valor Consumação Mulher], [Consumação] FROM [Cartoes Gerados] C WHERE [Cartão] in (select [Mesa Original] from [movimentação] x where x.Mesa= " & C_numCampo(mEsa, False) & ")"
                dsAtendentes.Dispose()

                dsAtendentes = RetornaDataSet(Conn, Sql, False, True)
                ' This sums the minimum of every card found in this account's movements, using the
                ' card's gender. Example: a man's card at 50.00 and a woman's at 40.00 give 90.00.
                ' Cards without Consumação add nothing.
                Conpenladopag = 0
                For n = 0 To dsAtendentes.Tables(0).Rows.Count - 1
                    If C_boolCampo(CType(dsAtendentes.Tables(0).Rows(n).Item("Consumação"), Boolean?), False) Then
                        If CBool(dsAtendentes.Tables(0).Rows(n).Item("Homem")) Then
                            Conpenladopag = Conpenladopag + CDec(dsAtendentes.Tables(0).Rows(n).Item("Valor Consumação Homem"))
                        Else
                            Conpenladopag = Conpenladopag + CDec(dsAtendentes.Tables(0).Rows(n).Item("Valor Consumação Mulher"))
                        End If
                    End If
                Next
                Dim SqlCostumerConsumption As String = String.Empty
                ' Per-card mode applies only when the list holds more than one entry. A card puts
                ' itself in the list and a table does not, so a single card never enters.
                If Config_Cartao_Consumacao_Individual_Por_Cartao AndAlso listMesaAgrupadaDinner.Count > 1 Then
                    Dim cartao As Integer
                    Dim mesasSelecionadas As String = String.Empty
                    For Each cartao In listMesaAgrupadaDinner
                        mesasSelecionadas += cartao & ","
                    Next
                    ' Drops the trailing comma for the IN list: cards 101 and 102 give "101,102".
                    mesasSelecionadas = Mid(mesasSelecionadas, 1, Len(mesasSelecionadas) - 1)
                    SqlCostumerConsumption = "SELECT "
                    SqlCostumerConsumption = SqlCostumerConsumption + "     [Movimentação].[Mesa Original] AS Mesa, "
                    SqlCostumerConsumption = SqlCostumerConsumption + "     [Movimentação].[Loja Cliente] AS Loja, "
                    ' Per card and store, ConsumidoDentroConsumacao sums quantity × price of the
                    ' items that count toward the minimum, and ConsumidoForaConsumacao sums the
                    ' rest. These raw sums ignore every discount.
                    SqlCostumerConsumption = SqlCostumerConsumption + "     (SELECT ISNULL(SUM(M.[Quantidade] * M.[Preço]),0) FROM [Movimentação] M WHERE M.[Mesa Original] = [Movimentação].[Mesa Original] AND M.[Loja Cliente] = [Movimentação].[Loja Cliente] AND M.[Cobrar Consumação] = 1) AS ConsumidoDentroConsumacao, "
                    SqlCostumerConsumption = SqlCostumerConsumption + "     (SELECT ISNULL(SUM(M.[Quantidade] * M.[Preço]),0) FROM [Movimentação] M WHERE M.[Mesa Original] = [Movimentação].[Mesa Original] AND M.[Loja Cliente] = [Movimentação].[Loja Cliente] AND M.[Cobrar Consumação] = 0) AS ConsumidoForaConsumacao, "
                    ' The rate is written into the SQL with "," turned into ".". A value that
                    ' prints as 0,1 in pt-BR therefore reaches SQL Server as 0.1.
                    SqlCostumerConsumption = SqlCostumerConsumption + "     (SELECT ISNULL(SUM(M.[Quantidade] * M.[Preço]) * " & Replace(CType(Config_Vendas_Valor_Servico, Decimal), ",", ".") & ", 0) FROM [Movimentação] M WHERE M.[Mesa Original] = [Movimentação].[Mesa Original] AND M.[Loja Cliente] = [Movimentação].[Loja Cliente] AND M.[Cobrar Serviço] = 1 AND M.[Cobrar Consumação] = 1) AS ServicoConsumacao, "
                    SqlCostumerConsumption = SqlCostumerConsumption + "     (SELECT ISNULL(SUM(M.[Quantidade] * M.[Preço]) * " & Replace(CType(Config_Vendas_Valor_Servico, Decimal), ",", ".") & ", 0) FROM [Movimentação] M WHERE M.[Mesa Original] = [Movimentação].[Mesa Original] AND M.[Loja Cliente] = [Movimentação].[Loja Cliente] AND M.[Cobrar Serviço] = 1 AND M.[Cobrar Consumação] = 0) AS ServicoForaConsumacao "
                    SqlCostumerConsumption = SqlCostumerConsumption + "FROM "
                    SqlCostumerConsumption = SqlCostumerConsumption + "     [Movimentação] "
                    SqlCostumerConsumption = SqlCostumerConsumption + "INNER JOIN "
                    SqlCostumerConsumption = SqlCostumerConsumption + "     [Cartoes Gerados] "
                    SqlCostumerConsumption = SqlCostumerConsumption + "ON [Movimentação].[Mesa Original] = [Cartoes Gerados].[Cartão] "
                    SqlCostumerConsumption = SqlCostumerConsumption + "WHERE "
                    ' Limited to this store through [Loja Cliente]. The GROUP BY gives one row per
                    ' card, and the INNER JOIN drops numbers that have no generated-card row.
                    SqlCostumerConsumption = SqlCostumerConsumption + "     [Movimentação].[Mesa Original] IN ( " + mesasSelecionadas + ") AND [Movimentação].[Loja Cliente] = " + C_numCampo(ConfigLoja, False) + " "
                    SqlCostumerConsumption = SqlCostumerConsumption + "GROUP BY "
                    SqlCostumerConsumption = SqlCostumerConsumption + "     [Movimentação].[Mesa Original], "
                    SqlCostumerConsumption = SqlCostumerConsumption + "     [Movimentação].[Loja Cliente] "
                    SqlCostumerConsumption = SqlCostumerConsumption + "ORDER BY "
                    SqlCostumerConsumption = SqlCostumerConsumption + "     [Movimentação].[Mesa Original]"
                    dsAtendentes.Dispose()
                    dsAtendentes = RetornaDataSet(Conn, SqlCostumerConsumption, False, mostrarMensagemErro)
                    ' From here on, SubTotal, the top-up and the service are rebuilt per card from
                    ' raw quantity × price sums. They replace the line sums printed above and the
                    ' CPLTConsumo passed in.
                    SubTotal = 0
                    CPLTConsumo = 0
                    CPLTserv1 = 0
                    For iCustomer As Integer = 0 To dsAtendentes.Tables(0).Rows.Count - 1
                        Dim dsConsumerConsumption As New DataSet
                        ' Reads this card's single minimum value and its flag. Unlike the first
                        ' card query, the value here is not chosen by gender.
                        Sql = "SELECT  [Valor Consumação], [Consumação] FROM [Cartoes Gerados] WHERE [Cartão] = " & dsAtendentes.Tables(0).Rows(iCustomer)("Mesa")
                        dsConsumerConsumption = RetornaDataSet(Conn, Sql, False, True)
                        ' The INNER JOIN above returns only cards present in [Cartoes Gerados], so
                        ' Rows(0) exists for each one.
                        If C_boolCampo(CType(dsConsumerConsumption.Tables(0).Rows(0)("Consumação"), Boolean?), False) Then
                            ' Per card, the top-up is the minimum minus what was consumed within
                            ' it. Example: minimum 50.00, consumed 30.00, 10.00 outside, rate
                            ' 0.10, so the top-up is 20.00. Service is then 5.00 + 1.00 with
                            ' service-on-minimum, 3.00 + 1.00 with neither flag, and only 1.00
                            ' when no-service-below-minimum is set.
                            If dsAtendentes.Tables(0).Rows(iCustomer)("ConsumidoDentroConsumacao") < dsConsumerConsumption.Tables(0).Rows(0)("Valor Consumação") Then
                                CPLTConsumo = CPLTConsumo + (CDec(dsConsumerConsumption.Tables(0).Rows(0)("Valor Consumação")) - CDec(dsAtendentes.Tables(0).Rows(iCustomer)("ConsumidoDentroConsumacao")))
                                If Not Config_Cartao_Nao_Cobrar_Servico_Abaixo_Da_Consumacao And Config_Cartao_Cobrar_Servico_Sobre_Consumacao_Minima Then
                                    CPLTserv1 += CDec(dsConsumerConsumption.Tables(0).Rows(0)("Valor Consumação")) * Config_Vendas_Valor_Servico
                                ElseIf Not Config_Cartao_Nao_Cobrar_Servico_Abaixo_Da_Consumacao And Not Config_Cartao_Cobrar_Servico_Sobre_Consumacao_Minima Then
                                    CPLTserv1 += dsAtendentes.Tables(0).Rows(iCustomer)("ServicoConsumacao")
                                End If
                            Else
                                ' Consumption at or above the minimum: service is charged on the
                                ' in-minimum items at the normal rate, whatever the card flags
                                ' say.
                                CPLTserv1 += dsAtendentes.Tables(0).Rows(iCustomer)("ServicoConsumacao")
                            End If
                        Else
                            ' A card without a minimum is treated the same way: service on its
                            ' in-minimum items at the normal rate.
                            CPLTserv1 += dsAtendentes.Tables(0).Rows(iCustomer)("ServicoConsumacao")
                        End If
                        ' Service on items outside the minimum is always added, whatever the card
                        ' flags say.
                        CPLTserv1 += dsAtendentes.Tables(0).Rows(iCustomer)("ServicoForaConsumacao")
                        SubTotal = SubTotal + (CDec(dsAtendentes.Tables(0).Rows(iCustomer)("ConsumidoDentroConsumacao")) + CDec(dsAtendentes.Tables(0).Rows(iCustomer)("ConsumidoForaConsumacao")))
                    Next
                End If

                'Verifica se existe complemento de consumação para este cartão
                If Config_Cartao_Cobrar_Consumacao And CDec(SubTotalServico) > 0 Then
                    ' Each flag combination below acts only when the caller's in-minimum service
                    ' base, srvComConsumacao, is under the summed minimum. Otherwise
                    ' SubTotalServico keeps the base accumulated from the item lines.
                    If Config_Cartao_Nao_Cobrar_Servico_Abaixo_Da_Consumacao And Not Config_Cartao_Cobrar_Servico_Sobre_Consumacao_Minima Then
                        ' Example with minimum 90.00 and srvComConsumacao 60.00: if
                        ' SrvSemConsumacao is 0, the base becomes 0; if it is 15.00, the base
                        ' becomes 15.00. Only items outside the minimum are then charged.
                        If srvComConsumacao < Conpenladopag And SrvSemConsumacao = 0 Then
                            SubTotalServico = 0
                        ElseIf srvComConsumacao < Conpenladopag And SrvSemConsumacao > 0 Then
                            SubTotalServico = SrvSemConsumacao
                        End If

                    ElseIf Not Config_Cartao_Nao_Cobrar_Servico_Abaixo_Da_Consumacao And Config_Cartao_Cobrar_Servico_Sobre_Consumacao_Minima Then
                        ' Service on the minimum: the base becomes the minimum plus the outside
                        ' base, 90.00 + 15.00 = 105.00, which a rate of 0.10 later turns into
                        ' 10.50.
                        If srvComConsumacao < Conpenladopag And SrvSemConsumacao = 0 Then
                            SubTotalServico = Conpenladopag
                        ElseIf srvComConsumacao < Conpenladopag And SrvSemConsumacao > 0 Then
                            SubTotalServico = SrvSemConsumacao + Conpenladopag
                        End If
                    ElseIf Not Config_Cartao_Nao_Cobrar_Servico_Abaixo_Da_Consumacao And Not Config_Cartao_Cobrar_Servico_Sobre_Consumacao_Minima Then
                        ' Neither flag: the base becomes the caller's figures, 60.00 + 15.00 =
                        ' 75.00, in place of the base accumulated from the lines.
                        If srvComConsumacao < Conpenladopag And SrvSemConsumacao = 0 Then
                            SubTotalServico = srvComConsumacao
                        ElseIf srvComConsumacao < Conpenladopag And SrvSemConsumacao > 0 Then
                            SubTotalServico = SrvSemConsumacao + srvComConsumacao
                        End If
                    ElseIf Config_Cartao_Nao_Cobrar_Servico_Abaixo_Da_Consumacao And Config_Cartao_Cobrar_Servico_Sobre_Consumacao_Minima Then
                        ' With both flags set, this behaves like service on the minimum: 90.00
                        ' alone, or 90.00 + 15.00 = 105.00.
                        If srvComConsumacao < Conpenladopag And SrvSemConsumacao = 0 Then
                            SubTotalServico = Conpenladopag
                        ElseIf srvComConsumacao < Conpenladopag And SrvSemConsumacao > 0 Then
                            SubTotalServico = SrvSemConsumacao + Conpenladopag
                        End If
                    End If
                Else
                    ' Reached when the service base is zero or less. It applies only outside
                    ' per-card mode, with service-on-minimum on and no-service-below-minimum off.
                    ' If there are sales and in-minimum sales do not exceed the minimum, the
                    ' service comes from the minimum: 90.00 × 0.10 = 9.00.
                    If Not (Config_Cartao_Consumacao_Individual_Por_Cartao AndAlso listMesaAgrupadaDinner.Count > 1) AndAlso Replace(UCase(TelaTP), "Ã", "A") = "CARTAO" And Config_Cartao_Cobrar_Consumacao And Config_Cartao_Cobrar_Servico_Sobre_Consumacao_Minima And Not Config_Cartao_Nao_Cobrar_Servico_Abaixo_Da_Consumacao Then
                        Dim SqlSalesCostumer As String = String.Empty
                        Dim TotalSalesCostumer As Decimal = 0
                        Dim TotalSalesCmcost As Decimal = 0
                        ' Sales are summed by [Cobrar Consumação]. The group with value 1 counts
                        ' toward the minimum, and any other group counts outside it.
                        SqlSalesCostumer = "SELECT ISNULL(SUM(ISNULL([Quantidade],0) * ISNULL([Preço],0)),0) AS Vendas, [Cobrar Consumação] AS Consumacao FROM [Movimentação] WHERE Mesa = " & C_numCampo(mEsa, False) & " GROUP BY [Cobrar Consumação]"
                        Dim dtvendas As DataTable = GetDataTable(Conn, SqlSalesCostumer, mostrarMensagemErro)
                        For i As Integer = 0 To dtvendas.Rows.Count - 1
                            If dtvendas.Rows(i).Item("Consumacao") = "1" Then
                                TotalSalesCmcost += Convert.ToDecimal(dtvendas.Rows(i).Item("Vendas"))
                            Else
                                TotalSalesCostumer += Convert.ToDecimal(dtvendas.Rows(i).Item("Vendas"))
                            End If
                        Next
                        ' Example with minimum 90.00: in-minimum sales of 70.00 plus 20.00 outside
                        ' give 70.00 ≤ 90.00, so the base becomes 90.00. In-minimum sales of 95.00
                        ' leave the base untouched.
                        If dtvendas.Rows.Count > 0 AndAlso TotalSalesCmcost + TotalSalesCostumer > 0 And TotalSalesCmcost <= Conpenladopag Then
                            ' naoCobrarServico is consulted only here. With it, with SemServico,
                            ' or with service charging off globally, the base is zeroed instead.
                            If Config_Vendas_Cobrar_Servico And Not naoCobrarServico And Not SemServico Then
                                SubTotalServico = CDec(Conpenladopag)
                            Else
                                SubTotalServico = 0
                            End If
                        End If
                    End If
                End If
            End If


            If ComHoraConferenciaProduto And UCase(TelaTP) <> "ENTREGA" Then
                TextoCabecalhoArquivo = TextoCabecalhoArquivo & Normal & "===============================================" & vbCrLf
            Else
                TextoCabecalhoArquivo = TextoCabecalhoArquivo & Normal & "========================================" & vbCrLf
            End If

            ' "SUBTOTAL" is 8 characters, so the value is right-aligned in the remaining 32.
            If Config_Conta_Imprimir_Valores_Na_Conferencia_De_Conta Then TextoCabecalhoArquivo = TextoCabecalhoArquivo & Normal & "SUBTOTAL" & crtTextoFixo(FormataPreco(SubTotal), 32, 3) & vbCrLf
            ' On a cancel reprint, the top-up, service and delivery-fee lines are all skipped.
            If Not CanceloECF Then
                Select Case Replace(UCase(TelaTP), "Ã", "A")
                    Case "MESA", "CARTAO"
                        ' The log records the top-up test and its inputs. The last AppendFormat
                        ' calls add no line breaks, so the three values run together on one log
                        ' line.
                        logText.Clear()
                        logText.AppendFormat("{0} - Linha: {1} {2}", DateTime.Now, 27542, "Caso tenha complemento de consumação").AppendLine()
                        logText.AppendLine("If Config.Config_Cartao_Cobrar_Consumacao = True And Convert.ToDecimal(CPLTConsumo) > 0 And Config.Config_Conta_Imprimir_Valores_Na_Conferencia_De_Conta Then")
                        logText.AppendLine("    TextoImpressao += Normal & ""(COMPL.)"" & Converters.crtTextoFixo(FormataPreco(CPLTConsumo), 32, 3) & vbCrLf")
                        logText.AppendLine("End If")
                        logText.AppendFormat("Valores: CPLTConsumo == {0}", CPLTConsumo)
                        logText.AppendFormat("Valores: Config.Config_Cartao_Cobrar_Consumacao == {0}", Config_Cartao_Cobrar_Consumacao)
                        logText.AppendFormat("Valores: Config.Config_Conta_Imprimir_Valores_Na_Conferencia_De_Conta == {0}", Config_Conta_Imprimir_Valores_Na_Conferencia_De_Conta)
                        GravarLogConsumacao(logText.ToString(), Not ConferenciaMesaF1, False)

                        ' CPLTConsumo is the caller's text, or the per-card sum when per-card mode
                        ' rebuilt it; it must convert to Decimal. "(COMPL.)" is 8 characters, so
                        ' the value is right-aligned in the remaining 32.
                        If Config_Cartao_Cobrar_Consumacao And Convert.ToDecimal(CPLTConsumo) > 0 And Config_Conta_Imprimir_Valores_Na_Conferencia_De_Conta Then
                            TextoCabecalhoArquivo = TextoCabecalhoArquivo & Normal & "(COMPL.)" & crtTextoFixo(FormataPreco(CPLTConsumo), 32, 3) & vbCrLf
                        End If
                        If Not SemServico And Config_Vendas_Cobrar_Servico And (Not (Config_Cartao_Consumacao_Individual_Por_Cartao AndAlso listMesaAgrupadaDinner.Count > 1)) Then
                            ' Base times rate: 110.00 × 0.10 = 11.00. With Servico Destacado the
                            ' value is kept but printed only in the separate summary at the end.
                            SubTotalServico = CDec(SubTotalServico) * CDec(Config_Vendas_Valor_Servico)
                            If Not Config_Conta_Imprime_Servico_Destacado And Config_Conta_Imprimir_Valores_Na_Conferencia_De_Conta Then

                                ' The service label is cut to 20 columns and the value
                                ' right-aligned in 20, filling the 40-column line.
                                TextoCabecalhoArquivo = TextoCabecalhoArquivo & Normal & crtTextoFixo(Config_Vendas_Texto_Servico, 20, 1) & crtTextoFixo(FormataPreco(SubTotalServico), 20, 3) & vbCrLf
                            End If
                        ElseIf Not SemServico And Config_Vendas_Cobrar_Servico And ((Config_Cartao_Consumacao_Individual_Por_Cartao AndAlso listMesaAgrupadaDinner.Count > 1)) Then
                            ' In per-card mode with either card flag on, the service is the
                            ' per-card CPLTserv1 total, already multiplied by the rate.
                            If Config_Cartao_Cobrar_Servico_Sobre_Consumacao_Minima Or Config_Cartao_Nao_Cobrar_Servico_Abaixo_Da_Consumacao Then
                                SubTotalServico = CPLTserv1

                                If Not Config_Conta_Imprime_Servico_Destacado And Config_Conta_Imprimir_Valores_Na_Conferencia_De_Conta Then
                                    TextoCabecalhoArquivo = TextoCabecalhoArquivo & Normal & crtTextoFixo(Config_Vendas_Texto_Servico, 20, 1) & crtTextoFixo(FormataPreco(CPLTserv1), 20, 3) & vbCrLf
                                End If
                            Else
                                ' With neither card flag, per-card mode falls back to base times
                                ' rate, but only when service is not shown separately. The line
                                ' prints only when values are enabled.
                                If Not Config_Conta_Imprime_Servico_Destacado Then
                                    SubTotalServico = CDec(SubTotalServico) * CDec(Config_Vendas_Valor_Servico)
                                    If Config_Conta_Imprimir_Valores_Na_Conferencia_De_Conta Then
                                        TextoCabecalhoArquivo = TextoCabecalhoArquivo & Normal & crtTextoFixo(Config_Vendas_Texto_Servico, 20, 1) & crtTextoFixo(FormataPreco(SubTotalServico), 20, 3) & vbCrLf
                                    End If
                                End If
                            End If
                        End If
                    Case "ENTREGA"
                        ' For delivery, SubTotalServico carries the delivery fee and enters Total
                        ' like a service charge. TaxaEntrega must be numeric text: an empty string
                        ' makes Convert.ToDecimal throw, and the method returns False.
                        SubTotalServico = TaxaEntrega
                        ' Convert.ToDecimal follows the current culture, so in pt-BR the fee text
                        ' uses a comma, e.g. "5,00". A fee of 0 prints no line but still enters
                        ' Total.
                        If Convert.ToDecimal(SubTotalServico) > 0 And Config_Conta_Imprimir_Valores_Na_Conferencia_De_Conta Then
                            TextoCabecalhoArquivo = TextoCabecalhoArquivo & Normal & crtTextoFixo("TX. ENTREGA", 20, 1) & crtTextoFixo(FormataPreco(SubTotalServico), 20, 3) & vbCrLf
                        End If
                End Select

            End If

            ' "DESCONTO" is 8 characters, so the discount is right-aligned in 32. The line appears
            ' only for a positive discount.
            If C_decCampo(Desconto) > 0 And Config_Conta_Imprimir_Valores_Na_Conferencia_De_Conta Then TextoCabecalhoArquivo = TextoCabecalhoArquivo & Normal & "DESCONTO" & crtTextoFixo(FormataPreco(Desconto), 32, 3) & vbCrLf

            If Config_Conta_Imprime_Servico_Destacado Then
                ' Example: 100.00 + top-up 20.00 + service 11.00 − discount 5.00 = 126.00. With
                ' Servico Destacado the service is left out (115.00) and added back only in the
                ' summary block below.
                Total = CDec(FormataPreco(SubTotal)) + CDec(FormataPreco(CPLTConsumo)) - CDec(FormataPreco(Desconto))
            Else
                Total = CDec(FormataPreco(SubTotal)) + CDec(FormataPreco(CPLTConsumo)) + CDec(FormataPreco(SubTotalServico)) - CDec(FormataPreco(Desconto))
            End If


            If Config_Conta_Imprimir_Valores_Na_Conferencia_De_Conta Then
                ' With the full-width expanded font, the dashes are right-aligned in 40 columns
                ' and TOTAL is followed by a 40-column value.
                If Normal = Expandido Then
                    TextoCabecalhoArquivo = TextoCabecalhoArquivo & Expandido & crtTextoFixo("----------", 40, 3) & vbCrLf
                    TextoCabecalhoArquivo = TextoCabecalhoArquivo & Expandido & "TOTAL" & crtTextoFixo(FormataPreco(Total), 40, 3) & vbCrLf
                Else
                    If VerificaImprimirECF(True) And InStr(UCase(aqrIni), "MISTERCHEFNET.INI") > 0 Then
                        ' TOTAL and its value fill the expanded width, matching the dashes above:
                        ' 5 + 9 = 14 on the two narrow models, and 5 + 15 = 20 elsewhere.
                        Select Case Config_Perifericos_Modelo_ECF
                            Case "ZPM", "ELGIN LOGGER"
                                TextoCabecalhoArquivo = TextoCabecalhoArquivo & Expandido & crtTextoFixo("----------", 14, 3) & vbCrLf
                                TextoCabecalhoArquivo = TextoCabecalhoArquivo & Expandido & "TOTAL" & crtTextoFixo(FormataPreco(Total), 9, 3) & vbCrLf
                            Case Else
                                TextoCabecalhoArquivo = TextoCabecalhoArquivo & Expandido & crtTextoFixo("----------", 20, 3) & vbCrLf
                                TextoCabecalhoArquivo = TextoCabecalhoArquivo & Expandido & "TOTAL" & crtTextoFixo(FormataPreco(Total), 15, 3) & vbCrLf
                        End Select
                    Else
                        ' Printers outside the ECF-with-MISTERCHEFNET.INI case use the 20-column
                        ' layout: 10 dashes right-aligned in 20, then TOTAL plus a 15-column
                        ' value.
                        TextoCabecalhoArquivo = TextoCabecalhoArquivo & Expandido & crtTextoFixo("----------", 20, 3) & vbCrLf
                        TextoCabecalhoArquivo = TextoCabecalhoArquivo & Expandido & "TOTAL" & crtTextoFixo(FormataPreco(Total), 15, 3) & vbCrLf
                    End If
                End If
            End If

            TextoCabecalhoArquivo = TextoCabecalhoArquivo & Normal & Space(1) & vbCrLf

            If Not CanceloECF AndAlso (UCase(TelaTP) = "MESA" Or Replace(UCase(TelaTP), "Ã", "A") = "CARTAO") Then
                ' Only table and card slips, and not cancel reprints, show the people count, the
                ' per-person split and the stay times.
                TextoCabecalhoArquivo = TextoCabecalhoArquivo & Normal & "No. DE PESSOAS   " & nPessoa & vbCrLf

                If Config_Conta_Divisao Then
                    ' Example: 126.00 split among 3 people prints 42.00.
                    TextoCabecalhoArquivo = TextoCabecalhoArquivo & Normal & "TOTAL P/ PESSOA  " & FormatNumber(CDec(Total) / CDec(nPessoa), 2) & vbCrLf
                End If

                'Exibir tempo de permanencia
                If Config_Conta_Exibir_Tempo_Permanencia Or Config_Conta_Exibir_Primeiro_Pedido Then
                    ' A failed first-order lookup discards the whole slip with False.
                    If ProcuraCampos1("Primeiro Pedido", Conn, "Fechamento_Conta_Seleciona_Primeiro_Pedido " & C_numCampo(mEsa, False), False) Then
                        PrimeiroPedido = Retorno1
                    Else
                        Return False
                    End If

                    If IsDate(PrimeiroPedido) And Config_Conta_Exibir_Primeiro_Pedido Then
                        ' ToShortTimeString follows the current culture, so in pt-BR a first order
                        ' at 20:15 prints "Primeiro Pedido: 20:15 hs".
                        TextoCabecalhoArquivo = TextoCabecalhoArquivo & Normal & "Primeiro Pedido: " & CType(PrimeiroPedido, Date).ToShortTimeString() & " hs" & vbCrLf
                    End If

                    If IsDate(PrimeiroPedido) And Config_Conta_Exibir_Tempo_Permanencia Then
                        TextoCabecalhoArquivo = TextoCabecalhoArquivo & Normal & "Tempo de Permanencia: " & TimeDiff(PrimeiroPedido) & " hs" & vbCrLf
                    End If
                End If

            End If


            ' An empty FormasPgto adds nothing, not even the blank line that otherwise comes
            ' before it.
            If FormasPgto <> "" Then
                TextoCabecalhoArquivo = TextoCabecalhoArquivo & Normal & " " & vbCrLf
                ' FormasPgto is appended exactly as given, so the caller must supply its font
                ' codes and line ends.
                TextoCabecalhoArquivo = TextoCabecalhoArquivo & FormasPgto
            End If


            If Not CanceloECF AndAlso (UCase(TelaTP) = "MESA" Or Replace(UCase(TelaTP), "Ã", "A") = "CARTAO") Then
                ' The optional-service phrase prints only on table and card slips, never on
                ' counter or delivery slips.
                If Config_Conta_Frase_Servico_NaoObrigatoria Then TextoCabecalhoArquivo = TextoCabecalhoArquivo & Normal & "******* SERVICO NAO OBRIGATORIO ********" & vbCrLf
            End If

            If Not CanceloECF AndAlso Config_Conta_Identifica_Consumidor Then
                ' Both variants print the Nome and CPF fill-in lines between blank lines. The
                ' configured text, cut to 40 columns, is added above them only when it is set.
                If Config_Conta_Texto_Identifica_Consumidor <> "" Then
                    TextoCabecalhoArquivo = TextoCabecalhoArquivo & Normal & Space(1) & vbCrLf
                    TextoCabecalhoArquivo = TextoCabecalhoArquivo & Normal & Mid(Config_Conta_Texto_Identifica_Consumidor, 1, 40) & vbCrLf
                    TextoCabecalhoArquivo = TextoCabecalhoArquivo & Normal & Space(1) & vbCrLf
                    TextoCabecalhoArquivo = TextoCabecalhoArquivo & Normal & "Nome: __________________________________" & vbCrLf
                    TextoCabecalhoArquivo = TextoCabecalhoArquivo & Normal & Space(1) & vbCrLf
                    TextoCabecalhoArquivo = TextoCabecalhoArquivo & Normal & "CPF : __________________________________" & vbCrLf
                    TextoCabecalhoArquivo = TextoCabecalhoArquivo & Normal & Space(1) & vbCrLf
                Else
                    TextoCabecalhoArquivo = TextoCabecalhoArquivo & Normal & Space(1) & vbCrLf
                    TextoCabecalhoArquivo = TextoCabecalhoArquivo & Normal & "Nome: __________________________________" & vbCrLf
                    TextoCabecalhoArquivo = TextoCabecalhoArquivo & Normal & Space(1) & vbCrLf
                    TextoCabecalhoArquivo = TextoCabecalhoArquivo & Normal & "CPF : __________________________________" & vbCrLf
                    TextoCabecalhoArquivo = TextoCabecalhoArquivo & Normal & Space(1) & vbCrLf
                End If
            End If

            If Not VerificaImprimirECF(True) Or InStr(UCase(aqrIni), "MISTERCHEFNET.INI") = 0 Then
                TextoCabecalhoArquivo = TextoCabecalhoArquivo & Normal & "******** NAO E DOCUMENTO FISCAL ********" & vbCrLf
            End If

            If UF <> "SC" Or comTempECF Then
                ' The short expanded version is used only for UF "SC" without comTempECF. It is
                ' sized to 16 or 20 columns, like the store name.
                TextoCabecalhoArquivo = TextoCabecalhoArquivo & Normal & "**  AGUARDE A EMISSAO DO CUPOM FISCAL **" & vbCrLf
            Else
                Select Case Config_Perifericos_Modelo_ECF
                    Case "ZPM", "ELGIN LOGGER"
                        TextoCabecalhoArquivo = TextoCabecalhoArquivo & Expandido & "    AGUARDE     " & vbCrLf
                        TextoCabecalhoArquivo = TextoCabecalhoArquivo & Expandido & "  CUPOM FISCAL  " & vbCrLf
                    Case Else
                        TextoCabecalhoArquivo = TextoCabecalhoArquivo & Expandido & "AGUARDE CUPOM FISCAL" & vbCrLf
                End Select

            End If

            ' A single separator opens the promotional block, however many of the three messages
            ' are set.
            If Config_Conta_Msg_Promocional1 <> "" _
            Or Config_Conta_Msg_Promocional2 <> "" _
            Or Config_Conta_Msg_Promocional3 <> "" Then

                TextoCabecalhoArquivo = TextoCabecalhoArquivo & Normal & "========================================" & vbCrLf

            End If

            ' Each promotional message is centred in 40 columns by crtTextoFixo.
            If Config_Conta_Msg_Promocional1 <> "" Then TextoCabecalhoArquivo = TextoCabecalhoArquivo & Normal & crtTextoFixo(Config_Conta_Msg_Promocional1, 40, 2) & vbCrLf
            If Config_Conta_Msg_Promocional2 <> "" Then TextoCabecalhoArquivo = TextoCabecalhoArquivo & Normal & crtTextoFixo(Config_Conta_Msg_Promocional2, 40, 2) & vbCrLf
            If Config_Conta_Msg_Promocional3 <> "" Then TextoCabecalhoArquivo = TextoCabecalhoArquivo & Normal & crtTextoFixo(Config_Conta_Msg_Promocional3, 40, 2) & vbCrLf

            ' The version text goes into the last footer line, between the fixed marker and the
            ' closing equals signs.
            Dim TextoVersao As String = "V." & ConfigTextoVersao

            ' ConfigFraseRevenda prints whenever it is not empty, not only when it equals the
            ' licence phrase tested in the heading.
            If ConfigFraseRevenda <> "" Then TextoCabecalhoArquivo = TextoCabecalhoArquivo & Normal & ConfigFraseRevenda & vbCrLf

            TextoCabecalhoArquivo = TextoCabecalhoArquivo & Normal & "===www.revenda.example==" & TextoVersao & "===" & vbCrLf

            'Imprime o Expandido valor unitario e soma para o caixa imprimir direito
            If Not CanceloECF AndAlso Config_Conta_Imprimir_Valores_Na_Conferencia_De_Conta Then
                ' Summary for Servico Destacado: after eight empty lines, it restates subtotal,
                ' service and discount with 14-column values, then a grand total that includes the
                ' service.
                If Config_Conta_Imprime_Servico_Destacado And Config_Conta_Imprimir_Valores_Na_Conferencia_De_Conta Then
                    TextoCabecalhoArquivo = TextoCabecalhoArquivo & Normal & vbCrLf
                    TextoCabecalhoArquivo = TextoCabecalhoArquivo & Normal & vbCrLf
                    TextoCabecalhoArquivo = TextoCabecalhoArquivo & Normal & vbCrLf
                    TextoCabecalhoArquivo = TextoCabecalhoArquivo & Normal & vbCrLf
                    TextoCabecalhoArquivo = TextoCabecalhoArquivo & Normal & vbCrLf
                    TextoCabecalhoArquivo = TextoCabecalhoArquivo & Normal & vbCrLf
                    TextoCabecalhoArquivo = TextoCabecalhoArquivo & Normal & vbCrLf
                    TextoCabecalhoArquivo = TextoCabecalhoArquivo & Normal & vbCrLf

                    TextoCabecalhoArquivo = TextoCabecalhoArquivo & Normal & "               Subtotal : " & crtTextoFixo(FormataPreco(SubTotal), 14, 3) & vbCrLf
                    TextoCabecalhoArquivo = TextoCabecalhoArquivo & Normal & "Servico nao obrigatorio : " & crtTextoFixo(FormataPreco(SubTotalServico), 14, 3) & vbCrLf
                    If CDec(Desconto) > 0 Then TextoCabecalhoArquivo = TextoCabecalhoArquivo & Normal & "               Desconto : " & crtTextoFixo(FormataPreco(Desconto), 14, 3) & vbCrLf
                    TextoCabecalhoArquivo = TextoCabecalhoArquivo & Normal & "                        ----------------" & vbCrLf
                    ' Total excludes the service when it is shown apart, so it is added back here:
                    ' 115.00 + 11.00 = 126.00.
                    TextoCabecalhoArquivo = TextoCabecalhoArquivo & Expandido & "     TOTAL : " & crtTextoFixo(FormataPreco(CDec(FormataPreco(Total)) + CDec(FormataPreco(SubTotalServico))), 7, 3) & vbCrLf
                    TextoCabecalhoArquivo = TextoCabecalhoArquivo & Normal & vbCrLf
                    TextoCabecalhoArquivo = TextoCabecalhoArquivo & Normal & "         SERVICO NAO OBRIGATORIO        " & vbCrLf
                End If
            End If

            If Not Licenca_NFCe And Not Licenca_SAT And Not ImprimirRelatoriosNaImpressoraCaixa() Then


                ' The "997" feed line and the "998" cut line are added only when the text does not
                ' go to NFC-e, SAT or the cashier printer. They are also skipped for an ECF using
                ' MISTERCHEFNET.INI or a *SETOR*.INI file.
                If VerificaImprimirECF(True) And (InStr(UCase(aqrIni), "MISTERCHEFNET.INI") > 0 Or UCase(aqrIni) Like "*SETOR*.INI") Then
                Else
                    'LEGENDA VIAS
                    TextoCabecalhoArquivo = TextoCabecalhoArquivo & "997" & MontaAvancoArquivoImpressao(aqrIni, ImpressaoPT, Terminal) & vbCrLf
                End If

                'Final Corte de papel
                If VerificaImprimirECF(True) And (InStr(UCase(aqrIni), "MISTERCHEFNET.INI") > 0 Or UCase(aqrIni) Like "*SETOR*.INI") Then
                    'Só naõ corta na camera na impressão da conferencia quando for no Auxiliar 2

                Else
                    Dim TextoCorte As String = MontaCorteArquivoImpressao(aqrIni, ImpressaoPT, Terminal)
                    ' The cut character is looked up for the printer model only when the printing
                    ' point's cut setting is "1". A failed lookup aborts with False.
                    If TextoCorte = "1" Then
                        ' The printer model read for this ini is passed to ImpressoraCaracteres.
                        ' The partial-cut value comes back in Retorno1 and is read right after the
                        ' call.
                        If Not ProcuraCampos1("Corte Parcial", Conn, "ImpressoraCaracteres " & _
                        crtTexto(MontaModeloArquivoImpressao(aqrIni, ImpressaoPT, Terminal)), False) Then
                            ' This message box appears regardless of mostrarMensagemErro.
                            MsgBox("Erro ao carregar o caracter de corte !", 16, Config.paf_nome)
                            Return False
                        End If
                        Dim CorteParcial As String = Retorno1
                        ' The "998" marker and the cut code end the slip body, before the spool
                        ' trailer.
                        TextoCabecalhoArquivo = TextoCabecalhoArquivo & "998" & CorteParcial & vbCrLf
                    End If
                End If
            End If

            If VerificaImprimirECF(True) And InStr(UCase(aqrIni), "MISTERCHEFNET.INI") > 0 Then
            Else
                ' "999" closes the text of the delivery spool file.
                TextoFinal = "999"
            End If


            If conta IsNot Nothing Then

                conta.Mesa = mEsa
                ' On a cancel reprint Desconto was never set, and CDec of a Nothing string gives
                ' 0.
                conta.ValorDesconto = CDec(Desconto)
                ' In record mode nothing is printed. The text is kept with the Normal and
                ' Expandido codes stripped out.
                conta.TextoConta = TextoCabecalhoArquivo.Replace(Normal, "").Replace(Expandido, "")
                conta.NumSerieEcf = Config_Perifericos_Serie_ECF
                ' Service and subtotal are stored as Decimal. Service is rounded through
                ' FormataPreco first; the subtotal is converted as held.
                conta.ValorServico = C_decCampo(FormataPreco(SubTotalServico))
                conta.ValorSubtotal = C_decCampo(SubTotal)
                ' ValorTotal is added to, not set, so any amount the caller put there stays. The
                ' top-up goes to ValorDiferencaConsumacao and is not part of it. Example: 11.00 +
                ' 100.00 − 5.00 adds 106.00.
                conta.ValorTotal += C_decCampo(FormataPreco((conta.ValorServico + conta.ValorSubtotal - conta.ValorDesconto).ToString))
                conta.ValorDiferencaConsumacao = C_decCampo(CPLTConsumo)
                ' nPessoa stays Nothing only when no account row was read and the table and card
                ' block did not run, as on conference slips for counters or delivery.
                conta.NumeroPessoas = nPessoa

            Else

                Dim NomeTerminalComputador As String = Config.ConsultaNomePC()
                Dim DestinoArquivo As String = MontaDestinoArquivoImpressao(aqrIni, ImpressaoPT, Terminal)
                Dim Controle As String = ControleImpressaoRetornaNumero(NomeTerminalComputador)
                Dim ArquivoTxT As String

                ' The file is local when the destination equals this PC's name; otherwise it goes
                ' to that machine's Spool share. The file name is the PC name plus the number from
                ' ControleImpressaoRetornaNumero.
                If Trim(UCase(DestinoArquivo)) = Config.ConsultaNomePC() Then
                    ArquivoTxT = "C:\Ms\Spool\" & NomeTerminalComputador & Controle & ".txt"
                Else
                    ArquivoTxT = "\\" & DestinoArquivo & "\Spool\" & NomeTerminalComputador & Controle & ".txt"
                End If

                ' Reset before the output is chosen: the fiscal and cashier branch fills it with
                ' the converted slip, while the delivery-file branch leaves it at this value. The
                ' test that follows binds And before Or, so the fiscal branch runs for NFC-e, SAT,
                ' cashier-printer reports, or ECF printing with MISTERCHEFNET.INI.
                TextoCaixaECF = VazioTxt

                'grava o texto montado no arquivo para que seja impresso na impressora fiscal

                If Licenca_NFCe Or Licenca_SAT Or ImprimirRelatoriosNaImpressoraCaixa() Or VerificaImprimirECF(True) And InStr(UCase(aqrIni), "MISTERCHEFNET.INI") > 0 Then
                    ConfiguracaoMrCHEF(False, False)

                    Dim TipoGuilhotina As String = Config_Perifericos_Modelo_ECF
                    If Licenca_NFCe Or Licenca_SAT Or ImprimirRelatoriosNaImpressoraCaixa() Then
                        TipoGuilhotina = "CAIXA"
                    End If

                    ' TipoGuilhotina is "CAIXA" for NFC-e, SAT and the cashier printer. The ECF
                    ' path passes the ECF model instead.
                    TextoCaixaECF = ExpandidoECF(TipoGuilhotina, TextoCabecalhoArquivo, Expandido, Normal, aqrIni, Terminal)

                Else

                    ' Delivery writes NumViasRes copies into one spool file, after the printer
                    ' header and before TextoFinal. A value of 3 gives three copies; 1 or less
                    ' gives one.
                    Dim NumViasRes As Integer = C_decCampo(MontaViasArquivoImpressao(aqrIni, ImpressaoPT, Terminal))
                    Dim OutraVia As String = TextoCabecalhoArquivo

                    ' Only delivery writes a file on this branch. Other screens reach this point
                    ' without any output and still return True.
                    If UCase(TelaTP) = "ENTREGA" Then
                        For n = 2 To NumViasRes
                            OutraVia = OutraVia & TextoCabecalhoArquivo
                        Next
                        ' When ValidaImpressao returns False, the file is not written and the
                        ' method still returns True.
                        If ValidaImpressao(True) Then
                            ' A failed write counts as an error only for MISTERCHEFNET.INI. For
                            ' other files the method still returns True, with MENSAGEM_ERRO set.
                            If Not GravaArquivoTexto(ArquivoTxT, CabecalhoArquivo & OutraVia & TextoFinal) Then
                                ' InStr returns a position, used here as a Boolean: any position
                                ' above 0 means the ini name contains MISTERCHEFNET.INI.
                                If InStr(UCase(aqrIni), UCase("Misterchefnet.ini")) Then
                                    MsgBox("Erro ao tentar imprimir no computador: " & DestinoArquivo & vbCr & MENSAGEM_ERRO, 16, Config.paf_nome)
                                    Return False
                                Else
                                    Sucesso = True
                                    MENSAGEM_ERRO = "ERRO IMPRESSAO !"
                                    Return True
                                End If
                            End If
                        End If
                    End If
                End If
            End If

            ' The final log shows TextoCaixaECF, which stays empty in record mode and keeps its
            ' reset value on the delivery-file path.
            logText.Clear()
            logText.AppendFormat("{0} - Linha: {1} {2}", DateTime.Now, 27542, "Texto a ser impresso").AppendLine()
            logText.AppendFormat("TextoCaixaECF == {0}", TextoCaixaECF)

            GravarLogConsumacao(logText.ToString(), Not ConferenciaMesaF1, False)

            ' Normal end: record mode, the fiscal or cashier text and the delivery file all return
            ' True here.
            Return True

        Catch ex As Exception
            ' Sucesso becomes True only just before a Return, so any exception ends in False. The
            ' message and the error insert appear only when mostrarMensagemErro is set.
            If mostrarMensagemErro Then
                MontaMsgErro(ex.Message, True)
                MontaInsertErro(ex.Message)
            End If
        End Try

        Return Sucesso

    End Function


#End Region


End Class
End Namespace
