' Implements the main form's radio programming, firmware upgrade, radio data file open and save,
' and a hex debug terminal, all exchanging commands with the radio through the shared usboutBuf
' and usbinBuf buffers via DoUSBWrite and DoUSBRead. Programming commits the form into RadioData,
' checks model, firmware and radio type against the loaded data, then hands RadioData to
' ProgramRadio. Long operations call DisableMenus first and EnableMenus on every exit, and
' EnableMenus derives item states from RadioRead and the connection label. The terminal keeps the
' typed hex digits in EEString and a current EEPROM address in address, where -1 means no address
' has been entered yet.
Option Strict Off
Option Explicit On
Imports System.Math
Imports System.IO
Imports System.Threading
Partial Public Class frmMain
    Inherits System.Windows.Forms.Form
    Private Sub ProgramRadioToolStripMenuItem_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles ProgramRadioToolStripMenuItem.Click
        Dim SerialModel As String
        Dim FirmwareRev As Single
        Dim RadioFirmwareRev As Single
        Dim ModelOK As Boolean
        Dim MemMapId As Integer
        Dim RadioType As Byte

        ' A value still being edited in the message delay box is checked here before the commit.
        ' An in-range value is snapped to the nearest quarter, e.g. 1.3 becomes CInt(5.2)=5, then
        ' 1.25, while an out-of-range value restores OldValue and aborts.
        Me.Refresh()
        If rtbMsgDlyTX.Focused = True Then
            If (CompareMinMax(rtbMsgDlyTX)) = True Then
                rtbMsgDlyTX.Text = CInt(rtbMsgDlyTX.Text * 4) / 4
                rtbMsgDlyTX.SelectionAlignment = HorizontalAlignment.Center
            Else
                rtbMsgDlyTX.Text = OldValue
                rtbMsgDlyTX.SelectionAlignment = HorizontalAlignment.Center
                Exit Sub
            End If
        End If

        ' Expanded models commit through ComitExpandData and others through ComitData, so
        ' RadioData reflects the form before anything is sent; a failed commit restores the menus
        ' and status box and stops.
        If ExpandedModel Then
            If ComitExpandData() = False Then
                Beep()
                Dim ans = MsgBox("Error saving form data...", MsgBoxStyle.OkCancel, "Form System Error")
                Me.Show()
                EnableMenus()
                gbStatus.Visible = False
                gbStatus.Refresh()
                Exit Sub
            End If
        Else
            If ComitData() = False Then
                Beep()
                Dim ans = MsgBox("Error saving form data...", MsgBoxStyle.OkCancel, "Form System Error")
                Me.Show()
                EnableMenus()
                gbStatus.Visible = False
                gbStatus.Refresh()
                Exit Sub
            End If
        End If

        SerialModel = ""
        FirmwareRev = fwrev
        ' Asks the connected radio for its identity; the model text, firmware revision and radio
        ' type compared below come from this call, and a False result aborts before any
        ' compatibility check.
        ModelOK = ListenForModel(RadioType, SerialModel, RadioFirmwareRev, MemMapId)

        If ModelOK = False Then
            Beep()
            Dim ans = MsgBox("Radio is not detected!", MsgBoxStyle.Critical, "No Radio!")
            Me.Show()
            EnableMenus()
            gbStatus.Visible = False
            gbStatus.Refresh()
            Exit Sub
        End If

        ' The radio's model name must equal the loaded ModelName, and an expanded model also needs
        ' radio firmware of at least 32.5, so an expanded model on firmware 32.4 is rejected.
        ModelOK = True
        If SerialModel = Common_Globals.ModelName Then
            If ExpandedModel Then
                If RadioFirmwareRev < 32.5 Then
                    ModelOK = False
                End If
            Else
            End If
        Else
            ModelOK = False
        End If

        ' This type check runs before the model message, so a radio whose type byte is lower than
        ' the loaded data's gets this warning even when the models also differ; an equal or higher
        ' type passes.
        If RadioType < Common_Globals.RadioType Then
            Dim ans = MsgBox("Warning! Firmware Version " & Common_Globals.RadioType & " cannot be programmed into a radio with version " & RadioType & " Firmware.", MsgBoxStyle.Critical, "Radio Programming Error!")
            Me.Show()
            EnableMenus()
            gbStatus.Visible = False
            gbStatus.Refresh()
            Exit Sub
        End If

        If (ModelOK = False) Then
            Dim ans = MsgBox("Warning! Incompatible models!", MsgBoxStyle.Critical, "Radio Programming Error!")
            Me.Show()
            EnableMenus()
            gbStatus.Visible = False
            gbStatus.Refresh()
            Exit Sub
        End If

        ' SerialModel is blanked again before being handed to ProgramRadio along with the radio's
        ' own firmware revision and memory map id.
        SerialModel = ""
        FirmwareRev = fwrev

        ' Step 10 on a 0 to 100 bar means ten steps fill it; the status box is brought to the
        ' front so the progress shows over the main group boxes.
        DisableMenus()
        ProgressBar1.Maximum = 100
        ProgressBar1.Step = 10
        lblProg.Text = "Programming Radio"

        gbStatus.BringToFront()
        ProgressBar1.Value = 0
        ProgressBar1.Refresh()
        gbStatus.Visible = True
        gbStatus.Refresh()
        ProgramRadio(RadioData, RadioType, SerialModel, RadioFirmwareRev, MemMapId)

        ' After programming, the radio holds the form's data, so all five change flags are
        ' cleared.
        DataChanged = False
        Datachanged1 = False
        Datachanged2 = False
        Datachanged3 = False
        Datachanged4 = False

        ' Sends command byte zero, the same single-byte command the rb00 terminal button sends.
        usboutBuf(0) = 0
        DoUSBWrite()

        gbStatus.SendToBack()
        gbStatus.Visible = False

        Thread.Sleep(100)
        EnableMenus()
    End Sub

    ''' <summary>
    ''' Redraws the form so the closed menu disappears before the upgrade dialog opens.
    ''' </summary>
    Private Sub UpgradeFirmwareToolStripMenuItem_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles UpgradeFirmwareToolStripMenuItem.Click
        Me.Refresh()
        UpgradeJM60()
    End Sub
    Private Sub UpgradeJM60()

        Dim SerialModel As String
        Dim xOpenFileDialog As OpenFileDialog = New OpenFileDialog

        Dim FirmwareRev As Single
        Dim ModelOK As Boolean
        Dim RadioType As Byte

        SerialModel = ""
        DisableMenus()

        ' Reads the radio identity first; when a recognised model answers, ModelProperties runs
        ' and fwrev is what the hardware check below compares. MemMapId here is the form-level
        ' field.
        ModelOK = ListenForModel(RadioType, SerialModel, FirmwareRev, MemMapId)
        If ModelOK = True Then
            If SerialModel <> "Unrecognized" Then
                ModelProperties()
                fwrev = fwrev
            End If
        End If
        xOpenFileDialog.Filter = "Radio Data Files (*.s19)|*.s19"
        xOpenFileDialog.FilterIndex = 2
        xOpenFileDialog.InitialDirectory = Application.StartupPath
        If xOpenFileDialog.ShowDialog = Windows.Forms.DialogResult.OK Then
            FileName = xOpenFileDialog.FileName
            Dim firstLine As String
            Using firstLineReader As StreamReader = My.Computer.FileSystem.OpenTextFileReader(FileName)
                firstLine = firstLineReader.ReadLine()
            End Using

            ' The first line of the S-record file names the hardware family: an RQT151_451 file
            ' needs fwrev below 32.5 and an RQA151_451 file needs 32.5 or more, so fwrev 32.5 with
            ' an RQT file is refused. The whole file, header line included, goes into Srec_image
            ' before the upgrade command is sent.
            If firstLine = "RADIOTYPE=RQT151_451" And fwrev < 32.5 Then
                Srec_image = My.Computer.FileSystem.ReadAllBytes(FileName)
                usboutBuf(0) = cmd_Upgrade_Firm
                DoUSBWrite()
            ElseIf firstLine = "RADIOTYPE=RQA151_451" And fwrev >= 32.5 Then
                Srec_image = My.Computer.FileSystem.ReadAllBytes(FileName)
                usboutBuf(0) = cmd_Upgrade_Firm
                DoUSBWrite()
            Else
                MsgBox("Cannot Upgrade Firmware!,wrong radio type or older hardware version", MsgBoxStyle.Critical, "Cannot Upgrade Firmware!")
            End If
        End If
        ' Menus are re-enabled whether the upgrade was started, refused or the dialog was
        ' cancelled.
        EnableMenus()

    End Sub
    Private Sub OpenFileToolStripMenuItem_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles OpenFileToolStripMenuItem.Click
        ' Static keeps one dialog for the form's lifetime, so InitialDirectory is set only the
        ' first time and the last folder used is offered again.
        Static xOpenFileDialog As OpenFileDialog = New OpenFileDialog
        Me.Refresh()
        Dim g As Short
        xOpenFileDialog.Filter = "Radio Data Files (*.rdf)|*.rdf"
        xOpenFileDialog.FilterIndex = 2
        If xOpenFileDialog.InitialDirectory = "" Then
            xOpenFileDialog.InitialDirectory = Application.StartupPath
        End If
        If xOpenFileDialog.ShowDialog = Windows.Forms.DialogResult.OK Then
            FileName = xOpenFileDialog.FileName
            g = FreeFile()
            FileOpen(g, FileName, OpenMode.Binary, OpenAccess.Read)
            ' The file is read as one binary record into SourceRadio2, and only a record whose
            ' FileID is RRCP5 is accepted.
            FileGet(g, SourceRadio2)
            FileClose(g)
            If SourceRadio2.FileID = "RRCP5" Then
                ' The loop is inclusive, so BufLen+1 bytes are copied into inBuf.
                For i As Short = 0 To SourceRadio2.BufLen
                    inBuf(i) = SourceRadio2.Buf(i)
                Next i
                ' RadioType, ModelName and fwrev are taken from the file, with trailing spaces
                ' trimmed from the name, and are already overwritten if SearchBy_File_Info then
                ' rejects the file and the handler returns.
                RadioType = SourceRadio2.RadioType
                ModelName = SourceRadio2.ModelName
                ModelName = RTrim(ModelName)
                fwrev = SourceRadio2.fwrev
                If Not SearchBy_File_Info(fwrev, RadioType, ModelName) Then
                    Exit Sub
                End If
                gbMain.Visible = False
                gbMain_2.Visible = False
                ModelProperties()
                Load_Tool_Tips()
                LoadTableFreq()
                ' load either version depending on memory map info just read
                If ExpandedModel Then
                    InBuftoExpRadioData(RadioData, inBuf)
                    ' The expanded layout starts on the first input before its form data is
                    ' loaded.
                    ChanIndex = 1
                    LoadMainFormData2()
                    gbMain.Visible = False
                    gbMain_2.Visible = True

                Else
                    InBuftoRadioData(RadioData, inBuf)
                    LoadMainFormData()
                    gbMain.Visible = True
                    gbMain_2.Visible = False

                End If
                ' Setting RadioRead lets EnableMenus keep the save, print, program ID, selcall and
                ' program radio items enabled from now on.
                RadioRead = True
                rtbCustID.Enabled = True
                SaveFileToolStripMenuItem.Enabled = True
                PrintToolStripMenuItem.Enabled = True
                mfilePrintPreview.Enabled = True
                ProgramIDToolStripMenuItem.Enabled = True
                SelcallMenuItem.Enabled = True

            Else
                Dim ans = MsgBox("This doesn't appear to be a valid Radio data file...Please try again.", MsgBoxStyle.Critical, "Invalid Data File")
            End If
        Else
            Exit Sub
        End If

    End Sub
    Private Sub SaveFileToolStripMenuItem_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles SaveFileToolStripMenuItem.Click
        ' Shares the same Static pattern as the open dialog, so the last save folder is remembered
        ' between saves.
        Static xSaveFileDialog As SaveFileDialog = New SaveFileDialog
        Me.Refresh()
        Dim g, z As Short
        ' Menus are disabled first, and every early exit below re-enables them before returning.
        DisableMenus()
        ' The same quarter-step snapping and OldValue restore as in programming, so a saved file
        ' never holds an unvalidated delay.
        If rtbMsgDlyTX.Focused = True Then
            If CompareMinMax(rtbMsgDlyTX) = True Then
                rtbMsgDlyTX.Text = CInt(rtbMsgDlyTX.Text * 4) / 4
                rtbMsgDlyTX.SelectionAlignment = HorizontalAlignment.Center
            Else
                rtbMsgDlyTX.Text = OldValue
                rtbMsgDlyTX.SelectionAlignment = HorizontalAlignment.Center
                EnableMenus()
                Exit Sub
            End If
        End If
        If ExpandedModel Then
            If ComitExpandData() = False Then
                Beep()
                Dim ans = MsgBox("Error saving form data...", MsgBoxStyle.OkCancel, "Form System Error")
                Me.Show()
                EnableMenus()
                gbStatus.Visible = False
                gbStatus.Refresh()
                Exit Sub
            End If
            ' After the commit, the model-specific conversion builds the output from RadioData
            ' with the current type, name, firmware revision and memory map id; a failure aborts
            ' before the dialog opens.
            If ExpRadioDataToOutbuf(RadioData, RadioType, ModelName, fwrev, MemMapId) = False Then
                Beep()
                Dim ans = MsgBox("Error saving form data...", MsgBoxStyle.OkCancel, "Form System Error")
                EnableMenus()
                Exit Sub
            End If
        Else
            If ComitData() = False Then
                Beep()
                Dim ans = MsgBox("Error saving form data...", MsgBoxStyle.OkCancel, "Form System Error")
                Me.Show()
                EnableMenus()
                Exit Sub
            End If
            If RadioDataToOutbuf(RadioData, RadioType, ModelName, fwrev, MemMapId) = False Then
                Beep()
                Dim ans = MsgBox("Error saving form data...", MsgBoxStyle.OkCancel, "Form System Error")
                EnableMenus()
                Exit Sub
            End If
        End If

        xSaveFileDialog.Filter = "Radio Data Files (*.rdf)|*.rdf"
        xSaveFileDialog.FilterIndex = 2
        If xSaveFileDialog.InitialDirectory = "" Then
            xSaveFileDialog.InitialDirectory = Application.StartupPath
        End If

        If xSaveFileDialog.ShowDialog = Windows.Forms.DialogResult.OK Then
            FileName = xSaveFileDialog.FileName
            ' DestRadio is the record written; here only its FileID is stamped so the open handler
            ' accepts it, and its 13 Future entries are zeroed. Writing at position 1 places the
            ' record at the start of the file.
            g = FreeFile()
            DestRadio.FileID = "RRCP5"
            For z = 0 To 12
                DestRadio.Future(z) = 0
            Next z
            FileOpen(g, FileName, OpenMode.Binary)
            FilePut(g, DestRadio, 1)
            FileClose(g)
        End If
        EnableMenus()
    End Sub

    ''' <summary>
    ''' Loads inputs 1 to 4 in turn, setting ChanIndex and the input label before each
    ''' Load_Input_Data, then calls UpdatePrintFrm once more with ChanIndex 5 without loading data.
    ''' </summary>
    Private Sub LoadPrintDoc()
        ChanIndex = 1
        lblInputNum.Text = "Input " & Str(ChanIndex)
        Load_Input_Data()
        UpdatePrintFrm()
        ChanIndex = 2
        lblInputNum.Text = "Input " & Str(ChanIndex)
        Load_Input_Data()
        UpdatePrintFrm()
        ChanIndex = 3
        lblInputNum.Text = "Input " & Str(ChanIndex)
        Load_Input_Data()
        UpdatePrintFrm()
        ChanIndex = 4
        lblInputNum.Text = "Input " & Str(ChanIndex)
        Load_Input_Data()
        UpdatePrintFrm()
        ChanIndex = 5
        UpdatePrintFrm()
    End Sub
    Private Sub UpdatePrintFrm()
    End Sub

    ''' <summary>
    ''' Turns off all 13 menu items so no second operation can start while one is running.
    ''' </summary>
    Public Sub DisableMenus()
        OpenFileToolStripMenuItem.Enabled = False
        SaveFileToolStripMenuItem.Enabled = False
        PrintToolStripMenuItem.Enabled = False
        mfilePrintPreview.Enabled = False
        ReadRadioToolStripMenuItem.Enabled = False
        DebugToolStripMenuItem.Enabled = False
        ProgramRadioToolStripMenuItem.Enabled = False
        TerminalModeToolStripMenuItem.Enabled = False
        UpgradeFirmwareToolStripMenuItem.Enabled = False
        RadioPersonalityToolStripMenuItem.Enabled = False
        ProgramIDToolStripMenuItem.Enabled = False
        SelcallMenuItem.Enabled = False
        PTuneRadioToolStripMenuItem.Enabled = False

    End Sub
    ''' <summary>
    ''' Order matters: items are first enabled broadly, then the connection and RadioRead checks
    ''' switch some back off. Program radio needs both RadioRead and a label not reading exactly
    ''' DisConnected, and the file save and print items need RadioRead.
    ''' </summary>
    Public Sub EnableMenus()
        OpenFileToolStripMenuItem.Enabled = True
        SaveFileToolStripMenuItem.Enabled = True
        PrintToolStripMenuItem.Enabled = True
        mfilePrintPreview.Enabled = True
        ReadRadioToolStripMenuItem.Enabled = True
        If True Then
            DebugToolStripMenuItem.Enabled = True
        End If
        If RadioRead = True Then
            ProgramRadioToolStripMenuItem.Enabled = True
        End If
        TerminalModeToolStripMenuItem.Enabled = True
        UpgradeFirmwareToolStripMenuItem.Enabled = True
        RadioPersonalityToolStripMenuItem.Enabled = True
        ProgramIDToolStripMenuItem.Enabled = True
        SelcallMenuItem.Enabled = True
        PTuneRadioToolStripMenuItem.Enabled = True
        If Label1.Text = "DisConnected" Then
            ProgramRadioToolStripMenuItem.Enabled = False
            UpgradeFirmwareToolStripMenuItem.Enabled = False
        End If

        If RadioRead = False Then
            SaveFileToolStripMenuItem.Enabled = False
            PrintToolStripMenuItem.Enabled = False
            mfilePrintPreview.Enabled = False
            ProgramIDToolStripMenuItem.Enabled = False
            SelcallMenuItem.Enabled = False
        End If
    End Sub
    ' read write EE form
    Private Sub rb00_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles rb00.Click
        usboutBuf(0) = &H0
        DoUSBWrite()
    End Sub

    Private Sub rbWriteEE_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles rbWriteEE.Click
        ' Entering write mode clears any typed digits, marks the address as not yet entered and
        ' moves the caret to the end of the terminal text; the command byte is only preloaded, not
        ' sent.
        address = -1
        EEString = ""
        rtbTerminal.Focus()
        rtbTerminal.Select(rtbTerminal.Text.Length, 0)
        usboutBuf(0) = cmd_Wrt_EE
    End Sub

    Private Sub rbReadEE_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles rbReadEE.Click
        ' Read mode resets the terminal state the same way and preloads the read command; the key
        ' handler sends it once four address digits are typed.
        address = -1
        EEString = ""
        rtbTerminal.Focus()
        rtbTerminal.Select(rtbTerminal.Text.Length, 0)
        usboutBuf(0) = cmd_Rd_EE
    End Sub

    Private Sub rbFirmVer_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles rbFirmVer.Click
        If rbFirmVer.Checked Then
            Read_FWVer()
            ' The display is built from the two reply bytes as hex text, dot-separated.
            rtbFirmVer.Text = formattedHex(usbinBuf(0), 2) & "." & formattedHex(usbinBuf(1), 2) & Chr(13)
            ' fwrev keeps the value Read_FWVer computed; the display text is not converted back.

        End If
    End Sub

    Public Sub Read_FWVer()
        Dim low_byte_str As String
        usboutBuf(0) = cmd_Rd_Firm
        DoUSBWrite()
        DoUSBRead()
        ' The revision is the high byte's hex text read as a decimal number plus the low byte's
        ' hex text as a fraction: one digit is tenths and two are hundredths. With bytes 32h and
        ' 05h the result is 32 + 0.5 = 32.5; with 32h and 15h it is 32.15.
        low_byte_str = Hex(usbinBuf(1))
        If Len(low_byte_str) = 1 Then
            fwrev = Single.Parse(formattedHex(usbinBuf(0), 2)) + (Single.Parse(low_byte_str) / 10)
        Else
            fwrev = Single.Parse(formattedHex(usbinBuf(0), 2)) + (Single.Parse(low_byte_str) / 100)
        End If
    End Sub

    Private Sub rbModel_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles rbModel.Click

        If rbModel.Checked Then
            Read_Model()
            rtbModel.Text = formattedHex(usbinBuf(0), 2)
        End If
    End Sub

    Public Sub Read_Model()

        usboutBuf(0) = cmd_Rd_Model
        DoUSBWrite()
        DoUSBRead()
        ' Only the first reply byte is kept as the model code.
        Model = usbinBuf(0)
    End Sub

    Private Sub rbDumpEE_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles rbDumpEE.Click
        Dim k As Integer
        Dim addr_str As String
        If rbDumpEE.Checked Then
            ' Dumps 128 blocks of 8 bytes, 1024 bytes from address 0. Each block's address is
            ' split into four hex digits sent one per buffer slot, e.g. 01A8 goes out as 0, 1, A,
            ' 8.
            usboutBuf(0) = cmd_Dmp_EE_Term
            address = 0
            EEString = ""
            For iaddr = 1 To 128
                addr_str = formattedHexInt(address, 4)
                For k = 1 To 4
                    usboutBuf(k) = Convert.ToInt32(Mid(addr_str, k, 1), 16)
                Next
                DoUSBWrite()
                DoUSBRead()
                ' Every 32 bytes, i.e. every fourth block, a new row starts with the four-digit
                ' address; within a row blocks are space-separated and each shows two groups of
                ' four bytes.
                If address Mod 32 = 0 Then
                    EEString = EEString & Chr(13) & formattedHexInt(address, 4) & Space(2)
                Else
                    EEString = EEString & Space(1)
                End If

                EEString = EEString & formattedHex(usbinBuf(0), 2) & formattedHex(usbinBuf(1), 2) _
                           & formattedHex(usbinBuf(2), 2) & formattedHex(usbinBuf(3), 2) & Space(1) _
                           & formattedHex(usbinBuf(4), 2) & formattedHex(usbinBuf(5), 2) _
                           & formattedHex(usbinBuf(6), 2) & formattedHex(usbinBuf(7), 2)

                address = address + 8
            Next
            rtbTerminal.Text = rtbTerminal.Text & Chr(13) & EEString
        End If
        ' The trailing blank lines and caret move happen even when the dump option is not checked.
        rtbTerminal.Text = rtbTerminal.Text & Chr(13) & Chr(13)
        rtbTerminal.Focus()
        rtbTerminal.Select(rtbTerminal.Text.Length, 0)
    End Sub
    Private Sub rtbTerminal_KeyPress(ByVal sender As System.Object, ByVal e As System.Windows.Forms.KeyPressEventArgs) Handles rtbTerminal.KeyPress
        Dim k As Integer
        ' Lowercase a to f is uppercased before it is stored, spaces are swallowed, Escape
        ' discards the typed digits, and Enter starts a new line and forgets the address; any
        ' other key is shown but not added to EEString.
        If e.KeyChar >= "a"c And e.KeyChar <= "f"c Then
            e.KeyChar = UCase(e.KeyChar)
            EEString = EEString & e.KeyChar
        ElseIf e.KeyChar = " "c Then
            e.KeyChar = Chr(0)
        ElseIf e.KeyChar = Chr(27) Then
            EEString = ""
        ElseIf e.KeyChar >= "A"c And e.KeyChar <= "F"c Or e.KeyChar >= "0"c And e.KeyChar <= "9"c Then
            EEString = EEString & e.KeyChar
        ElseIf (e.KeyChar = vbCr) Then
            address = -1
            rtbTerminal.AppendText(Chr(13) & Chr(10))
            e.KeyChar = Chr(0)
            EEString = ""
        End If

        ' In read mode, four typed digits form the address, sent one nibble per slot; the two
        ' reply bytes are shown after the typed text and all state is reset for the next address.
        If rbReadEE.Checked Then
            If Len(EEString) = 4 Then
                For k = 1 To 4
                    usboutBuf(k) = Convert.ToInt32(Mid(EEString, k, 1), 16)
                Next
                usboutBuf(0) = cmd_Rd_EE
                DoUSBWrite()
                DoUSBRead()
                rtbTerminal.Text = rtbTerminal.Text & e.KeyChar & "   " & formattedHex(usbinBuf(0), 2) & formattedHex(usbinBuf(1), 2) & Chr(13)
                rtbTerminal.Select(rtbTerminal.Text.Length, 0)
                address = -1
                EEString = ""
                e.KeyChar = Chr(0)
            End If

        ElseIf rbWriteEE.Checked Then
            ' In write mode the first four digits set the address. From six digits on, each even
            ' length sends the address and the whole digit string through SendChar, then advances
            ' the address by one. Typing 0010AB sends at address 10h and moves to 11h; adding CD
            ' sends 0010ABCD at 11h.
            If Len(EEString) = 4 Then
                address = Convert.ToInt32(Mid(EEString, 1, 4), 16)
            ElseIf Len(EEString) >= 6 And Len(EEString) Mod 2 = 0 Then
                usboutBuf(0) = cmd_Wrt_EE
                SendChar(address, EEString)
                DoUSBRead()
                address = address + 1
            End If

        ElseIf rbSetChan.Checked Then
            ' Set-channel takes the pressed key as one hex digit in the second buffer slot,
            ' reusing whatever command byte is already in the first, and then unchecks itself so
            ' only one key is sent.
            usboutBuf(1) = Convert.ToInt32(e.KeyChar, 16)
            DoUSBWrite()
            rbSetChan.Checked = False
        ElseIf rbReadPot.Checked Then
            ' In pot mode two typed digits from 13 to 18 select the byte of the same hex value;
            ' any other pair leaves the previous byte in place but still sends the write and read.
            ' The single reply byte is shown and the state resets.
            If Len(EEString) = 2 Then
                If Microsoft.VisualBasic.Right(EEString, 2) = "13" Then
                    usboutBuf(1) = &H13
                ElseIf Microsoft.VisualBasic.Right(EEString, 2) = "14" Then
                    usboutBuf(1) = &H14
                ElseIf Microsoft.VisualBasic.Right(EEString, 2) = "15" Then
                    usboutBuf(1) = &H15
                ElseIf Microsoft.VisualBasic.Right(EEString, 2) = "16" Then
                    usboutBuf(1) = &H16
                ElseIf Microsoft.VisualBasic.Right(EEString, 2) = "17" Then
                    usboutBuf(1) = &H17
                ElseIf Microsoft.VisualBasic.Right(EEString, 2) = "18" Then
                    usboutBuf(1) = &H18
                End If
                DoUSBWrite()
                DoUSBRead()
                rtbTerminal.Text = rtbTerminal.Text & e.KeyChar & "   " & formattedHex(usbinBuf(0), 2) & Chr(13)
                rtbTerminal.Select(rtbTerminal.Text.Length, 0)
                address = -1
                EEString = ""
                e.KeyChar = Chr(0)
            End If
        End If

    End Sub
End Class 'frmMain
