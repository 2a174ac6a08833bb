Namespace SearchUtility
<Global.Microsoft.VisualBasic.CompilerServices.DesignerGenerated()> _
Partial Class wizard3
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
        Dim resources As System.ComponentModel.ComponentResourceManager = New System.ComponentModel.ComponentResourceManager(GetType(wizard3))
        Me.monit = New System.Windows.Forms.CheckBox
        Me.autoup = New System.Windows.Forms.CheckBox
        Me.Button1 = New System.Windows.Forms.Button
        Me.Button2 = New System.Windows.Forms.Button
        Me.SuspendLayout()
        '
        'monit
        '
        Me.monit.AccessibleDescription = Nothing
        Me.monit.AccessibleName = Nothing
        resources.ApplyResources(Me.monit, "monit")
        Me.monit.BackColor = System.Drawing.Color.Transparent
        Me.monit.BackgroundImage = Nothing
        Me.monit.Font = Nothing
        Me.monit.ForeColor = System.Drawing.SystemColors.ButtonHighlight
        Me.monit.Name = "monit"
        Me.monit.UseVisualStyleBackColor = False
        '
        'autoup
        '
        Me.autoup.AccessibleDescription = Nothing
        Me.autoup.AccessibleName = Nothing
        resources.ApplyResources(Me.autoup, "autoup")
        Me.autoup.BackColor = System.Drawing.Color.Transparent
        Me.autoup.BackgroundImage = Nothing
        Me.autoup.Font = Nothing
        Me.autoup.ForeColor = System.Drawing.SystemColors.ButtonHighlight
        Me.autoup.Name = "autoup"
        Me.autoup.UseVisualStyleBackColor = False
        '
        'Button1
        '
        Me.Button1.AccessibleDescription = Nothing
        Me.Button1.AccessibleName = Nothing
        resources.ApplyResources(Me.Button1, "Button1")
        Me.Button1.BackgroundImage = Nothing
        Me.Button1.Font = Nothing
        Me.Button1.Name = "Button1"
        Me.Button1.UseVisualStyleBackColor = True
        '
        'Button2
        '
        Me.Button2.AccessibleDescription = Nothing
        Me.Button2.AccessibleName = Nothing
        resources.ApplyResources(Me.Button2, "Button2")
        Me.Button2.BackgroundImage = Nothing
        Me.Button2.Font = Nothing
        Me.Button2.Name = "Button2"
        Me.Button2.UseVisualStyleBackColor = True
        '
        'wizard3
        '
        Me.AccessibleDescription = Nothing
        Me.AccessibleName = Nothing
        resources.ApplyResources(Me, "$this")
        Me.AutoScaleMode = System.Windows.Forms.AutoScaleMode.Font
        Me.Controls.Add(Me.Button2)
        Me.Controls.Add(Me.Button1)
        Me.Controls.Add(Me.autoup)
        Me.Controls.Add(Me.monit)
        Me.Font = Nothing
        Me.Icon = Nothing
        Me.MaximizeBox = False
        Me.Name = "wizard3"
        Me.ShowIcon = False
        Me.ShowInTaskbar = False
        Me.ResumeLayout(False)
        Me.PerformLayout()

    End Sub
    Friend WithEvents monit As System.Windows.Forms.CheckBox
    Friend WithEvents autoup As System.Windows.Forms.CheckBox
    Friend WithEvents Button1 As System.Windows.Forms.Button
    Friend WithEvents Button2 As System.Windows.Forms.Button
End Class
End Namespace
