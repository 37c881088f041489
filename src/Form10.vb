Imports System.IO

Partial Public Class Form10
    Inherits System.Windows.Forms.Form

    Friend WithEvents ComboBox1 As System.Windows.Forms.ComboBox
    Friend WithEvents txtConPassDecrypt As System.Windows.Forms.TextBox
    Friend WithEvents ToolStripMenuItem10 As System.Windows.Forms.ToolStripMenuItem
    Friend WithEvents en As System.Windows.Forms.ContextMenuStrip
    Friend WithEvents ToolStripMenuItem8 As System.Windows.Forms.ToolStripMenuItem
    Friend WithEvents ToolStripMenuItem9 As System.Windows.Forms.ToolStripMenuItem
    Friend WithEvents ToolStripSeparator4 As System.Windows.Forms.ToolStripSeparator
    Friend WithEvents TextBox11 As System.Windows.Forms.TextBox
    Friend WithEvents txtDestinationDecrypt As System.Windows.Forms.TextBox
    Friend WithEvents txtPassDecrypt As System.Windows.Forms.TextBox
    Friend WithEvents txtFileToEncrypt As System.Windows.Forms.TextBox
    Friend WithEvents txtFileToDecrypt As System.Windows.Forms.TextBox
    Friend WithEvents Drive As System.Windows.Forms.ContextMenuStrip
    Friend WithEvents txtDestinationEncrypt As System.Windows.Forms.TextBox
    Friend WithEvents txtConPassEncrypt As System.Windows.Forms.TextBox
    Friend WithEvents adv_sys As System.Windows.Forms.ContextMenuStrip
    Friend WithEvents txtPassEncrypt As System.Windows.Forms.TextBox
    Friend WithEvents ToolStrip1 As System.Windows.Forms.ToolStrip
    Friend WithEvents ToolStripButton9 As System.Windows.Forms.ToolStripButton
    Friend WithEvents ToolStripButton3 As System.Windows.Forms.ToolStripButton
    Friend WithEvents ToolStripButton10 As System.Windows.Forms.ToolStripButton
    Friend WithEvents ToolStripButton11 As System.Windows.Forms.ToolStripButton
    Friend WithEvents ToolStripSeparator1 As System.Windows.Forms.ToolStripSeparator
    Friend WithEvents ToolStripButton12 As System.Windows.Forms.ToolStripButton
    Friend WithEvents ToolStripSeparator2 As System.Windows.Forms.ToolStripSeparator
    Friend WithEvents ToolStripButton13 As System.Windows.Forms.ToolStripButton
    Friend WithEvents ToolsToolStripMenuItem As System.Windows.Forms.ToolStripMenuItem
    Friend WithEvents SettingsToolStripMenuItem As System.Windows.Forms.ToolStripMenuItem
    Friend WithEvents ToolStripMenuItem1 As System.Windows.Forms.ToolStripSeparator
    Friend WithEvents SettingsToolStripMenuItem1 As System.Windows.Forms.ToolStripMenuItem
    Friend WithEvents ListView2 As System.Windows.Forms.ListView
    Friend WithEvents ffn1 As System.Windows.Forms.ColumnHeader
    Friend WithEvents ffp1 As System.Windows.Forms.ColumnHeader
    Friend WithEvents path1 As System.Windows.Forms.ColumnHeader
    Friend WithEvents ColumnHeader2 As System.Windows.Forms.ColumnHeader
    Friend WithEvents ColumnHeader3 As System.Windows.Forms.ColumnHeader
    Friend WithEvents ColumnHeader1 As System.Windows.Forms.ColumnHeader
    Friend WithEvents ColumnHeader8 As System.Windows.Forms.ColumnHeader
    Friend WithEvents ColumnHeader9 As System.Windows.Forms.ColumnHeader
    Friend WithEvents ColumnHeader11 As System.Windows.Forms.ColumnHeader
    Friend WithEvents ColumnHeader10 As System.Windows.Forms.ColumnHeader
    Friend WithEvents ListView1 As System.Windows.Forms.ListView
    Friend WithEvents PictureBox1 As System.Windows.Forms.PictureBox
    Friend WithEvents ChangeAdministratorPasswordToolStripMenuItem As System.Windows.Forms.ToolStripMenuItem
    Friend WithEvents TextBox5 As System.Windows.Forms.TextBox

#Region "Miscellaneous Functions"

    ''' <summary>
    ''' Returns the bit value for a drive root string, using the Loc field to hold it: A maps to 1
    ''' and each later letter doubles the previous value, so Z gives 33554432.
    ''' </summary>
    Function Driv(ByVal Drive1 As String) As Integer

        ' Matches only the exact root form with a trailing backslash, such as "E:\", which yields
        ' 16; "E:" or a full folder path matches no branch.
        If Drive1 = "A:\" Then
            Loc = 1
        ElseIf Drive1 = "B:\" Then
            Loc = 2
        ElseIf Drive1 = "C:\" Then
            Loc = 4
        ElseIf Drive1 = "D:\" Then
            Loc = 8
        ElseIf Drive1 = "E:\" Then
            Loc = 16
        ElseIf Drive1 = "F:\" Then
            Loc = 32
        ElseIf Drive1 = "G:\" Then
            Loc = 64
        ElseIf Drive1 = "H:\" Then
            Loc = 128
        ElseIf Drive1 = "I:\" Then
            Loc = 256
        ElseIf Drive1 = "J:\" Then
            Loc = 512
        ElseIf Drive1 = "K:\" Then
            Loc = 1024
        ElseIf Drive1 = "L:\" Then
            Loc = 2048
        ElseIf Drive1 = "M:\" Then
            Loc = 4096
        ElseIf Drive1 = "N:\" Then
            Loc = 8192
        ElseIf Drive1 = "O:\" Then
            Loc = 16384
        ElseIf Drive1 = "P:\" Then
            Loc = 32768
        ElseIf Drive1 = "Q:\" Then
            Loc = 65536
        ElseIf Drive1 = "R:\" Then
            Loc = 131072
        ElseIf Drive1 = "S:\" Then
            Loc = 262144
        ElseIf Drive1 = "T:\" Then
            Loc = 524288
        ElseIf Drive1 = "U:\" Then
            Loc = 1048576
        ElseIf Drive1 = "V:\" Then
            Loc = 2097152
        ElseIf Drive1 = "W:\" Then
            Loc = 4194304
        ElseIf Drive1 = "X:\" Then
            Loc = 8388608
        ElseIf Drive1 = "Y:\" Then
            Loc = 16777216
        ElseIf Drive1 = "Z:\" Then
            Loc = 33554432
        End If
        ' With no match, no branch assigns Loc, so the function returns whatever value Loc held
        ' from an earlier call.
        Return Loc
    End Function

    Private Sub FilesToolStripMenuItem_Click(ByVal sender As System.Object, ByVal e As System.EventArgs)

    End Sub

    ''' <summary>
    ''' Copies the first selected row back into the input controls and expects at least one row to
    ''' be selected.
    ''' </summary>
    Private Sub ListView1_Click(ByVal sender As Object, ByVal e As System.EventArgs)
        ' Drive rows carry the drive root in column 1. Rows added by the unlock handler start with
        ' "Access " and take the else branch.
        If ListView1.SelectedItems(0).SubItems(0).Text = "Drive" Then
            ComboBox1.Text = ListView1.SelectedItems(0).SubItems(1).Text
        Else
            ' Column 1 holds the full folder path and column 2 the folder name, matching the order
            ' in which the unlock handler adds them.
            TextBox1.Text = ListView1.SelectedItems(0).SubItems(1).Text
            TextBox2.Text = ListView1.SelectedItems(0).SubItems(2).Text
        End If
    End Sub

    Private Sub ListView1_ContextMenuChanged(ByVal sender As Object, ByVal e As System.EventArgs)

    End Sub

    Private Sub ListView1_ContextMenuStripChanged(ByVal sender As Object, ByVal e As System.EventArgs)

    End Sub

    Private Sub ListView1_MouseDown(ByVal sender As System.Object, ByVal e As System.Windows.Forms.MouseEventArgs)

    End Sub

    Private Sub system1_TextChanged(ByVal sender As System.Object, ByVal e As System.EventArgs)

    End Sub

    Private Sub ToolStripButton3_Click_1(ByVal sender As System.Object, ByVal e As System.EventArgs)
        ' From here on, a failing statement is skipped and the next one runs, so a write error
        ' leaves the new rows in the lists without stopping the handler.
        On Error Resume Next
        ' A row is added only when the dialog closes with OK, using the SelectedPath it holds.
        If FolderBrowserDialog1.ShowDialog() <> DialogResult.OK Then Exit Sub
        TextBox1.Text = FolderBrowserDialog1.SelectedPath

        ' Takes the last path segment, so "C:\Data\Photos" gives "Photos", while a drive root such
        ' as "C:\" gives an empty name.
        Dim strname As String = System.IO.Path.GetFileName(FolderBrowserDialog1.SelectedPath)

        TextBox2.Text = strname
        Dim lstItm As ListViewItem

        ListView1.BeginUpdate()


        ' Builds the ListView1 row as label, path, name, "Unlocked" and today's date, and the
        ' writer below relies on this five-column layout.
        lstItm = ListView1.Items.Add("Access ")
        lstItm.SubItems.Add(TextBox1.Text)
        lstItm.SubItems.Add(TextBox2.Text)
        lstItm.SubItems.Add("Unlocked")
        lstItm.SubItems.Add(CStr(Date.Today))
        ListView1.Update()
        ListView1.EndUpdate()


        ' Opening the file this way overwrites it, so every click rewrites the whole file from the
        ' current list.
        Dim writer As StreamWriter = New StreamWriter(testfile)
        Dim itm As ListViewItem
        For Each itm In ListView1.Items
            ' Writes one '#'-joined line per row with column 4 written twice, for example "Access
            ' #C:\Data\Photos#Photos#Unlocked#" followed by the date twice. A row with fewer than
            ' five columns fails here and its line is skipped.
            writer.WriteLine(itm.Text & "#" & itm.SubItems(1).Text & "#" & itm.SubItems(2).Text & "#" & itm.SubItems(3).Text & "#" & itm.SubItems(4).Text & "#" & itm.SubItems(4).Text)
        Next

        ' Closing flushes the buffered lines, so the rows reach the file only at this step.
        writer.Close()


        ListView2.BeginUpdate()


        ' The ListView2 row uses a different order, with Label2's text first, then "Access", the
        ' path, "Unlocked" and the date, and it carries no folder name column.
        lstItm = ListView2.Items.Add(Label2.Text)
        lstItm.SubItems.Add("Access")
        lstItm.SubItems.Add(TextBox1.Text)
        lstItm.SubItems.Add("Unlocked")
        lstItm.SubItems.Add(CStr(Date.Today))
        ListView2.Update()
        ListView2.EndUpdate()


        ' Rewrites the second log file from every ListView2 row in the same way as the first log,
        ' using the same '#' separator and repeated last field.
        Dim writer1 As StreamWriter = New StreamWriter(testfile1)
        Dim itm1 As ListViewItem
        For Each itm1 In ListView2.Items
            writer1.WriteLine(itm1.Text & "#" & itm1.SubItems(1).Text & "#" & itm1.SubItems(2).Text & "#" & itm1.SubItems(3).Text & "#" & itm1.SubItems(4).Text & "#" & itm1.SubItems(4).Text)
        Next

        writer1.Close()


    End Sub

#End Region

End Class
