' Handles the buttons and text fields on the main form's edit panels. Play and record buttons put
' a selector value in byte 2 of the shared usboutBuf. Play buttons also put cmd_Play_Msg in byte
' 0, then write and read over USB; record buttons open RecMsg instead. Text fields follow one
' pattern: Enter saves the current text, KeyPress filters keys, Escape restores the saved text and
' Enter-key validates or rounds, and Leave repeats the validation. The Selcall routines copy the
' live or default ID code table into the boxes and turn the stored delay and duration into
' milliseconds.
Option Strict Off
Option Explicit On

Imports System.IO.IsolatedStorage
Imports System.Runtime.InteropServices


Partial Public Class frmMain
    Inherits System.Windows.Forms.Form

    'MenuEd: Commands all buttons on Edit Forms

    Private Sub cmdPlayOpen1_2_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles cmdPlayOpen1_2.Click
        ' Byte 2 carries 0 for the open variant and byte 0 the play command. Both must be in
        ' usboutBuf before DoUSBWrite sends it, and DoUSBRead is called straight after the write.
        usboutBuf(2) = Convert.ToInt32("0", 16S)
        usboutBuf(0) = cmd_Play_Msg
        Call DoUSBWrite()
        Call DoUSBRead()
    End Sub
    Private Sub cmdPlayClosed1_2_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles cmdPlayClosed1_2.Click
        ' Same as the open play button, except that byte 2 is 1 for the closed variant.
        usboutBuf(2) = Convert.ToInt32("1", 16S)
        usboutBuf(0) = cmd_Play_Msg
        Call DoUSBWrite()
        Call DoUSBRead()
    End Sub

    '--- Message Record buttons
    Private Sub cmdRecordOpen1_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles cmdRecordOpen1.Click
        ' Recording is refused while any of the five change flags is set. The Or is evaluated
        ' across all five Booleans, so a single True flag blocks the whole branch.
        If (DataChanged Or Datachanged1 Or Datachanged2 Or Datachanged3 Or Datachanged4) = True Then
            MsgBox("Message allocation has changed. The radio must be programmed before any messages can be programmed.", , "Message Allocation Changed")
        Else
            Dim whichChan As Boolean
            ' The second = is a comparison, so whichChan is True only when ChanIndex is 1. The
            ' open selector works out to 2*(ChanIndex-1): channel 1 gives 0, 2 gives 2, 3 gives 4,
            ' 4 gives 6. A ChanIndex outside 1 to 4 matches nothing, so byte 2 keeps whatever
            ' value it held before.
            whichChan = ChanIndex = 1
            If whichChan Then
                usboutBuf(2) = Convert.ToInt32("0", 16S)
            Else
                whichChan = ChanIndex = 2
                If whichChan Then
                    usboutBuf(2) = Convert.ToInt32("2", 16S)
                Else
                    whichChan = ChanIndex = 3
                    If whichChan Then
                        usboutBuf(2) = Convert.ToInt32("4", 16S)
                    Else
                        whichChan = ChanIndex = 4
                        If whichChan Then
                            usboutBuf(2) = Convert.ToInt32("6", 16S)
                        End If
                    End If
                End If
            End If
            ' Byte 2 is set before RecMsg is shown. No other value is handed to that form from
            ' here.
            RecMsg.Show()
        End If
    End Sub
    Private Sub cmdRecordClosed1_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles cmdRecordClosed1.Click
        If (DataChanged Or Datachanged1 Or Datachanged2 Or Datachanged3 Or Datachanged4) = True Then
            MsgBox("Message allocation has changed. The radio must be programmed before any messages can be programmed.", , "Message Allocation Changed")
        Else
            Dim whichChan As Boolean
            ' Closed selectors are the odd values one above the open ones, 2*(ChanIndex-1)+1; for
            ' example, ChanIndex 3 gives 5. An index outside 1 to 4 again leaves byte 2 untouched.
            whichChan = ChanIndex = 1
            If whichChan Then
                usboutBuf(2) = Convert.ToInt32("1", 16S)
            Else
                whichChan = ChanIndex = 2
                If whichChan Then
                    usboutBuf(2) = Convert.ToInt32("3", 16S)
                Else
                    whichChan = ChanIndex = 3
                    If whichChan Then
                        usboutBuf(2) = Convert.ToInt32("5", 16S)
                    Else
                        whichChan = ChanIndex = 4
                        If whichChan Then
                            usboutBuf(2) = Convert.ToInt32("7", 16S)
                        End If
                    End If
                End If
            End If
            RecMsg.Show()
        End If
    End Sub

    Private Sub cmdRecordOpen1_2_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles cmdRecordOpen1_2.Click
        ' The second-panel record buttons skip the change-flag check and the channel mapping. They
        ' always put 0 (open) or 1 (closed) in byte 2.
        usboutBuf(2) = Convert.ToInt32("0", 16S)
        RecMsg.Show()
    End Sub
    Private Sub cmdRecordClosed1_2_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles cmdRecordClosed1_2.Click
        usboutBuf(2) = Convert.ToInt32("1", 16S)
        RecMsg.Show()
    End Sub

    '--- Enters respective Edit forms ---
    Private Sub DTMFSelcallMenuItem_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles SelcallMenuItem.Click
        Me.Refresh()
        ' ChanIndex 7 marks the Selcall panel as current. It lies outside the 1 to 4 range that
        ' the record buttons map.
        ChanIndex = 7
        Call DisableMenus()
        MenuStrip1.Visible = False
        gbSelcall.Visible = True
        ' Only the main group box that is in use is hidden: gbMain_2 on the expanded model, gbMain
        ' otherwise.
        If ExpandedModel = True Then
            gbMain_2.Visible = False
        Else
            gbMain.Visible = False
        End If
        ' BringToFront keeps the OK/Cancel panel from being drawn underneath the group box that
        ' has just been made visible.
        tlpOK_Cancel.BringToFront()
        tlpOK_Cancel.Visible = True
        OK_Button.Focus()
    End Sub

    '----------------Field Checking--------------------

    'ENTER
    Private Sub rtbMsgDlyTX_Enter(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles rtbMsgDlyTX.Enter
        ' The saved text is what Escape and a failed range check put back. OldValue is shared by
        ' many fields, so it is only correct for the field that most recently ran its Enter
        ' handler.
        OldValue = rtbMsgDlyTX.Text
    End Sub

    'KEY PRESS
    Private Sub rtbMsgDlyTX_KeyPress(ByVal sender As System.Object, ByVal e As System.Windows.Forms.KeyPressEventArgs) Handles rtbMsgDlyTX.KeyPress
        ' InStr returns a 1-based position, or 0 when the key is absent, so digits and the point
        ' pass through unchanged, as does backspace. Setting KeyChar to NullChar swallows a key.
        If InStr("0123456789.", e.KeyChar) > 0 Then
        ElseIf e.KeyChar = vbBack Then

        ElseIf e.KeyChar = ChrW(27) Then
            e.KeyChar = ControlChars.NullChar
            rtbMsgDlyTX.Text = OldValue
            rtbMsgDlyTX.SelectionAlignment = HorizontalAlignment.Center
        ElseIf e.KeyChar = vbCr Then
            e.KeyChar = ControlChars.NullChar
            ' CompareMinMax judges the box's text. When it returns False, the text saved on Enter
            ' is restored and nothing is rounded.
            Dim InRange As Boolean = CompareMinMax(rtbMsgDlyTX)
            If InRange = False Then
                rtbMsgDlyTX.Text = OldValue  'out of range, ask again do not reload default
                rtbMsgDlyTX.SelectionAlignment = HorizontalAlignment.Center
            Else
                ' With rbPS1s checked, CInt rounds to a whole number, halves going to even, so 2.5
                ' becomes 2 and 3.5 becomes 4. Otherwise the value snaps to quarters: 1.3*4=5.2
                ' becomes 5, giving 1.25, and 1.375*4=5.5 becomes 6, giving 1.5.
                If rbPS1s.Checked = True Then
                    rtbMsgDlyTX.Text = CInt(rtbMsgDlyTX.Text)   'round it
                Else
                    rtbMsgDlyTX.Text = CInt(CDbl(rtbMsgDlyTX.Text) * 4.0) / 4.0
                End If
                rtbMsgDlyTX.SelectionAlignment = HorizontalAlignment.Center
            End If
        Else
            e.KeyChar = ControlChars.NullChar  'AKA disregard the keypress
        End If
    End Sub

    'LEAVE
    Private Sub rtbMsgDlyTX_Leave(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles rtbMsgDlyTX.Leave
        ' Leave repeats the Enter-key checks, so tabbing away cannot leave an unrounded or
        ' out-of-range value. The same whole-or-quarter rounding applies.
        Dim InRange As Boolean = CompareMinMax(rtbMsgDlyTX)
        If InRange = True Then
            If rbPS1s.Checked = True Then
                rtbMsgDlyTX.Text = CInt(rtbMsgDlyTX.Text)   'round it
            Else
                rtbMsgDlyTX.Text = CInt(CDbl(rtbMsgDlyTX.Text) * 4.0) / 4.0   'round it
            End If
        Else
            ' An out-of-range value falls back to the text captured by this box's Enter handler.
            rtbMsgDlyTX.Text = OldValue
        End If
        rtbMsgDlyTX.SelectionAlignment = HorizontalAlignment.Center
    End Sub


    'ENTER
    Private Sub rtbMsgDlyTX_2_Enter(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles rtbMsgDlyTX_2.Enter
        ' A mirror of rtbMsgDlyTX for the second panel. It shares OldValue and follows the same
        ' rbPS1s setting for rounding.
        OldValue = rtbMsgDlyTX_2.Text
    End Sub

    'KEY PRESS
    Private Sub rtbMsgDlyTX_2_KeyPress(ByVal sender As System.Object, ByVal e As System.Windows.Forms.KeyPressEventArgs) Handles rtbMsgDlyTX_2.KeyPress
        ' Same key filter as the first-panel delay box: digits, point and backspace pass; every
        ' other key except Escape and Enter is swallowed.
        If InStr("0123456789.", e.KeyChar) > 0 Then
        ElseIf e.KeyChar = vbBack Then

        ElseIf e.KeyChar = ChrW(27) Then
            e.KeyChar = ControlChars.NullChar
            rtbMsgDlyTX_2.Text = OldValue
            rtbMsgDlyTX_2.SelectionAlignment = HorizontalAlignment.Center
        ElseIf e.KeyChar = vbCr Then
            e.KeyChar = ControlChars.NullChar
            Dim InRange As Boolean = CompareMinMax(rtbMsgDlyTX_2)
            If InRange = False Then
                rtbMsgDlyTX_2.Text = OldValue  'out of range, ask again do not reload default
                rtbMsgDlyTX_2.SelectionAlignment = HorizontalAlignment.Center
            Else
                ' Enter here rounds like Leave below: whole numbers when rbPS1s is checked, else
                ' quarters.
                If rbPS1s.Checked = True Then
                    rtbMsgDlyTX_2.Text = CInt(rtbMsgDlyTX_2.Text)   'round it
                Else
                    rtbMsgDlyTX_2.Text = CInt(CDbl(rtbMsgDlyTX_2.Text) * 4.0) / 4.0   'round it
                End If
                rtbMsgDlyTX_2.SelectionAlignment = HorizontalAlignment.Center
            End If
        Else
            e.KeyChar = ControlChars.NullChar  'AKA disregard the keypress
        End If
    End Sub

    'LEAVE
    Private Sub rtbMsgDlyTX_2_Leave(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles rtbMsgDlyTX_2.Leave
        ' Leave validation identical to the first-panel delay box, with the same rbPS1s-driven
        ' rounding and the same fallback to OldValue.
        Dim InRange As Boolean = CompareMinMax(rtbMsgDlyTX_2)
        If InRange = True Then
            If rbPS1s.Checked = True Then
                rtbMsgDlyTX_2.Text = CInt(rtbMsgDlyTX_2.Text)   'round it
            Else
                rtbMsgDlyTX_2.Text = CInt(CDbl(rtbMsgDlyTX_2.Text) * 4.0) / 4.0   'round it
            End If
        Else
            rtbMsgDlyTX_2.Text = OldValue
        End If
        rtbMsgDlyTX_2.SelectionAlignment = HorizontalAlignment.Center
    End Sub


    'ENTER
    Private Sub rtbFinger_Enter(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles rtbFinger.Enter
        ' This field saves to its own OldValueFinger rather than the shared OldValue.
        OldValueFinger = rtbFinger.Text
    End Sub

    'KEY PRESS
    Private Sub rtbFinger_KeyPress(ByVal sender As System.Object, ByVal e As System.Windows.Forms.KeyPressEventArgs) Handles rtbFinger.KeyPress
        ' Lowercase a to z (Chr 97 to 122) is upper-cased, and uppercase letters and backspace
        ' pass. There is no Else branch, so any key not matched here, digits included, reaches the
        ' box unchanged.
        If (e.KeyChar >= Chr(97) And e.KeyChar <= Chr(122)) Then 'make it upper case
            e.KeyChar = UCase(e.KeyChar)
        ElseIf e.KeyChar = vbBack Then

        ElseIf e.KeyChar = ChrW(27) Then
            e.KeyChar = ControlChars.NullChar
            rtbFinger.Text = OldValueFinger
            rtbFinger.SelectionAlignment = HorizontalAlignment.Center
        ElseIf e.KeyChar >= "A"c And e.KeyChar <= "Z"c Then
            'semi - allowed
        ElseIf e.KeyChar = vbCr Then
            e.KeyChar = ControlChars.NullChar
            ' The Enter key stores the trimmed text directly into
            ' Structures.RadioData.Hidden.FINGER, with no range or format check.
            Structures.RadioData.Hidden.FINGER = Trim(rtbFinger.Text)
        End If
    End Sub

    'LEAVE
    Private Sub rtbFinger_Leave(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles rtbFinger.Leave
        ' Leave writes the trimmed text back as well, so the stored value follows whatever the box
        ' holds when focus moves away.
        Structures.RadioData.Hidden.FINGER = Trim(rtbFinger.Text)
        OldValue = rtbFinger.Text 'since no checking on user ID, don't bother with leave
    End Sub

    '-----------SELCALL PROGRAMMING SUBROUTINES-------------------

    'This loads the default Selcall information on startup
    Private Sub Load_Selcall_Data()
        ' Table slots 0 to 9 fill rtbIDCode0 to rtbIDCode9, and slot 14 fills rtbIDCodeE. Slots 10
        ' to 13 are not displayed here.
        rtbIDCode0.Text = Structures.RadioData.IDCodeTable.IDCODE(0)
        rtbIDCode0.SelectionAlignment = HorizontalAlignment.Center

        rtbIDCode1.Text = Structures.RadioData.IDCodeTable.IDCODE(1)
        rtbIDCode1.SelectionAlignment = HorizontalAlignment.Center

        rtbIDCode2.Text = Structures.RadioData.IDCodeTable.IDCODE(2)
        rtbIDCode2.SelectionAlignment = HorizontalAlignment.Center

        rtbIDCode3.Text = Structures.RadioData.IDCodeTable.IDCODE(3)
        rtbIDCode3.SelectionAlignment = HorizontalAlignment.Center

        rtbIDCode4.Text = Structures.RadioData.IDCodeTable.IDCODE(4)
        rtbIDCode4.SelectionAlignment = HorizontalAlignment.Center

        rtbIDCode5.Text = Structures.RadioData.IDCodeTable.IDCODE(5)
        rtbIDCode5.SelectionAlignment = HorizontalAlignment.Center

        rtbIDCode6.Text = Structures.RadioData.IDCodeTable.IDCODE(6)
        rtbIDCode6.SelectionAlignment = HorizontalAlignment.Center

        rtbIDCode7.Text = Structures.RadioData.IDCodeTable.IDCODE(7)
        rtbIDCode7.SelectionAlignment = HorizontalAlignment.Center

        rtbIDCode8.Text = Structures.RadioData.IDCodeTable.IDCODE(8)
        rtbIDCode8.SelectionAlignment = HorizontalAlignment.Center

        rtbIDCode9.Text = Structures.RadioData.IDCodeTable.IDCODE(9)
        rtbIDCode9.SelectionAlignment = HorizontalAlignment.Center

        rtbIDCodeE.Text = Structures.RadioData.IDCodeTable.IDCODE(14)
        rtbIDCodeE.SelectionAlignment = HorizontalAlignment.Center

        ' A raw 255 is shown as 8000 ms. Other values are treated as 1/32 s steps and truncated by
        ' Int, so 10 gives 10/32*1000=312.5, shown as 312. A raw 0 computes 0 and is raised to 1.
        If Structures.RadioData.IDCodeTable.IDDelay = 255 Then
            rtbIDDelay.Text = "8000"
        Else
            rtbIDDelay.Text = Int(Structures.RadioData.IDCodeTable.IDDelay / 32 * 1000) 'this is ms, not s
            If CDbl(rtbIDDelay.Text) <= 0 Then
                rtbIDDelay.Text = CInt(1)
            End If

        End If
        rtbIDDelay.SelectionAlignment = HorizontalAlignment.Center


        ' The duration uses the same conversion as the delay: 8 gives 250 ms, 255 shows 8000, and
        ' a result of 0 or less is raised to 1.
        If Structures.RadioData.IDCodeTable.IDDuration = 255 Then
            rtbIDDuration.Text = "8000"
        Else
            rtbIDDuration.Text = Int(Structures.RadioData.IDCodeTable.IDDuration / 32 * 1000)
            If CDbl(rtbIDDuration.Text) <= 0 Then
                rtbIDDuration.Text = CInt(1)
            End If
        End If
        rtbIDDuration.SelectionAlignment = HorizontalAlignment.Center
        ' Refresh repaints the form so that all the loaded values appear together.
        Me.Refresh()

    End Sub

    'This restores the default Selcall information for the radio through the menu bar
    Private Sub cmdReset_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles cmdReset.Click

        'restores the default id code
        rtbIDCode0.Text = Structures.RadioData.IDCodeTableDef.IDCODE(0)
        ' Reset only rewrites the text boxes from IDCodeTableDef, using the same slots 0 to 9 and
        ' 14. The live IDCodeTable is left unchanged here.
        rtbIDCode0.SelectionAlignment = HorizontalAlignment.Center

        rtbIDCode1.Text = Structures.RadioData.IDCodeTableDef.IDCODE(1)
        rtbIDCode1.SelectionAlignment = HorizontalAlignment.Center

        rtbIDCode2.Text = Structures.RadioData.IDCodeTableDef.IDCODE(2)
        rtbIDCode2.SelectionAlignment = HorizontalAlignment.Center

        rtbIDCode3.Text = Structures.RadioData.IDCodeTableDef.IDCODE(3)
        rtbIDCode3.SelectionAlignment = HorizontalAlignment.Center

        rtbIDCode4.Text = Structures.RadioData.IDCodeTableDef.IDCODE(4)
        rtbIDCode4.SelectionAlignment = HorizontalAlignment.Center

        rtbIDCode5.Text = Structures.RadioData.IDCodeTableDef.IDCODE(5)
        rtbIDCode5.SelectionAlignment = HorizontalAlignment.Center

        rtbIDCode6.Text = Structures.RadioData.IDCodeTableDef.IDCODE(6)
        rtbIDCode6.SelectionAlignment = HorizontalAlignment.Center

        rtbIDCode7.Text = Structures.RadioData.IDCodeTableDef.IDCODE(7)
        rtbIDCode7.SelectionAlignment = HorizontalAlignment.Center

        rtbIDCode8.Text = Structures.RadioData.IDCodeTableDef.IDCODE(8)
        rtbIDCode8.SelectionAlignment = HorizontalAlignment.Center

        rtbIDCode9.Text = Structures.RadioData.IDCodeTableDef.IDCODE(9)
        rtbIDCode9.SelectionAlignment = HorizontalAlignment.Center

        rtbIDCodeE.Text = Structures.RadioData.IDCodeTableDef.IDCODE(14)
        rtbIDCodeE.SelectionAlignment = HorizontalAlignment.Center

        'restores the message data
        rtbIDDelay.Text = 300
        rtbIDDelay.SelectionAlignment = HorizontalAlignment.Center

        ' Reset uses fixed millisecond values, 300 for the delay and 100 for the duration, rather
        ' than converting them from table units as the loader does.
        rtbIDDuration.Text = 100
        rtbIDDuration.SelectionAlignment = HorizontalAlignment.Center
        Me.Refresh()
    End Sub

    '----------------FIELD CHECKING------------------
    'ENTER
    Private Sub rtbDTMF_1op_Enter(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles rtbDTMF_1op.Enter
        ' Each DTMF box saves its text on Enter for Escape to restore and re-centres its contents.
        OldValue = rtbDTMF_1op.Text
        rtbDTMF_1op.SelectionAlignment = HorizontalAlignment.Center
    End Sub

    'KEY PRESS
    Private Sub rtbDTMF_1op_KeyPress(ByVal sender As System.Object, ByVal e As System.Windows.Forms.KeyPressEventArgs) Handles rtbDTMF_1op.KeyPress
        ' Accepted keys are digits, *, #, A to D and backspace. Lowercase a to d (Chr 97 to 100)
        ' is upper-cased. The Enter key only re-centres, with no length or range check.
        If InStr("0123456789*#ABCD", e.KeyChar) > 0 Then
        ElseIf (e.KeyChar >= Chr(97) And e.KeyChar <= Chr(100)) Then 'make it upper case
            e.KeyChar = UCase(e.KeyChar)
        ElseIf e.KeyChar = vbBack Then

        ElseIf e.KeyChar = ChrW(27) Then
            e.KeyChar = ControlChars.NullChar
            rtbDTMF_1op.Text = OldValue
            rtbDTMF_1op.SelectionAlignment = HorizontalAlignment.Center
        ElseIf e.KeyChar = vbCr Then
            e.KeyChar = ControlChars.NullChar
            rtbDTMF_1op.SelectionAlignment = HorizontalAlignment.Center
        Else
            e.KeyChar = ControlChars.NullChar  'AKA disregard the keypress
        End If
    End Sub

    'ENTER
    Private Sub rtbDTMF_1cl_Enter(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles rtbDTMF_1cl.Enter
        ' Same save-and-centre step as the other DTMF boxes, for the closed variant.
        OldValue = rtbDTMF_1cl.Text
        rtbDTMF_1cl.SelectionAlignment = HorizontalAlignment.Center
    End Sub

    'KEY PRESS
    Private Sub rtbDTMF_1cl_KeyPress(ByVal sender As System.Object, ByVal e As System.Windows.Forms.KeyPressEventArgs) Handles rtbDTMF_1cl.KeyPress
        ' Same DTMF key filter as rtbDTMF_1op.
        If InStr("0123456789*#ABCD", e.KeyChar) > 0 Then
        ElseIf (e.KeyChar >= Chr(97) And e.KeyChar <= Chr(100)) Then 'make it upper case
            e.KeyChar = UCase(e.KeyChar)
        ElseIf e.KeyChar = vbBack Then

        ElseIf e.KeyChar = ChrW(27) Then
            e.KeyChar = ControlChars.NullChar
            rtbDTMF_1cl.Text = OldValue
            rtbDTMF_1cl.SelectionAlignment = HorizontalAlignment.Center
        ElseIf e.KeyChar = vbCr Then
            e.KeyChar = ControlChars.NullChar
            rtbDTMF_1cl.SelectionAlignment = HorizontalAlignment.Center
        Else
            e.KeyChar = ControlChars.NullChar  'AKA disregard the keypress
        End If
    End Sub

    'ENTER
    Private Sub rtbDTMF_1cl_2_Enter(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles rtbDTMF_1cl_2.Enter
        OldValue = rtbDTMF_1cl_2.Text
        rtbDTMF_1cl_2.SelectionAlignment = HorizontalAlignment.Center
    End Sub

    'KEY PRESS
    Private Sub rtbDTMF_1cl_2_KeyPress(ByVal sender As System.Object, ByVal e As System.Windows.Forms.KeyPressEventArgs) Handles rtbDTMF_1cl_2.KeyPress
        ' Same DTMF key filter, for the second-panel closed box.
        If InStr("0123456789*#ABCD", e.KeyChar) > 0 Then
        ElseIf (e.KeyChar >= Chr(97) And e.KeyChar <= Chr(100)) Then 'make it upper case
            e.KeyChar = UCase(e.KeyChar)
        ElseIf e.KeyChar = vbBack Then

        ElseIf e.KeyChar = ChrW(27) Then
            e.KeyChar = ControlChars.NullChar
            rtbDTMF_1cl_2.Text = OldValue
            rtbDTMF_1cl_2.SelectionAlignment = HorizontalAlignment.Center
        ElseIf e.KeyChar = vbCr Then
            e.KeyChar = ControlChars.NullChar
            rtbDTMF_1cl_2.SelectionAlignment = HorizontalAlignment.Center
        Else
            e.KeyChar = ControlChars.NullChar  'AKA disregard the keypress
        End If
    End Sub

    'ENTER
    Private Sub rtbDTMF_ESC_Enter(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles rtbDTMF_ESC.Enter
        OldValue = rtbDTMF_ESC.Text
        rtbDTMF_ESC.SelectionAlignment = HorizontalAlignment.Center
    End Sub

    'KEY PRESS
    Private Sub rtbDTMF_ESC_KeyPress(ByVal sender As System.Object, ByVal e As System.Windows.Forms.KeyPressEventArgs) Handles rtbDTMF_ESC.KeyPress
        ' Same DTMF key filter, for the escape code box.
        If InStr("0123456789*#ABCD", e.KeyChar) > 0 Then
        ElseIf (e.KeyChar >= Chr(97) And e.KeyChar <= Chr(100)) Then 'make it upper case
            e.KeyChar = UCase(e.KeyChar)
        ElseIf e.KeyChar = vbBack Then

        ElseIf e.KeyChar = ChrW(27) Then
            e.KeyChar = ControlChars.NullChar
            rtbDTMF_ESC.Text = OldValue
            rtbDTMF_ESC.SelectionAlignment = HorizontalAlignment.Center
        ElseIf e.KeyChar = vbCr Then
            e.KeyChar = ControlChars.NullChar
            rtbDTMF_ESC.SelectionAlignment = HorizontalAlignment.Center
        Else
            e.KeyChar = ControlChars.NullChar  'AKA disregard the keypress
        End If
    End Sub

    'ENTER
    Private Sub rtbDTMF_Power_Enter(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles rtbDTMF_Power.Enter
        OldValue = rtbDTMF_Power.Text
        rtbDTMF_Power.SelectionAlignment = HorizontalAlignment.Center
    End Sub

    'KEY PRESS
    Private Sub rtbDTMF_Power_KeyPress(ByVal sender As System.Object, ByVal e As System.Windows.Forms.KeyPressEventArgs) Handles rtbDTMF_Power.KeyPress
        ' Unlike the other DTMF boxes, this one has no Enter-key branch. The Else swallows every
        ' other key, Enter included.
        If InStr("0123456789*#ABCD", e.KeyChar) > 0 Then
        ElseIf (e.KeyChar >= Chr(97) And e.KeyChar <= Chr(100)) Then 'make it upper case
            e.KeyChar = UCase(e.KeyChar)
        ElseIf e.KeyChar = vbBack Then

        ElseIf e.KeyChar = ChrW(27) Then
            e.KeyChar = ControlChars.NullChar
            rtbDTMF_Power.Text = OldValue
            rtbDTMF_Power.SelectionAlignment = HorizontalAlignment.Center
        Else
            e.KeyChar = ControlChars.NullChar
            ' sender is this box, so its own text is assigned back to it late-bound, which Option
            ' Strict Off allows. The effect is to re-apply centring.
            rtbDTMF_Power.Text = sender.text
            rtbDTMF_Power.SelectionAlignment = HorizontalAlignment.Center
        End If
    End Sub

    'ENTER
    Private Sub rtbSelcall_1op_Enter(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles rtbSelcall_1op.Enter
        OldValue = rtbSelcall_1op.Text
        rtbSelcall_1op.SelectionAlignment = HorizontalAlignment.Center
    End Sub

    'KEY PRESS
    Private Sub rtbSelcall_1op_KeyPress(ByVal sender As System.Object, ByVal e As System.Windows.Forms.KeyPressEventArgs) Handles rtbSelcall_1op.KeyPress
        ' Selcall fields accept only digits and backspace. Escape restores OldValue, and Enter
        ' just swallows the key and re-centres.
        If InStr("0123456789", e.KeyChar) > 0 Then
        ElseIf e.KeyChar = vbBack Then

        ElseIf e.KeyChar = ChrW(27) Then
            e.KeyChar = ControlChars.NullChar
            rtbSelcall_1op.Text = OldValue
            rtbSelcall_1op.SelectionAlignment = HorizontalAlignment.Center
        ElseIf e.KeyChar = vbCr Then
            e.KeyChar = ControlChars.NullChar
            rtbSelcall_1op.SelectionAlignment = HorizontalAlignment.Center
        Else
            e.KeyChar = ControlChars.NullChar  'AKA disregard the keypress
        End If
    End Sub

    'ENTER
    Private Sub rtbSelcall_1cl_Enter(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles rtbSelcall_1cl.Enter
        ' Saves the text and centres it, like the other Selcall and DTMF boxes.
        OldValue = rtbSelcall_1cl.Text
        rtbSelcall_1cl.SelectionAlignment = HorizontalAlignment.Center
    End Sub
End Class
