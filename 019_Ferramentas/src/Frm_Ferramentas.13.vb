Imports DevExpress.XtraBars
Imports Util.Conversoes
Imports Controles.Botao
Imports Controles.Fornecedor
Imports Controles.PDV
Imports Controles.Convenio
Imports Tef.Valor
Imports DevExpress.XtraEditors.Repository
Imports ClassesSelleRioNet
Imports Ferramentas.Frm_FuncoesFerramentas

Imports DevExpress.XtraGrid.Views.Base
Imports DevExpress.XtraGrid.Views.BandedGrid
Imports DevExpress.XtraGrid.Views.Card
Imports DevExpress.XtraGrid.Views.Layout

Partial Public Class Frm_Ferramentas
    Inherits System.Windows.Forms.Form

#Region "Variaveis"
    
#End Region

    Private Function ImportaPlanilha(ByVal ArqName As String) As Boolean
        Dim conn As New ClassesSelleRioNet.claConnection(ClassesSelleRioNet.Configuracoes.Config.ConexaoDados)
        ComCLS.clsConnection = conn

        Dim xlsFerramentas As Object
        Dim wbEstoque As Object

        Dim SqlConsulta As String
        Dim amostra As Integer
        Try
            conn.OpenTransection = True
            amostra = 1
            If ArqName <> "" Then
                btnAguarde.Text = "Importando dados..."
                btnAguarde.Visible = True
                Cursor = Cursors.WaitCursor

                If Not conn.ExecutaComando("DELETE FROM [Estoque]") Then
                    ComCLS.clsConnection = Nothing
                    conn.RoolbackTransection()
                    Exit Function
                End If


                xlsFerramentas = CreateObject("EXCEL.APPLICATION")
                wbEstoque = xlsFerramentas.Workbooks.Open(ArqName)

                Try
                    Dim sheetEstoque As Object = xlsFerramentas.ActiveWorkbook.Sheets("Estoque")
                    xlsFerramentas.ActiveWorkbook.Sheets("Estoque").Select()
                Catch err As Exception
                    ComCLS.clsConnection = Nothing
                    MsgBox("Erro ao carregar planilha [Estoque] do aqruivo." & ControlChars.NewLine & "Certifique-se que o nome da planilha dentro do arquivo a ser importada seja [Estoque].", MsgBoxStyle.Exclamation, "Ferramentas.net")
                    conn.RoolbackTransection()
                    Exit Function
                End Try

                'Loop exportando registros...

                Do
                    ExcelColunasClear()

                    amostra = amostra + 1
                    Sqlinsert = "Execute Estoque_Inserir_Registro_01_30 "
                    fldCod = Microsoft.VisualBasic.Left(xlsFerramentas.Range("A" & amostra).Value, 14)
                    fldNome = Microsoft.VisualBasic.Left(xlsFerramentas.Range("B" & amostra).Value, 100)

                    fldUn = Microsoft.VisualBasic.Left(xlsFerramentas.Range("C" & amostra).Value, 4)
                    fldGrupo = Microsoft.VisualBasic.Left(xlsFerramentas.Range("D" & amostra).Value, 100)
                    fldSubGrupo = Microsoft.VisualBasic.Left(xlsFerramentas.Range("E" & amostra).Value, 100)


                    fldPreco = Microsoft.VisualBasic.Left(xlsFerramentas.Range("F" & amostra).Value, 10)

                    fldLocalImpressao = Microsoft.VisualBasic.Left(xlsFerramentas.Range("G" & amostra).Value, 7)

                    fldTributo = Microsoft.VisualBasic.Left(xlsFerramentas.Range("H" & amostra).Value, 1)

                    fldImposto = Microsoft.VisualBasic.Left(xlsFerramentas.Range("I" & amostra).Value, 10)
                    fldLoja = Microsoft.VisualBasic.Left(xlsFerramentas.Range("J" & amostra).Value, 4)
                    fldTextoFiscal = Microsoft.VisualBasic.Left(xlsFerramentas.Range("K" & amostra).Value, 50)
                    fldTextoBotaoTouch = Microsoft.VisualBasic.Left(xlsFerramentas.Range("L" & amostra).Value, 50)
                    fldTextoBotaoPocket = Microsoft.VisualBasic.Left(xlsFerramentas.Range("M" & amostra).Value, 20)

                    If fldCod = "" And fldNome = "" And fldUn = "" And fldGrupo = "" And fldSubGrupo = "" And fldPreco = "" And fldLocalImpressao = "" Then
                        Exit Do
                    Else
                        If fldCod <> "" Then
                            Sqlinsert = Sqlinsert & crtNumero(fldCod)
                        Else
                            ComCLS.clsConnection = Nothing
                            conn.RoolbackTransection()
                            MsgBox("Campo [Código Produto] não pode ser vazio!" & ControlChars.NewLine & "Celula: A" & amostra, MsgBoxStyle.Information, "Ferramentas.net")
                            Exit Function
                        End If

                        If fldNome <> "" Then
                            Sqlinsert = Sqlinsert & "," & C_Texto(fldNome)
                        Else
                            ComCLS.clsConnection = Nothing
                            conn.RoolbackTransection()
                            MsgBox("Campo [Nome Produto] não pode ser vazio!" & ControlChars.NewLine & "Celula: B" & amostra, MsgBoxStyle.Information, "Ferramentas.net")
                            Exit Function
                        End If

                        Sqlinsert = Sqlinsert & "," & C_Texto("FERRAMENTAS")

                        Sqlinsert = Sqlinsert & "," & crtNumero(0)

                        Sqlinsert = Sqlinsert & "," & crtNumero(0)


                        If fldUn <> "" Then
                            If (Len(fldUn) <= 4) Then
                                Sqlinsert = Sqlinsert & "," & C_Texto(fldUn.Trim)
                            Else
                                ComCLS.clsConnection = Nothing
                                conn.RoolbackTransection()
                                MsgBox("Campo [Unidade] não pode maior que 4 caracteres!" & ControlChars.NewLine & "Celula: C" & amostra, MsgBoxStyle.Information, "Ferramentas.net")
                                Exit Function
                            End If

                        Else
                            ComCLS.clsConnection = Nothing
                            conn.RoolbackTransection()
                            MsgBox("Campo [Unidade] não pode ser vazio!" & ControlChars.NewLine & "Celula: C" & amostra, MsgBoxStyle.Information, "Ferramentas.net")
                            Exit Function
                        End If

                        If fldGrupo <> "" Then
                            Sqlinsert = Sqlinsert & "," & C_Texto(fldGrupo)
                        Else
                            ComCLS.clsConnection = Nothing
                            conn.RoolbackTransection()
                            MsgBox("Campo [Grupo] não pode ser vazio!" & ControlChars.NewLine & "Celula: D" & amostra, MsgBoxStyle.Information, "Ferramentas.net")
                            Exit Function
                        End If

                        If fldSubGrupo <> "" Then
                            Sqlinsert = Sqlinsert & "," & C_Texto(fldSubGrupo)
                        Else
                            ComCLS.clsConnection = Nothing
                            conn.RoolbackTransection()
                            MsgBox("Campo [SubGrupo] não pode ser vazio!" & ControlChars.NewLine & "Celula: E" & amostra, MsgBoxStyle.Information, "Ferramentas.net")
                            Exit Function
                        End If

                        Sqlinsert = Sqlinsert & "," & crtBooleano(False)
                      
                        Sqlinsert = Sqlinsert & "," & crtBooleano(False)
                 
                        If fldPreco <> "" Then
                            Sqlinsert = Sqlinsert & "," & crtNumero(fldPreco)
                        Else
                            Sqlinsert = Sqlinsert & "," & crtNumero(0)
                        End If

                        Sqlinsert = Sqlinsert & "," & crtNumero(0)

                        Sqlinsert = Sqlinsert & "," & C_Texto("")

                        Select Case UCase(fldLocalImpressao)
                            Case "NENHUM"
                                Sqlinsert = Sqlinsert & "," & C_Texto("NENHUM")
                            Case "COZINHA"
                                Sqlinsert = Sqlinsert & "," & C_Texto("COZINHA")
                            Case "COPA"
                                Sqlinsert = Sqlinsert & "," & C_Texto("COPA")
                            Case "COPA 2"
                                Sqlinsert = Sqlinsert & "," & C_Texto("COPA 2")
                            Case "COPA 3"
                                Sqlinsert = Sqlinsert & "," & C_Texto("COPA 3")
                            Case "COPA 4"
                                Sqlinsert = Sqlinsert & "," & C_Texto("COPA 4")
                            Case "COPA 5"
                                Sqlinsert = Sqlinsert & "," & C_Texto("COPA 5")
                            Case "COPA 6"
                                Sqlinsert = Sqlinsert & "," & C_Texto("COPA 6")
                            Case "COPA 7"
                                Sqlinsert = Sqlinsert & "," & C_Texto("COPA 7")
                            Case "COPA 8"
                                Sqlinsert = Sqlinsert & "," & C_Texto("COPA 8")
                            Case "COPA 9"
                                Sqlinsert = Sqlinsert & "," & C_Texto("COPA 9")
                            Case "COPA 10"
                                Sqlinsert = Sqlinsert & "," & C_Texto("COPA 10")
                            Case "BAR"
                                Sqlinsert = Sqlinsert & "," & C_Texto("BAR")
                            Case Else
                                Sqlinsert = Sqlinsert & "," & C_Texto("NENHUM")
                        End Select


                        Sqlinsert = Sqlinsert & "," & crtNumero(1)

                        If fldUn <> "" Then
                            If (Len(fldUn) <= 4) Then
                                Sqlinsert = Sqlinsert & "," & C_Texto(fldUn.Trim)
                            Else
                                ComCLS.clsConnection = Nothing
                                conn.RoolbackTransection()
                                MsgBox("Campo [Unidade] não pode maior que 4 caracteres!" & ControlChars.NewLine & "Celula: C" & amostra, MsgBoxStyle.Information, "Ferramentas.net")
                                Exit Function
                            End If

                        Else
                            ComCLS.clsConnection = Nothing
                            conn.RoolbackTransection()
                            MsgBox("Campo [Unidade] não pode ser vazio!" & ControlChars.NewLine & "Celula: C" & amostra, MsgBoxStyle.Information, "Ferramentas.net")
                            Exit Function
                        End If

                        Sqlinsert = Sqlinsert & "," & C_Texto("")

                        Sqlinsert = Sqlinsert & "," & crtBooleano(False)

                        Sqlinsert = Sqlinsert & "," & crtBooleano(False)

                        If fldImposto <> "" Then
                            Sqlinsert = Sqlinsert & "," & crtNumero(fldImposto)
                        Else
                            Sqlinsert = Sqlinsert & "," & crtNumero(0)
                        End If

                        Sqlinsert = Sqlinsert & "," & C_Texto("")

                        Sqlinsert = Sqlinsert & "," & crtBooleano(False)

                        Sqlinsert = Sqlinsert & "," & crtBooleano(True)
                        Sqlinsert = Sqlinsert & "," & crtBooleano(True)
                        Sqlinsert = Sqlinsert & "," & crtNumero(0)

                        Select Case UCase(fldTributo)
                            Case "T"
                                Sqlinsert = Sqlinsert & "," & C_Texto("T")
                            Case "I"
                                Sqlinsert = Sqlinsert & "," & C_Texto("I")
                            Case "N"
                                Sqlinsert = Sqlinsert & "," & C_Texto("N")
                            Case "F"
                                Sqlinsert = Sqlinsert & "," & C_Texto("F")
                            Case "S"
                                Sqlinsert = Sqlinsert & "," & C_Texto("S")
                            Case Else
                                Sqlinsert = Sqlinsert & "," & C_Texto("I")
                        End Select


                        Sqlinsert = Sqlinsert & "," & C_Texto("")
                        Sqlinsert = Sqlinsert & "," & C_Texto("")
                        Sqlinsert = Sqlinsert & "," & C_Texto("")
                        Sqlinsert = Sqlinsert & "," & C_Texto("")
                        Sqlinsert = Sqlinsert & "," & crtNumero(0)


                        If fldLoja <> "" Then
                            Sqlinsert = Sqlinsert & "," & Formata_Numerico_Nulo_Dados(fldLoja)
                        Else
                            Sqlinsert = Sqlinsert & "," & Formata_Numerico_Nulo_Dados(ClasseFuncoesGerais.ConfigLoja)
                        End If


                        Sqlinsert = Sqlinsert & "," & crtNumero(99999)
                        Sqlinsert = Sqlinsert & "," & C_Texto("")
                        Sqlinsert = Sqlinsert & "," & crtNumero(0)
                        If fldTextoFiscal <> "" Then
                            Sqlinsert = Sqlinsert & "," & C_Texto(fldTextoFiscal)
                        Else
                            Sqlinsert = Sqlinsert & "," & C_Texto(fldNome)
                        End If

                        If fldTextoBotaoTouch <> "" Then
                            Sqlinsert = Sqlinsert & "," & C_Texto(fldTextoBotaoTouch).Trim
                        Else
                            Sqlinsert = Sqlinsert & "," & C_Texto(fldNome).Trim
                        End If

                        Sqlinsert = Sqlinsert & "," & crtBooleano(False)
                        Sqlinsert = Sqlinsert & "," & crtBooleano(True)
                        Sqlinsert = Sqlinsert & "," & crtBooleano(True)
                        Sqlinsert = Sqlinsert & "," & crtBooleano(False)
                        Sqlinsert = Sqlinsert & "," & crtBooleano(False)
                        Sqlinsert = Sqlinsert & "," & C_Texto("67  97  161")
                        Sqlinsert = Sqlinsert & "," & C_Texto("135  206  250")
                        Sqlinsert = Sqlinsert & "," & C_Texto("NAVY")
                        Sqlinsert = Sqlinsert & "," & Formata_Numerico_Nulo_Dados("")
                        Sqlinsert = Sqlinsert & "," & Formata_Numerico_Nulo_Dados("")
                        Sqlinsert = Sqlinsert & "," & C_boolCampo(Nothing, True)
                        Sqlinsert = Sqlinsert & "," & crtNumero(0)
                        Sqlinsert = Sqlinsert & "," & crtNumero(0)

                        Sqlinsert = Sqlinsert & "," & crtBooleano(False)

                        Sqlinsert = Sqlinsert & "," & C_Texto("I")
                        Sqlinsert = Sqlinsert & "," & crtNumero(0)

                        Sqlinsert = Sqlinsert & "," & crtBooleano(False)
                        Sqlinsert = Sqlinsert & "," & crtBooleano(False)
                        Sqlinsert = Sqlinsert & "," & crtBooleano(False)

                        Sqlinsert = Sqlinsert & "," & Formata_Numerico_Nulo_Dados(Nothing)
                        'NOVOS CAMPOS 11.5.0

                        Sqlinsert = Sqlinsert & "," & crtBooleano(False)
                        Sqlinsert = Sqlinsert & "," & crtBooleano(False)
                        Sqlinsert = Sqlinsert & "," & crtBooleano(False)
                        Sqlinsert = Sqlinsert & "," & Formata_Numerico_Nulo_Dados(Nothing)
                      
                        Sqlinsert = Sqlinsert & "," & C_boolCampo(False, False)
                        If fldTextoBotaoPocket <> "" Then
                            Sqlinsert = Sqlinsert & "," & C_strCampo(Microsoft.VisualBasic.Left(fldTextoBotaoPocket, 20), False, 1, False)
                        Else
                            Sqlinsert = Sqlinsert & "," & C_strCampo(Microsoft.VisualBasic.Left(fldNome, 20), False, 1, False)
                        End If

                        Sqlinsert = Sqlinsert & "," & C_numCampo(0, False)
                        Sqlinsert = Sqlinsert & "," & "NULL"
                        Sqlinsert = Sqlinsert & "," & C_dateCampo(Nothing)
                        Sqlinsert = Sqlinsert & "," & C_numCampo(Nothing, True)
                        Sqlinsert = Sqlinsert & "," & C_strCampo("T", False, 1, False)
                        Sqlinsert = Sqlinsert & "," & C_strCampo("T", False, 1, False)
                        Sqlinsert = Sqlinsert & "," & C_dateCampo(Nothing)
                        Sqlinsert = Sqlinsert & "," & C_boolCampo(False, False)
                        Sqlinsert = Sqlinsert & "," & C_numCampo(Nothing, True)
                        Sqlinsert = Sqlinsert & "," & C_numCampo(ComCLS.MaximaOrdemTouch(Configuracoes.Config.ConexaoDados, ClasseFuncoesGerais.ConfigLoja, False, fldSubGrupo, False), True)
                        Sqlinsert = Sqlinsert & "," & C_boolCampo(False, False)
                        Sqlinsert = Sqlinsert & "," & C_numCampo(ComCLS.MaximaOrdemTouch(Configuracoes.Config.ConexaoDados, ClasseFuncoesGerais.ConfigLoja, True, fldSubGrupo, False), True)
                        Sqlinsert = Sqlinsert & "," & C_strCampo("", False, 1, False)
                        Sqlinsert = Sqlinsert & "," & C_strCampo("", False, 1, False)
                        Sqlinsert = Sqlinsert & "," & C_boolCampo(True, False)
                        Sqlinsert = Sqlinsert & "," & C_numCampo(Nothing, True)
                        Sqlinsert = Sqlinsert & "," & C_boolCampo(False, False)
                        Sqlinsert = Sqlinsert & "," & C_boolCampo(False, False)
                        Sqlinsert = Sqlinsert & "," & C_dateCampo(Nothing)
                        Sqlinsert = Sqlinsert & "," & C_dateCampo(Nothing)
                        Sqlinsert = Sqlinsert & "," & C_strCampo(Nothing, True, 1, False)
                        Sqlinsert = Sqlinsert & "," & C_strCampo(Nothing, True, 1, False)
                        Sqlinsert = Sqlinsert & "," & C_boolCampo(False, False)
                        Sqlinsert = Sqlinsert & "," & C_boolCampo(False, False)
                        Sqlinsert = Sqlinsert & "," & C_boolCampo(False, False)
                        Sqlinsert = Sqlinsert & "," & C_boolCampo(False, False)
                        Sqlinsert = Sqlinsert & "," & C_boolCampo(False, False)
                        Sqlinsert = Sqlinsert & "," & C_boolCampo(False, False)
                        Sqlinsert = Sqlinsert & "," & C_boolCampo(False, False)

                        Sqlinsert = Sqlinsert & "," & C_numCampo(Nothing, True)
                        Sqlinsert = Sqlinsert & "," & C_boolCampo(False, False)
                        Sqlinsert = Sqlinsert & "," & C_boolCampo(False, False)
                        Sqlinsert = Sqlinsert & "," & C_boolCampo(False, False)
                        Sqlinsert = Sqlinsert & "," & C_boolCampo(False, False)
                        Sqlinsert = Sqlinsert & "," & C_boolCampo(False, False)
                        Sqlinsert = Sqlinsert & "," & C_boolCampo(False, False)
                        Sqlinsert = Sqlinsert & "," & C_numCampo(0, False)
                        Sqlinsert = Sqlinsert & "," & C_strCampo("", False, 1, False)
                        Sqlinsert = Sqlinsert & "," & C_boolCampo(False, False)
                        Sqlinsert = Sqlinsert & "," & C_numCampo(Nothing, True)
                        Sqlinsert = Sqlinsert & "," & C_numCampo(0, False)
                        Sqlinsert = Sqlinsert & "," & C_numCampo(0, False)
                        Sqlinsert = Sqlinsert & "," & C_numCampo(0, False)

                        If Not conn.ExecutaComando(Sqlinsert) Then
                            ComCLS.clsConnection = Nothing
                            conn.RoolbackTransection()
                            MsgBox("Erro na Linha: " & amostra, MsgBoxStyle.Information, "Ferramentas.net")
                            Exit Function
                        End If

                        btnAguarde.Text = "Total de Produtos: " & amostra - 1
                        Application.DoEvents()

                    End If
                Loop

            End If

            btnAguarde.Text = "Corrigindo caracteres especiais [Nome Produto]..."
            Application.DoEvents()
            SqlConsulta = ""
            SqlConsulta = SqlConsulta & "DECLARE @BANCO  VARCHAR(50)  " & vbCrLf
            SqlConsulta = SqlConsulta & "DECLARE @TABELA VARCHAR(50) " & vbCrLf
            SqlConsulta = SqlConsulta & "DECLARE @CAMPO  VARCHAR(100)  " & vbCrLf
            SqlConsulta = SqlConsulta & "SET @BANCO  = 'SELLERIONET'     " & vbCrLf
            SqlConsulta = SqlConsulta & "SET @TABELA = '[Estoque]'   " & vbCrLf
            SqlConsulta = SqlConsulta & "SET @CAMPO  = '[Nome Produto]'" & vbCrLf
            SqlConsulta = SqlConsulta & "EXEC('UPDATE '+ @BANCO + '..' + @TABELA + ' SET ' + @CAMPO + ' = REPLACE(' + @CAMPO + ', ''A'', ''A'')')" & vbCrLf
            SqlConsulta = SqlConsulta & "EXEC('UPDATE '+ @BANCO + '..' + @TABELA + ' SET ' + @CAMPO + ' = REPLACE(' + @CAMPO + ', ''Á'', ''A'')')" & vbCrLf
            SqlConsulta = SqlConsulta & "EXEC('UPDATE '+ @BANCO + '..' + @TABELA + ' SET ' + @CAMPO + ' = REPLACE(' + @CAMPO + ', ''À'', ''A'')')" & vbCrLf
            SqlConsulta = SqlConsulta & "EXEC('UPDATE '+ @BANCO + '..' + @TABELA + ' SET ' + @CAMPO + ' = REPLACE(' + @CAMPO + ', ''Ã'', ''A'')')" & vbCrLf
            SqlConsulta = SqlConsulta & "EXEC('UPDATE '+ @BANCO + '..' + @TABELA + ' SET ' + @CAMPO + ' = REPLACE(' + @CAMPO + ', ''É'', ''E'')')" & vbCrLf
            SqlConsulta = SqlConsulta & "EXEC('UPDATE '+ @BANCO + '..' + @TABELA + ' SET ' + @CAMPO + ' = REPLACE(' + @CAMPO + ', ''È'', ''E'')')" & vbCrLf
            SqlConsulta = SqlConsulta & "EXEC('UPDATE '+ @BANCO + '..' + @TABELA + ' SET ' + @CAMPO + ' = REPLACE(' + @CAMPO + ', ''E'', ''E'')')" & vbCrLf
            SqlConsulta = SqlConsulta & "EXEC('UPDATE '+ @BANCO + '..' + @TABELA + ' SET ' + @CAMPO + ' = REPLACE(' + @CAMPO + ', ''Ì'', ''I'')')" & vbCrLf
            SqlConsulta = SqlConsulta & "EXEC('UPDATE '+ @BANCO + '..' + @TABELA + ' SET ' + @CAMPO + ' = REPLACE(' + @CAMPO + ', ''Í'', ''I'')')" & vbCrLf
            SqlConsulta = SqlConsulta & "EXEC('UPDATE '+ @BANCO + '..' + @TABELA + ' SET ' + @CAMPO + ' = REPLACE(' + @CAMPO + ', ''Ó'', ''O'')')" & vbCrLf
            SqlConsulta = SqlConsulta & "EXEC('UPDATE '+ @BANCO + '..' + @TABELA + ' SET ' + @CAMPO + ' = REPLACE(' + @CAMPO + ', ''Ò'', ''O'')')" & vbCrLf
            SqlConsulta = SqlConsulta & "EXEC('UPDATE '+ @BANCO + '..' + @TABELA + ' SET ' + @CAMPO + ' = REPLACE(' + @CAMPO + ', ''Ô'', ''O'')')" & vbCrLf
            SqlConsulta = SqlConsulta & "EXEC('UPDATE '+ @BANCO + '..' + @TABELA + ' SET ' + @CAMPO + ' = REPLACE(' + @CAMPO + ', ''Õ'', ''O'')')" & vbCrLf
            SqlConsulta = SqlConsulta & "EXEC('UPDATE '+ @BANCO + '..' + @TABELA + ' SET ' + @CAMPO + ' = REPLACE(' + @CAMPO + ', ''Ú'', ''U'')')" & vbCrLf
            SqlConsulta = SqlConsulta & "EXEC('UPDATE '+ @BANCO + '..' + @TABELA + ' SET ' + @CAMPO + ' = REPLACE(' + @CAMPO + ', ''Ù'', ''U'')')" & vbCrLf
            SqlConsulta = SqlConsulta & "EXEC('UPDATE '+ @BANCO + '..' + @TABELA + ' SET ' + @CAMPO + ' = REPLACE(' + @CAMPO + ', ''Ç'', ''C'')')" & vbCrLf
            SqlConsulta = SqlConsulta & "EXEC('UPDATE '+ @BANCO + '..' + @TABELA + ' SET ' + @CAMPO + ' = REPLACE(' + @CAMPO + ', Char(33), '' '')')" & vbCrLf
            SqlConsulta = SqlConsulta & "EXEC('UPDATE '+ @BANCO + '..' + @TABELA + ' SET ' + @CAMPO + ' = REPLACE(' + @CAMPO + ', Char(34), '' '')')" & vbCrLf
            SqlConsulta = SqlConsulta & "EXEC('UPDATE '+ @BANCO + '..' + @TABELA + ' SET ' + @CAMPO + ' = REPLACE(' + @CAMPO + ', Char(35), '' '')')" & vbCrLf
            SqlConsulta = SqlConsulta & "EXEC('UPDATE '+ @BANCO + '..' + @TABELA + ' SET ' + @CAMPO + ' = REPLACE(' + @CAMPO + ', Char(36), '' '')')" & vbCrLf
            SqlConsulta = SqlConsulta & "EXEC('UPDATE '+ @BANCO + '..' + @TABELA + ' SET ' + @CAMPO + ' = REPLACE(' + @CAMPO + ', Char(37), '' '')')" & vbCrLf
            SqlConsulta = SqlConsulta & "EXEC('UPDATE '+ @BANCO + '..' + @TABELA + ' SET ' + @CAMPO + ' = REPLACE(' + @CAMPO + ', Char(38), '' '')')" & vbCrLf
            SqlConsulta = SqlConsulta & "EXEC('UPDATE '+ @BANCO + '..' + @TABELA + ' SET ' + @CAMPO + ' = REPLACE(' + @CAMPO + ', Char(39), '' '')')" & vbCrLf
            SqlConsulta = SqlConsulta & "EXEC('UPDATE '+ @BANCO + '..' + @TABELA + ' SET ' + @CAMPO + ' = REPLACE(' + @CAMPO + ', Char(40), '' '')')" & vbCrLf
            SqlConsulta = SqlConsulta & "EXEC('UPDATE '+ @BANCO + '..' + @TABELA + ' SET ' + @CAMPO + ' = REPLACE(' + @CAMPO + ', Char(41), '' '')')" & vbCrLf
            SqlConsulta = SqlConsulta & "EXEC('UPDATE '+ @BANCO + '..' + @TABELA + ' SET ' + @CAMPO + ' = REPLACE(' + @CAMPO + ', Char(42), '' '')')" & vbCrLf
            SqlConsulta = SqlConsulta & "EXEC('UPDATE '+ @BANCO + '..' + @TABELA + ' SET ' + @CAMPO + ' = REPLACE(' + @CAMPO + ', Char(43), '' '')')" & vbCrLf
            SqlConsulta = SqlConsulta & "EXEC('UPDATE '+ @BANCO + '..' + @TABELA + ' SET ' + @CAMPO + ' = REPLACE(' + @CAMPO + ', Char(44), '' '')')" & vbCrLf
            SqlConsulta = SqlConsulta & "EXEC('UPDATE '+ @BANCO + '..' + @TABELA + ' SET ' + @CAMPO + ' = REPLACE(' + @CAMPO + ', Char(45), '' '')')" & vbCrLf
            SqlConsulta = SqlConsulta & "EXEC('UPDATE '+ @BANCO + '..' + @TABELA + ' SET ' + @CAMPO + ' = REPLACE(' + @CAMPO + ', Char(46), '' '')')" & vbCrLf
            SqlConsulta = SqlConsulta & "--EXEC('UPDATE '+ @BANCO + '..' + @TABELA + ' SET ' + @CAMPO + ' = REPLACE(' + @CAMPO + ', Char(47), '' '')')" & vbCrLf
            SqlConsulta = SqlConsulta & "EXEC('UPDATE '+ @BANCO + '..' + @TABELA + ' SET ' + @CAMPO + ' = REPLACE(' + @CAMPO + ', Char(58), '' '')')" & vbCrLf
            SqlConsulta = SqlConsulta & "EXEC('UPDATE '+ @BANCO + '..' + @TABELA + ' SET ' + @CAMPO + ' = REPLACE(' + @CAMPO + ', Char(59), '' '')')" & vbCrLf
            SqlConsulta = SqlConsulta & "EXEC('UPDATE '+ @BANCO + '..' + @TABELA + ' SET ' + @CAMPO + ' = REPLACE(' + @CAMPO + ', Char(60), '' '')')" & vbCrLf
            SqlConsulta = SqlConsulta & "EXEC('UPDATE '+ @BANCO + '..' + @TABELA + ' SET ' + @CAMPO + ' = REPLACE(' + @CAMPO + ', Char(61), '' '')')" & vbCrLf
            SqlConsulta = SqlConsulta & "EXEC('UPDATE '+ @BANCO + '..' + @TABELA + ' SET ' + @CAMPO + ' = REPLACE(' + @CAMPO + ', Char(62), '' '')')" & vbCrLf
            SqlConsulta = SqlConsulta & "EXEC('UPDATE '+ @BANCO + '..' + @TABELA + ' SET ' + @CAMPO + ' = REPLACE(' + @CAMPO + ', Char(63), '' '')')" & vbCrLf
            SqlConsulta = SqlConsulta & "EXEC('UPDATE '+ @BANCO + '..' + @TABELA + ' SET ' + @CAMPO + ' = REPLACE(' + @CAMPO + ', Char(64), '' '')')" & vbCrLf
            SqlConsulta = SqlConsulta & "EXEC('UPDATE '+ @BANCO + '..' + @TABELA + ' SET ' + @CAMPO + ' = REPLACE(' + @CAMPO + ', Char(91), '' '')')" & vbCrLf
            SqlConsulta = SqlConsulta & "EXEC('UPDATE '+ @BANCO + '..' + @TABELA + ' SET ' + @CAMPO + ' = REPLACE(' + @CAMPO + ', Char(92), '' '')')" & vbCrLf
            SqlConsulta = SqlConsulta & "EXEC('UPDATE '+ @BANCO + '..' + @TABELA + ' SET ' + @CAMPO + ' = REPLACE(' + @CAMPO + ', Char(93), '' '')')" & vbCrLf
            SqlConsulta = SqlConsulta & "EXEC('UPDATE '+ @BANCO + '..' + @TABELA + ' SET ' + @CAMPO + ' = REPLACE(' + @CAMPO + ', Char(94), '' '')')" & vbCrLf
            SqlConsulta = SqlConsulta & "EXEC('UPDATE '+ @BANCO + '..' + @TABELA + ' SET ' + @CAMPO + ' = REPLACE(' + @CAMPO + ', Char(95), '' '')')" & vbCrLf
            SqlConsulta = SqlConsulta & "EXEC('UPDATE '+ @BANCO + '..' + @TABELA + ' SET ' + @CAMPO + ' = REPLACE(' + @CAMPO + ', Char(96), '' '')')" & vbCrLf
            SqlConsulta = SqlConsulta & "EXEC('UPDATE '+ @BANCO + '..' + @TABELA + ' SET ' + @CAMPO + ' = REPLACE(' + @CAMPO + ', Char(123), '' '')')" & vbCrLf
            SqlConsulta = SqlConsulta & "EXEC('UPDATE '+ @BANCO + '..' + @TABELA + ' SET ' + @CAMPO + ' = REPLACE(' + @CAMPO + ', Char(124), '' '')')" & vbCrLf
            SqlConsulta = SqlConsulta & "EXEC('UPDATE '+ @BANCO + '..' + @TABELA + ' SET ' + @CAMPO + ' = REPLACE(' + @CAMPO + ', Char(125), '' '')')" & vbCrLf
            SqlConsulta = SqlConsulta & "EXEC('UPDATE '+ @BANCO + '..' + @TABELA + ' SET ' + @CAMPO + ' = REPLACE(' + @CAMPO + ', Char(126), '' '')')" & vbCrLf
            SqlConsulta = SqlConsulta & "EXEC('UPDATE '+ @BANCO + '..' + @TABELA + ' SET ' + @CAMPO + ' = UPPER(' + @CAMPO + ')')" & vbCrLf
            SqlConsulta = SqlConsulta & "EXEC('UPDATE '+ @BANCO + '..' + @TABELA + ' SET ' + @CAMPO + ' = RTRIM(' + @CAMPO + ')')" & vbCrLf
            SqlConsulta = SqlConsulta & "EXEC('UPDATE '+ @BANCO + '..' + @TABELA + ' SET ' + @CAMPO + ' = LTRIM(' + @CAMPO + ')')" & vbCrLf
            If Not conn.ExecutaComando(SqlConsulta) Then
                ComCLS.clsConnection = Nothing
                conn.RoolbackTransection()
                Exit Function
            End If

            If fldTextoFiscal <> "" Then

                btnAguarde.Text = "Corrigindo caracteres especiais [Texto Fiscal]..."
                Application.DoEvents()
                SqlConsulta = ""
                SqlConsulta = SqlConsulta & "DECLARE @BANCO  VARCHAR(50)  " & vbCrLf
                SqlConsulta = SqlConsulta & "DECLARE @TABELA VARCHAR(50) " & vbCrLf
                SqlConsulta = SqlConsulta & "DECLARE @CAMPO  VARCHAR(100)  " & vbCrLf
                SqlConsulta = SqlConsulta & "SET @BANCO  = 'SELLERIONET'     " & vbCrLf
                SqlConsulta = SqlConsulta & "SET @TABELA = '[Estoque]'   " & vbCrLf
                SqlConsulta = SqlConsulta & "SET @CAMPO  = '[Texto Fiscal]'" & vbCrLf
                SqlConsulta = SqlConsulta & "EXEC('UPDATE '+ @BANCO + '..' + @TABELA + ' SET ' + @CAMPO + ' = REPLACE(' + @CAMPO + ', ''A'', ''A'')')" & vbCrLf
                SqlConsulta = SqlConsulta & "EXEC('UPDATE '+ @BANCO + '..' + @TABELA + ' SET ' + @CAMPO + ' = REPLACE(' + @CAMPO + ', ''Á'', ''A'')')" & vbCrLf
                SqlConsulta = SqlConsulta & "EXEC('UPDATE '+ @BANCO + '..' + @TABELA + ' SET ' + @CAMPO + ' = REPLACE(' + @CAMPO + ', ''À'', ''A'')')" & vbCrLf
                SqlConsulta = SqlConsulta & "EXEC('UPDATE '+ @BANCO + '..' + @TABELA + ' SET ' + @CAMPO + ' = REPLACE(' + @CAMPO + ', ''Ã'', ''A'')')" & vbCrLf
                SqlConsulta = SqlConsulta & "EXEC('UPDATE '+ @BANCO + '..' + @TABELA + ' SET ' + @CAMPO + ' = REPLACE(' + @CAMPO + ', ''É'', ''E'')')" & vbCrLf
                SqlConsulta = SqlConsulta & "EXEC('UPDATE '+ @BANCO + '..' + @TABELA + ' SET ' + @CAMPO + ' = REPLACE(' + @CAMPO + ', ''È'', ''E'')')" & vbCrLf
                SqlConsulta = SqlConsulta & "EXEC('UPDATE '+ @BANCO + '..' + @TABELA + ' SET ' + @CAMPO + ' = REPLACE(' + @CAMPO + ', ''E'', ''E'')')" & vbCrLf
                SqlConsulta = SqlConsulta & "EXEC('UPDATE '+ @BANCO + '..' + @TABELA + ' SET ' + @CAMPO + ' = REPLACE(' + @CAMPO + ', ''Ì'', ''I'')')" & vbCrLf
                SqlConsulta = SqlConsulta & "EXEC('UPDATE '+ @BANCO + '..' + @TABELA + ' SET ' + @CAMPO + ' = REPLACE(' + @CAMPO + ', ''Í'', ''I'')')" & vbCrLf
                SqlConsulta = SqlConsulta & "EXEC('UPDATE '+ @BANCO + '..' + @TABELA + ' SET ' + @CAMPO + ' = REPLACE(' + @CAMPO + ', ''Ó'', ''O'')')" & vbCrLf
                SqlConsulta = SqlConsulta & "EXEC('UPDATE '+ @BANCO + '..' + @TABELA + ' SET ' + @CAMPO + ' = REPLACE(' + @CAMPO + ', ''Ò'', ''O'')')" & vbCrLf
                SqlConsulta = SqlConsulta & "EXEC('UPDATE '+ @BANCO + '..' + @TABELA + ' SET ' + @CAMPO + ' = REPLACE(' + @CAMPO + ', ''Ô'', ''O'')')" & vbCrLf
                SqlConsulta = SqlConsulta & "EXEC('UPDATE '+ @BANCO + '..' + @TABELA + ' SET ' + @CAMPO + ' = REPLACE(' + @CAMPO + ', ''Õ'', ''O'')')" & vbCrLf
                SqlConsulta = SqlConsulta & "EXEC('UPDATE '+ @BANCO + '..' + @TABELA + ' SET ' + @CAMPO + ' = REPLACE(' + @CAMPO + ', ''Ú'', ''U'')')" & vbCrLf
                SqlConsulta = SqlConsulta & "EXEC('UPDATE '+ @BANCO + '..' + @TABELA + ' SET ' + @CAMPO + ' = REPLACE(' + @CAMPO + ', ''Ù'', ''U'')')" & vbCrLf
                SqlConsulta = SqlConsulta & "EXEC('UPDATE '+ @BANCO + '..' + @TABELA + ' SET ' + @CAMPO + ' = REPLACE(' + @CAMPO + ', ''Ç'', ''C'')')" & vbCrLf
                SqlConsulta = SqlConsulta & "EXEC('UPDATE '+ @BANCO + '..' + @TABELA + ' SET ' + @CAMPO + ' = REPLACE(' + @CAMPO + ', Char(33), '' '')')" & vbCrLf
                SqlConsulta = SqlConsulta & "EXEC('UPDATE '+ @BANCO + '..' + @TABELA + ' SET ' + @CAMPO + ' = REPLACE(' + @CAMPO + ', Char(34), '' '')')" & vbCrLf
                SqlConsulta = SqlConsulta & "EXEC('UPDATE '+ @BANCO + '..' + @TABELA + ' SET ' + @CAMPO + ' = REPLACE(' + @CAMPO + ', Char(35), '' '')')" & vbCrLf
                SqlConsulta = SqlConsulta & "EXEC('UPDATE '+ @BANCO + '..' + @TABELA + ' SET ' + @CAMPO + ' = REPLACE(' + @CAMPO + ', Char(36), '' '')')" & vbCrLf
                SqlConsulta = SqlConsulta & "EXEC('UPDATE '+ @BANCO + '..' + @TABELA + ' SET ' + @CAMPO + ' = REPLACE(' + @CAMPO + ', Char(37), '' '')')" & vbCrLf
                SqlConsulta = SqlConsulta & "EXEC('UPDATE '+ @BANCO + '..' + @TABELA + ' SET ' + @CAMPO + ' = REPLACE(' + @CAMPO + ', Char(38), '' '')')" & vbCrLf
                SqlConsulta = SqlConsulta & "EXEC('UPDATE '+ @BANCO + '..' + @TABELA + ' SET ' + @CAMPO + ' = REPLACE(' + @CAMPO + ', Char(39), '' '')')" & vbCrLf
                SqlConsulta = SqlConsulta & "EXEC('UPDATE '+ @BANCO + '..' + @TABELA + ' SET ' + @CAMPO + ' = REPLACE(' + @CAMPO + ', Char(40), '' '')')" & vbCrLf
                SqlConsulta = SqlConsulta & "EXEC('UPDATE '+ @BANCO + '..' + @TABELA + ' SET ' + @CAMPO + ' = REPLACE(' + @CAMPO + ', Char(41), '' '')')" & vbCrLf
                SqlConsulta = SqlConsulta & "EXEC('UPDATE '+ @BANCO + '..' + @TABELA + ' SET ' + @CAMPO + ' = REPLACE(' + @CAMPO + ', Char(42), '' '')')" & vbCrLf
                SqlConsulta = SqlConsulta & "EXEC('UPDATE '+ @BANCO + '..' + @TABELA + ' SET ' + @CAMPO + ' = REPLACE(' + @CAMPO + ', Char(43), '' '')')" & vbCrLf
                SqlConsulta = SqlConsulta & "EXEC('UPDATE '+ @BANCO + '..' + @TABELA + ' SET ' + @CAMPO + ' = REPLACE(' + @CAMPO + ', Char(44), '' '')')" & vbCrLf
                SqlConsulta = SqlConsulta & "EXEC('UPDATE '+ @BANCO + '..' + @TABELA + ' SET ' + @CAMPO + ' = REPLACE(' + @CAMPO + ', Char(45), '' '')')" & vbCrLf
                SqlConsulta = SqlConsulta & "EXEC('UPDATE '+ @BANCO + '..' + @TABELA + ' SET ' + @CAMPO + ' = REPLACE(' + @CAMPO + ', Char(46), '' '')')" & vbCrLf
                SqlConsulta = SqlConsulta & "--EXEC('UPDATE '+ @BANCO + '..' + @TABELA + ' SET ' + @CAMPO + ' = REPLACE(' + @CAMPO + ', Char(47), '' '')')" & vbCrLf
                SqlConsulta = SqlConsulta & "EXEC('UPDATE '+ @BANCO + '..' + @TABELA + ' SET ' + @CAMPO + ' = REPLACE(' + @CAMPO + ', Char(58), '' '')')" & vbCrLf
                SqlConsulta = SqlConsulta & "EXEC('UPDATE '+ @BANCO + '..' + @TABELA + ' SET ' + @CAMPO + ' = REPLACE(' + @CAMPO + ', Char(59), '' '')')" & vbCrLf
                SqlConsulta = SqlConsulta & "EXEC('UPDATE '+ @BANCO + '..' + @TABELA + ' SET ' + @CAMPO + ' = REPLACE(' + @CAMPO + ', Char(60), '' '')')" & vbCrLf
                SqlConsulta = SqlConsulta & "EXEC('UPDATE '+ @BANCO + '..' + @TABELA + ' SET ' + @CAMPO + ' = REPLACE(' + @CAMPO + ', Char(61), '' '')')" & vbCrLf
                SqlConsulta = SqlConsulta & "EXEC('UPDATE '+ @BANCO + '..' + @TABELA + ' SET ' + @CAMPO + ' = REPLACE(' + @CAMPO + ', Char(62), '' '')')" & vbCrLf
                SqlConsulta = SqlConsulta & "EXEC('UPDATE '+ @BANCO + '..' + @TABELA + ' SET ' + @CAMPO + ' = REPLACE(' + @CAMPO + ', Char(63), '' '')')" & vbCrLf
                SqlConsulta = SqlConsulta & "EXEC('UPDATE '+ @BANCO + '..' + @TABELA + ' SET ' + @CAMPO + ' = REPLACE(' + @CAMPO + ', Char(64), '' '')')" & vbCrLf
                SqlConsulta = SqlConsulta & "EXEC('UPDATE '+ @BANCO + '..' + @TABELA + ' SET ' + @CAMPO + ' = REPLACE(' + @CAMPO + ', Char(91), '' '')')" & vbCrLf
                SqlConsulta = SqlConsulta & "EXEC('UPDATE '+ @BANCO + '..' + @TABELA + ' SET ' + @CAMPO + ' = REPLACE(' + @CAMPO + ', Char(92), '' '')')" & vbCrLf
                SqlConsulta = SqlConsulta & "EXEC('UPDATE '+ @BANCO + '..' + @TABELA + ' SET ' + @CAMPO + ' = REPLACE(' + @CAMPO + ', Char(93), '' '')')" & vbCrLf
                SqlConsulta = SqlConsulta & "EXEC('UPDATE '+ @BANCO + '..' + @TABELA + ' SET ' + @CAMPO + ' = REPLACE(' + @CAMPO + ', Char(94), '' '')')" & vbCrLf
                SqlConsulta = SqlConsulta & "EXEC('UPDATE '+ @BANCO + '..' + @TABELA + ' SET ' + @CAMPO + ' = REPLACE(' + @CAMPO + ', Char(95), '' '')')" & vbCrLf
                SqlConsulta = SqlConsulta & "EXEC('UPDATE '+ @BANCO + '..' + @TABELA + ' SET ' + @CAMPO + ' = REPLACE(' + @CAMPO + ', Char(96), '' '')')" & vbCrLf
                SqlConsulta = SqlConsulta & "EXEC('UPDATE '+ @BANCO + '..' + @TABELA + ' SET ' + @CAMPO + ' = REPLACE(' + @CAMPO + ', Char(123), '' '')')" & vbCrLf
                SqlConsulta = SqlConsulta & "EXEC('UPDATE '+ @BANCO + '..' + @TABELA + ' SET ' + @CAMPO + ' = REPLACE(' + @CAMPO + ', Char(124), '' '')')" & vbCrLf
                SqlConsulta = SqlConsulta & "EXEC('UPDATE '+ @BANCO + '..' + @TABELA + ' SET ' + @CAMPO + ' = REPLACE(' + @CAMPO + ', Char(125), '' '')')" & vbCrLf
                SqlConsulta = SqlConsulta & "EXEC('UPDATE '+ @BANCO + '..' + @TABELA + ' SET ' + @CAMPO + ' = REPLACE(' + @CAMPO + ', Char(126), '' '')')" & vbCrLf
                SqlConsulta = SqlConsulta & "EXEC('UPDATE '+ @BANCO + '..' + @TABELA + ' SET ' + @CAMPO + ' = UPPER(' + @CAMPO + ')')" & vbCrLf
                SqlConsulta = SqlConsulta & "EXEC('UPDATE '+ @BANCO + '..' + @TABELA + ' SET ' + @CAMPO + ' = RTRIM(' + @CAMPO + ')')" & vbCrLf
                SqlConsulta = SqlConsulta & "EXEC('UPDATE '+ @BANCO + '..' + @TABELA + ' SET ' + @CAMPO + ' = LTRIM(' + @CAMPO + ')')" & vbCrLf
                If Not conn.ExecutaComando(SqlConsulta) Then
                    ComCLS.clsConnection = Nothing
                    conn.RoolbackTransection()
                    Exit Function
                End If
            End If

            If fldTextoBotaoTouch <> "" Then

                btnAguarde.Text = "Corrigindo caracteres especiais [Texto Botão Touch]..."
                Application.DoEvents()
                SqlConsulta = ""
                SqlConsulta = SqlConsulta & "DECLARE @BANCO  VARCHAR(50)  " & vbCrLf
                SqlConsulta = SqlConsulta & "DECLARE @TABELA VARCHAR(50) " & vbCrLf
                SqlConsulta = SqlConsulta & "DECLARE @CAMPO  VARCHAR(100)  " & vbCrLf
                SqlConsulta = SqlConsulta & "SET @BANCO  = 'SELLERIONET'     " & vbCrLf
                SqlConsulta = SqlConsulta & "SET @TABELA = '[Estoque]'   " & vbCrLf
                SqlConsulta = SqlConsulta & "SET @CAMPO  = '[Texto Botão Touch]'" & vbCrLf
                SqlConsulta = SqlConsulta & "EXEC('UPDATE '+ @BANCO + '..' + @TABELA + ' SET ' + @CAMPO + ' = REPLACE(' + @CAMPO + ', ''A'', ''A'')')" & vbCrLf
                SqlConsulta = SqlConsulta & "EXEC('UPDATE '+ @BANCO + '..' + @TABELA + ' SET ' + @CAMPO + ' = REPLACE(' + @CAMPO + ', ''Á'', ''A'')')" & vbCrLf
                SqlConsulta = SqlConsulta & "EXEC('UPDATE '+ @BANCO + '..' + @TABELA + ' SET ' + @CAMPO + ' = REPLACE(' + @CAMPO + ', ''À'', ''A'')')" & vbCrLf
                SqlConsulta = SqlConsulta & "EXEC('UPDATE '+ @BANCO + '..' + @TABELA + ' SET ' + @CAMPO + ' = REPLACE(' + @CAMPO + ', ''Ã'', ''A'')')" & vbCrLf
                SqlConsulta = SqlConsulta & "EXEC('UPDATE '+ @BANCO + '..' + @TABELA + ' SET ' + @CAMPO + ' = REPLACE(' + @CAMPO + ', ''É'', ''E'')')" & vbCrLf
                SqlConsulta = SqlConsulta & "EXEC('UPDATE '+ @BANCO + '..' + @TABELA + ' SET ' + @CAMPO + ' = REPLACE(' + @CAMPO + ', ''È'', ''E'')')" & vbCrLf
                SqlConsulta = SqlConsulta & "EXEC('UPDATE '+ @BANCO + '..' + @TABELA + ' SET ' + @CAMPO + ' = REPLACE(' + @CAMPO + ', ''E'', ''E'')')" & vbCrLf
                SqlConsulta = SqlConsulta & "EXEC('UPDATE '+ @BANCO + '..' + @TABELA + ' SET ' + @CAMPO + ' = REPLACE(' + @CAMPO + ', ''Ì'', ''I'')')" & vbCrLf
                SqlConsulta = SqlConsulta & "EXEC('UPDATE '+ @BANCO + '..' + @TABELA + ' SET ' + @CAMPO + ' = REPLACE(' + @CAMPO + ', ''Í'', ''I'')')" & vbCrLf
                SqlConsulta = SqlConsulta & "EXEC('UPDATE '+ @BANCO + '..' + @TABELA + ' SET ' + @CAMPO + ' = REPLACE(' + @CAMPO + ', ''Ó'', ''O'')')" & vbCrLf
                SqlConsulta = SqlConsulta & "EXEC('UPDATE '+ @BANCO + '..' + @TABELA + ' SET ' + @CAMPO + ' = REPLACE(' + @CAMPO + ', ''Ò'', ''O'')')" & vbCrLf
                SqlConsulta = SqlConsulta & "EXEC('UPDATE '+ @BANCO + '..' + @TABELA + ' SET ' + @CAMPO + ' = REPLACE(' + @CAMPO + ', ''Ô'', ''O'')')" & vbCrLf
                SqlConsulta = SqlConsulta & "EXEC('UPDATE '+ @BANCO + '..' + @TABELA + ' SET ' + @CAMPO + ' = REPLACE(' + @CAMPO + ', ''Õ'', ''O'')')" & vbCrLf
                SqlConsulta = SqlConsulta & "EXEC('UPDATE '+ @BANCO + '..' + @TABELA + ' SET ' + @CAMPO + ' = REPLACE(' + @CAMPO + ', ''Ú'', ''U'')')" & vbCrLf
                SqlConsulta = SqlConsulta & "EXEC('UPDATE '+ @BANCO + '..' + @TABELA + ' SET ' + @CAMPO + ' = REPLACE(' + @CAMPO + ', ''Ù'', ''U'')')" & vbCrLf
                SqlConsulta = SqlConsulta & "EXEC('UPDATE '+ @BANCO + '..' + @TABELA + ' SET ' + @CAMPO + ' = REPLACE(' + @CAMPO + ', ''Ç'', ''C'')')" & vbCrLf
                SqlConsulta = SqlConsulta & "EXEC('UPDATE '+ @BANCO + '..' + @TABELA + ' SET ' + @CAMPO + ' = REPLACE(' + @CAMPO + ', Char(33), '' '')')" & vbCrLf
                SqlConsulta = SqlConsulta & "EXEC('UPDATE '+ @BANCO + '..' + @TABELA + ' SET ' + @CAMPO + ' = REPLACE(' + @CAMPO + ', Char(34), '' '')')" & vbCrLf
                SqlConsulta = SqlConsulta & "EXEC('UPDATE '+ @BANCO + '..' + @TABELA + ' SET ' + @CAMPO + ' = REPLACE(' + @CAMPO + ', Char(35), '' '')')" & vbCrLf
                SqlConsulta = SqlConsulta & "EXEC('UPDATE '+ @BANCO + '..' + @TABELA + ' SET ' + @CAMPO + ' = REPLACE(' + @CAMPO + ', Char(36), '' '')')" & vbCrLf
                SqlConsulta = SqlConsulta & "EXEC('UPDATE '+ @BANCO + '..' + @TABELA + ' SET ' + @CAMPO + ' = REPLACE(' + @CAMPO + ', Char(37), '' '')')" & vbCrLf
                SqlConsulta = SqlConsulta & "EXEC('UPDATE '+ @BANCO + '..' + @TABELA + ' SET ' + @CAMPO + ' = REPLACE(' + @CAMPO + ', Char(38), '' '')')" & vbCrLf
                SqlConsulta = SqlConsulta & "EXEC('UPDATE '+ @BANCO + '..' + @TABELA + ' SET ' + @CAMPO + ' = REPLACE(' + @CAMPO + ', Char(39), '' '')')" & vbCrLf
                SqlConsulta = SqlConsulta & "EXEC('UPDATE '+ @BANCO + '..' + @TABELA + ' SET ' + @CAMPO + ' = REPLACE(' + @CAMPO + ', Char(40), '' '')')" & vbCrLf
                SqlConsulta = SqlConsulta & "EXEC('UPDATE '+ @BANCO + '..' + @TABELA + ' SET ' + @CAMPO + ' = REPLACE(' + @CAMPO + ', Char(41), '' '')')" & vbCrLf
                SqlConsulta = SqlConsulta & "EXEC('UPDATE '+ @BANCO + '..' + @TABELA + ' SET ' + @CAMPO + ' = REPLACE(' + @CAMPO + ', Char(42), '' '')')" & vbCrLf
                SqlConsulta = SqlConsulta & "EXEC('UPDATE '+ @BANCO + '..' + @TABELA + ' SET ' + @CAMPO + ' = REPLACE(' + @CAMPO + ', Char(43), '' '')')" & vbCrLf
                SqlConsulta = SqlConsulta & "EXEC('UPDATE '+ @BANCO + '..' + @TABELA + ' SET ' + @CAMPO + ' = REPLACE(' + @CAMPO + ', Char(44), '' '')')" & vbCrLf
                SqlConsulta = SqlConsulta & "EXEC('UPDATE '+ @BANCO + '..' + @TABELA + ' SET ' + @CAMPO + ' = REPLACE(' + @CAMPO + ', Char(45), '' '')')" & vbCrLf
                SqlConsulta = SqlConsulta & "EXEC('UPDATE '+ @BANCO + '..' + @TABELA + ' SET ' + @CAMPO + ' = REPLACE(' + @CAMPO + ', Char(46), '' '')')" & vbCrLf
                SqlConsulta = SqlConsulta & "--EXEC('UPDATE '+ @BANCO + '..' + @TABELA + ' SET ' + @CAMPO + ' = REPLACE(' + @CAMPO + ', Char(47), '' '')')" & vbCrLf
                SqlConsulta = SqlConsulta & "EXEC('UPDATE '+ @BANCO + '..' + @TABELA + ' SET ' + @CAMPO + ' = REPLACE(' + @CAMPO + ', Char(58), '' '')')" & vbCrLf
                SqlConsulta = SqlConsulta & "EXEC('UPDATE '+ @BANCO + '..' + @TABELA + ' SET ' + @CAMPO + ' = REPLACE(' + @CAMPO + ', Char(59), '' '')')" & vbCrLf
                SqlConsulta = SqlConsulta & "EXEC('UPDATE '+ @BANCO + '..' + @TABELA + ' SET ' + @CAMPO + ' = REPLACE(' + @CAMPO + ', Char(60), '' '')')" & vbCrLf
                SqlConsulta = SqlConsulta & "EXEC('UPDATE '+ @BANCO + '..' + @TABELA + ' SET ' + @CAMPO + ' = REPLACE(' + @CAMPO + ', Char(61), '' '')')" & vbCrLf
                SqlConsulta = SqlConsulta & "EXEC('UPDATE '+ @BANCO + '..' + @TABELA + ' SET ' + @CAMPO + ' = REPLACE(' + @CAMPO + ', Char(62), '' '')')" & vbCrLf
                SqlConsulta = SqlConsulta & "EXEC('UPDATE '+ @BANCO + '..' + @TABELA + ' SET ' + @CAMPO + ' = REPLACE(' + @CAMPO + ', Char(63), '' '')')" & vbCrLf
                SqlConsulta = SqlConsulta & "EXEC('UPDATE '+ @BANCO + '..' + @TABELA + ' SET ' + @CAMPO + ' = REPLACE(' + @CAMPO + ', Char(64), '' '')')" & vbCrLf
                SqlConsulta = SqlConsulta & "EXEC('UPDATE '+ @BANCO + '..' + @TABELA + ' SET ' + @CAMPO + ' = REPLACE(' + @CAMPO + ', Char(91), '' '')')" & vbCrLf
                SqlConsulta = SqlConsulta & "EXEC('UPDATE '+ @BANCO + '..' + @TABELA + ' SET ' + @CAMPO + ' = REPLACE(' + @CAMPO + ', Char(92), '' '')')" & vbCrLf
                SqlConsulta = SqlConsulta & "EXEC('UPDATE '+ @BANCO + '..' + @TABELA + ' SET ' + @CAMPO + ' = REPLACE(' + @CAMPO + ', Char(93), '' '')')" & vbCrLf
                SqlConsulta = SqlConsulta & "EXEC('UPDATE '+ @BANCO + '..' + @TABELA + ' SET ' + @CAMPO + ' = REPLACE(' + @CAMPO + ', Char(94), '' '')')" & vbCrLf
                SqlConsulta = SqlConsulta & "EXEC('UPDATE '+ @BANCO + '..' + @TABELA + ' SET ' + @CAMPO + ' = REPLACE(' + @CAMPO + ', Char(95), '' '')')" & vbCrLf
                SqlConsulta = SqlConsulta & "EXEC('UPDATE '+ @BANCO + '..' + @TABELA + ' SET ' + @CAMPO + ' = REPLACE(' + @CAMPO + ', Char(96), '' '')')" & vbCrLf
                SqlConsulta = SqlConsulta & "EXEC('UPDATE '+ @BANCO + '..' + @TABELA + ' SET ' + @CAMPO + ' = REPLACE(' + @CAMPO + ', Char(123), '' '')')" & vbCrLf
                SqlConsulta = SqlConsulta & "EXEC('UPDATE '+ @BANCO + '..' + @TABELA + ' SET ' + @CAMPO + ' = REPLACE(' + @CAMPO + ', Char(124), '' '')')" & vbCrLf
                SqlConsulta = SqlConsulta & "EXEC('UPDATE '+ @BANCO + '..' + @TABELA + ' SET ' + @CAMPO + ' = REPLACE(' + @CAMPO + ', Char(125), '' '')')" & vbCrLf
                SqlConsulta = SqlConsulta & "EXEC('UPDATE '+ @BANCO + '..' + @TABELA + ' SET ' + @CAMPO + ' = REPLACE(' + @CAMPO + ', Char(126), '' '')')" & vbCrLf
                SqlConsulta = SqlConsulta & "EXEC('UPDATE '+ @BANCO + '..' + @TABELA + ' SET ' + @CAMPO + ' = UPPER(' + @CAMPO + ')')" & vbCrLf
                SqlConsulta = SqlConsulta & "EXEC('UPDATE '+ @BANCO + '..' + @TABELA + ' SET ' + @CAMPO + ' = RTRIM(' + @CAMPO + ')')" & vbCrLf
                SqlConsulta = SqlConsulta & "EXEC('UPDATE '+ @BANCO + '..' + @TABELA + ' SET ' + @CAMPO + ' = LTRIM(' + @CAMPO + ')')" & vbCrLf
                If Not conn.ExecutaComando(SqlConsulta) Then
                    ComCLS.clsConnection = Nothing
                    conn.RoolbackTransection()
                    Exit Function
                End If

            End If

            If fldTextoBotaoPocket <> "" Then

                btnAguarde.Text = "Corrigindo caracteres especiais [Texto Botao Pocket]..."
                Application.DoEvents()
                SqlConsulta = ""
                SqlConsulta = SqlConsulta & "DECLARE @BANCO  VARCHAR(50)  " & vbCrLf
                SqlConsulta = SqlConsulta & "DECLARE @TABELA VARCHAR(50) " & vbCrLf
                SqlConsulta = SqlConsulta & "DECLARE @CAMPO  VARCHAR(100)  " & vbCrLf
                SqlConsulta = SqlConsulta & "SET @BANCO  = 'SELLERIONET'     " & vbCrLf
                SqlConsulta = SqlConsulta & "SET @TABELA = '[Estoque]'   " & vbCrLf
                SqlConsulta = SqlConsulta & "SET @CAMPO  = '[Texto Botao Pocket]'" & vbCrLf
                SqlConsulta = SqlConsulta & "EXEC('UPDATE '+ @BANCO + '..' + @TABELA + ' SET ' + @CAMPO + ' = REPLACE(' + @CAMPO + ', ''A'', ''A'')')" & vbCrLf
                SqlConsulta = SqlConsulta & "EXEC('UPDATE '+ @BANCO + '..' + @TABELA + ' SET ' + @CAMPO + ' = REPLACE(' + @CAMPO + ', ''Á'', ''A'')')" & vbCrLf
                SqlConsulta = SqlConsulta & "EXEC('UPDATE '+ @BANCO + '..' + @TABELA + ' SET ' + @CAMPO + ' = REPLACE(' + @CAMPO + ', ''À'', ''A'')')" & vbCrLf
                SqlConsulta = SqlConsulta & "EXEC('UPDATE '+ @BANCO + '..' + @TABELA + ' SET ' + @CAMPO + ' = REPLACE(' + @CAMPO + ', ''Ã'', ''A'')')" & vbCrLf
                SqlConsulta = SqlConsulta & "EXEC('UPDATE '+ @BANCO + '..' + @TABELA + ' SET ' + @CAMPO + ' = REPLACE(' + @CAMPO + ', ''É'', ''E'')')" & vbCrLf
                SqlConsulta = SqlConsulta & "EXEC('UPDATE '+ @BANCO + '..' + @TABELA + ' SET ' + @CAMPO + ' = REPLACE(' + @CAMPO + ', ''È'', ''E'')')" & vbCrLf
                SqlConsulta = SqlConsulta & "EXEC('UPDATE '+ @BANCO + '..' + @TABELA + ' SET ' + @CAMPO + ' = REPLACE(' + @CAMPO + ', ''E'', ''E'')')" & vbCrLf
                SqlConsulta = SqlConsulta & "EXEC('UPDATE '+ @BANCO + '..' + @TABELA + ' SET ' + @CAMPO + ' = REPLACE(' + @CAMPO + ', ''Ì'', ''I'')')" & vbCrLf
                SqlConsulta = SqlConsulta & "EXEC('UPDATE '+ @BANCO + '..' + @TABELA + ' SET ' + @CAMPO + ' = REPLACE(' + @CAMPO + ', ''Í'', ''I'')')" & vbCrLf
                SqlConsulta = SqlConsulta & "EXEC('UPDATE '+ @BANCO + '..' + @TABELA + ' SET ' + @CAMPO + ' = REPLACE(' + @CAMPO + ', ''Ó'', ''O'')')" & vbCrLf
                SqlConsulta = SqlConsulta & "EXEC('UPDATE '+ @BANCO + '..' + @TABELA + ' SET ' + @CAMPO + ' = REPLACE(' + @CAMPO + ', ''Ò'', ''O'')')" & vbCrLf
                SqlConsulta = SqlConsulta & "EXEC('UPDATE '+ @BANCO + '..' + @TABELA + ' SET ' + @CAMPO + ' = REPLACE(' + @CAMPO + ', ''Ô'', ''O'')')" & vbCrLf
                SqlConsulta = SqlConsulta & "EXEC('UPDATE '+ @BANCO + '..' + @TABELA + ' SET ' + @CAMPO + ' = REPLACE(' + @CAMPO + ', ''Õ'', ''O'')')" & vbCrLf
                SqlConsulta = SqlConsulta & "EXEC('UPDATE '+ @BANCO + '..' + @TABELA + ' SET ' + @CAMPO + ' = REPLACE(' + @CAMPO + ', ''Ú'', ''U'')')" & vbCrLf
                SqlConsulta = SqlConsulta & "EXEC('UPDATE '+ @BANCO + '..' + @TABELA + ' SET ' + @CAMPO + ' = REPLACE(' + @CAMPO + ', ''Ù'', ''U'')')" & vbCrLf
                SqlConsulta = SqlConsulta & "EXEC('UPDATE '+ @BANCO + '..' + @TABELA + ' SET ' + @CAMPO + ' = REPLACE(' + @CAMPO + ', ''Ç'', ''C'')')" & vbCrLf
                SqlConsulta = SqlConsulta & "EXEC('UPDATE '+ @BANCO + '..' + @TABELA + ' SET ' + @CAMPO + ' = REPLACE(' + @CAMPO + ', Char(33), '' '')')" & vbCrLf
                SqlConsulta = SqlConsulta & "EXEC('UPDATE '+ @BANCO + '..' + @TABELA + ' SET ' + @CAMPO + ' = REPLACE(' + @CAMPO + ', Char(34), '' '')')" & vbCrLf
                SqlConsulta = SqlConsulta & "EXEC('UPDATE '+ @BANCO + '..' + @TABELA + ' SET ' + @CAMPO + ' = REPLACE(' + @CAMPO + ', Char(35), '' '')')" & vbCrLf
                SqlConsulta = SqlConsulta & "EXEC('UPDATE '+ @BANCO + '..' + @TABELA + ' SET ' + @CAMPO + ' = REPLACE(' + @CAMPO + ', Char(36), '' '')')" & vbCrLf
                SqlConsulta = SqlConsulta & "EXEC('UPDATE '+ @BANCO + '..' + @TABELA + ' SET ' + @CAMPO + ' = REPLACE(' + @CAMPO + ', Char(37), '' '')')" & vbCrLf
                SqlConsulta = SqlConsulta & "EXEC('UPDATE '+ @BANCO + '..' + @TABELA + ' SET ' + @CAMPO + ' = REPLACE(' + @CAMPO + ', Char(38), '' '')')" & vbCrLf
                SqlConsulta = SqlConsulta & "EXEC('UPDATE '+ @BANCO + '..' + @TABELA + ' SET ' + @CAMPO + ' = REPLACE(' + @CAMPO + ', Char(39), '' '')')" & vbCrLf
                SqlConsulta = SqlConsulta & "EXEC('UPDATE '+ @BANCO + '..' + @TABELA + ' SET ' + @CAMPO + ' = REPLACE(' + @CAMPO + ', Char(40), '' '')')" & vbCrLf
                SqlConsulta = SqlConsulta & "EXEC('UPDATE '+ @BANCO + '..' + @TABELA + ' SET ' + @CAMPO + ' = REPLACE(' + @CAMPO + ', Char(41), '' '')')" & vbCrLf
                SqlConsulta = SqlConsulta & "EXEC('UPDATE '+ @BANCO + '..' + @TABELA + ' SET ' + @CAMPO + ' = REPLACE(' + @CAMPO + ', Char(42), '' '')')" & vbCrLf
                SqlConsulta = SqlConsulta & "EXEC('UPDATE '+ @BANCO + '..' + @TABELA + ' SET ' + @CAMPO + ' = REPLACE(' + @CAMPO + ', Char(43), '' '')')" & vbCrLf
                SqlConsulta = SqlConsulta & "EXEC('UPDATE '+ @BANCO + '..' + @TABELA + ' SET ' + @CAMPO + ' = REPLACE(' + @CAMPO + ', Char(44), '' '')')" & vbCrLf
                SqlConsulta = SqlConsulta & "EXEC('UPDATE '+ @BANCO + '..' + @TABELA + ' SET ' + @CAMPO + ' = REPLACE(' + @CAMPO + ', Char(45), '' '')')" & vbCrLf
                SqlConsulta = SqlConsulta & "EXEC('UPDATE '+ @BANCO + '..' + @TABELA + ' SET ' + @CAMPO + ' = REPLACE(' + @CAMPO + ', Char(46), '' '')')" & vbCrLf
                SqlConsulta = SqlConsulta & "--EXEC('UPDATE '+ @BANCO + '..' + @TABELA + ' SET ' + @CAMPO + ' = REPLACE(' + @CAMPO + ', Char(47), '' '')')" & vbCrLf
                SqlConsulta = SqlConsulta & "EXEC('UPDATE '+ @BANCO + '..' + @TABELA + ' SET ' + @CAMPO + ' = REPLACE(' + @CAMPO + ', Char(58), '' '')')" & vbCrLf
                SqlConsulta = SqlConsulta & "EXEC('UPDATE '+ @BANCO + '..' + @TABELA + ' SET ' + @CAMPO + ' = REPLACE(' + @CAMPO + ', Char(59), '' '')')" & vbCrLf
                SqlConsulta = SqlConsulta & "EXEC('UPDATE '+ @BANCO + '..' + @TABELA + ' SET ' + @CAMPO + ' = REPLACE(' + @CAMPO + ', Char(60), '' '')')" & vbCrLf
                SqlConsulta = SqlConsulta & "EXEC('UPDATE '+ @BANCO + '..' + @TABELA + ' SET ' + @CAMPO + ' = REPLACE(' + @CAMPO + ', Char(61), '' '')')" & vbCrLf
                SqlConsulta = SqlConsulta & "EXEC('UPDATE '+ @BANCO + '..' + @TABELA + ' SET ' + @CAMPO + ' = REPLACE(' + @CAMPO + ', Char(62), '' '')')" & vbCrLf
                SqlConsulta = SqlConsulta & "EXEC('UPDATE '+ @BANCO + '..' + @TABELA + ' SET ' + @CAMPO + ' = REPLACE(' + @CAMPO + ', Char(63), '' '')')" & vbCrLf
                SqlConsulta = SqlConsulta & "EXEC('UPDATE '+ @BANCO + '..' + @TABELA + ' SET ' + @CAMPO + ' = REPLACE(' + @CAMPO + ', Char(64), '' '')')" & vbCrLf
                SqlConsulta = SqlConsulta & "EXEC('UPDATE '+ @BANCO + '..' + @TABELA + ' SET ' + @CAMPO + ' = REPLACE(' + @CAMPO + ', Char(91), '' '')')" & vbCrLf
                SqlConsulta = SqlConsulta & "EXEC('UPDATE '+ @BANCO + '..' + @TABELA + ' SET ' + @CAMPO + ' = REPLACE(' + @CAMPO + ', Char(92), '' '')')" & vbCrLf
                SqlConsulta = SqlConsulta & "EXEC('UPDATE '+ @BANCO + '..' + @TABELA + ' SET ' + @CAMPO + ' = REPLACE(' + @CAMPO + ', Char(93), '' '')')" & vbCrLf
                SqlConsulta = SqlConsulta & "EXEC('UPDATE '+ @BANCO + '..' + @TABELA + ' SET ' + @CAMPO + ' = REPLACE(' + @CAMPO + ', Char(94), '' '')')" & vbCrLf
                SqlConsulta = SqlConsulta & "EXEC('UPDATE '+ @BANCO + '..' + @TABELA + ' SET ' + @CAMPO + ' = REPLACE(' + @CAMPO + ', Char(95), '' '')')" & vbCrLf
                SqlConsulta = SqlConsulta & "EXEC('UPDATE '+ @BANCO + '..' + @TABELA + ' SET ' + @CAMPO + ' = REPLACE(' + @CAMPO + ', Char(96), '' '')')" & vbCrLf
                SqlConsulta = SqlConsulta & "EXEC('UPDATE '+ @BANCO + '..' + @TABELA + ' SET ' + @CAMPO + ' = REPLACE(' + @CAMPO + ', Char(123), '' '')')" & vbCrLf
                SqlConsulta = SqlConsulta & "EXEC('UPDATE '+ @BANCO + '..' + @TABELA + ' SET ' + @CAMPO + ' = REPLACE(' + @CAMPO + ', Char(124), '' '')')" & vbCrLf
                SqlConsulta = SqlConsulta & "EXEC('UPDATE '+ @BANCO + '..' + @TABELA + ' SET ' + @CAMPO + ' = REPLACE(' + @CAMPO + ', Char(125), '' '')')" & vbCrLf
                SqlConsulta = SqlConsulta & "EXEC('UPDATE '+ @BANCO + '..' + @TABELA + ' SET ' + @CAMPO + ' = REPLACE(' + @CAMPO + ', Char(126), '' '')')" & vbCrLf
                SqlConsulta = SqlConsulta & "EXEC('UPDATE '+ @BANCO + '..' + @TABELA + ' SET ' + @CAMPO + ' = UPPER(' + @CAMPO + ')')" & vbCrLf
                SqlConsulta = SqlConsulta & "EXEC('UPDATE '+ @BANCO + '..' + @TABELA + ' SET ' + @CAMPO + ' = RTRIM(' + @CAMPO + ')')" & vbCrLf
                SqlConsulta = SqlConsulta & "EXEC('UPDATE '+ @BANCO + '..' + @TABELA + ' SET ' + @CAMPO + ' = LTRIM(' + @CAMPO + ')')" & vbCrLf
                If Not conn.ExecutaComando(SqlConsulta) Then
                    ComCLS.clsConnection = Nothing
                    conn.RoolbackTransection()
                    Exit Function
                End If

            End If

            If Not conn.ExecutaComando("DELETE FROM [Grupo Subgrupo]") Then
                ComCLS.clsConnection = Nothing
                conn.RoolbackTransection()
                Exit Function
            End If

            'Grupos
            Sqlinsert = "insert into [Grupo Subgrupo] ([Descrição], [Operador], [Data Atualização], [Grupo], [GUID], [Loja], [Exibir na Venda], [Ordem], [Pedido Completo]) select distinct grupo "
            Sqlinsert = Sqlinsert & "," & C_Texto("FERRAMENTAS")
            Sqlinsert = Sqlinsert & "," & crtData(Now())
            Sqlinsert = Sqlinsert & "," & C_Texto("GRUPO")
            Sqlinsert = Sqlinsert & "," & C_Texto(System.Guid.NewGuid.ToString)
            Sqlinsert = Sqlinsert & "," & Formata_Numerico_Nulo_Dados(ClasseFuncoesGerais.ConfigLoja)
            Sqlinsert = Sqlinsert & "," & crtBooleano(True)
            Sqlinsert = Sqlinsert & "," & crtNumero(0)
            Sqlinsert = Sqlinsert & "," & crtBooleano(False)
            Sqlinsert = Sqlinsert & " from estoque where loja = " & ClasseFuncoesGerais.ConfigLoja & " and grupo is not null and rtrim(grupo) <> ''"

            If Not conn.ExecutaComando(Sqlinsert) Then
                ComCLS.clsConnection = Nothing
                conn.RoolbackTransection()
                Exit Function
            End If


            'SubGrupos
            Sqlinsert = "insert into [Grupo Subgrupo] ([Descrição], [Operador], [Data Atualização], [Grupo], [GUID], [Loja], [Exibir na Venda], [Ordem], [Pedido Completo]) select distinct [SubGrupo] "
            Sqlinsert = Sqlinsert & "," & C_Texto("FERRAMENTAS")
            Sqlinsert = Sqlinsert & "," & crtData(Now())
            Sqlinsert = Sqlinsert & "," & C_Texto("SUBGRUPO")
            Sqlinsert = Sqlinsert & "," & C_Texto(System.Guid.NewGuid.ToString)
            Sqlinsert = Sqlinsert & "," & Formata_Numerico_Nulo_Dados(ClasseFuncoesGerais.ConfigLoja)
            Sqlinsert = Sqlinsert & "," & crtBooleano(True)
            Sqlinsert = Sqlinsert & "," & crtNumero(0)
            Sqlinsert = Sqlinsert & "," & crtBooleano(False)
            Sqlinsert = Sqlinsert & " from estoque where loja = " & ClasseFuncoesGerais.ConfigLoja & " and SubGrupo is not null and rtrim(SubGrupo) <> ''"


            If Not conn.ExecutaComando(Sqlinsert) Then
                ComCLS.clsConnection = Nothing
                conn.RoolbackTransection()
                Exit Function
            End If

            If Not conn.ExecutaComando("DELETE FROM [Unidades]") Then
                ComCLS.clsConnection = Nothing
                conn.RoolbackTransection()
                Exit Function
            End If

            'Unidade
            Sqlinsert = "insert into [UNIDADES] ([unidade], [descricao]) SELECT DISTINCT [Unidade], 'EXCEL_'+ [Unidade] FROM Estoque"
            Sqlinsert = Sqlinsert & "  WHERE [Loja] = " & ClasseFuncoesGerais.ConfigLoja & " and [Unidade] is not null and rtrim([Unidade]) <> ''"
            If Not conn.ExecutaComando(Sqlinsert) Then
                ComCLS.clsConnection = Nothing
                conn.RoolbackTransection()
                Exit Function
            End If

            ComCLS.clsConnection = Nothing

            If conn.CommitTransection Then

                MsgBox("Produtos importados com sucesso!", MsgBoxStyle.Information, "Ferramentas.net")
                ImportaPlanilha = True
            End If

        Catch erro As Exception
            MsgBox(erro.Message)
        Finally
            btnAguarde.Visible = False
            Me.Cursor = Cursors.Default


            btnAguarde.Visible = False
            Me.Cursor = Cursors.Default
            If wbEstoque IsNot Nothing Then
                wbEstoque.close()
            End If
            If xlsFerramentas IsNot Nothing Then
                If System.Runtime.InteropServices.Marshal.IsComObject(xlsFerramentas) Then System.Runtime.InteropServices.Marshal.ReleaseComObject(xlsFerramentas)
            End If
            xlsFerramentas = Nothing
            System.GC.Collect()
            System.GC.Collect()
            System.GC.WaitForPendingFinalizers()
            System.GC.Collect()

        End Try
    End Function

End Class
