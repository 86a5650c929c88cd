Imports TelteFen.com.renlelio.www

Public Class ScreenTests

    <Fact>
    Public Sub ShippingPostsTheShippedItems()
        ' The service keeps its changes for the whole run, so each check compares against counts
        ' read before the test acts.
        Dim Widgets = CountOf("W100"), Bolts = CountOf("B200")
        ' MainWindow stores the URL and credentials through Settings before the screen's button is
        ' clicked.
        MainWindow(ServiceUrl, "clerk", "clerk1").buttonShipping.PerformClick()
        Dim Screen = TelteFen.My.MyProject.Forms.Shipping
        Assert.True(Screen.Visible)
        Screen.textboxSONumber.Text = "SO2001"
        ' Select validates the sales order, and the customer name comes back from the service.
        Screen.buttonSelect.PerformClick()
        Assert.Equal("Northwind Traders", Screen.labelCustomer.Text)
        Screen.textboxItemNumber.Text = "W100"
        Screen.textboxQuantity.Text = "2"
        Screen.buttonShip.PerformClick()
        Screen.textboxItemNumber.Text = "B200"
        Screen.textboxQuantity.Text = "3"
        Screen.buttonShip.PerformClick()
        Assert.Equal("2 Items Shipped", Screen.labelShipCount.Text)

        ' Answer clicks OK on the message box. The save posts both scanned lines, so W100 drops by
        ' 2 and B200 by 3, and the screen returns to no order selected.
        Assert.Equal("Shipment Successful", Answer(AddressOf Screen.buttonSaveShipment.PerformClick))
        Assert.Equal(Widgets - 2, CountOf("W100"))
        Assert.Equal(Bolts - 3, CountOf("B200"))
        Assert.Equal("SO Not Selected", Screen.labelCustomer.Text)

        ' A shipment holds 450 lines; the next scan is refused and the lines are kept.
        Screen.textboxSONumber.Text = "SO2001"
        Screen.buttonSelect.PerformClick()
        For Line = 1 To 450
            Screen.textboxItemNumber.Text = "W100"
            Screen.buttonShip.PerformClick()
        Next
        Screen.textboxItemNumber.Text = "W100"
        ' The refused 451st scan leaves the count at 450.
        Assert.Equal("Shipment Full", Answer(AddressOf Screen.buttonShip.PerformClick))
        Assert.Equal("450 Items Shipped", Screen.labelShipCount.Text)
        ' Answer is used here so that any message box New Order shows is closed with OK.
        Answer(AddressOf Screen.buttonNewOrder.PerformClick)
        Assert.Equal(0, Screen.ShipCount)
    End Sub

    <Fact>
    Public Sub ReceivingAddsTheReceivedQuantity()
        Dim Gears = CountOf("G400")
        MainWindow(ServiceUrl, "clerk", "clerk1").buttonReceiving.PerformClick()
        Dim Screen = TelteFen.My.MyProject.Forms.Receiving
        Screen.textboxPONumber.Text = "PO1002"
        Screen.buttonSelect.PerformClick()
        Assert.Equal("Baltic Metals", Screen.labelVendor.Text)
        Screen.textboxItemNumber.Text = "G400"
        Screen.textboxQuantity.Text = "4"

        ' PO1002 has a G400 line, so the receipt of 4 raises G400's count by 4.
        Assert.Equal("Receipt Successful", Answer(AddressOf Screen.buttonReceive.PerformClick))
        Assert.Equal(Gears + 4, CountOf("G400"))
    End Sub

    <Fact>
    Public Sub CountReplacesOrAddsToTheCountLookedUp()
        MainWindow(ServiceUrl, "clerk", "clerk1").buttonCount.PerformClick()
        Dim Screen = TelteFen.My.MyProject.Forms.Inventory
        Screen.textboxItemNumber.Text = "N300"
        ' Enter looks up the item. The count saved below depends on that lookup, as the last part
        ' of this test shows.
        PressEnter(Screen.textboxItemNumber)
        Screen.textboxQuantity.Text = "25"
        ' With Replace checked, the count is set to 25 rather than added to.
        Screen.checkboxReplace.Checked = True
        Assert.Equal("Count Updated", Answer(AddressOf Screen.buttonSave.PerformClick))
        Assert.Equal(25, CountOf("N300"))

        Screen.textboxItemNumber.Text = "N300"
        PressEnter(Screen.textboxItemNumber)
        Screen.textboxQuantity.Text = "four"
        Screen.checkboxReplace.Checked = False
        ' A non-numeric quantity is refused, leaving the count at 25. The next save, with Replace
        ' unchecked, adds 4: 25 + 4 = 29.
        Assert.Equal("Quantity Not Entered", Answer(AddressOf Screen.buttonSave.PerformClick))
        Screen.textboxQuantity.Text = "4"
        Assert.Equal("Count Updated", Answer(AddressOf Screen.buttonSave.PerformClick))
        Assert.Equal(29, CountOf("N300"))

        ' An item typed without Enter has no looked-up count to add to.
        Dim Gears = CountOf("G400")
        Screen.textboxItemNumber.Text = "G400"
        Screen.textboxQuantity.Text = "3"
        Assert.Equal("Item Not Selected", Answer(AddressOf Screen.buttonSave.PerformClick))
        Assert.Equal(Gears, CountOf("G400"))
    End Sub

    <Fact>
    Public Sub TransferMovesTheQuantityBetweenItems()
        Dim Widgets = CountOf("W100"), Nuts = CountOf("N300")
        MainWindow(ServiceUrl, "clerk", "clerk1").buttonTransfer.PerformClick()
        Dim Screen = TelteFen.My.MyProject.Forms.ItemTransfer
        Screen.textboxItemNumber.Text = "W100"
        ' Select and Destination each look up their item before the transfer.
        Screen.buttonSelect.PerformClick()
        Screen.textboxDestinationItem.Text = "N300"
        Screen.buttonDestination.PerformClick()
        Screen.textboxQuantity.Text = "five"
        Assert.Equal("Quantity Not Entered", Answer(AddressOf Screen.buttonTransfer.PerformClick))
        Screen.textboxQuantity.Text = "5"

        ' The same 5 leaves W100 and is added to N300.
        Assert.Equal("Transfer Complete", Answer(AddressOf Screen.buttonTransfer.PerformClick))
        Assert.Equal(Widgets - 5, CountOf("W100"))
        Assert.Equal(Nuts + 5, CountOf("N300"))
    End Sub

    <Fact>
    Public Sub ToProjectTakesTheQuantityFromTheItem()
        Dim Bolts = CountOf("B200")
        MainWindow(ServiceUrl, "clerk", "clerk1").buttonToProject.PerformClick()
        Dim Screen = TelteFen.My.MyProject.Forms.ItemToProject
        Screen.textboxItemNumber.Text = "B200"
        Screen.buttonSelect.PerformClick()
        Screen.textboxProject.Text = "P20"
        ' The project P20 must be looked up too. The transfer then takes 7 from B200, and no
        ' project count is checked.
        Screen.buttonProject.PerformClick()
        Screen.textboxQuantity.Text = "seven"
        Assert.Equal("Quantity Not Entered", Answer(AddressOf Screen.buttonTransfer.PerformClick))
        Screen.textboxQuantity.Text = "7"

        Assert.Equal("Transfer Complete", Answer(AddressOf Screen.buttonTransfer.PerformClick))
        Assert.Equal(Bolts - 7, CountOf("B200"))
    End Sub

    <Fact>
    Public Sub AccessCheckRefusesAUserAndAMissingServiceIsACommunicationError()
        ' Closing the default instances means any later access creates new ones, so the Visible
        ' checks below show only what this test opened.
        TelteFen.My.MyProject.Forms.Shipping.Close()
        TelteFen.My.MyProject.Forms.Inventory.Close()
        Dim MainForm = MainWindow(ServiceUrl, "counter", "count1")
        ' User counter does not have Shipping among its allowed screens. The service text appears
        ' in a message box, and the screen stays closed.
        Assert.Equal("User counter may not open Shipping", Answer(AddressOf MainForm.buttonShipping.PerformClick))
        Assert.False(TelteFen.My.MyProject.Forms.Shipping.Visible)

        ' FreePort returns a port that nothing listens on once its listener stops, so every call
        ' to that URL fails.
        MainWindow("http://localhost:" & FreePort() & "/velmera.asmx", "clerk", "clerk1")
        Assert.Equal("Communication Error", Answer(AddressOf MainForm.buttonCount.PerformClick))
        Assert.False(TelteFen.My.MyProject.Forms.Inventory.Visible)
    End Sub

    <Fact>
    Public Sub AWrongItemNumberIsRefusedWithTheServiceText()
        MainWindow(ServiceUrl, "clerk", "clerk1").buttonCount.PerformClick()
        Dim Screen = TelteFen.My.MyProject.Forms.Inventory
        Screen.textboxItemNumber.Text = "X999"
        ' The service's ErrorDesc text is shown as it stands, and the item box is then cleared.
        Assert.Equal("Unknown item X999", Answer(Sub() PressEnter(Screen.textboxItemNumber)))
        Assert.Equal("", Screen.textboxItemNumber.Text)
    End Sub

    <Fact>
    Public Sub AsyncCallRaisesItsCompletedEventWithTheAnswer()
        Dim Proxy As New TelteFen.com.renlelio.www.VelmeRaService
        Proxy.Url = ServiceUrl
        Dim Answered As ItemResponse = Nothing
        AddHandler Proxy.GetItemCompleted, Sub(sender, e) Answered = e.Result
        Proxy.GetItemAsync(New ItemRequest With {.Username = "clerk", .Password = "clerk1", .ItemNumber = "G400"})
        Dim Deadline = Date.Now.AddSeconds(10)
        ' DoEvents keeps messages flowing while the test waits, for up to 10 seconds, for the
        ' completed event to set Answered.
        While Answered Is Nothing AndAlso Date.Now < Deadline
            Application.DoEvents()
            Threading.Thread.Sleep(10)
        End While
        Assert.Equal("Gear 40T", Answered.ItemDescription)
    End Sub

End Class
