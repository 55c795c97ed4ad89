''' <summary>
''' One byte range of one file, split into entries. A copy shares the list array.
''' </summary>
Public Structure ClsData
    '----------------------------------------------------------------
    'クラス変数
    '----------------------------------------------------------------
    Public list() As ClsDataCommon
    Public folderPath As String
    Private filePath As String
    Private startAddress As Double
    Private endAddress As Double

    ''' <summary>
    ''' Reads the range from startHex up to, not including, endHex of path &amp; filePath. Entries
    ''' end at FE, and also at endByteHex when it is given (the spell list passes "FF").
    ''' </summary>
    Public Sub setAll(ByVal path As String, ByVal filePath As String, ByVal startHex As String, ByVal endHex As String, _
                      Optional ByVal endByteHex As String = "")
        folderPath = path
        Me.filePath = filePath
        startAddress = ToDoubleHex(startHex)
        endAddress = ToDoubleHex(endHex)
        If endByteHex = "" Then
            list = createList(path & filePath, startAddress, endAddress)
        Else
            list = createList(path & filePath, startAddress, endAddress, endByteHex)
        End If
    End Sub

    Public Sub setList(ByVal list() As ClsDataCommon)
        Me.list = list
    End Sub

    Public Function getFolderPath() As String
        Return folderPath
    End Function
    Public Function getFilePath() As String
        Return filePath
    End Function

    Public Function getStartAddressDbl() As Double
        Return startAddress
    End Function
    Public Function getEndAddressDbl() As Double
        Return endAddress
    End Function

End Structure
