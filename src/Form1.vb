''' <summary>
''' Edits six sets of data read from a folder chosen by the user, with one tab page and one handler
''' object per set. The form keeps the shared folder path, and "open" passes it to every handler
''' through init. After that, list selections and text edits are forwarded to the handler for their
''' tab, with a key string naming the control. Save and single backup act only on the handler whose
''' tab is selected, and bulk backup acts on all six. The path must be set before backups run.
''' </summary>
Public Class Form1
    ''' <summary>
    ''' The six handlers are created once with the form and reused for its whole life; init reloads
    ''' them each time rather than replacing them.
    ''' </summary>
    Dim job As New Tab_Job
    Dim item As New Tab_Item
    Dim abirity As New Tab_Abirity
    Dim command As New Tab_Command
    Dim character As New Tab_Character
    Dim monster As New Tab_Monster
    ''' <summary>
    ''' Stays empty until a folder is picked, and both backup handlers refuse to run while it is
    ''' empty; save and init do not check it.
    ''' </summary>
    Private folderPath As String = ""
    Private Sub Form1_Load(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles MyBase.Load

    End Sub
    ''' <summary>
    ''' Asks for the folder that holds the disk copy, then loads every tab from it.
    ''' </summary>
    Private Sub 開くToolStripMenuItem_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles 開くToolStripMenuItem.Click
        Dim dg As New FolderBrowserDialog()

        dg.Description = "ディスクコピーしたフォルダを選択してください。"

        'デフォルトでデスクトップを選択
        dg.RootFolder = Environment.SpecialFolder.Desktop

        'デフォルトのフォルダーパス
        dg.SelectedPath = "C:"

        'ダイアログを表示する
        If dg.ShowDialog() = DialogResult.OK Then
            ' On Cancel the path is left as it was, so a cancelled dialog keeps the earlier
            ' folder, or the empty string on first use.
            folderPath = dg.SelectedPath
        End If
        ' Runs after both OK and Cancel, so even a cancelled dialog reloads all tabs from whatever
        ' path is current.
        init()
    End Sub
    ''' <summary>
    ''' Passes the same path to all six handlers in a fixed order; each handler's init is expected
    ''' to refill its own tab from that folder.
    ''' </summary>
    Private Sub init()
        job.init(folderPath)
        item.init(folderPath)
        abirity.init(folderPath)
        command.init(folderPath)
        character.init(folderPath)
        monster.init(folderPath)
    End Sub

    ''' <summary>
    ''' Saves only the data on the visible tab, then reloads every tab so the controls show what was
    ''' written.
    ''' </summary>
    Private Sub 保存ToolStripMenuItem_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles 保存ToolStripMenuItem.Click
        Cursor.Current = Cursors.WaitCursor
        ' Tab positions map to handlers in this order: 0 job, 1 item, 2 abirity, 3 command, 4
        ' character, 5 monster; reordering the tab pages changes which data gets saved. An index
        ' outside 0 to 5 saves nothing but still reloads.
        Select Case TabControl1.SelectedIndex
            Case 0
                job.save()
            Case 1
                item.save()
            Case 2
                abirity.save()
            Case 3
                command.save()
            Case 4
                character.save()
            Case 5
                monster.save()
        End Select
        Cursor.Current = Cursors.Arrow
        ' The reload covers all six tabs, not just the one saved, so unsaved edits on the other
        ' tabs are replaced by their folder contents.
        init()
    End Sub

#Region "ジョブ"
    ''' <summary>
    ''' Each text box sends its own key so the job handler knows which field changed; the key
    ''' string, not the control, is what the handler receives.
    ''' </summary>
    Private Sub JobTextBox1_TextChanged(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles JobTextBox1.TextChanged
        job.changed("JobTextBox1")
    End Sub
    Private Sub JobTextBox2_TextChanged(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles JobTextBox2.TextChanged
        job.changed("JobTextBox2")
    End Sub
    Private Sub JobTextBox3_TextChanged(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles JobTextBox3.TextChanged
        job.changed("JobTextBox3")
    End Sub
    Private Sub JobTextBox4_TextChanged(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles JobTextBox4.TextChanged
        job.changed("JobTextBox4")
    End Sub
    Private Sub JobTextBox5_TextChanged(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles JobTextBox5.TextChanged
        job.changed("JobTextBox5")
    End Sub
    ''' <summary>
    ''' The key sent here differs from the control's own name, so the handler has to match on this
    ''' string.
    ''' </summary>
    Private Sub JobHelpText1_TextChanged(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles JobHelpText1.TextChanged
        job.changed("JobHelpTextBox1")
    End Sub
    Private Sub JobHelpText2_TextChanged(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles JobHelpText2.TextChanged
        job.changed("JobHelpTextBox2")
    End Sub
    Private Sub JobHelpText3_TextChanged(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles JobHelpText3.TextChanged
        job.changed("JobHelpTextBox3")
    End Sub
#End Region

    ''' <summary>
    ''' Backs up only the data for the selected tab, using the same index-to-handler mapping as
    ''' save.
    ''' </summary>
    Private Sub バックアップ作成ToolStripMenuItem_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles バックアップ作成ToolStripMenuItem.Click
        ' Guards against running before a folder has been chosen, since every backup call needs
        ' the path.
        If folderPath = "" Then
            MsgBox("ディスクコピーしたフォルダを選択してください。")
            Exit Sub
        End If

        Cursor.Current = Cursors.WaitCursor
        Select Case TabControl1.SelectedIndex
            Case 0
                job.backup(folderPath)
            Case 1
                item.backup(folderPath)
            Case 2
                abirity.backup(folderPath)
            Case 3
                command.backup(folderPath)
            Case 4
                character.backup(folderPath)
            Case 5
                monster.backup(folderPath)
        End Select
        Cursor.Current = Cursors.Arrow
    End Sub

    ''' <summary>
    ''' Lets the job handler fill the detail fields for the newly selected entry; those fields then
    ''' raise the TextChanged events above.
    ''' </summary>
    Private Sub JobListBox_SelectedIndexChanged(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles JobListBox.SelectedIndexChanged
        job.selected()
    End Sub

#Region "アイテム"
    ''' <summary>
    ''' Same pattern as the job tab: the selection goes to the item handler, and each item text box
    ''' reports its key through changed.
    ''' </summary>
    Private Sub ItemListBox_SelectedIndexChanged(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles ItemListBox.SelectedIndexChanged
        item.selected()
    End Sub
    Private Sub ItemTextBox1_TextChanged(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles ItemTextBox1.TextChanged
        item.changed("ItemTextBox1")
    End Sub
    Private Sub ItemTextBox2_TextChanged(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles ItemTextBox2.TextChanged
        item.changed("ItemTextBox2")
    End Sub
    Private Sub ItemHelpText1_TextChanged(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles ItemHelpText1.TextChanged
        item.changed("ItemHelpTextBox1")
    End Sub
    Private Sub ItemHelpText2_TextChanged(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles ItemHelpText2.TextChanged
        item.changed("ItemHelpTextBox2")
    End Sub
    Private Sub ItemHelpText3_TextChanged(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles ItemHelpText3.TextChanged
        item.changed("ItemHelpTextBox3")
    End Sub
#End Region

#Region "アビリティ"
    ''' <summary>
    ''' The abirity keys match their control names exactly, including the spell text box.
    ''' </summary>
    Private Sub AbirityListBox_SelectedIndexChanged(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles AbirityListBox.SelectedIndexChanged
        abirity.selected()
    End Sub
    Private Sub AbirityTextBox1_TextChanged(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles AbirityTextBox1.TextChanged
        abirity.changed("AbirityTextBox1")
    End Sub
    Private Sub AbirityTextBox2_TextChanged(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles AbirityTextBox2.TextChanged
        abirity.changed("AbirityTextBox2")
    End Sub
    Private Sub AbiritySpellText_TextChanged(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles AbiritySpellText.TextChanged
        abirity.changed("AbiritySpellText")
    End Sub
    Private Sub AbirityHelpText1_TextChanged(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles AbirityHelpText1.TextChanged
        abirity.changed("AbirityHelpText1")
    End Sub
    Private Sub AbirityHelpText2_TextChanged(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles AbirityHelpText2.TextChanged
        abirity.changed("AbirityHelpText2")
    End Sub
#End Region

#Region "コマンド"
    ''' <summary>
    ''' The command tab has a single help box, reported under the key CommandHelpTextBox1.
    ''' </summary>
    Private Sub CommandListBox_SelectedIndexChanged(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles CommandListBox.SelectedIndexChanged
        command.selected()
    End Sub
    Private Sub CommandTextBox1_TextChanged(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles CommandTextBox1.TextChanged
        command.changed("CommandTextBox1")
    End Sub
    Private Sub CommandTextBox2_TextChanged(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles CommandTextBox2.TextChanged
        command.changed("CommandTextBox2")
    End Sub
    Private Sub CommandHelpText1_TextChanged(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles CommandHelpText1.TextChanged
        command.changed("CommandHelpTextBox1")
    End Sub
#End Region

#Region "キャラクター"
    ''' <summary>
    ''' The character tab forwards selection and three text fields in the same way.
    ''' </summary>
    Private Sub CharacterListBox_SelectedIndexChanged(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles CharacterListBox.SelectedIndexChanged
        character.selected()
    End Sub
    Private Sub CharacterTextBox1_TextChanged(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles CharacterTextBox1.TextChanged
        character.changed("CharacterTextBox1")
    End Sub
    Private Sub CharacterTextBox2_TextChanged(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles CharacterTextBox2.TextChanged
        character.changed("CharacterTextBox2")
    End Sub
    Private Sub CharacterHelpText1_TextChanged(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles CharacterHelpText1.TextChanged
        character.changed("CharacterHelpTextBox1")
    End Sub
#End Region

#Region "モンスター"
    ''' <summary>
    ''' The monster tab reports only two text boxes and has no help box.
    ''' </summary>
    Private Sub MonsterListBox_SelectedIndexChanged(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles MonsterListBox.SelectedIndexChanged
        monster.selected()
    End Sub
    Private Sub MonsterTextBox1_TextChanged(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles MonsterTextBox1.TextChanged
        monster.changed("MonsterTextBox1")
    End Sub
    Private Sub MonsterTextBox2_TextChanged(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles MonsterTextBox2.TextChanged
        monster.changed("MonsterTextBox2")
    End Sub
#End Region

    ''' <summary>
    ''' Backs up all six data sets in one pass, whatever tab is selected, after the same empty-path
    ''' guard.
    ''' </summary>
    Private Sub バックアップ作成一括ToolStripMenuItem_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles バックアップ作成一括ToolStripMenuItem.Click
        If folderPath = "" Then
            MsgBox("ディスクコピーしたフォルダを選択してください。")
            Exit Sub
        End If
        Cursor.Current = Cursors.WaitCursor

        ' Calls run in the same order as init, each receiving the same folder path.
        job.backup(folderPath)
        item.backup(folderPath)
        abirity.backup(folderPath)
        command.backup(folderPath)
        character.backup(folderPath)
        monster.backup(folderPath)

        Cursor.Current = Cursors.Arrow
    End Sub

End Class
