' Loads one summary record through the stored procedure Mapa_Resumo_Select_Um and copies its
' columns into the form's controls. SelecionaRegistro first clears the form with FrmClear, builds
' the procedure call from either a text code or a numeric code, and fetches a DataSet through
' UsarCLS. It then fills identification fields, date and time pairs, sixteen TP type and rate and
' base groups, and the totalizer amounts. Any exception is shown in a message box and reported to
' the caller as a False return, and the wait cursor is restored in every case.
Option Strict Off
Option Explicit On

Imports System.Windows.Forms

Partial Public Class FRM_Cadastro_Ultima_Z
	Inherits DevExpress.XtraEditors.XtraForm

    ''' <summary>
    ''' Returns True once the first table has been read and its values copied, and False if any step
    ''' throws. Codigo is the key of the record, and TemGUID selects whether it is sent as text or
    ''' as a number. The procedure receives the same flag as its second argument, so the server can
    ''' tell which kind of key it got.
    ''' </summary>
    Private Function SelecionaRegistro(ByVal Codigo As String, ByVal TemGUID As Boolean) As Boolean
        ' Starts as False and is set to True only at the end of the Try block, so any exception
        ' before that point leaves the function returning False.
        Dim Resultado As Boolean = False

        ' Shows the wait cursor while the query runs and the controls fill. The Finally block puts
        ' the default cursor back, even when the load fails.
        Cursor.Current = Cursors.WaitCursor

        Try
            Dim strSQL As String

            ' Clears the form before the query. Columns that come back as DBNull are skipped
            ' below, so the controls for those columns keep the cleared state instead of values
            ' from a record loaded earlier. If the query throws, the form also stays cleared.
            FrmClear()

            ' The flag picks the helper that turns Codigo into SQL text: crtTexto for a GUID key
            ' and crtNumero for a numeric key. The matching True or False is then appended as the
            ' procedure's second argument.
            If TemGUID = True Then
                strSQL = "Execute Mapa_Resumo_Select_Um " & crtTexto(Codigo) & "," & crtBooleano(True)
            Else
                strSQL = "Execute Mapa_Resumo_Select_Um " & crtNumero(Codigo) & "," & crtBooleano(False)
            End If

            Dim rstDados As DataSet

            rstDados = New DataSet

            ' UsarCLS runs the command on its shared connection, and TemWEB is passed through with
            ' it. The DataSet returned here is the only one the rest of the method reads.
            rstDados = UsarCLS.RetornaDataSet(UsarCLS.ConexaoDados, strSQL, UsarCLS.TemWEB)

            Dim TabelaAlt As Integer
            ' Runs the body once for each row of the first result table, and every pass reads
            ' Rows(0). If the procedure returns no rows, nothing is copied, the form stays
            ' cleared, and the method still returns True. If the result has no table at all,
            ' Tables(0) throws and the Catch turns that into False.
            For TabelaAlt = 0 To rstDados.Tables(0).Rows.Count - 1 Step 1
                ' Each column is read by its exact name. DataRow.Item with a name the result lacks
                ' throws, which ends the whole load through the Catch. A renamed column in the
                ' procedure therefore makes every load fail, not just the load of that one field.
                ' Each line checks for DBNull first, so a null column leaves its control as
                ' FrmClear left it.
                If Not (IsDBNull(rstDados.Tables(0).Rows(0).Item("ID"))) Then lblID.Text = CType(rstDados.Tables(0).Rows(0).Item("ID"), String)
                ' The value is converted with CType to Boolean, so the column must hold something
                ' VB can convert, such as a bit value or the text True or False.
                If Not (IsDBNull(rstDados.Tables(0).Rows(0).Item("Manual"))) Then chkManual.Checked = CType(rstDados.Tables(0).Rows(0).Item("Manual"), Boolean)
                ' The movement date goes into its control as plain string conversion. The emission
                ' and installation dates further down go through CDate2 instead.
                If Not (IsDBNull(rstDados.Tables(0).Rows(0).Item("Data Movimento"))) Then txtDataMovimento.Text = CType(rstDados.Tables(0).Rows(0).Item("Data Movimento"), String)

                If Not (IsDBNull(rstDados.Tables(0).Rows(0).Item("Nº Serie ECF"))) Then txtNumeroSerieECF.Text = CType(rstDados.Tables(0).Rows(0).Item("Nº Serie ECF"), String)
                If Not (IsDBNull(rstDados.Tables(0).Rows(0).Item("Nº ECF"))) Then txtNumeroECF.Text = CType(rstDados.Tables(0).Rows(0).Item("Nº ECF"), String)
                If Not (IsDBNull(rstDados.Tables(0).Rows(0).Item("COO"))) Then txtCOO.Text = CType(rstDados.Tables(0).Rows(0).Item("COO"), String)
                If Not (IsDBNull(rstDados.Tables(0).Rows(0).Item("CRO"))) Then txtCRO.Text = CType(rstDados.Tables(0).Rows(0).Item("CRO"), String)
                If Not (IsDBNull(rstDados.Tables(0).Rows(0).Item("CRZ"))) Then txtCRZ.Text = CType(rstDados.Tables(0).Rows(0).Item("CRZ"), String)
                ' The same date-and-time column feeds two controls. The date control gets CDate2
                ' of the value, and the time control on the next line gets CDate of CHora2 of the
                ' value. The time line throws if CHora2's result cannot be parsed as a date, and
                ' that ends the load.
                If Not (IsDBNull(rstDados.Tables(0).Rows(0).Item("Data/Hora Emissao Z"))) Then txtDataEmissaoZ.Text = CDate2(CType(rstDados.Tables(0).Rows(0).Item("Data/Hora Emissao Z"), String))
                If Not (IsDBNull(rstDados.Tables(0).Rows(0).Item("Data/Hora Emissao Z"))) Then txtHoraEmissaoZ.Time = CDate(CHora2(CType(rstDados.Tables(0).Rows(0).Item("Data/Hora Emissao Z"), String)))
                ' Works the same way as the emission pair above: one installation column is split
                ' into a date control and a time control.
                If Not (IsDBNull(rstDados.Tables(0).Rows(0).Item("Data/Hora Instalacao SB"))) Then txtDataSoftwareBasico.Text = CDate2(CType(rstDados.Tables(0).Rows(0).Item("Data/Hora Instalacao SB"), String))
                If Not (IsDBNull(rstDados.Tables(0).Rows(0).Item("Data/Hora Instalacao SB"))) Then txtHoraSoftwareBasico.Time = CDate(CHora2(CType(rstDados.Tables(0).Rows(0).Item("Data/Hora Instalacao SB"), String)))
                If Not (IsDBNull(rstDados.Tables(0).Rows(0).Item("Marca ECF"))) Then txtMarcaECF.Text = CType(rstDados.Tables(0).Rows(0).Item("Marca ECF"), String)
                If Not (IsDBNull(rstDados.Tables(0).Rows(0).Item("Modelo ECF"))) Then txtModeloECF.Text = CType(rstDados.Tables(0).Rows(0).Item("Modelo ECF"), String)
                If Not (IsDBNull(rstDados.Tables(0).Rows(0).Item("Nº Caixa"))) Then txtNumeroCaixa.Text = CType(rstDados.Tables(0).Rows(0).Item("Nº Caixa"), String)
                If Not (IsDBNull(rstDados.Tables(0).Rows(0).Item("Nº Ordem Usuario"))) Then txtNumeroOrdemUsuario.Text = CType(rstDados.Tables(0).Rows(0).Item("Nº Ordem Usuario"), String)
                If Not (IsDBNull(rstDados.Tables(0).Rows(0).Item("Tipo ECF"))) Then txtTipoECF.Text = CType(rstDados.Tables(0).Rows(0).Item("Tipo ECF"), String)
                If Not (IsDBNull(rstDados.Tables(0).Rows(0).Item("Versao do SB"))) Then txtVersaoSoftwareBasico.Text = CType(rstDados.Tables(0).Rows(0).Item("Versao do SB"), String)


                ' The sixteen type columns fill the combo boxes cbTP01 to cbTP16 one by one, and
                ' column "Tipo TP nn" always goes to combo nn. The same numbering must hold in the
                ' rate and base groups below, because the three groups describe the same sixteen
                ' slots.
                If Not (IsDBNull(rstDados.Tables(0).Rows(0).Item("Tipo TP 01"))) Then cbTP01.Text = CType(rstDados.Tables(0).Rows(0).Item("Tipo TP 01"), String)
                If Not (IsDBNull(rstDados.Tables(0).Rows(0).Item("Tipo TP 02"))) Then cbTP02.Text = CType(rstDados.Tables(0).Rows(0).Item("Tipo TP 02"), String)
                If Not (IsDBNull(rstDados.Tables(0).Rows(0).Item("Tipo TP 03"))) Then cbTP03.Text = CType(rstDados.Tables(0).Rows(0).Item("Tipo TP 03"), String)
                If Not (IsDBNull(rstDados.Tables(0).Rows(0).Item("Tipo TP 04"))) Then cbTP04.Text = CType(rstDados.Tables(0).Rows(0).Item("Tipo TP 04"), String)
                If Not (IsDBNull(rstDados.Tables(0).Rows(0).Item("Tipo TP 05"))) Then cbTP05.Text = CType(rstDados.Tables(0).Rows(0).Item("Tipo TP 05"), String)
                If Not (IsDBNull(rstDados.Tables(0).Rows(0).Item("Tipo TP 06"))) Then cbTP06.Text = CType(rstDados.Tables(0).Rows(0).Item("Tipo TP 06"), String)
                If Not (IsDBNull(rstDados.Tables(0).Rows(0).Item("Tipo TP 07"))) Then cbTP07.Text = CType(rstDados.Tables(0).Rows(0).Item("Tipo TP 07"), String)
                If Not (IsDBNull(rstDados.Tables(0).Rows(0).Item("Tipo TP 08"))) Then cbTP08.Text = CType(rstDados.Tables(0).Rows(0).Item("Tipo TP 08"), String)
                If Not (IsDBNull(rstDados.Tables(0).Rows(0).Item("Tipo TP 09"))) Then cbTP09.Text = CType(rstDados.Tables(0).Rows(0).Item("Tipo TP 09"), String)
                If Not (IsDBNull(rstDados.Tables(0).Rows(0).Item("Tipo TP 10"))) Then cbTP10.Text = CType(rstDados.Tables(0).Rows(0).Item("Tipo TP 10"), String)
                If Not (IsDBNull(rstDados.Tables(0).Rows(0).Item("Tipo TP 11"))) Then cbTP11.Text = CType(rstDados.Tables(0).Rows(0).Item("Tipo TP 11"), String)
                If Not (IsDBNull(rstDados.Tables(0).Rows(0).Item("Tipo TP 12"))) Then cbTP12.Text = CType(rstDados.Tables(0).Rows(0).Item("Tipo TP 12"), String)
                If Not (IsDBNull(rstDados.Tables(0).Rows(0).Item("Tipo TP 13"))) Then cbTP13.Text = CType(rstDados.Tables(0).Rows(0).Item("Tipo TP 13"), String)
                If Not (IsDBNull(rstDados.Tables(0).Rows(0).Item("Tipo TP 14"))) Then cbTP14.Text = CType(rstDados.Tables(0).Rows(0).Item("Tipo TP 14"), String)
                If Not (IsDBNull(rstDados.Tables(0).Rows(0).Item("Tipo TP 15"))) Then cbTP15.Text = CType(rstDados.Tables(0).Rows(0).Item("Tipo TP 15"), String)
                If Not (IsDBNull(rstDados.Tables(0).Rows(0).Item("Tipo TP 16"))) Then cbTP16.Text = CType(rstDados.Tables(0).Rows(0).Item("Tipo TP 16"), String)


                ' Each rate is converted to Double by CDbl2 and formatted with "00.00", which
                ' gives at least two integer digits and exactly two decimals. For example, 7
                ' becomes 07.00 and 18.5 becomes 18.50. A value of 123.456 becomes 123.46, because
                ' the format rounds to two decimals. In a custom .NET format the period is
                ' replaced by the current culture's decimal separator, so a pt-BR machine shows
                ' 07,00.
                If Not (IsDBNull(rstDados.Tables(0).Rows(0).Item("TP 01"))) Then txtTP01.Text = CDbl2(CType(rstDados.Tables(0).Rows(0).Item("TP 01"), String)).ToString("00.00")
                If Not (IsDBNull(rstDados.Tables(0).Rows(0).Item("TP 02"))) Then txtTP02.Text = CDbl2(CType(rstDados.Tables(0).Rows(0).Item("TP 02"), String)).ToString("00.00")
                If Not (IsDBNull(rstDados.Tables(0).Rows(0).Item("TP 03"))) Then txtTP03.Text = CDbl2(CType(rstDados.Tables(0).Rows(0).Item("TP 03"), String)).ToString("00.00")
                If Not (IsDBNull(rstDados.Tables(0).Rows(0).Item("TP 04"))) Then txtTP04.Text = CDbl2(CType(rstDados.Tables(0).Rows(0).Item("TP 04"), String)).ToString("00.00")
                If Not (IsDBNull(rstDados.Tables(0).Rows(0).Item("TP 05"))) Then txtTP05.Text = CDbl2(CType(rstDados.Tables(0).Rows(0).Item("TP 05"), String)).ToString("00.00")
                If Not (IsDBNull(rstDados.Tables(0).Rows(0).Item("TP 06"))) Then txtTP06.Text = CDbl2(CType(rstDados.Tables(0).Rows(0).Item("TP 06"), String)).ToString("00.00")
                If Not (IsDBNull(rstDados.Tables(0).Rows(0).Item("TP 07"))) Then txtTP07.Text = CDbl2(CType(rstDados.Tables(0).Rows(0).Item("TP 07"), String)).ToString("00.00")
                If Not (IsDBNull(rstDados.Tables(0).Rows(0).Item("TP 08"))) Then txtTP08.Text = CDbl2(CType(rstDados.Tables(0).Rows(0).Item("TP 08"), String)).ToString("00.00")
                If Not (IsDBNull(rstDados.Tables(0).Rows(0).Item("TP 09"))) Then txtTP09.Text = CDbl2(CType(rstDados.Tables(0).Rows(0).Item("TP 09"), String)).ToString("00.00")
                If Not (IsDBNull(rstDados.Tables(0).Rows(0).Item("TP 10"))) Then txtTP10.Text = CDbl2(CType(rstDados.Tables(0).Rows(0).Item("TP 10"), String)).ToString("00.00")
                If Not (IsDBNull(rstDados.Tables(0).Rows(0).Item("TP 11"))) Then txtTP11.Text = CDbl2(CType(rstDados.Tables(0).Rows(0).Item("TP 11"), String)).ToString("00.00")
                If Not (IsDBNull(rstDados.Tables(0).Rows(0).Item("TP 12"))) Then txtTP12.Text = CDbl2(CType(rstDados.Tables(0).Rows(0).Item("TP 12"), String)).ToString("00.00")
                If Not (IsDBNull(rstDados.Tables(0).Rows(0).Item("TP 13"))) Then txtTP13.Text = CDbl2(CType(rstDados.Tables(0).Rows(0).Item("TP 13"), String)).ToString("00.00")
                If Not (IsDBNull(rstDados.Tables(0).Rows(0).Item("TP 14"))) Then txtTP14.Text = CDbl2(CType(rstDados.Tables(0).Rows(0).Item("TP 14"), String)).ToString("00.00")
                If Not (IsDBNull(rstDados.Tables(0).Rows(0).Item("TP 15"))) Then txtTP15.Text = CDbl2(CType(rstDados.Tables(0).Rows(0).Item("TP 15"), String)).ToString("00.00")
                If Not (IsDBNull(rstDados.Tables(0).Rows(0).Item("TP 16"))) Then txtTP16.Text = CDbl2(CType(rstDados.Tables(0).Rows(0).Item("TP 16"), String)).ToString("00.00")

                ' The calculation bases are passed as strings to FormataPreco, as the monetary
                ' totals further down are, rather than the fixed "00.00" pattern used for the
                ' rates above. The string comes from CType on the database value, so it follows
                ' VB's culture-aware conversion before FormataPreco sees it.
                If Not (IsDBNull(rstDados.Tables(0).Rows(0).Item("Base Calculo TP 01"))) Then txtCalculoBaseTP01.Text = FormataPreco(CType(rstDados.Tables(0).Rows(0).Item("Base Calculo TP 01"), String))
                If Not (IsDBNull(rstDados.Tables(0).Rows(0).Item("Base Calculo TP 02"))) Then txtCalculoBaseTP02.Text = FormataPreco(CType(rstDados.Tables(0).Rows(0).Item("Base Calculo TP 02"), String))
                If Not (IsDBNull(rstDados.Tables(0).Rows(0).Item("Base Calculo TP 03"))) Then txtCalculoBaseTP03.Text = FormataPreco(CType(rstDados.Tables(0).Rows(0).Item("Base Calculo TP 03"), String))
                If Not (IsDBNull(rstDados.Tables(0).Rows(0).Item("Base Calculo TP 04"))) Then txtCalculoBaseTP04.Text = FormataPreco(CType(rstDados.Tables(0).Rows(0).Item("Base Calculo TP 04"), String))
                If Not (IsDBNull(rstDados.Tables(0).Rows(0).Item("Base Calculo TP 05"))) Then txtCalculoBaseTP05.Text = FormataPreco(CType(rstDados.Tables(0).Rows(0).Item("Base Calculo TP 05"), String))
                If Not (IsDBNull(rstDados.Tables(0).Rows(0).Item("Base Calculo TP 06"))) Then txtCalculoBaseTP06.Text = FormataPreco(CType(rstDados.Tables(0).Rows(0).Item("Base Calculo TP 06"), String))
                If Not (IsDBNull(rstDados.Tables(0).Rows(0).Item("Base Calculo TP 07"))) Then txtCalculoBaseTP07.Text = FormataPreco(CType(rstDados.Tables(0).Rows(0).Item("Base Calculo TP 07"), String))
                If Not (IsDBNull(rstDados.Tables(0).Rows(0).Item("Base Calculo TP 08"))) Then txtCalculoBaseTP08.Text = FormataPreco(CType(rstDados.Tables(0).Rows(0).Item("Base Calculo TP 08"), String))
                If Not (IsDBNull(rstDados.Tables(0).Rows(0).Item("Base Calculo TP 09"))) Then txtCalculoBaseTP09.Text = FormataPreco(CType(rstDados.Tables(0).Rows(0).Item("Base Calculo TP 09"), String))
                If Not (IsDBNull(rstDados.Tables(0).Rows(0).Item("Base Calculo TP 10"))) Then txtCalculoBaseTP10.Text = FormataPreco(CType(rstDados.Tables(0).Rows(0).Item("Base Calculo TP 10"), String))
                If Not (IsDBNull(rstDados.Tables(0).Rows(0).Item("Base Calculo TP 11"))) Then txtCalculoBaseTP11.Text = FormataPreco(CType(rstDados.Tables(0).Rows(0).Item("Base Calculo TP 11"), String))
                If Not (IsDBNull(rstDados.Tables(0).Rows(0).Item("Base Calculo TP 12"))) Then txtCalculoBaseTP12.Text = FormataPreco(CType(rstDados.Tables(0).Rows(0).Item("Base Calculo TP 12"), String))
                If Not (IsDBNull(rstDados.Tables(0).Rows(0).Item("Base Calculo TP 13"))) Then txtCalculoBaseTP13.Text = FormataPreco(CType(rstDados.Tables(0).Rows(0).Item("Base Calculo TP 13"), String))
                If Not (IsDBNull(rstDados.Tables(0).Rows(0).Item("Base Calculo TP 14"))) Then txtCalculoBaseTP14.Text = FormataPreco(CType(rstDados.Tables(0).Rows(0).Item("Base Calculo TP 14"), String))
                If Not (IsDBNull(rstDados.Tables(0).Rows(0).Item("Base Calculo TP 15"))) Then txtCalculoBaseTP15.Text = FormataPreco(CType(rstDados.Tables(0).Rows(0).Item("Base Calculo TP 15"), String))
                If Not (IsDBNull(rstDados.Tables(0).Rows(0).Item("Base Calculo TP 16"))) Then txtCalculoBaseTP16.Text = FormataPreco(CType(rstDados.Tables(0).Rows(0).Item("Base Calculo TP 16"), String))

                ' The accrual, cancellation, discount, exemption, non-incidence and substitution
                ' totals come in ICMS and ISSQN pairs. Each pair fills two controls with matching
                ' names. The column names must match the result set character for character,
                ' including spelling and accents such as "Insencao" and "Venda Líquida".
                If Not (IsDBNull(rstDados.Tables(0).Rows(0).Item("Totalizador de Acrescimos em ICMS"))) Then txtTotalizadorAcrescimosICMS.Text = FormataPreco(CType(rstDados.Tables(0).Rows(0).Item("Totalizador de Acrescimos em ICMS"), String))
                If Not (IsDBNull(rstDados.Tables(0).Rows(0).Item("Totalizador de Acrescimos em ISSQN"))) Then txtTotalizadorAcrescimosISSQN.Text = FormataPreco(CType(rstDados.Tables(0).Rows(0).Item("Totalizador de Acrescimos em ISSQN"), String))
                If Not (IsDBNull(rstDados.Tables(0).Rows(0).Item("Totalizador de Cancelamentos em ICMS"))) Then txtTotalizadorCancelamentoICMS.Text = FormataPreco(CType(rstDados.Tables(0).Rows(0).Item("Totalizador de Cancelamentos em ICMS"), String))
                If Not (IsDBNull(rstDados.Tables(0).Rows(0).Item("Totalizador de Cancelamentos em ISSQN"))) Then txtTotalizadorCancelamentoISSQN.Text = FormataPreco(CType(rstDados.Tables(0).Rows(0).Item("Totalizador de Cancelamentos em ISSQN"), String))
                If Not (IsDBNull(rstDados.Tables(0).Rows(0).Item("Totalizador de Descontos em ICMS"))) Then txtTotalizadorDescontoICMS.Text = FormataPreco(CType(rstDados.Tables(0).Rows(0).Item("Totalizador de Descontos em ICMS"), String))
                If Not (IsDBNull(rstDados.Tables(0).Rows(0).Item("Totalizador de Descontos em ISSQN"))) Then txtTotalizadorDescontoISSQN.Text = FormataPreco(CType(rstDados.Tables(0).Rows(0).Item("Totalizador de Descontos em ISSQN"), String))
                If Not (IsDBNull(rstDados.Tables(0).Rows(0).Item("Totalizador de Insencao de ICMS"))) Then txtTotalizadorIsencaoICMS.Text = FormataPreco(CType(rstDados.Tables(0).Rows(0).Item("Totalizador de Insencao de ICMS"), String))
                If Not (IsDBNull(rstDados.Tables(0).Rows(0).Item("Totalizador de Insencao de ISSQN"))) Then txtTotalizadorIsencaoISSQN.Text = FormataPreco(CType(rstDados.Tables(0).Rows(0).Item("Totalizador de Insencao de ISSQN"), String))
                If Not (IsDBNull(rstDados.Tables(0).Rows(0).Item("Totalizador de Nao Incidencia de ICMS"))) Then txtTotalizadorNaoIncidenciaICMS.Text = FormataPreco(CType(rstDados.Tables(0).Rows(0).Item("Totalizador de Nao Incidencia de ICMS"), String))
                If Not (IsDBNull(rstDados.Tables(0).Rows(0).Item("Totalizador de Nao Incidencia de ISSQN"))) Then txtTotalizadorNaoIncidenciaISSQN.Text = FormataPreco(CType(rstDados.Tables(0).Rows(0).Item("Totalizador de Nao Incidencia de ISSQN"), String))
                If Not (IsDBNull(rstDados.Tables(0).Rows(0).Item("Totalizador de Substituicao Tributaria de ICMS"))) Then txtTotalizadorSubstituicaoTributariaICMS.Text = FormataPreco(CType(rstDados.Tables(0).Rows(0).Item("Totalizador de Substituicao Tributaria de ICMS"), String))
                If Not (IsDBNull(rstDados.Tables(0).Rows(0).Item("Totalizador de Substituicao Tributaria de ISSQN"))) Then txtTotalizadorSubstituicaoTributariaISSQN.Text = FormataPreco(CType(rstDados.Tables(0).Rows(0).Item("Totalizador de Substituicao Tributaria de ISSQN"), String))
                ' Sangria and Suprimento have a single column each, with no ICMS and ISSQN split,
                ' and are formatted like the other amounts.
                If Not (IsDBNull(rstDados.Tables(0).Rows(0).Item("Totalizador de Sangria"))) Then txtTotalizadorSangria.Text = FormataPreco(CType(rstDados.Tables(0).Rows(0).Item("Totalizador de Sangria"), String))
                If Not (IsDBNull(rstDados.Tables(0).Rows(0).Item("Totalizador de Suprimento"))) Then txtTotalizadorSuprimento.Text = FormataPreco(CType(rstDados.Tables(0).Rows(0).Item("Totalizador de Suprimento"), String))
                ' The general totalizer and the net and gross sales close the list. They are
                ' copied as delivered by the procedure, and none of these values is recalculated
                ' from the fields above.
                If Not (IsDBNull(rstDados.Tables(0).Rows(0).Item("Totalizador Geral"))) Then txtTotalizadorGeral.Text = FormataPreco(CType(rstDados.Tables(0).Rows(0).Item("Totalizador Geral"), String))
                If Not (IsDBNull(rstDados.Tables(0).Rows(0).Item("Venda Líquida"))) Then txtVendaLiquida.Text = FormataPreco(CType(rstDados.Tables(0).Rows(0).Item("Venda Líquida"), String))
                If Not (IsDBNull(rstDados.Tables(0).Rows(0).Item("Venda Bruta"))) Then txtVendaBruta.Text = FormataPreco(CType(rstDados.Tables(0).Rows(0).Item("Venda Bruta"), String))
            Next


            ' Releases the DataSet once all values are in the controls. This line is only reached
            ' when nothing above threw, so on an exception the DataSet is left for the garbage
            ' collector.
            If Not rstDados Is Nothing Then rstDados.Dispose()

            ' Marks success only after every present column has been copied. Because the table may
            ' have no rows, True means only that the query ran and was read without error. It does
            ' not mean that a record was found.
            Resultado = True

        Catch ex As Exception
            ' The exception text is shown to the user and not rethrown, so callers only learn of
            ' the failure through the False return. Fields filled before the failing column stay
            ' on screen.
            MsgBox(ex.Message)
        Finally
            ' Runs on both the success path and the exception path, so the cursor never stays on
            ' WaitCursor after the method returns.
            Cursor.Current = Cursors.Default
        End Try

        ' Returns True after a load without errors and False after any exception caught above.
        Return Resultado

    End Function

End Class
