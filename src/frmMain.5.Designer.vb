Partial Class frmMain
    Inherits System.Windows.Forms.Form

    'NOTE: The following procedure is required by the Windows Form Designer
    'It can be modified using the Windows Form Designer.  
    'Do not modify it using the code editor.
    <System.Diagnostics.DebuggerStepThrough()> _
    Private Sub InitializeComponentPart5()
        '
        'pnlLoc2
        '
        Me.pnlLoc2.Controls.Add(Me.rtbMsgLocCCRec)
        Me.pnlLoc2.Controls.Add(Me.rtb_Loc_TimeCC)
        Me.pnlLoc2.Controls.Add(Me.Label22)
        Me.pnlLoc2.Controls.Add(Me.cmdRecCleared)
        Me.pnlLoc2.Controls.Add(Me.cmdPlayCleared)
        Me.pnlLoc2.Controls.Add(Me.rtbMsgLoc11Rec)
        Me.pnlLoc2.Controls.Add(Me.rtb_Loc_Time11)
        Me.pnlLoc2.Controls.Add(Me.Label15)
        Me.pnlLoc2.Controls.Add(Me.cmdRecLoc11)
        Me.pnlLoc2.Controls.Add(Me.cmdPlayLoc11)
        Me.pnlLoc2.Controls.Add(Me.rtbMsgLoc10Rec)
        Me.pnlLoc2.Controls.Add(Me.rtb_Loc_Time10)
        Me.pnlLoc2.Controls.Add(Me.Label14)
        Me.pnlLoc2.Controls.Add(Me.cmdRecLoc10)
        Me.pnlLoc2.Controls.Add(Me.cmdPlayLoc10)
        Me.pnlLoc2.Controls.Add(Me.rtbMsgLoc9Rec)
        Me.pnlLoc2.Controls.Add(Me.rtb_Loc_Time9)
        Me.pnlLoc2.Controls.Add(Me.Label6)
        Me.pnlLoc2.Controls.Add(Me.cmdRecLoc9)
        Me.pnlLoc2.Controls.Add(Me.cmdPlayLoc9)
        Me.pnlLoc2.Controls.Add(Me.rtbMsgLoc8Rec)
        Me.pnlLoc2.Controls.Add(Me.rtb_Loc_Time8)
        Me.pnlLoc2.Controls.Add(Me.Label5)
        Me.pnlLoc2.Controls.Add(Me.cmdRecLoc8)
        Me.pnlLoc2.Controls.Add(Me.cmdPlayLoc8)
        Me.pnlLoc2.Location = New System.Drawing.Point(395, 16)
        Me.pnlLoc2.Name = "pnlLoc2"
        Me.pnlLoc2.Size = New System.Drawing.Size(362, 233)
        Me.pnlLoc2.TabIndex = 7
        '
        'Label28
        '
        Me.Label28.AutoSize = True
        Me.Label28.Location = New System.Drawing.Point(75, -2)
        Me.Label28.Name = "Label28"
        Me.Label28.Size = New System.Drawing.Size(54, 13)
        Me.Label28.TabIndex = 167
        Me.Label28.Text = "Recorded"
        '
        'Label29
        '
        Me.Label29.AutoSize = True
        Me.Label29.Location = New System.Drawing.Point(148, -2)
        Me.Label29.Name = "Label29"
        Me.Label29.Size = New System.Drawing.Size(64, 13)
        Me.Label29.TabIndex = 168
        Me.Label29.Text = "Record time"
        '
        'rtbMsgLoc12Rec
        '
        Me.rtbMsgLoc12Rec.BackColor = System.Drawing.SystemColors.Window
        Me.rtbMsgLoc12Rec.Location = New System.Drawing.Point(66, 108)
        Me.rtbMsgLoc12Rec.Multiline = False
        Me.rtbMsgLoc12Rec.Name = "rtbMsgLoc12Rec"
        Me.rtbMsgLoc12Rec.ReadOnly = True
        Me.rtbMsgLoc12Rec.Size = New System.Drawing.Size(73, 18)
        Me.rtbMsgLoc12Rec.TabIndex = 166
        Me.rtbMsgLoc12Rec.TabStop = False
        Me.rtbMsgLoc12Rec.Text = ""
        '
        'rtb_Loc_Time12
        '
        Me.rtb_Loc_Time12.BackColor = System.Drawing.SystemColors.Window
        Me.rtb_Loc_Time12.Location = New System.Drawing.Point(144, 108)
        Me.rtb_Loc_Time12.Multiline = False
        Me.rtb_Loc_Time12.Name = "rtb_Loc_Time12"
        Me.rtb_Loc_Time12.ReadOnly = True
        Me.rtb_Loc_Time12.Size = New System.Drawing.Size(73, 18)
        Me.rtb_Loc_Time12.TabIndex = 165
        Me.rtb_Loc_Time12.TabStop = False
        Me.rtb_Loc_Time12.Text = ""
        '
        'Label27
        '
        Me.Label27.AutoSize = True
        Me.Label27.Location = New System.Drawing.Point(0, 111)
        Me.Label27.Name = "Label27"
        Me.Label27.Size = New System.Drawing.Size(63, 13)
        Me.Label27.TabIndex = 164
        Me.Label27.Text = "Location 12"
        '
        'cmdRecLoc12
        '
        Me.cmdRecLoc12.Anchor = System.Windows.Forms.AnchorStyles.None
        Me.cmdRecLoc12.Location = New System.Drawing.Point(293, 107)
        Me.cmdRecLoc12.Name = "cmdRecLoc12"
        Me.cmdRecLoc12.Size = New System.Drawing.Size(67, 21)
        Me.cmdRecLoc12.TabIndex = 9
        Me.cmdRecLoc12.Text = "Record"
        '
        'cmdPlayLoc12
        '
        Me.cmdPlayLoc12.Anchor = System.Windows.Forms.AnchorStyles.None
        Me.cmdPlayLoc12.Location = New System.Drawing.Point(223, 107)
        Me.cmdPlayLoc12.Name = "cmdPlayLoc12"
        Me.cmdPlayLoc12.Size = New System.Drawing.Size(67, 21)
        Me.cmdPlayLoc12.TabIndex = 8
        Me.cmdPlayLoc12.Text = "Play"
        '
        'rtbMsgLoc13Rec
        '
        Me.rtbMsgLoc13Rec.BackColor = System.Drawing.SystemColors.Window
        Me.rtbMsgLoc13Rec.Location = New System.Drawing.Point(66, 132)
        Me.rtbMsgLoc13Rec.Multiline = False
        Me.rtbMsgLoc13Rec.Name = "rtbMsgLoc13Rec"
        Me.rtbMsgLoc13Rec.ReadOnly = True
        Me.rtbMsgLoc13Rec.Size = New System.Drawing.Size(73, 18)
        Me.rtbMsgLoc13Rec.TabIndex = 161
        Me.rtbMsgLoc13Rec.TabStop = False
        Me.rtbMsgLoc13Rec.Text = ""
        '
        'rtb_Loc_Time13
        '
        Me.rtb_Loc_Time13.BackColor = System.Drawing.SystemColors.Window
        Me.rtb_Loc_Time13.Location = New System.Drawing.Point(144, 132)
        Me.rtb_Loc_Time13.Multiline = False
        Me.rtb_Loc_Time13.Name = "rtb_Loc_Time13"
        Me.rtb_Loc_Time13.ReadOnly = True
        Me.rtb_Loc_Time13.Size = New System.Drawing.Size(73, 18)
        Me.rtb_Loc_Time13.TabIndex = 160
        Me.rtb_Loc_Time13.TabStop = False
        Me.rtb_Loc_Time13.Text = ""
        '
        'Label26
        '
        Me.Label26.AutoSize = True
        Me.Label26.Location = New System.Drawing.Point(0, 135)
        Me.Label26.Name = "Label26"
        Me.Label26.Size = New System.Drawing.Size(63, 13)
        Me.Label26.TabIndex = 159
        Me.Label26.Text = "Location 13"
        '
        'cmdRecLoc13
        '
        Me.cmdRecLoc13.Anchor = System.Windows.Forms.AnchorStyles.None
        Me.cmdRecLoc13.Location = New System.Drawing.Point(293, 131)
        Me.cmdRecLoc13.Name = "cmdRecLoc13"
        Me.cmdRecLoc13.Size = New System.Drawing.Size(67, 21)
        Me.cmdRecLoc13.TabIndex = 11
        Me.cmdRecLoc13.Text = "Record"
        '
        'cmdPlayLoc13
        '
        Me.cmdPlayLoc13.Anchor = System.Windows.Forms.AnchorStyles.None
        Me.cmdPlayLoc13.Location = New System.Drawing.Point(223, 131)
        Me.cmdPlayLoc13.Name = "cmdPlayLoc13"
        Me.cmdPlayLoc13.Size = New System.Drawing.Size(67, 21)
        Me.cmdPlayLoc13.TabIndex = 10
        Me.cmdPlayLoc13.Text = "Play"
        '
        'rtbMsgLoc14Rec
        '
        Me.rtbMsgLoc14Rec.BackColor = System.Drawing.SystemColors.Window
        Me.rtbMsgLoc14Rec.Location = New System.Drawing.Point(66, 156)
        Me.rtbMsgLoc14Rec.Multiline = False
        Me.rtbMsgLoc14Rec.Name = "rtbMsgLoc14Rec"
        Me.rtbMsgLoc14Rec.ReadOnly = True
        Me.rtbMsgLoc14Rec.Size = New System.Drawing.Size(73, 18)
        Me.rtbMsgLoc14Rec.TabIndex = 156
        Me.rtbMsgLoc14Rec.TabStop = False
        Me.rtbMsgLoc14Rec.Text = ""
        '
        'rtb_Loc_Time14
        '
        Me.rtb_Loc_Time14.BackColor = System.Drawing.SystemColors.Window
        Me.rtb_Loc_Time14.Location = New System.Drawing.Point(144, 156)
        Me.rtb_Loc_Time14.Multiline = False
        Me.rtb_Loc_Time14.Name = "rtb_Loc_Time14"
        Me.rtb_Loc_Time14.ReadOnly = True
        Me.rtb_Loc_Time14.Size = New System.Drawing.Size(73, 18)
        Me.rtb_Loc_Time14.TabIndex = 155
        Me.rtb_Loc_Time14.TabStop = False
        Me.rtb_Loc_Time14.Text = ""
        '
        'Label25
        '
        Me.Label25.AutoSize = True
        Me.Label25.Location = New System.Drawing.Point(0, 159)
        Me.Label25.Name = "Label25"
        Me.Label25.Size = New System.Drawing.Size(63, 13)
        Me.Label25.TabIndex = 154
        Me.Label25.Text = "Location 14"
        '
        'cmdRecLoc14
        '
        Me.cmdRecLoc14.Anchor = System.Windows.Forms.AnchorStyles.None
        Me.cmdRecLoc14.Location = New System.Drawing.Point(293, 155)
        Me.cmdRecLoc14.Name = "cmdRecLoc14"
        Me.cmdRecLoc14.Size = New System.Drawing.Size(67, 21)
        Me.cmdRecLoc14.TabIndex = 13
        Me.cmdRecLoc14.Text = "Record"
        '
        'cmdPlayLoc14
        '
        Me.cmdPlayLoc14.Anchor = System.Windows.Forms.AnchorStyles.None
        Me.cmdPlayLoc14.Location = New System.Drawing.Point(223, 155)
        Me.cmdPlayLoc14.Name = "cmdPlayLoc14"
        Me.cmdPlayLoc14.Size = New System.Drawing.Size(67, 21)
        Me.cmdPlayLoc14.TabIndex = 12
        Me.cmdPlayLoc14.Text = "Play"
        '
        'rtbMsgLoc15Rec
        '
        Me.rtbMsgLoc15Rec.BackColor = System.Drawing.SystemColors.Window
        Me.rtbMsgLoc15Rec.Location = New System.Drawing.Point(66, 180)
        Me.rtbMsgLoc15Rec.Multiline = False
        Me.rtbMsgLoc15Rec.Name = "rtbMsgLoc15Rec"
        Me.rtbMsgLoc15Rec.ReadOnly = True
        Me.rtbMsgLoc15Rec.Size = New System.Drawing.Size(73, 18)
        Me.rtbMsgLoc15Rec.TabIndex = 151
        Me.rtbMsgLoc15Rec.TabStop = False
        Me.rtbMsgLoc15Rec.Text = ""
        '
        'rtb_Loc_Time15
        '
        Me.rtb_Loc_Time15.BackColor = System.Drawing.SystemColors.Window
        Me.rtb_Loc_Time15.Location = New System.Drawing.Point(144, 180)
        Me.rtb_Loc_Time15.Multiline = False
        Me.rtb_Loc_Time15.Name = "rtb_Loc_Time15"
        Me.rtb_Loc_Time15.ReadOnly = True
        Me.rtb_Loc_Time15.Size = New System.Drawing.Size(73, 18)
        Me.rtb_Loc_Time15.TabIndex = 150
        Me.rtb_Loc_Time15.TabStop = False
        Me.rtb_Loc_Time15.Text = ""
        '
        'Label24
        '
        Me.Label24.AutoSize = True
        Me.Label24.Location = New System.Drawing.Point(0, 183)
        Me.Label24.Name = "Label24"
        Me.Label24.Size = New System.Drawing.Size(63, 13)
        Me.Label24.TabIndex = 149
        Me.Label24.Text = "Location 15"
        '
        'cmdRecLoc15
        '
        Me.cmdRecLoc15.Anchor = System.Windows.Forms.AnchorStyles.None
        Me.cmdRecLoc15.Location = New System.Drawing.Point(293, 179)
        Me.cmdRecLoc15.Name = "cmdRecLoc15"
        Me.cmdRecLoc15.Size = New System.Drawing.Size(67, 21)
        Me.cmdRecLoc15.TabIndex = 15
        Me.cmdRecLoc15.Text = "Record"
        '
        'cmdPlayLoc15
        '
        Me.cmdPlayLoc15.Anchor = System.Windows.Forms.AnchorStyles.None
        Me.cmdPlayLoc15.Location = New System.Drawing.Point(223, 179)
        Me.cmdPlayLoc15.Name = "cmdPlayLoc15"
        Me.cmdPlayLoc15.Size = New System.Drawing.Size(67, 21)
        Me.cmdPlayLoc15.TabIndex = 14
        Me.cmdPlayLoc15.Text = "Play"
        '
        'rtbMsgLocCCRec
        '
        Me.rtbMsgLocCCRec.BackColor = System.Drawing.SystemColors.Window
        Me.rtbMsgLocCCRec.Location = New System.Drawing.Point(66, 204)
        Me.rtbMsgLocCCRec.Multiline = False
        Me.rtbMsgLocCCRec.Name = "rtbMsgLocCCRec"
        Me.rtbMsgLocCCRec.ReadOnly = True
        Me.rtbMsgLocCCRec.Size = New System.Drawing.Size(73, 18)
        Me.rtbMsgLocCCRec.TabIndex = 146
        Me.rtbMsgLocCCRec.TabStop = False
        Me.rtbMsgLocCCRec.Text = ""
        '
        'rtb_Loc_TimeCC
        '
        Me.rtb_Loc_TimeCC.BackColor = System.Drawing.SystemColors.Window
        Me.rtb_Loc_TimeCC.Location = New System.Drawing.Point(144, 204)
        Me.rtb_Loc_TimeCC.Multiline = False
        Me.rtb_Loc_TimeCC.Name = "rtb_Loc_TimeCC"
        Me.rtb_Loc_TimeCC.ReadOnly = True
        Me.rtb_Loc_TimeCC.Size = New System.Drawing.Size(73, 18)
        Me.rtb_Loc_TimeCC.TabIndex = 145
        Me.rtb_Loc_TimeCC.TabStop = False
        Me.rtb_Loc_TimeCC.Text = ""
        '
        'Label22
        '
        Me.Label22.AutoSize = True
        Me.Label22.Location = New System.Drawing.Point(0, 207)
        Me.Label22.Name = "Label22"
        Me.Label22.Size = New System.Drawing.Size(63, 13)
        Me.Label22.TabIndex = 144
        Me.Label22.Text = "Call Cleared"
        '
        'cmdRecCleared
        '
        Me.cmdRecCleared.Anchor = System.Windows.Forms.AnchorStyles.None
        Me.cmdRecCleared.Location = New System.Drawing.Point(293, 203)
        Me.cmdRecCleared.Name = "cmdRecCleared"
        Me.cmdRecCleared.Size = New System.Drawing.Size(67, 21)
        Me.cmdRecCleared.TabIndex = 17
        Me.cmdRecCleared.Text = "Record"
        '
        'cmdPlayCleared
        '
        Me.cmdPlayCleared.Anchor = System.Windows.Forms.AnchorStyles.None
        Me.cmdPlayCleared.Location = New System.Drawing.Point(223, 203)
        Me.cmdPlayCleared.Name = "cmdPlayCleared"
        Me.cmdPlayCleared.Size = New System.Drawing.Size(67, 21)
        Me.cmdPlayCleared.TabIndex = 16
        Me.cmdPlayCleared.Text = "Play"
        '
        'rtbMsgLoc11Rec
        '
        Me.rtbMsgLoc11Rec.BackColor = System.Drawing.SystemColors.Window
        Me.rtbMsgLoc11Rec.Location = New System.Drawing.Point(66, 84)
        Me.rtbMsgLoc11Rec.Multiline = False
        Me.rtbMsgLoc11Rec.Name = "rtbMsgLoc11Rec"
        Me.rtbMsgLoc11Rec.ReadOnly = True
        Me.rtbMsgLoc11Rec.Size = New System.Drawing.Size(73, 18)
        Me.rtbMsgLoc11Rec.TabIndex = 121
        Me.rtbMsgLoc11Rec.TabStop = False
        Me.rtbMsgLoc11Rec.Text = ""
        '
        'rtb_Loc_Time11
        '
        Me.rtb_Loc_Time11.BackColor = System.Drawing.SystemColors.Window
        Me.rtb_Loc_Time11.Location = New System.Drawing.Point(144, 84)
        Me.rtb_Loc_Time11.Multiline = False
        Me.rtb_Loc_Time11.Name = "rtb_Loc_Time11"
        Me.rtb_Loc_Time11.ReadOnly = True
        Me.rtb_Loc_Time11.Size = New System.Drawing.Size(73, 18)
        Me.rtb_Loc_Time11.TabIndex = 120
        Me.rtb_Loc_Time11.TabStop = False
        Me.rtb_Loc_Time11.Text = ""
        '
        'Label15
        '
        Me.Label15.AutoSize = True
        Me.Label15.Location = New System.Drawing.Point(0, 87)
        Me.Label15.Name = "Label15"
        Me.Label15.Size = New System.Drawing.Size(63, 13)
        Me.Label15.TabIndex = 119
        Me.Label15.Text = "Location 11"
        '
        'cmdRecLoc11
        '
        Me.cmdRecLoc11.Anchor = System.Windows.Forms.AnchorStyles.None
        Me.cmdRecLoc11.Location = New System.Drawing.Point(293, 83)
        Me.cmdRecLoc11.Name = "cmdRecLoc11"
        Me.cmdRecLoc11.Size = New System.Drawing.Size(67, 21)
        Me.cmdRecLoc11.TabIndex = 7
        Me.cmdRecLoc11.Text = "Record"
        '
        'cmdPlayLoc11
        '
        Me.cmdPlayLoc11.Anchor = System.Windows.Forms.AnchorStyles.None
        Me.cmdPlayLoc11.Location = New System.Drawing.Point(223, 83)
        Me.cmdPlayLoc11.Name = "cmdPlayLoc11"
        Me.cmdPlayLoc11.Size = New System.Drawing.Size(67, 21)
        Me.cmdPlayLoc11.TabIndex = 6
        Me.cmdPlayLoc11.Text = "Play"
        '
        'rtbMsgLoc10Rec
        '
        Me.rtbMsgLoc10Rec.BackColor = System.Drawing.SystemColors.Window
        Me.rtbMsgLoc10Rec.Location = New System.Drawing.Point(66, 60)
        Me.rtbMsgLoc10Rec.Multiline = False
        Me.rtbMsgLoc10Rec.Name = "rtbMsgLoc10Rec"
        Me.rtbMsgLoc10Rec.ReadOnly = True
        Me.rtbMsgLoc10Rec.Size = New System.Drawing.Size(73, 18)
        Me.rtbMsgLoc10Rec.TabIndex = 116
        Me.rtbMsgLoc10Rec.TabStop = False
        Me.rtbMsgLoc10Rec.Text = ""
        '
        'rtb_Loc_Time10
        '
        Me.rtb_Loc_Time10.BackColor = System.Drawing.SystemColors.Window
        Me.rtb_Loc_Time10.Location = New System.Drawing.Point(144, 60)
        Me.rtb_Loc_Time10.Multiline = False
        Me.rtb_Loc_Time10.Name = "rtb_Loc_Time10"
        Me.rtb_Loc_Time10.ReadOnly = True
        Me.rtb_Loc_Time10.Size = New System.Drawing.Size(73, 18)
        Me.rtb_Loc_Time10.TabIndex = 115
        Me.rtb_Loc_Time10.TabStop = False
        Me.rtb_Loc_Time10.Text = ""
        '
        'Label14
        '
        Me.Label14.AutoSize = True
        Me.Label14.Location = New System.Drawing.Point(0, 63)
        Me.Label14.Name = "Label14"
        Me.Label14.Size = New System.Drawing.Size(63, 13)
        Me.Label14.TabIndex = 114
        Me.Label14.Text = "Location 10"
        '
        'cmdRecLoc10
        '
        Me.cmdRecLoc10.Anchor = System.Windows.Forms.AnchorStyles.None
        Me.cmdRecLoc10.Location = New System.Drawing.Point(293, 59)
        Me.cmdRecLoc10.Name = "cmdRecLoc10"
        Me.cmdRecLoc10.Size = New System.Drawing.Size(67, 21)
        Me.cmdRecLoc10.TabIndex = 5
        Me.cmdRecLoc10.Text = "Record"
        '
        'cmdPlayLoc10
        '
        Me.cmdPlayLoc10.Anchor = System.Windows.Forms.AnchorStyles.None
        Me.cmdPlayLoc10.Location = New System.Drawing.Point(223, 59)
        Me.cmdPlayLoc10.Name = "cmdPlayLoc10"
        Me.cmdPlayLoc10.Size = New System.Drawing.Size(67, 21)
        Me.cmdPlayLoc10.TabIndex = 4
        Me.cmdPlayLoc10.Text = "Play"
        '
        'rtbMsgLoc9Rec
        '
        Me.rtbMsgLoc9Rec.BackColor = System.Drawing.SystemColors.Window
        Me.rtbMsgLoc9Rec.Location = New System.Drawing.Point(66, 36)
        Me.rtbMsgLoc9Rec.Multiline = False
        Me.rtbMsgLoc9Rec.Name = "rtbMsgLoc9Rec"
        Me.rtbMsgLoc9Rec.ReadOnly = True
        Me.rtbMsgLoc9Rec.Size = New System.Drawing.Size(73, 18)
        Me.rtbMsgLoc9Rec.TabIndex = 111
        Me.rtbMsgLoc9Rec.TabStop = False
        Me.rtbMsgLoc9Rec.Text = ""
        '
        'rtb_Loc_Time9
        '
        Me.rtb_Loc_Time9.BackColor = System.Drawing.SystemColors.Window
        Me.rtb_Loc_Time9.Location = New System.Drawing.Point(144, 36)
        Me.rtb_Loc_Time9.Multiline = False
        Me.rtb_Loc_Time9.Name = "rtb_Loc_Time9"
        Me.rtb_Loc_Time9.ReadOnly = True
        Me.rtb_Loc_Time9.Size = New System.Drawing.Size(73, 18)
        Me.rtb_Loc_Time9.TabIndex = 110
        Me.rtb_Loc_Time9.TabStop = False
        Me.rtb_Loc_Time9.Text = ""
        '
        'Label6
        '
        Me.Label6.AutoSize = True
        Me.Label6.Location = New System.Drawing.Point(0, 39)
        Me.Label6.Name = "Label6"
        Me.Label6.Size = New System.Drawing.Size(57, 13)
        Me.Label6.TabIndex = 109
        Me.Label6.Text = "Location 9"
        '
        'cmdRecLoc9
        '
        Me.cmdRecLoc9.Anchor = System.Windows.Forms.AnchorStyles.None
        Me.cmdRecLoc9.Location = New System.Drawing.Point(293, 35)
        Me.cmdRecLoc9.Name = "cmdRecLoc9"
        Me.cmdRecLoc9.Size = New System.Drawing.Size(67, 21)
        Me.cmdRecLoc9.TabIndex = 3
        Me.cmdRecLoc9.Text = "Record"
        '
        'cmdPlayLoc9
        '
        Me.cmdPlayLoc9.Anchor = System.Windows.Forms.AnchorStyles.None
        Me.cmdPlayLoc9.Location = New System.Drawing.Point(223, 35)
        Me.cmdPlayLoc9.Name = "cmdPlayLoc9"
        Me.cmdPlayLoc9.Size = New System.Drawing.Size(67, 21)
        Me.cmdPlayLoc9.TabIndex = 2
        Me.cmdPlayLoc9.Text = "Play"
        '
        'rtbMsgLoc8Rec
        '
        Me.rtbMsgLoc8Rec.BackColor = System.Drawing.SystemColors.Window
        Me.rtbMsgLoc8Rec.Location = New System.Drawing.Point(66, 12)
        Me.rtbMsgLoc8Rec.Multiline = False
        Me.rtbMsgLoc8Rec.Name = "rtbMsgLoc8Rec"
        Me.rtbMsgLoc8Rec.ReadOnly = True
        Me.rtbMsgLoc8Rec.Size = New System.Drawing.Size(73, 18)
        Me.rtbMsgLoc8Rec.TabIndex = 106
        Me.rtbMsgLoc8Rec.TabStop = False
        Me.rtbMsgLoc8Rec.Text = ""
        '
        'rtb_Loc_Time8
        '
        Me.rtb_Loc_Time8.BackColor = System.Drawing.SystemColors.Window
        Me.rtb_Loc_Time8.Location = New System.Drawing.Point(144, 12)
        Me.rtb_Loc_Time8.Multiline = False
        Me.rtb_Loc_Time8.Name = "rtb_Loc_Time8"
        Me.rtb_Loc_Time8.ReadOnly = True
        Me.rtb_Loc_Time8.Size = New System.Drawing.Size(73, 18)
        Me.rtb_Loc_Time8.TabIndex = 105
        Me.rtb_Loc_Time8.TabStop = False
        Me.rtb_Loc_Time8.Text = ""
        '
        'Label5
        '
        Me.Label5.AutoSize = True
        Me.Label5.Location = New System.Drawing.Point(0, 15)
        Me.Label5.Name = "Label5"
        Me.Label5.Size = New System.Drawing.Size(57, 13)
        Me.Label5.TabIndex = 104
        Me.Label5.Text = "Location 8"
        '
        'cmdRecLoc8
        '
        Me.cmdRecLoc8.Anchor = System.Windows.Forms.AnchorStyles.None
        Me.cmdRecLoc8.Location = New System.Drawing.Point(293, 11)
        Me.cmdRecLoc8.Name = "cmdRecLoc8"
        Me.cmdRecLoc8.Size = New System.Drawing.Size(67, 21)
        Me.cmdRecLoc8.TabIndex = 1
        Me.cmdRecLoc8.Text = "Record"
        '
        'cmdPlayLoc8
        '
        Me.cmdPlayLoc8.Anchor = System.Windows.Forms.AnchorStyles.None
        Me.cmdPlayLoc8.Location = New System.Drawing.Point(223, 11)
        Me.cmdPlayLoc8.Name = "cmdPlayLoc8"
        Me.cmdPlayLoc8.Size = New System.Drawing.Size(67, 21)
        Me.cmdPlayLoc8.TabIndex = 0
        Me.cmdPlayLoc8.Text = "Play"
        '
        'rtbMsgPwrFailRec
        '
        Me.rtbMsgPwrFailRec.BackColor = System.Drawing.SystemColors.Window
        Me.rtbMsgPwrFailRec.Location = New System.Drawing.Point(68, 52)
        Me.rtbMsgPwrFailRec.Multiline = False
        Me.rtbMsgPwrFailRec.Name = "rtbMsgPwrFailRec"
        Me.rtbMsgPwrFailRec.ReadOnly = True
        Me.rtbMsgPwrFailRec.Size = New System.Drawing.Size(73, 18)
        Me.rtbMsgPwrFailRec.TabIndex = 91
        Me.rtbMsgPwrFailRec.TabStop = False
        Me.rtbMsgPwrFailRec.Text = ""
        '
        'rtbMsgLocRec
        '
        Me.rtbMsgLocRec.BackColor = System.Drawing.SystemColors.Window
        Me.rtbMsgLocRec.Location = New System.Drawing.Point(68, 76)
        Me.rtbMsgLocRec.Multiline = False
        Me.rtbMsgLocRec.Name = "rtbMsgLocRec"
        Me.rtbMsgLocRec.ReadOnly = True
        Me.rtbMsgLocRec.Size = New System.Drawing.Size(73, 18)
        Me.rtbMsgLocRec.TabIndex = 90
        Me.rtbMsgLocRec.TabStop = False
        Me.rtbMsgLocRec.Text = ""
        '
        'rtbMsgLoBatRec
        '
        Me.rtbMsgLoBatRec.BackColor = System.Drawing.SystemColors.Window
        Me.rtbMsgLoBatRec.Location = New System.Drawing.Point(68, 28)
        Me.rtbMsgLoBatRec.Multiline = False
        Me.rtbMsgLoBatRec.Name = "rtbMsgLoBatRec"
        Me.rtbMsgLoBatRec.ReadOnly = True
        Me.rtbMsgLoBatRec.Size = New System.Drawing.Size(73, 18)
        Me.rtbMsgLoBatRec.TabIndex = 89
        Me.rtbMsgLoBatRec.TabStop = False
        Me.rtbMsgLoBatRec.Text = ""
        '
        'rtb_PwrFail_Time
        '
        Me.rtb_PwrFail_Time.BackColor = System.Drawing.SystemColors.Window
        Me.rtb_PwrFail_Time.Location = New System.Drawing.Point(146, 52)
        Me.rtb_PwrFail_Time.Multiline = False
        Me.rtb_PwrFail_Time.Name = "rtb_PwrFail_Time"
        Me.rtb_PwrFail_Time.ReadOnly = True
        Me.rtb_PwrFail_Time.Size = New System.Drawing.Size(73, 18)
        Me.rtb_PwrFail_Time.TabIndex = 88
        Me.rtb_PwrFail_Time.TabStop = False
        Me.rtb_PwrFail_Time.Text = ""
        '
        'lblPowerFail
        '
        Me.lblPowerFail.AutoSize = True
        Me.lblPowerFail.Location = New System.Drawing.Point(5, 55)
        Me.lblPowerFail.Name = "lblPowerFail"
        Me.lblPowerFail.Size = New System.Drawing.Size(59, 13)
        Me.lblPowerFail.TabIndex = 86
        Me.lblPowerFail.Text = "Power Fail "
        '
        'cmdRecPwrFail
        '
        Me.cmdRecPwrFail.Anchor = System.Windows.Forms.AnchorStyles.None
        Me.cmdRecPwrFail.Location = New System.Drawing.Point(294, 51)
        Me.cmdRecPwrFail.Name = "cmdRecPwrFail"
        Me.cmdRecPwrFail.Size = New System.Drawing.Size(67, 21)
        Me.cmdRecPwrFail.TabIndex = 3
        Me.cmdRecPwrFail.Text = "Record"
        '
        'cmdPlayPwrFail
        '
        Me.cmdPlayPwrFail.Anchor = System.Windows.Forms.AnchorStyles.None
        Me.cmdPlayPwrFail.Location = New System.Drawing.Point(224, 51)
        Me.cmdPlayPwrFail.Name = "cmdPlayPwrFail"
        Me.cmdPlayPwrFail.Size = New System.Drawing.Size(67, 21)
        Me.cmdPlayPwrFail.TabIndex = 2
        Me.cmdPlayPwrFail.Text = "Play"
        '
        'rtb_Loc_Time
        '
        Me.rtb_Loc_Time.BackColor = System.Drawing.SystemColors.Window
        Me.rtb_Loc_Time.Location = New System.Drawing.Point(146, 76)
        Me.rtb_Loc_Time.Multiline = False
        Me.rtb_Loc_Time.Name = "rtb_Loc_Time"
        Me.rtb_Loc_Time.ReadOnly = True
        Me.rtb_Loc_Time.Size = New System.Drawing.Size(73, 18)
        Me.rtb_Loc_Time.TabIndex = 83
        Me.rtb_Loc_Time.TabStop = False
        Me.rtb_Loc_Time.Text = ""
        '
        'rtb_LoBat_Time
        '
        Me.rtb_LoBat_Time.BackColor = System.Drawing.SystemColors.Window
        Me.rtb_LoBat_Time.Location = New System.Drawing.Point(146, 28)
        Me.rtb_LoBat_Time.Multiline = False
        Me.rtb_LoBat_Time.Name = "rtb_LoBat_Time"
        Me.rtb_LoBat_Time.ReadOnly = True
        Me.rtb_LoBat_Time.Size = New System.Drawing.Size(73, 18)
        Me.rtb_LoBat_Time.TabIndex = 82
        Me.rtb_LoBat_Time.TabStop = False
        Me.rtb_LoBat_Time.Text = ""
        '
        'lblLoc1
        '
        Me.lblLoc1.AutoSize = True
        Me.lblLoc1.Location = New System.Drawing.Point(7, 79)
        Me.lblLoc1.Name = "lblLoc1"
        Me.lblLoc1.Size = New System.Drawing.Size(48, 13)
        Me.lblLoc1.TabIndex = 79
        Me.lblLoc1.Text = "Location"
        '
        'Label138
        '
        Me.Label138.AutoSize = True
        Me.Label138.Location = New System.Drawing.Point(4, 31)
        Me.Label138.Name = "Label138"
        Me.Label138.Size = New System.Drawing.Size(63, 13)
        Me.Label138.TabIndex = 78
        Me.Label138.Text = "Low Battery"
        '
        'cmdRecLoc1
        '
        Me.cmdRecLoc1.Anchor = System.Windows.Forms.AnchorStyles.None
        Me.cmdRecLoc1.Location = New System.Drawing.Point(294, 75)
        Me.cmdRecLoc1.Name = "cmdRecLoc1"
        Me.cmdRecLoc1.Size = New System.Drawing.Size(67, 21)
        Me.cmdRecLoc1.TabIndex = 5
        Me.cmdRecLoc1.Text = "Record"
        '
        'cmdPlayLoc1
        '
        Me.cmdPlayLoc1.Anchor = System.Windows.Forms.AnchorStyles.None
        Me.cmdPlayLoc1.Location = New System.Drawing.Point(224, 75)
        Me.cmdPlayLoc1.Name = "cmdPlayLoc1"
        Me.cmdPlayLoc1.Size = New System.Drawing.Size(67, 21)
        Me.cmdPlayLoc1.TabIndex = 4
        Me.cmdPlayLoc1.Text = "Play"
        '
        'cmdRecLoBat
        '
        Me.cmdRecLoBat.Anchor = System.Windows.Forms.AnchorStyles.None
        Me.cmdRecLoBat.Location = New System.Drawing.Point(294, 27)
        Me.cmdRecLoBat.Name = "cmdRecLoBat"
        Me.cmdRecLoBat.Size = New System.Drawing.Size(67, 21)
        Me.cmdRecLoBat.TabIndex = 1
        Me.cmdRecLoBat.Text = "Record"
        '
        'cmdPlayLoBat
        '
        Me.cmdPlayLoBat.Anchor = System.Windows.Forms.AnchorStyles.None
        Me.cmdPlayLoBat.Location = New System.Drawing.Point(224, 27)
        Me.cmdPlayLoBat.Name = "cmdPlayLoBat"
        Me.cmdPlayLoBat.Size = New System.Drawing.Size(67, 21)
        Me.cmdPlayLoBat.TabIndex = 0
        Me.cmdPlayLoBat.Text = "Play"
        '
        'Label139
        '
        Me.Label139.AutoSize = True
        Me.Label139.Location = New System.Drawing.Point(77, 14)
        Me.Label139.Name = "Label139"
        Me.Label139.Size = New System.Drawing.Size(54, 13)
        Me.Label139.TabIndex = 56
        Me.Label139.Text = "Recorded"
        '
        'Label140
        '
        Me.Label140.AutoSize = True
        Me.Label140.Location = New System.Drawing.Point(150, 14)
        Me.Label140.Name = "Label140"
        Me.Label140.Size = New System.Drawing.Size(64, 13)
        Me.Label140.TabIndex = 70
        Me.Label140.Text = "Record time"
        '
        'Label21
        '
        Me.Label21.AutoSize = True
        Me.Label21.Location = New System.Drawing.Point(8, 22)
        Me.Label21.Name = "Label21"
        Me.Label21.Size = New System.Drawing.Size(97, 13)
        Me.Label21.TabIndex = 16
        Me.Label21.Text = "Frequency Table #"
        '
        'Label41
        '
        Me.Label41.AutoSize = True
        Me.Label41.Location = New System.Drawing.Point(8, 70)
        Me.Label41.Name = "Label41"
        Me.Label41.Size = New System.Drawing.Size(100, 13)
        Me.Label41.TabIndex = 17
        Me.Label41.Text = "Transmit Frequency"
        '
        'Label79
        '
        Me.Label79.AutoSize = True
        Me.Label79.Location = New System.Drawing.Point(8, 97)
        Me.Label79.Name = "Label79"
        Me.Label79.Size = New System.Drawing.Size(91, 13)
        Me.Label79.TabIndex = 18
        Me.Label79.Text = "QC or DQC Code:"
        '
        'cmbTxSccPwr
        '
        Me.cmbTxSccPwr.FormattingEnabled = True
        Me.cmbTxSccPwr.Items.AddRange(New Object() {"00 None", "01 QC 67", "02 QC 71.9", "03 QC 74.4", "04 QC 77.0", "05 QC 79.7", "06 QC 82.5", "07 QC 85.4", "08 QC 88.5", "09 QC 91.5", "10 QC 94.8", "11 QC 97.4", "12 QC 100.0", "13 QC 103.5", "14 QC 107.2", "15 QC 110.9", "16 QC 114.8", "17 QC 118.8", "18 QC 123.0", "19 QC 127.3", "20 QC 131.8", "21 QC 136.5", "22 QC 141.3", "23 QC 146.2", "24 QC 151.4", "25 QC 156.7", "26 QC 162.2", "27 QC 167.9", "28 QC 173.8", "29 QC 179.9", "30 QC 186.2", "31 QC 192.8", "32 QC 203.5", "33 QC 210.7", "34 QC 218.1", "35 QC 225.7", "36 QC 233.6", "37 QC 241.8", "38 QC 250.3", "39 QC 69.4", "40 QC 159.8", "41 QC 165.5", "42 QC 171.3", "43 QC 177.3", "44 None", "45 QC 183.5", "46 QC 189.9", "47 QC 196.6", "48 QC 199.5", "49 QC 206.5", "50 QC 229.1", "51 QC 254.1", "DQC 023", "DQC 025", "DQC 026", "DQC 031", "DQC 032", "DQC 036", "DQC 043", "DQC 047", "DQC 051", "DQC 053", "DQC 054", "DQC 065", "DQC 071", "DQC 072", "DQC 073", "DQC 074", "DQC 114", "DQC 115", "DQC 116", "DQC 122", "DQC 125", "DQC 131", "DQC 132", "DQC 134", "DQC 143", "DQC 145", "DQC 152", "DQC 155", "DQC 156", "DQC 162", "DQC 165", "DQC 172", "DQC 174", "DQC 205", "DQC 212", "DQC 223", "DQC 225", "DQC 226", "DQC 243", "DQC 244", "DQC 245", "DQC 246", "DQC 251", "DQC 252", "DQC 255", "DQC 261", "DQC 263", "DQC 265", "DQC 266", "DQC 271", "DQC 274", "DQC 306", "DQC 311", "DQC 315", "DQC 325", "DQC 331", "DQC 332", "DQC 343", "DQC 346", "DQC 351", "DQC 356", "DQC 364", "DQC 365", "DQC 371", "DQC 411", "DQC 412", "DQC 413", "DQC 423", "DQC 431", "DQC 432", "DQC 445", "DQC 446", "DQC 452", "DQC 454", "DQC 455", "DQC 462", "DQC 464", "DQC 465", "DQC 466", "DQC 503", "DQC 506", "DQC 516", "DQC 523", "DQC 532", "DQC 546", "DQC 565", "DQC 606", "DQC 612", "DQC 624", "DQC 627", "DQC 631", "DQC 632", "DQC 645", "DQC 654", "DQC 662", "DQC 664", "DQC 703", "DQC 712", "DQC 723", "DQC 731", "DQC 732", "DQC 734", "DQC 743", "DQC 754"})
        Me.cmbTxSccPwr.Location = New System.Drawing.Point(111, 93)
        Me.cmbTxSccPwr.Name = "cmbTxSccPwr"
        Me.cmbTxSccPwr.Size = New System.Drawing.Size(94, 21)
        Me.cmbTxSccPwr.TabIndex = 2
        '
        'Label80
        '
        Me.Label80.AutoSize = True
        Me.Label80.Location = New System.Drawing.Point(202, 70)
        Me.Label80.Name = "Label80"
        Me.Label80.Size = New System.Drawing.Size(29, 13)
        Me.Label80.TabIndex = 19
        Me.Label80.Text = "MHz"
        '
        'Label81
        '
        Me.Label81.AutoSize = True
        Me.Label81.Location = New System.Drawing.Point(206, 97)
        Me.Label81.Name = "Label81"
        Me.Label81.Size = New System.Drawing.Size(20, 13)
        Me.Label81.TabIndex = 20
        Me.Label81.Text = "Hz"
        '
        'cmbTxFrqTablePwr
        '
        Me.cmbTxFrqTablePwr.FormattingEnabled = True
        Me.cmbTxFrqTablePwr.Location = New System.Drawing.Point(8, 40)
        Me.cmbTxFrqTablePwr.Name = "cmbTxFrqTablePwr"
        Me.cmbTxFrqTablePwr.Size = New System.Drawing.Size(218, 21)
        Me.cmbTxFrqTablePwr.TabIndex = 0
        '
        'chkCompandPwr
        '
        Me.chkCompandPwr.AutoSize = True
        Me.chkCompandPwr.Location = New System.Drawing.Point(8, 126)
        Me.chkCompandPwr.Name = "chkCompandPwr"
        Me.chkCompandPwr.Size = New System.Drawing.Size(71, 17)
        Me.chkCompandPwr.TabIndex = 3
        Me.chkCompandPwr.Text = "Compand"
        Me.chkCompandPwr.UseVisualStyleBackColor = True
        '
        'chkQCEncodePolPwr
        '
        Me.chkQCEncodePolPwr.AutoSize = True
        Me.chkQCEncodePolPwr.Location = New System.Drawing.Point(97, 126)
        Me.chkQCEncodePolPwr.Name = "chkQCEncodePolPwr"
        Me.chkQCEncodePolPwr.Size = New System.Drawing.Size(79, 17)
        Me.chkQCEncodePolPwr.TabIndex = 4
        Me.chkQCEncodePolPwr.Text = "DQC Invert"
        Me.chkQCEncodePolPwr.UseVisualStyleBackColor = True
        '
        'rtbTxFreqPwr
        '
        Me.rtbTxFreqPwr.Location = New System.Drawing.Point(111, 67)
        Me.rtbTxFreqPwr.Multiline = False
        Me.rtbTxFreqPwr.Name = "rtbTxFreqPwr"
        Me.rtbTxFreqPwr.ScrollBars = System.Windows.Forms.RichTextBoxScrollBars.None
        Me.rtbTxFreqPwr.Size = New System.Drawing.Size(89, 20)
        Me.rtbTxFreqPwr.TabIndex = 1
        Me.rtbTxFreqPwr.Text = ""
        '
        'gbProgID
        '
        Me.gbProgID.Controls.Add(Me.gbPD)
        Me.gbProgID.Controls.Add(Me.gbRFD)
        Me.gbProgID.Controls.Add(Me.gbRadioID)
        Me.gbProgID.Location = New System.Drawing.Point(3, 3393)
        Me.gbProgID.Name = "gbProgID"
        Me.gbProgID.Size = New System.Drawing.Size(766, 373)
        Me.gbProgID.TabIndex = 50
        Me.gbProgID.TabStop = False
        Me.gbProgID.Text = "Program ID"
        Me.gbProgID.Visible = False
        '
        'gbPD
        '
        Me.gbPD.Controls.Add(Me.lblDLFW)
        Me.gbPD.Controls.Add(Me.lblFingerCode)
        Me.gbPD.Controls.Add(Me.rtbFinger)
        Me.gbPD.Location = New System.Drawing.Point(12, 176)
        Me.gbPD.Name = "gbPD"
        Me.gbPD.Size = New System.Drawing.Size(308, 104)
        Me.gbPD.TabIndex = 8
        Me.gbPD.TabStop = False
        Me.gbPD.Text = "Programming Data"
        '
        'lblDLFW
        '
        Me.lblDLFW.AutoSize = True
        Me.lblDLFW.Location = New System.Drawing.Point(15, 51)
        Me.lblDLFW.Name = "lblDLFW"
        Me.lblDLFW.Size = New System.Drawing.Size(135, 13)
        Me.lblDLFW.TabIndex = 1
        Me.lblDLFW.Text = "Date Last Re-Programmed:"
        '
        'lblFingerCode
        '
        Me.lblFingerCode.AutoSize = True
        Me.lblFingerCode.Location = New System.Drawing.Point(15, 28)
        Me.lblFingerCode.Name = "lblFingerCode"
        Me.lblFingerCode.Size = New System.Drawing.Size(67, 13)
        Me.lblFingerCode.TabIndex = 0
        Me.lblFingerCode.Text = "Finger Code:"
        '
        'rtbFinger
        '
        Me.rtbFinger.DetectUrls = False
        Me.rtbFinger.Location = New System.Drawing.Point(97, 25)
        Me.rtbFinger.MaxLength = 34
        Me.rtbFinger.Multiline = False
        Me.rtbFinger.Name = "rtbFinger"
        Me.rtbFinger.Size = New System.Drawing.Size(43, 20)
        Me.rtbFinger.TabIndex = 10
        Me.rtbFinger.Text = ""
        Me.rtbFinger.WordWrap = False
        '
        'gbRFD
        '
        Me.gbRFD.Controls.Add(Me.lblAlignFreq)
        Me.gbRFD.Controls.Add(Me.lblMaxFreq)
        Me.gbRFD.Controls.Add(Me.lblMinFreq)
        Me.gbRFD.Location = New System.Drawing.Point(326, 20)
        Me.gbRFD.Name = "gbRFD"
        Me.gbRFD.Size = New System.Drawing.Size(292, 120)
        Me.gbRFD.TabIndex = 7
        Me.gbRFD.TabStop = False
        Me.gbRFD.Text = "Radio Frequency Data"
        '
        'lblAlignFreq
        '
        Me.lblAlignFreq.AutoSize = True
        Me.lblAlignFreq.Location = New System.Drawing.Point(15, 74)
        Me.lblAlignFreq.Name = "lblAlignFreq"
        Me.lblAlignFreq.Size = New System.Drawing.Size(109, 13)
        Me.lblAlignFreq.TabIndex = 2
        Me.lblAlignFreq.Text = "Alignment Frequency:"
        '
        'lblMaxFreq
        '
        Me.lblMaxFreq.AutoSize = True
        Me.lblMaxFreq.Location = New System.Drawing.Point(15, 51)
        Me.lblMaxFreq.Name = "lblMaxFreq"
        Me.lblMaxFreq.Size = New System.Drawing.Size(107, 13)
        Me.lblMaxFreq.TabIndex = 1
        Me.lblMaxFreq.Text = "Maximum Frequency:"
        '
        'lblMinFreq
        '
        Me.lblMinFreq.AutoSize = True
        Me.lblMinFreq.Location = New System.Drawing.Point(15, 28)
        Me.lblMinFreq.Name = "lblMinFreq"
        Me.lblMinFreq.Size = New System.Drawing.Size(104, 13)
        Me.lblMinFreq.TabIndex = 0
        Me.lblMinFreq.Text = "Minimum Frequency:"
        '
        'gbRadioID
        '
        Me.gbRadioID.Controls.Add(Me.lblBoardSerNum)
        Me.gbRadioID.Controls.Add(Me.lblFCCID)
        Me.gbRadioID.Controls.Add(Me.lblEEDOM)
        Me.gbRadioID.Controls.Add(Me.lblSERIALN)
        Me.gbRadioID.Controls.Add(Me.lblFWRev)
        Me.gbRadioID.Location = New System.Drawing.Point(12, 20)
        Me.gbRadioID.Name = "gbRadioID"
        Me.gbRadioID.Size = New System.Drawing.Size(308, 150)
        Me.gbRadioID.TabIndex = 6
        Me.gbRadioID.TabStop = False
        Me.gbRadioID.Text = "Radio Identification"
        '
        'lblBoardSerNum
        '
        Me.lblBoardSerNum.AutoSize = True
        Me.lblBoardSerNum.Location = New System.Drawing.Point(15, 74)
        Me.lblBoardSerNum.Name = "lblBoardSerNum"
        Me.lblBoardSerNum.Size = New System.Drawing.Size(107, 13)
        Me.lblBoardSerNum.TabIndex = 4
        Me.lblBoardSerNum.Text = "Board Serial Number:"
        '
        'lblFCCID
        '
        Me.lblFCCID.AutoSize = True
        Me.lblFCCID.Location = New System.Drawing.Point(15, 123)
        Me.lblFCCID.Name = "lblFCCID"
        Me.lblFCCID.Size = New System.Drawing.Size(44, 13)
        Me.lblFCCID.TabIndex = 3
        Me.lblFCCID.Text = "FCC ID:"
        '
        'lblEEDOM
        '
        Me.lblEEDOM.AutoSize = True
        Me.lblEEDOM.Location = New System.Drawing.Point(15, 100)
        Me.lblEEDOM.Name = "lblEEDOM"
        Me.lblEEDOM.Size = New System.Drawing.Size(108, 13)
        Me.lblEEDOM.TabIndex = 2
        Me.lblEEDOM.Text = "Date of Manufacture:"
        '
        'lblSERIALN
        '
        Me.lblSERIALN.AutoSize = True
        Me.lblSERIALN.Location = New System.Drawing.Point(15, 51)
        Me.lblSERIALN.Name = "lblSERIALN"
        Me.lblSERIALN.Size = New System.Drawing.Size(103, 13)
        Me.lblSERIALN.TabIndex = 1
        Me.lblSERIALN.Text = "Case Serial Number:"
        '
        'lblFWRev
        '
        Me.lblFWRev.AutoSize = True
        Me.lblFWRev.Location = New System.Drawing.Point(15, 28)
        Me.lblFWRev.Name = "lblFWRev"
        Me.lblFWRev.Size = New System.Drawing.Size(90, 13)
        Me.lblFWRev.TabIndex = 0
        Me.lblFWRev.Text = "Firmware Version:"
        '
        'gbSelcall
        '
        Me.gbSelcall.Anchor = System.Windows.Forms.AnchorStyles.Left
        Me.gbSelcall.Controls.Add(Me.TableLayoutPanel3)
        Me.gbSelcall.Controls.Add(Me.TableLayoutPanel2)
        Me.gbSelcall.Controls.Add(Me.cmdReset)
        Me.gbSelcall.Controls.Add(Me.Label110)
        Me.gbSelcall.Location = New System.Drawing.Point(3, 2953)
        Me.gbSelcall.Name = "gbSelcall"
        Me.gbSelcall.Size = New System.Drawing.Size(766, 434)
        Me.gbSelcall.TabIndex = 0
        Me.gbSelcall.TabStop = False
        Me.gbSelcall.Text = "Selcall"
        Me.gbSelcall.Visible = False
        '
        'TableLayoutPanel3
        '
        Me.TableLayoutPanel3.ColumnCount = 3
        Me.TableLayoutPanel3.ColumnStyles.Add(New System.Windows.Forms.ColumnStyle)
        Me.TableLayoutPanel3.ColumnStyles.Add(New System.Windows.Forms.ColumnStyle(System.Windows.Forms.SizeType.Percent, 100.0!))
        Me.TableLayoutPanel3.ColumnStyles.Add(New System.Windows.Forms.ColumnStyle)
        Me.TableLayoutPanel3.Controls.Add(Me.Label83, 0, 0)
        Me.TableLayoutPanel3.Controls.Add(Me.rtbIDCodeE, 1, 0)
        Me.TableLayoutPanel3.Controls.Add(Me.Label12, 2, 0)
        Me.TableLayoutPanel3.Controls.Add(Me.Label10, 2, 2)
        Me.TableLayoutPanel3.Controls.Add(Me.Label107, 0, 1)
        Me.TableLayoutPanel3.Controls.Add(Me.rtbIDDuration, 1, 2)
        Me.TableLayoutPanel3.Controls.Add(Me.rtbIDDelay, 1, 1)
        Me.TableLayoutPanel3.Controls.Add(Me.Label108, 2, 1)
        Me.TableLayoutPanel3.Controls.Add(Me.Label109, 0, 2)
        Me.TableLayoutPanel3.Location = New System.Drawing.Point(13, 193)
        Me.TableLayoutPanel3.Name = "TableLayoutPanel3"
        Me.TableLayoutPanel3.RowCount = 3
        Me.TableLayoutPanel3.RowStyles.Add(New System.Windows.Forms.RowStyle(System.Windows.Forms.SizeType.Percent, 25.0!))
        Me.TableLayoutPanel3.RowStyles.Add(New System.Windows.Forms.RowStyle(System.Windows.Forms.SizeType.Percent, 25.0!))
        Me.TableLayoutPanel3.RowStyles.Add(New System.Windows.Forms.RowStyle(System.Windows.Forms.SizeType.Percent, 25.0!))
        Me.TableLayoutPanel3.Size = New System.Drawing.Size(234, 102)
        Me.TableLayoutPanel3.TabIndex = 1
        '
        'Label83
        '
        Me.Label83.Anchor = System.Windows.Forms.AnchorStyles.Left
        Me.Label83.AutoSize = True
        Me.Label83.Location = New System.Drawing.Point(3, 10)
        Me.Label83.Name = "Label83"
        Me.Label83.Size = New System.Drawing.Size(42, 13)
        Me.Label83.TabIndex = 110
        Me.Label83.Text = "Repeat"
        '
        'rtbIDCodeE
        '
        Me.rtbIDCodeE.Anchor = System.Windows.Forms.AnchorStyles.Right
        Me.rtbIDCodeE.Location = New System.Drawing.Point(154, 7)
        Me.rtbIDCodeE.Multiline = False
        Me.rtbIDCodeE.Name = "rtbIDCodeE"
        Me.rtbIDCodeE.ScrollBars = System.Windows.Forms.RichTextBoxScrollBars.None
        Me.rtbIDCodeE.Size = New System.Drawing.Size(51, 20)
        Me.rtbIDCodeE.TabIndex = 0
        Me.rtbIDCodeE.Tag = "D|450|2110|"
        Me.rtbIDCodeE.Text = ""
        '
        'Label12
        '
        Me.Label12.Anchor = System.Windows.Forms.AnchorStyles.None
        Me.Label12.AutoSize = True
        Me.Label12.Location = New System.Drawing.Point(211, 10)
        Me.Label12.Name = "Label12"
        Me.Label12.Size = New System.Drawing.Size(20, 13)
        Me.Label12.TabIndex = 115
        Me.Label12.Text = "Hz"
        '
        'Label10
        '
        Me.Label10.Anchor = System.Windows.Forms.AnchorStyles.None
        Me.Label10.AutoSize = True
        Me.Label10.Location = New System.Drawing.Point(211, 78)
        Me.Label10.Name = "Label10"
        Me.Label10.Size = New System.Drawing.Size(20, 13)
        Me.Label10.TabIndex = 121
        Me.Label10.Text = "ms"
        '
        'Label107
        '
        Me.Label107.Anchor = System.Windows.Forms.AnchorStyles.Left
        Me.Label107.AutoSize = True
        Me.Label107.Location = New System.Drawing.Point(3, 44)
        Me.Label107.Name = "Label107"
        Me.Label107.Size = New System.Drawing.Size(89, 13)
        Me.Label107.TabIndex = 59
        Me.Label107.Text = "Selcall start delay"
        '
        'rtbIDDuration
        '
        Me.rtbIDDuration.Anchor = System.Windows.Forms.AnchorStyles.Right
        Me.rtbIDDuration.Location = New System.Drawing.Point(154, 75)
        Me.rtbIDDuration.Multiline = False
        Me.rtbIDDuration.Name = "rtbIDDuration"
        Me.rtbIDDuration.Size = New System.Drawing.Size(51, 20)
        Me.rtbIDDuration.TabIndex = 2
        Me.rtbIDDuration.Tag = "D|1|8000|"
        Me.rtbIDDuration.Text = ""
        '
        'rtbIDDelay
        '
        Me.rtbIDDelay.Anchor = System.Windows.Forms.AnchorStyles.Right
        Me.rtbIDDelay.Location = New System.Drawing.Point(154, 41)
        Me.rtbIDDelay.Multiline = False
        Me.rtbIDDelay.Name = "rtbIDDelay"
        Me.rtbIDDelay.Size = New System.Drawing.Size(51, 20)
        Me.rtbIDDelay.TabIndex = 1
        Me.rtbIDDelay.Tag = "D|1|8000|"
        Me.rtbIDDelay.Text = ""
        '
        'Label108
        '
        Me.Label108.Anchor = System.Windows.Forms.AnchorStyles.None
        Me.Label108.AutoSize = True
        Me.Label108.Location = New System.Drawing.Point(211, 44)
        Me.Label108.Name = "Label108"
        Me.Label108.Size = New System.Drawing.Size(20, 13)
        Me.Label108.TabIndex = 60
        Me.Label108.Text = "ms"
        '
        'Label109
        '
        Me.Label109.Anchor = System.Windows.Forms.AnchorStyles.Left
        Me.Label109.AutoSize = True
        Me.Label109.Location = New System.Drawing.Point(3, 78)
        Me.Label109.Name = "Label109"
        Me.Label109.Size = New System.Drawing.Size(75, 13)
        Me.Label109.TabIndex = 56
        Me.Label109.Text = "Selcall on time"
        '
        'TableLayoutPanel2
        '
        Me.TableLayoutPanel2.ColumnCount = 7
        Me.TableLayoutPanel2.ColumnStyles.Add(New System.Windows.Forms.ColumnStyle)
        Me.TableLayoutPanel2.ColumnStyles.Add(New System.Windows.Forms.ColumnStyle)
        Me.TableLayoutPanel2.ColumnStyles.Add(New System.Windows.Forms.ColumnStyle)
        Me.TableLayoutPanel2.ColumnStyles.Add(New System.Windows.Forms.ColumnStyle(System.Windows.Forms.SizeType.Percent, 100.0!))
        Me.TableLayoutPanel2.ColumnStyles.Add(New System.Windows.Forms.ColumnStyle)
    End Sub

End Class
