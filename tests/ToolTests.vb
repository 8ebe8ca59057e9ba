''' <summary>
''' Exercises the Terminal Mode memory read and write, the Program ID view and the Selcall tone
''' editor against the emulated radio. A frequency beyond the radio's limits must be refused and put
''' back. Program ID's values come from the standard data file.
''' </summary>
<Collection("program")>
Public Class ToolTests

    <Fact>
    Public Sub TerminalReadsAndWritesTheRadioMemory()
        ' RadioMemory returns the two bytes from the address on; the standard data holds 11 84 at
        ' &H34.
        Assert.Equal("1184", RadioMemory(&H34))
        SetRadioMemory(&H3F0, "AB")
        ' Writing one byte at &H3F0 reads back with the next byte, still 00.
        Assert.Equal("AB00", RadioMemory(&H3F0))
    End Sub

    <Fact>
    Public Sub ProgramIDShowsTheRadiosIdentity()
        Dim main As frmMain = Program()
        ReadTheRadio()
        OnUi(Sub() main.ProgramIDToolStripMenuItem.PerformClick())
        Assert.True(OnUi(Function() main.gbProgID.Visible))
        Assert.Equal("Firmware Version:  32.20", OnUi(Function() main.lblFWRev.Text))
        Assert.Equal("Minimum Frequency:  150.0000 MHz", OnUi(Function() main.lblMinFreq.Text))
        Assert.Equal("Maximum Frequency:  174.0000 MHz", OnUi(Function() main.lblMaxFreq.Text))
        Assert.Equal("Alignment Frequency:  154.5700 MHz", OnUi(Function() main.lblAlignFreq.Text))
        Assert.Equal("FCC ID:  AIERIT12-345", OnUi(Function() main.lblFCCID.Text))
        Assert.Equal("Case Serial Number:  67890", OnUi(Function() main.lblSERIALN.Text))
        Assert.Equal("ABC", OnUi(Function() main.rtbFinger.Text))
        OnUi(Sub() main.Cancel_Button.PerformClick())
        Assert.True(OnUi(Function() main.gbMain.Visible AndAlso main.MenuStrip1.Visible))
    End Sub

    <Fact>
    Public Sub ProgramIDCancelKeepsTheFingerCode()
        Dim main As frmMain = Program()
        ReadTheRadio()
        OnUi(Sub()
                 main.ProgramIDToolStripMenuItem.PerformClick()
                 main.Cancel_Button.PerformClick()
                 main.ProgramIDToolStripMenuItem.PerformClick()
             End Sub)
        ' Cancelling and reopening Program ID must still show the finger code read from the radio.
        Assert.Equal("ABC", OnUi(Function() main.rtbFinger.Text))
        OnUi(Sub() main.Cancel_Button.PerformClick())
    End Sub

    <Fact>
    Public Sub SelcallToneEditIsProgrammedIntoTheRadio()
        Dim main As frmMain = Program()
        ReadTheRadio()
        OnUi(Sub() main.SelcallMenuItem.PerformClick())
        Assert.Equal("1981", OnUi(Function() main.rtbIDCode0.Text))
        OnUi(Sub()
                 main.rtbIDCode0.Text = "2000"
                 main.OK_Button.PerformClick()
             End Sub)
        ProgramTheRadio()
        ' 410 is decimal and reaches the terminal as 019A; the tone is stored there as 17 70, not
        ' as the typed digits.
        Assert.Equal("1770", RadioMemory(410))
    End Sub

    <Fact>
    Public Sub FrequencyOutsideTheRadiosLimitsIsRefused()
        Dim main As frmMain = Program()
        ReadTheRadio()
        OpenEditor(0)
        Dim before As String = OnUi(Function() main.rtbTxFreq1.Text)
        OnUi(Sub()
                 Raise(main.rtbTxFreq1, "OnEnter", EventArgs.Empty)
                 ' 180.0000 lies above the 174 MHz maximum the Program ID test shows.
                 main.rtbTxFreq1.Text = "180.0000"
             End Sub)
        Begin(Sub() Raise(main.rtbTxFreq1, "OnLeave", EventArgs.Empty))
        ' Cancel on the warning must put the old frequency back into the box.
        Answer("Warning!", "Cancel")
        WaitFor(Function() OnUi(Function() main.rtbTxFreq1.Text = before))
        OnUi(Sub() main.Cancel_Button.PerformClick())
    End Sub

End Class
