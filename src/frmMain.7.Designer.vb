Partial Class frmMain
    Inherits System.Windows.Forms.Form

    'NOTE: The following procedure is required by the Windows Form Designer
    'It can be modified using the Windows Form Designer.  
    'Do not modify it using the code editor.
    <System.Diagnostics.DebuggerStepThrough()> _
    Private Sub InitializeComponentPart7()
        Dim resources As System.ComponentModel.ComponentResourceManager = New System.ComponentModel.ComponentResourceManager(GetType(frmMain))
        Me.pnlANISecondChannel.Controls.Add(Me.FlowLayoutPanel2)
        Me.pnlANISecondChannel.Location = New System.Drawing.Point(3, 57)
        Me.pnlANISecondChannel.Name = "pnlANISecondChannel"
        Me.pnlANISecondChannel.Size = New System.Drawing.Size(524, 56)
        Me.pnlANISecondChannel.TabIndex = 4
        '
        'Label35
        '
        Me.Label35.AutoSize = True
        Me.Label35.Location = New System.Drawing.Point(8, 12)
        Me.Label35.Name = "Label35"
        Me.Label35.Size = New System.Drawing.Size(132, 13)
        Me.Label35.TabIndex = 8
        Me.Label35.Text = "2nd Escalate Channel ANI"
        '
        'rbDTMF_ESC
        '
        Me.rbDTMF_ESC.Anchor = CType((System.Windows.Forms.AnchorStyles.Top Or System.Windows.Forms.AnchorStyles.Right), System.Windows.Forms.AnchorStyles)
        Me.rbDTMF_ESC.AutoSize = True
        Me.rbDTMF_ESC.Location = New System.Drawing.Point(263, 10)
        Me.rbDTMF_ESC.Name = "rbDTMF_ESC"
        Me.rbDTMF_ESC.Size = New System.Drawing.Size(55, 17)
        Me.rbDTMF_ESC.TabIndex = 5
        Me.rbDTMF_ESC.TabStop = True
        Me.rbDTMF_ESC.Text = "DTMF"
        Me.rbDTMF_ESC.UseVisualStyleBackColor = True
        '
        'rbSelcall_ESC
        '
        Me.rbSelcall_ESC.Anchor = CType((System.Windows.Forms.AnchorStyles.Top Or System.Windows.Forms.AnchorStyles.Right), System.Windows.Forms.AnchorStyles)
        Me.rbSelcall_ESC.AutoSize = True
        Me.rbSelcall_ESC.Location = New System.Drawing.Point(325, 10)
        Me.rbSelcall_ESC.Name = "rbSelcall_ESC"
        Me.rbSelcall_ESC.Size = New System.Drawing.Size(56, 17)
        Me.rbSelcall_ESC.TabIndex = 6
        Me.rbSelcall_ESC.TabStop = True
        Me.rbSelcall_ESC.Text = "Selcall"
        Me.rbSelcall_ESC.UseVisualStyleBackColor = True
        '
        'rbANINoneESC
        '
        Me.rbANINoneESC.Anchor = CType((System.Windows.Forms.AnchorStyles.Top Or System.Windows.Forms.AnchorStyles.Right), System.Windows.Forms.AnchorStyles)
        Me.rbANINoneESC.AutoSize = True
        Me.rbANINoneESC.Location = New System.Drawing.Point(205, 10)
        Me.rbANINoneESC.Name = "rbANINoneESC"
        Me.rbANINoneESC.Size = New System.Drawing.Size(51, 17)
        Me.rbANINoneESC.TabIndex = 4
        Me.rbANINoneESC.TabStop = True
        Me.rbANINoneESC.Text = "None"
        Me.rbANINoneESC.UseVisualStyleBackColor = True
        '
        'FlowLayoutPanel2
        '
        Me.FlowLayoutPanel2.Anchor = CType((System.Windows.Forms.AnchorStyles.Top Or System.Windows.Forms.AnchorStyles.Right), System.Windows.Forms.AnchorStyles)
        Me.FlowLayoutPanel2.Controls.Add(Me.pnlDTMF_ESC)
        Me.FlowLayoutPanel2.Controls.Add(Me.pnlANINoneESC)
        Me.FlowLayoutPanel2.Controls.Add(Me.pnllSelcall_ESC)
        Me.FlowLayoutPanel2.Location = New System.Drawing.Point(404, 3)
        Me.FlowLayoutPanel2.Name = "FlowLayoutPanel2"
        Me.FlowLayoutPanel2.Size = New System.Drawing.Size(120, 53)
        Me.FlowLayoutPanel2.TabIndex = 7
        '
        'pnlDTMF_ESC
        '
        Me.pnlDTMF_ESC.Controls.Add(Me.Label13)
        Me.pnlDTMF_ESC.Controls.Add(Me.rtbDTMF_ESC)
        Me.pnlDTMF_ESC.Location = New System.Drawing.Point(3, 3)
        Me.pnlDTMF_ESC.Name = "pnlDTMF_ESC"
        Me.pnlDTMF_ESC.Size = New System.Drawing.Size(110, 47)
        Me.pnlDTMF_ESC.TabIndex = 0
        '
        'Label13
        '
        Me.Label13.AutoSize = True
        Me.Label13.Location = New System.Drawing.Point(15, 30)
        Me.Label13.Name = "Label13"
        Me.Label13.Size = New System.Drawing.Size(89, 13)
        Me.Label13.TabIndex = 12
        Me.Label13.Text = "Enter 3 to 9 digits"
        '
        'rtbDTMF_ESC
        '
        Me.rtbDTMF_ESC.Location = New System.Drawing.Point(3, 3)
        Me.rtbDTMF_ESC.Multiline = False
        Me.rtbDTMF_ESC.Name = "rtbDTMF_ESC"
        Me.rtbDTMF_ESC.ScrollBars = System.Windows.Forms.RichTextBoxScrollBars.None
        Me.rtbDTMF_ESC.Size = New System.Drawing.Size(105, 20)
        Me.rtbDTMF_ESC.TabIndex = 0
        Me.rtbDTMF_ESC.Tag = ""
        Me.rtbDTMF_ESC.Text = ""
        '
        'pnlANINoneESC
        '
        Me.pnlANINoneESC.Controls.Add(Me.RichTextBox2)
        Me.pnlANINoneESC.Location = New System.Drawing.Point(3, 56)
        Me.pnlANINoneESC.Name = "pnlANINoneESC"
        Me.pnlANINoneESC.Size = New System.Drawing.Size(110, 47)
        Me.pnlANINoneESC.TabIndex = 0
        '
        'RichTextBox2
        '
        Me.RichTextBox2.Enabled = False
        Me.RichTextBox2.Location = New System.Drawing.Point(3, 3)
        Me.RichTextBox2.Multiline = False
        Me.RichTextBox2.Name = "RichTextBox2"
        Me.RichTextBox2.ScrollBars = System.Windows.Forms.RichTextBoxScrollBars.None
        Me.RichTextBox2.Size = New System.Drawing.Size(105, 20)
        Me.RichTextBox2.TabIndex = 0
        Me.RichTextBox2.Tag = ""
        Me.RichTextBox2.Text = ""
        '
        'pnllSelcall_ESC
        '
        Me.pnllSelcall_ESC.Controls.Add(Me.rtbSelcall_ESC)
        Me.pnllSelcall_ESC.Controls.Add(Me.Label34)
        Me.pnllSelcall_ESC.Location = New System.Drawing.Point(3, 109)
        Me.pnllSelcall_ESC.Name = "pnllSelcall_ESC"
        Me.pnllSelcall_ESC.Size = New System.Drawing.Size(110, 47)
        Me.pnllSelcall_ESC.TabIndex = 84
        '
        'rtbSelcall_ESC
        '
        Me.rtbSelcall_ESC.Location = New System.Drawing.Point(3, 3)
        Me.rtbSelcall_ESC.Multiline = False
        Me.rtbSelcall_ESC.Name = "rtbSelcall_ESC"
        Me.rtbSelcall_ESC.ScrollBars = System.Windows.Forms.RichTextBoxScrollBars.None
        Me.rtbSelcall_ESC.Size = New System.Drawing.Size(105, 20)
        Me.rtbSelcall_ESC.TabIndex = 81
        Me.rtbSelcall_ESC.Tag = ""
        Me.rtbSelcall_ESC.Text = ""
        '
        'Label34
        '
        Me.Label34.AutoSize = True
        Me.Label34.Location = New System.Drawing.Point(15, 27)
        Me.Label34.Name = "Label34"
        Me.Label34.Size = New System.Drawing.Size(89, 13)
        Me.Label34.TabIndex = 14
        Me.Label34.Text = "Enter 3 to 7 digits"
        '
        'rbDTMF1_2
        '
        Me.rbDTMF1_2.Anchor = CType((System.Windows.Forms.AnchorStyles.Top Or System.Windows.Forms.AnchorStyles.Right), System.Windows.Forms.AnchorStyles)
        Me.rbDTMF1_2.AutoSize = True
        Me.rbDTMF1_2.Location = New System.Drawing.Point(266, 10)
        Me.rbDTMF1_2.Name = "rbDTMF1_2"
        Me.rbDTMF1_2.Size = New System.Drawing.Size(55, 17)
        Me.rbDTMF1_2.TabIndex = 1
        Me.rbDTMF1_2.TabStop = True
        Me.rbDTMF1_2.Text = "DTMF"
        Me.rbDTMF1_2.UseVisualStyleBackColor = True
        '
        'rbSelcall1_2
        '
        Me.rbSelcall1_2.Anchor = CType((System.Windows.Forms.AnchorStyles.Top Or System.Windows.Forms.AnchorStyles.Right), System.Windows.Forms.AnchorStyles)
        Me.rbSelcall1_2.AutoSize = True
        Me.rbSelcall1_2.Location = New System.Drawing.Point(327, 10)
        Me.rbSelcall1_2.Name = "rbSelcall1_2"
        Me.rbSelcall1_2.Size = New System.Drawing.Size(56, 17)
        Me.rbSelcall1_2.TabIndex = 2
        Me.rbSelcall1_2.TabStop = True
        Me.rbSelcall1_2.Text = "Selcall"
        Me.rbSelcall1_2.UseVisualStyleBackColor = True
        '
        'rbANINone1_2
        '
        Me.rbANINone1_2.Anchor = CType((System.Windows.Forms.AnchorStyles.Top Or System.Windows.Forms.AnchorStyles.Right), System.Windows.Forms.AnchorStyles)
        Me.rbANINone1_2.AutoSize = True
        Me.rbANINone1_2.Location = New System.Drawing.Point(209, 10)
        Me.rbANINone1_2.Name = "rbANINone1_2"
        Me.rbANINone1_2.Size = New System.Drawing.Size(51, 17)
        Me.rbANINone1_2.TabIndex = 0
        Me.rbANINone1_2.TabStop = True
        Me.rbANINone1_2.Text = "None"
        Me.rbANINone1_2.UseVisualStyleBackColor = True
        '
        'flpANI_2
        '
        Me.flpANI_2.Anchor = CType((System.Windows.Forms.AnchorStyles.Top Or System.Windows.Forms.AnchorStyles.Right), System.Windows.Forms.AnchorStyles)
        Me.flpANI_2.Controls.Add(Me.pnllSelcall_1cl_2)
        Me.flpANI_2.Controls.Add(Me.pnlDTMF_1cl_2)
        Me.flpANI_2.Controls.Add(Me.pnlANINone1_2)
        Me.flpANI_2.Location = New System.Drawing.Point(408, 3)
        Me.flpANI_2.Name = "flpANI_2"
        Me.flpANI_2.Size = New System.Drawing.Size(120, 53)
        Me.flpANI_2.TabIndex = 3
        '
        'pnllSelcall_1cl_2
        '
        Me.pnllSelcall_1cl_2.Controls.Add(Me.rtbSelcall_1cl_2)
        Me.pnllSelcall_1cl_2.Controls.Add(Me.lblSelcall_1cl_2)
        Me.pnllSelcall_1cl_2.Location = New System.Drawing.Point(3, 3)
        Me.pnllSelcall_1cl_2.Name = "pnllSelcall_1cl_2"
        Me.pnllSelcall_1cl_2.Size = New System.Drawing.Size(110, 47)
        Me.pnllSelcall_1cl_2.TabIndex = 84
        '
        'rtbSelcall_1cl_2
        '
        Me.rtbSelcall_1cl_2.Location = New System.Drawing.Point(3, 3)
        Me.rtbSelcall_1cl_2.Multiline = False
        Me.rtbSelcall_1cl_2.Name = "rtbSelcall_1cl_2"
        Me.rtbSelcall_1cl_2.ScrollBars = System.Windows.Forms.RichTextBoxScrollBars.None
        Me.rtbSelcall_1cl_2.Size = New System.Drawing.Size(105, 20)
        Me.rtbSelcall_1cl_2.TabIndex = 81
        Me.rtbSelcall_1cl_2.Tag = ""
        Me.rtbSelcall_1cl_2.Text = ""
        '
        'lblSelcall_1cl_2
        '
        Me.lblSelcall_1cl_2.AutoSize = True
        Me.lblSelcall_1cl_2.Location = New System.Drawing.Point(15, 27)
        Me.lblSelcall_1cl_2.Name = "lblSelcall_1cl_2"
        Me.lblSelcall_1cl_2.Size = New System.Drawing.Size(89, 13)
        Me.lblSelcall_1cl_2.TabIndex = 14
        Me.lblSelcall_1cl_2.Text = "Enter 3 to 7 digits"
        '
        'pnlDTMF_1cl_2
        '
        Me.pnlDTMF_1cl_2.Controls.Add(Me.rtbDTMF_1cl_2)
        Me.pnlDTMF_1cl_2.Controls.Add(Me.lblDTMF_1cl_2)
        Me.pnlDTMF_1cl_2.Location = New System.Drawing.Point(3, 56)
        Me.pnlDTMF_1cl_2.Name = "pnlDTMF_1cl_2"
        Me.pnlDTMF_1cl_2.Size = New System.Drawing.Size(110, 47)
        Me.pnlDTMF_1cl_2.TabIndex = 0
        '
        'rtbDTMF_1cl_2
        '
        Me.rtbDTMF_1cl_2.Location = New System.Drawing.Point(3, 3)
        Me.rtbDTMF_1cl_2.Multiline = False
        Me.rtbDTMF_1cl_2.Name = "rtbDTMF_1cl_2"
        Me.rtbDTMF_1cl_2.ScrollBars = System.Windows.Forms.RichTextBoxScrollBars.None
        Me.rtbDTMF_1cl_2.Size = New System.Drawing.Size(105, 20)
        Me.rtbDTMF_1cl_2.TabIndex = 0
        Me.rtbDTMF_1cl_2.Tag = ""
        Me.rtbDTMF_1cl_2.Text = ""
        '
        'lblDTMF_1cl_2
        '
        Me.lblDTMF_1cl_2.AutoSize = True
        Me.lblDTMF_1cl_2.Location = New System.Drawing.Point(15, 27)
        Me.lblDTMF_1cl_2.Name = "lblDTMF_1cl_2"
        Me.lblDTMF_1cl_2.Size = New System.Drawing.Size(89, 13)
        Me.lblDTMF_1cl_2.TabIndex = 12
        Me.lblDTMF_1cl_2.Text = "Enter 3 to 9 digits"
        '
        'pnlANINone1_2
        '
        Me.pnlANINone1_2.Controls.Add(Me.rtbANINone1_2)
        Me.pnlANINone1_2.Location = New System.Drawing.Point(3, 109)
        Me.pnlANINone1_2.Name = "pnlANINone1_2"
        Me.pnlANINone1_2.Size = New System.Drawing.Size(110, 47)
        Me.pnlANINone1_2.TabIndex = 0
        '
        'rtbANINone1_2
        '
        Me.rtbANINone1_2.Enabled = False
        Me.rtbANINone1_2.Location = New System.Drawing.Point(3, 3)
        Me.rtbANINone1_2.Multiline = False
        Me.rtbANINone1_2.Name = "rtbANINone1_2"
        Me.rtbANINone1_2.ScrollBars = System.Windows.Forms.RichTextBoxScrollBars.None
        Me.rtbANINone1_2.Size = New System.Drawing.Size(105, 20)
        Me.rtbANINone1_2.TabIndex = 0
        Me.rtbANINone1_2.Tag = ""
        Me.rtbANINone1_2.Text = ""
        '
        'gbFreq_2
        '
        Me.gbFreq_2.Controls.Add(Me.GroupBox8)
        Me.gbFreq_2.Controls.Add(Me.chkEscalateEn)
        Me.gbFreq_2.Controls.Add(Me.chkPressNHoldRes_2)
        Me.gbFreq_2.Controls.Add(Me.chkPTTProgEn)
        Me.gbFreq_2.Controls.Add(Me.lblMsgDlyTX_2)
        Me.gbFreq_2.Controls.Add(Me.lblsec_2)
        Me.gbFreq_2.Controls.Add(Me.chkLBFAFB_2)
        Me.gbFreq_2.Controls.Add(Me.chkWidebandINPUT_2)
        Me.gbFreq_2.Controls.Add(Me.lblTblFreq_2)
        Me.gbFreq_2.Controls.Add(Me.lblTX_Freq_2)
        Me.gbFreq_2.Controls.Add(Me.lblQC_2)
        Me.gbFreq_2.Controls.Add(Me.cmbTxFrqTable1_2)
        Me.gbFreq_2.Controls.Add(Me.cmbTxScc1_2)
        Me.gbFreq_2.Controls.Add(Me.chkQCEncodePol1_2)
        Me.gbFreq_2.Controls.Add(Me.lblHz_2)
        Me.gbFreq_2.Controls.Add(Me.rtbTxFreq1_2)
        Me.gbFreq_2.Controls.Add(Me.rtbMsgDlyTX_2)
        Me.gbFreq_2.Location = New System.Drawing.Point(3, 5)
        Me.gbFreq_2.Name = "gbFreq_2"
        Me.gbFreq_2.Size = New System.Drawing.Size(222, 276)
        Me.gbFreq_2.TabIndex = 0
        Me.gbFreq_2.TabStop = False
        Me.gbFreq_2.Text = "Radio Operation"
        '
        'GroupBox8
        '
        Me.GroupBox8.Controls.Add(Me.chkShortAlertTone1_2)
        Me.GroupBox8.Controls.Add(Me.pnlAlertTone_2)
        Me.GroupBox8.Controls.Add(Me.chkTXAlertTone1_2)
        Me.GroupBox8.Location = New System.Drawing.Point(3, 115)
        Me.GroupBox8.Name = "GroupBox8"
        Me.GroupBox8.Size = New System.Drawing.Size(219, 48)
        Me.GroupBox8.TabIndex = 83
        Me.GroupBox8.TabStop = False
        '
        'chkShortAlertTone1_2
        '
        Me.chkShortAlertTone1_2.AutoSize = True
        Me.chkShortAlertTone1_2.Location = New System.Drawing.Point(2, 29)
        Me.chkShortAlertTone1_2.Name = "chkShortAlertTone1_2"
        Me.chkShortAlertTone1_2.Size = New System.Drawing.Size(103, 17)
        Me.chkShortAlertTone1_2.TabIndex = 2
        Me.chkShortAlertTone1_2.Text = "Short Alert Tone"
        Me.chkShortAlertTone1_2.UseVisualStyleBackColor = True
        '
        'pnlAlertTone_2
        '
        Me.pnlAlertTone_2.Controls.Add(Me.rbAlertToneLow_2)
        Me.pnlAlertTone_2.Controls.Add(Me.rbAlertToneHigh_2)
        Me.pnlAlertTone_2.Location = New System.Drawing.Point(106, 4)
        Me.pnlAlertTone_2.Name = "pnlAlertTone_2"
        Me.pnlAlertTone_2.Size = New System.Drawing.Size(110, 24)
        Me.pnlAlertTone_2.TabIndex = 1
        '
        'rbAlertToneLow_2
        '
        Me.rbAlertToneLow_2.AutoSize = True
        Me.rbAlertToneLow_2.Location = New System.Drawing.Point(61, 3)
        Me.rbAlertToneLow_2.Name = "rbAlertToneLow_2"
        Me.rbAlertToneLow_2.Size = New System.Drawing.Size(45, 17)
        Me.rbAlertToneLow_2.TabIndex = 1
        Me.rbAlertToneLow_2.TabStop = True
        Me.rbAlertToneLow_2.Text = "Low"
        Me.rbAlertToneLow_2.UseVisualStyleBackColor = True
        '
        'rbAlertToneHigh_2
        '
        Me.rbAlertToneHigh_2.AutoSize = True
        Me.rbAlertToneHigh_2.Location = New System.Drawing.Point(5, 3)
        Me.rbAlertToneHigh_2.Name = "rbAlertToneHigh_2"
        Me.rbAlertToneHigh_2.Size = New System.Drawing.Size(47, 17)
        Me.rbAlertToneHigh_2.TabIndex = 0
        Me.rbAlertToneHigh_2.TabStop = True
        Me.rbAlertToneHigh_2.Text = "High"
        Me.rbAlertToneHigh_2.UseVisualStyleBackColor = True
        '
        'chkTXAlertTone1_2
        '
        Me.chkTXAlertTone1_2.AutoSize = True
        Me.chkTXAlertTone1_2.Location = New System.Drawing.Point(2, 8)
        Me.chkTXAlertTone1_2.Name = "chkTXAlertTone1_2"
        Me.chkTXAlertTone1_2.Size = New System.Drawing.Size(92, 17)
        Me.chkTXAlertTone1_2.TabIndex = 0
        Me.chkTXAlertTone1_2.Text = "TX Alert Tone"
        Me.chkTXAlertTone1_2.UseVisualStyleBackColor = True
        '
        'chkEscalateEn
        '
        Me.chkEscalateEn.Location = New System.Drawing.Point(4, 254)
        Me.chkEscalateEn.Name = "chkEscalateEn"
        Me.chkEscalateEn.Size = New System.Drawing.Size(163, 17)
        Me.chkEscalateEn.TabIndex = 82
        Me.chkEscalateEn.Text = "2nd Escalate Channel"
        Me.chkEscalateEn.UseVisualStyleBackColor = True
        '
        'chkPressNHoldRes_2
        '
        Me.chkPressNHoldRes_2.Location = New System.Drawing.Point(5, 190)
        Me.chkPressNHoldRes_2.Name = "chkPressNHoldRes_2"
        Me.chkPressNHoldRes_2.Size = New System.Drawing.Size(131, 19)
        Me.chkPressNHoldRes_2.TabIndex = 7
        Me.chkPressNHoldRes_2.Text = "Press and Hold Reset"
        Me.chkPressNHoldRes_2.UseVisualStyleBackColor = True
        '
        'chkPTTProgEn
        '
        Me.chkPTTProgEn.Location = New System.Drawing.Point(5, 213)
        Me.chkPTTProgEn.Name = "chkPTTProgEn"
        Me.chkPTTProgEn.Size = New System.Drawing.Size(163, 17)
        Me.chkPTTProgEn.TabIndex = 8
        Me.chkPTTProgEn.Text = "Field Programming Enable"
        Me.chkPTTProgEn.UseVisualStyleBackColor = True
        '
        'lblMsgDlyTX_2
        '
        Me.lblMsgDlyTX_2.Location = New System.Drawing.Point(2, 232)
        Me.lblMsgDlyTX_2.Name = "lblMsgDlyTX_2"
        Me.lblMsgDlyTX_2.Size = New System.Drawing.Size(112, 13)
        Me.lblMsgDlyTX_2.TabIndex = 8
        Me.lblMsgDlyTX_2.Text = "Message Delay on TX"
        '
        'lblsec_2
        '
        Me.lblsec_2.AutoSize = True
        Me.lblsec_2.Location = New System.Drawing.Point(172, 232)
        Me.lblsec_2.Name = "lblsec_2"
        Me.lblsec_2.Size = New System.Drawing.Size(27, 13)
        Me.lblsec_2.TabIndex = 81
        Me.lblsec_2.Text = "sec."
        '
        'chkLBFAFB_2
        '
        Me.chkLBFAFB_2.Location = New System.Drawing.Point(5, 169)
        Me.chkLBFAFB_2.Name = "chkLBFAFB_2"
        Me.chkLBFAFB_2.Size = New System.Drawing.Size(163, 17)
        Me.chkLBFAFB_2.TabIndex = 6
        Me.chkLBFAFB_2.Text = "Low Battery Message"
        Me.chkLBFAFB_2.UseVisualStyleBackColor = True
        '
        'chkWidebandINPUT_2
        '
        Me.chkWidebandINPUT_2.AutoSize = True
        Me.chkWidebandINPUT_2.Location = New System.Drawing.Point(5, 99)
        Me.chkWidebandINPUT_2.Name = "chkWidebandINPUT_2"
        Me.chkWidebandINPUT_2.Size = New System.Drawing.Size(75, 17)
        Me.chkWidebandINPUT_2.TabIndex = 3
        Me.chkWidebandINPUT_2.Text = "Wideband"
        Me.chkWidebandINPUT_2.UseVisualStyleBackColor = True
        '
        'lblTblFreq_2
        '
        Me.lblTblFreq_2.AutoSize = True
        Me.lblTblFreq_2.Location = New System.Drawing.Point(2, 14)
        Me.lblTblFreq_2.Name = "lblTblFreq_2"
        Me.lblTblFreq_2.Size = New System.Drawing.Size(97, 13)
        Me.lblTblFreq_2.TabIndex = 0
        Me.lblTblFreq_2.Text = "Frequency Table #"
        '
        'lblTX_Freq_2
        '
        Me.lblTX_Freq_2.AutoSize = True
        Me.lblTX_Freq_2.Location = New System.Drawing.Point(1, 57)
        Me.lblTX_Freq_2.Name = "lblTX_Freq_2"
        Me.lblTX_Freq_2.Size = New System.Drawing.Size(100, 13)
        Me.lblTX_Freq_2.TabIndex = 1
        Me.lblTX_Freq_2.Text = "Transmit Frequency"
        '
        'lblQC_2
        '
        Me.lblQC_2.AutoSize = True
        Me.lblQC_2.Location = New System.Drawing.Point(1, 79)
        Me.lblQC_2.Name = "lblQC_2"
        Me.lblQC_2.Size = New System.Drawing.Size(91, 13)
        Me.lblQC_2.TabIndex = 2
        Me.lblQC_2.Text = "QC or DQC Code:"
        '
        'cmbTxFrqTable1_2
        '
        Me.cmbTxFrqTable1_2.FormattingEnabled = True
        Me.cmbTxFrqTable1_2.Location = New System.Drawing.Point(5, 27)
        Me.cmbTxFrqTable1_2.Name = "cmbTxFrqTable1_2"
        Me.cmbTxFrqTable1_2.Size = New System.Drawing.Size(213, 21)
        Me.cmbTxFrqTable1_2.TabIndex = 0
        '
        'cmbTxScc1_2
        '
        Me.cmbTxScc1_2.FormattingEnabled = True
        Me.cmbTxScc1_2.Items.AddRange(New Object() {"00 None", "01 QC 67", "02 QC 71.9", "03 QC 74.4", "04 QC 77.0", "05 QC 79.7", "06 QC 82.5", "07 QC 85.4", "08 QC 88.5", "09 QC 91.5", "10 QC 94.8", "11 QC 97.4", "12 QC 100.0", "13 QC 103.5", "14 QC 107.2", "15 QC 110.9", "16 QC 114.8", "17 QC 118.8", "18 QC 123.0", "19 QC 127.3", "20 QC 131.8", "21 QC 136.5", "22 QC 141.3", "23 QC 146.2", "24 QC 151.4", "25 QC 156.7", "26 QC 162.2", "27 QC 167.9", "28 QC 173.8", "29 QC 179.9", "30 QC 186.2", "31 QC 192.8", "32 QC 203.5", "33 QC 210.7", "34 QC 218.1", "35 QC 225.7", "36 QC 233.6", "37 QC 241.8", "38 QC 250.3", "39 QC 69.4", "40 QC 159.8", "41 QC 165.5", "42 QC 171.3", "43 QC 177.3", "44 None", "45 QC 183.5", "46 QC 189.9", "47 QC 196.6", "48 QC 199.5", "49 QC 206.5", "50 QC 229.1", "51 QC 254.1", "DQC 023", "DQC 025", "DQC 026", "DQC 031", "DQC 032", "DQC 036", "DQC 043", "DQC 047", "DQC 051", "DQC 053", "DQC 054", "DQC 065", "DQC 071", "DQC 072", "DQC 073", "DQC 074", "DQC 114", "DQC 115", "DQC 116", "DQC 122", "DQC 125", "DQC 131", "DQC 132", "DQC 134", "DQC 143", "DQC 145", "DQC 152", "DQC 155", "DQC 156", "DQC 162", "DQC 165", "DQC 172", "DQC 174", "DQC 205", "DQC 212", "DQC 223", "DQC 225", "DQC 226", "DQC 243", "DQC 244", "DQC 245", "DQC 246", "DQC 251", "DQC 252", "DQC 255", "DQC 261", "DQC 263", "DQC 265", "DQC 266", "DQC 271", "DQC 274", "DQC 306", "DQC 311", "DQC 315", "DQC 325", "DQC 331", "DQC 332", "DQC 343", "DQC 346", "DQC 351", "DQC 356", "DQC 364", "DQC 365", "DQC 371", "DQC 411", "DQC 412", "DQC 413", "DQC 423", "DQC 431", "DQC 432", "DQC 445", "DQC 446", "DQC 452", "DQC 454", "DQC 455", "DQC 462", "DQC 464", "DQC 465", "DQC 466", "DQC 503", "DQC 506", "DQC 516", "DQC 523", "DQC 532", "DQC 546", "DQC 565", "DQC 606", "DQC 612", "DQC 624", "DQC 627", "DQC 631", "DQC 632", "DQC 645", "DQC 654", "DQC 662", "DQC 664", "DQC 703", "DQC 712", "DQC 723", "DQC 731", "DQC 732", "DQC 734", "DQC 743", "DQC 754"})
        Me.cmbTxScc1_2.Location = New System.Drawing.Point(104, 75)
        Me.cmbTxScc1_2.Name = "cmbTxScc1_2"
        Me.cmbTxScc1_2.Size = New System.Drawing.Size(94, 21)
        Me.cmbTxScc1_2.TabIndex = 2
        '
        'chkQCEncodePol1_2
        '
        Me.chkQCEncodePol1_2.AutoSize = True
        Me.chkQCEncodePol1_2.Location = New System.Drawing.Point(103, 99)
        Me.chkQCEncodePol1_2.Name = "chkQCEncodePol1_2"
        Me.chkQCEncodePol1_2.Size = New System.Drawing.Size(79, 17)
        Me.chkQCEncodePol1_2.TabIndex = 4
        Me.chkQCEncodePol1_2.Text = "DQC Invert"
        Me.chkQCEncodePol1_2.UseVisualStyleBackColor = True
        '
        'lblHz_2
        '
        Me.lblHz_2.AutoSize = True
        Me.lblHz_2.Location = New System.Drawing.Point(199, 79)
        Me.lblHz_2.Name = "lblHz_2"
        Me.lblHz_2.Size = New System.Drawing.Size(20, 13)
        Me.lblHz_2.TabIndex = 4
        Me.lblHz_2.Text = "Hz"
        '
        'rtbTxFreq1_2
        '
        Me.rtbTxFreq1_2.Location = New System.Drawing.Point(104, 52)
        Me.rtbTxFreq1_2.Multiline = False
        Me.rtbTxFreq1_2.Name = "rtbTxFreq1_2"
        Me.rtbTxFreq1_2.ScrollBars = System.Windows.Forms.RichTextBoxScrollBars.None
        Me.rtbTxFreq1_2.Size = New System.Drawing.Size(90, 20)
        Me.rtbTxFreq1_2.TabIndex = 1
        Me.rtbTxFreq1_2.Text = ""
        '
        'rtbMsgDlyTX_2
        '
        Me.rtbMsgDlyTX_2.Location = New System.Drawing.Point(119, 229)
        Me.rtbMsgDlyTX_2.Multiline = False
        Me.rtbMsgDlyTX_2.Name = "rtbMsgDlyTX_2"
        Me.rtbMsgDlyTX_2.ScrollBars = System.Windows.Forms.RichTextBoxScrollBars.None
        Me.rtbMsgDlyTX_2.Size = New System.Drawing.Size(51, 20)
        Me.rtbMsgDlyTX_2.TabIndex = 9
        Me.rtbMsgDlyTX_2.Tag = "V|.25|5|"
        Me.rtbMsgDlyTX_2.Text = ""
        '
        'gbDebug
        '
        Me.gbDebug.Controls.Add(Me.GroupBox5)
        Me.gbDebug.Controls.Add(Me.GroupBox4)
        Me.gbDebug.Location = New System.Drawing.Point(3, 1691)
        Me.gbDebug.Name = "gbDebug"
        Me.gbDebug.Size = New System.Drawing.Size(756, 405)
        Me.gbDebug.TabIndex = 54
        Me.gbDebug.TabStop = False
        Me.gbDebug.Text = "Debug"
        Me.gbDebug.Visible = False
        '
        'GroupBox5
        '
        Me.GroupBox5.Location = New System.Drawing.Point(415, 61)
        Me.GroupBox5.Name = "GroupBox5"
        Me.GroupBox5.Size = New System.Drawing.Size(200, 100)
        Me.GroupBox5.TabIndex = 1
        Me.GroupBox5.TabStop = False
        Me.GroupBox5.Text = "Tone/DTMF Deviation"
        '
        'GroupBox4
        '
        Me.GroupBox4.Location = New System.Drawing.Point(29, 38)
        Me.GroupBox4.Name = "GroupBox4"
        Me.GroupBox4.Size = New System.Drawing.Size(200, 100)
        Me.GroupBox4.TabIndex = 0
        Me.GroupBox4.TabStop = False
        Me.GroupBox4.Text = "Hi/Low Voice"
        '
        'USB1
        '
        Me.USB1.GUID = New System.Guid("5fe4054d-f1b1-45bc-9311-2cc02ecadb38")
        '
        'PrintDialog1
        '
        Me.PrintDialog1.UseEXDialog = True
        '
        'Timer_Flash
        '
        Me.Timer_Flash.Interval = 2000
        '
        'frmMain
        '
        Me.AutoScaleDimensions = New System.Drawing.SizeF(96.0!, 96.0!)
        Me.AutoScaleMode = System.Windows.Forms.AutoScaleMode.Dpi
        Me.ClientSize = New System.Drawing.Size(779, 489)
        Me.Controls.Add(Me.lblModel)
        Me.Controls.Add(Me.Label1)
        Me.Controls.Add(Me.MenuStrip1)
        Me.Controls.Add(Me.rtbCustID)
        Me.Controls.Add(Me.gbFlash)
        Me.Controls.Add(Me.Label11)
        Me.Controls.Add(Me.tlpOK_Cancel)
        Me.Controls.Add(Me.FlowLayoutPanel1)
        Me.Font = New System.Drawing.Font("Microsoft Sans Serif", 8.25!)
        Me.FormBorderStyle = System.Windows.Forms.FormBorderStyle.FixedSingle
        Me.Icon = CType(resources.GetObject("$this.Icon"), System.Drawing.Icon)
        Me.KeyPreview = True
        Me.MainMenuStrip = Me.MenuStrip1
        Me.MaximizeBox = False
        Me.Name = "frmMain"
        Me.StartPosition = System.Windows.Forms.FormStartPosition.CenterScreen
        Me.Text = "Form1"
        Me.MenuStrip1.ResumeLayout(False)
        Me.MenuStrip1.PerformLayout()
        Me.gbMsgCfg.ResumeLayout(False)
        Me.gbMsgCfg.PerformLayout()
        Me.pnlMsgGroups.ResumeLayout(False)
        Me.pnlMsgGroups.PerformLayout()
        Me.gbPlaySingMsg.ResumeLayout(False)
        Me.gbPlaySingMsg.PerformLayout()
        Me.gbInput1Type.ResumeLayout(False)
        Me.gbInput1Type.PerformLayout()
        Me.gbterminal.ResumeLayout(False)
        Me.GroupBox1.ResumeLayout(False)
        Me.GroupBox1.PerformLayout()
        Me.gbAlign.ResumeLayout(False)
        Me.gbAlign.PerformLayout()
        Me.gbScroll.ResumeLayout(False)
        Me.gbAlignSelect.ResumeLayout(False)
        Me.gbAlignDTMF.ResumeLayout(False)
        Me.gbAlignDTMF.PerformLayout()
        Me.gbAlignBalance.ResumeLayout(False)
        Me.gbAlignBalance.PerformLayout()
        Me.gbAlignFrequency.ResumeLayout(False)
        Me.gbAlignFrequency.PerformLayout()
        Me.gbAlignPower.ResumeLayout(False)
        Me.gbAlignPower.PerformLayout()
        Me.gbAlignVoice.ResumeLayout(False)
        Me.gbAlignVoice.PerformLayout()
        Me.gbAligntone.ResumeLayout(False)
        Me.gbAligntone.PerformLayout()
        Me.gbFlash.ResumeLayout(False)
        Me.gbStatus.ResumeLayout(False)
        Me.gbStatus.PerformLayout()
        CType(Me.DataGridView1, System.ComponentModel.ISupportInitialize).EndInit()
        Me.gbMain.ResumeLayout(False)
        Me.gbMain.PerformLayout()
        Me.gbPowerStrobe.ResumeLayout(False)
        Me.gbPowerStrobe.PerformLayout()
        Me.gbInput1.ResumeLayout(False)
        Me.gbInput1.PerformLayout()
        Me.gbVoiceMessages.ResumeLayout(False)
        Me.gbVoiceMessages.PerformLayout()
        Me.pnlVoiceMsgOpen.ResumeLayout(False)
        Me.pnlVoiceMsgOpen.PerformLayout()
        Me.pnlVoiceMsgClose.ResumeLayout(False)
        Me.pnlVoiceMsgClose.PerformLayout()
        Me.gbFreq.ResumeLayout(False)
        Me.gbFreq.PerformLayout()
        Me.gbAlertTone.ResumeLayout(False)
        Me.gbAlertTone.PerformLayout()
        Me.pnlAlertTone.ResumeLayout(False)
        Me.pnlAlertTone.PerformLayout()
        Me.GroupBox9.ResumeLayout(False)
        Me.GroupBox9.PerformLayout()
        Me.pnlMsgRepOpen.ResumeLayout(False)
        Me.pnlMsgRepOpen.PerformLayout()
        Me.pnlMsgRepClose.ResumeLayout(False)
        Me.pnlMsgRepClose.PerformLayout()
        Me.gbLatching1.ResumeLayout(False)
        Me.gbLatching1.PerformLayout()
        Me.gbAnalogSet1.ResumeLayout(False)
        Me.gbAnalogSet1.PerformLayout()
        Me.gbANI1.ResumeLayout(False)
        Me.gbANI1.PerformLayout()
        Me.pnlANIOpen.ResumeLayout(False)
        Me.pnlANIOpen.PerformLayout()
        Me.pnlANIClosed.ResumeLayout(False)
        Me.pnlANIClosed.PerformLayout()
        Me.gbInOP1.ResumeLayout(False)
        Me.pnlInOPOpen.ResumeLayout(False)
        Me.pnlInOPOpen.PerformLayout()
        Me.pnlInOPClosed.ResumeLayout(False)
        Me.pnlInOPClosed.PerformLayout()
        Me.tlpOK_Cancel.ResumeLayout(False)
        Me.gbPower.ResumeLayout(False)
        Me.gbPower.PerformLayout()
        Me.gbAlertTonePwr.ResumeLayout(False)
        Me.gbAlertTonePwr.PerformLayout()
        Me.pnlAlertTonePwr.ResumeLayout(False)
        Me.pnlAlertTonePwr.PerformLayout()
        Me.GroupBox3.ResumeLayout(False)
        Me.GroupBox3.PerformLayout()
        Me.gbANIPower.ResumeLayout(False)
        Me.gbANIPower.PerformLayout()
        Me.GroupBox7.ResumeLayout(False)
        Me.GroupBox7.PerformLayout()
        Me.pnlLoc1.ResumeLayout(False)
        Me.pnlLoc1.PerformLayout()
        Me.pnlLoc2.ResumeLayout(False)
        Me.pnlLoc2.PerformLayout()
        Me.gbProgID.ResumeLayout(False)
        Me.gbPD.ResumeLayout(False)
        Me.gbPD.PerformLayout()
        Me.gbRFD.ResumeLayout(False)
        Me.gbRFD.PerformLayout()
        Me.gbRadioID.ResumeLayout(False)
        Me.gbRadioID.PerformLayout()
        Me.gbSelcall.ResumeLayout(False)
        Me.gbSelcall.PerformLayout()
        Me.TableLayoutPanel3.ResumeLayout(False)
        Me.TableLayoutPanel3.PerformLayout()
        Me.TableLayoutPanel2.ResumeLayout(False)
        Me.TableLayoutPanel2.PerformLayout()
        Me.FlowLayoutPanel1.ResumeLayout(False)
        Me.FlowLayoutPanel1.PerformLayout()
        Me.gbMain_2.ResumeLayout(False)
        Me.gbVoiceMessages_2.ResumeLayout(False)
        Me.tlpVoiceMessages.ResumeLayout(False)
        Me.tlpVoiceMessages.PerformLayout()
        Me.gbEscalateChannel.ResumeLayout(False)
        Me.gbEscalateChannel.PerformLayout()
        Me.gbMessageRepeat_2.ResumeLayout(False)
        Me.gbMessageRepeat_2.PerformLayout()
        Me.pnlMsgRepOpen_2.ResumeLayout(False)
        Me.pnlMsgRepOpen_2.PerformLayout()
        Me.pnlMsgRepClose_2.ResumeLayout(False)
        Me.pnlMsgRepClose_2.PerformLayout()
        Me.GroupBox2.ResumeLayout(False)
        Me.GroupBox2.PerformLayout()
        Me.pnlANISecondChannel.ResumeLayout(False)
        Me.pnlANISecondChannel.PerformLayout()
        Me.FlowLayoutPanel2.ResumeLayout(False)
        Me.pnlDTMF_ESC.ResumeLayout(False)
        Me.pnlDTMF_ESC.PerformLayout()
        Me.pnlANINoneESC.ResumeLayout(False)
        Me.pnllSelcall_ESC.ResumeLayout(False)
        Me.pnllSelcall_ESC.PerformLayout()
        Me.flpANI_2.ResumeLayout(False)
        Me.pnllSelcall_1cl_2.ResumeLayout(False)
        Me.pnllSelcall_1cl_2.PerformLayout()
        Me.pnlDTMF_1cl_2.ResumeLayout(False)
        Me.pnlDTMF_1cl_2.PerformLayout()
        Me.pnlANINone1_2.ResumeLayout(False)
        Me.gbFreq_2.ResumeLayout(False)
        Me.gbFreq_2.PerformLayout()
        Me.GroupBox8.ResumeLayout(False)
        Me.GroupBox8.PerformLayout()
        Me.pnlAlertTone_2.ResumeLayout(False)
        Me.pnlAlertTone_2.PerformLayout()
        Me.gbDebug.ResumeLayout(False)
        Me.ResumeLayout(False)
        Me.PerformLayout()

    End Sub
End Class
