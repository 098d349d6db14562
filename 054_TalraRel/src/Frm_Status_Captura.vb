' Shows a grid of store status rows loaded from the Status_CE_Select stored procedure, refreshes
' that grid periodically and keeps a date-time label current. A caller invokes FrmLoad, which runs
' the first query and, only if it succeeds, starts Timer1 for grid refreshes and Timer2 for the
' clock. Each Timer1 tick runs FrmLoad again, which re-queries and rebinds the grid. The form
' refuses to close until FrmClose sets AllowClose, which also lets the Closing handler stop both
' timers.
Imports ClassesMisterChefNet
Imports ClassesMisterChefNet.Configuracoes
Imports DevExpress.XtraGrid
Imports DevExpress.XtraGrid.Views.Base
Imports DevExpress.XtraGrid.Views.Grid
Imports EmissorEletronico
Imports Util.Conversoes
Imports System.Drawing
Imports System.Data

Public Class Frm_Status_Captura
    Inherits DevExpress.XtraEditors.XtraForm

    ''' <summary>
    ''' Closing cancels every close attempt while this is False, and only FrmClose sets it, so the
    ''' Escape key and btnFim are the ways to close the form.
    ''' </summary>
    Public AllowClose As Boolean

#Region "LOAD"
    Private Sub FRM_Lista_Produtos_Load(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles MyBase.Load
        Try
            'Aplicando o Skin Padrão da MisterChef para a pasta
            DevExpress.Skins.SkinManager.Default.RegisterAssembly(GetType(DevExpress.UserSkins.FcamaraMisterChefSkindefault).Assembly)
        Catch ex As Exception

        End Try
    End Sub
#End Region

#Region "CARREGA"

#Region "FUNÇÃO FRMLOAD"
    
    ''' <summary>
    ''' Returns False without starting the timers if the first status query fails, so the caller can
    ''' avoid showing an empty form. Setting Enabled on timers that are already running leaves them
    ''' running.
    ''' </summary>
    Public Function FrmLoad() As Boolean

        FrmLoad = False

        Try

            If StatusCarrega() = False Then
                Exit Function
            End If

            Timer1.Enabled = True
            Timer2.Enabled = True

            FrmLoad = True

        Catch ex As Exception
            MsgBox(ex.Message)
        End Try

    End Function

#End Region


    Private Function StatusCarrega() As Boolean

        StatusCarrega = False

        Try

            Dim mTBS As System.Data.DataSet 
            ' The procedure receives the store setting ClasseFuncoesGerais.ConfigLoja as a numeric
            ' field and True as a boolean field. The function exits, leaving the grid's previous
            ' data in place, when the query call returns False.
            If (FuncoesDados.ComCLS.RetornaConsulta(mTBS, Config.ConexaoDados, "EXECUTE Status_CE_Select " & Converters.C_numCampo(ClasseFuncoesGerais.ConfigLoja, False) & "," & Converters.C_boolCampo(True, False), False, True)) = False = True Then
                Exit Function
            End If

            ' Only the first table of the result set is bound to the grid.
            gdcLojas.DataSource = mTBS.Tables(0)

            StatusCarrega = True

        Catch ex As Exception
            MsgBox(ex.Message)
        End Try

    End Function

#End Region

#Region "FORMATACAO CONDICIONAL"
    Private Sub ConditionsAdjustment()
        Try

            Dim FormatacaoCondicional As New StyleFormatCondition

            ' Rows whose Tempo is greater than 10 get a vertical red gradient across the whole
            ' row.
            FormatacaoCondicional = New StyleFormatCondition(DevExpress.XtraGrid.FormatConditionEnum.Greater, GridView2.Columns("Tempo"), 10, 10)
            FormatacaoCondicional.Appearance.BackColor = Color.Red
            FormatacaoCondicional.Appearance.BackColor2 = Color.IndianRed
            FormatacaoCondicional.Appearance.GradientMode = Drawing2D.LinearGradientMode.Vertical
            FormatacaoCondicional.ApplyToRow = True

            GridView2.FormatConditions.Add(FormatacaoCondicional)
            GridView2.RefreshData()

        Catch ex As Exception

        End Try
    End Sub
#End Region

#Region "KEYDOWN FORMS SHORTCUTS"
    Private Sub FRM_Lista_Produtos_KeyDown(ByVal sender As System.Object, ByVal e As System.Windows.Forms.KeyEventArgs) Handles MyBase.KeyDown
        Try

            'Fechando a Tela
            If e.KeyCode = Keys.Escape Then

                '######################## Botão Fecha ############################
                FrmClose()
                e.Handled = False
                '#################################################################

                Exit Sub
            End If

        Catch ex As Exception

        End Try
    End Sub
#End Region

#Region "ROTINA FRM CLOSE"

    Private Sub FrmClose()
        Try

            AllowClose = True
            Me.Close()

        Catch ex As Exception

        End Try
    End Sub

#End Region


#Region "TIMERS"
    ''' <summary>
    ''' Errors raised while loading are shown in a message box by StatusCarrega, so a query that
    ''' keeps failing shows that message again on each tick.
    ''' </summary>
    <System.Diagnostics.DebuggerStepThrough()> _
    Private Sub Timer1_Tick(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles Timer1.Tick
        Try

            FrmLoad()

        Catch ex As Exception

        End Try
    End Sub


    ''' <summary>
    ''' The timers are stopped only when the close is allowed, so a cancelled close leaves the
    ''' refreshes running.
    ''' </summary>
    Private Sub FRM_Vendas_Entrega_Mapa_Closing(ByVal sender As System.Object, ByVal e As System.ComponentModel.CancelEventArgs) Handles MyBase.Closing
        Try

            'Fechando a tela
            If AllowClose Then

                'Desativando os Timers
                Timer1.Enabled = False
                Timer2.Enabled = False

                e.Cancel = False
            Else
                e.Cancel = True
            End If

        Catch ex As Exception

        End Try
    End Sub

    ''' <summary>
    ''' Timer2 raises Elapsed, the System.Timers event. The label shows day/month/two-digit year and
    ''' 24-hour time.
    ''' </summary>
    Private Sub Timer2_Elapsed(ByVal sender As System.Object, ByVal e As System.Timers.ElapsedEventArgs) Handles Timer2.Elapsed
        Try

            txtHora.Text = Format(Now, "dd/MM/yy HH:mm")

        Catch ex As Exception

        End Try
    End Sub
#End Region

#Region "TOOLBARS"
    Private Sub btnFim_ItemClick(ByVal sender As System.Object, ByVal e As DevExpress.XtraBars.ItemClickEventArgs) Handles btnFim.ItemClick
        Try

            '######################## Botão Fecha ############################
            FrmClose()
            '#################################################################

        Catch ex As Exception

        End Try
    End Sub
#End Region


End Class
