' Loads the startup settings for a point-of-sale terminal and checks that the products sales need
' are registered. LerConfiguracoesPafEcf fills shared Config fields: the state incentive message,
' the six paf_ fields, the MelneLix credentials and, on an online Pdv terminal, the ECF stock
' timestamp. LerConfigProduto999e997 uses paf_nome as its message box caption, so the loader must
' run first for that caption to be filled. The product check returns False on the first missing or
' zero-priced product, after calling KeyBloqueado(False) and showing a critical message.
Imports System.Security.Permissions
Imports System.Security.Cryptography
Imports System.Transactions
Imports System.Data.OleDb
Imports ClassesMisterChefNet.Configuracoes
Imports ElroTor.ClasseSAT
Imports ClassesMisterChefNet.ClassesAuxiliares
Imports System.Management

Namespace ClassesMisterChefNet
Partial Public Class ClasseFuncoesGerais

    '========================================================
    '  leitura informações iniciais do paf-ecf
    '========================================================
    Public comPAFLegalTexto As String
    ''' <summary>
    ''' Set to True alongside comPAFLegalTexto; nothing here resets it to False.
    ''' </summary>
    Public comTempLegal As Boolean

    ''' <summary>
    ''' The steps run in order: incentive text, PAF data, MelneLix settings, then the ECF lookup.
    ''' </summary>
    Private Sub LerConfiguracoesPafEcf(ConexaoBD As String)

        ' Any other state, or the flag being off, leaves comTempLegal and comPAFLegalTexto at
        ' their previous values.
        If ClassesMisterChefNet.Configuracoes.Config.ConfigEstado = "MG" And ClassesMisterChefNet.Configuracoes.Config.ExibirMsgIncentivoFiscal Then
            comTempLegal = True
            ' If the PAFLegal key equals 1, the custom phrase from the ini file is used; a missing
            ' key reads as "0" and gives the fixed "MINAS LEGAL:" text.
            If Util.ConfigFile.Ler("PAF-ECF", "PAFLegal", "0", "C:\ms\misterchefnet\misterchefnet.ini") = 1 Then
                comPAFLegalTexto = Util.ConfigFile.Ler("PAF-ECF", "PAFLegalFrase", "MINAS LEGAL:", "C:\ms\misterchefnet\misterchefnet.ini")
            Else
                comPAFLegalTexto = "MINAS LEGAL:"
            End If
        ElseIf ClassesMisterChefNet.Configuracoes.Config.ConfigEstado = "PB" And ClassesMisterChefNet.Configuracoes.Config.ExibirMsgIncentivoFiscal Then
            comTempLegal = True
            comPAFLegalTexto = "PARAÍBA LEGAL - RECEITA CIDADÃ"
        End If


        Dim ds

        Try
            ' If reading fails, the error is logged and loading goes on, so the database settings
            ' are still read.
            ds = LeDadosArqAuxPAFECF()

            ' Clearing first means a short array leaves the trailing fields empty rather than
            ' stale.
            ClassesMisterChefNet.Configuracoes.Config.paf_CNPJ = ""
            ClassesMisterChefNet.Configuracoes.Config.paf_IM = ""
            ClassesMisterChefNet.Configuracoes.Config.paf_empresa = ""
            ClassesMisterChefNet.Configuracoes.Config.paf_nome = ""
            ClassesMisterChefNet.Configuracoes.Config.paf_versao = ""
            ClassesMisterChefNet.Configuracoes.Config.paf_md5 = ""

            ' Each field needs UBound one higher than its own index, so ds(0) is read only when at
            ' least two elements exist. An array of six elements (UBound 5) fills all six fields.
            If UBound(ds) > 0 Then ClassesMisterChefNet.Configuracoes.Config.paf_CNPJ = ds(0)
            If UBound(ds) > 1 Then ClassesMisterChefNet.Configuracoes.Config.paf_IM = ds(1)
            If UBound(ds) > 2 Then ClassesMisterChefNet.Configuracoes.Config.paf_empresa = ds(2)
            If UBound(ds) > 3 Then ClassesMisterChefNet.Configuracoes.Config.paf_nome = ds(3)
            If UBound(ds) > 4 Then ClassesMisterChefNet.Configuracoes.Config.paf_versao = ds(4)
            ' paf_md5 needs UBound to be exactly 5; a longer array leaves it empty.
            If UBound(ds) = 5 Then ClassesMisterChefNet.Configuracoes.Config.paf_md5 = ds(5)

        Catch ex1 As Exception
            cErro.GravaLogErro(ex1, Me, "", False)
        End Try

        ' Only the first row is used. A NULL column keeps the Config value it already had.
        Using dt = RetornaDataSet(ConexaoBD, "Select * from [Configurações MelneLix]", False, False)

            If dt.Tables(0).Rows.Count > 0 Then
                If Not IsDBNull(dt.Tables(0).Rows(0)("Usuario")) Then ClassesMisterChefNet.Configuracoes.Config.ConfigUsuarioMelneLix = Convert.ToString(dt.Tables(0).Rows(0)("Usuario"))
                If Not IsDBNull(dt.Tables(0).Rows(0)("Senha")) Then ClassesMisterChefNet.Configuracoes.Config.ConfigSenhaMelneLix = Convert.ToString(dt.Tables(0).Rows(0)("Senha"))
                If Not IsDBNull(dt.Tables(0).Rows(0)("UsuarioProxy")) Then ClassesMisterChefNet.Configuracoes.Config.ConfigUsuarioMelneLixProxy = Convert.ToString(dt.Tables(0).Rows(0)("UsuarioProxy"))
                If Not IsDBNull(dt.Tables(0).Rows(0)("SenhaProxy")) Then ClassesMisterChefNet.Configuracoes.Config.ConfigSenhaMelneLixProxy = Convert.ToString(dt.Tables(0).Rows(0)("SenhaProxy"))
                If Not IsDBNull(dt.Tables(0).Rows(0)("DominioProxy")) Then ClassesMisterChefNet.Configuracoes.Config.ConfigDominioMelneLixProxy = Convert.ToString(dt.Tables(0).Rows(0)("DominioProxy"))
            End If

        End Using

        ' Offline terminals and modes other than Pdv skip the ECF lookup entirely.
        If Not Me.TerminalOffLine And ClassesMisterChefNet.Configuracoes.Config.MODO_SISTEMA = Configuracoes.ModoSistema.Pdv Then

            ' The ECF serial is captured and looked up only when the licence check returns False.
            If Not ChecarTerminalLicencaLancamento() Then
                Call CapturaSerieECF(True)

                ' Single quotes in the serial are doubled so that the value stays inside the SQL
                ' string literal.
                Using dt1 = RetornaDataSet(ClassesMisterChefNet.Configuracoes.Config.ConexaoDados, "Select * from [ECFs] Where [Serie ECF] = '" & Replace(ClassesMisterChefNet.Configuracoes.Config.ConfigSerieECF, "'", "''") & "'", False, True)

                    If dt1.Tables(0).Rows.Count > 0 Then

                        If Not IsDBNull(dt1.Tables(0).Rows(0)("Data/Hora Estoque")) Then ClassesMisterChefNet.Configuracoes.Config.ConfigEstoqueECF = Convert.ToString(dt1.Tables(0).Rows(0)("Data/Hora Estoque"))

                    End If

                End Using
            End If

        End If
        '========================================================


    End Sub


    ''' <summary>
    ''' Returns True when the piece of the VerificaSeguranca result that Meio gives for 2101 and 10
    ''' is neither blank nor "0" after trimming.
    ''' </summary>
    Private Function ChecarTerminalLicencaLancamento() As Boolean


        Dim ret As String

        ret = UsarCPTO.VerificaSeguranca

        If Not (Meio(ret, 2101, 10)).Trim = "" And Not (Meio(ret, 2101, 10)).Trim = "0" Then
            Return True
        Else
            Return False
        End If


    End Function


    ''' <summary>
    ''' Checks run in order, and GoTo fim stops at the first failure, so only one message is shown.
    ''' With FrmVenda "FrmEntrega", the lowercase text contains "entrega": the 999 block is skipped
    ''' and product 997 is checked.
    ''' </summary>
    Private Function LerConfigProduto999e997(ByVal pSistemaAberto As Boolean) As Boolean

        Dim SQL As String

        Dim rows999 As DataSet


        Dim retorno As Boolean = True
        ' Lowercasing makes every InStr test below case-insensitive.
        Dim testFrmVenda As String = LCase(FrmVenda)


        ' Product 999 is checked only when service is charged and pSistemaAberto is True.
        If ClassesMisterChefNet.Configuracoes.Config.Config_Vendas_Cobrar_Servico = True And pSistemaAberto Then

            ' The service charge applies only to forms whose name contains none of balcão,
            ' entrega, orcamento, pedidovenda or contingência.
            If InStr(testFrmVenda, "balcão") = 0 And InStr(testFrmVenda, "entrega") = 0 And InStr(testFrmVenda, "orcamento") = 0 And InStr(testFrmVenda, "pedidovenda") = 0 And InStr(testFrmVenda.ToLower, "contingência") = 0 And InStr(testFrmVenda, "contingência touch") = 0 Then

                SQL = "Select 1 as flag, [Preço Venda] From Estoque Where [código produto]=999  And [Loja]=" & Val(Me.ConfigLoja)

                rows999 = RetornaDataSet(ClassesMisterChefNet.Configuracoes.Config.ConexaoDados, SQL, False, True)

                ' A missing row blocks the sale. Val turns a blank or non-numeric price into 0,
                ' which is rejected by the next check.
                If rows999.Tables(0).Rows.Count = 0 Then
                    KeyBloqueado(False)
                    MsgBox("O produto 999 (serviço) não consta no cadastro. Para vender é necessário cadastrá-lo !", vbCritical, ClassesMisterChefNet.Configuracoes.Config.paf_nome)
                    retorno = False
                    GoTo fim
                Else
                    If Val(rows999.Tables(0).Rows(0)("Preço Venda")) <= 0 Then
                        KeyBloqueado(False)
                        MsgBox("O produto 999 (serviço mesa/cartão) não tem valor informado no cadastro. Para vender é necessário que o valor seja ajustado !", vbCritical, ClassesMisterChefNet.Configuracoes.Config.paf_nome)
                        retorno = False
                        GoTo fim
                    End If
                End If
            End If
        End If


        ' InStr returns the match position, and any non-zero position counts as True here.
        If InStr(testFrmVenda, "entrega") Then
            SQL = "Select 1 as flag, [Preço Venda] From Estoque Where [código produto]=997  And [Loja]=" & Val(Me.ConfigLoja)

            rows999 = RetornaDataSet(ClassesMisterChefNet.Configuracoes.Config.ConexaoDados, SQL, False, True)

            If rows999.Tables(0).Rows.Count = 0 Then
                KeyBloqueado(False)
                MsgBox("O produto 997 (taxa entrega) não consta no cadastro. Para vender é necessário cadastrá-lo !", vbCritical, ClassesMisterChefNet.Configuracoes.Config.paf_nome)
                retorno = False
                GoTo fim
            Else
                If Val(rows999.Tables(0).Rows(0)("Preço Venda")) <= 0 Then
                    KeyBloqueado(False)
                    MsgBox("O produto 997 (taxa entrega) não tem valor informado no cadastro. Para vender é necessário que o valor seja ajustado !", vbCritical, ClassesMisterChefNet.Configuracoes.Config.paf_nome)
                    retorno = False
                    GoTo fim
                End If
            End If
        End If

        ' Forms containing orcamento or pedidovenda also need product 997, with the same existence
        ' and price test used for delivery.
        If Not InStr(testFrmVenda, "orcamento") = 0 Or Not InStr(testFrmVenda, "pedidovenda") = 0 Then
            SQL = "Select 1 as flag, [Preço Venda] From Estoque Where [código produto]=997  And [Loja]=" & Val(Me.ConfigLoja)

            rows999 = RetornaDataSet(ClassesMisterChefNet.Configuracoes.Config.ConexaoDados, SQL, False, True)

            If rows999.Tables(0).Rows.Count = 0 Then
                KeyBloqueado(False)
                MsgBox("O produto 997 (taxa entrega) não consta no cadastro. Para vender é necessário cadastrá-lo !", vbCritical, ClassesMisterChefNet.Configuracoes.Config.paf_nome)
                retorno = False
                GoTo fim
            Else
                If Val(rows999.Tables(0).Rows(0)("Preço Venda")) <= 0 Then
                    KeyBloqueado(False)
                    MsgBox("O produto 997 (taxa entrega) não tem valor informado no cadastro. Para vender é necessário que o valor seja ajustado !", vbCritical, ClassesMisterChefNet.Configuracoes.Config.paf_nome)
                    retorno = False
                    GoTo fim
                End If
            End If
        End If

        ' This query filters on [Preço Venda] > 0 in SQL, so a zero price shows up as no rows.
        ' This check does not jump to fim, but it is the last check anyway.
        If Not InStr(testFrmVenda, "orcamento") = 0 Or Not InStr(testFrmVenda, "pedidovenda") = 0 Then

            SQL = "Select 1 as flag, [Preço Venda] From Estoque Where [código produto]=997  And [Loja]=" & Val(Me.ConfigLoja) & " and [Preço Venda] > 0"

            rows999 = RetornaDataSet(ClassesMisterChefNet.Configuracoes.Config.ConexaoDados, SQL, False, True)

            If rows999.Tables(0).Rows.Count = 0 Then
                KeyBloqueado(False)
                MsgBox("O produto 997 (taxa entrega) possui preço de venda igual a zero." & Environment.NewLine & "Para vender é necessário cadastrar um preço maior do que zero !", vbCritical, ClassesMisterChefNet.Configuracoes.Config.paf_nome)
                retorno = False
            Else
                If Val(rows999.Tables(0).Rows(0)("Preço Venda")) <= 0 Then
                    KeyBloqueado(False)
                    MsgBox("O produto 997 (taxa entrega) não tem valor informado no cadastro. Para vender é necessário que o valor seja ajustado !", vbCritical, ClassesMisterChefNet.Configuracoes.Config.paf_nome)
                    retorno = False
                End If
            End If
        End If


' Every path reaches here. retorno is still True unless a check failed.
fim:
        Return retorno

    End Function

End Class
End Namespace
