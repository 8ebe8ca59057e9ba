' Converts between a radio's raw memory image and the structured t_Radio settings, and moves that
' image over USB. A dump from ListenForAllData lands in the shared inBuf, and InBuftoRadioData or
' InBuftoExpRadioData unpacks it into RadioData, the shared currAlignmentData and the companding
' flags; ListenForAlignData and AlignbuftoAlignData do the same for the alignment dump.
' RadioDataToOutbuf and ExpRadioDataToOutbuf go the other way: they start from a copy of inBuf,
' overwrite the edited fields in outBuf and copy the result to DestRadio. ProgramRadio picks one
' of the two packers by ExpandedModel and sends outBuf byte by byte, checking each echo and
' skipping addresses that OKtoWriteHere blocks. Because packing starts from inBuf, a read must
' come before a write so that bytes the packers do not touch keep the radio's own values.
Imports System.Threading

Module Comm

    ''' <summary>
    ''' Unpacks the standard-model image: four 13-byte records from offset 0, single fields at fixed
    ''' offsets up to 178, the DTMF table at 227, the two-tone table at 329 and 15 tone counts at
    ''' 410–439. inbuf must reach index 499 when the serial branch is taken; an index error anywhere
    ''' before the tone step is not covered by the error handler and goes to the caller. The result
    ''' is True on every path that returns, including the bad-tone path.
    ''' </summary>
    Public Function InBuftoRadioData(ByRef RadioData As t_Radio, ByRef inbuf() As Byte) As Boolean
        Dim i As Integer, j As Integer, cstart As Integer
        InBuftoRadioData = True

        Dim temp As Byte

        cstart = 0

        ' Record i starts at i*13, so the four records cover bytes 0–51. The second index of the
        ' MessageRepeatData arrays is the byte offset inside the record (4–9), not a 0-based slot,
        ' and the writer uses the same offsets.
        For i = 0 To 3
            For j = 0 To 3
                RadioData.ChanStruct(i, j) = inbuf(i * 13 + cstart + j)
            Next

            For j = 4 To 5
                ' Bytes 4 and 5 each hold two nibbles: &H3A gives RepeatPhrase 3 (And &HF0, then
                ' /16) and TimeBetweenMsg 10 (And &HF).
                RadioData.MessageRepeatData.RepeatPhrase(i, j) = Int((inbuf(i * 13 + cstart + j) And &HF0) / 16)
                RadioData.MessageRepeatData.TimeBetweenMsg(i, j) = inbuf(i * 13 + cstart + j) And &HF
            Next

            For j = 6 To 7
                RadioData.MessageRepeatData.RepeatMsg(i, j) = inbuf(i * 13 + cstart + j)
            Next

            For j = 8 To 9
                ' Bytes 8 and 9 are packed flags: bits 0–2 hold a 0–7 hold-off value and bits 4, 5
                ' and 6 become 1/0 flags. For &H53, Hold_Off is 3, Hold_Off_FB 1, Latch_Opt_FB 0
                ' and PressNHoldRes 1.
                RadioData.MessageRepeatData.Hold_Off(i, j) = inbuf(i * 13 + cstart + j) And &H7
                RadioData.MessageRepeatData.Hold_Off_FB(i, j) = IIf((inbuf(i * 13 + cstart + j) And 16) <> 0, 1, 0)
                RadioData.MessageRepeatData.Latch_Opt_FB(i, j) = IIf((inbuf(i * 13 + cstart + j) And 32) <> 0, 1, 0)
                RadioData.MessageRepeatData.PressNHoldRes(i, j) = IIf((inbuf(i * 13 + cstart + j) And 64) <> 0, 1, 0)
            Next
            RadioData.HiAnaSetPt(i) = inbuf(i * 13 + cstart + 10)
            RadioData.LoAnaSetPt(i) = inbuf(i * 13 + cstart + 11)
            RadioData.Hysteresis(i) = inbuf(i * 13 + cstart + 12)
        Next

        ' Inp_Msgs keeps the whole byte, including the two top bits decoded below; the writers
        ' mask it back to its low six bits.
        RadioData.UserPrefs.Inp_Msgs = inbuf(78)
        RadioData.UserPrefs.Msg_Recorded = inbuf(79)
        ' The top two bits give NumInp 0–3: for &H85, And &HC0 is &H80, so NumInp is 2. All four
        ' bit patterns have a case, so NumInp is always assigned.
        Select Case (inbuf(78) And &HC0)
            Case &H0
                RadioData.UserPrefs.NumInp = 0
            Case &H40
                RadioData.UserPrefs.NumInp = 1
            Case &H80
                RadioData.UserPrefs.NumInp = 2
            Case &HC0
                RadioData.UserPrefs.NumInp = 3
        End Select

        ' All three serial strings are cleared first so that text from an earlier read cannot
        ' survive into this one.
        RadioData.ReadOnlys.SERIALN = ""
        RadioData.ReadOnlys.SERIALN_2 = ""
        RadioData.ReadOnlys.Board_SERIALN = ""
        ' Bytes 81–85 become ten hex characters; the first five are kept as FCCID.
        For i = 81 To 85
            RadioData.ReadOnlys.SERIALN = RadioData.ReadOnlys.SERIALN & formattedHex(inbuf(i), 2)
        Next
        RadioData.ReadOnlys.FCCID = Mid(RadioData.ReadOnlys.SERIALN, 1, 5)

        ' Val reads the last five hex characters as a number; when that gives zero, the hex serial
        ' is dropped and the ASCII serial and board serial are taken from bytes 480–489 and
        ' 490–499, ten characters each, with zero bytes kept as characters.
        If Val(Mid(RadioData.ReadOnlys.SERIALN, 6)) = 0 Then
            RadioData.ReadOnlys.SERIALN = ""
            For i = 480 To 489
                RadioData.ReadOnlys.SERIALN_2 = RadioData.ReadOnlys.SERIALN_2 & Chr(inbuf(i))
            Next

            For i = 490 To 499
                RadioData.ReadOnlys.Board_SERIALN = RadioData.ReadOnlys.Board_SERIALN & Chr(inbuf(i))
            Next
        End If

        ' Each frequency word is big-endian: bytes &H01 and &H2C give 1*256 + 44 = 300.
        RadioData.ReadOnlys.RADFRQL = CLng(inbuf(86)) * 256 + CLng(inbuf(87))
        RadioData.ReadOnlys.RADFRQH = CLng(inbuf(88)) * 256 + CLng(inbuf(89))
        RadioData.ReadOnlys.ALGNFREQ = CLng(inbuf(90)) * 256 + CLng(inbuf(91))

        RadioData.Hidden.FINGER = Chr(inbuf(92)) & Chr(inbuf(93)) & Chr(inbuf(94))

        RadioData.Hidden.EEDLFW = CLng(inbuf(95)) * 256 + CLng(inbuf(96))

        RadioData.UserPrefs.EECust = ""
        ' Customer text fills bytes 97–131 (35 bytes); zero bytes are skipped rather than ending
        ' the text, so zeros between characters are dropped as well.
        For i = 97 To 131
            If inbuf(i) <> 0 Then
                RadioData.UserPrefs.EECust = RadioData.UserPrefs.EECust & Chr(inbuf(i))
            End If
        Next
        RadioData.ReadOnlys.EEDOMYR = inbuf(132)
        RadioData.ReadOnlys.EEDOMWK = inbuf(133)

        ' Byte 134 carries independent option bits, each turned into 1 or 0; bits 3 and 4 are not
        ' read.
        RadioData.UserPrefs.SupressMsg = IIf((inbuf(134) And &H80) <> 0, 1, 0)
        RadioData.UserPrefs.PS_Time = IIf((inbuf(134) And &H40) <> 0, 1, 0)
        RadioData.UserPrefs.AppPwrBattMsg = IIf((inbuf(134) And &H20) <> 0, 1, 0)

        RadioData.UserPrefs.EnLocationMsg = IIf((inbuf(134) And &H4) <> 0, 1, 0)


        RadioData.UserPrefs.EPFAFB = IIf((inbuf(134) And 2) <> 0, 1, 0)
        RadioData.UserPrefs.PTTProgEn = IIf((inbuf(134) And 2) <> 0, 1, 0)
        RadioData.UserPrefs.LBFAFB = IIf((inbuf(134) And 1) <> 0, 1, 0)

        RadioData.UserPrefs.DelBeforeBeep = inbuf(143)

        ' Byte 146 packs a fifth phrase/time pair the same way as record bytes 4 and 5, stored in
        ' slot (4,4).
        RadioData.MessageRepeatData.RepeatPhrase(4, 4) = Int((inbuf(146) And &HF0) / 16)
        RadioData.MessageRepeatData.TimeBetweenMsg(4, 4) = inbuf(146) And &HF

        ' The fifth channel structure lives apart from the four records, at bytes 150–153.
        RadioData.ChanStruct(4, 0) = inbuf(150)
        RadioData.ChanStruct(4, 1) = inbuf(151)
        RadioData.ChanStruct(4, 2) = inbuf(152)
        RadioData.ChanStruct(4, 3) = inbuf(153)
        RadioData.UserPrefs.Msg_Recorded2 = inbuf(154)
        RadioData.UserPrefs.Msg_Recorded3 = inbuf(155)
        RadioData.UserPrefs.Msg_Recorded4 = inbuf(156)

        ' EEFlag_0 and CompandingEN are module-level state; companding is on for every flag value
        ' except exactly 1.
        EEFlag_0 = inbuf(159)

        CompandingEN = IIf(EEFlag_0 = 1, False, True)

        ' Alignment values go to the shared currAlignmentData, not to RadioData, one byte each
        ' from 160 to 178 in this fixed order; AlignbuftoAlignData reads the same order.
        With currAlignmentData
            .FREF1 = inbuf(160)
            .WVDEV = inbuf(161)
            .NVDEV = inbuf(162)
            .NVQCDEV = inbuf(163)
            .WQCDEV = inbuf(164)
            .NQCDEV = inbuf(165)
            .MODBAL = inbuf(166)
            .PWRH = inbuf(167)
            .PWRHSLP1 = inbuf(168)
            .PWRHSLP2 = inbuf(169)
            .PWRL = inbuf(170)
            .PWRLSLP1 = inbuf(171)
            .PWRLSLP2 = inbuf(172)
            .MODSLP1 = inbuf(173)
            .MODSLP2 = inbuf(174)
            .BALSLP1 = inbuf(175)
            .BALSLP2 = inbuf(176)
            .WDTMFDEV = inbuf(177)
            .NDTMFDEV = inbuf(178)
        End With

        RadioData.DTMFCodeTable.DtmfDel = inbuf(224)
        RadioData.DTMFCodeTable.DtmfOn = inbuf(225)
        RadioData.DTMFCodeTable.DtmfOff = inbuf(226)

        ' The DTMF table starts at &HE3 (227) with five 20-byte entries. Each entry has a length
        ' byte at +0 with digits from +1, and a second length at +10 with digits from +11, kept at
        ' DTMFData(i, 11...). The fifth entry has only the first half. A length of 0 leaves the
        ' inner loop empty. Entry 2, for example, starts at 267 with its second length at 277.
        cstart = &HE3

        For i = 0 To 4
            RadioData.DTMFCodeTable.DTMFLen(i, 0) = inbuf(i * 20 + cstart)
            For j = 1 To RadioData.DTMFCodeTable.DTMFLen(i, 0)
                RadioData.DTMFCodeTable.DTMFData(i, j) = inbuf(i * 20 + cstart + j)
            Next

            If (i < 4) Then
                RadioData.DTMFCodeTable.DTMFLen(i, 1) = inbuf(i * 20 + cstart + 10)
                For j = 11 To RadioData.DTMFCodeTable.DTMFLen(i, 1) + 10
                    RadioData.DTMFCodeTable.DTMFData(i, j) = inbuf(i * 20 + cstart + j)
                Next
            End If
        Next

        RadioData.IDCodeTable.IDDelay = inbuf(327)
        RadioData.IDCodeTable.IDDuration = inbuf(328)


        ' The two-tone table starts at 329 with five 16-byte entries: a length at +0 with codes
        ' from +1, and a second length at +8 with codes from +9. The j - 1 stores the second group
        ' from IDCodeData(i, 8), which is where the writers read it back with j + 7. The fifth
        ' entry again has only the first group.
        cstart = 329
        For i = 0 To 4
            RadioData.IDCodeTable.IDCodeLen(i, 0) = inbuf(i * 16 + cstart)
            For j = 1 To RadioData.IDCodeTable.IDCodeLen(i, 0)
                RadioData.IDCodeTable.IDCodeData(i, j) = inbuf(i * 16 + cstart + j)
            Next

            If (i < 4) Then
                RadioData.IDCodeTable.IDCodeLen(i, 1) = inbuf(i * 16 + cstart + 8)
                For j = 9 To RadioData.IDCodeTable.IDCodeLen(i, 1) + 8
                    RadioData.IDCodeTable.IDCodeData(i, j - 1) = inbuf(i * 16 + cstart + j)
                Next
            End If
        Next

        ' The handler covers only the tone conversion. Each pair at 410–439 is a big-endian count
        ' N, and the tone value is 12000000 / N rounded by CInt: N = 6058 gives 1980.85, stored as
        ' 1981. N = 0 divides to Infinity, CInt overflows, and control jumps to ExitPoint.
        On Error GoTo ExitPoint
        RadioData.IDCodeTable.IDCODE(0) = CInt(1 / ((CLng(inbuf(410)) * 256 + CLng(inbuf(411))) / 12000000))
        RadioData.IDCodeTable.IDCODE(1) = CInt(1 / ((CLng(inbuf(412)) * 256 + CLng(inbuf(413))) / 12000000))
        RadioData.IDCodeTable.IDCODE(2) = CInt(1 / ((CLng(inbuf(414)) * 256 + CLng(inbuf(415))) / 12000000))
        RadioData.IDCodeTable.IDCODE(3) = CInt(1 / ((CLng(inbuf(416)) * 256 + CLng(inbuf(417))) / 12000000))
        RadioData.IDCodeTable.IDCODE(4) = CInt(1 / ((CLng(inbuf(418)) * 256 + CLng(inbuf(419))) / 12000000))
        RadioData.IDCodeTable.IDCODE(5) = CInt(1 / ((CLng(inbuf(420)) * 256 + CLng(inbuf(421))) / 12000000))
        RadioData.IDCodeTable.IDCODE(6) = CInt(1 / ((CLng(inbuf(422)) * 256 + CLng(inbuf(423))) / 12000000))
        RadioData.IDCodeTable.IDCODE(7) = CInt(1 / ((CLng(inbuf(424)) * 256 + CLng(inbuf(425))) / 12000000))
        RadioData.IDCodeTable.IDCODE(8) = CInt(1 / ((CLng(inbuf(426)) * 256 + CLng(inbuf(427))) / 12000000))
        RadioData.IDCodeTable.IDCODE(9) = CInt(1 / ((CLng(inbuf(428)) * 256 + CLng(inbuf(429))) / 12000000))
        RadioData.IDCodeTable.IDCODE(10) = CInt(1 / ((CLng(inbuf(430)) * 256 + CLng(inbuf(431))) / 12000000))
        RadioData.IDCodeTable.IDCODE(11) = CInt(1 / ((CLng(inbuf(432)) * 256 + CLng(inbuf(433))) / 12000000))
        RadioData.IDCodeTable.IDCODE(12) = CInt(1 / ((CLng(inbuf(434)) * 256 + CLng(inbuf(435))) / 12000000))
        RadioData.IDCodeTable.IDCODE(13) = CInt(1 / ((CLng(inbuf(436)) * 256 + CLng(inbuf(437))) / 12000000))
        RadioData.IDCodeTable.IDCODE(14) = CInt(1 / ((CLng(inbuf(438)) * 256 + CLng(inbuf(439))) / 12000000))

        ' Fixed default tone values, filled only when every stored count converted; the error path
        ' leaves them as they were.
        RadioData.IDCodeTableDef.IDCODE(0) = 1981
        RadioData.IDCodeTableDef.IDCODE(1) = 1124
        RadioData.IDCodeTableDef.IDCODE(2) = 1197
        RadioData.IDCodeTableDef.IDCODE(3) = 1275
        RadioData.IDCodeTableDef.IDCODE(4) = 1358
        RadioData.IDCodeTableDef.IDCODE(5) = 1446
        RadioData.IDCodeTableDef.IDCODE(6) = 1540
        RadioData.IDCodeTableDef.IDCODE(7) = 1640
        RadioData.IDCodeTableDef.IDCODE(8) = 1747
        RadioData.IDCodeTableDef.IDCODE(9) = 1860
        RadioData.IDCodeTableDef.IDCODE(10) = 1055
        RadioData.IDCodeTableDef.IDCODE(11) = 930
        RadioData.IDCodeTableDef.IDCODE(12) = 2247
        RadioData.IDCodeTableDef.IDCODE(13) = 991
        RadioData.IDCodeTableDef.IDCODE(14) = 2110

        Return True

ExitPoint:
        ' Reached after a zero count: tone entries before the bad one keep their new values, the
        ' main form's Init_ID_table is called, and the function still returns True because its
        ' result was set to True at the start.
        MsgBox("Out of range value in ID Code Frequency Table. Default values will be used!", vbOKOnly, "Bad Two Tone Table")
        frmMain.Init_ID_table()
        Exit Function
    End Function


    ''' <summary>
    ''' Unpacks the expanded-model image. It follows InBuftoRadioData except for the records and the
    ''' option bits: the record bytes 4–7 are laid out differently, and bit 2 of byte 134 has
    ''' another meaning. Byte 146's phrase/time pair is read here even though ExpRadioDataToOutbuf
    ''' does not write it, so it passes through unchanged by way of the inBuf copy.
    ''' </summary>
    Public Function InBuftoExpRadioData(ByRef RadioData As t_Radio, ByRef inbuf() As Byte) As Boolean
        Dim i As Integer, j As Integer, cstart As Integer
        Dim Iter As Integer
        InBuftoExpRadioData = True

        Dim temp As Byte

        cstart = 0
        Iter = 0

        If EscalatePlus Then
            Iter = 1
        End If

        ' Only record 0 is read, or records 0 and 1 when EscalatePlus is set; the bytes of the
        ' other record positions stay unread.
        For i = 0 To Iter
            For j = 0 To 3
                RadioData.ChanStruct(i, j) = inbuf(i * 13 + cstart + j)
            Next

            ' Byte 4 packs phrase and time into slot 0; byte 5 gives only its high nibble, to
            ' RepeatPhrase(i,1); byte 6 splits into EscMsgOn (high nibble) and RepeatMsg(i,0) (low
            ' nibble). Byte 7 is not read. For &H25 in byte 6, EscMsgOn is 2 and RepeatMsg is 5.
            RadioData.MessageRepeatData.RepeatPhrase(i, 0) = Int((inbuf(i * 13 + cstart + 4) And &HF0) / 16)
            RadioData.MessageRepeatData.TimeBetweenMsg(i, 0) = inbuf(i * 13 + cstart + 4) And &HF

            RadioData.MessageRepeatData.RepeatPhrase(i, 1) = Int((inbuf(i * 13 + cstart + 5) And &HF0) / 16)

            RadioData.MessageRepeatData.EscMsgOn(i) = Int((inbuf(i * 13 + cstart + 6) And &HF0) / 16)
            RadioData.MessageRepeatData.RepeatMsg(i, 0) = inbuf(i * 13 + cstart + 6) And &HF

            For j = 8 To 9
                RadioData.MessageRepeatData.Hold_Off(i, j) = inbuf(i * 13 + cstart + j) And &H7
                RadioData.MessageRepeatData.Hold_Off_FB(i, j) = IIf((inbuf(i * 13 + cstart + j) And 16) <> 0, 1, 0)
                RadioData.MessageRepeatData.Latch_Opt_FB(i, j) = IIf((inbuf(i * 13 + cstart + j) And 32) <> 0, 1, 0)
                RadioData.MessageRepeatData.PressNHoldRes(i, j) = IIf((inbuf(i * 13 + cstart + j) And 64) <> 0, 1, 0)
            Next

            RadioData.HiAnaSetPt(i) = inbuf(i * 13 + cstart + 10)
            RadioData.LoAnaSetPt(i) = inbuf(i * 13 + cstart + 11)
            RadioData.Hysteresis(i) = inbuf(i * 13 + cstart + 12)
        Next

        RadioData.UserPrefs.Inp_Msgs = inbuf(78)
        RadioData.UserPrefs.Msg_Recorded = inbuf(79)

        Select Case (inbuf(78) And &HC0)
            Case &H0
                RadioData.UserPrefs.NumInp = 0
            Case &H40
                RadioData.UserPrefs.NumInp = 1
            Case &H80
                RadioData.UserPrefs.NumInp = 2
            Case &HC0
                RadioData.UserPrefs.NumInp = 3
        End Select

        ' Unlike the standard reader, Board_SERIALN is cleared only inside the zero-serial branch;
        ' otherwise it keeps whatever RadioData already held.
        RadioData.ReadOnlys.SERIALN = ""
        RadioData.ReadOnlys.SERIALN_2 = ""
        For i = 81 To 85
            RadioData.ReadOnlys.SERIALN = RadioData.ReadOnlys.SERIALN & formattedHex(inbuf(i), 2)
        Next
        RadioData.ReadOnlys.FCCID = Mid(RadioData.ReadOnlys.SERIALN, 1, 5)

        If Val(Mid(RadioData.ReadOnlys.SERIALN, 6)) = 0 Then
            RadioData.ReadOnlys.SERIALN = ""
            For i = 480 To 489
                RadioData.ReadOnlys.SERIALN_2 = RadioData.ReadOnlys.SERIALN_2 & Chr(inbuf(i))
            Next

            RadioData.ReadOnlys.Board_SERIALN = ""
            For i = 490 To 499
                RadioData.ReadOnlys.Board_SERIALN = RadioData.ReadOnlys.Board_SERIALN & Chr(inbuf(i))
            Next
        End If

        RadioData.ReadOnlys.RADFRQL = CLng(inbuf(86)) * 256 + CLng(inbuf(87))
        RadioData.ReadOnlys.RADFRQH = CLng(inbuf(88)) * 256 + CLng(inbuf(89))
        RadioData.ReadOnlys.ALGNFREQ = CLng(inbuf(90)) * 256 + CLng(inbuf(91))

        RadioData.Hidden.FINGER = Chr(inbuf(92)) & Chr(inbuf(93)) & Chr(inbuf(94))

        RadioData.Hidden.EEDLFW = CLng(inbuf(95)) * 256 + CLng(inbuf(96))

        RadioData.UserPrefs.EECust = ""
        For i = 97 To 131
            If inbuf(i) <> 0 Then
                RadioData.UserPrefs.EECust = RadioData.UserPrefs.EECust & Chr(inbuf(i))
            End If
        Next
        RadioData.ReadOnlys.EEDOMYR = inbuf(132)
        RadioData.ReadOnlys.EEDOMWK = inbuf(133)

        RadioData.UserPrefs.SupressMsg = IIf((inbuf(134) And &H80) <> 0, 1, 0)
        RadioData.UserPrefs.PS_Time = IIf((inbuf(134) And &H40) <> 0, 1, 0)
        RadioData.UserPrefs.AppPwrBattMsg = IIf((inbuf(134) And &H20) <> 0, 1, 0)


        ' In this layout bit 2 of byte 134 means EnEscalateChan and bit 1 means PTTProgEn; EPFAFB
        ' and EnLocationMsg are not set here.
        RadioData.UserPrefs.EnEscalateChan = IIf((inbuf(134) And &H4) <> 0, 1, 0)
        RadioData.UserPrefs.PTTProgEn = IIf((inbuf(134) And 2) <> 0, 1, 0)
        RadioData.UserPrefs.LBFAFB = IIf((inbuf(134) And 1) <> 0, 1, 0)

        RadioData.UserPrefs.DelBeforeBeep = inbuf(143)

        RadioData.MessageRepeatData.RepeatPhrase(4, 4) = Int((inbuf(146) And &HF0) / 16)
        RadioData.MessageRepeatData.TimeBetweenMsg(4, 4) = inbuf(146) And &HF

        RadioData.ChanStruct(4, 0) = inbuf(150)
        RadioData.ChanStruct(4, 1) = inbuf(151)
        RadioData.ChanStruct(4, 2) = inbuf(152)
        RadioData.ChanStruct(4, 3) = inbuf(153)
        RadioData.UserPrefs.Msg_Recorded2 = inbuf(154)
        RadioData.UserPrefs.Msg_Recorded3 = inbuf(155)
        RadioData.UserPrefs.Msg_Recorded4 = inbuf(156)

        EEFlag_0 = inbuf(159)
        CompandingEN = IIf(EEFlag_0 = 1, False, True)

        With currAlignmentData
            .FREF1 = inbuf(160)
            .WVDEV = inbuf(161)
            .NVDEV = inbuf(162)
            .NVQCDEV = inbuf(163)
            .WQCDEV = inbuf(164)
            .NQCDEV = inbuf(165)
            .MODBAL = inbuf(166)
            .PWRH = inbuf(167)
            .PWRHSLP1 = inbuf(168)
            .PWRHSLP2 = inbuf(169)
            .PWRL = inbuf(170)
            .PWRLSLP1 = inbuf(171)
            .PWRLSLP2 = inbuf(172)
            .MODSLP1 = inbuf(173)
            .MODSLP2 = inbuf(174)
            .BALSLP1 = inbuf(175)
            .BALSLP2 = inbuf(176)
            .WDTMFDEV = inbuf(177)
            .NDTMFDEV = inbuf(178)
        End With


        RadioData.DTMFCodeTable.DtmfDel = inbuf(224)
        RadioData.DTMFCodeTable.DtmfOn = inbuf(225)
        RadioData.DTMFCodeTable.DtmfOff = inbuf(226)

        cstart = &HE3

        For i = 0 To 4
            RadioData.DTMFCodeTable.DTMFLen(i, 0) = inbuf(i * 20 + cstart)
            For j = 1 To RadioData.DTMFCodeTable.DTMFLen(i, 0)
                RadioData.DTMFCodeTable.DTMFData(i, j) = inbuf(i * 20 + cstart + j)
            Next

            If (i < 4) Then
                RadioData.DTMFCodeTable.DTMFLen(i, 1) = inbuf(i * 20 + cstart + 10)
                For j = 11 To RadioData.DTMFCodeTable.DTMFLen(i, 1) + 10
                    RadioData.DTMFCodeTable.DTMFData(i, j) = inbuf(i * 20 + cstart + j)
                Next
            End If
        Next

        RadioData.IDCodeTable.IDDelay = inbuf(327)
        RadioData.IDCodeTable.IDDuration = inbuf(328)

        cstart = 329
        For i = 0 To 4
            RadioData.IDCodeTable.IDCodeLen(i, 0) = inbuf(i * 16 + cstart)
            For j = 1 To RadioData.IDCodeTable.IDCodeLen(i, 0)
                RadioData.IDCodeTable.IDCodeData(i, j) = inbuf(i * 16 + cstart + j)
            Next

            If (i < 4) Then
                RadioData.IDCodeTable.IDCodeLen(i, 1) = inbuf(i * 16 + cstart + 8)
                For j = 9 To RadioData.IDCodeTable.IDCodeLen(i, 1) + 8
                    RadioData.IDCodeTable.IDCodeData(i, j - 1) = inbuf(i * 16 + cstart + j)
                Next
            End If
        Next

        ' Same tone conversion and error handling as the standard reader; a zero count jumps to
        ' ExitPoint2.
        On Error GoTo ExitPoint2
        RadioData.IDCodeTable.IDCODE(0) = CInt(1 / ((CLng(inbuf(410)) * 256 + CLng(inbuf(411))) / 12000000))
        RadioData.IDCodeTable.IDCODE(1) = CInt(1 / ((CLng(inbuf(412)) * 256 + CLng(inbuf(413))) / 12000000))
        RadioData.IDCodeTable.IDCODE(2) = CInt(1 / ((CLng(inbuf(414)) * 256 + CLng(inbuf(415))) / 12000000))
        RadioData.IDCodeTable.IDCODE(3) = CInt(1 / ((CLng(inbuf(416)) * 256 + CLng(inbuf(417))) / 12000000))
        RadioData.IDCodeTable.IDCODE(4) = CInt(1 / ((CLng(inbuf(418)) * 256 + CLng(inbuf(419))) / 12000000))
        RadioData.IDCodeTable.IDCODE(5) = CInt(1 / ((CLng(inbuf(420)) * 256 + CLng(inbuf(421))) / 12000000))
        RadioData.IDCodeTable.IDCODE(6) = CInt(1 / ((CLng(inbuf(422)) * 256 + CLng(inbuf(423))) / 12000000))
        RadioData.IDCodeTable.IDCODE(7) = CInt(1 / ((CLng(inbuf(424)) * 256 + CLng(inbuf(425))) / 12000000))
        RadioData.IDCodeTable.IDCODE(8) = CInt(1 / ((CLng(inbuf(426)) * 256 + CLng(inbuf(427))) / 12000000))
        RadioData.IDCodeTable.IDCODE(9) = CInt(1 / ((CLng(inbuf(428)) * 256 + CLng(inbuf(429))) / 12000000))
        RadioData.IDCodeTable.IDCODE(10) = CInt(1 / ((CLng(inbuf(430)) * 256 + CLng(inbuf(431))) / 12000000))
        RadioData.IDCodeTable.IDCODE(11) = CInt(1 / ((CLng(inbuf(432)) * 256 + CLng(inbuf(433))) / 12000000))
        RadioData.IDCodeTable.IDCODE(12) = CInt(1 / ((CLng(inbuf(434)) * 256 + CLng(inbuf(435))) / 12000000))
        RadioData.IDCodeTable.IDCODE(13) = CInt(1 / ((CLng(inbuf(436)) * 256 + CLng(inbuf(437))) / 12000000))
        RadioData.IDCodeTable.IDCODE(14) = CInt(1 / ((CLng(inbuf(438)) * 256 + CLng(inbuf(439))) / 12000000))

        RadioData.IDCodeTableDef.IDCODE(0) = 1981
        RadioData.IDCodeTableDef.IDCODE(1) = 1124
        RadioData.IDCodeTableDef.IDCODE(2) = 1197
        RadioData.IDCodeTableDef.IDCODE(3) = 1275
        RadioData.IDCodeTableDef.IDCODE(4) = 1358
        RadioData.IDCodeTableDef.IDCODE(5) = 1446
        RadioData.IDCodeTableDef.IDCODE(6) = 1540
        RadioData.IDCodeTableDef.IDCODE(7) = 1640
        RadioData.IDCodeTableDef.IDCODE(8) = 1747
        RadioData.IDCodeTableDef.IDCODE(9) = 1860
        RadioData.IDCodeTableDef.IDCODE(10) = 1055
        RadioData.IDCodeTableDef.IDCODE(11) = 930
        RadioData.IDCodeTableDef.IDCODE(12) = 2247
        RadioData.IDCodeTableDef.IDCODE(13) = 991
        RadioData.IDCodeTableDef.IDCODE(14) = 2110

        Return True

ExitPoint2:
        MsgBox("Out of range value in ID Code Frequency Table. Default values will be used!", vbOKOnly, "Bad Two Tone Table")
        frmMain.Init_ID_table()
        Exit Function

    End Function

    ''' <summary>
    ''' Copies from an alignment dump only the frequency words, customer text, both alignment sets
    ''' and the three DTMF timing bytes; all other RadioData fields are left untouched. The current
    ''' set comes from 160–178 and the restore set from 192–210, in the same field order 32 bytes
    ''' higher. The result is always True; an index outside alignbuf throws to the caller.
    ''' </summary>
    Public Function AlignbuftoAlignData(ByRef RadioData As t_Radio, ByRef alignbuf() As Byte) As Boolean
        Dim i As Integer

        AlignbuftoAlignData = True

        RadioData.ReadOnlys.RADFRQL = CLng(alignbuf(86)) * 256 + CLng(alignbuf(87))
        RadioData.ReadOnlys.RADFRQH = CLng(alignbuf(88)) * 256 + CLng(alignbuf(89))
        RadioData.ReadOnlys.ALGNFREQ = CLng(alignbuf(90)) * 256 + CLng(alignbuf(91))

        RadioData.UserPrefs.EECust = ""
        For i = 97 To 131
            If alignbuf(i) <> 0 Then RadioData.UserPrefs.EECust = RadioData.UserPrefs.EECust & Chr(alignbuf(i))
        Next

        With currAlignmentData
            .FREF1 = alignbuf(160)
            .WVDEV = alignbuf(161)
            .NVDEV = alignbuf(162)
            .NVQCDEV = alignbuf(163)
            .WQCDEV = alignbuf(164)
            .NQCDEV = alignbuf(165)
            .MODBAL = alignbuf(166)
            .PWRH = alignbuf(167)
            .PWRHSLP1 = alignbuf(168)
            .PWRHSLP2 = alignbuf(169)
            .PWRL = alignbuf(170)
            .PWRLSLP1 = alignbuf(171)
            .PWRLSLP2 = alignbuf(172)
            .MODSLP1 = alignbuf(173)
            .MODSLP2 = alignbuf(174)
            .BALSLP1 = alignbuf(175)
            .BALSLP2 = alignbuf(176)
            .WDTMFDEV = alignbuf(177)
            .NDTMFDEV = alignbuf(178)
        End With

        With RestoreAlignmentData
            .FREF1 = alignbuf(192)
            .WVDEV = alignbuf(193)
            .NVDEV = alignbuf(194)
            .NVQCDEV = alignbuf(195)
            .WQCDEV = alignbuf(196)
            .NQCDEV = alignbuf(197)
            .MODBAL = alignbuf(198)
            .PWRH = alignbuf(199)
            .PWRHSLP1 = alignbuf(200)
            .PWRHSLP2 = alignbuf(201)
            .PWRL = alignbuf(202)
            .PWRLSLP1 = alignbuf(203)
            .PWRLSLP2 = alignbuf(204)
            .MODSLP1 = alignbuf(205)
            .MODSLP2 = alignbuf(206)
            .BALSLP1 = alignbuf(207)
            .BALSLP2 = alignbuf(208)
            .WDTMFDEV = alignbuf(209)
            .NDTMFDEV = alignbuf(210)
        End With

        RadioData.DTMFCodeTable.DtmfDel = alignbuf(224)
        RadioData.DTMFCodeTable.DtmfOn = alignbuf(225)
        RadioData.DTMFCodeTable.DtmfOff = alignbuf(226)

        AlignbuftoAlignData = True

    End Function



    ''' <summary>
    ''' Returns the number of days from the base date to today. The base date is 31 December 2010
    ''' for every pattern. The position and length counts gathered in the loop do not
    ''' affect the result.
    ''' </summary>
    Public Function GetDate() As Long
        Dim ZeroDate As Date = New Date(2010, 12, 31)
        Dim monthstart As Short = 0
        Dim dstart As Short = 0
        Dim ystart As Short = 0
        Dim monthindex As Short = 0
        Dim dindex As Short = 0
        Dim yindex As Short = 0
        Dim datejunk As Date
        Dim tempDatestring As String
        Dim i As Integer

        ' The loop below scans the current culture's short date pattern and records, for each of
        ' M, D and Y, where it first appears and how often.
        tempDatestring = Threading.Thread.CurrentThread.CurrentCulture.DateTimeFormat.ShortDatePattern

        For i = 1 To Len(tempDatestring)
            Select Case UCase(Mid$(tempDatestring, i, 1))
                Case "M"
                    If monthstart = 0 Then monthindex = i
                    monthstart = monthstart + 1

                Case "D"
                    If dstart = 0 Then dindex = i
                    dstart = dstart + 1

                Case "Y"
                    If ystart = 0 Then yindex = i
                    ystart = ystart + 1

                Case Else
            End Select
        Next

        ' Only these two exact patterns replace the base date, by converting a text date under the
        ' current culture; any other pattern keeps the Date built on the first line.
        If tempDatestring = "M/d/yyyy" Then
            ZeroDate = "12/31/2010"
        Else
            If tempDatestring = "d/MM/yyyy" Then
                ZeroDate = "31/12/2010"
            End If
        End If

        datejunk = Today

        ' ToOADate counts days as a Double and both dates fall at midnight, so the difference is a
        ' whole number of days: ten days after the base date the result is 10.
        GetDate = datejunk.ToOADate - ZeroDate.ToOADate

    End Function

    ''' <summary>
    ''' Packs the standard-model settings into outBuf, the inverse of InBuftoRadioData, and hands
    ''' the image to DestRadio. It first copies all 1024 bytes of the shared inBuf, so any byte not
    ''' written below, such as the serial and frequency words, keeps the value last read from the
    ''' radio.
    ''' </summary>
    Public Function RadioDataToOutbuf(ByVal RadioData As t_Radio, ByVal RadioType As Byte, ByVal ModelName As String, ByVal fwrev As Single, ByVal MemMapId As Integer) As Boolean
        Dim i As Integer, j As Integer, cstart As Integer
        Dim Temp_Date As Date
        Dim InstallDtstart As Integer
        Dim DeltaD As Long
        Dim CurrDate As Date
        Dim TempIDAddr As Integer
        Dim TempIDCode As Long

        For i = 0 To 1023
            outBuf(i) = inBuf(i)
        Next

        InstallDtstart = 0
        For i = 0 To 3
            cstart = i * 13 + InstallDtstart
            For j = 0 To 3
                outBuf(cstart + j) = RadioData.ChanStruct(i, j)
            Next

            For j = 4 To 5
                ' Phrase goes in the high nibble and time in the low one: 3 and 10 give 58 (&H3A).
                ' Both must stay within 0–15 to come apart again on reading, and a total above 255
                ' cannot be stored in a Byte.
                outBuf(cstart + j) = (RadioData.MessageRepeatData.RepeatPhrase(i, j) * 16 + RadioData.MessageRepeatData.TimeBetweenMsg(i, j))
            Next

            For j = 6 To 7
                outBuf(cstart + j) = RadioData.MessageRepeatData.RepeatMsg(i, j)
            Next

            For j = 8 To 9
                ' The flag byte is rebuilt from Hold_Off and then ORed with &H10, &H20 and &H40,
                ' the same bits the reader extracts.
                outBuf(cstart + j) = RadioData.MessageRepeatData.Hold_Off(i, j)
                If RadioData.MessageRepeatData.Hold_Off_FB(i, j) <> 0 Then
                    outBuf(cstart + j) = outBuf(cstart + j) Or &H10
                End If
                If RadioData.MessageRepeatData.Latch_Opt_FB(i, j) <> 0 Then
                    outBuf(cstart + j) = outBuf(cstart + j) Or &H20
                End If
                If RadioData.MessageRepeatData.PressNHoldRes(i, j) = True Then
                    outBuf(cstart + j) = outBuf(cstart + j) Or &H40
                End If
            Next

            outBuf(cstart + 10) = RadioData.HiAnaSetPt(i)
            outBuf(cstart + 11) = RadioData.LoAnaSetPt(i)
            outBuf(cstart + 12) = RadioData.Hysteresis(i)
        Next

        outBuf(78) = &H0
        If RadioData.UserPrefs.NumInp = 1 Then
            outBuf(78) = &H40
        End If
        If RadioData.UserPrefs.NumInp = 2 Then
            outBuf(78) = &H80
        End If
        If RadioData.UserPrefs.NumInp = 3 Then
            outBuf(78) = &HC0
        End If
        ' The input count goes in the top two bits and the low six bits of Inp_Msgs are added
        ' below it.
        outBuf(78) = outBuf(78) + (RadioData.UserPrefs.Inp_Msgs And &H3F)
        outBuf(79) = RadioData.UserPrefs.Msg_Recorded

        ' FINGER is padded with three spaces so Mid always finds three characters; a shorter value
        ' writes spaces (code 32) in the missing positions.
        outBuf(&H5C) = Asc(Mid$(RadioData.Hidden.FINGER & "   ", 1, 1))               ' new finger prints on 6/27/01
        outBuf(&H5D) = Asc(Mid$(RadioData.Hidden.FINGER & "   ", 2, 1))
        outBuf(&H5E) = Asc(Mid$(RadioData.Hidden.FINGER & "   ", 3, 1))
        ' installation date

        Try

            ' FrmtBasedate returns text that is converted to a Date under the current culture. The
            ' day count is split big-endian into &H5F and &H60: 300 days gives Fix(300/256) = 1
            ' and 300 And &HFF = 44. If the conversion fails, the empty Catch leaves both bytes as
            ' copied from inBuf.
            Temp_Date = FrmtBasedate()
            CurrDate = Today

            DeltaD = CurrDate.ToOADate - Temp_Date.ToOADate

            outBuf(&H5F) = Fix(DeltaD / CLng(256)) And &HFF
            outBuf(&H60) = DeltaD And &HFF

        Catch Exc As Exception
        End Try
        ' customer ID
        For i = 1 To 35
            ' Writes the customer text into &H61–&H83 (97–131), the bytes the reader takes it
            ' from; characters past the 35th are dropped and unused positions are zeroed, so the
            ' reader's zero skipping gives back the text.
            If i <= Len(RadioData.UserPrefs.EECust) Then outBuf(&H60 + i) = Asc(Mid$(RadioData.UserPrefs.EECust, i, 1)) Else outBuf(&H60 + i) = 0
        Next

        ' The option byte is rebuilt from zero, so bits 3 and 4 are always written as 0 whatever
        ' the radio held.
        outBuf(&H86) = &H0
        If RadioData.UserPrefs.SupressMsg <> 0 Then
            outBuf(&H86) = outBuf(&H86) Or &H80
        End If
        If RadioData.UserPrefs.PS_Time <> 0 Then
            outBuf(&H86) = outBuf(&H86) Or &H40
        End If
        If RadioData.UserPrefs.AppPwrBattMsg <> 0 Then
            outBuf(&H86) = outBuf(&H86) Or &H20
        End If
        If RadioData.UserPrefs.EnLocationMsg <> 0 Then
            outBuf(&H86) = outBuf(&H86) Or &H4
        End If
        If RadioData.UserPrefs.EPFAFB <> 0 Then
            outBuf(&H86) = outBuf(&H86) Or &H2
        End If
        If RadioData.UserPrefs.LBFAFB <> 0 Then
            outBuf(&H86) = outBuf(&H86) Or &H1
        End If

        outBuf(143) = RadioData.UserPrefs.DelBeforeBeep

        ' &H92 is byte 146, rebuilt with the same nibble packing as the records.
        outBuf(&H92) = (RadioData.MessageRepeatData.RepeatPhrase(4, 4) * 16 + RadioData.MessageRepeatData.TimeBetweenMsg(4, 4))

        outBuf(&H96) = RadioData.ChanStruct(4, 0)
        outBuf(&H97) = RadioData.ChanStruct(4, 1)
        outBuf(&H98) = RadioData.ChanStruct(4, 2)
        outBuf(&H99) = RadioData.ChanStruct(4, 3)
        outBuf(&H9A) = RadioData.UserPrefs.Msg_Recorded2
        outBuf(&H9B) = RadioData.UserPrefs.Msg_Recorded3
        outBuf(&H9C) = RadioData.UserPrefs.Msg_Recorded4

        ' DTMF entries are written at explicit offsets that match the reader's 20-byte layout:
        ' &HE3, &HF7, &H10B, &H11F and &H133 are 227 + 20*i, and each second half sits 10 bytes
        ' later (&HED = 237). Index j + 10 reads the second half from DTMFData(i, 11...).
        outBuf(&HE3) = RadioData.DTMFCodeTable.DTMFLen(0, 0)
        For j = 1 To RadioData.DTMFCodeTable.DTMFLen(0, 0)
            outBuf(&HE3 + j) = RadioData.DTMFCodeTable.DTMFData(0, j)
        Next
        outBuf(&HED) = RadioData.DTMFCodeTable.DTMFLen(0, 1)
        For j = 1 To RadioData.DTMFCodeTable.DTMFLen(0, 1)
            outBuf(&HED + j) = RadioData.DTMFCodeTable.DTMFData(0, j + 10)
        Next

        outBuf(&HF7) = RadioData.DTMFCodeTable.DTMFLen(1, 0)
        For j = 1 To RadioData.DTMFCodeTable.DTMFLen(1, 0)
            outBuf(&HF7 + j) = RadioData.DTMFCodeTable.DTMFData(1, j)
        Next
        outBuf(&H101) = RadioData.DTMFCodeTable.DTMFLen(1, 1)
        For j = 1 To RadioData.DTMFCodeTable.DTMFLen(1, 1)
            outBuf(&H101 + j) = RadioData.DTMFCodeTable.DTMFData(1, j + 10)
        Next

        outBuf(&H10B) = RadioData.DTMFCodeTable.DTMFLen(2, 0)
        For j = 1 To RadioData.DTMFCodeTable.DTMFLen(2, 0)
            outBuf(&H10B + j) = RadioData.DTMFCodeTable.DTMFData(2, j)
        Next
        outBuf(&H115) = RadioData.DTMFCodeTable.DTMFLen(2, 1)
        For j = 1 To RadioData.DTMFCodeTable.DTMFLen(2, 1)
            outBuf(&H115 + j) = RadioData.DTMFCodeTable.DTMFData(2, j + 10)
        Next

        outBuf(&H11F) = RadioData.DTMFCodeTable.DTMFLen(3, 0)
        For j = 1 To RadioData.DTMFCodeTable.DTMFLen(3, 0)
            outBuf(&H11F + j) = RadioData.DTMFCodeTable.DTMFData(3, j)
        Next
        outBuf(&H129) = RadioData.DTMFCodeTable.DTMFLen(3, 1)
        For j = 1 To RadioData.DTMFCodeTable.DTMFLen(3, 1)
            outBuf(&H129 + j) = RadioData.DTMFCodeTable.DTMFData(3, j + 10)
        Next

        outBuf(&H133) = RadioData.DTMFCodeTable.DTMFLen(4, 0)
        For j = 1 To RadioData.DTMFCodeTable.DTMFLen(4, 0)
            outBuf(&H133 + j) = RadioData.DTMFCodeTable.DTMFData(4, j)
        Next

        'TwoTone ID Code Table
        outBuf(&H147) = RadioData.IDCodeTable.IDDelay
        ' &H147 and &H148 are bytes 327 and 328, the delay and duration the reader takes.
        outBuf(&H148) = RadioData.IDCodeTable.IDDuration

        '---------------
        outBuf(&H149) = RadioData.IDCodeTable.IDCodeLen(0, 0)
        ' ID entries follow the 16-byte layout from 329 (&H149); each second group starts 8 bytes
        ' in (&H151 = 337) and is read from IDCodeData(i, j + 7), that is from index 8, matching
        ' the reader's j - 1.
        For j = 1 To RadioData.IDCodeTable.IDCodeLen(0, 0)
            outBuf(&H149 + j) = RadioData.IDCodeTable.IDCodeData(0, j)
        Next

        outBuf(&H151) = RadioData.IDCodeTable.IDCodeLen(0, 1)
        For j = 1 To RadioData.IDCodeTable.IDCodeLen(0, 1)
            outBuf(&H151 + j) = RadioData.IDCodeTable.IDCodeData(0, j + 7)
        Next

        '-----------
        outBuf(&H159) = RadioData.IDCodeTable.IDCodeLen(1, 0)
        For j = 1 To RadioData.IDCodeTable.IDCodeLen(1, 0)
            outBuf(&H159 + j) = RadioData.IDCodeTable.IDCodeData(1, j)
        Next

        outBuf(&H161) = RadioData.IDCodeTable.IDCodeLen(1, 1)
        For j = 1 To RadioData.IDCodeTable.IDCodeLen(1, 1)
            outBuf(&H161 + j) = RadioData.IDCodeTable.IDCodeData(1, j + 7)
        Next

        '-----------
        outBuf(&H169) = RadioData.IDCodeTable.IDCodeLen(2, 0)
        For j = 1 To RadioData.IDCodeTable.IDCodeLen(2, 0)
            outBuf(&H169 + j) = RadioData.IDCodeTable.IDCodeData(2, j)
        Next

        outBuf(&H171) = RadioData.IDCodeTable.IDCodeLen(2, 1)
        For j = 1 To RadioData.IDCodeTable.IDCodeLen(2, 1)
            outBuf(&H171 + j) = RadioData.IDCodeTable.IDCodeData(2, j + 7)
        Next

        '-----------
        outBuf(&H179) = RadioData.IDCodeTable.IDCodeLen(3, 0)
        For j = 1 To RadioData.IDCodeTable.IDCodeLen(3, 0)
            outBuf(&H179 + j) = RadioData.IDCodeTable.IDCodeData(3, j)
        Next

        outBuf(&H181) = RadioData.IDCodeTable.IDCodeLen(3, 1)
        For j = 1 To RadioData.IDCodeTable.IDCodeLen(3, 1)
            outBuf(&H181 + j) = RadioData.IDCodeTable.IDCodeData(3, j + 7)
        Next

        '------------
        outBuf(&H189) = RadioData.IDCodeTable.IDCodeLen(4, 0)
        For j = 1 To RadioData.IDCodeTable.IDCodeLen(4, 0)
            outBuf(&H189 + j) = RadioData.IDCodeTable.IDCodeData(4, j)
        Next

        ' Each tone value becomes a big-endian count from 410 (&H19A): 1981 gives
        ' CInt(12000000/1981) = 6058, written as 23 and 170 (23*256 + 170). A zero tone value
        ' makes the division Infinity and CInt throws, with no handler here. Values below 184 give
        ' a count above 65535, whose high byte no longer fits in a Byte.
        TempIDAddr = &H19A
        For i = 0 To 14
            TempIDCode = CInt(12000000 / RadioData.IDCodeTable.IDCODE(i))
            outBuf(TempIDAddr + i * 2) = TempIDCode \ CLng(256)
            outBuf(TempIDAddr + 1 + i * 2) = TempIDCode Mod CLng(256)
        Next

        ' The finished image goes to DestRadio, which also takes the type, name and revision
        ' passed in; BufLen is set to 1023, the last index.
        For i = 0 To 1023
            DestRadio.Buf(i) = outBuf(i)
        Next

        DestRadio.RadioType = RadioType
        DestRadio.ModelName = ModelName
        DestRadio.fwrev = fwrev
        DestRadio.BufLen = 1023

        Return True

    End Function

    ''' <summary>
    ''' Packs the expanded-model settings, the inverse of InBuftoExpRadioData, with the same start
    ''' from a copy of inBuf and the same hand-off to DestRadio. Only record 0 is written, or
    ''' records 0 and 1 with EscalatePlus, so the other record positions keep their read bytes. Byte
    ''' 146 is not rebuilt here and keeps its read value as well.
    ''' </summary>
    Public Function ExpRadioDataToOutbuf(ByVal RadioData As t_Radio, ByVal RadioType As Byte, ByVal ModelName As String, ByVal fwrev As Single, ByVal MemMapId As Integer) As Boolean
        Dim i As Integer, j As Integer, cstart As Integer
        Dim iterat As Integer
        Dim Temp_Date As Date
        Dim InstallDtstart As Integer
        Dim DeltaD As Long
        Dim CurrDate As Date
        Dim TempIDAddr As Integer
        Dim TempIDCode As Long

        For i = 0 To 1023
            outBuf(i) = inBuf(i)
        Next

        iterat = 0
        If EscalatePlus Then
            iterat = 1
        End If
        InstallDtstart = 0
        For i = 0 To iterat
            cstart = i * 13 + InstallDtstart
            For j = 0 To 3
                outBuf(cstart + j) = RadioData.ChanStruct(i, j)
            Next

            ' Mirrors the expanded reader: byte 5 gets only the phrase nibble, so its low nibble
            ' is written as 0, and byte 6 packs EscMsgOn above RepeatMsg(i,0). Byte 7 is not
            ' written and keeps the value copied from inBuf.
            outBuf(cstart + 4) = (RadioData.MessageRepeatData.RepeatPhrase(i, 0) * 16 + RadioData.MessageRepeatData.TimeBetweenMsg(i, 0))
            outBuf(cstart + 5) = (RadioData.MessageRepeatData.RepeatPhrase(i, 1) * 16)
            outBuf(cstart + 6) = (RadioData.MessageRepeatData.EscMsgOn(i) * 16 + RadioData.MessageRepeatData.RepeatMsg(i, 0))
            For j = 8 To 9
                outBuf(cstart + j) = RadioData.MessageRepeatData.Hold_Off(i, j)
                If RadioData.MessageRepeatData.Hold_Off_FB(i, j) <> 0 Then
                    outBuf(cstart + j) = outBuf(cstart + j) Or &H10
                End If
                If RadioData.MessageRepeatData.Latch_Opt_FB(i, j) <> 0 Then
                    outBuf(cstart + j) = outBuf(cstart + j) Or &H20
                End If
                If RadioData.MessageRepeatData.PressNHoldRes(i, j) = True Then
                    outBuf(cstart + j) = outBuf(cstart + j) Or &H40
                End If
            Next

            outBuf(cstart + 10) = RadioData.HiAnaSetPt(i)
            outBuf(cstart + 11) = RadioData.LoAnaSetPt(i)
            outBuf(cstart + 12) = RadioData.Hysteresis(i)
        Next

        ' &H4E and &H4F are bytes 78 and 79, packed as in the standard writer.
        outBuf(&H4E) = &H0
        If RadioData.UserPrefs.NumInp = 1 Then
            outBuf(&H4E) = &H40
        End If
        If RadioData.UserPrefs.NumInp = 2 Then
            outBuf(&H4E) = &H80
        End If
        If RadioData.UserPrefs.NumInp = 3 Then
            outBuf(&H4E) = &HC0
        End If
        outBuf(&H4E) = outBuf(&H4E) + (RadioData.UserPrefs.Inp_Msgs And &H3F)
        outBuf(&H4F) = RadioData.UserPrefs.Msg_Recorded

        outBuf(&H5C) = Asc(Mid$(RadioData.Hidden.FINGER & "   ", 1, 1))               ' new finger prints on 6/27/01
        outBuf(&H5D) = Asc(Mid$(RadioData.Hidden.FINGER & "   ", 2, 1))
        outBuf(&H5E) = Asc(Mid$(RadioData.Hidden.FINGER & "   ", 3, 1))
        ' installation date
        Try

            Temp_Date = FrmtBasedate()
            CurrDate = Today

            DeltaD = CurrDate.ToOADate - Temp_Date.ToOADate

            outBuf(&H5F) = Fix(DeltaD / CLng(256)) And &HFF
            outBuf(&H60) = DeltaD And &HFF

        Catch Exc As Exception
        End Try
        ' customer ID
        For i = 1 To 35
            If i <= Len(RadioData.UserPrefs.EECust) Then outBuf(&H60 + i) = Asc(Mid$(RadioData.UserPrefs.EECust, i, 1)) Else outBuf(&H60 + i) = 0
        Next

        outBuf(&H86) = &H0
        If RadioData.UserPrefs.SupressMsg <> 0 Then
            outBuf(&H86) = outBuf(&H86) Or &H80
        End If
        If RadioData.UserPrefs.PS_Time <> 0 Then
            outBuf(&H86) = outBuf(&H86) Or &H40
        End If
        If RadioData.UserPrefs.AppPwrBattMsg <> 0 Then
            outBuf(&H86) = outBuf(&H86) Or &H20
        End If
        ' Bit 2 carries EnEscalateChan and bit 1 PTTProgEn, matching the expanded reader.
        If RadioData.UserPrefs.EnEscalateChan <> 0 Then
            outBuf(&H86) = outBuf(&H86) Or &H4
        End If
        If RadioData.UserPrefs.PTTProgEn <> 0 Then
            outBuf(&H86) = outBuf(&H86) Or &H2
        End If
        If RadioData.UserPrefs.LBFAFB <> 0 Then
            outBuf(&H86) = outBuf(&H86) Or &H1
        End If

        outBuf(&H8F) = RadioData.UserPrefs.DelBeforeBeep

        outBuf(&H96) = RadioData.ChanStruct(4, 0)
        outBuf(&H97) = RadioData.ChanStruct(4, 1)
        outBuf(&H98) = RadioData.ChanStruct(4, 2)
        outBuf(&H99) = RadioData.ChanStruct(4, 3)
        outBuf(&H9A) = RadioData.UserPrefs.Msg_Recorded2
        outBuf(&H9B) = RadioData.UserPrefs.Msg_Recorded3
        outBuf(&H9C) = RadioData.UserPrefs.Msg_Recorded4

        outBuf(&HE3) = RadioData.DTMFCodeTable.DTMFLen(0, 0)
        For j = 1 To RadioData.DTMFCodeTable.DTMFLen(0, 0)
            outBuf(&HE3 + j) = RadioData.DTMFCodeTable.DTMFData(0, j)
        Next
        outBuf(&HED) = RadioData.DTMFCodeTable.DTMFLen(0, 1)
        For j = 1 To RadioData.DTMFCodeTable.DTMFLen(0, 1)
            outBuf(&HED + j) = RadioData.DTMFCodeTable.DTMFData(0, j + 10)
        Next

        outBuf(&HF7) = RadioData.DTMFCodeTable.DTMFLen(1, 0)
        For j = 1 To RadioData.DTMFCodeTable.DTMFLen(1, 0)
            outBuf(&HF7 + j) = RadioData.DTMFCodeTable.DTMFData(1, j)
        Next
        outBuf(&H101) = RadioData.DTMFCodeTable.DTMFLen(1, 1)
        For j = 1 To RadioData.DTMFCodeTable.DTMFLen(1, 1)
            outBuf(&H101 + j) = RadioData.DTMFCodeTable.DTMFData(1, j + 10)
        Next

        outBuf(&H10B) = RadioData.DTMFCodeTable.DTMFLen(2, 0)
        For j = 1 To RadioData.DTMFCodeTable.DTMFLen(2, 0)
            outBuf(&H10B + j) = RadioData.DTMFCodeTable.DTMFData(2, j)
        Next
        outBuf(&H115) = RadioData.DTMFCodeTable.DTMFLen(2, 1)
        For j = 1 To RadioData.DTMFCodeTable.DTMFLen(2, 1)
            outBuf(&H115 + j) = RadioData.DTMFCodeTable.DTMFData(2, j + 10)
        Next

        outBuf(&H11F) = RadioData.DTMFCodeTable.DTMFLen(3, 0)
        For j = 1 To RadioData.DTMFCodeTable.DTMFLen(3, 0)
            outBuf(&H11F + j) = RadioData.DTMFCodeTable.DTMFData(3, j)
        Next
        outBuf(&H129) = RadioData.DTMFCodeTable.DTMFLen(3, 1)
        For j = 1 To RadioData.DTMFCodeTable.DTMFLen(3, 1)
            outBuf(&H129 + j) = RadioData.DTMFCodeTable.DTMFData(3, j + 10)
        Next

        outBuf(&H133) = RadioData.DTMFCodeTable.DTMFLen(4, 0)
        For j = 1 To RadioData.DTMFCodeTable.DTMFLen(4, 0)
            outBuf(&H133 + j) = RadioData.DTMFCodeTable.DTMFData(4, j)
        Next

        'TwoTone ID Code Table
        outBuf(&H147) = RadioData.IDCodeTable.IDDelay
        outBuf(&H148) = RadioData.IDCodeTable.IDDuration

        '---------------
        outBuf(&H149) = RadioData.IDCodeTable.IDCodeLen(0, 0)
        For j = 1 To RadioData.IDCodeTable.IDCodeLen(0, 0)
            outBuf(&H149 + j) = RadioData.IDCodeTable.IDCodeData(0, j)
        Next

        outBuf(&H151) = RadioData.IDCodeTable.IDCodeLen(0, 1)
        For j = 1 To RadioData.IDCodeTable.IDCodeLen(0, 1)
            outBuf(&H151 + j) = RadioData.IDCodeTable.IDCodeData(0, j + 7)
        Next

        '-----------
        outBuf(&H159) = RadioData.IDCodeTable.IDCodeLen(1, 0)
        For j = 1 To RadioData.IDCodeTable.IDCodeLen(1, 0)
            outBuf(&H159 + j) = RadioData.IDCodeTable.IDCodeData(1, j)
        Next

        outBuf(&H161) = RadioData.IDCodeTable.IDCodeLen(1, 1)
        For j = 1 To RadioData.IDCodeTable.IDCodeLen(1, 1)
            outBuf(&H161 + j) = RadioData.IDCodeTable.IDCodeData(1, j + 7)
        Next

        '-----------
        outBuf(&H169) = RadioData.IDCodeTable.IDCodeLen(2, 0)
        For j = 1 To RadioData.IDCodeTable.IDCodeLen(2, 0)
            outBuf(&H169 + j) = RadioData.IDCodeTable.IDCodeData(2, j)
        Next

        outBuf(&H171) = RadioData.IDCodeTable.IDCodeLen(2, 1)
        For j = 1 To RadioData.IDCodeTable.IDCodeLen(2, 1)
            outBuf(&H171 + j) = RadioData.IDCodeTable.IDCodeData(2, j + 7)
        Next

        '-----------
        outBuf(&H179) = RadioData.IDCodeTable.IDCodeLen(3, 0)
        For j = 1 To RadioData.IDCodeTable.IDCodeLen(3, 0)
            outBuf(&H179 + j) = RadioData.IDCodeTable.IDCodeData(3, j)
        Next

        outBuf(&H181) = RadioData.IDCodeTable.IDCodeLen(3, 1)
        For j = 1 To RadioData.IDCodeTable.IDCodeLen(3, 1)
            outBuf(&H181 + j) = RadioData.IDCodeTable.IDCodeData(3, j + 7)
        Next

        '------------
        outBuf(&H189) = RadioData.IDCodeTable.IDCodeLen(4, 0)
        For j = 1 To RadioData.IDCodeTable.IDCodeLen(4, 0)
            outBuf(&H189 + j) = RadioData.IDCodeTable.IDCodeData(4, j)
        Next

        TempIDAddr = &H19A
        For i = 0 To 14
            TempIDCode = CInt(12000000 / RadioData.IDCodeTable.IDCODE(i))
            outBuf(TempIDAddr + i * 2) = TempIDCode \ CLng(256)
            outBuf(TempIDAddr + 1 + i * 2) = TempIDCode Mod CLng(256)
        Next

        For i = 0 To 1023
            DestRadio.Buf(i) = outBuf(i)
        Next

        DestRadio.RadioType = RadioType
        DestRadio.ModelName = ModelName
        DestRadio.fwrev = fwrev
        DestRadio.BufLen = 1023

        Return True

    End Function

    ''' <summary>
    ''' Reads the whole memory into the shared inBuf, eight bytes per USB write/read round trip. For
    ''' each block, the four hex digits of the address follow the dump command as four nibble bytes:
    ''' address &amp;H01A8 sends 0, 1, 10, 8. The check against EepromBytes keeps a last partial
    ''' block from writing past the memory size. The result is always True.
    ''' </summary>
    Public Function ListenForAllData() As Boolean
        Dim TempStr As String
        Dim temp As Integer
        Dim i As Integer

        usboutBuf(0) = cmd_Dmp_EE_Term
        ' address and EEString are shared module-level state; address advances by 8 after each
        ' block.
        address = 0
        EEString = ""


        For temp = 1 To EepromBytes / 8
            TempStr = formattedHexInt(address, 4)
            For i = 1 To 4
                usboutBuf(i) = Convert.ToInt32(Mid(TempStr, i, 1), 16)
            Next

            frmMain.DoUSBWrite()
            frmMain.DoUSBRead()

            For i = 0 To 7
                If (address + i) >= EepromBytes Then Exit For
                inBuf(address + i) = usbinBuf(i)
            Next


            ' The bar's value is the block number, so its Maximum must be at least EepromBytes / 8
            ' or the assignment throws.
            frmMain.ProgressBar1.Value = temp
            frmMain.ProgressBar1.Refresh()

            address = address + 8

        Next temp

        Return True
    End Function

    ''' <summary>
    ''' The same block-by-block dump as ListenForAllData, but the bytes land in AlignBuf for
    ''' AlignbuftoAlignData and inBuf is left as it was.
    ''' </summary>
    Public Function ListenForAlignData() As Boolean
        Dim TempStr As String
        Dim temp As Integer
        Dim i As Integer

        usboutBuf(0) = cmd_Dmp_EE_Term
        address = 0
        EEString = ""


        For temp = 1 To EepromBytes / 8
            TempStr = formattedHexInt(address, 4)
            For i = 1 To 4
                usboutBuf(i) = Convert.ToInt32(Mid(TempStr, i, 1), 16)
            Next

            frmMain.DoUSBWrite()
            frmMain.DoUSBRead()

            For i = 0 To 7
                If (address + i) >= EepromBytes Then Exit For
                AlignBuf(address + i) = usbinBuf(i)
            Next


            frmMain.ProgressBar1.Value = temp
            frmMain.ProgressBar1.Refresh()

            address = address + 8

        Next temp

        Return True

    End Function

    ''' <summary>
    ''' Asks the main form to read the firmware version and model into shared state, then takes the
    ''' type from the first two characters of the shared fwrev and looks the radio up with
    ''' SearchBy_Radio_Info. On a match, the memory-map id and trimmed name come from
    ''' RadioList(SearchResult); otherwise the name is "Unrecognized" and mem_map_id stays 0. The
    ''' result is True on every path.
    ''' </summary>
    Public Function ListenForModel(ByRef RType As Byte, ByRef Name As String, ByRef Rev As Single, ByRef mem_map_id As Integer) As Boolean
        Dim continuefunct As Boolean = False

        mem_map_id = 0

        frmMain.Read_FWVer()
        frmMain.Read_Model()

        RType = Left(fwrev, 2)
        Rev = fwrev

        If SearchBy_Radio_Info(fwrev, RType, Model) Then
            mem_map_id = RadioList(SearchResult).MemMapId
            Name = RTrim(RadioList(SearchResult).Name)
        Else
            Name = "Unrecognized"
        End If


        continuefunct = True
        Return continuefunct
    End Function

    ''' <summary>
    ''' Decides per address whether ProgramRadio may write it. Every map id other than RQTV3201,
    ''' including 0 for an unrecognized radio, blocks every address. The declaration has no return
    ''' type, so the Boolean comes back as Object.
    ''' </summary>
    Private Function OKtoWriteHere(ByVal addr As Integer, ByVal RType As Byte, ByVal Name As String, ByVal Rev As Single, ByVal mem_map_id As Integer)

        OKtoWriteHere = True

        Select Case mem_map_id
            Case RQTV3201
                Select Case addr
                    ' Blocked ranges include the serial and frequency bytes (81–91), the date
                    ' bytes 132–133, both alignment sets (160–210), the second half of the fifth
                    ' DTMF entry (317–326), which neither writer fills, and everything from 440
                    ' up.
                    Case 52 To 77, 80 To 91, 132 To 133, 160 To 223, 317 To 326, 440 To 1023
                        OKtoWriteHere = False
                End Select
            Case Else
                OKtoWriteHere = False
        End Select

        Return OKtoWriteHere
    End Function


    ''' <summary>
    ''' Packs the settings with the writer chosen by the shared ExpandedModel, then sends outBuf
    ''' addresses 0–510 one at a time. The packers are passed the shared RadioType, ModelName, fwrev
    ''' and MemMapId; the RType, Name, Rev and mem_map_id parameters only steer OKtoWriteHere.
    ''' Returns False if packing fails or a byte cannot be confirmed, and True otherwise.
    ''' </summary>
    Public Function ProgramRadio(ByVal crd As t_Radio, ByVal RType As Byte, ByVal Name As String, ByVal Rev As Single, ByVal mem_map_id As Integer) As Boolean
        Dim TempStr As String
        Dim TempByte As Byte

        If ExpandedModel Then
            If Not ExpRadioDataToOutbuf(crd, RadioType, ModelName, fwrev, MemMapId) Then
                Beep()
                Return False
            End If
        Else
            If Not RadioDataToOutbuf(crd, RadioType, ModelName, fwrev, MemMapId) Then
                Beep()
                Return False
            End If
        End If

        ' The write command stays in usboutBuf(0) for every SendChar2 call below, since SendChar2
        ' fills only bytes 1–6.
        usboutBuf(0) = cmd_Wrt_EE
        outBufCtr = 0

        Do
            If OKtoWriteHere(outBufCtr, RType, Name, Rev, mem_map_id) Then
                TempStr = formattedHex(outBuf(outBufCtr), 2)
                ' After each write, the first byte read back from endpoint 4 must equal the byte
                ' sent. On a mismatch the byte is resent after a 15 ms pause, up to three times;
                ' if it still differs, the user is shown the address and the function returns
                ' False without resetting the progress display.
                SendChar2(outBufCtr, TempStr)

                Thread.Sleep(1)
                frmMain.USB1.ReadBulkEndpoint(&H4, usbinBuf, 8)
                If usbinBuf(0) <> outBuf(outBufCtr) Then
                    TempByte = 0
                    Do
                        Thread.Sleep(15)
                        TempStr = formattedHex(outBuf(outBufCtr), 2)
                        SendChar2(outBufCtr, TempStr)
                        Thread.Sleep(1)

                        frmMain.USB1.ReadBulkEndpoint(&H4, usbinBuf, 8)
                        TempByte = TempByte + 1
                    Loop Until usbinBuf(0) = outBuf(outBufCtr) Or TempByte >= 3

                    If usbinBuf(0) <> outBuf(outBufCtr) Then
                        MsgBox("Programming error at " & outBufCtr, MsgBoxStyle.OkOnly, "Programming error")
                        Return False
                    End If

                End If
                outBufCtr = outBufCtr + 1
            Else
                ' Skips a protected run up to the first writable address. After 439 every address
                ' up to 1023 is blocked, so the counter runs on to 511 and the check below ends
                ' the loop.
                Do While outBufCtr < 511 AndAlso Not OKtoWriteHere(outBufCtr, RType, Name, Rev, mem_map_id)
                    outBufCtr = outBufCtr + 1
                Loop
                If outBufCtr >= 511 Then Exit Do
            End If
            ' Progress is a percentage of 511 addresses: at address 255 it shows Int(255/511*100)
            ' = 49.
            frmMain.ProgressBar1.Value = Int(outBufCtr / 511 * 100)
            frmMain.ProgressBar1.Refresh()

        Loop While outBufCtr < 511

        ' Both the normal end of the loop and the early exit from a protected tail reach this
        ' cleanup. With a map other than RQTV3201, the first skip runs straight to 511, so nothing
        ' is sent and True is still returned.
        frmMain.gbStatus.SendToBack()
        frmMain.ProgressBar1.Value = 0
        frmMain.ProgressBar1.Refresh()
        frmMain.gbStatus.Visible = False
        frmMain.gbStatus.Refresh()
        Return True

    End Function

    ''' <summary>
    ''' Builds and sends one 8-byte write packet: the address as four hex nibbles in bytes 1–4 and
    ''' the last two hex digits of Data in bytes 5 and 6, after the command the caller placed in
    ''' byte 0. Data needs at least two characters, or Mid gets a start below 1 and throws. Bytes 0
    ''' and 7 are left as they were.
    ''' </summary>
    Public Sub SendChar(ByRef address As Integer, ByRef Data As String)
        Dim TempStr As String
        Dim i As Integer

        TempStr = formattedHexInt(address, 4)
        For i = 1 To 4
            usboutBuf(i) = Convert.ToInt32(Mid(TempStr, i, 1), 16)
        Next
        usboutBuf(5) = Convert.ToInt32(Mid(Data, Len(Data) - 1, 1), 16)
        usboutBuf(6) = Convert.ToInt32(Mid(Data, Len(Data), 1), 16)

        Thread.Sleep(1)
        frmMain.USB1.WriteData(&H3, usboutBuf, 8)
    End Sub

    ''' <summary>
    ''' Same packet as SendChar, but the data nibbles come from the first and last characters of
    ''' Data; for a two-digit hex string these are the same digits, and a one-character Data sends
    ''' that digit twice.
    ''' </summary>
    Public Sub SendChar2(ByRef address As Integer, ByRef Data As String)
        Dim TempStr As String
        Dim i As Integer

        TempStr = formattedHexInt(address, 4)
        For i = 1 To 4
            usboutBuf(i) = Convert.ToInt32(Mid(TempStr, i, 1), 16)
        Next
        usboutBuf(5) = Convert.ToInt32(Left(Data, 1), 16)
        usboutBuf(6) = Convert.ToInt32(Right(Data, 1), 16)

        Thread.Sleep(1)
        frmMain.USB1.WriteData(&H3, usboutBuf, 8)
    End Sub

    ''' <summary>
    ''' Builds the base date as text in the field order of the current culture's short date pattern,
    ''' writing 12 for the month field, 31 for the day field and 10 for any other field, always
    ''' joined by "/". "dd.MM.yyyy" gives "31/12/10" and "M/d/yyyy" gives "12/31/10". Callers turn
    ''' the text into a Date by implicit conversion, so the two-digit year follows the culture's
    ''' two-digit-year rule.
    ''' </summary>
    Public Function FrmtBasedate() As String
        Dim separator As String
        Dim tempBaseDate As String
        Dim tempShortDatePattern As String
        Dim unprocstring As String
        Dim procstring As String


        tempShortDatePattern = Threading.Thread.CurrentThread.CurrentCulture.DateTimeFormat.ShortDatePattern


        separator = ""
        tempBaseDate = ""

        ' Only "/" and "." are recognised as separators in the pattern.
        If InStr(tempShortDatePattern, "/") > 0 Then
            separator = "/"
        Else
            If InStr(tempShortDatePattern, ".") > 0 Then
                separator = "."
            End If
        End If

        unprocstring = tempShortDatePattern
        ' The first field is the text before the first separator, upper-cased so that "d" and "D"
        ' both match.
        procstring = UCase(Left$(unprocstring, InStr(tempShortDatePattern, separator) - 1))
        If InStr(procstring, "M") > 0 Then
            tempBaseDate = "12/"
        Else
            If InStr(procstring, "D") > 0 Then
                tempBaseDate = "31/"
            Else
                tempBaseDate = "10/"
            End If
        End If

        ' Drops the first field; the second field is then the text up to the next separator.
        unprocstring = Mid$(unprocstring, InStr(unprocstring, separator) + 1)
        procstring = UCase(Left$(unprocstring, InStr(unprocstring, separator) - 1))
        If InStr(procstring, "M") > 0 Then
            tempBaseDate = tempBaseDate & "12/"
        Else
            If InStr(procstring, "D") > 0 Then
                tempBaseDate = tempBaseDate & "31/"
            Else
                tempBaseDate = tempBaseDate & "10/"
            End If
        End If

        ' Whatever follows the second separator is the third field, usually the year, which falls
        ' through to "10".
        procstring = UCase(Mid$(unprocstring, InStr(unprocstring, separator) + 1))
        If InStr(procstring, "M") > 0 Then
            tempBaseDate = tempBaseDate & "12"
        Else
            If InStr(procstring, "D") > 0 Then
                tempBaseDate = tempBaseDate & "31"
            Else
                tempBaseDate = tempBaseDate & "10"
            End If
        End If


        Return tempBaseDate

    End Function

End Module
