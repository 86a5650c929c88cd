''' <summary>
''' Main menu form that puts each work screen behind a server-side access check. Each screen button
''' loads the stored settings through AppSettings and points a new VelmeRaService proxy at the saved
''' URL when there is one. It then sends the saved username and password in an AccessRequest to that
''' screen's own access method. The target form always receives the URL and credentials, but only a
''' successful response resets its controls to a starting state and shows it. Settings opens the
''' settings form filled from the same store, and Exit ends the application.
''' </summary>
Public Class Main

    Private Sub ExitToolStripMenuItem_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles ExitToolStripMenuItem.Click
        ' Application.Exit ends the whole application, so any open work screens close along with
        ' this menu.
        Application.Exit()
    End Sub

    Private Sub SettingsToolStripMenuItem_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles SettingsToolStripMenuItem.Click

        Dim Settings As New AppSettings

        ' GetSettings is called before any getter here and in every handler below; keep that order
        ' when adding reads.
        Settings.GetSettings()
        ' The boxes are refilled on every opening, so edits left unsaved on an earlier opening are
        ' replaced by the stored values.
        My.Forms.Settings.textboxVelmeRaServiceURL.Text = Settings.GetVelmeRaServiceURL()
        My.Forms.Settings.textboxUsername.Text = Settings.GetUsername()
        My.Forms.Settings.textboxPassword.Text = Settings.GetPassword()

        ' My.Forms gives the single default instance, so repeated clicks reuse one settings form
        ' instead of opening copies.
        My.Forms.Settings.Show()

    End Sub

    Private Sub buttonShipping_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles buttonShipping.Click
        Dim AppSettings As New AppSettings
        ' A new proxy is built on every click, so a URL changed in settings takes effect on the
        ' next button press.
        Dim VelmeRaService As New com.renlelio.www.VelmeRaService
        Dim AccessRequest As New com.renlelio.www.AccessRequest
        Dim AccessResponse As New com.renlelio.www.AccessResponse
        Dim ShipLineCounter As Integer
        Dim bAccessGranted As Boolean = False

        AppSettings.GetSettings()
        Dim WebServiceURL As String = AppSettings.GetVelmeRaServiceURL()
        ' An empty saved URL keeps the address the proxy was built with, so the settings only need
        ' a URL to override that default.
        If WebServiceURL.Length > 0 Then
            VelmeRaService.Url = WebServiceURL
        End If

        AccessRequest.Username = AppSettings.GetUsername()
        AccessRequest.Password = AppSettings.GetPassword()

        Try
            ' Any exception from this call, or from the form setup below it, goes to the Catch and
            ' shows the generic message instead of the service's ErrorDesc.
            AccessResponse = VelmeRaService.ShippingAccess(AccessRequest)
            ' A refused check shows the service's own text and leaves bAccessGranted False,
            ' so the screen is not opened.
            If AccessResponse.Success = False Then
                MsgBox(AccessResponse.ErrorDesc)

            Else
                'Validation Passed
                bAccessGranted = True
            End If

            ' These assignments come before the bAccessGranted test, so the Shipping form receives
            ' connection details even when access was refused; it just is not shown.
            Shipping.WebServiceURL = AppSettings.GetVelmeRaServiceURL()
            Shipping.Username = AppSettings.GetUsername()
            Shipping.Password = AppSettings.GetPassword()

            ' AppSettings is not used again in this handler after this point.
            AppSettings = Nothing

            If bAccessGranted = True Then
                ' Puts the screen at its first step: only the order number box and Select can be
                ' used, and the item, quantity, ship, save and new-order controls stay disabled,
                ' matching the 'SO Not Selected' label.
                Shipping.textboxSONumber.Enabled = True
                Shipping.textboxSONumber.Focus()
                Shipping.textboxSONumber.Text = ""
                Shipping.buttonSelect.Enabled = True
                Shipping.labelCustomer.Text = "SO Not Selected"
                Shipping.textboxItemNumber.Text = ""
                Shipping.textboxItemNumber.Enabled = False
                Shipping.textboxQuantity.Text = ""
                Shipping.textboxQuantity.Enabled = False
                Shipping.buttonShip.Enabled = False
                Shipping.buttonSaveShipment.Enabled = False
                Shipping.buttonNewOrder.Enabled = False

                ' Clears slots 1 through 450 of the parallel ShipLines, ShipItems and
                ' ShipQuantities arrays and leaves slot 0 untouched, so each array must allow
                ' index 450. Together with ShipCount = 0 this drops lines left from an earlier
                ' shipment, because the same form instance is reused across clicks.
                For ShipLineCounter = 1 To 450
                    Shipping.ShipLines(ShipLineCounter) = ""
                    Shipping.ShipItems(ShipLineCounter) = ""
                    Shipping.ShipQuantities(ShipLineCounter) = ""
                Next

                Shipping.ShipCount = 0
                Shipping.labelShipCount.Text = ""
                Shipping.Show()
            End If

        Catch ex As Exception
            MsgBox("Communication Error")
        End Try

    End Sub

    ''' <summary>
    ''' Follows the same check-then-open pattern as shipping, using ReceivingAccess. The Receiving
    ''' form has no line arrays to clear here.
    ''' </summary>
    Private Sub buttonReceiving_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles buttonReceiving.Click
        Dim AppSettings As New AppSettings
        Dim VelmeRaService As New com.renlelio.www.VelmeRaService
        Dim AccessRequest As New com.renlelio.www.AccessRequest
        Dim AccessResponse As New com.renlelio.www.AccessResponse
        Dim bAccessGranted As Boolean = False

        AppSettings.GetSettings()
        Dim WebServiceURL As String = AppSettings.GetVelmeRaServiceURL()
        If WebServiceURL.Length > 0 Then
            VelmeRaService.Url = WebServiceURL
        End If

        AccessRequest.Username = AppSettings.GetUsername()
        AccessRequest.Password = AppSettings.GetPassword()

        Try
            AccessResponse = VelmeRaService.ReceivingAccess(AccessRequest)
            If AccessResponse.Success = False Then
                MsgBox(AccessResponse.ErrorDesc)

            Else
                'Validation Passed
                bAccessGranted = True
            End If
            ' Passes the local WebServiceURL, so an empty saved URL reaches the Receiving form as
            ' an empty string.
            Receiving.WebServiceURL = WebServiceURL
            Receiving.Username = AppSettings.GetUsername()
            Receiving.Password = AppSettings.GetPassword()

            AppSettings = Nothing

            If bAccessGranted = True Then
                ' Only the PO number box and Select start enabled; the item, quantity, receive and
                ' new-order controls are disabled to match the 'PO Not Selected' label.
                Receiving.textboxPONumber.Enabled = True
                Receiving.textboxPONumber.Focus()
                Receiving.textboxPONumber.Text = ""
                Receiving.buttonSelect.Enabled = True
                Receiving.labelVendor.Text = "PO Not Selected"
                Receiving.textboxItemNumber.Text = ""
                Receiving.textboxItemNumber.Enabled = False
                Receiving.textboxQuantity.Text = ""
                Receiving.textboxQuantity.Enabled = False
                Receiving.buttonReceive.Enabled = False
                Receiving.buttonNewOrder.Enabled = False

                Receiving.Show()
            End If

        Catch ex As Exception
            MsgBox("Communication Error")
        End Try


    End Sub

    ''' <summary>
    ''' Count access is checked with CountAccess, and the screen it opens is the Inventory form.
    ''' </summary>
    Private Sub buttonCount_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles buttonCount.Click
        Dim AppSettings As New AppSettings
        Dim VelmeRaService As New com.renlelio.www.VelmeRaService
        Dim AccessRequest As New com.renlelio.www.AccessRequest
        Dim AccessResponse As New com.renlelio.www.AccessResponse
        Dim bAccessGranted As Boolean = False

        AppSettings.GetSettings()
        Dim WebServiceURL As String = AppSettings.GetVelmeRaServiceURL()
        If WebServiceURL.Length > 0 Then
            VelmeRaService.Url = WebServiceURL
        End If

        AccessRequest.Username = AppSettings.GetUsername()
        AccessRequest.Password = AppSettings.GetPassword()

        Try
            AccessResponse = VelmeRaService.CountAccess(AccessRequest)
            If AccessResponse.Success = False Then
                MsgBox(AccessResponse.ErrorDesc)

            Else
                'Validation Passed
                bAccessGranted = True
            End If

            Inventory.WebServiceURL = WebServiceURL
            Inventory.Username = AppSettings.GetUsername()
            Inventory.Password = AppSettings.GetPassword()

            AppSettings = Nothing

            If bAccessGranted = True Then
                Inventory.textboxItemNumber.Focus()
                Inventory.textboxItemNumber.Text = ""
                ' Each opening resets the quantity to 1 and clears Replace, so settings from the
                ' previous count do not carry over.
                Inventory.textboxQuantity.Text = "1"
                Inventory.checkboxReplace.Checked = False
                Inventory.Show()
            End If

        Catch ex As Exception
            MsgBox("Communication Error")
        End Try

    End Sub

    ''' <summary>
    ''' Transfer access is checked with ItemTransferAccess before the ItemTransfer form is prepared.
    ''' </summary>
    Private Sub buttonTransfer_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles buttonTransfer.Click
        Dim AppSettings As New AppSettings
        Dim VelmeRaService As New com.renlelio.www.VelmeRaService
        Dim AccessRequest As New com.renlelio.www.AccessRequest
        Dim AccessResponse As New com.renlelio.www.AccessResponse
        Dim bAccessGranted As Boolean = False

        AppSettings.GetSettings()
        Dim WebServiceURL As String = AppSettings.GetVelmeRaServiceURL()
        If WebServiceURL.Length > 0 Then
            VelmeRaService.Url = WebServiceURL
        End If

        AccessRequest.Username = AppSettings.GetUsername()
        AccessRequest.Password = AppSettings.GetPassword()

        Try
            AccessResponse = VelmeRaService.ItemTransferAccess(AccessRequest)
            If AccessResponse.Success = False Then
                MsgBox(AccessResponse.ErrorDesc)

            Else
                'Validation Passed
                bAccessGranted = True
            End If

            ItemTransfer.WebServiceURL = WebServiceURL
            ItemTransfer.Username = AppSettings.GetUsername()
            ItemTransfer.Password = AppSettings.GetPassword()

            AppSettings = Nothing

            If bAccessGranted = True Then
                ' Only the item box can be used at first; the destination and quantity boxes start
                ' disabled with quantity preset to 1.
                ItemTransfer.textboxItemNumber.Focus()
                ItemTransfer.textboxItemNumber.Text = ""
                ItemTransfer.textboxDestinationItem.Text = ""
                ItemTransfer.textboxQuantity.Text = "1"
                ItemTransfer.textboxDestinationItem.Enabled = False
                ItemTransfer.textboxQuantity.Enabled = False
                ItemTransfer.Show()
            End If

        Catch ex As Exception
            MsgBox("Communication Error")
        End Try

    End Sub

    ''' <summary>
    ''' Project access is checked with ItemToProjectAccess, following the same order as the other
    ''' screen buttons.
    ''' </summary>
    Private Sub buttonToProject_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles buttonToProject.Click
        Dim AppSettings As New AppSettings
        Dim VelmeRaService As New com.renlelio.www.VelmeRaService
        Dim AccessRequest As New com.renlelio.www.AccessRequest
        Dim AccessResponse As New com.renlelio.www.AccessResponse
        Dim bAccessGranted As Boolean = False

        AppSettings.GetSettings()
        Dim WebServiceURL As String = AppSettings.GetVelmeRaServiceURL()
        If WebServiceURL.Length > 0 Then
            VelmeRaService.Url = WebServiceURL
        End If

        AccessRequest.Username = AppSettings.GetUsername()
        AccessRequest.Password = AppSettings.GetPassword()

        Try
            AccessResponse = VelmeRaService.ItemToProjectAccess(AccessRequest)
            If AccessResponse.Success = False Then
                MsgBox(AccessResponse.ErrorDesc)

            Else
                'Validation Passed
                bAccessGranted = True
            End If

            ItemToProject.WebServiceURL = WebServiceURL
            ItemToProject.Username = AppSettings.GetUsername()
            ItemToProject.Password = AppSettings.GetPassword()

            AppSettings = Nothing

            If bAccessGranted = True Then
                ItemToProject.textboxItemNumber.Focus()
                ItemToProject.textboxItemNumber.Text = ""
                ItemToProject.textboxProject.Text = ""
                ItemToProject.textboxQuantity.Text = "1"
                ' The project and quantity boxes start disabled, leaving the item number as the
                ' first entry on the screen.
                ItemToProject.textboxProject.Enabled = False
                ItemToProject.textboxQuantity.Enabled = False
                ItemToProject.Show()
            End If

        Catch ex As Exception
            MsgBox("Communication Error")
        End Try
    End Sub

End Class
