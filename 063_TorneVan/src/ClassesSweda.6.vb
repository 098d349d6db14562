' Splits a TEF receipt text into vias, each via taking the next count of lines from the
' comma-separated LinhaCorte. The number of vias, and whether a "SITEF CUT=HABILITADO" separator
' line goes between them, are read from misterchefnet.ini.
Partial Module ClassesSweda

   Function SeparaVincTEF(ByVal LinhaCorte As String, ByVal Texto As String) As String
      Dim Perna As String = Nullo   'somente aqui inicializa a variavel
      Dim TxtI As Integer = 1
      Dim txtAux As String
      Dim Vias As Integer
      Dim za As Integer
      Dim zf As Integer
      Dim Cont As Integer
      Dim CutTEF As String
      Dim zi As Integer
      Dim ContHAB As Boolean
      Dim pa As Integer
      Try

         TxtI = 1
         ContHAB = False
         za = 1
         pa = 1
         CutTEF = ComCLS.ReadConfig("TEF Padrao", "Corte", "0", "C:\ms\misterchefnet\misterchefnet.ini")
         Vias = ComCLS.ReadConfig("TEF Padrao", "Vias", "1", "C:\ms\misterchefnet\misterchefnet.ini")
         Cont = 0
         zi = 1
         ' zf is the first count in LinhaCorte, or the whole string if it has no comma.
         If InStr(Mid(LinhaCorte, zi), ",") = 0 Then
            zf = Mid(LinhaCorte, zi)
         Else
            zf = Mid(LinhaCorte, zi, InStr(Mid(LinhaCorte, zi), ",") - 1)
         End If

         Do While Cont < Vias

            If za <= zf Then
               ' Each line must end in vbCr. Otherwise the length is -1, Mid throws, and the text
               ' gathered so far is returned after the message.
               txtAux = Mid(Texto, pa, InStr(Mid(Texto, pa), vbCr) - 1)

               ' The extra 1 skips the LF of each CRLF pair.
               pa = pa + (InStr(Mid(Texto, pa), vbCr) + 1)
               TxtI = TxtI + (InStr(Mid(Texto, TxtI), vbCr) + 1)
               za += 1
               Perna = Perna & txtAux & vbCrLf
            ElseIf Len(Texto) <= TxtI Then
               If Vias <> 2 Then
                  Cont += 1
                  za = 1
                  pa = 1
                  zi = 1
                  If InStr(Mid(LinhaCorte, zi), ",") = 0 Then
                     zf = Mid(LinhaCorte, zi)
                  Else
                     zf = Mid(LinhaCorte, zi, InStr(Mid(LinhaCorte, zi), ",") - 1)
                  End If
                  If Cont <> Vias And Vias > 1 Then
                     If CutTEF = 1 Then
                        Perna = Perna & "SITEF CUT=HABILITADO" & vbCrLf
                     End If
                  End If
               Else
                  GoTo fim
               End If
            ElseIf Len(Texto) > TxtI - 1 Then
               Cont += 1
               za = 1
               zi = zi + InStr(Mid(LinhaCorte, zi + 1), ",")
               If InStr(Mid(LinhaCorte, zi + 1), ",") = 0 Then
                  zf = Mid(LinhaCorte, zi + 1)
               Else
                  zf = Mid(LinhaCorte, zi + 1, InStr(Mid(LinhaCorte, zi + 1), ",") - 1)
               End If
               If Cont <> Vias And Vias > 1 Then
                  If CutTEF = 1 Then
                     Perna = Perna & "SITEF CUT=HABILITADO" & vbCrLf
                  End If
               End If
            End If

         Loop


      Catch ex As Exception
         MsgBox(ex.Message)
      End Try
fim:
      Return Perna

   End Function

End Module
