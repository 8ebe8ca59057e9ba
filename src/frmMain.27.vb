' Writes a fixed-width plain-text summary of the radio's current settings to print.txt in the
' application folder. The values come from the form's controls, the DataGridView1 grid and the
' shared Structures.RadioData and Common_Globals state. The report has a header block of single
' settings, a four-column table with one column per input, a power-options column and a Selcall
' code and timing table, and it ends with an END marker. Each label or value is padded with Space
' so the next field starts at a fixed offset. The grid and globals must already hold the values to
' print; any runtime error goes to the handler, which shows a message and returns False.
Imports System.ComponentModel
Imports LibUsbDotNet.LudnMonoLibUsb
Imports SimpleUsb.SimpleUSB

Partial Public Class frmMain
    Inherits System.Windows.Forms.Form

    ''' <summary>
    ''' Builds the whole report in one pass with the VB file functions. It returns True once the END
    ''' marker is written and the file is closed, or False after the error handler runs. Because of
    ''' On Error GoTo, any error raised by a control, a grid cell or a Space call jumps straight to
    ''' L0.
    ''' </summary>
    Private Function Save_Print_File_RQT() As Boolean
        On Error GoTo L0
        ' FreeFile returns a file number that is not in use. That same number is needed by every
        ' PrintLine and by FileClose on both exit paths.
        Dim FileNum As Integer = FreeFile()
        Dim strLine As String
        ' Stays False until FileOpen succeeds, so the handler writes to and closes only a file
        ' that actually opened.
        Dim FileIsOpen As Boolean = False
        ' Records a name in shared state that other code may read; the file actually written is
        ' the one under AppPath on the next line.
        Common_Globals.MyFileName = "Print.txt"
        ' OpenMode.Output creates the file or truncates an existing one, so each call replaces the
        ' previous report entirely.
        FileOpen(FileNum, Common_Globals.AppPath & "\print.txt", OpenMode.Output)
        FileIsOpen = True
        Space(62 - lblModel.Text.Length)
        ' Header line: the model name from Common_Globals, then 23 spaces, then the current date
        ' and time. The trailing vbCrLf plus PrintLine's own line end leaves a blank line after
        ' it.
        PrintLine(FileNum, "RALREDOR RADIO MODEL:" & Common_Globals.ModelName & Space(23) & Today & "  " & TimeOfDay & vbCrLf)
        ' Values in this block start after a 36-character label field. "CASE SERIAL NUMBER:" is 19
        ' characters, so 17 spaces follow it. Mid takes up to five characters starting at the
        ' sixth, that is, characters 6 to 10 of the stored serial string.
        PrintLine(FileNum, "CASE SERIAL NUMBER:" & Space(36 - Len("CASE SERIAL NUMBER:")) & Mid(Structures.RadioData.ReadOnlys.SERIALN, 6, 5))
        ' FormatNumber with 2 gives two decimal places, so a revision of 1.5 prints as 1.50.
        PrintLine(FileNum, "FIRMWARE VERSION:" & Space(36 - Len("FIRMWARE VERSION:")) & FormatNumber(Common_Globals.fwrev, 2))
        PrintLine(FileNum, "CUSTOMER ID:" & Space(36 - Len("CUSTOMER ID:")) & Structures.RadioData.UserPrefs.EECust & vbLf)
        ' SelectedIndex is zero-based, so the first entry prints as 1 input; with no selection
        ' (-1) it prints 0.
        PrintLine(FileNum, "NUMBER OF INPUTS:" & Space(36 - Len("NUMBER OF INPUTS:")) & (cmbNumInp.SelectedIndex + 1))
        PrintLine(FileNum, UCase("INPUT 1 Play Single Message Only:") & Space(36 - Len("INPUT 1 Play Single Message Only:")) & IIf(chkSing_Both_1.Checked, "Yes", "No"))
        ' The padding reuses the length of the INPUT 1 label. The four labels differ only in the
        ' digit, so all four values line up at the same column.
        PrintLine(FileNum, UCase("INPUT 2 Play Single Message Only:") & Space(36 - Len("INPUT 1 Play Single Message Only:")) & IIf(chkSing_Both_2.Checked, "Yes", "No"))
        PrintLine(FileNum, UCase("INPUT 3 Play Single Message Only:") & Space(36 - Len("INPUT 1 Play Single Message Only:")) & IIf(chkSing_Both_3.Checked, "Yes", "No"))
        PrintLine(FileNum, UCase("INPUT 4 Play Single Message Only:") & Space(36 - Len("INPUT 1 Play Single Message Only:")) & IIf(chkSing_Both_4.Checked, "Yes", "No") & vbLf)
        ' For labels taken from control text, one is subtracted to allow for the added colon, so
        ' the value still starts after 36 characters. Control text of 36 or more characters makes
        ' the Space argument negative, which raises an error and goes to L0.
        PrintLine(FileNum, UCase(chkSupressMsg.Text) & ":" & Space(36 - chkSupressMsg.Text.Length - 1) & IIf(chkSupressMsg.Checked, "Yes", "No"))
        PrintLine(FileNum, UCase(cmbAppPwrBattMsg.Text) & ":" & Space(36 - cmbAppPwrBattMsg.Text.Length - 1) & IIf(cmbAppPwrBattMsg.Checked, "Yes", "No"))
        PrintLine(FileNum, UCase(chkEPFAFB.Text) & ":" & Space(36 - chkEPFAFB.Text.Length - 1) & IIf(chkEPFAFB.Checked, "Yes", "No"))
        PrintLine(FileNum, UCase(chkLBFAFB.Text) & ":" & Space(36 - chkLBFAFB.Text.Length - 1) & IIf(chkLBFAFB.Checked, "Yes", "No"))
        PrintLine(FileNum, UCase(chkEnLocMsg.Text) & ":" & Space(36 - chkEnLocMsg.Text.Length - 1) & IIf(chkEnLocMsg.Checked, "Yes", "No"))
        ' Prints the caption of the 250 ms button when it is checked, and otherwise the caption of
        ' the 1 s button, whatever that button's own state.
        PrintLine(FileNum, UCase(gbPowerStrobe.Text) & ":" & Space(36 - gbPowerStrobe.Text.Length - 1) & IIf(rbPS250ms.Checked, rbPS250ms.Text, rbPS1s.Text))
        ' The delay is copied as typed in the text box and followed by " SEC"; the vbCrLf leaves a
        ' blank line before the table.
        PrintLine(FileNum, UCase(lblMsgDlyTX.Text) & ":" & Space(36 - lblMsgDlyTX.Text.Length - 1) & rtbMsgDlyTX.Text & " SEC" & vbCrLf)

        ' Table header of five 23-character columns: the description, then inputs 1 to 4, with a
        ' 99-dash rule printed under it.
        strLine = "DESCRIPTION" & Space(23 - Len("DESCRIPTION")) & "INPUT 1" & Space(23 - Len("INPUT 1")) & "INPUT 2" & Space(23 - Len("INPUT 2")) & "INPUT 3" & Space(23 - Len("INPUT 3")) & "INPUT 4"
        PrintLine(FileNum, strLine)
        PrintLine(FileNum, StrDup(99, "-"))

        ' Each row pads its label to 23 characters and appends grid column 0. Every later pad uses
        ' the length of the previous cell, so the input values start at offsets 23, 46, 69 and 92.
        ' An empty cell (Nothing) has length 0 and gets a full 23 spaces. A value longer than 23
        ' characters makes Space raise an error.
        strLine = "Frequency MHz:" & Space(23 - Len("Frequency MHz:")) & DataGridView1.Rows(0).Cells(0).Value
        strLine = strLine & Space(23 - Len(DataGridView1.Rows(0).Cells(0).Value)) & DataGridView1.Rows(0).Cells(1).Value
        strLine = strLine & Space(23 - Len(DataGridView1.Rows(0).Cells(1).Value)) & DataGridView1.Rows(0).Cells(2).Value
        strLine = strLine & Space(23 - Len(DataGridView1.Rows(0).Cells(2).Value)) & DataGridView1.Rows(0).Cells(3).Value
        PrintLine(FileNum, strLine)

        strLine = "QC/DQC:" & Space(23 - Len("QC/DQC:")) & DataGridView1.Rows(1).Cells(0).Value
        strLine = strLine & Space(23 - Len(DataGridView1.Rows(1).Cells(0).Value)) & DataGridView1.Rows(1).Cells(1).Value
        strLine = strLine & Space(23 - Len(DataGridView1.Rows(1).Cells(1).Value)) & DataGridView1.Rows(1).Cells(2).Value
        strLine = strLine & Space(23 - Len(DataGridView1.Rows(1).Cells(2).Value)) & DataGridView1.Rows(1).Cells(3).Value
        PrintLine(FileNum, strLine)

        strLine = "DQC INVERT:" & Space(23 - Len("DQC INVERT:")) & DataGridView1.Rows(2).Cells(0).Value
        strLine = strLine & Space(23 - Len(DataGridView1.Rows(2).Cells(0).Value)) & DataGridView1.Rows(2).Cells(1).Value
        strLine = strLine & Space(23 - Len(DataGridView1.Rows(2).Cells(1).Value)) & DataGridView1.Rows(2).Cells(2).Value
        strLine = strLine & Space(23 - Len(DataGridView1.Rows(2).Cells(2).Value)) & DataGridView1.Rows(2).Cells(3).Value
        PrintLine(FileNum, strLine)

        strLine = UCase("Selcall ID Open:") & Space(23 - Len("Selcall ID Open:")) & DataGridView1.Rows(3).Cells(0).Value
        strLine = strLine & Space(23 - Len(DataGridView1.Rows(3).Cells(0).Value)) & DataGridView1.Rows(3).Cells(1).Value
        strLine = strLine & Space(23 - Len(DataGridView1.Rows(3).Cells(1).Value)) & DataGridView1.Rows(3).Cells(2).Value
        strLine = strLine & Space(23 - Len(DataGridView1.Rows(3).Cells(2).Value)) & DataGridView1.Rows(3).Cells(3).Value
        PrintLine(FileNum, strLine)

        strLine = UCase("Selcall ID Closed:") & Space(23 - Len("Selcall ID Closed:")) & DataGridView1.Rows(4).Cells(0).Value
        strLine = strLine & Space(23 - Len(DataGridView1.Rows(4).Cells(0).Value)) & DataGridView1.Rows(4).Cells(1).Value
        strLine = strLine & Space(23 - Len(DataGridView1.Rows(4).Cells(1).Value)) & DataGridView1.Rows(4).Cells(2).Value
        strLine = strLine & Space(23 - Len(DataGridView1.Rows(4).Cells(2).Value)) & DataGridView1.Rows(4).Cells(3).Value
        PrintLine(FileNum, strLine)

        strLine = UCase("DTMF Open:") & Space(23 - Len("DTMF Open:")) & DataGridView1.Rows(5).Cells(0).Value
        strLine = strLine & Space(23 - Len(DataGridView1.Rows(5).Cells(0).Value)) & DataGridView1.Rows(5).Cells(1).Value
        strLine = strLine & Space(23 - Len(DataGridView1.Rows(5).Cells(1).Value)) & DataGridView1.Rows(5).Cells(2).Value
        strLine = strLine & Space(23 - Len(DataGridView1.Rows(5).Cells(2).Value)) & DataGridView1.Rows(5).Cells(3).Value
        PrintLine(FileNum, strLine)

        strLine = UCase("DTMF Closed:") & Space(23 - Len("DTMF Closed:")) & DataGridView1.Rows(6).Cells(0).Value
        strLine = strLine & Space(23 - Len(DataGridView1.Rows(6).Cells(0).Value)) & DataGridView1.Rows(6).Cells(1).Value
        strLine = strLine & Space(23 - Len(DataGridView1.Rows(6).Cells(1).Value)) & DataGridView1.Rows(6).Cells(2).Value
        strLine = strLine & Space(23 - Len(DataGridView1.Rows(6).Cells(2).Value)) & DataGridView1.Rows(6).Cells(3).Value
        PrintLine(FileNum, strLine)

        ' The compand row (grid row 7) is printed only when companding is enabled in
        ' Common_Globals; otherwise the table goes straight from DTMF to alert tone.
        If Common_Globals.CompandingEN Then
            strLine = "COMPAND:" & Space(23 - Len("COMPAND:")) & DataGridView1.Rows(7).Cells(0).Value
            strLine = strLine & Space(23 - Len(DataGridView1.Rows(7).Cells(0).Value)) & DataGridView1.Rows(7).Cells(1).Value
            strLine = strLine & Space(23 - Len(DataGridView1.Rows(7).Cells(1).Value)) & DataGridView1.Rows(7).Cells(2).Value
            strLine = strLine & Space(23 - Len(DataGridView1.Rows(7).Cells(2).Value)) & DataGridView1.Rows(7).Cells(3).Value
            PrintLine(FileNum, strLine)
        End If

        strLine = "ALERT TONE:" & Space(23 - Len("ALERT TONE:")) & DataGridView1.Rows(8).Cells(0).Value
        strLine = strLine & Space(23 - Len(DataGridView1.Rows(8).Cells(0).Value)) & DataGridView1.Rows(8).Cells(1).Value
        strLine = strLine & Space(23 - Len(DataGridView1.Rows(8).Cells(1).Value)) & DataGridView1.Rows(8).Cells(2).Value
        strLine = strLine & Space(23 - Len(DataGridView1.Rows(8).Cells(2).Value)) & DataGridView1.Rows(8).Cells(3).Value
        PrintLine(FileNum, strLine)

        ' Input type values are cut to their first 16 characters with Mid. The padding uses the
        ' cut length, so these cells always leave at least seven spaces before the next column.
        strLine = UCase("Input Type:") & Space(23 - Len("Input Type:")) & Mid(DataGridView1.Rows(9).Cells(0).Value, 1, 16)
        strLine = strLine & Space(23 - Len(Mid(DataGridView1.Rows(9).Cells(0).Value, 1, 16))) & Mid(DataGridView1.Rows(9).Cells(1).Value, 1, 16)
        strLine = strLine & Space(23 - Len(Mid(DataGridView1.Rows(9).Cells(1).Value, 1, 16))) & Mid(DataGridView1.Rows(9).Cells(2).Value, 1, 16)
        strLine = strLine & Space(23 - Len(Mid(DataGridView1.Rows(9).Cells(2).Value, 1, 16))) & Mid(DataGridView1.Rows(9).Cells(3).Value, 1, 16)
        PrintLine(FileNum, strLine)

        strLine = UCase("Analog Set High VDC:") & Space(23 - Len("Analog Set High VDC:")) & DataGridView1.Rows(10).Cells(0).Value
        strLine = strLine & Space(23 - Len(DataGridView1.Rows(10).Cells(0).Value)) & DataGridView1.Rows(10).Cells(1).Value
        strLine = strLine & Space(23 - Len(DataGridView1.Rows(10).Cells(1).Value)) & DataGridView1.Rows(10).Cells(2).Value
        strLine = strLine & Space(23 - Len(DataGridView1.Rows(10).Cells(2).Value)) & DataGridView1.Rows(10).Cells(3).Value
        PrintLine(FileNum, strLine)

        strLine = UCase("Analog Set Low VDC:") & Space(23 - Len("Analog Set Low VDC:")) & DataGridView1.Rows(11).Cells(0).Value
        strLine = strLine & Space(23 - Len(DataGridView1.Rows(11).Cells(0).Value)) & DataGridView1.Rows(11).Cells(1).Value
        strLine = strLine & Space(23 - Len(DataGridView1.Rows(11).Cells(1).Value)) & DataGridView1.Rows(11).Cells(2).Value
        strLine = strLine & Space(23 - Len(DataGridView1.Rows(11).Cells(2).Value)) & DataGridView1.Rows(11).Cells(3).Value
        PrintLine(FileNum, strLine)

        ' Grid row 13 is never printed. The rows after this one are printed in the order 16, 17,
        ' 14, 15 rather than in index order.
        strLine = UCase("Hysteresis VDC:") & Space(23 - Len("Hysteresis VDC:")) & DataGridView1.Rows(12).Cells(0).Value
        strLine = strLine & Space(23 - Len(DataGridView1.Rows(12).Cells(0).Value)) & DataGridView1.Rows(12).Cells(1).Value
        strLine = strLine & Space(23 - Len(DataGridView1.Rows(12).Cells(1).Value)) & DataGridView1.Rows(12).Cells(2).Value
        strLine = strLine & Space(23 - Len(DataGridView1.Rows(12).Cells(2).Value)) & DataGridView1.Rows(12).Cells(3).Value
        PrintLine(FileNum, strLine)

        ' Latching and press-and-hold reset are read from grid rows 16 and 17.
        strLine = UCase("Latching:") & Space(23 - Len("Latching:")) & DataGridView1.Rows(16).Cells(0).Value
        strLine = strLine & Space(23 - Len(DataGridView1.Rows(16).Cells(0).Value)) & DataGridView1.Rows(16).Cells(1).Value
        strLine = strLine & Space(23 - Len(DataGridView1.Rows(16).Cells(1).Value)) & DataGridView1.Rows(16).Cells(2).Value
        strLine = strLine & Space(23 - Len(DataGridView1.Rows(16).Cells(2).Value)) & DataGridView1.Rows(16).Cells(3).Value
        PrintLine(FileNum, strLine)

        strLine = UCase("Press and Hold Reset:") & Space(23 - Len("Press and Hold Reset:")) & DataGridView1.Rows(17).Cells(0).Value
        strLine = strLine & Space(23 - Len(DataGridView1.Rows(17).Cells(0).Value)) & DataGridView1.Rows(17).Cells(1).Value
        strLine = strLine & Space(23 - Len(DataGridView1.Rows(17).Cells(1).Value)) & DataGridView1.Rows(17).Cells(2).Value
        strLine = strLine & Space(23 - Len(DataGridView1.Rows(17).Cells(2).Value)) & DataGridView1.Rows(17).Cells(3).Value
        PrintLine(FileNum, strLine)

        strLine = UCase("Dwell/Holdoff Open:") & Space(23 - Len("Dwell/Holdoff Open:")) & DataGridView1.Rows(14).Cells(0).Value
        strLine = strLine & Space(23 - Len(DataGridView1.Rows(14).Cells(0).Value)) & DataGridView1.Rows(14).Cells(1).Value
        strLine = strLine & Space(23 - Len(DataGridView1.Rows(14).Cells(1).Value)) & DataGridView1.Rows(14).Cells(2).Value
        strLine = strLine & Space(23 - Len(DataGridView1.Rows(14).Cells(2).Value)) & DataGridView1.Rows(14).Cells(3).Value
        PrintLine(FileNum, strLine)

        strLine = UCase("Dwell/Holdoff Closed:") & Space(23 - Len("Dwell/Holdoff Closed:")) & DataGridView1.Rows(15).Cells(0).Value
        strLine = strLine & Space(23 - Len(DataGridView1.Rows(15).Cells(0).Value)) & DataGridView1.Rows(15).Cells(1).Value
        strLine = strLine & Space(23 - Len(DataGridView1.Rows(15).Cells(1).Value)) & DataGridView1.Rows(15).Cells(2).Value
        strLine = strLine & Space(23 - Len(DataGridView1.Rows(15).Cells(2).Value)) & DataGridView1.Rows(15).Cells(3).Value
        PrintLine(FileNum, strLine)

        ' Long descriptions are split over two lines. The first part is printed alone, with
        ' trailing padding and no values, and the second part carries the four values. The same
        ' pattern repeats for each open/closed pair below.
        strLine = UCase("Play Message On") & Space(23 - Len("Play Message On"))
        PrintLine(FileNum, strLine)
        strLine = UCase("Transmission Open:") & Space(23 - Len("Transmission Open:")) & DataGridView1.Rows(18).Cells(0).Value
        strLine = strLine & Space(23 - Len(DataGridView1.Rows(18).Cells(0).Value)) & DataGridView1.Rows(18).Cells(1).Value
        strLine = strLine & Space(23 - Len(DataGridView1.Rows(18).Cells(1).Value)) & DataGridView1.Rows(18).Cells(2).Value
        strLine = strLine & Space(23 - Len(DataGridView1.Rows(18).Cells(2).Value)) & DataGridView1.Rows(18).Cells(3).Value
        PrintLine(FileNum, strLine)

        strLine = UCase("Play Message On") & Space(23 - Len("Play Message On"))
        PrintLine(FileNum, strLine)
        strLine = UCase("Transmission Closed:") & Space(23 - Len("Transmission Closed:")) & DataGridView1.Rows(19).Cells(0).Value
        strLine = strLine & Space(23 - Len(DataGridView1.Rows(19).Cells(0).Value)) & DataGridView1.Rows(19).Cells(1).Value
        strLine = strLine & Space(23 - Len(DataGridView1.Rows(19).Cells(1).Value)) & DataGridView1.Rows(19).Cells(2).Value
        strLine = strLine & Space(23 - Len(DataGridView1.Rows(19).Cells(2).Value)) & DataGridView1.Rows(19).Cells(3).Value
        PrintLine(FileNum, strLine)

        strLine = UCase("Number of Message") & Space(23 - Len("Number of Message"))
        PrintLine(FileNum, strLine)
        ' Grid rows 20 to 23 hold the message count and the time between transmissions for each
        ' input, with the open state before the closed state.
        strLine = UCase("Transmissions Open:") & Space(23 - Len("Transmissions Open:")) & DataGridView1.Rows(20).Cells(0).Value
        strLine = strLine & Space(23 - Len(DataGridView1.Rows(20).Cells(0).Value)) & DataGridView1.Rows(20).Cells(1).Value
        strLine = strLine & Space(23 - Len(DataGridView1.Rows(20).Cells(1).Value)) & DataGridView1.Rows(20).Cells(2).Value
        strLine = strLine & Space(23 - Len(DataGridView1.Rows(20).Cells(2).Value)) & DataGridView1.Rows(20).Cells(3).Value
        PrintLine(FileNum, strLine)

        strLine = UCase("Number of Message") & Space(23 - Len("Number of Message"))
        PrintLine(FileNum, strLine)
        strLine = UCase("Transmissions Closed:") & Space(23 - Len("Transmissions Closed:")) & DataGridView1.Rows(21).Cells(0).Value
        strLine = strLine & Space(23 - Len(DataGridView1.Rows(21).Cells(0).Value)) & DataGridView1.Rows(21).Cells(1).Value
        strLine = strLine & Space(23 - Len(DataGridView1.Rows(21).Cells(1).Value)) & DataGridView1.Rows(21).Cells(2).Value
        strLine = strLine & Space(23 - Len(DataGridView1.Rows(21).Cells(2).Value)) & DataGridView1.Rows(21).Cells(3).Value
        PrintLine(FileNum, strLine)

        strLine = UCase("Time between") & Space(23 - Len("Time between"))
        PrintLine(FileNum, strLine)
        strLine = UCase("Transmissions Open:") & Space(23 - Len("Transmissions Open:")) & DataGridView1.Rows(22).Cells(0).Value
        strLine = strLine & Space(23 - Len(DataGridView1.Rows(22).Cells(0).Value)) & DataGridView1.Rows(22).Cells(1).Value
        strLine = strLine & Space(23 - Len(DataGridView1.Rows(22).Cells(1).Value)) & DataGridView1.Rows(22).Cells(2).Value
        strLine = strLine & Space(23 - Len(DataGridView1.Rows(22).Cells(2).Value)) & DataGridView1.Rows(22).Cells(3).Value
        PrintLine(FileNum, strLine)

        strLine = UCase("Time between") & Space(23 - Len("Time between"))
        PrintLine(FileNum, strLine)
        strLine = UCase("Transmissions Closed:") & Space(23 - Len("Transmissions Closed:")) & DataGridView1.Rows(23).Cells(0).Value
        strLine = strLine & Space(23 - Len(DataGridView1.Rows(23).Cells(0).Value)) & DataGridView1.Rows(23).Cells(1).Value
        strLine = strLine & Space(23 - Len(DataGridView1.Rows(23).Cells(1).Value)) & DataGridView1.Rows(23).Cells(2).Value
        ' The vbLf on the final value leaves a blank line before the power-options section.
        strLine = strLine & Space(23 - Len(DataGridView1.Rows(23).Cells(2).Value)) & DataGridView1.Rows(23).Cells(3).Value & vbLf
        PrintLine(FileNum, strLine)

        ' Second table: a single value column read from grid column 4, with labels padded to 35
        ' characters. For example, "QC/DQC:" is 7 characters and gets 28 spaces.
        strLine = "DESCRIPTION" & Space(35 - Len("DESCRIPTION")) & "POWER OPTIONS"
        PrintLine(FileNum, strLine)
        PrintLine(FileNum, StrDup(48, "-"))

        strLine = "Frequency MHz:" & Space(35 - Len("Frequency MHz:")) & DataGridView1.Rows(0).Cells(4).Value
        PrintLine(FileNum, strLine)
        strLine = "QC/DQC:" & Space(35 - Len("QC/DQC:")) & DataGridView1.Rows(1).Cells(4).Value
        PrintLine(FileNum, strLine)
        strLine = "DQC INVERT:" & Space(35 - Len("DQC INVERT:")) & DataGridView1.Rows(2).Cells(4).Value
        PrintLine(FileNum, strLine)
        strLine = UCase("Selcall ID Open:") & Space(35 - Len("Selcall ID Open:")) & DataGridView1.Rows(3).Cells(4).Value
        PrintLine(FileNum, strLine)
        strLine = UCase("Selcall ID Closed:") & Space(35 - Len("Selcall ID Closed:")) & DataGridView1.Rows(4).Cells(4).Value
        PrintLine(FileNum, strLine)
        strLine = UCase("DTMF Open:") & Space(35 - Len("DTMF Open:")) & DataGridView1.Rows(5).Cells(4).Value
        PrintLine(FileNum, strLine)
        strLine = UCase("DTMF Closed:") & Space(35 - Len("DTMF Closed:")) & DataGridView1.Rows(6).Cells(4).Value
        PrintLine(FileNum, strLine)
        ' Uses the same CompandingEN test as the input table, so the compand row appears in both
        ' tables or in neither.
        If Common_Globals.CompandingEN Then
            strLine = "COMPAND:" & Space(35 - Len("COMPAND:")) & DataGridView1.Rows(7).Cells(4).Value
            PrintLine(FileNum, strLine)
        End If
        strLine = "ALERT TONE:" & Space(35 - Len("ALERT TONE:")) & DataGridView1.Rows(8).Cells(4).Value
        PrintLine(FileNum, strLine)
        ' Only rows 20 and 22 of column 4 are printed here; the closed-state rows 21 and 23 are
        ' not listed under power options.
        strLine = UCase("Number of Message Transmissions:") & Space(35 - Len("Number of Message Transmissions:")) & DataGridView1.Rows(20).Cells(4).Value
        PrintLine(FileNum, strLine)
        strLine = UCase("Time between Transmissions:") & Space(35 - Len("Time between Transmissions:")) & DataGridView1.Rows(22).Cells(4).Value & vbLf
        PrintLine(FileNum, strLine)

        ' Third table: Selcall codes 0 to 9 with their frequencies, padded to 23 characters,
        ' followed by the repeat entry, under a 32-dash rule.
        strLine = "SELCALL ID" & Space(23 - Len("SELCALL ID")) & "FREQUENCY"
        PrintLine(FileNum, strLine)
        PrintLine(FileNum, StrDup(32, "-"))

        ' IDCODE values are printed as stored, followed by " Hz".
        strLine = "0:" & Space(23 - Len("0:")) & Structures.RadioData.IDCodeTable.IDCODE(0) & " Hz"
        PrintLine(FileNum, strLine)
        strLine = "1:" & Space(23 - Len("1:")) & Structures.RadioData.IDCodeTable.IDCODE(1) & " Hz"
        PrintLine(FileNum, strLine)
        strLine = "2:" & Space(23 - Len("2:")) & Structures.RadioData.IDCodeTable.IDCODE(2) & " Hz"
        PrintLine(FileNum, strLine)
        strLine = "3:" & Space(23 - Len("3:")) & Structures.RadioData.IDCodeTable.IDCODE(3) & " Hz"
        PrintLine(FileNum, strLine)
        strLine = "4:" & Space(23 - Len("4:")) & Structures.RadioData.IDCodeTable.IDCODE(4) & " Hz"
        PrintLine(FileNum, strLine)
        strLine = "5:" & Space(23 - Len("5:")) & Structures.RadioData.IDCodeTable.IDCODE(5) & " Hz"
        PrintLine(FileNum, strLine)
        strLine = "6:" & Space(23 - Len("6:")) & Structures.RadioData.IDCodeTable.IDCODE(6) & " Hz"
        PrintLine(FileNum, strLine)
        strLine = "7:" & Space(23 - Len("7:")) & Structures.RadioData.IDCodeTable.IDCODE(7) & " Hz"
        PrintLine(FileNum, strLine)
        strLine = "8:" & Space(23 - Len("8:")) & Structures.RadioData.IDCodeTable.IDCODE(8) & " Hz"
        PrintLine(FileNum, strLine)
        strLine = "9:" & Space(23 - Len("9:")) & Structures.RadioData.IDCodeTable.IDCODE(9) & " Hz"
        PrintLine(FileNum, strLine)
        ' The repeat entry is read from index 14; indices 10 to 13 are not printed.
        strLine = "REPEAT:" & Space(23 - Len("REPEAT:")) & Structures.RadioData.IDCodeTable.IDCODE(14) & " Hz"
        PrintLine(FileNum, strLine)

        ' The stored delay counts thirty-seconds of a second, and Int(value / 32 * 1000) converts
        ' it to whole milliseconds: 16 prints 500 ms and 100 prints 3125 ms. The value 255 is
        ' handled separately and printed as 8000 ms, instead of the 7968 the formula would give.
        If Structures.RadioData.IDCodeTable.IDDelay = 255 Then
            strLine = UCase("Selcall start delay:") & Space(23 - Len("Selcall start delay:")) & "8000 ms"
        Else
            strLine = UCase("Selcall start delay:") & Space(23 - Len("Selcall start delay:")) & Int(Structures.RadioData.IDCodeTable.IDDelay / 32 * 1000) & " ms"
        End If
        PrintLine(FileNum, strLine)

        ' The on-time uses the same 1/32 s scale and the same 255 case, so a stored 64 prints 2000
        ' ms.
        If Structures.RadioData.IDCodeTable.IDDuration = 255 Then
            strLine = UCase("Selcall on time:") & Space(23 - Len("Selcall on time:")) & "8000 ms"
        Else
            strLine = UCase("Selcall on time:") & Space(23 - Len("Selcall on time:")) & Int(Structures.RadioData.IDCodeTable.IDDuration / 32 * 1000) & " ms"
        End If
        PrintLine(FileNum, strLine)

        ' Print is used rather than PrintLine, so no line end follows the END marker.
        Print(FileNum, "END")
        FileClose(FileNum)
        ' Assigning to the function name sets the return value, and Exit Function skips the
        ' handler below.
        Save_Print_File_RQT = True
        Exit Function
' Reached from any runtime error after the On Error GoTo. Lines written before the error stay in
' the file, and END is appended after them.
L0:
        MsgBox("Error saving printing data.", MsgBoxStyle.OkOnly, "Saving Print Data Error")
        ' An error raised inside the handler is not caught again here and passes to the caller.
        ' The file is only written and closed if FileOpen succeeded.
        If FileIsOpen Then
            Print(FileNum, "END")
            FileClose(FileNum)
        End If
        ' False tells the caller that the report is incomplete or was not created.
        Save_Print_File_RQT = False
    End Function

End Class
