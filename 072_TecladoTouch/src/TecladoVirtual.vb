Public Class TecladoVirtual
    ''' <summary>
    ''' 256 is 2^8, one slot for each left/right choice over eight presses. After eight presses, bit
    ''' k of the index picks the digit of press k: 0 takes the left, 1 the right. For example, entry
    ''' 5 (binary 101) takes the right digit on presses 0 and 2.
    ''' </summary>
    Private senhas(255) As String 'vetor para armazenar a senha digitada
    Private teclas As Integer = 0 'contador de teclas pressionadas
    Private ok As Boolean = False
    Private fim As Boolean = False

    ''' <summary>
    ''' The host gets the array itself, so limpa and later presses change what it sees.
    ''' </summary>
    Public Function getSenhas() As String()
        Return senhas
    End Function

    Public Function getOk() As Boolean
        Return ok
    End Function

    Public Function getFim() As Boolean
        Return fim
    End Function

    Private Sub TecladoVirtual_Load(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles MyBase.Load
        ' limpa runs first to wipe the designer text of the password box before the digits are
        ' shuffled.
        limpa()
        aleatorio()
    End Sub

    Private Sub aleatorio() 'rotina que gera numeros aleatorios para o teclas
        Try
            Dim teclas(2) As String 'Primeiro Item = Numero Concatenado /// Segundo Item = LocalBtn /// Terceiro Item = Numero Separado por OU
            Dim i As Integer = 0
            Dim posicaoLocal As String = ""
            Dim posicaoNumero As String = ""

            Dim rnd As New Random()

            Dim locais As New ArrayList
            Dim numeros As New ArrayList

            For i = 0 To 4 'Enche vetor com valores iniciais de locais
                locais.Add(i)
            Next

            For i = 0 To 9
                numeros.Add(i)
            Next

            ' The bound is read once, so there are ten draws while the list shrinks. Every second
            ' digit drawn closes a pair and gives it to a button not yet used.
            For i = 0 To numeros.Count - 1
                Dim valor As Integer = rnd.Next(0, numeros.Count) 'sorteia numero
                posicaoNumero = valor.ToString
                teclas(0) &= numeros.Item(posicaoNumero) 'Concatena Numeros 
                numeros.RemoveAt(posicaoNumero) 'Remove Numero p/ que não sorteie 2x

                If teclas(0).Length = 2 Then 'Se Tiver 2 Dígitos, Sorteia Local

                    valor = rnd.Next(0, locais.Count) 'sorteia local
                    posicaoLocal = valor.ToString
                    teclas(1) = locais.Item(posicaoLocal) 'Monta o Local

                    teclas(2) = Mid(teclas(0), 1, 1) & "  ou  " & Mid(teclas(0), 2, 1) 'Separa Numeros por ou

                    teclas(0) = Mid(teclas(0), 1, 1) & Space(12) & Mid(teclas(0), 2, 1) 'Separa Numeros Concatenados

                    Select Case teclas(1) 'Verifica de qual Botão Pertence e Atribui Tag e Label

                        Case 0
                            btn1.Tag = teclas(0)
                            lbl1.Text = teclas(2)

                        Case 1
                            btn2.Tag = teclas(0)
                            lbl2.Text = teclas(2)

                        Case 2
                            btn3.Tag = teclas(0)
                            lbl3.Text = teclas(2)

                        Case 3
                            btn4.Tag = teclas(0)
                            lbl4.Text = teclas(2)

                        Case 4
                            btn5.Tag = teclas(0)
                            lbl5.Text = teclas(2)

                    End Select

                    locais.RemoveAt(posicaoLocal) 'Remove Local para não sorteiar 2x

                    teclas(0) = ""
                    teclas(2) = ""

                End If

            Next

        Catch ex As Exception

            MsgBox(ex.Message)

        End Try
    End Sub

    ''' <summary>
    ''' Enter fires when the button gains focus, not on a click. foco takes the focus back so the
    ''' next press fires again.
    ''' </summary>
    Private Sub btn1_Enter(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles btn1.Enter 'fluxo /// aperta botão 1
        pressiona(btn1.Tag)
    End Sub

    Private Sub btn2_Enter(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles btn2.Enter 'fluxo /// aperta botão 2
        pressiona(btn2.Tag)
    End Sub

    Private Sub btn3_Enter(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles btn3.Enter 'fluxo /// aperta botão 3
        pressiona(btn3.Tag)
    End Sub

    Private Sub btn4_Enter(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles btn4.Enter 'fluxo /// aperta botão 4
        pressiona(btn4.Tag)
    End Sub

    Private Sub btn5_Enter(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles btn5.Enter 'fluxo /// aperta botão 5
        pressiona(btn5.Tag)
    End Sub

    Private Sub pressiona(ByVal numero As String) 'rotina que acha que senha correspondente da tecla pressionada
        Try
            Dim j, i As Integer
            Dim esquerda As Boolean

            ' Presses after the eighth are ignored, because the 256 slots only cover eight
            ' choices. The focus is still moved away from the button.
            If teclas < 8 Then

                ' The tag holds the two digits with twelve spaces between them, so stripping the
                ' spaces leaves exactly two characters.
                numero = Replace(numero, Space(1), "")  'remove espaço

                j = 0 'initialize
                i = 0 'initialize

                esquerda = True 'primeiro numero digitado é sempre o numero da esquerda

                ' The left/right choice alternates in blocks of 2^teclas. The first press
                ' alternates every entry, the second every two, the eighth every 128.
                Dim divisor As Integer = CInt(Math.Pow(2, teclas)) 'incrementa divisor para 2 ^ teclas

                For j = 0 To senhas.Length - 1

                    If esquerda Then
                        senhas(j) &= Mid(numero, 1, 1)
                        i += 1
                    Else
                        senhas(j) &= Mid(numero, 2, 1)
                        i -= 1
                    End If

                    ' i climbs to divisor on left digits and falls back to 0 on right digits, so
                    ' each boundary flips the side.
                    If (i = divisor) Or (i = 0) Then
                        If esquerda Then
                            esquerda = False
                        Else
                            esquerda = True
                        End If
                    End If
                Next

                incrementa() 'incrementa o contador de teclas
            End If

            foco()

        Catch ex As Exception

            MsgBox(ex.Message)

        End Try
    End Sub

    Private Sub incrementa() 'incrementa o contador de teclas
        teclas += 1
        Me.txtSenha.Text &= "*"
    End Sub

    Private Sub btnok_Enter(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles btnOk.Enter
        confirma()
    End Sub

    Private Sub confirma() 'confirma o final de entrada dos dados 
        If teclas < 8 Then
            MsgBox("Senha incompleta!", MsgBoxStyle.Exclamation)  'informa que senha e incompleta
            foco()
        Else
            ok = True
        End If
    End Sub

    Private Sub btnlimpar_Enter(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles btnLimpar.Enter
        limpa()
    End Sub

    ''' <summary>
    ''' ok and fim are left as they are.
    ''' </summary>
    Private Sub limpa()  'limpa senha digitada atè o momento
        Array.Clear(senhas, 0, senhas.Length)
        teclas = 0
        txtSenha.Text = ""
        foco()
    End Sub

    Private Sub btnfim_Enter(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles btnFim.Enter
        fim = True
    End Sub

    Private Sub foco()  'mantem o foco no campo senha - ele é que e lido pela chamada da classe
        txtSenha.Focus()
        txtSenha.SelectionStart = txtSenha.TextLength
        txtSenha.SelectionLength = 0
    End Sub

End Class
