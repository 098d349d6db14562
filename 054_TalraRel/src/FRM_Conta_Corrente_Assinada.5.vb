' Builds and prints a 40-column report of the products charged to signed customer accounts. The
' form also holds a menu popup handler and a check for orders tied to a receipt number. The report
' method builds one SQL query and runs it. The query reads central data and, when cash registers
' are open, each reachable register's local product table. The method then walks the sorted rows
' in nested groups by customer, date and receipt to build the text. Finally it either sends the
' text to a fiscal printer as a management report or writes it as a spool file. The grouping only
' works because the query's ORDER BY keeps each group's rows together.
Imports ClassesMisterChefNet.Configuracoes
Imports MisterNetECF.MisterNET.Util
Imports MisterNetECF.EmissorEletronico.Impressora
Imports DevExpress.XtraEditors.Controls
Imports System.Data.SqlClient
Imports System.Windows.Forms
Imports ClassesMisterChefNet.ClasseFuncoesGerais
Imports ClassesMisterChefNet.BancoDados.Util
Imports Util.Conversoes.Converters

Partial Public Class FRM_Conta_Corrente_Assinada
    Inherits DevExpress.XtraEditors.XtraForm


#Region "Métodos de impressão em 40 colunas"

    ''' <summary>
    ''' Returns True only after a successful ECF print or spool file write. It stays False when no
    ''' rows are found, the font or cut setup fails, the header is empty, the ECF print fails or an
    ''' exception occurs. Cupons and Clientes are pasted directly after IN, so they must already be
    ''' parenthesised lists such as "(12,15)". A non-empty Cupons replaces the date-range filter.
    ''' </summary>
    Public Function ImprimeProdutos40Col(ByVal StringConexao As String, ByVal NomePonto As String, ByVal arqINI As String, _
                                    ByVal arzCompleto As Boolean, _
                                    ByVal arzDataUmRelatorio As String, ByVal arzDataDoisRelatorio As String, _
                                    ByVal arzLoja As String, _
                                    ByVal CaixaAberto As Boolean,
                                    Optional ByVal Cupons As String = "",
                                    Optional ByVal Clientes As String = "") As Boolean

        ' arzFimCorte is filled only when the INI key Corte is "1". arzFimCorteCaixa collects the
        ' trailer that is appended after the report body in the spool file.
        Dim arzFimCorte As String, arzSaida1 As String, arzMaquina1 As String
        Dim arzFimCorteCaixa As String, arzCabecalho As String

        Dim auxSerieImpressora As String, arzDefaultMSG As String, arzImpressora As String
        Dim arzCodigoCliente As String
        Dim arzData As String, arzNomeCliente As String, arzCupomCliente As String
        Dim arzProduto As String, arzQuantidade As String, arzValor As String
        Dim arzTotalCupomCliente As Double, arzTotalDataCliente As Double
        Dim I As Integer, i1 As Integer, CondiçãoSAIR As Boolean
        Dim vSql As String
        Dim con As SqlConnection
        Dim cmd As SqlCommand
        Dim dados As SqlDataReader
        Dim rsMsg As DataSet

        Try

            ImprimeProdutos40Col = False

            ' The reader over [Caixas em Uso] stays open on con until the Finally block. It is
            ' only consumed while the query is being built for open registers.
            con = New SqlConnection(Config.ConexaoDados)
            cmd = New SqlCommand("SELECT * FROM [Caixas em Uso] ORDER BY [Nome Caixa]", con)

            con.Open()
            dados = cmd.ExecuteReader


            ' The outer SELECT wraps every branch in TP so that one ORDER BY applies to the
            ' combined union.
            vSql = "SELECT " & vbCr
            vSql = vSql & "    TP.[Código Cliente], " & vbCr
            vSql = vSql & "    TP.[Nome Cliente], " & vbCr
            vSql = vSql & "    TP.[Data Caixa], " & vbCr
            vSql = vSql & "    TP.[Nº Cupom], " & vbCr
            vSql = vSql & "    TP.[Nome Produto], " & vbCr
            vSql = vSql & "    TP.[Quantidade], " & vbCr
            vSql = vSql & "    TP.[Valor], " & vbCr
            vSql = vSql & "    TP.[Contador Inteiros], " & vbCr
            vSql = vSql & "    TP.[Data/Hora Venda] " & vbCr
            vSql = vSql & "FROM ( " & vbCr

            vSql = vSql & "SELECT " & vbCr
            vSql = vSql & "DISTINCT(L.[Código Cliente]), " & vbCr
            vSql = vSql & "    C.[Nome Cliente], " & vbCr
            vSql = vSql & "    P.[Data Caixa], " & vbCr
            vSql = vSql & "    P.[Nº Cupom], " & vbCr
            vSql = vSql & "    P.[Nome Produto], " & vbCr
            vSql = vSql & "    P.[Quantidade], " & vbCr
            vSql = vSql & "    P.[Quantidade] * P.[Preço] as [Valor], " & vbCr
            vSql = vSql & "    P.[Contador Inteiros], " & vbCr
            vSql = vSql & "    P.[Data/Hora Venda] " & vbCr
            vSql = vSql & "FROM " & vbCr
            ' The first branch reads accounts, products and clients from the central database on
            ' Config.ServidorDados, using four-part names.
            vSql = vSql & "    [" & Config.ServidorDados & "].[" & Config.BancoDados & "].dbo.[Conta Corrente Assinada] L " & vbCr
            vSql = vSql & "        INNER JOIN " & vbCr
            vSql = vSql & "    [" & Config.ServidorDados & "].[" & Config.BancoDados & "].dbo.[Produto] P ON L.[Código Cliente] = P.[Código Cliente] " & vbCr
            vSql = vSql & "        INNER JOIN " & vbCr
            vSql = vSql & "    [" & Config.ServidorDados & "].[" & Config.BancoDados & "].dbo.[Clientes] C ON L.[Código Cliente] = C.[Código Cliente] " & vbCr
            vSql = vSql & "WHERE " & vbCr
            vSql = vSql & "    C.[Loja] = " & crtNumero(arzLoja) & Space(1) & vbCr
            vSql = vSql & "AND P.[Pendura] = 1 " & vbCr
            vSql = vSql & "AND P.[Composição] = 0 " & vbCr

            ' With a receipt list, no date range is applied, so listed receipts appear whatever
            ' their Data Caixa.
            If Cupons = "" Then
                vSql = vSql & "AND P.[Data Caixa] >= " & crtData(arzDataUmRelatorio) & " AND P.[Data Caixa] <= " & crtData(arzDataDoisRelatorio) & Space(1) & vbCr
            End If

            ' Client filter: when arzCompleto is False, only the client typed in txtCodigo is
            ' shown. When it is True and Clientes is given, the IN list is used. When it is True
            ' and Clientes is empty, every client of the store is included.
            If Not arzCompleto Then
                vSql = vSql & "AND C.[Código Cliente]=" & crtNumero(txtCodigo.Text) & Space(1) & vbCr
            ElseIf Clientes <> "" Then
                vSql = vSql & "AND C.[Código Cliente] IN " & Clientes & Space(1) & vbCr
            End If
            If Cupons <> "" Then
                vSql = vSql & "AND P.[Nº Cupom] IN " & Cupons & Space(1) & vbCr
            End If

            ' Each register row that LinkedServer.linkedValida accepts adds a UNION ALL branch;
            ' rejected registers are skipped silently. The branch reads [Produto Local] through
            ' the linked server named in the row's first column. DISTINCT removes duplicate rows
            ' only within a branch, and UNION ALL keeps rows repeated across branches.
            If CaixaAberto Then

                Do While dados.Read
                    If LinkedServer.linkedValida(dados(0), StringConexao) Then
                        vSql = vSql & " UNION ALL " & vbCr
                        vSql = vSql & "SELECT " & vbCr
                        vSql = vSql & "    DISTINCT(L.[Código Cliente]), " & vbCr
                        vSql = vSql & "    C.[Nome Cliente], " & vbCr
                        vSql = vSql & "    P.[Data Caixa], " & vbCr
                        vSql = vSql & "    P.[Nº Cupom], " & vbCr
                        vSql = vSql & "    P.[Nome Produto], " & vbCr
                        vSql = vSql & "    P.[Quantidade], " & vbCr
                        vSql = vSql & "    P.[Quantidade] * P.[Preço] as [Valor], " & vbCr
                        vSql = vSql & "    P.[Contador Inteiros], " & vbCr
                        vSql = vSql & "    P.[Data/Hora Venda] " & vbCr
                        vSql = vSql & "FROM " & vbCr
                        vSql = vSql & "    [" & Config.ServidorDados & "].[" & Config.BancoDados & "].dbo.[Conta Corrente Assinada] L " & vbCr
                        vSql = vSql & "        INNER JOIN " & vbCr
                        ' Only the product table comes from the register. Accounts and clients
                        ' still come from the central server, and the filters below repeat those
                        ' of the first branch.
                        vSql += "    [" & dados(0) & "].[" & Config.BancoDadosLocal & "].dbo.[Produto Local]" & vbTab & "P ON L.[Código Cliente]=P.[Código Cliente] " & vbCr
                        vSql = vSql & "        INNER JOIN " & vbCr
                        vSql = vSql & "    [" & Config.ServidorDados & "].[" & Config.BancoDados & "].dbo.[Clientes] C ON L.[Código Cliente]=C.[Código Cliente] " & vbCr
                        vSql = vSql & "WHERE " & vbCr
                        vSql = vSql & "    C.[Loja] = " & crtNumero(arzLoja) & Space(1) & vbCr
                        vSql = vSql & "AND P.[Pendura] = 1 " & vbCr
                        vSql = vSql & "AND P.[Composição] = 0 " & vbCr

                        If Cupons = "" Then
                            vSql = vSql & "AND P.[Data Caixa] >= " & crtData(arzDataUmRelatorio) & " AND P.[Data Caixa] <= " & crtData(arzDataDoisRelatorio) & Space(1) & vbCr
                        End If

                        If Not arzCompleto Then
                            vSql = vSql & "AND C.[Código Cliente]=" & crtNumero(txtCodigo.Text) & Space(1) & vbCr
                        ElseIf Clientes <> "" Then
                            vSql = vSql & "AND C.[Código Cliente] IN " & Clientes & Space(1) & vbCr
                        End If
                        If Cupons <> "" Then
                            vSql = vSql & "AND P.[Nº Cupom] IN " & Cupons & Space(1) & vbCr
                        End If
                    End If
                Loop
            End If

            ' Ordering by client, cash date, receipt, counter and sale time keeps each customer,
            ' date and receipt contiguous. The printing loop depends on that to detect group ends.
            vSql = vSql & "    ) as TP " & vbCr
            vSql = vSql & "ORDER BY " & vbCr
            vSql = vSql & "    TP.[Código Cliente], " & vbCr
            vSql = vSql & "    TP.[Data Caixa], " & vbCr
            vSql = vSql & "    TP.[Nº Cupom], " & vbCr
            vSql = vSql & "    TP.[Contador Inteiros], " & vbCr
            vSql = vSql & "    TP.[Data/Hora Venda]"

            rsMsg = New DataSet
            ' The query runs on StringConexao, not on con.
            rsMsg = ComCLS.RetornaDataSet(StringConexao, vSql, False, True)

            ' With zero rows the user is told and the function returns False before any printer
            ' setup.
            If rsMsg.Tables(0).Rows.Count = 0 Then
                MsgBox("Nenhum registro encontrado !", MsgBoxStyle.Information, Config.paf_nome)
                Exit Function
            End If

            arzDefaultMSG = Nullo
            ' The header comes from the INI file for this point and terminal. An empty header is
            ' reported below as a failure to read the INI file.
            arzCabecalho = ComCLS.MontaCabecalhoArquivoImpressao(arqINI, NomePonto, Config.TerminalNumero)

            'Atualiza as configurações de impressão do sistema
            If Not ComCLS.CarregaFonteImpressao(StringConexao, NomePonto, arqINI, Config.TerminalNumero) Then
                ImprimeProdutos40Col = False
                Exit Function
            End If


            If SeVazio(arzCabecalho) Then
                MsgBox("Erro ao ler arquivo (" & arqINI & ") de impressão do ponto (" & NomePonto & ")", MsgBoxStyle.Critical, Config.paf_nome)
                Exit Function
            End If

            ' When cutting is enabled, the cut sequence for the INI printer model is looked up. A
            ' failed lookup returns False. On success the sequence is read from ComCLS.Retorno1.
            If CampoLeINI("IMPRESSORA " & NomePonto, "Corte", "0", arqINI) = "1" Then
                If Not ComCLS.ProcuraCampos1("Corte Parcial", StringConexao, "ImpressoraCaracteres " & crtTexto(CampoLeINI("IMPRESSORA " & NomePonto, "Modelo", "MECAF 402", arqINI)), False) Then
                    ImprimeProdutos40Col = False
                    Exit Function
                End If
                arzFimCorte = ComCLS.Retorno1
                Call FrmNullo()
            End If


            CondiçãoSAIR = False


            arzDefaultMSG = arzDefaultMSG & ComCLS.Normal & "========================================" & vbCrLf
            arzDefaultMSG = arzDefaultMSG & ComCLS.Normal & "        PRODUTOS CONTA ASSINADA         " & vbCrLf
            arzDefaultMSG = arzDefaultMSG & ComCLS.Normal & "========================================" & vbCrLf

            arzDefaultMSG = arzDefaultMSG & ComCLS.Normal & Space(1) & vbCrLf

            For I = 0 To rsMsg.Tables(0).Rows.Count - 1
                arzCodigoCliente = rsMsg.Tables(0).Rows(I).Item("Código Cliente")
                arzNomeCliente = rsMsg.Tables(0).Rows(I).Item("Nome Cliente")
                ' Despite its name, this total is reset once per customer, so it sums every date
                ' and receipt of that customer.
                arzTotalDataCliente = 0
                arzDefaultMSG = arzDefaultMSG & ComCLS.Normal & "Cliente: " & crtTextoFixo(arzCodigoCliente & " - " & arzNomeCliente, 26, 1) & vbCrLf
                Do While arzCodigoCliente = rsMsg.Tables(0).Rows(I).Item("Código Cliente")
                    arzData = rsMsg.Tables(0).Rows(I).Item("Data Caixa")
                    arzDefaultMSG = arzDefaultMSG & ComCLS.Normal & "  Data: " & Util.Conversoes.Converters.CDate2(arzData, False) & vbCrLf
                    i1 = 0

                    ' Every level rechecks the outer keys too, so a receipt or date group never
                    ' spills into another customer.
                    Do While arzData = rsMsg.Tables(0).Rows(I).Item("Data Caixa") And arzCodigoCliente = rsMsg.Tables(0).Rows(I).Item("Código Cliente")
                        arzCupomCliente = rsMsg.Tables(0).Rows(I).Item("Nº Cupom")
                        arzTotalCupomCliente = 0
                        ' i1 counts receipts within one date. A blank line separates receipts, but
                        ' none is printed before the first.
                        If i1 > 0 Then
                            arzDefaultMSG = arzDefaultMSG & ComCLS.Normal & Space(1) & vbCrLf
                        End If
                        arzDefaultMSG = arzDefaultMSG & ComCLS.Normal & "    N. Cupom: " & CDbl2(arzCupomCliente) & vbCrLf
                        arzDefaultMSG = arzDefaultMSG & ComCLS.Normal & "      Descricao         QTDE    Valor   " & vbCrLf
                        arzDefaultMSG = arzDefaultMSG & ComCLS.Normal & "      ================  ======  ========" & vbCrLf
                        Do While arzCupomCliente = rsMsg.Tables(0).Rows(I).Item("Nº Cupom") _
                                                    And arzData = rsMsg.Tables(0).Rows(I).Item("Data Caixa") _
                                                    And arzCodigoCliente = rsMsg.Tables(0).Rows(I).Item("Código Cliente")
                            arzProduto = rsMsg.Tables(0).Rows(I).Item("Nome Produto")
                            arzQuantidade = rsMsg.Tables(0).Rows(I).Item("Quantidade")
                            arzValor = rsMsg.Tables(0).Rows(I).Item("Valor")
                            arzTotalCupomCliente += CDbl2(arzValor)
                            arzTotalDataCliente += CDbl2(arzValor)
                            ' The widths add up to the 40-column line: 6 + 16 + 2 + 6 + 2 + 8.
                            arzDefaultMSG = arzDefaultMSG & ComCLS.Normal & "      " & crtTextoFixo(arzProduto, 16, 1) & _
                                    "  " & crtTextoFixo(arzQuantidade, 6, 1) & _
                                    "  " & crtTextoFixo(ComCLS.FormataPreco(arzValor), 8, 3) & vbCrLf
                            If I = rsMsg.Tables(0).Rows.Count - 1 Then
                                CondiçãoSAIR = True
                                Exit Do
                            End If
                            I += 1
                        Loop
                        ' The receipt subtotal is printed under its items once the receipt's rows
                        ' run out.
                        arzDefaultMSG = arzDefaultMSG & ComCLS.Normal & crtTextoFixo("----------", 40, 3) & vbCrLf
                        arzDefaultMSG = arzDefaultMSG & ComCLS.Normal & crtTextoFixo(ComCLS.FormataPreco(CStr(arzTotalCupomCliente)), 40, 3) & vbCrLf
                        If CondiçãoSAIR Then Exit Do
                        i1 += 1
                    Loop
                    If CondiçãoSAIR Then Exit Do
                Loop
                ' The customer total is printed after all of that customer's dates.
                arzDefaultMSG = arzDefaultMSG & ComCLS.Normal & crtTextoFixo("---------------", 40, 3) & vbCrLf
                arzDefaultMSG = arzDefaultMSG & ComCLS.Normal & crtTextoFixo(ComCLS.FormataPreco(CStr(arzTotalDataCliente)), 40, 3) & vbCrLf
                If Not CondiçãoSAIR Then
                    If CampoLeINI("IMPRESSORA " & NomePonto, "Corte", "0", arqINI) = "1" Then
                        arzDefaultMSG = arzDefaultMSG & "998" & arzFimCorte & vbCrLf
                    End If
                    I -= 1
                End If
            Next I

            'Fechamento do cupom não fiscal para impressão

            arzDefaultMSG = arzDefaultMSG & ComCLS.Normal & Space(1) & vbCrLf
            arzDefaultMSG = arzDefaultMSG & ComCLS.Normal & "========================================" & vbCrLf
            arzDefaultMSG = arzDefaultMSG & ComCLS.Normal & "        SISTEMA PRIRIRO MISTERCHEF         " & vbCrLf
            arzDefaultMSG = arzDefaultMSG & ComCLS.Normal & "=========================v." & Config.ConfigTextoVersao & "====" & vbCrLf

            ' Without ECF printing, the spool trailer is "997" plus the INI Avanco value (default
            ' "8"), then "998" plus the cut sequence when cutting is enabled, and finally "999".
            ' With ECF printing, the body is prefixed by a blank line, converted by ExpandidoECF
            ' and kept in ComCLS.TextoCaixaECF.
            If Not ComCLS.VerificaImprimirECF(False) Then

                arzFimCorteCaixa = arzFimCorteCaixa & "997" & CampoLeINI("IMPRESSORA " & NomePonto, "Avanco", "8", arqINI) & vbCrLf

                If CampoLeINI("IMPRESSORA " & NomePonto, "Corte", "0", arqINI) = "1" Then
                    ' The cut sequence is looked up again here, so the trailer is built even when
                    ' cutting was set up earlier.
                    If Not ComCLS.ProcuraCampos1("Corte Parcial", StringConexao, "ImpressoraCaracteres " & crtTexto(CampoLeINI("IMPRESSORA " & NomePonto, "Modelo", "MECAF 402", arqINI)), False) Then
                        ImprimeProdutos40Col = False
                        Exit Function
                    End If
                    arzFimCorte = ComCLS.Retorno1
                    arzFimCorteCaixa = arzFimCorteCaixa & "998" & arzFimCorte & vbCrLf
                End If

                arzFimCorteCaixa = arzFimCorteCaixa & "999"

            Else

                'Imprimindo o extrato em um equipamento tipo ECF
                ComCLS.TextoCaixaECF = ComCLS.ExpandidoECF(Config.Config_Perifericos_Modelo_ECF, Space(1) & vbCrLf & arzDefaultMSG, ComCLS.Expandido, ComCLS.Normal, arqINI, "")

            End If


            'Imprimindo em um ECF ou gravando em um arquivo texto
            If ComCLS.UsandoECF And Not SeVazio(ComCLS.TextoCaixaECF) Then

                'Utilizando um equipamento fiscal para impressão
                If Not UsarECF.ImprimeRelatorioGerencialECF(Config.Config_Perifericos_Modelo_ECF,
                                                            ComCLS.TextoCaixaECF,
                                                            "Gerenciais",
                                                            Config.ConfigEstado,
                                                            ComCLS.comTempECF,
                                                            Config.Config_Perifericos_Serie_ECF,
                                                            Config.ConexaoDadosLocal,
                                                            Config.Config_Data_Movimento_ECF,
                                                            Config.CaixaNumero,
                                                            ConfigLoja,
                                                            Config.Config_Perifericos_Numero_ECF,
                                                            True,
                                                            ComCLS.Verifica_GECF_Remoto(),
                                                            True,
                                                            "") Then

                    ImprimeProdutos40Col = False
                    Exit Function

                Else

                    ' Both ECF outcomes return here, so no spool file is written. Only when ECF is
                    ' not in use, or its text is empty, does the code fall through to the file
                    ' write.
                    ECF_OK = True
                    ImprimeProdutos40Col = True
                    Exit Function

                End If

            End If


            ' The spool file is named after this PC plus the sequence number from
            ' ControleImpressaoRetornaNumero. The target machine comes from the INI key Maquina
            ' and defaults to this PC.
            arzImpressora = Config.ConsultaNomePC()
            arzMaquina1 = CampoLeINI("IMPRESSORA " & NomePonto, "Maquina", Config.ConsultaNomePC(), arqINI)
            arzSaida1 = ComCLS.ControleImpressaoRetornaNumero(arzImpressora)

            ' Example: PC "CX01" and number "5" give C:\Ms\Spool\CX015.txt when Maquina names this
            ' PC. When Maquina is "SRV", the path is \\SRV\Spool\CX015.txt instead.
            If Trim(UCase(arzMaquina1)) = Config.ConsultaNomePC() Then
                auxSerieImpressora = "C:\Ms\Spool\" & arzImpressora & "" & arzSaida1 & ".txt"
            Else
                auxSerieImpressora = "\\" & arzMaquina1 & "\Spool\" & arzImpressora & "" & arzSaida1 & ".txt"
            End If

            ' The file holds header, body and trailer, in that order. On a failed write the user
            ' sees the target machine and the function stays False.
            If ComCLS.WriteFileIO(auxSerieImpressora, arzCabecalho & arzDefaultMSG & arzFimCorteCaixa, True) Then
                ImprimeProdutos40Col = True
            Else
                MsgBox("Erro ao imprimir no computador " & "(" & arzMaquina1 & ")" & vbCr & MENSAGEM_ERRO, MsgBoxStyle.Critical, Config.paf_nome)
            End If


        Catch ex As Exception
            ' Any exception is only shown to the user, so the function returns the False set at
            ' the start.
            MsgBox(ex.Message)
        Finally
            ' The reader is closed before its connection. Both are checked for Nothing because an
            ' exception may occur before they are created.
            If dados IsNot Nothing Then dados.Close()
            If con IsNot Nothing Then con.Close()
        End Try


    End Function

#End Region

    ''' <summary>
    ''' When the PAF menu opens, it receives this form's ComCLS and UsarECF and is told to show its
    ''' ECF items. Errors are logged through ComCLS.cErro rather than shown.
    ''' </summary>
    Private Sub cboMenuPaf_Popup(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles cboMenuPaf.Popup

        Try
            menu.ComCLS = ComCLS
            menu.UsarECF = UsarECF
            menu.ExibirItensECF = True
        Catch ex As Exception
            ComCLS.cErro.GravaLogErro(ex, Me, "", False)
        End Try

    End Sub

#Region "Melhorias do módulo vendas (pedidos)"

    ''' <summary>
    ''' Runs the PEDIDO_Listar procedure for the receipt number on Config.ConexaoDados. The number
    ''' is an Int32, so its text form contains only digits and an optional sign.
    ''' </summary>
    Private Function HasCupomPedido(numeroCupom As Int32) As Boolean

        Try
            Dim sql As String
            Dim ds As DataSet

            sql = "EXEC [dbo].[PEDIDO_Listar] @NR_CUPOM = " & numeroCupom.ToString
            ds = ComCLS.RetornaDataSet(Config.ConexaoDados, sql, False, True)

            ' Returns True only when a first table exists and holds at least one row. A missing
            ' data set or an empty result gives False.
            If IsNothing(ds) = False AndAlso ds.Tables.Count > 0 AndAlso ds.Tables(0).Rows.Count > 0 Then
                Return True
            Else
                Return False
            End If

        Catch ex As Exception
            ' After showing the exception message, the function falls through and returns the
            ' default False.
            MsgBox(ex.Message)
        End Try

    End Function


#End Region

End Class
