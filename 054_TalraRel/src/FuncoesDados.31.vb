' Global license flags and helper routines for terminal setup, permission-gated screens, order
' checks and small dialogs. terminalAtribui reads a terminal's license columns into the Licenca_
' flags and writes a fresh GUID into the terminal row; terminalZeraGuid blanks that GUID column.
' Both pick the column set and the GUID column from getPed(), so a terminal claimed in one mode
' must be cleared in the same mode. The Tela* screen openers share one sequence: store the logged
' user, optionally ask a password and switch user, check the access right, then run the web-flag
' and store helpers around a modal form. PedidoCompleto compares required product groups against
' the groups already ordered on a table and asks before continuing.
Imports ClassesMisterChefNet
Imports ClassesMisterChefNet.ClasseFuncoesGerais
Imports ClassesMisterChefNet.Configuracoes
Imports ClassesMisterChefNet.Configuracoes.Config
Imports ClassesMisterChefNet.BancoDados
Imports ClassesMisterChefNet.BancoDados.Util
Imports Util
Imports DevExpress.XtraReports.UI
Imports DevExpress.XtraPrinting
Imports System.Runtime.InteropServices
Imports System.ServiceModel
Imports ClassesMisterChefNet.Download
Imports System.Drawing.Printing
Imports segurancamisterchef
Imports TalraRel.MisterNFSEs.NFSEe
Imports System.ServiceModel.ChannelFactory
Imports System.Data.Sql
Imports System.Data.SqlClient
Imports Microsoft.VisualBasic.FileIO
Imports MenuPaf

Partial Module FuncoesDados

#Region "Declara Variáveis"

    ''' <summary>
    ''' Shared composed-product text; CancelaTxtComposto resets it to VazioTxt.
    ''' </summary>
    Public CompostoProdutoLOAD As String

#End Region

#Region "DECLARADAS AQUI PARA NAO APARECER NO CADASTRO DA EMPRESA"

    ''' <summary>
    ''' License flags set only by terminalAtribui, which overwrites each of them on every successful
    ''' lookup depending on the getPed() mode.
    ''' </summary>
    Public Licenca_Office As Boolean
    Public Licenca_NFe As Boolean
    Public Licenca_Monitoramento As Boolean
    Public Licenca_Portaria As Boolean
    Public Licenca_Fidelidade As Boolean

#End Region


    ''' <summary>
    ''' Claims a terminal: loads its row from [terminal server], sets CaixaNumero, TerminalNumero
    ''' and the license flags, then stamps a new GUID in the row. Returns True only when the GUID
    ''' update succeeds; any earlier failure leaves it False.
    ''' </summary>
    Public Function terminalAtribui(ByVal strCon As String, ByVal terminal As String) As Boolean
        terminalAtribui = False
        Try
            ' The column names are read back as ComCLS.Retorno1, Retorno2 and so on, in the order
            ' listed (Retorno2 for Balcão NFD, Retorno15 for NFe, Retorno16 for Monitoramento);
            ' the trailing empty names only pad the call. If the row is not found, the function
            ' exits False before touching any config or flag.
            If ComCLS.CampoOptional(strCon, "select * from [terminal server] where [terminal] = " & Util.Numero.banco(terminal, False), _
                                False, True, "Office", "Balcão NFD", "Balcão ECF", "Mesa NFD", "Mesa ECF", "Cartão NFD", _
                                "Cartão ECF", "Entega NFD", "Entrega ECF", "Touch NFD", "Touch ECF", "Portaria", "Terminal de Lançamento", _
                                "Fidelidade", "NFe", "Monitoramento", "", "", "", "", "", "", "", "", "", "", "", "", "", "", "", "", "", "", _
                                "", "", "", "", "", "", "", "", "", "", "", "", "", "", "", "", "", "", "", "", "", "", "", "") = False Then Exit Function
            Config.CaixaNumero = terminal
            ' Station number is the terminal number plus 31, e.g. terminal "5" gives 36, while
            ' CaixaNumero keeps the original text.
            Config.TerminalNumero = Util.Numero.c_double(terminal) + 31 'número da estação
            ' With getPed() True only the NFD licenses (even Retorno fields) are read and every
            ' fiscal or office license is forced False. Otherwise the NFD licenses are forced
            ' False and the office, ECF, Portaria, Terminal de Lançamento and NFe columns are
            ' read.
            If getPed() Then
                'modo balcão
                Licenca_BalcaoNFD = Util.Booleano.c_boolean(ComCLS.Retorno2)
                Licenca_MesaNFD = Util.Booleano.c_boolean(ComCLS.Retorno4)
                Licenca_CartaoNFD = Util.Booleano.c_boolean(ComCLS.Retorno6)
                Licenca_EntregaNFD = Util.Booleano.c_boolean(ComCLS.Retorno8)
                Licenca_TouchNFD = Util.Booleano.c_boolean(ComCLS.Retorno10)
                'zerando as fiscais
                Licenca_Office = False
                Licenca_BalcaoECF = False
                Licenca_MesaECF = False
                Licenca_CartaoECF = False
                Licenca_EntregaECF = False
                Licenca_TouchECF = False
                Licenca_Portaria = False
                Licenca_Terminal_Lancamento = False
                Licenca_NFe = False
            Else
                Licenca_BalcaoNFD = False
                Licenca_MesaNFD = False
                Licenca_CartaoNFD = False
                Licenca_EntregaNFD = False
                Licenca_TouchNFD = False
                'modo office
                Licenca_Office = Util.Booleano.c_boolean(ComCLS.Retorno1)
                Licenca_BalcaoECF = Util.Booleano.c_boolean(ComCLS.Retorno3)
                Licenca_MesaECF = Util.Booleano.c_boolean(ComCLS.Retorno5)
                Licenca_CartaoECF = Util.Booleano.c_boolean(ComCLS.Retorno7)
                Licenca_EntregaECF = Util.Booleano.c_boolean(ComCLS.Retorno9)
                Licenca_TouchECF = Util.Booleano.c_boolean(ComCLS.Retorno11)
                Licenca_Portaria = Util.Booleano.c_boolean(ComCLS.Retorno12)
                Licenca_Terminal_Lancamento = Util.Booleano.c_boolean(ComCLS.Retorno13)
                Licenca_NFe = Util.Booleano.c_boolean(ComCLS.Retorno15)
            End If

            ' Fidelidade and Monitoramento are read in both modes.
            Licenca_Fidelidade = Util.Booleano.c_boolean(ComCLS.Retorno14)
            Licenca_Monitoramento = Util.Booleano.c_boolean(ComCLS.Retorno16)
            'atribui guid
            Dim str_guid As String = ""
            ' A new GUID is generated on every call, so each claim replaces whatever value the row
            ' held before.
            Dim str_novoguid As Guid = Guid.NewGuid()
            Dim guidTexto As String = str_novoguid.ToString()
            ' The mode decides which column receives the GUID: guid_ped in balcão mode, guid in
            ' office mode.
            If getPed() Then
                'modo balcao
                str_guid = "guid_ped"
            Else
                'modo office
                str_guid = "guid"
            End If
            ' Only when the update reports success is the GUID copied to ConfigPcExpGUID and the
            ' function marked True; on failure the user is told the terminal could not be put in
            ' use, and the flags set above stay as loaded.
            If DBUtil.QueryExecuteBD(strCon, "update [terminal server] set [" & str_guid & "] = " & Util.Texto.banco(guidTexto, 0, False) _
                                         & " where [terminal] = " & Util.Numero.banco(terminal, False), False, True, False) = True Then
                ConfigPcExpGUID = guidTexto
                terminalAtribui = True
            Else
                MsgBox("Erro ao colocar terminal (" & terminal & ") em uso !", MsgBoxStyle.Critical, Config.paf_nome)
            End If

        Catch ex As Exception
            ' Any exception is only shown; the result stays False and flags may already be partly
            ' assigned.
            MsgBox(ex.Message)
        End Try
    End Function
    ''' <summary>
    ''' Blanks the GUID column of the terminal row, choosing guid_ped or guid by the same getPed()
    ''' rule as terminalAtribui.
    ''' </summary>
    Public Function terminalZeraGuid(ByVal strCon As String, ByVal terminal As String) As Boolean
        Try
            Dim banco As Util.Banco
            Dim str_guid As String = ""
            banco = New Util.Banco(strCon)
            If getPed() Then
                'modo balcao
                str_guid = "guid_ped"
            Else
                'modo office
                str_guid = "guid"
            End If
            ' The execute result is not checked, so True here means only that no exception was
            ' raised; an exception leaves the Boolean at its default False.
            banco.execute("update [terminal server] set [" & str_guid & "] = '' where [terminal] = " & Util.Numero.banco(terminal, False), False)
            terminalZeraGuid = True
        Catch ex As Exception
            MsgBox(ex.Message)
        End Try
    End Function
    'Funções Gerais
    'TelaGeradorSintegra(PedeSenha,WebS)
    Public Function TelaGeradorSintegra(ByVal PedeSenha As Boolean, ByVal WebS As Boolean) As Boolean
        ' Opens the SINTEGRA generator behind the shared gate; returns True only when every step
        ' before and after the dialog succeeds.
        TelaGeradorSintegra = False
        Try
            ' The logged user is stored first so that the later VoltaUsuarioLogado calls,
            ' including the one on access denial, have a user to go back to.
            If UsuarioArmazenaLogado() = False Then
                TelaGeradorSintegra = False
                Exit Function
            End If
            ' With PedeSenha the password screen runs for the "SINTEGRA" right and
            ' UsuarioTrocaLogado is called; cancelling either ends with False.
            If PedeSenha = True Then
                If TelaPassword(False, "SINTEGRA", "Visualizar", True) = False Then
                    TelaGeradorSintegra = False
                    Exit Function
                End If
                If UsuarioTrocaLogado() = False Then
                    TelaGeradorSintegra = False
                    Exit Function
                End If
            End If
            ' The right is checked for whatever user code Config.ConfigUsuarioCodigo holds at this
            ' point; on denial VoltaUsuarioLogado is called before leaving with False.
            If ComCLS.ChecaDireitoAcesso("SINTEGRA", Config.ConfigUsuarioCodigo, "", 0, 0, 0, 1) = False Then
                MontaMsgBox("Acesso negado!", 3, Config.paf_nome)
                VoltaUsuarioLogado()
                Exit Function
            End If
            ' ValorTemOriginalWEB runs before Config.TemWEB is overwritten with WebS, and
            ' VoltaTemOriginalWEB runs after the dialog.
            If ValorTemOriginalWEB() = False Then TelaGeradorSintegra = False : Exit Function
            Config.TemWEB = WebS
            If TrocaLojaPadrao() = False Then TelaGeradorSintegra = False : Exit Function
            ' The form is modal, so the steps below wait until it closes.
            Dim FRM_Sintegra As New FRM_Sintegra
            FRM_Sintegra.ShowDialog()
            ' After the dialog TrocaLojaPadrao, VoltaTemOriginalWEB and VoltaUsuarioLogado run in
            ' that order; the first one returning False ends the function with False and skips the
            ' rest.
            If TrocaLojaPadrao() = False Then TelaGeradorSintegra = False : Exit Function
            If VoltaTemOriginalWEB() = False Then TelaGeradorSintegra = False : Exit Function
            If VoltaUsuarioLogado() = False Then TelaGeradorSintegra = False : Exit Function
            TelaGeradorSintegra = True
        Catch ex As Exception
            ' Errors are shown and recorded through MontaInsertErro; the result stays False.
            MontaMsgErro(ex.Message, True)
            MontaInsertErro(ex.Message)
        End Try
    End Function
    'TelaGeradorSped(PedeSenha,WebS)
    Public Function TelaGeradorSped(ByVal PedeSenha As Boolean, ByVal WebS As Boolean) As Boolean
        ' Same gate and call order as TelaGeradorSintegra, using the "SPED" right and FRM_SPED.
        TelaGeradorSped = False
        Try
            If UsuarioArmazenaLogado() = False Then
                TelaGeradorSped = False
                Exit Function
            End If
            If PedeSenha = True Then
                If TelaPassword(False, "SPED", "Visualizar", True) = False Then
                    TelaGeradorSped = False
                    Exit Function
                End If
                If UsuarioTrocaLogado() = False Then
                    TelaGeradorSped = False
                    Exit Function
                End If
            End If
            If ComCLS.ChecaDireitoAcesso("SPED", Config.ConfigUsuarioCodigo, "", 0, 0, 0, 1) = False Then
                MontaMsgBox("Acesso negado!", 3, Config.paf_nome)
                VoltaUsuarioLogado()
                Exit Function
            End If
            If ValorTemOriginalWEB() = False Then TelaGeradorSped = False : Exit Function
            Config.TemWEB = WebS
            If TrocaLojaPadrao() = False Then TelaGeradorSped = False : Exit Function
            Dim frmSped As New FRM_SPED
            frmSped.ShowDialog()
            If TrocaLojaPadrao() = False Then TelaGeradorSped = False : Exit Function
            If VoltaTemOriginalWEB() = False Then TelaGeradorSped = False : Exit Function
            If VoltaUsuarioLogado() = False Then TelaGeradorSped = False : Exit Function
            TelaGeradorSped = True
        Catch ex As Exception
            MontaMsgErro(ex.Message, True)
            MontaInsertErro(ex.Message)
        End Try
    End Function
    'TelaGeradorPreSpedPisCofins(PedeSenha,WebS)
    Public Function TelaGeradorPreSpedPisCofins(ByVal PedeSenha As Boolean, ByVal WebS As Boolean) As Boolean
        ' Same gate and call order as TelaGeradorSintegra, using the "PRÉ SPED PIS COFINS" right
        ' and FRM_SPED_PIS_COFINS.
        TelaGeradorPreSpedPisCofins = False
        Try
            If UsuarioArmazenaLogado() = False Then
                TelaGeradorPreSpedPisCofins = False
                Exit Function
            End If
            If PedeSenha = True Then
                If TelaPassword(False, "PRÉ SPED PIS COFINS", "Visualizar", True) = False Then
                    TelaGeradorPreSpedPisCofins = False
                    Exit Function
                End If
                If UsuarioTrocaLogado() = False Then
                    TelaGeradorPreSpedPisCofins = False
                    Exit Function
                End If
            End If
            If ComCLS.ChecaDireitoAcesso("PRÉ SPED PIS COFINS", Config.ConfigUsuarioCodigo, "", 0, 0, 0, 1) = False Then
                MontaMsgBox("Acesso negado!", 3, Config.paf_nome)
                VoltaUsuarioLogado()
                Exit Function
            End If
            If ValorTemOriginalWEB() = False Then TelaGeradorPreSpedPisCofins = False : Exit Function
            Config.TemWEB = WebS
            If TrocaLojaPadrao() = False Then TelaGeradorPreSpedPisCofins = False : Exit Function
            Dim frmSpedPisCofins As New FRM_SPED_PIS_COFINS
            ' The mark-stores and unmark-store menu items are hidden before the form is shown.
            frmSpedPisCofins.btnMenuMarcarLojas.Visibility = DevExpress.XtraBars.BarItemVisibility.Never
            frmSpedPisCofins.btnMenuDesmarcarLoja.Visibility = DevExpress.XtraBars.BarItemVisibility.Never
            frmSpedPisCofins.ShowDialog()
            If TrocaLojaPadrao() = False Then TelaGeradorPreSpedPisCofins = False : Exit Function
            If VoltaTemOriginalWEB() = False Then TelaGeradorPreSpedPisCofins = False : Exit Function
            If VoltaUsuarioLogado() = False Then TelaGeradorPreSpedPisCofins = False : Exit Function
            TelaGeradorPreSpedPisCofins = True
        Catch ex As Exception
            MontaMsgErro(ex.Message, True)
            MontaInsertErro(ex.Message)
        End Try
    End Function
    ''' <summary>
    ''' Returns True when every required group appears among the products ordered on the given table
    ''' (mEsa) for the given store, or when the user chooses to continue anyway; returns False when
    ''' the user says No or a query fails.
    ''' </summary>
    Public Function PedidoCompleto(ByVal mEsa As String, ByVal Loja As String) As Boolean
        PedidoCompleto = False
        Try
            Dim TesteCons As System.Data.DataSet
            Dim TesteCons2 As System.Data.DataSet
            ' Required groups are the [Grupo Subgrupo] rows flagged [Pedido Completo] = 1 whose
            ' [Grupo] is 'GRUPO'; their [Descrição] is what gets matched.
            If RetornaConsulta(TesteCons, Config.ConexaoDados, "SELECT [Descrição] FROM [Grupo Subgrupo]" & _
                               " WHERE [Pedido Completo] = 1 AND [Grupo] = 'GRUPO'" & _
                               " ORDER BY [Descrição]", False) = False Then Exit Function
            ' With no required groups there is nothing to check: the jump skips the order query
            ' and Incompleto stays empty, so the function returns True.
            If TesteCons.Tables(0).Rows.Count = 0 Then GoTo Exibe
            ' Each ordered item's group comes from [Estoque] joined on product code and restricted
            ' to the given store, so products with no stock row for that store are not counted.
            If RetornaConsulta(TesteCons2, Config.ConexaoDados, "SELECT [Grupo] FROM [Movimentação]" & _
                               " INNER JOIN [Estoque] ON [Movimentação].[Código Produto] = [Estoque].[Código Produto] AND [Estoque].[Loja] = " & Util.Conversoes.Converters.C_numCampo(Loja, False) & _
                               " WHERE [mEsa] = " & Util.Conversoes.Converters.C_numCampo(mEsa, False) & " ORDER BY [Grupo]", False) = False Then Exit Function
            ' Incompleto starts as Nothing; concatenation treats it as empty and Trim(Nothing)
            ' gives "", which the empty check below relies on.
            Dim i, j As Integer, Incompleto As String
            ' For each required description, the ordered groups are scanned and a match jumps
            ' straight to Proximo; only descriptions with no match fall through to be listed. Null
            ' descriptions and null groups are skipped.
            For i = 0 To TesteCons.Tables(0).Rows.Count - 1
                If IsDBNull(TesteCons.Tables(0).Rows(i).Item("Descrição")) = False Then
                    For j = 0 To TesteCons2.Tables(0).Rows.Count - 1
                        If IsDBNull(TesteCons2.Tables(0).Rows(j).Item("Grupo")) = False Then
                            If TesteCons.Tables(0).Rows(i).Item("Descrição") = TesteCons2.Tables(0).Rows(j).Item("Grupo") Then GoTo Proximo
                        End If
                    Next
                    ' Example: required BEBIDAS and SOBREMESA, ordered groups BEBIDAS only, gives
                    ' Incompleto = "- SOBREMESA" followed by a carriage return.
                    Incompleto += "- " & TesteCons.Tables(0).Rows(i).Item("Descrição") & vbCr
                End If
Proximo:
            Next
            If ComCLS.ZeraConsulta(TesteCons2) = False Then Exit Function
Exibe:      If ComCLS.ZeraConsulta(TesteCons) = False Then Exit Function
            If Trim(Incompleto) = "" Then GoTo OK
            ' Missing groups are shown in a Yes/No box; No leaves the result False, Yes falls
            ' through to OK.
            If MsgBox("Pedido incompleto..." & vbCr & Incompleto & "não foram encontrados no pedido, continuar ?", MsgBoxStyle.YesNo + MsgBoxStyle.Question, Config.paf_nome) = MsgBoxResult.No Then Exit Function
OK:         PedidoCompleto = True
        Catch ex As Exception
            MsgBox(ex.Message)
        End Try
    End Function
    ''' <summary>
    ''' Shows Texto in a modal standard text window under the given title; ProcuraModoPreparo uses
    ''' it to show preparation instructions.
    ''' </summary>
    Public Function TelaExibeTexto(ByVal Titulo As String, ByVal Texto As String) As Boolean
        TelaExibeTexto = False
        Try
            Dim telaPadrao As New FRM_Exibe_Texto_Padrao
            telaPadrao.Text = Titulo
            telaPadrao.txtExibeTexto.Text = Texto
            telaPadrao.ShowDialog()
            TelaExibeTexto = True
        Catch ex As Exception
            MsgBox(ex.Message)
        End Try
    End Function
    ''' <summary>
    ''' Opens the customer history form for the given customer code and store; True once the dialog
    ''' closes without an exception.
    ''' </summary>
    Public Function TelaHistoricoCliente(ByVal Codigo As String, ByVal Loja As String) As Boolean
        TelaHistoricoCliente = False
        Try
            Dim FRM_Historico_Cliente_Txt As New FRM_Historico_Cliente_Txt
            FRM_Historico_Cliente_Txt.arzCodigo = Codigo
            FRM_Historico_Cliente_Txt.arzLoja = Loja
            FRM_Historico_Cliente_Txt.ShowDialog()
            TelaHistoricoCliente = True
        Catch ex As Exception
            MsgBox(ex.Message)
        End Try
    End Function
    ''' <summary>
    ''' Same gate and call order as TelaGeradorSintegra for the "LANÇAMENTO DE PRODUTOS CORTESIA"
    ''' right, with the customer code and store pre-filled in the form.
    ''' </summary>
    Public Function TelaLancaProdutoCortesia(ByVal PedeSenha As Boolean, ByVal WebS As Boolean, ByVal Cliente As String, ByVal LjCliente As String) As Boolean
        TelaLancaProdutoCortesia = False
        Try
            If UsuarioArmazenaLogado() = False Then
                TelaLancaProdutoCortesia = False
                Exit Function
            End If
            If PedeSenha = True Then
                If TelaPassword(False, "LANÇAMENTO DE PRODUTOS CORTESIA", "Visualizar", True) = False Then
                    TelaLancaProdutoCortesia = False
                    Exit Function
                End If
                If UsuarioTrocaLogado() = False Then
                    TelaLancaProdutoCortesia = False
                    Exit Function
                End If
            End If
            If ComCLS.ChecaDireitoAcesso("LANÇAMENTO DE PRODUTOS CORTESIA", Config.ConfigUsuarioCodigo, "", 0, 0, 0, 1) = False Then
                MontaMsgBox("Acesso negado!", 3, Config.paf_nome)
                VoltaUsuarioLogado()
                Exit Function
            End If
            If ValorTemOriginalWEB() = False Then TelaLancaProdutoCortesia = False : Exit Function
            Config.TemWEB = WebS
            If TrocaLojaPadrao() = False Then TelaLancaProdutoCortesia = False : Exit Function
            Dim FRM_Lanca_Produto_Cortesia_Cliente As New FRM_Lanca_Produto_Cortesia_Cliente
            FRM_Lanca_Produto_Cortesia_Cliente.txtCodigoCliente.Text = Cliente
            FRM_Lanca_Produto_Cortesia_Cliente.txtLojaCliente.Text = LjCliente
            FRM_Lanca_Produto_Cortesia_Cliente.ShowDialog()
            If TrocaLojaPadrao() = False Then TelaLancaProdutoCortesia = False : Exit Function
            If VoltaTemOriginalWEB() = False Then TelaLancaProdutoCortesia = False : Exit Function
            If VoltaUsuarioLogado() = False Then TelaLancaProdutoCortesia = False : Exit Function
            TelaLancaProdutoCortesia = True
        Catch ex As Exception
            MontaMsgErro(ex.Message, True)
            MontaInsertErro(ex.Message)
        End Try
    End Function
    ''' <summary>
    ''' Shows the calculator modally and disposes it after it closes; an exception leaves the result
    ''' False.
    ''' </summary>
    Public Function AbreTelaCalculadora() As Boolean
        Try
            Dim frmCalculadora As New Frm_Calculadora
            frmCalculadora.ShowDialog()
            frmCalculadora.Dispose()
            AbreTelaCalculadora = True
        Catch ex As Exception
            MontaMsgErro(ex.Message, True)
            MontaInsertErro(ex.Message)
        End Try
    End Function
    ''' <summary>
    ''' Runs Modo_Preparo_Select with the numerically formatted code and store and reads the "Modo
    ''' Preparo" field into ComCLS.Retorno1.
    ''' </summary>
    Public Function ProcuraModoPreparo(ByVal Codigo As String, ByVal Loja As String) As Boolean
        ProcuraModoPreparo = False
        Try
            If ComCLS.ProcuraCampos1("Modo Preparo", Config.ConexaoDados, "Exec Modo_Preparo_Select " & Util.Conversoes.Converters.Formata_Numerico_Dados(Codigo) & "," & Util.Conversoes.Converters.Formata_Numerico_Dados(Loja), False) = False Then
                MontaMsgBox("Modo de preparo não encontrado!", 2, Config.paf_nome)
                Exit Function
            End If
            ' A lookup failure and an empty text both give the same "not found" message and False;
            ' otherwise the text is shown and True is returned regardless of what TelaExibeTexto
            ' returns.
            If ComCLS.Retorno1 = "" Then
                MontaMsgBox("Modo de preparo não encontrado!", 2, Config.paf_nome)
                Exit Function
            Else
                TelaExibeTexto(":: Modo de Preparo ::", ComCLS.Retorno1)
                ProcuraModoPreparo = True
            End If
        Catch ex As Exception
            MontaMsgErro(ex.Message, True)
            MontaInsertErro(ex.Message)
        End Try
    End Function
    ''' <summary>
    ''' Opens the card entry form with the index, amount and model; returns True only if the form
    ''' set PreencheuCartao before closing.
    ''' </summary>
    Function TelaCartaoCreditoCliente(ByVal Indice As Integer, ByVal Valor As String, ByVal Modelo As String) As Boolean
        TelaCartaoCreditoCliente = False
        Try
            Dim FRM_Entrega_Cartao_Credito_Cliente As New FRM_Entrega_Cartao_Credito_Cliente
            FRM_Entrega_Cartao_Credito_Cliente.Indice = Indice
            FRM_Entrega_Cartao_Credito_Cliente.Valor = Valor
            FRM_Entrega_Cartao_Credito_Cliente.Modelo = Modelo
            FRM_Entrega_Cartao_Credito_Cliente.ShowDialog()
            If FRM_Entrega_Cartao_Credito_Cliente.PreencheuCartao = False Then TelaCartaoCreditoCliente = False : Exit Function
            TelaCartaoCreditoCliente = True
        Catch ex As Exception
            MontaMsgErro(ex.Message, True)
            MontaInsertErro(ex.Message)
        End Try
    End Function
    ''' <summary>
    ''' Clears ComCLS.NewRegistroCadastrado; any error is ignored.
    ''' </summary>
    Public Sub LimpaNewRegistro()
        Try
            ComCLS.NewRegistroCadastrado = ""
        Catch ex As Exception
        End Try
    End Sub
    ''' <summary>
    ''' Same password and access gate for "VISUALIZA PEDIDOS DE ENTREGA", but without the web-flag
    ''' and store steps: only VoltaUsuarioLogado runs after the dialog.
    ''' </summary>
    Function TelaVisualizaPedidosGeral(ByVal PedeSenha As Boolean) As Boolean
        TelaVisualizaPedidosGeral = False
        Try
            If UsuarioArmazenaLogado() = False Then
                TelaVisualizaPedidosGeral = False
                Exit Function
            End If
            If PedeSenha = True Then
                If TelaPassword(False, "VISUALIZA PEDIDOS DE ENTREGA", "Visualizar", True) = False Then
                    TelaVisualizaPedidosGeral = False
                    Exit Function
                End If
                If UsuarioTrocaLogado() = False Then
                    TelaVisualizaPedidosGeral = False
                    Exit Function
                End If
            End If
            If ComCLS.ChecaDireitoAcesso("VISUALIZA PEDIDOS DE ENTREGA", Config.ConfigUsuarioCodigo, "", 0, 0, 0, 1) = False Then
                MontaMsgBox("Acesso negado!", 3, Config.paf_nome)
                VoltaUsuarioLogado()
                Exit Function
            End If
            Dim frm_V_pedidos2 As New FRM_Visualiza_Cupons_Geral
            frm_V_pedidos2.ShowDialog()
            If VoltaUsuarioLogado() = False Then TelaVisualizaPedidosGeral = False : Exit Function
            TelaVisualizaPedidosGeral = True
        Catch ex As Exception
            MontaMsgErro(ex.Message, True)
            MontaInsertErro(ex.Message)
        End Try
    End Function
    ''' <summary>
    ''' Resets CompostoProdutoLOAD to VazioTxt; any error is ignored.
    ''' </summary>
    Public Sub CancelaTxtComposto()
        Try
            CompostoProdutoLOAD = VazioTxt
        Catch
        End Try
    End Sub
    Public Function MudaWS()

    End Function
    ''' <summary>
    ''' Hides FRM_pBar; any error from hiding it is ignored.
    ''' </summary>
    Public Sub FrmCloseProporção()
        Try
            FRM_pBar.Hide()
        Catch ex As Exception

        End Try
    End Sub

End Module
