' Maintenance helpers for the point-of-sale program. Most database checks run a query through
' CampoOptional, ProcuraCampos1 or QueryExecuteBD and then read the first value from the shared
' Retorno1. That value must be read right after the call that filled it, before another lookup
' replaces it. Other helpers copy and delete files, read INI settings, format money, and derive
' CFOP and CST codes for invoice items. Two save the fiscal-module registration data to a local
' table and to an encoded file that LeDadosArqAuxPAFECF reads back. Inventory-sheet updates run
' only when FLI is on and the store uses the sheet. Most methods catch exceptions and show MsgBox.
Imports System.Windows.Forms
Imports System.IO
Imports ClassesSelleRioNet.GerenciamentoArquivos
Imports ClassesSelleRioNet.Configuracoes
Imports Util
Imports Util.Conversoes.Converters
Imports ClassesSelleRioNet.BancoDados
Imports System.Management
Imports System.Transactions
Imports System.Web.Script.Serialization
Imports System.Drawing
Imports System.Runtime.InteropServices
Imports ClassesSelleRioNet.BancoDados.Util.DBUtil
Imports ClassesSelleRioNet.PAF_Item.PAFConst
Imports ClassesSelleRioNet.PAFLoja.PAFLojaConst
Imports ClassesSelleRioNet.Cupom
Imports ClassesSelleRioNet.Configuracoes.Config
Imports ClassesSelleRioNet.Procedimentos.ProcsSQL
Imports ClassesSelleRioNet.Statics
Imports ClassesSelleRioNet.ReceitaFederal
Imports ClassesSelleRioNet

Namespace ClassesMisterChefNet


Partial Public Class ClasseFuncoesGerais
    '' *** 4.01.79
#Region " Manutenção "
    ''' <summary>
    ''' The result is False only when the lookup succeeds and Retorno1 is blank. A failed lookup, a
    ''' non-blank value or an exception all give True, so callers should treat True as "possibly
    ''' running".
    ''' </summary>
    Public Function CampoCaixaRuning(ByVal StringConexao As String, ByVal TemWEB As Boolean, Optional ByVal MostraMsgbox As Boolean = True) As Boolean
        Dim funcRetorno As Boolean = True
        Try

            If CampoOptional(StringConexao, "SELECT [Em Processo] FROM [Caixas em Uso] WHERE [Em Processo] = 1", TemWEB, True, "Em Processo") = False Then
                Return True
            Else
                If Trim(Retorno1) <> "" Then
                    Return True
                Else
                    Return False
                End If
            End If

        Catch ex As Exception
            If MostraMsgbox Then
                MsgBox(ex.Message)
            End If
        End Try

        Return funcRetorno
    End Function

    ''' <summary>
    ''' Returns True only when QueryExecuteBD reports success. After an exception the function
    ''' reaches its end without a Return, so it yields the Boolean default, False.
    ''' </summary>
    Public Function TableLiveReenvio(ByVal StringConexao As String, ByVal NumeroCaixa As String, ByVal CupomReenvio As Boolean, ByVal TemWEB As Boolean) As Boolean
        Dim funcRetorno As Boolean = False
        Try

            If QueryExecuteBD(StringConexao, "Execute Table_Live_Reenvio " & C_numCampo(NumeroCaixa) & "," & C_boolCampo(CupomReenvio), TemWEB) Then
                Return True
            End If

            Return False

        Catch ex As Exception
            MsgBox(ex.Message)
        End Try
    End Function

    ''' <summary>
    ''' The target is Caminho concatenated directly with the file name, so Caminho must end with a
    ''' backslash. For example, "D:\x\a.txt" is copied to "C:\Ms\SelleRioNet\a.txt". A missing
    ''' source, or an exception, gives False.
    ''' </summary>
    Public Function CopyPath(ByVal arqOrigem As String, Optional ByVal Caminho As String = "C:\Ms\SelleRioNet\") As Boolean
        Dim funcRetorno As Boolean = False
        Try
            Dim arqNameFile As String
            Dim vInfo As New FileInfo(arqOrigem)
            arqNameFile = Caminho & vInfo.Name
            If System.IO.File.Exists(arqOrigem) = False Then
                Return False
            End If
            ' An existing target is deleted first because File.Copy without the overwrite flag
            ' throws when the target exists.
            If System.IO.File.Exists(arqNameFile) = True Then
                System.IO.File.Delete(arqNameFile)
            End If
            If System.IO.File.Exists(arqOrigem) Then
                System.IO.File.Copy(arqOrigem, arqNameFile)
                Return True
            End If
        Catch ex As Exception
            MsgBox(ex.Message)
        End Try
    End Function

    ''' <summary>
    ''' Errors, such as a locked file, are swallowed without any message, so callers cannot tell
    ''' whether the delete happened.
    ''' </summary>
    Public Sub FileClear(ByVal arqName As String)
        Try
            If System.IO.File.Exists(arqName) Then
                System.IO.File.Delete(arqName)
            End If
        Catch ex As Exception

        End Try

    End Sub

    ''' <summary>
    ''' The coupon number goes through crtNumero before it is put into the procedure call. The
    ''' result is True only on success, and False after an exception through the Boolean default.
    ''' </summary>
    Public Function EntregaCancelaSaidaOuRetirada(ByVal StringConexao As String, ByVal NumeroCupom As String, ByVal TemWEB As Boolean) As Boolean
        Dim funcRetorno As Boolean = False
        Try

            If QueryExecuteBD(StringConexao, "Execute Cancela_Saida_Entregador " & crtNumero(NumeroCupom), TemWEB) Then
                Return True
            End If

            Return False

        Catch ex As Exception
            MsgBox(ex.Message)
        End Try
    End Function

    ''' <summary>
    ''' CampoLeINI receives ValueDefault itself. If it throws, the method still returns ValueDefault
    ''' after showing the message.
    ''' </summary>
    Public Function ReadConfig(ByVal Grupo As String, ByVal Key As String, ByVal ValueDefault As String, Optional ByVal arqName As String = "C:\ms\sellerionet\sellerionet.ini") As String
        Dim funcRetorno As String = ValueDefault
        Try
            funcRetorno = CampoLeINI(Grupo, Key, ValueDefault, arqName)
        Catch e As Exception
            KeyBloqueado(False)
            MsgBox(e.Message)
        End Try

        Return funcRetorno
    End Function

    '''<summary>
    ''' Saida em VALOR FORMATO 9.999.999,99
    '''</summary> 
    Public Function C_moneyCampo(ByVal Valor As String) As String
        Dim funcRetorno As String
        Try
            ' FormatNumber with 11 decimals, then cutting the last 9 characters, leaves two
            ' decimals by truncation rather than rounding at the second place. For example,
            ' "1234,5678" becomes "1.234,56780000000" and then "1.234,56". Separators follow the
            ' current culture. Blank input returns "0,00".
            If Trim(Valor) <> "" Then
                funcRetorno = FormatNumber(Valor, 11)
                funcRetorno = Mid(funcRetorno, 1, funcRetorno.Length - 9)
            Else
                funcRetorno = "0,00"
            End If
        Catch ex As Exception
            MsgBox(ex.Message)
        End Try

        Return funcRetorno
    End Function

    Public Function ConfigNomeRede(Optional ByVal RedeL As Boolean = True) As String
        Dim funcRetorno As String
        Try
            ' Any value other than False, including the default, picks the local server setting.
            If RedeL = False Then
                funcRetorno = Config.ServidorDados
            Else
                funcRetorno = Config.ServidorDadosLocal
            End If
        Catch ex As Exception
            MsgBox(ex.Message)
        End Try

        Return funcRetorno
    End Function

    Public Function FinishingZConfere(ByVal StringConexao As String, ByVal DayECF As String) As Boolean
        Dim SQL As String
        Dim funcRetorno As Boolean = False
        Try

            ' SQL starts as Nothing, which & treats as an empty string. So the text is built
            ' purely from these pieces.
            SQL = SQL & "SELECT "
            SQL = SQL & "    COUNT(*) as [Quantidade] "
            SQL = SQL & "FROM "
            SQL = SQL & "    [ECFs em Uso] "
            SQL = SQL & "WHERE "
            SQL = SQL & "    [Data Movimento ECF] <= " & C_dateCampo(DayECF)
            SQL = SQL & "ORDER BY "
            SQL = SQL & "    [Quantidade] "

            If CampoOptional(StringConexao, SQL, False, True, "Quantidade") = False Then
                Return False
            Else
                ' Returns True when at most one ECF has a movement date on or before DayECF. Two
                ' or more give False, and so does a failed lookup.
                If Int(Retorno1) <= 1 Then
                    Return True
                Else
                    Return False
                End If
            End If
        Catch ex As Exception
            MsgBox(ex.Message)
        End Try
    End Function

    Public Function ReplaceCaracteresInvalidos(ByVal vCampo As String) As String
        Try
            ' Removes each character that Windows forbids in file names. For example, "12/05: A?"
            ' becomes "1205 A".
            vCampo = Replace(vCampo, "/", "")
            vCampo = Replace(vCampo, "\", "")
            vCampo = Replace(vCampo, ":", "")
            vCampo = Replace(vCampo, "*", "")
            vCampo = Replace(vCampo, "?", "")
            vCampo = Replace(vCampo, """", "")
            vCampo = Replace(vCampo, "<", "")
            vCampo = Replace(vCampo, ">", "")
            vCampo = Replace(vCampo, "|", "")

            Return vCampo
        Catch ex As Exception
            MsgBox(ex.Message)
        End Try
    End Function

    Public Function CodigoIBGE_UF(ByVal siglaEstado As String) As String
        Dim SQL As String = "SELECT [Codigo IBGE] as Codigo FROM [IBGE UF] where [Sigla UF] = " & C_strCampo(siglaEstado, , 1)

        ' Returns the code left in Retorno1 by ProcuraCampos1, or String.Empty when no row
        ' matches.
        If ProcuraCampos1("Codigo", Config.ConexaoDados, SQL, Config.TemWEB) Then
            Return Retorno1
        Else
            Return String.Empty
        End If
    End Function

    Public Function CodigoIBGE_Municipio(ByVal siglaEstado As String, ByVal nomeMunicipio As String) As String
        ' The state is matched through the first two digits of the municipality code. For example,
        ' municipality code 1234567 matches the UF whose code is 12, and the name must also match.
        Dim SQL As String = "SELECT m.[Codigo IBGE] As Codigo FROM [IBGE Municipio] m, [IBGE UF] u " & _
                            "WHERE u.[Sigla UF] = " + C_strCampo(siglaEstado, , 1) + _
                            " AND u.[Codigo IBGE] = left(cast(m.[Codigo IBGE] as nvarchar),2)" + _
                            "AND m.Municipio = " + C_strCampo(nomeMunicipio, , 1)

        If ProcuraCampos1("Codigo", Config.ConexaoDados, SQL, Config.TemWEB) Then
            Return Retorno1
        Else
            Return String.Empty
        End If
    End Function

    Public Function insereUnidade(ByVal unidade As String, ByVal descritivo As String, ByVal web As Boolean, ByVal repetido As Boolean) As Boolean
        Try
            Dim SQLI As String

            ' The unit and description are quoted with Util.Texto.banco, giving "Execute
            ' Unidades_Inserir 'x','y'".
            SQLI = SQLI & "Execute Unidades_Inserir "
            SQLI = SQLI & Util.Texto.banco(unidade)
            SQLI = SQLI & "," & Util.Texto.banco(descritivo)

            ' With repetido set, any row returned by Unidades_Repetido stops the insert, shows a
            ' warning and returns False.
            If repetido Then
                If CampoOptional(Config.ConexaoDados, "Execute Unidades_Repetido " & Util.Texto.banco(unidade), web, False, "unidade") Then
                    MsgBox("Já existe uma unidade cadastrada com essa sigla!", MsgBoxStyle.Exclamation, Config.paf_nome)

                    Return False
                End If
            End If

            ' When the insert fails, or an exception occurs, no Return runs, so the result is the
            ' Boolean default, False.
            If DBUtil.QueryExecuteBD(Config.ConexaoDados, SQLI, web) Then
                Return True
            End If

        Catch ex As Exception
            MsgBox(ex.Message)
        End Try
    End Function

    ''' <summary>
    ''' The configured CFOP is chosen by tax code: "S" for service, "F" for substitution, anything
    ''' else for taxed. Only its last three digits are kept. A "5" prefix is added when the
    ''' destination equals the configured state, or is empty, and "6" otherwise. For example, a
    ''' configured "5102" with another destination state becomes "6102".
    ''' </summary>
    Public Shared Function CFOPItem(ByVal Tributo As String, Optional ByVal EstadoDestino As String = "") As String

        Dim CFOPItem_ As String
        Dim Disposição As String
        Dim Disposição2 As String
        Dim funcRetorno As String

        Disposição = "5"
        Disposição2 = "6"
        Try
            Select Case Tributo
                Case "S"
                    CFOPItem_ = ClassesSelleRioNet.Configuracoes.Config.ConfigCFOP_Servico
                Case "F"
                    CFOPItem_ = ClassesSelleRioNet.Configuracoes.Config.ConfigCFOP_Substituicao
                Case Else
                    CFOPItem_ = ClassesSelleRioNet.Configuracoes.Config.ConfigCFOP_Tributado
            End Select

            CFOPItem_ = Strings.Right(CFOPItem_, 3)

            If EstadoDestino = "" Then
                EstadoDestino = ClassesSelleRioNet.Configuracoes.Config.ConfigEstado
            End If

            CFOPItem_ = IIf(EstadoDestino = ClassesSelleRioNet.Configuracoes.Config.ConfigEstado, Disposição, Disposição2) & CFOPItem_

            funcRetorno = CFOPItem_
        Catch e As Exception
            KeyBloqueado(False)
            MsgBox(e.Message)
        End Try

        Return funcRetorno
    End Function

    Public Function VerificaCFOPItem(ByVal cfop As String, ByVal estadoCliente As String, ByVal estadoLoja As String) As String
        Dim funcRetorno As String = cfop
        Try
            ' Verifica o CFOP interestadual (6) ou estadual (5)
            If Not String.IsNullOrEmpty(cfop) Then
                ' A CFOP already starting with 2 or 6 is returned unchanged. An empty or null cfop
                ' is also returned as given.
                If funcRetorno.StartsWith("2") Or funcRetorno.StartsWith("6") Then
                    Return cfop
                Else
                    ' An empty client state counts as the store's state, so the CFOP is kept.
                    If estadoCliente = "" Then
                        estadoCliente = estadoLoja
                    End If

                    If estadoCliente = estadoLoja Then
                        funcRetorno = cfop
                    Else
                        ' For a different state, the interstate code is looked up in the CFOP
                        ' table. When the row is missing or the column is empty, the original code
                        ' stays.
                        Dim sql = String.Format("SELECT [CodigoCFOPInterestadual] FROM [CFOP] WHERE [Código CFOP] = {0}", cfop)

                        Dim cfopNota As DataTable = GetDataTable(Config.ConexaoDados, sql, True)

                        If cfopNota.Rows.Count > 0 AndAlso Not String.IsNullOrEmpty(cfopNota.Rows(0)(0).ToString) Then
                            funcRetorno = cfopNota.Rows(0)(0).ToString
                        Else
                            funcRetorno = cfop
                        End If
                    End If
                End If
            End If

            ' After an exception there is no Return, so the function yields Nothing.
            Return funcRetorno
        Catch e As Exception
            KeyBloqueado(False)
            MsgBox(e.Message)
        End Try
    End Function

    Public Function ValidaDigitoInicialCFOP(ByRef produtos As DataSet, ByVal estadoCliente As String, ByVal cfopIdentificacaoOperacao As String, ByVal estadoloja As String) As String
        Dim cfopNota As String = ""
        Dim cfopItem As String = ""
        Dim msg As String = ""
        Dim cfop As String = ""

        ' Each row's CFOP is normalised through VerificaCFOPItem and written back into the
        ' caller's DataSet. The first non-empty CFOP sets the digit every later row must share.
        ' Rows with an empty CFOP are skipped.
        For i = 0 To produtos.Tables(0).Rows.Count - 1
            cfop = VerificaCFOPItem(produtos.Tables(0).Rows(i)("CFOP").ToString, estadoCliente, estadoloja)

            If Not String.IsNullOrEmpty(cfop) Then
                produtos.Tables(0).Rows(i)("CFOP") = cfop

                If String.IsNullOrEmpty(cfopNota) Then
                    cfopNota = produtos.Tables(0).Rows(i)("CFOP").ToString.Substring(0, 1)
                End If

                cfopItem = produtos.Tables(0).Rows(i)("CFOP").ToString.Substring(0, 1)

                ' The loop stops at the first row whose leading digit differs. For example, 5102
                ' followed by 6102 stops at the second row.
                If cfopItem <> cfopNota Then
                    msg = "A NF-e não será emitida. O primeiro dígito do CFOP deve ser igual para todos os produtos da Nota Fiscal."
                    Exit For
                End If
            End If
        Next

        ' This check runs even after a mismatch in the loop, and its message replaces the earlier
        ' one. An empty cfopIdentificacaoOperacao makes Substring throw, and nothing here catches
        ' it. An empty return value means every check passed.
        If Not String.IsNullOrEmpty(cfopNota) Then
            If cfopNota <> cfopIdentificacaoOperacao.Substring(0, 1) Then
                msg = "A NF-e não será emitida. O primeiro dígito do CFOP de Identificação da Operação (Cadastro Tipo Nota - Configuração) é diferente dos produtos da Nota Fiscal."
            End If
        End If

        Return msg
    End Function

    Public Shared Function CSTItem(ByVal Tributo As String) As String

        Dim CSTItem_ As String
        Dim funcRetorno As String

        Try
            ' Maps the tax code to a three-digit CST: "T" and "S" give 000, "F" gives 060, "I"
            ' gives 040, "N" gives 041, and any other value gives 051.
            Select Case Tributo
                Case "T", "S"
                    CSTItem_ = "000"
                Case "F"
                    CSTItem_ = "060"
                Case "I"
                    CSTItem_ = "040"
                Case "N"
                    CSTItem_ = "041"
                Case Else
                    CSTItem_ = "051"
            End Select

            funcRetorno = CSTItem_
        Catch e As Exception
            KeyBloqueado(False)
            MsgBox(e.Message)
        End Try

        Return funcRetorno
    End Function

    Public Sub GravaDadosPAFECF(ByVal md5PrincipalExe As String)
        Dim cnpj As String = "11.222.333/0001-81"
        Dim nome_pafecf As String = "Sellerio Sistemas de Automação Ltda"
        Dim sql As String
        Try

            ' The table is emptied before the insert, so it holds a single row. The results of
            ' both QueryExecuteBD calls are ignored.
            sql = "Delete from CAD_PAFECF"
            QueryExecuteBD(ClassesSelleRioNet.Configuracoes.Config.ConexaoDadosLocal, sql, ClassesSelleRioNet.Configuracoes.Config.TemWEB)

            ' Single quotes in the passed value are doubled so the value stays inside its SQL
            ' literal.
            sql = "Insert Into CAD_PAFECF (NomeComercial, CNPJ, MD5PrincipalExe) values ('" & nome_pafecf & "','" & cnpj & "','" & Replace(md5PrincipalExe, "'", "''") & "')"
            QueryExecuteBD(ClassesSelleRioNet.Configuracoes.Config.ConexaoDadosLocal, sql, ClassesSelleRioNet.Configuracoes.Config.TemWEB)

        Catch ex As Exception
            cErro.GravaLogErro(ex, Me)
            MsgBox(ex.Message)
        End Try
    End Sub

    Public Sub GravaDadosArqAuxPAFECF(ByVal md5PrincipalExe As String)
        Dim cnpj As String = "11.222.333/0001-81"
        Dim numero_inscricao As String = "12345678"
        Dim razao_social As String = "Sellerio Sistemas de Automacao Ltda"
        Dim nome_pafecf As String = "Bematech Sellerio"
        Dim versao As String = ClassesSelleRioNet.Configuracoes.Config.ConfigTextoVersao

        Try
            Dim conteudo As String
            ' The six values are joined with "||" in the order that LeDadosArqAuxPAFECF reads them
            ' back by index. A value that itself contains "||" would shift every later index.
            conteudo = cnpj & "||" & numero_inscricao & "||" & razao_social & "||" & nome_pafecf & "||" & versao & "||" & md5PrincipalExe

            ' True selects the encoding direction. LeDadosArqAuxPAFECF passes False to reverse it
            ' before splitting.
            conteudo = UsarCPTO.CriptografaSelleRio(conteudo, True)

            Util.FileIO.GravaArquivoTexto("C:\Ms\Sellerionet\MC.seg", conteudo)

        Catch ex As Exception
            cErro.GravaLogErro(ex, Me)
            MsgBox(ex.Message)
        End Try
    End Sub


    ' array com dados de registro sequencial
    ' 0 - cnpj
    ' 1 - numero_inscricao
    ' 2 - razao social
    ' 3 - nome_sh
    ' 4 - versao
    ' 5 - md5
    Public Function LeDadosArqAuxPAFECF() As String()
        Try

            Dim conteudo As String = Util.FileIO.ReaderFileIO("C:\Ms\Sellerionet\MC.seg", False)
            Dim array As String()

            ' The read must undo the same transformation the writer applied, or the split on "||"
            ' will not find the fields.
            conteudo = UsarCPTO.CriptografaSelleRio(conteudo, False)

            array = Strings.Split(conteudo, "||")

            Return array

        Catch ex As Exception
            KeyBloqueado(False)
            ' On failure the error is logged with the file path and the function returns Nothing.
            ' Callers must check for Nothing before indexing.
            cErro.GravaLogErro(ex, Me, "Arquivo: C:\Ms\Sellerionet\MC.seg", True)
        End Try
    End Function

    '' *** 4.01.79
    Function Folha_Inventario_FLI_Loja(ByVal Loja As String) As Boolean

        Dim SQL As String
        Dim funcRetorno As Boolean = False

        Try

            SQL = "EXEC [Folha_Inventario_Seleciona_Usa_FLI_Loja] " & Util.Numero.banco(Loja)

            If Not CampoOptional(Config.ConexaoDadosLocal, SQL, False, True, "usa_fli") Then
                Return funcRetorno
            End If

            ' Both comparisons test for a non-empty string, because VB treats Nothing as "" here.
            ' A blank value leaves the result False, and only a value that c_boolean reads as True
            ' gives True.
            If Retorno1 <> Nothing Or Retorno1 <> "" Then
                If Util.Booleano.c_boolean(Retorno1) = False Then
                    funcRetorno = False
                    Exit Function
                Else
                    funcRetorno = True
                End If
            End If

        Catch ex As Exception
            KeyBloqueado(False)
            MsgBox(ex.Message)
            cErro.GravaLogErro(ex, Nothing)
        End Try

        Return funcRetorno

    End Function
    '' *** 4.01.79
    Function Folha_Inventario_Update_Venda(ByVal codigo_produto As String, ByVal Qtde As String, ByVal Data As String, ByVal Loja As String, Optional ByVal Apenas_Insert As Boolean = True, Optional ByVal cnn As String = "", Optional ByVal SaldoInicial As String = "", Optional ByVal preco As String = "", Optional ByVal preco_medio As String = "") As Boolean

        Dim SQL As String
        Dim funcRetorno As Boolean = False

        Try
            ' When the FLI flag is off, or the store does not use the inventory sheet, nothing is
            ' written. True is returned so callers do not report an error.
            If Not FLI Then
                Return True
            End If

            If Not Folha_Inventario_FLI_Loja(Loja) Then
                Return True
            End If

            If cnn.Trim = "" Then cnn = Config.ConexaoDados

            'caso apenas_insert, estamos inserindo um novo registro e apenas só inserimos as quantidades de saldo inicial
            'no dia especificado.
            'para isso acontecer, setamos nulos a quantidade final e as quantidades de entradas e saídas
            If Apenas_Insert Then
                ' In insert-only mode, Qtde is passed as the quantity for the new day's record.
                ' The insert helper's result is returned directly.
                Return Insere_Registro_Folha_Inventario(Data, codigo_produto, Loja, cnn, SaldoInicial, preco, preco_medio, Qtde, , , , , , , False, Apenas_Insert)
            End If

            SQL = "SELECT " & vbCrLf
            SQL += "    * " & vbCrLf
            SQL += "FROM " & vbCrLf
            SQL += "    Folha_Inventario " & vbCrLf
            SQL += "WHERE " & vbCrLf
            SQL += "    data=" & Util.Data.banco(Data) & " AND " & vbCrLf
            SQL += "    codigo_produto=" & Util.Numero.banco(codigo_produto) & " AND " & vbCrLf
            SQL += "    loja=" & Util.Numero.banco(Loja) & vbCrLf

            Dim oDs As DataSet
            oDs = RetornaDataSet(cnn, SQL, Config.TemWEB)
            ' If no row exists for this date, product and store, one is inserted first without a
            ' quantity. This way Folha_Inventario_update_venda has a row to act on.
            If oDs.Tables(0).Rows.Count = 0 Then

                'caso contrario vamos inserir o produto para não acometer futuro update, mas iremos fornecer com todas as quantidades
                Insere_Registro_Folha_Inventario(Data, codigo_produto, Loja, cnn, SaldoInicial, preco, preco_medio, , , , , , , , False, Apenas_Insert)

            End If

            SQL = "EXECUTE Folha_Inventario_update_venda " & vbCrLf
            SQL += Util.Data.banco(Data) & "," & vbCrLf
            SQL += Util.Numero.banco(codigo_produto) & "," & vbCrLf
            SQL += Util.Numero.banco(Loja) & "," & vbCrLf
            SQL += Util.Numero.banco(Qtde) & "," & vbCrLf

            ' The current time is sent as the last procedure argument.
            SQL += Util.Data.banco(Now, True) & vbCrLf

            ' On failure, a message is shown and the result stays False. Only a successful execute
            ' returns True.
            If Not QueryExecuteBD(cnn, SQL, Config.TemWEB) Then
                KeyBloqueado(False)
                MsgBox("Erro ao atualizar folha de inventário", MsgBoxStyle.Critical, Config.paf_nome)
            Else
                funcRetorno = True
            End If

        Catch ex As Exception
            KeyBloqueado(False)
            MsgBox(ex.Message)
        End Try

        Return funcRetorno
    End Function

#End Region

End Class
End Namespace
