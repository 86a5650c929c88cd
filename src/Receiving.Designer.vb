<Global.Microsoft.VisualBasic.CompilerServices.DesignerGenerated()> _
Partial Class Receiving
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
        Dim resources As System.ComponentModel.ComponentResourceManager = New System.ComponentModel.ComponentResourceManager(GetType(Receiving))
        Me.mainMenu1 = New System.Windows.Forms.MainMenu(Me.components)
        Me.Label1 = New System.Windows.Forms.Label()
        Me.textboxPONumber = New System.Windows.Forms.TextBox()
        Me.buttonSelect = New System.Windows.Forms.Button()
        Me.buttonClose = New System.Windows.Forms.Button()
        Me.Label2 = New System.Windows.Forms.Label()
        Me.labelVendor = New System.Windows.Forms.Label()
        Me.Label3 = New System.Windows.Forms.Label()
        Me.textboxItemNumber = New System.Windows.Forms.TextBox()
        Me.Label4 = New System.Windows.Forms.Label()
        Me.textboxQuantity = New System.Windows.Forms.TextBox()
        Me.buttonReceive = New System.Windows.Forms.Button()
        Me.Label5 = New System.Windows.Forms.Label()
        Me.Label6 = New System.Windows.Forms.Label()
        Me.buttonNewOrder = New System.Windows.Forms.Button()
        Me.SuspendLayout()
        '
        'Label1
        '
        Me.Label1.Location = New System.Drawing.Point(3, 11)
        Me.Label1.Name = "Label1"
        Me.Label1.Size = New System.Drawing.Size(113, 20)
        Me.Label1.TabIndex = 21
        Me.Label1.Text = "Purchase Order #:"
        '
        'textboxPONumber
        '
        Me.textboxPONumber.Location = New System.Drawing.Point(16, 25)
        Me.textboxPONumber.Name = "textboxPONumber"
        Me.textboxPONumber.Size = New System.Drawing.Size(125, 20)
        Me.textboxPONumber.TabIndex = 1
        '
        'buttonSelect
        '
        Me.buttonSelect.Location = New System.Drawing.Point(180, 25)
        Me.buttonSelect.Name = "buttonSelect"
        Me.buttonSelect.Size = New System.Drawing.Size(57, 21)
        Me.buttonSelect.TabIndex = 2
        Me.buttonSelect.Text = "Select"
        '
        'buttonClose
        '
        Me.buttonClose.DialogResult = System.Windows.Forms.DialogResult.Cancel
        Me.buttonClose.Location = New System.Drawing.Point(97, 260)
        Me.buttonClose.Name = "buttonClose"
        Me.buttonClose.Size = New System.Drawing.Size(72, 20)
        Me.buttonClose.TabIndex = 3
        Me.buttonClose.Text = "Close"
        '
        'Label2
        '
        Me.Label2.Location = New System.Drawing.Point(3, 49)
        Me.Label2.Name = "Label2"
        Me.Label2.Size = New System.Drawing.Size(100, 20)
        Me.Label2.TabIndex = 20
        Me.Label2.Text = "Vendor:"
        '
        'labelVendor
        '
        Me.labelVendor.Location = New System.Drawing.Point(16, 69)
        Me.labelVendor.Name = "labelVendor"
        Me.labelVendor.Size = New System.Drawing.Size(221, 20)
        Me.labelVendor.TabIndex = 19
        Me.labelVendor.Text = "PO Not Selected"
        '
        'Label3
        '
        Me.Label3.Location = New System.Drawing.Point(3, 101)
        Me.Label3.Name = "Label3"
        Me.Label3.Size = New System.Drawing.Size(100, 20)
        Me.Label3.TabIndex = 18
        Me.Label3.Text = "Item #:"
        '
        'textboxItemNumber
        '
        Me.textboxItemNumber.Location = New System.Drawing.Point(16, 115)
        Me.textboxItemNumber.Name = "textboxItemNumber"
        Me.textboxItemNumber.Size = New System.Drawing.Size(153, 20)
        Me.textboxItemNumber.TabIndex = 8
        '
        'Label4
        '
        Me.Label4.Location = New System.Drawing.Point(3, 139)
        Me.Label4.Name = "Label4"
        Me.Label4.Size = New System.Drawing.Size(100, 20)
        Me.Label4.TabIndex = 17
        Me.Label4.Text = "Quantity:"
        '
        'textboxQuantity
        '
        Me.textboxQuantity.Location = New System.Drawing.Point(16, 153)
        Me.textboxQuantity.Name = "textboxQuantity"
        Me.textboxQuantity.Size = New System.Drawing.Size(100, 20)
        Me.textboxQuantity.TabIndex = 10
        '
        'buttonReceive
        '
        Me.buttonReceive.Location = New System.Drawing.Point(16, 191)
        Me.buttonReceive.Name = "buttonReceive"
        Me.buttonReceive.Size = New System.Drawing.Size(72, 20)
        Me.buttonReceive.TabIndex = 11
        Me.buttonReceive.Text = "&Receive"
        '
        'Label5
        '
        Me.Label5.Location = New System.Drawing.Point(3, 81)
        Me.Label5.Name = "Label5"
        Me.Label5.Size = New System.Drawing.Size(266, 20)
        Me.Label5.TabIndex = 16
        Me.Label5.Text = "________________________________________________"
        '
        'Label6
        '
        Me.Label6.Location = New System.Drawing.Point(0, 225)
        Me.Label6.Name = "Label6"
        Me.Label6.Size = New System.Drawing.Size(269, 20)
        Me.Label6.TabIndex = 15
        Me.Label6.Text = "________________________________________________"
        '
        'buttonNewOrder
        '
        Me.buttonNewOrder.Location = New System.Drawing.Point(165, 191)
        Me.buttonNewOrder.Name = "buttonNewOrder"
        Me.buttonNewOrder.Size = New System.Drawing.Size(72, 20)
        Me.buttonNewOrder.TabIndex = 14
        Me.buttonNewOrder.Text = "&New PO"
        '
        'Receiving
        '
        Me.AutoScaleDimensions = New System.Drawing.SizeF(96.0!, 96.0!)
        Me.AutoScaleMode = System.Windows.Forms.AutoScaleMode.Dpi
        Me.AutoScroll = True
        Me.CancelButton = Me.buttonClose
        Me.ClientSize = New System.Drawing.Size(271, 314)
        Me.Controls.Add(Me.buttonNewOrder)
        Me.Controls.Add(Me.Label6)
        Me.Controls.Add(Me.Label5)
        Me.Controls.Add(Me.buttonReceive)
        Me.Controls.Add(Me.textboxQuantity)
        Me.Controls.Add(Me.Label4)
        Me.Controls.Add(Me.textboxItemNumber)
        Me.Controls.Add(Me.Label3)
        Me.Controls.Add(Me.labelVendor)
        Me.Controls.Add(Me.Label2)
        Me.Controls.Add(Me.buttonClose)
        Me.Controls.Add(Me.buttonSelect)
        Me.Controls.Add(Me.textboxPONumber)
        Me.Controls.Add(Me.Label1)
        Me.Icon = CType(resources.GetObject("$this.Icon"), System.Drawing.Icon)
        Me.Menu = Me.mainMenu1
        Me.Name = "Receiving"
        Me.StartPosition = System.Windows.Forms.FormStartPosition.CenterScreen
        Me.Text = "Receiving"
        Me.ResumeLayout(False)
        Me.PerformLayout()

    End Sub
    Friend WithEvents Label1 As System.Windows.Forms.Label
    Friend WithEvents textboxPONumber As System.Windows.Forms.TextBox
    Friend WithEvents buttonSelect As System.Windows.Forms.Button
    Friend WithEvents buttonClose As System.Windows.Forms.Button
    Friend WithEvents Label2 As System.Windows.Forms.Label
    Friend WithEvents labelVendor As System.Windows.Forms.Label
    Friend WithEvents Label3 As System.Windows.Forms.Label
    Friend WithEvents textboxItemNumber As System.Windows.Forms.TextBox
    Friend WithEvents Label4 As System.Windows.Forms.Label
    Friend WithEvents textboxQuantity As System.Windows.Forms.TextBox
    Friend WithEvents buttonReceive As System.Windows.Forms.Button
    Friend WithEvents Label5 As System.Windows.Forms.Label
    Friend WithEvents Label6 As System.Windows.Forms.Label
    Friend WithEvents buttonNewOrder As System.Windows.Forms.Button
End Class
