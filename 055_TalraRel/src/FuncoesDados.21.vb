' Holds module-level routines that print bank payment slips or write their remittance file, and
' open screens after a common login and permission sequence. The screen routines save the logged
' user and the TemWEB value, optionally ask for a password and switch user, check access rights,
' switch the store, and show a modal form. Afterwards they undo those steps in reverse order. The
' terminal-server routines check the rows of the [terminal server] table against license values
' and delete or zero rows and columns that go past them. Shared state moves through
' UsarCLS.Retorno1 to Retorno3, TextoSelecaoLojas and LojasEscolhidas.
Imports System.Data.OleDb
Imports System.Math
Imports System.Drawing.Color
Imports System.Drawing.Image
Imports CrystalDecisions.CrystalReports.Engine
Imports DevExpress.XtraPrinting
Imports CobreBemX
Imports System.IO

Partial Module FuncoesDados

    ''' <summary>
    ''' Builds one CobreBemX payment slip from the caller's strings and either prints it or writes a
    ''' remittance file with it. Returns True when the library calls finish and False after showing
    ''' the message of any exception. Most parameters are copied as they are. Only the document
    ''' number's sequence, the taxpayer ID and the amount are changed before use.
    ''' </summary>
    Public Function ImprimeBoleto( _
    ByVal ArquivoConfigBoleto As String, _
    ByVal Agencia As String, _
    ByVal ContaCorrente As String, _
    ByVal CodigoCedente As String, _
    ByVal NossoNumero As String, _
    ByVal Logotipo As String, _
    ByVal NumeroPedido As String, _
    ByVal NomeSacado As String, _
    ByVal CNPJSacado As String, _
    ByVal EnderecoSacado As String, _
    ByVal BairroSacado As String, _
    ByVal CidadeSacado As String, _
    ByVal EstadoSacado As String, _
    ByVal CEPSacado As String, _
    ByVal DataDocumento As String, _
    ByVal DataVencimento As String, _
    ByVal ValorDocumento As String, _
    ByVal TextoHTMLDemonstrativo As String, _
    ByVal TextoHTMLInstrucoesCaixa As String, _
    ByVal Impressora As Boolean, _
    ByVal GerarRemessa As Boolean) As Boolean
        Try
            ' A new ContaCorrente is created on each call, so no account setup, numbering or
            ' documents carry over between slips.
            Dim CBX As New CobreBemX.ContaCorrente
            CBX.ArquivoLicenca = "C:\Ms\MisterChefNet\Boletos\00000000000000-341-175.conf"
            CBX.CodigoAgencia = Agencia
            CBX.NumeroContaCorrente = ContaCorrente
            CBX.CodigoCedente = CodigoCedente
            ' The range from InicioNossoNumero to FimNossoNumero holds eight-digit numbers, so
            ' ProximoNossoNumero below has to fall inside it.
            CBX.InicioNossoNumero = "00000001"
            CBX.FimNossoNumero = "99999999"
            ' NossoNumero is a string, so the subtraction converts it to a number first. An input
            ' of "42" gives 41, which goes to the fixed-width formatter with 5 and 0. A
            ' non-numeric string throws here and the function returns False.
            CBX.ProximoNossoNumero = UsarCLS.Formata_Numero_Fixo(NossoNumero - 1, 5, 0)
            Dim PastaBase As String = "C:\ms\misterchefnet\"
            ' Folder where the library looks for or writes the barcode images of the printed slip.
            CBX.PadroesBoleto.PadroesBoletoImpresso.CaminhoImagensCodigoBarras = PastaBase & "Boletos\Imagens\"
            CBX.PadroesBoleto.PadroesBoletoImpresso.ArquivoLogotipo = Logotipo
            CBX.PadroesBoleto.PadroesBoletoImpresso.MargemSuperior = 10
            Dim Item As Object
            ' Add returns the new document late-bound as Object, so the property names set on Item
            ' below are only checked at run time.
            Item = CBX.DocumentosCobranca.Add
            Item.NumeroDocumento = NumeroPedido
            Item.NomeSacado = NomeSacado
            ' The trimmed CNPJ goes into the CPFSacado property, so both kinds of taxpayer ID use
            ' the same field.
            Item.CPFSacado = CNPJSacado.Trim
            Item.EnderecoSacado = EnderecoSacado
            Item.BairroSacado = BairroSacado
            Item.CidadeSacado = CidadeSacado
            Item.EstadoSacado = EstadoSacado
            Item.CepSacado = CEPSacado
            Item.DataDocumento = DataDocumento
            Item.DataVencimento = DataVencimento
            ' The amount is passed as text with two decimal places, so "12.5" becomes 12.50
            ' written with the current culture's separators. Text that is not a number throws and
            ' makes the function return False.
            Item.ValorDocumento = FormatNumber(ValorDocumento, 2)
            'SE não usar layout antigo:
            Item.PadroesBoleto.Demonstrativo = TextoHTMLDemonstrativo
            Item.PadroesBoleto.InstrucoesCaixa = TextoHTMLInstrucoesCaixa
            '----------------------------------------------------------------------------
            If Not GerarRemessa Then
                ' When Impressora is True the slip goes straight to the printer. When it is False
                ' the library's preview is shown first.
                If Impressora = True Then
                    CBX.ImprimeBoletosSemPreview()
                Else
                    CBX.ImprimeBoletos()
                End If
            Else
                Try
                    ' Any error while checking or creating the remittance folder is ignored. The
                    ' write below then runs anyway.
                    If System.IO.Directory.Exists("C:\Ms\Selvatra\Remessas") = False Then
                        System.IO.Directory.CreateDirectory("C:\Ms\Selvatra\Remessas")
                    End If
                Catch ex As Exception
                End Try

                CBX.ArquivoRemessa.Diretorio = "C:\Ms\Selvatra\Remessas"
                ' The file name is built from ProximoNossoNumero as it reads after the document
                ' was added. This lets remittance files from different numbers sit side by side in
                ' the folder.
                CBX.ArquivoRemessa.Arquivo = "Remessa" & CBX.ProximoNossoNumero & ".txt"
                CBX.ArquivoRemessa.Layout = ""
                CBX.GravaArquivoRemessa()
            End If
            ' Only the local reference is released. Nothing else from the library object is used
            ' after this point.
            CBX = Nothing
            Return True
        Catch ex As Exception
            MsgBox(ex.Message)
            Return False
        End Try
    End Function
#Region "Sistema Selvatra"
    ''' <summary>
    ''' Opens the franchise-points reasons form. It goes through the common sequence: save the user,
    ''' optionally ask for a password, check the right, save TemWEB and switch the store, show the
    ''' form, then restore. It returns True only when every restore step succeeds.
    ''' </summary>
    Public Function TelaCadastroMotivosPontosFranquia(ByVal PedeSenha As Boolean, ByVal WebS As Boolean) As Boolean

        UsarCLS.RotinaErro = "TelaCadastroMotivosPontosFranquia"
        Try

            ' The current user is saved first so that VoltaUsuarioLogado can bring it back after a
            ' password prompt has switched user.
            If UsuarioArmazenaLogado() = False Then
                Return False
            End If

            If PedeSenha = True Then

                ' The title string here must match the right name checked below, because both
                ' refer to the same screen.
                If TelaPassword(False, "CADASTRO DE MOTIVOS DE PONTOS DE FRANQUIAS", "Visualizar", True) = False Then
                    Return False
                End If


                ' Runs only after a successful password prompt. Without PedeSenha the access check
                ' uses the user already logged in.
                If UsuarioTrocaLogado() = False Then
                    Return False
                End If
            End If


            ' On denial the saved user is restored before leaving. Exit Function leaves the
            ' Boolean result at its default, False.
            If UsarCLS.ChecaDireitoAcesso("CADASTRO DE MOTIVOS DE PONTOS DE FRANQUIAS", UsarCLS.ConfigUsuarioCodigo, "", 0, 0, 0, 1) = False Then
                MontaMsgBox("Acesso negado!", 3, UsarCLS.paf_nome)
                VoltaUsuarioLogado()
                Exit Function
            End If

            ' Called before TemWEB is overwritten so that VoltaTemOriginalWEB below can restore
            ' it.
            If ValorTemOriginalWEB() = False Then
                Return False
            End If

            UsarCLS.TemWEB = WebS

            If TrocaLojaPadrao() = False Then
                Return False
            End If


            Dim _FormCadastroMotivosPontos As New FRM_Cadastro_Pontos_Franquias

            ' The form's insert, save and delete permissions are the Retorno1 to Retorno3 values
            ' as they stand after the access check and the store switch. Each is converted with
            ' CBool, so values that cannot convert throw into the Catch.
            _FormCadastroMotivosPontos.Inserir = CBool(UsarCLS.Retorno1)
            _FormCadastroMotivosPontos.Gravar = CBool(UsarCLS.Retorno2)
            _FormCadastroMotivosPontos.Excluir = CBool(UsarCLS.Retorno3)

            _FormCadastroMotivosPontos.ShowDialog()
            _FormCadastroMotivosPontos.Dispose()

            ' TrocaLojaPadrao runs again after the form closes, so it is called once around each
            ' side of the dialog.
            If TrocaLojaPadrao() = False Then
                Return False
            End If

            If VoltaTemOriginalWEB() = False Then
                Return False
            End If

            If VoltaUsuarioLogado() = False Then
                Return False
            End If

            Return True

        Catch ex As Exception
            ' Errors are shown and logged under the routine name set above. The function then
            ' returns False by default.
            UsarCLS.MontaMsgErro(ex.Message, True)
            UsarCLS.MontaInsertErro(ex.Message)
        End Try
    End Function

    ''' <summary>
    ''' Opens the franchise-points entry form with the same save, authenticate, check, show and
    ''' restore sequence as the reasons form. Only the right name and the form type differ.
    ''' </summary>
    Public Function TelaLancamentoPontosFranquias(ByVal PedeSenha As Boolean, ByVal WebS As Boolean) As Boolean

        UsarCLS.RotinaErro = "TelaLancamentoPontosFranquias"
        Try

            If UsuarioArmazenaLogado() = False Then
                Return False
            End If
            If PedeSenha = True Then

                If TelaPassword(False, "RELAÇÃO DE PONTOS DE FRANQUIAS", "Visualizar", True) = False Then
                    Return False
                End If


                If UsuarioTrocaLogado() = False Then
                    Return False
                End If
            End If


            ' A failed check restores the user and returns False through Exit Function. The WEB
            ' and store steps are never reached on this path.
            If UsarCLS.ChecaDireitoAcesso("RELAÇÃO DE PONTOS DE FRANQUIAS", UsarCLS.ConfigUsuarioCodigo, "", 0, 0, 0, 1) = False Then
                MontaMsgBox("Acesso negado!", 3, UsarCLS.paf_nome)
                VoltaUsuarioLogado()
                Exit Function
            End If

            If ValorTemOriginalWEB() = False Then
                Return False
            End If

            UsarCLS.TemWEB = WebS

            If TrocaLojaPadrao() = False Then
                Return False
            End If


            ' The form receives its three permission flags from UsarCLS.Retorno1 to Retorno3
            ' before it is shown modally. It is disposed right after it closes.
            Dim _FormLancamentoPontos As New FRM_Lancamento_Pontos_Franquia
            _FormLancamentoPontos.Inserir = CBool(UsarCLS.Retorno1)
            _FormLancamentoPontos.Gravar = CBool(UsarCLS.Retorno2)
            _FormLancamentoPontos.Excluir = CBool(UsarCLS.Retorno3)

            _FormLancamentoPontos.ShowDialog()
            _FormLancamentoPontos.Dispose()

            If TrocaLojaPadrao() = False Then
                Return False
            End If

            If VoltaTemOriginalWEB() = False Then
                Return False
            End If

            If VoltaUsuarioLogado() = False Then
                Return False
            End If

            Return True

        Catch ex As Exception
            UsarCLS.MontaMsgErro(ex.Message, True)
            UsarCLS.MontaInsertErro(ex.Message)
        End Try
    End Function
#End Region

#Region "Delivery"

    ''' <summary>
    ''' Opens the street and postal code registry with the common sequence. Servico takes the role
    ''' of WebS, and CloseFinalArz is passed straight to the form.
    ''' </summary>
    Public Function TelaCadastroRuasCEP(ByVal Password As Boolean, ByVal Servico As Boolean, ByVal CloseFinalArz As Boolean) As Boolean

        UsarCLS.RotinaErro = "TelaCadastroRuasCEP"
        Try
            If UsuarioArmazenaLogado() = False Then
                Return False
            End If

            If Password = True Then

                If TelaPassword(False, "CADASTRO DE RUAS E CEP", "Visualizar", True) = False Then
                    Return False
                End If

                If UsuarioTrocaLogado() = False Then
                    Return False
                End If
            End If


            ' The right name must match the password prompt title so that both refer to the same
            ' screen.
            If UsarCLS.ChecaDireitoAcesso("CADASTRO DE RUAS E CEP", UsarCLS.ConfigUsuarioCodigo, "", 0, 0, 0, 1) = False Then
                MontaMsgBox("Acesso negado!", 3, UsarCLS.paf_nome)
                VoltaUsuarioLogado()
                Exit Function
            End If

            If ValorTemOriginalWEB() = False Then
                Return False
            End If

            UsarCLS.TemWEB = Servico

            If TrocaLojaPadrao() = False Then
                Return False
            End If


            Dim _FormCadastroRuas As New FRM_Cadastro_Ruas

            _FormCadastroRuas.Inserir = CBool(UsarCLS.Retorno1)
            _FormCadastroRuas.Gravar = CBool(UsarCLS.Retorno2)
            _FormCadastroRuas.Excluir = CBool(UsarCLS.Retorno3)
            ' The form receives the caller's CloseFinalArz unchanged. This routine does not read
            ' it anywhere else.
            _FormCadastroRuas.CloseFinalArz = CloseFinalArz

            _FormCadastroRuas.ShowDialog()
            _FormCadastroRuas.Dispose()

            If TrocaLojaPadrao() = False Then
                Return False
            End If

            If VoltaTemOriginalWEB() = False Then
                Return False
            End If


            If VoltaUsuarioLogado() = False Then
                Return False
            End If

            Return True

        Catch ex As Exception
            UsarCLS.MontaMsgErro(ex.Message, True)
            UsarCLS.MontaInsertErro(ex.Message)
        End Try
    End Function

    ''' <summary>
    ''' Shows the street search form, pre-filled with a street and a city, and passes the chosen
    ''' text back through UsarCLS.Retorno1. Unlike the other screens it does no login or permission
    ''' step.
    ''' </summary>
    Public Function TelaPesquisaRuaCEP(ByVal Retaguarda As Boolean, ByVal Rua As String, ByVal Cidade As String) As Boolean

        UsarCLS.RotinaErro = "TelaPesquisaRuaCEP"
        Try


            Dim _FormPesquisaRuaCEP As New FRM_Busca_Ruas
            _FormPesquisaRuaCEP.Retaguarda = Retaguarda
            _FormPesquisaRuaCEP.Rua_Inicial = Rua
            _FormPesquisaRuaCEP.Cidade_Inicial = Cidade

            _FormPesquisaRuaCEP.ShowDialog()

            ' An empty selection returns False and leaves Retorno1 untouched, so callers must
            ' check the result before reading it.
            If _FormPesquisaRuaCEP.TextoSelecionado = "" Then
                Return False
            End If

            ' Callers read the selected street text from this shared slot after a True result.
            UsarCLS.Retorno1 = _FormPesquisaRuaCEP.TextoSelecionado

            Return True

        Catch ex As Exception
            UsarCLS.MontaMsgErro(ex.Message, True)
            UsarCLS.MontaInsertErro(ex.Message)
        End Try
    End Function

#End Region

#Region "SEGURANCA MISTERCHEF"

    ''' <summary>
    ''' Clears the shared store selection: the selection text and every element of LojasEscolhidas,
    ''' which keeps its length. Any exception, such as an array that was never created, is
    ''' swallowed.
    ''' </summary>
    Public Sub ArrayLojaZera()

        Try

            TextoSelecaoLojas = Nullo
            System.Array.Clear(LojasEscolhidas, 0, LojasEscolhidas.Length)
        Catch ex As Exception
        End Try
    End Sub


    ''' <summary>
    ''' Shows the store picker and returns True when the form has left a non-empty
    ''' TextoSelecaoLojas. The chosen stores are read from that shared text and from
    ''' LojasEscolhidas, not from the return value.
    ''' </summary>
    Public Function TelaEscolheLoja(ByVal WHERE As String, ByVal Tickado As Boolean) As Boolean
        'controle de array que escolhe as lojas a pesquisar

        ArrayLojaZera()

        ' Because ArrayLojaZera ran first, a picker closed without a choice leaves the text empty
        ' and the result False.
        Try
            Dim _TelaEscolherLojas As New FRM_Escolhe_Lojas
            ' Tickado is passed to the form's arzTudo, and WHERE is passed unchanged as a filter
            ' text.
            _TelaEscolherLojas.arzTudo = Tickado
            _TelaEscolherLojas.WHERE = WHERE
            _TelaEscolherLojas.ShowDialog()

            ' Only the text is tested. The array is not looked at here.
            If Not TextoSelecaoLojas = "" Then
                Return True
            End If

            Return False
        Catch ex As Exception
            MsgBox(ex.Message)
        End Try
    End Function

#End Region

#Region "DELIVERY"

    ''' <summary>
    ''' Opens the product price adjustment form with the common sequence. Unlike the other screens,
    ''' it does not pass the Retorno1 to Retorno3 permissions to the form, and it reports errors
    ''' with a plain message box without logging them.
    ''' </summary>
    Public Function TelaReajustePrecoProduto(ByVal PedeSenha As Boolean, ByVal WebS As Boolean) As Boolean

        UsarCLS.RotinaErro = "TelaReajustePrecoProduto"
        Try

            If UsuarioArmazenaLogado() = False Then
                Return False
            End If

            If PedeSenha = True Then

                If TelaPassword(False, "REAJUSTE DE PREÇO DOS PRODUTOS", "Visualizar", True) = False Then
                    Return False
                End If


                If UsuarioTrocaLogado() = False Then
                    Return False
                End If
            End If


            If UsarCLS.ChecaDireitoAcesso("REAJUSTE DE PREÇO DOS PRODUTOS", UsarCLS.ConfigUsuarioCodigo, "", 0, 0, 0, 1) = False Then
                MontaMsgBox("Acesso negado!", 3, UsarCLS.paf_nome)
                VoltaUsuarioLogado()
                Exit Function
            End If

            If ValorTemOriginalWEB() = False Then
                Return False
            End If

            UsarCLS.TemWEB = WebS

            If TrocaLojaPadrao() = False Then
                Return False
            End If

            Dim _FormAjustePreco As New FRM_Ajuste_Preco_Produto

            _FormAjustePreco.ShowDialog()
            _FormAjustePreco.Dispose()

            If TrocaLojaPadrao() = False Then
                Return False
            End If

            If VoltaTemOriginalWEB() = False Then
                Return False
            End If


            If VoltaUsuarioLogado() = False Then
                Return False
            End If

            Return True

        Catch ex As Exception
            MsgBox(ex.Message)
        End Try
    End Function

#End Region

#Region "Terminal Server"

    '***************************TERMINAL SERVER**********************************
    Public Function terminalServer(ByVal StringConnR As String) As Boolean

        ' Runs the license checks in a fixed order and returns False at the first failed query or
        ' the first limit that is exceeded. Returning early skips every later check. Within each
        ' check, the count query has to run first because the comparison reads the result it
        ' leaves in UsarCLS.Retorno1.
        Try
            '-----------criterio 1---------------------
            'não permite terminal abaixo do permitido
            If Not UsarCLS.CampoOptional(StringConnR, "select * from [terminal server] where [terminal] < " & crtNumero(UsarCLS.CaixaNumero), False, True, "Terminal", _
                "", "", "", "", "", "", "", "", "", "", _
                "", "", "", "", "", "", "", "", "", "", _
                "", "", "", "", "", "", "", "", "", "", _
                "", "", "", "", "", "", "", "", "", "", _
                "", "", "", "", "", "", "", "", "", "", _
                "", "", "", "", "", "", "", "", "") Then
                ' A failed query ends the whole check with False.
                Return False
            End If

            ' Any nonzero value left in Retorno1 by the query above counts as finding rows below
            ' the lowest allowed terminal number, CaixaNumero. Those rows are then deleted.
            If Not Util.Numero.c_double(UsarCLS.Retorno1) = 0 Then
                If Not UsarCLS.QueryExecuteBD(StringConnR, "delete from [terminal server] where [terminal] < " & crtNumero(UsarCLS.CaixaNumero), False) Then
                    Return False
                Else
                    ' The message is shown only after a successful delete. A failed delete returns
                    ' False without it.
                    MsgBox("Os Terminais com numeração abaixo do permitido foram deletados do cadastro !", MsgBoxStyle.Exclamation, UsarCLS.paf_nome)
                End If
            End If

            '----------criterio 2-----------------------
            'esse criterio deleta os terminais com numero maior que o possivel
            If Not UsarCLS.CampoOptional(StringConnR, "select * from [terminal server] where [terminal] >= " & crtNumero(Util.Numero.c_double(UsarCLS.CaixaNumero) + Util.Numero.c_double(Licenca_TerminalServer)), False, True, "Terminal", _
                "", "", "", "", "", "", "", "", "", "", _
                "", "", "", "", "", "", "", "", "", "", _
                "", "", "", "", "", "", "", "", "", "", _
                "", "", "", "", "", "", "", "", "", "", _
                "", "", "", "", "", "", "", "", "", "", _
                "", "", "", "", "", "", "", "", "") Then
                ' The allowed terminals run from CaixaNumero up to CaixaNumero +
                ' Licenca_TerminalServer - 1. With CaixaNumero 10 and a license of 3, terminals
                ' 10, 11 and 12 stay and 13 and above are removed.
                Return False
            End If

            If Not Util.Numero.c_double(UsarCLS.Retorno1) = 0 Then
                If Not UsarCLS.QueryExecuteBD(StringConnR, "delete from [terminal server] where [terminal] >= " & Util.Numero.c_double(UsarCLS.CaixaNumero) + Util.Numero.c_double(Licenca_TerminalServer), False) Then
                    Return False
                Else
                    MsgBox("Os terminais com numeração acima do permitido foram deletados do cadastro !", MsgBoxStyle.Exclamation, UsarCLS.paf_nome)
                End If
            End If

            '-----------------------criterio 3---------------------------------------------
            If Not UsarCLS.CampoOptional(StringConnR, "select count([terminal]) as [vendas] from [terminal server] where [balcão nfd] = 1 or [balcão ecf] = 1 or [mesa nfd] = 1 or [mesa ecf] = 1 or [cartão nfd] = 1 or [cartão ecf] = 1 or [entega nfd] = 1 or [entrega ecf] = 1 or [touch nfd] = 1 or [touch ecf] = 1", False, True, "vendas", _
                "", "", "", "", "", "", "", "", "", "", _
                "", "", "", "", "", "", "", "", "", "", _
                "", "", "", "", "", "", "", "", "", "", _
                "", "", "", "", "", "", "", "", "", "", _
                "", "", "", "", "", "", "", "", "", "", _
                "", "", "", "", "", "", "", "", "") Then
                Return False
            End If

            ' The count covers terminals with any sales mode set, NFD or ECF. When it is above
            ' Licenca_Vendas, terminalZeraCaixa is called and Exit Function returns False, so no
            ' later check runs.
            If Util.Numero.c_double(UsarCLS.Retorno1) > Util.Numero.c_double(Licenca_Vendas) Then
                MsgBox("O numero de licenças de caixa cadastradas para terminal server é maior que o permitido !", MsgBoxStyle.Exclamation, UsarCLS.paf_nome)
                terminalZeraCaixa(StringConnR)
                Exit Function
            End If

            ' getPed chooses which set of checks runs. When it is True only the NFD modes are
            ' checked. When it is False the office and gatekeeper quantities and the ECF, entry
            ' terminal and NFe modes are checked. Both paths then check loyalty and monitoring.
            If getPed() Then

                '---------------------------VENDAS NFD'S---------------------------------------------
                If Not terminalConta(StringConnR, "balcão nfd", Licenca_BalcaoNFD) Then
                    Return False
                End If

                If Not terminalConta(StringConnR, "mesa nfd", Licenca_MesaNFD) Then
                    Return False
                End If

                If Not terminalConta(StringConnR, "cartão nfd", Licenca_CartaoNFD) Then
                    Return False
                End If
                ' The column name is spelled "entega nfd" here and in the count query above, so
                ' the call has to keep that spelling to reach the same column.
                If Not terminalConta(StringConnR, "entega nfd", Licenca_EntregaNFD) Then
                    Return False
                End If

                If Not terminalConta(StringConnR, "touch nfd", Licenca_TouchNFD) Then
                    Return False
                End If

            Else

                '-------TESTE SE A QUANTIDADE DE OFFICES PERMITIDOS NÃO ESTA NO LIMITE OU ACIMA---------
                If Not UsarCLS.CampoOptional(StringConnR, "select count([terminal]) as [office] from [terminal server] where [office] = 1", False, True, "office", _
                    "", "", "", "", "", "", "", "", "", "", _
                    "", "", "", "", "", "", "", "", "", "", _
                    "", "", "", "", "", "", "", "", "", "", _
                    "", "", "", "", "", "", "", "", "", "", _
                    "", "", "", "", "", "", "", "", "", "", _
                    "", "", "", "", "", "", "", "", "") Then
                    Return False
                End If
                ' Office and gatekeeper are compared as quantities. When a count is above its
                ' license, that whole column is zeroed through terminalZera and the function
                ' returns False.
                If Util.Numero.c_double(UsarCLS.Retorno1) > Util.Numero.c_double(Licenca_Office_QTDE) Then
                    MsgBox("O numero de licenças office cadastradas para terminal server é maior que o permitido !", MsgBoxStyle.Exclamation, UsarCLS.paf_nome)
                    terminalZera(StringConnR, "Office")
                    Exit Function
                End If

                If Not UsarCLS.CampoOptional(StringConnR, "select count([terminal]) as [Portaria] from [terminal server] where [Portaria] = 1", False, True, "Portaria", _
                    "", "", "", "", "", "", "", "", "", "", _
                    "", "", "", "", "", "", "", "", "", "", _
                    "", "", "", "", "", "", "", "", "", "", _
                    "", "", "", "", "", "", "", "", "", "", _
                    "", "", "", "", "", "", "", "", "", "", _
                    "", "", "", "", "", "", "", "", "") Then
                    Return False
                End If

                If Util.Numero.c_double(UsarCLS.Retorno1) > Util.Numero.c_double(Licenca_Portaria_Quantidade) Then
                    MsgBox("O número de licenças de Portaria cadastradas para terminal server é maior que o permitido !", MsgBoxStyle.Exclamation, UsarCLS.paf_nome)
                    terminalZera(StringConnR, "Portaria")
                    Exit Function
                End If

                '-----------------------------------VENDAS ECF---------------------------------------------
                If Not terminalConta(StringConnR, "balcão ecf", Licenca_BalcaoECF) Then
                    Return False
                End If

                If Not terminalConta(StringConnR, "mesa ecf", Licenca_MesaECF) Then
                    Return False
                End If

                If Not terminalConta(StringConnR, "cartão ecf", Licenca_CartaoECF) Then
                    Return False
                End If

                If Not terminalConta(StringConnR, "entrega ecf", Licenca_EntregaECF) Then
                    Return False
                End If

                If Not terminalConta(StringConnR, "touch ecf", Licenca_TouchECF) Then
                    Return False
                End If

                If Not terminalConta(StringConnR, "Terminal de Lançamento", Licenca_Terminal_Lancamento_QTDE) Then
                    Return False
                End If

                If Not terminalConta(StringConnR, "nfe", Licenca_Quantidade_NFe) Then
                    Return False
                End If
            End If

            ' These two checks run on both paths of the getPed branch.
            If Not terminalConta(StringConnR, "fidelidade", Licenca_Fidelidade_QTDE) Then
                Return False
            End If

            If Not terminalConta(StringConnR, "monitoramento", Licenca_Monitoramento_QTDE) Then
                Return False
            End If

            Return True
        Catch ex As Exception
            MsgBox(ex.Message)
        End Try
    End Function

    ''' <summary>
    ''' Counts the terminals that have a column set to 1 and compares the count with an on or off
    ''' license. When the license is False and at least one terminal uses the column, the column is
    ''' cleared for every terminal and the function returns False. When the license is True any
    ''' count passes.
    ''' </summary>
    Public Function terminalConta(ByVal StringConnR As String, ByVal campo As String, ByVal nomeLicenca As Boolean) As Boolean
        Try

            ' The column name is placed into the SQL both as the alias and as the filtered column.
            ' CampoOptional is then given the same name to read, so the alias and the name must
            ' stay the same.
            If Not UsarCLS.CampoOptional(StringConnR, "select count([terminal]) as [" & campo & "] from [terminal server] where [" & campo & "] = 1", False, True, campo, _
                "", "", "", "", "", "", "", "", "", "", _
                "", "", "", "", "", "", "", "", "", "", _
                "", "", "", "", "", "", "", "", "", "", _
                "", "", "", "", "", "", "", "", "", "", _
                "", "", "", "", "", "", "", "", "", "", _
                "", "", "", "", "", "", "", "", "") Then
                Return False
            End If

            ' "And" evaluates both sides. With a count of 2 and a license of False, the condition
            ' is True and the column is zeroed. With a license of True it is False whatever the
            ' count.
            If Util.Numero.c_double(UsarCLS.Retorno1) > 0 And Not nomeLicenca Then
                MsgBox("O numero de licenças " & campo & " cadastradas para terminal server é maior que o permitido !", MsgBoxStyle.Exclamation, UsarCLS.paf_nome)
                ' The result of terminalZera is ignored. Exit Function returns False either way.
                terminalZera(StringConnR, campo)
                Exit Function
            End If

            Return True
        Catch ex As Exception
            MsgBox(ex.Message)
        End Try
    End Function

    ''' <summary>
    ''' Sets the named column to 0 on every row of [terminal server], with no WHERE clause, and then
    ''' tells the user the licenses were reset. It returns False if the update fails and nothing
    ''' after an exception, which also gives False.
    ''' </summary>
    Public Function terminalZera(ByVal StringConnR As String, ByVal campo As String) As Boolean

        Try

            If Not UsarCLS.QueryExecuteBD(StringConnR, "update [terminal server] set [" & campo & "] = 0", False) Then
                Return False
            End If

            MsgBox("O número de licenças " & campo & " foi zerado, se necessário cadastre novamente !", MsgBoxStyle.Exclamation, UsarCLS.paf_nome)

            Return True
        Catch ex As Exception
            MsgBox(ex.Message)
        End Try
    End Function

#End Region

End Module
