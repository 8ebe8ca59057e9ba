Module TuningComm

#Region "formattedHex"
	'******************************************************************************
	'FORMATTEDHEX--This function adds leading zeros to hex value
	'	Returns as String
	'******************************************************************************
	Function formattedHex(ByVal dataIn As Byte, ByVal length As Byte) As String

		Dim dataOut As String

		' Padding only adds zeros, so a longer value is returned whole. Example: 10 with length 2
		' gives "0A", and 255 with length 1 gives "FF".
		dataOut = Hex(dataIn)

		While Len(dataOut) < length
			dataOut = "0" & dataOut
		End While

		formattedHex = dataOut

	End Function
#End Region

#Region "formattedHexInt"
    '******************************************************************************
    'FORMATTEDHEXINT--This function adds leading zeros to hex value
    '	Returns as String
    '******************************************************************************
    Function formattedHexInt(ByVal dataIn As Integer, ByVal length As Byte) As String

        Dim dataOut As String

        ' Hex of a negative Integer is its 32-bit two's complement, so -1 gives "FFFFFFFF"
        ' whatever the length.
        dataOut = Hex(dataIn)

        While Len(dataOut) < length
            dataOut = "0" & dataOut
        End While

        formattedHexInt = dataOut

    End Function
#End Region

#Region "formattedString"
	'******************************************************************************
	'FORMATTEDSTRING--This function adds trailing spaces to string
	'	Returns as String
	'******************************************************************************
	Function formattedString(ByVal dataIn As String, ByVal length As Byte) As String

		Dim dataOut As String

		dataOut = dataIn

		' Spaces are only added, never trimmed, so longer text comes back whole. Nothing comes
		' back as length spaces.
		While Len(dataOut) < length
			dataOut = dataOut & " "
		End While

		formattedString = dataOut

	End Function
#End Region

End Module
