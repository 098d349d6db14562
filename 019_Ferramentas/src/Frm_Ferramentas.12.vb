' Imports a product spreadsheet into the local [Estoque] table and then rebuilds the group,
' subgroup and unit tables from the imported rows. Excel is driven through late-bound COM: each
' row of the "Estoque" sheet is read into the form's fld* fields, validated, and turned into one
' positional call of a stored procedure. After all rows are inserted, dynamic SQL batches strip
' accents and symbols from the text columns. [Grupo Subgrupo] and [Unidades] are then emptied and
' refilled from DISTINCT values of [Estoque]. The order matters: every table is emptied before it
' is refilled, and the lookup tables are read from [Estoque], so they must be rebuilt after the
' import and cleanup. Progress is shown in btnAguarde's text throughout.
Imports System.Data.SqlClient
Imports DevExpress.XtraEditors
Imports DevExpress.XtraGrid.Columns
Imports DevExpress.XtraGrid.Views.Base
Imports DevExpress.XtraGrid.Views.Base.ViewInfo
Imports DevExpress.XtraGrid.Registrator
Imports DevExpress.XtraGrid
Imports DevExpress.XtraGrid.Views.BandedGrid
Imports DevExpress.XtraGrid.Views.Card
Imports DevExpress.XtraGrid.Views.Grid
Imports DevExpress.XtraGrid.Views.Layout
Imports ClassesMisterChefNet.BancoDados
Imports ClassesMisterChefNet.BancoDados.Util
Imports ClassesMisterChefNet
Imports ClassesMisterChefNet.Configuracoes
Imports ClassesMisterChefNet.Model.NFCE
Imports Util.Conversoes
Imports Util.Conversoes.Converters

Partial Public Class Frm_Ferramentas
    Inherits Form

    ''' <summary>
    ''' Returns True only when every stage finishes; a validation message, a failed command or an
    ''' exception all end with False, and Exit Function also yields False because that is the
    ''' Boolean default. With an empty ArqName the spreadsheet stage is skipped, but the text
    ''' cleanup and the rebuild of groups, subgroups and units still run over whatever [Estoque]
    ''' already holds.
    ''' </summary>
    Private Function ImportaPlanilhaOld(ByVal ArqName As String) As Boolean
        ' Initialised from Nothing, so these are typed Object and every Excel call below is late
        ' bound. They are declared outside the Try so the Finally block can still close and
        ' release them when an early Exit Function or an exception leaves the body.
        Dim xlApp = Nothing
        Dim xlWrk = Nothing
        Dim xlSheet = Nothing

        Try

            ' Linha is the spreadsheet row number inside the import loop and is reused later as a
            ' plain counter for the group, subgroup and unit progress text.
            Dim Linha As Integer
            Dim Cmm As String

            Dim dr As SqlDataReader

            If (ArqName <> "") Then
                ' btnAguarde serves as the status display; its text changes at each stage, and the
                ' Finally block hides it again.
                btnAguarde.Text = "Importando dados..."
                btnAguarde.Visible = True
                Me.Cursor = Cursors.WaitCursor

                ' Every row of [Estoque] is deleted before the workbook is opened, across all
                ' stores. A missing sheet, a rejected row or a failed insert later on therefore
                ' leaves the table empty or only partly refilled.
                If Not (DBUtil.QueryExecuteBD(Config.ConexaoDadosLocal, "DELETE FROM [Estoque]", False, True, False)) Then
                    Return False
                End If

                ' CreateObject starts Excel through COM, so Excel must be installed on the
                ' machine. The workbook opened here is the one the Finally block closes.
                xlApp = CreateObject("EXCEL.APPLICATION")
                xlWrk = xlApp.Workbooks.Open(ArqName)

                Try
                    ' The sheet must be named exactly "Estoque". Select makes it the active sheet,
                    ' which is needed because the reads below use xlApp.Range, and that property
                    ' resolves against whatever sheet is active.
                    xlSheet = xlApp.ActiveWorkbook.Sheets("Estoque")
                    xlApp.ActiveWorkbook.Sheets("Estoque").Select()
                Catch ex As Exception
                    ' When the sheet is missing, the user gets a message and Exit Function returns
                    ' False. The Finally block still closes the workbook. [Estoque] has already
                    ' been emptied at this point.
                    MsgBox("Erro ao carregar planilha [Estoque] do aqruivo." & vbCrLf & "Certifique-se que o nome da planilha dentro do arquivo a ser importada seja [Estoque].", MsgBoxStyle.Exclamation, "Ferramentas.net")
                    Exit Function
                End Try

                ' Row 1 is treated as a header. Linha is incremented before each read, so the
                ' first pass reads A2:M2. If rows 2 to 40 hold products and row 41 is blank, 39
                ' rows are inserted and the loop stops with Linha = 41.
                Linha = 1
                Do

                    ' Called at the start of every row, before the fld* fields are refilled from
                    ' the sheet.
                    Call ExcelColunasClear()

                    Linha = Linha + 1
                    ' The command is a stored procedure call whose arguments are purely
                    ' positional. Every line that follows appends exactly one argument, each with
                    ' a leading comma except the first, so adding, removing or reordering a line
                    ' shifts every later argument onto the wrong parameter.
                    Dim Sqlinsert As String = "Execute Estoque_Inserir_Registro_01_30 "
                    ' Each cell is cut to a fixed width with Strings.Left: 14 characters for the
                    ' code, 100 for the name, group and subgroup, 4 for the unit, and so on down
                    ' to 20 for column M. An empty cell comes back as an empty string, which is
                    ' what the checks below compare against.
                    fldCod = Strings.Left(xlApp.Range("A" & Linha).Value, 14)
                    fldNome = Strings.Left(xlApp.Range("B" & Linha).Value, 100)
                    fldUn = Strings.Left(xlApp.Range("C" & Linha).Value, 4)
                    fldGrupo = Strings.Left(xlApp.Range("D" & Linha).Value, 100)
                    fldSubGrupo = Strings.Left(xlApp.Range("E" & Linha).Value, 100)
                    fldPreco = Strings.Left(xlApp.Range("F" & Linha).Value, 10)
                    fldLocalImpressao = Strings.Left(xlApp.Range("G" & Linha).Value, 7)
                    fldTributo = Strings.Left(xlApp.Range("H" & Linha).Value, 1)
                    fldImposto = Strings.Left(xlApp.Range("I" & Linha).Value, 10)
                    fldLoja = Strings.Left(xlApp.Range("J" & Linha).Value, 4)
                    fldTextoFiscal = Strings.Left(xlApp.Range("K" & Linha).Value, 50)
                    fldTextoBotaoTouch = Strings.Left(xlApp.Range("L" & Linha).Value, 50)
                    fldTextoBotaoPocket = Strings.Left(xlApp.Range("M" & Linha).Value, 20)

                    ' The import ends at the first row whose columns A through G are all empty;
                    ' columns H through M are not considered. A single blank row in the middle of
                    ' the sheet therefore ends the import, and any rows below it are ignored.
                    If fldCod = "" And fldNome = "" And fldUn = "" And fldGrupo = "" And fldSubGrupo = "" And fldPreco = "" And fldLocalImpressao = "" Then
                        Exit Do
                    End If

                    ' The product code is required. A missing code shows the offending cell, for
                    ' example "A17", and aborts the whole import with False. Rows already inserted
                    ' stay in [Estoque].
                    If fldCod <> "" Then
                        Sqlinsert += Converters.crtNumero(fldCod)
                    Else
                        MsgBox("Campo [Código Produto] não pode ser vazio!" & vbCrLf & "Celula: A" & Linha, MsgBoxStyle.Information, "Ferramentas.net")
                        Exit Function
                    End If

                    ' The name is required in the same way, reported as cell B plus the row
                    ' number.
                    If fldNome <> "" Then
                        Sqlinsert += "," & C_Texto(fldNome)
                    Else
                        MsgBox("Campo [Nome Produto] não pode ser vazio!" & vbCrLf & "Celula: B" & Linha, MsgBoxStyle.Information, "Ferramentas.net")
                        Exit Function
                    End If

                    ' These fixed values fill parameters the spreadsheet does not supply. Every
                    ' imported row gets the same text "FERRAMENTAS" and two zeros here.
                    Sqlinsert += "," & C_Texto("FERRAMENTAS")
                    Sqlinsert += "," & Converters.crtNumero(0)
                    Sqlinsert += "," & Converters.crtNumero(0)

                    ' The unit is required and its trimmed value is passed here. The same unit is
                    ' appended again further down as a separate argument, so both checks must stay
                    ' in step.
                    If fldUn <> "" Then
                        If (Len(fldUn) <= 4) Then
                            Sqlinsert += "," & C_Texto(fldUn.Trim)
                        Else
                            MsgBox("Campo [Unidade] não pode maior que 4 caracteres!" & vbCrLf & "Celula: C" & Linha, MsgBoxStyle.Information, "Ferramentas.net")
                            Exit Function
                        End If
                    Else
                        MsgBox("Campo [Unidade] não pode ser vazio!" & vbCrLf & "Celula: C" & Linha, MsgBoxStyle.Information, "Ferramentas.net")
                        Exit Function
                    End If

                    ' Group and subgroup are both required. Their text is later used to rebuild
                    ' [Grupo Subgrupo], and the subgroup is also passed to MaximaOrdemTouch below.
                    If fldGrupo <> "" Then
                        Sqlinsert += "," & C_Texto(fldGrupo)
                    Else
                        MsgBox("Campo [Grupo] não pode ser vazio!" & vbCrLf & "Celula: D" & Linha, MsgBoxStyle.Information, "Ferramentas.net")
                        Exit Function
                    End If

                    If fldSubGrupo <> "" Then
                        Sqlinsert += "," & C_Texto(fldSubGrupo)
                    Else
                        MsgBox("Campo [SubGrupo] não pode ser vazio!" & vbCrLf & "Celula: E" & Linha, MsgBoxStyle.Information, "Ferramentas.net")
                        Exit Function
                    End If

                    Sqlinsert += "," & Converters.crtBooleano(False)
                    Sqlinsert += "," & Converters.crtBooleano(False)

                    ' An empty price cell becomes 0 instead of rejecting the row. A non-empty cell
                    ' is passed through crtNumero as read, after being cut to 10 characters.
                    If fldPreco <> "" Then
                        Sqlinsert += "," & Converters.crtNumero(fldPreco)
                    Else
                        Sqlinsert += "," & Converters.crtNumero(0)
                    End If

                    Sqlinsert += "," & Converters.crtNumero(0)
                    Sqlinsert += "," & C_Texto("")

                    ' Column G is uppercased and matched against a fixed list of destinations.
                    ' Anything unrecognised, including an empty cell, falls to "NENHUM". The cell
                    ' was already cut to 7 characters, which is exactly the length of "COPA 10"
                    ' and "COZINHA", so "cozinhas" becomes "COZINHA" and matches, while a longer
                    ' label like "COPA 10A" also truncates to "COPA 10".
                    Select Case UCase(fldLocalImpressao)
                        Case "NENHUM"
                            Sqlinsert += "," & C_Texto("NENHUM")
                        Case "COZINHA"
                            Sqlinsert += "," & C_Texto("COZINHA")
                        Case "COPA"
                            Sqlinsert += "," & C_Texto("COPA")
                        Case "COPA 2"
                            Sqlinsert += "," & C_Texto("COPA 2")
                        Case "COPA 3"
                            Sqlinsert += "," & C_Texto("COPA 3")
                        Case "COPA 4"
                            Sqlinsert += "," & C_Texto("COPA 4")
                        Case "COPA 5"
                            Sqlinsert += "," & C_Texto("COPA 5")
                        Case "COPA 6"
                            Sqlinsert += "," & C_Texto("COPA 6")
                        Case "COPA 7"
                            Sqlinsert += "," & C_Texto("COPA 7")
                        Case "COPA 8"
                            Sqlinsert += "," & C_Texto("COPA 8")
                        Case "COPA 9"
                            Sqlinsert += "," & C_Texto("COPA 9")
                        Case "COPA 10"
                            Sqlinsert += "," & C_Texto("COPA 10")
                        Case "BAR"
                            Sqlinsert += "," & C_Texto("BAR")
                        Case Else
                            Sqlinsert += "," & C_Texto("NENHUM")
                    End Select

                    ' This constant 1 and the zeros and False values around it are fixed for every
                    ' imported row.
                    Sqlinsert += "," & Converters.crtNumero(1)

                    ' The unit is sent a second time for a separate parameter. It uses the same
                    ' length and emptiness checks and the same error messages as the first time.
                    If fldUn <> "" Then
                        If (Len(fldUn) <= 4) Then
                            Sqlinsert += "," & C_Texto(fldUn.Trim)
                        Else
                            MsgBox("Campo [Unidade] não pode maior que 4 caracteres!" & vbCrLf & "Celula: C" & Linha, MsgBoxStyle.Information, "Ferramentas.net")
                            Exit Function
                        End If
                    Else
                        MsgBox("Campo [Unidade] não pode ser vazio!" & vbCrLf & "Celula: C" & Linha, MsgBoxStyle.Information, "Ferramentas.net")
                        Exit Function
                    End If

                    Sqlinsert += "," & C_Texto("")  'Cfop:50
                    Sqlinsert += "," & Converters.crtBooleano(False)
                    Sqlinsert += "," & Converters.crtBooleano(False)

                    If fldImposto <> "" Then
                        Sqlinsert += "," & Converters.crtNumero(fldImposto)
                    Else
                        Sqlinsert += "," & Converters.crtNumero(0)
                    End If

                    Sqlinsert += "," & C_Texto("")
                    Sqlinsert += "," & Converters.crtBooleano(False)
                    Sqlinsert += "," & Converters.crtBooleano(True)
                    Sqlinsert += "," & Converters.crtBooleano(True)
                    Sqlinsert += "," & Converters.crtNumero(0)

                    ' Only the first character of column H is kept, and it is uppercased.
                    ' "tributado" becomes "T". Any letter other than T, I, N, F or S, and an empty
                    ' cell, is sent as "I".
                    Select Case UCase(fldTributo)
                        Case "T"
                            Sqlinsert += "," & C_Texto("T")                      '[1:Str]
                        Case "I"
                            Sqlinsert += "," & C_Texto("I")                      '[1:Str]
                        Case "N"
                            Sqlinsert += "," & C_Texto("N")                      '[1:Str]
                        Case "F"
                            Sqlinsert += "," & C_Texto("F")                      '[1:Str]
                        Case "S"
                            Sqlinsert += "," & C_Texto("S")                      '[1:Str]
                        Case Else
                            Sqlinsert += "," & C_Texto("I")                      '[1:Str]
                    End Select

                    ' Four empty-text placeholders fill positional parameters that the spreadsheet
                    ' has no columns for.
                    Sqlinsert += "," & C_Texto("")                          'Produto Composto
                    Sqlinsert += "," & C_Texto("")                          'Ficha Tecnica
                    Sqlinsert += "," & C_Texto("")                          'Soma Qtd Sub Grupo Ficha Tecnica?
                    Sqlinsert += "," & C_Texto("")                          'Grupo KDS

                    Sqlinsert += "," & Converters.crtNumero(0)
                    ' Column J chooses the store for this row. When it is blank,
                    ' ClasseFuncoesGerais.ConfigLoja is used. The later group, subgroup and unit
                    ' queries read only rows of ConfigLoja, so rows sent to a different store here
                    ' do not feed those tables.
                    If fldLoja <> "" Then
                        Sqlinsert += "," & Converters.Formata_Numerico_Nulo_Dados(fldLoja)  '[1:str]
                    Else
                        Sqlinsert += "," & Converters.Formata_Numerico_Nulo_Dados(ClasseFuncoesGerais.ConfigLoja)  '[1:str]
                    End If

                    ' Every imported product receives the same fixed order value, 99999.
                    Sqlinsert += "," & Converters.crtNumero(99999)                 'Ordem Menu
                    Sqlinsert += "," & C_Texto("")                          'Não Gera Pedido
                    Sqlinsert += "," & Converters.crtNumero(0)                     'TempoPreparoPedido
                    ' When column K is blank, the fiscal text falls back to the product name, so
                    ' this argument is never empty for an accepted row.
                    If fldTextoFiscal <> "" Then
                        Sqlinsert += "," & C_Texto(fldTextoFiscal)
                    Else
                        Sqlinsert += "," & C_Texto(fldNome)
                    End If

                    ' The same fallback to the name applies to the touch button text. Here Trim is
                    ' applied to the value already returned by C_Texto, not to the raw cell text.
                    If fldTextoBotaoTouch <> "" Then
                        Sqlinsert += "," & C_Texto(fldTextoBotaoTouch).Trim
                    Else
                        Sqlinsert += "," & C_Texto(fldNome).Trim
                    End If

                    Sqlinsert += "," & Converters.crtBooleano(False)
                    Sqlinsert += "," & Converters.crtBooleano(True)
                    Sqlinsert += "," & Converters.crtBooleano(True)
                    Sqlinsert += "," & Converters.crtBooleano(False)
                    Sqlinsert += "," & Converters.crtBooleano(False)
                    ' The two background colours and the text colour are fixed strings, identical
                    ' for every imported row.
                    Sqlinsert += "," & C_Texto("67  97  161")               'Cor de Fundo 1    [1:str]
                    Sqlinsert += "," & C_Texto("135  206  250")             'Cor de Fundo 2    [1:str]
                    Sqlinsert += "," & C_Texto("NAVY")                      'Cor de Texto      [1:str]
                    Sqlinsert += "," & Converters.Formata_Numerico_Nulo_Dados("")          'PLU               [1:int]
                    Sqlinsert += "," & Converters.Formata_Numerico_Nulo_Dados("")          'Destino Impressora 
                    Sqlinsert += "," & C_boolCampo(Nothing, True)          'CSOSN_Entrada
                    Sqlinsert += "," & Converters.crtNumero(0)
                    Sqlinsert += "," & Converters.crtNumero(0)
                    Sqlinsert += "," & Converters.crtBooleano(False)           'Budget         

                    Sqlinsert += "," & C_Texto("I")

                    Sqlinsert += "," & Converters.crtNumero(0)             'Modelo

                    Sqlinsert += "," & Converters.crtBooleano(False)      'ProdutoBalanca
                    Sqlinsert += "," & Converters.crtBooleano(False)      'Promoção Touch
                    Sqlinsert += "," & Converters.crtBooleano(False)

                    Sqlinsert += "," & Converters.Formata_Numerico_Nulo_Dados(Nothing) 'Fidelidade

                    Sqlinsert += "," & Converters.crtBooleano(False)
                    Sqlinsert += "," & Converters.crtBooleano(False)      'IFood
                    Sqlinsert += "," & Converters.crtBooleano(False)      'Não Incide Taxa de Entrega

                    'MDF-e
                    Sqlinsert += "," & Converters.Formata_Numerico_Nulo_Dados(Nothing)  'MDFeNCM

                    Sqlinsert += "," & C_boolCampo(False, False)

                    ' The pocket button text comes from column M, or from the name when M is
                    ' blank. Both are kept to 20 characters; for example, a 35-character name is
                    ' sent as its first 20 characters.
                    If fldTextoBotaoPocket <> "" Then
                        Sqlinsert += "," & C_strCampo(Strings.Left(fldTextoBotaoPocket, 20), False, 1, False)  'Texto Botao Pocket
                    Else
                        Sqlinsert += "," & C_strCampo(Strings.Left(fldNome, 20), False, 1, False)
                    End If

                    Sqlinsert += "," & C_numCampo(0, False)  'Produto Fidelidade
                    ' A literal NULL is appended directly, with no formatting helper, for this
                    ' position.
                    Sqlinsert += "," & "NULL"

                    Sqlinsert += "," & C_dateCampo(Nothing)

                    Sqlinsert += "," & C_numCampo(Nothing, True)
                    Sqlinsert += "," & C_strCampo("T", False, 1, False)
                    Sqlinsert += "," & C_strCampo("T", False, 1, False)
                    Sqlinsert += "," & C_dateCampo(Nothing)

                    Sqlinsert += "," & C_boolCampo(False, False)

                    Sqlinsert += "," & C_numCampo(Nothing, True)

                    ' MaximaOrdemTouch is queried once per row through Config.ConexaoDados, not
                    ' the local connection used for the inserts. It is keyed by ConfigLoja and
                    ' this row's subgroup, and it runs before the current row is inserted. The
                    ' next argument repeats the call with the third argument set to True.
                    Sqlinsert += "," & C_numCampo(Frm_FuncoesFerramentas.ComCLS.MaximaOrdemTouch(Config.ConexaoDados, ClasseFuncoesGerais.ConfigLoja, False, fldSubGrupo, False), True)   'Ordem Menu Pocket
                    Sqlinsert += "," & C_boolCampo(False, False)
                    Sqlinsert += "," & C_numCampo(Frm_FuncoesFerramentas.ComCLS.MaximaOrdemTouch(Config.ConexaoDados, ClasseFuncoesGerais.ConfigLoja, True, fldSubGrupo, False), True)   'Ordem Menu Pocket Sem Imagem

                    Sqlinsert += "," & C_strCampo("", False, 1, False)
                    Sqlinsert += "," & C_strCampo("", False, 1, False)

                    ' From here to the end of the list, constant flags, zeros, empty strings and
                    ' empty dates fill the remaining trailing parameters in their fixed order. The
                    ' end-of-line comments name some of them.
                    Sqlinsert += "," & C_boolCampo(True, False)

                    Sqlinsert += "," & C_numCampo(Nothing, True)

                    Sqlinsert += "," & C_boolCampo(False, False)
                    Sqlinsert += "," & C_boolCampo(False, False)

                    Sqlinsert += "," & C_dateCampo(Nothing)
                    Sqlinsert += "," & C_dateCampo(Nothing)
                    Sqlinsert += "," & C_strCampo(Nothing, True, 1, False)
                    Sqlinsert += "," & C_strCampo(Nothing, True, 1, False)

                    Sqlinsert += "," & C_boolCampo(False, False)
                    Sqlinsert += "," & C_boolCampo(False, False)
                    Sqlinsert += "," & C_boolCampo(False, False)
                    Sqlinsert += "," & C_boolCampo(False, False)
                    Sqlinsert += "," & C_boolCampo(False, False)
                    Sqlinsert += "," & C_boolCampo(False, False)
                    Sqlinsert += "," & C_boolCampo(False, False)

                    Sqlinsert += "," & C_numCampo(Nothing, True)

                    Sqlinsert += "," & C_boolCampo(False, False)
                    Sqlinsert += "," & C_boolCampo(False, False)
                    Sqlinsert += "," & C_boolCampo(False, False)
                    Sqlinsert += "," & C_boolCampo(False, False)
                    Sqlinsert += "," & C_boolCampo(False, False)
                    Sqlinsert += "," & C_boolCampo(False, False)

                    ' These closing arguments are the last ones the procedure receives, so they
                    ' sit at the end of the positional list.
                    Sqlinsert += "," & C_numCampo(0, False)  'EMPRESA_ADM
                    Sqlinsert += "," & C_strCampo("", False, 1, False)  'ID_HISTORICO

                    Sqlinsert += "," & C_boolCampo(False, False)       'MDE-e
                    Sqlinsert += "," & C_numCampo(Nothing, True)   'FLAG_MODALIDADES_PARCEIRO

                    Sqlinsert += "," & C_numCampo(0, False)  'CO2E
                    Sqlinsert += "," & C_numCampo(0, False)  'COMIDA

                    Sqlinsert += "," & C_numCampo(0, False)  'CMVz


                    ' The row is inserted only after every argument has been built. A failed
                    ' execution stops the whole import with False and leaves the earlier rows
                    ' inserted.
                    If Not (DBUtil.QueryExecuteBD(Config.ConexaoDadosLocal, Sqlinsert, False, True, False)) Then
                        Return False
                    End If

                    ' Because data starts at row 2, Linha - 1 equals the number of products
                    ' inserted so far. DoEvents lets the form repaint this text during the long
                    ' loop.
                    btnAguarde.Text = "Total de Produtos: " & Linha - 1
                    Application.DoEvents()
                Loop

            End If

            ' This point is reached after the loop ends at a blank row, and also directly when
            ' ArqName is empty.
            btnAguarde.Text = "Corrigindo caracteres especiais [Nome Produto]..."
            Application.DoEvents()
            Cmm = ""
            ' The batch declares variables for the database, table and column, then builds each
            ' UPDATE as a string and runs it with EXEC. Only the SET variable for the column
            ' changes between the four cleanup batches below.
            Cmm = Cmm & "DECLARE @BANCO  VARCHAR(50)  " & vbCrLf
            Cmm = Cmm & "DECLARE @TABELA VARCHAR(50) " & vbCrLf
            Cmm = Cmm & "DECLARE @CAMPO  VARCHAR(100)  " & vbCrLf
            ' The database name is fixed and joined with "..", giving for example "UPDATE
            ' MISTERCHEFNET..[Estoque] SET [Nome Produto] = REPLACE(...)". The target database is
            ' therefore named explicitly, regardless of the connection's default database. No
            ' UPDATE has a WHERE clause, so every row of every store is rewritten.
            Cmm = Cmm & "SET @BANCO  = 'MISTERCHEFNET'     " & vbCrLf
            Cmm = Cmm & "SET @TABELA = '[Estoque]'   " & vbCrLf
            Cmm = Cmm & "SET @CAMPO  = '[Nome Produto]'" & vbCrLf
            Cmm = Cmm + "EXEC('UPDATE '+ @BANCO + '..' + @TABELA + ' SET ' + @CAMPO + ' = REPLACE(' + @CAMPO + ', ''A'', ''A'')')" & vbCrLf
            ' Accented letters are replaced by their base letters, one UPDATE per letter. The list
            ' names uppercase forms; whether lowercase forms also match depends on the column's
            ' collation, since REPLACE compares using it.
            Cmm = Cmm + "EXEC('UPDATE '+ @BANCO + '..' + @TABELA + ' SET ' + @CAMPO + ' = REPLACE(' + @CAMPO + ', ''Á'', ''A'')')" & vbCrLf
            Cmm = Cmm + "EXEC('UPDATE '+ @BANCO + '..' + @TABELA + ' SET ' + @CAMPO + ' = REPLACE(' + @CAMPO + ', ''À'', ''A'')')" & vbCrLf
            Cmm = Cmm + "EXEC('UPDATE '+ @BANCO + '..' + @TABELA + ' SET ' + @CAMPO + ' = REPLACE(' + @CAMPO + ', ''Ã'', ''A'')')" & vbCrLf
            Cmm = Cmm + "EXEC('UPDATE '+ @BANCO + '..' + @TABELA + ' SET ' + @CAMPO + ' = REPLACE(' + @CAMPO + ', ''É'', ''E'')')" & vbCrLf
            Cmm = Cmm + "EXEC('UPDATE '+ @BANCO + '..' + @TABELA + ' SET ' + @CAMPO + ' = REPLACE(' + @CAMPO + ', ''È'', ''E'')')" & vbCrLf
            Cmm = Cmm + "EXEC('UPDATE '+ @BANCO + '..' + @TABELA + ' SET ' + @CAMPO + ' = REPLACE(' + @CAMPO + ', ''E'', ''E'')')" & vbCrLf
            Cmm = Cmm + "EXEC('UPDATE '+ @BANCO + '..' + @TABELA + ' SET ' + @CAMPO + ' = REPLACE(' + @CAMPO + ', ''Ì'', ''I'')')" & vbCrLf
            Cmm = Cmm + "EXEC('UPDATE '+ @BANCO + '..' + @TABELA + ' SET ' + @CAMPO + ' = REPLACE(' + @CAMPO + ', ''Í'', ''I'')')" & vbCrLf
            Cmm = Cmm + "EXEC('UPDATE '+ @BANCO + '..' + @TABELA + ' SET ' + @CAMPO + ' = REPLACE(' + @CAMPO + ', ''Ó'', ''O'')')" & vbCrLf
            Cmm = Cmm + "EXEC('UPDATE '+ @BANCO + '..' + @TABELA + ' SET ' + @CAMPO + ' = REPLACE(' + @CAMPO + ', ''Ò'', ''O'')')" & vbCrLf
            Cmm = Cmm + "EXEC('UPDATE '+ @BANCO + '..' + @TABELA + ' SET ' + @CAMPO + ' = REPLACE(' + @CAMPO + ', ''Ô'', ''O'')')" & vbCrLf
            Cmm = Cmm + "EXEC('UPDATE '+ @BANCO + '..' + @TABELA + ' SET ' + @CAMPO + ' = REPLACE(' + @CAMPO + ', ''Õ'', ''O'')')" & vbCrLf
            Cmm = Cmm + "EXEC('UPDATE '+ @BANCO + '..' + @TABELA + ' SET ' + @CAMPO + ' = REPLACE(' + @CAMPO + ', ''Ú'', ''U'')')" & vbCrLf
            Cmm = Cmm + "EXEC('UPDATE '+ @BANCO + '..' + @TABELA + ' SET ' + @CAMPO + ' = REPLACE(' + @CAMPO + ', ''Ù'', ''U'')')" & vbCrLf
            Cmm = Cmm + "EXEC('UPDATE '+ @BANCO + '..' + @TABELA + ' SET ' + @CAMPO + ' = REPLACE(' + @CAMPO + ', ''Ç'', ''C'')')" & vbCrLf
            ' These SQL Char codes cover the ASCII symbol ranges 33–46, 58–64, 91–96 and 123–126.
            ' Each symbol becomes a space, while letters, digits and spaces are kept. "FILÉ
            ' (GRANDE)" becomes "FILE  GRANDE " after the accent and bracket replacements, and
            ' "1.5L" becomes "1 5L".
            Cmm = Cmm + "EXEC('UPDATE '+ @BANCO + '..' + @TABELA + ' SET ' + @CAMPO + ' = REPLACE(' + @CAMPO + ', Char(33), '' '')')" & vbCrLf
            Cmm = Cmm + "EXEC('UPDATE '+ @BANCO + '..' + @TABELA + ' SET ' + @CAMPO + ' = REPLACE(' + @CAMPO + ', Char(34), '' '')')" & vbCrLf
            Cmm = Cmm + "EXEC('UPDATE '+ @BANCO + '..' + @TABELA + ' SET ' + @CAMPO + ' = REPLACE(' + @CAMPO + ', Char(35), '' '')')" & vbCrLf
            Cmm = Cmm + "EXEC('UPDATE '+ @BANCO + '..' + @TABELA + ' SET ' + @CAMPO + ' = REPLACE(' + @CAMPO + ', Char(36), '' '')')" & vbCrLf
            Cmm = Cmm + "EXEC('UPDATE '+ @BANCO + '..' + @TABELA + ' SET ' + @CAMPO + ' = REPLACE(' + @CAMPO + ', Char(37), '' '')')" & vbCrLf
            Cmm = Cmm + "EXEC('UPDATE '+ @BANCO + '..' + @TABELA + ' SET ' + @CAMPO + ' = REPLACE(' + @CAMPO + ', Char(38), '' '')')" & vbCrLf
            Cmm = Cmm + "EXEC('UPDATE '+ @BANCO + '..' + @TABELA + ' SET ' + @CAMPO + ' = REPLACE(' + @CAMPO + ', Char(39), '' '')')" & vbCrLf
            Cmm = Cmm + "EXEC('UPDATE '+ @BANCO + '..' + @TABELA + ' SET ' + @CAMPO + ' = REPLACE(' + @CAMPO + ', Char(40), '' '')')" & vbCrLf
            Cmm = Cmm + "EXEC('UPDATE '+ @BANCO + '..' + @TABELA + ' SET ' + @CAMPO + ' = REPLACE(' + @CAMPO + ', Char(41), '' '')')" & vbCrLf
            Cmm = Cmm + "EXEC('UPDATE '+ @BANCO + '..' + @TABELA + ' SET ' + @CAMPO + ' = REPLACE(' + @CAMPO + ', Char(42), '' '')')" & vbCrLf
            Cmm = Cmm + "EXEC('UPDATE '+ @BANCO + '..' + @TABELA + ' SET ' + @CAMPO + ' = REPLACE(' + @CAMPO + ', Char(43), '' '')')" & vbCrLf
            Cmm = Cmm + "EXEC('UPDATE '+ @BANCO + '..' + @TABELA + ' SET ' + @CAMPO + ' = REPLACE(' + @CAMPO + ', Char(44), '' '')')" & vbCrLf
            Cmm = Cmm + "EXEC('UPDATE '+ @BANCO + '..' + @TABELA + ' SET ' + @CAMPO + ' = REPLACE(' + @CAMPO + ', Char(45), '' '')')" & vbCrLf
            Cmm = Cmm + "EXEC('UPDATE '+ @BANCO + '..' + @TABELA + ' SET ' + @CAMPO + ' = REPLACE(' + @CAMPO + ', Char(46), '' '')')" & vbCrLf
            ' The slash, code 47, is excluded by the T-SQL "--" prefix. Because a "--" comment
            ' runs to the end of its line, the vbCrLf after every line is what keeps the following
            ' statements live; joining the lines without breaks would comment out the rest of the
            ' batch.
            Cmm = Cmm + "--EXEC('UPDATE '+ @BANCO + '..' + @TABELA + ' SET ' + @CAMPO + ' = REPLACE(' + @CAMPO + ', Char(47), '' '')')" & vbCrLf
            Cmm = Cmm + "EXEC('UPDATE '+ @BANCO + '..' + @TABELA + ' SET ' + @CAMPO + ' = REPLACE(' + @CAMPO + ', Char(58), '' '')')" & vbCrLf
            Cmm = Cmm + "EXEC('UPDATE '+ @BANCO + '..' + @TABELA + ' SET ' + @CAMPO + ' = REPLACE(' + @CAMPO + ', Char(59), '' '')')" & vbCrLf
            Cmm = Cmm + "EXEC('UPDATE '+ @BANCO + '..' + @TABELA + ' SET ' + @CAMPO + ' = REPLACE(' + @CAMPO + ', Char(60), '' '')')" & vbCrLf
            Cmm = Cmm + "EXEC('UPDATE '+ @BANCO + '..' + @TABELA + ' SET ' + @CAMPO + ' = REPLACE(' + @CAMPO + ', Char(61), '' '')')" & vbCrLf
            Cmm = Cmm + "EXEC('UPDATE '+ @BANCO + '..' + @TABELA + ' SET ' + @CAMPO + ' = REPLACE(' + @CAMPO + ', Char(62), '' '')')" & vbCrLf
            Cmm = Cmm + "EXEC('UPDATE '+ @BANCO + '..' + @TABELA + ' SET ' + @CAMPO + ' = REPLACE(' + @CAMPO + ', Char(63), '' '')')" & vbCrLf
            Cmm = Cmm + "EXEC('UPDATE '+ @BANCO + '..' + @TABELA + ' SET ' + @CAMPO + ' = REPLACE(' + @CAMPO + ', Char(64), '' '')')" & vbCrLf
            Cmm = Cmm + "EXEC('UPDATE '+ @BANCO + '..' + @TABELA + ' SET ' + @CAMPO + ' = REPLACE(' + @CAMPO + ', Char(91), '' '')')" & vbCrLf
            Cmm = Cmm + "EXEC('UPDATE '+ @BANCO + '..' + @TABELA + ' SET ' + @CAMPO + ' = REPLACE(' + @CAMPO + ', Char(92), '' '')')" & vbCrLf
            Cmm = Cmm + "EXEC('UPDATE '+ @BANCO + '..' + @TABELA + ' SET ' + @CAMPO + ' = REPLACE(' + @CAMPO + ', Char(93), '' '')')" & vbCrLf
            Cmm = Cmm + "EXEC('UPDATE '+ @BANCO + '..' + @TABELA + ' SET ' + @CAMPO + ' = REPLACE(' + @CAMPO + ', Char(94), '' '')')" & vbCrLf
            Cmm = Cmm + "EXEC('UPDATE '+ @BANCO + '..' + @TABELA + ' SET ' + @CAMPO + ' = REPLACE(' + @CAMPO + ', Char(95), '' '')')" & vbCrLf
            Cmm = Cmm + "EXEC('UPDATE '+ @BANCO + '..' + @TABELA + ' SET ' + @CAMPO + ' = REPLACE(' + @CAMPO + ', Char(96), '' '')')" & vbCrLf
            Cmm = Cmm + "EXEC('UPDATE '+ @BANCO + '..' + @TABELA + ' SET ' + @CAMPO + ' = REPLACE(' + @CAMPO + ', Char(123), '' '')')" & vbCrLf
            Cmm = Cmm + "EXEC('UPDATE '+ @BANCO + '..' + @TABELA + ' SET ' + @CAMPO + ' = REPLACE(' + @CAMPO + ', Char(124), '' '')')" & vbCrLf
            Cmm = Cmm + "EXEC('UPDATE '+ @BANCO + '..' + @TABELA + ' SET ' + @CAMPO + ' = REPLACE(' + @CAMPO + ', Char(125), '' '')')" & vbCrLf
            Cmm = Cmm + "EXEC('UPDATE '+ @BANCO + '..' + @TABELA + ' SET ' + @CAMPO + ' = REPLACE(' + @CAMPO + ', Char(126), '' '')')" & vbCrLf
            ' UPPER and the two trims run last, after all replacements. Spaces introduced by the
            ' symbol replacements at either end are removed, but doubled spaces inside the text
            ' stay, so the example above ends as "FILE  GRANDE".
            Cmm = Cmm + "EXEC('UPDATE '+ @BANCO + '..' + @TABELA + ' SET ' + @CAMPO + ' = UPPER(' + @CAMPO + ')')" & vbCrLf
            Cmm = Cmm + "EXEC('UPDATE '+ @BANCO + '..' + @TABELA + ' SET ' + @CAMPO + ' = RTRIM(' + @CAMPO + ')')" & vbCrLf
            Cmm = Cmm + "EXEC('UPDATE '+ @BANCO + '..' + @TABELA + ' SET ' + @CAMPO + ' = LTRIM(' + @CAMPO + ')')" & vbCrLf

            ' If the batch fails, the function exits with False. The imported rows remain, with
            ' this column possibly only partly cleaned.
            If Not (DBUtil.QueryExecuteBD(Config.ConexaoDadosLocal, Cmm, False, True, False)) Then
                Exit Function
            End If

            ' The next three cleanups depend on the fld* values left from the last row the loop
            ' read, not on the table's contents. The touch and pocket cleanups are nested inside
            ' this condition, so neither runs when fldTextoFiscal is empty.
            If (fldTextoFiscal <> "") Then
                btnAguarde.Text = "Corrigindo caracteres especiais [Texto Fiscal]..."
                Application.DoEvents()
                Cmm = ""
                Cmm = Cmm & "DECLARE @BANCO  VARCHAR(50)  " & vbCrLf
                Cmm = Cmm & "DECLARE @TABELA VARCHAR(50) " & vbCrLf
                Cmm = Cmm & "DECLARE @CAMPO  VARCHAR(100)  " & vbCrLf
                Cmm = Cmm & "SET @BANCO  = 'MISTERCHEFNET'     " & vbCrLf
                Cmm = Cmm & "SET @TABELA = '[Estoque]'   " & vbCrLf
                ' This is the same batch as above, with only @CAMPO changed to [Texto Fiscal].
                Cmm = Cmm & "SET @CAMPO  = '[Texto Fiscal]'" & vbCrLf
                Cmm = Cmm + "EXEC('UPDATE '+ @BANCO + '..' + @TABELA + ' SET ' + @CAMPO + ' = REPLACE(' + @CAMPO + ', ''A'', ''A'')')" & vbCrLf
                Cmm = Cmm + "EXEC('UPDATE '+ @BANCO + '..' + @TABELA + ' SET ' + @CAMPO + ' = REPLACE(' + @CAMPO + ', ''Á'', ''A'')')" & vbCrLf
                Cmm = Cmm + "EXEC('UPDATE '+ @BANCO + '..' + @TABELA + ' SET ' + @CAMPO + ' = REPLACE(' + @CAMPO + ', ''À'', ''A'')')" & vbCrLf
                Cmm = Cmm + "EXEC('UPDATE '+ @BANCO + '..' + @TABELA + ' SET ' + @CAMPO + ' = REPLACE(' + @CAMPO + ', ''Ã'', ''A'')')" & vbCrLf
                Cmm = Cmm + "EXEC('UPDATE '+ @BANCO + '..' + @TABELA + ' SET ' + @CAMPO + ' = REPLACE(' + @CAMPO + ', ''É'', ''E'')')" & vbCrLf
                Cmm = Cmm + "EXEC('UPDATE '+ @BANCO + '..' + @TABELA + ' SET ' + @CAMPO + ' = REPLACE(' + @CAMPO + ', ''È'', ''E'')')" & vbCrLf
                Cmm = Cmm + "EXEC('UPDATE '+ @BANCO + '..' + @TABELA + ' SET ' + @CAMPO + ' = REPLACE(' + @CAMPO + ', ''E'', ''E'')')" & vbCrLf
                Cmm = Cmm + "EXEC('UPDATE '+ @BANCO + '..' + @TABELA + ' SET ' + @CAMPO + ' = REPLACE(' + @CAMPO + ', ''Ì'', ''I'')')" & vbCrLf
                Cmm = Cmm + "EXEC('UPDATE '+ @BANCO + '..' + @TABELA + ' SET ' + @CAMPO + ' = REPLACE(' + @CAMPO + ', ''Í'', ''I'')')" & vbCrLf
                Cmm = Cmm + "EXEC('UPDATE '+ @BANCO + '..' + @TABELA + ' SET ' + @CAMPO + ' = REPLACE(' + @CAMPO + ', ''Ó'', ''O'')')" & vbCrLf
                Cmm = Cmm + "EXEC('UPDATE '+ @BANCO + '..' + @TABELA + ' SET ' + @CAMPO + ' = REPLACE(' + @CAMPO + ', ''Ò'', ''O'')')" & vbCrLf
                Cmm = Cmm + "EXEC('UPDATE '+ @BANCO + '..' + @TABELA + ' SET ' + @CAMPO + ' = REPLACE(' + @CAMPO + ', ''Ô'', ''O'')')" & vbCrLf
                Cmm = Cmm + "EXEC('UPDATE '+ @BANCO + '..' + @TABELA + ' SET ' + @CAMPO + ' = REPLACE(' + @CAMPO + ', ''Õ'', ''O'')')" & vbCrLf
                Cmm = Cmm + "EXEC('UPDATE '+ @BANCO + '..' + @TABELA + ' SET ' + @CAMPO + ' = REPLACE(' + @CAMPO + ', ''Ú'', ''U'')')" & vbCrLf
                Cmm = Cmm + "EXEC('UPDATE '+ @BANCO + '..' + @TABELA + ' SET ' + @CAMPO + ' = REPLACE(' + @CAMPO + ', ''Ù'', ''U'')')" & vbCrLf
                Cmm = Cmm + "EXEC('UPDATE '+ @BANCO + '..' + @TABELA + ' SET ' + @CAMPO + ' = REPLACE(' + @CAMPO + ', ''Ç'', ''C'')')" & vbCrLf
                Cmm = Cmm + "EXEC('UPDATE '+ @BANCO + '..' + @TABELA + ' SET ' + @CAMPO + ' = REPLACE(' + @CAMPO + ', Char(33), '' '')')" & vbCrLf
                Cmm = Cmm + "EXEC('UPDATE '+ @BANCO + '..' + @TABELA + ' SET ' + @CAMPO + ' = REPLACE(' + @CAMPO + ', Char(34), '' '')')" & vbCrLf
                Cmm = Cmm + "EXEC('UPDATE '+ @BANCO + '..' + @TABELA + ' SET ' + @CAMPO + ' = REPLACE(' + @CAMPO + ', Char(35), '' '')')" & vbCrLf
                Cmm = Cmm + "EXEC('UPDATE '+ @BANCO + '..' + @TABELA + ' SET ' + @CAMPO + ' = REPLACE(' + @CAMPO + ', Char(36), '' '')')" & vbCrLf
                Cmm = Cmm + "EXEC('UPDATE '+ @BANCO + '..' + @TABELA + ' SET ' + @CAMPO + ' = REPLACE(' + @CAMPO + ', Char(37), '' '')')" & vbCrLf
                Cmm = Cmm + "EXEC('UPDATE '+ @BANCO + '..' + @TABELA + ' SET ' + @CAMPO + ' = REPLACE(' + @CAMPO + ', Char(38), '' '')')" & vbCrLf
                Cmm = Cmm + "EXEC('UPDATE '+ @BANCO + '..' + @TABELA + ' SET ' + @CAMPO + ' = REPLACE(' + @CAMPO + ', Char(39), '' '')')" & vbCrLf
                Cmm = Cmm + "EXEC('UPDATE '+ @BANCO + '..' + @TABELA + ' SET ' + @CAMPO + ' = REPLACE(' + @CAMPO + ', Char(40), '' '')')" & vbCrLf
                Cmm = Cmm + "EXEC('UPDATE '+ @BANCO + '..' + @TABELA + ' SET ' + @CAMPO + ' = REPLACE(' + @CAMPO + ', Char(41), '' '')')" & vbCrLf
                Cmm = Cmm + "EXEC('UPDATE '+ @BANCO + '..' + @TABELA + ' SET ' + @CAMPO + ' = REPLACE(' + @CAMPO + ', Char(42), '' '')')" & vbCrLf
                Cmm = Cmm + "EXEC('UPDATE '+ @BANCO + '..' + @TABELA + ' SET ' + @CAMPO + ' = REPLACE(' + @CAMPO + ', Char(43), '' '')')" & vbCrLf
                Cmm = Cmm + "EXEC('UPDATE '+ @BANCO + '..' + @TABELA + ' SET ' + @CAMPO + ' = REPLACE(' + @CAMPO + ', Char(44), '' '')')" & vbCrLf
                Cmm = Cmm + "EXEC('UPDATE '+ @BANCO + '..' + @TABELA + ' SET ' + @CAMPO + ' = REPLACE(' + @CAMPO + ', Char(45), '' '')')" & vbCrLf
                Cmm = Cmm + "EXEC('UPDATE '+ @BANCO + '..' + @TABELA + ' SET ' + @CAMPO + ' = REPLACE(' + @CAMPO + ', Char(46), '' '')')" & vbCrLf
                Cmm = Cmm + "--EXEC('UPDATE '+ @BANCO + '..' + @TABELA + ' SET ' + @CAMPO + ' = REPLACE(' + @CAMPO + ', Char(47), '' '')')" & vbCrLf
                Cmm = Cmm + "EXEC('UPDATE '+ @BANCO + '..' + @TABELA + ' SET ' + @CAMPO + ' = REPLACE(' + @CAMPO + ', Char(58), '' '')')" & vbCrLf
                Cmm = Cmm + "EXEC('UPDATE '+ @BANCO + '..' + @TABELA + ' SET ' + @CAMPO + ' = REPLACE(' + @CAMPO + ', Char(59), '' '')')" & vbCrLf
                Cmm = Cmm + "EXEC('UPDATE '+ @BANCO + '..' + @TABELA + ' SET ' + @CAMPO + ' = REPLACE(' + @CAMPO + ', Char(60), '' '')')" & vbCrLf
                Cmm = Cmm + "EXEC('UPDATE '+ @BANCO + '..' + @TABELA + ' SET ' + @CAMPO + ' = REPLACE(' + @CAMPO + ', Char(61), '' '')')" & vbCrLf
                Cmm = Cmm + "EXEC('UPDATE '+ @BANCO + '..' + @TABELA + ' SET ' + @CAMPO + ' = REPLACE(' + @CAMPO + ', Char(62), '' '')')" & vbCrLf
                Cmm = Cmm + "EXEC('UPDATE '+ @BANCO + '..' + @TABELA + ' SET ' + @CAMPO + ' = REPLACE(' + @CAMPO + ', Char(63), '' '')')" & vbCrLf
                Cmm = Cmm + "EXEC('UPDATE '+ @BANCO + '..' + @TABELA + ' SET ' + @CAMPO + ' = REPLACE(' + @CAMPO + ', Char(64), '' '')')" & vbCrLf
                Cmm = Cmm + "EXEC('UPDATE '+ @BANCO + '..' + @TABELA + ' SET ' + @CAMPO + ' = REPLACE(' + @CAMPO + ', Char(91), '' '')')" & vbCrLf
                Cmm = Cmm + "EXEC('UPDATE '+ @BANCO + '..' + @TABELA + ' SET ' + @CAMPO + ' = REPLACE(' + @CAMPO + ', Char(92), '' '')')" & vbCrLf
                Cmm = Cmm + "EXEC('UPDATE '+ @BANCO + '..' + @TABELA + ' SET ' + @CAMPO + ' = REPLACE(' + @CAMPO + ', Char(93), '' '')')" & vbCrLf
                Cmm = Cmm + "EXEC('UPDATE '+ @BANCO + '..' + @TABELA + ' SET ' + @CAMPO + ' = REPLACE(' + @CAMPO + ', Char(94), '' '')')" & vbCrLf
                Cmm = Cmm + "EXEC('UPDATE '+ @BANCO + '..' + @TABELA + ' SET ' + @CAMPO + ' = REPLACE(' + @CAMPO + ', Char(95), '' '')')" & vbCrLf
                Cmm = Cmm + "EXEC('UPDATE '+ @BANCO + '..' + @TABELA + ' SET ' + @CAMPO + ' = REPLACE(' + @CAMPO + ', Char(96), '' '')')" & vbCrLf
                Cmm = Cmm + "EXEC('UPDATE '+ @BANCO + '..' + @TABELA + ' SET ' + @CAMPO + ' = REPLACE(' + @CAMPO + ', Char(123), '' '')')" & vbCrLf
                Cmm = Cmm + "EXEC('UPDATE '+ @BANCO + '..' + @TABELA + ' SET ' + @CAMPO + ' = REPLACE(' + @CAMPO + ', Char(124), '' '')')" & vbCrLf
                Cmm = Cmm + "EXEC('UPDATE '+ @BANCO + '..' + @TABELA + ' SET ' + @CAMPO + ' = REPLACE(' + @CAMPO + ', Char(125), '' '')')" & vbCrLf
                Cmm = Cmm + "EXEC('UPDATE '+ @BANCO + '..' + @TABELA + ' SET ' + @CAMPO + ' = REPLACE(' + @CAMPO + ', Char(126), '' '')')" & vbCrLf
                Cmm = Cmm + "EXEC('UPDATE '+ @BANCO + '..' + @TABELA + ' SET ' + @CAMPO + ' = UPPER(' + @CAMPO + ')')" & vbCrLf
                Cmm = Cmm + "EXEC('UPDATE '+ @BANCO + '..' + @TABELA + ' SET ' + @CAMPO + ' = RTRIM(' + @CAMPO + ')')" & vbCrLf
                Cmm = Cmm + "EXEC('UPDATE '+ @BANCO + '..' + @TABELA + ' SET ' + @CAMPO + ' = LTRIM(' + @CAMPO + ')')" & vbCrLf

                ' A failure here also exits with False, before the touch and pocket cleanups and
                ' before any lookup table is rebuilt.
                If Not (DBUtil.QueryExecuteBD(Config.ConexaoDadosLocal, Cmm, False, True, False)) Then
                    Exit Function
                End If

                ' The touch button text is cleaned only when both fldTextoFiscal and
                ' fldTextoBotaoTouch are non-empty at this point.
                If (fldTextoBotaoTouch <> "") Then
                    btnAguarde.Text = "Corrigindo caracteres especiais [Texto Botão Touch]..."
                    Application.DoEvents()
                    Cmm = ""
                    Cmm = Cmm & "DECLARE @BANCO  VARCHAR(50)  " & vbCrLf
                    Cmm = Cmm & "DECLARE @TABELA VARCHAR(50) " & vbCrLf
                    Cmm = Cmm & "DECLARE @CAMPO  VARCHAR(100)  " & vbCrLf
                    Cmm = Cmm & "SET @BANCO  = 'MISTERCHEFNET'     " & vbCrLf
                    Cmm = Cmm & "SET @TABELA = '[Estoque]'   " & vbCrLf
                    ' This is the same batch again, with @CAMPO set to [Texto Botão Touch].
                    Cmm = Cmm & "SET @CAMPO  = '[Texto Botão Touch]'" & vbCrLf
                    Cmm = Cmm + "EXEC('UPDATE '+ @BANCO + '..' + @TABELA + ' SET ' + @CAMPO + ' = REPLACE(' + @CAMPO + ', ''A'', ''A'')')" & vbCrLf
                    Cmm = Cmm + "EXEC('UPDATE '+ @BANCO + '..' + @TABELA + ' SET ' + @CAMPO + ' = REPLACE(' + @CAMPO + ', ''Á'', ''A'')')" & vbCrLf
                    Cmm = Cmm + "EXEC('UPDATE '+ @BANCO + '..' + @TABELA + ' SET ' + @CAMPO + ' = REPLACE(' + @CAMPO + ', ''À'', ''A'')')" & vbCrLf
                    Cmm = Cmm + "EXEC('UPDATE '+ @BANCO + '..' + @TABELA + ' SET ' + @CAMPO + ' = REPLACE(' + @CAMPO + ', ''Ã'', ''A'')')" & vbCrLf
                    Cmm = Cmm + "EXEC('UPDATE '+ @BANCO + '..' + @TABELA + ' SET ' + @CAMPO + ' = REPLACE(' + @CAMPO + ', ''É'', ''E'')')" & vbCrLf
                    Cmm = Cmm + "EXEC('UPDATE '+ @BANCO + '..' + @TABELA + ' SET ' + @CAMPO + ' = REPLACE(' + @CAMPO + ', ''È'', ''E'')')" & vbCrLf
                    Cmm = Cmm + "EXEC('UPDATE '+ @BANCO + '..' + @TABELA + ' SET ' + @CAMPO + ' = REPLACE(' + @CAMPO + ', ''E'', ''E'')')" & vbCrLf
                    Cmm = Cmm + "EXEC('UPDATE '+ @BANCO + '..' + @TABELA + ' SET ' + @CAMPO + ' = REPLACE(' + @CAMPO + ', ''Ì'', ''I'')')" & vbCrLf
                    Cmm = Cmm + "EXEC('UPDATE '+ @BANCO + '..' + @TABELA + ' SET ' + @CAMPO + ' = REPLACE(' + @CAMPO + ', ''Í'', ''I'')')" & vbCrLf
                    Cmm = Cmm + "EXEC('UPDATE '+ @BANCO + '..' + @TABELA + ' SET ' + @CAMPO + ' = REPLACE(' + @CAMPO + ', ''Ó'', ''O'')')" & vbCrLf
                    Cmm = Cmm + "EXEC('UPDATE '+ @BANCO + '..' + @TABELA + ' SET ' + @CAMPO + ' = REPLACE(' + @CAMPO + ', ''Ò'', ''O'')')" & vbCrLf
                    Cmm = Cmm + "EXEC('UPDATE '+ @BANCO + '..' + @TABELA + ' SET ' + @CAMPO + ' = REPLACE(' + @CAMPO + ', ''Ô'', ''O'')')" & vbCrLf
                    Cmm = Cmm + "EXEC('UPDATE '+ @BANCO + '..' + @TABELA + ' SET ' + @CAMPO + ' = REPLACE(' + @CAMPO + ', ''Õ'', ''O'')')" & vbCrLf
                    Cmm = Cmm + "EXEC('UPDATE '+ @BANCO + '..' + @TABELA + ' SET ' + @CAMPO + ' = REPLACE(' + @CAMPO + ', ''Ú'', ''U'')')" & vbCrLf
                    Cmm = Cmm + "EXEC('UPDATE '+ @BANCO + '..' + @TABELA + ' SET ' + @CAMPO + ' = REPLACE(' + @CAMPO + ', ''Ù'', ''U'')')" & vbCrLf
                    Cmm = Cmm + "EXEC('UPDATE '+ @BANCO + '..' + @TABELA + ' SET ' + @CAMPO + ' = REPLACE(' + @CAMPO + ', ''Ç'', ''C'')')" & vbCrLf
                    Cmm = Cmm + "EXEC('UPDATE '+ @BANCO + '..' + @TABELA + ' SET ' + @CAMPO + ' = REPLACE(' + @CAMPO + ', Char(33), '' '')')" & vbCrLf
                    Cmm = Cmm + "EXEC('UPDATE '+ @BANCO + '..' + @TABELA + ' SET ' + @CAMPO + ' = REPLACE(' + @CAMPO + ', Char(34), '' '')')" & vbCrLf
                    Cmm = Cmm + "EXEC('UPDATE '+ @BANCO + '..' + @TABELA + ' SET ' + @CAMPO + ' = REPLACE(' + @CAMPO + ', Char(35), '' '')')" & vbCrLf
                    Cmm = Cmm + "EXEC('UPDATE '+ @BANCO + '..' + @TABELA + ' SET ' + @CAMPO + ' = REPLACE(' + @CAMPO + ', Char(36), '' '')')" & vbCrLf
                    Cmm = Cmm + "EXEC('UPDATE '+ @BANCO + '..' + @TABELA + ' SET ' + @CAMPO + ' = REPLACE(' + @CAMPO + ', Char(37), '' '')')" & vbCrLf
                    Cmm = Cmm + "EXEC('UPDATE '+ @BANCO + '..' + @TABELA + ' SET ' + @CAMPO + ' = REPLACE(' + @CAMPO + ', Char(38), '' '')')" & vbCrLf
                    Cmm = Cmm + "EXEC('UPDATE '+ @BANCO + '..' + @TABELA + ' SET ' + @CAMPO + ' = REPLACE(' + @CAMPO + ', Char(39), '' '')')" & vbCrLf
                    Cmm = Cmm + "EXEC('UPDATE '+ @BANCO + '..' + @TABELA + ' SET ' + @CAMPO + ' = REPLACE(' + @CAMPO + ', Char(40), '' '')')" & vbCrLf
                    Cmm = Cmm + "EXEC('UPDATE '+ @BANCO + '..' + @TABELA + ' SET ' + @CAMPO + ' = REPLACE(' + @CAMPO + ', Char(41), '' '')')" & vbCrLf
                    Cmm = Cmm + "EXEC('UPDATE '+ @BANCO + '..' + @TABELA + ' SET ' + @CAMPO + ' = REPLACE(' + @CAMPO + ', Char(42), '' '')')" & vbCrLf
                    Cmm = Cmm + "EXEC('UPDATE '+ @BANCO + '..' + @TABELA + ' SET ' + @CAMPO + ' = REPLACE(' + @CAMPO + ', Char(43), '' '')')" & vbCrLf
                    Cmm = Cmm + "EXEC('UPDATE '+ @BANCO + '..' + @TABELA + ' SET ' + @CAMPO + ' = REPLACE(' + @CAMPO + ', Char(44), '' '')')" & vbCrLf
                    Cmm = Cmm + "EXEC('UPDATE '+ @BANCO + '..' + @TABELA + ' SET ' + @CAMPO + ' = REPLACE(' + @CAMPO + ', Char(45), '' '')')" & vbCrLf
                    Cmm = Cmm + "EXEC('UPDATE '+ @BANCO + '..' + @TABELA + ' SET ' + @CAMPO + ' = REPLACE(' + @CAMPO + ', Char(46), '' '')')" & vbCrLf
                    Cmm = Cmm + "--EXEC('UPDATE '+ @BANCO + '..' + @TABELA + ' SET ' + @CAMPO + ' = REPLACE(' + @CAMPO + ', Char(47), '' '')')" & vbCrLf
                    Cmm = Cmm + "EXEC('UPDATE '+ @BANCO + '..' + @TABELA + ' SET ' + @CAMPO + ' = REPLACE(' + @CAMPO + ', Char(58), '' '')')" & vbCrLf
                    Cmm = Cmm + "EXEC('UPDATE '+ @BANCO + '..' + @TABELA + ' SET ' + @CAMPO + ' = REPLACE(' + @CAMPO + ', Char(59), '' '')')" & vbCrLf
                    Cmm = Cmm + "EXEC('UPDATE '+ @BANCO + '..' + @TABELA + ' SET ' + @CAMPO + ' = REPLACE(' + @CAMPO + ', Char(60), '' '')')" & vbCrLf
                    Cmm = Cmm + "EXEC('UPDATE '+ @BANCO + '..' + @TABELA + ' SET ' + @CAMPO + ' = REPLACE(' + @CAMPO + ', Char(61), '' '')')" & vbCrLf
                    Cmm = Cmm + "EXEC('UPDATE '+ @BANCO + '..' + @TABELA + ' SET ' + @CAMPO + ' = REPLACE(' + @CAMPO + ', Char(62), '' '')')" & vbCrLf
                    Cmm = Cmm + "EXEC('UPDATE '+ @BANCO + '..' + @TABELA + ' SET ' + @CAMPO + ' = REPLACE(' + @CAMPO + ', Char(63), '' '')')" & vbCrLf
                    Cmm = Cmm + "EXEC('UPDATE '+ @BANCO + '..' + @TABELA + ' SET ' + @CAMPO + ' = REPLACE(' + @CAMPO + ', Char(64), '' '')')" & vbCrLf
                    Cmm = Cmm + "EXEC('UPDATE '+ @BANCO + '..' + @TABELA + ' SET ' + @CAMPO + ' = REPLACE(' + @CAMPO + ', Char(91), '' '')')" & vbCrLf
                    Cmm = Cmm + "EXEC('UPDATE '+ @BANCO + '..' + @TABELA + ' SET ' + @CAMPO + ' = REPLACE(' + @CAMPO + ', Char(92), '' '')')" & vbCrLf
                    Cmm = Cmm + "EXEC('UPDATE '+ @BANCO + '..' + @TABELA + ' SET ' + @CAMPO + ' = REPLACE(' + @CAMPO + ', Char(93), '' '')')" & vbCrLf
                    Cmm = Cmm + "EXEC('UPDATE '+ @BANCO + '..' + @TABELA + ' SET ' + @CAMPO + ' = REPLACE(' + @CAMPO + ', Char(94), '' '')')" & vbCrLf
                    Cmm = Cmm + "EXEC('UPDATE '+ @BANCO + '..' + @TABELA + ' SET ' + @CAMPO + ' = REPLACE(' + @CAMPO + ', Char(95), '' '')')" & vbCrLf
                    Cmm = Cmm + "EXEC('UPDATE '+ @BANCO + '..' + @TABELA + ' SET ' + @CAMPO + ' = REPLACE(' + @CAMPO + ', Char(96), '' '')')" & vbCrLf
                    Cmm = Cmm + "EXEC('UPDATE '+ @BANCO + '..' + @TABELA + ' SET ' + @CAMPO + ' = REPLACE(' + @CAMPO + ', Char(123), '' '')')" & vbCrLf
                    Cmm = Cmm + "EXEC('UPDATE '+ @BANCO + '..' + @TABELA + ' SET ' + @CAMPO + ' = REPLACE(' + @CAMPO + ', Char(124), '' '')')" & vbCrLf
                    Cmm = Cmm + "EXEC('UPDATE '+ @BANCO + '..' + @TABELA + ' SET ' + @CAMPO + ' = REPLACE(' + @CAMPO + ', Char(125), '' '')')" & vbCrLf
                    Cmm = Cmm + "EXEC('UPDATE '+ @BANCO + '..' + @TABELA + ' SET ' + @CAMPO + ' = REPLACE(' + @CAMPO + ', Char(126), '' '')')" & vbCrLf
                    Cmm = Cmm + "EXEC('UPDATE '+ @BANCO + '..' + @TABELA + ' SET ' + @CAMPO + ' = UPPER(' + @CAMPO + ')')" & vbCrLf
                    Cmm = Cmm + "EXEC('UPDATE '+ @BANCO + '..' + @TABELA + ' SET ' + @CAMPO + ' = RTRIM(' + @CAMPO + ')')" & vbCrLf
                    Cmm = Cmm + "EXEC('UPDATE '+ @BANCO + '..' + @TABELA + ' SET ' + @CAMPO + ' = LTRIM(' + @CAMPO + ')')" & vbCrLf

                    If Not (DBUtil.QueryExecuteBD(Config.ConexaoDadosLocal, Cmm, False, True, False)) Then
                        Exit Function
                    End If
                End If

                ' The pocket text cleanup is nested the same way: it needs both fldTextoFiscal and
                ' fldTextoBotaoPocket to be non-empty.
                If (fldTextoBotaoPocket <> "") Then
                    btnAguarde.Text = "Corrigindo caracteres especiais [Texto Botao Pocket]..."
                    Application.DoEvents()
                    Cmm = ""
                    Cmm = Cmm & "DECLARE @BANCO  VARCHAR(50)  " & vbCrLf
                    Cmm = Cmm & "DECLARE @TABELA VARCHAR(50) " & vbCrLf
                    Cmm = Cmm & "DECLARE @CAMPO  VARCHAR(100)  " & vbCrLf
                    Cmm = Cmm & "SET @BANCO  = 'MISTERCHEFNET'     " & vbCrLf
                    Cmm = Cmm & "SET @TABELA = '[Estoque]'   " & vbCrLf
                    ' This is the same batch again, with @CAMPO set to [Texto Botao Pocket].
                    Cmm = Cmm & "SET @CAMPO  = '[Texto Botao Pocket]'" & vbCrLf
                    Cmm = Cmm + "EXEC('UPDATE '+ @BANCO + '..' + @TABELA + ' SET ' + @CAMPO + ' = REPLACE(' + @CAMPO + ', ''A'', ''A'')')" & vbCrLf
                    Cmm = Cmm + "EXEC('UPDATE '+ @BANCO + '..' + @TABELA + ' SET ' + @CAMPO + ' = REPLACE(' + @CAMPO + ', ''Á'', ''A'')')" & vbCrLf
                    Cmm = Cmm + "EXEC('UPDATE '+ @BANCO + '..' + @TABELA + ' SET ' + @CAMPO + ' = REPLACE(' + @CAMPO + ', ''À'', ''A'')')" & vbCrLf
                    Cmm = Cmm + "EXEC('UPDATE '+ @BANCO + '..' + @TABELA + ' SET ' + @CAMPO + ' = REPLACE(' + @CAMPO + ', ''Ã'', ''A'')')" & vbCrLf
                    Cmm = Cmm + "EXEC('UPDATE '+ @BANCO + '..' + @TABELA + ' SET ' + @CAMPO + ' = REPLACE(' + @CAMPO + ', ''É'', ''E'')')" & vbCrLf
                    Cmm = Cmm + "EXEC('UPDATE '+ @BANCO + '..' + @TABELA + ' SET ' + @CAMPO + ' = REPLACE(' + @CAMPO + ', ''È'', ''E'')')" & vbCrLf
                    Cmm = Cmm + "EXEC('UPDATE '+ @BANCO + '..' + @TABELA + ' SET ' + @CAMPO + ' = REPLACE(' + @CAMPO + ', ''E'', ''E'')')" & vbCrLf
                    Cmm = Cmm + "EXEC('UPDATE '+ @BANCO + '..' + @TABELA + ' SET ' + @CAMPO + ' = REPLACE(' + @CAMPO + ', ''Ì'', ''I'')')" & vbCrLf
                    Cmm = Cmm + "EXEC('UPDATE '+ @BANCO + '..' + @TABELA + ' SET ' + @CAMPO + ' = REPLACE(' + @CAMPO + ', ''Í'', ''I'')')" & vbCrLf
                    Cmm = Cmm + "EXEC('UPDATE '+ @BANCO + '..' + @TABELA + ' SET ' + @CAMPO + ' = REPLACE(' + @CAMPO + ', ''Ó'', ''O'')')" & vbCrLf
                    Cmm = Cmm + "EXEC('UPDATE '+ @BANCO + '..' + @TABELA + ' SET ' + @CAMPO + ' = REPLACE(' + @CAMPO + ', ''Ò'', ''O'')')" & vbCrLf
                    Cmm = Cmm + "EXEC('UPDATE '+ @BANCO + '..' + @TABELA + ' SET ' + @CAMPO + ' = REPLACE(' + @CAMPO + ', ''Ô'', ''O'')')" & vbCrLf
                    Cmm = Cmm + "EXEC('UPDATE '+ @BANCO + '..' + @TABELA + ' SET ' + @CAMPO + ' = REPLACE(' + @CAMPO + ', ''Õ'', ''O'')')" & vbCrLf
                    Cmm = Cmm + "EXEC('UPDATE '+ @BANCO + '..' + @TABELA + ' SET ' + @CAMPO + ' = REPLACE(' + @CAMPO + ', ''Ú'', ''U'')')" & vbCrLf
                    Cmm = Cmm + "EXEC('UPDATE '+ @BANCO + '..' + @TABELA + ' SET ' + @CAMPO + ' = REPLACE(' + @CAMPO + ', ''Ù'', ''U'')')" & vbCrLf
                    Cmm = Cmm + "EXEC('UPDATE '+ @BANCO + '..' + @TABELA + ' SET ' + @CAMPO + ' = REPLACE(' + @CAMPO + ', ''Ç'', ''C'')')" & vbCrLf
                    Cmm = Cmm + "EXEC('UPDATE '+ @BANCO + '..' + @TABELA + ' SET ' + @CAMPO + ' = REPLACE(' + @CAMPO + ', Char(33), '' '')')" & vbCrLf
                    Cmm = Cmm + "EXEC('UPDATE '+ @BANCO + '..' + @TABELA + ' SET ' + @CAMPO + ' = REPLACE(' + @CAMPO + ', Char(34), '' '')')" & vbCrLf
                    Cmm = Cmm + "EXEC('UPDATE '+ @BANCO + '..' + @TABELA + ' SET ' + @CAMPO + ' = REPLACE(' + @CAMPO + ', Char(35), '' '')')" & vbCrLf
                    Cmm = Cmm + "EXEC('UPDATE '+ @BANCO + '..' + @TABELA + ' SET ' + @CAMPO + ' = REPLACE(' + @CAMPO + ', Char(36), '' '')')" & vbCrLf
                    Cmm = Cmm + "EXEC('UPDATE '+ @BANCO + '..' + @TABELA + ' SET ' + @CAMPO + ' = REPLACE(' + @CAMPO + ', Char(37), '' '')')" & vbCrLf
                    Cmm = Cmm + "EXEC('UPDATE '+ @BANCO + '..' + @TABELA + ' SET ' + @CAMPO + ' = REPLACE(' + @CAMPO + ', Char(38), '' '')')" & vbCrLf
                    Cmm = Cmm + "EXEC('UPDATE '+ @BANCO + '..' + @TABELA + ' SET ' + @CAMPO + ' = REPLACE(' + @CAMPO + ', Char(39), '' '')')" & vbCrLf
                    Cmm = Cmm + "EXEC('UPDATE '+ @BANCO + '..' + @TABELA + ' SET ' + @CAMPO + ' = REPLACE(' + @CAMPO + ', Char(40), '' '')')" & vbCrLf
                    Cmm = Cmm + "EXEC('UPDATE '+ @BANCO + '..' + @TABELA + ' SET ' + @CAMPO + ' = REPLACE(' + @CAMPO + ', Char(41), '' '')')" & vbCrLf
                    Cmm = Cmm + "EXEC('UPDATE '+ @BANCO + '..' + @TABELA + ' SET ' + @CAMPO + ' = REPLACE(' + @CAMPO + ', Char(42), '' '')')" & vbCrLf
                    Cmm = Cmm + "EXEC('UPDATE '+ @BANCO + '..' + @TABELA + ' SET ' + @CAMPO + ' = REPLACE(' + @CAMPO + ', Char(43), '' '')')" & vbCrLf
                    Cmm = Cmm + "EXEC('UPDATE '+ @BANCO + '..' + @TABELA + ' SET ' + @CAMPO + ' = REPLACE(' + @CAMPO + ', Char(44), '' '')')" & vbCrLf
                    Cmm = Cmm + "EXEC('UPDATE '+ @BANCO + '..' + @TABELA + ' SET ' + @CAMPO + ' = REPLACE(' + @CAMPO + ', Char(45), '' '')')" & vbCrLf
                    Cmm = Cmm + "EXEC('UPDATE '+ @BANCO + '..' + @TABELA + ' SET ' + @CAMPO + ' = REPLACE(' + @CAMPO + ', Char(46), '' '')')" & vbCrLf
                    Cmm = Cmm + "--EXEC('UPDATE '+ @BANCO + '..' + @TABELA + ' SET ' + @CAMPO + ' = REPLACE(' + @CAMPO + ', Char(47), '' '')')" & vbCrLf
                    Cmm = Cmm + "EXEC('UPDATE '+ @BANCO + '..' + @TABELA + ' SET ' + @CAMPO + ' = REPLACE(' + @CAMPO + ', Char(58), '' '')')" & vbCrLf
                    Cmm = Cmm + "EXEC('UPDATE '+ @BANCO + '..' + @TABELA + ' SET ' + @CAMPO + ' = REPLACE(' + @CAMPO + ', Char(59), '' '')')" & vbCrLf
                    Cmm = Cmm + "EXEC('UPDATE '+ @BANCO + '..' + @TABELA + ' SET ' + @CAMPO + ' = REPLACE(' + @CAMPO + ', Char(60), '' '')')" & vbCrLf
                    Cmm = Cmm + "EXEC('UPDATE '+ @BANCO + '..' + @TABELA + ' SET ' + @CAMPO + ' = REPLACE(' + @CAMPO + ', Char(61), '' '')')" & vbCrLf
                    Cmm = Cmm + "EXEC('UPDATE '+ @BANCO + '..' + @TABELA + ' SET ' + @CAMPO + ' = REPLACE(' + @CAMPO + ', Char(62), '' '')')" & vbCrLf
                    Cmm = Cmm + "EXEC('UPDATE '+ @BANCO + '..' + @TABELA + ' SET ' + @CAMPO + ' = REPLACE(' + @CAMPO + ', Char(63), '' '')')" & vbCrLf
                    Cmm = Cmm + "EXEC('UPDATE '+ @BANCO + '..' + @TABELA + ' SET ' + @CAMPO + ' = REPLACE(' + @CAMPO + ', Char(64), '' '')')" & vbCrLf
                    Cmm = Cmm + "EXEC('UPDATE '+ @BANCO + '..' + @TABELA + ' SET ' + @CAMPO + ' = REPLACE(' + @CAMPO + ', Char(91), '' '')')" & vbCrLf
                    Cmm = Cmm + "EXEC('UPDATE '+ @BANCO + '..' + @TABELA + ' SET ' + @CAMPO + ' = REPLACE(' + @CAMPO + ', Char(92), '' '')')" & vbCrLf
                    Cmm = Cmm + "EXEC('UPDATE '+ @BANCO + '..' + @TABELA + ' SET ' + @CAMPO + ' = REPLACE(' + @CAMPO + ', Char(93), '' '')')" & vbCrLf
                    Cmm = Cmm + "EXEC('UPDATE '+ @BANCO + '..' + @TABELA + ' SET ' + @CAMPO + ' = REPLACE(' + @CAMPO + ', Char(94), '' '')')" & vbCrLf
                    Cmm = Cmm + "EXEC('UPDATE '+ @BANCO + '..' + @TABELA + ' SET ' + @CAMPO + ' = REPLACE(' + @CAMPO + ', Char(95), '' '')')" & vbCrLf
                    Cmm = Cmm + "EXEC('UPDATE '+ @BANCO + '..' + @TABELA + ' SET ' + @CAMPO + ' = REPLACE(' + @CAMPO + ', Char(96), '' '')')" & vbCrLf
                    Cmm = Cmm + "EXEC('UPDATE '+ @BANCO + '..' + @TABELA + ' SET ' + @CAMPO + ' = REPLACE(' + @CAMPO + ', Char(123), '' '')')" & vbCrLf
                    Cmm = Cmm + "EXEC('UPDATE '+ @BANCO + '..' + @TABELA + ' SET ' + @CAMPO + ' = REPLACE(' + @CAMPO + ', Char(124), '' '')')" & vbCrLf
                    Cmm = Cmm + "EXEC('UPDATE '+ @BANCO + '..' + @TABELA + ' SET ' + @CAMPO + ' = REPLACE(' + @CAMPO + ', Char(125), '' '')')" & vbCrLf
                    Cmm = Cmm + "EXEC('UPDATE '+ @BANCO + '..' + @TABELA + ' SET ' + @CAMPO + ' = REPLACE(' + @CAMPO + ', Char(126), '' '')')" & vbCrLf
                    Cmm = Cmm + "EXEC('UPDATE '+ @BANCO + '..' + @TABELA + ' SET ' + @CAMPO + ' = UPPER(' + @CAMPO + ')')" & vbCrLf
                    Cmm = Cmm + "EXEC('UPDATE '+ @BANCO + '..' + @TABELA + ' SET ' + @CAMPO + ' = RTRIM(' + @CAMPO + ')')" & vbCrLf
                    Cmm = Cmm + "EXEC('UPDATE '+ @BANCO + '..' + @TABELA + ' SET ' + @CAMPO + ' = LTRIM(' + @CAMPO + ')')" & vbCrLf

                    If Not (DBUtil.QueryExecuteBD(Config.ConexaoDadosLocal, Cmm, False, True, False)) Then
                        Exit Function
                    End If
                End If
            End If

            ' All rows of [Grupo Subgrupo] are deleted, not only those of the current store,
            ' before the table is rebuilt from [Estoque]. A failure returns False with [Estoque]
            ' already imported and cleaned.
            If Not (DBUtil.QueryExecuteBD(Config.ConexaoDadosLocal, "DELETE FROM [Grupo Subgrupo]", False, True, False)) Then
                Return False
            End If


            ' The groups come from the distinct [Grupo] values of ConfigLoja's rows, read after
            ' the cleanup, so an accented group and its unaccented spelling collapse into one
            ' entry.
            dr = Frm_FuncoesFerramentas.ComCLS.RetornaDataReader(Config.ConexaoDadosLocal, "SELECT DISTINCT [Grupo] FROM Estoque WHERE [Loja] = " & Util.Numero.banco(ClasseFuncoesGerais.ConfigLoja, False), False)

            Linha = 0

            ' One procedure call is made per distinct group. A NULL group is skipped but still
            ' counted in the progress number.
            Do While dr.Read()
                Dim Sqlinsert As String = "Execute Grupo_Subgrupo_Inserir_Registro "
                If Not IsDBNull(dr("Grupo")) Then
                    ' The arguments are positional: name, the constant "FERRAMENTAS", the current
                    ' time, the type "GRUPO", a new GUID, the store and three fixed flags.
                    Sqlinsert += C_Texto(dr("Grupo"))
                    Sqlinsert += "," & C_Texto("FERRAMENTAS")
                    Sqlinsert += "," & Converters.crtData(Now())

                    Sqlinsert += "," & C_Texto("GRUPO")
                    ' A fresh GUID is generated for every inserted group.
                    Sqlinsert += "," & C_Texto(System.Guid.NewGuid.ToString)
                    Sqlinsert += "," & Converters.Formata_Numerico_Nulo_Dados(ClasseFuncoesGerais.ConfigLoja)
                    Sqlinsert += "," & Converters.crtBooleano(True)
                    Sqlinsert += "," & Converters.crtNumero(0)
                    Sqlinsert += "," & Converters.crtBooleano(False)
                    If Not (DBUtil.QueryExecuteBD(Config.ConexaoDadosLocal, Sqlinsert, False, True, False)) Then
                        Return False
                    End If
                End If
                Linha = Linha + 1
                btnAguarde.Text = "Total de Grupos: " & Linha
                Application.DoEvents()
            Loop
            ' Only the variable's reference is cleared here before it is reassigned to the
            ' subgroup reader.
            If Not dr Is Nothing Then
                dr = Nothing
            End If

            ' Subgroups are rebuilt in the same way and with the same procedure, distinguished
            ' only by the type text "SUBGRUPO". A name used both as a group and as a subgroup
            ' therefore produces two rows.
            dr = Frm_FuncoesFerramentas.ComCLS.RetornaDataReader(Config.ConexaoDadosLocal, "SELECT DISTINCT [SubGrupo] FROM Estoque WHERE [Loja] = " & Util.Numero.banco(ClasseFuncoesGerais.ConfigLoja, False), False)

            Linha = 0

            Do While dr.Read()
                Dim Sqlinsert As String = "Execute Grupo_Subgrupo_Inserir_Registro "
                If Not IsDBNull(dr("SubGrupo")) Then
                    Sqlinsert += C_Texto(dr("SubGrupo"))
                    Sqlinsert += "," & C_Texto("FERRAMENTAS")
                    Sqlinsert += "," & Converters.crtData(Now())

                    Sqlinsert += "," & C_Texto("SUBGRUPO")
                    Sqlinsert += "," & C_Texto(System.Guid.NewGuid.ToString)
                    Sqlinsert += "," & Converters.Formata_Numerico_Nulo_Dados(ClasseFuncoesGerais.ConfigLoja)
                    Sqlinsert += "," & Converters.crtBooleano(True)
                    Sqlinsert += "," & Converters.crtNumero(0)
                    Sqlinsert += "," & Converters.crtBooleano(False)
                    If Not (DBUtil.QueryExecuteBD(Config.ConexaoDadosLocal, Sqlinsert, False, True, False)) Then
                        Return False
                    End If
                End If
                Linha = Linha + 1
                btnAguarde.Text = "Total de SubGrupos: " & Linha
                Application.DoEvents()
            Loop

            ' All units are deleted once the subgroup loop has finished. A failure exits with
            ' False after groups and subgroups are already rebuilt.
            If Not (DBUtil.QueryExecuteBD(Config.ConexaoDadosLocal, "DELETE FROM [Unidades]", False, True, False)) Then
                Exit Function
            End If

            If Not dr Is Nothing Then
                dr = Nothing
            End If

            ' Units are the distinct [Unidade] values of ConfigLoja's rows. They are trimmed again
            ' when passed on.
            dr = Frm_FuncoesFerramentas.ComCLS.RetornaDataReader(Config.ConexaoDadosLocal, "SELECT DISTINCT [Unidade] FROM Estoque WHERE [Loja] = " & Util.Numero.banco(ClasseFuncoesGerais.ConfigLoja, False), False)
            Linha = 0
            Do While dr.Read()
                Dim Sqlinsert As String = "Execute [Unidades_Inserir] "
                ' Arguments are added only for a non-NULL unit. A NULL unit leaves just the
                ' procedure name, which is still executed below.
                If Not IsDBNull(dr("Unidade")) Then
                    Sqlinsert += C_Texto(CStr(dr("Unidade")).Trim)
                    ' The second argument prefixes the trimmed unit with "EXCEL_", so "KG " is
                    ' sent as 'KG' and 'EXCEL_KG'.
                    Sqlinsert += "," & C_Texto("EXCEL_" & CStr(dr("Unidade")).Trim)
                End If
                ' A failed unit insert returns False. The units inserted before it remain.
                If Not (DBUtil.QueryExecuteBD(Config.ConexaoDadosLocal, Sqlinsert, False, True, False)) Then
                    Return False
                End If
                Linha = Linha + 1
                btnAguarde.Text = "Total de Unidades: " & Linha
                Application.DoEvents()
            Loop

            ' The success message is shown only after all three lookup tables are rebuilt, just
            ' before the True result.
            MsgBox("Produtos importados com sucesso!", MsgBoxStyle.Information, "Ferramentas.net")

            Return True

        Catch ex As Exception
            ' An exception from Excel or the database shows only its message. Control then passes
            ' through Finally and reaches the final Return False.
            MsgBox(ex.Message)
        Finally
            ' Finally runs on every exit, including the early Return and Exit Function paths, so
            ' the status display and cursor are always restored.
            btnAguarde.Visible = False
            Me.Cursor = Cursors.Default
            btnAguarde.Visible = False
            Me.Cursor = Cursors.Default

            If xlWrk IsNot Nothing Then
                ' The call is late bound, like the other Excel calls. It closes the workbook that
                ' Workbooks.Open returned.
                xlWrk.close
            End If
            If xlApp IsNot Nothing Then
                ' The COM reference to the Excel application is released only when it really is a
                ' COM object.
                If System.Runtime.InteropServices.Marshal.IsComObject(xlApp) Then System.Runtime.InteropServices.Marshal.ReleaseComObject(xlApp)
            End If

            xlApp = Nothing

            ' Collect, wait for pending finalizers, then collect again. This lets any COM wrappers
            ' still left from the late-bound calls be finalized and released.
            GC.Collect()
            GC.Collect()
            GC.WaitForPendingFinalizers()
            GC.Collect()
        End Try

        ' This line is reached only after the Catch block has handled an exception. Every other
        ' path has already returned True or False.
        Return False
    End Function

End Class
