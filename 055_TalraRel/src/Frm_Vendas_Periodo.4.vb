' Builds the data for fiscal exports. It looks up a municipality's IBGE code by name, picks an EFD
' layout code from a date's year, and passes a tax base through only when the tax matches the
' expected one. It also reads coupon (C460) and item (C470) records from both the ECF log table
' and its local copy, merged with UNION ALL. Every query goes through RetornaConsulta on
' UsarCLS.ConexaoDados, with values formatted into the SQL text by UsarCLS helpers.
Imports System.Data.SqlClient
Imports System.Data
Imports System.Object
Imports System.Windows.Forms
Imports DevExpress.XtraEditors


Partial Public Class Frm_Vendas_Periodo
	Inherits System.Windows.Forms.Form

#Region "Variaveis da Classe"

#End Region

#Region "Arquivo Magnetic - Código IBGE"
	''' <summary>
	''' If the query fails or finds no row, the result stays at the Long default of 0.
	''' </summary>
	Private Function CodigoMunicipio(ByVal NomeMunicipio) As Long
		Dim cn As String
		Dim da As SqlDataAdapter
		Dim ds As DataSet
		cn = "SELECT [CODIGO IBGE] FROM [IBGE MUNICIPIO] WHERE MUNICIPIO = " & UsarCLS.C_strCampo(NomeMunicipio, False, 1, False)
		If RetornaConsulta(ds, UsarCLS.ConexaoDados, cn, False) Then
			If ds.Tables(0).Rows.Count > 0 Then
				' Only the first row is read, so if a municipality name repeats, the code comes
				' from whichever row the server returns first.
				CodigoMunicipio = ds.Tables(0).Rows(0)("CODIGO IBGE")
			End If
		End If
	End Function
#End Region

#Region "SPED Fiscal"
	''' <summary>
	''' Matching ignores case and surrounding spaces. For example, " icms " against "ICMS" returns
	''' Calculo, while "IPI" against "ICMS" returns "0".
	''' </summary>
	Private Function BaseCalculoEFD(ByVal Tributo As String, ByVal Calculo As String, ByVal Esperado As String) As String
		BaseCalculoEFD = "0"
		Try
			If UCase(Trim(Tributo)) = UCase(Trim(Esperado)) Then
				BaseCalculoEFD = Calculo
			Else
				BaseCalculoEFD = "0"
			End If
		Catch EX As Exception
			' Any exception is shown to the user, and the function then returns "0".
			MsgBox(EX.Message)
		End Try
	End Function
	Private Function VersaoLayoutEFD(ByVal DataGeracao) As String
		If IsDate(DataGeracao) Then
			' The year selects the layout code; for example, 15/03/2010 gives "003". Other years,
			' or input that is not a date, leave the String result at Nothing.
			Select Case (Year(CDate(DataGeracao)))
				Case 2009
					VersaoLayoutEFD = "002"
				Case 2010
					VersaoLayoutEFD = "003"
				Case 2011
					VersaoLayoutEFD = "004"
			End Select
			Exit Function
		End If

	End Function

	''' <summary>
	''' Retorna os dados do Registro C460, os dados dos cupons são obtidos das tabelas ECF Log e ECF Log Local
	''' </summary>
	''' <remarks>
	''' Considerando apenas os documentos com Cupom Fiscal
	''' </remarks>
	Private Function RegistroC460(ByVal DTINI As Date, ByVal DTFIM As Date) As DataTable
		Dim cn As String, cn2 As String
		Dim da As SqlDataAdapter, da2 As SqlDataAdapter
		Dim ds As DataSet, ds2 As DataSet
		Dim SQLFiltro As String, SQL As String, SQL2 As String
		Dim colunas As String
		'Colunas da tabela
		colunas = " I.[COO],"
		colunas += " I.[Data Movimento],"
		colunas += " I.[Data/Hora Emissao],"
		colunas += " I.[Subtotal Documento],"
		colunas += " I.[CPF/CNPJ],"
		colunas += " I.[Cancelado],"
		colunas += " I.[Desconto Subtotal],"
		colunas += " I.[Nº Serie ECF],"
		colunas += " I.[Nº ECF],"
		colunas += " I.[Nº Loja],"
		colunas += " I.[Total Documento],"
		colunas += " I.[CCF]"

		'Filtro
		SQLFiltro += " I.[Data Movimento] BETWEEN " & UsarCLS.C_dateCampo(DTINI) & " AND " & UsarCLS.C_dateCampo(DTFIM)
		' Each table gets the same filter: movement date inside the inclusive period, the
		' configured store, and only rows flagged as fiscal coupons.
		SQLFiltro += " AND I.[Nº Loja] = " & UsarCLS.C_numCampo(UsarCLS.ConfigLoja, False)
		SQLFiltro += " AND I.[Cupom Fiscal] = 1"

		SQL = "SELECT "
		SQL += "	[Tmp].* "
		SQL += "FROM "
		SQL += "	( "

		SQL += "    SELECT "
		SQL += colunas
		SQL += "   FROM "
		SQL += "	    [ECF Log] I "
		SQL += "   WHERE "
		SQL += SQLFiltro
		' UNION ALL keeps every row from both tables, so a coupon stored in both appears twice;
		' the outer select only orders by COO.
		SQL += " UNION ALL "
		SQL += "    SELECT "
		SQL += colunas
		SQL += "   FROM "
		SQL += "	    [ECF Log Local] I "
		SQL += "   WHERE "
		SQL += SQLFiltro
		SQL += "	) "
		SQL += "as "
		SQL += "	[Tmp] "
		SQL += "ORDER BY "
		SQL += "	[Tmp].[COO] "

		If RetornaConsulta(ds, UsarCLS.ConexaoDados, SQL, False) Then
			' When the query fails, the function returns Nothing.
			Return ds.Tables(0)
		End If
	End Function

	''' <summary>
	''' Retorna os dados do Registro C470, os dados dos itens são obtidos das tabelas ECF Item Log e ECF Item Log Local
	''' </summary>
	Private Function RegistroC470(ByVal DTINI As Date, ByVal DTFIM As Date) As DataTable
		Dim cn As String, cn2 As String
		Dim da As SqlDataAdapter, da2 As SqlDataAdapter
		Dim ds As DataSet, ds2 As DataSet
		Dim SQLFiltro As String, SQL As String, SQL2 As String
		Dim colunasItens As String, colunasSql As String

		' The same column list, with summed quantities, is used by the inner selects and the outer
		' select, so all three produce matching columns.
		colunasSql += " [Código Item], "
		colunasSql += " SUM([Quantidade]) as [Quantidade], "
		colunasSql += " SUM([Quantidade Cancelada]) as [Quantidade Cancelada], "
		colunasSql += " [CST], "
		colunasSql += " [CFOP], "
		colunasSql += " [Aliquota], "
		colunasSql += " [Nº ECF], "
		colunasSql += " [Nº Serie ECF], "
		colunasSql += " [Data Movimento], "
		colunasSql += " [Nº Loja], "
		colunasSql += " [COO], "
		colunasSql += " [CCF], "
		colunasSql += " [Unidade] "
		'Colunas da tabela
		colunasItens += " [Código Item], "
		colunasItens += " [CST], "
		colunasItens += " [CFOP], "
		colunasItens += " [ALIQUOTA], "
		colunasItens += " [Nº ECF], "
		colunasItens += " [Nº SERIE ECF], "
		colunasItens += " [DATA MOVIMENTO], "
		colunasItens += " [Nº LOJA], "
		colunasItens += " [COO], "
		colunasItens += " [CCF], "
		colunasItens += " [Unidade] "
		' The outer query sums the values from both tables again and regroups by the same key, so
		' an item group found in both tables becomes one row.
		SQL = "SELECT "
		SQL += "   CAST(SUM([Valor]) as [money]) as [Valor], "
		SQL += colunasSql
		SQL += "FROM "
		SQL += "	( "

		SQL += "	SELECT "
		' The value is quantity times unit price, summed per group and cast to money; lines of 2 x
		' 3.50 and 1 x 3.50 give 10.50.
		SQL += "       CAST(SUM([Quantidade] * [Valor Unitario]) as [money]) as [Valor], "
		SQL += colunasSql
		SQL += "	FROM "
		SQL += "		[ECF Item Log] "
		SQL += "	WHERE "
		SQL += "	    [Data Movimento] BETWEEN " & UsarCLS.C_dateCampo(DTINI) & " AND " & UsarCLS.C_dateCampo(DTFIM)
		' Lines marked as cancelled are excluded before grouping.
		SQL += "       AND [Cancelado] = 'N' "
		SQL += "	GROUP BY "
		SQL += colunasItens
		SQL += "UNION ALL "
		SQL += "	SELECT "
		SQL += "       CAST(SUM([Quantidade] * [Valor Unitario]) as [money]) as [Valor], "
		SQL += colunasSql
		SQL += "	FROM "
		SQL += "		[ECF Item Log Local] "
		SQL += "	WHERE "
		SQL += "	    [Data Movimento] BETWEEN " & UsarCLS.C_dateCampo(DTINI) & " AND " & UsarCLS.C_dateCampo(DTFIM)
		SQL += "       AND [Cancelado] = 'N' "
		SQL += "	GROUP BY "
		SQL += colunasItens
		SQL += "	) "
		SQL += "as "
		SQL += "	[Tmp] "
		SQL += "GROUP BY "
		SQL += colunasItens
		' When the query fails, the function returns Nothing.
		If RetornaConsulta(ds, UsarCLS.ConexaoDados, SQL, False) Then
			Return ds.Tables(0)
		End If
	End Function
#End Region

End Class
