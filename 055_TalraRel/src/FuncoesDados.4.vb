' Builds SQL literal fragments from strings and dates, runs command text against SQL Server and
' OLE DB connections, and binds query results to WinForms lists, grids and combo boxes. The
' formatting functions return either a single-quoted fragment or the bare word null, which callers
' splice into the command text they later pass to the execution and binding routines. Those
' routines take a connection string plus that text and return a Boolean success flag. On failure
' they report through the module-level MENSAGEM_ERRO, a message box, or UsarCLS.MontaMsgErro and
' MontaInsertErro, depending on the routine. Several binders fetch through
' UsarCLS.CarregaGridTotal and use the first table of the DataSet it returns.
Partial Module FuncoesDados
    Public Function Formata_Texto_Dados_Minusculo(ByVal Texto As String) As String
        Try
            ' In VB, comparing a String to Nothing with = is also true for the empty string, so
            ' both null and "" yield the two-character literal '' here rather than SQL null.
            If Texto = Nothing Then
                Formata_Texto_Dados_Minusculo = "''"
                Exit Function
            End If
            If Texto = "" Then
                Formata_Texto_Dados_Minusculo = "''"
            Else
                ' Single quotes, NUL characters and double quotes are removed, not escaped, so an
                ' input like O'Neil is stored as oneil after lowercasing.
                Texto = Replace(Texto, "'", "")
                Texto = Replace(Texto, Chr(0), "")
                Texto = Replace(Texto, Chr(34), "")
                Formata_Texto_Dados_Minusculo = "'" & Convert.ToString(Texto).ToLower & "'"
            End If
        Catch ex As Exception
            MsgBox(ex.Message)
        End Try
    End Function
    Public Function Formata_Texto_Nulo(ByVal Texto As String) As String
        Try
            ' Unlike the lowercase variant, missing or empty input becomes the unquoted keyword
            ' null, and non-empty text is uppercased after the same three characters are stripped.
            If Texto = Nothing Then
                Formata_Texto_Nulo = "null"
                Exit Function
            End If
            If Texto = "" Then
                Formata_Texto_Nulo = "null"
            Else
                Texto = Replace(Texto, "'", "")
                Texto = Replace(Texto, Chr(0), "")
                Texto = Replace(Texto, Chr(34), "")
                Formata_Texto_Nulo = "'" & Convert.ToString(Texto).ToUpper & "'"
            End If
        Catch ex As Exception
            MsgBox(ex.Message)
        End Try
    End Function
    Public Function Formata_Data_Dados_ST(ByVal Texto As String) As String
        Try
            If Texto = Nothing Then
                Formata_Data_Dados_ST = "null"
                Exit Function
            End If
            ' IsDate and CDate parse according to the current culture, so the same text can be
            ' accepted or rejected, and read with different day and month order, on machines with
            ' different regional settings.
            If IsDate(Texto) = False Then
                Formata_Data_Dados_ST = "null"
                Exit Function
            End If
            ' Dates before 1900 are treated as absent and produce null instead of a quoted value.
            If CDate(Texto) < DateValue("01/01/1900") Then
                Formata_Data_Dados_ST = "null"
                Exit Function
            End If
            ' Parts are concatenated without padding: month 3 and day 7 produce year-3-7 inside
            ' quotes, a year-first layout rather than the culture's display order.
            Formata_Data_Dados_ST = "'" & Year(CDate(Texto)) & "-" & Month(CDate(Texto)) & "-" & Day(CDate(Texto)) & "'"
        Catch ex As Exception
            UsarCLS.MontaMsgErro(ex.Message, True)
            UsarCLS.MontaInsertErro(ex.Message)
        End Try
    End Function
    Public Function crtData(ByVal Texto As String) As String
        Try
            If Texto = Nothing Then
                crtData = "null"
                Exit Function
            End If
            If IsDate(Texto) = False Then
                crtData = "null"
                Exit Function
            End If
            ' Same result as Formata_Data_Dados_ST for the 1900 boundary, but written as a single
            ' comparison with Return, and errors go to a message box instead of UsarCLS.
            If CDate(Texto) >= DateValue("01/01/1900") Then
                Return "'" & Year(CDate(Texto)) & "-" & Month(CDate(Texto)) & "-" & Day(CDate(Texto)) & "'"

            Else
                Return "null"
            End If

        Catch ex As Exception
            MsgBox(ex.Message)

        End Try
    End Function
    Public Function Formata_DataHora_Dados_ST(ByVal Texto As String) As String
        Try
            If Texto = Nothing Then
                Formata_DataHora_Dados_ST = "null"
                Exit Function
            End If
            If IsDate(Texto) = False Then
                Formata_DataHora_Dados_ST = "null"
                Exit Function
            End If
            If CDate(Texto) < DateValue("01/01/1900") Then
                Formata_DataHora_Dados_ST = "null"
                Exit Function
            End If
            ' Input longer than ten characters is taken to carry a time part, whose hour, minute
            ' and second are formatted through UsarCLS.Formata_Numero_Fixo; shorter input is
            ' treated as a date only.
            If Texto.Length > 10 Then
                Formata_DataHora_Dados_ST = "'" & Year(CDate(Texto)) & "-" & UsarCLS.Formata_Numero_Fixo(Month(CDate(Texto)), 2, 0) & "-" & UsarCLS.Formata_Numero_Fixo(Day(CDate(Texto)), 2, 0) & _
                    " " & UsarCLS.Formata_Numero_Fixo(Hour(CDate(Texto)), 2, 0) & ":" & UsarCLS.Formata_Numero_Fixo(Minute(CDate(Texto)), 2, 0) & ":" & UsarCLS.Formata_Numero_Fixo(Second(CDate(Texto)), 2, 0) & "'"

            Else
                ' For date-only input the current clock time is appended via Now.ToLongTimeString,
                ' whose format follows the current culture rather than the fixed-width fields used
                ' above.
                Formata_DataHora_Dados_ST = "'" & Year(CDate(Texto)) & "-" & UsarCLS.Formata_Numero_Fixo(Month(CDate(Texto)), 2, 0) & "-" & UsarCLS.Formata_Numero_Fixo(Day(CDate(Texto)), 2, 0) & " " & Now.ToLongTimeString & "'"

            End If


        Catch ex As Exception
            MsgBox(ex.Message)
        End Try
    End Function
    Public Function Formata_Data_Dados(ByVal texto As String) As String
        Try
            If texto = "" Then
                Formata_Data_Dados = "''"
                Exit Function
            End If
        Catch ex As Exception
            MsgBox(ex.Message)
        End Try
    End Function
    Public Function Formata_DataRelatorios_Dados_ST(ByVal texto As String, ByVal Hora As String) As String
        Try
            ' Nothing is parsed by IsDate as not a date, so a missing value also reaches the null
            ' branch here without a separate check.
            If IsDate(texto) = False Then
                Formata_DataRelatorios_Dados_ST = "null"
                Exit Function
            End If
            If CDate(texto) < DateValue("01/01/1900") Then
                Formata_DataRelatorios_Dados_ST = "null"
                Exit Function
            End If
            ' Hora is inserted verbatim after removing the same three characters, so the caller
            ' controls the time format that follows the date.
            Hora = Replace(Hora, "'", "")
            Hora = Replace(Hora, Chr(0), "")
            Hora = Replace(Hora, Chr(34), "")
            Formata_DataRelatorios_Dados_ST = "'" & Year(CDate(texto)) & "-" & Month(CDate(texto)) & "-" & Day(CDate(texto)) & " " & Hora & "'"
        Catch ex As Exception
            MsgBox(ex.Message)
        End Try
    End Function
    Public Function Inserir_Registro(ByVal strconn As String, ByVal consulta As String) As Boolean
        ' MENSAGEM_ERRO is cleared first so that after a True return it holds no message from an
        ' earlier failure.
        MENSAGEM_ERRO = ""
        Dim cn As New SqlClient.SqlConnection(strconn)
        Dim cmd As SqlClient.SqlCommand

        Try
            cmd = New SqlClient.SqlCommand(consulta, cn)
            ' A CommandTimeout of 0 lets the command run without a time limit.
            cmd.CommandTimeout = 0
            cmd.Connection.Open()
            cmd.ExecuteNonQuery()
            Return True
        Catch ex As Exception
            MENSAGEM_ERRO = ex.Message
            Return False
        Finally
            ' Close is in Finally so the connection is released on both success and failure;
            ' closing a connection that never opened is harmless in ADO.NET.
            cn.Close()
        End Try
    End Function
    Public Function Autentica_Usuario_Site(ByVal Banco_Dados As String, ByVal Consulta As String) As Boolean
        Dim cn_Verifica As SqlClient.SqlConnection
        Dim cmm_Verifica As SqlClient.SqlCommand
        Dim r_Verifica As SqlClient.SqlDataReader
        Try
            cn_Verifica = New SqlClient.SqlConnection(Banco_Dados)
            cmm_Verifica = New SqlClient.SqlCommand(Consulta, cn_Verifica)
            cn_Verifica.Open()
            r_Verifica = cmm_Verifica.ExecuteReader
            ' The result depends only on whether the query returns at least one row; column values
            ' are never read, and any exception, including a bad connection string, also yields
            ' False.
            If r_Verifica.Read = False Then
                r_Verifica.Close()
                Return False
            Else
                r_Verifica.Close()
                Return True
            End If
        Catch ex As Exception
            Return False
        Finally
            ' The null check covers the case where the SqlConnection constructor itself throws
            ' before cn_Verifica is assigned.
            If Not cn_Verifica Is Nothing Then
                cn_Verifica.Close()
            End If
        End Try
    End Function
    Public Function Inserir_Registro_Access(ByVal strconn As String, ByVal consulta As String) As Boolean
        Dim cn As New System.Data.OleDb.OleDbConnection(strconn)
        Dim cmd As System.Data.OleDb.OleDbCommand
        Try
            cmd = New System.Data.OleDb.OleDbCommand(consulta, cn)
            cmd.Connection.Open()
            cmd.ExecuteNonQuery()
            Return True
        Catch ex As Exception
            ' MENSAGEM_ERRO is only written on failure in this routine, so a successful call
            ' leaves whatever message was already there.
            MENSAGEM_ERRO = ex.Message
            Return False

        Finally
            cmd.Connection.Close()
        End Try
    End Function
    Public Function CarregaListTotal(ByVal Controle As ListView, ByVal strconn As String, ByVal consulta As String, ByVal Chave_Geral As String) As Boolean
        MENSAGEM_ERRO = ""
        Dim cn As New SqlClient.SqlConnection
        Dim cmd As SqlClient.SqlCommand
        cn.ConnectionString = strconn
        cmd = cn.CreateCommand()
        cmd.CommandText = consulta
        ' Numero_Linhas is reset to "0" here and is not updated with the number of rows loaded.
        Numero_Linhas = "0"
        Try
            cn.Open()
            Dim reader As SqlClient.SqlDataReader = cmd.ExecuteReader
            ' Items are cleared only after ExecuteReader succeeds, so a failing query leaves the
            ' control's previous contents in place.
            Controle.Items.Clear()
            While reader.Read
                ' The query must return at least five columns: column 0 becomes the item text with
                ' image index 0 and columns 1 to 4 become subitems; a DBNull in column 0 cannot
                ' convert to String, so the call ends in the catch and returns False.
                Dim Valor As String = reader(0)
                Dim Linha As New ListViewItem(Valor, 0)
                Linha.SubItems.Add(reader(1))
                Linha.SubItems.Add(reader(2))
                Linha.SubItems.Add(reader(3))
                Linha.SubItems.Add(reader(4))
                Controle.Items.Add(Linha)
            End While

            Return True
        Catch ex As Exception
            MENSAGEM_ERRO = ex.Message
            Return False
        Finally
            cn.Close()
        End Try
    End Function
    Public Function CarregaGridTotalEstilo(ByVal Controle As DataGrid, ByVal Estilo As DataGridTableStyle, ByVal strconn As String, ByVal consulta As String, ByVal Chave_Geral As String) As Boolean
        MENSAGEM_ERRO = ""
        Dim cn As New SqlClient.SqlConnection(strconn)
        Dim cmd As String
        Dim cmdr As SqlClient.SqlDataAdapter
        Dim dts As New DataSet
        Dim dt As DataTable
        cmd = consulta
        Numero_Linhas = "0"
        Try
            dt = New DataTable
            cmdr = New SqlClient.SqlDataAdapter(cmd, cn)
            ' SqlDataAdapter.Fill opens and closes the connection itself when it starts closed, so
            ' no explicit Open is needed.
            cmdr.Fill(dt)
            Numero_Linhas = dt.Rows.Count
            ' The style is added before binding so the grid can apply it to the new DataTable;
            ' each call adds Estilo to the grid's TableStyles again.
            Controle.TableStyles.Add(Estilo)
            Controle.DataSource = dt
            Return True
        Catch ex As Exception
            MENSAGEM_ERRO = ex.Message
            Return False
        Finally
            cn.Close()
        End Try

    End Function
    Public Function CarregaGridTotalAcess(ByVal Controle As DataGrid, ByVal strconn As String, ByVal consulta As String, ByVal Chave_Geral As String) As Boolean
        MENSAGEM_ERRO = ""
        Dim cn As New System.Data.OleDb.OleDbConnection(strconn)
        Dim cmd As String
        Dim cmdr As System.Data.OleDb.OleDbDataAdapter
        Dim dts As New DataSet
        cmd = consulta
        Numero_Linhas = "0"
        Try
            cmdr = New System.Data.OleDb.OleDbDataAdapter(cmd, cn)
            cmdr.Fill(dts, "Tabela")
            ' Binding the table's DefaultView rather than the table lets the grid use the view's
            ' sorting and filtering, and Numero_Linhas takes the view's row count.
            Dim Display_Dados As DataView = dts.Tables("Tabela").DefaultView
            Numero_Linhas = Display_Dados.Count
            Controle.DataSource = Display_Dados
            Return True
        Catch ex As Exception
            MENSAGEM_ERRO = ex.Message
            Return False
        Finally
            cn.Close()
        End Try
    End Function

    Public Function CarregaGridTotalLocal(ByVal strConn As String, ByVal Controle As Object, ByVal Consulta As String, ByVal WebService As Boolean) As Boolean
        CarregaGridTotalLocal = False
        ' The routine suffix is appended, not assigned, so RotinaErro grows by one suffix on every
        ' call.
        UsarCLS.RotinaErro = UsarCLS.RotinaErro & "_CarregaGridTotalLocal"
        Try
            ' Controle is late-bound, so any object exposing a DataSource property works; only the
            ' first table of the DataSet from UsarCLS.CarregaGridTotal is bound.
            Controle.DataSource = UsarCLS.CarregaGridTotal(strConn, Consulta, WebService).Tables(0)
            CarregaGridTotalLocal = True
        Catch ex As Exception
            UsarCLS.MontaMsgErro(ex.Message, True)
            UsarCLS.MontaInsertErro(ex.Message)
        End Try
    End Function
    Public Function GridLoadModulo(ByVal StringConnR As String, ByVal Controle As Object, ByVal Comando As String, ByVal WEB As Boolean) As Boolean
        GridLoadModulo = False
        Try
            ' Same binding as CarregaGridTotalLocal but without touching RotinaErro, and errors go
            ' to a message box instead of UsarCLS.
            Controle.DataSource = UsarCLS.CarregaGridTotal(StringConnR, Comando, WEB).Tables(0)
            GridLoadModulo = True
        Catch ex As Exception
            MsgBox(ex.Message)

        End Try
    End Function
    Public Function CarregaDropGridLocal(ByVal Controle As Object, ByVal strConn As String, ByVal consulta As String, ByVal Value As String, ByVal Display As String) As Boolean
        CarregaDropGridLocal = False
        UsarCLS.RotinaErro = UsarCLS.RotinaErro & "_CarregaGridTotalLocal"
        Try
            Dim da As SqlClient.SqlDataAdapter
            Dim sqlCon As SqlClient.SqlConnection
            Dim dt As DataTable
            dt = New DataTable
            sqlCon = New SqlClient.SqlConnection(strConn)
            da = New SqlClient.SqlDataAdapter(consulta, sqlCon)
            da.Fill(dt)
            sqlCon.Close()
            ' DataSource is set before ValueMember and DisplayMember so that the column names are
            ' resolved against the newly bound table.
            Controle.DataSource = dt
            Controle.ValueMember = Value
            Controle.DisplayMember = Display
            CarregaDropGridLocal = True


        Catch ex As Exception
            UsarCLS.MontaMsgErro(ex.Message, True)
            UsarCLS.MontaInsertErro(ex.Message)

        End Try
    End Function
    Public Function LimpaGridControl(ByVal Controle As Object) As Boolean
        LimpaGridControl = False
        UsarCLS.RotinaErro = UsarCLS.RotinaErro & "_CarregaGrid_Vazia"
        Try
            ' Binding an empty DataSet leaves the grid showing no rows and no columns.
            Dim dts As New DataSet
            dts.Tables.Clear()
            Controle.DataSource = dts
            LimpaGridControl = True

        Catch ex As Exception
            UsarCLS.MontaMsgErro(ex.Message, True)
            UsarCLS.MontaInsertErro(ex.Message)

        End Try
    End Function
    Public Function PreencheComboBox(ByVal Controle As Object, ByVal Selecao As String, ByVal ChaveGeralDisplay As String, ByVal ChaveGeralValor As String) As Boolean
        PreencheComboBox = False
        ' RotinaErro is overwritten here rather than appended to, discarding any routine trail
        ' built by earlier calls.
        UsarCLS.RotinaErro = "_PreencheComboBox"
        Try
            ' Connection string and web flag come from UsarCLS.ConexaoDados and UsarCLS.TemWEB
            ' rather than from parameters.
            Controle.DataSource = UsarCLS.CarregaGridTotal(UsarCLS.ConexaoDados, Selecao, UsarCLS.TemWEB).Tables(0)
            Controle.DisplayMember = ChaveGeralDisplay
            Controle.ValueMember = ChaveGeralValor
            PreencheComboBox = True
        Catch ex As Exception
            UsarCLS.MontaMsgErro(ex.Message, True)
            UsarCLS.MontaInsertErro(ex.Message)

        End Try
    End Function

    Public Function PreencheComboBoxDislpay(ByVal Controle As Object, ByVal Selecao As String, ByVal ChaveGeralDisplay As String) As Boolean
        PreencheComboBoxDislpay = False
        UsarCLS.RotinaErro = "PreencheComboBoxDislpay"
        Try
            Controle.DataSource = UsarCLS.CarregaGridTotal(UsarCLS.ConexaoDados, Selecao, UsarCLS.TemWEB).Tables(0)
            Controle.DisplayMember = ChaveGeralDisplay
            PreencheComboBoxDislpay = True
        Catch ex As Exception
            UsarCLS.MontaMsgErro(ex.Message, True)
            UsarCLS.MontaInsertErro(ex.Message)

        End Try
    End Function
    Public Function PreencheComboBox_Tag(ByVal Controle As System.Windows.Forms.ComboBox, ByVal Selecao As String, ByVal ChaveGeralDisplay As String, ByVal ChaveGeralValor As String) As Boolean
        PreencheComboBox_Tag = False
        UsarCLS.RotinaErro = "_PreencheComboBox"
        Try
            Dim dts As New DataSet
            ' This variant fetches through ConexaoFuncoesDados instead of UsarCLS.ConexaoDados.
            dts = UsarCLS.CarregaGridTotal(ConexaoFuncoesDados, Selecao, UsarCLS.TemWEB)
            Controle.DataSource = dts.Tables(0)
            Controle.DisplayMember = ChaveGeralDisplay
            Controle.ValueMember = ChaveGeralValor
            ' The result must contain a Desconto column; when the query returns no rows, Rows(0)
            ' throws after the combo box is already bound, so the list is filled but the call
            ' returns False.
            Controle.Tag = dts.Tables(0).Rows(0).Item("Desconto")
            PreencheComboBox_Tag = True
        Catch ex As Exception
            UsarCLS.MontaMsgErro(ex.Message, True)
            UsarCLS.MontaInsertErro(ex.Message)

        End Try
    End Function
    Public Function MudaCorFundoTxt(ByVal Obj As Object) As String
        Try
            ' Obj is late-bound, so any control with a BackColor property is set to white; no
            ' return value is assigned.
            Obj.BackColor = System.Drawing.Color.White
        Catch ex As Exception
            MsgBox(ex.Message)

        End Try
    End Function

End Module
