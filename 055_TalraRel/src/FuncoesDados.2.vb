' Helpers for the FuncoesDados module. CampoOptionalBDMaster runs a query and copies up to thirty
' named columns from the first result row into the shared UsarCLS.Retorno1 to Retorno30 fields.
' The query goes either through the UsarTELSAREX dataset call or straight to SQL Server through a
' data reader. Callers read those fields after a True result, so the result flag and the shared
' fields together form the method's output. Formata_Texto_Espacos and FormataPreco are standalone
' string formatters for fixed-width columns and two-decimal prices.
Imports System.Web.Services
Imports System.Web.Services.Protocols
Imports System.Web
Imports ClassesMisterChefNet

Partial Module FuncoesDados

#Region "Funções Dados"
    ''' <summary>
    ''' Returns True when a row came back, or when no row came back and IgualCampoBD is True. It
    ''' returns False when no row came back and IgualCampoBD is False, or when any exception is
    ''' caught. Each CampoN names a column whose value, as a string, lands in UsarCLS.RetornoN with
    ''' the same number, so the position of the argument decides the target field. Empty names are
    ''' skipped.
    ''' </summary>
    Public Function CampoOptionalBDMaster(ByVal StringConnR As String, ByVal Comando As String, ByVal TemWEB As Boolean, ByVal IgualCampoBD As Boolean, _
                                    ByVal Campo1 As String, Optional ByVal Campo2 As String = "", Optional ByVal Campo3 As String = "", _
                                    Optional ByVal Campo4 As String = "", Optional ByVal Campo5 As String = "", Optional ByVal Campo6 As String = "", _
                                    Optional ByVal Campo7 As String = "", Optional ByVal Campo8 As String = "", Optional ByVal Campo9 As String = "", _
                                    Optional ByVal Campo10 As String = "", Optional ByVal Campo11 As String = "", Optional ByVal Campo12 As String = "", _
                                    Optional ByVal Campo13 As String = "", Optional ByVal Campo14 As String = "", Optional ByVal Campo15 As String = "", _
                                    Optional ByVal Campo16 As String = "", Optional ByVal Campo17 As String = "", Optional ByVal Campo18 As String = "", _
                                    Optional ByVal Campo19 As String = "", Optional ByVal Campo20 As String = "", Optional ByVal Campo21 As String = "", _
                                    Optional ByVal Campo22 As String = "", Optional ByVal Campo23 As String = "", Optional ByVal Campo24 As String = "", _
                                    Optional ByVal Campo25 As String = "", Optional ByVal Campo26 As String = "", Optional ByVal Campo27 As String = "", _
                                    Optional ByVal Campo28 As String = "", Optional ByVal Campo29 As String = "", Optional ByVal Campo30 As String = "") As Boolean

        ' Stays False unless a branch below sets it. Because the outer Catch does not change it,
        ' an exception thrown before an assignment yields False.
        Dim result As Boolean = False
        ' Runs before either branch reads, so it acts on the shared UsarCLS state ahead of any
        ' column copy made by this call.
        UsarCLS.ZeraRetornos15()
        Try
            ' TemWEB picks the transport. In the True branch StringConnR is not used, and the
            ' query text goes to UsarTELSAREX.RetornaDataset instead.
            If TemWEB = True Then

                Dim dstemp As New DataSet
                ' The fixed "masternet" and "SENHA_SERVICO" arguments are passed on every web
                ' call, so Comando is the only input from the caller here.
                dstemp = UsarTELSAREX.RetornaDataset(Comando, "masternet", "SENHA_SERVICO")

                ' Only table 0 is inspected. An empty result takes the IgualCampoBD path and
                ' leaves every RetornoN field as the earlier reset left it.
                If dstemp.Tables(0).Rows.Count = 0 Then
                    ' IgualCampoBD lets the caller treat "no matching row" as success, for example
                    ' when checking that a value is not yet in use.
                    If IgualCampoBD Then
                        result = True
                    End If
                Else

                    ' Only row 0 is read, even if the query returns several rows. A DBNull value
                    ' is skipped and leaves the field unchanged. A name that is not a column of
                    ' the table makes Item throw, which jumps to the outer Catch and returns
                    ' False, while the fields copied before it keep their values.
                    If Campo1 <> "" AndAlso (Not IsDBNull(dstemp.Tables(0).Rows(0).Item(Campo1))) Then UsarCLS.Retorno1 = CStr(dstemp.Tables(0).Rows(0).Item(Campo1))
                    If Campo2 <> "" AndAlso (Not IsDBNull(dstemp.Tables(0).Rows(0).Item(Campo2))) Then UsarCLS.Retorno2 = CStr(dstemp.Tables(0).Rows(0).Item(Campo2))
                    If Campo3 <> "" AndAlso (Not IsDBNull(dstemp.Tables(0).Rows(0).Item(Campo3))) Then UsarCLS.Retorno3 = CStr(dstemp.Tables(0).Rows(0).Item(Campo3))
                    If Campo4 <> "" AndAlso (Not IsDBNull(dstemp.Tables(0).Rows(0).Item(Campo4))) Then UsarCLS.Retorno4 = CStr(dstemp.Tables(0).Rows(0).Item(Campo4))
                    If Campo5 <> "" AndAlso (Not IsDBNull(dstemp.Tables(0).Rows(0).Item(Campo5))) Then UsarCLS.Retorno5 = CStr(dstemp.Tables(0).Rows(0).Item(Campo5))
                    If Campo6 <> "" AndAlso (Not IsDBNull(dstemp.Tables(0).Rows(0).Item(Campo6))) Then UsarCLS.Retorno6 = CStr(dstemp.Tables(0).Rows(0).Item(Campo6))
                    If Campo7 <> "" AndAlso (Not IsDBNull(dstemp.Tables(0).Rows(0).Item(Campo7))) Then UsarCLS.Retorno7 = CStr(dstemp.Tables(0).Rows(0).Item(Campo7))
                    If Campo8 <> "" AndAlso (Not IsDBNull(dstemp.Tables(0).Rows(0).Item(Campo8))) Then UsarCLS.Retorno8 = CStr(dstemp.Tables(0).Rows(0).Item(Campo8))
                    If Campo9 <> "" AndAlso (Not IsDBNull(dstemp.Tables(0).Rows(0).Item(Campo9))) Then UsarCLS.Retorno9 = CStr(dstemp.Tables(0).Rows(0).Item(Campo9))
                    If Campo10 <> "" AndAlso (Not IsDBNull(dstemp.Tables(0).Rows(0).Item(Campo10))) Then UsarCLS.Retorno10 = CStr(dstemp.Tables(0).Rows(0).Item(Campo10))
                    If Campo11 <> "" AndAlso (Not IsDBNull(dstemp.Tables(0).Rows(0).Item(Campo11))) Then UsarCLS.Retorno11 = CStr(dstemp.Tables(0).Rows(0).Item(Campo11))
                    If Campo12 <> "" AndAlso (Not IsDBNull(dstemp.Tables(0).Rows(0).Item(Campo12))) Then UsarCLS.Retorno12 = CStr(dstemp.Tables(0).Rows(0).Item(Campo12))
                    If Campo13 <> "" AndAlso (Not IsDBNull(dstemp.Tables(0).Rows(0).Item(Campo13))) Then UsarCLS.Retorno13 = CStr(dstemp.Tables(0).Rows(0).Item(Campo13))
                    If Campo14 <> "" AndAlso (Not IsDBNull(dstemp.Tables(0).Rows(0).Item(Campo14))) Then UsarCLS.Retorno14 = CStr(dstemp.Tables(0).Rows(0).Item(Campo14))
                    If Campo15 <> "" AndAlso (Not IsDBNull(dstemp.Tables(0).Rows(0).Item(Campo15))) Then UsarCLS.Retorno15 = CStr(dstemp.Tables(0).Rows(0).Item(Campo15))
                    If Campo16 <> "" AndAlso (Not IsDBNull(dstemp.Tables(0).Rows(0).Item(Campo16))) Then UsarCLS.Retorno16 = CStr(dstemp.Tables(0).Rows(0).Item(Campo16))
                    If Campo17 <> "" AndAlso (Not IsDBNull(dstemp.Tables(0).Rows(0).Item(Campo17))) Then UsarCLS.Retorno17 = CStr(dstemp.Tables(0).Rows(0).Item(Campo17))
                    If Campo18 <> "" AndAlso (Not IsDBNull(dstemp.Tables(0).Rows(0).Item(Campo18))) Then UsarCLS.Retorno18 = CStr(dstemp.Tables(0).Rows(0).Item(Campo18))
                    If Campo19 <> "" AndAlso (Not IsDBNull(dstemp.Tables(0).Rows(0).Item(Campo19))) Then UsarCLS.Retorno19 = CStr(dstemp.Tables(0).Rows(0).Item(Campo19))
                    If Campo20 <> "" AndAlso (Not IsDBNull(dstemp.Tables(0).Rows(0).Item(Campo20))) Then UsarCLS.Retorno20 = CStr(dstemp.Tables(0).Rows(0).Item(Campo20))
                    If Campo21 <> "" AndAlso (Not IsDBNull(dstemp.Tables(0).Rows(0).Item(Campo21))) Then UsarCLS.Retorno21 = CStr(dstemp.Tables(0).Rows(0).Item(Campo21))
                    If Campo22 <> "" AndAlso (Not IsDBNull(dstemp.Tables(0).Rows(0).Item(Campo22))) Then UsarCLS.Retorno22 = CStr(dstemp.Tables(0).Rows(0).Item(Campo22))
                    If Campo23 <> "" AndAlso (Not IsDBNull(dstemp.Tables(0).Rows(0).Item(Campo23))) Then UsarCLS.Retorno23 = CStr(dstemp.Tables(0).Rows(0).Item(Campo23))
                    If Campo24 <> "" AndAlso (Not IsDBNull(dstemp.Tables(0).Rows(0).Item(Campo24))) Then UsarCLS.Retorno24 = CStr(dstemp.Tables(0).Rows(0).Item(Campo24))
                    If Campo25 <> "" AndAlso (Not IsDBNull(dstemp.Tables(0).Rows(0).Item(Campo25))) Then UsarCLS.Retorno25 = CStr(dstemp.Tables(0).Rows(0).Item(Campo25))
                    If Campo26 <> "" AndAlso (Not IsDBNull(dstemp.Tables(0).Rows(0).Item(Campo26))) Then UsarCLS.Retorno26 = CStr(dstemp.Tables(0).Rows(0).Item(Campo26))
                    If Campo27 <> "" AndAlso (Not IsDBNull(dstemp.Tables(0).Rows(0).Item(Campo27))) Then UsarCLS.Retorno27 = CStr(dstemp.Tables(0).Rows(0).Item(Campo27))
                    If Campo28 <> "" AndAlso (Not IsDBNull(dstemp.Tables(0).Rows(0).Item(Campo28))) Then UsarCLS.Retorno28 = CStr(dstemp.Tables(0).Rows(0).Item(Campo28))
                    If Campo29 <> "" AndAlso (Not IsDBNull(dstemp.Tables(0).Rows(0).Item(Campo29))) Then UsarCLS.Retorno29 = CStr(dstemp.Tables(0).Rows(0).Item(Campo29))
                    If Campo30 <> "" AndAlso (Not IsDBNull(dstemp.Tables(0).Rows(0).Item(Campo30))) Then UsarCLS.Retorno30 = CStr(dstemp.Tables(0).Rows(0).Item(Campo30))

                    ' Set only after all thirty checks pass, so a True here means every named
                    ' column existed in the result.
                    result = True
                End If

                ' The dataset is disposed only on the non-exception path. If a lookup above
                ' throws, control skips this block.
                If Not dstemp Is Nothing Then
                    dstemp.Dispose()
                End If

            Else

                ' The direct path needs StringConnR to be a valid SQL Server connection string. If
                ' the connection cannot be opened, the exception reaches the outer Catch.
                Dim Conn_String_Select As New SqlClient.SqlConnection(StringConnR)
                Dim Cmd_Select As New SqlClient.SqlCommand(Comando, Conn_String_Select)
                Dim dr As SqlClient.SqlDataReader = Nothing

                ' In ADO.NET a CommandTimeout of 0 means the command waits with no time limit, so
                ' a slow query blocks the caller until it finishes.
                Cmd_Select.CommandTimeout = 0

                Try
                    Conn_String_Select.Open()
                    ' The default ExecuteReader behaviour is used. The reader and the connection
                    ' are closed separately in the Finally block below.
                    dr = Cmd_Select.ExecuteReader()

                    'Le o select.
                    If Not dr.Read() Then
                        ' Mirrors the web branch: with no first row, success depends only on
                        ' IgualCampoBD.
                        If IgualCampoBD = True Then
                            result = True
                        End If
                    Else

                        ' Reads the current (first) row of the reader by column name. The DBNull
                        ' and empty-name rules match the web branch, and an unknown name throws
                        ' and reaches the outer Catch.
                        If Campo1 <> "" AndAlso (Not IsDBNull(dr.Item(Campo1))) Then UsarCLS.Retorno1 = CStr(dr.Item(Campo1))
                        If Campo2 <> "" AndAlso (Not IsDBNull(dr.Item(Campo2))) Then UsarCLS.Retorno2 = CStr(dr.Item(Campo2))
                        If Campo3 <> "" AndAlso (Not IsDBNull(dr.Item(Campo3))) Then UsarCLS.Retorno3 = CStr(dr.Item(Campo3))
                        If Campo4 <> "" AndAlso (Not IsDBNull(dr.Item(Campo4))) Then UsarCLS.Retorno4 = CStr(dr.Item(Campo4))
                        If Campo5 <> "" AndAlso (Not IsDBNull(dr.Item(Campo5))) Then UsarCLS.Retorno5 = CStr(dr.Item(Campo5))
                        If Campo6 <> "" AndAlso (Not IsDBNull(dr.Item(Campo6))) Then UsarCLS.Retorno6 = CStr(dr.Item(Campo6))
                        If Campo7 <> "" AndAlso (Not IsDBNull(dr.Item(Campo7))) Then UsarCLS.Retorno7 = CStr(dr.Item(Campo7))
                        If Campo8 <> "" AndAlso (Not IsDBNull(dr.Item(Campo8))) Then UsarCLS.Retorno8 = CStr(dr.Item(Campo8))
                        If Campo9 <> "" AndAlso (Not IsDBNull(dr.Item(Campo9))) Then UsarCLS.Retorno9 = CStr(dr.Item(Campo9))
                        If Campo10 <> "" AndAlso (Not IsDBNull(dr.Item(Campo10))) Then UsarCLS.Retorno10 = CStr(dr.Item(Campo10))
                        If Campo11 <> "" AndAlso (Not IsDBNull(dr.Item(Campo11))) Then UsarCLS.Retorno11 = CStr(dr.Item(Campo11))
                        If Campo12 <> "" AndAlso (Not IsDBNull(dr.Item(Campo12))) Then UsarCLS.Retorno12 = CStr(dr.Item(Campo12))
                        If Campo13 <> "" AndAlso (Not IsDBNull(dr.Item(Campo13))) Then UsarCLS.Retorno13 = CStr(dr.Item(Campo13))
                        If Campo14 <> "" AndAlso (Not IsDBNull(dr.Item(Campo14))) Then UsarCLS.Retorno14 = CStr(dr.Item(Campo14))
                        If Campo15 <> "" AndAlso (Not IsDBNull(dr.Item(Campo15))) Then UsarCLS.Retorno15 = CStr(dr.Item(Campo15))
                        If Campo16 <> "" AndAlso (Not IsDBNull(dr.Item(Campo16))) Then UsarCLS.Retorno16 = CStr(dr.Item(Campo16))
                        If Campo17 <> "" AndAlso (Not IsDBNull(dr.Item(Campo17))) Then UsarCLS.Retorno17 = CStr(dr.Item(Campo17))
                        If Campo18 <> "" AndAlso (Not IsDBNull(dr.Item(Campo18))) Then UsarCLS.Retorno18 = CStr(dr.Item(Campo18))
                        If Campo19 <> "" AndAlso (Not IsDBNull(dr.Item(Campo19))) Then UsarCLS.Retorno19 = CStr(dr.Item(Campo19))
                        If Campo20 <> "" AndAlso (Not IsDBNull(dr.Item(Campo20))) Then UsarCLS.Retorno20 = CStr(dr.Item(Campo20))
                        If Campo21 <> "" AndAlso (Not IsDBNull(dr.Item(Campo21))) Then UsarCLS.Retorno21 = CStr(dr.Item(Campo21))
                        If Campo22 <> "" AndAlso (Not IsDBNull(dr.Item(Campo22))) Then UsarCLS.Retorno22 = CStr(dr.Item(Campo22))
                        If Campo23 <> "" AndAlso (Not IsDBNull(dr.Item(Campo23))) Then UsarCLS.Retorno23 = CStr(dr.Item(Campo23))
                        If Campo24 <> "" AndAlso (Not IsDBNull(dr.Item(Campo24))) Then UsarCLS.Retorno24 = CStr(dr.Item(Campo24))
                        If Campo25 <> "" AndAlso (Not IsDBNull(dr.Item(Campo25))) Then UsarCLS.Retorno25 = CStr(dr.Item(Campo25))
                        If Campo26 <> "" AndAlso (Not IsDBNull(dr.Item(Campo26))) Then UsarCLS.Retorno26 = CStr(dr.Item(Campo26))
                        If Campo27 <> "" AndAlso (Not IsDBNull(dr.Item(Campo27))) Then UsarCLS.Retorno27 = CStr(dr.Item(Campo27))
                        If Campo28 <> "" AndAlso (Not IsDBNull(dr.Item(Campo28))) Then UsarCLS.Retorno28 = CStr(dr.Item(Campo28))
                        If Campo29 <> "" AndAlso (Not IsDBNull(dr.Item(Campo29))) Then UsarCLS.Retorno29 = CStr(dr.Item(Campo29))
                        If Campo30 <> "" AndAlso (Not IsDBNull(dr.Item(Campo30))) Then UsarCLS.Retorno30 = CStr(dr.Item(Campo30))

                        ' As in the web branch, True means that every named column was found in
                        ' the first row.
                        result = True
                    End If

                Finally
                    ' The Finally block runs even when a column lookup throws, so the reader and
                    ' then the connection are closed before the outer Catch handles the error. The
                    ' reader is closed first because it holds the connection.
                    If dr IsNot Nothing AndAlso Not dr.IsClosed Then dr.Close()
                    If Conn_String_Select.State = ConnectionState.Open Then Conn_String_Select.Close()
                End Try

            End If

        Catch ex As Exception
            ' Errors are shown in a modal message box and are not rethrown, so callers only see
            ' the False result.
            MsgBox(ex.Message)
        End Try
        Return result
    End Function

    ''' <summary>
    ''' Fits Texto into exactly tamanho characters. Longer text is cut, and shorter text is padded
    ''' with spaces on the side that Alinhamento selects. For example, "ABCDEFG" with 5 gives
    ''' "ABCDE", and "ABC" with 5 and "Direita" gives "  ABC". Any Alinhamento other than the two
    ''' cases falls through and returns the "" preset on the next line.
    ''' </summary>
    Public Function Formata_Texto_Espacos(ByVal Texto As String, ByVal tamanho As Integer, ByVal Alinhamento As String) As String
        Try
            Formata_Texto_Espacos = ""
            ' Mid keeps at most tamanho characters from position 1. A negative tamanho makes Mid
            ' raise an ArgumentException, which the Catch turns into "".
            Texto = Mid(Texto, 1, tamanho)
            ' Text that already fills the width exactly needs no padding and is returned as it is.
            If (tamanho - Texto.Length) = 0 Then
                Return Texto
            Else
                If (tamanho - Texto.Length) < 0 Then
                    Return ""
                End If
            End If

            ' The two strings are matched exactly as written, "Esquerda" and "Direita".
            Select Case Alinhamento
                ' Left alignment puts the spaces after the text. For example, "AB" with width 4
                ' gives "AB  ".
                Case "Esquerda"
                    Return Texto + Space(tamanho - Texto.Length)
                ' Right alignment puts the spaces before the text, as is typical for numeric
                ' columns.
                Case "Direita"
                    Return Space(tamanho - Texto.Length) + Texto
            End Select

        Catch ex As Exception
            Return ""
        End Try
    End Function

    ''' <summary>
    ''' Turns a numeric string into a two-decimal display string in the current culture's number
    ''' format, with digit grouping. An empty input gives "0,00". On a conversion error it logs
    ''' through UsarCLS and returns Nothing, because the function's return value is never assigned
    ''' on that path.
    ''' </summary>
    Public Function FormataPreco(ByVal Preco As String) As String
        With UsarCLS
            ' Appends this routine's tag to RotinaErro, so that error messages built by UsarCLS
            ' carry the chain of routines that were called.
            .RotinaErro += "_FormataPreco"
            Try
                If Preco <> "" Then
                    ' Formats with 11 decimal places, which rounds at the eleventh digit. For
                    ' example, 3.14159 becomes "3.14159000000", with the decimal separator taken
                    ' from the culture.
                    FormataPreco = FormatNumber(Preco, 11)
                    ' Drops the last 9 characters, so two decimals remain without further
                    ' rounding. For example, "3.14159000000" becomes "3.14", and 2.999 becomes
                    ' "3.00" only because of the earlier formatting, not because of this cut.
                    FormataPreco = Mid(FormataPreco, 1, FormataPreco.Length - 9)
                    Exit Function
                Else
                    ' A fixed literal with a comma separator, so the result does not follow the
                    ' culture used in the non-empty branch.
                    FormataPreco = "0,00"
                    Exit Function
                End If
            Catch ex As Exception
                ' A non-numeric Preco makes FormatNumber throw. The error is then shown and also
                ' recorded through MontaInsertErro, and the function returns Nothing.
                UsarCLS.MontaMsgErro(ex.Message, True)
                UsarCLS.MontaInsertErro(ex.Message)
            End Try
        End With
    End Function

#End Region

End Module
