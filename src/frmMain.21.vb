' Handles the controls that share out voice-message time between inputs: the per-input single/both
' checkboxes, the number-of-inputs combo box, and the open/closed play buttons. Each input gets 24
' seconds divided by the number of inputs. A checked box gives that whole slot to each of its open
' and closed messages, and an unchecked box gives each message half. The times go into
' rtbOpen_Time1/rtbClosed_Time1 and into DataGridView1, one column per input. A change to the
' allocation is confirmed once, sets DataChanged or Datachanged1-4, and clears bits of
' Structures.RadioData.UserPrefs.Msg_Recorded. While any of those flags is set the play buttons
' refuse to send; otherwise they fill usboutBuf and call DoUSBWrite and then DoUSBRead.
Imports Microsoft.Win32
Imports System.Drawing.Drawing2D
Imports System.Runtime.InteropServices
Imports System.Timers
Imports System.Text

Partial Public Class frmMain
    Inherits System.Windows.Forms.Form

    ''' <summary>
    ''' Click handler for input 1's single/both checkbox. WinForms toggles Checked before raising
    ''' Click, so the code below reads the new state. The handler either accepts it (recomputes
    ''' times, marks input 1 changed, clears its recorded flags) or puts the box back to its last
    ''' accepted state.
    ''' </summary>
    Sub chkSing_Both_1_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles chkSing_Both_1.Click
        Dim choice As Integer, style As MsgBoxStyle

        style = MsgBoxStyle.OkCancel + MsgBoxStyle.Critical
        ' Defaults to Ok so that when the prompt is skipped the change is accepted without asking.
        choice = MsgBoxResult.Ok

        ' The warning appears only while Datachanged1 is False. Once a change is accepted the flag
        ' is True, so later toggles of this box go straight through.
        If Datachanged1 = False Then
            choice = MsgBox("Selecting this will change the message allocation for Input 1. Any programmed messages" + Chr(13) + Chr(10) + _
                            "for Input 1 will have to be reprogrammed. Click ""OK"" to accept changes or ""Cancel"".", style, "Message Allocation Changed")
        End If
        If choice = MsgBoxResult.Ok Then
            ' This flag also blocks both play buttons until the radio is programmed again.
            Datachanged1 = True
            ' ChanIndex is set before Load_Input_Data runs and is left at 1, which is what the
            ' play buttons later read to pick message numbers.
            ChanIndex = 1
            Call Load_Input_Data()

            ' set records for both to "NO"
            rtbMsgInp_1_Cl_Rec.Text = "No"
            ' SelectionAlignment acts on the current selection, so it is set after the text is
            ' replaced to centre the new "No".
            rtbMsgInp_1_Cl_Rec.SelectionAlignment = HorizontalAlignment.Center
            rtbMsgInp_1_Op_Rec.Text = "No"
            rtbMsgInp_1_Op_Rec.SelectionAlignment = HorizontalAlignment.Center
            ' update times for both
            If chkSing_Both_1.Checked = True Then
                ' Slot length is 24 divided by the number of inputs (SelectedIndex + 1). For
                ' example, SelectedIndex 1 means 2 inputs, so 24 / 2 = 12 and both boxes read "12
                ' Seconds". VB "/" is floating-point, so 3 inputs gives "8" and not a truncated
                ' value.
                rtbOpen_Time1.Text = (24 / (cmbNumInp.SelectedIndex + 1)).ToString + " Seconds"
                rtbClosed_Time1.Text = (24 / (cmbNumInp.SelectedIndex + 1)).ToString + " Seconds"
                ' Remembers the accepted state so a later Cancel can restore the checkbox to it.
                Curr_chkSing_Both_1 = True
            Else
                ' Halved slot. For example, with 4 inputs (SelectedIndex 3), 24 / 4 / 2 = 3, so
                ' each box reads "3 Seconds".
                rtbOpen_Time1.Text = ((24 / (cmbNumInp.SelectedIndex + 1)) / 2).ToString + " Seconds"
                rtbClosed_Time1.Text = ((24 / (cmbNumInp.SelectedIndex + 1)) / 2).ToString + " Seconds"
                Curr_chkSing_Both_1 = False
            End If
            rtbOpen_Time1.SelectionAlignment = HorizontalAlignment.Center
            rtbClosed_Time1.SelectionAlignment = HorizontalAlignment.Center
            ' update grid
            Call UpdateGrid()

            'Now check if both OP and CL have records. For TS-RXD, there cannot be 5 messages, only 4 unless
            'dual messages are combined. If both messages have been recorded, then reduce messages recorded by 1
            If (Structures.RadioData.UserPrefs.Msg_Recorded And &H80) = &H80 Then
                ' XOR is done only after the bit test shows the bit set, so it can only clear the
                ' bit. For example, 0xC5 becomes 0x45 here and then 0x05 at the next test.
                Structures.RadioData.UserPrefs.Msg_Recorded = CByte(Structures.RadioData.UserPrefs.Msg_Recorded Xor &H80) 'subtract 1
            End If
            If (Structures.RadioData.UserPrefs.Msg_Recorded And &H40) = &H40 Then
                Structures.RadioData.UserPrefs.Msg_Recorded = CByte(Structures.RadioData.UserPrefs.Msg_Recorded Xor &H40) 'subtract 1
            End If
        Else ' user backed out of change
            ' Cancel path: because Click fires after the toggle, writing the saved value undoes
            ' what the user just clicked. The times, grid and flags stay untouched.
            chkSing_Both_1.Checked = Curr_chkSing_Both_1
        End If

    End Sub
    ''' <summary>
    ''' Same flow as input 1's handler, using Datachanged2, ChanIndex 2, Curr_chkSing_Both_2 and
    ''' bits 0x20/0x10. It also ends with an extra UpdateGrid call that runs on both branches.
    ''' </summary>
    Private Sub chkSing_Both_2_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles chkSing_Both_2.Click
        Dim choice As Integer, style As MsgBoxStyle

        style = MsgBoxStyle.OkCancel + MsgBoxStyle.Critical
        choice = MsgBoxResult.Ok

        ' As for input 1, the prompt is shown only until a change to input 2 has been accepted
        ' once.
        If Datachanged2 = False Then
            choice = MsgBox("Selecting this will change the message allocation for Input 2. Any programmed messages" + Chr(13) + Chr(10) + _
                            "for Input 2 will have to be reprogrammed. Click ""OK"" to accept changes or ""Cancel"".", style, "Message Allocation Changed")
        End If
        If choice = MsgBoxResult.Ok Then
            Datachanged2 = True
            ' Play buttons map ChanIndex 2 to message numbers 2 (open) and 3 (closed).
            ChanIndex = 2
            Call Load_Input_Data()

            ' set records for both to "NO"
            rtbMsgInp_1_Cl_Rec.Text = "No"
            rtbMsgInp_1_Cl_Rec.SelectionAlignment = HorizontalAlignment.Center
            rtbMsgInp_1_Op_Rec.Text = "No"
            rtbMsgInp_1_Op_Rec.SelectionAlignment = HorizontalAlignment.Center

            ' update times for both
            If chkSing_Both_2.Checked = True Then
                ' Same formula as input 1. For example, 3 inputs gives 24 / 3 = 8, shown as "8
                ' Seconds".
                rtbOpen_Time1.Text = (24 / (cmbNumInp.SelectedIndex + 1)).ToString + " Seconds"
                rtbClosed_Time1.Text = (24 / (cmbNumInp.SelectedIndex + 1)).ToString + " Seconds"
                Curr_chkSing_Both_2 = True
            Else
                rtbOpen_Time1.Text = ((24 / (cmbNumInp.SelectedIndex + 1)) / 2).ToString + " Seconds"
                rtbClosed_Time1.Text = ((24 / (cmbNumInp.SelectedIndex + 1)) / 2).ToString + " Seconds"
                Curr_chkSing_Both_2 = False
            End If
            ' update grid
            Call UpdateGrid()

            'Now check if both OP and CL have records. For TS-RXD, there cannot be 5 messages, only 4 unless
            'dual messages are combined. If both messages have been recorded, then reduce messages recorded by 1
            If (Structures.RadioData.UserPrefs.Msg_Recorded And &H20) = &H20 Then
                Structures.RadioData.UserPrefs.Msg_Recorded = CByte(Structures.RadioData.UserPrefs.Msg_Recorded Xor &H20) 'subtract 1
            End If
            If (Structures.RadioData.UserPrefs.Msg_Recorded And &H10) = &H10 Then
                Structures.RadioData.UserPrefs.Msg_Recorded = CByte(Structures.RadioData.UserPrefs.Msg_Recorded Xor &H10) 'subtract 1
            End If
        Else ' user backed out of change
            ' Restores the last accepted state after Cancel, since Click has already flipped the
            ' box.
            chkSing_Both_2.Checked = Curr_chkSing_Both_2
        End If
        ' Runs on both the accept and the cancel branch, so on cancel the grid is refreshed after
        ' the checkbox is restored.
        Call UpdateGrid()

    End Sub
    ''' <summary>
    ''' Same flow for input 3, using Datachanged3, ChanIndex 3, Curr_chkSing_Both_3 and bits
    ''' 0x08/0x04.
    ''' </summary>
    Private Sub chkSing_Both_3_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles chkSing_Both_3.Click
        Dim choice As Integer, style As MsgBoxStyle

        style = MsgBoxStyle.OkCancel + MsgBoxStyle.Critical
        choice = MsgBoxResult.Ok

        If Datachanged3 = False Then
            choice = MsgBox("Selecting this will change the message allocation for Input 3. Any programmed messages" + Chr(13) + Chr(10) + _
                            "for Input 3 will have to be reprogrammed. Click ""OK"" to accept changes or ""Cancel"".", style, "Message Allocation Changed")
        End If
        If choice = MsgBoxResult.Ok Then
            Datachanged3 = True
            ' Play buttons map ChanIndex 3 to message numbers 4 (open) and 5 (closed).
            ChanIndex = 3
            Call Load_Input_Data()

            ' set records for both to "NO"
            rtbMsgInp_1_Cl_Rec.Text = "No"
            rtbMsgInp_1_Cl_Rec.SelectionAlignment = HorizontalAlignment.Center
            rtbMsgInp_1_Op_Rec.Text = "No"
            rtbMsgInp_1_Op_Rec.SelectionAlignment = HorizontalAlignment.Center
            ' update times for both
            If chkSing_Both_3.Checked = True Then
                ' With 4 inputs the full slot is 24 / 4 = 6 seconds, and the halved slot below is
                ' 3.
                rtbOpen_Time1.Text = (24 / (cmbNumInp.SelectedIndex + 1)).ToString + " Seconds"
                rtbClosed_Time1.Text = (24 / (cmbNumInp.SelectedIndex + 1)).ToString + " Seconds"
                Curr_chkSing_Both_3 = True
            Else
                rtbOpen_Time1.Text = ((24 / (cmbNumInp.SelectedIndex + 1)) / 2).ToString + " Seconds"
                rtbClosed_Time1.Text = ((24 / (cmbNumInp.SelectedIndex + 1)) / 2).ToString + " Seconds"
                Curr_chkSing_Both_3 = False
            End If
            ' update grid
            Call UpdateGrid()

            'Now check if both OP and CL have records. For TS-RXD, there cannot be 5 messages, only 4 unless
            'dual messages are combined. If both messages have been recorded, then reduce messages recorded by 1
            If (Structures.RadioData.UserPrefs.Msg_Recorded And &H8) = &H8 Then
                Structures.RadioData.UserPrefs.Msg_Recorded = CByte(Structures.RadioData.UserPrefs.Msg_Recorded Xor &H8) 'subtract 1
            End If
            If (Structures.RadioData.UserPrefs.Msg_Recorded And &H4) = &H4 Then
                Structures.RadioData.UserPrefs.Msg_Recorded = CByte(Structures.RadioData.UserPrefs.Msg_Recorded Xor &H4) 'subtract 1
            End If
        Else ' user backed out of change
            ' Cancel path: restores input 3's checkbox to its last accepted state.
            chkSing_Both_3.Checked = Curr_chkSing_Both_3
        End If
        ' Grid refresh after either branch, as in input 2's handler.
        Call UpdateGrid()

    End Sub
    ''' <summary>
    ''' Same flow for input 4, using Datachanged4, ChanIndex 4, Curr_chkSing_Both_4 and the two
    ''' lowest bits of Msg_Recorded.
    ''' </summary>
    Private Sub chkSing_Both_4_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles chkSing_Both_4.Click
        Dim choice As Integer, style As MsgBoxStyle

        style = MsgBoxStyle.OkCancel + MsgBoxStyle.Critical
        choice = MsgBoxResult.Ok

        If Datachanged4 = False Then
            choice = MsgBox("Selecting this will change the message allocation for Input 4. Any programmed messages" + Chr(13) + Chr(10) + _
                            "for Input 4 will have to be reprogrammed. Click ""OK"" to accept changes or ""Cancel"".", style, "Message Allocation Changed")
        End If
        If choice = MsgBoxResult.Ok Then
            Datachanged4 = True
            ' Play buttons map ChanIndex 4 to message numbers 6 (open) and 7 (closed).
            ChanIndex = 4
            Call Load_Input_Data()

            ' set records for both to "NO"
            rtbMsgInp_1_Cl_Rec.Text = "No"
            rtbMsgInp_1_Cl_Rec.SelectionAlignment = HorizontalAlignment.Center
            rtbMsgInp_1_Op_Rec.Text = "No"
            rtbMsgInp_1_Op_Rec.SelectionAlignment = HorizontalAlignment.Center
            ' update times for both
            If chkSing_Both_4.Checked = True Then
                ' Input 4 is enabled only when cmbNumInp's SelectedIndex is 3, so the full slot
                ' here is 24 / 4 = 6 seconds and the halved one is 3.
                rtbOpen_Time1.Text = (24 / (cmbNumInp.SelectedIndex + 1)).ToString + " Seconds"
                rtbClosed_Time1.Text = (24 / (cmbNumInp.SelectedIndex + 1)).ToString + " Seconds"
                Curr_chkSing_Both_4 = True
            Else
                rtbOpen_Time1.Text = ((24 / (cmbNumInp.SelectedIndex + 1)) / 2).ToString + " Seconds"
                rtbClosed_Time1.Text = ((24 / (cmbNumInp.SelectedIndex + 1)) / 2).ToString + " Seconds"
                Curr_chkSing_Both_4 = False
            End If
            ' update grid
            Call UpdateGrid()

            'Now check if both OP and CL have records. For TS-RXD, there cannot be 5 messages, only 4 unless
            'dual messages are combined. If both messages have been recorded, then reduce messages recorded by 1
            If (Structures.RadioData.UserPrefs.Msg_Recorded And &H2) = &H2 Then
                Structures.RadioData.UserPrefs.Msg_Recorded = CByte(Structures.RadioData.UserPrefs.Msg_Recorded Xor &H2) 'subtract 1
            End If
            If (Structures.RadioData.UserPrefs.Msg_Recorded And &H1) = &H1 Then
                Structures.RadioData.UserPrefs.Msg_Recorded = CByte(Structures.RadioData.UserPrefs.Msg_Recorded Xor &H1) 'subtract 1
            End If
        Else ' user backed out of change
            ' Cancel path: restores input 4's checkbox to its last accepted state.
            chkSing_Both_4.Checked = Curr_chkSing_Both_4
        End If

    End Sub
    ''' <summary>
    ''' Recomputes one input's open time from its checkbox and the input count, then copies the
    ''' recorded-open text, recorded-closed text and time into grid rows 24, 25 and 29 of column
    ''' INDEX - 1. Enab = 0 blanks the time for inputs 2-4 that are beyond the selected count. The
    ''' branch for INDEX 1 never reads Enab. An INDEX outside 1-4 does nothing.
    ''' </summary>
    Private Sub Update_Times(ByVal INDEX As Byte, ByVal Enab As Byte)
        If INDEX = 1 Then
            If chkSing_Both_1.Checked = True Then
                ' Same rule as the click handlers: checked uses the full 24 / inputs slot,
                ' unchecked uses half of it. The Curr_ flag is kept in step so a later Cancel
                ' reverts to this state.
                rtbOpen_Time1.Text = (24 / (cmbNumInp.SelectedIndex + 1)).ToString + " Seconds"
                Curr_chkSing_Both_1 = True
            Else
                rtbOpen_Time1.Text = ((24 / (cmbNumInp.SelectedIndex + 1)) / 2).ToString + " Seconds"
                Curr_chkSing_Both_1 = False
            End If
            ' INDEX is 1-based, so column INDEX - 1 is 0-3. Row 24 gets the open-recorded text,
            ' row 25 the closed-recorded text, and row 29 the time.
            DataGridView1.Rows(24).Cells(INDEX - 1).Value = rtbMsgInp_1_Op_Rec.Text
            DataGridView1.Rows(25).Cells(INDEX - 1).Value = rtbMsgInp_1_Cl_Rec.Text
            DataGridView1.Rows(29).Cells(INDEX - 1).Value = rtbOpen_Time1.Text
        ElseIf INDEX = 2 Then
            ' Only an enabled input gets a time. A disabled one shows an empty string in
            ' rtbOpen_Time1 and in its grid row 29 cell.
            If Enab = 1 Then
                If chkSing_Both_2.Checked = True Then
                    rtbOpen_Time1.Text = (24 / (cmbNumInp.SelectedIndex + 1)).ToString + " Seconds"
                    Curr_chkSing_Both_2 = True
                Else
                    rtbOpen_Time1.Text = ((24 / (cmbNumInp.SelectedIndex + 1)) / 2).ToString + " Seconds"
                    Curr_chkSing_Both_2 = False
                End If
            Else
                ' Leaves Curr_chkSing_Both_2 unchanged. Only the displayed time is cleared.
                rtbOpen_Time1.Text = ""
            End If
            DataGridView1.Rows(24).Cells(INDEX - 1).Value = rtbMsgInp_1_Op_Rec.Text
            DataGridView1.Rows(25).Cells(INDEX - 1).Value = rtbMsgInp_1_Cl_Rec.Text
            DataGridView1.Rows(29).Cells(INDEX - 1).Value = rtbOpen_Time1.Text
        ElseIf INDEX = 3 Then
            If Enab = 1 Then
                If chkSing_Both_3.Checked = True Then
                    rtbOpen_Time1.Text = (24 / (cmbNumInp.SelectedIndex + 1)).ToString + " Seconds"
                    Curr_chkSing_Both_3 = True
                Else
                    rtbOpen_Time1.Text = ((24 / (cmbNumInp.SelectedIndex + 1)) / 2).ToString + " Seconds"
                    Curr_chkSing_Both_3 = False
                End If
            Else
                rtbOpen_Time1.Text = ""
            End If
            DataGridView1.Rows(24).Cells(INDEX - 1).Value = rtbMsgInp_1_Op_Rec.Text
            DataGridView1.Rows(25).Cells(INDEX - 1).Value = rtbMsgInp_1_Cl_Rec.Text
            DataGridView1.Rows(29).Cells(INDEX - 1).Value = rtbOpen_Time1.Text
        ElseIf INDEX = 4 Then
            If Enab = 1 Then
                If chkSing_Both_4.Checked = True Then
                    rtbOpen_Time1.Text = (24 / (cmbNumInp.SelectedIndex + 1)).ToString + " Seconds"
                    Curr_chkSing_Both_4 = True
                Else
                    rtbOpen_Time1.Text = ((24 / (cmbNumInp.SelectedIndex + 1)) / 2).ToString + " Seconds"
                    Curr_chkSing_Both_4 = False
                End If
            Else
                rtbOpen_Time1.Text = ""
            End If
            DataGridView1.Rows(24).Cells(INDEX - 1).Value = rtbMsgInp_1_Op_Rec.Text
            DataGridView1.Rows(25).Cells(INDEX - 1).Value = rtbMsgInp_1_Cl_Rec.Text
            DataGridView1.Rows(29).Cells(INDEX - 1).Value = rtbOpen_Time1.Text
        End If

    End Sub
    ''' <summary>
    ''' Variant of Update_Times used when POSmodel is True. The full or half slot is chosen by the
    ''' group radio button rbGroupAB instead of a per-input checkbox. Besides the open time it
    ''' writes the bare number (no " Seconds") into rtbGrpMsgLen. With Enab = 0 only the open time
    ''' is blanked; rtbGrpMsgLen keeps its previous text.
    ''' </summary>
    Private Sub Update_TimesPOS(ByVal INDEX As Byte, ByVal Enab As Byte)
        If INDEX = 1 Then
            ' rbGroupAB unchecked means the full slot. For example, 2 inputs gives 24 / 2 = 12, so
            ' rtbOpen_Time1 reads "12 Seconds" and rtbGrpMsgLen reads "12".
            If rbGroupAB.Checked = False Then
                rtbOpen_Time1.Text = (24 / (cmbNumInp.SelectedIndex + 1)).ToString + " Seconds"
                rtbGrpMsgLen.Text = (24 / (cmbNumInp.SelectedIndex + 1)).ToString
                rtbGrpMsgLen.SelectionAlignment = HorizontalAlignment.Center
            Else
                ' rbGroupAB checked halves the slot. With 2 inputs, 12 / 2 = 6.
                rtbOpen_Time1.Text = ((24 / (cmbNumInp.SelectedIndex + 1)) / 2).ToString + " Seconds"
                rtbGrpMsgLen.Text = ((24 / (cmbNumInp.SelectedIndex + 1)) / 2).ToString
                rtbGrpMsgLen.SelectionAlignment = HorizontalAlignment.Center
            End If

            ' Same grid layout as Update_Times: rows 24, 25 and 29 in column INDEX - 1.
            DataGridView1.Rows(24).Cells(INDEX - 1).Value = rtbMsgInp_1_Op_Rec.Text
            DataGridView1.Rows(25).Cells(INDEX - 1).Value = rtbMsgInp_1_Cl_Rec.Text
            DataGridView1.Rows(29).Cells(INDEX - 1).Value = rtbOpen_Time1.Text
        ElseIf INDEX = 2 Then
            If Enab = 1 Then
                If rbGroupAB.Checked = False Then
                    rtbOpen_Time1.Text = (24 / (cmbNumInp.SelectedIndex + 1)).ToString + " Seconds"
                    rtbGrpMsgLen.Text = (24 / (cmbNumInp.SelectedIndex + 1)).ToString
                    rtbGrpMsgLen.SelectionAlignment = HorizontalAlignment.Center
                Else
                    rtbOpen_Time1.Text = ((24 / (cmbNumInp.SelectedIndex + 1)) / 2).ToString + " Seconds"
                    rtbGrpMsgLen.Text = ((24 / (cmbNumInp.SelectedIndex + 1)) / 2).ToString
                    rtbGrpMsgLen.SelectionAlignment = HorizontalAlignment.Center
                End If
            Else
                rtbOpen_Time1.Text = ""
            End If
            DataGridView1.Rows(24).Cells(INDEX - 1).Value = rtbMsgInp_1_Op_Rec.Text
            DataGridView1.Rows(25).Cells(INDEX - 1).Value = rtbMsgInp_1_Cl_Rec.Text
            DataGridView1.Rows(29).Cells(INDEX - 1).Value = rtbOpen_Time1.Text
        ElseIf INDEX = 3 Then
            If Enab = 1 Then
                If rbGroupAB.Checked = False Then
                    rtbOpen_Time1.Text = (24 / (cmbNumInp.SelectedIndex + 1)).ToString + " Seconds"
                    rtbGrpMsgLen.Text = (24 / (cmbNumInp.SelectedIndex + 1)).ToString
                    rtbGrpMsgLen.SelectionAlignment = HorizontalAlignment.Center
                Else
                    rtbOpen_Time1.Text = ((24 / (cmbNumInp.SelectedIndex + 1)) / 2).ToString + " Seconds"
                    rtbGrpMsgLen.Text = ((24 / (cmbNumInp.SelectedIndex + 1)) / 2).ToString
                    rtbGrpMsgLen.SelectionAlignment = HorizontalAlignment.Center
                End If
            Else
                rtbOpen_Time1.Text = ""
            End If
            DataGridView1.Rows(24).Cells(INDEX - 1).Value = rtbMsgInp_1_Op_Rec.Text
            DataGridView1.Rows(25).Cells(INDEX - 1).Value = rtbMsgInp_1_Cl_Rec.Text
            DataGridView1.Rows(29).Cells(INDEX - 1).Value = rtbOpen_Time1.Text
        ElseIf INDEX = 4 Then
            If Enab = 1 Then
                ' Comparing a Boolean with 0 is True when the button is unchecked, the same test
                ' as "= False" in the other branches.
                If rbGroupAB.Checked = 0 Then
                    rtbOpen_Time1.Text = (24 / (cmbNumInp.SelectedIndex + 1)).ToString + " Seconds"
                    rtbGrpMsgLen.Text = (24 / (cmbNumInp.SelectedIndex + 1)).ToString
                    rtbGrpMsgLen.SelectionAlignment = HorizontalAlignment.Center
                Else
                    rtbOpen_Time1.Text = ((24 / (cmbNumInp.SelectedIndex + 1)) / 2).ToString + " Seconds"
                    rtbGrpMsgLen.Text = ((24 / (cmbNumInp.SelectedIndex + 1)) / 2).ToString
                    rtbGrpMsgLen.SelectionAlignment = HorizontalAlignment.Center
                End If
            Else
                rtbOpen_Time1.Text = ""
            End If
            DataGridView1.Rows(24).Cells(INDEX - 1).Value = rtbMsgInp_1_Op_Rec.Text
            DataGridView1.Rows(25).Cells(INDEX - 1).Value = rtbMsgInp_1_Cl_Rec.Text
            DataGridView1.Rows(29).Cells(INDEX - 1).Value = rtbOpen_Time1.Text
        End If

    End Sub
    ''' <summary>
    ''' Runs when the user commits a new input count. After a one-time confirmation it clears every
    ''' recorded-message bit and refreshes times for all four inputs. Non-POS models also enable or
    ''' disable the per-input checkboxes. On cancel it reverts the combo to the last accepted count.
    ''' In every case it then shades the grid columns of unused inputs.
    ''' </summary>
    Private Sub cmbNumInp_SelectionChangeCommitted(ByVal sender As Object, ByVal e As System.EventArgs) Handles cmbNumInp.SelectionChangeCommitted
        Dim choice As Integer, style As MsgBoxStyle

        style = MsgBoxStyle.OkCancel + MsgBoxStyle.Critical
        choice = MsgBoxResult.Ok

        ' POS models use a group message, so the warning mentions the Group Message and times come
        ' from Update_TimesPOS.
        If POSmodel = True Then
            ' Prompt only until the first accepted change. After that DataChanged is True and
            ' count changes apply without asking.
            If DataChanged = False Then
                choice = MsgBox("Selecting this will change the message allocation. Any programmed Group Message" + Chr(13) + Chr(10) + _
                                 "will have to be re-recorded. Click ""OK"" to accept changes or ""Cancel"".", style, "Message Allocation Changed")
            End If
            If choice = MsgBoxResult.Ok Then
                DataChanged = True
                ' A new count reallocates every input, so every recorded bit for all four inputs
                ' is cleared at once.
                Structures.RadioData.UserPrefs.Msg_Recorded = 0
                ' Saved only on acceptance, so currentNumInp always holds the last confirmed count
                ' for the Cancel path to restore.
                currentNumInp = cmbNumInp.SelectedIndex   ' grab current number of inputs (for later potential abort)
                ' SelectedIndex n means n + 1 inputs. Inputs 1 to n + 1 get Enab = 1 and the rest
                ' get 0. For example, SelectedIndex 1 enables inputs 1-2 and blanks 3-4.
                If cmbNumInp.SelectedIndex = 0 Then
                    Update_TimesPOS(1, 1)
                    Update_TimesPOS(2, 0)
                    Update_TimesPOS(3, 0)
                    Update_TimesPOS(4, 0)
                ElseIf cmbNumInp.SelectedIndex = 1 Then
                    Update_TimesPOS(1, 1)
                    Update_TimesPOS(2, 1)
                    Update_TimesPOS(3, 0)
                    Update_TimesPOS(4, 0)
                ElseIf cmbNumInp.SelectedIndex = 2 Then
                    Update_TimesPOS(1, 1)
                    Update_TimesPOS(2, 1)
                    Update_TimesPOS(3, 1)
                    Update_TimesPOS(4, 0)
                ElseIf cmbNumInp.SelectedIndex = 3 Then
                    Update_TimesPOS(1, 1)
                    Update_TimesPOS(2, 1)
                    Update_TimesPOS(3, 1)
                    Update_TimesPOS(4, 1)
                End If
            Else
                ' SelectionChangeCommitted is raised only by user action, so setting SelectedIndex
                ' here does not re-enter this handler.
                cmbNumInp.SelectedIndex = currentNumInp
            End If
        Else
            If DataChanged = False Then
                choice = MsgBox("Selecting this will change the message allocation. Any programmed Input message" + Chr(13) + Chr(10) + _
                                 "will have to be re-recorded. Click ""OK"" to accept changes or ""Cancel"".", style, "Message Allocation Changed")
            End If
            If choice = MsgBoxResult.Ok Then
                DataChanged = True
                ' set both into OR
                Structures.RadioData.UserPrefs.Msg_Recorded = 0
                currentNumInp = cmbNumInp.SelectedIndex   ' grab current number of inputs (for later potential abort)
                ' Inputs beyond the count are unchecked before they are disabled, so Update_Times
                ' sees them as single. Input 1's checkbox is never disabled here.
                If cmbNumInp.SelectedIndex = 0 Then
                    chkSing_Both_2.Checked = False
                    chkSing_Both_2.Enabled = False
                    chkSing_Both_3.Checked = False
                    chkSing_Both_3.Enabled = False
                    chkSing_Both_4.Checked = False
                    chkSing_Both_4.Enabled = False
                    Update_Times(1, 1)
                    Update_Times(2, 0)
                    Update_Times(3, 0)
                    Update_Times(4, 0)
                ElseIf cmbNumInp.SelectedIndex = 1 Then
                    chkSing_Both_2.Enabled = True
                    chkSing_Both_3.Checked = False
                    chkSing_Both_3.Enabled = False
                    chkSing_Both_4.Checked = False
                    chkSing_Both_4.Enabled = False
                    Update_Times(1, 1)
                    Update_Times(2, 1)
                    Update_Times(3, 0)
                    Update_Times(4, 0)
                ElseIf cmbNumInp.SelectedIndex = 2 Then
                    chkSing_Both_2.Enabled = True
                    chkSing_Both_3.Enabled = True
                    chkSing_Both_4.Checked = False
                    chkSing_Both_4.Enabled = False
                    Update_Times(1, 1)
                    Update_Times(2, 1)
                    Update_Times(3, 1)
                    Update_Times(4, 0)
                ElseIf cmbNumInp.SelectedIndex = 3 Then
                    chkSing_Both_2.Enabled = True
                    chkSing_Both_3.Enabled = True
                    chkSing_Both_4.Enabled = True
                    Update_Times(1, 1)
                    Update_Times(2, 1)
                    Update_Times(3, 1)
                    Update_Times(4, 1)
                End If
            Else
                ' Cancel restores the last accepted count. Msg_Recorded, times and checkboxes stay
                ' as they were.
                cmbNumInp.SelectedIndex = currentNumInp
            End If
        End If
        ' update grid
        For l = 0 To DataGridView1.RowCount - 1

            ' One input: columns 1-3 for inputs 2-4 are greyed on every row.
            If cmbNumInp.SelectedIndex = 0 Then
                DataGridView1.Item(1, l).Style.BackColor = Color.LightGray
                DataGridView1.Item(2, l).Style.BackColor = Color.LightGray
                DataGridView1.Item(3, l).Style.BackColor = Color.LightGray
            ElseIf cmbNumInp.SelectedIndex = 1 Then
                DataGridView1.Item(1, l).Style.BackColor = Color.White
                DataGridView1.Item(2, l).Style.BackColor = Color.LightGray
                DataGridView1.Item(3, l).Style.BackColor = Color.LightGray
            ElseIf cmbNumInp.SelectedIndex = 2 Then
                DataGridView1.Item(1, l).Style.BackColor = Color.White
                DataGridView1.Item(2, l).Style.BackColor = Color.White
                DataGridView1.Item(3, l).Style.BackColor = Color.LightGray
            ElseIf cmbNumInp.SelectedIndex = 3 Then
                DataGridView1.Item(1, l).Style.BackColor = Color.White
                DataGridView1.Item(2, l).Style.BackColor = Color.White
                DataGridView1.Item(3, l).Style.BackColor = Color.White
            End If
        Next l

    End Sub

    ''' <summary>
    ''' Index 0 of the open time-between-messages list disables playing and recording input 1's open
    ''' message. Any other index enables both buttons.
    ''' </summary>
    Private Sub cmbTimeBetweenMsgOP1_SelectedIndexChanged(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles cmbTimeBetweenMsgOP1.SelectedIndexChanged
        If cmbTimeBetweenMsgOP1.SelectedIndex = 0 Then
            cmdPlayOpen1.Enabled = False
            cmdRecordOpen1.Enabled = False
        Else
            cmdPlayOpen1.Enabled = True
            cmdRecordOpen1.Enabled = True
        End If

    End Sub
    ''' <summary>
    ''' Same rule for the closed message: index 0 disables its play and record buttons.
    ''' </summary>
    Private Sub cmbTimeBetweenMsgCL1_SelectedIndexChanged(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles cmbTimeBetweenMsgCL1.SelectedIndexChanged
        If cmbTimeBetweenMsgCL1.SelectedIndex = 0 Then
            cmdPlayClosed1.Enabled = False
            cmdRecordClosed1.Enabled = False
        Else
            cmdPlayClosed1.Enabled = True
            cmdRecordClosed1.Enabled = True
        End If
    End Sub

    ''' <summary>
    ''' Sends a play-message command for the open message of the input in ChanIndex.
    ''' </summary>
    Private Sub cmdPlayOpen1_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles cmdPlayOpen1.Click

        ' Or-ing the Booleans gives True if any allocation flag is set, meaning the radio's
        ' message layout no longer matches the form. Playing is refused until it is programmed.
        If (DataChanged Or Datachanged1 Or Datachanged2 Or Datachanged3 Or Datachanged4) = True Then
            MsgBox("Message allocation has changed. The radio must be programmed before any messages can be played.", MsgBoxStyle.OkOnly, "Message Allocation Changed")
            Exit Sub
        End If
        ' else, continue

        If ChanIndex = 1 Then
            usboutBuf(2) = System.Convert.ToInt32("0", 16)
        ElseIf ChanIndex = 2 Then
            usboutBuf(2) = System.Convert.ToInt32("2", 16)
        ElseIf ChanIndex = 3 Then
            usboutBuf(2) = System.Convert.ToInt32("4", 16)
        ElseIf ChanIndex = 4 Then
            usboutBuf(2) = System.Convert.ToInt32("6", 16)
        End If
        ' Byte 0 carries the command code and byte 2 the message number. Byte 1 is not set by this
        ' handler.
        usboutBuf(0) = cmd_Play_Msg   'send action command 0x61 to radio. See PC/PS SPI protocol.pdf
        ' The read follows the write so the radio's reply is taken after each command.
        Call DoUSBWrite()
        Call DoUSBRead()

    End Sub

    ''' <summary>
    ''' Sends a play-message command for the closed message of the input in ChanIndex, under the
    ''' same allocation check as the open button.
    ''' </summary>
    Private Sub cmdPlayClosed1_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles cmdPlayClosed1.Click
        If (DataChanged Or Datachanged1 Or Datachanged2 Or Datachanged3 Or Datachanged4) = True Then
            MsgBox("Message allocation has changed. The radio must be programmed before any messages can be played.", MsgBoxStyle.OkOnly, "Message Allocation Changed")
            Exit Sub
        End If

        ' Closed messages use odd numbers 2 * (ChanIndex - 1) + 1: 1, 3, 5, 7. For example,
        ' ChanIndex 3 sends message 5.
        If ChanIndex = 1 Then
            usboutBuf(2) = System.Convert.ToInt32("1", 16)
        ElseIf ChanIndex = 2 Then
            usboutBuf(2) = System.Convert.ToInt32("3", 16)
        ElseIf ChanIndex = 3 Then
            usboutBuf(2) = System.Convert.ToInt32("5", 16)
        ElseIf ChanIndex = 4 Then
            usboutBuf(2) = System.Convert.ToInt32("7", 16)
        End If
        usboutBuf(0) = cmd_Play_Msg   'send action command 0x61 to radio. See PC/PS SPI protocol.pdf
        ' Same write-then-read order as the open button.
        Call DoUSBWrite()
        Call DoUSBRead()

    End Sub

End Class
