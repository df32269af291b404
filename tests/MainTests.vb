' Drives the Main form through its handlers on a stand-in uxtheme.dll of known bytes.
Public Class MainTests
    Implements IDisposable
    ''' <summary>
    ''' Offsets into a file the size of Original; the largest, 618556, plus the 2 bytes after it
    ''' ends at 618558, inside the 618560-byte buffers.
    ''' </summary>
    Shared ReadOnly X64 As Integer() = {618288, 618372, 618464, 618468, 618532, 618544, 618388, 618472, 618496, 618528, 618540, 618380, 618480, 618488, 618492, 618500, 618504, 618508, 618512, 618516, 618520, 618524, 618536, 618548, 618552, 618556, 618396, 618292, 618296, 618300}
    ''' <summary>
    ''' Has one entry more than X64, so index 30 in the first group exists only here; only the x86
    ''' test walks whole groups, and the other tests read just the first index of each.
    ''' </summary>
    Shared ReadOnly X86 As Integer() = {216944, 217028, 217120, 217124, 217188, 217200, 217044, 217128, 217152, 217184, 217196, 217036, 217136, 217144, 217148, 217156, 217160, 217164, 217168, 217172, 217176, 217180, 217192, 217204, 217208, 217212, 217052, 216948, 216952, 216956, 217116}
    ' The table indexes of tb1 to tb8; each swatch is read from the first of its group.
    Shared ReadOnly Groups As Integer()() = {
        New Integer() {0, 30}, New Integer() {27}, New Integer() {28}, New Integer() {1, 2, 3, 4, 5},
        New Integer() {29}, New Integer() {6, 7, 8, 9, 10}, New Integer() {26},
        Enumerable.Range(11, 15).ToArray()}
    ReadOnly Root As String = IO.Path.Combine(IO.Path.GetTempPath(), IO.Path.GetRandomFileName())
    ReadOnly Dll As String = Root & "/system32/uxtheme.dll"
    ReadOnly Backup As String = Root & "/system32/uxtheme.backup.dll"
    ReadOnly TempFolder As String = Root & "/MUCC"
    ReadOnly Original(618559) As Byte
    ReadOnly Changed(618559) As Byte

    Sub New()
        For i = 0 To Original.Length - 1
            ' Two different repeating patterns let a test tell which file was read: at i = 300,
            ' Original holds 2100 Mod 251 = 92 and Changed holds 900 Mod 241 = 177.
            Original(i) = CByte(i * 7 Mod 251)
            Changed(i) = CByte(i * 3 Mod 241)
        Next
        IO.Directory.CreateDirectory(Root & "/system32")
        IO.File.WriteAllBytes(Dll, Original)
        ' Points windir and temp at Root, so the expected backup and MUCC folder land in the
        ' throwaway tree.
        Environment.SetEnvironmentVariable("windir", Root)
        Environment.SetEnvironmentVariable("temp", Root)
        ' Tests that expect the X64 table run under this value; the x86 test overrides it.
        Environment.SetEnvironmentVariable("PROCESSOR_ARCHITECTURE", "AMD64")
    End Sub

    Sub Dispose() Implements IDisposable.Dispose
        ' Removes the dll, its backup and the temp folder together, so each test starts from
        ' nothing on disk.
        IO.Directory.Delete(Root, True)
    End Sub

    Private Shared Function Swatches(f As Main) As Label()
        Return {f.tb1, f.tb2, f.tb3, f.tb4, f.tb5, f.tb6, f.tb7, f.tb8}
    End Function

    Private Shared Sub AssertSwatches(f As Main, table As Integer(), bytes As Byte())
        For i = 0 To 7
            ' Reads the colour as red, green and blue from three bytes in a row at the group's
            ' first offset.
            Dim o = table(Groups(i)(0))
            Assert.Equal(Color.FromArgb(bytes(o), bytes(o + 1), bytes(o + 2)).ToArgb(), Swatches(f)(i).BackColor.ToArgb())
        Next
    End Sub

    <Fact>
    Sub LoadBacksUpOnceAndShowsTheX64Table()
        Using f As New Main
            f.Main_Load()
            Assert.Equal(Original, IO.File.ReadAllBytes(Backup))
            AssertSwatches(f, X64, Original)
        End Using
        ' The second load sees Changed in the dll, but the backup must still hold Original from
        ' the first load.
        IO.File.WriteAllBytes(Dll, Changed)
        Using f As New Main
            f.Main_Load()
            Assert.Equal(Original, IO.File.ReadAllBytes(Backup))
            AssertSwatches(f, X64, Changed)
        End Using
    End Sub

    <Fact>
    Sub PickingAColourSetsTheSwatchOnlyOnOK()
        Using f As New Main
            Dim before = f.tb3.BackColor.ToArgb()
            f.cd.Color = Color.FromArgb(12, 34, 56)
            ' Cancel runs first, so the OK pass still starts from the unchanged colour.
            For Each answer In {"Cancel", "OK"}
                ' The dialog is the only open form; the timer presses its button once it shows.
                Dim t As New Timer With {.Interval = 200}
                AddHandler t.Tick, Sub()
                                       t.Stop()
                                       ' Fires from the modal dialog's message loop while tb_Click
                                       ' is still blocked.
                                       Application.OpenForms(0).Controls.OfType(Of Button).First(Function(b) b.Text = answer).PerformClick()
                                   End Sub
                t.Start()
                f.tb_Click(f.tb3, EventArgs.Empty)
                Assert.Equal(If(answer = "OK", Color.FromArgb(12, 34, 56).ToArgb(), before), f.tb3.BackColor.ToArgb())
            Next
        End Using
    End Sub

    <Fact>
    Sub ChangeAllWritesEachSwatchToItsGroupOnTheX86Table()
        Environment.SetEnvironmentVariable("PROCESSOR_ARCHITECTURE", "x86")
        Using f As New Main
            f.Main_Load()
            ' Every offset in a group gets its swatch's colour: for i = 3 the group is {1, 2, 3,
            ' 4, 5}, so 13, 23, 33 goes to X86(1) = 217028 to 217030 and to the four other
            ' offsets.
            Dim expected = CType(Original.Clone(), Byte())
            For i = 0 To 7
                Swatches(f)(i).BackColor = Color.FromArgb(10 + i, 20 + i, 30 + i)
                For Each index In Groups(i)
                    expected(X86(index)) = CByte(10 + i)
                    expected(X86(index) + 1) = CByte(20 + i)
                    expected(X86(index) + 2) = CByte(30 + i)
                Next
            Next
            f.clChange_Click()
            Assert.Equal(expected, IO.File.ReadAllBytes(Dll))
            ' The first change saves the previous dll as number 0.
            Assert.Equal(Original, IO.File.ReadAllBytes(TempFolder & "/uxtheme.old.0.dll"))
            f.clChange_Click()
            Assert.Equal(expected, IO.File.ReadAllBytes(Dll))
            Assert.Equal(Original, IO.File.ReadAllBytes(TempFolder & "/uxtheme.old.0.dll"))
            ' The second change saves the first result as number 1 and leaves number 0 alone.
            Assert.Equal(expected, IO.File.ReadAllBytes(TempFolder & "/uxtheme.old.1.dll"))
            AssertSwatches(f, X86, expected)
        End Using
    End Sub

    <Fact>
    Sub RestoreAllPutsTheBackupBack()
        IO.File.WriteAllBytes(Backup, Original)
        IO.File.WriteAllBytes(Dll, Changed)
        Using f As New Main
            f.Main_Load()
            ' Copies the backup over the dll, and the swatches are read again from the restored
            ' bytes.
            f.clRestore_Click()
            Assert.Equal(Original, IO.File.ReadAllBytes(Dll))
            AssertSwatches(f, X64, Original)
        End Using
    End Sub

    <Fact>
    Sub ClosingClearsTheTempFolder()
        IO.Directory.CreateDirectory(TempFolder)
        IO.File.WriteAllBytes(TempFolder & "/uxtheme.old.0.dll", Original)
        Using f As New Main
            f.Main_FormClosing()
            Assert.False(IO.Directory.Exists(TempFolder))
            ' Runs again with the folder already gone, so closing must not fail when there is
            ' nothing to delete.
            f.Main_FormClosing()
        End Using
    End Sub
End Class
