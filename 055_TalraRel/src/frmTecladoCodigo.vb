' Shows a touch keypad for entering a code, opens the data connections on load, and polls the
' keypad with a timer. When the keypad reports OK, the form hides itself and asks for passwords in
' a modal dialog. It then passes the code, the comma-joined passwords and the stored screen,
' opening and access values to FuncoesDados.sistemaAbertura. On success it sets the shared
' AcessoPermitido flag and closes; otherwise it clears the keypad and shows itself again.
Imports System.Windows.Forms
Imports TecladoTouch.TecladoCodigo

Public Class frmTecladoCodigo
    Inherits System.Windows.Forms.Form

    Public Sub New()
        MyBase.New()

        'This call is required by the Windows Form Designer.
        InitializeComponent()

    End Sub

    ''' <summary>
    ''' Set through setAbertura before the check runs; it is passed unchanged to sistemaAbertura.
    ''' </summary>
    Private abertura As Boolean

    Private tela, acesso As String

    Public Sub setAbertura(ByVal abertura As Boolean)
        Me.abertura = abertura
    End Sub

    Public Sub setTela(ByVal tela As String)
        Me.tela = tela
    End Sub

    Public Sub setAcesso(ByVal acesso As String)
        Me.acesso = acesso
    End Sub

    Private Sub frmTecladoCodigo_Load(ByVal sender As Object, ByVal e As System.EventArgs) Handles MyBase.Load
        abre()
    End Sub

    Private Sub abre()
        Me.Text = FuncoesDados.UsarCLS.textoVersao(Me.Text, 42)
        FuncoesDados.localConexao()
        FuncoesDados.servidorConexao()
        ' The photo connection is opened only when the badge-photo option is enabled.
        If FuncoesDados.UsarCLS.Config_Cartao_Foto_Portaria Then
            FuncoesDados.fotosConexao()
        End If
    End Sub

    ''' <summary>
    ''' The keypad is polled on each tick. The timer is switched off while a tick is handled, so no
    ''' tick can start confirma again while the password dialog is modal. Finally turns it back on
    ''' even after an error, but not once fim or an accepted entry has closed the form.
    ''' </summary>
    Private Sub tmrOk_Tick(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles tmrOk.Tick
        Try
            tmrOk.Enabled = False
            If teclado.getFim Then
                fim()
            ElseIf teclado.getOk Then
                confirma()
            End If

        Catch ex As Exception
            MsgBox(ex.Message)
        Finally
            If Not teclado.getFim AndAlso Not FuncoesDados.UsarCLS.AcessoPermitido Then tmrOk.Enabled = True
        End Try
    End Sub

    Private Sub fim()
        Me.Close()
    End Sub

    Public Sub confirma()
        Try
            Me.Hide()
            ' The code is read before the dialog opens, so this value is the one checked even
            ' though the keypad is cleared afterwards.
            Dim codigo As String = teclado.getCodigo()

            Util.Formulario.evento()
            Dim frmSenha As New frmSenhaVirtual
            frmSenha.ShowDialog()

            Util.Formulario.evento()
            If frmSenha.getOk Then

                Dim index As Integer = 0
                Dim senhas As String = ""
                Dim senha() As String = frmSenha.getSenhas()
                ' The passwords are copied out first, so the dialog can be disposed before they
                ' are used.
                frmSenha.Dispose()

                ' Each password gets a trailing comma, so {"12","34"} becomes "12,34,".
                For index = 0 To senha.Length - 1
                    senhas &= senha(index) & ","
                Next

                If FuncoesDados.sistemaAbertura(tela, codigo, senhas, abertura, "", acesso, 0) Then
                    FuncoesDados.UsarCLS.AcessoPermitido = True
                    Me.Close()
                Else
                    Util.Formulario.dorme(350)
                    Util.Formulario.evento()
                    ' Clearing OK and the code stops the next tick from confirming the same entry
                    ' again.
                    teclado.setOk(False)
                    teclado.setCodigo("")
                    Me.Show()
                End If
            Else
                frmSenha.Dispose()
                Util.Formulario.dorme(350)
                teclado.setOk(False)
                teclado.setCodigo("")
                Me.Show()
            End If

        Catch ex As Exception
            MsgBox(ex.Message)
            teclado.setOk(False)
            teclado.setCodigo("")
            Me.Show()
        End Try
    End Sub

    Private Sub frmTecladoCodigo_Closing(ByVal sender As Object, ByVal e As System.ComponentModel.CancelEventArgs) Handles MyBase.Closing
        ' Stops polling so that no tick runs against a form that is closing.
        tmrOk.Enabled = False
    End Sub

    Private Sub frmTecladoCodigo_KeyDown(ByVal sender As Object, ByVal e As System.Windows.Forms.KeyEventArgs) Handles MyBase.KeyDown
        ' Escape closes the form the same way the keypad's finish signal does.
        If e.KeyCode = Keys.Escape Then
            fim()
            e.Handled = False
        End If
    End Sub
End Class
