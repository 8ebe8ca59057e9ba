Imports System.Threading.Thread
Partial Public Class frmMain
    Inherits System.Windows.Forms.Form

    Private d As System.Windows.Forms.SaveFileDialog

#Region " PROGRAM ALIGN SUB "
    ''' ****************************************************************************
    ''' <summary>
    '''     This subroutine programs all alignment values into the radio.
    ''' </summary>
    ''' *****************************************************************************
    Private Sub Program_Align()
        ' Every setting goes out as its own two-byte register write followed by a read, in the
        ' order below. Each box must hold a whole number that fits a byte, or CByte throws and
        ' none of the later writes are sent.
        Dim hexValue As String
        Dim intvar As Integer

        ' Count byte 2 is set before every SendChar, and each write is followed by a read so every
        ' command gets one read before the next register is sent.
        usboutBuf(0) = &H2       'number of bytes to write "eg. 2"
        intvar = 160           '160dec=a0 Warning: intvar is a decimal, then convert
        ' The frequency register takes the box value reversed about 255. For example, 100 becomes
        ' 155 and is sent as "9B"; 0 becomes 255 and 255 becomes 0.
        hexValue = formattedHex(CByte(Math.Abs(CDbl(rtbAlignFreq.Text) - 255)), 2)
        SendChar(intvar, hexValue)
        DoUSBRead()

        usboutBuf(0) = &H2       'number of bytes to write "eg. 2"
        intvar = 166             '166 Warning: intvar is a decimal, then convert
        hexValue = formattedHex(CByte(rtbAlignBal.Text), 2)
        SendChar(intvar, hexValue)
        DoUSBRead()

        usboutBuf(0) = &H2       'number of bytes to write "eg. 2"
        intvar = 162           '162 Warning: intvar is a decimal, then convert
        hexValue = formattedHex(CByte(rtbAdj_N_Voice_Dev.Text), 2)
        SendChar(intvar, hexValue)
        DoUSBRead()

        usboutBuf(0) = &H2       'number of bytes to write "eg. 2"
        intvar = &HA3           '163 Warning: intvar is a decimal, then convert
        hexValue = formattedHex(CByte(rtbNVQCDEV.Text), 2)
        SendChar(intvar, hexValue)
        DoUSBRead()

        usboutBuf(0) = &H2       'number of bytes to write "eg. 2"
        intvar = &HA5           '165 Warning: intvar is a decimal, then convert
        hexValue = formattedHex(CByte(rtbAlignSubAudNar.Text), 2)
        SendChar(intvar, hexValue)
        DoUSBRead()

        usboutBuf(0) = &H2       'number of bytes to write "eg. 2"
        intvar = &HB2           '178 Warning: intvar is a decimal, then convert
        hexValue = formattedHex(CByte(rtbAlign_N_DTMF.Text), 2)
        SendChar(intvar, hexValue)
        DoUSBRead()

        'SAVE DTMF SPEED CODEs WITH PTT KEY
        usboutBuf(0) = &H2       'number of bytes to write
        intvar = &HE0           '224
        ' The three DTMF timing registers come from DTMFCodeTable, not from the text boxes. They
        ' carry the codes last converted by Save in the DTMF branch, not what the boxes show now.
        hexValue = formattedHex(Structures.RadioData.DTMFCodeTable.DtmfDel, 2)   'dtmf delay,on,off codes
        SendChar(intvar, hexValue)
        DoUSBRead()

        usboutBuf(0) = &H2       'number of bytes to write
        intvar = &HE1           '225
        hexValue = formattedHex(Structures.RadioData.DTMFCodeTable.DtmfOn, 2)
        SendChar(intvar, hexValue)
        DoUSBRead()

        usboutBuf(0) = &H2       'number of bytes to write
        intvar = &HE2           '226
        hexValue = formattedHex(Structures.RadioData.DTMFCodeTable.DtmfOff, 2)
        SendChar(intvar, hexValue)
        DoUSBRead()
        'END SAVING DTMF CODES

        usboutBuf(0) = &H2       'number of bytes to write "eg. 2"
        intvar = &HAA           '170 Warning: intvar is a decimal, then convert
        hexValue = formattedHex(CByte(rtbAlignLowPwr.Text), 2)
        SendChar(intvar, hexValue)
        DoUSBRead()

        usboutBuf(0) = &H2       'number of bytes to write "eg. 2"
        intvar = &HA7           '167 Warning: intvar is a decimal, then convert
        hexValue = formattedHex(CByte(rtbAlignHiPwr.Text), 2)
        SendChar(intvar, hexValue)
        DoUSBRead()

        usboutBuf(0) = &H2       'number of bytes to write "eg. 2"
        intvar = &HA1           '161 Warning: intvar is a decimal, then convert
        hexValue = formattedHex(CByte(rtbAdj_W_Voice_Dev.Text), 2)
        SendChar(intvar, hexValue)
        DoUSBRead()

        usboutBuf(0) = &H2       'number of bytes to write "eg. 2"
        intvar = &HA4           '164 Warning: intvar is a decimal, then convert
        hexValue = formattedHex(CByte(rtbAlignSubAudWide.Text), 2)
        SendChar(intvar, hexValue)
        DoUSBRead()

        usboutBuf(0) = &H2       'number of bytes to write "eg. 2"
        intvar = &HB1           'allign wide dtmf 177 Warning: intvar is a decimal, then convert
        hexValue = formattedHex(CByte(rtbAlign_W_DTMF.Text), 2)
        SendChar(intvar, hexValue)
        DoUSBRead()

    End Sub
#End Region

    ''' <summary>
    ''' Saves the one setting picked by Tune. Most branches disable PTT, send the pot command with
    ''' 0xEA, show the reply, then write the register. Cancel sends the same commands with 0xEB
    ''' instead.
    ''' </summary>
    Private Sub cmdSave_Click(ByVal sender As Object, ByVal e As System.EventArgs) Handles cmdSave.Click
        Dim intvar As Integer
        Dim hexValue As String

        ' Selection controls come back on first, so another setting can be chosen once this one is
        ' stored.
        hsAlign.Visible = True
        gbAlignSelect.Enabled = True

        If Tune = 1 Then
            Call Disable_PTT()
            rtbAlignFreq.Enabled = False
            usboutBuf(0) = &H16  'allign Freq
            usboutBuf(1) = &HEA
            DoUSBWrite()
            DoUSBRead()
            ' Shows the first reply byte as two hex digits.
            txtPotDmp.Text = formattedHex(usbinBuf(0), 2)
            usboutBuf(0) = &H2       'number of bytes to write "eg. 2"
            intvar = &HA0            'Allign HI Freq (10 bits) -- 160 Warning: intvar is a decimal, then convert
            ' Same reversed mapping as in Program_Align: a box value of 100 is sent as 155.
            hexValue = formattedHex(CByte(Math.Abs(CDbl(rtbAlignFreq.Text) - 255)), 2)
            SendChar(intvar, hexValue)
            DoUSBRead()
        ElseIf Tune = 2 Then
            Call Disable_PTT()
            rtbAlignBal.Enabled = False
            usboutBuf(0) = &H18      'allign freq
            usboutBuf(1) = &HEA      '0x00 = low so V0 = 0xEA; 0x80 = hi so V0 = 0xFA MDC 0x02 pot
            DoUSBWrite()
            DoUSBRead()
            txtPotDmp.Text = formattedHex(usbinBuf(0), 2)
            usboutBuf(0) = &H2       'number of bytes to write "eg. 2"
            intvar = &HA6           '166 Warning: intvar is a decimal, then convert
            hexValue = formattedHex(CByte(rtbAlignBal.Text), 2)
            SendChar(intvar, hexValue)
            DoUSBRead()
        ElseIf Tune = 3 Then
            ' All three deviation buttons are re-enabled whichever one is being saved.
            rbAdj_W_Voice_Dev.Enabled = True
            rbAdj_N_Voice_Dev.Enabled = True
            rbNVQCDEV.Enabled = True
            If rbAdj_N_Voice_Dev.Checked = True Then
                Call Disable_PTT()
                rtbAdj_N_Voice_Dev.Enabled = False
                usboutBuf(0) = &H13
                usboutBuf(1) = &HEA
                DoUSBWrite()
                DoUSBRead()
                txtPotDmp.Text = formattedHex(usbinBuf(0), 2)
                usboutBuf(0) = &H2       'number of bytes to write "eg. 2"
                intvar = &HA2           '162 Warning: intvar is a decimal, then convert
                hexValue = formattedHex(CByte(rtbAdj_N_Voice_Dev.Text), 2)
                SendChar(intvar, hexValue)
                DoUSBRead()
            ElseIf rbNVQCDEV.Checked = True Then
                Call Disable_PTT()
                rtbNVQCDEV.Enabled = False
                usboutBuf(0) = &H13  'allign narrow dev freq
                usboutBuf(1) = &HEA  '0x00 = low so V0 = 0xEA; 0x80 = hi so V0 = 0xFA MDC 0x13 pot
                DoUSBWrite()
                DoUSBRead()
                txtPotDmp.Text = formattedHex(usbinBuf(0), 2)
                usboutBuf(0) = &H2       'number of bytes to write "eg. 2"
                intvar = &HA3           '163 Novice QC Dev Warning: intvar is a decimal, then convert
                hexValue = formattedHex(CByte(rtbNVQCDEV.Text), 2)
                SendChar(intvar, hexValue)
                DoUSBRead()
            ElseIf rbAdj_W_Voice_Dev.Checked = True Then
                Call Disable_PTT()
                rtbAdj_W_Voice_Dev.Enabled = False
                usboutBuf(0) = &H13  'allign wide dev freq
                usboutBuf(1) = &HEA  '0x00 = low so V0 = 0xEA; 0x80 = hi so V0 = 0xFA MDC 0x13 pot
                DoUSBWrite()
                DoUSBRead()
                txtPotDmp.Text = formattedHex(usbinBuf(0), 2)
                usboutBuf(0) = &H2       'number of bytes to write "eg. 2"
                intvar = &HA1           '161 Warning: intvar is a decimal, then convert
                hexValue = formattedHex(CByte(rtbAdj_W_Voice_Dev.Text), 2)
                SendChar(intvar, hexValue)
                DoUSBRead()
            End If
        ElseIf Tune = 4 Then
            If rbAlignWideQCDev.Checked = True Then
                rbAlignNarQCDev.Enabled = True
                Call Disable_PTT()
                rtbAlignSubAudWide.Enabled = False
                usboutBuf(0) = &H14  'allign wide dev
                usboutBuf(1) = &HEA  '0x00 = low so V0 = 0xEA; 0x80 = hi so V0 = 0xFA MDC 0x14 pot
                DoUSBWrite()
                DoUSBRead()
                txtPotDmp.Text = formattedHex(usbinBuf(0), 2)
                usboutBuf(0) = &H2       'number of bytes to write "eg. 2"
                intvar = &HA4           '164 Warning: intvar is a decimal, then convert
                hexValue = formattedHex(CByte(rtbAlignSubAudWide.Text), 2)
                SendChar(intvar, hexValue)
                DoUSBRead()
            ElseIf rbAlignNarQCDev.Checked = True Then
                rbAlignWideQCDev.Enabled = True
                Call Disable_PTT()
                rtbAlignSubAudNar.Enabled = False
                usboutBuf(0) = &H14  'allign Dev
                usboutBuf(1) = &HEA  '0x00 = low so V0 = 0xEA; 0x80 = hi so V0 = 0xFA MDC 0x14 pot
                DoUSBWrite()
                DoUSBRead()
                txtPotDmp.Text = formattedHex(usbinBuf(0), 2)
                usboutBuf(0) = &H2       'number of bytes to write "eg. 2"
                intvar = &HA5           '165 Warning: intvar is a decimal, then convert
                hexValue = formattedHex(CByte(rtbAlignSubAudNar.Text), 2)
                SendChar(intvar, hexValue)
                DoUSBRead()
            End If
        ElseIf Tune = 5 Then
            rbAlign_W_DTMF.Enabled = True        'DTMF_W 177
            rbAlign_N_DTMF.Enabled = True        'DTMF_N 178
            rbDtmfDel.Enabled = True
            rbDtmfOn.Enabled = True
            rbDtmfOff.Enabled = True
            If rbAlign_W_DTMF.Checked = True Then
                rtbAlign_W_DTMF.Enabled = False 'wide dtmf 177
                ' This path sends 0x82, then re-sends the wide voice deviation through 0x13 before
                ' the DTMF level is written, because the block below requires the transmitter to
                ' be set up first.
                usboutBuf(0) = &H82             'warning: cmd codes for wren 0x82 then turn pwr 0x83
                usboutBuf(1) = &HEB
                DoUSBWrite()
                'START turn transmitter ON via PTT
                'DO SEND TRANSMIT ON WITHOUT PTT KEY CMD 0x0A
                'allign wide dev freq is on cmd 0x13 see SB ASS Table
                'MUST SET-UP TRANSMITTER BEFORE PROGRAMMING THE SPEED CODE
                'THEN LOOP AROUND TO PROGRAM SPEED CODE VALUES USUING 0x32 CMD
                'MUST TURN ON TRANSMITTER TO PUT DATA INTO SPEED CODE BYTES
                usboutBuf(0) = &H13             'allign wide dev freq is on cmd 0x13 see SB ASS Table
                ' The deviation byte is split into its two hex digits, one per buffer byte: 171
                ' formats as "AB" and goes out as 10 then 11. The box must hold 0 to 255.
                usboutBuf(1) = CByte(Convert.ToInt32(Mid(formattedHex(CByte(rtbAdj_W_Voice_Dev.Text), 2), 1, 1), 16)) 'convert text to decimcoll
                usboutBuf(2) = CByte(Convert.ToInt32(Mid(formattedHex(CByte(rtbAdj_W_Voice_Dev.Text), 2), 2, 1), 16)) 'convert text to decimcoll
                DoUSBWrite()
                DoUSBRead()
                usboutBuf(0) = &H13             'allign wide dev freq is on cmd 0x13 see SB ASS Table
                usboutBuf(1) = &HEA
                DoUSBWrite()
                DoUSBRead()
                ' PTT is disabled only after the deviation writes and before the DTMF level
                ' register 0xB1 is written.
                Call Disable_PTT()
                usboutBuf(0) = &H2
                intvar = &HB1           'align wide dtmf 177 Warning: intvar is a decimal, then convert
                hexValue = formattedHex(CByte(rtbAlign_W_DTMF.Text), 2)
                SendChar(intvar, hexValue)
                DoUSBRead()
                'END turn transmitter ON via PTT
            ElseIf rbAlign_N_DTMF.Checked = True Then
                rtbAlign_N_DTMF.Enabled = False
                'DO SEND TRANSMIT ON WITHOUT PTT KEY CMD 0x0A
                usboutBuf(0) = &H82             'warning: cmd codes for wren 0x82 then turn pwr 0x83
                usboutBuf(1) = &HEB
                DoUSBWrite()
                usboutBuf(0) = &H13             'allign narrow dev freq is on cmd 0x13 see SB ASS Table
                ' Same digit split as the wide path, using the narrow voice deviation box.
                usboutBuf(1) = CByte(Convert.ToInt32(Mid(formattedHex(CByte(rtbAdj_N_Voice_Dev.Text), 2), 1, 1), 16)) 'convert text to decimcoll
                usboutBuf(2) = CByte(Convert.ToInt32(Mid(formattedHex(CByte(rtbAdj_N_Voice_Dev.Text), 2), 2, 1), 16)) 'convert text to decimcoll
                DoUSBWrite()
                DoUSBRead()
                usboutBuf(0) = &H13             'allign narrow dev freq is on cmd 0x13 see SB ASS Table
                usboutBuf(1) = &HEA
                DoUSBWrite()
                DoUSBRead()
                Call Disable_PTT()
                usboutBuf(0) = &H2
                intvar = &HB2           '178 narrow dtmf Warning: intvar is a decimal, then convert
                hexValue = formattedHex(CByte(rtbAlign_N_DTMF.Text), 2)
                SendChar(intvar, hexValue)
                DoUSBRead()
            ElseIf rbDtmfDel.Checked = True Then
                ' The text is turned into a code as value / 1000 * 32, rounded by CByte: 1000
                ' gives 32 and 250 gives 8. 7984 gives 255.488, which rounds to 255, but larger
                ' values can round past a byte, so they are pinned to 0xFF and the box shows 8000.
                If (rtbDtmfDel.Text) > 7984 Then
                    Structures.RadioData.DTMFCodeTable.DtmfDel = &HFF
                    rtbDtmfDel.Text = "8000"
                Else
                    ' Val reads only the leading number in the text, so trailing characters are
                    ' ignored.
                    Structures.RadioData.DTMFCodeTable.DtmfDel = CByte(Val(rtbDtmfDel.Text) / 1000 * 32)
                End If
                usboutBuf(0) = &H2              'narrow dtmf dtmfOnCode bits 1-254 Hex Values
                intvar = &HE0                   '224
                hexValue = formattedHexInt(Structures.RadioData.DTMFCodeTable.DtmfDel, 2) 'See .formattedHexInt(B)
                SendChar(intvar, hexValue)
                DoUSBRead()
                rtbDtmfDel.Enabled = False
                rtbDtmfDel.SelectionAlignment = HorizontalAlignment.Center
            ElseIf rbDtmfOn.Checked = True Then
                ' Same conversion and 8000 cap as the delay code: 500 gives 16.
                If (rtbDtmfOn.Text) > 7984 Then
                    Structures.RadioData.DTMFCodeTable.DtmfOn = &HFF
                    rtbDtmfOn.Text = "8000"
                Else
                    Structures.RadioData.DTMFCodeTable.DtmfOn = CByte(Val(rtbDtmfOn.Text) / 1000 * 32)
                End If
                usboutBuf(0) = &H2             'narrow dtmf dtmfOnCode bits 1-254 Hex Values
                intvar = &HE1                   '225
                hexValue = formattedHex(Structures.RadioData.DTMFCodeTable.DtmfOn, 2)
                SendChar(intvar, hexValue)
                DoUSBRead()
                rtbDtmfOn.Enabled = False
                rtbDtmfOn.SelectionAlignment = HorizontalAlignment.Center
            ElseIf rbDtmfOff.Checked = True Then
                ' Same conversion and 8000 cap as the delay code.
                If (rtbDtmfOff.Text) > 7984 Then
                    Structures.RadioData.DTMFCodeTable.DtmfOff = &HFF
                    rtbDtmfOff.Text = "8000"
                Else
                    Structures.RadioData.DTMFCodeTable.DtmfOff = CByte(Val(rtbDtmfOff.Text) / 1000 * 32)
                End If
                usboutBuf(0) = &H2             'narrow dtmf dtmfOnCode bits 1-254 Hex Values
                intvar = &HE2                   '226
                hexValue = formattedHex(Structures.RadioData.DTMFCodeTable.DtmfOff, 2)
                SendChar(intvar, hexValue)
                DoUSBRead()
                rtbDtmfOff.Enabled = False
                rtbDtmfOff.SelectionAlignment = HorizontalAlignment.Center
            End If
        ElseIf Tune = 6 Then
            rbAlignHiPwr.Enabled = True
            rbAlignLowPwr.Enabled = True
            If rbAlignLowPwr.Checked = True Then
                Call Disable_PTT()
                usboutBuf(0) = &H15
                usboutBuf(1) = &HEA
                DoUSBWrite()
                DoUSBRead()
                txtPotDmp.Text = formattedHex(usbinBuf(0), 2)
                usboutBuf(0) = &H2       'number of bytes to write "eg. 2"
                intvar = &HAA            ' 170 Warning: intvar is a decimal, then convert
                hexValue = formattedHex(CByte(rtbAlignLowPwr.Text), 2)
                SendChar(intvar, hexValue)
                DoUSBRead()
            ElseIf rbAlignHiPwr.Checked = True Then
                Call Disable_PTT()
                usboutBuf(0) = &H17
                usboutBuf(1) = &HEA
                DoUSBWrite()
                DoUSBRead()
                txtPotDmp.Text = formattedHex(usbinBuf(0), 2)
                usboutBuf(0) = &H2       'number of bytes to write "eg. 2"
                intvar = &HA7            '167 Warning: intvar is a decimal, then convert
                hexValue = formattedHex(CByte(rtbAlignHiPwr.Text), 2)
                SendChar(intvar, hexValue)
                DoUSBRead()
            End If
        End If

        ' Runs after every branch, including when Tune matches none. It is a write with count byte
        ' 0.
        usboutBuf(0) = &H0       'number of bytes to write "eg. 2"
        DoUSBWrite()
        ' Returns to the idle state: Tune is available again, Save and Cancel are off, and the
        ' scrollbar is frozen.
        cmdTune.Enabled = True
        cmdSave.Enabled = False
        CmdCancel.Enabled = False
        hsAlign.Enabled = False
        cmdResetTune.Enabled = True
    End Sub

    ''' <summary>
    ''' Puts OldValue back into the box of the setting picked by Tune and sends 0xEB on the pot
    ''' command that Save sends with 0xEA. No register write is made here; only the box text is
    ''' restored.
    ''' </summary>
    Private Sub CmdCancel_Click(ByVal sender As Object, ByVal e As System.EventArgs) Handles CmdCancel.Click
        hsAlign.Visible = True
        gbAlignSelect.Enabled = True

        If Tune = 1 Then
            Call Disable_PTT()
            rtbAlignFreq.Enabled = False
            usboutBuf(0) = &H16
            usboutBuf(1) = &HEB
            DoUSBWrite()
            DoUSBRead()
            txtPotDmp.Text = formattedHex(usbinBuf(0), 2)
            rtbAlignFreq.Text = OldValue
        ElseIf Tune = 2 Then
            Call Disable_PTT()
            rtbAlignBal.Enabled = False
            usboutBuf(0) = &H18
            usboutBuf(1) = &HEB
            DoUSBWrite()
            DoUSBRead()
            txtPotDmp.Text = formattedHex(usbinBuf(0), 2)
            rtbAlignBal.Text = OldValue
        ElseIf Tune = 3 Then
            rbAdj_W_Voice_Dev.Enabled = True
            rbAdj_N_Voice_Dev.Enabled = True
            rbNVQCDEV.Enabled = True
            If rbAdj_N_Voice_Dev.Checked = True Then
                Call Disable_PTT()
                rtbAdj_N_Voice_Dev.Enabled = False
                usboutBuf(0) = &H13
                usboutBuf(1) = &HEB
                DoUSBWrite()
                DoUSBRead()
                rtbAdj_N_Voice_Dev.Text = OldValue
            ElseIf rbAdj_W_Voice_Dev.Checked = True Then
                Call Disable_PTT()
                rtbAdj_W_Voice_Dev.Enabled = False
                usboutBuf(0) = &H13
                usboutBuf(1) = &HEB
                DoUSBWrite()
                DoUSBRead()
                rtbAdj_W_Voice_Dev.Text = OldValue
            ElseIf rbNVQCDEV.Checked = True Then
                Call Disable_PTT()
                rtbNVQCDEV.Enabled = False
                usboutBuf(0) = &H13
                usboutBuf(1) = &HEB
                DoUSBWrite()
                DoUSBRead()
                rtbNVQCDEV.Text = OldValue
            End If
        ElseIf Tune = 4 Then
            rbAlignWideQCDev.Enabled = True
            rbAlignNarQCDev.Enabled = True
            Call Disable_PTT()
            rtbAlignSubAudNar.Enabled = False
            usboutBuf(0) = &H14
            usboutBuf(1) = &HEB
            DoUSBWrite()
            DoUSBRead()
            txtPotDmp.Text = formattedHex(usbinBuf(0), 2)
            If rbAlignWideQCDev.Checked = True Then
                rtbAlignSubAudWide.Text = OldValue
            ElseIf rbAlignNarQCDev.Checked = True Then
                rtbAlignSubAudNar.Text = OldValue
            End If
        ElseIf Tune = 5 Then
            rbAlign_W_DTMF.Enabled = True
            rbAlign_N_DTMF.Enabled = True
            rbDtmfDel.Enabled = True
            rbDtmfOn.Enabled = True
            rbDtmfOff.Enabled = True
            If rbAlign_W_DTMF.Checked = True Then
                Call Disable_PTT()
                rtbAlign_W_DTMF.Enabled = False
                ' Here PTT is disabled before the 0x82 write, and the voice deviation is re-sent
                ' as two hex digits, as in Save.
                usboutBuf(0) = &H82  'warning: cmd codes for wren 0x82 then turn pwr 0x83
                usboutBuf(1) = &HEB
                DoUSBWrite()
                rtbAlign_W_DTMF.Text = OldValue
                usboutBuf(0) = &H13             'allign wide dev freq is on cmd 0x13 see SB ASS Table
                usboutBuf(1) = CByte(Convert.ToInt32(Mid(formattedHex(CByte(rtbAdj_W_Voice_Dev.Text), 2), 1, 1), 16)) 'convert text to decimcoll
                usboutBuf(2) = CByte(Convert.ToInt32(Mid(formattedHex(CByte(rtbAdj_W_Voice_Dev.Text), 2), 2, 1), 16)) 'convert text to decimcoll
                DoUSBWrite()
                DoUSBRead()
                usboutBuf(0) = &H13             'allign wide dev freq is on cmd 0x13 see SB ASS Table
                usboutBuf(1) = &HEA
                DoUSBWrite()
                DoUSBRead()
            ElseIf rbAlign_N_DTMF.Checked = True Then
                Call Disable_PTT()
                rtbAlign_N_DTMF.Enabled = False
                usboutBuf(0) = &H82  'warning: cmd codes for wren 0x82 then turn pwr 0x83
                usboutBuf(1) = &HEB
                DoUSBWrite()
                rtbAlign_N_DTMF.Text = OldValue
                usboutBuf(0) = &H13             'allign narrow dev freq is on cmd 0x13 see SB ASS Table
                usboutBuf(1) = CByte(Convert.ToInt32(Mid(formattedHex(CByte(rtbAdj_N_Voice_Dev.Text), 2), 1, 1), 16)) 'convert text to decimcoll
                usboutBuf(2) = CByte(Convert.ToInt32(Mid(formattedHex(CByte(rtbAdj_N_Voice_Dev.Text), 2), 2, 1), 16)) 'convert text to decimcoll
                DoUSBWrite()
                DoUSBRead()
                usboutBuf(0) = &H13             'allign narrow dev freq is on cmd 0x13 see SB ASS Table
                usboutBuf(1) = &HEA
                DoUSBWrite()
                DoUSBRead()
            ElseIf rbDtmfDel.Checked = True Then
                ' Cancel for DTMF timing sends nothing to the radio and leaves DTMFCodeTable as it
                ' was; only the text goes back.
                rtbDtmfDel.Text = OldValue
                rtbDtmfDel.Enabled = False
                rtbDtmfDel.SelectionAlignment = HorizontalAlignment.Center
            ElseIf rbDtmfOn.Checked = True Then
                rtbDtmfOn.Text = OldValue
                rtbDtmfOn.Enabled = False
                rtbDtmfOff.SelectionAlignment = HorizontalAlignment.Center
            ElseIf rbDtmfOff.Checked = True Then
                rtbDtmfOff.Text = OldValue
                rtbDtmfOff.Enabled = False
                rtbDtmfOn.SelectionAlignment = HorizontalAlignment.Center
            End If
        ElseIf Tune = 6 Then
            rbAlignHiPwr.Enabled = True
            rbAlignLowPwr.Enabled = True
            If rbAlignHiPwr.Checked = True Then
                Call Disable_PTT()
                usboutBuf(0) = &H17
                usboutBuf(1) = &HEB
                DoUSBWrite()
                DoUSBRead()
                txtPotDmp.Text = formattedHex(usbinBuf(0), 2)
                rtbAlignHiPwr.Text = OldValue
            ElseIf rbAlignLowPwr.Checked = True Then
                Call Disable_PTT()
                usboutBuf(0) = &H15
                usboutBuf(1) = &HEB
                DoUSBWrite()
                DoUSBRead()
                txtPotDmp.Text = formattedHex(usbinBuf(0), 2)
                rtbAlignLowPwr.Text = OldValue
            End If
        Else
            ' With no setting selected, Cancel still disables PTT.
            Call Disable_PTT()
        End If

        ' Every box is re-centred here, whichever branch ran above.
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
        ' The same count-byte-0 write that ends Save.
        usboutBuf(0) = &H0       'number of bytes to write "eg. 2"
        DoUSBWrite()
        cmdTune.Enabled = True
        cmdSave.Enabled = False
        CmdCancel.Enabled = False
        hsAlign.Enabled = False
        cmdResetTune.Enabled = True
    End Sub
End Class
