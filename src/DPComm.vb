Imports System.IO
Imports System.Net.Sockets
Imports System.Text

''' <summary>
''' Sends framed ASCII messages over one TCP connection and keeps the latest reply so the DPGet
''' methods can parse it.
''' </summary>
Public Class DPComm

    Public objClient As TcpClient
    Public networkStream As NetworkStream
    Public ClientConnected As Boolean
    ''' <summary>
    ''' Either 1 or 2, as chosen by DPConnect, and sent as the first character of every outgoing
    ''' frame.
    ''' </summary>
    Public MessageMode As Integer
    ''' <summary>
    ''' The body of the latest reply, or "-1" when the stream was not writable. Fields are separated
    ''' by "~", and field 0 is the result code.
    ''' </summary>
    Public ResponseStr As String

    Public Sub New()
        ClientConnected = False
        objClient = New TcpClient()
    End Sub

    Public Function DPConnect(ByVal HostName As String, ByVal PortNumber As String, ByVal CompanyID As String, ByVal AccountingDate As String) As Integer

        Dim SetMessage As String
        Dim Result As Integer

        'A negative port number selects message mode 2
        If CInt(PortNumber) < 0 Then
            ' A port given as "-5000" connects to port 5000 in mode 2. A non-numeric port makes
            ' CInt throw before any connection is made.
            PortNumber = CStr(CInt(PortNumber) * -1)
            MessageMode = 2
        Else
            MessageMode = 1
        End If

        objClient.Connect(HostName, CInt(PortNumber))
        networkStream = objClient.GetStream()

        If networkStream.CanWrite And networkStream.CanRead Then
            ' The first message on a new connection sets the company and accounting date, e.g.
            ' CompanyID "A1" gives "set~company=A1,date=" followed by the date.
            SetMessage = "set~company=" & CompanyID & ",date=" & AccountingDate
            Result = DPSendMessage(SetMessage)
            ' Set to True whatever result code the server returns, so DPDisconnect will still send
            ' "discon".
            ClientConnected = True
        Else
            Result = -1
            ClientConnected = False
        End If

        Return Result

    End Function

    Public Function DPDisconnect() As Integer
        If ClientConnected Then
            ' Sends "discon" and waits for its reply before closing the client.
            DPSendMessage("discon")
            objClient.Close()
        End If
        ClientConnected = False
        Return 0
    End Function

    Public Function DPSendMessage(ByVal DPMessage As String) As Integer

        Dim BytesRead, TotalBytes As Integer
        Dim SendBytes(1025) As Byte
        Dim SendMessage, LengthStr, ResponseMode As String
        Dim BytesRemaining, Result, ResponseLength As Integer
        Dim ReadBytes() As Byte
        Dim MessageLength As Integer

        If networkStream.CanWrite Then
            MessageLength = DPMessage.Length
            ' A frame is the mode digit, a four-digit body length, then the body, e.g. "discon" in
            ' mode 1 becomes "10006discon". The length counts characters, and ASCII encoding gives
            ' one byte per character.
            LengthStr = MessageLength.ToString("D4")
            If MessageMode = 1 Then
                SendMessage = "1" & LengthStr & DPMessage
            Else
                SendMessage = "2" & LengthStr & DPMessage
            End If

            SendBytes = Encoding.ASCII.GetBytes(SendMessage)
            networkStream.Write(SendBytes, 0, SendBytes.Length)
            networkStream.Flush()

            'Read response header: mode and length
            BytesRead = networkStream.Read(SendBytes, 0, 1)
            ResponseMode = Encoding.ASCII.GetString(SendBytes, 0, 1)
            BytesRead = networkStream.Read(SendBytes, 0, 4)
            LengthStr = Encoding.ASCII.GetString(SendBytes, 0, 4)
            ' Convert.ToInt32 throws FormatException if the four bytes are not a number.
            ResponseLength = Convert.ToInt32(LengthStr)
            If ResponseLength < 0 Then
                Throw New IOException("Invalid response length: " & LengthStr)
            End If

            BytesRemaining = ResponseLength
            TotalBytes = 0
            ReadBytes = New Byte(ResponseLength) {}
            ' Loops because Read may return fewer bytes than requested. A zero-byte read means the
            ' peer closed the connection.
            Do While BytesRemaining > 0
                BytesRead = networkStream.Read(ReadBytes, TotalBytes, BytesRemaining)
                If BytesRead <= 0 Then
                    Throw New IOException("Connection closed before the full response was received")
                End If
                TotalBytes = TotalBytes + BytesRead
                BytesRemaining = BytesRemaining - BytesRead
            Loop

            ResponseStr = Encoding.ASCII.GetString(ReadBytes, 0, ResponseLength)
        Else
            ResponseStr = "-1"
        End If

        ' The return value is field 0 of ResponseStr, converted by DPGetResultCode.
        Result = DPGetResultCode()
        Return Result

    End Function

    Public Function DPGetResult(ByVal ParamNum As Integer) As String

        Dim Result As String
        Dim Params() As String

        Params = ResponseStr.Split("~"c)
        ' For the reply "0~abc~12", field 2 is "12" and field 3 is "".
        If Not (ParamNum > Params.Length - 1) Then
            Result = Params(ParamNum)
        Else
            Result = ""
        End If

        Return Result

    End Function

    Public Function DPGetResultCode() As Integer
        Dim ResultCode As String = DPGetResult(0)
        ' A non-numeric code such as "ERR" returns -1, which is the same value produced when the
        ' stream was not writable.
        If IsNumeric(ResultCode) Then
            Return CInt(ResultCode)
        Else
            Return -1
        End If
    End Function

    Public Function DPGetMessage() As String
        Return ResponseStr
    End Function

    Public Function DPGetParamCount() As Integer
        Dim Params() As String
        Params = ResponseStr.Split("~"c)
        ' The result code field is not counted: "0~abc~12" gives 2, and a reply with no "~" gives
        ' 0.
        Return Params.Length - 1
    End Function

End Class
