' A test harness for ECF routines. Each button passes the model typed or picked in cbModelo, plus
' fixed sample arguments, to a DeclaracoesECF.UsarECF routine. On success it shows ExibeRetorno;
' on failure it shows ExibeErro between marker characters and beeps. On load the form starts an
' external executable if no process of that name is running and ends at once if another copy of
' itself is already running. It then enables Timer1, which polls for a marker file and closes the
' form, ending the application, when the file appears. Several handlers chain calls in a fixed
' order, and each result must be read right after the call it reports on.
Imports System.Windows.Forms.Application
Partial Public Class Frm_Teste
    ''' <summary>
    ''' Win32 user32 imports used only by Findtask. GetWindow's wCmd 0 is GW_HWNDFIRST and 2 is
    ''' GW_HWNDNEXT, and handles are passed as 32-bit Integers.
    ''' </summary>
    Declare Function GetWindow Lib "user32" (ByVal hwnd As Integer, ByVal wCmd As Short) As Integer
    Declare Function GetWindowText Lib "user32" Alias "GetWindowTextA" (ByVal hwnd As Integer, ByVal lpString As String, ByVal cch As Integer) As Integer
    Declare Function GetWindowTextLength Lib "user32" Alias "GetWindowTextLengthA" (ByVal hwnd As Integer) As Integer
    Declare Function GetActiveWindow Lib "user32" () As Short
    Declare Function SetFocus Lib "user32" (ByVal hwnd As Integer) As Integer
    Declare Function SetActiveWindow Lib "user32" (ByVal hwnd As Integer) As Integer

    ''' <summary>
    ''' Windows Forms needs a single-threaded apartment. Run shows this form as the main form, and
    ''' closing it ends the message loop and so the program.
    ''' </summary>
    <STAThread()> _
    Public Shared Sub Main()
        Run(New Frm_Teste())
    End Sub

    Public Sub New()
        MyBase.New()
        InitializeComponent()
    End Sub

    Private Sub Button1_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles Button1.Click
        ' Each single-call handler follows the same shape: a Boolean result picks which text goes
        ' to txtRetorno. ExibeRetorno or ExibeErro is read straight after the call, before any
        ' other UsarECF call could replace it.
        If DeclaracoesECF.UsarECF.ChecaCOOECF(Me.cbModelo.Text, False) Then
            Me.txtRetorno.Text = DeclaracoesECF.UsarECF.ExibeRetorno
        Else
            ' The arrows and exclamation marks make a failure stand out from a normal return in
            ' the same box.
            Me.txtRetorno.Text = ">>>>>>>" & DeclaracoesECF.UsarECF.ExibeErro & "!!!!!!!!!!!!!!!!!"
            Beep()
        End If

    End Sub

    Private Sub Button2_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles Button2.Click
        If DeclaracoesECF.UsarECF.CapturaSerieECF(Me.cbModelo.Text, False) Then
            Me.txtRetorno.Text = DeclaracoesECF.UsarECF.ExibeRetorno
        Else
            Me.txtRetorno.Text = ">>>>>>>" & DeclaracoesECF.UsarECF.ExibeErro & "!!!!!!!!!!!!!!!!!"
            Beep()
        End If

    End Sub
    ''' <summary>
    ''' Walks the windows at the same level as f, from the first in z-order to the last, and
    ''' compares each title with Nome exactly. It returns True when a window with a nonzero handle
    ''' has that title. Variables are late-bound Objects, so arithmetic and comparisons on them
    ''' resolve at run time. Any exception is shown in a message box and leaves the result False.
    ''' </summary>
    Public Function Findtask(ByRef f As Form, ByRef Nome As String) As Boolean

        Try

            Dim vTotal As Object
            Dim vStr2 As String
            Dim vIndex As Object
            Dim vLength As Object
            Dim hNext As Object
            Dim vContador As Object

            Findtask = False
            vContador = 0
            ' Command 0 returns the topmost window of the same kind as f, so the walk covers all
            ' of its siblings, including f itself.
            hNext = GetWindow(f.Handle.ToInt32, 0)
            vIndex = 0
            While hNext <> 0
                vIndex = vIndex + 1
                vLength = GetWindowTextLength(CType(hNext, Integer))
                ' The buffer is one character longer than the title so the terminating null fits.
                ' For the title "Caixa", the length is 5, the buffer is 6 spaces, and after the
                ' call it holds "Caixa" followed by Chr(0).
                vStr2 = Space(CType(vLength + 1, Integer))
                vLength = GetWindowText(CType(hNext, Integer), vStr2, CType(vLength + 1, Integer))
                If vLength > 0 Then 'Expressão Sem acento
                    ' The buffer keeps its trailing null, so Nome must have Chr(0) appended to
                    ' match. A title that differs only in case or length does not match.
                    If vStr2 = Nome & Chr(0) Then
                        vContador = hNext
                        vTotal = vTotal + 1
                    End If
                End If
                ' Command 2 moves to the next window in z-order. A return of 0 marks the end of
                ' the list and stops the loop.
                hNext = GetWindow(CType(hNext, Integer), 2)
            End While
            ' When several windows match, vContador holds the handle of the last match, and any
            ' positive handle gives True.
            If vContador > 0 Then
                'Retirando este IF aletran-se as ordens de chamada.;;;
                Findtask = True
            End If
        Catch e As Exception

            MsgBox(e.Message)
        End Try
    End Function

    ''' <summary>
    ''' Starts the executable at the fixed path with normal focus only when ProcuraAplicativo finds
    ''' no process of that name. A failed Shell, such as a missing file, is reported in a message
    ''' box.
    ''' </summary>
    Public Function VerificaVendasAtivo()
        Try
            Dim i As Integer = 1
            If Not ProcuraAplicativo("SelleRioNet") Then
                Shell("c:\ms\sellerionet\SelleRioNet.exe", AppWinStyle.NormalFocus)
            End If
        Catch e As Exception

            MsgBox(e.Message)
        End Try
    End Function

    Private Sub Frm_Teste_Load(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles MyBase.Load
        ' The launch check runs before the single-instance check, so a second copy of this program
        ' still starts the external executable if needed before it ends.
        VerificaVendasAtivo()

        ' GetProcessesByName includes this process. An upper bound above 0 therefore means at
        ' least two copies: one copy gives UBound 0 and continues, two give 1 and End stops the
        ' program at once.
        If UBound(System.Diagnostics.Process.GetProcessesByName(System.Diagnostics.Process.GetCurrentProcess.ProcessName)) > 0 Then
            End
        End If

        ' Starts the marker-file polling in Timer1_Tick, which is the only way this form closes
        ' itself.
        Me.Timer1.Enabled = True
        Me.Hide()
    End Sub

    Private Sub Button3_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles Button3.Click
        ' Opens a receipt with "MG" and blank optional values. The temporary path comes from
        ' FTPFlexivel.ComCLS.comTempECF.
        If DeclaracoesECF.UsarECF.CupomAbreECF(Me.cbModelo.Text, "", "MG", "", False, "", "", "", FTPFlexivel.ComCLS.comTempECF) Then
            Me.txtRetorno.Text = DeclaracoesECF.UsarECF.ExibeRetorno
        Else
            Me.txtRetorno.Text = ">>>>>>>" & DeclaracoesECF.UsarECF.ExibeErro & "!!!!!!!!!!!!!!!!!"
            Beep()
        End If
    End Sub

    Private Sub Button20_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles Button20.Click
        If DeclaracoesECF.UsarECF.ChecaCupomFiscalECF(Me.cbModelo.Text) Then
            Me.txtRetorno.Text = DeclaracoesECF.UsarECF.ExibeRetorno
        Else
            Me.txtRetorno.Text = ">>>>>>>" & DeclaracoesECF.UsarECF.ExibeErro & "!!!!!!!!!!!!!!!!!"
            Beep()
        End If

    End Sub

    Private Sub Button21_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles Button21.Click
        If DeclaracoesECF.UsarECF.ChecaCupomNaoVinculadoFiscalECF(Me.cbModelo.Text) Then
            Me.txtRetorno.Text = DeclaracoesECF.UsarECF.ExibeRetorno
        Else
            Me.txtRetorno.Text = ">>>>>>>" & DeclaracoesECF.UsarECF.ExibeErro & "!!!!!!!!!!!!!!!!!"
            Beep()
        End If

    End Sub

    Private Sub Button22_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles Button22.Click
        If DeclaracoesECF.UsarECF.dataCompara(Me.cbModelo.Text) Then
            Me.txtRetorno.Text = DeclaracoesECF.UsarECF.ExibeRetorno
        Else
            Me.txtRetorno.Text = ">>>>>>>" & DeclaracoesECF.UsarECF.ExibeErro & "!!!!!!!!!!!!!!!!!"
            Beep()
        End If

    End Sub

    Private Sub Button23_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles Button23.Click
        If DeclaracoesECF.UsarECF.ValidaLigadoECF(Me.cbModelo.Text) Then
            Me.txtRetorno.Text = DeclaracoesECF.UsarECF.ExibeRetorno
        Else
            Me.txtRetorno.Text = ">>>>>>>" & DeclaracoesECF.UsarECF.ExibeErro & "!!!!!!!!!!!!!!!!!"
            Beep()
        End If

    End Sub
    Private Sub Button4_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles Button4.Click
        ' Sample item values are strings that use a comma as the decimal separator, such as
        ' "02,250" and "1,50". The remaining arguments are taken from the shared Config settings.
        If DeclaracoesECF.UsarECF.PreparaItemECF(Me.cbModelo.Text, "", "1", "1", "02,250", "1,50", "0", "", "MG", Config.Config_Perifericos_Serie_ECF, True, False, False, False, "", "", FTPFlexivel.ComCLS.comTempECF, Config.ConexaoDados, Config.Config_Perifericos_Numero_ECF, Config.Config_Data_Movimento_ECF, Config.CaixaNumero, Config.ConexaoDadosLocal, "", "", "1") Then
            Me.txtRetorno.Text = DeclaracoesECF.UsarECF.ExibeRetorno
        Else
            Me.txtRetorno.Text = ">>>>>>>" & DeclaracoesECF.UsarECF.ExibeErro & "!!!!!!!!!!!!!!!!!"
            Beep()
        End If

    End Sub

    Private Sub Button5_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles Button5.Click
        ' Totals with a "0,00" amount. Connection strings, terminal number and movement date come
        ' from Config in the same order PreparaItemECF receives them.
        If DeclaracoesECF.UsarECF.TotalizaECF("", Me.cbModelo.Text, "", "0,00", True, "1", "", "SP", "", "1", False, False, False, False, "", "", FTPFlexivel.ComCLS.comTempECF, Config.ConexaoDados, Config.Config_Perifericos_Numero_ECF, Config.Config_Data_Movimento_ECF, Config.CaixaNumero, Config.ConexaoDadosLocal, "", "", "1") Then
            Me.txtRetorno.Text = DeclaracoesECF.UsarECF.ExibeRetorno
        Else
            Me.txtRetorno.Text = ">>>>>>>" & DeclaracoesECF.UsarECF.ExibeErro & "!!!!!!!!!!!!!!!!!"
            Beep()
        End If

    End Sub

    Private Sub Button6_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles Button6.Click
        ' Records a fixed payment of "100,00" under the method "CARTAO".
        If DeclaracoesECF.UsarECF.FormaPagamentoECF(Me.cbModelo.Text, "CARTAO", "100,00") Then
            Me.txtRetorno.Text = DeclaracoesECF.UsarECF.ExibeRetorno
        Else
            Me.txtRetorno.Text = ">>>>>>>" & DeclaracoesECF.UsarECF.ExibeErro & "!!!!!!!!!!!!!!!!!"
            Beep()
        End If

    End Sub

    Private Sub Button7_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles Button7.Click
        If DeclaracoesECF.UsarECF.FechaCupomECF(Me.cbModelo.Text, "SELLERIO.NET O MELHOR SOFTWARE DO MERCADO !!", Config.ConfigEstado, False) Then
            Me.txtRetorno.Text = DeclaracoesECF.UsarECF.ExibeRetorno
        Else
            Me.txtRetorno.Text = ">>>>>>>" & DeclaracoesECF.UsarECF.ExibeErro & "!!!!!!!!!!!!!!!!!"
            Beep()
        End If

    End Sub

    Private Sub Button24_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles Button24.Click
        ' Runs five checks in a row and does not stop on a failure. Each result overwrites
        ' txtRetorno, so only the last call's text stays visible, while every failure still beeps.
        If DeclaracoesECF.UsarECF.ChecaCupomFiscalECF(Me.cbModelo.Text) Then
            Me.txtRetorno.Text = DeclaracoesECF.UsarECF.ExibeRetorno
        Else
            Me.txtRetorno.Text = ">>>>>>>" & DeclaracoesECF.UsarECF.ExibeErro & "!!!!!!!!!!!!!!!!!"
            Beep()
        End If
        If DeclaracoesECF.UsarECF.ChecaCupomNaoVinculadoFiscalECF(Me.cbModelo.Text) Then
            Me.txtRetorno.Text = DeclaracoesECF.UsarECF.ExibeRetorno
        Else
            Me.txtRetorno.Text = ">>>>>>>" & DeclaracoesECF.UsarECF.ExibeErro & "!!!!!!!!!!!!!!!!!"
            Beep()
        End If
        If DeclaracoesECF.UsarECF.ChecaCupomVinculadoFiscalECF(Me.cbModelo.Text) Then
            Me.txtRetorno.Text = DeclaracoesECF.UsarECF.ExibeRetorno
        Else
            Me.txtRetorno.Text = ">>>>>>>" & DeclaracoesECF.UsarECF.ExibeErro & "!!!!!!!!!!!!!!!!!"
            Beep()
        End If
        If DeclaracoesECF.UsarECF.dataCompara(Me.cbModelo.Text) Then
            Me.txtRetorno.Text = DeclaracoesECF.UsarECF.ExibeRetorno
        Else
            Me.txtRetorno.Text = ">>>>>>>" & DeclaracoesECF.UsarECF.ExibeErro & "!!!!!!!!!!!!!!!!!"
            Beep()
        End If
        If DeclaracoesECF.UsarECF.CapturaSerieECF(Me.cbModelo.Text, False) Then
            Me.txtRetorno.Text = DeclaracoesECF.UsarECF.ExibeRetorno
        Else
            Me.txtRetorno.Text = ">>>>>>>" & DeclaracoesECF.UsarECF.ExibeErro & "!!!!!!!!!!!!!!!!!"
            Beep()
        End If

    End Sub

    Private Sub Button18_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles Button18.Click
        ' Requests the X reading with the serial, temporary path and state taken from
        ' configuration.
        If DeclaracoesECF.UsarECF.LeituraXECF(Me.cbModelo.Text, "1", Config.Config_Perifericos_Serie_ECF, FTPFlexivel.ComCLS.comTempECF, Config.ConfigEstado) Then
            Me.txtRetorno.Text = DeclaracoesECF.UsarECF.ExibeRetorno
        Else
            Me.txtRetorno.Text = ">>>>>>>" & DeclaracoesECF.UsarECF.ExibeErro & "!!!!!!!!!!!!!!!!!"
            Beep()
        End If
    End Sub

    ''' <summary>
    ''' Runs a whole sale in order: check open receipts, open, six items, total, payment, close. The
    ''' first check only reports its result. From the open onward, any failure stops the sequence
    ''' and focuses txtRetorno, whose GotFocus handler selects the error text.
    ''' </summary>
    Private Sub Button8_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles Button8.Click

        If DeclaracoesECF.UsarECF.ChecaCuponsAbertos(Me.cbModelo.Text) Then
            Me.txtRetorno.Text = DeclaracoesECF.UsarECF.ExibeRetorno
        Else
            Me.txtRetorno.Text = ">>>>>>>" & DeclaracoesECF.UsarECF.ExibeErro & "!!!!!!!!!!!!!!!!!"
            Beep()
        End If
        If DeclaracoesECF.UsarECF.CupomAbreECF(Me.cbModelo.Text, "", "MG", "", False, "", "", "", FTPFlexivel.ComCLS.comTempECF) Then
            Me.txtRetorno.Text = DeclaracoesECF.UsarECF.ExibeRetorno
        Else
            Me.txtRetorno.Text = ">>>>>>>" & DeclaracoesECF.UsarECF.ExibeErro & "!!!!!!!!!!!!!!!!!"
            Beep()
            Me.txtRetorno.Focus()
            Exit Sub
        End If

        Dim vCont As Integer = 1
        ' vCont starts at 1 and stops at 7, so ImprimeItemECF runs six times with the same sample
        ' item.
        While vCont <> 7
            If DeclaracoesECF.UsarECF.ImprimeItemECF(Me.cbModelo.Text, "", "1234", "Teste Produto", "II", "I", "02", "3", "1,50", "%", "0", "", "MG", "", False, "UN", False, "", "", FTPFlexivel.ComCLS.comTempECF) Then
                Me.txtRetorno.Text = DeclaracoesECF.UsarECF.ExibeRetorno
            Else
                Me.txtRetorno.Text = ">>>>>>>" & DeclaracoesECF.UsarECF.ExibeErro & "!!!!!!!!!!!!!!!!!"
                Beep()
                Me.txtRetorno.Focus()
                Exit Sub
            End If
            vCont = vCont + 1
        End While
        ' Totalizing comes only after every item succeeded, because a failed item exits before
        ' this point.
        If DeclaracoesECF.UsarECF.TotalizaECF("", Me.cbModelo.Text, "", "1,00", True, 1, "1", "SP", "", "1", False, False, False, False, "", "", FTPFlexivel.ComCLS.comTempECF, Config.ConexaoDados, Config.Config_Perifericos_Numero_ECF, Config.Config_Data_Movimento_ECF, Config.CaixaNumero, Config.ConexaoDadosLocal, "", "", "6") Then
            Me.txtRetorno.Text = DeclaracoesECF.UsarECF.ExibeRetorno
        Else
            Me.txtRetorno.Text = ">>>>>>>" & DeclaracoesECF.UsarECF.ExibeErro & "!!!!!!!!!!!!!!!!!"
            Beep()
            Me.txtRetorno.Focus()
            Exit Sub
        End If

        If DeclaracoesECF.UsarECF.FormaPagamentoECF(Me.cbModelo.Text, "CARTAO", "100,00") Then
            Me.txtRetorno.Text = DeclaracoesECF.UsarECF.ExibeRetorno
        Else
            Me.txtRetorno.Text = ">>>>>>>" & DeclaracoesECF.UsarECF.ExibeErro & "!!!!!!!!!!!!!!!!!"
            Beep()
            Me.txtRetorno.Focus()
            Exit Sub
        End If

        If DeclaracoesECF.UsarECF.FechaCupomECF(Me.cbModelo.Text, "SELLERIO.NET O MELHOR SOFTWARE DO MERCADO !!", Config.ConfigEstado, False) Then
            Me.txtRetorno.Text = DeclaracoesECF.UsarECF.ExibeRetorno
        Else
            Me.txtRetorno.Text = ">>>>>>>" & DeclaracoesECF.UsarECF.ExibeErro & "!!!!!!!!!!!!!!!!!"
            Beep()
            Me.txtRetorno.Focus()
            Exit Sub
        End If

    End Sub

    Private Sub txtRetorno_TextChanged(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles txtRetorno.TextChanged

    End Sub

    ''' <summary>
    ''' Selecting the whole text on focus lets the operator copy or overwrite the last result at
    ''' once.
    ''' </summary>
    Private Sub txtRetorno_GotFocus(ByVal sender As Object, ByVal e As System.EventArgs) Handles txtRetorno.GotFocus
        Me.txtRetorno.SelectionStart = 0
        Me.txtRetorno.SelectionLength = Me.txtRetorno.TextLength

    End Sub

    Private Sub Button31_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles Button31.Click
        ' Shows the length of the text about to be printed, so long reports can be checked before
        ' printing.
        MsgBox(Me.txtConta.Text.Length & " Caracteres")
        If DeclaracoesECF.UsarECF.ImprimeRelatorioGerencialECF(Me.cbModelo.Text, Me.txtConta.Text, "Gerenciais", Config.ConfigEstado, FTPFlexivel.ComCLS.comTempECF, Config.Config_Perifericos_Serie_ECF, Config.ConexaoDadosLocal, Config.Config_Data_Movimento_ECF, Config.CaixaNumero, ClasseFuncoesGerais.ConfigLoja, Config.Config_Perifericos_Numero_ECF) Then
            Me.txtRetorno.Text = DeclaracoesECF.UsarECF.ExibeRetorno
        Else
            Me.txtRetorno.Text = ">>>>>>>" & DeclaracoesECF.UsarECF.ExibeErro & "!!!!!!!!!!!!!!!!!"
            Beep()
        End If

        ' The report is closed even when printing failed, and the close result replaces whatever
        ' the print step wrote.
        If DeclaracoesECF.UsarECF.FechaRelatorioGerencialECF(Me.cbModelo.Text, True) Then
            Me.txtRetorno.Text = DeclaracoesECF.UsarECF.ExibeRetorno
        Else
            Me.txtRetorno.Text = ">>>>>>>" & DeclaracoesECF.UsarECF.ExibeErro & "!!!!!!!!!!!!!!!!!"
            Beep()
        End If

    End Sub

    Private Sub GroupBox2_Enter(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles GroupBox2.Enter

    End Sub

    Private Sub GroupBox1_Enter(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles GroupBox1.Enter

    End Sub

    Private Sub Button27_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles Button27.Click
        Dim vCOO As String
        ' The COO result is needed to open the linked receipt, so a failure here stops before
        ' anything is printed.
        If Not DeclaracoesECF.UsarECF.ChecaCOOECF(Me.cbModelo.Text, False) Then
            Me.txtRetorno.Text = ">>>>>>>" & DeclaracoesECF.UsarECF.ExibeErro & "!!!!!!!!!!!!!!!!!"
            Beep()
            Exit Sub
        End If
        ' Val reads the leading number in ExibeRetorno, and one is subtracted before the result is
        ' stored as a String. "000123" gives 122, and text with no leading digits gives Val 0 and
        ' so "-1".
        vCOO = Val(DeclaracoesECF.UsarECF.ExibeRetorno) - 1

        ' The open, text and close steps each report their own result but do not stop the next
        ' step on failure.
        If DeclaracoesECF.UsarECF.CupomVinculadoAbreECF(Me.cbModelo.Text, "CARTAO", "100,00", vCOO) Then
            Me.txtRetorno.Text = DeclaracoesECF.UsarECF.ExibeRetorno
        Else
            Me.txtRetorno.Text = ">>>>>>>" & DeclaracoesECF.UsarECF.ExibeErro & "!!!!!!!!!!!!!!!!!"
            Beep()
        End If

        If DeclaracoesECF.UsarECF.ImprimeTextoVinculadoECF(Me.cbModelo.Text, Me.txtConta.Text) Then
            Me.txtRetorno.Text = DeclaracoesECF.UsarECF.ExibeRetorno
        Else
            Me.txtRetorno.Text = ">>>>>>>" & DeclaracoesECF.UsarECF.ExibeErro & "!!!!!!!!!!!!!!!!!"
            Beep()
        End If

        If DeclaracoesECF.UsarECF.FechaCupomVinculadoECF(Me.cbModelo.Text) Then
            Me.txtRetorno.Text = DeclaracoesECF.UsarECF.ExibeRetorno
        Else
            Me.txtRetorno.Text = ">>>>>>>" & DeclaracoesECF.UsarECF.ExibeErro & "!!!!!!!!!!!!!!!!!"
            Beep()
        End If
    End Sub

    Private Sub Button32_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles Button32.Click
        ' Cancels item "2" and writes to txtRetorno only on failure, so on success the box keeps
        ' its earlier text. Button28 and Button29 follow the same pattern.
        If Not DeclaracoesECF.UsarECF.CancelaItemECF(Me.cbModelo.Text, "2", Config.TerminalNumero, ClasseFuncoesGerais.ConfigLoja, FTPFlexivel.ComCLS.comTempECF, Config.ConexaoDadosLocal, Config.Config_Perifericos_Serie_ECF, Config.Config_Perifericos_Numero_ECF) Then
            Me.txtRetorno.Text = ">>>>>>>" & DeclaracoesECF.UsarECF.ExibeErro & "!!!!!!!!!!!!!!!!!"
            Beep()
            Exit Sub
        End If
    End Sub

    Private Sub Button30_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles Button30.Click
        If DeclaracoesECF.UsarECF.CarregaAliquotasECF(Me.cbModelo.Text, Config.ConfigEstado, FTPFlexivel.ComCLS.comTempECF, Config.Config_Perifericos_Serie_ECF, Config.ConexaoDadosLocal, Config.Config_Data_Movimento_ECF, Config.CaixaNumero, ClasseFuncoesGerais.ConfigLoja, Config.Config_Perifericos_Numero_ECF) Then
            Me.txtRetorno.Text = DeclaracoesECF.UsarECF.ExibeRetorno
        Else
            Me.txtRetorno.Text = ">>>>>>>" & DeclaracoesECF.UsarECF.ExibeErro & "!!!!!!!!!!!!!!!!!"
            Beep()
        End If

    End Sub

    Private Sub Button28_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles Button28.Click
        ' Prints a withdrawal of "1,50" with an empty final argument.
        If Not DeclaracoesECF.UsarECF.SangriaImprimeECF(Me.cbModelo.Text, "1,50", Config.Config_Perifericos_Serie_ECF, FTPFlexivel.ComCLS.comTempECF, Config.ConexaoDadosLocal, Config.Config_Data_Movimento_ECF, Config.CaixaNumero, ClasseFuncoesGerais.ConfigLoja, Config.Config_Perifericos_Numero_ECF, Config.ConfigEstado, "") Then
            Me.txtRetorno.Text = ">>>>>>>" & DeclaracoesECF.UsarECF.ExibeErro & "!!!!!!!!!!!!!!!!!"
            Beep()
            Exit Sub
        End If
    End Sub

    Private Sub Button29_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles Button29.Click
        ' Prints a cash supply of "1,50" under the method "DINHEIRO".
        If Not DeclaracoesECF.UsarECF.SuprimentoImprimeECF(Me.cbModelo.Text, "1,50", "DINHEIRO", Config.Config_Perifericos_Serie_ECF, FTPFlexivel.ComCLS.comTempECF, Config.ConexaoDadosLocal, Config.Config_Data_Movimento_ECF, Config.CaixaNumero, ClasseFuncoesGerais.ConfigLoja, Config.Config_Perifericos_Numero_ECF, Config.ConfigEstado) Then
            Me.txtRetorno.Text = ">>>>>>>" & DeclaracoesECF.UsarECF.ExibeErro & "!!!!!!!!!!!!!!!!!"
            Beep()
            Exit Sub
        End If
    End Sub

    ''' <summary>
    ''' Compares every running process name with NomeAplicativo without regard to case, and stops at
    ''' the first match. Process names leave out the ".exe" extension, so the caller passes the bare
    ''' name. An exception is swallowed and the function returns whatever value was set before it.
    ''' </summary>
    Public Function ProcuraAplicativo(ByVal NomeAplicativo As String) As Boolean
        Dim arrProcesso As Process
        Dim Processos() As Process
        Try
            ProcuraAplicativo = False
            Processos = Process.GetProcesses

            For Each arrProcesso In Processos
                If UCase(arrProcesso.ProcessName) = UCase(NomeAplicativo) Then
                    ProcuraAplicativo = True
                    Exit For
                End If
            Next
        Catch ex As Exception

        End Try

    End Function

    Private Sub Timer1_Tick(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles Timer1.Tick
        ' The timer is disabled while the file is checked, so another tick cannot run this handler
        ' again mid-way. It is re-enabled at the end, including after Close has been called.
        Me.Timer1.Enabled = False
        ' The marker file is deleted before closing, so it does not close the next run of this
        ' program straight away.
        If System.IO.File.Exists("C:\Ms\Sellerionet\fim.txt") Then
            System.IO.File.Delete("C:\Ms\Sellerionet\fim.txt")
            Me.Close()
        End If
        Me.Timer1.Enabled = True
    End Sub
End Class
