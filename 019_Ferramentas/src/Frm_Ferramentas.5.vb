' Imports products from a Colibri SQL Server database into the local Estoque table. After two
' confirmations and a connection-details form, the user picks the Colibri .mdf file; it is
' attached only if a test connection fails. All local Estoque rows are then deleted, every
' MATERIAL row is turned into one "Execute Estoque_Inserir_Registro_01_30" statement built by
' string concatenation, and each statement runs against Config.ConexaoDadosLocal. Group and tax
' data come from per-row lookups through ComCLS, whose Retorno1/Retorno2 hold the last lookup's
' values. Finally the Colibri database is detached and the count is reported.
Imports System.Data.SqlClient
Imports ClassesMisterChefNet.BancoDados.Util
Imports ClassesMisterChefNet.Configuracoes
Imports ClassesMisterChefNet
Imports Util
Imports Util.Conversoes.Converters
Imports DevExpress.XtraGrid.Views.Grid

Partial Public Class Frm_Ferramentas
    Inherits System.Windows.Forms.Form


#Region "Metodos"

    ''' <summary>
    ''' Returns True only when every row has been processed and the detach succeeded. Any cancel,
    ''' failed step or exception leaves the False set on the next line, because no other path
    ''' assigns True.
    ''' </summary>
    Private Function ImportaProdutosColibriWin() As Boolean
        ImportaProdutosColibriWin = False
        Dim connB As SqlClient.SqlConnection = Nothing
        Try
            Dim CaminhoBD_Colibri As String
            Dim Comando As SqlClient.SqlCommand
            Dim QryAux As SqlClient.SqlDataReader

            ' First confirmation. Answering No returns before any UI or database change, so the
            ' Finally block only resets the form state.
            If MontaMsgBoxLocal("Importar os Produtos do Colibri Windows?", 4, "Ferramentas.net") = MsgBoxResult.No Then
                ImportaProdutosColibriWin = False
                Exit Function
            End If

            ' 7 is the numeric value of MsgBoxResult.No, so this compares against the same No
            ' answer as the first question. It uses the number rather than the enum member.
            If MontaMsgBoxLocal("Essa rotina apaga os Produtos que já estão cadastrados!" & vbCr &
"Continuar assim mesmo?", 5, "Ferramentas.net") = 7 Then
                ImportaProdutosColibriWin = False
                Exit Function
            End If

            ' Must succeed before the Colibri connection string is built below. A False result
            ' exits with the function still False.
            If carregaFRM_Instancia() = False Then
                MontaMsgBoxLocal("Operação cancelada, os dados para conexão não foram informados!", 3, "Ferramentas.net")
                Exit Function
            End If

            ' Targets the database named Colibri on the server in nomeBD_Colibri with an SQL
            ' login. Pooling=false makes connB.Close really drop the connection, and an open
            ' connection to Colibri would block the detach at the end.
            Dim ConexaoBD_Colibri As String = "data source=" & nomeBD_Colibri & ";database=Colibri; UID=" & usuarioBD_Colibri & "; pwd=" & senhaBD_Colibri & ";Pooling = false;"
            Dim total, Query_Consulta As String
            Dim ST_LOCALIMPRESSAO As Int16
            Dim NU_TAXA, NM_SITTRIBUTARIA As String
            ' total is a String, so "total = total + 1" relies on implicit conversion. For
            ' example, "0" + 1 evaluates to 1 and is stored back as "1". It is also concatenated
            ' into the progress and final messages.
            total = 0

            ' The wait cursor and the btnAguarde banner are shown before the file dialog and the
            ' long database work. DoEvents forces a repaint before the blocking calls.
            Me.Cursor = Cursors.WaitCursor
            Me.btnAguarde.Visible = True
            Application.DoEvents()

            'caminho do banco do colibri
            CaminhoBD_Colibri = ProcuraArquivo("Colibri", "C:\Ms\MisterChefNet\Dados\Colibri", "Banco de Dados SQL (*.mdf)|*.mdf")
            ' An empty path from ProcuraArquivo ends the import before anything is attached or
            ' deleted.
            If CaminhoBD_Colibri = "" Then
                MontaMsgBoxLocal("Um arquivo de banco de dados Colibri deve ser informado!", 3, "Ferramentas.net")
                Exit Function
            End If

            ' Upper-casing makes the Replace of ".MDF" below match whatever case the extension
            ' had. For example, c:\dados\colibri.mdf becomes C:\DADOS\COLIBRI.MDF, and its log
            ' file is expected at C:\DADOS\COLIBRI_LOG.LDF.
            CaminhoBD_Colibri = UCase(CaminhoBD_Colibri)

            ' Attaching happens only when the Colibri database is not already reachable. If a
            ' previous run left it attached, the chosen file path is not used.
            If TestaConexaoLocal(ConexaoBD_Colibri) = False Then
                If DBUtil.AtacharSQL2(nomeBD_Colibri, usuarioBD_Colibri, senhaBD_Colibri, "COLIBRI", CaminhoBD_Colibri, Replace(CaminhoBD_Colibri, ".MDF", "_LOG.LDF")) = False Then
                    MontaMsgBoxLocal("Erro ao atachar o banco do Colibri!", 3, "Ferramentas.net")
                    Exit Function
                End If
            End If

            '===========================================================
            'deletando os dados da tabela
            If DBUtil.QueryExecuteBD(Config.ConexaoDadosLocal, "DELETE FROM [Estoque]", False, True, False) = False Then
                ' The delete runs before any Colibri row is read. From here on, any early exit
                ' leaves Estoque holding only the rows inserted so far.
                ImportaProdutosColibriWin = False
                Exit Function
            End If
            '===========================================================


            'montando o comando de exibição dos dados da tevela do colibri
            connB = New SqlClient.SqlConnection(ConexaoBD_Colibri)
            ' SELECT * is used and columns are read by name, so MATERIAL must contain every column
            ' referenced in the loop.
            Comando = New SqlClient.SqlCommand("SELECT * FROM MATERIAL", connB)
            connB.Open()
            ' The reader keeps connB busy for the whole loop. The group and tax lookups inside the
            ' loop pass the connection string ConexaoBD_Colibri rather than connB.
            QryAux = Comando.ExecuteReader()
            Dim Sql2 As String
            While QryAux.Read

                ' Arguments to the stored procedure are positional. Every append below must stay
                ' in the procedure's parameter order, because inserting or removing one value
                ' shifts all the values after it.
                Sql2 = "Execute Estoque_Inserir_Registro_01_30 "
                ' Rows with a null NU_CODIGO are skipped entirely. They are not inserted or
                ' counted, but the progress text is still refreshed for them.
                If IsDBNull(QryAux("NU_CODIGO")) = False Then
                    Sql2 = Sql2 & crtNumero(QryAux("NU_CODIGO"))
                    If IsDBNull(QryAux("NM_DESCRICAO")) = False Then
                        Sql2 = Sql2 & "," & C_Texto(QryAux("NM_DESCRICAO")) ' DS_PRODUTO
                    Else
                        Sql2 = Sql2 & "," & C_Texto("")
                    End If
                    Sql2 = Sql2 & "," & C_Texto("FERRAMENTAS") 'FABRICANTE
                    Sql2 = Sql2 & "," & crtNumero(0) 'TAMANHO
                    Sql2 = Sql2 & "," & crtNumero(0) 'FATOR MULTIPLICADOR

                    If IsDBNull(QryAux("UNID_VENDA")) = False Then
                        Sql2 = Sql2 & "," & C_Texto(CStr(QryAux("UNID_VENDA")).Trim)
                    Else
                        Sql2 = Sql2 & "," & C_Texto("UN")
                    End If

                    'selecionando o grupo e subgrupo
                    Query_Consulta = "SELECT NM_DESCRICAO FROM GRUPOMATERIAL WHERE GRUPO_ID = " & QryAux("GRUPO_ID") & " AND LOJA_ID = " & QryAux("LOJA_ID")
                    ' Looks up the group description by GRUPO_ID and LOJA_ID of the current row. A
                    ' failed lookup ends the whole import with Estoque already emptied.
                    If ComCLS.ProcuraCampoBD1("NM_DESCRICAO", ConexaoBD_Colibri, Query_Consulta, False, True) = False Then
                        MontaMsgBoxLocal("Erro ao selecionar o Grupo do Produto !", 3, "Ferramentas.net")
                        Exit Function
                    End If

                    ' GRUPO and SUBGRUPO both receive the same group description. Only an empty
                    ' description replaces them with the fixed names "GRUPO" and "SUBGRUPO".
                    Dim GRUPO As String = ComCLS.Retorno1
                    Dim SUBGRUPO As String = ComCLS.Retorno1
                    If GRUPO = "" Then
                        GRUPO = "GRUPO"
                        SUBGRUPO = "SUBGRUPO"
                    End If

                    Sql2 = Sql2 & "," & C_Texto(GRUPO)
                    Sql2 = Sql2 & "," & C_Texto(SUBGRUPO)

                    Sql2 = Sql2 & "," & crtBooleano(False) 'alteracao de precos
                    Sql2 = Sql2 & "," & crtBooleano(False) 'sistuacao de estoque

                    If IsDBNull(QryAux("VL_PRECOVENDA")) = False Then
                        Sql2 = Sql2 & "," & crtNumero(QryAux("VL_PRECOVENDA"))
                    Else
                        Sql2 = Sql2 & "," & crtNumero(0)
                    End If

                    Sql2 = Sql2 & "," & crtNumero(0)
                    Sql2 = Sql2 & "," & C_Texto("")

                    ' IIf evaluates both branches, but the null check decides the result, so a
                    ' null column becomes 0. The Int16 value is then matched against string cases
                    ' by implicit conversion.
                    ST_LOCALIMPRESSAO = IIf(IsDBNull(QryAux("ST_LOCALIMPRESSAO")), 0, QryAux("ST_LOCALIMPRESSAO"))

                    ' Maps the print location code to a location name. For example, 3 gives "COPA
                    ' 2", while 0 or any value outside 1–5 gives "NENHUM".
                    Select Case ST_LOCALIMPRESSAO
                        Case "0"
                            Sql2 = Sql2 & "," & C_Texto("NENHUM")
                        Case "1"
                            Sql2 = Sql2 & "," & C_Texto("COZINHA")
                        Case "2"
                            Sql2 = Sql2 & "," & C_Texto("COPA")
                        Case "3"
                            Sql2 = Sql2 & "," & C_Texto("COPA 2")
                        Case "4"
                            Sql2 = Sql2 & "," & C_Texto("COPA 3")
                        Case "5"
                            Sql2 = Sql2 & "," & C_Texto("BAR")
                        Case Else
                            Sql2 = Sql2 & "," & C_Texto("NENHUM")
                    End Select
                    Sql2 = Sql2 & "," & crtNumero(1) 'quantidade a imprimir
                    ' The purchase unit falls back to the sale unit, then to "UN". A product with
                    ' neither unit gets "UN" in both unit positions.
                    If IsDBNull(QryAux("UNID_COMPR")) = False Then
                        Sql2 = Sql2 & "," & C_Texto(CStr(QryAux("UNID_COMPR")).Trim)
                    ElseIf IsDBNull(QryAux("UNID_VENDA")) = False Then
                        Sql2 = Sql2 & "," & C_Texto(CStr(QryAux("UNID_VENDA")).Trim)
                    Else
                        Sql2 = Sql2 & "," & C_Texto("UN")
                    End If
                    If IsDBNull(QryAux("NM_TECLA")) = False Then
                        Sql2 = Sql2 & "," & C_Texto(QryAux("NM_TECLA"))
                    Else
                        Sql2 = Sql2 & "," & C_Texto("")
                    End If
                    If IsDBNull(QryAux("BN_BALANCA")) = False Then
                        Sql2 = Sql2 & "," & crtBooleano(QryAux("BN_BALANCA"))
                    Else
                        Sql2 = Sql2 & "," & crtBooleano(False)
                    End If
                    Sql2 = Sql2 & "," & crtBooleano(False)

                    'selecionando o tipo da aliquota
                    Query_Consulta = "SELECT NU_TAXA, NM_ALIQUOTA FROM ALIQUOTA WHERE ALIQUOTA_ID = " & QryAux("ALIQUOTA_ID") & " AND LOJA_ID = " & QryAux("LOJA_ID")
                    ' Reads the tax rate and the tax name for the row's ALIQUOTA_ID and LOJA_ID.
                    ' Retorno1 holds NU_TAXA and Retorno2 holds NM_ALIQUOTA.
                    If ComCLS.ProcuraCampoBD("NU_TAXA", "NM_ALIQUOTA", ConexaoBD_Colibri, Query_Consulta, False) = False Then
                        MontaMsgBoxLocal("Erro ao selecionar o Grupo do Produto!", 3, "Ferramentas.net")
                        Exit Function
                    End If

                    NU_TAXA = ComCLS.Retorno1
                    NM_SITTRIBUTARIA = ComCLS.Retorno2

                    Sql2 = Sql2 & "," & crtNumero(NU_TAXA)
                    Sql2 = Sql2 & "," & C_Texto("")
                    Sql2 = Sql2 & "," & crtBooleano(False)
                    If IsDBNull(QryAux("BN_SERVICO")) = False Then
                        Sql2 = Sql2 & "," & crtBooleano(QryAux("BN_SERVICO"))
                    Else
                        Sql2 = Sql2 & "," & crtBooleano(True)
                    End If
                    Sql2 = Sql2 & "," & crtBooleano(True)
                    Sql2 = Sql2 & "," & crtNumero(0) 'codigo do produto de retorno (pro funcionario)
                    ' An empty tax name is derived from the rate. For example, NU_TAXA "0" gives
                    ' "I" and NU_TAXA "18" gives "T". A non-empty NM_ALIQUOTA is passed through
                    ' unchanged.
                    If NM_SITTRIBUTARIA = "" Then
                        If CDbl2(NU_TAXA) = 0 Then
                            NM_SITTRIBUTARIA = "I"
                        Else
                            NM_SITTRIBUTARIA = "T"
                        End If
                    End If
                    Sql2 = Sql2 & "," & C_Texto(NM_SITTRIBUTARIA)
                    Sql2 = Sql2 & "," & C_Texto("")
                    Sql2 = Sql2 & "," & C_Texto("")
                    Sql2 = Sql2 & "," & C_Texto("")
                    Sql2 = Sql2 & "," & C_Texto("")
                    Sql2 = Sql2 & "," & crtNumero(0) 'percentual de desconto
                    ' A null LOJA_ID is written through Formata_Numerico_Nulo_Dados("") instead of
                    ' crtNumero.
                    If IsDBNull(QryAux("LOJA_ID")) = False Then
                        Sql2 = Sql2 & "," & crtNumero(QryAux("LOJA_ID"))
                    Else
                        Sql2 = Sql2 & "," & Formata_Numerico_Nulo_Dados("")
                    End If
                    Sql2 = Sql2 & "," & crtNumero(99999)
                    If IsDBNull(QryAux("NM_DESCRICAOPRODUCAO")) = False Then
                        Sql2 = Sql2 & "," & C_Texto(QryAux("NM_DESCRICAOPRODUCAO"))
                    Else
                        Sql2 = Sql2 & "," & C_Texto("")
                    End If
                    Sql2 = Sql2 & "," & crtNumero(0)
                    If IsDBNull(QryAux("NM_DESCRICAO")) = False Then
                        Sql2 = Sql2 & "," & C_Texto(QryAux("NM_DESCRICAO"))
                    Else
                        Sql2 = Sql2 & "," & C_Texto("")
                    End If
                    ' Builds the touch-screen text from the non-null parts among
                    ' NM_DESCRICAOTOUCH, TOUCH2 and TOUCH3, each trimmed and joined by one space.
                    ' For example, "PIZZA " with a null TOUCH2 and " GRANDE" gives "PIZZA GRANDE".
                    If IsDBNull(QryAux("NM_DESCRICAOTOUCH")) = False Then
                        If IsDBNull(QryAux("NM_DESCRICAOTOUCH2")) = False Then
                            If IsDBNull(QryAux("NM_DESCRICAOTOUCH3")) = False Then
                                Sql2 = Sql2 & "," & C_Texto((CStr(QryAux("NM_DESCRICAOTOUCH")).Trim & " " & CStr(QryAux("NM_DESCRICAOTOUCH2")).Trim & " " & CStr(QryAux("NM_DESCRICAOTOUCH3")).Trim).Trim)
                            Else
                                Sql2 = Sql2 & "," & C_Texto((CStr(QryAux("NM_DESCRICAOTOUCH")).Trim & " " & CStr(QryAux("NM_DESCRICAOTOUCH2")).Trim).Trim)
                            End If
                        Else
                            If IsDBNull(QryAux("NM_DESCRICAOTOUCH3")) = False Then
                                Sql2 = Sql2 & "," & C_Texto((CStr(QryAux("NM_DESCRICAOTOUCH")).Trim & " " & CStr(QryAux("NM_DESCRICAOTOUCH3")).Trim).Trim)
                            Else
                                Sql2 = Sql2 & "," & C_Texto(CStr(QryAux("NM_DESCRICAOTOUCH")).Trim)
                            End If
                        End If
                    Else
                        ' When NM_DESCRICAOTOUCH is null, TOUCH2 is used only together with
                        ' TOUCH3. TOUCH2 alone, or all three null, falls back to NM_DESCRICAO, or
                        ' to "" when that is null too.
                        If IsDBNull(QryAux("NM_DESCRICAOTOUCH2")) = False Then
                            If IsDBNull(QryAux("NM_DESCRICAOTOUCH3")) = False Then
                                Sql2 = Sql2 & "," & C_Texto((CStr(QryAux("NM_DESCRICAOTOUCH2")).Trim & " " & CStr(QryAux("NM_DESCRICAOTOUCH3")).Trim).Trim)
                            Else
                                If IsDBNull(QryAux("NM_DESCRICAO")) = False Then
                                    Sql2 = Sql2 & "," & C_Texto(QryAux("NM_DESCRICAO"))
                                Else
                                    Sql2 = Sql2 & "," & C_Texto("")
                                End If
                            End If
                        Else
                            If IsDBNull(QryAux("NM_DESCRICAOTOUCH3")) = False Then
                                Sql2 = Sql2 & "," & C_Texto(CStr(QryAux("NM_DESCRICAOTOUCH3")).Trim).Trim
                            Else
                                If IsDBNull(QryAux("NM_DESCRICAO")) = False Then
                                    Sql2 = Sql2 & "," & C_Texto(QryAux("NM_DESCRICAO")).Trim
                                Else
                                    Sql2 = Sql2 & "," & C_Texto("")
                                End If
                            End If
                        End If
                    End If
                    ' Null boolean columns such as BN_QTDEFRAC and BN_REQUEROBS default to False.
                    ' A null BN_SERVICO above defaults to True instead.
                    If IsDBNull(QryAux("BN_QTDEFRAC")) = False Then
                        Sql2 = Sql2 & "," & crtBooleano(QryAux("BN_QTDEFRAC"))
                    Else
                        Sql2 = Sql2 & "," & crtBooleano(False)
                    End If
                    Sql2 = Sql2 & "," & crtBooleano(True)
                    Sql2 = Sql2 & "," & crtBooleano(True)
                    Sql2 = Sql2 & "," & crtBooleano(False)
                    Sql2 = Sql2 & "," & crtBooleano(False)
                    Sql2 = Sql2 & "," & C_Texto("67  97  161") 'cor do produto classificacao
                    Sql2 = Sql2 & "," & C_Texto("135  206  250") 'cor do produto reportagens
                    Sql2 = Sql2 & "," & C_Texto("NAVY") 'cor da fonte dos produto classificacao
                    Sql2 = Sql2 & "," & Formata_Numerico_Nulo_Dados("") 'codigo do produto de materia prima
                    Sql2 = Sql2 & "," & Formata_Numerico_Nulo_Dados("") 'codigo do produto de materia prima
                    Sql2 = Sql2 & "," & C_boolCampo(Nothing, True) 'CSOSN_Entrada
                    Sql2 = Sql2 & "," & crtNumero(0)
                    Sql2 = Sql2 & "," & crtNumero(0)
                    If IsDBNull(QryAux("BN_REQUEROBS")) = False Then
                        Sql2 = Sql2 & "," & crtBooleano(QryAux("BN_REQUEROBS"))
                    Else
                        Sql2 = Sql2 & "," & crtBooleano(False)
                    End If
                    Sql2 = Sql2 & "," & C_Texto("I")
                    Sql2 = Sql2 & "," & crtNumero(0)
                    Sql2 = Sql2 & "," & crtBooleano(False)
                    Sql2 = Sql2 & "," & crtBooleano(False)
                    Sql2 = Sql2 & "," & crtBooleano(False)
                    Sql2 = Sql2 & "," & Formata_Numerico_Nulo_Dados(Nothing)

                    Sql2 = Sql2 & "," & crtBooleano(False)
                    Sql2 = Sql2 & "," & crtBooleano(False)
                    Sql2 = Sql2 & "," & crtBooleano(False)

                    Sql2 = Sql2 & "," & Formata_Numerico_Nulo_Dados(Nothing)

                    Sql2 = Sql2 & "," & C_boolCampo(False)
                    ' Passes the first 20 characters of NM_DESCRICAO. A null value becomes ""
                    ' because DBNull.ToString returns an empty string.
                    Sql2 = Sql2 & "," & C_strCampo(Strings.Left(QryAux("NM_DESCRICAO").ToString(), 20), False)
                    Sql2 = Sql2 & "," & C_numCampo(0, False)
                    Sql2 = Sql2 & ",NULL"
                    Sql2 = Sql2 & "," & C_dateCampo()
                    Sql2 = Sql2 & "," & C_numCampo(Nothing, True)
                    Sql2 = Sql2 & "," & C_strCampo("T", False)
                    Sql2 = Sql2 & "," & C_strCampo("T", False)
                    Sql2 = Sql2 & "," & C_dateCampo()
                    Sql2 = Sql2 & "," & C_boolCampo(False)
                    Sql2 = Sql2 & "," & C_numCampo(Nothing, True)
                    ' Both touch-order values come from ComCLS.MaximaOrdemTouch for the row's
                    ' SUBGRUPO and differ only in the boolean flag. They read Config.ConexaoDados,
                    ' while the inserts go to Config.ConexaoDadosLocal.
                    Sql2 = Sql2 & "," & C_numCampo(ComCLS.MaximaOrdemTouch(Config.ConexaoDados, ConfigLoja, False, SUBGRUPO, False), True)
                    Sql2 = Sql2 & "," & C_boolCampo(False)
                    Sql2 = Sql2 & "," & C_numCampo(ComCLS.MaximaOrdemTouch(Config.ConexaoDados, ConfigLoja, True, SUBGRUPO, False), True)
                    Sql2 = Sql2 & "," & C_strCampo("", False)
                    Sql2 = Sql2 & "," & C_strCampo("", False)
                    Sql2 = Sql2 & "," & C_boolCampo(True)
                    Sql2 = Sql2 & "," & C_numCampo(Nothing, True)
                    Sql2 = Sql2 & "," & C_boolCampo(False)
                    Sql2 = Sql2 & "," & C_boolCampo(False)
                    Sql2 = Sql2 & "," & C_dateCampo()
                    Sql2 = Sql2 & "," & C_dateCampo()
                    Sql2 = Sql2 & "," & C_strCampo(Nothing, True)
                    Sql2 = Sql2 & "," & C_strCampo(Nothing, True)
                    Sql2 = Sql2 & "," & C_boolCampo(False)
                    Sql2 = Sql2 & "," & C_boolCampo(False)
                    Sql2 = Sql2 & "," & C_boolCampo(False)
                    Sql2 = Sql2 & "," & C_boolCampo(False)
                    Sql2 = Sql2 & "," & C_boolCampo(False)
                    Sql2 = Sql2 & "," & C_boolCampo(False)
                    Sql2 = Sql2 & "," & C_boolCampo(False)
                    Sql2 = Sql2 & "," & C_numCampo(Nothing, True)

                    'campo delivery
                    Sql2 = Sql2 & "," & C_boolCampo(False) 'Stats_Delivery
                    Sql2 = Sql2 & "," & C_boolCampo(False) 'Stats_AtivoDelivery
                    Sql2 = Sql2 & "," & C_boolCampo(False) 'Stats_AcessoDelivery
                    Sql2 = Sql2 & "," & C_boolCampo(False) 'ST_Delivery_Menu
                    Sql2 = Sql2 & "," & C_boolCampo(False) 'ST_Delivery_SubMenu
                    Sql2 = Sql2 & "," & C_boolCampo(False)
                    Sql2 = Sql2 & "," & C_boolCampo(False)

                    Sql2 = Sql2 & "," & C_numCampo(0, False) 'CODIGO_CEST
                    Sql2 = Sql2 & "," & C_strCampo("", False) 'CODIGO_MVA
                    Sql2 = Sql2 & "," & C_boolCampo(False) 'Stats_NAOPERMITEDESCONTO
                    Sql2 = Sql2 & "," & C_numCampo(Nothing, True) 'PORCENTAGEM_DESC_MAXIMO_PERMITIDO
                    Sql2 = Sql2 & "," & C_numCampo(0, False) 'TOP = 0,    
                    Sql2 = Sql2 & "," & C_numCampo(0, False) 'URL_IMG
                    Sql2 = Sql2 & "," & C_numCampo(0, False) 'URL_Img_Loja_id = '0',
                    Sql2 = Sql2 & "," & C_numCampo(0, False) 'URL_Img_ecommerce_id = '0',
                    Sql2 = Sql2 & "," & C_numCampo(0, False) 'TP_IMAGEM = '0',
                    Sql2 = Sql2 & "," & C_numCampo(0, False) 'ST_BALANCA_MASTER = '0',
                    Sql2 = Sql2 & "," & C_numCampo(0, False) 'IDCONTATOGERADOR2 = '0',
                    Sql2 = Sql2 & "," & C_numCampo(0, False) 'GERADOR_POR_QTDE = '0',
                    Sql2 = Sql2 & "," & C_numCampo(0, False) 'gerador_valor_unitario_2 = '0',
                    Sql2 = Sql2 & "," & C_numCampo(0, False) 'usa_gerador2_delivery_barra = '0',
                    Sql2 = Sql2 & "," & C_numCampo(0, False) 'Stats_Requer_Peso_PDV = '0'

                    ' Each product is inserted by its own call. A failure stops the loop, keeps
                    ' the rows already inserted, and skips the detach.
                    If DBUtil.QueryExecuteBD(Config.ConexaoDadosLocal, Sql2, False, True, False) = False Then
                        ImportaProdutosColibriWin = False
                        Exit Function
                    End If

                    total = total + 1
                End If
                ' The progress text and DoEvents run for every reader row, skipped ones included.
                ' This lets the banner repaint and other UI events run during the loop.
                btnAguarde.Text = "Total de Produtos: " & total
                Application.DoEvents()
            End While

            ' The reader's connection is closed before detaching. With pooling off this releases
            ' Colibri, which the detach requires.
            connB.Close()

            'desatachando o banco do Colibri
            If DBUtil.DesatacharSQL2(nomeBD_Colibri, usuarioBD_Colibri, senhaBD_Colibri, "Colibri") = False Then
                MontaMsgBoxLocal("Erro ao desatachar o banco do Colibri!", 3, "Ferramentas.net")
                Exit Function
            End If

            ' Hides the banner before the success message. The Finally block below resets the
            ' cursor to Default after this WaitCursor assignment.
            Me.btnAguarde.Visible = False
            Application.DoEvents()
            Me.Cursor = Cursors.WaitCursor

            MontaMsgBoxLocal(total & " Produto(s) importado(s) com sucesso!", 1, "Ferramentas.net")

            ImportaProdutosColibriWin = True
        Catch ex As Exception
            ' Any exception only shows its message, and the function returns False. The detach is
            ' not attempted, so Colibri may stay attached and the next run will skip the attach
            ' step.
            MsgBox(ex.Message)
        Finally
            ' Runs on every exit path, including the early Exit Function calls. Closing an already
            ' closed SqlConnection is harmless, and the banner text, visibility and cursor are
            ' restored for the next operation.
            If connB IsNot Nothing Then connB.Close()
            Me.btnAguarde.Visible = False
            Me.btnAguarde.Text = "Executando processo, aguarde..."
            Application.DoEvents()
            Me.Cursor = Cursors.Default
        End Try
    End Function

#End Region

End Class
