' Builds the pieces of the kitchen-monitor XML (order IDs, order type and number, customer label,
' quantities, condiments, colours and item names) from sale fields. It also writes the KDS menu
' filter file from product data, sends a sold item to a kitchen through a stored procedure, and
' maps screen names to image indexes. Most helpers catch exceptions, show them in a message box
' and return the default result assigned on entry. xmlCondiment shares the form-level counter
' indexCondiment, so condiment IDs keep growing across calls.
Imports Util.ConfigFile
Imports ClassesSelleRioNet.Configuracoes.Config
Imports Util.Win32
Imports Util.Serializable
Imports Util.Conversoes.Converters
Imports Util.Texto
Imports Util.Numero
Imports Util.Data
Imports ClassesSelleRioNet.ClasseFuncoesGerais

Partial Public Class FRM_Monitor
  Inherits System.Windows.Forms.Form

#Region "Variaveis Auxiliares"

#End Region

#Region "Formatação dos comandos Xml"

  ''' <summary>
  ''' Runs Monitor_Numero_ID through ComCls.CampoOptional and hands the trimmed ComCls.Retorno1 back
  ''' through the ByRef argument; on refusal Campo is cleared and False is returned.
  ''' </summary>
  Private Function OrderID(ByRef Campo As String) As Boolean
    OrderID = False
    Try
      If ComCls.CampoOptional(ConexaoDadosLocal, "Execute Monitor_Numero_ID", False, False, "Nº ID") = False Then
        Campo = ""
        Return False
      End If

      Campo = Trim(ComCls.Retorno1)

      Return True

    Catch ex As Exception
      MsgBox(ex.Message)
    End Try
  End Function

  ''' <summary>
  ''' Same lookup as OrderID, but keyed by the sale GUID, and the ID is the return value; an empty
  ''' string means the procedure gave no value.
  ''' </summary>
  Private Function GetOrderID(ByVal guidVendaGravar As String) As String
    Try
      If ComCls.CampoOptional(ConexaoDadosLocal, "Execute Monitor_Numero_ID_GuidVenda " & crtTexto(guidVendaGravar), False, False, "Contador Finalização") = False Then
        Return ""
      End If

      Return Trim(ComCls.Retorno1)

    Catch ex As Exception
      MsgBox(ex.Message)
    End Try
  End Function

  ''' <summary>
  ''' Precedence is table, then counter, then delivery: the first field that converts to a positive
  ''' number decides the type, so a sale with both table and counter numbers is reported as a table.
  ''' </summary>
  Private Function OrderType(ByVal CampomEsa As String, ByVal CampoBalcao As String, ByVal CampoEntrega As String) As String
    OrderType = ""
    Try
      If c_double(CampomEsa) > 0 Then
        ' The Monitor/mEsa setting, defaulting to "1", picks whether a table sale is labelled MESA
        ' or CARTAO.
        If Ler("Monitor", "mEsa", "1", file) = "1" Then
          Return ComCls.ProperCase("MESA", True)
        Else
          Return ComCls.ProperCase("CARTAO", True)
        End If
      ElseIf c_double(CampoBalcao) > 0 Then
        Return ComCls.ProperCase("BALCAO", True)
      ElseIf c_double(CampoEntrega) > 0 Then
        Return ComCls.ProperCase("ENTREGA", True)
      Else
        Return ""
      End If
    Catch ex As Exception
      MsgBox(ex.Message)
    End Try
  End Function

  ''' <summary>
  ''' Uses the same precedence as OrderType but returns the raw field, so type and number always
  ''' come from the same source field.
  ''' </summary>
  Private Function OrderPedido(ByVal CampomEsa As String, ByVal CampoBalcao As String, ByVal CampoEntrega As String) As String
    OrderPedido = ""
    Try
      If c_double(CampomEsa) > 0 Then
        Return CampomEsa
      ElseIf c_double(CampoBalcao) > 0 Then
        Return CampoBalcao
      ElseIf c_double(CampoEntrega) > 0 Then
        Return CampoEntrega
      Else
        Return ""
      End If
    Catch ex As Exception
      MsgBox(ex.Message)
    End Try
  End Function

  ''' <summary>
  ''' A positive table number wins and is cut to its first five characters; otherwise a non-blank
  ''' counter name is cut to ten; otherwise a true pickup flag yields NO BALCAO.
  ''' </summary>
  Private Function UserInfo(ByVal EntregarmEsa As String, ByVal NomeBalcao As String, ByVal EntregaRetirada As String) As String
    UserInfo = ""
    Try
      If c_double(EntregarmEsa) > 0 Then
        Return ComCls.ProperCase("MESA " & ComCls.Meio(EntregarmEsa, 1, 5), True)
      ElseIf Trim(NomeBalcao) <> "" Then
        Return ComCls.ProperCase(ComCls.Meio(NomeBalcao, 1, 10), True)
      ElseIf CBool2(EntregaRetirada) = True Then
        Return ComCls.ProperCase("NO BALCAO", True)
      Else
        Return ""
      End If
    Catch ex As Exception
      MsgBox(ex.Message)
    End Try
  End Function

  ''' <summary>
  ''' Falls back to the quantity text unchanged whenever no rule below matches, because the result
  ''' is preset to Quantidade.
  ''' </summary>
  Private Function xmlQuantity(ByVal Quantidade As String, ByVal Um3 As Boolean, ByVal emUm As Boolean) As String
    xmlQuantity = Quantidade
    Try
      Dim Qtd As Decimal

      ' emUm overrides everything, so the quantity is sent as 1 whatever the input.
      If emUm Then
        xmlQuantity = "1"
        Exit Function
      End If

      ' With Um3 set, recognised fractions become readable text, e.g. 0.334 becomes "1/3"; an
      ' unlisted value such as 0.4 keeps its original text.
      If Um3 Then
        Qtd = c_double(Quantidade)
        If Qtd = 0.5D Then
          xmlQuantity = "1/2"
          Exit Function
        ElseIf Qtd = 0.25D Then
          xmlQuantity = "1/4"
          Exit Function
        ElseIf Qtd = 0.333D Or Qtd = 0.334D Then
          xmlQuantity = "1/3"
          Exit Function
        ElseIf Qtd = 0.666D Then
          xmlQuantity = "2/3"
          Exit Function
        ElseIf Qtd = 0.75D Then
          xmlQuantity = "3/4"
          Exit Function
        End If
      Else
        ' Without Um3 the same fractions map to fixed numeric codes instead of text; other values
        ' drop out of the Select and keep the original text.
        Select Case c_double(Quantidade)
          Case 0.5D
            Return "912"
          Case 0.25D
            Return "914"
          Case 0.333D, 0.334D
            Return "913"
          Case 0.666D
            Return "923"
          Case 0.75D
            Return "934"
        End Select
      End If

    Catch ex As Exception
      MsgBox(ex.Message)
    End Try
  End Function

  ''' <summary>
  ''' Turns one condiment text into one or more Condiment elements, each at most Tamanho characters;
  ''' each element takes the current indexCondiment as its ID and advances it. TransType is 3 for a
  ''' cancelled item and 1 otherwise.
  ''' </summary>
  Public Function xmlCondiment(ByVal Condimento As String, ByVal Tamanho As Integer, ByVal bgColor As Integer, ByVal fgColor As Integer, ByVal itemCancelado As Boolean) As String
    xmlCondiment = ""
    Dim I As Integer
    Dim tCond As Double
    Try
      ' Blank text yields no element and leaves indexCondiment untouched.
      If Trim(Condimento) = "" Then
        xmlCondiment = ""
        Exit Function
      End If

      If Condimento.Length <= Tamanho Then
        xmlCondiment = xmlCondiment & "<Condiment>" & vbNewLine
        xmlCondiment = xmlCondiment & "<ID>" & indexCondiment & "</ID>" & vbNewLine
        xmlCondiment = xmlCondiment + "<TransType>" + IIf(itemCancelado, "3", "1") + "</TransType>" + vbNewLine
        xmlCondiment = xmlCondiment & "<Name>" & Mid(Condimento, 1, Tamanho) & "</Name>" & vbNewLine
        xmlCondiment = xmlCondiment & "<Color BG='" & bgColor & "' FG='" & fgColor & "'></Color>" & vbNewLine
        xmlCondiment = xmlCondiment & "<Action>1</Action>" & vbNewLine
        xmlCondiment = xmlCondiment & "</Condiment>" & vbNewLine
        indexCondiment += 1
        Exit Function
      End If

      I = 1
      tCond = Condimento.Length / Tamanho
      For I = 0 To Int(tCond) - 1
        xmlCondiment = xmlCondiment & "<Condiment>" & vbNewLine
        xmlCondiment = xmlCondiment & "<ID>" & indexCondiment & "</ID>" & vbNewLine
        xmlCondiment = xmlCondiment + "<TransType>" + IIf(itemCancelado, "3", "1") + "</TransType>" + vbNewLine
        xmlCondiment = xmlCondiment & "<Name>" & ComCls.Meio(Condimento, 1 + (I * Tamanho), Tamanho) & "</Name>" & vbNewLine
        xmlCondiment = xmlCondiment & "<Color BG='" & bgColor & "' FG='" & fgColor & "'></Color>" & vbNewLine
        xmlCondiment = xmlCondiment & "<Action>1</Action>" & vbNewLine
        xmlCondiment = xmlCondiment & "</Condiment>" & vbNewLine
        indexCondiment += 1
      Next

      ' An exact multiple, such as 20 characters at width 10, is fully covered by the loop;
      ' otherwise one more element holds the remainder.
      If Condimento.Length Mod Tamanho = 0 Then Exit Function

      xmlCondiment = xmlCondiment & "<Condiment>" & vbNewLine
      xmlCondiment = xmlCondiment & "<ID>" & indexCondiment & "</ID>" & vbNewLine
      xmlCondiment = xmlCondiment + "<TransType>" + IIf(itemCancelado, "3", "1") + "</TransType>" + vbNewLine
      xmlCondiment = xmlCondiment & "<Name>" & ComCls.Meio(Condimento, 1 + (I * Tamanho), Tamanho) & "</Name>" & vbNewLine
      xmlCondiment = xmlCondiment & "<Color BG='" & bgColor & "' FG='" & fgColor & "'></Color>" & vbNewLine
      xmlCondiment = xmlCondiment & "<Action>1</Action>" & vbNewLine
      xmlCondiment = xmlCondiment & "</Condiment>" & vbNewLine
      indexCondiment += 1

    Catch ex As Exception
      MsgBox(ex.Message)
    End Try
  End Function

  ''' <summary>
  ''' A blank background colour is replaced by the fixed default 193.
  ''' </summary>
  Private Function xmlBG(ByVal Cor As String) As String
    xmlBG = ""
    Try
      If Trim(Cor) = "" Then
        Return "193"
      End If

      Return Cor
    Catch ex As Exception
      MsgBox(ex.Message)
    End Try
  End Function

  ''' <summary>
  ''' A blank foreground colour is replaced by the fixed default 215.
  ''' </summary>
  Private Function xmlFG(ByVal Cor As String) As String
    xmlFG = ""
    Try
      If Trim(Cor) = "" Then
        Return "215"
      End If

      Return Cor
    Catch ex As Exception
      MsgBox(ex.Message)
    End Try
  End Function

  ''' <summary>
  ''' A plain item keeps its name, a fractioned one becomes Fracionado, and a weighed one becomes
  ''' Pesavel; with both flags set no test matches and the empty string preset on entry is returned.
  ''' </summary>
  Public Function xmlName(ByVal itemName As String, ByVal Um3 As Boolean, ByVal pesavel As Boolean) As String
    xmlName = ""
    Try
      If Um3 = False And pesavel = False Then
        Return itemName
      End If
      If Um3 = True And pesavel = False Then
        Return "Fracionado"
      End If
      If Um3 = False And pesavel = True Then
        Return "Pesavel"
      End If

    Catch ex As Exception
      MsgBox(ex.Message)
    End Try
  End Function

#End Region

#Region "Cardápio Kds"

  ''' <summary>
  ''' Writes the KDS menu file, grouping products by subgroup into Category elements with Item
  ''' children that carry each product's primary and slave station.
  ''' </summary>
  Private Function kdsProdutos() As Boolean
    kdsProdutos = False
    ' Paired with tempoOff(False) in Finally, so it is undone on every exit path, including the
    ' early returns.
    tempoOff(True)
    Try
      ' When the KDS directory check fails, fecha() is called and False is returned before any
      ' query runs.
      If kdsDirectory(True) = False Then
        fecha()
        Exit Function
      End If

      Dim classificacao As String = ""

      Dim sql As String = ""
      sql += "SELECT " + vbNewLine
      sql += vbTab + "E.[Nome Produto], " + vbNewLine
      sql += vbTab + "E.[Subgrupo], " + vbNewLine
      sql += vbTab + "M.[PrimaryStation], " + vbNewLine
      sql += vbTab + "M.[SlaveStation] " + vbNewLine
      sql += "FROM " + vbNewLine
      sql += vbTab + "[Estoque] E, " + vbNewLine
      sql += vbTab + "[Monitor Local] M " + vbNewLine
      sql += "WHERE " + vbNewLine
      ' Only products for this store and the configured print locations that are shown on the menu
      ' and flagged for the monitor are included; the join takes their stations from Monitor
      ' Local.
      sql += vbTab + "E.[Local Impressão] IN (" + local + ") AND " + vbNewLine
      sql += "   E.[Loja] = " & Util.Numero.banco(ConfigLoja, False) & " AND " & vbNewLine
      sql += "   E.[Não Exibir no Cardápio] = 0 AND" + vbNewLine
      sql += "   E.[Imprimir Monitor] = 1 AND " + vbNewLine
      sql += "   E.[Local Impressão]=M.[Local Impressao] " + vbNewLine
      ' Ordering by subgroup is required: the loop opens a new Category only when the subgroup
      ' changes, so unsorted rows would split one subgroup into several categories.
      sql += "ORDER BY " + vbNewLine
      sql += vbTab + "E.[Subgrupo], " + vbNewLine
      sql += vbTab + "E.[Nome Produto]" + vbNewLine

      Dim dt As DataSet = New DataSet

      dt = ComCls.RetornaDataSet(ConexaoDados, sql, False, True)
      ' With no matching rows no file is written and the function returns False.
      If dt.Tables(0).Rows.Count = 0 Then
        Exit Function
      End If

      Dim xml As String = "<Filter>"

      For i As Integer = 0 To dt.Tables(0).Rows.Count - 1
        ' Example: subgroups A, A, B produce Category A with two Items, a closing tag, then
        ' Category B with one Item.
        If classificacao = "" Then
          classificacao = ComCls.ProperCase(dt.Tables(0).Rows(i)("Subgrupo"), True)
        ElseIf classificacao = ComCls.ProperCase(dt.Tables(0).Rows(i)("Subgrupo"), True) Then
          ' Same subgroup as the previous row, so the category-opening step is skipped.
          GoTo adicionaProduto
        Else
          classificacao = ComCls.ProperCase(dt.Tables(0).Rows(i)("Subgrupo"), True)
          xml += "</Category>" 'fecha a categoria
        End If
        'abre categoria
        xml += "<Category Name='" & System.Security.SecurityElement.Escape(Trim(classificacao)) & "' BG='0' FG='0' PrimaryStation='' SlaveStation=''>"
adicionaProduto:
        xml += _
          "<Item Name='" & System.Security.SecurityElement.Escape(Trim(ComCls.ProperCase(dt.Tables(0).Rows(i)("Nome Produto"), True))) & "' " & _
          "PrimaryStation='" & dt.Tables(0).Rows(i)("PrimaryStation") & "' " & _
          "SlaveStation='" & dt.Tables(0).Rows(i)("SlaveStation") & "' " & _
          "PrepTime='' PrepFactor=''/>"
      Next
      ' Closes the last open category; it is reached only when at least one row exists.
      xml += "</Category>"

      xml += "</Filter>"

      ' Every single quote used as an attribute delimiter becomes a double quote when written;
      ' names are escaped beforehand.
      If ComCls.WriteFileIO(kdsCaminhoCardapio & kdsNomeXMLCardapio, xml.Replace("'", Chr(34)), True) = False Then
        Return False
      End If

      If Not dt Is Nothing Then dt.Dispose()

      Return True

    Catch ex As Exception
      MsgBox(ex.Message)
    Finally
      tempoOff(False)
    End Try
  End Function

#End Region

#Region "Enviar quando a cozinha é selecionada"

  ''' <summary>
  ''' Sends one sale row to a kitchen by calling PSNCICZ4 with positional arguments, so their order
  ''' must match the procedure's parameter list.
  ''' </summary>
  Private Function exibeCozinha(ByVal dr As DataRow, ByVal i As Integer) As Boolean
    Dim sql As String = String.Empty
    Dim Db As Util.Banco = Nothing
    Try

      sql += "execute PSNCICZ4 "
      sql += Util.Texto.banco(dr("nome produto"), 0, False)
      sql += "," & Util.Texto.banco(dr("observação"), 0, False)
      sql += "," & Util.Texto.banco("", 0, False)
      sql += "," & Util.Texto.banco("", 0, False)
      sql += "," & Util.Numero.banco(dr("quantidade"), False)
      ' The kitchen number comes from the row's print location via numeroCozinha, which falls back
      ' to 1.
      sql += "," & Util.Texto.banco(numeroCozinha(dr("local impressão")), 0, False)
      sql += "," & Util.Data.banco(Now(), False)
      sql += "," & Util.Numero.banco(1, False)
      ' The terminal is sent as CX followed by CaixaNumero formatted by Util.Numero.fixo to three
      ' positions.
      sql += "," & Util.Texto.banco("CX" + Util.Numero.fixo(CaixaNumero, 3, True), 0, False)
      sql += "," & Util.Numero.banco(dr("nº cupom"), False)
      ' The zero-based row position is sent as a one-based item sequence.
      sql += "," & Util.Numero.banco(i + 1, False)
      sql += "," & Util.Numero.banco(0, False)
      sql += "," & Util.Numero.banco(dr("código produto"), False)
      sql += "," & Util.Numero.banco("", False)
      sql += "," & Util.Numero.banco(dr("nº cupom"), False)

      Db = New Util.Banco(ConexaoDados)

      Db.execute(sql, False)

    Catch ex As Exception
      MsgBox(ex.Message)
    Finally
      ' The connection is closed in Finally, so it is released even when execute throws.
      If Db IsNot Nothing Then Db.fecha()
    End Try
  End Function

  ''' <summary>
  ''' locais and cozinhas are read as parallel lists: the index of the location in locais selects
  ''' its kitchen number, and an unknown location gives 1.
  ''' </summary>
  Private Function numeroCozinha(ByVal local As String) As Integer
    Try

      Dim i As Integer = locais.IndexOf(local)
      Dim retorno As Integer = 1

      If i >= 0 Then
        retorno = cozinhas(i)
      End If

      Return retorno

    Catch ex As Exception
      ' Unlike the other helpers, errors are rethrown to the caller instead of being shown here.
      Throw ex
    End Try
  End Function


#End Region

#Region "Get Image Index"
  ''' <summary>
  ''' Comparison is made on the upper-cased name, so the accented uppercase forms must match
  ''' exactly; any unknown name returns -1.
  ''' </summary>
  Private Function GetImageIndex(ByVal nomeTela As String) As Integer
    Select Case nomeTela.ToUpper

      Case Is = "MESA"
        Return 1
      Case Is = "CARTÃO"
        Return 2
      Case Is = "ENTREGA"
        Return 3
      ' Contingency screens share the counter icons: CONTINGÊNCIA uses the same index as BALCÃO,
      ' and the TOUCH variants share index 5.
      Case Is = "BALCÃO", "CONTINGÊNCIA"
        Return 4
      Case Is = "BALCÃO TOUCH", "CONTINGÊNCIA TOUCH"
        Return 5
      Case Is = "MESA TOUCH"
        Return 6
      Case Is = "CARTÃO TOUCH"
        Return 7
      Case Else
        Return -1
    End Select
  End Function

#End Region

End Class
