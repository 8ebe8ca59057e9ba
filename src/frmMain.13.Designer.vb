Partial Class frmMain
    Inherits System.Windows.Forms.Form

    Friend WithEvents rtbDTMF_Power As System.Windows.Forms.RichTextBox
    Friend WithEvents rtbSelcall_Power As System.Windows.Forms.RichTextBox
    Friend WithEvents rtbHiAnaSetPt1 As System.Windows.Forms.RichTextBox
    Friend WithEvents rtbHyst1 As System.Windows.Forms.RichTextBox
    Friend WithEvents rtbLoAnaSetPt1 As System.Windows.Forms.RichTextBox
    Friend WithEvents rtbDTMF_1cl As System.Windows.Forms.RichTextBox
    Friend WithEvents rtbSelcall_1cl As System.Windows.Forms.RichTextBox
    Friend WithEvents rtbDTMF_1op As System.Windows.Forms.RichTextBox
    Friend WithEvents rtbSelcall_1op As System.Windows.Forms.RichTextBox
    Friend WithEvents rtbMsgDlyTX As System.Windows.Forms.RichTextBox
    Friend WithEvents rtbFinger As System.Windows.Forms.RichTextBox
    Friend WithEvents rtbIDCodeE As System.Windows.Forms.RichTextBox
    Friend WithEvents rtbIDCode9 As System.Windows.Forms.RichTextBox
    Friend WithEvents rtbIDCode8 As System.Windows.Forms.RichTextBox
    Friend WithEvents rtbIDCode7 As System.Windows.Forms.RichTextBox
    Friend WithEvents rtbIDCode6 As System.Windows.Forms.RichTextBox
    Friend WithEvents rtbIDCode5 As System.Windows.Forms.RichTextBox
    Friend WithEvents rtbIDCode4 As System.Windows.Forms.RichTextBox
    Friend WithEvents rtbIDCode3 As System.Windows.Forms.RichTextBox
    Friend WithEvents rtbIDCode2 As System.Windows.Forms.RichTextBox
    Friend WithEvents rtbIDCode1 As System.Windows.Forms.RichTextBox
    Friend WithEvents rtbIDCode0 As System.Windows.Forms.RichTextBox
    Friend WithEvents rtbGrpMsgLen As System.Windows.Forms.RichTextBox
    Friend WithEvents gbAlertTone As System.Windows.Forms.GroupBox
    Friend WithEvents pnlAlertTone As System.Windows.Forms.Panel
End Class
