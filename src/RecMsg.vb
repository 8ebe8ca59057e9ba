''' <summary>
''' The record-message dialog. Its callers put the message slot in usboutBuf(2) before they open
''' it; Record tells the radio to record that slot (cmd_RCD_Msg in byte 0, the slot in byte 2).
''' </summary>
Public Class RecMsg
    Inherits System.Windows.Forms.Form

    Friend WithEvents lblSlot As New Label
    Friend WithEvents cmdRecord As New Button
    Friend WithEvents cmdClose As New Button
    Private Slot As Byte

    Public Sub New()
        Me.Text = "Record Message"
        Me.FormBorderStyle = FormBorderStyle.FixedDialog
        Me.StartPosition = FormStartPosition.CenterParent
        Me.ClientSize = New Size(300, 110)
        lblSlot.SetBounds(12, 12, 276, 40)
        cmdRecord.SetBounds(12, 66, 130, 30)
        cmdRecord.Text = "Record"
        cmdClose.SetBounds(158, 66, 130, 30)
        cmdClose.Text = "Close"
        Me.CancelButton = cmdClose
        Me.Controls.AddRange(New Control() {lblSlot, cmdRecord, cmdClose})
    End Sub

    Private Sub RecMsg_Load(ByVal sender As Object, ByVal e As EventArgs) Handles Me.Load
        Slot = usboutBuf(2)
        lblSlot.Text = "Message " & Hex(Slot) & ": click Record, then speak into the radio."
    End Sub

    Private Sub cmdRecord_Click(ByVal sender As Object, ByVal e As EventArgs) Handles cmdRecord.Click
        usboutBuf(0) = cmd_RCD_Msg
        usboutBuf(2) = Slot
        frmMain.DoUSBWrite()
        frmMain.DoUSBRead()
        lblSlot.Text = "Message " & Hex(Slot) & " is being recorded by the radio."
    End Sub

    Private Sub cmdClose_Click(ByVal sender As Object, ByVal e As EventArgs) Handles cmdClose.Click
        Me.Close()
    End Sub

End Class
