Imports TelteFen.com.renlelio.www
Public Class Shipping
    Public WebServiceURL As String
    Public Username As String
    Public Password As String
    ''' <summary>
    ''' Slots 1 to 450 hold the collected lines, filled in scan order up to ShipCount; slot 0 is
    ''' never written. The three arrays share an index, so entry n of each describes the same
    ''' scanned line.
    ''' </summary>
    Public ShipLines(451) As String
    Public ShipItems(451) As String
    Public ShipQuantities(451) As String
    Public ShipCount As Integer

    '****Needed to trap the enter key press to carry out desired function
    Public Function KeyAscii(ByVal UserKeyArgument As KeyPressEventArgs) As Integer
        Return Asc(UserKeyArgument.KeyChar)
    End Function

    Private Sub textboxSONumber_KeyPress(ByVal sender As System.Object, ByVal e As System.Windows.Forms.KeyPressEventArgs) Handles textboxSONumber.KeyPress
        If KeyAscii(e) = 13 Then  '****13 is the ASCII value for enter key press
            ValidateSalesOrder()
        End If
    End Sub

    Private Sub textboxItemNumber_KeyPress(ByVal sender As System.Object, ByVal e As System.Windows.Forms.KeyPressEventArgs) Handles textboxItemNumber.KeyPress
        If KeyAscii(e) = 13 Then  '****13 is the ASCII value for enter key press
            ValidateItemNumber()
        End If
    End Sub

    Private Sub buttonSelect_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles buttonSelect.Click
        ValidateSalesOrder()
    End Sub

    Private Sub buttonNewOrder_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles buttonNewOrder.Click
        SetNewOrder()
    End Sub

    ''' <summary>
    ''' Escape also reaches this handler because the designer sets this button as CancelButton. The
    ''' form is only hidden, so the instance and its collected lines are kept.
    ''' </summary>
    Private Sub buttonClose_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles buttonClose.Click
        Dim ClosePermitted As Boolean
        ClosePermitted = True
        If ShipCount > 0 Then
            If MsgBox("Shipment Have Not Been Saved", MsgBoxStyle.OkCancel) = MsgBoxResult.Cancel Then
                ClosePermitted = False
            End If
        End If
        If ClosePermitted = True Then
            Me.Hide()
        End If
    End Sub

    Private Sub buttonShip_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles buttonShip.Click
        RecordShipment()
    End Sub

    Private Sub buttonSaveShipment_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles buttonSaveShipment.Click
        SaveShipment()
    End Sub

    Private Sub ValidateSalesOrder()
        '****Create the proxy object & request & response objects 
        Dim proxy As New VelmeRaService
        Dim req As New ShippingValidateSORequest
        Dim resp As New ShippingValidateSOResponse

        Dim inc As Integer '****Shipping grid list array counter
        '****Set the url of the web service on the server
        If WebServiceURL.Length > 0 Then
            proxy.Url = WebServiceURL
        End If
        Cursor.Current = Cursors.WaitCursor '****Set wait cursor
        req.SalesOrder = textboxSONumber.Text '****Set the sales order number in the request object
        req.Username = Username '****Set the username for authority validation in the request object
        req.Password = Password '****Set the password for authority validation in the request object
        Try
            resp = proxy.ShippingValidateSO(req) '****Call the web service & pass it the request object
            '****Get answer from response object
            If Not resp.Success Then
                Beep()
                labelCustomer.Text = resp.ErrorDesc
            Else
                labelCustomer.Text = resp.CustomerName '****Display customer name
                textboxItemNumber.Enabled = True
                textboxItemNumber.Text = ""
                textboxItemNumber.Focus()
                textboxQuantity.Enabled = True
                textboxQuantity.Text = "1"
                buttonShip.Enabled = True
                buttonSaveShipment.Enabled = False
                buttonNewOrder.Enabled = True
                ' Locking the order box keeps later item and post requests tied to the order that
                ' was just validated.
                textboxSONumber.Enabled = False
                buttonSelect.Enabled = False
                ' Selecting an order discards any lines collected earlier, without the prompt that
                ' New SO shows.
                For inc = 1 To 450
                    ShipLines(inc) = ""
                    ShipItems(inc) = ""
                    ShipQuantities(inc) = ""
                Next
                ShipCount = 0
                labelShipCount.Text = ""
            End If
        Catch ex As Exception
            MsgBox("Communication Error")
        End Try
        ' This sits after the Try block so the wait cursor is reset on success, rejection and
        ' communication error alike.
        Cursor.Current = Cursors.Default '****Reset cursor to default
    End Sub

    Private Sub SetNewOrder()
        Dim inc As Integer
        ' The warning covers only lines that have been collected. An order that is selected with
        ' nothing scanned clears silently.
        Dim ClearPermitted As Boolean '****Whether or not it is permissible to clear the old order entry without warning
        ClearPermitted = True
        If ShipCount > 0 Then
            If MsgBox("Shipment Have Not Been Saved", MsgBoxStyle.OkCancel) = MsgBoxResult.Cancel Then
                ClearPermitted = False
            End If
        End If
        If ClearPermitted = True Then
            textboxSONumber.Enabled = True
            textboxSONumber.Text = ""
            textboxSONumber.Focus()
            labelCustomer.Text = "SO Not Selected"
            buttonSelect.Enabled = True
            textboxItemNumber.Text = ""
            textboxItemNumber.Enabled = False
            textboxQuantity.Text = ""
            textboxQuantity.Enabled = False
            buttonShip.Enabled = False
            buttonSaveShipment.Enabled = False
            buttonNewOrder.Enabled = False
            For inc = 1 To 450
                ShipLines(inc) = ""
                ShipItems(inc) = ""
                ShipQuantities(inc) = ""
            Next
            ShipCount = 0
            labelShipCount.Text = ""
        End If
    End Sub

    ''' <summary>
    ''' This only checks the item against the order and moves the user to the quantity. Nothing is
    ''' added to the shipment until Ship is pressed.
    ''' </summary>
    Private Sub ValidateItemNumber()
        '****Create the proxy object & request & response objects 
        Dim proxy As New VelmeRaService
        Dim req As New ShippingValidateItemRequest
        Dim resp As New ShippingValidateItemResponse

        '****Set the url of the web service on the server
        If WebServiceURL.Length > 0 Then
            proxy.Url = WebServiceURL
        End If
        req.SalesOrder = textboxSONumber.Text '****Set the sales order number in the request object
        req.ItemNumber = textboxItemNumber.Text '****Set the item number in the request object
        req.Username = Username '****Set the username for authority validation in the request object
        req.Password = Password '****Set the password for authority validation in the request object
        Try
            resp = proxy.ShippingValidateItem(req) '****Call the web service & pass it the request object
            '****Get answer from response object
            If Not resp.Success Then
                Beep()
                MsgBox(resp.ErrorDesc)
            Else
                textboxQuantity.Focus()
                textboxQuantity.Text = "1"
                textboxQuantity.SelectAll()
            End If
        Catch ex As Exception
            MsgBox("Communication Error")
        End Try
    End Sub

    ''' <summary>
    ''' The item is validated again here because it may have been typed without pressing Enter. The
    ''' service returns the order line number that the post identifies lines by.
    ''' </summary>
    Private Sub RecordShipment()
        '****Create the proxy object & request & response objects 
        Dim proxy As New VelmeRaService
        Dim req As New ShippingValidateItemRequest
        Dim resp As New ShippingValidateItemResponse

        '****Set the url of the web service on the server
        If WebServiceURL.Length > 0 Then
            proxy.Url = WebServiceURL
        End If
        If ShipCount = 450 Then
            MsgBox("Shipment Full")
            Exit Sub
        End If
        req.SalesOrder = textboxSONumber.Text
        req.ItemNumber = textboxItemNumber.Text
        req.Username = Username '****Set the username for authority validation in the request object
        req.Password = Password '****Set the password for authority validation in the request object
        Try
            resp = proxy.ShippingValidateItem(req)
            If Not resp.Success Then
                MsgBox(resp.ErrorDesc)
            Else
                '****Add item to shipment list
                ShipCount = ShipCount + 1
                ShipLines(ShipCount) = resp.LineNumber
                ShipItems(ShipCount) = textboxItemNumber.Text
                ' The quantity is stored as the raw text of the box. The service does not check it
                ' here.
                ShipQuantities(ShipCount) = textboxQuantity.Text
                If ShipCount = 1 Then
                    labelShipCount.Text = "1 Item Shipped"
                Else
                    labelShipCount.Text = Convert.ToString(ShipCount) & " Items Shipped"
                End If
            End If
            ' This runs on a rejected item too, so Save stays disabled until at least one line has
            ' been recorded.
            If ShipCount > 0 Then
                buttonSaveShipment.Enabled = True
            Else
                buttonSaveShipment.Enabled = False
            End If
            ' The item box is cleared and the quantity reset to 1 whether the item was accepted or
            ' rejected, so the next scan starts fresh.
            textboxItemNumber.Focus()
            textboxItemNumber.Text = ""
            textboxQuantity.Text = "1"
        Catch ex As Exception
            MsgBox("Communication Error")
        End Try
    End Sub

    Private Sub SaveShipment()
        '****Create the proxy object & request & response objects 
        Dim proxy As New VelmeRaService
        Dim req As New ShippingPostShipmentRequest
        Dim resp As New ShippingPostShipmentResponse
        Dim inc As Integer
        Dim masterstring As String
        '****Set the url of the web service on the server
        If WebServiceURL.Length > 0 Then
            proxy.Url = WebServiceURL
        End If
        If ShipCount = 0 Then
            MsgBox("No Items Shipped")
        Else
            req.SalesOrder = textboxSONumber.Text
            req.Username = Username '****Set the username for authority validation in the request object
            req.Password = Password '****Set the password for authority validation in the request object
            masterstring = ""
            For inc = 1 To ShipCount
                If masterstring.Length > 0 Then
                    masterstring = masterstring & "|"
                End If
                masterstring = masterstring & ShipLines(inc) & "," & ShipQuantities(inc)
            Next
            Try
                resp = proxy.ShippingPostShipment(req, masterstring)
                If Not resp.Success Then
                    Beep()
                    MsgBox("Shipment Error" & vbCrLf & resp.ErrorDesc)
                Else
                    MsgBox("Shipment Successful") '****Display postings completed
                End If
                ' The form resets and the collected lines are dropped after a rejected post as
                ' well as after a successful one.
                textboxSONumber.Enabled = True
                textboxSONumber.Text = ""
                textboxSONumber.Focus()
                labelCustomer.Text = "SO Not Selected"
                buttonSelect.Enabled = True
                textboxItemNumber.Text = ""
                textboxItemNumber.Enabled = False
                textboxQuantity.Text = ""
                textboxQuantity.Enabled = False
                buttonShip.Enabled = False
                buttonSaveShipment.Enabled = False
                buttonNewOrder.Enabled = False
                For inc = 1 To 450
                    ShipLines(inc) = ""
                    ShipItems(inc) = ""
                    ShipQuantities(inc) = ""
                Next
                ShipCount = 0
                labelShipCount.Text = ""
            Catch ex As Exception
                ' When the call itself fails, the lines and the order are left in place, so Save
                ' can be pressed again.
                MsgBox("Communication Error")
            End Try
        End If
    End Sub

End Class
