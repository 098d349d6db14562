' QWERTY touch-keyboard dialog that returns typed text through the shared VariavelInputPadrao. A
' timer polls the keyboard control for the prompts "Digite o texto" and "Digite o Nome do
' Cliente". Any non-empty text is stored and the form closes; an empty entry with Tag "Fim" closes
' it without a value. Closing is cancelled unless CloseFRM first set CloseAllowFRM, so every exit
' goes through CloseFRM. A separate function looks up an attendant's name by code through UsarCLS.
Imports System.ComponentModel
Public Class Frm_Teclado_Querty_Touch
    ''' <summary>
    ''' Stays False while the form is open, and only CloseFRM sets it True.
    ''' </summary>
    Private CloseAllowFRM As Boolean
    'Varivael carregada do Modulo Original
    Public OperacaoTeclado As String


    Private Sub Frm_Teclado_Touch_Load(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles MyBase.Load
        Try
            If Pageload() = False Then
                CloseFRM()
            End If
        Catch EX As Exception
        End Try
    End Sub

    Private Sub CloseFRM()
        Try
            ' Must be set before Close, otherwise the Closing handler cancels the close.
            CloseAllowFRM = True
            Me.Close()
        Catch ex As Exception
        End Try
    End Sub

    Private Function Pageload() As Boolean
        Pageload = False
        Try
            ' Reset on each load, so the window cannot be dismissed from the title bar.
            CloseAllowFRM = False
            Timer1.Enabled = True
            If TecladoQuerty1.Configura_Teclado(OperacaoTeclado) = False Then
                MontaMsgBox("Erro ao carregar teclado Touch!", 3, UsarCLS.paf_nome)
                CloseFRM()
                Exit Function
            Else
                ' Cleared only after the keyboard configured successfully.
                VariavelInputPadrao = Nothing
                Me.Text = ":: Teclado ::" & Space(150) & "Versão " & UsarCLS.ConfigVersao & "." & UsarCLS.ConfigRelease
            End If
            Pageload = True
        Catch EX As Exception
        End Try
    End Function

    Private Sub Timer1_Tick(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles Timer1.Tick
        Try
            Timer1.Enabled = False
            Select Case OperacaoTeclado
                ' Any other operation string falls through to Case Else, so the timer only re-arms
                ' and the form never closes by itself.
                Case "Digite o texto"
                    If TecladoQuerty1.ExibeValor <> "" Then
                        BotaoOK()
                        Exit Sub
                    Else
                        'Se apertar o botao Enter vazio ira sair sem valor
                        If TecladoQuerty1.Tag = "Fim" Then
                            TecladoQuerty1.Tag = Nothing
                            CloseFRM()
                            Exit Sub
                        End If
                    End If
                Case "Digite o Nome do Cliente"
                    If TecladoQuerty1.ExibeValor <> "" Then
                        BotaoOK()
                        Exit Sub
                    Else
                        'Se apertar o botao Enter vazio ira sair sem valor
                        If TecladoQuerty1.Tag = "Fim" Then
                            TecladoQuerty1.Tag = Nothing
                            CloseFRM()
                            Exit Sub
                        End If
                    End If
                Case Else
            End Select
            ' Not reached after BotaoOK or CloseFRM because of the Exit Sub calls, so a closed
            ' form stops polling.
            Timer1.Enabled = True
        Catch ex As Exception
            ' Re-armed on error, so polling continues after a failed tick.
            Timer1.Enabled = True
        End Try
    End Sub


    Private Sub BotaoOK()
        Dim Valor As String = ""
        Try
            Select Case OperacaoTeclado
                Case "Digite o texto"
                    ' No empty-text or zero check here: the text is returned exactly as displayed.
                    VariavelInputPadrao = TecladoQuerty1.ExibeValor
                    CloseFRM()
                Case "Digite o Nome do Cliente"
                    VariavelInputPadrao = TecladoQuerty1.ExibeValor
                    CloseFRM()
            End Select
        Catch ex As Exception
        End Try
    End Sub

    ''' <summary>
    ''' An empty code returns "". Otherwise Funcionario_Seleciona_Nome runs with the formatted code
    ''' and UsarCLS.ConfigLoja, and the function returns UsarCLS.Retorno1.
    ''' </summary>
    Private Function SelecionaAtendenteDigitado(ByVal CodigoAtendente As String) As String
        SelecionaAtendenteDigitado = ""
        UsarCLS.RotinaErro = "SelecionaAtendenteDigitado"
        Try
            'Carrega dados do atendente selecionado 
            If CodigoAtendente = "" Then
                SelecionaAtendenteDigitado = ""
                Exit Function
            End If
            Try
                UsarCLS.ProcuraCampos1("Nome Funcionário", ConexaoFuncoesDados, "Execute Funcionario_Seleciona_Nome " & Formata_Numerico_Dados(CodigoAtendente) & "," & Formata_Numerico_Dados(UsarCLS.ConfigLoja), False)
            Catch ex As Exception
                ' A failing lookup returns "" silently, without the message and log below.
                Exit Function
            End Try
            'Carrega Dados do Funcionario
            SelecionaAtendenteDigitado = UsarCLS.Retorno1
        Catch ex As Exception
            ' Errors outside the lookup are shown and recorded through UsarCLS.
            UsarCLS.MontaMsgErro(ex.Message, True)
            UsarCLS.MontaInsertErro(ex.Message)
        End Try

    End Function

    Private Sub Frm_Teclado_Touch_Closing(ByVal sender As Object, ByVal e As System.ComponentModel.CancelEventArgs) Handles MyBase.Closing
        Try
            'Block exit button and Alt+F4
            If CloseAllowFRM = True Then
                e.Cancel = False
            Else
                e.Cancel = True
            End If
        Catch ex As Exception
        End Try
    End Sub

End Class
