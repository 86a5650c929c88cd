<Global.Microsoft.VisualBasic.CompilerServices.DesignerGenerated()> _
Partial Class Main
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
        Dim resources As System.ComponentModel.ComponentResourceManager = New System.ComponentModel.ComponentResourceManager(GetType(Main))
        Me.MenuStrip1 = New System.Windows.Forms.MenuStrip
        Me.FileToolStripMenuItem = New System.Windows.Forms.ToolStripMenuItem
        Me.SettingsToolStripMenuItem = New System.Windows.Forms.ToolStripMenuItem
        Me.ExitToolStripMenuItem = New System.Windows.Forms.ToolStripMenuItem
        Me.buttonShipping = New System.Windows.Forms.Button
        Me.buttonReceiving = New System.Windows.Forms.Button
        Me.buttonCount = New System.Windows.Forms.Button
        Me.buttonTransfer = New System.Windows.Forms.Button
        Me.buttonToProject = New System.Windows.Forms.Button
        Me.MenuStrip1.SuspendLayout()
        Me.SuspendLayout()
        '
        'MenuStrip1
        '
        Me.MenuStrip1.Items.AddRange(New System.Windows.Forms.ToolStripItem() {Me.FileToolStripMenuItem})
        Me.MenuStrip1.Location = New System.Drawing.Point(0, 0)
        Me.MenuStrip1.Name = "MenuStrip1"
        Me.MenuStrip1.Size = New System.Drawing.Size(516, 24)
        Me.MenuStrip1.TabIndex = 0
        Me.MenuStrip1.Text = "MenuStrip1"
        '
        'FileToolStripMenuItem
        '
        Me.FileToolStripMenuItem.DropDownItems.AddRange(New System.Windows.Forms.ToolStripItem() {Me.SettingsToolStripMenuItem, Me.ExitToolStripMenuItem})
        Me.FileToolStripMenuItem.Name = "FileToolStripMenuItem"
        Me.FileToolStripMenuItem.Size = New System.Drawing.Size(37, 20)
        Me.FileToolStripMenuItem.Text = "&File"
        '
        'SettingsToolStripMenuItem
        '
        Me.SettingsToolStripMenuItem.Name = "SettingsToolStripMenuItem"
        Me.SettingsToolStripMenuItem.Size = New System.Drawing.Size(116, 22)
        Me.SettingsToolStripMenuItem.Text = "&Settings"
        '
        'ExitToolStripMenuItem
        '
        Me.ExitToolStripMenuItem.Name = "ExitToolStripMenuItem"
        Me.ExitToolStripMenuItem.Size = New System.Drawing.Size(116, 22)
        Me.ExitToolStripMenuItem.Text = "E&xit"
        '
        'buttonShipping
        '
        Me.buttonShipping.Font = New System.Drawing.Font("Microsoft Sans Serif", 12.0!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.buttonShipping.Location = New System.Drawing.Point(140, 69)
        Me.buttonShipping.Name = "buttonShipping"
        Me.buttonShipping.Size = New System.Drawing.Size(215, 41)
        Me.buttonShipping.TabIndex = 1
        Me.buttonShipping.Text = "&Shipping"
        Me.buttonShipping.UseVisualStyleBackColor = True
        '
        'buttonReceiving
        '
        Me.buttonReceiving.Font = New System.Drawing.Font("Microsoft Sans Serif", 12.0!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.buttonReceiving.Location = New System.Drawing.Point(140, 131)
        Me.buttonReceiving.Name = "buttonReceiving"
        Me.buttonReceiving.Size = New System.Drawing.Size(215, 34)
        Me.buttonReceiving.TabIndex = 2
        Me.buttonReceiving.Text = "&Receiving"
        Me.buttonReceiving.UseVisualStyleBackColor = True
        '
        'buttonCount
        '
        Me.buttonCount.Font = New System.Drawing.Font("Microsoft Sans Serif", 12.0!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.buttonCount.Location = New System.Drawing.Point(140, 182)
        Me.buttonCount.Name = "buttonCount"
        Me.buttonCount.Size = New System.Drawing.Size(215, 38)
        Me.buttonCount.TabIndex = 3
        Me.buttonCount.Text = "&Count"
        Me.buttonCount.UseVisualStyleBackColor = True
        '
        'buttonTransfer
        '
        Me.buttonTransfer.Font = New System.Drawing.Font("Microsoft Sans Serif", 12.0!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.buttonTransfer.Location = New System.Drawing.Point(140, 238)
        Me.buttonTransfer.Name = "buttonTransfer"
        Me.buttonTransfer.Size = New System.Drawing.Size(215, 38)
        Me.buttonTransfer.TabIndex = 4
        Me.buttonTransfer.Text = "&Transfer"
        Me.buttonTransfer.UseVisualStyleBackColor = True
        '
        'buttonToProject
        '
        Me.buttonToProject.Font = New System.Drawing.Font("Microsoft Sans Serif", 12.0!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.buttonToProject.Location = New System.Drawing.Point(140, 294)
        Me.buttonToProject.Name = "buttonToProject"
        Me.buttonToProject.Size = New System.Drawing.Size(215, 37)
        Me.buttonToProject.TabIndex = 5
        Me.buttonToProject.Text = "To &Project"
        Me.buttonToProject.UseVisualStyleBackColor = True
        '
        'Main
        '
        Me.AutoScaleDimensions = New System.Drawing.SizeF(6.0!, 13.0!)
        Me.AutoScaleMode = System.Windows.Forms.AutoScaleMode.Font
        Me.ClientSize = New System.Drawing.Size(516, 472)
        Me.Controls.Add(Me.buttonToProject)
        Me.Controls.Add(Me.buttonTransfer)
        Me.Controls.Add(Me.buttonCount)
        Me.Controls.Add(Me.buttonReceiving)
        Me.Controls.Add(Me.buttonShipping)
        Me.Controls.Add(Me.MenuStrip1)
        Me.Icon = CType(resources.GetObject("$this.Icon"), System.Drawing.Icon)
        Me.MainMenuStrip = Me.MenuStrip1
        Me.Name = "Main"
        Me.StartPosition = System.Windows.Forms.FormStartPosition.CenterScreen
        Me.Text = "VelmeRa For PC"
        Me.MenuStrip1.ResumeLayout(False)
        Me.MenuStrip1.PerformLayout()
        Me.ResumeLayout(False)
        Me.PerformLayout()

    End Sub
    Friend WithEvents MenuStrip1 As System.Windows.Forms.MenuStrip
    Friend WithEvents FileToolStripMenuItem As System.Windows.Forms.ToolStripMenuItem
    Friend WithEvents SettingsToolStripMenuItem As System.Windows.Forms.ToolStripMenuItem
    Friend WithEvents ExitToolStripMenuItem As System.Windows.Forms.ToolStripMenuItem
    Friend WithEvents buttonShipping As System.Windows.Forms.Button
    Friend WithEvents buttonReceiving As System.Windows.Forms.Button
    Friend WithEvents buttonCount As System.Windows.Forms.Button
    Friend WithEvents buttonTransfer As System.Windows.Forms.Button
    Friend WithEvents buttonToProject As System.Windows.Forms.Button

End Class
