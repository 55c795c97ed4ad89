''' <summary>
''' Reads, backs up, writes and dumps the files edited through ClsData. writeFile joins every
''' record's hex text into one space-separated byte list, checks its length against the fixed region
''' of the file, and splices it into a copy of the file: bytes before the region are kept, the new
''' bytes go in, any shortfall is padded with FA, the last new byte goes at the region's final
''' address, and bytes after are kept before the file is overwritten. debugFile writes each record's
''' hex text as one Shift_JIS line.
''' </summary>
Module LibFile

    ''' <summary>
    ''' ファイル処理用のライブラリ
    ''' </summary>

    '指定のパスのファイルリードを行う
    Public Function readFile(ByVal path As String) As Byte()

        Dim fs As System.IO.FileStream = New System.IO.FileStream(path, System.IO.FileMode.Open)
        Dim len As Long = fs.Length
        Dim buf(len - 1) As Byte

        '読み込む
        fs.Read(buf, 0, fs.Length)
        fs.Close()

        Return buf

    End Function

    Public Sub createBuckupFile(ByVal folderPath As String, ByVal filePath As String)

        ' The relative file path begins with a backslash and is appended straight to the folder;
        ' an existing .bak copy is overwritten.
        System.IO.File.Copy(folderPath & filePath, folderPath & filePath & ".bak", True)

    End Sub

    Public Sub writeFile(ByVal data As ClsData, ByVal title As String)

        Dim startFgAddress As Double = data.getStartAddressDbl
        ' The region runs from startFgAddress to endFgAddress inclusive, so it holds endFgAddress
        ' - startFgAddress + 1 bytes.
        Dim endFgAddress As Double = data.getEndAddressDbl - 1

        '書き込む単語を作成
        Dim word As String = ""
        Dim i As Integer
        For i = 0 To data.list.Length - 1
            If i = data.list.Length - 1 Then   'ラス前のスペースを除去
                word = word & data.list(i).getParamHexStr
            Else
                word = word & data.list(i).getParamHexStr & " "
            End If
        Next

        '書き込む単語数が書き込み可能かどうか
        Dim moji As String() = word.Split(" ")
        ' Example: start 100 and end 104 give room for five bytes; seven bytes report an excess of
        ' 2 and stop, three bytes offer to pad 2 bytes with FA.
        If (endFgAddress - startFgAddress) < moji.Length - 1 Then
            Dim str As String
            str = title & "　　(" & data.getFolderPath & data.getFilePath & ")" & vbCrLf & vbCrLf & vbCrLf
            str = str & "書き込み可能サイズを " & moji.Length - 1 - (endFgAddress - startFgAddress) & " バイトオーバーしています。"
            str = str & vbCrLf & "書き込みを中止します。"
            MsgBox(str)
            Exit Sub
        ElseIf (endFgAddress - startFgAddress) > moji.Length - 1 Then
            Dim str As String
            str = title & "　　(" & data.getFolderPath & data.getFilePath & ")" & vbCrLf & vbCrLf & vbCrLf
            str = str & "書き込み可能サイズまで " & (endFgAddress - startFgAddress) - (moji.Length - 1) & " バイト不足しています。"
            str = str & vbCrLf & "空白文字(FA)で埋めますか？"
            Dim msg As Integer = MsgBox(str, MsgBoxStyle.YesNo)
            If msg = vbNo Then
                MsgBox("書き込みを中止します。")
                Exit Sub
            End If
        End If

        '入れ替えるアドレスを計算
        Dim fs As System.IO.FileStream = New System.IO.FileStream(data.getFolderPath & data.getFilePath, System.IO.FileMode.Open)
        Dim len As Long = fs.Length
        Dim bufbeforeDel(len - 1) As Byte
        ' The output buffer has the original length, so writing never changes the file size.
        Dim buf(len - 1) As Byte

        '読み込む
        fs.Read(bufbeforeDel, 0, fs.Length)
        fs.Close()

        Dim j As Double
        j = 0

        '置き換える前まで
        Dim i2 As Double
        For i2 = 0 To startFgAddress - 1
            buf(i2) = bufbeforeDel(i2)
            j += 1
        Next

        '置き換え後
        Dim i3 As Integer
        For i3 = 0 To moji.Length - 2
            buf(j) = ToByteHex(moji(i3))
            j += 1
        Next

        '終了アドレスまで
        Dim i4 As Double
        ' Padding fills the gap only up to endFgAddress - 1, keeping the final address free for
        ' the last byte of the word list.
        For i4 = j To endFgAddress - 1
            buf(i4) = ToByteHex("FA")
            j += 1
        Next

        '最終アドレス
        buf(j) = ToByteHex(moji(moji.Length - 1))
        j += 1

        '残り
        Dim i5 As Double
        For i5 = endFgAddress + 1 To bufbeforeDel.Length - 1
            buf(j) = bufbeforeDel(i5)
            j += 1
        Next

        '書き込む
        Dim wfs As System.IO.FileStream = New System.IO.FileStream(data.folderPath & data.getFilePath, System.IO.FileMode.Create, System.IO.FileAccess.Write)
        wfs.Write(buf, 0, buf.Length)
        wfs.Close()

    End Sub

    Public Sub debugFile(ByVal path As String, ByVal data As ClsData)

        Dim sw As System.IO.StreamWriter = New System.IO.StreamWriter(path, False, System.Text.Encoding.GetEncoding("shift_jis"))

        Dim i As Integer

        For i = 0 To data.list.Length - 1
            sw.WriteLine(data.list(i).getParamHexStr)
        Next

        sw.Close()

    End Sub

End Module
