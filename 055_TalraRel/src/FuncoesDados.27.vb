' Collects helpers that gate and launch external programs, open modal forms, build SQL text and
' adjust controls. Launchers first check configuration flags from UsarCLS and read paths or
' addresses from the configuration file, then start a process. Form openers set input properties,
' call ShowDialog, and read the outcome from the form or from module-level variables once the form
' closes. Almost every routine wraps its work in Try/Catch, either showing the exception text in a
' message box or swallowing it. Functions return a Boolean that starts False, so any early exit or
' exception yields False.
Partial Module FuncoesDados

    ''' <summary>
    ''' Returns True only when all three configuration flags allow the feature, the configured
    ''' executable exists on disk, and Shell starts it without an exception.
    ''' </summary>
    Public Function ValidaExecutavelTEF() As Boolean
        Dim CaminhoTEF As String = ""
        Dim ret As Boolean = False

        Try
            ' Or does not short-circuit, so all three flags are evaluated, and any single False
            ' one blocks the function.
            If UsarCLS.UsandoECF = False Or Licenca_TEF = False Or UsarCLS.Config_Perifericos_TEF_Dedicado = False Then
                MsgBox("Função não existente nessa configuração !", 48, UsarCLS.paf_nome)
                Exit Function
            End If

            CaminhoTEF = UsarCLS.LeDadoArquivoIni("TEF Dedicado", "VPN", "C:\Arquivos de programas\DirecaoVPN\DVPNClient.exe", UsarCLS.arqConfig)
            If System.IO.File.Exists(CaminhoTEF) = False Then
                MsgBox("O arquivo " & CaminhoTEF & " não foi encontrado !", 48, "TEF")
                Exit Function
            End If

            ' Shell returns as soon as the program is started and does not wait for it to finish;
            ' DoEvents then lets the current window process pending messages.
            Shell(CaminhoTEF, AppWinStyle.NormalFocus)
            System.Windows.Forms.Application.DoEvents()
            ret = True
        Catch EX As Exception
            MsgBox(EX.Message)
        End Try

        Return ret
    End Function

    ''' <summary>
    ''' Runs ping.exe against the given address or the configured one, blocks until ping exits, and
    ''' can pause further. It does not read ping's exit code or output, so True means ping ran
    ''' without an exception, not that the host replied.
    ''' </summary>
    Public Function ValidaPingIP(ByVal NumeroIP As String, ByVal Wait As Boolean) As Boolean
        Dim ret As Boolean = False
        Dim p As System.Diagnostics.Process

        Try
            If UsarCLS.UsandoECF = False Or Licenca_TEF = False Or UsarCLS.Config_Perifericos_TEF_Dedicado = False Then
                MsgBox("Função não existente nessa configuração !", 48, UsarCLS.paf_nome)
                Exit Function
            End If

            ' In Visual Basic, Nothing compares equal to "", so a Nothing argument also falls back
            ' to the configured address.
            If NumeroIP = "" Then
                NumeroIP = UsarCLS.CampoRetornoINI("TEF Dedicado", "IP", "172.16.128.89", UsarCLS.arqConfig)
            End If

            System.Windows.Forms.Application.DoEvents()

            p = New System.Diagnostics.Process
            p.StartInfo.FileName = "ping.exe"
            p.StartInfo.Arguments = Space(1) & NumeroIP
            p.StartInfo.WindowStyle = ProcessWindowStyle.Normal
            p.EnableRaisingEvents = True
            p.Start()
            ' WaitForExit blocks the calling thread, so the interface stays frozen for as long as
            ' ping runs.
            p.WaitForExit()

            If Wait = True Then
                ' This Sleep(8000) pause comes after ping has already exited, adding to the time
                ' the caller is blocked.
                Sleep(8000)
            End If

            ' Close releases only this Process object's resources; ping has already ended by this
            ' point.
            p.Close()
            ret = True
        Catch EX As Exception
            MsgBox(EX.Message)
        End Try

        Return ret
    End Function

    ''' <summary>
    ''' Returns True immediately when no drawer model is set or opening control is off. Otherwise,
    ''' for any model except G-ECF, it blocks until the drawer reports closed. It returns False only
    ''' on an exception.
    ''' </summary>
    Public Function ControleGaveta() As Boolean
        Dim ret As Boolean = False

        Try
            'Confere se está configurado para usar uma gaveta de ECF...
            If Trim(UsarCLS.Config_Perifericos_Modelo_Gaveta) <> "" And UsarCLS.Config_Perifericos_Controle_Abertura_Gaveta = True Then
                ' UCase makes the model match case-insensitive, so "g-ecf" also skips the warning.
                Select Case UCase(UsarCLS.Config_Perifericos_Modelo_Gaveta)
                    Case "G-ECF"
                        'Não precisamos avisar o operado pois ele não poderá abrir a gaveta na mão..
                    Case Else
                        'Precisamos avisar o operador que ele deve fechar a gaveta...
                        Do While UsarECF.GavetaValidaEstado(UsarCLS.Config_Perifericos_Modelo_ECF) = True
                            ' Each pass re-queries the drawer state after the operator dismisses
                            ' the box. There is no retry limit, so the loop ends only when
                            ' GavetaValidaEstado stops returning True or throws.
                            MsgBox("Gaveta, feche-a para prosseguir...", 48, UsarCLS.paf_nome)
                        Loop
                End Select
            End If

            ret = True
        Catch EX As Exception
            MsgBox(EX.Message)
        End Try

        Return ret
    End Function

    ''' <summary>
    ''' Opens the form modally and swallows any exception silently, with no message to the user;
    ''' TelaLicenca and TelaPAFECF follow the same pattern.
    ''' </summary>
    Public Sub TelaSobre()
        Dim Frm As FRM_Sobre

        Try
            Frm = New FRM_Sobre
            Frm.ShowDialog()
        Catch Ex As Exception
        End Try
    End Sub

    Public Sub TelaLicenca()
        Dim Frm As FRM_Licencas

        Try
            Frm = New FRM_Licencas
            Frm.ShowDialog()
        Catch Ex As Exception
        End Try
    End Sub

    ''' <summary>
    ''' The order is passed in before ShowDialog, and arzEditou is read only after the dialog
    ''' closes, so the return value reflects what the form set during its lifetime.
    ''' </summary>
    Public Function TelaCompraEdita(ByVal Pedido As String) As Boolean
        Dim Frm As FRM_Edita_Compra
        Dim ret As Boolean = False

        Try
            Frm = New FRM_Edita_Compra
            Frm.arzPedido = Pedido
            Frm.ShowDialog()
            If Frm.arzEditou = True Then
                ret = True
            Else
                ret = False
            End If
        Catch EX As Exception
            MsgBox(EX.Message)
        End Try

        Return ret
    End Function

    ''' <summary>
    ''' The form receives the screen type through FrmTipo. Afterwards, the result is read from the
    ''' module-level variables rather than from the form. Any arzTela other than the two handled
    ''' cases returns False.
    ''' </summary>
    Public Function TelaEscolheInventario(ByVal arzTela As String, ByVal Controle As Object) As Boolean
        Dim Frm As FRM_Escolhe_Inventario
        Dim ret As Boolean = False

        Try
            Frm = New FRM_Escolhe_Inventario
            Frm.FrmTipo = arzTela
            Frm.ShowDialog()

            Select Case arzTela
                Case "InventarioPendente"
                    If InventarioSelecionado <> "" Then
                        ret = True
                    Else
                        ret = False
                    End If
                Case "PeriodicidadeInventario"
                    If PeriodicidadeInventarioSelecionado <> "" Then
                        ' Controle is late-bound, so any object with a Text property works; a
                        ' missing property raises an exception that is caught and shown.
                        Controle.Text = PeriodicidadeInventarioSelecionado
                        ret = True
                    Else
                        ret = False
                    End If
            End Select
        Catch EX As Exception
            MsgBox(EX.Message)
        End Try

        Return ret
    End Function

    Public Function GetDate() As String
        Dim ret As String

        Try
            ' Assigning Now to a String uses Visual Basic's implicit conversion, so the text
            ' follows the current culture's date and time format.
            ret = Now()
        Catch Ex As Exception
        End Try

        Return ret
    End Function

    Public Sub TelaPAFECF()
        Dim Frm As FRM_Menu_Fiscal

        Try
            Frm = New FRM_Menu_Fiscal
            Frm.ShowDialog()
        Catch Ex As Exception
        End Try
    End Sub

    ''' <summary>
    ''' Mid is 1-based: Meio("ABCDEF", 2, 3) returns "BCD". A Start below 1 or a negative Length
    ''' throws; the message is shown and Nullo is returned.
    ''' </summary>
    Public Function Meio(ByVal Target As String, ByVal Start As Integer, ByVal Length As Integer) As String
        Dim ret As String = Nullo

        Try
            ret = Mid(Target, Start, Length)
        Catch Ex As Exception
            MsgBox(Ex.Message)
        End Try

        Return ret
    End Function

    ''' <summary>
    ''' Builds grouped item-query text for one table (Mesa), summing Quantidade per product and
    ''' price. The first flag reads [Movimentação], and the second reads [Pedidos Cancelados ECF].
    ''' With both flags set, the second statement is appended directly after the first's ORDER BY;
    ''' with neither flag, Nullo is returned unchanged.
    ''' </summary>
    Public Function QueryProdutoNFD(ByVal arzMesa As String, ByVal arzNaoCanceado As Boolean, ByVal arzCancelado As Boolean) As String
        Dim ret As String = Nullo

        Try
            If arzNaoCanceado = True Then
                ret = ret & "SELECT "
                ret = ret & "    O.[Código Produto], "
                ret = ret & "    O.[Nome Produto], "
                ret = ret & vbTab & "O.[Preço], "
                ret = ret & vbTab & "O.[Imposto], "
                ret = ret & vbTab & "O.[Tributo], "
                ret = ret & vbTab & "SUM(O.[Quantidade]) as [Quantidade], "
                ret = ret & "    E.[Unidade], "
                ' CFOP and CST are returned as empty literals, so both variants produce the same
                ' column list.
                ret = ret & vbTab & "'' as [CFOP], "
                ret = ret & vbTab & "'' as [CST], "
                ret = ret & vbTab & "O.[Cobrar Serviço], "
                ret = ret & vbTab & "E.[COD_NCM] "
                ret = ret & "FROM "
                ret = ret & vbTab & "[Movimentação] O "
                ret = ret & "INNER JOIN "
                ret = ret & vbTab & "[Estoque] E ON O.[Código Produto] = E.[Código Produto] "
                ret = ret & "WHERE "
                ' Zero-priced rows are excluded, and the store filter on Estoque joins each
                ' product only to this store's stock row.
                ret = ret & vbTab & "O.[Mesa] = " & crtNumero(arzMesa) & " AND E.[Loja] = " & crtNumero(UsarCLS.ConfigLoja) & " AND O.[Preço] <> 0 "
                ret = ret & "GROUP BY "
                ret = ret & vbTab & "O.[Código Produto], "
                ret = ret & vbTab & "O.[Nome Produto], "
                ret = ret & vbTab & "O.[Preço], "
                ret = ret & vbTab & "O.[Imposto], "
                ret = ret & vbTab & "O.[Tributo], "
                ret = ret & vbTab & "E.[Unidade], "
                ret = ret & vbTab & "O.[Cobrar Serviço], "
                ret = ret & vbTab & "E.[COD_NCM] "
                ret = ret & "ORDER BY "
                ret = ret & vbTab & "O.[Código Produto]"
            End If

            If arzCancelado = True Then
                ret = ret & "SELECT "
                ret = ret & vbTab & "O.[Código Produto], "
                ret = ret & vbTab & "O.[Nome Produto], "
                ret = ret & vbTab & "O.[Preço], "
                ' In the cancelled variant, Imposto, Tributo and Cobrar Serviço come from Estoque,
                ' not from the order row as in the first variant.
                ret = ret & vbTab & "E.[Imposto], "
                ret = ret & vbTab & "E.[Tributo], "
                ret = ret & vbTab & "SUM(O.[Quantidade]) as [Quantidade], "
                ret = ret & vbTab & "E.[Unidade], "
                ret = ret & vbTab & "'' as [CFOP], "
                ret = ret & vbTab & "'' as [CST], "
                ret = ret & vbTab & "E.[Cobrar Serviço], "
                ret = ret & vbTab & "E.[COD_NCM] "
                ret = ret & "FROM "
                ret = ret & vbTab & "[Pedidos Cancelados ECF] O "
                ret = ret & "INNER JOIN "
                ret = ret & vbTab & "[Estoque] E ON O.[Código Produto] = E.[Código Produto] "
                ret = ret & "WHERE "
                ret = ret & vbTab & "O.[Mesa] = " & crtNumero(arzMesa) & " AND E.[Loja] = " & crtNumero(UsarCLS.ConfigLoja) & " AND O.[Preço] <> 0 "
                ret = ret & "GROUP BY "
                ret = ret & vbTab & "O.[Código Produto], "
                ret = ret & vbTab & "O.[Nome Produto], "
                ret = ret & vbTab & "O.[Preço], "
                ret = ret & vbTab & "E.[Imposto], "
                ret = ret & vbTab & "E.[Tributo], "
                ret = ret & " " & vbTab & "E.[Unidade], "
                ret = ret & vbTab & "E.[Cobrar Serviço], "
                ret = ret & vbTab & "E.[COD_NCM] "
                ret = ret & "ORDER BY "
                ret = ret & vbTab & "O.[Código Produto]"
            End If
        Catch EX As Exception
            MsgBox(EX.Message)
        End Try

        Return ret
    End Function

    Public Sub FrmEvento()
        Try
            System.Windows.Forms.Application.DoEvents()
        Catch EX As Exception
        End Try
    End Sub

    ''' <summary>
    ''' Contains nothing inside its Try block, so calling it has no effect.
    ''' </summary>
    Public Sub FrmNullo()
        Try
        Catch EX As Exception
        End Try
    End Sub

    ''' <summary>
    ''' Turns text into a quoted SQL literal of the form 'yyyy-MM-dd HH:mm:ss', or the unquoted word
    ''' null when the text is empty, is not a date, or falls before 1900. ToString("00") pads parts,
    ''' so month 3 becomes "03".
    ''' </summary>
    Public Function crtdtHora(ByVal Texto As String) As String
        Dim ret As String

        Try
            ' Nothing = "" is True in Visual Basic, so empty text also returns null here.
            If Texto = Nothing Then
                ret = "null"
                Return ret
            End If

            If IsDate(Texto) = False Then
                ret = "null"
                Return ret
            End If

            If Texto < DateValue("01/01/1900") Then
                ret = "null"
                Return ret
            End If

            ' Text longer than 10 characters keeps its own time. Ten characters or fewer (a date
            ' alone) gets the current time from Now.ToLongTimeString, whose format follows the
            ' current culture.
            If Len(Texto) > 10 Then
                ret = "'" & CDate(Texto).Year & "-" & CDbl2(CDate(Texto).Month).ToString("00") & "-" & CDbl2(CDate(Texto).Day).ToString("00") & Space(1) & CDbl2(CDate(Texto).Hour).ToString("00") & ":" & CDbl2(CDate(Texto).Minute).ToString("00") & ":" & CDbl2(CDate(Texto).Second).ToString("00") & "'"
            Else
                ret = "'" & CDate(Texto).Year & "-" & CDbl2(CDate(Texto).Month).ToString("00") & "-" & CDbl2(CDate(Texto).Day).ToString("00") & Space(1) & Now.ToLongTimeString & "'"
            End If
        Catch EX As Exception
            MsgBox(EX.Message)
        End Try

        Return ret
    End Function

    ''' <summary>
    ''' The cash-withdrawal form opens only after TelaPassword returns True; the function returns
    ''' True once the form closes.
    ''' </summary>
    Public Function TelaCaixaRemove() As Boolean
        Dim Frm As FRM_Retirada_Caixa
        Dim ret As Boolean = False

        Try
            If TelaPassword(False, "RETIRADA DE CAIXA", "Visualizar", True) = False Then
                ret = False
                Exit Function
            End If

            Frm = New FRM_Retirada_Caixa
            Frm.ShowDialog()
            ret = True
        Catch EX As Exception
            MsgBox(EX.Message)
        End Try

        Return ret
    End Function

    ''' <summary>
    ''' Scans a late-bound grid view and sets Marcar to True on the first row whose Código Loja
    ''' display text converts to the same number as the configured store. It stops at that first
    ''' match, and exceptions are swallowed.
    ''' </summary>
    Public Function ToNaLoja(ByVal View As Object) As Object
        Dim i As Integer

        Try
            For i = 0 To View.DataRowCount - 1
                If CDbl2(UsarCLS.ConfigLoja) = CDbl2(View.GetRowCellDisplayText(i, "Código Loja")) Then
                    View.SetRowCellValue(i, "Marcar", True)
                    Exit Function
                End If
            Next
        Catch EX As Exception
        End Try

    End Function

    ''' <summary>
    ''' Reads the program path and arguments from the Aplicativo Remoto section of the configuration
    ''' file. Any exception, such as a missing executable, is swallowed and leaves the result False.
    ''' </summary>
    Public Function CallAplicativoRemoto() As Boolean
        Dim x As System.Diagnostics.Process
        Dim ret As Boolean = False

        Try
            x = New System.Diagnostics.Process

            x.StartInfo.FileName = UsarCLS.CampoRetornoINI("Aplicativo Remoto", "Caminho", "C:\Arquivos de programas\LogMeIn\x86\raabout.exe", UsarCLS.arqConfig)
            x.StartInfo.Arguments = UsarCLS.CampoRetornoINI("Aplicativo Remoto", "Argumentos", "Main", UsarCLS.arqConfig)
            x.StartInfo.WindowStyle = ProcessWindowStyle.Normal
            x.EnableRaisingEvents = True
            ' Close releases only the process handle, and the launched program keeps running. The
            ' function returns True once the program has been launched, and False otherwise.
            x.Start()
            ret = True

            x.Close()
        Catch EX As Exception
        End Try

        Return ret
    End Function

    Public Function TelaCadastroEspecial(ByVal Codigo As String) As Boolean
        Dim Frm As FRM_Adicional
        Dim ret As Boolean = False

        Try
            ' Access for the current user is checked through acessoConfirma before the form opens;
            ' a refusal returns False without showing it.
            If UsarCLS.acessoConfirma("CADASTRO DE ADICIONAIS", UsarCLS.ConfigUsuarioCodigo, "", 0, 0, 0, 1, True) = False Then
                ret = False
                Exit Function
            End If

            Frm = New FRM_Adicional
            Frm.CodigoProduto = Codigo

            Frm.ShowDialog()
            ret = True
        Catch EX As Exception
            MsgBox(EX.Message)
        End Try

        Return ret
    End Function

    ''' <summary>
    ''' Clears Text on any late-bound control and ignores failures; EmZero below instead shows its
    ''' exception.
    ''' </summary>
    Public Sub EmBranco(ByVal Controle As Object)
        Try
            Controle.Text = ""
        Catch Ex As Exception
        End Try
    End Sub

    Public Sub EmZero(ByVal Controle As Object)
        Try
            ' "0,00" uses a comma as the decimal separator.
            Controle.Text = "0,00"
        Catch Ex As Exception
            MsgBox(Ex.Message)
        End Try
    End Sub

    ''' <summary>
    ''' Visual Basic's Trim returns "" for Nothing, so Nothing, "" and whitespace-only text all
    ''' return True.
    ''' </summary>
    Public Function SeVazio(ByVal Texto As String) As Boolean
        Dim ret As Boolean = False

        Try
            If Trim(Texto) = "" Then
                ret = True
                Return ret
            Else
                ret = False
            End If
        Catch Ex As Exception
        End Try

        Return ret
    End Function

    ''' <summary>
    ''' Returns True when CDbl2 yields 0; if the conversion throws, the exception is swallowed and
    ''' the result is False.
    ''' </summary>
    Public Function SeZero(ByVal Texto As String) As Boolean
        Dim ret As Boolean = False

        Try
            If CDbl2(Texto) = 0 Then
                ret = True
                Return ret
            Else
                ret = False
            End If
        Catch EX As Exception
        End Try

        Return ret
    End Function

    ''' <summary>
    ''' Late-bound, so a control without a Size property fails silently; SystemPoint does the same
    ''' for Location.
    ''' </summary>
    Public Sub SystemSize(ByVal Controle As Object, ByVal width As Integer, ByVal height As Integer)
        Try
            Controle.Size = New System.Drawing.Size(width, height)
        Catch Ex As Exception
        End Try
    End Sub

    Public Sub SystemPoint(ByVal Controle As Object, ByVal x As Integer, ByVal y As Integer)
        Try
            Controle.Location = New System.Drawing.Point(x, y)
        Catch Ex As Exception
        End Try
    End Sub

    ''' <summary>
    ''' Asks CampoOptional whether a level-2 account named PlanoDois has a non-empty Plano 1,
    ''' selecting that parent account's name. The function returns CampoOptional's Boolean result,
    ''' and the many trailing "" arguments fill its remaining parameters.
    ''' </summary>
    Public Function CampoPlanoUm(ByVal StringConnR As String, ByVal PlanoDois As String, ByVal TemWEB As Boolean) As Boolean
        Dim ret As Boolean = False

        Try
            If UsarCLS.CampoOptional(StringConnR, "SELECT (SELECT [Nome Conta] FROM [Plano de Contas] WHERE [Código Conta] = P.[Plano 1]) as [Nome Conta] FROM [Plano de Contas] P WHERE (P.[Plano 1] IS NOT NULL And P.[Plano 1] <> '') AND P.[Número Plano] = 2 AND P.[Nome Conta] = " & crtTexto(PlanoDois), TemWEB, True, "Nome Conta", "", "", "", "", "", "", "", "", "", "", "", "", "", "", "", "", "", "", "", "", "", "", "", "", "", "", "", "", "", "", "", "", "", "", "", "", "", "", "", "", "", "", "", "", "", "", "", "", "", "", "", "", "", "", "", "", "", "", "", "", "") = True Then
                ret = True
            Else
                ret = False
            End If
        Catch Ex As Exception
            MsgBox(Ex.Message)
        End Try

        Return ret
    End Function

End Module
