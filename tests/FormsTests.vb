' Drives the program's own forms, as its default instances in My.Forms, through their buttons.
Public Class FormsTests
    Implements IDisposable

    ''' <summary>
    ''' Each test gets its own temp file, which Dispose deletes afterwards.
    ''' </summary>
    Private ReadOnly TextFile As String = Path.GetTempFileName()

    ' Clicks the button, answers the message box that the click opens, if any, and returns its caption.
    Private Function ClickAndAnswer(ByVal button As Button) As String
        ' Stays Nothing when the click opens no modal form, because the timer only ticks while a
        ' message loop is pumping.
        Dim caption As String = Nothing
        ' PerformClick runs synchronously, so a message box it opens runs its own modal loop. That
        ' loop fires this Tick on the UI thread every 50 ms. The tick records the box's caption
        ' and closes it, which lets the click return.
        Using answer As New Timer With {.Interval = 50}
            AddHandler answer.Tick, Sub()
                                        For Each box As Form In Application.OpenForms
                                            ' Stops at the first modal form, so the loop does not
                                            ' keep enumerating OpenForms after closing one.
                                            If box.Modal Then caption = box.Text : box.Close() : Exit For
                                        Next
                                    End Sub
            answer.Start()
            button.PerformClick()
        End Using
        Return caption
    End Function

    Private Function ClickOnMainMenu(ByVal button As Button, ByVal username As String, ByVal password As String) As String
        ' Shows the menu before filling it, so each helper call also acts as a fresh visit to the
        ' main menu.
        Forms.MainMenu.Show()
        Forms.MainMenu.UsernameInput.Text = username
        Forms.MainMenu.PasswordInput.Text = password
        Return ClickAndAnswer(button)
    End Function

    ' Writes the file and picks it as the open-file dialog does on its Open button.
    Private Sub Choose(ByVal dialog As OpenFileDialog, ByVal text As String)
        File.WriteAllText(TextFile, text)
        dialog.FileName = TextFile
        ' Calls the non-public OnFileOk to raise the FileOk event the form handles, as pressing
        ' Open would, without ever showing the dialog.
        GetType(FileDialog).GetMethod("OnFileOk", Reflection.BindingFlags.NonPublic Or Reflection.BindingFlags.Instance).Invoke(dialog, {New ComponentModel.CancelEventArgs()})
    End Sub

    Private Shared Function Shifted(ByVal text As String, ByVal shift As Integer) As String
        ' Wraps each code into 0..255. The +256 keeps the sum non-negative for shifts down to
        ' -256. For example, with shift 4, ChrW(255) gives (255+4+256) Mod 256 = 3, and "H" (72)
        ' gives 76.
        Return String.Concat(text.Select(Function(c) ChrW((AscW(c) + shift + 256) Mod 256)))
    End Function

    Public Sub Dispose() Implements IDisposable.Dispose
        ' Clearing the My.Forms default instances makes the next test's access create fresh forms
        ' with no leftover input or visibility.
        Forms.EncryptionForm = Nothing
        Forms.DecryptionForm = Nothing
        Forms.MainMenu = Nothing
        File.Delete(TextFile)
    End Sub

    <Fact>
    Public Sub StartOpensTheMainMenuAndKeepsRunning()
        ' Runs the built program as a separate process under mono.
        Using program = Process.Start("mono", """" & GetType(WindowsApplication1.MainMenu).Assembly.Location & """")
            Dim ended = program.WaitForExit(5000)
            ' A process still running after 5 seconds means the main menu stayed open. Killing it
            ' keeps it from outliving the test.
            If Not ended Then program.Kill()
            Assert.False(ended)
        End Using
    End Sub

    <Fact>
    Public Sub EncryptFileOpensTheEncryptionMenu()
        ' Nothing means no message box was raised.
        Assert.Null(ClickOnMainMenu(Forms.MainMenu.EncryptButton, "user", "pass"))
        Assert.False(Forms.MainMenu.Visible)
        Assert.True(Forms.EncryptionForm.Visible)
    End Sub

    <Fact>
    Public Sub EmptyPasswordOpensNoMenu()
        Assert.Equal("ERROR", ClickOnMainMenu(Forms.MainMenu.EncryptButton, "user", ""))
        Assert.True(Forms.MainMenu.Visible)
        Assert.False(Forms.EncryptionForm.Visible)
    End Sub

    <Fact>
    Public Sub DecryptFileOpensTheDecryptionMenu()
        Assert.Null(ClickOnMainMenu(Forms.MainMenu.DecryptButton, "user", "pass"))
        Assert.False(Forms.MainMenu.Visible)
        Assert.True(Forms.DecryptionForm.Visible)
    End Sub

    <Fact>
    Public Sub BrowseFillsFilePath()
        ClickOnMainMenu(Forms.MainMenu.EncryptButton, "user", "pass")
        Choose(Forms.EncryptionForm.EncryptionBrowseDialogue, "text")
        Assert.Equal(TextFile, Forms.EncryptionForm.FilePathInput.Text)
    End Sub

    <Fact>
    Public Sub EncryptShiftsEveryCharacterOfTheTypedFileAndReturnsToTheMainMenu()
        ClickOnMainMenu(Forms.MainMenu.EncryptButton, "Bob", "5ecret")
        ' The CR/LF pair and ChrW(255) check that control characters and wrap-around past 255
        ' survive the shift.
        File.WriteAllText(TextFile, "Hi" & vbCrLf & "you" & ChrW(255))
        Forms.EncryptionForm.FilePathInput.Text = TextFile
        Assert.Equal("Encryption Status", ClickAndAnswer(Forms.EncryptionForm.EncryptButton))
        ' The expected shift is 66 + 53 - 115 = 4, taken from the first characters of "Bob" and
        ' "5ecret".
        Assert.Equal(Shifted("Hi" & vbCrLf & "you" & ChrW(255), AscW("B") + AscW("5") - 115), File.ReadAllText(TextFile))
        Assert.True(Forms.MainMenu.Visible)
        Assert.False(Forms.EncryptionForm.Visible)
    End Sub

    <Fact>
    Public Sub EncryptWithoutFileShowsError()
        ClickOnMainMenu(Forms.MainMenu.EncryptButton, "Bob", "5ecret")
        Assert.Equal("ERROR", ClickAndAnswer(Forms.EncryptionForm.EncryptButton))
        ' A path that does not exist must give the same error and must not create the file.
        Forms.EncryptionForm.FilePathInput.Text = TextFile & ".missing"
        Assert.Equal("ERROR", ClickAndAnswer(Forms.EncryptionForm.EncryptButton))
        Assert.False(File.Exists(TextFile & ".missing"))
        Assert.True(Forms.EncryptionForm.Visible)
    End Sub

    <Fact>
    Public Sub KeyFollowsTheInputsOnTheNextVisit()
        ClickOnMainMenu(Forms.MainMenu.EncryptButton, "Bob", "5ecret")
        Choose(Forms.EncryptionForm.EncryptionBrowseDialogue, "Hi")
        ClickAndAnswer(Forms.EncryptionForm.EncryptButton)
        ' On the second visit the password starts with "7", so the expected shift becomes 66 + 55
        ' - 115 = 6. This proves the key is recomputed from the new inputs rather than kept from
        ' the first visit.
        ClickOnMainMenu(Forms.MainMenu.EncryptButton, "Bob", "7")
        Choose(Forms.EncryptionForm.EncryptionBrowseDialogue, "Hi")
        ClickAndAnswer(Forms.EncryptionForm.EncryptButton)
        Assert.Equal(Shifted("Hi", AscW("B") + AscW("7") - 115), File.ReadAllText(TextFile))
    End Sub

    <Fact>
    Public Sub DecryptGivesTheOriginalTextOfTheTypedFileBack()
        ClickOnMainMenu(Forms.MainMenu.DecryptButton, "Bob", "5ecret")
        ' Writes text already shifted by 4, so decryption with the same inputs must restore the
        ' original exactly.
        File.WriteAllText(TextFile, Shifted("Hi" & vbCrLf & "you" & ChrW(255), AscW("B") + AscW("5") - 115))
        Forms.DecryptionForm.FilePathInput.Text = TextFile
        Assert.Equal("Decryption Status", ClickAndAnswer(Forms.DecryptionForm.DecryptButton))
        Assert.Equal("Hi" & vbCrLf & "you" & ChrW(255), File.ReadAllText(TextFile))
        Assert.True(Forms.MainMenu.Visible)
    End Sub
End Class
