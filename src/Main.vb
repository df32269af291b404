''' <summary>
''' Lets the user recolor eight swatches and writes those colors as raw RGB bytes into a copy of the
''' system's uxtheme.dll at fixed byte positions chosen by processor architecture. On load the form
''' makes a one-time backup, picks the position table and shows the colors currently stored in the
''' installed file. Applying a change patches a fresh copy of the backup in the temp folder, moves
''' the installed file aside, copies the patched file in, rereads the swatches and restarts the
''' shell. Restoring follows the same path but uses the backup unchanged.
''' </summary>
Class Main
    ''' <summary>
    ''' Both paths end in a backslash, so file names are appended directly.
    ''' </summary>
    Dim WD = Environ("windir") & "\system32\"
    Dim TD = Environ("temp") & "\MUCC\"
    Dim Offsets() As Integer
    ''' <summary>
    ''' Each swatch reads three consecutive bytes as red, green and blue from the installed file,
    ''' not the copy being edited, so after an apply or restore the swatches show what actually
    ''' landed on disk.
    ''' </summary>
    Sub ReloadColors()
        Dim file As System.IO.FileStream = IO.File.OpenRead(WD & "uxtheme.dll")
        file.Position = Offsets(0)
        tb1.BackColor = Color.FromArgb(file.ReadByte, file.ReadByte, file.ReadByte)
        file.Position = Offsets(27)
        tb2.BackColor = Color.FromArgb(file.ReadByte, file.ReadByte, file.ReadByte)
        file.Position = Offsets(28)
        tb3.BackColor = Color.FromArgb(file.ReadByte, file.ReadByte, file.ReadByte)
        file.Position = Offsets(1)
        tb4.BackColor = Color.FromArgb(file.ReadByte, file.ReadByte, file.ReadByte)
        file.Position = Offsets(29)
        tb5.BackColor = Color.FromArgb(file.ReadByte, file.ReadByte, file.ReadByte)
        file.Position = Offsets(6)
        tb6.BackColor = Color.FromArgb(file.ReadByte, file.ReadByte, file.ReadByte)
        file.Position = Offsets(26)
        tb7.BackColor = Color.FromArgb(file.ReadByte, file.ReadByte, file.ReadByte)
        file.Position = Offsets(11)
        tb8.BackColor = Color.FromArgb(file.ReadByte, file.ReadByte, file.ReadByte)
        file.Close()
    End Sub
    ''' <summary>
    ''' Ownership and full control must be granted before the move. The loop finds the first unused
    ''' number, so when copies 0 and 1 already exist the file becomes uxtheme.old.2.dll and no
    ''' earlier copy is overwritten.
    ''' </summary>
    Sub Replace()
        Shell(String.Format("cmd /c takeown /f {0}uxtheme.dll && icacls {0}uxtheme.dll /grant %USERNAME%:F /grant Administrators:F", WD), AppWinStyle.Hide, True)
        Dim CopyNumber As Integer = 0
        While My.Computer.FileSystem.FileExists(TD & String.Format("uxtheme.old.{0}.dll", CopyNumber))
            CopyNumber += 1
        End While
        ' Clearing the original name is required because the later CopyFile calls pass no
        ' overwrite flag and would fail on an existing file.
        My.Computer.FileSystem.MoveFile(WD & "uxtheme.dll", TD & String.Format("uxtheme.old.{0}.dll", CopyNumber))
    End Sub
    Sub Main_Load() Handles MyBase.Load
        ' The backup is made only once, so it keeps the bytes from the first run, and every later
        ' edit starts from it.
        If Not My.Computer.FileSystem.FileExists(WD & "uxtheme.backup.dll") Then My.Computer.FileSystem.CopyFile(WD & "uxtheme.dll", WD & "uxtheme.backup.dll")
        ' The x86 table has 31 positions and the other has 30, so index 30 exists only on x86.
        If Environ("PROCESSOR_ARCHITECTURE") = "x86" Then
            Offsets = New Integer() {216944, 217028, 217120, 217124, 217188, 217200, 217044, 217128, 217152, 217184, 217196, 217036, 217136, 217144, 217148, 217156, 217160, 217164, 217168, 217172, 217176, 217180, 217192, 217204, 217208, 217212, 217052, 216948, 216952, 216956, 217116}
        Else
            Offsets = New Integer() {618288, 618372, 618464, 618468, 618532, 618544, 618388, 618472, 618496, 618528, 618540, 618380, 618480, 618488, 618492, 618500, 618504, 618508, 618512, 618516, 618520, 618524, 618536, 618548, 618552, 618556, 618396, 618292, 618296, 618300}
        End If
        ReloadColors()
    End Sub
    Sub Main_FormClosing() Handles Me.FormClosing
        ' Errors such as the folder not existing are ignored so closing is never blocked.
        On Error Resume Next
        My.Computer.FileSystem.DeleteDirectory(TD, FileIO.DeleteDirectoryOption.DeleteAllContents)
    End Sub
    Sub tb_Click(sender As Object, e As EventArgs) Handles tb1.Click, tb2.Click, tb3.Click, tb4.Click, tb5.Click, tb6.Click, tb7.Click, tb8.Click
        ' The sender is late-bound, so one handler serves all eight swatches.
        If cd.ShowDialog = DialogResult.OK Then sender.BackColor = cd.Color
    End Sub
    Sub clChange_Click() Handles clChange.Click
        ' Patching a fresh copy of the backup means positions not written keep their backup
        ' values.
        My.Computer.FileSystem.CopyFile(WD & "uxtheme.backup.dll", TD & "uxtheme.dll", True)
        Dim file As System.IO.FileStream = IO.File.OpenWrite(TD & "uxtheme.dll")
        Dim pos As Integer
        Dim index As Integer
        For Each pos In Offsets
            file.Position = pos
            index = Array.IndexOf(Offsets, pos)
            ' Groups of positions share one swatch. For example, index 3 falls in the range 1 to
            ' 5, so tb4's color is written at Offsets(3).
            If index = 0 Or index = 30 Then
                file.WriteByte(tb1.BackColor.R)
                file.WriteByte(tb1.BackColor.G)
                file.WriteByte(tb1.BackColor.B)
            ElseIf index >= 1 And index <= 5 Then
                file.WriteByte(tb4.BackColor.R)
                file.WriteByte(tb4.BackColor.G)
                file.WriteByte(tb4.BackColor.B)
            ElseIf index >= 6 And index <= 10 Then
                file.WriteByte(tb6.BackColor.R)
                file.WriteByte(tb6.BackColor.G)
                file.WriteByte(tb6.BackColor.B)
            ElseIf index >= 11 And index <= 25 Then
                file.WriteByte(tb8.BackColor.R)
                file.WriteByte(tb8.BackColor.G)
                file.WriteByte(tb8.BackColor.B)
            ElseIf index = 26 Then
                file.WriteByte(tb7.BackColor.R)
                file.WriteByte(tb7.BackColor.G)
                file.WriteByte(tb7.BackColor.B)
            ElseIf index = 27 Then
                file.WriteByte(tb2.BackColor.R)
                file.WriteByte(tb2.BackColor.G)
                file.WriteByte(tb2.BackColor.B)
            ElseIf index = 28 Then
                file.WriteByte(tb3.BackColor.R)
                file.WriteByte(tb3.BackColor.G)
                file.WriteByte(tb3.BackColor.B)
            ElseIf index = 29 Then
                file.WriteByte(tb5.BackColor.R)
                file.WriteByte(tb5.BackColor.G)
                file.WriteByte(tb5.BackColor.B)
            End If
        Next
        file.Close()
        Replace()
        My.Computer.FileSystem.CopyFile(TD & "uxtheme.dll", WD & "uxtheme.dll")
        ReloadColors()
        ' Restarting the shell makes the replaced file take effect.
        Shell("tskill explorer", AppWinStyle.Hide, True)
    End Sub
    Sub clRestore_Click() Handles clRestore.Click
        Replace()
        My.Computer.FileSystem.CopyFile(WD & "uxtheme.backup.dll", WD & "uxtheme.dll")
        ReloadColors()
        Shell("tskill explorer", AppWinStyle.Hide, True)
    End Sub
    Sub lllDev_LinkClicked() Handles lllDev.LinkClicked
        ' Opens the link in the default browser.
        Process.Start("http://www.lantevan.example/")
    End Sub
End Class
