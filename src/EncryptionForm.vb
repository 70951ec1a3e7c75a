Imports System.IO
Public Class EncryptionForm

    Sub WriteAllText(ByVal file As String, ByVal text As String, ByVal append As Boolean)

    End Sub

    Private Sub EncryptionForm_VisibleChanged(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles MyBase.VisibleChanged
        ConvertCode.Text = Asc(MainMenu.UsernameInput.Text) + Asc(MainMenu.PasswordInput.Text) 'take ASCII and convert.
    End Sub

    Private Sub BrowseButton_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles BrowseButton.Click
        EncryptionBrowseDialogue.Title = "Please Select a File"
        EncryptionBrowseDialogue.InitialDirectory = "C:"
        EncryptionBrowseDialogue.ShowDialog()
    End Sub
    Dim FileText As String 'This variable will hold our file.
    Private Sub EncryptionBrowseDialogue_FileOk(ByVal sender As System.Object, ByVal e As System.ComponentModel.CancelEventArgs) Handles EncryptionBrowseDialogue.FileOk

        'reader
        FilePathInput.Text = EncryptionBrowseDialogue.FileName
        FileText = My.Computer.FileSystem.ReadAllText(FilePathInput.Text)
    End Sub


    Private Sub EncryptButton_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles EncryptButton.Click
        If FilePathInput.Text = "" Or Not File.Exists(FilePathInput.Text) Then
            MsgBox("Please select a file and try again.", MsgBoxStyle.Critical, "ERROR")
            Exit Sub
        End If
        FileText = My.Computer.FileSystem.ReadAllText(FilePathInput.Text) 'read the file that File Path names, browsed or typed
        'encyrption
        Dim Code As Integer
        Code = Val(ConvertCode.Text)
        Dim LetterValue As Integer
        Dim EncVal As Integer
        Dim ShiftedLetter As String 'Variables
        Dim A As Integer
        Dim L As Integer = Len(FileText)
        For A = 1 To L 'Perform encryption on each letter
            LetterValue = Asc(Mid(FileText, A, 1)) 'Convert letter to ASCII value
            EncVal = ((Code + LetterValue - 115) Mod 256 + 256) Mod 256 'Perform encryption, wrapping round within 0 to 255
            ShiftedLetter = Chr(EncVal) 'Convert the number back into a letter
            Mid(FileText, A, 1) = ShiftedLetter 'Change letter in original file

        Next A 'Encrypt the next letter
        My.Computer.FileSystem.WriteAllText(FilePathInput.Text, FileText, False)
        MsgBox("File encrypted sucessfully!", MsgBoxStyle.OkOnly, "Encryption Status")
        Me.Hide()
        MainMenu.Show()
    End Sub
End Class
