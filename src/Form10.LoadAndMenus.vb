Imports Microsoft.Win32
Imports System.Runtime.InteropServices
Imports System.IO
Imports System.Security.AccessControl

Partial Public Class Form10
    Inherits System.Windows.Forms.Form

    ''' <summary>
    ''' Runs the locker's main window, which keeps two ListViews in step with two #-separated text
    ''' files: ListView1 holds the tracked folders and drives (kind, path, name, status, date) from
    ''' testfile, and ListView2 holds the activity log from testfile1. Form10_Load checks the trial
    ''' text and administrator rights, then fills both lists from those files. Every add, lock,
    ''' unlock or delete handler changes ListView1 in memory, adds a row to ListView2, and then
    ''' rewrites the affected file in full from its list. Folder locks add or remove a deny rule for
    ''' the current user on the path in TextBox1. Drive locks set or delete the NoViewOnDrive value
    ''' under regkey and then restart Explorer, and most handlers expect a selected ListView1 row
    ''' whose values ListView1_Click1 has already copied into the inputs.
    ''' </summary>
    Private Sub LockToolStripMenuItem3_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles LockToolStripMenuItem3.Click
        ' With On Error Resume Next, any statement that throws is skipped and execution carries on
        ' at the next one; the check after SetAccessControl stops here when the rule was not set.
        On Error Resume Next
        Dim objSecurity As FileSystemSecurity = File.GetAccessControl(TextBox1.Text)
        ' A Deny entry for FullControl comes ahead of allow entries in the canonical ACL order, so
        ' it blocks the named account even where other entries grant access. The account is
        ' Environment.UserName, the user running this program.
        objSecurity.AddAccessRule(New FileSystemAccessRule(Environment.UserName, FileSystemRights.FullControl, AccessControlType.Deny))
        File.SetAccessControl(TextBox1.Text, objSecurity)
        If Err.Number <> 0 Then
            MsgBox("Folder " + TextBox1.Text + " could not be Locked", MsgBoxStyle.Critical, "Error")
            Exit Sub
        End If
        ' A row must be selected in ListView1, and its column 3 holds the status that is written
        ' back to testfile below.
        ListView1.SelectedItems(0).SubItems(3).Text = "Locked"

        ' A StreamWriter opened on just a path overwrites the file, so the whole list is written
        ' again rather than appended. Each line has six #-separated fields, the last two both
        ' taken from subitem 4, and Form10_Load reads the first five back.
        Dim writelocked As New System.IO.StreamWriter(testfile)
        Dim item3 As ListViewItem
        For Each item3 In ListView1.Items
            writelocked.WriteLine(item3.Text & "#" & item3.SubItems(1).Text & "#" & item3.SubItems(2).Text & "#" & item3.SubItems(3).Text & "#" & item3.SubItems(4).Text & "#" & item3.SubItems(4).Text)
        Next
        writelocked.Close()
        MsgBox("Folder " + TextBox1.Text + " Locked", MsgBoxStyle.Information, "Locked")
        ListView2.BeginUpdate()
        ' The log row holds Label2.Text, then the kind, path, status and date, matching the
        ' six-column layout that Form10_Load reads from testfile1.
        Dim item5 As ListViewItem = ListView2.Items.Add(Label2.Text)
        item5.SubItems.Add("Access")
        item5.SubItems.Add(TextBox1.Text)
        item5.SubItems.Add("Locked")
        item5.SubItems.Add(Date.Today)

        ListView2.Update()
        ListView2.EndUpdate()

        ' Rewrites testfile1 in full from ListView2, so after this point the log file holds
        ' exactly the rows of the list.
        Dim alog1 As New System.IO.StreamWriter(testfile1)
        Dim it11 As ListViewItem
        For Each it11 In ListView2.Items
            alog1.WriteLine(it11.Text & "#" & it11.SubItems(1).Text & "#" & it11.SubItems(2).Text & "#" & it11.SubItems(3).Text & "#" & it11.SubItems(4).Text & "#" & it11.SubItems(4).Text)
        Next
        alog1.Close()
    End Sub
    ''' <summary>
    ''' Reverses LockToolStripMenuItem3_Click for the path in TextBox1, then updates the status,
    ''' list file and log in the same way the lock does.
    ''' </summary>
    Private Sub UnlockToolStripMenuItem2_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles UnlockToolStripMenuItem2.Click
        On Error Resume Next
        Dim objSecurity As FileSystemSecurity = File.GetAccessControl(TextBox1.Text)
        ' RemoveAccessRule only takes out an entry that matches this rule, so the user, the rights
        ' and the Deny type must be the same as when the folder was locked.
        objSecurity.RemoveAccessRule(New FileSystemAccessRule(Environment.UserName, FileSystemRights.FullControl, AccessControlType.Deny))
        File.SetAccessControl(TextBox1.Text, objSecurity)
        If Err.Number <> 0 Then
            MsgBox("Folder " + TextBox1.Text + " could not be Unlocked", MsgBoxStyle.Critical, "Error")
            Exit Sub
        End If
        MsgBox(" Folder   " + TextBox1.Text + "    Unlocked ", MsgBoxStyle.Information, "Unlocled")
        ListView1.SelectedItems(0).SubItems(3).Text = "Unlocked"

        Dim writeunlock As New System.IO.StreamWriter(testfile)
        Dim item3 As ListViewItem
        For Each item3 In ListView1.Items
            writeunlock.WriteLine(item3.Text & "#" & item3.SubItems(1).Text & "#" & item3.SubItems(2).Text & "#" & item3.SubItems(3).Text & "#" & item3.SubItems(4).Text & "#" & item3.SubItems(4).Text)
        Next
        writeunlock.Close()
        ListView2.BeginUpdate()
        Dim item6 As ListViewItem = ListView2.Items.Add(Label2.Text)
        item6.SubItems.Add("Access")
        item6.SubItems.Add(TextBox1.Text)
        item6.SubItems.Add("Unlocked")
        item6.SubItems.Add(Date.Today)
        ListView2.Update()
        ListView2.EndUpdate()
        Dim alog1 As New System.IO.StreamWriter(testfile1)
        Dim it11 As ListViewItem
        For Each it11 In ListView2.Items
            alog1.WriteLine(it11.Text & "#" & it11.SubItems(1).Text & "#" & it11.SubItems(2).Text & "#" & it11.SubItems(3).Text & "#" & it11.SubItems(4).Text & "#" & it11.SubItems(4).Text)
        Next
        alog1.Close()
    End Sub

    ''' <summary>
    ''' Opens Form2 and dims this form to half opacity while it is shown, as the other form-opening
    ''' handlers below also do.
    ''' </summary>
    Private Sub LockToolStripMenuItem4_Click(sender As System.Object, e As System.EventArgs) Handles LockToolStripMenuItem4.Click
        Form2.Show()
        Me.Opacity = 0.5
    End Sub
    Private Sub UnlockToolStripMenuItem3_Click(sender As System.Object, e As System.EventArgs) Handles UnlockToolStripMenuItem3.Click
        form3.Show()
        Me.Opacity = 0.5
    End Sub

    ''' <summary>
    ''' Removes every selected row from ListView1 and rewrites testfile from the rows that are left.
    ''' The activity log is not touched, and ListView1_KeyDown does the same on the Delete key.
    ''' </summary>
    Private Sub DeleteToolStripMenuItem1_Click(sender As System.Object, e As System.EventArgs) Handles DeleteToolStripMenuItem1.Click
        On Error Resume Next
        Dim item2 As ListViewItem
        For Each item2 In ListView1.SelectedItems
            ListView1.Items.Remove(item2)
        Next
        Dim alogr1 As New System.IO.StreamWriter(testfile)
        Dim it11 As ListViewItem
        For Each it11 In ListView1.Items
            alogr1.WriteLine(it11.Text & "#" & it11.SubItems(1).Text & "#" & it11.SubItems(2).Text & "#" & it11.SubItems(3).Text & "#" & it11.SubItems(4).Text & "#" & it11.SubItems(4).Text)
        Next
        alogr1.Close()
        MsgBox("Selected Item Deleted", MsgBoxStyle.Information, "Delete")
    End Sub

    Private Sub comboBox1_SelectedIndexChanged(ByVal sender As System.Object, ByVal e As System.EventArgs)
    End Sub

    ''' <summary>
    ''' Hides the drive chosen in ComboBox1 through the NoViewOnDrive policy value, but refuses the
    ''' drive that holds the system directory, and asks for a drive when no row is selected.
    ''' </summary>
    Private Sub LockToolStripMenuItem5_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles LockToolStripMenuItem5.Click
        ' GetPathRoot gives the drive root, so C:\Windows\system32 gives C:\. That root is
        ' compared as plain text with ComboBox1.Text, so the combo entry must use the same root
        ' form that GetLogicalDrives returns.
        OsDrive = IO.Path.GetPathRoot(Environment.SystemDirectory)
        If ComboBox1.Text.Length > 0 And ListView1.SelectedItems.Count > 0 Then
            If OsDrive <> ComboBox1.Text Then
                ' SetValue below stores DriveDword as the whole NoViewOnDrive value and replaces
                ' any earlier one, so only the drives held in this one value stay hidden.
                DriveDword = Driv(ComboBox1.Text)
                'Locking drive 
                regkey = Registry.CurrentUser.OpenSubKey(Regpath, True)
                regkey.SetValue("NoViewOnDrive", DriveDword, RegistryValueKind.DWord)
                ListView1.SelectedItems(0).SubItems(3).Text = "Locked"
                Dim write2 As New System.IO.StreamWriter(testfile)
                Dim item3 As ListViewItem
                For Each item3 In ListView1.Items
                    write2.WriteLine(item3.Text & "#" & item3.SubItems(1).Text & "#" & item3.SubItems(2).Text & "#" & item3.SubItems(3).Text & "#" & item3.SubItems(4).Text & "#" & item3.SubItems(4).Text)
                Next
                write2.Close()
                ListView2.BeginUpdate()
                Dim item5 As ListViewItem = ListView2.Items.Add(Label2.Text)
                item5.SubItems.Add("Drive")
                item5.SubItems.Add(ComboBox1.Text)
                item5.SubItems.Add("Locked")
                item5.SubItems.Add(Date.Today)

                ListView2.Update()
                ListView2.EndUpdate()

                Dim alog1 As New System.IO.StreamWriter(testfile1)
                Dim it11 As ListViewItem
                For Each it11 In ListView2.Items
                    alog1.WriteLine(it11.Text & "#" & it11.SubItems(1).Text & "#" & it11.SubItems(2).Text & "#" & it11.SubItems(3).Text & "#" & it11.SubItems(4).Text & "#" & it11.SubItems(4).Text)
                Next
                alog1.Close()
                ' Explorer is restarted after the message, so the shell picks up the changed
                ' policy value without a logoff.
                MessageBox.Show("Drive Locked was successful")
                Dim myProcesses() As Process
                myProcesses = Process.GetProcessesByName("explorer")
                '---goes behind the scene and ends all iterations---
                Dim currentProc As Process
                ' Ends every running explorer process, then Shell starts a fresh one with a hidden
                ' window style.
                For Each currentProc In myProcesses
                    currentProc.Kill()
                Next currentProc
                Shell("explorer.exe", AppWinStyle.Hide)
            Else

                MessageBox.Show("You cannot Lock this drive because it contains your operating system", "Error")
            End If
        Else
            ' Reached when ComboBox1 is empty or no row is selected.
            MessageBox.Show("Please select a drive to Lock")
        End If

    End Sub

    ''' <summary>
    ''' Shows the drives again by deleting NoViewOnDrive outright, so every drive hidden by that
    ''' value comes back, not just the selected one.
    ''' </summary>
    Private Sub UnlockToolStripMenuItem4_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles UnlockToolStripMenuItem4.Click
        If ListView1.SelectedItems.Count = 0 Then
            MessageBox.Show("Please select a drive to Unlock")
            Exit Sub
        End If
        regkey = Registry.CurrentUser.OpenSubKey(Regpath, True)
        ' Taken when the key holds NoViewOnDrive. Without it, the message below reports that no
        ' drive is locked.
        If regkey.GetValue("NoViewOnDrive") IsNot Nothing Then
            regkey.DeleteValue("NoViewOnDrive")
            ListView1.SelectedItems(0).SubItems(3).Text = "Unlocked"
            ListView2.BeginUpdate()
            Dim item6 As ListViewItem = ListView2.Items.Add(Label2.Text)
            item6.SubItems.Add("Drive")
            item6.SubItems.Add(ComboBox1.Text)
            item6.SubItems.Add("Unlocked")
            item6.SubItems.Add(Date.Today)
            ListView2.Update()
            ListView2.EndUpdate()

            Dim alog1 As New System.IO.StreamWriter(testfile1)
            Dim it11 As ListViewItem
            For Each it11 In ListView2.Items
                alog1.WriteLine(it11.Text & "#" & it11.SubItems(1).Text & "#" & it11.SubItems(2).Text & "#" & it11.SubItems(3).Text & "#" & it11.SubItems(4).Text & "#" & it11.SubItems(4).Text)
            Next
            alog1.Close()

            Dim writeunlock As New System.IO.StreamWriter(testfile)
            Dim item3 As ListViewItem
            For Each item3 In ListView1.Items
                writeunlock.WriteLine(item3.Text & "#" & item3.SubItems(1).Text & "#" & item3.SubItems(2).Text & "#" & item3.SubItems(3).Text & "#" & item3.SubItems(4).Text & "#" & item3.SubItems(4).Text)
            Next
            writeunlock.Close()
            MessageBox.Show("Drive UnLocked was successful")
            Dim myProcesses() As Process

            ' Same Explorer restart as in LockToolStripMenuItem5_Click, so the removed value takes
            ' effect.
            myProcesses = Process.GetProcessesByName("explorer")
            '---goes behind the scene and ends all iterations---
            Dim currentProc As Process
            For Each currentProc In myProcesses
                currentProc.Kill()
            Next currentProc
            Shell("explorer.exe", AppWinStyle.Hide)

        Else
            MessageBox.Show("There is No Locked Drive")

        End If

    End Sub

    ''' <summary>
    ''' Form10_Load disables this button in the trial version. It opens Form5, the same form
    ''' AddUsersToolStripMenuItem_Click opens.
    ''' </summary>
    Private Sub ToolStripButton13_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles ToolStripButton13.Click
        Form5.Show()
        Me.Opacity = 0.5
    End Sub

    Private Sub ToolStripMenuItem3_Click_1(sender As System.Object, e As System.EventArgs)
        Form6.Show()
        Me.Opacity = 0.5
    End Sub

    Private Sub MenuStrip1_ItemClicked(ByVal sender As System.Object, ByVal e As System.Windows.Forms.ToolStripItemClickedEventArgs)

    End Sub

    ''' <summary>
    ''' Closing this window ends the whole application through Application.Exit, after animateWin is
    ''' called with False.
    ''' </summary>
    Private Sub Form10_FormClosing(ByVal sender As System.Object, ByVal e As System.Windows.Forms.FormClosingEventArgs) Handles Me.FormClosing
        ' Mono's Application.Exit raises FormClosing again, without the guard against re-entry that
        ' .NET has, so the close that Application.Exit makes itself goes no further.
        If e.CloseReason = CloseReason.ApplicationExitCall Then Return

        animateWin(Me, False)
        Application.Exit()
    End Sub

    ''' <summary>
    ''' The order of steps matters here. The trial text decides which controls are enabled, the
    ''' administrator check fills Form4.ComboBox2 or closes the form, and only then are both lists
    ''' loaded from their files.
    ''' </summary>
    Private Sub Form10_Load(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles MyBase.Load
        ' Label5 shows the same text that drives the trial check below.
        Label5.Text = main1.l2.Text


      
        ' This is an exact text match that includes the trailing space, and any other text enables
        ' every control.
        If main1.l2.Text = "TRIAL VERSION " Then
            ToolStripButton11.Enabled = False
            ToolStripButton10.Enabled = False
            ToolStripButton13.Enabled = False
            ToolStripButton9.Enabled = False
            AddUsersToolStripMenuItem.Enabled = False
            ChangeAdministratorPasswordToolStripMenuItem.Enabled = False
            ToolStripMenuItem3.Enabled = False
            SettingsToolStripMenuItem.Enabled = False
            t1.Enabled = False
            t3.Enabled = False
            t4.Enabled = False
            Me.Text = "4 IN 1 Folder Locker------Trial Version"
        Else
            ToolStripButton11.Enabled = True
            ToolStripButton10.Enabled = True
            ToolStripButton13.Enabled = True
            ToolStripButton9.Enabled = True
            AddUsersToolStripMenuItem.Enabled = True
            ChangeAdministratorPasswordToolStripMenuItem.Enabled = True
            ToolStripMenuItem3.Enabled = True
            SettingsToolStripMenuItem.Enabled = True
            t1.Enabled = True
            t3.Enabled = True
            t4.Enabled = True
        End If

        ' IsInRole checks whether the current Windows user belongs to the administrators group.
        If My.User.IsInRole("administrators") Then
            For Each drive As String In Environment.GetLogicalDrives()
                Dim dInfo As New DriveInfo(drive)
                ' Only removable and fixed drives are offered, so network, optical and other drive
                ' types are left out. Each entry is a root such as D:\, as GetLogicalDrives
                ' returns it.
                If dInfo.DriveType = DriveType.Removable Or dInfo.DriveType = DriveType.Fixed Then
                    Form4.ComboBox2.Items.Add(drive)
                End If
            Next

            ' Selects the first drive found so that Form4's combo starts with a value.
            Form4.ComboBox2.SelectedIndex = 0
            Form4.ComboBox2.Text = Form4.ComboBox2.SelectedItem.ToString()
        Else
            MessageBox.Show("Administrators access rights are required.", "Not Administrator")
            Me.Close()
        End If
   
        ' Only the file loading below this line is covered by error skipping. Any statement that
        ' throws while reading is passed over, so a bad line or a bad file does not stop the form
        ' from loading.
        On Error Resume Next
        ListView1.Items.Clear()
        Dim lines() As String = IO.File.ReadAllLines(testfile)
        For Each line As String In lines
            ' Splitting on # returns the fields the handlers wrote, so a line such as "Access
            ' #C:\Data#Data#Locked#d#d" gives six parts, and this list keeps the first five. A
            ' path that contains # would split into extra parts and shift the columns after it.
            Dim colums() As String = line.Split("#")
            Dim item As New ListViewItem(colums(0))
            item.SubItems.Add(colums(1))
            item.SubItems.Add(colums(2))
            item.SubItems.Add(colums(3))
            item.SubItems.Add(colums(4))
            ListView1.Items.Add(item)
        Next
        ListView1.ContextMenuStrip = unlock

        ListView2.Items.Clear()
        Dim lines1() As String = IO.File.ReadAllLines(testfile1)
        For Each line1 As String In lines1
            ' Log lines keep all six fields, and the sixth is the repeated date.
            Dim colums1() As String = line1.Split("#")
            Dim item1 As New ListViewItem(colums1(0))
            item1.SubItems.Add(colums1(1))
            item1.SubItems.Add(colums1(2))
            item1.SubItems.Add(colums1(3))
            item1.SubItems.Add(colums1(4))
            item1.SubItems.Add(colums1(5))
            ListView2.Items.Add(item1)
        Next
        animateWin(Me, True)

    End Sub
    ''' <summary>
    ''' Copies the clicked row into the inputs that the lock handlers read. A row whose first column
    ''' is Drive sets ComboBox1, and any other row sets TextBox1 to the path and TextBox2 to the
    ''' name.
    ''' </summary>
    Private Sub ListView1_Click1(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles ListView1.Click
        On Error Resume Next
        If ListView1.SelectedItems(0).SubItems(0).Text = "Drive" Then
            ComboBox1.Text = ListView1.SelectedItems(0).SubItems(1).Text

        Else
            TextBox1.Text = ListView1.SelectedItems(0).SubItems(1).Text
            TextBox2.Text = ListView1.SelectedItems(0).SubItems(2).Text
        End If
    End Sub

    ''' <summary>
    ''' Does the same removal and rewrite as DeleteToolStripMenuItem1_Click, triggered by the Delete
    ''' key.
    ''' </summary>
    Private Sub ListView1_KeyDown(ByVal sender As System.Object, ByVal e As System.Windows.Forms.KeyEventArgs) Handles ListView1.KeyDown
        If e.KeyCode = Keys.Delete Then
            On Error Resume Next
            Dim item2 As ListViewItem
            For Each item2 In ListView1.SelectedItems
                ListView1.Items.Remove(item2)
            Next
            Dim alogr1 As New System.IO.StreamWriter(testfile)
            Dim it11 As ListViewItem
            For Each it11 In ListView1.Items
                alogr1.WriteLine(it11.Text & "#" & it11.SubItems(1).Text & "#" & it11.SubItems(2).Text & "#" & it11.SubItems(3).Text & "#" & it11.SubItems(4).Text & "#" & it11.SubItems(4).Text)
            Next
            alogr1.Close()
            MsgBox("Selected Item Deleted", MsgBoxStyle.Information, "Delete")
        End If
    End Sub

    Private Sub ListView1_KeyPress(ByVal sender As System.Object, ByVal e As System.Windows.Forms.KeyPressEventArgs) Handles ListView1.KeyPress

    End Sub

    Private Sub ListView1_SelectedIndexChanged(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles ListView1.SelectedIndexChanged

    End Sub


    ''' <summary>
    ''' Adds the folder picked in FolderBrowserDialog1 to ListView1 as an unlocked "Access " row and
    ''' logs it. Nothing is locked at this step, and nothing is added when the dialog is cancelled.
    ''' </summary>
    Private Sub ToolStripButton3_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles ToolStripButton3.Click
        On Error Resume Next
        If FolderBrowserDialog1.ShowDialog() <> DialogResult.OK Then Exit Sub
        TextBox1.Text = FolderBrowserDialog1.SelectedPath
        ' GetFileName on a folder path gives its last segment, so C:\Users\Docs gives Docs.
        Dim FileName As String = System.IO.Path.GetFileName(FolderBrowserDialog1.SelectedPath)
        TextBox2.Text = FileName
        ListView1.BeginUpdate()

        ' The kind text carries a trailing space, which is saved with the row and read back
        ' unchanged.
        Dim item As ListViewItem = ListView1.Items.Add("Access ")
        item.SubItems.Add(TextBox1.Text)
        item.SubItems.Add(TextBox2.Text)
        item.SubItems.Add("Unlocked")
        item.SubItems.Add(Date.Today)

        ListView1.Update()
        ListView1.EndUpdate()

        Dim writeaccess As New System.IO.StreamWriter(testfile)
        Dim item3 As ListViewItem
        For Each item3 In ListView1.Items
            writeaccess.WriteLine(item3.Text & "#" & item3.SubItems(1).Text & "#" & item3.SubItems(2).Text & "#" & item3.SubItems(3).Text & "#" & item3.SubItems(4).Text & "#" & item3.SubItems(4).Text)
        Next
        writeaccess.Close()

        ListView2.BeginUpdate()

        Dim item5 As ListViewItem = ListView2.Items.Add(Label2.Text)
        item5.SubItems.Add("Access")
        item5.SubItems.Add(TextBox1.Text)
        item5.SubItems.Add("Unlocked")
        item5.SubItems.Add(Date.Today)

        ListView2.Update()
        ListView2.EndUpdate()

        Dim writeaccess1 As New System.IO.StreamWriter(testfile1)
        Dim item6 As ListViewItem
        For Each item6 In ListView2.Items
            writeaccess1.WriteLine(item6.Text & "#" & item6.SubItems(1).Text & "#" & item6.SubItems(2).Text & "#" & item6.SubItems(3).Text & "#" & item6.SubItems(4).Text & "#" & item6.SubItems(4).Text)
        Next
        writeaccess1.Close()
    End Sub

    Private Sub Form10_Load_2(sender As System.Object, e As System.EventArgs)
    End Sub

    ''' <summary>
    ''' Works like ToolStripButton3_Click, but the row kind is Advance.
    ''' </summary>
    Private Sub ToolStripButton9_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles ToolStripButton9.Click
        On Error Resume Next
        If FolderBrowserDialog1.ShowDialog() <> DialogResult.OK Then Exit Sub
        TextBox1.Text = FolderBrowserDialog1.SelectedPath
        Dim FileName As String = System.IO.Path.GetFileName(FolderBrowserDialog1.SelectedPath)
        TextBox2.Text = FileName
        ' Removes a fixed suffix from both the path and the name, so the stored row and log entry
        ' show them without it.
        TextBox1.Text = TextBox1.Text.Replace(".{2559a1f2-21d7-11d4-bdaf-00c04f60b9f0}", "")
        TextBox2.Text = TextBox2.Text.Replace(".{2559a1f2-21d7-11d4-bdaf-00c04f60b9f0}", "")
        ListView1.BeginUpdate()
        Dim item As ListViewItem = ListView1.Items.Add("Advance")
        item.SubItems.Add(TextBox1.Text)
        item.SubItems.Add(TextBox2.Text)
        item.SubItems.Add("Unlocked")
        item.SubItems.Add(Date.Today)

        ListView1.Update()
        ListView1.EndUpdate()

        Dim writeaccess As New System.IO.StreamWriter(testfile)
        Dim item3 As ListViewItem
        For Each item3 In ListView1.Items
            writeaccess.WriteLine(item3.Text & "#" & item3.SubItems(1).Text & "#" & item3.SubItems(2).Text & "#" & item3.SubItems(3).Text & "#" & item3.SubItems(4).Text & "#" & item3.SubItems(4).Text)
        Next
        writeaccess.Close()

        ListView2.BeginUpdate()

        Dim item5 As ListViewItem = ListView2.Items.Add(Label2.Text)
        item5.SubItems.Add("Advance")
        item5.SubItems.Add(TextBox1.Text)
        item5.SubItems.Add("Unlocked")
        item5.SubItems.Add(Date.Today)

        ListView2.Update()
        ListView2.EndUpdate()

        Dim writeaccess1 As New System.IO.StreamWriter(testfile1)
        Dim item6 As ListViewItem
        For Each item6 In ListView2.Items
            writeaccess1.WriteLine(item6.Text & "#" & item6.SubItems(1).Text & "#" & item6.SubItems(2).Text & "#" & item6.SubItems(3).Text & "#" & item6.SubItems(4).Text & "#" & item6.SubItems(4).Text)
        Next
        writeaccess1.Close()

    End Sub

    ''' <summary>
    ''' Opens the registration form only when My.Computer.Network reports an available network
    ''' connection.
    ''' </summary>
    Private Sub ToolStripButton12_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles ToolStripButton12.Click
        If My.Computer.Network.IsAvailable Then
            input1.Show()
            Me.Opacity = 0.5
        Else
            MsgBox("Please connect your computer to internet before registration", MsgBoxStyle.Critical, "No Internet")

        End If
    End Sub

    Private Sub RegistrationToolStripMenuItem_Click(sender As System.Object, e As System.EventArgs) Handles RegistrationToolStripMenuItem.Click
        input1.Show()
        Me.Opacity = 0.5

    End Sub

    Private Sub AboutUsToolStripMenuItem1_Click(sender As System.Object, e As System.EventArgs) Handles AboutUsToolStripMenuItem1.Click
        Form1.Show()
    End Sub

   
    Private Sub AddUsersToolStripMenuItem_Click(sender As System.Object, e As System.EventArgs) Handles AddUsersToolStripMenuItem.Click
        Form5.Show()
        Me.Opacity = 0.5

    End Sub

    ''' <summary>
    ''' Shuts down the same way as Form10_FormClosing.
    ''' </summary>
    Private Sub ExitToolStripMenuItem_Click(sender As System.Object, e As System.EventArgs) Handles ExitToolStripMenuItem.Click
        animateWin(Me, False)
        Application.Exit()


    End Sub

    Private Sub ToolStripMenuItem3_Click(sender As System.Object, e As System.EventArgs) Handles ToolStripMenuItem3.Click
        Form6.Show()
        Me.Opacity = 0.5

    End Sub

    Private Sub HowItWorkToolStripMenuItem_Click(sender As System.Object, e As System.EventArgs) Handles HowItWorkToolStripMenuItem.Click
        Form18.Show()
    End Sub

    ''' <summary>
    ''' Form10_Load disables this item in the trial version.
    ''' </summary>
    Private Sub SettingsToolStripMenuItem_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles SettingsToolStripMenuItem.Click
        Form13.Show()
        Me.Opacity = 0.5
    End Sub

    Private Sub BlueToolStripMenuItem_Click(sender As System.Object, e As System.EventArgs)

    End Sub

    Private Sub BlackToolStripMenuItem_Click(sender As System.Object, e As System.EventArgs)

    End Sub

    ''' <summary>
    ''' Form10_Load disables this item in the trial version.
    ''' </summary>
    Private Sub ChangeAdministratorPasswordToolStripMenuItem_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles ChangeAdministratorPasswordToolStripMenuItem.Click
        Form15.Show()
        Me.Opacity = 0.5

    End Sub

    Private Sub AboutUsToolStripMenuItem_Click(sender As System.Object, e As System.EventArgs) Handles AboutUsToolStripMenuItem.Click
        Form16.Show()
        Me.Opacity = 0.5

    End Sub

    ''' <summary>
    ''' Only shows a message box with the update address, and nothing is downloaded.
    ''' </summary>
    Private Sub Update4In1LockerToolStripMenuItem_Click(sender As System.Object, e As System.EventArgs) Handles Update4In1LockerToolStripMenuItem.Click
        MsgBox("www.updates.example", MsgBoxStyle.Information, "Check for update")
    End Sub


    Private Sub OptionToolStripMenuItem_Click(sender As System.Object, e As System.EventArgs)

    End Sub

    Private Sub EnableToolStripMenuItem_Click(sender As System.Object, e As System.EventArgs)

    End Sub

    Private Sub DisableToolStripMenuItem_Click(sender As System.Object, e As System.EventArgs)

    End Sub

End Class
