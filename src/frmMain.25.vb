' Writes a plain-text summary of the radio's current configuration to print.txt in the application
' folder so it can be printed. Values come from form controls and the shared RadioData structure,
' and each label is padded with spaces so the values line up in one column. A second-channel
' section is added only when EscalatePlus is set. The function returns True once the file is
' closed, and returns False after any runtime error, which is handled by a single error block.
Imports SimpleUSB
Imports Microsoft.VisualBasic.FileIO.FileSystem

Imports OBVORIA.Common_Globals
Imports OBVORIA.Common_RT
Imports OBVORIA.Structures
Imports OBVORIA.CAN_Parameters
Imports OBVORIA.XTL_SPECTRA_Functions
Imports OBVORIA.XTS_PM_SM_Functions

Partial Public Class frmMain
    Inherits System.Windows.Forms.Form

    ''' <summary>
    ''' Sets the shared MyFileName to "Print.txt" as a side effect. The file it actually writes is
    ''' AppPath &amp; "\print.txt", and it ends the file with the text END and no trailing newline.
    ''' </summary>
    Private Function Save_Print_File_ExpModel() As Boolean
        ' Any error in the body jumps to Err_Renamed. Every Space call below needs a non-negative
        ' count, so each label must be shorter than its pad width; otherwise Space raises an error
        ' and the file is abandoned.
        On Error GoTo Err_Renamed

        Dim FilePrn As Integer
        FilePrn = FreeFile()
        MyFileName = "Print.txt"

        ' Output mode creates the file, or truncates it if it already exists, so each call
        ' replaces the previous printout.
        FileOpen(FilePrn, AppPath & "\print.txt", OpenMode.Output)

        Dim lsp As String
        lsp = Space(62 - lblModel.Text.Length)
        ' The trailing vbCrLf, plus the newline that PrintLine adds itself, leaves a blank line
        ' after the header.
        PrintLine(FilePrn, "RALREDOR RADIO MODEL:" & ModelName & Space(23) & Today() & "  " & TimeOfDay() & vbCrLf)
        ' Mid is 1-based, so only characters 6 through 10 of the serial string are printed.
        PrintLine(FilePrn, "CASE SERIAL NUMBER:" + Space(36 - Len("CASE SERIAL NUMBER:")) + Mid(RadioData.ReadOnlys.SERIALN, 6, 5))
        ' Always shows two decimals; for example, a firmware value of 3.1 prints as "3.10".
        PrintLine(FilePrn, "FIRMWARE VERSION:" + Space(36 - Len("FIRMWARE VERSION:")) + FormatNumber(fwrev, 2))
        PrintLine(FilePrn, "CUSTOMER ID:" + Space(36 - Len("CUSTOMER ID:")) + RadioData.UserPrefs.EECust & vbLf)

        ' The extra -1 accounts for the colon, so the value still starts at column 37. A
        ' 10-character caption gives 10 + 1 + 25 = 36 characters before the value.
        PrintLine(FilePrn, UCase(chkLBFAFB_2.Text) & ":" + Space(36 - chkLBFAFB_2.Text.Length - 1) & IIf(chkLBFAFB_2.Checked = True, "Yes", "No"))

        PrintLine(FilePrn, UCase(lblMsgDlyTX_2.Text) & ":" + Space(36 - lblMsgDlyTX_2.Text.Length - 1) & rtbMsgDlyTX_2.Text & " SEC" & vbCrLf)

        Dim svfreq As String

        ' With no table entry chosen, the typed frequency is printed. The wideband choice is shown
        ' only when CAN or BC is set; otherwise the band is always printed as NARROW BAND.
        If cmbTxFrqTable1_2.Text = "None" Then
            If CAN Or BC Then
                svfreq = UCase("Frequency MHz:") & Space(36 - Len("Frequency MHz:")) & rtbTxFreq1_2.Text & IIf(chkWidebandINPUT_2.Checked = True, " WIDEBAND", " NARROW BAND")
            Else
                svfreq = UCase("Frequency MHz:") & Space(36 - Len("Frequency MHz:")) & rtbTxFreq1_2.Text & " NARROW BAND"
            End If
        Else
            svfreq = UCase("Frequency:") & Space(36 - Len("Frequency:")) & cmbTxFrqTable1_2.Text
        End If
        PrintLine(FilePrn, svfreq)

        svfreq = "QC/DQC:" & Space(36 - Len("QC/DQC:")) & cmbTxScc1_2.Text

        PrintLine(FilePrn, svfreq)

        svfreq = "DQC INVERT:" & Space(36 - Len("DQC INVERT:")) & IIf(chkQCEncodePol1_2.Checked = True, "Yes", "No")
        PrintLine(FilePrn, svfreq)

        ' "None" takes precedence; if it is not selected, the DTMF button decides between the DTMF
        ' string and the Selcall string.
        If rbANINone1_2.Checked = True Then
            svfreq = UCase("ANI:") & Space(36 - Len("ANI:")) & "None"
        Else
            If rbDTMF1_2.Checked = True Then
                svfreq = UCase("ANI DTMF:") & Space(36 - Len("ANI DTMF:")) & rtbDTMF_1cl_2.Text
            Else
                svfreq = UCase("ANI SELCALL:") & Space(36 - Len("ANI SELCALL:")) & rtbSelcall_1cl_2.Text
            End If

        End If
        PrintLine(FilePrn, svfreq)

        ' The High/Low choice matters only while the alert-tone checkbox is ticked; otherwise
        ' "None" is printed regardless of the radio buttons.
        If chkTXAlertTone1_2.Checked = True Then
            If rbAlertToneHigh_2.Checked = True Then
                svfreq = UCase("TX Alert Tone:") & Space(36 - Len("TX Alert Tone:")) & "High"
            Else
                svfreq = UCase("TX Alert Tone:") & Space(36 - Len("TX Alert Tone:")) & "Low"
            End If
        Else
            svfreq = UCase("TX Alert Tone:") & Space(36 - Len("TX Alert Tone:")) & "None"
        End If
        PrintLine(FilePrn, svfreq)

        svfreq = UCase("Press and Hold Reset:") & Space(36 - Len("Press and Hold Reset:")) & IIf(chkPressNHoldRes_2.Checked = True, "Yes", "No")
        PrintLine(FilePrn, svfreq)

        svfreq = UCase("Number of Assist transmissions") & Space(36 - Len("Number of Assist transmissions")) & cmbRepeatMsgCL1_2.Text & " Times"
        PrintLine(FilePrn, svfreq)

        svfreq = UCase("Assist Time between transmissions") & Space(36 - Len("Assist Time between transmissions")) & cmbTimeBetweenMsgCL1_2.Text
        PrintLine(FilePrn, svfreq)

        svfreq = UCase("Play Message On Each Assist Message") & Space(36 - Len("Play Message On Each Assist Message")) & cmbRepeatPhraseCL1_2.Text & " Times"
        PrintLine(FilePrn, svfreq)

        svfreq = UCase("Play Message On Each Reset Message") & Space(36 - Len("Play Message On Each Reset Message")) & cmbRepeatPhraseOP1_2.Text & " Times"
        PrintLine(FilePrn, svfreq)

        svfreq = UCase("Field Programming Enable") & Space(36 - Len("Field Programming Enable")) & IIf(chkPTTProgEn.Checked = True, "Yes", "No")
        PrintLine(FilePrn, svfreq)

        svfreq = UCase("Escalate message") & Space(36 - Len("Escalate message")) & cmbEscMsgOn.Text
        PrintLine(FilePrn, svfreq)

        ' Writing vbCrLf through PrintLine produces two line breaks, separating this block from
        ' the next section.
        PrintLine(FilePrn, vbCrLf)

        ' This section mirrors the primary-channel block, reading the _3 and ESC controls instead
        ' of the _2 ones.
        If EscalatePlus = True Then
            PrintLine(FilePrn, "2nd Escalate Channel:" & vbLf)

            If cmbTxFrqTable1_3.Text = "None" Then
                If CAN Or BC Then
                    svfreq = UCase("Frequency MHz:") & Space(36 - Len("Frequency MHz:")) & rtbTxFreq1_3.Text & IIf(chkWidebandINPUT_3.Checked = True, " WIDEBAND", " NARROW BAND")
                Else
                    svfreq = UCase("Frequency MHz:") & Space(36 - Len("Frequency MHz:")) & rtbTxFreq1_3.Text & " NARROW BAND"
                End If
            Else
                svfreq = UCase("Frequency:") & Space(36 - Len("Frequency:")) & cmbTxFrqTable1_3.Text
            End If
            PrintLine(FilePrn, svfreq)

            svfreq = "QC/DQC:" & Space(36 - Len("QC/DQC:")) & cmbTxScc1_3.Text

            PrintLine(FilePrn, svfreq)

            svfreq = "DQC INVERT:" & Space(36 - Len("DQC INVERT:")) & IIf(chkQCEncodePol1_3.Checked = True, "Yes", "No")
            PrintLine(FilePrn, svfreq)

            If rbANINoneESC.Checked = True Then
                svfreq = UCase("ANI:") & Space(36 - Len("ANI:")) & "None"
            Else
                If rbDTMF_ESC.Checked = True Then
                    svfreq = UCase("ANI DTMF:") & Space(36 - Len("ANI DTMF:")) & rtbDTMF_ESC.Text
                Else
                    svfreq = UCase("ANI SELCALL:") & Space(36 - Len("ANI SELCALL:")) & rtbSelcall_ESC.Text
                End If

            End If
            PrintLine(FilePrn, svfreq)

            svfreq = UCase("Time between Escalate transmissions:") & Space(36 - Len("Time between Escalate transmissions:")) & cmbTimeBetweenMsgESC.Text
            PrintLine(FilePrn, svfreq)

            PrintLine(FilePrn, vbCrLf)

        End If

        ' The Selcall table uses a narrower 23-column pad, so its values align in a different
        ' column from the settings above.
        svfreq = "SELCALL ID" & Space(23 - Len("SELCALL ID")) & "FREQUENCY"
        PrintLine(FilePrn, svfreq)

        PrintLine(FilePrn, StrDup(32, "-"))

        ' Table entries 0 through 9 are printed under their digit, each with " Hz" appended.
        svfreq = "0:" + Space(23 - Len("0:")) & RadioData.IDCodeTable.IDCODE(0) & " Hz"
        PrintLine(FilePrn, svfreq)

        svfreq = "1:" + Space(23 - Len("1:")) & RadioData.IDCodeTable.IDCODE(1) & " Hz"
        PrintLine(FilePrn, svfreq)

        svfreq = "2:" + Space(23 - Len("2:")) & RadioData.IDCodeTable.IDCODE(2) & " Hz"
        PrintLine(FilePrn, svfreq)

        svfreq = "3:" + Space(23 - Len("3:")) & RadioData.IDCodeTable.IDCODE(3) & " Hz"
        PrintLine(FilePrn, svfreq)

        svfreq = "4:" + Space(23 - Len("4:")) & RadioData.IDCodeTable.IDCODE(4) & " Hz"
        PrintLine(FilePrn, svfreq)

        svfreq = "5:" + Space(23 - Len("5:")) & RadioData.IDCodeTable.IDCODE(5) & " Hz"
        PrintLine(FilePrn, svfreq)

        svfreq = "6:" + Space(23 - Len("6:")) & RadioData.IDCodeTable.IDCODE(6) & " Hz"
        PrintLine(FilePrn, svfreq)

        svfreq = "7:" + Space(23 - Len("7:")) & RadioData.IDCodeTable.IDCODE(7) & " Hz"
        PrintLine(FilePrn, svfreq)

        svfreq = "8:" + Space(23 - Len("8:")) & RadioData.IDCodeTable.IDCODE(8) & " Hz"
        PrintLine(FilePrn, svfreq)

        svfreq = "9:" + Space(23 - Len("9:")) & RadioData.IDCodeTable.IDCODE(9) & " Hz"
        PrintLine(FilePrn, svfreq)

        ' The REPEAT row reads entry 14; entries 10 to 13 are not printed.
        svfreq = "REPEAT:" & Space(23 - Len("REPEAT:")) & RadioData.IDCodeTable.IDCODE(14) & " Hz"
        PrintLine(FilePrn, svfreq)

        ' 255 is printed as a fixed 8000 ms. Other values are treated as 1/32-second steps and
        ' truncated to whole milliseconds; for example, 16 gives 16/32*1000 = 500 ms and 5 gives
        ' Int(156.25) = 156 ms.
        If RadioData.IDCodeTable.IDDelay = 255 Then
            svfreq = UCase("Selcall start delay:") & Space(23 - Len("Selcall start delay:")) & "8000 ms"
        Else
            svfreq = UCase("Selcall start delay:") & Space(23 - Len("Selcall start delay:")) & Int((RadioData.IDCodeTable.IDDelay / 32) * 1000) & " ms"
        End If
        PrintLine(FilePrn, svfreq)

        ' Uses the same conversion as the start delay: 255 prints as 8000 ms, and any other value
        ' v prints as Int(v/32*1000) ms.
        If RadioData.IDCodeTable.IDDuration = 255 Then
            svfreq = UCase("Selcall on time:") & Space(23 - Len("Selcall on time:")) & "8000 ms"
        Else
            svfreq = UCase("Selcall on time:") & Space(23 - Len("Selcall on time:")) & Int((RadioData.IDCodeTable.IDDuration / 32) * 1000) & " ms"
        End If
        PrintLine(FilePrn, svfreq)

        ' Print, unlike PrintLine, adds no line terminator, so END is the last text in the file.
        Print(FilePrn, "END")
        FileClose(FilePrn)


        Return True

' Resume Next keeps the cleanup from raising a second error, for example when the failure happened
' before the file was opened.
Err_Renamed:
        On Error Resume Next
        FileClose(FilePrn)
        MsgBox("Error saving printing data.", MsgBoxStyle.OkOnly, "Saving Print Data Error")
        Return False

    End Function

End Class
