' Builds one order-line row for a product list, either through the touch-screen path
' (TouchListaADD) or as a ListViewItem whose named sub-items hold code, description, quantity,
' price, line total, attendant, item, time, promoter, notes, unit, add-on flags, fractioning
' difference and combo-control fields. Two overloads share the same row layout. One appends the
' row to a given ListView, scrolls to it, selects it and reports success as a Boolean. The other
' only builds and returns the row, leaving insertion to the caller. In both, the per-unit discount
' from ValorDesconto is used only when descontoSocioTorcedor is not positive, and exceptions from
' parsing or formatting are caught and shown in a message box instead of propagating.
Imports TalraRel.FuncoesGlobais
Imports TalraRel.FuncoesDados
Imports DevExpress.XtraEditors
Imports TalraRel.FuncoesDadosDataSet
Imports System.Data.SqlClient
Imports System.Security.Cryptography
Imports RenroNex
Imports RenroNex.claEntrada
Imports ClassesMisterChefNet.claHappyHour
Imports System.Drawing.Printing
Imports System.Drawing.Imaging
Imports System.Math
Imports TalraRel.claClientes
Imports ClassesMisterChefNet
Imports System.Net.Mail
Imports ClassesMisterChefNet.SCF
Imports RalreTix.Models
Imports DevExpress.XtraPrinting
Imports DevExpress.XtraPrinting.Native


Partial Public Module FuncoesDados


    ''' <summary>
    ''' Returns True when TouchListaADD reports success or when the row has been appended to
    ''' Controle. Returns False when TouchListaADD reports failure or when any step throws, for
    ''' example CDate on an unreadable DataHora or Convert.ToDecimal on an empty Quantidade.
    ''' </summary>
    Public Function ProdutoListaADD(ByVal Controle As ListView,
                                    ByVal Codigo As String,
                                    ByVal Produto As String,
                                    ByVal Quantidade As String,
                                    ByVal Preco As String,
                                    ByVal Atendente As String,
                                    ByVal Item As String,
                                    ByVal DataHora As String,
                                    ByVal Promotor As String,
                                    ByVal Observacao As String,
                                    ByVal ImgIndex As Integer,
                                    ByVal ExibeDataHora As Boolean,
                                    ByVal Cor As Integer,
                                    ByVal TextoTouch As String,
                                    ByVal UmTerco As Boolean,
                                    ByVal Unidade As String,
                                    Optional ByVal Add As Boolean = False,
                                    Optional ByVal AddMinimo As Boolean = False,
                                    Optional ByVal AddDifFracionamento As String = "",
                                    Optional ByVal arzAplicaDesconto As Boolean = False,
                                    Optional ByVal descontoSocioTorcedor As Decimal = 0,
                                    Optional ByVal subgrupo As String = "",
                                    Optional ByVal ValorDesconto As String = "",
                                    Optional ByVal mesa As String = "") As Boolean

        ' Stays False unless execution reaches the FimOK label; the touch failure path jumps to
        ' Fim, past the assignment.
        Dim ProdutoAdd As Boolean = False
        Dim produtoFilhoHappyHour As Boolean
        Dim DescontoConvertido As Decimal


        Try

            If ComCLS.UsandoTouch Then

                Dim VlrDescontoHappyHour As Decimal = 0

                ' A blank, unparseable, zero or negative ValorDesconto yields 0, and any positive
                ' socio-torcedor discount suppresses it entirely.
                If String.IsNullOrWhiteSpace(ValorDesconto) = False And descontoSocioTorcedor <= 0 Then
                    VlrDescontoHappyHour = IIf(Decimal.TryParse(ValorDesconto, DescontoConvertido), IIf(DescontoConvertido > 0, DescontoConvertido, 0), 0)
                End If

                ' Tells TouchListaADD whether this product is a happy-hour child item for the
                ' given mesa, checked against the store configuration.
                produtoFilhoHappyHour = claHappyHour.VerificaProdutoHappyHourFilho(Codigo, mesa, ClasseFuncoesGerais.ConfigLoja)

                ' In touch mode the whole row is delegated to TouchListaADD with both discounts,
                ' and the plain ListView code below is skipped whichever way it returns.
                If TouchListaADD(Controle, TextoTouch, Quantidade, Preco, Item, ImgIndex, Item, UmTerco, Codigo, Unidade, Add, True,
                                                            AddMinimo, True, subgrupo, Nothing, False, descontoSocioTorcedor, VlrDescontoHappyHour, produtoFilhoHappyHour) = True Then

                    GoTo FimOK
                Else

                    ProdutoAdd = False

                    GoTo Fim
                End If
            End If

            ' The first sub-item becomes the item's own text column, so the code is set before the
            ' ListViewItem is constructed; ImgIndex selects its icon.
            Dim LitItens(0) As ListViewItem.ListViewSubItem

            LitItens(0) = New ListViewItem.ListViewSubItem()
            LitItens(0).Name = ColunasLista.ColCodigo
            LitItens(0).Text = Codigo.ToString

            Dim Linha As New ListViewItem(LitItens, ImgIndex)

            Linha.SubItems.Add(New ListViewItem.ListViewSubItem With {.Name = ColunasLista.Col_Produto, .Text = Produto})

            ' Lets the window process pending messages while the row is built.
            Application.DoEvents()


            ' An empty quantity or price leaves its sub-item out, so the positions of later
            ' sub-items shift; each sub-item carries a ColunasLista Name to identify it.
            If Quantidade <> "" Then
                Linha.SubItems.Add(New ListViewItem.ListViewSubItem With {.Name = ColunasLista.Col_Qtde, .Text = ComCLS.FormataQTDE(Quantidade)})
            End If


            If Preco <> "" Then
                Linha.SubItems.Add(New ListViewItem.ListViewSubItem With {.Name = ColunasLista.Col_Preco, .Text = FormataPreco(Preco)})
            End If

            ' Recomputed here rather than reused from the touch branch, which runs only in touch
            ' mode and never falls through to this code.
            Dim VlrDesconto As Double = 0

            If String.IsNullOrWhiteSpace(ValorDesconto) = False And descontoSocioTorcedor <= 0 Then
                VlrDesconto = IIf(Decimal.TryParse(ValorDesconto, DescontoConvertido), IIf(DescontoConvertido > 0, DescontoConvertido, 0), 0)
            End If

            Dim vlrDiferencaFracionamento As Decimal = 0
            ' With no sector selected the discount is per unit: Quantidade 2, Preco 10,
            ' ValorDesconto 2 gives 2*10 - 0 - 2*2 = 16. With a sector selected it is subtracted
            ' once: 2*10 - 0 - 2 = 18. The socio-torcedor discount is always subtracted once for
            ' the whole line.
            If (GlobaisSetores.SetorSelecionado Is Nothing) Then
                vlrDiferencaFracionamento = ComCLS.C_decCampo(Quantidade) *
                                            ComCLS.C_decCampo(Preco) - descontoSocioTorcedor - (ComCLS.C_decCampo(Quantidade) * VlrDesconto)
            Else
                vlrDiferencaFracionamento = ComCLS.C_decCampo(Quantidade) * ComCLS.C_decCampo(Preco) - descontoSocioTorcedor - (VlrDesconto)
            End If

            ' The line total is written as formatted text; an empty Quantidade or Preco goes
            ' through ComCLS.C_decCampo rather than being omitted.
            Linha.SubItems.Add(New ListViewItem.ListViewSubItem With {.Name = ColunasLista.Col_Valor, .Text = FormataPreco(vlrDiferencaFracionamento.ToString)})

            Linha.SubItems.Add(New ListViewItem.ListViewSubItem With {.Name = ColunasLista.Col_Atendente, .Text = Atendente})

            Linha.SubItems.Add(New ListViewItem.ListViewSubItem With {.Name = ColunasLista.Col_Item, .Text = Item})


            ' An empty DataHora still adds an empty Col_Data sub-item. Otherwise ExibeDataHora
            ' chooses short date plus short time, or short time only; both use the current
            ' culture.
            If DataHora = "" Then

                Linha.SubItems.Add(New ListViewItem.ListViewSubItem With {.Name = ColunasLista.Col_Data, .Text = DataHora})

            Else

                If ExibeDataHora = True Then

                    Linha.SubItems.Add(New ListViewItem.ListViewSubItem With {.Name = ColunasLista.Col_Data, .Text = CDate(DataHora).ToShortDateString & " " & CDate(DataHora).ToShortTimeString})

                Else

                    Linha.SubItems.Add(New ListViewItem.ListViewSubItem With {.Name = ColunasLista.Col_Data, .Text = CDate(DataHora).ToShortTimeString})
                End If
            End If

            Linha.SubItems.Add(New ListViewItem.ListViewSubItem With {.Name = ColunasLista.Col_Promotor, .Text = Promotor})

            Linha.SubItems.Add(New ListViewItem.ListViewSubItem With {.Name = ColunasLista.Col_Observacao, .Text = Observacao})

            Linha.SubItems.Add(New ListViewItem.ListViewSubItem With {.Name = ColunasLista.Col_Unidade, .Text = Unidade})

            ' Cor 0 paints the row navy and any other value paints it red, but only Cor = 1 marks
            ' Col_EmLancamento as True.
            If Cor = 0 Then
                Linha.ForeColor = Color.Navy
            Else
                Linha.ForeColor = Color.Red
            End If

            ' Add-on flags are stored as the strings "1" and "0".
            If Add = True Then
                Linha.SubItems.Add(New ListViewItem.ListViewSubItem With {.Name = ColunasLista.Col_Adicional, .Text = "1"})
            Else
                Linha.SubItems.Add(New ListViewItem.ListViewSubItem With {.Name = ColunasLista.Col_Adicional, .Text = "0"})
            End If


            If AddMinimo = True Then
                Linha.SubItems.Add(New ListViewItem.ListViewSubItem With {.Name = ColunasLista.Col_AdicionalMin, .Text = "1"})
            Else
                Linha.SubItems.Add(New ListViewItem.ListViewSubItem With {.Name = ColunasLista.Col_AdicionalMin, .Text = "0"})
            End If

            ' When AddDifFracionamento is given, ValorDesconto is reread as a discounted unit
            ' price, and the per-unit discount becomes Preco minus that value.
            If String.IsNullOrWhiteSpace(AddDifFracionamento) = False Then


                VlrDesconto = 0
                If String.IsNullOrWhiteSpace(ValorDesconto) = False And descontoSocioTorcedor <= 0 Then
                    VlrDesconto = IIf(Decimal.TryParse(ValorDesconto, DescontoConvertido), IIf(DescontoConvertido > 0, Convert.ToDecimal(Preco) - DescontoConvertido, 0), 0)
                End If

                ' Example: Quantidade 2, Preco 10, ValorDesconto 8 makes VlrDesconto 10 - 8 = 2,
                ' so vlrDesc = 20 - 0 - 2*2 = 16.
                Dim vlrDesc As Decimal = (Convert.ToDecimal(Quantidade) * Convert.ToDecimal(Preco)) - descontoSocioTorcedor - (Convert.ToDecimal(Quantidade) * VlrDesconto)
                ' Continuing the example, AddDifFracionamento 7 gives vlrDif = 2*7 = 14, and the
                ' stored difference is |16 - 14| = 2; Math.Abs keeps it non-negative whichever
                ' value is larger.
                Dim vlrDif As Decimal = Convert.ToDecimal(Quantidade) * Convert.ToDecimal(AddDifFracionamento)
                Linha.SubItems.Add(New ListViewItem.ListViewSubItem With {.Name = ColunasLista.Col_DiferencaFracionado, .Text = FormataPreco(Math.Abs(vlrDesc - vlrDif))})

            Else

                ' The column is still added when empty, so the combo columns that follow keep the
                ' same relative order.
                Linha.SubItems.Add(New ListViewItem.ListViewSubItem With {.Name = ColunasLista.Col_DiferencaFracionado, .Text = ""})
            End If

            ' Boolean values assigned to Text are converted implicitly to the strings "True" or
            ' "False".
            Linha.SubItems.Add(New ListViewItem.ListViewSubItem With {.Name = ColunasLista.Col_ItemExcluido, .Text = False})

            Linha.SubItems.Add(New ListViewItem.ListViewSubItem With {.Name = ColunasLista.Col_Subgrupo, .Text = subgrupo})

            'preenche os itens do controle de combo
            Linha.SubItems.Add(New ListViewItem.ListViewSubItem With {.Name = ColunasLista.Col_QtdeCombo, .Text = "0"})
            ' Combo-tracking columns start at zero or False for every new row.
            Linha.SubItems.Add(New ListViewItem.ListViewSubItem With {.Name = ColunasLista.Col_QtdeRestante, .Text = "0"})
            Linha.SubItems.Add(New ListViewItem.ListViewSubItem With {.Name = ColunasLista.Col_ControleCombo, .Text = "0"})
            Linha.SubItems.Add(New ListViewItem.ListViewSubItem With {.Name = ColunasLista.Col_ComboAdicionado, .Text = False})
            Linha.SubItems.Add(New ListViewItem.ListViewSubItem With {.Name = ColunasLista.Col_CodigoCombo, .Text = "0"})
            Linha.SubItems.Add(New ListViewItem.ListViewSubItem With {.Name = ColunasLista.Col_ComboCancelado, .Text = False})
            ' Stores "True" only for Cor = 1.
            Linha.SubItems.Add(New ListViewItem.ListViewSubItem With {.Name = ColunasLista.Col_EmLancamento, .Text = (Cor = 1)})

            ' The row joins the list only after all of its sub-items are filled.
            Controle.Items.Add(Linha)

            ' The new row is last in Items, so Count - 1 scrolls to it and selects it.
            Controle.EnsureVisible(Controle.Items.Count - 1)

            Controle.Items(Controle.Items.Count - 1).Selected = True

            ' Pumps messages again so the list repaints the newly selected row.
            Application.DoEvents()

' Reached by falling through after a normal append, or by the jump from a successful touch add.
FimOK:

            ProdutoAdd = True

' Reached only by the jump from a failed touch add, leaving ProdutoAdd False.
Fim:
        Catch EX As Exception
            ' The error is shown to the user and the function returns False instead of rethrowing.
            MsgBox(EX.Message)
        End Try

        Return ProdutoAdd
    End Function

    ''' <summary>
    ''' Uses the same row layout as the overload above, but the row is only built and returned,
    ''' never added to a ListView; Nothing comes back when an exception occurs. In touch mode it
    ''' returns whatever TouchListaADD builds, and it passes True for that flag only when Cor = 0,
    ''' whereas the other overload always passes True.
    ''' </summary>
    Public Function ProdutoListaADD(ByVal Codigo As String,
                                    ByVal Produto As String,
                                    ByVal Quantidade As String,
                                    ByVal Preco As String,
                                    ByVal Atendente As String,
                                    ByVal Item As String,
                                    ByVal DataHora As String,
                                    ByVal Promotor As String,
                                    ByVal Observacao As String,
                                    ByVal ImgIndex As Integer,
                                    ByVal ExibeDataHora As Boolean,
                                    ByVal Cor As Integer,
                                    ByVal TextoTouch As String,
                                    ByVal UmTerco As Boolean,
                                    ByVal Unidade As String,
                                    Optional ByVal Add As Boolean = False,
                                    Optional ByVal AddMinimo As Boolean = False,
                                    Optional ByVal AddDifFracionamento As String = "",
                                    Optional ByVal arzAplicaDesconto As Boolean = False,
                                    Optional ByVal descontoSocioTorcedor As Decimal = 0,
                                    Optional ByVal subgrupo As String = "",
                                    Optional ByVal ValorDesconto As String = "",
                                    Optional ByVal mesa As String = "") As ListViewItem

        ' Stays Nothing if an exception is caught before the row is assigned.
        Dim ItemRetorno As ListViewItem = Nothing
        Dim produtoFilhoHappyHour As Boolean
        Dim DescontoConvertido As Decimal


        Try

            ' The discount and happy-hour checks match the Controle overload, but this
            ' TouchListaADD overload takes no ListView and returns the built item.
            If ComCLS.UsandoTouch Then

                Dim VlrDescontoHappyHour As Decimal = 0

                If String.IsNullOrWhiteSpace(ValorDesconto) = False And descontoSocioTorcedor <= 0 Then
                    VlrDescontoHappyHour = IIf(Decimal.TryParse(ValorDesconto, DescontoConvertido), IIf(DescontoConvertido > 0, DescontoConvertido, 0), 0)
                End If

                produtoFilhoHappyHour = claHappyHour.VerificaProdutoHappyHourFilho(Codigo, mesa, ClasseFuncoesGerais.ConfigLoja)

                ItemRetorno = TouchListaADD(TextoTouch, Quantidade, Preco, Item, ImgIndex, Item, UmTerco, Codigo, Unidade, Add, If(Cor = 0, True, False),
                                                            AddMinimo, True, subgrupo, Nothing, False, descontoSocioTorcedor, VlrDescontoHappyHour, produtoFilhoHappyHour)

                ' Returns immediately, so the non-touch construction below never runs in touch
                ' mode.
                Return ItemRetorno


            End If

            ' Built exactly as in the Controle overload: the code becomes the item text and
            ' ImgIndex sets the icon.
            Dim LitItens(0) As ListViewItem.ListViewSubItem

            LitItens(0) = New ListViewItem.ListViewSubItem()
            LitItens(0).Name = ColunasLista.ColCodigo
            LitItens(0).Text = Codigo.ToString

            Dim Linha As New ListViewItem(LitItens, ImgIndex)

            Linha.SubItems.Add(New ListViewItem.ListViewSubItem With {.Name = ColunasLista.Col_Produto, .Text = Produto})

            Application.DoEvents()


            If Quantidade <> "" Then
                Linha.SubItems.Add(New ListViewItem.ListViewSubItem With {.Name = ColunasLista.Col_Qtde, .Text = ComCLS.FormataQTDE(Quantidade)})
            End If


            If Preco <> "" Then
                Linha.SubItems.Add(New ListViewItem.ListViewSubItem With {.Name = ColunasLista.Col_Preco, .Text = FormataPreco(Preco)})
            End If

            ' As above, a positive socio-torcedor discount or an invalid ValorDesconto leaves this
            ' at 0.
            Dim VlrDesconto As Double = 0

            If String.IsNullOrWhiteSpace(ValorDesconto) = False And descontoSocioTorcedor <= 0 Then
                VlrDesconto = IIf(Decimal.TryParse(ValorDesconto, DescontoConvertido), IIf(DescontoConvertido > 0, DescontoConvertido, 0), 0)
            End If

            Dim vlrDiferencaFracionamento As Decimal = 0

            ' Unlike the Controle overload, GlobaisSetores.SetorSelecionado is not checked, so the
            ' discount is always multiplied by the quantity: 2 x 10 with ValorDesconto 2 gives 16.
            vlrDiferencaFracionamento = ComCLS.C_decCampo(Quantidade) * ComCLS.C_decCampo(Preco) - descontoSocioTorcedor - (ComCLS.C_decCampo(Quantidade) * VlrDesconto)

            Linha.SubItems.Add(New ListViewItem.ListViewSubItem With {.Name = ColunasLista.Col_Valor, .Text = FormataPreco(vlrDiferencaFracionamento.ToString)})

            Linha.SubItems.Add(New ListViewItem.ListViewSubItem With {.Name = ColunasLista.Col_Atendente, .Text = Atendente})

            Linha.SubItems.Add(New ListViewItem.ListViewSubItem With {.Name = ColunasLista.Col_Item, .Text = Item})


            ' Same date rule as above; an unreadable DataHora throws and the method returns
            ' Nothing.
            If DataHora = "" Then

                Linha.SubItems.Add(New ListViewItem.ListViewSubItem With {.Name = ColunasLista.Col_Data, .Text = DataHora})

            Else

                If ExibeDataHora = True Then

                    Linha.SubItems.Add(New ListViewItem.ListViewSubItem With {.Name = ColunasLista.Col_Data, .Text = CDate(DataHora).ToShortDateString & " " & CDate(DataHora).ToShortTimeString})

                Else

                    Linha.SubItems.Add(New ListViewItem.ListViewSubItem With {.Name = ColunasLista.Col_Data, .Text = CDate(DataHora).ToShortTimeString})
                End If
            End If

            Linha.SubItems.Add(New ListViewItem.ListViewSubItem With {.Name = ColunasLista.Col_Promotor, .Text = Promotor})

            Linha.SubItems.Add(New ListViewItem.ListViewSubItem With {.Name = ColunasLista.Col_Observacao, .Text = Observacao})

            Linha.SubItems.Add(New ListViewItem.ListViewSubItem With {.Name = ColunasLista.Col_Unidade, .Text = Unidade})

            ' Cor 0 gives navy and any other value gives red; only Cor = 1 sets Col_EmLancamento.
            If Cor = 0 Then
                Linha.ForeColor = Color.Navy
            Else
                Linha.ForeColor = Color.Red
            End If

            If Add = True Then
                Linha.SubItems.Add(New ListViewItem.ListViewSubItem With {.Name = ColunasLista.Col_Adicional, .Text = "1"})
            Else
                Linha.SubItems.Add(New ListViewItem.ListViewSubItem With {.Name = ColunasLista.Col_Adicional, .Text = "0"})
            End If


            If AddMinimo = True Then
                Linha.SubItems.Add(New ListViewItem.ListViewSubItem With {.Name = ColunasLista.Col_AdicionalMin, .Text = "1"})
            Else
                Linha.SubItems.Add(New ListViewItem.ListViewSubItem With {.Name = ColunasLista.Col_AdicionalMin, .Text = "0"})
            End If

            ' Same fractioning calculation as above: ValorDesconto is treated as a discounted unit
            ' price, and the absolute gap between the discounted total and Quantidade *
            ' AddDifFracionamento is stored.
            If String.IsNullOrWhiteSpace(AddDifFracionamento) = False Then


                VlrDesconto = 0
                If String.IsNullOrWhiteSpace(ValorDesconto) = False And descontoSocioTorcedor <= 0 Then
                    VlrDesconto = IIf(Decimal.TryParse(ValorDesconto, DescontoConvertido), IIf(DescontoConvertido > 0, Convert.ToDecimal(Preco) - DescontoConvertido, 0), 0)
                End If

                Dim vlrDesc As Decimal = (Convert.ToDecimal(Quantidade) * Convert.ToDecimal(Preco)) - descontoSocioTorcedor - (Convert.ToDecimal(Quantidade) * VlrDesconto)
                Dim vlrDif As Decimal = Convert.ToDecimal(Quantidade) * Convert.ToDecimal(AddDifFracionamento)
                ' Convert.ToDecimal throws on an empty or non-numeric Quantidade, Preco or
                ' AddDifFracionamento, which makes the method return Nothing.
                Linha.SubItems.Add(New ListViewItem.ListViewSubItem With {.Name = ColunasLista.Col_DiferencaFracionado, .Text = FormataPreco(Math.Abs(vlrDesc - vlrDif))})

            Else

                Linha.SubItems.Add(New ListViewItem.ListViewSubItem With {.Name = ColunasLista.Col_DiferencaFracionado, .Text = ""})
            End If

            ' The combo columns and flags are initialised exactly as in the Controle overload, so
            ' rows from either overload have the same sub-item names.
            Linha.SubItems.Add(New ListViewItem.ListViewSubItem With {.Name = ColunasLista.Col_ItemExcluido, .Text = False})

            Linha.SubItems.Add(New ListViewItem.ListViewSubItem With {.Name = ColunasLista.Col_Subgrupo, .Text = subgrupo})

            'preenche os itens do controle de combo
            Linha.SubItems.Add(New ListViewItem.ListViewSubItem With {.Name = ColunasLista.Col_QtdeCombo, .Text = "0"})
            Linha.SubItems.Add(New ListViewItem.ListViewSubItem With {.Name = ColunasLista.Col_QtdeRestante, .Text = "0"})
            Linha.SubItems.Add(New ListViewItem.ListViewSubItem With {.Name = ColunasLista.Col_ControleCombo, .Text = "0"})
            Linha.SubItems.Add(New ListViewItem.ListViewSubItem With {.Name = ColunasLista.Col_ComboAdicionado, .Text = False})
            Linha.SubItems.Add(New ListViewItem.ListViewSubItem With {.Name = ColunasLista.Col_CodigoCombo, .Text = "0"})
            Linha.SubItems.Add(New ListViewItem.ListViewSubItem With {.Name = ColunasLista.Col_ComboCancelado, .Text = False})
            Linha.SubItems.Add(New ListViewItem.ListViewSubItem With {.Name = ColunasLista.Col_EmLancamento, .Text = (Cor = 1)})

            ' Assigned only after every sub-item is in place, so a caller never receives a partly
            ' built row.
            ItemRetorno = Linha

        Catch EX As Exception
            ' Only this overload calls ClasseFuncoesGerais.KeyBloqueado(False) before showing the
            ' error.
            ClasseFuncoesGerais.KeyBloqueado(False)
            MsgBox(EX.Message)
        End Try

        ' Callers must check for Nothing before adding the returned row to a list.
        Return ItemRetorno

    End Function
End Module
