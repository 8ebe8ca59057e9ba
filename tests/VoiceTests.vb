''' <summary>
''' Exercises the voice-message editor: recording, playing, and refusing to record after the message
''' allocation changes. Assertions check the commands RadioLog captures and the recorded flags the
''' form shows. Record drives the modal "Record Message" dialog from start to finish and waits for
''' it to close. Calling ReadTheRadio again before checking the flags makes them come from the radio
''' rather than from the form's own state.
''' </summary>
<Collection("program")>
Public Class VoiceTests

    ''' <summary>Records in the RecMsg dialog the button opened, then closes it.</summary>
    Private Shared Sub Record(ByVal button As Button, Optional ByVal warning As Boolean = False)
        ' Begin is used because the click opens a modal dialog that would otherwise block the
        ' test.
        Begin(Sub() button.PerformClick())
        ' Some buttons raise a "Warning" prompt first, which must be answered before the recorder
        ' appears.
        If warning Then Answer("Warning")
        Dim dialog As RecMsg = CType(TheProgram.Dialog("Record Message"), RecMsg)
        OnUi(Sub() dialog.cmdRecord.PerformClick())
        Answer("Record Message", "Close")
        ' Waiting for disposal keeps the next step from acting while the dialog is still open.
        WaitFor(Function() dialog.IsDisposed)
    End Sub

    <Fact>
    Public Sub RecordedMessagesShowAsRecordedAfterANewRead()
        Dim main As frmMain = Program()
        ReadTheRadio()
        OpenEditor(4)
        Dim sent As String() = RadioLog(Sub() Record(main.cmdRecLoc1, True))
        Assert.Contains(sent, Function(c) c.StartsWith("60 00 0A"))
        OnUi(Sub() main.Cancel_Button.PerformClick())
        OpenEditor(0)
        Record(main.cmdRecordOpen1)
        OnUi(Sub() main.Cancel_Button.PerformClick())
        ReadTheRadio()
        OpenEditor(0)
        Assert.Equal("Yes", OnUi(Function() main.rtbMsgInp_1_Op_Rec.Text))
        OnUi(Sub() main.Cancel_Button.PerformClick())
        OpenEditor(4)
        Assert.Equal("Yes", OnUi(Function() main.rtbMsgLocRec.Text))
        OnUi(Sub() main.Cancel_Button.PerformClick())
    End Sub

    <Fact>
    Public Sub PlayTellsTheRadioWhichMessage()
        Dim main As frmMain = Program()
        ReadTheRadio()
        OpenEditor(1)
        Dim sent As String() = RadioLog(Sub() OnUi(Sub() main.cmdPlayOpen1.PerformClick()))
        OnUi(Sub() main.Cancel_Button.PerformClick())
        ' Single also asserts that exactly one command was sent.
        Assert.Equal("61 00 02", sent.Single().Substring(0, 8))
    End Sub

    <Fact>
    Public Sub RecordingIsRefusedWhileTheAllocationIsUnprogrammed()
        Dim main As frmMain = Program()
        ReadTheRadio()
        Begin(Sub()
                  ' Setting SelectedIndex does not fire SelectionChangeCommitted, so that event is
                  ' raised by hand.
                  main.cmbNumInp.SelectedIndex = 2
                  Raise(main.cmbNumInp, "OnSelectionChangeCommitted", EventArgs.Empty)
              End Sub)
        Answer("Message Allocation Changed")
        WaitFor(Function() main.DataChanged)
        OpenEditor(0)
        Dim sent As String() = RadioLog(Sub()
                                            Begin(Sub() main.cmdRecordOpen1.PerformClick())
                                            ' The record button shows the same allocation prompt
                                            ' instead of opening the recorder.
                                            Answer("Message Allocation Changed")
                                        End Sub)
        OnUi(Sub() main.Cancel_Button.PerformClick())
        Assert.Empty(sent)
        ' No RecMsg may be left open, and the empty log above shows nothing reached the radio.
        Assert.False(OnUi(Function() Application.OpenForms.OfType(Of RecMsg)().Any()))
    End Sub

End Class
