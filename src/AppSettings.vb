Imports System.IO
Imports System.Collections.Specialized

''' <summary>
''' Loads and stores key=value pairs in a config file beside the executable. GetSettings must run
''' first, because it creates the collection and sets the path that every getter, setter and
''' SaveSettings use.
''' </summary>
Public Class AppSettings

    Private SettingsPath As String
    ''' <summary>
    ''' Holds the pairs read from the file, in file order. Keys compare case-insensitively, and a
    ''' repeated key keeps all its values, which Get returns joined with commas.
    ''' </summary>
    Private ConfigSettings As NameValueCollection

    Public Sub GetSettings()

        ConfigSettings = New System.Collections.Specialized.NameValueCollection()

        SettingsPath = GetConfigFilePath()
        ' On first run this writes the three default keys, so the read below always finds a file.
        If (Not File.Exists(SettingsPath)) Then
            'Create default config file
            Using sw = File.CreateText(SettingsPath)
                sw.WriteLine("VelmeRaServiceURL=")
                sw.WriteLine("Username=name")
                sw.WriteLine("Password=password")
                sw.Flush()
                sw.Close()
            End Using
        End If

        'Setings file should exist by now
        Using sr As StreamReader = File.OpenText(SettingsPath)
            Dim inputLine As String
            Dim inStrPos As Integer
            While sr.Peek() >= 0
                inputLine = sr.ReadLine()
                inStrPos = InStr(inputLine, "=")
                ' Only the first "=" splits the line, so "a=b=c" gives key "a" and value "b=c". A
                ' line without "=" is skipped, and "VelmeRaServiceURL=" stores an empty value.
                If inStrPos > 0 Then ConfigSettings.Add(Mid(inputLine, 1, inStrPos - 1), Mid(inputLine, inStrPos + 1, inputLine.Length))
            End While
            sr.Close()
        End Using

    End Sub

    Public Sub SaveSettings()

        'Read values from GUI and save to config file
        ConfigSettings.Set("VelmeRaServiceURL", Settings.textboxVelmeRaServiceURL.Text)
        ConfigSettings.Set("Username", Settings.textboxUsername.Text)
        ConfigSettings.Set("Password", Settings.textboxPassword.Text)

        Dim index As Integer
        Dim InputLine As String

        ' Overwrites the whole file with every key in the collection, including any extra keys
        ' that were read from it, in their stored order.
        Using sw = File.CreateText(SettingsPath)
            For index = 0 To ConfigSettings.Count - 1
                InputLine = ConfigSettings.GetKey(index) & "=" & ConfigSettings.Get(index)
                sw.WriteLine(InputLine)
            Next

            sw.Flush()
            sw.Close()
        End Using

    End Sub

    Private Function GetConfigFilePath() As String

        'Returns path to Config file
        Dim ExecutableDirectory As String

        ExecutableDirectory = System.Windows.Forms.Application.StartupPath

        ' The file name is appended to the application's startup directory.
        Return ExecutableDirectory + "\VelmeRa.config"

    End Function

    Public Function GetVelmeRaServiceURL() As String
        Return ConfigSettings.Get("VelmeRaServiceURL")
    End Function

    Public Sub SetVelmeRaServiceURL(ByVal ServiceURL As String)
        ' Changes only the in-memory value. SaveSettings overwrites this key with the text box
        ' value before writing.
        ConfigSettings.Set("VelmeRaServiceURL", ServiceURL)
    End Sub

    Public Function GetUsername() As String
        Return ConfigSettings.Get("Username")
    End Function

    Public Sub SetUsername(ByVal Username As String)
        ConfigSettings.Set("Username", Username)
    End Sub

    Public Function GetPassword() As String
        Return ConfigSettings.Get("Password")
    End Function

    Public Sub SetPassword(ByVal Password As String)
        ConfigSettings.Set("Password", Password)
    End Sub

End Class
