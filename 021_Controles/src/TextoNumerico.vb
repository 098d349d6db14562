''' <summary>
''' Extends the Stimulsoft text box with input rules chosen through enum properties. Formatacao
''' decides how OnKeyPress filters keys, inserts separators and sets MaxLength for Cep, CNPJ, CPF,
''' Inscricao, Data, Hora, Telefone, Celular and the numeric formats. ValidaDados later checks the
''' finished text, calling ValidaCPF and ValidaCNPJ for the check-digit tests. OnGotFocus and
''' OnLostFocus swap colors by CorDeFundo; on focus the caret is also placed by Foco, and on leaving
''' the case is changed by FormatacaoTexto. Enter is handled at the end of OnKeyPress, where it can
''' fill in or confirm dates, write ISENTO and send Tab. Every setting starts at its enum's value 0,
''' so a box that is never configured selects all its text on focus, uppercases it on leaving and
''' turns Enter into Tab.
''' </summary>
Public Class TextoNumerico
    Inherits Stimulsoft.Controls.StiTextBox

    ' Designer code across the suite sets these enums under many names besides the first members:
    ' a name that means one of those is equal to it; one that means none is a value of its own,
    ' which the Case Else branches below take.

    Enum TipoFonteEscolhida
        ''' <summary>
        ''' Picks what OnLostFocus does to the text's case. Minusculo lowercases and SemFormatacao
        ''' (with its aliases) leaves the text alone; every other value uppercases, including
        ''' Maiusculo and all the unaliased members after it. Maiusculo is 0, so a box whose
        ''' FormatacaoTexto is never set uppercases when it loses focus. Members without an
        ''' initializer count up from there (Minusculo 1, SemFormatacao 2, Tahoma 3), while each
        ''' alias reuses the number of the member it names.
        ''' </summary>
        Maiusculo
        Minusculo
        SemFormatacao
        Tahoma
        Negrito
        Arial
        TextBox
        Arial_Regular_8
        NormalHighlight
        Times_New_Roman
        FonteDoWindows
        Roman
        Windows
        Microsoft_Sans_Serif
        FONTE_1
        MSSans
        Quantidade
        Alfanumerico
        Todos
        TodosCaracteres
        grpArial
        Courier
        Fonte1
        Inteiro
        Manual
        Consolas
        MS_Sans_Serif
        Courier_New
        Helvetica
        CARACTERE
        Fonte_Pequena
        SerifFontArial
        Aleatoria
        SegoeUIRegular
        Time_New_Roman
        TipoA
        MicrosoftSansSerif
        letrasemvalor
        Ambos
        Calibri11
        NomeDaFonteUsadaNoSistema
        Senha
        SomenteNumeros
        Alterar
        FonteNegrito
        Letra_Inteira
        Letras
        CourierNew_10
        FonteBanco
        Fonte_Escolhida
        INI
        Portugues
        tVerdana
        Arial_8_25
        Escolhida
        FonteRodaPe
        ForeColorChanger
        NaoArial
        PrimeiraMaiusculaInicioFrase
        ingles
        Arial_Regular_8_Max
        Customizada
        Fonte11
        Fonte_Definida
        Italico
        Segoe_UI
        letracomvalor
        ARIAL_BOLD
        ArialNarrow
        ArialRemove_Bordas_Aumenta_Fonte
        Automatica
        Branco
        Descricao_Produto
        Editando
        Fixado
        Fonte
        FonteNova
        FonteOriginal
        Gerador
        Internacional
        LucidaConsoleFonte
        Outra
        PapelCupomPDV
        Pequena
        Pequena_2
        Seleciona_A_Fonte
        SomenteNumerosInteiros
        Times
        Times_New_Roman_74
        Tipo1Arial
        Vb
        ''' <summary>
        ''' Default is a Visual Basic keyword, so it needs brackets to be a member name. Like the
        ''' other aliases below it, it holds Maiusculo's value 0, and Select Case treats it exactly
        ''' as Maiusculo.
        ''' </summary>
        [Default] = Maiusculo
        CaixaAlta = Maiusculo
        CorPadrao = Maiusculo
        DefaultFonte = Maiusculo
        Fonte_Padrao = Maiusculo
        Fonte_Padrão_Windows = Maiusculo
        Fonte_Sistema = Maiusculo
        FonteDefault = Maiusculo
        FonteSistemaPadrao = Maiusculo
        Maiuscula = Maiusculo
        Padrao = Maiusculo
        Padrao_MisterHot = Maiusculo
        PadraoApp = Maiusculo
        PadraoCadastro = Maiusculo
        PadraoDaEmpresa = Maiusculo
        PadraoFormatacao = Maiusculo
        PadraoSistema = Maiusculo
        PadraoWindows = Maiusculo
        Padrão = Maiusculo
        RetornaFontePadrao = Maiusculo
        Sistema = Maiusculo
        Todas_Letras_Maiusculas = Maiusculo
        MINUSCULA = Minusculo
        MINÚSCULA = Minusculo
        Minúsculo = Minusculo
        Control_Normal = SemFormatacao
        desconhecida = SemFormatacao
        Escolha_Normal = SemFormatacao
        Fonte_Normal = SemFormatacao
        FonteNormal = SemFormatacao
        Nao = SemFormatacao
        NAODEFINIDO = SemFormatacao
        NaoEspecificada = SemFormatacao
        Nenhum = SemFormatacao
        Nenhum_ = SemFormatacao
        Nenhuma = SemFormatacao
        NenhumaCor = SemFormatacao
        NenhumaFormata = SemFormatacao
        NenhumaFormatacao = SemFormatacao
        NenhumSelecionada = SemFormatacao
        None = SemFormatacao
        Normal = SemFormatacao
        NULO = SemFormatacao
        PadraoNormal = SemFormatacao
        Regular = SemFormatacao
        SemEscolha = SemFormatacao
    End Enum
    ''' <summary>
    ''' Read by OnGotFocus through Foco. Only MarcarTudo, PosicionarFinal, PosicionarInicio and
    ''' their aliases move the caret or change the selection. Any other value, Nenhum included,
    ''' leaves the selection untouched by this class. MarcarTudo is 0, which is the value Foco holds
    ''' until it is set.
    ''' </summary>
    Enum TipoGotFocus
        MarcarTudo
        PosicionarFinal
        PosicionarInicio
        Nenhum
        TextoInteiroZerarCampo
        Sim
        MudarCorGotFocus
        Cor_0
        Cinza
        CorDeFundo
        Botao
        SomenteFundo
        Retangulo
        SomenteLeitura
        Cor
        T
        AreaDados
        CorBack000
        Manual
        CorDeFundoGotFocus
        OBRIGATORIO
        NivelBrowese
        Limpa
        BackColor_ForeColor
        Desabilitado
        Novo
        Zero
        ApenasCorDeFundo
        Azul
        ColorTipo2
        Maiusculo
        permanecerTexto
        Aplicar
        Atualizado
        Automatico
        LimpaTexto
        NumeroInteiro
        SoftBlue
        Um
        Avancado
        CorNoFoco
        FundoBrancoEhAzulClaro
        MudarCor
        SoftGreen
        BRANCO
        ComCor
        Continuar
        Dentro
        A_Cor
        AlteraCor
        BackColorAmarelo
        CORFUNDO
        CorFont
        Embaixo
        GrayAzul
        HightLight
        MaisczNoedRaOu
        Numerico
        PrimeiroDaDireita
        Texto
        Textoinverso
        textcaixaalta
        AMARELO_CLARO
        Amarelo
        ApenasCursor
        BackColorCinza
        C_Cor
        Codigo
        Colorir
        ComCorFoco
        ComFoco
        Contexto
        Cor1
        CorAlternada01
        CorDeFundoAzul
        Cor_1
        Fonte1
        Formatacao
        FundoLaranja
        Habilitado
        Laranja
        LigadoEHachurado
        LimparHabilitado
        Lostfocus
        Memorizar
        Metodo1
        Mudar
        MudarCorDeFundo
        NumeroReal
        Numeros
        Objeto
        PintarCampo
        Preenchido
        SOLID
        SomenteMudarCor
        Tab
        Tiago
        fdControle
        ''' <summary>
        ''' Select and Default are keywords, so they are bracketed. Both hold 0 and therefore act as
        ''' MarcarTudo.
        ''' </summary>
        [Select] = MarcarTudo
        Comum = MarcarTudo
        Cor_Padrao = MarcarTudo
        Cor_Padrão = MarcarTudo
        Cor_Padrão_do_Sistema = MarcarTudo
        CorNormaldoSistema = MarcarTudo
        CorPadrao = MarcarTudo
        [Default] = MarcarTudo
        Deixa_Normal = MarcarTudo
        gfAllSelect = MarcarTudo
        GotFocusNormal = MarcarTudo
        GotFocusPadrao = MarcarTudo
        GotFocusSelTexto = MarcarTudo
        grpSelecionaTudo = MarcarTudo
        Inverte = MarcarTudo
        Inverter = MarcarTudo
        Marcar_Tudo = MarcarTudo
        MarcarTexto = MarcarTudo
        Normal = MarcarTudo
        Padrao = MarcarTudo
        PadraoDaCaixa = MarcarTudo
        PadraoDoSistema = MarcarTudo
        PadraoSelecionarTexto = MarcarTudo
        PadraoSistema = MarcarTudo
        PadraoWindowns = MarcarTudo
        Padrão = MarcarTudo
        ResaltaTexto = MarcarTudo
        RetornaCorPadrao = MarcarTudo
        SelecAll = MarcarTudo
        Selecao = MarcarTudo
        SelecaoForeColor = MarcarTudo
        Seleciona = MarcarTudo
        SELECIONA_TUDO = MarcarTudo
        SelecionaCampo = MarcarTudo
        Selecionado = MarcarTudo
        SelecionaOTextoDocampo = MarcarTudo
        Selecionar = MarcarTudo
        Selecionar_Conteudo = MarcarTudo
        Selecionar_Tudo = MarcarTudo
        SelecionarTexto = MarcarTudo
        SelecionarTudo = MarcarTudo
        SelecionaTexto = MarcarTudo
        SelecionaTodosDigitos = MarcarTudo
        SelecionaTodoTexto = MarcarTudo
        SelecionaTudo = MarcarTudo
        Selecione = MarcarTudo
        SelectAll = MarcarTudo
        SelectText = MarcarTudo
        SelectTudo = MarcarTudo
        SistemaPadrao = MarcarTudo
        StandardBranca = MarcarTudo
        TextBoxPadrao = MarcarTudo
        Texto_Selecionado = MarcarTudo
        textoSelecionado = MarcarTudo
        TextoSelecionadoTotal = MarcarTudo
        TextoTodo = MarcarTudo
        TextSelection = MarcarTudo
        Todo = MarcarTudo
        Todo_texto = MarcarTudo
        TodoCampo = MarcarTudo
        TodoConteudo = MarcarTudo
        Todos = MarcarTudo
        TodoTexto = MarcarTudo
        Tudo = MarcarTudo
        TudoSelecionado = MarcarTudo
        Desligado = Nenhum
        FocusDestaqueSemSelecionar = Nenhum
        gfNone = Nenhum
        Manter = Nenhum
        Nad = Nenhum
        Nada = Nenhum
        Nao = Nenhum
        NaoAltera = Nenhum
        NaoAlterarConfiguracoes = Nenhum
        NaoAplicar = Nenhum
        NaoEspecificado = Nenhum
        NaoMudaCor = Nenhum
        None = Nenhum
        Nulo = Nenhum
        Não = Nenhum
        Sem_Acao = Nenhum
        Sem_Cor = Nenhum
        Sem_Cor_no_Foco = Nenhum
        Sem_Foco = Nenhum
        Sem_Sel = Nenhum
        Sem_Selecao = Nenhum
        SemAçaoFoco = Nenhum
        SemCor = Nenhum
        SemFoco = Nenhum
        SemPadrão = Nenhum
        SemSelecao = Nenhum
        SemSelecionar = Nenhum
        SemSeleção = Nenhum
        CursorNoFinal = PosicionarFinal
        GoToEnd = PosicionarFinal
        Textoapos = PosicionarFinal
        AlinhaEsquerda = PosicionarInicio
        digitoNoInicio = PosicionarInicio
        GoToStart = PosicionarInicio
        Inicio = PosicionarInicio
        leftToRight = PosicionarInicio
        PRIMEIRO_CARACTER = PosicionarInicio
        PRIMEIRO_DIGITO = PosicionarInicio
        PrimeiroDoTexto = PosicionarInicio
        SelDaEsquerda = PosicionarInicio
        SelecFirstName = PosicionarInicio
        Seleciona1Letra = PosicionarInicio
        TextoanTes = PosicionarInicio
    End Enum
    ''' <summary>
    ''' Holds the Formatacao value that OnKeyPress and ValidaDados switch on. OnKeyPress has
    ''' branches for Nenhum, Cep, CNPJ, CPF, Inscricao, Data, DataComChecagem, Hora, Telefone,
    ''' Celular and the four Numerico kinds. ValidaDados has branches only for Telefone, Celular,
    ''' CPF, CNPJ, Data and DataComChecagem. Any value outside those lists, such as Cpf_Cnpj or
    ''' Mascara, gets no key filtering and no checking, although the Enter handling in OnKeyPress
    ''' still runs. Nenhum is 0 and is what an unset box uses.
    ''' </summary>
    Enum TipoFormatacao
        Nenhum
        Cep
        CNPJ
        CPF
        Data
        DataComChecagem
        Hora
        Inscricao
        Numerico
        Numerico_Virgula
        Numerico_Negativo
        Numerico_Virgula_Negativo
        Telefone
        Celular
        Cpf_Cnpj
        M
        Variável
        Composicao
        M2
        outros
        Separador_de_Milhar
        UmCaracter
        CpfCnpj
        Curta
        DataCr
        MaiscarasDesativadas
        N
        N0_4
        PRODUTO
        Personalizado
        SenhaPowerTouch
        SomenteDATAeHORA
        TelefoneCEP
        UnidadeComFator
        Automática
        Cartao
        CepCpfCnpj
        CnpjEstadual
        DadosData
        DataHora
        Formatação_Esquerda
        Inicial
        IntPositivo
        MacAddress
        Manual
        Mascara
        MaskZeroEsquerfa
        Módulo10
        N0_3
        Nota
        PedidoControleMesa
        Pre_data_hora
        Proprio
        QDBRL
        Teclado
        Zeros
        _11
        halitepaulo
        haliteulport
        CGC = CNPJ
        CNPJs = CNPJ
        TipoCNPJ = CNPJ
        TipoCPF = CPF
        txCPF = CPF
        CEPs = Cep
        txCEP = Cep
        Data_BR = Data
        Data_DD_MM_AAAA = Data
        Data_de_Navegacao = Data
        DataCompleta = Data
        DataCurta = Data
        DataDMA = Data
        DatadoCalendario = Data
        DataPequena = Data
        Datas = Data
        DataSemBarra = Data
        DDMMAAAA = Data
        paulo_data = Data
        txData = Data
        Minuto = Hora
        Estadual = Inscricao
        IE = Inscricao
        IESs = Inscricao
        Inscricao_Estadual = Inscricao
        InscricaoEstadual = Inscricao
        ''' <summary>
        ''' Default and String are bracketed keywords. Together with the names after them they equal
        ''' Nenhum, so these boxes get the Nenhum key filter.
        ''' </summary>
        [Default] = Nenhum
        [String] = Nenhum
        _Normal = Nenhum
        _String = Nenhum
        Aberto = Nenhum
        Alfa = Nenhum
        Alfa_Numerico = Nenhum
        ALFABETICO = Nenhum
        AlfaNumerico = Nenhum
        ApenasLetras_Numeros = Nenhum
        Caixa_Alta = Nenhum
        CaixaBaixa = Nenhum
        Comum = Nenhum
        DadosTexto = Nenhum
        fdSemFormatacao = Nenhum
        fmNenhum = Nenhum
        fStringNumerosLetras = Nenhum
        ftDefault = Nenhum
        Geral = Nenhum
        grpCapitalAlfa = Nenhum
        grpTexto = Nenhum
        Letra = Nenhum
        Letra_de_Forma = Nenhum
        Letras = Nenhum
        LETRAS_NUMEROS = Nenhum
        Livre = Nenhum
        Maiuscula = Nenhum
        Maiusculo = Nenhum
        NAO_DEFINIDO = Nenhum
        NaoEspecificado = Nenhum
        NaoFormatado = Nenhum
        NaoTem = Nenhum
        NaoTemNada = Nenhum
        Nenhum_ = Nenhum
        Nenhuma = Nenhum
        NenhumFormato = Nenhum
        NomeArquivo = Nenhum
        Normal = Nenhum
        Padrao = Nenhum
        Padrão = Nenhum
        PermitirTudo = Nenhum
        Sem = Nenhum
        Sem_Formatacao = Nenhum
        Sem_Formatação = Nenhum
        SEM_VALOR = Nenhum
        SemCaracterEspecial = Nenhum
        SemFormatacao = Nenhum
        SemFormato = Nenhum
        SemParenteses = Nenhum
        Somente_Texto = Nenhum
        SomenteAlfabeticoNumerico = Nenhum
        Standard = Nenhum
        sTexto = Nenhum
        Texto = Nenhum
        Texto_Capitalize_Letras = Nenhum
        Texto_Letras_Maiusculas = Nenhum
        Texto_Maiusculo = Nenhum
        Texto_Normal = Nenhum
        TextoEsquerda = Nenhum
        TextoLivre = Nenhum
        TextoMaiusculo = Nenhum
        Textos = Nenhum
        Todos = Nenhum
        tpForcaNormal = Nenhum
        txSemFormatacao = Nenhum
        Varchar = Nenhum
        _Numerico = Numerico
        AceitaSomenteNumeros = Numerico
        ApenasNumeros = Numerico
        COD_BARRA = Numerico
        Codigo = Numerico
        CODIGO_CHEFIA = Numerico
        Codigo_de_Barras = Numerico
        Codigo_Loja = Numerico
        CodigoBarra = Numerico
        CodigoBarras = Numerico
        CodigoBarras_e_NumeroFicha = Numerico
        CodigoProduto = Numerico
        Codigos_Numeros = Numerico
        CodProduto = Numerico
        DadosNumericos = Numerico
        Decimal0 = Numerico
        Decimal_0_Zero = Numerico
        Estoque = Numerico
        ft07Numeros = Numerico
        grpInteiro = Numerico
        halite_somente_numeros = Numerico
        haliteulport_somente_numeros = Numerico
        IntegerGrande = Numerico
        ''' <summary>
        ''' Integer is a bracketed keyword. It and the other integer-like names here equal Numerico,
        ''' so they accept digits only. The minus toggle applies only to Numerico_Negativo, which
        ''' none of these names equals.
        ''' </summary>
        [Integer] = Numerico
        Inteiro = Numerico
        Inteiro13 = Numerico
        Inteiro14Digitos = Numerico
        Inteiro4 = Numerico
        Inteiro8Digitos = Numerico
        Inteiro9 = Numerico
        Inteiro_0_nenhum_zero_a_esquerda_com_TAG = Numerico
        InteiroPositivo = Numerico
        Inteiros = Numerico
        InteiroSemPonto = Numerico
        InteiroSemSeparador = Numerico
        N0 = Numerico
        Numeric = Numerico
        Numerica = Numerico
        Numerico0Decimal = Numerico
        Numerico_8 = Numerico
        Numerico_Inteiro = Numerico
        NumericoDeNavegacao = Numerico
        NumericoSemDecimal = Numerico
        Numero = Numerico
        Numero4Digitos = Numerico
        Numero_Do_Tipo_Caixa_Registradora = Numerico
        Numero_Generico_1 = Numerico
        Numero_Inteiro = Numerico
        Numero_Padrao = Numerico
        Numero_Sem_Caracteres = Numerico
        Numero_Sem_Ponto = Numerico
        NumeroInteiro = Numerico
        NumeroInteiro4EZeros = Numerico
        NumeroRemessa = Numerico
        Numeros = Numerico
        Numeros_Inteiros = Numerico
        NumeroSemFracao = Numerico
        NumeroSimples = Numerico
        NumerosIntegros = Numerico
        NumerosSemSeparador = Numerico
        NuméricaComMáscara = Numerico
        NuméricaInteira = Numerico
        Qtd3Numeros = Numerico
        Quantidade = Numerico
        sInteiro = Numerico
        SO_NUMEROS = Numerico
        Somente_Inteiro = Numerico
        Somente_Numeros = Numerico
        SomenteNumerico = Numerico
        SomenteNumeros = Numerico
        SoNumero = Numerico
        SoNumeros = Numerico
        Só_Numeros_Formata_Bonito = Numerico
        TodosNumerosInteiros = Numerico
        txNumero_Inteiro = Numerico
        ZZZZZ9 = Numerico
        ''' <summary>
        ''' Decimal and Double equal Numerico_Virgula, like the money and percentage names below.
        ''' They accept digits and one comma, and a typed period becomes a comma. Only
        ''' MonetarioNegativo maps to the signed variant.
        ''' </summary>
        [Decimal] = Numerico_Virgula
        [Double] = Numerico_Virgula
        _Decimal = Numerico_Virgula
        AuxVlrMonetario9x4 = Numerico_Virgula
        Brasileiro4 = Numerico_Virgula
        ComCentavos = Numerico_Virgula
        Comissao = Numerico_Virgula
        comoMoeda = Numerico_Virgula
        Contábil = Numerico_Virgula
        De_2_Casas_Decimais = Numerico_Virgula
        Decimais_2 = Numerico_Virgula
        Decimal2 = Numerico_Virgula
        Decimal20pnts = Numerico_Virgula
        Decimal2C = Numerico_Virgula
        Decimal3 = Numerico_Virgula
        Decimal321 = Numerico_Virgula
        Decimal3Digitos = Numerico_Virgula
        Decimal_2_Dois = Numerico_Virgula
        Decimal_3 = Numerico_Virgula
        Decimal_Positivo = Numerico_Virgula
        DecimalDois = Numerico_Virgula
        DecimalPositivo = Numerico_Virgula
        DecimalSemSeparador = Numerico_Virgula
        Desconto_Porcentagem = Numerico_Virgula
        DigValor = Numerico_Virgula
        Dinheiro = Numerico_Virgula
        Dinheiro2Decimais = Numerico_Virgula
        Dois_Decimais = Numerico_Virgula
        DoisDecimairPositivo = Numerico_Virgula
        Duas_Casas_Decimais = Numerico_Virgula
        DuasCasas = Numerico_Virgula
        DuasCasasDecimais = Numerico_Virgula
        Financeiro = Numerico_Virgula
        Float = Numerico_Virgula
        FormatoDecimal = Numerico_Virgula
        Icms = Numerico_Virgula
        Moeda = Numerico_Virgula
        Moeda_Cada_Caracter = Numerico_Virgula
        Moeda_Contabil = Numerico_Virgula
        Moeda_Duas_Casas_Decimais = Numerico_Virgula
        Moeda_R_Simbolo = Numerico_Virgula
        Moeda_Zero = Numerico_Virgula
        Moedabr = Numerico_Virgula
        Moedas = Numerico_Virgula
        MoedaSemSeparador = Numerico_Virgula
        Monetaria = Numerico_Virgula
        Monetario = Numerico_Virgula
        MonetarioPositivo = Numerico_Virgula
        MoneyBoleto = Numerico_Virgula
        N4 = Numerico_Virgula
        N6_2 = Numerico_Virgula
        NumericoReal = Numerico_Virgula
        Numero2Casas = Numerico_Virgula
        numero9x2DuasCasas = Numerico_Virgula
        NumeroComDuasCasas = Numerico_Virgula
        NumeroComDuasCasasDecimais = Numerico_Virgula
        NumeroRealPositivoDoisDigitos = Numerico_Virgula
        Percentagem = Numerico_Virgula
        Percentual = Numerico_Virgula
        Percentual2 = Numerico_Virgula
        PercentualDuasCasas = Numerico_Virgula
        PermitirDecimal = Numerico_Virgula
        Porcentagem = Numerico_Virgula
        Porcentagem_2Casas = Numerico_Virgula
        Porcento = Numerico_Virgula
        Preco = Numerico_Virgula
        PrecoComDoisDecimais = Numerico_Virgula
        PrecoVenda = Numerico_Virgula
        SimplesPreco = Numerico_Virgula
        Taxa = Numerico_Virgula
        TextoDecimal = Numerico_Virgula
        txValor = Numerico_Virgula
        Valor = Numerico_Virgula
        Valor_Monetario_R = Numerico_Virgula
        ValorDinheiroSemR = Numerico_Virgula
        ValorMercado = Numerico_Virgula
        ValorMonetario = Numerico_Virgula
        Varejo = Numerico_Virgula
        Ver3Decimais = Numerico_Virgula
        MonetarioNegativo = Numerico_Virgula_Negativo
        Fone = Telefone
        NumeroTelefone = Telefone
        Numérico_Telefone = Telefone
        Telefone_4_4 = Telefone
        Telefone_Fixo = Telefone
        TelefoneBrasileiro = Telefone
        TelefoneFixo7Digitos = Telefone
        txTelefone = Telefone
    End Enum
    Enum YesNo
        Yes
        No
    End Enum
    ''' <summary>
    ''' Sim is 0, so EnterTab and AutoCompletar behave as Sim until a form sets them. Não is 1, and
    ''' its aliases (Falso, N, Nao, Inativo and the others) share that value. The shown code only
    ''' ever tests for Sim, so Não, Principal and Secundario all behave the same.
    ''' </summary>
    Enum SimNao
        Sim
        Não
        Principal
        Secundario
        Desabilitado = Não
        Falso = Não
        [False] = Não
        Inativo = Não
        N = Não
        Nao = Não
        None = Não
        [Default] = Sim
        Ativo = Sim
        Habilitado = Sim
        Padrão = Sim
        S = Sim
        Verdadeiro = Sim
    End Enum
    ''' <summary>
    ''' Chosen by CorDeFundo for OnGotFocus and OnLostFocus. AzulEscuro, AzulClaro, BrancoCinza and
    ''' Nenhum each have their own case, and Nenhum leaves both colors as they are. Every other
    ''' member, such as Amarelo or Obrigatorio, falls to Case Else and gets the same colors as
    ''' AzulClaro. Nenhum is 0, the value of a box that is never set.
    ''' </summary>
    Enum TipoCorDeFundo
        Nenhum
        AzulEscuro
        AzulClaro
        BrancoCinza
        Amarelo
        Obrigatorio
        Todos
        Erro
        Node_Selecionado
        Cor_3
        Editando
        Desabilitado
        cdInSelect
        ComValidacao
        Sim
        Preenchimento
        Habilitado
        SOMENTE_LEITURA
        AmareloClaro
        Escolhida
        Grade
        Simples_AmareloClaro
        grpContexto
        Amarela
        SomenteLeitura
        UmaCor
        Atual
        Cor1
        Enabled
        Preenchido
        Preto
        Verde
        Obrigatório
        Rosa
        Selecionavel
        AoSair
        Serial
        Todas_Rows
        Amarelo_Claro
        AmareloNaoEditavel
        Aplicar
        Mudar
        Bloqueado
        Cor3
        Tag
        Laranja
        Um
        CorLeave_Enter
        Instalacao
        AmareloPastel
        Atualiza
        Editar
        Editavel
        Foco
        AmareloBrancoClaro
        Cor
        Empresa
        FocoSim
        LaranjaClaro
        Neutral
        cfQualquer
        theme
        Alterado
        Delicado
        Dinâmica
        Disabled
        [Integer]
        Redondo
        autoincrescente
        ANTIGA_LARANJA
        AmareloOK
        B_U
        Bege
        BrancoOuAmareloComFoco
        ComFoco
        Cor6
        Cor_do_Painel
        Sombreado
        Trocar
        siFixa
        window
        Azul = AzulClaro
        AzulEsquerda = AzulClaro
        Blue = AzulClaro
        Clara = AzulClaro
        Claro = AzulClaro
        LightCyan = AzulClaro
        Azul_Marinho = AzulEscuro
        ComCorRoyal = AzulEscuro
        Escura = AzulEscuro
        Escuro = AzulEscuro
        BackColor_branco = BrancoCinza
        Branca = BrancoCinza
        Branco = BrancoCinza
        Branco_Azul = BrancoCinza
        Branco_Desabilitado_Cinza = BrancoCinza
        Branco_FonteAzul = BrancoCinza
        Branco_Habilitado = BrancoCinza
        Branco_Leitura = BrancoCinza
        Branco_Navy = BrancoCinza
        Branco_Piscina = BrancoCinza
        Branco_Salmão_Egreen = BrancoCinza
        Branco_Transparente = BrancoCinza
        BrancoAzulado = BrancoCinza
        BrancoAzulIntenso = BrancoCinza
        BrancoAzulirio = BrancoCinza
        BrancoEhAzulClaro = BrancoCinza
        BrancoEscuro = BrancoCinza
        BrancoGelo = BrancoCinza
        BrancoNaoEntrou = BrancoCinza
        BrancoSuave = BrancoCinza
        Cinza = BrancoCinza
        CinzaClaro = BrancoCinza
        CinzaClaro_Preto = BrancoCinza
        CinzaDegrade = BrancoCinza
        CorCinzaDeFundo = BrancoCinza
        PadraoBranco = BrancoCinza
        Preto_Branco = BrancoCinza
        SimBranco = BrancoCinza
        StandardBranca = BrancoCinza
        White = BrancoCinza
        Automatica = Nenhum
        CFNormal = Nenhum
        ControlePadrao = Nenhum
        ControlesEditaveis = Nenhum
        ControlLight = Nenhum
        Cor_Padrao = Nenhum
        Cor_Padrão = Nenhum
        Cor_Padrão_do_Sistema = Nenhum
        [Default] = Nenhum
        CorOriginal = Nenhum
        CorPadrao = Nenhum
        Desativado = Nenhum
        fdNormal = Nenhum
        FundoPadraodoSistema = Nenhum
        Nada = Nenhum
        Nao = Nenhum
        Nenhuma = Nenhum
        Normal = Nenhum
        Normal_Mensagem = Nenhum
        Normal_Observacao_2 = Nenhum
        Null = Nenhum
        Nunca = Nenhum
        Original = Nenhum
        Padrao = Nenhum
        Padrão = Nenhum
        Padrão_Trancado = Nenhum
        parent = Nenhum
        s_Padrao = Nenhum
        Sem_Cor = Nenhum
        semcor = Nenhum
        SISTEMA = Nenhum
        TextBoxPadrão = Nenhum
        Transparent = Nenhum
        Transparente = Nenhum
        TransparenteComFoco = Nenhum
    End Enum

    ''' <summary>
    ''' Read only when the box gains focus. The auto-property starts at 0, which is MarcarTudo.
    ''' </summary>
    Public Property Foco As TipoGotFocus

    ''' <summary>
    ''' Backs EnterTab and starts at 0, which is SimNao.Sim, so Enter sends Tab in every box not set
    ''' otherwise. OnKeyPress reads it only for the Enter key, after the format branch has run.
    ''' </summary>
    Private _EnterTab As SimNao

    ''' <summary>Enter projeta o Tab no Teclado </summary>
    Public Property EnterTab As SimNao
        Get
            Return _EnterTab
        End Get
        Set(ByVal Value As SimNao)
            _EnterTab = Value
        End Set
    End Property

    ''' <summary>
    ''' Backs FormatacaoTexto, which OnLostFocus reads. It starts at 0 (Maiusculo), so text is
    ''' uppercased on leaving unless the property is set to Minusculo or SemFormatacao.
    ''' </summary>
    Private _FormatacaoTexto As TipoFonteEscolhida

    ''' <summary>Formato da Fonte </summary>
    Public Property FormatacaoTexto As TipoFonteEscolhida
        Get
            Return _FormatacaoTexto
        End Get
        Set(ByVal Value As TipoFonteEscolhida)
            _FormatacaoTexto = Value
        End Set
    End Property

    ''' <summary>
    ''' Backs CorDeFundo. The setter only stores the value and nothing repaints, so a change shows
    ''' at the next focus change rather than at once.
    ''' </summary>
    Private _CorDeFundo As TipoCorDeFundo

    ''' <summary>Tipo da cor de fundo </summary>
    Public Property CorDeFundo As TipoCorDeFundo
        Get
            Return _CorDeFundo
        End Get
        Set(ByVal Value As TipoCorDeFundo)
            _CorDeFundo = Value
        End Set
    End Property

    ''' <summary>
    ''' Backs AutoCompletar and starts at 0 (Sim). With Sim, Enter in an empty Data or
    ''' DataComChecagem box writes today's date, and ValidaDados rejects any non-empty date whose
    ''' length is not 10.
    ''' </summary>
    Private _AutoCompletar As SimNao

    ''' <summary>Formata Data na digitação ou deixar DD/MM/AAAA quando fica vazio </summary>

    Public Property AutoCompletar As SimNao
        Get
            Return _AutoCompletar
        End Get
        Set(ByVal Value As SimNao)
            _AutoCompletar = Value
        End Set
    End Property

    ''' <summary>
    ''' Backs Formatacao. The setter only stores the value, and MaxLength is changed inside the
    ''' OnKeyPress branches, so a new format's length limit applies from the next key press on.
    ''' </summary>
    Private _Formatacao As TipoFormatacao

    ''' <summary>Formatação de dados comuns </summary>
    Public Property Formatacao As TipoFormatacao
        Get
            Return _Formatacao
        End Get
        Set(ByVal Value As TipoFormatacao)
            _Formatacao = Value
        End Set
    End Property
    ' Values the forms' designer code stores on the box (the field before it, its value and the
    ' value being typed); nothing in the box reads them.
    Public Property Anterior As Control
    Public Property Valor As Nullable(Of Decimal)
    Public Property NovoValor As Nullable(Of Decimal)

    ''' <summary>
    ''' Public field behind MostrarMensagem, starting True. Inside ValidaDados the name
    ''' mostrarMensagem means that method's own parameter, because Visual Basic ignores case and the
    ''' parameter hides the member. So this value does not steer ValidaDados.
    ''' </summary>
    Public _MostrarMensagem As Boolean = True
    Public Property MostrarMensagem As Boolean
        Get
            Return _MostrarMensagem
        End Get
        Set(ByVal Value As Boolean)
            _MostrarMensagem = Value
        End Set
    End Property

    ''' <summary>
    ''' Checks the finished text against the current Formatacao and returns False at the first
    ''' failure. It returns True otherwise, including for empty text and for formats it has no
    ''' branch for. When mostrarMensagem is True, a failing field is cleared, a message box is shown
    ''' and focus is put back. When it is False, the method returns False and leaves the text as
    ''' typed. Telefone and Celular never fail here; they only pad short text.
    ''' </summary>
    Function ValidaDados(Optional mostrarMensagem As Boolean = True) As Boolean
        ValidaDados = False

        Select Case _Formatacao
            Case Is = TipoFormatacao.Telefone
                ' A number shorter than the full mask gets one leading underscore, so 8 characters
                ' such as 1234-567 become _1234-567. Empty text stays empty, and the result is
                ' still True.
                If Me.TextLength > 0 And TextLength < 9 Then
                    Me.Text = "_" & Me.Text
                End If
            Case Is = TipoFormatacao.Celular
                ' Same padding for Celular, whose full form is 10 characters, such as 91234-5678.
                If Me.TextLength > 0 And TextLength < 10 Then
                    Me.Text = "_" & Me.Text
                End If
            Case Is = TipoFormatacao.CPF
                If Me.Text <> "" Then

                    ' The text is passed with its dots and hyphen, because ValidaCPF strips them
                    ' before counting digits.
                    If Not ValidaCPF(Me.Text) Then
                        ' The silent path returns before the text is cleared, so the caller still
                        ' has what was typed. Clearing first would lose it.
                        If Not mostrarMensagem Then Exit Function
                        Me.Text = ""
                        MsgBox("CPF inválido!", MsgBoxStyle.Exclamation, "CPF")
                        Me.Focus()
                        Exit Function
                    End If
                End If
            Case Is = TipoFormatacao.CNPJ

                If Me.Text <> "" Then
                    If Not ValidaCNPJ(Me.Text) Then
                        If Not mostrarMensagem Then Exit Function
                        Me.Text = ""
                        MsgBox("CNPJ inválido!", MsgBoxStyle.Exclamation, "CNPJ")
                        Me.Focus()
                        Exit Function
                    End If
                End If

            Case Is = TipoFormatacao.DataComChecagem, TipoFormatacao.Data
                ' A length of 10 is a full DD/MM/AAAA as built by OnKeyPress. IsDate and CDate
                ' read the text with the current culture.
                If Me.Text.Length = 10 Then
                    If Not IsDate(Me.Text) Then
                        If Not mostrarMensagem Then Exit Function
                        Me.Text = ""
                        MsgBox("Data inválida !", MsgBoxStyle.Exclamation + MsgBoxStyle.OkOnly, "Data")
                        Me.Focus()
                        Exit Function
                    Else
                        ' DateDiff by year compares only the year parts. Any date whose year is
                        ' more than 50 above the current year fails, whatever its month and day,
                        ' while past dates pass this test.
                        If DateDiff(DateInterval.Year, Now, CDate(Me.Text)) > 50 Then
                            If Not mostrarMensagem Then Exit Function
                            Me.Text = ""
                            MsgBox("Data inválida !", MsgBoxStyle.Exclamation + MsgBoxStyle.OkOnly, "Data")
                            Me.Focus()
                            Exit Function
                        End If
                    End If
                Else
                    ' When AutoCompletar is Sim, which is the default, any other non-empty length
                    ' fails at once. Empty text passes.
                    If _AutoCompletar = SimNao.Sim Then
                        If Me.Text <> "" Then
                            If Not mostrarMensagem Then Exit Function
                            MsgBox("Data inválida !", MsgBoxStyle.Exclamation + MsgBoxStyle.OkOnly, "Data")

                            Me.Text = ""
                            Me.Focus()
                            Exit Function
                        End If
                    Else
                        ' With AutoCompletar not Sim, shorter text fails. Longer text is checked
                        ' again with IsDate and the 50-year rule only for Data, so DataComChecagem
                        ' passes any text over 10 characters.
                        If Me.Text <> "" Then
                            If Len(Me.Text) < 10 Then
                                If Not mostrarMensagem Then Exit Function
                                Me.Text = ""
                                MsgBox("Data inválida ou formatao de data diferente de DD/MM/AAAA !", MsgBoxStyle.Exclamation + MsgBoxStyle.OkOnly, "Data")
                                Me.Focus()
                                Exit Function
                            Else
                                If _Formatacao = TipoFormatacao.Data Then
                                    If Not IsDate(Me.Text) OrElse DateDiff(DateInterval.Year, Now, CDate(Me.Text)) > 50 Then
                                        If Not mostrarMensagem Then Exit Function
                                        Me.Text = ""
                                        MsgBox("Data inválida !", MsgBoxStyle.Exclamation + MsgBoxStyle.OkOnly, "Data")
                                        Me.Focus()
                                        Exit Function
                                    End If
                                End If
                            End If
                        End If
                    End If
                End If
        End Select

        ' Reached by every path that did not exit early, so Telefone, Celular, empty text and
        ' formats without a branch all return True.
        ValidaDados = True
    End Function


#Region "Eventos construidos para a classe"


    ''' <summary>
    ''' Restores the resting colors for CorDeFundo and then applies FormatacaoTexto's case rule. The
    ''' base method is called last, so LostFocus handlers already see the converted text and colors.
    ''' </summary>
    Protected Overrides Sub OnLostFocus(ByVal e As System.EventArgs)
        '--------------Cor do Controle apos perder o Focos-----
        Select Case CorDeFundo
            ' The RGB color (31, 62, 116) is the background for AzulEscuro and the text color for
            ' AzulClaro and Case Else. These pairs replace the focus colors that OnGotFocus set.
            Case Is = TipoCorDeFundo.AzulEscuro
                Me.BackColor = Color.FromArgb(31, 62, 116)
                Me.ForeColor = Color.White
            Case Is = TipoCorDeFundo.AzulClaro
                Me.BackColor = Color.Azure
                Me.ForeColor = Color.FromArgb(31, 62, 116)
            Case Is = TipoCorDeFundo.BrancoCinza
                Me.BackColor = Color.White
                Me.ForeColor = Color.Navy
            ' Nenhum sets nothing, so the box keeps whatever colors it had, including any left by
            ' an earlier CorDeFundo value.
            Case Is = TipoCorDeFundo.Nenhum

            Case Else
                Me.BackColor = Color.Azure
                Me.ForeColor = Color.FromArgb(31, 62, 116)
        End Select

        ' Maiusculo is 0 and Case Else also uppercases, so only Minusculo (which lowercases),
        ' SemFormatacao and their aliases avoid uppercasing. For example, a box never set turns
        ' abc into ABC when focus leaves.
        Select Case FormatacaoTexto
            Case Is = TipoFonteEscolhida.Maiusculo
                Me.Text = Me.Text.ToUpper
            Case Is = TipoFonteEscolhida.Minusculo
                Me.Text = Me.Text.ToLower
            Case TipoFonteEscolhida.SemFormatacao
            Case Else
                Me.Text = Me.Text.ToUpper

        End Select
        MyBase.OnLostFocus(e)
    End Sub

    ''' <summary>
    ''' DebuggerStepThrough makes the debugger step over this method. The method places the caret or
    ''' selection by Foco, then sets the focus colors by CorDeFundo, then calls the base, so
    ''' GotFocus handlers run after both changes.
    ''' </summary>
    <Diagnostics.DebuggerStepThrough()> _
    Protected Overrides Sub OnGotFocus(ByVal e As System.EventArgs)

        Select Case Foco
            ' MarcarTudo selects the whole text so that typing replaces it; with empty text
            ' nothing is set. Any exception from the selection calls is swallowed by the empty
            ' Catch, and focus handling goes on.
            Case Is = TipoGotFocus.MarcarTudo
                Try
                    If Me.Text.Length > 0 Then
                        Me.SelectionStart = 0
                        Me.SelectionLength = Me.Text.Length
                    End If
                Catch ex As Exception

                End Try

            ' SelectionStart equal to the text length puts the caret after the last character; for
            ' 4 characters the start is 4.
            Case Is = TipoGotFocus.PosicionarFinal
                Try
                    If Me.Text.Length > 0 Then
                        Me.SelectionStart = Me.Text.Length
                        Me.SelectionLength = Me.Text.Length
                    End If
                Catch ex As Exception

                End Try
            ' Puts the caret at position 0 with nothing selected.
            Case Is = TipoGotFocus.PosicionarInicio
                Try
                    If Me.Text.Length > 0 Then
                        Me.SelectionStart = 0
                        Me.SelectionLength = 0
                    End If
                Catch ex As Exception

                End Try
        End Select
        ' Both blues and Case Else get a LightSteelBlue background with RGB (31, 62, 116) text
        ' while focused.
        Select Case CorDeFundo
            Case Is = TipoCorDeFundo.AzulEscuro
                Me.BackColor = Color.LightSteelBlue
                Me.ForeColor = Color.FromArgb(31, 62, 116)
            Case Is = TipoCorDeFundo.AzulClaro
                Me.BackColor = Color.LightSteelBlue
                Me.ForeColor = Color.FromArgb(31, 62, 116)
            ' BrancoCinza changes only the background, to RGB (255, 255, 206). It keeps the navy
            ' text that OnLostFocus gave it, or the original color if the box has not yet lost
            ' focus.
            Case Is = TipoCorDeFundo.BrancoCinza
                Me.BackColor = Color.FromArgb(255, 255, 206)
            ' Nenhum again sets no colors.
            Case Is = TipoCorDeFundo.Nenhum

            Case Else
                Me.BackColor = Color.LightSteelBlue
                Me.ForeColor = Color.FromArgb(31, 62, 116)
        End Select
        MyBase.OnGotFocus(e)
    End Sub

    ''' <summary>
    ''' Runs for each character key before the text box inserts it. The Select on Formatacao may set
    ''' e.Handled to drop the key, append a separator to Text so the pending key lands after it, or
    ''' change MaxLength. Because separators go in before the key is inserted, every length test
    ''' sees the text without the current character. The Enter block then runs unless a branch has
    ''' already left the method. Any exception is shown in a message box instead of being raised.
    ''' </summary>
    Protected Overrides Sub OnKeyPress(ByVal e As System.Windows.Forms.KeyPressEventArgs)
        Try

            ' A read-only box swallows Backspace here. Other keys go on to the format branches.
            If Me.ReadOnly And e.KeyChar = ChrW(Keys.Back) Then
                e.Handled = True
                Exit Sub
            End If

            Select Case _Formatacao
                ' Allows digits (codes 48 to 57) and Backspace (8) and drops anything else. After
                ' 5 characters a hyphen is added, so 12345 followed by 6 gives 12345-6, up to the
                ' 9-character limit.
                Case Is = TipoFormatacao.Cep
                    Dim cepascii As Int16, Cep As String
                    cepascii = Asc(e.KeyChar)
                    Cep = Chr(cepascii)

                    ' The limit is set again on every key, so it also holds after Formatacao
                    ' changes from a format with a wider limit.
                    Me.MaxLength = 9
                    If (cepascii < 48 Or cepascii > 57) And cepascii <> 8 Then
                        cepascii = 0
                    End If
                    If cepascii = 0 Then
                        e.Handled = True
                    End If

                    ' The hyphen test runs for any key except Backspace, including a key just
                    ' dropped, so a letter typed at length 5 still adds the hyphen.
                    If e.KeyChar <> Chr(Keys.Back) Then
                        If Len(Me.Text) = 5 Then
                            Me.Text = Me.Text & "-"
                            ' Setting Text moves the caret to the start. Placing it past the end
                            ' puts it after the separator, so the typed digit follows the
                            ' separator.
                            Me.SelectionStart = Len(Me.Text) + 1
                        End If
                    End If

                ' Digits and Backspace only. Separators go in at lengths 2, 6, 10 and 15 to build
                ' NN.NNN.NNN/NNNN-NN, which is 18 characters and matches the MaxLength set below.
                ' The If blocks are separate, but each append moves the length past the next test,
                ' so one key adds at most one separator.
                Case Is = TipoFormatacao.CNPJ
                    Dim cnpjascii As Int16, Cnpj As String
                    cnpjascii = Asc(e.KeyChar)
                    Cnpj = Chr(cnpjascii)
                    If (cnpjascii < 48 Or cnpjascii > 57) And cnpjascii <> 8 Then
                        cnpjascii = 0
                    End If
                    If cnpjascii = 0 Then
                        e.Handled = True
                    End If

                    If e.KeyChar <> Chr(Keys.Back) Then
                        If Len(Me.Text) = 2 Or Len(Me.Text) = 6 Then
                            Me.Text = Me.Text & "."
                            Me.SelectionStart = Len(Me.Text) + 1
                        End If
                        If Len(Me.Text) = 10 Then
                            Me.Text = Me.Text & "/"
                            Me.SelectionStart = Len(Me.Text) + 1
                        End If
                        If Len(Me.Text) = 15 Then
                            Me.Text = Me.Text & "-"
                            Me.SelectionStart = Len(Me.Text) + 1
                        End If
                    End If

                    Me.MaxLength = 18

                ' Digits and Backspace only. A dot after 3 and 7 characters and a hyphen after 11
                ' give NNN.NNN.NNN-NN, 14 characters, the MaxLength set below. ValidaCPF removes
                ' these separators again before checking.
                Case Is = TipoFormatacao.CPF
                    Dim cpfascii As Int16, Cpf As String
                    cpfascii = Asc(e.KeyChar)
                    Cpf = Chr(cpfascii)
                    If (cpfascii < 48 Or cpfascii > 57) And cpfascii <> 8 Then
                        cpfascii = 0
                    End If
                    If cpfascii = 0 Then
                        e.Handled = True
                    End If
                    If e.KeyChar <> Chr(Keys.Back) Then
                        If Len(Me.Text) = 3 Then
                            Me.Text = Me.Text & "."
                            Me.SelectionStart = Len(Me.Text) + 1
                        ElseIf Len(Me.Text) = 7 Then
                            Me.Text = Me.Text & "."
                            Me.SelectionStart = Len(Me.Text) + 1
                        ElseIf Len(Me.Text) = 11 Then
                            Me.Text = Me.Text & "-"
                            Me.SelectionStart = Len(Me.Text) + 1
                        End If
                    End If

                    Me.MaxLength = 14


                ' Same digit filter as CPF, with dots after 3, 7 and 11 characters, giving
                ' NNN.NNN.NNN.NNN. This branch sets no MaxLength, so the limit is whatever the box
                ' already has.
                Case Is = TipoFormatacao.Inscricao
                    Dim cpfascii As Int16, Cpf As String
                    cpfascii = Asc(e.KeyChar)
                    Cpf = Chr(cpfascii)
                    If (cpfascii < 48 Or cpfascii > 57) And cpfascii <> 8 Then
                        cpfascii = 0
                    End If
                    If cpfascii = 0 Then
                        e.Handled = True
                    End If

                    If e.KeyChar <> Chr(Keys.Back) Then
                        If Len(Me.Text) = 3 Then
                            Me.Text = Me.Text & "."
                            Me.SelectionStart = Len(Me.Text) + 1
                        ElseIf Len(Me.Text) = 7 Then
                            Me.Text = Me.Text & "."
                            Me.SelectionStart = Len(Me.Text) + 1
                        ElseIf Len(Me.Text) = 11 Then
                            Me.Text = Me.Text & "."
                            Me.SelectionStart = Len(Me.Text) + 1
                        End If
                    End If
                ' Digits and Backspace only. The day is checked at length 2 and the month at
                ' length 5, before the slash is added. A bad part shows a message, clears the box,
                ' drops the key and skips the Enter handling.
                Case Is = TipoFormatacao.Data, TipoFormatacao.DataComChecagem
                    Dim asciiValue As Int16 = Asc(e.KeyChar)
                    Dim ch As String = Chr(asciiValue)

                    If (asciiValue < 48 Or asciiValue > 57) And asciiValue <> 8 Then
                        asciiValue = 0
                    End If
                    If asciiValue = 39 Or asciiValue = 34 Then
                        asciiValue = 0
                    End If
                    If asciiValue = 0 Then
                        e.Handled = True
                    End If

                    '------------Coloca as barras -----------------
                    If (Len(Me.Text) = 2 Or Len(Me.Text) = 5) And Not e.KeyChar = Chr(Keys.Back) Then
                        ' Val of the first two characters must be 1 to 31. For example, 31
                        ' followed by a digit becomes 31/ and then takes the digit, while 00 or 32
                        ' clears the box.
                        If Len(Me.Text) = 2 Then
                            If (Val(Me.Text) > 31 Or Val(Me.Text) = 0) Then
                                MsgBox("Dia inválido !", MsgBoxStyle.Exclamation + MsgBoxStyle.OkOnly, "Data")
                                Me.Text = ""
                                e.Handled = True
                                Exit Sub
                            End If
                        End If
                        If Len(Me.Text) = 5 Then
                            ' Mid(Text, 4, 2) is the month between the slashes, for example 12 in
                            ' 31/12, and it must be 1 to 12.
                            If (Val(Mid(Me.Text, 4, 2)) < 1 Or Val(Mid(Me.Text, 4, 2)) > 12) Then
                                MsgBox("Mês inválido !", MsgBoxStyle.Exclamation + MsgBoxStyle.OkOnly, "Data")
                                Me.Text = ""
                                e.Handled = True
                                Exit Sub
                            End If
                        End If
                        ' MaxLength becomes 10 when the first slash goes in. The 10 characters are
                        ' two digits, slash, two digits, slash and four digits.
                        Me.Text = Me.Text & "/"
                        Me.SelectionStart = Len(Me.Text) + 1
                        Me.MaxLength = 10

                    End If
                    ' This sees the text without the current key, so a full 10-character date is
                    ' tested on the following key press, usually Enter. An invalid date shows a
                    ' message, clears the box and returns before the Enter handling.
                    If Me.Text.Length = 10 Then
                        If Not IsDate(Me.Text) Then
                            Me.Text = ""
                            MsgBox("Data inválida !", MsgBoxStyle.Exclamation + MsgBoxStyle.OkOnly, "Data")
                            Me.Focus()
                            Exit Sub
                        End If
                    End If

                ' There is no key filter here. A colon goes in after two characters and MaxLength
                ' becomes 5, giving HH:MM such as 08:30.
                Case Is = TipoFormatacao.Hora
                    If e.KeyChar <> Chr(Keys.Back) Then
                        If Len(Me.Text) = 2 Then
                            Me.Text = Me.Text & ":"
                            Me.SelectionStart = Len(Me.Text) + 1
                            Me.MaxLength = 5
                        End If
                    End If

                ' There is no key filter. A hyphen after 4 characters and a 9-character limit give
                ' NNNN-NNNN, and ValidaDados pads shorter entries.
                Case Is = TipoFormatacao.Telefone
                    If e.KeyChar <> Chr(Keys.Back) Then
                        If (Len(Me.Text) <> 0) Then
                            If (Len(Me.Text) = 4) Then
                                Me.Text = Me.Text + "-"
                                Me.SelectionStart = (Len(Me.Text) + 1)
                            End If
                        End If
                    End If
                    Me.MaxLength = 9
                ' Hyphen after 5 characters with a limit of 10 gives NNNNN-NNNN. ValidaDados pads
                ' entries under 10.
                Case Is = TipoFormatacao.Celular
                    If e.KeyChar <> Chr(Keys.Back) Then
                        If (Len(Me.Text) = 5) Then
                            Me.Text = Me.Text + "-"
                            Me.SelectionStart = (Len(Me.Text) + 1)
                        End If
                    End If
                    Me.MaxLength = 10

                ' Digits and Backspace only. For Numerico_Negativo the minus key toggles a leading
                ' sign instead of being typed: 150 becomes -150, and pressing minus again gives
                ' 150. On empty text it does nothing.
                Case Is = TipoFormatacao.Numerico, TipoFormatacao.Numerico_Negativo

                    Dim AsciiValue As Int16, Caractere As String
                    AsciiValue = Asc(e.KeyChar)
                    Caractere = Chr(AsciiValue)
                    If AsciiValue = 45 And _Formatacao = TipoFormatacao.Numerico_Negativo Then
                        If InStr(Me.Text, "-") > 0 Then
                            If Me.TextLength > 0 Then
                                ' Mid from position 2 drops the first character, which is the sign
                                ' this branch put there.
                                Me.Text = Mid(Me.Text, 2, Me.TextLength)
                                AsciiValue = 0
                            Else
                                AsciiValue = 0
                                Me.Text = ""
                            End If
                        Else
                            If Me.TextLength = 0 Then
                                AsciiValue = 0
                                Me.Text = ""
                            Else
                                Me.Text = "-" & Me.Text
                                AsciiValue = 0
                            End If

                        End If
                    End If

                    If (AsciiValue < 48 Or AsciiValue > 57) And AsciiValue <> 8 Then
                        AsciiValue = 0
                    End If
                    If AsciiValue = 0 Then
                        e.Handled = True
                    End If

                    ' Replacing Text leaves the caret at the start. So while a sign is present the
                    ' caret is moved to the end, and new digits go after the number.
                    If InStr(Me.Text, "-") > 0 Then
                        Me.SelectionStart = Me.TextLength
                        Me.SelectionLength = 0
                    End If


                ' Accepts digits, Backspace and one decimal comma. A period key is first turned
                ' into code 44, so both the period and comma keys give a comma.
                Case Is = TipoFormatacao.Numerico_Virgula, TipoFormatacao.Numerico_Virgula_Negativo

                    Dim AsciiValue As Int16, Caractere As String
                    AsciiValue = Asc(e.KeyChar)
                    Caractere = Chr(AsciiValue)

                    If AsciiValue = 46 Then
                        AsciiValue = 44
                    End If
                    ' The minus key toggles a leading sign the same way as in the Numerico branch,
                    ' here for Numerico_Virgula_Negativo.
                    If AsciiValue = 45 And (_Formatacao = TipoFormatacao.Numerico_Negativo Or _Formatacao = TipoFormatacao.Numerico_Virgula_Negativo) Then
                        If InStr(Me.Text, "-") > 0 Then
                            If Me.TextLength > 0 Then
                                Me.Text = Mid(Me.Text, 2, Me.TextLength)
                                AsciiValue = 0
                            Else
                                AsciiValue = 0
                                Me.Text = ""
                            End If
                        Else
                            If Me.TextLength = 0 Then
                                AsciiValue = 0
                                Me.Text = ""
                            Else
                                Me.Text = "-" & Me.Text
                                AsciiValue = 0
                            End If

                        End If
                    End If


                    ' The code writes the first comma into Text and drops the key. Empty text
                    ' becomes "0," and "12" becomes "12,", with the caret left at the end for the
                    ' decimals.
                    If (AsciiValue < 48 Or AsciiValue > 57) And AsciiValue <> 8 Then
                        If AsciiValue = 46 And InStr(Me.Text, ",") = 0 Or AsciiValue = 44 And InStr(Me.Text, ",") = 0 Then
                            If Me.Text = "" Then
                                Me.Text = "0,"
                                AsciiValue = 0
                                Me.SelectionStart = Me.Text.Length
                                Me.SelectionLength = Me.Text.Length
                            Else
                                Me.Text = Me.Text & ","
                                AsciiValue = 0
                                Me.SelectionStart = Me.Text.Length
                                Me.SelectionLength = Me.Text.Length
                            End If

                        Else
                            If AsciiValue = 44 Then
                                If Me.Text = "" Then
                                    AsciiValue = 0
                                    Me.Text = "0,"
                                    Me.SelectionStart = Len(Me.Text)
                                    Me.SelectionLength = Len(Me.Text)
                                Else
                                    AsciiValue = 44 And InStr(Me.Text, ",") = 0
                                End If
                            Else
                                ' Any other non-digit key is dropped.
                                AsciiValue = 0
                            End If

                        End If
                    End If

                    If AsciiValue = 0 Then
                        e.Handled = True
                    End If

                ' Free text, except that double quote, single quote, caret and backtick (codes 34,
                ' 39, 94, 96) and every code from 126 up are dropped. Such keys return at once,
                ' and none of them is Enter, so nothing is lost from the Enter block.
                Case Is = TipoFormatacao.Nenhum

                    '------------Classe nenhum TEXTOS------------------
                    Dim AsciiValue As Int16
                    AsciiValue = Asc(e.KeyChar)
                    If AsciiValue = 34 Or AsciiValue = 39 Or AsciiValue = 126 Or AsciiValue = 94 Or AsciiValue = 96 Then
                        e.Handled = True
                        Exit Sub
                    Else
                        If AsciiValue >= 126 Then
                            e.Handled = True
                            Exit Sub
                        End If
                    End If

            End Select

            ' Enter (character 13) is handled after the format branch, which in most numeric
            ' branches has already dropped it as a non-digit. This block applies the date default
            ' and checks, fills Inscricao, may send Tab, and then returns.
            If e.KeyChar.ToString = ChrW(Keys.Enter) Then
                If Me.Text = "" And (_Formatacao = TipoFormatacao.Data Or _Formatacao = TipoFormatacao.DataComChecagem) And _AutoCompletar = SimNao.Sim Then
                    ' ToShortDateString uses the current culture, so the filled-in date follows
                    ' the system's short date pattern.
                    Me.Text = Date.Now.ToShortDateString
                End If

                If _Formatacao = TipoFormatacao.DataComChecagem Then
                    If Not Me.Text = "" AndAlso IsDate(Me.Text) Then
                        ' DateDiff by day counts from now to the entered date. A date 8 days back
                        ' gives -8 and asks for confirmation, while 7 days back gives -7 and
                        ' passes. Answering No clears the box, shows a message and returns without
                        ' sending Tab.
                        If DateDiff(DateInterval.Day, Now, CDate(Me.Text)) < -7 Then
                            If MsgBox("Data anterior a 7 dias, continuar ?", MsgBoxStyle.Question + MsgBoxStyle.YesNo, "Data") = MsgBoxResult.No Then
                                Me.Text = ""
                                MsgBox("Data inválida !", MsgBoxStyle.Exclamation + MsgBoxStyle.OkOnly, "Data")
                                Me.Focus()
                                Exit Sub
                            End If
                        End If
                        ' Only the year parts count here. A date whose year is at least two above
                        ' the current one asks for confirmation, and past dates never do.
                        If DateDiff(DateInterval.Year, Now, CDate(Me.Text)) > 1 Then
                            If MsgBox("Data com mais de 2 anos, continuar ?", MsgBoxStyle.Question + MsgBoxStyle.YesNo, "Data") = MsgBoxResult.No Then
                                Me.Text = ""
                                MsgBox("Data inválida !", MsgBoxStyle.Exclamation + MsgBoxStyle.OkOnly, "Data")
                                Me.Focus()
                                Exit Sub
                            End If
                        End If
                    End If
                End If

                If Me.Text = "" And _Formatacao = TipoFormatacao.Inscricao Then
                    ' An empty Inscricao box gets the text ISENTO on Enter.
                    Me.Text = "ISENTO"
                End If

                If EnterTab = SimNao.Sim Then
                    ' SendKeys queues a Tab keystroke, which moves focus to the next control in
                    ' tab order once it is processed. EnterTab is Sim unless it has been set
                    ' otherwise.
                    SendKeys.Send("{Tab}")
                End If

                If Not Me.Multiline Then
                    ' In a single-line box Enter is consumed here. A Multiline box keeps it as a
                    ' new line, unless a format branch has already dropped it.
                    e.Handled = True
                End If


                Exit Sub
            End If

        Catch ex As Exception
            ' Any error inside the handler ends in a message box showing its text. The key then
            ' goes on with whatever e.Handled held at that point.
            MsgBox(ex.Message)

        End Try

    End Sub

#End Region

    ''' <summary>
    ''' Runs the designer's InitializeComponent and sets no fields, so every setting starts at the
    ''' value 0 described on its enum.
    ''' </summary>
    Public Sub New()

        ' Esta chamada é requerida pelo Windows Form Designer
        InitializeComponent()

        ' Adicione qualquer inicialização depois da chamada InitializeComponent()

    End Sub

    ''' <summary>
    ''' Only forwards to the base painting.
    ''' </summary>
    Protected Overrides Sub OnPaint(ByVal pe As System.Windows.Forms.PaintEventArgs)
        MyBase.OnPaint(pe)
    End Sub

    ''' <summary>
    ''' Left empty with no MyBase call, so the base class's handling of this notification does not
    ''' run.
    ''' </summary>
    Protected Overrides Sub OnModifiedChanged(ByVal e As System.EventArgs)
    End Sub

    ''' <summary>
    ''' Also empty without MyBase, so the base OnValidated does not run for this box.
    ''' </summary>
    Protected Overrides Sub OnValidated(ByVal e As System.EventArgs)

    End Sub

    'Valida CPF
    Function ValidaCPF(ByVal CPF As String) As Boolean
        ' Takes the text as typed and strips dots and hyphens, so 123.456.789-09 and 12345678909
        ' are read the same. It then needs exactly 11 characters, rejects a single digit repeated,
        ' and tests the two check digits in turn.
        CPF = Replace(CPF, ".", "")
        CPF = Replace(CPF, "-", "")
        'Se o cpf não tem 11 digitos retorna falso
        If Len(CPF) <> 11 Then
            ValidaCPF = False
            Exit Function
        Else

            'Se for uma sequencia de digitos iguais, o valor retorna falso
            'Estas não são validadas pelo modulo 11
            Dim i As Integer
            ' Compares each later digit with the first and leaves at the first difference.
            ' Reaching position 11 with no difference means all eleven match, as in
            ' 111.111.111-11, which the check-digit sums below would otherwise accept.
            For i = 2 To 11
                If Val(Mid(CPF, 1, 1)) <> Val(Mid(CPF, i, 1)) Then
                    Exit For
                Else
                    If i = 11 Then
                        ValidaCPF = False
                        Exit Function
                    End If
                End If
            Next i


            Dim Soma As Integer
            Dim n As Integer

            'Cálculo para verificação do primeiro dígito
            Soma = 0
            ' First check digit: the first nine digits are weighted 10 down to 2. For 123456789
            ' the sum is 210 and the remainder is 1, so the tenth digit must be 0.
            For n = 1 To 9
                Soma = Soma + Val(Mid(CPF, n, 1)) * (11 - n)
            Next
            Dim DV As Integer
            ' Soma - Int(Soma / 11) * 11 is Soma Mod 11. A remainder of 0 or 1 gives 11 or 10,
            ' which count as 0. For example, Soma = 104 leaves 5, so DV = 6; Soma = 100 leaves 1,
            ' so DV = 0.
            DV = 11 - (Soma - Int(Soma / 11) * 11)
            If DV = 10 Or DV = 11 Then
                DV = 0
            End If

            'Se o primeiro dígito não bater com o cálculo retorna falso
            If DV <> Val(Mid(CPF, 10, 1)) Then
                ValidaCPF = False
                Exit Function
            Else


                'Cálculo para verificação do segundo dígito
                Soma = 0
                ' Second check digit: the first ten digits, now including the first check digit,
                ' are weighted 11 down to 2. For 1234567890 the sum is 255 and the remainder is 2,
                ' so the last digit must be 9, which makes 123.456.789-09 pass.
                For n = 1 To 10
                    Soma = Soma + Val(Mid(CPF, n, 1)) * (12 - n)
                Next
                DV = 11 - (Soma - Int(Soma / 11) * 11)
                If DV = 10 Or DV = 11 Then
                    DV = 0
                End If

                'Se o segundo dígito não bater com o cálculo retorna falso
                If DV <> Val(Mid(CPF, 11, 1)) Then
                    ValidaCPF = False
                    Exit Function
                Else

                    ValidaCPF = True
                    Exit Function
                End If
            End If

        End If

    End Function

    'Valida CNPJ
    Function ValidaCNPJ(ByVal CNPJ As String) As Boolean
        ' Strips dots, slash and hyphen, then accepts two lengths. Eight digits are checked with
        ' one mod-10 digit, and fourteen digits with two mod-11 digits. Any other length, or text
        ' whose Val is 0 such as all zeros, returns False.
        CNPJ = Replace(CNPJ, ".", "")
        CNPJ = Replace(CNPJ, "/", "")
        CNPJ = Replace(CNPJ, "-", "")
        'Verifica se o CNPJ tem 8 dígitos ou 14 dígitos, senão retorna falso
        If Len(CNPJ) = 8 And Val(CNPJ) > 0 Then
            Dim Soma As Integer = 0
            Dim Soma2 As Integer = 0
            Dim i As Integer
            Dim DV As Integer = 0
            ' Positions 1, 3, 5 and 7 are doubled, and a two-digit product adds its own digits.
            ' For 1234567 the parts are 2, 2, 6, 4, 1, 6 and 5, summing to 26, so the eighth digit
            ' must be 4.
            For i = 1 To 7
                Soma = Val(Mid(CNPJ, i, 1))
                If (i Mod 2) <> 0 Then Soma = Soma * 2 ' Multiplica por 2 se o índice for ímpar...  
                ' Int(Soma / 10) + Soma Mod 10 adds the two digits of a doubled value; for
                ' example, 14 gives 1 + 4 = 5.
                If Soma > 9 Then Soma2 = Soma2 + Int(Soma / 10) + (Soma Mod 10) Else Soma2 = Soma2 + Soma
            Next
            ' The check digit brings the total up to a multiple of 10. A total already ending in 0
            ' gives check digit 0 rather than 10.
            DV = IIf((Soma2 Mod 10) <> 0, 10 - (Soma2 Mod 10), 0)
            If DV = Val(Mid(CNPJ, 8, 1)) Then
                ValidaCNPJ = True
            Else

                ValidaCNPJ = False
            End If


        ElseIf Len(CNPJ) = 14 And Val(CNPJ) > 0 Then
            Dim Multiplicador As Integer
            Dim Soma As Integer = 0
            Dim i As Integer = 0
            Dim DV As Integer = 0
            Dim DV2 As Integer = 0
            Multiplicador = 5
            ' Weights run 5, 4, 3, 2 and then wrap to 9 down to 2 over the first 12 digits. For
            ' 112223330001 the sum is 102 and the remainder is 3, so the thirteenth digit must be
            ' 8.
            For i = 1 To 12
                Soma = Soma + (Val(Mid(CNPJ, i, 1)) * Multiplicador)
                Multiplicador = IIf(Multiplicador > 2, Multiplicador - 1, 9)
            Next i
            Soma = Soma Mod 11
            ' A remainder of 0 or 1 gives check digit 0; otherwise the digit is 11 minus the
            ' remainder.
            DV = IIf(Soma > 1, 11 - Soma, 0)
            Soma = 0
            i = 0
            Multiplicador = 6
            ' Second digit: the same wrapping weights, starting at 6, over 13 digits, so the first
            ' check digit is weighted too. Continuing the example, 1122233300018 sums to 120 with
            ' remainder 10, giving 1, so 11222333000181 passes.
            For i = 1 To 13
                Soma = Soma + (Val(Mid(CNPJ, i, 1)) * Multiplicador)
                Multiplicador = IIf(Multiplicador > 2, Multiplicador - 1, 9)
            Next i
            Soma = Soma Mod 11
            DV2 = IIf(Soma > 1, 11 - Soma, 0)
            If (DV = Val(Mid(CNPJ, 13, 1))) And (DV2 = Val(Mid(CNPJ, 14, 1))) Then
                ValidaCNPJ = True
            Else
                ValidaCNPJ = False
            End If

        Else
            Return False
        End If

    End Function


End Class
