' Event handlers for the main form's input boxes, option buttons and alignment commands: they
' filter keystrokes, validate and snap entered values, and show, hide or enable controls according
' to the chosen input type, signalling mode or firmware revision. Most text boxes share one
' OldValue field: an Enter handler stores the current text, and Esc or a failed range check puts
' it back. The tuning buttons set the Tune code and raise the matching alignment group, and Exit
' or closing the form leaves tuning. Message playback and factory re-alignment talk to the radio
' through the usboutBuf buffer with DoUSBWrite and DoUSBRead, or through Comm.
Imports System
Partial Public Class frmMain
    Inherits System.Windows.Forms.Form

    Private Sub rtbSelcall_1cl_KeyPress(ByVal sender As Object, ByVal e As System.Windows.Forms.KeyPressEventArgs) Handles rtbSelcall_1cl.KeyPress
        ' InStr returns the 1-based position of the key in the digit list, or 0 if it is absent,
        ' so only the ten digits pass through unchanged.
        If InStr("0123456789", e.KeyChar) > 0 Then
            'save the digit
        ElseIf e.KeyChar = vbBack Then
            'it is a back space
        ElseIf e.KeyChar = ChrW(27) Then
            'it is the Esc key
            e.KeyChar = ChrW(0)
            ' Restores the text from OldValue, which holds whatever the most recent Enter handler
            ' stored there.
            rtbSelcall_1cl.Text = OldValue
            rtbSelcall_1cl.SelectionAlignment = HorizontalAlignment.Center
        ElseIf e.KeyChar = vbCr Then
            'it is the Return key
            e.KeyChar = ChrW(0)
            ' Return is swallowed like any other rejected key, so it only re-centres the text and
            ' never inserts a line break.
            rtbSelcall_1cl.SelectionAlignment = HorizontalAlignment.Center
        Else
            'all other characters are ignored
            e.KeyChar = ChrW(0)
        End If
    End Sub


    Private Sub rtbSelcall_1cl_2_Enter(ByVal sender As Object, ByVal e As System.EventArgs) Handles rtbSelcall_1cl_2.Enter
        ' Saves the text on entry so that Esc in the KeyPress handler can undo the edit.
        OldValue = rtbSelcall_1cl_2.Text
        rtbSelcall_1cl_2.SelectionAlignment = HorizontalAlignment.Center
    End Sub

    ''' <summary>
    ''' Uses the same filter as the other Selcall boxes: digits and Backspace pass, Esc restores
    ''' OldValue, and any other key is replaced with a null character instead of being inserted.
    ''' </summary>
    Private Sub rtbSelcall_1cl_2_KeyPress(ByVal sender As Object, ByVal e As System.Windows.Forms.KeyPressEventArgs) Handles rtbSelcall_1cl_2.KeyPress
        If InStr("0123456789", e.KeyChar) > 0 Then
            'save the digit
        ElseIf e.KeyChar = vbBack Then
            'it is a back space
        ElseIf e.KeyChar = ChrW(27) Then
            'it is the Esc key
            e.KeyChar = ChrW(0)
            rtbSelcall_1cl_2.Text = OldValue
            rtbSelcall_1cl_2.SelectionAlignment = HorizontalAlignment.Center
        ElseIf e.KeyChar = vbCr Then
            'it is the Return key
            e.KeyChar = ChrW(0)
            rtbSelcall_1cl_2.SelectionAlignment = HorizontalAlignment.Center
        Else
            'all other characters are ignored
            e.KeyChar = ChrW(0)
        End If
    End Sub

    Private Sub rtbSelcall_ESC_Enter(ByVal sender As Object, ByVal e As System.EventArgs) Handles rtbSelcall_ESC.Enter
        OldValue = rtbSelcall_ESC.Text
        rtbSelcall_ESC.SelectionAlignment = HorizontalAlignment.Center
    End Sub
    Private Sub rtbSelcall_ESC_KeyPress(ByVal sender As Object, ByVal e As System.Windows.Forms.KeyPressEventArgs) Handles rtbSelcall_ESC.KeyPress
        If InStr("0123456789", e.KeyChar) > 0 Then
            'save the digit
        ElseIf e.KeyChar = vbBack Then
            'it is a back space
        ElseIf e.KeyChar = ChrW(27) Then
            'it is the Esc key
            e.KeyChar = ChrW(0)
            rtbSelcall_ESC.Text = OldValue
            rtbSelcall_ESC.SelectionAlignment = HorizontalAlignment.Center
        ElseIf e.KeyChar = vbCr Then
            'it is the Return key
            e.KeyChar = ChrW(0)
            rtbSelcall_ESC.SelectionAlignment = HorizontalAlignment.Center
        Else
            'all other characters are ignored
            e.KeyChar = ChrW(0)
        End If
    End Sub

    Private Sub rtbSelcall_Power_Enter(ByVal sender As Object, ByVal e As System.EventArgs) Handles rtbSelcall_Power.Enter
        OldValue = rtbSelcall_Power.Text
        rtbSelcall_Power.SelectionAlignment = HorizontalAlignment.Center
    End Sub

    Private Sub rtbSelcall_Power_KeyPress(ByVal sender As Object, ByVal e As System.Windows.Forms.KeyPressEventArgs) Handles rtbSelcall_Power.KeyPress
        If InStr("0123456789", e.KeyChar) > 0 Then
            'save the digit
        ElseIf e.KeyChar = vbBack Then
            'it is a back space
        ElseIf e.KeyChar = ChrW(27) Then
            'it is the Esc key
            e.KeyChar = ChrW(0)
            rtbSelcall_Power.Text = OldValue
            rtbSelcall_Power.SelectionAlignment = HorizontalAlignment.Center
        ElseIf e.KeyChar = vbCr Then
            'it is the Return key
            e.KeyChar = ChrW(0)
            rtbSelcall_Power.SelectionAlignment = HorizontalAlignment.Center
            ' sender is this same box, so this reassigns the text it already holds.
            rtbSelcall_Power.Text = sender.text
        Else
            'all other characters are ignored
            e.KeyChar = ChrW(0)
        End If

    End Sub

    Private Sub cmdFrequency_Click(ByVal sender As Object, ByVal e As System.EventArgs) Handles cmdFrequency.Click
        ' Tune records which alignment page is active (1 to 6 across these buttons, 0 on exit).
        Tune = 1
        gbAlignFrequency.BringToFront()
        ' gbScroll is raised after the page so that it stays on top of the newly shown group.
        gbScroll.BringToFront()
    End Sub


    Private Sub cmdBalance_Click(ByVal sender As Object, ByVal e As System.EventArgs) Handles cmdBalance.Click
        Tune = 2
        gbAlignBalance.BringToFront()
        gbScroll.BringToFront()
    End Sub

    Private Sub cmdVoice_Click(ByVal sender As Object, ByVal e As System.EventArgs) Handles cmdVoice.Click
        Tune = 3
        gbAlignVoice.BringToFront()
        gbScroll.BringToFront()
    End Sub

    Private Sub cmdTone_Click(ByVal sender As Object, ByVal e As System.EventArgs) Handles cmdTone.Click
        Tune = 4
        gbAligntone.BringToFront()
        gbScroll.BringToFront()
    End Sub

    Private Sub cmdDTMF_Click(ByVal sender As Object, ByVal e As System.EventArgs) Handles cmdDTMF.Click
        Tune = 5
        gbAlignDTMF.BringToFront()
        gbScroll.BringToFront()
    End Sub

    Private Sub cmdPower_Click(ByVal sender As Object, ByVal e As System.EventArgs) Handles cmdPower.Click
        Tune = 6
        gbAlignPower.BringToFront()
        gbScroll.BringToFront()
    End Sub

    Private Sub cmdExit_Click(ByVal sender As Object, ByVal e As System.EventArgs) Handles cmdExit.Click
        Tune = 0
        gbAlign.Visible = False
        PTuneRadioToolStripMenuItem.Checked = False
        ' The main settings group is shown again only if a radio has been read, and ExpandedModel
        ' decides which of the two layouts is shown.
        If RadioRead Then
            If ExpandedModel Then
                gbMain_2.Visible = True
            Else
                gbMain.Visible = True
            End If
        End If
        ' EnableMenus is called on every exit, whether or not a radio was read.
        EnableMenus()
    End Sub

    Private Sub QuitToolStripMenuItem_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles QuitToolStripMenuItem.Click
        Me.Close()
    End Sub

    Private Sub chkPressNHoldRes_Click(sender As System.Object, e As System.EventArgs) Handles chkPressNHoldRes.Click
        Dim Response As Integer

        If chkPressNHoldRes.Checked Then
            ' Press and Hold Reset needs both debounce selections at index 0, which the prompt
            ' calls Normal.
            If cmbDebounceTimeOp1.SelectedIndex <> 0 Or cmbDebounceTimeCl1.SelectedIndex <> 0 Then
                Response = MsgBox("Input operation must be set to Normal for a Press and Hold Reset. Click OK to accept changes or Cancel.", MsgBoxStyle.OkCancel Or MsgBoxStyle.Question, "Input Operation Error")
                ' MsgBox returns 1 for OK, so OK forces both debounce lists back to index 0.
                If Response = 1 Then
                    cmbDebounceTimeOp1.SelectedIndex = 0
                    cmbDebounceTimeCl1.SelectedIndex = 0
                Else  'cancel was selected
                    ' Cancel unchecks the box and returns before DisplayLbls, leaving the other
                    ' controls unchanged.
                    chkPressNHoldRes.Checked = False
                    Exit Sub
                End If
            End If
            ' For a keyfob input, press and hold is tied to the open latch: the latch-open box is
            ' forced on and locked, and latch-closed is cleared and hidden.
            If rbKeyfob1.Checked Then
                chkLatchClosed1.Checked = False
                chkLatchClosed1.Visible = False
                chkLatchOpen1.Enabled = False
                chkLatchOpen1.Checked = True
            Else
            End If
            ' The debounce lists stay disabled for as long as press and hold is checked, so they
            ' cannot move away from Normal.
            cmbDebounceTimeOp1.Enabled = False
            cmbDebounceTimeCl1.Enabled = False
        Else

            ' Unchecking reverses the keyfob restrictions and unlocks the debounce lists.
            If rbKeyfob1.Checked Then
                chkLatchClosed1.Visible = True
                chkLatchClosed1.Enabled = True
                chkLatchOpen1.Enabled = True
            Else
            End If
            cmbDebounceTimeOp1.Enabled = True
            cmbDebounceTimeCl1.Enabled = True
        End If
        DisplayLbls()
    End Sub

    Private Sub rbContactClo1_CheckedChanged(sender As System.Object, e As System.EventArgs) Handles rbContactClo1.CheckedChanged

        ' CheckedChanged fires when this button is checked and also when it is unchecked, so these
        ' layout changes run in both cases; only the block guarded by Checked is specific to
        ' selecting contact closure.
        gbAnalogSet1.Enabled = False
        chkPressNHoldRes.Visible = True
        If rbContactClo1.Checked Then
            rbLatchNone1.Checked = True
            chkPressNHoldRes.Enabled = False
            chkPressNHoldRes.Checked = False
            cmbDebounceTimeOp1.Enabled = True
            cmbDebounceTimeCl1.Enabled = True
        End If
        ' Press and Hold Reset is enabled only when a latch-open or latch-closed option is
        ' selected.
        If rbLatchOpen1.Checked Or rbLatchClosed1.Checked Then
            chkPressNHoldRes.Enabled = True
        Else
            chkPressNHoldRes.Enabled = False
        End If
        ' Contact closure uses the three latch radio buttons and hides the keyfob latch check
        ' boxes.
        rbLatchNone1.Visible = True
        rbLatchClosed1.Visible = True
        rbLatchOpen1.Visible = True
        chkLatchClosed1.Visible = False
        chkLatchOpen1.Visible = False
        DisplayLbls()
    End Sub

    Private Sub rbAnalog1_Click(sender As System.Object, e As System.EventArgs) Handles rbAnalog1.Click
        Dim Response As Integer
        If chkPressNHoldRes.Checked Then
            ' Response 1 is OK, which goes ahead with the switch to analog and clears press and
            ' hold below.
            Response = MsgBox("Press and Hold Reset can not be used on an Analog Input. Click OK to accept changes or Cancel.", MsgBoxStyle.OkCancel Or MsgBoxStyle.Question, "Input Type Error")
            If Response = 1 Then
            Else  'cancel was selected
                ' Setting Checked on the contact-closure button raises its CheckedChanged handler,
                ' which rebuilds the layout and calls DisplayLbls before this method exits.
                rbContactClo1.Checked = True
                rbAnalog1.Checked = False
                Exit Sub
            End If
        End If
        gbAnalogSet1.Enabled = True
        chkPressNHoldRes.Visible = False
        chkPressNHoldRes.Checked = False
        cmbDebounceTimeOp1.Enabled = True
        cmbDebounceTimeCl1.Enabled = True
        ' Analog inputs use the two latch check boxes instead of the latch radio buttons and
        ' enable the analog settings group.
        rbLatchNone1.Visible = False
        rbLatchClosed1.Visible = False
        rbLatchOpen1.Visible = False
        chkLatchClosed1.Visible = True
        chkLatchOpen1.Visible = True
        DisplayLbls()
    End Sub

    Private Sub rbTermAlm1_CheckedChanged(sender As System.Object, e As System.EventArgs) Handles rbTermAlm1.CheckedChanged
        Dim Response As Integer
        ' This runs on both check and uncheck, so the prompt can also appear when the button is
        ' being cleared while press and hold is still checked.
        If chkPressNHoldRes.Checked Then
            Response = MsgBox("Press and Hold Reset can not be used on a Terminated Alarm Input. Click OK to accept changes or Cancel.", MsgBoxStyle.OkCancel Or MsgBoxStyle.Question, "Input Type Error")
            If Response = 1 Then
            Else  'cancel was selected
                rbContactClo1.Checked = True
                rbTermAlm1.Checked = False
                Exit Sub
            End If
        End If
        ' Only this line depends on the new state; the rest applies whether the button was checked
        ' or cleared.
        If rbTermAlm1.Checked Then rbLatchNone1.Checked = True
        gbAnalogSet1.Enabled = True
        chkPressNHoldRes.Visible = False
        chkPressNHoldRes.Checked = False
        cmbDebounceTimeOp1.Enabled = True
        cmbDebounceTimeCl1.Enabled = True
        rbLatchNone1.Visible = True
        rbLatchClosed1.Visible = True
        rbLatchOpen1.Visible = True
        chkLatchClosed1.Visible = False
        chkLatchOpen1.Visible = False
        DisplayLbls()
    End Sub

    Private Sub rbKeyfob1_CheckedChanged(sender As System.Object, e As System.EventArgs) Handles rbKeyfob1.CheckedChanged
        If rbKeyfob1.Checked Then
            gbAnalogSet1.Enabled = False
            rbLatchNone1.Checked = False
            rbLatchNone1.Visible = False
            ' Press and Hold Reset is offered for keyfob inputs only when the firmware revision is
            ' at least 32.11.
            If fwrev >= 32.11 Then
                chkPressNHoldRes.Enabled = True
            Else
                chkPressNHoldRes.Enabled = False
            End If
            chkPressNHoldRes.Visible = True
            cmbDebounceTimeOp1.Enabled = True
            cmbDebounceTimeCl1.Enabled = True
            chkLatchOpen1.Enabled = True
            chkLatchOpen1.Visible = True
            rbLatchClosed1.Checked = False
            rbLatchClosed1.Visible = False
            rbLatchOpen1.Visible = False
            ' When press and hold is already on, latch-closed stays hidden and cleared, matching
            ' the rule in chkPressNHoldRes_Click.
            If chkPressNHoldRes.Checked Then
                chkLatchClosed1.Enabled = False
                chkLatchClosed1.Visible = False
                chkLatchClosed1.Checked = False
            Else
                chkLatchClosed1.Enabled = True
                chkLatchClosed1.Visible = True
            End If
            DisplayLbls()
        Else
            ' Leaving keyfob mode re-enables the latch radio buttons; their visibility is set by
            ' the handler of the newly selected input type.
            rbLatchOpen1.Enabled = True
            rbLatchClosed1.Enabled = True
        End If
    End Sub

    Private Sub frmMain_FormClosing(ByVal sender As Object, ByVal e As System.Windows.Forms.FormClosingEventArgs) Handles Me.FormClosing
        ' Tuning is detected from gbAlign being visible, and byte 0 of usboutBuf is the command
        ' byte, the same slot that holds cmd_Play_Msg in the playback handlers.
        If gbAlign.Visible Then
            'we are in Tune mode so switch to Monitor
            usboutBuf(0) = 0
            DoUSBWrite()
        End If
    End Sub

    Private Sub cmdResetTune_Click(ByVal sender As Object, ByVal e As System.EventArgs) Handles cmdResetTune.Click
        Dim Response As Integer

        Response = MsgBox("Are you sure you want to reset all radio alignment values to the factory settings?", MsgBoxStyle.OkCancel Or MsgBoxStyle.Question, "Reset to Factory Alignment")
        ' MsgBox returns 2 for Cancel with the OkCancel style.
        If Response = 2 Then 'operator selected No
            Exit Sub
        End If

        ' Repaints the form so the dialog area is cleared before the blocking radio exchange.
        Me.Refresh()
        Dim c As Byte
        Dim m As String = ""
        Dim f As Single

        ' VB's And evaluates both operands, so m is compared even when ListenForModel returns
        ' False; both must hold before any alignment data is requested.
        If Comm.ListenForModel(c, m, f, MemMapId) And m <> "Unrecognized" Then
            ModelProperties()
            Load_Tool_Tips()
            'These values should match the value sent in the Read radio routine
            ProgressBar1.Maximum = 129
            ProgressBar1.Step = 10
            lblProg.Text = "Reading Radio"
            ProgressBar1.Value = 0
            gbStatus.BringToFront()
            gbStatus.Visible = True
            gbStatus.Refresh()
            ' Alignment data is applied only if it arrives: the frequency table is loaded first,
            ' then AlignBuf is moved into RadioData, and then Restore_Alingment_Data applies it.
            If Comm.ListenForAlignData() Then
                LoadTableFreq()
                Comm.AlignbuftoAlignData(RadioData, AlignBuf)
                Restore_Alingment_Data()
            End If
        End If
        ' The status panel is hidden whether or not the model or the alignment data were received.
        gbStatus.SendToBack()
        gbStatus.Visible = False

    End Sub

    Public Sub chkTXAlertTone1_Click(sender As System.Object, e As System.EventArgs) Handles chkTXAlertTone1.Click
        Dim cIndex As Byte

        cIndex = ChanIndex - 1
        ' The alert tone panel is shown only for firmware 32.13 or later, and it is enabled only
        ' while the check box is ticked.
        If fwrev >= 32.13 Then
            pnlAlertTone.Visible = True
            If chkTXAlertTone1.Checked Then
                pnlAlertTone.Enabled = True
            Else
                pnlAlertTone.Enabled = False
            End If
        Else
            pnlAlertTone.Visible = False
        End If

    End Sub

    Public Sub chkTXAlertTone1_2_Click(sender As System.Object, e As System.EventArgs) Handles chkTXAlertTone1_2.Click
        Dim cIndex As Byte

        cIndex = ChanIndex - 1
        ' This variant has no firmware check; the short alert tone option also needs EscalatePlus
        ' and is cleared whenever it cannot be used.
        pnlAlertTone_2.Visible = True
        If chkTXAlertTone1_2.Checked Then
            pnlAlertTone_2.Enabled = True
            If EscalatePlus Then
                chkShortAlertTone1_2.Enabled = True
            Else
                chkShortAlertTone1_2.Enabled = False
                chkShortAlertTone1_2.Checked = False
            End If
        Else
            pnlAlertTone_2.Enabled = False
            chkShortAlertTone1_2.Enabled = False
            chkShortAlertTone1_2.Checked = False
        End If

    End Sub

    ''' <summary>
    ''' Same firmware gate (32.13) and enabling rule as the channel alert tone check box, applied to
    ''' the power-fail panel.
    ''' </summary>
    Public Sub chkTXAlertTonePwr_Click(sender As System.Object, e As System.EventArgs) Handles chkTXAlertTonePwr.Click
        Dim cIndex As Byte

        cIndex = ChanIndex - 1
        If fwrev >= 32.13 Then
            pnlAlertTonePwr.Visible = True
            If chkTXAlertTonePwr.Checked Then
                pnlAlertTonePwr.Enabled = True
            Else
                pnlAlertTonePwr.Enabled = False
            End If
        Else
            pnlAlertTonePwr.Visible = False
        End If

    End Sub
    Private Sub ToolStripMenuItem6_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles ViewAboutToolStripMenuItem.Click
        AboutBox1.ShowDialog()
    End Sub
    Private Sub rtbIDDelay_Enter(sender As System.Object, e As System.EventArgs) Handles rtbIDDelay.Enter
        OldValue = rtbIDDelay.Text
        ' Selecting all on entry means the first digit typed replaces the old value.
        rtbIDDelay.Focus()
        rtbIDDelay.SelectAll()
    End Sub

    Private Sub rtbIDDelay_KeyPress(sender As System.Object, e As System.Windows.Forms.KeyPressEventArgs) Handles rtbIDDelay.KeyPress

        If InStr("0123456789", e.KeyChar) > 0 Then
            'save the digit
        ElseIf e.KeyChar = vbBack Then
            'it is a back space
        ElseIf e.KeyChar = ChrW(27) Then
            'it is the Esc key
            e.KeyChar = ChrW(0)
            rtbIDDelay.Text = OldValue
        ElseIf e.KeyChar = vbCr Then
            'it is the Return key
            e.KeyChar = ChrW(0)
            ' Return calls the Leave handler directly, so the value is validated and snapped
            ' without moving focus.
            rtbIDDelay_Leave(sender, New System.EventArgs)
        Else
            'all other characters are ignored
            e.KeyChar = ChrW(0)
        End If

    End Sub

    Private Sub rtbIDDelay_Leave(sender As System.Object, e As System.EventArgs) Handles rtbIDDelay.Leave

        Dim Delayr As Integer
        ' If CompareMinMax reports the text out of range, the old value is restored and reselected
        ' so it can be retyped.
        If Not CompareMinMax(rtbIDDelay) Then
            rtbIDDelay.Text = OldValue
            rtbIDDelay.Focus()
            rtbIDDelay.Select(0, rtbIDDelay.Text.Length)
        Else
            ' Converts milliseconds to 1/32-second counts, with the Text converted implicitly to a
            ' number. Example: 100 gives 3.2, which rounds to 3.
            Delayr = Math.Round(rtbIDDelay.Text / 1000 * 32)
            ' Counts must fit in one byte. 8000 ms gives 256, which is shown as 8000; 10 ms gives
            ' 0.32, which rounds to 0 and is shown as 1.
            If Delayr > 255 Then
                rtbIDDelay.Text = "8000"
            ElseIf Delayr <= 0 Then
                rtbIDDelay.Text = 1
            Else
                ' Snaps the text to the nearest whole count in 31.25 ms steps: 3 counts show as
                ' Int(93.75) = 93, and 1000 ms stays 1000.
                rtbIDDelay.Text = Int(((Delayr * 1000 / 32)))
            End If
        End If
        rtbIDDelay.SelectionAlignment = HorizontalAlignment.Center
        If Delayr <= 0 Then Exit Sub

    End Sub


    Private Sub rtbIDDuration_Enter(sender As System.Object, e As System.EventArgs) Handles rtbIDDuration.Enter
        OldValue = rtbIDDuration.Text
        rtbIDDuration.Focus()
        rtbIDDuration.SelectAll()
    End Sub

    Private Sub rtbIDDuration_KeyPress(sender As System.Object, e As System.Windows.Forms.KeyPressEventArgs) Handles rtbIDDuration.KeyPress
        If InStr("0123456789", e.KeyChar) > 0 Then
            'save the digit
        ElseIf e.KeyChar = vbBack Then
            'it is a back space
        ElseIf e.KeyChar = ChrW(27) Then
            'it is the Esc key
            e.KeyChar = ChrW(0)
            rtbIDDuration.Text = OldValue
        ElseIf e.KeyChar = vbCr Then
            'it is the Return key
            e.KeyChar = ChrW(0)
            rtbIDDuration_Leave(sender, New System.EventArgs)
        Else
            'all other characters are ignored
            e.KeyChar = ChrW(0)
        End If

    End Sub
    Private Sub rtbIDDuration_Leave(sender As System.Object, e As System.EventArgs) Handles rtbIDDuration.Leave

        Dim Duration As Integer

        If Not CompareMinMax(rtbIDDuration) Then
            rtbIDDuration.Text = OldValue
            rtbIDDuration.Focus()
            rtbIDDuration.Select(0, rtbIDDuration.Text.Length)
        Else
            ' Uses the same 1/32-second conversion and limits as rtbIDDelay_Leave: 250 ms gives 8
            ' counts and stays 250, while 40 ms gives 1.28, which rounds to 1 and is shown as 31.
            Duration = Math.Round(rtbIDDuration.Text / 1000 * 32)
            If Duration > 255 Then
                rtbIDDuration.Text = "8000"
            ElseIf Duration <= 0 Then
                rtbIDDuration.Text = 1
            Else
                rtbIDDuration.Text = Int(((Duration * 1000 / 32)))
            End If
        End If
        rtbIDDuration.SelectionAlignment = HorizontalAlignment.Center
        If Duration <= 0 Then Exit Sub

    End Sub


    ''' <summary>
    ''' The customer ID accepts any character; only Esc (restore OldValue and reselect) and Return
    ''' (swallowed) are handled.
    ''' </summary>
    Private Sub rtbCustID_KeyPress(ByVal sender As Object, ByVal e As System.Windows.Forms.KeyPressEventArgs) Handles rtbCustID.KeyPress

        If e.KeyChar = ChrW(27) Then
            'it is the Esc key
            e.KeyChar = ChrW(0)
            rtbCustID.Text = OldValue
            rtbCustID.SelectAll()
        ElseIf e.KeyChar = vbCr Then
            'it is the Return key
            e.KeyChar = ChrW(0)
        Else
        End If
    End Sub

    Private Sub rtbCustID_Enter(ByVal sender As Object, ByVal e As System.EventArgs) Handles rtbCustID.Enter
        OldValue = rtbCustID.Text
    End Sub
    Private Sub rtbCustID_Leave(ByVal sender As Object, ByVal e As System.EventArgs) Handles rtbCustID.Leave
        ' Clearing OldValue on leave means a later Esc in another box restores an empty string
        ' unless that box's own Enter handler stored a new value.
        OldValue = ""
    End Sub

    Private Sub rtbHyst1_Enter(sender As System.Object, e As System.EventArgs) Handles rtbHyst1.Enter
        OldValue = rtbHyst1.Text
    End Sub

    Private Sub rtbHyst1_KeyPress(sender As System.Object, e As System.Windows.Forms.KeyPressEventArgs) Handles rtbHyst1.KeyPress

        ' Unlike the integer boxes, hysteresis also accepts a decimal point.
        If InStr("0123456789.", e.KeyChar) > 0 Then
            'save the digit
        ElseIf e.KeyChar = vbBack Then
            'it is a back space
        ElseIf e.KeyChar = ChrW(27) Then
            'it is the Esc key
            e.KeyChar = ChrW(0)
            rtbHyst1.Text = OldValue
            rtbHyst1.SelectionAlignment = HorizontalAlignment.Center
        ElseIf e.KeyChar = vbCr Then
            'it is the Return key
            e.KeyChar = ChrW(0)
            ' Return validates in place with CompareMinMax and reverts to OldValue on failure;
            ' focus stays in the box.
            If Not (CompareMinMax(rtbHyst1)) Then
                rtbHyst1.Text = OldValue
                rtbHyst1.SelectionAlignment = HorizontalAlignment.Center
            End If
        Else
            'all other characters are ignored
            e.KeyChar = ChrW(0)
        End If

    End Sub
    Private Sub rtbHyst1_Leave(sender As System.Object, e As System.EventArgs) Handles rtbHyst1.Leave

        ' Leaving runs the same range check, so an out-of-range value is never kept when focus
        ' moves away.
        If Not (CompareMinMax(rtbHyst1)) Then
            rtbHyst1.Text = OldValue
            rtbHyst1.SelectionAlignment = HorizontalAlignment.Center
        End If

    End Sub


    Private Sub rbDTMF1_Click(sender As System.Object, e As System.EventArgs) Handles rbDTMF1.Click
        ' DTMF and Selcall entry boxes are swapped: the chosen pair is shown and enabled, and the
        ' other pair is hidden and disabled.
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
    End Sub

    Private Sub rbSelcall1_Click(sender As System.Object, e As System.EventArgs) Handles rbSelcall1.Click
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
    End Sub
    Private Sub rbANINone1_Click(sender As System.Object, e As System.EventArgs) Handles rbANINone1.Click
        ' Choosing None only disables the entry boxes and leaves whichever pair is already visible
        ' on screen.
        rtbSelcall_1op.Enabled = False
        rtbSelcall_1cl.Enabled = False
        rtbDTMF_1op.Enabled = False
        rtbDTMF_1cl.Enabled = False
    End Sub


    Private Sub rbDTMF1_2_Click(sender As System.Object, e As System.EventArgs) Handles rbDTMF1_2.Click
        ' This layout uses one panel per signalling mode; exactly one of the three panels is left
        ' visible, and the entry box in it gets focus.
        pnlANINone1_2.Visible = False
        pnllSelcall_1cl_2.Visible = False
        pnlDTMF_1cl_2.Visible = True
        rtbDTMF_1cl_2.Focus()
    End Sub

    Private Sub rbSelcall1_2_Click(sender As System.Object, e As System.EventArgs) Handles rbSelcall1_2.Click
        pnlANINone1_2.Visible = False
        pnllSelcall_1cl_2.Visible = True
        pnlDTMF_1cl_2.Visible = False
        rtbSelcall_1cl_2.Focus()
    End Sub
    Private Sub rbANINone1_2_Click(sender As System.Object, e As System.EventArgs) Handles rbANINone1_2.Click
        pnlANINone1_2.Visible = True
        pnllSelcall_1cl_2.Visible = False
        pnlDTMF_1cl_2.Visible = False
    End Sub
    Private Sub rbDTMF_ESC_Click(sender As System.Object, e As System.EventArgs) Handles rbDTMF_ESC.Click
        pnlANINoneESC.Visible = False
        pnllSelcall_ESC.Visible = False
        pnlDTMF_ESC.Visible = True
        rtbDTMF_ESC.Focus()
    End Sub
    Private Sub rbSelcall_ESC_Click(sender As System.Object, e As System.EventArgs) Handles rbSelcall_ESC.Click
        pnlANINoneESC.Visible = False
        pnllSelcall_ESC.Visible = True
        pnlDTMF_ESC.Visible = False
        rtbSelcall_ESC.Focus()
    End Sub
    Private Sub rbANINoneESC_Click(sender As System.Object, e As System.EventArgs) Handles rbANINoneESC.Click
        pnlANINoneESC.Visible = True
        pnllSelcall_ESC.Visible = False
        pnlDTMF_ESC.Visible = False
    End Sub

    ''' <summary>
    ''' Wired to the Enter event of both the radio button and the DTMF text box, so focusing the
    ''' text box also runs this layout and focus call.
    ''' </summary>
    Private Sub rbDTMFPower_Enter(sender As System.Object, e As System.EventArgs) Handles rbDTMFPower.Enter, rtbDTMF_Power.Enter
        rtbSelcall_Power.Visible = False
        lblSelcall_Power.Visible = False
        rtbSelcall_Power.Enabled = False
        rtbDTMF_Power.Enabled = True
        rtbDTMF_Power.Visible = True
        lblDTMF_Power.Visible = True
        rtbDTMF_Power.Focus()
    End Sub

    Private Sub rbSelcallPower_Enter(sender As System.Object, e As System.EventArgs) Handles rbSelcallPower.Enter
        ' Runs on Enter rather than Click, so tabbing onto the Selcall option also switches the
        ' layout.
        rtbDTMF_Power.Enabled = False
        rtbDTMF_Power.Visible = False
        lblDTMF_Power.Visible = False
        rtbSelcall_Power.Visible = True
        lblSelcall_Power.Visible = True
        rtbSelcall_Power.Enabled = True
        rtbSelcall_Power.Focus()
    End Sub

    Private Sub rbANINonePower_Click(sender As System.Object, e As System.EventArgs) Handles rbANINonePower.Click
        ' As with the other None options, this only disables the boxes and does not hide them.
        rtbSelcall_Power.Enabled = False
        rtbDTMF_Power.Enabled = False
    End Sub

    Private Sub cmdPlayLoBat_Click(sender As System.Object, e As System.EventArgs) Handles cmdPlayLoBat.Click
        'Load a command in the buffer

        If chkLBFAFB.Checked = False Then
            ' The warning does not stop playback: the message command is sent whether or not the
            ' alarm is enabled.
            MsgBox("The ""Low battery fail alarm enable"" must be checked on the main form to enable the message.", MsgBoxStyle.OkOnly, "Warning")
        End If
        Me.Refresh()
        ' Byte 2 selects the message (hex "8" is 8 here, "9" is 9 in the power-fail handler) and
        ' byte 0 holds the play command; the read that follows the write takes the radio's reply.
        usboutBuf(2) = Convert.ToInt32("8", 16)
        usboutBuf(0) = cmd_Play_Msg
        Call DoUSBWrite()
        Call DoUSBRead()
    End Sub

    Private Sub cmdPlayPwrFail_Click(sender As System.Object, e As System.EventArgs) Handles cmdPlayPwrFail.Click
        If chkEPFAFB.Checked = False Then
            MsgBox("The ""External power fail alarm enable"" must be checked on the main form to enable the message.", MsgBoxStyle.OkOnly, "Warning")
        End If
        Me.Refresh()
        usboutBuf(2) = Convert.ToInt32("9", 16)
        usboutBuf(0) = cmd_Play_Msg
        Call DoUSBWrite()
        Call DoUSBRead()
    End Sub

    Private Sub cmdPlayLoBat_2_Click(sender As System.Object, e As System.EventArgs) Handles cmdPlayLoBat_2.Click
        ' The second-layout buttons send the same message numbers without checking the
        ' alarm-enable boxes.
        Me.Refresh()
        usboutBuf(2) = Convert.ToInt32("8", 16)
        usboutBuf(0) = cmd_Play_Msg
        Call DoUSBWrite()
        Call DoUSBRead()
    End Sub

    Private Sub cmdPlayPwrFail_2_Click(sender As System.Object, e As System.EventArgs) Handles cmdPlayPwrFail_2.Click
        Me.Refresh()
        usboutBuf(2) = Convert.ToInt32("9", 16)
        usboutBuf(0) = cmd_Play_Msg
        Call DoUSBWrite()
        Call DoUSBRead()
    End Sub

End Class
