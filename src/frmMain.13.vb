' Load_Power_Data copies the power-related settings from the in-memory RadioData record (channel
' row 4 and several shared tables) into this tab's controls. Model flags decide which controls are
' visible or editable. Packed bytes are decoded into a transmit frequency, a squelch code and
' option checkboxes, and status bits become Yes/No text. Which ID-code box shows depends on
' whether DTMF or selcall data is present. A single error handler catches any failure, and the
' method also updates the shared freqset value.
Imports SimpleUSB
Imports System.Threading.Thread

Partial Public Class frmMain
    Inherits System.Windows.Forms.Form

    Sub Load_Power_Data()
        ' Any runtime error, such as an out-of-range SelectedIndex, jumps straight to the handler
        ' at the end. Controls set before the failing line keep their new values, and the controls
        ' after it are left untouched.
        On Error GoTo Err_Renamed

        If MURS Or LiteProg Then
            rtbTxFreqPwr.ReadOnly = True
        Else
            rtbTxFreqPwr.ReadOnly = False
        End If
        If CAN Or BC Then
            chkWidebandPWR.Visible = True
        Else
            chkWidebandPWR.Visible = False
        End If
        ' ChanStruct(4, 0) and ChanStruct(4, 1) are the high and low bytes of the transmit
        ' frequency field. When both are zero there is no frequency, so the text is cleared and
        ' wideband is turned off and locked.
        If RadioData.ChanStruct(4, 0) = 0 And RadioData.ChanStruct(4, 1) = 0 Then
            rtbTxFreqPwr.Text = ""
            chkWidebandPWR.Enabled = False
            chkWidebandPWR.Checked = False
        Else
            ' A zero high byte with a nonzero low byte means the low byte is a 1-based position in
            ' the frequency table combo. Combo item n shows FreqTable(n - 1), so a low byte of 3
            ' selects item 3 and displays FreqTable(2).
            If RadioData.ChanStruct(4, 0) = 0 Then
                ' An index past the last combo item is reset to item 1 and written back into
                ' ChanStruct, so the stored data matches what is displayed. The frequency shown is
                ' then FreqTable(0).
                If RadioData.ChanStruct(4, 1) > cmbTxFrqTablePwr.Items.Count - 1 Then
                    MsgBox("Error Loading Table Frequency data for Power Options. Being set to 1.", MsgBoxStyle.OkOnly, "Form System Error")
                    cmbTxFrqTablePwr.SelectedIndex = 1
                    RadioData.ChanStruct(4, 0) = 0
                    RadioData.ChanStruct(4, 1) = cmbTxFrqTablePwr.SelectedIndex
                    rtbTxFreqPwr.Text = FormatFreq(RadioData.FreqTable((cmbTxFrqTablePwr.SelectedIndex - 1)))
                Else
                    cmbTxFrqTablePwr.SelectedIndex = RadioData.ChanStruct(4, 1)
                    rtbTxFreqPwr.Text = FormatFreq(RadioData.FreqTable((cmbTxFrqTablePwr.SelectedIndex - 1)))
                End If
                chkWidebandPWR.Enabled = False
            Else
                ' A nonzero high byte means the two bytes hold a direct frequency value rather
                ' than a table index. The table combo therefore shows "None", and wideband becomes
                ' editable.
                cmbTxFrqTablePwr.Text = "None"
                chkWidebandPWR.Enabled = True
                ' Bit &H80 of the high byte is the wideband flag, and it is stripped with Xor
                ' before the bytes are combined. For example, bytes &H85 and &H10 give (&H05 *
                ' &H100) + &H10 = &H510 = 1296, which is passed to freqToStr.
                If (RadioData.ChanStruct(4, 0) And &H80) = &H80 Then
                    chkWidebandPWR.Checked = True
                    ' VHF models show the frequency with 4 decimal places and all other models use
                    ' 5. The same rule applies in the non-wideband branch below.
                    If VHFmodel Then
                        rtbTxFreqPwr.Text = FormatNumber(freqToStr((((RadioData.ChanStruct(4, 0) Xor &H80) * &H100) + RadioData.ChanStruct(4, 1))), 4, , , )
                    Else
                        rtbTxFreqPwr.Text = FormatNumber(freqToStr((((RadioData.ChanStruct(4, 0) Xor &H80) * &H100) + RadioData.ChanStruct(4, 1))), 5, , , )
                    End If
                Else
                    chkWidebandPWR.Checked = False
                    If VHFmodel Then	 'Change in v1.0.3.5
                        rtbTxFreqPwr.Text = FormatNumber(freqToStr((RadioData.ChanStruct(4, 0) * &H100) + RadioData.ChanStruct(4, 1)), 4, , , )
                    Else
                        rtbTxFreqPwr.Text = FormatNumber(freqToStr((RadioData.ChanStruct(4, 0) * &H100) + RadioData.ChanStruct(4, 1)), 5, , , )
                    End If
                End If
            End If
            ' freqset takes the combo's selected index whenever a frequency exists, whether it
            ' came from the table or was entered directly. When there is no frequency, freqset is
            ' left unchanged.
            freqset = cmbTxFrqTablePwr.SelectedIndex
        End If
        ' Bit &H80 of byte 2 chooses the squelch code format. When it is set, bit 0 of byte 2 is a
        ' ninth bit above byte 3, so &H81 with &H23 gives code &H123, which DQCIndexFromCode turns
        ' into a list position. When it is clear, byte 3 is BCD and is converted to binary to use
        ' directly as the index.
        If (RadioData.ChanStruct(4, 2) And &H80) Then
            cmbTxSccPwr.SelectedIndex = DQCIndexFromCode(((RadioData.ChanStruct(4, 2) And 1) * &H100) + RadioData.ChanStruct(4, 3))
        Else
            cmbTxSccPwr.SelectedIndex = BcdToBin(RadioData.ChanStruct(4, 3))
        End If
        ' The other bits of byte 2 are option flags: 64 for encode polarity, 32 for the alert
        ' tone, 16 for companding and 8 for the low/high alert tone level.
        chkQCEncodePolPwr.Checked = CBool(IIf((RadioData.ChanStruct(4, 2) And 64), True, False))
        chkTXAlertTonePwr.Checked = CBool(IIf((RadioData.ChanStruct(4, 2) And 32), True, False))
        ' Firmware below 32.13 leaves the alert tone level radio buttons as they were, because bit
        ' 8 is only read from that revision on.
        If fwrev >= 32.13 Then
            If (RadioData.ChanStruct(4, 2) And 8) = 8 Then
                rbAlertToneLowPwr.Checked = True
            Else
                rbAlertToneHighPwr.Checked = True
            End If
        End If
        ' The click handler is called directly so that whatever it derives from the alert tone
        ' checkbox follows the value just loaded.
        chkTXAlertTonePwr_Click(chkTXAlertTonePwr, New System.EventArgs())
        ' The companding option is shown only when CompandingEN is set. Otherwise it is hidden and
        ' forced unchecked, so a stale bit 16 is never displayed.
        If CompandingEN Then
            chkCompandPwr.Visible = True
            chkCompandPwr.Checked = CBool(IIf((RadioData.ChanStruct(4, 2) And 16), True, False))
        Else
            chkCompandPwr.Visible = False
            chkCompandPwr.Checked = False
        End If

        ' The stored repeat and interval values are used directly as combo positions. A value
        ' beyond the list's range raises an error and goes to the handler.
        cmbRepeatPhrasePwr.SelectedIndex = CInt(RadioData.MessageRepeatData.RepeatPhrase(4, 4))
        cmbTimeBetweenMsgPwr.SelectedIndex = CInt(RadioData.MessageRepeatData.TimeBetweenMsg(4, 4))

        Dim strSelcall As String, i As Integer
        ' Row 0 of the ID code table keeps its length at column 0 and its digits from column 1. A
        ' digit value of 14 repeats the previous digit, so data 1, 14, 2 shows "112". Values above
        ' 9 other than 14 make Mid return an empty string, so they add nothing to the text.
        If RadioData.IDCodeTable.IDCodeLen(0, 0) > 0 Then
            rtbSelcall_1op.Visible = True
            rtbDTMF_1op.Visible = False
            strSelcall = ""
            For i = 1 To RadioData.IDCodeTable.IDCodeLen(0, 0) 'Modified in v 1.2.9.6 to fix DTMF=14 Missing
                If RadioData.IDCodeTable.IDCodeData(0, i) = 14 Then
                    strSelcall = strSelcall & Mid("0123456789", 1 + RadioData.IDCodeTable.IDCodeData(0, i - 1), 1)
                Else
                    strSelcall = strSelcall & Mid("0123456789", 1 + RadioData.IDCodeTable.IDCodeData(0, i), 1)
                End If
            Next
            rtbSelcall_1op.Text = strSelcall
            rtbSelcall_1op.SelectionAlignment = HorizontalAlignment.Center
        Else
            rtbSelcall_1op.Text = ""
        End If

        ' Bits 1, 2 and 4 of Msg_Recorded2 mark whether the low battery, power fail and location
        ' messages have been recorded.
        rtbMsgLoBatRec.Text = CStr(IIf((RadioData.UserPrefs.Msg_Recorded2 And 1), "Yes", "No"))
        rtbMsgLoBatRec.SelectionAlignment = HorizontalAlignment.Center   'Change in v 1.1.1.3
        rtbMsgLoBatRec.BackColor = Color.White
        rtbMsgLoBatRec.ForeColor = Color.Black

        rtbMsgPwrFailRec.Text = CStr(IIf((RadioData.UserPrefs.Msg_Recorded2 And 2), "Yes", "No"))
        rtbMsgPwrFailRec.SelectionAlignment = HorizontalAlignment.Center 'Change in v 1.1.1.3
        rtbMsgPwrFailRec.BackColor = Color.White
        rtbMsgPwrFailRec.ForeColor = Color.Black

        rtbMsgLocRec.Text = CStr(IIf((RadioData.UserPrefs.Msg_Recorded2 And 4), "Yes", "No"))
        rtbMsgLocRec.SelectionAlignment = HorizontalAlignment.Center  'Change in v 1.1.1.3
        rtbMsgLocRec.BackColor = Color.White
        rtbMsgLocRec.ForeColor = Color.Black

        ' The message lengths are fixed text and are not read from RadioData.
        rtb_LoBat_Time.Text = "2 Seconds"
        rtb_LoBat_Time.SelectionAlignment = HorizontalAlignment.Center
        rtb_LoBat_Time.BackColor = Color.White
        rtb_LoBat_Time.ForeColor = Color.Black

        rtb_PwrFail_Time.Text = "2 Seconds"
        rtb_PwrFail_Time.SelectionAlignment = HorizontalAlignment.Center
        rtb_PwrFail_Time.BackColor = Color.White
        rtb_PwrFail_Time.ForeColor = Color.Black

        rtb_Loc_Time.Text = "2 Seconds"
        rtb_Loc_Time.SelectionAlignment = HorizontalAlignment.Center
        rtb_Loc_Time.BackColor = Color.White
        rtb_Loc_Time.ForeColor = Color.Black

        lblLoc1.Text = "Location" 'Change in v1.2.9.1
        ' On PS models the single location label becomes "Location 1" and fourteen more location
        ' messages are shown. Bits 1 to 128 of Msg_Recorded3 cover locations 2 to 9, bits 1 to 32
        ' of Msg_Recorded4 cover 10 to 15, and bit 64 covers CC.
        If PS Then
            lblLoc1.Text = "Location 1" 'Change in v1.2.9.1
            rtbMsgLoc2Rec.Text = CStr(IIf((RadioData.UserPrefs.Msg_Recorded3 And 1), "Yes", "No"))
            rtbMsgLoc2Rec.SelectionAlignment = HorizontalAlignment.Center 'Change in v 1.1.1.3
            rtbMsgLoc2Rec.BackColor = Color.White
            rtbMsgLoc2Rec.ForeColor = Color.Black

            rtbMsgLoc3Rec.Text = CStr(IIf((RadioData.UserPrefs.Msg_Recorded3 And 2), "Yes", "No"))
            rtbMsgLoc3Rec.SelectionAlignment = HorizontalAlignment.Center 'Change in v 1.1.1.3
            rtbMsgLoc3Rec.BackColor = Color.White
            rtbMsgLoc3Rec.ForeColor = Color.Black

            rtbMsgLoc4Rec.Text = CStr(IIf((RadioData.UserPrefs.Msg_Recorded3 And 4), "Yes", "No"))
            rtbMsgLoc4Rec.SelectionAlignment = HorizontalAlignment.Center 'Change in v 1.1.1.3
            rtbMsgLoc4Rec.BackColor = Color.White
            rtbMsgLoc4Rec.ForeColor = Color.Black

            rtbMsgLoc5Rec.Text = CStr(IIf((RadioData.UserPrefs.Msg_Recorded3 And 8), "Yes", "No"))
            rtbMsgLoc5Rec.SelectionAlignment = HorizontalAlignment.Center 'Change in v 1.1.1.3
            rtbMsgLoc5Rec.BackColor = Color.White
            rtbMsgLoc5Rec.ForeColor = Color.Black

            rtbMsgLoc6Rec.Text = CStr(IIf((RadioData.UserPrefs.Msg_Recorded3 And 16), "Yes", "No"))
            rtbMsgLoc6Rec.SelectionAlignment = HorizontalAlignment.Center 'Change in v 1.1.1.3
            rtbMsgLoc6Rec.BackColor = Color.White
            rtbMsgLoc6Rec.ForeColor = Color.Black

            rtbMsgLoc7Rec.Text = CStr(IIf((RadioData.UserPrefs.Msg_Recorded3 And 32), "Yes", "No"))
            rtbMsgLoc7Rec.SelectionAlignment = HorizontalAlignment.Center 'Change in v 1.1.1.3
            rtbMsgLoc7Rec.BackColor = Color.White
            rtbMsgLoc7Rec.ForeColor = Color.Black

            rtbMsgLoc8Rec.Text = CStr(IIf((RadioData.UserPrefs.Msg_Recorded3 And 64), "Yes", "No"))
            rtbMsgLoc8Rec.SelectionAlignment = HorizontalAlignment.Center 'Change in v 1.1.1.3
            rtbMsgLoc8Rec.BackColor = Color.White
            rtbMsgLoc8Rec.ForeColor = Color.Black

            rtbMsgLoc9Rec.Text = CStr(IIf((RadioData.UserPrefs.Msg_Recorded3 And 128), "Yes", "No"))
            rtbMsgLoc9Rec.SelectionAlignment = HorizontalAlignment.Center 'Change in v 1.1.1.3
            rtbMsgLoc9Rec.BackColor = Color.White
            rtbMsgLoc9Rec.ForeColor = Color.Black

            rtbMsgLoc10Rec.Text = CStr(IIf((RadioData.UserPrefs.Msg_Recorded4 And 1), "Yes", "No"))
            rtbMsgLoc10Rec.SelectionAlignment = HorizontalAlignment.Center 'Change in v 1.1.1.3
            rtbMsgLoc10Rec.BackColor = Color.White
            rtbMsgLoc10Rec.ForeColor = Color.Black

            rtbMsgLoc11Rec.Text = CStr(IIf((RadioData.UserPrefs.Msg_Recorded4 And 2), "Yes", "No"))
            rtbMsgLoc11Rec.SelectionAlignment = HorizontalAlignment.Center 'Change in v 1.1.1.3
            rtbMsgLoc11Rec.BackColor = Color.White
            rtbMsgLoc11Rec.ForeColor = Color.Black

            rtbMsgLoc12Rec.Text = CStr(IIf((RadioData.UserPrefs.Msg_Recorded4 And 4), "Yes", "No"))
            rtbMsgLoc12Rec.SelectionAlignment = HorizontalAlignment.Center 'Change in v 1.1.1.3
            rtbMsgLoc12Rec.BackColor = Color.White
            rtbMsgLoc12Rec.ForeColor = Color.Black

            rtbMsgLoc13Rec.Text = CStr(IIf((RadioData.UserPrefs.Msg_Recorded4 And 8), "Yes", "No"))
            rtbMsgLoc13Rec.SelectionAlignment = HorizontalAlignment.Center 'Change in v 1.1.1.3
            rtbMsgLoc13Rec.BackColor = Color.White
            rtbMsgLoc13Rec.ForeColor = Color.Black

            rtbMsgLoc14Rec.Text = CStr(IIf((RadioData.UserPrefs.Msg_Recorded4 And 16), "Yes", "No"))
            rtbMsgLoc14Rec.SelectionAlignment = HorizontalAlignment.Center 'Change in v 1.1.1.3
            rtbMsgLoc14Rec.BackColor = Color.White
            rtbMsgLoc14Rec.ForeColor = Color.Black

            rtbMsgLoc15Rec.Text = CStr(IIf((RadioData.UserPrefs.Msg_Recorded4 And 32), "Yes", "No"))
            rtbMsgLoc15Rec.SelectionAlignment = HorizontalAlignment.Center 'Change in v 1.1.1.3
            rtbMsgLoc15Rec.BackColor = Color.White
            rtbMsgLoc15Rec.ForeColor = Color.Black

            rtbMsgLocCCRec.Text = CStr(IIf((RadioData.UserPrefs.Msg_Recorded4 And 64), "Yes", "No"))
            rtbMsgLocCCRec.SelectionAlignment = HorizontalAlignment.Center 'Change in v 1.1.1.3
            rtbMsgLocCCRec.BackColor = Color.White
            rtbMsgLocCCRec.ForeColor = Color.Black

            rtb_Loc_Time2.Text = "2 Seconds"
            rtb_Loc_Time2.SelectionAlignment = HorizontalAlignment.Center
            rtb_Loc_Time2.BackColor = Color.White
            rtb_Loc_Time2.ForeColor = Color.Black

            rtb_Loc_Time3.Text = "2 Seconds"
            rtb_Loc_Time3.SelectionAlignment = HorizontalAlignment.Center
            rtb_Loc_Time3.BackColor = Color.White
            rtb_Loc_Time3.ForeColor = Color.Black

            rtb_Loc_Time4.Text = "2 Seconds"
            rtb_Loc_Time4.SelectionAlignment = HorizontalAlignment.Center
            rtb_Loc_Time4.BackColor = Color.White
            rtb_Loc_Time4.ForeColor = Color.Black

            rtb_Loc_Time5.Text = "2 Seconds"
            rtb_Loc_Time5.SelectionAlignment = HorizontalAlignment.Center
            rtb_Loc_Time5.BackColor = Color.White
            rtb_Loc_Time5.ForeColor = Color.Black

            rtb_Loc_Time6.Text = "2 Seconds"
            rtb_Loc_Time6.SelectionAlignment = HorizontalAlignment.Center
            rtb_Loc_Time6.BackColor = Color.White
            rtb_Loc_Time6.ForeColor = Color.Black

            rtb_Loc_Time7.Text = "2 Seconds"
            rtb_Loc_Time7.SelectionAlignment = HorizontalAlignment.Center
            rtb_Loc_Time7.BackColor = Color.White
            rtb_Loc_Time7.ForeColor = Color.Black

            rtb_Loc_Time8.Text = "2 Seconds"
            rtb_Loc_Time8.SelectionAlignment = HorizontalAlignment.Center
            rtb_Loc_Time8.BackColor = Color.White
            rtb_Loc_Time8.ForeColor = Color.Black

            rtb_Loc_Time9.Text = "2 Seconds"
            rtb_Loc_Time9.SelectionAlignment = HorizontalAlignment.Center
            rtb_Loc_Time9.BackColor = Color.White
            rtb_Loc_Time9.ForeColor = Color.Black

            rtb_Loc_Time10.Text = "2 Seconds"
            rtb_Loc_Time10.SelectionAlignment = HorizontalAlignment.Center
            rtb_Loc_Time10.BackColor = Color.White
            rtb_Loc_Time10.ForeColor = Color.Black

            rtb_Loc_Time11.Text = "2 Seconds"
            rtb_Loc_Time11.SelectionAlignment = HorizontalAlignment.Center
            rtb_Loc_Time11.BackColor = Color.White
            rtb_Loc_Time11.ForeColor = Color.Black

            rtb_Loc_Time12.Text = "2 Seconds"
            rtb_Loc_Time12.SelectionAlignment = HorizontalAlignment.Center
            rtb_Loc_Time12.BackColor = Color.White
            rtb_Loc_Time12.ForeColor = Color.Black

            rtb_Loc_Time13.Text = "2 Seconds"
            rtb_Loc_Time13.SelectionAlignment = HorizontalAlignment.Center
            rtb_Loc_Time13.BackColor = Color.White
            rtb_Loc_Time13.ForeColor = Color.Black

            rtb_Loc_Time14.Text = "2 Seconds"
            rtb_Loc_Time14.SelectionAlignment = HorizontalAlignment.Center
            rtb_Loc_Time14.BackColor = Color.White
            rtb_Loc_Time14.ForeColor = Color.Black

            rtb_Loc_Time15.Text = "2 Seconds"
            rtb_Loc_Time15.SelectionAlignment = HorizontalAlignment.Center
            rtb_Loc_Time15.BackColor = Color.White
            rtb_Loc_Time15.ForeColor = Color.Black

            rtb_Loc_TimeCC.Text = "2 Seconds"
            rtb_Loc_TimeCC.SelectionAlignment = HorizontalAlignment.Center
            rtb_Loc_TimeCC.BackColor = Color.White
            rtb_Loc_TimeCC.ForeColor = Color.Black
        End If

        ' Both code boxes are cleared and disabled first, so a code loaded earlier cannot stay
        ' visible in the box that is not chosen below.
        rtbDTMF_Power.Text = ""
        rtbDTMF_Power.Enabled = False

        rtbSelcall_Power.Text = ""
        rtbSelcall_Power.Enabled = False

        ' DTMF takes priority over selcall. If either DTMF length entry for row 4 is nonzero, the
        ' DTMF box is shown. Its text is built only from column 0's length, though, so a nonzero
        ' column 1 alone selects DTMF but leaves the box empty.
        If RadioData.DTMFCodeTable.DTMFLen(4, 0) > 0 Or RadioData.DTMFCodeTable.DTMFLen(4, 1) > 0 Then        'Modified in v 1.2.9.4
            rtbSelcall_Power.Enabled = False
            rtbSelcall_Power.Visible = False
            lblSelcall_Power.Visible = False
            rtbDTMF_Power.Enabled = True
            rtbDTMF_Power.Visible = True
            lblDTMF_Power.Visible = True
            rbDTMFPower.Checked = True
            If RadioData.DTMFCodeTable.DTMFLen(4, 0) > 0 Then
                strSelcall = ""
                For i = 1 To RadioData.DTMFCodeTable.DTMFLen(4, 0)
                    ' DTMF values 0 to 15 index the digit string, so 10 gives "*", 11 gives "#"
                    ' and 12 to 15 give "A" to "D".
                    strSelcall = strSelcall & Mid("0123456789*#ABCD", RadioData.DTMFCodeTable.DTMFData(4, i) + 1, 1)
                Next
                rtbDTMF_Power.Text = strSelcall
            End If
        Else
            ' Selcall is used only when there is no DTMF data, and it follows the same rule: a
            ' nonzero column 0 or column 1 length selects it, but only column 0's length fills the
            ' text.
            If RadioData.IDCodeTable.IDCodeLen(4, 0) > 0 Or RadioData.IDCodeTable.IDCodeLen(4, 1) > 0 Then        'Modified in v 1.2.9.4
                rtbSelcall_Power.Enabled = True
                rtbSelcall_Power.Visible = True
                lblSelcall_Power.Visible = True
                rtbDTMF_Power.Enabled = False
                rtbDTMF_Power.Visible = False
                lblDTMF_Power.Visible = False
                rbSelcallPower.Checked = True

                If RadioData.IDCodeTable.IDCodeLen(4, 0) > 0 Then
                    strSelcall = ""
                    For i = 1 To RadioData.IDCodeTable.IDCodeLen(4, 0)      'Modified v1.2.9.5
                        ' As with row 0, a value of 14 repeats the previous digit rather than
                        ' mapping to a character of its own.
                        If RadioData.IDCodeTable.IDCodeData(4, i) = 14 Then
                            strSelcall = strSelcall & Mid("0123456789", 1 + RadioData.IDCodeTable.IDCodeData(4, i - 1), 1)
                        Else
                            strSelcall = strSelcall & Mid("0123456789", 1 + RadioData.IDCodeTable.IDCodeData(4, i), 1)
                        End If
                    Next
                    rtbSelcall_Power.Text = strSelcall
                End If

            Else
                ' With no DTMF or selcall data, "None" is selected and the first option's selcall
                ' and DTMF boxes are disabled as well.
                rbANINonePower.Checked = True
                rtbSelcall_1op.Enabled = False
                rtbSelcall_1cl.Enabled = False
                rtbDTMF_1op.Enabled = False
                rtbDTMF_1cl.Enabled = False
            End If
        End If

        ' RQA models hide every power-fail message control, and all other models show them again.
        ' This matters because the form may be reloaded after the model changes.
        If RQAmodel Then
            rtbMsgPwrFailRec.Visible = False
            lblPowerFail.Visible = False
            rtbMsgPwrFailRec.Visible = False
            rtb_PwrFail_Time.Visible = False
            cmdPlayPwrFail.Visible = False
            cmdRecPwrFail.Visible = False
        Else
            rtbMsgPwrFailRec.Visible = True
            lblPowerFail.Visible = True
            rtbMsgPwrFailRec.Visible = True
            rtb_PwrFail_Time.Visible = True
            cmdPlayPwrFail.Visible = True
            cmdRecPwrFail.Visible = True
        End If

        ' Exit Sub is needed so that a successful load does not fall through into the error
        ' message.
        Exit Sub
Err_Renamed:

        ' The message is generic and does not report which control or value caused the failure.
        MsgBox("Error Loading form data for Power.", MsgBoxStyle.OkOnly, "Form System Error")
    End Sub

End Class
