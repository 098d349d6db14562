' Helpers for a point-of-sale system that issue stored-procedure calls, check dining tables and
' age, name and decode fiscal-printer files, format text, and share a local folder over the
' network. The fiscal-file helpers pair up: MontaNomeArquivoCotepe encodes day, month and year as
' single characters through ConverteDiaMesAnoCotepe, and CotepeArquivoDiaMesAno turns such
' characters back into a "dd/mm/yy" string. CompartilhaPath must run before QshareFolder, because
' it creates the folder and sets its NTFS rights before the share is made. Most errors are shown
' in a message box or written to the error log rather than thrown to the caller.
Imports System
Imports System.IO
Imports System.IO.Ports
Imports System.Management
Imports System.Net.Mail
Imports System.Web.Security
Imports System.Windows.Forms
Imports Classes
Imports ClassesSelleRioNet.BancoDados.Util
Imports ClassesSelleRioNet.BancoDeDados
Imports ClassesSelleRioNet.Funcoes
Imports ClassesSelleRioNet.Funcoes.ECF

Imports ClassesSelleRioNet.Funcoes.Emissor_Eletronico

Imports Microsoft.Win32
Imports Util
Imports Util.Conversoes

Imports System.Security.AccessControl
Imports System.Security.Principal

Namespace ClassesMisterChefNet
    Partial Public Class ClasseFuncoesGerais


        ''' <summary>
        ''' Returns the result of the Entrega_Impresso_Fiscal_Update call, or False if building or
        ''' running it throws, in which case the message is also shown to the user.
        ''' </summary>
        Function EntregaImpressoFiscalUpdate(ByVal StringConnR As String, ByVal Cupom As String, Optional ByVal ImpressoFiscal As Boolean = False, Optional ByVal Web As Boolean = False) As Boolean

            EntregaImpressoFiscalUpdate = False

            Try

                Dim SQL As String = "Execute Entrega_Impresso_Fiscal_Update "

                ' Cupom and ImpressoFiscal are put straight into the SQL text after going through
                ' the Converters helpers, so those helpers decide quoting and how empty values
                ' look.
                SQL = SQL & Converters.crtNumero(Cupom)

                SQL = SQL & "," & Converters.crtBooleano(ImpressoFiscal)

                If DBUtil.QueryExecuteBD(StringConnR, SQL, Web, True, False) Then
                    EntregaImpressoFiscalUpdate = True
                Else
                    EntregaImpressoFiscalUpdate = False
                End If

            Catch ex As Exception
                MsgBox(ex.Message)
            End Try

        End Function

        ''' <summary>
        ''' Returns only the file name, with no folder, of a file in Caminho whose name contains
        ''' Arquivo anywhere, or an empty string when nothing matches; a missing folder makes
        ''' GetFiles throw to the caller.
        ''' </summary>
        Public Function ProcuraArquivoNoCaminho(ByVal Caminho As String, ByVal Arquivo As String) As String
            Dim NomeEncontrado As String
            Dim arq As System.IO.FileInfo
            Dim dirs As System.IO.DirectoryInfo

            NomeEncontrado = ""
            dirs = New System.IO.DirectoryInfo(Caminho)
            ' When several files match, each one overwrites the last, so the name returned is the
            ' last one GetFiles lists.
            For Each arq In dirs.GetFiles("*" & Arquivo & "*")
                NomeEncontrado = arq.Name
            Next

            ProcuraArquivoNoCaminho = NomeEncontrado
        End Function


        ''' <summary>
        ''' Only "DARUMA 600" and "EPSON" set a value; every other model listed, any unknown model,
        ''' and any Data that CDate cannot parse all return Nothing.
        ''' </summary>
        Function MontaNomeArquivoCotepe(ByVal MarcaECF As String, ByVal SerieECF As String, ByVal ModeloECF As String, ByVal Data As String) As String

            Dim Retorno As String = Nothing
            Dim strAno As String
            Dim strDia As String
            Dim strMes As String
            Try
                strDia = ConverteDiaMesAnoCotepe(CDate(Data).Day)
                strMes = ConverteDiaMesAnoCotepe(CDate(Data).Month)
                ' Only the last two digits of the year are encoded, so a year ending in 24 becomes
                ' 24 and then the letter "O".
                strAno = ConverteDiaMesAnoCotepe(CInt(Microsoft.VisualBasic.Right(CDate(Data).Year, 2)))

                Select Case ModeloECF
                    Case "AFRAC"
                    Case "DARUMA 345"
                    Case "DARUMA 600"
                        Retorno = strDia & strMes & strAno
                    Case "DARUMA318"
                    Case "BEMATECH MP20", "BEMATECH MP25"
                    Case "BEMATECH MP2000"
                    Case "BEMATECH RESTAURANTE"
                    Case "BEMATECH MP4200"

                    Case "EPSON"
                        ' For example, day 25, month 12 and a year ending in 24 encode as "P", "C"
                        ' and "O", giving MarcaECF, the last six characters of SerieECF, then
                        ' ".PCO".
                        Retorno = MarcaECF & Right(SerieECF, 6) & "." & strDia & strMes & strAno

                    Case "SWEDA MFD"
                    Case "ZPM"
                    Case "ELGIN LOGGER"
                End Select
            Catch ex As Exception
                MsgBox(ex.Message)

            End Try
            Return Retorno
        End Function

        ''' <summary>
        ''' Encodes 0 to 9 as that digit and 10 and above as letters from "A", so 10 gives "A", 12
        ''' gives "C" and 31 gives "V"; negative values return an empty string.
        ''' </summary>
        Function ConverteDiaMesAnoCotepe(ByVal Data As Integer) As String
            Dim Retorno As String = ""
            Select Case Data
                Case 0, 1, 2, 3, 4, 5, 6, 7, 8, 9
                    Retorno = CStr(Data)
                Case Is > 9
                    Data = Data - 10
                    Retorno = Chr(65 + Data)
            End Select

            Return Retorno
        End Function

        ''' <summary>
        ''' Reads characters 2, 3 and 4 of Texto as day, month and year; for example "X123" gives
        ''' "01/02/03".
        ''' </summary>
        Function CotepeArquivoDiaMesAno(ByVal Texto As String) As String
            Dim Retorno As String = Nothing
            Dim Dia As String
            Dim Mes As String
            Dim Ano As String
            Try
                Dia = Mid(Texto, 2, 1)
                Mes = Mid(Texto, 3, 1)
                Ano = Mid(Texto, 4, 1)


                Select Case Dia
                    Case 0, 1, 2, 3, 4, 5, 6, 7, 8, 9
                        ' Digits are padded to two places with the "00" format; the letter
                        ' branches below undo ConverteDiaMesAnoCotepe by taking the character code
                        ' minus 65, plus 10, and add no padding.
                        Retorno = Retorno & Converters.CDbl2(Dia).ToString("00")
                    Case Else

                        Dia = Asc(Dia) - 65
                        Retorno = Retorno & Converters.CDbl2(Dia) + 10
                End Select

                Select Case Mes
                    Case 0, 1, 2, 3, 4, 5, 6, 7, 8, 9
                        Retorno = Retorno & "/" & Converters.CDbl2(Mes).ToString("00")
                    Case Else
                        Mes = Asc(Mes) - 65
                        Retorno = Retorno & "/" & (Converters.CDbl2(Mes) + 10)
                End Select

                Select Case Ano
                    Case 0, 1, 2, 3, 4, 5, 6, 7, 8, 9
                        Retorno = Retorno & "/" & Converters.CDbl2(Ano).ToString("00")
                    Case Else
                        Ano = Asc(Ano) - 65
                        Retorno = Retorno & "/" & (Converters.CDbl2(Ano) + 10)
                End Select
            Catch ex As Exception
                MsgBox(ex.Message)
            End Try
            Return Retorno
        End Function


        ''' <summary>
        ''' Compares whole years first, then months, then days, so the result is True only while the
        ''' 18th birthday has not yet arrived on Hoje.
        ''' </summary>
        Function VerificaMenorIdade(ByVal Dia As String, ByVal Hoje As String) As Boolean
            Dim Retorno As Boolean = False
            Try
                If Converters.CDbl2(Year(CDate(Hoje))) - Converters.CDbl2(Year(CDate(Dia))) < 18 Then
                    Retorno = True
                ElseIf Converters.CDbl2(Year(CDate(Hoje))) - Converters.CDbl2(Year(CDate(Dia))) > 18 Then
                    Retorno = False
                ElseIf Converters.CDbl2(Month(CDate(Hoje))) - Converters.CDbl2(Month(CDate(Dia))) > 0 Then
                    Retorno = False
                ElseIf Converters.CDbl2(Month(CDate(Hoje))) - Converters.CDbl2(Month(CDate(Dia))) < 0 Then
                    Retorno = True
                ElseIf Converters.CDbl2(DateAndTime.Day(CDate(Hoje))) - Converters.CDbl2(DateAndTime.Day(CDate(Dia))) < 0 Then
                    Retorno = True
                Else
                    Retorno = False
                End If
            Catch ex As Exception
                MsgBox(ex.Message)
            End Try
            Return Retorno
        End Function

        ''' <summary>
        ''' Uppercases the first character and each character that follows a space, and lowercases
        ''' the rest, so "RUA DAS FLORES" becomes "Rua Das Flores".
        ''' </summary>
        Function TextoPrimeiraUPPER(ByVal Texto As String) As String
            Dim TextoReturn As String = Nullo
            Dim intCont As Integer
            Try
                If Texto.Length > 1 Then
                    TextoReturn = UCase(Mid(Texto, 1, 1)) & LCase(Mid(Texto, 2, Texto.Length - 1))
                    intCont = 2
                    ' The scan stops before the last position, and on finding a space it moves
                    ' intCont onto the next character before uppercasing it, so that character is
                    ' not checked again.
                    Do While intCont < TextoReturn.Length()
                        If Mid(TextoReturn, intCont, 1) = Space(1) Then
                            intCont = intCont + 1
                            TextoReturn = Mid(TextoReturn, 1, intCont - 1) & UCase(Mid(TextoReturn, intCont, 1)) & Mid(TextoReturn, intCont + 1, Len(TextoReturn) - intCont)
                        End If
                        If intCont = 0 Then
                            intCont = 1
                        Else
                            intCont = intCont + 1
                        End If
                    Loop
                ElseIf Texto.Length = 0 Then
                    TextoReturn = Texto
                ElseIf Texto.Length = 1 Then
                    TextoReturn = UCase(Mid(Texto, 1, 1))
                End If
            Catch ex As Exception
                ' Any exception, such as Texto being Nothing, returns the input unchanged.
                TextoReturn = Texto
            End Try
            Return TextoReturn

        End Function

        ''' <summary>
        ''' Creates a disk share through WMI's Win32_Share class and then replaces its share
        ''' permissions with a single allow entry for the Everyone SID.
        ''' </summary>
        Private Sub QshareFolder(ByVal Caminho As String, ByVal NomeCompartilhamento As String, ByVal Descricao As String)

            Try

                Dim Maquina As Management.ManagementClass
                Maquina = New Management.ManagementClass("Win32_Share")

                Dim Path As ManagementBaseObject = Maquina.GetMethodParameters("Create")
                Path.Item("Description") = Descricao
                Path.Item("Name") = NomeCompartilhamento
                Path.Item("Path") = Caminho
                Path.Item("Type") = 0 'Define como disco
                Path.Item("MaximumAllowed") = Nothing
                Path.Item("Password") = Nothing
                Path.Item("Access") = Nothing

                ' The Create result is not read, so the permission step below runs whether this
                ' call made the share or the name already existed.
                Dim ResultManagBaseObj As Management.ManagementBaseObject = Maquina.InvokeMethod("Create", Path, Nothing)

                'permissões
                Dim SID As SecurityIdentifier = New SecurityIdentifier(WellKnownSidType.WorldSid, Nothing)
                ' Win32_Trustee expects the SID as a byte array, so the well-known SID is copied
                ' into a buffer of exactly its binary length.
                Dim bSID As Byte() = New Byte(SID.BinaryLength - 1) {}
                SID.GetBinaryForm(bSID, 0)

                Dim Para As Management.ManagementClass
                Para = New Management.ManagementClass(New System.Management.ManagementPath("Win32_Trustee"), Nothing)
                Para.Item("SID") = bSID

                Dim Ace As Management.ManagementClass
                Ace = New Management.ManagementClass(New System.Management.ManagementPath("Win32_Ace"), Nothing)
                ' Change (read, write, delete), without changing permissions or ownership.
                Ace("AccessMask") = 1245631
                Ace("AceFlags") = AceFlags.ObjectInherit Or AceFlags.ContainerInherit
                Ace("AceType") = AceType.AccessAllowed
                Ace("Trustee") = Para

                'criamos uma nova definição do usuário. Nossa permissão.
                Dim SecurityDescriptor As Management.ManagementClass
                SecurityDescriptor = New Management.ManagementClass(New System.Management.ManagementPath("Win32_SecurityDescriptor"), Nothing)
                ' A ControlFlags value of 4 marks the descriptor as having a DACL, without which
                ' the ACE list would not be applied.
                SecurityDescriptor.Item("ControlFlags") = 4
                SecurityDescriptor.Item("DACL") = New Object() {Ace}

                'Agora vamos pegar o compartilhamento acima e vamos nele passar nossa nova permissão.

                Dim Share As Management.ManagementObject
                Share = New Management.ManagementObject(Maquina.Path.ToString() + ".Name='" & NomeCompartilhamento & "'")
                ' Int32.MaxValue is passed as the maximum number of connections to the share.
                Share.InvokeMethod("SetShareInfo", New Object() {Int32.MaxValue, Descricao, SecurityDescriptor})
            Catch ex As Exception
                cErro.GravaLogErro(ex, Me, ex.ToString(), True)

            End Try

        End Sub

        ''' <summary>
        ''' Ensures the folder exists before its access rules are read, because GetAccessControl
        ''' needs a real directory.
        ''' </summary>
        Sub CompartilhaPath(ByVal Caminho As String, ByVal NomeCompartilhamento As String)
            Try

                If Directory.Exists(Caminho) = False Then
                    Directory.CreateDirectory(Caminho)
                End If

                Dim SID As SecurityIdentifier = New SecurityIdentifier(WellKnownSidType.WorldSid, Nothing)

                Dim DirInfo As DirectoryInfo = New DirectoryInfo(Caminho)
                Dim DirSec As DirectorySecurity = DirInfo.GetAccessControl

                ' Grants Everyone the right to change the folder's data (read, write, delete), not its
                ' permissions or owner, inherited by subfolders and files, before the network share is
                ' created.
                DirSec.AddAccessRule(New FileSystemAccessRule(SID, FileSystemRights.Modify, InheritanceFlags.ContainerInherit Or InheritanceFlags.ObjectInherit, PropagationFlags.None, AccessControlType.Allow))

                DirInfo.SetAccessControl(DirSec)

                If Not DirInfo Is Nothing Then
                    Me.QshareFolder(Caminho, NomeCompartilhamento, "")
                End If

            Catch ex As Exception
                cErro.GravaLogErro(ex, Me, ex.ToString(), True)

            End Try
        End Sub


        Function ValidaEmAberto(ByVal StringConexao As String, ByVal mEsa As String) As Boolean
            Dim Retorno As Boolean = False
            Try
                ' The lookup asks for the highest [Contador Inteiros] in [Movimentação] for the
                ' table number; a failed lookup gives False.
                If ProcuraCampoBD1("Contador", StringConexao, "SELECT MAX([Contador Inteiros]) As [Contador] FROM [Movimentação] WHERE [Mesa] = " & Converters.C_numCampo(mEsa, False), False, True) = False Then
                    Retorno = False
                ElseIf Converters.C_dblCampo(Retorno1) <> 0 Then
                    Retorno = True
                Else
                    Retorno = False
                End If
            Catch ex As Exception
                MsgBox(ex.Message)
            End Try
            Return Retorno
        End Function

        ''' <summary>
        ''' Checks the parent folder before its Enviados subfolder and returns True only when
        ''' neither call throws; on an error it shows and logs the message and returns False.
        ''' </summary>
        Function VerificaDiretorioXML() As Boolean
            VerificaDiretorioXML = False
            Try
                VerificaDiretorio("C:\Ms\SelleRioNet\Dados\XML")
                VerificaDiretorio("C:\Ms\SelleRioNet\Dados\XML\Enviados")
                VerificaDiretorioXML = True
            Catch ex As Exception
                MontaMsgErro(ex.Message, True)
                MontaInsertErro(ex.Message)
            End Try
        End Function


        ''' <summary>
        ''' Records when caixa XML was sent, for a store and whether weekly, through a stored
        ''' procedure; the date, flag and number go through Converters formatters before being
        ''' joined into the SQL text.
        ''' </summary>
        Function CaixaXMLEnviadoInsert(ByVal Conn As String, ByVal dtEnvio As String, ByVal Weekly As Boolean, ByVal Loja As String) As Boolean
            CaixaXMLEnviadoInsert = False
            Try
                Dim SQL As String = "Execute Caixa_XML_Enviado_Insert "
                SQL = SQL & Converters.Formata_Data_Dados_ST(dtEnvio)
                SQL = SQL & "," & Converters.Formata_Booelano_Dados(Weekly)
                SQL = SQL & "," & Converters.Formata_Numerico_Dados(Loja)

                ' A False from InserirAtualizaRegistro ends the function with False; an exception
                ' leaves the default False after the message is shown and logged.
                If InserirAtualizaRegistro(Conn, SQL, False) Then
                    CaixaXMLEnviadoInsert = True
                Else
                    CaixaXMLEnviadoInsert = False
                    Exit Function
                End If

                Return True

            Catch ex As Exception
                MontaMsgErro(ex.Message, True)
                MontaInsertErro(ex.Message)
            End Try
        End Function


    End Class
End Namespace
