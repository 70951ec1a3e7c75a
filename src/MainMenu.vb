''' <summary>
''' Requires both the username and password boxes to be filled before hiding this menu and opening
''' either the decryption or the encryption form; if either is empty, it shows a warning and puts
''' focus back on the username box.
''' </summary>
Friend Class MainMenu

    Private Sub DecryptButton_Click(ByVal sender As Object, ByVal e As EventArgs) Handles DecryptButton.Click

        ' A single empty box is enough to block; whitespace-only text counts as filled.
        If UsernameInput.Text = "" Or PasswordInput.Text = "" Then
            MsgBox("You cannot leave username or password empty. Please enter them to continue.", MsgBoxStyle.Exclamation, "ERROR")
            UsernameInput.Focus()

        Else
            ' Hiding rather than closing keeps this form and its typed values in memory.
            Me.Hide()
            DecryptionForm.Show()

        End If
    End Sub

    Private Sub EncryptButton_Click(ByVal sender As Object, ByVal e As EventArgs) Handles EncryptButton.Click

        If UsernameInput.Text = "" Or PasswordInput.Text = "" Then
            MsgBox("You cannot leave username or password empty. Please enter them to continue.", MsgBoxStyle.Exclamation, "ERROR")

            UsernameInput.Focus()
        Else
            Me.Hide()
            EncryptionForm.Show()
        End If

    End Sub

    Private Sub MainMenu_Load(ByVal sender As Object, ByVal e As EventArgs) Handles MyBase.Load

    End Sub
End Class
