' Cancels whole fiscal receipts or single items on an ECF fiscal printer, then records the
' cancellation in the local ECF log database. Each function checks the printer date and then
' chooses a per-vendor driver object from the ModeloECF text. For every model except ZPM, an empty
' trimmed status reply or the driver's ErroLeve flag counts as success, and control jumps to the
' ContinuaIME label to do the log work. Readings such as COO and CCF come back through the shared
' RetornoTexto, and driver errors go to RetornoErro, so each value must be read right after the
' call that sets it. Exceptions are shown in a message box.
Imports System.ServiceProcess

Imports Util.Conversoes.Converters
Imports Util.Arquivos.UtilFiles
Imports ClassesSelleRioNet.Classes
Imports ClassesSelleRioNet.Configuracoes


Partial Public Class ClassesFiscais

#Region " OPERAÇÕES FISCAIS ECF "

	''''''''''''''''''''''''''''''''''''''''''''''''''''''''''''''''''''''''''''''''''''
	'Cancelar Cupom Fiscal
	Public Function CancelaCupomECF(ByVal ModeloECF As String, _
									ByVal comTempECF As Boolean, _
									ByVal ConnL As String, _
									ByVal SerieECF As String, _
									ByVal NumeroECF As String, _
									ByVal ConfigDiaECF As String, _
									ByVal arzCaixa As String, _
									ByVal arzLoja As String, _
									ByVal UF As String, _
									ByVal cpfCnpj As String, _
									ByVal nome As String, _
									ByVal guidVendaGravar As String) As Boolean

		' Cancels the open receipt. Only when comTempECF is True does it reconcile [ECF Log
		' Local]. If no row matches the series, ECF number and printer COO, it inserts an "NC"
		' entry with zero amounts and the sale GUID. Otherwise it updates the existing row.
		Dim ECFCCF As String
		Dim ECFCOO As String
		Dim aGuidVenda As String

		' Starting at False means every early Exit Function reports failure unless a branch has
		' set True first.
		CancelaCupomECF = False
		frmClear("")
		' ECFCOO stays empty unless the version check below reads it, and the Bematech cancel
		' receives that possibly empty value.
		ECFCOO = String.Empty

		Try

			' Guards run in order: printer date, then serial and UF, then the total check, which
			' runs only when comTempECF is set. Any failure returns False.
			If Not dataCompara(ModeloECF) Then CancelaCupomECF = False : Exit Function
			If Not serieCompara(ModeloECF, True, UF, True) Then CancelaCupomECF = False : Exit Function
			If comTempECF Then
				If Not totalCompara(ModeloECF, True) Then CancelaCupomECF = False : Exit Function
			End If

			If Config.ValidaVersaoV7_CV0909 Then
				' ChecaCOOECF leaves the counter in RetornoTexto, so it is copied immediately
				' before any other call can overwrite it.
				If ChecaCOOECF(ModeloECF, True, False, True) Then ECFCOO = RetornoTexto
			End If

			' AFRAC, G-ECF and DARUMA318 exit with False without sending any command.
			Select Case ModeloECF
				Case "AFRAC"
					Exit Function

				Case "G-ECF"
					Exit Function

				Case "DARUMA 345", _
					 "DARUMA 600"
					' The driver pattern is: send the cancel, accept an empty reply or a light
					' error as success, and treat any other reply as failure without filling
					' RetornoErro.
					If Not DARUMA32.DarumaCancelaCupomECF() Then CancelaCupomECF = False : RetornoErro = DARUMA32.ExibeErro : Exit Function
					If Trim(DARUMA32.DarumaRetornoECF(True)) = "" Then CancelaCupomECF = True : GoTo ContinuaIME
					If DARUMA32.ErroLeve Then CancelaCupomECF = True : GoTo ContinuaIME
					CancelaCupomECF = False
					Exit Function

				Case "DARUMA318"
					Exit Function

				Case "BEMATECH MP20", _
					 "BEMATECH MP25", _
					 "BEMATECH MP2000", _
					 "BEMATECH MP4000", _
					 "BEMATECH MP4200", _
					 "BEMATECH RESTAURANTE"
					If Not _ecfBema.BematechCancelaCupomECF(ECFCOO) Then CancelaCupomECF = False : RetornoErro = _ecfBema.ExibeErro : Exit Function
					If Trim(_ecfBema.BematechRetornoECF(True)) = "" Then CancelaCupomECF = True : GoTo ContinuaIME
					If _ecfBema.ErroLeve Then CancelaCupomECF = True : GoTo ContinuaIME
					CancelaCupomECF = False
					Exit Function

				Case "EPSON"
					If Not ClassesEpson.EpsonCancelaCupomECF() Then CancelaCupomECF = False : RetornoErro = ClassesEpson.ExibeErro : Exit Function
					If Trim(ClassesEpson.EpsonRetornoECF(True)) = "" Then CancelaCupomECF = True : GoTo ContinuaIME
					If ClassesEpson.ErroLeve Then CancelaCupomECF = True : GoTo ContinuaIME
					CancelaCupomECF = False
					Exit Function

				Case "SWEDA MFD"
					If Not ClassesSweda.SwedaCancelaCupomECF() Then CancelaCupomECF = False : RetornoErro = ClassesSweda.ExibeErro : Exit Function
					If Trim(ClassesSweda.SwedaRetornoECF(True)) = "" Then CancelaCupomECF = True : GoTo ContinuaIME
					If ClassesSweda.ErroLeve Then CancelaCupomECF = True : GoTo ContinuaIME
					CancelaCupomECF = False
					Exit Function

				Case "ZPM"
					' ZPM returns here with its reply in RetornoTexto, so the log reconciliation
					' never runs for it, even with comTempECF set.
					If Not ClassesZPM.ZPMCancelaCupomECF() Then CancelaCupomECF = False : RetornoErro = ClassesZPM.ExibeErro : Exit Function
					CancelaCupomECF = True : RetornoTexto = ClassesZPM.ExibeRetorno
					Exit Function

				Case "ELGIN LOGGER"
					If Not _ecfElgin.ElginCancelaCupomECF() Then CancelaCupomECF = False : RetornoErro = _ecfElgin.ExibeErro : Exit Function
					If Trim(_ecfElgin.ElginRetornoECF(True, True)) = "" Then CancelaCupomECF = True : GoTo ContinuaIME
					If _ecfElgin.ErroLeve Then CancelaCupomECF = True : GoTo ContinuaIME
					CancelaCupomECF = False
					Exit Function

				Case Else
					' Any model text not listed above is rejected with this message.
					RetornoErro = "Modelo não existente."
					CancelaCupomECF = False
					Exit Function

			End Select

' The result is already True here, so when comTempECF is False the cancel succeeds without
' touching the log; an exception below shows a message box and sets the result to False.
ContinuaIME:
			If comTempECF Then
				' COO is read again after the cancel, and this value keys the log lookup and the
				' inserted entry.
				If ChecaCOOECF(ModeloECF, True, False, True) Then ECFCOO = RetornoTexto Else CancelaCupomECF = False : Exit Function

				' A False result means the lookup itself failed. On success the found COO, or an
				' empty string, is left in ComCLS.Retorno1.
				If ComCLS.ProcuraCampoBD1("COO", ConnL, "SELECT [COO] FROM [ECF Log Local] WHERE [Nº Serie ECF] = " & C_strCampo(SerieECF, False, 1, False) & " AND [Nº ECF] = " & C_numCampo(Val(NumeroECF), False) & " AND [COO] = " & C_numCampo(Val(ECFCOO), False), False, True) = False Then
					CancelaCupomECF = False
					Exit Function
				Else

					' Empty Retorno1 means no log row exists for this COO yet, so a new entry must
					' be created instead of updated.
					If Trim(ComCLS.Retorno1) = "" Then

						' CCF is read only on the insert path, because only the new entry needs
						' it.
						If ChecaCCFECF(ModeloECF, True, False, True) Then ECFCCF = RetornoTexto Else CancelaCupomECF = False : Exit Function

						aGuidVenda = Nothing
						' With no GUID from the caller, the first matching row in [ecf item log
						' local] supplies it. If there is no row, or the value is DBNull,
						' aGuidVenda stays Nothing.
						If String.IsNullOrEmpty(guidVendaGravar) = True Then
							Dim _dttGuidVenda As DataTable = ComCLS.GetDataTable( _
								Config.ConexaoDados, _
								"SELECT TOP 1 GuidVenda FROM [ecf item log local] WHERE [Nº Serie ECF] =" & C_strCampo(SerieECF, False, 1, False) & _
								" AND [Nº ECF] = " & C_numCampo(Val(NumeroECF), False) & _
								" AND [COO] = " & C_numCampo(Val(ECFCOO), False), True)

							If _dttGuidVenda.Rows.Count > 0 Then
								If Not IsDBNull(_dttGuidVenda.Rows(0)(0)) Then
									aGuidVenda = _dttGuidVenda.Rows(0)(0).ToString
								End If
							End If
						Else
							aGuidVenda = guidVendaGravar
						End If

						' A False result from logECF leaves the function False, and execution
						' falls through to the end.
						If ComCLS.logECF(ConnL, False, SerieECF, ECFCCF, ECFCOO, Now, 0, 0, "V", 0, "V", 0, "S", 0, "", nome, cpfCnpj, True, ConfigDiaECF, arzCaixa, arzLoja, NumeroECF, 0, 0, 0, "NC", False, False, 0, 0, 0, 0, 0, 0, 0, False, False, False, False, "", "", "", "", "", "", "", "", "", "", 0, "", Nothing, 0, aGuidVenda, False, Nothing, Nothing, Nothing, 0) Then
							CancelaCupomECF = True
							Exit Function
						Else
							CancelaCupomECF = False
						End If

					Else
						' The existing row gets the "S" flag, keyed by series, ECF number and the
						' printer's COO.
						If ComCLS.UpdateLogECF(ConnL, False, SerieECF, NumeroECF, ECFCOO, "S", False, False, False, False) Then
							CancelaCupomECF = True
							Exit Function
						Else
							CancelaCupomECF = False
						End If

					End If

				End If
			End If

		Catch exErro As Exception
			CancelaCupomECF = False
			MsgBox(exErro.Message)
		End Try

	End Function

	''' <summary>
	''' Cancels the last receipt. Unlike CancelaCupomECF, G-ECF is handled with the caller's COO and
	''' Vinculado flag, and ZPM returns True without sending a command. After a driver success the
	''' log work always runs, whatever comTempECF holds. It updates the row for the caller's COO,
	''' optionally handles the BNF, and writes a new entry with fresh CCF and COO values.
	''' </summary>
	Public Function CancelaUltimoCupomECF(ByVal ModeloECF As String, _
										  ByVal COO As String, _
										  ByVal Vinculado As Boolean, _
										  ByVal comTempECF As String, _
										  ByVal ConnL As String, _
										  ByVal SerieECF As String, _
										  ByVal NumeroECF As String, _
										  ByVal UF As String, _
										  ByVal CaixaNumero As String, _
										  ByVal LojaNumero As String, _
										  ByVal ConfigDiaECF As String, _
										  ByVal lancamentoManual As Boolean, _
										  ByVal guidVendaGravar As String) As Boolean

		Dim ECFCCF As String
		Dim ECFCOO, ECFbloq As String


		CancelaUltimoCupomECF = False
		frmClear("")
		ECFCOO = String.Empty

		Try

			If Not dataCompara(ModeloECF) Then CancelaUltimoCupomECF = False : Exit Function
			If Not serieCompara(ModeloECF, True, UF, True) Then CancelaUltimoCupomECF = False : Exit Function
			' comTempECF is a String here, so the If relies on VB converting it to Boolean, for
			' example from "True" or "False".
			If comTempECF Then
				If Not totalCompara(ModeloECF, True) Then CancelaUltimoCupomECF = False : Exit Function
			End If

			If Config.ValidaVersaoV7_CV0909 Then
				If ChecaCOOECF(ModeloECF, True, False, True) Then ECFCOO = RetornoTexto
			End If

			Select Case ModeloECF
				Case "AFRAC"
					Exit Function

				Case "G-ECF"
					' G-ECF returns directly, so none of the log steps below run for it.
					If ClasseGECF.GECFCancelaCupom(COO, Vinculado) Then
						CancelaUltimoCupomECF = True
					Else
						CancelaUltimoCupomECF = False
					End If
					Exit Function

				Case "DARUMA 345", _
					 "DARUMA 600"
					If Not DARUMA32.DarumaCancelaCupomECF() Then CancelaUltimoCupomECF = False : RetornoErro = DARUMA32.ExibeErro : Exit Function
					If Trim(DARUMA32.DarumaRetornoECF(True)) = "" Then CancelaUltimoCupomECF = True : GoTo ContinuaIME
					If DARUMA32.ErroLeve Then CancelaUltimoCupomECF = True : GoTo ContinuaIME
					CancelaUltimoCupomECF = False
					Exit Function

				Case "DARUMA318"
					Exit Function

				Case "BEMATECH MP20", _
					 "BEMATECH MP25", _
					 "BEMATECH MP2000", _
					 "BEMATECH MP4000", _
					 "BEMATECH MP4200", _
					 "BEMATECH RESTAURANTE"
					If Not _ecfBema.BematechCancelaCupomECF(ECFCOO) Then
						CancelaUltimoCupomECF = False
						RetornoErro = _ecfBema.ExibeErro
						Exit Function
					End If

					If Trim(_ecfBema.BematechRetornoECF(True)) = "" Then CancelaUltimoCupomECF = True : GoTo ContinuaIME
					If _ecfBema.ErroLeve Then CancelaUltimoCupomECF = True : GoTo ContinuaIME
					CancelaUltimoCupomECF = False
					Exit Function

				Case "EPSON"
					If Not ClassesEpson.EpsonCancelaCupomECF() Then CancelaUltimoCupomECF = False : RetornoErro = ClassesEpson.ExibeErro : Exit Function
					If Trim(ClassesEpson.EpsonRetornoECF(True)) = "" Then CancelaUltimoCupomECF = True : GoTo ContinuaIME
					If ClassesEpson.ErroLeve Then CancelaUltimoCupomECF = True : GoTo ContinuaIME
					CancelaUltimoCupomECF = False
					Exit Function

				Case "SWEDA MFD"
					If Not ClassesSweda.SwedaCancelaCupomECF() Then CancelaUltimoCupomECF = False : RetornoErro = ClassesSweda.ExibeErro : Exit Function
					If Trim(ClassesSweda.SwedaRetornoECF(True)) = "" Then CancelaUltimoCupomECF = True : GoTo ContinuaIME
					If ClassesSweda.ErroLeve Then CancelaUltimoCupomECF = True : GoTo ContinuaIME
					CancelaUltimoCupomECF = False
					Exit Function

				Case "ZPM"
					' ZPM is reported as cancelled with no printer call and no log work.
					CancelaUltimoCupomECF = True
					Exit Function

				Case "ELGIN LOGGER"
					If Not _ecfElgin.ElginCancelaCupomECF() Then CancelaUltimoCupomECF = False : RetornoErro = _ecfElgin.ExibeErro : Exit Function
					If Trim(_ecfElgin.ElginRetornoECF(True, True)) = "" Then CancelaUltimoCupomECF = True : GoTo ContinuaIME
					If _ecfElgin.ErroLeve Then CancelaUltimoCupomECF = True : GoTo ContinuaIME
					CancelaUltimoCupomECF = False
					Exit Function

				Case Else
					RetornoErro = "Modelo não existente."
					CancelaUltimoCupomECF = False
					Exit Function
			End Select

ContinuaIME:
			' CCF and COO are read after the cancel so that the new log entry carries the
			' printer's current counters.
			If ChecaCCFECF(ModeloECF, True, False, True) Then ECFCCF = RetornoTexto Else CancelaUltimoCupomECF = False : Exit Function

			If ChecaCOOECF(ModeloECF, True, False, True) Then ECFCOO = RetornoTexto Else CancelaUltimoCupomECF = False : Exit Function

			' This update uses the COO parameter supplied by the caller, not the ECFCOO just read
			' from the printer.
			If Not ComCLS.UpdateLogECF(ConnL, False, SerieECF, NumeroECF, COO, "S", False, False, False, False) Then
				CancelaUltimoCupomECF = False
				Exit Function
			End If

			'Ao cancelar um cupom, retornar o BNF
			If lancamentoManual Then
				' For manual entries, the current BNF table is read. The value left in
				' ComCLS.Retorno2 goes through CDbl2 and is passed as the COO argument of a second
				' UpdateLogECF call, with its first extra flag set to True.
				If Not ComCLS.ProcuraCampoBD("Bloqueado", "Nº BNF Atual", Config.ConexaoDados, "SELECT [Nº BNF Atual], Bloqueado FROM [Nº BNF Atual] ", False) Then
					CancelaUltimoCupomECF = False
					Exit Function
				Else
					ECFbloq = CDbl2(ComCLS.Retorno2)
					If Not ComCLS.UpdateLogECF(ConnL, False, SerieECF, NumeroECF, ECFbloq, "S", True, False, False, False) Then
						CancelaUltimoCupomECF = False
						Exit Function
					End If
				End If
			End If

			' Compared with CancelaCupomECF, this call passes empty strings instead of zeros, "N"
			' instead of "S", and the caixa and loja numbers under different parameter names.
			If Not ComCLS.logECF(ConnL, False, SerieECF, ECFCCF, ECFCOO, Now, "", "", "", "", "", "", "N", "", "", "", "", False, ConfigDiaECF, CaixaNumero, LojaNumero, NumeroECF, "", "", "", "NC", False, False, "", "", "", "", "", "", "", False, False, False, False, "", "", "", "", "", "", "", "", "", "", 0, "", Nothing, 0, guidVendaGravar, False, Nothing, Nothing, Nothing, 0) Then
				CancelaUltimoCupomECF = False
				Exit Function
			End If

			' True is set only after every printer and database step has succeeded.
			CancelaUltimoCupomECF = True

		Catch exErro As Exception
			' The catch does not reset the result, so it keeps whatever value it held when the
			' exception was raised.
			MsgBox(exErro.Message)
		End Try


	End Function

	''' <summary>
	''' Cancels one item by its number on the current receipt. Only the date guard runs before the
	''' driver call. When comTempECF is True, the item's row in the item log is flagged for the
	''' printer's current COO. When it is False, the True set by the driver branch is returned
	''' unchanged.
	''' </summary>
	Public Function CancelaItemECF(ByVal ModeloECF As String, _
								   ByVal ItemECF As String, _
								   ByVal Terminal As String, _
								   ByVal arzLoja As String, _
								   ByVal comTempECF As Boolean, _
								   ByVal ConnL As String, _
								   ByVal SerieECF As String, _
								   ByVal NumeroECF As String) As Boolean

		Dim ECFCOO As String

		CancelaItemECF = False
		frmClear("")

		Try

			If Not dataCompara(ModeloECF) Then CancelaItemECF = False : Exit Function

			Select Case ModeloECF

				Case "AFRAC"
					Exit Function

				Case "G-ECF"
					Exit Function

				Case "DARUMA 345", _
					 "DARUMA 600"
					If Not DARUMA32.DarumaCancelaItemECF(ItemECF) Then CancelaItemECF = False : RetornoErro = DARUMA32.ExibeErro : Exit Function
					If Trim(DARUMA32.DarumaRetornoECF(True)) = "" Then CancelaItemECF = True : GoTo ContinuaIME
					If DARUMA32.ErroLeve Then CancelaItemECF = True : GoTo ContinuaIME
					CancelaItemECF = False
					Exit Function

				Case "DARUMA318"
					Exit Function

				Case "BEMATECH MP20", _
					 "BEMATECH MP25", _
					 "BEMATECH MP2000", _
					 "BEMATECH MP4000", _
					 "BEMATECH MP4200", _
					 "BEMATECH RESTAURANTE"
					If Not _ecfBema.BematechCancelaItemECF(ItemECF) Then CancelaItemECF = False : RetornoErro = _ecfBema.ExibeErro : Exit Function
					If Trim(_ecfBema.BematechRetornoECF(True)) = "" Then CancelaItemECF = True : GoTo ContinuaIME
					If _ecfBema.ErroLeve Then CancelaItemECF = True : GoTo ContinuaIME
					CancelaItemECF = False
					Exit Function

				Case "EPSON"
					If Not ClassesEpson.EpsonCancelaItemECF(ItemECF) Then CancelaItemECF = False : RetornoErro = ClassesEpson.ExibeErro : Exit Function
					If Trim(ClassesEpson.EpsonRetornoECF(True)) = "" Then CancelaItemECF = True : GoTo ContinuaIME
					If ClassesEpson.ErroLeve Then CancelaItemECF = True : GoTo ContinuaIME
					CancelaItemECF = False
					Exit Function

				Case "SWEDA MFD"
					If Not ClassesSweda.SwedaCancelaItemECF(ItemECF) Then CancelaItemECF = False : RetornoErro = ClassesSweda.ExibeErro : Exit Function
					If Trim(ClassesSweda.SwedaRetornoECF(True)) = "" Then CancelaItemECF = True : GoTo ContinuaIME
					If ClassesSweda.ErroLeve Then CancelaItemECF = True : GoTo ContinuaIME
					CancelaItemECF = False
					Exit Function

				Case "ZPM"
					' ZPM exits after trimming its reply into RetornoTexto and skips the item log
					' update.
					If Not ClassesZPM.ZPMCancelaItemECF(ItemECF) Then CancelaItemECF = False : RetornoErro = ClassesZPM.ExibeErro : Exit Function
					CancelaItemECF = True
					RetornoTexto = ClassesZPM.ExibeRetorno.Trim
					Exit Function

				Case "ELGIN LOGGER"
					If Not _ecfElgin.ElginCancelaItemECF(ItemECF) Then CancelaItemECF = False : RetornoErro = _ecfElgin.ExibeErro : Exit Function
					If Trim(_ecfElgin.ElginRetornoECF(True, True)) = "" Then CancelaItemECF = True : GoTo ContinuaIME
					If _ecfElgin.ErroLeve Then CancelaItemECF = True : GoTo ContinuaIME
					CancelaItemECF = False
					Exit Function

				Case Else
					RetornoErro = "Modelo não existente."
					CancelaItemECF = False
					Exit Function

			End Select

ContinuaIME:
			If comTempECF Then
				' The current COO identifies which receipt's item row to update. A failed read
				' aborts with False even though the printer already cancelled the item.
				If ChecaCOOECF(ModeloECF, True, False, True) Then ECFCOO = RetornoTexto Else CancelaItemECF = False : Exit Function

				' The item row is matched on series, ECF number, COO and ItemECF, and flagged "S".
				If Not ComCLS.UpdateLogItemECF(ConnL, False, SerieECF, NumeroECF, ECFCOO, ItemECF, "S") Then
					CancelaItemECF = False
					Exit Function
				Else
					CancelaItemECF = True
				End If
			End If

		Catch exErro As Exception
			' An exception forces False, even if a driver branch had already set True.
			CancelaItemECF = False
			MsgBox(exErro.Message)
		End Try


	End Function

#End Region


End Class
