' Form logic for a radio programming tool: help and manual launching, keyboard shortcuts, a hex
' text dump of a saved radio data file, startup setup, radio reads, and firmware reflashing over
' USB. Reflashing is a state machine: CheckForBoot identifies the bootloader reply and calls
' LoadProgram, which parses an S-record file into flash_image and hands each 512-byte page to
' WriteFlashPage. BootState, BootInProcess and BootAddr carry progress between calls. Reads and
' writes share the usboutBuf/usbinBuf buffers through DoUSBWrite and DoUSBRead. Data read from the
' radio or from a file lands in inBuf before it is decoded or dumped.
Imports System.IO

Partial Public Class frmMain
    Inherits System.Windows.Forms.Form


    Private Sub ViewHelpToolStripMenuItem_Click(sender As Object, e As System.EventArgs) Handles ViewHelpToolStripMenuItem.Click
        OpenHelpFile()
    End Sub

    ''' <summary>
    ''' LiteProg picks the basic or full manual and ExpandedModel picks the RQA or RQT edition. An
    ''' RQA manual opens only when FileExists finds it by relative path; otherwise the RQT manual
    ''' under StartupPath is opened.
    ''' </summary>
    Public Sub OpenHelpFile()

        Dim openPDF As ProcessStartInfo = New ProcessStartInfo

        openPDF.Verb = "Open"
        openPDF.WindowStyle = ProcessWindowStyle.Normal
        openPDF.UseShellExecute = True

        If LiteProg = True Then
            If ExpandedModel = True Then
                If My.Computer.FileSystem.FileExists("RQA_Basic_Programmer.pdf") = True Then
                    Process.Start(System.Windows.Forms.Application.StartupPath & "\RQA_Basic_Programmer.pdf")
                Else
                    Process.Start(System.Windows.Forms.Application.StartupPath & "\RQT_Basic_Programmer.pdf")
                End If
            Else
                Process.Start(System.Windows.Forms.Application.StartupPath & "\RQT_Basic_Programmer.pdf")
            End If
        Else
            If ExpandedModel = True Then
                If My.Computer.FileSystem.FileExists("RQA_programmer.pdf") = True Then
                    Process.Start(System.Windows.Forms.Application.StartupPath & "\RQA_programmer.pdf")
                Else
                    Process.Start(System.Windows.Forms.Application.StartupPath & "\RQT_programmer.pdf")
                End If
            Else
                Process.Start(System.Windows.Forms.Application.StartupPath & "\RQT_programmer.pdf")
            End If
        End If

    End Sub

    ''' <summary>
    ''' Both the RQT and RQA manual menu items open the same web page. Any launch failure is
    ''' swallowed, and the cursor is reset afterwards either way.
    ''' </summary>
    Private Sub tsmRQTUserManual_Click(sender As Object, e As System.EventArgs) Handles tsmRQTUserManual.Click, tsmRQAUserManual.Click

        Try
            Me.Cursor = Cursors.AppStarting
            Process.Start("https://www.radiomaker.example/user-manuals")
        Catch ex As System.Exception

        End Try

        Me.Cursor = Cursors.Default

    End Sub

    Private Sub frmMain_KeyDown(sender As Object, e As KeyEventArgs) Handles Me.KeyDown


        ' Alt+Shift+F12 runs UpgradeJM60 only while Label1 shows Connected. F1 and Ctrl+C work in
        ' any state. Ctrl+C tests KeyCode: under Mono KeyValue carries the modifier bits too.
        If (Label1.Text = "Connected" And (e.Alt = True And e.KeyValue = Keys.F12 And e.Shift = True)) Then
            ' Repaints the form so pending drawing is done before the long USB or dialog work that
            ' follows.
            Me.Refresh()
            UpgradeJM60()
            Return
        ElseIf (e.KeyValue = Keys.F1) Then
            OpenHelpFile()
            Return
        ElseIf (e.Control = True) And (e.KeyCode = Keys.C) Then
            Me.Refresh()
            SaveTextRDF()
            Return
        End If

    End Sub

    ''' <summary>
    ''' Prompts for a .rdf file, loads its buffer into inBuf, then writes inBuf as a hex dump of 64
    ''' lines of 16 bytes. If the open dialog is cancelled, the dump still runs on whatever inBuf
    ''' already holds.
    ''' </summary>
    Public Sub SaveTextRDF()

        Dim RdfFile As Short
        Dim I As Short
        Dim TxtFile As String
        Dim OutData As String

        'get file name of source data file
        Static OpenFileDialog1 As New System.Windows.Forms.OpenFileDialog
        Me.Refresh()
        OpenFileDialog1.Filter = "Radio Data Files (*.rdf)|*.rdf"
        OpenFileDialog1.FilterIndex = 2
        If OpenFileDialog1.InitialDirectory = "" Then
            OpenFileDialog1.InitialDirectory = System.Windows.Forms.Application.StartupPath
        End If
        If OpenFileDialog1.ShowDialog() = System.Windows.Forms.DialogResult.OK Then
            FileName = OpenFileDialog1.FileName
            RdfFile = FreeFile()
            FileOpen(RdfFile, FileName, OpenMode.Binary, OpenAccess.Read)
            ' FileGet reads the whole SourceRadio2 record from the start of the binary file;
            ' FileID is then checked to reject files of another format.
            FileGet(RdfFile, SourceRadio2)
            FileClose(RdfFile)
            If SourceRadio2.FileID = "RRCP5" Then
                ' Clamps the copy to BufLen and to the last index both arrays share. Example:
                ' BufLen 1024 with two 1025-element arrays gives LastIndex 1024, so indexes 0 to
                ' 1024 are copied.
                Dim LastIndex As Integer = Math.Min(CInt(SourceRadio2.BufLen), Math.Min(inBuf.Length, SourceRadio2.Buf.Length) - 1)
                For I = 0 To CShort(LastIndex)
                    inBuf(I) = SourceRadio2.Buf(I)
                Next I
                RadioType = SourceRadio2.RadioType
                ModelName = SourceRadio2.ModelName
                ModelName = RTrim(ModelName)
                fwrev = SourceRadio2.fwrev
            Else
                MsgBox("This doesn't appear to be a valid Radio data file...Please try again.", MsgBoxStyle.Critical, "Invalid Data File")
                Return
            End If
        End If

        'select text file
        TxtFile = ""
        Static SaveFileDialog1 As New System.Windows.Forms.SaveFileDialog

        SaveFileDialog1.Filter = "Text Files (*.txt)|*.txt"
        SaveFileDialog1.FilterIndex = 2
        If SaveFileDialog1.ShowDialog() = System.Windows.Forms.DialogResult.OK Then
            TxtFile = SaveFileDialog1.FileName
        Else
            Return
        End If

        Try
            ' File number 1 is fixed here and is closed both on the error path and after the dump.
            FileOpen(1, TxtFile, OpenMode.Output)
        Catch ex As System.Exception
            MsgBox("Can not access " & TxtFile & " " & ex.Message)
            FileClose(1)
            Return
        End Try

        For I = 0 To 1023
            ' Each line is the offset from formattedHexInt(I, 3), two spaces, then four groups of
            ' four hex bytes. Each group is followed by a space except the last, which ends with
            ' vbNewLine because Print adds no line break of its own.
            OutData = formattedHexInt(I, 3) & "  " & formattedHex(inBuf(I), 2)
            OutData = OutData & formattedHex(inBuf(I + 1), 2)
            OutData = OutData & formattedHex(inBuf(I + 2), 2)
            OutData = OutData & formattedHex(inBuf(I + 3), 2) & " "
            OutData = OutData & formattedHex(inBuf(I + 4), 2)
            OutData = OutData & formattedHex(inBuf(I + 5), 2)
            OutData = OutData & formattedHex(inBuf(I + 6), 2)
            OutData = OutData & formattedHex(inBuf(I + 7), 2) & " "
            OutData = OutData & formattedHex(inBuf(I + 8), 2)
            OutData = OutData & formattedHex(inBuf(I + 9), 2)
            OutData = OutData & formattedHex(inBuf(I + 10), 2)
            OutData = OutData & formattedHex(inBuf(I + 11), 2) & " "
            OutData = OutData & formattedHex(inBuf(I + 12), 2)
            OutData = OutData & formattedHex(inBuf(I + 13), 2)
            OutData = OutData & formattedHex(inBuf(I + 14), 2)
            OutData = OutData & formattedHex(inBuf(I + 15), 2) & vbNewLine
            Print(1, OutData)
            I = I + 15
        Next

        FileClose(1)

    End Sub

    ''' <summary>
    ''' Shows the full text of any exception that reaches the AppDomain unhandled, including the
    ''' stack trace.
    ''' </summary>
    Private Sub CatchUnhandledExceptions(ByVal sender As Object, ByVal e As UnhandledExceptionEventArgs)
        MessageBox.Show(e.ExceptionObject.ToString())
    End Sub

    Private Sub frmMain_Load(sender As Object, e As System.EventArgs) Handles MyBase.Load

        ' Registered first so that failures during the rest of startup are still reported.
        AddHandler AppDomain.CurrentDomain.UnhandledException, New UnhandledExceptionEventHandler(AddressOf CatchUnhandledExceptions)

        Dim cur_version As String

        ' The Finally block is empty and there is no Catch, so a failure to create AppPath still
        ' propagates.
        Try
            If Not Directory.Exists(AppPath) Then
                Dim di As DirectoryInfo = Directory.CreateDirectory(AppPath)
            End If
        Finally
        End Try

        cur_version = ""
        gbterminal.Visible = False
        gbAlign.Visible = False
        FlashDone = False
        RadioRead = False

        If LiteProg = True Then

            ' The help item is enabled only when the matching RQT manual is found by relative
            ' path. OpenHelpFile also relies on this file as its fallback.
            If My.Computer.FileSystem.FileExists("RQT_Basic_Programmer.pdf") = True Then
                ViewHelpToolStripMenuItem.Enabled = True
            End If

        Else
            If My.Computer.FileSystem.FileExists("RQT_programmer.pdf") = True Then
                ViewHelpToolStripMenuItem.Enabled = True
            End If
        End If

        If (My.Application.Info.Version.MinorRevision > 0) Then
            cur_version = Application.ProductVersion & " Beta"
        Else
            cur_version = My.Application.Info.Version.Major & "." & My.Application.Info.Version.Minor & "." & My.Application.Info.Version.Build
        End If


        ' The basic edition hides the tuning, terminal, firmware and two other menu items and uses
        ' a different title prefix.
        If LiteProg = True Then

            ToolStripMenuItem4.Visible = False
            PTuneRadioToolStripMenuItem.Visible = False
            TerminalModeToolStripMenuItem.Visible = False
            UpgradeFirmwareToolStripMenuItem.Visible = False
            ToolStripMenuItem3.Visible = False
            Me.Text = "RQT-PCPS BASIC ver: " & cur_version
        Else
            Me.Text = "RQT-PCPS ver: " & cur_version
        End If

        BootState = 0

        RadioData.Initialize()

        ' VB array bounds are upper indexes, so Buf has 1025 bytes (0 to 1024) and Future has 13.
        DestRadio.Buf = New Byte(1024) {}
        DestRadio.Future = New Byte(12) {}

        Init_QCTable()

        LoadRadioList()

        ' The USB connection is opened last, after the tables and radio list it may need are in
        ' place.
        USB1.OpenConnection()

    End Sub


    ''' <summary>
    ''' Converts one ASCII hex digit to its value, for example 67 ('C') gives 67 - 65 + 10 = 12. Any
    ''' other byte leaves b at its default, so the result is 0. There is no As clause, so the return
    ''' type is Object.
    ''' </summary>
    Private Function ConvertHex(ByVal sbyt As Byte)

        Dim b As Integer

        If (sbyt <= 57 And sbyt >= 48) Then
            b = sbyt - 48
        ElseIf (sbyt <= 70 And sbyt >= 65) Then
            b = sbyt - 65 + 10
        ElseIf (sbyt <= 102 And sbyt >= 97) Then
            ' a being the smallest letter has value 10
            b = sbyt - 97 + 10
        End If
        Return b
    End Function

    ''' <summary>
    ''' Sends one flash page: an &amp;HFD packet carrying BootAddr as high byte and low byte, then
    ''' 74 &amp;HFE packets of 7 image bytes each.
    ''' </summary>
    Private Sub WriteFlashPage()

        Dim I As Integer
        Dim J As Integer

        ' Starts the flash timer, which LoadProgram turns off again once the last page is written.
        Timer_Flash.Enabled = True

        usboutBuf(0) = &HFD

        usboutBuf(1) = BootAddr \ 256
        usboutBuf(2) = BootAddr And 255

        DoUSBWrite()

        For I = 1 To 74

            For J = 1 To 7
                ' flash_image index 0 corresponds to address &H8000 (32768). BootAddr advances
                ' once per byte sent.
                usboutBuf(J) = flash_image(BootAddr - 32768)

                BootAddr += 1
            Next J
            usboutBuf(0) = &HFE

            ' A 12 ms pause before each data packet spaces the writes to the device.
            System.Threading.Thread.Sleep(12)

            DoUSBWrite()

        Next I

        ' 74 × 7 = 518 bytes are sent, but masking with 65024 (&HFE00) rounds down to a 512-byte
        ' boundary. Example: &H8000 + 518 = &H8206 becomes &H8200, so each call advances exactly
        ' one 512-byte page and the 6 extra bytes are sent again at the start of the next page.
        BootAddr = BootAddr And 65024

        ProgressBar1.Value = ProgressBar1.Value + 1

    End Sub

    ''' <summary>
    ''' State 0 loads and parses the image and writes the first page, then moves to state 3. Each
    ''' later call in state 3 writes one more page until BootAddr reaches &amp;HEC00. States 1, 2
    ''' and 4 do nothing.
    ''' </summary>
    Private Sub LoadProgram()

        Dim I As Integer
        Dim J As Integer
        Dim Byte_Cnt As Integer
        Dim Addr As Integer
        Dim OpenFileDialog1 As New System.Windows.Forms.OpenFileDialog()

        Select Case BootState

            Case 0

                'force the user to select the s19 file
                If Srec_image(0) = 0 Then
                    DisableMenus()
                    OpenFileDialog1.Filter = "Radio Data Files (*.s19)|*.s19"
                    OpenFileDialog1.FilterIndex = 2
                    OpenFileDialog1.InitialDirectory = System.Windows.Forms.Application.StartupPath
                    If OpenFileDialog1.ShowDialog() = System.Windows.Forms.DialogResult.OK Then
                        FileName = OpenFileDialog1.FileName
                        Dim ProgFile As String
                        Using ProgReader As StreamReader = My.Computer.FileSystem.OpenTextFileReader(FileName)
                            ProgFile = ProgReader.ReadLine()
                        End Using

                        ' The file's first line must name the same radio family that ExpandedModel
                        ' reports, or the upgrade is refused.
                        If ProgFile = "RADIOTYPE=RQT151_451" And ExpandedModel = False Then
                            Srec_image = My.Computer.FileSystem.ReadAllBytes(FileName)
                        ElseIf ProgFile = "RADIOTYPE=RQA151_451" And ExpandedModel = True Then
                            Srec_image = My.Computer.FileSystem.ReadAllBytes(FileName)
                            ' For the expanded model the radio is told to enter bootloader mode
                            ' once the file is accepted.
                            usboutBuf(0) = cmd_Upgrade_Firm                   'reset the radio to bootloader mode'
                            DoUSBWrite()
                        Else
                            MsgBox("Cannot Upgrade Firmware!,wrong radio type or older hardware version", MsgBoxStyle.Critical, "Cannot Upgrade Firmware!")
                            Return
                        End If
                    Else
                        MsgBox("No Firmware Selected.", MsgBoxStyle.Critical, "Cannot Upgrade Firmware!")
                        Return
                    End If
                End If

                ' Unwritten flash is filled with 255 so gaps between records hold that value.
                For I = 0 To flash_image.Length - 1
                    flash_image(I) = 255
                Next

                ' Only S1 records are taken, and only when they begin right after a line feed. The
                ' header on the first line is therefore never parsed.
                For I = 0 To Srec_image.Length - 2

                    If Srec_image(I) = &HA Then
                        I = I + 1

                        If I + 7 < Srec_image.Length AndAlso Srec_image(I) = &H53 AndAlso Srec_image(I + 1) = &H31 Then
                            I = I + 2
                            ' The record count covers the two address bytes and the checksum, so
                            ' Byte_Cnt - 3 data bytes follow. Example: a count of &H13 (19)
                            ' carries 16 data bytes.
                            Byte_Cnt = ConvertHex(Srec_image(I)) * 16 + ConvertHex(Srec_image(I + 1))
                            I = I + 2

                            Addr = ConvertHex(Srec_image(I)) * 16 + ConvertHex(Srec_image(I + 1))
                            I = I + 2

                            Addr = Addr * 256 + ConvertHex(Srec_image(I)) * 16 + ConvertHex(Srec_image(I + 1))
                            I = I + 2

                            For J = 1 To Byte_Cnt - 3
                                If I + 1 >= Srec_image.Length Then
                                    Exit For
                                End If
                                ' Bytes addressed below &H8000 or beyond flash_image are read past
                                ' but not stored.
                                If Addr - 32768 >= 0 AndAlso Addr - 32768 < flash_image.Length Then
                                    flash_image(Addr - 32768) = ConvertHex(Srec_image(I)) * 16 + ConvertHex(Srec_image(I + 1))
                                End If
                                I = I + 2

                                Addr = Addr + 1
                            Next J

                        End If
                    End If
                Next

                ProgressBar1.Value = 0
                ' 54 pages × 512 bytes = &H6C00, exactly the span from &H8000 to &HEC00 where
                ' state 3 stops.
                ProgressBar1.Maximum = 54
                ProgressBar1.Step = 5
                lblProg.Text = "Programming Flash"
                gbStatus.Visible = True
                gbStatus.BringToFront()

                BootAddr = &H8000

                WriteFlashPage()

                BootState = 3

            Case 1

            Case 2

            Case 3

                WriteFlashPage()

                ' Reaching &HEC00 ends the reflash: state is reset, the timer is stopped and menus
                ' are re-enabled.
                If BootAddr = &HEC00 Then
                    BootInProcess = False
                    BootState = 0
                    gbStatus.Visible = False
                    gbStatus.SendToBack()
                    FlashDone = True
                    Timer_Flash.Enabled = False
                    MsgBox("Finished Programming Firmware. Unplug USB cable, and disconnect the power. Then click OK", MsgBoxStyle.OkOnly, "Upgrading Firmware")
                    EnableMenus()
                End If

            Case 4

        End Select

    End Sub

    ''' <summary>
    ''' Before a reflash starts, sends &amp;HFC and compares reply bytes 1 to 7 with two fixed
    ''' signatures. The first signature selects the standard model and the second selects the
    ''' expanded model, and either one starts LoadProgram. Once BootInProcess is set, each call just
    ''' advances LoadProgram.
    ''' </summary>
    Private Sub CheckForBoot()

        If BootInProcess = False Then

            usboutBuf(0) = &HFC
            DoUSBWrite()
            DoUSBRead()

            If usbinBuf(0) = &H0 And usbinBuf(1) = &H42 And usbinBuf(2) = &H4F And usbinBuf(3) = &H4F And usbinBuf(4) = &H54 And usbinBuf(5) = &H4C And usbinBuf(6) = &H44 And usbinBuf(7) = &H52 Then

                ExpandedModel = False
                BootInProcess = True 'actually trying to start a reflash'
                LoadProgram()
            ElseIf usbinBuf(0) = &H0 And usbinBuf(1) = &H62 And usbinBuf(2) = &H6F And usbinBuf(3) = &H6F And usbinBuf(4) = &H74 And usbinBuf(5) = &H6C And usbinBuf(6) = &H64 And usbinBuf(7) = &H72 Then

                ExpandedModel = True
                BootInProcess = True
                LoadProgram()
            ElseIf usbinBuf(0) = &H0 And usbinBuf(1) <> &H42 And usbinBuf(2) <> &H4F And usbinBuf(3) <> &H4F And usbinBuf(4) <> &H54 And usbinBuf(5) <> &H4C And usbinBuf(6) <> &H44 And usbinBuf(7) <> &H52 Then
                FlashDone = True
                MsgBox("USB Error. Unplug USB cable, and disconnect the power. Then click OK", MsgBoxStyle.OkOnly, "USB Error")
                Return
            End If

        Else
            LoadProgram()
        End If


    End Sub

    'this reads the radio into the inBuf
    Private Sub ReadRadio()

        Dim TestId As String
        Dim DetectedModel As Single
        Dim DetectedModel_byte As Byte

        If Label1.Text <> "Connected" Then
            MsgBox("Radio is not Connected.", MsgBoxStyle.OkOnly, "Radio Not Connected")
            Exit Sub
        End If

        TestId = ""

        ' ListenForModel fills the detected model values through its ByRef arguments. A reply of
        ' "Unrecognized" stops the read just like a False result.
        If ListenForModel(DetectedModel_byte, TestId, DetectedModel, MemMapId) And TestId <> "Unrecognized" Then

            ModelProperties()
            Load_Tool_Tips()
            ProgressBar1.Maximum = 129
            ProgressBar1.Step = 10
            lblProg.Text = "Reading Radio"
            ProgressBar1.Value = 0
            gbStatus.BringToFront()
            gbStatus.Visible = True
            gbStatus.Refresh()

            'Group Boxes need to be invisible while data is being read or
            'the screen will glitch and show the location of all the text boxes.
            'It's ugly, so its best to hide them all.
            If ExpandedModel Then
                gbMain_2.Visible = False
            Else
                gbMain.Visible = False
            End If
            Me.Refresh()
            ' Decoding from inBuf and the menu enabling run only if every data block arrived. The
            ' status panel is hidden either way.
            If ListenForAllData() Then

                LoadTableFreq()

                If ExpandedModel Then

                    ' Expanded radios use their own layout decoder and form loader, and the
                    ' channel index is reset to 1.
                    InBuftoExpRadioData(RadioData, inBuf)
                    ChanIndex = 1
                    LoadMainFormData2()

                Else

                    InBuftoRadioData(RadioData, inBuf)
                    LoadMainFormData()

                End If

                ' All change flags are cleared so data just read is not seen as unsaved edits.
                DataChanged = False
                Datachanged1 = False
                Datachanged2 = False
                Datachanged3 = False
                Datachanged4 = False
                RadioRead = True


                SaveFileToolStripMenuItem.Enabled = True
                PrintToolStripMenuItem.Enabled = True
                mfilePrintPreview.Enabled = True

                ReadRadioToolStripMenuItem.Enabled = True


                If (True) Then
                    DebugToolStripMenuItem.Enabled = True
                End If
                ProgramRadioToolStripMenuItem.Enabled = True

                TerminalModeToolStripMenuItem.Enabled = True

                UpgradeFirmwareToolStripMenuItem.Enabled = True

                ProgramIDToolStripMenuItem.Enabled = True

                SelcallMenuItem.Enabled = True

                PTuneRadioToolStripMenuItem.Enabled = True
                rtbCustID.Enabled = True
                GroupBox1.Enabled = True

            End If

            gbStatus.SendToBack()
            gbStatus.Visible = False
            If ExpandedModel = True Then
                gbMain_2.Visible = True
                gbMain.Visible = False

            Else
                ' For the standard model this notice appears after every read attempt that got
                ' past model detection.
                MsgBox("Before any messages can be recorded, the ""Message Configuration"" must be selected and programmed.", MsgBoxStyle.Critical, "Message Configuration")
                gbMain.Visible = True
                gbMain_2.Visible = False
            End If
        End If
    End Sub

    ''' <summary>
    ''' POS models show message groups with a two-line label placed at y 17. Other models show the
    ''' single-message box with a one-line label at y 23.
    ''' </summary>
    Private Sub SetUpForm()

        If POSmodel = True Then
            gbPlaySingMsg.Visible = False
            pnlMsgGroups.Visible = True
            lblNumInp.Text = "Number of messages" & vbCrLf & "per Group"
            lblNumInp.Location = New System.Drawing.Point(9, 17)
        Else
            gbPlaySingMsg.Visible = True
            pnlMsgGroups.Visible = False
            lblNumInp.Text = "Number of inputs"
            lblNumInp.Location = New System.Drawing.Point(9, 23)
        End If

    End Sub



    Private Sub ReadRadioAlign()

        Dim TestId As String
        Dim DetectedModel As Single
        Dim DetectedModel_byte As Byte

        If Label1.Text <> "Connected" Then
            MsgBox("Radio is not Connected.", MsgBoxStyle.OkOnly, "Radio Not Connected")
            Exit Sub
        End If

        ' Menus are enabled before model detection. Programming and tuning are enabled only if a
        ' full radio read has already succeeded.
        SaveFileToolStripMenuItem.Enabled = True
        PrintToolStripMenuItem.Enabled = True
        mfilePrintPreview.Enabled = True

        ReadRadioToolStripMenuItem.Enabled = True


        If (True) Then
            DebugToolStripMenuItem.Enabled = True
        End If

        If RadioRead Then
            ProgramRadioToolStripMenuItem.Enabled = True
        End If


        TerminalModeToolStripMenuItem.Enabled = True

        UpgradeFirmwareToolStripMenuItem.Enabled = True

        ProgramIDToolStripMenuItem.Enabled = True

        SelcallMenuItem.Enabled = True

        If RadioRead Then
            PTuneRadioToolStripMenuItem.Enabled = True
        End If

        rtbCustID.Enabled = True
        GroupBox1.Enabled = True


        TestId = ""
        If ListenForModel(DetectedModel_byte, TestId, DetectedModel, MemMapId) And TestId <> "Unrecognized" Then

            ModelProperties()
            Load_Tool_Tips()
            ProgressBar1.Maximum = 129
            ProgressBar1.Step = 10
            lblProg.Text = "Reading Radio"
            ProgressBar1.Value = 0
            gbStatus.BringToFront()
            gbStatus.Visible = True
            gbStatus.Refresh()

            ' The two stored frequency bytes are reconciled before alignment data is read.
            CheckCh5Freq()

            If ListenForAlignData() Then

                LoadTableFreq()
                AlignbuftoAlignData(RadioData, AlignBuf)
                Load_Alingment_Data()
                Load_Power_Data()

            End If

            gbStatus.SendToBack()
            gbStatus.Visible = False

        End If

    End Sub

    ''' <summary>
    ''' Reads two bytes at EEPROM address &amp;H34 and two at &amp;H5A. If they differ, copies the
    ''' &amp;H5A bytes to &amp;H34 and &amp;H35.
    ''' </summary>
    Private Sub CheckCh5Freq()
        Dim RawTxString As String
        Dim RawRxString As String
        Dim i As Integer
        Dim j As Integer

        Array.Clear(usboutBuf, 0, 8)
        usboutBuf(0) = cmd_Rd_EE

        ' The address goes out as one byte per hex digit: "0034" becomes 0, 0, 3, 4 in
        ' usboutBuf(1) to (4).
        For i = 1 To 4
            usboutBuf(i) = Convert.ToInt32(Mid("0034", i, 1), 16)
        Next

        DoUSBWrite()

        Array.Clear(usbinBuf, 0, 8)
        DoUSBRead()

        formattedHex(usbinBuf(0), 2)

        RawTxString = formattedHex(usbinBuf(0), 2)
        RawTxString = RawTxString & formattedHex(usbinBuf(1), 2)

        Array.Clear(usboutBuf, 0, 8)
        usboutBuf(0) = cmd_Rd_EE

        For j = 1 To 4
            usboutBuf(j) = Convert.ToInt32(Mid("005A", j, 1), 16)   'rx frequency
        Next

        DoUSBWrite()

        Array.Clear(usbinBuf, 0, 8)
        DoUSBRead()

        RawRxString = formattedHex(usbinBuf(0), 2)
        RawRxString = RawRxString & formattedHex(usbinBuf(1), 2)

        ' Example: bytes "1234" at &H34 and "5678" at &H5A lead to SendChar(52, "56") and
        ' SendChar(53, "78"), since 52 and 53 are &H34 and &H35.
        If RawTxString <> RawRxString Then

            'do the big nibble
            usboutBuf(0) = cmd_Wrt_EE
            SendChar(52, Mid(RawRxString, 1, 2))

            ' Each write is followed by a read of the radio's reply before the next byte is sent.
            DoUSBRead()

            'do the little nibble
            SendChar(53, Mid(RawRxString, 3, 2))
            DoUSBRead()

        End If

    End Sub

End Class
