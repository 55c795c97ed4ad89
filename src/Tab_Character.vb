''' <summary>
''' Backs a UI tab that edits three parallel text tables: names in battle, names outside battle and
''' menu help messages. init loads each table from its fixed file and address range and load fills
''' the list box from the first; selected shows the entry at the selected index from each table, and
''' changed writes one text box back. save runs reculcList and writeFile on each table, with
''' charDeconv2 used only for the help table; backup copies the three files to .bak.
''' </summary>
Public Class Tab_Character

    Dim characterList1 As ClsData
    Dim characterList2 As ClsData
    Dim characterHelpList1 As ClsData

    Public Sub init(ByVal path As String)
        '定義ファイルリードセット
        characterList1.setAll(path, "\EVENT\ATTACK.OUT", "0000E341", "0000FBA8")
        characterList2.setAll(path, "\EVENT\WORLD.LZW", "00000E82", "000026E9")
        characterHelpList1.setAll(path, "\EVENT\WLDHELP.LZW", "00010876", "000140F9")
        load()
    End Sub

    '指定フォルダファイルのバックアップを行う
    Public Sub backup(ByVal path As String)
        createBuckupFile(path, "\EVENT\ATTACK.OUT")
        createBuckupFile(path, "\EVENT\WORLD.LZW")
        createBuckupFile(path, "\EVENT\WLDHELP.LZW")
    End Sub

    '指定フォルダファイルの書き込みを行う
    Public Sub save()
        characterList1 = reculcList(characterList1, False, False)
        writeFile(characterList1, "名称-戦闘時")
        characterList2 = reculcList(characterList2, False, False)
        writeFile(characterList2, "名称-戦闘以外")
        ' Only the help table passes True, so only it also goes through charDeconv2.
        characterHelpList1 = reculcList(characterHelpList1, True, False)
        writeFile(characterHelpList1, "ヘルプメッセージ-メニュー画面")
    End Sub


    Public Sub load()

        ' The selection is kept across clearing and refilling the list box so the edited entry
        ' stays selected.
        Dim selectedIndex As Integer = Form1.CharacterListBox.SelectedIndex
        Form1.CharacterListBox.Items.Clear()

        If IsNothing(characterList1.list) = False Then
            Dim i As Integer
            For i = 0 To characterList1.list.Length - 1
                Form1.CharacterListBox.Items.Add(characterList1.list(i).param)
            Next
        End If

        Form1.CharacterListBox.SelectedIndex = selectedIndex

    End Sub

    '指定のテキストボックスの内容に変更を加える（タブ間の相互関係を含む）
    Public Sub changed(ByVal kind As String)

        Dim flg As Boolean = False

        Select Case kind
            Case "CharacterTextBox1"
                ' An edit is stored and the list box refreshed only when the text box differs from
                ' the stored text.
                If Not characterList1.list(Form1.CharacterListBox.SelectedIndex).param = Form1.CharacterTextBox1.Text Then
                    characterList1.list(Form1.CharacterListBox.SelectedIndex).param = Form1.CharacterTextBox1.Text
                    flg = True
                End If
            Case "CharacterTextBox2"
                If Not characterList2.list(Form1.CharacterListBox.SelectedIndex).param = Form1.CharacterTextBox2.Text Then
                    characterList2.list(Form1.CharacterListBox.SelectedIndex).param = Form1.CharacterTextBox2.Text
                    flg = True
                End If
            ' The kind string here is CharacterHelpTextBox1 while the control is
            ' CharacterHelpText1, so the caller must pass this exact label.
            Case "CharacterHelpTextBox1"
                If Not characterHelpList1.list(Form1.CharacterListBox.SelectedIndex).param = Form1.CharacterHelpText1.Text Then
                    characterHelpList1.list(Form1.CharacterListBox.SelectedIndex).param = Form1.CharacterHelpText1.Text
                    flg = True
                End If
        End Select

        If flg = True Then
            load()
        End If

    End Sub

    '指定のテキストボックスに対象データセット
    Public Sub selected()
        ' All three tables are read at the list box's index, so they must hold entries in the same
        ' order and a selection must exist.
        Form1.CharacterTextBox1.Text = characterList1.list(Form1.CharacterListBox.SelectedIndex).param
        Form1.CharacterTextBox2.Text = characterList2.list(Form1.CharacterListBox.SelectedIndex).param
        Form1.CharacterHelpText1.Text = characterHelpList1.list(Form1.CharacterListBox.SelectedIndex).param
    End Sub

End Class
