''' <summary>
''' The About box: the program's title and version from My.Application.Info, and OK to close it.
''' </summary>
Public Class AboutBox1
    Inherits System.Windows.Forms.Form

    ''' <summary>
    ''' Label and button sizes are fixed here, so the two-line text must fit the 276 by 50 label.
    ''' </summary>
    Friend WithEvents lblInfo As New Label
    Friend WithEvents OKButton As New Button

    Public Sub New()
        Me.FormBorderStyle = FormBorderStyle.FixedDialog
        Me.StartPosition = FormStartPosition.CenterParent
        Me.ClientSize = New Size(300, 110)
        lblInfo.SetBounds(12, 12, 276, 50)
        OKButton.SetBounds(208, 70, 80, 28)
        OKButton.Text = "OK"
        ' With DialogResult OK, a click closes the box when it is shown modally; making the same
        ' button both AcceptButton and CancelButton lets Enter and Escape close it too.
        OKButton.DialogResult = DialogResult.OK
        Me.AcceptButton = OKButton
        Me.CancelButton = OKButton
        Me.Controls.AddRange(New Control() {lblInfo, OKButton})
    End Sub

    Private Sub AboutBox1_Load(ByVal sender As Object, ByVal e As EventArgs) Handles Me.Load
        Me.Text = "About " & My.Application.Info.Title
        ' StartTests looks for this version string in the label.
        lblInfo.Text = My.Application.Info.Title & Environment.NewLine & "Version " & My.Application.Info.Version.ToString
    End Sub

End Class
