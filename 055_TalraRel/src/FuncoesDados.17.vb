' Handles several sales-screen tasks: cancelling the most recent receipt through the fiscal
' printer (ECF) or the local database, switching between ECF and PED modes, saving and restoring
' the current sales screen name, swapping the product on an order row, and late-bound setters for
' menu items and controls. The routines share state through UsarCLS, mainly the Retorno fields
' filled by the ProcuraCampoBD calls, UsandoECF and FrmVenda, and through UsarECF.RetornoTexto for
' printer results. Most functions start at False, show a message box and exit on any failed check,
' so True means every step completed. FuncaoMudaProduto reads the selected ListView row through
' GetLstIndex, GetLstTexto and GetLstImage before it changes anything. Option Strict Off is what
' allows the Object parameters to be used late-bound.
Option Strict Off
Option Explicit On
Imports ClassesMisterChefNet
Imports TorneVan
Imports System.Web.Services.Protocols
Imports System
Imports System.Windows.Forms
Imports Microsoft.VisualBasic
Imports Microsoft.Win32
Imports System.Data.SqlClient
Imports DevExpress.XtraEditors
Imports DevExpress.XtraGrid
Imports DevExpress.XtraGrid.Views.Grid
Imports DevExpress.XtraGrid.Columns
Imports DevExpress.XtraGrid.Views.Card
Imports System.IO.Ports
Imports ExBancoDeDados
Imports Stimulsoft.Report

Partial Module FuncoesDados

#Region "Código dos Procedimentos"


    ''' <summary>
    ''' Cancels the last receipt in a fixed order: read its record, run the guard checks, ask for a
    ''' password and a justification, cancel it either in the local database or on the fiscal
    ''' printer, then mark it deleted and remove its records. Any exception is shown and the
    ''' function returns False.
    ''' </summary>
    Public Function CupomDeleteUltimo() As Boolean

        CupomDeleteUltimo = False

        Try

            Dim arzInputCoo As String
            Dim arzInputEcf As String
            Dim arzRet As String


            ' The code below reads Retorno1 to Retorno8 in the same order as the field names given
            ' here: receipt number, deleted flag, COO, BNF, sector, linked, TEF and operation
            ' date.
            If Not UsarCLS.ProcuraCampoBD15("Nº Cupom", "Último Apagado", "COO", "BNF", "Setor", "Vinculado", "TEF", "Data Operação", "", "", "", "", "", "", "", UsarCLS.ConexaoDadosLocal, "Execute Visualiza_Ultimo_Recebimento", False) Then Return False


            Dim arzCoo As String = UsarCLS.Retorno1
            arzInputCoo = UsarCLS.Retorno3
            Dim arzData As String
            Dim WgtBNF As Boolean
            Dim WgtVinculado As Boolean
            Dim arzDataHora As String


            WgtBNF = CBool2(UsarCLS.Retorno4)
            WgtVinculado = CBool2(UsarCLS.Retorno6)
            arzDataHora = UsarCLS.Retorno8


            If CDbl2(arzCoo) = 0 Then
                MsgBox("Nenhum cupom existente para o cancelamento !", MsgBoxStyle.Exclamation, UsarCLS.paf_nome)
                Exit Function
            End If

            ' "Ã" is replaced by "A" on both sides, so "Balcão" becomes "BALCAO" after UCase.
            ' InStr compares case-sensitively here, so the stored sector must already be upper
            ' case to match.
            If InStr(Replace(UCase(UsarCLS.FrmVenda), "Ã", "A"), Replace(UsarCLS.Retorno5, "Ã", "A")) = 0 Then
                MsgBox("O último cupom não pertence a tela de vendas atual !", MsgBoxStyle.Exclamation, UsarCLS.paf_nome)
                Exit Function
            End If

            ' An empty deleted flag is treated as "no receipt" before CBool2 is applied to it.
            If UsarCLS.Retorno2 = "" Then

                MsgBox("Nenhum cupom existente para o cancelamento !", MsgBoxStyle.Exclamation, UsarCLS.paf_nome)
                Exit Function

            End If

            If CBool2(UsarCLS.Retorno2) Then
                MsgBox("O último cupom já foi cancelado !", MsgBoxStyle.Exclamation, UsarCLS.paf_nome)
                Exit Function
            End If

            ' With ECF the receipt must carry a COO, and in AL under PAF a BNF receipt that is not
            ' linked is refused. Without ECF only receipts with no COO and no BNF value are
            ' accepted.
            If UsarCLS.UsandoECF Then

                If CDbl2(arzInputCoo) = 0 Then
                    MsgBox("Não é possível cancelar o último cupom !", MsgBoxStyle.Exclamation, UsarCLS.paf_nome)
                    Exit Function
                End If

                If WgtBNF And WgtVinculado = False And UsarCLS.ComPAF And UsarCLS.ConfigEstado = "AL" Then
                    MsgBox("Não é possível cancelar o último cupom !", MsgBoxStyle.Exclamation, UsarCLS.paf_nome)
                    Exit Function
                End If

            Else

                If CDbl2(arzInputCoo) <> 0 Then
                    MsgBox("Não é possível cancelar o último cupom !", MsgBoxStyle.Exclamation, UsarCLS.paf_nome)
                    Exit Function
                End If

                If CDbl2(UsarCLS.Retorno4) <> 0 Then
                    MsgBox("Não é possível cancelar o último cupom !", MsgBoxStyle.Exclamation, UsarCLS.paf_nome)
                    Exit Function
                End If

            End If


            ' The password is checked before the justification. arzData is fixed when the
            ' justification is given, and both cancellation paths reuse that value.
            If TelaPassword(False, "DELETAR CUPOM", "Visualizar", True) = False Then Exit Function

            If TelaExpliquePadrao("Cancelamentos", "", "") Then
                arzData = CStr(Now)
                arzRet = UsarCLS.arzExpliquePadrao
                FrmEvento()

            Else
                CupomDeleteUltimo = False
                Exit Function
            End If


            ' Without ECF the cancellation is done through the database and printed in one call.
            ' ECF_OK is set only when that call succeeds.
            If UsarCLS.UsandoECF = False Then

                If UsarCLS.CancelaCupomImprime(UsarCLS.ConexaoDadosLocal, UsarCLS.ConexaoDados, "CAIXA", UsarCLS.arqConfig, arzCoo, UsarCLS.ConfigUsuarioNomeProvisorio, arzData, arzRet, True, UsarCLS.ConfigDataCaixa, UsarCLS.ConfigLoja, UsarCLS.CaixaNumero, "Caixa Local", True) Then

                    ECF_OK = True

                Else
                    Return False
                End If

            Else

                ' G-ECF uses the COO stored with the receipt, and for BNF sets RetornoTexto to the
                ' next number, e.g. stored 120 gives 121. Other models read the current COO from
                ' the printer, and for BNF step back one, e.g. printer 121 gives 120.
                If UsarCLS.Config_Perifericos_Modelo_ECF = "G-ECF" Then
                    arzInputEcf = arzInputCoo
                    If WgtBNF Then UsarECF.RetornoTexto = (CDbl(arzInputEcf) + 1)

                Else

                    If UsarECF.ChecaCOOECF(UsarCLS.Config_Perifericos_Modelo_ECF, True, False) Then
                        arzInputEcf = UsarECF.RetornoTexto
                    Else
                        Return False
                    End If

                    If WgtBNF Then arzInputEcf = CDbl(arzInputEcf) - 1

                End If

                ' The computed COO must exist in Caixa Local as a row that is not a sangria. If no
                ' such row is found, Retorno1 is zero or empty and the cancellation stops.
                If UsarCLS.ProcuraCampoBD1("COO", UsarCLS.ConexaoDadosLocal, "SELECT [COO] FROM [Caixa Local] WHERE [COO] = " & crtNumero(arzInputEcf) & " AND [Sangria] = 0", False) = False Then Return False

                If CDbl2(UsarCLS.Retorno1) = 0 Then
                    MsgBox("Não é possível cancelar o último cupom no ECF !", MsgBoxStyle.Exclamation, UsarCLS.paf_nome)
                    Exit Function
                End If

                ' For models other than G-ECF, a BNF receipt first has its linked operation
                ' reversed, using the COO the printer reported, before the receipt itself is
                ' cancelled.
                If UsarCLS.Config_Perifericos_Modelo_ECF <> "G-ECF" Then
                    If WgtBNF Then
                        If UsarECF.VinculadoEstornaECF(UsarCLS.Config_Perifericos_Modelo_ECF, UsarECF.RetornoTexto, UsarCLS.ComPAF, UsarCLS.ConexaoDadosLocal, UsarCLS.Config_Perifericos_Serie_ECF, UsarCLS.Config_Data_Movimento_ECF, UsarCLS.CaixaNumero, UsarCLS.ConfigLoja, UsarCLS.Config_Perifericos_Numero_ECF) = False Then

                            MsgBox("Não é possível cancelar o último cupom no ECF !", MsgBoxStyle.Exclamation, UsarCLS.paf_nome)
                            Exit Function
                        End If
                    End If
                End If


                If UsarECF.CancelaUltimoCupomECF(UsarCLS.Config_Perifericos_Modelo_ECF, arzInputEcf, WgtBNF, UsarCLS.ComPAF, UsarCLS.ConexaoDadosLocal, UsarCLS.Config_Perifericos_Serie_ECF, UsarCLS.Config_Perifericos_Numero_ECF) Then
                    ECF_OK = True
                Else
                    Return False
                End If

            End If

            ' These local updates run only after the cancellation succeeded. If either of them
            ' fails, the function returns False even though ECF_OK is already True.
            If UsarCLS.QueryExecuteBD(UsarCLS.ConexaoDadosLocal, "Execute Cupom_Ultimo_Apagado_Update " & UsarCLS.crtdtHora(arzDataHora), False) = False Then Exit Function
            If UsarCLS.CuponsRecebidoDelete(UsarCLS.ConexaoDadosLocal, UsarCLS.ConexaoDados, arzCoo, arzRet, UsarCLS.ConfigUsuarioNomeProvisorio, arzData, UsarCLS.ConfigDataCaixa, UsarCLS.ConfigLoja, UsarCLS.CaixaNumero, "Caixa Local", "Produto Local", True, UsarCLS.CaixaNumero, False) = False Then Exit Function

            MsgBox("Cupom cancelado !", MsgBoxStyle.Information, UsarCLS.paf_nome)
            CupomDeleteUltimo = True

        Catch ex As Exception
            MsgBox(ex.Message)
        End Try

    End Function

    ''' <summary>
    ''' Saves FrmVenda into FrmVendaORL so VoltaTelaOriginal can restore it later. Calling the
    ''' restore without this first would copy whatever FrmVendaORL already holds.
    ''' </summary>
    Function ArmazenaTelaOriginal() As Boolean

        ArmazenaTelaOriginal = False

        Try

            UsarCLS.FrmVendaORL = UsarCLS.FrmVenda
            ArmazenaTelaOriginal = True

        Catch ex As Exception

        End Try

    End Function

    ''' <summary>
    ''' Puts back the sales screen name saved by ArmazenaTelaOriginal.
    ''' </summary>
    Function VoltaTelaOriginal() As Boolean

        VoltaTelaOriginal = False

        Try

            UsarCLS.FrmVenda = UsarCLS.FrmVendaORL
            VoltaTelaOriginal = True

        Catch ex As Exception

        End Try

    End Function

    ''' <summary>
    ''' Hides a menu item and clears its shortcut. The call is late-bound, so any object with these
    ''' properties works, and errors are swallowed.
    ''' </summary>
    Sub BloqueiaMenu(ByVal Botao)
        Try

            Botao.Shortcut = Shortcut.None
            Botao.Visible = False


        Catch ex As Exception
        End Try
    End Sub

    ''' <summary>
    ''' Disables the item instead of hiding it, so it stays visible but cannot be used.
    ''' </summary>
    Sub BloqueiaPwb2(ByVal Botao)
        Try
            Botao.Enabled = False
            Botao.Shortcut = Shortcut.None

        Catch ex As Exception
        End Try
    End Sub

    ''' <summary>
    ''' Reverses both blocking routines: the item is enabled, made visible and given the shortcut
    ''' passed in.
    ''' </summary>
    Sub DesbloqueiaMenu(ByVal Botao As Object, ByVal Atalho As Shortcut)
        Try

            Botao.Enabled = True
            Botao.Shortcut = Atalho
            Botao.Visible = True

        Catch ex As Exception
        End Try
    End Sub

    ''' <summary>
    ''' Re-enables the item and restores its shortcut without touching visibility, matching
    ''' BloqueiaPwb2.
    ''' </summary>
    Sub DesbloqueiaMenu2(ByVal Botao As Object, ByVal Atalho As Shortcut)
        Try

            Botao.Enabled = True
            Botao.Shortcut = Atalho

        Catch ex As Exception
        End Try

    End Sub

    ''' <summary>
    ''' Toggles UsandoECF and relabels the menu item and the form title to match the new mode.
    ''' Leaving ECF mode requires the printer check to pass first.
    ''' </summary>
    Function EscolheECFouNFD(ByVal FrmName As System.Windows.Forms.Form, ByVal RespTEF As Object, ByVal PwbMenu As Object, ByVal LogoECF As Object, ByVal LogoNFD As Object, ByVal TextoVersao As Object, ByVal ModeloECF As String) As Boolean

        EscolheECFouNFD = False

        Try

            FrmName.Cursor = Cursors.WaitCursor
            FrmEvento()

            If UsarCLS.UsandoECF = True Then

                ' If this check fails, the function exits with the mode unchanged. The Finally
                ' block still runs.
                If Not UsarECF.ValidaZEmitidaECF(ModeloECF) Then

                    MsgBox("Modo PED não permitido !", 0 + 48, "ECF")
                    Exit Function
                End If

                PwbMenu.Shortcut = Shortcut.CtrlE
                PwbMenu.Text = "Mister Chef ECF"
                UsarCLS.UsandoECF = False

                If CDbl2(Licenca_TerminalServer) Then

                    ' "&" has lower precedence than "-", so the subtraction runs first, e.g.
                    ' terminal 32 is shown as 1.
                    FrmName.Text = "Mister Chef.net PED - Terminal: " & CDbl(UsarCLS.TerminalNumero) - 31

                Else
                    FrmName.Text = "Mister Chef.net PED - Cx: " & CDbl(UsarCLS.TerminalNumero) - 31
                End If


            Else

                PwbMenu.Shortcut = Shortcut.CtrlN
                PwbMenu.Text = "Mister Chef PED"
                UsarCLS.UsandoECF = True

                If CDbl2(Licenca_TerminalServer) Then

                    FrmName.Text = "Mister Chef.net ECF - Terminal: " & CDbl(UsarCLS.TerminalNumero) - 31

                Else
                    FrmName.Text = "Mister Chef.net ECF - Cx: " & CDbl(UsarCLS.TerminalNumero) - 31
                End If


            End If

            ' Only the "Balcão Touch" screen mirrors the title into its version label.
            If UsarCLS.FrmVenda = "Balcão Touch" Then
                TextoVersao.Text = FrmName.Text
            End If

            EscolheECFouNFD = True

        Catch ex As Exception

            MsgBox(ex.Message)

        Finally

            ' This runs on success, on failure and on the early Exit Function, so the cursor is
            ' always reset.
            RespTEF.Visible = False

            FrmName.Cursor = Cursors.Default

        End Try

    End Function

    ''' <summary>
    ''' Opens the names dialog in the given mode. For "ListaPendentes" success means the dialog left
    ''' CupomTelaBalcao filled. For any other mode NomeTelaBalcao must be filled.
    ''' </summary>
    Function TelaNomePendente(ByVal FrmNome As String) As Boolean

        TelaNomePendente = False

        Try
            Dim FrmBalcao As New FRM_Vendas_Balcao_Nomes

            FrmBalcao.TpTela = FrmNome

            FrmBalcao.ShowDialog()

            If FrmNome = "ListaPendentes" Then
                If UsarCLS.CupomTelaBalcao = "" Then
                    TelaNomePendente = False
                    Exit Function
                End If
            Else
                If UsarCLS.NomeTelaBalcao = "" Then
                    TelaNomePendente = False
                    Exit Function

                End If
            End If

            TelaNomePendente = True

        Catch ex As Exception
            MsgBox(ex.Message)
        End Try

    End Function

    ''' <summary>
    ''' This and the following setters are late-bound and swallow any error, so a control without
    ''' the property is left unchanged.
    ''' </summary>
    Sub Muda_Texto(ByVal Controle As Object, ByVal Texto As String)
        Try
            Controle.Text = Texto
        Catch ex As Exception

        End Try
    End Sub

    Sub MudaLocal(ByVal Controle As Object, ByVal x As Integer, ByVal y As Integer)
        Try
            Controle.Location = New System.Drawing.Point(x, y)
        Catch ex As Exception

        End Try
    End Sub

    Sub MudaTamanho(ByVal Controle As Object, ByVal w As Integer, ByVal h As Integer)
        Try
            Controle.Size = New System.Drawing.Size(w, h)
        Catch ex As Exception

        End Try
    End Sub

    ''' <summary>
    ''' Esconde = True hides the control, and False shows it.
    ''' </summary>
    Sub MudaVisibilidade(ByVal Controle As Object, ByVal Esconde As Boolean)
        Try

            If Esconde Then
                Controle.Visible = False
            Else
                Controle.Visible = True
            End If

        Catch ex As Exception

        End Try
    End Sub

    ''' <summary>
    ''' The font is always bold Arial at the given size in points.
    ''' </summary>
    Sub MudaFonte(ByVal Controle As Object, ByVal Tamanho As Single)
        Try
            Controle.Font = New System.Drawing.Font("Arial", Tamanho, FontStyle.Bold, GraphicsUnit.Point, CType(0, Byte))
        Catch ex As Exception

        End Try
    End Sub

    ''' <summary>
    ''' Returns the index of the first selected item, or -1 when none is selected. With an empty
    ''' list the loop never runs and 0 is returned, so callers check Items.Count first.
    ''' </summary>
    Function GetLstIndex(ByVal Controle As System.Windows.Forms.ListView) As Integer
        Try
            For x As Integer = 0 To Controle.Items.Count - 1
                If Controle.Items.Item(x).Selected = False Then
                    GetLstIndex = -1
                Else
                    GetLstIndex = x
                    Exit For
                End If
            Next
        Catch ex As Exception
            MsgBox(ex.Message)
        End Try
    End Function

    ''' <summary>
    ''' Coluna = -1 reads the item's own text (first column), and any other value reads that
    ''' subitem. An out-of-range index is swallowed and the result is Nothing.
    ''' </summary>
    Function GetLstTexto(ByVal Controle As System.Windows.Forms.ListView, ByVal Index As Integer, ByVal Coluna As Integer) As String
        Try
            If Coluna = -1 Then
                GetLstTexto = Controle.Items.Item(Index).Text.ToString
            Else
                GetLstTexto = Controle.Items.Item(Index).SubItems(Coluna).Text.ToString
            End If
        Catch ex As Exception
        End Try
    End Function

    ''' <summary>
    ''' The image index marks row state. FuncaoMudaProduto treats 2 as not finalized and 3 as
    ''' cancelled.
    ''' </summary>
    Function GetLstImage(ByVal Controle As System.Windows.Forms.ListView, ByVal Index As Integer) As Integer
        Try
            GetLstImage = Controle.Items.Item(Index).ImageIndex
        Catch ex As Exception
            MsgBox(ex.Message)
        End Try
    End Function

    ''' <summary>
    ''' Replaces the product on the selected row of the order for arzMesa with a new code the user
    ''' types. The database is updated first, and the row on screen only afterwards.
    ''' </summary>
    Function FuncaoMudaProduto(ByVal Controle As System.Windows.Forms.ListView, ByVal arzMesa As String) As Boolean

        FuncaoMudaProduto = False

        Try

            If Controle.Items.Count = 0 Then
                FuncaoMudaProduto = False
                Exit Function
            End If
            Dim arzQtde As String


            Dim arzProduto As String
            Dim arzPreco As String
            Dim arzNome As String
            Dim arzLocal As String
            Dim arzCobrarServ As String
            Dim arzCobrarCons As String
            Dim arzImposto As String
            Dim arzPontos As String
            Dim arzTotalTributo As String
            Dim arzTotalCredito As String

            Dim VarPreco As String


            Dim Index As Integer
            Index = GetLstIndex(Controle)

            If Index < 0 Then
                FuncaoMudaProduto = False
                Exit Function

            End If

            arzProduto = GetLstTexto(Controle, Index, -1)
            arzQtde = GetLstTexto(Controle, Index, 2)
            VarPreco = GetLstTexto(Controle, Index, 6)

            ' Header or text rows are skipped: both the code and the price in column 6 must be
            ' numeric.
            If Not IsNumeric(arzProduto) Or Not IsNumeric(VarPreco) Then

                FuncaoMudaProduto = False
                Exit Function

            End If

            If UsarCLS.UsandoECF Then

                MsgBox("Esta função não está disponível com o uso do ECF !", MsgBoxStyle.Exclamation, UsarCLS.paf_nome)
                Exit Function
            End If

            If UsarCLS.FrmVenda = "Balcão" Then

                If GetLstImage(Controle, Index) = 3 Then

                    MsgBox("Este produto está cancelado !", MsgBoxStyle.Exclamation, UsarCLS.paf_nome)
                    Exit Function

                End If

            End If

            If GetLstImage(Controle, Index) <> 2 Then

                MsgBox("Função disponível apenas para produtos não finalizados !", MsgBoxStyle.Exclamation, UsarCLS.paf_nome)
                Exit Function

            End If

            'fracionado

            If Controle.Items.Count > 1 Then
                ' A neighbouring row with the same column 6 value counts as part of a fractioned
                ' product. For example, if rows 4 and 5 both hold 12.50, neither can be changed.
                ' The first and last rows only have one neighbour to check.
                If Index = 0 Then

                    If GetLstTexto(Controle, Index + 1, 6) = VarPreco Then
                        MsgBox("Função não disponível para produtos fracionados !", MsgBoxStyle.Exclamation, UsarCLS.paf_nome)
                        Exit Function
                    End If


                ElseIf Index = Controle.Items.Count - 1 Then

                    If GetLstTexto(Controle, Index - 1, 6) = VarPreco Then
                        MsgBox("Função não disponível para produtos fracionados !", MsgBoxStyle.Exclamation, UsarCLS.paf_nome)
                        Exit Function
                    End If
                Else

                    If GetLstTexto(Controle, Index - 1, 6) = VarPreco Or GetLstTexto(Controle, Index + 1, 6) = VarPreco Then
                        MsgBox("Função não disponível para produtos fracionados !", MsgBoxStyle.Exclamation, UsarCLS.paf_nome)
                        Exit Function
                    End If
                End If

            End If

            If TelaPassword(False, "TROCA PRODUTO PEDIDO", "Visualizar", True) = False Then
                FuncaoMudaProduto = False
                Exit Function
            End If


            ' The loop keeps asking until the code differs from the current one and the product
            ' exists. Cancelling the input or a failed query exits with False.
            Do
                If TelaInputDados("Produto", False) = False Then

                    FuncaoMudaProduto = False
                    Exit Function

                End If

                If CDbl2(VariavelInputPadrao) = CDbl2(arzProduto) Then

                    MsgBox("O novo código não pode ser igual ao código anterior !", MsgBoxStyle.Exclamation, UsarCLS.paf_nome)
                ElseIf UsarCLS.ProcuraCampoBD15("Nome Produto", "Local Impressão", "Cobrar Serviço", "Cobrar Consumação", "Imposto", "Pontos", "Tributo", "Créditos", "Preço Venda", "", "", "", "", "", "", UsarCLS.ConexaoDados, "Execute EstoqueSelectProduto " & Formata_Numerico_Dados(VariavelInputPadrao) & "," & Formata_Numerico_Dados(UsarCLS.ConfigLoja), False) = False Then
                    FuncaoMudaProduto = False
                    Exit Function
                ElseIf SeVazio(UsarCLS.Retorno1) Then

                    MsgBox("Produto não cadastrado !", MsgBoxStyle.Exclamation, UsarCLS.paf_nome)

                Else
                    Exit Do
                End If

            Loop

            arzNome = UsarCLS.Retorno1
            arzLocal = UsarCLS.Retorno2
            arzCobrarServ = UsarCLS.Retorno3
            arzCobrarCons = UsarCLS.Retorno4
            arzImposto = UsarCLS.Retorno5
            ' Tax and credit totals are scaled by the row quantity, e.g. tax 1.5 with quantity 2
            ' gives 3.
            arzTotalTributo = CDbl2(UsarCLS.Retorno6) * CDbl2(arzQtde)
            arzPontos = UsarCLS.Retorno7
            arzTotalCredito = CDbl2(UsarCLS.Retorno8) * CDbl2(arzQtde)
            arzPreco = UsarCLS.Retorno9

            ' The old code and price (VarPreco) identify the row in the database. The screen is
            ' changed only if this call succeeds.
            If UsarCLS.AlteraProdutoMovimentacao(UsarCLS.ConexaoDados, arzMesa, VariavelInputPadrao, arzProduto, VarPreco, UsarCLS.TerminalNumero, UsarCLS.ConfigLoja, arzNome, arzLocal, arzCobrarServ, arzCobrarCons, arzImposto, arzTotalTributo, arzPontos, arzTotalCredito, arzPreco) = False Then

                FuncaoMudaProduto = False
                Exit Function

            End If

            'Atualiza na tela
            Controle.Items(Index).Text = VariavelInputPadrao
            ' Columns 1 to 4 hold name, quantity, unit price and line total. Column 6 is left as
            ' it was.
            Controle.Items(Index).SubItems(1).Text = arzNome
            Controle.Items(Index).SubItems(2).Text = UsarCLS.FormataQTDE(arzQtde)
            Controle.Items(Index).SubItems(3).Text = FormataPreco(arzPreco)
            Controle.Items(Index).SubItems(4).Text = FormataPreco(CDbl2(arzQtde) * CDbl2(arzPreco))

            FuncaoMudaProduto = True

        Catch ex As Exception
            MsgBox(ex.Message)
        End Try

    End Function
#End Region
End Module
