Imports System.IO

Module Common_Globals

    ''' <summary>
    ''' Being a Const, its True value is fixed when the program is built. Code that tests it cannot
    ''' turn it off while running; changing it means editing this line and rebuilding.
    ''' </summary>
    Public Const MyDebug As Boolean = True

    ''' <summary>
    ''' Narrow is 1 and Wide is 0, so a stored Wide setting becomes False if it is treated as a
    ''' Boolean. Comparing against these two constants keeps the meaning explicit.
    ''' </summary>
    Public Const Narrow As Integer = 1
    Public Const Wide As Integer = 0
    ''' <summary>
    ''' In the &amp;H00BBGGRR colour layout, &amp;H6000 puts &amp;H60 in the green byte and leaves
    ''' red and blue at zero.
    ''' </summary>
    Public Const vbDkGreen As Long = &H6000

    ''' <summary>
    ''' NO_ACTIVE_ZONES and START_OF_DATA both equal 0, which is also what an unassigned Integer
    ''' holds. A zero on its own therefore shows neither which constant was meant nor whether
    ''' anything was stored.
    ''' </summary>
    Public Const NO_ACTIVE_ZONES As Integer = 0
    ''' <summary>
    ''' Every EE_ address named further down lies between 54 and 226, inside the START_OF_DATA to
    ''' END_OF_DATA range of 0 to 511.
    ''' </summary>
    Public Const START_OF_DATA As Integer = 0
    ''' <summary>
    ''' START_OF_DATA to END_OF_DATA inclusive spans 512 addresses.
    ''' </summary>
    Public Const END_OF_DATA As Integer = 511
    ''' <summary>
    ''' JMX141QcTbl has indices 0 to 52, so an index of 51 stays inside it, while 156, the value of
    ''' the next constant, would fall outside it.
    ''' </summary>
    Public Const LAST_CTCSS_QC_CODE As Integer = 51
    ''' <summary>
    ''' 156 is also the value of EE_Msg_Recorded4. The two constants are independent and only happen
    ''' to share the number.
    ''' </summary>
    Public Const LAST_CTCSS_QC_DQC_CODE As Integer = 156

    ''' <summary>
    ''' This Single has the same type as the catalogue fwrev field and as both search parameters.
    ''' Passing it to a search therefore compares versions at the same precision, with no
    ''' conversion.
    ''' </summary>
    Public fwrev As Single
    ''' <summary>
    ''' RadioType is a Byte, like the catalogue field and the search parameter. Each radio type
    ''' constant below fits without overflow, the largest being 32.
    ''' </summary>
    Public RadioType As Byte
    ''' <summary>
    ''' The radio type values are not contiguous: 8, 10 to 13, 17, 19 and 21 to 31 have no name
    ''' here. The list cannot be walked by counting up from 1, and a value's position in it says
    ''' nothing about its number.
    ''' </summary>
    Public Const SST454 As Integer = 1
    Public Const RTX454 As Integer = 2
    Public Const JMX444 As Integer = 3
    Public Const JMX141 As Integer = 4
    Public Const SST444 As Integer = 5
    Public Const SST444D As Integer = 6
    Public Const JMX141D As Integer = 7

    Public Const PBS446D As Integer = 9

    Public Const JMX141X As Integer = 14
    Public Const SST444X As Integer = 15
    Public Const PBS446X As Integer = 16
    Public Const RQX456 As Integer = 18
    Public Const RQX457 As Integer = 20

    ''' <summary>
    ''' RQT151_451 (32) is the only radio type held by any RadioList slot. Calling either search
    ''' with another constant from this list finds no match and raises the not-found message.
    ''' </summary>
    Public Const RQT151_451 As Integer = 32

    ''' <summary>
    ''' This module-level Integer is separate from the MemMapId field of RadioListItemType.
    ''' LoadRadioList writes only the field, so this variable stays 0 until it is assigned directly.
    ''' </summary>
    Public MemMapId As Integer
    ''' <summary>
    ''' Every catalogue entry sets MemMapId to this value.
    ''' </summary>
    Public Const RQTV3201 As Integer = 50

    '  Performance Configs
    Public ModelName As String

    ''' <summary>
    ''' These model flags start False, and neither LoadRadioList nor the searches assign them.
    ''' Per-model values such as HiPWR and POS are held in the chosen RadioList entry instead.
    ''' </summary>
    Public VHFmodel As Boolean
    Public RQAmodel As Boolean
    Public RCVRmodel As Boolean
    Public BC As Boolean
    Public CAN As Boolean
    Public CAN_GMRS As Boolean
    Public MURS As Boolean
    Public ETSI As Boolean
    Public PS As Boolean
    ''' <summary>
    ''' HiPwr and POSmodel are module variables, not the HiPWR and POS fields of RadioListItemType.
    ''' VB ignores case in names, but a module variable and a structure field are still separate
    ''' storage, so writing one leaves the other unchanged.
    ''' </summary>
    Public HiPwr As Boolean
    Public POSmodel As Boolean
    ' false = non-expanded, true = expanded
    Public ExpandedModel As Boolean
    ' Capability Escalation (CE) non-expanded Radios
    Public EscalatePlus As Boolean

    ' False = no Two Tone encoding
    Public TwoToneEncode As Boolean
    ' False = No DTMF Encode
    Public DTMFEncode As Boolean

    ' Selcall Support
    Public SelCallEncode As Boolean
    Public NChanfixed As Boolean
    Public MessagesEN As Boolean

    Public Compand As Byte
    Public PWR_adj As Byte
    ''' <summary>
    ''' NoCompand is 0, which is also what a Byte holds before assignment. A Compand that was never
    ''' set therefore reads as NoCompand, not RadioCompand.
    ''' </summary>
    Public Const NoCompand As Integer = 0
    ''' <summary>
    ''' Every catalogue entry sets Compand to 1, the RadioCompand value.
    ''' </summary>
    Public Const RadioCompand As Integer = 1


    ''' <summary>
    ''' ProcStructure and FamilyStructure are distinct from the module-level ProcType and FamilyType
    ''' below. Nothing in this module writes any of these four variables; LoadRadioList writes only
    ''' the structure fields.
    ''' </summary>
    Public ProcStructure As Byte

    Public FamilyStructure As Byte

    ''' <summary>
    ''' This is an Integer like the catalogue NFreqTable field, so the largest catalogue value, 122
    ''' (&amp;H7A), copies across without conversion.
    ''' </summary>
    Public N_Table_Freqs As Integer
    ''' <summary>
    ''' Inside RadioListItemType the name EepromBytes refers to the field. LoadRadioList's writes of
    ''' 1024 therefore land in each entry and never reach this module-level variable.
    ''' </summary>
    Public EepromBytes As Integer

    ''' <summary>
    ''' MaxChans is spelled differently from the catalogue field MaxChan, which holds 4 or 1 per
    ''' entry. This variable starts at 0 and keeps that value until it is assigned.
    ''' </summary>
    Public MaxChans As Integer
    ''' <summary>
    ''' The structure's own ModelDescription field is separate storage. Writes to
    ''' RadioList(i).ModelDescription leave this string Nothing until it is assigned directly.
    ''' </summary>
    Public ModelDescription As String

    Public Model As String

    ''' <summary>
    ''' Both are Bytes, like the catalogue fields that share their names. Those fields hold &amp;H3
    ''' and &amp;H20 in every entry, both within Byte range.
    ''' </summary>
    Public ProcType As Byte
    Public FamilyType As Byte


    Public FileName As String
    Public freqset As Byte
    Public freqset_3 As Byte
    ''' <summary>
    ''' The As Boolean clause applies to all three names.
    ''' </summary>
    Public KD_F12, KD_Shift, KD_Alt As Boolean
    ''' <summary>
    ''' EEFlag_0 differs from the address constant EE_Flag_0 (159) only by an underscore. VB ignores
    ''' case but not underscores, so these are two separate identifiers: a Byte variable and an
    ''' Integer constant.
    ''' </summary>
    Public EEFlag_0 As Byte
    ''' <summary>
    ''' CompandingEN starts False, while CompandEN, declared further down, starts True. They are
    ''' separate flags, and setting one does not change the other.
    ''' </summary>
    Public CompandingEN As Boolean
    Public TermCmd As String
    Public EEString As String
    ''' <summary>
    ''' As a Public member of a Module, address is a single variable shared by the whole program.
    ''' Any routine that sets it changes the value every other reader sees.
    ''' </summary>
    Public address As Integer


    ''' <summary>
    ''' BootInProcess, BootState and BootAddr start as False, 0 and 0. A BootState of 0 equals
    ''' boot_GetSrec, so before any assignment the state already reads as that step.
    ''' </summary>
    Public BootInProcess As Boolean
    Public BootState As Byte
    Public BootAddr As Integer

    '  VIP Programmer Bootloader
    Public Const boot_GetSrec As Integer = 0
    ''' <summary>
    ''' The boot_ step values run 0 to 4 with no gaps, so each fits in the Byte BootState, and a
    ''' step can be advanced by adding 1.
    ''' </summary>
    Public Const boot_SetAddr As Integer = 1
    Public Const boot_WriteFlashBuf As Integer = 2
    Public Const boot_WriteFlashBuf2Mem As Integer = 3
    Public Const boot_WriteFlashBufLast As Integer = 4


    ''' <summary>
    ''' JM32 is 3, the same value as the radio type JMX444. A stored 3 alone does not tell which of
    ''' the two constants was meant.
    ''' </summary>
    Public Const JM32 As Integer = 3

    ''' <summary>
    ''' SourceRadio is a RadioDataStructure, while DestRadio and SourceRadio2 share
    ''' Radio2DataStructure. Of these four, only DestRadio and SourceRadio2 have the same type.
    ''' </summary>
    Public IniData As Structures.IniDataStructure
    Public SourceRadio As Structures.RadioDataStructure
    Public DestRadio As Structures.Radio2DataStructure
    Public SourceRadio2 As Structures.Radio2DataStructure

    ''' <summary>
    ''' Each search writes the chosen RadioList index here on success. A failed search leaves the
    ''' previous value, which may belong to another radio.
    ''' </summary>
    Public SearchResult As Integer

    Public outBufCtr As Integer

    ' Radio Commands
    Public Const cmd_Reset As Integer = 0
    ''' <summary>
    ''' The command codes are neither contiguous nor in numeric order; for example, 71 sits between
    ''' 7 and 19. The highest radio code is 235 and the flash codes reach 255, so every code fits in
    ''' a single Byte such as an element of usboutBuf.
    ''' </summary>
    Public Const cmd_Wrt_EE As Integer = 2
    Public Const cmd_Rd_EE As Integer = 3
    Public Const cmd_Upgrade_Firm As Integer = 4
    Public Const cmd_Rd_Firm As Integer = 6
    Public Const cmd_Rd_Model As Integer = 7
    Public Const cmd_Dmp_EE_Term As Integer = 71
    Public Const cmd_Adj_Voice_Dev As Integer = 19
    Public Const cmd_Adj_CTCSS_Dev As Integer = 20
    Public Const cmd_Adj_Low_Pwr As Integer = 21
    Public Const cmd_Adj_RF_Freq As Integer = 22
    Public Const cmd_Adj_Pwr As Integer = 23
    Public Const cmd_Adj_Bal As Integer = 24
    Public Const cmd_RCD_Msg As Integer = 96
    Public Const cmd_Play_Msg As Integer = 97
    Public Const cmd_En_FT As Integer = 98
    Public Const cmd_Set_Chan As Integer = 119
    Public Const cmd_Generate_DTMF As Integer = 130
    Public Const cmd_EnDis_PTT As Integer = 145
    Public Const cmd_Read_Pots As Integer = 152
    Public Const cmd_Auto_Algn As Integer = 153
    Public Const cmd_Save_Align As Integer = 234
    Public Const cmd_Cancel_Align As Integer = 235

    ' EEPROM Addresses
    Public Const EE_Msg_Recorded As Integer = 79
    ''' <summary>
    ''' The addresses are not listed in numeric order: EE_Msg_Recorded is 79 and EE_LowF_AlignTone,
    ''' listed last, is 54. Values such as 169 and 172 to 176 have no name here, so the next free
    ''' address cannot be read from the end of the list.
    ''' </summary>
    Public Const EE_Msg_Recorded2 As Integer = 154
    Public Const EE_Msg_Recorded3 As Integer = 155
    Public Const EE_Msg_Recorded4 As Integer = 156
    Public Const EE_Flag_0 As Integer = 159
    Public Const EE_Frequency As Integer = 160
    Public Const EE_VDWide As Integer = 161
    Public Const EE_VDNarrow As Integer = 162
    Public Const EE_VQCDNarrow As Integer = 163
    Public Const EE_QCWide As Integer = 164
    Public Const EE_QCNarrow As Integer = 165
    Public Const EE_ModBal As Integer = 166
    Public Const EE_HiPower As Integer = 167
    Public Const EE_HiPowerSl1 As Integer = 168
    ''' <summary>
    ''' EE_HiPower to EE_LowPowerSl1 take 167, 168, 170 and 171. Address 169 has no name here, so
    ''' the high pair and the low pair are not adjacent.
    ''' </summary>
    Public Const EE_LowPower As Integer = 170
    Public Const EE_LowPowerSl1 As Integer = 171
    Public Const EE_DTMFWide As Integer = 177
    Public Const EE_DTMFNarrow As Integer = 178
    Public Const EE_LowF_AlignTone As Integer = 54
    ''' <summary>
    ''' EE_DtmfDel, EE_DtmfOn and EE_DtmfOff are 224 to 226, the highest addresses named here. They
    ''' are still well below END_OF_DATA (511).
    ''' </summary>
    Public Const EE_DtmfDel As Integer = 224
    Public Const EE_DtmfOn As Integer = 225
    Public Const EE_DtmfOff As Integer = 226

    ' Flash Commands
    Public Const cmd_Rd_Flash As Integer = 255
    ''' <summary>
    ''' The flash codes count down from 255 (cmd_Rd_Flash) to 251 (cmd_Bulk_Erase), above every
    ''' radio command code, so no flash code collides with a radio command.
    ''' </summary>
    Public Const cmd_Wrt_Flash As Integer = 254
    Public Const cmd_Set_Addr_Flash As Integer = 253
    Public Const cmd_Calc_Checksum As Integer = 252
    Public Const cmd_Bulk_Erase As Integer = 251

    ''' <summary>
    ''' Tonestr holds the digits 1 to 9 without 0. Under VB's 1-based string positions, the digit
    ''' "5" sits at position 5, so a digit's position equals its value.
    ''' </summary>
    Public Const Tonestr As String = "123456789"
    ''' <summary>
    ''' IDstr starts with "0", so each digit's 1-based position is its value plus one: "0" is at
    ''' position 1 and "9" at position 10.
    ''' </summary>
    Public Const IDstr As String = "0123456789"
    ''' <summary>
    ''' IDstr2 is IDstr with "." appended, giving 11 characters with "." at position 11.
    ''' </summary>
    Public Const IDstr2 As String = "0123456789."
    ''' <summary>
    ''' DTMFstr has 16 characters. After the ten digits, "*" is at position 11, "#" at 12, and "A"
    ''' to "D" at 13 to 16.
    ''' </summary>
    Public Const DTMFstr As String = "0123456789*#ABCD"

    Public Const UHF_BAND As Integer = 1
    ''' <summary>
    ''' VHF_BAND is 0, the default of an Integer, so a RadioList slot whose Band was never written
    ''' would read as VHF.
    ''' </summary>
    Public Const VHF_BAND As Integer = 0


    ''' <summary>
    ''' Each model below has a group of constants. _STR, _FWREV, _FNAM and _NAM feed the slot's
    ''' ModelDescription, fwrev, DefNamePref and Name; the bare name is the slot index; _MODEL feeds
    ''' ModelInfo. LoadRadioList writes RQT151_451 directly as RadioType rather than reading _RTYPE,
    ''' which holds that same value for every model.
    ''' </summary>
    Public Const RQT151_STR As String = "RQT-151           VHF Quick Talk"
    ''' <summary>
    ''' 32.01 is a Double constant. Stored in the Single catalogue field, it becomes the nearest
    ''' Single, about 32.0099983, and that narrowed value is what both searches subtract and
    ''' compare.
    ''' </summary>
    Public Const RQT151_FWREV As Double = 32.01
    ''' <summary>
    ''' FNAM and NAM hold the same text for every model here, so in each catalogue entry DefNamePref
    ''' equals Name.
    ''' </summary>
    Public Const RQT151_FNAM As String = "RQT-151"
    Public Const RQT151_NAM As String = "RQT-151"
    ''' <summary>
    ''' RQT151 is the RadioList slot and RQT151_I is the ID_Num value; each model's pair of these
    ''' constants has the same value.
    ''' </summary>
    Public Const RQT151 As Integer = 0
    Public Const RQT151_I As Integer = 0
    ''' <summary>
    ''' Every catalogue entry uses radio type RQT151_451 (32). Within this catalogue, ModelInfo
    ''' alone separates models for SearchBy_Radio_Info, and Name alone does so for
    ''' SearchBy_File_Info.
    ''' </summary>
    Public Const RQT151_RTYPE As Integer = RQT151_451
    ''' <summary>
    ''' Each UHF model info value is the matching VHF value plus 1: 0 → 1 (RQT451), 2 → 3 (RQA451),
    ''' 4 → 5 (RQT452), &amp;H40 → &amp;H41 (RQT451_CA) and &amp;H80 → &amp;H81 (RQA451_B).
    ''' </summary>
    Public Const RQT151_MODEL As Integer = 0 'RQT151
    '  Quick Assist Version 
    Public Const RQA151_STR As String = "RQA-151           VHF Quick Assist"
    Public Const RQA151_FWREV As Double = 32.01
    Public Const RQA151_FNAM As String = "RQA-151"
    Public Const RQA151_NAM As String = "RQA-151"
    Public Const RQA151 As Integer = 1
    Public Const RQA151_I As Integer = 1
    Public Const RQA151_RTYPE As Integer = RQT151_451
    Public Const RQA151_MODEL As Integer = 2
    '  Quick Talk + PS Recvr Version
    Public Const RQT151_PS_STR As String = "RQT-151-PS VHF Quick Talk w/PS Receiver"
    Public Const RQT151_PS_FWREV As Double = 32.01
    Public Const RQT151_PS_FNAM As String = "RQT-151-PS"
    Public Const RQT151_PS_NAM As String = "RQT-151-PS"
    ''' <summary>
    ''' Slot numbers follow neither the order of this list nor the order of LoadRadioList; for
    ''' example, RQT151_PS is slot 30. The searches walk slots by index, so a tie between equal
    ''' versions goes to the lower slot number, not to the block written first.
    ''' </summary>
    Public Const RQT151_PS As Integer = 30
    Public Const RQT151_PS_I As Integer = 30
    Public Const RQT151_PS_RTYPE As Integer = RQT151_451
    ''' <summary>
    ''' Each PS model info is its Quick Talk value plus 16 (&amp;H10): 0 → 16, 4 → 20, 1 → 17, 5 →
    ''' 21, &amp;H60 → &amp;H70 and &amp;H64 → &amp;H74.
    ''' </summary>
    Public Const RQT151_PS_MODEL As Integer = 16   'RQA or RQT With PS_Recvr
    ' MURS Versions
    '  Quick Talk
    Public Const RQT151_M_STR As String = "RQT-151M     MURS VHF Quick Talk"
    Public Const RQT151_M_FWREV As Double = 32.01
    Public Const RQT151_M_FNAM As String = "RQT-151-M"
    Public Const RQT151_M_NAM As String = "RQT-151-M"
    Public Const RQT151_M As Integer = 4
    Public Const RQT151_M_RTYPE As Integer = RQT151_451
    ''' <summary>
    ''' &amp;H60 is &amp;H40 + &amp;H20, the Canada value &amp;H40 and the BC value &amp;H20
    ''' combined.
    ''' </summary>
    Public Const RQT151_M_MODEL As Integer = &H60  ' bit 6 = MURS
    Public Const RQT151_M_I As Integer = 4
    '  Quick Assist Version 
    Public Const RQA151M_STR As String = "RQA-151M     MURS VHF Quick Assist"
    Public Const RQA151M_FWREV As Double = 32.01
    Public Const RQA151M_FNAM As String = "RQA-151-M"
    Public Const RQA151M_NAM As String = "RQA-151-M"
    Public Const RQA151M As Integer = 5
    Public Const RQA151M_I As Integer = 5
    Public Const RQA151M_RTYPE As Integer = RQT151_451
    ''' <summary>
    ''' &amp;H62 is the RQT-151-M value &amp;H60 plus the 2 that separates Quick Assist from Quick
    ''' Talk values.
    ''' </summary>
    Public Const RQA151M_MODEL As Integer = &H62
    '  Quick Talk + PS Recvr Version

    Public Const RQT151_M_PS_STR As String = "RQT-151-M-PS VHF Quick Talk w/PS Receiver"
    Public Const RQT151_M_PS_FWREV As Double = 32.01
    Public Const RQT151_M_PS_FNAM As String = "RQT-151-M-PS"
    Public Const RQT151_M_PS_NAM As String = "RQT-151-M-PS"
    Public Const RQT151_M_PS As Integer = 32
    Public Const RQT151_M_PS_I As Integer = 32
    Public Const RQT151_M_PS_RTYPE As Integer = RQT151_451
    Public Const RQT151_M_PS_MODEL As Integer = &H70   'RQA or RQT With PS_Recvr
    ' CE Canada Models
    Public Const RQT151_CA_STR As String = "RQT-151-CANADA      VHF Quick Talk"
    Public Const RQT151_CA_FWREV As Double = 32.01
    Public Const RQT151_CA_FNAM As String = "RQT-151-CANADA"
    Public Const RQT151_CA_NAM As String = "RQT-151-CANADA"
    Public Const RQT151_CA As Integer = 6
    Public Const RQT151_CA_I As Integer = 6
    Public Const RQT151_CA_RTYPE As Integer = RQT151_451
    ''' <summary>
    ''' Each Canada value is &amp;H40 plus the base value. The 151 and 152 models use &amp;H40,
    ''' &amp;H42, &amp;H44 and &amp;H46, and the 451 and 452 models use &amp;H41, &amp;H43, &amp;H45
    ''' and &amp;H47.
    ''' </summary>
    Public Const RQT151_CA_MODEL As Integer = &H40
    '  Quick Assist Version 
    Public Const RQA151_CA_STR As String = "RQA-151-CANADA     VHF Quick Assist"
    Public Const RQA151_CA_FWREV As Double = 32.01
    Public Const RQA151_CA_FNAM As String = "RQA-151-CANADA"
    Public Const RQA151_CA_NAM As String = "RQA-151-CANADA"
    Public Const RQA151_CA As Integer = 7
    Public Const RQA151_CA_I As Integer = 7
    Public Const RQA151_CA_RTYPE As Integer = RQT151_451
    Public Const RQA151_CA_MODEL As Integer = &H42

    ' BC Models
    '  Quick Talk
    Public Const RQT151_BC_STR As String = "RQT-151-BC     VHF Quick Talk"
    Public Const RQT151_BC_FWREV As Double = 32.01
    Public Const RQT151_BC_FNAM As String = "RQT-151-BC"
    Public Const RQT151_BC_NAM As String = "RQT-151-BC"
    Public Const RQT151_BC As Integer = 8
    Public Const RQT151_BC_I As Integer = 8
    Public Const RQT151_BC_RTYPE As Integer = RQT151_451
    ''' <summary>
    ''' Each BC value is &amp;H20 plus the base value, giving &amp;H20, &amp;H22, &amp;H24 and
    ''' &amp;H26. The catalogue has no 451 or 452 BC entry.
    ''' </summary>
    Public Const RQT151_BC_MODEL As Integer = &H20
    '  Quick Assist Version 
    Public Const RQA151_BC_STR As String = "RQA-151-BC     VHF Quick Assist"
    Public Const RQA151_BC_FWREV As Double = 32.01
    Public Const RQA151_BC_FNAM As String = "RQA-151-BC"
    Public Const RQA151_BC_NAM As String = "RQA-151-BC"
    Public Const RQA151_BC As Integer = 9
    Public Const RQA151_BC_I As Integer = 9
    Public Const RQA151_BC_RTYPE As Integer = RQT151_451
    Public Const RQA151_BC_MODEL As Integer = &H22

    '  Quick Talk + Keyfob Recvr Version 
    Public Const RQT151_RCVR_STR As String = "RQT-151-RCVR  VHF Quick Talk w/Keyfob Receiver"
    Public Const RQT151_RCVR_FWREV As Double = 32.01
    Public Const RQT151_RCVR_FNAM As String = "RQT-151-RCVR"
    Public Const RQT151_RCVR_NAM As String = "RQT-151-RCVR"
    Public Const RQT151_RCVR As Integer = 24
    Public Const RQT151_RCVR_I As Integer = 24
    Public Const RQT151_RCVR_RTYPE As Integer = RQT151_451
    ''' <summary>
    ''' Each keyfob receiver value is its Quick Talk value plus 8: 0 → 8, 4 → 12, 1 → 9, 5 → 13,
    ''' &amp;H60 → &amp;H68 and &amp;H64 → &amp;H6C.
    ''' </summary>
    Public Const RQT151_RCVR_MODEL As Integer = 8
    ' New Products
    Public Const RQT152_STR As String = "RQT-152           VHF Quick Talk"
    Public Const RQT152_FWREV As Double = 32.01
    Public Const RQT152_FNAM As String = "RQT-152"
    Public Const RQT152_NAM As String = "RQT-152"
    ''' <summary>
    ''' Besides naming slot 16, RQT152 serves in LoadRadioList as the ID_Num of the RQT152_CA and
    ''' RQT152_BC entries. RQA152 does the same for RQA152_CA and RQA152_BC.
    ''' </summary>
    Public Const RQT152 As Integer = 16

    Public Const RQT152_I As Integer = 16

    Public Const RQT152_RTYPE As Integer = RQT151_451
    Public Const RQT152_MODEL As Integer = &H4
    '  Quick Assist
    Public Const RQA152_STR As String = "RQA-152           VHF Quick Assist"
    Public Const RQA152_FWREV As Double = 32.01
    Public Const RQA152_FNAM As String = "RQA-152"
    Public Const RQA152_NAM As String = "RQA-152"
    Public Const RQA152 As Integer = 17
    Public Const RQA152_I As Integer = 17
    Public Const RQA152_RTYPE As Integer = RQT151_451
    Public Const RQA152_MODEL As Integer = 6

    ' VHF 155.475 -167.475
    '  Quick Talk + PS Recvr Version

    Public Const RQT152_PS_STR As String = "RQT-152-PS VHF Quick Talk w/PS Receiver"
    Public Const RQT152_PS_FWREV As Double = 32.01
    Public Const RQT152_PS_FNAM As String = "RQT-152-PS"
    Public Const RQT152_PS_NAM As String = "RQT-152-PS"
    ''' <summary>
    ''' RQT152_PS takes slot 31, next to RQT151_PS at 30. The PS models fill slots 30 to 34 and then
    ''' slot 47.
    ''' </summary>
    Public Const RQT152_PS As Integer = 31
    Public Const RQT152_PS_I As Integer = 31
    Public Const RQT152_PS_RTYPE As Integer = RQT151_451
    Public Const RQT152_PS_MODEL As Integer = 20   'RQA or RQT With PS_Recvr

    ' MURS Versions 151.82  -154.57...167.51 - 174.45
    '  Quick Talk
    Public Const RQT152_M_STR As String = "RQT-152M     MURS VHF Quick Talk"
    Public Const RQT152_M_FWREV As Double = 32.01
    Public Const RQT152_M_FNAM As String = "RQT-152-M"
    Public Const RQT152_M_NAM As String = "RQT-152-M"
    Public Const RQT152_M As Integer = 18
    Public Const RQT152_M_I As Integer = 18
    Public Const RQT152_M_RTYPE As Integer = RQT151_451
    Public Const RQT152_M_MODEL As Integer = &H64  ' bit 6 = MURS
    '  Quick Assist Version 
    Public Const RQA152M_STR As String = "RQA-152M     MURS VHF Quick Assist"
    Public Const RQA152M_FWREV As Double = 32.01
    Public Const RQA152M_FNAM As String = "RQA-152-M"
    Public Const RQA152M_NAM As String = "RQA-152-M"
    Public Const RQA152M As Integer = 19
    Public Const RQA152M_I As Integer = 19
    Public Const RQA152M_RTYPE As Integer = RQT151_451
    Public Const RQA152M_MODEL As Integer = &H66

    '  Quick Talk + PS Recvr Version

    Public Const RQT152_M_PS_STR As String = "RQT-152-M-PS VHF Quick Talk w/PS Receiver"
    Public Const RQT152_M_PS_FWREV As Double = 32.01
    Public Const RQT152_M_PS_FNAM As String = "RQT-152-M-PS"
    Public Const RQT152_M_PS_NAM As String = "RQT-152-M-PS"
    Public Const RQT152_M_PS As Integer = 33
    Public Const RQT152_M_PS_I As Integer = 33
    Public Const RQT152_M_PS_RTYPE As Integer = RQT151_451
    Public Const RQT152_M_PS_MODEL As Integer = &H74   'RQA or RQT With PS_Recvr
    ' CE Canada Models
    '  Quick Talk
    Public Const RQT152_CA_STR As String = "RQT-152-CANADA      VHF Quick Talk"
    Public Const RQT152_CA_FWREV As Double = 32.01
    Public Const RQT152_CA_FNAM As String = "RQT-152-CANADA"
    Public Const RQT152_CA_NAM As String = "RQT-152-CANADA"
    Public Const RQT152_CA As Integer = 20
    Public Const RQT152_CA_I As Integer = 20
    Public Const RQT152_CA_RTYPE As Integer = RQT151_451
    Public Const RQT152_CA_MODEL As Integer = &H44
    '  Quick Assist Version 
    Public Const RQA152_CA_STR As String = "RQA-152-CANADA     VHF Quick Assist"
    Public Const RQA152_CA_FWREV As Double = 32.01
    Public Const RQA152_CA_FNAM As String = "RQA-152-CANADA"
    Public Const RQA152_CA_NAM As String = "RQA-152-CANADA"
    Public Const RQA152_CA As Integer = 21
    Public Const RQA152_CA_I As Integer = 21
    Public Const RQA152_CA_RTYPE As Integer = RQT151_451
    Public Const RQA152_CA_MODEL As Integer = &H46

    ' BC Models
    'Quick Talk
    Public Const RQT152_BC_STR As String = "RQT-152-BC     VHF Quick Talk"
    Public Const RQT152_BC_FWREV As Double = 32.01
    Public Const RQT152_BC_FNAM As String = "RQT-152-BC"
    Public Const RQT152_BC_NAM As String = "RQT-152-BC"
    Public Const RQT152_BC As Integer = 22
    Public Const RQT152_BC_I As Integer = 22
    Public Const RQT152_BC_RTYPE As Integer = RQT151_451
    Public Const RQT152_BC_MODEL As Integer = &H24
    '  Quick Assist Version 
    Public Const RQA152_BC_STR As String = "RQA-152-BC     VHF Quick Assist"
    Public Const RQA152_BC_FWREV As Double = 32.01
    Public Const RQA152_BC_FNAM As String = "RQA-152-BC"
    Public Const RQA152_BC_NAM As String = "RQA-152-BC"
    Public Const RQA152_BC As Integer = 23
    Public Const RQA152_BC_I As Integer = 23
    Public Const RQA152_BC_RTYPE As Integer = RQT151_451
    Public Const RQA152_BC_MODEL As Integer = &H26

    '  Quick Talk + Keyfob Recvr Version 

    Public Const RQT152_RCVR_STR As String = "RQT-152-RCVR  VHF Quick Talk w/Keyfob Receiver"
    Public Const RQT152_RCVR_FWREV As Double = 32.01
    Public Const RQT152_RCVR_FNAM As String = "RQT-152-RCVR"
    Public Const RQT152_RCVR_NAM As String = "RQT-152-RCVR"
    Public Const RQT152_RCVR As Integer = 25
    Public Const RQT152_RCVR_I As Integer = 25
    Public Const RQT152_RCVR_RTYPE As Integer = RQT151_451
    Public Const RQT152_RCVR_MODEL As Integer = 12

    '  MURS Models
    '  Quick Talk + Keyfob Recvr Version 

    Public Const RQT151_M_RCVR_STR As String = "RQT-151M-RCVR  MURS VHF Quick Talk w/Keyfob Receiver"
    Public Const RQT151_M_RCVR_FWREV As Double = 32.01
    Public Const RQT151_M_RCVR_FNAM As String = "RQT-151-M-RCVR"
    Public Const RQT151_M_RCVR_NAM As String = "RQT-151-M-RCVR"
    ''' <summary>
    ''' The two MURS keyfob models take slots 28 and 29, right after the four plain keyfob models at
    ''' 24 to 27.
    ''' </summary>
    Public Const RQT151_M_RCVR As Integer = 28
    Public Const RQT151_M_RCVR_I As Integer = 28
    Public Const RQT151_M_RCVR_RTYPE As Integer = RQT151_451
    Public Const RQT151_M_RCVR_MODEL As Integer = &H68

    Public Const RQT152_M_RCVR_STR As String = "RQT-152M-RCVR  MURS VHF Quick Talk w/Keyfob Receiver"
    Public Const RQT152_M_RCVR_FWREV As Double = 32.01
    Public Const RQT152_M_RCVR_FNAM As String = "RQT-152-M-RCVR"
    Public Const RQT152_M_RCVR_NAM As String = "RQT-152-M-RCVR"
    Public Const RQT152_M_RCVR As Integer = 29
    Public Const RQT152_M_RCVR_I As Integer = 29
    Public Const RQT152_M_RCVR_RTYPE As Integer = RQT151_451
    Public Const RQT152_M_RCVR_MODEL As Integer = &H6C


    Public Const RQT451_STR As String = "RQT-451           UHF Quick Talk"
    Public Const RQT451_FWREV As Double = 32.01
    Public Const RQT451_FNAM As String = "RQT-451"
    Public Const RQT451_NAM As String = "RQT-451"
    Public Const RQT451 As Integer = 2
    Public Const RQT451_I As Integer = 2
    Public Const RQT451_RTYPE As Integer = RQT151_451
    Public Const RQT451_MODEL As Integer = 1
    '  Quick Assist
    Public Const RQA451_STR As String = "RQA-451           UHF Quick Assist"
    Public Const RQA451_FWREV As Double = 32.01
    Public Const RQA451_FNAM As String = "RQA-451"
    Public Const RQA451_NAM As String = "RQA-451"
    Public Const RQA451 As Integer = 3
    Public Const RQA451_I As Integer = 3
    Public Const RQA451_RTYPE As Integer = RQT151_451
    Public Const RQA451_MODEL As Integer = 3
    ' UHF 451.8125 -453.8875, 456.8125 -458.8875
    '  Quick Talk + PS Recvr Version
    Public Const RQT451_PS_STR As String = "RQT-451-PS VHF Quick Talk w/PS Receiver"
    Public Const RQT451_PS_FWREV As Double = 32.01
    Public Const RQT451_PS_FNAM As String = "RQT-451-PS"
    Public Const RQT451_PS_NAM As String = "RQT-451-PS"
    Public Const RQT451_PS As Integer = 34
    Public Const RQT451_PS_I As Integer = 34
    Public Const RQT451_PS_RTYPE As Integer = RQT151_451
    Public Const RQT451_PS_MODEL As Integer = 17   'RQA or RQT With PS_Recve
    ' CE Canada Models
    '  Quick Talk
    Public Const RQT451_CA_STR As String = "RQT-451-CANADA      UHF Quick Talk"
    Public Const RQT451_CA_FWREV As Double = 32.01
    Public Const RQT451_CA_FNAM As String = "RQT-451-CANADA"
    Public Const RQT451_CA_NAM As String = "RQT-451-CANADA"
    Public Const RQT451_CA As Integer = 10
    Public Const RQT451_CA_I As Integer = 10
    Public Const RQT451_CA_RTYPE As Integer = RQT151_451
    Public Const RQT451_CA_MODEL As Integer = &H41


    '  Quick Assist Version 
    Public Const RQA451_CA_STR As String = "RQA-451-CANADA      UHF Quick Assist"
    Public Const RQA451_CA_FWREV As Double = 32.01
    Public Const RQA451_CA_FNAM As String = "RQA-451-CANADA"
    Public Const RQA451_CA_NAM As String = "RQA-451-CANADA"
    Public Const RQA451_CA As Integer = 11
    Public Const RQA451_CA_I As Integer = 11
    Public Const RQA451_CA_RTYPE As Integer = RQT151_451
    Public Const RQA451_CA_MODEL As Integer = &H43
    '  Quick Talk + Keyfob Recvr Version 
    Public Const RQT451_RCVR_STR As String = "RQT-451-RCVR  UHF Quick Talk w/Keyfob Receiver"
    Public Const RQT451_RCVR_FWREV As Double = 32.01
    Public Const RQT451_RCVR_FNAM As String = "RQT-451-RCVR"
    Public Const RQT451_RCVR_NAM As String = "RQT-451-RCVR"
    Public Const RQT451_RCVR As Integer = 26
    Public Const RQT451_RCVR_I As Integer = 26
    Public Const RQT451_RCVR_RTYPE As Integer = RQT151_451
    Public Const RQT451_RCVR_MODEL As Integer = 9

    Public Const RQT452_STR As String = "RQT-452           UHF Quick Talk"
    Public Const RQT452_FWREV As Double = 32.01
    Public Const RQT452_FNAM As String = "RQT-452"
    Public Const RQT452_NAM As String = "RQT-452"
    Public Const RQT452 As Integer = 12
    Public Const RQT452_I As Integer = 12
    Public Const RQT452_RTYPE As Integer = RQT151_451
    Public Const RQT452_MODEL As Integer = 5
    '  Quick Assist
    Public Const RQA452_STR As String = "RQA-452           UHF Quick Assist"
    Public Const RQA452_FWREV As Double = 32.01
    Public Const RQA452_FNAM As String = "RQA-452"
    Public Const RQA452_NAM As String = "RQA-452"
    Public Const RQA452 As Integer = 13
    Public Const RQA452_I As Integer = 13
    Public Const RQA452_RTYPE As Integer = RQT151_451
    Public Const RQA452_MODEL As Integer = 7
    ' 451.8125 -453.8875 456.8125 -458.8875 MHZ (With exceptions)
    '  Quick Talk + PS Recvr Version

    Public Const RQT452_PS_STR As String = "RQT-452-PS VHF Quick Talk w/PS Receiver"
    Public Const RQT452_PS_FWREV As Double = 32.01
    Public Const RQT452_PS_FNAM As String = "RQT-452-PS"
    Public Const RQT452_PS_NAM As String = "RQT-452-PS"
    ''' <summary>
    ''' Slot 47 equals RadioListSize, the last index RadioList has, so the models defined here
    ''' occupy every slot from 0 to 47.
    ''' </summary>
    Public Const RQT452_PS As Integer = 47
    Public Const RQT452_PS_I As Integer = 47
    Public Const RQT452_PS_RTYPE As Integer = RQT151_451
    Public Const RQT452_PS_MODEL As Integer = 21   'RQA or RQT With PS_Recvr
    ' CE Canada Models
    '  Quick Talk
    Public Const RQT452_CA_STR As String = "RQT-452-CANADA      UHF Quick Talk"
    Public Const RQT452_CA_FWREV As Double = 32.01
    Public Const RQT452_CA_FNAM As String = "RQT-452-CANADA"
    Public Const RQT452_CA_NAM As String = "RQT-452-CANADA"
    Public Const RQT452_CA As Integer = 14
    Public Const RQT452_CA_I As Integer = 14
    Public Const RQT452_CA_RTYPE As Integer = RQT151_451
    Public Const RQT452_CA_MODEL As Integer = &H45

    '   Quick Assist Version 
    Public Const RQA452_CA_STR As String = "RQA-452-CANADA      UHF Quick Assist"
    Public Const RQA452_CA_FWREV As Double = 32.01
    Public Const RQA452_CA_FNAM As String = "RQA-452-CANADA"
    Public Const RQA452_CA_NAM As String = "RQA-452-CANADA"
    Public Const RQA452_CA As Integer = 15
    Public Const RQA452_CA_I As Integer = 15
    Public Const RQA452_CA_RTYPE As Integer = RQT151_451
    Public Const RQA452_CA_MODEL As Integer = &H47

    '  Quick Talk + Keyfob Recvr Version

    Public Const RQT452_RCVR_STR As String = "RQT-452-RCVR  UHF Quick Talk w/Keyfob Receiver"
    Public Const RQT452_RCVR_FWREV As Double = 32.01
    Public Const RQT452_RCVR_FNAM As String = "RQT-452-RCVR"
    Public Const RQT452_RCVR_NAM As String = "RQT-452-RCVR"
    Public Const RQT452_RCVR As Integer = 27
    Public Const RQT452_RCVR_I As Integer = 27
    Public Const RQT452_RCVR_RTYPE As Integer = RQT151_451
    Public Const RQT452_RCVR_MODEL As Integer = 13
    ' Boardcast Band Models

    '  Quick Assist Version 
    Public Const RQA151_B_STR As String = "RQA-151           VHF Quick Assist"
    ''' <summary>
    ''' 32.5 is the threshold both searches test: a radio or file at 32.5 or later cannot take an
    ''' entry below 32.5 as its first match.
    ''' </summary>
    Public Const RQA151_B_FWREV As Double = 32.5
    ''' <summary>
    ''' The ten _B Quick Assist models from here to RQA452_CA_B reuse the names of 32.01 models.
    ''' Slots 35 to 44 pair with slots 1, 17, 5, 19, 7, 21, 3, 13, 11 and 15, and in each pair the
    ''' 32.01 slot has the lower index.
    ''' </summary>
    Public Const RQA151_B_FNAM As String = "RQA-151"
    Public Const RQA151_B_NAM As String = "RQA-151"
    Public Const RQA151_B As Integer = 35
    Public Const RQA151_B_I As Integer = 35
    Public Const RQA151_B_RTYPE As Integer = RQT151_451
    ''' <summary>
    ''' Each _B value is &amp;H80 plus the matching Quick Talk value: RQT151 0 → &amp;H80, RQT152 4
    ''' → &amp;H84, RQT151_M &amp;H60 → &amp;HE0, RQT151_CA &amp;H40 → &amp;HC0, RQT451 1 →
    ''' &amp;H81.
    ''' </summary>
    Public Const RQA151_B_MODEL As Integer = &H80
    '  Quick Assist Version 
    Public Const RQA152_B_STR As String = "RQA-152           VHF Quick Assist"
    Public Const RQA152_B_FWREV As Double = 32.5
    Public Const RQA152_B_FNAM As String = "RQA-152"
    Public Const RQA152_B_NAM As String = "RQA-152"
    Public Const RQA152_B As Integer = 36
    Public Const RQA152_B_I As Integer = 36
    Public Const RQA152_B_RTYPE As Integer = RQT151_451
    Public Const RQA152_B_MODEL As Integer = &H84
    '  
    Public Const RQA151M_B_STR As String = "RQA-151M     MURS VHF Quick Assist"
    Public Const RQA151M_B_FWREV As Double = 32.5
    Public Const RQA151M_B_FNAM As String = "RQA-151-M"
    Public Const RQA151M_B_NAM As String = "RQA-151-M"
    Public Const RQA151M_B As Integer = 37
    Public Const RQA151M_B_I As Integer = 37
    Public Const RQA151M_B_RTYPE As Integer = RQT151_451
    Public Const RQA151M_B_MODEL As Integer = &HE0
    '  
    Public Const RQA152M_B_STR As String = "RQA-152M     MURS VHF Quick Assist"
    Public Const RQA152M_B_FWREV As Double = 32.5
    Public Const RQA152M_B_FNAM As String = "RQA-152-M"
    Public Const RQA152M_B_NAM As String = "RQA-152-M"
    Public Const RQA152M_B As Integer = 38
    Public Const RQA152M_B_I As Integer = 38
    Public Const RQA152M_B_RTYPE As Integer = RQT151_451
    Public Const RQA152M_B_MODEL As Integer = &HE4
    ' 
    '  Quick Assist Version 
    Public Const RQA151_CA_B_STR As String = "RQA-151-CANADA     VHF Quick Assist"
    Public Const RQA151_CA_B_FWREV As Double = 32.5
    Public Const RQA151_CA_B_FNAM As String = "RQA-151-CANADA"
    Public Const RQA151_CA_B_NAM As String = "RQA-151-CANADA"

    Public Const RQA151_CA_B As Integer = 39
    Public Const RQA151_CA_B_I As Integer = 39
    Public Const RQA151_CA_B_RTYPE As Integer = RQT151_451
    Public Const RQA151_CA_B_MODEL As Integer = &HC0
    '  Quick Assist Version 
    Public Const RQA152_CA_B_STR As String = "RQA-152-CANADA     VHF Quick Assist"
    Public Const RQA152_CA_B_FWREV As Double = 32.5
    Public Const RQA152_CA_B_FNAM As String = "RQA-152-CANADA"
    Public Const RQA152_CA_B_NAM As String = "RQA-152-CANADA"


    Public Const RQA152_CA_B As Integer = 40
    Public Const RQA152_CA_B_I As Integer = 40
    Public Const RQA152_CA_B_RTYPE As Integer = RQT151_451
    Public Const RQA152_CA_B_MODEL As Integer = &HC4
    ' UHF Boradcast Bands
    '  Quick Assist
    Public Const RQA451_B_STR As String = "RQA-451           UHF Quick Assist"
    Public Const RQA451_B_FWREV As Double = 32.5
    Public Const RQA451_B_FNAM As String = "RQA-451"
    Public Const RQA451_B_NAM As String = "RQA-451"
    Public Const RQA451_B As Integer = 41
    Public Const RQA451_B_I As Integer = 41
    Public Const RQA451_B_RTYPE As Integer = RQT151_451
    Public Const RQA451_B_MODEL As Integer = &H81
    '  Quick Assist 
    Public Const RQA452_B_STR As String = "RQA-452           UHF Quick Assist"
    Public Const RQA452_B_FWREV As Double = 32.5
    Public Const RQA452_B_FNAM As String = "RQA-452"
    Public Const RQA452_B_NAM As String = "RQA-452"
    Public Const RQA452_B As Integer = 42
    Public Const RQA452_B_I As Integer = 42
    Public Const RQA452_B_RTYPE As Integer = RQT151_451
    Public Const RQA452_B_MODEL As Integer = &H85

    '  Quick Assist Version 
    Public Const RQA451_CA_B_STR As String = "RQA-451-CANADA      UHF Quick Assist"
    Public Const RQA451_CA_B_FWREV As Double = 32.5
    Public Const RQA451_CA_B_FNAM As String = "RQA-451-CANADA"
    Public Const RQA451_CA_B_NAM As String = "RQA-451-CANADA"
    Public Const RQA451_CA_B As Integer = 43
    Public Const RQA451_CA_B_I As Integer = 43
    Public Const RQA451_CA_B_RTYPE As Integer = RQT151_451
    Public Const RQA451_CA_B_MODEL As Integer = &HC1
    '  Quick Assist Version
    Public Const RQA452_CA_B_STR As String = "RQA-452-CANADA      UHF Quick Assist"
    Public Const RQA452_CA_B_FWREV As Double = 32.5
    Public Const RQA452_CA_B_FNAM As String = "RQA-452-CANADA"
    Public Const RQA452_CA_B_NAM As String = "RQA-452-CANADA"


    Public Const RQA452_CA_B As Integer = 44
    Public Const RQA452_CA_B_I As Integer = 44
    Public Const RQA452_CA_B_RTYPE As Integer = RQT151_451
    Public Const RQA452_CA_B_MODEL As Integer = &HC5
    '
    Public Const RQA451_CA_GMRS_B_STR As String = "RQA-451-CANADA-GMRS    UHF Quick Assist"
    ''' <summary>
    ''' 32.51 is not below 32.5, so neither search passes this entry over.
    ''' </summary>
    Public Const RQA451_CA_GMRS_B_FWREV As Double = 32.51
    Public Const RQA451_CA_GMRS_B_FNAM As String = "RQA-451-CANADA-GMRS"
    Public Const RQA451_CA_GMRS_B_NAM As String = "RQA-451-CANADA-GMRS"
    Public Const RQA451_CA_GMRS_B As Integer = 45
    Public Const RQA451_CA_GMRS_B_I As Integer = 45
    Public Const RQA451_CA_GMRS_B_RTYPE As Integer = RQT151_451
    ''' <summary>
    ''' &amp;HA1 differs from RQA451_B_MODEL (&amp;H81) and RQA451_CA_B_MODEL (&amp;HC1), so the
    ''' GMRS entry has its own key for SearchBy_Radio_Info.
    ''' </summary>
    Public Const RQA451_CA_GMRS_B_MODEL As Integer = &HA1

    Public Const RQA451_ETSI_STR As String = "RQA-451-ETSI    UHF Quick Assist"
    Public Const RQA451_ETSI_FWREV As Double = 32.51
    Public Const RQA451_ETSI_FNAM As String = "RQA-451-ETSI"
    Public Const RQA451_ETSI_NAM As String = "RQA-451-ETSI"
    ''' <summary>
    ''' &amp;H2E is 46; it follows RQA451_CA_GMRS_B at 45.
    ''' </summary>
    Public Const RQA451_ETSI As Integer = &H2E
    Public Const RQA451_ETSI_I As Integer = &H2E
    Public Const RQA451_ETSI_RTYPE As Integer = RQT151_451
    ''' <summary>
    ''' No other model uses &amp;H91, so SearchBy_Radio_Info reaches this entry only for a radio of
    ''' type 32 that reports exactly this model info.
    ''' </summary>
    Public Const RQA451_ETSI_MODEL As Integer = &H91

    ''' <summary>
    ''' This is the highest valid index of RadioList, not its length: &amp;H2F is 47, giving 48
    ''' slots. The RadioList declaration repeats the literal &amp;H2F instead of using this
    ''' constant, so both must change together when a model needs a slot beyond 47.
    ''' </summary>
    Public Const RadioListSize As Integer = &H2F
    ''' <summary>
    ''' StreamWriter can be named without qualification because of the System.IO import at the top
    ''' of the file. This shared writer is Nothing until it is assigned.
    ''' </summary>
    Public MyTXTWriter As StreamWriter
    Public MyFileName As String
    Public MyNewLine As String
    Public MyText1 As String
    Public MyText2 As String
    Public MyText3 As String
    ''' <summary>
    ''' With no As clause, AppPath is an Object holding the path string. It is built when the module
    ''' is first used, under the user's roaming application data folder, and nothing here creates
    ''' that folder.
    ''' </summary>
    Public AppPath = Environment.GetFolderPath(Environment.SpecialFolder.ApplicationData) & "\RQA_PCPS"
    Public Const NTABS As Integer = 36
    Public Const NTABS2 As Integer = 23
    Public Const NTABS3 As Integer = 35
    Public Const NTABS4 As Integer = 66
    ''' <summary>
    ''' &amp;H8 is the upper bound, so each USB buffer holds 9 bytes, indices 0 to 8.
    ''' </summary>
    Public usbinBuf As Byte() = New Byte(&H8) {}
    ''' <summary>
    ''' usboutBuf is the same size as usbinBuf: 9 bytes, indices 0 to 8.
    ''' </summary>
    Public usboutBuf As Byte() = New Byte(&H8) {}
    ''' <summary>
    ''' &amp;H400 is the upper bound, so each of these three buffers holds 1025 bytes, indices 0 to
    ''' 1024.
    ''' </summary>
    Public inBuf As Byte() = New Byte(&H400) {}
    Public AlignBuf As Byte() = New Byte(&H400) {}
    Public outBuf As Byte() = New Byte(&H400) {}
    ''' <summary>
    ''' 32768 is the upper bound, so the array holds 32769 bytes, indices 0 to 32768.
    ''' </summary>
    Public flash_image As Byte() = New Byte(32768) {} ' insert extra storage for first two bytes 0x0000 of last line of SREC file
    ''' <summary>
    ''' &amp;H10001 - 1 gives an upper bound of &amp;H10000, so the array holds 65537 bytes, indices
    ''' 0 to 65536.
    ''' </summary>
    Public Srec_image As Byte() = New Byte(&H10001 - 1) {}
    ''' <summary>
    ''' CompandEN is initialised True when the module is first used. Every other Boolean declared in
    ''' this module has no initialiser and so starts False.
    ''' </summary>
    Public CompandEN As Boolean = True
    ''' <summary>
    ''' &amp;H34 is the upper bound, so the array holds 53 entries, indices 0 to 52.
    ''' </summary>
    Public JMX141QcTbl As [Byte]() = New [Byte](&H34) {}
    ''' <summary>
    ''' The bound is the upper index, so the array has 48 elements, 0 to 47. Slots that are never
    ''' written keep Nothing for strings, zero for numbers and False for flags.
    ''' </summary>
    Public RadioList As RadioListItemType() = New RadioListItemType(&H2F) {}

    ''' <summary>
    ''' This holds one catalogue entry per supported model. SearchBy_Radio_Info keys on RadioType
    ''' plus ModelInfo, SearchBy_File_Info keys on Name plus RadioType, and fwrev picks among
    ''' entries that share a key.
    ''' </summary>
    Public Structure RadioListItemType
        ''' <summary>
        ''' This gets the model's _FNAM text, which equals its Name in every entry.
        ''' </summary>
        Public DefNamePref As String
        ''' <summary>
        ''' The _STR descriptions contain runs of spaces within the text, and nothing in this module
        ''' trims them.
        ''' </summary>
        Public ModelDescription As String
        ''' <summary>
        ''' Name is the only string field either search reads. SearchBy_File_Info RTrims it before
        ''' comparing, which changes no catalogue name because none ends in a space.
        ''' </summary>
        Public Name As String
        ''' <summary>
        ''' The catalogue versions are Double constants narrowed to Single when stored, and both
        ''' searches subtract Singles. A radio or file version therefore gives a difference of
        ''' exactly 0 only when it narrows to the same Single.
        ''' </summary>
        Public fwrev As Single
        ''' <summary>
        ''' Neither search reads ID_Num, and it does not always equal the slot index. For example,
        ''' the RQT151_M entry in slot 4 gets 0, and the RQT152_M entry in slot 18 gets 16.
        ''' </summary>
        Public ID_Num As Integer
        ''' <summary>
        ''' Every entry holds RQT151_451 (32), so within this catalogue each search's RadioType test
        ''' passes for every slot or for none.
        ''' </summary>
        Public RadioType As Byte
        ''' <summary>
        ''' This is compared for exact equality. In the constants, each Quick Assist value is its
        ''' Quick Talk counterpart plus 2 (0 → 2, 1 → 3, 4 → 6, 5 → 7). Each 152 or 452 value is the
        ''' matching 151 or 451 value plus 4 (0 → 4, 1 → 5, 8 → 12, 9 → 13).
        ''' </summary>
        Public ModelInfo As Integer

        ''' <summary>
        ''' LoadRadioList sets 0 on every 15x entry and 1 on every 45x entry, the values of VHF_BAND
        ''' and UHF_BAND.
        ''' </summary>
        Public Band As Integer
        ''' <summary>
        ''' This is 4 on every RQT entry and 1 on every RQA entry.
        ''' </summary>
        Public MaxChan As Integer
        ''' <summary>
        ''' Values written are 2 for the Canada and BC entries and 7 for the MURS entries. The plain
        ''' VHF entries get 19 (&amp;H13) and the plain UHF entries get 77, written both as 77 and
        ''' as &amp;H4D. The GMRS and ETSI entries get 22 (&amp;H16). RQA151_B and RQA152_B get 27
        ''' (&amp;H1B), and RQA451_B and RQA452_B get 122 (&amp;H7A).
        ''' </summary>
        Public NFreqTable As Integer
        ''' <summary>
        ''' Every entry has &amp;H400, which is 1024; the inBuf, AlignBuf and outBuf arrays each
        ''' have room for 1025 bytes.
        ''' </summary>
        Public EepromBytes As Integer
        Public MemMapId As Integer

        ''' <summary>
        ''' Every entry gets &amp;H20 here, so FamilyType does not tell models apart.
        ''' </summary>
        Public FamilyType As Byte
        Public Compand As Byte
        ''' <summary>
        ''' Every entry gets &amp;H3 here, so ProcType does not tell models apart.
        ''' </summary>
        Public ProcType As Byte

        ''' <summary>
        ''' DTMF_Enc is True and TwoTone_Enc is False in every entry, so neither flag tells models
        ''' apart.
        ''' </summary>
        Public DTMF_Enc As Boolean
        Public TwoTone_Enc As Boolean
        ''' <summary>
        ''' HiPWR is True on every 152 and 452 entry and on the UHF GMRS and ETSI entries. It is
        ''' False on the other 151 and 451 entries.
        ''' </summary>
        Public HiPWR As Boolean
        ''' <summary>
        ''' POS is True only on the six PS entries, slots 30 to 34 and 47, and False everywhere
        ''' else.
        ''' </summary>
        Public POS As Boolean

    End Structure

    ''' <summary>
    ''' Each block writes all 19 fields of its slot, so a block copied for a new model leaves
    ''' nothing at its default. The blocks can appear in any order, because each addresses its own
    ''' slot.
    ''' </summary>
    Public Sub LoadRadioList()

        ' This fills RadioList in place, and both searches depend on it having run. Slots are
        ' addressed by the model index constants, which must stay within 0 to RadioListSize.
        ' Running it again rewrites the same slots with the same values.
        RadioList(RQT151).DefNamePref = RQT151_FNAM
        RadioList(RQT151).ModelDescription = RQT151_STR
        RadioList(RQT151).Name = RQT151_NAM
        RadioList(RQT151).fwrev = RQT151_FWREV
        RadioList(RQT151).ID_Num = RQT151_I
        RadioList(RQT151).RadioType = RQT151_451
        RadioList(RQT151).ModelInfo = RQT151_MODEL
        RadioList(RQT151).Band = 0
        RadioList(RQT151).MaxChan = 4
        RadioList(RQT151).ProcType = &H3
        RadioList(RQT151).Compand = 1
        RadioList(RQT151).MemMapId = RQTV3201
        RadioList(RQT151).FamilyType = &H20
        RadioList(RQT151).NFreqTable = &H13
        RadioList(RQT151).EepromBytes = &H400
        RadioList(RQT151).DTMF_Enc = True
        RadioList(RQT151).TwoTone_Enc = False
        RadioList(RQT151).HiPWR = False
        RadioList(RQT151).POS = False


        ' RQA151 differs from RQT151 only in its strings, its ID_Num (1), its ModelInfo (2) and
        ' its MaxChan (1). Every other field keeps the Quick Talk value.
        RadioList(RQA151).DefNamePref = RQA151_FNAM
        RadioList(RQA151).ModelDescription = RQA151_STR
        RadioList(RQA151).Name = RQA151_NAM
        RadioList(RQA151).fwrev = RQA151_FWREV
        RadioList(RQA151).ID_Num = RQA151_I
        RadioList(RQA151).RadioType = RQT151_451
        RadioList(RQA151).ModelInfo = RQA151_MODEL
        RadioList(RQA151).Band = 0
        RadioList(RQA151).MaxChan = 1
        RadioList(RQA151).ProcType = &H3
        RadioList(RQA151).Compand = 1
        RadioList(RQA151).MemMapId = RQTV3201
        RadioList(RQA151).FamilyType = &H20
        RadioList(RQA151).NFreqTable = &H13
        RadioList(RQA151).EepromBytes = &H400
        RadioList(RQA151).DTMF_Enc = True
        RadioList(RQA151).TwoTone_Enc = False
        RadioList(RQA151).HiPWR = False
        RadioList(RQA151).POS = False

        ' The PS entry matches RQT151 except for its strings, ID_Num 30, ModelInfo 16, and POS,
        ' which is True.
        RadioList(RQT151_PS).DefNamePref = RQT151_PS_FNAM
        RadioList(RQT151_PS).ModelDescription = RQT151_PS_STR
        RadioList(RQT151_PS).Name = RQT151_PS_NAM
        RadioList(RQT151_PS).fwrev = RQT151_PS_FWREV
        RadioList(RQT151_PS).ID_Num = RQT151_PS_I
        RadioList(RQT151_PS).RadioType = RQT151_451
        RadioList(RQT151_PS).ModelInfo = RQT151_PS_MODEL
        RadioList(RQT151_PS).Band = 0
        RadioList(RQT151_PS).MaxChan = 4
        RadioList(RQT151_PS).ProcType = &H3
        RadioList(RQT151_PS).Compand = 1
        RadioList(RQT151_PS).MemMapId = RQTV3201
        RadioList(RQT151_PS).FamilyType = &H20
        RadioList(RQT151_PS).NFreqTable = &H13
        RadioList(RQT151_PS).EepromBytes = &H400
        RadioList(RQT151_PS).DTMF_Enc = True
        RadioList(RQT151_PS).TwoTone_Enc = False
        RadioList(RQT151_PS).HiPWR = False
        RadioList(RQT151_PS).POS = True


        ' MURS Versions
        RadioList(RQT151_M).DefNamePref = RQT151_M_FNAM
        RadioList(RQT151_M).ModelDescription = RQT151_M_STR
        RadioList(RQT151_M).Name = RQT151_M_NAM
        RadioList(RQT151_M).fwrev = RQT151_M_FWREV
        ' ID_Num here is RQT151_I (0), the base model's value, not RQT151_M_I (4). RQA151M and the
        ' 151 Canada and BC entries likewise take RQT151_I or RQA151_I.
        RadioList(RQT151_M).ID_Num = RQT151_I
        RadioList(RQT151_M).RadioType = RQT151_451
        RadioList(RQT151_M).ModelInfo = RQT151_M_MODEL
        RadioList(RQT151_M).Band = 0
        RadioList(RQT151_M).MaxChan = 4
        RadioList(RQT151_M).ProcType = &H3
        RadioList(RQT151_M).Compand = 1
        RadioList(RQT151_M).MemMapId = RQTV3201
        RadioList(RQT151_M).FamilyType = &H20
        ' The MURS entries take 7 here, against 19 for the plain VHF entries. Apart from the
        ' strings, ID_Num and ModelInfo, this is the only field in which RQT151_M differs from
        ' RQT151.
        RadioList(RQT151_M).NFreqTable = 7
        RadioList(RQT151_M).EepromBytes = &H400
        RadioList(RQT151_M).DTMF_Enc = True
        RadioList(RQT151_M).TwoTone_Enc = False
        RadioList(RQT151_M).HiPWR = False
        RadioList(RQT151_M).POS = False

        RadioList(RQA151M).DefNamePref = RQA151M_FNAM
        RadioList(RQA151M).ModelDescription = RQA151M_STR
        RadioList(RQA151M).Name = RQA151M_NAM
        RadioList(RQA151M).fwrev = RQA151M_FWREV
        RadioList(RQA151M).ID_Num = RQA151_I
        RadioList(RQA151M).RadioType = RQT151_451
        RadioList(RQA151M).ModelInfo = RQA151M_MODEL
        RadioList(RQA151M).Band = 0
        RadioList(RQA151M).MaxChan = 1
        RadioList(RQA151M).ProcType = &H3
        RadioList(RQA151M).Compand = 1
        RadioList(RQA151M).MemMapId = RQTV3201
        RadioList(RQA151M).FamilyType = &H20
        RadioList(RQA151M).NFreqTable = 7
        RadioList(RQA151M).EepromBytes = &H400
        RadioList(RQA151M).DTMF_Enc = True
        RadioList(RQA151M).TwoTone_Enc = False
        RadioList(RQA151M).HiPWR = False
        RadioList(RQA151M).POS = False

        RadioList(RQT151_M_PS).DefNamePref = RQT151_M_PS_FNAM
        RadioList(RQT151_M_PS).ModelDescription = RQT151_M_PS_STR
        RadioList(RQT151_M_PS).Name = RQT151_M_PS_NAM
        RadioList(RQT151_M_PS).fwrev = RQT151_M_PS_FWREV
        RadioList(RQT151_M_PS).ID_Num = RQT151_M_PS_I
        RadioList(RQT151_M_PS).RadioType = RQT151_451
        RadioList(RQT151_M_PS).ModelInfo = RQT151_M_PS_MODEL
        RadioList(RQT151_M_PS).Band = 0
        RadioList(RQT151_M_PS).MaxChan = 4
        RadioList(RQT151_M_PS).ProcType = &H3
        RadioList(RQT151_M_PS).Compand = 1
        RadioList(RQT151_M_PS).MemMapId = RQTV3201
        RadioList(RQT151_M_PS).FamilyType = &H20
        RadioList(RQT151_M_PS).NFreqTable = 7
        RadioList(RQT151_M_PS).EepromBytes = &H400
        RadioList(RQT151_M_PS).DTMF_Enc = True
        RadioList(RQT151_M_PS).TwoTone_Enc = False
        RadioList(RQT151_M_PS).HiPWR = False
        RadioList(RQT151_M_PS).POS = True
        ' Canada Models
        RadioList(RQT151_CA).DefNamePref = RQT151_CA_FNAM
        RadioList(RQT151_CA).ModelDescription = RQT151_CA_STR
        RadioList(RQT151_CA).Name = RQT151_CA_NAM
        RadioList(RQT151_CA).fwrev = RQT151_CA_FWREV
        RadioList(RQT151_CA).ID_Num = RQT151_I
        RadioList(RQT151_CA).RadioType = RQT151_451
        RadioList(RQT151_CA).ModelInfo = RQT151_CA_MODEL
        RadioList(RQT151_CA).Band = 0
        RadioList(RQT151_CA).MaxChan = 4
        RadioList(RQT151_CA).ProcType = &H3
        RadioList(RQT151_CA).Compand = 1
        RadioList(RQT151_CA).MemMapId = RQTV3201
        RadioList(RQT151_CA).FamilyType = &H20
        ' The Canada and BC entries take 2 here whatever their band. The 451 and 452 Canada
        ' entries also use 2, against 77 for the plain UHF entries.
        RadioList(RQT151_CA).NFreqTable = 2
        RadioList(RQT151_CA).EepromBytes = &H400
        RadioList(RQT151_CA).DTMF_Enc = True
        RadioList(RQT151_CA).TwoTone_Enc = False
        RadioList(RQT151_CA).HiPWR = False
        RadioList(RQT151_CA).POS = False


        RadioList(RQA151_CA).DefNamePref = RQA151_CA_FNAM
        RadioList(RQA151_CA).ModelDescription = RQA151_CA_STR
        RadioList(RQA151_CA).Name = RQA151_CA_NAM
        RadioList(RQA151_CA).fwrev = RQA151_CA_FWREV
        RadioList(RQA151_CA).ID_Num = RQA151_I
        RadioList(RQA151_CA).RadioType = RQT151_451
        RadioList(RQA151_CA).ModelInfo = RQA151_CA_MODEL
        RadioList(RQA151_CA).Band = 0
        RadioList(RQA151_CA).MaxChan = 1
        RadioList(RQA151_CA).ProcType = &H3
        RadioList(RQA151_CA).Compand = 1
        RadioList(RQA151_CA).MemMapId = RQTV3201
        RadioList(RQA151_CA).FamilyType = &H20
        RadioList(RQA151_CA).NFreqTable = 2
        RadioList(RQA151_CA).EepromBytes = &H400
        RadioList(RQA151_CA).DTMF_Enc = True
        RadioList(RQA151_CA).TwoTone_Enc = False
        RadioList(RQA151_CA).HiPWR = False
        RadioList(RQA151_CA).POS = False
        'BC Models
        RadioList(RQT151_BC).DefNamePref = RQT151_BC_FNAM
        RadioList(RQT151_BC).ModelDescription = RQT151_BC_STR
        RadioList(RQT151_BC).Name = RQT151_BC_NAM
        RadioList(RQT151_BC).fwrev = RQT151_BC_FWREV
        RadioList(RQT151_BC).ID_Num = RQT151_I
        RadioList(RQT151_BC).RadioType = RQT151_451
        RadioList(RQT151_BC).ModelInfo = RQT151_BC_MODEL
        RadioList(RQT151_BC).Band = 0
        RadioList(RQT151_BC).MaxChan = 4
        RadioList(RQT151_BC).ProcType = &H3
        RadioList(RQT151_BC).Compand = 1
        RadioList(RQT151_BC).MemMapId = RQTV3201
        RadioList(RQT151_BC).FamilyType = &H20
        RadioList(RQT151_BC).NFreqTable = 2
        RadioList(RQT151_BC).EepromBytes = &H400
        RadioList(RQT151_BC).DTMF_Enc = True
        RadioList(RQT151_BC).TwoTone_Enc = False
        RadioList(RQT151_BC).HiPWR = False
        RadioList(RQT151_BC).POS = False

        RadioList(RQA151_BC).DefNamePref = RQA151_BC_FNAM
        RadioList(RQA151_BC).ModelDescription = RQA151_BC_STR
        RadioList(RQA151_BC).Name = RQA151_BC_NAM
        RadioList(RQA151_BC).fwrev = RQA151_BC_FWREV
        RadioList(RQA151_BC).ID_Num = RQA151_I
        RadioList(RQA151_BC).RadioType = RQT151_451
        RadioList(RQA151_BC).ModelInfo = RQA151_BC_MODEL
        RadioList(RQA151_BC).Band = 0
        RadioList(RQA151_BC).MaxChan = 1
        RadioList(RQA151_BC).ProcType = &H3
        RadioList(RQA151_BC).Compand = 1
        RadioList(RQA151_BC).MemMapId = RQTV3201
        RadioList(RQA151_BC).FamilyType = &H20
        RadioList(RQA151_BC).NFreqTable = 2
        RadioList(RQA151_BC).EepromBytes = &H400
        RadioList(RQA151_BC).DTMF_Enc = True
        RadioList(RQA151_BC).TwoTone_Enc = False
        RadioList(RQA151_BC).HiPWR = False
        RadioList(RQA151_BC).POS = False


        ' RQT151_RCVR differs from RQT151 only in its strings, ID_Num 24 and ModelInfo 8.
        ' NFreqTable stays at 19 and POS stays False.
        RadioList(RQT151_RCVR).DefNamePref = RQT151_RCVR_FNAM
        RadioList(RQT151_RCVR).ModelDescription = RQT151_RCVR_STR
        RadioList(RQT151_RCVR).Name = RQT151_RCVR_NAM
        RadioList(RQT151_RCVR).fwrev = RQT151_RCVR_FWREV
        RadioList(RQT151_RCVR).ID_Num = RQT151_RCVR_I
        RadioList(RQT151_RCVR).RadioType = RQT151_451
        RadioList(RQT151_RCVR).ModelInfo = RQT151_RCVR_MODEL
        RadioList(RQT151_RCVR).Band = 0
        RadioList(RQT151_RCVR).MaxChan = 4
        RadioList(RQT151_RCVR).ProcType = &H3
        RadioList(RQT151_RCVR).Compand = 1
        RadioList(RQT151_RCVR).MemMapId = RQTV3201
        RadioList(RQT151_RCVR).FamilyType = &H20
        RadioList(RQT151_RCVR).NFreqTable = &H13
        RadioList(RQT151_RCVR).EepromBytes = &H400
        RadioList(RQT151_RCVR).DTMF_Enc = True
        RadioList(RQT151_RCVR).TwoTone_Enc = False
        RadioList(RQT151_RCVR).HiPWR = False
        RadioList(RQT151_RCVR).POS = False


        ' The 152 blocks follow the 151 layout, with ModelInfo raised by 4 and HiPWR set True.
        ' Every other field except the strings and ID_Num keeps the 151 value.
        RadioList(RQT152).DefNamePref = RQT152_FNAM
        RadioList(RQT152).ModelDescription = RQT152_STR
        RadioList(RQT152).Name = RQT152_NAM
        RadioList(RQT152).fwrev = RQT152_FWREV
        RadioList(RQT152).ID_Num = RQT152_I
        RadioList(RQT152).RadioType = RQT151_451
        RadioList(RQT152).ModelInfo = RQT152_MODEL
        RadioList(RQT152).Band = 0
        RadioList(RQT152).MaxChan = 4
        RadioList(RQT152).ProcType = &H3
        RadioList(RQT152).Compand = 1
        RadioList(RQT152).MemMapId = RQTV3201
        RadioList(RQT152).FamilyType = &H20
        RadioList(RQT152).NFreqTable = &H13
        RadioList(RQT152).EepromBytes = &H400
        RadioList(RQT152).DTMF_Enc = True
        RadioList(RQT152).TwoTone_Enc = False
        RadioList(RQT152).HiPWR = True
        RadioList(RQT152).POS = False


        RadioList(RQA152).DefNamePref = RQA152_FNAM
        RadioList(RQA152).ModelDescription = RQA152_STR
        RadioList(RQA152).Name = RQA152_NAM
        RadioList(RQA152).fwrev = RQA152_FWREV
        RadioList(RQA152).ID_Num = RQA152_I
        RadioList(RQA152).RadioType = RQT151_451
        RadioList(RQA152).ModelInfo = RQA152_MODEL
        RadioList(RQA152).Band = 0
        RadioList(RQA152).MaxChan = 1
        RadioList(RQA152).ProcType = &H3
        RadioList(RQA152).Compand = 1
        RadioList(RQA152).MemMapId = RQTV3201
        RadioList(RQA152).FamilyType = &H20
        RadioList(RQA152).NFreqTable = &H13
        RadioList(RQA152).EepromBytes = &H400
        RadioList(RQA152).DTMF_Enc = True
        RadioList(RQA152).TwoTone_Enc = False
        RadioList(RQA152).HiPWR = True
        RadioList(RQA152).POS = False
        RadioList(RQA152).POS = False


        RadioList(RQT152_PS).DefNamePref = RQT152_PS_FNAM
        RadioList(RQT152_PS).ModelDescription = RQT152_PS_STR
        RadioList(RQT152_PS).Name = RQT152_PS_NAM
        RadioList(RQT152_PS).fwrev = RQT152_PS_FWREV
        RadioList(RQT152_PS).ID_Num = RQT152_PS_I
        RadioList(RQT152_PS).RadioType = RQT151_451
        RadioList(RQT152_PS).ModelInfo = RQT152_PS_MODEL
        RadioList(RQT152_PS).Band = 0
        RadioList(RQT152_PS).MaxChan = 4
        RadioList(RQT152_PS).ProcType = &H3
        RadioList(RQT152_PS).Compand = 1
        RadioList(RQT152_PS).MemMapId = RQTV3201
        RadioList(RQT152_PS).FamilyType = &H20
        RadioList(RQT152_PS).NFreqTable = &H13
        RadioList(RQT152_PS).EepromBytes = &H400
        RadioList(RQT152_PS).DTMF_Enc = True
        RadioList(RQT152_PS).TwoTone_Enc = False
        RadioList(RQT152_PS).HiPWR = True
        RadioList(RQT152_PS).POS = True


        ' MURS Versions
        RadioList(RQT152_M).DefNamePref = RQT152_M_FNAM
        RadioList(RQT152_M).ModelDescription = RQT152_M_STR
        RadioList(RQT152_M).Name = RQT152_M_NAM
        RadioList(RQT152_M).fwrev = RQT152_M_FWREV
        ' ID_Num is written as the literal &H10 (16), the same value as RQT152_I. This MURS entry
        ' therefore shares ID_Num with RQT152 instead of using RQT152_M_I (18).
        RadioList(RQT152_M).ID_Num = &H10
        RadioList(RQT152_M).RadioType = RQT151_451
        RadioList(RQT152_M).ModelInfo = RQT152_M_MODEL
        RadioList(RQT152_M).Band = 0
        RadioList(RQT152_M).MaxChan = 4
        RadioList(RQT152_M).ProcType = &H3
        RadioList(RQT152_M).Compand = 1
        RadioList(RQT152_M).MemMapId = RQTV3201
        RadioList(RQT152_M).FamilyType = &H20
        RadioList(RQT152_M).NFreqTable = 7
        RadioList(RQT152_M).EepromBytes = &H400
        RadioList(RQT152_M).DTMF_Enc = True
        RadioList(RQT152_M).TwoTone_Enc = False
        RadioList(RQT152_M).HiPWR = True
        RadioList(RQT152_M).POS = False

        RadioList(RQA152M).DefNamePref = RQA152M_FNAM
        RadioList(RQA152M).ModelDescription = RQA152M_STR
        RadioList(RQA152M).Name = RQA152M_NAM
        RadioList(RQA152M).fwrev = RQA152M_FWREV
        ' &H11 is 17, the value of RQA152_I, while this entry's own slot is 19.
        RadioList(RQA152M).ID_Num = &H11
        RadioList(RQA152M).RadioType = RQT151_451
        RadioList(RQA152M).ModelInfo = RQA152M_MODEL
        RadioList(RQA152M).Band = 0
        RadioList(RQA152M).MaxChan = 1
        RadioList(RQA152M).ProcType = &H3
        RadioList(RQA152M).Compand = 1
        RadioList(RQA152M).MemMapId = RQTV3201
        RadioList(RQA152M).FamilyType = &H20
        RadioList(RQA152M).NFreqTable = 7
        RadioList(RQA152M).EepromBytes = &H400
        RadioList(RQA152M).DTMF_Enc = True
        RadioList(RQA152M).TwoTone_Enc = False
        RadioList(RQA152M).HiPWR = True
        RadioList(RQA152M).POS = False


        RadioList(RQT152_M_PS).DefNamePref = RQT152_M_PS_FNAM
        RadioList(RQT152_M_PS).ModelDescription = RQT152_M_PS_STR
        RadioList(RQT152_M_PS).Name = RQT152_M_PS_NAM
        RadioList(RQT152_M_PS).fwrev = RQT152_M_PS_FWREV
        RadioList(RQT152_M_PS).ID_Num = RQT152_M_PS_I
        RadioList(RQT152_M_PS).RadioType = RQT151_451
        RadioList(RQT152_M_PS).ModelInfo = RQT152_M_PS_MODEL
        RadioList(RQT152_M_PS).Band = 0
        RadioList(RQT152_M_PS).MaxChan = 4
        RadioList(RQT152_M_PS).ProcType = &H3
        RadioList(RQT152_M_PS).Compand = 1
        RadioList(RQT152_M_PS).MemMapId = RQTV3201
        RadioList(RQT152_M_PS).FamilyType = &H20
        RadioList(RQT152_M_PS).NFreqTable = 7
        RadioList(RQT152_M_PS).EepromBytes = &H400
        RadioList(RQT152_M_PS).DTMF_Enc = True
        RadioList(RQT152_M_PS).TwoTone_Enc = False
        RadioList(RQT152_M_PS).HiPWR = True
        RadioList(RQT152_M_PS).POS = True

        ' Canada Models
        RadioList(RQT152_CA).DefNamePref = RQT152_CA_FNAM
        RadioList(RQT152_CA).ModelDescription = RQT152_CA_STR
        RadioList(RQT152_CA).Name = RQT152_CA_NAM
        RadioList(RQT152_CA).fwrev = RQT152_CA_FWREV
        ' The slot constant RQT152 (16) serves as the ID_Num here. RQT152_I has the same value, so
        ' the stored number is the same either way.
        RadioList(RQT152_CA).ID_Num = RQT152
        RadioList(RQT152_CA).RadioType = RQT151_451
        RadioList(RQT152_CA).ModelInfo = RQT152_CA_MODEL
        RadioList(RQT152_CA).Band = 0
        RadioList(RQT152_CA).MaxChan = 4
        RadioList(RQT152_CA).ProcType = &H3
        RadioList(RQT152_CA).Compand = 1
        RadioList(RQT152_CA).MemMapId = RQTV3201
        RadioList(RQT152_CA).FamilyType = &H20
        RadioList(RQT152_CA).NFreqTable = 2
        RadioList(RQT152_CA).EepromBytes = &H400
        RadioList(RQT152_CA).DTMF_Enc = True
        RadioList(RQT152_CA).TwoTone_Enc = False
        RadioList(RQT152_CA).HiPWR = True
        RadioList(RQT152_CA).POS = False

        RadioList(RQA152_CA).DefNamePref = RQA152_CA_FNAM
        RadioList(RQA152_CA).ModelDescription = RQA152_CA_STR
        RadioList(RQA152_CA).Name = RQA152_CA_NAM
        ' RQA152_FWREV and RQA152_CA_FWREV are both 32.01, so this entry stores the same version
        ' whichever constant is named.
        RadioList(RQA152_CA).fwrev = RQA152_FWREV
        RadioList(RQA152_CA).ID_Num = RQA152
        RadioList(RQA152_CA).RadioType = RQT151_451
        RadioList(RQA152_CA).ModelInfo = RQA152_CA_MODEL
        RadioList(RQA152_CA).Band = 0
        RadioList(RQA152_CA).MaxChan = 1
        RadioList(RQA152_CA).ProcType = &H3
        RadioList(RQA152_CA).Compand = 1
        RadioList(RQA152_CA).MemMapId = RQTV3201
        RadioList(RQA152_CA).FamilyType = &H20
        RadioList(RQA152_CA).NFreqTable = 2
        RadioList(RQA152_CA).EepromBytes = &H400
        RadioList(RQA152_CA).DTMF_Enc = True
        RadioList(RQA152_CA).TwoTone_Enc = False
        RadioList(RQA152_CA).HiPWR = True
        RadioList(RQA152_CA).POS = False


        'BC Models
        RadioList(RQT152_BC).DefNamePref = RQT152_BC_FNAM
        RadioList(RQT152_BC).ModelDescription = RQT152_BC_STR
        RadioList(RQT152_BC).Name = RQT152_BC_NAM
        RadioList(RQT152_BC).fwrev = RQT152_BC_FWREV
        RadioList(RQT152_BC).ID_Num = RQT152
        RadioList(RQT152_BC).RadioType = RQT151_451
        RadioList(RQT152_BC).ModelInfo = RQT152_BC_MODEL
        RadioList(RQT152_BC).Band = 0
        RadioList(RQT152_BC).MaxChan = 4
        RadioList(RQT152_BC).ProcType = &H3
        RadioList(RQT152_BC).Compand = 1
        RadioList(RQT152_BC).MemMapId = RQTV3201
        RadioList(RQT152_BC).FamilyType = &H20
        RadioList(RQT152_BC).NFreqTable = 2
        RadioList(RQT152_BC).EepromBytes = &H400
        RadioList(RQT152_BC).DTMF_Enc = True
        RadioList(RQT152_BC).TwoTone_Enc = False
        RadioList(RQT152_BC).HiPWR = True
        RadioList(RQT152_BC).POS = False

        RadioList(RQA152_BC).DefNamePref = RQA152_BC_FNAM
        RadioList(RQA152_BC).ModelDescription = RQA152_BC_STR
        RadioList(RQA152_BC).Name = RQA152_BC_NAM
        RadioList(RQA152_BC).fwrev = RQA152_BC_FWREV
        RadioList(RQA152_BC).ID_Num = RQA152
        RadioList(RQA152_BC).RadioType = RQT151_451
        RadioList(RQA152_BC).ModelInfo = RQA152_BC_MODEL
        RadioList(RQA152_BC).Band = 0
        RadioList(RQA152_BC).MaxChan = 1
        RadioList(RQA152_BC).ProcType = &H3
        RadioList(RQA152_BC).Compand = 1
        RadioList(RQA152_BC).MemMapId = RQTV3201
        RadioList(RQA152_BC).FamilyType = &H20
        RadioList(RQA152_BC).NFreqTable = 2
        RadioList(RQA152_BC).EepromBytes = &H400
        RadioList(RQA152_BC).DTMF_Enc = True
        RadioList(RQA152_BC).TwoTone_Enc = False
        RadioList(RQA152_BC).HiPWR = True
        RadioList(RQA152_BC).POS = False
        ' Keyfob Recvr Models
        RadioList(RQT152_RCVR).DefNamePref = RQT152_RCVR_FNAM
        RadioList(RQT152_RCVR).ModelDescription = RQT152_RCVR_STR
        RadioList(RQT152_RCVR).Name = RQT152_RCVR_NAM
        RadioList(RQT152_RCVR).fwrev = RQT152_RCVR_FWREV
        RadioList(RQT152_RCVR).ID_Num = RQT152_RCVR_I
        RadioList(RQT152_RCVR).RadioType = RQT151_451
        RadioList(RQT152_RCVR).ModelInfo = RQT152_RCVR_MODEL
        RadioList(RQT152_RCVR).Band = 0
        RadioList(RQT152_RCVR).MaxChan = 4
        RadioList(RQT152_RCVR).ProcType = &H3
        RadioList(RQT152_RCVR).Compand = 1
        RadioList(RQT152_RCVR).MemMapId = RQTV3201
        RadioList(RQT152_RCVR).FamilyType = &H20
        RadioList(RQT152_RCVR).NFreqTable = &H13
        RadioList(RQT152_RCVR).EepromBytes = &H400
        RadioList(RQT152_RCVR).DTMF_Enc = True
        RadioList(RQT152_RCVR).TwoTone_Enc = False
        RadioList(RQT152_RCVR).HiPWR = True
        RadioList(RQT152_RCVR).POS = False

        ' MURS Models Keyfob Recvr Models
        RadioList(RQT151_M_RCVR).DefNamePref = RQT151_M_RCVR_FNAM
        RadioList(RQT151_M_RCVR).ModelDescription = RQT151_M_RCVR_STR
        RadioList(RQT151_M_RCVR).Name = RQT151_M_RCVR_NAM
        RadioList(RQT151_M_RCVR).fwrev = RQT151_M_RCVR_FWREV
        RadioList(RQT151_M_RCVR).ID_Num = RQT151_M_RCVR_I
        RadioList(RQT151_M_RCVR).RadioType = RQT151_451
        RadioList(RQT151_M_RCVR).ModelInfo = RQT151_M_RCVR_MODEL
        RadioList(RQT151_M_RCVR).Band = 0
        RadioList(RQT151_M_RCVR).MaxChan = 4
        RadioList(RQT151_M_RCVR).ProcType = &H3
        RadioList(RQT151_M_RCVR).Compand = 1
        RadioList(RQT151_M_RCVR).MemMapId = RQTV3201
        RadioList(RQT151_M_RCVR).FamilyType = &H20
        RadioList(RQT151_M_RCVR).NFreqTable = 7
        RadioList(RQT151_M_RCVR).EepromBytes = &H400
        RadioList(RQT151_M_RCVR).DTMF_Enc = True
        RadioList(RQT151_M_RCVR).TwoTone_Enc = False
        RadioList(RQT151_M_RCVR).HiPWR = False
        RadioList(RQT151_M_RCVR).POS = False

        ' MURS Models Keyfob Recvr Models
        RadioList(RQT152_M_RCVR).DefNamePref = RQT152_M_RCVR_FNAM
        RadioList(RQT152_M_RCVR).ModelDescription = RQT152_M_RCVR_STR
        RadioList(RQT152_M_RCVR).Name = RQT152_M_RCVR_NAM
        RadioList(RQT152_M_RCVR).fwrev = RQT152_M_RCVR_FWREV
        RadioList(RQT152_M_RCVR).ID_Num = RQT152_M_RCVR_I
        RadioList(RQT152_M_RCVR).RadioType = RQT151_451
        RadioList(RQT152_M_RCVR).ModelInfo = RQT152_M_RCVR_MODEL
        RadioList(RQT152_M_RCVR).Band = 0
        RadioList(RQT152_M_RCVR).MaxChan = 4
        RadioList(RQT152_M_RCVR).ProcType = &H3
        RadioList(RQT152_M_RCVR).Compand = 1
        RadioList(RQT152_M_RCVR).MemMapId = RQTV3201
        RadioList(RQT152_M_RCVR).FamilyType = &H20
        RadioList(RQT152_M_RCVR).NFreqTable = 7
        RadioList(RQT152_M_RCVR).EepromBytes = &H400
        RadioList(RQT152_M_RCVR).DTMF_Enc = True
        RadioList(RQT152_M_RCVR).TwoTone_Enc = False
        RadioList(RQT152_M_RCVR).HiPWR = True
        RadioList(RQT152_M_RCVR).POS = False

        ' The UHF blocks set Band to 1, use 77 where the VHF entries use 19, and give ModelInfo
        ' one more than the matching VHF entry. The other fields follow the VHF layout.
        RadioList(RQT451).DefNamePref = RQT451_FNAM
        RadioList(RQT451).ModelDescription = RQT451_STR
        RadioList(RQT451).Name = RQT451_NAM
        RadioList(RQT451).fwrev = RQT451_FWREV
        RadioList(RQT451).ID_Num = RQT451_I
        RadioList(RQT451).RadioType = RQT151_451
        RadioList(RQT451).ModelInfo = RQT451_MODEL
        RadioList(RQT451).Band = 1
        RadioList(RQT451).MaxChan = 4
        RadioList(RQT451).ProcType = &H3
        RadioList(RQT451).Compand = 1
        RadioList(RQT451).MemMapId = RQTV3201
        RadioList(RQT451).FamilyType = &H20
        ' 77 and &H4D are the same number, so RQT451 and RQA451 store identical NFreqTable values
        ' despite the different spelling.
        RadioList(RQT451).NFreqTable = 77
        RadioList(RQT451).EepromBytes = &H400
        RadioList(RQT451).DTMF_Enc = True
        RadioList(RQT451).TwoTone_Enc = False
        RadioList(RQT451).HiPWR = False
        RadioList(RQT451).POS = False


        RadioList(RQA451).DefNamePref = RQA451_FNAM
        RadioList(RQA451).ModelDescription = RQA451_STR
        RadioList(RQA451).Name = RQA451_NAM
        RadioList(RQA451).fwrev = RQA451_FWREV
        RadioList(RQA451).ID_Num = RQA451_I
        RadioList(RQA451).RadioType = RQT151_451
        RadioList(RQA451).ModelInfo = RQA451_MODEL
        RadioList(RQA451).Band = 1
        RadioList(RQA451).MaxChan = 1
        RadioList(RQA451).ProcType = &H3
        RadioList(RQA451).Compand = 1
        RadioList(RQA451).MemMapId = RQTV3201
        RadioList(RQA451).FamilyType = &H20
        RadioList(RQA451).NFreqTable = &H4D
        RadioList(RQA451).EepromBytes = &H400
        RadioList(RQA451).DTMF_Enc = True
        RadioList(RQA451).TwoTone_Enc = False
        RadioList(RQA451).HiPWR = False
        RadioList(RQA451).POS = False

        RadioList(RQT451_PS).DefNamePref = RQT451_PS_FNAM
        RadioList(RQT451_PS).ModelDescription = RQT451_PS_STR
        RadioList(RQT451_PS).Name = RQT451_PS_NAM
        RadioList(RQT451_PS).fwrev = RQT451_PS_FWREV
        RadioList(RQT451_PS).ID_Num = RQT451_PS_I
        RadioList(RQT451_PS).RadioType = RQT151_451
        RadioList(RQT451_PS).ModelInfo = RQT451_PS_MODEL
        RadioList(RQT451_PS).Band = 1
        RadioList(RQT451_PS).MaxChan = 4
        RadioList(RQT451_PS).ProcType = &H3
        RadioList(RQT451_PS).Compand = 1
        RadioList(RQT451_PS).MemMapId = RQTV3201
        RadioList(RQT451_PS).FamilyType = &H20
        RadioList(RQT451_PS).NFreqTable = &H4D
        RadioList(RQT451_PS).EepromBytes = &H400
        RadioList(RQT451_PS).DTMF_Enc = True
        RadioList(RQT451_PS).TwoTone_Enc = False
        RadioList(RQT451_PS).HiPWR = False
        RadioList(RQT451_PS).POS = True

        ' Canada Models
        RadioList(RQT451_CA).DefNamePref = RQT451_CA_FNAM
        RadioList(RQT451_CA).ModelDescription = RQT451_CA_STR
        RadioList(RQT451_CA).Name = RQT451_CA_NAM
        RadioList(RQT451_CA).fwrev = RQT451_CA_FWREV
        ' Unlike the 151 and 152 Canada entries, the 451 and 452 Canada entries use their own _I
        ' values, so ID_Num equals the slot index here (10).
        RadioList(RQT451_CA).ID_Num = RQT451_CA_I
        RadioList(RQT451_CA).RadioType = RQT151_451
        RadioList(RQT451_CA).ModelInfo = RQT451_CA_MODEL
        RadioList(RQT451_CA).Band = 1
        RadioList(RQT451_CA).MaxChan = 4
        RadioList(RQT451_CA).ProcType = &H3
        RadioList(RQT451_CA).Compand = 1
        RadioList(RQT451_CA).MemMapId = RQTV3201
        RadioList(RQT451_CA).FamilyType = &H20
        RadioList(RQT451_CA).NFreqTable = 2
        RadioList(RQT451_CA).EepromBytes = &H400
        RadioList(RQT451_CA).DTMF_Enc = True
        RadioList(RQT451_CA).TwoTone_Enc = False
        RadioList(RQT451_CA).HiPWR = False
        RadioList(RQT451_CA).POS = False

        RadioList(RQA451_CA).DefNamePref = RQA451_CA_FNAM
        RadioList(RQA451_CA).ModelDescription = RQA451_CA_STR
        RadioList(RQA451_CA).Name = RQA451_CA_NAM
        RadioList(RQA451_CA).fwrev = RQA451_CA_FWREV
        RadioList(RQA451_CA).ID_Num = RQA451_CA_I
        RadioList(RQA451_CA).RadioType = RQT151_451
        RadioList(RQA451_CA).ModelInfo = RQA451_CA_MODEL
        RadioList(RQA451_CA).Band = 1
        RadioList(RQA451_CA).MaxChan = 1
        RadioList(RQA451_CA).ProcType = &H3
        RadioList(RQA451_CA).Compand = 1
        RadioList(RQA451_CA).MemMapId = RQTV3201
        RadioList(RQA451_CA).FamilyType = &H20
        RadioList(RQA451_CA).NFreqTable = 2
        RadioList(RQA451_CA).EepromBytes = &H400
        RadioList(RQA451_CA).DTMF_Enc = True
        RadioList(RQA451_CA).TwoTone_Enc = False
        RadioList(RQA451_CA).HiPWR = False
        RadioList(RQA451_CA).POS = False
        ' Keyfob Recvr Models
        RadioList(RQT451_RCVR).DefNamePref = RQT451_RCVR_FNAM
        RadioList(RQT451_RCVR).ModelDescription = RQT451_RCVR_STR
        RadioList(RQT451_RCVR).Name = RQT451_RCVR_NAM
        RadioList(RQT451_RCVR).fwrev = RQT451_RCVR_FWREV
        RadioList(RQT451_RCVR).ID_Num = RQT451_RCVR_I
        RadioList(RQT451_RCVR).RadioType = RQT151_451
        RadioList(RQT451_RCVR).ModelInfo = RQT451_RCVR_MODEL
        RadioList(RQT451_RCVR).Band = 1
        RadioList(RQT451_RCVR).MaxChan = 4
        RadioList(RQT451_RCVR).ProcType = &H3
        RadioList(RQT451_RCVR).Compand = 1
        RadioList(RQT451_RCVR).MemMapId = RQTV3201
        RadioList(RQT451_RCVR).FamilyType = &H20
        RadioList(RQT451_RCVR).NFreqTable = &H4D
        RadioList(RQT451_RCVR).EepromBytes = &H400
        RadioList(RQT451_RCVR).DTMF_Enc = True
        RadioList(RQT451_RCVR).TwoTone_Enc = False
        RadioList(RQT451_RCVR).HiPWR = False
        RadioList(RQT451_RCVR).POS = False

        ' New 452 Products
        RadioList(RQT452).DefNamePref = RQT452_FNAM
        RadioList(RQT452).ModelDescription = RQT452_STR
        RadioList(RQT452).Name = RQT452_NAM
        RadioList(RQT452).fwrev = RQT452_FWREV
        RadioList(RQT452).ID_Num = RQT452_I
        RadioList(RQT452).RadioType = RQT151_451
        RadioList(RQT452).ModelInfo = RQT452_MODEL
        RadioList(RQT452).Band = 1
        RadioList(RQT452).MaxChan = 4
        RadioList(RQT452).ProcType = &H3
        RadioList(RQT452).Compand = 1
        RadioList(RQT452).MemMapId = RQTV3201
        RadioList(RQT452).FamilyType = &H20
        RadioList(RQT452).NFreqTable = 77
        RadioList(RQT452).EepromBytes = &H400
        RadioList(RQT452).DTMF_Enc = True
        RadioList(RQT452).TwoTone_Enc = False
        RadioList(RQT452).HiPWR = True
        RadioList(RQT452).POS = False

        RadioList(RQA452).DefNamePref = RQA452_FNAM
        RadioList(RQA452).ModelDescription = RQA452_STR
        RadioList(RQA452).Name = RQA452_NAM
        RadioList(RQA452).fwrev = RQA452_FWREV
        RadioList(RQA452).ID_Num = RQA452_I
        RadioList(RQA452).RadioType = RQT151_451
        RadioList(RQA452).ModelInfo = RQA452_MODEL
        RadioList(RQA452).Band = 1
        RadioList(RQA452).MaxChan = 1
        RadioList(RQA452).ProcType = &H3
        RadioList(RQA452).Compand = 1
        RadioList(RQA452).MemMapId = RQTV3201
        RadioList(RQA452).FamilyType = &H20
        RadioList(RQA452).NFreqTable = 77
        RadioList(RQA452).EepromBytes = &H400
        RadioList(RQA452).DTMF_Enc = True
        RadioList(RQA452).TwoTone_Enc = False
        RadioList(RQA452).HiPWR = True
        RadioList(RQA452).POS = False


        RadioList(RQT452_PS).DefNamePref = RQT452_PS_FNAM
        RadioList(RQT452_PS).ModelDescription = RQT452_PS_STR
        RadioList(RQT452_PS).Name = RQT452_PS_NAM
        RadioList(RQT452_PS).fwrev = RQT452_PS_FWREV
        RadioList(RQT452_PS).ID_Num = RQT452_PS_I
        RadioList(RQT452_PS).RadioType = RQT151_451
        RadioList(RQT452_PS).ModelInfo = RQT452_PS_MODEL
        RadioList(RQT452_PS).Band = 1
        RadioList(RQT452_PS).MaxChan = 4
        RadioList(RQT452_PS).ProcType = &H3
        RadioList(RQT452_PS).Compand = 1
        RadioList(RQT452_PS).MemMapId = RQTV3201
        RadioList(RQT452_PS).FamilyType = &H20
        RadioList(RQT452_PS).NFreqTable = 77
        RadioList(RQT452_PS).EepromBytes = &H400
        RadioList(RQT452_PS).DTMF_Enc = True
        RadioList(RQT452_PS).TwoTone_Enc = False
        RadioList(RQT452_PS).HiPWR = True
        RadioList(RQT452_PS).POS = True


        ' Canada Models
        RadioList(RQT452_CA).DefNamePref = RQT452_CA_FNAM
        RadioList(RQT452_CA).ModelDescription = RQT452_CA_STR
        RadioList(RQT452_CA).Name = RQT452_CA_NAM
        RadioList(RQT452_CA).fwrev = RQT452_CA_FWREV
        RadioList(RQT452_CA).ID_Num = RQT452_CA_I
        RadioList(RQT452_CA).RadioType = RQT151_451
        RadioList(RQT452_CA).ModelInfo = RQT452_CA_MODEL
        RadioList(RQT452_CA).Band = 1
        RadioList(RQT452_CA).MaxChan = 4
        RadioList(RQT452_CA).ProcType = &H3
        RadioList(RQT452_CA).Compand = 1
        RadioList(RQT452_CA).MemMapId = RQTV3201
        RadioList(RQT452_CA).FamilyType = &H20
        RadioList(RQT452_CA).NFreqTable = 2           '  Canada Band
        RadioList(RQT452_CA).EepromBytes = &H400
        RadioList(RQT452_CA).DTMF_Enc = True
        RadioList(RQT452_CA).TwoTone_Enc = False
        RadioList(RQT452_CA).HiPWR = True
        RadioList(RQT452_CA).POS = False

        RadioList(RQA452_CA).DefNamePref = RQA452_CA_FNAM
        RadioList(RQA452_CA).ModelDescription = RQA452_CA_STR
        RadioList(RQA452_CA).Name = RQA452_CA_NAM
        RadioList(RQA452_CA).fwrev = RQA452_CA_FWREV
        RadioList(RQA452_CA).ID_Num = RQA452_CA_I
        RadioList(RQA452_CA).RadioType = RQT151_451
        RadioList(RQA452_CA).ModelInfo = RQA452_CA_MODEL
        RadioList(RQA452_CA).Band = 1
        RadioList(RQA452_CA).MaxChan = 1
        RadioList(RQA452_CA).ProcType = &H3
        RadioList(RQA452_CA).Compand = 1
        RadioList(RQA452_CA).MemMapId = RQTV3201
        RadioList(RQA452_CA).FamilyType = &H20
        RadioList(RQA452_CA).NFreqTable = 2          '  Canada Band
        RadioList(RQA452_CA).EepromBytes = &H400
        RadioList(RQA452_CA).DTMF_Enc = True
        RadioList(RQA452_CA).TwoTone_Enc = False
        RadioList(RQA452_CA).HiPWR = True
        RadioList(RQA452_CA).POS = False

        ' Keyfob Recvr Models
        RadioList(RQT452_RCVR).DefNamePref = RQT452_RCVR_FNAM
        RadioList(RQT452_RCVR).ModelDescription = RQT452_RCVR_STR
        RadioList(RQT452_RCVR).Name = RQT452_RCVR_NAM
        RadioList(RQT452_RCVR).fwrev = RQT452_RCVR_FWREV
        RadioList(RQT452_RCVR).ID_Num = RQT452_RCVR_I
        RadioList(RQT452_RCVR).RadioType = RQT151_451
        RadioList(RQT452_RCVR).ModelInfo = RQT452_RCVR_MODEL
        RadioList(RQT452_RCVR).Band = 1
        RadioList(RQT452_RCVR).MaxChan = 4
        RadioList(RQT452_RCVR).ProcType = &H3
        RadioList(RQT452_RCVR).Compand = 1
        RadioList(RQT452_RCVR).MemMapId = RQTV3201
        RadioList(RQT452_RCVR).FamilyType = &H20
        RadioList(RQT452_RCVR).NFreqTable = &H4D
        RadioList(RQT452_RCVR).EepromBytes = &H400
        RadioList(RQT452_RCVR).DTMF_Enc = True
        RadioList(RQT452_RCVR).TwoTone_Enc = False
        RadioList(RQT452_RCVR).HiPWR = True
        RadioList(RQT452_RCVR).POS = False


        ' BroadCast Band Models

        RadioList(RQA151_B).DefNamePref = RQA151_B_FNAM
        ' RQA151_B shares its Name, Band and MaxChan with RQA151 in slot 1. Its fwrev (32.5),
        ' ModelInfo (&H80) and NFreqTable (27) differ, and SearchBy_File_Info can tell the two
        ' apart only by version.
        RadioList(RQA151_B).ModelDescription = RQA151_B_STR
        RadioList(RQA151_B).Name = RQA151_B_NAM
        RadioList(RQA151_B).fwrev = RQA151_B_FWREV
        RadioList(RQA151_B).ID_Num = RQA151_B_I
        RadioList(RQA151_B).RadioType = RQT151_451
        RadioList(RQA151_B).ModelInfo = RQA151_B_MODEL

        RadioList(RQA151_B).Band = 0
        RadioList(RQA151_B).MaxChan = 1
        RadioList(RQA151_B).ProcType = &H3
        RadioList(RQA151_B).Compand = 1
        RadioList(RQA151_B).MemMapId = RQTV3201
        RadioList(RQA151_B).FamilyType = &H20
        RadioList(RQA151_B).NFreqTable = &H1B
        RadioList(RQA151_B).EepromBytes = &H400
        RadioList(RQA151_B).DTMF_Enc = True
        RadioList(RQA151_B).TwoTone_Enc = False
        RadioList(RQA151_B).HiPWR = False
        RadioList(RQA151_B).POS = False

        '  Quick Assist Version 
        RadioList(RQA152_B).DefNamePref = RQA152_B_FNAM
        RadioList(RQA152_B).ModelDescription = RQA152_B_STR
        RadioList(RQA152_B).Name = RQA152_B_NAM
        RadioList(RQA152_B).fwrev = RQA152_B_FWREV
        RadioList(RQA152_B).ID_Num = RQA152_B_I
        RadioList(RQA152_B).RadioType = RQT151_451
        RadioList(RQA152_B).ModelInfo = RQA152_B_MODEL
        RadioList(RQA152_B).Band = 0
        RadioList(RQA152_B).MaxChan = 1
        RadioList(RQA152_B).ProcType = &H3
        RadioList(RQA152_B).Compand = 1
        RadioList(RQA152_B).MemMapId = RQTV3201
        RadioList(RQA152_B).FamilyType = &H20
        RadioList(RQA152_B).NFreqTable = &H1B
        RadioList(RQA152_B).EepromBytes = &H400
        RadioList(RQA152_B).DTMF_Enc = True
        RadioList(RQA152_B).TwoTone_Enc = False
        RadioList(RQA152_B).HiPWR = True
        RadioList(RQA152_B).POS = False

        RadioList(RQA152_B).POS = False


        RadioList(RQA151M_B).DefNamePref = RQA151M_B_FNAM
        RadioList(RQA151M_B).ModelDescription = RQA151M_B_STR
        RadioList(RQA151M_B).Name = RQA151M_B_NAM
        RadioList(RQA151M_B).fwrev = RQA151M_B_FWREV
        RadioList(RQA151M_B).ID_Num = RQA151M_B_I
        RadioList(RQA151M_B).RadioType = RQT151_451
        RadioList(RQA151M_B).ModelInfo = RQA151M_B_MODEL
        RadioList(RQA151M_B).Band = 0
        RadioList(RQA151M_B).MaxChan = 1
        RadioList(RQA151M_B).ProcType = &H3
        RadioList(RQA151M_B).Compand = 1
        RadioList(RQA151M_B).MemMapId = RQTV3201
        RadioList(RQA151M_B).FamilyType = &H20
        ' The MURS broadcast entries keep 7 and the Canada broadcast entries keep 2, the same
        ' values as their 32.01 namesakes. Only the plain broadcast entries change NFreqTable, to
        ' 27 for VHF and 122 for UHF.
        RadioList(RQA151M_B).NFreqTable = 7
        RadioList(RQA151M_B).EepromBytes = &H400
        RadioList(RQA151M_B).DTMF_Enc = True
        RadioList(RQA151M_B).TwoTone_Enc = False
        RadioList(RQA151M_B).HiPWR = False
        RadioList(RQA151M_B).POS = False


        RadioList(RQA152M_B).DefNamePref = RQA152M_B_FNAM
        RadioList(RQA152M_B).ModelDescription = RQA152M_B_STR
        RadioList(RQA152M_B).Name = RQA152M_B_NAM
        RadioList(RQA152M_B).fwrev = RQA152M_B_FWREV
        RadioList(RQA152M_B).ID_Num = RQA152M_B_I
        RadioList(RQA152M_B).RadioType = RQT151_451
        RadioList(RQA152M_B).ModelInfo = RQA152M_B_MODEL
        RadioList(RQA152M_B).Band = 0
        RadioList(RQA152M_B).MaxChan = 1
        RadioList(RQA152M_B).ProcType = &H3
        RadioList(RQA152M_B).Compand = 1
        RadioList(RQA152M_B).MemMapId = RQTV3201
        RadioList(RQA152M_B).FamilyType = &H20
        RadioList(RQA152M_B).NFreqTable = 7
        RadioList(RQA152M_B).EepromBytes = &H400
        RadioList(RQA152M_B).DTMF_Enc = True
        RadioList(RQA152M_B).TwoTone_Enc = False
        RadioList(RQA152M_B).HiPWR = True
        RadioList(RQA152M_B).POS = False


        'Canada Models
        RadioList(RQA151_CA_B).DefNamePref = RQA151_CA_B_FNAM
        RadioList(RQA151_CA_B).ModelDescription = RQA151_CA_B_STR
        RadioList(RQA151_CA_B).Name = RQA151_CA_B_NAM
        RadioList(RQA151_CA_B).fwrev = RQA151_CA_B_FWREV
        RadioList(RQA151_CA_B).ID_Num = RQA151_CA_B_I
        RadioList(RQA151_CA_B).RadioType = RQT151_451
        RadioList(RQA151_CA_B).ModelInfo = RQA151_CA_B_MODEL
        RadioList(RQA151_CA_B).Band = 0
        RadioList(RQA151_CA_B).MaxChan = 1
        RadioList(RQA151_CA_B).ProcType = &H3
        RadioList(RQA151_CA_B).Compand = 1
        RadioList(RQA151_CA_B).MemMapId = RQTV3201
        RadioList(RQA151_CA_B).FamilyType = &H20
        RadioList(RQA151_CA_B).NFreqTable = 2
        RadioList(RQA151_CA_B).EepromBytes = &H400
        RadioList(RQA151_CA_B).DTMF_Enc = True
        RadioList(RQA151_CA_B).TwoTone_Enc = False
        RadioList(RQA151_CA_B).HiPWR = False
        RadioList(RQA151_CA_B).POS = False

        RadioList(RQA152_CA_B).DefNamePref = RQA152_CA_B_FNAM
        RadioList(RQA152_CA_B).ModelDescription = RQA152_CA_B_STR
        RadioList(RQA152_CA_B).Name = RQA152_CA_B_NAM
        RadioList(RQA152_CA_B).fwrev = RQA152_CA_B_FWREV
        RadioList(RQA152_CA_B).ID_Num = RQA152_CA_B_I
        RadioList(RQA152_CA_B).RadioType = RQT151_451
        RadioList(RQA152_CA_B).ModelInfo = RQA152_CA_B_MODEL
        RadioList(RQA152_CA_B).Band = 0
        RadioList(RQA152_CA_B).MaxChan = 1
        RadioList(RQA152_CA_B).ProcType = &H3
        RadioList(RQA152_CA_B).Compand = 1
        RadioList(RQA152_CA_B).MemMapId = RQTV3201
        RadioList(RQA152_CA_B).FamilyType = &H20
        RadioList(RQA152_CA_B).NFreqTable = 2
        RadioList(RQA152_CA_B).EepromBytes = &H400
        RadioList(RQA152_CA_B).DTMF_Enc = True
        RadioList(RQA152_CA_B).TwoTone_Enc = False
        RadioList(RQA152_CA_B).HiPWR = True
        RadioList(RQA152_CA_B).POS = False
        ' UHF Broadcast Band
        RadioList(RQA451_B).DefNamePref = RQA451_B_FNAM
        RadioList(RQA451_B).ModelDescription = RQA451_B_STR
        RadioList(RQA451_B).Name = RQA451_B_NAM
        RadioList(RQA451_B).fwrev = RQA451_B_FWREV
        RadioList(RQA451_B).ID_Num = RQA451_B_I
        RadioList(RQA451_B).RadioType = RQT151_451
        RadioList(RQA451_B).ModelInfo = RQA451_B_MODEL
        RadioList(RQA451_B).Band = 1
        RadioList(RQA451_B).MaxChan = 1
        RadioList(RQA451_B).ProcType = &H3
        RadioList(RQA451_B).Compand = 1
        RadioList(RQA451_B).MemMapId = RQTV3201
        RadioList(RQA451_B).FamilyType = &H20
        RadioList(RQA451_B).NFreqTable = &H7A
        RadioList(RQA451_B).EepromBytes = &H400
        RadioList(RQA451_B).DTMF_Enc = True
        RadioList(RQA451_B).TwoTone_Enc = False
        RadioList(RQA451_B).HiPWR = False
        RadioList(RQA451_B).POS = False

        RadioList(RQA452_B).DefNamePref = RQA452_B_FNAM
        RadioList(RQA452_B).ModelDescription = RQA452_B_STR
        RadioList(RQA452_B).Name = RQA452_B_NAM
        RadioList(RQA452_B).fwrev = RQA452_B_FWREV
        RadioList(RQA452_B).ID_Num = RQA452_B_I
        RadioList(RQA452_B).RadioType = RQT151_451
        RadioList(RQA452_B).ModelInfo = RQA452_B_MODEL
        RadioList(RQA452_B).Band = 1
        RadioList(RQA452_B).MaxChan = 1
        RadioList(RQA452_B).ProcType = &H3
        RadioList(RQA452_B).Compand = 1
        RadioList(RQA452_B).MemMapId = RQTV3201
        RadioList(RQA452_B).FamilyType = &H20
        RadioList(RQA452_B).NFreqTable = &H7A
        RadioList(RQA452_B).EepromBytes = &H400
        RadioList(RQA452_B).DTMF_Enc = True
        RadioList(RQA452_B).TwoTone_Enc = False
        RadioList(RQA452_B).HiPWR = True
        RadioList(RQA452_B).POS = False
        'Canada Models
        RadioList(RQA451_CA_B).DefNamePref = RQA451_CA_B_FNAM
        RadioList(RQA451_CA_B).ModelDescription = RQA451_CA_B_STR
        RadioList(RQA451_CA_B).Name = RQA451_CA_B_NAM
        RadioList(RQA451_CA_B).fwrev = RQA451_CA_B_FWREV
        RadioList(RQA451_CA_B).ID_Num = RQA451_CA_B_I
        RadioList(RQA451_CA_B).RadioType = RQT151_451
        RadioList(RQA451_CA_B).ModelInfo = RQA451_CA_B_MODEL
        RadioList(RQA451_CA_B).Band = 1
        RadioList(RQA451_CA_B).MaxChan = 1
        RadioList(RQA451_CA_B).ProcType = &H3
        RadioList(RQA451_CA_B).Compand = 1
        RadioList(RQA451_CA_B).MemMapId = RQTV3201
        RadioList(RQA451_CA_B).FamilyType = &H20
        RadioList(RQA451_CA_B).NFreqTable = 2
        RadioList(RQA451_CA_B).EepromBytes = &H400
        RadioList(RQA451_CA_B).DTMF_Enc = True
        RadioList(RQA451_CA_B).TwoTone_Enc = False
        RadioList(RQA451_CA_B).HiPWR = False
        RadioList(RQA451_CA_B).POS = False

        RadioList(RQA452_CA_B).DefNamePref = RQA452_CA_B_FNAM
        RadioList(RQA452_CA_B).ModelDescription = RQA452_CA_B_STR
        RadioList(RQA452_CA_B).Name = RQA452_CA_B_NAM
        RadioList(RQA452_CA_B).fwrev = RQA452_CA_B_FWREV
        RadioList(RQA452_CA_B).ID_Num = RQA452_CA_B_I
        RadioList(RQA452_CA_B).RadioType = RQT151_451
        RadioList(RQA452_CA_B).ModelInfo = RQA452_CA_B_MODEL
        RadioList(RQA452_CA_B).Band = 1
        RadioList(RQA452_CA_B).MaxChan = 1
        RadioList(RQA452_CA_B).ProcType = &H3
        RadioList(RQA452_CA_B).Compand = 1
        RadioList(RQA452_CA_B).MemMapId = RQTV3201
        RadioList(RQA452_CA_B).FamilyType = &H20
        RadioList(RQA452_CA_B).NFreqTable = 2
        RadioList(RQA452_CA_B).EepromBytes = &H400
        RadioList(RQA452_CA_B).DTMF_Enc = True
        RadioList(RQA452_CA_B).TwoTone_Enc = False
        RadioList(RQA452_CA_B).HiPWR = True
        RadioList(RQA452_CA_B).POS = False

        ' The GMRS entry has no 32.01 namesake, so SearchBy_File_Info finds only this slot for its
        ' name. A file below 32.5 still matches it, because the pass-over test applies only to
        ' entries below 32.5, and this entry is 32.51.
        RadioList(RQA451_CA_GMRS_B).DefNamePref = RQA451_CA_GMRS_B_FNAM
        RadioList(RQA451_CA_GMRS_B).ModelDescription = RQA451_CA_GMRS_B_STR
        RadioList(RQA451_CA_GMRS_B).Name = RQA451_CA_GMRS_B_NAM
        RadioList(RQA451_CA_GMRS_B).fwrev = RQA451_CA_GMRS_B_FWREV
        RadioList(RQA451_CA_GMRS_B).ID_Num = RQA451_CA_GMRS_B_I
        RadioList(RQA451_CA_GMRS_B).RadioType = RQT151_451
        RadioList(RQA451_CA_GMRS_B).ModelInfo = RQA451_CA_GMRS_B_MODEL
        RadioList(RQA451_CA_GMRS_B).Band = 1
        RadioList(RQA451_CA_GMRS_B).MaxChan = 1
        RadioList(RQA451_CA_GMRS_B).ProcType = &H3
        RadioList(RQA451_CA_GMRS_B).Compand = 1
        RadioList(RQA451_CA_GMRS_B).MemMapId = RQTV3201
        RadioList(RQA451_CA_GMRS_B).FamilyType = &H20
        ' GMRS and ETSI both store &H16 (22), a value no other entry uses.
        RadioList(RQA451_CA_GMRS_B).NFreqTable = &H16
        RadioList(RQA451_CA_GMRS_B).EepromBytes = &H400
        RadioList(RQA451_CA_GMRS_B).DTMF_Enc = True
        RadioList(RQA451_CA_GMRS_B).TwoTone_Enc = False
        RadioList(RQA451_CA_GMRS_B).HiPWR = True
        RadioList(RQA451_CA_GMRS_B).POS = False
        ' Added 4/13/16 v 2.0.6.0
        RadioList(RQA451_ETSI).DefNamePref = RQA451_ETSI_FNAM
        ' Like the GMRS entry, the ETSI entry has a unique Name and a unique ModelInfo, so either
        ' search can settle on slot 46 for this model at any version.
        RadioList(RQA451_ETSI).ModelDescription = RQA451_ETSI_STR
        RadioList(RQA451_ETSI).Name = RQA451_ETSI_NAM
        RadioList(RQA451_ETSI).fwrev = RQA451_ETSI_FWREV
        RadioList(RQA451_ETSI).ID_Num = RQA451_ETSI_I
        RadioList(RQA451_ETSI).RadioType = RQT151_451
        RadioList(RQA451_ETSI).ModelInfo = RQA451_ETSI_MODEL
        RadioList(RQA451_ETSI).Band = 1
        RadioList(RQA451_ETSI).MaxChan = 1
        RadioList(RQA451_ETSI).ProcType = &H3
        RadioList(RQA451_ETSI).Compand = 1
        RadioList(RQA451_ETSI).MemMapId = RQTV3201
        RadioList(RQA451_ETSI).FamilyType = &H20
        RadioList(RQA451_ETSI).NFreqTable = &H16
        RadioList(RQA451_ETSI).EepromBytes = &H400
        RadioList(RQA451_ETSI).DTMF_Enc = True
        RadioList(RQA451_ETSI).TwoTone_Enc = False
        RadioList(RQA451_ETSI).HiPWR = True
        RadioList(RQA451_ETSI).POS = False



    End Sub

    ' Finds the radio list entry with the same radio type and model info
    '  whose version number is closest to the radio version number
    Public Function SearchBy_Radio_Info(ByVal fwrev As Single, ByVal RadioType As Byte, ByVal ModelInfo As Integer) As Boolean
        ' A match needs both RadioType and ModelInfo to be equal; the version only chooses among
        ' entries that share that pair. LoadRadioList must have run first, otherwise every slot
        ' holds zeros and no real radio matches. The chosen index goes into the module-level
        ' SearchResult, not the return value. The fwrev and RadioType parameters hide the
        ' module-level variables of the same names, so this function reads only what is passed and
        ' leaves those globals unchanged.
        Dim ListIndex As Integer = 0
        ' revdiff holds the chosen entry's version minus the radio's. It starts at 0 but is read
        ' only after the first accepted entry sets it.
        Dim revdiff As Single
        ' TmpDiff holds the same difference for the entry being tested, so it can be compared with
        ' revdiff to decide whether that entry replaces the current choice.
        Dim TmpDiff As Single
        ' FirstFlag is 0 until an entry is accepted. It both selects which branch tests the next
        ' slot and decides the return value.
        Dim FirstFlag As Integer
        ' RadioListSize is the highest index, not a count, so this inclusive loop visits all 48
        ' slots, 0 to 47. Slot 47 holds the RQT-452-PS entry.
        For ListIndex = 0 To RadioListSize
            ' Each slot is tested in this branch until one is accepted; after that, every later
            ' slot goes to the Else branch. And, unlike AndAlso, evaluates both comparisons, which
            ' is harmless because neither has side effects.
            If FirstFlag = 0 Then    'Search for smallest positive difference in version number, 
                '      if no differences are positive look for the smallest negative difference
                If RadioList(ListIndex).RadioType = RadioType And RadioList(ListIndex).ModelInfo = ModelInfo Then
                    ' The test is >=, so a radio reporting exactly 32.5 also passes over the 32.01
                    ' entries. Such an entry cannot become the first match. For example, a radio
                    ' at 32.5 reporting model info 2 finds only slot 1, at 32.01, which is passed
                    ' over, so the search fails.
                    If fwrev >= 32.5 And RadioList(ListIndex).fwrev < 32.5 Then
                        '  skip these file b type files when version > 32.5 
                    Else
                        ' revdiff is the catalogue version minus the radio version, so a positive
                        ' value means the entry is newer than the radio. Example: an entry at 32.5
                        ' against a radio at 32.01 gives about +0.49, and an entry at 32.01
                        ' against a radio at 32.51 gives about -0.5.
                        revdiff = RadioList(ListIndex).fwrev - fwrev
                        ' Setting FirstFlag sends every later slot to the Else branch, where the
                        ' 32.5 pass-over test is not applied. A radio below 32.5 is never passed
                        ' over: one at 32.01 reporting &H80 matches slot 35 (32.5) with revdiff
                        ' about +0.49, and the call returns True.
                        FirstFlag = 1
                        SearchResult = ListIndex
                    End If
                End If
            Else
                ' Entries with the same type, model info and version never displace an earlier
                ' match, so such duplicates resolve to the lower index.
                If RadioList(ListIndex).RadioType = RadioType And RadioList(ListIndex).ModelInfo = ModelInfo Then
                    ' After the first match, FirstFlag counts further matching entries; the end of
                    ' the function tests only whether it is nonzero.
                    FirstFlag = FirstFlag + 1
                    ' In the catalogue LoadRadioList builds, no two slots share ModelInfo. This
                    ' branch is therefore reached only once a slot is added that repeats an
                    ' existing model info.
                    TmpDiff = RadioList(ListIndex).fwrev - fwrev
                    If revdiff >= 0 Then
                        If TmpDiff >= 0 Then
                            ' While the best match is at or above the radio version, a later entry
                            ' that is also at or above replaces it only when strictly closer.
                            If TmpDiff < revdiff Then
                                SearchResult = ListIndex
                                revdiff = TmpDiff
                            End If
                        Else
                            SearchResult = ListIndex
                            revdiff = TmpDiff
                        End If
                    Else
                        If TmpDiff >= 0 Then

                        Else
                            If TmpDiff < TmpDiff Then
                                SearchResult = ListIndex
                                revdiff = TmpDiff
                            End If

                        End If
                    End If

                End If
            End If
        Next

        ' True means at least one entry was accepted and SearchResult holds its index. On False,
        ' SearchResult keeps whatever an earlier call stored, so callers must check the result
        ' before using that index.
        If FirstFlag <> 0 Then Return True
        ' The modal critical box is raised here, inside the search, so the call blocks until the
        ' user dismisses it.
        MsgBox("This radio's ID is not found in list of supported Radios", MsgBoxStyle.Critical, "Radio ID Not Found!")
        Return False
    End Function

    ' Finds radio file with a version number less than the radio version number
    '  with same radio name and type
    Public Function SearchBy_File_Info(ByVal fwrev As Single, ByVal RadioType As Byte, ByVal Name As String)

        ' There is no As clause, so the function returns an Object holding a Boolean. It matches
        ' on the catalogue Name plus RadioType. Several slots share a name, such as slot 1 and
        ' slot 35, both "RQA-151", and only the version tells those apart. The fwrev and RadioType
        ' parameters hide the module-level variables of the same names.
        Dim ListIndex As Integer = 0
        ' As in SearchBy_Radio_Info, revdiff is the chosen entry's version minus the file's. It is
        ' read only after the first accepted entry sets it.
        Dim revdiff As Single
        Dim TmpDiff As Single
        Dim FirstFlag As Integer
        ' Locals already start at 0 on each call; this line only makes that explicit.
        FirstFlag = 0
        ' Like the other search, this visits slots 0 to 47 inclusive. For each of the ten names
        ' shared by a 32.01 slot and a 32.5 slot, the loop reaches the 32.01 slot first, since it
        ' has the lower index.
        For ListIndex = 0 To RadioListSize
            If FirstFlag = 0 Then    'Search for smallest positive difference in version number, 
                '      if no differences are positive look for the smallest negatite difference

                If RTrim(RadioList(ListIndex).Name) = Name And RadioList(ListIndex).RadioType = RadioType Then
                    ' Example with Name "RQA-151": a file at 32.5 passes over slot 1 (32.01),
                    ' matches slot 35 (32.5) with revdiff 0, and stores index 35. A file at 32.01
                    ' matches slot 1 first with revdiff 0, and slot 35, at about +0.49, does not
                    ' replace it.
                    If fwrev >= 32.5 And RadioList(ListIndex).fwrev < 32.5 Then
                        '  skip these file b type files when version > 32.5 
                    Else
                        ' For example, with Name "RQA-451-CANADA", a file at 32.6 passes over slot
                        ' 11 (32.01), then accepts slot 43 (32.5) with revdiff about -0.1, and
                        ' SearchResult becomes 43.
                        revdiff = RadioList(ListIndex).fwrev - fwrev
                        ' Once FirstFlag is set, later slots go to the Else branch, where the
                        ' pass-over test is not applied again.
                        FirstFlag = 1
                        SearchResult = ListIndex
                    End If
                End If
            Else
                If RTrim(RadioList(ListIndex).Name) = Name And RadioList(ListIndex).RadioType = RadioType Then
                    ' From here on, FirstFlag counts the first match plus each later matching
                    ' slot. The end of the function only checks whether it is nonzero.
                    FirstFlag = FirstFlag + 1
                    ' As in SearchBy_Radio_Info, a positive value means the catalogue entry is
                    ' newer than the file.
                    TmpDiff = RadioList(ListIndex).fwrev - fwrev
                    If revdiff >= 0 Then
                        If TmpDiff >= 0 Then
                            ' A later entry at or above the file version replaces an at-or-above
                            ' best match only when strictly closer, so equal versions keep the
                            ' lower index.
                            If TmpDiff < revdiff Then
                                SearchResult = ListIndex
                                revdiff = TmpDiff
                            End If
                        Else
                            SearchResult = ListIndex
                            revdiff = TmpDiff
                        End If
                    Else
                        If TmpDiff >= 0 Then

                        Else
                            If TmpDiff < TmpDiff Then
                                SearchResult = ListIndex
                                revdiff = TmpDiff
                            End If

                        End If
                    End If

                End If
            End If
        Next

        ' On False, SearchResult keeps its earlier value, and the message box blocks until the
        ' user dismisses it.
        If FirstFlag <> 0 Then Return True
        MsgBox("File Information not found in list of supported Radios", MsgBoxStyle.Critical, "Radio Not Supported!")

        ' Because this function and AppPath have no As clause, the file compiles only with Option
        ' Strict Off. That setting also lets a caller use the returned Object directly in an If
        ' test.
        Return False
    End Function
End Module
