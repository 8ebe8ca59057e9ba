' Fills three lookup tables on RadioData, each in its own Sub with no arguments: the IDCodeTable
' tone list, the QCTable list of display strings, and the paired FreqTable and BWTable arrays.
' Init_ID_table writes into the existing IDCodeTable. The other two build a local array and assign
' it to RadioData only at their last step, so RadioData keeps its previous array until that Sub
' finishes. Init_Freq_Table picks its contents from VHFmodel, CAN, BC, MURS, CAN_GMRS, ETSI,
' ExpandedModel and N_Table_Freqs, so those must hold their final values before it is called. The
' other two Subs read no flag.
Imports OBVORIA.PCPS_Functions
Imports OBVORIA.CPS_Constants
Imports OBVORIA.Utilities
Imports OBVORIA.INI_Functions
Imports OBVORIA.Structures.RadioData
Imports OBVORIA.Common_Globals
Imports System.Math

Partial Public Class frmMain
    Inherits Form

    ''' <summary>
    ''' Writes straight into the members of RadioData.IDCodeTable instead of building a new table,
    ''' so IDCODE must already accept indices 0 to 14 when this runs.
    ''' </summary>
    Sub Init_ID_table()

        With RadioData.IDCodeTable
            .IDDelay = 10 '1 extra sec between ID codes for simpilfy synchronization when 2 radios IDing to each other (10 = 1 sec)
            .IDDuration = 3
            'this is Hz
            .IDCODE(0) = 1981 '7BD ' "RENVERA"
            ' Index order is not tone order: slots 1 to 9 climb from 1124 to 1860 Hz, slot 0 is
            ' 1981, and slots 10 to 14 (1055, 930, 2247, 991, 2110) all fall outside that run.
            ' Code that needs the tones sorted cannot rely on index order. Each trailing hex
            ' comment is the same number, e.g. 7BD = 7·256 + 11·16 + 13 = 1981.
            .IDCODE(1) = 1124 '464   ' "RDT"
            .IDCODE(2) = 1197 '4AD   ' "TRQ"
            .IDCODE(3) = 1275 '4FB   ' "ERQ"
            .IDCODE(4) = 1358 '54E   ' "CTR"
            .IDCODE(5) = 1446 '5A6   ' "LTR"
            .IDCODE(6) = 1540 '604   ' "KTR"
            .IDCODE(7) = 1640 '668   ' "UTR"
            .IDCODE(8) = 1747 '6D3   ' "QTR"
            .IDCODE(9) = 1860 '741   ' "NTR"
            ' From here the hex comments use the VB &H prefix, e.g. &H41F = 4·256 + 1·16 + 15 =
            ' 1055.
            .IDCODE(10) = 1055 '&H41F  ' "HTR"
            .IDCODE(11) = 930 '&H3A2  ' "DTR"
            .IDCODE(12) = 2247 '&H8CF  ' "VTR"
            .IDCODE(13) = 991 '&H3DF  ' "GTR"
            .IDCODE(14) = 2110 '&H83E  ' "TTR"
        End With
    End Sub


    ''' <summary>
    ''' Builds the tone list as display strings rather than numbers. Callers get text only, so any
    ''' numeric value has to be parsed back out of these strings.
    ''' </summary>
    Sub Init_QCTable()
        Dim QCTable As String()
        ' ReDim takes an upper bound, not a count, so this gives indices 0 to 156.
        ReDim QCTable(156)
        ' Entries 0 to 51 start with their own index and a colon, padded so the text after them
        ' starts at column 8 for one- and two-digit indices: "0:" plus 6 spaces and "10:" plus 5
        ' spaces are both 8 characters.
        QCTable(0) = "0:      None()"
        QCTable(1) = "1:      QC 67"
        QCTable(2) = "2:      QC 71.9"
        QCTable(3) = "3:      QC 74.4"
        QCTable(4) = "4:      QC 77.0"
        QCTable(5) = "5:      QC 79.7"
        QCTable(6) = "6:      QC 82.5"
        QCTable(7) = "7:      QC 85.4"
        QCTable(8) = "8:      QC 88.5"
        QCTable(9) = "9:      QC 91.5"
        QCTable(10) = "10:     QC 94.8"
        QCTable(11) = "11:     QC 97.4"
        QCTable(12) = "12:     QC 100.0"
        QCTable(13) = "13:     QC 103.5"
        QCTable(14) = "14:     QC 107.2"
        QCTable(15) = "15:     QC 110.9"
        QCTable(16) = "16:     QC 114.8"
        QCTable(17) = "17:     QC 118.8"
        QCTable(18) = "18:     QC 123.0"
        QCTable(19) = "19:     QC 127.3"
        QCTable(20) = "20:     QC 131.8"
        QCTable(21) = "21:     QC 136.5"
        QCTable(22) = "22:     QC 141.3"
        QCTable(23) = "23:     QC 146.2"
        QCTable(24) = "24:     QC 151.4"
        QCTable(25) = "25:     QC 156.7"
        QCTable(26) = "26:     QC 162.2"
        QCTable(27) = "27:     QC 167.9"
        QCTable(28) = "28:     QC 173.8"
        QCTable(29) = "29:     QC 179.9"
        QCTable(30) = "30:     QC 186.2"
        QCTable(31) = "31:     QC 192.8"
        QCTable(32) = "32:     QC 203.5"
        QCTable(33) = "33:     QC 210.7"
        QCTable(34) = "34:     QC 218.1"
        QCTable(35) = "35:     QC 225.7"
        QCTable(36) = "36:     QC 233.6"
        QCTable(37) = "37:     QC 241.8"
        QCTable(38) = "38:     QC 250.3"
        ' Slots 39 to 51 do not continue the ascending run of 1 to 38. Slot 39 holds 69.4, which
        ' falls between slots 1 and 2, so a slot number cannot be recovered by ranking tone
        ' values.
        QCTable(39) = "39:     QC 69.4"
        QCTable(40) = "40:     QC 159.8"
        QCTable(41) = "41:     QC 165.5"
        QCTable(42) = "42:     QC 171.3"
        QCTable(43) = "43:     QC 177.3"
        ' Slot 44 repeats the None() text of slot 0, so two different indices display the same
        ' entry.
        QCTable(44) = "44:     None()"
        QCTable(45) = "45:     QC 183.5"
        QCTable(46) = "46:     QC 189.9"
        QCTable(47) = "47:     QC 196.6"
        QCTable(48) = "48:     QC 199.5"
        QCTable(49) = "49:     QC 206.5"
        QCTable(50) = "50:     QC 229.1"
        QCTable(51) = "51:     QC 254.1"
        ' Slots 52 to 155 carry no index prefix. These 104 entries rise in ascending order, from
        ' 23 to 754, and use only the digits 0 to 7.
        QCTable(52) = "DQC 23"
        QCTable(53) = "DQC 25"
        QCTable(54) = "DQC 26"
        QCTable(55) = "DQC 31"
        QCTable(56) = "DQC 32"
        QCTable(57) = "DQC 36"
        QCTable(58) = "DQC 43"
        QCTable(59) = "DQC 47"
        QCTable(60) = "DQC 51"
        QCTable(61) = "DQC 53"
        QCTable(62) = "DQC 54"
        QCTable(63) = "DQC 65"
        QCTable(64) = "DQC 71"
        QCTable(65) = "DQC 72"
        QCTable(66) = "DQC 73"
        QCTable(67) = "DQC 74"
        QCTable(68) = "DQC 114"
        QCTable(69) = "DQC 115"
        QCTable(70) = "DQC 116"
        QCTable(71) = "DQC 122"
        QCTable(72) = "DQC 125"
        QCTable(73) = "DQC 131"
        QCTable(74) = "DQC 132"
        QCTable(75) = "DQC 134"
        QCTable(76) = "DQC 143"
        QCTable(77) = "DQC 145"
        QCTable(78) = "DQC 152"
        QCTable(79) = "DQC 155"
        QCTable(80) = "DQC 156"
        QCTable(81) = "DQC 162"
        QCTable(82) = "DQC 165"
        QCTable(83) = "DQC 172"
        QCTable(84) = "DQC 174"
        QCTable(85) = "DQC 205"
        QCTable(86) = "DQC 212"
        QCTable(87) = "DQC 223"
        QCTable(88) = "DQC 225"
        QCTable(89) = "DQC 226"
        QCTable(90) = "DQC 243"
        QCTable(91) = "DQC 244"
        QCTable(92) = "DQC 245"
        QCTable(93) = "DQC 246"
        QCTable(94) = "DQC 251"
        QCTable(95) = "DQC 252"
        QCTable(96) = "DQC 255"
        QCTable(97) = "DQC 261"
        QCTable(98) = "DQC 263"
        QCTable(99) = "DQC 265"
        QCTable(100) = "DQC 266"
        QCTable(101) = "DQC 271"
        QCTable(102) = "DQC 274"
        QCTable(103) = "DQC 306"
        QCTable(104) = "DQC 311"
        QCTable(105) = "DQC 315"
        QCTable(106) = "DQC 325"
        QCTable(107) = "DQC 331"
        QCTable(108) = "DQC 332"
        QCTable(109) = "DQC 343"
        QCTable(110) = "DQC 346"
        QCTable(111) = "DQC 351"
        QCTable(112) = "DQC 356"
        QCTable(113) = "DQC 364"
        QCTable(114) = "DQC 365"
        QCTable(115) = "DQC 371"
        QCTable(116) = "DQC 411"
        QCTable(117) = "DQC 412"
        QCTable(118) = "DQC 413"
        QCTable(119) = "DQC 423"
        QCTable(120) = "DQC 431"
        QCTable(121) = "DQC 432"
        QCTable(122) = "DQC 445"
        QCTable(123) = "DQC 446"
        QCTable(124) = "DQC 452"
        QCTable(125) = "DQC 454"
        QCTable(126) = "DQC 455"
        QCTable(127) = "DQC 462"
        QCTable(128) = "DQC 464"
        QCTable(129) = "DQC 465"
        QCTable(130) = "DQC 466"
        QCTable(131) = "DQC 503"
        QCTable(132) = "DQC 506"
        QCTable(133) = "DQC 516"
        QCTable(134) = "DQC 523"
        QCTable(135) = "DQC 532"
        QCTable(136) = "DQC 546"
        QCTable(137) = "DQC 565"
        QCTable(138) = "DQC 606"
        QCTable(139) = "DQC 612"
        QCTable(140) = "DQC 624"
        QCTable(141) = "DQC 627"
        QCTable(142) = "DQC 631"
        QCTable(143) = "DQC 632"
        QCTable(144) = "DQC 645"
        QCTable(145) = "DQC 654"
        QCTable(146) = "DQC 662"
        QCTable(147) = "DQC 664"
        QCTable(148) = "DQC 703"
        QCTable(149) = "DQC 712"
        QCTable(150) = "DQC 723"
        QCTable(151) = "DQC 731"
        QCTable(152) = "DQC 732"
        QCTable(153) = "DQC 734"
        QCTable(154) = "DQC 743"
        QCTable(155) = "DQC 754"
        ' Assigning the finished local array here means RadioData.QCTable only changes once every
        ' slot has been written.
        RadioData.QCTable = QCTable
    End Sub


    ''' <summary>
    ''' Fills FreqTable with one set of channel values and BWTable with a per-slot byte at the same
    ''' index, chosen by band (VHFmodel) and then by region or service flags.
    ''' </summary>
    Sub Init_Freq_Table()
        '151.625 WN - NFM
        '155.52 WNG - AM
        '151.955 WN - NFM
        '151.925 WN - NFM
        '154.565 WNC - AM
        '154.540 WNC - AM
        '154.655 WNC - AM
        '151.685 WN - NFM
        '151.715 WN - NFM
        '151.775 WN - NFM
        '151.805 WN - NFM
        '151.835 WN - NFM
        '151.895 WN - NFM
        '154.490 WNC - AM
        '151.655 WN - NFM
        '151.745 WN - NFM
        '151.865 WN - NFM
        '151.700 WN - NFM
        '151.760 WN - NFM
        '152.700 WNB - NFM

        'MURS
        '151.820 MURS 1 - NFM
        '151.880 MURS 2 - NFM
        '151.940 MURS 3 - NFM
        '154.570 MURS 4 - NFM
        '154.600 MURS 5 - NFM (Output)

        '151.820 MURS 1 - NFM
        '151.880 MURS 2 - NFM
        '151.940 MURS 3 - NFM
        '154.570 MURS 4 - NFM
        '154.600 MURS 5 - NFM (Input)
        Dim BWTable As Byte(), FreqTable As Single()
        ' Both arrays get the same upper bound, so index i of FreqTable pairs with index i of
        ' BWTable. Any FreqTable slot a branch below does not write keeps the Single default of 0.
        ReDim BWTable(N_Table_Freqs)
        ReDim FreqTable(N_Table_Freqs)

        ' Every slot defaults to 1 first. The CAN, BC and MURS branches then set only slots 0 and
        ' 1 back to 0; every other slot, in every branch, keeps 1.
        For i = 0 To N_Table_Freqs
            BWTable(i) = 1
        Next

        ' Inside each band the flags are tested in a fixed order (CAN first), so if several flags
        ' are True only the first match fills the table.
        If VHFmodel Then

            If CAN Then
                ' Only two slots are written here, so slots 2 up to N_Table_Freqs stay at
                ' frequency 0.
                FreqTable(0) = 151.055
                FreqTable(1) = 151.115
                BWTable(0) = 0
                BWTable(1) = 0

            ElseIf BC Then
                ' Like the CAN branch, this fills only slots 0 and 1 and marks both with BWTable
                ' 0.
                FreqTable(0) = 154.1
                FreqTable(1) = 158.94
                BWTable(0) = 0
                BWTable(1) = 0

            ElseIf MURS Then 'values need verification 154.575 instead of 154.57
                ' 154.6 and 154.57 appear twice, at slots 0–1 and again at 5–6. Only slots 0 and 1
                ' get BWTable 0, so each pair of duplicates differs only in its BWTable byte.
                FreqTable(0) = 154.6
                FreqTable(1) = 154.57
                FreqTable(2) = 151.82
                FreqTable(3) = 151.88
                FreqTable(4) = 151.94
                FreqTable(5) = 154.6
                FreqTable(6) = 154.57
                BWTable(0) = 0
                BWTable(1) = 0

            Else
                'FRS ( no more FRS if VHF)
                FreqTable(0) = 151.625
                ' This default VHF branch always fills slots 0 to 18. ExpandedModel adds slots 19
                ' to 26, so N_Table_Freqs must be at least 26 for it, or the first write past the
                ' bound throws IndexOutOfRangeException.
                FreqTable(1) = 151.955
                FreqTable(2) = 151.925
                FreqTable(3) = 154.54
                FreqTable(4) = 154.515
                FreqTable(5) = 154.655
                FreqTable(6) = 151.685

                'more FRS (Advanced Business)
                FreqTable(7) = 151.715
                FreqTable(8) = 151.775
                FreqTable(9) = 151.805
                FreqTable(10) = 151.835
                FreqTable(11) = 151.895
                FreqTable(12) = 154.49

                'FRS 2 for Business Bands
                FreqTable(13) = 151.655
                FreqTable(14) = 151.745
                FreqTable(15) = 151.865
                FreqTable(16) = 151.7
                FreqTable(17) = 151.76

                FreqTable(18) = 152.7

                If ExpandedModel Then
                    'MURS CHANNELS 6-12 ONLY IN USA / PHILLIPINES
                    FreqTable(19) = 152.885
                    FreqTable(20) = 152.915
                    FreqTable(21) = 152.945
                    ' Values with four decimals such as 151.5125 cannot be held exactly in a
                    ' Single. Near 151 the step between Singles is 2^-16 ≈ 0.0000153, so the
                    ' stored value can differ from the literal by up to half that step.
                    FreqTable(22) = 151.5125 '152.045 TX
                    FreqTable(23) = 154.5275 '152.045 TX
                    FreqTable(24) = 153.005
                    FreqTable(25) = 158.4
                    FreqTable(26) = 158.4075
                    ' Public Saftey & Private Business
                End If

            End If
        Else
            'UHF
            If CAN Then
                ' Only slots 0 and 1 are written and both get BWTable 0, the same pattern as the
                ' VHF CAN branch.
                FreqTable(0) = 458.6625
                FreqTable(1) = 469.2625
                BWTable(0) = 0
                BWTable(1) = 0

            ElseIf CAN_GMRS Then 'CAN_GMRS Case 
                ' Fills slots 0 to 21 and leaves every BWTable entry at 1. 462.5625 is 462 + 9/16,
                ' so it is stored exactly as a Single, while values like 462.55 are rounded to the
                ' nearest Single.
                FreqTable(0) = 462.5625
                FreqTable(1) = 462.5875
                FreqTable(2) = 462.6125
                FreqTable(3) = 462.6375
                FreqTable(4) = 462.6625
                FreqTable(5) = 462.6875
                FreqTable(6) = 462.7125
                FreqTable(7) = 467.5625
                FreqTable(8) = 467.5875
                FreqTable(9) = 467.6125
                FreqTable(10) = 467.6375
                FreqTable(11) = 467.6625
                FreqTable(12) = 467.6875
                FreqTable(13) = 467.7125
                FreqTable(14) = 462.55
                FreqTable(15) = 462.575
                FreqTable(16) = 462.6
                FreqTable(17) = 462.625
                FreqTable(18) = 462.65
                FreqTable(19) = 462.675
                FreqTable(20) = 462.7
                FreqTable(21) = 462.725

            Else
                'ORIGINAL #

                If ETSI Then
                    'this is ETSI Version for Europe

                Else
                    'this is North America
                    FreqTable(0) = 467.7625
                    ' Reached only when ETSI is False. With ETSI True the branch above writes
                    ' nothing, so every FreqTable slot stays 0 and every BWTable slot stays 1.
                    FreqTable(1) = 467.8125
                    FreqTable(2) = 464.55
                    FreqTable(3) = 464.5
                    FreqTable(4) = 467.85
                    FreqTable(5) = 467.875
                    FreqTable(6) = 467.9
                    FreqTable(7) = 467.925
                    ' 469.2625 is not exact in a Single. Near 469 the step is 2^-15 ≈ 0.0000305,
                    ' so the stored value may be off by up to about 0.0000153.
                    FreqTable(8) = 469.2625
                    FreqTable(9) = 462.575
                    FreqTable(10) = 462.625
                    FreqTable(11) = 462.675
                    FreqTable(12) = 464.325
                    FreqTable(13) = 464.825
                    FreqTable(14) = 469.5
                    FreqTable(15) = 469.55
                    FreqTable(16) = 463.2625
                    FreqTable(17) = 464.9125
                    FreqTable(18) = 464.6
                    FreqTable(19) = 464.7
                    FreqTable(20) = 462.725
                    ' Slots 21 to 28 repeat the values of slots 3, 2, 0, 1, 4, 5, 6 and 7 in that
                    ' order. The table therefore holds duplicates, and only the index tells these
                    ' slots apart.
                    FreqTable(21) = 464.5
                    FreqTable(22) = 464.55
                    FreqTable(23) = 467.7625
                    FreqTable(24) = 467.8125
                    FreqTable(25) = 467.85
                    FreqTable(26) = 467.875
                    FreqTable(27) = 467.9
                    FreqTable(28) = 467.925
                    'CB Channels 1- 40 UHF USA
                    FreqTable(29) = 461.0375 'ch 1
                    ' Channels 1 to 14 step by 0.025 from 461.0375, so channel n = 461.0375 + (n −
                    ' 1)·0.025; channel 14 = 461.0375 + 13·0.025 = 461.3625. The same step
                    ' restarts at 462.7625 for channels 15 to 21, at 464.4875 for 22 to 25, and at
                    ' 466.0375 for 26 onward.
                    FreqTable(30) = 461.0625 'ch 2
                    FreqTable(31) = 461.0875 'ch 3
                    FreqTable(32) = 461.1125 'ch 4
                    FreqTable(33) = 461.1375 'ch 5
                    FreqTable(34) = 461.1625 'ch 6
                    FreqTable(35) = 461.1875 'ch 7
                    FreqTable(36) = 461.2125 'ch 8
                    FreqTable(37) = 461.2375 'ch 9
                    FreqTable(38) = 461.2625 'ch 10
                    FreqTable(39) = 461.2875 'ch 11
                    FreqTable(40) = 461.3125 'ch 12
                    FreqTable(41) = 461.3375 'ch 13
                    FreqTable(42) = 461.3625 'ch 14
                    FreqTable(43) = 462.7625 'ch 15
                    FreqTable(44) = 462.7875 'ch 16
                    FreqTable(45) = 462.8125 'ch 17
                    FreqTable(46) = 462.8375 'ch 18
                    FreqTable(47) = 462.8625 'ch 19
                    FreqTable(48) = 462.8875 'ch 20
                    FreqTable(49) = 462.9125 'ch 21
                    FreqTable(50) = 464.4875 'ch 22
                    FreqTable(51) = 464.5125 'ch 23
                    FreqTable(52) = 464.5375 'ch 24
                    FreqTable(53) = 464.5625 'ch 25
                    FreqTable(54) = 466.0375 'ch 26
                    FreqTable(55) = 466.0625 'ch 27
                    FreqTable(56) = 466.0875 'ch 28
                    FreqTable(57) = 466.1125 'ch 29
                    FreqTable(58) = 466.1375 'ch 30
                    FreqTable(59) = 466.1625 'ch 31
                    FreqTable(60) = 466.1875 'ch 32
                    FreqTable(61) = 466.2125 'ch 33
                    FreqTable(62) = 466.2375 'ch 34
                    FreqTable(63) = 466.2625 'ch 35
                    FreqTable(64) = 466.2875 'ch 36
                    FreqTable(65) = 466.3125 'ch 37
                    FreqTable(66) = 466.3375 'ch 38
                    FreqTable(67) = 466.3625 'ch 39
                    ' Slots 68 to 72 step by 0.025 from 467.7875 but skip 467.8125. Slots 73 to 76
                    ' step by 0.025 from 469.4875.
                    FreqTable(68) = 467.7875
                    FreqTable(69) = 467.8375
                    FreqTable(70) = 467.8625
                    FreqTable(71) = 467.8875
                    FreqTable(72) = 467.9125
                    FreqTable(73) = 469.4875
                    FreqTable(74) = 469.5125
                    FreqTable(75) = 469.5375
                    FreqTable(76) = 469.5625

                    ' The expanded North America set writes up to slot 121, the highest index in
                    ' this Sub. N_Table_Freqs must therefore be at least 121 when both flags
                    ' select this path, or the first write past the bound throws
                    ' IndexOutOfRangeException.
                    If ExpandedModel Then
                        'WHS FREQUENCIES 
                        FreqTable(77) = 462.1875
                        FreqTable(78) = 462.4625
                        FreqTable(79) = 462.4875
                        FreqTable(80) = 462.5125
                        FreqTable(81) = 467.1875
                        FreqTable(82) = 467.4625
                        FreqTable(83) = 467.4875
                        FreqTable(84) = 467.5125
                        FreqTable(85) = 451.1875
                        FreqTable(86) = 451.2375
                        FreqTable(87) = 451.2875
                        FreqTable(88) = 451.3375
                        FreqTable(89) = 451.4375
                        FreqTable(90) = 451.5375
                        FreqTable(91) = 451.6375
                        FreqTable(92) = 452.3125
                        FreqTable(93) = 452.5375
                        FreqTable(94) = 452.4125
                        FreqTable(95) = 452.5125
                        FreqTable(96) = 452.7625
                        FreqTable(97) = 452.8625
                        FreqTable(98) = 456.1875
                        FreqTable(99) = 456.2375
                        FreqTable(100) = 456.2875
                        FreqTable(101) = 468.2125
                        FreqTable(102) = 468.2625
                        FreqTable(103) = 468.3125
                        FreqTable(104) = 468.3625
                        FreqTable(105) = 468.4125
                        FreqTable(106) = 468.4625
                        FreqTable(107) = 468.5125
                        FreqTable(108) = 468.5625
                        FreqTable(109) = 468.6125
                        FreqTable(110) = 468.6625
                        FreqTable(111) = 456.3375
                        FreqTable(112) = 456.4375
                        FreqTable(113) = 456.5375
                        FreqTable(114) = 456.6375
                        FreqTable(115) = 457.3125
                        FreqTable(116) = 457.4125
                        FreqTable(117) = 457.5125
                        FreqTable(118) = 457.7625
                        FreqTable(119) = 457.8625
                        FreqTable(120) = 461.3175
                        FreqTable(121) = 464.8375
                    End If

                End If

            End If
        End If
        ' Both arrays are published together at the end, after every branch has finished writing,
        ' so readers never see a FreqTable whose paired BWTable is only partly filled.
        RadioData.BWTable = BWTable
        RadioData.FreqTable = FreqTable

    End Sub

End Class
