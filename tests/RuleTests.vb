''' <summary>
''' The rules the jobs rest on: the code tables and back-references, the split into entries, the
''' write into the range, and the job tab's row mapping.
''' </summary>
Public Class RuleTests

    <Fact>
    Public Sub CharConvDecodesCodesTagsLineBreaksAndBackReferences()
        ' The codes of "ABCDEFGHIJ" sit at offsets 0 to 9, which gives the back-reference in an
        ' entry placed at 300 bytes to copy.
        Dim buf(400) As Byte
        Disc.Codes("ABCDEFGHIJ").CopyTo(buf, 0)
        Dim entry As New ClsDataCommon
        entry.setStartAddress(300.0)
        ' F0 C1 2E copies 10 bytes from 300 bytes before itself.
        entry.setParamHex("F0 C1 2E 0A D1 00 DA 0D F8 E0 E1 E2 05 E3 1A F4 FE")
        ' After the ten copied letters, 0A decodes to A, the pairs D1 00 and DA 0D to ム and 脚, and
        ' F8 to a CRLF; E0, E1 and F4 become tags, while E2 and E3 take the next byte as [hh].
        Assert.Equal("ABCDEFGHIJAム脚" & vbCrLf & "<M><U><E>[05]<F>[1A]<R>", charConv(entry, buf))
    End Sub

    <Fact>
    Public Sub CharDeconvEncodesTagsAndLineBreaksAndReportsWhatItCannot()
        Using disc As New Disc(False)
            ' The encoding mirrors charConv: CRLF becomes F8, each tag becomes its code, each [hh]
            ' becomes its byte, and FE is appended.
            Assert.Equal("0A E0 E1 E2 05 E3 1A F4 F8 D1 00 DA 0D FE", charDeconv("A<M><U><E>[05]<F>[1A]<R>" & vbCrLf & "ム脚"))
            ' A letter after a tag is text, not another tag.
            Assert.Equal({"E0 1B 3B FE", "E0 1E 3B FE", "E2 05 0F 3B FE"}, {charDeconv("<M>Rx"), charDeconv("<M>Ux"), charDeconv("<E>[05]Fx")})
            Assert.Empty(disc.Messages)
            ' A tag cut short by the end of the text is reported character by character.
            Assert.Equal({"0A 0B FE", "0A 16 FE", "0E FE", "0F FE"}, {charDeconv("A€B"), charDeconv("A<M"), charDeconv("<E>"), charDeconv("<F>")})
            ' Each character that cannot be converted produces one message and is dropped from the
            ' output: "€" once, "<" once for "A<M", and a "<" and a ">" each for "<E>" and "<F>",
            ' six in all.
            Assert.Equal({"€", "<", "<", ">", "<", ">"}.Select(Function(c) "文字を変換できませんでした。" & vbCrLf & "変換できなかった文字[" & c & "]"), disc.Messages)
        End Using
    End Sub

    <Fact>
    Public Sub SaveKeepsAnUntouchedRTagAsF4()
        Using disc As New Disc()
            Dim file = IO.File.ReadAllBytes(disc.Path & "\EVENT\ATTACK.OUT")
            ' Entry 0 takes 30 bytes, so FBA8 + 33 is the fourth byte of entry 1, the "a" after
            ' "MA1", which now becomes the F4 of an <R> tag.
            file(&HFBA8 + 33) = &HF4
            IO.File.WriteAllBytes(disc.Path & "\EVENT\ATTACK.OUT", file)
            Dim f = disc.Open()
            Assert.Equal("MA1<R>" & Disc.Tail.Substring(1), f.MonsterListBox.Items(1))
            f.TabControl1.SelectedIndex = 5
            f.保存ToolStripMenuItem.PerformClick()
            ' Saving the tab without edits must leave every byte as it was read, the F4 included.
            Assert.Equal(file, IO.File.ReadAllBytes(disc.Path & "\EVENT\ATTACK.OUT"))
        End Using
    End Sub

    <Fact>
    Public Sub CharDeconv2PacksARunOfFourOrMoreIntoABackReference()
        Using disc As New Disc(False)
            ' "0" is code 00: a run of them matches only bytes that lie before its own entry.
            Dim texts = {"ABCDEFGH", "ABCDEFGH", "ABCZ", "STUVW10000", "X0000"}
            ' The range 1388..13B0 is 5000..5040; the five texts follow one another from 5000,
            ' each ended by an FE, in a file that is otherwise all FE.
            Dim file = Enumerable.Repeat(CByte(&HFE), 5040).ToArray()
            Dim at = 5000
            For Each entry In texts
                Disc.Codes(entry).CopyTo(file, at)
                at += entry.Length + 1
            Next
            IO.File.WriteAllBytes(disc.Path & "\T.BIN", file)
            Dim data As New ClsData
            data.setAll(disc.Path, "\T.BIN", "1388", "13B0")
            data = reculcList(data, True, False)
            ' Entry 1 repeats entry 0 whole and becomes F0 80 09; entry 2's "ABC" is only three
            ' codes long and stays literal; entry 4's four 00 codes are taken from entry 3.
            Assert.Equal({"0A 0B 0C 0D 0E 0F 10 11 FE", "F0 80 09 FE", "0A 0B 0C 23 FE", "1C 1D 1E 1F 20 01 00 00 00 00 FE", "21 F0 00 06 FE"}, data.list.Select(Function(e) e.getParamHexStr))
            ' Writing each encoded entry back at its start and decoding it again must give the
            ' original texts.
            For Each e In data.list
                e.getParamHexStrSplit.Select(AddressOf ToByteHex).ToArray().CopyTo(file, CInt(e.getStartAddressDbl))
            Next
            Assert.Equal(texts, data.list.Select(Function(e) charConv(e, file)))
            ' Near the file's start, sources are searched only back to byte 0.
            IO.File.WriteAllBytes(disc.Path & "\S.BIN", {&H77, &HA, &HB, &HC, &HD, &HE, &HFE, &HA, &HB, &HC, &HD, &HE, &HFE})
            Dim near As New ClsData
            near.setAll(disc.Path, "\S.BIN", "1", "D")
            ' The second entry repeats the first entry's five codes and is reduced to a three-byte
            ' reference.
            Assert.Equal({"0A 0B 0C 0D 0E FE", "F0 20 06 FE"}, reculcList(near, True, False).list.Select(Function(e) e.getParamHexStr))
        End Using
    End Sub

    <Fact>
    Public Sub CreateListSplitsAtFEAndAtTheExtraEndByte()
        Using disc As New Disc(False)
            IO.File.WriteAllBytes(disc.Path & "\T.BIN", {&H77, &HA, &HFE, &HB, &HFF, &HC, &HFE})
            Dim plain = createList(disc.Path & "\T.BIN", 1, 7)
            Assert.Equal({"A", "BC"}, plain.Select(Function(e) e.param))
            ' An entry's start is the offset of its first byte and its end is the offset of its
            ' FE: 1 and 2 for "A", 3 and 6 for "BC".
            Assert.Equal({1.0, 3.0, 2.0, 6.0}, {plain(0).getStartAddressDbl, plain(1).getStartAddressDbl, plain(0).getEndAddressDbl, plain(1).getEndAddressDbl})
            Dim spell = createList(disc.Path & "\T.BIN", 1, 7, "FF")
            Assert.Equal({"A", "B", "C"}, spell.Select(Function(e) e.param))
            ' The separator stays in the hex of the entry it ends.
            Assert.Equal({"0B FF", "0C FE"}, {spell(1).getParamHexStr, spell(2).getParamHexStr})
        End Using
    End Sub

    <Fact>
    Public Sub OpenOnAFolderWithoutTheFilesReportsAndLeavesTheListsEmpty()
        Using disc As New Disc(False)
            Dim f = disc.Open()
            ' 27 is the number of ranges the Disc lists, so a file shared by several ranges is
            ' reported once for each of them.
            Assert.Equal(27, disc.Messages.Count)
            Assert.All(disc.Messages, Sub(m) Assert.StartsWith("ファイルがありません。" & vbCrLf & disc.Path, m))
            Assert.All({f.JobListBox, f.ItemListBox, f.AbirityListBox, f.CommandListBox, f.CharacterListBox, f.MonsterListBox}, Sub(l) Assert.Empty(l.Items))
        End Using
    End Sub

    ' The range 01..03 holds "AB" and its FE, between two bytes that no write may touch.
    <Theory>
    <InlineData("CD", "Yes", "77-0C-0D-FE-77", 0)>
    <InlineData("C", "Yes", "77-0C-FA-FE-77", 1)>
    <InlineData("C", "No", "77-0A-0B-FE-77", 2)>
    <InlineData("CDE", "Yes", "77-0A-0B-FE-77", 1)>
    Public Sub WriteFileFillsTheRangePadsAfterYesAndRefusesLongerText(text As String, answer As String, bytes As String, messages As Integer)
        Using disc As New Disc(False)
            IO.File.WriteAllBytes(disc.Path & "\T.BIN", {&H77, &HA, &HB, &HFE, &H77})
            Dim data As New ClsData
            data.setAll(disc.Path, "\T.BIN", "1", "4")
            data.list(0).param = text
            disc.Answer = answer
            writeFile(reculcList(data, False, False), "T")
            ' "CD" fits exactly and is written with no question; "C" is shorter and after Yes is
            ' padded with FA before the FE; after No the file is unchanged, with two messages;
            ' "CDE" is longer and is refused.
            Assert.Equal(bytes, BitConverter.ToString(IO.File.ReadAllBytes(disc.Path & "\T.BIN")))
            Assert.Equal(messages, disc.Messages.Count)
        End Using
    End Sub

    <Fact>
    Public Sub JobChangeHelpRowsMapToNoEntryThenList3_2ThenList3_1()
        Using disc As New Disc()
            ' jobHelpList3_2 gets three entries: JI0..., JI1... and the filler.
            Dim long3_2 = New String("z"c, 1000)
            ' Each entry is 2 + 1 + 1000 codes plus an FE, 1004 bytes, and the range holds 2330
            ' bytes, so two entries fit, ending at offset 2008, and the rest becomes filler.
            disc.WriteRange("\WORLD\WORLD.BIN", &HA470A, &HA5024, "JI", long3_2)
            Dim f = disc.Open()
            f.JobListBox.SelectedIndex = 1
            Assert.Equal("JI0" & long3_2, f.JobHelpText3.Text)
            f.JobListBox.SelectedIndex = 4
            ' Row 1 showed entry 0 of list 3_2, while row 4 shows entry 1 of list 3_1, the JH
            ' range.
            Assert.Equal("JH1" & Disc.Tail, f.JobHelpText3.Text)
            f.JobHelpText3.Text = "ZZ"
            f.JobListBox.SelectedIndex = 0
            ' Row 0 maps to no entry, so the box is disabled and emptied.
            Assert.False(f.JobHelpText3.Enabled)
            Assert.Equal("", f.JobHelpText3.Text)
            f.JobListBox.SelectedIndex = 1
            Assert.Equal("JI0" & long3_2, f.JobHelpText3.Text)
            f.JobListBox.SelectedIndex = 4
            ' The edit made on row 4 comes back after rows 0 and 1, so it was stored in list 3_1
            ' and left list 3_2's entry alone.
            Assert.Equal("ZZ", f.JobHelpText3.Text)
        End Using
    End Sub

End Class
