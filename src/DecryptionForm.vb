Imports System.IO
Public Class DecryptionForm

    Sub WriteAllText(ByVal file As String, ByVal text As String, ByVal append As Boolean)

    End Sub
    Dim FileText As String 'This variable will hold our file.
    Private Sub DecryptionForm_VisibleChanged(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles MyBase.VisibleChanged
        ConvertCode.Text = Asc(MainMenu.UsernameInput.Text) + Asc(MainMenu.PasswordInput.Text)
    End Sub

    Private Sub BrowseButton_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles BrowseButton.Click
        DecryptionBrowseDialogue.Title = "Please Select a File"
        DecryptionBrowseDialogue.InitialDirectory = "C:"
        DecryptionBrowseDialogue.ShowDialog()
    End Sub

    Private Sub DecryptionBrowseDialogue_FileOk(ByVal sender As System.Object, ByVal e As System.ComponentModel.CancelEventArgs) Handles DecryptionBrowseDialogue.FileOk
        FilePathInput.Text = DecryptionBrowseDialogue.FileName
        FileText = My.Computer.FileSystem.ReadAllText(FilePathInput.Text)
    End Sub

    Private Sub DecryptButton_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles DecryptButton.Click
        If FilePathInput.Text = "" Or Not File.Exists(FilePathInput.Text) Then
            MsgBox("Please select a file and try again.", MsgBoxStyle.Critical, "ERROR")
            Exit Sub
        End If
        FileText = My.Computer.FileSystem.ReadAllText(FilePathInput.Text) 'read the file that File Path names, browsed or typed
        'decryption
        Dim Code As Integer
        Code = Val(ConvertCode.Text)
        Dim LetterValue As Integer
        Dim DecVal As Integer
        Dim ShiftedLetter As String 'Variables
        Dim A As Integer
        Dim L As Integer = Len(FileText)
        For A = 1 To L 'Perform decryption on each letter
            LetterValue = Asc(Mid(FileText, A, 1)) 'Convert letter to ASCII value
            DecVal = ((LetterValue + 115 - Code) Mod 256 + 256) Mod 256 'Perform decryption, wrapping round within 0 to 255
            ShiftedLetter = Chr(DecVal) 'Convert the number back into a letter
            Mid(FileText, A, 1) = ShiftedLetter 'Change letter in original file

        Next A 'Decrypt the next letter
        My.Computer.FileSystem.WriteAllText(FilePathInput.Text, FileText, False)
        MsgBox("File decrypted sucessfully!", MsgBoxStyle.OkOnly, "Decryption Status")
        Me.Hide()
        MainMenu.Show()
    End Sub
End Class
