' Maintenance routines of the tools form, each started after a Yes/No prompt from
' MontaMsgBoxLocal. They remove in-use register records whose machine does not answer, move the
' open register's date to the current date and time inside one SQL transaction, and send daylight
' saving commands to the fiscal printer (ECF) of several brands. They also switch stored delivery
' fees between money amounts and quantities by dividing or multiplying by the configured fee. The
' routines share btnAguarde as a progress label and the form cursor, and restore both in Finally
' blocks. The Daruma scheduling also relies on PeriodoInicial and PeriodoFinal being filled by
' TelaEscolhePeriodo before they are read.
Imports System.Math
Imports System.Management

Imports DevExpress.XtraEditors

Imports ClassesMisterChefNet.ClasseFuncoesGerais
Imports ClassesMisterChefNet.Configuracoes
Imports ClassesMisterChefNet.BancoDados.Util
Imports ClassesMisterChefNet.BancoDados.Insert.Telas
Imports ClassesMisterChefNet.BancoDados.Select.Tela

Imports ClassesMisterChefNet.Mercado_Eletronico.NFe.NotaFiscal.XML

Imports Util.Conversoes.Converters
Imports Util.Funcoes.Other

Imports TecladoTouch.Teclado

Partial Public Class Frm_Ferramentas
    Inherits System.Windows.Forms.Form

#Region "ROTINAS DO CONTROLE USO"

    ''' <summary>
    ''' Lists the registers recorded as in use, tries to reach each machine by name, and deletes the
    ''' record of any machine that does not answer. Returns True only when the whole list was
    ''' processed; a failed delete or an exception returns False without the success message.
    ''' </summary>
    Private Function LimparCaixasUso() As Boolean
        LimparCaixasUso = False
        Try
            ' A No ends the routine before anything is read or deleted.
            If MontaMsgBoxLocal("Eliminar o registro dos caixas invalidos que estao em uso ?", 5, "Ferramentas.net") = MsgBoxResult.No Then Exit Function

            Dim oDs As DataSet
            Dim I As Integer
            Dim cInstancia As String

            Me.Cursor = Cursors.WaitCursor
            Me.btnAguarde.Text = "Aguarde..."
            Me.btnAguarde.Visible = True

            ' Each row of the first table is one in-use register, identified by its "Nome Caixa"
            ' column.
            oDs = ComCLS.RetornaDataSet(Config.ConexaoDados, "Execute CaixasemUso_Select", False, True)

            For I = 0 To oDs.Tables(0).Rows.Count - 1
                ' A row with a null name is skipped: no connection test and no delete.
                If IsDBNull(oDs.Tables(0).Rows(I).Item("Nome Caixa")) Then
                    Continue For
                End If
                ' The configured data instance and the machine name are combined by
                ' TestarInstancia into the target that ConexaoRemotaPC tests.
                cInstancia = Config.TestarInstancia(Config.InstanciaDados, oDs.Tables(0).Rows(I).Item("Nome Caixa").ToString)
                Me.btnAguarde.Text = "Testando a conexao com a maquina " & oDs.Tables(0).Rows(I).Item("Nome Caixa")
                ' Lets the label repaint before the connection attempt, which can block the UI
                ' thread for a while.
                Application.DoEvents()
                ' Only an unreachable machine loses its record; machines that answer keep theirs.
                If ComCLS.ConexaoRemotaPC(cInstancia) = False Then
                    ' A failed delete stops the loop at once, so the remaining rows are neither
                    ' tested nor deleted and the function returns False.
                    If Not DBUtil.QueryExecuteBD(Config.ConexaoDados, "Execute CaixasemUso_Delete " _
                                & C_Texto(oDs.Tables(0).Rows(I).Item("Nome Caixa")), False, True, False) Then
                        Exit Function
                    End If
                End If
            Next
            Me.btnAguarde.Visible = False
            Application.DoEvents()
            Me.Cursor = Cursors.Default
            MontaMsgBoxLocal("Operacao realizada com sucesso !", 1, "Ferramentas.net")
            LimparCaixasUso = True
        Catch ex As Exception
            ' The error is shown and also logged through MontaInsertErro; the result stays False.
            MontaMsgErro(ex.Message, True)
            MontaInsertErro(ex.Message)
        Finally
            ' Runs on every exit path, including the early Exit Function after a failed delete.
            Me.btnAguarde.Visible = False
            Me.Cursor = Cursors.Default
        End Try
    End Function

    ''' <summary>
    ''' Moves the local open register to the current date and time. It reads the current opening
    ''' date, counts the whole days between it and today, then runs twelve UPDATEs in one
    ''' transaction. Returns True only after the commit.
    ''' </summary>
    Function AjustaDataAberturaCaixa() As Boolean
        AjustaDataAberturaCaixa = False

        Dim cData As String
        Dim cDataProcura As String
        ' cDataAbertura is used both in the SQL text and, through CDate, in the prompt; cData is
        ' its date part, used for every [Data Caixa] column.
        Dim cDataAbertura As String = crtdtHora(Now)
        cData = crtData(cDataAbertura)

        Dim cn As System.Data.SqlClient.SqlConnection

        Dim trans As System.Data.SqlClient.SqlTransaction
        ' 7 is the value of MsgBoxResult.No, so answering No leaves everything untouched.
        If MontaMsgBoxLocal("Ajustar a data de abertura do caixa para (" & _
                            CDate(cDataAbertura).ToShortDateString & " " & _
                            CDate(cDataAbertura).ToLongTimeString & ") ?", 5, "Ferramentas.net") = 7 Then
            AjustaDataAberturaCaixa = False
            Exit Function
        End If

        ' False means [Abertura Caixa] has no opening date, so the register is treated as closed
        ' and nothing is changed. On success the value is left in ComCLS.Retorno1.
        If ComCLS.ProcuraCampos1("Data/Hora Abertura", Config.ConexaoDadosLocal, "SELECT * FROM [Abertura Caixa]", False) = False Then
            MontaMsgBoxLocal("O caixa nao esta aberto !", 2, "Ferramentas.net")
            Exit Function
        End If
        ' Only the date is kept, so the DateDiff below counts calendar days and ignores the hour
        ' of the old opening.
        cDataProcura = CDate(ComCLS.Retorno1).ToShortDateString

        'Descobrir quantos dias a maior ou a menor

        Dim VarInt As Integer = DateDiff(DateInterval.Day, CDate(cDataProcura), CDate(cData))

        ' The connection and transaction are opened before the Try, so every command below shares
        ' the same transaction and is committed or rolled back together.
        cn = New System.Data.SqlClient.SqlConnection(Config.ConexaoDadosLocal)

        cn.Open()

        trans = cn.BeginTransaction

        Try
            Me.Cursor = Cursors.WaitCursor
            Me.btnAguarde.Text = "Aguarde..."
            Me.btnAguarde.Visible = True
            Application.DoEvents()


            ' cria um comando com commandText apontando para um
            ' UPDATE. Este comando será executado 
            ' dentro da transação
            Dim sqlCommand As New System.Data.SqlClient.SqlCommand( _
                "UPDATE [Abertura Caixa] " + _
                "SET [Data/Hora Abertura] = " & cDataAbertura, _
                 cn, trans)

            ' None of these UPDATEs has a WHERE clause, so every row of each table receives the
            ' new value.
            sqlCommand.ExecuteNonQuery()

            Dim sqlCommandUpdate1 As New System.Data.SqlClient.SqlCommand( _
                "UPDATE [Caixa Local] " + _
                "SET [Data Caixa] = " & cData, _
                 cn, trans)

            sqlCommandUpdate1.ExecuteNonQuery()

            ' Shifts due dates by the same number of days the register date moved. Example: opened
            ' on day 10 and adjusted on day 12 gives VarInt = 2, so a due date of day 15 becomes
            ' day 17. A clock that went back gives a negative VarInt and moves the dates earlier.
            Dim sqlCommandUpdate2 As New System.Data.SqlClient.SqlCommand( _
                "UPDATE [Caixa Local] " + _
                "SET [Data Vencimento] = DATEADD(d," & VarInt & ",[Data Vencimento])", _
                 cn, trans)

            sqlCommandUpdate2.ExecuteNonQuery()

            ' This and the following commands repeat the same [Data Caixa] assignment on the other
            ' local tables, so all movements stay tied to the new register date.
            Dim sqlCommandUpdate3 As New System.Data.SqlClient.SqlCommand( _
                "UPDATE [Cartões Ocorrencias Local] " + _
                "SET [Data Caixa] = " & cData, _
                 cn, trans)

            sqlCommandUpdate3.ExecuteNonQuery()

            Dim sqlCommandUpdate4 As New System.Data.SqlClient.SqlCommand( _
                "UPDATE [Cartões Pagos Local] " + _
                "SET [Data Caixa] = " & cData, _
                 cn, trans)

            sqlCommandUpdate4.ExecuteNonQuery()

            Dim sqlCommandUpdate5 As New System.Data.SqlClient.SqlCommand( _
                "UPDATE [Comissões Local] " + _
                "SET [Data Caixa] = " & cData, _
                 cn, trans)

            sqlCommandUpdate5.ExecuteNonQuery()

            Dim sqlCommandUpdate6 As New System.Data.SqlClient.SqlCommand( _
                "UPDATE [Contas Canceladas Local] " + _
                "SET [Data Caixa] = " & cData, _
                 cn, trans)

            sqlCommandUpdate6.ExecuteNonQuery()

            Dim sqlCommandUpdate7 As New System.Data.SqlClient.SqlCommand( _
                "UPDATE [Contra Vales Emitidos Local] " + _
                "SET [Data Caixa] = " & cData, _
                 cn, trans)

            sqlCommandUpdate7.ExecuteNonQuery()

            Dim sqlCommandUpdate8 As New System.Data.SqlClient.SqlCommand( _
                "UPDATE [Descontos Local] " + _
                "SET [Data Caixa] = " & cData, _
                 cn, trans)

            sqlCommandUpdate8.ExecuteNonQuery()

            Dim sqlCommandUpdate9 As New System.Data.SqlClient.SqlCommand( _
                "UPDATE [Pedidos Cancelados Local] " + _
                "SET [Data Caixa] = " & cData, _
                 cn, trans)

            sqlCommandUpdate9.ExecuteNonQuery()

            Dim sqlCommandUpdate10 As New System.Data.SqlClient.SqlCommand( _
                "UPDATE [Produto Local] " + _
                "SET [Data Caixa] = " & cData, _
                 cn, trans)

            sqlCommandUpdate10.ExecuteNonQuery()

            Dim sqlCommandUpdate11 As New System.Data.SqlClient.SqlCommand( _
                "UPDATE [Contas Reimpressas Local] " + _
                "SET [Data Caixa] = " & cData, _
                 cn, trans)

            sqlCommandUpdate11.ExecuteNonQuery()

            ' confirma a transação se tudo correr bem
            trans.Commit()

            ' Reached only after the commit, when all twelve updates have been applied.
            Me.btnAguarde.Visible = False
            Application.DoEvents()
            Me.Cursor = Cursors.Default
            MontaMsgBoxLocal("Operacao realizada com sucesso !", 1, "Ferramentas.net")
            AjustaDataAberturaCaixa = True
        Catch ex As SqlClient.SqlException
            ' em caso de erro desfaz a transação
            trans.Rollback()

            ' Only SqlException is caught. The rollback undoes every update run so far, so the
            ' tables keep their old dates and the function returns False.
            MsgBox(ex.Message)
        Finally
            Me.btnAguarde.Visible = False
            Me.Cursor = Cursors.Default
        End Try

        ' Closes the connection after the Try, both after a commit and after a handled SQL error.
        cn.Close()

    End Function

#End Region

#Region "ROTINAS ECF"

    ''' <summary>
    ''' Handles two menu items, and both send the "BEMATECH" command on the configured ECF port.
    ''' Errors are shown in a critical message box.
    ''' </summary>
    Private Sub PbMenuECFAjustaHoraVeraoBematech_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles btnMenuECFAjustaHoraVeraoBematech.ItemClick, btnMenuECFAjustaHoraVeraoPririro.ItemClick
        Try
            UsarECF.AlteraHoraVeraoECF("BEMATECH", Config.Config_Perifericos_PortaECF, True)
        Catch ex As Exception
            MsgBox(ex.Message, vbCritical, "Ferramentas.net")
        End Try
    End Sub

    ''' <summary>
    ''' Same call as above for the Daruma printer, with the same error display.
    ''' </summary>
    Private Sub PbMenuECFAjustaHoraVeraoDarumaAjustar_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles btnMenuECFAjustaHoraVeraoDarumaAjustar.ItemClick
        Try
            UsarECF.AlteraHoraVeraoECF("DARUMA", Config.Config_Perifericos_PortaECF, True)
        Catch ex As Exception
            MsgBox(ex.Message, vbCritical, "Ferramentas.net")
        End Try
    End Sub

    ''' <summary>
    ''' Unlike the two handlers above, errors here are discarded without any message.
    ''' </summary>
    Private Sub PbMenuECFAjustaHoraVeraoSweda_Click(ByVal sender As System.Object, ByVal e As System.EventArgs)
        Try
            UsarECF.AlteraHoraVeraoECF("SWEDA MFD", Config.Config_Perifericos_PortaECF, True)
        Catch ex As Exception
        End Try
    End Sub

    ''' <summary>
    ''' 1 selects programming in ProgramaHoraVeraoDARUMA; the integer is converted to the String
    ''' parameter.
    ''' </summary>
    Private Sub PbMenuECFAjustaHoraVeraoDarumaAutomaticoProgramar_Click(ByVal sender As System.Object, ByVal e As System.EventArgs)
        Try
            Call ProgramaHoraVeraoDARUMA(1)
        Catch ex As Exception
        End Try
    End Sub

    ''' <summary>
    ''' 0 selects unprogramming: the prompt asks only for confirmation and no period is chosen.
    ''' </summary>
    Private Sub PbMenuECFAjustaHoraVeraoDarumaAutomaticoDesprogramar_Click(ByVal sender As System.Object, ByVal e As System.EventArgs)
        Try
            Call ProgramaHoraVeraoDARUMA(0)
        Catch ex As Exception
        End Try
    End Sub

    ''' <summary>
    ''' Valor 1 programs automatic daylight saving on the Daruma ECF for a chosen period; any other
    ''' value unprograms it. Each path asks for confirmation, then passes Valor and the two period
    ''' strings to UsarECF.AjustaHoraVeraoAutomaticoDARUMA. Returns True only when the printer call
    ''' succeeds.
    ''' </summary>
    Private Function ProgramaHoraVeraoDARUMA(ByVal Valor As String) As Boolean
        Dim PeriodoInicialDaruma As String
        Dim PeriodoFinalDaruma As String
        ProgramaHoraVeraoDARUMA = False
        Try
            If CDbl2(Valor) = 1 Then
                MontaMsgBoxLocal("Escolha o periodo inicial e final do horario de verao !", 1, "Ferramentas.net")
                ' TelaEscolhePeriodo fills PeriodoInicial and PeriodoFinal, which are read right
                ' after; cancelling it ends the routine with False.
                If TelaEscolhePeriodo() = False Then
                    ProgramaHoraVeraoDARUMA = False
                    Exit Function
                End If
            End If

            If CDbl2(Valor) = 1 Then
                ' A No answer (7) ends the routine before anything is sent to the printer.
                If MontaMsgBoxLocal("Programar controle automatico de horario de verao no periodo entre " _
                                    & PeriodoInicial & " e " & PeriodoFinal & " ?", 5, "Ferramentas.net") = 7 Then
                    ProgramaHoraVeraoDARUMA = False
                    Exit Function
                End If
                ' Builds the DDMMYY form for the printer: day 7 and month 2 give "0702", then
                ' Mid(year, 3, 2) appends the last two digits of the four-digit year, giving six
                ' characters.
                PeriodoInicialDaruma = PreencheZeros(CStr(CDate(PeriodoInicial).Day()), 2, False) & PreencheZeros(CStr(CDate(PeriodoInicial).Month()), 2, False) & Mid(CStr(CDate(PeriodoInicial).Year()), 3, 2)
                PeriodoFinalDaruma = PreencheZeros(CStr(CDate(PeriodoFinal).Day()), 2, False) & PreencheZeros(CStr(CDate(PeriodoFinal).Month()), 2, False) & Mid(CStr(CDate(PeriodoFinal).Year()), 3, 2)
            Else
                If MontaMsgBoxLocal("Desprogramar controle automatico de horario de verao ?", 5, "Ferramentas.net") = MsgBoxResult.No Then
                    ProgramaHoraVeraoDARUMA = False
                    Exit Function
                End If
            End If

            ' False from the printer call shows an error and returns False. The success message
            ' depends on which mode was requested.
            If UsarECF.AjustaHoraVeraoAutomaticoDARUMA(Valor, PeriodoInicialDaruma, PeriodoFinalDaruma) = False Then
                MontaMsgBoxLocal("Erro ao programar horario de verao automatico no ECF !", 3, "Ferramentas.net")
                Exit Function
            Else
                If CDbl2(Valor) = 1 Then
                    MontaMsgBoxLocal("Periodo programado com sucesso !", 1, "Ferramentas.net")
                Else
                    MontaMsgBoxLocal("Periodo desprogramado com sucesso !", 1, "Ferramentas.net")
                End If
            End If

            ProgramaHoraVeraoDARUMA = True
        Catch ex As Exception
            MontaMsgErro(ex.Message, True)
            MontaInsertErro(ex.Message)
        End Try
    End Function

    ''' <summary>
    ''' Same command for the Epson printer; errors are discarded.
    ''' </summary>
    Private Sub PbMenuECFAjustaHoraVeraoEpson_Click(ByVal sender As System.Object, ByVal e As System.EventArgs)
        Try
            UsarECF.AlteraHoraVeraoECF("EPSON", Config.Config_Perifericos_PortaECF, True)
        Catch ex As Exception
        End Try
    End Sub

    ''' <summary>
    ''' Same command for the Elgin printer; errors are discarded.
    ''' </summary>
    Private Sub PbMenuECFAjustaHoraVeraoElgin_Click(ByVal sender As System.Object, ByVal e As System.EventArgs)
        Try
            UsarECF.AlteraHoraVeraoECF("ELGIN LOGGER", Config.Config_Perifericos_PortaECF, True)
        Catch ex As Exception
        End Try
    End Sub

#End Region

#Region "CONVERTE OU DESCONVERTER QUANDO TAXA DE ENTREGA FOR POR QUANTIDADE"

    ''' <summary>
    ''' Turns stored delivery fees into quantities by dividing them by the configured fee, then
    ''' marks the configuration as converted. Example: a configured fee of 5 turns a client fee of
    ''' 15 into 3. The order is confirm, check the flag, back up the database, update Clientes,
    ''' update CEP, then set the flags.
    ''' </summary>
    Private Function ConverteTaxaEntrega() As Boolean

        ConverteTaxaEntrega = False

        Try

            If MontaMsgBoxLocal("Deseja converter a taxa de entrega para quantidade ?", 5, "Ferramentas.net") = MsgBoxResult.No Then
                Exit Function
            End If

            ' A zero fee is rejected before any change, because it is the divisor in both UPDATEs.
            If Config.Config_Entrega_Taxa = 0 Then
                MontaMsgBoxLocal("Erro, a taxa de entrega configurada não pode ser igual a zero !", 2, "Ferramentas.net")
                Exit Function
            Else
                'Não entrar em estado inconsistente
                If ComCLS.ProcuraCampoBD1("Ja Converteu Taxa de Entrega em Quantidade", Config.ConexaoDados, "SELECT [Ja Converteu Taxa de Entrega em Quantidade] FROM [Configurações Entrega]", False, True) = False Then
                    ' If the flag cannot be read, nothing is changed.
                    Exit Function
                Else
                    ' Converting twice divides again, so 3 would become 0.6 with a fee of 5; the
                    ' flag only triggers a second confirmation, it does not block.
                    If CBoolMister(ComCLS.Retorno1) = True Then
                        If MontaMsgBoxLocal("Tem certeza que realmente deseja converter, pois no banco de dados consta que ja foi convertido ?", 5, "Ferramentas.net") = MsgBoxResult.No Then
                            Exit Function
                        End If
                    End If
                End If

                btnAguarde.Visible = True
                Application.DoEvents()

                ' The backup is taken before any UPDATE; if it fails, no fee is touched.
                If BackupDataBase("Ajusta Taxa Converte") = False Then
                    MontaMsgBoxLocal("Erro ao fazer backup do banco MISTERCHEFNET !", 2, "Ferramentas.net")
                    Exit Function
                End If

                btnAguarde.Text = "Aguarde, atualizando clientes..."
                Application.DoEvents()

                ' crtNumero formats the configured fee as the number text placed into the SQL.
                If DBUtil.QueryExecuteBD(Config.ConexaoDados, "UPDATE [Clientes] SET [Taxa Entrega] = ([Taxa Entrega] / " & crtNumero(Config.Config_Entrega_Taxa) & ")", False, True, False) = True Then
                    ConverteTaxaEntrega = True
                Else
                    ConverteTaxaEntrega = False
                    Exit Function
                End If

                btnAguarde.Text = "Aguarde, atualizando ruas e ceps..."
                Application.DoEvents()

                ' Each UPDATE is a separate call. If this one fails, Clientes is already divided
                ' and the flags still read unconverted.
                If DBUtil.QueryExecuteBD(Config.ConexaoDados, "UPDATE [CEP] SET [Taxa de Entrega] = ([Taxa de Entrega] / " & crtNumero(Config.Config_Entrega_Taxa) & ")", False, True, False) = True Then
                    ConverteTaxaEntrega = True
                Else
                    ConverteTaxaEntrega = False
                    Exit Function
                End If

                btnAguarde.Text = "Aguarde, concluindo atualizacao..."
                Application.DoEvents()

                ' The two flags are set to 1 only after both tables were updated, so they mark a
                ' completed conversion.
                If DBUtil.QueryExecuteBD(Config.ConexaoDados, "UPDATE [Configurações Entrega] SET " & _
                                         "[Ja Converteu Taxa de Entrega em Quantidade] = 1, " & _
                                         "[Taxa de Entrega por Quantidade] = 1", False, True, False) = True Then
                    MontaMsgBoxLocal("Taxa de entrega convertida, confira no cadastro de clientes se " & _
                                                         "esta tudo OK !", 1, "Ferramentas.net")
                Else
                    ConverteTaxaEntrega = False
                    Exit Function
                End If

            End If

            ' Reached only when the fee was nonzero and every step succeeded; every early exit
            ' leaves the result False.
            ConverteTaxaEntrega = True
        Catch ex As Exception
            MsgBox(ex.Message)
        Finally
            ' Hides the progress button on every path. The cursor is not changed by these two
            ' routines.
            btnAguarde.Visible = False
        End Try

    End Function

    ''' <summary>
    ''' The inverse of ConverteTaxaEntrega: it multiplies the fees in Clientes and CEP by the
    ''' configured fee and clears both flags. Example: a stored 3 with a fee of 5 goes back to 15.
    ''' It follows the same confirm, backup, update and flag order.
    ''' </summary>
    Private Function DesconverteTaxaEntrega() As Boolean

        DesconverteTaxaEntrega = False

        Try

            If MontaMsgBoxLocal("Deseja desconverter a taxa de entrega ?", 5, "Ferramentas.net") = MsgBoxResult.No Then
                Exit Function
            End If

            If Config.Config_Entrega_Taxa = 0 Then
                MontaMsgBoxLocal("Erro, a taxa de entrega configurada não pode ser igual a zero !", 2, "Ferramentas.net")
                Exit Function
            Else
                'Não entrar em estado inconsistente
                If ComCLS.ProcuraCampoBD1("Ja Converteu Taxa de Entrega em Quantidade", Config.ConexaoDados, "SELECT [Ja Converteu Taxa de Entrega em Quantidade] FROM [Configurações Entrega]", False, True) = False Then
                    Exit Function
                Else
                    ' Here the second confirmation appears when the flag is already False, since
                    ' running twice would multiply the fees again.
                    If CBoolMister(ComCLS.Retorno1) = False Then
                        If MontaMsgBoxLocal("Tem certeza que realmente deseja desconverter, pois no banco de dados consta que ja foi desconvertido ?", 5, "Ferramentas.net") = MsgBoxResult.No Then
                            Exit Function
                        End If
                    End If
                End If

                btnAguarde.Visible = True
                Application.DoEvents()

                If BackupDataBase("Ajusta Taxa Desconverte") = False Then
                    MontaMsgBoxLocal("Erro ao fazer backup do banco MISTERCHEFNET !", 2, "Ferramentas.net")
                    Exit Function
                End If

                btnAguarde.Text = "Aguarde, atualizando clientes..."
                Application.DoEvents()

                ' A failure here leaves both tables and the flags unchanged, apart from the backup
                ' already taken.
                If DBUtil.QueryExecuteBD(Config.ConexaoDados, "UPDATE [Clientes] SET [Taxa Entrega] = ([Taxa Entrega] * " & crtNumero(Config.Config_Entrega_Taxa) & ")", False, True, False) = True Then
                    DesconverteTaxaEntrega = True
                Else
                    DesconverteTaxaEntrega = False
                    Exit Function
                End If

                btnAguarde.Text = "Aguarde, atualizando ruas e ceps..."
                Application.DoEvents()

                If DBUtil.QueryExecuteBD(Config.ConexaoDados, "UPDATE [CEP] SET [Taxa de Entrega] = ([Taxa de Entrega] * " & crtNumero(Config.Config_Entrega_Taxa) & ")", False, True, False) = True Then
                    DesconverteTaxaEntrega = True
                Else
                    DesconverteTaxaEntrega = False
                    Exit Function
                End If

                btnAguarde.Text = "Aguarde, concluindo atualizacao..."
                Application.DoEvents()

                ' The flags are cleared to 0 only after both multiplications succeeded.
                If DBUtil.QueryExecuteBD(Config.ConexaoDados, "UPDATE [Configurações Entrega] SET " & _
                                         "[Ja Converteu Taxa de Entrega em Quantidade] = 0, " & _
                                         "[Taxa de Entrega por Quantidade] = 0", False, True, False) = True Then
                    MontaMsgBoxLocal("Taxa de entrega desconvertida, confira no cadastro de clientes se " & _
                                                         "esta tudo OK !", 1, "Ferramentas.net")
                Else
                    DesconverteTaxaEntrega = False
                    Exit Function
                End If
            End If

            DesconverteTaxaEntrega = True
        Catch ex As Exception
            MsgBox(ex.Message)
        Finally
            btnAguarde.Visible = False
        End Try

    End Function

#End Region

End Class
