' Runs a fingerprint form on the NBioBSP SDK that either enrolls a finger under a numeric user ID
' or identifies a captured finger against an in-memory index-search database. The database is kept
' in the file named by Nome_Arquivo_Digitais, with a companion .FID text file that holds one
' tab-separated row per stored sample: ID, finger and sample number. LoadDB fills both the engine
' and listSearchDB, and Save_DB writes the engine file plus the .FID rows taken from that list.
' The engine and the list must therefore stay in step. The Paint handler picks the mode from
' ADMDigitais.
Imports System.IO

Imports NITGEN.SDK.NBioBSP
Imports NITGEN.SDK.NBioBSP.NBioAPI

Partial Public Class Frm_Id

    ''' <summary>
    ''' IndexSearch is built from the NBioAPI instance, so the SDK object has to exist before it.
    ''' </summary>
    Public Sub New()
        MyBase.New()

        'This call is required by the Windows Form Designer.
        InitializeComponent()

        'Add any initialization after the InitializeComponent() call

        ' Create and Initialize NBioAPI instance
        m_NBioAPI = New NBioAPI()

        ' Create Index Search Object
        m_IndexSearch = New NBioAPI.IndexSearch(m_NBioAPI)
    End Sub

    Private m_NBioAPI As NBioAPI
    Private m_IndexSearch As NBioAPI.IndexSearch
    ''' <summary>
    ''' Lets the Paint handler arm Timer1 on the first paint only, in ADMDigitais mode.
    ''' </summary>
    Private m_PrimeiraCarga As Boolean = True

    ''' <summary>
    ''' Shows the SDK's text for the code with the raw number in brackets, for example "... [259]".
    ''' </summary>
    Public Sub DisplayErrorMsg(ByVal ret As UInt32)
        MessageBox.Show(NBioAPI.Error.GetErrorDescription(ret) & " [" & ret.ToString() & "]", "Error!", MessageBoxButtons.OK, MessageBoxIcon.Error)
    End Sub

    ''' <summary>
    ''' The engine is initialized before MyBase.OnLoad raises Load. This means Frm_Id_Load's LoadDB
    ''' already works against a ready engine.
    ''' </summary>
    Protected Overrides Sub OnLoad(ByVal e As System.EventArgs)
        ' Initialize Index Search Engine
        Dim ret As UInt32 = m_IndexSearch.InitEngine()

        ' A nonzero return code means failure. The string form is converted back to a number for
        ' this comparison, so "0" compares equal to 0.
        If (ret.ToString() <> 0) Then
            DisplayErrorMsg(ret)
        End If

        ' Show NBioAPI Version
        Dim Version As NBioAPI.Type.VERSION
        Version = New NBioAPI.Type.VERSION()

        m_NBioAPI.GetVersion(Version)
        ' Minor is padded to four digits, so Major 4 and Minor 22 display as "v4.0022".
        Me.Text = String.Format("IndexSearch Demo for VB.NET using class library (BSP Version : v{0}.{1:D4})", Version.Major, Version.Minor)
        Me.listSearchDB.Items.Clear()
        Me.listResult.Items.Clear()
        MyBase.OnLoad(e)
    End Sub

    ''' <summary>
    ''' Only the in-memory engine is emptied. The files on disk stay as they are, so the next LoadDB
    ''' restores the data.
    ''' </summary>
    Protected Overrides Sub OnClosed(ByVal e As System.EventArgs)

        ' Remove Data
        m_IndexSearch.ClearDB()
    End Sub

    Private Sub btnRegist_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles btnRegist.Click
        RegistrarDigital()
    End Sub

    ''' <summary>
    ''' Enrolls a new finger, adds it to the engine, lists the resulting samples, saves both files
    ''' and closes the form. Every failure path exits without saving.
    ''' </summary>
    Public Sub RegistrarDigital()
        Dim UID As Integer
        Dim intIndex As Integer
        Dim ret As UInt32
        Dim nUID As UInt32
        Dim FP_InfoArray As NBioAPI.IndexSearch.FP_INFO()
        Dim hNewFIR As NBioAPI.Type.HFIR

        Try
            UID = Convert.ToInt32(textUserID.Text, 10)

            ' A zero, negative or non-numeric ID ends registration silently, before the reader is opened.
            If UID <= 0 Then
                Throw New Exception
            End If
        Catch
            Exit Sub
        End Try

        ' The same text is parsed again as unsigned for AddFIR. The check above has already
        ' ensured it is a positive Int32, so it fits.
        nUID = System.Convert.ToUInt32(textUserID.Text, 10)

        ' Open NBioBSP Device
        m_NBioAPI.OpenDevice(NBioAPI.Type.DEVICE_ID.AUTO)

        ' Capture Finger Data And Enroll Template
        ret = m_NBioAPI.Enroll(hNewFIR, Nothing)
        ' A failed or cancelled enrollment closes the device and leaves without a message, so
        ' nothing is added.
        If (ret.ToString() <> 0) Then
            m_NBioAPI.CloseDevice(NBioAPI.Type.DEVICE_ID.AUTO)
            Exit Sub
        End If

        ' Close Device
        m_NBioAPI.CloseDevice(NBioAPI.Type.DEVICE_ID.AUTO)

        ' Add Data
        ret = m_IndexSearch.AddFIR(hNewFIR, nUID, FP_InfoArray)

        If (ret.ToString() <> 0) Then
            DisplayErrorMsg(ret)
            Exit Sub
        End If

        ' Each entry becomes a row in the column order ID, finger, sample. Save_DB writes that
        ' order and btnDBRemove reads it back.
        For intIndex = 0 To FP_InfoArray.GetUpperBound(0)

            Dim FP_Info As NBioAPI.IndexSearch.FP_INFO = FP_InfoArray(intIndex)
            Dim item As System.Windows.Forms.ListViewItem = New System.Windows.Forms.ListViewItem()
            item.Text = FP_Info.ID.ToString()
            item.SubItems.Add(FP_Info.FingerID.ToString())
            item.SubItems.Add(FP_Info.SampleNumber.ToString())
            Me.listSearchDB.Items.Add(item)
        Next

        Save_DB()
        Close()
    End Sub

    ''' <summary>
    ''' Called by IdentifyData while it searches. ProgressPos drives the bar, whose range was set to
    ''' 0..DB_Count, and a position outside that range makes the Value setter throw. The method
    ''' returns 0, the code that the trailing comment names as no error.
    ''' </summary>
    Public Function myCallback(ByRef cbParam0 As NBioAPI.IndexSearch.CALLBACK_PARAM_0, ByVal userParam As System.IntPtr) As UInt32
        Me.progressIdentify.Value = Convert.ToInt32(cbParam0.ProgressPos)
        Dim ret As UInt32 = Convert.ToUInt32(0)
        Return ret 'NBioAPI.Error.NO_ERROR
    End Function

    Private Sub btnIdentify_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles btnIdentify.Click
        IdentificaUsuario()
    End Sub

    Public Sub IdentificaUsuario()
1:
        ' The label just above is the target of GoTo 1. Each unmatched finger therefore reloads
        ' the database, clears the results and captures again, until a match is found or a capture
        ' fails.
        LoadDB()
        Me.listResult.Items.Clear()

        ' Open NBioBSP Device
        m_NBioAPI.OpenDevice(NBioAPI.Type.DEVICE_ID.AUTO)

        ' Capture Finger Data
        Dim hCapturedFIR As NBioAPI.Type.HFIR

        Dim ret As UInt32 = m_NBioAPI.Capture(hCapturedFIR)

        ' A failed or cancelled capture closes the device and the whole form, so no ID is
        ' produced.
        If (ret.ToString() <> 0) Then
            m_NBioAPI.CloseDevice(NBioAPI.Type.DEVICE_ID.AUTO)
            Me.Close()
            Exit Sub
        End If

        ' Close Device
        m_NBioAPI.CloseDevice(NBioAPI.Type.DEVICE_ID.AUTO)

        ' Get Data Count
        Dim DB_Count As UInt32
        m_IndexSearch.GetDataCount(DB_Count)

        ' Show Progressbar
        Me.progressIdentify.Minimum = 0
        ' The bar spans the stored record count; for example, three enrolled samples give a range
        ' of 0 to 3.
        Me.progressIdentify.Maximum = Convert.ToInt32(DB_Count)

        ' Identify Data
        Dim Result_FP_Info As NBioAPI.IndexSearch.FP_INFO
        Dim CallBackInfo As NBioAPI.IndexSearch.CALLBACK_INFO_0 = New NBioAPI.IndexSearch.CALLBACK_INFO_0()
        Dim CallBackFunction As NBioAPI.IndexSearch.INDEXSEARCH_CALLBACK = New NBioAPI.IndexSearch.INDEXSEARCH_CALLBACK(AddressOf myCallback)

        CallBackInfo.CallBackFunction = CallBackFunction

        ' Any nonzero result, whether it means no match or an error, is reported the same way as
        ' an unregistered finger.
        If (m_IndexSearch.IdentifyData(hCapturedFIR, Convert.ToUInt32(5), Result_FP_Info, CallBackInfo).ToString() <> 0) Then

            MsgBox("Digital não cadastrada no sistema!", MsgBoxStyle.Exclamation, UsarCLS.paf_nome)

            GoTo 1
        End If

        ' Show User Information
        Dim item As System.Windows.Forms.ListViewItem = New System.Windows.Forms.ListViewItem()
        item.Text = Result_FP_Info.ID.ToString()
        item.SubItems.Add(Result_FP_Info.FingerID.ToString())
        item.SubItems.Add(Result_FP_Info.SampleNumber.ToString())
        listResult.Items.Add(item)

        ' The matched user ID is stored in IdentificaPelaDigital before the form closes.
        IdentificaPelaDigital = CType(Result_FP_Info.ID.ToString(), Int64)

        Me.Close()

    End Sub

    Private Sub btnExit_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles btnExit.Click
        Me.Close()
    End Sub

    ''' <summary>
    ''' Removes the selected rows from the engine and the list, one row at a time.
    ''' </summary>
    Private Sub btnDBRemove_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles btnDBRemove.Click
        If (Me.listSearchDB.Items.Count <= 0) Then
            Return
        End If

        ' Check Selected Item
        If (Me.listSearchDB.SelectedItems.Count <= 0) Then
            MessageBox.Show("Select item ...", "Error!", MessageBoxButtons.OK, MessageBoxIcon.Information)
            Return
        End If

        ' Remove Data
        Dim Ret As UInt32 = System.Convert.ToUInt32(0)
        Dim i As Integer
        Dim bRet As Boolean = True
        ' RemoveData stops at the first nonzero code. Each list row is removed as soon as its call
        ' succeeds.
        For i = Me.listSearchDB.SelectedItems.Count - 1 To 0 Step -1
            Dim UID As UInt32 = System.Convert.ToUInt32(Me.listSearchDB.SelectedItems(i).Text)
            ' Finger and sample columns must parse as 0 to 255. Convert.ToByte throws on anything
            ' larger or non-numeric.
            Dim FingerID As Byte = System.Convert.ToByte(Me.listSearchDB.SelectedItems(i).SubItems(1).Text)
            Dim SampleNumber As Byte = System.Convert.ToByte(Me.listSearchDB.SelectedItems(i).SubItems(2).Text)
            Ret = m_IndexSearch.RemoveData(UID, FingerID, SampleNumber)

            If (Ret.ToString() <> 0) Then
                bRet = False
                Exit For
            End If
            Me.listSearchDB.SelectedItems(i).Remove()
        Next

        ' On failure, rows removed before the failing one are already gone from both the engine
        ' and the list.
        If bRet Then
            MessageBox.Show("Remove data success!")
        Else
            DisplayErrorMsg(Ret)
        End If
    End Sub

    Private Sub btnSaveFile_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles btnSaveFile.Click
        Save_DB()
    End Sub

    ''' <summary>
    ''' Writes nothing when Nome_Arquivo_Digitais is empty. Otherwise it saves the engine file, then
    ''' the .FID file with the same base name.
    ''' </summary>
    Public Sub Save_DB()

        Dim ret As UInt32 = System.Convert.ToUInt32(0)

        Dim SaveDlg As SaveFileDialog
        SaveDlg = New SaveFileDialog()
        Dim filename_xml As String

        filename_xml = ""

        filename_xml = Nome_Arquivo_Digitais

        If Not filename_xml = "" Then

            ret = m_IndexSearch.SaveDBToFile(filename_xml)

            If (ret.ToString() <> 0) Then
                DisplayErrorMsg(ret)
                Exit Sub
            End If

            ' Save Text File
            filename_xml = Path.ChangeExtension(filename_xml, "FID")

            ' FileMode.Create overwrites the previous .FID file. Its rows come from listSearchDB,
            ' not from the engine.
            Dim file As FileStream = New FileStream(filename_xml, FileMode.Create)
            Dim swriter As StreamWriter = New StreamWriter(file)
            Dim i As Integer
            For i = 0 To Me.listSearchDB.Items.Count - 1
                swriter.WriteLine(Me.listSearchDB.Items(i).Text + vbTab + Me.listSearchDB.Items(i).SubItems(1).Text + vbTab + Me.listSearchDB.Items(i).SubItems(2).Text)
            Next
            swriter.Close()
            file.Close()

        End If

    End Sub

    ''' <summary>
    ''' Both the list and the engine are emptied, but the files keep their contents until the next
    ''' Save_DB.
    ''' </summary>
    Private Sub btnDBClear_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles btnDBClear.Click
        Me.listSearchDB.Items.Clear()

        ' Remove Data
        m_IndexSearch.ClearDB()
    End Sub

    Private Sub btnLoadFile_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles btnLoadFile.Click
        LoadDB()
    End Sub

    ''' <summary>
    ''' Replaces the engine contents and the list with what is in the saved files.
    ''' </summary>
    Public Sub LoadDB()

        Dim ret As UInt32 = System.Convert.ToUInt32(0)

        ' If the file is missing, the current engine and list contents are left untouched.
        If File.Exists(Nome_Arquivo_Digitais) = False Then
            Exit Sub
        End If

        Dim filename_xml As String

        filename_xml = Nome_Arquivo_Digitais

        If Not filename_xml = "" Then
            Me.listSearchDB.Items.Clear()

            ' Remove Data
            m_IndexSearch.ClearDB()

            ' Load File
            ret = m_IndexSearch.LoadDBFromFile(filename_xml)

            If (ret.ToString() <> 0) Then
                DisplayErrorMsg(ret)
                Exit Sub
            End If

            ' Load Text File
            Me.listSearchDB.Items.Clear()
            filename_xml = Path.ChangeExtension(filename_xml, "FID")

            ' FileMode.Open requires the .FID file to exist beside the engine file. If it is
            ' absent, an exception propagates from here.
            Dim file As FileStream = New FileStream(filename_xml, FileMode.Open)
            Dim sreader As StreamReader = New StreamReader(file)


            ' Each line such as "12<tab>1<tab>0" becomes one row, but only in ADMDigitais mode. A
            ' line with fewer than three fields throws, and the Catch stops reading while keeping
            ' the rows already added.
            Do While sreader.Peek() >= 0
                Try
                    Dim linha As String = sreader.ReadLine()
                    Dim registros As String() = linha.Split(vbTab)

                    If ADMDigitais Then
                        Dim item As System.Windows.Forms.ListViewItem = New System.Windows.Forms.ListViewItem

                        ' Rows whose ID equals textUserID.Text are left out of the list, though
                        ' they stay loaded in the engine.
                        If registros(0) = textUserID.Text Then
                        Else
                            item.Text = registros(0)
                            item.SubItems.Add(registros(1))
                            item.SubItems.Add(registros(2))
                            Me.listSearchDB.Items.Add(item)
                        End If
                    End If
                Catch
                    Exit Do
                End Try
            Loop

            sreader.Close()
            file.Close()
        Else
            MsgBox("Erro ao carregar arquivo de digitais !", MsgBoxStyle.Exclamation, UsarCLS.paf_nome)
            Me.Close()
        End If
    End Sub

    ''' <summary>
    ''' Copies two fixed files through the UsarCLS helpers, reading each whole text file and writing
    ''' it under a new name.
    ''' </summary>
    Private Sub Button1_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles Button1.Click
        Dim sComando As String

        'arquivo.FID - conteudo   1nome tab numero da digital tab numero da amostra

        sComando = UsarCLS.Le_Arquivo_Texto_Completo("C:\testebiometria1.FID")

        UsarCLS.Grava_Arquivo_Texto("c:\gravacao.FID", sComando)


        'qwfdqwevas.ISDB - conteudo dos numero das digitais sem arquivo

        sComando = UsarCLS.Le_Arquivo_Texto_Completo("C:\testebiometria1.ISDB")

        UsarCLS.Grava_Arquivo_Texto("c:\gravacao.ISDB", sComando)

    End Sub

    Private Sub Frm_Id_Layout(ByVal sender As Object, ByVal e As System.Windows.Forms.LayoutEventArgs) Handles MyBase.Layout

    End Sub

    Private Sub Frm_Id_Load(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles MyBase.Load
        LoadDB()
    End Sub

    Private Sub Timer1_Tick(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles Timer1.Tick
        ' The timer is disabled first so that it triggers a single LoadDB.
        Timer1.Enabled = False
        LoadDB()
    End Sub

    ''' <summary>
    ''' The form is invisible (Opacity 0), so painting starts the work. In ADMDigitais mode the first
    ''' paint arms the timer for one LoadDB after 1000 ms. Otherwise it starts identification.
    ''' </summary>
    Private Sub Frm_Id_Paint(ByVal sender As Object, ByVal e As System.Windows.Forms.PaintEventArgs) Handles MyBase.Paint
        If ADMDigitais Then
            If m_PrimeiraCarga Then
                m_PrimeiraCarga = False
                Timer1.Enabled = True
            End If
            Exit Sub
        Else
            ' Identification runs inside the paint handler, so it blocks until capture and search
            ' finish. It always ends by closing the form.
            IdentificaUsuario()
        End If
    End Sub

    Private Sub Button2_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles Button2.Click

    End Sub
End Class
