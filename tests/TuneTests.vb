''' <summary>
''' Drives the main form's tune screen with simulated clicks and scroll events, then checks the
''' command strings RadioLog captures and the values read back through RadioMemory and RadioPot.
''' Each test calls Program and ReadTheRadio before touching the UI, and runs UI actions through
''' OnUi. The "program" collection makes xUnit run these tests one at a time rather than in
''' parallel.
''' </summary>
<Collection("program")>
Public Class TuneTests

    <Fact>
    Public Sub SavedFrequencyLandsInTheRadioWithPttOff()
        Dim main As frmMain = Program()
        ReadTheRadio()
        Dim sent As String() = RadioLog(Sub()
                                            OnUi(Sub()
                                                     main.PTuneRadioToolStripMenuItem.PerformClick()
                                                     main.cmdFrequency.PerformClick()
                                                     main.cmdTune.PerformClick()
                                                     ' PerformClick cannot move a scrollbar, so the
                                                     ' protected OnScroll is raised directly with a
                                                     ' ThumbPosition event at 100, as if the thumb were
                                                     ' dragged there.
                                                     Raise(main.hsAlign, "OnScroll", New ScrollEventArgs(ScrollEventType.ThumbPosition, 100))
                                                     main.cmdSave.PerformClick()
                                                     main.cmdExit.PerformClick()
                                                 End Sub)
                                        End Sub)
        ' Exiting tune mode must bring the main group box back into view.
        Assert.True(OnUi(Function() main.gbMain.Visible))
        Assert.Contains(sent, Function(c) c.StartsWith("16 09 0B"))
        ' Among the commands beginning "91", the last one must read "91 00" in its first five
        ' characters.
        Assert.Equal("91 00", sent.Last(Function(c) c.StartsWith("91")).Substring(0, 5))
        ' Save must write a value beginning "9B" to the radio at &HA0.
        Assert.Equal("9B", RadioMemory(&HA0).Substring(0, 2))
    End Sub

    <Fact>
    Public Sub PowerCancelRevertsTheLowPowerPot()
        Dim main As frmMain = Program()
        ReadTheRadio()
        ' The pot is read before any adjustment so the value after Cancel can be compared with it.
        Dim stored As String = RadioPot(&H15)
        Dim sent As String() = RadioLog(Sub()
                                            OnUi(Sub()
                                                     main.PTuneRadioToolStripMenuItem.PerformClick()
                                                     main.cmdPower.PerformClick()
                                                     main.cmdTune.PerformClick()
                                                     Raise(main.hsAlign, "OnScroll", New ScrollEventArgs(ScrollEventType.ThumbPosition, 100))
                                                     main.CmdCancel.PerformClick()
                                                     main.cmdExit.PerformClick()
                                                 End Sub)
                                        End Sub)
        ' The scroll must still have sent a "15 EB" command before Cancel ran.
        Assert.Contains(sent, Function(c) c.StartsWith("15 EB"))
        Assert.Equal(stored, RadioPot(&H15))
    End Sub

    <Fact>
    Public Sub LeavingTuneMidAdjustmentRestoresTheLowPowerBox()
        Dim main As frmMain = Program()
        ReadTheRadio()
        OnUi(Sub()
                 main.PTuneRadioToolStripMenuItem.PerformClick()
                 main.cmdPower.PerformClick()
                 main.cmdTune.PerformClick()
                 Raise(main.hsAlign, "OnScroll", New ScrollEventArgs(ScrollEventType.ThumbPosition, 100))
                 ' Clicking the tune menu item again while an adjustment is in progress leaves
                 ' tune mode without Save or Cancel.
                 main.PTuneRadioToolStripMenuItem.PerformClick()
             End Sub)
        ' The box must show "96" again, not the value the scroll moved it to.
        Assert.Equal("96", OnUi(Function() main.rtbAlignLowPwr.Text))
    End Sub

    <Fact>
    Public Sub ResetToFactoryRestoresTheFactoryAlignment()
        Dim main As frmMain = Program()
        ReadTheRadio()
        ' A non-factory value is written and read back so the reset starts from a changed
        ' alignment.
        SetRadioMemory(&HA0, "11")
        ReadTheRadio()
        OnUi(Sub() main.PTuneRadioToolStripMenuItem.PerformClick())
        ' Begin is used because this click raises a prompt, which Answer then accepts.
        Begin(Sub() main.cmdResetTune.PerformClick())
        Answer("Reset to Factory Alignment")
        ' Exiting before the reset finishes would skip it, so the test polls until the frequency
        ' box reads 127.
        WaitFor(Function() OnUi(Function() main.rtbAlignFreq.Text = "127"))
        OnUi(Sub() main.cmdExit.PerformClick())
        Assert.Equal("8080", RadioMemory(&HA0))
    End Sub

End Class
