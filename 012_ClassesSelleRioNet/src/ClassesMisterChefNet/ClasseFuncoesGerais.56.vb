' These methods build stored-procedure calls as text, with each argument formatted by the
' Converters helpers, and send them through DBUtil.QueryExecuteBD, returning True only when that
' call reports success. Other methods read one row through CampoOptional and then take the
' requested columns from the shared properties Retorno1 to Retorno5, in the order the column names
' were passed. Because each later CampoOptional call overwrites those properties, their values
' must be copied before the next query. ConfiguracaoIniBD copies the [Configura Ini] table into
' INI files and then empties that table.
Imports System.Data.SqlClient
Imports System.Convert
Imports EmissorEletronico.Services
Imports ClassesMisterChefNet.BancoDados.Util
Imports ClassesMisterChefNet.Configuracoes
Imports ClassesMisterChefNet.Tabelas
Imports System.Net.Mail
Imports System.Transactions
Imports System.Windows.Forms
Imports ClassesMisterChefNet.FuncoesGlobais
Imports System.Security.Cryptography
Imports System.Web.HttpUtility
Imports ElroTor
Imports System.Web
Imports System.Media
Imports System.Web.Script.Serialization
Imports ClassesMisterChefNet.entidades.NFC_e
Imports System.Net.Security
Imports System.Security.Cryptography.X509Certificates
Imports ClassesMisterChefNet.ECF

Namespace ClassesMisterChefNet
Partial Public Class ClasseFuncoesGerais
    ''' <summary>
    ''' Sends one item to Imprime_Monitor_Insert as 18 positional arguments. Text values go through
    ''' crtTexto, numeric strings through crtNumero, and flags through crtBooleano then CStr. The
    ''' member FrmVenda, which is not a parameter, is placed 16th, between itemCount and
    ''' itemCancelado.
    ''' </summary>
    Public Function ScreenViewInsert(ByVal StringConnR As String, ByVal TemWEB As Boolean, ByVal itemCodigo As String, ByVal itemProduto As String, ByVal itemQuantidade As String, ByVal itemCondimento As String, ByVal CupomBalcao As String, ByVal QuantidadeProduzida As String, ByVal itemLocal As String, ByVal itemApagado As Boolean, ByVal mEsa As String, ByVal EntregarMesa As String, ByVal CupomEntrega As String, ByVal RetiradaBalcao As Boolean, ByVal NomeBalcao As String, ByVal itemUm3 As Boolean, ByVal itemCount As String, ByVal itemCancelado As Boolean, ByVal guidVendaGravar As String) As Boolean
        Dim resultado As Boolean = False
        Try
            ' Arguments are positional, so the order of the appends below must match the
            ' procedure's parameter order exactly.
            Dim cmdVIEW_IMP As String = "Execute Imprime_Monitor_Insert "
            cmdVIEW_IMP &= Util.Conversoes.Converters.crtNumero(itemCodigo)
            cmdVIEW_IMP &= "," & Util.Conversoes.Converters.crtTexto(itemProduto)
            cmdVIEW_IMP &= "," & Util.Conversoes.Converters.crtNumero(itemQuantidade)
            cmdVIEW_IMP &= "," & Util.Conversoes.Converters.crtTexto(itemCondimento)
            cmdVIEW_IMP &= "," & Util.Conversoes.Converters.crtNumero(CupomBalcao)
            cmdVIEW_IMP &= "," & Util.Conversoes.Converters.crtNumero(QuantidadeProduzida)
            cmdVIEW_IMP &= "," & Util.Conversoes.Converters.crtTexto(itemLocal)
            cmdVIEW_IMP &= "," & CStr(Util.Conversoes.Converters.crtBooleano(itemApagado))
            cmdVIEW_IMP &= "," & Util.Conversoes.Converters.crtNumero(mEsa)
            cmdVIEW_IMP &= "," & Util.Conversoes.Converters.crtNumero(EntregarMesa)
            cmdVIEW_IMP &= "," & Util.Conversoes.Converters.crtNumero(CupomEntrega)
            cmdVIEW_IMP &= "," & CStr(Util.Conversoes.Converters.crtBooleano(RetiradaBalcao))
            cmdVIEW_IMP &= "," & Util.Conversoes.Converters.crtTexto(NomeBalcao)
            cmdVIEW_IMP &= "," & CStr(Util.Conversoes.Converters.crtBooleano(itemUm3))
            cmdVIEW_IMP &= "," & Util.Conversoes.Converters.crtNumero(itemCount)
            cmdVIEW_IMP &= "," & Util.Conversoes.Converters.crtTexto(FrmVenda)
            cmdVIEW_IMP &= "," & CStr(Util.Conversoes.Converters.crtBooleano(itemCancelado))
            cmdVIEW_IMP &= "," & Util.Conversoes.Converters.crtTexto(guidVendaGravar)
            ' TemWEB is passed through unchanged, and the result mirrors QueryExecuteBD's Boolean.
            If DBUtil.QueryExecuteBD(StringConnR, cmdVIEW_IMP, TemWEB, True, False) = True Then
                resultado = True
            Else
                resultado = False
            End If
        Catch ex As Exception
            ' On any exception the message is shown and the method returns the initial False.
            MsgBox(ex.Message)
        End Try
        Return resultado
    End Function
    ''' <summary>
    ''' Records a coupon-zeroing entry through Numero_Cupom_Zerado_Inserir. Only the date goes
    ''' through crtData; the other arguments use the same helpers as above.
    ''' </summary>
    Public Function ZerarCupomInsert(ByVal StringConnR As String, ByVal TemWEB As Boolean, ByVal ZeramentoData As String, ByVal CaixaNumero As String, ByVal Operador As String, ByVal CupomNumero As String, ByVal Zerado As Boolean) As Boolean
        Dim resultado As Boolean = False
        Try
            Dim cmdZERA_CUP_INSERT As String = "Execute Numero_Cupom_Zerado_Inserir "
            cmdZERA_CUP_INSERT &= Util.Conversoes.Converters.crtData(ZeramentoData)
            cmdZERA_CUP_INSERT &= "," & Util.Conversoes.Converters.crtNumero(CaixaNumero)
            cmdZERA_CUP_INSERT &= "," & Util.Conversoes.Converters.crtTexto(Operador)
            cmdZERA_CUP_INSERT &= "," & Util.Conversoes.Converters.crtNumero(CupomNumero)
            cmdZERA_CUP_INSERT &= "," & CStr(Util.Conversoes.Converters.crtBooleano(Zerado))
            If DBUtil.QueryExecuteBD(StringConnR, cmdZERA_CUP_INSERT, TemWEB, True, False) = True Then
                resultado = True
            Else
                resultado = False
            End If
        Catch ex As Exception
            MsgBox(ex.Message)
        End Try
        Return resultado
    End Function
    Public Function ConfiguracaoIniBD(ByVal StringConnL As String) As Boolean
        ConfiguracaoIniBD = False
        Dim Bem As Boolean
        Dim readerConfig As SqlDataReader = Nothing
        Dim SqlCon As SqlConnection = Nothing
        Try
            ' If ComparaVersaoMC returns False for "01,26", the table is neither read nor cleared,
            ' and the method still reports True.
            Bem = ComparaVersaoMC("01,26")
            If Not Bem Then
                ConfiguracaoIniBD = True
                Exit Function
            End If
            Dim SqlCommand__1 As SqlCommand
            Dim sqlStr As String
            SqlCon = New SqlConnection(StringConnL)
            ' Rows are written in ascending [Inteiro] order, so with several rows the file writes
            ' happen in that sequence.
            sqlStr = "SELECT * FROM [Configura Ini] ORDER BY [Inteiro]"
            SqlCommand__1 = New SqlCommand(sqlStr, SqlCon)
            SqlCon.Open()
            readerConfig = SqlCommand__1.ExecuteReader()
            Do While readerConfig.Read()
                ' A row with any of the four columns null is skipped, but the DELETE below still
                ' removes it.
                If Not IsDBNull(readerConfig("Grupo")) And Not IsDBNull(readerConfig("Chave")) And Not IsDBNull(readerConfig("Valor")) And Not IsDBNull(readerConfig("Arquivo")) Then
                    Call WriteFileINI(CStr(readerConfig("Grupo")), CStr(readerConfig("Chave")), CStr(readerConfig("Valor")), CStr(readerConfig("Arquivo")))
                End If
            Loop
            ' The reader must be closed before the same connection can run another command, so
            ' both are closed here and the connection is reopened for the DELETE.
            If readerConfig.IsClosed = False Then
                readerConfig.Close()
            End If
            If SqlCon.State = ConnectionState.Open Then
                SqlCon.Close()
            End If
            ' Clears every row only after all rows have been written. An exception while writing
            ' skips this step, so the rows stay in the table for a later call.
            SqlCommand__1 = New SqlCommand("DELETE FROM [Configura Ini]", SqlCon)
            SqlCon.Open()
            SqlCommand__1.ExecuteNonQuery()
            If SqlCon.State = ConnectionState.Open Then
                SqlCon.Close()
            End If
            ' Reached only after both the read and the delete finish. Any earlier exception leaves
            ' the result False, and unlike the other methods no message is shown.
            ConfiguracaoIniBD = True
        Catch ex As Exception
        Finally
            ' Runs on success and on failure alike, so the reader is closed and the connection
            ' disposed either way.
            If readerConfig IsNot Nothing AndAlso readerConfig.IsClosed = False Then
                readerConfig.Close()
            End If
            If SqlCon IsNot Nothing Then
                SqlCon.Dispose()
            End If
        End Try
    End Function
    ''' <summary>
    ''' Decides whether the operator may perform any of the requested actions on a form; an action
    ''' is requested by passing "1". Rights come from the operator's profile, and may be overridden
    ''' by rows of the operator's own. Any single granted request returns True. If no flag is "1",
    ''' the result is False.
    ''' </summary>
    Public Function acessoConfirma(ByVal formulario As String, ByVal operador As String, Optional ByVal guid As String = "", Optional ByVal insert As String = "", Optional ByVal update As String = "", Optional ByVal delete As String = "", Optional ByVal visualiza As String = "", Optional ByVal msgErro As Boolean = False) As Boolean
        Dim ret As Boolean = False
        Try
            ' Operator "9999" is granted everything without any query, and all four Retorno values
            ' are set to "True" for callers that read them.
            If operador = "9999" Then
                ret = True
                Me.Retorno1 = "True"
                Me.Retorno2 = "True"
                Me.Retorno3 = "True"
                Me.Retorno4 = "True"
            Else
                Dim conecta As String = Config.ConexaoDados
                ' In offline mode the rights are read from ConexaoMDB instead of ConexaoDados.
                If TerminalOffLine = True Then
                    conecta = Config.ConexaoMDB
                End If
                Dim operadorPerfil As String = operador
                Dim p1, p2, p3, p4 As String           ' retorno do perfil da coordenacao

                ' A failed lookup of the employee in the configured store denies access at once.
                ' The Finally block still shows the denial message when msgErro is set.
                If Me.CampoOptional(conecta, "select [membro de perfil] from [funcionários] where [código funcionário] = " & Util.Numero.banco(operador, False) & " and [loja] = " & Util.Numero.banco(Me.ConfigUsuarioLoja, False), False, True, "Membro de Perfil") = False Then
                    ret = False
                    Return ret
                Else
                    ' A zero or empty profile keeps the operator's own code. For example, a
                    ' [membro de perfil] of 5 makes the next query read the rights of code 5.
                    If Not Util.Numero.c_double(Me.Retorno1) = 0 Then
                        operadorPerfil = Me.Retorno1
                    End If
                End If

                ' ---------
                ' PROCEDIMENTOS DO PERFIL DA COORDENACAO
                ' ---------
                If Me.CampoOptional(conecta, "Execute FuncionariosAcessoSelect " & Util.Numero.banco(operadorPerfil, False) & "," & Util.Texto.banco(formulario, 0, False) & "," & Util.Numero.banco(Me.ConfigUsuarioLoja, False) & "," & Util.Texto.banco(Config.MODO_SISTEMA.ToString, 0, False), False, True, "incluir", "gravar", "excluir", "visualizar") = False Then
                    ret = False
                    Return ret
                End If

                ' The profile's four flags are saved here, because the operator-specific query
                ' below overwrites Retorno1 to Retorno4.
                p1 = Me.Retorno1
                p2 = Me.Retorno2
                p3 = Me.Retorno3
                p4 = Me.Retorno4

                ' The second query runs only when the operator belongs to a different profile
                ' code.
                If Not Util.Numero.c_double(operadorPerfil) = Util.Numero.c_double(operador) Then
                    If Me.CampoOptional(conecta, "Execute FuncionariosAcessoSelect " & Util.Numero.banco(operador, False) & "," & Util.Texto.banco(formulario, 0, False) & "," & Util.Numero.banco(Me.ConfigUsuarioLoja, False) & "," & Util.Texto.banco(Config.MODO_SISTEMA.ToString, 0, False), False, True, "Incluir", "Gravar", "Excluir", "Visualizar", "Tela") = False Then
                        ret = False
                        Return ret
                    End If
                    ' An empty Tela column restores the saved profile flags; otherwise the
                    ' operator's own flags replace them. For example, a profile with Gravar "True"
                    ' and an empty Tela result keeps update allowed.
                    If Me.Retorno5 = "" Then
                        Me.Retorno1 = p1
                        Me.Retorno2 = p2
                        Me.Retorno3 = p3
                        Me.Retorno4 = p4
                    End If
                End If

                ' Requests are checked in this order: insert, update, delete, view. For example,
                ' insert="1" with Retorno1 "False" plus update="1" with Retorno2 "True" returns
                ' True at the update check.
                If insert = "1" And Me.Retorno1 = "True" Then
                    ret = True
                    Return ret
                End If
                If update = "1" And Me.Retorno2 = "True" Then
                    ret = True
                    Return ret
                End If
                If delete = "1" And Me.Retorno3 = "True" Then
                    ret = True
                    Return ret
                End If
                If visualiza = "1" And Me.Retorno4 = "True" Then
                    ret = True
                    Return ret
                End If

            End If
        Catch ex As Exception
            MsgBox(ex.Message)
        Finally
            ' Finally also runs after the early Return statements, so every denial shows the
            ' message when msgErro is True.
            If ret = False And msgErro = True Then
                MsgBox("Acesso negado !", MsgBoxStyle.Exclamation, Config.paf_nome)
            End If
        End Try
        Return ret
    End Function
    ''' <summary>
    ''' Passes its three numeric values to Item_Contador_Update. TemWEB is fixed to False here,
    ''' unlike the insert methods above.
    ''' </summary>
    Public Function ItemContadorUpdate(ByVal StringConnR As String, ByVal arzMesa As String, ByVal arzContador As String, ByVal arzSequencia As String) As Boolean
        Dim resultado As Boolean = False
        Try
            Dim cmd As String = "Execute Item_Contador_Update "
            cmd &= Util.Conversoes.Converters.crtNumero(arzMesa)
            cmd &= "," & Util.Conversoes.Converters.crtNumero(arzContador)
            cmd &= "," & Util.Conversoes.Converters.crtNumero(arzSequencia)
            If DBUtil.QueryExecuteBD(StringConnR, cmd, False, True, False) = True Then
                resultado = True
            Else
                resultado = False
            End If
        Catch ex As Exception
            MsgBox(ex.Message)
        End Try
        Return resultado
    End Function
    ''' <summary>
    ''' Same pattern with old and new values for Item_Contador_Update_Um. The local
    ''' ItemContadorUpdate is only the result flag and hides the sibling method's name inside this
    ''' body.
    ''' </summary>
    Public Function ItemContadorUpdateUm(ByVal StringConnR As String, ByVal arzMesa As String, ByVal ValorOLD As String, ByVal ValorNEW As String, ByVal arzSequencia As String) As Boolean
        Dim ItemContadorUpdate As Boolean = False
        Try
            Dim cmd As String = "Execute Item_Contador_Update_Um "
            cmd &= Util.Conversoes.Converters.crtNumero(arzMesa)
            cmd &= "," & Util.Conversoes.Converters.crtNumero(ValorOLD)
            cmd &= "," & Util.Conversoes.Converters.crtNumero(ValorNEW)
            cmd &= "," & Util.Conversoes.Converters.crtNumero(arzSequencia)
            If DBUtil.QueryExecuteBD(StringConnR, cmd, False, True, False) = True Then
                ItemContadorUpdate = True
            Else
                ItemContadorUpdate = False
            End If
        Catch ex As Exception
            MsgBox(ex.Message)
        End Try
        Return ItemContadorUpdate
    End Function
    ''' <summary>
    ''' Wraps Mid, which is 1-based: Meio("ABCDEF", 2, 3) gives "BCD", and a Length past the end
    ''' returns the rest of the string.
    ''' </summary>
    Public Function Meio(ByVal Target As String, ByVal Start As Integer, ByVal Length As Integer) As String
        Dim resultado As String = ""
        Try
            ' Mid throws when Start is below 1 or Length is negative. That case shows the message
            ' and returns "".
            resultado = Mid(Target, Start, Length)
        Catch ex As Exception
            MsgBox(ex.Message)
        End Try
        Return resultado
    End Function
    ''' <summary>
    ''' Marks transferred items between origin and destination numbers. arzImpresso defaults to
    ''' False when omitted.
    ''' </summary>
    Public Function ItemUpdateImpressoTransferido(ByVal StringConnL As String, ByVal OrigemNumero As String, ByVal NumeroDestino As String, Optional ByVal arzImpresso As Boolean = False) As Boolean
        Dim resultado As Boolean = False
        Try
            Dim cmd As String = "Execute Item_Transferido_Impresso_Update "
            cmd &= Util.Conversoes.Converters.crtNumero(OrigemNumero)
            cmd &= "," & Util.Conversoes.Converters.crtNumero(NumeroDestino)
            cmd &= "," & CStr(Util.Conversoes.Converters.crtBooleano(arzImpresso))
            If DBUtil.QueryExecuteBD(StringConnL, cmd, False, True, False) = True Then
                resultado = True
            Else
                resultado = False
            End If
        Catch ex As Exception
            MsgBox(ex.Message)
        End Try
        Return resultado
    End Function
    ''' <summary>
    ''' Returns True when the product is either weighed or allowed fractional sale. The "not found"
    ''' message always appears, whatever ComERRO is set to. ComERRO only suppresses the message for
    ''' products that are not fractional.
    ''' </summary>
    Public Function ValidaPermiteFração(ByVal StringConnR As String, ByVal arzCodigo As String, ByVal arzLoja As String, ByVal TemWEB As Boolean, Optional ByVal ComERRO As Boolean = True) As Boolean
        ValidaPermiteFração = False
        Try
            Dim cmdPRODUTOS As String = "Execute Produto_Seleciona_Dados " & Util.Conversoes.Converters.crtNumero(arzCodigo) & "," & Util.Conversoes.Converters.crtNumero(arzLoja)
            ' Retorno1 receives Pesável and Retorno2 receives Permitir Venda Fracionada, in the
            ' order the column names are passed.
            If Me.CampoOptional(StringConnR, cmdPRODUTOS, TemWEB, False, "Pesável", "Permitir Venda Fracionada") = False Then
                MsgBox("Produto código (" & arzCodigo & ") não encontrado !", MsgBoxStyle.Exclamation, Config.paf_nome)
            Else
                ' Or evaluates both sides, so either flag alone is enough; for example, Pesável
                ' "True" with fractional "False" gives True.
                If Util.Conversoes.Converters.CBool2(Me.Retorno1) Or Util.Conversoes.Converters.CBool2(Me.Retorno2) Then
                    ValidaPermiteFração = True

                Else
                    If ComERRO = False Then
                        ValidaPermiteFração = False
                    Else
                        MsgBox("Este item não permite venda fracionada !", MsgBoxStyle.Exclamation, Config.paf_nome)
                        ValidaPermiteFração = False
                    End If
                End If
            End If
        Catch ex As Exception
            ' An exception shows its message and leaves the initial False as the function's
            ' result.
            MsgBox(ex.Message)
        End Try
    End Function
End Class
End Namespace
