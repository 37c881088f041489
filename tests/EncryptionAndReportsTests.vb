''' <summary>
''' The trial-gated windows that Form10 opens, behind the trial gate: Encryption (Form2),
''' Decryption (form3) and Reports (Form13).
''' </summary>
Public Class EncryptionAndReportsTests

    ''' <summary>
    ''' The destination is always the source path with ".encrypt" appended, which is the name
    ''' Decrypt reads from the same base path.
    ''' </summary>
    Private Shared Sub Encrypt(ByVal file As String, ByVal password As String, ByVal confirm As String)
        Dim window = Program.Forms.Form2
        window.txtFileToEncrypt.Text = file
        window.txtDestinationEncrypt.Text = file & ".encrypt"
        window.txtPassEncrypt.Text = password
        window.txtConPassEncrypt.Text = confirm
        window.btnEncrypt.PerformClick()
    End Sub

    ''' <summary>
    ''' The password goes into both boxes, so a mismatch can't occur here and only a wrong password
    ''' can fail.
    ''' </summary>
    Private Shared Sub Decrypt(ByVal file As String, ByVal password As String)
        Dim window = Program.Forms.form3
        window.txtFileToDecrypt.Text = file & ".encrypt"
        window.txtDestinationDecrypt.Text = file
        window.txtPassDecrypt.Text = password
        window.txtConPassDecrypt.Text = password
        window.btnDecrypt.PerformClick()
    End Sub

    <Fact>
    Public Sub EncryptThenDecryptRestoresTheFile()
        Dim folder = NewFolder()
        Dim file = Path.Combine(folder, "data.bin")
        ' 10000 bytes cycling through 0 to 250, so a plain copy would be easy to spot in the
        ' output.
        Dim bytes = Enumerable.Range(0, 10000).Select(Function(i) CByte(i Mod 251)).ToArray()
        IO.File.WriteAllBytes(file, bytes)
        Dim shown = Run(
            Sub()
                ' ToolStripButton10_Click opens the encryption window and dims the main window to
                ' 0.5, and closing that window restores 1.0.
                Dim main = OpenMain(folder, {"EN\DN#" & file & "#data.bin#Unlocked#d#d"}, {})
                CallHandler(main, "ToolStripButton10_Click")
                Assert.Equal(0.5, main.Opacity)
                Encrypt(file, "secret", "secret")
                Assert.Equal(100, Program.Forms.Form2.pbStatus.Value)
                Program.Forms.Form2.Close()
                Assert.Equal(1.0, main.Opacity)
                ' Skips the first 48 bytes of the output, then requires the bytes after them to
                ' differ from the plain data.
                Assert.NotEqual(bytes, IO.File.ReadAllBytes(file & ".encrypt").Skip(48).Take(bytes.Length).ToArray())
                IO.File.Delete(file)
                ' Between the encryption and decryption messages, these row-menu calls must show
                ' exactly one wrong-option error.
                CallHandler(main, "ToolStripMenuItem16_Click")
                Assert.Equal(1.0, main.Opacity)
                ClickRow(main, 0)
                CallHandler(main, "UnlockToolStripMenuItem3_Click")
                Decrypt(file, "secret")
                Program.Forms.form3.Close()
                Assert.Equal(1.0, main.Opacity)
            End Sub)
        ' Decrypting with the right password brings back every one of the 10000 bytes.
        Assert.Equal(bytes, IO.File.ReadAllBytes(file))
        Assert.Equal({"Encryption: File " & file & " Encrypted", "Error: Wrong option Selected to unlock the file", "Decryption: File " & file & " Decrypted"}, shown)
    End Sub

    <Fact>
    Public Sub PasswordsThatDifferOrAWrongPasswordWriteNothing()
        Dim folder = NewFolder()
        Dim file = Path.Combine(folder, "data.txt")
        IO.File.WriteAllText(file, "private")
        Dim shown = Run(
            Sub()
                Program.Forms.Form2.Show()
                ' Different passwords and two empty boxes both give the mismatch message and write
                ' no output file.
                Encrypt(file, "secret", "secrets")
                Encrypt(file, "", "")
                Assert.False(IO.File.Exists(file & ".encrypt"))
                Encrypt(file, "secret", "secret")
                IO.File.Delete(file)
                Program.Forms.form3.Show()
                ' A wrong password shows its own message and does not recreate the deleted base
                ' file.
                Decrypt(file, "guess")
            End Sub)
        Assert.False(IO.File.Exists(file))
        Assert.Equal({"Encryption: Enter the same password in both boxes", "Encryption: Enter the same password in both boxes",
                      "Encryption: File " & file & " Encrypted", "Decryption: Wrong password"}, shown)
    End Sub

    <Fact>
    Public Sub ReportsListsTheHistory()
        Dim folder = NewFolder()
        Run(Sub()
                Dim main = OpenMain(folder, {}, {"Admin#Access#/a#Locked#d#d", "Admin#Drive#E:\#Unlocked#d#d"})
                ' Opens Form13, which shows the same rows as the main window's history list.
                CallHandler(main, "SettingsToolStripMenuItem_Click")
                Dim reports = Program.Forms.Form13
                Assert.True(reports.Visible)
                Assert.Equal(Rows(main.ListView2), Rows(reports.ListView1))
                Assert.Equal(2, reports.ListView1.Items.Count)
                reports.Close()
                Assert.Equal(1.0, main.Opacity)
            End Sub)
    End Sub

End Class
