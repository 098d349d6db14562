' Runs a delegate on a background thread while a modal progress form (IBarraProgresso) blocks the
' caller, and closes that form when the work ends. InvokeAsync resets the progress, prepares the
' form, wraps the delegate in AsynWork and starts the thread, then sits in ShowDialog when busy.
' Completion is reported on the worker thread through ThreadComplete. That handler sets
' m_Concluido under m_Sincronia and queues Close on the UI thread. If the form has no handle yet,
' closing is left to the Shown handler. Sharing the lock means a completion that lands before the
' form appears is not lost.
Imports System.Threading
Imports System.Windows.Forms

Public Class AsyncManager
    Private asyncThread As Thread
    Private m_Concluido As Boolean
    Private ReadOnly m_Sincronia As New Object
    ''' <summary>
    ''' A default form is created with the manager; ConfigurarFormLoading replaces it when it is
    ''' Nothing or already disposed.
    ''' </summary>
    Public Property FormLoading() As IBarraProgresso = New frmBarraProgresso
    Private m_MessageProgressBar As String
    Public Property MessageProgressBar() As String
        Get
            Return m_MessageProgressBar
        End Get
        Set(ByVal value As String)
            m_MessageProgressBar = value
            If FormLoading IsNot Nothing Then
                FormLoading.Mensagem = value
            End If
        End Set
    End Property
    Private m_ProgressValue As Integer
    Public Property ProgressValue() As Integer
        Get
            If FormLoading IsNot Nothing Then
                ' When a form exists, the getter returns the form's own progress, so changes made
                ' straight on FormLoading are seen here.
                m_ProgressValue = FormLoading.Progresso
            End If
            Return m_ProgressValue
        End Get
        Set(ByVal value As Integer)
            m_ProgressValue = value

            If FormLoading IsNot Nothing Then
                ' Only a positive value changes the style, to Blocks; setting 0 leaves the current
                ' style untouched.
                If value > 0 Then
                    FormLoading.Style = ProgressBarStyle.Blocks
                End If
                FormLoading.Progresso = value
            End If
        End Set
    End Property
    Public Sub InvokeAsync(ByVal method As ThreadStart, Optional ByVal busy As Boolean = True)
        Try
            'inicializa a barra de progresso
            ProgressValue = 0
            ConfigurarFormLoading()

            ' Kickoff Background Processing
            Dim mThread As New AsynWork(method)
            ' With busy False, FormOwner stays Nothing, so error boxes from the work have no owner
            ' window.
            If busy Then
                mThread.FormOwner = FormLoading
            End If
            AddHandler mThread.ThreadComplete, AddressOf ThreadComplete
            ' The flag is cleared before the thread starts, so a finished earlier run cannot close
            ' the new form through its Shown handler.
            SyncLock m_Sincronia
                m_Concluido = False
            End SyncLock
            asyncThread = New Thread(New ThreadStart(AddressOf mThread.DoWork))
            asyncThread.Name = "AsyncManager"
            asyncThread.Start()
            ' Without busy no dialog is shown: InvokeAsync returns right after starting the
            ' thread, and Finally closes the form at once.
            If busy Then
                ShowLoading()
            End If
        Catch ex As Exception
            Throw ex
        Finally
            ' Runs on every path, including after ShowDialog returns, so the form is closed even
            ' if the worker closed it already.
            FormLoading.Close()
        End Try
    End Sub

    Private Sub ShowLoading()
        ' This is process-wide. ThreadComplete closes the form on the UI thread when it is a Form.
        Control.CheckForIllegalCrossThreadCalls = False
        Dim frm As Form = TryCast(FormLoading, Form)
        ' Attached before ShowDialog so it fires on the first show, and removed afterwards so
        ' repeated InvokeAsync calls do not stack handlers.
        If frm IsNot Nothing Then AddHandler frm.Shown, AddressOf FormLoading_Shown
        FormLoading.ShowDialog()
        If frm IsNot Nothing Then RemoveHandler frm.Shown, AddressOf FormLoading_Shown
    End Sub

    Private Sub FormLoading_Shown(ByVal sender As Object, ByVal e As EventArgs)
        SyncLock m_Sincronia
            ' Covers the case where the worker finished before the form had a handle, so
            ' ThreadComplete could not queue Close.
            If m_Concluido Then DirectCast(sender, Form).Close()
        End SyncLock
    End Sub

    Public Sub ThreadComplete(ByVal sender As [Object], ByVal e As System.ComponentModel.HandledEventArgs)
        ' This runs on the worker thread. The thread starts before ShowDialog, so a form not yet
        ' shown is closed by its Shown handler; otherwise Close is marshalled to the UI thread.
        If FormLoading Is Nothing Then
            Return
        End If
        Dim frm As Form = TryCast(FormLoading, Form)
        If frm Is Nothing Then
            ' A progress object that is not a Form gets a 300 ms pause, then Close is called
            ' directly on the worker thread.
            Thread.Sleep(300)
            FormLoading.Close()
            Return
        End If
        SyncLock m_Sincronia
            m_Concluido = True
            ' Without a handle, BeginInvoke cannot be used; m_Concluido, set under the same lock,
            ' lets FormLoading_Shown close the form instead.
            If frm.IsHandleCreated Then
                frm.BeginInvoke(New MethodInvoker(AddressOf frm.Close))
            End If
        End SyncLock
    End Sub
    Private Sub ConfigurarFormLoading()
        If FormLoading Is Nothing Then
            FormLoading = New frmBarraProgresso
        ElseIf FormLoading.IsDisposed Then
            ' Rebuilds a disposed form as the same concrete type, which needs a public
            ' parameterless constructor.
            FormLoading = CType(Activator.CreateInstance(FormLoading.GetType), IBarraProgresso)
        End If
        FormLoading.Mensagem = MessageProgressBar

        ' ProgressValue reads the form's current progress when a form exists, so a positive value
        ' there switches the style to Blocks.
        If ProgressValue > 0 Then
            FormLoading.Style = ProgressBarStyle.Blocks
        End If
        FormLoading.Progresso = ProgressValue

    End Sub

End Class
