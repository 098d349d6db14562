' Lets the operator pick a discount type from a list and hands the choice back through shared
' fields on ComCLS, which the caller reads once this form closes. The constructor sizes the form
' for touch or normal screens, then Load clears those shared fields and fills lstDesconto with two
' fixed entries (X1, X2) followed by the types read through Config.ConexaoDados. Enter or the
' touch select button copies the selected row into ComCLS and closes. Esc or the touch exit button
' clears the fields first, so a cancel leaves no choice behind. The zero button closes with code
' "ZR" and zeroed amounts instead.
Imports ClassesMisterChefNet.Configuracoes

Public Class FRM_Desconto_Seleciona_Tipo

    ''' <summary>
    ''' Layout runs here, before Load, so column widths and fonts are already set when the list is
    ''' filled; if FrmLayout returns False the form shows a message and closes.
    ''' </summary>
    Public Sub New()

        InitializeComponent()

        If Not FrmLayout() Then
            MsgBox("Erro ao carregar tela !", MsgBoxStyle.Exclamation, Config.paf_nome)
            Me.Close()
            Exit Sub
        End If

    End Sub

    ''' <summary>
    ''' A False from FrmLoad closes the form without a message of its own; FrmLoad itself shows one
    ''' only when an exception is raised.
    ''' </summary>
    Private Sub FRM_Observacao_Produto_Load(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles MyBase.Load

        Try

            If Not FrmLoad() Then

                Me.Close()

                Exit Sub

            End If

        Catch ex As Exception

        End Try

    End Sub

    ''' <summary>
    ''' Order matters: FrmClear runs first so nothing from an earlier use of this form survives,
    ''' then the two fixed entries go in before the types loaded from the data connection. Any step
    ''' that returns False stops the load, and the method returns False.
    ''' </summary>
    Private Function FrmLoad() As Boolean

        FrmLoad = False

        Try

            'limpa formulario pela primeira vez
            FrmClear()

            If Not TipoDescontoCarrega(lstDesconto, 0, "X1", "DESCONTO PADRAO", CStr(0), False) Then
                FrmLoad = False
                Exit Function
            End If

            If Not TipoDescontoCarrega(lstDesconto, 0, "X2", "DESCONTO CLIENTE", CStr(0), False) Then
                FrmLoad = False
                Exit Function
            End If

            If Not SelecionaTipoDesconto(Config.ConexaoDados, lstDesconto) Then
                FrmLoad = False
                Exit Function
            End If

            FrmLoad = True

        Catch ex As Exception
            MsgBox(ex.Message)
        End Try

        Return FrmLoad

    End Function

    ''' <summary>
    ''' Both branches set the result to True, so False comes back only when an exception is raised.
    ''' Touch mode shows the touch buttons and enlarges everything, for example column 1 is 330 wide
    ''' instead of 220.
    ''' </summary>
    Private Function FrmLayout() As Boolean

        FrmLayout = False

        Try

            If ComCLS.UsandoTouch Then

                btnFim_Touch.Visible = True
                btnSeleciona_Touch.Visible = True
                Me.Size = New System.Drawing.Size(624, 456)
                PanelControl2.Size = New Size(600, 408)
                lstDesconto.Columns(1).Width = 330
                lstDesconto.Size = New Size(367, 392)
                lstDesconto.Font = New Font("Arial", 17, FontStyle.Bold, GraphicsUnit.Point, Byte.MinValue)
                lblHeaderProduto.Size = New Size(365, 33)
                lblHeaderProduto.Font = New Font("Arial", 16, FontStyle.Bold, GraphicsUnit.Point, Byte.MinValue)
                Me.StartPosition = System.Windows.Forms.FormStartPosition.CenterScreen
                FrmLayout = True
                Exit Function

            Else

                btnFim_Touch.Visible = False
                btnSeleciona_Touch.Visible = False
                Me.Size = New System.Drawing.Size(288, 288)
                PanelControl2.Size = New Size(264, 240)
                lstDesconto.Columns(1).Width = 220
                lstDesconto.Size = New Size(247, 224)
                lstDesconto.Font = New Font("Arial", 10, FontStyle.Bold, GraphicsUnit.Point, Byte.MinValue)
                lblHeaderProduto.Size = New Size(245, 21)
                lblHeaderProduto.Font = New Font("Arial", 9.75, FontStyle.Bold, GraphicsUnit.Point, Byte.MinValue)
                Me.StartPosition = System.Windows.Forms.FormStartPosition.CenterScreen

                FrmLayout = True

            End If

        Catch ex As Exception
            MsgBox(ex.Message)
        End Try

    End Function

    ''' <summary>
    ''' These are the fields FinalizaEscolha and btnZeraDesconto_Click fill for the caller.
    ''' Resetting them here means a cancel reports no choice. Errors are swallowed, so a failed
    ''' reset goes unnoticed.
    ''' </summary>
    Private Sub FrmClear()

        Try

            ComCLS.DescontoObtido = 0
            ComCLS.DescontoNormal = 0
            ComCLS.EmBranco(ComCLS.ExpliqueDesconto)
            ComCLS.EmBranco(ComCLS.CodigoDesconto)
            ComCLS.EmBranco(ComCLS.NomeDesconto)
            ComCLS.EmBranco(ComCLS.ValorDesconto)
            ComCLS.ReaisDesconto = False
            ComCLS.EmBranco(ComCLS.ClienteDesconto)
            ComCLS.EmBranco(ComCLS.lojaClienteDesconto)
            ComCLS.EmBranco(ComCLS.ValidadorDesconto)

        Catch ex As Exception
        End Try

    End Sub

    Private Sub PbMenuFim_Click(ByVal sender As System.Object, ByVal e As System.EventArgs)

        Try

            FrmClose()

        Catch ex As Exception

        End Try


    End Sub

    ''' <summary>
    ''' Esc goes through FrmClose, so the shared fields are cleared before the form closes.
    ''' </summary>
    Private Sub FRM_Observacao_Produto_KeyDown(ByVal sender As System.Object, ByVal e As System.Windows.Forms.KeyEventArgs) Handles Me.KeyDown

        Try

            If e.KeyCode = Keys.Escape Then 'ESC
                FrmClose()
                e.Handled = False
                Exit Sub
            End If

        Catch ex As Exception

        End Try

    End Sub

    Private Sub FrmClose()

        Try

            FrmClear()

            Me.Close()

        Catch ex As Exception

        End Try

    End Sub

    ''' <summary>
    ''' Enter in the list commits the highlighted row the same way the touch select button does.
    ''' </summary>
    Private Sub ListViewObs_KeyDown(ByVal sender As System.Object, ByVal e As System.Windows.Forms.KeyEventArgs) Handles lstDesconto.KeyDown

        Try

            If e.KeyCode = Keys.Enter Then 'ENTER ACIONA SELECIONAR
                FinalizaEscolha()
                e.Handled = False
                Exit Sub
            End If

        Catch ex As Exception

        End Try

    End Sub

    ''' <summary>
    ''' The loop takes the first selected row and stops there. On an empty list or with no selection
    ''' it does nothing and the form stays open. The result is always False, so callers learn of a
    ''' choice only through the ComCLS fields and the form closing. Column mapping: item text is the
    ''' code, sub-item 1 the name, 2 the value, 3 the currency flag. A row with fewer than four
    ''' sub-items raises an exception, which shows its message and leaves the form open.
    ''' </summary>
    Private Function FinalizaEscolha() As Boolean

        FinalizaEscolha = False

        Try

            Dim b As Integer

            If lstDesconto.Items.Count = 0 Then Exit Function

            For b = 0 To lstDesconto.Items.Count - 1

                ' verifica qual o escolhido
                If lstDesconto.Items.Item(b).Selected Then
                    ComCLS.CodigoDesconto = lstDesconto.Items.Item(b).Text.ToString()
                    ComCLS.NomeDesconto = lstDesconto.Items.Item(b).SubItems(1).Text.ToString()
                    ComCLS.ValorDesconto = lstDesconto.Items.Item(b).SubItems(2).Text.ToString()

                    'verifica se o desconto é em valor Reais ou em porcentagem (melhorar)
                    If lstDesconto.Items.Item(b).SubItems(3).Text.ToString() = "X" Then
                        ComCLS.ReaisDesconto = True
                        FinalizaEscolha = False
                        Me.Close()
                        Exit Function
                    Else
                        ComCLS.ReaisDesconto = False
                    End If

                    FinalizaEscolha = False
                    Me.Close()
                    Exit Function
                End If
            Next

        Catch ex As Exception
            MsgBox(ex.Message)
        End Try

    End Function

    Private Sub btnFim_Touch_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles btnFim_Touch.Click

        Try

            FrmClose()

        Catch ex As Exception

        End Try

    End Sub

    ''' <summary>
    ''' Same path as pressing Enter in the list.
    ''' </summary>
    Private Sub btnSeleciona_Touch_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles btnSeleciona_Touch.Click

        Try

            FinalizaEscolha()

        Catch ex As Exception

        End Try

    End Sub

    ''' <summary>
    ''' Unlike a cancel, this path does not call FrmClear, so the name, value and client fields keep
    ''' whatever they held, normally blank from FrmLoad. The caller tells this case apart by the
    ''' code "ZR". Errors here are written to the log instead of being shown.
    ''' </summary>
    Private Sub btnZeraDesconto_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles btnZeraDesconto.Click

        Try

            ComCLS.DescontoObtido = CDec(FormataPreco(CStr(0)))
            ComCLS.DescontoNormal = CDec(FormataPreco(CStr(0)))
            ComCLS.ExpliqueDesconto = ""
            ComCLS.CodigoDesconto = "ZR"

            Me.Close()

        Catch ex As Exception
            'Grava log
            ComCLS.cErro.GravaLogErro(ex, Nothing, "Erro ocorrido ao zerar o desconto", True)
        End Try

    End Sub


End Class
