' Event handlers for the main form that move the user between the channel grid and its edit panels
' (inputs, power options, program ID, selcall codes) and then commit or roll back what was
' entered. The shared ChanIndex field records which panel is open. A grid double-click or the
' Program ID menu sets it, and OK_Button_Click and Cancel_Button_Click read it (1–4 inputs, 5
' power options, 6 program ID, 7 selcall codes) to decide what to save or restore. Opening a panel
' disables and hides the menu and shows the OK/Cancel strip; a completed OK or a Cancel brings the
' menu back and hides the strip. Model flags from Common_Globals (ExpandedModel, RQAmodel,
' POSmodel) choose which main panel is shown and how the grid is labelled.
Imports OBVORIA.Common_Globals
Partial Public Class frmMain
    Inherits System.Windows.Forms.Form

#Region "Button Click Events"
    ''' <summary>
    ''' Runs on both check and uncheck, refilling the plain and rich alignment boxes from the
    ''' read-only alignment frequency each time.
    ''' </summary>
    Private Sub rbAdj_N_Voice_Dev_Checked(ByVal sender As Object, ByVal e As System.EventArgs) Handles rbAdj_N_Voice_Dev.CheckedChanged

        txtAlignFreq.Text = RadioData.ReadOnlys.ALGNFREQ.freqToStr()
        rtb_AlignFreq.Text = RadioData.ReadOnlys.ALGNFREQ.freqToStr()
        rtb_AlignFreq.SelectionAlignment = HorizontalAlignment.Center
    End Sub
    Private Sub rbReadPot_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles rbReadPot.Click
        ' Resets the shared read address to -1 and clears the accumulated EEPROM text, so the
        ' coming read starts from an empty result.
        Common_Globals.address = -1
        Common_Globals.EEString = ""
        rtbTerminal.Focus()
        ' Puts the caret at the end of the terminal so new output is appended after what is
        ' already shown.
        rtbTerminal.Select(rtbTerminal.Text.Length, 0)
        ' Places the read-pots command code in the first byte of the USB output buffer.
        usboutBuf(0) = cmd_Read_Pots

    End Sub
    ''' <summary>
    ''' Writes one flash page per call; once BootAddr equals &amp;HEC00 after the write, the boot
    ''' flag and boot state are cleared, ending the boot sequence.
    ''' </summary>
    Private Sub NextPagebtn_Click(ByVal sender As System.Object, ByVal e As System.EventArgs)
        WriteFlashPage()
        If BootAddr = &HEC00 Then
            Common_Globals.BootInProcess = False
            Common_Globals.BootState = 0
            Exit Sub
        End If
    End Sub


    Private Sub ProgramIDToolStripMenuItem_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles ProgramIDToolStripMenuItem.Click

        Dim DLFW As Date
        Me.Refresh()
        DisableMenus()
        MenuStrip1.Visible = False
        ' ChanIndex 6 tells OK_Button_Click and Cancel_Button_Click that the Program ID panel is
        ' the one open.
        ChanIndex = 6
        gbProgID.Visible = True
        gbProgID.BringToFront()
        ' Only the main panel that matches the model is hidden, because expanded models use
        ' gbMain_2 instead of gbMain.
        If ExpandedModel Then
            gbMain_2.Visible = False
        Else
            gbMain.Visible = False
        End If
        ' FormatNumber with two places always shows two decimals, so a revision of 1.5 displays as
        ' "1.50".
        lblFWRev.Text = "Firmware Version:  " & FormatNumber(fwrev, 2)
        lblMaxFreq.Text = "Maximum Frequency:  " & RadioData.ReadOnlys.RADFRQH.freqToStr() & " MHz"
        lblMinFreq.Text = "Minimum Frequency:  " & RadioData.ReadOnlys.RADFRQL.freqToStr() & " MHz"
        lblEEDOM.Text = "Date of Manufacture:  " & "20" & RadioData.ReadOnlys.EEDOMYR & " week " & RadioData.ReadOnlys.EEDOMWK
        lblAlignFreq.Text = "Alignment Frequency:  " & RadioData.ReadOnlys.ALGNFREQ.freqToStr() & " MHz"
        ' When the second serial field is filled, both the case and board serials are shown;
        ' otherwise the case serial is the five characters starting at position 6 of SERIALN.
        If RadioData.ReadOnlys.SERIALN_2 <> "" Then
            lblSERIALN.Text = "Case Serial Number:  " & RadioData.ReadOnlys.SERIALN_2
            lblBoardSerNum.Text = "Board Serial Number:  " & RadioData.ReadOnlys.Board_SERIALN
            lblBoardSerNum.Visible = True
        Else
            ' Mid is 1-based, so for a serial such as "ABCDE12345" this shows "12345".
            lblSERIALN.Text = "Case Serial Number:  " & Mid(RadioData.ReadOnlys.SERIALN, 6, 5)
        End If
        ' Runs after the case-serial branch, so an empty board serial is hidden even when the
        ' label was made visible above.
        If RadioData.ReadOnlys.Board_SERIALN <> "" Then

        Else
            lblBoardSerNum.Visible = False
        End If
        ' CAN_GMRS is tested inside the combined check, so a unit with both flags gets the "G"
        ' suffix.
        If Common_Globals.CAN_GMRS Or Common_Globals.CAN Then
            If Common_Globals.CAN_GMRS Then 'use CAN so we know it was an RQT that was converted to GMRS
                lblFCCID.Text = "IC ID:  1084A-RIT" & RadioData.ReadOnlys.FCCID & "G"
            Else
                lblFCCID.Text = "IC ID:  1084A-RIT" & RadioData.ReadOnlys.FCCID
            End If

        Else
            If Common_Globals.MURS Then
                ' The FCC ID splits the stored code after its second character, so "12345" prints
                ' as "12-345", with "M" added on MURS units.
                lblFCCID.Text = "FCC ID:  AIERIT" & Mid$(RadioData.ReadOnlys.FCCID, 1, 2) & "-" & Mid$(RadioData.ReadOnlys.FCCID, 3, 3) & "M"
            Else
                lblFCCID.Text = "FCC ID:  AIERIT" & Mid$(RadioData.ReadOnlys.FCCID, 1, 2) & "-" & Mid$(RadioData.ReadOnlys.FCCID, 3, 3)
            End If
        End If
        ' The current value is saved to OldValueFinger so that Cancel_Button_Click can put it back
        ' if the user edits the box and then cancels.
        rtbFinger.Text = RadioData.Hidden.FINGER
        OldValueFinger = rtbFinger.Text
        rtbFinger.SelectionAlignment = HorizontalAlignment.Center

        ' EEDLFW is a day count added to the base date's OLE Automation value; any failure, such
        ' as an unparsable base date or an out-of-range sum, shows "Not Available".
        Try
            DLFW = CDate(FrmtBasedate())
            lblDLFW.Text = "Date Last Re-Programmed: " & CStr(Date.FromOADate(RadioData.Hidden.EEDLFW + DLFW.ToOADate))
        Catch ex As Exception
            lblDLFW.Text = "Date Last Re-Programmed: Not Available"
        End Try

        tlpOK_Cancel.Visible = True
        tlpOK_Cancel.BringToFront()
        OK_Button.Focus()

    End Sub

#End Region

#Region "Combo Box Events"

    ''' <summary>
    ''' The QC encode polarity option applies only to codes past LAST_CTCSS_QC_CODE; for the others
    ''' it is unchecked before being disabled, so a setting made for an earlier code does not carry
    ''' over.
    ''' </summary>
    Private Sub cmbTxScc1_SelectedIndexChanged(ByVal sender As Object, ByVal e As System.EventArgs) Handles cmbTxScc1.SelectedIndexChanged

        If (cmbTxScc1.SelectedIndex > LAST_CTCSS_QC_CODE) Then
            chkQCEncodePol1.Enabled = True
        Else
            chkQCEncodePol1.Checked = False
            chkQCEncodePol1.Enabled = False

        End If

    End Sub
    ''' <summary>
    ''' Same rule as cmbTxScc1, applied to the power-options transmit code and its polarity box.
    ''' </summary>
    Private Sub cmbTxSccPwr_SelectedIndexChanged(ByVal sender As Object, ByVal e As System.EventArgs) Handles cmbTxSccPwr.SelectedIndexChanged
        If (cmbTxSccPwr.SelectedIndex > LAST_CTCSS_QC_CODE) Then
            chkQCEncodePolPwr.Enabled = True
        Else
            chkQCEncodePolPwr.Checked = False
            chkQCEncodePolPwr.Enabled = False

        End If
    End Sub

#End Region

#Region "DataGrid Events"

    ''' <summary>
    ''' Builds the 30-row grid: one row per setting, one column per input plus a power-options
    ''' column in index 4, then relabels and hides rows and columns for the model.
    ''' </summary>
    Public Sub SetupGrid()

        DataGridView1.Visible = True
        DataGridView1.RowCount = 30
        ' Row 13 has no label and is hidden on every model.
        DataGridView1.Rows(13).Visible = False

        ' The base labels are written on every call before the model branches, so the Reset/Assist
        ' or Group A/B labels from an earlier call never survive a model switch.
        DataGridView1.Rows(0).HeaderCell.Value = lblTX_Freq.Text & " " & lblMHz.Text
        DataGridView1.Rows(1).HeaderCell.Value = lblQC.Text
        DataGridView1.Rows(2).HeaderCell.Value = "DQC Invert"
        DataGridView1.Rows(3).HeaderCell.Value = "Selcall ID Open"
        DataGridView1.Rows(4).HeaderCell.Value = "Selcall ID Closed"
        DataGridView1.Rows(5).HeaderCell.Value = "DTMF Open"
        DataGridView1.Rows(6).HeaderCell.Value = "DTMF Closed"
        DataGridView1.Rows(7).HeaderCell.Value = "Companding"
        DataGridView1.Rows(8).HeaderCell.Value = "TX Alert Tone"
        DataGridView1.Rows(9).HeaderCell.Value = "Input Type"
        DataGridView1.Rows(10).HeaderCell.Value = "Analog Set High (VDC)"
        DataGridView1.Rows(11).HeaderCell.Value = "Analog Set Low (VDC)"
        DataGridView1.Rows(12).HeaderCell.Value = "Hysteresis (VDC)"
        DataGridView1.Rows(14).HeaderCell.Value = "Dwell/Holdoff Time Open"
        DataGridView1.Rows(15).HeaderCell.Value = "Dwell/Holdoff Time Closed"
        DataGridView1.Rows(16).HeaderCell.Value = "Latching"
        DataGridView1.Rows(17).HeaderCell.Value = "Press and Hold Reset"
        DataGridView1.Rows(18).HeaderCell.Value = "Play Message On Transmission: Open"
        DataGridView1.Rows(19).HeaderCell.Value = "Play Message On Transmission: Closed"
        DataGridView1.Rows(20).HeaderCell.Value = lblNumMsgTxs.Text & ": Open"
        DataGridView1.Rows(21).HeaderCell.Value = lblNumMsgTxs.Text & ": Closed"
        DataGridView1.Rows(22).HeaderCell.Value = lblTimeBetnTxs.Text & ": Open"
        DataGridView1.Rows(23).HeaderCell.Value = lblTimeBetnTxs.Text & ": Closed"
        DataGridView1.Rows(24).HeaderCell.Value = "Open Message Recorded"
        DataGridView1.Rows(25).HeaderCell.Value = "Closed Message Recorded"
        DataGridView1.Rows(26).HeaderCell.Value = "Low Battery Message Recorded"
        DataGridView1.Rows(27).HeaderCell.Value = "Power Fail Message Recorded"
        DataGridView1.Rows(28).HeaderCell.Value = "Location Message Recorded"
        DataGridView1.Rows(29).HeaderCell.Value = "Message Time for each Condition"


        ' RQA units use only the first input: columns 1–3 and the analog, hysteresis, latching and
        ' power-fail rows are hidden, and the open/closed rows are relabelled Reset/Assist.
        If Common_Globals.RQAmodel Then
            DataGridView1.Columns(1).Visible = False
            DataGridView1.Columns(2).Visible = False
            DataGridView1.Columns(3).Visible = False
            DataGridView1.Rows(9).Visible = False
            DataGridView1.Rows(10).Visible = False
            DataGridView1.Rows(11).Visible = False
            DataGridView1.Rows(12).Visible = False
            DataGridView1.Rows(16).Visible = False
            DataGridView1.Rows(27).Visible = False
            col_Input_1.HeaderText = "Input 1"
            col_Pwr_Opt.HeaderText = "Power Options"
            DataGridView1.Rows(14).HeaderCell.Value = "Holdoff Time Open"
            DataGridView1.Rows(15).HeaderCell.Value = "Holdoff Time Closed"
            DataGridView1.Rows(18).HeaderCell.Value = "Play Message On Transmission: Reset"
            DataGridView1.Rows(19).HeaderCell.Value = "Play Message On Transmission: Assist"
            DataGridView1.Rows(20).HeaderCell.Value = lblNumMsgTxs.Text & ": Reset"
            DataGridView1.Rows(21).HeaderCell.Value = lblNumMsgTxs.Text & ": Assist"
            DataGridView1.Rows(22).HeaderCell.Value = lblTimeBetnTxs.Text & ": Reset"
            DataGridView1.Rows(23).HeaderCell.Value = lblTimeBetnTxs.Text & ": Assist"
            DataGridView1.Rows(24).HeaderCell.Value = "Reset Message Recorded"
            DataGridView1.Rows(25).HeaderCell.Value = "Assist Message Recorded"
            DataGridView1.Rows(29).HeaderCell.Value = "Message Time"
        Else
            ' Restores everything the RQA branch hides, because SetupGrid can run again after the
            ' model changes.
            DataGridView1.Columns(1).Visible = True
            DataGridView1.Columns(2).Visible = True
            DataGridView1.Columns(3).Visible = True
            DataGridView1.Rows(9).Visible = True
            DataGridView1.Rows(10).Visible = True
            DataGridView1.Rows(11).Visible = True
            DataGridView1.Rows(12).Visible = True
            DataGridView1.Rows(16).Visible = True
            DataGridView1.Rows(27).Visible = True
            ' POS units treat the four columns as messages and the open/closed pairs as Group A/B.
            If Common_Globals.POSmodel Then
                col_Input_1.HeaderText = "Message 1"
                col_Input_2.HeaderText = "Message 2"
                col_Input_3.HeaderText = "Message 3"
                col_Input_4.HeaderText = "Message 4"
                col_Pwr_Opt.HeaderText = "Option Messages"
                DataGridView1.Rows(3).HeaderCell.Value = "Selcall ID Group A"
                DataGridView1.Rows(4).HeaderCell.Value = "Selcall ID Group B"
                DataGridView1.Rows(5).HeaderCell.Value = "DTMF Group A"
                DataGridView1.Rows(6).HeaderCell.Value = "DTMF Group B"
                DataGridView1.Rows(14).HeaderCell.Value = "Dwell/Holdoff Time Group A"
                DataGridView1.Rows(15).HeaderCell.Value = "Dwell/Holdoff Time Group B"
                DataGridView1.Rows(18).HeaderCell.Value = "Play Message On Transmission: Group A"
                DataGridView1.Rows(19).HeaderCell.Value = "Play Message On Transmission: Group B"
                DataGridView1.Rows(20).HeaderCell.Value = lblNumMsgTxs.Text & ": Group A"
                DataGridView1.Rows(21).HeaderCell.Value = lblNumMsgTxs.Text & ": Group B"
                DataGridView1.Rows(22).HeaderCell.Value = lblTimeBetnTxs.Text & ": Group A"
                DataGridView1.Rows(23).HeaderCell.Value = lblTimeBetnTxs.Text & ": Group B"
                DataGridView1.Rows(24).HeaderCell.Value = "Group A Message Recorded"
                DataGridView1.Rows(25).HeaderCell.Value = "Group B Message Recorded"
            Else
                col_Input_1.HeaderText = "Input 1"
                col_Input_2.HeaderText = "Input 2"
                col_Input_3.HeaderText = "Input 3"
                col_Input_4.HeaderText = "Input 4"
                col_Pwr_Opt.HeaderText = "Power Options"
            End If
        End If

    End Sub


    ''' <summary>
    ''' Tab out of the last column moves focus to the customer ID box; Enter opens the cell's edit
    ''' panel just as a double-click would.
    ''' </summary>
    Private Sub DataGridView1_PreviewKeyDown(ByVal sender As Object, ByVal e As System.Windows.Forms.PreviewKeyDownEventArgs) Handles DataGridView1.PreviewKeyDown
        If e.KeyCode = Keys.Tab Then
            If DataGridView1.CurrentCell.ColumnIndex = 4 Then 'last column
                rtbCustID.Focus()
            End If
        ElseIf e.KeyCode = Keys.Enter Then
            DataGridView1_DoubleClick(sender, New System.EventArgs)
        End If
    End Sub

    ''' <summary>
    ''' Opens the edit panel for the current cell's column and records which one in ChanIndex for
    ''' the OK and Cancel handlers.
    ''' </summary>
    Private Sub DataGridView1_DoubleClick(ByVal sender As Object, ByVal e As System.EventArgs) Handles DataGridView1.DoubleClick

        DisableMenus()
        MenuStrip1.Visible = False

        ' Kept so the index can be put back if the chosen column opens nothing.
        Dim prevChanIndex = ChanIndex
        ' Columns map to ChanIndex one higher: columns 0–3 give 1–4 (inputs) and column 4 gives 5
        ' (power options).
        ChanIndex = DataGridView1.CurrentCell.ColumnIndex + 1
        Dim col As Byte = DataGridView1.CurrentCell.ColumnIndex

        ' In the power panel, POS units get two location panels and a "Location 1" label; other
        ' units get a single "Location" label with no panels.
        If ChanIndex = 5 Then 'Pwr options
            lblPowOptions.Text = col_Pwr_Opt.HeaderText
            gbPower.Visible = True
            gbMain.Visible = False
            tlpOK_Cancel.Visible = True
            If POSmodel Then
                lblLoc1.Text = "Location 1"
                pnlLoc1.Visible = True
                pnlLoc2.Visible = True
            Else
                lblLoc1.Text = "Location"
                pnlLoc1.Visible = False
                pnlLoc2.Visible = False
            End If
        ElseIf col = 0 Then
            lblInputNum.Text = col_Input_1.HeaderText
            Load_Input_Data()
            gbInput1.Visible = True
            gbInput1.Location = New System.Drawing.Point(2, 54)
            gbMain.Visible = False
            tlpOK_Cancel.Visible = True
        ElseIf col = 1 And cmbNumInp.SelectedIndex >= 1 Then
            lblInputNum.Text = col_Input_2.HeaderText
            Load_Input_Data()
            gbInput1.Visible = True
            gbInput1.Location = New System.Drawing.Point(2, 54)
            gbMain.Visible = False
            tlpOK_Cancel.Visible = True
        ElseIf col = 2 And cmbNumInp.SelectedIndex >= 2 Then
            lblInputNum.Text = col_Input_3.HeaderText
            Load_Input_Data()
            gbInput1.Visible = True
            gbInput1.Location = New System.Drawing.Point(2, 54)
            gbMain.Visible = False
            tlpOK_Cancel.Visible = True
        ElseIf col = 3 And cmbNumInp.SelectedIndex >= 3 Then
            lblInputNum.Text = col_Input_4.HeaderText
            Load_Input_Data()
            gbInput1.Visible = True
            gbInput1.Location = New System.Drawing.Point(2, 54)
            gbMain.Visible = False
            tlpOK_Cancel.Visible = True
        Else
            ' A column that is not in use opens nothing and brings the menu back as it was.
            MenuStrip1.Visible = True
            EnableMenus()
            ChanIndex = prevChanIndex
        End If

        tlpOK_Cancel.BringToFront()
        OK_Button.Focus()

    End Sub

#End Region

#Region "OK Button Click Events"

    ''' <summary>
    ''' Commits the open panel according to ChanIndex, then returns to the main panel; a failed
    ''' commit leaves the edit panel open with the menus disabled.
    ''' </summary>
    Private Sub OK_Button_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles OK_Button.Click
        Dim inputindex As Byte

        ' The value of inputindex is the zero-based input number that goes with ChanIndex values
        ' 1–4.
        inputindex = ChanIndex - 1
        ' Checked before EnableMenus, so non-numeric selcall fields leave the panel open with the
        ' menus still disabled.
        If ChanIndex = 7 AndAlso Not SelcallFieldsValid() Then
            Exit Sub
        End If
        EnableMenus()

        ' Expanded models commit through ComitExpandData and then reload their own panel; in this
        ' branch there is no case for power options (ChanIndex 5).
        If ExpandedModel Then
            gbMain_2.Visible = True
            Dim ret = False
            If ChanIndex >= 1 And ChanIndex <= 4 Then
                ret = ComitExpandData()
                If ret Then
                    gbInput1.Visible = False
                Else
                    ' Re-disables the menus that were enabled above, so the input panel stays
                    ' modal until the data is accepted or cancelled.
                    DisableMenus()
                    Exit Sub
                End If
            ElseIf ChanIndex = 6 Then 'Program ID
                gbProgID.Visible = False
            ElseIf ChanIndex = 7 Then 'Selcall Code
                ' Only table entries 0–9 and 14 are written from the boxes; SelcallFieldsValid has
                ' already checked that each box holds a number, so CSng can convert it.
                RadioData.IDCodeTable.IDCODE(0) = CSng(rtbIDCode0.Text)
                RadioData.IDCodeTable.IDCODE(1) = CSng(rtbIDCode1.Text)
                RadioData.IDCodeTable.IDCODE(2) = CSng(rtbIDCode2.Text)
                RadioData.IDCodeTable.IDCODE(3) = CSng(rtbIDCode3.Text)
                RadioData.IDCodeTable.IDCODE(4) = CSng(rtbIDCode4.Text)
                RadioData.IDCodeTable.IDCODE(5) = CSng(rtbIDCode5.Text)
                RadioData.IDCodeTable.IDCODE(6) = CSng(rtbIDCode6.Text)
                RadioData.IDCodeTable.IDCODE(7) = CSng(rtbIDCode7.Text)
                RadioData.IDCodeTable.IDCODE(8) = CSng(rtbIDCode8.Text)
                RadioData.IDCodeTable.IDCODE(9) = CSng(rtbIDCode9.Text)
                RadioData.IDCodeTable.IDCODE(14) = CSng(rtbIDCodeE.Text)

                ' Times are entered in milliseconds and stored in 1/32-second units; anything
                ' above 7984 ms (7984 / 1000 * 32 = 255.488) is stored as 255.
                If rtbIDDelay.Text > 7984 Then
                    RadioData.IDCodeTable.IDDelay = 255
                Else
                    ' For example, 500 ms gives 500 / 1000 * 32 = 16.
                    RadioData.IDCodeTable.IDDelay = rtbIDDelay.Text / 1000 * 32
                    ' A result at or below zero, for example from 0 ms, is raised to 1.
                    If RadioData.IDCodeTable.IDDelay <= 0 Then
                        RadioData.IDCodeTable.IDDelay = 1
                    End If
                End If

                If rtbIDDuration.Text > 7984 Then
                    RadioData.IDCodeTable.IDDuration = 255
                Else
                    RadioData.IDCodeTable.IDDuration = rtbIDDuration.Text / 1000 * 32
                    If RadioData.IDCodeTable.IDDuration <= 0 Then
                        RadioData.IDCodeTable.IDDuration = 1
                    End If
                End If

                gbSelcall.Visible = False
            End If

            ' After any commit, the expanded panel goes back to channel 1 and reloads its fields
            ' from the stored data.
            ChanIndex = 1
            gbFreq_2.Text = "Radio Operation"
            Load_Expanded_Data()
        Else
            gbMain.Visible = True
            ' The main panel was shown above, so each failure path hides it again before leaving
            ' the edit panel up.
            If ChanIndex >= 1 And ChanIndex <= 4 Then
                Dim ret As Boolean = ComitInputData()
                If ret Then
                    gbInput1.Visible = False
                    ' Selcall and DTMF text is blanked when its option is not selected, so
                    ' UpdateGrid shows no code for an unused method.
                    If Not rbSelcall1.Checked Then
                        rtbSelcall_1op.Text = ""
                    End If
                    If Not rbSelcall1.Checked Then
                        rtbSelcall_1cl.Text = ""
                    End If
                    If Not rbDTMF1.Checked Then
                        rtbDTMF_1op.Text = ""
                    End If
                    If Not rbDTMF1.Checked Then
                        rtbDTMF_1cl.Text = ""
                    End If
                    UpdateGrid()
                Else
                    gbMain.Visible = False
                    DisableMenus()
                    Exit Sub
                End If
            ElseIf ChanIndex = 5 Then
                ' Same commit pattern for the power-options panel, using its own Selcall and DTMF
                ' boxes.
                Dim ret As Boolean = ComitPowerData()
                If ret Then
                    gbPower.Visible = False
                    If Not rbSelcallPower.Checked Then
                        rtbSelcall_Power.Text = ""
                    End If
                    If Not rbDTMFPower.Checked Then
                        rtbDTMF_Power.Text = ""
                    End If
                    UpdateGrid()
                Else
                    gbMain.Visible = False
                    DisableMenus()
                    Exit Sub
                End If
            ElseIf ChanIndex = 6 Then 'Program ID
                gbProgID.Visible = False
            ElseIf ChanIndex = 7 Then 'Selcall Code

                RadioData.IDCodeTable.IDCODE(0) = CSng(rtbIDCode0.Text)
                RadioData.IDCodeTable.IDCODE(1) = CSng(rtbIDCode1.Text)
                RadioData.IDCodeTable.IDCODE(2) = CSng(rtbIDCode2.Text)
                RadioData.IDCodeTable.IDCODE(3) = CSng(rtbIDCode3.Text)
                RadioData.IDCodeTable.IDCODE(4) = CSng(rtbIDCode4.Text)
                RadioData.IDCodeTable.IDCODE(5) = CSng(rtbIDCode5.Text)
                RadioData.IDCodeTable.IDCODE(6) = CSng(rtbIDCode6.Text)
                RadioData.IDCodeTable.IDCODE(7) = CSng(rtbIDCode7.Text)
                RadioData.IDCodeTable.IDCODE(8) = CSng(rtbIDCode8.Text)
                RadioData.IDCodeTable.IDCODE(9) = CSng(rtbIDCode9.Text)
                RadioData.IDCodeTable.IDCODE(14) = CSng(rtbIDCodeE.Text)

                ' Same millisecond-to-1/32-second conversion as in the expanded branch: above 7984
                ' ms stores 255, and a result at or below zero stores 1.
                If rtbIDDelay.Text > 7984 Then
                    RadioData.IDCodeTable.IDDelay = 255
                Else
                    RadioData.IDCodeTable.IDDelay = rtbIDDelay.Text / 1000 * 32
                    If RadioData.IDCodeTable.IDDelay <= 0 Then
                        RadioData.IDCodeTable.IDDelay = 1
                    End If
                End If

                If rtbIDDuration.Text > 7984 Then
                    RadioData.IDCodeTable.IDDuration = 255
                Else
                    RadioData.IDCodeTable.IDDuration = rtbIDDuration.Text / 1000 * 32
                    If RadioData.IDCodeTable.IDDuration <= 0 Then
                        RadioData.IDCodeTable.IDDuration = 1
                    End If
                End If

                gbSelcall.Visible = False


            End If
        End If

        ' The menu comes back and OK/Cancel are hidden once the panel has closed.
        MenuStrip1.Visible = True
        tlpOK_Cancel.Visible = False

    End Sub

    ''' <summary>
    ''' Returns False at the first of the thirteen selcall boxes whose text IsNumeric rejects, which
    ''' includes an empty box; returns True only when all of them pass.
    ''' </summary>
    Private Function SelcallFieldsValid() As Boolean
        For Each box As Control In New Control() {rtbIDCode0, rtbIDCode1, rtbIDCode2, rtbIDCode3, rtbIDCode4, rtbIDCode5, rtbIDCode6, rtbIDCode7, rtbIDCode8, rtbIDCode9, rtbIDCodeE, rtbIDDelay, rtbIDDuration}
            If Not IsNumeric(box.Text) Then Return False
        Next
        Return True
    End Function

#End Region

#Region "Cancel Button Click Events"

    ''' <summary>
    ''' Discards edits: restores the main panel and then, after checking which edit panel is
    ''' visible, hides it and puts its fields back from stored data where needed.
    ''' </summary>
    Private Sub Cancel_Button_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles Cancel_Button.Click

        ' Expanded models also go back to channel 1 and reload from stored data, which drops any
        ' unsaved edits on that panel.
        If ExpandedModel Then
            gbMain_2.Visible = True
            ChanIndex = 1
            gbFreq_2.Text = "Radio Operation"
            Load_Expanded_Data()
        Else
            gbMain.Visible = True
        End If
        MenuStrip1.Visible = True
        tlpOK_Cancel.Visible = False

        ' The visible panels are checked in order: power, program ID, selcall; otherwise the input
        ' panel is hidden.
        If gbPower.Visible Then
            gbPower.Visible = False
        ElseIf gbProgID.Visible Then
            gbProgID.Visible = False

            ' Puts back the value captured when the Program ID panel opened, both in the stored
            ' data and in the box.
            RadioData.Hidden.FINGER = OldValueFinger
            rtbFinger.Text = OldValueFinger
            rtbFinger.SelectionAlignment = HorizontalAlignment.Center

        ElseIf gbSelcall.Visible Then
            ' Refills every selcall box from the stored table so that the next opening shows the
            ' committed values.
            rtbIDCode0.Text = CStr(RadioData.IDCodeTable.IDCODE(0))
            rtbIDCode0.SelectionAlignment = HorizontalAlignment.Center
            rtbIDCode1.Text = CStr(RadioData.IDCodeTable.IDCODE(1))
            rtbIDCode1.SelectionAlignment = HorizontalAlignment.Center
            rtbIDCode2.Text = CStr(RadioData.IDCodeTable.IDCODE(2))
            rtbIDCode2.SelectionAlignment = HorizontalAlignment.Center
            rtbIDCode3.Text = CStr(RadioData.IDCodeTable.IDCODE(3))
            rtbIDCode3.SelectionAlignment = HorizontalAlignment.Center
            rtbIDCode4.Text = CStr(RadioData.IDCodeTable.IDCODE(4))
            rtbIDCode4.SelectionAlignment = HorizontalAlignment.Center
            rtbIDCode5.Text = CStr(RadioData.IDCodeTable.IDCODE(5))
            rtbIDCode5.SelectionAlignment = HorizontalAlignment.Center
            rtbIDCode6.Text = CStr(RadioData.IDCodeTable.IDCODE(6))
            rtbIDCode6.SelectionAlignment = HorizontalAlignment.Center
            rtbIDCode7.Text = CStr(RadioData.IDCodeTable.IDCODE(7))
            rtbIDCode7.SelectionAlignment = HorizontalAlignment.Center
            rtbIDCode8.Text = CStr(RadioData.IDCodeTable.IDCODE(8))
            rtbIDCode8.SelectionAlignment = HorizontalAlignment.Center
            rtbIDCode9.Text = CStr(RadioData.IDCodeTable.IDCODE(9))
            rtbIDCode9.SelectionAlignment = HorizontalAlignment.Center
            rtbIDCodeE.Text = CStr(RadioData.IDCodeTable.IDCODE(14))
            rtbIDCodeE.SelectionAlignment = HorizontalAlignment.Center

            ' A stored 255 shows as "8000" rather than the 7968 that the formula would give.
            If RadioData.IDCodeTable.IDDelay = 255 Then
                rtbIDDelay.Text = "8000"
            Else
                ' This is the inverse of the OK conversion, truncated to whole milliseconds; for
                ' example, 16 gives 16 / 32 * 1000 = 500, and 1 gives 31.
                rtbIDDelay.Text = CStr(Int(RadioData.IDCodeTable.IDDelay / 32 * 1000))
                ' A stored 0 converts to "0", which is shown as "1".
                If rtbIDDelay.Text <= 0 Then
                    rtbIDDelay.Text = CStr(1)
                End If
            End If

            If RadioData.IDCodeTable.IDDuration = 255 Then
                rtbIDDuration.Text = "8000"
            Else
                rtbIDDuration.Text = CStr(Int(RadioData.IDCodeTable.IDDuration / 32 * 1000))
                If rtbIDDuration.Text <= 0 Then
                    rtbIDDuration.Text = CStr(1)
                End If
            End If

            gbSelcall.Visible = False
        Else
            ' Reached for the input panels and whenever none of the panels checked above is
            ' visible.
            gbInput1.Visible = False
        End If
        ' Runs on every path, so the menus are always re-enabled after a cancel.
        EnableMenus()
    End Sub

#End Region


End Class
