Public Class Form4

    ''' <summary>
    ''' Adds the drive chosen in ComboBox2 to Form10 as an unlocked "Drive" row, with its history row,
    ''' and saves both of Form10's files as its Access Security button does for a folder. The Drive
    ''' Security row menu then locks and unlocks that drive.
    ''' </summary>
    Private Sub Button1_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles Button1.Click
        On Error Resume Next
        Dim drive As String = ComboBox2.Text
        Dim name As String = ""
        name = New IO.DriveInfo(drive).VolumeLabel

        Form10.ListView1.BeginUpdate()
        Dim item As ListViewItem = Form10.ListView1.Items.Add("Drive")
        item.SubItems.Add(drive)
        item.SubItems.Add(name)
        item.SubItems.Add("Unlocked")
        item.SubItems.Add(Date.Today)
        Form10.ListView1.Update()
        Form10.ListView1.EndUpdate()

        Dim writedrive As New IO.StreamWriter(Form10.testfile)
        Dim item3 As ListViewItem
        For Each item3 In Form10.ListView1.Items
            writedrive.WriteLine(item3.Text & "#" & item3.SubItems(1).Text & "#" & item3.SubItems(2).Text & "#" & item3.SubItems(3).Text & "#" & item3.SubItems(4).Text & "#" & item3.SubItems(4).Text)
        Next
        writedrive.Close()

        Form10.ListView2.BeginUpdate()
        Dim item5 As ListViewItem = Form10.ListView2.Items.Add(Form10.Label2.Text)
        item5.SubItems.Add("Drive")
        item5.SubItems.Add(drive)
        item5.SubItems.Add("Unlocked")
        item5.SubItems.Add(Date.Today)
        Form10.ListView2.Update()
        Form10.ListView2.EndUpdate()

        Dim writedrive1 As New IO.StreamWriter(Form10.testfile1)
        Dim item6 As ListViewItem
        For Each item6 In Form10.ListView2.Items
            writedrive1.WriteLine(item6.Text & "#" & item6.SubItems(1).Text & "#" & item6.SubItems(2).Text & "#" & item6.SubItems(3).Text & "#" & item6.SubItems(4).Text & "#" & item6.SubItems(4).Text)
        Next
        writedrive1.Close()
        Me.Close()
    End Sub

    ''' <summary>
    ''' Form10 dims itself while this window is open and gets its full opacity back here.
    ''' </summary>
    Private Sub Form4_FormClosed(ByVal sender As Object, ByVal e As FormClosedEventArgs) Handles Me.FormClosed
        Form10.Opacity = 1
    End Sub

End Class
