' Lets the user choose one of this computer's installed printers from a combo box. On Load the
' combo is filled and the default printer is preselected. Enter stores the combo text in
' ImpressoraEscolhida and closes the form, and Escape sets it to an empty string. Errors while
' listing are passed to UsarCLS.
Imports System.Windows.Forms.Design
Imports TalraRel.AdmSistema
Imports Util
Imports Controles

Public Class Frm_Impressoras
    Inherits System.Windows.Forms.Form

    Public Sub New()
        MyBase.New()

        'This call is required by the Windows Form Designer.
        InitializeComponent()

        ' Load is wired here because the handler has no Handles clause.
        AddHandler Load, AddressOf Frm_Impressoras_Load
    End Sub

    ''' <summary>
    ''' Lists the printers installed on this computer, the default one chosen.
    ''' </summary>
    Private Sub Frm_Impressoras_Load(ByVal sender As Object, ByVal e As System.EventArgs)
        Try
            cbImpressora.Items.Clear()
            For Each impressora As String In System.Drawing.Printing.PrinterSettings.InstalledPrinters
                cbImpressora.Items.Add(impressora)
            Next
            ' A new PrinterSettings starts on the default printer, so its name selects the
            ' matching list entry.
            cbImpressora.SelectedItem = New System.Drawing.Printing.PrinterSettings().PrinterName
        Catch ex As Exception
            UsarCLS.MontaMsgErro(ex.Message, True)
            UsarCLS.MontaInsertErro(ex.Message)
        End Try
    End Sub

    Private Sub Frm_Impressoras_KeyDown(ByVal sender As Object, ByVal e As System.Windows.Forms.KeyEventArgs) Handles MyBase.KeyDown
        If e.KeyCode = Keys.Escape Then
            ' An empty string means no printer was chosen.
            ImpressoraEscolhida = ""
        ElseIf e.KeyCode = Keys.Enter Then
            ' Text is read rather than SelectedItem, so typed text is taken as the name even if it
            ' is not in the list.
            ImpressoraEscolhida = cbImpressora.Text
            Dim pset As New System.Drawing.Printing.PrinterSettings()
            pset.PrinterName = ImpressoraEscolhida
            Me.Close()
        End If
    End Sub

    Private Sub cbImpressora_SelectedIndexChanged(ByVal sender As Object, ByVal e As System.EventArgs) Handles cbImpressora.SelectedIndexChanged

    End Sub

    Private Sub cbImpressora_KeyPress(ByVal sender As Object, ByVal e As System.Windows.Forms.KeyPressEventArgs) Handles cbImpressora.KeyPress

    End Sub
End Class
