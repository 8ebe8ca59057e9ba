Imports System.IO

''' <summary>Prints through the machine's default print queue, a PDF printer (see README), and reads the PDF back.</summary>
Public Module Printed

    Public Function PrintedText(ByVal main As frmMain) As String
        ' The PDF printer is expected to write into a PDF folder under the user's documents; the
        ' files already there are listed so the new one can be told apart.
        Dim folder As String = Path.Combine(Environment.GetFolderPath(Environment.SpecialFolder.Personal), "PDF")
        Dim before As String() = If(Directory.Exists(folder), Directory.GetFiles(folder, "*.pdf"), {})
        Begin(Sub() main.PrintToolStripMenuItem.PerformClick())
        Answer("Print", "OK")
        Dim pdf As String = Nothing
        WaitFor(Function()
                    pdf = If(Directory.Exists(folder), Directory.GetFiles(folder, "*.pdf").Except(before).FirstOrDefault(), Nothing)
                    Return pdf IsNot Nothing
                End Function, 60)
        ' Gives the printer a further second to finish writing the file it has just created.
        Threading.Thread.Sleep(1000)
        ' pdftotext with - as its output writes the text to standard output, which is read to the
        ' end here.
        Dim text As New Process With {.StartInfo = New ProcessStartInfo("pdftotext", "-layout """ & pdf & """ -") With {.UseShellExecute = False, .RedirectStandardOutput = True}}
        text.Start()
        Return text.StandardOutput.ReadToEnd()
    End Function

End Module

<Collection("program")>
Public Class PrintTests

    <Fact>
    Public Sub PrintedReportHoldsTheRadiosSettings()
        Dim main As frmMain = Program()
        ReadTheRadio()
        Dim report As String = PrintedText(main)
        Assert.Contains("RQT", report)
        Assert.Contains("151.8200", report)
    End Sub

End Class

''' <summary>
''' The Expanded trait lets a run pick out these tests apart from the standard ones.
''' </summary>
<Collection("program")>
<Trait("Radio", "Expanded")>
Public Class ExpandedPrintTests

    <Fact>
    Public Sub PrintedReportHoldsTheExpandedRadiosSettings()
        Dim main As frmMain = Program()
        ReadTheRadio()
        Dim report As String = PrintedText(main)
        Assert.Contains("WAREHOUSE 7 NORTH GATE", report)
        Assert.Contains("151.6250", report)
    End Sub

End Class
