''' <summary>
''' Edits three parallel text lists for commands: names in battle, names outside battle, and help
''' messages in battle, all addressed by the one selection in Form1.CommandListBox. init reads each
''' list through setAll and calls load, which fills the list box from the battle names. selected
''' copies the chosen entry of every list into its box. changed writes an edited box back and
''' reloads. save recalculates and writes all three lists.
''' </summary>
Public Class Tab_Command
    '----------------------------------------------------------------
    'クラス変数
    '----------------------------------------------------------------

    Private commandList1 As ClsData
    Private commandList2 As ClsData
    Private commandHelpList1 As ClsData

    Public Sub init(ByVal path As String)
        commandList1.setAll(path, "\BATTLE.BIN", "000FD407", "000FD6DD")
        commandList2.setAll(path, "\WORLD\WORLD.BIN", "000A1348", "000A161E")
        commandHelpList1.setAll(path, "\EVENT\HELPMENU.OUT", "000101EE", "00011056")
        load()
    End Sub

    Public Sub backup(ByVal path As String)
        LibFile.createBuckupFile(path, "\BATTLE.BIN")
        LibFile.createBuckupFile(path, "\WORLD\WORLD.BIN")
        LibFile.createBuckupFile(path, "\EVENT\HELPMENU.OUT")
    End Sub


    ''' <summary>
    ''' Each list goes through reculcList, and the returned value replaces the field before
    ''' writeFile gets it; only the help list passes True as the first flag.
    ''' </summary>
    Public Sub save()
        '計算・ファイル出力
        commandList1 = LibDataCluc.reculcList(commandList1, False, False)
        LibFile.writeFile(commandList1, "名称-戦闘時")
        commandList2 = LibDataCluc.reculcList(commandList2, False, False)
        LibFile.writeFile(commandList2, "名称-戦闘以外")
        commandHelpList1 = LibDataCluc.reculcList(commandHelpList1, True, False)
        LibFile.writeFile(commandHelpList1, "ヘルプメッセージ-戦闘時")
    End Sub

    Public Sub load()
        Dim saveNum As Integer
        Dim i As Integer

        ' Items.Clear resets SelectedIndex to -1, so the selection is saved first and restored
        ' after the refill.
        saveNum = Form1.CommandListBox.SelectedIndex
        Form1.CommandListBox.Items.Clear()
        If Not IsNothing(commandList1.list) Then
            For i = 0 To commandList1.list.Length - 1
                Form1.CommandListBox.Items.Add(commandList1.list(i).param)
            Next
        End If
        Form1.CommandListBox.SelectedIndex = saveNum
    End Sub

    Public Sub changed(ByVal kind As String)
        Dim flg As Boolean = False

        ' An entry is overwritten, and flg set, only when the box text differs, so an unchanged
        ' box causes no reload.
        Select Case kind
            Case "CommandTextBox1"
                If commandList1.list(Form1.CommandListBox.SelectedIndex).param <> Form1.CommandTextBox1.Text Then
                    commandList1.list(Form1.CommandListBox.SelectedIndex).param = Form1.CommandTextBox1.Text
                    flg = True
                End If

            Case "CommandTextBox2"
                If commandList2.list(Form1.CommandListBox.SelectedIndex).param <> Form1.CommandTextBox2.Text Then
                    commandList2.list(Form1.CommandListBox.SelectedIndex).param = Form1.CommandTextBox2.Text
                    flg = True
                End If

            Case "CommandHelpTextBox1"
                If commandHelpList1.list(Form1.CommandListBox.SelectedIndex).param <> Form1.CommandHelpText1.Text Then
                    commandHelpList1.list(Form1.CommandListBox.SelectedIndex).param = Form1.CommandHelpText1.Text
                    flg = True
                End If
        End Select

        If flg = True Then
            load()
        End If
    End Sub

    Public Sub selected()
        ' Every list is read at the same index, so entry i must mean the same command in each.
        Form1.CommandTextBox1.Text = commandList1.list(Form1.CommandListBox.SelectedIndex).param
        Form1.CommandTextBox2.Text = commandList2.list(Form1.CommandListBox.SelectedIndex).param
        Form1.CommandHelpText1.Text = commandHelpList1.list(Form1.CommandListBox.SelectedIndex).param
    End Sub

End Class
