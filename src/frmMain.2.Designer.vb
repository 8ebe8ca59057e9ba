Partial Class frmMain
    Inherits System.Windows.Forms.Form

    'NOTE: The following procedure is required by the Windows Form Designer
    'It can be modified using the Windows Form Designer.  
    'Do not modify it using the code editor.
    <System.Diagnostics.DebuggerStepThrough()> _
    Private Sub InitializeComponentPart2()
        Dim resources As System.ComponentModel.ComponentResourceManager = New System.ComponentModel.ComponentResourceManager(GetType(frmMain))
        Me.gbPlaySingMsg.Font = New System.Drawing.Font("Microsoft Sans Serif", 8.25!)
        Me.gbPlaySingMsg.Location = New System.Drawing.Point(6, 46)
        Me.gbPlaySingMsg.Name = "gbPlaySingMsg"
        Me.gbPlaySingMsg.Size = New System.Drawing.Size(184, 115)
        Me.gbPlaySingMsg.TabIndex = 13
        Me.gbPlaySingMsg.TabStop = False
        Me.gbPlaySingMsg.Text = "Play Single Message Only"
        '
        'chkSing_Both_4
        '
        Me.chkSing_Both_4.AutoSize = True
        Me.chkSing_Both_4.Location = New System.Drawing.Point(6, 88)
        Me.chkSing_Both_4.Name = "chkSing_Both_4"
        Me.chkSing_Both_4.Size = New System.Drawing.Size(89, 17)
        Me.chkSing_Both_4.TabIndex = 3
        Me.chkSing_Both_4.Text = "Input 4 single"
        Me.chkSing_Both_4.UseVisualStyleBackColor = True
        '
        'chkSing_Both_3
        '
        Me.chkSing_Both_3.AutoSize = True
        Me.chkSing_Both_3.Location = New System.Drawing.Point(6, 65)
        Me.chkSing_Both_3.Name = "chkSing_Both_3"
        Me.chkSing_Both_3.Size = New System.Drawing.Size(89, 17)
        Me.chkSing_Both_3.TabIndex = 2
        Me.chkSing_Both_3.Text = "Input 3 single"
        Me.chkSing_Both_3.UseVisualStyleBackColor = True
        '
        'chkSing_Both_2
        '
        Me.chkSing_Both_2.AutoSize = True
        Me.chkSing_Both_2.Location = New System.Drawing.Point(6, 42)
        Me.chkSing_Both_2.Name = "chkSing_Both_2"
        Me.chkSing_Both_2.Size = New System.Drawing.Size(89, 17)
        Me.chkSing_Both_2.TabIndex = 1
        Me.chkSing_Both_2.Text = "Input 2 single"
        Me.chkSing_Both_2.UseVisualStyleBackColor = True
        '
        'chkSing_Both_1
        '
        Me.chkSing_Both_1.AutoSize = True
        Me.chkSing_Both_1.Location = New System.Drawing.Point(6, 19)
        Me.chkSing_Both_1.Name = "chkSing_Both_1"
        Me.chkSing_Both_1.Size = New System.Drawing.Size(89, 17)
        Me.chkSing_Both_1.TabIndex = 0
        Me.chkSing_Both_1.Text = "Input 1 single"
        Me.chkSing_Both_1.UseVisualStyleBackColor = True
        '
        'chkLBFAFB
        '
        Me.chkLBFAFB.Location = New System.Drawing.Point(19, 247)
        Me.chkLBFAFB.Name = "chkLBFAFB"
        Me.chkLBFAFB.Size = New System.Drawing.Size(163, 17)
        Me.chkLBFAFB.TabIndex = 4
        Me.chkLBFAFB.Text = "Low Battery Alarm Enable"
        Me.chkLBFAFB.UseVisualStyleBackColor = True
        '
        'chkEPFAFB
        '
        Me.chkEPFAFB.Location = New System.Drawing.Point(19, 224)
        Me.chkEPFAFB.Name = "chkEPFAFB"
        Me.chkEPFAFB.Size = New System.Drawing.Size(186, 17)
        Me.chkEPFAFB.TabIndex = 3
        Me.chkEPFAFB.Text = "External Power Fail Alarm Enable"
        Me.chkEPFAFB.UseVisualStyleBackColor = True
        '
        'cmbAppPwrBattMsg
        '
        Me.cmbAppPwrBattMsg.Location = New System.Drawing.Point(19, 201)
        Me.cmbAppPwrBattMsg.Name = "cmbAppPwrBattMsg"
        Me.cmbAppPwrBattMsg.Size = New System.Drawing.Size(204, 17)
        Me.cmbAppPwrBattMsg.TabIndex = 2
        Me.cmbAppPwrBattMsg.Text = "Append Power and Battery Messages"
        Me.cmbAppPwrBattMsg.UseVisualStyleBackColor = True
        '
        'chkSupressMsg
        '
        Me.chkSupressMsg.Location = New System.Drawing.Point(19, 178)
        Me.chkSupressMsg.Name = "chkSupressMsg"
        Me.chkSupressMsg.Size = New System.Drawing.Size(190, 17)
        Me.chkSupressMsg.TabIndex = 1
        Me.chkSupressMsg.Text = "Transmit Messages on Startup"
        Me.chkSupressMsg.UseVisualStyleBackColor = True
        '
        'rtbCustID
        '
        Me.rtbCustID.DetectUrls = False
        Me.rtbCustID.Enabled = False
        Me.rtbCustID.Location = New System.Drawing.Point(409, 27)
        Me.rtbCustID.MaxLength = 34
        Me.rtbCustID.Multiline = False
        Me.rtbCustID.Name = "rtbCustID"
        Me.rtbCustID.Size = New System.Drawing.Size(360, 22)
        Me.rtbCustID.TabIndex = 0
        Me.rtbCustID.Text = ""
        Me.rtbCustID.WordWrap = False
        '
        'gbInput1Type
        '
        Me.gbInput1Type.Controls.Add(Me.rbPS)
        Me.gbInput1Type.Controls.Add(Me.rbTermAlm1)
        Me.gbInput1Type.Controls.Add(Me.rbAnalog1)
        Me.gbInput1Type.Controls.Add(Me.rbContactClo1)
        Me.gbInput1Type.Controls.Add(Me.rbKeyfob1)
        Me.gbInput1Type.Location = New System.Drawing.Point(6, 206)
        Me.gbInput1Type.Name = "gbInput1Type"
        Me.gbInput1Type.Size = New System.Drawing.Size(221, 95)
        Me.gbInput1Type.TabIndex = 1
        Me.gbInput1Type.TabStop = False
        Me.gbInput1Type.Text = "Input Type"
        '
        'rbPS
        '
        Me.rbPS.AutoSize = True
        Me.rbPS.Location = New System.Drawing.Point(124, 43)
        Me.rbPS.Name = "rbPS"
        Me.rbPS.Size = New System.Drawing.Size(39, 17)
        Me.rbPS.TabIndex = 19
        Me.rbPS.TabStop = True
        Me.rbPS.Text = "PS"
        Me.rbPS.UseVisualStyleBackColor = True
        Me.rbPS.Visible = False
        '
        'rbTermAlm1
        '
        Me.rbTermAlm1.AutoSize = True
        Me.rbTermAlm1.Location = New System.Drawing.Point(13, 65)
        Me.rbTermAlm1.Name = "rbTermAlm1"
        Me.rbTermAlm1.Size = New System.Drawing.Size(107, 17)
        Me.rbTermAlm1.TabIndex = 2
        Me.rbTermAlm1.TabStop = True
        Me.rbTermAlm1.Text = "Terminated Alarm" & Global.Microsoft.VisualBasic.ChrW(13) & Global.Microsoft.VisualBasic.ChrW(10)
        Me.rbTermAlm1.UseVisualStyleBackColor = True
        '
        'rbAnalog1
        '
        Me.rbAnalog1.AutoSize = True
        Me.rbAnalog1.Location = New System.Drawing.Point(13, 43)
        Me.rbAnalog1.Name = "rbAnalog1"
        Me.rbAnalog1.Size = New System.Drawing.Size(58, 17)
        Me.rbAnalog1.TabIndex = 1
        Me.rbAnalog1.TabStop = True
        Me.rbAnalog1.Text = "Analog"
        Me.rbAnalog1.UseVisualStyleBackColor = True
        '
        'rbContactClo1
        '
        Me.rbContactClo1.AutoSize = True
        Me.rbContactClo1.Location = New System.Drawing.Point(13, 19)
        Me.rbContactClo1.Name = "rbContactClo1"
        Me.rbContactClo1.Size = New System.Drawing.Size(100, 17)
        Me.rbContactClo1.TabIndex = 0
        Me.rbContactClo1.TabStop = True
        Me.rbContactClo1.Text = "Contact Closure"
        Me.rbContactClo1.UseVisualStyleBackColor = True
        '
        'rbKeyfob1
        '
        Me.rbKeyfob1.AutoSize = True
        Me.rbKeyfob1.Location = New System.Drawing.Point(124, 19)
        Me.rbKeyfob1.Name = "rbKeyfob1"
        Me.rbKeyfob1.Size = New System.Drawing.Size(58, 17)
        Me.rbKeyfob1.TabIndex = 18
        Me.rbKeyfob1.TabStop = True
        Me.rbKeyfob1.Text = "Keyfob"
        Me.rbKeyfob1.UseVisualStyleBackColor = True
        Me.rbKeyfob1.Visible = False
        '
        'Label117
        '
        Me.Label117.AutoSize = True
        Me.Label117.Location = New System.Drawing.Point(8, 77)
        Me.Label117.Name = "Label117"
        Me.Label117.Size = New System.Drawing.Size(55, 13)
        Me.Label117.TabIndex = 15
        Me.Label117.Text = "Hysteresis"
        '
        'Label9
        '
        Me.Label9.AutoSize = True
        Me.Label9.Location = New System.Drawing.Point(8, 52)
        Me.Label9.Name = "Label9"
        Me.Label9.Size = New System.Drawing.Size(32, 13)
        Me.Label9.TabIndex = 8
        Me.Label9.Text = "LOW"
        '
        'Label8
        '
        Me.Label8.AutoSize = True
        Me.Label8.Location = New System.Drawing.Point(8, 23)
        Me.Label8.Name = "Label8"
        Me.Label8.Size = New System.Drawing.Size(34, 13)
        Me.Label8.TabIndex = 7
        Me.Label8.Text = "HIGH"
        '
        'cmbTxScc1
        '
        Me.cmbTxScc1.FormattingEnabled = True
        Me.cmbTxScc1.Items.AddRange(New Object() {"00 None", "01 QC 67", "02 QC 71.9", "03 QC 74.4", "04 QC 77.0", "05 QC 79.7", "06 QC 82.5", "07 QC 85.4", "08 QC 88.5", "09 QC 91.5", "10 QC 94.8", "11 QC 97.4", "12 QC 100.0", "13 QC 103.5", "14 QC 107.2", "15 QC 110.9", "16 QC 114.8", "17 QC 118.8", "18 QC 123.0", "19 QC 127.3", "20 QC 131.8", "21 QC 136.5", "22 QC 141.3", "23 QC 146.2", "24 QC 151.4", "25 QC 156.7", "26 QC 162.2", "27 QC 167.9", "28 QC 173.8", "29 QC 179.9", "30 QC 186.2", "31 QC 192.8", "32 QC 203.5", "33 QC 210.7", "34 QC 218.1", "35 QC 225.7", "36 QC 233.6", "37 QC 241.8", "38 QC 250.3", "39 QC 69.4", "40 QC 159.8", "41 QC 165.5", "42 QC 171.3", "43 QC 177.3", "44 None", "45 QC 183.5", "46 QC 189.9", "47 QC 196.6", "48 QC 199.5", "49 QC 206.5", "50 QC 229.1", "51 QC 254.1", "DQC 023", "DQC 025", "DQC 026", "DQC 031", "DQC 032", "DQC 036", "DQC 043", "DQC 047", "DQC 051", "DQC 053", "DQC 054", "DQC 065", "DQC 071", "DQC 072", "DQC 073", "DQC 074", "DQC 114", "DQC 115", "DQC 116", "DQC 122", "DQC 125", "DQC 131", "DQC 132", "DQC 134", "DQC 143", "DQC 145", "DQC 152", "DQC 155", "DQC 156", "DQC 162", "DQC 165", "DQC 172", "DQC 174", "DQC 205", "DQC 212", "DQC 223", "DQC 225", "DQC 226", "DQC 243", "DQC 244", "DQC 245", "DQC 246", "DQC 251", "DQC 252", "DQC 255", "DQC 261", "DQC 263", "DQC 265", "DQC 266", "DQC 271", "DQC 274", "DQC 306", "DQC 311", "DQC 315", "DQC 325", "DQC 331", "DQC 332", "DQC 343", "DQC 346", "DQC 351", "DQC 356", "DQC 364", "DQC 365", "DQC 371", "DQC 411", "DQC 412", "DQC 413", "DQC 423", "DQC 431", "DQC 432", "DQC 445", "DQC 446", "DQC 452", "DQC 454", "DQC 455", "DQC 462", "DQC 464", "DQC 465", "DQC 466", "DQC 503", "DQC 506", "DQC 516", "DQC 523", "DQC 532", "DQC 546", "DQC 565", "DQC 606", "DQC 612", "DQC 624", "DQC 627", "DQC 631", "DQC 632", "DQC 645", "DQC 654", "DQC 662", "DQC 664", "DQC 703", "DQC 712", "DQC 723", "DQC 731", "DQC 732", "DQC 734", "DQC 743", "DQC 754"})
        Me.cmbTxScc1.Location = New System.Drawing.Point(104, 78)
        Me.cmbTxScc1.Name = "cmbTxScc1"
        Me.cmbTxScc1.Size = New System.Drawing.Size(94, 21)
        Me.cmbTxScc1.TabIndex = 2
        '
        'cmbTxFrqTable1
        '
        Me.cmbTxFrqTable1.FormattingEnabled = True
        Me.cmbTxFrqTable1.Location = New System.Drawing.Point(3, 31)
        Me.cmbTxFrqTable1.Name = "cmbTxFrqTable1"
        Me.cmbTxFrqTable1.Size = New System.Drawing.Size(213, 21)
        Me.cmbTxFrqTable1.TabIndex = 0
        '
        'chkTXAlertTone1
        '
        Me.chkTXAlertTone1.AutoSize = True
        Me.chkTXAlertTone1.Location = New System.Drawing.Point(5, 8)
        Me.chkTXAlertTone1.Name = "chkTXAlertTone1"
        Me.chkTXAlertTone1.Size = New System.Drawing.Size(92, 17)
        Me.chkTXAlertTone1.TabIndex = 9
        Me.chkTXAlertTone1.Text = "TX Alert Tone"
        Me.chkTXAlertTone1.UseVisualStyleBackColor = True
        '
        'chkQCEncodePol1
        '
        Me.chkQCEncodePol1.AutoSize = True
        Me.chkQCEncodePol1.Location = New System.Drawing.Point(103, 108)
        Me.chkQCEncodePol1.Name = "chkQCEncodePol1"
        Me.chkQCEncodePol1.Size = New System.Drawing.Size(79, 17)
        Me.chkQCEncodePol1.TabIndex = 3
        Me.chkQCEncodePol1.Text = "DQC Invert"
        Me.chkQCEncodePol1.UseVisualStyleBackColor = True
        '
        'chkCompand1
        '
        Me.chkCompand1.AutoSize = True
        Me.chkCompand1.Location = New System.Drawing.Point(5, 108)
        Me.chkCompand1.Name = "chkCompand1"
        Me.chkCompand1.Size = New System.Drawing.Size(71, 17)
        Me.chkCompand1.TabIndex = 4
        Me.chkCompand1.Text = "Compand"
        Me.chkCompand1.UseVisualStyleBackColor = True
        '
        'lblHz
        '
        Me.lblHz.AutoSize = True
        Me.lblHz.Location = New System.Drawing.Point(199, 82)
        Me.lblHz.Name = "lblHz"
        Me.lblHz.Size = New System.Drawing.Size(20, 13)
        Me.lblHz.TabIndex = 4
        Me.lblHz.Text = "Hz"
        '
        'lblMHz
        '
        Me.lblMHz.AutoSize = True
        Me.lblMHz.Location = New System.Drawing.Point(198, 91)
        Me.lblMHz.Name = "lblMHz"
        Me.lblMHz.Size = New System.Drawing.Size(29, 13)
        Me.lblMHz.TabIndex = 3
        Me.lblMHz.Text = "MHz"
        '
        'lblQC
        '
        Me.lblQC.AutoSize = True
        Me.lblQC.Location = New System.Drawing.Point(1, 82)
        Me.lblQC.Name = "lblQC"
        Me.lblQC.Size = New System.Drawing.Size(91, 13)
        Me.lblQC.TabIndex = 2
        Me.lblQC.Text = "QC or DQC Code:"
        '
        'lblTX_Freq
        '
        Me.lblTX_Freq.AutoSize = True
        Me.lblTX_Freq.Location = New System.Drawing.Point(1, 60)
        Me.lblTX_Freq.Name = "lblTX_Freq"
        Me.lblTX_Freq.Size = New System.Drawing.Size(100, 13)
        Me.lblTX_Freq.TabIndex = 1
        Me.lblTX_Freq.Text = "Transmit Frequency"
        '
        'lblTblFreq
        '
        Me.lblTblFreq.AutoSize = True
        Me.lblTblFreq.Location = New System.Drawing.Point(2, 14)
        Me.lblTblFreq.Name = "lblTblFreq"
        Me.lblTblFreq.Size = New System.Drawing.Size(97, 13)
        Me.lblTblFreq.TabIndex = 0
        Me.lblTblFreq.Text = "Frequency Table #"
        '
        'Label1
        '
        Me.Label1.AutoSize = True
        Me.Label1.Font = New System.Drawing.Font("Microsoft Sans Serif", 8.25!)
        Me.Label1.Location = New System.Drawing.Point(691, 3)
        Me.Label1.Name = "Label1"
        Me.Label1.Size = New System.Drawing.Size(74, 13)
        Me.Label1.TabIndex = 37
        Me.Label1.Text = "DisConnected"
        '
        'gbterminal
        '
        Me.gbterminal.Controls.Add(Me.rtbTerminal)
        Me.gbterminal.Controls.Add(Me.GroupBox1)
        Me.gbterminal.Font = New System.Drawing.Font("Microsoft Sans Serif", 8.25!)
        Me.gbterminal.Location = New System.Drawing.Point(3, 1251)
        Me.gbterminal.Name = "gbterminal"
        Me.gbterminal.Size = New System.Drawing.Size(765, 434)
        Me.gbterminal.TabIndex = 39
        Me.gbterminal.TabStop = False
        Me.gbterminal.Text = "Terminal"
        Me.gbterminal.Visible = False
        '
        'rtbTerminal
        '
        Me.rtbTerminal.DetectUrls = False
        Me.rtbTerminal.Font = New System.Drawing.Font("Courier New", 8.25!)
        Me.rtbTerminal.Location = New System.Drawing.Point(160, 9)
        Me.rtbTerminal.Name = "rtbTerminal"
        Me.rtbTerminal.ScrollBars = System.Windows.Forms.RichTextBoxScrollBars.ForcedBoth
        Me.rtbTerminal.Size = New System.Drawing.Size(587, 415)
        Me.rtbTerminal.TabIndex = 38
        Me.rtbTerminal.Text = ""
        '
        'GroupBox1
        '
        Me.GroupBox1.Controls.Add(Me.rbTermCmd)
        Me.GroupBox1.Controls.Add(Me.chkFeedThrough2)
        Me.GroupBox1.Controls.Add(Me.rbReadPot)
        Me.GroupBox1.Controls.Add(Me.chkPTT2)
        Me.GroupBox1.Controls.Add(Me.rbSetChan)
        Me.GroupBox1.Controls.Add(Me.rtbModel)
        Me.GroupBox1.Controls.Add(Me.rtbFirmVer)
        Me.GroupBox1.Controls.Add(Me.rbWriteEE)
        Me.GroupBox1.Controls.Add(Me.rbReadEE)
        Me.GroupBox1.Controls.Add(Me.rbFirmVer)
        Me.GroupBox1.Controls.Add(Me.rbModel)
        Me.GroupBox1.Controls.Add(Me.rbDumpEE)
        Me.GroupBox1.Controls.Add(Me.rb00)
        Me.GroupBox1.Font = New System.Drawing.Font("Microsoft Sans Serif", 8.25!)
        Me.GroupBox1.Location = New System.Drawing.Point(9, 20)
        Me.GroupBox1.Name = "GroupBox1"
        Me.GroupBox1.Size = New System.Drawing.Size(145, 376)
        Me.GroupBox1.TabIndex = 39
        Me.GroupBox1.TabStop = False
        '
        'rbTermCmd
        '
        Me.rbTermCmd.AutoSize = True
        Me.rbTermCmd.Location = New System.Drawing.Point(8, 310)
        Me.rbTermCmd.Name = "rbTermCmd"
        Me.rbTermCmd.Size = New System.Drawing.Size(120, 17)
        Me.rbTermCmd.TabIndex = 42
        Me.rbTermCmd.TabStop = True
        Me.rbTermCmd.Text = "Terminal Commands"
        Me.rbTermCmd.UseVisualStyleBackColor = True
        Me.rbTermCmd.Visible = False
        '
        'chkFeedThrough2
        '
        Me.chkFeedThrough2.AutoSize = True
        Me.chkFeedThrough2.Location = New System.Drawing.Point(8, 287)
        Me.chkFeedThrough2.Name = "chkFeedThrough2"
        Me.chkFeedThrough2.Size = New System.Drawing.Size(110, 17)
        Me.chkFeedThrough2.TabIndex = 41
        Me.chkFeedThrough2.Text = "Feed Through Off"
        Me.chkFeedThrough2.UseVisualStyleBackColor = True
        '
        'rbReadPot
        '
        Me.rbReadPot.AutoSize = True
        Me.rbReadPot.Location = New System.Drawing.Point(8, 149)
        Me.rbReadPot.Name = "rbReadPot"
        Me.rbReadPot.Size = New System.Drawing.Size(75, 17)
        Me.rbReadPot.TabIndex = 40
        Me.rbReadPot.TabStop = True
        Me.rbReadPot.Text = "Read Pots"
        Me.rbReadPot.UseVisualStyleBackColor = True
        '
        'chkPTT2
        '
        Me.chkPTT2.AutoSize = True
        Me.chkPTT2.Location = New System.Drawing.Point(8, 267)
        Me.chkPTT2.Name = "chkPTT2"
        Me.chkPTT2.Size = New System.Drawing.Size(61, 17)
        Me.chkPTT2.TabIndex = 24
        Me.chkPTT2.Text = "Key Up"
        Me.chkPTT2.UseVisualStyleBackColor = True
        '
        'rbSetChan
        '
        Me.rbSetChan.AutoSize = True
        Me.rbSetChan.Location = New System.Drawing.Point(8, 126)
        Me.rbSetChan.Name = "rbSetChan"
        Me.rbSetChan.Size = New System.Drawing.Size(83, 17)
        Me.rbSetChan.TabIndex = 23
        Me.rbSetChan.TabStop = True
        Me.rbSetChan.Text = "Set Channel"
        Me.rbSetChan.UseVisualStyleBackColor = True
        '
        'rtbModel
        '
        Me.rtbModel.Font = New System.Drawing.Font("Microsoft Sans Serif", 9.75!, System.Drawing.FontStyle.Bold)
        Me.rtbModel.Location = New System.Drawing.Point(23, 236)
        Me.rtbModel.MaxLength = 4
        Me.rtbModel.Multiline = False
        Me.rtbModel.Name = "rtbModel"
        Me.rtbModel.ReadOnly = True
        Me.rtbModel.ScrollBars = System.Windows.Forms.RichTextBoxScrollBars.None
        Me.rtbModel.Size = New System.Drawing.Size(60, 20)
        Me.rtbModel.TabIndex = 22
        Me.rtbModel.Text = ""
        '
        'rtbFirmVer
        '
        Me.rtbFirmVer.BackColor = System.Drawing.SystemColors.Window
        Me.rtbFirmVer.Font = New System.Drawing.Font("Microsoft Sans Serif", 9.75!, System.Drawing.FontStyle.Bold)
        Me.rtbFirmVer.Location = New System.Drawing.Point(23, 190)
        Me.rtbFirmVer.MaxLength = 4
        Me.rtbFirmVer.Multiline = False
        Me.rtbFirmVer.Name = "rtbFirmVer"
        Me.rtbFirmVer.ReadOnly = True
        Me.rtbFirmVer.ScrollBars = System.Windows.Forms.RichTextBoxScrollBars.None
        Me.rtbFirmVer.Size = New System.Drawing.Size(60, 20)
        Me.rtbFirmVer.TabIndex = 21
        Me.rtbFirmVer.Text = ""
        '
        'rbWriteEE
        '
        Me.rbWriteEE.AutoSize = True
        Me.rbWriteEE.Location = New System.Drawing.Point(8, 43)
        Me.rbWriteEE.Name = "rbWriteEE"
        Me.rbWriteEE.Size = New System.Drawing.Size(99, 17)
        Me.rbWriteEE.TabIndex = 11
        Me.rbWriteEE.TabStop = True
        Me.rbWriteEE.Text = "Write EEPROM"
        Me.rbWriteEE.UseVisualStyleBackColor = True
        '
        'rbReadEE
        '
        Me.rbReadEE.AutoSize = True
        Me.rbReadEE.Location = New System.Drawing.Point(8, 70)
        Me.rbReadEE.Name = "rbReadEE"
        Me.rbReadEE.Size = New System.Drawing.Size(100, 17)
        Me.rbReadEE.TabIndex = 10
        Me.rbReadEE.TabStop = True
        Me.rbReadEE.Text = "Read EEPROM"
        Me.rbReadEE.UseVisualStyleBackColor = True
        '
        'rbFirmVer
        '
        Me.rbFirmVer.AutoSize = True
        Me.rbFirmVer.Location = New System.Drawing.Point(7, 172)
        Me.rbFirmVer.Name = "rbFirmVer"
        Me.rbFirmVer.Size = New System.Drawing.Size(134, 17)
        Me.rbFirmVer.TabIndex = 9
        Me.rbFirmVer.TabStop = True
        Me.rbFirmVer.Text = "Read Firmware Version"
        Me.rbFirmVer.UseVisualStyleBackColor = True
        '
        'rbModel
        '
        Me.rbModel.AutoSize = True
        Me.rbModel.Location = New System.Drawing.Point(8, 216)
        Me.rbModel.Name = "rbModel"
        Me.rbModel.Size = New System.Drawing.Size(83, 17)
        Me.rbModel.TabIndex = 8
        Me.rbModel.TabStop = True
        Me.rbModel.Text = "Read Model"
        Me.rbModel.UseVisualStyleBackColor = True
        '
        'rbDumpEE
        '
        Me.rbDumpEE.AutoSize = True
        Me.rbDumpEE.Location = New System.Drawing.Point(8, 98)
        Me.rbDumpEE.Name = "rbDumpEE"
        Me.rbDumpEE.Size = New System.Drawing.Size(102, 17)
        Me.rbDumpEE.TabIndex = 7
        Me.rbDumpEE.TabStop = True
        Me.rbDumpEE.Text = "Dump EEPROM"
        Me.rbDumpEE.UseVisualStyleBackColor = True
        '
        'rb00
        '
        Me.rb00.AutoSize = True
        Me.rb00.Location = New System.Drawing.Point(8, 17)
        Me.rb00.Name = "rb00"
        Me.rb00.Size = New System.Drawing.Size(53, 17)
        Me.rb00.TabIndex = 0
        Me.rb00.TabStop = True
        Me.rb00.Text = "Reset"
        Me.rb00.UseVisualStyleBackColor = True
        '
        'gbAlign
        '
        Me.gbAlign.AutoSize = True
        Me.gbAlign.Controls.Add(Me.gbScroll)
        Me.gbAlign.Controls.Add(Me.cmdResetTune)
        Me.gbAlign.Controls.Add(Me.Label121)
        Me.gbAlign.Controls.Add(Me.lbluomAlignFreq)
        Me.gbAlign.Controls.Add(Me.gbAlignSelect)
        Me.gbAlign.Controls.Add(Me.chkFeedThrough)
        Me.gbAlign.Controls.Add(Me.txtPotDmp)
        Me.gbAlign.Controls.Add(Me.txtAlignFreq)
        Me.gbAlign.Controls.Add(Me.rbReadPot2)
        Me.gbAlign.Controls.Add(Me.chkPTT)
        Me.gbAlign.Controls.Add(Me.rtb_AlignFreq)
        Me.gbAlign.Controls.Add(Me.gbAlignDTMF)
        Me.gbAlign.Controls.Add(Me.gbAlignBalance)
        Me.gbAlign.Controls.Add(Me.gbAlignFrequency)
        Me.gbAlign.Controls.Add(Me.gbAlignPower)
        Me.gbAlign.Controls.Add(Me.gbAlignVoice)
        Me.gbAlign.Controls.Add(Me.gbAligntone)
        Me.gbAlign.Location = New System.Drawing.Point(3, 2542)
        Me.gbAlign.Name = "gbAlign"
        Me.gbAlign.Size = New System.Drawing.Size(766, 405)
        Me.gbAlign.TabIndex = 40
        Me.gbAlign.TabStop = False
        Me.gbAlign.Text = "Align"
        '
        'gbScroll
        '
        Me.gbScroll.Controls.Add(Me.hsAlign)
        Me.gbScroll.Controls.Add(Me.cmdTune)
        Me.gbScroll.Controls.Add(Me.cmdSave)
        Me.gbScroll.Controls.Add(Me.CmdCancel)
        Me.gbScroll.Location = New System.Drawing.Point(123, 298)
        Me.gbScroll.Name = "gbScroll"
        Me.gbScroll.Size = New System.Drawing.Size(272, 86)
        Me.gbScroll.TabIndex = 48
        Me.gbScroll.TabStop = False
        '
        'hsAlign
        '
        Me.hsAlign.Enabled = False
        Me.hsAlign.Location = New System.Drawing.Point(14, 20)
        Me.hsAlign.Maximum = 255
        Me.hsAlign.Name = "hsAlign"
        Me.hsAlign.Size = New System.Drawing.Size(240, 17)
        Me.hsAlign.TabIndex = 18
        '
        'cmdTune
        '
        Me.cmdTune.Location = New System.Drawing.Point(13, 46)
        Me.cmdTune.Name = "cmdTune"
        Me.cmdTune.Size = New System.Drawing.Size(75, 23)
        Me.cmdTune.TabIndex = 14
        Me.cmdTune.Text = "Tune"
        Me.cmdTune.UseVisualStyleBackColor = True
        '
        'cmdSave
        '
        Me.cmdSave.Enabled = False
        Me.cmdSave.Location = New System.Drawing.Point(97, 46)
        Me.cmdSave.Name = "cmdSave"
        Me.cmdSave.Size = New System.Drawing.Size(75, 23)
        Me.cmdSave.TabIndex = 16
        Me.cmdSave.Text = "Save"
        Me.cmdSave.UseVisualStyleBackColor = True
        '
        'CmdCancel
        '
        Me.CmdCancel.Enabled = False
        Me.CmdCancel.Location = New System.Drawing.Point(180, 46)
        Me.CmdCancel.Name = "CmdCancel"
        Me.CmdCancel.Size = New System.Drawing.Size(75, 23)
        Me.CmdCancel.TabIndex = 15
        Me.CmdCancel.Text = "Cancel"
        Me.CmdCancel.UseVisualStyleBackColor = True
        '
        'cmdResetTune
        '
        Me.cmdResetTune.Location = New System.Drawing.Point(660, 343)
        Me.cmdResetTune.Name = "cmdResetTune"
        Me.cmdResetTune.Size = New System.Drawing.Size(89, 35)
        Me.cmdResetTune.TabIndex = 52
        Me.cmdResetTune.Text = "Reset Radio to Factory Tuning"
        Me.cmdResetTune.UseVisualStyleBackColor = True
        '
        'Label121
        '
        Me.Label121.AutoSize = True
        Me.Label121.Location = New System.Drawing.Point(649, 20)
        Me.Label121.Name = "Label121"
        Me.Label121.Size = New System.Drawing.Size(106, 13)
        Me.Label121.TabIndex = 51
        Me.Label121.Text = "Alignment Frequency"
        '
        'lbluomAlignFreq
        '
        Me.lbluomAlignFreq.AutoSize = True
        Me.lbluomAlignFreq.Location = New System.Drawing.Point(730, 46)
        Me.lbluomAlignFreq.Name = "lbluomAlignFreq"
        Me.lbluomAlignFreq.Size = New System.Drawing.Size(29, 13)
        Me.lbluomAlignFreq.TabIndex = 50
        Me.lbluomAlignFreq.Text = "MHz"
        '
        'gbAlignSelect
        '
        Me.gbAlignSelect.Controls.Add(Me.cmdExit)
        Me.gbAlignSelect.Controls.Add(Me.cmdPower)
        Me.gbAlignSelect.Controls.Add(Me.cmdDTMF)
        Me.gbAlignSelect.Controls.Add(Me.cmdVoice)
        Me.gbAlignSelect.Controls.Add(Me.cmdBalance)
        Me.gbAlignSelect.Controls.Add(Me.cmdFrequency)
        Me.gbAlignSelect.Controls.Add(Me.cmdTone)
        Me.gbAlignSelect.Font = New System.Drawing.Font("Microsoft Sans Serif", 12.0!, System.Drawing.FontStyle.Bold)
        Me.gbAlignSelect.Location = New System.Drawing.Point(6, 12)
        Me.gbAlignSelect.Name = "gbAlignSelect"
        Me.gbAlignSelect.Size = New System.Drawing.Size(111, 374)
        Me.gbAlignSelect.TabIndex = 46
        Me.gbAlignSelect.TabStop = False
        Me.gbAlignSelect.Text = "Select"
        '
        'cmdExit
        '
        Me.cmdExit.Font = New System.Drawing.Font("Microsoft Sans Serif", 8.25!)
        Me.cmdExit.Location = New System.Drawing.Point(12, 325)
        Me.cmdExit.Name = "cmdExit"
        Me.cmdExit.Size = New System.Drawing.Size(75, 30)
        Me.cmdExit.TabIndex = 52
        Me.cmdExit.Text = "Exit"
        Me.cmdExit.UseVisualStyleBackColor = True
        '
        'cmdPower
        '
        Me.cmdPower.Font = New System.Drawing.Font("Microsoft Sans Serif", 8.25!)
        Me.cmdPower.Location = New System.Drawing.Point(12, 275)
        Me.cmdPower.Name = "cmdPower"
        Me.cmdPower.Size = New System.Drawing.Size(75, 30)
        Me.cmdPower.TabIndex = 51
        Me.cmdPower.Text = "Power"
        Me.cmdPower.UseVisualStyleBackColor = True
        '
        'cmdDTMF
        '
        Me.cmdDTMF.Font = New System.Drawing.Font("Microsoft Sans Serif", 8.25!)
        Me.cmdDTMF.Location = New System.Drawing.Point(12, 224)
        Me.cmdDTMF.Name = "cmdDTMF"
        Me.cmdDTMF.Size = New System.Drawing.Size(75, 30)
        Me.cmdDTMF.TabIndex = 50
        Me.cmdDTMF.Text = "DTMF"
        Me.cmdDTMF.UseVisualStyleBackColor = True
        '
        'cmdVoice
        '
        Me.cmdVoice.Font = New System.Drawing.Font("Microsoft Sans Serif", 8.25!)
        Me.cmdVoice.Location = New System.Drawing.Point(12, 175)
        Me.cmdVoice.Name = "cmdVoice"
        Me.cmdVoice.Size = New System.Drawing.Size(75, 30)
        Me.cmdVoice.TabIndex = 48
        Me.cmdVoice.Text = "Voice"
        Me.cmdVoice.UseVisualStyleBackColor = True
        '
        'cmdBalance
        '
        Me.cmdBalance.Font = New System.Drawing.Font("Microsoft Sans Serif", 8.25!)
        Me.cmdBalance.Location = New System.Drawing.Point(12, 85)
        Me.cmdBalance.Name = "cmdBalance"
        Me.cmdBalance.Size = New System.Drawing.Size(75, 30)
        Me.cmdBalance.TabIndex = 47
        Me.cmdBalance.Text = "Balance"
        Me.cmdBalance.UseVisualStyleBackColor = True
        '
        'cmdFrequency
        '
        Me.cmdFrequency.Font = New System.Drawing.Font("Microsoft Sans Serif", 8.25!)
        Me.cmdFrequency.Location = New System.Drawing.Point(12, 39)
        Me.cmdFrequency.Name = "cmdFrequency"
        Me.cmdFrequency.Size = New System.Drawing.Size(75, 30)
        Me.cmdFrequency.TabIndex = 46
        Me.cmdFrequency.Text = "Frequency"
        Me.cmdFrequency.UseVisualStyleBackColor = True
        '
        'cmdTone
        '
        Me.cmdTone.Font = New System.Drawing.Font("Microsoft Sans Serif", 8.25!)
        Me.cmdTone.Location = New System.Drawing.Point(12, 129)
        Me.cmdTone.Name = "cmdTone"
        Me.cmdTone.Size = New System.Drawing.Size(75, 30)
        Me.cmdTone.TabIndex = 49
        Me.cmdTone.Text = "Tone"
        Me.cmdTone.UseVisualStyleBackColor = True
        '
        'chkFeedThrough
        '
        Me.chkFeedThrough.AutoSize = True
        Me.chkFeedThrough.Location = New System.Drawing.Point(640, 258)
        Me.chkFeedThrough.Name = "chkFeedThrough"
        Me.chkFeedThrough.Size = New System.Drawing.Size(110, 17)
        Me.chkFeedThrough.TabIndex = 25
        Me.chkFeedThrough.Text = "Feed Through Off"
        Me.chkFeedThrough.UseVisualStyleBackColor = True
        Me.chkFeedThrough.Visible = False
        '
        'txtPotDmp
        '
        Me.txtPotDmp.AcceptsReturn = True
        Me.txtPotDmp.Location = New System.Drawing.Point(646, 73)
        Me.txtPotDmp.Name = "txtPotDmp"
        Me.txtPotDmp.Size = New System.Drawing.Size(114, 20)
        Me.txtPotDmp.TabIndex = 44
        Me.txtPotDmp.Visible = False
        '
        'txtAlignFreq
        '
        Me.txtAlignFreq.BackColor = System.Drawing.SystemColors.ActiveCaptionText
        Me.txtAlignFreq.Location = New System.Drawing.Point(647, 121)
        Me.txtAlignFreq.Name = "txtAlignFreq"
        Me.txtAlignFreq.ReadOnly = True
        Me.txtAlignFreq.Size = New System.Drawing.Size(80, 20)
        Me.txtAlignFreq.TabIndex = 43
        Me.txtAlignFreq.Visible = False
        Me.txtAlignFreq.WordWrap = False
        '
        'rbReadPot2
        '
        Me.rbReadPot2.AutoSize = True
        Me.rbReadPot2.Location = New System.Drawing.Point(652, 184)
        Me.rbReadPot2.Name = "rbReadPot2"
        Me.rbReadPot2.Size = New System.Drawing.Size(75, 17)
        Me.rbReadPot2.TabIndex = 26
        Me.rbReadPot2.TabStop = True
        Me.rbReadPot2.Text = "Read Pots"
        Me.rbReadPot2.UseVisualStyleBackColor = True
        Me.rbReadPot2.Visible = False
        '
        'chkPTT
        '
        Me.chkPTT.AutoSize = True
        Me.chkPTT.Location = New System.Drawing.Point(642, 230)
        Me.chkPTT.Name = "chkPTT"
        Me.chkPTT.Size = New System.Drawing.Size(61, 17)
        Me.chkPTT.TabIndex = 17
        Me.chkPTT.Text = "Key Up"
        Me.chkPTT.UseVisualStyleBackColor = True
        Me.chkPTT.Visible = False
        '
        'rtb_AlignFreq
        '
        Me.rtb_AlignFreq.Location = New System.Drawing.Point(647, 44)
        Me.rtb_AlignFreq.Multiline = False
        Me.rtb_AlignFreq.Name = "rtb_AlignFreq"
        Me.rtb_AlignFreq.ReadOnly = True
        Me.rtb_AlignFreq.Size = New System.Drawing.Size(80, 19)
        Me.rtb_AlignFreq.TabIndex = 53
        Me.rtb_AlignFreq.Text = ""
        '
        'gbAlignDTMF
        '
        Me.gbAlignDTMF.Controls.Add(Me.rbAlign_W_DTMF)
        Me.gbAlignDTMF.Controls.Add(Me.rtbAlign_W_DTMF)
        Me.gbAlignDTMF.Controls.Add(Me.rtbDtmfOff)
        Me.gbAlignDTMF.Controls.Add(Me.rtbDtmfOn)
        Me.gbAlignDTMF.Controls.Add(Me.rtbDtmfDel)
        Me.gbAlignDTMF.Controls.Add(Me.rbDtmfOff)
        Me.gbAlignDTMF.Controls.Add(Me.rbDtmfOn)
        Me.gbAlignDTMF.Controls.Add(Me.rbDtmfDel)
        Me.gbAlignDTMF.Controls.Add(Me.txtDTMFHLP)
        Me.gbAlignDTMF.Controls.Add(Me.Label112)
        Me.gbAlignDTMF.Controls.Add(Me.rbAlign_N_DTMF)
        Me.gbAlignDTMF.Controls.Add(Me.rtbAlign_N_DTMF)
        Me.gbAlignDTMF.Controls.Add(Me.Label115)
        Me.gbAlignDTMF.Controls.Add(Me.Label116)
        Me.gbAlignDTMF.Font = New System.Drawing.Font("Microsoft Sans Serif", 12.0!, System.Drawing.FontStyle.Bold)
        Me.gbAlignDTMF.Location = New System.Drawing.Point(124, 11)
        Me.gbAlignDTMF.Name = "gbAlignDTMF"
        Me.gbAlignDTMF.Size = New System.Drawing.Size(515, 374)
        Me.gbAlignDTMF.TabIndex = 24
        Me.gbAlignDTMF.TabStop = False
        Me.gbAlignDTMF.Text = "DTMF"
        '
        'rbAlign_W_DTMF
        '
        Me.rbAlign_W_DTMF.AutoSize = True
        Me.rbAlign_W_DTMF.Checked = True
        Me.rbAlign_W_DTMF.Font = New System.Drawing.Font("Microsoft Sans Serif", 8.25!)
        Me.rbAlign_W_DTMF.Location = New System.Drawing.Point(11, 32)
        Me.rbAlign_W_DTMF.Name = "rbAlign_W_DTMF"
        Me.rbAlign_W_DTMF.Size = New System.Drawing.Size(110, 17)
        Me.rbAlign_W_DTMF.TabIndex = 84
        Me.rbAlign_W_DTMF.TabStop = True
        Me.rbAlign_W_DTMF.Text = "Wideband, DTMF"
        Me.rbAlign_W_DTMF.UseVisualStyleBackColor = True
        '
        'rtbAlign_W_DTMF
        '
        Me.rtbAlign_W_DTMF.Enabled = False
        Me.rtbAlign_W_DTMF.Font = New System.Drawing.Font("Microsoft Sans Serif", 8.25!)
        Me.rtbAlign_W_DTMF.Location = New System.Drawing.Point(202, 32)
        Me.rtbAlign_W_DTMF.Name = "rtbAlign_W_DTMF"
        Me.rtbAlign_W_DTMF.ReadOnly = True
        Me.rtbAlign_W_DTMF.Size = New System.Drawing.Size(39, 18)
        Me.rtbAlign_W_DTMF.TabIndex = 85
        Me.rtbAlign_W_DTMF.Text = ""
        Me.rtbAlign_W_DTMF.WordWrap = False
        '
        'rtbDtmfOff
        '
        Me.rtbDtmfOff.BackColor = System.Drawing.SystemColors.Window
        Me.rtbDtmfOff.Enabled = False
        Me.rtbDtmfOff.Font = New System.Drawing.Font("Microsoft Sans Serif", 8.25!)
        Me.rtbDtmfOff.Location = New System.Drawing.Point(202, 136)
        Me.rtbDtmfOff.Multiline = False
        Me.rtbDtmfOff.Name = "rtbDtmfOff"
        Me.rtbDtmfOff.Size = New System.Drawing.Size(39, 18)
        Me.rtbDtmfOff.TabIndex = 83
        Me.rtbDtmfOff.Tag = "D|0|8000|"
        Me.rtbDtmfOff.Text = ""
        Me.rtbDtmfOff.WordWrap = False
        '
        'rtbDtmfOn
        '
        Me.rtbDtmfOn.BackColor = System.Drawing.SystemColors.Window
        Me.rtbDtmfOn.Enabled = False
        Me.rtbDtmfOn.Font = New System.Drawing.Font("Microsoft Sans Serif", 8.25!)
        Me.rtbDtmfOn.Location = New System.Drawing.Point(202, 110)
        Me.rtbDtmfOn.Multiline = False
        Me.rtbDtmfOn.Name = "rtbDtmfOn"
        Me.rtbDtmfOn.Size = New System.Drawing.Size(39, 18)
        Me.rtbDtmfOn.TabIndex = 82
        Me.rtbDtmfOn.Tag = "D|0|8000|"
        Me.rtbDtmfOn.Text = ""
        Me.rtbDtmfOn.WordWrap = False
        '
        'rtbDtmfDel
        '
        Me.rtbDtmfDel.BackColor = System.Drawing.SystemColors.Window
        Me.rtbDtmfDel.Enabled = False
        Me.rtbDtmfDel.Font = New System.Drawing.Font("Microsoft Sans Serif", 8.25!)
        Me.rtbDtmfDel.Location = New System.Drawing.Point(202, 84)
        Me.rtbDtmfDel.Multiline = False
        Me.rtbDtmfDel.Name = "rtbDtmfDel"
        Me.rtbDtmfDel.Size = New System.Drawing.Size(39, 18)
        Me.rtbDtmfDel.TabIndex = 81
        Me.rtbDtmfDel.Tag = "D|0|8000|"
        Me.rtbDtmfDel.Text = ""
        Me.rtbDtmfDel.WordWrap = False
        '
        'rbDtmfOff
        '
        Me.rbDtmfOff.AutoSize = True
        Me.rbDtmfOff.Font = New System.Drawing.Font("Microsoft Sans Serif", 8.25!)
        Me.rbDtmfOff.Location = New System.Drawing.Point(11, 136)
        Me.rbDtmfOff.Name = "rbDtmfOff"
        Me.rbDtmfOff.Size = New System.Drawing.Size(92, 17)
        Me.rbDtmfOff.TabIndex = 79
        Me.rbDtmfOff.Text = "DTMF off time"
        Me.rbDtmfOff.UseVisualStyleBackColor = True
        '
        'rbDtmfOn
        '
        Me.rbDtmfOn.AutoSize = True
        Me.rbDtmfOn.Font = New System.Drawing.Font("Microsoft Sans Serif", 8.25!)
        Me.rbDtmfOn.Location = New System.Drawing.Point(11, 110)
        Me.rbDtmfOn.Name = "rbDtmfOn"
        Me.rbDtmfOn.Size = New System.Drawing.Size(92, 17)
        Me.rbDtmfOn.TabIndex = 78
        Me.rbDtmfOn.Text = "DTMF on time"
        Me.rbDtmfOn.UseVisualStyleBackColor = True
        '
        'rbDtmfDel
        '
        Me.rbDtmfDel.AutoSize = True
        Me.rbDtmfDel.Font = New System.Drawing.Font("Microsoft Sans Serif", 8.25!)
        Me.rbDtmfDel.Location = New System.Drawing.Point(11, 84)
        Me.rbDtmfDel.Name = "rbDtmfDel"
        Me.rbDtmfDel.Size = New System.Drawing.Size(128, 17)
        Me.rbDtmfDel.TabIndex = 77
        Me.rbDtmfDel.Text = "DTMF start delay time"
        Me.rbDtmfDel.UseVisualStyleBackColor = True
        '
        'txtDTMFHLP
        '
        Me.txtDTMFHLP.Font = New System.Drawing.Font("Microsoft Sans Serif", 9.0!)
        Me.txtDTMFHLP.Location = New System.Drawing.Point(268, 9)
        Me.txtDTMFHLP.Multiline = True
        Me.txtDTMFHLP.Name = "txtDTMFHLP"
        Me.txtDTMFHLP.Size = New System.Drawing.Size(247, 364)
        Me.txtDTMFHLP.TabIndex = 53
        Me.txtDTMFHLP.Text = resources.GetString("txtDTMFHLP.Text")
        '
        'Label112
        '
        Me.Label112.AutoSize = True
        Me.Label112.Font = New System.Drawing.Font("Microsoft Sans Serif", 8.25!)
        Me.Label112.Location = New System.Drawing.Point(242, 112)
        Me.Label112.Name = "Label112"
        Me.Label112.Size = New System.Drawing.Size(20, 13)
        Me.Label112.TabIndex = 66
        Me.Label112.Text = "ms"
        '
        'rbAlign_N_DTMF
        '
        Me.rbAlign_N_DTMF.AutoSize = True
        Me.rbAlign_N_DTMF.Checked = True
        Me.rbAlign_N_DTMF.Font = New System.Drawing.Font("Microsoft Sans Serif", 8.25!)
        Me.rbAlign_N_DTMF.Location = New System.Drawing.Point(11, 58)
        Me.rbAlign_N_DTMF.Name = "rbAlign_N_DTMF"
        Me.rbAlign_N_DTMF.Size = New System.Drawing.Size(119, 17)
        Me.rbAlign_N_DTMF.TabIndex = 4
        Me.rbAlign_N_DTMF.TabStop = True
        Me.rbAlign_N_DTMF.Text = "Narrowband, DTMF"
        Me.rbAlign_N_DTMF.UseVisualStyleBackColor = True
        '
        'rtbAlign_N_DTMF
        '
        Me.rtbAlign_N_DTMF.Enabled = False
        Me.rtbAlign_N_DTMF.Font = New System.Drawing.Font("Microsoft Sans Serif", 8.25!)
        Me.rtbAlign_N_DTMF.Location = New System.Drawing.Point(202, 58)
        Me.rtbAlign_N_DTMF.Name = "rtbAlign_N_DTMF"
        Me.rtbAlign_N_DTMF.ReadOnly = True
        Me.rtbAlign_N_DTMF.Size = New System.Drawing.Size(39, 18)
        Me.rtbAlign_N_DTMF.TabIndex = 23
        Me.rtbAlign_N_DTMF.Text = ""
        Me.rtbAlign_N_DTMF.WordWrap = False
        '
        'Label115
        '
        Me.Label115.AutoSize = True
        Me.Label115.Font = New System.Drawing.Font("Microsoft Sans Serif", 8.25!)
        Me.Label115.Location = New System.Drawing.Point(242, 86)
        Me.Label115.Name = "Label115"
        Me.Label115.Size = New System.Drawing.Size(20, 13)
        Me.Label115.TabIndex = 69
        Me.Label115.Text = "ms"
        '
        'Label116
        '
        Me.Label116.AutoSize = True
        Me.Label116.Font = New System.Drawing.Font("Microsoft Sans Serif", 8.25!)
        Me.Label116.Location = New System.Drawing.Point(243, 138)
        Me.Label116.Name = "Label116"
        Me.Label116.Size = New System.Drawing.Size(20, 13)
        Me.Label116.TabIndex = 63
        Me.Label116.Text = "ms"
        '
        'gbAlignBalance
        '
        Me.gbAlignBalance.Controls.Add(Me.txtBalanceHLP)
        Me.gbAlignBalance.Controls.Add(Me.rbAlignBal)
        Me.gbAlignBalance.Controls.Add(Me.rtbAlignBal)
        Me.gbAlignBalance.Font = New System.Drawing.Font("Microsoft Sans Serif", 12.0!, System.Drawing.FontStyle.Bold)
        Me.gbAlignBalance.Location = New System.Drawing.Point(124, 11)
        Me.gbAlignBalance.Name = "gbAlignBalance"
        Me.gbAlignBalance.Size = New System.Drawing.Size(515, 374)
        Me.gbAlignBalance.TabIndex = 14
        Me.gbAlignBalance.TabStop = False
        Me.gbAlignBalance.Text = "Balance"
        '
        'txtBalanceHLP
        '
        Me.txtBalanceHLP.Font = New System.Drawing.Font("Microsoft Sans Serif", 9.0!)
        Me.txtBalanceHLP.Location = New System.Drawing.Point(268, 9)
        Me.txtBalanceHLP.Multiline = True
        Me.txtBalanceHLP.Name = "txtBalanceHLP"
        Me.txtBalanceHLP.Size = New System.Drawing.Size(247, 364)
        Me.txtBalanceHLP.TabIndex = 52
        Me.txtBalanceHLP.Text = resources.GetString("txtBalanceHLP.Text")
        '
        'rbAlignBal
        '
        Me.rbAlignBal.AutoSize = True
        Me.rbAlignBal.Checked = True
        Me.rbAlignBal.Font = New System.Drawing.Font("Microsoft Sans Serif", 8.25!)
        Me.rbAlignBal.Location = New System.Drawing.Point(11, 32)
        Me.rbAlignBal.Name = "rbAlignBal"
        Me.rbAlignBal.Size = New System.Drawing.Size(64, 17)
        Me.rbAlignBal.TabIndex = 4
        Me.rbAlignBal.TabStop = True
        Me.rbAlignBal.Text = "Balance"
        Me.rbAlignBal.UseVisualStyleBackColor = True
        '
        'rtbAlignBal
        '
        Me.rtbAlignBal.Enabled = False
        Me.rtbAlignBal.Font = New System.Drawing.Font("Microsoft Sans Serif", 8.25!)
        Me.rtbAlignBal.Location = New System.Drawing.Point(202, 32)
        Me.rtbAlignBal.Name = "rtbAlignBal"
        Me.rtbAlignBal.ReadOnly = True
        Me.rtbAlignBal.Size = New System.Drawing.Size(39, 18)
        Me.rtbAlignBal.TabIndex = 23
        Me.rtbAlignBal.Text = ""
        '
        'gbAlignFrequency
        '
        Me.gbAlignFrequency.Controls.Add(Me.txtFrequencyHLP)
        Me.gbAlignFrequency.Controls.Add(Me.rbAlignFreq)
        Me.gbAlignFrequency.Controls.Add(Me.rtbAlignFreq)
        Me.gbAlignFrequency.Font = New System.Drawing.Font("Microsoft Sans Serif", 12.0!, System.Drawing.FontStyle.Bold)
        Me.gbAlignFrequency.Location = New System.Drawing.Point(124, 11)
        Me.gbAlignFrequency.Name = "gbAlignFrequency"
        Me.gbAlignFrequency.Size = New System.Drawing.Size(515, 374)
        Me.gbAlignFrequency.TabIndex = 47
        Me.gbAlignFrequency.TabStop = False
        Me.gbAlignFrequency.Text = "Frequency"
        '
        'txtFrequencyHLP
        '
        Me.txtFrequencyHLP.Font = New System.Drawing.Font("Microsoft Sans Serif", 9.0!)
        Me.txtFrequencyHLP.Location = New System.Drawing.Point(268, 9)
        Me.txtFrequencyHLP.Multiline = True
        Me.txtFrequencyHLP.Name = "txtFrequencyHLP"
        Me.txtFrequencyHLP.Size = New System.Drawing.Size(247, 364)
        Me.txtFrequencyHLP.TabIndex = 53
        Me.txtFrequencyHLP.Text = resources.GetString("txtFrequencyHLP.Text")
        '
        'rbAlignFreq
        '
        Me.rbAlignFreq.AutoSize = True
        Me.rbAlignFreq.Checked = True
        Me.rbAlignFreq.Font = New System.Drawing.Font("Microsoft Sans Serif", 8.25!)
        Me.rbAlignFreq.Location = New System.Drawing.Point(11, 32)
        Me.rbAlignFreq.Name = "rbAlignFreq"
        Me.rbAlignFreq.Size = New System.Drawing.Size(130, 17)
        Me.rbAlignFreq.TabIndex = 3
        Me.rbAlignFreq.TabStop = True
        Me.rbAlignFreq.Text = "Frequency Adjustment"
        Me.rbAlignFreq.UseVisualStyleBackColor = True
        '
        'rtbAlignFreq
        '
        Me.rtbAlignFreq.Enabled = False
        Me.rtbAlignFreq.Font = New System.Drawing.Font("Microsoft Sans Serif", 8.25!)
        Me.rtbAlignFreq.Location = New System.Drawing.Point(202, 32)
        Me.rtbAlignFreq.Name = "rtbAlignFreq"
        Me.rtbAlignFreq.ReadOnly = True
        Me.rtbAlignFreq.Size = New System.Drawing.Size(39, 18)
        Me.rtbAlignFreq.TabIndex = 13
        Me.rtbAlignFreq.Text = ""
        '
        'gbAlignPower
        '
        Me.gbAlignPower.Controls.Add(Me.txtPowerHLP)
        Me.gbAlignPower.Controls.Add(Me.rtbAlignHiPwr)
        Me.gbAlignPower.Controls.Add(Me.rbAlignHiPwr)
        Me.gbAlignPower.Controls.Add(Me.rbAlignLowPwr)
        Me.gbAlignPower.Controls.Add(Me.rtbAlignLowPwr)
        Me.gbAlignPower.Font = New System.Drawing.Font("Microsoft Sans Serif", 12.0!, System.Drawing.FontStyle.Bold)
        Me.gbAlignPower.Location = New System.Drawing.Point(124, 11)
        Me.gbAlignPower.Name = "gbAlignPower"
        Me.gbAlignPower.Size = New System.Drawing.Size(515, 374)
        Me.gbAlignPower.TabIndex = 49
        Me.gbAlignPower.TabStop = False
        Me.gbAlignPower.Text = "Power"
        '
        'txtPowerHLP
        '
        Me.txtPowerHLP.Font = New System.Drawing.Font("Microsoft Sans Serif", 9.0!)
        Me.txtPowerHLP.Location = New System.Drawing.Point(268, 9)
        Me.txtPowerHLP.Multiline = True
        Me.txtPowerHLP.Name = "txtPowerHLP"
        Me.txtPowerHLP.ScrollBars = System.Windows.Forms.ScrollBars.Vertical
        Me.txtPowerHLP.Size = New System.Drawing.Size(247, 364)
        Me.txtPowerHLP.TabIndex = 53
        Me.txtPowerHLP.Text = resources.GetString("txtPowerHLP.Text")
        '
        'rtbAlignHiPwr
        '
        Me.rtbAlignHiPwr.Enabled = False
    End Sub

End Class
