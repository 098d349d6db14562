' Helpers that turn raw strings into SQL literal text, run SQL statements against SQL Server or
' OLE DB sources, and fill Windows Forms list and grid controls. Callers build statement text by
' concatenating what the crt and Formata functions return: quoted uppercase or lowercase text, the
' keyword null, or dates written year first. They then pass that text to Inserir_Registro,
' Inserir_Registro_Access or one of the loaders. Several routines clear the shared MENSAGEM_ERRO,
' set it on failure, and report success as a Boolean. The loaders reset Numero_Linhas to "0"
' before each load and set it to the loaded row count on success.
Imports System.Security.Cryptography
Imports System.Data.SqlClient
Imports System.Data.OleDb
Partial Public Module FuncoesDados
    ''' <summary>
    ''' Row count of the last list or grid load, kept as text. It stays "0" when the load fails.
    ''' </summary>
    Public Numero_Linhas As String

    ''' <summary>
    ''' Comparing a String with Nothing in VB is also true for "", so both null and empty input give
    ''' the empty literal ''. Other input loses apostrophes, NUL characters and double quotes, and
    ''' is uppercased and wrapped, e.g. "o'brien" becomes 'OBRIEN'. On an exception the message box
    ''' is shown and the result is Nothing.
    ''' </summary>
    Function crtTexto(ByVal Texto As String) As String
        Try
            If Texto = Nothing Then
                crtTexto = "''"
                Exit Function
            End If
            If Texto = "" Then
                crtTexto = "''"
            Else
                Texto = Replace(Texto, "'", "")
                Texto = Replace(Texto, Chr(0), "")
                Texto = Replace(Texto, Chr(34), "")   'substitui as " por nada.
                crtTexto = "'" & Convert.ToString(Texto).ToUpper & "'"
            End If
            Exit Function
        Catch ex As Exception
            MsgBox(ex.Message)
        End Try
    End Function

    ''' <summary>
    ''' Same cleanup as crtTexto, but null or empty input yields the bare keyword null, so the
    ''' column receives NULL instead of an empty string.
    ''' </summary>
    Function crtTextoNullo(ByVal Texto As String) As String
        Try
            If Texto = Nothing Then
                crtTextoNullo = "null"
                Exit Function
            End If
            If Texto = "" Then
                crtTextoNullo = "null"
            Else
                Texto = Replace(Texto, "'", "")
                Texto = Replace(Texto, Chr(0), "")
                Texto = Replace(Texto, Chr(34), "")   'substitui as " por nada.
                crtTextoNullo = "'" & Convert.ToString(Texto).ToUpper & "'"
            End If
            Exit Function
        Catch ex As Exception
            MsgBox(ex.Message)
        End Try
    End Function

    ''' <summary>
    ''' Lowercase counterpart of crtTexto: "Ab'C" becomes 'abc', and null or empty input gives ''.
    ''' </summary>
    Function Formata_Texto_Dados_Minusculo(ByVal Texto As String) As String
        Try
            If Texto = Nothing Then
                Formata_Texto_Dados_Minusculo = "''"
                Exit Function
            End If
            If Texto = "" Then
                Formata_Texto_Dados_Minusculo = "''"
            Else
                Texto = Replace(Texto, "'", "")
                Texto = Replace(Texto, Chr(0), "")
                Texto = Replace(Texto, Chr(34), "")   'substitui as " por nada.
                Formata_Texto_Dados_Minusculo = "'" & Convert.ToString(Texto).ToLower & "'"
            End If
            Exit Function
        Catch ex As Exception
            MsgBox(ex.Message)
        End Try
    End Function

    ''' <summary>
    ''' Behaves like crtTextoNullo: null or empty gives null, other text is stripped, uppercased and
    ''' quoted.
    ''' </summary>
    Function Formata_Texto_Nulo(ByVal Texto As String) As String
        Try
            If Texto = Nothing Then
                Formata_Texto_Nulo = "null"
                Exit Function
            End If
            If Texto = "" Then
                Formata_Texto_Nulo = "null"
            Else
                Texto = Replace(Texto, "'", "")
                Texto = Replace(Texto, Chr(0), "")
                Texto = Replace(Texto, Chr(34), "")   'substitui as " por nada.
                Formata_Texto_Nulo = "'" & Convert.ToString(Texto).ToUpper & "'"
            End If
            Exit Function
        Catch ex As Exception
            MsgBox(ex.Message)
        End Try
    End Function

    ''' <summary>
    ''' IsDate and CDate parse with the current culture, so "05/03/2024" means 5 March under a
    ''' day-first culture. Unparsable text and dates before 1 January 1900 give null. The literal is
    ''' built as year, month, day joined by Delimitador.
    ''' </summary>
    Function Formata_Data_Dados_ST(ByVal Texto As String, Optional ByVal Delimitador As String = "-", Optional ByVal ZerosEsquerda As Boolean = False) As String
        Try
            If Texto = Nothing Then
                Formata_Data_Dados_ST = "null"
                Exit Function
            End If
            If Not (IsDate(Texto)) Then
                Formata_Data_Dados_ST = "null"
                Exit Function
            End If

            If CDate(Texto) < DateValue("01/01/1900") Then
                Formata_Data_Dados_ST = "null"
                Exit Function
            End If

            ' Apostrophes in the delimiter are doubled so the delimiter cannot close the
            ' surrounding quotes.
            Delimitador = Replace(Delimitador, "'", "''")
            If Not ZerosEsquerda Then
                ' No padding here: 5 March 2024 with the default delimiter gives '2024-3-5'.
                Formata_Data_Dados_ST = "'" & CDate(Texto).Year & Delimitador & CDate(Texto).Month & Delimitador & CDate(Texto).Day & "'"
            Else
                ' Month and day are passed through Formata_Numero_Fixo with arguments 2 and 0
                ' before joining.
                Formata_Data_Dados_ST = "'" & CDate(Texto).Year & Delimitador & Util.Conversoes.Converters.Formata_Numero_Fixo(CStr(CDate(Texto).Month), 2, 0) & Delimitador & Util.Conversoes.Converters.Formata_Numero_Fixo(CStr(CDate(Texto).Day), 2, 0) & "'"
            End If
            Exit Function

        Catch ex As Exception
            ' Errors go to the shared message and error-log helpers instead of a message box, and
            ' the function then returns Nothing.
            ClassesMisterChefNet.ClasseFuncoesGerais.MontaMsgErro(ex.Message, True)
            ClassesMisterChefNet.ClasseFuncoesGerais.MontaInsertErro(ex.Message)
        End Try
    End Function

    ''' <summary>
    ''' Fixed-delimiter form of Formata_Data_Dados_ST without padding: 5 March 2024 gives
    ''' '2024-3-5', and dates before 1900 or unparsable text give null.
    ''' </summary>
    Function crtData(ByVal Texto As String) As String
        Try
            If Texto = Nothing Then
                crtData = "null"
                Exit Function
            End If
            If Not (IsDate(Texto)) Then
                crtData = "null"
                Exit Function
            End If
            If CDate(Texto) >= DateValue("01/01/1900") Then
                crtData = "'" & CDate(Texto).Year & "-" & CDate(Texto).Month & "-" & CDate(Texto).Day & "'"
            Else
                crtData = "null"
            End If
            Exit Function
        Catch ex As Exception
            MsgBox(ex.Message)
        End Try
    End Function

    ''' <summary>
    ''' Date plus time literal. The date part is built as in Formata_Data_Dados_ST with the padded
    ''' month and day.
    ''' </summary>
    Function Formata_DataHora_Dados_ST(ByVal Texto As String, Optional ByVal Delimitador As String = "-") As String
        Try
            If Texto = Nothing Then
                Formata_DataHora_Dados_ST = "null"
                Exit Function
            End If
            If Not (IsDate(Texto)) Then
                Formata_DataHora_Dados_ST = "null"
                Exit Function
            End If

            If CDate(Texto) < DateValue("01/01/1900") Then
                Formata_DataHora_Dados_ST = "null"
                Exit Function
            End If
            Delimitador = Replace(Delimitador, "'", "''")
            ' Text longer than ten characters is taken to carry its own time, which is written as
            ' hour:minute:second through Formata_Numero_Fixo. Shorter text such as "05/03/2024"
            ' (exactly ten) gets the current clock time from Now.ToLongTimeString, whose format
            ' follows the culture.
            If Texto.Length > 10 Then
                Formata_DataHora_Dados_ST = "'" & CDate(Texto).Year & Delimitador & Util.Conversoes.Converters.Formata_Numero_Fixo(CStr(CDate(Texto).Month), 2, 0) & Delimitador & Util.Conversoes.Converters.Formata_Numero_Fixo(CStr(CDate(Texto).Day), 2, 0) & " " & Util.Conversoes.Converters.Formata_Numero_Fixo(CStr(CDate(Texto).Hour), 2, 0) & ":" & Util.Conversoes.Converters.Formata_Numero_Fixo(CStr(CDate(Texto).Minute), 2, 0) & ":" & Util.Conversoes.Converters.Formata_Numero_Fixo(CStr(CDate(Texto).Second), 2, 0) & "'"
            Else
                Formata_DataHora_Dados_ST = "'" & CDate(Texto).Year & Delimitador & Util.Conversoes.Converters.Formata_Numero_Fixo(CStr(CDate(Texto).Month), 2, 0) & Delimitador & Util.Conversoes.Converters.Formata_Numero_Fixo(CStr(CDate(Texto).Day), 2, 0) & " " & Now.ToLongTimeString & "'"
            End If
            Exit Function
        Catch ex As Exception
            MsgBox(ex.Message)
        End Try
    End Function

    ''' <summary>
    ''' Only the empty case is handled; because = "" also matches Nothing, a null argument also
    ''' gives ''.
    ''' </summary>
    Function Formata_Data_Dados(ByVal texto As String) As String
        Try
            If texto = "" Then
                Formata_Data_Dados = "''"
                Exit Function
            End If
        Catch ex As Exception
            MsgBox(ex.Message)
        End Try
    End Function

    ''' <summary>
    ''' There is no Nothing check, but IsDate(Nothing) is False, so null input gives null. The time
    ''' text is appended verbatim after doubling its apostrophes: ("05/03/2024", "23:59:59") gives
    ''' '2024-3-5 23:59:59'.
    ''' </summary>
    Function Formata_DataRelatorios_Dados_ST(ByVal texto As String, ByVal Hora As String) As String
        Try
            If Not (IsDate(texto)) Then
                Formata_DataRelatorios_Dados_ST = "null"
                Exit Function
            End If
            If CDate(texto) < DateValue("01/01/1900") Then
                Formata_DataRelatorios_Dados_ST = "null"
                Exit Function
            End If

            Formata_DataRelatorios_Dados_ST = "'" & CDate(texto).Year & "-" & CDate(texto).Month & "-" & CDate(texto).Day & " " & Replace(Hora, "'", "''") & "'"
            Exit Function
        Catch ex As Exception
            MsgBox(ex.Message)
        End Try
    End Function

    ''' <summary>
    ''' Runs one non-query statement on SQL Server. MENSAGEM_ERRO is cleared first so a message from
    ''' an earlier call is not mistaken for this one.
    ''' </summary>
    Function Inserir_Registro(ByVal strconn As String, ByVal consulta As String) As Boolean
        MENSAGEM_ERRO = ""
        Dim conexao As New SqlConnection(strconn)
        Try
            Dim co As New SqlCommand(consulta, conexao)
            ' A timeout of 0 makes the command wait with no time limit.
            co.CommandTimeout = 0
            co.Connection.Open()
            co.ExecuteNonQuery()
            Inserir_Registro = True
        Catch ex As Exception
            MENSAGEM_ERRO = ex.Message
            Inserir_Registro = False
        Finally
            ' Close is allowed on a connection that never opened, so this also runs when Open
            ' itself failed.
            conexao.Close()
        End Try
    End Function

    ''' <summary>
    ''' Returns True when the query yields at least one row, whatever it contains. No rows or any
    ''' exception gives False.
    ''' </summary>
    Function Autentica_Usuario_Site(ByVal Banco_Dados As String, ByVal Consulta As String) As Boolean
        Dim Conexao As SqlClient.SqlConnection = Nothing
        Try
            Conexao = New SqlClient.SqlConnection(Banco_Dados)
            Dim Command As New SqlClient.SqlCommand(Consulta, Conexao)
            Dim Auxliar As SqlClient.SqlDataReader
            Conexao.Open()
            Auxliar = Command.ExecuteReader
            If Auxliar.Read = False Then
                Auxliar.Close()
                Return False
            End If
            Autentica_Usuario_Site = True
            Auxliar.Close()
        Catch ex As Exception
            Return False
        Finally
            Conexao.Close()
        End Try
    End Function

    ''' <summary>
    ''' OLE DB counterpart of Inserir_Registro. It does not clear MENSAGEM_ERRO beforehand and
    ''' leaves the provider's default command timeout.
    ''' </summary>
    Function Inserir_Registro_Access(ByVal strconn As String, ByVal consulta As String) As Boolean
        Dim co As OleDb.OleDbCommand = Nothing
        Dim conexao As New OleDb.OleDbConnection(strconn)
        Try
            co = New OleDb.OleDbCommand(consulta, conexao)
            co.Connection.Open()
            co.ExecuteNonQuery()
            Inserir_Registro_Access = True
        Catch ex As Exception
            Inserir_Registro_Access = False
            MENSAGEM_ERRO = ex.Message
        Finally
            co.Connection.Close()
        End Try
    End Function

    ''' <summary>
    ''' Each row must supply at least five columns. Column 0 becomes the item text with image index
    ''' 0, and columns 1 to 4 become subitems.
    ''' </summary>
    Function CarregaListTotal(ByVal Controle As System.Windows.Forms.ListView, ByVal strconn As String, ByVal consulta As String, ByVal Chave_Geral As String) As Boolean
        Dim s As System.Data.SqlClient.SqlCommand
        Dim cs As New SqlConnection
        Dim itmD As System.Windows.Forms.ListViewItem
        Dim sr As SqlDataReader
        MENSAGEM_ERRO = ""
        Dim codigo As String
        cs.ConnectionString = strconn
        s = cs.CreateCommand   'Create Command Object
        s.CommandText = consulta
        Numero_Linhas = "0"
        Try
            cs.Open()
            sr = s.ExecuteReader
            ' Items are cleared only after the reader opens. A failed connection or query leaves
            ' the old items in place.
            Controle.Items.Clear()
            While sr.Read
                ' A DBNull in the first column cannot be cast to String and throws. The catch then
                ' returns False, keeping the rows added so far, and Numero_Linhas stays "0".
                codigo = CType(sr(0), String)
                itmD = New System.Windows.Forms.ListViewItem(codigo, 0)
                itmD.SubItems.Add(sr(1))
                itmD.SubItems.Add(sr(2))
                itmD.SubItems.Add(sr(3))
                itmD.SubItems.Add(sr(4))
                Controle.Items.Add(itmD)
            End While
            Numero_Linhas = CStr(Controle.Items.Count)
            Return True
        Catch ex As Exception
            CarregaListTotal = False
            MENSAGEM_ERRO = ex.Message
        Finally
            cs.Close()
        End Try
    End Function

    Function CarregaGridTotalEstilo(ByVal Controle As System.Windows.Forms.DataGrid, ByVal Estilo As DataGridTableStyle, ByVal strconn As String, ByVal consulta As String, ByVal Chave_Geral As String) As Boolean
        MENSAGEM_ERRO = ""
        Dim conn As SqlConnection = New SqlConnection(strconn)
        Dim IQuery As String = consulta
        Dim ds As DataSet
        Dim da As SqlDataAdapter
        ds = New DataSet
        Numero_Linhas = "0"
        Try
            Dim tb As DataTable
            tb = New DataTable
            da = New SqlDataAdapter(IQuery, conn)
            ' Fill opens and closes the connection itself, so no explicit Open is needed.
            da.Fill(tb)
            Numero_Linhas = CStr(tb.Rows.Count)
            ' The table style is added only when missing, so repeated loads with the same style do
            ' not add it twice.
            If Not Controle.TableStyles.Contains(Estilo) Then Controle.TableStyles.Add(Estilo)
            Controle.DataSource = tb
            Return True
        Catch ex As Exception
            MENSAGEM_ERRO = ex.Message
            Return False
        Finally
            conn.Close()
        End Try
    End Function

    ''' <summary>
    ''' Fills a table named "Tabela" and binds its DefaultView, so Numero_Linhas counts the rows the
    ''' view exposes.
    ''' </summary>
    Function CarregaGridTotalAcess(ByVal Controle As System.Windows.Forms.DataGrid, ByVal strconn As String, ByVal consulta As String, ByVal Chave_Geral As String) As Boolean
        MENSAGEM_ERRO = ""
        Dim conn As OleDbConnection = New OleDbConnection(strconn)
        Dim IQuery As String = consulta
        Dim ds As DataSet
        Dim da As OleDbDataAdapter
        ds = New DataSet
        Numero_Linhas = "0"
        Try
            da = New OleDbDataAdapter(IQuery, conn)
            da.Fill(ds, "Tabela")
            Dim dv As DataView = ds.Tables("Tabela").DefaultView
            Numero_Linhas = CStr(dv.Count)
            Controle.DataSource = dv
            Return True
        Catch ex As Exception
            MENSAGEM_ERRO = ex.Message
            Return False
        Finally
            conn.Close()
        End Try
    End Function

    ''' <summary>
    ''' Controle is late-bound, so any object with a DataSource property works. The first table of
    ''' the DataSet from ComCLS.CarregaGridTotal is bound, and a missing table or property raises an
    ''' error that is logged.
    ''' </summary>
    Public Function CarregaGridTotalLocal(ByVal strConn As String, ByVal Controle As Object, ByVal Consulta As String, Optional ByVal WebService As Boolean = False) As Boolean
        CarregaGridTotalLocal = False
        Try
            Controle.DataSource = ComCLS.CarregaGridTotal(strConn, Consulta, WebService).Tables(0)
            CarregaGridTotalLocal = True
        Catch ex As Exception
            ClassesMisterChefNet.ClasseFuncoesGerais.MontaMsgErro(ex.Message, True)
            ClassesMisterChefNet.ClasseFuncoesGerais.MontaInsertErro(ex.Message)
        End Try
    End Function

    ''' <summary>
    ''' Same binding as CarregaGridTotalLocal, but errors are shown in a message box.
    ''' </summary>
    Function GridLoadModulo(ByVal StringConnR As String, ByVal Controle As Object, ByVal Comando As String, ByVal WEB As Boolean) As Boolean
        GridLoadModulo = False
        Try
            Controle.DataSource = ComCLS.CarregaGridTotal(StringConnR, Comando, WEB).Tables(0)
            GridLoadModulo = True
        Catch ex As Exception
            MsgBox(ex.Message)
        End Try
    End Function

    ''' <summary>
    ''' Value and Display must name columns returned by consulta. They are set after DataSource so
    ''' the control resolves them against the new table.
    ''' </summary>
    Function CarregaDropGridLocal(ByVal Controle As Object, ByVal strConn As String, ByVal consulta As String, ByVal Value As String, ByVal Display As String) As Boolean
        CarregaDropGridLocal = False
        Try
            Dim adp As SqlClient.SqlDataAdapter
            Dim con As SqlClient.SqlConnection
            Dim tb As DataTable
            ' Load Combobox
            tb = New DataTable
            con = New SqlConnection(strConn)
            adp = New SqlClient.SqlDataAdapter(consulta, con)
            adp.Fill(tb)
            con.Close()
            Controle.DataSource = tb
            Controle.ValueMember = Value
            Controle.DisplayMember = Display
            CarregaDropGridLocal = True

        Catch ex As Exception
            ClassesMisterChefNet.ClasseFuncoesGerais.MontaMsgErro(ex.Message, True)
            ClassesMisterChefNet.ClasseFuncoesGerais.MontaInsertErro(ex.Message)
        End Try
    End Function

    ''' <summary>
    ''' Binding a new, table-less DataSet empties the grid; the Clear call has nothing to remove on
    ''' a fresh DataSet.
    ''' </summary>
    Function LimpaGridControl(ByVal Controle As Object) As Boolean
        LimpaGridControl = False
        Try
            Dim Ds As New DataSet
            Ds.Tables.Clear()
            Controle.DataSource = Ds
            LimpaGridControl = True
        Catch ex As Exception
            ClassesMisterChefNet.ClasseFuncoesGerais.MontaMsgErro(ex.Message, True)
            ClassesMisterChefNet.ClasseFuncoesGerais.MontaInsertErro(ex.Message)
        End Try
    End Function
End Module
