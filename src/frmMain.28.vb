' Prints or previews a text report and keeps several groups of option controls on the form
' consistent with each other. For printing, Print_RadioData reads Print.txt from AppPath into the
' shared string strPrintRecord. DialogsPrintDocument.Print then raises PrintPage once per page,
' and each call draws what fits and cuts that text off the front of strPrintRecord. Preview writes
' the report through one of three save routines and opens the file. The other handlers enable or
' clear dependent controls, limit the ID code boxes to digits using a shared OldValue, and reset
' message allocation when a group is chosen.
Imports System.Drawing.Printing
Imports OBVORIA.Methods
Imports OBVORIA.Structures
Imports RqtReportNamespace

Partial Public Class frmMain
    Inherits System.Windows.Forms.Form

    ''' <summary>
    ''' Reads the report file and prints it only if the user confirms the print dialog. The file
    ''' must contain an END record. It is read with Input, which splits fields at commas, so a line
    ''' containing commas becomes several printed lines.
    ''' </summary>
    Private Sub Print_RadioData()
        Dim FFNum As Integer
        Dim PrinterStatus As DialogResult

        ' A new document is made on each call. Because DialogsPrintDocument is handled with
        ' Handles, assigning it moves the PrintPage handler to the new instance.
        DialogsPrintDocument = New PrintDocument

        With PrintDialog1
            .AllowCurrentPage = False
            .AllowPrintToFile = False
            .AllowSelection = False
            .AllowSomePages = False
            .Document = DialogsPrintDocument
            ' Margins are in hundredths of an inch. The left margin is zero and the other three
            ' are a quarter inch.
            .PrinterSettings.DefaultPageSettings.Margins.Top = 25
            .PrinterSettings.DefaultPageSettings.Margins.Bottom = 25
            .PrinterSettings.DefaultPageSettings.Margins.Left = 0
            .PrinterSettings.DefaultPageSettings.Margins.Right = 25
        End With

        MyFileName = AppPath & "\Print.txt"
        DialogsPrintDocument.PrinterSettings = PrintDialog1.PrinterSettings
        ' Cleared before the dialog opens, so a cancelled dialog leaves no text behind.
        strPrintRecord = ""

        PrinterStatus = PrintDialog1.ShowDialog()
        If PrinterStatus = Windows.Forms.DialogResult.OK Then
            FFNum = FreeFile()

            FileOpen(FFNum, MyFileName, OpenMode.Input)

            ' The first record is read before the loop, and each pass appends the last record read
            ' before reading the next. The END sentinel is therefore never added to
            ' strPrintRecord.
            Input(FFNum, strPrintTestData)
            Do
                strPrintRecord = strPrintRecord & strPrintTestData & vbNewLine
                Input(FFNum, strPrintTestData)
            Loop Until strPrintTestData = "END"
            FileClose(FFNum)

            ' Starts the PrintPage cycle, which consumes strPrintRecord page by page.
            DialogsPrintDocument.Print()
        End If

    End Sub


    ''' <summary>
    ''' Saves the report and then hands it to the shell to open. ExpandedModel is checked first, so
    ''' it wins if RQAmodel is also set; if neither is set, the RQT routine is used. The file opens
    ''' only if the save routine returns True. Windows paths ignore case, so print.txt is the same
    ''' file Print_RadioData reads.
    ''' </summary>
    Private Sub mfilePrintPreview_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles mfilePrintPreview.Click
        Dim result As Boolean


        If ExpandedModel = True Then
            result = Save_Print_File_ExpModel()
        ElseIf RQAmodel = True Then
            result = Save_Print_File_RQA()
        Else
            result = Save_Print_File_RQT()
        End If

        If result = True Then
            System.Diagnostics.Process.Start(AppPath & "\print.txt")
        End If
    End Sub

    ''' <summary>
    ''' Prints one page of strPrintRecord and keeps the unprinted rest for the next call. For
    ''' example, with 5000 characters of which 3200 fit, it draws 3200, leaves 1800 and sets
    ''' HasMorePages. The next call then draws the remainder and stops. An empty string gives one
    ''' blank page.
    ''' </summary>
    Private Sub DialogsPrintDocument_PrintPage(ByVal sender As Object, ByVal e As System.Drawing.Printing.PrintPageEventArgs) Handles DialogsPrintDocument.PrintPage

        Dim charsFitted As Integer
        Dim linesFilled As Integer
        Dim theFont As New Font("courier new", 8)
        Dim formatRect As New RectangleF(e.MarginBounds.Left, e.MarginBounds.Top, e.MarginBounds.Width, e.MarginBounds.Height)
        ' The measuring area is one font line shorter than the margin box. This keeps the counted
        ' text from including a last line that the drawing rectangle would clip.
        Dim Sizeformat As New SizeF(e.MarginBounds.Width, e.MarginBounds.Height - theFont.GetHeight(e.Graphics))
        Dim strFormat As New System.Drawing.StringFormat()

        ' Word trimming makes the measured cut fall on a word boundary, so pages do not split
        ' words.
        strFormat.Trimming = StringTrimming.Word
        e.Graphics.MeasureString(strPrintRecord, theFont, Sizeformat, strFormat, charsFitted, linesFilled)
        ' Only the characters MeasureString reported as fitting are drawn, which keeps the drawn
        ' page and the removed text in step.
        Dim Textdraw As String = strPrintRecord.Substring(0, charsFitted)
        e.Graphics.DrawString(Textdraw, theFont, System.Drawing.Brushes.Black, formatRect, strFormat)

        If charsFitted < strPrintRecord.Length Then
            strPrintRecord = strPrintRecord.Remove(0, charsFitted)
            e.HasMorePages = True
        Else
            e.HasMorePages = False
        End If
        ' The font and format are created on every page, so they are disposed on every page as
        ' well.
        strFormat.Dispose()
        theFont.Dispose()
    End Sub

    ''' <summary>
    ''' Either latch checkbox counts as a latch being set. While one is checked, Latch None is
    ''' cleared and Press and Hold is enabled only when fwrev is at least 32.11, so 32.10 disables
    ''' it. When both are clear, Latch None is selected.
    ''' </summary>
    Private Sub chkLatchClosed1_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles chkLatchClosed1.Click
        If chkLatchClosed1.Checked Then
            rbLatchNone1.Checked = False
            If fwrev >= 32.11 Then
                chkPressNHoldRes.Enabled = True
            Else
                chkPressNHoldRes.Enabled = False
            End If
        ElseIf chkLatchOpen1.Checked = True Then
            rbLatchNone1.Checked = False
            If fwrev >= 32.11 Then
                chkPressNHoldRes.Enabled = True
            Else
                chkPressNHoldRes.Enabled = False
            End If
        Else
            rbLatchNone1.Checked = True

            ' With a keyfob selected, Press and Hold is left as it is. Otherwise it is disabled
            ' and unchecked.
            If rbKeyfob1.Checked Then
                'the user cannot set both keyfob and Latch at the same time
            Else
                chkPressNHoldRes.Enabled = False
                chkPressNHoldRes.Checked = False
            End If
        End If
    End Sub

    ''' <summary>
    ''' Mirror of chkLatchClosed1_Click with the two latch checkboxes swapped, so either one
    ''' produces the same result.
    ''' </summary>
    Private Sub chkLatchOpen1_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles chkLatchOpen1.Click
        If chkLatchOpen1.Checked Then
            rbLatchNone1.Checked = False
            If fwrev >= 32.11 Then
                chkPressNHoldRes.Enabled = True
            Else
                chkPressNHoldRes.Enabled = False
            End If
        ElseIf chkLatchClosed1.Checked = True Then
            rbLatchNone1.Checked = False
            If fwrev >= 32.11 Then
                chkPressNHoldRes.Enabled = True
            Else
                chkPressNHoldRes.Enabled = False
            End If
        Else
            rbLatchNone1.Checked = True

            If rbKeyfob1.Checked Then
                'the user cannot set both keyfob and Latch at the same time
            Else
                chkPressNHoldRes.Enabled = False
                chkPressNHoldRes.Checked = False
            End If
        End If
    End Sub

    ''' <summary>
    ''' cmbAppPwrBattMsg stays enabled while either this box or chkEPFAFB is checked. It is disabled
    ''' and cleared only when both are unchecked.
    ''' </summary>
    Private Sub chkLBFAFB_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles chkLBFAFB.Click
        If chkLBFAFB.Checked Then
            cmbAppPwrBattMsg.Enabled = True
        ElseIf chkEPFAFB.Checked = True Then
        Else
            cmbAppPwrBattMsg.Enabled = False
            cmbAppPwrBattMsg.Checked = False
        End If
    End Sub

    ''' <summary>
    ''' Same rule as chkLBFAFB_Click, seen from the other checkbox.
    ''' </summary>
    Private Sub chkEPFAFB_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles chkEPFAFB.Click
        If chkEPFAFB.Checked Then
            cmbAppPwrBattMsg.Enabled = True
        ElseIf chkLBFAFB.Checked = True Then
        Else
            cmbAppPwrBattMsg.Enabled = False
            cmbAppPwrBattMsg.Checked = False
        End If
    End Sub

    ''' <summary>
    ''' Choosing 1-second input polling changes the delay box's Tag and forces the TX message delay
    ''' up to at least 1.
    ''' </summary>
    Private Sub rbPS1s_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles rbPS1s.Click
        rtbMsgDlyTX.Tag = "V|1|5|"

        ' The text is compared as a number. For example, "0.25" is below 1, so the user is warned
        ' and the delay is reset to 1. Text that is not numeric cannot be converted here.
        If rtbMsgDlyTX.Text < 1 Then
            MsgBox("With inputs checked every second, the Message delay on TX can not be less than 1 SEC." & vbNewLine & "Message delay on TX is being set to 1 SEC", MsgBoxStyle.OkOnly, "Message delay on TX Error")
            rtbMsgDlyTX.Text = "1"
            ' The box is re-centred after its text is replaced.
            rtbMsgDlyTX.SelectionAlignment = HorizontalAlignment.Center
        End If
    End Sub

    ''' <summary>
    ''' Only the Tag changes here; the current delay value is not checked.
    ''' </summary>
    Private Sub rbPS250ms_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles rbPS250ms.Click
        rtbMsgDlyTX.Tag = "V|.25|5|"
    End Sub

    ''' <summary>
    ''' Marks Enter as handled when it is pressed in any of these boxes, so the key is not passed on
    ''' as ordinary input.
    ''' </summary>
    Private Sub My_KeyDown(ByVal sender As Object, ByVal e As System.Windows.Forms.KeyEventArgs) Handles _
        rtbIDCodeE.KeyDown, rtbIDCode9.KeyDown, rtbIDCode8.KeyDown, rtbIDCode7.KeyDown, rtbIDCode6.KeyDown, rtbIDCode5.KeyDown, rtbIDCode4.KeyDown, rtbIDCode3.KeyDown, rtbIDCode2.KeyDown, rtbIDCode1.KeyDown, rtbIDCode0.KeyDown, _
        rtbIDDelay.KeyDown, rtbIDDuration.KeyDown, rtbClosed_Time1.KeyDown, rtbOpen_Time1.KeyDown, rtbHiAnaSetPt1.KeyDown, rtbLoAnaSetPt1.KeyDown, rtbMsgInp_1_Cl_Rec.KeyDown, rtbMsgInp_1_Op_Rec.KeyDown, rtbMsgDlyTX.KeyDown, _
        rtbTxFreq1.KeyDown, rtbTxFreqPwr.KeyDown, rtbDTMF_Power.KeyDown, rtbSelcall_Power.KeyDown, _
        rtbDTMF_1cl.KeyDown, rtbSelcall_1cl.KeyDown, rtbDTMF_1op.KeyDown, rtbSelcall_1op.KeyDown, _
        rtbFinger.KeyDown, rtbCustID.KeyDown, rtbHyst1.KeyDown, _
        rtbTxFreq1_2.KeyDown, rtbClosed_Time1_2.KeyDown, rtbOpen_Time1_2.KeyDown, rtb_LoBat_Time_2.KeyDown, rtb_PwrFail_Time_2.KeyDown
        If e.KeyCode = Keys.Enter Then e.Handled = True
    End Sub

    Private Sub rtbIDCode_Enter(ByVal sender As Object, ByVal e As EventArgs) Handles _
        rtbIDCodeE.Enter, rtbIDCode9.Enter, rtbIDCode8.Enter, rtbIDCode7.Enter, rtbIDCode6.Enter, rtbIDCode5.Enter, rtbIDCode4.Enter, rtbIDCode3.Enter, rtbIDCode2.Enter, rtbIDCode1.Enter, rtbIDCode0.Enter
        ' OldValue is shared by all the ID code boxes. It holds the text a box had on entry, so
        ' Escape or a failed range check can restore it.
        OldValue = sender.Text
    End Sub

    Private Sub rtbIDCode_KeyPress(ByVal sender As Object, ByVal e As System.Windows.Forms.KeyPressEventArgs) Handles _
        rtbIDCodeE.KeyPress, rtbIDCode9.KeyPress, rtbIDCode8.KeyPress, rtbIDCode7.KeyPress, rtbIDCode6.KeyPress, rtbIDCode5.KeyPress, rtbIDCode4.KeyPress, rtbIDCode3.KeyPress, rtbIDCode2.KeyPress, rtbIDCode1.KeyPress, rtbIDCode0.KeyPress
        ' Digits are accepted and Backspace is let through. Escape restores the entry value, Enter
        ' validates the box, and every other key is blanked out so it is not typed.
        If InStr("0123456789", e.KeyChar) > 0 Then
            sender.SelectionAlignment = HorizontalAlignment.Center
        ElseIf e.KeyChar = ChrW(Keys.Back) Then
        ElseIf e.KeyChar = ChrW(Keys.Escape) Then
            e.KeyChar = ""
            sender.Text = OldValue
            sender.SelectionAlignment = HorizontalAlignment.Center
        ElseIf e.KeyChar = ChrW(Keys.Enter) Then
            e.KeyChar = ""
            ' A value that fails Range.RangeCheck is replaced by the value the box had on entry.
            If Range.RangeCheck(sender) = False Then sender.Text = OldValue
            sender.SelectionAlignment = HorizontalAlignment.Center
        Else
            e.KeyChar = ""
        End If
    End Sub

    Private Sub rtbIDCode_Leave(ByVal sender As Object, ByVal e As EventArgs) Handles _
        rtbIDCodeE.Leave, rtbIDCode9.Leave, rtbIDCode8.Leave, rtbIDCode7.Leave, rtbIDCode6.Leave, rtbIDCode5.Leave, rtbIDCode4.Leave, rtbIDCode3.Leave, rtbIDCode2.Leave, rtbIDCode1.Leave, rtbIDCode0.Leave
        ' The same check runs when focus leaves a box, so a value typed without pressing Enter is
        ' still validated.
        If Range.RangeCheck(sender) = False Then sender.Text = OldValue
        sender.SelectionAlignment = HorizontalAlignment.Center
    End Sub
    ''' <summary>
    ''' Group A's message allocation is reset after confirmation. The prompt appears only while
    ''' Datachanged2 is False, and once accepted, later group changes skip it. A result of 1 is OK.
    ''' Times become 24 divided by the number of inputs: SelectedIndex 2 gives 3 inputs and "8
    ''' Seconds", and index 4 gives 4.8. Cancel restores chkSing_Both_2 from Curr_chkSing_Both_2.
    ''' </summary>
    Private Sub rbGroupA_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles rbGroupA.Click
        Dim value As Integer
        Dim style As MsgBoxStyle

        style = MsgBoxStyle.OkCancel Or MsgBoxStyle.Critical
        value = 1
        If Datachanged2 = False Then
            value = MsgBox("Selecting this will change the message allocation for Group A. Any programmed messages" & vbNewLine & "for Group A will have to be reprogrammed. Click ""OK"" to accept changes or ""Cancel"".", style, "Message Allocation Changed")
        End If

        If value = 1 Then
            Datachanged2 = True
            Load_Input_Data()
            rtbMsgInp_1_Cl_Rec.Text = "No"
            rtbMsgInp_1_Cl_Rec.SelectionAlignment = HorizontalAlignment.Center
            rtbMsgInp_1_Op_Rec.Text = "No"
            rtbMsgInp_1_Op_Rec.SelectionAlignment = HorizontalAlignment.Center
            rtbOpen_Time1.Text = (24 / (cmbNumInp.SelectedIndex + 1)) & " Seconds"
            rtbClosed_Time1.Text = (24 / (cmbNumInp.SelectedIndex + 1)) & " Seconds"
            rtbGrpMsgLen.Text = (24 / (cmbNumInp.SelectedIndex + 1))
            rtbGrpMsgLen.SelectionAlignment = HorizontalAlignment.Center
            Curr_chkSing_Both_2 = False
            ' Testing the bit before the Xor means the Xor can only clear bits 32 and 16, never
            ' set them.
            If (Structures.RadioData.UserPrefs.Msg_Recorded And 32) = 32 Then Structures.RadioData.UserPrefs.Msg_Recorded = Structures.RadioData.UserPrefs.Msg_Recorded Xor 32
            If (Structures.RadioData.UserPrefs.Msg_Recorded And 16) = 16 Then Structures.RadioData.UserPrefs.Msg_Recorded = Structures.RadioData.UserPrefs.Msg_Recorded Xor 16
        Else
            chkSing_Both_2.Checked = Curr_chkSing_Both_2
        End If
        ' The grid is refreshed whether or not the change was accepted. ChanIndex is set 1-based
        ' before each UpdateGrid call, covering channels 1 to SelectedIndex + 1.
        For intChan As Integer = 0 To cmbNumInp.SelectedIndex Step 1
            ChanIndex = intChan + 1
            UpdateGrid()
        Next
    End Sub

    ''' <summary>
    ''' Same steps as rbGroupA_Click; only the prompt text names Group B.
    ''' </summary>
    Private Sub rbGroupB_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles rbGroupB.Click
        Dim value As Integer
        Dim style As MsgBoxStyle


        style = MsgBoxStyle.OkCancel Or MsgBoxStyle.Critical

        value = 1
        If Datachanged2 = False Then
            value = MsgBox("Selecting this will change the message allocation for Group B. Any programmed messages" & vbNewLine & "for Group B will have to be reprogrammed. Click ""OK"" to accept changes or ""Cancel"".", style, "Message Allocation Changed")
        End If

        If value = 1 Then
            Datachanged2 = True
            Load_Input_Data()
            rtbMsgInp_1_Cl_Rec.Text = "No"
            rtbMsgInp_1_Cl_Rec.SelectionAlignment = HorizontalAlignment.Center
            rtbMsgInp_1_Op_Rec.Text = "No"
            rtbMsgInp_1_Op_Rec.SelectionAlignment = HorizontalAlignment.Center
            rtbOpen_Time1.Text = (24 / (cmbNumInp.SelectedIndex + 1)) & " Seconds"
            rtbClosed_Time1.Text = (24 / (cmbNumInp.SelectedIndex + 1)) & " Seconds"
            rtbGrpMsgLen.Text = (24 / (cmbNumInp.SelectedIndex + 1))
            rtbGrpMsgLen.SelectionAlignment = HorizontalAlignment.Center
            Curr_chkSing_Both_2 = False
            If (Structures.RadioData.UserPrefs.Msg_Recorded And 32) = 32 Then Structures.RadioData.UserPrefs.Msg_Recorded = Structures.RadioData.UserPrefs.Msg_Recorded Xor 32
            If (Structures.RadioData.UserPrefs.Msg_Recorded And 16) = 16 Then Structures.RadioData.UserPrefs.Msg_Recorded = Structures.RadioData.UserPrefs.Msg_Recorded Xor 16
        Else
            chkSing_Both_2.Checked = Curr_chkSing_Both_2
        End If

        For intChan As Integer = 0 To cmbNumInp.SelectedIndex Step 1
            ChanIndex = intChan + 1
            UpdateGrid()
        Next
    End Sub

    ''' <summary>
    ''' Like rbGroupA_Click, but both groups share the time, so each value is halved: index 2 gives
    ''' 24 / 3 / 2 = 4 seconds. Curr_chkSing_Both_2 becomes True instead of False.
    ''' </summary>
    Private Sub rbGroupAB_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles rbGroupAB.Click
        Dim value As Integer
        Dim style As MsgBoxStyle


        style = MsgBoxStyle.OkCancel Or MsgBoxStyle.Critical
        value = 1
        If Datachanged2 = False Then
            value = MsgBox("Selecting this will change the message allocation for Group A and B. Any programmed messages" & vbNewLine & "for Group A and B will have to be reprogrammed. Click ""OK"" to accept changes or ""Cancel"".", style, "Message Allocation Changed")
        End If

        If value = 1 Then
            Datachanged2 = True
            Load_Input_Data()
            rtbMsgInp_1_Cl_Rec.Text = "No"
            rtbMsgInp_1_Cl_Rec.SelectionAlignment = HorizontalAlignment.Center
            rtbMsgInp_1_Op_Rec.Text = "No"
            rtbMsgInp_1_Op_Rec.SelectionAlignment = HorizontalAlignment.Center
            rtbOpen_Time1.Text = (24 / (cmbNumInp.SelectedIndex + 1) / 2) & " Seconds"
            rtbClosed_Time1.Text = (24 / (cmbNumInp.SelectedIndex + 1) / 2) & " Seconds"
            rtbGrpMsgLen.Text = (24 / (cmbNumInp.SelectedIndex + 1) / 2)
            rtbGrpMsgLen.SelectionAlignment = HorizontalAlignment.Center
            Curr_chkSing_Both_2 = True
            If (Structures.RadioData.UserPrefs.Msg_Recorded And 32) = 32 Then Structures.RadioData.UserPrefs.Msg_Recorded = Structures.RadioData.UserPrefs.Msg_Recorded Xor 32
            If (Structures.RadioData.UserPrefs.Msg_Recorded And 16) = 16 Then Structures.RadioData.UserPrefs.Msg_Recorded = Structures.RadioData.UserPrefs.Msg_Recorded Xor 16
        Else
            chkSing_Both_2.Checked = Curr_chkSing_Both_2
        End If

        For intChan As Integer = 0 To cmbNumInp.SelectedIndex Step 1
            ChanIndex = intChan + 1
            UpdateGrid()
        Next
    End Sub

    ''' <summary>
    ''' Replaces the main group box with the debug group box in the same view.
    ''' </summary>
    Private Sub DebugToolStripMenuItem_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles DebugToolStripMenuItem.Click
        gbMain.Visible = False
        gbDebug.Visible = True
    End Sub

    ''' <summary>
    ''' Both the escalation channel group and the second-channel ANI panel follow this checkbox.
    ''' </summary>
    Private Sub chkEscalateEn_CheckedChanged(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles chkEscalateEn.CheckedChanged
        If sender.checked Then
            gbEscalateChannel.Enabled = True
            pnlANISecondChannel.Enabled = True
        Else
            gbEscalateChannel.Enabled = False
            pnlANISecondChannel.Enabled = False
        End If
    End Sub

    ''' <summary>
    ''' Index 0 disables every escalation control and unchecks chkEscalateEn, which also runs its
    ''' CheckedChanged handler. Any other index enables the timing controls and the checkbox, and
    ''' the channel group and ANI panel then follow chkEscalateEn.
    ''' </summary>
    Private Sub cmbEscMsgOn_SelectedIndexChanged(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles cmbEscMsgOn.SelectedIndexChanged
        If sender.SelectedIndex = 0 Then
            lblTimeBetweenMsgESC.Enabled = False
            cmbTimeBetweenMsgESC.Enabled = False
            pnlANISecondChannel.Enabled = False
            gbEscalateChannel.Enabled = False
            chkEscalateEn.Enabled = False
            chkEscalateEn.Checked = False
        Else
            lblTimeBetweenMsgESC.Enabled = True
            cmbTimeBetweenMsgESC.Enabled = True
            pnlANISecondChannel.Enabled = chkEscalateEn.Checked

            gbEscalateChannel.Enabled = True
            chkEscalateEn.Enabled = True
            ' This overrides the unconditional enable above, so the group ends up matching the
            ' checkbox.
            If chkEscalateEn.Checked Then
                gbEscalateChannel.Enabled = True
            Else
                gbEscalateChannel.Enabled = False
            End If
        End If
    End Sub
End Class
