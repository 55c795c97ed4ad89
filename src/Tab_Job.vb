''' <summary>
''' Edits nine text lists for jobs, taken from six game files: five name lists, two help lists
''' indexed like the names, and a job help list split into two separate lists read from WORLD.BIN.
''' All of them are addressed by the selection in Form1.JobListBox. init binds the lists and calls
''' load, which lists the names from jobList1. selected fills every box, mapping the selection into
''' one of the two job help lists and disabling that box when no entry exists. changed writes an
''' edited box back under the same mapping and reloads, and save recalculates and writes each list.
''' </summary>
Public Class Tab_Job
    '----------------------------------------------------------------
    'クラス変数
    '----------------------------------------------------------------
    Private jobList1 As ClsData
    Private jobList2 As ClsData
    Private jobList3 As ClsData
    Private jobList4 As ClsData
    Private jobList5 As ClsData
    Private jobHelpList1 As ClsData
    Private jobHelpList2 As ClsData
    Private jobHelpList3_1 As ClsData
    Private jobHelpList3_2 As ClsData

    ''' <summary>
    ''' jobHelpList3_2 starts at the value where jobHelpList3_1 ends, so the two cover adjacent
    ''' spans of WORLD.BIN. The selection maps to them in the reverse order: low indexes go to 3_2
    ''' and high ones go to 3_1.
    ''' </summary>
    Public Sub init(ByVal path As String)
        jobList1.setAll(path, "\BATTLE.BIN", "000FA261", "000FA729")
        jobList2.setAll(path, "\EVENT\ATTACK.OUT", "000102E4", "000107AC")
        jobList3.setAll(path, "\WORLD\WORLD.BIN", "000A1630", "000A1AF8")
        jobList4.setAll(path, "\EVENT\REQUIRE.OUT", "0000F7CB", "0000FC93")
        jobList5.setAll(path, "\EVENT\CARD.OUT", "0000A7B0", "0000AC78")
        jobHelpList1.setAll(path, "\WORLD\WORLD.BIN", "0008A737", "0008C279")
        jobHelpList2.setAll(path, "\EVENT\HELPMENU.OUT", "000048EB", "000063DC")
        jobHelpList3_1.setAll(path, "\WORLD\WORLD.BIN", "000A3CAB", "000A470A")
        jobHelpList3_2.setAll(path, "\WORLD\WORLD.BIN", "000A470A", "000A5024")

        load()
    End Sub

    ''' <summary>
    ''' WORLD.BIN feeds four lists yet is backed up once, with one call for each distinct file that
    ''' init reads.
    ''' </summary>
    Public Sub backup(ByVal path As String)
        LibFile.createBuckupFile(path, "\BATTLE.BIN")
        LibFile.createBuckupFile(path, "\EVENT\ATTACK.OUT")
        LibFile.createBuckupFile(path, "\WORLD\WORLD.BIN")
        LibFile.createBuckupFile(path, "\EVENT\REQUIRE.OUT")
        LibFile.createBuckupFile(path, "\EVENT\CARD.OUT")
        LibFile.createBuckupFile(path, "\EVENT\HELPMENU.OUT")
    End Sub

    ''' <summary>
    ''' Every list passes through reculcList before writeFile, and the result replaces the field;
    ''' the help lists pass True as the first flag, and only jobHelpList2 also passes True as the
    ''' second.
    ''' </summary>
    Public Sub save()
        '計算・ファイル出力
        jobList1 = LibDataCluc.reculcList(jobList1, False, False)
        LibFile.writeFile(jobList1, "名称-戦闘時、メニュー画面")
        jobList2 = LibDataCluc.reculcList(jobList2, False, False)
        LibFile.writeFile(jobList2, "名称-戦闘時")
        jobList3 = LibDataCluc.reculcList(jobList3, False, False)
        LibFile.writeFile(jobList3, "名称-戦闘以外")
        jobList4 = LibDataCluc.reculcList(jobList4, False, False)
        LibFile.writeFile(jobList4, "名称-パーティー加入時のパラメータ画面")
        jobList5 = LibDataCluc.reculcList(jobList5, False, False)
        LibFile.writeFile(jobList5, "名称-連戦時のセーブ画面")
        jobHelpList1 = LibDataCluc.reculcList(jobHelpList1, True, False)
        LibFile.writeFile(jobHelpList1, "ヘルプメッセージ-戦闘以外")
        jobHelpList2 = LibDataCluc.reculcList(jobHelpList2, True, True)
        LibFile.writeFile(jobHelpList2, "ヘルプメッセージ-戦闘時")
        jobHelpList3_1 = LibDataCluc.reculcList(jobHelpList3_1, True, False)
        LibFile.writeFile(jobHelpList3_1, "ヘルプメッセージ-ジョブヘルプ(汎用ジョブ)")
        jobHelpList3_2 = LibDataCluc.reculcList(jobHelpList3_2, True, False)
        LibFile.writeFile(jobHelpList3_2, "ヘルプメッセージ-ジョブヘルプ(専用ジョブ)")
    End Sub

    Public Sub load()
        Dim saveNum As Integer
        Dim i As Integer

        ' Items.Clear sets SelectedIndex to -1, so the index is saved and put back after the names
        ' from jobList1 are re-added.
        saveNum = Form1.JobListBox.SelectedIndex
        Form1.JobListBox.Items.Clear()

        If Not IsNothing(jobList1.list) Then
            For i = 0 To jobList1.list.Length - 1
                Form1.JobListBox.Items.Add(jobList1.list(i).param)
            Next
        End If
        Form1.JobListBox.SelectedIndex = saveNum
    End Sub


    Public Sub changed(ByVal kind As String)
        Dim flg As Boolean = False

        Select Case kind
            Case "JobTextBox1" '名前TextBox(戦闘以外)
                If jobList1.list(Form1.JobListBox.SelectedIndex).param <> Form1.JobTextBox1.Text Then
                    jobList1.list(Form1.JobListBox.SelectedIndex).param = Form1.JobTextBox1.Text
                    flg = True
                End If
            Case "JobTextBox2" '名前TextBox(戦闘時)
                If jobList2.list(Form1.JobListBox.SelectedIndex).param <> Form1.JobTextBox2.Text Then
                    jobList2.list(Form1.JobListBox.SelectedIndex).param = Form1.JobTextBox2.Text
                    flg = True
                End If
            Case "JobTextBox3" '名前TextBox(ショップ)
                If jobList3.list(Form1.JobListBox.SelectedIndex).param <> Form1.JobTextBox3.Text Then
                    jobList3.list(Form1.JobListBox.SelectedIndex).param = Form1.JobTextBox3.Text
                    flg = True
                End If
            Case "JobTextBox4" '名前TextBox(パーティー加入時)
                If jobList4.list(Form1.JobListBox.SelectedIndex).param <> Form1.JobTextBox4.Text Then
                    jobList4.list(Form1.JobListBox.SelectedIndex).param = Form1.JobTextBox4.Text
                    flg = True
                End If
            Case "JobTextBox5" '名前TextBox(連戦時)
                If jobList5.list(Form1.JobListBox.SelectedIndex).param <> Form1.JobTextBox5.Text Then
                    jobList5.list(Form1.JobListBox.SelectedIndex).param = Form1.JobTextBox5.Text
                    flg = True
                End If
            Case "JobHelpTextBox1"  'ヘルプTextBox(戦闘以外)
                If jobHelpList1.list(Form1.JobListBox.SelectedIndex).param <> Form1.JobHelpText1.Text Then
                    jobHelpList1.list(Form1.JobListBox.SelectedIndex).param = Form1.JobHelpText1.Text
                    flg = True
                End If
            Case "JobHelpTextBox2"  'ヘルプTextBox(戦闘時)
                If jobHelpList2.list(Form1.JobListBox.SelectedIndex).param <> Form1.JobHelpText2.Text Then
                    jobHelpList2.list(Form1.JobListBox.SelectedIndex).param = Form1.JobHelpText2.Text
                    flg = True
                End If
            Case "JobHelpTextBox3" 'ヘルプTextBox（ジョブヘルプ）
                ' selected disables this box when the selection has no job help entry, so this
                ' case stores nothing for such a job.
                If Form1.JobHelpText3.Enabled = True Then
                    ' This uses the same mapping as selected: if jobHelpList3_2 has 10 entries,
                    ' selections 1 to 10 reach its entries 0 to 9, and a selection of 11 or more
                    ' reaches jobHelpList3_1 at the selection minus 10, so 11 gives entry 1.
                    If Form1.JobListBox.SelectedIndex > jobHelpList3_2.list.Length Then
                        If jobHelpList3_1.list(Form1.JobListBox.SelectedIndex - jobHelpList3_2.list.Length).param <> Form1.JobHelpText3.Text Then
                            jobHelpList3_1.list(Form1.JobListBox.SelectedIndex - jobHelpList3_2.list.Length).param = Form1.JobHelpText3.Text
                            flg = True
                        End If
                    Else
                        If jobHelpList3_2.list(Form1.JobListBox.SelectedIndex - 1).param <> Form1.JobHelpText3.Text Then
                            jobHelpList3_2.list(Form1.JobListBox.SelectedIndex - 1).param = Form1.JobHelpText3.Text
                            flg = True
                        End If
                    End If
                End If
        End Select

        ' load runs after a change to any list and refreshes the names from jobList1.
        If flg = True Then
            load()
        End If
    End Sub

    Public Sub selected()
        'TextBoxへの書き込み
        Form1.JobTextBox1.Text = jobList1.list(Form1.JobListBox.SelectedIndex).param
        Form1.JobTextBox2.Text = jobList2.list(Form1.JobListBox.SelectedIndex).param
        Form1.JobTextBox3.Text = jobList3.list(Form1.JobListBox.SelectedIndex).param
        Form1.JobTextBox4.Text = jobList4.list(Form1.JobListBox.SelectedIndex).param
        Form1.JobTextBox5.Text = jobList5.list(Form1.JobListBox.SelectedIndex).param
        Form1.JobHelpText1.Text = jobHelpList1.list(Form1.JobListBox.SelectedIndex).param
        Form1.JobHelpText2.Text = jobHelpList2.list(Form1.JobListBox.SelectedIndex).param

        Try
            ' The box is enabled first so that an entry found now re-enables it after an earlier
            ' failure.
            Form1.JobHelpText3.Enabled = True
            Dim param As String
            ' Selection 0 maps to jobHelpList3_2 at index -1, and a selection beyond the end of
            ' jobHelpList3_1 leaves its range; either one throws and lands in the Catch.
            If Form1.JobListBox.SelectedIndex > jobHelpList3_2.list.Length Then
                param = jobHelpList3_1.list(Form1.JobListBox.SelectedIndex - jobHelpList3_2.list.Length).param
            Else
                param = jobHelpList3_2.list(Form1.JobListBox.SelectedIndex - 1).param
            End If
            Form1.JobHelpText3.Text = param
        Catch ex As Exception
            ' Any exception in the lookup leaves the box disabled and empty, which changed reads
            ' as meaning there is no job help entry for this selection.
            Form1.JobHelpText3.Enabled = False
            Form1.JobHelpText3.Clear()
        End Try
    End Sub

End Class
