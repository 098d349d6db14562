' Builds text commands of the form "Execute <procedure> arg,arg,..." for composition, subgroup,
' discount, employee, access, tablita and inventory records, and runs them through
' DBUtil.QueryExecuteBD or InserirAtualizaRegistro, returning True only when that call reports
' success. Each command starts with the procedure name and a trailing space, the first formatted
' value is appended bare and every later one gets a leading comma, so the order of appends has to
' match the procedure's parameter order. Every method catches its own exceptions and then returns
' False, because Resposta keeps its initial value. VerificaLimitePendura is the only reader: it
' returns a column value via ProcuraCampoBD1 and Retorno1.
Imports ClassesSelleRioNet.BancoDados
Imports ClassesSelleRioNet.BancoDados.Util
Imports ClassesSelleRioNet.Configuracoes
Imports Util
Imports Util.Conversoes.Converters

Namespace ClassesMisterChefNet
Partial Public Class ClasseFuncoesGerais


#Region "Composições"


    ''' <summary>
    ''' Sends seven values in this order: Composto, Composicao, Quantidade and Loja through
    ''' C_numCampo, Operador through C_strCampo, AtualizacaoData through C_dateCampo, then
    ''' ExibirVenda. That gives "Execute Composicoes_Insert " followed by seven values and six
    ''' commas. TemWEB never enters the command text and is only handed to QueryExecuteBD.
    ''' </summary>
    Function ComposiçãoInsert(ByVal StringConnR As String, ByVal Composto As String, ByVal Composicao As String, ByVal Quantidade As String, _
                     ByVal Loja As String, ByVal Operador As String, ByVal AtualizacaoData As String, ByVal TemWEB As Boolean, ByVal ExibirVenda As Boolean) As Boolean
        Dim Resposta As Boolean = False
        Dim STR, STR_sintaxe As String


        Try
            STR_sintaxe = "Execute Composicoes_Insert "


            STR = C_numCampo(Composto)
            STR_sintaxe += STR
            STR = C_numCampo(Composicao)
            STR_sintaxe += "," & STR
            STR = C_numCampo(Quantidade)
            STR_sintaxe += "," & STR
            STR = C_numCampo(Loja)
            STR_sintaxe += "," & STR
            STR = C_strCampo(Operador)
            STR_sintaxe += "," & STR
            STR = C_dateCampo(AtualizacaoData)
            STR_sintaxe += "," & STR

            ' ExibirVenda is appended straight from C_boolCampo without going through STR, and it
            ' must stay last to match the seventh position.
            STR_sintaxe += "," & C_boolCampo(ExibirVenda)

            ' Uses the three-argument form of QueryExecuteBD, unlike ComposiçãoUpdate, which
            ' passes two extra flags (True, False).
            If DBUtil.QueryExecuteBD(StringConnR, STR_sintaxe, TemWEB) Then
                Resposta = True
            Else
                Resposta = False
            End If
        Catch ex As Exception
            ' The error is only shown in a message box. Nothing is rethrown, so the caller sees
            ' just a False result.
            MsgBox(ex.Message)
        End Try


        Return Resposta
    End Function

    ''' <summary>
    ''' Keeps the same seven-value order as ComposiçãoInsert but formats with the crt* helpers
    ''' instead of the C_* ones. If a field is added to one of the two methods, the other needs the
    ''' same position so both procedures stay aligned.
    ''' </summary>
    Function ComposiçãoUpdate(ByVal StringConnR As String, ByVal Composto As String, ByVal Composicao As String, ByVal Quantidade As String, _
                     ByVal Loja As String, ByVal Operador As String, ByVal AtualizacaoData As String, ByVal TemWEB As Boolean, ByVal ExibirVenda As Boolean) As Boolean
        Dim Resposta As Boolean = False
        Dim STR, STR_sintaxe As String


        Try
            STR_sintaxe = "Execute Composicoes_Update "


            STR = crtNumero(Composto)
            STR_sintaxe += STR
            STR = crtNumero(Composicao)
            STR_sintaxe += "," & STR
            STR = crtNumero(Quantidade)
            STR_sintaxe += "," & STR
            STR = crtNumero(Loja)
            STR_sintaxe += "," & STR
            STR = crtTexto(Operador)
            STR_sintaxe += "," & STR
            STR = crtData(AtualizacaoData)
            STR_sintaxe += "," & STR

            STR_sintaxe += "," & crtBooleano(ExibirVenda)

            ' The two extra arguments True and False go to QueryExecuteBD unchanged; what they
            ' select is decided inside DBUtil.
            If DBUtil.QueryExecuteBD(StringConnR, STR_sintaxe, TemWEB, True, False) Then
                Resposta = True
            Else
                Resposta = False
            End If
        Catch ex As Exception
            MsgBox(ex.Message)
        End Try


        Return Resposta

    End Function

#End Region


#Region "Subgrupo"

    ''' <summary>
    ''' Produces ten values: Descricao, Operador, DtAtualizacao, Tipo, GUID, Loja, Exibir, Ordem,
    ''' PedidoCompleto, CodigoFase. CodigoFase defaults to an empty string but is still appended
    ''' through crtTexto, so the procedure receives ten values even when a caller leaves it out.
    ''' </summary>
    Public Function GrupoSubgrupoInsert(ByVal strConn As String, ByVal Descricao As String, ByVal Operador As String, ByVal DtAtualizacao As String, _
                                        ByVal Tipo As String, ByVal GUID As String, ByVal Loja As String, ByVal Exibir As Boolean, ByVal Ordem As String, _
                                        ByVal PedidoCompleto As String, ByVal TemWEB As Boolean, Optional ByVal CodigoFase As String = "") As Boolean
        Dim Resposta As Boolean = False

        Try
            Dim STR_sintaxe As String

            STR_sintaxe = "Execute Grupo_Subgrupo_Inserir_Registro "

            'descrição,operador,dtatualização,tipo
            STR_sintaxe += crtTexto(Descricao)
            STR_sintaxe += "," & crtTexto(Operador)
            STR_sintaxe += "," & crtData(DtAtualizacao)
            STR_sintaxe += "," & crtTexto(Tipo)
            STR_sintaxe += "," & crtTexto(GUID)
            STR_sintaxe += "," & crtNumero(Loja)
            STR_sintaxe += "," & crtBooleano(Exibir)
            STR_sintaxe += "," & crtNumero(Ordem)
            ' PedidoCompleto is a String parameter, yet it goes through crtBooleano like the
            ' Boolean Exibir above it.
            STR_sintaxe += "," & crtBooleano(PedidoCompleto)
            STR_sintaxe += "," & crtTexto(CodigoFase)

            'insert na subgrupo
            If InserirAtualizaRegistro(strConn, STR_sintaxe, TemWEB) Then
                Resposta = True
            Else
                Resposta = False
                ' Exit Function skips "Return Resposta". The function then returns its implicit
                ' default of False, which agrees with Resposta here.
                Exit Function
            End If

        Catch ex As Exception
            ' Failures go two ways: MontaMsgErro gets the message with True, and MontaInsertErro
            ' gets the same message. This differs from the MsgBox-only handling of the
            ' DBUtil-based methods.
            MontaMsgErro(ex.Message, True)
            MontaInsertErro(ex.Message)
        End Try

        Return Resposta
    End Function

    ''' <summary>
    ''' The parameter order (Subgrupo, CodigoDesconto) is the reverse of the command order.
    ''' CodigoDesconto goes first as a number and Subgrupo second as text, as the sample call below
    ''' shows.
    ''' </summary>
    Public Function SubgrupoDescontosInsert(ByVal Subgrupo As String, ByVal CodigoDesconto As String, ByVal StringConexao As String, ByVal TemWEB As Boolean) As Boolean
        Dim Comando As String
        Dim Resposta As Boolean = False

        Try

            'Execute Subgrupos_Desconto_Inserir 11,'3'

            Comando += "Execute Subgrupos_Desconto_Inserir "
            ' Comando has no starting value. VB string concatenation treats Nothing as an empty
            ' string, so the += above leaves Comando holding just the procedure text.
            Comando += crtNumero(CodigoDesconto)
            Comando += "," & crtTexto(Subgrupo)

            If DBUtil.QueryExecuteBD(StringConexao, Comando, TemWEB, True, False) Then
                Resposta = True
            Else
                Resposta = False
            End If
        Catch ex As Exception
            MsgBox(ex.Message)
        End Try

        Return Resposta
    End Function

    ''' <summary>
    ''' Sends three values: CodigoDesconto, then CodigoProduto, both through crtNumero, then
    ''' NomeProduto as text. This order differs from the parameter list, so callers pass by
    ''' parameter name or position while the method reorders the values.
    ''' </summary>
    Public Function ProdutoDescontosInsert(ByVal CodigoProduto As String, ByVal CodigoDesconto As String, ByVal NomeProduto As String, ByVal StringConexao As String, ByVal TemWEB As Boolean) As Boolean
        Dim Comando As String
        Dim Resposta As Boolean = False

        Try


            Comando += "Execute Produtos_Desconto_Inserir "
            Comando += crtNumero(CodigoDesconto)
            Comando += "," & crtNumero(CodigoProduto)
            Comando += "," & crtTexto(NomeProduto)


            If DBUtil.QueryExecuteBD(StringConexao, Comando, TemWEB, True, False) Then
                Resposta = True
            Else
                Resposta = False
            End If
        Catch ex As Exception
            MsgBox(ex.Message)
        End Try

        Return Resposta
    End Function


#End Region

#Region "Funcionários"
    ''' <summary>
    ''' Produces 28 values for Funcionarios_Inserir_Registro_01_26, in order: Codigo; 13 text fields
    ''' from Nome to RG; three dates; Habilitado; Observacao; Senha; Comissao; Tablita; MaoTouch;
    ''' DDD; Loja; ChkPerfil; Perfil; Repique. Conn and Web only pick the connection and mode and
    ''' are never part of the command.
    ''' </summary>
    Public Function FuncionarioInsert(ByVal Conn As String, ByVal Web As Boolean, ByVal Codigo As String, ByVal Nome As String, ByVal Operador As String, _
                   ByVal Endereco As String, ByVal Bairro As String, ByVal Cidade As String, ByVal Estado As String, ByVal CEP As String, ByVal Telefone As String, _
                   ByVal Carteira_Profissional As String, ByVal CPF As String, ByVal Setor As String, ByVal Cargo As String, ByVal RG As String, _
                   ByVal Data_Nascimento As String, ByVal Data_Adimissao As String, ByVal Data_Demissao As String, ByVal Habilitado As Boolean, _
                   ByVal Observacao As String, ByVal Senha As String, ByVal Comissao As String, ByVal Tablita As Boolean, ByVal MaoTouch As String, _
                   ByVal DDD As String, ByVal Loja As String, ByVal ChkPerfil As Boolean, ByVal Perfil As String, ByVal Repique As String) As Boolean
        Dim Resposta As Boolean = False

        Dim STR, STR_sintaxe As String

        Try

            STR_sintaxe = "Execute Funcionarios_Inserir_Registro_01_26 "
            STR = C_numCampo(Codigo)
            STR_sintaxe += STR
            STR = C_strCampo(Nome)
            STR_sintaxe += "," & STR
            STR = C_strCampo(Operador)
            STR_sintaxe += "," & STR
            STR = C_strCampo(Endereco)
            STR_sintaxe += "," & STR
            STR = C_strCampo(Bairro)
            STR_sintaxe += "," & STR
            STR = C_strCampo(Cidade)
            STR_sintaxe += "," & STR
            STR = C_strCampo(Estado)
            STR_sintaxe += "," & STR
            STR = C_strCampo(CEP)
            STR_sintaxe += "," & STR
            STR = C_strCampo(Telefone)
            STR_sintaxe += "," & STR
            STR = C_strCampo(Carteira_Profissional)
            STR_sintaxe += "," & STR
            STR = C_strCampo(CPF)
            STR_sintaxe += "," & STR
            STR = C_strCampo(Setor)
            STR_sintaxe += "," & STR
            STR = C_strCampo(Cargo)
            STR_sintaxe += "," & STR
            STR = C_strCampo(RG)
            STR_sintaxe += "," & STR

            ' Birth, admission and dismissal dates take positions 15 to 17, all through
            ' C_dateCampo, which runs even when a value such as Data_Demissao is blank.
            STR = C_dateCampo(Data_Nascimento)
            STR_sintaxe += "," & STR
            STR = C_dateCampo(Data_Adimissao)
            STR_sintaxe += "," & STR
            STR = C_dateCampo(Data_Demissao)
            STR_sintaxe += "," & STR
            STR = C_boolCampo(Habilitado)
            STR_sintaxe += "," & STR
            STR = C_strCampo(Observacao)
            STR_sintaxe += "," & STR

            ' Senha gets the same C_strCampo handling as the other text fields, with no extra
            ' transformation in this method.
            STR = C_strCampo(Senha)
            STR_sintaxe += "," & STR

            ' Comissao is sent as a number through C_numCampo, while Tablita just after it is a
            ' flag.
            STR = C_numCampo(Comissao)
            STR_sintaxe += "," & STR

            STR = C_boolCampo(Tablita)
            STR_sintaxe += "," & STR
            STR = C_strCampo(MaoTouch)
            STR_sintaxe += "," & STR

            STR = C_strCampo(DDD)
            STR_sintaxe += "," & STR

            STR = C_numCampo(Loja)
            STR_sintaxe += "," & STR

            ' ChkPerfil is appended directly and must stay just before Perfil, which is why this
            ' line does not reuse STR.
            STR_sintaxe += "," & C_boolCampo(ChkPerfil)
            STR = C_numCampo(Perfil)
            STR_sintaxe += "," & STR

            ' Repique is the last value in this overload. Everything after it belongs only to the
            ' longer overload below.
            STR = C_numCampo(Repique)
            STR_sintaxe += "," & STR

            'insert
            If DBUtil.QueryExecuteBD(Conn, STR_sintaxe, Web) Then
                Resposta = True
            Else
                Resposta = False
                ' Returns the implicit False when QueryExecuteBD reports failure, skipping the
                ' final Return.
                Exit Function
            End If

        Catch ex As Exception
            MsgBox(ex.Message)
        End Try

        Return Resposta
    End Function
    
    ''' <summary>
    ''' Same procedure name and same first 28 values as the shorter overload, followed by five more:
    ''' IBGE_Cidade, IBGE_Estado, Numero, Complemento and Agente, for 33 in all. The lines up to
    ''' Repique have to stay identical to the shorter overload, or the shared positions will shift
    ''' between the two calls.
    ''' </summary>
    Public Function FuncionarioInsert(ByVal Conn As String, ByVal Web As Boolean, ByVal Codigo As String, ByVal Nome As String, ByVal Operador As String, _
                   ByVal Endereco As String, ByVal Bairro As String, ByVal Cidade As String, ByVal Estado As String, ByVal CEP As String, ByVal Telefone As String, _
                   ByVal Carteira_Profissional As String, ByVal CPF As String, ByVal Setor As String, ByVal Cargo As String, ByVal RG As String, _
                   ByVal Data_Nascimento As String, ByVal Data_Adimissao As String, ByVal Data_Demissao As String, ByVal Habilitado As Boolean, _
                   ByVal Observacao As String, ByVal Senha As String, ByVal Comissao As String, ByVal Tablita As Boolean, ByVal MaoTouch As String, _
                   ByVal DDD As String, ByVal Loja As String, ByVal ChkPerfil As Boolean, ByVal Perfil As String, ByVal Repique As String, _
                   ByVal IBGE_Cidade As Integer, ByVal IBGE_Estado As Integer, ByVal Numero As String, ByVal Complemento As String, ByVal Agente As Boolean) As Boolean

        Dim Resposta As Boolean = False
        Dim STR, STR_sintaxe As String

        Try

            STR_sintaxe = "Execute Funcionarios_Inserir_Registro_01_26 "
            STR = C_numCampo(Codigo)
            STR_sintaxe += STR
            STR = C_strCampo(Nome)
            STR_sintaxe += "," & STR
            STR = C_strCampo(Operador)
            STR_sintaxe += "," & STR
            STR = C_strCampo(Endereco)
            STR_sintaxe += "," & STR
            STR = C_strCampo(Bairro)
            STR_sintaxe += "," & STR
            STR = C_strCampo(Cidade)
            STR_sintaxe += "," & STR
            STR = C_strCampo(Estado)
            STR_sintaxe += "," & STR
            STR = C_strCampo(CEP)
            STR_sintaxe += "," & STR
            STR = C_strCampo(Telefone)
            STR_sintaxe += "," & STR
            STR = C_strCampo(Carteira_Profissional)
            STR_sintaxe += "," & STR
            STR = C_strCampo(CPF)
            STR_sintaxe += "," & STR
            STR = C_strCampo(Setor)
            STR_sintaxe += "," & STR
            STR = C_strCampo(Cargo)
            STR_sintaxe += "," & STR
            STR = C_strCampo(RG)
            STR_sintaxe += "," & STR

            STR = C_dateCampo(Data_Nascimento)
            STR_sintaxe += "," & STR
            STR = C_dateCampo(Data_Adimissao)
            STR_sintaxe += "," & STR
            STR = C_dateCampo(Data_Demissao)
            STR_sintaxe += "," & STR
            STR = C_boolCampo(Habilitado)
            STR_sintaxe += "," & STR
            STR = C_strCampo(Observacao)
            STR_sintaxe += "," & STR

            STR = C_strCampo(Senha)
            STR_sintaxe += "," & STR

            STR = C_numCampo(Comissao)
            STR_sintaxe += "," & STR

            STR = C_boolCampo(Tablita)
            STR_sintaxe += "," & STR
            STR = C_strCampo(MaoTouch)
            STR_sintaxe += "," & STR

            STR = C_strCampo(DDD)
            STR_sintaxe += "," & STR

            STR = C_numCampo(Loja)
            STR_sintaxe += "," & STR

            STR_sintaxe += "," & C_boolCampo(ChkPerfil)
            STR = C_numCampo(Perfil)
            STR_sintaxe += "," & STR

            STR = C_numCampo(Repique)
            STR_sintaxe += "," & STR

            ' IBGE_Cidade and IBGE_Estado arrive as Integer but go through the same C_numCampo
            ' used for the String number fields.
            STR = C_numCampo(IBGE_Cidade)
            STR_sintaxe += "," & STR

            STR = C_numCampo(IBGE_Estado)
            STR_sintaxe += "," & STR

            ' Numero is a String parameter but is sent as a number through C_numCampo, while
            ' Complemento next to it is sent as text.
            STR = C_numCampo(Numero)
            STR_sintaxe += "," & STR

            STR = C_strCampo(Complemento)
            STR_sintaxe += "," & STR

            ' Agente is appended without STR as the final, 33rd value.
            STR_sintaxe += "," & C_boolCampo(Agente)

            'insert
            If DBUtil.QueryExecuteBD(Conn, STR_sintaxe, Web) Then
                Resposta = True
            Else
                Resposta = False
                Exit Function
            End If

        Catch ex As Exception
            MsgBox(ex.Message)
        End Try

        Return Resposta
    End Function

    ''' <summary>
    ''' Sends nine values: Codigo, Tela, modulo, the four permission flags in the fixed order
    ''' Incluir, Gravar, Excluir, Visualizar, then Operador and Loja. Swapping two flag appends
    ''' would silently grant the wrong permission, because all four are formatted the same way.
    ''' </summary>
    Public Function FuncionarioAcessoInsert(ByVal Conn As String, ByVal Web As Boolean, ByVal Codigo As String, ByVal Tela As String, ByVal modulo As String, ByVal Incluir As Boolean, _
                                            ByVal Gravar As Boolean, ByVal Excluir As Boolean, ByVal Visualizar As Boolean, ByVal Operador As String, ByVal Loja As String) As Boolean

        Dim sComandoSQL As String
        Dim Resposta As Boolean = False


        Try

            sComandoSQL = "Execute FuncionariosAcessoInsert "
            sComandoSQL += crtNumero(Codigo)
            sComandoSQL += "," & crtTexto(Tela)
            sComandoSQL += "," & crtTexto(modulo)
            sComandoSQL += "," & crtBooleano(Incluir)
            sComandoSQL += "," & crtBooleano(Gravar)
            sComandoSQL += "," & crtBooleano(Excluir)
            sComandoSQL += "," & crtBooleano(Visualizar)
            sComandoSQL += "," & crtTexto(Operador)
            sComandoSQL += "," & crtNumero(Loja)


            If DBUtil.QueryExecuteBD(Conn, sComandoSQL, Web) Then
                Resposta = True
            Else
                Resposta = False
            End If

        Catch ex As Exception
            MsgBox(ex.Message)
        End Try


        Return Resposta
    End Function

    ''' <summary>
    ''' Looks up a single column, named by Campo, of the client row selected by Codigo and Loja,
    ''' always against Config.ConexaoDados rather than a passed connection. It returns VazioTxt when
    ''' ProcuraCampoBD1 reports no result, and otherwise the value left in Retorno1.
    ''' </summary>
    Public Function VerificaLimitePendura(ByVal Codigo As String, ByVal Loja As String, ByVal Campo As String) As String
        Dim Resposta As String = VazioTxt

        Try

            ' The query text is built inline, with Codigo and Loja through crtNumero. The two
            ' Boolean arguments False and True go to ProcuraCampoBD1 unchanged.
            If Not ProcuraCampoBD1(Campo, Config.ConexaoDados, "Execute Clientes_Seleciona_Registro " & crtNumero(Codigo) & "," & crtNumero(Loja), False, True) Then
                Resposta = VazioTxt
                Return Resposta
            End If

            ' Retorno1 is read right after a successful ProcuraCampoBD1. Any call placed between
            ' the two that also writes Retorno1 would change what this method returns.
            Resposta = Retorno1

        Catch ex As Exception
            MsgBox(ex.Message)
        End Try

        Return Resposta
    End Function

    ''' <summary>
    ''' Sends five values: Atendente and Loja through Formata_Numerico_Dados, then TablitaInicio,
    ''' TablitaFim and TablitaAtual through Formata_Numerico_Nulo_Dados. The three range values
    ''' therefore use a different formatter from the two identifiers.
    ''' </summary>
    Public Function TablitaAtualizaGarcom(ByVal strConn As String, ByVal Atendente As String, ByVal Loja As String, _
                                               ByVal TablitaInicio As String, ByVal TablitaFim As String, ByVal TablitaAtual As String, ByVal TemWEB As Boolean) As Boolean
        Dim Resposta As Boolean = False

        Try
            Dim STR_sintaxe As String

            STR_sintaxe = "Execute Tablita_Funcionario_Update "
            STR_sintaxe += Formata_Numerico_Dados(Atendente)
            STR_sintaxe += "," & Formata_Numerico_Dados(Loja)
            STR_sintaxe += "," & Formata_Numerico_Nulo_Dados(TablitaInicio)
            STR_sintaxe += "," & Formata_Numerico_Nulo_Dados(TablitaFim)
            STR_sintaxe += "," & Formata_Numerico_Nulo_Dados(TablitaAtual)

            ' InserirAtualizaRegistro runs the command, and its Boolean result becomes the return
            ' value, with failures routed to MontaMsgErro and MontaInsertErro.
            If InserirAtualizaRegistro(strConn, STR_sintaxe, TemWEB) Then
                Resposta = True
            Else
                Resposta = False
                Exit Function
            End If

        Catch ex As Exception
            MontaMsgErro(ex.Message, True)
            MontaInsertErro(ex.Message)
        End Try

        Return Resposta
    End Function

    ''' <summary>
    ''' Sends six values: TablitaInicio, TablitaFim, Operador, DtOperacao, Atendente, Loja.
    ''' DtOperacao goes through Formata_DataHora_Dados_ST, so it carries date and time rather than
    ''' only a date.
    ''' </summary>
    Public Function TablitaInsertRegistro(ByVal strConn As String, ByVal TablitaInicio As String, ByVal TablitaFim As String, ByVal Operador As String, ByVal DtOperacao As String, _
                                          ByVal Atendente As String, ByVal Loja As String, ByVal TemWEB As Boolean) As Boolean
        Dim Resposta As Boolean = False

        Try
            Dim STR_sintaxe As String

            STR_sintaxe = "Execute Tablita_Insert_Registro "
            STR_sintaxe += Formata_Numerico_Dados(TablitaInicio)
            STR_sintaxe += "," & Formata_Numerico_Dados(TablitaFim)
            STR_sintaxe += "," & Formata_Texto_Dados(Operador)
            STR_sintaxe += "," & Formata_DataHora_Dados_ST(DtOperacao)
            STR_sintaxe += "," & Formata_Numerico_Dados(Atendente)
            STR_sintaxe += "," & Formata_Numerico_Dados(Loja)

            If InserirAtualizaRegistro(strConn, STR_sintaxe, TemWEB) Then
                Resposta = True
            Else
                Resposta = False
                Exit Function
            End If

        Catch ex As Exception
            MontaMsgErro(ex.Message, True)
            MontaInsertErro(ex.Message)
        End Try

        Return Resposta
    End Function

#End Region

#Region "Inventário"

    ''' <summary>
    ''' Sends 18 values, in the order Codigo, Produto, ContadaQTDE, AtualQTDE, DiferencaQTDE, Valor,
    ''' Operador, dtCotacao, Operacao, Loja, NomeInventario, Motivo, Estoque, Preço, Fator,
    ''' dtOperacao, Unidade, chkUNDCompra. DiferencaQTDE is passed exactly as the caller supplies it
    ''' and is not computed here from the counted and current quantities.
    ''' </summary>
    Public Function InventarioInsertContagemProduto(ByVal Conn As String, ByVal Codigo As String, ByVal Produto As String, ByVal ContadaQTDE As String, ByVal AtualQTDE As String, _
                                                    ByVal DiferencaQTDE As String, ByVal Valor As String, ByVal Operador As String, ByVal dtCotacao As String, _
                                                    ByVal Operacao As String, ByVal Loja As String, ByVal NomeInventario As String, ByVal Motivo As String, ByVal Estoque As String, _
                                                    ByVal Preço As String, ByVal Fator As String, ByVal Web As Boolean, ByVal dtOperacao As String, ByVal chkUNDCompra As Boolean, _
                                                    ByVal Unidade As String) As Boolean
        Dim string_de_campos_da_primeira_tabela As String
        Dim Resposta As Boolean = False

        Try

            string_de_campos_da_primeira_tabela = "Execute Inventario_Insert_contagem "
            'Codigo, Produto, ContadaQTDE, AtualQTDE, DiferencaQTDE, Valor, Operador, dtCotacao, Operacao, Loja, NomeInventario, Motivo, Estoque

            string_de_campos_da_primeira_tabela += Formata_Numerico_Dados(Codigo)
            string_de_campos_da_primeira_tabela += "," & Formata_Texto_Dados(Produto)
            string_de_campos_da_primeira_tabela += "," & Formata_Numerico_Dados(ContadaQTDE)
            string_de_campos_da_primeira_tabela += "," & Formata_Numerico_Dados(AtualQTDE)
            string_de_campos_da_primeira_tabela += "," & Formata_Numerico_Dados(DiferencaQTDE)
            string_de_campos_da_primeira_tabela += "," & Formata_Numerico_Dados(Valor)
            string_de_campos_da_primeira_tabela += "," & Formata_Texto_Dados(Operador)
            ' dtCotacao uses the date-only formatter, while dtOperacao below uses the date-time
            ' one.
            string_de_campos_da_primeira_tabela += "," & Formata_Data_Dados_ST(dtCotacao)
            string_de_campos_da_primeira_tabela += "," & Formata_Texto_Dados(Operacao)
            string_de_campos_da_primeira_tabela += "," & Formata_Numerico_Dados(Loja)
            string_de_campos_da_primeira_tabela += "," & Formata_Texto_Dados(NomeInventario)
            string_de_campos_da_primeira_tabela += "," & Formata_Texto_Dados(Motivo)
            string_de_campos_da_primeira_tabela += "," & Formata_Texto_Dados(Estoque)
            ' Preço and Fator follow the 13 values listed in the comment above, both as numbers.
            string_de_campos_da_primeira_tabela += "," & Formata_Numerico_Dados(Preço)
            string_de_campos_da_primeira_tabela += "," & Formata_Numerico_Dados(Fator)
            string_de_campos_da_primeira_tabela += "," & Formata_DataHora_Dados_ST(dtOperacao)
            ' Unidade comes before chkUNDCompra in the command, even though the signature lists
            ' them the other way round.
            string_de_campos_da_primeira_tabela += "," & Formata_Texto_Dados(Unidade)
            ' This is the only Formata_* based method here that formats its flag with crtBooleano.
            string_de_campos_da_primeira_tabela += "," & crtBooleano(chkUNDCompra)

            ' Success depends only on InserirAtualizaRegistro. On failure the method exits with
            ' the implicit False, and an exception is handled through MontaMsgErro and
            ' MontaInsertErro.
            If InserirAtualizaRegistro(Conn, string_de_campos_da_primeira_tabela, Web) Then
                Resposta = True
            Else
                Resposta = False
                Exit Function
            End If

        Catch ex As Exception
            MontaMsgErro(ex.Message, True)
            MontaInsertErro(ex.Message)
        End Try

        Return Resposta
    End Function

#End Region

End Class
End Namespace
