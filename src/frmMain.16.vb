' Handles typing and focus for two transmit-frequency rich text boxes, plus a squelch-code helper
' and a commit wrapper. Keystrokes are filtered to digits, the decimal point and backspace, and
' Escape restores OldValue. On Return or Leave, the box's frequency-table combo is reset to its
' first entry and the entry goes through EnterFreq or EnterFreqCR. It is then range-checked
' against RadioData. OldValue is shared form state that must hold the pre-edit text, and the power
' box's Enter handler fills it.
Option Explicit On
Imports SimpleUSB
Imports OBVORIA.Structures
Imports OBVORIA.HDW_Command
Imports OBVORIA.Common_Globals

Partial Public Class frmMain
    Inherits System.Windows.Forms.Form

    Private Sub rtbTxFreq1_3_KeyPress(ByVal sender As System.Object, ByVal e As System.Windows.Forms.KeyPressEventArgs) Handles rtbTxFreq1_3.KeyPress
        ' When MURS, LiteProg or CAN_GMRS is set, the handler returns at once, so the key reaches
        ' the box unfiltered.
        If MURS Or LiteProg Or CAN_GMRS Then Exit Sub
        'if a space is entered convert to a null (ignore)
        If e.KeyChar = Chr(32) Then
            e.KeyChar = Chr(0)
        ElseIf e.KeyChar = Chr(27) Then 'Escape
            'just reset to oldvalue
            sender.Text = OldValue
            ' Selecting the restored text means the next keystroke replaces it rather than
            ' appending.
            sender.Select(0, sender.Text.length)
        ElseIf e.KeyChar = vbBack Then 'backspace
            Exit Sub
        ElseIf e.KeyChar = vbCr Then 'Return
            cmbTxFrqTable1_3.SelectedIndex = 0
            EnterFreq(e, sender)
            ' A failed check puts OldValue back and keeps focus here, so the user cannot leave
            ' with an out-of-range frequency.
            If Range.FreqRangeCheck(sender, RadioData) = False Then
                sender.Text = OldValue
                sender.Focus()
                sender.Select(0, sender.Text.length)
            Else
                sender.Text = FormatFreq(sender.Text)
            End If
        ElseIf InStr("0123456789" & ".", e.KeyChar) Then
            ' Digits and the point pass through unchanged; any other character, such as a letter,
            ' is cancelled below.
            Exit Sub
        Else
            e.KeyChar = Chr(0)
        End If
    End Sub
    Private Sub rtbTxFreq1_3_Leave(ByVal sender As Object, ByVal e As System.EventArgs) Handles rtbTxFreq1_3.Leave
        If MURS Or LiteProg Or CAN_GMRS Then Exit Sub
        'Reformat value
        cmbTxFrqTable1_3.SelectedIndex = 0
        ' Leave has no key event to pass, so it uses EnterFreqCR on the box itself.
        EnterFreqCR(CType(sender, RichTextBox))
        If Range.FreqRangeCheck(sender, RadioData) = False Then
            sender.Text = OldValue
            sender.Focus()
            sender.Select(0, sender.Text.length)
        Else
            sender.Text = FormatFreq(sender.Text)
        End If
    End Sub

    Private Sub rtbTxFreqPwr_Enter(ByVal sender As Object, ByVal e As System.EventArgs) Handles rtbTxFreqPwr.Enter
        ' Only MURS and LiteProg bypass the power box; CAN_GMRS does not.
        If MURS Or LiteProg Then Exit Sub
        OldValue = rtbTxFreqPwr.Text
        'Reset to US/Canada Frq Table
        cmbTxFrqTablePwr.SelectedIndex = 0
        ' The text is written back after the combo reset, so the box still shows the value it had
        ' on entry, and SelectAll lets typing replace it.
        rtbTxFreqPwr.Text = OldValue
        rtbTxFreqPwr.SelectAll()
    End Sub
    Private Sub rtbTxFreqPwr_KeyPress(ByVal sender As System.Object, ByVal e As System.Windows.Forms.KeyPressEventArgs) Handles rtbTxFreqPwr.KeyPress
        If MURS Or LiteProg Then Exit Sub
        'if a space is entered convert to a null (ignore)
        If e.KeyChar = Chr(32) Then
            e.KeyChar = Chr(0)
        ElseIf e.KeyChar = Chr(27) Then 'Escape
            'just reset to oldvalue
            rtbTxFreqPwr.Text = OldValue
            rtbTxFreqPwr.Select(0, rtbTxFreqPwr.Text.Length)
        ElseIf e.KeyChar = vbBack Then 'backspace
            Exit Sub
        ElseIf e.KeyChar = vbCr Then 'Return
            cmbTxFrqTablePwr.SelectedIndex = 0
            EnterFreq(e, sender)
            ' Here a passing check on Return leaves the text as EnterFreq left it; FormatFreq is
            ' applied only on Leave.
            If Range.FreqRangeCheck(rtbTxFreqPwr, RadioData) = False Then
                rtbTxFreqPwr.Text = OldValue
                rtbTxFreqPwr.Focus()
                rtbTxFreqPwr.Select(0, rtbTxFreqPwr.Text.Length)
            End If
        ElseIf InStr("0123456789" & ".", e.KeyChar) Then
            Exit Sub
        Else
            e.KeyChar = Chr(0)
        End If
    End Sub
    Private Sub rtbTxFreqPwr_Leave(ByVal sender As Object, ByVal e As System.EventArgs) Handles rtbTxFreqPwr.Leave
        If MURS Or LiteProg Then Exit Sub
        'Reformat value
        cmbTxFrqTablePwr.SelectedIndex = 0
        EnterFreqCR(CType(sender, RichTextBox))
        If Range.FreqRangeCheck(rtbTxFreqPwr, RadioData) = False Then
            rtbTxFreqPwr.Text = OldValue
            rtbTxFreqPwr.Focus()
            rtbTxFreqPwr.Select(0, rtbTxFreqPwr.Text.Length)
        Else
            rtbTxFreqPwr.Text = FormatFreq(rtbTxFreqPwr.Text)
        End If
    End Sub
    Private Function DQCCodeFromIndex(ByVal Index As Integer, ByVal cmbRxScc As ComboBox) As Long
        Dim sTmp As String = ""
        ' The last three characters of the entry at Index are read as an octal literal; for
        ' example, "DQC 023" gives "&O023", which is 19.
        sTmp = "&O" & Trim(Microsoft.VisualBasic.Right(CStr(cmbRxScc.Items(Index)), 3))
        ' The squelch code is 32768 plus the octal value, so "DQC 023" gives 32787.
        Return (CLng(32768) + CLng(sTmp)) 'Use DQC
    End Function
    ''' <summary>
    ''' The result is True unless ComitRadioOpt returns False.
    ''' </summary>
    Public Function ComitData() As Boolean
        Dim cb As Boolean = True

        If ComitRadioOpt() = False Then
            cb = False
        Else
        End If

        Return cb
    End Function

End Class
