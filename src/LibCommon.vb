''' <summary>
''' Converts between numbers and uppercase hexadecimal text: the Byte and Integer overloads pad a
''' one-digit result with a leading zero (10 gives "0A"), the Double overload does not pad, and the
''' parsers read base-16 strings into Int32 or Byte values.
''' </summary>
Module LibCommon

    ''' <summary>
    ''' 汎用的な処理ライブラリ
    ''' </summary>

    '文字列にしてゼロパディングした値を返す
    Public Function ToStringHex(ByVal dbl As Double) As String
        Return Hex(dbl)
    End Function
    Public Function ToStringHex(ByVal buf As Byte) As String
        Dim str As String = Hex(buf)
        If str.Length = 1 Then str = "0" & str
        Return str
    End Function
    Public Function ToStringHex2(ByVal int As Integer) As String
        Dim str As String = Hex(int)
        If str.Length = 1 Then str = "0" & str
        Return str
    End Function

    Public Function ToDoubleHex(ByVal str As String) As Double
        Return System.Convert.ToInt32(str, 16)
    End Function
    Public Function ToByteHex(ByVal str As String) As Byte
        Return System.Convert.ToByte(str, 16)
    End Function

End Module
