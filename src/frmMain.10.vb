' Handles the main form's alignment-mode toggle, a few raw USB command buttons, model setup, and
' the loading of codeplug data into the form's controls. Every radio exchange fills the shared
' usboutBuf and calls DoUSBWrite; where a reply is wanted it then calls DoUSBRead, whose answer is
' read back from usbinBuf. ModelProperties copies the RadioList entry at SearchResult into
' form-wide flags such as MURS, CAN, BC, CAN_GMRS and ExpandedModel. The frequency-table combo
' handlers then read those flags to decide whether the entry at index 0 may be chosen.
' LoadMainFormData fills the standard layout and LoadMainFormData2 the expanded one, and both end
' by loading Selcall and alignment values.
Imports System.io

Imports OBVORIA.Common_Globals
Imports OBVORIA.Full_Globals
Imports OBVORIA.Structures
Imports OBVORIA.MyUtils
Imports OBVORIA.Codeplug

Partial Public Class frmMain
    Inherits System.Windows.Forms.Form

    ''' <summary>
    ''' Acts as a toggle. When the item is already checked, it leaves alignment mode and restores
    ''' the main frame; otherwise it reads the radio's alignment values and enters alignment mode.
    ''' Tune holds which alignment group is active, from 1 upward, and is set to 0 once no
    ''' adjustment is pending.
    ''' </summary>
    Private Sub PTuneRadioToolStripMenuItem_Click(sender As System.Object, e As System.EventArgs) Handles PTuneRadioToolStripMenuItem.Click
        Me.Refresh()
        If PTuneRadioToolStripMenuItem.Checked = True Then
            ' A disabled cmdTune means an adjustment is in progress. Each Tune case sends its
            ' group's command byte followed by &HEB, reads the reply and puts OldValue back in the
            ' group's box, so the unsaved value is discarded before the mode closes.
            If cmdTune.Enabled = False Then
                hsAlign.Visible = True
                gbAlignSelect.Enabled = True
                If Tune = 1 Then
                    Disable_PTT() ' Disable PTT
                    rtbAlignFreq.Enabled = False
                    usboutBuf(0) = &H16
                    usboutBuf(1) = &HEB
                    DoUSBWrite()
                    DoUSBRead()
                    ' The first reply byte is shown as two hex digits in txtPotDmp.
                    txtPotDmp.Text = formattedHex$(usbinBuf(0), 2)
                    rtbAlignFreq.Text = OldValue
                ElseIf Tune = 2 Then
                    Disable_PTT() ' Disable PTT
                    rtbAlignBal.Enabled = False
                    usboutBuf(0) = &H18
                    usboutBuf(1) = &HEB
                    DoUSBWrite()
                    DoUSBRead()
                    txtPotDmp.Text = formattedHex$(usbinBuf(0), 2)
                    rtbAlignBal.Text = OldValue
                ElseIf Tune = 3 Then
                    ' Both voice-deviation choices send the same command byte &H13; only the text
                    ' box refilled from OldValue differs.
                    rbAdj_N_Voice_Dev.Enabled = True
                    rbNVQCDEV.Enabled = True
                    If rbAdj_N_Voice_Dev.Checked = True Then
                        Disable_PTT() ' Disable PTT
                        rtbAdj_N_Voice_Dev.Enabled = False
                        usboutBuf(0) = &H13
                        usboutBuf(1) = &HEB
                        DoUSBWrite()
                        DoUSBRead()
                        rtbAdj_N_Voice_Dev.Text = OldValue
                    ElseIf rbNVQCDEV.Checked = True Then
                        Disable_PTT() ' Disable PTT
                        rtbAdj_N_Voice_Dev.Enabled = False
                        usboutBuf(0) = &H13
                        usboutBuf(1) = &HEB
                        DoUSBWrite()
                        DoUSBRead()
                        rtbNVQCDEV.Text = OldValue
                    End If
                ElseIf Tune = 4 Then
                    Disable_PTT() ' Disable PTT
                    rtbAlignSubAudNar.Enabled = False
                    usboutBuf(0) = &H14
                    usboutBuf(1) = &HEB
                    DoUSBWrite()
                    DoUSBRead()
                    txtPotDmp.Text = formattedHex$(usbinBuf(0), 2)
                    rtbAlignSubAudNar.Text = OldValue
                ElseIf Tune = 5 Then
                    rbAlign_W_DTMF.Enabled = True
                    rbAlign_N_DTMF.Enabled = True
                    rbDtmfDel.Enabled = True
                    rbDtmfOn.Enabled = True
                    rbDtmfOff.Enabled = True
                    If rbAlign_N_DTMF.Checked = True Then
                        Disable_PTT() ' Disable PTT
                        rtbAlign_N_DTMF.Enabled = False
                        usboutBuf(0) = &H82
                        usboutBuf(1) = &HEB
                        DoUSBWrite()
                        usboutBuf(0) = &H13
                        ' The narrow voice deviation text is converted with CByte, so non-numeric
                        ' text or a value outside 0 to 255 raises an exception here. Its
                        ' two-character hex form is split into two bytes, one per digit: if the
                        ' formatted text is "C8", byte 1 gets 12 and byte 2 gets 8.
                        usboutBuf(1) = Convert.ToInt32((Mid$(TuningComm.formattedHex(CByte(rtbAdj_N_Voice_Dev.Text), 2), 1, 1)), 16)
                        usboutBuf(2) = Convert.ToInt32((Mid$(TuningComm.formattedHex(CByte(rtbAdj_N_Voice_Dev.Text), 2), 2, 1)), 16)
                        DoUSBWrite()
                        DoUSBRead()
                        ' A second &H13 exchange follows, this time with &HEA as the second byte.
                        usboutBuf(0) = &H13
                        usboutBuf(1) = &HEA
                        DoUSBWrite()
                        DoUSBRead()
                        rtbAlign_N_DTMF.Text = OldValue
                    ElseIf rbDtmfDel.Checked = True Then
                        ' The DTMF timing choices exchange nothing over USB; only the box text is
                        ' restored and the box locked.
                        rtbDtmfDel.Text = OldValue
                        rtbDtmfDel.Enabled = False
                        rtbDtmfDel.SelectionAlignment = HorizontalAlignment.Center
                    ElseIf rbDtmfOn.Checked = True Then
                        rtbDtmfOn.Text = OldValue
                        rtbDtmfOn.Enabled = False
                        rtbDtmfOff.SelectionAlignment = HorizontalAlignment.Center

                    ElseIf rbDtmfOff.Checked = True Then
                        rtbDtmfOff.Text = OldValue
                        rtbDtmfOff.Enabled = False
                        rtbDtmfOn.SelectionAlignment = HorizontalAlignment.Center
                    End If
                ElseIf Tune = 6 Then
                    rbAlignHiPwr.Enabled = True
                    rbAlignLowPwr.Enabled = True
                    If rbAlignLowPwr.Checked = True Then
                        Disable_PTT() ' Disable PTT
                        rtbAlignLowPwr.Enabled = False
                        usboutBuf(0) = &H15
                        usboutBuf(1) = &HEB
                        DoUSBWrite()
                        DoUSBRead()
                        txtPotDmp.Text = formattedHex$(usbinBuf(0), 2)
                        rtbAlignLowPwr.Text = OldValue
                    ElseIf rbAlignHiPwr.Checked = True Then
                        Disable_PTT() ' Disable PTT
                        rtbAlignHiPwr.Enabled = False
                        usboutBuf(0) = &H17
                        usboutBuf(1) = &HEB
                        DoUSBWrite()
                        DoUSBRead()
                        txtPotDmp.Text = formattedHex$(usbinBuf(0), 2)
                        rtbAlignHiPwr.Text = OldValue
                    End If
                Else
                    ' Any other Tune value, including 0, only disables PTT.
                    Disable_PTT() ' Disable PTT
                End If
                ' Resetting Tune to 0 and the buttons to their idle state lets the next adjustment
                ' start from cmdTune.
                Tune = 0
                cmdTune.Enabled = True
                cmdSave.Enabled = False
                CmdCancel.Enabled = False
                hsAlign.Enabled = False
                cmdResetTune.Enabled = True
            End If
            gbAlign.Visible = False
            PTuneRadioToolStripMenuItem.Checked = False 'Set the Menu Item Unchecked
            ' Branch according to which model we're loading.
            If RadioRead = True Then
                If ExpandedModel = True Then
                    gbMain_2.Visible = True
                Else
                    gbMain.Visible = True
                End If
            End If
            EnableMenus() ' Enable the Menus
        Else
            Me.Refresh()
            ' Alignment values are read from the radio before the alignment frame is made visible.
            ReadRadioAlign()
            gbAlignSelect.Enabled = True
            ' Branch according to which model we're loading.
            If ExpandedModel = True Then
                gbMain_2.Visible = False ' Hide the Main Frame
            Else
                gbMain.Visible = False ' Hide the Main Frame
            End If
            gbAlign.Visible = True ' Make the Alignment Menu visible
            DisableMenus() 'Disable the Menus
            PTuneRadioToolStripMenuItem.Checked = True 'Set the Menu Item Checked
            PTuneRadioToolStripMenuItem.Enabled = True
            TuneEnabled = 0
            ' Entering the mode always starts on the frequency group, with Tune set to 1 to match
            ' the checked rbAlignFreq.
            Tune = 1
            rbAlignFreq.Checked = True
            gbAlignFrequency.BringToFront()
            gbScroll.BringToFront()
            ' The high-power row is hidden and the low-power row relabelled, so the power group
            ' shows a single adjustment.
            rbAlignHiPwr.Visible = False
            rtbAlignHiPwr.Visible = False
            rbAlignLowPwr.Text = "Adjust Power"
        End If
    End Sub

    ''' <summary>
    ''' Sends three fixed bytes and reads no reply.
    ''' </summary>
    Private Sub SetAddrBtn_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles SetAddrBtn.Click
        usboutBuf(0) = &HFD
        usboutBuf(1) = &HC3
        usboutBuf(2) = &H21
        DoUSBWrite()
    End Sub

    ''' <summary>
    ''' Sends the single command byte &amp;HFF and reads the answer into usbinBuf; nothing here
    ''' displays the reply.
    ''' </summary>
    Private Sub ReadFlashBtn_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles ReadFlashBtn.Click
        usboutBuf(0) = &HFF
        DoUSBWrite()
        DoUSBRead()
    End Sub

    ''' <summary>
    ''' Same exchange as ReadFlashBtn_Click, with the command byte &amp;HFE.
    ''' </summary>
    Private Sub WriteFlashBtn_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles WriteFlashBtn.Click
        usboutBuf(0) = &HFE
        DoUSBWrite()
        DoUSBRead()
    End Sub

    ''' <summary>
    ''' Must run after SearchResult points at the chosen RadioList entry. Fields are copied from
    ''' that entry, then every model flag is cleared before the name checks, so flags from a
    ''' previously loaded model never carry over.
    ''' </summary>
    Public Sub ModelProperties()
        ' assign model properties
        VHFmodel = IIf(RadioList(SearchResult).Band = 0, True, False)
        RadioType = RadioList(SearchResult).RadioType
        ModelName = RTrim$(RadioList(SearchResult).DefNamePref)
        ModelDescription = RadioList(SearchResult).ModelDescription
        EepromBytes = RadioList(SearchResult).EepromBytes
        ProcType = RadioList(SearchResult).ProcType
        Compand = RadioList(SearchResult).Compand
        N_Table_Freqs = RadioList(SearchResult).NFreqTable
        MaxChans = RadioList(SearchResult).MaxChan
        DTMFEncode = RadioList(SearchResult).DTMF_Enc
        TwoToneEncode = RadioList(SearchResult).TwoTone_Enc
        FamilyType = RadioList(SearchResult).FamilyType
        HiPwr = RadioList(SearchResult).HiPWR
        POSmodel = RadioList(SearchResult).POS
        CAN = False
        CAN_GMRS = False
        BC = False
        MURS = False
        RQAmodel = False
        RCVRmodel = False
        PS = False
        EscalatePlus = False
        ETSI = False

        ' The firmware revision picks the layout. Below 32.5 is standard; 32.5 and up is expanded,
        ' and 32.52 and up also sets EscalatePlus. For example, 32.51 gives the expanded layout
        ' without EscalatePlus.
        If fwrev < 32.5 Then
            ExpandedModel = False
        Else
            ExpandedModel = True
            If fwrev >= 32.52 Then
                EscalatePlus = True
            End If
        End If

        ' Any name containing RQA sets RQAmodel, independent of the exact-name lists below.
        If InStr(ModelName, "RQA") <> 0 Then
            RQAmodel = True
        End If

        ' Names must match exactly, and a name matches at most one case of this Select.
        Select Case ModelName
            Case "RQT-151-CANADA", "RQA-151-CANADA",
                "RQA-152-CANADA", "RQT-152-CANADA",
                "RQT-451-CANADA", "RQA-451-CANADA",
                "RQT-452-CANADA", "RQA-452-CANADA"
                CAN = True

            Case "RQT-151-BC", "RQA-151-BC",
                "RQA-152-BC", "RQT-152-BC"
                BC = True

            Case "RQT-151-RCVR", "RQT-152-RCVR",
                "RQT-451-RCVR", "RQT-452-RCVR",
                "RQT-151-M-RCVR", "RQT-152-M-RCVR"
                RCVRmodel = True

            Case "RQT-151-PS", "RQT-151-M-PS",
                "RQT-152-PS", "RQT-152-M-PS",
                "RQT-451-PS", "RQT-452-PS"
                PS = True

            Case "RQA-451-ETSI"
                ETSI = True

        End Select

        ' MURS is checked in a separate Select because its names overlap the first one;
        ' RQT-151-M-RCVR, for example, sets both RCVRmodel and MURS.
        Select Case ModelName
            Case "RQT-151-M", "RQA-151-M",
                "RQT-151-M-RCVR", "RQA-152-M",
                "RQT-152-M", "RQT-152-M-RCVR",
                "RQT-151-M-PS", "RQT-152-M-PS"

                MURS = True
        End Select
        ' This name is in none of the lists above, so this GMRS model gets CAN_GMRS without CAN.
        If ModelName = "RQA-451-CANADA-GMRS" Then
            CAN_GMRS = True
        End If

        ' Init_Freq_Table runs only after every model flag has been assigned.
        Call Init_Freq_Table()

    End Sub

    ''' <summary>
    ''' freqset remembers the index held on entry, so SelectedIndexChanged can restore it. The same
    ''' variable is shared by cmbTxFrqTable1, cmbTxFrqTable1_2 and cmbTxFrqTablePwr.
    ''' </summary>
    Private Sub cmbTxFrqTable1_Enter(ByVal sender As Object, ByVal e As System.EventArgs) Handles cmbTxFrqTable1.Enter
        freqset = cmbTxFrqTable1.SelectedIndex
    End Sub

    ''' <summary>
    ''' Index 0 is the entry outside the frequency table; for MURS and LiteProg the selection snaps
    ''' back to freqset. Any other index n shows FreqTable(n - 1), so index 3 shows FreqTable(2). It
    ''' also locks the wideband box, which is checked only for CAN or BC models.
    ''' </summary>
    Private Sub cmbTxFrqTable1_SelectedIndexChanged(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles cmbTxFrqTable1.SelectedIndexChanged

        ' Changes are ignored while Loading, so filling the combo does not overwrite the frequency
        ' box.
        If Loading Then Exit Sub
        If cmbTxFrqTable1.SelectedIndex = 0 Then
            If MURS Or LiteProg Then
                cmbTxFrqTable1.SelectedIndex = freqset
            End If
        Else
            rtbTxFreq1.Text =
                FormatFreq(RadioData.FreqTable(cmbTxFrqTable1.SelectedIndex - 1))
            If CAN Or BC Then
                chkWidebandINPUT.Checked = True
            Else
                chkWidebandINPUT.Checked = False
            End If
            chkWidebandINPUT.Enabled = False
        End If
    End Sub

    Private Sub cmbTxFrqTable1_Leave(ByVal sender As Object, ByVal e As System.EventArgs) Handles cmbTxFrqTable1.Leave
        freqset = cmbTxFrqTable1.SelectedIndex
    End Sub

    Private Sub cmbTxFrqTable1_2_Enter(ByVal sender As Object, ByVal e As System.EventArgs) Handles cmbTxFrqTable1_2.Enter
        freqset = cmbTxFrqTable1_2.SelectedIndex
    End Sub

    ''' <summary>
    ''' Works like cmbTxFrqTable1, but CAN_GMRS is also barred from index 0. The wideband box
    ''' follows BWTable for the chosen entry: a value of 0 checks it and anything else clears it.
    ''' When index 0 is allowed, the box stays editable.
    ''' </summary>
    Private Sub cmbTxFrqTable1_2_SelectedIndexChanged(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles cmbTxFrqTable1_2.SelectedIndexChanged
        If Loading = False Then
            If cmbTxFrqTable1_2.SelectedIndex = 0 Then
                If MURS Or LiteProg Or CAN_GMRS Then
                    cmbTxFrqTable1_2.SelectedIndex = freqset
                    chkWidebandINPUT_2.Enabled = False
                Else
                    chkWidebandINPUT_2.Enabled = True
                End If
            Else
                rtbTxFreq1_2.Text =
                    FormatFreq(RadioData.FreqTable(cmbTxFrqTable1_2.SelectedIndex - 1))
                chkWidebandINPUT_2.Checked = IIf(RadioData.BWTable(cmbTxFrqTable1_2.SelectedIndex - 1) = 0, True, False)
                chkWidebandINPUT_2.Enabled = False
            End If
        End If

    End Sub

    Private Sub cmbTxFrqTable1_2_Leave(ByVal sender As Object, ByVal e As System.EventArgs) Handles cmbTxFrqTable1_2.Leave
        ' A negative index is skipped, so freqset keeps its last valid value.
        If cmbTxFrqTable1_2.SelectedIndex < 0 Then 'This happens when the reset button is pushed.
            Exit Sub
        Else
            freqset = cmbTxFrqTable1_2.SelectedIndex
        End If
    End Sub

    ''' <summary>
    ''' Uses its own freqset_3, so this combo's fallback is independent of the other tables; a
    ''' negative index is not recorded.
    ''' </summary>
    Private Sub cmbTxFrqTable1_3_Enter(ByVal sender As Object, ByVal e As System.EventArgs) Handles cmbTxFrqTable1_3.Enter
        If cmbTxFrqTable1_3.SelectedIndex >= 0 Then freqset_3 = cmbTxFrqTable1_3.SelectedIndex
    End Sub

    Private Sub cmbTxFrqTable1_3_SelectedIndexChanged(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles cmbTxFrqTable1_3.SelectedIndexChanged
        If Loading = False Then
            If cmbTxFrqTable1_3.SelectedIndex = 0 Then
                If MURS Or LiteProg Or CAN_GMRS Then
                    cmbTxFrqTable1_3.SelectedIndex = freqset_3
                    chkWidebandINPUT_3.Enabled = False
                Else
                    chkWidebandINPUT_3.Enabled = True
                End If
            Else
                rtbTxFreq1_3.Text =
                    FormatFreq(RadioData.FreqTable(cmbTxFrqTable1_3.SelectedIndex - 1))
                ' Picking a table frequency also gives cmbTxScc1_3 its first entry when nothing is
                ' selected there.
                If cmbTxScc1_3.SelectedIndex < 0 Then
                    cmbTxScc1_3.SelectedIndex = 0
                End If
                chkWidebandINPUT_3.Checked = IIf(RadioData.BWTable(cmbTxFrqTable1_3.SelectedIndex - 1) = 0, True, False)
                chkWidebandINPUT_3.Enabled = False
            End If
        End If

    End Sub

    Private Sub cmbTxFrqTable1_3_Leave(ByVal sender As Object, ByVal e As System.EventArgs) Handles cmbTxFrqTable1_3.Leave
        If cmbTxFrqTable1_3.SelectedIndex < 0 Then 'This happens when the reset button is pushed.
            Exit Sub
        Else
            freqset_3 = cmbTxFrqTable1_3.SelectedIndex
        End If
    End Sub

    Private Sub cmbTxFrqTablePwr_Enter(ByVal sender As Object, ByVal e As System.EventArgs) Handles cmbTxFrqTablePwr.Enter
        freqset = cmbTxFrqTablePwr.SelectedIndex
    End Sub

    ''' <summary>
    ''' Applies the same index-0 and wideband rules as cmbTxFrqTable1 to the power table's boxes.
    ''' </summary>
    Private Sub cmbTxFrqTablePwr_SelectedIndexChanged(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles cmbTxFrqTablePwr.SelectedIndexChanged

        If cmbTxFrqTablePwr.SelectedIndex = 0 Then
            If MURS Or LiteProg Then
                cmbTxFrqTablePwr.SelectedIndex = freqset
            End If
        Else
            rtbTxFreqPwr.Text =
                FormatFreq(RadioData.FreqTable(cmbTxFrqTablePwr.SelectedIndex - 1))
            If CAN Or BC Then
                chkWidebandPWR.Checked = True
            Else
                chkWidebandPWR.Checked = False
            End If
            chkWidebandPWR.Enabled = False
        End If
    End Sub

    Private Sub cmbTxFrqTablePwr_Leave(ByVal sender As Object, ByVal e As System.EventArgs) Handles cmbTxFrqTablePwr.Leave
        freqset = cmbTxFrqTablePwr.SelectedIndex
    End Sub

    ''' <summary>
    ''' Fills the standard layout, with the form and grid set up before any UpdateGrid call.
    ''' ChanIndex is set to 1 through 5 before each load and UpdateGrid pair. Values 1 to 4 go
    ''' through Load_Input_Data and 5 through Load_Power_Data.
    ''' </summary>
    Public Sub LoadMainFormData()

        Call SetUpForm()

        Call SetupGrid()    ' changes to the DGVChans control 

        Call LoadRadioOpt()

        ' load data
        ChanIndex = 1
        Load_Input_Data()
        UpdateGrid()

        ChanIndex = 2
        Load_Input_Data()
        UpdateGrid()

        ChanIndex = 3
        Load_Input_Data()
        UpdateGrid()

        ChanIndex = 4
        Load_Input_Data()
        UpdateGrid()

        ChanIndex = 5
        Load_Power_Data()
        UpdateGrid()

        ' Load Selcall Data
        Load_Selcall_Data()

        ' Load Alignment Data
        Load_Alingment_Data()

    End Sub

    ''' <summary>
    ''' Fills the expanded layout. The escalation and power-fail controls are enabled only when
    ''' ModelProperties set EscalatePlus, which needs firmware 32.52 or later; otherwise they are
    ''' disabled.
    ''' </summary>
    Public Sub LoadMainFormData2()

        gbMain_2.Visible = True

        If EscalatePlus Then
            chkShortAlertTone1_2.Enabled = True
            chkEscalateEn.Enabled = True
            lblTimeBetweenMsgESC.Enabled = True
            cmbTimeBetweenMsgESC.Enabled = True
            cmbEscMsgOn.Enabled = True
            lblEscMsgOn.Enabled = True
            cmdRecPwrFail_2.Enabled = True ' 1/2/2015
            cmdPlayPwrFail_2.Enabled = True ' 1/2/2015
            rtb_PwrFail_Time_2.Enabled = True ' 1/2/2015
            lblPowerFail_2.Enabled = True ' 1/2/2015
        Else
            chkShortAlertTone1_2.Enabled = False
            chkEscalateEn.Enabled = False
            lblTimeBetweenMsgESC.Enabled = False
            cmbTimeBetweenMsgESC.Enabled = False
            cmbEscMsgOn.Enabled = False
            lblEscMsgOn.Enabled = False
            cmdRecPwrFail_2.Enabled = False ' 1/2/2015
            cmdPlayPwrFail_2.Enabled = False ' 1/2/2015
            rtb_PwrFail_Time_2.Enabled = False ' 1/2/2015
            lblPowerFail_2.Enabled = False ' 1/2/2015
        End If

        ' load data
        Load_Expanded_Data()

        ' Load Selcall Data
        Load_Selcall_Data()

        ' Load Alignment Data
        Load_Alingment_Data()

    End Sub

    Public Sub Load_Alingment_Data()

        ' The alignment frequency appears in both txtAlignFreq and rtb_AlignFreq.
        txtAlignFreq.Text = freqToStr(RadioData.ReadOnlys.ALGNFREQ)
        rtb_AlignFreq.Text = freqToStr(RadioData.ReadOnlys.ALGNFREQ)
        rtb_AlignFreq.SelectionAlignment = HorizontalAlignment.Center
        ' The reference value is shown inverted: for FREF1 between 0 and 255 this equals 255 -
        ' FREF1, so a stored 200 shows as 55.
        rtbAlignFreq.Text = Math.Abs(currAlignmentData.FREF1 - 255)
        rtbAlignFreq.SelectionAlignment = HorizontalAlignment.Center
        rtbAlignFreq.BackColor = Color.White
        rtbAlignFreq.ForeColor = Color.Black
        rtbAdj_W_Voice_Dev.Text = currAlignmentData.WVDEV
        rtbAdj_N_Voice_Dev.Text = currAlignmentData.NVDEV 'Adj N Voice Dev
        rtbNVQCDEV.Text = currAlignmentData.NVQCDEV
        rtbAdj_W_Voice_Dev.SelectionAlignment = HorizontalAlignment.Center
        rtbAdj_N_Voice_Dev.SelectionAlignment = HorizontalAlignment.Center
        rtbNVQCDEV.SelectionAlignment = HorizontalAlignment.Center
        rtbAlignSubAudWide.Text = currAlignmentData.WQCDEV
        rtbAlignSubAudNar.Text = currAlignmentData.NQCDEV
        rtbAlignSubAudWide.SelectionAlignment = HorizontalAlignment.Center
        rtbAlignSubAudNar.SelectionAlignment = HorizontalAlignment.Center
        rtbAlignBal.Text = currAlignmentData.MODBAL
        rtbAlignBal.SelectionAlignment = HorizontalAlignment.Center

        ''Added 4/14/2008
        rtbAlignHiPwr.Text = currAlignmentData.PWRH
        rtbAlignLowPwr.Text = currAlignmentData.PWRL
        rtbAlignHiPwr.SelectionAlignment = HorizontalAlignment.Center
        rtbAlignLowPwr.SelectionAlignment = HorizontalAlignment.Center

        rtbAlign_W_DTMF.Text = currAlignmentData.WDTMFDEV
        rtbAlign_W_DTMF.SelectionAlignment = HorizontalAlignment.Center
        rtbAlign_N_DTMF.Text = currAlignmentData.NDTMFDEV
        rtbAlign_N_DTMF.SelectionAlignment = HorizontalAlignment.Center

        'Added the 1000/32 factor to the values the tuning program displays for the DTMF Timings
        If RadioData.DTMFCodeTable.DtmfDel = 255 Then
            rtbDtmfDel.Text = "8000"
        Else
            rtbDtmfDel.Text = (Int((RadioData.DTMFCodeTable.DtmfDel / 32) * 1000)).ToString
        End If
        rtbDtmfDel.SelectionAlignment = HorizontalAlignment.Center

        If RadioData.DTMFCodeTable.DtmfOn = 255 Then
            rtbDtmfOn.Text = "8000"
        Else
            rtbDtmfOn.Text = (Int((RadioData.DTMFCodeTable.DtmfOn / 32) * 1000)).ToString
        End If
        rtbDtmfOff.SelectionAlignment = HorizontalAlignment.Center
        If RadioData.DTMFCodeTable.DtmfOff = 255 Then
            rtbDtmfOff.Text = "8000"
        Else
            rtbDtmfOff.Text = (Int((RadioData.DTMFCodeTable.DtmfOff / 32) * 1000)).ToString
        End If
        rtbDtmfOn.SelectionAlignment = HorizontalAlignment.Center

    End Sub


End Class
