Public Class Inventory

    Public WebServiceURL As String
    Public Username As String
    Public Password As String
    Public CurrentCount As Double
    Public CurrentItem As String

    Function KeyAscii(ByVal UserKeyArgument As KeyPressEventArgs) As Integer

        'Gets the numeric ASCII value of the key pressed (To be a VB 6 style functions KeyAscii function)

        KeyAscii = Asc(UserKeyArgument.KeyChar)
    End Function

    Private Sub textboxItemNumber_KeyPress(ByVal sender As Object, ByVal e As System.Windows.Forms.KeyPressEventArgs) Handles textboxItemNumber.KeyPress
        'Pressed ENTER?
        If KeyAscii(e) = System.Windows.Forms.Keys.Enter Then
            ValidateItemNumber()
        End If
    End Sub


    Private Sub ValidateItemNumber()

        'Call the web service to check that the item number actually exists

        Dim oWebService As New com.renlelio.www.VelmeRaService
        Dim myItemRequest As New com.renlelio.www.ItemRequest
        Dim myItemResponse As New com.renlelio.www.ItemResponse

        'Set the URL if we can find one
        If WebServiceURL.Length > 0 Then
            ' An empty URL keeps the service's default address.
            oWebService.Url = WebServiceURL
        End If

        'Set the item
        myItemRequest.ItemNumber = textboxItemNumber.Text
        myItemRequest.Username = Username
        myItemRequest.Password = Password

        'call the web-service

        Try
            myItemResponse = oWebService.GetItem(myItemRequest)

            If myItemResponse.Success = False Then
                Beep()
                MsgBox(myItemResponse.ErrorDesc)
                textboxItemNumber.Text = ""
                textboxItemNumber.Focus()
            Else
                ' CurrentCount is set only here, by a successful lookup of CurrentItem, and is the
                ' base for an additive save of that item.
                CurrentCount = myItemResponse.CurrentCount
                CurrentItem = textboxItemNumber.Text
                textboxQuantity.Focus()
                ' Quantity defaults to 1 and is selected, so typing a number replaces it.
                textboxQuantity.Text = "1"
                textboxQuantity.SelectAll()
            End If

        Catch ex As Exception
            MsgBox("Communication Error")

        End Try

    End Sub

    Private Sub buttonSave_Click(ByVal sender As Object, ByVal e As System.EventArgs) Handles buttonSave.Click

        'Call the web service to save the actual count value

        Dim oWebService As New com.renlelio.www.VelmeRaService
        Dim myRequest As New com.renlelio.www.UpdateCountRequest
        Dim myResponse As New com.renlelio.www.UpdateCountResponse

        'Set the URL if we can find one
        If WebServiceURL.Length > 0 Then
            oWebService.Url = WebServiceURL
        End If

        'Check we have something to save
        If Not IsNumeric(textboxQuantity.Text) Then
            MsgBox("Quantity Not Entered")
            textboxQuantity.Focus()
            Exit Sub
        End If

        'Set up the request
        myRequest.ItemNumber = textboxItemNumber.Text
        If checkboxReplace.Checked = True Then
            myRequest.NewCount = Convert.ToDouble(textboxQuantity.Text)
        Else
            ' Without Replace Count, the entered quantity is added to the count from the last
            ' successful lookup, e.g. current 12 plus entered 3 saves 15. An item that was not
            ' looked up since the last save has no count to add to.
            If textboxItemNumber.Text <> CurrentItem Then
                MsgBox("Item Not Selected")
                textboxItemNumber.Focus()
                Exit Sub
            End If
            myRequest.NewCount = Me.CurrentCount + Convert.ToDouble(textboxQuantity.Text)
        End If

        myRequest.Username = Username
        myRequest.Password = Password

        Try
            myResponse = oWebService.UpdateCount(myRequest)
            If myResponse.Success = False Then
                Beep()
                MsgBox(myResponse.ErrorDesc)
            Else
                MsgBox("Count Updated")
            End If

            ' These run after any service reply, success or not; a communication error skips them,
            ' so the entries stay in place.
            textboxItemNumber.Text = ""
            textboxItemNumber.Focus()
            textboxQuantity.Text = "1"
            CurrentItem = ""

        Catch ex As Exception
            MsgBox("Communication Error")

        End Try

    End Sub

    Private Sub buttonClose_Click(ByVal sender As Object, ByVal e As System.EventArgs) Handles buttonClose.Click
        ' Hidden rather than closed, so the form and its public settings stay available to be
        ' shown again.
        Me.Hide()
    End Sub
End Class
