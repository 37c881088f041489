Public Class Form13

    ''' <summary>
    ''' Form10 dims itself while this window is open and gets its full opacity back here.
    ''' </summary>
    Private Sub Form13_FormClosed(ByVal sender As Object, ByVal e As FormClosedEventArgs) Handles Me.FormClosed
        Form10.Opacity = 1
    End Sub

End Class
