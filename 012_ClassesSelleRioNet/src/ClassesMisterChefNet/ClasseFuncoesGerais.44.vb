' Fills NF-e groups on the shared _spdNFeDatasetX object by writing "tag=value" strings through
' SetCampo. DadosDoEmitente reads the issuer from the LOJAS table. DadosDoDestinatario takes the
' recipient from its parameters or from Config. DadosTotalizadores reads the class-level totals,
' and DadosAdicionais builds the complementary-information text. Each method starts with False,
' turns True only after all its writes finish, and on any exception logs through
' cErro.GravaLogErro and still returns False, so callers must check the result. _spdNFeDatasetX
' must be assigned, and the total fields filled, before these methods run.
Imports System.Data.SqlClient
Imports ClassesMisterChefNet.Global_Enumeracoes
Imports ClassesMisterChefNet.Configuracoes
Imports Util.Numero

Namespace ClassesMisterChefNet
Partial Public Class ClasseFuncoesGerais

    ''' <summary>
    ''' Running amounts read by DadosTotalizadores. This file only reads them, so they must already
    ''' hold the summed item values before that call. As instance fields, they keep their values
    ''' between calls on the same object.
    ''' </summary>
    Dim BC_ICMS As Double
    Dim Total_ICMS As Double
    Dim BC_ICMS_Subs As Double
    Dim Total_ICMS_Subs As Double
    Dim Total_Prod As Double
    Dim Total_Frete As Double
    Dim Total_Seguro As Double
    Dim Total_Desconto As Double
    Dim Total_Servico As Double
    Dim Total_II As Double
    Dim Totao_IPI As Double
    Dim Total_PIS As Double
    Dim Total_COFINS As Double
    Dim Total_Outras_disp As Double
    Dim Totao_vBC As Double
    Dim Total_vISS As Double
    Dim Total_vPIS As Double
    Dim Total_vCOFINS As Double


    ''' <summary>
    ''' Target of every SetCampo call here. It is never assigned in this file, so if it is Nothing
    ''' each method fails inside its Try, logs the error and returns False.
    ''' </summary>
    Private _spdNFeDatasetX As NFeDataSetX.spdNFeDataSetX





#Region "DADOS NOTA FISCAL PRODUTO"


    ''' <summary>
    ''' Grupo C - Identificação do Emitente
    ''' </summary>

    Public Function DadosDoEmitente(SiglaEstado As String, [Municipio] As String) As Boolean
        ' The early Exit Function checks below rely on this False default being the result.
        DadosDoEmitente = False

        Try

            Dim SQL As String
            Dim IM As String
            Dim CNAE As String
            Dim DT As DataTable

            ' Reads the store row chosen by ConfigLoja. If no row matches, DT.Rows(0) throws, and
            ' the Catch logs it and returns False.
            SQL = String.Format("SELECT [CNPJ], [Estado], [Cidade], [Razão Social], [Nome Loja], [Endereço], [Número], [Bairro], [CEP], [DDD], [Telefone], [Inscrição Estadual] FROM [LOJAS] WHERE [CÓDIGO LOJA] = {0}", ConfigLoja)

            DT = GetDataTable(Config.ConexaoDados, SQL, True)

            ' CEP, DDD, telephone and state registration are checked before any SetCampo call. A
            ' missing value stops with a message box and leaves the dataset untouched by this
            ' method.
            If IsDBNull(DT.Rows(0)("CEP")) Then
                MsgBox("A NF-e não será emitida, não foi encontrado CEP no cadastro da loja!", MsgBoxStyle.Exclamation, Config.paf_nome)
                Exit Function
            End If

            If IsDBNull(DT.Rows(0)("DDD")) Then
                MsgBox("A NF-e não será emitida, não foi encontrado DDD no cadastro da loja!", MsgBoxStyle.Exclamation, Config.paf_nome)
                Exit Function
            End If

            ' The telephone is later sent as the DDD followed by the number without dashes; for
            ' example, "21" and "3333-4444" give 2133334444.
            If IsDBNull(DT.Rows(0)("Telefone")) Then
                MsgBox("A NF-e não será emitida, não foi encontrado telefone no cadastro da loja!", MsgBoxStyle.Exclamation, Config.paf_nome)
                Exit Function
            End If


            If IsDBNull(DT.Rows(0)("Inscrição Estadual")) Then
                MsgBox("A NF-e não será emitida, não foi encontrado inscrição estadual no cadastro da loja!", MsgBoxStyle.Exclamation, Config.paf_nome)
                Exit Function
            End If

            ' Document numbers are sent digits-only by stripping dots, dashes and slashes; for
            ' example, 12.345.678/0001-90 becomes 12345678000190.
            _spdNFeDatasetX.SetCampo("CNPJ_C02=" & Replace(Replace(Replace(DT.Rows(0)("CNPJ"), ".", ""), "-", ""), "/", ""))
            _spdNFeDatasetX.SetCampo("xNome_C03=" & DT.Rows(0)("Razão Social").ToString.Trim)
            _spdNFeDatasetX.SetCampo("xFant_C04=" & DT.Rows(0)("Nome Loja").ToString.Trim)
            _spdNFeDatasetX.SetCampo("xLgr_C06=" & DT.Rows(0)("Endereço").ToString.Trim)
            _spdNFeDatasetX.SetCampo("nro_C07=" & DT.Rows(0)("Número").ToString.Trim)
            ' Bairro is the only optional text column guarded here, and a null becomes an empty
            ' value.
            _spdNFeDatasetX.SetCampo("xBairro_C09=" + IIf(IsDBNull(DT.Rows(0)("Bairro")), "", DT.Rows(0)("Bairro").ToString.Trim))
            ' The municipality code and name come from the caller's SiglaEstado and Municipio, not
            ' from the Estado and Cidade columns selected above. Both arguments must therefore
            ' describe the store's own location.
            _spdNFeDatasetX.SetCampo("cMun_C10=" & CodigoIBGE_Municipio(SiglaEstado, Municipio))
            _spdNFeDatasetX.SetCampo("xMun_C11=" & Municipio.Trim)
            ' The state is upper-cased, so "rj" is sent as RJ.
            _spdNFeDatasetX.SetCampo("UF_C12=" & UCase(SiglaEstado))
            _spdNFeDatasetX.SetCampo("CEP_C13=" & Replace(DT.Rows(0)("CEP"), "-", ""))
            ' Country code 1058 is paired with the name BRASIL, so the issuer is always written as
            ' domestic.
            _spdNFeDatasetX.SetCampo("cPais_C14=1058")
            _spdNFeDatasetX.SetCampo("xPais_C15=BRASIL")

            'fone_C16
            _spdNFeDatasetX.SetCampo("fone_C16=" + DT.Rows(0)("DDD") + Replace(DT.Rows(0)("Telefone"), "-", ""))

            ' The state registration is stripped the same way as the CNPJ.
            _spdNFeDatasetX.SetCampo("IE_C17=" & Replace(Replace(Replace(DT.Rows(0)("Inscrição Estadual"), ".", ""), "-", ""), "/", ""))

            '********CNAE HOMOLOGADO 6204000, O RESTANTE HOMOLOGADO NO NFE5611201
            SQL = "SELECT CNAE,INSCRICAOMUNICIPAL FROM LOJAS WHERE [CÓDIGO LOJA]=" & ConfigLoja
            ' ProcuraCampoBD5 hands back the two columns through the Retorno1 and Retorno2
            ' members, which are copied into CNAE and IM right away.
            ProcuraCampoBD5("CNAE", "INSCRICAOMUNICIPAL", "", "", "", Config.ConexaoDados, SQL, False)
            CNAE = Retorno1
            IM = Retorno2

            ' IM_C19 and CNAE_C20 are written only when a municipal registration exists, so with
            ' no IM neither tag is sent, even if a CNAE is stored. When Retorno1 equals Nothing
            ' (for a String, an empty value also compares equal), the literal default CNAE is
            ' used.
            If IM <> "" Then
                _spdNFeDatasetX.SetCampo("IM_C19=" & Replace(Replace(Replace(IM, ".", ""), "-", ""), "/", ""))
                If Retorno1 <> Nothing Then
                    _spdNFeDatasetX.SetCampo("CNAE_C20=" & CNAE)
                Else
                    _spdNFeDatasetX.SetCampo("CNAE_C20=5611201")
                End If
            End If


            ' CRT is 1 when ConfigSimples_Estadual is set and 3 otherwise; no other regime code is
            ' produced here.
            If Config.ConfigSimples_Estadual = True Then
                _spdNFeDatasetX.SetCampo("CRT_C21=1")
            Else
                _spdNFeDatasetX.SetCampo("CRT_C21=3")
            End If

            DadosDoEmitente = True

        Catch ex As Exception
            ' Logs the exception, and the function keeps its False result.
            cErro.GravaLogErro(ex, Me, "", True)
        End Try
    End Function

    ''' <summary>
    ''' Grupo E - Identificação do Destinatário
    ''' </summary>

    Public Function DadosDoDestinatario(TipoCliente_F1 As String, _
                                        CPF_CNPJ_F1 As String, _
                                        Cliente_F1 As String, _
                                        Endereco_F1 As String, _
                                        Numero_F1 As String, _
                                        Complemento_F1 As String, _
                                        Bairro_F1 As String, _
                                        Cidade_F1 As String, _
                                        Estado_F1 As String, _
                                        CEP_F1 As String, _
                                        DDD_F1 As String, _
                                        Telefone_F1 As String, _
                                        Inscricao_F1 As String, _
                                        eMail As String, _
                                        emissaoPro As Boolean, _
                                        versaoLayout As String) As Boolean

        ' Uses the same default-False pattern as DadosDoEmitente.
        DadosDoDestinatario = False

        Try

            ' When emissaoPro is False, the recipient is the caller's customer. When it is True,
            ' the CNPJ and state registration come from Config.ConfigCNPJ and Config.ConfigIE,
            ' while the name and address still come from the parameters.
            If emissaoPro = False Then

                ' Only the exact string "FISICA" selects a CPF. Any other value, including
                ' "fisica", is treated as a company with a CNPJ.
                If TipoCliente_F1 = "FISICA" Then
                    _spdNFeDatasetX.SetCampo("CPF_E03=" & Replace(Replace(CPF_CNPJ_F1, ".", ""), "-", ""))
                Else
                    _spdNFeDatasetX.SetCampo("CNPJ_E02=" & Replace(Replace(Replace(CPF_CNPJ_F1, ".", ""), "-", ""), "/", ""))

                    ' Layout "2.00" always sends IE_E17, even when empty, with only dots removed.
                    ' Other layouts omit it when it is blank or ISENTO/ISENTA in any letter case.
                    If versaoLayout = "2.00" Then
                        _spdNFeDatasetX.SetCampo("IE_E17=" & Replace(Inscricao_F1, ".", ""))
                    Else
                        If TipoCliente_F1 <> "FISICA" And Not String.IsNullOrWhiteSpace(Inscricao_F1) AndAlso Inscricao_F1.ToUpper <> "ISENTO" AndAlso Inscricao_F1.ToUpper <> "ISENTA" Then
                            _spdNFeDatasetX.SetCampo("IE_E17=" & Replace(Inscricao_F1, ".", ""))
                        End If
                    End If


                End If

                ' Name and address fields in this branch are sent exactly as passed, without
                ' trimming.
                _spdNFeDatasetX.SetCampo("xNome_E04=" & Cliente_F1)
                _spdNFeDatasetX.SetCampo("xLgr_E06=" & Endereco_F1)

                _spdNFeDatasetX.SetCampo("nro_E07=" & Numero_F1)

                _spdNFeDatasetX.SetCampo("xCpl_E08=" & Complemento_F1)
                _spdNFeDatasetX.SetCampo("xBairro_E09=" & Bairro_F1)
                _spdNFeDatasetX.SetCampo("cMun_E10=" & CodigoIBGE_Municipio(Estado_F1, Cidade_F1))
                _spdNFeDatasetX.SetCampo("xMun_E11=" & Cidade_F1)
                _spdNFeDatasetX.SetCampo("UF_E12=" & UCase(Estado_F1))
                _spdNFeDatasetX.SetCampo("CEP_E13=" & Replace(CEP_F1, "-", ""))
                _spdNFeDatasetX.SetCampo("cPais_E14=1058")
                _spdNFeDatasetX.SetCampo("xPais_E15=BRASIL")
                _spdNFeDatasetX.SetCampo("fone_E16=" & DDD_F1 & Replace(Telefone_F1, "-", ""))


                ' indIEDest is sent only for non-2.00 layouts: 9 for FISICA, 1 for a company with
                ' a real registration, and 2 otherwise. For example, a company with "Isento" gets
                ' 2.
                If versaoLayout <> "2.00" Then
                    If TipoCliente_F1 = "FISICA" Then
                        _spdNFeDatasetX.SetCampo("indIEDest_E16a=9")
                    ElseIf TipoCliente_F1 <> "FISICA" And Not String.IsNullOrWhiteSpace(Inscricao_F1) AndAlso Inscricao_F1.ToUpper <> "ISENTO" AndAlso Inscricao_F1.ToUpper <> "ISENTA" Then
                        _spdNFeDatasetX.SetCampo("indIEDest_E16a=1")
                    Else
                        _spdNFeDatasetX.SetCampo("indIEDest_E16a=2")
                    End If
                End If


                ' Only this branch sends the e-mail; the emissaoPro branch leaves email_E19 unset.
                _spdNFeDatasetX.SetCampo("email_E19=" & eMail)
            Else
                _spdNFeDatasetX.SetCampo("CNPJ_E02=" & Replace(Replace(Replace(Config.ConfigCNPJ, ".", ""), "-", ""), "/", ""))

                If versaoLayout = "2.00" Then
                    _spdNFeDatasetX.SetCampo("IE_E17=" & Replace(Replace(Replace(Config.ConfigIE, ".", ""), "-", ""), "/", ""))
                Else
                    ' Here the test is on Inscricao_F1 but the value written is Config.ConfigIE.
                    ' ISENTO/ISENTA are also matched case-sensitively, so "isento" counts as a
                    ' registration in this branch.
                    If TipoCliente_F1 <> "FISICA" And Not String.IsNullOrWhiteSpace(Inscricao_F1) And Inscricao_F1 <> "ISENTO" And Inscricao_F1 <> "ISENTA" Then
                        _spdNFeDatasetX.SetCampo("IE_E17=" & Replace(Replace(Replace(Config.ConfigIE, ".", ""), "-", ""), "/", ""))
                    End If
                End If

                ' This branch trims name, street and district, and sends no complement.
                _spdNFeDatasetX.SetCampo("xNome_E04=" & Cliente_F1.Trim)
                _spdNFeDatasetX.SetCampo("xLgr_E06=" & Endereco_F1.Trim)
                _spdNFeDatasetX.SetCampo("nro_E07=" & Numero_F1)
                _spdNFeDatasetX.SetCampo("xBairro_E09=" & Bairro_F1.Trim)
                _spdNFeDatasetX.SetCampo("cMun_E10=" & CodigoIBGE_Municipio(Estado_F1, Cidade_F1))
                _spdNFeDatasetX.SetCampo("xMun_E11=" & Cidade_F1)
                _spdNFeDatasetX.SetCampo("UF_E12=" & UCase(Estado_F1))
                _spdNFeDatasetX.SetCampo("CEP_E13=" & Replace(CEP_F1, "-", ""))
                _spdNFeDatasetX.SetCampo("cPais_E14=1058")
                _spdNFeDatasetX.SetCampo("xPais_E15=BRASIL")
                _spdNFeDatasetX.SetCampo("fone_E16=" & DDD_F1 & Replace(Telefone_F1, "-", ""))

                If versaoLayout <> "2.00" Then
                    If TipoCliente_F1 = "FISICA" Then
                        _spdNFeDatasetX.SetCampo("indIEDest_E16a=9")
                    ElseIf TipoCliente_F1 <> "FISICA" And Not String.IsNullOrWhiteSpace(Inscricao_F1) And Inscricao_F1 <> "ISENTO" And Inscricao_F1 <> "ISENTA" Then
                        _spdNFeDatasetX.SetCampo("indIEDest_E16a=1")
                    Else
                        _spdNFeDatasetX.SetCampo("indIEDest_E16a=2")
                    End If
                End If


            End If

            ' Reached only when every SetCampo call above ran without throwing.
            DadosDoDestinatario = True

        Catch ex As Exception
            cErro.GravaLogErro(ex, Me, "", True)
        End Try
    End Function

    ''' <summary>
    ''' Grupo W - Totais da Nota Fiscal
    ''' </summary>

    Public Function DadosTotalizadores(versaoLayout As String, possuiISS As Boolean, modalidadeFrete As Integer) As Boolean
        ' Same default-False pattern; the totals are never changed by this method.
        DadosTotalizadores = False

        Try

            'ICMSTot
            _spdNFeDatasetX.SetCampo("vBC_W03=" & Replace(Replace(moeda(BC_ICMS), ".", ""), ",", "."))
            ' Each amount passes through moeda, then has its dots removed and its commas turned
            ' into dots. If moeda yields grouped Brazilian text such as 1.234,50, the tag receives
            ' 1234.50.
            _spdNFeDatasetX.SetCampo("vICMS_W04=" & Replace(Replace(moeda(Total_ICMS), ".", ""), ",", "."))

            ' Layouts other than "2.00" get a fixed zero desonerated-ICMS total.
            If versaoLayout <> "2.00" Then
                _spdNFeDatasetX.SetCampo("vICMSDeson_W04a=0.00")
            End If

            _spdNFeDatasetX.SetCampo("vBCST_W05=" & Replace(Replace(moeda(BC_ICMS_Subs), ".", ""), ",", "."))
            _spdNFeDatasetX.SetCampo("vST_W06=" & Replace(Replace(moeda(Total_ICMS_Subs), ".", ""), ",", "."))
            _spdNFeDatasetX.SetCampo("vProd_W07=" & Replace(Replace(moeda(Total_Prod), ".", ""), ",", "."))
            _spdNFeDatasetX.SetCampo("vFrete_W08=" & Replace(Replace(moeda(Total_Frete), ".", ""), ",", "."))
            _spdNFeDatasetX.SetCampo("vSeg_W09=" & Replace(Replace(moeda(Total_Seguro), ".", ""), ",", "."))
            _spdNFeDatasetX.SetCampo("vDesc_W10=" & Replace(Replace(moeda(Total_Desconto), ".", ""), ",", "."))
            _spdNFeDatasetX.SetCampo("vII_W11=" & Replace(Replace(moeda(Total_II), ".", ""), ",", "."))
            _spdNFeDatasetX.SetCampo("vIPI_W12=" & Replace(Replace(moeda(Totao_IPI), ".", ""), ",", "."))
            _spdNFeDatasetX.SetCampo("vPIS_W13=" & Replace(Replace(moeda(Total_PIS), ".", ""), ",", "."))
            _spdNFeDatasetX.SetCampo("vCOFINS_W14=" & Replace(Replace(moeda(Total_COFINS), ".", ""), ",", "."))
            _spdNFeDatasetX.SetCampo("vOutro_W15=" & Replace(Replace(moeda(Total_Outras_disp), ".", ""), ",", "."))
            ' Total invoice value is products + Total_ICMS_Subs + services + freight + insurance +
            ' other charges − discount. With products 100.00, freight 10.00, discount 5.00 and the
            ' rest zero, this sends 105.00.
            _spdNFeDatasetX.SetCampo("vNF_W16=" & Replace(Replace(moeda(Total_Prod + Total_ICMS_Subs + Total_Servico + Total_Frete + Total_Seguro + Total_Outras_disp - Total_Desconto), ".", ""), ",", "."))


            'Grupo W001 Total do PIS/ COFINS
            If Total_Servico > 0 Then
                ' The service and PIS/COFINS service totals (W18 to W22) are written only when
                ' positive, so zero or negative values leave those tags out entirely.
                _spdNFeDatasetX.SetCampo("vServ_W18=" & Replace(Replace(moeda(Total_Servico), ".", ""), ",", "."))
            End If

            If Totao_vBC > 0 Then
                _spdNFeDatasetX.SetCampo("vBC_W19=" & Replace(Replace(moeda(Totao_vBC), ".", ""), ",", "."))
            End If

            If Total_vISS > 0 Then
                _spdNFeDatasetX.SetCampo("vISS_W20=" & Replace(Replace(moeda(Total_vISS), ".", ""), ",", "."))
            End If

            If Total_vPIS > 0 Then
                _spdNFeDatasetX.SetCampo("vPIS_W21=" & Replace(Replace(moeda(Total_vPIS), ".", ""), ",", "."))
            End If

            If Total_vCOFINS > 0 Then
                _spdNFeDatasetX.SetCampo("vCOFINS_W22=" & Replace(Replace(moeda(Total_vCOFINS), ".", ""), ",", "."))
            End If

            ' dCompet is today's local date in yyyy-MM-dd format, written only when possuiISS is
            ' True.
            If possuiISS Then
                _spdNFeDatasetX.SetCampo("dCompet_W22a=" & Now.ToString("yyyy-MM-dd"))
            End If

            ' The freight modality belongs to group X but is written here, as a plain integer with
            ' no range check.
            _spdNFeDatasetX.SetCampo("modFrete_X02=" & modalidadeFrete.ToString)

            DadosTotalizadores = True

        Catch ex As Exception
            cErro.GravaLogErro(ex, Me, "", True)
        End Try
    End Function

    ''' <summary>
    ''' Grupo Z - Informações Adicionais
    ''' </summary>

    Public Function DadosAdicionais(informacoesComplementares As String, textoOlhoNoImposto As String) As Boolean
        ' Same default-False pattern as the other methods.
        DadosAdicionais = False

        Try

            ' infCpl always begins with "MD5:" and the GeraMD5AnexoIII result, and a null or empty
            ' informacoesComplementares drops the " Info:" part. For example, info "Mesa 5" and
            ' text "T" give "MD5:<hash> Info:Mesa 5 T", while no info gives "MD5:<hash> T".
            If String.IsNullOrEmpty(informacoesComplementares) Then
                _spdNFeDatasetX.SetCampo("infCpl_Z03=MD5:" & GeraMD5AnexoIII() & " " & textoOlhoNoImposto)
            Else
                _spdNFeDatasetX.SetCampo("infCpl_Z03=MD5:" & GeraMD5AnexoIII() & " Info:" & informacoesComplementares & " " & textoOlhoNoImposto)
            End If

            DadosAdicionais = True

        Catch ex As Exception
            cErro.GravaLogErro(ex, Me, "", True)
        End Try
    End Function


#End Region
End Class
End Namespace
