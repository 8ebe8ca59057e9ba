' Sets the hover help text for this form's controls through the shared ToolTip1 component, all
' inside one method. It first gives generic text to transmit, message, input, tone and timing
' controls. It then replaces some of those texts based on global model flags: table-only frequency
' wording for the MURS or limited programmer case, and relabelled Open/Closed texts for the RQA
' model or for a receiver with the keyfob option checked. A later SetToolTip on the same control
' replaces the earlier text, so the override blocks must stay after the defaults. The keyfob
' labels depend on ChanIndex and the checkbox state at the moment of the call.
Imports SimpleUSB


Partial Public Class frmMain
    Inherits Form

    ''' <summary>
    ''' Fills ToolTip1 in two stages: generic texts, then model-specific replacements keyed on
    ''' Common_Globals and Full_Globals flags, ChanIndex and rbKeyfob1. Each SetToolTip call keeps
    ''' one caption per control, and the last call for a control wins. Calling this again is
    ''' harmless: it rewrites the same captions and applies the current flags. Labels set by the
    ''' keyfob branch only follow a new ChanIndex or checkbox state after another call.
    ''' </summary>
    Private Sub Load_Tool_Tips()

        'Tool Tips
        ToolTip1.SetToolTip(Me.chkShortAlertTone1_2, "When programmed for TX Alert Tone, the radio will transmit a short alert tone before each transmission.")
        ' The local msg is reused as a scratch caption for the next few controls. Each assignment
        ' must come before the SetToolTip that reads it, because every call receives whatever msg
        ' holds at that moment. The vbCrLf breaks keep long tooltips to readable line widths.
        Dim msg As String = "If the radio is programmed for Escalate operation, enable this feature to transmit the" & vbCrLf & "escalated message on a 2nd Escalate Channel frequency. Radio will transmit the" & vbCrLf & "escalated message on both the normal radio frequency and on the 2nd Escalate Channel frequency."
        ToolTip1.SetToolTip(Me.chkEscalateEn, msg)
        msg = "Sets the wait time between repeated messages once escalation has been reached."
        ToolTip1.SetToolTip(Me.cmbTimeBetweenMsgESC, msg)
        ' Both wideband checkboxes get the same text. It is reassigned to msg here and again
        ' below, so each SetToolTip reads an identical caption.
        msg = "Optimizes the unit for wideband (25 kHz Bandwidth, +/-5 kHz deviation operation.)"
        ToolTip1.SetToolTip(Me.chkWidebandINPUT_2, msg)
        msg = "Optimizes the unit for wideband (25 kHz Bandwidth, +/-5 kHz deviation operation.)"
        ToolTip1.SetToolTip(Me.chkWidebandINPUT_3, msg)
        ' The caption is set on the same radio button twice. The second call only repeats the
        ' first, so the displayed text is the same either way.
        msg = "No ANI will be transmitted"
        ToolTip1.SetToolTip(Me.rbANINone1_2, msg)
        ToolTip1.SetToolTip(Me.rbANINone1_2, msg)
        ' The high and low alert tone buttons differ only in the words "high" and "low". msg is
        ' overwritten between them, so each button gets its own level.
        msg = "When programmed for TX Alert Tone, the radio will transmit an Alert Tone at a" & vbCrLf & "high level at the beginning of each transmission."
        ToolTip1.SetToolTip(Me.rbAlertToneHigh_2, msg)
        msg = "When programmed for TX Alert Tone, the radio will transmit an Alert Tone at a" & vbCrLf & "low level at the beginning of each transmission."
        ToolTip1.SetToolTip(Me.rbAlertToneLow_2, msg)
        msg = "Allows field programming as described in the manual. If not selected, programming must be done" & vbCrLf & "via the programmer."
        ToolTip1.SetToolTip(Me.chkPTTProgEn, msg)
        ' From here on, captions are passed as literals rather than through msg, so these calls do
        ' not depend on msg's current value.
        ToolTip1.SetToolTip(Me.cmbEscMsgOn, "Sets the schedule when the Escalate message will be transmitted.")

        ToolTip1.SetToolTip(Me.cmdPlayPwrFail_2, "Click to Play the Escalate message.")
        ToolTip1.SetToolTip(Me.cmdRecPwrFail_2, "Click to Record the Escalate message.")
        ToolTip1.SetToolTip(Me.rtbCustID, "Allows customer name, ID number or unit ID number to be stored in radio memory")
        ' ChrW(8230) appends a horizontal ellipsis so the example reads as open-ended. Its first
        ' four characters match the read example below, 0002. The rest is the data to write at
        ' that location, per the caption.
        ToolTip1.SetToolTip(Me.rbWriteEE, "In the text box, enter the location to be written to. The data to be written." & vbCrLf & "Followed with Carriage Return . (ex. 000200010203" & ChrW(8230) & ")")
        ToolTip1.SetToolTip(Me.rbReadEE, "Enter the location to be read. (ex. 0002)")
        ' The caption tells the user that changing the input count changes the time allotted to
        ' each input, and that recorded input messages must then be re-recorded. With two inputs,
        ' each gets 12 seconds.
        ToolTip1.SetToolTip(Me.cmbNumInp, "By changing this, the allotted time for each input is changed. If two inputs are" & vbCrLf & "selected, the allotted time for each input is 12 seconds. " & _
                            "WARNING, If this is" & vbCrLf & "changed, any recorded input messages will have to be re-recorded.")
        ' The four single/both checkboxes share one warning caption. This repeats the re-record
        ' warning because the time split for each input depends on this setting.
        ToolTip1.SetToolTip(Me.chkSing_Both_1, "By changing this, the allotted time for the input message is changed. If single is" & vbCrLf & _
                            "selected, the entire time allotted for this input will be used for one message." & vbCrLf & "WARNING, If this is changed, any recorded input messages will have to be re-recorded.")
        ToolTip1.SetToolTip(Me.chkSing_Both_2, "By changing this, the allotted time for the input message is changed. If single is" & vbCrLf & _
                            "selected, the entire time allotted for this input will be used for one message." & vbCrLf & "WARNING, If this is changed, any recorded input messages will have to be re-recorded.")
        ToolTip1.SetToolTip(Me.chkSing_Both_3, "By changing this, the allotted time for the input message is changed. If single is" & vbCrLf & _
                            "selected, the entire time allotted for this input will be used for one message." & vbCrLf & "WARNING, If this is changed, any recorded input messages will have to be re-recorded.")
        ToolTip1.SetToolTip(Me.chkSing_Both_4, "By changing this, the allotted time for the input message is changed. If single is" & vbCrLf & _
                            "selected, the entire time allotted for this input will be used for one message." & vbCrLf & "WARNING, If this is changed, any recorded input messages will have to be re-recorded.")

        ToolTip1.SetToolTip(Me.chkSupressMsg, "When selected the radio will transmit the input conditions on power up.")
        ' The caption says the enabled Power Fail and Low Battery messages are appended to every
        ' input message, and are also sent at their own scheduled time.
        ToolTip1.SetToolTip(Me.cmbAppPwrBattMsg, "When selected the Power Fail and Low Battery messages, if enabled, will be appended" & vbCrLf & _
                            "to the end of any input messages as well as being transmitted at its scheduled time. ")
        ' chkEPFAFB receives two captions in a row. Because the second call replaces the first,
        ' the escalate wording set next is the one the user sees.
        ToolTip1.SetToolTip(Me.chkEPFAFB, "When selected the radio will transmit the External Power Fail message when the power" & vbCrLf & _
                            "voltage drops below the Power Fail limit.")
        ToolTip1.SetToolTip(Me.chkEPFAFB, "When selected, the radio will transmit the escalate message on the Second Escalate frequency.")

        ' The caption is the same for the main and _2 Low Battery checkboxes, so they describe the
        ' same condition on both layouts.
        ToolTip1.SetToolTip(Me.chkLBFAFB, "When selected the radio will transmit the Low Battery message when the battery" & vbCrLf & _
                            "voltage drops below the low battery limit.")
        ToolTip1.SetToolTip(Me.chkLBFAFB_2, "When selected the radio will transmit the Low Battery message when the battery" & vbCrLf & _
                            "voltage drops below the low battery limit.")
        ToolTip1.SetToolTip(Me.chkEnLocMsg, "When selected the radio will transmit the location message at the beginning of each message.")

        ' Both power-save radio buttons share one caption. The chosen interval, 250 ms or 1 s,
        ' also sets the transmit delay limits described further down.
        ToolTip1.SetToolTip(Me.rbPS250ms, "The radio comes out of power save this often to check the inputs for changes.")
        ToolTip1.SetToolTip(Me.rbPS1s, "The radio comes out of power save this often to check the inputs for changes.")
        ToolTip1.SetToolTip(Me.chkPressNHoldRes, "When selected the radio will reset under the reset conditions")
        ToolTip1.SetToolTip(Me.chkPressNHoldRes_2, "When selected the radio will reset under the reset conditions")
        ' The caption points the user to double-clicking a grid row to edit an input or the power
        ' options.
        ToolTip1.SetToolTip(Me.DataGridView1, "Double Clicking on one of the inputs or on the power options will allow editing of information.")

        ' These captions are defaults. The MURS and limited-programmer branches near the end
        ' replace them with table-only wording for four of these combos. cmbTxFrqTable1_3 is not
        ' in that list and keeps this text.
        ToolTip1.SetToolTip(Me.cmbTxFrqTable1, "Select transmit frequency from a table.")
        ToolTip1.SetToolTip(Me.cmbTxFrqTable1_2, "Select transmit frequency from a table.")
        ToolTip1.SetToolTip(Me.cmbTxFrqTable1_3, "Select transmit frequency from a table.")
        ToolTip1.SetToolTip(Me.cmbTxFrqTablePwr, "Select transmit frequency from a table.")

        ' The same privacy-code caption is applied to the channel variants _2 and _3 and to the
        ' power variant, so all four look alike to the user.
        ToolTip1.SetToolTip(Me.cmbTxScc1, "Select a CTCSS tone or DQC code for transmit. These are privacy codes. They help" & vbCrLf & "screen out unwanted channel chatter.")
        ToolTip1.SetToolTip(Me.cmbTxScc1_2, "Select a CTCSS tone or DQC code for transmit. These are privacy codes. They help" & vbCrLf & "screen out unwanted channel chatter.")
        ToolTip1.SetToolTip(Me.cmbTxScc1_3, "Select a CTCSS tone or DQC code for transmit. These are privacy codes. They help" & vbCrLf & "screen out unwanted channel chatter.")
        ToolTip1.SetToolTip(Me.cmbTxSccPwr, "Select a CTCSS tone or DQC code for transmit. These are privacy codes. They help" & vbCrLf & "screen out unwanted channel chatter.")

        ToolTip1.SetToolTip(Me.chkQCEncodePol1, "Polarity inversion may be needed for transmitted signal to properly decode on some radios.")
        ToolTip1.SetToolTip(Me.chkQCEncodePol1_2, "Polarity inversion may be needed for transmitted signal to properly decode on some radios.")
        ToolTip1.SetToolTip(Me.chkQCEncodePol1_3, "Polarity inversion may be needed for transmitted signal to properly decode on some radios.")
        ToolTip1.SetToolTip(Me.chkQCEncodePolPwr, "Polarity inversion may be needed for transmitted signal to properly decode on some radios.")

        ' The companding warning is set on the first channel and the power channel. It says both
        ' ends of the link must match, or audio will be distorted or noisy.
        ToolTip1.SetToolTip(Me.chkCompand1, "A noise reduction feature used in radio systems. Before selecting this box make sure the" & vbCrLf & _
                            "radio(s) in the system are also using the companding feature. Distorted and/or noisy audio" & vbCrLf & _
                            "will result if one radio has companding and the other radio does not.")
        ToolTip1.SetToolTip(Me.chkCompandPwr, "A noise reduction feature used in radio systems. Before selecting this box make sure the" & vbCrLf & _
                            "radio(s) in the system are also using the companding feature. Distorted and/or noisy audio" & vbCrLf & _
                            "will result if one radio has companding and the other radio does not.")

        ' These edit-box captions are defaults. The model branches at the end replace rtbTxFreq1
        ' and rtbTxFreqPwr when custom frequencies are not allowed.
        ToolTip1.SetToolTip(Me.rtbTxFreq1, "Edit the transmit frequency")
        ToolTip1.SetToolTip(Me.rtbTxFreq1_2, "Edit the transmit frequency")
        ToolTip1.SetToolTip(Me.rtbTxFreq1_3, "Edit the transmit frequency")
        ToolTip1.SetToolTip(Me.rtbTxFreqPwr, "Edit the transmit frequency")


        ' rbSelcall1_2 is set twice in this group. The later escalate-channel caption replaces the
        ' generic one, so that text is what shows on it.
        ToolTip1.SetToolTip(Me.rbSelcall1, "The radio will transmit the programmed Selcall ID code(s) at the beginning of each" & vbCrLf & _
                            "transmission for this input condition.")
        ToolTip1.SetToolTip(Me.rbSelcall1_2, "The radio will transmit the programmed Selcall ID code(s) at the beginning of each" & vbCrLf & _
                            "transmission for this input condition.")
        ToolTip1.SetToolTip(Me.rbSelcall1_2, "Once escalation has been reached, the radio will transmit the programmed Selcall code" & vbCrLf & _
                            "at the beginning of each 2nd Escalate Channel transmission.")


        ToolTip1.SetToolTip(Me.rbSelcallPower, "The radio will transmit the programmed Selcall ID code(s) at the beginning of each" & vbCrLf & _
                            "transmission for this input condition.")

        ' Selcall fields take digits 0 to 9, sent as a 3 to 7 code sequence at the start of each
        ' transmission. rtbSelcall_ESC gets this same caption here and again a few calls below.
        ToolTip1.SetToolTip(Me.rtbSelcall_1cl_2, "When this field is filled in with ID codes (0-9) the sequence of 3 to 7 codes will be" & vbCrLf & _
                            "sent at the beginning of each transmission.")

        ToolTip1.SetToolTip(Me.rtbSelcall_ESC, "When this field is filled in with ID codes (0-9) the sequence of 3 to 7 codes will be" & vbCrLf & _
                            "sent at the beginning of each transmission.")

        ' DTMF fields accept 0 to 9, # and *, and A to D. These escalate and _2 fields state 3 to
        ' 9 codes, while the fields set further down state up to 9.
        ToolTip1.SetToolTip(Me.rtbDTMF_1cl_2, "When this field is filled in with DTMF codes (0-9,#,*,A,B,C,D) the sequence of 3 to 9 codes" & vbCrLf & _
                            "will be sent at the beginning of each transmission for this input condition.")

        ToolTip1.SetToolTip(Me.rtbDTMF_ESC, "When this field is filled in with DTMF codes (0-9,#,*,A,B,C,D) the sequence of 3 to 9 codes" & vbCrLf & _
                            "will be sent at the beginning of each transmission for this input condition.")
        ToolTip1.SetToolTip(Me.rtbSelcall_1op, "When this field is filled in with ID codes (0-9) the sequence of 3 to 7 codes will be" & vbCrLf & _
                            "sent at the beginning of each transmission.")

        ToolTip1.SetToolTip(Me.rtbSelcall_1cl, "When this field is filled in with ID codes (0-9) the sequence of 3 to 7 codes will be" & vbCrLf & _
                            "sent at the beginning of each transmission.")

        ToolTip1.SetToolTip(Me.rtbSelcall_ESC, "When this field is filled in with ID codes (0-9) the sequence of 3 to 7 codes will be" & vbCrLf & _
                            "sent at the beginning of each transmission.")

        ToolTip1.SetToolTip(Me.rtbSelcall_Power, "When this field is filled in with ID codes (0-9) the sequence of 3 to 7 codes will be" & vbCrLf & _
                            "sent at the beginning of each transmission.")


        ' The DTMF radio buttons mirror the Selcall ones. The escalate button gets wording tied to
        ' the 2nd Escalate Channel instead of the input condition.
        ToolTip1.SetToolTip(Me.rbDTMF1, "The radio will transmit the programmed DTMF code(s) at the beginning of each" & vbCrLf & _
                            "transmission for this input condition.")
        ToolTip1.SetToolTip(Me.rbDTMF1_2, "The radio will transmit the programmed DTMF code(s) at the beginning of each" & vbCrLf & _
                            "transmission for this input condition.")
        ToolTip1.SetToolTip(Me.rbDTMF_ESC, "Once escalation has been reached, the radio will transmit the programmed DTMF" & vbCrLf & _
                            "code at the beginning of each 2nd Escalate Channel transmission.")

        ToolTip1.SetToolTip(Me.rbDTMFPower, "The radio will transmit the programmed DTMF code(s) at the beginning of each" & vbCrLf & _
                            "transmission for this input condition.")

        ToolTip1.SetToolTip(Me.rtbDTMF_1op, "When this field is filled in with DTMF codes (0-9,#,*,A,B,C,D) the sequence of up to 9 codes" & vbCrLf & _
                            "will be sent at the beginning of each transmission for this input condition.")

        ToolTip1.SetToolTip(Me.rtbDTMF_1cl, "When this field is filled in with DTMF codes (0-9,#,*,A,B,C,D) the sequence of up to 9 codes" & vbCrLf & _
                            "will be sent at the beginning of each transmission for this input condition.")

        ToolTip1.SetToolTip(Me.rtbDTMF_Power, "When this field is filled in with DTMF codes (0-9,#,*,A,B,C,D) the sequence of up to 9 codes" & vbCrLf & _
                            "will be sent at the beginning of each transmission for this input condition.")


        ' The three TX alert tone checkboxes share one caption, covering the first channel, its _2
        ' variant and the power channel.
        ToolTip1.SetToolTip(Me.chkTXAlertTone1, "When selected the radio will transmit an alert tone before each transmission.")
        ToolTip1.SetToolTip(Me.chkTXAlertTone1_2, "When selected the radio will transmit an alert tone before each transmission.")
        ToolTip1.SetToolTip(Me.chkTXAlertTonePwr, "When selected the radio will transmit an alert tone before each transmission.")

        ' The extra parentheses turn the argument into an expression. SetToolTip takes the control
        ' by value, so the same control reference arrives and nothing changes.
        ToolTip1.SetToolTip((Me.rbContactClo1), "Is selected when a switch closure is connected to the input.")
        ' Per the two captions, Analog and Terminated Alarm read the same setpoints with opposite
        ' zones. Take a low setpoint of 1 and a high setpoint of 4. A reading of 5 sends the Open
        ' message under Analog but the Closed message under Terminated Alarm. A reading of 2.5
        ' sends Open under Terminated Alarm.
        ToolTip1.SetToolTip((Me.rbAnalog1), "With Analog Input selected, voltages above the High Analog Setpoint cause the Input" & vbCrLf & _
                            "Open message to transmit. Voltages below the Low Analog Setpoint cause the Input" & vbCrLf & _
                            "Closed message to transmit. ")
        ToolTip1.SetToolTip((Me.rbTermAlm1), "With Terminated Alarm Input selected, voltages above the High Analog Setpoint or below" & vbCrLf & _
                            "the Low Analog Setpoint cause the Input Closed message to transmit. Voltages between the" & vbCrLf & _
                            "High Analog Setpoint and the Low Analog Setpoint cause the Input Open message to transmit.")
        ToolTip1.SetToolTip((Me.rtbHiAnaSetPt1), "The High Analog Setpoint is used when Analog Input or Terminated Alarm Input is selected." & vbCrLf & _
                            "The High Analog Setpoint has no effect when the input is set for Contact Closure.")
        ToolTip1.SetToolTip(Me.rtbLoAnaSetPt1, "The Low Analog Setpoint is used when Analog Input or Terminated Alarm Input is selected." & vbCrLf & _
                            "The Low Analog Setpoint has no effect when the input is set for Contact Closure.")
        ' The doubled quotes produce literal quote marks around no alarm. As the caption describes
        ' it, with an upper level of 4, a lower level of 1 and a hysteresis of 0.5, leaving the no
        ' alarm state uses 3.5 and 1.5 as the thresholds.
        ToolTip1.SetToolTip(Me.rtbHyst1, "In transitioning out of the ""no alarm"" state, the hysteresis value is added to the lower" & vbCrLf & _
                            "level or subtracted from the upper level. The hysteresis value has no effect when the input" & vbCrLf & _
                            "is set for Contact Closure.")
        ' Latch captions are set for both the radio-button and checkbox forms. The keyfob branch
        ' later replaces only the checkbox captions with keyfob numbers.
        ToolTip1.SetToolTip(Me.rbLatchNone1, "When selected, the Input will be not latched.")
        ToolTip1.SetToolTip(Me.rbLatchOpen1, "When selected, the Input will be latched in the Open State.")
        ToolTip1.SetToolTip(Me.rbLatchClosed1, "When selected, the Input will be latched in the Closed State.")

        ToolTip1.SetToolTip(Me.chkLatchOpen1, "When selected, the Input will be latched in the Open State.")
        ToolTip1.SetToolTip(Me.chkLatchClosed1, "When selected, the Input will be latched in the Closed State.")

        ' All five repeat-phrase combos share a 1 to 9 range caption, covering open, closed and
        ' power, with and without the _2 suffix.
        ToolTip1.SetToolTip(Me.cmbRepeatPhraseOP1, "The recorded message will play from 1 to 9 times on each Quick Talk radio transmission.")
        ToolTip1.SetToolTip(Me.cmbRepeatPhraseOP1_2, "The recorded message will play from 1 to 9 times on each Quick Talk radio transmission.")
        ToolTip1.SetToolTip(Me.cmbRepeatPhraseCL1, "The recorded message will play from 1 to 9 times on each Quick Talk radio transmission.")
        ToolTip1.SetToolTip(Me.cmbRepeatPhraseCL1_2, "The recorded message will play from 1 to 9 times on each Quick Talk radio transmission.")

        ToolTip1.SetToolTip(Me.cmbRepeatPhrasePwr, "The recorded message will play from 1 to 9 times on each Quick Talk radio transmission.")


        ' Time-between and repeat-count captions go on each message type's combo. Together they
        ' describe how often and how many times a message is re-sent.
        ToolTip1.SetToolTip(Me.cmbTimeBetweenMsgOP1, "Sets the amount of wait time between repeated transmissions.")
        ToolTip1.SetToolTip(Me.cmbTimeBetweenMsgCL1, "Sets the amount of wait time between repeated transmissions.")
        ToolTip1.SetToolTip(Me.cmbTimeBetweenMsgCL1_2, "Sets the amount of wait time between repeated transmissions.")
        ToolTip1.SetToolTip(Me.cmbTimeBetweenMsgPwr, "Sets the amount of wait time between repeated transmissions.")
        ToolTip1.SetToolTip(Me.cmbRepeatMsgOP1, "Sets the number of times the message will be transmitted at the scheduled intervals.")
        ToolTip1.SetToolTip(Me.cmbRepeatMsgCL1, "Sets the number of times the message will be transmitted at the scheduled intervals.")
        ToolTip1.SetToolTip(Me.cmbRepeatMsgCL1_2, "Sets the number of times the message will be transmitted at the scheduled intervals.")

        ' Play and record buttons for the Low Battery, Location and Power Fail messages are paired
        ' with caption boxes. Those boxes show each message's allotted time and recorded state.
        ToolTip1.SetToolTip(Me.cmdPlayLoBat, "Click to Play the Low Battery message.")
        ToolTip1.SetToolTip(Me.cmdPlayLoBat_2, "Click to Play the Low Battery message.")
        ToolTip1.SetToolTip(Me.cmdPlayLoc1, "Click to Play the Location message.")
        ToolTip1.SetToolTip(Me.cmdPlayPwrFail, "Click to Play the Power Fail message.")
        ToolTip1.SetToolTip(Me.cmdRecLoBat, "Click to Record the Low Battery message.")
        ToolTip1.SetToolTip(Me.cmdRecLoBat_2, "Click to Record the Low Battery message.")
        ToolTip1.SetToolTip(Me.cmdRecLoc1, "Click to Record the Location message.")
        ToolTip1.SetToolTip(Me.cmdRecPwrFail, "Click to Record the Power Fail message.")
        ToolTip1.SetToolTip(Me.rtb_LoBat_Time, "This is the allotted time for the Low Battery voice message")
        ToolTip1.SetToolTip(Me.rtb_PwrFail_Time, "This is the allotted time for the Power Fail voice message")
        ToolTip1.SetToolTip(Me.rtb_Loc_Time, "This is the allotted time for the Location voice message")

        '******************ID CODE Tones*********************

        ToolTip1.SetToolTip(Me.rtbIDCode0, "Enter a Selcall frequency between 450 and 2110 Hz.")
        ' All eleven Selcall tone fields, digits 0 to 9 plus E, share one range caption of 450 to
        ' 2110 Hz.
        ToolTip1.SetToolTip(Me.rtbIDCode1, "Enter a Selcall frequency between 450 and 2110 Hz.")
        ToolTip1.SetToolTip(Me.rtbIDCode2, "Enter a Selcall frequency between 450 and 2110 Hz.")
        ToolTip1.SetToolTip(Me.rtbIDCode3, "Enter a Selcall frequency between 450 and 2110 Hz.")
        ToolTip1.SetToolTip(Me.rtbIDCode4, "Enter a Selcall frequency between 450 and 2110 Hz.")
        ToolTip1.SetToolTip(Me.rtbIDCode5, "Enter a Selcall frequency between 450 and 2110 Hz.")
        ToolTip1.SetToolTip(Me.rtbIDCode6, "Enter a Selcall frequency between 450 and 2110 Hz.")
        ToolTip1.SetToolTip(Me.rtbIDCode7, "Enter a Selcall frequency between 450 and 2110 Hz.")
        ToolTip1.SetToolTip(Me.rtbIDCode8, "Enter a Selcall frequency between 450 and 2110 Hz.")
        ToolTip1.SetToolTip(Me.rtbIDCode9, "Enter a Selcall frequency between 450 and 2110 Hz.")
        ToolTip1.SetToolTip(Me.rtbIDCodeE, "Enter a Selcall frequency between 450 and 2110 Hz.")

        ' The Selcall delay and duration captions start at 1 ms. The DTMF timing captions below
        ' start at 0 ms. Both top out at 8000 ms.
        ToolTip1.SetToolTip(Me.rtbIDDelay, "Enter a start delay time between 1 and 8000 ms.")
        ToolTip1.SetToolTip(Me.rtbIDDuration, "Enter a Duration time between 1 and 8000 ms.")

        ToolTip1.SetToolTip(Me.rtbDtmfDel, "Enter a start delay time between 0 and 8000 ms.")
        ToolTip1.SetToolTip(Me.rtbDtmfOn, "Enter an on time between 0 and 8000 ms.")
        ToolTip1.SetToolTip(Me.rtbDtmfOff, "Enter an off time between 0 and 8000 ms.")

        ' The radio buttons get the same captions as the matching DTMF timing text boxes, so
        ' either control shows the same range.
        ToolTip1.SetToolTip(Me.rbDtmfDel, "Enter a start delay time between 0 and 8000 ms.")
        ToolTip1.SetToolTip(Me.rbDtmfOn, "Enter an on time between 0 and 8000 ms.")
        ToolTip1.SetToolTip(Me.rbDtmfOff, "Enter an off time between 0 and 8000 ms.")

        ' The doubled quotes show the button name in quote marks inside the caption.
        ToolTip1.SetToolTip(Me.cmdResetTune, "Clicking ""Reset Tuning"" will reset the radio to the saved factory settings.")

        ToolTip1.SetToolTip(Me.rtbMsgLoBatRec, "Low Battery Message recorded.")
        ToolTip1.SetToolTip(Me.rtbMsgPwrFailRec, "Power Fail Message recorded.")
        ToolTip1.SetToolTip(Me.rtbMsgLocRec, "Location Message recorded.")



        '***************************************************************************************
        '                              Onboard Input Channels
        '***************************************************************************************


        ToolTip1.SetToolTip(Me.cmdRecordOpen1, "Click to Record the Open message.")
        ' These Open/Closed captions are the defaults for input channel 1. The RQA branch renames
        ' them Reset/Assist, and the keyfob branch renames them KEYFOB numbers. Without either
        ' branch they stay as set here.
        ToolTip1.SetToolTip(Me.cmdRecordClosed1, "Click to Record the Closed message.")
        ToolTip1.SetToolTip(Me.cmdPlayOpen1, "Click to Play the Open message.")
        ToolTip1.SetToolTip(Me.cmdPlayClosed1, "Click to Play the Closed message.")
        ToolTip1.SetToolTip(Me.rtbMsgInp_1_Op_Rec, "Open Message recorded.")
        ToolTip1.SetToolTip(Me.rtbMsgInp_1_Cl_Rec, "Closed Message recorded.")
        ToolTip1.SetToolTip(Me.rtbOpen_Time1, "This is the allotted time for the Open voice message")
        ToolTip1.SetToolTip(Me.rtbClosed_Time1, "This is the allotted time for the Closed voice message")
        ToolTip1.SetToolTip(Me.cmbDebounceTimeOp1, "Specifies the Open Dwell Time or Holdoff Time.")
        ToolTip1.SetToolTip(Me.cmbDebounceTimeCl1, "Specifies the Closed Dwell Time or Holdoff Time.")
        ' The limits depend on the power-save check interval. At 250 ms, .25 to 5 s in .25 s steps
        ' gives 20 choices. At 1 s, 1 to 5 s in 1 s steps gives 5 choices. The _2 box gets the
        ' same caption.
        ToolTip1.SetToolTip(Me.rtbMsgDlyTX, "Sets the length of the delay before a message is transmitted. This Allows" & vbCrLf & _
            "time for the receiving radio to open squelch. With Inputs checked every 250ms," & vbCrLf & _
            "the limits are .25 to 5 SEC in .25 SEC intervals. With Inputs checked every" & vbCrLf & _
            "1 SEC, the limits are 1 to 5 SEC in 1 SEC intervals.")
        ToolTip1.SetToolTip(Me.rtbMsgDlyTX_2, "Sets the length of the delay before a message is transmitted. This Allows" & vbCrLf & _
            "time for the receiving radio to open squelch. With Inputs checked every 250ms," & vbCrLf & _
            "the limits are .25 to 5 SEC in .25 SEC intervals. With Inputs checked every" & vbCrLf & _
            "1 SEC, the limits are 1 to 5 SEC in 1 SEC intervals.")

        '*********************
        '       MURS only
        '*********************

        If Common_Globals.MURS Then
            ' MURS is tested first, so when both flags are set the MURS wording wins and the
            ' LiteProg branch is skipped. Only frequency controls are replaced; every other
            ' caption keeps its default.
            ToolTip1.SetToolTip(Me.rtbTxFreq1, "Select a transmit frequency from the Table. The MURS model you have cannot be programmed to ""custom"" frequencies.")
            ToolTip1.SetToolTip(Me.rtbTxFreqPwr, "Select a transmit frequency from the Table. The MURS model you have cannot be programmed to ""custom"" frequencies.")
            ToolTip1.SetToolTip(Me.cmbTxFrqTable1, "Select a transmit frequency from the Table. The MURS model you have cannot be programmed to ""custom"" frequencies.")
            ToolTip1.SetToolTip(Me.cmbTxFrqTable1_2, "Select a transmit frequency from the Table. The MURS model you have cannot be programmed to ""custom"" frequencies.")
            ToolTip1.SetToolTip(Me.cmbTxFrqTablePwr, "Select a transmit frequency from the Table. The MURS model you have cannot be programmed to ""custom"" frequencies.")
        ElseIf Full_Globals.LiteProg Then
            ' The limited programmer branch runs only when MURS is false. It replaces the same
            ' five frequency captions with wording about custom frequencies needing the full
            ' programmer.
            ToolTip1.SetToolTip(Me.rtbTxFreq1, "Select a transmit frequency from the Table. To program ""custom"" or non-table frequencies you will need to purchase the full access programmer. Call 800-555-0100")
            ToolTip1.SetToolTip(Me.rtbTxFreqPwr, "Select a transmit frequency from the Table. To program ""custom"" or non-table frequencies you will need to purchase the full access programmer. Call 800-555-0100")
            ToolTip1.SetToolTip(Me.cmbTxFrqTable1, "Select a transmit frequency from the Table. To program ""custom"" or non-table frequencies you will need to purchase the full access programmer # RQT-PCPS. Call 800-555-0100")
            ToolTip1.SetToolTip(Me.cmbTxFrqTable1_2, "Select a transmit frequency from the Table. To program ""custom"" or non-table frequencies you will need to purchase the full access programmer # RQT-PCPS. Call 800-555-0100")
            ToolTip1.SetToolTip(Me.cmbTxFrqTablePwr, "Select a transmit frequency from the Table. To program ""custom"" or non-table frequencies you will need to purchase the full access programmer # RQT-PCPS. Call 800-555-0100")
        End If

        ' The RQA flag is read once into a local before the branch that uses it.
        Dim bRQA As Boolean = Common_Globals.RQAmodel

        '***************************************************************************************
        '                                           RQA Only 
        '***************************************************************************************


        If bRQA Then

            ' The RQA branch relabels Open as Reset and Closed as Assist. This includes the _2
            ' record and play buttons that the onboard defaults did not cover, and it runs instead
            ' of the keyfob branch whenever bRQA is true.
            ToolTip1.SetToolTip(Me.cmdRecordOpen1, "Click to Record the Reset message.")
            ToolTip1.SetToolTip(Me.cmdRecordOpen1_2, "Click to Record the Reset message.")
            ToolTip1.SetToolTip(Me.cmdRecordClosed1, "Click to Record the Assist message.")
            ToolTip1.SetToolTip(Me.cmdRecordClosed1_2, "Click to Record the Assist message.")
            ToolTip1.SetToolTip(Me.cmdPlayOpen1, "Click to Play the Reset message.")
            ToolTip1.SetToolTip(Me.cmdPlayOpen1_2, "Click to Play the Reset message.")
            ToolTip1.SetToolTip(Me.cmdPlayClosed1, "Click to Play the Assist message.")
            ToolTip1.SetToolTip(Me.cmdPlayClosed1_2, "Click to Play the Assist message.")
            ToolTip1.SetToolTip(Me.rtbMsgInp_1_Op_Rec, "Reset Message recorded.")
            ToolTip1.SetToolTip(Me.rtbMsgInp_1_Cl_Rec, "Assist Message recorded.")
            ToolTip1.SetToolTip(Me.rtbOpen_Time1, "This is the allotted time for the Reset voice message")
            ToolTip1.SetToolTip(Me.rtbClosed_Time1, "This is the allotted time for the Assist voice message")
            ToolTip1.SetToolTip(Me.cmbDebounceTimeOp1, "Specifies the Reset Dwell Time or Holdoff Time.")
            ToolTip1.SetToolTip(Me.cmbDebounceTimeCl1, "Specifies the Assist Dwell Time or Holdoff Time.")
            ' The RQA delay caption drops the two power-save cases and states one range. Only
            ' rtbMsgDlyTX is replaced; rtbMsgDlyTX_2 keeps its default caption.
            ToolTip1.SetToolTip(Me.rtbMsgDlyTX, "Sets the length of the delay before a message is transmitted. This Allows" & vbCrLf & _
                "time for the receiving radio to open squelch. Limits are .25 to 5 SEC.")

        '***************************************************************************************
        '                                           One Input Channel 
        '***************************************************************************************

        ElseIf Common_Globals.RCVRmodel And Me.rbKeyfob1.Checked Then
            ' VB's And evaluates both sides, so rbKeyfob1.Checked is read even when RCVRmodel is
            ' false. Both are Booleans, so the result is a plain logical and. Each ChanIndex n
            ' relabels open as KEYFOB 2n-1 and closed as KEYFOB 2n. For example, ChanIndex 3 gives
            ' KEYFOB-5 and KEYFOB-6. Any value outside 1 to 4 matches no Case and leaves the
            ' Open/Closed defaults.
            Select Case ChanIndex

                ' Case 1 maps open to KEYFOB-1 and closed to KEYFOB-2 across the debounce, latch,
                ' record, play, recorded-state and allotted-time captions.
                Case 1
                    ToolTip1.SetToolTip(Me.cmbDebounceTimeOp1, "Specifies the KEYFOB-1 Dwell Time or Holdoff Time.")
                    ToolTip1.SetToolTip(Me.cmbDebounceTimeCl1, "Specifies the KEYFOB-2 Dwell Time or Holdoff Time.")
                    ToolTip1.SetToolTip(Me.chkLatchOpen1, "When selected, the Input will be latched on KEYFOB-1.")
                    ToolTip1.SetToolTip(Me.chkLatchClosed1, "When selected, the Input will be latched on KEYFOB-2.")

                    ToolTip1.SetToolTip(Me.cmdRecordOpen1, "Click to Record the KEYFOB-1 message.")
                    ToolTip1.SetToolTip(Me.cmdRecordClosed1, "Click to Record the KEYFOB-2 message.")
                    ToolTip1.SetToolTip(Me.cmdPlayOpen1, "Click to Play the KEYFOB-1 message.")
                    ToolTip1.SetToolTip(Me.cmdPlayClosed1, "Click to Play the KEYFOB-2 message.")
                    ToolTip1.SetToolTip(Me.rtbMsgInp_1_Op_Rec, "KEYFOB-1 Message recorded.")
                    ToolTip1.SetToolTip(Me.rtbMsgInp_1_Cl_Rec, "KEYFOB-2 Message recorded.")
                    ToolTip1.SetToolTip(Me.rtbOpen_Time1, "This is the allotted time for the KEYFOB-1 voice message")
                    ToolTip1.SetToolTip(Me.rtbClosed_Time1, "This is the allotted time for the KEYFOB-2 voice message")


                ' Each Case relabels the record buttons along with the play buttons.
                Case 2
                    ' Case 2 applies the same set of controls as Case 1, with numbers 3 and 4,
                    ' following the 2n-1 and 2n pattern.
                    ToolTip1.SetToolTip(Me.cmbDebounceTimeOp1, "Specifies the KEYFOB-3 Dwell Time or Holdoff Time.")
                    ToolTip1.SetToolTip(Me.cmbDebounceTimeCl1, "Specifies the KEYFOB-4 Dwell Time or Holdoff Time.")
                    ToolTip1.SetToolTip(Me.chkLatchOpen1, "When selected, the Input will be latched on KEYFOB-3.")
                    ToolTip1.SetToolTip(Me.chkLatchClosed1, "When selected, the Input will be latched on KEYFOB-4.")

                    ToolTip1.SetToolTip(Me.cmdRecordOpen1, "Click to Record the KEYFOB-3 message.")
                    ToolTip1.SetToolTip(Me.cmdRecordClosed1, "Click to Record the KEYFOB-4 message.")
                    ToolTip1.SetToolTip(Me.cmdPlayOpen1, "Click to Play the KEYFOB-3 message.")
                    ToolTip1.SetToolTip(Me.cmdPlayClosed1, "Click to Play the KEYFOB-4 message.")
                    ToolTip1.SetToolTip(Me.rtbMsgInp_1_Op_Rec, "KEYFOB-3 Message recorded.")
                    ToolTip1.SetToolTip(Me.rtbMsgInp_1_Cl_Rec, "KEYFOB-4 Message recorded.")
                    ToolTip1.SetToolTip(Me.rtbOpen_Time1, "This is the allotted time for the KEYFOB-3 voice message")
                    ToolTip1.SetToolTip(Me.rtbClosed_Time1, "This is the allotted time for the KEYFOB-4 voice message")

                Case 3
                    ' Case 3 gives KEYFOB-5 and KEYFOB-6, with the same control list as the other
                    ' cases.
                    ToolTip1.SetToolTip(Me.cmbDebounceTimeOp1, "Specifies the KEYFOB-5 Dwell Time or Holdoff Time.")
                    ToolTip1.SetToolTip(Me.cmbDebounceTimeCl1, "Specifies the KEYFOB-6 Dwell Time or Holdoff Time.")
                    ToolTip1.SetToolTip(Me.chkLatchOpen1, "When selected, the Input will be latched on KEYFOB-5.")
                    ToolTip1.SetToolTip(Me.chkLatchClosed1, "When selected, the Input will be latched on KEYFOB-6.")

                    ToolTip1.SetToolTip(Me.cmdRecordOpen1, "Click to Record the KEYFOB-5 message.")
                    ToolTip1.SetToolTip(Me.cmdRecordClosed1, "Click to Record the KEYFOB-6 message.")
                    ToolTip1.SetToolTip(Me.cmdPlayOpen1, "Click to Play the KEYFOB-5 message.")
                    ToolTip1.SetToolTip(Me.cmdPlayClosed1, "Click to Play the KEYFOB-6 message.")
                    ToolTip1.SetToolTip(Me.rtbMsgInp_1_Op_Rec, "KEYFOB-5 Message recorded.")
                    ToolTip1.SetToolTip(Me.rtbMsgInp_1_Cl_Rec, "KEYFOB-6 Message recorded.")
                    ToolTip1.SetToolTip(Me.rtbOpen_Time1, "This is the allotted time for the KEYFOB-5 voice message")
                    ToolTip1.SetToolTip(Me.rtbClosed_Time1, "This is the allotted time for the KEYFOB-6 voice message")

                Case 4
                    ' Case 4 gives KEYFOB-7 and KEYFOB-8, the highest pair this Select handles.
                    ToolTip1.SetToolTip(Me.cmbDebounceTimeOp1, "Specifies the KEYFOB-7 Dwell Time or Holdoff Time.")
                    ToolTip1.SetToolTip(Me.cmbDebounceTimeCl1, "Specifies the KEYFOB-8 Dwell Time or Holdoff Time.")
                    ToolTip1.SetToolTip(Me.chkLatchOpen1, "When selected, the Input will be latched on KEYFOB-7.")
                    ToolTip1.SetToolTip(Me.chkLatchClosed1, "When selected, the Input will be latched on KEYFOB-8.")

                    ToolTip1.SetToolTip(Me.cmdRecordOpen1, "Click to Record the KEYFOB-7 message.")
                    ToolTip1.SetToolTip(Me.cmdRecordClosed1, "Click to Record the KEYFOB-8 message.")
                    ToolTip1.SetToolTip(Me.cmdPlayOpen1, "Click to Play the KEYFOB-7 message.")
                    ToolTip1.SetToolTip(Me.cmdPlayClosed1, "Click to Play the KEYFOB-8 message.")
                    ToolTip1.SetToolTip(Me.rtbMsgInp_1_Op_Rec, "KEYFOB-7 Message recorded.")
                    ToolTip1.SetToolTip(Me.rtbMsgInp_1_Cl_Rec, "KEYFOB-8 Message recorded.")
                    ToolTip1.SetToolTip(Me.rtbOpen_Time1, "This is the allotted time for the KEYFOB-7 voice message")
                    ToolTip1.SetToolTip(Me.rtbClosed_Time1, "This is the allotted time for the KEYFOB-8 voice message")

            End Select

        End If

    End Sub


End Class
