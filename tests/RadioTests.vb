''' <summary>
''' Checks reading and programming the emulated radio through frmMain. A read must show the standard
''' model's grid or the expanded model's panel with the values of its data file. Edits made in the
''' input editor or the expanded panel must survive a program-then-read round trip. Cancel and
''' refused input must leave values and menus as they were. Each step runs on the program's thread
''' through OnUi, or through Begin where it opens a modal box.
''' </summary>
<Collection("program")>
Public Class RadioTests

    <Fact>
    Public Sub ReadRadioShowsTheStandardRadio()
        Dim main As frmMain = Program()
        ReadTheRadio()
        Assert.True(OnUi(Function() main.gbMain.Visible))
        Assert.Contains("RQT", OnUi(Function() main.lblModel.Text))
        Assert.Equal("151.8200", OnUi(Function() CStr(main.DataGridView1.Rows(0).Cells(1).Value)))
    End Sub

    <Fact>
    Public Sub EachModelIsIdentifiedByItsOwnModelInfo()
        Program()
        For slot As Integer = 0 To RadioListSize
            Dim entry As RadioListItemType = RadioList(slot)
            ' The Boolean from SearchBy_Radio_Info picks between the name at SearchResult and an
            ' empty string, so an entry that is not found, or is found as another model, fails the
            ' match.
            Assert.Equal(entry.Name, OnUi(Function() If(SearchBy_Radio_Info(entry.fwrev, entry.RadioType, entry.ModelInfo), RadioList(SearchResult).Name, "")))
        Next
    End Sub

    <Fact>
    Public Sub EditedSettingsAreProgrammedIntoTheRadio()
        Dim main As frmMain = Program()
        ReadTheRadio()
        OnUi(Sub() main.rtbCustID.Text = "DOCK 4")
        OpenEditor(0)
        OnUi(Sub()
                 main.cmbTxFrqTable1.SelectedIndex = 0
                 main.rtbTxFreq1.Text = "152.5000"
                 main.OK_Button.PerformClick()
             End Sub)
        ' The grid's first row must show the new frequency in column 0 as soon as OK closes the
        ' editor.
        Assert.Equal("152.5000", OnUi(Function() CStr(main.DataGridView1.Rows(0).Cells(0).Value)))
        ProgramTheRadio()
        ' Clearing the ID before reading again means the value seen after the read came from the
        ' radio.
        OnUi(Sub() main.rtbCustID.Text = "")
        ReadTheRadio()
        Assert.Equal("DOCK 4", OnUi(Function() main.rtbCustID.Text))
        Assert.Equal("152.5000", OnUi(Function() CStr(main.DataGridView1.Rows(0).Cells(0).Value)))
    End Sub

    <Fact>
    Public Sub CancelInTheEditorKeepsTheOldValue()
        Dim main As frmMain = Program()
        ReadTheRadio()
        Dim before As String = OnUi(Function() CStr(main.DataGridView1.Rows(0).Cells(1).Value))
        OpenEditor(1)
        OnUi(Sub()
                 main.cmbTxFrqTable1.SelectedIndex = 0
                 main.rtbTxFreq1.Text = "160.0000"
                 main.Cancel_Button.PerformClick()
             End Sub)
        Assert.Equal(before, OnUi(Function() CStr(main.DataGridView1.Rows(0).Cells(1).Value)))
        ' Besides keeping the value, Cancel must leave the menu strip visible.
        Assert.True(OnUi(Function() main.MenuStrip1.Visible))
    End Sub

    <Fact>
    Public Sub UnusedInputColumnLeavesTheMenusUsable()
        Dim main As frmMain = Program()
        ReadTheRadio()
        OpenEditor(3)
        ' Column 3 holds an unused input; opening it must leave the menu strip shown and Read
        ' Radio enabled.
        Assert.True(OnUi(Function() main.MenuStrip1.Visible AndAlso main.ReadRadioToolStripMenuItem.Enabled))
    End Sub

    <Fact>
    Public Sub RefusedInputSettingsKeepTheEditorOpen()
        Dim main As frmMain = Program()
        ReadTheRadio()
        OpenEditor(0)
        OnUi(Sub()
                 main.rbAnalog1.PerformClick()
                 main.rtbHiAnaSetPt1.Text = "3"
                 main.rtbLoAnaSetPt1.Text = "1"
                 main.rtbHyst1.Text = "2.5"
             End Sub)
        ' Begin, because OK opens a modal error box and OnUi would wait on it.
        Begin(Sub() main.OK_Button.PerformClick())
        Answer("Form System Error")
        WaitFor(Function() OnUi(Function() Not main.gbMain.Visible))
        ' After the error box is answered, the editor and its OK and Cancel row must still be
        ' shown with gbMain hidden.
        Assert.True(OnUi(Function() main.gbInput1.Visible AndAlso main.tlpOK_Cancel.Visible))
        ' Cancel closes the editor so the next test starts from the main view.
        OnUi(Sub() main.Cancel_Button.PerformClick())
    End Sub

    <Fact>
    Public Sub MalformedDelayIsRefused()
        Dim main As frmMain = Program()
        ReadTheRadio()
        Dim before As String = OnUi(Function() main.rtbMsgDlyTX.Text)
        OnUi(Sub()
                 ' Enter, then a change, then Leave imitate focus moving into the box and out of
                 ' it.
                 Raise(main.rtbMsgDlyTX, "OnEnter", EventArgs.Empty)
                 main.rtbMsgDlyTX.Text = "1.2.3"
             End Sub)
        Begin(Sub() Raise(main.rtbMsgDlyTX, "OnLeave", EventArgs.Empty))
        Answer("Out of Range!")
        ' After the Out of Range box is answered, the box must return to the delay it held before.
        WaitFor(Function() OnUi(Function() main.rtbMsgDlyTX.Text = before))
    End Sub

End Class


<Collection("program")>
<Trait("Radio", "Expanded")>
Public Class ExpandedRadioTests

    <Fact>
    Public Sub ReadRadioShowsTheExpandedRadio()
        Dim main As frmMain = Program()
        ReadTheRadio()
        Assert.True(OnUi(Function() main.gbMain_2.Visible))
        Assert.Equal("WAREHOUSE 7 NORTH GATE", OnUi(Function() main.rtbCustID.Text))
        ' Index 1 of the first frequency table and 151.6250 come from the expanded data file.
        Assert.Equal(1, OnUi(Function() main.cmbTxFrqTable1_2.SelectedIndex))
        Assert.Equal("151.6250", OnUi(Function() main.rtbTxFreq1_2.Text))
    End Sub

    <Fact>
    Public Sub ExpandedEditsAreProgrammedIntoTheRadio()
        Dim main As frmMain = Program()
        ReadTheRadio()
        OnUi(Sub()
                 ' These values differ from the ones set after programming, so the read below can
                 ' only show them if they were written.
                 main.cmbTxFrqTable1_3.SelectedIndex = 3
                 main.rtbCustID.Text = "GATE 9"
             End Sub)
        ProgramTheRadio()
        OnUi(Sub()
                 main.cmbTxFrqTable1_3.SelectedIndex = 1
                 main.rtbCustID.Text = ""
             End Sub)
        ReadTheRadio()
        Assert.Equal(3, OnUi(Function() main.cmbTxFrqTable1_3.SelectedIndex))
        Assert.Equal("GATE 9", OnUi(Function() main.rtbCustID.Text))
        ' Puts the data file's customer ID back into the emulated radio for later expanded tests.
        OnUi(Sub() main.rtbCustID.Text = "WAREHOUSE 7 NORTH GATE")
        ProgramTheRadio()
    End Sub

    <Fact>
    Public Sub ExpandedSettingsSurviveProgrammingUnchanged()
        Dim main As frmMain = Program()
        ' With &H4E at &H80 the PTT programming box must read unchecked; after programming, &H4E
        ' must still read 80 00 and &H86 01 00.
        SetRadioMemory(&H4E, "80")
        Try
            ReadTheRadio()
            Assert.False(OnUi(Function() main.chkPTTProgEn.Checked))
            ProgramTheRadio()
            Assert.Equal("8000", RadioMemory(&H4E))
            Assert.Equal("0100", RadioMemory(&H86))
        Finally
            SetRadioMemory(&H4E, "00")
        End Try
    End Sub

End Class
