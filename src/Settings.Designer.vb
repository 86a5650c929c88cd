<Global.Microsoft.VisualBasic.CompilerServices.DesignerGenerated()> _
Partial Class Settings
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
        Me.textboxVelmeRaServiceURL = New System.Windows.Forms.TextBox
        Me.Label2 = New System.Windows.Forms.Label
        Me.textboxUsername = New System.Windows.Forms.TextBox
        Me.Label3 = New System.Windows.Forms.Label
        Me.textboxPassword = New System.Windows.Forms.TextBox
        Me.buttonSave = New System.Windows.Forms.Button
        Me.SuspendLayout()
        '
        'Label1
        '
        Me.Label1.Location = New System.Drawing.Point(12, 15)
        Me.Label1.Name = "Label1"
        Me.Label1.Size = New System.Drawing.Size(150, 20)
        Me.Label1.TabIndex = 4
        Me.Label1.Text = "VelmeRa Service URL:"
        '
        'textboxVelmeRaServiceURL
        '
        Me.textboxVelmeRaServiceURL.Location = New System.Drawing.Point(12, 38)
        Me.textboxVelmeRaServiceURL.Name = "textboxVelmeRaServiceURL"
        Me.textboxVelmeRaServiceURL.Size = New System.Drawing.Size(360, 20)
        Me.textboxVelmeRaServiceURL.TabIndex = 0
        '
        'Label2
        '
        Me.Label2.Location = New System.Drawing.Point(12, 70)
        Me.Label2.Name = "Label2"
        Me.Label2.Size = New System.Drawing.Size(150, 20)
        Me.Label2.TabIndex = 5
        Me.Label2.Text = "Username:"
        '
        'textboxUsername
        '
        Me.textboxUsername.Location = New System.Drawing.Point(12, 93)
        Me.textboxUsername.Name = "textboxUsername"
        Me.textboxUsername.Size = New System.Drawing.Size(200, 20)
        Me.textboxUsername.TabIndex = 1
        '
        'Label3
        '
        Me.Label3.Location = New System.Drawing.Point(12, 125)
        Me.Label3.Name = "Label3"
        Me.Label3.Size = New System.Drawing.Size(150, 20)
        Me.Label3.TabIndex = 6
        Me.Label3.Text = "Password:"
        '
        'textboxPassword
        '
        Me.textboxPassword.Location = New System.Drawing.Point(12, 148)
        Me.textboxPassword.Name = "textboxPassword"
        Me.textboxPassword.PasswordChar = Global.Microsoft.VisualBasic.ChrW(42)
        Me.textboxPassword.Size = New System.Drawing.Size(200, 20)
        Me.textboxPassword.TabIndex = 2
        '
        'buttonSave
        '
        Me.buttonSave.Location = New System.Drawing.Point(150, 190)
        Me.buttonSave.Name = "buttonSave"
        Me.buttonSave.Size = New System.Drawing.Size(84, 24)
        Me.buttonSave.TabIndex = 3
        Me.buttonSave.Text = "&Save"
        Me.buttonSave.UseVisualStyleBackColor = True
        '
        'Settings
        '
        Me.AcceptButton = Me.buttonSave
        Me.AutoScaleDimensions = New System.Drawing.SizeF(6.0!, 13.0!)
        Me.AutoScaleMode = System.Windows.Forms.AutoScaleMode.Font
        Me.ClientSize = New System.Drawing.Size(384, 230)
        Me.Controls.Add(Me.buttonSave)
        Me.Controls.Add(Me.textboxPassword)
        Me.Controls.Add(Me.Label3)
        Me.Controls.Add(Me.textboxUsername)
        Me.Controls.Add(Me.Label2)
        Me.Controls.Add(Me.textboxVelmeRaServiceURL)
        Me.Controls.Add(Me.Label1)
        Me.Name = "Settings"
        Me.StartPosition = System.Windows.Forms.FormStartPosition.CenterScreen
        Me.Text = "Settings"
        Me.ResumeLayout(False)
        Me.PerformLayout()

    End Sub
    Friend WithEvents Label1 As System.Windows.Forms.Label
    Friend WithEvents textboxVelmeRaServiceURL As System.Windows.Forms.TextBox
    Friend WithEvents Label2 As System.Windows.Forms.Label
    Friend WithEvents textboxUsername As System.Windows.Forms.TextBox
    Friend WithEvents Label3 As System.Windows.Forms.Label
    Friend WithEvents textboxPassword As System.Windows.Forms.TextBox
    Friend WithEvents buttonSave As System.Windows.Forms.Button
End Class
