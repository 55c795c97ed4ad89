<Assembly: CollectionBehavior(DisableTestParallelization:=True)>

''' <summary>
''' A disc-copy folder made for one test: each file holds entries at the byte ranges that the
''' Tab_* classes read. While it is in use, it answers the dialogs the program opens: the folder
''' dialog with this folder, and each message box with the button named in Answer (or OK).
''' </summary>
Friend Class Disc
    Implements IDisposable

    ' File, start, end and the two letters that begin each entry of the range; the spell list's
    ' entries end with FF.
    Private Shared ReadOnly Ranges As String() = {
        "\BATTLE.BIN FA261 FA729 JA", "\EVENT\ATTACK.OUT 102E4 107AC JB", "\WORLD\WORLD.BIN A1630 A1AF8 JC",
        "\EVENT\REQUIRE.OUT F7CB FC93 JD", "\EVENT\CARD.OUT A7B0 AC78 JE", "\WORLD\WORLD.BIN 8A737 8C279 JF",
        "\EVENT\HELPMENU.OUT 48EB 63DC JG", "\WORLD\WORLD.BIN A3CAB A470A JH", "\WORLD\WORLD.BIN A470A A5024 JI",
        "\BATTLE.BIN FA729 FB05B IA", "\EVENT\WORLD.LZW 54E E80 IB", "\WORLD\WORLD.BIN 8C27E 90B71 IC",
        "\EVENT\HELPMENU.OUT 63E1 AAEF ID", "\EVENT\EQUIP.OUT 13301 1796A IE",
        "\BATTLE.BIN FBCDB FCBDF AA", "\WORLD\WORLD.BIN A1AF8 A29FC AB", "\EVENT\SPELL.MES 0 4258 AC FF",
        "\WORLD\WORLD.BIN 90B73 962A4 AD", "\EVENT\HELPMENU.OUT AAF1 101EA AE",
        "\BATTLE.BIN FD407 FD6DD CA", "\WORLD\WORLD.BIN A1348 A161E CB", "\EVENT\HELPMENU.OUT 101EE 11056 CC",
        "\EVENT\ATTACK.OUT E341 FBA8 HA", "\EVENT\WORLD.LZW E82 26E9 HB", "\EVENT\WLDHELP.LZW 10876 140F9 HC",
        "\EVENT\ATTACK.OUT FBA8 102E4 MA", "\EVENT\WORLD.LZW 26E9 2E25 MB"}
    ' Entry k of a range is its two letters, k and Tail.
    Friend Const Tail As String = "abcdefghijklmnopqrstuvwxyz"

    Friend ReadOnly Path As String = IO.Path.Combine(IO.Path.GetTempPath(), IO.Path.GetRandomFileName())
    Friend ReadOnly Messages As New List(Of String)
    Friend Answer As String = "Yes"
    Private WithEvents Timer As New Timer With {.Interval = 10}
    Private answered As Form

    Friend Sub New(Optional withFiles As Boolean = True)
        Directory.CreateDirectory(Path & "\EVENT")
        Directory.CreateDirectory(Path & "\WORLD")
        If withFiles Then
            For Each range In Ranges
                Dim r = range.Split(" "c)
                WriteRange(r(0), Convert.ToInt32(r(1), 16), Convert.ToInt32(r(2), 16), r(3), Tail, If(r.Length > 4, &HFF, &HFE))
            Next
        End If
        Timer.Start()
    End Sub

    ''' <summary>
    ''' Fills [start, end) of file with entries, then with "A" codes up to a last FE at end - 1.
    ''' </summary>
    Friend Sub WriteRange(file As String, start As Integer, [end] As Integer, letters As String, tail As String, Optional last As Byte = &HFE)
        Dim buf = If(IO.File.Exists(Path & file), IO.File.ReadAllBytes(Path & file), New Byte() {})
        If buf.Length < [end] + 16 Then Array.Resize(buf, [end] + 16)
        Dim k = 0
        Do
            Dim entry = Codes(letters & k & tail)
            If start + entry.Length + 1 >= [end] Then Exit Do
            entry.CopyTo(buf, start)
            buf(start + entry.Length) = last
            start += entry.Length + 1
            k += 1
        Loop
        For i = start To [end] - 2
            buf(i) = &HA
        Next
        buf([end] - 1) = &HFE
        IO.File.WriteAllBytes(Path & file, buf)
    End Sub

    ''' <summary>
    ''' The one-byte codes of letters and digits.
    ''' </summary>
    Friend Shared Function Codes(text As String) As Byte()
        Return text.Select(Function(c) CByte("0123456789ABCDEFGHIJKLMNOPQRSTUVWXYZabcdefghijklmnopqrstuvwxyz".IndexOf(c))).ToArray()
    End Function

    ''' <summary>
    ''' A new default instance of Form1, with this folder chosen through ファイル → 開く.
    ''' </summary>
    Friend Function Open() As Form1
        FFT_Text_Tool.My.Forms.Form1 = Nothing
        FFT_Text_Tool.My.Forms.Form1.開くToolStripMenuItem.PerformClick()
        Return FFT_Text_Tool.My.Forms.Form1
    End Function

    Private Sub Timer_Tick(sender As Object, e As EventArgs) Handles Timer.Tick
        Const flags = Reflection.BindingFlags.NonPublic Or Reflection.BindingFlags.Instance
        For Each f As Form In Application.OpenForms
            If Not f.Modal OrElse f Is answered Then Continue For
            answered = f
            ' Mono's folder dialog form holds its dialog in "owner", its message box the text.
            Dim owner = f.GetType().GetField("owner", flags)
            If owner IsNot Nothing Then
                DirectCast(owner.GetValue(f), FolderBrowserDialog).SelectedPath = Path
            Else
                Messages.Add(f.GetType().GetField("msgbox_text", flags).GetValue(f))
            End If
            Dim buttons = f.Controls.OfType(Of Button)()
            Call If(buttons.FirstOrDefault(Function(b) b.Text = Answer), buttons.First(Function(b) b.Text = "OK")).PerformClick()
            Exit For
        Next
    End Sub

    Public Sub Dispose() Implements IDisposable.Dispose
        Timer.Dispose()
        FFT_Text_Tool.My.Forms.Form1 = Nothing
        Directory.Delete(Path, True)
    End Sub

End Class
