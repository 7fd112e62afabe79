<Global.Microsoft.VisualBasic.CompilerServices.DesignerGenerated()> _
Partial Class ScanDLG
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
    Me.OK_Button = New System.Windows.Forms.Button()
    Me.Cancel_Button = New System.Windows.Forms.Button()
    Me.ListViewModules = New System.Windows.Forms.ListView()
    Me.ColumnHeaderAddress = New System.Windows.Forms.ColumnHeader()
    Me.ColumnHeaderDescription = New System.Windows.Forms.ColumnHeader()
    Me.SuspendLayout()
    '
    'OK_Button
    '
    Me.OK_Button.DialogResult = System.Windows.Forms.DialogResult.OK
    Me.OK_Button.Location = New System.Drawing.Point(146, 227)
    Me.OK_Button.Name = "OK_Button"
    Me.OK_Button.Size = New System.Drawing.Size(75, 23)
    Me.OK_Button.TabIndex = 1
    Me.OK_Button.Text = "OK"
    '
    'Cancel_Button
    '
    Me.Cancel_Button.DialogResult = System.Windows.Forms.DialogResult.Cancel
    Me.Cancel_Button.Location = New System.Drawing.Point(227, 227)
    Me.Cancel_Button.Name = "Cancel_Button"
    Me.Cancel_Button.Size = New System.Drawing.Size(75, 23)
    Me.Cancel_Button.TabIndex = 2
    Me.Cancel_Button.Text = "Cancel"
    '
    'ListViewModules
    '
    Me.ListViewModules.Columns.AddRange(New System.Windows.Forms.ColumnHeader() {Me.ColumnHeaderAddress, Me.ColumnHeaderDescription})
    Me.ListViewModules.FullRowSelect = True
    Me.ListViewModules.HideSelection = False
    Me.ListViewModules.Location = New System.Drawing.Point(12, 12)
    Me.ListViewModules.MultiSelect = False
    Me.ListViewModules.Name = "ListViewModules"
    Me.ListViewModules.Size = New System.Drawing.Size(290, 205)
    Me.ListViewModules.TabIndex = 0
    Me.ListViewModules.View = System.Windows.Forms.View.Details
    '
    'ColumnHeaderAddress
    '
    Me.ColumnHeaderAddress.Text = "Address"
    '
    'ColumnHeaderDescription
    '
    Me.ColumnHeaderDescription.Text = "Description"
    Me.ColumnHeaderDescription.Width = 200
    '
    'ScanDLG
    '
    Me.AcceptButton = Me.OK_Button
    Me.AutoScaleDimensions = New System.Drawing.SizeF(6.0!, 13.0!)
    Me.AutoScaleMode = System.Windows.Forms.AutoScaleMode.Font
    Me.CancelButton = Me.Cancel_Button
    Me.ClientSize = New System.Drawing.Size(314, 262)
    Me.Controls.Add(Me.ListViewModules)
    Me.Controls.Add(Me.Cancel_Button)
    Me.Controls.Add(Me.OK_Button)
    Me.FormBorderStyle = System.Windows.Forms.FormBorderStyle.FixedDialog
    Me.MaximizeBox = False
    Me.MinimizeBox = False
    Me.Name = "ScanDLG"
    Me.ShowInTaskbar = False
    Me.StartPosition = System.Windows.Forms.FormStartPosition.CenterParent
    Me.Text = "Bus Scan"
    Me.ResumeLayout(False)

  End Sub
  Friend WithEvents OK_Button As System.Windows.Forms.Button
  Friend WithEvents Cancel_Button As System.Windows.Forms.Button
  Friend WithEvents ListViewModules As System.Windows.Forms.ListView
  Friend WithEvents ColumnHeaderAddress As System.Windows.Forms.ColumnHeader
  Friend WithEvents ColumnHeaderDescription As System.Windows.Forms.ColumnHeader
End Class
