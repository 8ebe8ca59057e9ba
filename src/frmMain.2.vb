' Talks to the radio over a SimpleUSB connection. Windows device-change messages reset that
' connection, and its connect and disconnect events enable or disable the radio menu items using
' the shared flags BootInProcess, FlashDone, RadioRead and ExpandedModel. Writes send 8 bytes from
' usboutBuf to endpoint 3 or 1, and reads fill usbinBuf from bulk endpoint 4 while Timer1 is
' armed. Two timers show USB error prompts. LoadTableFreq fills four frequency combo boxes from
' the frequency and bandwidth tables.
Option Strict On
Option Explicit On
Imports SimpleUSB
Imports Microsoft.Win32
Partial Public Class frmMain
    Inherits System.Windows.Forms.Form

    Private WithEvents printButton As System.Windows.Forms.Button
    Private WithEvents DialogsPrintDocument As System.Drawing.Printing.PrintDocument


    Protected Overrides Sub WndProc(ByRef m As System.Windows.Forms.Message)

        Select Case m.Msg
            Case WM_DEVICECHANGED
                ' A WM_DEVICECHANGED message whose WParam is anything but &H7 closes the USB
                ' connection, waits one second on the UI thread and reopens it. Every message,
                ' handled or not, still goes on to the base WndProc so normal form processing
                ' continues.
                Select Case m.WParam.ToInt32
                    Case &H7    ' Device removal
                    Case Else   ' Device arrival
                        USB1.CloseConnection()
                        Threading.Thread.Sleep(1000)
                        USB1.OpenConnection()
                End Select
        End Select
        MyBase.WndProc(m)

    End Sub

    ''' <summary>
    ''' Both write routines pause 1 ms and then send the first 8 bytes of usboutBuf, DoUSBWrite on
    ''' endpoint 3 and DoUSBWrite1 on endpoint 1. Callers must fill usboutBuf before calling either
    ''' one.
    ''' </summary>
    Sub DoUSBWrite()
        Threading.Thread.Sleep(1)
        USB1.WriteData(3, usboutBuf, 8)
    End Sub

    Sub DoUSBWrite1()
        Threading.Thread.Sleep(1)
        USB1.WriteData(1, usboutBuf, 8)
    End Sub


    '==================================================Usb_Write End=====================
    '                       Read 
    Sub DoUSBRead()
        '   for this we use bulk Ep4
        Threading.Thread.Sleep(1)
        ' Timer1 is enabled only for the duration of the bulk read into usbinBuf, and it is
        ' disabled as soon as ReadBulkEndpoint returns.
        Timer1.Enabled = True
        USB1.ReadBulkEndpoint(4, usbinBuf, 8)
        Timer1.Enabled = False

    End Sub

    Private Sub Timer1_Tick(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles Timer1.Tick
        ' Setting FlashDone makes the next onDeviceConnect hide the main group box instead of
        ' enabling the menus.
        FlashDone = True
        MsgBox("USB Error. Unplug USB cable, and disconnect the power. Then click OK", vbOKOnly, "USB Error")

    End Sub

    ''' <summary>
    ''' Timer_Flash switches itself off before the prompt, so it shows once per enable.
    ''' onDeviceConnect also switches it off while BootInProcess is set.
    ''' </summary>
    Private Sub Timer_Flash_Tick(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles Timer_Flash.Tick
        'This is a backup if the flash is not successful or messed-up
        Timer_Flash.Enabled = False
        MsgBox("USB Error. Unplug USB cable, wait 5 seconds, and then reconnect the USB cable. Then click OK", vbOKOnly, "USB Error")
    End Sub

    Private Sub SimpleUSB1_onDeviceConnect() Handles USB1.onDeviceConnect
        Label1.Text = "Connected"
        Label1.Refresh()
        CheckForBoot()

        ' BootInProcess is read only after CheckForBoot returns.
        If BootInProcess = True Then Timer_Flash.Enabled = False

        ' On the first connect after FlashDone is set, the flag is cleared and only gbMain_2 or
        ' gbMain is hidden, depending on ExpandedModel. No menu items are enabled on that path.
        If FlashDone = True Then
            FlashDone = False
            If ExpandedModel = True Then
                gbMain_2.Visible = False
            Else
                gbMain.Visible = False
            End If
        Else
            If BootInProcess = False Then
                ' does not do following if Boot is in Process
                If TerminalModeToolStripMenuItem.Checked = True Then
                    TerminalModeToolStripMenuItem.Enabled = True
                Else
                    TerminalModeToolStripMenuItem.Enabled = True
                    ReadRadioToolStripMenuItem.Enabled = True
                    DebugToolStripMenuItem.Enabled = True
                    If RadioRead = True Then
                        ProgramRadioToolStripMenuItem.Enabled = True
                    End If
                    UpgradeFirmwareToolStripMenuItem.Enabled = True
                    If RadioRead = True Then
                        PTuneRadioToolStripMenuItem.Enabled = True
                    End If
                End If
            End If
        End If
    End Sub

    Private Sub SimpleUSB1_onDeviceDisconnect() Handles USB1.onDeviceDisconnect
        ' Unlike the connect handler, this handler does not call Refresh on the label. While
        ' BootInProcess is set, the menu items are left as they are.
        Label1.Text = "DisConnected"
        If BootInProcess = False Then
            ReadRadioToolStripMenuItem.Enabled = False
            DebugToolStripMenuItem.Enabled = False
            ProgramRadioToolStripMenuItem.Enabled = False
            TerminalModeToolStripMenuItem.Enabled = False
            UpgradeFirmwareToolStripMenuItem.Enabled = False
            PTuneRadioToolStripMenuItem.Enabled = False
        End If
    End Sub

    Private Sub LoadTableFreq()
        ' Each combo box gets "None" at index 0 and then one entry per table slot, so combo index
        ' i maps to FreqTable(i - 1) and BWTable(i - 1). FreqTable and BWTable must hold at least
        ' N_Table_Freqs entries.
        cmbTxFrqTable1.Items.Clear()
        cmbTxFrqTable1_2.Items.Clear()
        cmbTxFrqTable1_3.Items.Clear()
        cmbTxFrqTablePwr.Items.Clear()
        cmbTxFrqTable1.Items.Add("None")
        cmbTxFrqTable1_2.Items.Add("None")
        cmbTxFrqTable1_3.Items.Add("None")
        cmbTxFrqTablePwr.Items.Add("None")
        ' VHF models list the bare dot_star_tag text. Other models prefix the 1-based slot number
        ' and two spaces, so table index 2 appears as "3  " followed by its tag text.
        If VHFmodel = True Then
            'FreqTable(x) holds the common frequency  for Tx and Rx
            'For VHF MF & HF models only.
            'set the configure tab frequency combo boxes
            For i = 1 To N_Table_Freqs
                cmbTxFrqTable1.Items.Add(dot_star_tag(Structures.RadioData.FreqTable(i - 1), Structures.RadioData.BWTable(i - 1)))
                cmbTxFrqTable1_2.Items.Add(dot_star_tag(Structures.RadioData.FreqTable(i - 1), Structures.RadioData.BWTable(i - 1)))
                cmbTxFrqTable1_3.Items.Add(dot_star_tag(Structures.RadioData.FreqTable(i - 1), Structures.RadioData.BWTable(i - 1)))
                cmbTxFrqTablePwr.Items.Add(dot_star_tag(Structures.RadioData.FreqTable(i - 1), Structures.RadioData.BWTable(i - 1)))
            Next
        Else ' Software controlled models
            For i = 1 To N_Table_Freqs
                cmbTxFrqTable1.Items.Add(CStr(i) & "  " & dot_star_tag(Structures.RadioData.FreqTable(i - 1), Structures.RadioData.BWTable(i - 1)))
                cmbTxFrqTable1_2.Items.Add(CStr(i) & "  " & dot_star_tag(Structures.RadioData.FreqTable(i - 1), Structures.RadioData.BWTable(i - 1)))
                cmbTxFrqTable1_3.Items.Add(CStr(i) & "  " & dot_star_tag(Structures.RadioData.FreqTable(i - 1), Structures.RadioData.BWTable(i - 1)))
                cmbTxFrqTablePwr.Items.Add(CStr(i) & "  " & dot_star_tag(Structures.RadioData.FreqTable(i - 1), Structures.RadioData.BWTable(i - 1)))
            Next
        End If
    End Sub

End Class
