' Reads two facts from a Daruma fiscal printer through the DeclaracoesDaruma calls: whether a Z
' reduction has already happened today, and the names of its payment methods. Both functions store
' each call's return code in the module-level iRet, and 1 counts as success.
Imports System.Text
Imports System.ServiceProcess
Imports ECF.Bematech

Partial Module DARUMA32


    Public Structure BASE_ICMS_Z1
        Public Valor As String
    End Structure
    Public Structure Aliquotas_Z1
        Public Valor As String
    End Structure


    Public Function DarumaVerificaJaHouveReducaoZNoDia() As Boolean
        Try
            Dim iEstado As Integer = 0
            iRet = 0
            ' The status read into iEstado decides the result: 1 gives True, anything else gives
            ' False.
            iRet = DeclaracoesDaruma.rConsultaStatusImpressoraInt_ECF_Daruma(5, iEstado)

            If iRet <> 1 Then

                DarumaRetornoErro = DarumaRetornoECF(True)
                ' When the call fails with a light error, the answer still comes from iEstado. Any
                ' other failure returns False.
                If ErroLeve Then

                    DarumaRetornoTexto = Mid(DarumaRetornoTexto, 935, 6)
                    Dim MFD As Boolean = False
                    If iEstado = 1 Then
                        MFD = True
                    Else
                        MFD = False
                    End If


                    Return MFD

                Else
                    Return False
                End If

            End If


            If iEstado = 1 Then
                Return True
            Else
                Return False
            End If

        Catch ex As Exception
            ' After the message box, the function falls through and returns False, the Boolean
            ' default.
            MsgBox(ex.Message)
        End Try
    End Function

    Public Function DarumaCarregaFormasPagamento() As List(Of FormasPagamentoEcf)
        Try
            Dim nomesFormasPagamento As StringBuilder
            nomesFormasPagamento = New StringBuilder(310)
            Dim indice As Integer = 1
            iRet = 0
            iRet = DeclaracoesDaruma.rLerMeiosPagto_ECF_Daruma(nomesFormasPagamento)
            ' NUL characters are removed before splitting on semicolons, so "A;B" becomes two
            ' entries indexed "01" and "02".
            Dim formas() As String = nomesFormasPagamento.ToString().Replace(vbNullChar, "").Split(";"c)
            Dim listaFormasEcf = New List(Of TorneVan.FormasPagamentoEcf)()

            ' A failed read returns an empty list, not Nothing.
            If iRet = 1 Then
                For Each forma As String In formas
                    Try
                        listaFormasEcf.Add(New TorneVan.FormasPagamentoEcf() With {.FormaPagamento = Util.Texto.LimparTexto(forma.Trim()), .IndiceFormaPagamento = indice.ToString("00"), .Vinculado = False})
                    Catch ex As Exception

                    End Try
                    ' The index advances even when Add throws, so each index matches the entry's
                    ' position in the printer's list.
                    indice += 1
                Next
            End If

            Return listaFormasEcf

        Catch ex As Exception
            ComCLS.cErro.GravaLogErro(ex, Nothing, "", True)
            ' Nothing is returned only after an exception, once it has been logged.
            Return Nothing
        End Try
    End Function

End Module
