Partial Class frmMain
    Inherits System.Windows.Forms.Form

    'NOTE: The following procedure is required by the Windows Form Designer
    'It can be modified using the Windows Form Designer.  
    'Do not modify it using the code editor.
    <System.Diagnostics.DebuggerStepThrough()> _
    Private Sub InitializeComponentPart4()
        '
        'rbLatchOpen1
        '
        Me.rbLatchOpen1.Location = New System.Drawing.Point(229, 14)
        Me.rbLatchOpen1.Name = "rbLatchOpen1"
        Me.rbLatchOpen1.Size = New System.Drawing.Size(81, 17)
        Me.rbLatchOpen1.TabIndex = 1
        Me.rbLatchOpen1.TabStop = True
        Me.rbLatchOpen1.Text = "Latch Open"
        Me.rbLatchOpen1.UseVisualStyleBackColor = True
        '
        'lblInputNum
        '
        Me.lblInputNum.AutoSize = True
        Me.lblInputNum.Font = New System.Drawing.Font("Microsoft Sans Serif", 14.25!, System.Drawing.FontStyle.Bold)
        Me.lblInputNum.Location = New System.Drawing.Point(348, 6)
        Me.lblInputNum.Name = "lblInputNum"
        Me.lblInputNum.Size = New System.Drawing.Size(73, 24)
        Me.lblInputNum.TabIndex = 74
        Me.lblInputNum.Text = "Input 1"
        '
        'gbAnalogSet1
        '
        Me.gbAnalogSet1.Controls.Add(Me.rtbHyst1)
        Me.gbAnalogSet1.Controls.Add(Me.rtbLoAnaSetPt1)
        Me.gbAnalogSet1.Controls.Add(Me.Label113)
        Me.gbAnalogSet1.Controls.Add(Me.Label111)
        Me.gbAnalogSet1.Controls.Add(Me.Label7)
        Me.gbAnalogSet1.Controls.Add(Me.Label8)
        Me.gbAnalogSet1.Controls.Add(Me.Label117)
        Me.gbAnalogSet1.Controls.Add(Me.Label9)
        Me.gbAnalogSet1.Controls.Add(Me.rtbHiAnaSetPt1)
        Me.gbAnalogSet1.Location = New System.Drawing.Point(5, 301)
        Me.gbAnalogSet1.Name = "gbAnalogSet1"
        Me.gbAnalogSet1.Size = New System.Drawing.Size(222, 100)
        Me.gbAnalogSet1.TabIndex = 2
        Me.gbAnalogSet1.TabStop = False
        Me.gbAnalogSet1.Text = "Analog Setpoints"
        '
        'rtbHyst1
        '
        Me.rtbHyst1.Location = New System.Drawing.Point(69, 74)
        Me.rtbHyst1.Multiline = False
        Me.rtbHyst1.Name = "rtbHyst1"
        Me.rtbHyst1.ScrollBars = System.Windows.Forms.RichTextBoxScrollBars.None
        Me.rtbHyst1.Size = New System.Drawing.Size(66, 20)
        Me.rtbHyst1.TabIndex = 80
        Me.rtbHyst1.Tag = "V|.1|5|"
        Me.rtbHyst1.Text = ""
        '
        'rtbLoAnaSetPt1
        '
        Me.rtbLoAnaSetPt1.Location = New System.Drawing.Point(69, 48)
        Me.rtbLoAnaSetPt1.Multiline = False
        Me.rtbLoAnaSetPt1.Name = "rtbLoAnaSetPt1"
        Me.rtbLoAnaSetPt1.ScrollBars = System.Windows.Forms.RichTextBoxScrollBars.None
        Me.rtbLoAnaSetPt1.Size = New System.Drawing.Size(66, 20)
        Me.rtbLoAnaSetPt1.TabIndex = 79
        Me.rtbLoAnaSetPt1.Tag = "V|.1|5|"
        Me.rtbLoAnaSetPt1.Text = ""
        '
        'Label113
        '
        Me.Label113.AutoSize = True
        Me.Label113.Location = New System.Drawing.Point(139, 52)
        Me.Label113.Name = "Label113"
        Me.Label113.Size = New System.Drawing.Size(29, 13)
        Me.Label113.TabIndex = 18
        Me.Label113.Text = "VDC"
        '
        'Label111
        '
        Me.Label111.AutoSize = True
        Me.Label111.Location = New System.Drawing.Point(139, 77)
        Me.Label111.Name = "Label111"
        Me.Label111.Size = New System.Drawing.Size(29, 13)
        Me.Label111.TabIndex = 17
        Me.Label111.Text = "VDC"
        '
        'Label7
        '
        Me.Label7.AutoSize = True
        Me.Label7.Location = New System.Drawing.Point(139, 23)
        Me.Label7.Name = "Label7"
        Me.Label7.Size = New System.Drawing.Size(29, 13)
        Me.Label7.TabIndex = 16
        Me.Label7.Text = "VDC"
        '
        'rtbHiAnaSetPt1
        '
        Me.rtbHiAnaSetPt1.Location = New System.Drawing.Point(69, 20)
        Me.rtbHiAnaSetPt1.Multiline = False
        Me.rtbHiAnaSetPt1.Name = "rtbHiAnaSetPt1"
        Me.rtbHiAnaSetPt1.ScrollBars = System.Windows.Forms.RichTextBoxScrollBars.None
        Me.rtbHiAnaSetPt1.Size = New System.Drawing.Size(66, 20)
        Me.rtbHiAnaSetPt1.TabIndex = 78
        Me.rtbHiAnaSetPt1.Tag = "V|.1|5|"
        Me.rtbHiAnaSetPt1.Text = ""
        '
        'gbANI1
        '
        Me.gbANI1.Controls.Add(Me.pnlANIOpen)
        Me.gbANI1.Controls.Add(Me.rbDTMF1)
        Me.gbANI1.Controls.Add(Me.rbSelcall1)
        Me.gbANI1.Controls.Add(Me.rbANINone1)
        Me.gbANI1.Controls.Add(Me.pnlANIClosed)
        Me.gbANI1.Location = New System.Drawing.Point(232, 67)
        Me.gbANI1.Name = "gbANI1"
        Me.gbANI1.Size = New System.Drawing.Size(526, 70)
        Me.gbANI1.TabIndex = 4
        Me.gbANI1.TabStop = False
        Me.gbANI1.Text = "ANI"
        '
        'pnlANIOpen
        '
        Me.pnlANIOpen.Controls.Add(Me.lblANIKeyOp)
        Me.pnlANIOpen.Controls.Add(Me.lblANIReset)
        Me.pnlANIOpen.Controls.Add(Me.lblDTMF_1op)
        Me.pnlANIOpen.Controls.Add(Me.lblSelcall_1op)
        Me.pnlANIOpen.Controls.Add(Me.lblANIOpen)
        Me.pnlANIOpen.Controls.Add(Me.rtbDTMF_1op)
        Me.pnlANIOpen.Controls.Add(Me.rtbSelcall_1op)
        Me.pnlANIOpen.Location = New System.Drawing.Point(212, 7)
        Me.pnlANIOpen.Name = "pnlANIOpen"
        Me.pnlANIOpen.Size = New System.Drawing.Size(129, 61)
        Me.pnlANIOpen.TabIndex = 19
        '
        'lblANIKeyOp
        '
        Me.lblANIKeyOp.AutoSize = True
        Me.lblANIKeyOp.Location = New System.Drawing.Point(25, 4)
        Me.lblANIKeyOp.Name = "lblANIKeyOp"
        Me.lblANIKeyOp.Size = New System.Drawing.Size(84, 13)
        Me.lblANIKeyOp.TabIndex = 17
        Me.lblANIKeyOp.Text = "RENVERA-KEYFOB-?"
        '
        'lblANIReset
        '
        Me.lblANIReset.AutoSize = True
        Me.lblANIReset.Location = New System.Drawing.Point(28, 4)
        Me.lblANIReset.Name = "lblANIReset"
        Me.lblANIReset.Size = New System.Drawing.Size(81, 13)
        Me.lblANIReset.TabIndex = 16
        Me.lblANIReset.Text = "Reset Message"
        '
        'lblDTMF_1op
        '
        Me.lblDTMF_1op.AutoSize = True
        Me.lblDTMF_1op.Location = New System.Drawing.Point(21, 45)
        Me.lblDTMF_1op.Name = "lblDTMF_1op"
        Me.lblDTMF_1op.Size = New System.Drawing.Size(95, 13)
        Me.lblDTMF_1op.TabIndex = 11
        Me.lblDTMF_1op.Text = "Enter up to 9 digits"
        '
        'lblSelcall_1op
        '
        Me.lblSelcall_1op.AutoSize = True
        Me.lblSelcall_1op.Location = New System.Drawing.Point(25, 45)
        Me.lblSelcall_1op.Name = "lblSelcall_1op"
        Me.lblSelcall_1op.Size = New System.Drawing.Size(89, 13)
        Me.lblSelcall_1op.TabIndex = 13
        Me.lblSelcall_1op.Text = "Enter 3 to 7 digits"
        '
        'lblANIOpen
        '
        Me.lblANIOpen.AutoSize = True
        Me.lblANIOpen.Location = New System.Drawing.Point(49, 4)
        Me.lblANIOpen.Name = "lblANIOpen"
        Me.lblANIOpen.Size = New System.Drawing.Size(37, 13)
        Me.lblANIOpen.TabIndex = 9
        Me.lblANIOpen.Text = "OPEN"
        '
        'rtbDTMF_1op
        '
        Me.rtbDTMF_1op.Location = New System.Drawing.Point(17, 20)
        Me.rtbDTMF_1op.Multiline = False
        Me.rtbDTMF_1op.Name = "rtbDTMF_1op"
        Me.rtbDTMF_1op.ScrollBars = System.Windows.Forms.RichTextBoxScrollBars.None
        Me.rtbDTMF_1op.Size = New System.Drawing.Size(105, 20)
        Me.rtbDTMF_1op.TabIndex = 79
        Me.rtbDTMF_1op.Tag = ""
        Me.rtbDTMF_1op.Text = ""
        '
        'rtbSelcall_1op
        '
        Me.rtbSelcall_1op.Location = New System.Drawing.Point(17, 20)
        Me.rtbSelcall_1op.Multiline = False
        Me.rtbSelcall_1op.Name = "rtbSelcall_1op"
        Me.rtbSelcall_1op.ScrollBars = System.Windows.Forms.RichTextBoxScrollBars.None
        Me.rtbSelcall_1op.Size = New System.Drawing.Size(105, 20)
        Me.rtbSelcall_1op.TabIndex = 80
        Me.rtbSelcall_1op.Tag = ""
        Me.rtbSelcall_1op.Text = ""
        '
        'rbDTMF1
        '
        Me.rbDTMF1.AutoSize = True
        Me.rbDTMF1.Location = New System.Drawing.Point(150, 28)
        Me.rbDTMF1.Name = "rbDTMF1"
        Me.rbDTMF1.Size = New System.Drawing.Size(55, 17)
        Me.rbDTMF1.TabIndex = 8
        Me.rbDTMF1.TabStop = True
        Me.rbDTMF1.Text = "DTMF"
        Me.rbDTMF1.UseVisualStyleBackColor = True
        '
        'rbSelcall1
        '
        Me.rbSelcall1.AutoSize = True
        Me.rbSelcall1.Location = New System.Drawing.Point(150, 48)
        Me.rbSelcall1.Name = "rbSelcall1"
        Me.rbSelcall1.Size = New System.Drawing.Size(56, 17)
        Me.rbSelcall1.TabIndex = 7
        Me.rbSelcall1.TabStop = True
        Me.rbSelcall1.Text = "Selcall"
        Me.rbSelcall1.UseVisualStyleBackColor = True
        '
        'rbANINone1
        '
        Me.rbANINone1.AutoSize = True
        Me.rbANINone1.Location = New System.Drawing.Point(150, 9)
        Me.rbANINone1.Name = "rbANINone1"
        Me.rbANINone1.Size = New System.Drawing.Size(51, 17)
        Me.rbANINone1.TabIndex = 6
        Me.rbANINone1.TabStop = True
        Me.rbANINone1.Text = "None"
        Me.rbANINone1.UseVisualStyleBackColor = True
        '
        'pnlANIClosed
        '
        Me.pnlANIClosed.Controls.Add(Me.lblDTMF_1cl)
        Me.pnlANIClosed.Controls.Add(Me.lblANIAssist)
        Me.pnlANIClosed.Controls.Add(Me.lblANIKeyCl)
        Me.pnlANIClosed.Controls.Add(Me.rtbDTMF_1cl)
        Me.pnlANIClosed.Controls.Add(Me.rtbSelcall_1cl)
        Me.pnlANIClosed.Controls.Add(Me.lblSelcall_1cl)
        Me.pnlANIClosed.Controls.Add(Me.lblANIClosed)
        Me.pnlANIClosed.Location = New System.Drawing.Point(366, 7)
        Me.pnlANIClosed.Name = "pnlANIClosed"
        Me.pnlANIClosed.Size = New System.Drawing.Size(129, 61)
        Me.pnlANIClosed.TabIndex = 21
        '
        'lblDTMF_1cl
        '
        Me.lblDTMF_1cl.AutoSize = True
        Me.lblDTMF_1cl.Location = New System.Drawing.Point(18, 45)
        Me.lblDTMF_1cl.Name = "lblDTMF_1cl"
        Me.lblDTMF_1cl.Size = New System.Drawing.Size(95, 13)
        Me.lblDTMF_1cl.TabIndex = 12
        Me.lblDTMF_1cl.Text = "Enter up to 9 digits"
        '
        'lblANIAssist
        '
        Me.lblANIAssist.AutoSize = True
        Me.lblANIAssist.Location = New System.Drawing.Point(26, 4)
        Me.lblANIAssist.Name = "lblANIAssist"
        Me.lblANIAssist.Size = New System.Drawing.Size(80, 13)
        Me.lblANIAssist.TabIndex = 15
        Me.lblANIAssist.Text = "Assist Message"
        '
        'lblANIKeyCl
        '
        Me.lblANIKeyCl.AutoSize = True
        Me.lblANIKeyCl.Location = New System.Drawing.Point(25, 4)
        Me.lblANIKeyCl.Name = "lblANIKeyCl"
        Me.lblANIKeyCl.Size = New System.Drawing.Size(84, 13)
        Me.lblANIKeyCl.TabIndex = 18
        Me.lblANIKeyCl.Text = "RENVERA-KEYFOB-?"
        '
        'rtbDTMF_1cl
        '
        Me.rtbDTMF_1cl.Location = New System.Drawing.Point(14, 20)
        Me.rtbDTMF_1cl.Multiline = False
        Me.rtbDTMF_1cl.Name = "rtbDTMF_1cl"
        Me.rtbDTMF_1cl.ScrollBars = System.Windows.Forms.RichTextBoxScrollBars.None
        Me.rtbDTMF_1cl.Size = New System.Drawing.Size(105, 20)
        Me.rtbDTMF_1cl.TabIndex = 82
        Me.rtbDTMF_1cl.Tag = ""
        Me.rtbDTMF_1cl.Text = ""
        '
        'rtbSelcall_1cl
        '
        Me.rtbSelcall_1cl.Location = New System.Drawing.Point(14, 20)
        Me.rtbSelcall_1cl.Multiline = False
        Me.rtbSelcall_1cl.Name = "rtbSelcall_1cl"
        Me.rtbSelcall_1cl.ScrollBars = System.Windows.Forms.RichTextBoxScrollBars.None
        Me.rtbSelcall_1cl.Size = New System.Drawing.Size(105, 20)
        Me.rtbSelcall_1cl.TabIndex = 81
        Me.rtbSelcall_1cl.Tag = ""
        Me.rtbSelcall_1cl.Text = ""
        '
        'lblSelcall_1cl
        '
        Me.lblSelcall_1cl.AutoSize = True
        Me.lblSelcall_1cl.Location = New System.Drawing.Point(25, 45)
        Me.lblSelcall_1cl.Name = "lblSelcall_1cl"
        Me.lblSelcall_1cl.Size = New System.Drawing.Size(89, 13)
        Me.lblSelcall_1cl.TabIndex = 14
        Me.lblSelcall_1cl.Text = "Enter 3 to 7 digits"
        '
        'lblANIClosed
        '
        Me.lblANIClosed.AutoSize = True
        Me.lblANIClosed.Location = New System.Drawing.Point(41, 4)
        Me.lblANIClosed.Name = "lblANIClosed"
        Me.lblANIClosed.Size = New System.Drawing.Size(50, 13)
        Me.lblANIClosed.TabIndex = 10
        Me.lblANIClosed.Text = "CLOSED"
        '
        'gbInOP1
        '
        Me.gbInOP1.Controls.Add(Me.pnlInOPOpen)
        Me.gbInOP1.Controls.Add(Me.pnlInOPClosed)
        Me.gbInOP1.Location = New System.Drawing.Point(232, 138)
        Me.gbInOP1.Name = "gbInOP1"
        Me.gbInOP1.Size = New System.Drawing.Size(526, 51)
        Me.gbInOP1.TabIndex = 5
        Me.gbInOP1.TabStop = False
        Me.gbInOP1.Text = "Input Operation"
        '
        'pnlInOPOpen
        '
        Me.pnlInOPOpen.Controls.Add(Me.lblInputOpKeyfobOp)
        Me.pnlInOPOpen.Controls.Add(Me.lblInputOpReset)
        Me.pnlInOPOpen.Controls.Add(Me.lblInputOpOpen)
        Me.pnlInOPOpen.Controls.Add(Me.cmbDebounceTimeOp1)
        Me.pnlInOPOpen.Location = New System.Drawing.Point(212, 6)
        Me.pnlInOPOpen.Name = "pnlInOPOpen"
        Me.pnlInOPOpen.Size = New System.Drawing.Size(129, 43)
        Me.pnlInOPOpen.TabIndex = 21
        '
        'lblInputOpKeyfobOp
        '
        Me.lblInputOpKeyfobOp.AutoSize = True
        Me.lblInputOpKeyfobOp.Location = New System.Drawing.Point(25, 4)
        Me.lblInputOpKeyfobOp.Name = "lblInputOpKeyfobOp"
        Me.lblInputOpKeyfobOp.Size = New System.Drawing.Size(84, 13)
        Me.lblInputOpKeyfobOp.TabIndex = 19
        Me.lblInputOpKeyfobOp.Text = "RENVERA-KEYFOB-?"
        '
        'lblInputOpReset
        '
        Me.lblInputOpReset.AutoSize = True
        Me.lblInputOpReset.Location = New System.Drawing.Point(28, 4)
        Me.lblInputOpReset.Name = "lblInputOpReset"
        Me.lblInputOpReset.Size = New System.Drawing.Size(81, 13)
        Me.lblInputOpReset.TabIndex = 16
        Me.lblInputOpReset.Text = "Reset Message"
        '
        'lblInputOpOpen
        '
        Me.lblInputOpOpen.AutoSize = True
        Me.lblInputOpOpen.Location = New System.Drawing.Point(48, 4)
        Me.lblInputOpOpen.Name = "lblInputOpOpen"
        Me.lblInputOpOpen.Size = New System.Drawing.Size(37, 13)
        Me.lblInputOpOpen.TabIndex = 7
        Me.lblInputOpOpen.Text = "OPEN"
        '
        'cmbDebounceTimeOp1
        '
        Me.cmbDebounceTimeOp1.FormattingEnabled = True
        Me.cmbDebounceTimeOp1.Items.AddRange(New Object() {"Normal", "10 sec. dwell", "30 sec. dwell", "1 min. dwell", "3 min. dwell", "5 min. dwell", "10 sec. holdoff", "30 sec. holdoff", "1 min. holdoff", "3 min. holdoff", "5 min. holdoff"})
        Me.cmbDebounceTimeOp1.Location = New System.Drawing.Point(17, 20)
        Me.cmbDebounceTimeOp1.Name = "cmbDebounceTimeOp1"
        Me.cmbDebounceTimeOp1.Size = New System.Drawing.Size(105, 21)
        Me.cmbDebounceTimeOp1.TabIndex = 13
        '
        'pnlInOPClosed
        '
        Me.pnlInOPClosed.Controls.Add(Me.cmbDebounceTimeCl1)
        Me.pnlInOPClosed.Controls.Add(Me.lblInputOpKeyfobCl)
        Me.pnlInOPClosed.Controls.Add(Me.lblInputOpClosed)
        Me.pnlInOPClosed.Controls.Add(Me.lblInputOpAssist)
        Me.pnlInOPClosed.Location = New System.Drawing.Point(366, 6)
        Me.pnlInOPClosed.Name = "pnlInOPClosed"
        Me.pnlInOPClosed.Size = New System.Drawing.Size(129, 43)
        Me.pnlInOPClosed.TabIndex = 22
        '
        'cmbDebounceTimeCl1
        '
        Me.cmbDebounceTimeCl1.FormattingEnabled = True
        Me.cmbDebounceTimeCl1.Items.AddRange(New Object() {"Normal", "10 sec. dwell", "30 sec. dwell", "1 min. dwell", "3 min. dwell", "5 min. dwell", "10 sec. holdoff", "30 sec. holdoff", "1 min. holdoff", "3 min. holdoff", "5 min. holdoff"})
        Me.cmbDebounceTimeCl1.Location = New System.Drawing.Point(14, 21)
        Me.cmbDebounceTimeCl1.Name = "cmbDebounceTimeCl1"
        Me.cmbDebounceTimeCl1.Size = New System.Drawing.Size(105, 21)
        Me.cmbDebounceTimeCl1.TabIndex = 14
        '
        'lblInputOpKeyfobCl
        '
        Me.lblInputOpKeyfobCl.AutoSize = True
        Me.lblInputOpKeyfobCl.Location = New System.Drawing.Point(25, 4)
        Me.lblInputOpKeyfobCl.Name = "lblInputOpKeyfobCl"
        Me.lblInputOpKeyfobCl.Size = New System.Drawing.Size(84, 13)
        Me.lblInputOpKeyfobCl.TabIndex = 20
        Me.lblInputOpKeyfobCl.Text = "RENVERA-KEYFOB-?"
        '
        'lblInputOpClosed
        '
        Me.lblInputOpClosed.AutoSize = True
        Me.lblInputOpClosed.Location = New System.Drawing.Point(42, 4)
        Me.lblInputOpClosed.Name = "lblInputOpClosed"
        Me.lblInputOpClosed.Size = New System.Drawing.Size(50, 13)
        Me.lblInputOpClosed.TabIndex = 8
        Me.lblInputOpClosed.Text = "CLOSED"
        '
        'lblInputOpAssist
        '
        Me.lblInputOpAssist.AutoSize = True
        Me.lblInputOpAssist.Location = New System.Drawing.Point(26, 4)
        Me.lblInputOpAssist.Name = "lblInputOpAssist"
        Me.lblInputOpAssist.Size = New System.Drawing.Size(80, 13)
        Me.lblInputOpAssist.TabIndex = 15
        Me.lblInputOpAssist.Text = "Assist Message"
        '
        'tlpOK_Cancel
        '
        Me.tlpOK_Cancel.Anchor = System.Windows.Forms.AnchorStyles.Bottom
        Me.tlpOK_Cancel.ColumnCount = 2
        Me.tlpOK_Cancel.ColumnStyles.Add(New System.Windows.Forms.ColumnStyle(System.Windows.Forms.SizeType.Percent, 50.0!))
        Me.tlpOK_Cancel.ColumnStyles.Add(New System.Windows.Forms.ColumnStyle(System.Windows.Forms.SizeType.Percent, 50.0!))
        Me.tlpOK_Cancel.Controls.Add(Me.Cancel_Button, 1, 0)
        Me.tlpOK_Cancel.Controls.Add(Me.OK_Button, 0, 0)
        Me.tlpOK_Cancel.Location = New System.Drawing.Point(316, 457)
        Me.tlpOK_Cancel.Name = "tlpOK_Cancel"
        Me.tlpOK_Cancel.RowCount = 1
        Me.tlpOK_Cancel.RowStyles.Add(New System.Windows.Forms.RowStyle(System.Windows.Forms.SizeType.Percent, 50.0!))
        Me.tlpOK_Cancel.Size = New System.Drawing.Size(146, 29)
        Me.tlpOK_Cancel.TabIndex = 2
        Me.tlpOK_Cancel.Visible = False
        '
        'Cancel_Button
        '
        Me.Cancel_Button.Anchor = System.Windows.Forms.AnchorStyles.None
        Me.Cancel_Button.DialogResult = System.Windows.Forms.DialogResult.Cancel
        Me.Cancel_Button.Location = New System.Drawing.Point(76, 3)
        Me.Cancel_Button.Name = "Cancel_Button"
        Me.Cancel_Button.Size = New System.Drawing.Size(67, 23)
        Me.Cancel_Button.TabIndex = 1
        Me.Cancel_Button.Text = "&Cancel"
        '
        'OK_Button
        '
        Me.OK_Button.Anchor = System.Windows.Forms.AnchorStyles.None
        Me.OK_Button.Location = New System.Drawing.Point(3, 3)
        Me.OK_Button.Name = "OK_Button"
        Me.OK_Button.Size = New System.Drawing.Size(67, 23)
        Me.OK_Button.TabIndex = 0
        Me.OK_Button.Text = "&OK"
        '
        'lblModel
        '
        Me.lblModel.AutoSize = True
        Me.lblModel.Location = New System.Drawing.Point(2, 30)
        Me.lblModel.Name = "lblModel"
        Me.lblModel.Size = New System.Drawing.Size(39, 13)
        Me.lblModel.TabIndex = 48
        Me.lblModel.Text = "Model:"
        '
        'gbPower
        '
        Me.gbPower.Controls.Add(Me.gbAlertTonePwr)
        Me.gbPower.Controls.Add(Me.chkWidebandPWR)
        Me.gbPower.Controls.Add(Me.lblPowOptions)
        Me.gbPower.Controls.Add(Me.GroupBox3)
        Me.gbPower.Controls.Add(Me.gbANIPower)
        Me.gbPower.Controls.Add(Me.GroupBox7)
        Me.gbPower.Controls.Add(Me.Label21)
        Me.gbPower.Controls.Add(Me.Label41)
        Me.gbPower.Controls.Add(Me.Label79)
        Me.gbPower.Controls.Add(Me.cmbTxSccPwr)
        Me.gbPower.Controls.Add(Me.Label80)
        Me.gbPower.Controls.Add(Me.Label81)
        Me.gbPower.Controls.Add(Me.cmbTxFrqTablePwr)
        Me.gbPower.Controls.Add(Me.chkCompandPwr)
        Me.gbPower.Controls.Add(Me.chkQCEncodePolPwr)
        Me.gbPower.Controls.Add(Me.rtbTxFreqPwr)
        Me.gbPower.Location = New System.Drawing.Point(3, 849)
        Me.gbPower.Name = "gbPower"
        Me.gbPower.Size = New System.Drawing.Size(766, 396)
        Me.gbPower.TabIndex = 0
        Me.gbPower.TabStop = False
        Me.gbPower.Visible = False
        '
        'gbAlertTonePwr
        '
        Me.gbAlertTonePwr.Controls.Add(Me.pnlAlertTonePwr)
        Me.gbAlertTonePwr.Controls.Add(Me.chkTXAlertTonePwr)
        Me.gbAlertTonePwr.Location = New System.Drawing.Point(174, 115)
        Me.gbAlertTonePwr.Name = "gbAlertTonePwr"
        Me.gbAlertTonePwr.Size = New System.Drawing.Size(221, 33)
        Me.gbAlertTonePwr.TabIndex = 5
        Me.gbAlertTonePwr.TabStop = False
        '
        'pnlAlertTonePwr
        '
        Me.pnlAlertTonePwr.Controls.Add(Me.rbAlertToneLowPwr)
        Me.pnlAlertTonePwr.Controls.Add(Me.rbAlertToneHighPwr)
        Me.pnlAlertTonePwr.Location = New System.Drawing.Point(97, 9)
        Me.pnlAlertTonePwr.Name = "pnlAlertTonePwr"
        Me.pnlAlertTonePwr.Size = New System.Drawing.Size(119, 21)
        Me.pnlAlertTonePwr.TabIndex = 90
        '
        'rbAlertToneLowPwr
        '
        Me.rbAlertToneLowPwr.AutoSize = True
        Me.rbAlertToneLowPwr.Location = New System.Drawing.Point(69, 2)
        Me.rbAlertToneLowPwr.Name = "rbAlertToneLowPwr"
        Me.rbAlertToneLowPwr.Size = New System.Drawing.Size(45, 17)
        Me.rbAlertToneLowPwr.TabIndex = 1
        Me.rbAlertToneLowPwr.TabStop = True
        Me.rbAlertToneLowPwr.Text = "Low"
        Me.rbAlertToneLowPwr.UseVisualStyleBackColor = True
        '
        'rbAlertToneHighPwr
        '
        Me.rbAlertToneHighPwr.AutoSize = True
        Me.rbAlertToneHighPwr.Location = New System.Drawing.Point(9, 2)
        Me.rbAlertToneHighPwr.Name = "rbAlertToneHighPwr"
        Me.rbAlertToneHighPwr.Size = New System.Drawing.Size(47, 17)
        Me.rbAlertToneHighPwr.TabIndex = 0
        Me.rbAlertToneHighPwr.TabStop = True
        Me.rbAlertToneHighPwr.Text = "High"
        Me.rbAlertToneHighPwr.UseVisualStyleBackColor = True
        '
        'chkTXAlertTonePwr
        '
        Me.chkTXAlertTonePwr.AutoSize = True
        Me.chkTXAlertTonePwr.Location = New System.Drawing.Point(6, 11)
        Me.chkTXAlertTonePwr.Name = "chkTXAlertTonePwr"
        Me.chkTXAlertTonePwr.Size = New System.Drawing.Size(92, 17)
        Me.chkTXAlertTonePwr.TabIndex = 0
        Me.chkTXAlertTonePwr.Text = "TX Alert Tone"
        Me.chkTXAlertTonePwr.UseVisualStyleBackColor = True
        '
        'chkWidebandPWR
        '
        Me.chkWidebandPWR.AutoSize = True
        Me.chkWidebandPWR.Location = New System.Drawing.Point(406, 126)
        Me.chkWidebandPWR.Name = "chkWidebandPWR"
        Me.chkWidebandPWR.Size = New System.Drawing.Size(75, 17)
        Me.chkWidebandPWR.TabIndex = 6
        Me.chkWidebandPWR.Text = "Wideband"
        Me.chkWidebandPWR.UseVisualStyleBackColor = True
        Me.chkWidebandPWR.Visible = False
        '
        'lblPowOptions
        '
        Me.lblPowOptions.AutoSize = True
        Me.lblPowOptions.Font = New System.Drawing.Font("Microsoft Sans Serif", 14.25!, System.Drawing.FontStyle.Bold)
        Me.lblPowOptions.Location = New System.Drawing.Point(327, 10)
        Me.lblPowOptions.Name = "lblPowOptions"
        Me.lblPowOptions.Size = New System.Drawing.Size(69, 24)
        Me.lblPowOptions.TabIndex = 81
        Me.lblPowOptions.Text = "Power"
        '
        'GroupBox3
        '
        Me.GroupBox3.Controls.Add(Me.Label126)
        Me.GroupBox3.Controls.Add(Me.Label127)
        Me.GroupBox3.Controls.Add(Me.cmbTimeBetweenMsgPwr)
        Me.GroupBox3.Controls.Add(Me.cmbRepeatPhrasePwr)
        Me.GroupBox3.Location = New System.Drawing.Point(438, 33)
        Me.GroupBox3.Name = "GroupBox3"
        Me.GroupBox3.Size = New System.Drawing.Size(321, 87)
        Me.GroupBox3.TabIndex = 8
        Me.GroupBox3.TabStop = False
        Me.GroupBox3.Text = "Message Repeat"
        '
        'Label126
        '
        Me.Label126.AutoSize = True
        Me.Label126.Location = New System.Drawing.Point(45, 32)
        Me.Label126.Name = "Label126"
        Me.Label126.Size = New System.Drawing.Size(139, 13)
        Me.Label126.TabIndex = 20
        Me.Label126.Text = "Time between transmissions"
        '
        'Label127
        '
        Me.Label127.AutoSize = True
        Me.Label127.Location = New System.Drawing.Point(9, 56)
        Me.Label127.Name = "Label127"
        Me.Label127.Size = New System.Drawing.Size(175, 13)
        Me.Label127.TabIndex = 19
        Me.Label127.Text = "Play Message on each transmission"
        '
        'cmbTimeBetweenMsgPwr
        '
        Me.cmbTimeBetweenMsgPwr.FormattingEnabled = True
        Me.cmbTimeBetweenMsgPwr.Items.AddRange(New Object() {"No message", "on changes only", "30 seconds", "1 minute", "2 minutes", "5 minutes", "10 minutes", "30 minutes", "1 hour", "2 hour"})
        Me.cmbTimeBetweenMsgPwr.Location = New System.Drawing.Point(192, 28)
        Me.cmbTimeBetweenMsgPwr.Name = "cmbTimeBetweenMsgPwr"
        Me.cmbTimeBetweenMsgPwr.Size = New System.Drawing.Size(105, 21)
        Me.cmbTimeBetweenMsgPwr.TabIndex = 0
        '
        'cmbRepeatPhrasePwr
        '
        Me.cmbRepeatPhrasePwr.FormattingEnabled = True
        Me.cmbRepeatPhrasePwr.Items.AddRange(New Object() {"1", "2", "3", "4", "5", "6", "7", "8", "9"})
        Me.cmbRepeatPhrasePwr.Location = New System.Drawing.Point(192, 52)
        Me.cmbRepeatPhrasePwr.Name = "cmbRepeatPhrasePwr"
        Me.cmbRepeatPhrasePwr.Size = New System.Drawing.Size(105, 21)
        Me.cmbRepeatPhrasePwr.TabIndex = 1
        '
        'gbANIPower
        '
        Me.gbANIPower.Controls.Add(Me.rtbSelcall_Power)
        Me.gbANIPower.Controls.Add(Me.rbDTMFPower)
        Me.gbANIPower.Controls.Add(Me.rbSelcallPower)
        Me.gbANIPower.Controls.Add(Me.rbANINonePower)
        Me.gbANIPower.Controls.Add(Me.lblDTMF_Power)
        Me.gbANIPower.Controls.Add(Me.lblSelcall_Power)
        Me.gbANIPower.Controls.Add(Me.rtbDTMF_Power)
        Me.gbANIPower.Location = New System.Drawing.Point(238, 33)
        Me.gbANIPower.Name = "gbANIPower"
        Me.gbANIPower.Size = New System.Drawing.Size(189, 87)
        Me.gbANIPower.TabIndex = 7
        Me.gbANIPower.TabStop = False
        Me.gbANIPower.Text = "ANI"
        '
        'rtbSelcall_Power
        '
        Me.rtbSelcall_Power.Location = New System.Drawing.Point(71, 37)
        Me.rtbSelcall_Power.Multiline = False
        Me.rtbSelcall_Power.Name = "rtbSelcall_Power"
        Me.rtbSelcall_Power.ScrollBars = System.Windows.Forms.RichTextBoxScrollBars.None
        Me.rtbSelcall_Power.Size = New System.Drawing.Size(105, 20)
        Me.rtbSelcall_Power.TabIndex = 3
        Me.rtbSelcall_Power.Text = ""
        '
        'rbDTMFPower
        '
        Me.rbDTMFPower.AutoSize = True
        Me.rbDTMFPower.Location = New System.Drawing.Point(7, 38)
        Me.rbDTMFPower.Name = "rbDTMFPower"
        Me.rbDTMFPower.Size = New System.Drawing.Size(55, 17)
        Me.rbDTMFPower.TabIndex = 1
        Me.rbDTMFPower.TabStop = True
        Me.rbDTMFPower.Text = "DTMF"
        Me.rbDTMFPower.UseVisualStyleBackColor = True
        '
        'rbSelcallPower
        '
        Me.rbSelcallPower.AutoSize = True
        Me.rbSelcallPower.Location = New System.Drawing.Point(7, 58)
        Me.rbSelcallPower.Name = "rbSelcallPower"
        Me.rbSelcallPower.Size = New System.Drawing.Size(56, 17)
        Me.rbSelcallPower.TabIndex = 2
        Me.rbSelcallPower.TabStop = True
        Me.rbSelcallPower.Text = "Selcall"
        Me.rbSelcallPower.UseVisualStyleBackColor = True
        '
        'rbANINonePower
        '
        Me.rbANINonePower.AutoSize = True
        Me.rbANINonePower.Location = New System.Drawing.Point(7, 19)
        Me.rbANINonePower.Name = "rbANINonePower"
        Me.rbANINonePower.Size = New System.Drawing.Size(51, 17)
        Me.rbANINonePower.TabIndex = 0
        Me.rbANINonePower.TabStop = True
        Me.rbANINonePower.Text = "None"
        Me.rbANINonePower.UseVisualStyleBackColor = True
        '
        'lblDTMF_Power
        '
        Me.lblDTMF_Power.AutoSize = True
        Me.lblDTMF_Power.Location = New System.Drawing.Point(69, 62)
        Me.lblDTMF_Power.Name = "lblDTMF_Power"
        Me.lblDTMF_Power.Size = New System.Drawing.Size(95, 13)
        Me.lblDTMF_Power.TabIndex = 11
        Me.lblDTMF_Power.Text = "Enter up to 9 digits"
        '
        'lblSelcall_Power
        '
        Me.lblSelcall_Power.AutoSize = True
        Me.lblSelcall_Power.Location = New System.Drawing.Point(69, 62)
        Me.lblSelcall_Power.Name = "lblSelcall_Power"
        Me.lblSelcall_Power.Size = New System.Drawing.Size(89, 13)
        Me.lblSelcall_Power.TabIndex = 13
        Me.lblSelcall_Power.Text = "Enter 3 to 7 digits"
        '
        'rtbDTMF_Power
        '
        Me.rtbDTMF_Power.Location = New System.Drawing.Point(71, 37)
        Me.rtbDTMF_Power.Multiline = False
        Me.rtbDTMF_Power.Name = "rtbDTMF_Power"
        Me.rtbDTMF_Power.ScrollBars = System.Windows.Forms.RichTextBoxScrollBars.None
        Me.rtbDTMF_Power.Size = New System.Drawing.Size(105, 20)
        Me.rtbDTMF_Power.TabIndex = 14
        Me.rtbDTMF_Power.Text = ""
        '
        'GroupBox7
        '
        Me.GroupBox7.Controls.Add(Me.pnlLoc1)
        Me.GroupBox7.Controls.Add(Me.pnlLoc2)
        Me.GroupBox7.Controls.Add(Me.rtbMsgPwrFailRec)
        Me.GroupBox7.Controls.Add(Me.rtbMsgLocRec)
        Me.GroupBox7.Controls.Add(Me.rtbMsgLoBatRec)
        Me.GroupBox7.Controls.Add(Me.rtb_PwrFail_Time)
        Me.GroupBox7.Controls.Add(Me.lblPowerFail)
        Me.GroupBox7.Controls.Add(Me.cmdRecPwrFail)
        Me.GroupBox7.Controls.Add(Me.cmdPlayPwrFail)
        Me.GroupBox7.Controls.Add(Me.rtb_Loc_Time)
        Me.GroupBox7.Controls.Add(Me.rtb_LoBat_Time)
        Me.GroupBox7.Controls.Add(Me.lblLoc1)
        Me.GroupBox7.Controls.Add(Me.Label138)
        Me.GroupBox7.Controls.Add(Me.cmdRecLoc1)
        Me.GroupBox7.Controls.Add(Me.cmdPlayLoc1)
        Me.GroupBox7.Controls.Add(Me.cmdRecLoBat)
        Me.GroupBox7.Controls.Add(Me.cmdPlayLoBat)
        Me.GroupBox7.Controls.Add(Me.Label139)
        Me.GroupBox7.Controls.Add(Me.Label140)
        Me.GroupBox7.Location = New System.Drawing.Point(0, 146)
        Me.GroupBox7.Name = "GroupBox7"
        Me.GroupBox7.Size = New System.Drawing.Size(765, 248)
        Me.GroupBox7.TabIndex = 10
        Me.GroupBox7.TabStop = False
        Me.GroupBox7.Text = "Voice Messages"
        '
        'pnlLoc1
        '
        Me.pnlLoc1.Controls.Add(Me.rtbMsgLoc7Rec)
        Me.pnlLoc1.Controls.Add(Me.rtb_Loc_Time7)
        Me.pnlLoc1.Controls.Add(Me.Label19)
        Me.pnlLoc1.Controls.Add(Me.cmdRecLoc7)
        Me.pnlLoc1.Controls.Add(Me.cmdPlayLoc7)
        Me.pnlLoc1.Controls.Add(Me.rtbMsgLoc6Rec)
        Me.pnlLoc1.Controls.Add(Me.rtb_Loc_Time6)
        Me.pnlLoc1.Controls.Add(Me.Label18)
        Me.pnlLoc1.Controls.Add(Me.cmdRecLoc6)
        Me.pnlLoc1.Controls.Add(Me.cmdPlayLoc6)
        Me.pnlLoc1.Controls.Add(Me.rtbMsgLoc5Rec)
        Me.pnlLoc1.Controls.Add(Me.rtb_Loc_Time5)
        Me.pnlLoc1.Controls.Add(Me.Label17)
        Me.pnlLoc1.Controls.Add(Me.cmdRecLoc5)
        Me.pnlLoc1.Controls.Add(Me.cmdPlayLoc5)
        Me.pnlLoc1.Controls.Add(Me.rtbMsgLoc4Rec)
        Me.pnlLoc1.Controls.Add(Me.rtb_Loc_Time4)
        Me.pnlLoc1.Controls.Add(Me.Label16)
        Me.pnlLoc1.Controls.Add(Me.cmdRecLoc4)
        Me.pnlLoc1.Controls.Add(Me.cmdPlayLoc4)
        Me.pnlLoc1.Controls.Add(Me.rtbMsgLoc3Rec)
        Me.pnlLoc1.Controls.Add(Me.rtb_Loc_Time3)
        Me.pnlLoc1.Controls.Add(Me.Label4)
        Me.pnlLoc1.Controls.Add(Me.cmdRecLoc3)
        Me.pnlLoc1.Controls.Add(Me.cmdPlayLoc3)
        Me.pnlLoc1.Controls.Add(Me.rtbMsgLoc2Rec)
        Me.pnlLoc1.Controls.Add(Me.rtb_Loc_Time2)
        Me.pnlLoc1.Controls.Add(Me.Label3)
        Me.pnlLoc1.Controls.Add(Me.cmdRecLoc2)
        Me.pnlLoc1.Controls.Add(Me.cmdPlayLoc2)
        Me.pnlLoc1.Location = New System.Drawing.Point(6, 97)
        Me.pnlLoc1.Name = "pnlLoc1"
        Me.pnlLoc1.Size = New System.Drawing.Size(362, 147)
        Me.pnlLoc1.TabIndex = 170
        '
        'rtbMsgLoc7Rec
        '
        Me.rtbMsgLoc7Rec.BackColor = System.Drawing.SystemColors.Window
        Me.rtbMsgLoc7Rec.Location = New System.Drawing.Point(62, 123)
        Me.rtbMsgLoc7Rec.Multiline = False
        Me.rtbMsgLoc7Rec.Name = "rtbMsgLoc7Rec"
        Me.rtbMsgLoc7Rec.ReadOnly = True
        Me.rtbMsgLoc7Rec.Size = New System.Drawing.Size(73, 18)
        Me.rtbMsgLoc7Rec.TabIndex = 141
        Me.rtbMsgLoc7Rec.TabStop = False
        Me.rtbMsgLoc7Rec.Text = ""
        '
        'rtb_Loc_Time7
        '
        Me.rtb_Loc_Time7.BackColor = System.Drawing.SystemColors.Window
        Me.rtb_Loc_Time7.Location = New System.Drawing.Point(140, 123)
        Me.rtb_Loc_Time7.Multiline = False
        Me.rtb_Loc_Time7.Name = "rtb_Loc_Time7"
        Me.rtb_Loc_Time7.ReadOnly = True
        Me.rtb_Loc_Time7.Size = New System.Drawing.Size(73, 18)
        Me.rtb_Loc_Time7.TabIndex = 140
        Me.rtb_Loc_Time7.TabStop = False
        Me.rtb_Loc_Time7.Text = ""
        '
        'Label19
        '
        Me.Label19.AutoSize = True
        Me.Label19.Location = New System.Drawing.Point(1, 126)
        Me.Label19.Name = "Label19"
        Me.Label19.Size = New System.Drawing.Size(57, 13)
        Me.Label19.TabIndex = 139
        Me.Label19.Text = "Location 7"
        '
        'cmdRecLoc7
        '
        Me.cmdRecLoc7.Anchor = System.Windows.Forms.AnchorStyles.None
        Me.cmdRecLoc7.Location = New System.Drawing.Point(288, 122)
        Me.cmdRecLoc7.Name = "cmdRecLoc7"
        Me.cmdRecLoc7.Size = New System.Drawing.Size(67, 21)
        Me.cmdRecLoc7.TabIndex = 11
        Me.cmdRecLoc7.Text = "Record"
        '
        'cmdPlayLoc7
        '
        Me.cmdPlayLoc7.Anchor = System.Windows.Forms.AnchorStyles.None
        Me.cmdPlayLoc7.Location = New System.Drawing.Point(218, 122)
        Me.cmdPlayLoc7.Name = "cmdPlayLoc7"
        Me.cmdPlayLoc7.Size = New System.Drawing.Size(67, 21)
        Me.cmdPlayLoc7.TabIndex = 10
        Me.cmdPlayLoc7.Text = "Play"
        '
        'rtbMsgLoc6Rec
        '
        Me.rtbMsgLoc6Rec.BackColor = System.Drawing.SystemColors.Window
        Me.rtbMsgLoc6Rec.Location = New System.Drawing.Point(62, 99)
        Me.rtbMsgLoc6Rec.Multiline = False
        Me.rtbMsgLoc6Rec.Name = "rtbMsgLoc6Rec"
        Me.rtbMsgLoc6Rec.ReadOnly = True
        Me.rtbMsgLoc6Rec.Size = New System.Drawing.Size(73, 18)
        Me.rtbMsgLoc6Rec.TabIndex = 136
        Me.rtbMsgLoc6Rec.TabStop = False
        Me.rtbMsgLoc6Rec.Text = ""
        '
        'rtb_Loc_Time6
        '
        Me.rtb_Loc_Time6.BackColor = System.Drawing.SystemColors.Window
        Me.rtb_Loc_Time6.Location = New System.Drawing.Point(140, 99)
        Me.rtb_Loc_Time6.Multiline = False
        Me.rtb_Loc_Time6.Name = "rtb_Loc_Time6"
        Me.rtb_Loc_Time6.ReadOnly = True
        Me.rtb_Loc_Time6.Size = New System.Drawing.Size(73, 18)
        Me.rtb_Loc_Time6.TabIndex = 135
        Me.rtb_Loc_Time6.TabStop = False
        Me.rtb_Loc_Time6.Text = ""
        '
        'Label18
        '
        Me.Label18.AutoSize = True
        Me.Label18.Location = New System.Drawing.Point(1, 102)
        Me.Label18.Name = "Label18"
        Me.Label18.Size = New System.Drawing.Size(57, 13)
        Me.Label18.TabIndex = 134
        Me.Label18.Text = "Location 6"
        '
        'cmdRecLoc6
        '
        Me.cmdRecLoc6.Anchor = System.Windows.Forms.AnchorStyles.None
        Me.cmdRecLoc6.Location = New System.Drawing.Point(288, 98)
        Me.cmdRecLoc6.Name = "cmdRecLoc6"
        Me.cmdRecLoc6.Size = New System.Drawing.Size(67, 21)
        Me.cmdRecLoc6.TabIndex = 9
        Me.cmdRecLoc6.Text = "Record"
        '
        'cmdPlayLoc6
        '
        Me.cmdPlayLoc6.Anchor = System.Windows.Forms.AnchorStyles.None
        Me.cmdPlayLoc6.Location = New System.Drawing.Point(218, 98)
        Me.cmdPlayLoc6.Name = "cmdPlayLoc6"
        Me.cmdPlayLoc6.Size = New System.Drawing.Size(67, 21)
        Me.cmdPlayLoc6.TabIndex = 8
        Me.cmdPlayLoc6.Text = "Play"
        '
        'rtbMsgLoc5Rec
        '
        Me.rtbMsgLoc5Rec.BackColor = System.Drawing.SystemColors.Window
        Me.rtbMsgLoc5Rec.Location = New System.Drawing.Point(62, 75)
        Me.rtbMsgLoc5Rec.Multiline = False
        Me.rtbMsgLoc5Rec.Name = "rtbMsgLoc5Rec"
        Me.rtbMsgLoc5Rec.ReadOnly = True
        Me.rtbMsgLoc5Rec.Size = New System.Drawing.Size(73, 18)
        Me.rtbMsgLoc5Rec.TabIndex = 131
        Me.rtbMsgLoc5Rec.TabStop = False
        Me.rtbMsgLoc5Rec.Text = ""
        '
        'rtb_Loc_Time5
        '
        Me.rtb_Loc_Time5.BackColor = System.Drawing.SystemColors.Window
        Me.rtb_Loc_Time5.Location = New System.Drawing.Point(140, 75)
        Me.rtb_Loc_Time5.Multiline = False
        Me.rtb_Loc_Time5.Name = "rtb_Loc_Time5"
        Me.rtb_Loc_Time5.ReadOnly = True
        Me.rtb_Loc_Time5.Size = New System.Drawing.Size(73, 18)
        Me.rtb_Loc_Time5.TabIndex = 130
        Me.rtb_Loc_Time5.TabStop = False
        Me.rtb_Loc_Time5.Text = ""
        '
        'Label17
        '
        Me.Label17.AutoSize = True
        Me.Label17.Location = New System.Drawing.Point(1, 78)
        Me.Label17.Name = "Label17"
        Me.Label17.Size = New System.Drawing.Size(57, 13)
        Me.Label17.TabIndex = 129
        Me.Label17.Text = "Location 5"
        '
        'cmdRecLoc5
        '
        Me.cmdRecLoc5.Anchor = System.Windows.Forms.AnchorStyles.None
        Me.cmdRecLoc5.Location = New System.Drawing.Point(288, 74)
        Me.cmdRecLoc5.Name = "cmdRecLoc5"
        Me.cmdRecLoc5.Size = New System.Drawing.Size(67, 21)
        Me.cmdRecLoc5.TabIndex = 7
        Me.cmdRecLoc5.Text = "Record"
        '
        'cmdPlayLoc5
        '
        Me.cmdPlayLoc5.Anchor = System.Windows.Forms.AnchorStyles.None
        Me.cmdPlayLoc5.Location = New System.Drawing.Point(218, 74)
        Me.cmdPlayLoc5.Name = "cmdPlayLoc5"
        Me.cmdPlayLoc5.Size = New System.Drawing.Size(67, 21)
        Me.cmdPlayLoc5.TabIndex = 6
        Me.cmdPlayLoc5.Text = "Play"
        '
        'rtbMsgLoc4Rec
        '
        Me.rtbMsgLoc4Rec.BackColor = System.Drawing.SystemColors.Window
        Me.rtbMsgLoc4Rec.Location = New System.Drawing.Point(62, 51)
        Me.rtbMsgLoc4Rec.Multiline = False
        Me.rtbMsgLoc4Rec.Name = "rtbMsgLoc4Rec"
        Me.rtbMsgLoc4Rec.ReadOnly = True
        Me.rtbMsgLoc4Rec.Size = New System.Drawing.Size(73, 18)
        Me.rtbMsgLoc4Rec.TabIndex = 126
        Me.rtbMsgLoc4Rec.TabStop = False
        Me.rtbMsgLoc4Rec.Text = ""
        '
        'rtb_Loc_Time4
        '
        Me.rtb_Loc_Time4.BackColor = System.Drawing.SystemColors.Window
        Me.rtb_Loc_Time4.Location = New System.Drawing.Point(140, 51)
        Me.rtb_Loc_Time4.Multiline = False
        Me.rtb_Loc_Time4.Name = "rtb_Loc_Time4"
        Me.rtb_Loc_Time4.ReadOnly = True
        Me.rtb_Loc_Time4.Size = New System.Drawing.Size(73, 18)
        Me.rtb_Loc_Time4.TabIndex = 125
        Me.rtb_Loc_Time4.TabStop = False
        Me.rtb_Loc_Time4.Text = ""
        '
        'Label16
        '
        Me.Label16.AutoSize = True
        Me.Label16.Location = New System.Drawing.Point(1, 54)
        Me.Label16.Name = "Label16"
        Me.Label16.Size = New System.Drawing.Size(57, 13)
        Me.Label16.TabIndex = 124
        Me.Label16.Text = "Location 4"
        '
        'cmdRecLoc4
        '
        Me.cmdRecLoc4.Anchor = System.Windows.Forms.AnchorStyles.None
        Me.cmdRecLoc4.Location = New System.Drawing.Point(288, 50)
        Me.cmdRecLoc4.Name = "cmdRecLoc4"
        Me.cmdRecLoc4.Size = New System.Drawing.Size(67, 21)
        Me.cmdRecLoc4.TabIndex = 5
        Me.cmdRecLoc4.Text = "Record"
        '
        'cmdPlayLoc4
        '
        Me.cmdPlayLoc4.Anchor = System.Windows.Forms.AnchorStyles.None
        Me.cmdPlayLoc4.Location = New System.Drawing.Point(218, 50)
        Me.cmdPlayLoc4.Name = "cmdPlayLoc4"
        Me.cmdPlayLoc4.Size = New System.Drawing.Size(67, 21)
        Me.cmdPlayLoc4.TabIndex = 4
        Me.cmdPlayLoc4.Text = "Play"
        '
        'rtbMsgLoc3Rec
        '
        Me.rtbMsgLoc3Rec.BackColor = System.Drawing.SystemColors.Window
        Me.rtbMsgLoc3Rec.Location = New System.Drawing.Point(62, 27)
        Me.rtbMsgLoc3Rec.Multiline = False
        Me.rtbMsgLoc3Rec.Name = "rtbMsgLoc3Rec"
        Me.rtbMsgLoc3Rec.ReadOnly = True
        Me.rtbMsgLoc3Rec.Size = New System.Drawing.Size(73, 18)
        Me.rtbMsgLoc3Rec.TabIndex = 101
        Me.rtbMsgLoc3Rec.TabStop = False
        Me.rtbMsgLoc3Rec.Text = ""
        '
        'rtb_Loc_Time3
        '
        Me.rtb_Loc_Time3.BackColor = System.Drawing.SystemColors.Window
        Me.rtb_Loc_Time3.Location = New System.Drawing.Point(140, 27)
        Me.rtb_Loc_Time3.Multiline = False
        Me.rtb_Loc_Time3.Name = "rtb_Loc_Time3"
        Me.rtb_Loc_Time3.ReadOnly = True
        Me.rtb_Loc_Time3.Size = New System.Drawing.Size(73, 18)
        Me.rtb_Loc_Time3.TabIndex = 100
        Me.rtb_Loc_Time3.TabStop = False
        Me.rtb_Loc_Time3.Text = ""
        '
        'Label4
        '
        Me.Label4.AutoSize = True
        Me.Label4.Location = New System.Drawing.Point(1, 30)
        Me.Label4.Name = "Label4"
        Me.Label4.Size = New System.Drawing.Size(57, 13)
        Me.Label4.TabIndex = 99
        Me.Label4.Text = "Location 3"
        '
        'cmdRecLoc3
        '
        Me.cmdRecLoc3.Anchor = System.Windows.Forms.AnchorStyles.None
        Me.cmdRecLoc3.Location = New System.Drawing.Point(288, 26)
        Me.cmdRecLoc3.Name = "cmdRecLoc3"
        Me.cmdRecLoc3.Size = New System.Drawing.Size(67, 21)
        Me.cmdRecLoc3.TabIndex = 3
        Me.cmdRecLoc3.Text = "Record"
        '
        'cmdPlayLoc3
        '
        Me.cmdPlayLoc3.Anchor = System.Windows.Forms.AnchorStyles.None
        Me.cmdPlayLoc3.Location = New System.Drawing.Point(218, 26)
        Me.cmdPlayLoc3.Name = "cmdPlayLoc3"
        Me.cmdPlayLoc3.Size = New System.Drawing.Size(67, 21)
        Me.cmdPlayLoc3.TabIndex = 2
        Me.cmdPlayLoc3.Text = "Play"
        '
        'rtbMsgLoc2Rec
        '
        Me.rtbMsgLoc2Rec.BackColor = System.Drawing.SystemColors.Window
        Me.rtbMsgLoc2Rec.Location = New System.Drawing.Point(62, 3)
        Me.rtbMsgLoc2Rec.Multiline = False
        Me.rtbMsgLoc2Rec.Name = "rtbMsgLoc2Rec"
        Me.rtbMsgLoc2Rec.ReadOnly = True
        Me.rtbMsgLoc2Rec.Size = New System.Drawing.Size(73, 18)
        Me.rtbMsgLoc2Rec.TabIndex = 96
        Me.rtbMsgLoc2Rec.TabStop = False
        Me.rtbMsgLoc2Rec.Text = ""
        '
        'rtb_Loc_Time2
        '
        Me.rtb_Loc_Time2.BackColor = System.Drawing.SystemColors.Window
        Me.rtb_Loc_Time2.Location = New System.Drawing.Point(140, 3)
        Me.rtb_Loc_Time2.Multiline = False
        Me.rtb_Loc_Time2.Name = "rtb_Loc_Time2"
        Me.rtb_Loc_Time2.ReadOnly = True
        Me.rtb_Loc_Time2.Size = New System.Drawing.Size(73, 18)
        Me.rtb_Loc_Time2.TabIndex = 95
        Me.rtb_Loc_Time2.TabStop = False
        Me.rtb_Loc_Time2.Text = ""
        '
        'Label3
        '
        Me.Label3.AutoSize = True
        Me.Label3.Location = New System.Drawing.Point(1, 6)
        Me.Label3.Name = "Label3"
        Me.Label3.Size = New System.Drawing.Size(57, 13)
        Me.Label3.TabIndex = 94
        Me.Label3.Text = "Location 2"
        '
        'cmdRecLoc2
        '
        Me.cmdRecLoc2.Anchor = System.Windows.Forms.AnchorStyles.None
        Me.cmdRecLoc2.Location = New System.Drawing.Point(288, 2)
        Me.cmdRecLoc2.Name = "cmdRecLoc2"
        Me.cmdRecLoc2.Size = New System.Drawing.Size(67, 21)
        Me.cmdRecLoc2.TabIndex = 1
        Me.cmdRecLoc2.Text = "Record"
        '
        'cmdPlayLoc2
        '
        Me.cmdPlayLoc2.Anchor = System.Windows.Forms.AnchorStyles.None
        Me.cmdPlayLoc2.Location = New System.Drawing.Point(218, 2)
        Me.cmdPlayLoc2.Name = "cmdPlayLoc2"
        Me.cmdPlayLoc2.Size = New System.Drawing.Size(67, 21)
        Me.cmdPlayLoc2.TabIndex = 0
        Me.cmdPlayLoc2.Text = "Play"
        '
        'pnlLoc2
        '
        Me.pnlLoc2.Controls.Add(Me.Label28)
        Me.pnlLoc2.Controls.Add(Me.Label29)
        Me.pnlLoc2.Controls.Add(Me.rtbMsgLoc12Rec)
        Me.pnlLoc2.Controls.Add(Me.rtb_Loc_Time12)
        Me.pnlLoc2.Controls.Add(Me.Label27)
        Me.pnlLoc2.Controls.Add(Me.cmdRecLoc12)
        Me.pnlLoc2.Controls.Add(Me.cmdPlayLoc12)
        Me.pnlLoc2.Controls.Add(Me.rtbMsgLoc13Rec)
        Me.pnlLoc2.Controls.Add(Me.rtb_Loc_Time13)
        Me.pnlLoc2.Controls.Add(Me.Label26)
        Me.pnlLoc2.Controls.Add(Me.cmdRecLoc13)
        Me.pnlLoc2.Controls.Add(Me.cmdPlayLoc13)
        Me.pnlLoc2.Controls.Add(Me.rtbMsgLoc14Rec)
        Me.pnlLoc2.Controls.Add(Me.rtb_Loc_Time14)
        Me.pnlLoc2.Controls.Add(Me.Label25)
        Me.pnlLoc2.Controls.Add(Me.cmdRecLoc14)
        Me.pnlLoc2.Controls.Add(Me.cmdPlayLoc14)
        Me.pnlLoc2.Controls.Add(Me.rtbMsgLoc15Rec)
        Me.pnlLoc2.Controls.Add(Me.rtb_Loc_Time15)
        Me.pnlLoc2.Controls.Add(Me.Label24)
        Me.pnlLoc2.Controls.Add(Me.cmdRecLoc15)
        Me.pnlLoc2.Controls.Add(Me.cmdPlayLoc15)
    End Sub

End Class
