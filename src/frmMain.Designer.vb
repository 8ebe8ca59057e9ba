Partial Class frmMain
    Inherits System.Windows.Forms.Form

    'NOTE: The following procedure is required by the Windows Form Designer
    'It can be modified using the Windows Form Designer.  
    'Do not modify it using the code editor.
    <System.Diagnostics.DebuggerStepThrough()> _
    Private Sub InitializeComponent()
        Me.components = New System.ComponentModel.Container
        Me.Timer1 = New System.Windows.Forms.Timer(Me.components)
        Me.ToolTip1 = New System.Windows.Forms.ToolTip(Me.components)
        Me.txtMsgDlyTX = New System.Windows.Forms.TextBox
        Me.MenuStrip1 = New System.Windows.Forms.MenuStrip
        Me.FileToolStripMenuItem = New System.Windows.Forms.ToolStripMenuItem
        Me.OpenFileToolStripMenuItem = New System.Windows.Forms.ToolStripMenuItem
        Me.SaveFileToolStripMenuItem = New System.Windows.Forms.ToolStripMenuItem
        Me.ToolStripMenuItem1 = New System.Windows.Forms.ToolStripSeparator
        Me.mfilePrintPreview = New System.Windows.Forms.ToolStripMenuItem
        Me.PrintToolStripMenuItem = New System.Windows.Forms.ToolStripMenuItem
        Me.ToolStripMenuItem2 = New System.Windows.Forms.ToolStripSeparator
        Me.QuitToolStripMenuItem = New System.Windows.Forms.ToolStripMenuItem
        Me.RadioToolStripMenuItem = New System.Windows.Forms.ToolStripMenuItem
        Me.ReadRadioToolStripMenuItem = New System.Windows.Forms.ToolStripMenuItem
        Me.ProgramRadioToolStripMenuItem = New System.Windows.Forms.ToolStripMenuItem
        Me.ToolStripMenuItem3 = New System.Windows.Forms.ToolStripSeparator
        Me.TerminalModeToolStripMenuItem = New System.Windows.Forms.ToolStripMenuItem
        Me.UpgradeFirmwareToolStripMenuItem = New System.Windows.Forms.ToolStripMenuItem
        Me.DebugToolStripMenuItem = New System.Windows.Forms.ToolStripMenuItem
        Me.EditToolStripMenuItem = New System.Windows.Forms.ToolStripMenuItem
        Me.RadioPersonalityToolStripMenuItem = New System.Windows.Forms.ToolStripMenuItem
        Me.ProgramIDToolStripMenuItem = New System.Windows.Forms.ToolStripMenuItem
        Me.SelcallMenuItem = New System.Windows.Forms.ToolStripMenuItem
        Me.ToolStripMenuItem5 = New System.Windows.Forms.ToolStripSeparator
        Me.RQAToolStripMenuItem = New System.Windows.Forms.ToolStripMenuItem
        Me.Input1ToolStripMenuItem = New System.Windows.Forms.ToolStripMenuItem
        Me.Input2ToolStripMenuItem = New System.Windows.Forms.ToolStripMenuItem
        Me.Input3ToolStripMenuItem = New System.Windows.Forms.ToolStripMenuItem
        Me.Input4ToolStripMenuItem = New System.Windows.Forms.ToolStripMenuItem
        Me.MessagesToolStripMenuItem = New System.Windows.Forms.ToolStripMenuItem
        Me.ToolStripMenuItem4 = New System.Windows.Forms.ToolStripSeparator
        Me.PTuneRadioToolStripMenuItem = New System.Windows.Forms.ToolStripMenuItem
        Me.HelpToolStripMenuItem = New System.Windows.Forms.ToolStripMenuItem
        Me.ViewHelpToolStripMenuItem = New System.Windows.Forms.ToolStripMenuItem
        Me.tsmRQTUserManual = New System.Windows.Forms.ToolStripMenuItem
        Me.tsmRQAUserManual = New System.Windows.Forms.ToolStripMenuItem
        Me.ToolStripSeparator1 = New System.Windows.Forms.ToolStripSeparator
        Me.ViewAboutToolStripMenuItem = New System.Windows.Forms.ToolStripMenuItem
        Me.gbMsgCfg = New System.Windows.Forms.GroupBox
        Me.lblNumInp = New System.Windows.Forms.Label
        Me.cmbNumInp = New System.Windows.Forms.ComboBox
        Me.pnlMsgGroups = New System.Windows.Forms.Panel
        Me.rbGroupA = New System.Windows.Forms.RadioButton
        Me.lblsec2 = New System.Windows.Forms.Label
        Me.rbGroupB = New System.Windows.Forms.RadioButton
        Me.lblMsgLength = New System.Windows.Forms.Label
        Me.rbGroupAB = New System.Windows.Forms.RadioButton
        Me.rtbGrpMsgLen = New System.Windows.Forms.RichTextBox
        Me.gbPlaySingMsg = New System.Windows.Forms.GroupBox
        Me.chkSing_Both_4 = New System.Windows.Forms.CheckBox
        Me.chkSing_Both_3 = New System.Windows.Forms.CheckBox
        Me.chkSing_Both_2 = New System.Windows.Forms.CheckBox
        Me.chkSing_Both_1 = New System.Windows.Forms.CheckBox
        Me.chkLBFAFB = New System.Windows.Forms.CheckBox
        Me.chkEPFAFB = New System.Windows.Forms.CheckBox
        Me.cmbAppPwrBattMsg = New System.Windows.Forms.CheckBox
        Me.chkSupressMsg = New System.Windows.Forms.CheckBox
        Me.rtbCustID = New System.Windows.Forms.RichTextBox
        Me.gbInput1Type = New System.Windows.Forms.GroupBox
        Me.rbPS = New System.Windows.Forms.RadioButton
        Me.rbTermAlm1 = New System.Windows.Forms.RadioButton
        Me.rbAnalog1 = New System.Windows.Forms.RadioButton
        Me.rbContactClo1 = New System.Windows.Forms.RadioButton
        Me.rbKeyfob1 = New System.Windows.Forms.RadioButton
        Me.Label117 = New System.Windows.Forms.Label
        Me.Label9 = New System.Windows.Forms.Label
        Me.Label8 = New System.Windows.Forms.Label
        Me.cmbTxScc1 = New System.Windows.Forms.ComboBox
        Me.cmbTxFrqTable1 = New System.Windows.Forms.ComboBox
        Me.chkTXAlertTone1 = New System.Windows.Forms.CheckBox
        Me.chkQCEncodePol1 = New System.Windows.Forms.CheckBox
        Me.chkCompand1 = New System.Windows.Forms.CheckBox
        Me.lblHz = New System.Windows.Forms.Label
        Me.lblMHz = New System.Windows.Forms.Label
        Me.lblQC = New System.Windows.Forms.Label
        Me.lblTX_Freq = New System.Windows.Forms.Label
        Me.lblTblFreq = New System.Windows.Forms.Label
        Me.Label1 = New System.Windows.Forms.Label
        Me.gbterminal = New System.Windows.Forms.GroupBox
        Me.rtbTerminal = New System.Windows.Forms.RichTextBox
        Me.GroupBox1 = New System.Windows.Forms.GroupBox
        Me.rbTermCmd = New System.Windows.Forms.RadioButton
        Me.chkFeedThrough2 = New System.Windows.Forms.CheckBox
        Me.rbReadPot = New System.Windows.Forms.RadioButton
        Me.chkPTT2 = New System.Windows.Forms.CheckBox
        Me.rbSetChan = New System.Windows.Forms.RadioButton
        Me.rtbModel = New System.Windows.Forms.RichTextBox
        Me.rtbFirmVer = New System.Windows.Forms.RichTextBox
        Me.rbWriteEE = New System.Windows.Forms.RadioButton
        Me.rbReadEE = New System.Windows.Forms.RadioButton
        Me.rbFirmVer = New System.Windows.Forms.RadioButton
        Me.rbModel = New System.Windows.Forms.RadioButton
        Me.rbDumpEE = New System.Windows.Forms.RadioButton
        Me.rb00 = New System.Windows.Forms.RadioButton
        Me.gbAlign = New System.Windows.Forms.GroupBox
        Me.gbScroll = New System.Windows.Forms.GroupBox
        Me.hsAlign = New System.Windows.Forms.HScrollBar
        Me.cmdTune = New System.Windows.Forms.Button
        Me.cmdSave = New System.Windows.Forms.Button
        Me.CmdCancel = New System.Windows.Forms.Button
        Me.cmdResetTune = New System.Windows.Forms.Button
        Me.Label121 = New System.Windows.Forms.Label
        Me.lbluomAlignFreq = New System.Windows.Forms.Label
        Me.gbAlignSelect = New System.Windows.Forms.GroupBox
        Me.cmdExit = New System.Windows.Forms.Button
        Me.cmdPower = New System.Windows.Forms.Button
        Me.cmdDTMF = New System.Windows.Forms.Button
        Me.cmdVoice = New System.Windows.Forms.Button
        Me.cmdBalance = New System.Windows.Forms.Button
        Me.cmdFrequency = New System.Windows.Forms.Button
        Me.cmdTone = New System.Windows.Forms.Button
        Me.chkFeedThrough = New System.Windows.Forms.CheckBox
        Me.txtPotDmp = New System.Windows.Forms.TextBox
        Me.txtAlignFreq = New System.Windows.Forms.TextBox
        Me.rbReadPot2 = New System.Windows.Forms.RadioButton
        Me.chkPTT = New System.Windows.Forms.CheckBox
        Me.rtb_AlignFreq = New System.Windows.Forms.RichTextBox
        Me.gbAlignDTMF = New System.Windows.Forms.GroupBox
        Me.rbAlign_W_DTMF = New System.Windows.Forms.RadioButton
        Me.rtbAlign_W_DTMF = New System.Windows.Forms.RichTextBox
        Me.rtbDtmfOff = New System.Windows.Forms.RichTextBox
        Me.rtbDtmfOn = New System.Windows.Forms.RichTextBox
        Me.rtbDtmfDel = New System.Windows.Forms.RichTextBox
        Me.rbDtmfOff = New System.Windows.Forms.RadioButton
        Me.rbDtmfOn = New System.Windows.Forms.RadioButton
        Me.rbDtmfDel = New System.Windows.Forms.RadioButton
        Me.txtDTMFHLP = New System.Windows.Forms.TextBox
        Me.Label112 = New System.Windows.Forms.Label
        Me.rbAlign_N_DTMF = New System.Windows.Forms.RadioButton
        Me.rtbAlign_N_DTMF = New System.Windows.Forms.RichTextBox
        Me.Label115 = New System.Windows.Forms.Label
        Me.Label116 = New System.Windows.Forms.Label
        Me.gbAlignBalance = New System.Windows.Forms.GroupBox
        Me.txtBalanceHLP = New System.Windows.Forms.TextBox
        Me.rbAlignBal = New System.Windows.Forms.RadioButton
        Me.rtbAlignBal = New System.Windows.Forms.RichTextBox
        Me.gbAlignFrequency = New System.Windows.Forms.GroupBox
        Me.txtFrequencyHLP = New System.Windows.Forms.TextBox
        Me.rbAlignFreq = New System.Windows.Forms.RadioButton
        Me.rtbAlignFreq = New System.Windows.Forms.RichTextBox
        Me.gbAlignPower = New System.Windows.Forms.GroupBox
        Me.txtPowerHLP = New System.Windows.Forms.TextBox
        Me.rtbAlignHiPwr = New System.Windows.Forms.RichTextBox
        Me.rbAlignHiPwr = New System.Windows.Forms.RadioButton
        Me.rbAlignLowPwr = New System.Windows.Forms.RadioButton
        Me.rtbAlignLowPwr = New System.Windows.Forms.RichTextBox
        Me.gbAlignVoice = New System.Windows.Forms.GroupBox
        Me.rbNVQCDEV = New System.Windows.Forms.RadioButton
        Me.rtbNVQCDEV = New System.Windows.Forms.RichTextBox
        Me.txtVoiceHLP = New System.Windows.Forms.TextBox
        Me.rbAdj_W_Voice_Dev = New System.Windows.Forms.RadioButton
        Me.rtbAdj_W_Voice_Dev = New System.Windows.Forms.RichTextBox
        Me.rbAdj_N_Voice_Dev = New System.Windows.Forms.RadioButton
        Me.rtbAdj_N_Voice_Dev = New System.Windows.Forms.RichTextBox
        Me.gbAligntone = New System.Windows.Forms.GroupBox
        Me.rbAlignWideQCDev = New System.Windows.Forms.RadioButton
        Me.rtbAlignSubAudWide = New System.Windows.Forms.RichTextBox
        Me.txtToneHLP = New System.Windows.Forms.TextBox
        Me.rbAlignNarQCDev = New System.Windows.Forms.RadioButton
        Me.rtbAlignSubAudNar = New System.Windows.Forms.RichTextBox
        Me.gbFlash = New System.Windows.Forms.GroupBox
        Me.WriteFlashBtn = New System.Windows.Forms.Button
        Me.ReadFlashBtn = New System.Windows.Forms.Button
        Me.SetAddrBtn = New System.Windows.Forms.Button
        Me.FlashDataRtb = New System.Windows.Forms.RichTextBox
        Me.AddressRtb = New System.Windows.Forms.RichTextBox
        Me.gbStatus = New System.Windows.Forms.GroupBox
        Me.lblProg = New System.Windows.Forms.Label
        Me.ProgressBar1 = New System.Windows.Forms.ProgressBar
        Me.DataGridView1 = New System.Windows.Forms.DataGridView
        Me.col_Input_1 = New System.Windows.Forms.DataGridViewTextBoxColumn
        Me.col_Input_2 = New System.Windows.Forms.DataGridViewTextBoxColumn
        Me.col_Input_3 = New System.Windows.Forms.DataGridViewTextBoxColumn
        Me.col_Input_4 = New System.Windows.Forms.DataGridViewTextBoxColumn
        Me.col_Pwr_Opt = New System.Windows.Forms.DataGridViewTextBoxColumn
        Me.gbMain = New System.Windows.Forms.GroupBox
        Me.gbPowerStrobe = New System.Windows.Forms.GroupBox
        Me.rbPS250ms = New System.Windows.Forms.RadioButton
        Me.rbPS1s = New System.Windows.Forms.RadioButton
        Me.chkEnLocMsg = New System.Windows.Forms.CheckBox
        Me.lblMsgDlyTX = New System.Windows.Forms.Label
        Me.lblsec = New System.Windows.Forms.Label
        Me.rtbMsgDlyTX = New System.Windows.Forms.RichTextBox
        Me.chkPressNHoldRes = New System.Windows.Forms.CheckBox
        Me.gbInput1 = New System.Windows.Forms.GroupBox
        Me.gbVoiceMessages = New System.Windows.Forms.GroupBox
        Me.pnlVoiceMsgOpen = New System.Windows.Forms.Panel
        Me.lblVMReset = New System.Windows.Forms.Label
        Me.cmdPlayOpen1 = New System.Windows.Forms.Button
        Me.cmdRecordOpen1 = New System.Windows.Forms.Button
        Me.lblVMOpen = New System.Windows.Forms.Label
        Me.rtbOpen_Time1 = New System.Windows.Forms.RichTextBox
        Me.rtbMsgInp_1_Op_Rec = New System.Windows.Forms.RichTextBox
        Me.lblVMKeyfobOp = New System.Windows.Forms.Label
        Me.pnlVoiceMsgClose = New System.Windows.Forms.Panel
        Me.lblVMAssist = New System.Windows.Forms.Label
        Me.cmdPlayClosed1 = New System.Windows.Forms.Button
        Me.rtbClosed_Time1 = New System.Windows.Forms.RichTextBox
        Me.cmdRecordClosed1 = New System.Windows.Forms.Button
        Me.rtbMsgInp_1_Cl_Rec = New System.Windows.Forms.RichTextBox
        Me.lblVMClosed = New System.Windows.Forms.Label
        Me.lblVMKeyfobCl = New System.Windows.Forms.Label
        Me.Label20 = New System.Windows.Forms.Label
        Me.Label23 = New System.Windows.Forms.Label
        Me.gbFreq = New System.Windows.Forms.GroupBox
        Me.chkWidebandINPUT = New System.Windows.Forms.CheckBox
        Me.rtbTxFreq1 = New System.Windows.Forms.RichTextBox
        Me.gbAlertTone = New System.Windows.Forms.GroupBox
        Me.pnlAlertTone = New System.Windows.Forms.Panel
        Me.rbAlertToneLow = New System.Windows.Forms.RadioButton
        Me.rbAlertToneHigh = New System.Windows.Forms.RadioButton
        Me.GroupBox9 = New System.Windows.Forms.GroupBox
        Me.pnlMsgRepOpen = New System.Windows.Forms.Panel
        Me.cmbRepeatMsgOP1 = New System.Windows.Forms.ComboBox
        Me.cmbRepeatPhraseOP1 = New System.Windows.Forms.ComboBox
        Me.cmbTimeBetweenMsgOP1 = New System.Windows.Forms.ComboBox
        Me.lblMsgRepReset = New System.Windows.Forms.Label
        Me.lblMsgRepKeyfobOp = New System.Windows.Forms.Label
        Me.lblMsgRepOp = New System.Windows.Forms.Label
        Me.pnlMsgRepClose = New System.Windows.Forms.Panel
        Me.lblMsgRepAssist = New System.Windows.Forms.Label
        Me.lblMsgRepCl1 = New System.Windows.Forms.Label
        Me.cmbRepeatPhraseCL1 = New System.Windows.Forms.ComboBox
        Me.cmbRepeatMsgCL1 = New System.Windows.Forms.ComboBox
        Me.cmbTimeBetweenMsgCL1 = New System.Windows.Forms.ComboBox
        Me.lblMsgRepKeyfobCl = New System.Windows.Forms.Label
        Me.lblTimeBetnTxs = New System.Windows.Forms.Label
        Me.lblRepMsgOnTx = New System.Windows.Forms.Label
        Me.lblNumMsgTxs = New System.Windows.Forms.Label
        Me.gbLatching1 = New System.Windows.Forms.GroupBox
        Me.chkLatchClosed1 = New System.Windows.Forms.CheckBox
        Me.rbLatchClosed1 = New System.Windows.Forms.RadioButton
        Me.rbLatchNone1 = New System.Windows.Forms.RadioButton
        Me.chkLatchOpen1 = New System.Windows.Forms.CheckBox
        Me.rbLatchOpen1 = New System.Windows.Forms.RadioButton
        Me.lblInputNum = New System.Windows.Forms.Label
        Me.gbAnalogSet1 = New System.Windows.Forms.GroupBox
        Me.rtbHyst1 = New System.Windows.Forms.RichTextBox
        Me.rtbLoAnaSetPt1 = New System.Windows.Forms.RichTextBox
        Me.Label113 = New System.Windows.Forms.Label
        Me.Label111 = New System.Windows.Forms.Label
        Me.Label7 = New System.Windows.Forms.Label
        Me.rtbHiAnaSetPt1 = New System.Windows.Forms.RichTextBox
        Me.gbANI1 = New System.Windows.Forms.GroupBox
        Me.pnlANIOpen = New System.Windows.Forms.Panel
        Me.lblANIKeyOp = New System.Windows.Forms.Label
        Me.lblANIReset = New System.Windows.Forms.Label
        Me.lblDTMF_1op = New System.Windows.Forms.Label
        Me.lblSelcall_1op = New System.Windows.Forms.Label
        Me.lblANIOpen = New System.Windows.Forms.Label
        Me.rtbDTMF_1op = New System.Windows.Forms.RichTextBox
        Me.rtbSelcall_1op = New System.Windows.Forms.RichTextBox
        Me.rbDTMF1 = New System.Windows.Forms.RadioButton
        Me.rbSelcall1 = New System.Windows.Forms.RadioButton
        Me.rbANINone1 = New System.Windows.Forms.RadioButton
        Me.pnlANIClosed = New System.Windows.Forms.Panel
        Me.lblDTMF_1cl = New System.Windows.Forms.Label
        Me.lblANIAssist = New System.Windows.Forms.Label
        Me.lblANIKeyCl = New System.Windows.Forms.Label
        Me.rtbDTMF_1cl = New System.Windows.Forms.RichTextBox
        Me.rtbSelcall_1cl = New System.Windows.Forms.RichTextBox
        Me.lblSelcall_1cl = New System.Windows.Forms.Label
        Me.lblANIClosed = New System.Windows.Forms.Label
        Me.gbInOP1 = New System.Windows.Forms.GroupBox
        Me.pnlInOPOpen = New System.Windows.Forms.Panel
        Me.lblInputOpKeyfobOp = New System.Windows.Forms.Label
        Me.lblInputOpReset = New System.Windows.Forms.Label
        Me.lblInputOpOpen = New System.Windows.Forms.Label
        Me.cmbDebounceTimeOp1 = New System.Windows.Forms.ComboBox
        Me.pnlInOPClosed = New System.Windows.Forms.Panel
        Me.cmbDebounceTimeCl1 = New System.Windows.Forms.ComboBox
        Me.lblInputOpKeyfobCl = New System.Windows.Forms.Label
        Me.lblInputOpClosed = New System.Windows.Forms.Label
        Me.lblInputOpAssist = New System.Windows.Forms.Label
        Me.tlpOK_Cancel = New System.Windows.Forms.TableLayoutPanel
        Me.Cancel_Button = New System.Windows.Forms.Button
        Me.OK_Button = New System.Windows.Forms.Button
        Me.lblModel = New System.Windows.Forms.Label
        Me.gbPower = New System.Windows.Forms.GroupBox
        Me.gbAlertTonePwr = New System.Windows.Forms.GroupBox
        Me.pnlAlertTonePwr = New System.Windows.Forms.Panel
        Me.rbAlertToneLowPwr = New System.Windows.Forms.RadioButton
        Me.rbAlertToneHighPwr = New System.Windows.Forms.RadioButton
        Me.chkTXAlertTonePwr = New System.Windows.Forms.CheckBox
        Me.chkWidebandPWR = New System.Windows.Forms.CheckBox
        Me.lblPowOptions = New System.Windows.Forms.Label
        Me.GroupBox3 = New System.Windows.Forms.GroupBox
        Me.Label126 = New System.Windows.Forms.Label
        Me.Label127 = New System.Windows.Forms.Label
        Me.cmbTimeBetweenMsgPwr = New System.Windows.Forms.ComboBox
        Me.cmbRepeatPhrasePwr = New System.Windows.Forms.ComboBox
        Me.gbANIPower = New System.Windows.Forms.GroupBox
        Me.rtbSelcall_Power = New System.Windows.Forms.RichTextBox
        Me.rbDTMFPower = New System.Windows.Forms.RadioButton
        Me.rbSelcallPower = New System.Windows.Forms.RadioButton
        Me.rbANINonePower = New System.Windows.Forms.RadioButton
        Me.lblDTMF_Power = New System.Windows.Forms.Label
        Me.lblSelcall_Power = New System.Windows.Forms.Label
        Me.rtbDTMF_Power = New System.Windows.Forms.RichTextBox
        Me.GroupBox7 = New System.Windows.Forms.GroupBox
        Me.pnlLoc1 = New System.Windows.Forms.Panel
        Me.rtbMsgLoc7Rec = New System.Windows.Forms.RichTextBox
        Me.rtb_Loc_Time7 = New System.Windows.Forms.RichTextBox
        Me.Label19 = New System.Windows.Forms.Label
        Me.cmdRecLoc7 = New System.Windows.Forms.Button
        Me.cmdPlayLoc7 = New System.Windows.Forms.Button
        Me.rtbMsgLoc6Rec = New System.Windows.Forms.RichTextBox
        Me.rtb_Loc_Time6 = New System.Windows.Forms.RichTextBox
        Me.Label18 = New System.Windows.Forms.Label
        Me.cmdRecLoc6 = New System.Windows.Forms.Button
        Me.cmdPlayLoc6 = New System.Windows.Forms.Button
        Me.rtbMsgLoc5Rec = New System.Windows.Forms.RichTextBox
        Me.rtb_Loc_Time5 = New System.Windows.Forms.RichTextBox
        Me.Label17 = New System.Windows.Forms.Label
        Me.cmdRecLoc5 = New System.Windows.Forms.Button
        Me.cmdPlayLoc5 = New System.Windows.Forms.Button
        Me.rtbMsgLoc4Rec = New System.Windows.Forms.RichTextBox
        Me.rtb_Loc_Time4 = New System.Windows.Forms.RichTextBox
        Me.Label16 = New System.Windows.Forms.Label
        Me.cmdRecLoc4 = New System.Windows.Forms.Button
        Me.cmdPlayLoc4 = New System.Windows.Forms.Button
        Me.rtbMsgLoc3Rec = New System.Windows.Forms.RichTextBox
        Me.rtb_Loc_Time3 = New System.Windows.Forms.RichTextBox
        Me.Label4 = New System.Windows.Forms.Label
        Me.cmdRecLoc3 = New System.Windows.Forms.Button
        Me.cmdPlayLoc3 = New System.Windows.Forms.Button
        Me.rtbMsgLoc2Rec = New System.Windows.Forms.RichTextBox
        Me.rtb_Loc_Time2 = New System.Windows.Forms.RichTextBox
        Me.Label3 = New System.Windows.Forms.Label
        Me.cmdRecLoc2 = New System.Windows.Forms.Button
        Me.cmdPlayLoc2 = New System.Windows.Forms.Button
        Me.pnlLoc2 = New System.Windows.Forms.Panel
        Me.Label28 = New System.Windows.Forms.Label
        Me.Label29 = New System.Windows.Forms.Label
        Me.rtbMsgLoc12Rec = New System.Windows.Forms.RichTextBox
        Me.rtb_Loc_Time12 = New System.Windows.Forms.RichTextBox
        Me.Label27 = New System.Windows.Forms.Label
        Me.cmdRecLoc12 = New System.Windows.Forms.Button
        Me.cmdPlayLoc12 = New System.Windows.Forms.Button
        Me.rtbMsgLoc13Rec = New System.Windows.Forms.RichTextBox
        Me.rtb_Loc_Time13 = New System.Windows.Forms.RichTextBox
        Me.Label26 = New System.Windows.Forms.Label
        Me.cmdRecLoc13 = New System.Windows.Forms.Button
        Me.cmdPlayLoc13 = New System.Windows.Forms.Button
        Me.rtbMsgLoc14Rec = New System.Windows.Forms.RichTextBox
        Me.rtb_Loc_Time14 = New System.Windows.Forms.RichTextBox
        Me.Label25 = New System.Windows.Forms.Label
        Me.cmdRecLoc14 = New System.Windows.Forms.Button
        Me.cmdPlayLoc14 = New System.Windows.Forms.Button
        Me.rtbMsgLoc15Rec = New System.Windows.Forms.RichTextBox
        Me.rtb_Loc_Time15 = New System.Windows.Forms.RichTextBox
        Me.Label24 = New System.Windows.Forms.Label
        Me.cmdRecLoc15 = New System.Windows.Forms.Button
        Me.cmdPlayLoc15 = New System.Windows.Forms.Button
        Me.rtbMsgLocCCRec = New System.Windows.Forms.RichTextBox
        Me.rtb_Loc_TimeCC = New System.Windows.Forms.RichTextBox
        Me.Label22 = New System.Windows.Forms.Label
        Me.cmdRecCleared = New System.Windows.Forms.Button
        Me.cmdPlayCleared = New System.Windows.Forms.Button
        Me.rtbMsgLoc11Rec = New System.Windows.Forms.RichTextBox
        Me.rtb_Loc_Time11 = New System.Windows.Forms.RichTextBox
        Me.Label15 = New System.Windows.Forms.Label
        Me.cmdRecLoc11 = New System.Windows.Forms.Button
        Me.cmdPlayLoc11 = New System.Windows.Forms.Button
        Me.rtbMsgLoc10Rec = New System.Windows.Forms.RichTextBox
        Me.rtb_Loc_Time10 = New System.Windows.Forms.RichTextBox
        Me.Label14 = New System.Windows.Forms.Label
        Me.cmdRecLoc10 = New System.Windows.Forms.Button
        Me.cmdPlayLoc10 = New System.Windows.Forms.Button
        Me.rtbMsgLoc9Rec = New System.Windows.Forms.RichTextBox
        Me.rtb_Loc_Time9 = New System.Windows.Forms.RichTextBox
        Me.Label6 = New System.Windows.Forms.Label
        Me.cmdRecLoc9 = New System.Windows.Forms.Button
        Me.cmdPlayLoc9 = New System.Windows.Forms.Button
        Me.rtbMsgLoc8Rec = New System.Windows.Forms.RichTextBox
        Me.rtb_Loc_Time8 = New System.Windows.Forms.RichTextBox
        Me.Label5 = New System.Windows.Forms.Label
        Me.cmdRecLoc8 = New System.Windows.Forms.Button
        Me.cmdPlayLoc8 = New System.Windows.Forms.Button
        Me.rtbMsgPwrFailRec = New System.Windows.Forms.RichTextBox
        Me.rtbMsgLocRec = New System.Windows.Forms.RichTextBox
        Me.rtbMsgLoBatRec = New System.Windows.Forms.RichTextBox
        Me.rtb_PwrFail_Time = New System.Windows.Forms.RichTextBox
        Me.lblPowerFail = New System.Windows.Forms.Label
        Me.cmdRecPwrFail = New System.Windows.Forms.Button
        Me.cmdPlayPwrFail = New System.Windows.Forms.Button
        Me.rtb_Loc_Time = New System.Windows.Forms.RichTextBox
        Me.rtb_LoBat_Time = New System.Windows.Forms.RichTextBox
        Me.lblLoc1 = New System.Windows.Forms.Label
        Me.Label138 = New System.Windows.Forms.Label
        Me.cmdRecLoc1 = New System.Windows.Forms.Button
        Me.cmdPlayLoc1 = New System.Windows.Forms.Button
        Me.cmdRecLoBat = New System.Windows.Forms.Button
        Me.cmdPlayLoBat = New System.Windows.Forms.Button
        Me.Label139 = New System.Windows.Forms.Label
        Me.Label140 = New System.Windows.Forms.Label
        Me.Label21 = New System.Windows.Forms.Label
        Me.Label41 = New System.Windows.Forms.Label
        Me.Label79 = New System.Windows.Forms.Label
        Me.cmbTxSccPwr = New System.Windows.Forms.ComboBox
        Me.Label80 = New System.Windows.Forms.Label
        Me.Label81 = New System.Windows.Forms.Label
        Me.cmbTxFrqTablePwr = New System.Windows.Forms.ComboBox
        Me.chkCompandPwr = New System.Windows.Forms.CheckBox
        Me.chkQCEncodePolPwr = New System.Windows.Forms.CheckBox
        Me.rtbTxFreqPwr = New System.Windows.Forms.RichTextBox
        Me.gbProgID = New System.Windows.Forms.GroupBox
        Me.gbPD = New System.Windows.Forms.GroupBox
        Me.lblDLFW = New System.Windows.Forms.Label
        Me.lblFingerCode = New System.Windows.Forms.Label
        Me.rtbFinger = New System.Windows.Forms.RichTextBox
        Me.gbRFD = New System.Windows.Forms.GroupBox
        Me.lblAlignFreq = New System.Windows.Forms.Label
        Me.lblMaxFreq = New System.Windows.Forms.Label
        Me.lblMinFreq = New System.Windows.Forms.Label
        Me.gbRadioID = New System.Windows.Forms.GroupBox
        Me.lblBoardSerNum = New System.Windows.Forms.Label
        Me.lblFCCID = New System.Windows.Forms.Label
        Me.lblEEDOM = New System.Windows.Forms.Label
        Me.lblSERIALN = New System.Windows.Forms.Label
        Me.lblFWRev = New System.Windows.Forms.Label
        Me.gbSelcall = New System.Windows.Forms.GroupBox
        Me.TableLayoutPanel3 = New System.Windows.Forms.TableLayoutPanel
        Me.Label83 = New System.Windows.Forms.Label
        Me.rtbIDCodeE = New System.Windows.Forms.RichTextBox
        Me.Label12 = New System.Windows.Forms.Label
        Me.Label10 = New System.Windows.Forms.Label
        Me.Label107 = New System.Windows.Forms.Label
        Me.rtbIDDuration = New System.Windows.Forms.RichTextBox
        Me.rtbIDDelay = New System.Windows.Forms.RichTextBox
        Me.Label108 = New System.Windows.Forms.Label
        Me.Label109 = New System.Windows.Forms.Label
        Me.TableLayoutPanel2 = New System.Windows.Forms.TableLayoutPanel
        Me.Label106 = New System.Windows.Forms.Label
        Me.rtbIDCode0 = New System.Windows.Forms.RichTextBox
        Me.lblhz0 = New System.Windows.Forms.Label
        Me.Label101 = New System.Windows.Forms.Label
        Me.rtbIDCode5 = New System.Windows.Forms.RichTextBox
        Me.lblhz5 = New System.Windows.Forms.Label
        Me.Label105 = New System.Windows.Forms.Label
        Me.rtbIDCode1 = New System.Windows.Forms.RichTextBox
        Me.lblhz1 = New System.Windows.Forms.Label
        Me.Label100 = New System.Windows.Forms.Label
        Me.Label102 = New System.Windows.Forms.Label
        Me.lblhz9 = New System.Windows.Forms.Label
        Me.Label97 = New System.Windows.Forms.Label
        Me.rtbIDCode9 = New System.Windows.Forms.RichTextBox
        Me.Label104 = New System.Windows.Forms.Label
        Me.lblhz4 = New System.Windows.Forms.Label
        Me.rtbIDCode6 = New System.Windows.Forms.RichTextBox
        Me.Label99 = New System.Windows.Forms.Label
        Me.rtbIDCode4 = New System.Windows.Forms.RichTextBox
        Me.Label103 = New System.Windows.Forms.Label
        Me.lblhz8 = New System.Windows.Forms.Label
        Me.lblhz6 = New System.Windows.Forms.Label
        Me.lblhz3 = New System.Windows.Forms.Label
        Me.rtbIDCode2 = New System.Windows.Forms.RichTextBox
        Me.rtbIDCode8 = New System.Windows.Forms.RichTextBox
        Me.Label98 = New System.Windows.Forms.Label
        Me.lblhz2 = New System.Windows.Forms.Label
        Me.rtbIDCode7 = New System.Windows.Forms.RichTextBox
        Me.rtbIDCode3 = New System.Windows.Forms.RichTextBox
        Me.lblhz7 = New System.Windows.Forms.Label
        Me.cmdReset = New System.Windows.Forms.Button
        Me.Label110 = New System.Windows.Forms.Label
        Me.Label11 = New System.Windows.Forms.Label
        Me.FlowLayoutPanel1 = New System.Windows.Forms.FlowLayoutPanel
        Me.gbMain_2 = New System.Windows.Forms.GroupBox
        Me.gbVoiceMessages_2 = New System.Windows.Forms.GroupBox
        Me.tlpVoiceMessages = New System.Windows.Forms.TableLayoutPanel
        Me.cmdRecordClosed1_2 = New System.Windows.Forms.Button
        Me.cmdPlayClosed1_2 = New System.Windows.Forms.Button
        Me.cmdRecordOpen1_2 = New System.Windows.Forms.Button
        Me.cmdPlayOpen1_2 = New System.Windows.Forms.Button
        Me.cmdRecPwrFail_2 = New System.Windows.Forms.Button
        Me.rtb_PwrFail_Time_2 = New System.Windows.Forms.RichTextBox
        Me.cmdPlayPwrFail_2 = New System.Windows.Forms.Button
        Me.cmdRecLoBat_2 = New System.Windows.Forms.Button
        Me.lblPowerFail_2 = New System.Windows.Forms.Label
        Me.rtb_LoBat_Time_2 = New System.Windows.Forms.RichTextBox
        Me.cmdPlayLoBat_2 = New System.Windows.Forms.Button
        Me.lbl_LoBat_Time_2 = New System.Windows.Forms.Label
        Me.lblVM_MaxRecTime = New System.Windows.Forms.Label
        Me.lblVMReset_2 = New System.Windows.Forms.Label
        Me.lblVMAssist_2 = New System.Windows.Forms.Label
        Me.rtbOpen_Time1_2 = New System.Windows.Forms.RichTextBox
        Me.rtbClosed_Time1_2 = New System.Windows.Forms.RichTextBox
        Me.gbEscalateChannel = New System.Windows.Forms.GroupBox
        Me.chkWidebandINPUT_3 = New System.Windows.Forms.CheckBox
        Me.Label30 = New System.Windows.Forms.Label
        Me.Label31 = New System.Windows.Forms.Label
        Me.Label32 = New System.Windows.Forms.Label
        Me.cmbTxFrqTable1_3 = New System.Windows.Forms.ComboBox
        Me.cmbTxScc1_3 = New System.Windows.Forms.ComboBox
        Me.chkQCEncodePol1_3 = New System.Windows.Forms.CheckBox
        Me.Label33 = New System.Windows.Forms.Label
        Me.rtbTxFreq1_3 = New System.Windows.Forms.RichTextBox
        Me.gbMessageRepeat_2 = New System.Windows.Forms.GroupBox
        Me.cmbTimeBetweenMsgESC = New System.Windows.Forms.ComboBox
        Me.lblTimeBetweenMsgESC = New System.Windows.Forms.Label
        Me.cmbEscMsgOn = New System.Windows.Forms.ComboBox
        Me.lblEscMsgOn = New System.Windows.Forms.Label
        Me.pnlMsgRepOpen_2 = New System.Windows.Forms.Panel
        Me.cmbRepeatPhraseOP1_2 = New System.Windows.Forms.ComboBox
        Me.lblMsgRepReset_2 = New System.Windows.Forms.Label
        Me.pnlMsgRepClose_2 = New System.Windows.Forms.Panel
        Me.cmbRepeatPhraseCL1_2 = New System.Windows.Forms.ComboBox
        Me.cmbRepeatMsgCL1_2 = New System.Windows.Forms.ComboBox
        Me.cmbTimeBetweenMsgCL1_2 = New System.Windows.Forms.ComboBox
        Me.lblMsgRepAssist_2 = New System.Windows.Forms.Label
        Me.lblTimeBetnTxs_2 = New System.Windows.Forms.Label
        Me.lblRepMsgOnTx_2 = New System.Windows.Forms.Label
        Me.lblNumMsgTxs_2 = New System.Windows.Forms.Label
        Me.GroupBox2 = New System.Windows.Forms.GroupBox
        Me.Label2 = New System.Windows.Forms.Label
        Me.pnlANISecondChannel = New System.Windows.Forms.Panel
        Me.Label35 = New System.Windows.Forms.Label
        Me.rbDTMF_ESC = New System.Windows.Forms.RadioButton
        Me.rbSelcall_ESC = New System.Windows.Forms.RadioButton
        Me.rbANINoneESC = New System.Windows.Forms.RadioButton
        Me.FlowLayoutPanel2 = New System.Windows.Forms.FlowLayoutPanel
        Me.pnlDTMF_ESC = New System.Windows.Forms.Panel
        Me.Label13 = New System.Windows.Forms.Label
        Me.rtbDTMF_ESC = New System.Windows.Forms.RichTextBox
        Me.pnlANINoneESC = New System.Windows.Forms.Panel
        Me.RichTextBox2 = New System.Windows.Forms.RichTextBox
        Me.pnllSelcall_ESC = New System.Windows.Forms.Panel
        Me.rtbSelcall_ESC = New System.Windows.Forms.RichTextBox
        Me.Label34 = New System.Windows.Forms.Label
        Me.rbDTMF1_2 = New System.Windows.Forms.RadioButton
        Me.rbSelcall1_2 = New System.Windows.Forms.RadioButton
        Me.rbANINone1_2 = New System.Windows.Forms.RadioButton
        Me.flpANI_2 = New System.Windows.Forms.FlowLayoutPanel
        Me.pnllSelcall_1cl_2 = New System.Windows.Forms.Panel
        Me.rtbSelcall_1cl_2 = New System.Windows.Forms.RichTextBox
        Me.lblSelcall_1cl_2 = New System.Windows.Forms.Label
        Me.pnlDTMF_1cl_2 = New System.Windows.Forms.Panel
        Me.rtbDTMF_1cl_2 = New System.Windows.Forms.RichTextBox
        Me.lblDTMF_1cl_2 = New System.Windows.Forms.Label
        Me.pnlANINone1_2 = New System.Windows.Forms.Panel
        Me.rtbANINone1_2 = New System.Windows.Forms.RichTextBox
        Me.gbFreq_2 = New System.Windows.Forms.GroupBox
        Me.GroupBox8 = New System.Windows.Forms.GroupBox
        Me.chkShortAlertTone1_2 = New System.Windows.Forms.CheckBox
        Me.pnlAlertTone_2 = New System.Windows.Forms.Panel
        Me.rbAlertToneLow_2 = New System.Windows.Forms.RadioButton
        Me.rbAlertToneHigh_2 = New System.Windows.Forms.RadioButton
        Me.chkTXAlertTone1_2 = New System.Windows.Forms.CheckBox
        Me.chkEscalateEn = New System.Windows.Forms.CheckBox
        Me.chkPressNHoldRes_2 = New System.Windows.Forms.CheckBox
        Me.chkPTTProgEn = New System.Windows.Forms.CheckBox
        Me.lblMsgDlyTX_2 = New System.Windows.Forms.Label
        Me.lblsec_2 = New System.Windows.Forms.Label
        Me.chkLBFAFB_2 = New System.Windows.Forms.CheckBox
        Me.chkWidebandINPUT_2 = New System.Windows.Forms.CheckBox
        Me.lblTblFreq_2 = New System.Windows.Forms.Label
        Me.lblTX_Freq_2 = New System.Windows.Forms.Label
        Me.lblQC_2 = New System.Windows.Forms.Label
        Me.cmbTxFrqTable1_2 = New System.Windows.Forms.ComboBox
        Me.cmbTxScc1_2 = New System.Windows.Forms.ComboBox
        Me.chkQCEncodePol1_2 = New System.Windows.Forms.CheckBox
        Me.lblHz_2 = New System.Windows.Forms.Label
        Me.rtbTxFreq1_2 = New System.Windows.Forms.RichTextBox
        Me.rtbMsgDlyTX_2 = New System.Windows.Forms.RichTextBox
        Me.gbDebug = New System.Windows.Forms.GroupBox
        Me.GroupBox5 = New System.Windows.Forms.GroupBox
        Me.GroupBox4 = New System.Windows.Forms.GroupBox
        Me.USB1 = New SimpleUSB.SimpleUSB
        Me.PrintDialog1 = New System.Windows.Forms.PrintDialog
        Me.Timer_Flash = New System.Windows.Forms.Timer(Me.components)
        Me.MenuStrip1.SuspendLayout()
        Me.gbMsgCfg.SuspendLayout()
        Me.pnlMsgGroups.SuspendLayout()
        Me.gbPlaySingMsg.SuspendLayout()
        Me.gbInput1Type.SuspendLayout()
        Me.gbterminal.SuspendLayout()
        Me.GroupBox1.SuspendLayout()
        Me.gbAlign.SuspendLayout()
        Me.gbScroll.SuspendLayout()
        Me.gbAlignSelect.SuspendLayout()
        Me.gbAlignDTMF.SuspendLayout()
        Me.gbAlignBalance.SuspendLayout()
        Me.gbAlignFrequency.SuspendLayout()
        Me.gbAlignPower.SuspendLayout()
        Me.gbAlignVoice.SuspendLayout()
        Me.gbAligntone.SuspendLayout()
        Me.gbFlash.SuspendLayout()
        Me.gbStatus.SuspendLayout()
        CType(Me.DataGridView1, System.ComponentModel.ISupportInitialize).BeginInit()
        Me.gbMain.SuspendLayout()
        Me.gbPowerStrobe.SuspendLayout()
        Me.gbInput1.SuspendLayout()
        Me.gbVoiceMessages.SuspendLayout()
        Me.pnlVoiceMsgOpen.SuspendLayout()
        Me.pnlVoiceMsgClose.SuspendLayout()
        Me.gbFreq.SuspendLayout()
        Me.gbAlertTone.SuspendLayout()
        Me.pnlAlertTone.SuspendLayout()
        Me.GroupBox9.SuspendLayout()
        Me.pnlMsgRepOpen.SuspendLayout()
        Me.pnlMsgRepClose.SuspendLayout()
        Me.gbLatching1.SuspendLayout()
        Me.gbAnalogSet1.SuspendLayout()
        Me.gbANI1.SuspendLayout()
        Me.pnlANIOpen.SuspendLayout()
        Me.pnlANIClosed.SuspendLayout()
        Me.gbInOP1.SuspendLayout()
        Me.pnlInOPOpen.SuspendLayout()
        Me.pnlInOPClosed.SuspendLayout()
        Me.tlpOK_Cancel.SuspendLayout()
        Me.gbPower.SuspendLayout()
        Me.gbAlertTonePwr.SuspendLayout()
        Me.pnlAlertTonePwr.SuspendLayout()
        Me.GroupBox3.SuspendLayout()
        Me.gbANIPower.SuspendLayout()
        Me.GroupBox7.SuspendLayout()
        Me.pnlLoc1.SuspendLayout()
        Me.pnlLoc2.SuspendLayout()
        Me.gbProgID.SuspendLayout()
        Me.gbPD.SuspendLayout()
        Me.gbRFD.SuspendLayout()
        Me.gbRadioID.SuspendLayout()
        Me.gbSelcall.SuspendLayout()
        Me.TableLayoutPanel3.SuspendLayout()
        Me.TableLayoutPanel2.SuspendLayout()
        Me.FlowLayoutPanel1.SuspendLayout()
        Me.gbMain_2.SuspendLayout()
        Me.gbVoiceMessages_2.SuspendLayout()
        Me.tlpVoiceMessages.SuspendLayout()
        Me.gbEscalateChannel.SuspendLayout()
        Me.gbMessageRepeat_2.SuspendLayout()
        Me.pnlMsgRepOpen_2.SuspendLayout()
        Me.pnlMsgRepClose_2.SuspendLayout()
        Me.GroupBox2.SuspendLayout()
        Me.pnlANISecondChannel.SuspendLayout()
        Me.FlowLayoutPanel2.SuspendLayout()
        Me.pnlDTMF_ESC.SuspendLayout()
        Me.pnlANINoneESC.SuspendLayout()
        Me.pnllSelcall_ESC.SuspendLayout()
        Me.flpANI_2.SuspendLayout()
        Me.pnllSelcall_1cl_2.SuspendLayout()
        Me.pnlDTMF_1cl_2.SuspendLayout()
        Me.pnlANINone1_2.SuspendLayout()
        Me.gbFreq_2.SuspendLayout()
        Me.GroupBox8.SuspendLayout()
        Me.pnlAlertTone_2.SuspendLayout()
        Me.gbDebug.SuspendLayout()
        Me.SuspendLayout()
        '
        'Timer1
        '
        Me.Timer1.Interval = 2000
        '
        'ToolTip1
        '
        Me.ToolTip1.AutoPopDelay = 10000
        Me.ToolTip1.InitialDelay = 500
        Me.ToolTip1.ReshowDelay = 100
        '
        'txtMsgDlyTX
        '
        Me.txtMsgDlyTX.Location = New System.Drawing.Point(134, 337)
        Me.txtMsgDlyTX.MaxLength = 4
        Me.txtMsgDlyTX.Name = "txtMsgDlyTX"
        Me.txtMsgDlyTX.Size = New System.Drawing.Size(51, 20)
        Me.txtMsgDlyTX.TabIndex = 70
        Me.txtMsgDlyTX.Tag = "V|.25|5|"
        '
        'MenuStrip1
        '
        Me.MenuStrip1.AllowDrop = True
        Me.MenuStrip1.Font = New System.Drawing.Font("Tahoma", 8.25!)
        Me.MenuStrip1.Items.AddRange(New System.Windows.Forms.ToolStripItem() {Me.FileToolStripMenuItem, Me.RadioToolStripMenuItem, Me.EditToolStripMenuItem, Me.HelpToolStripMenuItem})
        Me.MenuStrip1.Location = New System.Drawing.Point(0, 0)
        Me.MenuStrip1.Name = "MenuStrip1"
        Me.MenuStrip1.RenderMode = System.Windows.Forms.ToolStripRenderMode.System
        Me.MenuStrip1.Size = New System.Drawing.Size(779, 24)
        Me.MenuStrip1.TabIndex = 0
        Me.MenuStrip1.Text = "MenuStrip1"
        '
        'FileToolStripMenuItem
        '
        Me.FileToolStripMenuItem.DropDownItems.AddRange(New System.Windows.Forms.ToolStripItem() {Me.OpenFileToolStripMenuItem, Me.SaveFileToolStripMenuItem, Me.ToolStripMenuItem1, Me.mfilePrintPreview, Me.PrintToolStripMenuItem, Me.ToolStripMenuItem2, Me.QuitToolStripMenuItem})
        Me.FileToolStripMenuItem.Name = "FileToolStripMenuItem"
        Me.FileToolStripMenuItem.Size = New System.Drawing.Size(35, 20)
        Me.FileToolStripMenuItem.Text = "&File"
        '
        'OpenFileToolStripMenuItem
        '
        Me.OpenFileToolStripMenuItem.Name = "OpenFileToolStripMenuItem"
        Me.OpenFileToolStripMenuItem.Size = New System.Drawing.Size(137, 22)
        Me.OpenFileToolStripMenuItem.Text = "&Open File"
        '
        'SaveFileToolStripMenuItem
        '
        Me.SaveFileToolStripMenuItem.Enabled = False
        Me.SaveFileToolStripMenuItem.Name = "SaveFileToolStripMenuItem"
        Me.SaveFileToolStripMenuItem.Size = New System.Drawing.Size(137, 22)
        Me.SaveFileToolStripMenuItem.Text = "&Save File"
        '
        'ToolStripMenuItem1
        '
        Me.ToolStripMenuItem1.Name = "ToolStripMenuItem1"
        Me.ToolStripMenuItem1.Size = New System.Drawing.Size(134, 6)
        '
        'mfilePrintPreview
        '
        Me.mfilePrintPreview.Enabled = False
        Me.mfilePrintPreview.Name = "mfilePrintPreview"
        Me.mfilePrintPreview.Size = New System.Drawing.Size(137, 22)
        Me.mfilePrintPreview.Text = "Print Preview"
        '
        'PrintToolStripMenuItem
        '
        Me.PrintToolStripMenuItem.Enabled = False
        Me.PrintToolStripMenuItem.Name = "PrintToolStripMenuItem"
        Me.PrintToolStripMenuItem.Size = New System.Drawing.Size(137, 22)
        Me.PrintToolStripMenuItem.Text = "&Print"
        '
        'ToolStripMenuItem2
        '
        Me.ToolStripMenuItem2.Name = "ToolStripMenuItem2"
        Me.ToolStripMenuItem2.Size = New System.Drawing.Size(134, 6)
        '
        'QuitToolStripMenuItem
        '
        Me.QuitToolStripMenuItem.Name = "QuitToolStripMenuItem"
        Me.QuitToolStripMenuItem.Size = New System.Drawing.Size(137, 22)
        Me.QuitToolStripMenuItem.Text = "&Quit"
        '
        'RadioToolStripMenuItem
        '
        Me.RadioToolStripMenuItem.DropDownItems.AddRange(New System.Windows.Forms.ToolStripItem() {Me.ReadRadioToolStripMenuItem, Me.ProgramRadioToolStripMenuItem, Me.ToolStripMenuItem3, Me.TerminalModeToolStripMenuItem, Me.UpgradeFirmwareToolStripMenuItem, Me.DebugToolStripMenuItem})
        Me.RadioToolStripMenuItem.Name = "RadioToolStripMenuItem"
        Me.RadioToolStripMenuItem.Size = New System.Drawing.Size(46, 20)
        Me.RadioToolStripMenuItem.Text = "&Radio"
        '
        'ReadRadioToolStripMenuItem
        '
        Me.ReadRadioToolStripMenuItem.Enabled = False
        Me.ReadRadioToolStripMenuItem.Name = "ReadRadioToolStripMenuItem"
        Me.ReadRadioToolStripMenuItem.Size = New System.Drawing.Size(162, 22)
        Me.ReadRadioToolStripMenuItem.Text = "&Read Radio"
        '
        'ProgramRadioToolStripMenuItem
        '
        Me.ProgramRadioToolStripMenuItem.Enabled = False
        Me.ProgramRadioToolStripMenuItem.Name = "ProgramRadioToolStripMenuItem"
        Me.ProgramRadioToolStripMenuItem.Size = New System.Drawing.Size(162, 22)
        Me.ProgramRadioToolStripMenuItem.Text = "&Program Radio"
        '
        'ToolStripMenuItem3
        '
        Me.ToolStripMenuItem3.Name = "ToolStripMenuItem3"
        Me.ToolStripMenuItem3.Size = New System.Drawing.Size(159, 6)
        '
        'TerminalModeToolStripMenuItem
        '
        Me.TerminalModeToolStripMenuItem.Enabled = False
        Me.TerminalModeToolStripMenuItem.Name = "TerminalModeToolStripMenuItem"
        Me.TerminalModeToolStripMenuItem.Size = New System.Drawing.Size(162, 22)
        Me.TerminalModeToolStripMenuItem.Text = "&Terminal Mode"
        '
        'UpgradeFirmwareToolStripMenuItem
        '
        Me.UpgradeFirmwareToolStripMenuItem.Enabled = False
        Me.UpgradeFirmwareToolStripMenuItem.Name = "UpgradeFirmwareToolStripMenuItem"
        Me.UpgradeFirmwareToolStripMenuItem.Size = New System.Drawing.Size(162, 22)
        Me.UpgradeFirmwareToolStripMenuItem.Text = "&Upgrade Firmware"
        '
        'DebugToolStripMenuItem
        '
        Me.DebugToolStripMenuItem.Enabled = False
        Me.DebugToolStripMenuItem.Name = "DebugToolStripMenuItem"
        Me.DebugToolStripMenuItem.Size = New System.Drawing.Size(162, 22)
        Me.DebugToolStripMenuItem.Text = "Debug"
        Me.DebugToolStripMenuItem.Visible = False
        '
        'EditToolStripMenuItem
        '
        Me.EditToolStripMenuItem.DropDownItems.AddRange(New System.Windows.Forms.ToolStripItem() {Me.RadioPersonalityToolStripMenuItem, Me.ProgramIDToolStripMenuItem, Me.SelcallMenuItem, Me.ToolStripMenuItem5, Me.RQAToolStripMenuItem, Me.Input1ToolStripMenuItem, Me.Input2ToolStripMenuItem, Me.Input3ToolStripMenuItem, Me.Input4ToolStripMenuItem, Me.MessagesToolStripMenuItem, Me.ToolStripMenuItem4, Me.PTuneRadioToolStripMenuItem})
        Me.EditToolStripMenuItem.Name = "EditToolStripMenuItem"
        Me.EditToolStripMenuItem.Size = New System.Drawing.Size(37, 20)
        Me.EditToolStripMenuItem.Text = "&Edit"
        '
        'RadioPersonalityToolStripMenuItem
        '
        Me.RadioPersonalityToolStripMenuItem.Enabled = False
        Me.RadioPersonalityToolStripMenuItem.Name = "RadioPersonalityToolStripMenuItem"
        Me.RadioPersonalityToolStripMenuItem.Size = New System.Drawing.Size(189, 22)
        Me.RadioPersonalityToolStripMenuItem.Text = "&Radio Personality"
        Me.RadioPersonalityToolStripMenuItem.Visible = False
        '
        'ProgramIDToolStripMenuItem
        '
        Me.ProgramIDToolStripMenuItem.Enabled = False
        Me.ProgramIDToolStripMenuItem.Name = "ProgramIDToolStripMenuItem"
        Me.ProgramIDToolStripMenuItem.Size = New System.Drawing.Size(189, 22)
        Me.ProgramIDToolStripMenuItem.Text = "&Program ID"
        '
        'SelcallMenuItem
        '
        Me.SelcallMenuItem.Enabled = False
        Me.SelcallMenuItem.Name = "SelcallMenuItem"
        Me.SelcallMenuItem.Size = New System.Drawing.Size(189, 22)
        Me.SelcallMenuItem.Text = "&Selcall  Frequency Table"
        '
        'ToolStripMenuItem5
        '
        Me.ToolStripMenuItem5.Name = "ToolStripMenuItem5"
        Me.ToolStripMenuItem5.Size = New System.Drawing.Size(186, 6)
        Me.ToolStripMenuItem5.Visible = False
        '
        'RQAToolStripMenuItem
        '
        Me.RQAToolStripMenuItem.Name = "RQAToolStripMenuItem"
        Me.RQAToolStripMenuItem.Size = New System.Drawing.Size(189, 22)
        Me.RQAToolStripMenuItem.Text = "R&QA"
        Me.RQAToolStripMenuItem.Visible = False
        '
        'Input1ToolStripMenuItem
        '
        Me.Input1ToolStripMenuItem.Name = "Input1ToolStripMenuItem"
        Me.Input1ToolStripMenuItem.Size = New System.Drawing.Size(189, 22)
        Me.Input1ToolStripMenuItem.Text = "Input &1"
        Me.Input1ToolStripMenuItem.Visible = False
        '
        'Input2ToolStripMenuItem
        '
        Me.Input2ToolStripMenuItem.Name = "Input2ToolStripMenuItem"
        Me.Input2ToolStripMenuItem.Size = New System.Drawing.Size(189, 22)
        Me.Input2ToolStripMenuItem.Text = "Input &2"
        Me.Input2ToolStripMenuItem.Visible = False
        '
        'Input3ToolStripMenuItem
        '
        Me.Input3ToolStripMenuItem.Name = "Input3ToolStripMenuItem"
        Me.Input3ToolStripMenuItem.Size = New System.Drawing.Size(189, 22)
        Me.Input3ToolStripMenuItem.Text = "Input &3"
        Me.Input3ToolStripMenuItem.Visible = False
        '
        'Input4ToolStripMenuItem
        '
        Me.Input4ToolStripMenuItem.Name = "Input4ToolStripMenuItem"
        Me.Input4ToolStripMenuItem.Size = New System.Drawing.Size(189, 22)
        Me.Input4ToolStripMenuItem.Text = "Input &4"
        Me.Input4ToolStripMenuItem.Visible = False
        '
        'MessagesToolStripMenuItem
        '
        Me.MessagesToolStripMenuItem.Name = "MessagesToolStripMenuItem"
        Me.MessagesToolStripMenuItem.Size = New System.Drawing.Size(189, 22)
        Me.MessagesToolStripMenuItem.Text = "&Messages"
        Me.MessagesToolStripMenuItem.Visible = False
        '
        'ToolStripMenuItem4
        '
        Me.ToolStripMenuItem4.Name = "ToolStripMenuItem4"
        Me.ToolStripMenuItem4.Size = New System.Drawing.Size(186, 6)
        '
        'PTuneRadioToolStripMenuItem
        '
        Me.PTuneRadioToolStripMenuItem.Enabled = False
        Me.PTuneRadioToolStripMenuItem.Name = "PTuneRadioToolStripMenuItem"
        Me.PTuneRadioToolStripMenuItem.Size = New System.Drawing.Size(189, 22)
        Me.PTuneRadioToolStripMenuItem.Text = "&Tune Radio"
        '
        'HelpToolStripMenuItem
        '
        Me.HelpToolStripMenuItem.DropDownItems.AddRange(New System.Windows.Forms.ToolStripItem() {Me.ViewHelpToolStripMenuItem, Me.tsmRQTUserManual, Me.tsmRQAUserManual, Me.ToolStripSeparator1, Me.ViewAboutToolStripMenuItem})
        Me.HelpToolStripMenuItem.Name = "HelpToolStripMenuItem"
        Me.HelpToolStripMenuItem.Size = New System.Drawing.Size(40, 20)
        Me.HelpToolStripMenuItem.Text = "&Help"
        '
        'ViewHelpToolStripMenuItem
        '
        Me.ViewHelpToolStripMenuItem.Name = "ViewHelpToolStripMenuItem"
        Me.ViewHelpToolStripMenuItem.Size = New System.Drawing.Size(208, 22)
        Me.ViewHelpToolStripMenuItem.Text = "&Programmer Help          F1"
        '
        'tsmRQTUserManual
        '
        Me.tsmRQTUserManual.Name = "tsmRQTUserManual"
        Me.tsmRQTUserManual.Size = New System.Drawing.Size(208, 22)
        Me.tsmRQTUserManual.Text = "Download RQ&T User Manual"
        '
        'tsmRQAUserManual
        '
        Me.tsmRQAUserManual.Name = "tsmRQAUserManual"
        Me.tsmRQAUserManual.Size = New System.Drawing.Size(208, 22)
        Me.tsmRQAUserManual.Text = "Download RQ&A User Manual"
        '
        'ToolStripSeparator1
        '
        Me.ToolStripSeparator1.Name = "ToolStripSeparator1"
        Me.ToolStripSeparator1.Size = New System.Drawing.Size(205, 6)
        '
        'ViewAboutToolStripMenuItem
        '
        Me.ViewAboutToolStripMenuItem.Name = "ViewAboutToolStripMenuItem"
        Me.ViewAboutToolStripMenuItem.Size = New System.Drawing.Size(208, 22)
        Me.ViewAboutToolStripMenuItem.Text = "A&bout"
        '
        'gbMsgCfg
        '
        Me.gbMsgCfg.Controls.Add(Me.lblNumInp)
        Me.gbMsgCfg.Controls.Add(Me.cmbNumInp)
        Me.gbMsgCfg.Controls.Add(Me.pnlMsgGroups)
        Me.gbMsgCfg.Controls.Add(Me.gbPlaySingMsg)
        Me.gbMsgCfg.Font = New System.Drawing.Font("Microsoft Sans Serif", 9.0!, System.Drawing.FontStyle.Bold)
        Me.gbMsgCfg.Location = New System.Drawing.Point(7, 7)
        Me.gbMsgCfg.Name = "gbMsgCfg"
        Me.gbMsgCfg.Size = New System.Drawing.Size(197, 165)
        Me.gbMsgCfg.TabIndex = 0
        Me.gbMsgCfg.TabStop = False
        Me.gbMsgCfg.Text = "Message Configuration"
        '
        'lblNumInp
        '
        Me.lblNumInp.AutoSize = True
        Me.lblNumInp.Font = New System.Drawing.Font("Microsoft Sans Serif", 8.25!)
        Me.lblNumInp.Location = New System.Drawing.Point(9, 23)
        Me.lblNumInp.Name = "lblNumInp"
        Me.lblNumInp.Size = New System.Drawing.Size(87, 13)
        Me.lblNumInp.TabIndex = 4
        Me.lblNumInp.Text = "Number of inputs"
        '
        'cmbNumInp
        '
        Me.cmbNumInp.Font = New System.Drawing.Font("Microsoft Sans Serif", 8.25!)
        Me.cmbNumInp.FormattingEnabled = True
        Me.cmbNumInp.Items.AddRange(New Object() {"     1", "     2", "     3", "     4"})
        Me.cmbNumInp.Location = New System.Drawing.Point(130, 20)
        Me.cmbNumInp.Name = "cmbNumInp"
        Me.cmbNumInp.Size = New System.Drawing.Size(54, 21)
        Me.cmbNumInp.TabIndex = 0
        '
        'pnlMsgGroups
        '
        Me.pnlMsgGroups.Controls.Add(Me.rbGroupA)
        Me.pnlMsgGroups.Controls.Add(Me.lblsec2)
        Me.pnlMsgGroups.Controls.Add(Me.rbGroupB)
        Me.pnlMsgGroups.Controls.Add(Me.lblMsgLength)
        Me.pnlMsgGroups.Controls.Add(Me.rbGroupAB)
        Me.pnlMsgGroups.Controls.Add(Me.rtbGrpMsgLen)
        Me.pnlMsgGroups.Location = New System.Drawing.Point(6, 46)
        Me.pnlMsgGroups.Name = "pnlMsgGroups"
        Me.pnlMsgGroups.Size = New System.Drawing.Size(184, 115)
        Me.pnlMsgGroups.TabIndex = 0
        '
        'rbGroupA
        '
        Me.rbGroupA.AutoSize = True
        Me.rbGroupA.Font = New System.Drawing.Font("Microsoft Sans Serif", 8.25!)
        Me.rbGroupA.Location = New System.Drawing.Point(11, 8)
        Me.rbGroupA.Name = "rbGroupA"
        Me.rbGroupA.Size = New System.Drawing.Size(64, 17)
        Me.rbGroupA.TabIndex = 53
        Me.rbGroupA.TabStop = True
        Me.rbGroupA.Text = "Group A"
        Me.rbGroupA.UseVisualStyleBackColor = True
        '
        'lblsec2
        '
        Me.lblsec2.AutoSize = True
        Me.lblsec2.Font = New System.Drawing.Font("Microsoft Sans Serif", 8.25!)
        Me.lblsec2.Location = New System.Drawing.Point(153, 87)
        Me.lblsec2.Name = "lblsec2"
        Me.lblsec2.Size = New System.Drawing.Size(27, 13)
        Me.lblsec2.TabIndex = 71
        Me.lblsec2.Text = "sec."
        '
        'rbGroupB
        '
        Me.rbGroupB.AutoSize = True
        Me.rbGroupB.Font = New System.Drawing.Font("Microsoft Sans Serif", 8.25!)
        Me.rbGroupB.Location = New System.Drawing.Point(11, 34)
        Me.rbGroupB.Name = "rbGroupB"
        Me.rbGroupB.Size = New System.Drawing.Size(64, 17)
        Me.rbGroupB.TabIndex = 54
        Me.rbGroupB.TabStop = True
        Me.rbGroupB.Text = "Group B"
        Me.rbGroupB.UseVisualStyleBackColor = True
        '
        'lblMsgLength
        '
        Me.lblMsgLength.AutoSize = True
        Me.lblMsgLength.Font = New System.Drawing.Font("Microsoft Sans Serif", 8.25!)
        Me.lblMsgLength.Location = New System.Drawing.Point(8, 87)
        Me.lblMsgLength.Name = "lblMsgLength"
        Me.lblMsgLength.Size = New System.Drawing.Size(86, 13)
        Me.lblMsgLength.TabIndex = 0
        Me.lblMsgLength.Text = "Message Length"
        '
        'rbGroupAB
        '
        Me.rbGroupAB.AutoSize = True
        Me.rbGroupAB.Font = New System.Drawing.Font("Microsoft Sans Serif", 8.25!)
        Me.rbGroupAB.Location = New System.Drawing.Point(11, 59)
        Me.rbGroupAB.Name = "rbGroupAB"
        Me.rbGroupAB.Size = New System.Drawing.Size(127, 17)
        Me.rbGroupAB.TabIndex = 55
        Me.rbGroupAB.TabStop = True
        Me.rbGroupAB.Text = "Group A and Group B"
        Me.rbGroupAB.UseVisualStyleBackColor = True
        '
        'rtbGrpMsgLen
        '
        Me.rtbGrpMsgLen.BackColor = System.Drawing.SystemColors.Window
        Me.rtbGrpMsgLen.Location = New System.Drawing.Point(100, 84)
        Me.rtbGrpMsgLen.Multiline = False
        Me.rtbGrpMsgLen.Name = "rtbGrpMsgLen"
        Me.rtbGrpMsgLen.ReadOnly = True
        Me.rtbGrpMsgLen.Size = New System.Drawing.Size(51, 20)
        Me.rtbGrpMsgLen.TabIndex = 81
        Me.rtbGrpMsgLen.Text = ""
        '
        'gbPlaySingMsg
        '
        Me.gbPlaySingMsg.Controls.Add(Me.chkSing_Both_4)
        Me.gbPlaySingMsg.Controls.Add(Me.chkSing_Both_3)
        Me.gbPlaySingMsg.Controls.Add(Me.chkSing_Both_2)
        Me.gbPlaySingMsg.Controls.Add(Me.chkSing_Both_1)
        Me.InitializeComponentPart2()
        Me.InitializeComponentPart3()
        Me.InitializeComponentPart4()
        Me.InitializeComponentPart5()
        Me.InitializeComponentPart6()
        Me.InitializeComponentPart7()
    End Sub

End Class
