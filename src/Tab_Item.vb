''' <summary>
''' Edits five parallel text lists for items, each read from its own game file: names in battle and
''' outside battle, plus help messages outside battle, in battle and for the in-battle equipment
''' change. All five are addressed by the selection in Form1.ItemListBox. init binds each list with
''' setAll and calls load, which lists the battle names. selected fills the five boxes from the
''' chosen entry, changed writes one edited box back and reloads the list box, and save recalculates
''' and writes every list.
''' </summary>
Public Class Tab_Item
    '----------------------------------------------------------------
    'クラス変数
    '----------------------------------------------------------------

    Private itemList1 As ClsData
    Private itemList2 As ClsData
    Private itemHelpList1 As ClsData
    Private itemHelpList2 As ClsData
    Private itemHelpList3 As ClsData

    ''' <summary>
    ''' Each list takes the folder path, its file and the pair of values given with it; load must
    ''' follow so the list box shows the freshly read battle names.
    ''' </summary>
    Public Sub init(ByVal path As String)
        itemList1.setAll(path, "\BATTLE.BIN", "000FA729", "000FB05B")
        itemList2.setAll(path, "\EVENT\WORLD.LZW", "0000054E", "00000E80")
        itemHelpList1.setAll(path, "\WORLD\WORLD.BIN", "0008C27E", "00090B71")
        itemHelpList2.setAll(path, "\EVENT\HELPMENU.OUT", "000063E1", "0000AAEF")
        itemHelpList3.setAll(path, "\EVENT\EQUIP.OUT", "00013301", "0001796A")
        load()
    End Sub

    ''' <summary>
    ''' One backup is made for each file that init reads, five in all.
    ''' </summary>
    Public Sub backup(ByVal path As String)
        LibFile.createBuckupFile(path, "\BATTLE.BIN")
        LibFile.createBuckupFile(path, "\EVENT\WORLD.LZW")
        LibFile.createBuckupFile(path, "\WORLD\WORLD.BIN")
        LibFile.createBuckupFile(path, "\EVENT\HELPMENU.OUT")
        LibFile.createBuckupFile(path, "\EVENT\EQUIP.OUT")
    End Sub

    ''' <summary>
    ''' reculcList returns the list that replaces the field and that writeFile then writes; the
    ''' three help lists pass True as the first flag, and the two name lists pass False.
    ''' </summary>
    Public Sub save()
        '計算・ファイル出力
        itemList1 = LibDataCluc.reculcList(itemList1, False, False)
        LibFile.writeFile(itemList1, "名称-戦闘時")
        itemList2 = LibDataCluc.reculcList(itemList2, False, False)
        LibFile.writeFile(itemList2, "名称-戦闘以外")
        itemHelpList1 = LibDataCluc.reculcList(itemHelpList1, True, False)
        LibFile.writeFile(itemHelpList1, "ヘルプメッセージ-戦闘以外")
        itemHelpList2 = LibDataCluc.reculcList(itemHelpList2, True, False)
        LibFile.writeFile(itemHelpList2, "ヘルプメッセージ-戦闘時")
        itemHelpList3 = LibDataCluc.reculcList(itemHelpList3, True, False)
        LibFile.writeFile(itemHelpList3, "ヘルプメッセージ-戦闘中:装備変更")
    End Sub

    Public Sub load()
        Dim saveNum As Integer
        Dim i As Integer = 0

        ' Items.Clear sets SelectedIndex to -1, so the current index is held here and restored
        ' once the battle names are added back.
        saveNum = Form1.ItemListBox.SelectedIndex
        Form1.ItemListBox.Items.Clear()

        ' If the battle name list was never read, the box stays empty.
        If Not IsNothing(itemList1.list) Then
            For i = 0 To itemList1.list.Length - 1
                Form1.ItemListBox.Items.Add(itemList1.list(i).param)
            Next
        End If
        Form1.ItemListBox.SelectedIndex = saveNum
    End Sub

    Public Sub changed(ByVal kind As String)
        Dim flg As Boolean = False

        ' Each case compares the box with the stored entry at the selected index and writes only a
        ' different text, setting flg so that load runs once.
        Select Case kind
            Case "ItemTextBox1"
                If itemList1.list(Form1.ItemListBox.SelectedIndex).param <> Form1.ItemTextBox1.Text Then
                    itemList1.list(Form1.ItemListBox.SelectedIndex).param = Form1.ItemTextBox1.Text
                    flg = True
                End If
            Case "ItemTextBox2"
                If itemList2.list(Form1.ItemListBox.SelectedIndex).param <> Form1.ItemTextBox2.Text Then
                    itemList2.list(Form1.ItemListBox.SelectedIndex).param = Form1.ItemTextBox2.Text
                    flg = True
                End If

            Case "ItemHelpTextBox1"
                If itemHelpList1.list(Form1.ItemListBox.SelectedIndex).param <> Form1.ItemHelpText1.Text Then
                    itemHelpList1.list(Form1.ItemListBox.SelectedIndex).param = Form1.ItemHelpText1.Text
                    flg = True
                End If
            Case "ItemHelpTextBox2"
                If itemHelpList2.list(Form1.ItemListBox.SelectedIndex).param <> Form1.ItemHelpText2.Text Then
                    itemHelpList2.list(Form1.ItemListBox.SelectedIndex).param = Form1.ItemHelpText2.Text
                    flg = True
                End If
            Case "ItemHelpTextBox3"
                If itemHelpList3.list(Form1.ItemListBox.SelectedIndex).param <> Form1.ItemHelpText3.Text Then
                    itemHelpList3.list(Form1.ItemListBox.SelectedIndex).param = Form1.ItemHelpText3.Text
                    flg = True
                End If
        End Select

        If flg = True Then
            load()
        End If
    End Sub

    ''' <summary>
    ''' All five lists are read at the same index, so entry i of each must belong to the same item.
    ''' </summary>
    Public Sub selected()
        Form1.ItemTextBox1.Text = itemList1.list(Form1.ItemListBox.SelectedIndex).param
        Form1.ItemTextBox2.Text = itemList2.list(Form1.ItemListBox.SelectedIndex).param
        Form1.ItemHelpText1.Text = itemHelpList1.list(Form1.ItemListBox.SelectedIndex).param
        Form1.ItemHelpText2.Text = itemHelpList2.list(Form1.ItemListBox.SelectedIndex).param
        Form1.ItemHelpText3.Text = itemHelpList3.list(Form1.ItemListBox.SelectedIndex).param
    End Sub

End Class
