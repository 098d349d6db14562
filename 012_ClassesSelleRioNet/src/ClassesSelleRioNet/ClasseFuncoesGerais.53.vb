' Provides general helpers. Product compositions are expanded recursively into rows of the local
' [Almoxarifado Composições] table, with each level linked to its parent by GUIDs. XML readers
' find attribute lists or nested element text; ArqXmlLeNode drives ArqXmlProcuraCamposFilhos level
' by level, passing the matched container element between calls through the shared Retorno1Xml
' field. Other helpers move weekend dates to Monday under an INI switch, clear a string, and
' compute the next display order for products. Errors inside the Try blocks are shown with MsgBox,
' and the function keeps its default return value.
Option Explicit On
Imports System.Data
Imports System.Data.SqlClient
Imports System.Xml
Imports Util.Conversoes.Converters
Imports ClassesSelleRioNet.BancoDados
Imports ClassesSelleRioNet.Configuracoes
Imports System.Security.Cryptography
Imports ClassesSelleRioNet.Utilidades
Imports System.Web.Script.Serialization
Imports ClassesSelleRioNet.SocioTorcedor
Imports SocketSmartPOS

Namespace ClassesMisterChefNet
Partial Public Class ClasseFuncoesGerais

#Region "Propriedades"

#Region "Variáveis Públicas"

#Region "Campos"

#End Region

#End Region

#End Region

#Region "Métodos"

#Region "Públicos"
    ''' <summary>
    ''' Reads every component of CodigoComposto in the current store. For each one it first recurses
    ''' into sub-compositions, then inserts the component's row, so child rows are written before
    ''' their parent row. Returns True only when every insert for this level succeeds; the result of
    ''' a recursive call is ignored. Starting with Nivel 1, recursion happens at Nivel 1 and 2, so
    ''' rows are written for at most three levels.
    ''' </summary>
    Function GravaComposicoesAumoxarifado(ByVal CodigoComposto As Integer, ByVal Quantidade As String, ByVal GUID As String, ByVal Nivel As Integer) As Boolean

        'Nivel indica o quão profundo deve se explorar a composição (Usar preferencialmente o número de Níveis desejáveis, 
        'contando a partir de 1, sendo o primeiro nível, o produto básico, e o segundo, o produto básico processado 
        'e o terceiro o produto processado sem ser básico)

        Dim DS As DataSet

        Dim Str As String
        Dim GUIDComposto As String

        Dim PrimvDS As DataSet

        Dim Nom1 As String

        Dim I1 As Integer

        Dim Cont As Integer

        ' False is the default, so any Exit Function or caught exception reports failure to the
        ' caller.
        GravaComposicoesAumoxarifado = False

        Try

            PrimvDS = New DataSet()

            Str = "SELECT "
            Str += "     C.[Código Composto], "
            Str += "     C.[Código Composição], "
            Str += "     E.[Nome Produto], "
            Str += "     E.[Produto Composto], "
            Str += "     E.[Processado], "
            Str += "     C.[Quantidade] "
            Str += "FROM"
            Str += "     [Composições] C "
            Str += "INNER JOIN Estoque E On "
            Str += "     C.[Código Composição] = E.[Código Produto] And "
            Str += "     C.[Loja] = E.[Loja] "
            Str += "WHERE "
            Str += "     C.[Código Composto] = " & crtNumero(CodigoComposto) & " And "
            Str += "     C.Loja = " & crtNumero(ConfigLoja)

            'Retorna um DS
            PrimvDS = RetornaDataSet(Config.ConexaoDados, Str, Config.TemWEB, True)

            ' A product with no components inserts nothing and still returns True.
            If PrimvDS.Tables(0).Rows.Count > 0 Then

                For Cont = 0 To PrimvDS.Tables(0).Rows.Count - 1

                    'Guarda o GUID para a composição
                    GUIDComposto = UCase(System.Guid.NewGuid.ToString())

                    ' GUIDComposto, created fresh for each component row, is this row's GUID and
                    ' is also passed down as the parent GUID of its children. Only composite,
                    ' unprocessed components are expanded, and only while Nivel is at most 2.
                    If PrimvDS.Tables(0).Rows(Cont).Item("Produto Composto") = True And PrimvDS.Tables(0).Rows(Cont).Item("Processado") = False And Nivel <= 2 Then
                        ' The child quantity is the parent quantity times the component's share,
                        ' computed from the String parameter by implicit conversion. For example,
                        ' Quantidade "2" with a component quantity of 0.5 passes "1" down.
                        GravaComposicoesAumoxarifado(PrimvDS.Tables(0).Rows(Cont).Item("Código Composição"), CStr(Quantidade * PrimvDS.Tables(0).Rows(Cont).Item("Quantidade")), GUIDComposto, Nivel + 1)
                    End If


                    ' With TemWEB set, the rows are fetched first and one INSERT ... VALUES
                    ' statement per row is built and run as a batch. Otherwise a single INSERT ...
                    ' SELECT runs across servers on the local connection.
                    If Config.TemWEB Then

                        Str = "SELECT "
                        Str += "		C.[Código Composição] 'Código Produto',"
                        Str += "		E.[Nome Produto] 'Nome Produto',"
                        Str += "		C.[Quantidade] 'Composição',"
                        Str += "		" & crtNumero(Quantidade) & " 'Quantidade Saída',"
                        Str += "		C.[Quantidade] * " & crtNumero(Quantidade) & " 'Quantidade',"
                        Str += "		E.[Preço Compra]/E.[Dividido Por] 'Preço',"
                        Str += "		(E.[Preço Compra]/E.[Dividido Por]) * (C.[Quantidade] * " & crtNumero(Quantidade) & ") 'Valor',"
                        Str += "		E.[Processado] 'Processado',"
                        Str += "		E.[Permitir Venda Fracionada] 'Permite Venda Fracionada',"
                        Str += "		E.[Produto Composto] 'Composto',"
                        Str += "		E.[Pesável] 'Pesável',"
                        Str += "		" & crtNumero(CodigoComposto) & " 'Código Composto',"
                        Str += "	    " & crtTexto(GUID) & " 'GUID Composto',"
                        Str += "	    " & crtTexto(GUIDComposto) & " 'GUID' "
                        Str += "FROM "
                        Str += "		[Estoque] E  "
                        Str += "INNER JOIN  "
                        Str += "		[Composições] C  On E.[Código Produto] = C.[Código Composição] AND C.[Loja] = E.[Loja] "
                        Str += "WHERE "
                        Str += "		C.[Código Composto] = " & crtNumero(CodigoComposto) & " And "
                        Str += "        C.[Código Composição] = " & crtNumero(PrimvDS.Tables(0).Rows(Cont).Item("Código Composição")) & " And "
                        Str += "        C.[Loja] = " & crtNumero(ConfigLoja)
                        ' DS is reused on every loop pass, so the previous pass's DataSet is
                        ' disposed before it is replaced.
                        If Not DS Is Nothing Then
                            DS.Dispose()
                        End If
                        DS = New DataSet
                        DS = RetornaDataSet("", Str, Config.TemWEB, True)

                        ' Nom1 is reset per component so that the batch holds only this
                        ' component's rows.
                        Nom1 = ""

                        For I1 = 0 To DS.Tables(0).Rows.Count - 1


                            Nom1 &= "INSERT INTO [" & UCase(Config.ConsultaNomePC) & "].[" & Config.BancoDadosLocal & "].[dbo].[Almoxarifado Composições] "

                            Nom1 &= "         ([Código Produto],"
                            Nom1 &= "         [Nome Produto],"
                            Nom1 &= "         [Composição],"
                            Nom1 &= "         [Quantidade Saída],"
                            Nom1 &= "         [Quantidade],"
                            Nom1 &= "         [Preço],"
                            Nom1 &= "         [Valor],"
                            Nom1 &= "         [Processado],"
                            Nom1 &= "         [Permite Venda Fracionada],"
                            Nom1 &= "         [Composto],"
                            Nom1 &= "         [Pesável],"
                            Nom1 &= "         [Código Composto],"
                            Nom1 &= "         [GUID Composto],"
                            Nom1 &= "         [GUID]) "
                            Nom1 &= "VALUES "
                            Nom1 &= "         ( "
                            ' Each value goes through C_dsNullCampo and then the crt formatter
                            ' matching the target column type (number, text or boolean). The
                            ' column order must match the column list above.
                            Nom1 &= "         " & crtNumero(C_dsNullCampo(DS.Tables(0).Rows(I1), "Código Produto")) & ","
                            Nom1 &= "         " & crtTexto(C_dsNullCampo(DS.Tables(0).Rows(I1), "Nome Produto")) & ","
                            Nom1 &= "         " & crtNumero(C_dsNullCampo(DS.Tables(0).Rows(I1), "Composição")) & ","
                            Nom1 &= "         " & crtNumero(C_dsNullCampo(DS.Tables(0).Rows(I1), "Quantidade Saída")) & ","
                            Nom1 &= "         " & crtNumero(C_dsNullCampo(DS.Tables(0).Rows(I1), "Quantidade")) & ","
                            Nom1 &= "         " & crtNumero(C_dsNullCampo(DS.Tables(0).Rows(I1), "Preço")) & ","
                            Nom1 &= "         " & crtNumero(C_dsNullCampo(DS.Tables(0).Rows(I1), "Valor")) & ","
                            Nom1 &= "         " & crtBooleano(C_dsNullCampo(DS.Tables(0).Rows(I1), "Processado")) & ","
                            Nom1 &= "         " & crtBooleano(C_dsNullCampo(DS.Tables(0).Rows(I1), "Permite Venda Fracionada")) & ","
                            Nom1 &= "         " & crtBooleano(C_dsNullCampo(DS.Tables(0).Rows(I1), "Composto")) & ","
                            Nom1 &= "         " & crtBooleano(C_dsNullCampo(DS.Tables(0).Rows(I1), "Pesável")) & ","
                            Nom1 &= "         " & crtNumero(C_dsNullCampo(DS.Tables(0).Rows(I1), "Código Composto")) & ","
                            Nom1 &= "         " & crtTexto(C_dsNullCampo(DS.Tables(0).Rows(I1), "GUID Composto")) & ","
                            Nom1 &= "         " & crtTexto(C_dsNullCampo(DS.Tables(0).Rows(I1), "GUID"))
                            Nom1 &= "         ) " & vbCrLf

                        Next

                        ' On failure the function exits with False; rows already inserted for
                        ' earlier components or deeper levels are not undone here.
                        If Not DBUtil.QueryExecuteBD(Config.ConexaoMDB, Nom1, False, True, False) Then Exit Function

                    Else

                        ' The target uses ConsultaNomePC and BancoDadosLocal, while the source
                        ' tables below use ServidorDados and BancoDados. Both are four-part names,
                        ' so both servers must be reachable from the local connection.
                        Str = "INSERT INTO [" & UCase(Config.ConsultaNomePC) & "].[" & Config.BancoDadosLocal & "].[dbo].[Almoxarifado Composições]"

                        Str &= "         ([Código Produto],"
                        Str &= "         [Nome Produto],"
                        Str &= "         [Composição],"
                        Str &= "         [Quantidade Saída],"
                        Str &= "         [Quantidade],"
                        Str &= "         [Preço],"
                        Str &= "         [Valor],"
                        Str &= "         [Processado],"
                        Str &= "         [Permite Venda Fracionada],"
                        Str &= "         [Composto],"
                        Str &= "         [Pesável],"
                        Str &= "         [Código Composto],"
                        Str &= "         [GUID Composto],"
                        Str &= "         [GUID]) "
                        Str &= "SELECT "
                        Str &= "		C.[Código Composição],"
                        Str &= "		E.[Nome Produto],"
                        Str &= "		C.[Quantidade] ,"
                        Str &= "		" & crtNumero(Quantidade) & ","
                        Str &= "		C.[Quantidade] * " & crtNumero(Quantidade) & ","
                        Str &= "		E.[Preço Compra]/E.[Dividido Por] ,"
                        ' Valor is the unit price times the total quantity. For example, Preço
                        ' Compra 10 with Dividido Por 4 gives a price of 2.5; a composition of 0.5
                        ' with Quantidade 2 gives 1, so Valor is 2.5.
                        Str &= "		(E.[Preço Compra]/E.[Dividido Por]) * (C.[Quantidade] * " & crtNumero(Quantidade) & "),"
                        Str &= "		E.[Processado],"
                        Str &= "		E.[Permitir Venda Fracionada],"
                        Str &= "		E.[Produto Composto],"
                        Str &= "		E.[Pesável],	"
                        Str &= "		" & crtNumero(CodigoComposto) & ","
                        Str &= "	    " & crtTexto(GUID) & ","
                        Str &= "	    " & crtTexto(GUIDComposto) & Space(1)
                        Str &= "FROM "
                        Str &= "		[" & Config.ServidorDados & "].[" & Config.BancoDados & "].[dbo].[Estoque] E  "
                        Str &= "INNER JOIN  "
                        Str &= "		[" & Config.ServidorDados & "].[" & Config.BancoDados & "].[dbo].[Composições] C  On E.[Código Produto] = C.[Código Composição] AND C.[Loja] = E.[Loja] "
                        Str &= "WHERE "
                        Str &= "		C.[Código Composto] = " & crtNumero(CodigoComposto) & " And "
                        Str &= "        C.[Código Composição] = " & crtNumero(PrimvDS.Tables(0).Rows(Cont).Item("Código Composição")) & " And "
                        Str &= "        C.[Loja] = " & crtNumero(ConfigLoja)

                        If Not InserirAtualizaRegistro(Config.ConexaoDadosLocal, Str, Config.TemWEB) Then Exit Function

                    End If

                Next Cont

            End If

            GravaComposicoesAumoxarifado = True

        Catch ex As Exception

            ' The message is shown and the function returns False.
            MsgBox(ex.Message)

        End Try

    End Function

    ''' <summary>
    ''' With SoContar True, returns the number of elements named TagName. Otherwise it fills
    ''' ObjLista with "name=value" of the attribute at IdexAtributo for each such element and
    ''' returns the count. The count comes back as a String, or Nothing after an error.
    ''' </summary>
    Function ArqXmlLeListaAtributos(ByVal SoContar As Boolean, ByVal IdexAtributo As Integer, ByVal TagName As String, _
                                    ByVal arqXml As String, Optional ByVal ObjLista As Object = Nothing) As String

        Dim XmlDocument As XmlDocument

        Dim Lista As XmlNodeList

        Dim Node As XmlNode

        ArqXmlLeListaAtributos = Nothing

        Try

            If Not SoContar Then

                ' ObjLista is late-bound and must provide Clear and Add when SoContar is False; it
                ' is emptied first so that the entries match the returned count.
                ObjLista.Clear()

                XmlDocument = New XmlDocument()

                XmlDocument.Load(arqXml)

                Lista = XmlDocument.GetElementsByTagName(TagName)

                For Each Node In Lista

                    ' Entries added before an error stay in ObjLista even though the function then
                    ' returns Nothing.
                    ObjLista.Add(Node.Attributes.Item(IdexAtributo).Name & "=" & Node.Attributes.Item(IdexAtributo).Value)

                Next

                ArqXmlLeListaAtributos = Lista.Count

            Else

                Dim xml As New XmlDocument()

                xml.Load(arqXml)

                Dim nc As XmlNodeList = xml.GetElementsByTagName(TagName)

                ArqXmlLeListaAtributos = nc.Count
            End If

        Catch ex As Exception

            MsgBox(ex.Message)

        End Try

    End Function

    ''' <summary>
    ''' Returns the text found by walking NodeLevel1, then NodeLevel2, then NodeFinal. NItensPular
    ''' matches are skipped at the first level only. In the old path, AtribLevel1 is a "name=value"
    ''' filter on the attribute at AtribIndex; in the metodoNovo path it is an attribute name whose
    ''' value is returned.
    ''' </summary>
    Function ArqXmlLeNode(ByVal NItensPular As Integer, ByVal AtribLevel1 As String, ByVal AtribIndex As Integer, _
                          ByVal NodeLevel1 As String, ByVal NodeLevel2 As String, ByVal NodeFinal As String, _
                          ByVal arqXml As String, Optional ByVal metodoNovo As Boolean = False) As String

        ArqXmlLeNode = ""

        ' Cleared so that a container node left by a previous call cannot be searched again.
        Retorno1Xml = Nothing

        Try

            Dim XmlDocument As New XmlDocument()

            XmlDocument.Load(arqXml)

            ' Returns the value of the first matching attribute name, compared case-insensitively,
            ' on any NodeLevel1 element. If none is found, execution falls through to the old
            ' path.
            If metodoNovo Then

                For Each n As XmlNode In XmlDocument.GetElementsByTagName(NodeLevel1)

                    For Each atributo As XmlAttribute In n.Attributes
                        If String.Equals(atributo.Name, AtribLevel1, StringComparison.CurrentCultureIgnoreCase) Then
                            ArqXmlLeNode = atributo.Value
                            Exit Function
                        End If
                    Next
                Next

            End If


            ' Iterates the document's direct children (for example the XML declaration and the
            ' root). Each pass overwrites ArqXmlLeNode, so the result from the last child wins.
            For Each Node As XmlNode In XmlDocument

                If NodeLevel1 <> "" Then ArqXmlLeNode = ArqXmlProcuraCamposFilhos(Node, NodeLevel1, AtribLevel1, AtribIndex, NItensPular)

                ' The next level runs only when the previous level found something. It searches
                ' inside the container stored in Retorno1Xml, with no attribute filter and no
                ' skipping.
                If NodeLevel1 <> "" And NodeLevel2 <> "" And ArqXmlLeNode <> "" Then ArqXmlLeNode = ArqXmlProcuraCamposFilhos(Retorno1Xml, NodeLevel2, "", 0, 0)

                If NodeLevel1 <> "" And NodeLevel2 <> "" And ArqXmlLeNode <> "" And NodeFinal <> "" And ArqXmlLeNode <> "" Then ArqXmlLeNode = ArqXmlProcuraCamposFilhos(Retorno1Xml, NodeFinal, "", 0, 0)

            Next

            ' In VB an empty string compares equal to Nothing, so an empty result also becomes
            ' VazioTxt.
            If ArqXmlLeNode = Nothing Then ArqXmlLeNode = VazioTxt

            ' Cleared after use so that the shared field does not hold onto the document.
            Retorno1Xml = Nothing

        Catch ex As Exception

            Retorno1Xml = Nothing

            MsgBox(ex.Message)

        End Try

    End Function

    ''' <summary>
    ''' Depth-first search below Node for an element named CampoBusca, optionally filtered by
    ''' attribute. A text-only match returns its InnerText. A container match is stored in
    ''' Retorno1Xml and its name is returned, so the caller can search inside it next. With no match
    ''' the result is Nothing, which equals "" in VB comparisons.
    ''' </summary>
    Function ArqXmlProcuraCamposFilhos(ByVal Node As XmlNode, ByVal CampoBusca As String, ByVal Atributo As String, _
                                ByVal IndiceAtrib As Integer, ByVal NItemPular As Integer) As String

        Dim I1 As Integer



        Try

            ' The skip counter is local to each call, so NItemPular is applied separately within
            ' each subtree rather than across the whole document.
            I1 = 0

            For Each Subnode As XmlNode In Node

                ' Only nodes with children are examined, which also guarantees that FirstChild
                ' exists in the tests below.
                If Subnode.HasChildNodes Then

                    If Atributo = "" Then

                        ' A single child with a non-empty Value is a text element, such as
                        ' <a>x</a>.
                        If Subnode.Name = CampoBusca And Subnode.ChildNodes.Count = 1 And Subnode.FirstChild.Value <> "" Then

                            If I1 < NItemPular Then

                                I1 += 1

                            Else

                                Return Subnode.InnerText

                            End If

                        ElseIf Subnode.Name = CampoBusca And Subnode.ChildNodes.Count > 0 And Subnode.FirstChild.Value = Nothing Then

                            If I1 < NItemPular Then

                                I1 += 1

                            Else

                                ' A first child with no Value is an element, so this match is a
                                ' container; it becomes the search root for the next level.
                                Retorno1Xml = Subnode

                                Return Subnode.Name

                            End If

                        ElseIf Subnode.Name <> CampoBusca And Subnode.ChildNodes.Count > 0 Then

                            ' Recurses into non-matching elements and stops at the first non-empty
                            ' result from the subtree.
                            ArqXmlProcuraCamposFilhos = ArqXmlProcuraCamposFilhos(Subnode, CampoBusca, Atributo, IndiceAtrib, NItemPular)

                            If ArqXmlProcuraCamposFilhos <> "" Then

                                Exit Function

                            End If

                        End If


                    Else

                        ' Attribute mode: Atributo must equal "name=value" of the attribute at
                        ' IndiceAtrib. For example, <item id="3"> with IndiceAtrib 0 matches
                        ' "id=3".
                        If Subnode.Attributes.Count > 0 Then


                            If Subnode.Name = CampoBusca AndAlso Subnode.Attributes.Count > IndiceAtrib AndAlso _
                               Subnode.Attributes.Item(IndiceAtrib).Name & "=" & Subnode.Attributes.Item(IndiceAtrib).Value = Atributo AndAlso _
                               Subnode.ChildNodes.Count = 1 And Subnode.FirstChild.Value <> "" Then

                                If I1 < NItemPular Then

                                    I1 += 1

                                Else

                                    Return Subnode.InnerText

                                End If

                            ElseIf Subnode.Name = CampoBusca AndAlso Subnode.Attributes.Count > IndiceAtrib AndAlso _
                                   Subnode.Attributes.Item(IndiceAtrib).Name & "=" & Subnode.Attributes.Item(IndiceAtrib).Value = Atributo AndAlso _
                                   Subnode.ChildNodes.Count > 0 And Subnode.FirstChild.Value = Nothing Then

                                If I1 < NItemPular Then

                                    I1 += 1

                                Else

                                    Retorno1Xml = Subnode

                                    Return Subnode.Name

                                End If

                            End If

                        End If

                        ' Elements named CampoBusca that fail the attribute test are not descended
                        ' into; only elements with a different name are searched recursively.
                        If Subnode.Name <> CampoBusca And Subnode.ChildNodes.Count > 0 Then

                            ArqXmlProcuraCamposFilhos = ArqXmlProcuraCamposFilhos(Subnode, CampoBusca, Atributo, IndiceAtrib, NItemPular)

                            If ArqXmlProcuraCamposFilhos <> "" Then

                                Exit Function

                            End If

                        End If

                    End If

                End If
            Next

        Catch ex As Exception

            ' The message is shown and the partial result is returned.
            MsgBox(ex.Message)

        End Try

    End Function

    ''' <summary>
    ''' When the INI switch [Financeiro] "Fim de Semana" is on (default "1"), Saturday moves forward
    ''' 2 days and Sunday 1 day, so both land on Monday. Other days are returned unchanged,
    ''' formatted by CDate2.
    ''' </summary>
    Function ValidaFimSemana(ByVal arzData As String) As String
        ' This conversion runs outside the Try block, so an invalid date here raises to the
        ' caller. If the date fails later inside the Try, this unshifted value is returned.
        Dim csData As String = CDate2(arzData)

        Try
            Dim usarRegraHojeNaoEhDiaUtil As Boolean = CBool2(CampoRetornoINI("Financeiro", "Fim de Semana", "1", "C:\ms\sellerionet\sellerionet.ini"))

            If usarRegraHojeNaoEhDiaUtil Then
                Dim campoDateTime As Date = CDate(arzData)

                Select Case campoDateTime.DayOfWeek
                    Case Is = DayOfWeek.Sunday 'Dm
                        csData = CDate2(DateAdd(DateInterval.Day, 1, CDate(arzData)))
                    Case Is = DayOfWeek.Saturday 'S
                        csData = CDate2(DateAdd(DateInterval.Day, 2, CDate(arzData)))
                    Case Else
                        csData = CDate2(arzData)
                End Select
            End If
        Catch ex As Exception
            MsgBox(ex.Message)
        End Try

        Return csData
    End Function
    ''' <summary>
    ''' Clears the caller's variable through ByRef.
    ''' </summary>
    Sub EmBranco(ByRef Texto As String)

        'Função para esvaziar uma variável string

        'Parâmetros: Variável a ser esvaziada com seu Nome

        Try

            Texto = ""

        Catch ex As Exception

        End Try

    End Sub

    ''' <summary>
    ''' Returns MAX + 1 of the order column as text. In MaisVendidos mode it reads [Ordem Mais
    ''' Vendidos] across the whole store and ignores Subgrupo; otherwise it reads [Ordem Touch]
    ''' within Subgrupo. For example, a maximum of 7 gives "8". The result is "0" if an error
    ''' occurs.
    ''' </summary>
    Function MaximaOrdemTouch(ByVal StringConnR As String, ByVal arzLoja As String, ByVal MaisVendidos As Boolean, _
                              Optional ByVal Subgrupo As String = "", _
                              Optional ByVal NaoExibirNoCardapio As Boolean = False) As String

        'Função que retorna a próxima ordem do cadastro de produtos

        Dim RetWhere As String = ""

        MaximaOrdemTouch = CStr(0)

        Try

            If NaoExibirNoCardapio = False Then

                RetWhere = ""

            Else

                ' The trailing AND joins this filter to the conditions that follow in both
                ' queries, limiting the maximum to products shown on the menu.
                RetWhere = " [Não Exibir no Cardápio] = 0 AND "

            End If


            If MaisVendidos = False Then

                ' The alias in the SELECT matches the field name argument. The value is read back
                ' from Retorno1 on the next line, so this call must come first.
                CampoOptional(StringConnR, "SELECT MAX([Ordem Touch]) as [Ordem Touch] FROM [Estoque] WHERE " & RetWhere & " [Subgrupo] = " & crtTexto(Subgrupo) & " AND [Loja] = " & crtNumero(arzLoja), Config.TemWEB, True, "Ordem Touch", "", "", "", "", "", "", "", "", "", "", "", "", "", "", "", "", "", "", "", "", "", "", "", "", "", "", "", "", "", "", "", "", "", "", "", "", "", "", "", "", "", "", "", "", "", "", "", "", "", "", "", "", "", "", "", "", "", "", "")

                MaximaOrdemTouch = CDbl2(CDbl2(Retorno1) + 1)

            Else

                ' No Subgrupo filter applies here, because the best-seller order spans the whole
                ' store.
                CampoOptional(StringConnR, "SELECT MAX([Ordem Mais Vendidos]) as [Ordem Mais Vendidos] FROM [Estoque] WHERE " & RetWhere & " [Loja] = " & crtNumero(arzLoja), Config.TemWEB, True, "Ordem Mais Vendidos", "", "", "", "", "", "", "", "", "", "", "", "", "", "", "", "", "", "", "", "", "", "", "", "", "", "", "", "", "", "", "", "", "", "", "", "", "", "", "", "", "", "", "", "", "", "", "", "", "", "", "", "", "", "", "", "", "", "", "")

                MaximaOrdemTouch = CDbl2(CDbl2(Retorno1) + 1)

            End If

        Catch ex As Exception

            MsgBox(ex.Message)

        End Try

    End Function

#End Region

#End Region

End Class
End Namespace
