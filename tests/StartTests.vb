''' <summary>
''' Checks start-up: the shared program reports Connected with Read Radio enabled, and the About
''' box, opened twice from its menu item, shows the application version each time and closes with
''' OK.
''' </summary>
<Collection("program")>
Public Class StartTests

    <Fact>
    Public Sub StartAttachesToTheRadio()
        Dim main As frmMain = Program()
        Assert.Equal("Connected", OnUi(Function() main.Label1.Text))
        Assert.True(OnUi(Function() main.ReadRadioToolStripMenuItem.Enabled))
    End Sub

    <Fact>
    Public Sub AboutShowsTheVersionAndOpensAgain()
        Dim main As frmMain = Program()
        For i As Integer = 1 To 2
            Begin(Sub() main.ViewAboutToolStripMenuItem.PerformClick())
            Dim about As Form = Dialog("About")
            Assert.Contains(OBVORIA.My.MyProject.Application.Info.Version.ToString, OnUi(Function() CType(about, AboutBox1).lblInfo.Text))
            Answer("About")
        Next
    End Sub

End Class
