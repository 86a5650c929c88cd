''' <summary>
''' A form that takes a user through three web-service calls in order: check a purchase order
''' number, check an item on that order, then post a receipt for a quantity. Controls open in
''' stages: at first only the order box and Select are usable; a good order check locks them and
''' opens item, quantity, Receive and New Order, and New Order reverses this. Each call builds a new
''' service proxy, sets its Url from WebServiceURL when that is non-empty, and sends Username and
''' Password with the request. Closing only hides the form, so its fields and settings remain for
''' the next showing.
''' </summary>
Public Class Receiving

    Public WebServiceURL As String
    Public Username As String
    Public Password As String

    ''' <summary>
    ''' Asc gives the character code of the pressed key, and the key handlers compare it with 13,
    ''' the carriage return sent by Enter.
    ''' </summary>
    Public Function KeyAscii(ByVal UserKeyArgument As System.Windows.Forms.KeyPressEventArgs) As Integer
        Return Asc(UserKeyArgument.KeyChar)
    End Function


    Private Sub buttonClose_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles buttonClose.Click
        Me.Hide()
    End Sub

    Private Sub buttonSelect_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles buttonSelect.Click
        ValidatePurchaseOrder()
    End Sub

    Private Sub textboxPONumber_KeyPress(ByVal sender As Object, ByVal e As System.Windows.Forms.KeyPressEventArgs) Handles textboxPONumber.KeyPress
        ' Pressing Enter in the order box does the same as clicking Select.
        If KeyAscii(e) = 13 Then
            ValidatePurchaseOrder()
        End If
    End Sub

    Private Sub textboxItemNumber_KeyPress(ByVal sender As Object, ByVal e As System.Windows.Forms.KeyPressEventArgs) Handles textboxItemNumber.KeyPress
        ' Pressing Enter in the item box checks the item, and on success focus moves to quantity.
        If KeyAscii(e) = 13 Then
            ValidateItemNumber()
        End If
    End Sub

    ''' <summary>
    ''' Puts the controls back in the first stage so another order can be chosen.
    ''' </summary>
    Private Sub buttonNewOrder_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles buttonNewOrder.Click
        textboxPONumber.Enabled = True
        textboxPONumber.Text = ""
        textboxPONumber.Focus()
        labelVendor.Text = "PO Not Selected"
        buttonSelect.Enabled = True
        textboxItemNumber.Text = ""
        textboxItemNumber.Enabled = False
        textboxQuantity.Text = ""
        textboxQuantity.Enabled = False
        buttonReceive.Enabled = False
        buttonNewOrder.Enabled = False
    End Sub

    Private Sub buttonReceive_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles buttonReceive.Click
        Dim velmeRaService As New com.renlelio.www.VelmeRaService
        Dim receivingPostReceiptRequest As New com.renlelio.www.ReceivingPostReceiptRequest
        Dim receivingPostReceiptResponse As New com.renlelio.www.ReceivingPostReceiptResponse

        ' An empty WebServiceURL leaves the proxy's own default address in place.
        If Me.WebServiceURL.Length > 0 Then
            velmeRaService.Url = Me.WebServiceURL
        End If

        receivingPostReceiptRequest.PurchaseOrder = Me.textboxPONumber.Text
        receivingPostReceiptRequest.ItemNumber = Me.textboxItemNumber.Text
        receivingPostReceiptRequest.Quantity = Me.textboxQuantity.Text
        receivingPostReceiptRequest.Username = Me.Username
        receivingPostReceiptRequest.Password = Me.Password

        Try
            receivingPostReceiptResponse = velmeRaService.ReceivingPostReceipt(receivingPostReceiptRequest)
            ' A reply with Success False is a refusal from the service, shown with its ErrorDesc,
            ' as opposed to a thrown exception, which ends in the catch below.
            If (receivingPostReceiptResponse.Success = False) Then
                Beep()
                MsgBox("Receipt Error" + vbCrLf + receivingPostReceiptResponse.ErrorDesc)
            Else
                MsgBox("Receipt Successful")
            End If
            ' These steps run after either reply, so the order stays locked and further items can
            ' be received against it. They are skipped on an exception, so the entries stay for
            ' another try.
            textboxItemNumber.Focus()
            textboxItemNumber.Text = ""
            textboxQuantity.Text = "1"
        Catch exception As Exception
            MsgBox("Communication Error")
        End Try
    End Sub

    Private Sub ValidatePurchaseOrder()
        Dim velmeRaService As New com.renlelio.www.VelmeRaService
        Dim receivingValidatePORequest As New com.renlelio.www.ReceivingValidatePORequest
        Dim receivingValidatePOResponse As New com.renlelio.www.ReceivingValidatePOResponse

        If Me.WebServiceURL.Length > 0 Then
            velmeRaService.Url = Me.WebServiceURL
        End If

        ' Because the catch handles every exception, the reset of the cursor after the Try block
        ' is always reached.
        Cursor.Current = Cursors.WaitCursor

        receivingValidatePORequest.PurchaseOrder = Me.textboxPONumber.Text
        receivingValidatePORequest.Username = Me.Username
        receivingValidatePORequest.Password = Me.Password

        Try
            receivingValidatePOResponse = velmeRaService.ReceivingValidatePO(receivingValidatePORequest)
            ' On refusal the order box stays open for correction, and the error appears in the
            ' vendor label instead of a message box.
            If (receivingValidatePOResponse.Success = False) Then
                Beep()
                labelVendor.Text = receivingValidatePOResponse.ErrorDesc
            Else
                labelVendor.Text = receivingValidatePOResponse.VendorName
                textboxItemNumber.Enabled = True
                textboxItemNumber.Text = ""
                textboxItemNumber.Focus()
                textboxQuantity.Enabled = True
                textboxQuantity.Text = "1"
                buttonReceive.Enabled = True
                buttonNewOrder.Enabled = True
                ' Locking the order box keeps the later item and receipt requests tied to the
                ' order that was checked.
                textboxPONumber.Enabled = False
                buttonSelect.Enabled = False
            End If

        Catch exception As Exception
            MsgBox("Communication Error")
        End Try

        Cursor.Current = Cursors.Default

    End Sub

    Public Sub ValidateItemNumber()
        Dim velmeRaService As New com.renlelio.www.VelmeRaService
        Dim receivingValidateItemRequest As New com.renlelio.www.ReceivingValidateItemRequest
        Dim receivingValidateItemResponse As New com.renlelio.www.ReceivingValidateItemResponse

        If Me.WebServiceURL.Length > 0 Then
            velmeRaService.Url = Me.WebServiceURL
        End If

        Cursor.Current = Cursors.WaitCursor

        receivingValidateItemRequest.PurchaseOrder = textboxPONumber.Text
        receivingValidateItemRequest.ItemNumber = textboxItemNumber.Text
        receivingValidateItemRequest.Username = Me.Username
        receivingValidateItemRequest.Password = Me.Password

        Try
            receivingValidateItemResponse = velmeRaService.ReceivingValidateItem(receivingValidateItemRequest)
            If (receivingValidateItemResponse.Success = False) Then
                Beep()
                MsgBox(receivingValidateItemResponse.ErrorDesc)
                ' A refused item is cleared and focused for re-entry.
                textboxItemNumber.Focus()
                textboxItemNumber.Text = ""
            Else
                textboxQuantity.Focus()
                textboxQuantity.Text = "1"
                ' The default quantity 1 is selected, so typing a number replaces it.
                textboxQuantity.SelectAll()
            End If

        Catch exception As Exception
            MsgBox("Communication Error")
        End Try

        Cursor.Current = Cursors.Default

    End Sub
End Class
