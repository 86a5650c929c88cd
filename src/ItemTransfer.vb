''' <summary>
''' A form that moves a quantity from one item to another through a web service, in gated steps. The
''' source item number is checked first, and only a successful check enables the destination box;
''' only a valid destination enables the quantity box, prefilled with 1. Enter in either box or its
''' matching button runs the same check. The three public fields hold the service address and
''' credentials that every request copies, so they must be set before any check runs; WebServiceURL
''' must not be Nothing, since its Length is read. When the transfer call returns, whether or not it
''' succeeded, the form goes back to its starting state.
''' </summary>
Public Class ItemTransfer

    Public WebServiceURL As String
    Public Username As String
    Public Password As String

    ''' <summary>
    ''' Returns the character code of the pressed key; 13 is carriage return, which the handlers use
    ''' to detect Enter.
    ''' </summary>
    Public Function KeyAscii(ByVal UserKeyArgument As KeyPressEventArgs) As Int32
        Return Asc(UserKeyArgument.KeyChar)
    End Function

    Private Sub textboxItemNumber_KeyPress(ByVal sender As Object, ByVal e As System.Windows.Forms.KeyPressEventArgs) Handles textboxItemNumber.KeyPress
        If KeyAscii(e) = 13 Then ValidateSourceItemNumber()
    End Sub

    Private Sub ValidateSourceItemNumber()
        Dim velmeRaService As New com.renlelio.www.VelmeRaService
        Dim itemRequest As New com.renlelio.www.ItemRequest
        Dim itemResponse As New com.renlelio.www.ItemResponse

        ' An empty URL leaves the proxy's own default address in place.
        If WebServiceURL.Length > 0 Then velmeRaService.Url = WebServiceURL

        itemRequest.ItemNumber = textboxItemNumber.Text
        itemRequest.Username = Username
        itemRequest.Password = Password
        Try
            itemResponse = velmeRaService.GetItem(itemRequest)
            ' On a rejected item the box is cleared and refocused so the user retypes it; the
            ' later boxes are left as they were.
            If itemResponse.Success = False Then
                Beep()
                MsgBox(itemResponse.ErrorDesc)
                textboxItemNumber.Text = ""
                textboxItemNumber.Focus()
            Else
                textboxDestinationItem.Enabled = True
                textboxDestinationItem.Focus()
                ' Any earlier destination is cleared, so a newly checked source needs a new
                ' destination entry.
                textboxDestinationItem.Text = ""
            End If
        Catch ex As Exception
            ' When the call throws, no box is changed, so the user can simply retry.
            MsgBox("Communication Error")
        End Try
    End Sub

    Private Sub buttonSelect_Click(ByVal sender As Object, ByVal e As System.EventArgs) Handles buttonSelect.Click
        ValidateSourceItemNumber()
    End Sub

    Private Sub textboxDestinationItem_KeyPress(ByVal sender As Object, ByVal e As System.Windows.Forms.KeyPressEventArgs) Handles textboxDestinationItem.KeyPress
        If KeyAscii(e) = 13 Then ValidateDestinationItemNumber()
    End Sub

    Private Sub buttonClose_Click(ByVal sender As Object, ByVal e As System.EventArgs) Handles buttonClose.Click
        Hide()
    End Sub

    Private Sub buttonDestination_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles buttonDestination.Click
        ValidateDestinationItemNumber()
    End Sub

    Private Sub ValidateDestinationItemNumber()
        Dim velmeRaService As New com.renlelio.www.VelmeRaService
        Dim itemRequest As New com.renlelio.www.ItemRequest
        Dim itemResponse As New com.renlelio.www.ItemResponse

        If WebServiceURL.Length > 0 Then velmeRaService.Url = WebServiceURL

        itemRequest.ItemNumber = textboxDestinationItem.Text
        itemRequest.Username = Username
        itemRequest.Password = Password
        Try
            itemResponse = velmeRaService.GetItem(itemRequest)
            If itemResponse.Success = False Then
                Beep()
                MsgBox(itemResponse.ErrorDesc)
                textboxDestinationItem.Text = ""
                textboxDestinationItem.Focus()
            Else
                textboxQuantity.Enabled = True
                textboxQuantity.Focus()
                ' The quantity defaults to 1 and is selected so that typing replaces it.
                textboxQuantity.Text = "1"
                textboxQuantity.SelectAll()
            End If
        Catch ex As Exception
            MsgBox("Communication Error")
        End Try
    End Sub

    ''' <summary>
    ''' Puts the form into the same state a finished transfer leaves: both later boxes disabled,
    ''' quantity back to 1.
    ''' </summary>
    Private Sub buttonReset_Click(ByVal sender As Object, ByVal e As System.EventArgs) Handles buttonReset.Click
        textboxItemNumber.Text = ""
        textboxItemNumber.Focus()
        textboxDestinationItem.Text = ""
        textboxQuantity.Text = "1"
        textboxDestinationItem.Enabled = False
        textboxQuantity.Enabled = False
    End Sub

    Private Sub buttonTransfer_Click(ByVal sender As Object, ByVal e As System.EventArgs) Handles buttonTransfer.Click

        Dim velmeRaService As New com.renlelio.www.VelmeRaService
        Dim transferRequest As New com.renlelio.www.ItemTransferRequest
        Dim transferResponse As New com.renlelio.www.ItemTransferResponse

        If WebServiceURL.Length > 0 Then velmeRaService.Url = WebServiceURL

        ' This is checked before any request field is filled.
        If Not IsNumeric(textboxQuantity.Text) Then
            MsgBox("Quantity Not Entered")
            textboxQuantity.Focus()
            Exit Sub
        End If
        ' The item numbers are not checked again here; whatever text the boxes hold is sent.
        transferRequest.SourceItemNumber = textboxItemNumber.Text
        transferRequest.DestinationItemNumber = textboxDestinationItem.Text
        ' CDbl runs before the Try; text that is not a number (for example "abc") was stopped
        ' above as "Quantity Not Entered", never reported as "Communication Error".
        transferRequest.Quantity = CDbl(textboxQuantity.Text)
        transferRequest.Username = Username
        transferRequest.Password = Password
        Try
            transferResponse = velmeRaService.ItemTransfer(transferRequest)
            If transferResponse.Success = False Then
                Beep()
                MsgBox(transferResponse.ErrorDesc)
            Else
                MsgBox("Transfer Complete")
            End If
            ' This reset runs after both success and a rejected transfer, but not when the call
            ' throws, so the entered values survive for a retry.
            textboxItemNumber.Text = ""
            textboxItemNumber.Focus()
            textboxDestinationItem.Text = ""
            textboxQuantity.Text = "1"
            textboxDestinationItem.Enabled = False
            textboxQuantity.Enabled = False
        Catch ex As Exception
            MsgBox("Communication Error")
        End Try

    End Sub

End Class
