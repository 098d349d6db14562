''' <summary>
''' A form for picking a discount type. The constructor sizes it for touch or regular mode. On load
''' it resets the shared discount fields in UsarCLS and fills lstDesconto with two fixed entries and
''' the types returned by SelecionaTipoDesconto. When the user picks a row with Enter or the touch
''' select button, that row's values are copied into UsarCLS and the form closes. Escape or the
''' touch close button runs FrmClear again before closing, so a cancel leaves the shared fields as
''' reset rather than holding a choice.
''' </summary>
Public Class FRM_Desconto_Seleciona_Tipo
    Inherits DevExpress.XtraEditors.XtraForm
#Region " Windows Form Designer generated code "

    Public Sub New()
        MyBase.New()

        '  
        ' Required for Windows Form Designer support  
        '  
        InitializeComponent()

        'Add any initialization after the InitializeComponent() call  

        If FrmLayout() = False Then
            MsgBox("Erro ao carregar tela !", MsgBoxStyle.Exclamation, UsarCLS.paf_nome)
            Me.Close()
            Exit Sub
        End If

    End Sub

#End Region

#Region "FORMULARIO"
    Private Sub FRM_Observacao_Produto_Load(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles MyBase.Load
        Try
            ' A False from FrmLoad closes the form with no message here; FrmLoad shows a message
            ' only when an exception is caught.
            If FrmLoad() = False Then
                Me.Close()
                Exit Sub
            End If
        Catch ex As Exception
        End Try
    End Sub
    Private Function FrmLoad() As Boolean
        FrmLoad = False
        Try
            'CARREGAMENTOS GERAIS
            FrmClear()

            'CARREGA TIPOS DESCONTO PADRAO PARA AUTORIZAR DESCONTO
            If TipoDescontoCarrega(lstDesconto, 0, "X1", "DESCONTO PADRAO", 0, False) = False Then
                FrmLoad = False
                Exit Function
            End If
            If TipoDescontoCarrega(lstDesconto, 0, "X2", "DESCONTO CLIENTE", 0, False) = False Then
                FrmLoad = False
                Exit Function
            End If

            'SELECIONA TIPO DE DESCONTO DA INSENTIVADO
            If SelecionaTipoDesconto(UsarCLS.ConexaoDados, lstDesconto) = False Then
                FrmLoad = False
                Exit Function
            End If

            FrmLoad = True
        Catch ex As Exception
            MsgBox(ex.Message)
        End Try
    End Function

    Private Function FrmLayout() As Boolean

        FrmLayout = False

        Try

            If UsarCLS.UsandoTouch = True Then

                PbFim_Touch.Visible = True
                PbSeleciona_Touch.Visible = True

                Me.Size = New Size(624, 456)
                PanelControl2.Size = New Size(600, 408)

                ' In each mode, column 1 is kept narrower than the list: 330 of 367 in touch mode
                ' and 220 of 247 otherwise.
                lstDesconto.Columns(1).Width = 330
                lstDesconto.Size = New Size(367, 392)
                lstDesconto.Font = New Font("Arial", 17, FontStyle.Bold, GraphicsUnit.Point, CType(0, Byte))
                HbProduto.Size = New Size(365, 33)
                HbProduto.Font = New Font("Arial", 16, FontStyle.Bold, GraphicsUnit.Point, CType(0, Byte))

                Me.StartPosition = FormStartPosition.CenterScreen

                FrmLayout = True


            Else


                PbFim_Touch.Visible = False
                PbSeleciona_Touch.Visible = False

                Me.Size = New Size(288, 288)
                PanelControl2.Size = New Size(264, 240)

                lstDesconto.Columns(1).Width = 220
                lstDesconto.Size = New Size(247, 224)
                lstDesconto.Font = New Font("Arial", 10, FontStyle.Bold, GraphicsUnit.Point, CType(0, Byte))
                HbProduto.Size = New Size(245, 21)
                HbProduto.Font = New Font("Arial", 9.75!, FontStyle.Bold, GraphicsUnit.Point, CType(0, Byte))

                Me.StartPosition = FormStartPosition.CenterScreen

                FrmLayout = True

            End If


        Catch ex As Exception
            MsgBox(ex.Message)
        End Try

    End Function

    ''' <summary>
    ''' Runs both at load and on cancel, so values left from an earlier selection never survive into
    ''' this form's result.
    ''' </summary>
    Private Sub FrmClear()
        Try
            UsarCLS.EmBranco(UsarCLS.DescontoObtido)
            UsarCLS.EmBranco(UsarCLS.ExpliqueDesconto)
            UsarCLS.EmBranco(UsarCLS.CodigoDesconto)
            UsarCLS.EmBranco(UsarCLS.NomeDesconto)
            UsarCLS.EmBranco(UsarCLS.ValorDesconto)
            UsarCLS.ReaisDesconto = False
            UsarCLS.EmBranco(UsarCLS.ClienteDesconto)
            UsarCLS.EmBranco(UsarCLS.lojaClienteDesconto)
            UsarCLS.EmBranco(UsarCLS.ValidadorDesconto)
        Catch ex As Exception
        End Try
    End Sub

    Private Sub PbMenuFim_Click(ByVal sender As System.Object, ByVal e As System.EventArgs)
        Try
            FrmClose()
        Catch ex As Exception
        End Try
    End Sub

    Private Sub FRM_Observacao_Produto_KeyDown(ByVal sender As Object, ByVal e As System.Windows.Forms.KeyEventArgs) Handles MyBase.KeyDown
        Try
            If e.KeyCode = System.Windows.Forms.Keys.Escape Then
                FrmClose()
                e.Handled = False
                Exit Sub
            End If
        Catch ex As Exception
        End Try
    End Sub

    ''' <summary>
    ''' Clearing before closing is what tells a cancel apart from a choice, because FinalizaEscolha
    ''' closes without calling FrmClear.
    ''' </summary>
    Private Sub FrmClose()
        Try
            FrmClear()
            Me.Close()
        Catch ex As Exception
        End Try
    End Sub

    Private Sub ListViewObs_KeyDown(ByVal sender As Object, ByVal e As System.Windows.Forms.KeyEventArgs) Handles lstDesconto.KeyDown
        Try
            If e.KeyCode = System.Windows.Forms.Keys.Enter Then
                FinalizaEscolha()
                e.Handled = False
                Exit Sub
            End If
        Catch ex As Exception
        End Try
    End Sub

    ''' <summary>
    ''' Copies the first selected row into UsarCLS and closes the form. The return value is False on
    ''' every path, so callers cannot use it to detect success. If no row is selected, the loop
    ''' finishes and the form stays open.
    ''' </summary>
    Private Function FinalizaEscolha() As Boolean
        FinalizaEscolha = False

        Try

            ' With an empty list, nothing is copied and the shared fields keep the values set by
            ' FrmClear at load.
            If lstDesconto.Items.Count = 0 Then Exit Function

            Dim x As Integer
            For x = 0 To lstDesconto.Items.Count - 1
                If lstDesconto.Items(x).Selected = True Then
                    UsarCLS.CodigoDesconto = lstDesconto.Items(x).Text.ToString()
                    UsarCLS.NomeDesconto = lstDesconto.Items(x).SubItems(1).Text.ToString
                    UsarCLS.ValorDesconto = lstDesconto.Items(x).SubItems(2).Text.ToString

                    ' Column 3 acts as a flag. For example, a selected row whose fourth cell is
                    ' "X" sets ReaisDesconto to True, while any other text, blank included, sets
                    ' it to False. Each branch then closes the form.
                    If lstDesconto.Items(x).SubItems(3).Text.ToString = "X" Then
                        UsarCLS.ReaisDesconto = True
                        FinalizaEscolha = False
                        Me.Close()
                        Exit Function
                    Else
                        UsarCLS.ReaisDesconto = False
                        FinalizaEscolha = False
                        Me.Close()
                        Exit Function
                    End If
                End If
            Next x

        Catch ex As Exception
            MsgBox(ex.Message)
        End Try
    End Function

#End Region

#Region "TOUCH"

    Private Sub PbFim_Touch_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles PbFim_Touch.Click
        Try
            FrmClose()
        Catch ex As Exception
        End Try
    End Sub

    ''' <summary>
    ''' The touch select button goes through the same path as pressing Enter in the list.
    ''' </summary>
    Private Sub PbSeleciona_Touch_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles PbSeleciona_Touch.Click
        Try
            FinalizaEscolha()
        Catch ex As Exception

        End Try
    End Sub

#End Region

End Class
