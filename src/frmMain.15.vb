' Checks and tidies the transmit frequencies typed into rich text boxes on the main form: the
' first transmit frequency and its second and third test frequencies. Each box's Enter handler
' saves its current text in the shared OldValue field and resets the matching frequency-table
' combo to its first entry. KeyPress filters keystrokes and validates when Enter is pressed, and
' Leave validates through EnterFreqCR, FreqRangeCheck and FormatFreq. A rejected entry is replaced
' with OldValue, so Enter must run before KeyPress or Leave for the right value to come back. The
' handlers do nothing while MURS or LiteProg is set, and the test-frequency handlers also stop
' while CAN_GMRS is set.
Imports System.Windows.Forms.MessageBoxButtons
Imports System.Windows.Forms.MessageBoxIcon
Imports System.Windows.Forms.DialogResult
Partial Public Class frmMain
    Inherits System.Windows.Forms.Form

    ''' <summary>
    ''' Accepts the text as a megahertz value only if it falls exactly on the channel step: 2.5 kHz
    ''' when VHFmodel is True, 6.25 kHz otherwise. Valid text is rewritten with six decimals. An
    ''' invalid number brings up a warning, and text that is not a number is quietly replaced with
    ''' OldValue.
    ''' </summary>
    Public Sub EnterFreqCR(ByVal CurText As RichTextBox)
        Dim NewText As String
        Dim CurFreq As Double
        Dim TempFreq As Long

        NewText = CurText.Text

        Dim tfreqMod5 As Long
        Dim tfreqMod2_5 As Long
        Dim tremainder5 As Long
        Dim tremainder2_5 As Long

        If IsNumeric(NewText) Then

            If VHFmodel = True Then
                ' Val only reads a period as the decimal point, so any comma is swapped out before
                ' the megahertz value is scaled to hertz.
                CurFreq = Val(Replace(NewText, ",", ".")) * 1000000
                TempFreq = (CurFreq + 1562.5) \ 3125
                ' Adding half a step before the integer division picks the nearest multiple of
                ' 2500 Hz, and the difference from it is zero only on a step. For example,
                ' 146.5125 MHz is 146512500 Hz; 146513750 \ 2500 = 58605, and 58605 × 2500 =
                ' 146512500, so the remainder is 0.
                tfreqMod5 = (CurFreq + 1250) \ 2500
                tremainder5 = Math.Abs((CurFreq - (TempFreq * 3125)))
                ' Storing the absolute difference in a Long rounds it to whole hertz, which
                ' absorbs the small floating-point error left by the decimal scaling.
                tremainder2_5 = Math.Abs((CurFreq - (tfreqMod5 * 2500)))
                If tremainder2_5 = 0 Then
                    ' The rewrite assumes the comma is the fourth character, after a three-digit
                    ' megahertz part, so "146,5125" becomes "146.5125" and then "146.512500".
                    If InStr(CurText.Text, ",") > 0 Then CurText.Text = Mid(CurText.Text, 1, 3) & "." & Mid(CurText.Text, 5)
                    CurText.Text = Microsoft.VisualBasic.Strings.Format(Val(CurText.Text), "###.000000")
                Else
                    'Advise user that they entered something other than a legitimate frequency
                    MsgBox("The frequency entered, " & CurText.Text & ", is not a valid frequency.", MsgBoxStyle.Exclamation, "Invalid Frequency")
                    ' Restoring OldValue depends on the same box's Enter handler having saved it.
                    CurText.Text = OldValue
                End If

            Else
                CurFreq = Val(Replace(NewText, ",", ".")) * 1000000
                TempFreq = (CurFreq + 1562.5) \ 3125
                ' The same nearest-step test uses a 6250 Hz step here. 462.5625 MHz is 462562500
                ' Hz, exactly 74010 steps, so it passes; 462.5600 MHz is 2500 Hz from the nearest
                ' step and is rejected.
                tfreqMod5 = (CurFreq + 3125) \ 6250
                tremainder5 = Math.Abs((CurFreq - (TempFreq * 3125)))
                tremainder2_5 = Math.Abs((CurFreq - (tfreqMod5 * 6250)))
                If tremainder2_5 = 0 Then
                    If InStr(CurText.Text, ",") > 0 Then CurText.Text = Mid(CurText.Text, 1, 3) & "." & Mid(CurText.Text, 5)
                    CurText.Text = Microsoft.VisualBasic.Strings.Format(Val(CurText.Text), "###.000000")
                Else
                    'Advise user that they entered something other than a legitimate frequency
                    MsgBox("The frequency entered, " & CurText.Text & ", is not a valid frequency.", MsgBoxStyle.Exclamation, "Invalid Frequency")
                    CurText.Text = OldValue
                    CurText.SelectionAlignment = HorizontalAlignment.Center
                End If
            End If

        Else
            ' Text that is not a number, including an empty box, is thrown away without any
            ' message.
            CurText.Text = OldValue
        End If

    End Sub

#Region "Tx Freq"

    ' Tx Freq 1
    Private Sub rtbTxFreq1_Enter(ByVal sender As Object, ByVal e As System.EventArgs) Handles rtbTxFreq1.Enter
        ' Saving the text, resetting the table combo and then writing the saved text back leaves
        ' the box showing its value on entry even if the combo reset changed it. Selecting it all
        ' lets typing replace it.
        If MURS Or LiteProg Then Exit Sub
        If CAN Or BC Then
            OldValue = rtbTxFreq1.Text
            cmbTxFrqTable1.SelectedIndex = 0
            rtbTxFreq1.Text = OldValue
            rtbTxFreq1.Select(0, rtbTxFreq1.Text.Length)
            ' Wideband input can be turned on or off only while CAN or BC is set.
            chkWidebandINPUT.Enabled = True
        Else
            OldValue = rtbTxFreq1.Text
            cmbTxFrqTable1.SelectedIndex = 0
            rtbTxFreq1.Text = OldValue
            rtbTxFreq1.Select(0, rtbTxFreq1.Text.Length)
            chkWidebandINPUT.Enabled = False
        End If
    End Sub

    Private Sub rtbTxFreq1_KeyPress(ByVal sender As Object, ByVal e As System.Windows.Forms.KeyPressEventArgs) Handles rtbTxFreq1.KeyPress

        If MURS Or LiteProg Then Exit Sub
        If e.KeyChar = " "c Then
            ' Setting KeyChar to Chr(0) swallows the key, so spaces never reach the box.
            e.KeyChar = Chr(0)
        ElseIf e.KeyChar = Chr(27) Then
            rtbTxFreq1.Text = OldValue
            rtbTxFreq1.Select(0, rtbTxFreq1.Text.Length)
        ElseIf e.KeyChar = vbBack Then
            ' Backspace passes through so editing still works.
            Exit Sub
        ElseIf e.KeyChar = vbCr Then
            cmbTxFrqTable1.SelectedIndex = 0
            ' On Enter, the combo is reset and EnterFreq handles the entry before the range check.
            ' A failed check restores OldValue and selects it for retyping.
            EnterFreq(e, sender)
            If FreqRangeCheck(rtbTxFreq1, RadioData) = False Then
                rtbTxFreq1.Text = OldValue
                rtbTxFreq1.Focus()
                rtbTxFreq1.Select(0, rtbTxFreq1.Text.Length)
            End If
        ElseIf InStr("0123456789.", e.KeyChar) > 0 Then
            Exit Sub
        Else
            e.KeyChar = Chr(0)
        End If

    End Sub

    Private Sub rtbTxFreq1_Leave(ByVal sender As Object, ByVal e As System.EventArgs) Handles rtbTxFreq1.Leave

        Dim FreqCheck As Boolean

        If MURS Or LiteProg Then Exit Sub
        cmbTxFrqTable1.SelectedIndex = 0
        ' The sender is passed to EnterFreqCR as the rich text box, so step checking and the
        ' six-decimal format are applied before FreqRangeCheck sees the text.
        EnterFreqCR(sender)
        FreqCheck = FreqRangeCheck(rtbTxFreq1, RadioData)

        If FreqCheck = False Then
            rtbTxFreq1.Text = OldValue
            rtbTxFreq1.Focus()
            rtbTxFreq1.Select(0, rtbTxFreq1.Text.Length)
        Else
            ' FormatFreq runs only on text that passed the range check.
            rtbTxFreq1.Text = FormatFreq(rtbTxFreq1.Text)
        End If
    End Sub

#End Region


#Region "Tx Freq Test 2"

    ' Test Freq 2
    Private Sub rtbTxFreq1_2_Enter(ByVal sender As Object, ByVal e As System.EventArgs) Handles rtbTxFreq1_2.Enter
        ' Here sender is used late-bound in place of the box itself, with the same save, reset and
        ' restore order as the first transmit frequency.
        If MURS Or LiteProg Or CAN_GMRS Then Exit Sub
        If CAN Or BC Then
            OldValue = sender.Text
            cmbTxFrqTable1_2.SelectedIndex = 0
            sender.Text = OldValue
            sender.Select(0, sender.Text.Length)
            chkWidebandINPUT_2.Enabled = True
        Else
            OldValue = sender.Text
            cmbTxFrqTable1_2.SelectedIndex = 0
            sender.Text = OldValue
            sender.Select(0, sender.Text.Length)
            chkWidebandINPUT_2.Enabled = False
        End If
    End Sub

    Private Sub rtbTxFreq1_2_KeyPress(ByVal sender As Object, ByVal e As System.Windows.Forms.KeyPressEventArgs) Handles rtbTxFreq1_2.KeyPress

        If MURS Or LiteProg Or CAN_GMRS Then Exit Sub
        If e.KeyChar = " "c Then
            e.KeyChar = Chr(0)
        ElseIf e.KeyChar = Chr(27) Then
            sender.Text = OldValue
            sender.Select(0, sender.Text.Length)
        ElseIf e.KeyChar = vbBack Then
            Exit Sub
        ElseIf e.KeyChar = vbCr Then
            cmbTxFrqTable1_2.SelectedIndex = 0
            EnterFreq(e, sender)
            If FreqRangeCheck(sender, RadioData) = False Then
                sender.Text = OldValue
                sender.Focus()
                sender.Select(0, sender.Text.Length)
            Else
                ' In this box a passing entry is also reformatted by FormatFreq straight away on
                ' Enter.
                sender.Text = FormatFreq(sender.Text)
            End If
        ElseIf InStr("0123456789.", e.KeyChar) > 0 Then
            Exit Sub
        Else
            e.KeyChar = Chr(0)
        End If

    End Sub

    Private Sub rtbTxFreq1_2_Leave(ByVal sender As Object, ByVal e As System.EventArgs) Handles rtbTxFreq1_2.Leave

        If MURS Or LiteProg Or CAN_GMRS Then Exit Sub

        cmbTxFrqTable1_2.SelectedIndex = 0
        ' Leaving the box runs the same step check, range check and restore-or-format sequence as
        ' the first transmit frequency.
        EnterFreqCR(sender)
        If FreqRangeCheck(sender, RadioData) = False Then
            sender.Text = OldValue
            sender.Focus()
            sender.Select(0, sender.Text.Length)
        Else
            sender.Text = FormatFreq(sender.Text)
        End If
    End Sub

#End Region


#Region "Tx Freq Test 3"

    ' Test Freq 3
    Private Sub rtbTxFreq1_3_Enter(ByVal sender As Object, ByVal e As System.EventArgs) Handles rtbTxFreq1_3.Enter

        ' Same entry behaviour as the second test frequency, for the third box with its own combo
        ' and wideband checkbox.
        If MURS Or LiteProg Or CAN_GMRS Then Exit Sub
        If CAN Or BC Then
            OldValue = sender.Text
            cmbTxFrqTable1_3.SelectedIndex = 0
            sender.Text = OldValue
            sender.Select(0, sender.Text.Length)
            chkWidebandINPUT_3.Enabled = True

        Else
            OldValue = sender.Text
            cmbTxFrqTable1_3.SelectedIndex = 0
            sender.Text = OldValue
            sender.Select(0, sender.Text.Length)
            chkWidebandINPUT_3.Enabled = False
        End If
    End Sub

#End Region

End Class
