Imports ClassesMisterChefNet.Configuracoes
Imports Util.Conversoes.Converters

' The helpers the terminal dialogue (FuncoesTerminais, FuncoesGradual) calls: the fraction,
' quantity, bill-check and sign-in helpers are those of the RF host (028's FuncoesComandas) for
' the wired terminals.
Partial Module FuncoesTerminais

    Public Function ExibeQuantidade(ByRef Texto As String) As String
        ExibeQuantidade = Texto
    End Function

    ' the terminal keys 92, 93 and 94 for a half, a third and a quarter
    Public Function ConverteFracaoQtde(ByRef Texto As Double) As String
        Select Case Texto
            Case 92
                ConverteFracaoQtde = "0,5"
            Case 93
                ConverteFracaoQtde = "0,33"
            Case 94
                ConverteFracaoQtde = "0,25"
            Case Else
                ConverteFracaoQtde = Texto
        End Select
    End Function

    Public Function VerificarFracoes(ByRef ParteAtual As String, ByRef ValorDigitado As Double) As Boolean
        VerificarFracoes = False
        Select Case CDbl2(ParteAtual)
            Case 0.25, 0.5
                If ValorDigitado = 92 Or ValorDigitado = 94 Then VerificarFracoes = True
            Case 0.75
                If ValorDigitado = 94 Then VerificarFracoes = True
            Case 0.33, 0.66
                If ValorDigitado = 93 Then VerificarFracoes = True
        End Select
    End Function

    ' F3 "CONFERENCIA": the bill check of the table printed on the cashier's printer
    Function Solicita_Conferencia(ByRef Mesa As String, ByRef Terminal As String, ByVal TelaTP As String) As Boolean
        Solicita_Conferencia = False
        Try
            Config.TerminalNumero = Terminal
            Config.ConfigUsuarioNome = "Term " & Terminal
            If ComCLS.ConferenciaF1Cartao(Config.ConexaoDados, "CAIXA", "C:\Ms\Misterchefnet\Terminais.ini", Mesa, 0, False, Config.Config_Perifericos_Modelo_ECF) = False Then
                Exit Function
            End If
            Solicita_Conferencia = True
        Catch ex As Exception
            ClassesMisterChefNet.ClasseFuncoesGerais.MontaMsgErro(ex.Message)
            ClassesMisterChefNet.ClasseFuncoesGerais.MontaInsertErro(ex.Message)
        End Try
    End Function

    ' F1: the table's account closed for the number of people typed, and its bill printed
    Function ContaSolicita(ByVal Mesa As String, ByVal Pessoas As Double, ByVal Terminal As String, ByVal EntregarMesa As String) As Boolean
        ContaSolicita = False
        Try
            Dim MesaAgrupada As String = ProcuraMesaAgrupada(Mesa)
            If MesaAgrupada <> "" Then Mesa = MesaAgrupada
            If Pessoas = 0 Then Pessoas = 1
            If Val(Mesa) = 0 Or ComCLS.ValidaNumeroFechado(Config.ConexaoDados, Mesa) Then
                MensagemErro = "Conta Fechada ! "
                Exit Function
            End If
            Config.TerminalNumero = Terminal
            If ComCLS.NumeroContaInsert(Config.ConexaoDados, Mesa, Pessoas, 0, False, "", 0, "", True, False, "Rot: 2", "C:\Ms\Misterchefnet\Terminais.ini", "", "", "TERMINAL " & Terminal, "", "MESA FECHADA", 0, Terminal, EntregarMesa, Config.ConfigEstado) = False Then
                MensagemErro = "ERRO NA CONTA ! "
                Exit Function
            End If
            ContaSolicita = True
        Catch ex As Exception
            ClassesMisterChefNet.ClasseFuncoesGerais.MontaMsgErro(ex.Message)
            ClassesMisterChefNet.ClasseFuncoesGerais.MontaInsertErro(ex.Message)
        End Try
    End Function

    ' the items of the table, one row each, in the host form's list of the terminal: code,
    ' description, quantity, item number, time and waiter (columns 0 to 5)
    Function CarregaListaProdutos(ByVal Terminal As Short, ByVal Mesa As String) As Boolean
        CarregaListaProdutos = False
        Try
            Dim Lista As ListView = FrmPrincipal.DefInstance.ListProdutos(Terminal)
            Lista.Items.Clear()
            Dim ds As DataSet = ComCLS.RetornaDataSet(Config.ConexaoDados, "SELECT [Código Produto], [Nome Produto], [Quantidade], [Contador Inteiros], [Hora], [Garçom] FROM [Movimentação] WHERE [Mesa] = " & C_numCampo(Mesa, False) & " ORDER BY [Contador Inteiros]", False, True)
            For Each Linha As DataRow In ds.Tables(0).Rows
                Dim Item As New ListViewItem(CStr(Linha(0)))
                For c As Integer = 1 To 5
                    Item.SubItems.Add(If(IsDBNull(Linha(c)), "", CStr(Linha(c))))
                Next
                Lista.Items.Add(Item)
            Next
            CarregaListaProdutos = True
        Catch ex As Exception
            ClassesMisterChefNet.ClasseFuncoesGerais.MontaMsgErro(ex.Message)
            ClassesMisterChefNet.ClasseFuncoesGerais.MontaInsertErro(ex.Message)
        End Try
    End Function

    ' "SAIDA ENTREGADORES": the delivery order leaves with the delivery person typed
    Function SaiEntregador(ByVal Pedido As String, ByVal Entregador As String, ByVal TextoDigitado As String) As Boolean
        SaiEntregador = False
        Try
            If Not ProcuraAtendente(Entregador) Then Exit Function
            SaiEntregador = ClassesMisterChefNet.ClasseFuncoesGerais.InserirAtualizaRegistro(Config.ConexaoDados, "Execute Saida_Entregador " & Formata_Numerico_Dados(Pedido) & "," & Formata_Texto_Dados(NomeAtendente) & "," & Formata_DataHora_Dados_ST(Now))
        Catch ex As Exception
            ClassesMisterChefNet.ClasseFuncoesGerais.MontaMsgErro(ex.Message)
            ClassesMisterChefNet.ClasseFuncoesGerais.MontaInsertErro(ex.Message)
        End Try
    End Function

    ' a scale's label (EAN-13 starting with 2): 2, the product code in 6 digits, the price in 5
    ' digits with 2 decimals and the check digit; the quantity is the price over the product's
    Function VerificaCodigoBarrasEtiqueta(ByVal Texto As String) As Boolean
        VerificaCodigoBarrasEtiqueta = False
        Try
            If Len(Texto) <> 13 Or Mid(Texto, 1, 1) <> "2" Or Not IsNumeric(Texto) Then Exit Function
            Dim Codigo As String = CStr(CLng(Mid(Texto, 2, 6)))
            Dim Preco As Double = ProcuraPreco(Codigo)
            If Preco = 0 Then Exit Function
            CodigoBarras = Codigo
            QuantidadeBarras = Math.Round(CDbl(Mid(Texto, 8, 5)) / 100 / Preco, 3)
            VerificaCodigoBarrasEtiqueta = True
        Catch ex As Exception
            ClassesMisterChefNet.ClasseFuncoesGerais.MontaMsgErro(ex.Message)
        End Try
    End Function

    ' the waiter's code and password against the register, then his right to the screen
    Function ChecaInicioPrograma(ByVal FRM As String, ByVal Operador As String, ByVal Password As String, ByVal InicioMCheff As Boolean, ByVal ComandoSQL As String, ByVal Operacao As String) As Boolean
        ChecaInicioPrograma = False
        Try
            If Not IsNumeric(Operador) Then Exit Function
            If Operador = "9999" Then
                Return ComCLS.RetornaMasterPassword(Password)
            End If
            If Not ComCLS.ProcuraCampos("Senha", "Nome Funcionário", Nothing, Nothing, Nothing, Nothing, Nothing, Nothing, Nothing, Nothing, Config.ConexaoDados, "Execute Funcionarios_Seleciona_Usuario " & Operador & "," & ComCLS.ConfigLojaPadrao, False) Then
                Exit Function
            End If
            Dim Cripto As New ClassesMisterChefNet.ClasseSegurancaInterna
            If Cripto.CriptografaMisterChef(ComCLS.Retorno1.Trim, False).ToUpper <> Password.ToUpper Then Exit Function
            ChecaInicioPrograma = ComCLS.ChecaDireitoAcesso(FRM, Operador, 1, IIf(Operacao = "Incluir", "1", "0"), IIf(Operacao = "Gravar", "1", "0"), IIf(Operacao = "Excluir", "1", "0"), IIf(Operacao = "Visualizar", "1", "0"))
        Catch ex As Exception
            ClassesMisterChefNet.ClasseFuncoesGerais.MontaMsgErro(ex.Message)
            ClassesMisterChefNet.ClasseFuncoesGerais.MontaInsertErro(ex.Message)
        End Try
    End Function

    ' the "T" key of a Gradual terminal selling: the number of items typed in this session
    Function Analisa_T(ByRef Lista As ListView, ByVal Canal As Short, ByVal Operacao As Short) As Boolean
        EnviaInputTerminal(0, Lista, 0, 9, 0, Canal, 0, 2, 1, "ITENS: " & SomaItens(Lista, Canal), 1, 5, "01011")
        Return True
    End Function

End Module
