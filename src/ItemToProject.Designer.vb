<Global.Microsoft.VisualBasic.CompilerServices.DesignerGenerated()> _
Partial Class ItemToProject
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
        Dim resources As System.ComponentModel.ComponentResourceManager = New System.ComponentModel.ComponentResourceManager(GetType(ItemToProject))
        Me.mainMenu1 = New System.Windows.Forms.MainMenu(Me.components)
        Me.Label1 = New System.Windows.Forms.Label
        Me.textboxItemNumber = New System.Windows.Forms.TextBox
        Me.buttonSelect = New System.Windows.Forms.Button
        Me.Label5 = New System.Windows.Forms.Label
        Me.Label2 = New System.Windows.Forms.Label
        Me.textboxProject = New System.Windows.Forms.TextBox
        Me.buttonProject = New System.Windows.Forms.Button
        Me.Label3 = New System.Windows.Forms.Label
        Me.Label4 = New System.Windows.Forms.Label
        Me.textboxQuantity = New System.Windows.Forms.TextBox
        Me.buttonTransfer = New System.Windows.Forms.Button
        Me.buttonClose = New System.Windows.Forms.Button
        Me.buttonReset = New System.Windows.Forms.Button
        Me.SuspendLayout()
        '
        'Label1
        '
        Me.Label1.Location = New System.Drawing.Point(0, 15)
        Me.Label1.Name = "Label1"
        Me.Label1.Size = New System.Drawing.Size(100, 20)
        Me.Label1.TabIndex = 26
        Me.Label1.Text = "Item #:"
        '
        'textboxItemNumber
        '
        Me.textboxItemNumber.Location = New System.Drawing.Point(14, 38)
        Me.textboxItemNumber.Name = "textboxItemNumber"
        Me.textboxItemNumber.Size = New System.Drawing.Size(150, 20)
        Me.textboxItemNumber.TabIndex = 3
        '
        'buttonSelect
        '
        Me.buttonSelect.Location = New System.Drawing.Point(170, 38)
        Me.buttonSelect.Name = "buttonSelect"
        Me.buttonSelect.Size = New System.Drawing.Size(57, 21)
        Me.buttonSelect.TabIndex = 4
        Me.buttonSelect.Text = "Select"
        '
        'Label5
        '
        Me.Label5.Location = New System.Drawing.Point(3, 62)
        Me.Label5.Name = "Label5"
        Me.Label5.Size = New System.Drawing.Size(245, 20)
        Me.Label5.TabIndex = 25
        Me.Label5.Text = "________________________________________________________"
        '
        'Label2
        '
        Me.Label2.Location = New System.Drawing.Point(0, 92)
        Me.Label2.Name = "Label2"
        Me.Label2.Size = New System.Drawing.Size(121, 20)
        Me.Label2.TabIndex = 24
        Me.Label2.Text = "Project #:"
        '
        'textboxProject
        '
        Me.textboxProject.Location = New System.Drawing.Point(14, 115)
        Me.textboxProject.Name = "textboxProject"
        Me.textboxProject.Size = New System.Drawing.Size(150, 20)
        Me.textboxProject.TabIndex = 9
        '
        'buttonProject
        '
        Me.buttonProject.Location = New System.Drawing.Point(170, 115)
        Me.buttonProject.Name = "buttonProject"
        Me.buttonProject.Size = New System.Drawing.Size(57, 21)
        Me.buttonProject.TabIndex = 10
        Me.buttonProject.Text = "Select"
        '
        'Label3
        '
        Me.Label3.Location = New System.Drawing.Point(6, 139)
        Me.Label3.Name = "Label3"
        Me.Label3.Size = New System.Drawing.Size(242, 20)
        Me.Label3.TabIndex = 23
        Me.Label3.Text = "________________________________________________"
        '
        'Label4
        '
        Me.Label4.Location = New System.Drawing.Point(0, 159)
        Me.Label4.Name = "Label4"
        Me.Label4.Size = New System.Drawing.Size(100, 20)
        Me.Label4.TabIndex = 22
        Me.Label4.Text = "Quantity:"
        '
        'textboxQuantity
        '
        Me.textboxQuantity.Location = New System.Drawing.Point(14, 182)
        Me.textboxQuantity.Name = "textboxQuantity"
        Me.textboxQuantity.Size = New System.Drawing.Size(100, 20)
        Me.textboxQuantity.TabIndex = 18
        '
        'buttonTransfer
        '
        Me.buttonTransfer.Location = New System.Drawing.Point(136, 182)
        Me.buttonTransfer.Name = "buttonTransfer"
        Me.buttonTransfer.Size = New System.Drawing.Size(72, 20)
        Me.buttonTransfer.TabIndex = 19
        Me.buttonTransfer.Text = "&Transfer"
        '
        'buttonClose
        '
        Me.buttonClose.DialogResult = System.Windows.Forms.DialogResult.Cancel
        Me.buttonClose.Location = New System.Drawing.Point(42, 230)
        Me.buttonClose.Name = "buttonClose"
        Me.buttonClose.Size = New System.Drawing.Size(72, 20)
        Me.buttonClose.TabIndex = 20
        Me.buttonClose.Text = "&Close"
        '
        'buttonReset
        '
        Me.buttonReset.Location = New System.Drawing.Point(136, 230)
        Me.buttonReset.Name = "buttonReset"
        Me.buttonReset.Size = New System.Drawing.Size(64, 20)
        Me.buttonReset.TabIndex = 21
        Me.buttonReset.Text = "&Reset"
        '
        'ItemToProject
        '
        Me.AutoScaleDimensions = New System.Drawing.SizeF(96.0!, 96.0!)
        Me.AutoScaleMode = System.Windows.Forms.AutoScaleMode.Dpi
        Me.AutoScroll = True
        Me.CancelButton = Me.buttonClose
        Me.ClientSize = New System.Drawing.Size(255, 318)
        Me.Controls.Add(Me.buttonReset)
        Me.Controls.Add(Me.buttonClose)
        Me.Controls.Add(Me.buttonTransfer)
        Me.Controls.Add(Me.textboxQuantity)
        Me.Controls.Add(Me.Label4)
        Me.Controls.Add(Me.Label3)
        Me.Controls.Add(Me.buttonProject)
        Me.Controls.Add(Me.textboxProject)
        Me.Controls.Add(Me.Label2)
        Me.Controls.Add(Me.Label5)
        Me.Controls.Add(Me.buttonSelect)
        Me.Controls.Add(Me.textboxItemNumber)
        Me.Controls.Add(Me.Label1)
        Me.Icon = CType(resources.GetObject("$this.Icon"), System.Drawing.Icon)
        Me.Menu = Me.mainMenu1
        Me.Name = "ItemToProject"
        Me.StartPosition = System.Windows.Forms.FormStartPosition.CenterScreen
        Me.Text = "Item To Project"
        Me.ResumeLayout(False)
        Me.PerformLayout()

    End Sub
    Friend WithEvents Label1 As System.Windows.Forms.Label
    Friend WithEvents textboxItemNumber As System.Windows.Forms.TextBox
    Friend WithEvents buttonSelect As System.Windows.Forms.Button
    Friend WithEvents Label5 As System.Windows.Forms.Label
    Friend WithEvents Label2 As System.Windows.Forms.Label
    Friend WithEvents textboxProject As System.Windows.Forms.TextBox
    Friend WithEvents buttonProject As System.Windows.Forms.Button
    Friend WithEvents Label3 As System.Windows.Forms.Label
    Friend WithEvents Label4 As System.Windows.Forms.Label
    Friend WithEvents textboxQuantity As System.Windows.Forms.TextBox
    Friend WithEvents buttonTransfer As System.Windows.Forms.Button
    Friend WithEvents buttonClose As System.Windows.Forms.Button
    Friend WithEvents buttonReset As System.Windows.Forms.Button
End Class
