Imports System.IO
Imports System.Numerics
Imports System.Security.Cryptography
Imports System.Text

Namespace ClassesMisterChefNet
    ''' <summary>
    ''' Leitura do registro de licença (Licenca.seg), cifra da suíte sobre a ClasseCriptografia
    ''' (SegurancaSelleRio) e assinatura EAD dos arquivos do PAF-ECF.
    ''' </summary>
    Public Class ClasseSegurancaInterna
        Inherits SegurancaMisterChef.ClasseCriptografia

        ' A chave da cifra não vem no código-fonte, como nas demais chamadas a Criptografa da suíte.
        Private Const ChaveInterna As String = "<CRYPTO_KEY>"
        Private Const arqChavePublicaPAF As String = "C:\ms\misterchefnet\ChavePublicaPAF.txt"
        Private Const arqChavePrivadaPAF As String = "C:\ms\misterchefnet\ChavePrivadaPAF.txt"

        Public Function CriptografaMisterChef(ByVal Texto As String, Optional ByVal Criptografar As Boolean = False) As String
            Return Criptografa(Texto, Criptografar, ChaveInterna)
        End Function

        Public Function CriptografaSelleRio(ByVal Texto As String, Optional ByVal Criptografar As Boolean = False) As String
            Return Criptografa(Texto, Criptografar, ChaveInterna)
        End Function

        ''' <summary>
        ''' Registro de licença decifrado; "" sem arquivo de licença; texto iniciado por "Erro" se não
        ''' puder ser lido.
        ''' </summary>
        Public Function VerificaSeguranca() As String
            Try
                If Not File.Exists(Configuracoes.Config.arqLicenca) Then Return ""
                Dim Registro As String = CriptografaMisterChef(File.ReadAllText(Configuracoes.Config.arqLicenca).Trim, False)
                If Registro = "" Then Return "Erro ao ler o arquivo de licença !"
                Return Registro
            Catch ex As Exception
                Return "Erro ao ler o arquivo de licença: " & ex.Message
            End Try
        End Function

        ''' <summary>
        ''' Perfil e itens de requisitos do PAF-ECF (PafPefReq.seg, conjunto de dados em XML cifrado);
        ''' sem o arquivo, um conjunto vazio.
        ''' </summary>
        Public Function VerificaSegurancaPafRequisitos() As DataSet
            Dim dsRequisitos As New DataSet
            Try
                If File.Exists(Configuracoes.Config.arqPafPerfRequisitos) Then
                    dsRequisitos.ReadXml(New StringReader(CriptografaMisterChef(File.ReadAllText(Configuracoes.Config.arqPafPerfRequisitos).Trim, False)))
                End If
            Catch ex As Exception
                dsRequisitos = New DataSet
            End Try
            Return dsRequisitos
        End Function

        ''' <summary>Módulo RSA do PAF-ECF em hexadecimal (ChavePublicaPAF.txt); "" sem o arquivo.</summary>
        Public ReadOnly Property PublicKeyPAF As String
            Get
                Return LeChavePAF(arqChavePublicaPAF)
            End Get
        End Property

        ''' <summary>Expoente privado RSA do PAF-ECF em hexadecimal (ChavePrivadaPAF.txt); "" sem o arquivo.</summary>
        Public ReadOnly Property PrivateKeyPAF As String
            Get
                Return LeChavePAF(arqChavePrivadaPAF)
            End Get
        End Property

        ''' <summary>
        ''' Acrescenta ao arquivo o registro EAD: assinatura RSA (PKCS#1, MD5) do conteúdo anterior.
        ''' Retorna "" ou a mensagem de erro.
        ''' </summary>
        Public Function PAFGeraEAD(ByVal Arquivo As String) As String
            Try
                Dim Conteudo As String = File.ReadAllText(Arquivo, Encoding.Default)
                If Conteudo <> "" AndAlso Not Conteudo.EndsWith(vbLf) Then Conteudo &= vbCrLf
                Dim Assinatura As String = AssinaPAF(Encoding.Default.GetBytes(Conteudo))
                If Assinatura = "" Then Return "Erro: chaves do PAF-ECF não configuradas."
                File.WriteAllText(Arquivo, Conteudo & "EAD" & Assinatura, Encoding.Default)
                Return ""
            Catch ex As Exception
                Return "Erro ao gerar o EAD do arquivo " & Arquivo & ": " & ex.Message
            End Try
        End Function

        ''' <summary>
        ''' Grava em ArquivoTexto o registro EAD que assina o arquivo binário ArquivoOrigem.
        ''' </summary>
        Public Function PAFGeraArquivoTextoAssinado(ByVal ArquivoOrigem As String, ByVal ArquivoTexto As String) As String
            Try
                Dim Assinatura As String = AssinaPAF(File.ReadAllBytes(ArquivoOrigem))
                If Assinatura = "" Then Return "Erro: chaves do PAF-ECF não configuradas."
                File.WriteAllText(ArquivoTexto, "EAD" & Assinatura, Encoding.Default)
                Return ""
            Catch ex As Exception
                Return "Erro ao assinar o arquivo " & ArquivoOrigem & ": " & ex.Message
            End Try
        End Function

        Private Function LeChavePAF(ByVal Arquivo As String) As String
            If Not File.Exists(Arquivo) Then Return ""
            Return File.ReadAllText(Arquivo).Trim
        End Function

        Private Function AssinaPAF(ByVal Dados As Byte()) As String
            Dim Modulo As String = PublicKeyPAF
            Dim Expoente As String = PrivateKeyPAF
            If Modulo = "" Or Expoente = "" Then Return ""
            Dim n As BigInteger = BigInteger.Parse("0" & Modulo, Globalization.NumberStyles.HexNumber)
            Dim d As BigInteger = BigInteger.Parse("0" & Expoente, Globalization.NumberStyles.HexNumber)
            Dim Tamanho As Integer = (Modulo.TrimStart("0"c).Length + 1) \ 2
            ' DigestInfo do MD5 (PKCS#1 v1.5): 00 01 FF..FF 00 prefixo hash
            Dim Prefixo As Byte() = {&H30, &H20, &H30, &HC, &H6, &H8, &H2A, &H86, &H48, &H86, &HF7, &HD, &H2, &H5, &H5, &H0, &H4, &H10}
            Dim Hash As Byte() = MD5.Create().ComputeHash(Dados)
            Dim Bloco(Tamanho - 1) As Byte
            Bloco(1) = 1
            For i As Integer = 2 To Tamanho - Prefixo.Length - Hash.Length - 2
                Bloco(i) = &HFF
            Next
            Prefixo.CopyTo(Bloco, Tamanho - Prefixo.Length - Hash.Length)
            Hash.CopyTo(Bloco, Tamanho - Hash.Length)
            Dim m As New BigInteger(Bloco.Reverse().Concat({CByte(0)}).ToArray())
            Dim s As Byte() = BigInteger.ModPow(m, d, n).ToByteArray().Reverse().SkipWhile(Function(b) b = 0).ToArray()
            Return New String("0"c, 2 * (Tamanho - s.Length)) & BitConverter.ToString(s).Replace("-", "")
        End Function
    End Class
End Namespace
