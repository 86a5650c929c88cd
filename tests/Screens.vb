Imports System.Net
Imports System.Net.Sockets
Imports TelteFen.com.renlelio.www

''' <summary>
''' Helpers for driving the screens: the stand-in for the VelmeRa web service, started once on a
''' free loopback port, File > Settings, and the message boxes that the screens show.
''' </summary>
Friend Module Screens

    Friend ReadOnly ServiceUrl As String = StartStandIn()

    Private Function StartStandIn() As String
        Dim Port = FreePort()
        VelmeRaService.StandIn.Start(Port)
        Return "http://localhost:" & Port & "/velmera.asmx"
    End Function

    Friend Function FreePort() As Integer
        Dim Listener As New TcpListener(IPAddress.Loopback, 0)
        Listener.Start()
        FreePort = CType(Listener.LocalEndpoint, IPEndPoint).Port
        Listener.Stop()
    End Function

    ''' <summary>
    ''' Shows the main window and stores the address and credentials through File > Settings.
    ''' </summary>
    Friend Function MainWindow(ByVal Url As String, ByVal Username As String, ByVal Password As String) As TelteFen.Main
        MainWindow = TelteFen.My.MyProject.Forms.Main
        MainWindow.Show()
        MainWindow.SettingsToolStripMenuItem.PerformClick()
        With TelteFen.My.MyProject.Forms.Settings
            .textboxVelmeRaServiceURL.Text = Url
            .textboxUsername.Text = Username
            .textboxPassword.Text = Password
            .buttonSave.PerformClick()
        End With
    End Function

    ''' <summary>
    ''' The item's count, read through the program's own proxy.
    ''' </summary>
    Friend Function CountOf(ByVal ItemNumber As String) As Double
        Dim Proxy As New TelteFen.com.renlelio.www.VelmeRaService
        Proxy.Url = ServiceUrl
        Return Proxy.GetItem(New ItemRequest With {.Username = "clerk", .Password = "clerk1", .ItemNumber = ItemNumber}).CurrentCount
    End Function

    ''' <summary>
    ''' Runs Action, answers each message box that it shows with OK, and returns the text of the
    ''' last one, or Nothing when none was shown.
    ''' </summary>
    Friend Function Answer(ByVal Action As Action) As String
        Dim Text As String = Nothing
        Using Watch As New Timer
            Watch.Interval = 50
            AddHandler Watch.Tick,
                Sub()
                    For Each Box In Application.OpenForms.Cast(Of Form)().ToList()
                        If Box.GetType().Name = "MessageBoxForm" AndAlso Box.DialogResult = DialogResult.None Then
                            Text = CStr(Box.GetType().GetField("msgbox_text", Reflection.BindingFlags.NonPublic Or Reflection.BindingFlags.Instance).GetValue(Box))
                            Box.DialogResult = DialogResult.OK
                        End If
                    Next
                End Sub
            Watch.Start()
            Action()
        End Using
        Return Text
    End Function

    Friend Sub PressEnter(ByVal Box As TextBox)
        GetType(Control).GetMethod("OnKeyPress", Reflection.BindingFlags.NonPublic Or Reflection.BindingFlags.Instance).Invoke(Box, {New KeyPressEventArgs(ChrW(13))})
    End Sub

End Module
