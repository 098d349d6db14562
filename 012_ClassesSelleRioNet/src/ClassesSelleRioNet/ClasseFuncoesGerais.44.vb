Imports Util
Imports Util.Conversoes.Converters
Imports Util.Formulario
Imports ClassesSelleRioNet.BancoDados.Util.DBUtil
Imports ClassesSelleRioNet.Configuracoes

Namespace ClassesMisterChefNet
Partial Public Class ClasseFuncoesGerais

    Public Function CompraEditaPedido(ByVal Conexao As String, ByVal Web As Boolean, ByVal Pedido As String, _
    ByVal Loja As String, ByVal dtEntrega As String, ByVal Fornecedor As String, ByVal NF As String, _
    ByVal dtEmissao As String, ByVal codFornecedor As String, ByVal FornCNPJ As String, ByVal FornIE As String, _
    ByVal FornUF As String, ByVal ModeloNF As String, ByVal SerieNF As String, ByVal Frete As String, ByVal Transportadora As String, _
    ByVal TranspCNPJ As String, ByVal TranspUF As String, ByVal Placa As String) As Boolean

        Dim ii As String

        CompraEditaPedido = False

        Try

            ii = ii & "Execute Pedido_Compra_Edita "

            ii = ii & crtNumero(Pedido)
            ii = ii & "," & crtNumero(Loja)
            ii = ii & "," & crtData(dtEntrega)
            ii = ii & "," & crtTexto(Fornecedor)
            ii = ii & "," & crtTexto(NF)
            ii = ii & "," & crtData(dtEmissao)
            ii = ii & "," & crtNumero(codFornecedor)
            ii = ii & "," & crtTexto(FornCNPJ)
            ii = ii & "," & crtTexto(FornIE)
            ii = ii & "," & crtTexto(FornUF)
            If ModeloNF = "1A" Or ModeloNF = "1B" Then
                ii = ii & "," & crtTexto("01")
            ElseIf ModeloNF = "2D" Or ModeloNF = "2E" Then
                ii = ii & "," & crtTexto("02")
            ElseIf ModeloNF = "8B" Or ModeloNF = "1B" Then
                ii = ii & "," & crtTexto("08")
            Else
                ii = ii & "," & crtTexto(ModeloNF)
            End If
            ii = ii & "," & crtTexto(SerieNF)
            ii = ii & "," & crtNumero(Frete)
            ii = ii & "," & crtTexto(Transportadora)
            ii = ii & "," & crtTexto(TranspCNPJ)
            ii = ii & "," & crtTexto(TranspUF)
            ii = ii & "," & crtTexto(Placa)
            ii = ii & "," & crtTexto(ModeloNF)

            If QueryExecuteBD(Conexao, ii, Web, True, False) Then
                CompraEditaPedido = True
            Else
                CompraEditaPedido = False
                Exit Function
            End If
        Catch ex As Exception
            MsgBox(ex.Message)
            Exit Function
        End Try
    End Function

    Public Function CompraProcuraNF(ByVal Conexao As String, ByVal Web As Boolean, ByVal NF As String, ByVal SerieNF As String, _
    ByVal FornNF As String, ByVal Loja As String, ByVal Pedido As String) As Boolean
        Dim ii As String


        CompraProcuraNF = False

        Try

            If Trim(NF) = "" Or SerieNF = "" Or FornNF = "" Then
                CompraProcuraNF = True
                Exit Function
            End If

            ii = ii & "Execute Pedido_Compra_Busca_NF "

            ii = ii & crtNumero(NF)
            ii = ii & "," & crtTexto(SerieNF)
            ii = ii & "," & crtTexto(FornNF)
            ii = ii & "," & crtNumero(Pedido)

            If Not ProcuraCampos1("Loja", Conexao, ii, Web) Then
                CompraProcuraNF = True
                Exit Function
            Else

                If CDbl2(Retorno1) = CDbl2(Loja) Then
                    If MsgBox("Existe uma entrada de mercadoria com mesmo numero de NF, série e fornecedor, continuar ?" & Chr(13) & _
                    "Caso escolha SIM, lembre-se que isso poderá causar erros de validação na geração do SINTEGRA.", MsgBoxStyle.YesNo + MsgBoxStyle.Question + MsgBoxStyle.DefaultButton2, Config.paf_nome) = MsgBoxResult.Yes Then
                        CompraProcuraNF = True
                        Exit Function
                    Else
                        CompraProcuraNF = False
                        Exit Function
                    End If
                Else
                    If MsgBox("Existe uma entrada de mercadoria com mesmo numero de NF, série e fornecedor para a loja " & Retorno1 & ", continuar ?", _
                    MsgBoxStyle.YesNo + MsgBoxStyle.Question + MsgBoxStyle.DefaultButton2, Config.paf_nome) = MsgBoxResult.Yes Then
                        CompraProcuraNF = True
                        Exit Function
                    Else
                        CompraProcuraNF = False
                        Exit Function
                    End If
                End If
            End If

        Catch ex As Exception
            MsgBox(ex.Message)
            Exit Function
        End Try
    End Function

    Public Function BipImpressora(ByVal Modelo As String) As String

        BipImpressora = Nullo

        Try

            Select Case Modelo
                Case "BEMATECH 4000 TH", "BEMATECH 4200 TH"
                    BipImpressora = ""
            End Select
            Exit Function
        Catch ex As Exception
            MsgBox(ex.Message)
            Exit Function
        End Try
    End Function

    Public Function GravaLogbdECF(ByVal Conexao As String, ByVal Web As Boolean) As Boolean

        Dim ii As String

        GravaLogbdECF = False

        Try
            ii = ii & "Execute Log_ECF_Insert "
            ii = ii & crtNumero(0)
            ii = ii & "," & crtTexto(Nullo)

            If QueryExecuteBD(Conexao, ii, Web, True, False) Then
            Else
                GravaLogbdECF = False
                Exit Function
            End If
            GravaLogbdECF = True
            Exit Function

        Catch ex As Exception
            MsgBox(ex.Message)
            Exit Function
        End Try
    End Function

    'Função para tipos String havendo limitação de tamanho.
    Public Function StringFormatoPAF(ByVal Registro As String, ByVal Campo As String, ByVal Texto As String, _
    ByVal Tamanho As String) As String


        StringFormatoPAF = ""

        Try

            Texto = Replace(Texto, Chr(0), "")

            'Caso o Tamanho do Texto ultrapasse o Tamanho exigido, reduzir o Tamanho ao máximo neste mesmo
            'campo destinado pelo PAF (50 caracteres por exemplo).
            If Len(Texto) > Tamanho Then
                StringFormatoPAF = Meio(Texto, 1, Tamanho)

                Exit Function
            ElseIf Len(Texto) = Tamanho Then
                StringFormatoPAF = Texto

                Exit Function
            Else
                'Caso o Texto possua menos dígitos que o exigido, inserir espaços (branco) até o Tamanho exigido.
                FrmNullo()
                Dim nEspaços As String
                'Definição do número das supostas espaços vazios.
                nEspaços = Tamanho - Len(Texto)
                If Len(Texto) < Tamanho Then
                    StringFormatoPAF = Texto & Space(nEspaços)
                    Exit Function
                End If
            End If

        Catch ex As Exception
            MsgBox(ex.Message)
            Exit Function
        End Try
    End Function


    'Todos os métodos que se referem a números.
    Public Function NumeroFormatoPAF(ByVal Registro As String, ByVal Campo As String, ByVal Texto As String, _
    ByVal Tamanho As String, ByVal Virgula As Boolean, Optional ByVal Decimais As Integer = 2) As String

        NumeroFormatoPAF = ""

        Dim strX, cmp, Dec As String
        Dim i As Integer

        Try
            'Elimina os null(s)
            Texto = Replace(Texto, Chr(0), "")

            'Ajusta a quantidade de zeros de acordo com o tamanho passado para a função.
            '(Ex.: "TotaldeItens=000".
            For i = 1 To Tamanho
                cmp = cmp & "0"
            Next

            Dec = New String("0", Decimais)

            'Retira o separador (decimal) do número e ajusta a quantidade de zeros diante do número.
            '(Ex.: "ValorTotal=000000001763")
            '(Ex.: "Desconto=00000000000,00").
            If Texto = "" Then
                NumeroFormatoPAF = C_dblCampo(0).ToString(cmp)
                Exit Function
            Else
                If Virgula Then
                    NumeroFormatoPAF = Replace((C_dblCampo(Texto).ToString("0." & Dec & "")), ",", "")
                End If

                If NumeroFormatoPAF = "" Then
                    NumeroFormatoPAF = C_dblCampo(Texto).ToString(cmp)
                Else
                    NumeroFormatoPAF = C_dblCampo(NumeroFormatoPAF).ToString(cmp)
                End If
            End If

            'Verifica a formatação do tamanho, pois o número deve ter um tamanho exigido pelo PAF para ser gerado.
            If Len(NumeroFormatoPAF) > Tamanho Then
            End If
            If Len(NumeroFormatoPAF) > Tamanho Then
                'Se o tamanho for ainda maior que o exigido, iguala-se a 0.
                NumeroFormatoPAF = C_dblCampo(0).ToString(cmp)
            End If

            Exit Function

        Catch ex As Exception
            MsgBox(ex.Message)
            Exit Function
        End Try
    End Function


    'Todos os métodos que se referem a quantidades.
    Public Function QuantidadeFormatoPAF(ByVal Registro As String, ByVal Campo As String, ByVal Texto As String, _
    ByVal Tamanho As String, ByVal Virgula As Boolean) As String

        QuantidadeFormatoPAF = ""

        Dim strX, cmp As String
        Dim i As Integer

        Try
            'Elimina os null(s)
            Texto = Replace(Texto, Chr(0), "")

            'Ajusta a quantidade de zeros de acordo com o tamanho passado para a função.
            '(Ex.: "TotaldeItens=000".
            For i = 1 To Tamanho
                cmp = cmp & "0"
            Next

            'Retira o separador (decimal) do número e ajusta a quantidade de zeros diante do número.
            '(Ex.: "ValorTotal=000000001763")
            '(Ex.: "Desconto=00000000000,00").
            If Texto = "" Then
                QuantidadeFormatoPAF = CDbl2(0).ToString(cmp)
                Exit Function
            Else
                If Virgula Then
                    QuantidadeFormatoPAF = Replace((CDbl2(Texto).ToString("0.000")), ",", "")
                End If

                If QuantidadeFormatoPAF = "" Then
                    QuantidadeFormatoPAF = CDbl2(Texto).ToString(cmp)
                Else
                    QuantidadeFormatoPAF = CDbl2(QuantidadeFormatoPAF).ToString(cmp)
                End If
            End If

            'Verifica a formatação do tamanho, pois o número deve ter um tamanho exigido pelo PAF para ser gerado.
            If Len(QuantidadeFormatoPAF) > Tamanho Then
            End If
            If Len(QuantidadeFormatoPAF) > Tamanho Then
                'Se o tamanho for ainda maior que o exigido, iguala-se a 0.
                QuantidadeFormatoPAF = CDbl2(0).ToString(cmp)
            End If

            Exit Function

        Catch ex As Exception
            MsgBox(ex.Message)
            Exit Function
        End Try
    End Function


    'Métodos que se referem à limpeza de pontuações e caractéres especiais básicos.
    Public Function TextoLimpoPAF(ByVal Texto As String, ByVal IE As Boolean) As String


        TextoLimpoPAF = ""

        Try

            'Eliminação das Barras "/" e Pontos "." para geração em documento.
            'Caso o Texto conter pontos, barras ou outros caracteres especiais serão tirados antes da gravação.
            '(Ex. Razão Social com S/C LTDA; eliminação da pontuação/barra).
            '(Ex. CNPJ com pontos, barra e traço; eliminação da pontuação/barra).
            If Texto = Nothing Then
                TextoLimpoPAF = ""
                Exit Function
            End If

            If Texto = "" Then
                TextoLimpoPAF = ""
                Exit Function
            End If

            Texto = Replace(Texto, "/", "")
            Texto = Replace(Texto, "-", "")
            Texto = Replace(Texto, "=", "")
            Texto = Replace(Texto, ".", "")
            Texto = Replace(Texto, ",", "")

            'Eliminação dos textos ISENTA/ISENTO na Inscrição Estadual.
            If Texto <> "" And IE = True Then
                Texto = Replace(UCase(Texto), "ISENTA", "")
                Texto = Replace(UCase(Texto), "ISENTO", "")
            End If

            If Texto <> "" Then
                TextoLimpoPAF = UCase(Texto)
                Exit Function
            End If

            TextoLimpoPAF = Texto
            Exit Function

        Catch ex As Exception
            MsgBox(ex.Message)
            Exit Function
        End Try
    End Function


    'Métodos que se referem à data.
    Public Function PeriodoFormatoPAF(ByVal Registro As String, ByVal Campo As String, ByVal Texto As String, _
    ByVal ComVazio As Boolean) As String

        'Pode-se usar a configuração padrão de Data do Windows para formatação Brasileira "dd/mm/aaaa"
        'ou então pode-se usar outra formatação para gerar de acordo com a exigência do PAF.
        'E.g. 08/11/2010
        '            = 20101108

        PeriodoFormatoPAF = ""
        Try
            'Validar Data.
            'Se a data for vazio ou apenas espaços, será gerada a data padrão do PAF = 00000000
            'ou espaços em branco.
            If Texto = Nothing And ComVazio = False Then
                PeriodoFormatoPAF = "00000000"
                Exit Function
            ElseIf Trim(Texto) = "" And ComVazio = False Then
                PeriodoFormatoPAF = "00000000"
                Exit Function
            ElseIf Trim(Texto) = "" And ComVazio = True Then
                PeriodoFormatoPAF = Space(8)
                Exit Function
            ElseIf Trim(Texto) = "null" And ComVazio = True Then
                PeriodoFormatoPAF = Space(8)
                Exit Function
            ElseIf IsDate(Texto) Then

                PeriodoFormatoPAF = Format(CDate(Texto), "yyyyMMdd")

                Exit Function
            End If

            PeriodoFormatoPAF = "00000000"
            Exit Function

        Catch ex As Exception
            MsgBox(ex.Message)
            Exit Function
        End Try
    End Function

    'Métodos que se referem à hora.
    Public Function TempoFormatoPAF(ByVal Registro As String, ByVal Campo As String, ByVal Texto As String, _
    ByVal ComVazio As Boolean) As String

        'Veiculando configuração da Hora do Windows.
        'Pode-se usar a configuração padrão de Data do Windows para formatação Brasileira "dd/mm/aaaa" ou então
        'pode-se usar outra formatação para gerar de acordo com a exigência do PAF
        '(Ex. Formatação padrão do Brasileiro: hh-nn-ss).
        'E.g. 14:34:20
        '           = 143420
        TempoFormatoPAF = Nullo
        Try
            'Validar Hora.
            If Texto = Nothing And ComVazio = False Then
                TempoFormatoPAF = Space(6)
                Exit Function
            ElseIf Trim(Texto) = "" And ComVazio = False Then
                TempoFormatoPAF = Space(6)
                Exit Function
            ElseIf Trim(Texto) = "" And ComVazio = True Then
                TempoFormatoPAF = Space(6)
                Exit Function
            ElseIf Trim(Texto) = "null" And ComVazio = True Then
                TempoFormatoPAF = Space(6)
                Exit Function
            ElseIf IsDate(Texto) Then
                TempoFormatoPAF = Format(CDate(Texto), "HHmmss")
                Exit Function
            Else
                'Se a Hora não for válida, o texto será preenchido com espaços, indicando
                'que a Hora não foi inserida.
                TempoFormatoPAF = Space(6)
                Exit Function
            End If

        Catch ex As Exception
            MsgBox(ex.Message)
            Exit Function
        End Try
    End Function

    'Etapa 4 (Sumário)
    Public Function SumaryFormatoPAF(ByVal Registro As String, ByVal Campo As String, ByVal Tributo As String, _
    ByVal Aliquota As String, ByVal Indice As String, ByVal Tipo As String, ByVal Tamanho As Integer, _
    ByVal Cancelado As String) As String

        SumaryFormatoPAF = ""
        Try

            If Cancelado = "N" Then
                Select Case UCase(Tributo)
                    Case "T"
                        'Formatação da Alíquota.
                        SumaryFormatoPAF = StringFormatoPAF(Registro, Campo, NumeroFormatoPAF(Registro, Campo, Indice, 2, False, 2) & _
                        StringFormatoPAF(Registro, Campo, Tipo, 1) & NumeroFormatoPAF(Registro, Campo, Aliquota, 4, True, 2), Tamanho)

                        Exit Function
                    Case Else
                        'Tributos de Isenção, Não-tributo e Substituição.
                        SumaryFormatoPAF = StringFormatoPAF(Registro, Campo, StringFormatoPAF(Registro, Campo, Tributo, 1) & _
                        NumeroFormatoPAF(Registro, Campo, Indice, 1, False, 2), Tamanho)

                        Exit Function
                End Select
            Else
                'Item Cancelado
                SumaryFormatoPAF = "Can-T  "
                Exit Function
            End If

        Catch ex As Exception
            MsgBox(ex.Message)
            Exit Function
        End Try
    End Function

    Public Function CancelaProdutoCanceladoECF(ByVal arzMesa As String, ByVal StringConexao As String, Optional ByVal WEB As Boolean = False) As Boolean
        Dim ii, Mesas As String
        Dim Rdr As DataSet
        Dim i, i2 As Integer

        CancelaProdutoCanceladoECF = False

        Try
            'coloca as mesas agrupadas na exclusão de produtos cancelados do ECF
            Mesas = crtNumero(arzMesa)
            i = 0 : i2 = 0
            Rdr = New DataSet
            Rdr = RetornaDataSet(StringConexao, "SELECT [Mesa Agrupada] FROM [Mesas Agrupadas] WHERE [Mesa Principal] = " & crtNumero(arzMesa), WEB, True)
            For i = 0 To Rdr.Tables(0).Rows.Count - 1
                If Not IsDBNull(Rdr.Tables(0).Rows(i).Item("Mesa Agrupada")) Then
                    Mesas += "," & Rdr.Tables(0).Rows(i).Item("Mesa Agrupada")
                End If
            Next
            If Not (Rdr Is Nothing) Then
                Rdr.Dispose()
            End If


            If QueryExecuteBD(StringConexao, "DELETE [Pedidos Cancelados ECF] WHERE [Mesa] IN (" & Mesas & ")", WEB, True, False) Then
            Else
                CancelaProdutoCanceladoECF = False
                Exit Function
            End If

            CancelaProdutoCanceladoECF = True
            Exit Function

        Catch ex As Exception
            cErro.GravaLogErro(ex, Me, "", True)
            Exit Function
        End Try
    End Function

    Public Function NumeroGroupDeleta(ByVal mEsa As String, ByVal StringConexao As String, ByVal TemWEB As Boolean) As Boolean
        Dim Rdr As DataSet
        Dim ii, Mesas As String
        Dim i, i2 As Integer

        NumeroGroupDeleta = False

        Try

            i = 0 : i2 = 0

            Mesas = C_numCampo(mEsa, False)

            If Not RetornaConsulta(Rdr, StringConexao, "SELECT [mEsa Agrupada] FROM [mEsas Agrupadas] " & _
            "WHERE [mEsa Principal] = " & C_numCampo(mEsa, False), TemWEB, True) Then
                NumeroGroupDeleta = False
                Exit Function
            End If

            For i = 0 To Rdr.Tables(0).Rows.Count - 1

                If Not IsDBNull(Rdr.Tables(0).Rows(i).Item("mEsa Agrupada")) Then

                    Mesas += "," & Rdr.Tables(0).Rows(i).Item("mEsa Agrupada")

                End If
            Next


            If Not ZeraConsulta(Rdr) Then
                NumeroGroupDeleta = False
                Exit Function
            End If

            If Not QueryExecuteBD(StringConexao, "DELETE FROM [Movimentação] WHERE [mEsa] IN (" & Mesas & ")", TemWEB, True, False) Then
                NumeroGroupDeleta = False
                Exit Function
            End If

            If QueryExecuteBD(StringConexao, "DELETE FROM [mEsas Agrupadas] WHERE [mEsa Principal] = " & C_numCampo(mEsa, False), TemWEB, True, False) Then

                NumeroGroupDeleta = True
                Exit Function
            Else
                NumeroGroupDeleta = False
                Exit Function
            End If


        Catch ex As Exception
            MsgBox(ex.Message)
            Exit Function
        End Try
    End Function

    Public Function fechaAplicativos(ByVal diretorio As String, Optional ByVal exceto As String = "") As Boolean

        fechaAplicativos = False
        Try
            Dim di As New IO.DirectoryInfo(diretorio)
            Dim aryFi As IO.FileInfo() = di.GetFiles("*.exe")
            Dim fi As IO.FileInfo

            For Each fi In aryFi

                If exceto <> Replace(fi.Name, ".exe", "") Then
                    taskKill(Replace(fi.Name, ".exe", ""))
                End If

            Next

            fechaAplicativos = True

        Catch ex As Exception
            MsgBox(ex.Message)
        End Try
    End Function

    ''' <summary>
    ''' Fechar o aplicativo informado, caso esteja aberto
    ''' </summary>
    ''' <remarks>
    ''' Liberar a pasta de sistema para atualização
    ''' </remarks>
    Public Sub taskKill(ByVal aplicativo As String)
        Try
            Shell("cmd /c taskkill -f -im """ & aplicativo & """.exe", AppWinStyle.Hide)
            dorme(1000)
        Catch ex As Exception
            MsgBox(ex.Message)
        End Try
    End Sub

    Private Sub fechaAplicativo()
        Try
        Catch ex As Exception
            MsgBox(ex.Message)
        End Try

    End Sub

    Public Function rodandoGereciador()
        Try
            If ConfigFile.Ler("Impressoras", "Gerenciador", "1", "C:\ms\sellerionet\sellerionet.ini") = "1" Then
                Dim cont As Integer = 1

                'Se o gerenciador estiver trancado, é porque está em execução
                If File.trancado("c:\ms\sellerionet\Uteis\Gerenciador de Impressao.txt") Then
                    Exit Function
                End If

                Dim pid As Integer = 0
                pid = Shell("C:\Ms\Sellerionet\Uteis\Gerenciador de Impressao.exe", AppWinStyle.Hide)
                Application.DoEvents()

                While pid = 0

                    cont += 1
                    Application.DoEvents()
                    Sleep(10000)

                    If cont <= 5 Then
                        MsgBox("O gerenciador de impressão não pode ser ativado, abra-o manualmente !", MsgBoxStyle.Exclamation, Config.paf_nome)
                        Exit While
                    End If

                End While

            End If
        Catch ex As Exception
            cErro.GravaLogErro(ex, Nothing, "", True)
        End Try
    End Function

End Class
End Namespace
