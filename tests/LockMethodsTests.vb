' Drives the Advance and Drive lock methods of Form10 through their handlers, then compares the
' list view, testfile.txt (the list) and testfile1.txt (the history) with the lines expected. Each
' test gets a new temp folder from NewFolder and a main window from OpenMain, all inside Run,
' which also returns every message box as "caption: text". Advance locking renames a folder by
' appending Clsid, and unlocking renames it back; Appears polls for the new path instead of
' checking it once. Drive unlocking is checked through the NoViewOnDrive and NoDrives values under
' Regpath in the current user's registry, and Driv gives each drive letter its bit in those
' values.
Imports Microsoft.Win32

''' <summary>
''' The trial-gated lock methods that hand work to Windows programs (Advance through cmd, Drive
''' through the registry and Explorer), called behind the trial gate, and the Drive row of Form4.
''' </summary>
Public Class LockMethodsTests

    ''' <summary>
    ''' The suffix that Advance locking appends to a folder's path, and that Advance Security strips
    ''' from a chosen path before adding the row.
    ''' </summary>
    Private Const Clsid As String = ".{2559a1f2-21d7-11d4-bdaf-00c04f60b9f0}"
    ''' <summary>
    ''' Formatted with CStr in the current culture, so it matches the date text the program writes
    ''' into rows.
    ''' </summary>
    Private ReadOnly Today As String = CStr(Date.Today)

    <Fact>
    Public Sub AdvanceSecurityAddsTheFolderWithoutItsClsidSuffix()
        Dim folder = NewFolder()
        Run(Sub()
                Dim main = OpenMain(folder, {}, {})
                ' The dialog's chosen path already carries the suffix, yet the row and both files
                ' must hold the path without it.
                main.FolderBrowserDialog1.SelectedPath = Path.Combine(folder, "Docs" & Clsid)
                CallHandler(main, "ToolStripButton9_Click")
                Assert.Equal({"Advance#" & Path.Combine(folder, "Docs") & "#Docs#Unlocked#" & Today}, Rows(main.ListView1))
            End Sub)
        ' The list file gets six fields, with today in both date columns, while the list view row
        ' shows only the first five.
        Assert.Equal({"Advance#" & Path.Combine(folder, "Docs") & "#Docs#Unlocked#" & Today & "#" & Today}, File.ReadAllLines(Path.Combine(folder, "testfile.txt")))
        Assert.Equal({"Admin#Advance#" & Path.Combine(folder, "Docs") & "#Unlocked#" & Today & "#" & Today}, File.ReadAllLines(Path.Combine(folder, "testfile1.txt")))
    End Sub

    <Fact>
    Public Sub AdvanceLockRenamesTheFolderAndUnlockRenamesItBack()
        Dim folder = NewFolder()
        Dim docs = Directory.CreateDirectory(Path.Combine(folder, "My Docs")).FullName
        Dim shown = Run(
            Sub()
                Dim main = OpenMain(folder, {"Advance#" & docs & "#My Docs#Unlocked#d#d"}, {})
                ' No row is selected yet, so this call only shows the "Please select a folder to
                ' Unlock" message, which comes first in the expected list.
                CallHandler(main, "UnlockToolStripMenuItem1_Click")
                ClickRow(main, 0)
                CallHandler(main, "LockToolStripMenuItem2_Click")
                Assert.True(Appears(docs & Clsid))
                Assert.False(Directory.Exists(docs))
                ' The lock writes the list file from the view's five columns, so the line ends
                ' with one date instead of two.
                Assert.Equal({"Advance#" & docs & "#My Docs#Locked#d"}, File.ReadAllLines(Path.Combine(folder, "testfile.txt")))
                Assert.Equal({"Admin#Advance#" & docs & "#Locked#" & Today}, File.ReadAllLines(Path.Combine(folder, "testfile1.txt")))
                CallHandler(main, "UnlockToolStripMenuItem1_Click")
                Assert.True(Appears(docs))
                Assert.False(Directory.Exists(docs & Clsid))
                Assert.Equal({"Advance#" & docs & "#My Docs#Unlocked#d"}, File.ReadAllLines(Path.Combine(folder, "testfile.txt")))
                ' By now the history holds the lock line and the unlock line, so Contains is used
                ' instead of comparing the whole file.
                Assert.Contains("Admin#Advance#" & docs & "#Unlocked#" & Today, File.ReadAllLines(Path.Combine(folder, "testfile1.txt")))
                Assert.Equal(2, main.ListView2.Items.Count)
                ' The second pair uses the other unlock handler, which also renames the folder
                ' back and leaves the line with two date fields.
                CallHandler(main, "LockToolStripMenuItem2_Click")
                CallHandler(main, "UnlockToolStripMenuItem_Click")
                Assert.True(Appears(docs))
                Assert.Equal({"Advance#" & docs & "#My Docs#Unlocked#d#d"}, File.ReadAllLines(Path.Combine(folder, "testfile.txt")))
            End Sub)
        Assert.Equal({"Unlock: Please select a folder to Unlock", "Locked: Folder " & docs & " Locked", "Unlocked: Folder " & docs & " Unlocked",
                      "Locked: Folder " & docs & " Locked", "Unlocked: Folder " & docs & " Unlocked"}, shown)
    End Sub

    <Fact>
    Public Sub DriveSecurityAddsTheChosenDriveThroughForm4()
        Dim folder = NewFolder()
        Run(Sub()
                Dim main = OpenMain(folder, {}, {})
                Dim dialog = Program.Forms.Form4
                ' Sets the dimming by hand so the test can check that Button1 restores the main
                ' window to full opacity.
                main.Opacity = 0.5
                dialog.Show()
                Dim root = dialog.ComboBox2.Text
                ' The row's name column is the drive's volume label, read here the same way for
                ' the comparison.
                Dim name = New DriveInfo(root).VolumeLabel
                dialog.Button1.PerformClick()
                Assert.Equal({"Drive#" & root & "#" & name & "#Unlocked#" & Today}, Rows(main.ListView1))
                Assert.Equal({"Admin#Drive#" & root & "#Unlocked#" & Today}, Rows(main.ListView2))
                Assert.Equal({"Drive#" & root & "#" & name & "#Unlocked#" & Today & "#" & Today}, File.ReadAllLines(Path.Combine(folder, "testfile.txt")))
                Assert.Equal({"Admin#Drive#" & root & "#Unlocked#" & Today & "#" & Today}, File.ReadAllLines(Path.Combine(folder, "testfile1.txt")))
                Assert.False(dialog.Visible)
                Assert.Equal(1.0, main.Opacity)
            End Sub)
    End Sub

    <Fact>
    Public Sub DriveUnlockDeletesNoViewOnDriveAndSaysWhenNoDriveIsLocked()
        Dim folder = NewFolder()
        Dim shown = Run(
            Sub()
                Dim main = OpenMain(folder, {"Advance#/data/Docs#Docs#Unlocked#d#d", "Drive#E:\#Backup#Locked#d#d"}, {})
                ' 16 is the bit for E:, which Driv returns for "E:\", so the registry starts out
                ' as if drive E is hidden.
                Registry.CurrentUser.OpenSubKey(Regpath, True).SetValue("NoViewOnDrive", 16, RegistryValueKind.DWord)
                ' No row is selected, so nothing changes: the value is still 16 and the first
                ' message asks for a drive.
                CallHandler(main, "UnlockToolStripMenuItem4_Click")
                Assert.Equal(16, Registry.CurrentUser.OpenSubKey(Regpath).GetValue("NoViewOnDrive"))
                ClickRow(main, 0)
                ' ClickRow clears the selection first, so only row 1, the locked E: drive, ends up
                ' selected.
                ClickRow(main, 1)
                CallHandler(main, "UnlockToolStripMenuItem4_Click")
                ' Unlocking deletes NoViewOnDrive outright instead of clearing one bit, then marks
                ' the row Unlocked and adds one history line.
                Assert.Null(Registry.CurrentUser.OpenSubKey(Regpath).GetValue("NoViewOnDrive"))
                Assert.Equal({"Advance#/data/Docs#Docs#Unlocked#d#d", "Drive#E:\#Backup#Unlocked#d#d"}, File.ReadAllLines(Path.Combine(folder, "testfile.txt")))
                Assert.Equal({"Admin#Drive#E:\#Unlocked#" & Today & "#" & Today}, File.ReadAllLines(Path.Combine(folder, "testfile1.txt")))
                ' With NoDrives present and set to zero, the handler reports that no drive is
                ' locked and adds no history line, so the count stays at 1.
                Registry.CurrentUser.OpenSubKey(Regpath, True).SetValue("NoDrives", 0, RegistryValueKind.DWord)
                CallHandler(main, "UnlockToolStripMenuItem4_Click")
                Registry.CurrentUser.OpenSubKey(Regpath, True).DeleteValue("NoDrives")
                Assert.Equal(1, main.ListView2.Items.Count)
            End Sub)
        Assert.Equal({": Please select a drive to Unlock", ": Drive UnLocked was successful", ": There is No Locked Drive"}, shown)
    End Sub

    <Fact>
    Public Sub DrivBitValuesFollowTheDriveLetter()
        Run(Sub()
                Dim main As New Form10()
                ' Each letter maps to 2 raised to its place in the alphabet: A is 2^0 = 1, E is
                ' 2^4 = 16, Z is 2^25 = 33554432, with or without the trailing backslash.
                Assert.Equal(1, main.Driv("A:\"))
                Assert.Equal(16, main.Driv("E:\"))
                Assert.Equal(16, main.Driv("E:"))
                Assert.Equal(33554432, main.Driv("Z:\"))
            End Sub)
    End Sub

End Class
