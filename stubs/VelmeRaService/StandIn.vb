' Stand-in for the VelmeRa web service, which cannot be had here. It answers the SOAP 1.1 calls that
' the program's proxy (src/com/renlelio/www/VelmeRaService.vb) makes, with HttpListener on
' localhost, from the data in VelmeRa.xml beside it. Changes live in memory while it runs.
' Usage: VelmeRaService.exe PORT
Imports System.Globalization
Imports System.Net
Imports System.Xml

Public Module StandIn

    Private ReadOnly Soap As XNamespace = "http://schemas.xmlsoap.org/soap/envelope/"
    Private ReadOnly VelmeRa As XNamespace = "http://www.renlelio.com/VelmeRa"
    Private Data As XElement

    Sub Main(ByVal args As String())
        Start(CInt(args(0)))
        Console.WriteLine("VelmeRa stand-in listening on http://localhost:" & args(0) & "/")
        Threading.Thread.Sleep(Threading.Timeout.Infinite)
    End Sub

    ''' <summary>
    ''' Loads the data file and answers requests, one at a time, on a background thread.
    ''' </summary>
    Public Sub Start(ByVal Port As Integer)
        Data = XElement.Load(IO.Path.Combine(AppDomain.CurrentDomain.BaseDirectory, "VelmeRa.xml"))
        Dim Listener As New HttpListener
        Listener.Prefixes.Add("http://localhost:" & Port & "/")
        Listener.Start()
        Dim Worker As New Threading.Thread(Sub() Serve(Listener))
        Worker.IsBackground = True
        Worker.Start()
    End Sub

    Private Sub Serve(ByVal Listener As HttpListener)
        Do
            Dim Context = Listener.GetContext()
            Try
                Dim Operation = XDocument.Load(Context.Request.InputStream).Root.Element(Soap + "Body").Elements().First()
                Dim Name = Operation.Name.LocalName
                Dim Lines = Operation.Element(VelmeRa + "SODetailLines")
                Dim Result As New XElement(VelmeRa + (Name & "Result"))
                Dim ErrorDesc = Answer(Name, Operation.Element(VelmeRa + "aRequest"), If(Lines Is Nothing, "", Lines.Value), Result)
                Result.AddFirst(Field("Success", ErrorDesc Is Nothing), If(ErrorDesc Is Nothing, Nothing, Field("ErrorDesc", ErrorDesc)))
                Console.WriteLine(Name & " " & String.Join(" ", From Input In Operation.Descendants() Where Not Input.HasElements AndAlso Input.Name.LocalName <> "Password" Select Input.Name.LocalName & "=" & Input.Value) & " -> " & If(ErrorDesc, "Success"))
                Context.Response.ContentType = "text/xml; charset=utf-8"
                Dim Reply As New XDocument(New XElement(Soap + "Envelope", New XAttribute(XNamespace.Xmlns + "soap", Soap), New XElement(Soap + "Body", New XElement(VelmeRa + (Name & "Response"), Result))))
                Dim Bytes = Text.Encoding.UTF8.GetBytes(Reply.ToString())
                Context.Response.ContentLength64 = Bytes.Length
                Context.Response.OutputStream.Write(Bytes, 0, Bytes.Length)
            Catch ex As Exception
                Console.WriteLine("Bad request: " & ex.Message)
                Context.Response.StatusCode = 400
            End Try
            Context.Response.Close()
        Loop
    End Sub

    ''' <summary>
    ''' Does one operation for a known user. Adds the response's own fields to Result and returns
    ''' Nothing on success, else the text for ErrorDesc; a refused post changes nothing.
    ''' </summary>
    Private Function Answer(ByVal Operation As String, ByVal Request As XElement, ByVal Lines As String, ByVal Result As XElement) As String
        Dim Username = Value(Request, "Username")
        Dim User = Find(Data, "User", Username)
        If User Is Nothing Then Return "Unknown user " & Username
        If User.@Password <> Value(Request, "Password") Then Return "Wrong password for user " & Username

        Dim ItemNumber = Value(Request, "ItemNumber")
        Dim Item = Find(Data, "Item", ItemNumber)
        ' Receiving requests name a PurchaseOrder, shipping requests a SalesOrder.
        Dim Kind = If(Operation.StartsWith("Receiving"), "PurchaseOrder", "SalesOrder")
        Dim Order = Find(Data, Kind, Value(Request, Kind))
        Dim OrderName = If(Kind = "PurchaseOrder", "purchase order ", "sales order ") & Value(Request, Kind)
        Dim Quantity As Double

        Select Case Operation
            Case "ShippingAccess", "ReceivingAccess", "CountAccess", "ItemTransferAccess", "ItemToProjectAccess"
                Dim Screen = Operation.Substring(0, Operation.Length - "Access".Length)
                If Not User.@Screens.Split(" "c).Contains(Screen) Then Return "User " & Username & " may not open " & Screen
            Case "GetItem", "UpdateCount"
                If Item Is Nothing Then Return "Unknown item " & ItemNumber
                If Operation = "UpdateCount" Then Item.@Count = Value(Request, "NewCount")
                Result.Add(Field("ItemDescription", Item.@Description), Field("CurrentCount", Item.@Count))
            Case "GetProject"
                Dim Project = Find(Data, "Project", Value(Request, "ProjectNumber"))
                If Project Is Nothing Then Return "Unknown project " & Value(Request, "ProjectNumber")
                Result.Add(Field("ProjectDescription", Project.@Description))
            Case "ReceivingValidatePO", "ShippingValidateSO"
                If Order Is Nothing Then Return "Unknown " & OrderName
                Result.Add(If(Order.@Vendor Is Nothing, Field("CustomerName", Order.@Customer), Field("VendorName", Order.@Vendor)))
            Case "ReceivingValidateItem", "ShippingValidateItem", "ReceivingPostReceipt"
                If Order Is Nothing Then Return "Unknown " & OrderName
                If Item Is Nothing Then Return "Unknown item " & ItemNumber
                Dim Line = Order.Elements("Line").FirstOrDefault(Function(l) l.@Item = ItemNumber)
                If Line Is Nothing Then Return "Item " & ItemNumber & " is not on " & OrderName
                If Operation <> "ReceivingPostReceipt" Then
                    Result.Add(Field("LineNumber", Line.@Number))
                ElseIf Not Positive(Value(Request, "Quantity"), Quantity) Then
                    Return "Quantity is not a positive number: " & Value(Request, "Quantity")
                Else
                    Add(Line, "Received", Quantity)
                    Add(Item, "Count", Quantity)
                End If
            Case "ShippingPostShipment"
                If Order Is Nothing Then Return "Unknown " & OrderName
                ' Every line is checked before any is posted.
                Dim Posts As New List(Of KeyValuePair(Of XElement, Double))
                For Each Entry In Lines.Split("|"c)
                    Dim Parts = Entry.Split(","c)
                    Dim Line = Find(Order, "Line", Parts(0))
                    If Line Is Nothing Then Return "Line " & Parts(0) & " is not on " & OrderName
                    If Parts.Length <> 2 OrElse Not Positive(Parts(1), Quantity) Then Return "Quantity is not a positive number: " & Entry
                    Posts.Add(New KeyValuePair(Of XElement, Double)(Line, Quantity))
                Next
                For Each Post In Posts
                    Add(Post.Key, "Shipped", Post.Value)
                    Add(Find(Data, "Item", Post.Key.@Item), "Count", -Post.Value)
                Next
            Case "ItemTransfer"
                Dim Source = Find(Data, "Item", Value(Request, "SourceItemNumber"))
                Dim Destination = Find(Data, "Item", Value(Request, "DestinationItemNumber"))
                If Source Is Nothing Then Return "Unknown item " & Value(Request, "SourceItemNumber")
                If Destination Is Nothing Then Return "Unknown item " & Value(Request, "DestinationItemNumber")
                If Not Positive(Value(Request, "Quantity"), Quantity) Then Return "Quantity is not a positive number: " & Value(Request, "Quantity")
                Add(Source, "Count", -Quantity)
                Add(Destination, "Count", Quantity)
            Case "ItemToProject"
                If Item Is Nothing Then Return "Unknown item " & ItemNumber
                If Find(Data, "Project", Value(Request, "ProjectNumber")) Is Nothing Then Return "Unknown project " & Value(Request, "ProjectNumber")
                If Not Positive(Value(Request, "Quantity"), Quantity) Then Return "Quantity is not a positive number: " & Value(Request, "Quantity")
                Add(Item, "Count", -Quantity)
            Case Else
                Return "Unknown operation " & Operation
        End Select
        Return Nothing
    End Function

    Private Function Find(ByVal Parent As XElement, ByVal Kind As String, ByVal Number As String) As XElement
        Return Parent.Elements(Kind).FirstOrDefault(Function(e) e.Attribute(If(Kind = "User", "Name", "Number")).Value = Number)
    End Function

    Private Function Value(ByVal Request As XElement, ByVal Name As String) As String
        Dim Element = If(Request Is Nothing, Nothing, Request.Element(VelmeRa + Name))
        Return If(Element Is Nothing, "", Element.Value)
    End Function

    ''' <summary>
    ''' Adds Quantity to the element's numeric attribute; a missing attribute counts as 0.
    ''' </summary>
    Private Sub Add(ByVal Element As XElement, ByVal Name As String, ByVal Quantity As Double)
        Dim Text = CStr(Element.Attribute(Name))
        Element.SetAttributeValue(Name, XmlConvert.ToString(If(String.IsNullOrEmpty(Text), 0, XmlConvert.ToDouble(Text)) + Quantity))
    End Sub

    Private Function Positive(ByVal Text As String, ByRef Quantity As Double) As Boolean
        Return Double.TryParse(Text, NumberStyles.Float, CultureInfo.InvariantCulture, Quantity) AndAlso Quantity > 0
    End Function

    Private Function Field(ByVal Name As String, ByVal Content As Object) As XElement
        Return New XElement(VelmeRa + Name, Content)
    End Function

End Module
