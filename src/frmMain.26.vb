' Writes the radio's current settings as a fixed-width plain-text report to print.txt in the
' application folder, which replaces any earlier copy. Save_Print_File_RQA writes, in order, a
' header built from form controls and the RadioData structures, a three-column parameter table
' read from fixed rows of DataGridView1, and a selcall tone table from IDCodeTable. It finishes
' with "END". Columns are aligned by padding each piece with Space to a fixed width. The method
' returns True once the file is closed, or False after any runtime error, which it reports in a
' message box.
Partial Public Class frmMain
    Inherits System.Windows.Forms.Form

#Region "Methods"

#Region "Save and Print"

    ''' <summary>
    ''' Any runtime error jumps to errout through On Error GoTo. Padding counts below become
    ''' negative when a label or cell value is longer than its column, and Space then raises an
    ''' error, so overlong text ends in the False path instead of a misaligned line.
    ''' </summary>
    Private Function Save_Print_File_RQA() As Boolean
        On Error GoTo errout

        Dim xtline As String
        Dim x As Integer

        ' x is the file number used by every PrintLine call and by the close in errout.
        x = FreeFile() 'Get File Number

        ' This records the name in form-level state. The path actually opened is built from
        ' AppPath on the next line.
        MyFileName = "Print.txt"

        'header data
        FileOpen(x, AppPath & "\print.txt", OpenMode.Output)

        'Saves The Data From Each Radio Parameter and Writes It To The Print File as well

        Space(62 - lblModel.Text.Length)
        ' The vbNewLine plus PrintLine's own line ending leaves a blank line after the header.
        PrintLine(x, ("RALREDOR RADIO MODEL:") & ModelName & Space(23) & Today & "  " & TimeOfDay & vbNewLine)

        ' Mid$ takes five characters starting at position 6, so a serial "ABCDE12345" prints as
        ' "12345". The 19-character label gets 17 spaces, so the value starts at column 37.
        PrintLine(x, "CASE SERIAL NUMBER:" & Space(36 - Len("CASE SERIAL NUMBER:")) & Mid$(Structures.RadioData.ReadOnlys.SERIALN, 6, 5))
        ' FormatNumber with 2 decimals prints a revision of 1.5 as "1.50".
        PrintLine(x, "FIRMWARE VERSION:" & Space(36 - Len("FIRMWARE VERSION:")) & FormatNumber(fwrev, 2))
        PrintLine(x, "CUSTOMER ID:" & Space(36 - Len("CUSTOMER ID:")) & Structures.RadioData.UserPrefs.EECust & vbLf)
        ' UCase does not change length, so padding measured on the mixed-case text still aligns.
        PrintLine(x, UCase("Append battery message:") & Space(36 - Len("Append battery message:")) & IIf(cmbAppPwrBattMsg.Checked = True, "Yes", "No"))
        ' The extra -1 accounts for the appended colon, keeping label plus colon plus spaces at 36
        ' characters, like the lines above.
        PrintLine(x, UCase(Me.chkLBFAFB.Text) & ":" & Space(36 - Me.chkLBFAFB.Text.Length - 1) & IIf(Me.chkLBFAFB.Checked = True, "Yes", "No"))
        PrintLine(x, UCase(Me.chkEnLocMsg.Text) & ":" & Space(36 - Me.chkEnLocMsg.Text.Length - 1) & IIf(Me.chkEnLocMsg.Checked = True, "Yes", "No"))
        PrintLine(x, UCase(Me.lblMsgDlyTX.Text) & ":" & Space(36 - Me.lblMsgDlyTX.Text.Length - 1) & Me.rtbMsgDlyTX.Text & " SEC" & vbNewLine)

        ' The table uses 23-character columns: description, then the RQA value from cell 0, then
        ' the power option from cell 4.
        xtline = "DESCRIPTION" & Space(23 - Len("DESCRIPTION")) & "RQA" & Space(23 - Len("RQA")) & "POWER OPTIONS"
        PrintLine(x, xtline)

        PrintLine(x, StrDup(59, "-"))

        xtline = "Frequency MHz:" & Space(23 - Len("Frequency MHz:")) & DataGridView1.Rows(0).Cells(0).Value
        ' The second gap depends on the first value's length. A 7-character frequency gets 16
        ' spaces, so cell 4 always starts at column 47.
        xtline = xtline & Space(23 - Len(DataGridView1.Rows(0).Cells(0).Value)) & DataGridView1.Rows(0).Cells(4).Value
        PrintLine(x, xtline)

        xtline = "QC/DQC:" & Space(23 - Len("QC/DQC:")) & DataGridView1.Rows(1).Cells(0).Value
        xtline = xtline & Space(23 - Len(DataGridView1.Rows(1).Cells(0).Value)) & DataGridView1.Rows(1).Cells(4).Value
        PrintLine(x, xtline)

        xtline = "DQC INVERT:" & Space(23 - Len("DQC INVERT:")) & DataGridView1.Rows(2).Cells(0).Value
        xtline = xtline & Space(23 - Len(DataGridView1.Rows(2).Cells(0).Value)) & DataGridView1.Rows(2).Cells(4).Value
        PrintLine(x, xtline)
        '--------------------------------------------------

        xtline = UCase("Selcall ID Reset:") & Space(23 - Len("Selcall ID Reset:")) & DataGridView1.Rows(3).Cells(0).Value
        xtline = xtline & Space(23 - Len(DataGridView1.Rows(3).Cells(0).Value)) & DataGridView1.Rows(3).Cells(4).Value
        PrintLine(x, xtline)

        ' Assist rows print only cell 0 and have no power-option column.
        xtline = UCase("Selcall ID Assist:") & Space(23 - Len("Selcall ID Assist:")) & DataGridView1.Rows(4).Cells(0).Value
        PrintLine(x, xtline)

        xtline = UCase("DTMF Reset:") & Space(23 - Len("DTMF Reset:")) & DataGridView1.Rows(5).Cells(0).Value
        xtline = xtline & Space(23 - Len(DataGridView1.Rows(5).Cells(0).Value)) & DataGridView1.Rows(5).Cells(4).Value
        PrintLine(x, xtline)

        xtline = UCase("DTMF Assist:") & Space(23 - Len("DTMF Assist:")) & DataGridView1.Rows(6).Cells(0).Value
        PrintLine(x, xtline)

        ' Grid row 7 is printed only when companding is enabled. Otherwise the table simply has
        ' one line fewer.
        If CompandingEN = True Then
            xtline = "COMPAND:" & Space(23 - Len("COMPAND:")) & DataGridView1.Rows(7).Cells(0).Value
            xtline = xtline & Space(23 - Len(DataGridView1.Rows(7).Cells(0).Value)) & DataGridView1.Rows(7).Cells(4).Value
            PrintLine(x, xtline)
        End If

        xtline = "ALERT TONE:" & Space(23 - Len("ALERT TONE:")) & DataGridView1.Rows(8).Cells(0).Value
        xtline = xtline & Space(23 - Len(DataGridView1.Rows(8).Cells(0).Value)) & DataGridView1.Rows(8).Cells(4).Value
        PrintLine(x, xtline)

        ' Rows are read out of grid order (17, then 14 and 15, then 18 to 23). Rows 9 to 13 and 16
        ' never appear in the report.
        xtline = UCase("Press and Hold Reset:") & Space(23 - Len("Press and Hold Reset:")) & DataGridView1.Rows(17).Cells(0).Value
        PrintLine(x, xtline)

        xtline = UCase("Holdoff Reset:") & Space(23 - Len("Holdoff Reset:")) & DataGridView1.Rows(14).Cells(0).Value
        PrintLine(x, xtline)

        xtline = UCase("Holdoff Assist:") & Space(23 - Len("Holdoff Assist:")) & DataGridView1.Rows(15).Cells(0).Value
        PrintLine(x, xtline)

        ' Long descriptions are split over two lines. This line carries only the first half, and
        ' the next line carries the rest together with the values.
        xtline = UCase("Play Message On") & Space(23 - Len("Play Message On"))
        PrintLine(x, xtline)

        xtline = UCase("Transmission Reset:") & Space(23 - Len("Transmission Reset:")) & DataGridView1.Rows(18).Cells(0).Value
        xtline = xtline & Space(23 - Len(DataGridView1.Rows(18).Cells(0).Value)) & DataGridView1.Rows(18).Cells(4).Value
        PrintLine(x, xtline)

        xtline = UCase("Play Message On") & Space(23 - Len("Play Message On"))
        PrintLine(x, xtline)

        xtline = UCase("Transmission Assist:") & Space(23 - Len("Transmission Assist:")) & DataGridView1.Rows(19).Cells(0).Value
        xtline = xtline & Space(23 - Len(DataGridView1.Rows(19).Cells(0).Value)) & DataGridView1.Rows(19).Cells(4).Value
        PrintLine(x, xtline)

        xtline = UCase("Number of Message") & Space(23 - Len("Number of Message"))
        PrintLine(x, xtline)

        xtline = UCase("Transmissions Reset:") & Space(23 - Len("Transmissions Reset:")) & DataGridView1.Rows(20).Cells(0).Value
        xtline = xtline & Space(23 - Len(DataGridView1.Rows(20).Cells(0).Value)) & DataGridView1.Rows(20).Cells(4).Value
        PrintLine(x, xtline)

        xtline = UCase("Number of Message") & Space(23 - Len("Number of Message"))
        PrintLine(x, xtline)

        xtline = UCase("Transmissions Assist:") & Space(23 - Len("Transmissions Assist:")) & DataGridView1.Rows(21).Cells(0).Value
        xtline = xtline & Space(23 - Len(DataGridView1.Rows(21).Cells(0).Value)) & DataGridView1.Rows(21).Cells(4).Value
        PrintLine(x, xtline)

        xtline = UCase("Time between") & Space(23 - Len("Time between"))
        PrintLine(x, xtline)

        xtline = UCase("Transmissions Reset:") & Space(23 - Len("Transmissions Reset:")) & DataGridView1.Rows(22).Cells(0).Value
        xtline = xtline & Space(23 - Len(DataGridView1.Rows(22).Cells(0).Value)) & DataGridView1.Rows(22).Cells(4).Value
        PrintLine(x, xtline)

        xtline = UCase("Time between") & Space(23 - Len("Time between"))
        PrintLine(x, xtline)

        xtline = UCase("Transmissions Assist:") & Space(23 - Len("Transmissions Assist:")) & DataGridView1.Rows(23).Cells(0).Value
        ' The trailing vbLf adds a blank line before the selcall table.
        xtline = xtline & Space(23 - Len(DataGridView1.Rows(23).Cells(0).Value)) & DataGridView1.Rows(23).Cells(4).Value & vbLf
        PrintLine(x, xtline)



        'PRINT THE SELCALL CODE TABLE

        xtline = "SELCALL ID" & Space(23 - Len("SELCALL ID")) & "FREQUENCY"
        PrintLine(x, xtline)

        PrintLine(x, StrDup(32, "-"))

        ' Digits 0 to 9 map to IDCODE indexes 0 to 9, each printed with " Hz".
        xtline = "0:" & Space(23 - Len("0:")) & Structures.RadioData.IDCodeTable.IDCODE(0) & " Hz"
        PrintLine(x, xtline)
        xtline = "1:" & Space(23 - Len("1:")) & Structures.RadioData.IDCodeTable.IDCODE(1) & " Hz"
        PrintLine(x, xtline)
        xtline = "2:" & Space(23 - Len("2:")) & Structures.RadioData.IDCodeTable.IDCODE(2) & " Hz"
        PrintLine(x, xtline)
        xtline = "3:" & Space(23 - Len("3:")) & Structures.RadioData.IDCodeTable.IDCODE(3) & " Hz"
        PrintLine(x, xtline)
        xtline = "4:" & Space(23 - Len("4:")) & Structures.RadioData.IDCodeTable.IDCODE(4) & " Hz"
        PrintLine(x, xtline)
        xtline = "5:" & Space(23 - Len("5:")) & Structures.RadioData.IDCodeTable.IDCODE(5) & " Hz"
        PrintLine(x, xtline)
        xtline = "6:" & Space(23 - Len("6:")) & Structures.RadioData.IDCodeTable.IDCODE(6) & " Hz"
        PrintLine(x, xtline)
        xtline = "7:" & Space(23 - Len("7:")) & Structures.RadioData.IDCodeTable.IDCODE(7) & " Hz"
        PrintLine(x, xtline)
        xtline = "8:" & Space(23 - Len("8:")) & Structures.RadioData.IDCodeTable.IDCODE(8) & " Hz"
        PrintLine(x, xtline)
        xtline = "9:" & Space(23 - Len("9:")) & Structures.RadioData.IDCodeTable.IDCODE(9) & " Hz"
        PrintLine(x, xtline)
        ' REPEAT is read from index 14, so indexes 10 to 13 are not printed.
        xtline = "REPEAT:" & Space(23 - Len("REPEAT:")) & Structures.RadioData.IDCodeTable.IDCODE(14) & " Hz"
        PrintLine(x, xtline)


        ' A value of 255 prints a fixed 8000 ms. Any other value is taken as 1/32-second steps and
        ' truncated by Int: 100 gives 3125 ms, and 50 gives 1562.5, printed as 1562 ms.
        If Structures.RadioData.IDCodeTable.IDDelay = 255 Then
            xtline = UCase("Selcall start delay:") & Space(23 - Len("Selcall start delay:")) & "8000 ms"
        Else
            xtline = UCase("Selcall start delay:") & Space(23 - Len("Selcall start delay:")) & Int(Structures.RadioData.IDCodeTable.IDDelay / 32 * 1000) & " ms"
        End If
        PrintLine(x, xtline)
        ' The on-time uses the same encoding as the start delay.
        If Structures.RadioData.IDCodeTable.IDDuration = 255 Then
            xtline = UCase("Selcall on time:") & Space(23 - Len("Selcall on time:")) & "8000 ms"
        Else
            xtline = UCase("Selcall on time:") & Space(23 - Len("Selcall on time:")) & Int(Structures.RadioData.IDCodeTable.IDDuration / 32 * 1000) & " ms"
        End If
        PrintLine(x, xtline)

        ' Print adds no line terminator, so "END" is the last text in the file.
        Print(x, "END")

        FileClose(x)

        Return True

' Reached from any failing statement above. The handle is closed here, so a failed save does not
' leave the file number open.
errout:
        If x > 0 Then FileClose(x)
        MsgBox("Error saving printing data.", vbOKOnly, "Saving Print Data Error")
        Return False
    End Function

#End Region 'Save and Print

#End Region 'Methods

#Region "Event Handlers"
#End Region 'Event Handlers
End Class
