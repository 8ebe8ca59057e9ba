' Fills the per-input configuration controls on the form from the in-memory RadioData arrays, for
' the input chosen by ChanIndex. Load_Input_Data decodes packed ChanStruct bytes for frequency,
' squelch code and flag bits, and reads MessageRepeatData for latch, press-and-hold and debounce.
' It also loads the analog set points, the recorded-message bits and the DTMF or Selcall code
' tables. Along the way it shows, hides, enables or disables dependent controls according to the
' model flags and fwrev. Loading is raised for the whole fill and lowered before DisplayLbls runs,
' and also on the error path.
Imports System.IO.Ports
Imports SimpleUSB
Imports System.ComponentModel
Imports Microsoft.Win32

Partial Public Class frmMain

    Inherits System.Windows.Forms.Form

#Region "Load_Input_Data() - Populate Consolidated Config Screen"
    ''' <summary>
    ''' ChanIndex is 1-based and i is the 0-based row used in every RadioData array below. Because i
    ''' is a Byte, a ChanIndex of 0 gives -1, which cannot be stored and sends control to
    ''' ERROR_HANDLER. Any runtime error jumps straight to that handler, so controls set before the
    ''' failure keep their new values.
    ''' </summary>
    Public Sub Load_Input_Data()
        On Error GoTo ERROR_HANDLER
        Dim i As Byte
        Dim strEnt As String
        ' Loading stays True while the controls below are changed in code, and it is cleared again
        ' at both exits of the method.
        Loading = True ' Load_Input_Data()

        i = ChanIndex - 1

        ' On MURS or LiteProg units the frequency box is made read-only, so the frequency can only
        ' be shown here, not typed.
        If MURS Or LiteProg = True Then
            'frequency
            rtbTxFreq1.ReadOnly = True
        Else
            rtbTxFreq1.ReadOnly = False
        End If

        ' The wideband checkbox is only shown for CAN or BC units. Its enabled and checked state
        ' is set separately from the stored frequency below.
        If CAN Or BC Then
            chkWidebandINPUT.Visible = True
        Else
            chkWidebandINPUT.Visible = False
        End If

        If RCVRmodel Then
            rbKeyfob1.Visible = True
        Else
            rbKeyfob1.Visible = False
        End If

        If POSmodel Then
            rbPS.Visible = True
        Else
            rbPS.Visible = False
        End If

        chkPressNHoldRes.Checked = False
        'frequency
        If RadioData.ChanStruct(i, 0) = 0 And RadioData.ChanStruct(i, 1) = 0 Then
            rtbTxFreq1.Text = ""
            chkWidebandINPUT.Enabled = False
            chkWidebandINPUT.Checked = False 'false enable
        Else

            ' A zero byte 0 means byte 1 is a table entry rather than a direct frequency. Combo
            ' index n shows FreqTable(n - 1), so index 1 displays FreqTable(0).
            If RadioData.ChanStruct(i, 0) = 0 Then

                ' A stored index past the last combo item is reported and replaced by 1, and it is
                ' written back into ChanStruct so the data matches the screen. With 10 items, for
                ' example, a stored 12 exceeds 9 and becomes 1.
                If RadioData.ChanStruct(i, 1) > (cmbTxFrqTable1.Items.Count - 1) Then
                    MsgBox("Error Loading Table Frequency data for Input " & Str(ChanIndex) & ". Being set to 1.", MsgBoxStyle.OkOnly, "Form System Error")
                    cmbTxFrqTable1.SelectedIndex = 1
                    RadioData.ChanStruct(i, 0) = 0
                    RadioData.ChanStruct(i, 1) = cmbTxFrqTable1.SelectedIndex
                    rtbTxFreq1.Text = CStr(FormatFreq(RadioData.FreqTable(cmbTxFrqTable1.SelectedIndex - 1)))
                Else
                    cmbTxFrqTable1.SelectedIndex = RadioData.ChanStruct(i, 1)
                    'grab the standard freq
                    rtbTxFreq1.Text = CStr(FormatFreq(RadioData.FreqTable(cmbTxFrqTable1.SelectedIndex - 1)))
                End If

                chkWidebandINPUT.Enabled = False
            Else 'wideband
                cmbTxFrqTable1.Text = "None"
                chkWidebandINPUT.Enabled = True
                ' Bit &H80 of byte 0 is the wideband flag. Because the bit is known to be set
                ' here, Xor clears it, leaving the high part of the value. For example, bytes &H85
                ' and &H10 give 5 * 256 + 16 = 1296, which is passed to freqToStr. VHF models show
                ' 4 decimals and the others 5.
                If ((RadioData.ChanStruct(i, 0) And &H80) = &H80) Then

                    If VHFmodel Then
                        rtbTxFreq1.Text = FormatNumber(freqToStr(CLng((RadioData.ChanStruct(i, 0) Xor &H80) * CLng(256) + RadioData.ChanStruct(i, 1))), 4)
                    Else
                        rtbTxFreq1.Text = FormatNumber(freqToStr(CLng((RadioData.ChanStruct(i, 0) Xor &H80) * CLng(256) + RadioData.ChanStruct(i, 1))), 5)
                    End If

                    chkWidebandINPUT.Checked = True
                Else
                    ' With the wideband bit clear, byte 0 is used whole as the high byte of the
                    ' same 16-bit value.
                    If VHFmodel Then
                        rtbTxFreq1.Text = FormatNumber(freqToStr(CLng(RadioData.ChanStruct(i, 0)) * CLng(256) + RadioData.ChanStruct(i, 1)), 4)
                    Else
                        rtbTxFreq1.Text = FormatNumber(freqToStr(CLng(RadioData.ChanStruct(i, 0)) * CLng(256) + RadioData.ChanStruct(i, 1)), 5)
                    End If

                    chkWidebandINPUT.Checked = False
                End If
            End If

            ' freqset takes the combo's current index in both the table and the direct-frequency
            ' paths.
            freqset = cmbTxFrqTable1.SelectedIndex
        End If
        ' Byte 2 packs several flags: &H80 selects a DQC code, &H40 encode polarity, &H20 TX alert
        ' tone, &H10 companding, &H08 low alert tone, &H06 input type, and &H01 the top bit of the
        ' DQC code. For a DQC code, for example, byte 2 = &H81 and byte 3 = &H23 give 256 + 35 =
        ' 291 for DQCIndexFromCode. Otherwise byte 3 alone goes through BcdToBin.
        If ((RadioData.ChanStruct(i, 2) And &H80) <> 0) Then
            cmbTxScc1.SelectedIndex = DQCIndexFromCode((CLng(RadioData.ChanStruct(i, 2)) And 1) * CLng(256) + RadioData.ChanStruct(i, 3))
        Else
            cmbTxScc1.SelectedIndex = BcdToBin(RadioData.ChanStruct(i, 3))
        End If
        chkQCEncodePol1.Checked = IIf((RadioData.ChanStruct(i, 2) And &H40) <> 0, True, False)

        ' When companding is not enabled, the checkbox is hidden and unchecked whatever bit &H10
        ' holds.
        If CompandingEN Then
            chkCompand1.Visible = True
            chkCompand1.Checked = IIf((RadioData.ChanStruct(i, 2) And &H10) <> 0, True, False)
        Else
            chkCompand1.Visible = False
            chkCompand1.Checked = False
        End If

        chkTXAlertTone1.Checked = IIf((RadioData.ChanStruct(i, 2) And &H20) <> 0, True, False)

        ' The alert-tone pitch bit is only applied for firmware 32.13 and later. On older firmware
        ' the two radio buttons keep whatever state they already had.
        If fwrev >= 32.13 Then
            If ((RadioData.ChanStruct(i, 2) And &H8) = &H8) Then
                rbAlertToneLow.Checked = True
            Else
                rbAlertToneHigh.Checked = True
            End If
        End If

        ' The click handler is called in code so that whatever it does for the newly loaded
        ' alert-tone state happens without a user click.
        chkTXAlertTone1_Click(chkTXAlertTone1, New System.EventArgs)

        ' The debounce combos start enabled here. They are disabled further down only when
        ' press-and-hold ends up checked.
        cmbDebounceTimeOp1.Enabled = True
        cmbDebounceTimeCl1.Enabled = True
        'input type
        If RQAmodel Then
            rbContactClo1.Checked = True
            gbAnalogSet1.Enabled = False
            chkPressNHoldRes.Visible = True
            chkPressNHoldRes.Enabled = True
            chkPressNHoldRes.Checked = RadioData.MessageRepeatData.PressNHoldRes(i, 8)
            If RadioData.MessageRepeatData.Hold_Off_FB(i, 8) = 1 Then
                cmbDebounceTimeCl1.SelectedIndex = RadioData.MessageRepeatData.Hold_Off(i, 8) + 5
            Else
                cmbDebounceTimeCl1.SelectedIndex = RadioData.MessageRepeatData.Hold_Off(i, 8)
            End If
            If RadioData.MessageRepeatData.Hold_Off_FB(i, 9) = 1 Then
                cmbDebounceTimeOp1.SelectedIndex = RadioData.MessageRepeatData.Hold_Off(i, 9) + 5
            Else
                cmbDebounceTimeOp1.SelectedIndex = RadioData.MessageRepeatData.Hold_Off(i, 9)
            End If
        Else
            If POSmodel Then
                rbPS.Checked = True
            Else
                ' Masking byte 2 with 6 leaves only 0, 2, 4 or 6, so the four cases cover every
                ' value. They select contact closure, analog, the rbTermAlm1 type and keyfob. Each
                ' case also swaps between the latch radio buttons and the latch checkboxes.
                Select Case RadioData.ChanStruct(i, 2) And 6
                    Case 0
                        ' For contact closure, press-and-hold is shown checked if either the
                        ' closed side or the open side has it set.
                        rbContactClo1.Checked = True
                        gbAnalogSet1.Enabled = False
                        chkPressNHoldRes.Visible = True
                        rbLatchNone1.Visible = True
                        rbLatchClosed1.Visible = True
                        rbLatchOpen1.Visible = True
                        chkLatchClosed1.Visible = False
                        chkLatchOpen1.Visible = False

                        ' A latch input keeps press-and-hold on its momentary side only.
                        chkPressNHoldRes.Checked = RadioData.MessageRepeatData.PressNHoldRes(i, 8) Or RadioData.MessageRepeatData.PressNHoldRes(i, 9)

                    Case 2
                        ' Analog inputs use the set-point group and latch checkboxes, and they
                        ' never keep press-and-hold.
                        rbAnalog1.Checked = True
                        gbAnalogSet1.Enabled = True
                        chkPressNHoldRes.Visible = False
                        chkPressNHoldRes.Checked = False

                        rbLatchNone1.Visible = False
                        rbLatchClosed1.Visible = False
                        rbLatchOpen1.Visible = False
                        chkLatchClosed1.Visible = True
                        chkLatchOpen1.Visible = True
                    Case 4
                        rbTermAlm1.Checked = True
                        gbAnalogSet1.Enabled = True
                        chkPressNHoldRes.Visible = False
                        chkPressNHoldRes.Checked = False
                        rbLatchNone1.Visible = True
                        rbLatchClosed1.Visible = True
                        rbLatchOpen1.Visible = True
                        chkLatchClosed1.Visible = False
                        chkLatchOpen1.Visible = False
                    Case 6
                        ' Keyfob inputs offer press-and-hold only from firmware 32.11 onward. On
                        ' older firmware it is forced off and disabled.
                        rbKeyfob1.Checked = True
                        gbAnalogSet1.Enabled = False
                        chkPressNHoldRes.Visible = True
                        If fwrev >= 32.11 Then
                            chkPressNHoldRes.Enabled = True
                            chkPressNHoldRes.Checked = RadioData.MessageRepeatData.PressNHoldRes(i, 8)
                        Else
                            chkPressNHoldRes.Enabled = False
                            chkPressNHoldRes.Checked = False
                        End If
                        cmbDebounceTimeOp1.Enabled = True
                        cmbDebounceTimeCl1.Enabled = True

                        chkLatchOpen1.Visible = True

                        ' On a keyfob, checking press-and-hold hides the closed-latch checkbox and
                        ' disables the open-latch one, so both options cannot be chosen together.
                        If chkPressNHoldRes.Checked Then
                            chkLatchClosed1.Enabled = False
                            chkLatchClosed1.Visible = False
                            chkLatchOpen1.Enabled = False
                        Else
                            chkLatchClosed1.Enabled = True
                            chkLatchClosed1.Visible = True
                            chkLatchOpen1.Enabled = True
                        End If

                        rbLatchNone1.Checked = False
                        rbLatchNone1.Visible = False
                        rbLatchOpen1.Visible = False
                        rbLatchOpen1.Enabled = False
                        rbLatchClosed1.Enabled = False
                        rbLatchClosed1.Visible = False
                End Select
            End If
        End If

        ' When press-and-hold is on, both debounce times are forced to index 0 and locked.
        ' Otherwise they are reloaded with the same +5 rule used above, which repeats the RQA load
        ' for those units.
        If chkPressNHoldRes.Checked = True Then
            cmbDebounceTimeOp1.SelectedIndex = 0
            cmbDebounceTimeCl1.SelectedIndex = 0
            cmbDebounceTimeOp1.Enabled = False
            cmbDebounceTimeCl1.Enabled = False
        Else
            If RadioData.MessageRepeatData.Hold_Off_FB(i, 8) = 1 Then
                cmbDebounceTimeCl1.SelectedIndex = RadioData.MessageRepeatData.Hold_Off(i, 8) + 5
            Else
                cmbDebounceTimeCl1.SelectedIndex = RadioData.MessageRepeatData.Hold_Off(i, 8)
            End If
            If RadioData.MessageRepeatData.Hold_Off_FB(i, 9) = 1 Then
                cmbDebounceTimeOp1.SelectedIndex = RadioData.MessageRepeatData.Hold_Off(i, 9) + 5
            Else
                cmbDebounceTimeOp1.SelectedIndex = RadioData.MessageRepeatData.Hold_Off(i, 9)
            End If
        End If

        ' Each set point is a byte scaled to 0 to 5 volts and rounded to hundredths. For example,
        ' 128 / 255 * 5 = 2.5098, times 100 = 250.98, CInt gives 251, and the box shows 2.51. The
        ' Double is converted to text on assignment.
        rtbHiAnaSetPt1.Text = CInt((RadioData.HiAnaSetPt(i) / 255.0 * 5.0 * 100.0)) / 100.0
        rtbHiAnaSetPt1.SelectionAlignment = HorizontalAlignment.Center

        rtbLoAnaSetPt1.Text = CInt((RadioData.LoAnaSetPt(i) / 255.0) * 5 * 100) / 100.0
        rtbLoAnaSetPt1.SelectionAlignment = HorizontalAlignment.Center

        rtbHyst1.Text = CInt((RadioData.Hysteresis(i) / 255.0 * 5.0 * 100.0)) / 100.0
        rtbHyst1.SelectionAlignment = HorizontalAlignment.Center

        ' All latch controls are cleared before Latch_Opt_FB is applied, so nothing left over from
        ' the previously shown input survives.
        rbLatchClosed1.Checked = False
        chkLatchClosed1.Checked = False
        rbLatchOpen1.Checked = False
        chkLatchOpen1.Checked = False 'latch open

        ' Non-keyfob inputs default to "no latch" with press-and-hold disabled. The latch flags
        ' below can turn press-and-hold back on.
        If rbKeyfob1.Checked = False Then
            chkPressNHoldRes.Enabled = False
            rbLatchNone1.Checked = True
        End If

        ' A closed-side latch enables press-and-hold, except on a keyfob with firmware older than
        ' 32.11.
        If RadioData.MessageRepeatData.Latch_Opt_FB(i, 8) = 1 Then
            rbLatchClosed1.Checked = True
            chkLatchClosed1.Checked = True
            If rbKeyfob1.Checked Then
                If fwrev >= 32.11 Then
                    chkPressNHoldRes.Enabled = True
                Else
                    chkPressNHoldRes.Enabled = False
                End If
            Else
                chkPressNHoldRes.Enabled = True
            End If
        End If

        ' The open-side latch follows the same rule, using column 9.
        If RadioData.MessageRepeatData.Latch_Opt_FB(i, 9) = 1 Then
            rbLatchOpen1.Checked = True
            chkLatchOpen1.Checked = True 'latch open
            If rbKeyfob1.Checked Then
                If fwrev >= 32.11 Then
                    chkPressNHoldRes.Enabled = True
                Else
                    chkPressNHoldRes.Enabled = False
                End If
            Else
                chkPressNHoldRes.Enabled = True
            End If
        End If
        ' RQA units always latch on the closed side. The latch choices are hidden, and
        ' press-and-hold stays available.
        If RQAmodel Then
            rbLatchClosed1.Checked = True
            chkLatchClosed1.Checked = True
            rbLatchClosed1.Visible = False
            chkLatchClosed1.Visible = False
            rbLatchOpen1.Visible = False
            rbLatchNone1.Visible = False
            chkPressNHoldRes.Enabled = True
        End If

        ' The column numbers differ between arrays: RepeatPhrase and TimeBetweenMsg use 4 and 5,
        ' while RepeatMsg uses 6 and 7. In each pair the closed side comes first.
        cmbRepeatPhraseCL1.SelectedIndex = RadioData.MessageRepeatData.RepeatPhrase(i, 4)
        cmbRepeatPhraseOP1.SelectedIndex = RadioData.MessageRepeatData.RepeatPhrase(i, 5)
        cmbRepeatMsgCL1.SelectedIndex = RadioData.MessageRepeatData.RepeatMsg(i, 6)
        cmbRepeatMsgOP1.SelectedIndex = RadioData.MessageRepeatData.RepeatMsg(i, 7)

        cmbTimeBetweenMsgCL1.SelectedIndex = RadioData.MessageRepeatData.TimeBetweenMsg(i, 4)
        cmbTimeBetweenMsgOP1.SelectedIndex = RadioData.MessageRepeatData.TimeBetweenMsg(i, 5)

        ' Msg_Recorded holds two bits per input. Input 1 uses &H80 for closed and &H40 for open,
        ' input 2 uses &H20 and &H10, input 3 uses &H08 and &H04, and input 4 uses &H02 and &H01.
        ' A ChanIndex outside 1 to 4 leaves the text unchanged.
        If ChanIndex = 1 Then
            rtbMsgInp_1_Cl_Rec.Text = IIf((RadioData.UserPrefs.Msg_Recorded And &H80) <> 0, "Yes", "No")
        Else
            If ChanIndex = 2 Then
                rtbMsgInp_1_Cl_Rec.Text = IIf((RadioData.UserPrefs.Msg_Recorded And &H20) <> 0, "Yes", "No")
            Else
                If ChanIndex = 3 Then
                    rtbMsgInp_1_Cl_Rec.Text = IIf((RadioData.UserPrefs.Msg_Recorded And &H8) <> 0, "Yes", "No")
                Else
                    If ChanIndex = 4 Then
                        rtbMsgInp_1_Cl_Rec.Text = IIf((RadioData.UserPrefs.Msg_Recorded And &H2) <> 0, "Yes", "No")
                    End If
                End If
            End If
        End If

        rtbMsgInp_1_Cl_Rec.SelectionAlignment = HorizontalAlignment.Center
        rtbMsgInp_1_Cl_Rec.BackColor = Color.White
        rtbMsgInp_1_Cl_Rec.ForeColor = Color.Black

        If ChanIndex = 1 Then
            rtbMsgInp_1_Op_Rec.Text = IIf((RadioData.UserPrefs.Msg_Recorded And &H40) <> 0, "Yes", "No")
        Else
            If ChanIndex = 2 Then
                rtbMsgInp_1_Op_Rec.Text = IIf((RadioData.UserPrefs.Msg_Recorded And &H10) <> 0, "Yes", "No")
            Else
                If ChanIndex = 3 Then
                    rtbMsgInp_1_Op_Rec.Text = IIf((RadioData.UserPrefs.Msg_Recorded And &H4) <> 0, "Yes", "No")
                Else
                    If ChanIndex = 4 Then
                        rtbMsgInp_1_Op_Rec.Text = IIf((RadioData.UserPrefs.Msg_Recorded And &H1) <> 0, "Yes", "No")
                    End If
                End If
            End If
        End If

        rtbMsgInp_1_Op_Rec.SelectionAlignment = HorizontalAlignment.Center
        rtbMsgInp_1_Op_Rec.BackColor = Color.White
        rtbMsgInp_1_Op_Rec.ForeColor = Color.Black

        ' Only inputs within the configured count (cmbNumInp.SelectedIndex + 1) get a length. A
        ' total of 24 seconds is split evenly among them, and halved when the time is shared
        ' between the open and closed states. With 3 inputs, for example, each gets 8 seconds, or
        ' 4 when halved.
        If i <= cmbNumInp.SelectedIndex Then
            If POSmodel Then
                If ChanIndex = 1 Or ChanIndex = 2 Or ChanIndex = 3 Or ChanIndex = 4 Then
                    ' On POS units the group A/B option selects the halved length.
                    ' Curr_chkSing_Both_2 is set True in both branches.
                    If rbGroupAB.Checked = True Then
                        rtbOpen_Time1.Text = (24 / (cmbNumInp.SelectedIndex + 1) / 2) & " Seconds"
                        rtbClosed_Time1.Text = (24 / (cmbNumInp.SelectedIndex + 1) / 2) & " Seconds"
                        rtbGrpMsgLen.Text = (24 / (cmbNumInp.SelectedIndex + 1) / 2)
                        rtbGrpMsgLen.SelectionAlignment = HorizontalAlignment.Center
                        Curr_chkSing_Both_2 = True
                    Else
                        rtbOpen_Time1.Text = (24 / (cmbNumInp.SelectedIndex + 1)) & " Seconds"
                        rtbClosed_Time1.Text = (24 / (cmbNumInp.SelectedIndex + 1)) & " Seconds"
                        rtbGrpMsgLen.Text = (24 / (cmbNumInp.SelectedIndex + 1))
                        rtbGrpMsgLen.SelectionAlignment = HorizontalAlignment.Center
                        Curr_chkSing_Both_2 = True
                    End If
                End If
            Else
                ' On other units, each input's own chkSing_Both box decides: checked gives the
                ' full single length, unchecked gives the half. The result is recorded in
                ' Curr_chkSing_Both_1 for every input.
                If ChanIndex = 1 Then
                    If chkSing_Both_1.Checked Then   'display single channel length
                        rtbOpen_Time1.Text = (24 / (cmbNumInp.SelectedIndex + 1)) & " Seconds"
                        rtbClosed_Time1.Text = (24 / (cmbNumInp.SelectedIndex + 1)) & " Seconds"
                        Curr_chkSing_Both_1 = True
                    Else    'display combined length
                        rtbOpen_Time1.Text = (24 / (cmbNumInp.SelectedIndex + 1) / 2) & " Seconds"
                        rtbClosed_Time1.Text = (24 / (cmbNumInp.SelectedIndex + 1) / 2) & " Seconds"
                        Curr_chkSing_Both_1 = False
                    End If
                Else
                    If ChanIndex = 2 Then
                        If chkSing_Both_2.Checked Then
                            rtbOpen_Time1.Text = (24 / (cmbNumInp.SelectedIndex + 1)) & " Seconds"
                            rtbClosed_Time1.Text = (24 / (cmbNumInp.SelectedIndex + 1)) & " Seconds"
                            Curr_chkSing_Both_1 = True
                        Else
                            rtbOpen_Time1.Text = (24 / (cmbNumInp.SelectedIndex + 1) / 2) & " Seconds"
                            rtbClosed_Time1.Text = (24 / (cmbNumInp.SelectedIndex + 1) / 2) & " Seconds"
                            Curr_chkSing_Both_1 = False
                        End If
                    Else
                        If ChanIndex = 3 Then
                            If chkSing_Both_3.Checked Then
                                rtbOpen_Time1.Text = (24 / (cmbNumInp.SelectedIndex + 1)) & " Seconds"
                                rtbClosed_Time1.Text = (24 / (cmbNumInp.SelectedIndex + 1)) & " Seconds"
                                Curr_chkSing_Both_1 = True
                            Else
                                rtbOpen_Time1.Text = (24 / (cmbNumInp.SelectedIndex + 1) / 2) & " Seconds"
                                rtbClosed_Time1.Text = (24 / (cmbNumInp.SelectedIndex + 1) / 2) & " Seconds"
                                Curr_chkSing_Both_1 = False
                            End If
                        Else
                            If ChanIndex = 4 Then
                                If chkSing_Both_4.Checked Then
                                    rtbOpen_Time1.Text = (24 / (cmbNumInp.SelectedIndex + 1)) & " Seconds"
                                    rtbClosed_Time1.Text = (24 / (cmbNumInp.SelectedIndex + 1)) & " Seconds"
                                    Curr_chkSing_Both_1 = True
                                Else
                                    rtbOpen_Time1.Text = (24 / (cmbNumInp.SelectedIndex + 1) / 2) & " Seconds"
                                    rtbClosed_Time1.Text = (24 / (cmbNumInp.SelectedIndex + 1) / 2) & " Seconds"
                                    Curr_chkSing_Both_1 = False
                                End If
                            End If
                        End If
                    End If
                End If
            End If
        Else
            ' Inputs beyond the configured count show no message time.
            rtbOpen_Time1.Text = ""
            rtbClosed_Time1.Text = ""
        End If

        rtbOpen_Time1.SelectionAlignment = HorizontalAlignment.Center
        rtbOpen_Time1.BackColor = Color.White
        rtbOpen_Time1.ForeColor = Color.Black

        rtbClosed_Time1.SelectionAlignment = HorizontalAlignment.Center
        rtbClosed_Time1.BackColor = Color.White
        rtbClosed_Time1.ForeColor = Color.Black

        ' All four code boxes are emptied first, so a code loaded for a previous input cannot
        ' carry over to this one.
        rtbDTMF_1op.Text = ""
        rtbDTMF_1cl.Text = ""
        rtbSelcall_1cl.Text = ""
        rtbSelcall_1op.Text = ""

        'RESET THE DTMF/Selcall Stuff
        Dim x As Integer
        ' DTMF takes precedence. If either DTMF length is nonzero, the Selcall fields are hidden
        ' even when ID codes exist. Only with no DTMF digits are Selcall codes considered, and
        ' with neither, "none" is selected and the DTMF boxes stay visible but disabled.
        If RadioData.DTMFCodeTable.DTMFLen(i, 0) > 0 Or RadioData.DTMFCodeTable.DTMFLen(i, 1) > 0 Then
            rtbSelcall_1op.Visible = False
            lblSelcall_1op.Visible = False
            rtbSelcall_1cl.Visible = False
            lblSelcall_1cl.Visible = False

            rtbSelcall_1op.Enabled = False
            rtbSelcall_1cl.Enabled = False
            rtbDTMF_1op.Enabled = True
            rtbDTMF_1cl.Enabled = True

            rtbDTMF_1op.Visible = True
            lblDTMF_1op.Visible = True
            rtbDTMF_1cl.Visible = True
            lblDTMF_1cl.Visible = True

            rbDTMF1.Checked = True


            ' In DTMFData, open-side digits occupy positions 1 to length and closed-side digits
            ' start at 11. Each value picks by position from "0123456789*#ABCD", so 10 gives *, 11
            ' gives #, and 12 to 15 give A to D.
            If RadioData.DTMFCodeTable.DTMFLen(i, 0) > 0 Then
                strEnt = ""
                For x = 1 To RadioData.DTMFCodeTable.DTMFLen(i, 0)
                    strEnt += Mid("0123456789*#ABCD", RadioData.DTMFCodeTable.DTMFData(i, x) + 1, 1)
                Next x
                rtbDTMF_1op.Text = strEnt
                rtbDTMF_1op.SelectionAlignment = HorizontalAlignment.Center
            End If

            If RadioData.DTMFCodeTable.DTMFLen(i, 1) > 0 Then
                strEnt = ""
                For x = 1 To RadioData.DTMFCodeTable.DTMFLen(i, 1)
                    strEnt += Mid("0123456789*#ABCD", RadioData.DTMFCodeTable.DTMFData(i, x + 10) + 1, 1)
                Next x
                rtbDTMF_1cl.Text = strEnt
                rtbDTMF_1cl.SelectionAlignment = HorizontalAlignment.Center
            End If
        Else
            If RadioData.IDCodeTable.IDCodeLen(i, 0) > 0 Or RadioData.IDCodeTable.IDCodeLen(i, 1) > 0 Then
                rtbSelcall_1op.Visible = True
                lblSelcall_1op.Visible = True
                rtbSelcall_1cl.Visible = True
                lblSelcall_1cl.Visible = True

                rtbSelcall_1op.Enabled = True
                rtbSelcall_1cl.Enabled = True
                rtbDTMF_1op.Enabled = False
                rtbDTMF_1cl.Enabled = False

                rtbDTMF_1op.Visible = False
                lblDTMF_1op.Visible = False
                rtbDTMF_1cl.Visible = False
                lblDTMF_1cl.Visible = False

                rbSelcall1.Checked = True

                ' In IDCodeData, open-side digits start at position 1 and closed-side digits at 8.
                ' A stored 14 is shown as the digit before it, so the values 1, 2, 14 display as
                ' "122".
                If RadioData.IDCodeTable.IDCodeLen(i, 0) > 0 Then
                    strEnt = ""
                    For x = 1 To RadioData.IDCodeTable.IDCodeLen(i, 0)
                        If RadioData.IDCodeTable.IDCodeData(i, x) = 14 Then
                            strEnt = strEnt + Mid("0123456789", RadioData.IDCodeTable.IDCodeData(i, x - 1) + 1, 1)

                        Else
                            strEnt = strEnt + Mid("0123456789", RadioData.IDCodeTable.IDCodeData(i, x) + 1, 1)

                        End If
                    Next x
                    rtbSelcall_1op.Text = strEnt
                    rtbSelcall_1op.SelectionAlignment = HorizontalAlignment.Center
                End If

                If RadioData.IDCodeTable.IDCodeLen(i, 1) > 0 Then
                    strEnt = ""
                    For x = 8 To RadioData.IDCodeTable.IDCodeLen(i, 1) + 7
                        If RadioData.IDCodeTable.IDCodeData(i, x) = 14 Then
                            strEnt = strEnt + Mid("0123456789", RadioData.IDCodeTable.IDCodeData(i, x - 1) + 1, 1)

                        Else
                            strEnt = strEnt + Mid("0123456789", RadioData.IDCodeTable.IDCodeData(i, x) + 1, 1)

                        End If
                    Next x
                    rtbSelcall_1cl.Text = strEnt
                    rtbSelcall_1cl.SelectionAlignment = HorizontalAlignment.Center
                End If
            Else
                rbANINone1.Checked = True

                rtbSelcall_1op.Enabled = False
                rtbSelcall_1op.Visible = False
                lblSelcall_1op.Visible = False
                rtbSelcall_1cl.Enabled = False
                rtbSelcall_1cl.Visible = False
                lblSelcall_1cl.Visible = False

                rtbDTMF_1op.Enabled = False

                rtbDTMF_1op.Visible = True
                lblDTMF_1op.Visible = True
                rtbDTMF_1cl.Enabled = False

                rtbDTMF_1cl.Visible = True
                lblDTMF_1cl.Visible = True

            End If
        End If

        ' Loading is cleared before DisplayLbls runs, so the labels are refreshed after the fill
        ' is complete.
        Loading = False ' Load_Input_Data()
        DisplayLbls()           'display labels
        Exit Sub
' The handler names the input in the message and resets Loading, but it skips DisplayLbls, leaving
' controls as far as the fill got.
ERROR_HANDLER:
        MsgBox("Error Loading form data for Input " & Str(ChanIndex) & ".", MsgBoxStyle.OkOnly, "Form System Error")
        Loading = False
    End Sub
#End Region

End Class
