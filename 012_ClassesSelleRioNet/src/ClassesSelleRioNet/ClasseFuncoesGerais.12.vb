' Builds a production-point ticket for one order and writes it to a spool file.
' ImpressoPontoProducao reads the pending items for a table, card, counter or delivery order from
' a stored procedure. It lays out a header from the first row, then one block per item, and saves
' the text, repeated once per configured copy, on this PC or on a network share. Layout depends on
' shared state such as Normal, Expandido, CupomEntrega, CupomTelaBalcao and NomeTelaBalcao, and on
' the Monta...ArquivoImpressao helpers, which take arqName, PTProducao and Terminal. After the
' write step, items are marked through AtualizaImpresso and ContadorImpressos grows, while
' BloqueiaImpressaoProducao separately checks a requirements table for item XLIX.
Imports System.Management
Imports System.IO
Imports Util

Namespace ClassesMisterChefNet
Partial Public Class ClasseFuncoesGerais






  ''' <summary>
  ''' Returns True after a write, and also when ChecaExisteImpressao reports False, when the query
  ''' yields no rows, when the spool folder is unreachable or when the write fails. It returns False
  ''' when the header is empty, when the cut characters cannot be loaded, or when an exception is
  ''' caught.
  ''' </summary>
  Public Function ImpressoPontoProducao(ByVal StringConexao As String, ByVal mEsa As String, ByVal Terminal As String, _
                                        ByVal PTProducao As String, ByVal arqName As String, ByVal NomeRotina As String, _
                                        ByVal QuantidadeLocais As Integer, ByVal LocaisProducao As String, _
                                        ByVal PTProducaoAtual As Integer, ByVal TipoTela As String, ByVal Encerrado As Boolean, _
                                        ByVal CupomSenhaExpandido As Boolean, _
                                        ByVal Cliente As String, ByVal Endereco As String, ByVal Bairro As String, _
                                        ByVal Telefone As String, ByVal Observacao As String, ByVal DtPrevistaEntrega As String, _
                                        ByVal EntregaRetiradaBalcao As Boolean, ByVal NewPedidoEntrega As Boolean, _
                                        ByVal numeroEndereco As String) As Boolean

        Dim DestinoArquivoImpressao As String
        ' Holds the return value. It starts False, so the empty-header, cut-lookup and exception
        ' paths return False, and every other exit sets it True first.
        Dim MsgErro As Boolean = False
    Try
      Dim Str_SQL As String = ""
      Dim Cabecalho As String = ""
      Dim ControleImpressao As String = ""
      Dim Corpo As String = ""
      Dim Identifica_Conta As String
      Dim StrItem As String
      Dim OperadorCaixa As String
      Dim Identifica_Obs As String
      Dim dsProduto As DataSet
      Dim ItemAtual As Integer
      Dim ItensTotais As Object
      Dim IPDestino As String
      Dim StrCorte As String
      Dim RetornaControleImpressao As String
      Dim Resposta As Boolean
      Dim Identifica_Comanda As String
      Dim ArquivoControleImpressao As String
      Dim ItemImpresso As Boolean
      Dim NomeArquivoImpressao As String

      'Veficiar se já foi impresso o pedido para esse ponto de producao.
      Resposta = ChecaExisteImpressao(StringConexao, mEsa, PTProducao, False, Encerrado)
      ' A False answer ends the call at once with True, without building, writing or marking
      ' anything.
      If Resposta = False Then
        MsgErro = True
        GoTo fim
      End If

      Cabecalho = MontaCabecalhoArquivoImpressao(arqName, PTProducao, Terminal)
      ' Runs before the body is built, and the body uses Normal and Expandido throughout.
      CarregaFonteImpressao(StringConexao, PTProducao, arqName, Terminal)

      ' An empty header ends the ticket with False. Only SELLERIONET.INI shows an error; other files
      ' exit silently.
      If Cabecalho = "" Then
        If InStr(UCase(arqName), "SELLERIONET.INI") = 0 Then
          MsgErro = False
          GoTo fim
        Else
          MsgBox("Erro ao ler arquivo " & arqName & " de impressão do ponto: " & PTProducao, MsgBoxStyle.Critical, "Erro de impressora")
          GoTo fim
        End If
      End If

      Dim cupomEntregaExistente As Boolean
      ' IIf evaluates both arguments, so existeEP(CupomEntrega) is called for every TipoTela, but
      ' its result only counts for "Entrega". True switches on the scheduled-delivery layout
      ' further down.
      cupomEntregaExistente = IIf(TipoTela = "Entrega", existeEP(CupomEntrega), False)

      Identifica_Conta = ""
      ' The body starts with the logo output. When the order-header setting is on, the store name
      ' is cut to 32 characters and fitted into 40 columns.
      Corpo = ValidaLogotipoArquivoImpressao(arqName, PTProducao, Terminal)

      If Configuracoes.Config.Config_Vendas_Cabecalho_Pedido Then
        Corpo = Corpo & Normal & "========================================" & Me.PulaLinhaImpressao
        Corpo = Corpo & Normal & Util.Conversoes.Converters.Formata_Texto_Fixo(Mid(Configuracoes.Config.ConfigNomeFantasia, 1, 32), 40, 2) & Me.PulaLinhaImpressao
      End If

      ' Suffix for the production name line. "Balcão Touch", "Mesa" and "Cartão" get no suffix.
      Select Case TipoTela
          Case "Balcão"
              Identifica_Conta = " - BALCAO"
          Case "Entrega"
              Identifica_Conta = " - ENTREGA"
          Case "Contingência", "Contingência Touch"
              Identifica_Conta = " - BALCAO"
          Case Else
              Identifica_Conta = ""
      End Select

      Corpo = Corpo & Normal & "========================================" & Me.PulaLinhaImpressao
      ' When the normal and expanded codes are equal, expanded fields keep 40 columns. Otherwise
      ' they are fitted to 20, and the same test picks 40 or 20 in the later blocks.
      If Normal = Expandido Then
        Corpo = Corpo & Expandido & Util.Conversoes.Converters.Formata_Texto_Fixo(MontaNomeProducaoArquivoImpressao(arqName, PTProducao, Terminal) & Identifica_Conta, 40, 2) & Me.PulaLinhaImpressao
        ' The sector line appears only when a sector is selected and its name is not blank.
        If Not GlobaisSetores.SetorSelecionado Is Nothing AndAlso GlobaisSetores.SetorSelecionado.Setor.Trim <> "" Then
          Corpo = Corpo & Expandido & Util.Conversoes.Converters.Formata_Texto_Fixo(GlobaisSetores.SetorSelecionado.Setor.Trim, 40, 2) & Me.PulaLinhaImpressao
        End If

        ' COMPLEMENTO marks a delivery that is not a new order, and PENDENTE marks a counter sale
        ' while CupomTelaBalcao is not empty.
        If TipoTela = "Entrega" And NewPedidoEntrega = False Then
          Corpo = Corpo & Expandido & "               COMPLEMENTO              " & Me.PulaLinhaImpressao
        End If
        If TipoTela = "Balcão" And CupomTelaBalcao <> "" Then
          Corpo = Corpo & Expandido & "                PENDENTE                " & Me.PulaLinhaImpressao
        End If
      Else
        Corpo = Corpo & Expandido & Util.Conversoes.Converters.Formata_Texto_Fixo(MontaNomeProducaoArquivoImpressao(arqName, PTProducao, Terminal) & Identifica_Conta, 20, 2) & Me.PulaLinhaImpressao
        If Not GlobaisSetores.SetorSelecionado Is Nothing AndAlso GlobaisSetores.SetorSelecionado.Setor.Trim <> "" Then
          Corpo = Corpo & Expandido & Util.Conversoes.Converters.Formata_Texto_Fixo(GlobaisSetores.SetorSelecionado.Setor.Trim, 20, 2) & Me.PulaLinhaImpressao
        End If

        If TipoTela = "Entrega" And NewPedidoEntrega = False Then
          Corpo = Corpo & Expandido & "     COMPLEMENTO    " & Me.PulaLinhaImpressao
        End If
        If TipoTela = "Balcão" And CupomTelaBalcao <> "" Then
          Corpo = Corpo & Expandido & "      PENDENTE      " & Me.PulaLinhaImpressao
        End If
      End If
      Corpo = Corpo & Normal & "========================================" & Me.PulaLinhaImpressao

      'Dados de Produtos requisitados
      Str_SQL = "Execute Impresso_Producao_Seleciona_Produtos "
      ' Parameters in order are mEsa as a number, PTProducao as text, ConfigLoja and Encerrado.
      ' The rows must carry the columns Comanda, Operador, Nome Funcionário, Quantidade,
      ' Adicional, Nome Produto, Observação and Contador Inteiros, which are read below.
      Str_SQL = Str_SQL & Util.Conversoes.Converters.Formata_Numerico_Dados(mEsa)
      Str_SQL = Str_SQL & "," & Util.Conversoes.Converters.Formata_Texto_Dados(PTProducao)
      Str_SQL = Str_SQL & "," & Util.Conversoes.Converters.Formata_Numerico_Dados(ConfigLoja)
      Str_SQL = Str_SQL & "," & Util.Conversoes.Converters.Formata_Booelano_Dados(Encerrado)

      dsProduto = New DataSet
      dsProduto = RetornaDataSet(StringConexao, Str_SQL, False, True)

      ' ItensTotais is the last row index, so an empty result gives -1. For example, 3 rows give 2
      ' and the loop runs for indexes 0 to 2.
      ItensTotais = dsProduto.Tables(0).Rows.Count - 1
      If ItensTotais = -1 Then
        MsgErro = True
        GoTo fim
      End If

      Dim Identifica_Qtde_Produto As String

      For ItemAtual = 0 To CInt(ItensTotais)
        ' ItemImpresso starts False and is set True at the end of this block. The header is
        ' therefore written once, from the first row, and only that row's Comanda, Operador and
        ' Nome Funcionário are used.
        If ItemImpresso = False Then
          If Not IsDBNull(dsProduto.Tables(0).Rows(ItemAtual).Item("Comanda")) Then
            Identifica_Comanda = dsProduto.Tables(0).Rows(ItemAtual).Item("Comanda")
          End If

          Select Case TipoTela
            Case "Mesa", "MESA"
              Corpo = Corpo & Expandido & "Mesa: " & mEsa & Me.PulaLinhaImpressao
              ' The position line needs the deliver-at-table setting and a numeric Comanda above
              ' zero.
              If Configuracoes.Config.Config_Cartao_Entregar_NaMesa = True And Util.Conversoes.Converters.CDbl2(Identifica_Comanda) > 0 Then
                Corpo = Corpo & Expandido & "Posicao:" & Identifica_Comanda & Me.PulaLinhaImpressao
              End If
            Case "Cartão", "CARTAO"
              Corpo = Corpo & Expandido & "Cartao: " & mEsa & Me.PulaLinhaImpressao
              If Configuracoes.Config.Config_Cartao_Entregar_NaMesa = True And Identifica_Comanda <> "" Then
                Corpo = Corpo & Expandido & "na Mesa: " & Identifica_Comanda & Me.PulaLinhaImpressao
              End If

                    ' The client name comes from Retorno1, which ProcuraCampos1 fills, and is cut
                    ' to 31 characters.
                    If Configuracoes.Config.Config_Cartao_Cadastro_Portaria = True And Configuracoes.Config.Config_Cartao_Imprimir_Nome_Cliente_Ponto_Produca Then
                        Try
                            ' If the lookup throws, the error is ignored and the Cliente line
                            ' below prints with an empty name.
                            ProcuraCampos1("Nome Cliente", StringConexao, "Execute Cadastro_Portaria_Seleciona_Infos_Cartao " & Util.Conversoes.Converters.Formata_Numerico_Dados(mEsa), False)
                        Catch ex As Exception
                            Retorno1 = ""
                        End Try
                        Corpo = Corpo & Expandido & "Cliente: " & Mid(Retorno1, 1, 31) & Me.PulaLinhaImpressao
                    End If
                ' The counter number comes from CupomPgto and is labelled Senha or Cupom according
                ' to CupomSenhaExpandido.
                Case "Balcão", "Balcão Touch", "Contingência", "Contingência Touch"
                    If Normal = Expandido Then
                        If CupomSenhaExpandido = True Then
                            Corpo = Corpo & Expandido & Util.Conversoes.Converters.Formata_Texto_Fixo("Senha: " & Configuracoes.Config.CupomPgto, 40, 2) & Me.PulaLinhaImpressao
                        Else
                            Corpo = Corpo & Expandido & Util.Conversoes.Converters.Formata_Texto_Fixo("Cupom: " & Configuracoes.Config.CupomPgto, 40, 2) & Me.PulaLinhaImpressao
                        End If
                    Else
                        If CupomSenhaExpandido = True Then
                            Corpo = Corpo & Expandido & Util.Conversoes.Converters.Formata_Texto_Fixo("Senha: " & Configuracoes.Config.CupomPgto, 20, 2) & Me.PulaLinhaImpressao
                        Else
                            Corpo = Corpo & Expandido & Util.Conversoes.Converters.Formata_Texto_Fixo("Cupom: " & Configuracoes.Config.CupomPgto, 20, 2) & Me.PulaLinhaImpressao
                        End If
                    End If
                    Corpo = Corpo & Normal & "========================================" & Me.PulaLinhaImpressao
                Case "Entrega"
                    ' A scheduled delivery gets a starred banner before the order number, and its
                    ' separator is written later with the date lines instead of right after the
                    ' number.
                    If cupomEntregaExistente Then
                        Corpo = Corpo & Normal & "****************************************" & Me.PulaLinhaImpressao
                        Corpo = Corpo & Normal & "                                        " & Me.PulaLinhaImpressao
                        If Normal = Expandido Then
                            Corpo = Corpo & Expandido & "* * *  * * ENTREGA PROGRAMADA * * * * * " & Me.PulaLinhaImpressao
                        Else
                            Corpo = Corpo & Expandido & " ENTREGA PROGRAMADA " & Me.PulaLinhaImpressao
                        End If
                    End If


                    If Normal = Expandido Then
                        Corpo = Corpo & Expandido & Util.Conversoes.Converters.Formata_Texto_Fixo("Pedido: " & CupomEntrega, 40, 2) & Me.PulaLinhaImpressao
                    Else
                        Corpo = Corpo & Expandido & Util.Conversoes.Converters.Formata_Texto_Fixo("Pedido: " & CupomEntrega, 20, 2) & Me.PulaLinhaImpressao
                    End If

                    If cupomEntregaExistente = False Then
                        Corpo = Corpo & Normal & "========================================" & Me.PulaLinhaImpressao
                    End If
                    ' CDate throws on text that is not a date, and the Catch below then makes the
                    ' call return False. Scheduled orders print the date and time, and others
                    ' print only the time.
                    If EntregaRetiradaBalcao Then
                        Corpo = Corpo & Expandido & "RETIRADA NO BALCAO !" & Me.PulaLinhaImpressao
                    Else
                        If cupomEntregaExistente Then
                            Corpo = Corpo & Normal & "                                        " & Me.PulaLinhaImpressao
                            Corpo = Corpo & Normal & "****************************************" & Me.PulaLinhaImpressao
                            Corpo = Corpo & Expandido & "Data...: " & CDate(DtPrevistaEntrega).ToShortDateString & Me.PulaLinhaImpressao
                            Corpo = Corpo & Expandido & "Hora...: " & CDate(DtPrevistaEntrega).ToLongTimeString & Me.PulaLinhaImpressao
                            Corpo = Corpo & Normal & "****************************************" & Me.PulaLinhaImpressao
                            Corpo = Corpo & Normal & "========================================" & Me.PulaLinhaImpressao
                        Else
                            Corpo = Corpo & Expandido & "Entrega: " & CDate(DtPrevistaEntrega).ToLongTimeString & Me.PulaLinhaImpressao
                        End If
                    End If
                    If Configuracoes.Config.Config_Entrega_Imprimir_Dados_Cliente_Pedido = True Then
                        Corpo = Corpo & Normal & "Cliente: " & Cliente & Me.PulaLinhaImpressao
                        ' The house number is joined to the street, so "Rua A" and "12" become
                        ' "Rua A, 12".
                        If Not Trim(numeroEndereco) = String.Empty Then
                            Endereco = Trim(Endereco) & ", " & numeroEndereco
                        End If
                        ' Texto_Coluna_Fixo lays the long fields out in 40 normal columns.
                        Corpo = Corpo & Texto_Coluna_Fixo("Endereco: " & Endereco, _
                                                                40, Normal, Me.PulaLinhaImpressao, _
                                                                arqName, PTProducao, Terminal)
                        If Bairro <> "" Then
                            Corpo = Corpo & Texto_Coluna_Fixo("Bairro: " & Bairro, _
                                                              40, Normal, Me.PulaLinhaImpressao, _
                                                              arqName, PTProducao, Terminal)
                        End If
                        If Observacao <> "" Then
                            Corpo = Corpo & Texto_Coluna_Fixo("Obs. Entr: " & Observacao, _
                                                            40, Normal, Me.PulaLinhaImpressao, _
                                                            arqName, PTProducao, Terminal)
                        End If
                        Corpo = Corpo & Normal & "Telefone: " & Telefone & Me.PulaLinhaImpressao

                        Corpo = Corpo & Normal & "========================================" & Me.PulaLinhaImpressao
                    End If
            End Select
            ' Shows which production point this is out of how many. For example, PTProducaoAtual 0
            ' with QuantidadeLocais 3 gives "1/3 - " followed by LocaisProducao.
            StrItem = CInt(PTProducaoAtual + 1) & "/" & CInt(QuantidadeLocais)
            Corpo = Corpo & Expandido & StrItem & " - " & LocaisProducao & Me.PulaLinhaImpressao

            ' Terminal numbers above 31 are shown as a cashier number offset by 31, so "33" prints
            ' "Cx:2 ", while "5" prints "Term:5 ".
            If Util.Conversoes.Converters.CDbl2(Terminal) > 31 Then
              IPDestino = "Cx:" & Util.Conversoes.Converters.CDbl2(Terminal) - 31 & " "
            Else
              IPDestino = "Term:" & Terminal & " "
            End If

            ' Counter and contingency screens show the operator. Other screens prefer the
            ' attendant's name and fall back to the operator.
            If TipoTela = "Balcão" Or InStr(TipoTela, "Contingência") <> 0 Then
              If Not IsDBNull(dsProduto.Tables(0).Rows(ItemAtual).Item("Operador")) Then
                OperadorCaixa = "Op: " & dsProduto.Tables(0).Rows(ItemAtual).Item("Operador")
              End If
            Else
              If Not IsDBNull(dsProduto.Tables(0).Rows(ItemAtual).Item("Nome Funcionário")) Then
                OperadorCaixa = "Atend: " & dsProduto.Tables(0).Rows(ItemAtual).Item("Nome Funcionário")
              Else
                If Not IsDBNull(dsProduto.Tables(0).Rows(ItemAtual).Item("Operador")) Then
                  OperadorCaixa = "Op: " & dsProduto.Tables(0).Rows(ItemAtual).Item("Operador")
                End If
              End If
            End If

            ' The operator text is cut to 17 characters, followed by the current time as dd/MM/yy
            ' HH:mm and the terminal tag.
            Corpo = Corpo & Normal & Mid(OperadorCaixa, 1, 17) & " " & Format(Now, "dd/MM/yy HH:mm") _
                    & " " & IPDestino & Me.PulaLinhaImpressao
            If (TipoTela = "Balcão" Or TipoTela = "Balcão Touch" Or InStr(TipoTela, "Contingência") <> 0) _
            And NomeTelaBalcao <> "" Then
              Corpo = Corpo & Normal & "Nome: " & NomeTelaBalcao & Me.PulaLinhaImpressao
            End If
            Corpo = Corpo & Normal & "========================================" & Me.PulaLinhaImpressao

            Corpo = Corpo & Expandido & "Qtde. Produto" & Me.PulaLinhaImpressao
            Corpo = Corpo & Normal & "========================================" & Me.PulaLinhaImpressao

            ItemImpresso = True
          End If

          ' From here on the code runs for every row, the first included, and builds the quantity,
          ' the product and the optional observation.
          If Not IsDBNull(dsProduto.Tables(0).Rows(ItemAtual).Item("Quantidade")) Then
            Identifica_Qtde_Produto = Util.Conversoes.Converters.Formata_Texto_Fixo(FormataQTDE(dsProduto.Tables(0).Rows(ItemAtual).Item("Quantidade")), 6, -1)
          Else
            Identifica_Qtde_Produto = ""
          End If

          Dim Identifica_Adicional As String
          Identifica_Adicional = ""
      
          If Not IsDBNull(dsProduto.Tables(0).Rows(ItemAtual).Item("Nome Produto")) Then
              ' Rows flagged Adicional are prefixed "+ " so they read as extras of the item above.
              If Util.Conversoes.Converters.C_boolCampo(dsProduto.Tables(0).Rows(ItemAtual).Item("Adicional"), False) Then
                  Identifica_Adicional = "+ "
              End If
              Identifica_Adicional += dsProduto.Tables(0).Rows(ItemAtual).Item("Nome Produto")
          End If

          If Not IsDBNull(dsProduto.Tables(0).Rows(ItemAtual).Item("Observação")) Then
            Identifica_Obs = dsProduto.Tables(0).Rows(ItemAtual).Item("Observação")
          Else
            Identifica_Obs = ""
          End If

          ' Items and observations are wrapped to 20 expanded columns.
          Corpo = Corpo & Texto_Coluna_Fixo(Identifica_Qtde_Produto & Identifica_Adicional, _
                 20, Expandido, Me.PulaLinhaImpressao, arqName, PTProducao, Terminal)

          If Identifica_Obs <> "" Then
            Corpo = Corpo & Texto_Coluna_Fixo(">> " & Identifica_Obs, _
                    20, Expandido, Me.PulaLinhaImpressao, arqName, PTProducao, Terminal)
          End If

          ' A dashed line closes each group of rows sharing Contador Inteiros, and the last row
          ' always gets one. For example, counters 1, 1, 2 put a line after the second and third
          ' rows only.
          If CInt(ItemAtual + 1) <= ItensTotais Then
            If dsProduto.Tables(0).Rows(ItemAtual).Item("Contador Inteiros") <> dsProduto.Tables(0).Rows(ItemAtual + 1).Item("Contador Inteiros") Then
              Corpo = Corpo & Normal & "----------------------------------------" & Me.PulaLinhaImpressao
            End If
          Else
            Corpo = Corpo & Normal & "----------------------------------------" & Me.PulaLinhaImpressao
          End If
        Next
        ' Scheduled deliveries are repeated as a closing banner after the items.
        If cupomEntregaExistente Then
          Corpo = Corpo & Normal & "****************************************" & Me.PulaLinhaImpressao
          Corpo = Corpo & Normal & "* * *  * * ENTREGA PROGRAMADA * * * * * " & Me.PulaLinhaImpressao
          Corpo = Corpo & Normal & "****************************************" & Me.PulaLinhaImpressao
        End If

        '_____________________________________________________________________________
        'AVANCO DE LINHAS DO CUPOM
        NomeRotina = Util.Conversoes.Converters.Formata_Texto_Fixo(NomeRotina, 8, -1)


        Dim Identifica_Versao As String
        ' The footer line carries the configured version text.
        Identifica_Versao = "V." & Configuracoes.Config.ConfigTextoVersao
        Corpo = Corpo & Normal & "===" & "www.bematech.com.br" & "==" & Identifica_Versao & "===" & Me.PulaLinhaImpressao

        '_____________________________________________________________________________
        'TRECHO QUE CAPTURA A ROTINA NO INI DE AVANÇO DE LINHAS NO CUPOM 
        
        Corpo = Corpo & "997" & MontaAvancoArquivoImpressao(arqName, PTProducao, Terminal) & Me.PulaLinhaImpressao
        '_____________________________________________________________________________

        StrCorte = MontaCorteArquivoImpressao(arqName, PTProducao, Terminal)
        ' "1" only enables the cut. The actual cut characters are looked up for the printer model
        ' and replace it. If that lookup fails, no file is written and the function returns False,
        ' with a message only for SELLERIONET.INI.
        If StrCorte = "1" Then
          If ProcuraCampos1("Corte Parcial", StringConexao, "ImpressoraCaracteres " & Util.Conversoes.Converters.Formata_Texto_Dados(MontaModeloArquivoImpressao(arqName, PTProducao, Terminal)), False) = True Then
            StrCorte = Retorno1
            ' The cut characters go on their own line prefixed "998", after the "997" feed line.
            ' The file then ends with "999".
            Corpo = Corpo & "998" & StrCorte & Me.PulaLinhaImpressao
          Else
            If InStr(UCase(arqName), "SELLERIONET.INI") = 0 Then
              MsgErro = False
              GoTo fim
            Else
              MsgBox("Erro ao carregar o caracter de corte!", MsgBoxStyle.Critical, Configuracoes.Config.paf_nome)
              GoTo fim
            End If
          End If
        End If

        '****************************************************************************************
        ControleImpressao = "999"

        'Define os nomes para criar o arquivo de Producao
        Identifica_Versao = Configuracoes.Config.ConsultaNomePC
        ' The spool file name is this PC's name plus the number returned by
        ' ControleImpressaoRetornaNumero, with ".txt" added.
        DestinoArquivoImpressao = MontaDestinoArquivoImpressao(arqName, PTProducao, Terminal)

        RetornaControleImpressao = ControleImpressaoRetornaNumero(Identifica_Versao)

        ' Only the destination is trimmed and uppercased, so this matches only when ConsultaNomePC
        ' returns the name in that same form. The local spool folder is then used.
        If Trim(UCase(DestinoArquivoImpressao)) = Configuracoes.Config.ConsultaNomePC() Then
          NomeArquivoImpressao = "C:\Ms\Spool\" & Identifica_Versao & RetornaControleImpressao & ".txt"
            ' the folder is taken with the platform's separator (Mono's Path does not split at "\")
            If Directory.Exists(Path.GetDirectoryName(NomeArquivoImpressao.Replace("\", Path.DirectorySeparatorChar))) = False Then
                MsgBox("O seguinte caminho para o ponto de impressão de produção " & PTProducao & " não está acessível: '" & Path.GetDirectoryName(NomeArquivoImpressao) & "'.", MsgBoxStyle.Critical, Configuracoes.Config.paf_nome)
                MsgErro = True
                GoTo fim
            End If
        Else

            Dim CaminhoPC As String
            Dim FSO As Object

            ' Any other destination is treated as a computer name. For example, "PC2" gives the
            ' path "\\PC2\Spool\" followed by the file name.
            CaminhoPC = "\\" & DestinoArquivoImpressao & "\Spool"
            NomeArquivoImpressao = CaminhoPC & "\" & Identifica_Versao & RetornaControleImpressao & ".txt"

            ' Late-bound COM FileSystemObject, used only to test that the share folder exists.
            FSO = CreateObject("Scripting.FileSystemObject")
            If Not FSO.FolderExists(CaminhoPC) Then
                MsgBox("O seguinte caminho de rede para o ponto de impressão de produção " & PTProducao & " não está acessível: '" & CaminhoPC & "'. Verifique as conexões de rede", MsgBoxStyle.Critical, Configuracoes.Config.paf_nome)
                MsgErro = True
                GoTo fim
            End If
        End If

        ArquivoControleImpressao = Corpo
        ' The copy count comes from the settings. A value of 3 writes the body three times, and 0
        ' or 1 writes it once.
        For ItemAtual = 2 To CInt(Util.Conversoes.Converters.CDbl2(MontaViasArquivoImpressao(arqName, PTProducao, Terminal)))
          ArquivoControleImpressao = ArquivoControleImpressao & Corpo
        Next
        ' When ValidaImpressao(True) returns False, no file is written, but execution still
        ' reaches AtualizaImpresso and the counter below.
        If ValidaImpressao(True) = True Then
            ' A failed write returns True without marking items. Only SELLERIONET.INI shows the
            ' message; otherwise MENSAGEM_ERRO is set for the caller.
            If Not Util.FileIO.GravaArquivoTexto(NomeArquivoImpressao, Cabecalho & ArquivoControleImpressao & ControleImpressao) Then
                If InStr(UCase(arqName), "SELLERIONET.INI") <> 0 Then
                    MsgBox("Erro ao tentar imprimir no computador: " & DestinoArquivoImpressao & vbNewLine & vbNewLine & MENSAGEM_ERRO, MsgBoxStyle.Critical, Configuracoes.Config.paf_nome)
                    MsgErro = True
                    GoTo fim
                Else
                    MsgErro = True
                    MENSAGEM_ERRO = "ERRO IMPRESSAO !"
                    GoTo fim
                End If
            End If
        End If
        ' Marks the items for this order and point as printed, then counts one more printed
        ' ticket.
        AtualizaImpresso(mEsa, PTProducao)

        ContadorImpressos = ContadorImpressos + 1
        MsgErro = True
    Catch ex As Exception
      ' The error is shown and recorded, and MsgErro is still False here, so the call returns
      ' False.
      MontaMsgErro(ex.Message, True)
      MontaInsertErro(ex.Message)
    End Try
fim:
    Return MsgErro
  End Function


  ''' <summary>
  ''' Returns True when the first table of dsPafRequisitos has a row whose DscItem is 'XLIX'.
  ''' </summary>
  Public Function BloqueiaImpressaoProducao() As Boolean
    Dim dataRows As DataRow()
    dataRows = New DataRow() {}
    ' With no tables loaded, the empty array is kept and the result is False.
    If Configuracoes.Config.dsPafRequisitos.Tables.Count > 0 Then
      dataRows = Configuracoes.Config.dsPafRequisitos.Tables(0).Select("DscItem = 'XLIX'")
    End If
    Return dataRows.Length > 0
  End Function


End Class
End Namespace
