' On its first activation the form runs a one-time setup and then ends the program. It reads the
' connection settings from an INI file and builds a connection string. It then reads the system
' version and the ECF model from the database. When the model contains "DARUMA 600", it runs the
' Daruma setup chain in order: XML creation, XML parameter patch, registry changes, then the
' application message. The chain stops at the first step that returns False and shows a message
' box.
Imports System.Drawing.Printing
Imports System.Windows.Forms
Imports System.Runtime.Serialization.Formatters.Binary
Imports ClassesMisterChefNet.ClasseFuncoesGerais
Imports System.Data
Imports System.Data.SqlClient
Imports System.Math


Public Class Form1

    Public Sub New()
        MyBase.New()

        'This call is required by the Windows Form Designer.
        InitializeComponent()

        'Add any initialization after the InitializeComponent() call

    End Sub

    Dim mRet As Boolean
    Dim MErr As String = ""

    Private Sub Form1_Load(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles MyBase.Load
        ' Resets the activation counter so that only the first Activated event triggers
        ' IniciaPrograma.
        gControleTela = 0
    End Sub

    Private Sub IniciaPrograma()
        Dim mCls As ClassesMisterChefNet.ClasseFuncoesGerais
        mCls = New ClassesMisterChefNet.ClasseFuncoesGerais

        ' All three settings come from the same fixed INI path; the server defaults to this
        ' machine's name when the key is missing.
        ServidorDadosLocal = LeDadoArquivoIni("Rede Local", "Servidor", ConsultaNomePC, "C:\Ms\MisterChefNet\Misterchefnet.ini")
        BancoDadosLocal = LeDadoArquivoIni("Rede Local", "Banco", "MISTERCHEFNET", "C:\Ms\MisterChefNet\Misterchefnet.ini")
        UsuarioDadosLocal = LeDadoArquivoIni("Rede Local", "Usuario", "sa", "C:\Ms\MisterChefNet\Misterchefnet.ini")
        SenhaDadosLocal = mCls.SenhaDadosLocal
        ' The two database queries below read this string, so it must be built before
        ' VersaoSistema and ModeloECF run.
        ConexaoDadosLocal = "data source=" & ServidorDadosLocal & ";database=" & BancoDadosLocal & "; UID=" & UsuarioDadosLocal & "; pwd=" & SenhaDadosLocal & ";Pooling = false;"

        Dim mModelo As String
        ' Must run before DarumaAlteraMensagemAplicativo, which prints gVersaoSistema; it also
        ' feeds the window title.
        gVersaoSistema = VersaoSistema()

        Me.Text = "MisterChef .net - " & gVersaoSistema & " Configuração Pontual para Daruma FW"

        mModelo = ModeloECF()

        ' Binary comparison is case-sensitive, so "Daruma 600" would not match. When the lookup
        ' failed and returned "", InStr gives 0 and no Daruma setup runs.
        If InStr(mModelo, "DARUMA 600", CompareMethod.Binary) <> 0 Then
            ' Each step runs only after the previous one returns True, so the registry and message
            ' are never changed when the XML patch fails.
            mRet = DarumaInicializaFrameworkXML()
            If mRet = False Then
                MsgBox("Falha na Inicialização da DarumaFramework (criação do XML)", MsgBoxStyle.Exclamation, Nothing)
            Else
                mRet = DARUMA32.DarumaGravaParametroXML(MErr)
                If mRet = False Then
                    MsgBox("Falha ao gravar parametro <ControleAutomatico> no DarumaFramework.dll." & vbCrLf & vbCrLf & MErr, MsgBoxStyle.Exclamation, Nothing)
                Else
                    mRet = DarumaAlteraRegistry()
                    If mRet = False Then
                        MsgBox("Falha na Alteração do Registry Windows referente a ECF Daruma.", MsgBoxStyle.Exclamation, Nothing)
                    Else
                        mRet = DarumaAlteraMensagemAplicativo()
                        If mRet = False Then
                            MsgBox("Falha na Alteração da Mensagem Aplicativo Fiscal.", MsgBoxStyle.Exclamation, Nothing)
                        End If
                    End If
                End If
            End If

        End If

        ' End stops the process right after closing, whatever the setup result, so the program
        ' runs exactly once per launch.
        Me.Close()
        End
    End Sub

    Private Function ModeloECF() As String
        Dim d_Conn As SqlConnection = New SqlConnection
        Dim d_Comm As SqlCommand = New SqlCommand
        Dim Dat As SqlDataAdapter = New SqlDataAdapter
        Dim ds As DataSet = New DataSet

        Dim mGrupo As String = ""

        Try
            d_Conn.ConnectionString = ConexaoDadosLocal
            d_Comm.Connection = d_Conn
            d_Comm.CommandText = " SELECT [Modelo ECF]  FROM [Configurações Periféricos] "
            ' A timeout of 0 makes the query wait indefinitely instead of failing after the
            ' default 30 seconds.
            d_Comm.CommandTimeout = 0
            Dat.SelectCommand = d_Comm
            Dat.Fill(ds)

            ' Only the first row is used; an empty table or a NULL value leaves the result as "".
            If ds.Tables(0).Rows.Count <> 0 Then
                If IsDBNull(ds.Tables(0).Rows(0).Item("Modelo ECF")) = False Then
                    mGrupo = Trim(Convert.ToString(ds.Tables(0).Rows(0).Item("Modelo ECF")))
                End If
            End If
            ds.Dispose()
            Dat.Dispose()
            d_Comm.Dispose()
            d_Conn.Dispose()
        Catch ex As Exception
            ' On any error the model stays "", so IniciaPrograma skips the Daruma setup.
            MsgBox(ex.Message)
        End Try

        Return mGrupo

    End Function

    Private Function VersaoSistema() As String
        Dim d_Conn As SqlConnection = New SqlConnection
        Dim d_Comm As SqlCommand = New SqlCommand
        Dim Dat As SqlDataAdapter = New SqlDataAdapter
        Dim ds As DataSet = New DataSet

        Dim mGrupo As String = ""

        Try
            d_Conn.ConnectionString = ConexaoDadosLocal
            d_Comm.Connection = d_Conn
            d_Comm.CommandText = " SELECT [Versão Sistema] FROM [Configurações Geral] "
            d_Comm.CommandTimeout = 0
            Dat.SelectCommand = d_Comm
            Dat.Fill(ds)

            If ds.Tables(0).Rows.Count <> 0 Then
                If IsDBNull(ds.Tables(0).Rows(0).Item("Versão Sistema")) = False Then
                    mGrupo = Trim(Convert.ToString(ds.Tables(0).Rows(0).Item("Versão Sistema")))
                End If
            End If
            ds.Dispose()
            Dat.Dispose()
            d_Comm.Dispose()
            d_Conn.Dispose()
        Catch ex As Exception
            ' On any error the version stays "", and the title and ECF message then carry no
            ' version text.
            MsgBox(ex.Message)
        End Try

        Return mGrupo

    End Function

    Private Sub Form1_Activated(ByVal sender As Object, ByVal e As System.EventArgs) Handles MyBase.Activated

        ' Activated fires each time the form regains focus; counting makes the setup run only on
        ' the first activation.
        gControleTela = gControleTela + 1

        If gControleTela = 1 Then

            IniciaPrograma()
            FrmEvento()

        End If

    End Sub
End Class
