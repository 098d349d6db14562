' Store setup, receipt-footer messages and string-to-number helpers, mostly driven by the Config
' settings and by SQL text run through helpers such as InserirAtualizaRegistro, RetornaConsulta
' and DBUtil.QueryExecuteBD. ConfirmaCadastroLoja copies fixed-width fields from the license
' string into Config, creates the Lojas row when the table is empty, and may start
' RealizarCargaTabelaIBPTax in the background. That sub builds the script path again from the
' version file and Config.ConfigEstado, so both methods depend on those same two inputs. Text
' values have their single quotes doubled and integers pass through InteiroSql before being
' concatenated into SQL. The TEF text helpers share one file-name test that decides character
' replacement and padding.
Imports System.Text
Imports ClassesMisterChefNet.BancoDados
Imports ClassesMisterChefNet.Configuracoes
Imports System.Data.SqlClient
Imports System.Management
Imports System.IO
Imports System.ServiceProcess
Imports System.Math
Imports System.Data
Imports System.Collections.Generic
Imports System.Runtime.InteropServices
Imports System.Security.Cryptography
Imports ClassesMisterChefNet
Imports Util
Imports Util.Conversoes
Imports System.Threading
Imports System.Globalization

Namespace ClassesMisterChefNet

Partial Public Class ClasseFuncoesGerais

#Region "FuncoesGerais"

#Region "CadastroLoja"

	''' <summary>
	''' Returns False only when one of the two inserts for a new store fails. The later access grant
	''' and tax-table check do not change the result. A license string shorter than 1130 characters
	''' makes the Substring calls below throw ArgumentOutOfRangeException, and a blank license
	''' throws FileNotFoundException before anything is written.
	''' </summary>
	Function ConfirmaCadastroLoja() As Boolean
		Dim vSql As String
		Dim rstLoja As DataTable = GetDataTable(Config.ConexaoDadosLocal, "select [Código Loja] from [Lojas] ", True)

		' A failed query yields an empty table here, so the store row is inserted as though the
		' table were empty.
		If rstLoja Is Nothing Then rstLoja = New DataTable

		vSql = ""
		Dim vSeg As New ClasseSegurancaInterna
		Dim vLicenca As String = vSeg.VerificaSeguranca
		If vLicenca.Trim = "" Then Throw New FileNotFoundException("Arquivo de licença não encontrado!")
		' The license is fixed-width: ten 100-character fields start at offset 30, each 100
		' further on, followed by two 50-character fields at 1030 and 1080. Every field is trimmed
		' and upper-cased.
		Config.ConfigProprietarioLicenca = vLicenca.Substring(30, 100).Trim.ToUpper
		Config.ConfigNomeFantasia = vLicenca.Substring(130, 100).Trim.ToUpper
		Config.ConfigEndereco = vLicenca.Substring(230, 100).Trim.ToUpper
		Config.ConfigNumero = vLicenca.Substring(330, 100).Trim.ToUpper
		' [Número] is inserted unquoted below, so the listed non-numeric markers and blanks become
		' "0" to keep the INSERT valid.
		If Config.ConfigNumero = "SN" Or Config.ConfigNumero = "S/N" Or String.IsNullOrEmpty(Config.ConfigNumero.Trim) Then Config.ConfigNumero = "0"
		Config.ConfigComplemento = vLicenca.Substring(430, 100).Trim.ToUpper
		Config.ConfigCidade = vLicenca.Substring(530, 100).Trim.ToUpper
		Config.ConfigEstado = vLicenca.Substring(630, 100).Trim.ToUpper
		Config.ConfigCEP = vLicenca.Substring(730, 100).Trim.ToUpper
		Config.ConfigTelefone = vLicenca.Substring(830, 100).Trim.ToUpper
		Config.ConfigFax = vLicenca.Substring(930, 100).Trim.ToUpper
		Config.ConfigCNPJ = vLicenca.Substring(1030, 50).Trim.ToUpper
		Config.ConfigIE = vLicenca.Substring(1080, 50).Trim.ToUpper

		' The store and its initial stored-procedure data are created only on first run, when
		' Lojas has no rows. Later runs only refresh Config from the license.
		If rstLoja.Rows.Count = 0 Then
			vSql = "INSERT INTO [Lojas]([Código Loja], [Razão Social], [Nome Loja], [Endereço], [Número], [Complemento], [Cidade], [Estado], [CEP], [Telefone], [Fax], "
			vSql &= " [CNPJ], [Inscrição Estadual], [Operador], [Data Atualização] ) VALUES("
			vSql &= " " & ConfigLojaPadrao & ",'" & Config.ConfigProprietarioLicenca.Replace("'", "''") & "','" & Config.ConfigNomeFantasia.Replace("'", "''") & "','" & Config.ConfigEndereco.Replace("'", "''") & "'," & Config.ConfigNumero & ","
			vSql &= "'" & Config.ConfigComplemento.Replace("'", "''") & "','" & Config.ConfigCidade.Replace("'", "''") & "','" & Config.ConfigEstado.Replace("'", "''") & "','" & Config.ConfigCEP.Replace("'", "''") & "','" & Config.ConfigTelefone.Replace("'", "''") & "',"
			vSql &= "'" & Config.ConfigFax.Replace("'", "''") & "','" & Config.ConfigCNPJ.Replace("'", "''") & "','" & Config.ConfigIE.Replace("'", "''") & "','USUARIO MASTER', GETDATE())"
			If Not InserirAtualizaRegistro(Config.ConexaoDadosLocal, vSql, False) Then Return False

			vSql = String.Format("EXECUTE TimesFutebol_InsertInicial {0}", Util.Numero.banco(ConfigLojaPadrao, False))
			If Not InserirAtualizaRegistro(Config.ConexaoDadosLocal, vSql, False) Then Return False
		End If
		' IIf evaluates both branches and returns Object. When no user code is set, 9999 is passed
		' to the access procedure.
		Dim v = IIf(IsNothing(Config.ConfigUsuarioCodigo), "9999", Config.ConfigUsuarioCodigo)


		vSql = "EXECUTE FuncionariosAcessoLojaInsert "
		vSql &= v
		vSql &= "," & ConfigLojaPadrao

		' This runs on every call, whether or not the store already existed, and its result is not
		' checked.
		InserirAtualizaRegistro(Config.ConexaoDadosLocal, vSql, False)

		Dim TabelaOlhoNoImposto As DataTable = GetDataTable(Config.ConexaoDadosLocal, "SELECT TOP 1 ISNULL([Versao], '1.1.A') AS Versao, CONVERT(VARCHAR, [VigenciaFim], 103) AS DataFim FROM [OlhoNoImpostoNova]", True)

		Dim VersaoOlhoNoImposto As String = "1.1.A"
		' If the table has no row, "1.1.A" is used as the installed version, so any newer file
		' version triggers a load.
		If Not TabelaOlhoNoImposto Is Nothing AndAlso TabelaOlhoNoImposto.Rows.Count > 0 Then VersaoOlhoNoImposto = TabelaOlhoNoImposto.Rows(0).Item("Versao").ToString
		Dim LatestVersaoOlhoNoImposto As String = "15.1.B"

		If IO.File.Exists("c:\ms\misterchefnet\OlhoNoImposto\VersaoOlhoNoImposto.txt") Then
			LatestVersaoOlhoNoImposto = IO.File.ReadAllText("c:\ms\misterchefnet\OlhoNoImposto\VersaoOlhoNoImposto.txt")
		End If

		' The versions are compared as text, character by character. For example, "15.1.B" >
		' "1.1.A" because after the shared "1", the "5" sorts above ".".
		If LatestVersaoOlhoNoImposto > VersaoOlhoNoImposto Then
			Dim Arquivo As String = String.Format("c:\ms\misterchefnet\OlhoNoImposto\TabelaIBPTax{0}{1}.sql", Config.ConfigEstado, LatestVersaoOlhoNoImposto)

			' The load starts only if the script for the store's state and that version exists.
			' RealizarCargaTabelaIBPTax builds this same path again on its own.
			If IO.File.Exists(Arquivo) Then
				Dim am As New AsyncManager
				am.MessageProgressBar = "Realizando Carga da Tabela Olho No Imposto. Por favor, aguarde..."
				am.InvokeAsync(New ThreadStart(AddressOf RealizarCargaTabelaIBPTax), True)
			End If
		End If

		Return True
	End Function

	''' <summary>
	''' Copies the current NF-e number, series and certificate name into Lojas together with the
	''' given municipal registration and CNAE. On an exception it logs and falls through, so the
	''' function returns the Boolean default False.
	''' </summary>
	Function EnviaDadosNFeParaCadastroLojas(ByVal inscricaoMunicipal As String, ByVal cnae As String) As Boolean
		Dim rst As DataSet
		Dim vSql As String
		Dim vNomeCertificado As String
		Dim vSerie As String = String.Empty
		Dim vNumNFeAtual As Long

		vNomeCertificado = String.Empty
		Try
			If ProcuraCampos1("Num_NFe", Config.ConexaoDados, "SELECT * FROM  [Nº NFe atual] ", False) Then
				' Retorno1 carries the value found by ProcuraCampos1. If nothing is found, 0 is
				' stored.
				vNumNFeAtual = CLng(Retorno1)
			Else
				vNumNFeAtual = 0
			End If
			vSql = "SELECT TOP 1 [Serie], [NomeCertificado] FROM [NFe]"
			If RetornaConsulta(rst, Config.ConexaoDados, vSql, False, True) AndAlso rst.Tables(0).Rows.Count > 0 Then
				vSerie = rst.Tables(0).Rows(0).Item("Serie").ToString
				vNomeCertificado = rst.Tables(0).Rows(0).Item("NomeCertificado").ToString.Trim
			End If
			' Both inputs are cut to the column widths the UPDATE writes: 50 characters for the
			' municipal registration and 7 for the CNAE.
			If inscricaoMunicipal.Length > 50 Then
				inscricaoMunicipal = inscricaoMunicipal.Substring(0, 50)
			End If
			If cnae.Length > 7 Then
				cnae = cnae.Substring(0, 7)
			End If

			vSql = ""
			vSql = "UPDATE [Lojas] Set "
			vSql &= "  [InscricaoMunicipal] = '" & inscricaoMunicipal.Replace("'", "''") & "'"
			vSql &= ", [Serie] = '" & vSerie.Replace("'", "''") & "'"
			vSql &= ", [Num_NFe_Atual] = " & vNumNFeAtual
			vSql &= ", [NomeCertificado] = '" & vNomeCertificado.Replace("'", "''") & "'"
			vSql &= ", [CNAE] = '" & cnae.Replace("'", "''") & "'"
			vSql &= ", [DadosNfeAtualizados] = 1"
			' Only rows still flagged 0 are updated and the same statement sets the flag to 1, so
			' a second call leaves already-filled stores untouched.
			vSql &= " WHERE [DadosNfeAtualizados] = 0 "

			If Not (DBUtil.QueryExecuteBD(Config.ConexaoDados, vSql, False, True, False)) Then
				Return False
			End If
			Return True
		Catch ex As Exception
			cErro.GravaLogErro(ex, Me, "", True)

		End Try
	End Function

	''' <summary>
	''' Marks every movement row for the given table number as a scheduled delivery. A non-integer
	''' ArmazenaPedido or mEsa makes InteiroSql throw, and that is caught and logged without any
	''' update.
	''' </summary>
	Private Sub MarcaEntregaProgramada(ByVal Informacao As String, ByVal DataHoraAgendamento As String, ByVal ArmazenaPedido As String, ByVal mEsa As String)
		Try
			Dim vSqlInsert As String = ""
			vSqlInsert = "update [movimentação] Set [Nº Entrega Programada] = 1 "
			vSqlInsert &= ", [Horario Previsto] = " & Util.Data.banco(DataHoraAgendamento, True)
			vSqlInsert &= ", [Informacao] = '" & Informacao.Replace("'", "''") & "'"
			' An empty order number is stored as -1 rather than failing the integer parse.
			vSqlInsert &= " ,[Nº Cupom Entrega] = " & If(Trim(ArmazenaPedido) = "", "-1", InteiroSql(ArmazenaPedido))
			' ISNULL makes rows with no table number match when mEsa is "0".
			vSqlInsert &= " where Isnull([Mesa],0) = " & InteiroSql(mEsa)
			If Not (DBUtil.QueryExecuteBD(Config.ConexaoDados, vSqlInsert, False, True, False)) Then Exit Sub
		Catch ex As Exception
			cErro.GravaLogErro(ex, Me, "", True)
		End Try
	End Sub

	''' <summary>
	''' Parses with invariant culture and writes the number back out, so only a plain signed integer
	''' reaches the SQL. For example, " 0042 " becomes "42", while "1.5" or "12a" throw
	''' FormatException.
	''' </summary>
	Private Shared Function InteiroSql(ByVal valor As String) As String
		Return Long.Parse(valor.Trim, NumberStyles.Integer, CultureInfo.InvariantCulture).ToString(CultureInfo.InvariantCulture)
	End Function


	''' <summary>
	''' Keeps each character that IsNumeric accepts on its own, scanning with 1-based Mid. For
	''' example, "(21) 99-8" gives "21998", and an empty input gives "".
	''' </summary>
	Function SomenteNumeros(ByVal pRepresentacaoNumerica As String) As String
		Dim strChar As String
		Dim pNumero As String = ""
		Dim i As Integer
		For i = 1 To Len(pRepresentacaoNumerica)
			strChar = Mid(pRepresentacaoNumerica, i, 1)
			If IsNumeric(strChar) Then
				pNumero = pNumero & strChar
			End If
		Next i
		SomenteNumeros = pNumero
	End Function

#End Region

#End Region
	''' <summary>
	''' Returns 0 when the query fails or no municipality matches the name exactly. Otherwise it
	''' returns the first row's code.
	''' </summary>
	Public Function CodigoMunicipio(ByVal NomeMunicipio As String) As Long
		Dim vRst As DataSet
		Dim vSql As String = "SELECT [CODIGO IBGE] FROM [IBGE MUNICIPIO] WHERE MUNICIPIO = " & Converters.C_strCampo(NomeMunicipio, False, 1, False)

		If Not RetornaConsulta(vRst, Config.ConexaoDados, vSql, False, True) Then Exit Function
		If vRst.Tables(0).Rows.Count > 0 Then
			CodigoMunicipio = vRst.Tables(0).Rows(0).Item("CODIGO IBGE")
		End If
	End Function

	''' <summary>
	''' In VB, comparing a string to Nothing is also true for "", so null, empty and blank all
	''' return 0. Parsing uses the current culture. On a parse error the key lock is released, the
	''' error is logged and the Decimal default 0 is returned.
	''' </summary>
	Public Function C_decCampo(ByVal Campo As String) As Decimal
		Try
			If Campo = Nothing Then Return 0
			If Trim(Campo) = "" Then Return 0
			Return Convert.ToDecimal(Campo)
		Catch ex As Exception
			KeyBloqueado(False)
			cErro.GravaLogErro(ex, Me, "", True)
		End Try
	End Function
	''' <summary>
	''' Retorna somente os dígitos numericos de uma string
	''' </summary>
	Public Function LimparNumeros(valor As String) As Integer
		' Char.IsDigit keeps every digit and drops everything else. For example, "20.040-020"
		' becomes "20040020", which C_intCampo turns into 20040020. An empty result, or one too
		' large for Integer, ends as 0 through C_intCampo.
		Dim strRetorno As String = ""
		For Each c As Char In valor
			If Char.IsDigit(c) Then
				strRetorno &= c
			End If
		Next
		LimparNumeros = C_intCampo(strRetorno)
	End Function

	''' <summary>
	''' The routine the screens name before a step (UsarCLS.RotinaErro = "..."), one for the program.
	''' </summary>
	Public Shared RotinaErro As String

	''' <summary>
	''' This wrapper and the next two pass straight through to the shared Converters versions,
	''' keeping the same defaults.
	''' </summary>
	Public Function C_numCampo(ByVal Campo As String, Optional ByVal ComNull As Boolean = False) As String
		Return Converters.C_numCampo(Campo, ComNull)
	End Function

	Public Function C_strCampo(ByVal Campo As String, Optional ByVal ComNull As Boolean = False, Optional ByVal TipoCase As Integer = 1, Optional ByVal ComCRH34 As Boolean = False) As String
		Return Converters.C_strCampo(Campo, ComNull, TipoCase, ComCRH34)
	End Function

	Public Function C_dateCampo(Optional ByVal Campo As String = Nothing) As String
		Return Converters.C_dateCampo(Campo)
	End Function

	''' <summary>
	''' Null, empty or blank input gives 0. Text that Convert.ToInt32 rejects is logged and returns
	''' the Integer default 0.
	''' </summary>
	Public Function C_intCampo(ByVal Campo As String) As Integer
		Try
			If Campo = Nothing Then Return 0
			If Trim(Campo) = "" Then Return 0
			Return Convert.ToInt32(Campo)
		Catch ex As Exception
			cErro.GravaLogErro(ex, Me, "", True)
		End Try
	End Function

	''' <summary>
	''' The parse is to Int64, but the return type is Integer. A value beyond the Integer range
	''' throws on return, is logged, and yields 0.
	''' </summary>
	Public Function C_longCampo(ByVal Campo As String) As Integer
		Try
			If Campo = Nothing Then Return 0
			If Trim(Campo) = "" Then Return 0
			Return Convert.ToInt64(Campo)
		Catch ex As Exception
			cErro.GravaLogErro(ex, Me, "", True)
		End Try
	End Function

	''' <summary>
	''' Finds the reduction counter range for one ECF and store. INCIO is the highest CRZ strictly
	''' before the start date and FINAL is the highest up to and including the end date, each 0 when
	''' none exists.
	''' </summary>
	Function RetornaCRZInicialFinalDataMovimento(ByVal numSerieECF As String, ByVal numLoja As String, ByVal dtInicial As DateTime, ByVal dtFinal As DateTime) As String
		Dim ds As DataSet
		Dim vSql As String
		Try

			vSql = "/********* RetornaCOOInicialFinalDataMovimento *********/"
			vSql &= ""
			vSql &= " SELECT (SELECT ISNULL(MAX(CRZ), 0) INCIO FROM [Mapa Resumo] "
			vSql &= " WHERE [Nº Serie ECF] = " & InteiroSql(numSerieECF) & " AND [Nº Loja] = " & InteiroSql(numLoja) & " AND [Data Movimento] <  " & (Converters.C_dateCampo(CStr(dtInicial))) & ") INCIO "
			vSql &= " ,(SELECT ISNULL(MAX(CRZ), 0) FINAL FROM [Mapa Resumo]"
			vSql &= " WHERE [Nº Serie ECF] = " & InteiroSql(numSerieECF) & " AND [Nº Loja] = " & InteiroSql(numLoja) & " AND [Data Movimento] <= " & Converters.C_dateCampo(CStr(dtFinal)) & ") FINAL "
			If RetornaConsulta(ds, Config.ConexaoDados, vSql, False, True) = False Then Exit Function
			' The two values come back through Retorno1 and Retorno2. The function itself returns
			' "1" on success and Nothing when the query fails or throws.
			Retorno1 = ds.Tables(0).Rows(0).Item("INCIO")
			Retorno2 = ds.Tables(0).Rows(0).Item("FINAL")
			Return 1
		Catch ex As Exception
		End Try
	End Function


	''' <summary>
	''' Collects the quoted values of every line beginning with campo, one per output line, after
	''' the same normalisation and padding the other TEF helpers apply.
	''' </summary>
	Public Function GetTextoTef(ByVal campo As String, ByVal linhasTexto() As String, ByVal arqTef As String) As String
		Dim strRetorno As System.Text.StringBuilder
		Dim Texto As String
		Dim linha As String
		strRetorno = New System.Text.StringBuilder

		For Each linha In linhasTexto
			linha = VerificarLinha(arqTef, linha)

			If linha.StartsWith(campo) AndAlso linha.Contains(Chr(34)) Then
				Dim pos As Integer = linha.IndexOf(Chr(34))

				' Taking the text from one character before the first quote and then removing
				' quotes and trimming extracts the value. For example, 029-001 = "APROVADO" gives
				' APROVADO. A line whose first character is the quote would make the start index
				' -1 and throw.
				Texto = linha.Substring(pos - 1).Replace(Chr(34), "").Trim
				strRetorno.AppendLine(Texto)
			End If
		Next

		strRetorno = TrataEspaco(arqTef, strRetorno.ToString)
		GetTextoTef = strRetorno.ToString
	End Function



	''' <summary>
	''' Same selection as GetTextoTef, but values are not trimmed, and each becomes its own array
	''' entry followed by two newline entries.
	''' </summary>
	Public Function GetTextoTefSitef(ByVal campo As String, ByVal linhasTexto() As String, ByVal arqTef As String) As String()
		Dim strRetorno As New List(Of String)
		Dim Texto As String
		Dim linha As String
		Dim pos As Integer

		For pos = 0 To linhasTexto.Length - 1
			linha = linhasTexto(pos)
			linha = VerificarLinha(arqTef, linha)

			If linha.StartsWith(campo) AndAlso linha.Contains(Chr(34)) Then
				Dim pos1 As Integer = linha.IndexOf(Chr(34))

				Texto = linha.Substring(pos1 - 1).Replace(Chr(34), "")
				strRetorno.Add(Texto)
			End If
		Next
		strRetorno.Add(Environment.NewLine)
		strRetorno.Add(Environment.NewLine)
		GetTextoTefSitef = strRetorno.ToArray()
	End Function

	Public Function VerificarLinha(ByVal arqTef As String, ByVal linha As String) As String
		Dim strRetorno As String = linha
		' The test is case-insensitive because of ToUpper. Only file names containing none of the
		' five markers get the "§"→"C" and "¥"→"A" replacement.
		If Not arqTef.ToUpper.Contains("DIAL") And Not arqTef.ToUpper.Contains("DISKTEF") And Not arqTef.ToUpper.Contains("HIPERTEF") And
		   Not arqTef.ToUpper.Contains("TEF_DISC") And Not arqTef.ToUpper.Contains("CLIENT") Then
			strRetorno = linha.Replace("§", "C").Replace("¥", "A")
		End If
		Return strRetorno
	End Function

	Public Function TrataEspaco(ByVal arqTef As String, ByVal texto As String) As System.Text.StringBuilder
		Dim strRetorno As New System.Text.StringBuilder
		strRetorno.Append(texto)
		' Uses the same five-marker test as VerificarLinha. Non-matching files get four extra
		' six-space lines at the end of the text.
		If Not arqTef.ToUpper.Contains("DIAL") And Not arqTef.ToUpper.Contains("DISKTEF") And Not arqTef.ToUpper.Contains("HIPERTEF") And
		   Not arqTef.ToUpper.Contains("TEF_DISC") And Not arqTef.ToUpper.Contains("CLIENT") Then
			strRetorno.AppendLine("      ")
			strRetorno.AppendLine("      ")
			strRetorno.AppendLine("      ")
			strRetorno.AppendLine("      ")
		End If
		Return strRetorno
	End Function

	''' <summary>
	''' Fits a footer to qtdeColunas by qtdeLinhas. Each source line is broken once at the column
	''' width, and the remainder is kept whole on the next line without being rewrapped. Once the
	''' running line count exceeds qtdeLinhas, the current line and all later lines are dropped.
	''' </summary>
	Function FormatarMensagemRodapeEcf(ByVal mensagemRodape As String, ByVal qtdeColunas As Integer, ByVal qtdeLinhas As Integer) As String
		Dim linhas As String() = mensagemRodape.Split(vbNewLine)
		Dim sb As New Text.StringBuilder
		Dim sbRetorno As New Text.StringBuilder
		Dim nroBloco As Integer = 1
		Dim linhaPassada As String
		Dim i As Integer
		For Each linhaPassada In linhas
			sb.Clear() 'Limpando o sbAuxiliar para formatar a próxima linha
			' Removes any line-feed left in the piece after splitting, so only the text itself is
			' measured against the column count.
			linhaPassada = linhaPassada.Replace(Chr(10), "").Replace(Chr(13) & Chr(10), "")
			For i = 0 To linhaPassada.Length - 1
				If i <= (qtdeColunas - 1) Then 'Somando o Contador até a quantidade desejadaa
					sb.Append(linhaPassada(i))
				End If
				' Worked example: with 5 columns and 3 lines, "ABCDEFGHIJKL" gives "ABCDE", then a
				' newline, then "FGHIJKL", using 2 of the 3 lines. A following "XY" takes the
				' third line, and anything after that is cut.
				If i = (qtdeColunas - 1) Then 'Quando chegar no fim da linha ele verifica se ainda existem letras na linha original
					If (i + 1) < linhaPassada.Length Then
						nroBloco += 1
						sb.AppendLine() 'Quebrando a linha para continuar as letras da linha passada
						For c = (i + 1) To linhaPassada.Length - 1 'Passando no resto das linhas adicionando no sbAuxliar(Texto) se houver
							sb.Append(linhaPassada(c))
						Next
					End If
				End If
			Next

			'Adicionando o Texto no Sb Final(Retorno)
			If nroBloco <= qtdeLinhas Then
				sbRetorno.AppendLine(sb.ToString())
			Else

				Exit For
			End If
			nroBloco += 1
		Next

		Return sbRetorno.ToString()
	End Function
	''' <summary>
	''' Always writes the value "1" for ORDEM in the ECF section of the fixed ini file.
	''' </summary>
	Sub SetarOrdemINI(ByVal modelo As String)
		EscreveDadoArquivoIni("ECF", "ORDEM", "1", "C:\ms\misterchefnet\misterchefnet.ini")
	End Sub

	Public Function VerificarSocioTorcedor() As Boolean
		' AndAlso stops at the first missing object, so True requires the configuration to exist
		' and be enabled and the SocioTorcedor download to be complete.
		If Config.Config_SocioTorcedor IsNot Nothing AndAlso Config.Config_SocioTorcedor.Habilitado AndAlso SocioTorcedor IsNot Nothing AndAlso SocioTorcedor.DownloadCompleto Then
			Return True
		Else
			Return False
		End If
	End Function

	''' <summary>
	''' Builds two lines, each formed from the label, the configured address, "RJ" and the
	''' configured phone.
	''' </summary>
	Public Shared Function CupomManiaRJ() As String
		Dim CupomTexto As String
		Dim Cupomprocon As String = "PROCON - " & Config.Config_EnderecoProcon & " - RJ - " & Config.Config_TelefoneProcon
		Dim CupomAlerj As String = "ALERJ - " & Config.Config_EnderecoAlerj & " - RJ - " & Config.Config_TelefoneAlerj
		CupomTexto = Cupomprocon & vbNewLine & CupomAlerj
		Return CupomTexto
	End Function

	''' <summary>
	''' Inserts the footer block into msgTexto right at its first newline. If msgTexto has no
	''' newline, IndexOf returns -1, Insert throws, and the error is logged with msgTexto unchanged.
	''' </summary>
	Public Shared Sub MsgCupomManiaRJ(ByRef msgTexto As String, ByVal nrCOO As String, ByVal nrECF As String, ByVal ie As String)
		Try
			Dim Data As String = Format(Now, "ddMMyy")
			' The registration has its dots removed and is cut to 8 characters before it becomes
			' the start of the SMS code.
			ie = Left(Replace(ie, ".", ""), 8)
			Dim CupomManiaTexto As String = "CUPOM MANIA, CONCORRA A PRÊMIOS"
			Dim StrSms As String = "ENVIE SMS P/6789: "
			Dim msgAbaixo As String = CupomManiaRJ()

			' COO is padded to 6 digits and ECF to 3, so "42" and "3" become "000042" and "003".
			' Non-numeric input throws and is logged.
			nrCOO = Format(Convert.ToInt32(nrCOO), "000000")
			nrECF = Format(Convert.ToInt32(nrECF), "000")

			StrSms &= ie & Data & nrCOO & nrECF

			Dim TraceTexto As Integer = msgTexto.IndexOf(vbNewLine)

			Dim tx As String = ""
			' The contest and SMS lines appear only when ExibirMsgIncentivoFiscal is set. The
			' two-line block from CupomManiaRJ is always inserted.
			If Config.ExibirMsgIncentivoFiscal Then
				tx &= vbNewLine & CupomManiaTexto
				tx &= vbNewLine & StrSms
			End If
			tx &= vbNewLine & msgAbaixo
			msgTexto = msgTexto.Insert(TraceTexto, tx)

		Catch ex As Exception
			KeyBloqueado(False)
			FTPFlexivel.ComCLS.cErro.GravaLogErro(ex, Nothing, ex.ToString, True)

		End Try
	End Sub


	''' <summary>
	''' Computes the receipt's ISS and ICMS totals from the local item log and inserts the resulting
	''' message into the receipt text. It returns Nothing if anything throws.
	''' </summary>
	Public Shared Function MsgNotaLegalDF(ByVal strTexto As String, ByVal intCOO As String, ByVal strECF As String, modeloEcf As String) As String
		Dim AreaTexto() As String, vstTemp As String, vbLinhaMsg As Boolean
		Dim strMsgNF As String
		Dim strNotaLegal As String = ""
		Dim dblICMS As Double
		Dim dblISS As Double
		Dim rstNotaLegal As DataSet
		AreaTexto = Split(strTexto, vbNewLine)
		Try
			' Each item adds quantity × unit price × rate / 100. For example, 2 × 10.00 at 18 adds
			' 3.60. ISS covers non-cancelled 'S' items except code 999.
			vstTemp = "Select Sum(" & "(Quantidade * [Valor Unitario]) * Aliquota / 100" & ") ISS "
			vstTemp &= "from [ecf item log local] ecf "
			vstTemp &= "where ecf.[COO] = " & InteiroSql(intCOO)
			vstTemp &= vbTab & vbTab & "AND ecf.[nº Serie ECF] = '" & strECF.Replace("'", "''") & "' "
			vstTemp &= vbTab & vbTab & "AND ecf.[Cancelado] = 'N' "
			vstTemp &= vbTab & vbTab & "AND ecf.[Código Item] not in (999) "
			vstTemp &= vbTab & vbTab & "AND ecf.Tributo = 'S' "
			rstNotaLegal = FTPFlexivel.ComCLS.RetornaDataSet(Config.ConexaoMDB, vstTemp, False, True)
			' When no item matches, SUM returns NULL and the total stays 0.
			If Not rstNotaLegal.Tables(0).Rows.Count = 0 Then If Not IsDBNull(rstNotaLegal.Tables(0).Rows(0)("ISS")) Then dblISS = Convert.ToString(rstNotaLegal.Tables(0).Rows(0)("ISS"))

			' ICMS uses the same formula over non-cancelled 'T' items except code 997.
			vstTemp = "Select Sum(" & "(Quantidade * [Valor Unitario]) * Aliquota / 100" & ") ICMS "
			vstTemp &= "from [ecf item log local] ecf "
			vstTemp &= "where ecf.[COO] = " & InteiroSql(intCOO)
			vstTemp &= vbTab & vbTab & "AND ecf.[nº Serie ECF] = '" & strECF.Replace("'", "''") & "' "
			vstTemp &= vbTab & vbTab & "AND ecf.[Cancelado] = 'N' "
			vstTemp &= vbTab & vbTab & "AND ecf.[Código Item] not in (997) "
			vstTemp &= vbTab & vbTab & "AND ecf.Tributo = 'T' "
			rstNotaLegal = FTPFlexivel.ComCLS.RetornaDataSet(Config.ConexaoMDB, vstTemp, False, True)
			If Not rstNotaLegal.Tables(0).Rows.Count = 0 Then If Not IsDBNull(rstNotaLegal.Tables(0).Rows(0)("ICMS")) Then dblICMS = Convert.ToString(rstNotaLegal.Tables(0).Rows(0)("ICMS"))

			If Config.ConcessaoDF Then
				strNotaLegal = "ESTABELECIMENTO INCLUÍDO NO PROGRAMA DE" & vbNewLine
				strNotaLegal &= "CONCESSÃO DE CRÉDITOS - LEI nº 4.159/08." & vbNewLine
			End If
			' For models whose name contains this marker, the label is wrapped in printer escape
			' sequences. Other models get plain text. Both forms then pass through ExpandidoECF.
			If modeloEcf.ToUpper().Contains("BEMATECH") Then
				strNotaLegal &= Chr(27) & "ENOTA LEGAL:" & Chr(27) & "F ICMS = " & FTPFlexivel.ComCLS.C_moneyCampo(dblICMS) & " ISS = " & FTPFlexivel.ComCLS.C_moneyCampo(dblISS)
			Else
				strNotaLegal &= "NOTA LEGAL: ICMS = " & FTPFlexivel.ComCLS.C_moneyCampo(dblICMS) & " ISS = " & FTPFlexivel.ComCLS.C_moneyCampo(dblISS)
			End If
			strNotaLegal = FTPFlexivel.ComCLS.ExpandidoECF(Config.Config_Perifericos_Modelo_ECF, strNotaLegal, FTPFlexivel.ComCLS.Expandido, FTPFlexivel.ComCLS.Normal, "C:\ms\misterchefnet\misterchefnet.ini", "")

			vstTemp = ""
			' This check is case-sensitive on the whole text, while the per-line checks below
			' upper-case each line. When "NF:" is present, the message goes after every line
			' containing it. Otherwise it goes after every line containing "MD-5".
			vbLinhaMsg = strTexto.Contains("NF:")
			For Each strTempFor As String In AreaTexto
				If vbLinhaMsg Then
					If InStr(strTempFor.ToUpper, "NF:") > 0 Then
						vstTemp = vstTemp & strTempFor & vbNewLine
						vstTemp = vstTemp & strNotaLegal & vbNewLine	'NOTA LEGAL EXPANDIDO
					Else
						vstTemp = vstTemp & strTempFor & vbNewLine
					End If
				Else
					If InStr(strTempFor.ToUpper, "MD-5") > 0 Then
						vstTemp = vstTemp & strTempFor & vbNewLine
						vstTemp = vstTemp & strNotaLegal & vbNewLine	'NOTA LEGAL EXPANDIDO
					Else
						vstTemp = vstTemp & strTempFor & vbNewLine
					End If
				End If
			Next
			strMsgNF = vstTemp
		Catch ex As Exception
			FTPFlexivel.ComCLS.cErro.GravaLogErro(ex, Nothing, ex.ToString, True)
		Finally
			' Finally releases the last DataSet even when a query or the formatting throws.
			If rstNotaLegal IsNot Nothing Then rstNotaLegal.Dispose()
			rstNotaLegal = Nothing
		End Try
		Return strMsgNF
	End Function

	''' <summary>
	''' Runs the IBPTax script of the store's state and the latest version (the file the caller
	''' found) on the local database.
	''' </summary>
	Private Sub RealizarCargaTabelaIBPTax()
		' The default version matches the one ConfirmaCadastroLoja uses, so this sub reaches the
		' same script file that the caller found. The whole file runs as one command. A missing
		' file or an SQL failure is logged under this label and is not re-thrown.
		Try
			Dim Versao As String = "15.1.B"
			If IO.File.Exists("c:\ms\misterchefnet\OlhoNoImposto\VersaoOlhoNoImposto.txt") Then Versao = IO.File.ReadAllText("c:\ms\misterchefnet\OlhoNoImposto\VersaoOlhoNoImposto.txt")
			Dim Arquivo As String = String.Format("c:\ms\misterchefnet\OlhoNoImposto\TabelaIBPTax{0}{1}.sql", Config.ConfigEstado, Versao)
			InserirAtualizaRegistro(Config.ConexaoDadosLocal, IO.File.ReadAllText(Arquivo), False)
		Catch ex As Exception
			cErro.GravaLogErro(ex, Me, "Carga da Tabela Olho No Imposto", False)
		End Try
	End Sub

End Class
End Namespace
