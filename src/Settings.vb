''' <summary>
''' File > Settings. Main fills the three boxes from the stored values before showing this default
''' instance; Save stores what they hold in VelmeRa.config.
''' </summary>
Public Class Settings

    Private Sub buttonSave_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles buttonSave.Click
        Dim AppSettings As New AppSettings

        AppSettings.GetSettings()
        AppSettings.SaveSettings()
        Me.Hide()
    End Sub

End Class
