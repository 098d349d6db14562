''' <summary>
''' A date-prompt dialog: the caller sets Title before showing it, and pressing Enter in txtData
''' validates the entry, stores it (or the current moment when blank) in DataInformada and closes
''' with OK. Escape closes without setting OK.
''' </summary>
Public Class FRM_Data

    Private _formName As String

    Public Property FormName() As String
        Get
            Return _formName
        End Get
        Set(ByVal value As String)
            _formName = value
        End Set
    End Property


    Private _title As String

    Public Property Title() As String
        Get
            Return _title
        End Get
        Set(ByVal value As String)
            _title = value
        End Set
    End Property


    Private _dataInformada As Date

    Public Property DataInformada() As Date
        Get
            Return _dataInformada
        End Get
        Set(ByVal value As Date)
            _dataInformada = value
        End Set
    End Property

    ''' <summary>
    ''' Title is read only here, so it must be set before the form loads.
    ''' </summary>
    Private Sub FRM_Data_Load(ByVal sender As Object, ByVal e As System.EventArgs) Handles MyBase.Load

        Me.Text = _title
        lblTitulo.Text = _title

    End Sub

    Private Sub txtData_KeyDown(ByVal sender As Object, ByVal e As System.Windows.Forms.KeyEventArgs) Handles txtData.KeyDown
        If e.KeyCode = Keys.Enter Then
            ' Enter does nothing until the control's own check passes.
            If txtData.ValidaDados(True) Then
                If Not txtData.Text.Trim().Equals(String.Empty) Then
                    ' Convert.ToDateTime parses using the current culture.
                    _dataInformada = Convert.ToDateTime(txtData.Text.Trim())
                    Me.DialogResult = Windows.Forms.DialogResult.OK
                    Me.Close()
                Else
                    ' A blank entry is accepted and yields the current date and time, not
                    ' midnight.
                    _dataInformada = Date.Now
                    Me.DialogResult = Windows.Forms.DialogResult.OK
                    Me.Close()
                End If

            End If
        End If
    End Sub

    Private Sub FRM_Data_KeyDown(ByVal sender As Object, ByVal e As System.Windows.Forms.KeyEventArgs) Handles Me.KeyDown
        ' DataInformada is left unchanged on Escape, so callers should check for OK first.
        If e.KeyCode = Keys.Escape Then
            Me.Close()
        End If
    End Sub
End Class
