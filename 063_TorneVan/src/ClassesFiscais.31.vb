' Sends fiscal printer (ECF) work to a vendor-specific helper chosen by the model string, so
' callers never touch a vendor API directly. Two checks cover the Z reduction: whether the current
' COO differs from the COO of the last Z reduction, and whether a Z reduction was already issued
' today, which an ini setting can switch off. The other routines reapply Bematech parameters and
' rebuild the local payment-method table for one printer serial from what the printer reports.
' Models not listed in a Select, such as "G-ECF", run no vendor code.
Imports System.Drawing.Imaging

Imports ClassesMisterChefNet.Configuracoes
Imports ClassesMisterChefNet.BancoDados.Util.DBUtil
Imports ClassesMisterChefNet.BancoDados
Imports ClassesMisterChefNet.BancoDados.Vendas
Imports ClassesMisterChefNet.BancoDados.Acesso
Imports ClassesMisterChefNet.BancoDados.Sistema
Imports Util.Conversoes
Imports Util.Conversoes.Converters
Imports Util.Texto
Imports Util.DadosDescriptografados
Imports Util.Registro
Imports SegurancaMisterChef

Imports System.Security
Imports System.Data.SqlClient
Imports ClassesMisterChefNet.MichefMobile.Novo.Modelos
Imports System.Collections.Generic

Partial Public Class ClassesFiscais


#Region "Declaraões"

#End Region

#Region "Verificações"

    ''' <summary>
    ''' Returns True when the COO differs from the last Z reduction's COO, and also whenever a read
    ''' fails or the model is EPSON, SWEDA MFD or ELGIN LOGGER.
    ''' </summary>
    Public Function ChecaDiferencaCOOReducaoZ(ByVal ModeloECF As String) As Boolean

        Dim cooRz As String = String.Empty
        Dim cooUltimaRz As String = String.Empty

        Try

            Select Case ModeloECF
                Case "G-ECF"

                Case "BEMATECH MP20", "BEMATECH MP25", "BEMATECH MP2000", "BEMATECH MP4000", "BEMATECH MP4200", "BEMATECH RESTAURANTE"
                    ' A failed read counts as a difference, so the caller takes the cautious path.
                    If Not _ecfBema.BematechChecaCOOECF(False, True) Then Return True
                    ' The COO is read from ExibeRetorno just after the check succeeds and before
                    ' the second call is made.
                    cooRz = _ecfBema.ExibeRetorno
                    If Not _ecfBema.BematechVerificaCOOUltimaReducaoZ(ModeloECF) Then Return True
                    cooUltimaRz = _ecfBema.ExibeRetorno

                Case "DARUMA 345", "DARUMA 600"
                    If Not DARUMA32.DarumaChecaCOOECF(True) Then Return True
                    cooRz = DARUMA32.ExibeRetorno
                    If Not DARUMA32.DarumaVerificaCOOUltimaReducaoZ() Then Return True
                    cooUltimaRz = DARUMA32.ExibeRetorno

                Case "EPSON"
                    Return True

                Case "SWEDA MFD"
                    Return True

                Case "ELGIN LOGGER"
                    Return True

            End Select

            ' The values are compared as numbers, so zero padding does not matter: "000123" and
            ' "123" both become 123 and count as equal.
            If CDbl(cooRz) <> CDbl(cooUltimaRz) Then Return True

            Return False

        Catch ex As Exception

            MessageBox.Show("Ocorreu um erro ao verificar a diferença de COO de redução Z." + vbCrLf + _
                            "Erro: " & ex.Message, Config.paf_nome, MessageBoxButtons.OK, MessageBoxIcon.Error)
            ComCLS.cErro.GravaLogErro(ex, Me, "Ocorreu um erro ao verificar a diferença de COO de redução Z.", False)


        End Try

    End Function

    Public Function VerificaJaHouveReducaoZNoDia(ByVal ModeloECF As String) As Boolean

        ' With ChecarZEmitida set to "0" (the default is "1"), Nothing becomes False in a Boolean
        ' function, so the check always reports that no Z reduction was issued.
        If Util.ConfigFile.Ler("ECF", "ChecarZEmitida", "1", "C:\Ms\Misterchefnet\Misterchefnet.ini") = "0" Then Return Nothing

        ' Models not listed here also fall out of the function and return False.
        Select Case ModeloECF

            Case "G-ECF"

            Case "BEMATECH MP20", "BEMATECH MP25", "BEMATECH MP2000", "BEMATECH MP4000", "BEMATECH MP4200", "BEMATECH RESTAURANTE"
                Return _ecfBema.BematechVerificaJaHouveReducaoZNoDia()

            Case "DARUMA 345", "DARUMA 600"
                Return DARUMA32.DarumaVerificaJaHouveReducaoZNoDia()

            Case "EPSON"
                Return ClassesEpson.EpsonVerificaJaHouveReducaoZNoDia()

            Case "SWEDA MFD"
                Return ClassesSweda.SwedaVerificaJaHouveReducaoZNoDia()

            Case "ELGIN LOGGER"
                Return _ecfElgin.ElginVerificaJaHouveReducaoZNoDia()

        End Select

    End Function
    
#End Region

#Region "Outras Funções"

    Public Sub ChecaParametrosBematech(ByVal ModeloECF As String)

        _ecfBema.AlteraParametrizacaoBemaFI32(ModeloECF)

    End Sub

    ''' <summary>
    ''' Replaces every stored payment form for this serial with the list read from the printer, and
    ''' returns True once all rows are written.
    ''' </summary>
    Public Function CarregaFormasPagamentosECF(ByVal ModeloECF As String, ByVal numSerieEcf As String) As Boolean

        Dim formasPagamentos As New List(Of FormasPagamentoEcf)

        Select Case ModeloECF

            ' Here the list stays empty, so the delete below clears this serial's rows and nothing
            ' is inserted.
            Case "G-ECF"

            Case "BEMATECH MP20", "BEMATECH MP25", "BEMATECH MP2000", "BEMATECH MP4000", "BEMATECH MP4200", "BEMATECH RESTAURANTE"
                formasPagamentos = _ecfBema.BematechCarregaFormasPagamento()

            Case "DARUMA 345", "DARUMA 600"
                formasPagamentos = DARUMA32.DarumaCarregaFormasPagamento()

            Case "EPSON"
                formasPagamentos = ClassesEpson.EpsonCarregaFormasPagamento()

            Case "SWEDA MFD"
                formasPagamentos = ClassesSweda.SwedaCarregaFormasPagamento()

            Case "ELGIN LOGGER"
                formasPagamentos = _ecfElgin.ElginCarregaFormasPagamento()

        End Select

        ' The delete runs before the inserts, so running this again does not duplicate rows. For
        ' example, three forms from the printer give one delete and three inserts.
        Dim sqlDeleta As String = String.Format("DELETE FROM [FormasDePagamentoECF] WHERE NumSerieECF = {0}", crtTexto(numSerieEcf))
        QueryExecuteBD(Config.ConexaoDadosLocal, sqlDeleta, Config.TemWEB, True, False)

        For Each forma As FormasPagamentoEcf In formasPagamentos

            Dim sqlInsere As String = "INSERT [FormasDePagamentoECF]([NumSerieECF], [FormaPagamento], [Vinculado], [IndiceFormaPagamento]) " & _
                                      "VALUES({0}, {1}, {2}, {3})"
            ' The trimmed form name goes through ClassesEpson.Meio with 1 and 70 before it is
            ' passed to banco.
            sqlInsere = String.Format(sqlInsere, crtTexto(numSerieEcf), banco(ClassesEpson.Meio(forma.FormaPagamento.Trim, 1, 70), 3, False), crtBooleano(forma.Vinculado), crtTexto(forma.IndiceFormaPagamento))
            QueryExecuteBD(Config.ConexaoDadosLocal, sqlInsere, Config.TemWEB, True, False)

        Next

        Return True

    End Function

#End Region

#Region "Enumeradores"

    Public Enum enumMarcaModeloTipo As Integer
        Marca = 1
        Modelo = 2
        Tipo = 3
    End Enum

    Public Enum enumTipoDownload As Integer
        Data = 1
        COO = 2
        Total = 3
    End Enum

    ' Layout of the fiscal file downloads (TipoLayout): 2 = TDM, the one the SE Z downloads take.
    Public Enum enumTipoGeracao As Integer
        EADSERIE = 2
    End Enum

#End Region

End Class
