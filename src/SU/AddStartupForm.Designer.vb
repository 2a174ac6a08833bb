Namespace SU
<Global.Microsoft.VisualBasic.CompilerServices.DesignerGenerated()> _
Partial Class AddStartupForm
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
        Me.namebox = New System.Windows.Forms.TextBox
        Me.Label2 = New System.Windows.Forms.Label
        Me.commandbox = New System.Windows.Forms.TextBox
        Me.thisuser = New System.Windows.Forms.RadioButton
        Me.allusers = New System.Windows.Forms.RadioButton
        Me.Button1 = New System.Windows.Forms.Button
        Me.Button2 = New System.Windows.Forms.Button
        Me.SuspendLayout()
        '
        'Label1
        '
        Me.Label1.AutoSize = True
        Me.Label1.Location = New System.Drawing.Point(12, 15)
        Me.Label1.Name = "Label1"
        Me.Label1.Size = New System.Drawing.Size(38, 13)
        Me.Label1.TabIndex = 0
        Me.Label1.Text = "Name:"
        '
        'namebox
        '
        Me.namebox.Location = New System.Drawing.Point(100, 12)
        Me.namebox.Name = "namebox"
        Me.namebox.Size = New System.Drawing.Size(272, 20)
        Me.namebox.TabIndex = 1
        '
        'Label2
        '
        Me.Label2.AutoSize = True
        Me.Label2.Location = New System.Drawing.Point(12, 41)
        Me.Label2.Name = "Label2"
        Me.Label2.Size = New System.Drawing.Size(75, 13)
        Me.Label2.TabIndex = 2
        Me.Label2.Text = "Command line:"
        '
        'commandbox
        '
        Me.commandbox.Location = New System.Drawing.Point(100, 38)
        Me.commandbox.Name = "commandbox"
        Me.commandbox.Size = New System.Drawing.Size(272, 20)
        Me.commandbox.TabIndex = 3
        '
        'thisuser
        '
        Me.thisuser.AutoSize = True
        Me.thisuser.Checked = True
        Me.thisuser.Location = New System.Drawing.Point(100, 66)
        Me.thisuser.Name = "thisuser"
        Me.thisuser.Size = New System.Drawing.Size(70, 17)
        Me.thisuser.TabIndex = 4
        Me.thisuser.TabStop = True
        Me.thisuser.Text = "This user"
        Me.thisuser.UseVisualStyleBackColor = True
        '
        'allusers
        '
        Me.allusers.AutoSize = True
        Me.allusers.Location = New System.Drawing.Point(200, 66)
        Me.allusers.Name = "allusers"
        Me.allusers.Size = New System.Drawing.Size(66, 17)
        Me.allusers.TabIndex = 5
        Me.allusers.Text = "All users"
        Me.allusers.UseVisualStyleBackColor = True
        '
        'Button1
        '
        Me.Button1.Location = New System.Drawing.Point(216, 96)
        Me.Button1.Name = "Button1"
        Me.Button1.Size = New System.Drawing.Size(75, 23)
        Me.Button1.TabIndex = 6
        Me.Button1.Text = "Add"
        Me.Button1.UseVisualStyleBackColor = True
        '
        'Button2
        '
        Me.Button2.DialogResult = System.Windows.Forms.DialogResult.Cancel
        Me.Button2.Location = New System.Drawing.Point(297, 96)
        Me.Button2.Name = "Button2"
        Me.Button2.Size = New System.Drawing.Size(75, 23)
        Me.Button2.TabIndex = 7
        Me.Button2.Text = "Cancel"
        Me.Button2.UseVisualStyleBackColor = True
        '
        'AddStartupForm
        '
        Me.AcceptButton = Me.Button1
        Me.AutoScaleDimensions = New System.Drawing.SizeF(6.0!, 13.0!)
        Me.AutoScaleMode = System.Windows.Forms.AutoScaleMode.Font
        Me.CancelButton = Me.Button2
        Me.ClientSize = New System.Drawing.Size(384, 131)
        Me.Controls.Add(Me.Button2)
        Me.Controls.Add(Me.Button1)
        Me.Controls.Add(Me.allusers)
        Me.Controls.Add(Me.thisuser)
        Me.Controls.Add(Me.commandbox)
        Me.Controls.Add(Me.Label2)
        Me.Controls.Add(Me.namebox)
        Me.Controls.Add(Me.Label1)
        Me.FormBorderStyle = System.Windows.Forms.FormBorderStyle.FixedDialog
        Me.MaximizeBox = False
        Me.MinimizeBox = False
        Me.Name = "AddStartupForm"
        Me.ShowInTaskbar = False
        Me.StartPosition = System.Windows.Forms.FormStartPosition.CenterParent
        Me.Text = "Add entry"
        Me.ResumeLayout(False)
        Me.PerformLayout()

    End Sub
    Friend WithEvents Label1 As System.Windows.Forms.Label
    Friend WithEvents namebox As System.Windows.Forms.TextBox
    Friend WithEvents Label2 As System.Windows.Forms.Label
    Friend WithEvents commandbox As System.Windows.Forms.TextBox
    Friend WithEvents thisuser As System.Windows.Forms.RadioButton
    Friend WithEvents allusers As System.Windows.Forms.RadioButton
    Friend WithEvents Button1 As System.Windows.Forms.Button
    Friend WithEvents Button2 As System.Windows.Forms.Button
End Class
End Namespace
