<Global.Microsoft.VisualBasic.CompilerServices.DesignerGenerated()> _
Partial Class DecryptionForm
    Inherits System.Windows.Forms.Form

    'Form overrides dispose to clean up the component list.
    <System.Diagnostics.DebuggerNonUserCode()> _
    Protected Overrides Sub Dispose(ByVal disposing As Boolean)
        Try
            If disposing AndAlso components IsNot Nothing Then
                components.Dispose()
            End If
        Finally
            MyBase.Dispose(disposing)
        End Try
    End Sub

    'Required by the Windows Form Designer
    Private components As System.ComponentModel.IContainer

    'NOTE: The following procedure is required by the Windows Form Designer
    'It can be modified using the Windows Form Designer.  
    'Do not modify it using the code editor.
    <System.Diagnostics.DebuggerStepThrough()> _
    Private Sub InitializeComponent()
        Me.ConvertCode = New System.Windows.Forms.TextBox
        Me.DecryptButton = New System.Windows.Forms.Button
        Me.FilePathInput = New System.Windows.Forms.TextBox
        Me.BrowseButton = New System.Windows.Forms.Button
        Me.DecryptionBrowseDialogue = New System.Windows.Forms.OpenFileDialog
        Me.Label1 = New System.Windows.Forms.Label
        Me.SuspendLayout()
        '
        'ConvertCode
        '
        Me.ConvertCode.Location = New System.Drawing.Point(27, 69)
        Me.ConvertCode.Name = "ConvertCode"
        Me.ConvertCode.Size = New System.Drawing.Size(85, 20)
        Me.ConvertCode.TabIndex = 9
        Me.ConvertCode.Visible = False
        '
        'DecryptButton
        '
        Me.DecryptButton.Location = New System.Drawing.Point(117, 114)
        Me.DecryptButton.Name = "DecryptButton"
        Me.DecryptButton.Size = New System.Drawing.Size(218, 23)
        Me.DecryptButton.TabIndex = 8
        Me.DecryptButton.Text = "Decrypt"
        Me.DecryptButton.UseVisualStyleBackColor = True
        '
        'FilePathInput
        '
        Me.FilePathInput.Location = New System.Drawing.Point(113, 36)
        Me.FilePathInput.Name = "FilePathInput"
        Me.FilePathInput.Size = New System.Drawing.Size(232, 20)
        Me.FilePathInput.TabIndex = 7
        '
        'BrowseButton
        '
        Me.BrowseButton.Location = New System.Drawing.Point(355, 35)
        Me.BrowseButton.Name = "BrowseButton"
        Me.BrowseButton.Size = New System.Drawing.Size(88, 21)
        Me.BrowseButton.TabIndex = 6
        Me.BrowseButton.Text = "Browse File"
        Me.BrowseButton.UseVisualStyleBackColor = True
        '
        'DecryptionBrowseDialogue
        '
        Me.DecryptionBrowseDialogue.FileName = "DecryptionBrowseDialogue"
        '
        'Label1
        '
        Me.Label1.AutoSize = True
        Me.Label1.Font = New System.Drawing.Font("Harrington", 15.75!)
        Me.Label1.Location = New System.Drawing.Point(14, 32)
        Me.Label1.Name = "Label1"
        Me.Label1.Size = New System.Drawing.Size(98, 25)
        Me.Label1.TabIndex = 10
        Me.Label1.Text = "File Path:"
        '
        'DecryptionForm
        '
        Me.AutoScaleDimensions = New System.Drawing.SizeF(6.0!, 13.0!)
        Me.AutoScaleMode = System.Windows.Forms.AutoScaleMode.Font
        Me.ClientSize = New System.Drawing.Size(455, 169)
        Me.Controls.Add(Me.Label1)
        Me.Controls.Add(Me.ConvertCode)
        Me.Controls.Add(Me.DecryptButton)
        Me.Controls.Add(Me.FilePathInput)
        Me.Controls.Add(Me.BrowseButton)
        Me.Name = "DecryptionForm"
        Me.Text = "GaldaTor Encryption Utility [Decryption Menu]"
        Me.ResumeLayout(False)
        Me.PerformLayout()

    End Sub
    Friend WithEvents ConvertCode As System.Windows.Forms.TextBox
    Friend WithEvents DecryptButton As System.Windows.Forms.Button
    Friend WithEvents FilePathInput As System.Windows.Forms.TextBox
    Friend WithEvents BrowseButton As System.Windows.Forms.Button
    Friend WithEvents DecryptionBrowseDialogue As System.Windows.Forms.OpenFileDialog
    Friend WithEvents Label1 As System.Windows.Forms.Label
End Class
