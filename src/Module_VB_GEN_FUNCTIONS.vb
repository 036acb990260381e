''' <summary>
''' General conversion functions used by the GUI and APP layers.
''' </summary>
Module Module_VB_GEN_FUNCTIONS

    ''' <summary>
    ''' Keeps the low 16 bits of a frame, e.g. 122880 gives &amp;HE000.
    ''' </summary>
    Public Function CInteger(ByVal Value As Integer) As Integer
        Return Value And &HFFFF
    End Function

    ''' <summary>
    ''' Hex text padded with zeros to Digits, e.g. &amp;H5A with 4 gives "005A".
    ''' </summary>
    Public Function CHex(ByVal Value As Integer, ByVal Digits As Integer) As String
        Return Hex(Value).PadLeft(Digits, "0"c)
    End Function

    ''' <summary>
    ''' Binary text of the low Bits bits, e.g. 5 with 16 gives "0000000000000101".
    ''' </summary>
    Public Function CBin(ByVal Value As Integer, ByVal Bits As Integer) As String
        Return Right(Convert.ToString(Value, 2).PadLeft(Bits, "0"c), Bits)
    End Function

    ''' <summary>
    ''' Reads typed text as a number in the format of the format combobox index: 0 Dec, 1 Bin,
    ''' 2 Hex. Like Val, only the leading number counts and text that is none gives 0. The result
    ''' is not cut to a byte.
    ''' </summary>
    Public Function CONV_TxtToByte(ByVal Txt As String, ByVal Format As Integer) As Integer
        Dim Value As Integer = 0
        Select Case Format
            Case 1
                For Each Digit As Char In Trim(Txt)
                    If Digit <> "0"c AndAlso Digit <> "1"c Then Exit For
                    Value = Value * 2 + CInt(CStr(Digit))
                Next
            Case 2
                Value = CInt(Val("&H" & Trim(Txt)))
            Case Else
                Value = CInt(Val(Txt))
        End Select
        Return Value
    End Function

    ''' <summary>
    ''' The even-parity bit of the low Bits bits: True where they hold an odd count of ones.
    ''' </summary>
    Public Function ParityCalcEven(ByVal Value As Integer, ByVal Bits As Integer) As Boolean
        Dim Ones As Integer = 0
        For Bit As Integer = 0 To Bits - 1
            If ((Value >> Bit) And 1) = 1 Then Ones = Ones + 1
        Next
        Return (Ones Mod 2) = 1
    End Function

End Module
