' Keeps per-session sales, delivery, discount, loyalty and fiscal state as public fields and
' properties, and adds helpers for postal-code lookup, table-transfer cleanup and the printer
' driver's INI file. The tax-rate helpers work as one chain: callers fill AliquotaICMSEcf and
' AliquotaISSEcf, FormataAliquotas turns them into the Aliquota and CalculoBaseIss arrays and
' marks service rates, and ChecaTabelaAliquotaBemafIni writes the result into the INI file in the
' Windows system directory. PesquisaCEP clears and then refills the CEP_ fields from the local
' database. Failures in the database helpers are logged through cErro and not rethrown, so callers
' must check return values or the filled fields.
Imports System.ServiceProcess
Imports System.Windows.Forms
Imports System.Management
Imports System.IO
Imports System.Runtime.InteropServices
Imports System.Xml.Serialization
Imports System.Net.NetworkInformation
Imports System.text
Imports System.Drawing.Printing
Imports System.Globalization
Imports ClassesSelleRioNet.BD
Imports ClassesSelleRioNet.Configuracoes

Namespace ClassesMisterChefNet


Partial Public Class ClasseFuncoesGerais


#Region "Declaração de variáveis"
    ''' <summary>
    ''' Public fields in this block are set and read by callers; no code here validates them or
    ''' keeps them consistent with each other.
    ''' </summary>
    Public gValorRepique As Decimal = 0
    Public perguntouRepique As Boolean = False
    Public trocoComoRepique As Boolean = False
    Public difTaxaServico As Decimal = 0
    Public nfe_Emite As Boolean = False

    ' variaveis para gravar a NFe
    Private Total_ISSQN As Double = 0
    Private Total_NFe As Double = 0
    Private Total_vServ As Double = 0
    Private serieNFe As String
    Private natOperacao As String
    Dim Retorno1Xml As Xml.XmlNode


    ''' <summary>
    ''' The BNF properties are plain pass-throughs with no validation; they start as Nothing until a
    ''' caller assigns them.
    ''' </summary>
    Private _subserieBNF As String
    Public Property SubserieBNF() As String
        Get
            Return _subserieBNF
        End Get
        Set(value As String)
            _subserieBNF = value
        End Set
    End Property

    Private _serieBNF As String
    Public Property SerieBNF() As String
        Get
            Return _serieBNF
        End Get
        Set(value As String)
            _serieBNF = value
        End Set
    End Property

    Private _numeroBNF As String
    Public Property NumeroBNF() As String
        Get
            Return _numeroBNF
        End Get
        Set(value As String)
            _numeroBNF = value
        End Set
    End Property

    Public AtualizacaoSeg As String
    Public REQAtualizador As String
    Public RESPAtualizador As String



    'variaveis efetuar pagamento do fechamento de conta
    Public ArquivoTxtFechamentoZip As String
    Public ValorConsumoTotal As String
    Public arzMotivoPadrao As String

    Public ClienteContaFechada As String
    Public NewRegistroCadastrado As String


    ' variaveis gerais da tela de pedido
    Public ClienteTelaEntrega As String
    Public EnderecoTelaEntrega As String
    Public BairroTelaEntrega As String
    Public TelefoneTelaEntrega As String
    Public ObservacaoTelaEntrega As String
    Public PagamentoTelaEntrega As String
    Public TrocoParaTelaEntrega As String
    Public TempoPrevistoTelaEntrega As String
    Public RetiradaBalcaoTelaEntrega As Boolean
    Public NewPedidoTelaEntrega As Boolean
    Public EntregaDINHEIRO As String
    Public EntregaCHEQUE As String
    Public EntregaCARTAO As String
    Public EntregaTICKET As String
    Public EntregaCONTRAVALE As String
    Public EntregaCORTESIA As String
    Public EntregaASSINADA As String
    Public EntregaTrocoDINHEIRO As String
    Public EntregaTrocoTICKET As String
    Public EntregaREPIQUE As Boolean
    Public EntregaPERGUNTO As Boolean



    Public CodigoDesconto As String
    Public NomeDesconto As String
    Public ReaisDesconto As Boolean
    Public DescontoObtido As Decimal
    Public DescontoNormal As Decimal
    ''' <summary>
    ''' Combo discount amount, kept apart from DescontoNormal so both discounts can be reported
    ''' separately.
    ''' </summary>
    Private _descontoCombo As Decimal

    Public Property DescontoCombo As Decimal
        Get
            Return _descontoCombo
        End Get
        Set(value As Decimal)
            _descontoCombo = value
        End Set
    End Property


    Private _expliqueDesconto As String
    Private _expliqueDescontoCombo As String
    ''' <summary>
    ''' Cached printable text, rebuilt whenever ExpliqueDesconto or ExpliqueDescontoCombo is
    ''' assigned; its own setter overwrites that cache directly.
    ''' </summary>
    Private _expliqueDescontoImprimir As String

    Public Property ExpliqueDescontoImprimir As String
        Get
            Return _expliqueDescontoImprimir
        End Get
        Set(value As String)
            _expliqueDescontoImprimir = value
        End Set
    End Property

    ''' <summary>
    ''' The setter rebuilds ExpliqueDescontoImprimir from the new value and the current combo text;
    ''' NomeDesconto and DescontoNormal are read at assignment time, so set them first, because
    ''' changing them later does not refresh the printed text.
    ''' </summary>
    Public Property ExpliqueDesconto As String
        Get
            Return Me._expliqueDesconto
        End Get
        Set(value As String)
            Me._expliqueDesconto = value
            ' Three cases: no combo text gives the plain explanation; a combo with no plain
            ' explanation gives "[combo]"; both give "[combo] + [name: explanation, Valor:
            ' price]". For example, combo "Combo A", name "Cliente", explanation "10%" and
            ' DescontoNormal 5 gives "[Combo A] + [Cliente: 10%, Valor: " followed by
            ' FormataPreco(5) and "]".
            If String.IsNullOrEmpty(Me._expliqueDescontoCombo) Then
                Me._expliqueDescontoImprimir = Me._expliqueDesconto
            Else
                If String.IsNullOrEmpty(Me._expliqueDesconto) Then
                    Me._expliqueDescontoImprimir = String.Format("[{0}]", Me._expliqueDescontoCombo)
                Else
                    Me._expliqueDescontoImprimir = String.Format("[{0}] + [{1}: {2}, Valor: {3}]", Me._expliqueDescontoCombo, Me.NomeDesconto, Me._expliqueDesconto, FormataPreco(Me.DescontoNormal))
                End If

            End If
        End Set
    End Property

    ''' <summary>
    ''' Mirrors the ExpliqueDesconto setter with the same three cases, so whichever of the two is
    ''' assigned last decides the cached printable text.
    ''' </summary>
    Public Property ExpliqueDescontoCombo As String
        Get
            Return Me._expliqueDescontoCombo
        End Get
        Set(value As String)
            Me._expliqueDescontoCombo = value
            If String.IsNullOrEmpty(Me._expliqueDescontoCombo) Then
                Me._expliqueDescontoImprimir = Me._expliqueDesconto
            Else
                If String.IsNullOrEmpty(Me._expliqueDesconto) Then
                    Me._expliqueDescontoImprimir = String.Format("[{0}]", Me._expliqueDescontoCombo)
                Else
                    Me._expliqueDescontoImprimir = String.Format("[{0}] + [{1}: {2}, Valor: {3}]", Me._expliqueDescontoCombo, Me.NomeDesconto, Me._expliqueDesconto, FormataPreco(Me.DescontoNormal))
                End If

            End If
        End Set
    End Property

    Public ExpliqueDescontoSalvar As String
    Public lojaClienteDesconto As String

    Public VarContaDestino As String
    Public VarLojaDestino As String

    Public Shared AcessoPermitido As Boolean

    Public Shared arzExpliquePadrao As String

    ''' <summary>
    ''' Declare statements bind Win32 functions; the "A" aliases use the ANSI entry points, so
    ''' string arguments are marshalled as ANSI.
    ''' </summary>
    Public Declare Sub Sleep Lib "Kernel32" (ByVal dwMilliseconds As Integer)
    Public Declare Function GetSystemDirectory Lib "Kernel32" Alias "GetSystemDirectoryA" (ByVal lpBuffer As String, ByVal nSize As Long) As Long
    Public Declare Function KeyBloqueado Lib "user32.dll" Alias "BlockInput" (Optional ByVal Blk As Boolean = False) As Boolean
    Public Declare Function GetWindow Lib "user32" (ByVal hwnd As Integer, ByVal wCmd As Short) As Integer
    Public Declare Function GetWindowText Lib "user32" Alias "GetWindowTextA" (ByVal hwnd As Integer, ByVal lpString As String, ByVal cch As Integer) As Integer
    Public Declare Function GetWindowTextLength Lib "user32" Alias "GetWindowTextLengthA" (ByVal hwnd As Integer) As Integer
    Public Declare Function GetActiveWindow Lib "user32" () As Short
    Public Declare Function SetFocus Lib "user32" (ByVal hwnd As Integer) As Integer
    Public Declare Function SetActiveWindow Lib "user32" (ByVal hwnd As Integer) As Integer

    ''' <summary>
    ''' INI-file API imports; GetPrivateProfileString copies into the StringBuilder, whose capacity
    ''' must be at least nSize.
    ''' </summary>
    <DllImport("kernel32.dll", EntryPoint:="WritePrivateProfileString", SetLastError:=True)>
    Public Shared Function WritePrivateProfileString(ByVal lpAppName As String, ByVal lpKeyName As String, ByVal lpString As String, ByVal lpFileName As String) As Boolean
    End Function

    <DllImport("kernel32.dll", EntryPoint:="GetPrivateProfileInt")>
    Public Shared Function GetPrivateProfileInt(ByVal lpAppName As String, ByVal lpKeyName As String, ByVal nDefault As Integer, ByVal lpFileName As String) As UInteger
    End Function

    <DllImport("kernel32.dll", EntryPoint:="GetPrivateProfileString", SetLastError:=True)>
    Public Shared Function GetPrivateProfileString(ByVal lpAppName As String, ByVal lpKeyName As String, ByVal lpDefault As String, ByVal lpReturnedString As System.Text.StringBuilder, ByVal nSize As Integer, ByVal lpFileName As String) As Integer
    End Function

    ''' <summary>
    ''' Shared initializer, evaluated once for the type; the tax-rate helpers append the INI file
    ''' name to it directly with no separator.
    ''' </summary>
    Public Shared ConfigDiretorioSistemaWindows As String = GetWindowsSysDir()

    Public _UsandoECF As Boolean
    Public Property UsandoECF As Boolean
        Get
            Return _UsandoECF
        End Get
        Set(value As Boolean)
            _UsandoECF = value
        End Set
    End Property
    Public UsandoMesa As Boolean = False
    Private _FrmVenda As String
    Public Property FrmVenda As String
        Get
            Return _FrmVenda
        End Get
        Set(value As String)
            _FrmVenda = value
        End Set
    End Property
    Public FrmVendaORL As String
    Private _UsandoTouch As Boolean
    Public Property UsandoTouch As Boolean
        Get
            Return _UsandoTouch
        End Get
        Set(value As Boolean)
            _UsandoTouch = value
        End Set
    End Property
    Public Formula_Selecao As String
    Public Relatorio_Selecao As String
    Public Chave_DataGrid As String
    Public Numero_Linhas As String

    Public Shared FormularioProgramaErro As String
    Public Shared ExeProgramaErro As String
    ''' <summary>
    ''' Shared instance, created once for the type and used by every instance of this class.
    ''' </summary>
    Private Shared FormSelecao As New FRM_SelecaoImpresso

    Public ConfigLojaPadraoTexto As String
    ''' <summary>
    ''' Read from the INI file when the instance is created (default "1"); later edits to the file
    ''' are not seen by this instance.
    ''' </summary>
    Public ConfigLojaPadrao As String = Configuracoes.Config.LeDadoArquivoIni("Dados do Cliente", "Loja", "1", "C:\Ms\SelleRioNet\sellerionet.ini")
    ''' <summary>
    ''' Field initializers run in declaration order, so this copies the already-read
    ''' ConfigLojaPadrao value.
    ''' </summary>
    Public ConfigUsuarioLoja As String = ConfigLojaPadrao
    Public ConfigTipo As String = "Mesa"
    Public RevendaAtendenteNome As String
    Public RevendaAtendenteCodigo As Double
    Public CodigoProdutoSelecionado As String
    Public PagamentoOk As Boolean

    Public RetornaSoma As String

    Public qln As String = vbCrLf
    Public Retorno31 As String
    Public Retorno32 As String
    Public Retorno33 As String
    Public Retorno34 As String
    Public Retorno35 As String
    Public Retorno36 As String
    Public Retorno37 As String
    Public Retorno38 As String
    Public Retorno39 As String
    Public Retorno40 As String
    Public Retorno41 As String
    Public Retorno42 As String
    Public Retorno43 As String
    Public Retorno44 As String
    Public Retorno45 As String
    Public Retorno46 As String
    Public Retorno47 As String
    Public Retorno48 As String
    Public Retorno49 As String
    Public Retorno50 As String
    Public Retorno51 As String
    Public Retorno52 As String
    Public Retorno53 As String
    Public Retorno54 As String
    Public Retorno55 As String
    Public Retorno56 As String
    Public Retorno57 As String
    Public Retorno58 As String
    Public Retorno59 As String
    Public Retorno60 As String
    Public Retorno61 As String
    Public Retorno62 As String
    Public Retorno63 As String
    Public Retorno64 As String
    Public Retorno65 As String
    Public Retorno66 As String

    Public CompletouFracao As Boolean

    Private cSenhaConexao As New claSenhaConexao

    Public EscolhaChequeBoleto As String


    Public Property Normal As String
        Get
            Return _Normal
        End Get
        Set(value As String)
            _Normal = value
        End Set
    End Property

    ''' <summary>
    ''' The backing field is public, so it can be changed without going through the Normal property.
    ''' </summary>
    Public _Normal As String

    ''' <summary>
    ''' Both inventory flags are read once at construction from the INI file; a missing key yields
    ''' "0" for FLI and "1" for FLI_Update_Geral.
    ''' </summary>
    Public FLI As Boolean = Util.Booleano.c_boolean(ReadConfig("Inventario", "Folha Inventario", "0", "C:\ms\sellerionet\sellerionet.ini"))
    Public FLI_Update_Geral As Boolean = Util.Booleano.c_boolean(ReadConfig("Inventario", "Folha Inventario Update Geral", "1", "C:\ms\sellerionet\sellerionet.ini"))

    Private lstrTerminalOffLine As Boolean
    Public Property TerminalOffLine() As Boolean
        Get
            Return lstrTerminalOffLine
        End Get
        Set(value As Boolean)
            lstrTerminalOffLine = value
        End Set
    End Property


    Public CEP_Endereco As String
    Public CEP_Bairro As String
    Public CEP_Cidade As String
    Public CEP_UF As String
    Public CEP_TaxaEntrega As String


    Public cErro As New claErro

    ''' <summary>
    ''' VB array bounds are inclusive: 14 slots, indexes 0 to 13.
    ''' </summary>
    Public ParcelasPagamento(13) As Parc

    ''' <summary>
    ''' 22 slots (0 to 21); FormataAliquotasIcms fills only indexes 1 to 16, and FormataAliquotas
    ''' scans all of them from the top down.
    ''' </summary>
    Public Aliquota(21) As AliqECF

    Public CalculoBase(20) As IcmsECF
    ''' <summary>
    ''' 21 slots (0 to 20); FormataAliquotasIss fills 1 to 16, and FormataAliquotas reads 1 to 20.
    ''' </summary>
    Public CalculoBaseIss(20) As IssECF


    Public Property SocioTorcedor() As IntegracaoSocioTorcedor.SocioTorcedor
        Get
            Return _socioTorcedor
        End Get
        Set(value As IntegracaoSocioTorcedor.SocioTorcedor)
            _socioTorcedor = value
        End Set
    End Property

    Private _DescontoTrocaFidelidade As Decimal

    Public Property DescontoTrocaFidelidade() As Decimal
        Get
            Return _DescontoTrocaFidelidade
        End Get
        Set(value As Decimal)
            _DescontoTrocaFidelidade = value
        End Set
    End Property

    Private _PontosGanhos As Integer

    Public Property PontosGanhos() As Integer
        Get
            Return _PontosGanhos
        End Get
        Set(value As Integer)
            _PontosGanhos = value
        End Set
    End Property

    Private _PontosResgate As Integer

    Public Property PontosResgate() As Integer
        Get
            Return _PontosResgate
        End Get
        Set(value As Integer)
            _PontosResgate = value
        End Set
    End Property

    Private _pontosDobroSemanaAniversario As Boolean

    Public Property PontosDobroSemanaAniversario() As Boolean
        Get
            Return _pontosDobroSemanaAniversario
        End Get
        Set(value As Boolean)
            _pontosDobroSemanaAniversario = value
        End Set
    End Property

    Public leiDilma As New ImportadorLeiDilma()

    Public Shared ContadorUnicoMovimentacao As Integer

    ''' <summary>
    ''' 20001 elements each, allocated for every instance of this class.
    ''' </summary>
    Public ProdutoFiscal(20000) As fisc
    Public ProdutoFiscalErrado(20000) As fisc

    Public PesquisaPedidosNumeroPedido As String

    Public PesquisaPedidoCodigoEmpresa As String


    Public StatusPedidoPesquisa As String

    Public ImpressoraEscolhida As String

    Public CaminhoProjeto As String = System.IO.Path.GetDirectoryName(System.Reflection.Assembly.GetExecutingAssembly().Location)

    Public SiteFidelidade As String = Configuracoes.Config.LeDadoArquivoIni("Fidelidade", "Site", "www.programa-pontos.example", "C:\ms\sellerionet\sellerionet.ini")

    Public Load_Fidelidade As Boolean = Util.Conversoes.Converters.CBool2(Configuracoes.Config.LeDadoArquivoIni("Fidelidade", "Load Fidelidade", "1", "C:\ms\sellerionet\sellerionet.ini"))


    Private _spdNFeX As NFeX.spdNFeX

    ''' <summary>
    ''' Starts as an empty list; the setter replaces the instance, so a caller holding the old
    ''' reference won't see items added to the new one.
    ''' </summary>
    Private _ListaAliquotasValidasECF As New List(Of String)
    Public Property ListaAliquotasValidasECF() As List(Of String)
        Get
            Return _ListaAliquotasValidasECF
        End Get
        Set(value As List(Of String))
            _ListaAliquotasValidasECF = value
        End Set
    End Property

    Public AliquotaNaoProgramada As Boolean = False
    ''' <summary>
    ''' Packed rate strings read by FormataAliquotasIcms and FormataAliquotasIss in 4-character
    ''' groups, one every 5 characters.
    ''' </summary>
    Public AliquotaICMSEcf As String = ""
    Public AliquotaISSEcf As String = ""

    Private _cupomAberto As Boolean
    Public Property CupomAberto() As Boolean
        Get
            Return _cupomAberto
        End Get
        Set(value As Boolean)
            _cupomAberto = value
        End Set
    End Property
    Public ErroCupomTotalizado As Boolean = False


    Private m_tblIdentidadeSellerio As Dictionary(Of String, DataTable)

#End Region

    ''' <summary>
    ''' Looks up a postal code and fills the CEP_ fields; returns True both when a row is found and
    ''' when none is, and False only when the query throws.
    ''' </summary>
    Public Function PesquisaCEP(CEP As String) As Boolean

        PesquisaCEP = True

        ' Fields are cleared first, so after a miss or an error callers see empty strings rather
        ' than the previous lookup's values.
        CEP_Endereco = ""
        CEP_Bairro = ""
        CEP_Cidade = ""
        CEP_UF = ""
        CEP_TaxaEntrega = ""

        ' Empty or Nothing input returns True with all CEP_ fields left empty.
        If CEP = "" Or CEP = Nothing Then Exit Function


        Dim stgSenha As String = UsarCPTO.VerificaSeguranca()
        ' Pooling = false makes each connection built from this string open a fresh physical
        ' connection.
        Dim strDadosConexao As String = "data source=" & Configuracoes.Config.ServidorDadosLocal & ";database=" & Configuracoes.Config.BancoDadosLocal & "; UID=" & Configuracoes.Config.UsuarioDadosLocal & "; pwd=" & Configuracoes.Config.SenhaDadosLocal & ";Pooling = false;"


        ' A failed configuration check only shows a message; the lookup still runs.
        If ConfiguracaoIniBD(strDadosConexao) = False Then
            MsgBox("Erro ao verificar reconfigurações !", MsgBoxStyle.Critical, Configuracoes.Config.paf_nome)

        End If


        Try

            ' Dashes are stripped and single quotes doubled before the value goes into the SQL
            ' text, so "12345-678" is searched as '12345678'.
            Dim dst As DataSet = RetornaDataSet(strDadosConexao, "select * from cep where cep = '" & CEP.Replace("-", "").Replace("'", "''") & "'", False, False)
            ' Only the first matching row is used; DBNull columns leave their field as an empty
            ' string.
            If dst.Tables(0).Rows.Count > 0 Then

                Dim dr As DataRow = dst.Tables(0).Rows(0)
                If Not IsDBNull(dr("NOME_RUA")) Then CEP_Endereco = dr("NOME_RUA").ToString
                If Not IsDBNull(dr("Bairro")) Then CEP_Bairro = dr("Bairro").ToString
                If Not IsDBNull(dr("Cidade")) Then CEP_Cidade = dr("Cidade").ToString
                If Not IsDBNull(dr("UF")) Then CEP_UF = dr("UF").ToString
                If Not IsDBNull(dr("Taxa de Entrega")) Then CEP_TaxaEntrega = dr("Taxa de Entrega").ToString

            End If
            dst.Dispose()

            If CEP_Endereco <> "" And CEP_Bairro <> "" And CEP_Cidade <> "" Then Exit Function

        Catch ex As Exception
            ' Errors are logged without rethrowing; the CEP_ fields keep whatever was filled
            ' before the failure.
            PesquisaCEP = False
            cErro.GravaLogErro(ex, Me, "", False)

        End Try

    End Function

#Region "Boquetas"

    ''' <summary>
    ''' Returns False only when the INI file is missing; otherwise it always returns True after
    ''' adjusting the ProtocoloUnico setting.
    ''' </summary>
    Public Shared Function ValidaProtocoloUnicoBemafIni(ByVal ModeloECF As String) As Boolean
        Dim bematechIni As String = ConfigDiretorioSistemaWindows & "BemaFI32.ini"
        If File.Exists(bematechIni) = False Then
            Return False
        End If
        Dim ProtocoloUnico As String = Util.ConfigFile.Ler("Sistema", "ProtocoloUnico", "", bematechIni)

        ' For this one model, the key is set to "1" when it reads "0" or is absent; any other
        ' existing value is left alone.
        If (ModeloECF = "BEMATECH MP4200") Then
            If ProtocoloUnico = "0" Or ProtocoloUnico = "" Then
                Util.ConfigFile.Gravar("Sistema", "ProtocoloUnico", "1", bematechIni)
            End If
        Else
            ' For every other model, lines are removed by exact text; List.Remove drops only the
            ' first occurrence of each form, and variants with spaces or other values stay in the
            ' file.
            Dim listaProt As List(Of String) = File.ReadAllLines(bematechIni).ToList
            listaProt.Remove("ProtocoloUnico=0")
            listaProt.Remove("ProtocoloUnico=1")
            listaProt.Remove(";ProtocoloUnico=0")
            listaProt.Remove(";ProtocoloUnico=1")
            File.WriteAllLines(bematechIni, listaProt)

        End If
        Return True

    End Function

    ''' <summary>
    ''' Blanks keys Aliquota01 to Aliquota16 under [Aliquotas]; returns False without writing when
    ''' the INI file is absent.
    ''' </summary>
    Public Function LimpaTabelaAliquotaBemafIni() As Boolean
        Dim bematechIni As String = ConfigDiretorioSistemaWindows & "BemaFI32.ini"
        If File.Exists(bematechIni) = False Then
            Return False
        End If
        For i As Integer = 1 To 16
            ' PadLeft builds two-digit key names, so 1 becomes "Aliquota01" and 16 becomes
            ' "Aliquota16".
            Util.ConfigFile.Gravar("Aliquotas", "Aliquota" + i.ToString.PadLeft(2, "0"c), "", bematechIni)
        Next
        Return True

    End Function

    ''' <summary>
    ''' Rebuilds the rate table from AliquotaICMSEcf and AliquotaISSEcf, then writes the 16 entries;
    ''' those two strings must be set before calling.
    ''' </summary>
    Public Function ChecaTabelaAliquotaBemafIni() As Boolean
        Dim bematechIni As String = ConfigDiretorioSistemaWindows & "BemaFI32.ini"
        If File.Exists(bematechIni) = False Then
            Return False
        End If
        FormataAliquotas()
        For i As Integer = 1 To 16
            Dim valorIcms = ""
            ' Zero ("00,00") and empty rates are written as blank keys; other rates drop the comma
            ' and add the type, so "18,00" with type "T" is written as "1800_T".
            If (Me.Aliquota(i).Valor <> "00,00" And Me.Aliquota(i).Valor <> "") And Me.Aliquota(i).Valor IsNot Nothing Then
                valorIcms = Me.Aliquota(i).Valor.Replace(",", "") + "_" + Me.Aliquota(i).Tipo
            End If

            Util.ConfigFile.Gravar("Aliquotas", "Aliquota" + i.ToString.PadLeft(2, "0"c), valorIcms, bematechIni)

        Next
        Return True

    End Function

    ''' <summary>
    ''' ICMS slots are filled first with type "T", then each ISS rate flips one matching slot to
    ''' "S", so the ICMS step must run before the matching loop.
    ''' </summary>
    Private Sub FormataAliquotas()

        Me.FormataAliquotasIcms()
        Me.FormataAliquotasIss()
        For j As Integer = 1 To Me.CalculoBaseIss.Count() - 1
            If Me.CalculoBaseIss(j).Valor IsNot Nothing Then
                ' "  ,  " is what a group of four spaces formats to, so blank ISS groups are
                ' skipped.
                If Me.CalculoBaseIss(j).Valor <> "  ,  " Then
                    Dim AliquotaAtual As Integer = Me.Aliquota.Count() - 1
                    ' Scans from the highest index down and marks the first match not yet "S",
                    ' then stops; with two equal ISS rates the second one marks the next lower
                    ' matching slot. Example: ISS "05,00" with Aliquota(3).Valor "05,00" sets
                    ' Aliquota(3).Tipo to "S".
                    For i As Integer = 0 To Me.Aliquota.Count() - 1
                        If Me.Aliquota(AliquotaAtual).Valor IsNot Nothing Then
                            If Me.Aliquota(AliquotaAtual).Valor = Me.CalculoBaseIss(j).Valor Then
                                If Me.Aliquota(AliquotaAtual).Tipo <> "S" Then
                                    Me.Aliquota(AliquotaAtual).Tipo = "S"
                                    Exit For
                                End If
                            End If
                        End If
                        AliquotaAtual = AliquotaAtual - 1
                    Next
                End If
            End If
        Next

    End Sub

    ''' <summary>
    ''' Non-numeric input returns silently; the parsed number is formatted with the invariant
    ''' culture, so only plain digits (and a leading minus sign) reach the SQL text.
    ''' </summary>
    Public Sub DeletaTransferenciaMesa(ByVal mesa As String)
        Try
            Dim numeroMesa As Long
            If Not Long.TryParse(mesa, NumberStyles.Integer, CultureInfo.InvariantCulture, numeroMesa) Then
                Exit Sub
            End If
            Dim strSql As String = String.Format(CultureInfo.InvariantCulture, "DELETE [Transferencia Mesa ECF] WHERE [Mesa Destino] = {0}", numeroMesa)
            DBUtil.QueryExecuteBD(Configuracoes.Config.ConexaoDados, strSql, Configuracoes.Config.TemWEB, True, False)

        Catch ex As Exception
            ' Errors are logged, not rethrown, so callers can't tell whether the delete ran.
            cErro.GravaLogErro(ex, Me, "", False)
        End Try
    End Sub

    ''' <summary>
    ''' Reads 16 groups of four digits, one every 5 characters, and inserts a comma after two
    ''' digits: for "1800 1200", slot 1 gets "18,00" and slot 2 gets "12,00". A string too short for
    ''' a group gives "," for that slot.
    ''' </summary>
    Private Sub FormataAliquotasIcms()

        Dim lstaliquota As String
        Dim CalcI As Integer
        Dim linhaicms As Integer = 1

        CalcI = 1
        lstaliquota = Me.AliquotaICMSEcf

        For linhaicms = 1 To 16 Step 1
            ' Every filled slot is reset to type "T" and given its position as its index, which
            ' overwrites earlier "S" marks.
            Aliquota(linhaicms).Valor = Left(Mid$(lstaliquota, CalcI, 4), 2) + "," + Right(Mid$(lstaliquota, CalcI, 4), 2)
            Aliquota(linhaicms).Tipo = "T"
            Aliquota(linhaicms).Indice = CStr(linhaicms)
            CalcI = CalcI + 5
        Next

    End Sub

    ''' <summary>
    ''' Uses the same 4-character, 5-step layout as the ICMS parser, but fills only Valor, because
    ''' CalculoBaseIss carries no type or index.
    ''' </summary>
    Private Sub FormataAliquotasIss()
        Dim lstaliquota As String
        Dim CalcI As Integer
        Dim linhaicms As Integer = 1

        CalcI = 1
        lstaliquota = Me.AliquotaISSEcf

        For linhaicms = 1 To 16 Step 1
            CalculoBaseIss(linhaicms).Valor = Left(Mid$(lstaliquota, CalcI, 4), 2) + "," + Right(Mid$(lstaliquota, CalcI, 4), 2)
            CalcI = CalcI + 5
        Next
    End Sub

#End Region

    Private Shared VazioTxt As String = ""

End Class


End Namespace
