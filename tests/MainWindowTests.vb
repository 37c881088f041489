' Covers Form10's own handlers: loading under the trial gate, the Administrators role check,
' adding a folder with Access Security, the Access lock and unlock in the row menu, deleting rows,
' clicking rows and Exit. Each test writes testfile.txt and testfile1.txt into a new folder and
' opens the window with OpenMain. It then compares ListView1, ListView2 and both files with the
' expected lines, while Run returns the message boxes in the order they appeared. ListView1 shows
' only the first five '#' fields of a list line, but ListView2 shows all six fields of a history
' line, so list rows are compared with one date and history rows with two.
Imports System.Security.Principal

''' <summary>
''' The main window's jobs that need no stand-in: start, Access Security, the row menu's Access
''' lock and unlock, Delete, row click and Exit.
''' </summary>
Public Class MainWindowTests

    ''' <summary>
    ''' Culture-formatted date text, matching what the program writes when it adds a row.
    ''' </summary>
    Private ReadOnly Today As String = CStr(Date.Today)

    <Fact>
    Public Sub StartLoadsBothListsBehindTheTrialGate()
        Dim folder = NewFolder()
        Dim shown = Run(
            Sub()
                ' The list line's type field is "Access " with a trailing space, and the
                ' assertions keep it.
                Dim main = OpenMain(folder, {"Access #/data/Docs#Docs#Locked#1/2/2026#1/2/2026"}, {"Admin#Access#/data/Docs#Locked#1/2/2026#1/2/2026"})
                Assert.Equal("4 IN 1 Folder Locker------Trial Version", main.Text)
                Assert.Equal("TRIAL VERSION ", main.Label5.Text)
                ' Every item here must be disabled in the trial version; Access Security
                ' (ToolStripButton3) and t2 stay enabled.
                For Each gated As ToolStripItem In {main.ToolStripButton9, main.ToolStripButton10, main.ToolStripButton11, main.ToolStripButton13,
                        main.AddUsersToolStripMenuItem, main.ChangeAdministratorPasswordToolStripMenuItem, main.ToolStripMenuItem3,
                        main.SettingsToolStripMenuItem, main.t1, main.t3, main.t4}
                    Assert.False(gated.Enabled, gated.Text)
                Next
                Assert.True(main.ToolStripButton3.Enabled)
                Assert.True(main.t2.Enabled)
                Assert.Equal({"Access #/data/Docs#Docs#Locked#1/2/2026"}, Rows(main.ListView1))
                Assert.Equal({"Admin#Access#/data/Docs#Locked#1/2/2026#1/2/2026"}, Rows(main.ListView2))
                Assert.Same(main.unlock, main.ListView1.ContextMenuStrip)
                ' Loading fills Form4's drive list and selects its first entry, so the Drive
                ' dialog is ready before it is shown.
                Assert.NotEmpty(Program.Forms.Form4.ComboBox2.Items)
                Assert.Equal(Program.Forms.Form4.ComboBox2.Items(0), Program.Forms.Form4.ComboBox2.Text)
            End Sub)
        Assert.Empty(shown)
    End Sub

    <Fact>
    Public Sub StartWithoutTheAdministratorsRoleRefusesAndCloses()
        Dim shown = Run(
            Sub()
                ' A principal with no roles is set on the UI thread before the window loads, so
                ' the Administrators check fails.
                Threading.Thread.CurrentPrincipal = New GenericPrincipal(New GenericIdentity("guest"), {})
                Dim main = Program.Forms.Form10
                main.Show()
                Assert.False(main.Visible)
                ' The drive list stays empty, which shows that the load stops at the role check
                ' before it fills Form4.
                Assert.Empty(Program.Forms.Form4.ComboBox2.Items)
            End Sub)
        Assert.Equal({"Not Administrator: Administrators access rights are required."}, shown)
    End Sub

    <Fact>
    Public Sub AccessSecurityAddsTheFolderAndRewritesBothFiles()
        Dim folder = NewFolder()
        Dim docs = Directory.CreateDirectory(Path.Combine(folder, "Docs")).FullName
        Run(Sub()
                Dim main = OpenMain(folder, {}, {})
                main.FolderBrowserDialog1.SelectedPath = docs
                main.ToolStripButton3.PerformClick()
                Assert.Equal({"Access #" & docs & "#Docs#Unlocked#" & Today}, Rows(main.ListView1))
                Assert.Equal({"Admin#Access#" & docs & "#Unlocked#" & Today}, Rows(main.ListView2))
                ' From here the folder dialog is answered with Cancel, so neither of the two
                ' Access Security handlers adds a row or touches the files.
                DialogAnswer = DialogResult.Cancel
                main.ToolStripButton3.PerformClick()
                CallHandler(main, "ToolStripButton3_Click_1")
                Assert.Equal(1, main.ListView1.Items.Count)
                Assert.Equal(1, main.ListView2.Items.Count)
            End Sub)
        ' Adding a row writes both files in full, each line with today in both date fields.
        Assert.Equal({"Access #" & docs & "#Docs#Unlocked#" & Today & "#" & Today}, File.ReadAllLines(Path.Combine(folder, "testfile.txt")))
        Assert.Equal({"Admin#Access#" & docs & "#Unlocked#" & Today & "#" & Today}, File.ReadAllLines(Path.Combine(folder, "testfile1.txt")))
    End Sub

    ''' <summary>
    ''' The deny rule can't be set on a folder that is gone (nor, under Mono, on any folder: it
    ''' reads no access list), so the row, both files and the history stay as they were.
    ''' </summary>
    <Fact>
    Public Sub AccessLockAndUnlockFromTheRowMenuSayWhenTheRuleCannotBeSet()
        Dim folder = NewFolder()
        ' The folder is never created, so setting the deny rule fails and every lock or unlock
        ' must report an error.
        Dim docs = Path.Combine(folder, "Docs")
        Dim shown = Run(
            Sub()
                Dim main = OpenMain(folder, {"Access #" & docs & "#Docs#Unlocked#d#d"}, {"Admin#Access#" & docs & "#Unlocked#d#d"})
                ClickRow(main, 0)
                ' The menu item and ToolStripMenuItem5_Click each give the same "could not be
                ' Locked" message and leave the row Unlocked.
                main.LockToolStripMenuItem3.PerformClick()
                CallHandler(main, "ToolStripMenuItem5_Click")
                Assert.Equal({"Access #" & docs & "#Docs#Unlocked#d"}, Rows(main.ListView1))
                main.UnlockToolStripMenuItem2.PerformClick()
                ' A failed unlock adds no history line, so the history keeps its one starting
                ' entry.
                Assert.Equal(1, main.ListView2.Items.Count)
            End Sub)
        Assert.Equal({"Access #" & docs & "#Docs#Unlocked#d#d"}, File.ReadAllLines(Path.Combine(folder, "testfile.txt")))
        Assert.Equal({"Admin#Access#" & docs & "#Unlocked#d#d"}, File.ReadAllLines(Path.Combine(folder, "testfile1.txt")))
        Assert.Equal({"Error: Folder " & docs & " could not be Locked", "Error: Folder " & docs & " could not be Locked",
                      "Error: Folder " & docs & " could not be Unlocked"}, shown)
    End Sub

    <Fact>
    Public Sub DeleteFromTheRowMenuAndWithTheDeleteKey()
        Dim folder = NewFolder()
        Dim shown = Run(
            Sub()
                Dim main = OpenMain(folder, {"Access #/a#a#Unlocked#d#d", "Access #/b#b#Unlocked#d#d", "Access #/c#c#Unlocked#d#d"}, {})
                ClickRow(main, 0)
                main.DeleteToolStripMenuItem1.PerformClick()
                ' Deleting a row rewrites the list file from the remaining entries and keeps their
                ' six fields.
                Assert.Equal({"Access #/b#b#Unlocked#d#d", "Access #/c#c#Unlocked#d#d"}, File.ReadAllLines(Path.Combine(folder, "testfile.txt")))
                ' After the first delete, index 1 is the "/c" row.
                ClickRow(main, 1)
                ' Any key other than Delete is ignored and leaves both rows.
                Raise(main.ListView1, "OnKeyDown", New KeyEventArgs(Keys.A))
                Assert.Equal(2, main.ListView1.Items.Count)
                Raise(main.ListView1, "OnKeyDown", New KeyEventArgs(Keys.Delete))
                ' The Delete key removes the selected row and shows the same message as the menu
                ' item.
                Assert.Equal({"Access #/b#b#Unlocked#d"}, Rows(main.ListView1))
                Assert.Equal({"Access #/b#b#Unlocked#d#d"}, File.ReadAllLines(Path.Combine(folder, "testfile.txt")))
            End Sub)
        Assert.Equal({"Delete: Selected Item Deleted", "Delete: Selected Item Deleted"}, shown)
    End Sub

    <Fact>
    Public Sub ClickingARowCopiesItIntoTheInputs()
        Dim folder = NewFolder()
        Run(Sub()
                Dim main = OpenMain(folder, {"Drive#E:\#Backup#Unlocked#d#d", "Advance#/data/Docs#Docs#Unlocked#d#d"}, {})
                ClickRow(main, 0)
                ' A Drive row puts its path into ComboBox1 and leaves TextBox1 empty.
                Assert.Equal("E:\", main.ComboBox1.Text)
                Assert.Equal("", main.TextBox1.Text)
                ClickRow(main, 1)
                ' Any other row puts its path into TextBox1 and its name into TextBox2.
                Assert.Equal("/data/Docs", main.TextBox1.Text)
                Assert.Equal("Docs", main.TextBox2.Text)
            End Sub)
    End Sub

    <Fact>
    Public Sub ExitFadesTheWindowOutAndEndsTheProgram()
        Dim folder = NewFolder()
        Run(Sub()
                Dim main = OpenMain(folder, {}, {})
                main.ExitToolStripMenuItem.PerformClick()
                ' Exit fades the opacity down to zero, hides the window and closes every open
                ' form.
                Assert.Equal(0.0, main.Opacity)
                Assert.False(main.Visible)
                Assert.Empty(Application.OpenForms)
            End Sub)
    End Sub

End Class
