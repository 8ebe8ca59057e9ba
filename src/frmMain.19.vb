' Gathers the settings on the expanded configuration tabs into the shared RadioData tables, and
' handles several test-tab controls that send one-byte commands over USB. ComitExpandData fills
' row 0 of the channel, DTMF, ID and message-repeat tables from the first channel's controls. When
' EscalatePlus is set, it fills row 1 from the escalate controls. It returns False after showing a
' message if a check fails or a runtime error occurs. The PTT and feed-through handlers put a
' command byte and a 0/1 flag into usboutBuf, then call DoUSBWrite followed by DoUSBRead. The
' set-point text boxes share OldValue so they can roll back rejected edits.
Option Strict Off
Option Explicit On

Imports VB = Microsoft.VisualBasic
Partial Public Class frmMain
    Inherits System.Windows.Forms.Form
#Region " Data Members "
    ''' <summary>
    ''' Returns True when every control has been copied into RadioData. Validation happens part-way
    ''' through, after earlier fields are already stored, so a False return can leave RadioData
    ''' partly updated.
    ''' </summary>
    Function ComitExpandData() As Boolean

        ' One Integer loop index, reused by every table-filling loop below.
        Dim sngI As Integer

        ' Starts as True; each failure path sets it to False just before leaving.
        ComitExpandData = True
20000:   On Error GoTo ErrHand

        ''First Channel (General System Data)
        ChanIndex = 1

        Dim Buf As Byte
        ' Buf is the zero-based table row: ChanIndex 1 gives row 0, and the escalate section later
        ' switches to row 1.
        Buf = ChanIndex - 1

        ''Get Tx frequency
        If cmbTxFrqTable1_2.SelectedIndex <> 0 Then
            ' A non-zero table index is stored as byte 0 = 0 and byte 1 = the index. Index 0 means
            ' a typed frequency, which is split into two bytes instead.
            RadioData.ChanStruct(Buf, 0) = 0
            RadioData.ChanStruct(Buf, 1) = cmbTxFrqTable1_2.SelectedIndex
        Else
            If chkWidebandINPUT_2.Checked Then
                ' The value from strToFreq is split high/low, and wideband adds 128 to the high
                ' byte. Example: 1000 gives Fix(1000/256)=3 and 1000 And 255 = 232, so bytes 3,232
                ' (or 131,232 when wideband).
                RadioData.ChanStruct(Buf, 0) = (Fix((strToFreq(rtbTxFreq1_2.Text) / 256)) And &HFF) + 128
                RadioData.ChanStruct(Buf, 1) = strToFreq(rtbTxFreq1_2.Text) And &HFF
            Else
                RadioData.ChanStruct(Buf, 0) = Fix((strToFreq(rtbTxFreq1_2.Text) / 256)) And &HFF
                RadioData.ChanStruct(Buf, 1) = strToFreq(rtbTxFreq1_2.Text) And &HFF
            End If
        End If

        ''Get channel spacing
        RadioData.ChanStruct(Buf, 2) = 0
        ' Holds either a plain combo index or the flagged 16-bit code built below.
        Dim lngScc As Long
        lngScc = cmbTxScc1_2.SelectedIndex
        If lngScc > LAST_CTCSS_QC_CODE Then
            ' Past LAST_CTCSS_QC_CODE, the last three characters of the item are parsed as octal
            ' and &H8000 is added. Example: "023" gives 19, so &H8013, stored as byte 2 = &H80 and
            ' byte 3 = &H13.
            lngScc = &H8000 + Convert.ToInt32(Trim(VB.Right(cmbTxScc1_2.SelectedItem, 3)), 8)
            RadioData.ChanStruct(Buf, 2) = (Fix(lngScc / 256)) And &HFF
            RadioData.ChanStruct(Buf, 3) = lngScc And &HFF
        Else
            RadioData.ChanStruct(Buf, 2) = 0
            ' Lower indexes keep byte 2 at 0 and store the index in byte 3 through BinToBcd. The
            ' zero high byte tells this form apart from the &H8000-flagged one.
            RadioData.ChanStruct(Buf, 3) = BinToBcd(lngScc)
        End If

        ''Tx alert tone on
        If chkTXAlertTone1_2.Checked Then
            ' Three octal digits reach at most 511, so the code's high byte is only &H80 or &H81.
            ' The flag bits &H08 to &H40 set here and below do not overlap it.
            RadioData.ChanStruct(Buf, 2) = RadioData.ChanStruct(Buf, 2) Or &H20
        End If

        ''Low alerts
        If rbAlertToneLow_2.Checked Then
            RadioData.ChanStruct(Buf, 2) = RadioData.ChanStruct(Buf, 2) Or &H8
        End If

        ''Set short alert tone
        If chkShortAlertTone1_2.Checked Then
            RadioData.ChanStruct(Buf, 2) = RadioData.ChanStruct(Buf, 2) Or &H10
        End If

        ''Set PL and QC Codes to negative polarity
        If chkQCEncodePol1_2.Checked Then
            RadioData.ChanStruct(Buf, 2) = RadioData.ChanStruct(Buf, 2) Or &H40
        End If

        ''Set listen before transmit
        RadioData.UserPrefs.LBFAFB = IIf(chkLBFAFB_2.Checked, 1, 0)

        ''Set press and hold to restore frequency
        RadioData.MessageRepeatData.PressNHoldRes(Buf, 8) = IIf(chkPressNHoldRes_2.Checked, 1, 0)

        ''Set pla PTT programming enable
        RadioData.UserPrefs.PTTProgEn = IIf(chkPTTProgEn.Checked, True, False)

        ''Get Message Delay Before Transmit
        RadioData.UserPrefs.DelBeforeBeep = Val(rtbMsgDlyTX_2.Text) * 4 'User is entering in 100ms increments, radio unit is 25ms increments

        'add string to data array
        RadioData.UserPrefs.EECust = rtbCustID.Text

        ''Get message type on Tx
        If rbDTMF1_2.Checked Then
            ''**DTMF encoding
            If rtbDTMF_1cl_2.TextLength = 0 Then
                ''Clear DTMF info from table
                RadioData.DTMFCodeTable.DTMFLen(Buf, 1) = 0
                ' The channel-1 DTMF string uses the second slot: its length is in DTMFLen(Buf, 1)
                ' and its digits in entries 10 to 20. The escalate channel uses slot 0 with
                ' entries 1 to 9.
                For sngI = 10 To 20
                    RadioData.DTMFCodeTable.DTMFData(Buf, sngI) = 0
                Next
            Else
                ''Load DTMF info into table
                RadioData.DTMFCodeTable.DTMFLen(Buf, 1) = rtbDTMF_1cl_2.TextLength
                For sngI = 1 To rtbDTMF_1cl_2.TextLength
                    ' InStr gives a 1-based position, so subtracting 1 maps each key to 0 to 15.
                    ' Example: "5#" stores 5 at entry 11 and 11 at entry 12. A character not in
                    ' the list gives -1.
                    RadioData.DTMFCodeTable.DTMFData(Buf, sngI + 10) = InStr("0123456789*#ABCD", Mid(rtbDTMF_1cl_2.Text, sngI, 1)) - 1
                Next
            End If
        Else

            ''Clear DTMF info from table
            RadioData.DTMFCodeTable.DTMFLen(Buf, 0) = 0
            For sngI = 1 To 9
                RadioData.DTMFCodeTable.DTMFData(Buf, sngI) = 0
            Next
            RadioData.DTMFCodeTable.DTMFLen(Buf, 1) = 0
            For sngI = 10 To 20
                RadioData.DTMFCodeTable.DTMFData(Buf, sngI) = 0
            Next
        End If

        ''Now do selcall encoding
        If rbSelcall1_2.Checked Then
            ' Fewer than 3 characters aborts here, before the ID table is touched. The frequency,
            ' tone and DTMF values above are already written.
            If rtbSelcall_1cl_2.TextLength < 3 Then
                MsgBox("Error saving form data...Input ID Code must have 3 to 7 characters.", MsgBoxStyle.OkCancel, "Form System Error")
                ComitExpandData = False
                Exit Function
            End If

            If rtbSelcall_1cl_2.TextLength = 0 Then
                'clear code from table
                RadioData.IDCodeTable.IDCodeLen(Buf, 1) = 0
                For sngI = 8 To 14
                    RadioData.IDCodeTable.IDCodeData(Buf, sngI) = 0
                Next
            Else
                If rtbSelcall_1cl_2.TextLength >= 3 Then
                    'load code into table
                    RadioData.IDCodeTable.IDCodeLen(Buf, 1) = rtbSelcall_1cl_2.TextLength
                    ' Channel-1 ID characters go to entries 8 to 14, with the count in
                    ' IDCodeLen(Buf, 1). The first character is copied unchanged.
                    RadioData.IDCodeTable.IDCodeData(Buf, 8) = Mid(rtbSelcall_1cl_2.Text, 1, 1)
                    For sngI = 2 To rtbSelcall_1cl_2.TextLength
                        ' A character equal to the one before it (in the raw text) is replaced by
                        ' 14. The following character is then written as-is, and the loop index is
                        ' advanced to skip it. Example: "1222" stores 1,2,14,2 at entries 8 to 11.
                        If Mid((rtbSelcall_1cl_2.Text), sngI - 1, 1) = Mid((rtbSelcall_1cl_2.Text), sngI, 1) Then
                            RadioData.IDCodeTable.IDCodeData(Buf, sngI + 7) = 14
                            sngI = sngI + 1
                            ' Stops when the repeated pair ends the string, so no entry past the
                            ' text length is written.
                            If sngI > rtbSelcall_1cl_2.TextLength Then Exit For
                            RadioData.IDCodeTable.IDCodeData(Buf, sngI + 7) = Mid((rtbSelcall_1cl_2.Text), sngI, 1)
                        Else
                            RadioData.IDCodeTable.IDCodeData(Buf, sngI + 7) = Mid((rtbSelcall_1cl_2.Text), sngI, 1)
                        End If
                    Next
                End If
            End If
        Else
            ''Clear ID info from table
            RadioData.IDCodeTable.IDCodeLen(Buf, 0) = 0
            For sngI = 1 To 7
                RadioData.IDCodeTable.IDCodeData(Buf, sngI) = 0
            Next
            RadioData.IDCodeTable.IDCodeLen(Buf, 1) = 0
            For sngI = 8 To 14
                RadioData.IDCodeTable.IDCodeData(Buf, sngI) = 0
            Next
        End If
        ''**Begin New Section
        ''ANI Encoding
        If rbANINone1_2.Checked Then
            ''Clear DTMF info from table
            RadioData.DTMFCodeTable.DTMFLen(Buf, 0) = 0
            For sngI = 1 To 9
                RadioData.DTMFCodeTable.DTMFData(Buf, sngI) = 0
            Next
            RadioData.DTMFCodeTable.DTMFLen(Buf, 1) = 0
            For sngI = 10 To 20
                RadioData.DTMFCodeTable.DTMFData(Buf, sngI) = 0
            Next

            ''Clear ID info from table
            RadioData.IDCodeTable.IDCodeLen(Buf, 0) = 0
            For sngI = 1 To 7
                RadioData.IDCodeTable.IDCodeData(Buf, sngI) = 0
            Next
            RadioData.IDCodeTable.IDCodeLen(Buf, 1) = 0
            For sngI = 8 To 14
                RadioData.IDCodeTable.IDCodeData(Buf, sngI) = 0
            Next
        End If

        'Get Repeat first message and Time between repeats
        RadioData.MessageRepeatData.RepeatMsg(Buf, 0) = cmbRepeatMsgCL1_2.SelectedIndex
        ' The stored interval is the combo index plus 1, so the first entry becomes 1.
        RadioData.MessageRepeatData.TimeBetweenMsg(Buf, 0) = cmbTimeBetweenMsgCL1_2.SelectedIndex + 1
        'Get Repeat first message and Time between repeats for Phrase
        RadioData.MessageRepeatData.RepeatPhrase(Buf, 0) = cmbRepeatPhraseCL1_2.SelectedIndex
        RadioData.MessageRepeatData.RepeatPhrase(Buf, 1) = cmbRepeatPhraseOP1_2.SelectedIndex
        RadioData.MessageRepeatData.EscMsgOn(Buf) = cmbEscMsgOn.SelectedIndex
        ' When EscMsgOn is above 1, it may not exceed the number of transmissions, RepeatMsg + 1.
        ' Example: RepeatMsg index 2 allows EscMsgOn up to 3, so 4 fails. Both values are already
        ' stored when this fails.
        If RadioData.MessageRepeatData.EscMsgOn(Buf) > 1 Then
            If RadioData.MessageRepeatData.RepeatMsg(Buf, 0) + 1 < RadioData.MessageRepeatData.EscMsgOn(Buf) Then
                MsgBox("The Esclate message cannot be greater than the Number of message transmissions.", MsgBoxStyle.OkCancel, "Form System Error")
                ComitExpandData = False
                Exit Function
            End If
        End If

        '---------------------------------------------
        If EscalatePlus Then
            ''Get "second" Channel (Escalate) General System Data
            RadioData.UserPrefs.EnEscalateChan = IIf(chkEscalateEn.Checked, True, False)
            ' Checks only the combo text. An enabled escalate channel with no frequency chosen
            ' stops the save.
            If chkEscalateEn.Checked Then
                If cmbTxFrqTable1_3.Text = "" Then
                    MsgBox("The 2nd Escalate Channel frequency is blank.", MsgBoxStyle.OkCancel, "Form System Error")
                    ComitExpandData = False
                    Exit Function
                End If
            End If
            ChanIndex = 2
            ' Everything below writes row 1, leaving the first channel's row 0 as built above.
            Buf = ChanIndex - 1

            ' With nothing selected (index -1), both frequency bytes of row 1 keep their previous
            ' values.
            If cmbTxFrqTable1_3.SelectedIndex < 0 Then
            Else
                ''Get Tx frequency
                If cmbTxFrqTable1_3.SelectedIndex <> 0 Then
                    RadioData.ChanStruct(Buf, 0) = 0
                    RadioData.ChanStruct(Buf, 1) = cmbTxFrqTable1_3.SelectedIndex
                Else
                    If chkWidebandINPUT_3.Checked Then
                        RadioData.ChanStruct(Buf, 0) = (Fix((strToFreq(rtbTxFreq1_3.Text) / 256)) And &HFF) + 128
                        RadioData.ChanStruct(Buf, 1) = strToFreq(rtbTxFreq1_3.Text) And &HFF
                    Else
                        RadioData.ChanStruct(Buf, 0) = Fix((strToFreq(rtbTxFreq1_3.Text) / 256)) And &HFF
                        RadioData.ChanStruct(Buf, 1) = strToFreq(rtbTxFreq1_3.Text) And &HFF
                    End If
                End If
            End If

            ''Get channel spacing
            RadioData.ChanStruct(Buf, 2) = 0
            lngScc = cmbTxScc1_3.SelectedIndex
            ' No selection leaves byte 3 unchanged. Byte 2 has already been zeroed just above.
            If lngScc < 0 Then
            Else
                If lngScc > LAST_CTCSS_QC_CODE Then
                    lngScc = &H8000 + Convert.ToInt32(Trim(VB.Right(cmbTxScc1_3.SelectedItem, 3)), 8)
                    RadioData.ChanStruct(Buf, 2) = (Fix(lngScc / 256)) And &HFF
                    RadioData.ChanStruct(Buf, 3) = lngScc And &HFF
                Else
                    RadioData.ChanStruct(Buf, 2) = 0
                    RadioData.ChanStruct(Buf, 3) = BinToBcd(lngScc)
                End If
            End If

            ''Load Ecsacalate message frequencies
            If cmbTimeBetweenMsgESC.SelectedIndex = 0 Then
                ' Unlike the first channel, index 0 stays 0 and later indexes are shifted by 1.
                ' Example: index 1 stores 2, so 1 is never produced here.
                RadioData.MessageRepeatData.TimeBetweenMsg(Buf, 0) = cmbTimeBetweenMsgESC.SelectedIndex
            Else
                RadioData.MessageRepeatData.TimeBetweenMsg(Buf, 0) = cmbTimeBetweenMsgESC.SelectedIndex + 1
            End If

            ''Get message type on Tx
            If rbDTMF_ESC.Checked Then
                ''**DTMF encoding
                If rtbDTMF_ESC.TextLength = 0 Then
                    ''Clear DTMF info from table
                    RadioData.DTMFCodeTable.DTMFLen(Buf, 0) = 0
                    For sngI = 1 To 9
                        RadioData.DTMFCodeTable.DTMFData(Buf, sngI) = 0
                    Next
                Else
                    ''Load DTMF info into table
                    RadioData.DTMFCodeTable.DTMFLen(Buf, 0) = rtbDTMF_ESC.TextLength
                    ' The escalate DTMF string uses slot 0: its length is in DTMFLen(Buf, 0) and
                    ' its digits in entries 1 onward.
                    For sngI = 1 To rtbDTMF_ESC.TextLength
                        RadioData.DTMFCodeTable.DTMFData(Buf, sngI) = InStr("0123456789*#ABCD", Mid(rtbDTMF_ESC.Text, sngI, 1)) - 1
                    Next
                End If
            Else
                ''Clear DTMF info from table
                RadioData.DTMFCodeTable.DTMFLen(Buf, 0) = 0
                For sngI = 1 To 9
                    RadioData.DTMFCodeTable.DTMFData(Buf, sngI) = 0
                Next
                RadioData.DTMFCodeTable.DTMFLen(Buf, 1) = 0
                For sngI = 10 To 20
                    RadioData.DTMFCodeTable.DTMFData(Buf, sngI) = 0
                Next
            End If

            ''Now do selcall encoding
            If rbSelcall_ESC.Checked Then
                ' Same 3-character minimum as the first channel, checked before the ID table for
                ' row 1 is written.
                If rtbSelcall_ESC.TextLength < 3 Then
                    MsgBox("Error saving form data...Input ID Code must have 3 to 7 characters.", MsgBoxStyle.OkCancel, "Form System Error")
                    ComitExpandData = False
                    Exit Function
                End If
                If rtbSelcall_ESC.TextLength = 0 Then
                    'clear code from table
                    RadioData.IDCodeTable.IDCodeLen(Buf, 0) = 0
                    For sngI = 1 To 7
                        RadioData.IDCodeTable.IDCodeData(Buf, sngI) = 0
                    Next
                Else
                    If rtbSelcall_ESC.TextLength >= 3 Then
                        'load code into table
                        RadioData.IDCodeTable.IDCodeLen(Buf, 0) = rtbSelcall_ESC.TextLength
                        ' Escalate ID characters go to entries 1 to 7 with the count in
                        ' IDCodeLen(Buf, 0). The same repeat-to-14 substitution is used, without
                        ' the +7 offset.
                        RadioData.IDCodeTable.IDCodeData(Buf, 1) = Mid(rtbSelcall_ESC.Text, 1, 1)
                        For sngI = 2 To rtbSelcall_ESC.TextLength
                            If Mid(rtbSelcall_ESC.Text, sngI - 1, 1) = Mid(rtbSelcall_ESC.Text, sngI, 1) Then
                                RadioData.IDCodeTable.IDCodeData(Buf, sngI) = 14
                                sngI = sngI + 1
                                If sngI > rtbSelcall_ESC.TextLength Then Exit For
                                RadioData.IDCodeTable.IDCodeData(Buf, sngI) = Mid(rtbSelcall_ESC.Text, sngI, 1)
                            Else
                                RadioData.IDCodeTable.IDCodeData(Buf, sngI) = Mid(rtbSelcall_ESC.Text, sngI, 1)
                            End If
                        Next
                    End If
                End If
            Else
                ''Clear ID info from table
                RadioData.IDCodeTable.IDCodeLen(Buf, 0) = 0
                For sngI = 1 To 7
                    RadioData.IDCodeTable.IDCodeData(Buf, sngI) = 0
                Next
                RadioData.IDCodeTable.IDCodeLen(Buf, 1) = 0
                For sngI = 8 To 14
                    RadioData.IDCodeTable.IDCodeData(Buf, sngI) = 0
                Next
            End If
            ''**Begin New Section
            ''ANI Encoding
            If rbANINoneESC.Checked Then
                ''Clear DTMF info from table
                RadioData.DTMFCodeTable.DTMFLen(Buf, 0) = 0
                ' Clears both DTMF slots and both ID slots of row 1, overriding anything loaded
                ' above.
                For sngI = 1 To 9
                    RadioData.DTMFCodeTable.DTMFData(Buf, sngI) = 0
                Next
                RadioData.DTMFCodeTable.DTMFLen(Buf, 1) = 0
                For sngI = 10 To 20
                    RadioData.DTMFCodeTable.DTMFData(Buf, sngI) = 0
                Next

                ''Clear ID info from table
                RadioData.IDCodeTable.IDCodeLen(Buf, 0) = 0
                For sngI = 1 To 7
                    RadioData.IDCodeTable.IDCodeData(Buf, sngI) = 0
                Next
                RadioData.IDCodeTable.IDCodeLen(Buf, 1) = 0
                For sngI = 8 To 14
                    RadioData.IDCodeTable.IDCodeData(Buf, sngI) = 0
                Next
            End If
        End If
        ' Leaves without reaching the handler, keeping the True or False already set.
        Exit Function
' Any runtime error after On Error lands here, for example Convert.ToInt32 failing on non-octal
' item text.
ErrHand:    ''An unknown error has occurred
        MsgBox("Error saving form data....Input Data", 0, "Form System Error")
        ComitExpandData = False
        Exit Function
    End Function
    ''' <summary>
    ''' Sends the PTT command with flag 1 when checked and 0 when cleared. The button caption then
    ''' names the opposite action.
    ''' </summary>
    Private Sub cbPTT_CheckedChanged(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles chkPTT.CheckedChanged
        If chkPTT.Checked Then
            chkPTT.Text = "Un-Key"
            ' usboutBuf is shared by every command handler; DoUSBWrite is assumed to send whatever
            ' bytes 0 and 1 hold when it is called.
            usboutBuf(0) = cmd_EnDis_PTT
            usboutBuf(1) = Convert.ToInt32("1", 16)
            DoUSBWrite()
        Else
            chkPTT.Text = "Key Up"
            usboutBuf(0) = cmd_EnDis_PTT
            usboutBuf(1) = Convert.ToInt32("0", 16)
            DoUSBWrite()
        End If
        ' Reads the device reply after either branch, so every toggle is a write followed by a
        ' read.
        DoUSBRead()
    End Sub
    Private Sub cbFeedThrough_CheckedChanged(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles chkFeedThrough.CheckedChanged
        If chkFeedThrough.Checked Then
            chkFeedThrough.Text = "Feed Through On"
            ' Both feed-through checkboxes send the same cmd_En_FT command; only the caption of
            ' the box that changed is updated.
            usboutBuf(0) = cmd_En_FT
            usboutBuf(1) = Convert.ToInt32("1", 16)
            DoUSBWrite()
            DoUSBRead()
        Else
            chkFeedThrough.Text = "Feed Through Off"
            usboutBuf(0) = cmd_En_FT
            usboutBuf(1) = Convert.ToInt32("0", 16)
            DoUSBWrite()
            DoUSBRead()
        End If
    End Sub
    ''' <summary>
    ''' Duplicate of the first feed-through handler for a second checkbox, sending the same command
    ''' byte and flag.
    ''' </summary>
    Private Sub cbFeedThrough2_CheckedChanged(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles chkFeedThrough2.CheckedChanged
        If chkFeedThrough2.Checked Then
            chkFeedThrough2.Text = "Feed Through On"
            usboutBuf(0) = cmd_En_FT
            usboutBuf(1) = Convert.ToInt32("1", 16)
            DoUSBWrite()
            DoUSBRead()
        Else
            chkFeedThrough2.Text = "Feed Through Off"
            usboutBuf(0) = cmd_En_FT
            usboutBuf(1) = Convert.ToInt32("0", 16)
            DoUSBWrite()
            DoUSBRead()
        End If
    End Sub
    Private Sub rbSetChan_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles rbSetChan.Click
        If rbSetChan.Checked Then
            ' Only the command byte is set; no USB write happens here. Focus moves to the terminal
            ' with the caret placed at the end of the existing text.
            usboutBuf(0) = cmd_Set_Chan
            rtbTerminal.Focus()
            rtbTerminal.Select(rtbTerminal.Text.Length, 0)
        End If

    End Sub
    ''' <summary>
    ''' Second PTT checkbox, behaving like the first: flag 1 keys, flag 0 unkeys, then a reply is
    ''' read.
    ''' </summary>
    Private Sub cbPTT2_CheckedChanged(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles chkPTT2.CheckedChanged
        If chkPTT2.Checked Then
            chkPTT2.Text = "Un-Key"
            usboutBuf(0) = cmd_EnDis_PTT
            usboutBuf(1) = Convert.ToInt32("1", 16)
            DoUSBWrite()
        Else
            chkPTT2.Text = "Key Up"
            usboutBuf(0) = cmd_EnDis_PTT
            usboutBuf(1) = Convert.ToInt32("0", 16)
            DoUSBWrite()
        End If
        DoUSBRead()
    End Sub

    Private Sub rtbHiAnaSetPt1_Enter(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles rtbHiAnaSetPt1.Enter
        ' OldValue is one field shared by both set-point boxes. Entering either box overwrites it
        ' with that box's text, which is what Escape or a failed check restores.
        OldValue = rtbHiAnaSetPt1.Text
    End Sub
    Private Sub rtbHiAnaSetPt1_KeyPress(ByVal sender As System.Object, ByVal e As System.Windows.Forms.KeyPressEventArgs) Handles rtbHiAnaSetPt1.KeyPress

        If e.KeyChar = " "c Then
            ' Setting KeyChar to Chr(0) drops the key, so spaces never reach the text.
            e.KeyChar = Chr(0)
        ElseIf e.KeyChar = Chr(27) Then
            ' Escape is dropped and the text is put back to the value saved on Enter, keeping
            ' centred alignment.
            e.KeyChar = Chr(0)
            Me.rtbHiAnaSetPt1.Text = OldValue
            rtbHiAnaSetPt1.SelectionAlignment = HorizontalAlignment.Center
        ElseIf e.KeyChar = vbBack Then
            '------------------------------------------------------
            ' Do nothing(just accept char)
            '------------------------------------------------------
        ElseIf e.KeyChar = vbCr Then
            ' Return validates with CompareMinMax and restores OldValue if the value is rejected.
            If CompareMinMax(rtbHiAnaSetPt1) <> True Then
                rtbHiAnaSetPt1.Text = OldValue
                rtbHiAnaSetPt1.SelectionAlignment = HorizontalAlignment.Center
            End If
        ElseIf InStr(("0123456789."), e.KeyChar) > 0 Then
            'just accept valid characters 0-9 + "."

        Else
            ' Any other key is dropped, so only digits, '.', Backspace, Return and Escape pass.
            e.KeyChar = Chr(0)

            rtbHiAnaSetPt1.Text = CType((sender), Object).text
            rtbHiAnaSetPt1.SelectionAlignment = HorizontalAlignment.Center
        End If
    End Sub
    Private Sub rtbHiAnaSetPt1_Leave(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles rtbHiAnaSetPt1.Leave
        ' Validates again on leaving, since the text can change without Return being pressed.
        If CompareMinMax(rtbHiAnaSetPt1) <> True Then
            rtbHiAnaSetPt1.Text = OldValue
            rtbHiAnaSetPt1.SelectionAlignment = HorizontalAlignment.Center
        End If
    End Sub
    Private Sub rtbLoAnaSetPt1_Enter(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles rtbLoAnaSetPt1.Enter
        ' Same save-on-enter as the high set-point, using the same OldValue field.
        OldValue = rtbLoAnaSetPt1.Text
    End Sub
    Private Sub rtbLoAnaSetPt1_KeyPress(ByVal sender As System.Object, ByVal e As System.Windows.Forms.KeyPressEventArgs) Handles rtbLoAnaSetPt1.KeyPress

        If e.KeyChar = " "c Then
            ' Key filtering matches the high set-point box: space dropped, Escape restores, Return
            ' validates, digits and '.' accepted.
            e.KeyChar = Chr(0)
        ElseIf e.KeyChar = Chr(27) Then
            e.KeyChar = Chr(0)
            Me.rtbLoAnaSetPt1.Text = OldValue
            rtbLoAnaSetPt1.SelectionAlignment = HorizontalAlignment.Center
        ElseIf e.KeyChar = vbBack Then
            '------------------------------------------------------
            ' Do nothing(just accept char)
            '------------------------------------------------------
        ElseIf e.KeyChar = vbCr Then
            If CompareMinMax(rtbLoAnaSetPt1) <> True Then
                rtbLoAnaSetPt1.Text = OldValue
                rtbLoAnaSetPt1.SelectionAlignment = HorizontalAlignment.Center
            End If
        ElseIf InStr(("0123456789."), e.KeyChar) > 0 Then
            'just accept valid characters 0-9 + "."

        Else
            ' Unlisted keys are dropped; unlike the high box, the text is not reassigned.
            e.KeyChar = Chr(0)
        End If
    End Sub
    Private Sub rtbLoAnaSetPt1_Leave(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles rtbLoAnaSetPt1.Leave
        ' Rolls back to OldValue when CompareMinMax rejects the value on leaving.
        If CompareMinMax(rtbLoAnaSetPt1) <> True Then
            rtbLoAnaSetPt1.Text = OldValue
            rtbLoAnaSetPt1.SelectionAlignment = HorizontalAlignment.Center
        End If
    End Sub

    Private Sub rbAlignFreq_Checked(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles rbAlignFreq.CheckedChanged
        ' CheckedChanged fires both for the button being unchecked and the one being checked.
        ' Switching alignment modes therefore refreshes both displays twice from ALGNFREQ.
        txtAlignFreq.Text = freqToStr(RadioData.ReadOnlys.ALGNFREQ)
        rtb_AlignFreq.Text = freqToStr(RadioData.ReadOnlys.ALGNFREQ)
        rtb_AlignFreq.SelectionAlignment = HorizontalAlignment.Center
    End Sub
    Private Sub rbAlignHiPwr_Checked(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles rbAlignHiPwr.CheckedChanged
        ' Each alignment mode shows the same stored alignment frequency, converted with freqToStr.
        txtAlignFreq.Text = freqToStr(RadioData.ReadOnlys.ALGNFREQ)
        rtb_AlignFreq.Text = freqToStr(RadioData.ReadOnlys.ALGNFREQ)
        rtb_AlignFreq.SelectionAlignment = HorizontalAlignment.Center
    End Sub
    Private Sub rbAlignLowPwr_Checked(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles rbAlignLowPwr.CheckedChanged
        ' Same refresh as the other alignment buttons: both displays show ALGNFREQ, centred.
        txtAlignFreq.Text = freqToStr(RadioData.ReadOnlys.ALGNFREQ)
        rtb_AlignFreq.Text = freqToStr(RadioData.ReadOnlys.ALGNFREQ)
        rtb_AlignFreq.SelectionAlignment = HorizontalAlignment.Center
    End Sub
    Private Sub rbAlignBal_Checked(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles rbAlignBal.CheckedChanged
        ' Balance mode also shows ALGNFREQ in both the plain and rich text boxes.
        txtAlignFreq.Text = freqToStr(RadioData.ReadOnlys.ALGNFREQ)
        rtb_AlignFreq.Text = freqToStr(RadioData.ReadOnlys.ALGNFREQ)
        rtb_AlignFreq.SelectionAlignment = HorizontalAlignment.Center
    End Sub
    Private Sub rbAlignNarQCDev_Checked(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles rbAlignNarQCDev.CheckedChanged
        ' The narrow QC deviation mode refreshes the same two frequency displays as the other
        ' modes.
        txtAlignFreq.Text = freqToStr(RadioData.ReadOnlys.ALGNFREQ)
        rtb_AlignFreq.Text = freqToStr(RadioData.ReadOnlys.ALGNFREQ)
        rtb_AlignFreq.SelectionAlignment = HorizontalAlignment.Center
    End Sub

#End Region
End Class
