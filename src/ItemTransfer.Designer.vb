<Global.Microsoft.VisualBasic.CompilerServices.DesignerGenerated()> _
Partial Class ItemTransfer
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
        Me.components = New System.ComponentModel.Container()
        Dim resources As System.ComponentModel.ComponentResourceManager = New System.ComponentModel.ComponentResourceManager(GetType(ItemTransfer))
        Me.mainMenu1 = New System.Windows.Forms.MainMenu(Me.components)
        Me.Label1 = New System.Windows.Forms.Label()
        Me.textboxItemNumber = New System.Windows.Forms.TextBox()
        Me.buttonSelect = New System.Windows.Forms.Button()
        Me.Label5 = New System.Windows.Forms.Label()
        Me.Label2 = New System.Windows.Forms.Label()
        Me.textboxDestinationItem = New System.Windows.Forms.TextBox()
        Me.buttonDestination = New System.Windows.Forms.Button()
        Me.Label3 = New System.Windows.Forms.Label()
        Me.Label4 = New System.Windows.Forms.Label()
        Me.textboxQuantity = New System.Windows.Forms.TextBox()
        Me.buttonTransfer = New System.Windows.Forms.Button()
        Me.buttonClose = New System.Windows.Forms.Button()
        Me.buttonReset = New System.Windows.Forms.Button()
        Me.SuspendLayout()
        '
        'Label1
        '
        Me.Label1.Location = New System.Drawing.Point(3, 18)
        Me.Label1.Name = "Label1"
        Me.Label1.Size = New System.Drawing.Size(100, 20)
        Me.Label1.TabIndex = 25
        Me.Label1.Text = "Source Item #:"
        '
        'textboxItemNumber
        '
        Me.textboxItemNumber.Location = New System.Drawing.Point(15, 41)
        Me.textboxItemNumber.Name = "textboxItemNumber"
        Me.textboxItemNumber.Size = New System.Drawing.Size(150, 20)
        Me.textboxItemNumber.TabIndex = 2
        '
        'buttonSelect
        '
        Me.buttonSelect.Location = New System.Drawing.Point(171, 41)
        Me.buttonSelect.Name = "buttonSelect"
        Me.buttonSelect.Size = New System.Drawing.Size(57, 21)
        Me.buttonSelect.TabIndex = 3
        Me.buttonSelect.Text = "Select"
        '
        'Label5
        '
        Me.Label5.Location = New System.Drawing.Point(0, 65)
        Me.Label5.Name = "Label5"
        Me.Label5.Size = New System.Drawing.Size(249, 20)
        Me.Label5.TabIndex = 24
        Me.Label5.Text = "________________________________________________"
        '
        'Label2
        '
        Me.Label2.Location = New System.Drawing.Point(3, 85)
        Me.Label2.Name = "Label2"
        Me.Label2.Size = New System.Drawing.Size(121, 20)
        Me.Label2.TabIndex = 23
        Me.Label2.Text = "Destination Item #:"
        '
        'textboxDestinationItem
        '
        Me.textboxDestinationItem.Location = New System.Drawing.Point(15, 108)
        Me.textboxDestinationItem.Name = "textboxDestinationItem"
        Me.textboxDestinationItem.Size = New System.Drawing.Size(150, 20)
        Me.textboxDestinationItem.TabIndex = 8
        '
        'buttonDestination
        '
        Me.buttonDestination.Location = New System.Drawing.Point(171, 108)
        Me.buttonDestination.Name = "buttonDestination"
        Me.buttonDestination.Size = New System.Drawing.Size(57, 21)
        Me.buttonDestination.TabIndex = 9
        Me.buttonDestination.Text = "Select"
        '
        'Label3
        '
        Me.Label3.Location = New System.Drawing.Point(3, 132)
        Me.Label3.Name = "Label3"
        Me.Label3.Size = New System.Drawing.Size(246, 20)
        Me.Label3.TabIndex = 22
        Me.Label3.Text = "________________________________________________"
        '
        'Label4
        '
        Me.Label4.Location = New System.Drawing.Point(3, 152)
        Me.Label4.Name = "Label4"
        Me.Label4.Size = New System.Drawing.Size(100, 20)
        Me.Label4.TabIndex = 21
        Me.Label4.Text = "Quantity:"
        '
        'textboxQuantity
        '
        Me.textboxQuantity.Location = New System.Drawing.Point(15, 175)
        Me.textboxQuantity.Name = "textboxQuantity"
        Me.textboxQuantity.Size = New System.Drawing.Size(100, 20)
        Me.textboxQuantity.TabIndex = 17
        '
        'buttonTransfer
        '
        Me.buttonTransfer.Location = New System.Drawing.Point(140, 175)
        Me.buttonTransfer.Name = "buttonTransfer"
        Me.buttonTransfer.Size = New System.Drawing.Size(72, 20)
        Me.buttonTransfer.TabIndex = 18
        Me.buttonTransfer.Text = "&Transfer"
        '
        'buttonClose
        '
        Me.buttonClose.DialogResult = System.Windows.Forms.DialogResult.Cancel
        Me.buttonClose.Location = New System.Drawing.Point(31, 226)
        Me.buttonClose.Name = "buttonClose"
        Me.buttonClose.Size = New System.Drawing.Size(72, 20)
        Me.buttonClose.TabIndex = 19
        Me.buttonClose.Text = "&Close"
        '
        'buttonReset
        '
        Me.buttonReset.Location = New System.Drawing.Point(128, 226)
        Me.buttonReset.Name = "buttonReset"
        Me.buttonReset.Size = New System.Drawing.Size(64, 20)
        Me.buttonReset.TabIndex = 20
        Me.buttonReset.Text = "&Reset"
        '
        'ItemTransfer
        '
        Me.AutoScaleDimensions = New System.Drawing.SizeF(96.0!, 96.0!)
        Me.AutoScaleMode = System.Windows.Forms.AutoScaleMode.Dpi
        Me.AutoScroll = True
        Me.CancelButton = Me.buttonClose
        Me.ClientSize = New System.Drawing.Size(251, 293)
        Me.Controls.Add(Me.buttonReset)
        Me.Controls.Add(Me.buttonClose)
        Me.Controls.Add(Me.buttonTransfer)
        Me.Controls.Add(Me.textboxQuantity)
        Me.Controls.Add(Me.Label4)
        Me.Controls.Add(Me.Label3)
        Me.Controls.Add(Me.buttonDestination)
        Me.Controls.Add(Me.textboxDestinationItem)
        Me.Controls.Add(Me.Label2)
        Me.Controls.Add(Me.Label5)
        Me.Controls.Add(Me.buttonSelect)
        Me.Controls.Add(Me.textboxItemNumber)
        Me.Controls.Add(Me.Label1)
        Me.Icon = CType(resources.GetObject("$this.Icon"), System.Drawing.Icon)
        Me.Menu = Me.mainMenu1
        Me.Name = "ItemTransfer"
        Me.StartPosition = System.Windows.Forms.FormStartPosition.CenterScreen
        Me.Text = "Item Transfer"
        Me.ResumeLayout(False)
        Me.PerformLayout()

    End Sub
    Friend WithEvents Label1 As System.Windows.Forms.Label
    Friend WithEvents textboxItemNumber As System.Windows.Forms.TextBox
    Friend WithEvents buttonSelect As System.Windows.Forms.Button
    Friend WithEvents Label5 As System.Windows.Forms.Label
    Friend WithEvents Label2 As System.Windows.Forms.Label
    Friend WithEvents textboxDestinationItem As System.Windows.Forms.TextBox
    Friend WithEvents buttonDestination As System.Windows.Forms.Button
    Friend WithEvents Label3 As System.Windows.Forms.Label
    Friend WithEvents Label4 As System.Windows.Forms.Label
    Friend WithEvents textboxQuantity As System.Windows.Forms.TextBox
    Friend WithEvents buttonTransfer As System.Windows.Forms.Button
    Friend WithEvents buttonClose As System.Windows.Forms.Button
    Friend WithEvents buttonReset As System.Windows.Forms.Button
End Class
