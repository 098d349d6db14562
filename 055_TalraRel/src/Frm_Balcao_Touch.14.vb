' Fills up to twelve touch buttons with one page of subgroup names for the current store, and sets
' button gradient colours. CarregaSubgrupo reads subgroup descriptions in display order, skips the
' first GroupIndex rows and writes the next twelve into buttons PWBtGrupo1 to PWBtGrupo12, adding
' a matching .jpg image when one exists. If a page comes back empty it moves GroupIndex back by
' twelve and queries again. CarregaRGB applies three colour strings to a control through late
' binding and falls back to FrmCor's fixed blue palette when anything fails.
Option Strict Off
Option Explicit On

Imports System.Data.SqlClient
Imports System.IO

Partial Public Class Frm_Balcao_Touch
	Inherits System.Windows.Forms.Form

	'********************************************************************************************
	' Programa: Frm_Balcao_Touch
	' Proposito: Tela de Solicitações Touch (Sub)Grupos
	'********************************************************************************************

	Private Sub CarregaSubgrupo()
		Dim cmd As SqlCommand
		Dim SqlConn As SqlConnection
		Dim dr As SqlDataReader
		Dim strsql As String
		' valor is the 1-based position of the current row in the whole result set; valorRows
		' counts only the rows actually placed on buttons in this pass.
		Dim valor As Long
		Dim valorRows As Long

		UsarCLS.RotinaErro = "CarregaSubgrupo"

		' When touch code entry is configured, the routine returns before the buttons are erased,
		' so whatever they show is left as it is.
		If UsarCLS.Config_Balcao_Digitacao_Codigo_Touch = True Then Exit Sub
		' Product and subgroup buttons are cleared before refilling, so slots this page does not
		' reach stay cleared.
		FrmEraseBotaoProduto()
		FrmEraseBotaoSubgrupo()

		' The loop body normally runs once; it repeats only through Continue While, when an empty
		' page forces GroupIndex back by twelve.
		While True
			SqlConn = New SqlConnection(UsarCLS.ConexaoDados)
			' Ordem then Descrição fixes each row's position, and that position decides which page
			' and which button the row lands on; rows with Ordem 0 or not flagged for sale never
			' appear.
			strsql = "SELECT [Descrição] FROM [Grupo Subgrupo] WHERE [Exibir na Venda] = 1 AND Ordem <> 0 AND Grupo = 'SUBGRUPO' AND Loja = @Loja ORDER BY Ordem, Descrição"
			cmd = New SqlCommand(strsql, SqlConn)
			cmd.Parameters.AddWithValue("@Loja", UsarCLS.ConfigLoja)
			' Both counters are reset on each pass because a retry reruns the query from the first
			' row.
			valor = 1
			valorRows = 0
			Try
				SqlConn.Open()
				dr = cmd.ExecuteReader()

				While dr.Read()

					' Rows before GroupIndex+1 belong to earlier pages and are skipped, e.g. with
					' GroupIndex = 12 rows 1 to 12 are passed over and row 13 is the first one
					' shown.
					If valor >= GroupIndex + 1 Then

						valorRows = valorRows + 1

						' The slot is the row's position within the page, e.g. GroupIndex = 12 and
						' valor = 15 puts the row on PWBtGrupo3; because at most twelve rows are
						' placed, the slot stays within 1 to 12.
						Select Case valor - GroupIndex
							Case 1
								If Not IsDBNull(dr.GetValue(0)) Then
									PWBtGrupo1.Text = Primeira_Maiscula(CStr(dr.GetValue(0)))
								End If
								' A button left with empty text gets no image lookup; a DBNull
								' description leaves the text as it was before this row.
								If PWBtGrupo1.Text = "" Then
									Exit Select
								Else
									Dim imgPicture As FileInfo
									' The image path uses the raw database description rather than
									' the capitalised button text, so the file name must match the
									' stored description exactly.
									imgPicture = New FileInfo("c:\ms\misterchefnet\imagens\" & dr.GetValue(0) & ".jpg")
									If imgPicture.Exists Then
										PWBtGrupo1.Image = Global.System.Drawing.Image.FromFile("c:\ms\misterchefnet\imagens\" & dr.GetValue(0) & ".jpg")
									End If
								End If
							Case 2
								If Not IsDBNull(dr.GetValue(0)) Then
									PWBtGrupo2.Text = Primeira_Maiscula(CStr(dr.GetValue(0)))
								End If
								If PWBtGrupo2.Text = "" Then
									Exit Select
								Else
									Dim imgPicture As FileInfo
									imgPicture = New FileInfo("c:\ms\misterchefnet\imagens\" & dr.GetValue(0) & ".jpg")
									If imgPicture.Exists Then
										PWBtGrupo2.Image = Global.System.Drawing.Image.FromFile("c:\ms\misterchefnet\imagens\" & dr.GetValue(0) & ".jpg")
									End If
								End If
							Case 3
								If Not IsDBNull(dr.GetValue(0)) Then
									PWBtGrupo3.Text = Primeira_Maiscula(CStr(dr.GetValue(0)))
								End If
								If PWBtGrupo3.Text = "" Then
									Exit Select
								Else
									Dim imgPicture As FileInfo
									imgPicture = New FileInfo("c:\ms\misterchefnet\imagens\" & dr.GetValue(0) & ".jpg")
									If imgPicture.Exists Then
										PWBtGrupo3.Image = Global.System.Drawing.Image.FromFile("c:\ms\misterchefnet\imagens\" & dr.GetValue(0) & ".jpg")
									End If
								End If
							Case 4
								If Not IsDBNull(dr.GetValue(0)) Then
									PWBtGrupo4.Text = Primeira_Maiscula(CStr(dr.GetValue(0)))
								End If
								If PWBtGrupo4.Text = "" Then
									Exit Select
								Else
									Dim imgPicture As FileInfo
									imgPicture = New FileInfo("c:\ms\misterchefnet\imagens\" & dr.GetValue(0) & ".jpg")
									If imgPicture.Exists Then
										PWBtGrupo4.Image = Global.System.Drawing.Image.FromFile("c:\ms\misterchefnet\imagens\" & dr.GetValue(0) & ".jpg")
									End If
								End If
							Case 5
								If Not IsDBNull(dr.GetValue(0)) Then
									PWBtGrupo5.Text = Primeira_Maiscula(CStr(dr.GetValue(0)))
								End If
								If PWBtGrupo5.Text = "" Then
									Exit Select
								Else
									Dim imgPicture As FileInfo
									imgPicture = New FileInfo("c:\ms\misterchefnet\imagens\" & dr.GetValue(0) & ".jpg")
									If imgPicture.Exists Then
										PWBtGrupo5.Image = Global.System.Drawing.Image.FromFile("c:\ms\misterchefnet\imagens\" & dr.GetValue(0) & ".jpg")
									End If
								End If
							Case 6
								If Not IsDBNull(dr.GetValue(0)) Then
									PWBtGrupo6.Text = Primeira_Maiscula(CStr(dr.GetValue(0)))
								End If
								If PWBtGrupo6.Text = "" Then
									Exit Select
								Else
									Dim imgPicture As FileInfo
									imgPicture = New FileInfo("c:\ms\misterchefnet\imagens\" & dr.GetValue(0) & ".jpg")
									If imgPicture.Exists Then
										PWBtGrupo6.Image = Global.System.Drawing.Image.FromFile("c:\ms\misterchefnet\imagens\" & dr.GetValue(0) & ".jpg")
									End If
								End If
							Case 7
								If Not IsDBNull(dr.GetValue(0)) Then
									PWBtGrupo7.Text = Primeira_Maiscula(CStr(dr.GetValue(0)))
								End If
								If PWBtGrupo7.Text = "" Then
									Exit Select
								Else
									Dim imgPicture As FileInfo
									imgPicture = New FileInfo("c:\ms\misterchefnet\imagens\" & dr.GetValue(0) & ".jpg")
									If imgPicture.Exists Then
										PWBtGrupo7.Image = Global.System.Drawing.Image.FromFile("c:\ms\misterchefnet\imagens\" & dr.GetValue(0) & ".jpg")
									End If
								End If
							Case 8
								If Not IsDBNull(dr.GetValue(0)) Then
									PWBtGrupo8.Text = Primeira_Maiscula(CStr(dr.GetValue(0)))
								End If
								If PWBtGrupo8.Text = "" Then
									Exit Select
								Else
									Dim imgPicture As FileInfo
									imgPicture = New FileInfo("c:\ms\misterchefnet\imagens\" & dr.GetValue(0) & ".jpg")
									If imgPicture.Exists Then
										PWBtGrupo8.Image = Global.System.Drawing.Image.FromFile("c:\ms\misterchefnet\imagens\" & dr.GetValue(0) & ".jpg")
									End If
								End If
							Case 9
								If Not IsDBNull(dr.GetValue(0)) Then
									PWBtGrupo9.Text = Primeira_Maiscula(CStr(dr.GetValue(0)))
								End If
								If PWBtGrupo9.Text = "" Then
									Exit Select
								Else
									Dim imgPicture As FileInfo
									imgPicture = New FileInfo("c:\ms\misterchefnet\imagens\" & dr.GetValue(0) & ".jpg")
									If imgPicture.Exists Then
										PWBtGrupo9.Image = Global.System.Drawing.Image.FromFile("c:\ms\misterchefnet\imagens\" & dr.GetValue(0) & ".jpg")
									End If
								End If
							Case 10
								If Not IsDBNull(dr.GetValue(0)) Then
									PWBtGrupo10.Text = Primeira_Maiscula(CStr(dr.GetValue(0)))
								End If
								If PWBtGrupo10.Text = "" Then
									Exit Select
								Else
									Dim imgPicture As FileInfo
									imgPicture = New FileInfo("c:\ms\misterchefnet\imagens\" & dr.GetValue(0) & ".jpg")
									If imgPicture.Exists Then
										PWBtGrupo10.Image = Global.System.Drawing.Image.FromFile("c:\ms\misterchefnet\imagens\" & dr.GetValue(0) & ".jpg")
									End If
								End If
							Case 11
								If Not IsDBNull(dr.GetValue(0)) Then
									PWBtGrupo11.Text = Primeira_Maiscula(CStr(dr.GetValue(0)))
								End If
								If PWBtGrupo11.Text = "" Then
									Exit Select
								Else
									Dim imgPicture As FileInfo
									imgPicture = New FileInfo("c:\ms\misterchefnet\imagens\" & dr.GetValue(0) & ".jpg")
									If imgPicture.Exists Then
										PWBtGrupo11.Image = Global.System.Drawing.Image.FromFile("c:\ms\misterchefnet\imagens\" & dr.GetValue(0) & ".jpg")
									End If
								End If
							Case 12
								If Not IsDBNull(dr.GetValue(0)) Then
									PWBtGrupo12.Text = Primeira_Maiscula(CStr(dr.GetValue(0)))
								End If
								If PWBtGrupo12.Text = "" Then
									Exit Select
								Else
									Dim imgPicture As FileInfo
									imgPicture = New FileInfo("c:\ms\misterchefnet\imagens\" & dr.GetValue(0) & ".jpg")
									If imgPicture.Exists Then
										PWBtGrupo12.Image = Global.System.Drawing.Image.FromFile("c:\ms\misterchefnet\imagens\" & dr.GetValue(0) & ".jpg")
									End If
								End If
							Case Else
								If Not IsDBNull(dr.GetValue(0)) Then
									PWBtGrupo1.Text = Primeira_Maiscula(CStr(dr.GetValue(0)))
								End If
								If PWBtGrupo1.Text <> "" Then
									Dim imgPicture As FileInfo
									imgPicture = New FileInfo("c:\ms\misterchefnet\imagens\" & dr.GetValue(0) & ".jpg")
									If imgPicture.Exists Then
										PWBtGrupo1.Image = Global.System.Drawing.Image.FromFile("c:\ms\misterchefnet\imagens\" & dr.GetValue(0) & ".jpg")
									End If
								End If
						End Select

					End If

					' Stops reading as soon as twelve buttons are filled, so the rest of the
					' result set is never read.
					If valorRows = 12 Then Exit While
					valor = valor + 1

				End While

				' No row reached this page, e.g. GroupIndex = 24 with only 20 rows; GroupIndex
				' drops to 12 and the query runs again to show the previous page. Each retry
				' lowers GroupIndex, so the loop ends once a page has rows or GroupIndex is no
				' longer above zero.
				If valorRows = 0 And GroupIndex > 0 Then
					GroupIndex = GroupIndex - 12
					SqlConn.Close()
					' Continue While leaves the Try block, so Finally runs and closes the
					' connection again before the next pass opens a new one.
					Continue While
				End If

				dr.Close()
			Finally
				SqlConn.Close()
			End Try
			' Reached after a pass that placed rows or had nothing to page back to, ending the
			' outer loop.
			Exit While
		End While

	End Sub

	''' <summary>
	''' Sets a fixed blue gradient and navy text on any control exposing GradientColor1,
	''' GradientColor2 and ForeColor; the return value is never assigned, so callers receive
	''' Nothing.
	''' </summary>
	Private Function FrmCor(ByVal Controle As Object) As Object
		Try
			' The properties are resolved at run time because Option Strict is Off; a control
			' without them raises an exception that the empty Catch swallows.
			With Controle
				.GradientColor1 = System.Drawing.Color.FromArgb(CType(67, Byte), CType(97, Byte), CType(161, Byte))
				.GradientColor2 = System.Drawing.Color.FromArgb(CType(135, Byte), CType(206, Byte), CType(250, Byte))
				.ForeColor = System.Drawing.Color.FromName("Navy")
			End With
		Catch ex As Exception
		End Try
	End Function

	''' <summary>
	''' Each colour string is either turned into RGB by UsarCLS.RetornaRGB, which reports success by
	''' returning True and leaves the components in CorR, CorG and CorB, or treated as a colour name
	''' for Color.FromName.
	''' </summary>
	Private Function CarregaRGB(ByVal Controle As Object, ByVal Cor1 As String, ByVal Cor2 As String, ByVal Cor3 As String) As Object
		Try
			' An empty Cor1 skips all three assignments, so Cor2 and Cor3 are ignored and the
			' control keeps its current colours.
			If Cor1 <> "" Then
				If Not UsarCLS.RetornaRGB(Cor1) Then
					Controle.GradientColor1 = System.Drawing.Color.FromName(Cor1)
				Else
					' The shared CorR, CorG and CorB are read straight after each RetornaRGB call,
					' before the next call for Cor2 or Cor3. CType to Byte throws for values
					' outside 0 to 255, which sends control to the Catch.
					Controle.GradientColor1 = System.Drawing.Color.FromArgb(CType(UsarCLS.CorR, Byte), CType(UsarCLS.CorG, Byte), CType(UsarCLS.CorB, Byte))
				End If
				If Not UsarCLS.RetornaRGB(Cor2) Then
					Controle.GradientColor2 = System.Drawing.Color.FromName(Cor2)
				Else
					Controle.GradientColor2 = System.Drawing.Color.FromArgb(CType(UsarCLS.CorR, Byte), CType(UsarCLS.CorG, Byte), CType(UsarCLS.CorB, Byte))
				End If
				If Not UsarCLS.RetornaRGB(Cor3) Then
					Controle.ForeColor = System.Drawing.Color.FromName(Cor3)
				Else
					Controle.ForeColor = System.Drawing.Color.FromArgb(CType(UsarCLS.CorR, Byte), CType(UsarCLS.CorG, Byte), CType(UsarCLS.CorB, Byte))
				End If
			End If
		Catch ex As Exception
			' Any failure, including one after GradientColor1 was already set, repaints all three
			' properties with the default palette, so the control never keeps a partial custom
			' scheme.
			FrmCor(Controle)
		End Try
	End Function


End Class
