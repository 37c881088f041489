Imports System.Security.Cryptography

Public Class form3

    ''' <summary>
    ''' Picks a file that Form2 encrypted. The decrypted file takes back the name that it had before
    ''' Form2 added ".encrypt".
    ''' </summary>
    Private Sub btnChangeDecrypt_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles btnChangeDecrypt.Click
        If OpenFileDialog.ShowDialog() = DialogResult.OK Then
            txtFileToDecrypt.Text = OpenFileDialog.FileName
            If OpenFileDialog.FileName.EndsWith(".encrypt") Then
                txtDestinationDecrypt.Text = OpenFileDialog.FileName.Substring(0, OpenFileDialog.FileName.Length - ".encrypt".Length)
            Else
                txtDestinationDecrypt.Text = OpenFileDialog.FileName & ".decrypt"
            End If
        End If
    End Sub

    ''' <summary>
    ''' Restores the bytes of a file that Form2 encrypted: the salt at its start gives back the key,
    ''' the IV and the check value. A password whose check value differs is refused before anything
    ''' is written, and an output file that fails half way is deleted.
    ''' </summary>
    Private Sub btnDecrypt_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles btnDecrypt.Click
        If txtPassDecrypt.Text = "" Or txtPassDecrypt.Text <> txtConPassDecrypt.Text Then
            MsgBox("Enter the same password in both boxes", MsgBoxStyle.Exclamation, "Decryption")
            Exit Sub
        End If
        Dim salt(15) As Byte
        Dim check(31) As Byte
        Dim written As Boolean = False
        Try
            Using input As New IO.FileStream(txtFileToDecrypt.Text, IO.FileMode.Open, IO.FileAccess.Read)
                input.Read(salt, 0, salt.Length)
                input.Read(check, 0, check.Length)
                Dim derived As New Rfc2898DeriveBytes(txtPassDecrypt.Text, salt, 10000)
                Dim key As Byte() = derived.GetBytes(32)
                Dim iv As Byte() = derived.GetBytes(16)
                If Convert.ToBase64String(derived.GetBytes(32)) <> Convert.ToBase64String(check) Then
                    MsgBox("Wrong password", MsgBoxStyle.Critical, "Decryption")
                    Exit Sub
                End If
                Using aes As Aes = Aes.Create(), output As New IO.FileStream(txtDestinationDecrypt.Text, IO.FileMode.Create)
                    written = True
                    Using crypto As New CryptoStream(input, aes.CreateDecryptor(key, iv), CryptoStreamMode.Read)
                        CopyWithProgress(crypto, output, input, pbStatus)
                    End Using
                End Using
            End Using
            MsgBox("File " & txtDestinationDecrypt.Text & " Decrypted", MsgBoxStyle.Information, "Decryption")
        Catch ex As Exception
            If written Then IO.File.Delete(txtDestinationDecrypt.Text)
            MsgBox(ex.Message, MsgBoxStyle.Critical, "Decryption")
        End Try
    End Sub

    ''' <summary>
    ''' Form10 dims itself while this window is open and gets its full opacity back here.
    ''' </summary>
    Private Sub form3_FormClosed(ByVal sender As Object, ByVal e As FormClosedEventArgs) Handles Me.FormClosed
        Form10.Opacity = 1
    End Sub

End Class
