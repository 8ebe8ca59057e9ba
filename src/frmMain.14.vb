' Keeps the radio settings window in step with the stored preferences and the selected channel.
' LoadRadioOpt copies values from RadioData.UserPrefs into the controls and then calls
' DisplayLbls, which shows, hides, relabels and enables controls according to RQAmodel, POSmodel,
' the keyfob input type and ChanIndex, then reloads the tool tips. UpdateGrid shades DataGridView1
' by the number of inputs and copies the current channel's controls into grid column ChanIndex -
' 1. EnterFreq is a key-press filter for frequency boxes that allows only digits and one decimal
' point, inserts the point after the third character and hands Enter to EnterFreqCR. ChanIndex,
' RQAmodel, POSmodel and fwrev are form-level state shared by these routines.
Imports SimpleUSB.SimpleUSB

Partial Public Class frmMain
    Inherits System.Windows.Forms.Form

    ''' <summary>
    ''' Display labels based on the feature package
    ''' </summary>
    Sub DisplayLbls()

        ' In RQA mode the Assist/Reset label set replaces the Open/Closed set in every section
        ' (ANI, message repeat, voice message, input output), and the panels' Enabled states are
        ' left as they were.
        If RQAmodel Then
            'Commons
            gbMsgCfg.Visible = False
            gbPowerStrobe.Visible = False
            chkEPFAFB.Visible = False

            'Input 1
            gbInput1Type.Visible = False
            gbAnalogSet1.Visible = False
            gbInOP1.Visible = False
            lblANIOpen.Visible = False
            lblANIAssist.Visible = True
            lblANIClosed.Visible = False
            lblANIReset.Visible = True
            lblMsgRepOp.Visible = False
            lblMsgRepAssist.Visible = True
            lblMsgRepCl1.Visible = False
            lblMsgRepReset.Visible = True
            lblVMOpen.Visible = False
            lblVMAssist.Visible = True
            lblVMClosed.Visible = False
            lblVMReset.Visible = True
            lblInputOpClosed.Visible = False
            lblInputOpReset.Visible = True
            lblInputOpOpen.Visible = False
            lblInputOpAssist.Visible = True
            chkSupressMsg.Visible = False
            rbLatchOpen1.Visible = False
            chkLatchOpen1.Visible = False

            ' The keyfob labels are hidden here whatever rbKeyfob1 says, so the keyfob layout only
            ' ever appears in the non-RQA branch.
            lblANIKeyCl.Visible = False
            lblANIKeyOp.Visible = False
            lblInputOpKeyfobOp.Visible = False
            lblInputOpKeyfobCl.Visible = False
            lblMsgRepKeyfobOp.Visible = False
            lblMsgRepKeyfobCl.Visible = False
            lblVMKeyfobOp.Visible = False
            lblVMKeyfobCl.Visible = False

            ' The Open/Closed captions are reset even though the labels are hidden, so they read
            ' OPEN/CLOSED rather than a POS "Group A/B" caption when a later call shows them
            ' again.
            lblANIOpen.Text = "OPEN"
            lblANIClosed.Text = "CLOSED"
            lblMsgRepOp.Text = "OPEN"
            lblMsgRepCl1.Text = "CLOSED"
            lblVMOpen.Text = "OPEN"
            lblVMClosed.Text = "CLOSED"
            lblInputOpClosed.Text = "CLOSED"
            lblInputOpOpen.Text = "OPEN"
        Else
            'Commons
            gbMsgCfg.Visible = True
            gbPowerStrobe.Visible = True
            chkEPFAFB.Visible = True

            'Input 1
            gbInput1Type.Visible = True
            gbAnalogSet1.Visible = True
            gbInOP1.Visible = True
            lblANIOpen.Visible = True
            lblANIAssist.Visible = False
            lblANIClosed.Visible = True
            lblANIReset.Visible = False
            lblMsgRepOp.Visible = True
            lblMsgRepAssist.Visible = False
            lblMsgRepCl1.Visible = True
            lblMsgRepReset.Visible = False
            lblVMOpen.Visible = True
            lblVMAssist.Visible = False
            lblVMClosed.Visible = True
            lblVMReset.Visible = False
            lblInputOpClosed.Visible = True
            lblInputOpReset.Visible = False
            lblInputOpOpen.Visible = True
            lblInputOpAssist.Visible = False
            chkSupressMsg.Visible = True
            ' Latch captions are reset to their defaults and chkLatchOpen1 is re-enabled before
            ' the keyfob branch may override them, so a keyfob caption or a disabled state from an
            ' earlier call does not persist after the input type or channel changes.
            chkLatchOpen1.Text = "Latch Open"
            chkLatchClosed1.Text = "Latch Closed"
            chkLatchOpen1.Enabled = True


            ' With a keyfob input, each channel owns a pair of keyfobs: 2*ChanIndex-1 on the open
            ' side and 2*ChanIndex on the closed side. For example, ChanIndex 3 gives KEYFOB-5 and
            ' KEYFOB-6, matching the latch values UpdateGrid writes to row 16.
            If rbKeyfob1.Checked = True Then
                lblANIKeyCl.Visible = True
                lblANIKeyOp.Visible = True
                lblInputOpKeyfobOp.Visible = True
                lblInputOpKeyfobCl.Visible = True
                lblMsgRepKeyfobOp.Visible = True
                lblMsgRepKeyfobCl.Visible = True
                lblVMKeyfobOp.Visible = True
                lblVMKeyfobCl.Visible = True

                'Group 1-4 + RCU
                Select Case ChanIndex
                    ' In each case, when press-and-hold reset is checked, the second keyfob of the
                    ' pair is captioned as a reset message instead of a request, and the open-side
                    ' latch checkbox is disabled until DisplayLbls runs again.
                    Case 1 'Group icon 1
                        lblANIKeyOp.Text = "RQT-KEYFOB-1"
                        lblInputOpKeyfobOp.Text = "RQT-KEYFOB-1"
                        lblMsgRepKeyfobOp.Text = "RQT-KEYFOB-1"
                        lblVMKeyfobOp.Text = "RQT-KEYFOB-1"
                        chkLatchOpen1.Text = "Latch on KEYFOB-1"
                        chkLatchClosed1.Text = "Latch on KEYFOB-2"
                        If chkPressNHoldRes.Checked Then
                            lblANIKeyCl.Text = "Reset Message-2"
                            lblInputOpKeyfobCl.Text = "Reset Message-2"
                            lblMsgRepKeyfobCl.Text = "Reset Message-2"
                            lblVMKeyfobCl.Text = "Reset Message-2"
                            chkLatchOpen1.Enabled = False
                        Else
                            lblANIKeyCl.Text = "RQT-KEYFOB-2"
                            lblInputOpKeyfobCl.Text = "RQT-KEYFOB-2"
                            lblMsgRepKeyfobCl.Text = "RQT-KEYFOB-2"
                            lblVMKeyfobCl.Text = "RQT-KEYFOB-2"
                        End If

                    Case 2 'Group icon 2
                        lblANIKeyOp.Text = "RQT-KEYFOB-3"
                        lblInputOpKeyfobOp.Text = "RQT-KEYFOB-3"
                        lblMsgRepKeyfobOp.Text = "RQT-KEYFOB-3"
                        lblVMKeyfobOp.Text = "RQT-KEYFOB-3"
                        chkLatchOpen1.Text = "Latch on KEYFOB-3"
                        chkLatchClosed1.Text = "Latch on KEYFOB-4"
                        If chkPressNHoldRes.Checked Then
                            lblANIKeyCl.Text = "Reset Message-4"
                            lblInputOpKeyfobCl.Text = "Reset Message-4"
                            lblMsgRepKeyfobCl.Text = "Reset Message-4"
                            lblVMKeyfobCl.Text = "Reset Message-4"
                            chkLatchOpen1.Enabled = False
                        Else
                            lblANIKeyCl.Text = "RQT-KEYFOB-4"
                            lblInputOpKeyfobCl.Text = "RQT-KEYFOB-4"
                            lblMsgRepKeyfobCl.Text = "RQT-KEYFOB-4"
                            lblVMKeyfobCl.Text = "RQT-KEYFOB-4"
                        End If
                    Case 3 'Group icon 3
                        lblANIKeyOp.Text = "RQT-KEYFOB-5"
                        lblInputOpKeyfobOp.Text = "RQT-KEYFOB-5"
                        lblMsgRepKeyfobOp.Text = "RQT-KEYFOB-5"
                        lblVMKeyfobOp.Text = "RQT-KEYFOB-5"
                        chkLatchOpen1.Text = "Latch on KEYFOB-5"
                        chkLatchClosed1.Text = "Latch on KEYFOB-6"
                        If chkPressNHoldRes.Checked Then
                            lblANIKeyCl.Text = "Reset Message-6"
                            lblInputOpKeyfobCl.Text = "Reset Message-6"
                            lblMsgRepKeyfobCl.Text = "Reset Message-6"
                            lblVMKeyfobCl.Text = "Reset Message-6"
                            chkLatchOpen1.Enabled = False
                        Else
                            lblANIKeyCl.Text = "RQT-KEYFOB-6"
                            lblInputOpKeyfobCl.Text = "RQT-KEYFOB-6"
                            lblMsgRepKeyfobCl.Text = "RQT-KEYFOB-6"
                            lblVMKeyfobCl.Text = "RQT-KEYFOB-6"
                        End If

                    Case 4 'Group icon 4
                        lblANIKeyOp.Text = "RQT-KEYFOB-7"
                        lblInputOpKeyfobOp.Text = "RQT-KEYFOB-7"
                        lblMsgRepKeyfobOp.Text = "RQT-KEYFOB-7"
                        lblVMKeyfobOp.Text = "RQT-KEYFOB-7"
                        chkLatchOpen1.Text = "Latch on KEYFOB-7"
                        chkLatchClosed1.Text = "Latch on KEYFOB-8"
                        If chkPressNHoldRes.Checked Then
                            lblANIKeyCl.Text = "Reset Message-8"
                            lblInputOpKeyfobCl.Text = "Reset Message-8"
                            lblMsgRepKeyfobCl.Text = "Reset Message-8"
                            lblVMKeyfobCl.Text = "Reset Message-8"
                            chkLatchOpen1.Enabled = False
                        Else
                            lblANIKeyCl.Text = "RQT-KEYFOB-8"
                            lblInputOpKeyfobCl.Text = "RQT-KEYFOB-8"
                            lblMsgRepKeyfobCl.Text = "RQT-KEYFOB-8"
                            lblVMKeyfobCl.Text = "RQT-KEYFOB-8"
                        End If
                    ' Channel 5 sets no keyfob captions, so the keyfob labels stay visible with
                    ' whatever text an earlier call left on them.
                    Case 5 'Group icon 5
                End Select

                ' The plain Open/Closed labels and the latch radio are hidden because the keyfob
                ' labels take their place. Panel Enabled states are not changed in this branch.
                lblANIOpen.Visible = False
                lblANIClosed.Visible = False
                lblMsgRepOp.Visible = False
                lblMsgRepCl1.Visible = False
                lblVMOpen.Visible = False
                lblVMClosed.Visible = False
                lblInputOpClosed.Visible = False
                lblInputOpOpen.Visible = False
                rbLatchOpen1.Visible = False
            Else
                ' For any non-keyfob input, everything the POS rules might disable is first
                ' re-enabled, so a group choice from an earlier call does not leave panels greyed
                ' out.
                lblANIKeyCl.Visible = False
                lblANIKeyOp.Visible = False
                lblInputOpKeyfobOp.Visible = False
                lblInputOpKeyfobCl.Visible = False
                lblMsgRepKeyfobOp.Visible = False
                lblMsgRepKeyfobCl.Visible = False
                lblVMKeyfobOp.Visible = False
                lblVMKeyfobCl.Visible = False

                pnlANIOpen.Enabled = True
                pnlInOPOpen.Enabled = True
                pnlMsgRepOpen.Enabled = True
                pnlVoiceMsgOpen.Enabled = True
                chkLatchOpen1.Enabled = True

                pnlANIClosed.Enabled = True
                pnlInOPClosed.Enabled = True
                pnlMsgRepClose.Enabled = True
                pnlVoiceMsgClose.Enabled = True
                chkLatchClosed1.Enabled = True

                gbInput1Type.Enabled = True
                gbAnalogSet1.Enabled = True

                ' POS models rename the open and closed sides to Group A and Group B and always
                ' lock the input type and analog groups. Only the side of the selected group stays
                ' enabled; with rbGroupAB (neither A nor B checked) both sides stay enabled.
                If POSmodel Then
                    'POS
                    lblANIOpen.Text = "Group A"
                    lblANIClosed.Text = "Group B"
                    lblMsgRepOp.Text = "Group A"
                    lblMsgRepCl1.Text = "Group B"
                    lblVMOpen.Text = "Group A"
                    lblVMClosed.Text = "Group B"
                    lblInputOpClosed.Text = "Group B"
                    lblInputOpOpen.Text = "Group A"

                    gbInput1Type.Enabled = False
                    gbAnalogSet1.Enabled = False

                    If rbGroupA.Checked Then
                        pnlANIClosed.Enabled = False
                        pnlInOPClosed.Enabled = False
                        pnlMsgRepClose.Enabled = False
                        pnlVoiceMsgClose.Enabled = False
                        chkLatchClosed1.Enabled = False
                    ElseIf rbGroupB.Checked Then
                        pnlANIOpen.Enabled = False
                        pnlInOPOpen.Enabled = False
                        pnlMsgRepOpen.Enabled = False
                        pnlVoiceMsgOpen.Enabled = False
                        chkLatchOpen1.Enabled = False
                    End If
                Else
                    'RQT
                    lblANIOpen.Text = "OPEN"
                    lblANIClosed.Text = "CLOSED"
                    lblMsgRepOp.Text = "OPEN"
                    lblMsgRepCl1.Text = "CLOSED"
                    lblVMOpen.Text = "OPEN"
                    lblVMClosed.Text = "CLOSED"
                    lblInputOpClosed.Text = "CLOSED"
                    lblInputOpOpen.Text = "OPEN"
                End If
            End If
            
        End If
        ' Tool tips are reloaded on both the RQA and non-RQA paths, after all captions and
        ' visibility have been settled.
        Load_Tool_Tips()

    End Sub

    Public Sub LoadRadioOpt()

        ' Pulls every value from RadioData.UserPrefs, so RadioData must already hold the radio's
        ' settings when this is called.
        rtbCustID.Text = RadioData.UserPrefs.EECust
        lblModel.Text = "Model:  " + ModelDescription
        ' Repeats DisplayLbls' show and hide of the common groups. The RQA path also sets the
        ' battery message option's caption.
        If RQAmodel Then
            'Commons
            gbMsgCfg.Visible = False
            gbPowerStrobe.Visible = False
            chkEPFAFB.Visible = False

            'Input 1
            gbInput1Type.Visible = False
            gbAnalogSet1.Visible = False
            gbInOP1.Visible = False
            cmbAppPwrBattMsg.Text = "Append battery message"
        Else
            'Commons
            gbMsgCfg.Visible = True
            gbPowerStrobe.Visible = True
            chkEPFAFB.Visible = True

            'Input 1
            gbInput1Type.Visible = True
            gbAnalogSet1.Visible = True
            gbInOP1.Visible = True
        End If

        ' All group radios and per-input checkboxes are cleared first, so only bits actually set
        ' in Inp_Msgs end up checked, and on POS models the per-input boxes stay unchecked.
        rbGroupA.Checked = False
        rbGroupB.Checked = False
        rbGroupAB.Checked = False

        chkSing_Both_1.Checked = False
        chkSing_Both_2.Checked = False
        chkSing_Both_3.Checked = False
        chkSing_Both_4.Checked = False

        'Group settings
        If POSmodel Then

            ' POS models read bit 1 as Group A and bit 2 as Group B. Inp_Msgs 3 checks rbGroupAB,
            ' 1 checks only A, 2 only B, and 0 leaves all three radios unchecked.
            If ((RadioData.UserPrefs.Inp_Msgs And 1) = 1) And ((RadioData.UserPrefs.Inp_Msgs And 2) = 2) Then
                rbGroupAB.Checked = True
            Else
                rbGroupA.Checked = IIf((RadioData.UserPrefs.Inp_Msgs And 1) <> 0, True, False)
                rbGroupB.Checked = IIf((RadioData.UserPrefs.Inp_Msgs And 2) <> 0, True, False)
            End If
        Else
            ' Non-POS models map bits 0x20, 0x10, 0x08 and 0x04 to checkboxes 1 to 4 in descending
            ' order. For example, Inp_Msgs = 0x24 checks boxes 1 and 4.
            chkSing_Both_1.Checked = IIf((RadioData.UserPrefs.Inp_Msgs And 32) <> 0, True, False) '0x20
            chkSing_Both_2.Checked = IIf((RadioData.UserPrefs.Inp_Msgs And 16) <> 0, True, False) '0x10
            chkSing_Both_3.Checked = IIf((RadioData.UserPrefs.Inp_Msgs And 8) <> 0, True, False) '0x08
            chkSing_Both_4.Checked = IIf((RadioData.UserPrefs.Inp_Msgs And 4) <> 0, True, False) '0x04
        End If

        ' RQA forces index 0 (no inputs, as UpdateGrid reads it) and leaves currentNumInp as it
        ' was. Otherwise NumInp is used directly as the list index, so it must be within the
        ' combo's item range or setting SelectedIndex throws.
        If RQAmodel Then
            cmbNumInp.SelectedIndex = 0
        Else
            cmbNumInp.SelectedIndex = RadioData.UserPrefs.NumInp
            currentNumInp = cmbNumInp.SelectedIndex
        End If

        chkSupressMsg.Checked = RadioData.UserPrefs.SupressMsg

        ' The selected time base decides how DelBeforeBeep is shown. With PS_Time true it is shown
        ' unchanged; otherwise it is divided by 4 before being turned into text, so a stored 10
        ' appears as 2.5.
        If RadioData.UserPrefs.PS_Time = True Then
            rbPS1s.Checked = True
            rtbMsgDlyTX.Text = RadioData.UserPrefs.DelBeforeBeep
        Else
            rbPS250ms.Checked = True
            rtbMsgDlyTX.Text = RadioData.UserPrefs.DelBeforeBeep / 4
        End If
        ' Alignment is applied after the text is assigned so that it covers the new content.
        rtbMsgDlyTX.SelectionAlignment = HorizontalAlignment.Center

        cmbAppPwrBattMsg.Checked = RadioData.UserPrefs.AppPwrBattMsg
        chkEnLocMsg.Checked = RadioData.UserPrefs.EnLocationMsg

        chkEPFAFB.Checked = RadioData.UserPrefs.EPFAFB
        chkLBFAFB.Checked = RadioData.UserPrefs.LBFAFB

        ' The append-battery-message option depends on the two FAFB options. If neither is
        ' checked, it is disabled and unchecked, overriding the stored AppPwrBattMsg value.
        If chkLBFAFB.Checked Or chkEPFAFB.Checked Then
            cmbAppPwrBattMsg.Enabled = True
        Else
            cmbAppPwrBattMsg.Enabled = False
            cmbAppPwrBattMsg.Checked = False
        End If
        ' Called last so the label layout reflects the group radios and model flags just loaded.
        DisplayLbls()

    End Sub


    ''' <summary>
    ''' Update the spreadsheet with the current channel information by controlling background colors
    ''' </summary>
    Private Sub UpdateGrid()
        ' Loop counter over every grid row; the colour rules below apply identically to each row.
        Dim row As Integer

        'Manage the background colors for input msg to trigger a TX
        For row = 0 To DataGridView1.RowCount - 1
            ' Input columns 1 to 3 are shaded from the selected input count: index n turns the
            ' first n white and greys the rest. For example, index 2 makes columns 1 and 2 white
            ' and column 3 grey. Column 0 is never recoloured, and an index outside 0 to 3 leaves
            ' the colours unchanged.
            If (cmbNumInp.SelectedIndex = 0) Then
                'No input
                DataGridView1.Item(1, row).Style.BackColor = Color.LightGray
                DataGridView1.Item(2, row).Style.BackColor = Color.LightGray
                DataGridView1.Item(3, row).Style.BackColor = Color.LightGray
            ElseIf (cmbNumInp.SelectedIndex = 1) Then
                '1 input
                DataGridView1.Item(1, row).Style.BackColor = Color.White
                DataGridView1.Item(2, row).Style.BackColor = Color.LightGray
                DataGridView1.Item(3, row).Style.BackColor = Color.LightGray
            ElseIf (cmbNumInp.SelectedIndex = 2) Then
                '2 Inputs
                DataGridView1.Item(1, row).Style.BackColor = Color.White
                DataGridView1.Item(2, row).Style.BackColor = Color.White
                DataGridView1.Item(3, row).Style.BackColor = Color.LightGray
            ElseIf (cmbNumInp.SelectedIndex = 3) Then
                '3 inputs
                DataGridView1.Item(1, row).Style.BackColor = Color.White
                DataGridView1.Item(2, row).Style.BackColor = Color.White
                DataGridView1.Item(3, row).Style.BackColor = Color.White
            End If
        Next row

        ' Checkboxes 2 to 4 follow the same count, one per available input. chkSing_Both_1 is not
        ' touched here.
        If (cmbNumInp.SelectedIndex = 0) Then
            'No input
            chkSing_Both_2.Enabled = False
            chkSing_Both_3.Enabled = False
            chkSing_Both_4.Enabled = False
        ElseIf (cmbNumInp.SelectedIndex = 1) Then
            '1 input
            chkSing_Both_2.Enabled = True
            chkSing_Both_3.Enabled = False
            chkSing_Both_4.Enabled = False
        ElseIf (cmbNumInp.SelectedIndex = 2) Then
            '2 Inputs
            chkSing_Both_2.Enabled = True
            chkSing_Both_3.Enabled = True
            chkSing_Both_4.Enabled = False
        ElseIf (cmbNumInp.SelectedIndex = 3) Then
            '3 inputs
            chkSing_Both_2.Enabled = True
            chkSing_Both_3.Enabled = True
            chkSing_Both_4.Enabled = True
        End If


        ' Index is a Byte, so ChanIndex must be at least 1 for the subtraction to convert without
        ' overflowing.
        Dim Index As Byte

        ' Channels 1 to 5 map to grid columns 0 to 4. For example, ChanIndex 3 writes column 2.
        Index = ChanIndex - 1

        'Input 1-4
        If ChanIndex >= 1 And ChanIndex <= 4 Then
            ' Rows follow a fixed layout per column (0 frequency, 1 tone, 2 polarity, 3 and 4
            ' selcall, 5 and 6 DTMF, and so on up to 29). Row 13 is not written by this routine
            ' for any channel.
            DataGridView1.Rows(0).Cells(Index).Value = rtbTxFreq1.Text
            DataGridView1.Rows(1).Cells(Index).Value = cmbTxScc1.SelectedItem
            DataGridView1.Rows(2).Cells(Index).Value = IIf(chkQCEncodePol1.Checked, "Yes", "No")
            DataGridView1.Rows(3).Cells(Index).Value = rtbSelcall_1op.Text
            DataGridView1.Rows(4).Cells(Index).Value = rtbSelcall_1cl.Text
            DataGridView1.Rows(5).Cells(Index).Value = rtbDTMF_1op.Text
            DataGridView1.Rows(6).Cells(Index).Value = rtbDTMF_1cl.Text
            DataGridView1.Rows(7).Cells(Index).Value = IIf(chkCompand1.Checked, "Yes", "No")
            ' From firmware 32.13 the alert-tone row holds High, Low or None; older firmware shows
            ' a plain Yes/No.
            If fwrev >= 32.13 Then
                If chkTXAlertTone1.Checked Then
                    DataGridView1.Rows(8).Cells(Index).Value = IIf(rbAlertToneHigh.Checked, "High", "Low")
                Else
                    DataGridView1.Rows(8).Cells(Index).Value = "None"
                End If
            Else
                DataGridView1.Rows(8).Cells(Index).Value = IIf(chkTXAlertTone1.Checked, "Yes", "No")
            End If


            ' Row 9 takes the caption of whichever input-type radio is checked. If none is
            ' checked, the cell keeps its previous value.
            If rbContactClo1.Checked Then
                DataGridView1.Rows(9).Cells(Index).Value = rbContactClo1.Text
            ElseIf rbAnalog1.Checked Then
                DataGridView1.Rows(9).Cells(Index).Value = rbAnalog1.Text
            ElseIf rbTermAlm1.Checked Then
                DataGridView1.Rows(9).Cells(Index).Value = rbTermAlm1.Text
            ElseIf rbKeyfob1.Checked Then
                DataGridView1.Rows(9).Cells(Index).Value = rbKeyfob1.Text
            End If

            DataGridView1.Rows(10).Cells(Index).Value = rtbHiAnaSetPt1.Text
            DataGridView1.Rows(11).Cells(Index).Value = rtbLoAnaSetPt1.Text
            DataGridView1.Rows(12).Cells(Index).Value = rtbHyst1.Text
            DataGridView1.Rows(14).Cells(Index).Value = cmbDebounceTimeOp1.SelectedItem
            DataGridView1.Rows(15).Cells(Index).Value = cmbDebounceTimeCl1.SelectedItem

            ' Analog and keyfob inputs use two latch checkboxes, so both can be set and the cell
            ' reads Both. Other input types use the latch radios, which give only Open, Closed or
            ' None.
            If rbAnalog1.Checked Then
                If chkLatchOpen1.Checked And chkLatchClosed1.Checked Then
                    DataGridView1.Rows(16).Cells(Index).Value = "Both"
                ElseIf chkLatchOpen1.Checked Then
                    DataGridView1.Rows(16).Cells(Index).Value = "Open"
                ElseIf chkLatchClosed1.Checked Then
                    DataGridView1.Rows(16).Cells(Index).Value = "Closed"
                Else
                    DataGridView1.Rows(16).Cells(Index).Value = "None"
                End If
            ElseIf rbKeyfob1.Checked Then
                If chkLatchOpen1.Checked And chkLatchClosed1.Checked Then
                    DataGridView1.Rows(16).Cells(Index).Value = "Both"
                ElseIf chkLatchOpen1.Checked Then
                    ' The keyfob number is computed as in DisplayLbls. For example, ChanIndex 2
                    ' gives KEYFOB-3 for the open latch and KEYFOB-4 for the closed latch.
                    DataGridView1.Rows(16).Cells(Index).Value = "KEYFOB-" & (ChanIndex + ChanIndex - 1)
                ElseIf chkLatchClosed1.Checked Then
                    DataGridView1.Rows(16).Cells(Index).Value = "KEYFOB-" & (ChanIndex + ChanIndex)
                Else
                    DataGridView1.Rows(16).Cells(Index).Value = "None"
                End If
            Else
                If rbLatchOpen1.Checked Then
                    DataGridView1.Rows(16).Cells(Index).Value = "Open"
                ElseIf rbLatchClosed1.Checked Then
                    DataGridView1.Rows(16).Cells(Index).Value = "Closed"
                Else
                    DataGridView1.Rows(16).Cells(Index).Value = "None"
                End If
            End If


            DataGridView1.Rows(17).Cells(Index).Value = IIf(chkPressNHoldRes.Checked, "Yes", "No")

            ' Paired settings put the open side in the even row and the closed side in the odd
            ' row: 18/19, 20/21, 22/23.
            DataGridView1.Rows(19).Cells(Index).Value = cmbRepeatPhraseCL1.SelectedItem
            DataGridView1.Rows(18).Cells(Index).Value = cmbRepeatPhraseOP1.SelectedItem

            DataGridView1.Rows(21).Cells(Index).Value = cmbRepeatMsgCL1.SelectedItem
            DataGridView1.Rows(20).Cells(Index).Value = cmbRepeatMsgOP1.SelectedItem

            DataGridView1.Rows(23).Cells(Index).Value = cmbTimeBetweenMsgCL1.SelectedItem
            DataGridView1.Rows(22).Cells(Index).Value = cmbTimeBetweenMsgOP1.SelectedItem

            DataGridView1.Rows(24).Cells(Index).Value = rtbMsgInp_1_Op_Rec.Text
            DataGridView1.Rows(25).Cells(Index).Value = rtbMsgInp_1_Cl_Rec.Text
            'open time or closed time
            DataGridView1.Rows(29).Cells(Index).Value = rtbOpen_Time1.Text

            ' On POS models only the first channel drives the group message length. Val reads the
            ' leading number of the first 20 characters and gives 0 when there is none, so "12 s"
            ' becomes 12.
            If POSmodel And Index = 0 Then
                rtbGrpMsgLen.Text = Val(Mid(rtbOpen_Time1.Text, 1, 20))
                rtbGrpMsgLen.SelectionAlignment = HorizontalAlignment.Center
            End If

        ElseIf ChanIndex = 5 Then
            ' The power channel is read from the Pwr controls and fills a subset of rows. Rows 4,
            ' 6 and 9 to 19 are left untouched for column 4, and its repeat and interval values go
            ' into the even rows 20 and 22.
            DataGridView1.Rows(0).Cells(Index).Value = rtbTxFreqPwr.Text
            DataGridView1.Rows(1).Cells(Index).Value = cmbTxSccPwr.SelectedItem
            DataGridView1.Rows(2).Cells(Index).Value = IIf(chkQCEncodePolPwr.Checked, "Yes", "No")
            DataGridView1.Rows(3).Cells(Index).Value = rtbSelcall_Power.Text
            DataGridView1.Rows(5).Cells(Index).Value = rtbDTMF_Power.Text
            DataGridView1.Rows(7).Cells(Index).Value = IIf(chkCompandPwr.Checked, "Yes", "No")
            If fwrev >= 32.13 Then
                If chkTXAlertTonePwr.Checked Then
                    DataGridView1.Rows(8).Cells(Index).Value = IIf(rbAlertToneHighPwr.Checked, "High", "Low")
                Else
                    DataGridView1.Rows(8).Cells(Index).Value = "None"
                End If
            Else
                DataGridView1.Rows(8).Cells(Index).Value = IIf(chkTXAlertTonePwr.Checked, "Yes", "No")
            End If

            DataGridView1.Rows(20).Cells(Index).Value = cmbRepeatPhrasePwr.SelectedItem
            DataGridView1.Rows(22).Cells(Index).Value = cmbTimeBetweenMsgPwr.SelectedItem
            ' Rows 26 to 28 are used only by the power channel, for its low-battery, power-fail
            ' and location message recordings.
            DataGridView1.Rows(26).Cells(Index).Value = rtbMsgLoBatRec.Text
            DataGridView1.Rows(27).Cells(Index).Value = rtbMsgPwrFailRec.Text
            DataGridView1.Rows(28).Cells(Index).Value = rtbMsgLocRec.Text
            DataGridView1.Rows(29).Cells(Index).Value = rtb_LoBat_Time.Text
        End If

    End Sub

    ''' <summary>
    ''' Shared KeyPress handler body for the frequency boxes; the caller passes its event args and
    ''' the RichTextBox, and any key marked Handled or replaced with NullChar is not inserted.
    ''' </summary>
    Public Sub EnterFreq(ByRef e As System.Windows.Forms.KeyPressEventArgs, ByRef sender As System.Windows.Forms.RichTextBox)
        Dim index As Short

        ' Filter for valid values of Key presses.
        If e.KeyChar = Chr(Keys.Back) Then
            ' Backspace returns before the digit test, so it is never marked Handled and editing
            ' still works.
            Exit Sub
        End If
        ' Enter is blanked so the box does not take a line break, and the entry is then finished
        ' by EnterFreqCR.
        If e.KeyChar = Chr(13) Then
            e.KeyChar = ControlChars.NullChar
            EnterFreqCR(sender)
            Exit Sub
        End If

        ' A period is allowed only when the text has none yet; a second one is replaced with
        ' NullChar. Either way the method returns before the digit test, which would otherwise
        ' reject it.
        If e.KeyChar = "." Then
            If (InStr(1, sender.Text, ".", CompareMethod.Text)) Then
                ' Find the first instance
                e.KeyChar = ControlChars.NullChar
                Debug.Print("found")
            End If
            Exit Sub
        End If

        ' When the caret sits at position 3 and there is no point yet, a point is inserted there
        ' and the caret is moved past it, so the typed digit lands after it. For example, "146"
        ' plus 5 becomes "146.5", and "14650" with the caret at 3 becomes "146.50".
        index = sender.SelectionStart
        If (index = 3) And (InStr(1, sender.Text, ".", CompareMethod.Text) = 0) Then
            sender.Text = Strings.Left(sender.Text, index) & "." & Strings.Right(sender.Text, Len(sender.Text) - index)
            sender.SelectionAlignment = HorizontalAlignment.Center
            index = 4
            sender.SelectionStart = index
            If sender.SelectionLength > 0 Then _
                sender.SelectionLength = sender.SelectionLength - 1
        End If
        ' Reached only by keys other than Backspace, Enter and period, so letters and symbols are
        ' blocked while digits pass through, possibly after the automatic point was inserted.
        If Not Char.IsDigit(e.KeyChar) Then
            e.Handled = True
        End If
    End Sub
End Class
