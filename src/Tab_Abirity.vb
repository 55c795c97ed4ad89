''' <summary>
''' Backs a UI tab that edits parallel text tables spread over several files: names in battle, names
''' outside battle, spell messages and two sets of help messages. init loads each table from its
''' fixed file and address range, then load fills the list box from the first table; selected copies
''' the entry at the list box's selected index from every table into its text box, and changed
''' writes one text box back into its table. All tables are read at the same index, so their entries
''' must line up in order. save recomputes and writes every table; backup copies the same four files
''' to .bak first.
''' </summary>
Public Class Tab_Abirity

    Dim abirityList1 As ClsData
    Dim abirityList2 As ClsData
    Dim abiritySpellList As ClsData
    Dim abirityHelpList1 As ClsData
    Dim abirityHelpList2 As ClsData

    Public Sub init(ByVal path As String)
        '定義ファイルリードセット
        abirityList1.setAll(path, "\BATTLE.BIN", "000FBCDB", "000FCBDF")
        abirityList2.setAll(path, "\WORLD\WORLD.BIN", "000A1AF8", "000A29FC")
        ' Spell messages are split at FF as well as FE.
        abiritySpellList.setAll(path, "\EVENT\SPELL.MES", "00000000", "00004258", "FF")
        abirityHelpList1.setAll(path, "\WORLD\WORLD.BIN", "00090B73", "000962A4")
        abirityHelpList2.setAll(path, "\EVENT\HELPMENU.OUT", "0000AAF1", "000101EA")
        load()
    End Sub

    '指定フォルダファイルのバックアップを行う
    Public Sub backup(ByVal path As String)
        createBuckupFile(path, "\BATTLE.BIN")
        createBuckupFile(path, "\WORLD\WORLD.BIN")
        createBuckupFile(path, "\EVENT\SPELL.MES")
        createBuckupFile(path, "\EVENT\HELPMENU.OUT")
    End Sub

    '指定フォルダファイルの書き込みを行う
    Public Sub save()
        abirityList1 = reculcList(abirityList1, False, False)
        writeFile(abirityList1, "名称-戦闘時")
        abirityList2 = reculcList(abirityList2, False, False)
        writeFile(abirityList2, "名称-戦闘以外")
        abiritySpellList = reculcList(abiritySpellList, False, False)
        Dim i As Integer
        ' Every spell record except the last has its FE bytes written as FF, while the last keeps
        ' FE; because bytes are space separated, the text replace matches whole bytes only.
        For i = 0 To abiritySpellList.list.Length - 2
            abiritySpellList.list(i).setParamHex( _
                Replace(abiritySpellList.list(i).getParamHexStr, "FE", "FF"))
        Next
        writeFile(abiritySpellList, "詠唱メッセージ-戦闘時")
        ' The help tables pass True so reculcList also runs charDeconv2 on them.
        abirityHelpList1 = reculcList(abirityHelpList1, True, False)
        writeFile(abirityHelpList1, "ヘルプメッセージ-戦闘以外")
        abirityHelpList2 = reculcList(abirityHelpList2, True, False)
        writeFile(abirityHelpList2, "ヘルプメッセージ-戦闘時")
    End Sub

    Public Sub load()

        Dim selectedIndex As Integer = Form1.AbirityListBox.SelectedIndex
        Form1.AbirityListBox.Items.Clear()

        If IsNothing(abirityList1.list) = False Then
            Dim i As Integer
            For i = 0 To abirityList1.list.Length - 1
                Form1.AbirityListBox.Items.Add(abirityList1.list(i).param)
            Next
        End If

        ' The selection is read before the list box is cleared and restored after refilling, so
        ' the edited entry stays selected.
        Form1.AbirityListBox.SelectedIndex = selectedIndex

    End Sub

    '指定のテキストボックスの内容に変更を加える（タブ間の相互関係を含む）
    Public Sub changed(ByVal kind As String)

        Dim flg As Boolean = False

        Select Case kind
            Case "AbirityTextBox1"
                ' The table is written and the list box refreshed only when the text really
                ' differs, and any changed table triggers the refresh.
                If Not abirityList1.list(Form1.AbirityListBox.SelectedIndex).param = Form1.AbirityTextBox1.Text Then
                    abirityList1.list(Form1.AbirityListBox.SelectedIndex).param = Form1.AbirityTextBox1.Text
                    flg = True
                End If
            Case "AbirityTextBox2"
                If Not abirityList2.list(Form1.AbirityListBox.SelectedIndex).param = Form1.AbirityTextBox2.Text Then
                    abirityList2.list(Form1.AbirityListBox.SelectedIndex).param = Form1.AbirityTextBox2.Text
                    flg = True
                End If
            Case "AbiritySpellText"
                If Not abiritySpellList.list(Form1.AbirityListBox.SelectedIndex).param = Form1.AbiritySpellText.Text Then
                    abiritySpellList.list(Form1.AbirityListBox.SelectedIndex).param = Form1.AbiritySpellText.Text
                    flg = True
                End If
            Case "AbirityHelpText1"
                If Not abirityHelpList1.list(Form1.AbirityListBox.SelectedIndex).param = Form1.AbirityHelpText1.Text Then
                    abirityHelpList1.list(Form1.AbirityListBox.SelectedIndex).param = Form1.AbirityHelpText1.Text
                    flg = True
                End If
            Case "AbirityHelpText2"
                If Not abirityHelpList2.list(Form1.AbirityListBox.SelectedIndex).param = Form1.AbirityHelpText2.Text Then
                    abirityHelpList2.list(Form1.AbirityListBox.SelectedIndex).param = Form1.AbirityHelpText2.Text
                    flg = True
                End If
        End Select

        If flg = True Then
            load()
        End If

    End Sub

    '指定のテキストボックスに対象データセット
    Public Sub selected()
        ' Requires a selected item; an index of -1 would be out of range for every table.
        Form1.AbirityTextBox1.Text = abirityList1.list(Form1.AbirityListBox.SelectedIndex).param
        Form1.AbirityTextBox2.Text = abirityList2.list(Form1.AbirityListBox.SelectedIndex).param
        Form1.AbiritySpellText.Text = abiritySpellList.list(Form1.AbirityListBox.SelectedIndex).param
        Form1.AbirityHelpText1.Text = abirityHelpList1.list(Form1.AbirityListBox.SelectedIndex).param
        Form1.AbirityHelpText2.Text = abirityHelpList2.list(Form1.AbirityListBox.SelectedIndex).param
    End Sub

End Class
