' Copies one store's product ordering to other stores, renumbers products alphabetically, and
' handles the form's close, cancel and best-seller buttons. The ordering is either the touch order
' per subgroup or the "Mais Vendidos" order. GravarLojas picks the target stores and backs up the
' old setup. It then clears the targets' ordering and copies the current store's values by product
' code. Last, it calls OrdemAlfabetica with ComecaDoZero False for each store, so products still
' unordered are numbered after the existing ones. Both routines refuse to run while TrocandoOrdem
' is set, and OrdemAlfabetica reads its subgroup from txtSubgrupoSelect, where an empty text means
' the "MAIS VENDIDOS" list.
Option Strict Off
Option Explicit On 
Imports System.Drawing.Imaging
Imports System.Drawing.Printing
Imports System.Media
Partial Public Class Frm_Ordenacao_Produtos_Toch
	Inherits System.Windows.Forms.Form
	'===============================================================================
	'===============================================================================
	Private Function GravarLojas(Optional ByVal MaisVendidos As Boolean = False) As Boolean
		' The result stays False only when an exception reaches the Catch; cancel, warning and
		' success paths all set True, so a caller cannot tell a cancel from a completed copy.
		GravarLojas = False
		Try
			'So pode haver uma copia para as demais lojas caso a atual esteja concluída
			If TrocandoOrdem = True Then MsgBox("Finalize primeiro a operação de troca !", MsgBoxStyle.Exclamation, UsarCLS.paf_nome) : GravarLojas = True : Exit Function
			' The question depends on the mode: the whole touch ordering of every subgroup, or
			' only the best-seller list.
			If MaisVendidos = False Then If MsgBox("Deseja copiar a ordenação de todos os subgrupos para outras lojas ?", MsgBoxStyle.YesNo Or MsgBoxStyle.Question, UsarCLS.paf_nome) = MsgBoxResult.No Then GravarLojas = True : Exit Function
			If MaisVendidos = True Then If MsgBox("Deseja copiar mais vendidos para outras lojas ?", MsgBoxStyle.YesNo Or MsgBoxStyle.Question, UsarCLS.paf_nome) = MsgBoxResult.No Then GravarLojas = True : Exit Function
			Dim My_opacidade As Boolean
			Dim Sql As String
			Dim InChectList As String
			
			' The INI flag is only passed on to TelaEscolheLoja below.
			If UsarCLS.LeDadoArquivoIni("Produto", "Marcado", "1", "C:\Ms\SelleRioNet\Sellerionet.ini") = "1" Then
				My_opacidade = True
				Application.DoEvents()
			Else
				My_opacidade = False
				Application.DoEvents()
			End If
			
			' With "Escolhe Loja" set to "0", every store except the current one is a target;
			' otherwise the user picks stores on a selection screen.
			If UsarCLS.LeDadoArquivoIni("Produto", "Escolhe Loja", "0", "C:\Ms\SelleRioNet\Sellerionet.ini") = "0" Then
				
				Sql = "SELECT "
				Sql = Sql + "     [Código Loja] "
				Sql = Sql + "FROM "
				Sql = Sql + "     [Lojas] "
				Sql = Sql & " Where [Código Loja]<> " & crtNumero(UsarCLS.ConfigLoja)
				Sql = Sql + "ORDER BY "
				Sql = Sql + "     [Código Loja]"
			Else
				' TextoSelecaoLojas is written against a [Loja] column, so it is rewritten to
				' [Código Loja] to fit the Lojas table; a cancelled selection ends the copy.
				If TelaEscolheLoja("WHERE [Código Loja] <> " & crtNumero(UsarCLS.ConfigLoja), My_opacidade) Then
					Sql = "SELECT "
					Sql = Sql + "     [Código Loja] "
					Sql = Sql + "FROM "
					Sql = Sql + "     [Lojas] "
					Sql = Sql + "WHERE "
					Sql = Sql + "     " + Replace(TextoSelecaoLojas, "[Loja]", "[Código Loja]")
					Sql = Sql + "ORDER BY "
					Sql = Sql + "     [Código Loja]"
				Else
					GravarLojas = True
					Exit Function
				End If
			End If
			
			
			Dim DTS As New DataSet
			Dim I As Integer
			
			DTS = UsarCLS.RetornaDataSet(UsarCLS.ConexaoDados, Sql, UsarCLS.TemWEB)
			
			' No other store means there is nothing to copy to.
			If DTS.Tables(0).Rows.Count = 0 Then MsgBox("Nenhuma loja encontrada no cadastro !", MsgBoxStyle.Exclamation, UsarCLS.paf_nome) : GravarLojas = True : Exit Function
			
			' Builds an SQL IN list from the store codes, for example stores 2, 5 and 7 give "(2,
			' 5, 7)"; rows with a null code are skipped.
			InChectList = ""
			For I = 0 To DTS.Tables(0).Rows.Count - 1
				If Not IsDBNull(DTS.Tables(0).Rows(I).Item("Código Loja")) Then
					If InChectList = "" Then
						InChectList = "(" & DTS.Tables(0).Rows(I).Item("Código Loja")
					Else
						InChectList = InChectList + ", " & DTS.Tables(0).Rows(I).Item("Código Loja")
					End If
				End If
			Next
			InChectList = InChectList + ")"
			
			' Backs up the current configuration before the target rows are overwritten.
			BackupSeguranca("Copia para Outras Lojas " & InChectList, "") 'Faz backup da configuração anterior
			
			' Clearing the target order first means products the current store lacks stay Null and
			' are numbered later by OrdemAlfabetica, instead of keeping stale positions.
			If MaisVendidos = True Then
				Sql = "Update "
				Sql = Sql + "Estoque "
				Sql = Sql + "Set "
				Sql = Sql & "Estoque.[Ordem Mais Vendidos] = Null "
				Sql = Sql + "From "
				Sql = Sql + "Estoque "
				Sql = Sql + "Where "
				Sql = Sql + "Estoque.[Loja] IN " + InChectList
			Else
				Sql = "Update "
				Sql = Sql + "Estoque "
				Sql = Sql + "Set "
				Sql = Sql & "Estoque.[Ordem touch] = Null "
				Sql = Sql + "From "
				Sql = Sql + "Estoque "
				Sql = Sql + "Where "
				Sql = Sql + "Estoque.[Loja] IN " + InChectList
			End If
			' A failure here is only reported, and the copy goes on.
			If UsarCLS.QueryExecuteBD(UsarCLS.ConexaoDados, Sql, UsarCLS.TemWEB) = False Then MsgBox("Erro ao deletar ordenação das demais lojas !", MsgBoxStyle.Critical, UsarCLS.paf_nome)
			
			' Self-join on Estoque: each target-store row gets the values of the row P of the
			' current store with the same product code. In best-seller mode the membership flag is
			' copied along with the position.
			If MaisVendidos = True Then
				Sql = "Update "
				Sql = Sql + "Estoque "
				Sql = Sql + "Set "
				Sql = Sql & "Estoque.[Mais Vendidos] = P.[Mais Vendidos], "
				Sql = Sql & "Estoque.[Ordem Mais Vendidos] = P.[Ordem Mais Vendidos] "
				Sql = Sql + "From "
				Sql = Sql + "Estoque "
				Sql = Sql + "Inner Join "
				Sql = Sql + "Estoque P On "
				Sql = Sql + "Estoque.[Código Produto] = P.[Código Produto] "
				Sql = Sql + "Where "
				Sql = Sql + "Estoque.[Loja] IN " + InChectList + " And "
				Sql = Sql + "P.Loja = " + UsarCLS.ConfigLoja
			Else
				Sql = "Update "
				Sql = Sql + "Estoque "
				Sql = Sql + "Set "
				Sql = Sql & "Estoque.[Ordem touch] = P.[Ordem touch] "
				Sql = Sql + "From "
				Sql = Sql + "Estoque "
				Sql = Sql + "Inner Join "
				Sql = Sql + "Estoque P On "
				Sql = Sql + "Estoque.[Código Produto] = P.[Código Produto] "
				Sql = Sql + "Where "
				Sql = Sql + "Estoque.[Loja] IN " + InChectList + " And "
				Sql = Sql + "P.Loja = " + UsarCLS.ConfigLoja
			End If
			If UsarCLS.QueryExecuteBD(UsarCLS.ConexaoDados, Sql, UsarCLS.TemWEB) = False Then MsgBox("Erro ao copiar ordenação !", MsgBoxStyle.Critical, UsarCLS.paf_nome)
			
			' Clearing the subgroup box makes OrdemAlfabetica with All False take the "MAIS
			' VENDIDOS" branch. Visible products are numbered first and hidden ones second, each
			' pass only filling gaps, because ComecaDoZero is False.
			If MaisVendidos = True Then
				txtSubgrupoSelect.Text = ""
				For I = 0 To DTS.Tables(0).Rows.Count - 1
					If Not IsDBNull(DTS.Tables(0).Rows(I).Item("Código Loja")) Then
						If OrdemAlfabetica(False, False, DTS.Tables(0).Rows(I).Item("Código Loja"), False) = False Then MsgBox("Erro ao copiar ordenação !", MsgBoxStyle.Critical, UsarCLS.paf_nome)
						If OrdemAlfabetica(False, True, DTS.Tables(0).Rows(I).Item("Código Loja"), False) = False Then MsgBox("Erro ao copiar ordenação !", MsgBoxStyle.Critical, UsarCLS.paf_nome)
					End If
				Next
			Else
				' With All True, every subgroup of each target store gets its unordered products
				' appended.
				For I = 0 To DTS.Tables(0).Rows.Count - 1
					If Not IsDBNull(DTS.Tables(0).Rows(I).Item("Código Loja")) Then
						If OrdemAlfabetica(True, False, DTS.Tables(0).Rows(I).Item("Código Loja"), False) = False Then MsgBox("Erro ao copiar ordenação !", MsgBoxStyle.Critical, UsarCLS.paf_nome)
						If OrdemAlfabetica(True, True, DTS.Tables(0).Rows(I).Item("Código Loja"), False) = False Then MsgBox("Erro ao copiar ordenação !", MsgBoxStyle.Critical, UsarCLS.paf_nome)
					End If
				Next
			End If
			
			If Not DTS Is Nothing Then
				DTS.Dispose()
				DTS = Nothing
			End If
			' Success is announced even if one of the SQL steps above showed an error.
			MsgBox("Ordenação concluída nas lojas com sucesso !", MsgBoxStyle.Information, UsarCLS.paf_nome)
			GravarLojas = True
		Catch ex As System.Exception
			MsgBox(ex.Message, MsgBoxStyle.Critical, UsarCLS.paf_nome)
		End Try
	End Function
	Private Sub PbFim_Click(ByVal sender As Object, ByVal e As EventArgs) Handles PbFim.Click
		Try
			' AllowClose is cleared elsewhere while an operation is pending, and closing is
			' refused until then.
			If AllowClose = True Then
				FrmClose(True)
			Else
				MsgBox("Conclua ou cancele a operação atual !", MsgBoxStyle.Exclamation, UsarCLS.paf_nome)
			End If
		Catch ex As Exception
		End Try
	End Sub
	'==============================

	'==============================
	Private Sub PbOrdemAlfabetica_Click(ByVal sender As Object, ByVal e As EventArgs) Handles PbOrdemAlfabetica.Click
		Try
			Dim txtSubgrupo As String
			' An empty subgroup box means the best-seller list is the one being sorted.
			If txtSubgrupoSelect.Text = "" Then
				txtSubgrupo = "MAIS VENDIDOS"
			Else
				txtSubgrupo = txtSubgrupoSelect.Text
			End If
			' 4 + 32 + 256 is Yes/No buttons, a question icon and the second button (No) as
			' default.
			If MsgBox("Tem certeza que deseja ordenar alfabeticamente o subgrupo: (" & txtSubgrupo & ") ?", 4 + 32 + 256, UsarCLS.paf_nome) = MsgBoxResult.No Then Exit Sub
			BackupSeguranca("Ordem (" & txtSubgrupo & ") ", UsarCLS.ConfigLoja) 'Faz backup da configuração anterior
			' ComecaDoZero True renumbers everything: visible products first, then hidden ones.
			' AndAlso skips the hidden pass if the visible pass fails, and the screen is reloaded
			' only when both pass.
			If OrdemAlfabetica(False, False, UsarCLS.ConfigLoja, True) = True AndAlso OrdemAlfabetica(False, True, UsarCLS.ConfigLoja, True) = True Then
				If txtSubgrupo = "MAIS VENDIDOS" Then
					CarregaGrupoMV()
				Else
					txtSubgrupoSelect.Text = txtSubgrupo
					CarregaProduto(txtSubgrupoSelect.Text)
				End If
				MsgBox("Subgrupo (" & txtSubgrupo & ") alterado com sucesso !", MsgBoxStyle.Information, UsarCLS.paf_nome)
			End If
		Catch ex As Exception
			
		End Try
	End Sub
	Private Sub PbOrdemAlfabeticaTodos_Click(ByVal sender As Object, ByVal e As EventArgs) Handles PbOrdemAlfabeticaTodos.Click
		
		Try
			If MsgBox("Tem certeza que deseja ordenar alfabeticamente todos os subgrupos ?", 4 + 32 + 256, UsarCLS.paf_nome) = MsgBoxResult.No Then Exit Sub
			BackupSeguranca("Ordem (Todos Subgrupos) ", UsarCLS.ConfigLoja) 'Faz backup da configuração anterior
			' Same two passes as the single-subgroup button, applied to every subgroup of the
			' current store.
			If OrdemAlfabetica(True, False, UsarCLS.ConfigLoja, True) = True AndAlso OrdemAlfabetica(True, True, UsarCLS.ConfigLoja, True) = True Then
				CarregaGrupoMV()
				MsgBox("Subgrupos alterados com sucesso !", MsgBoxStyle.Information, UsarCLS.paf_nome)
			End If
		Catch ex As Exception
		End Try
	End Sub
	''' <summary>
	''' Assigns positions 1, 2, 3… to products sorted by [Texto Botão Touch], either in [Ordem
	''' Touch] per subgroup or in [Ordem Mais Vendidos]. NaoExibirNoCardapio chooses visible or
	''' hidden products, and ComecaDoZero False only numbers rows whose position is Null.
	''' </summary>
	Private Function OrdemAlfabetica(ByVal All As Boolean, ByVal NaoExibirNoCardapio As Boolean, ByVal Loja As Integer, Optional ByVal ComecaDoZero As Boolean = True) As Boolean
		OrdemAlfabetica = False
		Try
			' Returns True even though nothing was renumbered, so callers' success checks pass.
			If TrocandoOrdem = True Then MsgBox("Finalize primeiro a operação de troca !", MsgBoxStyle.Exclamation, UsarCLS.paf_nome) : OrdemAlfabetica = True : Exit Function
			Dim Sql As String
			Dim NaoExibir As String
			Dim Subgrupo As String
			Dim DTS As DataSet
			Dim DTSSubgrupo As DataSet
			Dim MaximaOrdemT As Integer
			Dim I As Integer
			Dim II As Integer
			If NaoExibirNoCardapio = True Then NaoExibir = "[Não Exibir no Cardápio]=1" Else NaoExibir = "[Não Exibir no Cardápio]=0"
			' The subgroup comes from the form's text box; the All branch overwrites it for each
			' subgroup it visits.
			If txtSubgrupoSelect.Text = "" Then Subgrupo = "MAIS VENDIDOS" Else Subgrupo = txtSubgrupoSelect.Text
			
			If All = True Then
				'Se for para todos os subgrupos então carrega todos e faz ordem alfabética para cada subgrupo
				
				If ComecaDoZero = True Then
					' In append mode, only subgroups with at least one unordered product are
					' visited.
					Sql = "Select Distinct([Subgrupo])  From Estoque Where loja = " & Loja
				Else
					Sql = "Select Distinct([Subgrupo])  From Estoque Where loja = " & Loja & " And [Ordem Touch] Is Null "
				End If
				
				DTSSubgrupo = UsarCLS.RetornaDataSet(UsarCLS.ConexaoDados, Sql, UsarCLS.TemWEB)
				' Finding nothing is an error message only when renumbering from scratch; in
				' append mode it just means every product already has a position.
				If DTSSubgrupo.Tables(0).Rows.Count <= 0 Then
					If ComecaDoZero = True Then
						MsgBox("Nenhum subgrupo encontrado !", MsgBoxStyle.Exclamation, UsarCLS.paf_nome)
					End If
					
					If Not DTSSubgrupo Is Nothing Then
						DTSSubgrupo.Dispose()
						DTSSubgrupo = Nothing
					End If
					OrdemAlfabetica = True
					Exit Function
				End If
				
				For I = 0 To DTSSubgrupo.Tables(0).Rows.Count - 1
					
					Subgrupo = DTSSubgrupo.Tables(0).Rows(I).Item("Subgrupo")
					
					If ComecaDoZero = True Then
						Sql = "Select [Código Produto], [Nome Produto] from estoque where " & NaoExibir & " And [SubGrupo]=" & crtTexto(Subgrupo) & " and loja = " & Loja & " Order By [Texto Botão Touch]"
					Else
						Sql = "Select [Código Produto], [Nome Produto] from estoque where " & NaoExibir & " And [SubGrupo]=" & crtTexto(Subgrupo) & " and loja = " & Loja & " And [Ordem Touch] Is Null Order By [Texto Botão Touch]"
					End If
					
					DTS = UsarCLS.RetornaDataSet(UsarCLS.ConexaoDados, Sql, UsarCLS.TemWEB)
					
					' The positions continue after the value MaximaOrdemTouch returns. If it
					' returns 8, MaximaOrdemT becomes 7 and the first product gets 8. Visible
					' products in a full renumbering start from base 0, so they get 1, 2, 3…
					If ComecaDoZero = False Then
						MaximaOrdemT = UsarCLS.MaximaOrdemTouch(UsarCLS.ConexaoDados, Loja, False, Subgrupo, False)
						MaximaOrdemT = MaximaOrdemT - 1
					Else
						If NaoExibirNoCardapio = True Then
							MaximaOrdemT = UsarCLS.MaximaOrdemTouch(UsarCLS.ConexaoDados, Loja, False, Subgrupo, True)
							MaximaOrdemT = MaximaOrdemT - 1
						Else
							MaximaOrdemT = 0
						End If
					End If
					
					' Each product's position is base + index + 1, so with base 7 the rows get 8,
					' 9, 10 in button-text order.
					For II = 0 To DTS.Tables(0).Rows.Count - 1
						Sql = "Update Estoque set [Ordem Touch]=" & MaximaOrdemT + II + 1 & " Where [Código Produto]=" & DTS.Tables(0).Rows(II).Item("Código Produto") & " And Loja=" & Loja
						
						' A failed update stops this subgroup only; the outer loop moves on to the
						' next subgroup.
						If UsarCLS.QueryExecuteBD(UsarCLS.ConexaoDados, Sql, UsarCLS.TemWEB) = False Then MsgBox("Erro ao executar comando no banco de dados !", MsgBoxStyle.Critical, UsarCLS.paf_nome) : Exit For
					Next II
					
				Next I
				
			ElseIf Subgrupo = "MAIS VENDIDOS" Then
				If ComecaDoZero = True Then
					' The best-seller branch filters on [Mais Vendidos]=1 and writes [Ordem Mais
					' Vendidos] instead of [Ordem Touch].
					Sql = "Select [Código Produto], [Nome Produto] from estoque where " & NaoExibir & " And [Mais Vendidos]=1 And Loja = " & Loja & "Order By [Texto Botão Touch]"
				Else
					Sql = "Select [Código Produto], [Nome Produto] from estoque where " & NaoExibir & " And [Mais Vendidos]=1 And Loja = " & Loja & " And [Ordem Mais Vendidos] Is Null Order By [Texto Botão Touch]"
				End If
				DTS = UsarCLS.RetornaDataSet(UsarCLS.ConexaoDados, Sql, UsarCLS.TemWEB)
				
				If ComecaDoZero = False Then
					MaximaOrdemT = UsarCLS.MaximaOrdemTouch(UsarCLS.ConexaoDados, Loja, True, "", False)
					MaximaOrdemT = MaximaOrdemT - 1
				Else
					If NaoExibirNoCardapio = True Then
						MaximaOrdemT = UsarCLS.MaximaOrdemTouch(UsarCLS.ConexaoDados, Loja, True, "", True)
						MaximaOrdemT = MaximaOrdemT - 1
					Else
						MaximaOrdemT = 0
					End If
				End If
				
				For I = 0 To DTS.Tables(0).Rows.Count - 1
					Sql = "Update Estoque set [Ordem Mais Vendidos]=" & MaximaOrdemT + I + 1 & " Where [Código Produto]=" & DTS.Tables(0).Rows(I).Item("Código Produto") & " And Loja=" & Loja
					
					If UsarCLS.QueryExecuteBD(UsarCLS.ConexaoDados, Sql, UsarCLS.TemWEB) = False Then MsgBox("Erro ao executar comando no banco de dados !", MsgBoxStyle.Critical, UsarCLS.paf_nome) : Exit For
				Next
			Else
				' Single-subgroup branch: the same base rule as the All branch, limited to the
				' subgroup in the text box.
				If ComecaDoZero = False Then
					MaximaOrdemT = UsarCLS.MaximaOrdemTouch(UsarCLS.ConexaoDados, Loja, False, Subgrupo, False)
					MaximaOrdemT = MaximaOrdemT - 1
					
					Sql = "Select [Código Produto], [Nome Produto] from estoque where " & NaoExibir & " And [SubGrupo]=" & crtTexto(Subgrupo) & " and loja = " & Loja & " And [Ordem Touch] Is Null  Order By [Texto Botão Touch]"
				Else
					If NaoExibirNoCardapio = True Then
						MaximaOrdemT = UsarCLS.MaximaOrdemTouch(UsarCLS.ConexaoDados, Loja, False, Subgrupo, True)
						MaximaOrdemT = MaximaOrdemT - 1
					Else
						MaximaOrdemT = 0
					End If
					
					Sql = "Select [Código Produto], [Nome Produto] from estoque where " & NaoExibir & " And [SubGrupo]=" & crtTexto(Subgrupo) & " and loja = " & Loja & "  Order By [Texto Botão Touch]"
				End If
				DTS = UsarCLS.RetornaDataSet(UsarCLS.ConexaoDados, Sql, UsarCLS.TemWEB)
				For I = 0 To DTS.Tables(0).Rows.Count - 1
					Sql = "Update Estoque set [Ordem Touch]=" & MaximaOrdemT + I + 1 & " Where [Código Produto]=" & DTS.Tables(0).Rows(I).Item("Código Produto") & " And Loja=" & Loja
					
					If UsarCLS.QueryExecuteBD(UsarCLS.ConexaoDados, Sql, UsarCLS.TemWEB) = False Then MsgBox("Erro ao executar comando no banco de dados !", MsgBoxStyle.Critical, UsarCLS.paf_nome) : Exit For
				Next
			End If
			' DTSSubgrupo is only filled in the All branch; both are checked against Nothing
			' before disposal.
			If Not DTS Is Nothing Then
				DTS.Dispose()
				DTS = Nothing
			End If
			If Not DTSSubgrupo Is Nothing Then
				DTSSubgrupo.Dispose()
				DTSSubgrupo = Nothing
			End If
			
			' Clears the in-memory product code and order arrays, so later steps work from the
			' database rows and not from old positions.
			arzCodProduto = Nullo
			arzOrdemProduto = Nullo
			
			' Only the second (hidden-product) pass calls FrmErase, so the two-pass callers redraw
			' once; ComecaDoZero is passed through as its argument.
			If NaoExibirNoCardapio = True Then 'Se for a operção de exibir no cardápio então carrega na tela
				If ComecaDoZero = True Then
					FrmErase(True)
				Else
					FrmErase(False)
				End If
			End If
			
			OrdemAlfabetica = True
		Catch ex As Exception
			MsgBox(ex.Message)
		End Try
		
	End Function
	'===============================================================================
	Private Sub PbCancelaTudo_Click(ByVal sender As Object, ByVal e As EventArgs) Handles PbCancelaTudo.Click
		Try
			' Resets the product index to the start before FrmErase(False) discards the pending
			' operation.
			IndiceProdutos = 0
			FrmErase(False)
		Catch ex As Exception
		End Try
	End Sub
	'===============================================================================
	Private Sub PbMaisVendidos_Click(ByVal sender As Object, ByVal e As EventArgs) Handles PbMaisVendidos.Click
		Try
			' Errors from EnviaMaisVendidos are swallowed here, so only messages it shows itself
			' reach the user.
			EnviaMaisVendidos()
		Catch ex As Exception
		End Try
	End Sub
	'===============================================================================
End Class
