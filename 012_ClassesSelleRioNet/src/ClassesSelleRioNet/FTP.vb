' Holds FTP server settings and the fields of one FTP action log record in public fields, and
' moves them between the program's configuration file, the local database's stored procedures and
' callers. ValidaFTP copies settings found in the configuration file into the server table and
' then blanks them in the file. ParametroFTP picks the settings to use: the file first, then the
' table, then built-in defaults. Those two methods keep any exception message in DescricaoErro
' instead of throwing it. GravaLogFTP writes one log row from the log fields, so callers fill
' those first.
Namespace ClassesMisterChefNet
Public Class FTP

    Public Dominio As String
    Public Usuario As String
    Public Senha As String
    Public Porta As Integer
    Public TipoAcao As String
    Public Arquivo As String
    Public DataInicio As DateTime
    Public DataTermino As DateTime
    Public Status As Integer
    Public ErroFtp As String
    Public DescricaoErro As String
    Public Padrao As Boolean

#Region "Métodos"

    ''' <summary>
    ''' Loads the server table through FTP_Filtrar into Dominio, Usuario, Senha and Porta. With
    ''' several rows the last row wins, and a null column leaves its field as it was, so values set
    ''' earlier survive.
    ''' </summary>
    Public Sub PesquisaTabelaFTP()

        Dim dsServidor As DataSet
        Dim sSQL As String
        Dim i As Integer

        sSQL = "Execute [FTP_Filtrar]"
        dsServidor = FTPFlexivel.ComCLS.RetornaDataSet(Configuracoes.Config.ConexaoDadosLocal, sSQL, False, True)

        For i = 0 To dsServidor.Tables(0).Rows.Count - 1
            If Not (IsDBNull(dsServidor.Tables(0).Rows(i).Item("Servidor"))) Then
                Dominio = Convert.ToString(dsServidor.Tables(0).Rows(i).Item("Servidor"))
            End If
            If Not (IsDBNull(dsServidor.Tables(0).Rows(i).Item("Usuario"))) Then
                Usuario = Convert.ToString(dsServidor.Tables(0).Rows(i).Item("Usuario"))
            End If
            If Not (IsDBNull(dsServidor.Tables(0).Rows(i).Item("Senha"))) Then
                Senha = Convert.ToString(dsServidor.Tables(0).Rows(i).Item("Senha"))
            End If
            ' Porta is taken only from a non-null value above zero; null, zero or a negative value
            ' gives 0.
            If (Not (IsDBNull(dsServidor.Tables(0).Rows(i).Item("Porta"))) AndAlso dsServidor.Tables(0).Rows(i).Item("Porta") > 0) Then
                Porta = Convert.ToInt32(dsServidor.Tables(0).Rows(i).Item("Porta").ToString())
            Else
                Porta = 0
            End If
        Next

        If dsServidor IsNot Nothing Then
            dsServidor.Dispose()
        End If

    End Sub

    ''' <summary>
    ''' Sends the six log fields to FTP_GravaLog in this order, which must match the procedure's
    ''' parameters, and returns whether the execution succeeded.
    ''' </summary>
    Public Function GravaLogFTP() As Boolean

        GravaLogFTP = False
        Dim sSQL As String
        Dim Retorno As Boolean

        sSQL = "Execute [FTP_GravaLog] "

        sSQL = sSQL & Util.Numero.banco(TipoAcao, False) & ", "
        sSQL = sSQL & Util.Texto.banco(Arquivo, 0, False) & ", "
        sSQL = sSQL & Util.Data.banco(DataInicio.ToString, False) & ", "
        sSQL = sSQL & Util.Data.banco(DataTermino.ToString, False) & ", "
        sSQL = sSQL & Util.Numero.banco(Status.ToString, False) & ", "
        sSQL = sSQL & Util.Texto.banco(ErroFtp, 0, False)

        Retorno = BancoDados.Util.DBUtil.QueryExecuteBD(Configuracoes.Config.ConexaoDadosLocal, sSQL, False, True, False)
        GravaLogFTP = Retorno

    End Function
    ''' <summary>
    ''' Inserts the current Dominio, Usuario, Senha and Porta through FTP_Inserir and returns
    ''' whether the execution succeeded.
    ''' </summary>
    Public Function GravaTabelaFTP() As Boolean

        GravaTabelaFTP = False
        Dim sSQL As String
        Dim Retorno As Boolean

        sSQL = "Execute [FTP_Inserir] "

        sSQL = sSQL & Util.Texto.banco(Dominio, 0, False) & ", "
        sSQL = sSQL & Util.Texto.banco(Usuario, 3, False) & ", "
        sSQL = sSQL & Util.Texto.banco(Senha, 3, False) & ", "
        sSQL = sSQL & Util.Numero.banco(Porta.ToString, False)

        Retorno = BancoDados.Util.DBUtil.QueryExecuteBD(Configuracoes.Config.ConexaoDadosLocal, sSQL, False, True, False)
        GravaTabelaFTP = Retorno

    End Function
    Public Sub ValidaFTP()

        Dominio = Util.ConfigFile.Ler("FTP", "Site", "", Util.ConfigFile.file)
        Usuario = Util.ConfigFile.Ler("FTP", "Usuario", "", Util.ConfigFile.file)
        Senha = Util.ConfigFile.Ler("FTP", "Senha", "", Util.ConfigFile.file)

        Try
            'Verifica se é primeira vez que a maquina está rodando e caso esteja, realiza a gravação na tabela de servidores
            If Dominio <> "" Or Usuario <> "" Or Senha <> "" Then
                ' If the insert fails, the file entries are kept, so the next call tries the
                ' migration again. If any one of the three values is filled, all three are
                ' inserted, even the empty ones.
                If Not GravaTabelaFTP() Then
                    Exit Sub
                Else
                    'Caso grave com sucesso assume que ja migrou os parametros de configuração e zera os registros nas config
                    Call Util.ConfigFile.Gravar("FTP", "Site", "", Util.ConfigFile.file)
                    Call Util.ConfigFile.Gravar("FTP", "Usuario", "", Util.ConfigFile.file)
                    Call Util.ConfigFile.Gravar("FTP", "Senha", "", Util.ConfigFile.file)
                End If
            End If

        Catch ex As Exception
            DescricaoErro = ex.Message
        End Try

    End Sub

    ''' <summary>
    ''' The file wins as soon as any one of its three entries is non-empty, even if the others are
    ''' empty. Only when all three are empty is the table read, and only when that also leaves all
    ''' three empty are the defaults used with Padrao True.
    ''' </summary>
    Public Sub ParametroFTP()

        Dominio = Util.ConfigFile.Ler("FTP", "Site", "", Util.ConfigFile.file)
        Usuario = Util.ConfigFile.Ler("FTP", "Usuario", "", Util.ConfigFile.file)
        Senha = Util.ConfigFile.Ler("FTP", "Senha", "", Util.ConfigFile.file)
        Padrao = False

        Try
            If Dominio <> "" Or Usuario <> "" Or Senha <> "" Then
                Exit Sub
            Else
                'Se não houver servidores definidos, utiliza-se os padrões do sistema
                Call PesquisaTabelaFTP()
                ' When the table has no rows or only null columns, PesquisaTabelaFTP changes
                ' nothing. The empty values read from the file then reach this test unchanged.
                If Dominio = "" And Usuario = "" And Senha = "" Then
                    Dominio = "ftp.servidor-padrao.example"
                    Usuario = "usuario.ftp"
                    Senha = "<SENHA_FTP>"
                    Padrao = True
                End If
            End If
        Catch ex As Exception
            DescricaoErro = ex.Message
        End Try

    End Sub

#End Region

End Class
End Namespace
