Public Class ItemTransfer

    Public WebServiceURL As String
    Public Username As String
    Public Password As String

    Public Function KeyAscii(ByVal UserKeyArgument As KeyPressEventArgs) As Int32
        Return Asc(UserKeyArgument.KeyChar)
    End Function

    Private Sub textboxItemNumber_KeyPress(ByVal sender As Object, ByVal e As System.Windows.Forms.KeyPressEventArgs) Handles textboxItemNumber.KeyPress
        ' Code 13 is the carriage return sent by the Enter key, so pressing Enter runs the lookup
        ' like the Select button.
        If KeyAscii(e) = 13 Then ValidateSourceItemNumber()
    End Sub

    Private Sub ValidateSourceItemNumber()
        Dim d As New com.renlelio.www.VelmeRaService
        Dim d_req As New com.renlelio.www.ItemRequest
        Dim d_res As New com.renlelio.www.ItemResponse
        Dim ItemDescription As String

        ' An empty URL keeps the proxy's default address. This runs outside the Try, so
        ' WebServiceURL must be set, at least to "", before any lookup or transfer.
        If WebServiceURL.Length > 0 Then d.Url = WebServiceURL

        d_req.ItemNumber = textboxItemNumber.Text
        d_req.Username = Username
        d_req.Password = Password
        Try
            d_res = d.GetItem(d_req)
            If d_res.Success = False Then
                Beep()
                MsgBox(d_res.ErrorDesc)
                textboxItemNumber.Text = ""
                textboxItemNumber.Focus()
            Else
                ItemDescription = d_res.ItemDescription
                ' The destination box is enabled only after the source item checks out, which
                ' keeps the steps in order.
                textboxDestinationItem.Enabled = True
                textboxDestinationItem.Focus()
                textboxDestinationItem.Text = ""
            End If
        Catch ex As Exception
            ' On a communication failure the entries stay as typed, so the user can retry.
            MsgBox("Communication Error")
        End Try
    End Sub

    Private Sub buttonSelect_Click(ByVal sender As Object, ByVal e As System.EventArgs) Handles buttonSelect.Click
        ValidateSourceItemNumber()
    End Sub

    Private Sub textboxDestinationItem_KeyPress(ByVal sender As Object, ByVal e As System.Windows.Forms.KeyPressEventArgs) Handles textboxDestinationItem.KeyPress
        If KeyAscii(e) = 13 Then ValidateDestinationItemNumber()
    End Sub

    ''' <summary>
    ''' Hide keeps this instance alive, so its URL and credentials remain set when it is shown
    ''' again.
    ''' </summary>
    Private Sub buttonClose_Click(ByVal sender As Object, ByVal e As System.EventArgs) Handles buttonClose.Click
        Hide()
    End Sub

    Private Sub buttonDestination_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles buttonDestination.Click
        ValidateDestinationItemNumber()
    End Sub

    Private Sub ValidateDestinationItemNumber()
        Dim d As New com.renlelio.www.VelmeRaService
        Dim d_req As New com.renlelio.www.ItemRequest
        Dim d_res As New com.renlelio.www.ItemResponse
        Dim ItemDescription As String

        If WebServiceURL.Length > 0 Then d.Url = WebServiceURL

        d_req.ItemNumber = textboxDestinationItem.Text
        d_req.Username = Username
        d_req.Password = Password
        Try
            d_res = d.GetItem(d_req)
            If d_res.Success = False Then
                Beep()
                MsgBox(d_res.ErrorDesc)
                textboxDestinationItem.Text = ""
                textboxDestinationItem.Focus()
            Else
                ItemDescription = d_res.ItemDescription
                textboxQuantity.Enabled = True
                textboxQuantity.Focus()
                ' The quantity defaults to 1 and is selected, so typing replaces it.
                textboxQuantity.Text = "1"
                textboxQuantity.SelectAll()
            End If
        Catch ex As Exception
            MsgBox("Communication Error")
        End Try
    End Sub

    Private Sub buttonReset_Click(ByVal sender As Object, ByVal e As System.EventArgs) Handles buttonReset.Click
        textboxItemNumber.Text = ""
        textboxItemNumber.Focus()
        textboxDestinationItem.Text = ""
        textboxQuantity.Text = "1"
        textboxDestinationItem.Enabled = False
        textboxQuantity.Enabled = False
    End Sub

    Private Sub buttonTransfer_Click(ByVal sender As Object, ByVal e As System.EventArgs) Handles buttonTransfer.Click

        Dim d As New com.renlelio.www.VelmeRaService
        Dim d_req As New com.renlelio.www.ItemTransferRequest
        Dim d_res As New com.renlelio.www.ItemTransferResponse

        If WebServiceURL.Length > 0 Then d.Url = WebServiceURL

        If Not IsNumeric(textboxQuantity.Text) Then
            MsgBox("Quantity Not Entered")
            textboxQuantity.Focus()
            Exit Sub
        End If
        d_req.SourceItemNumber = textboxItemNumber.Text
        d_req.DestinationItemNumber = textboxDestinationItem.Text
        ' CDbl runs before the Try; text that is not a number (for example "abc") was stopped
        ' above as "Quantity Not Entered", never reported as "Communication Error".
        d_req.Quantity = CDbl(textboxQuantity.Text)
        d_req.Username = Username
        d_req.Password = Password
        Try
            d_res = d.ItemTransfer(d_req)
            If d_res.Success = False Then
                Beep()
                MsgBox(d_res.ErrorDesc)
            Else
                MsgBox("Transfer Complete")
            End If
            ' The form resets after both success and a service error, but not after a
            ' communication failure.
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
