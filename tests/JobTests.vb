''' <summary>
''' One test for each job of the program, driven through Form1's default instance as a user
''' drives the window.
''' </summary>
Public Class JobTests

    ' Each tab: its index, the file and offset of its first name list, and its boxes with the
    ' entry that row 1 shows in each.
    Public Shared ReadOnly Property Tabs As Object()() = {
        New Object() {0, "\BATTLE.BIN", &HFA261, "JobTextBox1=JA1 JobTextBox2=JB1 JobTextBox3=JC1 JobTextBox4=JD1 JobTextBox5=JE1 JobHelpText1=JF1 JobHelpText2=JG1 JobHelpText3=JI0"},
        New Object() {1, "\BATTLE.BIN", &HFA729, "ItemTextBox1=IA1 ItemTextBox2=IB1 ItemHelpText1=IC1 ItemHelpText2=ID1 ItemHelpText3=IE1"},
        New Object() {2, "\BATTLE.BIN", &HFBCDB, "AbirityTextBox1=AA1 AbirityTextBox2=AB1 AbiritySpellText=AC1 AbirityHelpText1=AD1 AbirityHelpText2=AE1"},
        New Object() {3, "\BATTLE.BIN", &HFD407, "CommandTextBox1=CA1 CommandTextBox2=CB1 CommandHelpText1=CC1"},
        New Object() {4, "\EVENT\ATTACK.OUT", &HE341, "CharacterTextBox1=HA1 CharacterTextBox2=HB1 CharacterHelpText1=HC1"},
        New Object() {5, "\EVENT\ATTACK.OUT", &HFBA8, "MonsterTextBox1=MA1 MonsterTextBox2=MB1"}}

    ''' <summary>
    ''' The tab's list box and its boxes, each with the entry that row 1 shows.
    ''' </summary>
    Private Shared Function Boxes(f As Form1, spec As String, ByRef list As ListBox) As (box As Control, entry As String)()
        ' Each space-separated "Name=entry" pair becomes the first control of that name found
        ' anywhere in the form, nested containers included, paired with the entry text;
        ' "JobTextBox1=JA1" gives JobTextBox1 and "JA1".
        Dim pairs = spec.Split(" "c).Select(Function(p) (f.Controls.Find(p.Split("="c)(0), True)(0), p.Split("="c)(1))).ToArray()
        ' The list box is found by swapping "TextBox1" in the first box's name for "ListBox", so
        ' JobTextBox1 gives JobListBox; every spec must therefore begin with a box whose name ends
        ' in TextBox1.
        list = f.Controls.Find(pairs(0).Item1.Name.Replace("TextBox1", "ListBox"), True)(0)
        Return pairs
    End Function

    <Fact>
    Public Sub StartShowsTheDefaultForm1WithItsSixTabs()
        Dim tabs As String = Nothing
        Dim isDefault As Boolean
        Dim timer As New Timer With {.Interval = 50}
        ' Application.Run blocks until the main form closes, so the check runs from a timer on the
        ' message loop: it stops the timer, records whether the open Form1 is the default instance
        ' and reads its tab titles, then closes the form so Run can return.
        AddHandler timer.Tick, Sub()
                                   For Each f In Application.OpenForms.OfType(Of Form1)().ToArray()
                                       timer.Stop()
                                       isDefault = f Is FFT_Text_Tool.My.Forms.Form1
                                       tabs = String.Join(" ", f.TabControl1.TabPages.Cast(Of TabPage)().Select(Function(p) p.Text))
                                       f.Close()
                                   Next
                               End Sub
        timer.Start()
        FFT_Text_Tool.My.Application.Run(New String() {})
        timer.Dispose()
        Assert.True(isDefault)
        Assert.Equal("ジョブ アイテム アビリティ コマンド キャラクター モンスター", tabs)
    End Sub

    <Fact>
    Public Sub OpenFillsEveryListWithTheDecodedNames()
        Using disc As New Disc()
            Dim f = disc.Open()
            Dim lists = {f.JobListBox, f.ItemListBox, f.AbirityListBox, f.CommandListBox, f.CharacterListBox, f.MonsterListBox}
            ' Row 1 is entry k = 1 of each tab's first range, so the job list shows "JA" & 1 &
            ' Tail, that is "JA1abc…z".
            Assert.Equal({"JA1", "IA1", "AA1", "CA1", "HA1", "MA1"}.Select(Function(n) n & Disc.Tail), lists.Select(Function(l) CStr(l.Items(1))))
            Assert.Empty(disc.Messages)
        End Using
    End Sub

    <Theory, MemberData(NameOf(Tabs))>
    Public Sub SelectingARowShowsItsEntriesAndEditsChangeThem(tab As Integer, file As String, start As Integer, spec As String)
        Using disc As New Disc()
            Dim list As ListBox = Nothing
            Dim pairs = Boxes(disc.Open(), spec, list)
            ' On row 1 each box shows its spec entry followed by Tail, for example "JA1" & Tail in
            ' JobTextBox1; each box is then overwritten with "Z" plus that entry.
            list.SelectedIndex = 1
            For Each p In pairs
                Assert.Equal(p.entry & Disc.Tail, p.box.Text)
                p.box.Text = "Z" & p.entry
            Next
            ' The list row follows the first box as soon as its text changes.
            Assert.Equal("Z" & pairs(0).entry, list.Items(1))
            ' Moving away and back reloads the boxes, so the edits must have been kept in the
            ' in-memory lists and not only in the controls.
            list.SelectedIndex = 0
            list.SelectedIndex = 1
            Assert.Equal(pairs.Select(Function(p) "Z" & p.entry), pairs.Select(Function(p) p.box.Text))
        End Using
    End Sub

    <Theory, MemberData(NameOf(Tabs))>
    Public Sub SaveWritesTheSelectedTabsEditsIntoItsFiles(tab As Integer, file As String, start As Integer, spec As String)
        Using disc As New Disc()
            Dim f = disc.Open()
            Dim list As ListBox = Nothing
            Dim pairs = Boxes(f, spec, list)
            ' Selecting the tab makes the save below act on this tab's files; any question it asks
            ' is answered Yes by the Disc.
            f.TabControl1.SelectedIndex = tab
            list.SelectedIndex = 1
            For Each p In pairs
                p.box.Text = "Z" & p.entry
            Next
            f.保存ToolStripMenuItem.PerformClick()

            ' Row 0's entry takes 30 bytes, so row 1's name starts 30 bytes into the range.
            Assert.Equal(Disc.Codes("Z" & pairs(0).entry).Concat({CByte(&HFE)}), IO.File.ReadAllBytes(disc.Path & file).Skip(start + 30).Take(5))
            ' Open makes a new default Form1 that decodes the saved files afresh: row 1 must show
            ' the edits, and row 2 the untouched next entry, so "JA1" gives "JA" & 2 & Tail and
            ' JobHelpText3's "JI0" gives "JI1" & Tail.
            pairs = Boxes(disc.Open(), spec, list)
            list.SelectedIndex = 1
            Assert.Equal(pairs.Select(Function(p) "Z" & p.entry), pairs.Select(Function(p) p.box.Text))
            list.SelectedIndex = 2
            Assert.Equal(pairs.Select(Function(p) p.entry.Remove(2) & (Val(p.entry.Substring(2)) + 1) & Disc.Tail), pairs.Select(Function(p) p.box.Text))
        End Using
    End Sub

    <Fact>
    Public Sub BackupOfTheSelectedTabCopiesTheFilesItReads()
        Using disc As New Disc()
            ' Before a folder is opened, backup only asks for the disc-copy folder, which the Disc
            ' records as its sole message.
            FFT_Text_Tool.My.Forms.Form1.バックアップ作成ToolStripMenuItem.PerformClick()
            Assert.Equal({"ディスクコピーしたフォルダを選択してください。"}, disc.Messages)
            Dim f = disc.Open()
            ' Tab 2 reads from BATTLE.BIN, WORLD.BIN, SPELL.MES and HELPMENU.OUT (ranges AA to
            ' AE), so exactly those four files gain a .bak.
            f.TabControl1.SelectedIndex = 2
            f.バックアップ作成ToolStripMenuItem.PerformClick()
            Dim baks = Directory.GetFiles(disc.Path, "*.bak", SearchOption.AllDirectories)
            Assert.Equal({"BATTLE.BIN.bak", "HELPMENU.OUT.bak", "SPELL.MES.bak", "WORLD.BIN.bak"}, baks.Select(AddressOf Path.GetFileName).OrderBy(Function(n) n))
            ' Dropping the last four characters, ".bak", gives each copy's source, and the two
            ' must match byte for byte.
            Assert.All(baks, Sub(b) Assert.Equal(IO.File.ReadAllBytes(b.Remove(b.Length - 4)), IO.File.ReadAllBytes(b)))
        End Using
    End Sub

    <Fact>
    Public Sub BackupOfAllTabsCopiesEveryFile()
        Using disc As New Disc()
            disc.Open().バックアップ作成一括ToolStripMenuItem.PerformClick()
            Dim files = Directory.GetFiles(disc.Path, "*", SearchOption.AllDirectories)
            ' The Disc writes ten distinct files, so ten originals plus ten .bak copies make 20.
            Assert.Equal(20, files.Length)
            Assert.All(files.Where(Function(n) Not n.EndsWith(".bak")), Sub(n) Assert.Equal(IO.File.ReadAllBytes(n), IO.File.ReadAllBytes(n & ".bak")))
        End Using
    End Sub

End Class
