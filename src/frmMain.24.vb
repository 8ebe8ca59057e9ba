' Records and plays the device's voice messages, and also handles the latch options and printing
' on the main form. Each message handler puts a command code in usboutBuf(0) and a message number
' in usboutBuf(2). Record handlers then open the RecMsg dialog modally, while the play handler
' sends the buffer with DoUSBWrite and reads the reply with DoUSBRead. The message numbers form
' one run: 8 for low battery, 9 for power fail, 0x0A to 0x18 for locations 1 to 15, and 0x19 for
' the cleared message. Option Strict Off allows the late-bound sender.name lookups.
Option Strict Off
Option Explicit On

Partial Public Class frmMain
    Inherits System.Windows.Forms.Form

    ''' <summary>
    ''' Fills the buffer before ShowDialog, so the record command and message 8 are already set
    ''' while RecMsg is open.
    ''' </summary>
    Private Sub cmdRecLoBat_Click(ByVal sender As Object, ByVal e As System.EventArgs) Handles cmdRecLoBat.Click
        usboutBuf(0) = cmd_RCD_Msg

        ' The warning only informs the user; recording goes ahead even when the box is unchecked.
        If chkLBFAFB.Checked = False Then
            MsgBox("The ""Low battery fail alarm enable"" must be checked on the main form to enable the message.", vbOKOnly, "Warning")
        End If

        usboutBuf(2) = Convert.ToInt32("8", 16)

        ' ShowDialog blocks until the dialog closes, and the form is disposed right after.
        RecMsg.ShowDialog()
        RecMsg.Dispose()
    End Sub

    ''' <summary>
    ''' Works the same way as the low battery handler, using message 9 and the external power fail
    ''' checkbox.
    ''' </summary>
    Private Sub cmdRecPwrFail_Click(ByVal sender As Object, ByVal e As System.EventArgs) Handles cmdRecPwrFail.Click
        usboutBuf(0) = cmd_RCD_Msg

        If chkEPFAFB.Checked = False Then
            MsgBox("The ""External power fail alarm enable"" must be checked on the main form to enable the message.", vbOKOnly, "Warning")
        End If

        usboutBuf(2) = Convert.ToInt32("9", 16)

        RecMsg.ShowDialog()
        RecMsg.Dispose()
    End Sub

    ''' <summary>
    ''' A second low battery button that sets the same record command and message 8 but shows no
    ''' checkbox warning.
    ''' </summary>
    Private Sub cmdRecLoBat_2_Click(ByVal sender As Object, ByVal e As System.EventArgs) Handles cmdRecLoBat_2.Click
        usboutBuf(0) = cmd_RCD_Msg
        usboutBuf(2) = Convert.ToInt32("8", 16)

        RecMsg.ShowDialog()
        RecMsg.Dispose()
    End Sub

    ''' <summary>
    ''' Matches cmdRecPwrFail_Click with message 9, but without the checkbox warning.
    ''' </summary>
    Private Sub cmdRecPwrFail_2_Click(ByVal sender As Object, ByVal e As System.EventArgs) Handles cmdRecPwrFail_2.Click
        usboutBuf(0) = cmd_RCD_Msg
        usboutBuf(2) = Convert.ToInt32("9", 16)

        RecMsg.ShowDialog()
        RecMsg.Dispose()
    End Sub

    ''' <summary>
    ''' Unlike the record handlers, this handler talks to the device directly and opens no dialog.
    ''' </summary>
    Private Sub cmdLocation_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles cmdPlayLoc1.Click, cmdPlayLoc10.Click, cmdPlayLoc11.Click, cmdPlayLoc12.Click, cmdPlayLoc13.Click, cmdPlayLoc14.Click, cmdPlayLoc15.Click, cmdPlayLoc2.Click, cmdPlayLoc3.Click, cmdPlayLoc4.Click, cmdPlayLoc5.Click, cmdPlayLoc6.Click, cmdPlayLoc7.Click, cmdPlayLoc8.Click, cmdPlayLoc9.Click, cmdPlayCleared.Click

        If chkEnLocMsg.Checked = False Then
            MsgBox("The ""Play Location Message"" must be checked on the main form to enable the message.", vbOKOnly, "Warning")
        End If

        ' Repaints the form after the message box closes and before the USB calls run.
        Me.Refresh()

        ' "cmdPlayLoc" is ten characters long, so taking the name from character 11 leaves the
        ' location number: "cmdPlayLoc12" gives "12", which becomes 0x15. "cmdPlayCleared" gives
        ' "ared", which falls to Case Else.
        Select Case Mid(sender.name, 11)
            Case "1"
                ' Location n maps to 9 + n, so location 1 is 0x0A and location 15 is 0x18,
                ' directly after the power fail message 9.
                usboutBuf(2) = Convert.ToInt32("A", 16)
            Case "2"
                usboutBuf(2) = Convert.ToInt32("B", 16)
            Case "3"
                usboutBuf(2) = Convert.ToInt32("C", 16)
            Case "4"
                usboutBuf(2) = Convert.ToInt32("D", 16)
            Case "5"
                usboutBuf(2) = Convert.ToInt32("E", 16)
            Case "6"
                usboutBuf(2) = Convert.ToInt32("F", 16)
            Case "7"
                usboutBuf(2) = Convert.ToInt32("10", 16)
            Case "8"
                usboutBuf(2) = Convert.ToInt32("11", 16)
            Case "9"
                usboutBuf(2) = Convert.ToInt32("12", 16)
            Case "10"
                usboutBuf(2) = Convert.ToInt32("13", 16)
            Case "11"
                usboutBuf(2) = Convert.ToInt32("14", 16)
            Case "12"
                usboutBuf(2) = Convert.ToInt32("15", 16)
            Case "13"
                usboutBuf(2) = Convert.ToInt32("16", 16)
            Case "14"
                usboutBuf(2) = Convert.ToInt32("17", 16)
            Case "15"
                usboutBuf(2) = Convert.ToInt32("18", 16)
            Case Else   'All other locations
                usboutBuf(2) = Convert.ToInt32("19", 16)
        End Select

        ' Play uses cmd_Play_Msg, while record uses cmd_RCD_Msg. It is set just before the write.
        usboutBuf(0) = cmd_Play_Msg

        ' The write has to come before the read so the device's reply to this command is what gets
        ' read.
        DoUSBWrite()
        DoUSBRead()


    End Sub

    Private Sub cmdRecLoc_Click(ByVal sender As Object, ByVal e As System.EventArgs) Handles cmdRecLoc1.Click, cmdRecLoc10.Click, cmdRecLoc11.Click, cmdRecLoc12.Click, cmdRecLoc13.Click, cmdRecLoc14.Click, cmdRecLoc15.Click, cmdRecLoc2.Click, cmdRecLoc3.Click, cmdRecLoc4.Click, cmdRecLoc5.Click, cmdRecLoc6.Click, cmdRecLoc7.Click, cmdRecLoc8.Click, cmdRecLoc9.Click, cmdRecCleared.Click

        usboutBuf(0) = cmd_RCD_Msg

        If chkEnLocMsg.Checked = False Then
            MsgBox("The ""Play Location Message"" must be checked on the main form to enable the message.", vbOKOnly, "Warning")
        End If

        ' "cmdRecLoc" is one character shorter than "cmdPlayLoc", so the number starts at
        ' character 10. "cmdRecCleared" gives "ared" and maps to 0x19, the same as in play.
        Select Case Mid(sender.name, 10)
            Case "1"
                usboutBuf(2) = Convert.ToInt32("A", 16)
            Case "2"
                usboutBuf(2) = Convert.ToInt32("B", 16)
            Case "3"
                usboutBuf(2) = Convert.ToInt32("C", 16)
            Case "4"
                usboutBuf(2) = Convert.ToInt32("D", 16)
            Case "5"
                usboutBuf(2) = Convert.ToInt32("E", 16)
            Case "6"
                usboutBuf(2) = Convert.ToInt32("F", 16)
            Case "7"
                usboutBuf(2) = Convert.ToInt32("10", 16)
            Case "8"
                usboutBuf(2) = Convert.ToInt32("11", 16)
            Case "9"
                usboutBuf(2) = Convert.ToInt32("12", 16)
            Case "10"
                usboutBuf(2) = Convert.ToInt32("13", 16)
            Case "11"
                usboutBuf(2) = Convert.ToInt32("14", 16)
            Case "12"
                usboutBuf(2) = Convert.ToInt32("15", 16)
            Case "13"
                usboutBuf(2) = Convert.ToInt32("16", 16)
            Case "14"
                usboutBuf(2) = Convert.ToInt32("17", 16)
            Case "15"
                usboutBuf(2) = Convert.ToInt32("18", 16)
            Case Else   'All other locations
                usboutBuf(2) = Convert.ToInt32("19", 16)
        End Select

        RecMsg.ShowDialog()
        RecMsg.Dispose()


    End Sub

    ''' <summary>
    ''' The open and closed latch options allow the press-and-hold option.
    ''' </summary>
    Private Sub rbLatchOpen1_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles rbLatchOpen1.Click
        chkPressNHoldRes.Enabled = True
    End Sub

    Private Sub rbLatchClosed1_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles rbLatchClosed1.Click
        chkPressNHoldRes.Enabled = True
    End Sub

    ''' <summary>
    ''' With no latch, press-and-hold is both disabled and unchecked so no stale setting remains,
    ''' and both debounce combos are enabled again.
    ''' </summary>
    Private Sub rbLatchNone1_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles rbLatchNone1.Click
        chkPressNHoldRes.Enabled = False
        chkPressNHoldRes.Checked = False
        cmbDebounceTimeOp1.Enabled = True
        cmbDebounceTimeCl1.Enabled = True
    End Sub

    Private Sub PrintToolStripMenuItem_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles PrintToolStripMenuItem.Click
        Dim ret As Boolean

        ' ExpandedModel is checked first, so it takes priority if RQAmodel is also set.
        If ExpandedModel Then
            ret = Save_Print_File_ExpModel()
        ElseIf RQAmodel Then
            ret = Save_Print_File_RQA()
        Else
            ret = Save_Print_File_RQT()
        End If

        ' Printing happens only if the chosen save routine returned True.
        If ret Then
            Print_RadioData()
        End If
    End Sub
End Class
