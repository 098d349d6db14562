' Starts the application with this DevExpress form's default instance as its main window.
Partial Public Class FRM_Configuracoes_Geral
    Inherits DevExpress.XtraEditors.XtraForm

#Region " Windows Form Designer generated code "

    ''' <summary>
    ''' Windows Forms needs a single-threaded apartment on its UI thread.
    ''' </summary>
    <System.STAThread()> _
    Shared Sub Main()
        System.Windows.Forms.Application.Run(My.Forms.FRM_Configuracoes_Geral)
    End Sub

#End Region

End Class
