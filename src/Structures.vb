Imports System.IO
Imports System.Math

Module Structures

#Region "Variables"

	'The following variable is global and holds the radio's current tuning 
	'data.  It's modified, appended, deleted, etc by the tuning program during
	'program operation.  This global variable is dimensioned as a structure
	'that's also declared in this program. The structure is written to and 
	'read back from a serial file when the program ends. The variable, 
	'RadioData, is exchanged with other tuning program code.

    Public RadioData As t_Radio
    ''' <summary>
    ''' t_Alignments holds only Byte fields, so assigning one of these to the other copies every
    ''' value rather than sharing it.
    ''' </summary>
    Public currAlignmentData As t_Alignments
    Public RestoreAlignmentData As t_Alignments


#End Region

#Region "t_Radio"
    'User Preferences
    'These values are stored in the EEPROM and are intended to be changed by the 
    'user by means of the user menus.  The radio is "appropriately intelligent"
    'about being forgiving of the data values in these variables.
    Public Structure t_Radio

        ''' <summary>
        ''' The arrays here are Nothing until Initialize runs. Copying a t_Radio copies only the
        ''' array references, so both copies share the same table data.
        ''' </summary>
        Public UserPrefs As t_UserPrefs
        Public ReadOnlys As t_ReadOnlys
        Public Hidden As t_Hidden

        'These table values are stored in the EEPROM although only a part of the 
        'three lists are "active" at any one time. The values are generaly set
        'during Alignment/Configuration and are not intended to be changed by 
        'the user.  If they're modified/destroyed, the radio's functionality will
        'be degraded and the user's complaints will increase!!
        'There are really 76 frequency choices but one less is returned by the
        'radio's "Freq Table Size" command.  I have to operate short of 77 value
        'just to save a little space in the RAM. I don't have enough RAM.
        Public FreqTable() As Single               'GE STANDARD = 58 values stored as Hz
        Public QCTable() As String
        Public BWTable() As Byte                   ' GE STANDARD = 20 bytes

        Public IDCodeTable As t_IDSignal
        Public DTMFCodeTable As t_DTMFSignal
        Public IDCodeTableDef As t_IDSignal

        'These are structures to hopefully simplify code and show relationships
        'of common data and clarify the code.
        'These next structures are indexed by beacon #
        Public HiAnaSetPt() As Byte
        Public LoAnaSetPt() As Byte
        Public Hysteresis() As Byte

        ' This is a structure to hold information about a beacon channel
        Public ChanStruct(,) As Byte

        ' This is the startup configuration structure
        Public MessageData As t_MessageData

        ' This is the configuration structure for the message repeat feature of Gen3.
        Public MessageRepeatData As t_MessageRepeatData

        Public Sub Initialize()

            ' Array sizes are upper bounds. QCTable has 157 entries (0 to 156), BWTable and
            ' FreqTable have 77 (0 to 76), ChanStruct is 6 by 14, and each setpoint array has 5 (0
            ' to 4).
            QCTable = New String(156) {}
            BWTable = New Byte(76) {}
            FreqTable = New Single(76) {}
            ChanStruct = New Byte(5, 13) {}
            HiAnaSetPt = New Byte(4) {}
            LoAnaSetPt = New Byte(4) {}
            Hysteresis = New Byte(4) {}

            ' The first three repeat arrays have six rows (0 to 5), like ChanStruct. The others
            ' have five (0 to 4), and all have 14 columns.
            MessageRepeatData.RepeatPhrase = New Byte(5, 13) {}
            MessageRepeatData.TimeBetweenMsg = New Byte(5, 13) {}
            MessageRepeatData.RepeatMsg = New Byte(5, 13) {}
            MessageRepeatData.Hold_Off = New Byte(4, 13) {}
            MessageRepeatData.Hold_Off_FB = New Byte(4, 13) {}
            MessageRepeatData.Latch_Opt_FB = New Byte(4, 13) {}
            MessageRepeatData.PressNHoldRes = New Boolean(4, 13) {}
			MessageRepeatData.EscMsgOn = New Byte(4) {}

            DTMFCodeTable.DTMFLen = New Integer(5, 4) {}
            DTMFCodeTable.DTMFData = New Single(5, 20) {}

            ' Only IDCODE is allocated for IDCodeTableDef; its IDCodeLen and IDCodeData stay
            ' Nothing.
            IDCodeTableDef.IDCODE = New Single(15) {}
            IDCodeTable.IDCODE = New Single(15) {}
            IDCodeTable.IDCodeLen = New Integer(5, 4) {}
            IDCodeTable.IDCodeData = New Byte(5, 16) {}

        End Sub

    End Structure
#End Region

#Region "t_ConvChnl"
    Public Structure t_ConvChnl

        Public TxEnableBeep As Boolean
        Public NarrowMode As Boolean
        Public TXPwr As Boolean
        Public TXCompanding As Boolean
        Public QCEncodePol As Boolean
        Public TwoTone As Boolean
        Public TwoToneEnc As Boolean

        Public TxFreq As Long
        Public TxSCC As Long
        Public TableFreq As Byte

    End Structure
#End Region

#Region "t_UserPrefs"
    Public Structure t_UserPrefs
        Public BeepVol As Byte
        Public EETot As Byte
        Public EFlag0 As Byte
        Public TOGGLE As Boolean
        Public TXBEEPENA As Boolean
        Public EECust As String     'CAPCODE

        'Beacon Only
        Public NumInp As Byte
        Public Inp_Msgs As Byte
        Public Msg_Recorded As Byte
        Public Msg_Recorded2 As Byte
        Public Msg_Recorded3 As Byte
        Public Msg_Recorded4 As Byte
        Public SupressMsg As Boolean
        Public PS_Time As Boolean
        Public AppPwrBattMsg As Boolean
        Public EnLocationMsg As Boolean
        Public EnEscalateChan As Boolean
        Public EPFAFB As Boolean
        Public LBFAFB As Boolean
        Public DelBeforeBeep As Byte
        Public PTTProgEn As Boolean
    End Structure
#End Region

#Region "t_ReadOnlys"
    Public Structure t_ReadOnlys

        Public ALGNFREQ As Long
        Public RMODEL As Long
        Public SERIALN As String
        Public FCCID As String
        Public SERIALN_2 As String
        Public Board_SERIALN As String
        Public EEDOMYR As Byte
        Public EEDOMWK As Byte
        Public EERADMOD As Byte

        'Radio Frequency settings and info.
        Public RADFRQL As Long
        ''' <summary>
        ''' Both limits are channel numbers on the strToFreq scale. FreqRangeCheck turns them into
        ''' MHz through freqToStr.
        ''' </summary>
        Public RADFRQH As Long

    End Structure
#End Region

#Region "t_Hidden"
    Public Structure t_Hidden
        'Hidden Settings
        Public FINGER As String
        Public EEDLFW As Long
        ' Maybe hidden.  Stores the compiled date of the radio code.
        Public Password As String

    End Structure
#End Region

#Region "t_DTMFSignal"
    Public Structure t_DTMFSignal

        Public DtmfDel As Byte
        Public DtmfOn As Byte
        Public DtmfOff As Byte
        Public DTMFLen(,) As Integer
        Public DTMFData(,) As Single

    End Structure
#End Region

#Region "t_TwoToneSignal"
    Public Structure t_TwoToneSignal

        Public RingTone As Boolean
        Public Tone1 As Single
        Public Duration1 As Byte
        Public Tone2 As Single
        Public Duration2 As Byte
        Public EncodeFlags As Byte

    End Structure
#End Region

#Region "t_IDSignal"
    Public Structure t_IDSignal

        ''' <summary>
        ''' Allocates only IDCODE, 16 entries. IDCodeLen and IDCodeData must be set separately, as
        ''' t_Radio.Initialize does for IDCodeTable.
        ''' </summary>
        Public Sub Initialize()
            IDCODE = New Single(15) {}
        End Sub

        Public IDCODE() As Single
        Public IDDelay As Byte
        Public IDDuration As Byte
        Public IDCodeLen(,) As Integer
        Public IDCodeData(,) As Byte
    End Structure
#End Region

#Region "t_MessageData"
    ' This is the startup configuration structure
    Public Structure t_MessageData

        Public GreetingMessageRecorded As Boolean
        Public IdMessageRecorded As Boolean
        Public SensorOnMessageRecorded As Boolean
        Public SensorOffMessageRecorded As Boolean
        Public PowerFailMessageRecorded As Boolean
        Public GreetingMessageEnabled As Boolean
        Public IdMessageEnabled As Boolean
        Public SensorOnMessageEnabled As Boolean
        Public SensorOffMessageEnabled As Boolean
        Public PowerFailMessageEnabled As Boolean

    End Structure
#End Region

#Region "t_MessageRepeatData"
    ' This is the configuration structure for the message repeat feature of Gen3.
    Public Structure t_MessageRepeatData

        Public RepeatPhrase(,) As Byte
        Public RepeatMsg(,) As Byte
        Public TimeBetweenMsg(,) As Byte
        Public Hold_Off(,) As Byte
        Public Hold_Off_FB(,) As Byte
        Public Latch_Opt_FB(,) As Byte
        Public PressNHoldRes(,) As Boolean
		Public EscMsgOn() As Byte

    End Structure
#End Region

#Region "t_Alignments"

    Public Structure t_Alignments


        'Pass 1: RF FREQUENCY ADJUSTMENT
        '==============================
        Public FREF1 As Byte

        'Pass 2: Modulation and Level Set
        '================================

        'After finding the INDEX for the first data channel do...
        Public WVDEV As Byte
        Public NVDEV As Byte

        Public NVQCDEV As Byte
        Public WQCDEV As Byte
        Public NQCDEV As Byte

        Public MODBAL As Byte

        Public PWRH As Byte
        Public PWRHSLP1 As Byte
        Public PWRHSLP2 As Byte
        Public PWRL As Byte
        Public PWRLSLP1 As Byte
        Public PWRLSLP2 As Byte

        Public MODSLP1 As Byte
        Public MODSLP2 As Byte

        Public BALSLP1 As Byte
        Public BALSLP2 As Byte

        'DTMF
        Public WDTMFDEV As Byte
        Public NDTMFDEV As Byte

        'These values need to be set throughout each section of code.
        Public BATLOW As Byte
        Public PSOFF As Byte


    End Structure
#End Region

#Region "setRadioData"
    Public Sub setRadioData(ByVal RadioDataIn As Structures.t_Radio)

        ' The structure is copied, but its arrays stay shared with the caller's copy.
        RadioData = RadioDataIn

    End Sub
#End Region

#Region "strToFreq"
    Public Function strToFreq(ByVal inFreq As String) As Long

        ' Val gives 0 for empty or non-numeric text, so such input returns channel 0 instead of
        ' letting CDbl raise an error.
        If Val(inFreq) = 0 Then Return 0

        If VHFmodel Then
            ' Channel = MHz / step - offset, with 2.5 kHz steps for VHF and 6.25 kHz otherwise.
            ' Example: 150 MHz on VHF gives 60000 - 57344 = 2656, and 450 MHz otherwise gives
            ' 72000 - 59136 = 12864. CLng rounds, so an off-step frequency snaps to the nearest
            ' step. Frequencies at or below 143.36 MHz (VHF) or 369.6 MHz give 0 or less.
            Return CLng((CDbl(inFreq)) / 0.0025) - 57344
        Else
            Return CLng((CDbl(inFreq)) / 0.00625) - 59136
        End If

    End Function
#End Region

#Region "freqToStr"
    <System.Runtime.CompilerServices.Extension()>
    Public Function freqToStr(ByVal inFreq As Long) As String

        Dim temp As Double

        ' Channel 0 or less has no frequency and returns "", which Val reads as 0.
        If inFreq <= 0 Then Return ""

        If VHFmodel Then
            temp = (CDbl(inFreq + 57344)) * 0.0025
            ' Four decimals show every 2.5 kHz step exactly and five show every 6.25 kHz step.
            ' Example: 2656 gives 60000 x 0.0025 = "150.0000".
            Return FormatNumber(temp, 4)
        Else
            temp = (CDbl(inFreq + 59136)) * 0.00625
            Return FormatNumber(temp, 5)
        End If

    End Function
#End Region

#Region "BcdToBin"
    Function BcdToBin(ByVal x As Byte) As Byte
        ' The high nibble is tens and the low nibble is units, so &H25 gives 25. Nibbles above 9
        ' are not rejected.
        BcdToBin = ((x \ 16) * 10) + (x Mod 16)
    End Function
#End Region

#Region "BinToBcd"
    Function BinToBcd(ByVal x As Byte) As Byte
        ' Inverse of BcdToBin: 25 gives &H25 (37). Only 0 to 99 produce two valid BCD digits.
        BinToBcd = ((x \ 10) * 16) + (x Mod 10)
    End Function
#End Region

#Region "TableFreqStr"
    Public Function TableFreqStr(ByVal Index) As Object
        ' the index must be converted from BCD to BIN
        Dim tempIndex As Byte
        ' Index selects a ChanStruct row, 0 to 5. Column 1 supplies the FreqTable entry after the
        ' BCD conversion.
        tempIndex = BcdToBin(RadioData.ChanStruct(Index, 1)) - 1
        TableFreqStr = FormatFreq(RadioData.FreqTable(tempIndex))
    End Function
#End Region

#Region "FormatFreq"
    Public Function FormatFreq(ByVal freq) As Object
        If VHFmodel Then
            ' The decimal places match freqToStr, so table and channel frequencies display alike.
            FormatFreq = FormatNumber(freq, 4)
        Else
            FormatFreq = FormatNumber(freq, 5)
        End If
    End Function
#End Region

#Region "ConvertData"
    Public Sub ConvertData(ByVal RStructure As Byte, ByVal RadioType As Byte)

        If RStructure = 20 Then

        End If


    End Sub
#End Region

#Region "DQCIndexFromCode"
    'Translates the last three (octal) digits of the DQC code to an index into the
    'RadioData.QCTable() table. Returns index if successful, 0 if not.

    Public Function DQCIndexFromCode(ByVal code As Long) As Integer

        Dim index As Integer

        ' Keeps the low 9 bits, which are exactly the last three octal digits. Example: octal 1023
        ' (531) becomes octal 023, decimal 19.
        code = code And &H1FF

        'Verify that the DQC code is in the standard table or if it needs to be
        'changed to "None".
        'Check all of the memory locations in the table and verify it's there
        For index = 52 To 155

            ' Only entries 52 to 155 are searched, and each must end in octal digits or
            ' Convert.ToInt32 with base 8 raises an error. If codes repeat, the first match wins.
            If Convert.ToInt32(Trim(Right(RadioData.QCTable(index), 3)), 8) = code Then

                Return index
            End If

        Next index

        MsgBox("DQC code not found in standard list.  Will be set to 'None'!")

        ' 0 lies outside the searched range, so it never stands for a real match. It matches the
        ' 'None' the warning promises.
        Return 0

    End Function
#End Region

#Region "IniDataStructure"
    Structure IniDataStructure

        Dim CurrFingerCode As String
        Dim ModelName As String
    End Structure
#End Region

#Region "RadioDataStructure"
    ' Serialized structure for holding radio data to write to disk.

    Structure RadioDataStructure

        Dim FileID As String
        Dim RadioType As Byte
        Dim ModelName As String
        Dim fwrev As Single
        Dim Future() As Byte
        Dim BufLen As Integer
        Dim Buf() As Byte

    End Structure
#End Region

#Region "Radio2DataStructure"
    ' Serialized structure for holding radio data to write to disk.
    Public Structure Radio2DataStructure

        ''' <summary>
        ''' Same fields in the same order as RadioDataStructure. Dim fields in a Structure are
        ''' Public.
        ''' </summary>
        Dim FileID As String
        Dim RadioType As Byte
        Dim ModelName As String
        Dim fwrev As Single
        Dim Future() As Byte
        Dim BufLen As Integer
        Dim Buf() As Byte

    End Structure
#End Region

End Module
