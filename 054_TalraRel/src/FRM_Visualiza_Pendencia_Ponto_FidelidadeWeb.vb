' The form collects pending loyalty-point records from each cashier machine and shows them in a
' grid. On Load it turns on a timer and shows the wait label. The first tick turns the timer off
' and calls LoadFrm, which sets error-report context and runs CaixaExibe, closing the form if that
' returns False. CaixaExibe builds a fresh four-column table through PreparaDataset, reads the
' cashier list from the main database, queries each reachable cashier directly and adds one row
' per record returned there. The table is bound to the grid only when at least one row was added.
Imports ClassesMisterChefNet

Public Class FRM_Visualiza_Pendencia_Ponto_FidelidadeWeb

    ''' <summary>
    ''' Shared by PreparaDataset and CaixaExibe; both dsC and dtC are recreated on every CaixaExibe
    ''' call, and drC only holds the row currently being filled.
    ''' </summary>
    Dim dsC As DataSet
    Dim drC As DataRow
    Dim dtC As DataTable

#Region "Funções"

    Private Function LoadFrm() As Boolean

        Dim Ok As Boolean = False

        Try

            ' Set before the query runs, so any error reported through ClasseFuncoesGerais during
            ' loading carries this form and executable name.
            ClasseFuncoesGerais.FormularioProgramaErro = "Visualiza Pendencia Ponto Fidelidade Web"
            ClasseFuncoesGerais.ExeProgramaErro = "TalraRel"

            If CaixaExibe() = True Then
                Ok = True
            Else
                Ok = False
            End If

        Catch ex As Exception
            MsgBox(ex.Message)
        End Try

        Return Ok

    End Function
#End Region

#Region "Procedimentos"

    ''' <summary>
    ''' The columns get no DataType, so they take the DataColumn default of String. The table is not
    ''' attached to dsC here; CaixaExibe adds it only when rows were found.
    ''' </summary>
    Private Sub PreparaDataset()

        Try

            dtC = New DataTable
            dsC = New DataSet

            Dim dc As New DataColumn
            Dim dc1 As New DataColumn
            Dim dc2 As New DataColumn
            Dim dc4 As New DataColumn

            dsC.Tables.Clear()

            dtC.TableName = "Tabela"

            dc.ColumnName = "Caixa"
            dtC.Columns.Add(dc)

            dc1.ColumnName = "Operador"
            dtC.Columns.Add(dc1)

            dc2.ColumnName = "QuantidadePendente"
            dtC.Columns.Add(dc2)

            dc4.ColumnName = "DataProblema"
            dtC.Columns.Add(dc4)

        Catch ex As Exception
            ClasseFuncoesGerais.MontaMsgErro(ex.Message, True)
            ClasseFuncoesGerais.MontaInsertErro(ex.Message)
        End Try

    End Sub

    Private Function CaixaExibe() As Boolean

        Dim bRetorno As Boolean = False

        Try

            lblAguarde.Visible = True
            Cursor = Cursors.WaitCursor

            PreparaDataset()

            Dim Registro As Boolean = False

            Using dbc As New SqlClient.SqlConnection(ClassesMisterChefNet.Configuracoes.Config.ConexaoDados)
                Dim dbcmd As SqlClient.SqlCommand
                Dim sdrLeftData As SqlClient.SqlDataReader

                dbcmd = New SqlClient.SqlCommand("Execute CaixasemUso_Select ", dbc)
                dbc.Open()
                sdrLeftData = dbcmd.ExecuteReader()
                Using sdrLeftData

                    Dim strLinkedServidorCaixa As String

                    ' If the check against the main data server fails, the function returns False
                    ' from inside the Using blocks. Finally still hides the wait label, and the
                    ' timer handler then closes the form.
                    If ClassesMisterChefNet.BancoDados.Util.LinkedServer.linkedValida(ClassesMisterChefNet.Configuracoes.Config.ServidorDados, ClassesMisterChefNet.Configuracoes.Config.ConexaoDadosLocal) = False Then

                        Return False

                    End If

                    While sdrLeftData.Read()

                        ' Column 0 of each cashier row is combined with the local instance setting
                        ' to form the server address used both for the reachability test and for
                        ' the connection string below.
                        strLinkedServidorCaixa = ClassesMisterChefNet.Configuracoes.Config.TestarInstancia(ClassesMisterChefNet.Configuracoes.Config.InstanciaDadosLocal, sdrLeftData(0).ToString)

                        ' Cashiers that are unreachable, or whose linked-server check fails, are
                        ' skipped with no message, so the grid may list only some of them.
                        If (FuncoesDados.ComCLS.ConexaoRemotaPC(strLinkedServidorCaixa) = True) Then

                            If ClassesMisterChefNet.BancoDados.Util.LinkedServer.linkedValida(sdrLeftData(0), ClassesMisterChefNet.Configuracoes.Config.ConexaoDadosLocal) = False Then

                                Continue While

                            End If

                            ' Uses the cashier's server with the local user and password. Pooling
                            ' is off, so each per-cashier connection is really closed when the
                            ' Using block ends.
                            Using dbcCaixa As New SqlClient.SqlConnection("data source=" & strLinkedServidorCaixa & ";DataBase=" & ClassesMisterChefNet.Configuracoes.Config.BancoDados & ";UID=" & ClassesMisterChefNet.Configuracoes.Config.UsuarioDadosLocal & "; pwd=" & ClassesMisterChefNet.Configuracoes.Config.SenhaDadosLocal & ";Pooling = false;")
                                Dim dbcmdCaixa As SqlClient.SqlCommand
                                Dim dtrLeftData As SqlClient.SqlDataReader

                                dbcmdCaixa = New SqlClient.SqlCommand("Execute VisualizaPendenciaPontoCaixas @LojaId ", dbcCaixa)
                                ' Records are filtered by the store id configured for the loyalty
                                ' program.
                                dbcmdCaixa.Parameters.AddWithValue("@LojaId", ClassesMisterChefNet.Configuracoes.Config.Config_Fidelidade_LojaId)

                                dbcCaixa.Open()

                                dtrLeftData = dbcmdCaixa.ExecuteReader()

                                While dtrLeftData.Read()

                                    drC = dtC.NewRow

                                    drC("Caixa") = sdrLeftData(0)
                                    ' The cashier query is never read for an operator, so this
                                    ' column stays empty.
                                    drC("Operador") = ""
                                    drC("QuantidadePendente") = dtrLeftData("QuantidadePendente")
                                    drC("DataProblema") = dtrLeftData("DataProblema")
                                    dtC.Rows.Add(drC)

                                    Registro = True

                                End While

                                dbcCaixa.Close()
                            End Using

                        End If

                    End While
                End Using
            End Using

            ' With no rows the grid keeps whatever it was bound to before. bRetorno still becomes
            ' True, so the form stays open.
            If Registro Then

                dsC.Tables.Add(dtC)
                GridControl2.DataSource = dsC.Tables(0)

            End If

            bRetorno = True

        Catch ex As Exception
            ' GoTo Fim skips the assignment of True, so an exception makes the function return
            ' False and the timer handler closes the form.
            MsgBox(ex.Message)
            GoTo Fim
        Finally
            lblAguarde.Visible = False
            Cursor = Cursors.Default
        End Try

Fim:
        Return bRetorno

    End Function

#End Region

#Region "Eventos"

    Private Sub btnFim_ItemClick(ByVal sender As System.Object, ByVal e As DevExpress.XtraBars.ItemClickEventArgs) Handles btnFim.ItemClick

        Try
            FechaTela()
        Catch ex As Exception
        End Try

    End Sub

    Private Sub FRM_Bloqueio2_KeyDown(ByVal sender As Object, ByVal e As System.Windows.Forms.KeyEventArgs) Handles MyBase.KeyDown

        Try
            ' Escape closes the form from anywhere, because it is handled at form level.
            If e.KeyCode = Keys.Escape Then
                FechaTela()
                e.Handled = False
                Exit Sub
            End If
        Catch ex As Exception
        End Try

    End Sub

    Private Sub FechaTela()

        Try
            Me.Close()
        Catch ex As Exception
        End Try

    End Sub

    Private Sub GridView1_EndGrouping(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles GridView1.EndGrouping

        Try
            ' Keeps every group open after the user regroups the grid.
            GridView1.ExpandAllGroups()
        Catch ex As Exception
        End Try

    End Sub

    <System.Diagnostics.DebuggerStepThrough()> _
    Private Sub Timer1_Tick(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles Timer1.Tick

        Try

            ' The timer is turned off first so that the load runs only once. Doing the load in the
            ' tick lets the form appear with the wait label before the slow network queries start.
            Timer1.Enabled = False

            If LoadFrm() = False Then
                Me.Close()
            End If

        Catch ex As Exception
        End Try

    End Sub

    Private Sub FRM_Visualiza_Pendencia_Ponto_FidelidadeWeb_Load(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles MyBase.Load

        ' The skin assembly is registered before any other setup on the form.
        DevExpress.Skins.SkinManager.Default.RegisterAssembly(GetType(DevExpress.UserSkins.TaldaviaMisterChefSkindefault).Assembly)

        Try
            Timer1.Enabled = True

            lblAguarde.Visible = True

            ' Lets the wait label be painted before the timer's first tick starts the load.
            System.Windows.Forms.Application.DoEvents()

        Catch ex As Exception
        End Try

    End Sub

#End Region

End Class
