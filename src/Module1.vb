Module Module1

    ''' <summary>
    ''' Bit value of the drive that Form10.Driv worked out last.
    ''' </summary>
    Public Loc As Integer
    Public DriveDword As Integer
    Public OsDrive As String

    ''' <summary>
    ''' Key under HKEY_CURRENT_USER that holds the NoViewOnDrive policy value.
    ''' </summary>
    Public Regpath As String = "Software\Microsoft\Windows\CurrentVersion\Policies\Explorer"
    Public regkey As Microsoft.Win32.RegistryKey

    ''' <summary>
    ''' Fades the form in (show = True) or out (show = False) by stepping its Opacity.
    ''' </summary>
    Public Sub animateWin(ByVal frm As Form, ByVal show As Boolean)
        For i As Integer = 0 To 10
            If show Then
                frm.Opacity = i / 10
            Else
                frm.Opacity = 1 - i / 10
            End If
            frm.Refresh()
            Threading.Thread.Sleep(20)
        Next
    End Sub

    ''' <summary>
    ''' Copies source to target in blocks and shows in bar how much of the measured stream (the file
    ''' being read) has been read.
    ''' </summary>
    Public Sub CopyWithProgress(ByVal source As IO.Stream, ByVal target As IO.Stream, ByVal measured As IO.Stream, ByVal bar As ProgressBar)
        Dim buffer(4095) As Byte
        Dim count As Integer = source.Read(buffer, 0, buffer.Length)
        While count > 0
            target.Write(buffer, 0, count)
            bar.Value = CInt(measured.Position * 100 \ Math.Max(measured.Length, 1))
            bar.Refresh()
            count = source.Read(buffer, 0, buffer.Length)
        End While
    End Sub

End Module
