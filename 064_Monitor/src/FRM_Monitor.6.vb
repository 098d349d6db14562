' Reads pending rows from the monitor table, joined with the store's stock data, and either hands
' each row to the kitchen display or groups consecutive rows into one order and writes it as an
' XML transaction file under the orderinfo folder of kdsCaminho. Rows arrive sorted so that each
' order's items are adjacent, which lets the loop open an order header when the table changes and
' close it when the next row belongs to another table or coupon. Rows flagged in [1/3] are folded
' into a single item as condiment lines. After each written order, or each kitchen row, the
' processed rows are marked apagado with the order ID, so the next call skips them.
Imports Util
Imports ClassesSelleRioNet
Imports ClassesSelleRioNet.Configuracoes

Partial Public Class FRM_Monitor
    Inherits System.Windows.Forms.Form

#Region "Declarações"

    ' Variaveis KDS

#End Region

#Region "kdsCarrega"
    ''' <summary>
    ''' Returns True only when the whole result set was processed; it returns False when
    ''' kdsDirectory fails (after fecha is called) or when an exception is shown in a message box.
    ''' </summary>
    Private Function kdsCarrega() As Boolean
        kdsCarrega = False
        Try
            Try
                ' Paired with tempoOff(False) in the outer Finally, so it is undone even on the
                ' early Exit Function or on an exception.
                tempoOff(True)

                Dim sql As String = String.Empty
                Dim entrada As String = String.Empty
                Dim ultimoItem As String = ""
                Dim contador As Integer = 1
                Dim contador2 As Integer = 1
                Dim orderinfoXML As String = String.Empty

                Dim ultimaMesa As String = ""

                Dim retorno As DataSet = Nothing

                If Not kdsDirectory(True) Then
                    fecha()
                    Exit Function
                Else


                    ' The sort by table, coupon, delivery coupon, item counter, [1/3] and unique
                    ' counter keeps each order's rows contiguous and places the rows of one split
                    ' item next to each other, which the grouping below depends on.
                    sql = "select "
                    sql &= "  o.*, "
                    sql &= "  e.[subgrupo], "
                    ' Pesavel is 1 when the quantity has a fractional part and [1/3] is 0; for
                    ' example 0.35 gives 1 and 2 gives 0.
                    sql &= "  CONVERT(BIT, CASE WHEN QUANTIDADE != CONVERT(INT, QUANTIDADE) AND [1/3] = 0 THEN 1 ELSE 0 END) AS Pesavel, "
                    ' Cancelled items get the fixed colours 35 and 0; other items take the stock
                    ' colours, defaulting to 193 and 215 when null.
                    sql &= "  CASE WHEN ISNULL(o.[ItemCancelado], 0) = 1 then 35 ELSE isnull(e.[background lc], 193) END as [bg], "
                    sql &= "  CASE WHEN ISNULL(o.[ItemCancelado], 0) = 1 then 0 ELSE isnull(e.[foreground lc], 215) END as [fg] "
                    sql &= "from "
                    sql &= "  [monitor] o, [estoque] e "
                    sql &= "where "
                    sql &= "  o.[código produto] = e.[código produto] and e.[loja] = " & Numero.banco(ClasseFuncoesGerais.ConfigLoja, False) & " and "
                    ' local is placed as-is inside the IN list, so it must already be a
                    ' comma-separated list that SQL accepts.
                    sql &= "  o.[local impressão] in (" & local & ") and o.[apagado] = 0 "
                    sql &= "order by "
                    sql &= "  o.[mesa], "
                    sql &= "  o.[nº cupom], "
                    sql &= "  o.[nº cupom entrega], "
                    sql &= "  o.[contador inteiros], "
                    sql &= "  o.[1/3], "
                    sql &= "  o.[contador unico]"

                    Dim bancoDados As New Banco(Config.ConexaoDados)
                    retorno = bancoDados.ds(sql, False)
                    Dim j As Integer
                    ' i can be moved forward inside the body when a [1/3] group is consumed; the
                    ' next iteration then resumes after the group.
                    For i As Integer = 0 To retorno.Tables(0).Rows.Count - 1


                        ' Every row handled in this iteration is collected as a comma list of
                        ' unique counters for the update below.
                        ultimoItem += retorno.Tables(0).Rows(i)("Contador Unico") & ","

                        ' In kitchen mode each row is handed over alone and then reaches the
                        ' update and the pause by itself, because Continue For is only used in the
                        ' XML branch.
                        If cozinha Then
                            exibeCozinha(retorno.Tables(0).Rows(i), i)
                        Else
                            ' ultimaMesa is cleared after each written order, so this holds for
                            ' the first row of each order and the header is emitted once per
                            ' order.
                            If ultimaMesa <> retorno.Tables(0).Rows(i)("Mesa").ToString Then
                                ' An existing finalization counter is reused as the order ID;
                                ' otherwise one is looked up from the sale GUID, and OrderID is
                                ' called when that lookup returns an empty value.
                                If IsDBNull(retorno.Tables(0).Rows(i)("Contador Finalização")) Then

                                    entrada = GetOrderID(retorno.Tables(0).Rows(i)("GuidVendaGravar").ToString)
                                    If String.IsNullOrEmpty(entrada) Then OrderID(entrada)
                                Else
                                    entrada = retorno.Tables(0).Rows(i)("Contador Finalização")
                                End If
                                ultimaMesa = retorno.Tables(0).Rows(i)("Mesa").ToString

                                orderinfoXML = "<Transaction>" & vbCrLf

                                orderinfoXML &= "<Order>" & vbCrLf

                                orderinfoXML &= "<ID>" & Numero.c_double(entrada) & "</ID>" & vbCrLf

                                orderinfoXML &= "<PosTerminal>" & Config.CaixaNumero & "</PosTerminal>" & vbCrLf

                                orderinfoXML &= "<TransType>1</TransType>" & vbCrLf
                                orderinfoXML &= "<OrderStatus>0</OrderStatus>" & vbCrLf

                                orderinfoXML &= "<OrderType>" & OrderType(retorno.Tables(0).Rows(i)("mEsa"), retorno.Tables(0).Rows(i)("Nº Cupom"), retorno.Tables(0).Rows(i)("Nº Cupom Entrega")) & "</OrderType>" & vbCrLf

                                orderinfoXML &= "<ServerName>" & Config.ConsultaNomePC & "</ServerName>" & vbCrLf

                                orderinfoXML &= "<Destination>" & OrderPedido(retorno.Tables(0).Rows(i)("mEsa"), retorno.Tables(0).Rows(i)("Nº Cupom"), retorno.Tables(0).Rows(i)("Nº Cupom Entrega")) & "</Destination>" & vbCrLf
                                orderinfoXML &= "<GuestTable></GuestTable>" & vbCrLf 'Lista das mesas do pedido
                                orderinfoXML &= "<UserInfo>" & UserInfo(retorno.Tables(0).Rows(i)("Entregar na mEsa"), retorno.Tables(0).Rows(i)("Nome Balcao"), retorno.Tables(0).Rows(i)("Retirada Balcao")) & "</UserInfo>" & vbCrLf

                                orderinfoXML &= "<IconIndex>" & GetImageIndex(retorno.Tables(0).Rows(i)("TelaOrigem")) & "</IconIndex>" & vbCrLf

                                ' Item IDs in the order start at the first row's Contador Inteiros
                                ' and grow by one per emitted item, not per row.
                                contador2 = retorno.Tables(0).Rows(i)("Contador Inteiros")
                            End If

                            orderinfoXML &= "<Item>" & vbCrLf

                            orderinfoXML &= "<ID>" & contador2 & "</ID>" & vbCrLf

                            ' A cancelled item is sent with TransType 3 and a leading asterisk on
                            ' its name; a null ItemCancelado counts as not cancelled.
                            If Not IsDBNull(retorno.Tables(0).Rows(i)("ItemCancelado")) AndAlso retorno.Tables(0).Rows(i)("ItemCancelado") Then
                                orderinfoXML &= "<TransType>3</TransType>" & vbCrLf
                                orderinfoXML &= "<Name> *" & xmlName(Trim(Modulo.ComCls.ProperCase(retorno.Tables(0).Rows(i)("Nome Produto"), True)), retorno.Tables(0).Rows(i)("1/3"), retorno.Tables(0).Rows(i)("Pesavel")) & "</Name>" & vbCrLf
                            Else
                                orderinfoXML &= "<TransType>1</TransType>" & vbCrLf
                                orderinfoXML &= "<Name>" & xmlName(Trim(Modulo.ComCls.ProperCase(retorno.Tables(0).Rows(i)("Nome Produto"), True)), retorno.Tables(0).Rows(i)("1/3"), retorno.Tables(0).Rows(i)("Pesavel")) & "</Name>" & vbCrLf
                            End If

                            orderinfoXML &= "<Category>" & Trim(Modulo.ComCls.ProperCase(retorno.Tables(0).Rows(i)("Subgrupo"), True)) & "</Category>" & vbCrLf

                            ' Rows with Pesavel set are sent with quantity 1; the real amount
                            ' appears in a condiment line added below.
                            If retorno.Tables(0).Rows(i)("Pesavel") Then
                                orderinfoXML &= "<Quantity>1</Quantity>" & vbCrLf
                            Else
                                orderinfoXML &= "<Quantity>" & xmlQuantity(retorno.Tables(0).Rows(i)("Quantidade"), False, retorno.Tables(0).Rows(i)("1/3")) & "</Quantity>" & vbCrLf
                            End If
                            orderinfoXML &= "<Color BG='" & xmlBG(retorno.Tables(0).Rows(i)("BG")) & "' FG='" & xmlFG(retorno.Tables(0).Rows(i)("FG")) & "'></Color>" & vbCrLf

                            contador2 += 1

                            ' Plain rows carry their observation, if not blank, as one condiment
                            ' line prefixed with >>.
                            If Not retorno.Tables(0).Rows(i)("1/3") And Not retorno.Tables(0).Rows(i)("Pesavel") Then
                                If Trim(retorno.Tables(0).Rows(i)("Observação")) <> "" Then
                                    orderinfoXML &= xmlCondiment(">>" & Modulo.ComCls.ProperCase(retorno.Tables(0).Rows(i)("Observação"), True), 11, xmlBG(retorno.Tables(0).Rows(i)("BG")), xmlFG(retorno.Tables(0).Rows(i)("FG")), Not IsDBNull(retorno.Tables(0).Rows(i)("ItemCancelado")) AndAlso retorno.Tables(0).Rows(i)("ItemCancelado"))
                                End If
                            End If

                            If retorno.Tables(0).Rows(i)("1/3") And Not retorno.Tables(0).Rows(i)("Pesavel") Then
                                ' Walks from the current row through its [1/3] group, adding each
                                ' row, the current one included, as a condiment line with
                                ' quantity, name and observation, and adding the following rows'
                                ' unique counters to the update list. The walk stops at row j when
                                ' j is not [1/3] or the next row has another item counter, table,
                                ' coupon or delivery coupon; j is then advanced to that next row.
                                For j = i To retorno.Tables(0).Rows.Count - 1
                                    orderinfoXML &= xmlCondiment(Trim(xmlQuantity(retorno.Tables(0).Rows(j)("Quantidade"), True, False) & Space(1) & Modulo.ComCls.ProperCase(retorno.Tables(0).Rows(j)("Nome Produto"), True) & Space(1) & ">>" & Modulo.ComCls.ProperCase(retorno.Tables(0).Rows(j)("Observação"), True)), 11, xmlBG(retorno.Tables(0).Rows(j)("BG")), xmlFG(retorno.Tables(0).Rows(j)("FG")), Not IsDBNull(retorno.Tables(0).Rows(j)("ItemCancelado")) AndAlso retorno.Tables(0).Rows(j)("ItemCancelado"))

                                    If j <> i Then
                                        ultimoItem += retorno.Tables(0).Rows(j)("Contador Unico") & ","
                                    End If

                                    If retorno.Tables(0).Rows.Count - 1 <> j Then
                                        If retorno.Tables(0).Rows(j)("1/3") = False _
                                           Or retorno.Tables(0).Rows(j)("Contador Inteiros") <> retorno.Tables(0).Rows(j + 1)("Contador Inteiros") _
                                           Or retorno.Tables(0).Rows(j)("mEsa") <> retorno.Tables(0).Rows(j + 1)("mEsa") _
                                           Or retorno.Tables(0).Rows(j)("Nº Cupom") <> retorno.Tables(0).Rows(j + 1)("Nº Cupom") _
                                           Or retorno.Tables(0).Rows(j)("Nº Cupom Entrega") <> retorno.Tables(0).Rows(j + 1)("Nº Cupom Entrega") Then
                                            j += 1
                                            Exit For
                                        End If
                                    End If
                                Next
                                ' Example: rows 3, 4 and 5 share an item counter and row 6 starts
                                ' another; the walk leaves j at 6, so i becomes 5 and the next
                                ' iteration starts at 6. If the walk reaches the last row, the For
                                ' leaves j at the row count, so i becomes the last index.
                                i = j - 1
                            End If

                            ' Rows with Pesavel set get their quantity, name and observation as
                            ' one condiment line.
                            If Not retorno.Tables(0).Rows(i)("1/3") And retorno.Tables(0).Rows(i)("Pesavel") Then
                                orderinfoXML &= xmlCondiment(Trim(xmlQuantity(retorno.Tables(0).Rows(i)("Quantidade"), True, False) & Space(1) & Modulo.ComCls.ProperCase(retorno.Tables(0).Rows(i)("Nome Produto"), True) & Space(1) & ">>" & Modulo.ComCls.ProperCase(retorno.Tables(0).Rows(i)("Observação"), True)), 11, xmlBG(retorno.Tables(0).Rows(i)("BG")), xmlFG(retorno.Tables(0).Rows(i)("FG")), Not IsDBNull(retorno.Tables(0).Rows(i)("ItemCancelado")) AndAlso retorno.Tables(0).Rows(i)("ItemCancelado"))
                            End If

                            ' Resets the shared condiment index before the next item.
                            indexCondiment = 1

                            orderinfoXML &= "</Item>" & vbCrLf

                            ' While the next row has the same table, coupon and delivery coupon,
                            ' the order stays open and the update, reset and pause are skipped;
                            ' the last row always closes the order.
                            If retorno.Tables(0).Rows.Count - 1 <> i Then
                                If retorno.Tables(0).Rows(i)("mEsa") = retorno.Tables(0).Rows(i + 1)("mEsa") _
                                   And retorno.Tables(0).Rows(i)("Nº Cupom") = retorno.Tables(0).Rows(i + 1)("Nº Cupom") _
                                   And retorno.Tables(0).Rows(i)("Nº Cupom Entrega") = retorno.Tables(0).Rows(i + 1)("Nº Cupom Entrega") Then Continue For
                            End If

                            orderinfoXML &= "</Order>" & vbCrLf

                            orderinfoXML &= "</Transaction>"

                            File.grava(kdsCaminho & "orderinfo\" & Numero.c_double(entrada) & ".xml", orderinfoXML)

                        End If

                        ' Marks every collected row as apagado and stores the order ID as its
                        ' finalization counter, so the query above no longer returns them.
                        sql = " update "
                        sql &= "    [monitor] "
                        sql &= " set "
                        sql &= "    [apagado] = 1, "
                        sql &= "    [contador finalização] = " & Numero.banco(entrada, False)
                        sql &= " where "
                        sql &= "    [contador unico] "
                        sql &= " in "
                        ' ultimoItem always ends with a comma, which Mid removes; it is never
                        ' empty here because each iteration appends at least one counter.
                        sql &= "    (" & Mid(ultimoItem, 1, ultimoItem.Length - 1) & ")"
                        bancoDados.execute(sql, False)

                        ' Per-order state is cleared so that the next row opens a new order.
                        contador = 1
                        contador2 = 1

                        orderinfoXML = ""
                        ultimoItem = ""
                        entrada = ""
                        ultimaMesa = ""

                        ' Pauses two seconds after each written order or kitchen row, blocking the
                        ' calling thread.
                        Sleep(2000)
                    Next
                End If

                If Not retorno Is Nothing Then retorno.Dispose()
                kdsCarrega = True
            Catch Ex As Exception
                ' The error is only shown; the function then returns False, and rows already
                ' updated stay marked apagado.
                MsgBox(Ex.Message)
            End Try

        Finally
            tempoOff(False)
        End Try
    End Function
#End Region



End Class
