Imports System.IO

<Collection("program")>
Public Class FirmwareTests

    <Fact>
    Public Sub UpgradeWritesTheRecordsIntoTheRadiosFlash()
        Dim main As frmMain = Program()
        Dim s19 As String = Path.Combine(Path.GetTempPath(), "obvoria.s19")
        ' Two S1 records put four bytes at &H8000, the first flash address, and two at &HEBFE, the
        ' last two; S9 ends the file.
        File.WriteAllText(s19, "RADIOTYPE=RQT151_451" & vbLf & "S10780001122334400" & vbLf & "S105EBFE667700" & vbLf & "S9030000FC" & vbLf)
        Begin(Sub() main.UpgradeFirmwareToolStripMenuItem.PerformClick())
        ChooseFile("Open", s19, "Open")
        Dialog("Upgrading Firmware", 180)
        Answer("Upgrading Firmware")
        Dim flash As Byte() = SimpleUSB.Radio.Current.Flash
        Assert.Equal(New Byte() {&H11, &H22, &H33, &H44}, flash.Take(4).ToArray())
        Assert.Equal(New Byte() {&H66, &H77}, flash.Skip(&HEBFE - &H8000).ToArray())
        ' Flash offsets are the address minus &H8000; bytes that no record names must stay at the
        ' erased value &HFF.
        Assert.True(flash.Skip(4).Take(&HEBFE - &H8004).All(Function(b) b = &HFF))
        Assert.False(SimpleUSB.Radio.Current.BootMode)
    End Sub

End Class
