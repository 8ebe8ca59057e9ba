Partial Public Class frmMain
    Inherits System.Windows.Forms.Form

#Region "Chanel Tab Code"

#Region "Routines for getting and saving Data"

    '*****************************************************************
    ' Name: ComitInputData
    '
    ' Purpose:  1. a string of valid dtmf characters in rtbDTMF_1*,2*,3* or 4*
    '              .text field is converted to byte array,
    '              then their DTMF index (number) and
    '              also their length fields and then sent to the table.
    '           2. The input values of each of the digits (ranging from 0-18)
    '              are transferred from the interface to the DTMFCodeTable
    '              values (that have a range of 0-15) by simple copying of
    '              the integer value into the DTMFCodeTable
    '           3. Writes either loads data or zeros to DTMFCodeTable.
    '              that is stored in the radio
    '           4. Next checked radio button for the type of ANI code
    '              selected (selcall, DTMF, or none)
    '*****************************************************************

    ' Read Format of DTMF Code table. (from the Programmers Manual).
    ' This table contains the DTMF codes associated with each protection channel that
    '  are sent to the control station as part of a status message.  Each channel is
    '  assigned; a one byte length field, 10 byte data field and one filler bytes.
    '  These are two fields defined for each channel based on the I/O desciptions.
    '  The settings programmed into the radio for the DTMF code are stored in these 
    '  Page 0 RAM fields.
    '  Input 1 Close DTMF Code
    '  Input 1 Open DTMF Code  <- matches value found in the Local DTMF Serial Key (p. 11)
    '*****************************************************************
    Public Function ComitInputData() As Boolean
        ' Returns False at the first failed check after showing a message. Fields written before
        ' that check keep their new values, so ChanStruct and MessageRepeatData may be partly
        ' updated for this channel.
        Dim j As Long
        Dim row, col As Integer
        Dim k As Byte

        ' ChanIndex is 1-based and k is the zero-based row. A ChanIndex of 0 gives -1, which
        ' cannot convert to Byte and throws OverflowException.
        k = ChanIndex - 1

        '*************************************  
        '*****Setting form data for transfertto the radio*****
        'Get various system parameters as enterd on form, set selected options, and 
        'save selected data for these control parameters

        'Save/set TX frequency, if standard channel, bytes 0,1 set to zero, else set  values
        If (cmbTxFrqTable1.SelectedIndex <> 0) Then
            ' A nonzero table index is stored in byte 1 with byte 0 set to 0. Index 0 means the
            ' frequency comes from the text box.
            RadioData.ChanStruct(k, 0) = 0
            RadioData.ChanStruct(k, 1) = CByte(cmbTxFrqTable1.SelectedIndex)
        ElseIf chkWidebandINPUT.Checked Then
            ' Wideband sets bit 7 of the high byte by adding 128. A frequency value of 1000 gives
            ' 3 + 128 = 131 and 232. The value must stay below 32768 for bit 7 to be free.
            RadioData.ChanStruct(k, 0) = ((Fix(strToFreq(rtbTxFreq1.Text) / 256) And 255) + 128)
            RadioData.ChanStruct(k, 1) = strToFreq(rtbTxFreq1.Text) And 255
        Else
            ' Splits the frequency value into high and low bytes, so 1000 gives 3 and 232.
            RadioData.ChanStruct(k, 0) = Fix(strToFreq(rtbTxFreq1.Text) / 256) And 255
            RadioData.ChanStruct(k, 1) = strToFreq(rtbTxFreq1.Text) And 255
        End If

        'Save/set SCC bytes for channel and option settings
        'assume standard SCC channel, set SCC msb to 0, channel < 51,, 0 = Null
        RadioData.ChanStruct(k, 2) = 0
        'above 51 is a standard channel
        'SCC = instance of Table declared above in RadioMap Module as = 0 - 50 standard SSC channel, byte3 = 0 ok
        'cmbTxScc1.selectedindex > 50 ssc plus 32 etc, Totals 
        'True Nonstandard frq 
        ' byte 2,3 = 8000 msb set indicates it is Nonstandard
        'byte 2, 3 Get value:  65535-SCC hex valid do math plus 1, convert to dec= valid value 
        'byte 2 msb hex = 80, bin = 1000 and byte 3 3-4 bin 
        'byte 3 bin 0-7, 8-10 =0 so = hex00
        'byte 2 md to ssb to 0 or 1, thus byte 2 is 1000 0000 or 1000 0001 bin
        'and byte 3 3-4 0000 0000 bin
        'so if not below 50 = 50 to above 50 181 etc total into the an value plus 80hex(bin 1000)
        'convert to decimal (128 dec),  for msb of byte 2, (for channels 0 test is true)

        'Wideband input appears to be a HF firmware only, does not appear for versions <= 21.3

        j = cmbTxScc1.SelectedIndex
        ' Items after index 51 are nonstandard codes whose last three characters are read as
        ' octal. An item ending in "123" gives 83, and 32768 + 83 = 32851, stored as byte 2 = 128
        ' and byte 3 = 83, with bit 7 of byte 2 marking the code nonstandard.
        If j > LAST_CTCSS_QC_CODE Then 'True Nonstandard frq
            j = 32768 + Convert.ToInt32(Trim(Microsoft.VisualBasic.Strings.Right(CStr(cmbTxScc1.SelectedItem), 3)), 8)
            RadioData.ChanStruct(k, 2) = ((Fix(j / 256)) And 255)
            RadioData.ChanStruct(k, 3) = j And 255
        Else
            RadioData.ChanStruct(k, 2) = 0
            ' Index 51 and below is a standard code. Byte 2 stays 0 and the list index goes
            ' through BinToBcd into byte 3.
            RadioData.ChanStruct(k, 3) = BinToBcd(j)
        End If

        ''Compand function.  If true, set on the companding option
        If chkCompand1.Checked Then
            ' The option bits are ORed into byte 2 and so must come after the SCC bytes are set.
            ' Assigning byte 2 after this point would erase compand (16), alert tone (32), low
            ' tone (8), QC polarity (64) and the output type.
            RadioData.ChanStruct(k, 2) = (RadioData.ChanStruct(k, 2) Or 16)
        End If

        'TX alert tone
        If chkTXAlertTone1.Checked Then
            RadioData.ChanStruct(k, 2) = (RadioData.ChanStruct(k, 2) Or 32)
        End If
        If fwrev >= 32.13 Then
            ' The low alert tone bit is written only for firmware 32.13 and later. On older
            ' firmware bit 3 stays clear.
            If rbAlertToneLow.Checked Then RadioData.ChanStruct(k, 2) = (RadioData.ChanStruct(k, 2) Or 8)
        End If

        'QC encoder polarity
        If chkQCEncodePol1.Checked Then
            RadioData.ChanStruct(k, 2) = (RadioData.ChanStruct(k, 2) Or 64)
        End If

        'Save phrase repeat settings on form
        RadioData.MessageRepeatData.RepeatPhrase(k, 4) = cmbRepeatPhraseCL1.SelectedIndex
        RadioData.MessageRepeatData.RepeatPhrase(k, 5) = cmbRepeatPhraseOP1.SelectedIndex

        'Set the maessage repeat option based on settings on form
        'trap selection of none to both time betwn and repeat to insure one selection
        If cmbTimeBetweenMsgCL1.SelectedIndex = 0 And cmbTimeBetweenMsgOP1.SelectedIndex = 0 Then
            ' Index 0 is "No Message". At least one of closed or open must send, and nothing after
            ' this check is written on failure.
            MsgBox("Error saving form data...Time between transmissions, can not both be set to ""No Message"".", MsgBoxStyle.OkOnly, "Form System Error")
            Return (False)
        Else
            RadioData.MessageRepeatData.TimeBetweenMsg(k, 4) = cmbTimeBetweenMsgCL1.SelectedIndex
            RadioData.MessageRepeatData.TimeBetweenMsg(k, 5) = cmbTimeBetweenMsgOP1.SelectedIndex
            'Save repeat message selection
            RadioData.MessageRepeatData.RepeatMsg(k, 6) = cmbRepeatMsgCL1.SelectedIndex
            RadioData.MessageRepeatData.RepeatMsg(k, 7) = cmbRepeatMsgOP1.SelectedIndex
        End If


        '**** Set channel parameters.  Two conditions for opperation of whole block, routine in a "GoTo"
        ' 0.  both alm fields are setup properly
        ' 1. Output type, if analog type button selected, set option bits 0, 1 to: 01b, if TermAlrm is 
        '    selected, set bits to 10b, if keyfob, set bits to 11b, if all 0 then LATCH input selected 
        '2. Input A and Input B high analog setpoints must be larger than Low analog setpoints
        ' 3. input hysteresis must be less than the hi/low setpoint difference


        'Set form data value to trasfer to radio session
        If rbAnalog1.Checked Then RadioData.ChanStruct(k, 2) = (RadioData.ChanStruct(k, 2) Or 2)
        ' Output type uses bits 1 and 2: analog 2, terminal alarm 4 and keyfob 6. Leaving all
        ' three unchecked keeps 0, the latch input.
        If rbTermAlm1.Checked Then RadioData.ChanStruct(k, 2) = (RadioData.ChanStruct(k, 2) Or 4)
        If rbKeyfob1.Checked Then RadioData.ChanStruct(k, 2) = (RadioData.ChanStruct(k, 2) Or 6)

        If rtbHiAnaSetPt1.Text > rtbLoAnaSetPt1.Text Then
            'Save Hi_Lo analog set points
            RadioData.HiAnaSetPt(k) = CInt((((rtbHiAnaSetPt1.Text) / 5) * 255) + 0.05)
            RadioData.LoAnaSetPt(k) = CInt((((rtbLoAnaSetPt1.Text) / 5) * 255) + 0.05)
        Else
            MsgBox("Error saving form data...The High Analog Setpoint is less than the Low Analog Setpoint.", MsgBoxStyle.OkOnly, "Form System Error")
            Return (False)
        End If

        'save hysteresis if less than (highAnaAlrm - lowAnaAlrm) for both inputs
        If CDbl(rtbHyst1.Text) < ((rtbHiAnaSetPt1.Text) - (rtbLoAnaSetPt1.Text)) Then
            ' Uses the same 0 to 5 scaling, so 0.5 gives 25.55 and stores 26.
            RadioData.Hysteresis(k) = CInt((rtbHyst1.Text / 5 * 255) + 0.05)
        Else
            MsgBox("Error saving form data...The hysteresis must be less than the difference" + vbCrLf +
                   " between the High Analog Setpoint and Low Analog Setpoint levels.", MsgBoxStyle.OkOnly, "Form System Error")
            Return (False)
        End If

        'Save the latch latch/momentary option bit selection
        '**** Added with revision 12 to extend latch/momentary and press and Hold options to Analog and Keyfob
        If rbAnalog1.Checked Or rbKeyfob1.Checked Then
            'Bit 4: 0= latch closed, 1 = momentary closed
            'false = 0 = latch, true = 1 = not latch
            'default is the latch, if rbLatchClosed1.Checked then the condition is false 
            If chkLatchClosed1.Checked Then
                RadioData.MessageRepeatData.Latch_Opt_FB(k, 8) = 1
            Else
                RadioData.MessageRepeatData.Latch_Opt_FB(k, 8) = 0
            End If

            'Bit 5: 0= latch open, 1 = momentary open
            'false = 0 = latch, true = 1 = not latch
            If chkLatchOpen1.Checked Then
                RadioData.MessageRepeatData.Latch_Opt_FB(k, 9) = 1
            Else
                RadioData.MessageRepeatData.Latch_Opt_FB(k, 9) = 0
            End If
        Else
            RadioData.MessageRepeatData.PressNHoldRes(k, 8) = False
            RadioData.MessageRepeatData.PressNHoldRes(k, 9) = False

            ' For a latch input at most one side is momentary, chosen by the radio buttons. With
            ' neither selected, both sides latch.
            If rbLatchClosed1.Checked Then
                'false = 0 = latch, true = 1 = not latch
                RadioData.MessageRepeatData.Latch_Opt_FB(k, 8) = 1
                RadioData.MessageRepeatData.Latch_Opt_FB(k, 9) = 0
                RadioData.MessageRepeatData.PressNHoldRes(k, 8) = chkPressNHoldRes.Checked

            ElseIf rbLatchOpen1.Checked Then
                RadioData.MessageRepeatData.Latch_Opt_FB(k, 8) = 0
                RadioData.MessageRepeatData.Latch_Opt_FB(k, 9) = 1
                RadioData.MessageRepeatData.PressNHoldRes(k, 9) = chkPressNHoldRes.Checked
            Else
                RadioData.MessageRepeatData.Latch_Opt_FB(k, 8) = 0
                RadioData.MessageRepeatData.Latch_Opt_FB(k, 9) = 0
            End If

        End If

        ' Added for rev < 21.3  Adds the Press_N_Hold functionality for the FB keyfob.  By 
        '   the programing definitions of the FB applications, this option is not available
        '   for the other applications.  
        If rbKeyfob1.Checked Then
            ' This block runs after the latch block and overwrites the PressNHoldRes values set
            ' there. A keyfob allows press and hold only on the closed side.
            If chkPressNHoldRes.Checked Then
                RadioData.MessageRepeatData.PressNHoldRes(k, 8) = True
                RadioData.MessageRepeatData.PressNHoldRes(k, 9) = False
            Else
                RadioData.MessageRepeatData.PressNHoldRes(k, 8) = False
                RadioData.MessageRepeatData.PressNHoldRes(k, 9) = False
            End If
        ElseIf rbAnalog1.Checked Then
            RadioData.MessageRepeatData.PressNHoldRes(k, 8) = chkPressNHoldRes.Checked
            RadioData.MessageRepeatData.PressNHoldRes(k, 9) = chkPressNHoldRes.Checked
        End If

        'Save debounce time selections
        If cmbDebounceTimeCl1.SelectedIndex = 0 Then
            RadioData.MessageRepeatData.Hold_Off_FB(k, 8) = 0
            RadioData.MessageRepeatData.Hold_Off(k, 8) = 0
        ElseIf cmbDebounceTimeCl1.SelectedIndex > 0 And cmbDebounceTimeCl1.SelectedIndex <= 5 Then
            RadioData.MessageRepeatData.Hold_Off_FB(k, 8) = 0
            RadioData.MessageRepeatData.Hold_Off(k, 8) = CByte(cmbDebounceTimeCl1.SelectedIndex)
        ElseIf cmbDebounceTimeCl1.SelectedIndex > 5 Then
            RadioData.MessageRepeatData.Hold_Off_FB(k, 8) = 1
            RadioData.MessageRepeatData.Hold_Off(k, 8) = CByte(cmbDebounceTimeCl1.SelectedIndex - 5)
        End If

        ' The open side uses the same split in column 9.
        If cmbDebounceTimeOp1.SelectedIndex = 0 Then
            RadioData.MessageRepeatData.Hold_Off_FB(k, 9) = 0
            RadioData.MessageRepeatData.Hold_Off(k, 9) = 0
        ElseIf cmbDebounceTimeOp1.SelectedIndex > 0 And cmbDebounceTimeOp1.SelectedIndex <= 5 Then
            RadioData.MessageRepeatData.Hold_Off_FB(k, 9) = 0
            RadioData.MessageRepeatData.Hold_Off(k, 9) = CByte(cmbDebounceTimeOp1.SelectedIndex)
        ElseIf cmbDebounceTimeOp1.SelectedIndex > 5 Then
            RadioData.MessageRepeatData.Hold_Off_FB(k, 9) = 1
            RadioData.MessageRepeatData.Hold_Off(k, 9) = CByte(cmbDebounceTimeOp1.SelectedIndex - 5)
        End If

        '****************************************************Saving the DTMF and ID Code Fields
        '****************Saving the DTMF code fields  
        ' Ensure there is data to process for the select dtmf field.
        ' 1. Check if there is Data in at least one of the two fields to check data, if no data return
        ' 2. length fields are added to the 

        'Processing the data in the textboxes for DTMF. 
        'saved one contains a string of valid dtmf characters with its rtbDTMF_1*,2*,3* or 4*
        '.text field this converted to a byte array, then obtains their DTMF index (number) and
        'also their length fields and then sent to the table.

        If rbDTMF1.Checked Then
            ' 2. If 1. is true, then formats the data to be processed and enter it 
            ' into the table.  Convert the DTMFcofig field to Chars to strings to
            ' an integer, this format allows table insertion.
            If rtbDTMF_1op.TextLength = 0 And rtbDTMF_1cl.TextLength = 0 Then
                ' Only both DTMF boxes empty is rejected, and either side alone may be empty. The
                ' button pressed is not read, so Cancel and OK both return False.
                MsgBox("Error saving form data...There is nothing in the boxes for DTMF." + vbCrLf +
                   "Type in the DTMF code or select ""None"".",
                   MsgBoxStyle.OkCancel, "Form System Error")
                Return (False)
            End If

            If rtbDTMF_1op.TextLength = 0 Then
                RadioData.DTMFCodeTable.DTMFLen(k, 0) = 0
                'Read Format of DTMF Code table. (from the Programmers Manual).
                'Each ANI/DTMF code is stored in a 10 byte data field and two filler bytes.
                'Within this field the first byte indicates the length of the code.
                For row = 1 To 9
                    '1 thru 10 = length/data, 11 thru 20; Retrieve code
                    RadioData.DTMFCodeTable.DTMFData(k, row) = 0
                Next

            Else
                ' The open code length goes in column 0 and its digits start at data row 1.
                RadioData.DTMFCodeTable.DTMFLen(k, 0) = rtbDTMF_1op.TextLength
                For row = 1 To rtbDTMF_1op.TextLength
                    ' InStr gives the position in "0123456789*#ABCD", so the stored value is 0 to
                    ' 15, for example "*" gives 10 and "D" gives 15. A character not in the string
                    ' gives -1.
                    RadioData.DTMFCodeTable.DTMFData(k, row) = InStr("0123456789*#ABCD", Mid(rtbDTMF_1op.Text, row, 1)) - 1
                Next
            End If

            If rtbDTMF_1cl.TextLength = 0 Then
                'Read Format of DTMF Code table
                RadioData.DTMFCodeTable.DTMFLen(k, 1) = 0
                For row = 11 To 20
                    '10 thru 20, First 1 thru 10 = length, 11 thru 20; restrieve code
                    RadioData.DTMFCodeTable.DTMFData(k, row) = 0
                Next
            Else
                'Read Format of DTMF Code table
                RadioData.DTMFCodeTable.DTMFLen(k, 1) = rtbDTMF_1cl.TextLength
                For row = 1 To rtbDTMF_1cl.TextLength
                    ' The closed code digits start at data row 11, so the first character goes to
                    ' row 11.
                    RadioData.DTMFCodeTable.DTMFData(k, row + 10) = InStr("0123456789*#ABCD", Mid(rtbDTMF_1cl.Text, row, 1)) - 1
                Next
            End If

        Else
            ' Any choice other than DTMF clears both DTMF lengths and data.
            RadioData.DTMFCodeTable.DTMFLen(k, 0) = 0
            'Read Format of DTMF Code table
            For row = 1 To 9
                RadioData.DTMFCodeTable.DTMFData(k, row) = 0
            Next
            RadioData.DTMFCodeTable.DTMFLen(k, 1) = 0
            For row = 10 To 20
                RadioData.DTMFCodeTable.DTMFData(k, row) = 0
            Next
        End If

        '****************Saving the ID Code fields
        ' 1. Check if there is Data in at least one of the two fields to check data 
        ' 2. length fields are added to the 1, 8
        'Read Format from IDCodeTable.
        'Each ID Code is stored in a 15 byte fields, with the first 7 bytes are allocated
        'for "A" phase while the last 7 bytes are allocated for "B" phase protection.
        'Within these 7 byte fields the first byte is used to indicate the code length.
        If rbSelcall1.Checked Then
            ' Rejects both ID boxes empty, and any box holding one or two characters. One side may
            ' be empty.
            If (rtbSelcall_1op.TextLength = 0 And rtbSelcall_1cl.TextLength = 0) Or (rtbSelcall_1op.TextLength > 0 And rtbSelcall_1op.TextLength < 3) _
                Or (rtbSelcall_1cl.TextLength > 0 And rtbSelcall_1cl.TextLength < 3) Then
                MsgBox("Error saving form data...Input ID Code must have 3 to 7 characters.",
                       MsgBoxStyle.OkCancel, "Form System Error")
                Return (False)
            End If

            ' The open ID uses length column 0 and data columns 1 to 7.
            If rtbSelcall_1op.TextLength = 0 Then
                'If no data then write a zero value to the selcall ID table
                RadioData.IDCodeTable.IDCodeLen(k, 0) = 0
                For row = 1 To 7
                    RadioData.IDCodeTable.IDCodeData(k, row) = 0
                Next

            ElseIf rtbSelcall_1op.TextLength >= 3 Then
                RadioData.IDCodeTable.IDCodeLen(k, 0) = rtbSelcall_1op.TextLength
                'Letters not in dtmf are not allowed but might be entered.
                RadioData.IDCodeTable.IDCodeData(k, 1) = CByte(Mid(rtbSelcall_1op.Text, 1, 1))
                For col = 2 To rtbSelcall_1op.TextLength
                    ' A digit equal to the one before it is stored as 14 instead of itself, and
                    ' the digit after that marker is written as it stands without being compared
                    ' to its own neighbour, because col is advanced inside the loop. For example
                    ' "1112" becomes 1, 14, 1, 2 and "112" becomes 1, 14, 2.
                    If ((Mid$(rtbSelcall_1op.Text, col - 1, 1)) = (Mid$(rtbSelcall_1op.Text, col, 1))) Then
                        RadioData.IDCodeTable.IDCodeData(k, col) = 14
                        col += 1
                        ' This leaves the loop when the repeated digit is the last one, so "1233"
                        ' ends as 1, 2, 3, 14 with nothing written past the code length.
                        If col > rtbSelcall_1op.TextLength Then Exit For
                        RadioData.IDCodeTable.IDCodeData(k, col) = CByte(Mid(rtbSelcall_1op.Text, col, 1))
                    Else

                        RadioData.IDCodeTable.IDCodeData(k, col) = CByte(Mid(rtbSelcall_1op.Text, col, 1))
                    End If
                Next


            End If

            ' The closed ID uses length column 1 and data columns 8 to 14.
            If rtbSelcall_1cl.TextLength = 0 Then
                RadioData.IDCodeTable.IDCodeLen(k, 1) = 0

                For row = 8 To 14
                    RadioData.IDCodeTable.IDCodeData(k, row) = 0
                Next

            ElseIf rtbSelcall_1cl.TextLength >= 3 Then
                RadioData.IDCodeTable.IDCodeLen(k, 1) = rtbSelcall_1cl.TextLength

                'Letters not in dtmf are not allowed but might be entered.
                RadioData.IDCodeTable.IDCodeData(k, 8) = CByte(Mid(rtbSelcall_1cl.Text, 1, 1))
                'User may enter two or more letters not found on the DTMF key pad so an exception has to be made.
                For row = 2 To rtbSelcall_1cl.TextLength
                    ' The closed ID uses the same repeat rule as the open ID, with column row + 7,
                    ' so the second digit lands in column 9.
                    If ((Mid$(rtbSelcall_1cl.Text, row - 1, 1)) = (Mid$(rtbSelcall_1cl.Text, row, 1))) Then
                        RadioData.IDCodeTable.IDCodeData(k, row + 7) = 14
                        row += 1
                        If row > rtbSelcall_1cl.TextLength Then Exit For
                        RadioData.IDCodeTable.IDCodeData(k, row + 7) = CByte(Mid(rtbSelcall_1cl.Text, row, 1))
                    Else
                        RadioData.IDCodeTable.IDCodeData(k, row + 7) = CByte(Mid(rtbSelcall_1cl.Text, row, 1))
                    End If
                Next

            End If

        Else
            RadioData.IDCodeTable.IDCodeLen(k, 0) = 0
            For row = 1 To 7
                RadioData.IDCodeTable.IDCodeData(k, row) = 0
            Next
            RadioData.IDCodeTable.IDCodeLen(k, 1) = 0
            For row = 8 To 14
                RadioData.IDCodeTable.IDCodeData(k, row) = 0
            Next
        End If

        'Save and update ani code params in table associated with each transmitter protection channel

        'Set dtmf and Idcode Fields to zero if "None" was selected 
        '******************************************************
        '***Set DTMF and ID code to zero if "None" is selected with choice of ANI
        If rbANINone1.Checked Then
            RadioData.DTMFCodeTable.DTMFLen(k, 0) = 0
            For row = 1 To 9 '10 = 00h
                '1 thru 10 = length/data, 11 thru 20; dtmf code
                RadioData.DTMFCodeTable.DTMFData(k, row) = 0
            Next
            RadioData.DTMFCodeTable.DTMFLen(k, 1) = 0
            For row = 10 To 20 '20=00h
                RadioData.DTMFCodeTable.DTMFData(k, row) = 0
            Next

            RadioData.IDCodeTable.IDCodeLen(k, 0) = 0
            For row = 1 To 7
                RadioData.IDCodeTable.IDCodeData(k, row) = 0
            Next
            RadioData.IDCodeTable.IDCodeLen(k, 1) = 0
            For row = 8 To 14
                RadioData.IDCodeTable.IDCodeData(k, row) = 0
            Next
        End If
        Return (True)
    End Function
#End Region

#End Region

End Class
