Partial Public Class Form10
    Inherits System.Windows.Forms.Form

    ''' <summary>
    ''' Path of the text file that mirrors ListView1. Each handler that changes a row's status
    ''' rewrites the whole file, one '#'-separated line per row.
    ''' </summary>
    Friend testfile As String = IO.Path.Combine(Application.StartupPath, "testfile.txt")
    ''' <summary>
    ''' Path of the history file that mirrors ListView2. It is rewritten in full after each new
    ''' history row, because a StreamWriter opened with only a path overwrites the file and does not
    ''' append.
    ''' </summary>
    Friend testfile1 As String = IO.Path.Combine(Application.StartupPath, "testfile1.txt")

    ''' <summary>
    ''' TextBox1 is used as the full folder path and TextBox2 as the new name given to ren. TextBox3
    ''' is read only by the Access unlock in ToolStripMenuItem6_Click.
    ''' </summary>
    Friend WithEvents TextBox3 As System.Windows.Forms.TextBox
    Friend WithEvents TextBox2 As System.Windows.Forms.TextBox
    Friend WithEvents TextBox1 As System.Windows.Forms.TextBox
    Friend WithEvents Label2 As System.Windows.Forms.Label
    Friend WithEvents unlock As System.Windows.Forms.ContextMenuStrip
    Friend WithEvents Access As System.Windows.Forms.ContextMenuStrip

    ''' <summary>
    ''' Wraps a value in double quotes for cmd after deleting any quotes inside it, so a path with
    ''' spaces stays one argument and an embedded quote cannot close it early. For example, C:\My
    ''' "x" becomes "C:\My x".
    ''' </summary>
    Private Shared Function QuoteArg(ByVal value As String) As String
        Return """" & Replace(value, """", "") & """"
    End Function

    Private Sub LockToolStripMenuItem1_Click(ByVal sender As System.Object, ByVal e As System.EventArgs)
        ' A failing statement is skipped and the next one runs, so a missing selection or a failed
        ' write does not stop the remaining steps.
        On Error Resume Next

        Dim Extension As String

        Extension = ".{2559a1f2-21d7-11d4-bdaf-00c04f60b9f0}"
        ' ren takes a new name, not a path, so the folder stays in its parent. With TextBox1 =
        ' C:\Data\Docs and TextBox2 = Docs, the folder becomes C:\Data\Docs plus the extension,
        ' which is exactly the path the attrib calls and the unlock handlers build. If TextBox2
        ' differs from the last part of TextBox1, those paths no longer match.
        Shell("cmd /cren " & QuoteArg(TextBox1.Text) & " " & QuoteArg(TextBox2.Text & Extension), AppWinStyle.NormalFocus, True)

        ' attrib /S recurses into subfolders and /D applies the flags to folders too, so every
        ' item inside is marked system and hidden. The next call then marks the renamed folder
        ' itself.
        Shell("cmd /cattrib +s +h " & QuoteArg(TextBox1.Text & ".{2559a1f2-21d7-11d4-bdaf-00c04f60b9f0}\*.*") & " /S /D", AppWinStyle.NormalFocus)

        Shell("cmd /cattrib +s +h " & QuoteArg(TextBox1.Text & ".{2559a1f2-21d7-11d4-bdaf-00c04f60b9f0}") & " /S /D", AppWinStyle.NormalFocus)
        ' The selected row's status changes before the status file is rewritten, so the saved file
        ' carries the new state. With no row selected, this line raises an error that On Error
        ' skips.
        ListView1.SelectedItems(0).SubItems(3).Text = "Locked"

        ' Each row becomes six '#'-separated fields, the last repeating column 4. A '#' inside any
        ' text adds an extra field to that line.
        Dim objWriter2 As New System.IO.StreamWriter(testfile)
        Dim item As ListViewItem
        For Each item In ListView1.Items
            objWriter2.WriteLine(item.Text & "#" & item.SubItems(1).Text & "#" & item.SubItems(2).Text & "#" & item.SubItems(3).Text & "#" & item.SubItems(4).Text & "#" & item.SubItems(4).Text)
        Next
        objWriter2.Close()
        MsgBox("Folder " & TextBox1.Text & " Locked", MsgBoxStyle.Information, "Locked")

        Dim lvi As ListViewItem
        ' BeginUpdate holds repainting while the row and its four subitems are added, and
        ' EndUpdate then redraws once.
        ListView2.BeginUpdate()
        lvi = ListView2.Items.Add(Me.Label2.Text)
        lvi.SubItems.Add("Advance")
        lvi.SubItems.Add(TextBox1.Text)
        lvi.SubItems.Add("locked")
        ' Date.Today has no time part, so the history records only the day of the action.
        lvi.SubItems.Add(Date.Today)
        ListView2.Update()
        ListView2.EndUpdate()

        ' The whole history list, including the row just added, replaces the contents of the
        ' history file.
        Dim objWriter As New System.IO.StreamWriter(testfile1)
        Dim item1 As ListViewItem
        For Each item1 In ListView2.Items
            objWriter.WriteLine(item1.Text & "#" & item1.SubItems(1).Text & "#" & item1.SubItems(2).Text & "#" & item1.SubItems(3).Text & "#" & item1.SubItems(4).Text & "#" & item1.SubItems(4).Text)
        Next
        objWriter.Close()
    End Sub
    ''' <summary>
    ''' Reverses the Advance lock: it clears system and hidden on the folder, then on its contents,
    ''' waits, renames the folder back to TextBox2 and logs history. It has no error handler, so
    ''' with no ListView1 row selected the SelectedItems(0) line throws after the rename has already
    ''' run. It rewrites the status file, then the history file.
    ''' </summary>
    Private Sub UnlockToolStripMenuItem_Click(ByVal sender As System.Object, ByVal e As System.EventArgs)
        Dim Extension As String
        Extension = ".{2559a1f2-21d7-11d4-bdaf-00c04f60b9f0}"
        Shell("cmd /cattrib -s -h " & QuoteArg(TextBox1.Text & ".{2559a1f2-21d7-11d4-bdaf-00c04f60b9f0}") & " /S /D", AppWinStyle.NormalFocus)
        Shell("cmd /cattrib -s -h " & QuoteArg(TextBox1.Text & ".{2559a1f2-21d7-11d4-bdaf-00c04f60b9f0}\*.*") & " /S /D", AppWinStyle.NormalFocus)
        ' Shell returns without waiting for cmd to finish, so the one-second pause gives the two
        ' attrib commands time to run before the rename below.
        Threading.Thread.Sleep(1000)


        ' Inverse of the lock rename: with TextBox2 = Docs, C:\Data\Docs plus the extension
        ' becomes C:\Data\Docs again.
        Shell("cmd /cren " & QuoteArg(TextBox1.Text & Extension) & " " & QuoteArg(TextBox2.Text), AppWinStyle.NormalFocus)
        MsgBox("Folder " & TextBox1.Text & " Unlocked", MsgBoxStyle.Information, "Unlocked")

        ListView1.SelectedItems(0).SubItems(3).Text = "Unlocked"
        Dim objWriter2 As New System.IO.StreamWriter(testfile)
        Dim item As ListViewItem
        For Each item In ListView1.Items
            objWriter2.WriteLine(item.Text & "#" & item.SubItems(1).Text & "#" & item.SubItems(2).Text & "#" & item.SubItems(3).Text & "#" & item.SubItems(4).Text & "#" & item.SubItems(4).Text)
        Next
        objWriter2.Close()

        Dim lvi As ListViewItem
        ListView2.BeginUpdate()
        lvi = ListView2.Items.Add(Me.Label2.Text)
        lvi.SubItems.Add("Advance")
        lvi.SubItems.Add(TextBox1.Text)
        lvi.SubItems.Add("Unlocked")
        lvi.SubItems.Add(Date.Today)
        ListView2.Update()
        ListView2.EndUpdate()
        Dim objWriter As New System.IO.StreamWriter(testfile1)
        Dim item1 As ListViewItem
        For Each item1 In ListView2.Items
            objWriter.WriteLine(item1.Text & "#" & item1.SubItems(1).Text & "#" & item1.SubItems(2).Text & "#" & item1.SubItems(3).Text & "#" & item1.SubItems(4).Text & "#" & item1.SubItems(4).Text)
        Next
        objWriter.Close()
    End Sub
    ''' <summary>
    ''' Same unlock steps as UnlockToolStripMenuItem_Click, but this handler also rewrites the
    ''' status file before showing its message and logging history.
    ''' </summary>
    Private Sub ToolStripMenuItem14_Click(ByVal sender As System.Object, ByVal e As System.EventArgs)
        Dim Extension As String
        Extension = ".{2559a1f2-21d7-11d4-bdaf-00c04f60b9f0}"
        Shell("cmd /cattrib -s -h " & QuoteArg(TextBox1.Text & ".{2559a1f2-21d7-11d4-bdaf-00c04f60b9f0}") & " /S /D", AppWinStyle.NormalFocus)
        Shell("cmd /cattrib -s -h " & QuoteArg(TextBox1.Text & ".{2559a1f2-21d7-11d4-bdaf-00c04f60b9f0}\*.*") & " /S /D", AppWinStyle.NormalFocus)
        Threading.Thread.Sleep(1000)


        Shell("cmd /cren " & QuoteArg(TextBox1.Text & Extension) & " " & QuoteArg(TextBox2.Text), AppWinStyle.NormalFocus)

        ListView1.SelectedItems(0).SubItems(3).Text = "Unlocked"
        Dim objWriter2 As New System.IO.StreamWriter(testfile)
        Dim item As ListViewItem
        For Each item In ListView1.Items
            objWriter2.WriteLine(item.Text & "#" & item.SubItems(1).Text & "#" & item.SubItems(2).Text & "#" & item.SubItems(3).Text & "#" & item.SubItems(4).Text & "#" & item.SubItems(4).Text)
        Next
        objWriter2.Close()
        MsgBox("Folder " & TextBox1.Text & " Unlocked", MsgBoxStyle.Information, "Unlocked")

        Dim lvi As ListViewItem
        ListView2.BeginUpdate()
        lvi = ListView2.Items.Add(Me.Label2.Text)
        lvi.SubItems.Add("Advance")
        lvi.SubItems.Add(TextBox1.Text)
        lvi.SubItems.Add("Unlocked")
        lvi.SubItems.Add(Date.Today)
        ListView2.Update()
        ListView2.EndUpdate()

        Dim objWriter As New System.IO.StreamWriter(testfile1)
        Dim item1 As ListViewItem
        For Each item1 In ListView2.Items
            objWriter.WriteLine(item1.Text & "#" & item1.SubItems(1).Text & "#" & item1.SubItems(2).Text & "#" & item1.SubItems(3).Text & "#" & item1.SubItems(4).Text & "#" & item1.SubItems(4).Text)
        Next
        objWriter.Close()

    End Sub


    ''' <summary>
    ''' Access lock. Instead of renaming, it adds a Deny FullControl rule for the current user name
    ''' to the path's access list and writes the list back. Windows evaluates deny entries ahead of
    ''' allow entries, so this user loses access even where other rules grant it.
    ''' </summary>
    Private Sub ToolStripMenuItem5_Click(ByVal sender As System.Object, ByVal e As System.EventArgs)
        On Error Resume Next

        ' The security descriptor is read here, changed in memory, and takes effect only when
        ' SetAccessControl writes it back.
        Dim objSecurity As System.Security.AccessControl.FileSystemSecurity = System.IO.File.GetAccessControl(TextBox1.Text)
        objSecurity.AddAccessRule(New System.Security.AccessControl.FileSystemAccessRule(System.Environment.UserName, _
                System.Security.AccessControl.FileSystemRights.FullControl, System.Security.AccessControl.AccessControlType.Deny))
        System.IO.File.SetAccessControl(TextBox1.Text, objSecurity)
        If Err.Number <> 0 Then
            MsgBox("Folder " & TextBox1.Text & " could not be Locked", MsgBoxStyle.Critical, "Error")
            Exit Sub
        End If

        ' The row turns Locked before the status file is saved, so the saved file carries it.
        ListView1.SelectedItems(0).SubItems(3).Text = "Locked"
        Dim objWriter2 As New System.IO.StreamWriter(testfile)
        Dim item As ListViewItem
        For Each item In ListView1.Items
            objWriter2.WriteLine(item.Text & "#" & item.SubItems(1).Text & "#" & item.SubItems(2).Text & "#" & item.SubItems(3).Text & "#" & item.SubItems(4).Text & "#" & item.SubItems(4).Text)
        Next
        objWriter2.Close()
        MsgBox("Folder " & TextBox1.Text & " Locked", MsgBoxStyle.Information, "Locked")

        ' The history row records "Access" as the method, which separates these entries from the
        ' rename-based "Advance" ones.
        Dim lvi As ListViewItem
        ListView2.BeginUpdate()
        lvi = ListView2.Items.Add(Me.Label2.Text)
        lvi.SubItems.Add("Access")
        lvi.SubItems.Add(TextBox1.Text)
        lvi.SubItems.Add("Locked")
        lvi.SubItems.Add(Date.Today)
        ListView2.Update()
        ListView2.EndUpdate()
        Dim objWriter As New System.IO.StreamWriter(testfile1)
        Dim item1 As ListViewItem
        For Each item1 In ListView2.Items
            objWriter.WriteLine(item1.Text & "#" & item1.SubItems(1).Text & "#" & item1.SubItems(2).Text & "#" & item1.SubItems(3).Text & "#" & item1.SubItems(4).Text & "#" & item1.SubItems(4).Text)
        Next
        objWriter.Close()
        MsgBox(" Folder   " & TextBox1.Text & "    Locked ", MsgBoxStyle.Information, "Locled")

    End Sub
    ''' <summary>
    ''' Access unlock. It removes a Deny FullControl rule for the current user matching the one
    ''' ToolStripMenuItem5_Click adds, writes the list back, then updates status and history. If the
    ''' path has no matching rule, the access list is left unchanged.
    ''' </summary>
    Private Sub ToolStripMenuItem15_Click(ByVal sender As System.Object, ByVal e As System.EventArgs)
        On Error Resume Next

        Dim objSecurity As System.Security.AccessControl.FileSystemSecurity = System.IO.File.GetAccessControl(TextBox1.Text)
        objSecurity.RemoveAccessRule(New System.Security.AccessControl.FileSystemAccessRule(System.Environment.UserName, _
       System.Security.AccessControl.FileSystemRights.FullControl, System.Security.AccessControl.AccessControlType.Deny))
        System.IO.File.SetAccessControl(TextBox1.Text, objSecurity)
        If Err.Number <> 0 Then
            MsgBox("Folder " & TextBox1.Text & " could not be Unlocked", MsgBoxStyle.Critical, "Error")
            Exit Sub
        End If

        MsgBox(" Folder   " & TextBox1.Text & "    Unlocked ", MsgBoxStyle.Information, "Unlocled")
        ListView1.SelectedItems(0).SubItems(3).Text = "Unlocked"

        ' The status file is saved after the row changes to "Unlocked", so a restart reads the
        ' folder as unlocked.
        Dim objWriter2 As New System.IO.StreamWriter(testfile)
        Dim item As ListViewItem
        For Each item In ListView1.Items
            objWriter2.WriteLine(item.Text & "#" & item.SubItems(1).Text & "#" & item.SubItems(2).Text & "#" & item.SubItems(3).Text & "#" & item.SubItems(4).Text & "#" & item.SubItems(4).Text)
        Next
        objWriter2.Close()
        MsgBox("Folder " & TextBox1.Text & " Unlocked", MsgBoxStyle.Information, "Unlocked")

        Dim lvi As ListViewItem
        ListView2.BeginUpdate()
        lvi = ListView2.Items.Add(Me.Label2.Text)
        lvi.SubItems.Add("Access")
        lvi.SubItems.Add(TextBox1.Text)
        lvi.SubItems.Add("Unlocked")
        lvi.SubItems.Add(Date.Today)
        ListView2.Update()
        ListView2.EndUpdate()
        Dim objWriter As New System.IO.StreamWriter(testfile1)
        Dim item1 As ListViewItem
        For Each item1 In ListView2.Items
            objWriter.WriteLine(item1.Text & "#" & item1.SubItems(1).Text & "#" & item1.SubItems(2).Text & "#" & item1.SubItems(3).Text & "#" & item1.SubItems(4).Text & "#" & item1.SubItems(4).Text)
        Next
        objWriter.Close()

    End Sub
    ''' <summary>
    ''' Removes the same deny rule, but from the path in TextBox3, then saves status and history
    ''' with a single message.
    ''' </summary>
    Private Sub ToolStripMenuItem6_Click(ByVal sender As System.Object, ByVal e As System.EventArgs)
        On Error Resume Next

        Dim objSecurity As System.Security.AccessControl.FileSystemSecurity = System.IO.File.GetAccessControl(TextBox3.Text)
        objSecurity.RemoveAccessRule(New System.Security.AccessControl.FileSystemAccessRule(System.Environment.UserName, _
      System.Security.AccessControl.FileSystemRights.FullControl, System.Security.AccessControl.AccessControlType.Deny))
        System.IO.File.SetAccessControl(TextBox3.Text, objSecurity)
        If Err.Number <> 0 Then
            MsgBox("Folder " & TextBox3.Text & " could not be Unlocked", MsgBoxStyle.Critical, "Error")
            Exit Sub
        End If
        MsgBox(" Folder   " & TextBox3.Text & "    Unlocked ", MsgBoxStyle.Information, "Unlocled")
        ListView1.SelectedItems(0).SubItems(3).Text = "Unlocked"

        Dim objWriter2 As New System.IO.StreamWriter(testfile)
        Dim item As ListViewItem
        For Each item In ListView1.Items
            objWriter2.WriteLine(item.Text & "#" & item.SubItems(1).Text & "#" & item.SubItems(2).Text & "#" & item.SubItems(3).Text & "#" & item.SubItems(4).Text & "#" & item.SubItems(4).Text)
        Next
        objWriter2.Close()

        Dim lvi As ListViewItem
        ListView2.BeginUpdate()
        lvi = ListView2.Items.Add(Me.Label2.Text)
        lvi.SubItems.Add("Access")
        lvi.SubItems.Add(TextBox3.Text)
        lvi.SubItems.Add("Unlocked")
        lvi.SubItems.Add(Date.Today)
        ListView2.Update()
        ListView2.EndUpdate()

        Dim objWriter As New System.IO.StreamWriter(testfile1)
        Dim item1 As ListViewItem
        For Each item1 In ListView2.Items
            objWriter.WriteLine(item1.Text & "#" & item1.SubItems(1).Text & "#" & item1.SubItems(2).Text & "#" & item1.SubItems(3).Text & "#" & item1.SubItems(4).Text & "#" & item1.SubItems(4).Text)
        Next
        objWriter.Close()
    End Sub
    ''' <summary>
    ''' Show does not block, so Form2 opens beside this form and this form stays at half opacity.
    ''' </summary>
    Private Sub ToolStripButton10_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles ToolStripButton10.Click

        Form2.Show()
        Me.Opacity = 0.5
    End Sub

    Private Sub btnChangeEncrypt_Click(ByVal sender As System.Object, ByVal e As System.EventArgs)

    End Sub

    Private Sub Button5_Click(ByVal sender As System.Object, ByVal e As System.EventArgs)

    End Sub

    Private Sub btnEncrypt_Click(ByVal sender As System.Object, ByVal e As System.EventArgs)


    End Sub

    Private Sub Encrypt_Opening(ByVal sender As System.Object, ByVal e As System.ComponentModel.CancelEventArgs)

    End Sub

    ''' <summary>
    ''' ShowDialog blocks until Form2 closes, so the opacity drops to half only after the dialog is
    ''' gone.
    ''' </summary>
    Private Sub ToolStripMenuItem8_Click(ByVal sender As System.Object, ByVal e As System.EventArgs)
        Form2.ShowDialog()
        Me.Opacity = 0.5


    End Sub

    Private Sub ToolStripMenuItem9_Click(ByVal sender As System.Object, ByVal e As System.EventArgs)

    End Sub

    ''' <summary>
    ''' Opacity is lowered before ShowDialog blocks, so this form stays dimmed while Form4 is open.
    ''' </summary>
    Private Sub ToolStripButton11_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles ToolStripButton11.Click
        Me.Opacity = 0.5
        Form4.ShowDialog()
    End Sub


    ''' <summary>
    ''' Opens form3 only when the selected row's column 0 reads EN\DN and column 3 reads Locked. Any
    ''' other row, or none, gets an error message, and this form its full opacity back.
    ''' </summary>
    Private Sub ToolStripMenuItem16_Click(ByVal sender As System.Object, ByVal e As System.EventArgs)
        Me.Opacity = 0.5
        If ListView1.SelectedItems.Count > 0 AndAlso ListView1.SelectedItems(0).SubItems(0).Text = "EN\DN" AndAlso ListView1.SelectedItems(0).SubItems(3).Text = "Locked" Then
            form3.ShowDialog()
        Else
            MsgBox("Wrong option Selected to unlock the file", MsgBoxStyle.OkCancel + MsgBoxStyle.Critical, "Error")
            Me.Opacity = 1
        End If

    End Sub


    Private Sub unlock_Opening(ByVal sender As System.Object, ByVal e As System.ComponentModel.CancelEventArgs)

    End Sub
    Private Sub ContextMenuStrip1_Opening(ByVal sender As System.Object, ByVal e As System.ComponentModel.CancelEventArgs) Handles en.Opening

    End Sub
    ''' <summary>
    ''' Another Advance lock with the same rename and attrib steps. It saves history before the
    ''' status list and writes five '#'-separated fields per line.
    ''' </summary>
    Private Sub LockToolStripMenuItem2_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles LockToolStripMenuItem2.Click
        On Error Resume Next


        Dim Extension As String

        Extension = ".{2559a1f2-21d7-11d4-bdaf-00c04f60b9f0}"
        Shell("cmd /cren " & QuoteArg(TextBox1.Text) & " " & QuoteArg(TextBox2.Text & Extension), AppWinStyle.NormalFocus, True)

        Shell("cmd /cattrib +s +h " & QuoteArg(TextBox1.Text & ".{2559a1f2-21d7-11d4-bdaf-00c04f60b9f0}\*.*") & " /S /D", AppWinStyle.NormalFocus)

        Shell("cmd /cattrib +s +h " & QuoteArg(TextBox1.Text & ".{2559a1f2-21d7-11d4-bdaf-00c04f60b9f0}") & " /S /D", AppWinStyle.NormalFocus)

        Dim lvi As ListViewItem
        ListView2.BeginUpdate()
        lvi = ListView2.Items.Add(Me.Label2.Text)
        lvi.SubItems.Add("Advance")
        lvi.SubItems.Add(TextBox1.Text)
        lvi.SubItems.Add("Locked")
        lvi.SubItems.Add(Date.Today)
        ListView2.Update()
        ListView2.EndUpdate()

        Dim objWriter As New System.IO.StreamWriter(testfile1)
        Dim item1 As ListViewItem
        For Each item1 In ListView2.Items
            objWriter.WriteLine(item1.Text & "#" & item1.SubItems(1).Text & "#" & item1.SubItems(2).Text & "#" & item1.SubItems(3).Text & "#" & item1.SubItems(4).Text)
        Next
        objWriter.Close()

        ' The status row changes only after the history file is written, and then the status file
        ' is saved with the new state.
        ListView1.SelectedItems(0).SubItems(3).Text = "Locked"
        Dim objWriter2 As New System.IO.StreamWriter(testfile)
        Dim item As ListViewItem
        For Each item In ListView1.Items
            objWriter2.WriteLine(item.Text & "#" & item.SubItems(1).Text & "#" & item.SubItems(2).Text & "#" & item.SubItems(3).Text & "#" & item.SubItems(4).Text)
        Next
        objWriter2.Close()
        MsgBox("Folder " & TextBox1.Text & " Locked", MsgBoxStyle.Information, "Locked")
    End Sub


    ''' <summary>
    ''' Advance unlock. It clears the attributes, waits, renames the folder back, then saves history
    ''' before the status list, writing five fields per line.
    ''' </summary>
    Private Sub UnlockToolStripMenuItem1_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles UnlockToolStripMenuItem1.Click
        If ListView1.SelectedItems.Count = 0 Then
            MsgBox("Please select a folder to Unlock", MsgBoxStyle.Information, "Unlock")
            Exit Sub
        End If
        Dim Extension As String
        Extension = ".{2559a1f2-21d7-11d4-bdaf-00c04f60b9f0}"
        Shell("cmd /cattrib -s -h " & QuoteArg(TextBox1.Text & ".{2559a1f2-21d7-11d4-bdaf-00c04f60b9f0}") & " /S /D", AppWinStyle.NormalFocus)
        Shell("cmd /cattrib -s -h " & QuoteArg(TextBox1.Text & ".{2559a1f2-21d7-11d4-bdaf-00c04f60b9f0}\*.*") & " /S /D", AppWinStyle.NormalFocus)
        ' The pause lets the attrib commands started by Shell finish before ren renames the folder
        ' they target.
        Threading.Thread.Sleep(1000)
        Shell("cmd /cren " & QuoteArg(TextBox1.Text & Extension) & " " & QuoteArg(TextBox2.Text), AppWinStyle.NormalFocus)

        ' The status change precedes both file writes, so the saved status file reflects the
        ' unlock.
        ListView1.SelectedItems(0).SubItems(3).Text = "Unlocked"
        Dim lvi As ListViewItem
        ListView2.BeginUpdate()
        lvi = ListView2.Items.Add(Me.Label2.Text)
        lvi.SubItems.Add("Advance")
        lvi.SubItems.Add(TextBox1.Text)
        lvi.SubItems.Add("Unlocked")
        lvi.SubItems.Add(Date.Today)
        ListView2.Update()
        ListView2.EndUpdate()

        Dim objWriter As New System.IO.StreamWriter(testfile1)
        Dim item1 As ListViewItem
        For Each item1 In ListView2.Items
            objWriter.WriteLine(item1.Text & "#" & item1.SubItems(1).Text & "#" & item1.SubItems(2).Text & "#" & item1.SubItems(3).Text & "#" & item1.SubItems(4).Text)
        Next
        objWriter.Close()

        Dim objWriter2 As New System.IO.StreamWriter(testfile)
        Dim item As ListViewItem
        For Each item In ListView1.Items
            objWriter2.WriteLine(item.Text & "#" & item.SubItems(1).Text & "#" & item.SubItems(2).Text & "#" & item.SubItems(3).Text & "#" & item.SubItems(4).Text)
        Next
        objWriter2.Close()
        MsgBox("Folder " & TextBox1.Text & " Unlocked", MsgBoxStyle.Information, "Unlocked")
    End Sub

End Class
