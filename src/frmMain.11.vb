' Fills the form's alignment and expanded-settings controls from the radio data already held in
' memory. Restore_Alingment_Data copies alignment values into centered rich text boxes and then
' calls Program_Align. Load_Expanded_Data decodes the first channel record (row 0 of ChanStruct)
' into the input-2 controls: transmit frequency, bandwidth, squelch code, alert tones, message
' repeat and ANI. When EscalatePlus is set, it decodes row 1 the same way into the escalate
' controls. Loading stays True while the controls are filled and is set False before DisplayLbls
' runs.
Imports SharedHidDevice
Partial Public Class frmMain
    Inherits System.Windows.Forms.Form

#Region "Loading Expanded Data"
#Region "Restore Alingment Data (Optimized)"
    Sub Restore_Alingment_Data()
        txtAlignFreq.Text = Structures.freqToStr(Structures.RadioData.ReadOnlys.ALGNFREQ)
        rtb_AlignFreq.Text = Structures.freqToStr(Structures.RadioData.ReadOnlys.ALGNFREQ)
        rtb_AlignFreq.SelectionAlignment = HorizontalAlignment.Center
        ' The box shows the distance of FREF1 from 255, not the raw byte. For example, FREF1 = 250
        ' shows 5, 255 shows 0 and 0 shows 255.
        rtbAlignFreq.Text = Math.Abs(Structures.RestoreAlignmentData.FREF1 - 255)
        rtbAdj_W_Voice_Dev.Text = Structures.RestoreAlignmentData.WVDEV
        rtbAdj_N_Voice_Dev.Text = Structures.RestoreAlignmentData.NVDEV
        rtbNVQCDEV.Text = Structures.RestoreAlignmentData.NVQCDEV
        rtbAlignSubAudWide.Text = Structures.RestoreAlignmentData.WQCDEV
        rtbAlignSubAudNar.Text = Structures.RestoreAlignmentData.NQCDEV
        rtbAlignBal.Text = Structures.RestoreAlignmentData.MODBAL
        rtbAlignHiPwr.Text = Structures.RestoreAlignmentData.PWRH
        rtbAlignLowPwr.Text = Structures.RestoreAlignmentData.PWRL
        rtbAlign_W_DTMF.Text = Structures.RestoreAlignmentData.WDTMFDEV
        rtbAlign_N_DTMF.Text = Structures.RestoreAlignmentData.NDTMFDEV

        ' Centering is set after the text is assigned so that it applies to the loaded text. The
        ' three DTMF timing boxes are centered here even though this method does not fill them.
        rtbAlignFreq.SelectionAlignment = HorizontalAlignment.Center
        rtbAlignHiPwr.SelectionAlignment = HorizontalAlignment.Center
        rtbAlignLowPwr.SelectionAlignment = HorizontalAlignment.Center
        rtbAlignBal.SelectionAlignment = HorizontalAlignment.Center
        rtbAlignSubAudWide.SelectionAlignment = HorizontalAlignment.Center
        rtbAlignSubAudNar.SelectionAlignment = HorizontalAlignment.Center
        rtbAdj_W_Voice_Dev.SelectionAlignment = HorizontalAlignment.Center
        rtbAdj_N_Voice_Dev.SelectionAlignment = HorizontalAlignment.Center
        rtbNVQCDEV.SelectionAlignment = HorizontalAlignment.Center
        rtbAlign_W_DTMF.SelectionAlignment = HorizontalAlignment.Center
        rtbAlign_N_DTMF.SelectionAlignment = HorizontalAlignment.Center
        rtbDtmfDel.SelectionAlignment = HorizontalAlignment.Center
        rtbDtmfOff.SelectionAlignment = HorizontalAlignment.Center
        rtbDtmfOn.SelectionAlignment = HorizontalAlignment.Center
        ' Runs only after every alignment control above holds its restored value.
        Program_Align()
    End Sub
#End Region
#Region "Load Expanded Data (Optimized)"
    Sub Load_Expanded_Data()
        Dim szTemp As String
        Dim ixTemp1, ixTemp2 As Integer
        Dim ii As Byte

        ' ChanIndex is 1-based while ii is the matching 0-based row of ChanStruct and the other
        ' per-channel tables.
        Loading = True
        ChanIndex = 1
        ii = ChanIndex - 1

        ' On MURS, LiteProg or CAN_GMRS setups the transmit frequency cannot be typed in, and on
        ' ETSI setups the frequency-table combo is disabled.
        If MURS Or LiteProg Or CAN_GMRS Then
            rtbTxFreq1_2.ReadOnly = True
        Else
            rtbTxFreq1_2.ReadOnly = False
        End If
        If ETSI Then
            cmbTxFrqTable1_2.Enabled = False
        Else
            cmbTxFrqTable1_2.Enabled = True
        End If

        rtbCustID.Text = RadioData.UserPrefs.EECust
        lblModel.Text = "Model:  " & ModelDescription

        ' Bytes 0 and 1 both zero mean no frequency is stored, so the box is blanked and the
        ' wideband box is cleared and locked.
        If RadioData.ChanStruct(ii, 0) = 0 And RadioData.ChanStruct(ii, 1) = 0 Then
            rtbTxFreq1_2.Text = ""
            chkWidebandINPUT_2.Enabled = False
            chkWidebandINPUT_2.Checked = False
        Else
            ' Byte 0 of zero (outside ETSI) makes byte 1 a table selection. Combo index k shows
            ' FreqTable(k - 1), and index 0 is left for the direct-frequency case below.
            If RadioData.ChanStruct(ii, 0) = 0 And Not ETSI Then

                ' An index past the combo's last item is reported, replaced with 1 and written
                ' back into ChanStruct, so the stored record is corrected as well as the display.
                If RadioData.ChanStruct(ii, 1) > cmbTxFrqTable1_2.Items.Count - 1 Then
                    MsgBox("Error Loading Table Frequency data for Input " & Str(ChanIndex) & ". Being set to 1.", vbOKOnly, "Form System Error")
                    cmbTxFrqTable1_2.SelectedIndex = 1
                    RadioData.ChanStruct(ii, 0) = 0
                    RadioData.ChanStruct(ii, 1) = cmbTxFrqTable1_2.SelectedIndex
                    rtbTxFreq1_2.Text = FormatFreq(RadioData.FreqTable(cmbTxFrqTable1_2.SelectedIndex - 1))
                Else
                    cmbTxFrqTable1_2.SelectedIndex = RadioData.ChanStruct(ii, 1)
                    rtbTxFreq1_2.Text = FormatFreq(RadioData.FreqTable(cmbTxFrqTable1_2.SelectedIndex - 1))
                End If
                chkWidebandINPUT_2.Enabled = False
                ' Table frequencies take their bandwidth from BWTable and the user cannot change
                ' it. A BWTable entry of 0 shows as wideband.
                chkWidebandINPUT_2.Checked = IIf(RadioData.BWTable(cmbTxFrqTable1_2.SelectedIndex - 1) = 0, True, False)

            Else
                ' Direct frequency: bit 7 of byte 0 is the wideband flag and the other 15 bits
                ' with byte 1 form the value. For example, bytes &H85, &H20 give 5 * 256 + 32 =
                ' 1312 for freqToStr, with wideband checked. ETSI records with byte 0 of zero also
                ' come here.
                cmbTxFrqTable1_2.SelectedIndex = 0
                If CAN Or BC Then
                    chkWidebandINPUT_2.Enabled = True
                Else
                    chkWidebandINPUT_2.Enabled = False
                End If
                If (RadioData.ChanStruct(ii, 0) And &H80) = &H80 Then
                    ' VHF models show 4 decimal places and all other models show 5.
                    If VHFmodel Then
                        rtbTxFreq1_2.Text = FormatNumber(freqToStr((RadioData.ChanStruct(ii, 0) Xor &H80) * CLng(&H100) + RadioData.ChanStruct(ii, 1)), 4)
                    Else
                        rtbTxFreq1_2.Text = FormatNumber(freqToStr((RadioData.ChanStruct(ii, 0) Xor &H80) * CLng(&H100) + RadioData.ChanStruct(ii, 1)), 5)
                    End If
                    chkWidebandINPUT_2.Checked = True
                Else
                    If VHFmodel Then
                        rtbTxFreq1_2.Text = FormatNumber(freqToStr(CLng(RadioData.ChanStruct(ii, 0)) * &H100 + RadioData.ChanStruct(ii, 1)), 4)
                    Else
                        rtbTxFreq1_2.Text = FormatNumber(freqToStr(CLng(RadioData.ChanStruct(ii, 0)) * &H100 + RadioData.ChanStruct(ii, 1)), 5)
                    End If
                    chkWidebandINPUT_2.Checked = False
                End If
            End If
            ' freqset is updated only when a frequency is stored, so an empty record leaves it
            ' unchanged.
            freqset = cmbTxFrqTable1_2.SelectedIndex
        End If

        ' Bit 7 of byte 2 selects a 9-bit digital code: bit 0 of byte 2 is the high bit and byte 3
        ' the low byte. For example, &H81, &H23 give 256 + 35 = 291 for DQCIndexFromCode.
        ' Otherwise byte 3 goes through BcdToBin and is used directly as the combo index.
        If (RadioData.ChanStruct(ii, 2) And &H80) Then
            cmbTxScc1_2.SelectedIndex = DQCIndexFromCode((RadioData.ChanStruct(ii, 2) And &H1) * CLng(&H100) + RadioData.ChanStruct(ii, 3))
        Else
            cmbTxScc1_2.SelectedIndex = BcdToBin(RadioData.ChanStruct(ii, 3))
        End If
        ' Further flags in byte 2: bit 6 sets the encode polarity, bit 4 the short alert tone, bit
        ' 5 the TX alert tone, and bit 3 chooses low over high tone. IIf treats any nonzero mask
        ' result as True.
        chkQCEncodePol1_2.Checked = IIf(RadioData.ChanStruct(ii, 2) And &H40, True, False)
        chkShortAlertTone1_2.Checked = IIf(RadioData.ChanStruct(ii, 2) And &H10, True, False)
        chkTXAlertTone1_2.Checked = IIf(RadioData.ChanStruct(ii, 2) And &H20, True, False)
        If (RadioData.ChanStruct(ii, 2) And &H8) = &H8 Then
            rbAlertToneLow_2.Checked = True
        Else
            rbAlertToneHigh_2.Checked = True
        End If
        ' The click handler is called directly so that whatever it derives from
        ' chkTXAlertTone1_2's new state is applied without a real click.
        chkTXAlertTone1_2_Click(chkTXAlertTone1_2, New System.EventArgs)

        chkPressNHoldRes_2.Visible = True
        chkPressNHoldRes_2.Enabled = True
        chkPressNHoldRes_2.Checked = RadioData.MessageRepeatData.PressNHoldRes(ii, 8)
        cmbRepeatMsgCL1_2.SelectedIndex = RadioData.MessageRepeatData.RepeatMsg(ii, 0)
        cmbRepeatPhraseCL1_2.SelectedIndex = RadioData.MessageRepeatData.RepeatPhrase(ii, 0)
        cmbRepeatPhraseOP1_2.SelectedIndex = RadioData.MessageRepeatData.RepeatPhrase(ii, 1)
        ' The stored time is 1-based, so a stored 3 selects combo index 2.
        cmbTimeBetweenMsgCL1_2.SelectedIndex = RadioData.MessageRepeatData.TimeBetweenMsg(ii, 0) - 1

        ' All three ANI panels are hidden first so that exactly one is shown below.
        pnllSelcall_1cl_2.Visible = False
        pnlANINone1_2.Visible = False
        pnlDTMF_1cl_2.Visible = False

        ' DTMF takes precedence over an ID code when both have lengths. For this input, the digits
        ' come from the second half of the record, with digit j at DTMFData(ii, j + 10).
        If RadioData.DTMFCodeTable.DTMFLen(ii, 0) > 0 Or RadioData.DTMFCodeTable.DTMFLen(ii, 1) > 0 Then
            pnlDTMF_1cl_2.Visible = True
            rbDTMF1_2.Checked = True
            If RadioData.DTMFCodeTable.DTMFLen(ii, 1) > 0 Then
                szTemp = ""
                For ixTemp2 = 1 To RadioData.DTMFCodeTable.DTMFLen(ii, 1)
                    ' Each digit value v picks character v + 1 of the key string, so 10 gives "*"
                    ' and 11 gives "#".
                    szTemp = szTemp & (Mid$("0123456789*#ABCD", RadioData.DTMFCodeTable.DTMFData(ii, ixTemp2 + 10) + 1, 1))
                Next
                rtbDTMF_1cl_2.Text = szTemp
                rtbDTMF_1cl_2.SelectionAlignment = HorizontalAlignment.Center
            End If
        ElseIf RadioData.IDCodeTable.IDCodeLen(ii, 0) > 0 Or RadioData.IDCodeTable.IDCodeLen(ii, 1) > 0 Then
            pnllSelcall_1cl_2.Visible = True
            rbSelcall1_2.Checked = True
            If RadioData.IDCodeTable.IDCodeLen(ii, 1) > 0 Then
                szTemp = ""
                ' The second ID code starts at index 8. A value of &HE repeats the previous
                ' position's digit, so data 1, &HE reads "11".
                For ixTemp2 = 8 To 7 + RadioData.IDCodeTable.IDCodeLen(ii, 1)
                    If RadioData.IDCodeTable.IDCodeData(ii, ixTemp2) = &HE Then
                        szTemp = szTemp & (Mid$("0123456789", RadioData.IDCodeTable.IDCodeData(ii, ixTemp2 - 1) + 1, 1))
                    Else
                        szTemp = szTemp & (Mid$("0123456789", RadioData.IDCodeTable.IDCodeData(ii, ixTemp2) + 1, 1))
                    End If
                Next
                rtbSelcall_1cl_2.Text = szTemp
                rtbSelcall_1cl_2.SelectionAlignment = HorizontalAlignment.Center
            End If
        Else
            pnlANINone1_2.Visible = True
            rbANINone1_2.Checked = True
            rtbSelcall_1cl_2.Text = ""
            rtbDTMF_1cl_2.Text = ""
        End If

        chkLBFAFB_2.Checked = RadioData.UserPrefs.LBFAFB
        chkPTTProgEn.CheckState = IIf(RadioData.UserPrefs.PTTProgEn = True, CheckState.Checked, CheckState.Unchecked)
        ' DelBeforeBeep is shown divided by 4, so a stored 10 displays as 2.5.
        rtbMsgDlyTX_2.Text = RadioData.UserPrefs.DelBeforeBeep / 4
        rtbMsgDlyTX_2.SelectionAlignment = HorizontalAlignment.Center

        ' These four timing boxes always show fixed text and are not read from the radio data.
        rtb_PwrFail_Time_2.Text = "4 Seconds"
        rtb_PwrFail_Time_2.SelectionAlignment = HorizontalAlignment.Center
        rtb_LoBat_Time_2.Text = "2 Seconds"
        rtb_LoBat_Time_2.SelectionAlignment = HorizontalAlignment.Center
        rtbClosed_Time1_2.Text = "12 Seconds"
        rtbClosed_Time1_2.SelectionAlignment = HorizontalAlignment.Center
        rtbOpen_Time1_2.Text = "12 Seconds"
        rtbOpen_Time1_2.SelectionAlignment = HorizontalAlignment.Center

        cmbEscMsgOn.SelectedIndex = RadioData.MessageRepeatData.EscMsgOn(ii)

        ' Escalate message index 0 disables and unchecks every escalate control. Otherwise the
        ' escalate channel's group and ANI panel follow the stored EnEscalateChan preference.
        If cmbEscMsgOn.SelectedIndex = 0 Then
            lblTimeBetweenMsgESC.Enabled = False
            cmbTimeBetweenMsgESC.Enabled = False
            pnlANISecondChannel.Enabled = False
            gbEscalateChannel.Enabled = False
            chkEscalateEn.Enabled = False
            chkEscalateEn.Checked = False

        Else
            chkEscalateEn.Enabled = True
            chkEscalateEn.CheckState = IIf(RadioData.UserPrefs.EnEscalateChan = True, CheckState.Checked, CheckState.Unchecked)
            If chkEscalateEn.Checked Then
                gbEscalateChannel.Enabled = True
                pnlANISecondChannel.Enabled = True
            Else
                gbEscalateChannel.Enabled = False
                pnlANISecondChannel.Enabled = False
            End If
            lblTimeBetweenMsgESC.Enabled = True
            cmbTimeBetweenMsgESC.Enabled = True

        End If

        ' Row 1 is decoded with the same frequency rules as row 0, but into the escalate (_3)
        ' controls.
        If EscalatePlus Then
            ChanIndex = 2
            ii = ChanIndex - 1

            If RadioData.ChanStruct(ii, 0) = 0 And RadioData.ChanStruct(ii, 1) = 0 Then
                rtbTxFreq1_3.Text = ""
                cmbTxFrqTable1_3.Text = ""
                chkWidebandINPUT_3.Enabled = False
                chkWidebandINPUT_3.Checked = False
            Else
                If RadioData.ChanStruct(ii, 0) = 0 And Not ETSI Then
                    If RadioData.ChanStruct(ii, 1) > cmbTxFrqTable1_3.Items.Count - 1 Then
                        MsgBox("Error Loading Table Frequency data for Input " & Str(ChanIndex) & ". Being set to 1.", vbOKOnly, "Form System Error")
                        cmbTxFrqTable1_3.SelectedIndex = 1
                        RadioData.ChanStruct(ii, 0) = 0
                        RadioData.ChanStruct(ii, 1) = cmbTxFrqTable1_3.SelectedIndex
                        rtbTxFreq1_3.Text = FormatFreq(RadioData.FreqTable(cmbTxFrqTable1_3.SelectedIndex - 1))
                    Else
                        cmbTxFrqTable1_3.SelectedIndex = RadioData.ChanStruct(ii, 1)
                        rtbTxFreq1_3.Text = FormatFreq(RadioData.FreqTable(cmbTxFrqTable1_3.SelectedIndex - 1))
                    End If
                    chkWidebandINPUT_3.Enabled = False
                    chkWidebandINPUT_3.Checked = IIf(RadioData.BWTable(cmbTxFrqTable1_3.SelectedIndex - 1) = 0, True, False)

                Else
                    cmbTxFrqTable1_3.SelectedIndex = 0
                    If CAN Or BC Then
                        chkWidebandINPUT_3.Enabled = True
                    Else
                        chkWidebandINPUT_3.Enabled = False
                    End If
                    If (RadioData.ChanStruct(ii, 0) And &H80) = &H80 Then
                        If VHFmodel Then
                            rtbTxFreq1_3.Text = FormatNumber(freqToStr((RadioData.ChanStruct(ii, 0) Xor &H80) * CLng(&H100) + RadioData.ChanStruct(ii, 1)), 4)
                        Else
                            rtbTxFreq1_3.Text = FormatNumber(freqToStr((RadioData.ChanStruct(ii, 0) Xor &H80) * CLng(&H100) + RadioData.ChanStruct(ii, 1)), 5)
                        End If
                        chkWidebandINPUT_3.Checked = True
                    Else
                        If VHFmodel Then
                            rtbTxFreq1_3.Text = FormatNumber(freqToStr(CLng(RadioData.ChanStruct(ii, 0)) * &H100 + RadioData.ChanStruct(ii, 1)), 4)
                        Else
                            rtbTxFreq1_3.Text = FormatNumber(freqToStr(CLng(RadioData.ChanStruct(ii, 0)) * &H100 + RadioData.ChanStruct(ii, 1)), 5)
                        End If
                        chkWidebandINPUT_3.Checked = False
                    End If
                End If

                ' Unlike row 0, the squelch code for this row is decoded only when a frequency is
                ' stored, and freqset_3 is updated alongside it.
                freqset_3 = cmbTxFrqTable1_3.SelectedIndex

                If (RadioData.ChanStruct(ii, 2) And &H80) Then
                    cmbTxScc1_3.SelectedIndex = DQCIndexFromCode((RadioData.ChanStruct(ii, 2) And &H1) * CLng(&H100) + RadioData.ChanStruct(ii, 3))
                Else
                    cmbTxScc1_3.SelectedIndex = BcdToBin(RadioData.ChanStruct(ii, 3))
                End If
            End If

            chkQCEncodePol1_3.Checked = IIf(RadioData.ChanStruct(ii, 2) And &H40, True, False)

            ' A stored 0 and a stored 1 both select index 0; any other value n selects n - 1.
            If RadioData.MessageRepeatData.TimeBetweenMsg(ii, 0) = 0 Then
                cmbTimeBetweenMsgESC.SelectedIndex = RadioData.MessageRepeatData.TimeBetweenMsg(ii, 0)
            Else
                cmbTimeBetweenMsgESC.SelectedIndex = RadioData.MessageRepeatData.TimeBetweenMsg(ii, 0) - 1
            End If
            pnllSelcall_ESC.Visible = False
            pnlANINoneESC.Visible = False
            pnlDTMF_ESC.Visible = False

            ' The escalate channel reads the first halves of its DTMF and ID code records: DTMF
            ' digits start at index 1 with the same character mapping as above.
            If RadioData.DTMFCodeTable.DTMFLen(ii, 0) > 0 Or RadioData.DTMFCodeTable.DTMFLen(ii, 1) > 0 Then
                pnlDTMF_ESC.Visible = True
                rbDTMF_ESC.Checked = True
                If RadioData.DTMFCodeTable.DTMFLen(ii, 0) > 0 Then
                    szTemp = ""
                    For ixTemp1 = 1 To RadioData.DTMFCodeTable.DTMFLen(ii, 0)
                        szTemp = szTemp & (Mid$("0123456789*#ABCD", RadioData.DTMFCodeTable.DTMFData(ii, ixTemp1) + 1, 1))
                    Next
                    rtbDTMF_ESC.Text = szTemp
                    rtbDTMF_ESC.SelectionAlignment = HorizontalAlignment.Center
                End If
            ElseIf RadioData.IDCodeTable.IDCodeLen(ii, 0) > 0 Or RadioData.IDCodeTable.IDCodeLen(ii, 1) > 0 Then
                pnllSelcall_ESC.Visible = True
                rbSelcall_ESC.Checked = True
                If RadioData.IDCodeTable.IDCodeLen(ii, 0) > 0 Then
                    szTemp = ""
                    For ixTemp1 = 1 To RadioData.IDCodeTable.IDCodeLen(ii, 0)
                        ' The &HE repeat rule matches the one used for input 2, except that
                        ' positions start at index 1 here.
                        If RadioData.IDCodeTable.IDCodeData(ii, ixTemp1) = &HE Then
                            szTemp = szTemp & (Mid$("0123456789", RadioData.IDCodeTable.IDCodeData(ii, ixTemp1 - 1) + 1, 1))
                        Else
                            szTemp = szTemp & (Mid$("0123456789", RadioData.IDCodeTable.IDCodeData(ii, ixTemp1) + 1, 1))
                        End If
                    Next
                    rtbSelcall_ESC.Text = szTemp
                    rtbSelcall_ESC.SelectionAlignment = HorizontalAlignment.Center
                End If
            Else
                pnlANINoneESC.Visible = True
                rbANINoneESC.Checked = True
                rtbSelcall_ESC.Text = ""
                rtbDTMF_ESC.Text = ""
            End If
        End If
        ' Loading is cleared before DisplayLbls runs and before focus returns to the customer ID
        ' box.
        Loading = False
        DisplayLbls()
        rtbCustID.Focus()
    End Sub
#End Region
#End Region

End Class
