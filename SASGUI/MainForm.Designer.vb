<Global.Microsoft.VisualBasic.CompilerServices.DesignerGenerated()> _
Partial Class MainForm
    Inherits System.Windows.Forms.Form

    'Form overrides dispose to clean up the component list.
    <System.Diagnostics.DebuggerNonUserCode()> _
    Protected Overrides Sub Dispose(ByVal disposing As Boolean)
        If disposing AndAlso components IsNot Nothing Then
            components.Dispose()
        End If
        MyBase.Dispose(disposing)
    End Sub

    'Required by the Windows Form Designer
    Private components As System.ComponentModel.IContainer

    'NOTE: The following procedure is required by the Windows Form Designer
    'It can be modified using the Windows Form Designer.  
    'Do not modify it using the code editor.
    <System.Diagnostics.DebuggerStepThrough()> _
    Private Sub InitializeComponent()
        Me.StatusListBox = New System.Windows.Forms.ListBox()
        Me.ConfigurationButton = New System.Windows.Forms.Button()
        Me.SuspendLayout()
        '
        'StatusListBox
        '
        Me.StatusListBox.FormattingEnabled = True
        Me.StatusListBox.Location = New System.Drawing.Point(12, 41)
        Me.StatusListBox.Name = "StatusListBox"
        Me.StatusListBox.Size = New System.Drawing.Size(460, 212)
        Me.StatusListBox.TabIndex = 1
        '
        'ConfigurationButton
        '
        Me.ConfigurationButton.Location = New System.Drawing.Point(12, 12)
        Me.ConfigurationButton.Name = "ConfigurationButton"
        Me.ConfigurationButton.Size = New System.Drawing.Size(140, 23)
        Me.ConfigurationButton.TabIndex = 0
        Me.ConfigurationButton.Text = "System Configuration"
        Me.ConfigurationButton.UseVisualStyleBackColor = True
        '
        'MainForm
        '
        Me.AutoScaleDimensions = New System.Drawing.SizeF(6.0!, 13.0!)
        Me.AutoScaleMode = System.Windows.Forms.AutoScaleMode.Font
        Me.ClientSize = New System.Drawing.Size(484, 265)
        Me.Controls.Add(Me.ConfigurationButton)
        Me.Controls.Add(Me.StatusListBox)
        Me.Name = "MainForm"
        Me.Text = "SASGUI"
        Me.ResumeLayout(False)

    End Sub
    Friend WithEvents StatusListBox As System.Windows.Forms.ListBox
    Friend WithEvents ConfigurationButton As System.Windows.Forms.Button
End Class
