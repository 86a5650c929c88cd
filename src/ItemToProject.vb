' Runs a three-step form that checks an item number and then a project number against a web
' service, then sends a transfer of a quantity of that item to that project. Each step makes a new
' service proxy and a new request, and fills the request with the text box value and the shared
' Username and Password. Success on the item check enables the project box, and success on the
' project check enables the quantity box. The transfer call and the reset button both return the
' form to its starting state. Enter in a box and the matching button start the same validation.
Imports TelteFen.com.renlelio.www

Public Class ItemToProject

    ''' <summary>
    ''' The caller sets these three fields before the form is used, and every request path reads
    ''' them; a non-empty URL sends each new proxy to that address.
    ''' </summary>
    Public WebServiceURL As String
    Public Username As String
    Public Password As String

    ''' <summary>
    ''' Asc gives the character code of the pressed key, so Enter gives 13, the value both KeyPress
    ''' handlers test for.
    ''' </summary>
    Function KeyAscii(ByVal UserKeyArgument As System.Windows.Forms.KeyPressEventArgs) As Integer
        Return Asc(UserKeyArgument.KeyChar)
    End Function

    Private Sub textboxItemNumber_KeyPress(ByVal sender As Object, ByVal e As System.Windows.Forms.KeyPressEventArgs) Handles textboxItemNumber.KeyPress
        If KeyAscii(e) = 13 Then ValidateItemNumber()
    End Sub

    Private Sub ValidateItemNumber()

        'Connect to Web Service

        Dim velmeRaService As New com.renlelio.www.VelmeRaService
        Dim itemRequest As New com.renlelio.www.ItemRequest
        Dim itemResponse As New com.renlelio.www.ItemResponse

        'Set the URL of the web service if one is stored
        ' WebServiceURL must not be Nothing, because reading Length on it throws outside the Try.
        ' An empty string keeps the proxy's default Url.
        If WebServiceURL.Length > 0 Then
            velmeRaService.Url = WebServiceURL
        End If


        'Set Request Properties 
        itemRequest.ItemNumber = textboxItemNumber.Text
        itemRequest.Username = Username
        itemRequest.Password = Password

        ' Only the service call and the screen updates are inside the Try, so a failed call shows
        ' the generic message and leaves every box and its enabled state unchanged.
        Try
            'Make Request
            itemResponse = velmeRaService.GetItem(itemRequest)

            'Examine Response and change focus
            If Not itemResponse.Success Then
                Beep()
                MsgBox(itemResponse.ErrorDesc)
                ' A rejected item number is cleared and focus goes back to the box so the user can
                ' type it again.
                textboxItemNumber.Text = ""
                textboxItemNumber.Focus()
            Else
                ' Success unlocks the next step and clears any project number left from an earlier
                ' pass.
                textboxProject.Enabled = True
                textboxProject.Focus()
                textboxProject.Text = ""
            End If

        Catch ex As System.Exception
            MsgBox("Communication Error")
        End Try

    End Sub

    Private Sub textboxProject_KeyPress(ByVal sender As Object, ByVal e As System.Windows.Forms.KeyPressEventArgs) Handles textboxProject.KeyPress
        If KeyAscii(e) = 13 Then ValidateProject()
    End Sub

    Private Sub ValidateProject()

        'Connect to Web Service

        Dim velmeRaService As New com.renlelio.www.VelmeRaService
        Dim projectRequest As New com.renlelio.www.ProjectRequest
        Dim projectResponse As New com.renlelio.www.ProjectResponse

        'Set the URL of the web service if one is stored
        If WebServiceURL.Length > 0 Then
            velmeRaService.Url = WebServiceURL
        End If

        'Set Request Properties 
        projectRequest.ProjectNumber = textboxProject.Text
        projectRequest.Username = Username
        projectRequest.Password = Password

        Try
            'Make Request
            projectResponse = velmeRaService.GetProject(projectRequest)

            'Examine Response and change focus
            If Not projectResponse.Success Then
                Beep()
                MsgBox(projectResponse.ErrorDesc)
                textboxProject.Text = ""
                textboxProject.Focus()
            Else
                textboxQuantity.Enabled = True
                ' The quantity defaults to 1 and is fully selected, so a typed number replaces it
                ' instead of being appended.
                textboxQuantity.Text = "1"
                textboxQuantity.SelectAll()
                textboxQuantity.Focus()
            End If

        Catch ex As System.Exception
            MsgBox("Communication Error")
        End Try

    End Sub

    Private Sub buttonProject_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles buttonProject.Click
        ' The button gives the same path as pressing Enter in the project box.
        ValidateProject()
    End Sub

    Private Sub buttonReset_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles buttonReset.Click
        textboxItemNumber.Text = ""
        textboxItemNumber.Focus()
        textboxProject.Text = ""
        textboxQuantity.Text = "1"
        textboxProject.Enabled = False
        textboxQuantity.Enabled = False
    End Sub

    Private Sub buttonClose_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles buttonClose.Click
        ' Hiding keeps the form instance and its fields, so the owning code can show it again.
        Me.Hide()
    End Sub

    Private Sub buttonSelect_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles buttonSelect.Click
        ValidateItemNumber()
    End Sub

    Private Sub buttonTransfer_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles buttonTransfer.Click

        'Connect to Web Service
        Dim velmeRaService As New com.renlelio.www.VelmeRaService
        Dim itemToProjectRequest As New com.renlelio.www.ItemToProjectRequest
        Dim itemToProjectResponse As New com.renlelio.www.ItemToProjectResponse

        'Set the URL of the web service if one is stored
        If WebServiceURL.Length > 0 Then
            velmeRaService.Url = WebServiceURL
        End If

        'Check if a numeric quantity has been entered.
        If Not IsNumeric(textboxQuantity.Text) Then
            MsgBox("Quantity Not Entered")
            textboxQuantity.Focus()
            Exit Sub
        End If

        'Set Request Properties 
        itemToProjectRequest.ItemNumber = textboxItemNumber.Text
        itemToProjectRequest.ProjectNumber = textboxProject.Text
        itemToProjectRequest.Quantity = CDbl(textboxQuantity.Text)
        itemToProjectRequest.Username = Username
        itemToProjectRequest.Password = Password
        Try
            'Make Request
            itemToProjectResponse = velmeRaService.ItemToProject(itemToProjectRequest)

            'Examine Response 
            If Not itemToProjectResponse.Success Then
                Beep()
                MsgBox(itemToProjectResponse.ErrorDesc)
            Else
                MsgBox("Transfer Complete")
            End If

            ' Any answer from the service, success or failure, resets the form the same way the
            ' reset button does; after a communication error the boxes keep their values for a
            ' retry.
            textboxItemNumber.Text = ""
            textboxItemNumber.Focus()
            textboxProject.Text = ""
            textboxQuantity.Text = "1"
            textboxProject.Enabled = False
            textboxQuantity.Enabled = False

        Catch ex As System.Exception
            MsgBox("Communication Error")
        End Try

    End Sub
End Class
