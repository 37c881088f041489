Public Class Form13

    ''' <summary>
    ''' Lists the history: a copy of each row of Form10.ListView2.
    ''' </summary>
    Private Sub Form13_Load(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles MyBase.Load
        ListView1.Items.Clear()
        For Each row As ListViewItem In Form10.ListView2.Items
            ListView1.Items.Add(CType(row.Clone(), ListViewItem))
        Next
    End Sub

    ''' <summary>
    ''' Form10 dims itself while this window is open and gets its full opacity back here.
    ''' </summary>
    Private Sub Form13_FormClosed(ByVal sender As Object, ByVal e As FormClosedEventArgs) Handles Me.FormClosed
        Form10.Opacity = 1
    End Sub

End Class
