' Builds display labels for radio frequencies and handles two menu commands of the main form.
' dot_star_tag matches a frequency against a fixed table of channel frequencies. It returns the
' formatted frequency, optionally with a channel number, a name and a Wide or Narrow tag, chosen
' by the bandwidth byte and the shared CAN and CAN_GMRS flags. The terminal-mode handler switches
' the form between the terminal panel and the main panels. It disables the radio, file and edit
' menus while terminal mode is on, and on exit restores them according to the shared RadioRead and
' ExpandedModel flags. The read handler repaints the form and then calls ReadRadio.
Partial Public Class frmMain
    Inherits System.Windows.Forms.Form

    ''' <summary>
    ''' Returns FormatFreq's text for the frequency, optionally prefixed with a two-digit channel
    ''' number and followed by a label. bw = 0 selects the wide label and any other value the narrow
    ''' one. For example, 154.57 with bw 0 gives "02  " &amp; formatted &amp; "  Blue Dot  Wide",
    ''' while bw 1 gives "23  " &amp; formatted &amp; "  MURS  Narrow". Prefix numbers are not
    ''' unique across cases: 01 is produced for 154.6 wide, for 151.055 when CAN is set, and for
    ''' 154.1.
    ''' </summary>
    Public Function dot_star_tag(ByVal frequency As Single, ByVal bw As Byte) As String
        'tag nomed channels
        Dim out_str As String = Structures.FormatFreq(frequency)

        ' Each Case compares the Single argument for exact equality with a Single literal. A value
        ' that does not round to the same Single, for example one produced by arithmetic, falls
        ' through to Case Else and gets only the generic Wide/Narrow tag.
        Select Case frequency
            Case Is = 151.625F
                ' For 151.625, 151.82, 151.88, 151.94 and 151.955, bw = 0 leaves out_str
                ' unchanged. The wide result is therefore the bare formatted frequency with no
                ' number or tag, and only the narrow setting gets a label.
                If bw = 0 Then 'wide
                Else
                    out_str = "03  " & out_str & "  Red Dot  Narrow"
                End If
            ' 151.82, 151.88 and 151.94 are numbered 19 to 21 and labeled MURS, but only in narrow
            ' mode.
            Case Is = 151.82F
                If bw = 0 Then 'wide
                Else
                    out_str = "19  " & out_str & "  MURS  Narrow"
                End If
            Case Is = 151.88F
                If bw = 0 Then 'wide
                Else
                    out_str = "20  " & out_str & "  MURS  Narrow"
                End If
            Case Is = 151.94F
                If bw = 0 Then 'wide
                Else
                    out_str = "21  " & out_str & "  MURS  Narrow"
                End If
            Case Is = 151.955F
                If bw = 0 Then 'wide
                Else
                    out_str = "04  " & out_str & "  Purple Dot  Narrow"
                End If
            ' 154.57 and 154.6 carry two meanings. Wide maps to a Dot channel (02 and 01), and
            ' narrow maps to a MURS channel (23 and 22).
            Case Is = 154.57F
                If bw = 0 Then 'wide
                    out_str = "02  " & out_str & "  Blue Dot  Wide"
                Else
                    out_str = "23  " & out_str & "  MURS  Narrow"
                End If
            Case Is = 154.6F
                If bw = 0 Then 'wide
                    out_str = "01  " & out_str & "  Green Dot  Wide"
                Else
                    out_str = "22  " & out_str & "  MURS  Narrow"
                End If
            ' From here through 158.4075, each frequency keeps the same channel number for both
            ' bandwidths and only the final word changes. For example, 151.925 becomes "05  " &
            ' formatted & "  Wide" or "  Narrow".
            Case Is = 151.925F
                If bw = 0 Then 'wide
                    out_str = "05  " & out_str & "  Wide"
                Else
                    out_str = "05  " & out_str & "  Narrow"
                End If
            Case Is = 154.54F
                If bw = 0 Then 'wide
                    out_str = "06  " & out_str & "  Wide"
                Else
                    out_str = "06  " & out_str & "  Narrow"
                End If
            Case Is = 154.515F
                If bw = 0 Then 'wide
                    out_str = "07  " & out_str & "  Wide"
                Else
                    out_str = "07  " & out_str & "  Narrow"
                End If
            Case Is = 154.655F
                If bw = 0 Then 'wide
                    out_str = "08  " & out_str & "  Wide"
                Else
                    out_str = "08  " & out_str & "  Narrow"
                End If
            Case Is = 151.685F
                If bw = 0 Then 'wide
                    out_str = "09  " & out_str & "  Wide"
                Else
                    out_str = "09  " & out_str & "  Narrow"
                End If
            Case Is = 151.715F
                If bw = 0 Then 'wide
                    out_str = "10  " & out_str & "  Wide"
                Else
                    out_str = "10  " & out_str & "  Narrow"
                End If
            Case Is = 151.775F
                If bw = 0 Then 'wide
                    out_str = "11  " & out_str & "  Wide"
                Else
                    out_str = "11  " & out_str & "  Narrow"
                End If
            Case Is = 151.805F
                If bw = 0 Then 'wide
                    out_str = "12  " & out_str & "  Wide"
                Else
                    out_str = "12  " & out_str & "  Narrow"
                End If
            Case Is = 151.835F
                If bw = 0 Then 'wide
                    out_str = "13  " & out_str & "  Wide"
                Else
                    out_str = "13  " & out_str & "  Narrow"
                End If
            Case Is = 151.895F
                If bw = 0 Then 'wide
                    out_str = "14  " & out_str & "  Wide"
                Else
                    out_str = "14  " & out_str & "  Narrow"
                End If
            Case Is = 154.49F
                If bw = 0 Then 'wide
                    out_str = "15  " & out_str & "  Wide"
                Else
                    out_str = "15  " & out_str & "  Narrow"
                End If
            Case Is = 151.655F
                If bw = 0 Then 'wide
                    out_str = "16  " & out_str & "  Wide"
                Else
                    out_str = "16  " & out_str & "  Narrow"
                End If
            Case Is = 151.745F
                If bw = 0 Then 'wide
                    out_str = "17  " & out_str & "  Wide"
                Else
                    out_str = "17  " & out_str & "  Narrow"
                End If
            Case Is = 151.865F
                If bw = 0 Then 'wide
                    out_str = "18  " & out_str & "  Wide"
                Else
                    out_str = "18  " & out_str & "  Narrow"
                End If
            Case Is = 151.7F
                If bw = 0 Then 'wide
                    out_str = "24  " & out_str & "  Wide"
                Else
                    out_str = "24  " & out_str & "  Narrow"
                End If
            Case Is = 151.76F
                If bw = 0 Then 'wide
                    out_str = "25  " & out_str & "  Wide"
                Else
                    out_str = "25  " & out_str & "  Narrow"
                End If
            ' 152.7 through 158.4075 continue the numbering from 26 to 34 with the same
            ' number-plus-bandwidth pattern.
            Case Is = 152.7F
                If bw = 0 Then 'wide
                    out_str = "26  " & out_str & "  Wide"
                Else
                    out_str = "26  " & out_str & "  Narrow"
                End If
            Case Is = 152.885F
                If bw = 0 Then 'wide
                    out_str = "27  " & out_str & "  Wide"
                Else
                    out_str = "27  " & out_str & "  Narrow"
                End If
            Case Is = 152.915F
                If bw = 0 Then 'wide
                    out_str = "28  " & out_str & "  Wide"
                Else
                    out_str = "28  " & out_str & "  Narrow"
                End If
            Case Is = 152.945F
                If bw = 0 Then 'wide
                    out_str = "29  " & out_str & "  Wide"
                Else
                    out_str = "29  " & out_str & "  Narrow"
                End If
            Case Is = 151.5125F
                If bw = 0 Then 'wide
                    out_str = "30  " & out_str & "  Wide"
                Else
                    out_str = "30  " & out_str & "  Narrow"
                End If
            Case Is = 154.5275F
                If bw = 0 Then 'wide
                    out_str = "31  " & out_str & "  Wide"
                Else
                    out_str = "31  " & out_str & "  Narrow"
                End If
            Case Is = 153.005F
                If bw = 0 Then 'wide
                    out_str = "32  " & out_str & "  Wide"
                Else
                    out_str = "32  " & out_str & "  Narrow"
                End If
            Case Is = 158.4F
                If bw = 0 Then 'wide
                    out_str = "33  " & out_str & "  Wide"
                Else
                    out_str = "33  " & out_str & "  Narrow"
                End If
            Case Is = 158.4075F
                If bw = 0 Then 'wide
                    out_str = "34  " & out_str & "  Wide"
                Else
                    out_str = "34  " & out_str & "  Narrow"
                End If
            ' 151.055 is numbered 01 when CAN is set and 35 otherwise. The bandwidth word is
            ' chosen the same way in both branches.
            Case Is = 151.055F
                If CAN Then
                    If bw = 0 Then 'wide
                        out_str = "01  " & out_str & "  Wide"
                    Else
                        out_str = "01  " & out_str & "  Narrow"
                    End If
                Else
                    If bw = 0 Then 'wide
                        out_str = "35  " & out_str & "  Wide"
                    Else
                        out_str = "35  " & out_str & "  Narrow"
                    End If
                End If
            ' The numbering restarts here: 151.115 and 158.94 become 02, and 154.1 becomes 01,
            ' independent of CAN.
            Case Is = 151.115F
                If bw = 0 Then 'wide
                    out_str = "02  " & out_str & "  Wide"
                Else
                    out_str = "02  " & out_str & "  Narrow"
                End If
            Case Is = 154.1F
                If bw = 0 Then 'wide
                    out_str = "01  " & out_str & "  Wide"
                Else
                    out_str = "01  " & out_str & "  Narrow"
                End If
            Case Is = 158.94F
                If bw = 0 Then 'wide
                    out_str = "02  " & out_str & "  Wide"
                Else
                    out_str = "02  " & out_str & "  Narrow"
                End If
            ' In the 462.5625 to 462.7125 group, the frequency is tagged GMRS/FRS only when
            ' CAN_GMRS is set. Otherwise the result is the formatted frequency alone, with no
            ' channel number or bandwidth word, so bw is ignored for these values.
            Case Is = 462.5625F
                If CAN_GMRS Then
                    out_str = out_str & "  GMRS/FRS"
                End If
            Case Is = 462.5875F
                If CAN_GMRS Then
                    out_str = out_str & "  GMRS/FRS"
                End If
            Case Is = 462.6125F
                If CAN_GMRS Then
                    out_str = out_str & "  GMRS/FRS"
                End If
            Case Is = 462.6375F
                If CAN_GMRS Then
                    out_str = out_str & "  GMRS/FRS"
                End If
            Case Is = 462.6625F
                If CAN_GMRS Then
                    out_str = out_str & "  GMRS/FRS"
                End If
            Case Is = 462.6875F
                If CAN_GMRS Then
                    out_str = out_str & "  GMRS/FRS"
                End If
            Case Is = 462.7125F
                If CAN_GMRS Then
                    out_str = out_str & "  GMRS/FRS"
                End If

            ' The 467.5625 to 467.7125 group works the same way, appending FRS when CAN_GMRS is
            ' set and returning the bare frequency otherwise.
            Case Is = 467.5625F
                If CAN_GMRS Then out_str = out_str & "  FRS"
            Case Is = 467.5875F
                If CAN_GMRS Then out_str = out_str & "  FRS"
            Case Is = 467.6125F
                If CAN_GMRS Then out_str = out_str & "  FRS"
            Case Is = 467.6375F
                If CAN_GMRS Then out_str = out_str & "  FRS"
            Case Is = 467.6625F
                If CAN_GMRS Then out_str = out_str & "  FRS"
            Case Is = 467.6875F
                If CAN_GMRS Then out_str = out_str & "  FRS"
            Case Is = 467.7125F
                If CAN_GMRS Then out_str = out_str & "  FRS"

            ' In the 462.55 to 462.725 group, a set CAN_GMRS always gives the GMRS label. With the
            ' flag clear, 462.575, 462.625 and 462.675 get a colored Dot label with the bandwidth
            ' word, while 462.55, 462.6, 462.65, 462.7 and 462.725 return the bare frequency.
            Case Is = 462.55F
                If CAN_GMRS Then out_str = out_str & "  GMRS"
            Case Is = 462.575F
                If CAN_GMRS Then
                    out_str = out_str & "  GMRS"
                Else
                    If bw = 0 Then
                        out_str = out_str & "  White Dot Wide"
                    Else
                        out_str = out_str & "  White Dot Narrow"
                    End If
                End If
            Case Is = 462.6F
                If CAN_GMRS Then out_str = out_str & "  GMRS"
            Case Is = 462.625F
                If CAN_GMRS Then
                    out_str = out_str & "  GMRS"
                Else
                    If bw = 0 Then
                        out_str = out_str & "  Black Dot Wide"
                    Else
                        out_str = out_str & "  Black Dot Narrow"
                    End If
                End If
            Case Is = 462.65F
                If CAN_GMRS Then out_str = out_str & "  GMRS"
            Case Is = 462.675F
                If CAN_GMRS Then
                    out_str = out_str & "  GMRS"
                Else
                    If bw = 0 Then
                        out_str = out_str & "  Orange Dot Wide"
                    Else
                        out_str = out_str & "  Orange Dot Narrow"
                    End If
                End If
            Case Is = 462.725F
                If CAN_GMRS Then out_str = out_str & "  GMRS"
            Case Is = 462.7F
                If CAN_GMRS Then out_str = out_str & "  GMRS"

            ' From here the flag works the other way. When CAN_GMRS is set, the empty first branch
            ' leaves the bare frequency. The Dot, Star, letter or plain bandwidth label is added
            ' only when the flag is clear.
            Case Is = 464.5F
                If CAN_GMRS Then
                ElseIf bw = 0 Then
                    out_str = out_str & "  Brown Dot Wide"
                Else
                    out_str = out_str & "  Brown Dot Narrow"
                End If
            Case Is = 464.55F
                If CAN_GMRS Then
                ElseIf bw = 0 Then
                    out_str = out_str & "  Yellow Dot Wide"
                Else
                    out_str = out_str & "  Yellow Dot Narrow"
                End If

            ' 467.85 to 467.925 map to the Silver, Gold, Red and Blue Star labels, each with the
            ' bandwidth word taken from bw.
            Case Is = 467.85F
                If CAN_GMRS Then
                ElseIf bw = 0 Then
                    out_str = out_str & "  Silver Star Wide"
                Else
                    out_str = out_str & "  Silver Star Narrow"
                End If
            Case Is = 467.875F
                If CAN_GMRS Then
                ElseIf bw = 0 Then
                    out_str = out_str & "  Gold Star Wide"
                Else
                    out_str = out_str & "  Gold Star Narrow"
                End If
            Case Is = 467.9F
                If CAN_GMRS Then
                ElseIf bw = 0 Then
                    out_str = out_str & "  Red Star Wide"
                Else
                    out_str = out_str & "  Red Star Narrow"
                End If
            Case Is = 467.925F
                If CAN_GMRS Then
                ElseIf bw = 0 Then
                    out_str = out_str & "  Blue Star Wide"
                Else
                    out_str = out_str & "  Blue Star Narrow"
                End If

            Case Is = 467.7625F
                If CAN_GMRS Then
                ElseIf bw = 0 Then
                    out_str = out_str & "  J Wide"
                Else
                    out_str = out_str & "  J Narrow"
                End If
            Case Is = 467.8125F
                If CAN_GMRS Then
                ElseIf bw = 0 Then
                    out_str = out_str & "  K Wide"
                Else
                    out_str = out_str & "  K Narrow"
                End If

            ' Unlike the neighbouring cases, no name is added for 464.8375, only the bandwidth
            ' word, and only when CAN_GMRS is clear.
            Case Is = 464.8375F
                If CAN_GMRS Then
                ElseIf bw = 0 Then
                    out_str = out_str & " Wide"
                Else
                    out_str = out_str & " Narrow"
                End If

            ' Any frequency not listed gets only the bandwidth word. With bw 1, for example, the
            ' result is the formatted frequency followed by "  Narrow".
            Case Else
                If bw = 0 Then 'wide
                    out_str = out_str & "  Wide"
                Else
                    out_str = out_str & "  Narrow"
                End If
        End Select

        ' out_str always begins with or contains FormatFreq's text. Cases only prepend a channel
        ' number or append labels, so callers can rely on the frequency being present.
        Return out_str
    End Function

    ''' <summary>
    ''' The Checked state of the menu item is the toggle. If it is checked, terminal mode is left
    ''' and the item unchecked; otherwise terminal mode is entered and the item checked.
    ''' </summary>
    Private Sub TerminalModeToolStripMenuItem_Click(sender As Object, e As EventArgs) Handles TerminalModeToolStripMenuItem.Click
        ' Refresh forces an immediate repaint of the form before the panels and menu items are
        ' swapped.
        Me.Refresh()
        ' Exit branch: hide the terminal panel and re-enable the commands that entering terminal
        ' mode switched off.
        If TerminalModeToolStripMenuItem.Checked Then
            gbterminal.Visible = False
            TerminalModeToolStripMenuItem.Checked = False

            ReadRadioToolStripMenuItem.Enabled = True

            If True Then DebugToolStripMenuItem.Enabled = True

            ' Program Radio is re-enabled only if a radio has already been read, because RadioRead
            ' gates it. Read, firmware, debug, edit and open are re-enabled unconditionally.
            If RadioRead Then ProgramRadioToolStripMenuItem.Enabled = True
            UpgradeFirmwareToolStripMenuItem.Enabled = True

            EditToolStripMenuItem.Enabled = True

            OpenFileToolStripMenuItem.Enabled = True
            ' The main panel that returns depends on ExpandedModel. If nothing has been read, no
            ' main panel is shown and Save, Print and Print Preview stay disabled.
            If RadioRead Then
                If ExpandedModel Then
                    gbMain_2.Visible = True
                Else
                    gbMain.Visible = True
                End If

                SaveFileToolStripMenuItem.Enabled = True
                PrintToolStripMenuItem.Enabled = True
                mfilePrintPreview.Enabled = True
            End If
        Else
            ' Entering terminal mode hides both main panels regardless of ExpandedModel, so only
            ' gbterminal is visible.
            gbMain.Visible = False
            gbMain_2.Visible = False

            gbterminal.Visible = True
            TerminalModeToolStripMenuItem.Checked = True

            ' All read, program, firmware, debug, edit and file commands are disabled while the
            ' terminal is shown. They come back only when this item is toggled again.
            ReadRadioToolStripMenuItem.Enabled = False

            If True Then DebugToolStripMenuItem.Enabled = False

            ProgramRadioToolStripMenuItem.Enabled = False
            UpgradeFirmwareToolStripMenuItem.Enabled = False

            EditToolStripMenuItem.Enabled = False

            OpenFileToolStripMenuItem.Enabled = False
            SaveFileToolStripMenuItem.Enabled = False
            PrintToolStripMenuItem.Enabled = False
            mfilePrintPreview.Enabled = False
        End If
    End Sub

    ''' <summary>
    ''' Because Read Radio is disabled in terminal mode and WinForms does not raise Click for a
    ''' disabled item, this handler runs only while the main view is active.
    ''' </summary>
    Private Sub ReadRadioToolStripMenuItem_Click(sender As Object, e As EventArgs) Handles ReadRadioToolStripMenuItem.Click
        ' The form is repainted first so it is redrawn before ReadRadio starts its work.
        Me.Refresh()

        ReadRadio()
    End Sub

End Class
