Imports System.Security.Cryptography

Public Class Form2

    ''' <summary>
    ''' Picks the file to encrypt. The encrypted copy goes beside it, with ".encrypt" added to its
    ''' name.
    ''' </summary>
    Private Sub btnChangeEncrypt_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles btnChangeEncrypt.Click
        If OpenFileDialog.ShowDialog() = DialogResult.OK Then
            txtFileToEncrypt.Text = OpenFileDialog.FileName
            txtDestinationEncrypt.Text = OpenFileDialog.FileName & ".encrypt"
        End If
    End Sub

    ''' <summary>
    ''' Encrypts the file with AES. The key and IV come from the password through Rfc2898DeriveBytes
    ''' with a random salt. The encrypted file starts with that salt and a check value derived after
    ''' the key, by which form3 knows a wrong password.
    ''' </summary>
    Private Sub btnEncrypt_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles btnEncrypt.Click
        If txtPassEncrypt.Text = "" Or txtPassEncrypt.Text <> txtConPassEncrypt.Text Then
            MsgBox("Enter the same password in both boxes", MsgBoxStyle.Exclamation, "Encryption")
            Exit Sub
        End If
        Dim salt(15) As Byte
        Dim written As Boolean = False
        Try
            Using input As New IO.FileStream(txtFileToEncrypt.Text, IO.FileMode.Open, IO.FileAccess.Read), random As New RNGCryptoServiceProvider()
                random.GetBytes(salt)
                Dim derived As New Rfc2898DeriveBytes(txtPassEncrypt.Text, salt, 10000)
                Using aes As Aes = Aes.Create(), output As New IO.FileStream(txtDestinationEncrypt.Text, IO.FileMode.Create)
                    written = True
                    aes.Key = derived.GetBytes(32)
                    aes.IV = derived.GetBytes(16)
                    output.Write(salt, 0, salt.Length)
                    output.Write(derived.GetBytes(32), 0, 32)
                    Using crypto As New CryptoStream(output, aes.CreateEncryptor(), CryptoStreamMode.Write)
                        CopyWithProgress(input, crypto, input, pbStatus)
                    End Using
                End Using
            End Using
            MsgBox("File " & txtFileToEncrypt.Text & " Encrypted", MsgBoxStyle.Information, "Encryption")
        Catch ex As Exception
            If written Then IO.File.Delete(txtDestinationEncrypt.Text)
            MsgBox(ex.Message, MsgBoxStyle.Critical, "Encryption")
        End Try
    End Sub

    ''' <summary>
    ''' Form10 dims itself while this window is open and gets its full opacity back here.
    ''' </summary>
    Private Sub Form2_FormClosed(ByVal sender As Object, ByVal e As FormClosedEventArgs) Handles Me.FormClosed
        Form10.Opacity = 1
    End Sub

End Class
