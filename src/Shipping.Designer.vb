<Global.Microsoft.VisualBasic.CompilerServices.DesignerGenerated()> _
Partial Class Shipping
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
        Dim resources As System.ComponentModel.ComponentResourceManager = New System.ComponentModel.ComponentResourceManager(GetType(Shipping))
        Me.mainMenu1 = New System.Windows.Forms.MainMenu(Me.components)
        Me.buttonNewOrder = New System.Windows.Forms.Button
        Me.Label6 = New System.Windows.Forms.Label
        Me.Label5 = New System.Windows.Forms.Label
        Me.MainMenu2 = New System.Windows.Forms.MainMenu(Me.components)
        Me.buttonShip = New System.Windows.Forms.Button
        Me.textboxQuantity = New System.Windows.Forms.TextBox
        Me.Label4 = New System.Windows.Forms.Label
        Me.textboxItemNumber = New System.Windows.Forms.TextBox
        Me.Label3 = New System.Windows.Forms.Label
        Me.labelCustomer = New System.Windows.Forms.Label
        Me.Label2 = New System.Windows.Forms.Label
        Me.buttonClose = New System.Windows.Forms.Button
        Me.buttonSelect = New System.Windows.Forms.Button
        Me.textboxSONumber = New System.Windows.Forms.TextBox
        Me.Label1 = New System.Windows.Forms.Label
        Me.buttonSaveShipment = New System.Windows.Forms.Button
        Me.labelShipCount = New System.Windows.Forms.Label
        Me.SuspendLayout()
        '
        'buttonNewOrder
        '
        Me.buttonNewOrder.Location = New System.Drawing.Point(165, 208)
        Me.buttonNewOrder.Name = "buttonNewOrder"
        Me.buttonNewOrder.Size = New System.Drawing.Size(72, 20)
        Me.buttonNewOrder.TabIndex = 28
        Me.buttonNewOrder.Text = "&New SO"
        '
        'Label6
        '
        Me.Label6.Location = New System.Drawing.Point(2, 231)
        Me.Label6.Name = "Label6"
        Me.Label6.Size = New System.Drawing.Size(266, 20)
        Me.Label6.TabIndex = 37
        Me.Label6.Text = "________________________________________________"
        '
        'Label5
        '
        Me.Label5.Location = New System.Drawing.Point(5, 76)
        Me.Label5.Name = "Label5"
        Me.Label5.Size = New System.Drawing.Size(263, 20)
        Me.Label5.TabIndex = 38
        Me.Label5.Text = "________________________________________________"
        '
        'buttonShip
        '
        Me.buttonShip.Location = New System.Drawing.Point(152, 149)
        Me.buttonShip.Name = "buttonShip"
        Me.buttonShip.Size = New System.Drawing.Size(72, 20)
        Me.buttonShip.TabIndex = 27
        Me.buttonShip.Text = "S&hip"
        '
        'textboxQuantity
        '
        Me.textboxQuantity.Location = New System.Drawing.Point(18, 148)
        Me.textboxQuantity.Name = "textboxQuantity"
        Me.textboxQuantity.Size = New System.Drawing.Size(100, 20)
        Me.textboxQuantity.TabIndex = 26
        '
        'Label4
        '
        Me.Label4.Location = New System.Drawing.Point(5, 134)
        Me.Label4.Name = "Label4"
        Me.Label4.Size = New System.Drawing.Size(100, 20)
        Me.Label4.TabIndex = 39
        Me.Label4.Text = "Quantity:"
        '
        'textboxItemNumber
        '
        Me.textboxItemNumber.Location = New System.Drawing.Point(18, 110)
        Me.textboxItemNumber.Name = "textboxItemNumber"
        Me.textboxItemNumber.Size = New System.Drawing.Size(153, 20)
        Me.textboxItemNumber.TabIndex = 25
        '
        'Label3
        '
        Me.Label3.Location = New System.Drawing.Point(5, 96)
        Me.Label3.Name = "Label3"
        Me.Label3.Size = New System.Drawing.Size(100, 20)
        Me.Label3.TabIndex = 40
        Me.Label3.Text = "Item #:"
        '
        'labelCustomer
        '
        Me.labelCustomer.Location = New System.Drawing.Point(18, 64)
        Me.labelCustomer.Name = "labelCustomer"
        Me.labelCustomer.Size = New System.Drawing.Size(221, 20)
        Me.labelCustomer.TabIndex = 41
        Me.labelCustomer.Text = "SO Not Selected"
        '
        'Label2
        '
        Me.Label2.Location = New System.Drawing.Point(5, 44)
        Me.Label2.Name = "Label2"
        Me.Label2.Size = New System.Drawing.Size(100, 20)
        Me.Label2.TabIndex = 42
        Me.Label2.Text = "Customer:"
        '
        'buttonClose
        '
        Me.buttonClose.DialogResult = System.Windows.Forms.DialogResult.Cancel
        Me.buttonClose.Location = New System.Drawing.Point(99, 262)
        Me.buttonClose.Name = "buttonClose"
        Me.buttonClose.Size = New System.Drawing.Size(72, 20)
        Me.buttonClose.TabIndex = 24
        Me.buttonClose.Text = "&Close"
        '
        'buttonSelect
        '
        Me.buttonSelect.Location = New System.Drawing.Point(182, 20)
        Me.buttonSelect.Name = "buttonSelect"
        Me.buttonSelect.Size = New System.Drawing.Size(57, 21)
        Me.buttonSelect.TabIndex = 23
        Me.buttonSelect.Text = "Select"
        '
        'textboxSONumber
        '
        Me.textboxSONumber.Location = New System.Drawing.Point(18, 20)
        Me.textboxSONumber.Name = "textboxSONumber"
        Me.textboxSONumber.Size = New System.Drawing.Size(125, 20)
        Me.textboxSONumber.TabIndex = 22
        '
        'Label1
        '
        Me.Label1.Location = New System.Drawing.Point(5, 6)
        Me.Label1.Name = "Label1"
        Me.Label1.Size = New System.Drawing.Size(113, 20)
        Me.Label1.TabIndex = 43
        Me.Label1.Text = "Sales Order #:"
        '
        'buttonSaveShipment
        '
        Me.buttonSaveShipment.Location = New System.Drawing.Point(18, 187)
        Me.buttonSaveShipment.Name = "buttonSaveShipment"
        Me.buttonSaveShipment.Size = New System.Drawing.Size(72, 20)
        Me.buttonSaveShipment.TabIndex = 36
        Me.buttonSaveShipment.Text = "&Save"
        '
        'labelShipCount
        '
        Me.labelShipCount.Location = New System.Drawing.Point(96, 187)
        Me.labelShipCount.Name = "labelShipCount"
        Me.labelShipCount.Size = New System.Drawing.Size(141, 20)
        Me.labelShipCount.TabIndex = 0
        '
        'Shipping
        '
        Me.AutoScaleDimensions = New System.Drawing.SizeF(96.0!, 96.0!)
        Me.AutoScaleMode = System.Windows.Forms.AutoScaleMode.Dpi
        Me.AutoScroll = True
        Me.CancelButton = Me.buttonClose
        Me.ClientSize = New System.Drawing.Size(277, 314)
        Me.Controls.Add(Me.labelShipCount)
        Me.Controls.Add(Me.buttonSaveShipment)
        Me.Controls.Add(Me.buttonNewOrder)
        Me.Controls.Add(Me.Label6)
        Me.Controls.Add(Me.Label5)
        Me.Controls.Add(Me.buttonShip)
        Me.Controls.Add(Me.textboxQuantity)
        Me.Controls.Add(Me.Label4)
        Me.Controls.Add(Me.textboxItemNumber)
        Me.Controls.Add(Me.Label3)
        Me.Controls.Add(Me.labelCustomer)
        Me.Controls.Add(Me.Label2)
        Me.Controls.Add(Me.buttonClose)
        Me.Controls.Add(Me.buttonSelect)
        Me.Controls.Add(Me.textboxSONumber)
        Me.Controls.Add(Me.Label1)
        Me.Icon = CType(resources.GetObject("$this.Icon"), System.Drawing.Icon)
        Me.KeyPreview = True
        Me.Menu = Me.mainMenu1
        Me.Name = "Shipping"
        Me.StartPosition = System.Windows.Forms.FormStartPosition.CenterScreen
        Me.Text = "Shipping"
        Me.ResumeLayout(False)
        Me.PerformLayout()

    End Sub
    Friend WithEvents buttonNewOrder As System.Windows.Forms.Button
    Friend WithEvents Label6 As System.Windows.Forms.Label
    Friend WithEvents Label5 As System.Windows.Forms.Label
    Private WithEvents MainMenu2 As System.Windows.Forms.MainMenu
    Friend WithEvents buttonShip As System.Windows.Forms.Button
    Friend WithEvents textboxQuantity As System.Windows.Forms.TextBox
    Friend WithEvents Label4 As System.Windows.Forms.Label
    Friend WithEvents textboxItemNumber As System.Windows.Forms.TextBox
    Friend WithEvents Label3 As System.Windows.Forms.Label
    Friend WithEvents labelCustomer As System.Windows.Forms.Label
    Friend WithEvents Label2 As System.Windows.Forms.Label
    Friend WithEvents buttonClose As System.Windows.Forms.Button
    Friend WithEvents buttonSelect As System.Windows.Forms.Button
    Friend WithEvents textboxSONumber As System.Windows.Forms.TextBox
    Friend WithEvents Label1 As System.Windows.Forms.Label
    Friend WithEvents buttonSaveShipment As System.Windows.Forms.Button
    Friend WithEvents labelShipCount As System.Windows.Forms.Label
End Class
