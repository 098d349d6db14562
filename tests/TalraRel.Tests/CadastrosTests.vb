Imports System.Windows.Forms
Imports Xunit

''' <summary>
''' The registers of the Cadastros menu, each opened as its menu item opens
''' it, behind the licence check, on rows the test seeds.
''' </summary>
Public Class CadastrosTests
    Implements IDisposable

    Public Sub New()
        Tela.Retaguarda()
        Limpa()
    End Sub

    Public Sub Dispose() Implements IDisposable.Dispose
        Limpa()
        Tela.Fim()
    End Sub

    Private Shared Sub Limpa()
        Ambiente.Consulta("DELETE FROM [Bairros] WHERE [Bairro] LIKE 'TESTE I27%'")
        Ambiente.Consulta("DELETE FROM [Clientes] WHERE [Nome Cliente] LIKE 'TESTE I27%'")
        Ambiente.Consulta("DELETE FROM [IBGE Municipio] WHERE [MUNICIPIO] LIKE 'TESTE I27%'")
        Ambiente.Consulta("DELETE FROM [Contas a Pagar] WHERE [Credor] LIKE 'TESTE I27%'")
        Ambiente.Consulta("DELETE FROM [Relacionamento Financeiro] WHERE [Codigo Conta Financeira] = 9127")
        Ambiente.Consulta("DELETE FROM [TipoNota] WHERE [Descricao] LIKE 'TESTE I27%'")
        Ambiente.Consulta("DELETE FROM [Estoque Terminais] WHERE [Código Estoque] IN (99127, 99128)")
        Ambiente.Consulta("DELETE FROM [Estoque Cadastro] WHERE [Código Estoque] = 99127")
        Ambiente.Consulta("DELETE FROM [Plano de Contas] WHERE [Nome Conta] LIKE 'TESTE I27%'")
        Ambiente.Consulta("DELETE FROM [Descontos Tipos] WHERE [Nome Desconto] LIKE 'TESTE I27%'")
        Ambiente.Consulta("DELETE FROM [Funcionários] WHERE [Código Funcionário] = 9127")
        Ambiente.Consulta("DELETE FROM [Funcionários Acesso] WHERE [Código Funcionário] = 9127")
        Ambiente.Consulta("DELETE FROM [Contadores] WHERE [NomeContador] LIKE 'TESTE I27%'")
        Ambiente.Consulta("DELETE FROM [Cadastro Ruas] WHERE [BAIRRO] LIKE 'TESTE I27%'")
        Ambiente.Consulta("DELETE FROM [CFOP] WHERE [Nome CFOP] LIKE 'TESTE I27%'")
        Ambiente.Consulta("DELETE FROM [Contas Financeiras] WHERE [Nome Conta] LIKE 'TESTE I27%'")
        Ambiente.Consulta("DELETE FROM [Motivos Pontos Franquia] WHERE [Nome Motivo] LIKE 'TESTE I27%'")
        Ambiente.Consulta("DELETE FROM [Regiao] WHERE [NOME_REGIAO] LIKE 'TESTE I27%'")
        Ambiente.Consulta("DELETE FROM [CST] WHERE [Nome CST] LIKE 'TESTE I27%'")
        Ambiente.Consulta("DELETE FROM [Estoque Cadastro] WHERE [Nome Estoque] LIKE 'TESTE I27%'")
        Ambiente.Consulta("DELETE FROM [Motivos Cancelamento] WHERE [Cancelamento] LIKE 'TESTE I27%'")
        Ambiente.Consulta("DELETE FROM [Observações] WHERE [Observação] LIKE 'TESTE I27%'")
        Ambiente.Consulta("DELETE FROM [Tickets] WHERE [Nome Ticket] LIKE 'TESTE I27%'")
        Ambiente.Consulta("DELETE FROM [TimesFutebol] WHERE [NomeTime] LIKE 'TESTE I27%'")
        Ambiente.Consulta("DELETE FROM [Nº NFe Atual] WHERE [NomeCertificado] = 'TESTE I27'")
    End Sub

    ' Cadastros ▸ Clientes asked with the password: an operator who may sign in (ENTRADA) but not
    ' open the customer register is refused, and the operator signed in before is current again
    <Fact>
    Public Sub ClientesRecusadoPelaSenhaVoltaOperador()
        Ambiente.Consulta("INSERT INTO [Funcionários] ([Código Funcionário], [Loja], [Nome Funcionário], [Senha], [Membro de Perfil]) VALUES (9127, 1, 'TESTE I27 CAIXA', '" & ComSEG.CriptografaMisterChef("4321", True) & "', 0)")
        Ambiente.Consulta("INSERT INTO [Funcionários Acesso] ([Código Funcionário], [Tela], [Modulo], [Loja], [Incluir], [Gravar], [Excluir], [Visualizar]) VALUES (9127, 'ENTRADA', 'RETAGUARDA', 1, 0, 0, 0, 1)")
        Dim mensagens = Tela.Abre(Of FRM_Senha)(Sub() FuncoesDados.TelaCadastroClientes(True, False),
            Sub(t)
                For Each digitado In {"9127", "4321"}
                    Tela.Digita(t, digitado)
                Next
            End Sub)
        Assert.Contains(mensagens, Function(m) m.StartsWith("Acesso negado"))
        Assert.Equal("1", Config.ConfigUsuarioCodigo)
        Assert.Equal("ADMINISTRADOR", Config.ConfigUsuarioNome)
    End Sub

    ' A password prompt for an operation (deleting the last receipt): an operator who may sign in
    ' (ENTRADA) but holds no right on that operation is refused
    <Fact>
    Public Sub SenhaSemDireitoNaOperacaoRecusada()
        Ambiente.Consulta("INSERT INTO [Funcionários] ([Código Funcionário], [Loja], [Nome Funcionário], [Senha], [Membro de Perfil]) VALUES (9127, 1, 'TESTE I27 CAIXA', '" & ComSEG.CriptografaMisterChef("4321", True) & "', 0)")
        Ambiente.Consulta("INSERT INTO [Funcionários Acesso] ([Código Funcionário], [Tela], [Modulo], [Loja], [Incluir], [Gravar], [Excluir], [Visualizar]) VALUES (9127, 'ENTRADA', 'RETAGUARDA', 1, 1, 1, 1, 1)")
        Dim aceito As Boolean = True
        Dim mensagens = Tela.Abre(Of FRM_Senha)(Sub() aceito = FuncoesDados.TelaPassword(False, "DELETAR CUPOM", "Visualizar", True),
            Sub(t)
                For Each digitado In {"9127", "4321"}
                    Tela.Digita(t, digitado)
                Next
            End Sub)
        Assert.False(aceito)
        Assert.Contains(mensagens, Function(m) m.StartsWith("Acesso negado"))
    End Sub

    ' Cadastros ▸ Bairros: F3 starts a new neighbourhood, F3 again saves it with its store
    ' and operator, and it shows in the list
    <Fact>
    Public Sub BairroNovoGravado()
        Dim mensagens = Tela.Abre(Of FRM_Cadastro_Bairros)(
            Sub() FuncoesDados.TelaCadastroBairros(False, False),
            Sub(t)
                ' an empty list opens in insert mode already
                If Not CBool(Tela.Membro(t, "VariavelGravacao")) Then Tela.Clica(t, "btnMenuNovo")
                CType(Tela.Membro(t, "txtBairro"), Control).Text = "TESTE I27 CENTRO"
                CType(Tela.Membro(t, "cbNomeLojaAtendente"), ComboBox).SelectedValue = 1
                Tela.Clica(t, "btnMenuNovo")
                Dim grade = CType(Tela.Membro(t, "GridView2"), DevExpress.XtraGrid.Views.Grid.GridView)
                Assert.Contains("TESTE I27 CENTRO", Enumerable.Range(0, grade.DataRowCount).Select(Function(i) CStr(grade.GetRowCellValue(i, "Bairro"))))
            End Sub)
        Assert.Equal({"Deseja cadastrar mais fichas?"}, mensagens)
        Dim linha = Ambiente.Consulta("SELECT [Código Loja], [Operador] FROM [Bairros] WHERE [Bairro] = 'TESTE I27 CENTRO'")
        Assert.Equal(1, linha.Rows.Count)
        Assert.Equal(1, CInt(linha.Rows(0)(0)))
        Assert.Equal("ADMINISTRADOR", CStr(linha.Rows(0)(1)))
    End Sub

    ' The neighbourhood list (F2 on a Bairro field): Restaurar reloads it as its load does
    <Fact>
    Public Sub ListaDeBairrosRestaurada()
        Ambiente.Consulta("INSERT INTO [Bairros] ([Bairro], [Código Loja], [Código Bairro]) VALUES ('TESTE I27 JARDIM', 1, 99127)")
        Dim mensagens = Tela.Abre(Of FRM_Lista_de_Itens_Cadastrados)(
            Sub() FuncoesDados.TelaEscolheItem("Bairro", New TextBox),
            Sub(t)
                t.GetType().GetMethod("btRestaurar_Click", Tela.Flags).Invoke(t, {Nothing, EventArgs.Empty})
                Dim grade = CType(Tela.Membro(t, "GridView2"), DevExpress.XtraGrid.Views.Grid.GridView)
                Assert.Contains("TESTE I27 JARDIM", Enumerable.Range(0, grade.DataRowCount).Select(Function(i) CStr(grade.GetRowCellValue(i, "Bairro"))))
            End Sub)
        Assert.Empty(mensagens)
    End Sub

    ' Cadastros ▸ Clientes: a new customer with phone, address and delivery fee is saved
    <Fact>
    Public Sub ClienteNovoGravado()
        Ambiente.Consulta("INSERT INTO [IBGE Municipio] ([CODIGO IBGE], [MUNICIPIO]) VALUES (2999127, 'TESTE I27 CIDADE')")
        Dim mensagens = Tela.Abre(Of FRM_Cadastro_Clientes)(
            Sub() FuncoesDados.TelaCadastroClientes(False, False),
            Sub(t)
                If Not CBool(Tela.Membro(t, "VariavelGravacao")) Then Tela.Clica(t, "btnMenuNovo")
                CType(Tela.Membro(t, "txtNomeCliente"), Control).Text = "TESTE I27 CLIENTE"
                CType(Tela.Membro(t, "txtDDD"), Control).Text = "11"
                CType(Tela.Membro(t, "txtTelefone"), Control).Text = "55551234"
                CType(Tela.Membro(t, "txtEndereco"), Control).Text = "RUA DO TESTE"
                CType(Tela.Membro(t, "txtNumerico"), Control).Text = "100"
                CType(Tela.Membro(t, "txtBairro"), Control).Text = "CENTRO"
                CType(Tela.Membro(t, "txtTaxaEntrega"), Control).Text = "5,00"
                CType(Tela.Membro(t, "cbTipoPessoa"), ComboBox).SelectedIndex = 0
                CType(Tela.Membro(t, "cbEstado"), ComboBox).SelectedValue = 29
                CType(Tela.Membro(t, "cbCidade"), ComboBox).SelectedValue = 2999127
                Tela.Clica(t, "btnMenuNovo")
            End Sub)
        Assert.True(mensagens.SequenceEqual({"Deseja cadastrar mais fichas ?"}), String.Join(" / ", mensagens))
        Dim linha = Ambiente.Consulta("SELECT [Telefone], [DDD], [Taxa Entrega], [Loja] FROM [Clientes] WHERE [Nome Cliente] = 'TESTE I27 CLIENTE'")
        Assert.Equal(1, linha.Rows.Count)
        Assert.Equal("55551234", CStr(linha.Rows(0)("Telefone")))
        Assert.Equal(5D, CDec(linha.Rows(0)("Taxa Entrega")))
    End Sub

    ' Cadastros ▸ Clientes ▸ Times: a team just saved (no more records) and then renamed is
    ' the team renamed, not the one shown before it
    <Fact>
    Public Sub TimeNovoRenomeadoAposGravar()
        Ambiente.Consulta("INSERT INTO [TimesFutebol] ([NomeTime], [CodigoLoja], [Código Loja]) VALUES ('TESTE I27 ANTIGO', 1, 1)")
        Tela.Respostas("Deseja cadastrar mais fichas") = 1
        Dim mensagens = Tela.Abre(Of FRM_Cadastro_TimesFutebol)(Sub() Call New FRM_Cadastro_TimesFutebol().ShowDialog(),
            Sub(t)
                t.GetType().GetMethod("SelecionaRegistro", Tela.Flags).Invoke(t, {"TESTE I27 ANTIGO"})
                Tela.Clica(t, "btnMenuNovo")
                CType(Tela.Membro(t, "txtNomeTime"), Control).Text = "TESTE I27 NOVO"
                Tela.Clica(t, "btnMenuNovo")
                CType(Tela.Membro(t, "txtNomeTime"), Control).Text = "TESTE I27 RENOMEADO"
                Tela.Clica(t, "btnMenuGravar")
            End Sub)
        Dim times = Ambiente.Consulta("SELECT [NomeTime] FROM [TimesFutebol] WHERE [NomeTime] LIKE 'TESTE I27%' ORDER BY [NomeTime]")
        Assert.True(times.Rows.Count = 2, String.Join(" / ", mensagens))
        Assert.Equal("TESTE I27 ANTIGO", CStr(times.Rows(0)(0)))
        Assert.Equal("TESTE I27 RENOMEADO", CStr(times.Rows(1)(0)))
    End Sub

    ' Cadastros ▸ Clientes ▸ Times: deleting removes the team shown, even with another team's
    ' name typed over it
    <Fact>
    Public Sub TimeExcluidoEOMostrado()
        Ambiente.Consulta("INSERT INTO [TimesFutebol] ([NomeTime], [CodigoLoja], [Código Loja]) VALUES ('TESTE I27 ANTIGO', 1, 1)")
        Ambiente.Consulta("INSERT INTO [TimesFutebol] ([NomeTime], [CodigoLoja], [Código Loja]) VALUES ('TESTE I27 OUTRO', 1, 1)")
        Dim mensagens = Tela.Abre(Of FRM_Cadastro_TimesFutebol)(Sub() Call New FRM_Cadastro_TimesFutebol().ShowDialog(),
            Sub(t)
                t.GetType().GetMethod("SelecionaRegistro", Tela.Flags).Invoke(t, {"TESTE I27 ANTIGO"})
                CType(Tela.Membro(t, "txtNomeTime"), Control).Text = "TESTE I27 OUTRO"
                Tela.Clica(t, "btnMenuExcluir")
            End Sub)
        Dim times = Ambiente.Consulta("SELECT [NomeTime] FROM [TimesFutebol] WHERE [NomeTime] LIKE 'TESTE I27%'")
        Assert.True(times.Rows.Count = 1, String.Join(" / ", mensagens))
        Assert.Equal("TESTE I27 OUTRO", CStr(times.Rows(0)(0)))
    End Sub

    ' Cadastros ▸ Fornecedores: a new supplier without a name is not saved; the screen says why
    <Fact>
    Public Sub FornecedorSemNomeRecusado()
        ' the licence's state, as a passed licence check leaves it: the screen shows each supplier
        ' with that state by default (with none, it picks the first city of an empty list)
        Config.ConfigEstado = "SP"
        Dim antes = CInt(Ambiente.Consulta("SELECT COUNT(*) FROM [Fornecedores]").Rows(0)(0))
        Dim mensagens = Tela.Abre(Of FRM_Cadastro_Fornecedor)(
            Sub() FuncoesDados.TelaCadastroFornecedor(False, False),
            Sub(t)
                If Not CBool(Tela.Membro(t, "VariavelGravacao")) Then Tela.Clica(t, "btnMenuNovo")
                CType(Tela.Membro(t, "txtNomeFornecedor"), Control).Text = "  "
                Tela.Clica(t, "btnMenuNovo")
                Assert.True(CBool(Tela.Membro(t, "VariavelGravacao")))
            End Sub)
        Assert.Equal({"Formato inválido: Nome em branco!"}, mensagens)
        Assert.Equal(antes, CInt(Ambiente.Consulta("SELECT COUNT(*) FROM [Fornecedores]").Rows(0)(0)))
    End Sub

    ' Cadastros ▸ Lojas ▸ Lojas: the stores' screen opens (its certificate list read from
    ' the user's store MY) with the stores in its list
    <Fact>
    Public Sub LojasAbreComAsLojas()
        Dim mensagens = Tela.Abre(Of FRM_Cadastro_Lojas)(
            Sub() FuncoesDados.TelaCadastroLoja(False, False),
            Sub(t)
                Dim grade = CType(Tela.Membro(t, "GridView2"), DevExpress.XtraGrid.Views.Grid.GridView)
                Assert.Contains("1", Enumerable.Range(0, grade.DataRowCount).Select(Function(i) grade.GetRowCellDisplayText(i, "Código Loja")))
                Assert.Equal("", CType(Tela.Membro(t, "cbNFe_Certificado"), ComboBox).Items(0))
            End Sub)
        Assert.Empty(mensagens)
    End Sub

    ' Cadastros ▸ Lojas ▸ Lojas: a letter typed in the accountant's list saves nothing; only
    ' Enter saves
    <Fact>
    Public Sub LojasTeclaNoContabilistaNaoGrava()
        Dim mensagens = Tela.Abre(Of FRM_Cadastro_Lojas)(
            Sub() FuncoesDados.TelaCadastroLoja(False, False),
            Sub(t) Cadastros2Tests.Tecla(t, "cbContabilista_KeyDown", "cbContabilista", Keys.A))
        Assert.Empty(mensagens)
    End Sub

    ' Cadastros ▸ Lojas ▸ Lojas: a store whose NF-e series is changed and then not saved (No
    ' to the question) keeps the current NF-e numbering
    <Fact>
    Public Sub LojaNaoGravadaMantemNumeracaoNFe()
        Ambiente.Consulta("INSERT INTO [IBGE Municipio] ([CODIGO IBGE], [MUNICIPIO]) VALUES (2999127, 'TESTE I27 CIDADE')")
        Ambiente.Consulta("INSERT INTO [Nº NFe Atual] ([NomeCertificado], [Serie]) VALUES ('TESTE I27', '1')")
        Tela.Respostas("Gravar esta ficha?") = 1
        Dim mensagens = Tela.Abre(Of FRM_Cadastro_Lojas)(
            Sub() FuncoesDados.TelaCadastroLoja(False, False),
            Sub(t)
                For Each campo In New Dictionary(Of String, String) From {{"txtEmail", "loja1@teste.com.br"}, {"txtDDD", "11"}, {"txtTelefone", "55551234"}, {"txtCNPJ", "11222333000181"}, {"txtContato", "GERENTE"},
                    {"txtEndereco", "RUA DO TESTE"}, {"txtBairro", "CENTRO"}, {"txtNumero", "100"}, {"txtCEP", "40000000"}, {"txtRazaoSocial", "LOJA 1 LTDA"}, {"txtIE", "ISENTO"}, {"txtNFe_Num_Serie", "2"}}
                    CType(Tela.Membro(t, campo.Key), Control).Text = campo.Value
                Next
                CType(Tela.Membro(t, "cbEstado"), ComboBox).SelectedValue = 29
                CType(Tela.Membro(t, "cbCidade"), ComboBox).SelectedValue = 2999127
                CType(Tela.Membro(t, "cbCRT"), ComboBox).SelectedIndex = 1
                Tela.Clica(t, "btnMenuGravar")
            End Sub)
        Assert.True(mensagens.SequenceEqual({"Gravar esta ficha?"}), String.Join(" / ", mensagens))
        Assert.Equal(1, Ambiente.Consulta("SELECT [Serie] FROM [Nº NFe Atual] WHERE [NomeCertificado] = 'TESTE I27'").Rows.Count)
    End Sub

    ''' <summary>
    ''' Opens a register through its menu opener, starts a new record with F3 (unless an empty list
    ''' opened it in insert mode), types the fields and saves with F3 again, then takes the steps
    ''' given for after the save; returns the messages.
    ''' </summary>
    Private Shared Function Novo(Of F As Form)(ByVal abrir As Action, ByVal modo As String, ByVal campos As IDictionary(Of String, String), Optional ByVal depois As Action(Of F) = Nothing) As List(Of String)
        Return Tela.Abre(Of F)(abrir,
            Sub(t)
                If Not CBool(Tela.Membro(t, modo)) Then Tela.Clica(t, "btnMenuNovo")
                For Each campo In campos
                    CType(Tela.Membro(t, campo.Key), Control).Text = campo.Value
                Next
                Tela.Clica(t, "btnMenuNovo")
                depois?.Invoke(t)
            End Sub)
    End Function

    ' Cadastros ▸ CST/CSOSN: a new tax situation code is saved
    <Fact>
    Public Sub CstNovoGravado()
        Dim mensagens = Novo(Of FRM_Cadastro_CST)(Sub() FuncoesDados.TelaCadastroCST(False, False), "VariavelGravacao",
            New Dictionary(Of String, String) From {{"txtCodigo", "998"}, {"txtNome", "TESTE I27 CST"}})
        Assert.True(Not mensagens.Any(Function(m) m.Contains("inválido") OrElse m.Contains("Comando")), String.Join(" / ", mensagens))
        Assert.Equal("998", CStr(Ambiente.Consulta("SELECT [Código CST] FROM [CST] WHERE [Nome CST] = 'TESTE I27 CST'").Rows(0)(0)))
    End Sub

    ' Cadastros ▸ Estoque Auxiliar: a new stock location of the store is saved
    <Fact>
    Public Sub EstoqueAuxiliarNovoGravado()
        Dim mensagens = Novo(Of FRM_Cadastro_Estoque)(Sub() FuncoesDados.TelaCadastroEstoqueAuxiliar(False, False), "VariavelGravacao",
            New Dictionary(Of String, String) From {{"txtNomeEstoque", "TESTE I27 DEPOSITO"}})
        Assert.True(Not mensagens.Any(Function(m) m.Contains("inválido") OrElse m.Contains("Comando")), String.Join(" / ", mensagens))
        Assert.Equal(1, CInt(Ambiente.Consulta("SELECT [Loja] FROM [Estoque Cadastro] WHERE [Nome Estoque] = 'TESTE I27 DEPOSITO'").Rows(0)(0)))
    End Sub

    ' Cadastros ▸ Motivos de Cancelamento: a new reason is saved
    <Fact>
    Public Sub MotivoCancelamentoNovoGravado()
        Dim mensagens = Novo(Of FRM_Cadastro_Motivos_Cancelamentos)(Sub() FuncoesDados.TelaCadastroMotivosCancelamentos(False, False), "VariavelGravacao",
            New Dictionary(Of String, String) From {{"txtNomeMotivo", "TESTE I27 MOTIVO"}})
        Assert.True(Not mensagens.Any(Function(m) m.Contains("inválido") OrElse m.Contains("Comando")), String.Join(" / ", mensagens))
        Assert.Equal("ADMINISTRADOR", CStr(Ambiente.Consulta("SELECT [Operador] FROM [Motivos Cancelamento] WHERE [Cancelamento] = 'TESTE I27 MOTIVO'").Rows(0)(0)))
    End Sub

    ' Cadastros ▸ Observações de Pedido: a new kitchen note is saved under its code
    <Fact>
    Public Sub ObservacaoNovaGravada()
        Dim mensagens = Novo(Of FRM_Cadastro_Observacao_Pedido)(Sub() FuncoesDados.TelaCadastroObservacoesPedido(False, False), "VariavelGravacao",
            New Dictionary(Of String, String) From {{"txtCodigoObservacao", "99127"}, {"txtNomeObservacao", "TESTE I27 SEM CEBOLA"}})
        Assert.True(Not mensagens.Any(Function(m) m.Contains("inválido") OrElse m.Contains("Comando")), String.Join(" / ", mensagens))
        Assert.Equal(99127, CInt(Ambiente.Consulta("SELECT [Código Observação] FROM [Observações] WHERE [Observação] = 'TESTE I27 SEM CEBOLA'").Rows(0)(0)))
    End Sub

    ' Cadastros ▸ Tickets: a new meal voucher with its days and fees is saved in the store
    <Fact>
    Public Sub TicketNovoGravado()
        Dim mensagens = Novo(Of FRM_Cadastro_Tickets)(Sub() FuncoesDados.TelaCadastroTickets(False, False), "VariavelGravacao",
            New Dictionary(Of String, String) From {{"txtNomeTicket", "TESTE I27 TICKET"}, {"txtNDias", "30"}, {"txtDescontoOperadora", "3,5"}, {"txtTaxaBancaria", "1"}})
        Assert.True(Not mensagens.Any(Function(m) m.Contains("inválido") OrElse m.Contains("Comando")), String.Join(" / ", mensagens))
        Dim linha = Ambiente.Consulta("SELECT [No Dias], [Desconto], [Loja] FROM [Tickets] WHERE [Nome Ticket] = 'TESTE I27 TICKET'")
        Assert.Equal(30, CInt(linha.Rows(0)("No Dias")))
        Assert.Equal(3.5D, CDec(linha.Rows(0)("Desconto")))
    End Sub

    ' Cadastros ▸ Tickets: a new meal voucher whose discount is above 100% is refused, as a
    ' change to one is
    <Fact>
    Public Sub TicketNovoComDescontoAcimaDeCemRecusado()
        Dim mensagens = Novo(Of FRM_Cadastro_Tickets)(Sub() FuncoesDados.TelaCadastroTickets(False, False), "VariavelGravacao",
            New Dictionary(Of String, String) From {{"txtNomeTicket", "TESTE I27 TICKET"}, {"txtNDias", "30"}, {"txtDescontoOperadora", "150"}, {"txtTaxaBancaria", "1"}})
        Assert.Contains("O valor do desconto não pode ser maior que 100% !", mensagens)
        Assert.Equal(0, Ambiente.Consulta("SELECT [Desconto] FROM [Tickets] WHERE [Nome Ticket] = 'TESTE I27 TICKET'").Rows.Count)
    End Sub

    ' Cadastros ▸ CFOP: a new fiscal operation code is saved with its NF-e purpose
    <Fact>
    Public Sub CfopNovoGravado()
        Dim mensagens = Novo(Of FRM_Cadastro_CFOP)(Sub() FuncoesDados.TelaCadastroCFOP(False, False), "VariavelGravacao",
            New Dictionary(Of String, String) From {{"txtCodigo", "9991"}, {"txtNome", "TESTE I27 CFOP"}})
        Assert.True(Not mensagens.Any(Function(m) m.Contains("inválido") OrElse m.Contains("Comando")), String.Join(" / ", mensagens))
        Assert.Equal(1, Ambiente.Consulta("SELECT [FinalidadeNFe] FROM [CFOP] WHERE [Nome CFOP] = 'TESTE I27 CFOP'").Rows.Count)
    End Sub

    ' Cadastros ▸ CFOP opened in web mode: the NF-e purpose is offered, the normal one first, so a
    ' code saved there keeps its purpose
    <Fact>
    Public Sub CfopModoWebOfereceFinalidade()
        Dim finalidade As Object = Nothing
        Dim web = Config.TemWEB
        Config.TemWEB = True
        Try
            Tela.Abre(Of FRM_Cadastro_CFOP)(
                Sub()
                    Dim frm As New FRM_Cadastro_CFOP
                    frm.ShowDialog()
                End Sub,
                Sub(t) finalidade = CType(Tela.Membro(t, "cBoxFinalidadeNFe"), ComboBox).SelectedValue)
        Finally
            Config.TemWEB = web
        End Try
        Assert.Equal(1, finalidade)
    End Sub

    ' Cadastros ▸ Contas Financeiras: a new bank account of the store is saved with its limit
    <Fact>
    Public Sub ContaFinanceiraNovaGravada()
        Dim mensagens = Novo(Of FRM_Cadastro_Contas_Financeiras)(Sub() FuncoesDados.TelaCadastroContasFinanceiras(False, False), "VariavelGravacao",
            New Dictionary(Of String, String) From {{"txtCodigoConta", "99127"}, {"txtCodigoBanco", "001"}, {"txtNomeConta", "TESTE I27 CONTA"}, {"txtLimite", "1000"}, {"txtNomeAgencia", "CENTRO"}, {"txtCodAgencia", "0001"}, {"txtContaCorrente", "12345-6"}})
        Assert.True(Not mensagens.Any(Function(m) m.Contains("inválido") OrElse m.Contains("Comando")), String.Join(" / ", mensagens))
        Dim linha = Ambiente.Consulta("SELECT [Limite], [Conta Corrente], [Loja] FROM [Contas Financeiras] WHERE [Nome Conta] = 'TESTE I27 CONTA'")
        Assert.Equal(1000D, CDec(linha.Rows(0)("Limite")))
        Assert.Equal("12345-6", CStr(linha.Rows(0)("Conta Corrente")))
    End Sub

    ' Cadastros ▸ Contas Financeiras: a Santander direct-debit account whose check digit is 0 is accepted
    <Fact>
    Public Sub ContaSantanderComDigitoZeroGravada()
        Dim mensagens = Tela.Abre(Of FRM_Cadastro_Contas_Financeiras)(
            Sub() FuncoesDados.TelaCadastroContasFinanceiras(False, False),
            Sub(t)
                If Not CBool(Tela.Membro(t, "VariavelGravacao")) Then Tela.Clica(t, "btnMenuNovo")
                CType(Tela.Membro(t, "ckbHabilitado"), CheckBox).Checked = True
                For Each campo In New Dictionary(Of String, String) From {{"txtCodigoConta", "99128"}, {"txtCodigoBanco", "033"}, {"txtNomeConta", "TESTE I27 SANTANDER"}, {"txtNomeAgencia", "CENTRO"}, {"txtCodAgencia", "0001"}, {"txtContaCorrente", "01000004"}, {"txtDigitoVerificadorContaCorrente", "0"}, {"txtNomeFavorecido", "LOJA 1 LTDA"}, {"txtCpfCnpj", "11222333000181"}, {"txtCodigoConvenio", "12345"}, {"txtDigitoConvenio", "6"}}
                    CType(Tela.Membro(t, campo.Key), Control).Text = campo.Value
                Next
                Tela.Clica(t, "btnMenuNovo")
            End Sub)
        Assert.True(Not mensagens.Any(Function(m) m.Contains("inválido") OrElse m.Contains("Inválido")), String.Join(" / ", mensagens))
        Assert.Equal(1, Ambiente.Consulta("SELECT [Conta Corrente] FROM [Contas Financeiras] WHERE [Nome Conta] = 'TESTE I27 SANTANDER'").Rows.Count)
    End Sub

    ' Cadastros ▸ Contas Financeiras: a stray letter typed among the holder's CPF/CNPJ digits is
    ' left as typed, the screen going on
    <Fact>
    Public Sub ContaFinanceiraCpfCnpjComLetraMantido()
        Dim texto As String = ""
        Tela.Abre(Of FRM_Cadastro_Contas_Financeiras)(
            Sub() FuncoesDados.TelaCadastroContasFinanceiras(False, False),
            Sub(t)
                If Not CBool(Tela.Membro(t, "VariavelGravacao")) Then Tela.Clica(t, "btnMenuNovo")
                Dim campo = CType(Tela.Membro(t, "txtCpfCnpj"), Control)
                campo.Text = "1122233300018A"
                texto = campo.Text
            End Sub)
        Assert.Equal("1122233300018A", texto)
    End Sub

    ' Cadastros ▸ Lojas ▸ Pontos Franquia: a new points reason is saved with its points
    <Fact>
    Public Sub MotivoPontosNovoGravado()
        Dim mensagens = Novo(Of FRM_Cadastro_Pontos_Franquias)(Sub() FuncoesDados.TelaCadastroMotivosPontosFranquia(False, False), "VariavelGravacao",
            New Dictionary(Of String, String) From {{"txtNomeMotivo", "TESTE I27 PONTOS"}, {"txtQtdePontos", "15"}})
        Assert.True(Not mensagens.Any(Function(m) m.Contains("inválido") OrElse m.Contains("Comando")), String.Join(" / ", mensagens))
        Assert.Equal(15D, CDec(Ambiente.Consulta("SELECT [Quantidade Ponto] FROM [Motivos Pontos Franquia] WHERE [Nome Motivo] = 'TESTE I27 PONTOS'").Rows(0)(0)))
    End Sub

    ' Cadastros ▸ Região: a new delivery region is saved
    <Fact>
    Public Sub RegiaoNovaGravada()
        Dim mensagens = Novo(Of FRM_Cadastro_Regiao)(Sub() FuncoesDados.TelaCadastroRegiao(False, False), "VariavelGravacao",
            New Dictionary(Of String, String) From {{"txtNome", "TESTE I27 REGIAO"}, {"txtDesc", "ZONA NORTE"}})
        Assert.True(Not mensagens.Any(Function(m) m.Contains("inválido") OrElse m.Contains("Comando") OrElse m.Contains("Erro")), String.Join(" / ", mensagens))
        Assert.Equal("ZONA NORTE", CStr(Ambiente.Consulta("SELECT [DESC_REGIAO] FROM [Regiao] WHERE [NOME_REGIAO] = 'TESTE I27 REGIAO'").Rows(0)(0)))
    End Sub

    ' Cadastros ▸ Região: a region just saved (no more records) and then changed is saved
    ' with the change
    <Fact>
    Public Sub RegiaoNovaAlteradaAposGravar()
        Tela.Respostas("Deseja cadastrar mais fichas") = 1
        Dim mensagens = Novo(Of FRM_Cadastro_Regiao)(Sub() FuncoesDados.TelaCadastroRegiao(False, False), "VariavelGravacao",
            New Dictionary(Of String, String) From {{"txtNome", "TESTE I27 REGIAO"}, {"txtDesc", "ZONA NORTE"}},
            Sub(t)
                CType(Tela.Membro(t, "txtDesc"), Control).Text = "ZONA SUL"
                Tela.Clica(t, "btnMenuGravar")
            End Sub)
        Assert.True(Not mensagens.Any(Function(m) m.Contains("inválido") OrElse m.Contains("Comando") OrElse m.Contains("Erro")), String.Join(" / ", mensagens))
        Assert.Equal("ZONA SUL", CStr(Ambiente.Consulta("SELECT [DESC_REGIAO] FROM [Regiao] WHERE [NOME_REGIAO] = 'TESTE I27 REGIAO'").Rows(0)(0)))
    End Sub

    ' Cadastros ▸ Região: a region renamed to another region's name is refused with the
    ' screen's message
    <Fact>
    Public Sub RegiaoRenomeadaComNomeDeOutraRecusada()
        Ambiente.Consulta("INSERT INTO [Regiao] ([CODIGO_REGIAO], [NOME_REGIAO], [DESC_REGIAO]) VALUES (99127, 'TESTE I27 NORTE', 'ZONA NORTE')")
        Ambiente.Consulta("INSERT INTO [Regiao] ([CODIGO_REGIAO], [NOME_REGIAO], [DESC_REGIAO]) VALUES (99128, 'TESTE I27 SUL', 'ZONA SUL')")
        Dim mensagens = Tela.Abre(Of FRM_Cadastro_Regiao)(Sub() FuncoesDados.TelaCadastroRegiao(False, False),
            Sub(t)
                t.GetType().GetMethod("SelecionaRegistro", Tela.Flags).Invoke(t, {"99127", False})
                CType(Tela.Membro(t, "txtNome"), Control).Text = "TESTE I27 SUL"
                Tela.Clica(t, "btnMenuGravar")
            End Sub)
        Assert.Contains("Já existe uma região cadastrada com esse nome!", mensagens)
        Assert.Equal("TESTE I27 NORTE", CStr(Ambiente.Consulta("SELECT [NOME_REGIAO] FROM [Regiao] WHERE [CODIGO_REGIAO] = 99127").Rows(0)(0)))
    End Sub

    ' Cadastros ▸ Ruas e CEP: a street of a neighbourhood is saved with its delivery fee
    <Fact>
    Public Sub RuaNovaGravadaComTaxaDeEntrega()
        Ambiente.Consulta("INSERT INTO [IBGE Municipio] ([CODIGO IBGE], [MUNICIPIO]) VALUES (2999127, 'TESTE I27 CIDADE')")
        Dim mensagens = Tela.Abre(Of FRM_Cadastro_Ruas)(
            Sub() FuncoesDados.TelaCadastroRuasCEP(False, False, False),
            Sub(t)
                If Not CBool(Tela.Membro(t, "GravandoRuaCEPArz")) Then Tela.Clica(t, "btnMenuNovo")
                CType(Tela.Membro(t, "txtTipoRua"), Control).Text = "RUA"
                CType(Tela.Membro(t, "txtNomeRua"), Control).Text = "DAS FLORES"
                CType(Tela.Membro(t, "txtBairro"), Control).Text = "TESTE I27 CENTRO"
                CType(Tela.Membro(t, "txtCEP"), Control).Text = "40000-000"
                CType(Tela.Membro(t, "cbEstado"), ComboBox).SelectedValue = 29
                CType(Tela.Membro(t, "cbCidade"), ComboBox).SelectedValue = 2999127
                CType(Tela.Membro(t, "txtTaxaEntrega"), Control).Text = "7,50"
                Tela.Clica(t, "btnMenuNovo")
            End Sub)
        Assert.True(Not mensagens.Any(Function(m) m.Contains("inválido") OrElse m.Contains("Comando")), String.Join(" / ", mensagens))
        Dim linha = Ambiente.Consulta("SELECT [NOME_RUA], [CEP], [Taxa de Entrega], [UF] FROM [Cadastro Ruas] WHERE [BAIRRO] = 'TESTE I27 CENTRO'")
        Assert.Equal("DAS FLORES", CStr(linha.Rows(0)("NOME_RUA")))
        Assert.Equal("40000000", CStr(linha.Rows(0)("CEP")))
        Assert.Equal(7.5D, CDec(linha.Rows(0)("Taxa de Entrega")))
    End Sub

    ' The street register's older screen: a street's new delivery fee, passed on to its
    ' residents when asked, reaches the customers of its CEP and bairro only, not those of
    ' another bairro on a street of the same name nor those of a street whose name holds it
    <Fact>
    Public Sub RuaComTaxaNovaAtualizaSoOsClientesDaRua()
        Ambiente.Consulta("INSERT INTO [Cadastro Ruas] ([TIPO], [NOME_RUA], [BAIRRO], [CEP], [CIDADE], [UF], [Taxa de Entrega]) VALUES ('RUA', 'DAS FLORES', 'TESTE I27 CENTRO', '40000000', 'SALVADOR', 'BA', 5)")
        Dim rua = CStr(Ambiente.Consulta("SELECT [Contador] FROM [Cadastro Ruas] WHERE [BAIRRO] = 'TESTE I27 CENTRO'").Rows(0)(0))
        For Each cliente In {"'TESTE I27 MORADOR', 'RUA DAS FLORES', 'TESTE I27 CENTRO', '40000-000'",
                             "'TESTE I27 OUTRO BAIRRO', 'RUA DAS FLORES', 'TESTE I27 PRAIA', '40100-000'",
                             "'TESTE I27 FLORESTAS', 'RUA DAS FLORESTAS', 'TESTE I27 CENTRO', '40000-100'"}
            Ambiente.Consulta("INSERT INTO [Clientes] ([Código Cliente], [Loja], [Nome Cliente], [Endereço], [Bairro], [CEP], [Taxa Entrega]) VALUES (9127, 1, " & cliente & ", 5)")
        Next
        Tela.Respostas("Gravar esta ficha?") = 0
        Tela.Respostas("Alterar o valor da taxa de entrega") = 0
        Dim mensagens = Tela.Abre(Of FRM_Cadastro_Perfil_Usuario)(
            Sub()
                Dim frm As New FRM_Cadastro_Perfil_Usuario With {.Gravar = True}
                frm.ShowDialog()
            End Sub,
            Sub(t)
                t.GetType().GetMethod("SelecionaRegistro", Tela.Flags).Invoke(t, {rua, False})
                CType(Tela.Membro(t, "txtTaxaEntrega"), Control).Text = "8,00"
                Tela.Clica(t, "btnMenuGravar")
            End Sub)
        Assert.Contains("Taxa de entrega alterada com sucesso !", mensagens)
        Dim taxas = Ambiente.Consulta("SELECT [Nome Cliente], [Taxa Entrega] FROM [Clientes] WHERE [Nome Cliente] LIKE 'TESTE I27%'").Rows.Cast(Of Data.DataRow)().ToDictionary(Function(r) CStr(r(0)), Function(r) CDec(r(1)))
        Assert.Equal(8D, taxas("TESTE I27 MORADOR"))
        Assert.Equal(5D, taxas("TESTE I27 OUTRO BAIRRO"))
        Assert.Equal(5D, taxas("TESTE I27 FLORESTAS"))
    End Sub

    ' Cadastros ▸ Contabilistas: a new accountant is saved with CRC and CPF; a wrong CPF
    ' is refused with the screen's message
    <Fact>
    Public Sub ContabilistaNovoGravadoECpfInvalidoRecusado()
        Dim recusa = Novo(Of FRM_Cadastro_Contador)(Sub() FuncoesDados.TelaCadastroContadores(False, False), "VariavelGravacao",
            New Dictionary(Of String, String) From {{"txtCRC", "I27-001"}, {"txtNomeContador", "TESTE I27 CONTADOR"}, {"txtCPF", "52998224700"}})
        Assert.Contains("CPF Inválido. Verifique os valores digitados!", recusa)
        Dim mensagens = Novo(Of FRM_Cadastro_Contador)(Sub() FuncoesDados.TelaCadastroContadores(False, False), "VariavelGravacao",
            New Dictionary(Of String, String) From {{"txtCRC", "I27-001"}, {"txtNomeContador", "TESTE I27 CONTADOR"}, {"txtCPF", "52998224725"}})
        Assert.True(Not mensagens.Any(Function(m) m.Contains("nválido") OrElse m.Contains("Comando")), String.Join(" / ", mensagens))
        Assert.Equal("I27-001", CStr(Ambiente.Consulta("SELECT [CRC] FROM [Contadores] WHERE [NomeContador] = 'TESTE I27 CONTADOR'").Rows(0)(0)))
    End Sub

    ' Cadastros ▸ Contabilistas: an accountant is deleted by his CRC, letters, slash and dash
    ' included, once the question is answered Yes
    <Fact>
    Public Sub ContabilistaExcluidoPeloCrc()
        Ambiente.Consulta("INSERT INTO [Contadores] ([CRC], [NomeContador]) VALUES ('1SP123456/O-5', 'TESTE I27 CONTADOR')")
        Tela.Respostas("Deseja excluir o Contador") = 0
        Dim mensagens = Tela.Abre(Of FRM_Cadastro_Contador)(
            Sub() FuncoesDados.TelaCadastroContadores(False, False),
            Sub(t)
                GetType(FRM_Cadastro_Contador).GetMethod("SelecionaRegistro", Tela.Flags).Invoke(t, {"1SP123456/O-5", False})
                Tela.Clica(t, "btnMenuExcluir")
            End Sub)
        Assert.Contains("Deseja excluir o Contador: TESTE I27 CONTADOR?", mensagens)
        Assert.Equal(0, Ambiente.Consulta("SELECT * FROM [Contadores] WHERE [CRC] = '1SP123456/O-5'").Rows.Count)
    End Sub

    ' Cadastros ▸ Funcionários: a new employee is saved with the code as password, as the
    ' screen then tells
    <Fact>
    Public Sub FuncionarioNovoGravadoComSenhaDoCodigo()
        Ambiente.Consulta("INSERT INTO [IBGE Municipio] ([CODIGO IBGE], [MUNICIPIO]) VALUES (2999127, 'TESTE I27 CIDADE')")
        Dim mensagens = Tela.Abre(Of FRM_Cadastro_Funcionarios)(
            Sub() FuncoesDados.TelaCadastroFuncionarios(False, False),
            Sub(t)
                If Not CBool(Tela.Membro(t, "YesGravando")) Then Tela.Clica(t, "btnMenuNovo")
                CType(Tela.Membro(t, "txtCodigoFuncionario"), Control).Text = "9127"
                CType(Tela.Membro(t, "txtNomeFuncionario"), Control).Text = "TESTE I27 GARCOM"
                CType(Tela.Membro(t, "cbEstado"), ComboBox).SelectedValue = 29
                CType(Tela.Membro(t, "cbCidade"), ComboBox).SelectedValue = 2999127
                Tela.Clica(t, "btnMenuNovo")
            End Sub)
        Assert.True(mensagens.Any(Function(m) m.StartsWith("A senha do novo funcionário cadastrado é igual ao código")), String.Join(" / ", mensagens))
        Dim linha = Ambiente.Consulta("SELECT [Senha] FROM [Funcionários] WHERE [Código Funcionário] = 9127")
        ' the library writes text fields upper-cased (C_strCampo), the encrypted password too
        Assert.Equal(UCase(ComSEG.CriptografaMisterChef("9127", True)), CStr(linha.Rows(0)("Senha")))
    End Sub

    ' Cadastros ▸ Descontos: a new discount type is saved with its value
    <Fact>
    Public Sub DescontoNovoGravado()
        Dim mensagens = Novo(Of FRM_Cadastro_Desconto)(Sub() FuncoesDados.TelaCadastroDesconto(False, False), "FrmGravando",
            New Dictionary(Of String, String) From {{"txtNomeDesconto", "TESTE I27 DESCONTO"}, {"txtValorDesconto", "10,00"}})
        Assert.True(Not mensagens.Any(Function(m) m.Contains("branco") OrElse m.Contains("Comando")), String.Join(" / ", mensagens))
        Assert.Equal(10D, CDec(Ambiente.Consulta("SELECT [Valor Desconto] FROM [Descontos Tipos] WHERE [Nome Desconto] = 'TESTE I27 DESCONTO'").Rows(0)(0)))
    End Sub

    ' Cadastros ▸ Plano de Contas: a new account of plan 1 is saved with its expected value
    <Fact>
    Public Sub PlanoDeContasNovoGravado()
        Dim mensagens = Novo(Of FRM_Cadastro_Plano_Contas)(Sub() FuncoesDados.TelaCadastroPlanoContas(False, False), "ComGravacao",
            New Dictionary(Of String, String) From {{"txtNomePlano", "TESTE I27 ALUGUEL"}, {"txt1ou2", "1"}, {"txtEsperado", "1500"}})
        Assert.True(Not mensagens.Any(Function(m) m.Contains("branco") OrElse m.Contains("Comando")), String.Join(" / ", mensagens))
        Assert.Equal(1, Ambiente.Consulta("SELECT [Número Plano] FROM [Plano de Contas] WHERE [Nome Conta] = 'TESTE I27 ALUGUEL'").Rows.Count)
    End Sub

    ' Cadastros ▸ Plano de Contas: a new account saved with no more records to add stays shown
    <Fact>
    Public Sub PlanoDeContasNovoMostradoAposGravar()
        Dim codigo As String = Nothing
        Tela.Respostas("Deseja cadastrar mais fichas") = 1
        Dim mensagens = Novo(Of FRM_Cadastro_Plano_Contas)(Sub() FuncoesDados.TelaCadastroPlanoContas(False, False), "ComGravacao",
            New Dictionary(Of String, String) From {{"txtNomePlano", "TESTE I27 ALUGUEL"}, {"txt1ou2", "1"}, {"txtEsperado", "1500"}},
            Sub(t) codigo = CType(Tela.Membro(t, "lblCodigoConta"), Control).Text)
        Assert.True(Not mensagens.Any(Function(m) m.Contains("branco") OrElse m.Contains("Comando")), String.Join(" / ", mensagens))
        Assert.Equal(CStr(Ambiente.Consulta("SELECT [Código Conta] FROM [Plano de Contas] WHERE [Nome Conta] = 'TESTE I27 ALUGUEL'").Rows(0)(0)), codigo)
    End Sub

    ' Cadastros ▸ Terminais x Estoque: a terminal's production point is tied to a stock location
    <Fact>
    Public Sub TerminalEstoqueNovoGravado()
        Ambiente.Consulta("INSERT INTO [Estoque Cadastro] ([Código Estoque], [Nome Estoque], [Loja]) VALUES (99127, 'TESTE I27 DEPOSITO', 1)")
        Dim mensagens = Tela.Abre(Of FRM_Cadastro_Estoque_Terminais)(
            Sub() FuncoesDados.TelaCadastroTerminaisEstoque(False, False),
            Sub(t)
                If Not CBool(Tela.Membro(t, "VariavelGravacao")) Then Tela.Clica(t, "btnMenuNovo")
                CType(Tela.Membro(t, "txtTerminal"), Control).Text = "91"
                CType(Tela.Membro(t, "cbPontoProducao"), ComboBox).SelectedItem = "COZINHA"
                Dim estoque = CType(Tela.Membro(t, "cbEstoque"), ComboBox)
                estoque.SelectedIndex = estoque.FindStringExact("TESTE I27 DEPOSITO")
                Tela.Clica(t, "btnMenuNovo")
            End Sub)
        Assert.True(Not mensagens.Any(Function(m) m.Contains("branco") OrElse m.Contains("Comando")), String.Join(" / ", mensagens))
        Dim linha = Ambiente.Consulta("SELECT [Local Produção], [Loja] FROM [Estoque Terminais] WHERE [Terminal] = 91 AND [Código Estoque] = 99127")
        Assert.Equal("COZINHA", CStr(linha.Rows(0)("Local Produção")))
    End Sub

    ' Cadastros ▸ Terminais x Estoque: a terminal's production point is moved to another stock
    ' location, its terminal and production point kept
    <Fact>
    Public Sub TerminalEstoqueTrocaDeEstoqueGravada()
        Ambiente.Consulta("INSERT INTO [Estoque Cadastro] ([Código Estoque], [Nome Estoque], [Loja]) VALUES (99127, 'TESTE I27 DEPOSITO', 1), (99128, 'TESTE I27 ADEGA', 1)")
        Ambiente.Consulta("Execute Estoque_Terminais_Inserir '2024-01-02 10:00:00', 'ADMINISTRADOR', 91, 'COZINHA', 99127, 1")
        Dim contador = CStr(Ambiente.Consulta("SELECT [Contador] FROM [Estoque Terminais] WHERE [Terminal] = 91 AND [Código Estoque] = 99127").Rows(0)(0))
        Dim mensagens = Tela.Abre(Of FRM_Cadastro_Estoque_Terminais)(
            Sub() FuncoesDados.TelaCadastroTerminaisEstoque(False, False),
            Sub(t)
                ' the row picked in the list
                GetType(FRM_Cadastro_Estoque_Terminais).GetMethod("SelecionaRegistro", Tela.Flags).Invoke(t, {contador, False})
                Dim estoque = CType(Tela.Membro(t, "cbEstoque"), ComboBox)
                estoque.SelectedIndex = estoque.FindStringExact("TESTE I27 ADEGA")
                Tela.Clica(t, "btnMenuGravar")
            End Sub)
        Assert.True(Not mensagens.Any(Function(m) m.Contains("já cadastrado") OrElse m.Contains("Comando")), String.Join(" / ", mensagens))
        Assert.Equal(99128D, CDec(Ambiente.Consulta("SELECT [Código Estoque] FROM [Estoque Terminais] WHERE [Contador] = " & contador).Rows(0)(0)))
    End Sub

    ' Cadastros ▸ Tipo de Nota: a new outgoing invoice type that moves stock is saved
    <Fact>
    Public Sub TipoNotaNovoGravado()
        Dim mensagens = Tela.Abre(Of FRM_Cadastro_Tipo_Nota)(
            Sub() FuncoesDados.TelaCadastroTipoNota(False, False),
            Sub(t)
                CType(Tela.Membro(t, "btnNovo"), Button).PerformClick()
                CType(Tela.Membro(t, "txtDescricao"), Control).Text = "TESTE I27 VENDA"
                CType(Tela.Membro(t, "chkSaida"), CheckBox).Checked = True
                CType(Tela.Membro(t, "chkControlaEstoque"), CheckBox).Checked = True
                CType(Tela.Membro(t, "btnGravar"), Button).PerformClick()
            End Sub)
        Assert.Empty(mensagens)
        Dim linha = Ambiente.Consulta("SELECT [Saida], [ControlaEstoque] FROM [TipoNota] WHERE [Descricao] = 'TESTE I27 VENDA'")
        Assert.Equal(1D, CDec(linha.Rows(0)("Saida")))
        Assert.True(CBool(linha.Rows(0)("ControlaEstoque")))
    End Sub

    ' Cadastros ▸ Contas a Pagar: the payment of a bill paid from a financial account in a batch
    ' that holds this bill alone is cancelled: the screen asks whether to cancel the batch
    <Fact>
    Public Sub ContaPagaEmLoteSozinhaPedeCancelamento()
        Ambiente.Consulta("INSERT INTO [Contas a Pagar] ([Loja], [Credor], [Valor], [Pagamento], [Código Conta], [Valor Pagamento]) VALUES (1, 'TESTE I27 FORNECEDOR', 250, 1, 9127, 250)")
        Dim controle = CStr(Ambiente.Consulta("SELECT [N Controle] FROM [Contas a Pagar] WHERE [Credor] = 'TESTE I27 FORNECEDOR'").Rows(0)(0))
        Ambiente.Consulta("Execute Relacionamento_Financeiro_Insert 9127, 55, " & controle & ", 1, NULL")
        Tela.Respostas("Este documento foi pago com recursos") = 0
        Dim mensagens = Tela.Abre(Of FRM_Cadastro_Contas_Pagar)(
            Sub() FuncoesDados.TelaCadastroContasPagar(False, False),
            Sub(t)
                GetType(FRM_Cadastro_Contas_Pagar).GetMethod("SelecionaRegistro", Tela.Flags).Invoke(t, {controle, False})
                Tela.Clica(t, "btnMenuCancelaPgto")
            End Sub)
        ' answered No (its default), so nothing is cancelled here
        Assert.True(mensagens.Any(Function(m) m.StartsWith("Este documento foi pago em lote")), String.Join(" / ", mensagens))
    End Sub

    ' Cadastros ▸ Contas a Pagar ▸ Cria outra igual: three copies of a bill due on the 31st fall
    ' due a month apart from that day, each clipped to its month's end (28/02, 31/03, 30/04)
    <Fact>
    Public Sub ContaPagarCopiasContamDoVencimento()
        Ambiente.Consulta("INSERT INTO [Contas a Pagar] ([Loja], [Credor], [Valor], [Data Emissão], [Data Vencimento]) VALUES (1, 'TESTE I27 FORNECEDOR', 250, '2025-01-10', '2025-01-31')")
        Dim controle = CStr(Ambiente.Consulta("SELECT [N Controle] FROM [Contas a Pagar] WHERE [Credor] = 'TESTE I27 FORNECEDOR'").Rows(0)(0))
        ' the number of copies (the runtime's InputBox: a text box and OK), then the copies' review
        ' screen, confirmed as shown
        Dim dialogos As New Timer With {.Interval = 300}
        AddHandler dialogos.Tick, Sub()
                                      For Each f In Application.OpenForms.Cast(Of Form)().Where(Function(x) x.Visible).ToList()
                                          If f.GetType() Is GetType(Form) Then
                                              f.Controls.OfType(Of TextBox)().Single().Text = "3"
                                              f.Controls.OfType(Of Button)().Single(Function(b) b.DialogResult = DialogResult.OK).PerformClick()
                                          ElseIf TypeOf f Is FRM_Varios_Pagamentos Then
                                              dialogos.Stop()
                                              Tela.Clica(f, "btnMenuOperacoesSeleciona")
                                          End If
                                      Next
                                  End Sub
        Dim mensagens = Tela.Abre(Of FRM_Cadastro_Contas_Pagar)(
            Sub() FuncoesDados.TelaCadastroContasPagar(False, False),
            Sub(t)
                GetType(FRM_Cadastro_Contas_Pagar).GetMethod("SelecionaRegistro", Tela.Flags).Invoke(t, {controle, False})
                dialogos.Start()
                Tela.Clica(t, "btnMenuCriaOutraIgual")
            End Sub)
        dialogos.Dispose()
        Assert.True(mensagens.Contains("Copias geradas com sucesso !"), String.Join(" / ", mensagens))
        Dim vencimentos = Ambiente.Consulta("SELECT [Data Vencimento] FROM [Contas a Pagar] WHERE [Credor] = 'TESTE I27 FORNECEDOR' AND [N Controle] <> " & controle & " ORDER BY [Data Vencimento]").Rows.Cast(Of DataRow)().Select(Function(r) CDate(r(0)).Date)
        Assert.Equal({New Date(2025, 2, 28), New Date(2025, 3, 31), New Date(2025, 4, 30)}, vencimentos)
    End Sub

    ' Cadastros ▸ Contas a Pagar: a new bill with its creditor, dates, value and accounts is saved
    <Fact>
    Public Sub ContaPagarNovaGravada()
        Dim mensagens = Novo(Of FRM_Cadastro_Contas_Pagar)(Sub() FuncoesDados.TelaCadastroContasPagar(False, False), "EmGravando",
            New Dictionary(Of String, String) From {{"txtCredor", "TESTE I27 FORNECEDOR"}, {"txtDataEmissao", Today.ToString("dd/MM/yyyy")},
                {"txtDataVcto", Today.AddDays(10).ToString("dd/MM/yyyy")}, {"txtValor", "250,00"}, {"txtPlanoContas1", "DESPESAS"}, {"txtPlanoContas2", "ALUGUEL"}})
        Assert.True(Not mensagens.Any(Function(m) m.Contains("inválid") OrElse m.Contains("Comando") OrElse m.Contains("Erro")), String.Join(" / ", mensagens))
        Dim linha = Ambiente.Consulta("SELECT * FROM [Contas a Pagar] WHERE [Credor] = 'TESTE I27 FORNECEDOR'")
        Assert.Equal(1, linha.Rows.Count)
        Assert.Equal(250D, CDec(linha.Rows(0)("Valor")))
    End Sub

End Class
