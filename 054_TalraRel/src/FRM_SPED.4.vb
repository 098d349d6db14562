' Lets the user choose which record codes to generate, checks that choice, and shows progress
' while the codes are produced. Each checkbox stands for one code, and each of the three profile
' radio buttons clears every box through DesmarcarBlocos and then checks a preset. Handlers on
' dependent codes call the Checar helpers to check and lock their parent codes, or the Habilitar
' helpers to unlock them. Because Checar sets Checked in code, it raises the parent's own handler,
' so one click cascades: C113 locks C110 and C100, and C100 then locks 0450. ValidarFiltros
' repeats these dependencies and the date order before the work starts.
Imports ClassesMisterChefNet.Configuracoes
Imports FuncoesDados


Partial Public Class FRM_SPED
    Inherits DevExpress.XtraEditors.XtraForm

    ''' <summary>
    ''' Closes the form; any exception from Close goes to GravaLogErro together with this form
    ''' instead of propagating.
    ''' </summary>
    Private Sub btnFim_ItemClick(ByVal sender As System.Object, ByVal e As DevExpress.XtraBars.ItemClickEventArgs) Handles btnFim.ItemClick
        Try
            Close()
        Catch ex As Exception
            ComCLS.cErro.GravaLogErro(ex, Me, "", True)
        End Try
    End Sub

    ''' <summary>
    ''' Takes a fraction and scales it to the bar position, so 0.42 becomes 42. FrmEvento runs after
    ''' every update.
    ''' </summary>
    Public Sub ProgressSPEDItem(ByVal percent As Decimal)
        pbControle.Position = CInt(percent * 100)
        FrmEvento()
    End Sub

    ''' <summary>
    ''' Unlike ProgressSPEDItem, percent is used as it is, so 42 stays 42 while 0.42 rounds to 0.
    ''' The gbTexto caption shows the message for the current step.
    ''' </summary>
    Public Sub ProgressSPEDTotal(ByVal message As String, ByVal percent As Decimal)
        gbTexto.Text = message
        pbControle.Position = CInt(percent)
        FrmEvento()
    End Sub

    ''' <summary>
    ''' Returns True only when every check passes. The checks run in the order below and stop at the
    ''' first failure, which shows a single error box. For example, with C113 checked and neither
    ''' C100 nor C110 checked, the user sees only the C100 message. Both date boxes go through
    ''' CDate, so their text must convert to a date.
    ''' </summary>
    Private Function ValidarFiltros() As Boolean


        If CDate(txtDataInicio.Text) > CDate(txtDataFim.Text) Then
            MessageBox.Show(Me, "Data início é maior do que a data fim.", Config.paf_aplicativo, MessageBoxButtons.OK, MessageBoxIcon.Error)
            Return False
        End If

        ' The handlers lock C100 only for C110, C113 and C114. For C170, C190 and C195, this check
        ' is the only thing that requires C100.
        If chkC100.Checked = False And (chkC110.Checked = True Or chkC113.Checked = True Or chkC114.Checked = True Or chkC170.Checked = True Or chkC190.Checked = True Or chkC195.Checked = True) Then
            MessageBox.Show(Me, "Campo C100 é obrigatório.", Config.paf_aplicativo, MessageBoxButtons.OK, MessageBoxIcon.Error)
            Return False
        End If

        If chkC110.Checked = False And (chkC113.Checked = True Or chkC114.Checked = True) Then
            MessageBox.Show(Me, "Campo C110 é obrigatório.", Config.paf_aplicativo, MessageBoxButtons.OK, MessageBoxIcon.Error)
            Return False
        End If

        If chk0450.Checked = False And chkC110.Checked = True Then
            MessageBox.Show(Me, "Campo 0450 é obrigatório.", Config.paf_aplicativo, MessageBoxButtons.OK, MessageBoxIcon.Error)
            Return False
        End If

        If chk0460.Checked = False And (chkC195.Checked = True Or chkC190.Checked = True) Then
            MessageBox.Show(Me, "Campo 0460 é obrigatório.", Config.paf_aplicativo, MessageBoxButtons.OK, MessageBoxIcon.Error)
            Return False
        End If

        ' The handlers lock C400 and C405 whenever any of these boxes is checked. Unchecking any
        ' one of them unlocks both parents even if another child is still checked, so these checks
        ' catch a parent the user cleared afterwards.
        If chkC400.Checked = False And (chkC405.Checked = True Or chkC410.Checked = True Or chkC420.Checked = True Or chkC425.Checked = True Or chkC460.Checked = True Or chkC470.Checked = True Or chkC490.Checked = True Or chkC495.Checked = True) Then
            MessageBox.Show(Me, "Campo C400 é obrigatório.", Config.paf_aplicativo, MessageBoxButtons.OK, MessageBoxIcon.Error)
            Return False
        End If

        If chkC405.Checked = False And (chkC410.Checked = True Or chkC420.Checked = True Or chkC425.Checked = True Or chkC460.Checked = True Or chkC470.Checked = True Or chkC490.Checked = True Or chkC495.Checked = True) Then
            MessageBox.Show(Me, "Campo C405 é obrigatório.", Config.paf_aplicativo, MessageBoxButtons.OK, MessageBoxIcon.Error)
            Return False
        End If

        If chkC420.Checked = False And chkC425.Checked = True Then
            MessageBox.Show(Me, "Campo C420 é obrigatório.", Config.paf_aplicativo, MessageBoxButtons.OK, MessageBoxIcon.Error)
            Return False
        End If

        If chkC460.Checked = False And chkC470.Checked = True Then
            MessageBox.Show(Me, "Campo C460 é obrigatório.", Config.paf_aplicativo, MessageBoxButtons.OK, MessageBoxIcon.Error)
            Return False
        End If

        Return True

    End Function

    ''' <summary>
    ''' Unchecks 28 boxes but re-enables only 24 of them, so C800, C850, C860 and C890 keep whatever
    ''' Enabled state they had. Each uncheck raises that box's handler, which may unlock parents in
    ''' an order that depends on this list. The second pass then unlocks every listed box, so none
    ''' stays disabled from an earlier Checar call.
    ''' </summary>
    Private Sub DesmarcarBlocos()
        chk0450.Checked = False
        chk0460.Checked = False
        chkC100.Checked = False
        chkC113.Checked = False
        chkC170.Checked = False
        chkC110.Checked = False
        chkC114.Checked = False
        chkC190.Checked = False
        chkC195.Checked = False
        chkC300.Checked = False
        chkC321.Checked = False
        chkC370.Checked = False
        chkC320.Checked = False
        chkC350.Checked = False
        chkC390.Checked = False
        chkC400.Checked = False
        chkC420.Checked = False
        chkC405.Checked = False
        chkC425.Checked = False
        chkC470.Checked = False
        chkC410.Checked = False
        chkC460.Checked = False
        chkC490.Checked = False
        chkC495.Checked = False
        chkC800.Checked = False
        chkC850.Checked = False
        chkC860.Checked = False
        chkC890.Checked = False

        chk0450.Enabled = True
        chk0460.Enabled = True
        chkC100.Enabled = True
        chkC113.Enabled = True
        chkC170.Enabled = True
        chkC110.Enabled = True
        chkC114.Enabled = True
        chkC190.Enabled = True
        chkC195.Enabled = True
        chkC300.Enabled = True
        chkC321.Enabled = True
        chkC370.Enabled = True
        chkC320.Enabled = True
        chkC350.Enabled = True
        chkC390.Enabled = True
        chkC400.Enabled = True
        chkC420.Enabled = True
        chkC405.Enabled = True
        chkC425.Enabled = True
        chkC470.Enabled = True
        chkC410.Enabled = True
        chkC460.Enabled = True
        chkC490.Enabled = True
        chkC495.Enabled = True

    End Sub

    ''' <summary>
    ''' CheckedChanged fires both when this button gains and when it loses selection, so the guard
    ''' lets only the newly selected profile act. Checking the boxes below raises their handlers, so
    ''' in this preset 0450, 0460, C100, C110, C400, C405 and C460 end up checked and disabled.
    ''' </summary>
    Private Sub rdbPerfilA_CheckedChanged(ByVal sender As Object, ByVal e As System.EventArgs) Handles rdbPerfilA.CheckedChanged
        If rdbPerfilA.Checked = True Then
            DesmarcarBlocos()
            chk0450.Checked = True
            chk0460.Checked = True
            chkC100.Checked = True
            chkC110.Checked = True
            chkC113.Checked = True
            chkC114.Checked = True
            chkC170.Checked = True
            chkC190.Checked = True
            chkC195.Checked = True
            chkC350.Checked = True
            chkC370.Checked = True
            chkC390.Checked = True
            chkC400.Checked = True
            chkC405.Checked = True
            chkC410.Checked = True
            chkC420.Checked = True
            chkC460.Checked = True
            chkC470.Checked = True
            chkC490.Checked = True
            chkC800.Checked = True
            chkC850.Checked = True
        End If
    End Sub

    ''' <summary>
    ''' Follows the same reset-then-preset pattern. Here C425 also locks C420, so 0450, 0460, C100,
    ''' C110, C400, C405 and C420 end up disabled. C300, C320 and C321 have no handler in this file
    ''' and stay editable.
    ''' </summary>
    Private Sub rdbPerfilB_CheckedChanged(ByVal sender As Object, ByVal e As System.EventArgs) Handles rdbPerfilB.CheckedChanged
        If rdbPerfilB.Checked = True Then
            DesmarcarBlocos()
            chk0450.Checked = True
            chk0460.Checked = True
            chkC100.Checked = True
            chkC110.Checked = True
            chkC113.Checked = True
            chkC114.Checked = True
            chkC170.Checked = True
            chkC190.Checked = True
            chkC195.Checked = True
            chkC300.Checked = True
            chkC320.Checked = True
            chkC321.Checked = True
            chkC400.Checked = True
            chkC405.Checked = True
            chkC410.Checked = True
            chkC420.Checked = True
            chkC425.Checked = True
            chkC490.Checked = True
            chkC860.Checked = True
            chkC890.Checked = True
        End If
    End Sub

    ''' <summary>
    ''' Locks 0450, 0460, C400 and C405. C100 is checked but stays editable because none of C110,
    ''' C113 or C114 is in this preset.
    ''' </summary>
    Private Sub rdbPerfilC_CheckedChanged(ByVal sender As Object, ByVal e As System.EventArgs) Handles rdbPerfilC.CheckedChanged
        If rdbPerfilC.Checked = True Then
            DesmarcarBlocos()
            chk0450.Checked = True
            chk0460.Checked = True
            chkC100.Checked = True
            chkC190.Checked = True
            chkC195.Checked = True
            chkC300.Checked = True
            chkC320.Checked = True
            chkC400.Checked = True
            chkC405.Checked = True
            chkC420.Checked = True
            chkC490.Checked = True
            chkC860.Checked = True
            chkC890.Checked = True
        End If
    End Sub

    ''' <summary>
    ''' Despite its name, this handles chkC110. Checking C110 locks C100, but unchecking C110 only
    ''' re-enables C100 and leaves it checked.
    ''' </summary>
    Private Sub chkBlocoC100_CheckedChanged(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles chkC110.CheckedChanged
        If chkC110.Checked Then
            ChecarC100()
        Else
            chkC100.Enabled = True
        End If
    End Sub

    ''' <summary>
    ''' Unchecking re-enables C100 and C110 without looking at C114. If C114 is still checked, the
    ''' user can then clear those parents, and only ValidarFiltros will object.
    ''' </summary>
    Private Sub chkC113_CheckedChanged(ByVal sender As Object, ByVal e As EventArgs) Handles chkC113.CheckedChanged
        If chkC113.Checked Then
            ChecarC100()
            ChecarC110()
        Else
            HabilitarC100()
            HabilitarC110()
        End If
    End Sub
    Private Sub chkC114_CheckedChanged(ByVal sender As Object, ByVal e As EventArgs) Handles chkC114.CheckedChanged
        If chkC114.Checked Then
            ChecarC100()
            ChecarC110()
        Else
            HabilitarC100()
            HabilitarC110()
        End If
    End Sub

    ''' <summary>
    ''' Setting Checked in code raises chkC100_CheckedChanged, which in turn locks 0450.
    ''' </summary>
    Private Sub ChecarC100()
        chkC100.Enabled = False
        chkC100.Checked = True
    End Sub
    Private Sub HabilitarC100()
        chkC100.Enabled = True
    End Sub

    Private Sub ChecarC110()
        chkC110.Enabled = False
        chkC110.Checked = True
    End Sub
    Private Sub HabilitarC110()
        chkC110.Enabled = True
    End Sub

    Private Sub Checar0450()
        chk0450.Enabled = False
        chk0450.Checked = True
    End Sub
    Private Sub Habilitar0450()
        chk0450.Enabled = True
    End Sub

    Private Sub Checar0460()
        chk0460.Enabled = False
        chk0460.Checked = True
    End Sub
    Private Sub Habilitar0460()
        chk0460.Enabled = True
    End Sub

    Private Sub ChecarC400()
        chkC400.Enabled = False
        chkC400.Checked = True
    End Sub
    Private Sub HabilitarC400()
        chkC400.Enabled = True
    End Sub

    Private Sub ChecarC460()
        chkC460.Enabled = False
        chkC460.Checked = True
    End Sub
    Private Sub HabilitarC460()
        chkC460.Enabled = True
    End Sub

    Private Sub ChecarC420()
        chkC420.Enabled = False
        chkC420.Checked = True
    End Sub
    Private Sub HabilitarC420()
        chkC420.Enabled = True
    End Sub

    Private Sub ChecarC405()
        chkC405.Enabled = False
        chkC405.Checked = True
    End Sub
    Private Sub HabilitarC405()
        chkC405.Enabled = True
    End Sub

    ''' <summary>
    ''' Checking C100 locks 0450; unchecking C100 only unlocks 0450 and leaves it checked.
    ''' </summary>
    Private Sub chkC100_CheckedChanged(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles chkC100.CheckedChanged
        If chkC100.Checked Then
            Checar0450()
        Else
            Habilitar0450()
        End If
    End Sub

    ''' <summary>
    ''' C190 and C195 share 0460, and unchecking either one unlocks 0460 even while the other stays
    ''' checked.
    ''' </summary>
    Private Sub chkC190_CheckedChanged(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles chkC190.CheckedChanged
        If chkC190.Checked Then
            Checar0460()
        Else
            Habilitar0460()
        End If
    End Sub
    Private Sub chkC195_CheckedChanged(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles chkC195.CheckedChanged
        If chkC195.Checked Then
            Checar0460()
        Else
            Habilitar0460()
        End If
    End Sub

    Private Sub chkC405_CheckedChanged(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles chkC405.CheckedChanged
        If chkC405.Checked Then
            ChecarC400()
        Else
            HabilitarC400()
        End If
    End Sub

    Private Sub chkC410_CheckedChanged(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles chkC410.CheckedChanged
        If chkC410.Checked Then
            ChecarC400()
            ChecarC405()
        Else
            HabilitarC400()
            HabilitarC405()
        End If
    End Sub
    Private Sub chkC420_CheckedChanged(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles chkC420.CheckedChanged
        If chkC420.Checked Then
            ChecarC400()
            ChecarC405()
        Else
            HabilitarC400()
            HabilitarC405()
        End If
    End Sub
    ''' <summary>
    ''' C425 sits two levels under C400, so it locks C400, C405 and C420. Unchecking it unlocks all
    ''' three, even if C410, C460 or another sibling still needs C400 and C405.
    ''' </summary>
    Private Sub chkC425_CheckedChanged(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles chkC425.CheckedChanged
        If chkC425.Checked Then
            ChecarC400()
            ChecarC405()
            ChecarC420()
        Else
            HabilitarC400()
            HabilitarC405()
            HabilitarC420()
        End If
    End Sub
    Private Sub chkC460_CheckedChanged(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles chkC460.CheckedChanged
        If chkC460.Checked Then
            ChecarC400()
            ChecarC405()
        Else
            HabilitarC400()
            HabilitarC405()
        End If
    End Sub
    ''' <summary>
    ''' C470 also locks C460. C460's own handler then runs and locks C400 and C405 again, setting
    ''' values that are already in place.
    ''' </summary>
    Private Sub chkC470_CheckedChanged(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles chkC470.CheckedChanged
        If chkC470.Checked Then
            ChecarC400()
            ChecarC405()
            ChecarC460()
        Else
            HabilitarC400()
            HabilitarC405()
            HabilitarC460()
        End If
    End Sub
    Private Sub chkC490_CheckedChanged(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles chkC490.CheckedChanged
        If chkC490.Checked Then
            ChecarC400()
            ChecarC405()
        Else
            HabilitarC400()
            HabilitarC405()
        End If
    End Sub
    Private Sub chkC495_CheckedChanged(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles chkC495.CheckedChanged
        If chkC495.Checked Then
            ChecarC400()
            ChecarC405()
        Else
            HabilitarC400()
            HabilitarC405()
        End If
    End Sub

    ''' <summary>
    ''' Keeps a single row marked in the Marcar column. Every data row whose display text reads
    ''' Checked is set to False, and then the edited row is set to True. The loop also clears the
    ''' edited row if it was marked, so the handler always ends with that row True. For example,
    ''' with rows 0 and 2 marked, editing row 2 leaves only row 2 marked.
    ''' </summary>
    Private Sub GridView5_CellValueChanging(ByVal sender As Object, ByVal e As DevExpress.XtraGrid.Views.Base.CellValueChangedEventArgs) Handles GridView5.CellValueChanging
        Dim indiceLinha As Integer = e.RowHandle
        Dim caixa As Int32

        'Desmarca todos os registros
        For caixa = 0 To Me.GridView5.DataRowCount - 1
            If Me.GridView5.GetRowCellDisplayText(caixa, "Marcar") = "Checked" Then
                Me.GridView5.SetRowCellValue(caixa, "Marcar", False)
            End If
        Next
        Me.GridView5.SetRowCellValue(indiceLinha, "Marcar", True)

    End Sub

End Class
