' Loads the TEF configuration rows into the TEF combo box, closes the form only after the user
' confirms, and checks that the serial ports chosen for the four peripherals are all different.
' Closing depends on the pode_fechar flag: fecha sets it after confirmation, and the Closing
' handler cancels every close attempt while it is still unset. ValidarPortasSerias calls
' SetMensagemSeriasIguais on the first clash it finds, which reports the error and moves the user
' to the peripherals tab.
Imports ClassesSelleRioNet.Configuracoes

Partial Public Class FRM_Configuracoes_Geral
    Inherits DevExpress.XtraEditors.XtraForm

    ''' <summary>
    ''' Maps each row returned by Configuracoes_Tef_Seleciona to a ConfiguracoesTefDll object and
    ''' puts all of them in the combo. It then selects the flagged object, or the first item when no
    ''' row is flagged.
    ''' </summary>
    Private Sub CarregaConfiguracoesTef()
        Dim Dados As DataTable = Modulo.ComCLS.GetDataTable(Modulo.redeConfig, "Execute Configuracoes_Tef_Seleciona", True)
        Me.cboTipoTef.Items.Clear()
        Dim TefSelecionado As ClassesSelleRioNet.ConfiguracoesTefDll = Nothing
        Dim ConfigTef As New List(Of ClassesSelleRioNet.ConfiguracoesTefDll)
        ' A DBNull in the Id, NumeroVias or boolean columns makes Convert throw, which stops the
        ' whole load.
        For Each linha As DataRow In Dados.Rows
            Dim _NumVias As New ClassesSelleRioNet.ConfiguracoesTefDll
            With _NumVias
                .Id = Convert.ToInt32(linha("Id"))
                .NomeTef = Convert.ToString(linha("NomeTef"))
                .CodigoLoja = Convert.ToString(linha("CodigoLoja"))
                .Servidor = Convert.ToString(linha("Servidor"))
                .NumeroTerminal = Convert.ToString(linha("NumeroTerminal"))
                .NumeroVias = Convert.ToInt32(linha("NumeroVias"))
                .TefSelecionado = Convert.ToBoolean(linha("TefSelecionado"))
                .Porta = Convert.ToString(linha("Porta"))
                .Estabelecimento = Convert.ToString(linha("Estabelecimento"))
                .Protocolo = Convert.ToString(linha("Protocolo"))
                .HabilitarCieloPremia = Convert.ToBoolean(linha("HabilitarCieloPremia"))
                .PermitirCreditoParcelado = Convert.ToBoolean(linha("PermitirCreditoParcelado"))
            End With
            ConfigTef.Add(_NumVias)
        Next
        Me.cboTipoTef.Items.AddRange(ConfigTef.ToArray)
        ' If several rows are flagged, the first one in query order wins. For example, if rows 1
        ' and 3 are flagged, row 1 is selected.
        TefSelecionado = ConfigTef.Where(Function(x) x.TefSelecionado = True).FirstOrDefault
        If TefSelecionado Is Nothing Then
            Me.cboTipoTef.SelectedIndex = 0
        Else
            ' This is the same instance that AddRange added, so the combo can find it among its
            ' items.
            Me.cboTipoTef.SelectedItem = TefSelecionado
        End If

    End Sub


    Private Sub PowerButtonFim_Click(sender As Object, e As System.EventArgs)
        fecha()
    End Sub

    Private Sub fecha()
        Try
            ' Nothing happens unless the user answers Yes. Choosing No leaves the driver open and
            ' the form open.
            If MsgBox("Encerrar esta tela ?", MsgBoxStyle.Question + MsgBoxStyle.YesNo, Config.paf_nome) = MsgBoxResult.Yes Then
                If ecf_Drive = True Then        'o sistema subiu o drive?
                    Modulo.ComECF.FechaDriverECF(Me.cbPerifericos_Modelo_ECF.Text)
                End If
                ' This must be set before Close, because the Closing handler cancels any close
                ' while the flag is False.
                pode_fechar = True
                Me.Close()
            End If


        Catch ex As Exception
            MsgBox(ex.Message)
        End Try

    End Sub

    ''' <summary>
    ''' This handler runs for every close path, including the window's close button, so only fecha
    ''' can actually close the form.
    ''' </summary>
    Private Sub FRM_Configuracoes_Geral_Closing(ByVal sender As Object, ByVal e As System.ComponentModel.CancelEventArgs) Handles Me.Closing
        If pode_fechar = True Then
            e.Cancel = False
        Else
            e.Cancel = True
        End If

    End Sub

    Private Sub PBMenuGravar_Click(sender As Object, e As System.EventArgs)
        atualiza()
    End Sub

    ''' <summary>
    ''' Shows the error with the two peripheral names, switches to the peripherals tab, and hands
    ''' the combo that caused the clash to Modulo.LimpaeFoco.
    ''' </summary>
    Private Sub SetMensagemSeriasIguais(ByRef comboBox As Stimulsoft.Controls.StiComboBox, serial1 As String, serial2 As String)
        MessageBox.Show(Me, String.Format("As portas seriais da {0} e {1} não podem ser iguais.", serial1, serial2), Config.paf_aplicativo, MessageBoxButtons.OK, MessageBoxIcon.Error)
        Me.TabPage_Config_Perifericos.TabControl.SelectedTabPage = Me.TabPage_Config_Perifericos
        Modulo.LimpaeFoco(comboBox, False)
    End Sub

    ''' <summary>
    ''' Compares all six pairs among the ECF, Display Torre, Pin-Pad Pendura and Balança ports by
    ''' their text, and stops at the first match. For example, ECF "COM1" with Balança "COM1" fails
    ''' the third check, and the Balança combo is reported.
    ''' </summary>
    Private Function ValidarPortasSerias() As Boolean
        With Me

            If .cbPerifericos_Serial_ECF.Text = .cbPerifericos_Serial_Display_Torre.Text Then
                SetMensagemSeriasIguais(.cbPerifericos_Serial_Display_Torre, "ECF", "Display Torre")
                Return False
            End If

            If .cbPerifericos_Serial_ECF.Text = .cbPerifericos_Serial_PinPad_Pendura.Text Then
                SetMensagemSeriasIguais(.cbPerifericos_Serial_PinPad_Pendura, "ECF", "Pin-Pad Pendura")
                Return False
            End If

            If .cbPerifericos_Serial_ECF.Text = .cbPerifericos_Balanca_Serial.Text Then
                SetMensagemSeriasIguais(.cbPerifericos_Balanca_Serial, "ECF", "Balança")
                Return False
            End If

            If .cbPerifericos_Serial_PinPad_Pendura.Text = .cbPerifericos_Serial_Display_Torre.Text Then
                SetMensagemSeriasIguais(.cbPerifericos_Serial_Display_Torre, "Pin-Pad Pendura", "Display Torre")
                Return False
            End If

            If .cbPerifericos_Balanca_Serial.Text = .cbPerifericos_Serial_PinPad_Pendura.Text Then
                SetMensagemSeriasIguais(.cbPerifericos_Serial_PinPad_Pendura, "Balança", "Pin-Pad Pendura")
                Return False
            End If

            If .cbPerifericos_Serial_Display_Torre.Text = .cbPerifericos_Balanca_Serial.Text Then
                SetMensagemSeriasIguais(.cbPerifericos_Balanca_Serial, "Display Torre", "Balança")
                Return False
            End If

        End With
        ' This is reached only when no two of the four texts are equal.
        Return True
    End Function

End Class
