Namespace SearchUtility
<Global.Microsoft.VisualBasic.CompilerServices.DesignerGenerated()> _
Partial Class wizard2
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
        Dim resources As System.ComponentModel.ComponentResourceManager = New System.ComponentModel.ComponentResourceManager(GetType(wizard2))
        Me.Button1 = New System.Windows.Forms.Button
        Me.Button2 = New System.Windows.Forms.Button
        Me.Button3 = New System.Windows.Forms.Button
        Me.usok = New System.Windows.Forms.PictureBox
        Me.nook = New System.Windows.Forms.PictureBox
        Me.geok = New System.Windows.Forms.PictureBox
        Me.Button4 = New System.Windows.Forms.Button
        Me.Button5 = New System.Windows.Forms.Button
        CType(Me.usok, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.nook, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.geok, System.ComponentModel.ISupportInitialize).BeginInit()
        Me.SuspendLayout()
        '
        'Button1
        '
        Me.Button1.BackgroundImage = CType(resources.GetObject("Button1.BackgroundImage"), System.Drawing.Image)
        Me.Button1.Location = New System.Drawing.Point(23, 96)
        Me.Button1.Name = "Button1"
        Me.Button1.Size = New System.Drawing.Size(65, 43)
        Me.Button1.TabIndex = 0
        Me.Button1.UseVisualStyleBackColor = True
        '
        'Button2
        '
        Me.Button2.BackgroundImage = CType(resources.GetObject("Button2.BackgroundImage"), System.Drawing.Image)
        Me.Button2.Location = New System.Drawing.Point(140, 96)
        Me.Button2.Name = "Button2"
        Me.Button2.Size = New System.Drawing.Size(65, 43)
        Me.Button2.TabIndex = 1
        Me.Button2.UseVisualStyleBackColor = True
        '
        'Button3
        '
        Me.Button3.BackgroundImage = CType(resources.GetObject("Button3.BackgroundImage"), System.Drawing.Image)
        Me.Button3.Location = New System.Drawing.Point(240, 96)
        Me.Button3.Name = "Button3"
        Me.Button3.Size = New System.Drawing.Size(65, 43)
        Me.Button3.TabIndex = 2
        Me.Button3.UseVisualStyleBackColor = True
        '
        'usok
        '
        Me.usok.BackColor = System.Drawing.Color.Transparent
        Me.usok.Image = My.Resources.Resources.yes
        Me.usok.Location = New System.Drawing.Point(43, 145)
        Me.usok.Name = "usok"
        Me.usok.Size = New System.Drawing.Size(21, 21)
        Me.usok.TabIndex = 3
        Me.usok.TabStop = False
        Me.usok.Visible = False
        '
        'nook
        '
        Me.nook.BackColor = System.Drawing.Color.Transparent
        Me.nook.Image = My.Resources.Resources.yes
        Me.nook.Location = New System.Drawing.Point(157, 145)
        Me.nook.Name = "nook"
        Me.nook.Size = New System.Drawing.Size(21, 21)
        Me.nook.TabIndex = 4
        Me.nook.TabStop = False
        Me.nook.Visible = False
        '
        'geok
        '
        Me.geok.BackColor = System.Drawing.Color.Transparent
        Me.geok.Image = My.Resources.Resources.yes
        Me.geok.Location = New System.Drawing.Point(262, 145)
        Me.geok.Name = "geok"
        Me.geok.Size = New System.Drawing.Size(21, 21)
        Me.geok.TabIndex = 5
        Me.geok.TabStop = False
        Me.geok.Visible = False
        '
        'Button4
        '
        Me.Button4.Location = New System.Drawing.Point(253, 182)
        Me.Button4.Name = "Button4"
        Me.Button4.Size = New System.Drawing.Size(75, 23)
        Me.Button4.TabIndex = 6
        Me.Button4.Text = "Next >"
        Me.Button4.UseVisualStyleBackColor = True
        '
        'Button5
        '
        Me.Button5.Location = New System.Drawing.Point(172, 182)
        Me.Button5.Name = "Button5"
        Me.Button5.Size = New System.Drawing.Size(75, 23)
        Me.Button5.TabIndex = 7
        Me.Button5.Text = "Cancel"
        Me.Button5.UseVisualStyleBackColor = True
        '
        'wizard2
        '
        Me.AutoScaleDimensions = New System.Drawing.SizeF(6.0!, 13.0!)
        Me.AutoScaleMode = System.Windows.Forms.AutoScaleMode.Font
        Me.BackgroundImage = CType(resources.GetObject("$this.BackgroundImage"), System.Drawing.Image)
        Me.ClientSize = New System.Drawing.Size(340, 217)
        Me.Controls.Add(Me.Button5)
        Me.Controls.Add(Me.Button4)
        Me.Controls.Add(Me.geok)
        Me.Controls.Add(Me.nook)
        Me.Controls.Add(Me.usok)
        Me.Controls.Add(Me.Button3)
        Me.Controls.Add(Me.Button2)
        Me.Controls.Add(Me.Button1)
        Me.MaximizeBox = False
        Me.Name = "wizard2"
        Me.ShowIcon = False
        Me.ShowInTaskbar = False
        Me.Text = "Choose your language"
        CType(Me.usok, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.nook, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.geok, System.ComponentModel.ISupportInitialize).EndInit()
        Me.ResumeLayout(False)

    End Sub
    Friend WithEvents Button1 As System.Windows.Forms.Button
    Friend WithEvents Button2 As System.Windows.Forms.Button
    Friend WithEvents Button3 As System.Windows.Forms.Button
    Friend WithEvents usok As System.Windows.Forms.PictureBox
    Friend WithEvents nook As System.Windows.Forms.PictureBox
    Friend WithEvents geok As System.Windows.Forms.PictureBox
    Friend WithEvents Button4 As System.Windows.Forms.Button
    Friend WithEvents Button5 As System.Windows.Forms.Button
End Class
End Namespace
