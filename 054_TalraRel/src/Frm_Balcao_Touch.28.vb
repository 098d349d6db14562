' Lets the touch counter form switch to another sales screen and keeps the selected sector
' consistent across that switch. MudaOpTela drives FrmOutro, which opens the screen selector and
' reloads the form when the chosen screen differs. RecuperarSetorDistinct and RecuperarSetor save
' the global GlobaisSetores.SetorSelecionado into m_setorVenda before the selector runs, then
' restore it and repaint afterwards. ContaFechadaCancela reopens a closed table account and, under
' the restaurant ECF special regime, cancels its fiscal coupon and clears the printed-fiscal flag.
Imports ClassesMisterChefNet
Imports ClassesMisterChefNet.Configuracoes
Imports DevExpress.Utils
Imports DevExpress.XtraBars
Imports DevExpress.XtraEditors
Imports DevExpress.XtraEditors.Controls
Imports Fidelidade
Imports GestaoDeCaixa.Funcoes
Imports Stimulsoft.Controls
Imports System.Data.SqlClient
Imports System.Globalization
Imports System.Threading
Imports System.Math
Imports System.Drawing
Partial Public Class Frm_Balcao_Touch
    Inherits System.Windows.Forms.Form


#Region "Mudar Opções de Tela"

    Private Sub MudaOpTela(Optional ByVal PedeSetor As Boolean = False)
        Try
            TelaEvitaErro()
        Catch ex As Exception
        End Try
        Try
            Do
                ' FrmOutro runs once per pass. The loop repeats for as long as SeletorTeladenovo
                ' stays set, and each repeat first resets ComCLS.FrmVenda to frmCurrent.
                FrmOutro(PedeSetor)
                If Me.SeletorTeladenovo Then
                    FuncoesDados.ComCLS.FrmVenda = Me.frmCurrent
                    FuncoesDados.ComCLS.UsandoTouch = True
                End If
            Loop Until Me.SeletorTeladenovo = False
        Catch ex As Exception
        End Try
    End Sub

    Private Sub FrmOutro(Optional ByVal PedeSetor As Boolean = False)
        Try
            ' When the flag is set, this skips the selector and goes straight to loading. Because
            ' ftemp is then Nothing, any non-Nothing FrmVenda counts as a changed screen below.
            If Me.SeletorTeladenovo Then GoTo CarregaTela
            Dim ftemp As String = FuncoesDados.ComCLS.FrmVenda
            Me.frmCurrent = ftemp
            ' Saves the current global sector into m_setorVenda before the selector can overwrite
            ' it.
            RecuperarSetorDistinct(FuncoesDados.ComCLS.FrmVenda, False)
            If PedeSetor = False Then
                If ValidaEmDigitacao() Then
                    If FuncoesDados.TelaSeletorVenda(True, Me, False, Nothing) = True Then
                        ' If the same screen is chosen again, the form is not reloaded.
                        If ftemp = FuncoesDados.ComCLS.FrmVenda Then
                        Else
CarregaTela:
                            ' If the load fails, the timer is stopped, the screen name is cleared
                            ' and closing is allowed, so the form shuts instead of staying on a
                            ' half-loaded screen.
                            If Not Me.FrmLoad(False) Then
                                Me.Timer1.Enabled = False
                                FuncoesDados.ComCLS.FrmVenda = Nothing
                                Me.AllowClose2 = True
                                Me.Close()
                                Exit Sub
                            ElseIf ftemp <> FuncoesDados.ComCLS.FrmVenda And FuncoesDados.ComCLS.FrmVenda IsNot Nothing Then
                                RecuperarSetorDistinct(FuncoesDados.ComCLS.FrmVenda, False)
                            End If
                        End If
                    Else
                        ' When the selector is cancelled, the previous screen name is put back.
                        FuncoesDados.ComCLS.FrmVenda = ftemp
                    End If
                End If
            Else
                ' Clears the sector so the selector, opened with its third argument True, starts
                ' without one.
                GlobaisSetores.SetorSelecionado = Nothing
                If FuncoesDados.TelaSeletorVenda(True, Me, True, Nothing) = True Then
                    RecuperarSetorDistinct(FuncoesDados.ComCLS.FrmVenda, False)
                    If ftemp = FuncoesDados.ComCLS.FrmVenda Then
                    End If
                Else
                    FuncoesDados.ComCLS.FrmVenda = ftemp
                End If
            End If
            ' Puts the saved sector back into the global and repaints, which only happens for the
            ' screens handled by RecuperarSetor.
            RecuperarSetorDistinct(FuncoesDados.ComCLS.FrmVenda, True)
        Catch ex1 As Exception
            MsgBox(ex1.Message)
        End Try
    End Sub

    ''' <summary>
    ''' Six screen names use the save/restore in RecuperarSetor. "Entrega" always clears the sector.
    ''' Any other name, or Nothing, sets the global from m_setorVenda, and this happens even on the
    ''' save call.
    ''' </summary>
    Private Sub RecuperarSetorDistinct(ByVal tela As String, ByVal recSetor As Boolean)
        If tela IsNot Nothing Then
            Select Case tela
                Case "Balcão"
                    Me.RecuperarSetor(recSetor)
                Case "Balcão Touch"
                    Me.RecuperarSetor(recSetor)
                Case "Contingência"
                    Me.RecuperarSetor(recSetor)
                Case "Contingência Touch"
                    Me.RecuperarSetor(recSetor)
                Case "Cartão"
                    Me.RecuperarSetor(recSetor)
                Case "Mesa"
                    Me.RecuperarSetor(recSetor)
                Case "Entrega"
                    GlobaisSetores.SetorSelecionado = Nothing
                Case Else
                    GlobaisSetores.SetorSelecionado = m_setorVenda
            End Select
        Else
            GlobaisSetores.SetorSelecionado = m_setorVenda
        End If
    End Sub

    Private Sub LimpaSetor()
        GlobaisSetores.SetorSelecionado = Nothing
    End Sub

    ''' <summary>
    ''' With recSetor False, the global is copied into m_setorVenda. With True, it is copied back
    ''' and the screen repainted, but only if a sector was saved.
    ''' </summary>
    Private Sub RecuperarSetor(ByVal recSetor As Boolean)
        If Not recSetor Then
            m_setorVenda = GlobaisSetores.SetorSelecionado
        Else
            If m_setorVenda IsNot Nothing Then
                GlobaisSetores.SetorSelecionado = m_setorVenda
                Me.PintaTela()
            End If
        End If
    End Sub


    Private Function ContaFechadaCancela() As Boolean
        Dim res As Boolean = False
        Try
            ' Only a closed account can be reopened and have its coupon cancelled.
            If Not NumeroClosed Then
                MsgBox("A conta não está fechada !", MsgBoxStyle.Exclamation, paf_nome)
                Exit Function
            End If
            ' The account is reopened before the ECF step. If a later step fails, the function
            ' returns False with the account already reopened.
            If FuncoesDados.ContaFechadaReabre(Me.txtMesa.Text) = True Then
                NumeroClosed = False
            Else
                Return False
            End If
            If FuncoesDados.ComCLS.UsandoECF Then
                If Config_Perifericos_ECF_Restaurante And Config_Vendas_Regime_Especial Then
                    Dim result As Boolean = FuncoesDados.UsarECF.CancelaCupomRestauranteECF(Config_Perifericos_Modelo_ECF, Me.txtMesa.Text, FuncoesDados.ComCLS.comTempECF, ClassesMisterChefNet.Configuracoes.Config.ConexaoDados, ClassesMisterChefNet.Configuracoes.Config.ConexaoDadosLocal)
                    If result = False Then
                        MsgBox("Erro ao cancelar cupom no ECF !", MsgBoxStyle.Critical, paf_nome)
                        Exit Function
                    End If
                    Dim numMesa As Long
                    ' Parsing the table number as a Long means only a numeric value is joined into
                    ' the UPDATE text. For example, "12" gives "WHERE [Mesa] = 12".
                    If Not Long.TryParse(Me.txtMesa.Text, numMesa) Then
                        MsgBox("Erro ao cancelar cupom no ECF !", MsgBoxStyle.Critical, paf_nome)
                        Exit Function
                    End If
                    Dim result2 As Boolean = ClassesMisterChefNet.ClasseFuncoesGerais.InserirAtualizaRegistro(ClassesMisterChefNet.Configuracoes.Config.ConexaoDados, "UPDATE Movimentação SET [Impresso Fiscal] = 0 WHERE [Mesa] = " & numMesa.ToString(CultureInfo.InvariantCulture), False)
                    If result2 = False Then
                        MsgBox("Erro ao cancelar cupom no ECF !", MsgBoxStyle.Critical, paf_nome)
                        Exit Function
                    End If
                End If
            End If
            Return True


        Catch ex As Exception
            MsgBox(ex.Message)
        End Try
        ' Reached only after an exception, so it returns False.
        Return res
    End Function


#End Region

End Class
