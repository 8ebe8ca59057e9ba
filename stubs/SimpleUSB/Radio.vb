' Stand-in for the radio behind the USB cable: one emulated radio per process, answering the 8-byte
' commands the program sends from its firmware version, model byte, 1024-byte memory and pots, with
' a bootloader that takes new flash. OBVORIA_RADIO names its data file (default radio_standard.txt
' beside this assembly); OBVORIA_RADIO_LOG, when set, names a file that gets each command in hex.
Imports System.IO

Namespace SimpleUSB

    ''' <summary>
    ''' Emulates a radio in-process: the constructor reads version, model and the 1024-byte memory
    ''' as hex words from a data file, dropping text after '#' and before ':', and fills flash with
    ''' &amp;HFF. Receive logs each command, then passes it to Application or, once command &amp;H4
    ''' has set BootMode, to Boot. The reply is left in the shared Reply buffer for
    ''' SimpleUSB.ReadBulkEndpoint to copy. Reset posts a disconnect and a connect to the attached
    ''' host, and Boot leaves boot mode after the 74th packet of a page that reaches the end of
    ''' flash.
    ''' </summary>
    Friend Class Radio

        Public Shared ReadOnly Current As New Radio(If(Environment.GetEnvironmentVariable("OBVORIA_RADIO"),
            Path.Combine(Path.GetDirectoryName(GetType(Radio).Assembly.Location), "radio_standard.txt")))

        Public Version(1) As Byte
        Public Model As Byte
        Public Memory(1023) As Byte
        ' Flash from &H8000 to &HEBFF, as the bootloader receives it.
        Public Flash(&H6BFF) As Byte
        Public Reply(7) As Byte
        Public BootMode As Boolean
        Public FeedThrough, Channel, Ptt, Recording, Playing As Byte

        ' Pots &H13 to &H18: voice, tone, low power, frequency, high power, balance.
        Private Pots(5), SavedPots(5) As Byte
        Private PageAddr, PageCount As Integer
        Private Host As SimpleUSB

        Public Sub New(ByVal dataFile As String)
            Dim words As New List(Of Byte)
            For Each line As String In File.ReadAllLines(dataFile)
                line = line.Split("#"c)(0)
                If line.Contains(":") Then line = line.Substring(line.IndexOf(":"c) + 1)
                For Each word As String In line.Split(New Char() {" "c, ControlChars.Tab}, StringSplitOptions.RemoveEmptyEntries)
                    words.Add(Convert.ToByte(word, 16))
                Next
            Next
            Version(0) = words(0) : Version(1) = words(1) : Model = words(2)
            words.CopyTo(3, Memory, 0, Memory.Length)
            For i As Integer = 0 To Flash.Length - 1
                Flash(i) = &HFF
            Next
        End Sub

        Public Sub Attach(ByVal usb As SimpleUSB)
            Host = usb
        End Sub

        Public Sub Detach(ByVal usb As SimpleUSB)
            If Host Is usb Then Host = Nothing
        End Sub

        ''' <summary>Standard firmware (below 32.5) answers "\0BOOTLDR", expanded "\0bootldr".</summary>
        Private ReadOnly Property Expanded As Boolean
            Get
                Return Version(0) > &H32 OrElse (Version(0) = &H32 AndAlso Version(1) >= &H50) OrElse (Version(0) = &H32 AndAlso Version(1) >= 5 AndAlso Version(1) <= 9)
            End Get
        End Property

        Public Sub Receive(ByVal cmd As Byte())
            Dim logFile As String = Environment.GetEnvironmentVariable("OBVORIA_RADIO_LOG")
            If Not String.IsNullOrEmpty(logFile) Then File.AppendAllText(logFile, BitConverter.ToString(cmd).Replace("-", " ") & Environment.NewLine)
            If BootMode Then Boot(cmd) Else Application(cmd)
        End Sub

        Private Sub Application(ByVal cmd As Byte())
            Dim addr As Integer = ((cmd(1) * 16 + cmd(2)) * 16 + cmd(3)) * 16 + cmd(4)
            Array.Clear(Reply, 0, 8)
            Select Case cmd(0)
                Case &H47
                    For i As Integer = 0 To 7
                        Reply(i) = Memory((addr + i) Mod Memory.Length)
                    Next
                Case &H2
                    Memory(addr Mod Memory.Length) = CByte(cmd(5) * 16 + cmd(6))
                    Reply(0) = Memory(addr Mod Memory.Length)
                Case &H3
                    Reply(0) = Memory(addr Mod Memory.Length)
                    Reply(1) = Memory((addr + 1) Mod Memory.Length)
                Case &H6
                    Reply(0) = Version(0) : Reply(1) = Version(1)
                Case &H7
                    Reply(0) = Model
                Case &HFC
                    Reply(0) = &HFF
                Case &H13 To &H18
                    Dim pot As Integer = cmd(0) - &H13
                    If cmd(1) <= &HF Then
                        Pots(pot) = CByte(cmd(1) * 16 + cmd(2))
                    ElseIf cmd(1) = &HEA Then
                        SavedPots(pot) = Pots(pot)
                    ElseIf cmd(1) = &HEB Then
                        Pots(pot) = SavedPots(pot)
                    End If
                    Reply(0) = Pots(pot)
                Case &H98
                    If cmd(1) >= &H13 AndAlso cmd(1) <= &H18 Then Reply(0) = Pots(cmd(1) - &H13)
                Case &H62
                    FeedThrough = cmd(1)
                Case &H77
                    Channel = cmd(1)
                Case &H91
                    Ptt = cmd(1)
                Case &H60
                    Recording = cmd(2)
                    MarkRecorded(cmd(2))
                Case &H61
                    Playing = cmd(2)
                Case &H4
                    BootMode = True
                    Reset()
            End Select
        End Sub

        ''' <summary>Sets the slot's bit in the flags the program reads back at 79 and 154-156.</summary>
        Private Sub MarkRecorded(ByVal slot As Integer)
            Select Case slot
                Case 0 To 7
                    Memory(79) = Memory(79) Or CByte(1 << (6 - 2 * (slot \ 2) + (slot Mod 2)))
                Case 8 To &HA
                    Memory(154) = Memory(154) Or CByte(1 << (slot - 8))
                Case &HB To &H12
                    Memory(155) = Memory(155) Or CByte(1 << (slot - &HB))
                Case &H13 To &H19
                    Memory(156) = Memory(156) Or CByte(1 << (slot - &H13))
            End Select
        End Sub

        ''' <summary>The bootloader: &amp;HFD sets a page, 74 &amp;HFE packets of 7 bytes fill it.</summary>
        Private Sub Boot(ByVal cmd As Byte())
            Select Case cmd(0)
                Case &HFC
                    Reply = If(Expanded, New Byte() {0, &H62, &H6F, &H6F, &H74, &H6C, &H64, &H72},
                                         New Byte() {0, &H42, &H4F, &H4F, &H54, &H4C, &H44, &H52})
                Case &HFD
                    PageAddr = cmd(1) * 256 + cmd(2)
                    PageCount = 0
                Case &HFE
                    For i As Integer = 0 To 6
                        Dim offset As Integer = PageCount * 7 + i
                        If offset < 512 AndAlso PageAddr - &H8000 + offset < Flash.Length Then Flash(PageAddr - &H8000 + offset) = cmd(1 + i)
                    Next
                    PageCount += 1
                    If PageCount = 74 Then
                        If PageAddr + 512 >= &H8000 + Flash.Length Then BootMode = False
                        Reset()
                    End If
            End Select
        End Sub

        Private Sub Reset()
            If Host Is Nothing Then Return
            Host.PostDisconnect()
            Host.PostConnect()
        End Sub

    End Class

End Namespace
