Partial Class frmMain
    Inherits System.Windows.Forms.Form

    'NOTE: The following procedure is required by the Windows Form Designer
    'It can be modified using the Windows Form Designer.  
    'Do not modify it using the code editor.
    <System.Diagnostics.DebuggerStepThrough()> _
    Private Sub InitializeComponentPart3()
        Dim resources As System.ComponentModel.ComponentResourceManager = New System.ComponentModel.ComponentResourceManager(GetType(frmMain))
        Dim DataGridViewCellStyle1 As System.Windows.Forms.DataGridViewCellStyle = New System.Windows.Forms.DataGridViewCellStyle()
        Dim DataGridViewCellStyle2 As System.Windows.Forms.DataGridViewCellStyle = New System.Windows.Forms.DataGridViewCellStyle()
        Dim DataGridViewCellStyle3 As System.Windows.Forms.DataGridViewCellStyle = New System.Windows.Forms.DataGridViewCellStyle()
        Dim DataGridViewCellStyle4 As System.Windows.Forms.DataGridViewCellStyle = New System.Windows.Forms.DataGridViewCellStyle()
        '
        'rtbAlignHiPwr
        '
        Me.rtbAlignHiPwr.Font = New System.Drawing.Font("Microsoft Sans Serif", 8.25!)
        Me.rtbAlignHiPwr.Location = New System.Drawing.Point(202, 58)
        Me.rtbAlignHiPwr.Name = "rtbAlignHiPwr"
        Me.rtbAlignHiPwr.ReadOnly = True
        Me.rtbAlignHiPwr.Size = New System.Drawing.Size(39, 18)
        Me.rtbAlignHiPwr.TabIndex = 24
        Me.rtbAlignHiPwr.Text = ""
        '
        'rbAlignHiPwr
        '
        Me.rbAlignHiPwr.AutoSize = True
        Me.rbAlignHiPwr.Font = New System.Drawing.Font("Microsoft Sans Serif", 8.25!)
        Me.rbAlignHiPwr.Location = New System.Drawing.Point(11, 58)
        Me.rbAlignHiPwr.Name = "rbAlignHiPwr"
        Me.rbAlignHiPwr.Size = New System.Drawing.Size(112, 17)
        Me.rbAlignHiPwr.TabIndex = 5
        Me.rbAlignHiPwr.Text = "Adjust High Power"
        Me.rbAlignHiPwr.UseVisualStyleBackColor = True
        '
        'rbAlignLowPwr
        '
        Me.rbAlignLowPwr.AutoSize = True
        Me.rbAlignLowPwr.Checked = True
        Me.rbAlignLowPwr.Font = New System.Drawing.Font("Microsoft Sans Serif", 8.25!)
        Me.rbAlignLowPwr.Location = New System.Drawing.Point(11, 32)
        Me.rbAlignLowPwr.Name = "rbAlignLowPwr"
        Me.rbAlignLowPwr.Size = New System.Drawing.Size(110, 17)
        Me.rbAlignLowPwr.TabIndex = 2
        Me.rbAlignLowPwr.TabStop = True
        Me.rbAlignLowPwr.Text = "Adjust Low Power"
        Me.rbAlignLowPwr.UseVisualStyleBackColor = True
        '
        'rtbAlignLowPwr
        '
        Me.rtbAlignLowPwr.Enabled = False
        Me.rtbAlignLowPwr.Font = New System.Drawing.Font("Microsoft Sans Serif", 8.25!)
        Me.rtbAlignLowPwr.Location = New System.Drawing.Point(202, 32)
        Me.rtbAlignLowPwr.Multiline = False
        Me.rtbAlignLowPwr.Name = "rtbAlignLowPwr"
        Me.rtbAlignLowPwr.ReadOnly = True
        Me.rtbAlignLowPwr.RightToLeft = System.Windows.Forms.RightToLeft.Yes
        Me.rtbAlignLowPwr.ScrollBars = System.Windows.Forms.RichTextBoxScrollBars.None
        Me.rtbAlignLowPwr.Size = New System.Drawing.Size(39, 18)
        Me.rtbAlignLowPwr.TabIndex = 22
        Me.rtbAlignLowPwr.Text = "12"
        '
        'gbAlignVoice
        '
        Me.gbAlignVoice.Controls.Add(Me.rbNVQCDEV)
        Me.gbAlignVoice.Controls.Add(Me.rtbNVQCDEV)
        Me.gbAlignVoice.Controls.Add(Me.txtVoiceHLP)
        Me.gbAlignVoice.Controls.Add(Me.rbAdj_W_Voice_Dev)
        Me.gbAlignVoice.Controls.Add(Me.rtbAdj_W_Voice_Dev)
        Me.gbAlignVoice.Controls.Add(Me.rbAdj_N_Voice_Dev)
        Me.gbAlignVoice.Controls.Add(Me.rtbAdj_N_Voice_Dev)
        Me.gbAlignVoice.Font = New System.Drawing.Font("Microsoft Sans Serif", 12.0!, System.Drawing.FontStyle.Bold)
        Me.gbAlignVoice.Location = New System.Drawing.Point(124, 11)
        Me.gbAlignVoice.Name = "gbAlignVoice"
        Me.gbAlignVoice.Size = New System.Drawing.Size(515, 374)
        Me.gbAlignVoice.TabIndex = 24
        Me.gbAlignVoice.TabStop = False
        Me.gbAlignVoice.Text = "Voice"
        '
        'rbNVQCDEV
        '
        Me.rbNVQCDEV.AutoSize = True
        Me.rbNVQCDEV.Font = New System.Drawing.Font("Microsoft Sans Serif", 8.25!)
        Me.rbNVQCDEV.Location = New System.Drawing.Point(11, 84)
        Me.rbNVQCDEV.Name = "rbNVQCDEV"
        Me.rbNVQCDEV.Size = New System.Drawing.Size(126, 17)
        Me.rbNVQCDEV.TabIndex = 54
        Me.rbNVQCDEV.Text = "Narrowband, with QC"
        Me.rbNVQCDEV.UseVisualStyleBackColor = True
        '
        'rtbNVQCDEV
        '
        Me.rtbNVQCDEV.BackColor = System.Drawing.SystemColors.Control
        Me.rtbNVQCDEV.Enabled = False
        Me.rtbNVQCDEV.Font = New System.Drawing.Font("Microsoft Sans Serif", 8.25!)
        Me.rtbNVQCDEV.Location = New System.Drawing.Point(202, 84)
        Me.rtbNVQCDEV.Name = "rtbNVQCDEV"
        Me.rtbNVQCDEV.ReadOnly = True
        Me.rtbNVQCDEV.Size = New System.Drawing.Size(39, 18)
        Me.rtbNVQCDEV.TabIndex = 55
        Me.rtbNVQCDEV.Text = ""
        '
        'txtVoiceHLP
        '
        Me.txtVoiceHLP.Font = New System.Drawing.Font("Microsoft Sans Serif", 9.0!)
        Me.txtVoiceHLP.Location = New System.Drawing.Point(268, 9)
        Me.txtVoiceHLP.Multiline = True
        Me.txtVoiceHLP.Name = "txtVoiceHLP"
        Me.txtVoiceHLP.ScrollBars = System.Windows.Forms.ScrollBars.Vertical
        Me.txtVoiceHLP.Size = New System.Drawing.Size(247, 364)
        Me.txtVoiceHLP.TabIndex = 53
        Me.txtVoiceHLP.Text = resources.GetString("txtVoiceHLP.Text")
        '
        'rbAdj_W_Voice_Dev
        '
        Me.rbAdj_W_Voice_Dev.AutoSize = True
        Me.rbAdj_W_Voice_Dev.Checked = True
        Me.rbAdj_W_Voice_Dev.Font = New System.Drawing.Font("Microsoft Sans Serif", 8.25!)
        Me.rbAdj_W_Voice_Dev.Location = New System.Drawing.Point(11, 32)
        Me.rbAdj_W_Voice_Dev.Name = "rbAdj_W_Voice_Dev"
        Me.rbAdj_W_Voice_Dev.Size = New System.Drawing.Size(74, 17)
        Me.rbAdj_W_Voice_Dev.TabIndex = 25
        Me.rbAdj_W_Voice_Dev.TabStop = True
        Me.rbAdj_W_Voice_Dev.Text = "Wideband"
        Me.rbAdj_W_Voice_Dev.UseVisualStyleBackColor = True
        '
        'rtbAdj_W_Voice_Dev
        '
        Me.rtbAdj_W_Voice_Dev.Enabled = False
        Me.rtbAdj_W_Voice_Dev.Font = New System.Drawing.Font("Microsoft Sans Serif", 8.25!)
        Me.rtbAdj_W_Voice_Dev.Location = New System.Drawing.Point(202, 32)
        Me.rtbAdj_W_Voice_Dev.Name = "rtbAdj_W_Voice_Dev"
        Me.rtbAdj_W_Voice_Dev.ReadOnly = True
        Me.rtbAdj_W_Voice_Dev.Size = New System.Drawing.Size(39, 18)
        Me.rtbAdj_W_Voice_Dev.TabIndex = 26
        Me.rtbAdj_W_Voice_Dev.Text = ""
        '
        'rbAdj_N_Voice_Dev
        '
        Me.rbAdj_N_Voice_Dev.AutoSize = True
        Me.rbAdj_N_Voice_Dev.Font = New System.Drawing.Font("Microsoft Sans Serif", 8.25!)
        Me.rbAdj_N_Voice_Dev.Location = New System.Drawing.Point(11, 58)
        Me.rbAdj_N_Voice_Dev.Name = "rbAdj_N_Voice_Dev"
        Me.rbAdj_N_Voice_Dev.Size = New System.Drawing.Size(119, 17)
        Me.rbAdj_N_Voice_Dev.TabIndex = 6
        Me.rbAdj_N_Voice_Dev.Text = "Narrowband, Carrier"
        Me.rbAdj_N_Voice_Dev.UseVisualStyleBackColor = True
        '
        'rtbAdj_N_Voice_Dev
        '
        Me.rtbAdj_N_Voice_Dev.Enabled = False
        Me.rtbAdj_N_Voice_Dev.Font = New System.Drawing.Font("Microsoft Sans Serif", 8.25!)
        Me.rtbAdj_N_Voice_Dev.Location = New System.Drawing.Point(202, 58)
        Me.rtbAdj_N_Voice_Dev.Name = "rtbAdj_N_Voice_Dev"
        Me.rtbAdj_N_Voice_Dev.ReadOnly = True
        Me.rtbAdj_N_Voice_Dev.Size = New System.Drawing.Size(39, 18)
        Me.rtbAdj_N_Voice_Dev.TabIndex = 20
        Me.rtbAdj_N_Voice_Dev.Text = ""
        '
        'gbAligntone
        '
        Me.gbAligntone.Controls.Add(Me.rbAlignWideQCDev)
        Me.gbAligntone.Controls.Add(Me.rtbAlignSubAudWide)
        Me.gbAligntone.Controls.Add(Me.txtToneHLP)
        Me.gbAligntone.Controls.Add(Me.rbAlignNarQCDev)
        Me.gbAligntone.Controls.Add(Me.rtbAlignSubAudNar)
        Me.gbAligntone.Font = New System.Drawing.Font("Microsoft Sans Serif", 12.0!, System.Drawing.FontStyle.Bold)
        Me.gbAligntone.Location = New System.Drawing.Point(124, 11)
        Me.gbAligntone.Name = "gbAligntone"
        Me.gbAligntone.Size = New System.Drawing.Size(515, 374)
        Me.gbAligntone.TabIndex = 24
        Me.gbAligntone.TabStop = False
        Me.gbAligntone.Text = "Tone"
        '
        'rbAlignWideQCDev
        '
        Me.rbAlignWideQCDev.AutoSize = True
        Me.rbAlignWideQCDev.Checked = True
        Me.rbAlignWideQCDev.Font = New System.Drawing.Font("Microsoft Sans Serif", 8.25!)
        Me.rbAlignWideQCDev.Location = New System.Drawing.Point(11, 32)
        Me.rbAlignWideQCDev.Name = "rbAlignWideQCDev"
        Me.rbAlignWideQCDev.Size = New System.Drawing.Size(95, 17)
        Me.rbAlignWideQCDev.TabIndex = 54
        Me.rbAlignWideQCDev.TabStop = True
        Me.rbAlignWideQCDev.Text = "Wideband, QC"
        Me.rbAlignWideQCDev.UseVisualStyleBackColor = True
        '
        'rtbAlignSubAudWide
        '
        Me.rtbAlignSubAudWide.Enabled = False
        Me.rtbAlignSubAudWide.Font = New System.Drawing.Font("Microsoft Sans Serif", 8.25!)
        Me.rtbAlignSubAudWide.Location = New System.Drawing.Point(202, 32)
        Me.rtbAlignSubAudWide.Multiline = False
        Me.rtbAlignSubAudWide.Name = "rtbAlignSubAudWide"
        Me.rtbAlignSubAudWide.ReadOnly = True
        Me.rtbAlignSubAudWide.Size = New System.Drawing.Size(39, 18)
        Me.rtbAlignSubAudWide.TabIndex = 55
        Me.rtbAlignSubAudWide.Text = ""
        '
        'txtToneHLP
        '
        Me.txtToneHLP.Font = New System.Drawing.Font("Microsoft Sans Serif", 9.0!)
        Me.txtToneHLP.Location = New System.Drawing.Point(268, 9)
        Me.txtToneHLP.Multiline = True
        Me.txtToneHLP.Name = "txtToneHLP"
        Me.txtToneHLP.Size = New System.Drawing.Size(247, 364)
        Me.txtToneHLP.TabIndex = 53
        Me.txtToneHLP.Text = resources.GetString("txtToneHLP.Text")
        '
        'rbAlignNarQCDev
        '
        Me.rbAlignNarQCDev.AutoSize = True
        Me.rbAlignNarQCDev.Font = New System.Drawing.Font("Microsoft Sans Serif", 8.25!)
        Me.rbAlignNarQCDev.Location = New System.Drawing.Point(10, 58)
        Me.rbAlignNarQCDev.Name = "rbAlignNarQCDev"
        Me.rbAlignNarQCDev.Size = New System.Drawing.Size(104, 17)
        Me.rbAlignNarQCDev.TabIndex = 1
        Me.rbAlignNarQCDev.Text = "Narrowband, QC"
        Me.rbAlignNarQCDev.UseVisualStyleBackColor = True
        '
        'rtbAlignSubAudNar
        '
        Me.rtbAlignSubAudNar.Enabled = False
        Me.rtbAlignSubAudNar.Font = New System.Drawing.Font("Microsoft Sans Serif", 8.25!)
        Me.rtbAlignSubAudNar.Location = New System.Drawing.Point(202, 58)
        Me.rtbAlignSubAudNar.Multiline = False
        Me.rtbAlignSubAudNar.Name = "rtbAlignSubAudNar"
        Me.rtbAlignSubAudNar.ReadOnly = True
        Me.rtbAlignSubAudNar.Size = New System.Drawing.Size(39, 18)
        Me.rtbAlignSubAudNar.TabIndex = 21
        Me.rtbAlignSubAudNar.Text = ""
        '
        'gbFlash
        '
        Me.gbFlash.Controls.Add(Me.WriteFlashBtn)
        Me.gbFlash.Controls.Add(Me.ReadFlashBtn)
        Me.gbFlash.Controls.Add(Me.SetAddrBtn)
        Me.gbFlash.Controls.Add(Me.FlashDataRtb)
        Me.gbFlash.Controls.Add(Me.AddressRtb)
        Me.gbFlash.Location = New System.Drawing.Point(1060, 157)
        Me.gbFlash.Name = "gbFlash"
        Me.gbFlash.Size = New System.Drawing.Size(193, 199)
        Me.gbFlash.TabIndex = 42
        Me.gbFlash.TabStop = False
        Me.gbFlash.Text = "Flash"
        Me.gbFlash.Visible = False
        '
        'WriteFlashBtn
        '
        Me.WriteFlashBtn.Location = New System.Drawing.Point(133, 55)
        Me.WriteFlashBtn.Name = "WriteFlashBtn"
        Me.WriteFlashBtn.Size = New System.Drawing.Size(56, 25)
        Me.WriteFlashBtn.TabIndex = 14
        Me.WriteFlashBtn.Text = "Write"
        Me.WriteFlashBtn.UseVisualStyleBackColor = True
        '
        'ReadFlashBtn
        '
        Me.ReadFlashBtn.Location = New System.Drawing.Point(94, 27)
        Me.ReadFlashBtn.Name = "ReadFlashBtn"
        Me.ReadFlashBtn.Size = New System.Drawing.Size(56, 25)
        Me.ReadFlashBtn.TabIndex = 13
        Me.ReadFlashBtn.Text = "Read"
        Me.ReadFlashBtn.UseVisualStyleBackColor = True
        '
        'SetAddrBtn
        '
        Me.SetAddrBtn.Location = New System.Drawing.Point(4, 27)
        Me.SetAddrBtn.Name = "SetAddrBtn"
        Me.SetAddrBtn.Size = New System.Drawing.Size(72, 25)
        Me.SetAddrBtn.TabIndex = 12
        Me.SetAddrBtn.Text = "Address"
        Me.SetAddrBtn.UseVisualStyleBackColor = True
        '
        'FlashDataRtb
        '
        Me.FlashDataRtb.Location = New System.Drawing.Point(3, 87)
        Me.FlashDataRtb.Name = "FlashDataRtb"
        Me.FlashDataRtb.Size = New System.Drawing.Size(186, 91)
        Me.FlashDataRtb.TabIndex = 11
        Me.FlashDataRtb.Text = ""
        '
        'AddressRtb
        '
        Me.AddressRtb.Location = New System.Drawing.Point(3, 58)
        Me.AddressRtb.Name = "AddressRtb"
        Me.AddressRtb.Size = New System.Drawing.Size(121, 23)
        Me.AddressRtb.TabIndex = 10
        Me.AddressRtb.Text = ""
        '
        'gbStatus
        '
        Me.gbStatus.Controls.Add(Me.lblProg)
        Me.gbStatus.Controls.Add(Me.ProgressBar1)
        Me.gbStatus.Location = New System.Drawing.Point(3, 3772)
        Me.gbStatus.Name = "gbStatus"
        Me.gbStatus.Size = New System.Drawing.Size(764, 425)
        Me.gbStatus.TabIndex = 41
        Me.gbStatus.TabStop = False
        Me.gbStatus.Visible = False
        '
        'lblProg
        '
        Me.lblProg.Anchor = CType((System.Windows.Forms.AnchorStyles.Bottom Or System.Windows.Forms.AnchorStyles.Left), System.Windows.Forms.AnchorStyles)
        Me.lblProg.AutoSize = True
        Me.lblProg.Font = New System.Drawing.Font("Microsoft Sans Serif", 11.25!)
        Me.lblProg.Location = New System.Drawing.Point(75, 282)
        Me.lblProg.Name = "lblProg"
        Me.lblProg.Size = New System.Drawing.Size(105, 18)
        Me.lblProg.TabIndex = 1
        Me.lblProg.Text = "Reading Radio"
        '
        'ProgressBar1
        '
        Me.ProgressBar1.Anchor = CType((System.Windows.Forms.AnchorStyles.Bottom Or System.Windows.Forms.AnchorStyles.Left), System.Windows.Forms.AnchorStyles)
        Me.ProgressBar1.Location = New System.Drawing.Point(142, 310)
        Me.ProgressBar1.Maximum = 1025
        Me.ProgressBar1.Name = "ProgressBar1"
        Me.ProgressBar1.Size = New System.Drawing.Size(551, 42)
        Me.ProgressBar1.TabIndex = 0
        '
        'DataGridView1
        '
        Me.DataGridView1.AllowUserToAddRows = False
        Me.DataGridView1.AllowUserToDeleteRows = False
        Me.DataGridView1.AllowUserToResizeColumns = False
        Me.DataGridView1.AllowUserToResizeRows = False
        DataGridViewCellStyle1.WrapMode = System.Windows.Forms.DataGridViewTriState.[True]
        Me.DataGridView1.AlternatingRowsDefaultCellStyle = DataGridViewCellStyle1
        Me.DataGridView1.AutoSizeRowsMode = System.Windows.Forms.DataGridViewAutoSizeRowsMode.DisplayedCells
        DataGridViewCellStyle2.Alignment = System.Windows.Forms.DataGridViewContentAlignment.MiddleCenter
        DataGridViewCellStyle2.BackColor = System.Drawing.SystemColors.Control
        DataGridViewCellStyle2.Font = New System.Drawing.Font("Microsoft Sans Serif", 8.25!)
        DataGridViewCellStyle2.ForeColor = System.Drawing.SystemColors.WindowText
        DataGridViewCellStyle2.SelectionBackColor = System.Drawing.SystemColors.Highlight
        DataGridViewCellStyle2.SelectionForeColor = System.Drawing.SystemColors.HighlightText
        DataGridViewCellStyle2.WrapMode = System.Windows.Forms.DataGridViewTriState.[True]
        Me.DataGridView1.ColumnHeadersDefaultCellStyle = DataGridViewCellStyle2
        Me.DataGridView1.ColumnHeadersHeightSizeMode = System.Windows.Forms.DataGridViewColumnHeadersHeightSizeMode.AutoSize
        Me.DataGridView1.Columns.AddRange(New System.Windows.Forms.DataGridViewColumn() {Me.col_Input_1, Me.col_Input_2, Me.col_Input_3, Me.col_Input_4, Me.col_Pwr_Opt})
        DataGridViewCellStyle3.Alignment = System.Windows.Forms.DataGridViewContentAlignment.MiddleLeft
        DataGridViewCellStyle3.BackColor = System.Drawing.SystemColors.Window
        DataGridViewCellStyle3.Font = New System.Drawing.Font("Microsoft Sans Serif", 8.25!)
        DataGridViewCellStyle3.ForeColor = System.Drawing.SystemColors.ControlText
        DataGridViewCellStyle3.SelectionBackColor = System.Drawing.SystemColors.Highlight
        DataGridViewCellStyle3.SelectionForeColor = System.Drawing.SystemColors.HighlightText
        DataGridViewCellStyle3.WrapMode = System.Windows.Forms.DataGridViewTriState.[True]
        Me.DataGridView1.DefaultCellStyle = DataGridViewCellStyle3
        Me.DataGridView1.Location = New System.Drawing.Point(222, 10)
        Me.DataGridView1.Margin = New System.Windows.Forms.Padding(0)
        Me.DataGridView1.Name = "DataGridView1"
        Me.DataGridView1.ReadOnly = True
        Me.DataGridView1.RowHeadersWidth = 142
        Me.DataGridView1.RowHeadersWidthSizeMode = System.Windows.Forms.DataGridViewRowHeadersWidthSizeMode.DisableResizing
        DataGridViewCellStyle4.WrapMode = System.Windows.Forms.DataGridViewTriState.[True]
        Me.DataGridView1.RowsDefaultCellStyle = DataGridViewCellStyle4
        Me.DataGridView1.RowTemplate.DefaultCellStyle.WrapMode = System.Windows.Forms.DataGridViewTriState.[True]
        Me.DataGridView1.RowTemplate.Height = 33
        Me.DataGridView1.ShowCellToolTips = False
        Me.DataGridView1.Size = New System.Drawing.Size(WM_DEVICECHANGED, 396)
        Me.DataGridView1.TabIndex = 8
        Me.DataGridView1.Visible = False
        '
        'col_Input_1
        '
        Me.col_Input_1.AutoSizeMode = System.Windows.Forms.DataGridViewAutoSizeColumnMode.None
        Me.col_Input_1.HeaderText = "Input 1"
        Me.col_Input_1.Name = "col_Input_1"
        Me.col_Input_1.ReadOnly = True
        Me.col_Input_1.Resizable = System.Windows.Forms.DataGridViewTriState.[False]
        Me.col_Input_1.SortMode = System.Windows.Forms.DataGridViewColumnSortMode.NotSortable
        Me.col_Input_1.Width = 75
        '
        'col_Input_2
        '
        Me.col_Input_2.AutoSizeMode = System.Windows.Forms.DataGridViewAutoSizeColumnMode.None
        Me.col_Input_2.HeaderText = "Input 2"
        Me.col_Input_2.Name = "col_Input_2"
        Me.col_Input_2.ReadOnly = True
        Me.col_Input_2.Resizable = System.Windows.Forms.DataGridViewTriState.[False]
        Me.col_Input_2.SortMode = System.Windows.Forms.DataGridViewColumnSortMode.NotSortable
        Me.col_Input_2.Width = 75
        '
        'col_Input_3
        '
        Me.col_Input_3.AutoSizeMode = System.Windows.Forms.DataGridViewAutoSizeColumnMode.None
        Me.col_Input_3.HeaderText = "Input 3"
        Me.col_Input_3.Name = "col_Input_3"
        Me.col_Input_3.ReadOnly = True
        Me.col_Input_3.Resizable = System.Windows.Forms.DataGridViewTriState.[False]
        Me.col_Input_3.SortMode = System.Windows.Forms.DataGridViewColumnSortMode.NotSortable
        Me.col_Input_3.Width = 75
        '
        'col_Input_4
        '
        Me.col_Input_4.AutoSizeMode = System.Windows.Forms.DataGridViewAutoSizeColumnMode.None
        Me.col_Input_4.HeaderText = "Input 4"
        Me.col_Input_4.Name = "col_Input_4"
        Me.col_Input_4.ReadOnly = True
        Me.col_Input_4.Resizable = System.Windows.Forms.DataGridViewTriState.[False]
        Me.col_Input_4.SortMode = System.Windows.Forms.DataGridViewColumnSortMode.NotSortable
        Me.col_Input_4.Width = 75
        '
        'col_Pwr_Opt
        '
        Me.col_Pwr_Opt.AutoSizeMode = System.Windows.Forms.DataGridViewAutoSizeColumnMode.None
        Me.col_Pwr_Opt.HeaderText = "Power Options"
        Me.col_Pwr_Opt.Name = "col_Pwr_Opt"
        Me.col_Pwr_Opt.ReadOnly = True
        Me.col_Pwr_Opt.Resizable = System.Windows.Forms.DataGridViewTriState.[False]
        Me.col_Pwr_Opt.SortMode = System.Windows.Forms.DataGridViewColumnSortMode.NotSortable
        Me.col_Pwr_Opt.Width = 75
        Me.DataGridView1.SelectionMode = System.Windows.Forms.DataGridViewSelectionMode.FullColumnSelect
        '
        'gbMain
        '
        Me.gbMain.Controls.Add(Me.gbPowerStrobe)
        Me.gbMain.Controls.Add(Me.chkEnLocMsg)
        Me.gbMain.Controls.Add(Me.gbMsgCfg)
        Me.gbMain.Controls.Add(Me.DataGridView1)
        Me.gbMain.Controls.Add(Me.chkLBFAFB)
        Me.gbMain.Controls.Add(Me.chkSupressMsg)
        Me.gbMain.Controls.Add(Me.chkEPFAFB)
        Me.gbMain.Controls.Add(Me.cmbAppPwrBattMsg)
        Me.gbMain.Controls.Add(Me.lblMsgDlyTX)
        Me.gbMain.Controls.Add(Me.lblsec)
        Me.gbMain.Controls.Add(Me.rtbMsgDlyTX)
        Me.gbMain.Controls.Add(Me.txtMsgDlyTX)
        Me.gbMain.Location = New System.Drawing.Point(3, 2102)
        Me.gbMain.Name = "gbMain"
        Me.gbMain.Size = New System.Drawing.Size(765, 434)
        Me.gbMain.TabIndex = 43
        Me.gbMain.TabStop = False
        Me.gbMain.Visible = False
        '
        'gbPowerStrobe
        '
        Me.gbPowerStrobe.Controls.Add(Me.rbPS250ms)
        Me.gbPowerStrobe.Controls.Add(Me.rbPS1s)
        Me.gbPowerStrobe.Location = New System.Drawing.Point(13, 292)
        Me.gbPowerStrobe.Name = "gbPowerStrobe"
        Me.gbPowerStrobe.Size = New System.Drawing.Size(204, 39)
        Me.gbPowerStrobe.TabIndex = 6
        Me.gbPowerStrobe.TabStop = False
        Me.gbPowerStrobe.Text = "Inputs Checked Every"
        '
        'rbPS250ms
        '
        Me.rbPS250ms.AutoSize = True
        Me.rbPS250ms.Location = New System.Drawing.Point(17, 16)
        Me.rbPS250ms.Name = "rbPS250ms"
        Me.rbPS250ms.Size = New System.Drawing.Size(58, 17)
        Me.rbPS250ms.TabIndex = 74
        Me.rbPS250ms.TabStop = True
        Me.rbPS250ms.Text = "250mS"
        Me.rbPS250ms.UseVisualStyleBackColor = True
        '
        'rbPS1s
        '
        Me.rbPS1s.AutoSize = True
        Me.rbPS1s.Location = New System.Drawing.Point(114, 16)
        Me.rbPS1s.Name = "rbPS1s"
        Me.rbPS1s.Size = New System.Drawing.Size(71, 17)
        Me.rbPS1s.TabIndex = 0
        Me.rbPS1s.TabStop = True
        Me.rbPS1s.Text = "1 Second"
        Me.rbPS1s.UseVisualStyleBackColor = True
        '
        'chkEnLocMsg
        '
        Me.chkEnLocMsg.Location = New System.Drawing.Point(19, 270)
        Me.chkEnLocMsg.Name = "chkEnLocMsg"
        Me.chkEnLocMsg.Size = New System.Drawing.Size(136, 17)
        Me.chkEnLocMsg.TabIndex = 5
        Me.chkEnLocMsg.Text = "Play Location Message"
        Me.chkEnLocMsg.UseVisualStyleBackColor = True
        '
        'lblMsgDlyTX
        '
        Me.lblMsgDlyTX.Location = New System.Drawing.Point(17, 340)
        Me.lblMsgDlyTX.Name = "lblMsgDlyTX"
        Me.lblMsgDlyTX.Size = New System.Drawing.Size(112, 13)
        Me.lblMsgDlyTX.TabIndex = 53
        Me.lblMsgDlyTX.Text = "Message Delay on TX"
        '
        'lblsec
        '
        Me.lblsec.AutoSize = True
        Me.lblsec.Location = New System.Drawing.Point(187, 340)
        Me.lblsec.Name = "lblsec"
        Me.lblsec.Size = New System.Drawing.Size(27, 13)
        Me.lblsec.TabIndex = 54
        Me.lblsec.Text = "sec."
        '
        'rtbMsgDlyTX
        '
        Me.rtbMsgDlyTX.Location = New System.Drawing.Point(134, 337)
        Me.rtbMsgDlyTX.Multiline = False
        Me.rtbMsgDlyTX.Name = "rtbMsgDlyTX"
        Me.rtbMsgDlyTX.ScrollBars = System.Windows.Forms.RichTextBoxScrollBars.None
        Me.rtbMsgDlyTX.Size = New System.Drawing.Size(51, 20)
        Me.rtbMsgDlyTX.TabIndex = 7
        Me.rtbMsgDlyTX.Tag = "V|.25|5|"
        Me.rtbMsgDlyTX.Text = ""
        '
        'chkPressNHoldRes
        '
        Me.chkPressNHoldRes.Location = New System.Drawing.Point(7, 13)
        Me.chkPressNHoldRes.Name = "chkPressNHoldRes"
        Me.chkPressNHoldRes.Size = New System.Drawing.Size(131, 19)
        Me.chkPressNHoldRes.TabIndex = 71
        Me.chkPressNHoldRes.Text = "Press and Hold Reset"
        Me.chkPressNHoldRes.UseVisualStyleBackColor = True
        '
        'gbInput1
        '
        Me.gbInput1.Controls.Add(Me.gbVoiceMessages)
        Me.gbInput1.Controls.Add(Me.gbFreq)
        Me.gbInput1.Controls.Add(Me.GroupBox9)
        Me.gbInput1.Controls.Add(Me.gbLatching1)
        Me.gbInput1.Controls.Add(Me.lblInputNum)
        Me.gbInput1.Controls.Add(Me.gbAnalogSet1)
        Me.gbInput1.Controls.Add(Me.gbANI1)
        Me.gbInput1.Controls.Add(Me.gbInput1Type)
        Me.gbInput1.Controls.Add(Me.lblMHz)
        Me.gbInput1.Controls.Add(Me.gbInOP1)
        Me.gbInput1.Location = New System.Drawing.Point(3, 437)
        Me.gbInput1.Name = "gbInput1"
        Me.gbInput1.Size = New System.Drawing.Size(765, 406)
        Me.gbInput1.TabIndex = 0
        Me.gbInput1.TabStop = False
        Me.gbInput1.Visible = False
        '
        'gbVoiceMessages
        '
        Me.gbVoiceMessages.Controls.Add(Me.pnlVoiceMsgOpen)
        Me.gbVoiceMessages.Controls.Add(Me.pnlVoiceMsgClose)
        Me.gbVoiceMessages.Controls.Add(Me.Label20)
        Me.gbVoiceMessages.Controls.Add(Me.Label23)
        Me.gbVoiceMessages.Location = New System.Drawing.Point(232, 287)
        Me.gbVoiceMessages.Name = "gbVoiceMessages"
        Me.gbVoiceMessages.Size = New System.Drawing.Size(526, 107)
        Me.gbVoiceMessages.TabIndex = 7
        Me.gbVoiceMessages.TabStop = False
        Me.gbVoiceMessages.Text = "Voice Messages"
        '
        'pnlVoiceMsgOpen
        '
        Me.pnlVoiceMsgOpen.Controls.Add(Me.lblVMReset)
        Me.pnlVoiceMsgOpen.Controls.Add(Me.cmdPlayOpen1)
        Me.pnlVoiceMsgOpen.Controls.Add(Me.cmdRecordOpen1)
        Me.pnlVoiceMsgOpen.Controls.Add(Me.lblVMOpen)
        Me.pnlVoiceMsgOpen.Controls.Add(Me.rtbOpen_Time1)
        Me.pnlVoiceMsgOpen.Controls.Add(Me.rtbMsgInp_1_Op_Rec)
        Me.pnlVoiceMsgOpen.Controls.Add(Me.lblVMKeyfobOp)
        Me.pnlVoiceMsgOpen.Location = New System.Drawing.Point(212, 6)
        Me.pnlVoiceMsgOpen.Name = "pnlVoiceMsgOpen"
        Me.pnlVoiceMsgOpen.Size = New System.Drawing.Size(129, 97)
        Me.pnlVoiceMsgOpen.TabIndex = 0
        '
        'lblVMReset
        '
        Me.lblVMReset.AutoSize = True
        Me.lblVMReset.Location = New System.Drawing.Point(28, 3)
        Me.lblVMReset.Name = "lblVMReset"
        Me.lblVMReset.Size = New System.Drawing.Size(81, 13)
        Me.lblVMReset.TabIndex = 85
        Me.lblVMReset.Text = "Reset Message"
        '
        'cmdPlayOpen1
        '
        Me.cmdPlayOpen1.Anchor = System.Windows.Forms.AnchorStyles.None
        Me.cmdPlayOpen1.Location = New System.Drawing.Point(36, 56)
        Me.cmdPlayOpen1.Name = "cmdPlayOpen1"
        Me.cmdPlayOpen1.Size = New System.Drawing.Size(67, 20)
        Me.cmdPlayOpen1.TabIndex = 0
        Me.cmdPlayOpen1.Text = "Play"
        '
        'cmdRecordOpen1
        '
        Me.cmdRecordOpen1.Anchor = System.Windows.Forms.AnchorStyles.None
        Me.cmdRecordOpen1.Location = New System.Drawing.Point(36, 77)
        Me.cmdRecordOpen1.Name = "cmdRecordOpen1"
        Me.cmdRecordOpen1.Size = New System.Drawing.Size(67, 20)
        Me.cmdRecordOpen1.TabIndex = 1
        Me.cmdRecordOpen1.Text = "Record"
        '
        'lblVMOpen
        '
        Me.lblVMOpen.AutoSize = True
        Me.lblVMOpen.Location = New System.Drawing.Point(50, 3)
        Me.lblVMOpen.Name = "lblVMOpen"
        Me.lblVMOpen.Size = New System.Drawing.Size(37, 13)
        Me.lblVMOpen.TabIndex = 78
        Me.lblVMOpen.Text = "OPEN"
        '
        'rtbOpen_Time1
        '
        Me.rtbOpen_Time1.BackColor = System.Drawing.SystemColors.Window
        Me.rtbOpen_Time1.Location = New System.Drawing.Point(17, 36)
        Me.rtbOpen_Time1.Multiline = False
        Me.rtbOpen_Time1.Name = "rtbOpen_Time1"
        Me.rtbOpen_Time1.ReadOnly = True
        Me.rtbOpen_Time1.Size = New System.Drawing.Size(105, 18)
        Me.rtbOpen_Time1.TabIndex = 82
        Me.rtbOpen_Time1.TabStop = False
        Me.rtbOpen_Time1.Text = ""
        '
        'rtbMsgInp_1_Op_Rec
        '
        Me.rtbMsgInp_1_Op_Rec.BackColor = System.Drawing.SystemColors.Window
        Me.rtbMsgInp_1_Op_Rec.Location = New System.Drawing.Point(17, 17)
        Me.rtbMsgInp_1_Op_Rec.Multiline = False
        Me.rtbMsgInp_1_Op_Rec.Name = "rtbMsgInp_1_Op_Rec"
        Me.rtbMsgInp_1_Op_Rec.ReadOnly = True
        Me.rtbMsgInp_1_Op_Rec.Size = New System.Drawing.Size(105, 18)
        Me.rtbMsgInp_1_Op_Rec.TabIndex = 80
        Me.rtbMsgInp_1_Op_Rec.TabStop = False
        Me.rtbMsgInp_1_Op_Rec.Text = ""
        '
        'lblVMKeyfobOp
        '
        Me.lblVMKeyfobOp.AutoSize = True
        Me.lblVMKeyfobOp.Location = New System.Drawing.Point(25, 3)
        Me.lblVMKeyfobOp.Name = "lblVMKeyfobOp"
        Me.lblVMKeyfobOp.Size = New System.Drawing.Size(84, 13)
        Me.lblVMKeyfobOp.TabIndex = 86
        Me.lblVMKeyfobOp.Text = "RENVERA-KEYFOB-?"
        '
        'pnlVoiceMsgClose
        '
        Me.pnlVoiceMsgClose.Controls.Add(Me.lblVMAssist)
        Me.pnlVoiceMsgClose.Controls.Add(Me.cmdPlayClosed1)
        Me.pnlVoiceMsgClose.Controls.Add(Me.rtbClosed_Time1)
        Me.pnlVoiceMsgClose.Controls.Add(Me.cmdRecordClosed1)
        Me.pnlVoiceMsgClose.Controls.Add(Me.rtbMsgInp_1_Cl_Rec)
        Me.pnlVoiceMsgClose.Controls.Add(Me.lblVMClosed)
        Me.pnlVoiceMsgClose.Controls.Add(Me.lblVMKeyfobCl)
        Me.pnlVoiceMsgClose.Location = New System.Drawing.Point(366, 6)
        Me.pnlVoiceMsgClose.Name = "pnlVoiceMsgClose"
        Me.pnlVoiceMsgClose.Size = New System.Drawing.Size(129, 97)
        Me.pnlVoiceMsgClose.TabIndex = 1
        '
        'lblVMAssist
        '
        Me.lblVMAssist.AutoSize = True
        Me.lblVMAssist.Location = New System.Drawing.Point(26, 3)
        Me.lblVMAssist.Name = "lblVMAssist"
        Me.lblVMAssist.Size = New System.Drawing.Size(80, 13)
        Me.lblVMAssist.TabIndex = 84
        Me.lblVMAssist.Text = "Assist Message"
        '
        'cmdPlayClosed1
        '
        Me.cmdPlayClosed1.Anchor = System.Windows.Forms.AnchorStyles.None
        Me.cmdPlayClosed1.Location = New System.Drawing.Point(33, 56)
        Me.cmdPlayClosed1.Name = "cmdPlayClosed1"
        Me.cmdPlayClosed1.Size = New System.Drawing.Size(67, 20)
        Me.cmdPlayClosed1.TabIndex = 0
        Me.cmdPlayClosed1.Text = "Play"
        '
        'rtbClosed_Time1
        '
        Me.rtbClosed_Time1.BackColor = System.Drawing.SystemColors.Window
        Me.rtbClosed_Time1.Location = New System.Drawing.Point(14, 36)
        Me.rtbClosed_Time1.Multiline = False
        Me.rtbClosed_Time1.Name = "rtbClosed_Time1"
        Me.rtbClosed_Time1.ReadOnly = True
        Me.rtbClosed_Time1.Size = New System.Drawing.Size(105, 18)
        Me.rtbClosed_Time1.TabIndex = 83
        Me.rtbClosed_Time1.TabStop = False
        Me.rtbClosed_Time1.Text = ""
        '
        'cmdRecordClosed1
        '
        Me.cmdRecordClosed1.Anchor = System.Windows.Forms.AnchorStyles.None
        Me.cmdRecordClosed1.Location = New System.Drawing.Point(33, 78)
        Me.cmdRecordClosed1.Name = "cmdRecordClosed1"
        Me.cmdRecordClosed1.Size = New System.Drawing.Size(67, 20)
        Me.cmdRecordClosed1.TabIndex = 1
        Me.cmdRecordClosed1.Text = "Record"
        '
        'rtbMsgInp_1_Cl_Rec
        '
        Me.rtbMsgInp_1_Cl_Rec.BackColor = System.Drawing.SystemColors.Window
        Me.rtbMsgInp_1_Cl_Rec.Location = New System.Drawing.Point(14, 17)
        Me.rtbMsgInp_1_Cl_Rec.Multiline = False
        Me.rtbMsgInp_1_Cl_Rec.Name = "rtbMsgInp_1_Cl_Rec"
        Me.rtbMsgInp_1_Cl_Rec.ReadOnly = True
        Me.rtbMsgInp_1_Cl_Rec.Size = New System.Drawing.Size(105, 18)
        Me.rtbMsgInp_1_Cl_Rec.TabIndex = 81
        Me.rtbMsgInp_1_Cl_Rec.TabStop = False
        Me.rtbMsgInp_1_Cl_Rec.Text = ""
        '
        'lblVMClosed
        '
        Me.lblVMClosed.AutoSize = True
        Me.lblVMClosed.Location = New System.Drawing.Point(41, 3)
        Me.lblVMClosed.Name = "lblVMClosed"
        Me.lblVMClosed.Size = New System.Drawing.Size(50, 13)
        Me.lblVMClosed.TabIndex = 79
        Me.lblVMClosed.Text = "CLOSED"
        '
        'lblVMKeyfobCl
        '
        Me.lblVMKeyfobCl.AutoSize = True
        Me.lblVMKeyfobCl.Location = New System.Drawing.Point(25, 3)
        Me.lblVMKeyfobCl.Name = "lblVMKeyfobCl"
        Me.lblVMKeyfobCl.Size = New System.Drawing.Size(84, 13)
        Me.lblVMKeyfobCl.TabIndex = 87
        Me.lblVMKeyfobCl.Text = "RENVERA-KEYFOB-?"
        '
        'Label20
        '
        Me.Label20.AutoSize = True
        Me.Label20.Location = New System.Drawing.Point(161, 25)
        Me.Label20.Name = "Label20"
        Me.Label20.Size = New System.Drawing.Size(54, 13)
        Me.Label20.TabIndex = 56
        Me.Label20.Text = "Recorded"
        '
        'Label23
        '
        Me.Label23.AutoSize = True
        Me.Label23.Location = New System.Drawing.Point(108, 44)
        Me.Label23.Name = "Label23"
        Me.Label23.Size = New System.Drawing.Size(106, 13)
        Me.Label23.TabIndex = 70
        Me.Label23.Text = "Maximum record time"
        '
        'gbFreq
        '
        Me.gbFreq.Controls.Add(Me.chkWidebandINPUT)
        Me.gbFreq.Controls.Add(Me.lblTblFreq)
        Me.gbFreq.Controls.Add(Me.lblTX_Freq)
        Me.gbFreq.Controls.Add(Me.lblQC)
        Me.gbFreq.Controls.Add(Me.cmbTxFrqTable1)
        Me.gbFreq.Controls.Add(Me.cmbTxScc1)
        Me.gbFreq.Controls.Add(Me.chkQCEncodePol1)
        Me.gbFreq.Controls.Add(Me.chkCompand1)
        Me.gbFreq.Controls.Add(Me.lblHz)
        Me.gbFreq.Controls.Add(Me.rtbTxFreq1)
        Me.gbFreq.Controls.Add(Me.gbAlertTone)
        Me.gbFreq.Location = New System.Drawing.Point(5, 29)
        Me.gbFreq.Name = "gbFreq"
        Me.gbFreq.Size = New System.Drawing.Size(221, 175)
        Me.gbFreq.TabIndex = 0
        Me.gbFreq.TabStop = False
        Me.gbFreq.Text = "Frequency"
        '
        'chkWidebandINPUT
        '
        Me.chkWidebandINPUT.AutoSize = True
        Me.chkWidebandINPUT.Location = New System.Drawing.Point(4, 154)
        Me.chkWidebandINPUT.Name = "chkWidebandINPUT"
        Me.chkWidebandINPUT.Size = New System.Drawing.Size(75, 17)
        Me.chkWidebandINPUT.TabIndex = 17
        Me.chkWidebandINPUT.Text = "Wideband"
        Me.chkWidebandINPUT.UseVisualStyleBackColor = True
        Me.chkWidebandINPUT.Visible = False
        '
        'rtbTxFreq1
        '
        Me.rtbTxFreq1.Location = New System.Drawing.Point(104, 55)
        Me.rtbTxFreq1.Multiline = False
        Me.rtbTxFreq1.Name = "rtbTxFreq1"
        Me.rtbTxFreq1.ScrollBars = System.Windows.Forms.RichTextBoxScrollBars.None
        Me.rtbTxFreq1.Size = New System.Drawing.Size(90, 20)
        Me.rtbTxFreq1.TabIndex = 1
        Me.rtbTxFreq1.Text = ""
        '
        'gbAlertTone
        '
        Me.gbAlertTone.Controls.Add(Me.pnlAlertTone)
        Me.gbAlertTone.Controls.Add(Me.chkTXAlertTone1)
        Me.gbAlertTone.Location = New System.Drawing.Point(0, 122)
        Me.gbAlertTone.Name = "gbAlertTone"
        Me.gbAlertTone.Size = New System.Drawing.Size(220, 28)
        Me.gbAlertTone.TabIndex = 23
        Me.gbAlertTone.TabStop = False
        '
        'pnlAlertTone
        '
        Me.pnlAlertTone.Controls.Add(Me.rbAlertToneLow)
        Me.pnlAlertTone.Controls.Add(Me.rbAlertToneHigh)
        Me.pnlAlertTone.Location = New System.Drawing.Point(99, 7)
        Me.pnlAlertTone.Name = "pnlAlertTone"
        Me.pnlAlertTone.Size = New System.Drawing.Size(119, 21)
        Me.pnlAlertTone.TabIndex = 89
        '
        'rbAlertToneLow
        '
        Me.rbAlertToneLow.AutoSize = True
        Me.rbAlertToneLow.Location = New System.Drawing.Point(69, 2)
        Me.rbAlertToneLow.Name = "rbAlertToneLow"
        Me.rbAlertToneLow.Size = New System.Drawing.Size(45, 17)
        Me.rbAlertToneLow.TabIndex = 24
        Me.rbAlertToneLow.TabStop = True
        Me.rbAlertToneLow.Text = "Low"
        Me.rbAlertToneLow.UseVisualStyleBackColor = True
        '
        'rbAlertToneHigh
        '
        Me.rbAlertToneHigh.AutoSize = True
        Me.rbAlertToneHigh.Location = New System.Drawing.Point(9, 2)
        Me.rbAlertToneHigh.Name = "rbAlertToneHigh"
        Me.rbAlertToneHigh.Size = New System.Drawing.Size(47, 17)
        Me.rbAlertToneHigh.TabIndex = 0
        Me.rbAlertToneHigh.TabStop = True
        Me.rbAlertToneHigh.Text = "High"
        Me.rbAlertToneHigh.UseVisualStyleBackColor = True
        '
        'GroupBox9
        '
        Me.GroupBox9.Controls.Add(Me.pnlMsgRepOpen)
        Me.GroupBox9.Controls.Add(Me.pnlMsgRepClose)
        Me.GroupBox9.Controls.Add(Me.lblTimeBetnTxs)
        Me.GroupBox9.Controls.Add(Me.lblRepMsgOnTx)
        Me.GroupBox9.Controls.Add(Me.lblNumMsgTxs)
        Me.GroupBox9.Location = New System.Drawing.Point(232, 189)
        Me.GroupBox9.Name = "GroupBox9"
        Me.GroupBox9.Size = New System.Drawing.Size(526, 95)
        Me.GroupBox9.TabIndex = 6
        Me.GroupBox9.TabStop = False
        Me.GroupBox9.Text = "Message Repeat"
        '
        'pnlMsgRepOpen
        '
        Me.pnlMsgRepOpen.Controls.Add(Me.cmbRepeatMsgOP1)
        Me.pnlMsgRepOpen.Controls.Add(Me.cmbRepeatPhraseOP1)
        Me.pnlMsgRepOpen.Controls.Add(Me.cmbTimeBetweenMsgOP1)
        Me.pnlMsgRepOpen.Controls.Add(Me.lblMsgRepReset)
        Me.pnlMsgRepOpen.Controls.Add(Me.lblMsgRepKeyfobOp)
        Me.pnlMsgRepOpen.Controls.Add(Me.lblMsgRepOp)
        Me.pnlMsgRepOpen.Location = New System.Drawing.Point(212, 6)
        Me.pnlMsgRepOpen.Name = "pnlMsgRepOpen"
        Me.pnlMsgRepOpen.Size = New System.Drawing.Size(129, 86)
        Me.pnlMsgRepOpen.TabIndex = 25
        '
        'cmbRepeatMsgOP1
        '
        Me.cmbRepeatMsgOP1.FormattingEnabled = True
        Me.cmbRepeatMsgOP1.Items.AddRange(New Object() {"1", "2", "3", "4", "5", "6", "7", "8", "9", "10", "11", "12", "13", "14", "15", "Forever"})
        Me.cmbRepeatMsgOP1.Location = New System.Drawing.Point(17, 15)
        Me.cmbRepeatMsgOP1.Name = "cmbRepeatMsgOP1"
        Me.cmbRepeatMsgOP1.Size = New System.Drawing.Size(105, 21)
        Me.cmbRepeatMsgOP1.TabIndex = 0
        '
        'cmbRepeatPhraseOP1
        '
        Me.cmbRepeatPhraseOP1.FormattingEnabled = True
        Me.cmbRepeatPhraseOP1.Items.AddRange(New Object() {"1", "2", "3", "4", "5", "6", "7", "8", "9"})
        Me.cmbRepeatPhraseOP1.Location = New System.Drawing.Point(17, 63)
        Me.cmbRepeatPhraseOP1.Name = "cmbRepeatPhraseOP1"
        Me.cmbRepeatPhraseOP1.Size = New System.Drawing.Size(105, 21)
        Me.cmbRepeatPhraseOP1.TabIndex = 2
        '
        'cmbTimeBetweenMsgOP1
        '
        Me.cmbTimeBetweenMsgOP1.FormattingEnabled = True
        Me.cmbTimeBetweenMsgOP1.Items.AddRange(New Object() {"No message", "on changes only", "30 seconds", "1 minute", "2 minutes", "5 minutes", "10 minutes", "30 minutes", "1 hour", "2 hour"})
        Me.cmbTimeBetweenMsgOP1.Location = New System.Drawing.Point(17, 39)
        Me.cmbTimeBetweenMsgOP1.Name = "cmbTimeBetweenMsgOP1"
        Me.cmbTimeBetweenMsgOP1.Size = New System.Drawing.Size(105, 21)
        Me.cmbTimeBetweenMsgOP1.TabIndex = 1
        '
        'lblMsgRepReset
        '
        Me.lblMsgRepReset.AutoSize = True
        Me.lblMsgRepReset.Location = New System.Drawing.Point(28, 1)
        Me.lblMsgRepReset.Name = "lblMsgRepReset"
        Me.lblMsgRepReset.Size = New System.Drawing.Size(81, 13)
        Me.lblMsgRepReset.TabIndex = 22
        Me.lblMsgRepReset.Text = "Reset Message"
        '
        'lblMsgRepKeyfobOp
        '
        Me.lblMsgRepKeyfobOp.AutoSize = True
        Me.lblMsgRepKeyfobOp.Location = New System.Drawing.Point(25, 1)
        Me.lblMsgRepKeyfobOp.Name = "lblMsgRepKeyfobOp"
        Me.lblMsgRepKeyfobOp.Size = New System.Drawing.Size(84, 13)
        Me.lblMsgRepKeyfobOp.TabIndex = 23
        Me.lblMsgRepKeyfobOp.Text = "RENVERA-KEYFOB-?"
        '
        'lblMsgRepOp
        '
        Me.lblMsgRepOp.AutoSize = True
        Me.lblMsgRepOp.Location = New System.Drawing.Point(47, 1)
        Me.lblMsgRepOp.Name = "lblMsgRepOp"
        Me.lblMsgRepOp.Size = New System.Drawing.Size(37, 13)
        Me.lblMsgRepOp.TabIndex = 7
        Me.lblMsgRepOp.Text = "OPEN"
        '
        'pnlMsgRepClose
        '
        Me.pnlMsgRepClose.Controls.Add(Me.lblMsgRepAssist)
        Me.pnlMsgRepClose.Controls.Add(Me.lblMsgRepCl1)
        Me.pnlMsgRepClose.Controls.Add(Me.cmbRepeatPhraseCL1)
        Me.pnlMsgRepClose.Controls.Add(Me.cmbRepeatMsgCL1)
        Me.pnlMsgRepClose.Controls.Add(Me.cmbTimeBetweenMsgCL1)
        Me.pnlMsgRepClose.Controls.Add(Me.lblMsgRepKeyfobCl)
        Me.pnlMsgRepClose.Location = New System.Drawing.Point(366, 6)
        Me.pnlMsgRepClose.Name = "pnlMsgRepClose"
        Me.pnlMsgRepClose.Size = New System.Drawing.Size(129, 86)
        Me.pnlMsgRepClose.TabIndex = 26
        '
        'lblMsgRepAssist
        '
        Me.lblMsgRepAssist.AutoSize = True
        Me.lblMsgRepAssist.Location = New System.Drawing.Point(26, 1)
        Me.lblMsgRepAssist.Name = "lblMsgRepAssist"
        Me.lblMsgRepAssist.Size = New System.Drawing.Size(80, 13)
        Me.lblMsgRepAssist.TabIndex = 21
        Me.lblMsgRepAssist.Text = "Assist Message"
        '
        'lblMsgRepCl1
        '
        Me.lblMsgRepCl1.AutoSize = True
        Me.lblMsgRepCl1.Location = New System.Drawing.Point(42, 1)
        Me.lblMsgRepCl1.Name = "lblMsgRepCl1"
        Me.lblMsgRepCl1.Size = New System.Drawing.Size(50, 13)
        Me.lblMsgRepCl1.TabIndex = 8
        Me.lblMsgRepCl1.Text = "CLOSED"
        '
        'cmbRepeatPhraseCL1
        '
        Me.cmbRepeatPhraseCL1.FormattingEnabled = True
        Me.cmbRepeatPhraseCL1.Items.AddRange(New Object() {"1", "2", "3", "4", "5", "6", "7", "8", "9"})
        Me.cmbRepeatPhraseCL1.Location = New System.Drawing.Point(14, 63)
        Me.cmbRepeatPhraseCL1.Name = "cmbRepeatPhraseCL1"
        Me.cmbRepeatPhraseCL1.Size = New System.Drawing.Size(105, 21)
        Me.cmbRepeatPhraseCL1.TabIndex = 2
        '
        'cmbRepeatMsgCL1
        '
        Me.cmbRepeatMsgCL1.FormattingEnabled = True
        Me.cmbRepeatMsgCL1.Items.AddRange(New Object() {"1", "2", "3", "4", "5", "6", "7", "8", "9", "10", "11", "12", "13", "14", "15", "Forever"})
        Me.cmbRepeatMsgCL1.Location = New System.Drawing.Point(14, 15)
        Me.cmbRepeatMsgCL1.Name = "cmbRepeatMsgCL1"
        Me.cmbRepeatMsgCL1.Size = New System.Drawing.Size(105, 21)
        Me.cmbRepeatMsgCL1.TabIndex = 0
        '
        'cmbTimeBetweenMsgCL1
        '
        Me.cmbTimeBetweenMsgCL1.FormattingEnabled = True
        Me.cmbTimeBetweenMsgCL1.Items.AddRange(New Object() {"No message", "on changes only", "30 seconds", "1 minute", "2 minutes", "5 minutes", "10 minutes", "30 minutes", "1 hour", "2 hour"})
        Me.cmbTimeBetweenMsgCL1.Location = New System.Drawing.Point(14, 39)
        Me.cmbTimeBetweenMsgCL1.Name = "cmbTimeBetweenMsgCL1"
        Me.cmbTimeBetweenMsgCL1.Size = New System.Drawing.Size(105, 21)
        Me.cmbTimeBetweenMsgCL1.TabIndex = 1
        '
        'lblMsgRepKeyfobCl
        '
        Me.lblMsgRepKeyfobCl.AutoSize = True
        Me.lblMsgRepKeyfobCl.Location = New System.Drawing.Point(25, 1)
        Me.lblMsgRepKeyfobCl.Name = "lblMsgRepKeyfobCl"
        Me.lblMsgRepKeyfobCl.Size = New System.Drawing.Size(84, 13)
        Me.lblMsgRepKeyfobCl.TabIndex = 24
        Me.lblMsgRepKeyfobCl.Text = "RENVERA-KEYFOB-?"
        '
        'lblTimeBetnTxs
        '
        Me.lblTimeBetnTxs.AutoSize = True
        Me.lblTimeBetnTxs.Location = New System.Drawing.Point(77, 49)
        Me.lblTimeBetnTxs.Name = "lblTimeBetnTxs"
        Me.lblTimeBetnTxs.Size = New System.Drawing.Size(139, 13)
        Me.lblTimeBetnTxs.TabIndex = 20
        Me.lblTimeBetnTxs.Text = "Time between transmissions"
        '
        'lblRepMsgOnTx
        '
        Me.lblRepMsgOnTx.AutoSize = True
        Me.lblRepMsgOnTx.Location = New System.Drawing.Point(38, 72)
        Me.lblRepMsgOnTx.Name = "lblRepMsgOnTx"
        Me.lblRepMsgOnTx.Size = New System.Drawing.Size(175, 13)
        Me.lblRepMsgOnTx.TabIndex = 19
        Me.lblRepMsgOnTx.Text = "Play Message on each transmission"
        '
        'lblNumMsgTxs
        '
        Me.lblNumMsgTxs.AutoSize = True
        Me.lblNumMsgTxs.Location = New System.Drawing.Point(49, 24)
        Me.lblNumMsgTxs.Name = "lblNumMsgTxs"
        Me.lblNumMsgTxs.Size = New System.Drawing.Size(166, 13)
        Me.lblNumMsgTxs.TabIndex = 6
        Me.lblNumMsgTxs.Text = "Number of message transmissions"
        '
        'gbLatching1
        '
        Me.gbLatching1.Controls.Add(Me.chkLatchClosed1)
        Me.gbLatching1.Controls.Add(Me.chkPressNHoldRes)
        Me.gbLatching1.Controls.Add(Me.rbLatchClosed1)
        Me.gbLatching1.Controls.Add(Me.rbLatchNone1)
        Me.gbLatching1.Controls.Add(Me.chkLatchOpen1)
        Me.gbLatching1.Controls.Add(Me.rbLatchOpen1)
        Me.gbLatching1.Location = New System.Drawing.Point(232, 29)
        Me.gbLatching1.Margin = New System.Windows.Forms.Padding(3, 0, 3, 3)
        Me.gbLatching1.Name = "gbLatching1"
        Me.gbLatching1.Size = New System.Drawing.Size(526, 38)
        Me.gbLatching1.TabIndex = 3
        Me.gbLatching1.TabStop = False
        Me.gbLatching1.Text = "Latching"
        '
        'chkLatchClosed1
        '
        Me.chkLatchClosed1.AutoSize = True
        Me.chkLatchClosed1.Location = New System.Drawing.Point(380, 14)
        Me.chkLatchClosed1.Name = "chkLatchClosed1"
        Me.chkLatchClosed1.Size = New System.Drawing.Size(88, 17)
        Me.chkLatchClosed1.TabIndex = 73
        Me.chkLatchClosed1.Text = "Latch Closed"
        Me.chkLatchClosed1.UseVisualStyleBackColor = True
        '
        'rbLatchClosed1
        '
        Me.rbLatchClosed1.AutoSize = True
        Me.rbLatchClosed1.Location = New System.Drawing.Point(380, 14)
        Me.rbLatchClosed1.Name = "rbLatchClosed1"
        Me.rbLatchClosed1.Size = New System.Drawing.Size(87, 17)
        Me.rbLatchClosed1.TabIndex = 2
        Me.rbLatchClosed1.TabStop = True
        Me.rbLatchClosed1.Text = "Latch Closed"
        Me.rbLatchClosed1.UseVisualStyleBackColor = True
        '
        'rbLatchNone1
        '
        Me.rbLatchNone1.AutoSize = True
        Me.rbLatchNone1.Location = New System.Drawing.Point(150, 14)
        Me.rbLatchNone1.Name = "rbLatchNone1"
        Me.rbLatchNone1.Size = New System.Drawing.Size(51, 17)
        Me.rbLatchNone1.TabIndex = 0
        Me.rbLatchNone1.TabStop = True
        Me.rbLatchNone1.Text = "None"
        Me.rbLatchNone1.UseVisualStyleBackColor = True
        '
        'chkLatchOpen1
        '
        Me.chkLatchOpen1.AutoSize = True
        Me.chkLatchOpen1.Location = New System.Drawing.Point(229, 14)
        Me.chkLatchOpen1.Name = "chkLatchOpen1"
        Me.chkLatchOpen1.Size = New System.Drawing.Size(82, 17)
        Me.chkLatchOpen1.TabIndex = 72
        Me.chkLatchOpen1.Text = "Latch Open"
        Me.chkLatchOpen1.UseVisualStyleBackColor = True
        '
        'rbLatchOpen1
        '
        Me.rbLatchOpen1.AutoSize = True
    End Sub

End Class
