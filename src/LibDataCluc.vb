''' <summary>
''' Builds and rebuilds lists of text records held in a byte range of a binary file. createList
''' reads the whole file, walks the bytes from beginAddress up to endAddress - 1, and cuts a record
''' at each FE byte (or also at a second given byte in the overload), storing its start and end
''' address, its hex text and the text produced by charConv. reculcList goes the other way after
''' edits: it re-encodes each record's text with charDeconv and lays the records back to back from
''' the first start address, so the addresses follow the new lengths.
''' </summary>
Module LibDataCluc

    ''' <summary>
    ''' データ計算用のライブラリ-生成
    ''' </summary>

    Public Function createList(ByVal path As String, _
                               ByVal beginAddress As Double, _
                               ByVal endAddress As Double) As ClsDataCommon()

        Dim list() As ClsDataCommon '戻り値

        Try

            Dim fs As System.IO.FileStream = New System.IO.FileStream(path, System.IO.FileMode.Open)
            Dim len As Long = fs.Length
            ' The buffer holds the whole file, so the loop indexes are absolute file offsets; an
            ' endAddress past the file length raises an index error that the first Catch reports.
            Dim buf(len - 1) As Byte

            '読み込む
            fs.Read(buf, 0, fs.Length)
            fs.Close()

            Dim counter As Integer
            Dim str As String = ""
            Dim i As Double

            ' Example: bytes 41 42 FE 43 FE at offsets 10 to 14 give two records, "41 42 FE" from
            ' A to C and "43 FE" from D to E. Bytes after the last terminator leave a final
            ' element with only a start address.
            For i = beginAddress To endAddress - 1

                ReDim Preserve list(counter)

                ' An empty accumulator marks the first byte of a new record, so the start address
                ' is set only there.
                If str = "" Then
                    list(counter).setStartAddress(Hex(i))
                End If

                str = str & ToStringHex(buf(i))

                If ToStringHex(buf(i)) = "FE" Then
                    list(counter).setEndAddress(Hex(i))
                    list(counter).setParamHex(str)
                    list(counter).setParam(charConv(list(counter), buf))
                    counter = counter + 1
                    str = ""
                Else
                    ' Bytes inside a record are joined by single spaces; the terminator byte is
                    ' not followed by one, because the accumulator is reset.
                    str = str & " "
                End If


            Next

            createList = list

        Catch ex As Exception When System.IO.File.Exists(path)

            ' A file that is there but cannot be read or split is reported with the cause. Either
            ' way the function then returns Nothing.
            MsgBox(ex.Message & vbCrLf & path)

        Catch ex As Exception

            MsgBox("ファイルがありません。" & vbCrLf & path)

        End Try

    End Function

    Public Function createList(ByVal path As String, _
                                   ByVal beginAddress As Double, _
                                   ByVal endAddress As Double, _
                                   ByVal str As String) As ClsDataCommon()

        Dim list() As ClsDataCommon '戻り値

        Try

            Dim fs As System.IO.FileStream = New System.IO.FileStream(path, System.IO.FileMode.Open)
            Dim len As Long = fs.Length
            Dim buf(len - 1) As Byte

            '読み込む
            fs.Read(buf, 0, fs.Length)
            fs.Close()

            Dim counter As Integer
            Dim data As String = ""
            Dim i As Double

            For i = beginAddress To endAddress - 1

                ReDim Preserve list(counter)

                If data = "" Then
                    list(counter).setStartAddress(Hex(i))
                End If

                data = data & ToStringHex(buf(i))

                ' The extra terminator is compared with the two-digit uppercase text of each byte,
                ' so the caller must pass a form such as "FF".
                If ToStringHex(buf(i)) = "FE" Or ToStringHex(buf(i)) = str Then
                    list(counter).setEndAddress(Hex(i))
                    list(counter).setParamHex(data)
                    list(counter).setParam(charConv(list(counter), buf))
                    counter = counter + 1
                    data = ""
                Else
                    data = data & " "
                End If


            Next

            createList = list

        Catch ex As Exception When System.IO.File.Exists(path)

            MsgBox(ex.Message & vbCrLf & path)

        Catch ex As Exception

            MsgBox("ファイルがありません。" & vbCrLf & path)

        End Try

    End Function

    Public Function reculcList(ByVal data As ClsData, ByVal flg As Boolean, ByVal flg2 As Boolean) As ClsData

        Dim list() As ClsDataCommon = data.list
        Dim i As Integer

        For i = 0 To list.Length - 1
            list(i).setParam(data.list(i).getParam)
            list(i).setParamHex(charDeconv(data.list(i).getParam))
            If i = 0 Then
                list(i).setStartAddress(data.list(i).getStartAddressDbl)
            Else
                ' Each record starts one byte after the previous record's end, so a longer or
                ' shorter edited text shifts every later record.
                list(i).setStartAddress(data.list(i - 1).getEndAddressDbl + 1)
            End If
            ' End is start plus the byte count minus one; a record starting at 100 with three hex
            ' bytes ends at 102.
            list(i).setEndAddress(list(i).getStartAddressDbl + list(i).getParamHexStrSplit.Length - 1)
        Next

        data.setList(list)

        ' Only when flg is True does the whole data set pass through charDeconv2, with flg2 handed
        ' on to it.
        If flg = True Then
            data = charDeconv2(data, flg2)
        End If

        reculcList = data

    End Function

End Module
