Imports System.Net
Imports System.Net.Sockets
Imports System.Text

Public Class DPCommTests

    ' A loopback peer that reads each framed message and answers it with the next reply, framed
    ' the same way. It records what it received.
    Private Shared Function RunPeer(Listener As TcpListener, Replies As String(), Received As List(Of String)) As Threading.Thread
        ' The peer accepts a single connection and handles exactly as many messages as there are
        ' replies, so Peer.Join returns only after the client has sent that many frames.
        Dim Peer As New Threading.Thread(
            Sub()
                Using Client = Listener.AcceptTcpClient(), Stream = Client.GetStream()
                    For Each Reply In Replies
                        Dim Header = ReadExactly(Stream, 5)
                        ' A header is a one-character mode followed by a four-digit length. For
                        ' example, "10007" announces 7 more bytes, which here are "item~W1".
                        Received.Add(Header & ReadExactly(Stream, CInt(Header.Substring(1))))
                        ' The answer reuses the request's mode character. For example, "0~ready"
                        ' goes back as "100070~ready".
                        Dim Answer = Encoding.ASCII.GetBytes(Header.Substring(0, 1) & Reply.Length.ToString("D4") & Reply)
                        Stream.Write(Answer, 0, Answer.Length)
                    Next
                End Using
            End Sub)
        Peer.Start()
        Return Peer
    End Function

    Private Shared Function ReadExactly(Stream As NetworkStream, Count As Integer) As String
        Dim Buffer(Count - 1) As Byte
        Dim Total = 0
        ' Stream.Read may return fewer bytes than asked for, so it is called until Count bytes
        ' have arrived.
        While Total < Count
            Total += Stream.Read(Buffer, Total, Count - Total)
        End While
        Return Encoding.ASCII.GetString(Buffer)
    End Function

    <Fact>
    Public Sub ConnectSendAndDisconnectFrameMessagesAndReadTheAnswer()
        ' Port 0 lets the system choose a free loopback port, which is read back on the next
        ' lines.
        Dim Listener As New TcpListener(IPAddress.Loopback, 0)
        Listener.Start()
        Dim Port = CType(Listener.LocalEndpoint, IPEndPoint).Port
        Dim Received As New List(Of String)
        ' One reply is given for each expected message: the set message sent on connect, the item
        ' query and the disconnect.
        Dim Peer = RunPeer(Listener, {"0~ready", "7~WIDGET~12.5~EA", "0"}, Received)

        Dim Comm As New TelteFen.DPComm
        Assert.Equal(0, Comm.DPConnect("localhost", CStr(Port), "ACME", "2026-12-15"))
        Assert.True(Comm.ClientConnected)
        ' The reply "7~WIDGET~12.5~EA" gives 7 from its leading field. The remaining "~" fields
        ' are then indexed from 1, so 3 is "EA", and index 4, past the end, gives "".
        Assert.Equal(7, Comm.DPSendMessage("item~W1"))
        Assert.Equal("WIDGET", Comm.DPGetResult(1))
        Assert.Equal("EA", Comm.DPGetResult(3))
        Assert.Equal("", Comm.DPGetResult(4))
        Assert.Equal(3, Comm.DPGetParamCount())
        Assert.Equal(0, Comm.DPDisconnect())
        Assert.False(Comm.ClientConnected)

        Peer.Join()
        Listener.Stop()
        ' "10032" is mode 1 with the 32-character length of the set text. Disconnect sends
        ' "discon", whose length is 6.
        Assert.Equal({"10032set~company=ACME,date=2026-12-15", "10007item~W1", "10006discon"}, Received)
    End Sub

    <Fact>
    Public Sub NegativePortSelectsModeTwoAndANonNumericAnswerGivesMinusOne()
        Dim Listener As New TcpListener(IPAddress.Loopback, 0)
        Listener.Start()
        Dim Port = CType(Listener.LocalEndpoint, IPEndPoint).Port
        Dim Received As New List(Of String)
        Dim Peer = RunPeer(Listener, {"busy"}, Received)

        Dim Comm As New TelteFen.DPComm
        ' The port is passed negated, yet the peer is still reached on Port. The test expects mode
        ' 2, and the non-numeric reply "busy" makes DPConnect return -1.
        Assert.Equal(-1, Comm.DPConnect("localhost", CStr(-Port), "ACME", "2026-12-15"))
        Assert.Equal(2, Comm.MessageMode)
        ' DPGetMessage gives the raw reply text, without its header.
        Assert.Equal("busy", Comm.DPGetMessage())

        Peer.Join()
        Listener.Stop()
        Assert.Equal({"20032set~company=ACME,date=2026-12-15"}, Received)
    End Sub

End Class
