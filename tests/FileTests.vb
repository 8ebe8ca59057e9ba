Imports System.IO

''' <summary>
''' The shared program collection makes xUnit run these tests one at a time against the single
''' program instance.
''' </summary>
<Collection("program")>
Public Class FileTests

    <Fact>
    Public Sub SavedFileOpensWithWhatWasSaved()
        Dim main As frmMain = Program()
        Dim rdf As String = Path.Combine(Path.GetTempPath(), "obvoria-save.rdf")
        ' Deleting first makes the wait below see this run's save, not a file left by an earlier
        ' run.
        File.Delete(rdf)
        ReadTheRadio()
        OnUi(Sub() main.rtbCustID.Text = "SAVED SITE")
        Begin(Sub() main.SaveFileToolStripMenuItem.PerformClick())
        ChooseFile("Save", rdf, "Save")
        WaitFor(Function() File.Exists(rdf))
        ' Clearing the ID means the text checked after opening can only have come from the file.
        OnUi(Sub() main.rtbCustID.Text = "")
        Begin(Sub() main.OpenFileToolStripMenuItem.PerformClick())
        ChooseFile("Open", rdf, "Open")
        WaitFor(Function() OnUi(Function() main.rtbCustID.Text = "SAVED SITE"))
        Assert.True(OnUi(Function() main.ProgramRadioToolStripMenuItem.Enabled))
    End Sub

    <Fact>
    Public Sub CtrlCWritesTheRdfAsHexText()
        Dim main As frmMain = Program()
        Dim rdf As String = Path.Combine(Path.GetTempPath(), "obvoria-hex.rdf")
        Dim txt As String = Path.Combine(Path.GetTempPath(), "obvoria-hex.txt")
        File.Delete(rdf)
        File.Delete(txt)
        ReadTheRadio()
        Begin(Sub() main.SaveFileToolStripMenuItem.PerformClick())
        ChooseFile("Save", rdf, "Save")
        WaitFor(Function() File.Exists(rdf))
        Begin(Sub() Raise(main, "OnKeyDown", New KeyEventArgs(Keys.Control Or Keys.C)))
        ChooseFile("Open", rdf, "Open")
        ChooseFile("Save", txt, "Save")
        ' 3F0 is the last line's address, so waiting for it means the file has been written out
        ' before it is read.
        WaitFor(Function() File.Exists(txt) AndAlso File.ReadAllText(txt).Contains("3F0"))
        Dim lines As String() = File.ReadAllLines(txt)
        Assert.Equal(64, lines.Length)
        Assert.Equal("030  00000000 11840000 00000000 00000000", lines(3))
    End Sub

End Class
