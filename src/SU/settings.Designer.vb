Namespace SU
<Global.Microsoft.VisualBasic.CompilerServices.DesignerGenerated()> _
Partial Class settings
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
        Me.Label1 = New System.Windows.Forms.Label
        Me.langbox = New System.Windows.Forms.ComboBox
        Me.monit = New System.Windows.Forms.CheckBox
        Me.autoup = New System.Windows.Forms.CheckBox
        Me.Label2 = New System.Windows.Forms.Label
        Me.enginebox = New System.Windows.Forms.ComboBox
        Me.Label3 = New System.Windows.Forms.Label
        Me.Button1 = New System.Windows.Forms.Button
        Me.Button2 = New System.Windows.Forms.Button
        Me.SuspendLayout()
        '
        'Label1
        '
        Me.Label1.AutoSize = True
        Me.Label1.Location = New System.Drawing.Point(12, 15)
        Me.Label1.Name = "Label1"
        Me.Label1.Size = New System.Drawing.Size(58, 13)
        Me.Label1.TabIndex = 0
        Me.Label1.Text = "Language:"
        '
        'langbox
        '
        Me.langbox.DropDownStyle = System.Windows.Forms.ComboBoxStyle.DropDownList
        Me.langbox.Items.AddRange(New Object() {"en-US", "nb-NO", "de-DE"})
        Me.langbox.Location = New System.Drawing.Point(130, 12)
        Me.langbox.Name = "langbox"
        Me.langbox.Size = New System.Drawing.Size(150, 21)
        Me.langbox.TabIndex = 1
        '
        'monit
        '
        Me.monit.AutoSize = True
        Me.monit.Location = New System.Drawing.Point(15, 45)
        Me.monit.Name = "monit"
        Me.monit.Size = New System.Drawing.Size(200, 17)
        Me.monit.TabIndex = 2
        Me.monit.Text = "Watch the startup entries for changes"
        Me.monit.UseVisualStyleBackColor = True
        '
        'autoup
        '
        Me.autoup.AutoSize = True
        Me.autoup.Location = New System.Drawing.Point(15, 70)
        Me.autoup.Name = "autoup"
        Me.autoup.Size = New System.Drawing.Size(200, 17)
        Me.autoup.TabIndex = 3
        Me.autoup.Text = "Check for a new version at start"
        Me.autoup.UseVisualStyleBackColor = True
        '
        'Label2
        '
        Me.Label2.AutoSize = True
        Me.Label2.Location = New System.Drawing.Point(12, 100)
        Me.Label2.Name = "Label2"
        Me.Label2.Size = New System.Drawing.Size(100, 13)
        Me.Label2.TabIndex = 4
        Me.Label2.Text = "Search online with:"
        '
        'enginebox
        '
        Me.enginebox.DropDownStyle = System.Windows.Forms.ComboBoxStyle.DropDownList
        Me.enginebox.Items.AddRange(New Object() {"processlibrary.com", "programchecker.com"})
        Me.enginebox.Location = New System.Drawing.Point(130, 97)
        Me.enginebox.Name = "enginebox"
        Me.enginebox.Size = New System.Drawing.Size(150, 21)
        Me.enginebox.TabIndex = 5
        '
        'Label3
        '
        Me.Label3.AutoSize = True
        Me.Label3.Location = New System.Drawing.Point(12, 130)
        Me.Label3.Name = "Label3"
        Me.Label3.Size = New System.Drawing.Size(260, 13)
        Me.Label3.TabIndex = 6
        Me.Label3.Text = "Language and watching take effect at the next start."
        '
        'Button1
        '
        Me.Button1.Location = New System.Drawing.Point(124, 160)
        Me.Button1.Name = "Button1"
        Me.Button1.Size = New System.Drawing.Size(75, 23)
        Me.Button1.TabIndex = 7
        Me.Button1.Text = "Save"
        Me.Button1.UseVisualStyleBackColor = True
        '
        'Button2
        '
        Me.Button2.DialogResult = System.Windows.Forms.DialogResult.Cancel
        Me.Button2.Location = New System.Drawing.Point(205, 160)
        Me.Button2.Name = "Button2"
        Me.Button2.Size = New System.Drawing.Size(75, 23)
        Me.Button2.TabIndex = 8
        Me.Button2.Text = "Cancel"
        Me.Button2.UseVisualStyleBackColor = True
        '
        'settings
        '
        Me.AcceptButton = Me.Button1
        Me.AutoScaleDimensions = New System.Drawing.SizeF(6.0!, 13.0!)
        Me.AutoScaleMode = System.Windows.Forms.AutoScaleMode.Font
        Me.CancelButton = Me.Button2
        Me.ClientSize = New System.Drawing.Size(292, 195)
        Me.Controls.Add(Me.Button2)
        Me.Controls.Add(Me.Button1)
        Me.Controls.Add(Me.Label3)
        Me.Controls.Add(Me.enginebox)
        Me.Controls.Add(Me.Label2)
        Me.Controls.Add(Me.autoup)
        Me.Controls.Add(Me.monit)
        Me.Controls.Add(Me.langbox)
        Me.Controls.Add(Me.Label1)
        Me.FormBorderStyle = System.Windows.Forms.FormBorderStyle.FixedDialog
        Me.MaximizeBox = False
        Me.MinimizeBox = False
        Me.Name = "settings"
        Me.ShowInTaskbar = False
        Me.StartPosition = System.Windows.Forms.FormStartPosition.CenterParent
        Me.Text = "Settings"
        Me.ResumeLayout(False)
        Me.PerformLayout()

    End Sub
    Friend WithEvents Label1 As System.Windows.Forms.Label
    Friend WithEvents langbox As System.Windows.Forms.ComboBox
    Friend WithEvents monit As System.Windows.Forms.CheckBox
    Friend WithEvents autoup As System.Windows.Forms.CheckBox
    Friend WithEvents Label2 As System.Windows.Forms.Label
    Friend WithEvents enginebox As System.Windows.Forms.ComboBox
    Friend WithEvents Label3 As System.Windows.Forms.Label
    Friend WithEvents Button1 As System.Windows.Forms.Button
    Friend WithEvents Button2 As System.Windows.Forms.Button
End Class
End Namespace
