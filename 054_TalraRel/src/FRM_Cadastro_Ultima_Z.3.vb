' Loads one record returned by the stored procedure Mapa_Resumo_Select_Um and copies its columns
' into this form's edit controls. SelecionaRegistro builds the Execute statement from a key and a
' flag. It runs the statement through FuncoesDados.ComCLS.RetornaDataSet, then fills each control
' from its named column, skipping null cells. A skipped control keeps whatever it held after the
' FrmClear call made before the query. The imports bring in the DevExpress editors and the
' configuration and data helpers this partial class calls.
#Region " .:: Importações ::. "
Imports DevExpress.XtraEditors
Imports System.Windows.Forms
Imports DevExpress.Utils.Frames
Imports ClassesMisterChefNet.Configuracoes
Imports Util
Imports MenuPAF.FuncoesPAF
Imports ClassesMisterChefNet
#End Region

Partial Public Class FRM_Cadastro_Ultima_Z
    Inherits DevExpress.XtraEditors.XtraForm
    ''' <summary>
    ''' Returns True only when the query ran and every column copy finished without an exception.
    ''' Any failure shows the exception message and returns False. TemGUID chooses whether Codigo is
    ''' sent as a text key or as a number.
    ''' </summary>
    Private Function SelecionaRegistro(ByVal Codigo As String, ByVal TemGUID As Boolean) As Boolean
        ' Starting at False means every path that leaves through the Catch returns False, because
        ' only the end of the Try body sets True.
        SelecionaRegistro = False

        ' This is set before the Try so that the Finally block restores the cursor whether the
        ' load succeeds or throws.
        Cursor.Current = Cursors.WaitCursor

        Dim SQL As String
        Dim DTS As DataSet
        Try

            ' This runs before the query so that controls whose column comes back null, which the
            ' checks below skip, show what FrmClear left rather than values from a previously
            ' loaded record. A load that fails midway also leaves its remaining controls in that
            ' state.
            FrmClear()

            ' Both branches call the same procedure and differ only in how the key is rendered and
            ' in the boolean sent as the second argument. The True branch quotes the key through
            ' crtTexto. The False branch passes it through crtNumero, so Codigo "42" with TemGUID
            ' False becomes the procedure name followed by crtNumero("42"), a comma and
            ' crtBooleano(False).
            If TemGUID = True Then
                SQL = "Execute Mapa_Resumo_Select_Um " & FuncoesDados.crtTexto(Codigo) & "," & FuncoesDados.crtBooleano(True)
            Else
                SQL = "Execute Mapa_Resumo_Select_Um " & FuncoesDados.crtNumero(Codigo) & "," & FuncoesDados.crtBooleano(False)
            End If

            DTS = New DataSet
            ' The result must carry at least one table, because Tables(0) on an empty table
            ' collection throws and the load ends in the Catch. The connection comes from
            ' Config.ConexaoDados, and Config.TemWEB is passed through unchanged.
            DTS = FuncoesDados.ComCLS.RetornaDataSet(ClassesMisterChefNet.Configuracoes.Config.ConexaoDados, SQL, Config.TemWEB, True)

            ' With zero rows the body never runs, no control is touched, and the function still
            ' returns True, so an unknown key looks like a successful load of a cleared form.
            ' Every column name used below must exist in the result table. DataRow.Item with an
            ' unknown name throws and stops the copy partway, leaving the controls already filled
            ' as they are.
            For count As Integer = 0 To DTS.Tables(0).Rows.Count - 1
                If Not IsDBNull(DTS.Tables(0).Rows(0).Item("ID")) Then
                    ' Each field below follows the same pattern: check for DBNull, then assign
                    ' through implicit conversion of the cell's Object value. A null cell
                    ' therefore keeps the control's current value instead of failing that
                    ' conversion.
                    Me.lblID.Text = DTS.Tables(0).Rows(0).Item("ID")
                End If

                If Not IsDBNull(DTS.Tables(0).Rows(0).Item("Manual")) Then
                    ' The cell is converted to Boolean implicitly. A value that cannot convert
                    ' throws and ends the load in the Catch, with the fields above already filled.
                    Me.chkManual.Checked = DTS.Tables(0).Rows(0).Item("Manual")
                End If

                If Not IsDBNull(DTS.Tables(0).Rows(0).Item("Data Movimento")) Then
                    Me.txtDataMovimento.Text = DTS.Tables(0).Rows(0).Item("Data Movimento")
                End If

                If Not IsDBNull(DTS.Tables(0).Rows(0).Item("Nº Serie ECF")) Then
                    Me.txtNumeroSerieECF.Text = DTS.Tables(0).Rows(0).Item("Nº Serie ECF")
                End If

                If Not IsDBNull(DTS.Tables(0).Rows(0).Item("Nº ECF")) Then
                    Me.txtNumeroECF.Text = DTS.Tables(0).Rows(0).Item("Nº ECF")
                End If

                ' COO, CRO and CRZ are assigned through plain implicit string conversion with no
                ' format pattern, unlike the TP and base columns further down.
                If Not IsDBNull(DTS.Tables(0).Rows(0).Item("COO")) Then
                    Me.txtCOO.Text = DTS.Tables(0).Rows(0).Item("COO")
                End If

                If Not IsDBNull(DTS.Tables(0).Rows(0).Item("CRO")) Then
                    Me.txtCRO.Text = DTS.Tables(0).Rows(0).Item("CRO")
                End If

                If Not IsDBNull(DTS.Tables(0).Rows(0).Item("CRZ")) Then
                    Me.txtCRZ.Text = DTS.Tables(0).Rows(0).Item("CRZ")
                End If

                ' The single "Data/Hora Emissao Z" value feeds two controls. Its date goes to a
                ' text box through CDate2 here, and its time goes to a time editor through CHora2
                ' in the next check, which is why both checks test the same column.
                If Not IsDBNull(DTS.Tables(0).Rows(0).Item("Data/Hora Emissao Z")) Then
                    Me.txtDataEmissaoZ.Text = FuncoesDados.CDate2(DTS.Tables(0).Rows(0).Item("Data/Hora Emissao Z"))
                End If

                If Not IsDBNull(DTS.Tables(0).Rows(0).Item("Data/Hora Emissao Z")) Then
                    Me.txtHoraEmissaoZ.Time = FuncoesDados.CHora2(DTS.Tables(0).Rows(0).Item("Data/Hora Emissao Z"))
                End If

                ' This uses the same split as the emission timestamp: one "Data/Hora Instalacao
                ' SB" column fills both a date text box and a time editor.
                If Not IsDBNull(DTS.Tables(0).Rows(0).Item("Data/Hora Instalacao SB")) Then
                    Me.txtDataSoftwareBasico.Text = FuncoesDados.CDate2(DTS.Tables(0).Rows(0).Item("Data/Hora Instalacao SB"))
                End If

                If Not IsDBNull(DTS.Tables(0).Rows(0).Item("Data/Hora Instalacao SB")) Then
                    Me.txtHoraSoftwareBasico.Time = FuncoesDados.CHora2(DTS.Tables(0).Rows(0).Item("Data/Hora Instalacao SB"))
                End If

                If Not IsDBNull(DTS.Tables(0).Rows(0).Item("Marca ECF")) Then
                    Me.txtMarcaECF.Text = DTS.Tables(0).Rows(0).Item("Marca ECF")
                End If

                If Not IsDBNull(DTS.Tables(0).Rows(0).Item("Modelo ECF")) Then
                    Me.txtModeloECF.Text = DTS.Tables(0).Rows(0).Item("Modelo ECF")
                End If

                If Not IsDBNull(DTS.Tables(0).Rows(0).Item("Nº Caixa")) Then
                    Me.txtNumeroCaixa.Text = DTS.Tables(0).Rows(0).Item("Nº Caixa")
                End If

                If Not IsDBNull(DTS.Tables(0).Rows(0).Item("Nº Ordem Usuario")) Then
                    Me.txtNumeroOrdemUsuario.Text = DTS.Tables(0).Rows(0).Item("Nº Ordem Usuario")
                End If

                If Not IsDBNull(DTS.Tables(0).Rows(0).Item("Tipo ECF")) Then
                    Me.txtTipoECF.Text = DTS.Tables(0).Rows(0).Item("Tipo ECF")
                End If

                If Not IsDBNull(DTS.Tables(0).Rows(0).Item("Versao do SB")) Then
                    Me.txtVersaoSoftwareBasico.Text = DTS.Tables(0).Rows(0).Item("Versao do SB")
                End If

                ' Columns "Tipo TP 01" to "Tipo TP 16" map one-to-one onto cbTP01 to cbTP16 by
                ' number. Adding a slot needs a new column check and a control with the matching
                ' number.
                If Not IsDBNull(DTS.Tables(0).Rows(0).Item("Tipo TP 01")) Then
                    Me.cbTP01.Text = DTS.Tables(0).Rows(0).Item("Tipo TP 01")
                End If

                If Not IsDBNull(DTS.Tables(0).Rows(0).Item("Tipo TP 02")) Then
                    Me.cbTP02.Text = DTS.Tables(0).Rows(0).Item("Tipo TP 02")
                End If

                If Not IsDBNull(DTS.Tables(0).Rows(0).Item("Tipo TP 03")) Then
                    Me.cbTP03.Text = DTS.Tables(0).Rows(0).Item("Tipo TP 03")
                End If

                If Not IsDBNull(DTS.Tables(0).Rows(0).Item("Tipo TP 04")) Then
                    Me.cbTP04.Text = DTS.Tables(0).Rows(0).Item("Tipo TP 04")
                End If

                If Not IsDBNull(DTS.Tables(0).Rows(0).Item("Tipo TP 05")) Then
                    Me.cbTP05.Text = DTS.Tables(0).Rows(0).Item("Tipo TP 05")
                End If

                If Not IsDBNull(DTS.Tables(0).Rows(0).Item("Tipo TP 06")) Then
                    Me.cbTP06.Text = DTS.Tables(0).Rows(0).Item("Tipo TP 06")
                End If

                If Not IsDBNull(DTS.Tables(0).Rows(0).Item("Tipo TP 07")) Then
                    Me.cbTP07.Text = DTS.Tables(0).Rows(0).Item("Tipo TP 07")
                End If

                If Not IsDBNull(DTS.Tables(0).Rows(0).Item("Tipo TP 08")) Then
                    Me.cbTP08.Text = DTS.Tables(0).Rows(0).Item("Tipo TP 08")
                End If

                If Not IsDBNull(DTS.Tables(0).Rows(0).Item("Tipo TP 09")) Then
                    Me.cbTP09.Text = DTS.Tables(0).Rows(0).Item("Tipo TP 09")
                End If

                If Not IsDBNull(DTS.Tables(0).Rows(0).Item("Tipo TP 10")) Then
                    Me.cbTP10.Text = DTS.Tables(0).Rows(0).Item("Tipo TP 10")
                End If

                If Not IsDBNull(DTS.Tables(0).Rows(0).Item("Tipo TP 11")) Then
                    Me.cbTP11.Text = DTS.Tables(0).Rows(0).Item("Tipo TP 11")
                End If

                If Not IsDBNull(DTS.Tables(0).Rows(0).Item("Tipo TP 12")) Then
                    Me.cbTP12.Text = DTS.Tables(0).Rows(0).Item("Tipo TP 12")
                End If

                If Not IsDBNull(DTS.Tables(0).Rows(0).Item("Tipo TP 13")) Then
                    Me.cbTP13.Text = DTS.Tables(0).Rows(0).Item("Tipo TP 13")
                End If

                If Not IsDBNull(DTS.Tables(0).Rows(0).Item("Tipo TP 14")) Then
                    Me.cbTP14.Text = DTS.Tables(0).Rows(0).Item("Tipo TP 14")
                End If

                If Not IsDBNull(DTS.Tables(0).Rows(0).Item("Tipo TP 15")) Then
                    Me.cbTP15.Text = DTS.Tables(0).Rows(0).Item("Tipo TP 15")
                End If

                If Not IsDBNull(DTS.Tables(0).Rows(0).Item("Tipo TP 16")) Then
                    Me.cbTP16.Text = DTS.Tables(0).Rows(0).Item("Tipo TP 16")
                End If

                ' The value is converted through CDbl2, then formatted with "00.00". That pattern
                ' pads the integer part to at least two digits, keeps two decimals and uses the
                ' current culture's decimal separator. So 7 shows as "07.00" ("07,00" under a
                ' comma-separator culture), 18.5 as "18.50", and 125 as "125.00", since extra
                ' integer digits are kept.
                If Not IsDBNull(DTS.Tables(0).Rows(0).Item("TP 01")) Then
                    Me.txtTP01.Text = FuncoesDados.CDbl2(DTS.Tables(0).Rows(0).Item("TP 01")).ToString("00.00")
                End If

                If Not IsDBNull(DTS.Tables(0).Rows(0).Item("TP 02")) Then
                    Me.txtTP02.Text = FuncoesDados.CDbl2(DTS.Tables(0).Rows(0).Item("TP 02")).ToString("00.00")
                End If

                If Not IsDBNull(DTS.Tables(0).Rows(0).Item("TP 03")) Then
                    Me.txtTP03.Text = FuncoesDados.CDbl2(DTS.Tables(0).Rows(0).Item("TP 03")).ToString("00.00")
                End If

                If Not IsDBNull(DTS.Tables(0).Rows(0).Item("TP 04")) Then
                    Me.txtTP04.Text = FuncoesDados.CDbl2(DTS.Tables(0).Rows(0).Item("TP 04")).ToString("00.00")
                End If

                If Not IsDBNull(DTS.Tables(0).Rows(0).Item("TP 05")) Then
                    Me.txtTP05.Text = FuncoesDados.CDbl2(DTS.Tables(0).Rows(0).Item("TP 05")).ToString("00.00")
                End If

                If Not IsDBNull(DTS.Tables(0).Rows(0).Item("TP 06")) Then
                    Me.txtTP06.Text = FuncoesDados.CDbl2(DTS.Tables(0).Rows(0).Item("TP 06")).ToString("00.00")
                End If

                If Not IsDBNull(DTS.Tables(0).Rows(0).Item("TP 07")) Then
                    Me.txtTP07.Text = FuncoesDados.CDbl2(DTS.Tables(0).Rows(0).Item("TP 07")).ToString("00.00")
                End If

                If Not IsDBNull(DTS.Tables(0).Rows(0).Item("TP 08")) Then
                    Me.txtTP08.Text = FuncoesDados.CDbl2(DTS.Tables(0).Rows(0).Item("TP 08")).ToString("00.00")
                End If

                If Not IsDBNull(DTS.Tables(0).Rows(0).Item("TP 09")) Then
                    Me.txtTP09.Text = FuncoesDados.CDbl2(DTS.Tables(0).Rows(0).Item("TP 09")).ToString("00.00")
                End If

                If Not IsDBNull(DTS.Tables(0).Rows(0).Item("TP 10")) Then
                    Me.txtTP10.Text = FuncoesDados.CDbl2(DTS.Tables(0).Rows(0).Item("TP 10")).ToString("00.00")
                End If

                If Not IsDBNull(DTS.Tables(0).Rows(0).Item("TP 11")) Then
                    Me.txtTP11.Text = FuncoesDados.CDbl2(DTS.Tables(0).Rows(0).Item("TP 11")).ToString("00.00")
                End If

                If Not IsDBNull(DTS.Tables(0).Rows(0).Item("TP 12")) Then
                    Me.txtTP12.Text = FuncoesDados.CDbl2(DTS.Tables(0).Rows(0).Item("TP 12")).ToString("00.00")
                End If

                If Not IsDBNull(DTS.Tables(0).Rows(0).Item("TP 13")) Then
                    Me.txtTP13.Text = FuncoesDados.CDbl2(DTS.Tables(0).Rows(0).Item("TP 13")).ToString("00.00")
                End If

                If Not IsDBNull(DTS.Tables(0).Rows(0).Item("TP 14")) Then
                    Me.txtTP14.Text = FuncoesDados.CDbl2(DTS.Tables(0).Rows(0).Item("TP 14")).ToString("00.00")
                End If

                If Not IsDBNull(DTS.Tables(0).Rows(0).Item("TP 15")) Then
                    Me.txtTP15.Text = FuncoesDados.CDbl2(DTS.Tables(0).Rows(0).Item("TP 15")).ToString("00.00")
                End If

                If Not IsDBNull(DTS.Tables(0).Rows(0).Item("TP 16")) Then
                    Me.txtTP16.Text = FuncoesDados.CDbl2(DTS.Tables(0).Rows(0).Item("TP 16")).ToString("00.00")
                End If

                ' The base values, and the totals further down, go through FormataPreco instead of
                ' the fixed "00.00" pattern used for the TP columns, so their display follows that
                ' helper.
                If Not IsDBNull(DTS.Tables(0).Rows(0).Item("Base Calculo TP 01")) Then
                    Me.txtCalculoBaseTP01.Text = FuncoesDados.FormataPreco(DTS.Tables(0).Rows(0).Item("Base Calculo TP 01"))
                End If

                If Not IsDBNull(DTS.Tables(0).Rows(0).Item("Base Calculo TP 02")) Then
                    Me.txtCalculoBaseTP02.Text = FuncoesDados.FormataPreco(DTS.Tables(0).Rows(0).Item("Base Calculo TP 02"))
                End If

                If Not IsDBNull(DTS.Tables(0).Rows(0).Item("Base Calculo TP 03")) Then
                    Me.txtCalculoBaseTP03.Text = FuncoesDados.FormataPreco(DTS.Tables(0).Rows(0).Item("Base Calculo TP 03"))
                End If

                If Not IsDBNull(DTS.Tables(0).Rows(0).Item("Base Calculo TP 04")) Then
                    Me.txtCalculoBaseTP04.Text = FuncoesDados.FormataPreco(DTS.Tables(0).Rows(0).Item("Base Calculo TP 04"))
                End If

                If Not IsDBNull(DTS.Tables(0).Rows(0).Item("Base Calculo TP 05")) Then
                    Me.txtCalculoBaseTP05.Text = FuncoesDados.FormataPreco(DTS.Tables(0).Rows(0).Item("Base Calculo TP 05"))
                End If

                If Not IsDBNull(DTS.Tables(0).Rows(0).Item("Base Calculo TP 06")) Then
                    Me.txtCalculoBaseTP06.Text = FuncoesDados.FormataPreco(DTS.Tables(0).Rows(0).Item("Base Calculo TP 06"))
                End If

                If Not IsDBNull(DTS.Tables(0).Rows(0).Item("Base Calculo TP 07")) Then
                    Me.txtCalculoBaseTP07.Text = FuncoesDados.FormataPreco(DTS.Tables(0).Rows(0).Item("Base Calculo TP 07"))
                End If

                If Not IsDBNull(DTS.Tables(0).Rows(0).Item("Base Calculo TP 08")) Then
                    Me.txtCalculoBaseTP08.Text = FuncoesDados.FormataPreco(DTS.Tables(0).Rows(0).Item("Base Calculo TP 08"))
                End If

                If Not IsDBNull(DTS.Tables(0).Rows(0).Item("Base Calculo TP 09")) Then
                    Me.txtCalculoBaseTP09.Text = FuncoesDados.FormataPreco(DTS.Tables(0).Rows(0).Item("Base Calculo TP 09"))
                End If

                If Not IsDBNull(DTS.Tables(0).Rows(0).Item("Base Calculo TP 10")) Then
                    Me.txtCalculoBaseTP10.Text = FuncoesDados.FormataPreco(DTS.Tables(0).Rows(0).Item("Base Calculo TP 10"))
                End If

                If Not IsDBNull(DTS.Tables(0).Rows(0).Item("Base Calculo TP 11")) Then
                    Me.txtCalculoBaseTP11.Text = FuncoesDados.FormataPreco(DTS.Tables(0).Rows(0).Item("Base Calculo TP 11"))
                End If

                If Not IsDBNull(DTS.Tables(0).Rows(0).Item("Base Calculo TP 12")) Then
                    Me.txtCalculoBaseTP12.Text = FuncoesDados.FormataPreco(DTS.Tables(0).Rows(0).Item("Base Calculo TP 12"))
                End If

                If Not IsDBNull(DTS.Tables(0).Rows(0).Item("Base Calculo TP 13")) Then
                    Me.txtCalculoBaseTP13.Text = FuncoesDados.FormataPreco(DTS.Tables(0).Rows(0).Item("Base Calculo TP 13"))
                End If

                If Not IsDBNull(DTS.Tables(0).Rows(0).Item("Base Calculo TP 14")) Then
                    Me.txtCalculoBaseTP14.Text = FuncoesDados.FormataPreco(DTS.Tables(0).Rows(0).Item("Base Calculo TP 14"))
                End If

                If Not IsDBNull(DTS.Tables(0).Rows(0).Item("Base Calculo TP 15")) Then
                    Me.txtCalculoBaseTP15.Text = FuncoesDados.FormataPreco(DTS.Tables(0).Rows(0).Item("Base Calculo TP 15"))
                End If

                If Not IsDBNull(DTS.Tables(0).Rows(0).Item("Base Calculo TP 16")) Then
                    Me.txtCalculoBaseTP16.Text = FuncoesDados.FormataPreco(DTS.Tables(0).Rows(0).Item("Base Calculo TP 16"))
                End If

                ' The totalizer columns come in ICMS and ISSQN pairs. Each name must match the
                ' procedure's output exactly as written here, including spaces and spelling, or
                ' Item throws.
                If Not IsDBNull(DTS.Tables(0).Rows(0).Item("Totalizador de Acrescimos em ICMS")) Then
                    Me.txtTotalizadorAcrescimosICMS.Text = FuncoesDados.FormataPreco(DTS.Tables(0).Rows(0).Item("Totalizador de Acrescimos em ICMS"))
                End If

                If Not IsDBNull(DTS.Tables(0).Rows(0).Item("Totalizador de Acrescimos em ISSQN")) Then
                    Me.txtTotalizadorAcrescimosISSQN.Text = FuncoesDados.FormataPreco(DTS.Tables(0).Rows(0).Item("Totalizador de Acrescimos em ISSQN"))
                End If

                If Not IsDBNull(DTS.Tables(0).Rows(0).Item("Totalizador de Cancelamentos em ICMS")) Then
                    Me.txtTotalizadorCancelamentoICMS.Text = FuncoesDados.FormataPreco(DTS.Tables(0).Rows(0).Item("Totalizador de Cancelamentos em ICMS"))
                End If

                If Not IsDBNull(DTS.Tables(0).Rows(0).Item("Totalizador de Cancelamentos em ISSQN")) Then
                    Me.txtTotalizadorCancelamentoISSQN.Text = FuncoesDados.FormataPreco(DTS.Tables(0).Rows(0).Item("Totalizador de Cancelamentos em ISSQN"))
                End If

                If Not IsDBNull(DTS.Tables(0).Rows(0).Item("Totalizador de Descontos em ICMS")) Then
                    Me.txtTotalizadorDescontoICMS.Text = FuncoesDados.FormataPreco(DTS.Tables(0).Rows(0).Item("Totalizador de Descontos em ICMS"))
                End If

                If Not IsDBNull(DTS.Tables(0).Rows(0).Item("Totalizador de Descontos em ISSQN")) Then
                    Me.txtTotalizadorDescontoISSQN.Text = FuncoesDados.FormataPreco(DTS.Tables(0).Rows(0).Item("Totalizador de Descontos em ISSQN"))
                End If

                If Not IsDBNull(DTS.Tables(0).Rows(0).Item("Totalizador de Insencao de ICMS")) Then
                    Me.txtTotalizadorIsencaoICMS.Text = FuncoesDados.FormataPreco(DTS.Tables(0).Rows(0).Item("Totalizador de Insencao de ICMS"))
                End If

                If Not IsDBNull(DTS.Tables(0).Rows(0).Item("Totalizador de Insencao de ISSQN")) Then
                    Me.txtTotalizadorIsencaoISSQN.Text = FuncoesDados.FormataPreco(DTS.Tables(0).Rows(0).Item("Totalizador de Insencao de ISSQN"))
                End If

                If Not IsDBNull(DTS.Tables(0).Rows(0).Item("Totalizador de Nao Incidencia de ICMS")) Then
                    Me.txtTotalizadorNaoIncidenciaICMS.Text = FuncoesDados.FormataPreco(DTS.Tables(0).Rows(0).Item("Totalizador de Nao Incidencia de ICMS"))
                End If

                If Not IsDBNull(DTS.Tables(0).Rows(0).Item("Totalizador de Nao Incidencia de ISSQN")) Then
                    Me.txtTotalizadorNaoIncidenciaISSQN.Text = FuncoesDados.FormataPreco(DTS.Tables(0).Rows(0).Item("Totalizador de Nao Incidencia de ISSQN"))
                End If

                If Not IsDBNull(DTS.Tables(0).Rows(0).Item("Totalizador de Substituicao Tributaria de ICMS")) Then
                    Me.txtTotalizadorSubstituicaoTributariaICMS.Text = FuncoesDados.FormataPreco(DTS.Tables(0).Rows(0).Item("Totalizador de Substituicao Tributaria de ICMS"))
                End If

                If Not IsDBNull(DTS.Tables(0).Rows(0).Item("Totalizador de Substituicao Tributaria de ISSQN")) Then
                    Me.txtTotalizadorSubstituicaoTributariaISSQN.Text = FuncoesDados.FormataPreco(DTS.Tables(0).Rows(0).Item("Totalizador de Substituicao Tributaria de ISSQN"))
                End If

                If Not IsDBNull(DTS.Tables(0).Rows(0).Item("Totalizador de Sangria")) Then
                    Me.txtTotalizadorSangria.Text = FuncoesDados.FormataPreco(DTS.Tables(0).Rows(0).Item("Totalizador de Sangria"))
                End If

                If Not IsDBNull(DTS.Tables(0).Rows(0).Item("Totalizador de Suprimento")) Then
                    Me.txtTotalizadorSuprimento.Text = FuncoesDados.FormataPreco(DTS.Tables(0).Rows(0).Item("Totalizador de Suprimento"))
                End If

                ' The last three fields are copied as returned. No total is recomputed here from
                ' the values above, so the form shows exactly what the procedure supplied.
                If Not IsDBNull(DTS.Tables(0).Rows(0).Item("Totalizador Geral")) Then
                    Me.txtTotalizadorGeral.Text = FuncoesDados.FormataPreco(DTS.Tables(0).Rows(0).Item("Totalizador Geral"))
                End If

                If Not IsDBNull(DTS.Tables(0).Rows(0).Item("Venda Líquida")) Then
                    Me.txtVendaLiquida.Text = FuncoesDados.FormataPreco(DTS.Tables(0).Rows(0).Item("Venda Líquida"))
                End If

                If Not IsDBNull(DTS.Tables(0).Rows(0).Item("Venda Bruta")) Then
                    Me.txtVendaBruta.Text = FuncoesDados.FormataPreco(DTS.Tables(0).Rows(0).Item("Venda Bruta"))
                End If
            Next

            ' This is reached only when every copy above succeeded. By then the values live in the
            ' controls, so the DataSet is no longer needed.
            If Not DTS Is Nothing Then DTS.Dispose()

            ' Exit Function inside a Try still runs the Finally block, so the cursor is reset
            ' before the True result returns.
            SelecionaRegistro = True
            Exit Function
        Catch ex As Exception
            ' The message box has no title. After it, the function falls through and returns the
            ' False set at the start.
            MsgBox(ex.Message, MsgBoxStyle.OkOnly, Nothing)
        Finally
            ' This runs on both the success and the failure paths, undoing the wait cursor set
            ' before the Try.
            Cursor.Current = Cursors.Default
        End Try
    End Function
End Class
