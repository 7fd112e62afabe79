<Global.Microsoft.VisualBasic.CompilerServices.DesignerGenerated()> _
Partial Class LicenseInfoDLG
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
        Me.AcceptButton = New System.Windows.Forms.Button()
        Me.DeclineButton = New System.Windows.Forms.Button()
        Me.InfoRichTextBox = New System.Windows.Forms.RichTextBox()
        Me.ButtonEnglishVersion = New System.Windows.Forms.Button()
        Me.ButtonGermanVersion = New System.Windows.Forms.Button()
        Me.SuspendLayout()
        '
        'AcceptButton
        '
        Me.AcceptButton.Location = New System.Drawing.Point(384, 323)
        Me.AcceptButton.Name = "AcceptButton"
        Me.AcceptButton.Size = New System.Drawing.Size(75, 23)
        Me.AcceptButton.TabIndex = 2
        Me.AcceptButton.Text = "Accept"
        Me.AcceptButton.UseVisualStyleBackColor = True
        '
        'DeclineButton
        '
        Me.DeclineButton.Location = New System.Drawing.Point(465, 323)
        Me.DeclineButton.Name = "DeclineButton"
        Me.DeclineButton.Size = New System.Drawing.Size(75, 23)
        Me.DeclineButton.TabIndex = 1
        Me.DeclineButton.Text = "Decline"
        Me.DeclineButton.UseVisualStyleBackColor = True
        '
        'InfoRichTextBox
        '
        Me.InfoRichTextBox.Location = New System.Drawing.Point(13, 50)
        Me.InfoRichTextBox.Name = "InfoRichTextBox"
        Me.InfoRichTextBox.ReadOnly = True
        Me.InfoRichTextBox.Size = New System.Drawing.Size(527, 260)
        Me.InfoRichTextBox.TabIndex = 3
        Me.InfoRichTextBox.Text = ""
        '
        'ButtonEnglishVersion
        '
        Me.ButtonEnglishVersion.Location = New System.Drawing.Point(13, 13)
        Me.ButtonEnglishVersion.Name = "ButtonEnglishVersion"
        Me.ButtonEnglishVersion.Size = New System.Drawing.Size(120, 23)
        Me.ButtonEnglishVersion.TabIndex = 4
        Me.ButtonEnglishVersion.Text = "English Version"
        Me.ButtonEnglishVersion.UseVisualStyleBackColor = True
        '
        'ButtonGermanVersion
        '
        Me.ButtonGermanVersion.Location = New System.Drawing.Point(139, 13)
        Me.ButtonGermanVersion.Name = "ButtonGermanVersion"
        Me.ButtonGermanVersion.Size = New System.Drawing.Size(120, 23)
        Me.ButtonGermanVersion.TabIndex = 5
        Me.ButtonGermanVersion.Text = "German Version"
        Me.ButtonGermanVersion.UseVisualStyleBackColor = True
        '
        'LicenseInfoDLG
        '
        Me.AutoScaleDimensions = New System.Drawing.SizeF(6.0!, 13.0!)
        Me.AutoScaleMode = System.Windows.Forms.AutoScaleMode.Font
        Me.BackColor = System.Drawing.Color.FromArgb(CType(CType(236, Byte), Integer), CType(CType(135, Byte), Integer), CType(CType(0, Byte), Integer))
        Me.ClientSize = New System.Drawing.Size(552, 358)
        Me.Controls.Add(Me.ButtonGermanVersion)
        Me.Controls.Add(Me.ButtonEnglishVersion)
        Me.Controls.Add(Me.InfoRichTextBox)
        Me.Controls.Add(Me.DeclineButton)
        Me.Controls.Add(Me.AcceptButton)
        Me.FormBorderStyle = System.Windows.Forms.FormBorderStyle.FixedDialog
        Me.MaximizeBox = False
        Me.MinimizeBox = False
        Me.Name = "LicenseInfoDLG"
        Me.ShowInTaskbar = False
        Me.StartPosition = System.Windows.Forms.FormStartPosition.CenterScreen
        Me.Text = "Agreement on Terms and Conditions"
        Me.ResumeLayout(False)

    End Sub
    Friend WithEvents AcceptButton As System.Windows.Forms.Button
    Friend WithEvents DeclineButton As System.Windows.Forms.Button
    Friend WithEvents InfoRichTextBox As System.Windows.Forms.RichTextBox
    Friend WithEvents ButtonEnglishVersion As System.Windows.Forms.Button
    Friend WithEvents ButtonGermanVersion As System.Windows.Forms.Button
End Class
