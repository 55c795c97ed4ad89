''' <summary>
''' Edits two parallel lists of monster names, the names in battle from ATTACK.OUT and the names
''' outside battle from WORLD.LZW, both addressed by the selection in Form1.MonsterListBox. init
''' binds them and calls load to list the battle names. selected fills both boxes, changed writes an
''' edited box back and reloads, and save recalculates and writes both lists.
''' </summary>
Public Class Tab_Monster
    '----------------------------------------------------------------
    'クラス変数
    '----------------------------------------------------------------
    Private monsterList1 As ClsData
    Private monsterList2 As ClsData

    Public Sub init(ByVal path As String)
        ' ATTACK.OUT also holds jobList2 of Tab_Job, whose first value equals the second value of
        ' this list.
        monsterList1.setAll(path, "\EVENT\ATTACK.OUT", "0000FBA8", "000102E4")
        monsterList2.setAll(path, "\EVENT\WORLD.LZW", "000026E9", "00002E25")
        load()
    End Sub

    Public Sub backup(ByVal path As String)
        LibFile.createBuckupFile(path, "\EVENT\ATTACK.OUT")
        LibFile.createBuckupFile(path, "\EVENT\WORLD.LZW")
    End Sub


    ''' <summary>
    ''' Both lists pass False for both reculcList flags, and the returned list replaces the field
    ''' before writeFile.
    ''' </summary>
    Public Sub save()
        '計算・ファイル出力
        monsterList1 = LibDataCluc.reculcList(monsterList1, False, False)
        LibFile.writeFile(monsterList1, "名称-戦闘時")
        monsterList2 = LibDataCluc.reculcList(monsterList2, False, False)
        LibFile.writeFile(monsterList2, "名称-戦闘以外")
    End Sub

    Public Sub load()
        Dim saveNum As Integer
        Dim i As Integer

        ' Items.Clear sets SelectedIndex to -1, so the index is saved and restored around the
        ' refill.
        saveNum = Form1.MonsterListBox.SelectedIndex
        Form1.MonsterListBox.Items.Clear()

        If Not IsNothing(monsterList1.list) Then
            For i = 0 To monsterList1.list.Length - 1
                Form1.MonsterListBox.Items.Add(monsterList1.list(i).param)
            Next
        End If
        Form1.MonsterListBox.SelectedIndex = saveNum
    End Sub

    Public Sub changed(ByVal kind As String)
        Dim flg As Boolean = False

        Select Case kind
            Case "MonsterTextBox1"
                If monsterList1.list(Form1.MonsterListBox.SelectedIndex).param <> Form1.MonsterTextBox1.Text Then
                    monsterList1.list(Form1.MonsterListBox.SelectedIndex).param = Form1.MonsterTextBox1.Text
                    flg = True
                End If
            Case "MonsterTextBox2"
                If monsterList2.list(Form1.MonsterListBox.SelectedIndex).param <> Form1.MonsterTextBox2.Text Then
                    monsterList2.list(Form1.MonsterListBox.SelectedIndex).param = Form1.MonsterTextBox2.Text
                    flg = True
                End If

        End Select

        If flg = True Then
            load()
        End If
    End Sub

    Public Sub selected()
        ' Both lists are read at one index, so entry i of each must be the same monster.
        Form1.MonsterTextBox1.Text = monsterList1.list(Form1.MonsterListBox.SelectedIndex).param
        Form1.MonsterTextBox2.Text = monsterList2.list(Form1.MonsterListBox.SelectedIndex).param
    End Sub

End Class
