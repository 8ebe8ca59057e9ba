''' <summary>
''' Checks two menu items: after Quit disposes the main form, the next Program call must start a new
''' one that connects again, and each Terminal Mode click toggles the terminal panel.
''' </summary>
<Collection("program")>
Public Class MenuTests

    <Fact>
    Public Sub QuitClosesTheProgram()
        Dim main As frmMain = Program()
        Begin(Sub() main.QuitToolStripMenuItem.PerformClick())
        WaitFor(Function() main.IsDisposed)
        main = Program()
        Assert.Equal("Connected", OnUi(Function() main.Label1.Text))
    End Sub

    <Fact>
    Public Sub TerminalModeShowsThePanelAndHidesItAgain()
        Dim main As frmMain = Program()
        OnUi(Sub() main.TerminalModeToolStripMenuItem.PerformClick())
        Assert.True(OnUi(Function() main.gbterminal.Visible))
        OnUi(Sub() main.TerminalModeToolStripMenuItem.PerformClick())
        Assert.False(OnUi(Function() main.gbterminal.Visible))
    End Sub

End Class
