' Runs a radio alignment session over USB: cmdTune_Click prepares the radio for the adjustment
' numbered by Tune and the checked option, and hsAlign_Scroll then sends each new scroll position.
' cmdTune_Click records the mode in TuneEnabled and the box's starting text in OldValue, and
' hsAlign_Scroll reads both, so scrolling depends on a Tune click having run first. Every exchange
' goes through the shared usboutBuf and usbinBuf arrays: a method fills usboutBuf, calls
' DoUSBWrite, usually calls DoUSBRead, and shows the first reply byte in txtPotDmp. Enable_PTT and
' Disable_PTT wrap the cmd_EnDis_PTT command with values 1 and 0.
Imports SimpleUSB
Imports OBVORIA.Common_Globals
Imports OBVORIA.Common_Routines
Imports OBVORIA.Common_Variables
Imports OBVORIA.PC_PS_Common
Imports OBVORIA.TuningComm

Partial Public Class frmMain
    Inherits System.Windows.Forms.Form

#Region "Procedures"

    ''' <summary>
    ''' Each scroll position becomes a three-byte command. Byte 0 picks the adjustment, and bytes 1
    ''' and 2 carry the position as two hex digits, high then low. Each digit is one character of
    ''' formattedHex's text parsed in base 16, so each byte holds 0 to 15; a position of 171 written
    ''' as "AB" gives bytes 10 and 11. CByte throws OverflowException outside 0 to 255, so hsAlign's
    ''' range has to stay within it.
    ''' </summary>
    Private Sub hsAlign_Scroll(ByVal sender As System.Object, ByVal e As System.Windows.Forms.ScrollEventArgs) Handles hsAlign.Scroll

        ' TuneEnabled, set in cmdTune_Click, decides which text box mirrors the position and which
        ' command byte is sent.
        If TuneEnabled = 22 Then
            'Tune Frequency (22)
            rtbAlignFreq.Text = e.NewValue
            usboutBuf(0) = 22
            ' Frequency is sent inverted: Math.Abs(NewValue - 255) maps 0 to 255 onto 255 to 0. A
            ' position of 200 therefore sends 55, whose hex digits "37" give bytes 3 and 7.
            usboutBuf(1) = Convert.ToInt32(Mid$(formattedHex(CByte(Math.Abs(e.NewValue - 255)), 2), 1, 1), 16)
            usboutBuf(2) = Convert.ToInt32(Mid$(formattedHex(CByte(Math.Abs(e.NewValue - 255)), 2), 2, 1), 16)

        ElseIf TuneEnabled = 24 Then
            'Tune Balance (24)
            rtbAlignBal.Text = e.NewValue
            usboutBuf(0) = 24
            usboutBuf(1) = Convert.ToInt32(Mid$(formattedHex(CByte(e.NewValue), 2), 1, 1), 16)
            usboutBuf(2) = Convert.ToInt32(Mid$(formattedHex(CByte(e.NewValue), 2), 2, 1), 16)

        ElseIf TuneEnabled = 19 Then
            'Narrow - WB
            If rbAdj_W_Voice_Dev.Checked = True Then
                ' cmdTune_Click leaves only the chosen option enabled, so the checked button picks
                ' which voice deviation box is updated, while all three share command 19.
                rtbAdj_W_Voice_Dev.Text = e.NewValue
            ElseIf rbAdj_N_Voice_Dev.Checked Then
                rtbAdj_N_Voice_Dev.Text = e.NewValue
            ElseIf rbNVQCDEV.Checked Then
                rtbNVQCDEV.Text = e.NewValue
            Else
                ' With no option checked, the thumb is put back to the value saved at Tune time,
                ' and the sub returns before any USB write.
                e.NewValue = OldValue
                Exit Sub
            End If
            usboutBuf(0) = 19
            usboutBuf(1) = Convert.ToInt32(Mid$(formattedHex(CByte(e.NewValue), 2), 1, 1), 16)
            usboutBuf(2) = Convert.ToInt32(Mid$(formattedHex(CByte(e.NewValue), 2), 2, 1), 16)

        ElseIf TuneEnabled = 20 Then
            'Sub Audio
            If rbAlignWideQCDev.Checked = True Then
                ' The two sub-audio boxes share command 20, and the checked button picks which one
                ' shows the value.
                rtbAlignSubAudWide.Text = e.NewValue
            ElseIf rbAlignNarQCDev.Checked = True Then
                rtbAlignSubAudNar.Text = e.NewValue
            Else
                e.NewValue = OldValue
                Exit Sub
            End If
            usboutBuf(0) = 20
            usboutBuf(1) = Convert.ToInt32(Mid$(formattedHex(CByte(e.NewValue), 2), 1, 1), 16)
            usboutBuf(2) = Convert.ToInt32(Mid$(formattedHex(CByte(e.NewValue), 2), 2, 1), 16)

        ElseIf TuneEnabled = 21 Then
            'Tune Low Power (21)
            rtbAlignLowPwr.Text = e.NewValue
            usboutBuf(0) = 21
            usboutBuf(1) = Convert.ToInt32(Mid$(formattedHex(CByte(e.NewValue), 2), 1, 1), 16)
            usboutBuf(2) = Convert.ToInt32(Mid$(formattedHex(CByte(e.NewValue), 2), 2, 1), 16)

        ElseIf TuneEnabled = 23 Then
            'Tune High Power (23)
            rtbAlignHiPwr.Text = e.NewValue
            usboutBuf(0) = 23
            usboutBuf(1) = Convert.ToInt32(Mid$(formattedHex(CByte(e.NewValue), 2), 1, 1), 16)
            usboutBuf(2) = Convert.ToInt32(Mid$(formattedHex(CByte(e.NewValue), 2), 2, 1), 16)

        ElseIf TuneEnabled = &H82 Then
            'Voice/DTMF
            If rbAlign_W_DTMF.Checked = True Then
                rtbAlign_W_DTMF.Text = e.NewValue
            ElseIf rbAlign_N_DTMF.Checked = True Then
                rtbAlign_N_DTMF.Text = e.NewValue
            Else
                e.NewValue = OldValue
                Exit Sub
            End If
            ' This mode keeps its own TuneEnabled value, &H82, but the level is written with
            ' command 19, the same byte the voice deviation mode uses.
            usboutBuf(0) = 19
            usboutBuf(1) = Convert.ToInt32(Mid$(formattedHex(CByte(e.NewValue), 2), 1, 1), 16)
            usboutBuf(2) = Convert.ToInt32(Mid$(formattedHex(CByte(e.NewValue), 2), 2, 1), 16)

        End If

        ' Each write is followed at once by a read, and the first reply byte appears in txtPotDmp
        ' as two hex digits after every scroll step.
        DoUSBWrite()
        DoUSBRead()
        txtPotDmp.Text = formattedHex(usbinBuf(0), 2)

        ' Centre alignment is reapplied to every value box on each scroll, including boxes this
        ' event did not change.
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
    End Sub

    ''' <summary>
    ''' Sends cmd_EnDis_PTT with 1, since Convert.ToInt32("1", 16) is simply 1. Only bytes 0 and 1
    ''' are set, and the write is paired with a read as elsewhere in this class.
    ''' </summary>
    Public Sub Enable_PTT()
        usboutBuf(0) = cmd_EnDis_PTT
        usboutBuf(1) = Convert.ToInt32("1", 16)
        DoUSBWrite()
        DoUSBRead()

    End Sub

    ''' <summary>
    ''' Sends cmd_EnDis_PTT with 0, the opposite of Enable_PTT, before the cmd_En_FT step below.
    ''' </summary>
    Public Sub Disable_PTT()
        usboutBuf(0) = cmd_EnDis_PTT
        usboutBuf(1) = Convert.ToInt32("0", 16)
        DoUSBWrite()
        DoUSBRead()

        ' After unkeying, cmd_En_FT is also sent with 0, the value used by every mode except the
        ' voice-deviation ones.
        usboutBuf(0) = cmd_En_FT
        usboutBuf(1) = Convert.ToInt32("0", 16)
        DoUSBWrite()
        DoUSBRead()
    End Sub

    ''' <summary>
    ''' Starts a tuning session for the adjustment numbered by Tune (1 to 6) and the option checked
    ''' within it. Most USB branches follow one order: store the mode in TuneEnabled and the box's
    ''' text in OldValue, optionally send &amp;H2 via SendChar, send cmd_Set_Chan, set cmd_En_FT,
    ''' call Enable_PTT, send the mode byte and show the reply, then set the scrollbar.
    ''' gbAlignSelect is disabled so the adjustment cannot change mid-session. For a Tune value
    ''' outside 1 to 6 no command is sent, but the button states at the end still change.
    ''' </summary>
    Private Sub cmdTune_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles cmdTune.Click
        hsAlign.Visible = True
        gbAlignSelect.Enabled = False

        If Tune = 1 Then
            'Tune Frequency
            TuneEnabled = 22
            ' OldValue is what hsAlign_Scroll puts back when no option is checked.
            OldValue = rtbAlignFreq.Text
            usboutBuf(0) = &H2
            SendChar(55, "00")
            DoUSBRead()

            usboutBuf(0) = cmd_Set_Chan
            ' Convert.ToInt32(5, 16) turns 5 into the text "5" and parses it as hex, giving 5.
            usboutBuf(1) = Convert.ToInt32(5, 16)
            DoUSBWrite()
            Enable_PTT()

            ' Only byte 0 is set for this query, and the first byte of the reply is shown in
            ' txtPotDmp.
            usboutBuf(0) = 22
            DoUSBWrite()
            DoUSBRead()
            txtPotDmp.Text = formattedHex(usbinBuf(0), 2)
            ' The text is converted to Integer here. Non-numeric text throws InvalidCastException,
            ' and a number outside hsAlign's Minimum to Maximum throws
            ' ArgumentOutOfRangeException. Setting Value in code raises ValueChanged but not
            ' Scroll, so this line sends nothing.
            hsAlign.Value = rtbAlignFreq.Text

        ElseIf Tune = 2 Then
            'Tune Balance
            TuneEnabled = 24
            OldValue = rtbAlignBal.Text
            usboutBuf(0) = &H2
            SendChar(55, "00")
            DoUSBRead()

            usboutBuf(0) = cmd_Set_Chan
            usboutBuf(1) = Convert.ToInt32(5, 16)
            DoUSBWrite()
            ' Balance sends cmd_En_FT with 0 before PTT, a step the frequency branch leaves out.
            usboutBuf(0) = cmd_En_FT
            usboutBuf(1) = Convert.ToInt32("0", 16)
            DoUSBWrite()
            DoUSBRead()

            Enable_PTT()

            usboutBuf(0) = 24
            DoUSBWrite()
            DoUSBRead()
            txtPotDmp.Text = formattedHex(usbinBuf(0), 2)
            hsAlign.Value = rtbAlignBal.Text

        ElseIf Tune = 3 Then
            'Adjust Narrow & WB Voice dev.
            If rbAdj_N_Voice_Dev.Checked = True Then
                'Narrow
                rbNVQCDEV.Enabled = False
                ' Disabling the other two options fixes the choice, so hsAlign_Scroll updates only
                ' this box for the whole session.
                rbAdj_W_Voice_Dev.Enabled = False
                TuneEnabled = 19
                OldValue = rtbAdj_N_Voice_Dev.Text
                usboutBuf(0) = &H2
                SendChar(55, "00")
                DoUSBRead()

                usboutBuf(0) = cmd_Set_Chan
                usboutBuf(1) = Convert.ToInt32(5, 16)
                DoUSBWrite()

                usboutBuf(0) = cmd_En_FT
                ' Every voice deviation option sends cmd_En_FT with 1 here, not 0.
                usboutBuf(1) = Convert.ToInt32("1", 16)
                DoUSBWrite()
                DoUSBRead()

                Enable_PTT()

                usboutBuf(0) = 19
                DoUSBWrite()
                DoUSBRead()
                txtPotDmp.Text = formattedHex(usbinBuf(0), 2)
                hsAlign.Value = rtbAdj_N_Voice_Dev.Text
            ElseIf rbNVQCDEV.Checked = True Then
                'NV QC Dev (FMS)
                rbAdj_N_Voice_Dev.Enabled = False
                rbAdj_W_Voice_Dev.Enabled = False
                TuneEnabled = 19
                OldValue = rtbNVQCDEV.Text
                usboutBuf(0) = &H2
                ' This option sends SendChar with "12", where the narrow and wide options send
                ' "00".
                SendChar(55, "12")
                DoUSBRead()

                usboutBuf(0) = cmd_Set_Chan
                usboutBuf(1) = Convert.ToInt32(5, 16)
                DoUSBWrite()

                usboutBuf(0) = cmd_En_FT
                usboutBuf(1) = Convert.ToInt32("1", 16)
                DoUSBWrite()
                DoUSBRead()

                Enable_PTT()

                usboutBuf(0) = 19
                DoUSBWrite()
                DoUSBRead()
                txtPotDmp.Text = formattedHex(usbinBuf(0), 2)

                ' The stored rtbNVQCDEV value is written with command 19 before the scrollbar is
                ' set, so it reaches the radio even if the user never scrolls. The narrow option
                ' has no such write.
                usboutBuf(0) = 19
                usboutBuf(1) = Convert.ToInt32(Mid$(formattedHex(CByte(rtbNVQCDEV.Text), 2), 1, 1), 16)
                usboutBuf(2) = Convert.ToInt32(Mid$(formattedHex(CByte(rtbNVQCDEV.Text), 2), 2, 1), 16)
                DoUSBWrite()
                DoUSBRead()

                hsAlign.Value = rtbNVQCDEV.Text

            ElseIf rbAdj_W_Voice_Dev.Checked = True Then
                'Wide
                rbAdj_N_Voice_Dev.Enabled = False
                rbNVQCDEV.Enabled = False
                TuneEnabled = 19
                OldValue = rtbAdj_W_Voice_Dev.Text
                usboutBuf(0) = &H2
                SendChar(55, "00")
                DoUSBRead()

                usboutBuf(0) = cmd_Set_Chan
                usboutBuf(1) = Convert.ToInt32(5, 16)
                DoUSBWrite()

                usboutBuf(0) = cmd_En_FT
                usboutBuf(1) = Convert.ToInt32("1", 16)
                DoUSBWrite()
                DoUSBRead()

                Enable_PTT()

                usboutBuf(0) = 19
                DoUSBWrite()
                DoUSBRead()
                txtPotDmp.Text = formattedHex(usbinBuf(0), 2)
                ' Command 19 is sent a second time, and bytes 1 and 2 keep whatever earlier writes
                ' left in them rather than being loaded from rtbAdj_W_Voice_Dev.
                usboutBuf(0) = 19
                DoUSBWrite()
                DoUSBRead()

                hsAlign.Value = rtbAdj_W_Voice_Dev.Text
            End If

        ElseIf Tune = 4 Then
            'Adjust Narr & WB Sub Audio
            If rbAlignWideQCDev.Checked = True Then
                rbAlignNarQCDev.Enabled = False
                TuneEnabled = 20
                OldValue = rtbAlignSubAudWide.Text
                usboutBuf(0) = &H2
                ' Both sub-audio options use SendChar "12" and cmd_En_FT 0, then write their
                ' stored value with command 20 in the same two-digit format as the scroll handler.
                SendChar(55, "12")
                DoUSBRead()

                usboutBuf(0) = cmd_Set_Chan
                usboutBuf(1) = Convert.ToInt32(5, 16)
                DoUSBWrite()

                usboutBuf(0) = cmd_En_FT
                usboutBuf(1) = Convert.ToInt32("0", 16)
                DoUSBWrite()
                DoUSBRead()

                Enable_PTT()
                usboutBuf(0) = 20
                DoUSBWrite()
                DoUSBRead()
                txtPotDmp.Text = formattedHex(usbinBuf(0), 2)

                usboutBuf(0) = 20
                usboutBuf(1) = Convert.ToInt32(Mid$(formattedHex(CByte(rtbAlignSubAudWide.Text), 2), 1, 1), 16)
                usboutBuf(2) = Convert.ToInt32(Mid$(formattedHex(CByte(rtbAlignSubAudWide.Text), 2), 2, 1), 16)
                DoUSBWrite()
                DoUSBRead()

                hsAlign.Value = rtbAlignSubAudWide.Text
            ElseIf rbAlignNarQCDev.Checked = True Then
                rbAlignWideQCDev.Enabled = False
                TuneEnabled = 20
                OldValue = rtbAlignSubAudNar.Text
                usboutBuf(0) = &H2
                address = 52
                usboutBuf(0) = &H2
                SendChar(55, "12")
                DoUSBRead()

                usboutBuf(0) = cmd_Set_Chan
                usboutBuf(1) = Convert.ToInt32(5, 16)
                DoUSBWrite()

                usboutBuf(0) = cmd_En_FT
                usboutBuf(1) = Convert.ToInt32("0", 16)
                DoUSBWrite()
                DoUSBRead()

                Enable_PTT()
                usboutBuf(0) = 20
                DoUSBWrite()
                DoUSBRead()
                txtPotDmp.Text = formattedHex(usbinBuf(0), 2)

                usboutBuf(0) = 20
                usboutBuf(1) = Convert.ToInt32(Mid$(formattedHex(CByte(rtbAlignSubAudNar.Text), 2), 1, 1), 16)
                usboutBuf(2) = Convert.ToInt32(Mid$(formattedHex(CByte(rtbAlignSubAudNar.Text), 2), 2, 1), 16)

                DoUSBWrite()
                DoUSBRead()

                hsAlign.Value = rtbAlignSubAudNar.Text

            End If

        ElseIf Tune = 5 Then
            'Adjust Narr & WB DTMF Level
            If rbAlign_W_DTMF.Checked = True Then
                rbDtmfDel.Enabled = False
                rbDtmfOn.Enabled = False
                rbDtmfOff.Enabled = False
                rbAlign_N_DTMF.Enabled = False
                ' &H82 routes hsAlign_Scroll to its Voice/DTMF branch, even though the reading
                ' below uses command 19.
                TuneEnabled = &H82
                OldValue = rtbAlign_W_DTMF.Text
                usboutBuf(0) = &H2
                SendChar(55, "00")
                DoUSBRead()

                usboutBuf(0) = cmd_Set_Chan
                usboutBuf(1) = Convert.ToInt32(5, 16)
                DoUSBWrite()

                usboutBuf(0) = cmd_En_FT
                usboutBuf(1) = Convert.ToInt32("0", 16)
                DoUSBWrite()
                DoUSBRead()

                Enable_PTT()
                usboutBuf(0) = 19
                DoUSBWrite()
                DoUSBRead()
                txtPotDmp.Text = formattedHex(usbinBuf(0), 2)

                ' &H82 with 1 is written without a read after it. Later the stored wide level is
                ' sent with command 19.
                usboutBuf(0) = &H82
                usboutBuf(1) = Convert.ToInt32("1", 16)
                DoUSBWrite()

                hsAlign.Value = rtbAlign_W_DTMF.Text

                ' The wide level goes out in the same two-digit form that hsAlign_Scroll uses for
                ' this mode.
                usboutBuf(0) = 19
                usboutBuf(1) = Convert.ToInt32(Mid$(formattedHex(CByte(rtbAlign_W_DTMF.Text), 2), 1, 1), 16)
                usboutBuf(2) = Convert.ToInt32(Mid$(formattedHex(CByte(rtbAlign_W_DTMF.Text), 2), 2, 1), 16)
                DoUSBWrite()
                DoUSBRead()

            ElseIf rbAlign_N_DTMF.Checked = True Then
                rbDtmfDel.Enabled = False
                rbDtmfOn.Enabled = False
                rbDtmfOff.Enabled = False
                rbAlign_W_DTMF.Enabled = False
                TuneEnabled = &H82
                OldValue = rtbAlign_N_DTMF.Text
                usboutBuf(0) = &H2
                SendChar(55, "00")
                DoUSBRead()

                usboutBuf(0) = cmd_Set_Chan
                usboutBuf(1) = Convert.ToInt32(5, 16)
                DoUSBWrite()

                usboutBuf(0) = cmd_En_FT
                usboutBuf(1) = Convert.ToInt32("0", 16)
                DoUSBWrite()
                DoUSBRead()
                Enable_PTT()

                usboutBuf(0) = 19
                DoUSBWrite()
                DoUSBRead()
                txtPotDmp.Text = formattedHex(usbinBuf(0), 2)

                usboutBuf(0) = &H82
                usboutBuf(1) = Convert.ToInt32("1", 16)
                DoUSBWrite()

                ' Unlike the wide option, the narrow option does not resend its stored level after
                ' the scrollbar is set.
                hsAlign.Value = rtbAlign_N_DTMF.Text

            ElseIf rbDtmfDel.Checked = True Then
                'Adjust DTMF Turn -Delay
                rbAlign_N_DTMF.Enabled = False
                rbAlign_W_DTMF.Enabled = False
                rbDtmfOn.Enabled = False
                rbDtmfOff.Enabled = False
                ' The three DTMF timing options send no USB traffic and use no scrollbar. It is
                ' hidden, the value is typed into the enabled box after OldValue is saved, and
                ' TuneEnabled is left as it was.
                hsAlign.Visible = False

                OldValue = rtbDtmfDel.Text
                rtbDtmfDel.Enabled = True
                rtbDtmfDel.Focus()
                rtbDtmfDel.SelectAll()

            ElseIf rbDtmfOn.Checked = True Then
                'Adjust DTMF Turn -On
                rbAlign_N_DTMF.Enabled = False
                rbAlign_W_DTMF.Enabled = False
                rbDtmfDel.Enabled = False
                rbDtmfOff.Enabled = False
                hsAlign.Visible = False

                OldValue = rtbDtmfOn.Text
                rtbDtmfOn.Enabled = True
                rtbDtmfOn.Focus()
                rtbDtmfOn.SelectAll()


            ElseIf rbDtmfOff.Checked = True Then
                'Adjust DTMF Turn -Off
                rbAlign_N_DTMF.Enabled = False
                rbAlign_W_DTMF.Enabled = False
                rbDtmfDel.Enabled = False
                rbDtmfOn.Enabled = False
                hsAlign.Visible = False

                OldValue = rtbDtmfOff.Text
                rtbDtmfOff.Enabled = True
                rtbDtmfOff.Focus()
                rtbDtmfOff.SelectAll()

            End If

        ElseIf Tune = 6 Then
            ' High power sends no &H2 or SendChar step before cmd_Set_Chan.
            If rbAlignHiPwr.Checked = True Then
                'Tune High Power
                rbAlignHiPwr.Enabled = True
                ' The checked high power option stays enabled, and only the low power option is
                ' disabled.
                rbAlignLowPwr.Enabled = False
                TuneEnabled = 23
                OldValue = rtbAlignHiPwr.Text
                usboutBuf(0) = cmd_Set_Chan
                usboutBuf(1) = Convert.ToInt32(5, 16)
                DoUSBWrite()
                usboutBuf(0) = cmd_En_FT
                usboutBuf(1) = Convert.ToInt32("0", 16)
                DoUSBWrite()
                DoUSBRead()

                Enable_PTT()

                usboutBuf(0) = 23
                DoUSBWrite()
                DoUSBRead()
                txtPotDmp.Text = formattedHex(usbinBuf(0), 2)
                ' The same conversion and range rules apply as for the other hsAlign.Value
                ' assignments.
                hsAlign.Value = rtbAlignHiPwr.Text

            ElseIf rbAlignLowPwr.Checked = True Then
                'Tune Low Power
                rbAlignHiPwr.Enabled = False
                TuneEnabled = 21
                OldValue = rtbAlignLowPwr.Text
                usboutBuf(0) = &H2
                SendChar(55, "00")
                DoUSBRead()

                usboutBuf(0) = cmd_Set_Chan
                usboutBuf(1) = Convert.ToInt32(5, 16)
                DoUSBWrite()

                usboutBuf(0) = cmd_En_FT
                usboutBuf(1) = Convert.ToInt32("0", 16)
                DoUSBWrite()
                DoUSBRead()

                Enable_PTT()

                usboutBuf(0) = 21
                DoUSBWrite()
                DoUSBRead()
                txtPotDmp.Text = formattedHex(usbinBuf(0), 2)
                hsAlign.Value = rtbAlignLowPwr.Text
            End If

        End If

        ' Whichever branch ran, cmdTune stays disabled until other code enables it, while Save,
        ' Cancel and the scrollbar become usable and reset is blocked.
        cmdTune.Enabled = False
        cmdSave.Enabled = True
        CmdCancel.Enabled = True
        hsAlign.Enabled = True
        cmdResetTune.Enabled = False
    End Sub

#End Region

End Class
