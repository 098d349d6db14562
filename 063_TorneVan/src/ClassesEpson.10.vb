' Wraps the Epson fiscal-printer library routines used by this point-of-sale program: memory
' downloads, journal and reduction state, clock and movement dates, owner and printer data,
' non-fiscal receipts, card voucher printing and the payment table. Most routines leave the
' library status in the shared iRET, and a nonzero status is turned into an error text by
' EpsonRetornoECF; the shared ErroLeve flag then decides whether the failure still counts as
' success. Data comes back through ByRef arguments or the shared EpsonRetornoTexto, not through
' the Boolean result. Each call first fills a fixed-width buffer with spaces, and fields are then
' cut from fixed positions in it.
Imports ECF.Bematech.ClassesBematech
Imports ECF.Epson.ClassesEpson
Imports ECF.Sweda.ClassesSweda
Imports MisterNetECF.ClassesAlignment
Imports MisterNetECF.ClassesCompania
Imports MisterNetECF.ClassesFarm
Imports MisterNetECF.ClassesNaturai
Imports MisterNetECF.ClassesSS_ViaLattes
Imports System.IO
Imports System.Runtime.InteropServices
Imports System.Security.Permissions
Imports nsUtil
Imports System.Reflection
Imports ClassesMisterChefNet
Imports ClassesMisterChefNet.ClassesRegistroPafEcf
Partial Module ClassesEpson


    ''' <summary>
    ''' Downloads fiscal memory data for a date range into a text file, signs it with PAFGeraEAD and
    ''' copies it into the program folder. Returns True when the download and file check pass, or
    ''' when the library failure is classed as light.
    ''' </summary>
    Public Function EpsonArquivoTipoE(ByVal Data1ECF As String, ByVal Data2ECF As String, ByVal Razao As String,
                                       ByVal Endereco As String, ByVal eTipo As String) As Boolean

        EpsonArquivoTipoE = False
        Call frmClear(-1)
        Try
            'EPSON_Obter_Dados_MF_MFD
            Dim arquivo As String = "C:\Epson\Download_CTP.txt"
            ' Removes any file left by an earlier run, so the existence check after the download
            ' can only pass on a file written by this call.
            If File.Exists(arquivo) Then File.Delete(arquivo)

            ' With type 1 the slashes are removed from both dates, so dd/mm/yyyy becomes ddmmyyyy,
            ' and type "0" is what reaches the library.
            If (eTipo = 1) Then
                Data1ECF = Replace(Data1ECF, "/", "")
                Data2ECF = Replace(Data2ECF, "/", "")
                eTipo = "0"

            End If
            iRET = 0
            ' The library gets the path prefix without the file name. The later check expects the
            ' result under the full name held in arquivo.
            iRET = EPSON_Obter_Dados_MF_MFD(Data1ECF, Data2ECF, eTipo, 65535, 1, 0, "C:\Epson\Download")
            If iRET <> 0 Then
                EpsonRetornoErro = EpsonRetornoECF(True)

                ' A nonzero status that EpsonRetornoECF classes as light still yields True. The
                ' same rule recurs in most functions below.
                If ErroLeve Then
                    EpsonArquivoTipoE = True
                Else
                    EpsonArquivoTipoE = False
                End If
                Exit Function
            End If
            If Not File.Exists(arquivo) Then
                EpsonArquivoTipoE = False
                Exit Function
            End If

            ' A non-empty result from PAFGeraEAD is only shown to the user. It does not change the
            ' result.
            Dim ead As String = ComSEG.PAFGeraEAD(arquivo)
            If ead <> "" Then
                MsgBox(ead)
            End If

            ' The result is set before the copy and the message, so an exception in either is
            ' logged and the function still returns True.
            EpsonArquivoTipoE = True

            ComCLS.CopyPath(arquivo, "C:\Ms\MisterChefNet\")
            MsgBox("O arquivo (C:\Ms\MisterChefNet\Download_CTP.txt) foi gerado !", MsgBoxStyle.Information, Configuracoes.Config.paf_nome)
        Catch ex As Exception
            ComCLS.cErro.GravaLogErro(ex, Nothing, "", True)
        End Try
    End Function

    ''' <summary>
    ''' Sends a single configuration call with "1". The result is True on success or on a light
    ''' error, and False on any other failure or exception.
    ''' </summary>
    Public Function EpsonConfiguraSoftHouseECF(ByVal ModeloECF As String,
                                       ByVal CNPJ As String, ByVal IE As String,
                                       ByVal IM As String, ByVal IdAplicativo As String, ByVal Razao As String,
                                       ByVal Versao As String, ByVal UF As String) As Boolean

        EpsonConfiguraSoftHouseECF = False
        Try
            iRET = 0

            iRET = EPSON_Config_Habilita_CAT52_Auto("1")

            If iRET <> 0 Then
                EpsonRetornoErro = EpsonRetornoECF(True)


                If ErroLeve Then
                    EpsonConfiguraSoftHouseECF = True
                Else
                    EpsonConfiguraSoftHouseECF = False
                End If


                Exit Function
            End If

            EpsonConfiguraSoftHouseECF = True
        Catch ex As Exception
            ComCLS.cErro.GravaLogErro(ex, Nothing, "", True)
        End Try
    End Function


    ''' <summary>
    ''' Reads 70 characters of journal data. It returns True when Meio gives "1" at position 65 or
    ''' at position 67. Any nonzero status returns False at once, without being classified through
    ''' EpsonRetornoECF.
    ''' </summary>
    Public Function EpsonValidaZEmitidaECF() As Boolean
        EpsonValidaZEmitidaECF = False
        Try

            Call frmClear(70)
            Dim Espaço70 As String = Space(70)
            iRET = 0
            iRET = EPSON_Obter_Dados_Jornada(Espaço70)
            If iRET <> 0 Then
                EpsonValidaZEmitidaECF = False
                Exit Function
            End If

            If Meio(Espaço70, 65, 1) = "1" Or Meio(Espaço70, 67, 1) = "1" Then
                EpsonValidaZEmitidaECF = True
            Else
                EpsonValidaZEmitidaECF = False
            End If

        Catch ex As Exception
            ComCLS.cErro.GravaLogErro(ex, Nothing, "", True)
        End Try
    End Function


    ''' <summary>
    ''' Runs four library steps in order: open the non-fiscal receipt, sell the credit item,
    ''' register the payment, then close. A nonzero status at any step skips the rest and returns
    ''' according to ErroLeve.
    ''' </summary>
    Public Function EpsonRecebimentoNaoFiscal(ByVal Valor As String, ByVal formaPagamento As String) As Boolean
        EpsonRecebimentoNaoFiscal = False
        Call frmClear(-1)
        Try


            iRET = 0
            iRET = EPSON_NaoFiscal_Abrir_Comprovante("", "", "", "", 1)
            If iRET <> 0 Then
                EpsonRetornoErro = EpsonRetornoECF(True)


                If ErroLeve Then
                    EpsonRecebimentoNaoFiscal = True
                Else
                    EpsonRecebimentoNaoFiscal = False
                End If


                Exit Function
            End If

            iRET = 0
            ' The item index comes from the IndiceCredito key of the ini file, defaulting to "01".
            ' The amount is formatted by C_moneyCampo and its commas are stripped before it is
            ' passed.
            iRET = EPSON_NaoFiscal_Vender_Item(ComCLS.ReadConfig("ECF", "IndiceCredito", "01", "C:\ms\misterchefnet\misterchefnet.ini"), Replace(ComCLS.C_moneyCampo(Valor), ",", ""), 2)     'Faz a venda do item
            If iRET <> 0 Then
                EpsonRetornoErro = EpsonRetornoECF(True)


                If ErroLeve Then
                    EpsonRecebimentoNaoFiscal = True
                Else
                    EpsonRecebimentoNaoFiscal = False
                End If


                Exit Function
            End If
            iRET = 0
            ' The same comma-free amount is sent again as the payment, so the item and the payment
            ' carry equal values.
            iRET = EPSON_NaoFiscal_Pagamento(formaPagamento, Replace(ComCLS.C_moneyCampo(Valor), ",", ""), "2", "", "")       'Fecha a forma de pagamento do recebimento nao fiscal
            If iRET <> 0 Then

                EpsonRetornoErro = EpsonRetornoECF(True)


                If ErroLeve Then
                    EpsonRecebimentoNaoFiscal = True
                Else
                    EpsonRecebimentoNaoFiscal = False
                End If


                Exit Function
            End If
            iRET = 0
            iRET = EPSON_NaoFiscal_Fechar_Comprovante(True)                                                               'Fecha NFiscal vinculado
            If iRET <> 0 Then
                EpsonRetornoErro = EpsonRetornoECF(True)


                If ErroLeve Then
                    EpsonRecebimentoNaoFiscal = True
                Else
                    EpsonRecebimentoNaoFiscal = False
                End If


                Exit Function
            End If


            EpsonRecebimentoNaoFiscal = True
        Catch ex As Exception
            ComCLS.cErro.GravaLogErro(ex, Nothing, "", True)
        End Try
    End Function

    ''' <summary>
    ''' Does the same for a caller-given item index, but skips the payment step: open, sell, close.
    ''' A failure returns ErroLeve directly, and an exception leaves the default False.
    ''' </summary>
    Public Function EpsonRecebimentoNaoFiscal(ByVal indice As String, ByVal Valor As String, ByVal formaPagamento As String) As Boolean
        Call frmClear(-1)
        Try


            iRET = 0
            iRET = EPSON_NaoFiscal_Abrir_Comprovante("", "", "", "", 1)
            If iRET <> 0 Then
                EpsonRetornoErro = EpsonRetornoECF(True)
                Return ErroLeve
            End If

            iRET = 0
            iRET = EPSON_NaoFiscal_Vender_Item(indice, Replace(ComCLS.C_moneyCampo(Valor), ",", ""), 2)
            If iRET <> 0 Then
                EpsonRetornoErro = EpsonRetornoECF(True)
                Return ErroLeve
            End If

            iRET = 0
            iRET = EPSON_NaoFiscal_Fechar_Comprovante(True)
            If iRET <> 0 Then
                EpsonRetornoErro = EpsonRetornoECF(True)
                Return ErroLeve
            End If

            Return True
        Catch ex As Exception
            ComCLS.cErro.GravaLogErro(ex, Nothing, "", True)
        End Try
    End Function

    ''' <summary>
    ''' Cuts the paper. The result comes from EpsonTrataErro, which reads the status this call left
    ''' in iRET.
    ''' </summary>
    Public Function EpsonAcionaGuilhotina() As Boolean
        Try
            iRET = 0
            iRET = EPSON_Impressora_Cortar_Papel()
            Return EpsonTrataErro(True)
        Catch ex As Exception
            ComCLS.cErro.GravaLogErro(ex, Nothing, "", True)
        End Try
    End Function

    ''' <summary>
    ''' Reads 47 characters of owner data and puts the first 18, trimmed, into EpsonRetornoTexto.
    ''' </summary>
    Public Function EpsonRetornaCNPJMDF() As Boolean
        EpsonRetornaCNPJMDF = False
        Call frmClear(7)
        Try


            Dim Espaço47 As String = Space(47)
            iRET = 0
            iRET = EPSON_Obter_Dados_Usuario(Espaço47)
            If iRET <> 0 Then
                EpsonRetornoErro = EpsonRetornoECF(True)


                If ErroLeve Then
                    EpsonRetornaCNPJMDF = True
                Else
                    EpsonRetornaCNPJMDF = False
                End If

                Exit Function
            End If
            EpsonRetornoTexto = Trim(Meio(Espaço47, 1, 18))
            EpsonRetornaCNPJMDF = True
        Catch ex As Exception
            ComCLS.cErro.GravaLogErro(ex, Nothing, "", True)
        End Try
    End Function

    ''' <summary>
    ''' Returns the movement date through data, either as slashed text or as "000000" when the sales
    ''' period is reported closed.
    ''' </summary>
    Public Function EpsonBuscaDataMovimentoECF(ByRef data As String) As Boolean
        EpsonBuscaDataMovimentoECF = False
        Call frmClear(-1)
        Try


            Dim DataDocumento15 As String = Space(15)

            iRET = 0
            iRET = EPSON_Obter_Data_Hora_Jornada(DataDocumento15)
            If iRET <> 0 Then
                EpsonRetornoErro = EpsonRetornoECF(True)


                If ErroLeve Then
                    EpsonBuscaDataMovimentoECF = True
                Else
                    EpsonBuscaDataMovimentoECF = False
                End If


                Exit Function
            End If

            ' EpsonRetornoECF is called even after a successful read. The test that follows
            ' inspects the shared Campo5.
            EpsonRetornoErro = EpsonRetornoECF(True)

            'Checar Jornada fechada Epson 

            If InStr(UCase(Campo5), UCase("Período de vendas fechado")) Then DataDocumento15 = "000000"

            If DataDocumento15 <> "000000" Then
                ' Characters 1–2, 3–4 and 5–8 are joined with slashes, for example DDMMYYYY
                ' becomes DD/MM/YYYY. The "000000" marker is passed back unformatted.
                DataDocumento15 = Meio(DataDocumento15, 1, 2) & "/" & Meio(DataDocumento15, 3, 2) & "/" & Meio(DataDocumento15, 5, 4)
            End If
            data = DataDocumento15

            EpsonBuscaDataMovimentoECF = True

        Catch ex As Exception
            MsgBox(ex.Message)
        End Try

    End Function

    ''' <summary>
    ''' The 15-character clock buffer yields the date from characters 1–2, 3–4 and 7–8, so with a
    ''' four-digit year at 5–8 only its last two digits are kept. The time comes from 9–14.
    ''' </summary>
    Public Function EpsonBuscaaDataHoraECF(ByRef DataECF As String, ByRef HoraECF As String) As Boolean
        EpsonBuscaaDataHoraECF = False
        Call frmClear(-1)
        Try


            Dim Espaço14 As String
            Dim Espaço6 As String
            Espaço14 = Space(15)
            Espaço6 = Space(6)

            iRET = 0

            iRET = EPSON_Obter_Hora_Relogio(Espaço14)
            If iRET <> 0 Then
                EpsonRetornoErro = EpsonRetornoECF(True)


                If ErroLeve Then
                    EpsonBuscaaDataHoraECF = True
                Else
                    EpsonBuscaaDataHoraECF = False
                End If


                Exit Function
            End If
            DataECF = Meio(Espaço14, 1, 2) & "/" & Meio(Espaço14, 3, 2) & "/" & Meio(Espaço14, 7, 2)
            HoraECF = Meio(Espaço14, 9, 2) & ":" & Meio(Espaço14, 11, 2) & ":" & Meio(Espaço14, 13, 2)

            ' IsDate parses under the current culture, so the day/month order of the built text
            ' must suit that culture, or a valid clock value is rejected.
            If IsDate(DataECF) = False Then
                MsgBox("Data retornada pelo ECF inválida !", MsgBoxStyle.Information, "ECF")
                Exit Function
            End If
            If IsDate(DataECF) = False Then
                MsgBox("Data retornada pelo ECF inválida !", MsgBoxStyle.Exclamation, "ECF")
                Exit Function
            End If
            EpsonBuscaaDataHoraECF = True

        Catch ex As Exception
            MsgBox(ex.Message)
        End Try
    End Function

    ''' <summary>
    ''' Applies the same date and time slicing as the clock read, but to the 1168-character record
    ''' of the last Z reduction.
    ''' </summary>
    Public Function EpsonBuscaDataHoraReducao(ByRef DataECF As String, ByRef HoraECF As String) As Boolean
        EpsonBuscaDataHoraReducao = False
        Call frmClear(4)

        Dim Espaço1168 As String = Space(1168)
        Try


            iRET = 0
            iRET = EPSON_Obter_Dados_Ultima_RZ(Espaço1168)
            If iRET <> 0 Then
                EpsonRetornoErro = EpsonRetornoECF(True)


                If ErroLeve Then
                    EpsonBuscaDataHoraReducao = True
                Else
                    EpsonBuscaDataHoraReducao = False
                End If


                Exit Function
            End If
            DataECF = Meio(Espaço1168, 1, 2) & "/" & Meio(Espaço1168, 3, 2) & "/" & Meio(Espaço1168, 7, 2)
            HoraECF = Meio(Espaço1168, 9, 2) & ":" & Meio(Espaço1168, 11, 2) & ":" & Meio(Espaço1168, 13, 2)

            If IsDate(DataECF) = False Then
                MsgBox("Data retornada pelo ECF inválida !", MsgBoxStyle.Information, "ECF")
                Exit Function
            End If
            If IsDate(DataECF) = False Then
                MsgBox("Data retornada pelo ECF inválida !", MsgBoxStyle.Exclamation, "ECF")
                Exit Function
            End If


            EpsonBuscaDataHoraReducao = True
        Catch ex As Exception
            MsgBox(ex.Message)
        End Try
    End Function


    ''' <summary>
    ''' From the last reduction record, positions 21–26 go into arzCoo and 27–32 into arzCrz, both
    ''' untrimmed. A failure shows a critical message instead of going through ErroLeve.
    ''' </summary>
    Public Function EpsonRetornaCRZUltimaZ(ByRef arzCrz As String, ByRef arzCoo As String) As Boolean
        EpsonRetornaCRZUltimaZ = False
        Call frmClear(-1)
        Try


            Dim Espaço1168 As String = Space(1168)

            iRET = 0
            iRET = EPSON_Obter_Dados_Ultima_RZ(Espaço1168)
            If iRET <> 0 Then
                MsgBox("Erro ao ler os dados da ultima redução Z do ECF !", MsgBoxStyle.Critical, "ECF")
                Exit Function
            End If
            arzCoo = Meio(Espaço1168, 21, 6)
            arzCrz = Meio(Espaço1168, 27, 6)

            EpsonRetornaCRZUltimaZ = True
        Catch ex As Exception
            ComCLS.cErro.GravaLogErro(ex, Nothing, "", True)
        End Try
    End Function

    ''' <summary>
    ''' Reads the same 47-character owner buffer as the CNPJ read, but returns the text from
    ''' position 19 onward (33 characters, trimmed).
    ''' </summary>
    Public Function EpsonRetornaIEMDF() As Boolean
        EpsonRetornaIEMDF = False
        Call frmClear(7)
        Try


            Dim Espaço47 As String = Space(47)
            iRET = 0
            iRET = EPSON_Obter_Dados_Usuario(Espaço47)
            If iRET <> 0 Then
                EpsonRetornoErro = EpsonRetornoECF(True)


                If ErroLeve Then
                    EpsonRetornaIEMDF = True
                Else
                    EpsonRetornaIEMDF = False
                End If


                Exit Function
            End If
            EpsonRetornoTexto = Trim(Meio(Espaço47, 19, 33))
            EpsonRetornaIEMDF = True
        Catch ex As Exception
            ComCLS.cErro.GravaLogErro(ex, Nothing, "", True)
        End Try
    End Function
    'Imprimir TEF
    Public Function EpsonImprimeTef(tipoPagamento As String, viasCliente As List(Of String), viasEstabelecimento As List(Of String),
                                    valor As String, Optional QtdeParcelas As Integer = 1) As Boolean
        ' When the printer does not answer, the user is asked to retry. Each Yes recurses with the
        ' same arguments until the printer answers, and No exits with False.
        If (Not EpsonChecaLigadoECF(False)) Then
            If ComCLS.MontaMsgBox("A impressora não responde, tentar novamente ?", vbYesNo, "TEF") = MsgBoxResult.No Then Exit Function
            Return EpsonImprimeTef(tipoPagamento, viasCliente, viasEstabelecimento, valor, QtdeParcelas)
        End If
        iRET = 0
        ' Closes any voucher still open before opening the new one. Its status is overwritten
        ' right after, so a failure here does not stop printing.
        iRET = EPSON_NaoFiscal_Fechar_CCD(True)
        iRET = 0
        Dim valorString = valor.Replace(",", "")
        ' Commas are removed from the amount, the same way the receipt functions do.
        iRET = EPSON_NaoFiscal_Abrir_CCD(tipoPagamento, valorString, 2, QtdeParcelas)
        If (Not EpsonTrataErro(True)) Then Exit Function
        ' Each entry of viasCliente is printed as one block and followed by a paper cut. The cut's
        ' status is never checked.
        For Each linha In viasCliente
            iRET = 0
            iRET = EPSON_NaoFiscal_Imprimir_LinhaEX(linha)
            If (Not EpsonTrataErro(True)) Then Exit Function
            iRET = 0
            iRET = EPSON_Impressora_Cortar_Papel()
        Next
        iRET = 0
        ' Five blank lines are fed, but only the status of the last one reaches EpsonTrataErro.
        For I = 1 To 5
            iRET = EPSON_NaoFiscal_Imprimir_Linha(" ")
        Next
        If (Not EpsonTrataErro(True)) Then Exit Function
        Dim viaAtual As Integer = 0
        For Each linha In viasEstabelecimento
            viaAtual += 1
            iRET = 0
            iRET = EPSON_NaoFiscal_Imprimir_LinhaEX(linha)
            If (Not EpsonTrataErro(True)) Then Exit Function
            ' A cut goes between establishment copies but not after the last entry. The test
            ' uses the position of the entry, so copies with equal text are still cut.
            If (viasEstabelecimento.Count > 1) And (viaAtual < viasEstabelecimento.Count) Then
                iRET = 0
                iRET = EPSON_Impressora_Cortar_Papel()
            End If

        Next
        iRET = 0
        ' The voucher is closed only after both sets of copies have printed. Any earlier failure
        ' exits with the voucher left as it was.
        iRET = EPSON_NaoFiscal_Fechar_CCD(True)
        If (Not EpsonTrataErro(True)) Then Exit Function
        Return True
    End Function
    ''' <summary>
    ''' Classifies the status of the most recent library call stored in iRET. Zero or a light error
    ''' returns True; any other error is logged with an "EPSON: " prefix and returns False.
    ''' </summary>
    Public Function EpsonTrataErro(exibeErro As Boolean) As Boolean
        Try
            If iRET <> 0 Then
                EpsonRetornoErro = EpsonRetornoECF(False)
                If ErroLeve Then
                    Return True
                Else
                    ComCLS.cErro.GravaLogErro(New Exception("EPSON: " & EpsonRetornoErro), Nothing, "", True)
                    Return False
                End If
            End If
            Return True
        Catch ex As Exception
            ComCLS.cErro.GravaLogErro(ex, Nothing, "", True)
        End Try
    End Function
    ''' <summary>
    ''' Reads the extended printer state and returns True when the ninth character of the
    ''' paper-status buffer is "0". On a light error the buffer is still examined. On a heavy error
    ''' the function logs and returns False.
    ''' </summary>
    Public Function EpsonVerificaJaHouveReducaoZNoDia() As Boolean
        Try
            Dim STATUS_DA_IMPRESSORA As String = Space(17)
            Dim STATUS_DO_PAPEL As String = Space(17)
            Dim RETORNO_ESTENDIDO As String = Space(5)
            Dim MODELO_IMPRESSORA_S As String = Space(101)
            iRET = 0
            iRET = EPSON_Obter_Estado_ImpressoraEX(STATUS_DA_IMPRESSORA, STATUS_DO_PAPEL, RETORNO_ESTENDIDO, MODELO_IMPRESSORA_S)
            If iRET <> 0 Then
                EpsonRetornoErro = EpsonRetornoECF(False)

                If ErroLeve Then
                    Return (Mid(STATUS_DO_PAPEL, 9, 1) = "0")
                Else
                    ComCLS.cErro.GravaLogErro(New Exception("EPSON: " & EpsonRetornoErro), Nothing, "", True)
                    Return False
                End If
            End If
            Return (Mid(STATUS_DO_PAPEL, 9, 1) = "0")
        Catch ex As Exception
            ComCLS.cErro.GravaLogErro(ex, Nothing, "", True)
        End Try
    End Function

    ''' <summary>
    ''' From the 108-character printer record, characters 41–60 give the brand, 61–80 the model and
    ''' 81–100 the type, each trimmed.
    ''' </summary>
    Public Function EpsonMarcaModeloTipoImpressora(ByRef arzMarca As String, ByRef arzModelo As String, ByRef arztipo As String) As Boolean
        EpsonMarcaModeloTipoImpressora = False
        Dim Espaço108 As String = Space(108)
        Try


            iRET = 0
            iRET = EPSON_Obter_Dados_Impressora(Espaço108)
            If iRET <> 0 Then
                EpsonRetornoErro = EpsonRetornoECF(True)


                If ErroLeve Then
                    EpsonMarcaModeloTipoImpressora = True
                Else
                    EpsonMarcaModeloTipoImpressora = False
                End If


                Exit Function
            End If
            arzMarca = Trim(Meio(Espaço108, 41, 20))
            arzModelo = Trim(Meio(Espaço108, 61, 20))
            arztipo = Trim(Meio(Espaço108, 81, 20))
            EpsonMarcaModeloTipoImpressora = True
        Catch ex As Exception
            MsgBox(ex.Message)
        End Try
    End Function

    ''' <summary>
    ''' The library fills an 8-character version buffer and a 9-character reserved one. Only the
    ''' version, trimmed, is kept in EpsonRetornoTexto.
    ''' </summary>
    Public Function EpsonVersaoFirmwareMFD() As Boolean
        EpsonVersaoFirmwareMFD = False
        Call frmClear(7)
        Try


            iRET = 0
            Dim usoFuturo As String = Space(9)
            Dim VersaoSWBasico As String = Space(8)

            iRET = EPSON_Obter_Versao_SWBasico(VersaoSWBasico, usoFuturo)

            If iRET <> 0 Then
                EpsonRetornoErro = EpsonRetornoECF(True)

                If ErroLeve Then
                    EpsonVersaoFirmwareMFD = True
                Else
                    EpsonVersaoFirmwareMFD = False
                End If

                Exit Function
            End If
            EpsonRetornoTexto = Trim(VersaoSWBasico)
            EpsonVersaoFirmwareMFD = True
        Catch ex As Exception
            MsgBox(ex.Message)
        End Try
    End Function


    ''' <summary>
    ''' Parses the payment table into a list. The library status is not checked, so if the buffer
    ''' stays all spaces the list comes back empty. An exception returns Nothing instead, so callers
    ''' must handle both.
    ''' </summary>
    Public Function EpsonCarregaFormasPagamento() As List(Of FormasPagamentoEcf)
        Try
            Dim buffer As String = New String(" ", 881)
            iRET = 0
            iRET = EPSON_Obter_Tabela_Pagamentos(buffer)
            Dim retorno As New List(Of FormasPagamentoEcf)
            Dim index As Integer = 1
            ' Steps through 20 slots of 44 characters (offsets 0 to 836). Each slot's name is the
            ' 15 characters starting 2 in, trimmed.
            For i As Integer = 0 To 879 Step 44
                Dim row = buffer.Substring(i + 2, 15).Trim
                If row.Length > 0 Then
                    Dim fPag As New FormasPagamentoEcf
                    fPag.FormaPagamento = row
                    fPag.IndiceFormaPagamento = index.ToString
                    fPag.Vinculado = False
                    retorno.Add(fPag)
                End If
                ' index advances for blank slots too, so each form keeps its slot number. If slot
                ' 3 is blank, the next named form still gets "4".
                index += 1
            Next
            Return retorno
        Catch ex As Exception
            ComCLS.cErro.GravaLogErro(ex, Nothing, "", True)
            Return Nothing
        End Try
    End Function

    Public Structure Aliquotas_Z1
        Public Valor As String
    End Structure

    Public Structure BASE_ICMS_Z1
        Public Valor As String
    End Structure

    Public Structure PalavraECF
        Public row As String
    End Structure

End Module
