' Keeps one row of Boolean report options in a database table and supplies decrypted connection
' passwords from a configuration file. In claRelGerencial, GravaDados empties the table named by
' Config.fldMDBConfigRelGeren and inserts one row built from a claRelGerencialProperty; GetDados
' reads the first row back into a new claRelGerencialProperty, turning null columns into 0.
' claSenhaConexao.GetSenhaConexao makes sure the ini exists, moves every plain "Senha" entry into
' an encrypted "SenhaCripto" entry, then reads and decrypts the entry chosen by the enum. An empty
' entry makes it write a default password back and encrypt it. Errors are logged and swallowed, so
' callers get False, Nothing or the default instead of an exception.
Namespace ClassesMisterChefNet

''' <summary>
''' Reads and writes the report option flags through Config.ConexaoMDB, treating the table as a
''' single-row store.
''' </summary>
Public Class claRelGerencial

    Private Const strArqConfig As String = "C:\ms\MisterChefNet\ConfigGerECF.ini"

    ''' <summary>
    ''' Replaces the stored options with the values in cRelGerencialProperty by running two separate
    ''' statements, a delete and then an insert, through
    ''' ClasseFuncoesGerais.InserirAtualizaRegistro.
    ''' </summary>
    Public Function GravaDados(ByVal cRelGerencialProperty As claRelGerencialProperty) As Boolean
        Dim strDeleta As String
        Dim strSQL As String
        Try
            'Deleta todos os dados gravados
            strDeleta = "Delete From " & "[" & ClassesMisterChefNet.Configuracoes.Config.fldMDBConfigRelGeren & "]"
            ' Clearing the table first keeps it at one row, the only row GetDados reads. If this
            ' delete succeeds and the insert then fails, the table stays empty and GetDados
            ' returns Nothing.
            ClasseFuncoesGerais.InserirAtualizaRegistro(ClassesMisterChefNet.Configuracoes.Config.ConexaoMDB, strDeleta, False)
            ' The 19 columns listed here must stay in the same order as the 19 values appended
            ' below; adding an option means editing both lists and GetDados.
            strSQL = "Insert into " & "[" & ClassesMisterChefNet.Configuracoes.Config.fldMDBConfigRelGeren & "]" & " (RegVenda,MesasAberto,TransfMesa,ConfMesa,IdentPAF,FechCaixa,ContraVale,ContaAssinada,CredAssinada,MeiosPagto,CompPagto,DocsEmergen,AdmTef,Cancelamentos,Gerenciais,Informativos,Producao,ConfClien,PedidoVenda)"
            With cRelGerencialProperty
                strSQL += "VALUES ("
                ' Each flag goes through Util.Booleano.banco and the result is concatenated
                ' straight into the SQL text, each value followed by a comma except the last,
                ' which closes the list.
                strSQL += Util.Booleano.banco(.RegVenda) & ","
                strSQL += Util.Booleano.banco(.MesasAberto) & ","
                strSQL += Util.Booleano.banco(.TransfMesa) & ","
                strSQL += Util.Booleano.banco(.ConfMesa) & ","
                strSQL += Util.Booleano.banco(.IdentPAF) & ","
                strSQL += Util.Booleano.banco(.FechCaixa) & ","
                strSQL += Util.Booleano.banco(.ContraVale) & ","
                strSQL += Util.Booleano.banco(.ContaAssinada) & ","
                strSQL += Util.Booleano.banco(.CredAssinada) & ","
                strSQL += Util.Booleano.banco(.MeiosPagto) & ","
                strSQL += Util.Booleano.banco(.CompPagto) & ","
                strSQL += Util.Booleano.banco(.DocsEmergen) & ","
                strSQL += Util.Booleano.banco(.AdmTef) & ","
                strSQL += Util.Booleano.banco(.Cancelamentos) & ","
                strSQL += Util.Booleano.banco(.Gerenciais) & ","
                strSQL += Util.Booleano.banco(.Informativos) & ","
                strSQL += Util.Booleano.banco(.Producao) & ","
                strSQL += Util.Booleano.banco(.ConfClien) & ","
                strSQL += Util.Booleano.banco(.PedidoVenda) & ")"
            End With
            ClasseFuncoesGerais.InserirAtualizaRegistro(ClassesMisterChefNet.Configuracoes.Config.ConexaoMDB, strSQL, False)
            ' Reached only when both statements ran. Any exception jumps to the Catch, which
            ' leaves the return value at its default of False.
            GravaDados = True
        Catch ex As Exception
            ' The error is logged and not rethrown, so a False return is the only sign of failure
            ' the caller gets.
            FTPFlexivel.ComCLS.cErro.GravaLogErro(ex, Me, "", False)
        End Try
    End Function
    ''' <summary>
    ''' Builds a claRelGerencialProperty from the stored row. It returns Nothing both when the table
    ''' is empty and when the query fails, so callers must check for Nothing before reading any
    ''' flag.
    ''' </summary>
    Public Function GetDados() As claRelGerencialProperty
        Dim cRelGerencialProperty As New claRelGerencialProperty
        Dim strSQL As String
        Dim ds As DataSet

        Try
            ' ISNULL(col,0) keeps DBNull out of the Boolean assignments below. For example, a row
            ' whose RegVenda is NULL comes back as 0, and 0 is assigned as False.
            strSQL = "Select ISNULL(RegVenda,0) RegVenda, ISNULL(MesasAberto,0) MesasAberto, ISNULL(TransfMesa,0) TransfMesa, ISNULL(ConfMesa,0) ConfMesa, ISNULL(IdentPAF,0) IdentPAF, ISNULL(FechCaixa,0) FechCaixa, ISNULL(ContraVale,0) ContraVale, ISNULL(ContaAssinada,0) ContaAssinada, ISNULL(CredAssinada,0) CredAssinada, ISNULL(MeiosPagto,0) MeiosPagto, ISNULL(CompPagto,0) CompPagto, ISNULL(DocsEmergen,0) DocsEmergen, ISNULL(AdmTef,0) AdmTef, ISNULL(Cancelamentos,0) Cancelamentos, ISNULL(Gerenciais,0) Gerenciais, ISNULL(Informativos,0) Informativos, ISNULL(Producao,0) Producao, ISNULL(ConfClien,0) ConfClien, ISNULL(PedidoVenda,0) PedidoVenda From " & "[" & ClassesMisterChefNet.Configuracoes.Config.fldMDBConfigRelGeren & "]"
            ds = New DataSet
            ' Fills ds with the query result, so ds.Tables(0) holds the selected columns under the
            ' aliases given in the SELECT.
            FTPFlexivel.ComCLS.RetornaConsulta(ds, ClassesMisterChefNet.Configuracoes.Config.ConexaoMDB, strSQL, False, True)

            ' Only Rows(0) is used. Any further rows, which GravaDados never leaves behind, would
            ' be ignored.
            If ds.Tables(0).Rows.Count <> 0 Then

                With cRelGerencialProperty
                    ' Each column value is an Object and is converted implicitly to Boolean on
                    ' assignment. A column holding something that cannot convert throws and lands
                    ' in the Catch.
                    .RegVenda = ds.Tables(0).Rows(0)("RegVenda")
                    .MesasAberto = ds.Tables(0).Rows(0)("MesasAberto")
                    .TransfMesa = ds.Tables(0).Rows(0)("TransfMesa")
                    .ConfMesa = ds.Tables(0).Rows(0)("ConfMesa")
                    .IdentPAF = ds.Tables(0).Rows(0)("IdentPAF")
                    .FechCaixa = ds.Tables(0).Rows(0)("FechCaixa")
                    .ContraVale = ds.Tables(0).Rows(0)("ContraVale")
                    .ContaAssinada = ds.Tables(0).Rows(0)("ContaAssinada")
                    .CredAssinada = ds.Tables(0).Rows(0)("CredAssinada")
                    .MeiosPagto = ds.Tables(0).Rows(0)("MeiosPagto")
                    .CompPagto = ds.Tables(0).Rows(0)("CompPagto")
                    .DocsEmergen = ds.Tables(0).Rows(0)("DocsEmergen")
                    .AdmTef = ds.Tables(0).Rows(0)("AdmTef")
                    .Cancelamentos = ds.Tables(0).Rows(0)("Cancelamentos")
                    .Gerenciais = ds.Tables(0).Rows(0)("Gerenciais")
                    .Informativos = ds.Tables(0).Rows(0)("Informativos")
                    .Producao = ds.Tables(0).Rows(0)("Producao")
                    .ConfClien = ds.Tables(0).Rows(0)("ConfClien")
                    .PedidoVenda = ds.Tables(0).Rows(0)("PedidoVenda")
                End With
                GetDados = cRelGerencialProperty
            Else
                GetDados = Nothing
            End If
        Catch ex As Exception
            FTPFlexivel.ComCLS.cErro.GravaLogErro(ex, Me, "", False)
            ' Clearing the local object makes sure a half-filled instance is never returned after
            ' an error.
            cRelGerencialProperty = Nothing
            GetDados = Nothing
        End Try
    End Function

End Class
''' <summary>
''' Plain holder of the 19 report option flags, one per column in GravaDados and GetDados. Every
''' backing field starts as False, so a new instance means every option is off.
''' </summary>
Public Class claRelGerencialProperty
    ''' <summary>
    ''' Each field is read and written only through the property of the same name without the bln
    ''' prefix. No property checks or transforms its value.
    ''' </summary>
    Private blnRegVenda As Boolean
    Private blnMesasAberto As Boolean
    Private blnTransfMesa As Boolean
    Private blnConfMesa As Boolean
    Private blnIdentPAF As Boolean
    Private blnFechCaixa As Boolean
    Private blnContraVale As Boolean
    Private blnContaAssinada As Boolean
    Private blnCredAssinada As Boolean
    Private blnMeiosPagto As Boolean
    Private blnCompPagto As Boolean
    Private blnDocsEmergen As Boolean
    Private blnAdmTef As Boolean
    Private blnCancelamentos As Boolean
    Private blnGerenciais As Boolean
    Private blnInformativos As Boolean
    Private blnProducao As Boolean
    Private blnConfClien As Boolean
    Private blnPedidoVenda As Boolean

    Public Property RegVenda() As Boolean
        Get
            Return blnRegVenda
        End Get
        Set(ByVal Value As Boolean)
            blnRegVenda = Value
        End Set
    End Property
    Public Property MesasAberto() As Boolean
        Get
            Return blnMesasAberto
        End Get
        Set(ByVal Value As Boolean)
            blnMesasAberto = Value
        End Set
    End Property
    Public Property TransfMesa() As Boolean
        Get
            Return blnTransfMesa
        End Get
        Set(ByVal Value As Boolean)
            blnTransfMesa = Value
        End Set
    End Property
    Public Property ConfMesa() As Boolean
        Get
            Return blnConfMesa
        End Get
        Set(ByVal Value As Boolean)
            blnConfMesa = Value
        End Set
    End Property
    Public Property IdentPAF() As Boolean
        Get
            Return blnIdentPAF
        End Get
        Set(ByVal Value As Boolean)
            blnIdentPAF = Value
        End Set
    End Property
    Public Property FechCaixa() As Boolean
        Get
            Return blnFechCaixa
        End Get
        Set(ByVal Value As Boolean)
            blnFechCaixa = Value
        End Set
    End Property
    Public Property ContraVale() As Boolean
        Get
            Return blnContraVale
        End Get
        Set(ByVal Value As Boolean)
            blnContraVale = Value
        End Set
    End Property
    Public Property ContaAssinada() As Boolean
        Get
            Return blnContaAssinada
        End Get
        Set(ByVal Value As Boolean)
            blnContaAssinada = Value
        End Set
    End Property
    Public Property CredAssinada() As Boolean
        Get
            Return blnCredAssinada
        End Get
        Set(ByVal Value As Boolean)
            blnCredAssinada = Value
        End Set
    End Property
    Public Property MeiosPagto() As Boolean
        Get
            Return blnMeiosPagto
        End Get
        Set(ByVal Value As Boolean)
            blnMeiosPagto = Value
        End Set
    End Property
    Public Property CompPagto() As Boolean
        Get
            Return blnCompPagto
        End Get
        Set(ByVal Value As Boolean)
            blnCompPagto = Value
        End Set
    End Property
    Public Property DocsEmergen() As Boolean
        Get
            Return blnDocsEmergen
        End Get
        Set(ByVal Value As Boolean)
            blnDocsEmergen = Value
        End Set
    End Property
    Public Property AdmTef() As Boolean
        Get
            Return blnAdmTef
        End Get
        Set(ByVal Value As Boolean)
            blnAdmTef = Value
        End Set
    End Property
    Public Property Cancelamentos() As Boolean
        Get
            Return blnCancelamentos
        End Get
        Set(ByVal Value As Boolean)
            blnCancelamentos = Value
        End Set
    End Property
    Public Property Gerenciais() As Boolean
        Get
            Return blnGerenciais
        End Get
        Set(ByVal Value As Boolean)
            blnGerenciais = Value
        End Set
    End Property
    Public Property Informativos() As Boolean
        Get
            Return blnInformativos
        End Get
        Set(ByVal Value As Boolean)
            blnInformativos = Value
        End Set
    End Property
    Public Property Producao() As Boolean
        Get
            Return blnProducao
        End Get
        Set(ByVal Value As Boolean)
            blnProducao = Value
        End Set
    End Property
    Public Property ConfClien() As Boolean
        Get
            Return blnConfClien
        End Get
        Set(ByVal Value As Boolean)
            blnConfClien = Value
        End Set
    End Property
    ''' <summary>
    ''' Last flag in the column order shared by GravaDados and GetDados.
    ''' </summary>
    Public Property PedidoVenda() As Boolean
        Get
            Return blnPedidoVenda
        End Get
        Set(ByVal Value As Boolean)
            blnPedidoVenda = Value
        End Set
    End Property
End Class
''' <summary>
''' Gives out connection passwords kept in four sections of Util.ConfigFile.file ("Rede", "Rede
''' Local", "Rede MDB", "Rede GECF"). It stores them encrypted under "SenhaCripto" and blanks the
''' plain "Senha" key.
''' </summary>
Public Class claSenhaConexao

    ''' <summary>
    ''' Values 1 to 4 each pick one ini section in GetSenhaCripto and DefineSenhaPadrao.
    ''' </summary>
    Public Enum EnuSenhaConexao
        Enum_SenhaDados = 1
        Enum_SenhaDadosLocal = 2
        Enum_pwdIdMDB = 3
        Enum_SenhaDadosGECF = 4
        ' The names the program's start gives the first two.
        SenhaConexao = Enum_SenhaDados
        ''' <summary>
        ''' Both aliases share the values 1 and 2, so the Select Case branches treat SenhaConexao
        ''' exactly like Enum_SenhaDados and SenhaConexaoLocal exactly like Enum_SenhaDadosLocal.
        ''' </summary>
        SenhaConexaoLocal = Enum_SenhaDadosLocal
    End Enum


    ''' <summary>
    ''' Returns the decrypted password for the given section. The steps run in this order: ensure
    ''' the ini exists, encrypt any plain entries, read the encrypted entry, then decrypt it or fall
    ''' back to the default.
    ''' </summary>
    Public Shared Function GetSenhaConexao(ByVal EnumSenhaConexao As EnuSenhaConexao) As String

        Dim strSenha As String
        Dim clsSeg As New ClasseSegurancaInterna
        Dim clsMisterChefIni As New claMisterChefINI

        Try
            'Como o arquivo misterchef.ini não fica na pasta do sistema, criamos ele caso ele não exista
            If Not System.IO.File.Exists("C:\Ms\MisterChefNet\Misterchefnet.ini") Then clsMisterChefIni.misterConfig()

            'Primeiro verificamos se as senhas estão criptografadas, caso nao estejam criptografamos
            CriptografaSenhaConexao()

            'Obtemos a senha criptografada de acordo com o enum passado na função
            strSenha = GetSenhaCripto(EnumSenhaConexao)

            'Caso tenha dado algum erro pegamos novamente a senha
            If strSenha Is Nothing Then strSenha = GetSenhaCripto(EnumSenhaConexao)
            ' GetSenhaCripto returns Nothing only when it caught an exception. After two such
            ' tries the value becomes "" so the Trim below cannot throw.
            If strSenha Is Nothing Then strSenha = ""

            ' A blank or whitespace-only entry counts as missing. DefineSenhaPadrao then stores
            ' the default under "Senha" and encrypts it into "SenhaCripto", so the next call takes
            ' the Else branch.
            If strSenha.Trim = "" Then
                'Como está vazio, damos a senha padrao
                DefineSenhaPadrao(EnumSenhaConexao)
                'Usamos diretamente a senha padrao para ter mais velocidade
                strSenha = "<SENHA_PADRAO>"
            Else
                'Descriptografamos a senha que foi obtida dinamicamente
                strSenha = clsSeg.CriptografaMisterChef(strSenha, False)
            End If

            ' When an exception is caught below, nothing is returned and the caller receives
            ' Nothing, the default for String.
            Return strSenha

        Catch Ex As Exception
            Dim clsErro As New claErro
            clsErro.GravaLogErro(Ex, Nothing, "", False)
        Finally
            ' Runs on success and on error. clsSeg is not cleared here.
            clsMisterChefIni = Nothing
        End Try
    End Function

    ''' <summary>
    ''' For each of the four sections, a non-blank plain "Senha" is encrypted into "SenhaCripto" and
    ''' "Senha" is then blanked. A second call finds every "Senha" empty and changes nothing, so
    ''' this is safe to repeat before every read.
    ''' </summary>
    Private Shared Sub CriptografaSenhaConexao()

        Try
            Dim clsConfigIni As New Util.ConfigFile
            Dim strSenhaCripto As String
            Dim strSenha As String
            Dim clsSeg As New ClasseSegurancaInterna

            'Obtem a senha do SQLServer
            strSenha = Util.ConfigFile.Ler("Rede", "Senha", "", Util.ConfigFile.file)
            'Cripto a senha
            If strSenha.Trim <> "" Then
                ' CriptografaMisterChef is called with True when encrypting here and with False
                ' when GetSenhaConexao decrypts the stored value.
                strSenhaCripto = clsSeg.CriptografaMisterChef(strSenha, True)
                'Grava as senhas novas e apaga as antigas
                Util.ConfigFile.Gravar("Rede", "SenhaCripto", strSenhaCripto, Util.ConfigFile.file)
                ' The encrypted value is written before the plain one is blanked. If the first
                ' write throws, "Senha" is still there and the next call retries it.
                Util.ConfigFile.Gravar("Rede", "Senha", "", Util.ConfigFile.file)
            End If

            'Obtem senha do banco local
            strSenha = Util.ConfigFile.Ler("Rede Local", "Senha", "", Util.ConfigFile.file)
            'Cripto senha local
            If strSenha.Trim <> "" Then
                ' All four sections share one Try, so an exception in an earlier section skips
                ' every section after it until the next call.
                strSenhaCripto = clsSeg.CriptografaMisterChef(strSenha, True)
                'Grava as senhas novas e apaga as antigas
                Util.ConfigFile.Gravar("Rede Local", "SenhaCripto", strSenhaCripto, Util.ConfigFile.file)
                Util.ConfigFile.Gravar("Rede Local", "Senha", "", Util.ConfigFile.file)
            End If

            'Obtem a senha do pwdIdMDB
            strSenha = Util.ConfigFile.Ler("Rede MDB", "Senha", "", Util.ConfigFile.file)
            'Cripto senha do banco MDB
            If strSenha.Trim <> "" Then
                ' A non-blank plain "Senha" overwrites any "SenhaCripto" already stored in the
                ' same section.
                strSenhaCripto = clsSeg.CriptografaMisterChef(strSenha, True)
                'Grava a senha cripto
                Util.ConfigFile.Gravar("Rede MDB", "SenhaCripto", strSenhaCripto, Util.ConfigFile.file)
                Util.ConfigFile.Gravar("Rede MDB", "Senha", "", Util.ConfigFile.file)
            End If

            'Obtem a senha GECF
            strSenha = Util.ConfigFile.Ler("Rede GECF", "Senha", "", Util.ConfigFile.file)
            'Cripto senha GECF
            If strSenha.Trim <> "" Then
                ' "Rede GECF" is the last section handled. It is the one read for
                ' Enum_SenhaDadosGECF.
                strSenhaCripto = clsSeg.CriptografaMisterChef(strSenha, True)
                'Grava as senhas novas e apaga as antigas
                Util.ConfigFile.Gravar("Rede GECF", "SenhaCripto", strSenhaCripto, Util.ConfigFile.file)
                Util.ConfigFile.Gravar("Rede GECF", "Senha", "", Util.ConfigFile.file)
            End If

        Catch Ex As Exception
            Dim clsErro As New claErro
            clsErro.GravaLogErro(Ex, Nothing, "", False)
        End Try
    End Sub
    ''' <summary>
    ''' Reads the raw "SenhaCripto" value of the section matching EnumSenha, passing String.Empty as
    ''' the Ler default. An enum value outside the four cases skips every branch and returns
    ''' String.Empty.
    ''' </summary>
    Private Shared Function GetSenhaCripto(ByVal EnumSenha As EnuSenhaConexao) As String
        Dim strSenha As String = String.Empty
        Dim clsConfigIni As New Util.ConfigFile

        Try
            Select Case EnumSenha
                Case claSenhaConexao.EnuSenhaConexao.Enum_SenhaDados
                    strSenha = Util.ConfigFile.Ler("Rede", "SenhaCripto", strSenha, Util.ConfigFile.file)
                Case claSenhaConexao.EnuSenhaConexao.Enum_SenhaDadosLocal
                    strSenha = Util.ConfigFile.Ler("Rede Local", "SenhaCripto", strSenha, Util.ConfigFile.file)
                Case claSenhaConexao.EnuSenhaConexao.Enum_pwdIdMDB
                    strSenha = Util.ConfigFile.Ler("Rede MDB", "SenhaCripto", strSenha, Util.ConfigFile.file)
                Case claSenhaConexao.EnuSenhaConexao.Enum_SenhaDadosGECF
                    strSenha = Util.ConfigFile.Ler("Rede GECF", "SenhaCripto", strSenha, Util.ConfigFile.file)
            End Select

            ' On success the result is a string. Nothing comes back only through the Catch path,
            ' which GetSenhaConexao checks for and retries.
            Return strSenha

        Catch Ex As Exception
            Dim clsErro As New claErro
            clsErro.GravaLogErro(Ex, Nothing, "", False)
        End Try

    End Function
    ''' <summary>
    ''' Writes the default password as plain "Senha" for the chosen section, then reuses
    ''' CriptografaSenhaConexao to turn it into "SenhaCripto". After this, GetSenhaCripto returns a
    ''' non-empty value for that section.
    ''' </summary>
    Private Shared Sub DefineSenhaPadrao(ByVal EnumSenha As EnuSenhaConexao)
        Dim strSenhaPadrao As String = "<SENHA_PADRAO>"
        Dim clsConfigIni As New Util.ConfigFile

        Try
            Select Case EnumSenha
                Case claSenhaConexao.EnuSenhaConexao.Enum_SenhaDados
                    Util.ConfigFile.Gravar("Rede", "Senha", strSenhaPadrao, Util.ConfigFile.file)
                Case claSenhaConexao.EnuSenhaConexao.Enum_SenhaDadosLocal
                    Util.ConfigFile.Gravar("Rede Local", "Senha", strSenhaPadrao, Util.ConfigFile.file)
                Case claSenhaConexao.EnuSenhaConexao.Enum_pwdIdMDB
                    Util.ConfigFile.Gravar("Rede MDB", "Senha", strSenhaPadrao, Util.ConfigFile.file)
                Case claSenhaConexao.EnuSenhaConexao.Enum_SenhaDadosGECF
                    Util.ConfigFile.Gravar("Rede GECF", "Senha", strSenhaPadrao, Util.ConfigFile.file)
            End Select
            'igualamos as senhas criptografadas com as senhas definidas como padrão
            CriptografaSenhaConexao()
        Catch Ex As Exception
            ' A failure while writing the default is only logged. GetSenhaConexao still returns
            ' the default literal for this call.
            Dim clsErro As New claErro
            clsErro.GravaLogErro(Ex, Nothing, "", False)
        End Try
    End Sub

End Class


End Namespace
