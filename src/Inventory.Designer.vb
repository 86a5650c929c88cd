<Global.Microsoft.VisualBasic.CompilerServices.DesignerGenerated()> _
Partial Class Inventory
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
    Private mainMenu1 As System.Windows.Forms.MainMenu

    'NOTE: The following procedure is required by the Windows Form Designer
    'It can be modified using the Windows Form Designer.  
    'Do not modify it using the code editor.
    <System.Diagnostics.DebuggerStepThrough()> _
    Private Sub InitializeComponent()
        Me.components = New System.ComponentModel.Container
        Dim resources As System.ComponentModel.ComponentResourceManager = New System.ComponentModel.ComponentResourceManager(GetType(Inventory))
        Me.mainMenu1 = New System.Windows.Forms.MainMenu(Me.components)
        Me.Label1 = New System.Windows.Forms.Label
        Me.textboxItemNumber = New System.Windows.Forms.TextBox
        Me.Label2 = New System.Windows.Forms.Label
        Me.textboxQuantity = New System.Windows.Forms.TextBox
        Me.checkboxReplace = New System.Windows.Forms.CheckBox
        Me.Label3 = New System.Windows.Forms.Label
        Me.buttonSave = New System.Windows.Forms.Button
        Me.buttonClose = New System.Windows.Forms.Button
        Me.SuspendLayout()
        '
        'Label1
        '
        Me.Label1.Location = New System.Drawing.Point(3, 19)
        Me.Label1.Name = "Label1"
        Me.Label1.Size = New System.Drawing.Size(100, 20)
        Me.Label1.TabIndex = 13
        Me.Label1.Text = "Item #:"
        '
        'textboxItemNumber
        '
        Me.textboxItemNumber.Location = New System.Drawing.Point(14, 42)
        Me.textboxItemNumber.Name = "textboxItemNumber"
        Me.textboxItemNumber.Size = New System.Drawing.Size(150, 20)
        Me.textboxItemNumber.TabIndex = 1
        '
        'Label2
        '
        Me.Label2.Location = New System.Drawing.Point(3, 80)
        Me.Label2.Name = "Label2"
        Me.Label2.Size = New System.Drawing.Size(100, 20)
        Me.Label2.TabIndex = 12
        Me.Label2.Text = "Quantity:"
        '
        'textboxQuantity
        '
        Me.textboxQuantity.Location = New System.Drawing.Point(14, 103)
        Me.textboxQuantity.Name = "textboxQuantity"
        Me.textboxQuantity.Size = New System.Drawing.Size(100, 20)
        Me.textboxQuantity.TabIndex = 3
        '
        'checkboxReplace
        '
        Me.checkboxReplace.Location = New System.Drawing.Point(99, 143)
        Me.checkboxReplace.Name = "checkboxReplace"
        Me.checkboxReplace.Size = New System.Drawing.Size(32, 20)
        Me.checkboxReplace.TabIndex = 4
        '
        'Label3
        '
        Me.Label3.Location = New System.Drawing.Point(3, 143)
        Me.Label3.Name = "Label3"
        Me.Label3.Size = New System.Drawing.Size(90, 20)
        Me.Label3.TabIndex = 11
        Me.Label3.Text = "Replace Count:"
        '
        'buttonSave
        '
        Me.buttonSave.Location = New System.Drawing.Point(42, 188)
        Me.buttonSave.Name = "buttonSave"
        Me.buttonSave.Size = New System.Drawing.Size(72, 20)
        Me.buttonSave.TabIndex = 6
        Me.buttonSave.Text = "&Save"
        '
        'buttonClose
        '
        Me.buttonClose.DialogResult = System.Windows.Forms.DialogResult.Cancel
        Me.buttonClose.Location = New System.Drawing.Point(73, 251)
        Me.buttonClose.Name = "buttonClose"
        Me.buttonClose.Size = New System.Drawing.Size(72, 20)
        Me.buttonClose.TabIndex = 10
        Me.buttonClose.Text = "&Close"
        '
        'Inventory
        '
        Me.AutoScaleDimensions = New System.Drawing.SizeF(96.0!, 96.0!)
        Me.AutoScaleMode = System.Windows.Forms.AutoScaleMode.Dpi
        Me.AutoScroll = True
        Me.CancelButton = Me.buttonClose
        Me.ClientSize = New System.Drawing.Size(232, 342)
        Me.Controls.Add(Me.buttonClose)
        Me.Controls.Add(Me.buttonSave)
        Me.Controls.Add(Me.Label3)
        Me.Controls.Add(Me.checkboxReplace)
        Me.Controls.Add(Me.textboxQuantity)
        Me.Controls.Add(Me.Label2)
        Me.Controls.Add(Me.textboxItemNumber)
        Me.Controls.Add(Me.Label1)
        Me.Icon = CType(resources.GetObject("$this.Icon"), System.Drawing.Icon)
        Me.Menu = Me.mainMenu1
        Me.Name = "Inventory"
        Me.StartPosition = System.Windows.Forms.FormStartPosition.CenterScreen
        Me.Text = "Inventory"
        Me.ResumeLayout(False)
        Me.PerformLayout()

    End Sub
    Friend WithEvents Label1 As System.Windows.Forms.Label
    Friend WithEvents textboxItemNumber As System.Windows.Forms.TextBox
    Friend WithEvents Label2 As System.Windows.Forms.Label
    Friend WithEvents textboxQuantity As System.Windows.Forms.TextBox
    Friend WithEvents checkboxReplace As System.Windows.Forms.CheckBox
    Friend WithEvents Label3 As System.Windows.Forms.Label
    Friend WithEvents buttonSave As System.Windows.Forms.Button
    Friend WithEvents buttonClose As System.Windows.Forms.Button
End Class
