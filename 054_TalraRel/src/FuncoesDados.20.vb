' Opens the program's management screens behind a shared guard sequence, records commission
' payments per attendant, fills report selector controls from the database, and draws the header
' and footer of printed reports. Most screen functions call UsuarioArmazenaLogado, optionally ask
' for a password and switch user, check access rights, override Config.TemWEB, call
' TrocaLojaPadrao, show the form modally, and then undo those steps in reverse order. The report
' fields Figura, TituloRelatorio and the two date strings are module-level state read each time
' the header-area event fires, so they must be set before a report is printed.
' Licenca_Multilojas_QTDE limits how many stores the store list query returns.
Imports ClassesMisterChefNet
Imports ClassesMisterChefNet.Configuracoes

Partial Public Module FuncoesDados

#Region "Declarando Propriedades"
    ''' <summary>
    ''' Image drawn in the report header through CreatePageHeader, and by CreateTable when ComFigura
    ''' is True; CreateTable reads its Width and Height, so it must be assigned before such a table
    ''' is built.
    ''' </summary>
    Public Figura As Bitmap
    ''' <summary>
    ''' Title passed to CreatePageHeader on every header-area event, so it must hold the current
    ''' report's title before printing starts.
    ''' </summary>
    Public TituloRelatorio As String
    ''' <summary>
    ''' Passed unchanged as the first argument of CreatePageHeader; arzDataDoisRelatorio goes as the
    ''' second.
    ''' </summary>
    Public arzDataUmRelatorio As String
    Public arzDataDoisRelatorio As String
    ''' <summary>
    ''' Concatenated as the TOP count in CarregaLojasRelatorios; a value of 3 yields "SELECT Top 3
    ''' ...", so at most three of the user's stores are listed, and 0 lists none.
    ''' </summary>
    Public Licenca_Multilojas_QTDE As Integer
#End Region

#Region "Conversaão dos Modulos - (Menus/Telas) |NEW|"
    ''' <summary>
    ''' Returns True only when every guard passes, the form closes and all three restore calls
    ''' succeed; an exception shows its message and the function ends with the default False. The
    ''' NFe_ parameters are copied into the form's arz properties before it opens.
    ''' </summary>
    Public Function TelaCadastroProdutos(ByVal arzPWD As Boolean, Optional ByVal TemWEB As Boolean = False, Optional ByVal NFe_NewRowNFe As Boolean = False, Optional ByVal NFe_CodigoProdutoNF As String = "", Optional ByVal NFe_NomeProdutoNF As String = "", Optional ByVal NFe_NomeFornecedorNF As String = "", Optional ByVal NFe_CodFornecedorNF As String = "", Optional ByVal NFe_UnCompra As String = "") As Boolean
        Try

            ' Runs before the password step so that the later VoltaUsuarioLogado calls pair with
            ' it on the exits that follow.
            If UsuarioArmazenaLogado() = False Then
                Return False
            End If

            ' When a password is asked for, a cancelled prompt or a failed user switch returns at
            ' once, before any restore call.
            If arzPWD = True Then
                If TelaPassword(False, "CADASTRO DE PRODUTOS", "Visualizar", True) = False Then
                    Return False
                End If
                If UsuarioTrocaLogado() = False Then
                    Return False
                End If
            End If

            ' The access check uses Config.ConfigUsuarioCodigo after the possible switch, so the
            ' rights checked belong to whoever typed the password; on refusal only the user is
            ' restored, since the web flag and store are still untouched.
            If ComCLS.acessoConfirma("CADASTRO DE PRODUTOS", Configuracoes.Config.ConfigUsuarioCodigo, "", 0, 0, 0, 1, True) = False Then
                VoltaUsuarioLogado()
                Return False
            End If

            ' ValorTemOriginalWEB must succeed before TemWEB is overwritten, and
            ' VoltaTemOriginalWEB after the form pairs with it.
            If ValorTemOriginalWEB() = True Then
                Configuracoes.Config.TemWEB = TemWEB
            Else
                Return False
            End If

            ' A failure here restores the web flag and the user, in the reverse of the order they
            ' were changed.
            If TrocaLojaPadrao() = False Then
                VoltaTemOriginalWEB()
                VoltaUsuarioLogado()
                Return False
            End If

            Dim FrmCadastroProdutos As New FRM_Cadastro_Produtos_Servicos()
            FrmCadastroProdutos.arzNewRowNFe = NFe_NewRowNFe
            FrmCadastroProdutos.arzCodigoRefNFe = NFe_CodigoProdutoNF
            FrmCadastroProdutos.arzNomeProdutoNfe = NFe_NomeProdutoNF
            FrmCadastroProdutos.arzFornecedorNFe = NFe_NomeFornecedorNF
            FrmCadastroProdutos.arzCodFornecedorNFe = NFe_CodFornecedorNF
            FrmCadastroProdutos.arzUnCompra = NFe_UnCompra
            ' Retorno1 to Retorno3 are read right after the access check and handed to the form as
            ' its insere, altera and deleta properties.
            FrmCadastroProdutos.insere = ComCLS.Retorno1
            FrmCadastroProdutos.altera = ComCLS.Retorno2
            FrmCadastroProdutos.deleta = ComCLS.Retorno3
            ' ShowDialog blocks until the form closes, so the restore steps below run only after
            ' the user leaves the screen.
            FrmCadastroProdutos.ShowDialog()
            FrmCadastroProdutos.Dispose()

            ' Restores in the order store, web flag, user; the first failure returns False and
            ' skips the restores after it.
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
    ''' <summary>
    ''' Follows the same sequence as TelaCadastroProdutos without the NFe values or the Retorno
    ''' properties; here a TrocaLojaPadrao failure before the form returns without calling any
    ''' restore function.
    ''' </summary>
    Public Function TelaOrdenacaoProdutos(ByVal arzPWD As Boolean, ByVal TemWEB As Boolean) As Boolean
        Try

            If UsuarioArmazenaLogado() = False Then
                Return False
            End If

            If arzPWD = True Then
                If TelaPassword(False, "ORDENACAO PRODUTOS TOUCH", "Visualizar", True) = False Then
                    Return False
                End If
                If UsuarioTrocaLogado() = False Then
                    Return False
                End If
            End If

            If ComCLS.acessoConfirma("ORDENACAO PRODUTOS TOUCH", Configuracoes.Config.ConfigUsuarioCodigo, "", 0, 0, 0, 1, True) = False Then
                VoltaUsuarioLogado()
                Return False
            End If

            If ValorTemOriginalWEB() = True Then
                Configuracoes.Config.TemWEB = TemWEB
            Else
                Return False
            End If

            If TrocaLojaPadrao() = False Then
                Return False
            End If

            Dim OrdenaProdutosTouch As New Frm_Ordenacao_Produtos_Toch()
            OrdenaProdutosTouch.ShowDialog()
            OrdenaProdutosTouch.Dispose()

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
    ''' <summary>
    ''' Uses ChecaDireitoAcesso instead of acessoConfirma and shows its own denial message; TemWEB
    ''' is never changed, so only the user and the store are switched and restored.
    ''' </summary>
    Public Function TelaTEFADM(ByVal Password As Boolean) As Boolean
        Try
            If UsuarioArmazenaLogado() = False Then
                Return False
            End If

            If Password = True Then
                If TelaPassword(False, "FUNÇÕES ADMINISTRATIVAS", "Visualizar", True) = False Then
                    Return False
                End If
                If UsuarioTrocaLogado() = False Then
                    Return False
                End If
            End If

            If ComCLS.ChecaDireitoAcesso("FUNÇÕES ADMINISTRATIVAS", Configuracoes.Config.ConfigUsuarioCodigo, "", 0, 0, 0, 1) = False Then
                VoltaUsuarioLogado()
                MsgBox("Acesso negado !", vbExclamation, Configuracoes.Config.paf_nome)
                ' Exit Function leaves the function's default False as the result.
                Exit Function
            End If

            If TrocaLojaPadrao() = False Then
                Return False
            End If

            Dim TEFADMUSER As New FRM_TEF_ADM()
            TEFADMUSER.ShowDialog()
            TEFADMUSER.Dispose()

            If TrocaLojaPadrao() = False Then
                Return False
            End If

            If VoltaUsuarioLogado() = False Then
                Return False
            End If

            Return True
        Catch ex As Exception
            ClassesMisterChefNet.ClasseFuncoesGerais.MontaMsgErro(ex.Message, True)
            ClassesMisterChefNet.ClasseFuncoesGerais.MontaInsertErro(ex.Message)
        End Try
    End Function
    ''' <summary>
    ''' Same flow as TelaCadastroProdutos with ChecaDireitoAcesso and its own denial message; WebS
    ''' defaults to False, so a call without it sets Config.TemWEB to False while the form is open.
    ''' </summary>
    Public Function TelaCadastroTickets(ByVal PedeSenha As Boolean, Optional ByVal WebS As Boolean = False) As Boolean
        Try
            If UsuarioArmazenaLogado() = False Then
                Return False
            End If

            If PedeSenha = True Then
                If TelaPassword(False, "CADASTRO DE TICKETS", "Visualizar", True) = False Then
                    Return False
                End If
                If UsuarioTrocaLogado() = False Then
                    Return False
                End If
            End If

            If ComCLS.ChecaDireitoAcesso("CADASTRO DE TICKETS", Configuracoes.Config.ConfigUsuarioCodigo, "", 0, 0, 0, 1) = False Then
                VoltaUsuarioLogado()
                MontaMsgBox("Acesso negado!", 3, Configuracoes.Config.paf_nome)
                Exit Function
            End If

            If ValorTemOriginalWEB() = True Then
                Configuracoes.Config.TemWEB = WebS
            Else
                Return False
            End If

            If TrocaLojaPadrao() = False Then
                Return False
            End If

            Dim FRM_TICKETS As New FRM_Cadastro_Tickets()
            FRM_TICKETS.Inserir = ComCLS.Retorno1
            FRM_TICKETS.Gravar = ComCLS.Retorno2
            FRM_TICKETS.Excluir = ComCLS.Retorno3
            FRM_TICKETS.ShowDialog()
            FRM_TICKETS.Dispose()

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
            ClassesMisterChefNet.ClasseFuncoesGerais.MontaMsgErro(ex.Message, True)
            ClassesMisterChefNet.ClasseFuncoesGerais.MontaInsertErro(ex.Message)
        End Try
    End Function
    ''' <summary>
    ''' Same flow as TelaCadastroTickets, except that the denial message is shown before the user is
    ''' restored, and WebS must always be given.
    ''' </summary>
    Public Function TelaCadastroIntegracaoPedidosOnline(ByVal PedeSenha As Boolean, ByVal WebS As Boolean) As Boolean
        Try
            If UsuarioArmazenaLogado() = False Then
                Return False
            End If

            If PedeSenha = True Then
                If TelaPassword(False, "CADASTRO DE INTEGRACAO DE PEDIDOS ONLINE", "Visualizar", True) = False Then
                    Return False
                End If
                If UsuarioTrocaLogado() = False Then
                    Return False
                End If
            End If

            If ComCLS.ChecaDireitoAcesso("CADASTRO DE INTEGRACAO DE PEDIDOS ONLINE", Configuracoes.Config.ConfigUsuarioCodigo, "", 0, 0, 0, 1) = False Then
                MontaMsgBox("Acesso negado!", 3, Configuracoes.Config.paf_nome)
                VoltaUsuarioLogado()
                Exit Function
            End If

            If ValorTemOriginalWEB() = True Then
                Configuracoes.Config.TemWEB = WebS
            Else
                Return False
            End If

            If TrocaLojaPadrao() = False Then
                Return False
            End If

            Dim FORM_INTEGRACAO_PEDIDOS As New FRM_Cadastro_Integracao_PedidosOnline()
            FORM_INTEGRACAO_PEDIDOS.Inserir = ComCLS.Retorno1
            FORM_INTEGRACAO_PEDIDOS.Gravar = ComCLS.Retorno2
            FORM_INTEGRACAO_PEDIDOS.Excluir = ComCLS.Retorno3
            FORM_INTEGRACAO_PEDIDOS.ShowDialog()
            FORM_INTEGRACAO_PEDIDOS.Dispose()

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
            ClassesMisterChefNet.ClasseFuncoesGerais.MontaMsgErro(ex.Message, True)
            ClassesMisterChefNet.ClasseFuncoesGerais.MontaInsertErro(ex.Message)
        End Try
    End Function
    ''' <summary>
    ''' Skips storing, switching and restoring the user: the access check runs under whoever is
    ''' currently logged in. Codigo and Funcionario fill the form's label and text box, and Perfil
    ''' only changes the group box caption between " Perfil" and " Funcionário"; both branches show
    ''' the same dialog.
    ''' </summary>
    Public Function TelaControleAcesso(ByVal Codigo As String, ByVal Funcionario As String, ByVal Perfil As Boolean) As Boolean
        Try
            If ComCLS.acessoConfirma("CONTROLE DE ACESSO", Configuracoes.Config.ConfigUsuarioCodigo, Nothing, 0, 0, 0, 1, True) = False Then
                Return False
            End If

            Dim TelaControl As New FRM_Controle_Acesso()
            TelaControl.lblCodigoFuncionario.Text = Codigo
            TelaControl.txtNomeFuncionario.Text = Funcionario
            If Perfil = True Then
                TelaControl.gbox1.Text = " Perfil"
                TelaControl.ShowDialog()
            Else
                TelaControl.gbox1.Text = " Funcionário"
                TelaControl.ShowDialog()
            End If
            TelaControl.Dispose()
            Return True
        Catch ex As Exception
            MsgBox(ex.Message)
        End Try
    End Function
    ''' <summary>
    ''' Inserts one commission payment per attendant row returned by the stored procedure; True
    ''' means every insert succeeded or there was nothing to do.
    ''' </summary>
    Public Function ComissaoProcuraDivisao(ByVal Mesa As String, ByVal Comissao As Decimal, ByVal Repique As Boolean, Optional ByVal guidnf As String = Nothing, Optional ByVal guidVendaGravar As String = Nothing, Optional ByVal cancelamento As Boolean = False) As Boolean
        Try

            ' A zero commission needs no database work unless the current sale form is ENTREGA;
            ' UCase makes that test case-insensitive, so Comissao 0 with FrmVenda "Mesa" returns
            ' True at once.
            If Comissao = 0 And UCase(ComCLS.FrmVenda) <> "ENTREGA" Then
                Return True
            End If
            Dim CONEXAO_POPULA_COMISSOES As New SqlClient.SqlConnection(Configuracoes.Config.ConexaoDados)
            Try
                CONEXAO_POPULA_COMISSOES.Open()
                Dim TipoAtend As String, CommLoop As Integer = 0
                ' A Repique call always queries the ENTREGA attendant list, whatever the current
                ' sale form is.
                If Repique = False Then
                    TipoAtend = ComCLS.FrmVenda
                Else
                    TipoAtend = "ENTREGA"
                End If
                ' Mesa is sent as a parameter, while the attendance type is concatenated into the
                ' command text after Formata_Texto_Dados.
                Dim cmdFindComm As New SqlClient.SqlCommand("Execute ComissoesSelecionaListaAtendentesPercentual @Mesa," & Formata_Texto_Dados(TipoAtend), CONEXAO_POPULA_COMISSOES)
                cmdFindComm.Parameters.AddWithValue("@Mesa", Mesa)
                Dim DATAREADER_FindComm As SqlClient.SqlDataReader = cmdFindComm.ExecuteReader
                If DATAREADER_FindComm.HasRows = True Then
                    Do While DATAREADER_FindComm.Read = True

                        ' Rows without an attendant are skipped. The amount is column 1 as-is for
                        ' PedidoVenda and column 1 times Comissao otherwise, so 0.5 and 20 give
                        ' 10, which is converted to a string along with Now() before the insert on
                        ' the local connection.
                        If IsDBNull(DATAREADER_FindComm("Garçom")) = False Then
                            If ComCLS.ComissaoPagamentoInsert(ClassesMisterChefNet.Configuracoes.Config.ConexaoDadosLocal, ComCLS.FrmVenda, CType(DATAREADER_FindComm("Garçom"), String), CType(Now(), String), Configuracoes.Config.CupomPgto, CType(IIf(TipoAtend = "PedidoVenda", DATAREADER_FindComm(1), DATAREADER_FindComm(1) * Comissao), String), Configuracoes.Config.ConfigUsuarioNome, Repique, Mesa, False, guidnf, guidVendaGravar, cancelamento) = False Then
                                ' The first failed insert stops the loop; rows already inserted
                                ' stay, and the Finally still closes the connection.
                                Return False
                            End If
                        End If

                    Loop
                End If

            Catch ex As Exception
                ' A database error shows its message, and Exit Function returns False.
                MsgBox(ex.Message)
                Exit Function
            Finally
                CONEXAO_POPULA_COMISSOES.Close()
            End Try

            Return True
        Catch ex As Exception
            MsgBox(ex.Message)
        End Try
    End Function
    ''' <summary>
    ''' Clears the module flag PedidoRecebidoOk before opening the payment form, so the result is
    ''' True only if something running while the form is open sets the flag back to True.
    ''' </summary>
    Public Function TelaPagamentoConta(ByVal Controle As String, ByVal Multiplo As Boolean) As Boolean
        Try
            PedidoRecebidoOk = False
            Dim FrmPagamentoConta As New FRM_Pagamento_Conta()
            FrmPagamentoConta.arzControle = Controle
            FrmPagamentoConta.arzMultiplo = Multiplo
            FrmPagamentoConta.ShowDialog()
            FrmPagamentoConta.Dispose()

            If PedidoRecebidoOk = True Then
                Return True
            End If

            Return False
        Catch ex As Exception
            MsgBox(ex.Message)
        End Try
    End Function
    ''' <summary>
    ''' Lists the stores linked to the current user through loja_usuario and loads them into
    ''' Controle through GridLoadModulo; the user code and the TOP count are concatenated into the
    ''' SQL text.
    ''' </summary>
    Public Function CarregaLojasRelatorios(ByVal Controle As Object) As Boolean
        Dim SQL As String
        Try

            SQL = "SELECT Top " & Licenca_Multilojas_QTDE & " * FROM Lojas INNER JOIN loja_usuario ON Lojas.[Código Loja] = loja_usuario.loja WHERE(loja_usuario.usuario = " & Config.ConfigUsuarioCodigo & ")"

            If GridLoadModulo(Config.ConexaoDados, Controle, SQL, Config.TemWEB) = True Then
                Return True
            End If
            Return False
        Catch ex As Exception
            MsgBox(ex.Message)
        End Try
    End Function
    ''' <summary>
    ''' Loads each distinct description of the SUBGRUPO rows of [Grupo Subgrupo], under the column
    ''' name Subgrupo.
    ''' </summary>
    Public Function CarregaSubgruposRelatorios(ByVal Controle As Object) As Boolean
        Dim SQL As String
        Try

            SQL = "SELECT distinct [Descrição] as Subgrupo FROM [Grupo Subgrupo] where [Grupo] = 'SUBGRUPO'"

            If GridLoadModulo(Config.ConexaoDados, Controle, SQL, Config.TemWEB) = True Then
                Return True
            End If
            Return False
        Catch ex As Exception
            MsgBox(ex.Message)
        End Try
    End Function
    Public Function CarregaContasRelatorios(ByVal Controle As Object, Optional ByVal loja As Integer = 0) As Boolean
        Try
            ' The two ClasseFuncoesGerais fields are set before any work, so they already hold
            ' this routine's names when the Catch calls the error routines.
            ClassesMisterChefNet.ClasseFuncoesGerais.FormularioProgramaErro = "CarregaContasRelatorios"
            ClassesMisterChefNet.ClasseFuncoesGerais.ExeProgramaErro = "Mister Chef Relatorios"
            ' Makes the Exit Function below return False when the grid fails to load.
            CarregaContasRelatorios = False
            ' The store code is appended as the procedure argument; the default 0 gives "...
            ' Contas_Bancarias 0".
            Dim SQL As String = "Execute Contas_Pagar_Pagamento_Seleciona_Contas_Bancarias " & loja
            If CarregaGridTotalLocal(Config.ConexaoDados, Controle, SQL, Config.TemWEB) = False Then Exit Function
            Return True
        Catch ex As Exception
            ClassesMisterChefNet.ClasseFuncoesGerais.MontaMsgErro(ex.Message, True)
            ClassesMisterChefNet.ClasseFuncoesGerais.MontaInsertErro(ex.Message)
        End Try
    End Function
#End Region
#Region "Rotinas para o Header e Footer dos Relatorios"
    ''' <summary>
    ''' Area event handler that draws both the header, built from the module fields, and the footer
    ''' into the same e.Graph, so a report gets both only if this handler is attached to its link.
    ''' </summary>
    Public Sub Link_CreateInnerPageHeaderArea(ByVal sender As Object, ByVal e As DevExpress.XtraPrinting.CreateAreaEventArgs)
        Try
            CreatePageHeader(arzDataUmRelatorio, arzDataDoisRelatorio, e.Graph, TituloRelatorio, Figura, Color.Black)
            CreatePageFooter(e.Graph)
        Catch ex As Exception
            MsgBox(ex.Message)
        End Try
    End Sub
    ''' <summary>
    ''' Draws the date on the left and the page count on the right of the detail footer, in 8-point
    ''' Arial on a transparent background.
    ''' </summary>
    Private Sub CreatePageFooter(ByVal gr As DevExpress.XtraPrinting.BrickGraphics)
        Try
            Dim DOT As String = "", pageInfoBrick As DevExpress.XtraPrinting.PageInfoBrick, rRight As RectangleF, rLeft As RectangleF
            gr.Font = New Font("Arial", 8, FontStyle.Regular)
            gr.BackColor = Color.Transparent
            gr.Modifier = DevExpress.XtraPrinting.BrickModifier.DetailFooter
            ' The right rectangle starts at x 400 with zero width; the AutoWidth set below makes
            ' the page-count brick size itself to its text.
            rRight = New RectangleF(400, 0, 0, gr.Font.Height)
            rLeft = New RectangleF(0, 0, 256, gr.Font.Height)
            ' Today's date as a string in the current culture becomes the format of the date brick
            ' when LojaTexto is empty; otherwise the fixed "dd/MM/yyyy" format is used.
            DOT = Date.Today
            If LojaTexto = "" Then
                pageInfoBrick = gr.DrawPageInfo(DevExpress.XtraPrinting.PageInfo.DateTime, DOT, Color.Black, rLeft, DevExpress.XtraPrinting.BorderSide.None)
                ' With PageInfo.NumberOfTotal, {0} is replaced by the page number and {1} by the
                ' total page count.
                pageInfoBrick = gr.DrawPageInfo(DevExpress.XtraPrinting.PageInfo.NumberOfTotal, "Sistema Pririro Misterchef Versão " + Configuracoes.Config.ConfigTextoVersao + "                            Pág. {0} de {1}", Color.Black, rRight, DevExpress.XtraPrinting.BorderSide.None)
            Else
                pageInfoBrick = gr.DrawPageInfo(DevExpress.XtraPrinting.PageInfo.DateTime, "dd/MM/yyyy", Color.Black, rLeft, DevExpress.XtraPrinting.BorderSide.None)
                pageInfoBrick = gr.DrawPageInfo(DevExpress.XtraPrinting.PageInfo.NumberOfTotal, "Sistema Pririro Misterchef Versão " + Configuracoes.Config.ConfigTextoVersao + "                            Pág. {0} de {1}", Color.Black, rRight, DevExpress.XtraPrinting.BorderSide.None)
            End If

            ' pageInfoBrick holds only the last brick drawn, so the link, hint, Far alignment and
            ' AutoWidth apply to the page-count text, not to the date.
            pageInfoBrick.Url = "www.sistemagastronomia.example"
            pageInfoBrick.Hint = pageInfoBrick.Url
            pageInfoBrick.Alignment = DevExpress.XtraPrinting.BrickAlignment.Far
            pageInfoBrick.AutoWidth = True
        Catch ex As Exception
            MsgBox(ex.Message)
        End Try
    End Sub
    Private Function CreateTable(ByVal lines() As String, ByVal alignment As DevExpress.XtraPrinting.BrickAlignment, ByVal ComFigura As Boolean) As DevExpress.XtraPrinting.Brick
        Dim line As String
        Dim tableTotal As DevExpress.XtraPrinting.PageTableBrick = New DevExpress.XtraPrinting.PageTableBrick(),
            header As DevExpress.XtraPrinting.PageImageBrick = New DevExpress.XtraPrinting.PageImageBrick(),
            pageInfoBrick As DevExpress.XtraPrinting.PageInfoBrick

        For Each line In lines
            If ComFigura Then
                header.Image = Figura
                header.Rect = New System.Drawing.RectangleF(0, 0, Figura.Width, Figura.Height)
                header.Sides = DevExpress.XtraPrinting.BorderSide.None
                header.BackColor = Color.Transparent
            End If
            pageInfoBrick = New DevExpress.XtraPrinting.PageInfoBrick()
            pageInfoBrick.Alignment = alignment
            pageInfoBrick.AutoWidth = True
            pageInfoBrick.Format = line
            pageInfoBrick.Rect = New System.Drawing.RectangleF(0, 0, 0, 18)
            pageInfoBrick.Sides = DevExpress.XtraPrinting.BorderSide.None

            If ComFigura Then
                tableTotal.Rows.AddRow().Bricks.Add(header)
            End If

            tableTotal.Rows.AddRow().Bricks.Add(pageInfoBrick)
        Next line
        ' Size is recalculated after all rows are added, and only then is the whole table aligned.
        tableTotal.UpdateSize()
        tableTotal.Alignment = alignment
        Return tableTotal
    End Function
#End Region
End Module
