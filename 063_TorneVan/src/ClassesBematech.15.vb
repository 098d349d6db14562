Imports System.Text.RegularExpressions
Imports System.Math
Imports System.IO.Ports
Imports ECF.Bematech
Imports ECF.Bematech.BemaFI32
Imports ClassesSelleRioNet.BancoDados.Util
Imports ClassesSelleRioNet.Configuracoes
Imports ClassesSelleRioNet
Imports Util.Conversoes.Converters

Partial Public Class ClassesBematech

    Private Function BematechChecaDadosUltimaReducaoCV0909(Caixa As String, Loja As String, ByVal SerieECF As String, ByVal Operador As String, Manual As Boolean) As Boolean

        'variáveis para execução da leitura
        Dim Retorno As Integer
        Dim NComprovante1, DataMov, ASB, ASB1, SB, CCF, GT, Cont, Fim As String
        Dim VB, CNC As String
        Dim Linhas() As String
        Dim CupomF As String
        Dim COO, NUM_CUP_FISC_MODIF As String


        Dim NReducoes As String = Space(5)
        Dim I As Integer
        Dim DataInstalacao As String
        ' The string buffers are pre-filled with spaces so the printer calls have room to write
        ' into them.
        Dim GTreinicio As String = Space(879)
        Dim DataUltimo As String = ""
        Dim NCaixa As String = Space(5)
        ' The reply is cut with 1-based Mid at fixed offsets, up to 695 + 14 - 1 = 708 characters,
        ' so the 1279-character buffer must stay at least that long.
        Dim ECFDadosUltimaReducao As String = Space(1279)
        Dim tempDataLimite As String
        Dim ATSA As String
        Dim ALT As String

        Retorno = 0

        'lê os dados da ultima redução pela funcao 07 - 62
        Retorno = DeclaracoesBematech.Bematech_FI_DadosUltimaReducaoMFD(ECFDadosUltimaReducao)

        'verificando se ocorreu tudo bem na execução da leitura da tabela
        If Retorno <> 1 Then
            MsgBox("Erro ao ler os dados da ultima redução Z do ECF !", MsgBoxStyle.Critical, "ECF")
            ' Exit Function here returns False, the Boolean default, as it does at every other
            ' Exit Function in this method.
            Exit Function
        End If

        'lê os dados da ultima redução 0909 em formato de aliquotas *2
        Retorno = BemaFI32.Bematech_FI_DadosUltimaReducaoCV0909(GTreinicio)

        If Retorno <> 1 Then
            MsgBox("Erro ao ler os dados da ultima redução Z do ECF !", MsgBoxStyle.Critical, "ECF")
            Exit Function
        End If

        ' The reply is read by position and needs at least 16 comma-separated fields.
        Linhas = GTreinicio.Split(",")

        'adaptação para variável
        NComprovante1 = Linhas(0) 'comprovante 1º dia
        DataMov = Linhas(1) ' Data da redução
        DataInstalacao = Linhas(2) ' Data instalação SB
        CCF = Linhas(3) ' Contador CCF 
        VB = Linhas(4) 'Venda Bruta Diária
        GT = Linhas(5) 'GT Final
        ALT = Linhas(6) 'Aliquota
        ATSA = Linhas(7) 'Array Aliquotas
        SB = Linhas(8) 'Substituição de Impressora Fiscal
        ASB = Linhas(9) 'Aliquota
        ASB1 = Linhas(10) 'Valores de aliquota
        tempDataLimite = Linhas(11) 'Data da leitura da memória fiscal
        Cont = Linhas(12) 'CDF
        Fim = Linhas(13) 'CRZ
        COO = Linhas(14) 'COO
        CupomF = Linhas(15) 'CupomF

        ' ComCLS state lives across calls, so its base and rate arrays are cleared before they are
        ' filled again.
        Call ComCLS.ArrayZeraBase()
        Call ComCLS.ArrayZeraAliquota()

        'leitura de aliquotas
        Dim RealRegAliquota = New System.Text.RegularExpressions.Regex("(?<tributo>[TS]),(?<aliquota>\d{4}),(?<basecalculo>\d+)")

        'efetuando a leitura dos dados de aliquota e tributo
        I = 1
        ' Every slot is reset so that slots without a matching rate keep type T and "00,00".
        For I = 1 To 16
            Me.ComCLS.Aliquota(I).Valor = "00,00"
            Me.ComCLS.Aliquota(I).Tipo = "T"
            Me.ComCLS.Aliquota(I).Indice = I.ToString.PadLeft(2, "0"c)
            Me.ComCLS.CalculoBase(I).Valor = "00,00"
        Next

        I = 1
        'lê as aliquotas e sua base de calculo na memoria
        For Each item As Match In RealRegAliquota.Matches(GTreinicio)
            Me.ComCLS.Aliquota(I).Indice = I.ToString.PadLeft(2, "0"c)
            Me.ComCLS.Aliquota(I).Tipo = item.Groups("tributo").Value
            Me.ComCLS.Aliquota(I).Valor = Me.ComCLS.VirgulaColoca(item.Groups("aliquota").Value)
            Me.ComCLS.CalculoBase(I).Valor = Me.ComCLS.VirgulaColoca(item.Groups("basecalculo").Value.PadLeft(4, "0"c))
            I += 1
            ' Only 16 slots exist, so any further matches are ignored.
            If I = 17 Then Exit For
        Next

        Dim CRO As Integer = 16
        Dim CRZ As Integer = 0
        Dim COT As Decimal = 0

        'tratamento de data
        If Retorno = 1 Then
            ' DataMov is taken as DDMMYYYY: characters 0-1 give the day, 2-3 the month and 6-7 the
            ' last two year digits, giving DD/MM/YY.
            DataUltimo = DataMov.Substring(0, 2) & "/" & DataMov.Substring(2, 2) & "/" & DataMov.Substring(6, 2)
        ElseIf Retorno <> -1 Then
            MsgBox("Erro ao executar leitura de dados da última redução, lembre-se de mudar a configuração do ECF para efetuar a Z somente pelo software !", MsgBoxStyle.Exclamation, "ECF")
            Return False
        Else
            MsgBox("Seus dados fiscais serão gravados a partir de hoje, lembre-se de mudar a configuração do ECF para efetuar a Z somente pelo software !", MsgBoxStyle.Exclamation, "ECF")
            Return True
        End If

        ' A zeroed date means the printer holds no reduction; return before any database access.
        If DataUltimo = "00/00/00" Then
            Return False
        End If

        'Alterando configuração para leitura de notas
        Call ComCLS.ConfiguracaoTeltaBex(False, False)

        'Leitura de número do caixa

        If IsDate(DataUltimo) = True Then
            Retorno = BemaFI32.Bematech_FI_NumeroCaixa(NCaixa)
        Else
            MsgBox("A data retornada pelo ECF não é valida...")
            Exit Function
        End If


        If Retorno = 1 Then
            ' Only the last three characters of the trimmed number are used as the ECF number in
            ' queries and in the insert.
            NCaixa = Trim(NCaixa)
        Else
            MsgBox("Erro ao ler o número do ECF !", MsgBoxStyle.Critical, "ECF")
            Exit Function

        End If


        'Confere se a leitura da redução já foi gravada em banco de dados
        '**************************************************************************

        If Me.ComCLS.ProcuraCampoBD1("Valor", Config.ConexaoDados, "SELECT COUNT([Nº ECF Estabelecimento]) as [Valor] FROM [Livros Fiscais] WHERE [Nº ECF Estabelecimento] = " & crtTexto(Microsoft.VisualBasic.Right(NCaixa, 3)) & " AND [Nº Serie ECF] = " & crtTexto(SerieECF) & " AND MONTH([Data Operação]) = " & crtNumero(Now.Month) & " AND YEAR([Data Operação]) = " & crtNumero(Now.Year), False, True) = True Then
            If CDbl2(ComCLS.Retorno1) = 0 Then

                'faz a leitura na memória fiscal
                'para ficar atualizado com a leitura
                Dim tempDataInicio As String

                'Aponta a data de inicio da memória acessada para começar a proxima redução

                'Aponta o periodo


                Dim Dia As String = 1
                Dim Mes, Ano As String
                Dim tempdate As String = Nothing

                ' January rolls back to December of the previous year; in any other month the
                ' period starts on day 01 of the previous month.
                If Month(Now) = 1 Then
                    Mes = "12"
                    Ano = crtNumeroFixo(Year(Now) - 1, 4, 0)
                    tempDataInicio = crtNumeroFixo(Dia, 2, 0) & "/" & Mes & "/" & Ano
                Else
                    Mes = crtNumeroFixo(Month(Now) - 1, 2, 0)
                    Ano = crtNumeroFixo(Year(Now), 4, 0)
                    tempDataInicio = crtNumeroFixo(Dia, 2, 0) & "/" & Mes & "/" & Ano
                End If

                ' The month's last day is found by trying 31 down to 28 with IsDate, e.g. month 02
                ' of a leap year gives 29. This relies on the current culture reading the day
                ' first.
                If IsDate("31" & "/" & Mes & "/" & Ano) = True Then
                    tempdate = "31" & "/" & Mes & "/" & Ano
                ElseIf IsDate("30" & "/" & Mes & "/" & Ano) = True Then
                    tempdate = "30" & "/" & Mes & "/" & Ano
                ElseIf IsDate("29" & "/" & Mes & "/" & Ano) = True Then
                    tempdate = "29" & "/" & Mes & "/" & Ano
                ElseIf IsDate("28" & "/" & Mes & "/" & Ano) = True Then
                    tempdate = "28" & "/" & Mes & "/" & Ano
                Else
                    MsgBox("Data para leitura da memória fiscal inválida !", MsgBoxStyle.Critical, "ECF")
                End If

                Retorno = 0

                '**************************************************************************
                Retorno = BematechLeituraMemoriaDataECF(tempDataInicio, tempdate, False, False)
            End If
        End If


        '**************************************************************************

        'Confere se a leitura da redução já foi gravada em banco de dados
        'caso positivo, para este cupom Z
        If ComCLS.ProcuraCampos("Nº ECF Estabelecimento", "EmitirLeituraMensal", "", "", "", "", "", "", "", "", Config.ConexaoDados, "SELECT [Nº ECF Estabelecimento], [EmitirLeituraMensal] FROM [Livros Fiscais] WHERE [Nº ECF Estabelecimento] = " & crtTexto(Microsoft.VisualBasic.Right(NCaixa, 3)) & " AND [Nº Serie ECF] = " & crtTexto(SerieECF) & " AND [Data Movimento] = " & crtData(DataUltimo), False) Then
            ' A row already exists for this register, serial and movement date, so nothing is
            ' inserted; this keeps one ledger row per day.
            Return True
        End If


        'Inicia a gravação do cupom z caso não tenha sido emitido ainda
        '*************************************************************************** 

        Dim DataInicial As String

        'Grava o Movimento G
        Call ComCLS.ProcuraCampos("Data Movimento", "COO Final", "TG Final", "EmitirLeituraMensal", "", "", "", "", "", "", Config.ConexaoDados, "SELECT * FROM [Livros Fiscais] WHERE [Nº ECF Estabelecimento] = " & crtTexto(Microsoft.VisualBasic.Right(NCaixa, 3)) & " AND [Nº Serie ECF] = " & crtTexto(SerieECF) & " ORDER BY [Data Movimento] DESC", False)

        'Selecionando a data anterior para gravação do livro fiscal
        Dim Numer As String

        '****************************************************************************
        Dim ultimoDiaMensal As Boolean = False

        ' An empty result means this register and serial have no ledger rows yet, so the first COO
        ' is 1 and the RZ number is 0.
        If ComCLS.Retorno1 = "" Then
            MsgBox("Os dados do seu Livro Fiscal serão gravados a partir de hoje !", MsgBoxStyle.Exclamation, "Livros Fiscais")
            ultimoDiaMensal = True
            NUM_CUP_FISC_MODIF = 1
            Numer = 0
        Else
            ' Retorno1 holds the latest Data Movimento, because the query orders descending.
            DataInicial = ComCLS.Retorno1

            If Month(DataInicial) = 12 Then

                If Month(DataUltimo) = 1 Then

                    ultimoDiaMensal = True

                End If
            Else
                If Month(DataInicial) < Month(DataUltimo) Then

                    ultimoDiaMensal = True
                End If
            End If

            'Gravando dados para livro fiscal
            'Preparando dados para gravação do Movimento G
            NUM_CUP_FISC_MODIF = NComprovante1

            Numer = ComCLS.Retorno3

        End If

        'definindo monetario
        Dim TBCST As Decimal = 0
        ' The values use a comma as the decimal separator, so Convert.ToDecimal depends on a
        ' culture that reads the comma that way.
        For I = 1 To 16
            If Me.ComCLS.Aliquota(I).Tipo = "S" Then
                TBCST = TBCST + Convert.ToDecimal(Me.ComCLS.CalculoBase(I).Valor)
            End If
        Next

        'definindo aliquotas de substituição
        Dim x2 As Integer = 1
        Dim x3 As Integer = 1
        Dim tempISSQN = Space(299)
        Dim OutrosICMS = Space(89)

        Dim monetario As String

        Dim numerario As Object
        Dim descontos As Object
        Dim totalmonet As Object

        monetario = ""

        numerario = BematechValorBrutoECFCV0909(GTreinicio, False, monetario)

        ' The cancellation value is the sum of fields 10 and 13 of the CV0909 reply.
        CNC = (Convert.ToDecimal(Me.ComCLS.Coloca_Virgula(ASB1)) + Convert.ToDecimal(Me.ComCLS.Coloca_Virgula(Fim))).ToString

        'pegando desconto
        descontos = (Convert.ToDecimal(ComCLS.VirgulaColoca(Mid(ECFDadosUltimaReducao, 650, 14))) + _
        Convert.ToDecimal(ComCLS.VirgulaColoca(Mid(ECFDadosUltimaReducao, 665, 14)))).ToString

        'pegando cancelamento
        totalmonet = (Convert.ToDecimal(ComCLS.VirgulaColoca(Mid(ECFDadosUltimaReducao, 680, 14))) + _
        Convert.ToDecimal(ComCLS.VirgulaColoca(Mid(ECFDadosUltimaReducao, 695, 14)))).ToString


        Retorno = 0

        'lê a quantidade de reduções na memoria
        ' REDUÇÕES  090:  07:  03
        Retorno = Bematech_FI_NumeroReducoes(NReducoes)

        'Grava os dados no banco de dados
        '******************************************************************************

        Dim cmd As String
        ' Arguments are positional, so their order must match the parameter list of
        ' LivrosFiscais_Insert exactly.
        cmd = "EXECUTE LivrosFiscais_Insert "
        cmd = cmd & crtData(DataUltimo) & "," 'Data Movimento - 1
        cmd = cmd & crtTexto("0") & "," 'Nº Ordem inicial - 2
        cmd = cmd & crtTexto(Microsoft.VisualBasic.Right(NCaixa, 3)) & "," 'Nº ECF Estabelecimento - 3
        cmd = cmd & crtTexto(Space(20)) & "," 'Modelo Impressora Fiscal - 4
        cmd = cmd & crtTexto(Trim(SerieECF)) & "," 'Nº Serie ECF - 5
        cmd = cmd & crtTexto(NUM_CUP_FISC_MODIF) & "," 'Nº COO Inicial - 6
        cmd = cmd & crtTexto(COO) & "," 'Nº do Ultimo Cupom Fiacal - 7
        cmd = cmd & crtTexto(Space(54)) & "," 'Cupoms Cancelados - 8
        cmd = cmd & crtTexto(NReducoes) & "," 'Numero de Reduções - 9
        cmd = cmd & crtTexto(Space(24)) & "," 'Sequencia de Totalizadores não fiscais - 10
        ' This line appends two values under one number, so from here on the real positions run
        ' one ahead of the numbers in the trailing comments.
        cmd = cmd & crtTexto(Space(6)) & "," & crtTexto(Space(18)) & "," 'Modelo Impressora Anterior, Nº Serie Impressora - 11
        cmd = cmd & crtNumero(Numer) & "," 'Número da RZ - 12
        cmd = cmd & crtNumero(ComCLS.VirgulaColoca(Mid(ECFDadosUltimaReducao, 316, 18))) & "," 'Nº de Substituições da impressora - 13

        cmd = cmd & crtNumero(numerario) & "," 'Venda Bruta Yes - 14
        cmd = cmd & crtNumero(CNC) & "," 'Valor do Cancelamento - 15
        cmd = cmd & crtNumero(descontos) & "," 'Valor do Desconto - 16
        cmd = cmd & crtNumero(TBCST) & "," 'Valor da Base de Calculo de Substituição Tributaria - 17
        cmd = cmd & crtNumero(totalmonet) & "," 'Monetário - 18 ***********************************************************************************************************
        cmd = cmd & crtNumero(monetario) & "," 'Total Sangria - 19
        cmd = cmd & crtNumero(ComCLS.VirgulaColoca(Mid(ECFDadosUltimaReducao, 590, 14))) & "," 'Total Acrescimos - 20
        cmd = cmd & crtNumero(ComCLS.VirgulaColoca(Mid(ECFDadosUltimaReducao, 560, 14))) & "," 'Total ISSQN - 21
        cmd = cmd & crtNumero(ComCLS.VirgulaColoca(Mid(ECFDadosUltimaReducao, 575, 14))) & "," 'Total Outros ICMS - 22
        cmd = cmd & crtTexto(Space(28)) & "," 'Total Isentas - 23
        cmd = cmd & crtNumero(ComCLS.Aliquota(1).Valor) & "," 'Aliquota "A" 'Aliquota - 24
        cmd = cmd & crtNumero(ComCLS.Aliquota(2).Valor) & "," 'Aliquota "B"  'Aliquota - 25
        cmd = cmd & crtNumero(ComCLS.Aliquota(3).Valor) & "," 'Aliquota "C"m  'Aliquota - 26
        cmd = cmd & crtNumero(ComCLS.Aliquota(4).Valor) & "," 'Aliquota "D"  'Aliquota - 27
        cmd = cmd & crtNumero(ComCLS.Aliquota(5).Valor) & "," 'Aliquota "E"  'Aliquota - 28 
        cmd = cmd & crtNumero(ComCLS.Aliquota(6).Valor) & "," 'Aliquota "F"  'Aliquota - 29
        cmd = cmd & crtNumero(ComCLS.Aliquota(7).Valor) & "," 'Aliquota "G"  'Aliquota - 30
        cmd = cmd & crtNumero(ComCLS.Aliquota(8).Valor) & "," 'Aliquota "H"  'Aliquota - 31
        cmd = cmd & crtTexto(Space(28)) & "," 'Total de Substituicao Tributária - 32
        'Para impostos -- E não Diferença (previsto na lei) - Só será emitido livro de substituição se não tiver ECF. Sera usado o Livro de Apuração - Modelo(C439)
        '33 a 40 é o ICMS Substituto 1 (Monofasico, o ICMS Substituto 1 <Leite>, recuperado pela empresa, mas deve declarar caso seja fabricante ou importador)

        cmd = cmd & crtNumero(ComCLS.CalculoBase(1).Valor * (ComCLS.Aliquota(1).Valor / 100)) & "," 'Total de Substituicao Tributária(1) - 33
        ' Each tax value is base times rate / 100, converted from comma-decimal strings, e.g. base
        ' 100,00 at rate 18,00 gives 18. Only slots 1 to 8 are stored; slots 9 to 16 feed only the
        ' substitution base total.
        cmd = cmd & crtNumero(ComCLS.CalculoBase(2).Valor * (ComCLS.Aliquota(2).Valor / 100)) & "," 'Total de Substituicao Tributária(1) - 34
        cmd = cmd & crtNumero(ComCLS.CalculoBase(3).Valor * (ComCLS.Aliquota(3).Valor / 100)) & "," 'Total de Substituicao Tributária(1) - 35
        cmd = cmd & crtNumero(ComCLS.CalculoBase(4).Valor * (ComCLS.Aliquota(4).Valor / 100)) & "," 'Total de Substituicao Tributária(1) - 36
        cmd = cmd & crtNumero(ComCLS.CalculoBase(5).Valor * (ComCLS.Aliquota(5).Valor / 100)) & "," 'Total de Substituicao Tributária(1) - 37
        cmd = cmd & crtNumero(ComCLS.CalculoBase(6).Valor * (ComCLS.Aliquota(6).Valor / 100)) & "," 'Total de Substituicao Tributária(1) - 38
        cmd = cmd & crtNumero(ComCLS.CalculoBase(7).Valor * (ComCLS.Aliquota(7).Valor / 100)) & "," 'Total de Substituicao Tributária(1) - 39
        cmd = cmd & crtNumero(ComCLS.CalculoBase(8).Valor * (ComCLS.Aliquota(8).Valor / 100)) & "," 'Total de Substituicao Tributária(1) - 40
        cmd = cmd & crtTexto(Space(28)) & "," 'Total de Substituicao Tributária(1) - 41

        'nova variavel com a base de calculo
        cmd = cmd & crtNumero(ComCLS.CalculoBase(1).Valor) & "," 'Base de Calculo do Total de Substituicao Tributária(1) - 42
        cmd = cmd & crtNumero(ComCLS.CalculoBase(2).Valor) & "," 'Base de Calculo do Total de Substituicao Tributária(1) - 43
        cmd = cmd & crtNumero(ComCLS.CalculoBase(3).Valor) & "," 'Base de Calculo do Total de Substituicao Tributária(1) - 44
        cmd = cmd & crtNumero(ComCLS.CalculoBase(4).Valor) & "," 'Base de Calculo do Total de Substituicao Tributária(1) - 45
        cmd = cmd & crtNumero(ComCLS.CalculoBase(5).Valor) & "," 'Base de Calculo do Total de Substituicao Tributária(1) - 46
        cmd = cmd & crtNumero(ComCLS.CalculoBase(6).Valor) & "," 'Base de Calculo do Total de Substituicao Tributária(1) - 47
        cmd = cmd & crtNumero(ComCLS.CalculoBase(7).Valor) & "," 'Base de Calculo do Total de Substituicao Tributária(1) - 48
        cmd = cmd & crtNumero(ComCLS.CalculoBase(8).Valor) & "," 'Base de Calculo do Total de Substituicao Tributária(1) - 49
        cmd = cmd & crtTexto(Space(28)) & "," 'Base de Calculo do Total de Substituicao Tributária(1 - 50
        cmd = cmd & CStr(crtBooleano(False)) & "," 'O que vem pela ECF/IF - 51
        cmd = cmd & CStr(crtBooleano(ultimoDiaMensal)) & "," 'Emitir Livro de Entrada Consolidado Mensal - 52
        cmd = cmd & crtNumero(Loja) & "," 'Codigo da Loja - 53
        cmd = cmd & crtNumero(Caixa) & "," 'Codigo do Caixa - 54
        cmd = cmd & CStr(crtBooleano(True)) & "," 'Origem Automática - 55
        cmd = cmd & crtdtHora(Now) & "," 'Data e Hora de Inclusão - 56
        cmd = cmd & crtTexto(Operador) & "," 'Usuário logado no momento da execução - 57
        cmd = cmd & CStr(crtBooleano(Manual)) & "," 'Manualmente a partir da tela - 58
        ' The last value flags a row written while running as the central client.
        If Config.MODO_SISTEMA = ModoSistema.MrNet_Cliente_Central Then
            cmd = cmd & CStr(crtBooleano(True))
        Else
            cmd = cmd & CStr(crtBooleano(False))
        End If

        ' The central insert runs first. The same command then goes to the local database only if
        ' the central insert succeeded. If the local insert fails, the central row stays and the
        ' function returns False.
        If DBUtil.QueryExecuteBD(Config.ConexaoDados, cmd, False, True, False) = True Then
            'Copiando dados para outro servidor
            cmd = cmd.Replace("LivrosFiscais", "LivrosFiscaisLocal")
            If DBUtil.QueryExecuteBD(Config.ConexaoDadosLocal, cmd, False, True, False) = True Then
                Return True
            End If
        Else
            Return False
        End If

        '******************************************************************************

        Exit Function

    End Function



End Class
