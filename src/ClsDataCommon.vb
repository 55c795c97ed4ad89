''' <summary>
''' One entry of a list: its text, its codes as space-separated hex tokens ("12 34 FE") and the
''' file offsets of its first and last byte.
''' </summary>
Public Structure ClsDataCommon
    '----------------------------------------------------------------
    'クラス変数
    '----------------------------------------------------------------
    Public param As String
    Private paramHex As String
    Private startAddress As Double
    Private endAddress As Double

    Public Sub setParam(ByVal str As String)
        param = str
    End Sub
    Public Function getParam() As String
        Return param
    End Function

    Public Sub setParamHex(ByVal str As String)
        paramHex = str
    End Sub
    Public Function getParamHexStr() As String
        Return paramHex
    End Function
    Public Function getParamHexStrSplit() As String()
        Return paramHex.Split(" ")
    End Function

    ''' <summary>
    ''' The hex form ("64") and the number form (100) store the same address.
    ''' </summary>
    Public Sub setStartAddress(ByVal str As String)
        startAddress = ToDoubleHex(str)
    End Sub
    Public Sub setStartAddress(ByVal dbl As Double)
        startAddress = dbl
    End Sub
    Public Function getStartAddressDbl() As Double
        Return startAddress
    End Function

    Public Sub setEndAddress(ByVal str As String)
        endAddress = ToDoubleHex(str)
    End Sub
    Public Sub setEndAddress(ByVal dbl As Double)
        endAddress = dbl
    End Sub
    Public Function getEndAddressDbl() As Double
        Return endAddress
    End Function

End Structure
