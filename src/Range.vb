Imports OBVORIA.Structures

Module Range

    'Field Types
    Const INTEGER_FIELD As Integer = 0
    ''' <summary>
    ''' These numbers must match the Case values in goodKey, which tests 0 to 4 directly.
    ''' </summary>
    Const DOUBLE_FIELD As Integer = 1
    Const FREQ_FIELD As Integer = 2
    Const PHONE_FIELD As Integer = 3
    Const TEXT_FIELD As Integer = 4

    'Other Local stuff pretty much...
    Dim thisFieldType As Integer
    ''' <summary>
    ''' These values are shared by every check in this module, so each call overwrites what the
    ''' previous one parsed. Read them only right after the parse that set them.
    ''' </summary>
    Dim thisMax As Double
    Dim thisMin As Double
    Dim thisMinDigits As Integer

#Region "Frequency RangeCheck"
    '******************************************************************************
    'Purpose: This is a differnet rangecheck procedure than the others because
    '    it was quite a bit easier and cleaner to do it this way...
    'Inputs: Field to be checked
    'Returns: Pass or fail (Boolean)
    'Date:  Maybe a long time.
    '******************************************************************************

    Public Function FreqRangeCheck(ByRef field As TextBox, ByRef RadioData As t_Radio) As Boolean

        Dim Index As Integer

        ' Passes unless the text lies outside the radio's limits. An empty box is first set to 0,
        ' which fails whenever the low limit is above zero.
        FreqRangeCheck = True

        If (field.Text = "") Then field.Text = "0"

        ' The limits are stored as channel numbers. freqToStr turns them into MHz text and Val
        ' reads it back, so a limit of 0 or less becomes "" and then 0.
        thisMax = Val(freqToStr(RadioData.ReadOnlys.RADFRQH))

        thisMin = Val(freqToStr(RadioData.ReadOnlys.RADFRQL))

        ' The Text is converted to a number for each comparison, so both limits are inclusive.
        If ((Not IsNumeric(field.Text)) OrElse ((field.Text > thisMax) Or (field.Text < thisMin))) Then

            field.ForeColor = Color.Red

            MsgBox("Frequency entered is outside the radio's specified range of " &
                     thisMin & " to " & thisMax & " MHz", _
                     MsgBoxStyle.Exclamation + MsgBoxStyle.OkOnly, "Warning!")
            ' Colours are reset as soon as the box closes, so red shows only while the warning is
            ' open. The entered text is left as typed.
            field.ForeColor = Color.Black
            field.BackColor = Color.White
            FreqRangeCheck = False

        End If

    End Function
#End Region

#Region "Frequency RangeCheck with OK"
    '******************************************************************************
    'Purpose: This is a differnet rangecheck procedure than the others because
    '    it was quite a bit easier and cleaner to do it this way...
    'Inputs: Field to be checked
    'Returns: Pass or fail (Boolean)
    'Date:  Maybe a long time.
    '******************************************************************************

    Public Function FreqRangeCheck(ByRef field As RichTextBox, ByRef RadioData As t_Radio) As Boolean

        Dim Index As Integer
        Dim msg As String
        Dim rsp As String

        ' Unlike the TextBox version, an out-of-range frequency can be kept: answering OK returns
        ' True.
        FreqRangeCheck = True

        If (field.Text = "") Then field.Text = "0"

        thisMax = Val(freqToStr(RadioData.ReadOnlys.RADFRQH))

        thisMin = Val(freqToStr(RadioData.ReadOnlys.RADFRQL))

        If ((field.Text > thisMax) Or (field.Text < thisMin)) Then

            field.ForeColor = Color.Red

            msg = 1

            msg = "Warning! The frequency entered is outside the radio's specified range of " _
                  & vbCr & thisMin & " to " & thisMax & " MHz. Using out of band frequencies may reduce" _
                  & vbCr & "the radio's performance or render it inoperative on that channel. Select " _
                  & vbCr & """OK"" to use the entered frequency, or ""Cancel""."

            rsp = MsgBox(msg, MsgBoxStyle.OkCancel, "Warning!")
            ' MsgBoxResult.Ok is 1. Cancel, or closing the box, gives another value and the check
            ' fails.
            If rsp <> 1 Then
                field.ForeColor = Color.Black
                field.BackColor = Color.White
                FreqRangeCheck = False
            End If

            ' Colours are reset whatever the answer.
            field.ForeColor = Color.Black
            field.BackColor = Color.White

        End If

    End Function
#End Region

#Region "CompareMinMax"
    '******************************************************************************
    'Purpose: Compares entered value against min and max values and 
    '    warns if out of bounds
    'Inputs: Field to be checked
    'Returns: Pass or fail (Boolean)
    '******************************************************************************
    Public Function CompareMinMax(ByRef field As TextBox) As Boolean


        ' Reloads thisMin and thisMax from this field's Tag, so limits from an earlier check do
        ' not carry over.
        ParseFieldMinMax(field.Tag)

        ' An empty field is treated as 0, and the 0 is written back into the box.
        If field.Text = "" Then field.Text = "0"

        If (Not IsNumeric(field.Text)) OrElse field.Text > thisMax Then

            field.ForeColor = Color.Red

            MsgBox("Value must be between " & thisMin & " and " & _
                thisMax, MsgBoxStyle.Exclamation, "Out of Range!")
            field.ForeColor = Color.Black
            field.BackColor = Color.White
            ' A rejected value is cleared rather than restored, and the main form is shown again.
            field.Text = ""
            CompareMinMax = False
            frmMain.Show()

        ElseIf field.Text < thisMin Then

            field.ForeColor = Color.Red

            MsgBox("Value must be between " & thisMin & " and " & _
                thisMax, MsgBoxStyle.Exclamation, "Out of Range!")
            field.ForeColor = Color.Black
            field.BackColor = Color.White
            field.Text = ""

            CompareMinMax = False
            frmMain.Show()

        Else
            CompareMinMax = True

        End If

    End Function
#End Region

#Region "CompareMinMax"
    '******************************************************************************
    'Purpose: Compares entered value against min and max values and 
    '    warns if out of bounds
    'Inputs: Field to be checked
    'Returns: Pass or fail (Boolean)
    '******************************************************************************
    Public Function CompareMinMax(ByRef field As RichTextBox) As Boolean


        ' Same rules as the TextBox version: empty becomes 0, and out-of-range text is cleared.
        ParseFieldMinMax(field.Tag)

        If field.Text = "" Then field.Text = "0"

        If (Not IsNumeric(field.Text)) OrElse field.Text > thisMax Then

            field.ForeColor = Color.Red

            MsgBox("Value must be between " & thisMin & " and " & _
                thisMax, MsgBoxStyle.Exclamation, "Out of Range!")
            field.ForeColor = Color.Black
            field.BackColor = Color.White
            field.Text = ""
            CompareMinMax = False
            frmMain.Show()

        ElseIf field.Text < thisMin Then

            field.ForeColor = Color.Red

            MsgBox("Value must be between " & thisMin & " and " & _
                thisMax, MsgBoxStyle.Exclamation, "Out of Range!")
            field.ForeColor = Color.Black
            field.BackColor = Color.White
            field.Text = ""

            CompareMinMax = False
            frmMain.Show()

        Else
            CompareMinMax = True

        End If

    End Function
#End Region

#Region "ParseFieldMinMax"
    '******************************************************************************
    'Purpose: Finds the MIN and MAX values embedded in the field's Tag
    'Inputs: Field to be checked
    '******************************************************************************
    Private Sub ParseFieldMinMax(ByVal varstr As String)

        Dim Index As Integer
        Dim tstr As String
        Dim tchr As String

        ' Example: if the Tag reads "-10|250|" from its third character, thisMin is -10 with
        ' thisMinDigits 3 and thisMax is 250.
        tstr = ""
        ' Characters 1 and 2 are skipped. The first is the type letter that ParseFieldType reads.
        Index = 3
        Dim Flag1 As Boolean = False

        ' Parse out the current field type and it's Min and Max values
        ' from the field's .Tag.  This tag is set when the program is 
        ' initialized.
        Do
            ' Mid returns "" past the end, which ends the loop. Text after the last "|" is
            ' dropped, so the Tag must end with "|" for the max to be read.
            tchr = Mid(varstr, Index, 1)
            If tchr = "|" Then

                ' The first value becomes thisMin. Every later value overwrites thisMax, so with
                ' more than two values the last one wins.
                If Flag1 Then
                    thisMax = tstr
                Else
                    thisMin = tstr
                    ' Counts characters as written, so "007" gives 3.
                    thisMinDigits = Len(tstr)
                End If
                tstr = ""
                Flag1 = True
            Else
                tstr = tstr & tchr
            End If
            Index = Index + 1
        Loop Until tchr = ""

    End Sub
#End Region

#Region "ParseFieldType"
    '******************************************************************************
    'Purpose: Parses the field type out of the field's Tag
    'Inputs: Field to be checked
    '******************************************************************************
    Private Sub ParseFieldType(ByVal varstr As String)

        'Used to read certain fields character by character
        Dim bbyte As Byte
        Dim fieldName As String

        ' Only the first character counts. A letter other than D, F, I, P or T leaves
        ' thisFieldType at its previous value.
        bbyte = Asc(Left(varstr, 1))

        ' Parse out the current field type and it's Min and Max values
        ' from the field's .Tag.  This tag is set when the program is 
        ' initialized.
        Select Case bbyte
            Case Asc("D")
                thisFieldType = DOUBLE_FIELD
            Case Asc("F")
                thisFieldType = FREQ_FIELD
            Case Asc("I")
                thisFieldType = INTEGER_FIELD
            Case Asc("P")
                thisFieldType = PHONE_FIELD
            Case Asc("T")
                thisFieldType = TEXT_FIELD
        End Select

    End Sub
#End Region

#Region "goodKey"
    'Pass this the field type and the preceding ASCII keystroke code.
    'Returns True if the character works with the current field Type.

    Private Function goodKey(ByVal fieldType As Integer, ByVal tbyte As Byte) As Boolean

        ' Digits are never accepted here; each type passes only the characters in its own case,
        ' and an unknown type returns False.
        Select Case fieldType

            Case 0                              'LIST_BOX (NUMERIC)
                ' A minus sign is allowed only when the minimum from the last parsed Tag is
                ' negative.
                If ((thisMin < 0) And (tbyte = Asc("-"))) Then goodKey = True : Exit Function
            Case 1, 2                           'DOUBLE & FREQ FIELDS
                If (tbyte = Asc(".")) Then goodKey = True : Exit Function
            Case 3                              'PHONE NUMBER FIELD
                If (tbyte = Asc("#")) Or (tbyte = Asc("*")) Or (tbyte = Asc(",")) Then goodKey = True : Exit Function
            Case 4                                 'TEXT FIELDS
                ' Text fields take any printable ASCII character, space (32) through tilde (126).
                If (tbyte >= 32) And (tbyte <= 126) Then goodKey = True : Exit Function

        End Select

        'Or didn't pass...
        goodKey = False

    End Function
#End Region

#Region "ErrorCheck"
    '******************************************************************************
    'Purpose: Called by all forms. Checks the field's value against the Min
    '    and Max values in the field's Tag.

    'Inputs: Field to be checked
    '******************************************************************************
    Public Function RangeCheck(ByVal field As TextBox) As Boolean

        Dim fieldData As String

        RangeCheck = False

        ' An empty field returns False with no warning and is not set to 0, unlike CompareMinMax.
        If field.Text = "" Then
            Exit Function
        End If

        fieldData = field.Text

        ' Limits and type are parsed before CompareMinMax, which parses the limits again itself.
        ParseFieldMinMax(field.Tag)
        ParseFieldType(field.Tag)
        RangeCheck = CompareMinMax(field)

    End Function
#End Region

#Region "RangeCheck"
    '******************************************************************************
    'Purpose: Called by all forms. Checks the field's value against the Min
    '    and Max values in the field's Tag.

    'Inputs: Field to be checked
    '******************************************************************************
    Public Function RangeCheck(ByVal field As RichTextBox) As Boolean

        Dim fieldData As String

        RangeCheck = False

        If field.Text = "" Then
            Exit Function
        End If

        fieldData = field.Text

        ParseFieldMinMax(field.Tag)
        ParseFieldType(field.Tag)
        RangeCheck = CompareMinMax(field)

    End Function
#End Region

End Module
