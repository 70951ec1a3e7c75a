<Global.Microsoft.VisualBasic.CompilerServices.DesignerGenerated()> _
Partial Class EncryptionForm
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
        Me.Label1 = New System.Windows.Forms.Label
        Me.BrowseButton = New System.Windows.Forms.Button
        Me.FilePathInput = New System.Windows.Forms.TextBox
        Me.EncryptionBrowseDialogue = New System.Windows.Forms.OpenFileDialog
        Me.EncryptButton = New System.Windows.Forms.Button
        Me.ConvertCode = New System.Windows.Forms.TextBox
        Me.SuspendLayout()
        '
        'Label1
        '
        Me.Label1.AutoSize = True
        Me.Label1.Font = New System.Drawing.Font("Harrington", 15.75!)
        Me.Label1.Location = New System.Drawing.Point(14, 32)
        Me.Label1.Name = "Label1"
        Me.Label1.Size = New System.Drawing.Size(98, 25)
        Me.Label1.TabIndex = 0
        Me.Label1.Text = "File Path:"
        '
        'BrowseButton
        '
        Me.BrowseButton.Location = New System.Drawing.Point(355, 35)
        Me.BrowseButton.Name = "BrowseButton"
        Me.BrowseButton.Size = New System.Drawing.Size(88, 21)
        Me.BrowseButton.TabIndex = 1
        Me.BrowseButton.Text = "Browse File"
        Me.BrowseButton.UseVisualStyleBackColor = True
        '
        'FilePathInput
        '
        Me.FilePathInput.Location = New System.Drawing.Point(113, 36)
        Me.FilePathInput.Name = "FilePathInput"
        Me.FilePathInput.Size = New System.Drawing.Size(232, 20)
        Me.FilePathInput.TabIndex = 2
        '
        'EncryptionBrowseDialogue
        '
        Me.EncryptionBrowseDialogue.FileName = "EncryptionBrowseDialogue"
        '
        'EncryptButton
        '
        Me.EncryptButton.Location = New System.Drawing.Point(117, 114)
        Me.EncryptButton.Name = "EncryptButton"
        Me.EncryptButton.Size = New System.Drawing.Size(218, 23)
        Me.EncryptButton.TabIndex = 3
        Me.EncryptButton.Text = "Encrypt"
        Me.EncryptButton.UseVisualStyleBackColor = True
        '
        'ConvertCode
        '
        Me.ConvertCode.Location = New System.Drawing.Point(27, 69)
        Me.ConvertCode.Name = "ConvertCode"
        Me.ConvertCode.Size = New System.Drawing.Size(85, 20)
        Me.ConvertCode.TabIndex = 4
        Me.ConvertCode.Visible = False
        '
        'EncryptionForm
        '
        Me.AutoScaleDimensions = New System.Drawing.SizeF(6.0!, 13.0!)
        Me.AutoScaleMode = System.Windows.Forms.AutoScaleMode.Font
        Me.ClientSize = New System.Drawing.Size(455, 169)
        Me.Controls.Add(Me.ConvertCode)
        Me.Controls.Add(Me.EncryptButton)
        Me.Controls.Add(Me.FilePathInput)
        Me.Controls.Add(Me.BrowseButton)
        Me.Controls.Add(Me.Label1)
        Me.Name = "EncryptionForm"
        Me.Text = "GaldaTor Encryption Utility [Encryption Menu]"
        Me.ResumeLayout(False)
        Me.PerformLayout()

    End Sub
    Friend WithEvents Label1 As System.Windows.Forms.Label
    Friend WithEvents BrowseButton As System.Windows.Forms.Button
    Friend WithEvents FilePathInput As System.Windows.Forms.TextBox
    Friend WithEvents EncryptionBrowseDialogue As System.Windows.Forms.OpenFileDialog
    Friend WithEvents EncryptButton As System.Windows.Forms.Button
    Friend WithEvents ConvertCode As System.Windows.Forms.TextBox
End Class
