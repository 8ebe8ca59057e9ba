Partial Class frmMain
    Inherits System.Windows.Forms.Form

    'NOTE: The following procedure is required by the Windows Form Designer
    'It can be modified using the Windows Form Designer.  
    'Do not modify it using the code editor.
    <System.Diagnostics.DebuggerStepThrough()> _
    Private Sub InitializeComponentPart6()

        Me.TableLayoutPanel2.ColumnStyles.Add(New System.Windows.Forms.ColumnStyle())
        Me.TableLayoutPanel2.ColumnStyles.Add(New System.Windows.Forms.ColumnStyle())
        Me.TableLayoutPanel2.Controls.Add(Me.Label106, 0, 0)
        Me.TableLayoutPanel2.Controls.Add(Me.rtbIDCode0, 1, 0)
        Me.TableLayoutPanel2.Controls.Add(Me.lblhz0, 2, 0)
        Me.TableLayoutPanel2.Controls.Add(Me.Label101, 4, 0)
        Me.TableLayoutPanel2.Controls.Add(Me.rtbIDCode5, 5, 0)
        Me.TableLayoutPanel2.Controls.Add(Me.lblhz5, 6, 0)
        Me.TableLayoutPanel2.Controls.Add(Me.Label105, 0, 1)
        Me.TableLayoutPanel2.Controls.Add(Me.rtbIDCode1, 1, 1)
        Me.TableLayoutPanel2.Controls.Add(Me.lblhz1, 2, 1)
        Me.TableLayoutPanel2.Controls.Add(Me.Label100, 4, 1)
        Me.TableLayoutPanel2.Controls.Add(Me.Label102, 0, 4)
        Me.TableLayoutPanel2.Controls.Add(Me.lblhz9, 6, 4)
        Me.TableLayoutPanel2.Controls.Add(Me.Label97, 4, 4)
        Me.TableLayoutPanel2.Controls.Add(Me.rtbIDCode9, 5, 4)
        Me.TableLayoutPanel2.Controls.Add(Me.Label104, 0, 3)
        Me.TableLayoutPanel2.Controls.Add(Me.lblhz4, 2, 4)
        Me.TableLayoutPanel2.Controls.Add(Me.rtbIDCode6, 5, 1)
        Me.TableLayoutPanel2.Controls.Add(Me.Label99, 4, 3)
        Me.TableLayoutPanel2.Controls.Add(Me.rtbIDCode4, 1, 4)
        Me.TableLayoutPanel2.Controls.Add(Me.Label103, 0, 2)
        Me.TableLayoutPanel2.Controls.Add(Me.lblhz8, 6, 3)
        Me.TableLayoutPanel2.Controls.Add(Me.lblhz6, 6, 1)
        Me.TableLayoutPanel2.Controls.Add(Me.lblhz3, 2, 3)
        Me.TableLayoutPanel2.Controls.Add(Me.rtbIDCode2, 1, 2)
        Me.TableLayoutPanel2.Controls.Add(Me.rtbIDCode8, 5, 3)
        Me.TableLayoutPanel2.Controls.Add(Me.Label98, 4, 2)
        Me.TableLayoutPanel2.Controls.Add(Me.lblhz2, 2, 2)
        Me.TableLayoutPanel2.Controls.Add(Me.rtbIDCode7, 5, 2)
        Me.TableLayoutPanel2.Controls.Add(Me.rtbIDCode3, 1, 3)
        Me.TableLayoutPanel2.Controls.Add(Me.lblhz7, 6, 2)
        Me.TableLayoutPanel2.Location = New System.Drawing.Point(13, 19)
        Me.TableLayoutPanel2.Name = "TableLayoutPanel2"
        Me.TableLayoutPanel2.RowCount = 5
        Me.TableLayoutPanel2.RowStyles.Add(New System.Windows.Forms.RowStyle(System.Windows.Forms.SizeType.Percent, 14.28571!))
        Me.TableLayoutPanel2.RowStyles.Add(New System.Windows.Forms.RowStyle(System.Windows.Forms.SizeType.Percent, 14.28571!))
        Me.TableLayoutPanel2.RowStyles.Add(New System.Windows.Forms.RowStyle(System.Windows.Forms.SizeType.Percent, 14.28571!))
        Me.TableLayoutPanel2.RowStyles.Add(New System.Windows.Forms.RowStyle(System.Windows.Forms.SizeType.Percent, 14.28571!))
        Me.TableLayoutPanel2.RowStyles.Add(New System.Windows.Forms.RowStyle(System.Windows.Forms.SizeType.Percent, 14.28571!))
        Me.TableLayoutPanel2.Size = New System.Drawing.Size(234, 168)
        Me.TableLayoutPanel2.TabIndex = 0
        '
        'Label106
        '
        Me.Label106.Anchor = System.Windows.Forms.AnchorStyles.None
        Me.Label106.AutoSize = True
        Me.Label106.Location = New System.Drawing.Point(3, 10)
        Me.Label106.Name = "Label106"
        Me.Label106.Size = New System.Drawing.Size(13, 13)
        Me.Label106.TabIndex = 76
        Me.Label106.Text = "0"
        '
        'rtbIDCode0
        '
        Me.rtbIDCode0.Anchor = System.Windows.Forms.AnchorStyles.None
        Me.rtbIDCode0.Location = New System.Drawing.Point(22, 6)
        Me.rtbIDCode0.Multiline = False
        Me.rtbIDCode0.Name = "rtbIDCode0"
        Me.rtbIDCode0.ScrollBars = System.Windows.Forms.RichTextBoxScrollBars.None
        Me.rtbIDCode0.Size = New System.Drawing.Size(51, 20)
        Me.rtbIDCode0.TabIndex = 0
        Me.rtbIDCode0.Tag = "D|450|2110|"
        Me.rtbIDCode0.Text = ""
        '
        'lblhz0
        '
        Me.lblhz0.Anchor = System.Windows.Forms.AnchorStyles.None
        Me.lblhz0.AutoSize = True
        Me.lblhz0.Location = New System.Drawing.Point(79, 10)
        Me.lblhz0.Name = "lblhz0"
        Me.lblhz0.Size = New System.Drawing.Size(20, 13)
        Me.lblhz0.TabIndex = 0
        Me.lblhz0.Text = "Hz"
        '
        'Label101
        '
        Me.Label101.Anchor = System.Windows.Forms.AnchorStyles.None
        Me.Label101.AutoSize = True
        Me.Label101.Location = New System.Drawing.Point(135, 10)
        Me.Label101.Name = "Label101"
        Me.Label101.Size = New System.Drawing.Size(13, 13)
        Me.Label101.TabIndex = 81
        Me.Label101.Text = "5"
        '
        'rtbIDCode5
        '
        Me.rtbIDCode5.Anchor = System.Windows.Forms.AnchorStyles.None
        Me.rtbIDCode5.Location = New System.Drawing.Point(154, 6)
        Me.rtbIDCode5.Multiline = False
        Me.rtbIDCode5.Name = "rtbIDCode5"
        Me.rtbIDCode5.ScrollBars = System.Windows.Forms.RichTextBoxScrollBars.None
        Me.rtbIDCode5.Size = New System.Drawing.Size(51, 20)
        Me.rtbIDCode5.TabIndex = 5
        Me.rtbIDCode5.Tag = "D|450|2110|"
        Me.rtbIDCode5.Text = ""
        '
        'lblhz5
        '
        Me.lblhz5.Anchor = System.Windows.Forms.AnchorStyles.None
        Me.lblhz5.AutoSize = True
        Me.lblhz5.Location = New System.Drawing.Point(211, 10)
        Me.lblhz5.Name = "lblhz5"
        Me.lblhz5.Size = New System.Drawing.Size(20, 13)
        Me.lblhz5.TabIndex = 91
        Me.lblhz5.Text = "Hz"
        '
        'Label105
        '
        Me.Label105.Anchor = System.Windows.Forms.AnchorStyles.None
        Me.Label105.AutoSize = True
        Me.Label105.Location = New System.Drawing.Point(3, 43)
        Me.Label105.Name = "Label105"
        Me.Label105.Size = New System.Drawing.Size(13, 13)
        Me.Label105.TabIndex = 77
        Me.Label105.Text = "1"
        '
        'rtbIDCode1
        '
        Me.rtbIDCode1.Anchor = System.Windows.Forms.AnchorStyles.None
        Me.rtbIDCode1.Location = New System.Drawing.Point(22, 39)
        Me.rtbIDCode1.Multiline = False
        Me.rtbIDCode1.Name = "rtbIDCode1"
        Me.rtbIDCode1.ScrollBars = System.Windows.Forms.RichTextBoxScrollBars.None
        Me.rtbIDCode1.Size = New System.Drawing.Size(51, 20)
        Me.rtbIDCode1.TabIndex = 1
        Me.rtbIDCode1.Tag = "D|450|2110|"
        Me.rtbIDCode1.Text = ""
        '
        'lblhz1
        '
        Me.lblhz1.Anchor = System.Windows.Forms.AnchorStyles.None
        Me.lblhz1.AutoSize = True
        Me.lblhz1.Location = New System.Drawing.Point(79, 43)
        Me.lblhz1.Name = "lblhz1"
        Me.lblhz1.Size = New System.Drawing.Size(20, 13)
        Me.lblhz1.TabIndex = 1
        Me.lblhz1.Text = "Hz"
        '
        'Label100
        '
        Me.Label100.AutoSize = True
        Me.Label100.Location = New System.Drawing.Point(135, 33)
        Me.Label100.Name = "Label100"
        Me.Label100.Size = New System.Drawing.Size(13, 13)
        Me.Label100.TabIndex = 82
        Me.Label100.Text = "6"
        '
        'Label102
        '
        Me.Label102.Anchor = System.Windows.Forms.AnchorStyles.None
        Me.Label102.AutoSize = True
        Me.Label102.Location = New System.Drawing.Point(3, 143)
        Me.Label102.Name = "Label102"
        Me.Label102.Size = New System.Drawing.Size(13, 13)
        Me.Label102.TabIndex = 80
        Me.Label102.Text = "4"
        '
        'lblhz9
        '
        Me.lblhz9.Anchor = System.Windows.Forms.AnchorStyles.None
        Me.lblhz9.AutoSize = True
        Me.lblhz9.Location = New System.Drawing.Point(211, 143)
        Me.lblhz9.Name = "lblhz9"
        Me.lblhz9.Size = New System.Drawing.Size(20, 13)
        Me.lblhz9.TabIndex = 95
        Me.lblhz9.Text = "Hz"
        '
        'Label97
        '
        Me.Label97.Anchor = System.Windows.Forms.AnchorStyles.None
        Me.Label97.AutoSize = True
        Me.Label97.Location = New System.Drawing.Point(135, 143)
        Me.Label97.Name = "Label97"
        Me.Label97.Size = New System.Drawing.Size(13, 13)
        Me.Label97.TabIndex = 85
        Me.Label97.Text = "9"
        '
        'rtbIDCode9
        '
        Me.rtbIDCode9.Anchor = System.Windows.Forms.AnchorStyles.None
        Me.rtbIDCode9.Location = New System.Drawing.Point(154, 140)
        Me.rtbIDCode9.Multiline = False
        Me.rtbIDCode9.Name = "rtbIDCode9"
        Me.rtbIDCode9.ScrollBars = System.Windows.Forms.RichTextBoxScrollBars.None
        Me.rtbIDCode9.Size = New System.Drawing.Size(51, 20)
        Me.rtbIDCode9.TabIndex = 9
        Me.rtbIDCode9.Tag = "D|450|2110|"
        Me.rtbIDCode9.Text = ""
        '
        'Label104
        '
        Me.Label104.Anchor = System.Windows.Forms.AnchorStyles.None
        Me.Label104.AutoSize = True
        Me.Label104.Location = New System.Drawing.Point(3, 109)
        Me.Label104.Name = "Label104"
        Me.Label104.Size = New System.Drawing.Size(13, 13)
        Me.Label104.TabIndex = 78
        Me.Label104.Text = "3"
        '
        'lblhz4
        '
        Me.lblhz4.Anchor = System.Windows.Forms.AnchorStyles.None
        Me.lblhz4.AutoSize = True
        Me.lblhz4.Location = New System.Drawing.Point(79, 143)
        Me.lblhz4.Name = "lblhz4"
        Me.lblhz4.Size = New System.Drawing.Size(20, 13)
        Me.lblhz4.TabIndex = 6
        Me.lblhz4.Text = "Hz"
        '
        'rtbIDCode6
        '
        Me.rtbIDCode6.Anchor = System.Windows.Forms.AnchorStyles.None
        Me.rtbIDCode6.Location = New System.Drawing.Point(154, 39)
        Me.rtbIDCode6.Multiline = False
        Me.rtbIDCode6.Name = "rtbIDCode6"
        Me.rtbIDCode6.ScrollBars = System.Windows.Forms.RichTextBoxScrollBars.None
        Me.rtbIDCode6.Size = New System.Drawing.Size(51, 20)
        Me.rtbIDCode6.TabIndex = 6
        Me.rtbIDCode6.Tag = "D|450|2110|"
        Me.rtbIDCode6.Text = ""
        '
        'Label99
        '
        Me.Label99.Anchor = System.Windows.Forms.AnchorStyles.None
        Me.Label99.AutoSize = True
        Me.Label99.Location = New System.Drawing.Point(135, 109)
        Me.Label99.Name = "Label99"
        Me.Label99.Size = New System.Drawing.Size(13, 13)
        Me.Label99.TabIndex = 83
        Me.Label99.Text = "8"
        '
        'rtbIDCode4
        '
        Me.rtbIDCode4.Anchor = System.Windows.Forms.AnchorStyles.None
        Me.rtbIDCode4.Location = New System.Drawing.Point(22, 140)
        Me.rtbIDCode4.Multiline = False
        Me.rtbIDCode4.Name = "rtbIDCode4"
        Me.rtbIDCode4.ScrollBars = System.Windows.Forms.RichTextBoxScrollBars.None
        Me.rtbIDCode4.Size = New System.Drawing.Size(51, 20)
        Me.rtbIDCode4.TabIndex = 4
        Me.rtbIDCode4.Tag = "D|450|2110|"
        Me.rtbIDCode4.Text = ""
        '
        'Label103
        '
        Me.Label103.Anchor = System.Windows.Forms.AnchorStyles.None
        Me.Label103.AutoSize = True
        Me.Label103.Location = New System.Drawing.Point(3, 76)
        Me.Label103.Name = "Label103"
        Me.Label103.Size = New System.Drawing.Size(13, 13)
        Me.Label103.TabIndex = 79
        Me.Label103.Text = "2"
        '
        'lblhz8
        '
        Me.lblhz8.Anchor = System.Windows.Forms.AnchorStyles.None
        Me.lblhz8.AutoSize = True
        Me.lblhz8.Location = New System.Drawing.Point(211, 109)
        Me.lblhz8.Name = "lblhz8"
        Me.lblhz8.Size = New System.Drawing.Size(20, 13)
        Me.lblhz8.TabIndex = 94
        Me.lblhz8.Text = "Hz"
        '
        'lblhz6
        '
        Me.lblhz6.Anchor = System.Windows.Forms.AnchorStyles.None
        Me.lblhz6.AutoSize = True
        Me.lblhz6.Location = New System.Drawing.Point(211, 43)
        Me.lblhz6.Name = "lblhz6"
        Me.lblhz6.Size = New System.Drawing.Size(20, 13)
        Me.lblhz6.TabIndex = 92
        Me.lblhz6.Text = "Hz"
        '
        'lblhz3
        '
        Me.lblhz3.Anchor = System.Windows.Forms.AnchorStyles.None
        Me.lblhz3.AutoSize = True
        Me.lblhz3.Location = New System.Drawing.Point(79, 109)
        Me.lblhz3.Name = "lblhz3"
        Me.lblhz3.Size = New System.Drawing.Size(20, 13)
        Me.lblhz3.TabIndex = 4
        Me.lblhz3.Text = "Hz"
        '
        'rtbIDCode2
        '
        Me.rtbIDCode2.Anchor = System.Windows.Forms.AnchorStyles.None
        Me.rtbIDCode2.Location = New System.Drawing.Point(22, 72)
        Me.rtbIDCode2.Multiline = False
        Me.rtbIDCode2.Name = "rtbIDCode2"
        Me.rtbIDCode2.ScrollBars = System.Windows.Forms.RichTextBoxScrollBars.None
        Me.rtbIDCode2.Size = New System.Drawing.Size(51, 20)
        Me.rtbIDCode2.TabIndex = 2
        Me.rtbIDCode2.Tag = "D|450|2110|"
        Me.rtbIDCode2.Text = ""
        '
        'rtbIDCode8
        '
        Me.rtbIDCode8.Anchor = System.Windows.Forms.AnchorStyles.None
        Me.rtbIDCode8.Location = New System.Drawing.Point(154, 105)
        Me.rtbIDCode8.Multiline = False
        Me.rtbIDCode8.Name = "rtbIDCode8"
        Me.rtbIDCode8.ScrollBars = System.Windows.Forms.RichTextBoxScrollBars.None
        Me.rtbIDCode8.Size = New System.Drawing.Size(51, 20)
        Me.rtbIDCode8.TabIndex = 8
        Me.rtbIDCode8.Tag = "D|450|2110|"
        Me.rtbIDCode8.Text = ""
        '
        'Label98
        '
        Me.Label98.Anchor = System.Windows.Forms.AnchorStyles.None
        Me.Label98.AutoSize = True
        Me.Label98.Location = New System.Drawing.Point(135, 76)
        Me.Label98.Name = "Label98"
        Me.Label98.Size = New System.Drawing.Size(13, 13)
        Me.Label98.TabIndex = 84
        Me.Label98.Text = "7"
        '
        'lblhz2
        '
        Me.lblhz2.Anchor = System.Windows.Forms.AnchorStyles.None
        Me.lblhz2.AutoSize = True
        Me.lblhz2.Location = New System.Drawing.Point(79, 76)
        Me.lblhz2.Name = "lblhz2"
        Me.lblhz2.Size = New System.Drawing.Size(20, 13)
        Me.lblhz2.TabIndex = 2
        Me.lblhz2.Text = "Hz"
        '
        'rtbIDCode7
        '
        Me.rtbIDCode7.Anchor = System.Windows.Forms.AnchorStyles.None
        Me.rtbIDCode7.Location = New System.Drawing.Point(154, 72)
        Me.rtbIDCode7.Multiline = False
        Me.rtbIDCode7.Name = "rtbIDCode7"
        Me.rtbIDCode7.ScrollBars = System.Windows.Forms.RichTextBoxScrollBars.None
        Me.rtbIDCode7.Size = New System.Drawing.Size(51, 20)
        Me.rtbIDCode7.TabIndex = 7
        Me.rtbIDCode7.Tag = "D|450|2110|"
        Me.rtbIDCode7.Text = ""
        '
        'rtbIDCode3
        '
        Me.rtbIDCode3.Anchor = System.Windows.Forms.AnchorStyles.None
        Me.rtbIDCode3.Location = New System.Drawing.Point(22, 105)
        Me.rtbIDCode3.Multiline = False
        Me.rtbIDCode3.Name = "rtbIDCode3"
        Me.rtbIDCode3.ScrollBars = System.Windows.Forms.RichTextBoxScrollBars.None
        Me.rtbIDCode3.Size = New System.Drawing.Size(51, 20)
        Me.rtbIDCode3.TabIndex = 3
        Me.rtbIDCode3.Tag = "D|450|2110|"
        Me.rtbIDCode3.Text = ""
        '
        'lblhz7
        '
        Me.lblhz7.Anchor = System.Windows.Forms.AnchorStyles.None
        Me.lblhz7.AutoSize = True
        Me.lblhz7.Location = New System.Drawing.Point(211, 76)
        Me.lblhz7.Name = "lblhz7"
        Me.lblhz7.Size = New System.Drawing.Size(20, 13)
        Me.lblhz7.TabIndex = 93
        Me.lblhz7.Text = "Hz"
        '
        'cmdReset
        '
        Me.cmdReset.Anchor = System.Windows.Forms.AnchorStyles.None
        Me.cmdReset.Location = New System.Drawing.Point(88, 331)
        Me.cmdReset.Name = "cmdReset"
        Me.cmdReset.Size = New System.Drawing.Size(67, 23)
        Me.cmdReset.TabIndex = 2
        Me.cmdReset.Text = "Reset"
        '
        'Label110
        '
        Me.Label110.Anchor = System.Windows.Forms.AnchorStyles.None
        Me.Label110.AutoSize = True
        Me.Label110.Location = New System.Drawing.Point(232, 278)
        Me.Label110.Name = "Label110"
        Me.Label110.Size = New System.Drawing.Size(0, 13)
        Me.Label110.TabIndex = 57
        '
        'Label11
        '
        Me.Label11.AutoSize = True
        Me.Label11.Location = New System.Drawing.Point(347, 30)
        Me.Label11.Name = "Label11"
        Me.Label11.Size = New System.Drawing.Size(63, 13)
        Me.Label11.TabIndex = 52
        Me.Label11.Text = "Description:"
        '
        'FlowLayoutPanel1
        '
        Me.FlowLayoutPanel1.Controls.Add(Me.gbMain_2)
        Me.FlowLayoutPanel1.Controls.Add(Me.gbInput1)
        Me.FlowLayoutPanel1.Controls.Add(Me.gbPower)
        Me.FlowLayoutPanel1.Controls.Add(Me.gbterminal)
        Me.FlowLayoutPanel1.Controls.Add(Me.gbDebug)
        Me.FlowLayoutPanel1.Controls.Add(Me.gbMain)
        Me.FlowLayoutPanel1.Controls.Add(Me.gbAlign)
        Me.FlowLayoutPanel1.Controls.Add(Me.gbSelcall)
        Me.FlowLayoutPanel1.Controls.Add(Me.gbProgID)
        Me.FlowLayoutPanel1.Controls.Add(Me.gbStatus)
        Me.FlowLayoutPanel1.Location = New System.Drawing.Point(5, 55)
        Me.FlowLayoutPanel1.Name = "FlowLayoutPanel1"
        Me.FlowLayoutPanel1.Size = New System.Drawing.Size(772, 437)
        Me.FlowLayoutPanel1.TabIndex = 53
        '
        'gbMain_2
        '
        Me.gbMain_2.Controls.Add(Me.gbVoiceMessages_2)
        Me.gbMain_2.Controls.Add(Me.gbEscalateChannel)
        Me.gbMain_2.Controls.Add(Me.gbMessageRepeat_2)
        Me.gbMain_2.Controls.Add(Me.GroupBox2)
        Me.gbMain_2.Controls.Add(Me.gbFreq_2)
        Me.gbMain_2.Location = New System.Drawing.Point(3, 3)
        Me.gbMain_2.Name = "gbMain_2"
        Me.gbMain_2.Size = New System.Drawing.Size(765, 428)
        Me.gbMain_2.TabIndex = 1
        Me.gbMain_2.TabStop = False
        Me.gbMain_2.Visible = False
        '
        'gbVoiceMessages_2
        '
        Me.gbVoiceMessages_2.Controls.Add(Me.tlpVoiceMessages)
        Me.gbVoiceMessages_2.Location = New System.Drawing.Point(235, 301)
        Me.gbVoiceMessages_2.Name = "gbVoiceMessages_2"
        Me.gbVoiceMessages_2.Size = New System.Drawing.Size(531, 129)
        Me.gbVoiceMessages_2.TabIndex = 3
        Me.gbVoiceMessages_2.TabStop = False
        Me.gbVoiceMessages_2.Text = "Voice Messages"
        '
        'tlpVoiceMessages
        '
        Me.tlpVoiceMessages.ColumnCount = 5
        Me.tlpVoiceMessages.ColumnStyles.Add(New System.Windows.Forms.ColumnStyle(System.Windows.Forms.SizeType.Absolute, 120.0!))
        Me.tlpVoiceMessages.ColumnStyles.Add(New System.Windows.Forms.ColumnStyle(System.Windows.Forms.SizeType.Percent, 25.0!))
        Me.tlpVoiceMessages.ColumnStyles.Add(New System.Windows.Forms.ColumnStyle(System.Windows.Forms.SizeType.Percent, 25.0!))
        Me.tlpVoiceMessages.ColumnStyles.Add(New System.Windows.Forms.ColumnStyle(System.Windows.Forms.SizeType.Percent, 25.0!))
        Me.tlpVoiceMessages.ColumnStyles.Add(New System.Windows.Forms.ColumnStyle(System.Windows.Forms.SizeType.Percent, 25.0!))
        Me.tlpVoiceMessages.Controls.Add(Me.cmdRecordClosed1_2, 3, 3)
        Me.tlpVoiceMessages.Controls.Add(Me.cmdPlayClosed1_2, 3, 2)
        Me.tlpVoiceMessages.Controls.Add(Me.cmdRecordOpen1_2, 4, 3)
        Me.tlpVoiceMessages.Controls.Add(Me.cmdPlayOpen1_2, 4, 2)
        Me.tlpVoiceMessages.Controls.Add(Me.cmdRecPwrFail_2, 1, 3)
        Me.tlpVoiceMessages.Controls.Add(Me.rtb_PwrFail_Time_2, 1, 1)
        Me.tlpVoiceMessages.Controls.Add(Me.cmdPlayPwrFail_2, 1, 2)
        Me.tlpVoiceMessages.Controls.Add(Me.cmdRecLoBat_2, 2, 3)
        Me.tlpVoiceMessages.Controls.Add(Me.lblPowerFail_2, 1, 0)
        Me.tlpVoiceMessages.Controls.Add(Me.rtb_LoBat_Time_2, 2, 1)
        Me.tlpVoiceMessages.Controls.Add(Me.cmdPlayLoBat_2, 2, 2)
        Me.tlpVoiceMessages.Controls.Add(Me.lbl_LoBat_Time_2, 2, 0)
        Me.tlpVoiceMessages.Controls.Add(Me.lblVM_MaxRecTime, 0, 1)
        Me.tlpVoiceMessages.Controls.Add(Me.lblVMReset_2, 4, 0)
        Me.tlpVoiceMessages.Controls.Add(Me.lblVMAssist_2, 3, 0)
        Me.tlpVoiceMessages.Controls.Add(Me.rtbOpen_Time1_2, 4, 1)
        Me.tlpVoiceMessages.Controls.Add(Me.rtbClosed_Time1_2, 3, 1)
        Me.tlpVoiceMessages.Location = New System.Drawing.Point(3, 16)
        Me.tlpVoiceMessages.Name = "tlpVoiceMessages"
        Me.tlpVoiceMessages.RowCount = 4
        Me.tlpVoiceMessages.RowStyles.Add(New System.Windows.Forms.RowStyle(System.Windows.Forms.SizeType.Percent, 25.0!))
        Me.tlpVoiceMessages.RowStyles.Add(New System.Windows.Forms.RowStyle(System.Windows.Forms.SizeType.Percent, 25.0!))
        Me.tlpVoiceMessages.RowStyles.Add(New System.Windows.Forms.RowStyle(System.Windows.Forms.SizeType.Percent, 25.0!))
        Me.tlpVoiceMessages.RowStyles.Add(New System.Windows.Forms.RowStyle(System.Windows.Forms.SizeType.Percent, 25.0!))
        Me.tlpVoiceMessages.Size = New System.Drawing.Size(520, 111)
        Me.tlpVoiceMessages.TabIndex = 0
        '
        'cmdRecordClosed1_2
        '
        Me.cmdRecordClosed1_2.Anchor = System.Windows.Forms.AnchorStyles.None
        Me.cmdRecordClosed1_2.Location = New System.Drawing.Point(336, 86)
        Me.cmdRecordClosed1_2.Name = "cmdRecordClosed1_2"
        Me.cmdRecordClosed1_2.Size = New System.Drawing.Size(67, 20)
        Me.cmdRecordClosed1_2.TabIndex = 5
        Me.cmdRecordClosed1_2.Text = "Record"
        '
        'cmdPlayClosed1_2
        '
        Me.cmdPlayClosed1_2.Anchor = System.Windows.Forms.AnchorStyles.None
        Me.cmdPlayClosed1_2.Location = New System.Drawing.Point(336, 57)
        Me.cmdPlayClosed1_2.Name = "cmdPlayClosed1_2"
        Me.cmdPlayClosed1_2.Size = New System.Drawing.Size(67, 20)
        Me.cmdPlayClosed1_2.TabIndex = 4
        Me.cmdPlayClosed1_2.Text = "Play"
        '
        'cmdRecordOpen1_2
        '
        Me.cmdRecordOpen1_2.Anchor = System.Windows.Forms.AnchorStyles.None
        Me.cmdRecordOpen1_2.Location = New System.Drawing.Point(436, 86)
        Me.cmdRecordOpen1_2.Name = "cmdRecordOpen1_2"
        Me.cmdRecordOpen1_2.Size = New System.Drawing.Size(67, 20)
        Me.cmdRecordOpen1_2.TabIndex = 7
        Me.cmdRecordOpen1_2.Text = "Record"
        '
        'cmdPlayOpen1_2
        '
        Me.cmdPlayOpen1_2.Anchor = System.Windows.Forms.AnchorStyles.None
        Me.cmdPlayOpen1_2.Location = New System.Drawing.Point(436, 57)
        Me.cmdPlayOpen1_2.Name = "cmdPlayOpen1_2"
        Me.cmdPlayOpen1_2.Size = New System.Drawing.Size(67, 20)
        Me.cmdPlayOpen1_2.TabIndex = 6
        Me.cmdPlayOpen1_2.Text = "Play"
        '
        'cmdRecPwrFail_2
        '
        Me.cmdRecPwrFail_2.Anchor = System.Windows.Forms.AnchorStyles.None
        Me.cmdRecPwrFail_2.Location = New System.Drawing.Point(136, 85)
        Me.cmdRecPwrFail_2.Name = "cmdRecPwrFail_2"
        Me.cmdRecPwrFail_2.Size = New System.Drawing.Size(67, 21)
        Me.cmdRecPwrFail_2.TabIndex = 1
        Me.cmdRecPwrFail_2.Text = "Record"
        '
        'rtb_PwrFail_Time_2
        '
        Me.rtb_PwrFail_Time_2.Anchor = System.Windows.Forms.AnchorStyles.None
        Me.rtb_PwrFail_Time_2.BackColor = System.Drawing.SystemColors.Window
        Me.rtb_PwrFail_Time_2.Location = New System.Drawing.Point(133, 31)
        Me.rtb_PwrFail_Time_2.Multiline = False
        Me.rtb_PwrFail_Time_2.Name = "rtb_PwrFail_Time_2"
        Me.rtb_PwrFail_Time_2.ReadOnly = True
        Me.rtb_PwrFail_Time_2.Size = New System.Drawing.Size(73, 18)
        Me.rtb_PwrFail_Time_2.TabIndex = 92
        Me.rtb_PwrFail_Time_2.TabStop = False
        Me.rtb_PwrFail_Time_2.Text = ""
        '
        'cmdPlayPwrFail_2
        '
        Me.cmdPlayPwrFail_2.Anchor = System.Windows.Forms.AnchorStyles.None
        Me.cmdPlayPwrFail_2.Location = New System.Drawing.Point(136, 57)
        Me.cmdPlayPwrFail_2.Name = "cmdPlayPwrFail_2"
        Me.cmdPlayPwrFail_2.Size = New System.Drawing.Size(67, 21)
        Me.cmdPlayPwrFail_2.TabIndex = 0
        Me.cmdPlayPwrFail_2.Text = "Play"
        '
        'cmdRecLoBat_2
        '
        Me.cmdRecLoBat_2.Anchor = System.Windows.Forms.AnchorStyles.None
        Me.cmdRecLoBat_2.Location = New System.Drawing.Point(236, 85)
        Me.cmdRecLoBat_2.Name = "cmdRecLoBat_2"
        Me.cmdRecLoBat_2.Size = New System.Drawing.Size(67, 21)
        Me.cmdRecLoBat_2.TabIndex = 3
        Me.cmdRecLoBat_2.Text = "Record"
        '
        'lblPowerFail_2
        '
        Me.lblPowerFail_2.Anchor = System.Windows.Forms.AnchorStyles.None
        Me.lblPowerFail_2.AutoSize = True
        Me.lblPowerFail_2.Location = New System.Drawing.Point(123, 7)
        Me.lblPowerFail_2.Name = "lblPowerFail_2"
        Me.lblPowerFail_2.Size = New System.Drawing.Size(94, 13)
        Me.lblPowerFail_2.TabIndex = 91
        Me.lblPowerFail_2.Text = "Escalate Message"
        '
        'rtb_LoBat_Time_2
        '
        Me.rtb_LoBat_Time_2.Anchor = System.Windows.Forms.AnchorStyles.None
        Me.rtb_LoBat_Time_2.BackColor = System.Drawing.SystemColors.Window
        Me.rtb_LoBat_Time_2.Location = New System.Drawing.Point(233, 31)
        Me.rtb_LoBat_Time_2.Multiline = False
        Me.rtb_LoBat_Time_2.Name = "rtb_LoBat_Time_2"
        Me.rtb_LoBat_Time_2.ReadOnly = True
        Me.rtb_LoBat_Time_2.Size = New System.Drawing.Size(73, 18)
        Me.rtb_LoBat_Time_2.TabIndex = 93
        Me.rtb_LoBat_Time_2.TabStop = False
        Me.rtb_LoBat_Time_2.Text = ""
        '
        'cmdPlayLoBat_2
        '
        Me.cmdPlayLoBat_2.Anchor = System.Windows.Forms.AnchorStyles.None
        Me.cmdPlayLoBat_2.Location = New System.Drawing.Point(236, 57)
        Me.cmdPlayLoBat_2.Name = "cmdPlayLoBat_2"
        Me.cmdPlayLoBat_2.Size = New System.Drawing.Size(67, 21)
        Me.cmdPlayLoBat_2.TabIndex = 2
        Me.cmdPlayLoBat_2.Text = "Play"
        '
        'lbl_LoBat_Time_2
        '
        Me.lbl_LoBat_Time_2.Anchor = System.Windows.Forms.AnchorStyles.None
        Me.lbl_LoBat_Time_2.AutoSize = True
        Me.lbl_LoBat_Time_2.Location = New System.Drawing.Point(227, 7)
        Me.lbl_LoBat_Time_2.Name = "lbl_LoBat_Time_2"
        Me.lbl_LoBat_Time_2.Size = New System.Drawing.Size(86, 13)
        Me.lbl_LoBat_Time_2.TabIndex = 92
        Me.lbl_LoBat_Time_2.Text = "Battery Message"
        '
        'lblVM_MaxRecTime
        '
        Me.lblVM_MaxRecTime.Anchor = System.Windows.Forms.AnchorStyles.None
        Me.lblVM_MaxRecTime.AutoSize = True
        Me.lblVM_MaxRecTime.Location = New System.Drawing.Point(7, 34)
        Me.lblVM_MaxRecTime.Name = "lblVM_MaxRecTime"
        Me.lblVM_MaxRecTime.Size = New System.Drawing.Size(106, 13)
        Me.lblVM_MaxRecTime.TabIndex = 94
        Me.lblVM_MaxRecTime.Text = "Maximum record time"
        '
        'lblVMReset_2
        '
        Me.lblVMReset_2.Anchor = System.Windows.Forms.AnchorStyles.None
        Me.lblVMReset_2.AutoSize = True
        Me.lblVMReset_2.Location = New System.Drawing.Point(429, 7)
        Me.lblVMReset_2.Name = "lblVMReset_2"
        Me.lblVMReset_2.Size = New System.Drawing.Size(81, 13)
        Me.lblVMReset_2.TabIndex = 95
        Me.lblVMReset_2.Text = "Reset Message"
        '
        'lblVMAssist_2
        '
        Me.lblVMAssist_2.Anchor = System.Windows.Forms.AnchorStyles.None
        Me.lblVMAssist_2.AutoSize = True
        Me.lblVMAssist_2.Location = New System.Drawing.Point(330, 7)
        Me.lblVMAssist_2.Name = "lblVMAssist_2"
        Me.lblVMAssist_2.Size = New System.Drawing.Size(80, 13)
        Me.lblVMAssist_2.TabIndex = 96
        Me.lblVMAssist_2.Text = "Assist Message"
        '
        'rtbOpen_Time1_2
        '
        Me.rtbOpen_Time1_2.Anchor = System.Windows.Forms.AnchorStyles.None
        Me.rtbOpen_Time1_2.BackColor = System.Drawing.SystemColors.Window
        Me.rtbOpen_Time1_2.Location = New System.Drawing.Point(433, 31)
        Me.rtbOpen_Time1_2.Multiline = False
        Me.rtbOpen_Time1_2.Name = "rtbOpen_Time1_2"
        Me.rtbOpen_Time1_2.ReadOnly = True
        Me.rtbOpen_Time1_2.Size = New System.Drawing.Size(73, 18)
        Me.rtbOpen_Time1_2.TabIndex = 97
        Me.rtbOpen_Time1_2.TabStop = False
        Me.rtbOpen_Time1_2.Text = ""
        '
        'rtbClosed_Time1_2
        '
        Me.rtbClosed_Time1_2.Anchor = System.Windows.Forms.AnchorStyles.None
        Me.rtbClosed_Time1_2.BackColor = System.Drawing.SystemColors.Window
        Me.rtbClosed_Time1_2.Location = New System.Drawing.Point(333, 31)
        Me.rtbClosed_Time1_2.Multiline = False
        Me.rtbClosed_Time1_2.Name = "rtbClosed_Time1_2"
        Me.rtbClosed_Time1_2.ReadOnly = True
        Me.rtbClosed_Time1_2.Size = New System.Drawing.Size(73, 18)
        Me.rtbClosed_Time1_2.TabIndex = 98
        Me.rtbClosed_Time1_2.TabStop = False
        Me.rtbClosed_Time1_2.Text = ""
        '
        'gbEscalateChannel
        '
        Me.gbEscalateChannel.Controls.Add(Me.chkWidebandINPUT_3)
        Me.gbEscalateChannel.Controls.Add(Me.Label30)
        Me.gbEscalateChannel.Controls.Add(Me.Label31)
        Me.gbEscalateChannel.Controls.Add(Me.Label32)
        Me.gbEscalateChannel.Controls.Add(Me.cmbTxFrqTable1_3)
        Me.gbEscalateChannel.Controls.Add(Me.cmbTxScc1_3)
        Me.gbEscalateChannel.Controls.Add(Me.chkQCEncodePol1_3)
        Me.gbEscalateChannel.Controls.Add(Me.Label33)
        Me.gbEscalateChannel.Controls.Add(Me.rtbTxFreq1_3)
        Me.gbEscalateChannel.Location = New System.Drawing.Point(3, 292)
        Me.gbEscalateChannel.Name = "gbEscalateChannel"
        Me.gbEscalateChannel.Size = New System.Drawing.Size(221, 123)
        Me.gbEscalateChannel.TabIndex = 4
        Me.gbEscalateChannel.TabStop = False
        Me.gbEscalateChannel.Text = "2nd Escalate Channel"
        '
        'chkWidebandINPUT_3
        '
        Me.chkWidebandINPUT_3.AutoSize = True
        Me.chkWidebandINPUT_3.Location = New System.Drawing.Point(5, 104)
        Me.chkWidebandINPUT_3.Name = "chkWidebandINPUT_3"
        Me.chkWidebandINPUT_3.Size = New System.Drawing.Size(75, 17)
        Me.chkWidebandINPUT_3.TabIndex = 3
        Me.chkWidebandINPUT_3.Text = "Wideband"
        Me.chkWidebandINPUT_3.UseVisualStyleBackColor = True
        '
        'Label30
        '
        Me.Label30.AutoSize = True
        Me.Label30.Location = New System.Drawing.Point(2, 16)
        Me.Label30.Name = "Label30"
        Me.Label30.Size = New System.Drawing.Size(97, 13)
        Me.Label30.TabIndex = 0
        Me.Label30.Text = "Frequency Table #"
        '
        'Label31
        '
        Me.Label31.AutoSize = True
        Me.Label31.Location = New System.Drawing.Point(1, 59)
        Me.Label31.Name = "Label31"
        Me.Label31.Size = New System.Drawing.Size(100, 13)
        Me.Label31.TabIndex = 1
        Me.Label31.Text = "Transmit Frequency"
        '
        'Label32
        '
        Me.Label32.AutoSize = True
        Me.Label32.Location = New System.Drawing.Point(1, 81)
        Me.Label32.Name = "Label32"
        Me.Label32.Size = New System.Drawing.Size(91, 13)
        Me.Label32.TabIndex = 2
        Me.Label32.Text = "QC or DQC Code:"
        '
        'cmbTxFrqTable1_3
        '
        Me.cmbTxFrqTable1_3.FormattingEnabled = True
        Me.cmbTxFrqTable1_3.Location = New System.Drawing.Point(3, 31)
        Me.cmbTxFrqTable1_3.Name = "cmbTxFrqTable1_3"
        Me.cmbTxFrqTable1_3.Size = New System.Drawing.Size(213, 21)
        Me.cmbTxFrqTable1_3.TabIndex = 0
        '
        'cmbTxScc1_3
        '
        Me.cmbTxScc1_3.FormattingEnabled = True
        Me.cmbTxScc1_3.Items.AddRange(New Object() {"00 None", "01 QC 67", "02 QC 71.9", "03 QC 74.4", "04 QC 77.0", "05 QC 79.7", "06 QC 82.5", "07 QC 85.4", "08 QC 88.5", "09 QC 91.5", "10 QC 94.8", "11 QC 97.4", "12 QC 100.0", "13 QC 103.5", "14 QC 107.2", "15 QC 110.9", "16 QC 114.8", "17 QC 118.8", "18 QC 123.0", "19 QC 127.3", "20 QC 131.8", "21 QC 136.5", "22 QC 141.3", "23 QC 146.2", "24 QC 151.4", "25 QC 156.7", "26 QC 162.2", "27 QC 167.9", "28 QC 173.8", "29 QC 179.9", "30 QC 186.2", "31 QC 192.8", "32 QC 203.5", "33 QC 210.7", "34 QC 218.1", "35 QC 225.7", "36 QC 233.6", "37 QC 241.8", "38 QC 250.3", "39 QC 69.4", "40 QC 159.8", "41 QC 165.5", "42 QC 171.3", "43 QC 177.3", "44 None", "45 QC 183.5", "46 QC 189.9", "47 QC 196.6", "48 QC 199.5", "49 QC 206.5", "50 QC 229.1", "51 QC 254.1", "DQC 023", "DQC 025", "DQC 026", "DQC 031", "DQC 032", "DQC 036", "DQC 043", "DQC 047", "DQC 051", "DQC 053", "DQC 054", "DQC 065", "DQC 071", "DQC 072", "DQC 073", "DQC 074", "DQC 114", "DQC 115", "DQC 116", "DQC 122", "DQC 125", "DQC 131", "DQC 132", "DQC 134", "DQC 143", "DQC 145", "DQC 152", "DQC 155", "DQC 156", "DQC 162", "DQC 165", "DQC 172", "DQC 174", "DQC 205", "DQC 212", "DQC 223", "DQC 225", "DQC 226", "DQC 243", "DQC 244", "DQC 245", "DQC 246", "DQC 251", "DQC 252", "DQC 255", "DQC 261", "DQC 263", "DQC 265", "DQC 266", "DQC 271", "DQC 274", "DQC 306", "DQC 311", "DQC 315", "DQC 325", "DQC 331", "DQC 332", "DQC 343", "DQC 346", "DQC 351", "DQC 356", "DQC 364", "DQC 365", "DQC 371", "DQC 411", "DQC 412", "DQC 413", "DQC 423", "DQC 431", "DQC 432", "DQC 445", "DQC 446", "DQC 452", "DQC 454", "DQC 455", "DQC 462", "DQC 464", "DQC 465", "DQC 466", "DQC 503", "DQC 506", "DQC 516", "DQC 523", "DQC 532", "DQC 546", "DQC 565", "DQC 606", "DQC 612", "DQC 624", "DQC 627", "DQC 631", "DQC 632", "DQC 645", "DQC 654", "DQC 662", "DQC 664", "DQC 703", "DQC 712", "DQC 723", "DQC 731", "DQC 732", "DQC 734", "DQC 743", "DQC 754"})
        Me.cmbTxScc1_3.Location = New System.Drawing.Point(104, 77)
        Me.cmbTxScc1_3.Name = "cmbTxScc1_3"
        Me.cmbTxScc1_3.Size = New System.Drawing.Size(94, 21)
        Me.cmbTxScc1_3.TabIndex = 2
        '
        'chkQCEncodePol1_3
        '
        Me.chkQCEncodePol1_3.AutoSize = True
        Me.chkQCEncodePol1_3.Location = New System.Drawing.Point(103, 104)
        Me.chkQCEncodePol1_3.Name = "chkQCEncodePol1_3"
        Me.chkQCEncodePol1_3.Size = New System.Drawing.Size(79, 17)
        Me.chkQCEncodePol1_3.TabIndex = 4
        Me.chkQCEncodePol1_3.Text = "DQC Invert"
        Me.chkQCEncodePol1_3.UseVisualStyleBackColor = True
        '
        'Label33
        '
        Me.Label33.AutoSize = True
        Me.Label33.Location = New System.Drawing.Point(199, 81)
        Me.Label33.Name = "Label33"
        Me.Label33.Size = New System.Drawing.Size(20, 13)
        Me.Label33.TabIndex = 4
        Me.Label33.Text = "Hz"
        '
        'rtbTxFreq1_3
        '
        Me.rtbTxFreq1_3.Location = New System.Drawing.Point(104, 54)
        Me.rtbTxFreq1_3.Multiline = False
        Me.rtbTxFreq1_3.Name = "rtbTxFreq1_3"
        Me.rtbTxFreq1_3.ScrollBars = System.Windows.Forms.RichTextBoxScrollBars.None
        Me.rtbTxFreq1_3.Size = New System.Drawing.Size(90, 20)
        Me.rtbTxFreq1_3.TabIndex = 1
        Me.rtbTxFreq1_3.Text = ""
        '
        'gbMessageRepeat_2
        '
        Me.gbMessageRepeat_2.Controls.Add(Me.cmbTimeBetweenMsgESC)
        Me.gbMessageRepeat_2.Controls.Add(Me.lblTimeBetweenMsgESC)
        Me.gbMessageRepeat_2.Controls.Add(Me.cmbEscMsgOn)
        Me.gbMessageRepeat_2.Controls.Add(Me.lblEscMsgOn)
        Me.gbMessageRepeat_2.Controls.Add(Me.pnlMsgRepOpen_2)
        Me.gbMessageRepeat_2.Controls.Add(Me.pnlMsgRepClose_2)
        Me.gbMessageRepeat_2.Controls.Add(Me.lblTimeBetnTxs_2)
        Me.gbMessageRepeat_2.Controls.Add(Me.lblRepMsgOnTx_2)
        Me.gbMessageRepeat_2.Controls.Add(Me.lblNumMsgTxs_2)
        Me.gbMessageRepeat_2.Location = New System.Drawing.Point(235, 1)
        Me.gbMessageRepeat_2.Name = "gbMessageRepeat_2"
        Me.gbMessageRepeat_2.Size = New System.Drawing.Size(525, 160)
        Me.gbMessageRepeat_2.TabIndex = 2
        Me.gbMessageRepeat_2.TabStop = False
        Me.gbMessageRepeat_2.Text = "Message Repeat"
        '
        'cmbTimeBetweenMsgESC
        '
        Me.cmbTimeBetweenMsgESC.FormattingEnabled = True
        Me.cmbTimeBetweenMsgESC.Items.AddRange(New Object() {"Same", "15 seconds", "30 seconds", "1 minute", "1.5 minutes", "2 minutes", "3 minutes", "4 minutes", "5 minutes", "10 minutes"})
        Me.cmbTimeBetweenMsgESC.Location = New System.Drawing.Point(210, 134)
        Me.cmbTimeBetweenMsgESC.Name = "cmbTimeBetweenMsgESC"
        Me.cmbTimeBetweenMsgESC.Size = New System.Drawing.Size(105, 21)
        Me.cmbTimeBetweenMsgESC.TabIndex = 30
        '
        'lblTimeBetweenMsgESC
        '
        Me.lblTimeBetweenMsgESC.AutoSize = True
        Me.lblTimeBetweenMsgESC.Location = New System.Drawing.Point(-2, 137)
        Me.lblTimeBetweenMsgESC.Name = "lblTimeBetweenMsgESC"
        Me.lblTimeBetweenMsgESC.Size = New System.Drawing.Size(183, 13)
        Me.lblTimeBetweenMsgESC.TabIndex = 29
        Me.lblTimeBetweenMsgESC.Text = "Time between Escalate transmissions"
        '
        'cmbEscMsgOn
        '
        Me.cmbEscMsgOn.FormattingEnabled = True
        Me.cmbEscMsgOn.Items.AddRange(New Object() {"Never", "Always", "on 2nd transmission", "on 3rd transmission", "on 4th transmission", "on 5th transmission", "on 6th transmission", "on 7th transmission", "on 8th transmission", "on 9th transmission", "on 10th transmission", "on 11th transmission", "on 12th transmission", "on 13th transmission", "on 14th transmission", "on 15th transmission"})
        Me.cmbEscMsgOn.Location = New System.Drawing.Point(210, 109)
        Me.cmbEscMsgOn.Name = "cmbEscMsgOn"
        Me.cmbEscMsgOn.Size = New System.Drawing.Size(129, 21)
        Me.cmbEscMsgOn.TabIndex = 2
        '
        'lblEscMsgOn
        '
        Me.lblEscMsgOn.AutoSize = True
        Me.lblEscMsgOn.Location = New System.Drawing.Point(88, 113)
        Me.lblEscMsgOn.Name = "lblEscMsgOn"
        Me.lblEscMsgOn.Size = New System.Drawing.Size(93, 13)
        Me.lblEscMsgOn.TabIndex = 28
        Me.lblEscMsgOn.Text = "Escalate message"
        '
        'pnlMsgRepOpen_2
        '
        Me.pnlMsgRepOpen_2.Controls.Add(Me.cmbRepeatPhraseOP1_2)
        Me.pnlMsgRepOpen_2.Controls.Add(Me.lblMsgRepReset_2)
        Me.pnlMsgRepOpen_2.Location = New System.Drawing.Point(330, 21)
        Me.pnlMsgRepOpen_2.Name = "pnlMsgRepOpen_2"
        Me.pnlMsgRepOpen_2.Size = New System.Drawing.Size(129, 86)
        Me.pnlMsgRepOpen_2.TabIndex = 1
        '
        'cmbRepeatPhraseOP1_2
        '
        Me.cmbRepeatPhraseOP1_2.FormattingEnabled = True
        Me.cmbRepeatPhraseOP1_2.Items.AddRange(New Object() {"1", "2", "3", "4", "5", "6", "7", "8", "9"})
        Me.cmbRepeatPhraseOP1_2.Location = New System.Drawing.Point(17, 63)
        Me.cmbRepeatPhraseOP1_2.Name = "cmbRepeatPhraseOP1_2"
        Me.cmbRepeatPhraseOP1_2.Size = New System.Drawing.Size(105, 21)
        Me.cmbRepeatPhraseOP1_2.TabIndex = 0
        '
        'lblMsgRepReset_2
        '
        Me.lblMsgRepReset_2.AutoSize = True
        Me.lblMsgRepReset_2.Location = New System.Drawing.Point(28, 1)
        Me.lblMsgRepReset_2.Name = "lblMsgRepReset_2"
        Me.lblMsgRepReset_2.Size = New System.Drawing.Size(81, 13)
        Me.lblMsgRepReset_2.TabIndex = 22
        Me.lblMsgRepReset_2.Text = "Reset Message"
        '
        'pnlMsgRepClose_2
        '
        Me.pnlMsgRepClose_2.Controls.Add(Me.cmbRepeatPhraseCL1_2)
        Me.pnlMsgRepClose_2.Controls.Add(Me.cmbRepeatMsgCL1_2)
        Me.pnlMsgRepClose_2.Controls.Add(Me.cmbTimeBetweenMsgCL1_2)
        Me.pnlMsgRepClose_2.Controls.Add(Me.lblMsgRepAssist_2)
        Me.pnlMsgRepClose_2.Location = New System.Drawing.Point(196, 20)
        Me.pnlMsgRepClose_2.Name = "pnlMsgRepClose_2"
        Me.pnlMsgRepClose_2.Size = New System.Drawing.Size(129, 86)
        Me.pnlMsgRepClose_2.TabIndex = 0
        '
        'cmbRepeatPhraseCL1_2
        '
        Me.cmbRepeatPhraseCL1_2.FormattingEnabled = True
        Me.cmbRepeatPhraseCL1_2.Items.AddRange(New Object() {"1", "2", "3", "4", "5", "6", "7", "8", "9"})
        Me.cmbRepeatPhraseCL1_2.Location = New System.Drawing.Point(14, 63)
        Me.cmbRepeatPhraseCL1_2.Name = "cmbRepeatPhraseCL1_2"
        Me.cmbRepeatPhraseCL1_2.Size = New System.Drawing.Size(105, 21)
        Me.cmbRepeatPhraseCL1_2.TabIndex = 19
        '
        'cmbRepeatMsgCL1_2
        '
        Me.cmbRepeatMsgCL1_2.FormattingEnabled = True
        Me.cmbRepeatMsgCL1_2.Items.AddRange(New Object() {"1", "2", "3", "4", "5", "6", "7", "8", "9", "10", "11", "12", "13", "14", "15", "Forever"})
        Me.cmbRepeatMsgCL1_2.Location = New System.Drawing.Point(14, 15)
        Me.cmbRepeatMsgCL1_2.Name = "cmbRepeatMsgCL1_2"
        Me.cmbRepeatMsgCL1_2.Size = New System.Drawing.Size(105, 21)
        Me.cmbRepeatMsgCL1_2.TabIndex = 17
        '
        'cmbTimeBetweenMsgCL1_2
        '
        Me.cmbTimeBetweenMsgCL1_2.FormattingEnabled = True
        Me.cmbTimeBetweenMsgCL1_2.Items.AddRange(New Object() {"on changes only", "15 seconds", "30 seconds", "1 minute", "1.5 minutes", "2 minutes", "3 minutes", "4 minutes", "5 minutes", "10 minutes"})
        Me.cmbTimeBetweenMsgCL1_2.Location = New System.Drawing.Point(14, 39)
        Me.cmbTimeBetweenMsgCL1_2.Name = "cmbTimeBetweenMsgCL1_2"
        Me.cmbTimeBetweenMsgCL1_2.Size = New System.Drawing.Size(105, 21)
        Me.cmbTimeBetweenMsgCL1_2.TabIndex = 18
        '
        'lblMsgRepAssist_2
        '
        Me.lblMsgRepAssist_2.AutoSize = True
        Me.lblMsgRepAssist_2.Location = New System.Drawing.Point(26, 1)
        Me.lblMsgRepAssist_2.Name = "lblMsgRepAssist_2"
        Me.lblMsgRepAssist_2.Size = New System.Drawing.Size(80, 13)
        Me.lblMsgRepAssist_2.TabIndex = 21
        Me.lblMsgRepAssist_2.Text = "Assist Message"
        '
        'lblTimeBetnTxs_2
        '
        Me.lblTimeBetnTxs_2.AutoSize = True
        Me.lblTimeBetnTxs_2.Location = New System.Drawing.Point(42, 63)
        Me.lblTimeBetnTxs_2.Name = "lblTimeBetnTxs_2"
        Me.lblTimeBetnTxs_2.Size = New System.Drawing.Size(139, 13)
        Me.lblTimeBetnTxs_2.TabIndex = 20
        Me.lblTimeBetnTxs_2.Text = "Time between transmissions"
        '
        'lblRepMsgOnTx_2
        '
        Me.lblRepMsgOnTx_2.AutoSize = True
        Me.lblRepMsgOnTx_2.Location = New System.Drawing.Point(6, 86)
        Me.lblRepMsgOnTx_2.Name = "lblRepMsgOnTx_2"
        Me.lblRepMsgOnTx_2.Size = New System.Drawing.Size(175, 13)
        Me.lblRepMsgOnTx_2.TabIndex = 19
        Me.lblRepMsgOnTx_2.Text = "Play Message on each transmission"
        '
        'lblNumMsgTxs_2
        '
        Me.lblNumMsgTxs_2.AutoSize = True
        Me.lblNumMsgTxs_2.Location = New System.Drawing.Point(15, 38)
        Me.lblNumMsgTxs_2.Name = "lblNumMsgTxs_2"
        Me.lblNumMsgTxs_2.Size = New System.Drawing.Size(166, 13)
        Me.lblNumMsgTxs_2.TabIndex = 6
        Me.lblNumMsgTxs_2.Text = "Number of message transmissions"
        '
        'GroupBox2
        '
        Me.GroupBox2.Controls.Add(Me.Label2)
        Me.GroupBox2.Controls.Add(Me.pnlANISecondChannel)
        Me.GroupBox2.Controls.Add(Me.rbDTMF1_2)
        Me.GroupBox2.Controls.Add(Me.rbSelcall1_2)
        Me.GroupBox2.Controls.Add(Me.rbANINone1_2)
        Me.GroupBox2.Controls.Add(Me.flpANI_2)
        Me.GroupBox2.Location = New System.Drawing.Point(235, 161)
        Me.GroupBox2.Name = "GroupBox2"
        Me.GroupBox2.Size = New System.Drawing.Size(534, 115)
        Me.GroupBox2.TabIndex = 1
        Me.GroupBox2.TabStop = False
        Me.GroupBox2.Text = "ANI"
        '
        'Label2
        '
        Me.Label2.AutoSize = True
        Me.Label2.Location = New System.Drawing.Point(14, 14)
        Me.Label2.Name = "Label2"
        Me.Label2.Size = New System.Drawing.Size(98, 13)
        Me.Label2.TabIndex = 5
        Me.Label2.Text = "Radio Channel ANI"
        '
        'pnlANISecondChannel
        '
        Me.pnlANISecondChannel.Anchor = CType((System.Windows.Forms.AnchorStyles.Top Or System.Windows.Forms.AnchorStyles.Right), System.Windows.Forms.AnchorStyles)
        Me.pnlANISecondChannel.Controls.Add(Me.Label35)
        Me.pnlANISecondChannel.Controls.Add(Me.rbDTMF_ESC)
        Me.pnlANISecondChannel.Controls.Add(Me.rbSelcall_ESC)
        Me.pnlANISecondChannel.Controls.Add(Me.rbANINoneESC)
    End Sub

End Class
