' Copies the form's settings into the shared RadioData tables: one method fills the power channel
' (row 4 of the channel, message-repeat, DTMF and ID code tables), the other fills the user
' preferences. Each returns True when all values were stored, or False after showing a message
' box. ComitPowerData can return False partway, after the frequency, squelch and repeat fields are
' already written. In ComitPowerData the squelch code must set byte 2 before the option bits are
' OR'd into it. The ANI "None" block runs last, so it clears whatever the DTMF and Selcall blocks
' stored.
Partial Public Class frmMain
    Inherits System.Windows.Forms.Form

    Public Function ComitPowerData() As Boolean

        ' Index 0 means no table entry and a typed frequency; a table pick stores 0 and then the
        ' index.
        If cmbTxFrqTablePwr.SelectedIndex <> 0 Then
            'use selected frequency table entry for power channel
            RadioData.ChanStruct(4, 0) = 0
            RadioData.ChanStruct(4, 1) = cmbTxFrqTablePwr.SelectedIndex
        ElseIf chkWidebandPWR.Checked Then
            'calculate wideband encoded frequency for power channel
            RadioData.ChanStruct(4, 0) = (Fix(strToFreq(rtbTxFreqPwr.Text) / 256) And 255) + 128
            RadioData.ChanStruct(4, 1) = strToFreq(rtbTxFreqPwr.Text) And 255
        Else
            'calculate narrowband encoded frequency for power channel
            RadioData.ChanStruct(4, 0) = Fix(strToFreq(rtbTxFreqPwr.Text) / 256) And 255
            RadioData.ChanStruct(4, 1) = strToFreq(rtbTxFreqPwr.Text) And 255
        End If

        RadioData.ChanStruct(4, 2) = 0
        Dim val As Long = cmbTxSccPwr.SelectedIndex
        If val > LAST_CTCSS_QC_CODE Then 'if it's more than 51, use upper half; otherwise use vice-versa
            ' Entries past the CTCSS range are read as octal from the last three characters and
            ' flagged with 32768: an item ending "023" gives 19 + 32768 = 32787, stored as 128 and
            ' 19. Three octal digits reach at most 511, so the high byte is only 128 or 129 and
            ' the option bits stay free.
            val = 32768 + Convert.ToInt32(Trim(Microsoft.VisualBasic.Right(CStr(cmbTxSccPwr.SelectedItem), 3)), 8)

            RadioData.ChanStruct(4, 2) = Fix(val / 256) And 255
            RadioData.ChanStruct(4, 3) = val And 255 ' last 8 bits
        Else
            'lower half, less than 51, just convert to BCD
            RadioData.ChanStruct(4, 2) = 0
            RadioData.ChanStruct(4, 3) = BinToBcd(val)
        End If

        'also put some odd bits in chan struct...
        If chkCompandPwr.Checked = True Then RadioData.ChanStruct(4, 2) = RadioData.ChanStruct(4, 2) Or &H10 ' compand
        If chkTXAlertTonePwr.Checked = True Then RadioData.ChanStruct(4, 2) = RadioData.ChanStruct(4, 2) Or &H20 ' alert tone (selects 2175 and 1650?)
        ' The low alert tone bit is only written for firmware 32.13 or later.
        If fwrev >= 32.13 Then
            If rbAlertToneLowPwr.Checked = True Then RadioData.ChanStruct(4, 2) = RadioData.ChanStruct(4, 2) Or &H8 ' alert tone low (selects 1650 only)
        End If
        If chkQCEncodePolPwr.Checked = True Then RadioData.ChanStruct(4, 2) = RadioData.ChanStruct(4, 2) Or &H40 ' QC encode polarity

        RadioData.MessageRepeatData.RepeatPhrase(4, 4) = CInt(cmbRepeatPhrasePwr.SelectedIndex)
        RadioData.MessageRepeatData.TimeBetweenMsg(4, 4) = CInt(cmbTimeBetweenMsgPwr.SelectedIndex)

        If rbDTMFPower.Checked = True Then
            If rtbDTMF_Power.TextLength = 0 Then
                MsgBox("Error saving form data...There is nothing in the boxes for DTMF." & vbCrLf & _
                       "Type in the DTMF code or select ""None"".", vbOKCancel, "Form System Error")
                ' Returning here leaves the frequency, squelch, option and repeat fields already
                ' written.
                Return False
            End If

            RadioData.DTMFCodeTable.DTMFLen(4, 0) = rtbDTMF_Power.TextLength
            For i = 1 To rtbDTMF_Power.TextLength
                ' Each key becomes its position in the key string minus one: "0" gives 0, "*"
                ' gives 10, "#" gives 11 and "D" gives 15; a character not in the string gives -1.
                RadioData.DTMFCodeTable.DTMFData(4, i) = InStr("0123456789*#ABCD", Mid(rtbDTMF_Power.Text, i, 1)) - 1
            Next i
        Else
            RadioData.DTMFCodeTable.DTMFLen(4, 0) = 0
            For i = 1 To 9
                RadioData.DTMFCodeTable.DTMFData(4, i) = 0
            Next i
        End If

        If rbSelcallPower.Checked = True Then
            If rtbSelcall_Power.TextLength = 0 Or _
              (rtbSelcall_Power.TextLength > 0 And rtbSelcall_Power.TextLength < 3) Then
                ' Only lengths below 3 are rejected; no upper limit is checked here.
                MsgBox("Error saving form data...Power ID Code must have 3 to 7 characters.", vbOKCancel, "Form System Error")
                Return False
            End If

            RadioData.IDCodeTable.IDCodeLen(4, 0) = rtbSelcall_Power.TextLength
            ' CType to Byte parses the character as a number, so a non-digit raises an error that
            ' this method does not catch.
            RadioData.IDCodeTable.IDCodeData(4, 1) = CType(Mid(rtbSelcall_Power.Text, 1, 1), Byte)
            Dim j As Integer = 2
            While j <= rtbSelcall_Power.TextLength
                ' A digit equal to the one before it is stored as 14, and the next digit is stored
                ' without comparison: "1123" becomes 1, 14, 2, 3 and "111" becomes 1, 14, 1.
                If (Mid(rtbSelcall_Power.Text, j - 1, 1) = Mid(rtbSelcall_Power.Text, j, 1)) Then
                    RadioData.IDCodeTable.IDCodeData(4, j) = 14
                    j = j + 1
                    If (j > rtbSelcall_Power.TextLength) Then
                        Exit While
                    Else
                        RadioData.IDCodeTable.IDCodeData(4, j) = CType(Mid(rtbSelcall_Power.Text, j, 1), Byte)
                    End If
                Else
                    RadioData.IDCodeTable.IDCodeData(4, j) = CType(Mid(rtbSelcall_Power.Text, j, 1), Byte)
                End If
                j = j + 1
            End While

        Else
            RadioData.IDCodeTable.IDCodeLen(4, 0) = 0
            For i = 1 To 7
                RadioData.IDCodeTable.IDCodeData(4, i) = 0
            Next i
        End If

        ' This runs after both code blocks, so None clears both length slots and all data slots
        ' even if they were just filled.
        If rbANINonePower.Checked = True Then
            'set lengths to zero and fill the rest with 0x00
            RadioData.DTMFCodeTable.DTMFLen(4, 0) = 0
            RadioData.DTMFCodeTable.DTMFLen(4, 1) = 0
            For i = 1 To 9
                RadioData.DTMFCodeTable.DTMFData(4, i) = 0
            Next i
            For i = 10 To 18
                RadioData.DTMFCodeTable.DTMFData(4, i) = 0
            Next i
            RadioData.IDCodeTable.IDCodeLen(4, 0) = 0
            RadioData.IDCodeTable.IDCodeLen(4, 1) = 0
            For i = 1 To 7
                RadioData.IDCodeTable.IDCodeData(4, i) = 0
            Next i
            For i = 8 To 14
                RadioData.IDCodeTable.IDCodeData(4, i) = 0
            Next i
        End If

        Return True
    End Function

    Public Function ComitRadioOpt() As Boolean

        ' Any runtime error below, such as delay text that cannot be converted, jumps to Err and
        ' gives False.
        On Error GoTo Err

        '48h
        'warning INP_MSGS and NUMINP are not used in RQA
        RadioData.UserPrefs.Inp_Msgs = 0
        ' POS models put the group choice in the two low bits (A 1, B 2, both 3); other models set
        ' one bit per checkbox, from &H20 down to &H4.
        If POSmodel Then ' POS format is different from others!
            If rbGroupA.Checked Then RadioData.UserPrefs.Inp_Msgs = RadioData.UserPrefs.Inp_Msgs Or 1
            If rbGroupB.Checked Then RadioData.UserPrefs.Inp_Msgs = RadioData.UserPrefs.Inp_Msgs Or 2
            If rbGroupAB.Checked Then RadioData.UserPrefs.Inp_Msgs = RadioData.UserPrefs.Inp_Msgs Or 3
        Else
            If chkSing_Both_1.Checked Then RadioData.UserPrefs.Inp_Msgs = RadioData.UserPrefs.Inp_Msgs Or &H20
            If chkSing_Both_2.Checked Then RadioData.UserPrefs.Inp_Msgs = RadioData.UserPrefs.Inp_Msgs Or &H10
            If chkSing_Both_3.Checked Then RadioData.UserPrefs.Inp_Msgs = RadioData.UserPrefs.Inp_Msgs Or &H8
            If chkSing_Both_4.Checked Then RadioData.UserPrefs.Inp_Msgs = RadioData.UserPrefs.Inp_Msgs Or &H4
        End If

        If RQAmodel Then
            RadioData.UserPrefs.NumInp = 0
        Else
            RadioData.UserPrefs.NumInp = cmbNumInp.SelectedIndex
        End If

        'add string to data array
        RadioData.UserPrefs.EECust = rtbCustID.Text

        RadioData.UserPrefs.SupressMsg = IIf(chkSupressMsg.Checked = True, 1, 0)
        RadioData.UserPrefs.PS_Time = IIf(rbPS1s.Checked = True, 1, 0)

        RadioData.UserPrefs.AppPwrBattMsg = IIf(cmbAppPwrBattMsg.Checked = True, 1, 0)
        RadioData.UserPrefs.EnLocationMsg = IIf(chkEnLocMsg.Checked = True, 1, 0)
        RadioData.UserPrefs.EPFAFB = IIf(chkEPFAFB.Checked = True, 1, 0)
        RadioData.UserPrefs.LBFAFB = IIf(chkLBFAFB.Checked = True, 1, 0)
        'rqa uses QCEncodePol and TXAlertTone for power channels stored else where

        ' beware that there's formatting issues there!
        '49h
        If rbPS1s.Checked Then
            ' With the 1 s setting the typed value is stored as is, and CByte fails above 255;
            ' otherwise it is multiplied by 4, so "2.5" stores 10.
            RadioData.UserPrefs.DelBeforeBeep = CByte(rtbMsgDlyTX.Text)
        Else
            RadioData.UserPrefs.DelBeforeBeep = CDbl(rtbMsgDlyTX.Text) * 4
        End If

        ' Returning here keeps a successful call from falling into the error handler.
        Return True

Err:
        ' Assigning to the function name sets the False result that End Function returns.
        ComitRadioOpt = False
        MsgBox("Error saving form data....Radio Options", vbOKOnly, "Form System Error")
    End Function
End Class
